Partial Class fmProgress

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
    Friend WithEvents progress As System.Windows.Forms.ProgressBar
    Friend WithEvents lblProgress As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.progress = New System.Windows.Forms.ProgressBar
        Me.lblProgress = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'btnFinish
        '
        Me.btnFinish.Name = "btnFinish"
        '
        'btnBack
        '
        Me.btnBack.Enabled = False
        Me.btnBack.Name = "btnBack"
        '
        'btnNext
        '
        Me.btnNext.Enabled = False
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
        'progress
        '
        Me.progress.Location = New System.Drawing.Point(30, 189)
        Me.progress.Name = "progress"
        Me.progress.Size = New System.Drawing.Size(472, 23)
        Me.progress.Step = 1
        Me.progress.TabIndex = 28
        '
        'lblProgress
        '
        Me.lblProgress.Location = New System.Drawing.Point(32, 168)
        Me.lblProgress.Name = "lblProgress"
        Me.lblProgress.Size = New System.Drawing.Size(464, 16)
        Me.lblProgress.TabIndex = 29
        Me.lblProgress.Text = "Converting..."
        '
        'fmProgress
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(534, 403)
        Me.Controls.Add(Me.lblProgress)
        Me.Controls.Add(Me.progress)
        Me.Name = "fmProgress"
        Me.Text = "frmProgress"
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.progress, 0)
        Me.Controls.SetChildIndex(Me.lblProgress, 0)
        Me.Controls.SetChildIndex(Me.btnNext, 0)
        Me.Controls.SetChildIndex(Me.btnBack, 0)
        Me.Controls.SetChildIndex(Me.btnFinish, 0)
        Me.Controls.SetChildIndex(Me.lblHdr, 0)
        Me.Controls.SetChildIndex(Me.lblHdrBold, 0)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
