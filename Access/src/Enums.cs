/*
 * The Access constants that the wizard passes or compares, with the type library's values.
 */
namespace Access
{
    public enum AcQuitOption
    {
        acQuitPrompt = 0,
        acQuitSaveAll = 1,
        acQuitSaveNone = 2
    }

    public enum AcFormView
    {
        acNormal = 0,
        acDesign = 1
    }

    public enum AcObjectType
    {
        acDefault = -1,
        acForm = 2
    }

    public enum AcCloseSave
    {
        acSavePrompt = 0,
        acSaveYes = 1,
        acSaveNo = 2
    }

    /// <summary>
    /// The value a control's ControlType property holds for each kind of control.
    /// </summary>
    public enum AcControlType
    {
        acLabel = 100,
        acRectangle = 101,
        acLine = 102,
        acImage = 103,
        acCommandButton = 104,
        acOptionButton = 105,
        acCheckBox = 106,
        acOptionGroup = 107,
        acTextBox = 109,
        acListBox = 110,
        acComboBox = 111,
        acSubform = 112,
        acToggleButton = 122,
        acPage = 124
    }
}
