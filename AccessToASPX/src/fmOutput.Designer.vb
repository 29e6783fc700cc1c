Partial Class fmOutput

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents btnBrowse As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtFolderName As System.Windows.Forms.TextBox
    Friend WithEvents fldrASPX As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Label1 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.btnBrowse = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtFolderName = New System.Windows.Forms.TextBox
        Me.fldrASPX = New System.Windows.Forms.FolderBrowserDialog
        Me.Label1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'btnFinish
        '
        Me.btnFinish.Name = "btnFinish"
        '
        'btnBack
        '
        Me.btnBack.Name = "btnBack"
        '
        'btnNext
        '
        Me.btnNext.Name = "btnNext"
        '
        'lblHdr
        '
        Me.lblHdr.Name = "lblHdr"
        '
        'lblHdrBold
        '
        Me.lblHdrBold.Name = "lblHdrBold"
        '
        'btnCancel
        '
        Me.btnCancel.Name = "btnCancel"
        '
        'btnBrowse
        '
        Me.btnBrowse.Location = New System.Drawing.Point(408, 136)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.TabIndex = 28
        Me.btnBrowse.Text = "&Browse..."
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(32, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(392, 24)
        Me.Label3.TabIndex = 29
        Me.Label3.Text = "Please enter the path where wizard can store the ASP.NET files or click on Brows" & _
        "e button to select the folder."
        '
        'txtFolderName
        '
        Me.txtFolderName.Location = New System.Drawing.Point(32, 136)
        Me.txtFolderName.Name = "txtFolderName"
        Me.txtFolderName.Size = New System.Drawing.Size(368, 20)
        Me.txtFolderName.TabIndex = 27
        Me.txtFolderName.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(32, 112)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(368, 23)
        Me.Label1.TabIndex = 30
        Me.Label1.Text = "Please backup all the files in this folder.  Wizard will overwrite them."
        '
        'fmOutput
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(534, 403)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnBrowse)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtFolderName)
        Me.Name = "fmOutput"
        Me.Text = "frmOutput"
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.btnFinish, 0)
        Me.Controls.SetChildIndex(Me.btnNext, 0)
        Me.Controls.SetChildIndex(Me.btnBack, 0)
        Me.Controls.SetChildIndex(Me.lblHdr, 0)
        Me.Controls.SetChildIndex(Me.lblHdrBold, 0)
        Me.Controls.SetChildIndex(Me.txtFolderName, 0)
        Me.Controls.SetChildIndex(Me.Label3, 0)
        Me.Controls.SetChildIndex(Me.btnBrowse, 0)
        Me.Controls.SetChildIndex(Me.Label1, 0)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
