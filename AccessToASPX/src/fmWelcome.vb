Option Strict On
Option Explicit On

''' <summary>
''' First wizard step: says what the wizard does and moves on to the database step.
''' </summary>
Public Class fmWelcome
    Inherits AccessToASPX.fmBase

    Private fmDatabase As fmDatabase

    Private Sub fmWelcome_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblHdrBold.Text = "Welcome"
        lblHdr.Text = "This wizard converts the forms of a Microsoft Access database to ASP.NET files."
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        If fmDatabase Is Nothing Then
            fmDatabase = New fmDatabase
        End If
        fmDatabase.Show()
        Me.Hide()
    End Sub
End Class
