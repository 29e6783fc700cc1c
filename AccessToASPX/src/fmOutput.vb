' Collects the folder where generated ASP.NET files are written, then passes the wizard's state on
' to the next step. The caller sets the database name, password and forms list, and usually the
' folder, before showing this form. Next checks the typed path and offers to create it if it is
' missing. It then hands all four values to a single reused fmGetReady form and hides this one.
' Back returns to fmList with only the database name and password.
Option Strict On
Option Explicit On 

Public Class fmOutput
    Inherits AccessToASPX.fmBase

    Private fmGetReady As fmGetReady
    Private fmList As fmList
    Private msFolderName As String
    Private msFilename As String
    Private msPassword As String
    Private mlForms As System.Collections.ArrayList

    Public Property FolderName() As String
        Get
            Return msFolderName
        End Get
        Set(ByVal Value As String)
            ' Trim is called on the incoming value, so Nothing must not be assigned; the same
            ' holds for DatabaseName.
            msFolderName = Value.Trim
        End Set
    End Property

    Public Property DatabaseName() As String
        Get
            Return msFilename
        End Get
        Set(ByVal Value As String)
            msFilename = Value.Trim
        End Set
    End Property

    Public Property Password() As String
        Get
            Return msPassword
        End Get
        Set(ByVal Value As String)
            msPassword = Value
        End Set
    End Property
    Public Property FormsList() As System.Collections.ArrayList
        Get
            Return mlForms
        End Get
        Set(ByVal Value As System.Collections.ArrayList)
            mlForms = Value
        End Set
    End Property

    Private Sub fmOutput_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Pre-fills the box from FolderName, which the caller is expected to set before Show.
        txtFolderName.Text = msFolderName
        lblHdr.Text = "Enter the path to store the ASP.NET files."
        lblHdrBold.Text = "Output Location"
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        If fldrASPX.ShowDialog = DialogResult.OK Then
            txtFolderName.Text = fldrASPX.SelectedPath
        End If
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        'Do the checks to verify the path
        If txtFolderName.Text = "" Then
            CUtility.ShowMsg("Please enter the path to the output folder.", MsgBoxStyle.Critical)
            Exit Sub
        End If

        'Check to see if it exists, if not create one
        Dim oInfo As System.IO.DirectoryInfo
        oInfo = New System.IO.DirectoryInfo(txtFolderName.Text)
        If Not oInfo.Exists() Then
            If CUtility.ShowMsg(txtFolderName.Text & " doesn't exists.  Create it?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                oInfo.Create()
            Else
                ' Declining creation leaves this form showing so the user can correct the path.
                Exit Sub
            End If
        End If

        'Go to get ready
        If fmGetReady Is Nothing Then
            fmGetReady = New fmGetReady
        End If
        fmGetReady.DatabaseName = Me.DatabaseName
        fmGetReady.FormsList = Me.FormsList
        ' The box text is passed, not msFolderName, so edits made here reach the next step but
        ' never update this form's FolderName.
        fmGetReady.FolderName = txtFolderName.Text
        fmGetReady.Password = Me.Password
        fmGetReady.Show()
        ' Hidden rather than closed, so its fields survive if the user navigates back.
        Me.Hide()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        'Go back to the list form
        If fmList Is Nothing Then
            fmList = New fmList
        End If

        'Send information back
        fmList.DatabaseName = Me.DatabaseName
        fmList.Password = Me.Password
        fmList.Show()
        Me.Hide()
    End Sub
End Class
