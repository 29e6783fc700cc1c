' Drives each wizard window with xUnit facts, one per step or rule, using the Wizard helpers to
' reach private controls and fields by reflection, click buttons and answer any MsgBox from a
' timer. Each fact builds its step form directly, sets the properties an earlier step would have
' handed over, shows it, and then checks which message came up, which next-step field got filled
' and which window stayed visible. xUnit makes a new instance for each fact, so msFolder is a
' fresh temporary path every time, and Dispose closes every open form and deletes that folder
' afterwards.
Imports System.Text.RegularExpressions
Imports Microsoft.Win32
Imports System.Reflection

''' <summary>
''' One test for each job of the wizard, through its own forms and classes over the Access
''' stand-in and the sample databases, then the rules that the jobs rest on.
''' </summary>
Public Class WizardTests
    Implements IDisposable

    ''' <summary>
    ''' SamplePath resolves beside the test assembly, so the sample folder has to be copied to the
    ''' build output for any fact to find its database.
    ''' </summary>
    Private ReadOnly msDatabase As String = SamplePath("Sample.mdb")
    ''' <summary>
    ''' The "N" format gives 32 hex digits with no dashes, so every test instance gets its own
    ''' folder name; nothing creates the folder here.
    ''' </summary>
    Private ReadOnly msFolder As String = Path.Combine(Path.GetTempPath(), "AccessToASPX.Tests." & Guid.NewGuid().ToString("N"))

    Public Sub Dispose() Implements IDisposable.Dispose
        ' ToArray copies the collection first, because disposing a form removes it from
        ' Application.OpenForms and would otherwise change the collection while it is being
        ' enumerated.
        For Each oForm As Form In Application.OpenForms.Cast(Of Form).ToArray()
            oForm.Dispose()
        Next
        ' The recursive delete removes generated pages as well; the Exists check covers facts that
        ' never create the folder.
        If Directory.Exists(msFolder) Then Directory.Delete(msFolder, True)
    End Sub

    <Fact>
    Public Sub Start_OpensTheWelcomeStepWithTheDemoNoticeAndGoesOnToTheDatabaseStep()
        ' MyApplication is not public, so CreateInstance is told to accept a non-public
        ' constructor; invoking OnCreateMainForm fills MainForm without starting a message loop,
        ' which shows which form the program starts on.
        Dim oApplication As Object = Activator.CreateInstance(GetType(fmWelcome).Assembly.GetType("AccessToASPX.My.MyApplication"), True)
        oApplication.GetType().GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(oApplication, Nothing)
        ' MainForm is a property, so Part finds it through GetProperty before it would try a
        ' field.
        Dim oWelcome As Form = Part(Of Form)(oApplication, "MainForm")
        oWelcome.Show()

        Assert.IsType(Of fmWelcome)(oWelcome)
        Assert.Equal(CUtility.WizardCaption, oWelcome.Text)
        Assert.True(Part(Of Label)(oWelcome, "lblDemo").Visible)
        Assert.True(Part(Of LinkLabel)(oWelcome, "lnkWebsite").Visible)

        Click(oWelcome, "btnNext")
        ' fmWelcome creates its fmDatabase field on the first Next click and reuses it afterwards,
        ' so reading that field gives the window that was shown.
        Assert.True(Part(Of fmDatabase)(oWelcome, "fmDatabase").Visible)
        Assert.False(oWelcome.Visible)
    End Sub

    <Fact>
    Public Sub Database_RefusesEmptyMissingAndWrongPasswordThenListsTheForms()
        Dim oStep As New fmDatabase
        oStep.Show()
        ' The checks run in the order the step applies them (empty path, missing file, wrong
        ' password), and each message box is closed with OK.
        Assert.Equal("Please enter the path to the access database.", Answer(oStep, "btnNext", DialogResult.OK))

        Dim sMissing As String = SamplePath("Missing.mdb")
        Part(Of TextBox)(oStep, "txtFilename").Text = sMissing
        Assert.Equal(sMissing & " doesn't exists.  Please enter the correct Access database file.", Answer(oStep, "btnNext", DialogResult.OK))

        Part(Of TextBox)(oStep, "txtFilename").Text = SamplePath("SamplePassword.mdb")
        Assert.Equal("Not a valid password.", Answer(oStep, "btnNext", DialogResult.OK))
        ' The fmList field stays Nothing while validation fails, which proves the next step was
        ' never built.
        Assert.Null(Part(Of fmList)(oStep, "fmList"))

        Part(Of TextBox)(oStep, "txtPassword").Text = "secret"
        ' Nothing means the click showed no message box at all.
        Assert.Null(Answer(oStep, "btnNext", DialogResult.OK))
        Dim oList As fmList = Part(Of fmList)(oStep, "fmList")
        Assert.True(oList.Visible)
        Assert.False(oStep.Visible)
        ' The form names must arrive in this exact order.
        Assert.Equal({"Customers", "Order Details"}, Part(Of CheckedListBox)(oList, "chklForms").Items.Cast(Of String)())
        Assert.True(CAccess.IsValidDatabase(msDatabase))
    End Sub

    <Fact>
    Public Sub FormList_SelectsAllOrNoneAndRefusesNextWithNoneChecked()
        ' The value of Access.ApplicationClass.Running is read before the step loads and compared
        ' afterwards, so loading the form list must leave it unchanged.
        Dim iRunning As Integer = Access.ApplicationClass.Running
        Dim oStep As New fmList With {.DatabaseName = msDatabase, .Password = ""}
        oStep.Show()
        Assert.Equal(iRunning, Access.ApplicationClass.Running)
        Dim oForms As CheckedListBox = Part(Of CheckedListBox)(oStep, "chklForms")
        Click(oStep, "btnSelectAll")
        Assert.Equal(2, oForms.CheckedItems.Count)
        Click(oStep, "btnUnselectAll")
        Assert.Equal(0, oForms.CheckedItems.Count)
        Assert.Equal("Please select at least one form from the list.", Answer(oStep, "btnNext", DialogResult.OK))
        Assert.Null(Part(Of fmOutput)(oStep, "fmOutput"))

        ' Only index 1 is checked, so the FormsList passed on must hold "Order Details" alone and
        ' no unchecked item.
        oForms.SetItemChecked(1, True)
        Click(oStep, "btnNext")
        Dim oOutput As fmOutput = Part(Of fmOutput)(oStep, "fmOutput")
        Assert.True(oOutput.Visible)
        Assert.Equal({"Order Details"}, oOutput.FormsList.Cast(Of String)())
        Assert.Equal(msDatabase, oOutput.DatabaseName)
    End Sub

    <Fact>
    Public Sub Output_RefusesAnEmptyFolderAndCreatesAMissingOneOnlyOnYes()
        Dim oStep As New fmOutput With {.DatabaseName = msDatabase, .Password = "", .FormsList = New ArrayList From {"Customers"}}
        oStep.Show()
        Assert.Equal("Please enter the path to the output folder.", Answer(oStep, "btnNext", DialogResult.OK))

        Part(Of TextBox)(oStep, "txtFolderName").Text = msFolder
        ' Answering No must leave the folder absent and the next step unbuilt.
        Assert.Equal(msFolder & " doesn't exists.  Create it?", Answer(oStep, "btnNext", DialogResult.No))
        Assert.False(Directory.Exists(msFolder))
        Assert.Null(Part(Of fmGetReady)(oStep, "fmGetReady"))

        ' The same click answered with Yes creates the folder and moves on.
        Answer(oStep, "btnNext", DialogResult.Yes)
        Assert.True(Directory.Exists(msFolder))
        Dim oReady As fmGetReady = Part(Of fmGetReady)(oStep, "fmGetReady")
        Assert.True(oReady.Visible)
        Assert.Equal(msFolder, oReady.FolderName)
    End Sub

    <Fact>
    Public Sub GetReady_OverviewNamesTheDatabaseTheFormsAndTheFolder()
        Dim oStep As New fmGetReady With {.DatabaseName = msDatabase, .FolderName = msFolder, .FormsList = New ArrayList From {"Customers", "Order Details"}}
        oStep.Show()
        Dim sOverview As String = Part(Of Control)(oStep, "txtOverview").Text
        ' Each name in the overview text is indented by five spaces.
        For Each sLine As String In {"     " & msDatabase, "     Customers", "     Order Details", "     " & msFolder}
            Assert.Contains(sLine, sOverview)
        Next
    End Sub

    <Fact>
    Public Sub Generate_WritesOnePagePerFormWithOneElementPerMappedControl()
        ' fmGetReady gets FolderName directly and skips the output step, which is where a missing
        ' folder would be created, so the fact creates it itself.
        Directory.CreateDirectory(msFolder)
        Dim iRunning As Integer = Access.ApplicationClass.Running
        Dim oStep As New fmGetReady With {.DatabaseName = msDatabase, .Password = "", .FolderName = msFolder, .FormsList = New ArrayList From {"Customers", "Order Details"}}
        oStep.Show()
        Click(oStep, "btnNext")
        Assert.Equal(iRunning, Access.ApplicationClass.Running)
        ' fmProgress is a field of fmGetReady and fmFinish a field of fmProgress; the finish
        ' window being visible shows that generation ran to its end.
        Assert.True(Part(Of Form)(Part(Of fmProgress)(oStep, "fmProgress"), "fmFinish").Visible)

        Dim sPage As String = File.ReadAllText(Path.Combine(msFolder, "frmCustomers.aspx"))
        ' The pattern captures the id of every asp element in page order, so the whole list pins
        ' both the set of generated controls and their order, with lblGenerated last.
        Assert.Equal({"lblCompanyName_Label", "txtCompanyName", "cmbCountry", "lstContacts", "chkActive", "btnSave_Record", "btnDetails", "pnlFrame", "imgLogo", "lblGenerated"},
                     Regex.Matches(sPage, "<asp:\w+ id=""(\w+)""").Cast(Of Match).Select(Function(m) m.Groups(1).Value))
        ' The caption shows that markup characters are encoded: "&" is written as &amp; and the
        ' angle brackets as &lt; and &gt;.
        Assert.Contains("<asp:Label id=""lblCompanyName_Label"" style=""Z-INDEX: 101;  Left: 30px; POSITION: absolute; TOP: 30px"" runat=""server""  Width=""120px""  Height=""20px""  BackColor=""white""  Font-Names=""Tahoma""  Font-Size=""8""  Font-Bold=""True""    ForeColor=""0""   >Company &amp; &lt;Name&gt;</asp:Label>", sPage)
        Assert.Contains("<asp:DropDownList id=""cmbCountry"" style=""Z-INDEX: 101;  Left: 160px; POSITION: absolute; TOP: 65px"" runat=""server""  Width=""180px""  Height=""25px""  BackColor=""16777215""  Font-Names=""Arial""  Font-Size=""10""   Font-Italic=""True""   ForeColor=""8388608""   ></asp:DropDownList>", sPage)
        Assert.Contains("<asp:CheckBox id=""chkActive"" style=""Z-INDEX: 101;  Left: 143px; POSITION: absolute; TOP: 208px""", sPage)
        Assert.Contains("ForeColor=""255""  Text=""&quot;Save&quot;""  ></asp:Button>", sPage)
        Assert.Contains("ImageUrl=""C:\Pictures\logo.gif""", sPage)
        ' Unlike the mapped controls, lblGenerated writes LEFT in capitals with a single space.
        Assert.Contains("<asp:Label id=""lblGenerated"" style=""Z-INDEX: 101; LEFT: 10px; POSITION: absolute; TOP: 310px""", sPage)

        Dim sCode As String = File.ReadAllText(Path.Combine(msFolder, "frmCustomers.aspx.vb"))
        ' Ten declarations match the ten elements found on the page.
        Assert.Equal(10, Regex.Matches(sCode, "Protected WithEvents ").Count)
        Assert.Contains("Protected WithEvents chkActive As System.Web.UI.WebControls.CheckBox", sCode)

        ' The space in "Order Details" becomes an underscore in the file name, the same rule
        ' MakeValidFilename applies.
        sPage = File.ReadAllText(Path.Combine(msFolder, "frmOrder_Details.aspx"))
        Assert.Equal({"pnlShipping", "rbnByAir", "rbnBySea", "pnlGeneral", "pnlOrder_Lines", "lblGenerated"},
                     Regex.Matches(sPage, "<asp:\w+ id=""(\w+)""").Cast(Of Match).Select(Function(m) m.Groups(1).Value))
        Assert.Contains("<asp:RadioButton id=""rbnByAir"" style=""Z-INDEX: 101;  Left: 50px; POSITION: absolute; TOP: 50px""", sPage)
        Assert.True(File.Exists(Path.Combine(msFolder, "frmCustomers.aspx.resx")))
        Assert.True(File.Exists(Path.Combine(msFolder, "frmOrder_Details.aspx.resx")))
    End Sub

    <Fact>
    Public Sub MakeValidFilename_DropsQuestionMarksAndReplacesSymbolsButKeepsDots()
        ' Each symbol, space and quote becomes "_", a question mark is dropped outright and the
        ' dot survives, so the tail 1"2?3.4 turns into 1_23.4.
        Assert.Equal("a_b_c_d_e_f_g_h_i_j_k_l_m_n_o_p_q_r_s_t_u_v_w_x_y_z_1_23.4",
                     CUtility.MakeValidFilename("a b-c/d\e!f@g#h$i%j^k&l*m(n)o+p~q[r]s{t}u'v:w;x>y<z,1""2?3.4"))
    End Sub

    <Fact>
    Public Sub Finish_LinksTheOutputFolderAndShowsTheStatusWindow()
        Dim oStep As New fmFinish With {.FolderName = msFolder}
        oStep.Show()
        ' The link's data holds the output folder path itself.
        Assert.Equal(msFolder, Part(Of LinkLabel)(oStep, "lblFolder").Links(0).LinkData)
        Click(oStep, "btnFinish")
        Dim oStatus As fmStatus = Part(Of fmStatus)(oStep, "fmStatus")
        Assert.True(oStatus.Visible)
        Assert.False(oStep.Visible)
        oStatus.Dispose()
    End Sub

    <Fact>
    Public Sub Back_ReturnsToThePreviousStepAndCancel_ExitsOnlyOnYes()
        ' The first open window refuses to close, so that Application.Exit is seen and called off.
        Dim oReasons As New List(Of CloseReason)
        Dim oGuard As New Form
        AddHandler oGuard.FormClosing, Sub(sender, e)
                                           oReasons.Add(e.CloseReason)
                                           e.Cancel = True
                                       End Sub
        oGuard.Show()
        ' An empty FormsList is enough, because this fact only clicks Back.
        Dim oStep As New fmOutput With {.DatabaseName = msDatabase, .Password = "", .FormsList = New ArrayList}
        oStep.Show()
        Click(oStep, "btnBack")
        Dim oList As fmList = Part(Of fmList)(oStep, "fmList")
        Assert.True(oList.Visible)
        Assert.False(oStep.Visible)
        ' Back hands the database name on to the list step it shows.
        Assert.Equal(msDatabase, oList.DatabaseName)

        ' No must end the prompt without any attempt to close a window.
        Assert.Equal("Are you sure you want to exit the wizard?", Answer(oList, "btnCancel", DialogResult.No))
        Assert.Empty(oReasons)
        Answer(oList, "btnCancel", DialogResult.Yes)
        ' Yes leads to exactly one closing attempt, recorded with ApplicationExitCall as its
        ' reason, and the guard cancels it.
        Assert.Equal(CloseReason.ApplicationExitCall, Assert.Single(oReasons))
    End Sub

    <Fact>
    Public Sub About_ShowsTheVersionAndLinksTheEulaBesideTheProgram()
        Dim oAbout As New fmAbout
        oAbout.Show()
        ' The label must read "Version " followed by the assembly's informational version.
        Assert.Equal("Version " & GetType(fmAbout).Assembly.GetCustomAttribute(Of AssemblyInformationalVersionAttribute)().InformationalVersion, Part(Of Label)(oAbout, "lblVersion").Text)
        ' The link is built by joining Application.StartupPath and the file name with a backslash,
        ' and the next line checks that the file really sits there.
        Assert.Equal(Application.StartupPath & "\EULA.HTML", Part(Of LinkLabel)(oAbout, "lnkEula").Links(0).LinkData)
        Assert.True(File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "EULA.HTML")))
    End Sub

    <Fact>
    Public Sub SerialNumber_RefusesWrongLengthPrefixTextAndIndivisibleGroups()
        ' The four cases fail for different reasons: three groups instead of five, a wrong first
        ' group, letters in a numeric group, and numeric groups that fail the check.
        Assert.False(CUtility.IsSerialNumberValid("A2AN-1074-12345"))
        Assert.False(CUtility.IsSerialNumberValid("XXXX-0000-12345-12345-12345"))
        Assert.False(CUtility.IsSerialNumberValid("A2AN-1074-ABCDE-12345-12345"))
        Assert.False(CUtility.IsSerialNumberValid("A2AN-1074-12345-12345-12345"))

        Dim oSerial As New fmSerial
        oSerial.Show()
        For Each sBox As String In {"txtBox1", "txtBox2", "txtBox3", "txtBox4", "txtBox5"}
            ' Every box gets the same four digits, a shape that has to be refused.
            Part(Of TextBox)(oSerial, sBox).Text = "1234"
        Next
        Assert.Equal("Serial number you entered is not valid.  Please try again.", Answer(oSerial, "btnOK", DialogResult.OK))
        ' A refused serial keeps the form open for another try.
        Assert.True(oSerial.Visible)
        ' Nothing may be stored under SerialNo after a refusal, and the program must still report
        ' itself as the demo version.
        Using oKey As RegistryKey = Registry.LocalMachine.OpenSubKey("Software\Bravivex\AccessToASP.NET")
            Assert.True(oKey Is Nothing OrElse oKey.GetValue("SerialNo") Is Nothing)
        End Using
        Assert.True(CUtility.IsItDemoVersion())
    End Sub
End Class
