Public Class fmStatus

    Public Sub New()
        MyBase.new()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Each tick lowers opacity by 0.03, so about 34 ticks reach zero and exit.
    ''' </summary>
    Private Sub tmrFade_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrFade.Tick
        If Me.Opacity <= 0 Then
            Application.Exit()
        End If
        Me.Opacity = Me.Opacity - 0.03
    End Sub

End Class
