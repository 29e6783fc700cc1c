' Shared helpers: cleaning a name into a usable file name, showing message boxes with one fixed
' caption, and a licence check. IsItDemoVersion reads a serial number from the registry and passes
' it to IsSerialNumberValid.
Option Strict On
Option Explicit On 

Imports Microsoft.Win32
Public Class CUtility
    ''' <summary>
    ''' Each listed character becomes an underscore, except "?", which is removed. For example,
    ''' "Sales? Q1/Q2" becomes "Sales_Q1_Q2". Characters not listed, such as "." or "=", are kept.
    ''' </summary>
    Public Shared Function MakeValidFilename(ByVal p_sFilename As String) As String
        Dim s As String = p_sFilename
        s = s.Replace(" ", "_")
        s = s.Replace("?", "")
        s = s.Replace("-", "_")
        s = s.Replace("/", "_")
        s = s.Replace("\", "_")
        s = s.Replace("!", "_")
        s = s.Replace("@", "_")
        s = s.Replace("#", "_")
        s = s.Replace("$", "_")
        s = s.Replace("%", "_")
        s = s.Replace("^", "_")
        s = s.Replace("&", "_")
        s = s.Replace("*", "_")
        s = s.Replace("(", "_")
        s = s.Replace(")", "_")
        s = s.Replace("+", "_")
        s = s.Replace("~", "_")
        s = s.Replace("[", "_")
        s = s.Replace("]", "_")
        s = s.Replace("{", "_")
        s = s.Replace("}", "_")
        s = s.Replace("'", "_")
        s = s.Replace(":", "_")
        s = s.Replace(";", "_")
        s = s.Replace(">", "_")
        s = s.Replace("<", "_")
        s = s.Replace(",", "_")
        s = s.Replace("""", "_")
        Return s
    End Function


    ''' <summary>
    ''' Every message box shown through this helper carries the caption returned by WizardCaption.
    ''' </summary>
    Public Shared Function ShowMsg(ByVal p_sMsg As String, ByVal p_BoxStyle As MsgBoxStyle) As MsgBoxResult
        Return MsgBox(p_sMsg, p_BoxStyle, CUtility.WizardCaption)
    End Function

    Public Shared Function WizardCaption() As String
        Return "Microsoft Access to ASP.NET Wizard"
    End Function

    ''' <summary>
    ''' A valid serial is exactly 27 characters long and starts with a fixed 10-character prefix. It
    ''' then holds three 5-character groups, starting at offsets 10, 16 and 22, which must parse as
    ''' integers divisible by 11, 13 and 17 respectively. The characters at offsets 15 and 21 are
    ''' not checked. Any parse error returns False instead of throwing.
    ''' </summary>
    Public Shared Function IsSerialNumberValid(ByVal p_sSerial As String) As Boolean
        Dim lResult As Integer
        'Check for a valid serial number
        If p_sSerial.Length <> 27 Then Return False
        Dim s As String
        s = p_sSerial.Substring(0, 10)
        If s <> "A2AN-1074-" Then
            Return False
        End If

        Try
            lResult = CType(p_sSerial.Substring(10, 5), Integer)
            If lResult Mod 11 <> 0 Then
                Return False
            End If
        Catch ee As Exception
            Return False
        End Try

        Try
            lResult = CType(p_sSerial.Substring(16, 5), Integer)
            If lResult Mod 13 <> 0 Then
                Return False
            End If
        Catch ee As Exception
            Return False
        End Try


        Try
            lResult = CType(p_sSerial.Substring(22, 5), Integer)
            If lResult Mod 17 <> 0 Then
                Return False
            End If
        Catch ee As Exception
            Return False
        End Try
        Return True
    End Function


    ''' <summary>
    ''' Returns True (demo mode) when the key is missing or the SerialNo value is absent or empty. A
    ''' missing value comes back as Nothing, which VB treats as equal to "". In every other case it
    ''' returns True only if the serial fails validation. The key is opened read-only.
    ''' </summary>
    Public Shared Function IsItDemoVersion() As Boolean
        Dim o As RegistryKey = Registry.LocalMachine.OpenSubKey("Software\Bravivex\AccessToASP.NET", False)

        If o Is Nothing Then Return True
        Dim sValue As String
        sValue = CType(o.GetValue("SerialNo"), String)
        If sValue = "" Then
            Return True
        Else
            Return Not IsSerialNumberValid(sValue)
        End If
    End Function
End Class
