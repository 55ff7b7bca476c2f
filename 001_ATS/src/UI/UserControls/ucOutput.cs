/*
 * A settings block for one output: a title label over two drop-downs, one for the output's source
 * and one for its activation. The source is exchanged with callers as a position in
 * MasterData.OutputSources, not in the drop-down's own list, so the drop-down can show a different
 * or shorter list. Every change of source is raised as SetOutputSourceList, and label clicks
 * describe the field in the main form's information panel.
 */
using System;
using System.Collections.Generic;
using System.Windows.Forms;
using ATS.Classes;
using ATS.View;

using System.Linq;

namespace ATS.UI.UserControls
{
    public partial class ucOutput : UserControl, IOutputUCView
    {
        #region User Controls Variables

        ATS.Controller.MainFormController mainFormController;

        #endregion

        #region User Controls

        public ucOutput()
        {
            InitializeComponent();
        }

        #endregion

        #region Proterites

        //populate list
        public List<string> SetOutputSource { set { cmbOutputSource.DataSource = value; } }
        public List<string> SetActivation { set { cmbOutputActivation.DataSource = value; } }

        public string OutputName
        {
            get { return lblOutputs.Text; }
            set { lblOutputs.Text = value; }
        }

        public int Source
        {
            get
            {
                if (cmbOutputSource.SelectedItem == null)
                    return -1;
                // Looks up the selected text in the master list, so the result can differ from the
                // drop-down index. For example, an item at drop-down position 0 but master
                // position 3 returns 3; text not in the master list returns -1.
                return MasterData.OutputSources.ToList<string>().FindIndex(a => a == cmbOutputSource.SelectedItem.ToString());
            }
            set
            {
                // -1 clears the selection. Any other value picks the master entry by its text, and
                // an index past the master list makes ElementAt throw ArgumentOutOfRangeException.
                if (value != -1)
                {
                    cmbOutputSource.SelectedItem = MasterData.OutputSources.ToList().ElementAt(value);
                }
                else
                {
                    cmbOutputSource.SelectedIndex = value;
                }
            }
        }

        public int Activation
        {
            get { return cmbOutputActivation.SelectedIndex; }
            set { cmbOutputActivation.SelectedIndex = value; }
        }

        #endregion

        #region Get Methods

        /// <summary>
        /// Hands out the drop-down itself, so callers can change its items or selection directly.
        /// </summary>
        public ComboBox GetOutputSourceField()
        {
            return cmbOutputSource;
        }

        #endregion

        #region Events

        public event EventHandler<EventArgs> SetOutputSourceList;
        private void cmbOutputSource_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Fires on every index change, including the one caused by assigning a DataSource.
            // With no subscriber the event is null and this call throws.
            SetOutputSourceList(this, EventArgs.Empty);
        }

        public string OutputSourceValue
        {
            get
            {
                // Throws when nothing is selected, because SelectedValue is then null.
                return cmbOutputSource.SelectedValue.ToString();
            }
            set
            {
                cmbOutputSource.SelectedValue = (value);
            }
        }

        public string OutputActivationValue
        {
            get
            {
                // Same as the source value: with no selection, SelectedValue is null and ToString
                // throws.
                return cmbOutputActivation.SelectedValue.ToString();
            }
            set
            {
                cmbOutputActivation.SelectedValue = (value);
            }
        }
        #endregion

        #region Control Methods

        private void ucOutput_Load(object sender, EventArgs e)
        {
            // The host form's own ParentForm must be a MainForm for this cast to succeed.
            mainFormController = new ATS.Controller.MainFormController((MainForm)ParentForm.ParentForm);
        }

        //update information panel
        private void lblOutputSource_Click(object sender, EventArgs e)
        {
            // The output title with its spaces removed serves as the section key, e.g. "Output 1"
            // becomes "Output1".
            mainFormController.SetInformation(OutputName, lblOutputs.Text.Replace(" ", ""), InformationPanelStrings.NAString, InformationPanelStrings.NAString, InformationPanelStrings.NAString, InformationPanelStrings.OutputSource, "OutputSource", "");

            mainFormController.SetForeColor(sender);
        }

        //update information panel
        private void lblOutputActivation_Click(object sender, EventArgs e)
        {
            // The parameter name comes from the clicked label's control name,
            // "lblOutputActivation", rather than from its text.
            mainFormController.SetInformation(InformationPanelStrings.ParseParameterName(((Label)sender).Name), lblOutputs.Text.Replace(" ", ""), InformationPanelStrings.NAString, InformationPanelStrings.NAString, InformationPanelStrings.NAString, InformationPanelStrings.OutputActivation, "OutputActivation", "");

            mainFormController.SetForeColor(sender);
        }

        #endregion

    }
}
