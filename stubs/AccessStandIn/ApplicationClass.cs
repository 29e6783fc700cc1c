/*
 * Stands in for Microsoft Access, a host program that can't be had here (and there is no COM).
 * OpenCurrentDatabase reads a database description written as XML:
 *   <database password="optional">
 *     <form name="Orders">
 *       <control ControlType="acTextBox" Name="OrderId" Left="1440" ... />
 *     </form>
 *   </database>
 * ControlType takes an AcControlType name or its number; every other attribute is a control
 * property, read with the type Access gives it. Nothing else is known to it: every form, control
 * and value comes from the file.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Runtime.InteropServices;
using System.Xml;
using System.Xml.Linq;

namespace Access
{
    /// <summary>
    /// Serves the application, current-project, DoCmd and Forms roles from one object over a loaded
    /// XML element; OpenForm snapshots a form's controls into the open-forms table that Forms.Item
    /// and Close use, and CloseCurrentDatabase empties it.
    /// </summary>
    public class ApplicationClass : Application, CurrentProject, DoCmd, Forms
    {
        private XElement moDatabase;
        private readonly Dictionary<string, FormObject> moOpenForms = new Dictionary<string, FormObject>(StringComparer.OrdinalIgnoreCase);
        private bool mbQuit;

        /// <summary>Instances started and not yet quit, as the running Access processes would be.</summary>
        public static int Running { get; private set; }

        public ApplicationClass() { Running++; }

        /// <summary>
        /// Exclusive is ignored here; Access uses it to open the file for one user only.
        /// </summary>
        public void OpenCurrentDatabase(string filepath, bool Exclusive = false, string bstrPassword = "")
        {
            if (moDatabase != null)
                throw new COMException("You already have the database open.");
            if (!File.Exists(filepath))
                throw new COMException($"Microsoft Access can't find the database file '{filepath}'.");
            XElement root = null;
            try { root = XElement.Load(filepath); }
            catch (XmlException) { }
            if (root == null || root.Name != "database")
                throw new COMException($"Unrecognized database format '{filepath}'.");
            string sPassword = (string)root.Attribute("password");
            if (!string.IsNullOrEmpty(sPassword) && sPassword != bstrPassword)
                throw new COMException("Not a valid password.");
            moDatabase = root;
        }

        public void CloseCurrentDatabase()
        {
            moOpenForms.Clear();
            moDatabase = null;
        }

        /// <summary>
        /// Option is ignored and nothing is saved or exited, whereas Access saves according to it
        /// and ends.
        /// </summary>
        public void Quit(AcQuitOption Option = AcQuitOption.acQuitSaveAll)
        {
            if (!mbQuit) Running--;
            mbQuit = true;
            CloseCurrentDatabase();
        }

        public CurrentProject CurrentProject => this;
        public DoCmd DoCmd => this;
        public Forms Forms => this;

        public AllObjects AllForms => new FormList(Database.Elements("form").Select(f => (string)f.Attribute("name")).ToList());

        /// <summary>
        /// View is ignored, so acDesign opens the form just as acNormal does, unlike Access.
        /// </summary>
        public void OpenForm(object FormName, AcFormView View = AcFormView.acNormal)
        {
            string sName = Convert.ToString(FormName);
            XElement oForm = Database.Elements("form").FirstOrDefault(f => string.Equals((string)f.Attribute("name"), sName, StringComparison.OrdinalIgnoreCase));
            if (oForm == null)
                throw new COMException($"The form name '{sName}' is misspelled or refers to a form that doesn't exist.");
            moOpenForms[sName] = new FormObject(oForm);
        }

        /// <summary>
        /// Save is ignored, and acDefault closes nothing, whereas Access closes the active window.
        /// </summary>
        public void Close(AcObjectType ObjectType = AcObjectType.acDefault, object ObjectName = null, AcCloseSave Save = AcCloseSave.acSavePrompt)
        {
            if (ObjectType == AcObjectType.acForm)
                moOpenForms.Remove(Convert.ToString(ObjectName));
        }

        public Form Item(object Index)
        {
            if (!moOpenForms.TryGetValue(Convert.ToString(Index), out FormObject oForm))
                throw new COMException($"Microsoft Access can't find the form '{Index}' referred to in a macro expression or Visual Basic code.");
            return oForm;
        }

        private XElement Database => moDatabase ?? throw new COMException("There is no database open.");

        private class FormList : AllObjects
        {
            private readonly List<string> mlNames;
            public FormList(List<string> p_lNames) { mlNames = p_lNames; }
            public AccessObject this[object var] => new NamedObject(mlNames[Convert.ToInt32(var)]);
            public int Count => mlNames.Count;
        }

        private class NamedObject : AccessObject
        {
            public NamedObject(string p_sName) { Name = p_sName; }
            public string Name { get; }
        }

        private class FormObject : Form, Controls
        {
            private readonly List<ControlObject> mlControls;
            public FormObject(XElement p_oForm) { mlControls = p_oForm.Elements("control").Select(c => new ControlObject(c)).ToList(); }
            public Controls Controls => this;
            public object this[object Index] => mlControls[Convert.ToInt32(Index)];
            public int Count => mlControls.Count;
        }
    }

    /// <summary>
    /// One control of an open form; reading a property the file does not give throws, as Access
    /// does for a property the control lacks.
    /// </summary>
    public class ControlObject
    {
        private readonly XElement moControl;
        public ControlObject(XElement p_oControl) { moControl = p_oControl; }

        private string Value(string p_sProperty) =>
            (string)moControl.Attribute(p_sProperty) ?? throw new COMException($"The object doesn't support the property '{p_sProperty}'.");

        public byte ControlType => (byte)(AcControlType)Enum.Parse(typeof(AcControlType), Value("ControlType"));
        public string Name => Value("Name");
        public string Caption => Value("Caption");
        public string Picture => Value("Picture");
        public string FontName => Value("FontName");
        public short FontSize => short.Parse(Value("FontSize"));
        public short FontWeight => short.Parse(Value("FontWeight"));
        public bool FontItalic => bool.Parse(Value("FontItalic"));
        public int BackColor => int.Parse(Value("BackColor"));
        public int ForeColor => int.Parse(Value("ForeColor"));
        public short Left => short.Parse(Value("Left"));
        public short Top => short.Parse(Value("Top"));
        public short Width => short.Parse(Value("Width"));
        public short Height => short.Parse(Value("Height"));
    }
}
