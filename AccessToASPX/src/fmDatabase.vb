' Collects an Access database path and password as one wizard step and hands them to the next
' form. Next checks, in order, that the path is non-empty, the file exists, Access is installed
' and the database opens, stopping at the first failure. Back and Next each create their
' neighbouring form once, reuse it, show it and hide this one.
Option Strict On
Option Explicit On 

Imports System.IO

Public Class fmDatabase

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#Region " Form objects "
    Private fmWelcome As fmWelcome
    Private fmList As fmList
#End Region

#Region " Properties & Methods "

    ''' <summary>
    ''' Set the DatabaseName and Password properties before the form first loads, because Load
    ''' copies these fields into the text boxes.
    ''' </summary>
    Private msFileName As String
    Private msPassword As String
    Public Property DatabaseName() As String
        Get
            Return Me.msFileName
        End Get
        Set(ByVal Value As String)
            msFileName = Value.Trim()
        End Set
    End Property

    Public Property Password() As String
        Get
            Return Me.msPassword
        End Get
        Set(ByVal Value As String)
            msPassword = Value
        End Set
    End Property

#End Region

#Region " Form Events "
    Private Sub fmDatabase_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtFilename.Text = msFileName
        txtPassword.Text = msPassword
        lblHdrBold.Text = "Database Location"
        Me.ActiveControl = txtFilename
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' The fields are overwritten straight from the text boxes, so a path typed here skips the
        ' Trim that the DatabaseName setter applies.
        msPassword = txtPassword.Text
        msFileName = Me.txtFilename.Text


        If msFileName = "" Then
            CUtility.ShowMsg("Please enter the path to the access database.", MsgBoxStyle.Critical)
            Me.ActiveControl = txtFilename
            Return
        End If
        ' Check file existence
        Dim f As FileInfo
        f = New FileInfo(msFileName)
        If f.Exists = False Then
            CUtility.ShowMsg(msFileName & " doesn't exists.  Please enter the correct Access database file.", MsgBoxStyle.Critical)
            Me.ActiveControl = txtFilename
            Return
        End If
        ' Check Access Installation
        If CAccess.IsInstalled() = False Then
            CUtility.ShowMsg("Please install Microsoft Access before using ASP.NET Wizard.", MsgBoxStyle.Critical)
            Return
        End If

        ' Check whether the database can be opened
        If CAccess.IsValidDatabase(msFileName, msPassword) = False Then
            Me.ActiveControl = txtFilename
            Return
        End If


        ' The same fmList instance is reused, so later Next clicks refresh its DatabaseName and
        ' Password before showing it again.
        If fmList Is Nothing Then
            fmList = New fmList
        End If
        fmList.DatabaseName = Me.msFileName
        fmList.Password = Me.msPassword
        fmList.Show()
        Me.Hide()

    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        If fmWelcome Is Nothing Then
            fmWelcome = New fmWelcome
        End If
        fmWelcome.Show()
        Me.Hide()
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        ' Browse only fills the box; the file is checked later, on Next.
        If dlgAccess.ShowDialog() = DialogResult.OK Then
            txtFilename.Text = dlgAccess.FileName
        End If
    End Sub
#End Region


End Class
