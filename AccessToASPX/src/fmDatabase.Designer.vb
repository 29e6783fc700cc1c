Partial Class fmDatabase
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer. 
    'Do not modify it using the code editor.
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents txtFilename As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnBrowse As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dlgAccess As System.Windows.Forms.OpenFileDialog
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.txtPassword = New System.Windows.Forms.TextBox
        Me.txtFilename = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.btnBrowse = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.dlgAccess = New System.Windows.Forms.OpenFileDialog
        Me.SuspendLayout()
        '
        'lblHdr
        '
        Me.lblHdr.Name = "lblHdr"
        Me.lblHdr.Text = "Enter the path to your Microsoft Access database."
        '
        'lblHdrBold
        '
        Me.lblHdrBold.Name = "lblHdrBold"
        '
        'btnFinish
        '
        Me.btnFinish.Name = "btnFinish"
        '
        'btnNext
        '
        Me.btnNext.Name = "btnNext"
        '
        'btnCancel
        '
        Me.btnCancel.Name = "btnCancel"
        '
        'btnBack
        '
        Me.btnBack.Name = "btnBack"
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(32, 200)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.TabIndex = 34
        Me.txtPassword.Text = "TextBox1"
        '
        'txtFilename
        '
        Me.txtFilename.Location = New System.Drawing.Point(32, 112)
        Me.txtFilename.Name = "txtFilename"
        Me.txtFilename.Size = New System.Drawing.Size(368, 20)
        Me.txtFilename.TabIndex = 30
        Me.txtFilename.Text = ""
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(32, 160)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(304, 32)
        Me.Label4.TabIndex = 33
        Me.Label4.Text = "Is this database password protected? If yes then please enter the password in th" & _
        "e box below."
        '
        'btnBrowse
        '
        Me.btnBrowse.Location = New System.Drawing.Point(408, 112)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.TabIndex = 32
        Me.btnBrowse.Text = "&Browse..."
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(32, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(392, 32)
        Me.Label3.TabIndex = 31
        Me.Label3.Text = "Please enter the path to your Access database or click on Browse button to select" & _
        " your database."
        '
        'dlgAccess
        '
        Me.dlgAccess.DefaultExt = "*.mdb"
        Me.dlgAccess.Filter = "Microsoft Access(*.mdb)|*.mdb"
        Me.dlgAccess.Title = "Access database"
        '
        'fmDatabase
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(534, 403)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.txtFilename)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.btnBrowse)
        Me.Controls.Add(Me.Label3)
        Me.Name = "fmDatabase"
        Me.Text = "frmDatabase"
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.btnFinish, 0)
        Me.Controls.SetChildIndex(Me.lblHdr, 0)
        Me.Controls.SetChildIndex(Me.lblHdrBold, 0)
        Me.Controls.SetChildIndex(Me.btnNext, 0)
        Me.Controls.SetChildIndex(Me.btnBack, 0)
        Me.Controls.SetChildIndex(Me.Label3, 0)
        Me.Controls.SetChildIndex(Me.btnBrowse, 0)
        Me.Controls.SetChildIndex(Me.Label4, 0)
        Me.Controls.SetChildIndex(Me.txtFilename, 0)
        Me.Controls.SetChildIndex(Me.txtPassword, 0)
        Me.ResumeLayout(False)

    End Sub

End Class
