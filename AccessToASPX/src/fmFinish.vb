' Final wizard page: it shows a folder path and an information label as clickable links, and on
' Finish it shows a status form and hides itself. FolderName must be set before Load runs, because
' Load copies it into the label.
Option Explicit On 

Imports DemoWare

Partial Public Class fmFinish
    Inherits System.Windows.Forms.Form

	Private fmStatus As fmStatus
	Private msFolderName As String

	Public Sub New()
		MyBase.New()

		InitializeComponent()
	End Sub

	Public WriteOnly Property FolderName() As String
		Set(ByVal Value As String)
			msFolderName = Value
		End Set
	End Property

	Private Sub fmFinish_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		With Me
			.Text = CUtility.WizardCaption

			lblFolder.Text = Me.msFolderName
			' The link covers the whole text and carries that text as its data, so a click hands
			' the path to Process.Start.
			lblFolder.Links.Add(0, lblFolder.Text.Length, lblFolder.Text)

            infoWebSiteLabel.Links.Add(0, infoWebSiteLabel.Text.Length, infoWebSiteLabel.Text)
        End With
	End Sub

	Private Sub btnFinish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFinish.Click
		If Me.fmStatus Is Nothing Then
			' The status form is created once and reused on later clicks.
			Me.fmStatus = New fmStatus
		End If

		With Me.fmStatus
			.Show()
		End With

		Me.Hide()
	End Sub

	Private Sub lblFolder_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblFolder.LinkClicked
		Process.Start(e.Link.LinkData)
	End Sub

    Private Sub infoWebSiteLabel_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles infoWebSiteLabel.LinkClicked
        Process.Start(e.Link.LinkData)
    End Sub
End Class
