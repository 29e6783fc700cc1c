' About dialog that shows the application version, links to a EULA file beside the executable, and
' opens a serial-entry dialog.
Option Explicit On 

Public Class fmAbout
    ''' <summary>
    ''' Created on the first Serial click and reused for every later click.
    ''' </summary>
    Dim fmSerial As fmSerial

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub fmAbout_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.lblVersion.Text = "Version " & Application.ProductVersion

        Dim sEULAFilename As String = Application.StartupPath
        sEULAFilename = sEULAFilename & "\EULA.HTML"

        Me.lnkEula.Links.Clear()
        ' One link covers the whole label text and carries the EULA path as its data.
        ' Process.Start then opens that file with its default handler.
        Me.lnkEula.Links.Add(0, Me.lnkEula.Text.Length, sEULAFilename)
    End Sub

    Private Sub lnkEula_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkEula.LinkClicked
        System.Diagnostics.Process.Start(e.Link.LinkData)
    End Sub

    Private Sub btnSerial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSerial.Click
        If fmSerial Is Nothing Then
            fmSerial = New fmSerial
        End If
        fmSerial.ShowDialog()
    End Sub
End Class
