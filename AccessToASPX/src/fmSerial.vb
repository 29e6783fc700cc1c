' Joins the five text boxes into a dash-separated serial number and validates it with CUtility. A
' valid number is saved in the LocalMachine registry and the form closes; an invalid one leaves
' the form open for another try.
Imports Microsoft.Win32

Public Class fmSerial

    Public Sub New()
        MyBase.new()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' The form closes only on a Yes answer, so No keeps the entered text.
        If CUtility.ShowMsg("Are you sure you want to cancel?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Me.Close()
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Const LOC_REG As String = "Software\Bravivex\AccessToASP.NET"

        Dim strSN As String
        Dim RootKey As RegistryKey
        ' For example, boxes holding A1, B2, C3, D4 and E5 give "A1-B2-C3-D4-E5".
        strSN = String.Format("{0}-{1}-{2}-{3}-{4}", txtBox1.Text, txtBox2.Text, txtBox3.Text, txtBox4.Text, txtBox5.Text)

        If Not CUtility.IsSerialNumberValid(strSN) Then
            CUtility.ShowMsg("Serial number you entered is not valid.  Please try again.", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
        Else
            ' The key is opened writable; if it doesn't exist it is created.
            RootKey = Registry.LocalMachine.OpenSubKey(LOC_REG, True)
            If RootKey Is Nothing Then
                RootKey = Registry.LocalMachine.CreateSubKey(LOC_REG)
            End If
            ' Overwrites any earlier SerialNo value.
            RootKey.SetValue("SerialNo", strSN)
            RootKey.Close()
            CUtility.ShowMsg("Serial number has been updated.", MsgBoxStyle.Information)
            Me.Close()
        End If
    End Sub

End Class
