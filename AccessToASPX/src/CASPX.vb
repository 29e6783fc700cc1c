' Generates a skeleton ASP.NET web form as three files in one folder: a resource file, a markup
' page and a code-behind class. The constructor writes the resource file in full, then writes the
' opening parts of the page and class and leaves those two writers open. Callers add body content
' with WriteASP and WriteVB, then call Close, which writes the closing parts and releases both
' writers. WriteASP and WriteVB work only between construction and Close, because Close sets both
' writers to Nothing.
Option Strict On
Option Explicit On
Imports System.IO
Public Class CASPX
    ''' <summary>
    ''' Writer for the markup page; open from the constructor until Close.
    ''' </summary>
    Dim fAspx As StreamWriter
    ''' <summary>
    ''' Writer for the resource file; used and closed inside the constructor only.
    ''' </summary>
    Dim fAspxRex As StreamWriter
    ''' <summary>
    ''' Writer for the code-behind class; open from the constructor until Close.
    ''' </summary>
    Dim fAspxVB As StreamWriter
    ''' <summary>
    ''' The unmodified folder and name passed to the constructor. Every file path and the page title
    ''' are built from these.
    ''' </summary>
    Dim msFolderName, msFileName As String

    ''' <summary>
    ''' All three files are created here, so a missing folder or a locked file raises an error from
    ''' the constructor itself.
    ''' </summary>
    Sub New(ByVal p_sFolderName As String, ByVal p_sFileName As String)
        msFolderName = p_sFolderName
        msFileName = p_sFileName
        Me.CreateASPFilesHeaders()
    End Sub

    Public Sub Close()
        CreateASPFilesFooters()
    End Sub

    Private Sub CreateASPFilesHeaders()
        Dim sLine As String
        ' Only spaces are replaced, so "Order Form" becomes "Order_Form". That form is used for
        ' the file names, the class name and the Inherits target. Any other character is passed
        ' through unchanged.
        Dim sVBFilename As String = msFileName.Replace(" ", "_")

        ' The path is joined with a backslash, and the folder must already exist. A StreamWriter
        ' created from a path replaces any file already there.
        fAspxRex = New StreamWriter(msFolderName & "\" & sVBFilename & ".aspx.resx")
        fAspxRex.WriteLine("<?xml version=""1.0"" encoding=""utf-8"" ?>")
        fAspxRex.WriteLine("<root>")
        fAspxRex.WriteLine("    <xsd:schema id=""root"" xmlns="""" xmlns:xsd=""http://www.w3.org/2001/XMLSchema"" xmlns:msdata=""urn:schemas-microsoft-com:xml-msdata"">")
        fAspxRex.WriteLine("        <xsd:element name=""root"" msdata:IsDataSet=""true"">")
        fAspxRex.WriteLine("            <xsd:complexType>")
        fAspxRex.WriteLine("                <xsd:choice maxOccurs=""unbounded"">")
        fAspxRex.WriteLine("                    <xsd:element name=""data"">")
        fAspxRex.WriteLine("                        <xsd:complexType>")
        fAspxRex.WriteLine("                            <xsd:sequence>")
        fAspxRex.WriteLine("                                <xsd:element name=""value"" type=""xsd:string"" minOccurs=""0"" msdata:Ordinal=""1"" />")
        fAspxRex.WriteLine("                                <xsd:element name=""comment"" type=""xsd:string"" minOccurs=""0"" msdata:Ordinal=""2"" />")
        fAspxRex.WriteLine("                            </xsd:sequence>")
        fAspxRex.WriteLine("                            <xsd:attribute name=""name"" type=""xsd:string"" />")
        fAspxRex.WriteLine("                            <xsd:attribute name=""type"" type=""xsd:string"" />")
        fAspxRex.WriteLine("                            <xsd:attribute name=""mimetype"" type=""xsd:string"" />")
        fAspxRex.WriteLine("                        </xsd:complexType>")
        fAspxRex.WriteLine("                    </xsd:element>")
        fAspxRex.WriteLine("                    <xsd:element name=""resheader"">")
        fAspxRex.WriteLine("                        <xsd:complexType>")
        fAspxRex.WriteLine("                            <xsd:sequence>")
        fAspxRex.WriteLine("                                <xsd:element name=""value"" type=""xsd:string"" minOccurs=""0"" msdata:Ordinal=""1"" />")
        fAspxRex.WriteLine("                            </xsd:sequence>")
        fAspxRex.WriteLine("                            <xsd:attribute name=""name"" type=""xsd:string"" use=""required"" />")
        fAspxRex.WriteLine("                        </xsd:complexType>")
        fAspxRex.WriteLine("                    </xsd:element>")
        fAspxRex.WriteLine("                </xsd:choice>")
        fAspxRex.WriteLine("            </xsd:complexType>")
        fAspxRex.WriteLine("        </xsd:element>")
        fAspxRex.WriteLine("    </xsd:schema>")
        fAspxRex.WriteLine("    <resheader name=""ResMimeType"">")
        fAspxRex.WriteLine("        <value>text/microsoft-resx</value>")
        fAspxRex.WriteLine("    </resheader>")
        fAspxRex.WriteLine("    <resheader name=""Version"">")
        fAspxRex.WriteLine("        <value>1.0.0.0</value>")
        fAspxRex.WriteLine("    </resheader>")
        fAspxRex.WriteLine("    <resheader name=""Reader"">")
        fAspxRex.WriteLine("        <value>System.Resources.ResXResourceReader, System.Windows.Forms, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b77a5c561934e089</value>")
        fAspxRex.WriteLine("    </resheader>")
        fAspxRex.WriteLine("    <resheader name=""Writer"">")
        fAspxRex.WriteLine("        <value>System.Resources.ResXResourceWriter, System.Windows.Forms, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b77a5c561934e089</value>")
        fAspxRex.WriteLine("    </resheader>")
        fAspxRex.WriteLine("</root>")
        ' The resource file is complete at this point, so it is closed and released at once; no
        ' later method writes to it.
        fAspxRex.Close()
        fAspxRex = Nothing

        fAspx = New StreamWriter(msFolderName & "\" & sVBFilename & ".aspx")
        ' Codebehind and Inherits both come from the same underscored name, so the page, its code
        ' file and the class declared in that file match. For "Order_Form", Codebehind is
        ' "Order_Form.aspx.vb".
        sLine = String.Format("<%@ Page Language=""vb"" AutoEventWireup=""false"" Codebehind=""{0}"" Inherits=""FenvoliaASP.{1}""%>", sVBFilename & ".aspx.vb", sVBFilename)
        fAspx.WriteLine(sLine)
        fAspx.WriteLine("<!DOCTYPE HTML PUBLIC ""-//W3C//DTD HTML 4.0 Transitional//EN"">")
        fAspx.WriteLine("<html>")
        fAspx.WriteLine("  <head>")
        ' The title uses the name as given, so spaces remain visible to the user.
        sLine = String.Format("    <title>{0}</title>", msFileName)
        fAspx.WriteLine(sLine)
        fAspx.WriteLine("    <meta name=""GENERATOR"" content=""Microsoft Visual Studio .NET 7.1"">")
        fAspx.WriteLine("    <meta name=""CODE_LANGUAGE"" content=""Visual Basic .NET 7.1"">")
        fAspx.WriteLine("    <meta name=vs_defaultClientScript content=""JavaScript"">")
        fAspx.WriteLine("    <meta name=vs_targetSchema content=""http://schemas.microsoft.com/intellisense/ie5"">")
        fAspx.WriteLine("  </head>")
        fAspx.WriteLine("  <body MS_POSITIONING=""GridLayout"">")
        ' The server form is left open; anything passed to WriteASP before Close ends up inside
        ' it.
        fAspx.WriteLine("    <form id=""Form1"" method=""post"" runat=""server"">")

        ' The class and its designer region are left open after the empty InitializeComponent.
        ' Lines passed to WriteVB therefore go inside that region, ahead of the placeholder
        ' declaration written in the footer.
        fAspxVB = New StreamWriter(msFolderName & "\" & sVBFilename & ".aspx.vb")
        sLine = String.Format("Public Class {0}", sVBFilename)
        fAspxVB.WriteLine(sLine)
        fAspxVB.WriteLine("    Inherits System.Web.UI.Page")
        fAspxVB.WriteLine("")
        fAspxVB.WriteLine("#Region "" Web Form Designer Generated Code """)
        fAspxVB.WriteLine("")
        fAspxVB.WriteLine("    'This call is required by the Web Form Designer.")
        fAspxVB.WriteLine("    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()")
        fAspxVB.WriteLine("")
        fAspxVB.WriteLine("    End Sub")
    End Sub

    ''' <summary>
    ''' Called only from Close. It finishes the page first and then the class, and closes each
    ''' writer. A second call would fail because both fields are Nothing after the first.
    ''' </summary>
    Private Sub CreateASPFilesFooters()
        fAspx.WriteLine("    </form>")
        fAspx.WriteLine("  </body>")
        fAspx.WriteLine("</html>")
        fAspx.Close()
        fAspx = Nothing

        fAspxVB.WriteLine("")
        fAspxVB.WriteLine("    'NOTE: The following placeholder declaration is required by the Web Form Designer.")
        fAspxVB.WriteLine("    'Do not delete or move it.")
        ' The generated class also gets a Page_Init handler that calls InitializeComponent before
        ' the region is closed.
        fAspxVB.WriteLine("    Private designerPlaceholderDeclaration As System.Object")
        fAspxVB.WriteLine("")
        fAspxVB.WriteLine("    Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init")
        fAspxVB.WriteLine("        'CODEGEN: This method call is required by the Web Form Designer")
        fAspxVB.WriteLine("        'Do not modify it using the code editor.")
        fAspxVB.WriteLine("        InitializeComponent()")
        fAspxVB.WriteLine("    End Sub")
        fAspxVB.WriteLine("")
        fAspxVB.WriteLine("#End Region")
        fAspxVB.WriteLine("")
        ' The generated Page_Load returns at once on postback, so any setup code added after it
        ' runs only on the first request.
        fAspxVB.WriteLine("    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load")
        fAspxVB.WriteLine("        'Put user code to initialize the page here")
        fAspxVB.WriteLine("        If IsPostBack Then")
        fAspxVB.WriteLine("            Return")
        fAspxVB.WriteLine("        End If")
        fAspxVB.WriteLine("    End Sub")
        fAspxVB.WriteLine("")
        fAspxVB.WriteLine("End Class")
        fAspxVB.Close()
        fAspxVB = Nothing
    End Sub

    ''' <summary>
    ''' Adds one line to the page body; valid only before Close.
    ''' </summary>
    Public Sub WriteASP(ByVal p_sLine As String)
        fAspx.WriteLine(p_sLine)
    End Sub

    ''' <summary>
    ''' Adds one line to the code-behind class inside the designer region; valid only before Close.
    ''' </summary>
    Public Sub WriteVB(ByVal p_sLine As String)
        fAspxVB.WriteLine(p_sLine)
    End Sub

End Class
