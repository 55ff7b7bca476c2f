/*
 * Binds the source 1 settings screen to its controller through the IS1View properties. List
 * setters fill the combo boxes and the detection choices of the four monitoring user controls, and
 * the int and decimal properties read or write the current choices and limits. Range arrays go
 * straight to the user controls. The constructor builds the controls and then hands the form to an
 * S1Controller. On Load the form builds a MainFormController from its hosting MainForm, which
 * label clicks then use to fill the information panel, and leaving the form raises SaveData.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using ATS.Classes;
using ATS.Controller;
using ATS.UI.UserControls;
using ATS.View;

namespace ATS.UI
{
    /// <summary>
    /// Source 1 screen: AC system, drop-out and phase settings, and the voltage and frequency
    /// limits (trip and return) of source 1.
    /// </summary>
    public partial class S1 : Form, IS1View
    {
        private S1Controller controller;
        /// <summary>
        /// Stays null until S1_Load has run, because ParentForm is only known once the form is
        /// hosted, so ShowInformation depends on Load coming first.
        /// </summary>
        private MainFormController mainFormController;

        public S1()
        {
            // InitializeComponent must come first so that every combo box and user control these
            // properties wrap exists before the controller receives the view.
            InitializeComponent();
            controller = new S1Controller(this);
        }

        /// <summary>
        /// Raised in S1_Leave with no null check, so a handler has to be attached before the form
        /// can lose focus; the sender is the form itself.
        /// </summary>
        public event EventHandler<EventArgs> SaveData;

        #region IS1View Members

        /// <summary>
        /// Each list replaces the combo box items through DataSource, and the matching int property
        /// below is a position in that list, so the list has to be set before a position is
        /// written.
        /// </summary>
        public List<string> SetS1ACSystem { set { cmbS1ACSystem.DataSource = value; } }
        public List<string> SetImmediateDropout { set { cmbImmediateDropout.DataSource = value; } }
        public List<string> SetPhaseReversalDetection { set { cmbPhaseReversalDetection.DataSource = value; } }
        public List<string> SetPartialHealthyMonitoring { set { cmbPartialHealthyMonitoring.DataSource = value; } }
        /// <summary>
        /// Detection choices for the monitoring controls go to SetDetection on each user control
        /// rather than to a combo box on this form.
        /// </summary>
        public List<string> SetUnderVoltageDetection { set { ucUnderVoltage.SetDetection = value; } }
        public List<string> SetOverVoltageDetection { set { ucOverVoltage.SetDetection = value; } }
        public List<string> SetUnderFrequencyDetection { set { ucUnderFrequency.SetDetection = value; } }
        public List<string> SetOverFrequencyDetection { set { ucOverFrequency.SetDetection = value; } }

        public int S1ACSystem
        {
            // SelectedIndex is -1 when nothing is selected, and writing an index outside the bound
            // list throws ArgumentOutOfRangeException; with a two-entry list, only -1, 0 and 1 are
            // accepted.
            get { return cmbS1ACSystem.SelectedIndex; }
            set { cmbS1ACSystem.SelectedIndex = value; }
        }

        public int ImmediateDropout
        {
            get { return cmbImmediateDropout.SelectedIndex; }
            set { cmbImmediateDropout.SelectedIndex = value; }
        }

        public int PhaseReversalDetection
        {
            get { return cmbPhaseReversalDetection.SelectedIndex; }
            set { cmbPhaseReversalDetection.SelectedIndex = value; }
        }

        public int PartialHealthyMonitoring
        {
            get { return cmbPartialHealthyMonitoring.SelectedIndex; }
            set { cmbPartialHealthyMonitoring.SelectedIndex = value; }
        }

        public int UnderVoltageDetection
        {
            get { return ucUnderVoltage.Detection; }
            set { ucUnderVoltage.Detection = value; }
        }

        public int UnderVoltageTrip
        {
            // Voltages cross as whole volts because Convert.ToInt32 rounds to the nearest integer
            // with ties to even, so 207.5 reads as 208 and 208.5 also reads as 208.
            get { return Convert.ToInt32(ucUnderVoltage.TripValue); }
            set { ucUnderVoltage.TripValue = value; }
        }

        public int UnderVoltageReturn
        {
            get { return Convert.ToInt32(ucUnderVoltage.ReturnValue); }
            set { ucUnderVoltage.ReturnValue = value; }
        }

        public int OverVoltageDetection
        {
            get { return ucOverVoltage.Detection; }
            set { ucOverVoltage.Detection = value; }
        }

        public int OverVoltageTrip
        {
            get { return Convert.ToInt32(ucOverVoltage.TripValue); }
            set { ucOverVoltage.TripValue = value; }
        }

        public int OverVoltageReturn
        {
            get { return Convert.ToInt32(ucOverVoltage.ReturnValue); }
            set { ucOverVoltage.ReturnValue = value; }
        }

        public int UnderFrequencyDetection
        {
            get { return ucUnderFrequency.Detection; }
            set { ucUnderFrequency.Detection = value; }
        }

        /// <summary>
        /// Frequencies stay decimal, so a fractional setting such as 49.5 passes through without
        /// rounding.
        /// </summary>
        public decimal UnderFrequencyTrip
        {
            get { return ucUnderFrequency.TripValue; }
            set { ucUnderFrequency.TripValue = value; }
        }

        public decimal UnderFrequencyReturn
        {
            get { return ucUnderFrequency.ReturnValue; }
            set { ucUnderFrequency.ReturnValue = value; }
        }

        public int OverFrequencyDetection
        {
            get { return ucOverFrequency.Detection; }
            set { ucOverFrequency.Detection = value; }
        }

        public decimal OverFrequencyTrip
        {
            get { return ucOverFrequency.TripValue; }
            set { ucOverFrequency.TripValue = value; }
        }

        public decimal OverFrequencyReturn
        {
            get { return ucOverFrequency.ReturnValue; }
            set { ucOverFrequency.ReturnValue = value; }
        }

        /// <summary>
        /// The form passes ranges to the user control as given, with no check of length or order,
        /// and the getter returns whatever the control reports.
        /// </summary>
        public decimal[] SetRangeUnderVoltageTrip
        {
            get { return ucUnderVoltage.RangeTrip; }
            set { ucUnderVoltage.RangeTrip = value; }
        }

        public decimal[] SetRangeUnderVoltageReturn
        {
            get { return ucUnderVoltage.RangeReturn; }
            set { ucUnderVoltage.RangeReturn = value; }
        }

        public decimal[] SetRangeOverVoltageTrip
        {
            get { return ucOverVoltage.RangeTrip; }
            set { ucOverVoltage.RangeTrip = value; }
        }

        public decimal[] SetRangeOverVoltageReturn
        {
            get { return ucOverVoltage.RangeReturn; }
            set { ucOverVoltage.RangeReturn = value; }
        }

        public decimal[] SetRangeUnderFrequencyTrip
        {
            get { return ucUnderFrequency.RangeTrip; }
            set { ucUnderFrequency.RangeTrip = value; }
        }

        public decimal[] SetRangeUnderFrequencyReturn
        {
            get { return ucUnderFrequency.RangeReturn; }
            set { ucUnderFrequency.RangeReturn = value; }
        }

        public decimal[] SetRangeOverFrequencyTrip
        {
            get { return ucOverFrequency.RangeTrip; }
            set { ucOverFrequency.RangeTrip = value; }
        }

        public decimal[] SetRangeOverFrequencyReturn
        {
            get { return ucOverFrequency.RangeReturn; }
            set { ucOverFrequency.RangeReturn = value; }
        }

        /// <summary>
        /// Partial healthy monitoring can only be chosen while site battery monitoring is enabled.
        /// </summary>
        public int IsBatteryMonitoringEnabled
        {
            // Reports the enabled state of the partial healthy monitoring combo box as 1 or 0. The
            // setter enables it only for exactly 1, so 0, 2 or -1 all disable it.
            get { return cmbPartialHealthyMonitoring.Enabled ? 1 : 0; }
            set { cmbPartialHealthyMonitoring.Enabled = value == 1; }
        }

        #endregion

        #region Information Panel

        private void S1_Load(object sender, EventArgs e)
        {
            // The hosting form must be a MainForm: any other type throws InvalidCastException
            // here, and a form with no parent hands a null MainForm to the controller.
            this.mainFormController = new MainFormController((MainForm)this.ParentForm);
        }

        private void S1_Leave(object sender, EventArgs e)
        {
            SaveData(this, EventArgs.Empty);
        }

        private void ShowInformation(object sender, string subProperty, string description)
        {
            // The label text becomes the panel title and "S1" names the screen. The three NA slots
            // are where S2 passes the minimum, maximum and step; here they stay NA because every
            // setting behind these labels is a list choice. The sender must be a Label or the cast
            // throws.
            this.mainFormController.SetInformation(((Label)sender).Text, "S1", InformationPanelStrings.NAString, InformationPanelStrings.NAString, InformationPanelStrings.NAString, description, subProperty, "");
            this.mainFormController.SetForeColor(sender);
        }

        private void lblS1ACSystem_Click(object sender, EventArgs e)
        {
            // Each subProperty string matches a property name of this view (S1ACSystem,
            // ImmediateDropout, PhaseReversalDetection, PartialHealthyMonitoring) and is sent to
            // the panel alongside the description.
            ShowInformation(sender, "S1ACSystem", InformationPanelStrings.S1ACSystem);
        }

        private void lblImmediateDropout_Click(object sender, EventArgs e)
        {
            ShowInformation(sender, "ImmediateDropout", InformationPanelStrings.S1ImmediateDropOut);
        }

        private void lblPhaseReversalDetection_Click(object sender, EventArgs e)
        {
            ShowInformation(sender, "PhaseReversalDetection", InformationPanelStrings.S1PhaseReversalDetection);
        }

        private void lblPartialHealthyMonitoring_Click(object sender, EventArgs e)
        {
            ShowInformation(sender, "PartialHealthyMonitoring", InformationPanelStrings.S1PartialHealthyMonitoring);
        }

        #endregion
    }
}
