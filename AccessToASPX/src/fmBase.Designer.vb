Option Strict Off
Option Explicit On
Partial Class fmBase
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Public WithEvents btnNext As System.Windows.Forms.Button
	Public WithEvents btnBack As System.Windows.Forms.Button
	Public WithEvents btnCancel As System.Windows.Forms.Button
	Public WithEvents btnFinish As System.Windows.Forms.Button
	Friend WithEvents pnlHeader As System.Windows.Forms.Panel
	Friend WithEvents btnAbout As System.Windows.Forms.Button
	Public WithEvents lblHdrBold As System.Windows.Forms.Label
	Friend WithEvents lblDemo As System.Windows.Forms.Label
	Friend WithEvents lnkWebsite As System.Windows.Forms.LinkLabel
	Public WithEvents lblHdr As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(fmBase))
        Me.btnNext = New System.Windows.Forms.Button
        Me.btnBack = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnFinish = New System.Windows.Forms.Button
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.lblHdrBold = New System.Windows.Forms.Label
        Me.lblHdr = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.pnlHeader = New System.Windows.Forms.Panel
        Me.lblDemo = New System.Windows.Forms.Label
        Me.lnkWebsite = New System.Windows.Forms.LinkLabel
        Me.btnAbout = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btnNext
        '
        Me.btnNext.Location = New System.Drawing.Point(368, 368)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.TabIndex = 0
        Me.btnNext.Text = "Next >"
        '
        'btnBack
        '
        Me.btnBack.Location = New System.Drawing.Point(288, 368)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.TabIndex = 1
        Me.btnBack.Text = "< Back"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(208, 368)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "Cancel"
        '
        'btnFinish
        '
        Me.btnFinish.Enabled = False
        Me.btnFinish.Location = New System.Drawing.Point(448, 368)
        Me.btnFinish.Name = "btnFinish"
        Me.btnFinish.TabIndex = 18
        Me.btnFinish.Text = "Finish"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.SystemColors.HighlightText
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(480, 8)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 20
        Me.PictureBox2.TabStop = False
        '
        'lblHdrBold
        '
        Me.lblHdrBold.AutoSize = True
        Me.lblHdrBold.BackColor = System.Drawing.SystemColors.Window
        Me.lblHdrBold.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHdrBold.Location = New System.Drawing.Point(8, 8)
        Me.lblHdrBold.Name = "lblHdrBold"
        Me.lblHdrBold.Size = New System.Drawing.Size(102, 16)
        Me.lblHdrBold.TabIndex = 21
        Me.lblHdrBold.Text = "Database Location"
        '
        'lblHdr
        '
        Me.lblHdr.BackColor = System.Drawing.SystemColors.Window
        Me.lblHdr.Location = New System.Drawing.Point(48, 24)
        Me.lblHdr.Name = "lblHdr"
        Me.lblHdr.Size = New System.Drawing.Size(336, 32)
        Me.lblHdr.TabIndex = 22
        Me.lblHdr.Text = "Enter the path to your Access database."
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(0, 355)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(540, 8)
        Me.GroupBox1.TabIndex = 23
        Me.GroupBox1.TabStop = False
        '
        'pnlHeader
        '
        Me.pnlHeader.BackColor = System.Drawing.SystemColors.Window
        Me.pnlHeader.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlHeader.Location = New System.Drawing.Point(0, 0)
        Me.pnlHeader.Name = "pnlHeader"
        Me.pnlHeader.Size = New System.Drawing.Size(534, 60)
        Me.pnlHeader.TabIndex = 26
        '
        'lblDemo
        '
        Me.lblDemo.AutoSize = True
        Me.lblDemo.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDemo.Location = New System.Drawing.Point(272, 328)
        Me.lblDemo.Name = "lblDemo"
        Me.lblDemo.Size = New System.Drawing.Size(218, 28)
        Me.lblDemo.TabIndex = 27
        Me.lblDemo.Text = "This is a demo version."
        Me.lblDemo.Visible = False
        '
        'lnkWebsite
        '
        Me.lnkWebsite.AutoSize = True
        Me.lnkWebsite.Location = New System.Drawing.Point(280, 352)
        Me.lnkWebsite.Name = "lnkWebsite"
        Me.lnkWebsite.Size = New System.Drawing.Size(97, 16)
        Me.lnkWebsite.TabIndex = 28
        Me.lnkWebsite.TabStop = True
        Me.lnkWebsite.Text = "www.bravivex.com"
        Me.lnkWebsite.Visible = False
        '
        'btnAbout
        '
        Me.btnAbout.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAbout.Location = New System.Drawing.Point(8, 368)
        Me.btnAbout.Name = "btnAbout"
        Me.btnAbout.TabIndex = 29
        Me.btnAbout.Text = "&About"
        '
        'fmBase
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(534, 403)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnAbout)
        Me.Controls.Add(Me.lnkWebsite)
        Me.Controls.Add(Me.lblDemo)
        Me.Controls.Add(Me.lblHdrBold)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lblHdr)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.btnFinish)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.pnlHeader)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "fmBase"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ASP.NET Wizard"
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
