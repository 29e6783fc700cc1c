Partial Class fmList
    Inherits fmBase

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chklForms As System.Windows.Forms.CheckedListBox
    Friend WithEvents btnSelectAll As System.Windows.Forms.Button
    Friend WithEvents btnUnselectAll As System.Windows.Forms.Button

#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label3 = New System.Windows.Forms.Label
        Me.chklForms = New System.Windows.Forms.CheckedListBox
        Me.btnSelectAll = New System.Windows.Forms.Button
        Me.btnUnselectAll = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btnNext
        '
        Me.btnNext.Name = "btnNext"
        '
        'btnBack
        '
        Me.btnBack.Name = "btnBack"
        '
        'btnCancel
        '
        Me.btnCancel.Name = "btnCancel"
        '
        'lblHdr
        '
        Me.lblHdr.Name = "lblHdr"
        '
        'btnFinish
        '
        Me.btnFinish.Name = "btnFinish"
        '
        'lblHdrBold
        '
        Me.lblHdrBold.Name = "lblHdrBold"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(32, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(392, 48)
        Me.Label3.TabIndex = 25
        Me.Label3.Text = "The wizard creats the ASP.NET files from the available forms.  Select those forms " & _
        "that you would like to convert, and unselect those forms that you don't like to c" & _
        "onvert."
        '
        'chklForms
        '
        Me.chklForms.CheckOnClick = True
        Me.chklForms.Location = New System.Drawing.Point(32, 128)
        Me.chklForms.Name = "chklForms"
        Me.chklForms.Size = New System.Drawing.Size(392, 184)
        Me.chklForms.TabIndex = 27
        '
        'btnSelectAll
        '
        Me.btnSelectAll.Location = New System.Drawing.Point(32, 320)
        Me.btnSelectAll.Name = "btnSelectAll"
        Me.btnSelectAll.TabIndex = 28
        Me.btnSelectAll.Text = "&Select All"
        '
        'btnUnselectAll
        '
        Me.btnUnselectAll.Location = New System.Drawing.Point(120, 320)
        Me.btnUnselectAll.Name = "btnUnselectAll"
        Me.btnUnselectAll.TabIndex = 29
        Me.btnUnselectAll.Text = "&Unselect All"
        '
        'fmList
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(534, 403)
        Me.Controls.Add(Me.btnUnselectAll)
        Me.Controls.Add(Me.btnSelectAll)
        Me.Controls.Add(Me.chklForms)
        Me.Controls.Add(Me.Label3)
        Me.Name = "fmList"
        Me.Text = "Microsoft Access to ASP.NET Wizard"
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.btnFinish, 0)
        Me.Controls.SetChildIndex(Me.Label3, 0)
        Me.Controls.SetChildIndex(Me.chklForms, 0)
        Me.Controls.SetChildIndex(Me.btnSelectAll, 0)
        Me.Controls.SetChildIndex(Me.btnUnselectAll, 0)
        Me.Controls.SetChildIndex(Me.btnNext, 0)
        Me.Controls.SetChildIndex(Me.btnBack, 0)
        Me.Controls.SetChildIndex(Me.lblHdr, 0)
        Me.Controls.SetChildIndex(Me.lblHdrBold, 0)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
