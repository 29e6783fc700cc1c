Namespace My
    ''' <summary>
    ''' The wizard starts at its welcome step.
    ''' </summary>
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.AccessToASPX.fmWelcome
        End Sub
    End Class
End Namespace
