''' <summary>
''' Reads the controls of one Access form, as opened by CAccess.OpenForm, and describes each one by
''' a web control type name, an ID prefix, font, caption or text, colours, picture and position. It
''' works as a cursor. miCounter starts at -1, NextControl advances it, and every other accessor
''' reads moCtls at that index. NextControl must therefore run before the first read, and the index
''' is valid only from 0 to Count - 1. The Support functions tell a caller which accessors apply to
''' the current control type.
''' </summary>
Public Class CAccessForm


    Private moCtls As Access.Controls
    Private miCounter As Integer = -1

    Public Sub New(ByVal p_oForm As Access.Form)

        moCtls = p_oForm.Controls
        miCounter = -1
    End Sub

    Public Function Count() As Integer

        Return moCtls.Count
    End Function
    ''' <summary>
    ''' Moves to the next control; the first call selects index 0.
    ''' </summary>
    Public Function NextControl() As Boolean
        miCounter += 1
    End Function
    ''' <summary>
    ''' Combo boxes map to DropDownList and toggle buttons to Button, while rectangles, option
    ''' groups, pages and subforms all become Panel; any type not listed gives an empty string.
    ''' </summary>
    Public Function [Type]() As String

        Select Case moCtls(miCounter).ControlType

            Case Access.AcControlType.acCheckBox
                Return "CheckBox"

            Case Access.AcControlType.acLabel
                Return "Label"

            Case Access.AcControlType.acTextBox
                Return "TextBox"

            Case Access.AcControlType.acListBox
                Return "ListBox"

            Case Access.AcControlType.acComboBox
                Return "DropDownList"

            Case Access.AcControlType.acRectangle
                Return "Panel"

            Case Access.AcControlType.acCommandButton
                Return "Button"

            Case Access.AcControlType.acToggleButton
                Return "Button"

            Case Access.AcControlType.acImage
                Return "Image"

            Case Access.AcControlType.acOptionButton
                Return "RadioButton"

            Case Access.AcControlType.acOptionGroup
                Return "Panel"

            Case Access.AcControlType.acPage
                Return "Panel"

            Case Access.AcControlType.acSubform
                Return "Panel"

            Case Else
                Return ""

        End Select

    End Function
    ''' <summary>
    ''' Pairs with Type case for case: a combo box gives DropDownList there and cmb here, and types
    ''' not listed give an empty string in both.
    ''' </summary>
    Public Function ControlPrefix() As String

       Select Case moCtls(miCounter).ControlType


            Case Access.AcControlType.acCheckBox
                Return "chk"

            Case Access.AcControlType.acLabel
                Return "lbl"


            Case Access.AcControlType.acTextBox
                Return "txt"


            Case Access.AcControlType.acListBox
                Return "lst"


            Case Access.AcControlType.acComboBox
                Return "cmb"

            Case Access.AcControlType.acRectangle
                Return "pnl"

            Case Access.AcControlType.acCommandButton
                Return "btn"


            Case Access.AcControlType.acToggleButton
                Return "btn"

            Case Access.AcControlType.acImage
                Return "img"

            Case Access.AcControlType.acOptionButton
                Return "rbn"

            Case Access.AcControlType.acOptionGroup
                Return "pnl"

            Case Access.AcControlType.acPage
                Return "pnl"

            Case Access.AcControlType.acSubform
                 Return "pnl"

            Case Else
                Return ""

        End Select

    End Function

    ''' <summary>
    ''' FontName, FontSize, Bold and Italic do not check this themselves; FontName and FontSize
    ''' return text, e.g. a size of 10 gives "10".
    ''' </summary>
    Public Function SupportFont() As Boolean

        Select Case moCtls(miCounter).ControlType


            Case Access.AcControlType.acTextBox, Access.AcControlType.acLabel, Access.AcControlType.acListBox, Access.AcControlType.acComboBox, Access.AcControlType.acToggleButton, Access.AcControlType.acCommandButton

                Return True

        End Select

        Return False

    End Function

    Public Function FontName() As String

        Return moCtls(miCounter).FontName.ToString()

    End Function

    Public Function FontSize() As String

        Return moCtls(miCounter).FontSize.ToString()

    End Function
    Public Function Bold() As Boolean

        ' Weights above 400 count as bold, so 700 gives True and 400 gives False.
        Dim n As Integer = moCtls(miCounter).FontWeight

        If n > 400 Then
            Return True
        Else
            Return False
        End If

    End Function
    Public Function Italic() As Boolean
        Return moCtls(miCounter).FontItalic

    End Function

    Public Function SupportCaption() As Boolean

        Select Case moCtls(miCounter).ControlType
            Case Access.AcControlType.acLabel
                Return True
            Case Else
                Return False
        End Select

    End Function
    Public Function Caption() As String
        ' Only labels have their caption returned; every other type gives an empty string.
        If SupportCaption() Then
            Return moCtls(miCounter).caption.ToString()

        End If
        Return String.Empty


    End Function

    ''' <summary>
    ''' Only rectangles and option groups report a border; pages and subforms, which Type also maps
    ''' to Panel, do not.
    ''' </summary>
    Public Function SupportBorder() As Boolean
        Select Case moCtls(miCounter).ControlType
            Case Access.AcControlType.acRectangle
                Return True
            Case Access.AcControlType.acOptionGroup
                Return True
            Case Else
                Return False
        End Select


    End Function
   

    Public Function SupportPicture() As Boolean

        Select Case moCtls(miCounter).ControlType
            Case Access.AcControlType.acImage
                Return True
            Case Else
                Return False
        End Select

    End Function
    Public Function Picture() As String
        ' Only image controls return their Picture property as text; other types give an empty
        ' string.
        If SupportPicture()  Then


            Return moCtls(miCounter).Picture.ToString()

        End If
        Return String.Empty


    End Function

     Public Function SupportText() As Boolean

         Select Case moCtls(miCounter).ControlType
             Case Access.AcControlType.acCommandButton, Access.AcControlType.acToggleButton
                 Return True
             Case Else
                 Return False
         End Select

     End Function

    Public Function Text() As String

        ' Button text is read from the same caption property that Caption reads for labels; other
        ' types give an empty string.
        If SupportText() Then
            Return moCtls(miCounter).caption.ToString

        End If
        Return String.Empty
    End Function

    ''' <summary>
    ''' Narrower than SupportForeColor: command and toggle buttons have a fore colour but no back
    ''' colour.
    ''' </summary>
    Public Function SupportBackColor() As Boolean
        Select Case moCtls(miCounter).ControlType
            Case Access.AcControlType.acTextBox, Access.AcControlType.acLabel, Access.AcControlType.acListBox, Access.AcControlType.acComboBox
                Return True
            Case Else
                Return False
        End Select

    End Function
    Public Function BackColor() As String
        If SupportBackColor() Then
            ' Any negative value is reported as the word white instead of a number; other values
            ' come back in decimal, e.g. 255 gives "255".
            If moCtls(miCounter).BackColor < 0 Then
                Return "white"
            Else
                Return moCtls(miCounter).BackColor.ToString
            End If
        End If

        Return String.Empty

    End Function

    Public Function SupportForeColor() As Boolean
        Select Case moCtls(miCounter).ControlType
            Case Access.AcControlType.acTextBox, Access.AcControlType.acLabel, Access.AcControlType.acListBox, Access.AcControlType.acComboBox, Access.AcControlType.acToggleButton, Access.AcControlType.acCommandButton
                Return True
            Case Else
                Return False
        End Select

    End Function
    Public Function ForeColor() As String

        If SupportForeColor() Then
            ' Same rule as BackColor, but a negative value becomes black.
            If moCtls(miCounter).ForeColor < 0 Then
                Return "black"
            Else

                Return moCtls(miCounter).ForeColor.ToString


            End If
        End If

        Return String.Empty

    End Function
   
    Public Function Height() As Integer

        ' The quotient is a Double that converts to Integer with banker's rounding: 1440 gives
        ' 120, and 150 gives 12 because 12.5 rounds to even.
        Return moCtls(miCounter).Height / 12

    End Function
    Public Function Left() As Integer

        ' Same scaling as Height, e.g. 300 gives 25.
        Return moCtls(miCounter).Left / 12

    End Function
    Public Function Top() As Integer

        ' Same scaling as Height, e.g. 600 gives 50.
        Return moCtls(miCounter).Top / 12

    End Function
    Public Function Width() As Integer

        ' Same scaling as Height, e.g. 1200 gives 100.
        Return moCtls(miCounter).Width / 12

    End Function
    ''' <summary>
    ''' Only check boxes report True; the size of any shift is left to the caller.
    ''' </summary>
    Public Function NeedsTopAdjustment() As Boolean
        Select Case moCtls(miCounter).ControlType
            Case Access.AcControlType.acCheckBox
                Return True
            Case Else
                Return False
        End Select

    End Function

    ''' <summary>
    ''' Same rule as NeedsTopAdjustment, for the horizontal position.
    ''' </summary>
    Public Function NeedsLeftAdjustment() As Boolean
        Select Case moCtls(miCounter).ControlType
            Case Access.AcControlType.acCheckBox
            Return True
            Case Else
                Return False
        End Select

    End Function


    Public Function Name() As String
        ' Returns the control's own name as text, with no prefix added.
        Return moCtls(miCounter).name.ToString()
    End Function

End Class
