Partial Class fmSerial
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents txtBox5 As System.Windows.Forms.TextBox
    Friend WithEvents txtBox4 As System.Windows.Forms.TextBox
    Friend WithEvents txtBox3 As System.Windows.Forms.TextBox
    Friend WithEvents txtBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtBox1 = New System.Windows.Forms.TextBox
        Me.txtBox5 = New System.Windows.Forms.TextBox
        Me.txtBox4 = New System.Windows.Forms.TextBox
        Me.txtBox3 = New System.Windows.Forms.TextBox
        Me.txtBox2 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(248, 96)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(64, 23)
        Me.btnOK.TabIndex = 5
        Me.btnOK.Text = "&OK"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(168, 96)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = "&Cancel"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(272, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Please enter the serial number in the following boxes."
        '
        'txtBox1
        '
        Me.txtBox1.Location = New System.Drawing.Point(8, 56)
        Me.txtBox1.MaxLength = 4
        Me.txtBox1.Name = "txtBox1"
        Me.txtBox1.Size = New System.Drawing.Size(48, 20)
        Me.txtBox1.TabIndex = 0
        Me.txtBox1.Text = ""
        '
        'txtBox5
        '
        Me.txtBox5.Location = New System.Drawing.Point(264, 56)
        Me.txtBox5.MaxLength = 5
        Me.txtBox5.Name = "txtBox5"
        Me.txtBox5.Size = New System.Drawing.Size(48, 20)
        Me.txtBox5.TabIndex = 4
        Me.txtBox5.Text = ""
        '
        'txtBox4
        '
        Me.txtBox4.Location = New System.Drawing.Point(200, 56)
        Me.txtBox4.MaxLength = 5
        Me.txtBox4.Name = "txtBox4"
        Me.txtBox4.Size = New System.Drawing.Size(48, 20)
        Me.txtBox4.TabIndex = 3
        Me.txtBox4.Text = ""
        '
        'txtBox3
        '
        Me.txtBox3.Location = New System.Drawing.Point(136, 56)
        Me.txtBox3.MaxLength = 5
        Me.txtBox3.Name = "txtBox3"
        Me.txtBox3.Size = New System.Drawing.Size(48, 20)
        Me.txtBox3.TabIndex = 2
        Me.txtBox3.Text = ""
        '
        'txtBox2
        '
        Me.txtBox2.Location = New System.Drawing.Point(72, 56)
        Me.txtBox2.MaxLength = 4
        Me.txtBox2.Name = "txtBox2"
        Me.txtBox2.Size = New System.Drawing.Size(48, 20)
        Me.txtBox2.TabIndex = 1
        Me.txtBox2.Text = ""
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(58, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(12, 26)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "-"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(122, 52)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(12, 26)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "-"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(186, 52)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(12, 26)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "-"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(252, 52)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(12, 26)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "-"
        '
        'fmSerial
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(322, 128)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtBox2)
        Me.Controls.Add(Me.txtBox3)
        Me.Controls.Add(Me.txtBox4)
        Me.Controls.Add(Me.txtBox5)
        Me.Controls.Add(Me.txtBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "fmSerial"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Serial Number"
        Me.ResumeLayout(False)

    End Sub

End Class
