' Shows a read-only summary of the chosen database, forms and output folder, then lets the user
' either start generation or step back. Next copies the four settings into a single lazily created
' progress window, shows it, hides this one and calls its CreateASPXs. Back copies the same
' settings into a single lazily created output window instead. FormsList is handed on as the same
' ArrayList instance, so every window it reaches shares one list.
Option Strict On
Option Explicit On

Imports DemoWare.CUtility

Partial Public Class fmGetReady

    Public Sub New()
        MyBase.New()

        'This call is required by the Win Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    Private fmOutput As fmOutput
    Private fmProgress As fmProgress

    Private msFolderName As String
    ''' <summary>
    ''' The setter calls Trim on the value, so assigning Nothing throws.
    ''' </summary>
    Public Property FolderName() As String
        Get
            Return msFolderName
        End Get
        Set(ByVal Value As String)
            msFolderName = Value.Trim
        End Set
    End Property

    Private msFilename As String
    Public Property DatabaseName() As String
        Get
            Return msFilename
        End Get
        Set(ByVal Value As String)
            msFilename = Value.Trim
        End Set
    End Property

    Private msPassword As String
    Public Property Password() As String
        Get
            Return msPassword
        End Get
        Set(ByVal Value As String)
            msPassword = Value
        End Set
    End Property

    Private mlForms As ArrayList
    Public Property FormsList() As ArrayList
        Get
            Return mlForms
        End Get
        Set(ByVal Value As ArrayList)
            mlForms = Value
        End Set
    End Property


    ''' <summary>
    ''' FormsList must be set before the form first shows, because its Count is read here. With
    ''' forms A and B, the box lists "Form name(s):" and then "     A" and "     B", each on its own
    ''' line.
    ''' </summary>
    Private Sub fmGetReady_Load(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles MyBase.Load

        Dim sOverview As String

        sOverview = "Database name: " & vbCrLf
        sOverview &= "     " & DatabaseName & vbCrLf & vbCrLf
        sOverview &= "Form name(s): " & vbCrLf
        Dim Count As Integer
        For Count = 0 To FormsList.Count - 1
            sOverview &= "     " & FormsList.Item(Count).ToString & vbCrLf
        Next
        sOverview &= vbCrLf & "Output folder:" & vbCrLf
        sOverview &= "     " & FolderName & vbCrLf
        txtOverview.Text = sOverview

        lblHdr.Text = "Are you ready to generate ASP.NET Files?"
        lblHdrBold.Text = "Ready?"
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnNext.Click

        ' The progress window is created once and then reused, so pressing Next again refills the
        ' same window.
        If fmProgress Is Nothing Then
            fmProgress = New fmProgress
        End If
        fmProgress.DatabaseName = DatabaseName
        fmProgress.FormsList = FormsList
        fmProgress.FolderName = FolderName
        fmProgress.Password = Password
        fmProgress.Show()
        Me.Hide()


        ' Generation starts only after the progress window is shown and this one hidden.
        fmProgress.CreateASPXs()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnBack.Click

        If fmOutput Is Nothing Then
            fmOutput = New fmOutput
        End If
        ' The backing fields hold exactly what the properties return, and mlForms is passed as the
        ' same instance, not a copy.
        fmOutput.DatabaseName = msFilename
        fmOutput.Password = msPassword
        fmOutput.FolderName = msFolderName
        fmOutput.FormsList = mlForms
        fmOutput.Show()
        Me.Hide()

    End Sub
End Class
