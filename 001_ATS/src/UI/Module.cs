/*
 * Implements IModuleView as a form of module settings that ModuleController reads and writes
 * through properties. The Set* lists fill the combo boxes, the index and numeric properties carry
 * selections and values, and the SetRange* arrays carry limits for the numeric fields. Selection
 * handlers enable or disable dependent controls. On Leave the form passes the battery monitoring
 * index to the controller and then raises SaveData. Label clicks send parameter details to a
 * MainFormController, which exists only after Load has run.
 */
using ATS.Classes;
using ATS.Controller;
using ATS.View;
using System;
using System.Collections.Generic;
using System.Windows.Forms;

namespace ATS.UI
{
    public partial class Module : Form, IModuleView
    {
        #region Variable
        /// <summary>  
        /// Set Object From Controller to Perform Operation  
        /// </summary>  
        ModuleController controller;
        /// <summary>
        /// Stays null until Module_Load runs, and every label click handler dereferences it.
        /// </summary>
        MainFormController mainFormController;
        #endregion

        #region Variable Getter And Setter
        /// <summary>
        /// Write-only list properties replace a combo's items through DataSource. Assign them
        /// before the matching index properties, because setting SelectedIndex at or beyond the
        /// item count throws ArgumentOutOfRangeException.
        /// </summary>
        public List<string> SetPowerOnMode
        {
            set { this.cmbPowerOnMode.DataSource = value; }
        }

        public List<string> SetTestModeConfig
        {
            set { this.cmbTestModeConfig.DataSource = value; }
        }

        public List<string> SetPowerOnLampTest
        {
            set { this.cmbPowerOnLampTest.DataSource = value; }
        }

        public List<string> SetPowerSaveMode
        {
            set { this.cmbPowerSaveMode.DataSource = value; }
        }

        public List<string> SetBatteryMonitoring
        {
            set { this.cmbBatteryMonitoring.DataSource = value; }
        }

        public List<string> SetCommunicationMode    
        {
            set { this.cmbCommunicationMode.DataSource = value; }
        }

        public List<string> SetBaudRate
        {
            set { this.cmbBaudRate.DataSource = value; }
        }

        public List<string> SetParityBit
        {
            set { this.cmbParityBit.DataSource = value; }
        }

        /// <summary>
        /// Index properties return -1 when nothing is selected. Setting -1 clears the selection,
        /// and this also raises the combo's SelectedIndexChanged handler where one is wired.
        /// </summary>
        public int PowerOnMode
        {
            get { return this.cmbPowerOnMode.SelectedIndex; }
            set { this.cmbPowerOnMode.SelectedIndex = value; }
        }

        public int TestModeConfig
        {
            get { return this.cmbTestModeConfig.SelectedIndex; }
            set { this.cmbTestModeConfig.SelectedIndex = value; }
        }

        public int PowerOnLampTest
        {
            get { return this.cmbPowerOnLampTest.SelectedIndex; }
            set { this.cmbPowerOnLampTest.SelectedIndex = value; }
        }

        public int PowerSaveMode
        {
            get { return this.cmbPowerSaveMode.SelectedIndex; }
            set { this.cmbPowerSaveMode.SelectedIndex = value; }
        }

        /// <summary>
        /// Convert.ToInt32 on a decimal rounds half to even, so 2.5 reads as 2 and 3.5 as 4. The
        /// setter throws if the value falls outside Minimum..Maximum, so set SetRangeContrast
        /// first.
        /// </summary>
        public int Contrast
        {
            get { return Convert.ToInt32(this.nudContrast.Value); }
            set { this.nudContrast.Value = value; }
        }

        public int CommunicationMode
        {
            get { return this.cmbCommunicationMode.SelectedIndex; }
            set { this.cmbCommunicationMode.SelectedIndex = value; }
        }

        public int SlaveId
        {
            get { return Convert.ToInt32(this.nudSlaveId.Value); }
            set { this.nudSlaveId.Value = value; }
        }

        public int BaudRate
        {
            get { return this.cmbBaudRate.SelectedIndex; }
            set { this.cmbBaudRate.SelectedIndex = value; }
        }

        public int ParityBit
        {
            get { return this.cmbParityBit.SelectedIndex; }
            set { this.cmbParityBit.SelectedIndex = value; }
        }

        public int BatteryMonitoring
        {
            get { return this.cmbBatteryMonitoring.SelectedIndex; }
            set { this.cmbBatteryMonitoring.SelectedIndex = value; }
        }

        /// <summary>
        /// Kept as decimal because the designer gives this field one decimal place, so 11.5 is
        /// returned unchanged rather than rounded.
        /// </summary>
        public decimal LowBatteryThreshold
        {
            get { return this.nudLowBatteryThreshold.Value; }
            set { this.nudLowBatteryThreshold.Value = value; }
        }

        /// <summary>
        /// Same rounding and range rule as Contrast: the value must already lie inside the range
        /// set by SetRangeLowBatteryMonitoringDelay.
        /// </summary>
        public int LowBatteryMonitoringDelay
        {
            get { return Convert.ToInt32(this.nudLowBatteryMonitoringDelay.Value); }
            set { this.nudLowBatteryMonitoringDelay.Value = value; }
        }

        public int S2RunDuration
        {
            get { return Convert.ToInt32(this.nudS2RunDuration.Value); }
            set { this.nudS2RunDuration.Value = value; }
        }

        public string ProfileName
        {
            get { return this.txtProfileName.Text; }
            set { this.txtProfileName.Text = value; }
        }

        /// <summary>
        /// Range arrays use the order increment, minimum, maximum, and the setter needs at least
        /// three elements. The getter passes Minimum and Maximum through Convert.ToInt32, so a
        /// minimum of 10.5 reads back as 10. Each get builds a new array.
        /// </summary>
        public decimal[] SetRangeContrast
        {
            get { return new decimal[] { this.nudContrast.Increment, Convert.ToInt32(this.nudContrast.Minimum), Convert.ToInt32(this.nudContrast.Maximum) }; }
            set
            {
                this.nudContrast.Increment = value[0];
                // Minimum is applied before Maximum. If the new Minimum is above the current
                // Maximum, NumericUpDown raises Maximum to match, and the next line then sets the
                // intended Maximum.
                this.nudContrast.Minimum = value[1];
                this.nudContrast.Maximum = value[2];
            }
        }

        public decimal[] SetRangeSlaveId
        {
            get { return new decimal[] { this.nudSlaveId.Increment, Convert.ToInt32(this.nudSlaveId.Minimum), Convert.ToInt32(this.nudSlaveId.Maximum) }; }
            set
            {
                this.nudSlaveId.Increment = value[0];
                this.nudSlaveId.Minimum = value[1];
                this.nudSlaveId.Maximum = value[2];
            }
        }

        /// <summary>
        /// Same increment, minimum, maximum layout as the other ranges. Only the increment keeps
        /// its fractional part on reading, for example 0.1.
        /// </summary>
        public decimal[] SetRangeLowBatteryThreshold
        {
            get { return new decimal[] { this.nudLowBatteryThreshold.Increment, Convert.ToInt32(this.nudLowBatteryThreshold.Minimum), Convert.ToInt32(this.nudLowBatteryThreshold.Maximum) }; }
            set
            {
                this.nudLowBatteryThreshold.Increment = value[0];
                this.nudLowBatteryThreshold.Minimum = value[1];
                this.nudLowBatteryThreshold.Maximum = value[2];
            }
        }

        public decimal[] SetRangeLowBatteryMonitoringDelay
        {
            get { return new decimal[] { this.nudLowBatteryMonitoringDelay.Increment, Convert.ToInt32(this.nudLowBatteryMonitoringDelay.Minimum), Convert.ToInt32(this.nudLowBatteryMonitoringDelay.Maximum) }; }
            set
            {
                this.nudLowBatteryMonitoringDelay.Increment = value[0];
                this.nudLowBatteryMonitoringDelay.Minimum = value[1];
                this.nudLowBatteryMonitoringDelay.Maximum = value[2];
            }
        }

        public decimal[] SetRangeS2RunDuration
        {
            get { return new decimal[] { this.nudS2RunDuration.Increment, Convert.ToInt32(this.nudS2RunDuration.Minimum), Convert.ToInt32(this.nudS2RunDuration.Maximum) }; }
            set
            {
                this.nudS2RunDuration.Increment = value[0];
                this.nudS2RunDuration.Minimum = value[1];
                this.nudS2RunDuration.Maximum = value[2];
            }
        }
        #endregion

        /// <summary>
        /// InitializeComponent runs before the controller is built, so the controls already exist
        /// when ModuleController receives this view.
        /// </summary>
        public Module()
        {
            InitializeComponent();
            controller = new ModuleController(this);
        }

        #region Event Handler
        /// <summary>
        /// Passes the battery monitoring index to the controller before raising SaveData, so that
        /// work is done before any save handler runs. SaveData is invoked without a null check, so
        /// it needs a subscriber by the time the form or its tab control loses focus.
        /// </summary>
        private void Module_Leave(object sender, EventArgs e)
        {
            this.controller.ChangeRelatedData(this.cmbBatteryMonitoring.SelectedIndex);
            this.SaveData(this, EventArgs.Empty);
        }

        /// <summary>
        /// Index 0 disables the whole battery section and forces monitoring to index 0. If that
        /// index changes, cmbBatteryMonitoring_SelectedIndexChanged fires and disables the numeric
        /// fields again. Otherwise the combo is re-enabled, but the numeric fields are switched on
        /// only when monitoring is already index 1. For example, moving from 0 to 1 while
        /// monitoring is 0 leaves them disabled.
        /// </summary>
        private void cmbPowerOnMode_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (this.cmbPowerOnMode.SelectedIndex == 0)
            {
                this.cmbBatteryMonitoring.Enabled = false;
                this.nudLowBatteryThreshold.Enabled = false;
                this.nudLowBatteryMonitoringDelay.Enabled = false;
                this.nudS2RunDuration.Enabled = false;
                this.cmbBatteryMonitoring.SelectedIndex = 0;
            }
            else
            {
                this.cmbBatteryMonitoring.Enabled = true;
                if (this.cmbBatteryMonitoring.SelectedIndex == 1)
                {
                    this.nudLowBatteryThreshold.Enabled = true;
                    this.nudLowBatteryMonitoringDelay.Enabled = true;
                    this.nudS2RunDuration.Enabled = true;
                }
            }
        }

        /// <summary>
        /// Index 0 disables slave id, baud rate and parity, and any other index, including -1,
        /// enables them. Only Enabled changes, so the values are kept and still read by the
        /// getters.
        /// </summary>
        private void cmbCommunicationMode_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (this.cmbCommunicationMode.SelectedIndex == 0)
            {
                this.nudSlaveId.Enabled = false;
                this.cmbBaudRate.Enabled = false;
                this.cmbParityBit.Enabled = false;
            }
            else
            {
                this.nudSlaveId.Enabled = true;
                this.cmbBaudRate.Enabled = true;
                this.cmbParityBit.Enabled = true;
            }
        }

        /// <summary>
        /// Any index other than 0, including -1 after the list is cleared, enables the three
        /// numeric fields. Power on mode is not consulted here, so setting BatteryMonitoring to 1
        /// in code while power on mode is 0 enables them even though the combo itself is disabled.
        /// </summary>
        private void cmbBatteryMonitoring_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (this.cmbBatteryMonitoring.SelectedIndex == 0)
            {
                this.nudLowBatteryThreshold.Enabled = false;
                this.nudLowBatteryMonitoringDelay.Enabled = false;
                this.nudS2RunDuration.Enabled = false;
            }
            else
            {
                this.nudLowBatteryThreshold.Enabled = true;
                this.nudLowBatteryMonitoringDelay.Enabled = true;
                this.nudS2RunDuration.Enabled = true;
            }
        }
        #endregion

        #region Variable Getter And Setter
        /// <summary>
        /// With a List&lt;string&gt; DataSource and no ValueMember, SelectedValue is the item
        /// string itself, so the getter returns the displayed text. When nothing is selected
        /// SelectedValue is null, and ToString then throws.
        /// </summary>
        public string PowerOnModeValue
        {
            get { return this.cmbPowerOnMode.SelectedValue.ToString(); }
            set { this.cmbPowerOnMode.SelectedValue = value; }
        }

        public string PowerOnLampTestValue
        {
            get { return this.cmbPowerOnLampTest.SelectedValue.ToString(); }
            set { this.cmbPowerOnLampTest.SelectedValue = value; }
        }

        public string PowerSaveModeValue
        {
            get { return this.cmbPowerSaveMode.SelectedValue.ToString(); }
            set { this.cmbPowerSaveMode.SelectedValue = value; }
        }

        public string CommunicationModeValue
        {
            get { return this.cmbCommunicationMode.SelectedValue.ToString(); }
            set { this.cmbCommunicationMode.SelectedValue = value; }
        }

        public string BaudRateValue
        {
            get { return this.cmbBaudRate.SelectedValue.ToString(); }
            set { this.cmbBaudRate.SelectedValue = value; }
        }

        public string ParityBitValue
        {
            get { return this.cmbParityBit.SelectedValue.ToString(); }
            set { this.cmbParityBit.SelectedValue = value; }
        }

        public string BatteryMonitoringValue
        {
            get { return this.cmbBatteryMonitoring.SelectedValue.ToString(); }
            set { this.cmbBatteryMonitoring.SelectedValue = value; }
        }

        /// <summary>
        /// Raised only from Module_Leave, with this form as sender and EventArgs.Empty.
        /// </summary>
        public event EventHandler<EventArgs> SaveData;
        #endregion

        #region Information Panel
        /// <summary>
        /// The cast requires the hosting form to be a MainForm, otherwise InvalidCastException is
        /// thrown. With no parent form the controller receives null.
        /// </summary>
        private void Module_Load(object sender, EventArgs e)
        {
            this.mainFormController = new MainFormController((MainForm)this.ParentForm);
        }

        private void lblProfileName_Click(object sender, EventArgs e)
        {
            // Each info handler follows one pattern. It derives the parameter name from the
            // clicked label's Name, passes "Module" as the page, passes min, max and step, then
            // the help text and the parameter key, and finally recolours the clicked label.
            string configName = InformationPanelStrings.ParseParameterName(((Label)sender).Name);
            // Free-text and list settings have no numeric range, so NAString fills the min, max
            // and step slots.
            this.mainFormController.SetInformation(configName, "Module", InformationPanelStrings.NAString, InformationPanelStrings.NAString, InformationPanelStrings.NAString, InformationPanelStrings.ProfileName, "ProfileName", "");
            this.mainFormController.SetForeColor(sender);
        }

        private void lblPowerOnMode_Click(object sender, EventArgs e)
        {
            string configName = InformationPanelStrings.ParseParameterName(((Label)sender).Name);
            this.mainFormController.SetInformation(configName, "Module", InformationPanelStrings.NAString, InformationPanelStrings.NAString, InformationPanelStrings.NAString, InformationPanelStrings.PowerOnMode, "PowerOnMode", "");
            this.mainFormController.SetForeColor(sender);
        }

        private void lblTestModeConfig_Click(object sender, EventArgs e)
        {
            string configName = InformationPanelStrings.ParseParameterName(((Label)sender).Name);
            this.mainFormController.SetInformation(configName, "Module", InformationPanelStrings.NAString, InformationPanelStrings.NAString, InformationPanelStrings.NAString, InformationPanelStrings.TestModeConfig, "TestModeConfig", "");
            this.mainFormController.SetForeColor(sender);
        }

        private void lblPowerOnLampTest_Click(object sender, EventArgs e)
        {
            string configName = InformationPanelStrings.ParseParameterName(((Label)sender).Name);
            this.mainFormController.SetInformation(configName, "Module", InformationPanelStrings.NAString, InformationPanelStrings.NAString, InformationPanelStrings.NAString, InformationPanelStrings.PowerOnLampTest, "PowerOnLampTest", "");
            this.mainFormController.SetForeColor(sender);
        }

        private void lblContrast_Click(object sender, EventArgs e)
        {
            string configName = InformationPanelStrings.ParseParameterName(((Label)sender).Name);
            // The range array is ordered increment, minimum, maximum, so indices 1, 2, 0 reorder
            // it to minimum, maximum, step. For example {1, 0, 100} is sent as "0", "100", "1".
            this.mainFormController.SetInformation(configName, "Module", this.SetRangeContrast.GetValue(1).ToString(), this.SetRangeContrast.GetValue(2).ToString(), this.SetRangeContrast.GetValue(0).ToString(), InformationPanelStrings.Contrast, "Contrast", "");
            this.mainFormController.SetForeColor(sender);
        }

        private void lblPowerSaveMode_Click(object sender, EventArgs e)
        {
            string configName = InformationPanelStrings.ParseParameterName(((Label)sender).Name);
            this.mainFormController.SetInformation(configName, "Module", InformationPanelStrings.NAString, InformationPanelStrings.NAString, InformationPanelStrings.NAString, InformationPanelStrings.PowerSaveMode, "PowerSaveMode", "");
            this.mainFormController.SetForeColor(sender);
        }

        private void lblCommunicationMode_Click(object sender, EventArgs e)
        {
            string configName = InformationPanelStrings.ParseParameterName(((Label)sender).Name);
            // As with the other list settings, the slaves' enabled state does not change what is
            // shown. The range slots are NA even while slave id, baud and parity are disabled.
            this.mainFormController.SetInformation(configName, "Module", InformationPanelStrings.NAString, InformationPanelStrings.NAString, InformationPanelStrings.NAString, InformationPanelStrings.CommunicationMode, "CommunicationMode", "");
            this.mainFormController.SetForeColor(sender);
        }

        private void lblSlaveId_Click(object sender, EventArgs e)
        {
            string configName = InformationPanelStrings.ParseParameterName(((Label)sender).Name);
            // Slave id is numeric, so its live range is sent, reordered from the increment-first
            // array to minimum, maximum and step.
            this.mainFormController.SetInformation(configName, "Module", this.SetRangeSlaveId.GetValue(1).ToString(), this.SetRangeSlaveId.GetValue(2).ToString(), this.SetRangeSlaveId.GetValue(0).ToString(), InformationPanelStrings.SlaveId, "SlaveId", "");
            this.mainFormController.SetForeColor(sender);
        }

        private void lblBaudRate_Click(object sender, EventArgs e)
        {
            string configName = InformationPanelStrings.ParseParameterName(((Label)sender).Name);
            this.mainFormController.SetInformation(configName, "Module", InformationPanelStrings.NAString, InformationPanelStrings.NAString, InformationPanelStrings.NAString, InformationPanelStrings.BaudRate, "BaudRate", "");
            this.mainFormController.SetForeColor(sender);
        }

        private void lblParityBit_Click(object sender, EventArgs e)
        {
            string configName = InformationPanelStrings.ParseParameterName(((Label)sender).Name);
            this.mainFormController.SetInformation(configName, "Module", InformationPanelStrings.NAString, InformationPanelStrings.NAString, InformationPanelStrings.NAString, InformationPanelStrings.ParityBit, "ParityBit", "");
            this.mainFormController.SetForeColor(sender);
        }

        private void lblBatteryMonitoring_Click(object sender, EventArgs e)
        {
            string configName = InformationPanelStrings.ParseParameterName(((Label)sender).Name);
            this.mainFormController.SetInformation(configName, "Module", InformationPanelStrings.NAString, InformationPanelStrings.NAString, InformationPanelStrings.NAString, InformationPanelStrings.BatteryMonitoring, "BatteryMonitoring", "");
            this.mainFormController.SetForeColor(sender);
        }

        private void lblLowBatteryThreshold_Click(object sender, EventArgs e)
        {
            string configName = InformationPanelStrings.ParseParameterName(((Label)sender).Name);
            // The minimum and maximum shown here come from the integer-converted getter, while the
            // step keeps its decimal, for example 0.1.
            this.mainFormController.SetInformation(configName, "Module", this.SetRangeLowBatteryThreshold.GetValue(1).ToString(), this.SetRangeLowBatteryThreshold.GetValue(2).ToString(), this.SetRangeLowBatteryThreshold.GetValue(0).ToString(), InformationPanelStrings.LowBatteryThreshold, "LowBatteryThreshold", "");
            this.mainFormController.SetForeColor(sender);
        }

        private void lblLowBatteryMonitoringDelay_Click(object sender, EventArgs e)
        {
            string configName = InformationPanelStrings.ParseParameterName(((Label)sender).Name);
            // Reads the delay range three times, and each read builds a fresh array from the
            // control's current limits.
            this.mainFormController.SetInformation(configName, "Module", this.SetRangeLowBatteryMonitoringDelay.GetValue(1).ToString(), this.SetRangeLowBatteryMonitoringDelay.GetValue(2).ToString(), this.SetRangeLowBatteryMonitoringDelay.GetValue(0).ToString(), InformationPanelStrings.LowBatteryMonitoringDelay, "LowBatteryMonitoringDelay", "");
            this.mainFormController.SetForeColor(sender);
        }

        private void lblS2RunDuration_Click(object sender, EventArgs e)
        {
            string configName = InformationPanelStrings.ParseParameterName(((Label)sender).Name);
            // The help text comes from S2RunDurationModule, while the key passed is
            // "S2RunDuration". The label name parsed into configName is independent of both.
            this.mainFormController.SetInformation(configName, "Module", this.SetRangeS2RunDuration.GetValue(1).ToString(), this.SetRangeS2RunDuration.GetValue(2).ToString(), this.SetRangeS2RunDuration.GetValue(0).ToString(), InformationPanelStrings.S2RunDurationModule, "S2RunDuration", "");
            this.mainFormController.SetForeColor(sender);
        }
        #endregion
    }
}
