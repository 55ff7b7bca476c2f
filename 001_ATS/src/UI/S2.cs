/*
 * Binds the source 2 settings screen to its controller through the IS2View properties. List
 * setters fill the combo boxes and the detection choices of eight monitoring controls, and the int
 * and decimal properties read or write the choices, loading values and thresholds. Range arrays
 * set the limits of the two loading NumericUpDowns and of the eight threshold controls. The start
 * range from InitializeComponent is already on each threshold control when the S2Controller
 * receives the form. On Load a MainFormController is built from the hosting MainForm, and label
 * clicks send it text plus, for the loading values, their live limits.
 */
using System;
using System.Collections.Generic;
using System.Windows.Forms;
using ATS.Classes;
using ATS.Controller;
using ATS.UI;
using ATS.UI.UserControls;

namespace ATS.View
{
    /// <summary>
    /// Source 2 screen: AC system, loading limits, phase and contactor settings, and the voltage
    /// and frequency trip and warning thresholds of source 2. It stands in ATS.View, where
    /// ucMonitoringCtrl looks for it.
    /// </summary>
    public partial class S2 : Form, IS2View
    {
        private S2Controller controller;
        /// <summary>
        /// Null until S2_Load has run, and ShowInformation relies on it.
        /// </summary>
        private MainFormController mainFormController;

        public S2()
        {
            // The controls, including the start range on each threshold control, must exist before
            // the controller is given this view.
            InitializeComponent();
            controller = new S2Controller(this);
        }

        /// <summary>
        /// S2_Leave is subscribed to both the form's Leave and the tab control's Leave, so one
        /// departure can raise this twice where both events fire. A handler must be attached before
        /// focus can leave.
        /// </summary>
        public event EventHandler<EventArgs> SaveData;

        #region IS2View Members

        /// <summary>
        /// Each detection list goes to the SetDetection of one monitoring control, and the matching
        /// Detection property below reads and writes that same control.
        /// </summary>
        public List<string> SetUnderVoltageTripDetection { set { ucUnderVoltageTrip.SetDetection = value; } }
        public List<string> SetUnderVoltageWarningDetection { set { ucUnderVoltageWarning.SetDetection = value; } }
        public List<string> SetOverVoltageTripDetection { set { ucOverVoltageTrip.SetDetection = value; } }
        public List<string> SetOverVoltageWarningDetection { set { ucOverVoltageWarning.SetDetection = value; } }
        public List<string> SetUnderFrequencyTripDetection { set { ucUnderFrequencyTrip.SetDetection = value; } }
        public List<string> SetUnderFrequencyWarningDetection { set { ucUnderFrequencyWarning.SetDetection = value; } }
        public List<string> SetOverFrequencyTripDetection { set { ucOverFrequencyTrip.SetDetection = value; } }
        public List<string> SetOverFrequencyWarningDetection { set { ucOverFrequencyWarning.SetDetection = value; } }
        /// <summary>
        /// DataSource replaces the items, and the int properties below are positions in these
        /// lists, so a list has to be set before its position; an index outside the list throws
        /// ArgumentOutOfRangeException.
        /// </summary>
        public List<string> SetS2ACSystem { set { cmbS2ACSystem.DataSource = value; } }
        public List<string> SetImmediateDropout { set { cmbImmediateDropout.DataSource = value; } }
        public List<string> SetPhaseReversalDetection { set { cmbPhaseReversalDetection.DataSource = value; } }
        public List<string> SetPhaseReversalAction { set { cmbPhaseReversalAction.DataSource = value; } }
        public List<string> SetContactorFailAction { set { cmbContactorFailAction.DataSource = value; } }

        public int S2ACSystem
        {
            get { return cmbS2ACSystem.SelectedIndex; }
            set { cmbS2ACSystem.SelectedIndex = value; }
        }

        public int ImmediateDropout
        {
            get { return cmbImmediateDropout.SelectedIndex; }
            set { cmbImmediateDropout.SelectedIndex = value; }
        }

        public int LoadingVoltage
        {
            // NumericUpDown.Value is decimal. Convert.ToInt32 rounds ties to even, so 49.5 reads
            // as 50 and 50.5 also reads as 50.
            get { return Convert.ToInt32(nudLoadingVoltage.Value); }
            // A value outside Minimum to Maximum throws ArgumentOutOfRangeException, so
            // SetRangeLoadingVoltage has to be applied before this value is written.
            set { nudLoadingVoltage.Value = value; }
        }

        public int LoadingFrequency
        {
            get { return Convert.ToInt32(nudLoadingFrequency.Value); }
            set { nudLoadingFrequency.Value = value; }
        }

        public int PhaseReversalDetection
        {
            get { return cmbPhaseReversalDetection.SelectedIndex; }
            set { cmbPhaseReversalDetection.SelectedIndex = value; }
        }

        public int PhaseReversalAction
        {
            get { return cmbPhaseReversalAction.SelectedIndex; }
            set { cmbPhaseReversalAction.SelectedIndex = value; }
        }

        public int ContactorFailAction
        {
            get { return cmbContactorFailAction.SelectedIndex; }
            set { cmbContactorFailAction.SelectedIndex = value; }
        }

        public int UnderVoltageTripThreshold
        {
            // Voltage thresholds cross as whole volts after rounding. The frequency thresholds
            // below stay decimal, matching the one decimal place the designer gives the Hz
            // controls.
            get { return Convert.ToInt32(ucUnderVoltageTrip.Threshold); }
            set { ucUnderVoltageTrip.Threshold = value; }
        }

        public int UnderVoltageWarningThreshold
        {
            get { return Convert.ToInt32(ucUnderVoltageWarning.Threshold); }
            set { ucUnderVoltageWarning.Threshold = value; }
        }

        public int OverVoltageTripThreshold
        {
            get { return Convert.ToInt32(ucOverVoltageTrip.Threshold); }
            set { ucOverVoltageTrip.Threshold = value; }
        }

        public int OverVoltageWarningThreshold
        {
            get { return Convert.ToInt32(ucOverVoltageWarning.Threshold); }
            set { ucOverVoltageWarning.Threshold = value; }
        }

        public decimal UnderFrequencyTripThreshold
        {
            get { return ucUnderFrequencyTrip.Threshold; }
            set { ucUnderFrequencyTrip.Threshold = value; }
        }

        public decimal UnderFrequencyWarningThreshold
        {
            get { return ucUnderFrequencyWarning.Threshold; }
            set { ucUnderFrequencyWarning.Threshold = value; }
        }

        public decimal OverFrequencyTripThreshold
        {
            get { return ucOverFrequencyTrip.Threshold; }
            set { ucOverFrequencyTrip.Threshold = value; }
        }

        public decimal OverFrequencyWarningThreshold
        {
            get { return ucOverFrequencyWarning.Threshold; }
            set { ucOverFrequencyWarning.Threshold = value; }
        }

        public int UnderVoltageTripDetection
        {
            get { return ucUnderVoltageTrip.Detection; }
            set { ucUnderVoltageTrip.Detection = value; }
        }

        public int UnderVoltageWarningDetection
        {
            get { return ucUnderVoltageWarning.Detection; }
            set { ucUnderVoltageWarning.Detection = value; }
        }

        public int OverVoltageTripDetection
        {
            get { return ucOverVoltageTrip.Detection; }
            set { ucOverVoltageTrip.Detection = value; }
        }

        public int OverVoltageWarningDetection
        {
            get { return ucOverVoltageWarning.Detection; }
            set { ucOverVoltageWarning.Detection = value; }
        }

        public int UnderFrequencyTripDetection
        {
            get { return ucUnderFrequencyTrip.Detection; }
            set { ucUnderFrequencyTrip.Detection = value; }
        }

        public int UnderFrequencyWarningDetection
        {
            get { return ucUnderFrequencyWarning.Detection; }
            set { ucUnderFrequencyWarning.Detection = value; }
        }

        public int OverFrequencyTripDetection
        {
            get { return ucOverFrequencyTrip.Detection; }
            set { ucOverFrequencyTrip.Detection = value; }
        }

        public int OverFrequencyWarningDetection
        {
            get { return ucOverFrequencyWarning.Detection; }
            set { ucOverFrequencyWarning.Detection = value; }
        }

        public decimal[] SetRangeLoadingVoltage
        {
            // Builds a new array on each read, in the same increment, minimum, maximum order that
            // SetRange expects, so a value read here can be written back unchanged.
            get { return new decimal[] { nudLoadingVoltage.Increment, nudLoadingVoltage.Minimum, nudLoadingVoltage.Maximum }; }
            set { SetRange(nudLoadingVoltage, value); }
        }

        public decimal[] SetRangeLoadingFrequency
        {
            get { return new decimal[] { nudLoadingFrequency.Increment, nudLoadingFrequency.Minimum, nudLoadingFrequency.Maximum }; }
            set { SetRange(nudLoadingFrequency, value); }
        }

        public decimal[] SetRangeUnderVoltageTripThreshold
        {
            // Each threshold control keeps the { 1, 0, 1000 } range from InitializeComponent until
            // the controller writes its own range through these properties.
            get { return ucUnderVoltageTrip.RangeThreshold; }
            set { ucUnderVoltageTrip.RangeThreshold = value; }
        }

        public decimal[] SetRangeUnderVoltageWarningThreshold
        {
            get { return ucUnderVoltageWarning.RangeThreshold; }
            set { ucUnderVoltageWarning.RangeThreshold = value; }
        }

        public decimal[] SetRangeOverVoltageTripThreshold
        {
            get { return ucOverVoltageTrip.RangeThreshold; }
            set { ucOverVoltageTrip.RangeThreshold = value; }
        }

        public decimal[] SetRangeOverVoltageWarningThreshold
        {
            get { return ucOverVoltageWarning.RangeThreshold; }
            set { ucOverVoltageWarning.RangeThreshold = value; }
        }

        public decimal[] SetRangeUnderFrequencyTripThreshold
        {
            get { return ucUnderFrequencyTrip.RangeThreshold; }
            set { ucUnderFrequencyTrip.RangeThreshold = value; }
        }

        public decimal[] SetRangeUnderFrequencyWarningThreshold
        {
            get { return ucUnderFrequencyWarning.RangeThreshold; }
            set { ucUnderFrequencyWarning.RangeThreshold = value; }
        }

        public decimal[] SetRangeOverFrequencyTripThreshold
        {
            get { return ucOverFrequencyTrip.RangeThreshold; }
            set { ucOverFrequencyTrip.RangeThreshold = value; }
        }

        public decimal[] SetRangeOverFrequencyWarningThreshold
        {
            get { return ucOverFrequencyWarning.RangeThreshold; }
            set { ucOverFrequencyWarning.RangeThreshold = value; }
        }

        #endregion

        /// <summary>
        /// Range order is increment, minimum, maximum.
        /// </summary>
        private static void SetRange(NumericUpDown numericUpDown, decimal[] range)
        {
            // NumericUpDown raises Maximum to meet a Minimum set above it and clamps Value into
            // the range. For example, { 1, 180, 260 } applied over a 0 to 100 range passes through
            // 180 to 180 and ends at 180 to 260, with no exception. The array needs at least three
            // entries.
            numericUpDown.Increment = range[0];
            numericUpDown.Minimum = range[1];
            numericUpDown.Maximum = range[2];
        }

        #region Information Panel

        private void S2_Load(object sender, EventArgs e)
        {
            // The hosting form must be a MainForm; any other type throws InvalidCastException, and
            // with no parent a null MainForm reaches the controller.
            this.mainFormController = new MainFormController((MainForm)this.ParentForm);
        }

        private void S2_Leave(object sender, EventArgs e)
        {
            SaveData(this, EventArgs.Empty);
        }

        /// <summary>
        /// A null range marks a setting with no numeric limits, so all three slots show the NA
        /// text. Otherwise the slots take range[1], range[2] and range[0], which are the minimum,
        /// maximum and increment, so { 1, 180, 260 } shows 180, 260 and 1.
        /// </summary>
        private void ShowInformation(object sender, string subProperty, string description, decimal[] range = null)
        {
            string na = InformationPanelStrings.NAString;
            // ToString uses the current culture, so a decimal limit such as 49.5 can appear as
            // 49,5.
            this.mainFormController.SetInformation(((Label)sender).Text, "S2", range == null ? na : range[1].ToString(), range == null ? na : range[2].ToString(),
                                                   range == null ? na : range[0].ToString(), description, subProperty, "");
            this.mainFormController.SetForeColor(sender);
        }

        private void lblS2ACSystem_Click(object sender, EventArgs e)
        {
            // List settings pass no range, so the panel shows NA for the limits.
            ShowInformation(sender, "S2ACSystem", InformationPanelStrings.S2ACSystem);
        }

        private void lblImmediateDropout_Click(object sender, EventArgs e)
        {
            ShowInformation(sender, "ImmediateDropout", InformationPanelStrings.S2ImmediateDropOut);
        }

        private void lblLoadingVoltage_Click(object sender, EventArgs e)
        {
            // Passes the limits read live from the NumericUpDown, so the panel shows whichever
            // range the controller applied last.
            ShowInformation(sender, "LoadingVoltage", InformationPanelStrings.S2LoadingVoltage, SetRangeLoadingVoltage);
        }

        private void lblLoadingFrequency_Click(object sender, EventArgs e)
        {
            ShowInformation(sender, "LoadingFrequency", InformationPanelStrings.S2LoadingFrequency, SetRangeLoadingFrequency);
        }

        private void lblPhaseReversalDetection_Click(object sender, EventArgs e)
        {
            ShowInformation(sender, "PhaseReversalDetection", InformationPanelStrings.S2PhaseReversalDetection);
        }

        private void lblPhaseReversalAction_Click(object sender, EventArgs e)
        {
            ShowInformation(sender, "PhaseReversalAction", InformationPanelStrings.S2PhaseReversalAction);
        }

        private void lblContactorFailAction_Click(object sender, EventArgs e)
        {
            ShowInformation(sender, "ContactorFailAction", InformationPanelStrings.S2ContactorFailAction);
        }

        #endregion
    }
}
