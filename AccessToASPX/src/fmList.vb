' Lets the user tick which forms in an Access database to convert, then passes the choice on to
' the output step. On load it opens the database through CAccess with the stored name and password
' and fills the checked list with the names from FormNames. Next copies the ticked names into
' mlForms and, if at least one was ticked, hands name, password and list to a lazily created
' output window. Back returns to a lazily created database window with just the name and password.
Option Strict On
Option Explicit On

Partial Public Class fmList


    Private fmDatabase As fmDatabase
    Private fmOutput As fmOutput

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

    ''' <summary>
    ''' Created with the field, so FormsList is never Nothing.
    ''' </summary>
    Private mlForms As New ArrayList
    Public ReadOnly Property FormsList() As ArrayList
        Get
            ' TrimToSize only drops spare capacity, and callers get this same instance, so later
            ' steps share it.
            mlForms.TrimToSize()
            Return mlForms
        End Get

    End Property

    Public Sub New()
        MyBase.New()

        'This call is required by the Win Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    Private Sub fmList_Load(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles MyBase.Load

        lblHdr.Text = "Please select the form(s) that you would like to convert to ASP.NET files."
        lblHdrBold.Text = "Choose Forms"

        ' Assigning through the property trims the name. DatabaseName must be set before the
        ' form first shows, because Trim on Nothing throws.
        DatabaseName = msFilename
        Password = msPassword

        ' Each name from FormNames is added as text, in the order it was returned.
        Dim tmpDB As New CAccess(DatabaseName, Password)
        Dim tmpList As System.Collections.ArrayList
        tmpList = tmpDB.FormNames()

        Dim Count As Integer

        For Count = 0 To tmpList.Count - 1
            chklForms.Items.Add(tmpList.Item(Count).ToString)
        Next
        tmpDB = Nothing

    End Sub

    Private Sub btnSelectAll_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnSelectAll.Click

        Dim itemcount As Integer
        itemcount = chklForms.Items.Count

        Dim count As Integer

        For count = 0 To itemcount - 1
            chklForms.SetItemChecked(count, True)
        Next

    End Sub

    Private Sub btnUnselectAll_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnUnselectAll.Click
        Dim itemcount As Integer
        itemcount = chklForms.Items.Count

        Dim count As Integer

        For count = 0 To itemcount - 1
            chklForms.SetItemChecked(count, False)
        Next

    End Sub


    Private Sub btnNext_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnNext.Click

        Dim itmTemp As Object
        ' CheckedItems is walked in list order, and each item is stored as a string.
        For Each itmTemp In chklForms.CheckedItems
            mlForms.Add(itmTemp.ToString)
        Next

        ' With nothing ticked, a message is shown and the wizard stays on this step.
        If mlForms.Count < 1 Then
            CUtility.ShowMsg("Please select at least one " & _
                "form from the list.", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If fmOutput Is Nothing Then
            fmOutput = New fmOutput
        End If
        ' Values are set before Show so they are in place when the output window appears.
        fmOutput.DatabaseName = DatabaseName
        fmOutput.FormsList = FormsList
        fmOutput.Password = Password
        fmOutput.Show()
        Me.Hide()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnBack.Click

        If fmDatabase Is Nothing Then
            fmDatabase = New fmDatabase
        End If
        ' Only the name and password go back; the ticked forms stay in mlForms.
        fmDatabase.DatabaseName = msFilename
        fmDatabase.Password = msPassword
        fmDatabase.Show()
        Me.Hide()

    End Sub
End Class
