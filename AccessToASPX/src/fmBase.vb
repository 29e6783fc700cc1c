' Drives the wizard's base window: Cancel asks before exiting the whole application, Finish swaps
' this form for a status form, About opens a modal about box, and loading sets the caption and
' shows demo notices when the demo check is true.
Option Strict Off
Option Explicit On

Public Class fmBase
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Each of these forms is created on its first click and then reused, so repeated clicks show
    ''' the same instance.
    ''' </summary>
    Private fmStatus As fmStatus
    Private fmAbout As fmAbout

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        If CUtility.ShowMsg("Are you sure you want to exit the wizard?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Application.[Exit]()
        End If
    End Sub

    Private Sub btnFinish_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFinish.Click
        If fmStatus Is Nothing Then fmStatus = New fmStatus
        fmStatus.Show()
        Me.Hide()
    End Sub

    Private Sub fmBase_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = CUtility.WizardCaption
        If CUtility.IsItDemoVersion Then
            Me.lblDemo.Visible = True
            Me.lnkWebsite.Visible = True
        End If
    End Sub

    Private Sub btnAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbout.Click
        If fmAbout Is Nothing Then fmAbout = New fmAbout
        fmAbout.ShowDialog()
    End Sub
End Class
