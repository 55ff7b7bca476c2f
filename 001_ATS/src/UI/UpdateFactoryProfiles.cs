/*
 * Collects the profile files picked in ten browse-file controls, keyed by profile number, and
 * hands them on by raising SaveData. The constructor numbers the controls and then gives this form
 * to a new controller. On click, the handler stops if no file is picked. Otherwise it rebuilds
 * ProfileFiles from every control that has a file name, then raises SaveData so a handler can read
 * the dictionary.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Windows.Forms;
using ATS.Controller;
using ATS.UI.UserControls;
using ATS.View;

namespace ATS.UI
{
    /// <summary>
    /// 1) Main form to update factory profiles on device
    /// </summary>
    public partial class UpdateFactoryProfiles : Form, IUpdateFactoryProfilesView
    {
        private UpdateFactoryProfilesController controller;

        /// <summary>
        /// 2) Updating factory profiles
        /// </summary>
        public event EventHandler<EventArgs> SaveData;

        /// <summary>
        /// 2) Selected profile files by profile number
        /// </summary>
        Dictionary<string, string> profileFiles = new Dictionary<string, string>();

        public UpdateFactoryProfiles()
        {
            InitializeComponent();

            // InitializeComponent sets every ProfileNumber to an empty string, so the numbers must
            // be set after it; they become the dictionary keys.
            ucBrowseFile1.ProfileNumber = "1";
            ucBrowseFile2.ProfileNumber = "2";
            ucBrowseFile3.ProfileNumber = "3";
            ucBrowseFile4.ProfileNumber = "4";
            ucBrowseFile5.ProfileNumber = "5";
            ucBrowseFile6.ProfileNumber = "6";
            ucBrowseFile7.ProfileNumber = "7";
            ucBrowseFile8.ProfileNumber = "8";
            ucBrowseFile9.ProfileNumber = "9";
            ucBrowseFile10.ProfileNumber = "10";

            // The controller is created last, so it receives a form whose controls are already
            // numbered.
            this.controller = new UpdateFactoryProfilesController(this);
        }

        public Dictionary<string, string> ProfileFiles
        {
            get
            {
                return profileFiles;
            }
            set { profileFiles = value; }
        }

        private void btnUpdateFactoryProfile_Click(object sender, EventArgs e)
        {
            if (ucBrowseFile1.ProfileFileName == string.Empty && ucBrowseFile2.ProfileFileName == string.Empty &&
                ucBrowseFile3.ProfileFileName == string.Empty && ucBrowseFile4.ProfileFileName == string.Empty &&
                ucBrowseFile5.ProfileFileName == string.Empty && ucBrowseFile6.ProfileFileName == string.Empty &&
                ucBrowseFile7.ProfileFileName == string.Empty && ucBrowseFile8.ProfileFileName == string.Empty &&
                ucBrowseFile9.ProfileFileName == string.Empty && ucBrowseFile10.ProfileFileName == string.Empty)
            {
                Classes.Validation.ShowSuccessMessage("Please select atleast one profile for updation");
                return;
            }
            // Clearing first stops files from an earlier click from carrying over, and avoids Add
            // throwing on a key that is already there.
            ProfileFiles.Clear();
            foreach (Control c in GetAll(this, typeof(ucBrowseFile)))
            {
                if (c is ucBrowseFile)
                {
                    ucBrowseFile ucBrowse = (ucBrowseFile)c;
                    if (ucBrowse.ProfileFileName != string.Empty)
                    {
                        ProfileFiles.Add(ucBrowse.ProfileNumber, ucBrowse.ProfileFileName);
                    }
                }
            }
            if (ProfileFiles.Count > 0)
            {
                SaveData(this, EventArgs.Empty);
            }

        }

        /// <summary>
        /// Walks the control tree depth-first. For each control it yields its descendants, then the
        /// control itself, keeping only those whose runtime type equals type exactly, so subclasses
        /// are left out. Here that reaches the ten controls through the tab control, page, panel
        /// and table.
        /// </summary>
        private IEnumerable<Control> GetAll(Control control, Type type)
        {
            var controls = control.Controls.Cast<Control>();

            return controls.SelectMany(ctrl => GetAll(ctrl, type))
                                      .Concat(controls)
                                      .Where(c => c.GetType() == type);
        }
    }
}
