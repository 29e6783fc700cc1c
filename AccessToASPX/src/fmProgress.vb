Option Strict On
Option Explicit On 

Imports System.IO

''' <summary>
''' Final wizard step. Turns each form named in FormsList into one page and its code-behind
''' declarations under FolderName, then opens fmFinish.
''' </summary>
Public Class fmProgress
    Inherits AccessToASPX.fmBase


    Private fmFinish As fmFinish
    Private msFolderName As String
    Private msFilename As String
    Private msPassword As String
    Private mlForms As System.Collections.ArrayList
    ''' <summary>
    ''' Lowest edge seen so far on the current form: adjusted top plus height plus 30 px. It is
    ''' reset to -1 for each form and becomes the TOP of the footer label.
    ''' </summary>
    Private iBottom As Integer

    Public Property FolderName() As String
        Get
            Return msFolderName
        End Get
        Set(ByVal Value As String)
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

#Region " Input Controls "

    ''' <summary>
    ''' Writes one asp element to the page and a matching WithEvents line to the code file, both for
    ''' the control p_oCtls currently points at. A control with an empty Type is skipped, so it gets
    ''' neither.
    ''' </summary>
    Private Sub AddControl(ByVal p_oCtls As CAccessForm, ByVal p_oASPX As CASPX)
        Dim iHeight, iTop As Integer
        Dim iLeft, iWidth As Integer
        Dim sType As String

        'Get the type
        sType = p_oCtls.Type()

        'If not supported then exit
        If sType = "" Then Exit Sub

        'Get the information
        iTop = p_oCtls.Top
        iHeight = p_oCtls.Height
        iLeft = p_oCtls.Left
        iWidth = p_oCtls.Width

        'Adjust top and left for line based display
        If p_oCtls.NeedsTopAdjustment Then
            ' Both adjustments happen before the bottom is worked out, so iBottom uses the shifted
            ' top.
            iTop -= 7
        End If
        If p_oCtls.NeedsLeftAdjustment Then
            iLeft -= 17
        End If

        'Calculate the botton
        If (iTop + iHeight + 30) > iBottom Then
            ' For example, top 100 and height 20 give a bottom of 150, unless a lower control was
            ' already seen.
            iBottom = iTop + iHeight + 30
        End If

        Dim sTopStyle, sleft, swidth, sheight As String
        ' The TOP style value fills slot {3}, after Left in slot {2}.
        sTopStyle = "TOP: " & iTop.ToString & "px"
        sleft = " Left: " & iLeft.ToString & "px"
        swidth = " Width=""" & iWidth.ToString & "px"""
        sheight = " Height=""" & iHeight.ToString & "px"""

        Dim sName, sBackColor, sForeColor, sFont, sFontSize, sBold, sCaption, sText, sExtra, sBorder, sItalic As String

        'Get the information from 
        sName = p_oCtls.Name
        sName = CUtility.MakeValidFilename(sName)

        'Get and update control name with vb6 control name
        Dim sASPXControl As String
        sASPXControl = p_oCtls.ControlPrefix()
        ' The element id and the code-behind field use this same name, so the two files agree.
        sName = sASPXControl & sName

        'Font Handling
        If p_oCtls.SupportFont Then
            sFont = " Font-Names=""" & p_oCtls.FontName & """"
            sFontSize = " Font-Size=""" & p_oCtls.FontSize & """"
            If p_oCtls.Bold() Then
                sBold = " Font-Bold=""True"" "
            End If
            If (p_oCtls.Italic()) Then
                sItalic = " Font-Italic=""True"" "
            End If
        End If

        'Caption
        If p_oCtls.SupportCaption Then
            sCaption = System.Web.HttpUtility.HtmlEncode(p_oCtls.Caption())
        End If

        'Text
        If p_oCtls.SupportText Then
            sText = " Text=""" & System.Web.HttpUtility.HtmlEncode(p_oCtls.Text()) & """"
        End If

        'Picture
        If p_oCtls.SupportPicture Then
            ' This runs after Text, so when both are supported ImageUrl replaces the Text
            ' attribute.
            sText = " ImageUrl=""" & p_oCtls.Picture() & """"
        End If

        'Back Color
        If p_oCtls.SupportBackColor Then
            sBackColor = " BackColor=""" & p_oCtls.BackColor() & """"
        End If

        'forecolor
        If p_oCtls.SupportForeColor Then
            sForeColor = " ForeColor=""" & p_oCtls.ForeColor() & """"
        End If

        If p_oCtls.SupportBorder() Then
            sBorder = " BorderWidth=""1px"""
        End If

        Dim sControl As String
        ' Attributes left unset are Nothing and format as empty text. The caption in {15} goes
        ' between the tags.
        sControl = "<asp:{0} id=""{1}"" style=""Z-INDEX: 101; " _
            & "{2}; POSITION: absolute; {3}"" runat=""server"" " _
            & "{4} {5} {6} {7} {8} {9} {10} {11} {12} {13} {14}>" _
            & "{15}</asp:{0}>"
        Dim sOut As String
        sOut = String.Format(sControl, sType, sName, sleft, _
            sTopStyle, swidth, sheight, sBackColor, sFont, sFontSize, _
            sBold, sItalic, sForeColor, sText, sExtra, sBorder, sCaption)
        p_oASPX.WriteASP(sOut)

        'Write VB File
        sOut = String.Format("Protected WithEvents {0}" & _
            " As System.Web.UI.WebControls.{1}", sName, sType)
        p_oASPX.WriteVB(sOut)
    End Sub

#End Region

    ''' <summary>
    ''' Converts every listed form in turn, keeping the window responsive between controls, then
    ''' hands over to fmFinish and hides this step.
    ''' </summary>
    Public Sub CreateASPXs()
        'Connect to database
        Dim iForm As Integer = 0
        Dim sName As String

        Dim oAccess As New CAccess(Me.DatabaseName, Me.Password)
        Dim iControl As Integer = 0

        For iForm = 0 To FormsList.Count - 1

            'Wait for the operating system to post a Windows message.
            System.Windows.Forms.Application.DoEvents()

            'Get the name of the form
            sName = FormsList(iForm).ToString

            'Open this form
            oAccess.OpenForm(sName)

            'Convert the name to ASPX name
            sName = "frm" + CUtility.MakeValidFilename(sName)

            'Set the bottom to -1
            iBottom = -1

            'Start the ASPX
            Dim oASPX As New CASPX(Me.FolderName, sName)

            'Show the layer
            lblProgress.Text = "Converting " & FormsList(iForm).ToString
            ' The bar's maximum is the control count of the current form only.
            progress.Maximum = oAccess.Form.Count
            progress.Value = 0

            'Increment by 1
            progress.Step = 1

            'Go and add all the controls
            For iControl = 0 To oAccess.Form.Count - 1
                ' Moves to the next control before it is read, so the loop runs once for each
                ' control on the form.
                oAccess.Form.NextControl()

                'Give Windows time so it does not freeze.
                Application.DoEvents()

                'perform the progress
                progress.PerformStep()

                AddControl(oAccess.Form, oASPX)
            Next

            'Close down this form
            oAccess.CloseForm(FormsList(iForm).ToString)

            'Enter the bottom message, there by adjusting the bottom
            Dim sMSG As String
            sMSG = "This page is generated using ASP.NET Wizard."
            ' The footer sits below every control written. If the form wrote none, iBottom is
            ' still -1 and the label lands at TOP -1px.
            sMSG = "<asp:Label id=""lblGenerated"" style=""Z-INDEX: 101; LEFT: 10px; POSITION: absolute; TOP: " _
                + iBottom.ToString + "px"" runat=""server"" ForeColor=""#E0E0E0"">" + _
                sMSG + "</asp:Label>"
            oASPX.WriteASP(sMSG)

            sMSG = "Protected WithEvents lblGenerated As System.Web.UI.WebControls.Label"
            oASPX.WriteVB(sMSG)

            'Close down the object
            oASPX.Close()

            'Unload itself
            oASPX = Nothing
        Next

        'Close down the access
        oAccess.Quit()
        oAccess = Nothing

        'Show the finish
        If fmFinish Is Nothing Then
            ' Created once and reused, so FolderName is set again on every run.
            fmFinish = New fmFinish
        End If
        fmFinish.FolderName = Me.FolderName
        fmFinish.Show()

        'Hide this form
        Me.Hide()
    End Sub

    Private Sub fmProgress_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblHdrBold.Text = "Progress"
        lblHdr.Text = "Please wait while ASP.NET files are being generated."
    End Sub
End Class
