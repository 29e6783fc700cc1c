' Drives Microsoft Access through COM automation to check a database file and read its forms. The
' shared functions IsInstalled and IsValidDatabase each start and release their own Access
' instance. An object instance keeps one in moAccess, which the constructor opens with the stored
' path and password. FormNames lists form names on a fresh instance and leaves moAccess released.
' OpenForm opens a form in design view on moAccess and exposes it through the Form field, and Quit
' ends and releases whatever moAccess holds.
Imports System.Web

Public Class CAccess

    Private moAccess As Access.Application
    Private moForm As Access.Form

    Private msDatabase As String = string.Empty
    Private msPassword As String = String.Empty

    ''' <summary>
    ''' Count from the last FormNames call; it stays -1 until that runs.
    ''' </summary>
    Private miFormCount As Integer = -1


    ''' <summary>
    ''' OpenForm replaces this only when it succeeds.
    ''' </summary>
    Public Form As CAccessForm
    Private mbDBOpen As Boolean = False


    Public Sub New (p_sDatabase As String, Optional p_sPassword As String = "")


        msDatabase = p_sDatabase
        msPassword = p_sPassword

        moAccess = New Access.ApplicationClass
        ' False opens the file non-exclusively; a bad path or password throws out of the
        ' constructor.
        moAccess.OpenCurrentDatabase(msDatabase, False, msPassword)
        mbDBOpen = True

    End Sub

    Public Shared Function IsInstalled() As Boolean

        Dim oAccess As Access.Application
        Dim bOk As Boolean = True

        Try

            Cursor.Current = Cursors.WaitCursor
            ' Creating the COM object is the whole test, so any failure here gives False; the
            ' instance is released but not quit.
            oAccess = New Access.ApplicationClass
            

        Catch objException As System.Exception
            bOk = False
        Finally
            If oAccess IsNot Nothing Then
                If Runtime.InteropServices.Marshal.IsComObject(oAccess) Then Runtime.InteropServices.Marshal.ReleaseComObject(oAccess)
                oAccess = Nothing
            End If
            Cursor.Current = Cursors.Default
        End Try
        Return bOk

    End Function

    Public Shared Function IsValidDatabase(p_sDatabase As String, Optional p_sPassword As String = "") As Boolean


        Dim oAccess As Access.Application
        Dim bOk as Boolean = True


        Try

            Cursor.Current = Cursors.WaitCursor
            oAccess = New Access.ApplicationClass
            ' Opening and at once closing shows the path and password are accepted; on failure the
            ' error text is shown before False is returned.
            oAccess.OpenCurrentDatabase(p_sDatabase, False, p_sPassword)
            oAccess.CloseCurrentDatabase()

        Catch objException As System.Exception


            MsgBox(objException.Message, MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "ASP.NET Wizard")
            bOk = false

        Finally
            If oAccess IsNot Nothing Then
                ' The instance is quit and its COM reference released whether the open succeeded
                ' or not.
                oAccess.Quit(Access.AcQuitOption.acQuitSaveAll)
                If Runtime.InteropServices.Marshal.IsComObject(oAccess) Then Runtime.InteropServices.Marshal.ReleaseComObject(oAccess)
                oAccess = Nothing
                Cursor.Current = Cursors.Default
            End If
        End Try
        Return bOk

    End Function

    ''' <summary>
    ''' Uses its own Access instance, which replaces moAccess once the one there is quit; on
    ''' return moAccess is Nothing whether or not the listing succeeded.
    ''' </summary>
    Public Function FormNames() As ArrayList

        Dim ocol As New ArrayList


        Try
            Cursor.Current = Cursors.WaitCursor
            ' Any instance already held is shut first, so this object keeps one Access instance at
            ' a time.
            If moAccess IsNot Nothing Then Quit()
            moAccess = New Access.ApplicationClass
            moAccess.OpenCurrentDatabase(msDatabase, False, msPassword)
            mbDBOpen = True

            Dim i As Integer

            miFormCount = moAccess.CurrentProject.AllForms.Count
            For i = 0 To miFormCount - 1
                ' Lets the calling window process messages while each name is read over COM.
                System.Windows.Forms.Application.DoEvents()
                ocol.Add(moAccess.CurrentProject.AllForms(i).Name)
            Next

            moAccess.CloseCurrentDatabase()
            mbDBOpen = False

        Catch objException As System.Exception


            MsgBox(objException.Message, MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "ASP.NET Wizard")

            ' Returning here still runs Finally, so the instance is quit and the names gathered
            ' before the error come back as a partial list.
            Return ocol

        Finally
            If moAccess IsNot Nothing Then
                Quit()
                Cursor.Current = Cursors.Default
            End If
        End Try
        Return ocol

    End Function

    Public Function OpenForm(p_sFormName As String) As Boolean

        Try
            ' Design view lets the controls be read without running the form; any failure,
            ' including a name that is not a form, gives False and leaves Form unchanged.
            moAccess.DoCmd.OpenForm(FormName:=p_sFormName, View:=Access.AcFormView.acDesign)
            moForm = moAccess.Forms.Item(p_sFormName)
            Form = New CAccessForm(moForm)
        Catch objException As System.Exception
            Return False
        End Try

        Return True

    End Function


    Public Sub CloseForm(p_sFormName As String)

        Try
            ' acSavePrompt lets Access ask about unsaved changes; any error from the close is
            ' swallowed.
            moAccess.DoCmd.Close(Access.AcObjectType.acForm, p_sFormName, Access.AcCloseSave.acSavePrompt)
        Catch objException As System.Exception
            
        End Try
        
    End Sub

    ''' <summary>
    ''' Quits the instance that the constructor started, closing its database.
    ''' </summary>
    Public Sub Quit()

        moAccess.Quit(Access.AcQuitOption.acQuitSaveAll)
        If Runtime.InteropServices.Marshal.IsComObject(moAccess) Then Runtime.InteropServices.Marshal.ReleaseComObject(moAccess)
        moAccess = Nothing
        mbDBOpen = False

    End Sub

End Class
