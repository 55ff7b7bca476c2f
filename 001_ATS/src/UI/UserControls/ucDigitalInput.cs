using System;
using System.Collections.Generic;
using System.Data;
using System.Linq;
using System.Windows.Forms;
using ATS.Classes;
using ATS.Controller;
using ATS.View;

namespace ATS.UI.UserControls
{
    /// <summary>
    /// This class represents the user control of whole digital input interface panel. 
    /// This class is responsible to show information about a particular digital input.
    /// </summary>
    /// 
    public partial class ucDigitalInput : UserControl, IDigitalInputUCView
    {
        #region Variables

        /// <summary>
        /// Main form controller object.
        /// </summary>
        private MainFormController mainFormController;
        
        /// <summary>
        /// Default string value of Input name when initially loaded
        /// </summary>
        private string defaultStringValue = string.Empty;                       

        #endregion

        #region Events
        
        /// <summary>
        /// This event occur when user change the input source value
        /// </summary>
        public event EventHandler<EventArgs> SetInputSourceList;

        #endregion

        #region Properties        
        
        /// <summary>
        /// Set the list of input source feature
        /// </summary>
        /// <value>
        /// It represents the List of string
        /// </value>
        public List<string> SetInputSource
        {
            set
            {
                cmbDigitalInputSource.DataSource = value;
            }
        }

        /// <summary>
        /// Set the list of polarity
        /// </summary>
        /// <value>
        /// It represents the List of string
        /// </value>
        public List<string> SetPolarity
        {
            set
            {
                cmbDigitalInputPolarity.DataSource = value;
            }
        }

        /// <summary>
        /// Set the list of action
        /// </summary>
        /// <value> 
        /// It represents the List of string
        /// </value>
        public List<string> SetAction
        {
            set
            {
                cmbDigitalInputAction.DataSource = value;
            }
        }

        /// <summary>
        /// Set the list of activation
        /// </summary>
        /// <value>
        /// It represents the List of string
        /// </value>
        public List<string> SetActivation
        {
            set
            {
                cmbDigitalInputActivation.DataSource = value;      
            }
        }
        
        /// <summary>
        /// Get/Set the name of the header for input
        /// </summary>
        /// <value>
        /// It represents the string
        /// </value>
        public string InputHeaderName
        {
            get
            {
                return lblDigitalInput.Text;
            }
            set
            {
                lblDigitalInput.Text = value;
            }
        }

        /// <summary>
        /// Get/Set the index of the input source
        /// </summary>
        /// <value>
        /// It represents the Integer
        /// </value>
        public int Source
        {
            get
            {
                // Matches the selected text against MasterData.InputSources, so this returns the
                // master-list index even when the combo holds a shorter or reordered list. Returns
                // -1 if the text is not in the master list or nothing is selected.
                if (cmbDigitalInputSource.SelectedItem == null)
                    return -1;
                return MasterData.InputSources.ToList().FindIndex(a => a == cmbDigitalInputSource.SelectedItem.ToString());
            }
            set
            {
                // A value of -1 clears the selection. Any other value is a master-list index, and
                // ElementAt throws if it is beyond that list.
                if (value != -1)
                {
                    var inputSources = MasterData.InputSources.ToList();
                    // Selects by item rather than by position, so the master-list index still
                    // finds the right entry when the combo's own list differs from MasterData.
                    cmbDigitalInputSource.SelectedItem = inputSources.ElementAt(value);
                }
                else
                {
                    cmbDigitalInputSource.SelectedIndex = value;
                }
                cmbDigitalInputSource.Refresh();
            }
        }

        /// <summary>
        /// Get/Set the name of the input source
        /// </summary>
        /// <value>
        /// It represents the String
        /// </value>
        public string InputName
        {
            get
            {
                return txtDigitalInputName.Text;
            }
            set
            {
                txtDigitalInputName.Text = value;
                // The value set here is kept separately so the name check on leaving the box is
                // given the last value set through this property, not whatever the user typed.
                defaultStringValue = value;
            }
        }
        
        /// <summary>
        /// Get/Set the index of polarity
        /// </summary>
        /// <value>
        /// It represents the Integer
        /// </value>
        public int Polarity
        {
            get
            {
                return cmbDigitalInputPolarity.SelectedIndex;
            }
            set
            {
                
                cmbDigitalInputPolarity.SelectedIndex = value;
            }
        }

        /// <summary>
        /// Get/Set the index of action
        /// </summary>
        /// <value>
        /// It represents the Integer
        /// </value>
        public int Action
        {
            get
            {
                return cmbDigitalInputAction.SelectedIndex;
            }
            set
            {
                cmbDigitalInputAction.SelectedIndex = value;

            }
        }

        /// <summary>
        /// Get/Set the index of activation
        /// </summary>
        /// <value>
        /// It represents the Integer
        /// </value>
        public int Activation
        {
            get
            {
                return cmbDigitalInputActivation.SelectedIndex;
            }
            set
            {
                cmbDigitalInputActivation.SelectedIndex = value;
            }
        }

        /// <summary>
        /// Get/Set the activation delay
        /// </summary>
        /// <value>
        /// It represents the Integer
        /// </value>
        public int ActivationDelay
        {
            get
            {
                // Convert.ToInt32 rounds a decimal to the nearest integer, with halves going to
                // the even number. With a fractional Increment, 2.5 reads back as 2 and 3.5 as 4.
                return Convert.ToInt32(nudActivationDelay.Value);
            }
            set
            {
                // NumericUpDown throws if the value is outside Minimum..Maximum, which is 0..50 as
                // laid out in the designer.
                nudActivationDelay.Value = value;
            }
        }
        #endregion

        #region Constructor
        
        /// <summary>
        /// This constructor is actually used to initialize 
        /// the UI elements.
        /// </summary>
        public ucDigitalInput()
        {
            InitializeComponent();
        }

        #endregion

        #region Event handler for UI Elements

        /// <summary>
        /// Handle Show panel click event
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void lblDigitalInputs_Click(object sender, EventArgs e)
        {
            if (!pnlDigitalInput.Visible)
            {
                pnlDigitalInput.Visible = true;
                this.Height = 182;
            }
            else
            {
                pnlDigitalInput.Visible = false;
                this.Height = 30;
            }
        }

        /// <summary>
        /// Get input source combo box
        /// </summary>
        /// <returns>
        /// It represents the ComboBox
        /// </returns>
        public ComboBox GetSourceField()
        {
            return cmbDigitalInputSource;        
        }

        /// <summary>
        /// Get the range of the activation delay
        /// </summary>
        /// <value>
        /// It represents the decimal array of increment, minimum and maximum
        /// </value>
        public decimal[] RangeActivationDelay
        {
            get
            {
                // The order is increment, minimum, maximum. With the designer values this gives {
                // 1, 0, 50 }. Minimum and maximum pass through Convert.ToInt32, so fractional
                // bounds come back rounded.
                return new decimal[] { nudActivationDelay.Increment, 
                                        Convert.ToInt32(nudActivationDelay.Minimum), 
                                        Convert.ToInt32(nudActivationDelay.Maximum) };
            }
            set
            {
                // The array needs at least three elements, in the same order the getter returns
                // them.
                nudActivationDelay.Increment = value[0];
                nudActivationDelay.Minimum = value[1];
                // NumericUpDown clamps its current Value into the new bounds, so a stored delay
                // can change here without any call to ActivationDelay.
                nudActivationDelay.Maximum = value[2];
            }
        }

        /// <summary>
        /// Handle Input souce combo box index changed event
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void cmbDigitalInputSource_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Raised before the fields are re-enabled. Assigning DataSource in SetInputSource also
            // runs this handler, so a subscriber must already be attached at that point.
            SetInputSourceList(this, EventArgs.Empty);
            // Passes the combo's own position, not the MasterData index that Source returns. The
            // two differ whenever the bound list differs from MasterData.
            EnableDisableFields(cmbDigitalInputSource.SelectedIndex);
        }

        /// <summary>
        /// Enabled/Disabled fields based on input source selected
        /// </summary>
        /// <param name="selectedIndex"></param>
        public void EnableDisableFields(int selectedIndex)
        {
            // Positions 0, 14 and 15 lock action, activation, name and delay. Of these, only 14
            // and 15 leave polarity editable.
            if (selectedIndex == 0 ||
                selectedIndex == 14 || 
                selectedIndex == 15)
            {
                cmbDigitalInputAction.Enabled = false;
                cmbDigitalInputActivation.Enabled = false;
                txtDigitalInputName.Enabled = false;
                nudActivationDelay.Enabled = false;

                if (selectedIndex == 0)
                    cmbDigitalInputPolarity.Enabled = false;
                else
                    cmbDigitalInputPolarity.Enabled = true;
                return;
            }

            // Position 1 is the only one that unlocks every field.
            if (selectedIndex == 1)
            {
                cmbDigitalInputAction.Enabled = true;
                cmbDigitalInputActivation.Enabled = true;
                txtDigitalInputName.Enabled = true;
                cmbDigitalInputPolarity.Enabled = true;
                nudActivationDelay.Enabled = true;
                return;
            }
            // Every other position, including -1 when nothing is selected, allows only polarity
            // and delay.
            cmbDigitalInputAction.Enabled = false;
            cmbDigitalInputActivation.Enabled = false;
            txtDigitalInputName.Enabled = false;
            cmbDigitalInputPolarity.Enabled = true;
            nudActivationDelay.Enabled = true;

        }
        #endregion

        #region Properties

        /// <summary>
        /// Get/Set the value of input source
        /// </summary>
        /// <value>
        /// It represents the String
        /// </value>
        public string SourceValue
        {
            get
            {
                // With no ValueMember set, SelectedValue is the bound string itself. It is null
                // when nothing is selected, and ToString then throws.
                return cmbDigitalInputSource.SelectedValue.ToString();
            }
            set
            {
                cmbDigitalInputSource.SelectedValue = value; 
            }
        }

        /// <summary>
        /// Get/Set the value of polarity
        /// </summary>
        /// <value>
        /// It represents the String
        /// </value>
        public string PolarityValue
        {
            get
            {
                return cmbDigitalInputPolarity.SelectedValue.ToString();
            }
            set
            {
                cmbDigitalInputPolarity.SelectedValue = value;
            }
        }
        
        /// <summary>
        /// Get/Set the value of action
        /// </summary>
        /// <value>
        /// It represents the String
        /// </value>
        public string ActionValue
        {
            get
            {
                return cmbDigitalInputAction.SelectedValue.ToString();             
            }
            set
            {
                cmbDigitalInputAction.SelectedValue = value;             
            }
        }

        /// <summary>
        /// Get/Set the value of activation
        /// </summary>
        /// <value>
        /// It represents the String
        /// </value>
        public string ActivationValue
        {
            get
            {
                return cmbDigitalInputActivation.SelectedValue.ToString();
            }
            set
            {
                cmbDigitalInputActivation.SelectedValue = value;             
            }
        }
        #endregion
        
        #region UserControls events

        /// <summary>
        /// Handle the load event to initialize main form controller object.
        /// </summary>        
        private void ucDigitalInput_Load(object sender, EventArgs e)
        {
            // The control must sit on a form whose ParentForm is the MainForm. Otherwise the cast
            // or the null ParentForm throws. The label click handlers depend on this controller,
            // so they only work after Load.
            mainFormController = new MainFormController((MainForm)this.ParentForm.ParentForm);
        }

        /// <summary>
        /// Hanlde the label click event to show the information about
        /// input source feature
        /// </summary>
        private void lblDigitalInputSource_Click(object sender, EventArgs e)
        {
            // Header text is passed without spaces, e.g. "Digital Input" becomes "DigitalInput".
            // The three NA arguments fill the minimum, maximum and step slots, because this field
            // has no numeric range.
            mainFormController.SetInformation(InformationPanelStrings.ParseParameterName(((Label)sender).Name),
                                            this.lblDigitalInput.Text.Replace(" ", ""), InformationPanelStrings.NAString,
                                            InformationPanelStrings.NAString, InformationPanelStrings.NAString,
                                            InformationPanelStrings.DigitalInputSource, "Source", string.Empty);
            mainFormController.SetForeColor(sender);
        }

        /// <summary>
        /// Hanlde the label click event to show the information about
        /// input name feature
        /// </summary>
        private void lblDigitalInputName_Click(object sender, EventArgs e)
        {
            mainFormController.SetInformation(InformationPanelStrings.ParseParameterName(((Label)sender).Name),
                                            this.lblDigitalInput.Text.Replace(" ", ""), InformationPanelStrings.NAString,
                                            InformationPanelStrings.NAString, InformationPanelStrings.NAString,
                                            InformationPanelStrings.DigitalInputName, "Name", string.Empty);
            mainFormController.SetForeColor(sender);
        }

        /// <summary>
        /// Hanlde the label click event to show the information about
        /// input polarity feature
        /// </summary>
        private void lblDigitalInputPolarity_Click(object sender, EventArgs e)
        {
            mainFormController.SetInformation(InformationPanelStrings.ParseParameterName(((Label)sender).Name),
                                             this.lblDigitalInput.Text.Replace(" ", ""), InformationPanelStrings.NAString,
                                             InformationPanelStrings.NAString, InformationPanelStrings.NAString,
                                             InformationPanelStrings.DigitalInputPolarity, "Polarity", string.Empty);
            mainFormController.SetForeColor(sender);
        }

        /// <summary>
        /// Hanlde the label click event to show the information about
        /// action feature
        /// </summary>
        private void lblDigitalInputAction_Click(object sender, EventArgs e)
        {
            mainFormController.SetInformation(InformationPanelStrings.ParseParameterName(((Label)sender).Name),
                                            this.lblDigitalInput.Text.Replace(" ", ""), InformationPanelStrings.NAString,
                                            InformationPanelStrings.NAString, InformationPanelStrings.NAString,
                                            InformationPanelStrings.DigitalInputAction, "Action", string.Empty);
            mainFormController.SetForeColor(sender);
        }

        /// <summary>
        /// Hanlde the label click event to show the information about
        /// activation feature
        /// </summary>
        private void lblDigitalInputActivation_Click(object sender, EventArgs e)
        {
            mainFormController.SetInformation(InformationPanelStrings.ParseParameterName(((Label)sender).Name),
                                            this.lblDigitalInput.Text.Replace(" ", ""), InformationPanelStrings.NAString,
                                            InformationPanelStrings.NAString, InformationPanelStrings.NAString,
                                            InformationPanelStrings.DigitalInputActivation, "Activation", string.Empty);
            mainFormController.SetForeColor(sender);

        }

        /// <summary>
        /// Hanlde the label click event to show the information about
        /// activation delay feature
        /// </summary>
        private void lblDigitalInputActivationDelay_Click(object sender, EventArgs e)
        {
            // Range values go out as minimum, maximum, increment, which is indices 1, 2, 0 of
            // RangeActivationDelay. With the designer values these are "0", "50" and "1".
            mainFormController.SetInformation(InformationPanelStrings.ParseParameterName(((Label)sender).Name),
                                            this.lblDigitalInput.Text.Replace(" ", ""), this.RangeActivationDelay.GetValue(1).ToString(),
                                            this.RangeActivationDelay.GetValue(2).ToString(),
                                            this.RangeActivationDelay.GetValue(0).ToString(),
                                            InformationPanelStrings.DigitalInputActivationDelay, "ActivationDelay", string.Empty);
            mainFormController.SetForeColor(sender); 
        }

        /// <summary>
        /// Operations performed, when leaving the focus from text box
        /// </summary>
        private void txtDigitalInputName_Leave(object sender, EventArgs e)
        {
            // Checks the name against the value last set through InputName, which is passed as the
            // default.
            Validation.CheckIsBlankOrAlphaNumeric(txtDigitalInputName, defaultStringValue);
        }
        #endregion        
    }
}
