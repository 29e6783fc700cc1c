Imports System.Reflection

''' <summary>
''' Test helpers: reach the parts of a wizard window, click its buttons as a user would, and answer
''' the message box that a click shows through MsgBox.
''' </summary>
Friend Module Wizard
    Private Const ALL_MEMBERS As BindingFlags = BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance

    Public Function SamplePath(ByVal p_sName As String) As String
        Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "sample", p_sName)
    End Function

    ''' <summary>
    ''' A control (a Friend WithEvents property) or a private field, such as the next step's form.
    ''' </summary>
    Public Function Part(Of T)(ByVal p_oOwner As Object, ByVal p_sName As String) As T
        Dim oProperty As PropertyInfo = p_oOwner.GetType().GetProperty(p_sName, ALL_MEMBERS)
        If oProperty IsNot Nothing Then Return DirectCast(oProperty.GetValue(p_oOwner), T)
        Return DirectCast(p_oOwner.GetType().GetField(p_sName, ALL_MEMBERS).GetValue(p_oOwner), T)
    End Function

    Public Sub Click(ByVal p_oForm As Form, ByVal p_sButton As String)
        Part(Of Button)(p_oForm, p_sButton).PerformClick()
    End Sub

    ''' <summary>
    ''' Clicks the button, answers the message box that it shows with p_Answer, and returns the
    ''' message, or Nothing when no message box was shown.
    ''' </summary>
    Public Function Answer(ByVal p_oForm As Form, ByVal p_sButton As String, ByVal p_Answer As DialogResult) As String
        Dim sMessage As String = Nothing
        Using oTimer As New Timer With {.Interval = 50}
            AddHandler oTimer.Tick,
                Sub()
                    For Each oBox As Form In Application.OpenForms.Cast(Of Form).ToArray()
                        If oBox.GetType().Name = "MessageBoxForm" Then
                            oTimer.Stop()
                            sMessage = CStr(oBox.GetType().GetField("msgbox_text", ALL_MEMBERS).GetValue(oBox))
                            oBox.DialogResult = p_Answer
                        End If
                    Next
                End Sub
            oTimer.Start()
            Click(p_oForm, p_sButton)
        End Using
        Return sMessage
    End Function
End Module
