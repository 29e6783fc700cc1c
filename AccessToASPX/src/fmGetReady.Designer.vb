Partial Class fmGetReady
    Inherits AccessToASPX.fmBase

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtOverview As System.Windows.Forms.RichTextBox

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtOverview = New System.Windows.Forms.RichTextBox
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Name = "btnCancel"
        '
        'btnBack
        '
        Me.btnBack.Name = "btnBack"
        '
        'btnNext
        '
        Me.btnNext.Name = "btnNext"
        '
        'lblHdrBold
        '
        Me.lblHdrBold.Name = "lblHdrBold"
        '
        'lblHdr
        '
        Me.lblHdr.Name = "lblHdr"
        '
        'btnFinish
        '
        Me.btnFinish.Name = "btnFinish"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(32, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(392, 40)
        Me.Label3.TabIndex = 25
        Me.Label3.Text = "You have entered all the required information.  Wizard is now ready to generate A" & _
        "SP.NET files.  Please verify your information in the following box and then clic" & _
        "k next to generate files."
        '
        'txtOverview
        '
        Me.txtOverview.AutoSize = True
        Me.txtOverview.BackColor = System.Drawing.SystemColors.Control
        Me.txtOverview.Location = New System.Drawing.Point(32, 120)
        Me.txtOverview.Name = "txtOverview"
        Me.txtOverview.ReadOnly = True
        Me.txtOverview.Size = New System.Drawing.Size(400, 208)
        Me.txtOverview.TabIndex = 27
        Me.txtOverview.Text = ""
        Me.txtOverview.WordWrap = False
        '
        'fmGetReady
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(534, 403)
        Me.Controls.Add(Me.txtOverview)
        Me.Controls.Add(Me.Label3)
        Me.Name = "fmGetReady"
        Me.Text = "Microsoft Access to ASP.NET Wizard"
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.btnFinish, 0)
        Me.Controls.SetChildIndex(Me.Label3, 0)
        Me.Controls.SetChildIndex(Me.txtOverview, 0)
        Me.Controls.SetChildIndex(Me.btnNext, 0)
        Me.Controls.SetChildIndex(Me.btnBack, 0)
        Me.Controls.SetChildIndex(Me.lblHdr, 0)
        Me.Controls.SetChildIndex(Me.lblHdrBold, 0)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
