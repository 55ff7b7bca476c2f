/*
 * Form that shows one of two embedded user controls in a panel, chosen by an input-type combo box,
 * and exposes their fields to an AnalogInputsController through the IAnalogInputView properties.
 * The constructor builds both controls before it creates and initializes the controller, so
 * anything the controller writes through the view reaches a live control even while that control
 * is not displayed. Choosing index 1 or 2 swaps the panel content and asks the controller to load
 * that control's values. The getters let the controller read edits back. Leaving the form raises
 * SaveData, and a label click sends help text to the parent MainForm's controller.
 */
using System;
using System.Collections.Generic;
using System.Windows.Forms;
using ATS.Classes;
using ATS.UI.UserControls;
using ATS.Controller;

namespace ATS.UI
{
    /// <summary>
    /// Class is form for selection of Analog Inputs
    /// </summary>
    public partial class AnalogInputs : Form, View.IAnalogInputView
    {
        #region Delegates and Events
        /// <summary>
        /// event used for saving data
        /// </summary>
        public event EventHandler<EventArgs> SaveData;

        #endregion
        #region Class Variables
        /// <summary>
        /// Created in the constructor with this form as its view; both load requests in the
        /// selection handler go through it.
        /// </summary>
        AnalogInputsController controller;
        /// <summary>
        /// Assigned only in AnalogInputs_Load from the parent form, so it stays null until the form
        /// has been loaded inside a MainForm; lblInputTypeSelection_Click depends on it.
        /// </summary>
        MainFormController mainFormController;
        /// <summary>
        /// One instance for the form's lifetime: it is re-added to the panel each time index 1 is
        /// chosen rather than rebuilt, and the DigitalInputF properties reach it even while it is
        /// not shown.
        /// </summary>
        private ucDigitalInput objDigitalInputF;
        /// <summary>
        /// Same lifetime as objDigitalInputF; re-added whenever index 2 is chosen and always
        /// reachable through the shelter temperature properties.
        /// </summary>
        private ucShelterTemperature objShelterTemperature;
        /// <summary>
        /// Backing field of LoadSourceAgain; starts true.
        /// </summary>
        private bool loadSourceAgain = true;
        #endregion
        #region Constructor
        /// <summary>
        /// Constructor
        /// </summary>
        public AnalogInputs()
        {
            // Must come first, because the view setters write into the designer-created combo box,
            // and the selection handler uses the designer-created panel.
            InitializeComponent();
            // Both controls must exist before the controller is created and initialized, since
            // every view property below forwards to one of them and would throw a
            // NullReferenceException on a null field.
            objDigitalInputF = new ucDigitalInput();
            objShelterTemperature = new ucShelterTemperature();
            // The controller receives this form as its IAnalogInputView and reads and writes the
            // form only through that interface.
            controller = new AnalogInputsController(this);

            // Connects the digital input control's SetInputSourceList event to the method of the
            // same name on this form.
            objDigitalInputF.SetInputSourceList += new EventHandler<EventArgs>(SetInputSourceList);

            // Called last, after the controls and the event subscription exist, so whatever the
            // controller pushes through the view during initialization lands on real controls.
            controller.Initialize();


            
        }
        #endregion
        #region Class Methods


        #endregion

        #region Event Handlers
        /// <summary>
        /// Reacts to both user picks and code that sets InputTypeSelection or
        /// InputTypeSelectionValue, because those setters change the combo box selection.
        /// </summary>
        private void cmbInputTypeSelection_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Clearing first keeps at most one control in the panel. Controls.Clear removes the
            // controls without disposing them, so the kept instances can be added again later.
            pnlAnalogInput.Controls.Clear();
            // Only indexes 1 and 2 add a control; any other index, such as 0 or -1, leaves the
            // panel empty.
            if(cmbInputTypeSelection.SelectedIndex == 1)
            {
                objDigitalInputF.Dock = DockStyle.Fill;
                // 212 matches the panel's designer height, which is enough for the digital input
                // control.
                pnlAnalogInput.Height = 212;
                
                pnlAnalogInput.Controls.Add(objDigitalInputF);
                // The header text is written again on every selection of index 1.
                objDigitalInputF.InputHeaderName = "Digital Input F";
                // Loads values after the control is in place; the controller can write them back
                // through the DigitalInputF view properties.
                controller.LoadAndSetDigitalInputData();
            }
            else if (cmbInputTypeSelection.SelectedIndex == 2)
            {
                objShelterTemperature.Dock = DockStyle.Fill;
                // With the panel at y = 120 and height 500, it reaches 620, past the 569-pixel tab
                // page, so the page's AutoScroll adds a scroll bar to reach the lower part.
                pnlAnalogInput.Height = 500;

                pnlAnalogInput.Controls.Add(objShelterTemperature);
                // Loads the shelter temperature values into the control now added to the panel.
                controller.LoadShelterTemperatureData();
            }
        }

        #endregion


        #region IAnalogInputView Properties
        /// <summary>
        /// Binding the list replaces the combo items; each string's position becomes the index that
        /// the selection handler tests against 1 and 2.
        /// </summary>
        public List<string> SetInputFTypeSelection
        {
            set { cmbInputTypeSelection.DataSource = value; }
        }
        public List<string> SetDigitalInputFSource
        {
            set { objDigitalInputF.SetInputSource = value; }
        }
        public List<string> SetDigitalInputFPolarity
        {
            set { objDigitalInputF.SetPolarity = value; }
        }
        public List<string> SetDigitalInputFAction
        {
            set { objDigitalInputF.SetAction = value; }
        }
        public List<string> SetDigitalInputFActivation
        {
            set { objDigitalInputF.SetActivation = value; }
        }
        public List<string> SetCircuitFaultAction
        {
            set { objShelterTemperature.SetCircuitFaultAction = value; }
        }
        /// <summary>
        /// Setting SelectedIndex to a different value raises SelectedIndexChanged, so assigning 1
        /// or 2 here also swaps the panel and triggers the matching load.
        /// </summary>
        public int InputTypeSelection
        {
            get { return cmbInputTypeSelection.SelectedIndex; }
            set { cmbInputTypeSelection.SelectedIndex = value; }
        }
        /// <summary>
        /// The DigitalInputF properties are direct pass-throughs to objDigitalInputF, so they read
        /// and write the control whether or not it is currently in the panel.
        /// </summary>
        public int DigitalInputFSource
        {
            get { return objDigitalInputF.Source; }
            set { objDigitalInputF.Source = value; }
        }
        public string DigitalInputFName
        {
            get { return objDigitalInputF.InputName; }
            set { objDigitalInputF.InputName = value; }
        }
        public int DigitalInputFPolarity
        {
            get { return objDigitalInputF.Polarity; }
            set { objDigitalInputF.Polarity = value; }
        }
        public int DigitalInputFAction
        {
            get { return objDigitalInputF.Action; }
            set { objDigitalInputF.Action = value; }
        }
        public int DigitalInputFActivation
        {
            get { return objDigitalInputF.Activation; }
            set { objDigitalInputF.Activation = value; }
        }
        public int DigitalInputFActivationDelay
        {
            get { return objDigitalInputF.ActivationDelay; }
            set { objDigitalInputF.ActivationDelay = value; }
        }
        /// <summary>
        /// The shelter temperature properties forward to objShelterTemperature in the same way,
        /// each to the member of the same name except where noted.
        /// </summary>
        public int HighTemperatureThreshold
        {
            get { return objShelterTemperature.HighTemperatureThreshold; }
            set { objShelterTemperature.HighTemperatureThreshold = value; }
        }
        /// <summary>
        /// Backed by HighTemperatureReturnThreshold in the control. The same pairing holds for its
        /// range property below.
        /// </summary>
        public int HighTemperatureReturnThreshold
        {
            get { return objShelterTemperature.HighTemperatureReturnThreshold; }
            set { objShelterTemperature.HighTemperatureReturnThreshold = value; }
        }
        /// <summary>
        /// The view name differs from the control's: this reads and writes
        /// HighTemperatureMonitoringDelay.
        /// </summary>
        public int ShelterTemperatureMonitoringDelay
        {
            get { return objShelterTemperature.HighTemperatureMonitoringDelay; }
            set { objShelterTemperature.HighTemperatureMonitoringDelay = value; }
        }
        public int S2RunDuration
        {
            get { return objShelterTemperature.S2RunDuration; }
            set { objShelterTemperature.S2RunDuration = value; }
        }
        public int CircuitFaultAction
        {
            get { return objShelterTemperature.CircuitFaultAction; }
            set { objShelterTemperature.CircuitFaultAction = value; }
        }
        /// <summary>
        /// ResistancePoint1 to 10 and TemperaturePoint1 to 10 each map one-to-one onto the control
        /// member with the same name and number.
        /// </summary>
        public int ResistancePoint1
        {
            get { return objShelterTemperature.ResistancePoint1; }
            set { objShelterTemperature.ResistancePoint1 = value; }
        }
        public int ResistancePoint2
        {
            get { return objShelterTemperature.ResistancePoint2; }
            set { objShelterTemperature.ResistancePoint2 = value; }
        }
        public int ResistancePoint3
        {
            get { return objShelterTemperature.ResistancePoint3; }
            set { objShelterTemperature.ResistancePoint3 = value; }
        }
        public int ResistancePoint4
        {
            get { return objShelterTemperature.ResistancePoint4; }
            set { objShelterTemperature.ResistancePoint4 = value; }
        }
        public int ResistancePoint5
        {
            get { return objShelterTemperature.ResistancePoint5; }
            set { objShelterTemperature.ResistancePoint5 = value; }
        }
        public int ResistancePoint6
        {
            get { return objShelterTemperature.ResistancePoint6; }
            set { objShelterTemperature.ResistancePoint6 = value; }
        }
        public int ResistancePoint7
        {
            get { return objShelterTemperature.ResistancePoint7; }
            set { objShelterTemperature.ResistancePoint7 = value; }
        }
        public int ResistancePoint8
        {
            get { return objShelterTemperature.ResistancePoint8; }
            set { objShelterTemperature.ResistancePoint8 = value; }
        }
        public int ResistancePoint9
        {
            get { return objShelterTemperature.ResistancePoint9; }
            set { objShelterTemperature.ResistancePoint9 = value; }
        }
        public int ResistancePoint10
        {
            get { return objShelterTemperature.ResistancePoint10; }
            set { objShelterTemperature.ResistancePoint10 = value; }
        }
        public int TemperaturePoint1
        {
            get { return objShelterTemperature.TemperaturePoint1; }
            set { objShelterTemperature.TemperaturePoint1 = value; }
        }
        public int TemperaturePoint2
        {
            get { return objShelterTemperature.TemperaturePoint2; }
            set { objShelterTemperature.TemperaturePoint2 = value; }
        }
        public int TemperaturePoint3
        {
            get { return objShelterTemperature.TemperaturePoint3; }
            set { objShelterTemperature.TemperaturePoint3 = value; }
        }
        public int TemperaturePoint4
        {
            get { return objShelterTemperature.TemperaturePoint4; }
            set { objShelterTemperature.TemperaturePoint4 = value; }
        }
        public int TemperaturePoint5
        {
            get { return objShelterTemperature.TemperaturePoint5; }
            set { objShelterTemperature.TemperaturePoint5 = value; }
        }
        public int TemperaturePoint6
        {
            get { return objShelterTemperature.TemperaturePoint6; }
            set { objShelterTemperature.TemperaturePoint6 = value; }
        }
        public int TemperaturePoint7
        {
            get { return objShelterTemperature.TemperaturePoint7; }
            set { objShelterTemperature.TemperaturePoint7 = value; }
        }
        public int TemperaturePoint8
        {
            get { return objShelterTemperature.TemperaturePoint8; }
            set { objShelterTemperature.TemperaturePoint8 = value; }
        }
        public int TemperaturePoint9
        {
            get { return objShelterTemperature.TemperaturePoint9; }
            set { objShelterTemperature.TemperaturePoint9 = value; }
        }
        public int TemperaturePoint10
        {
            get { return objShelterTemperature.TemperaturePoint10; }
            set { objShelterTemperature.TemperaturePoint10 = value; }
        }
        /// <summary>
        /// The range properties pass decimal arrays between controller and control unchanged; how
        /// the control reads the elements is decided inside the control.
        /// </summary>
        public decimal[] SetRangeFActivationDelay
        {
            get { return objDigitalInputF.RangeActivationDelay; }
            set { objDigitalInputF.RangeActivationDelay = value; }
        }
        public decimal[] SetRangeHighTemperatureThreshold
        {
            get { return objShelterTemperature.RangeHighTemperatureThreshold; }
            set { objShelterTemperature.RangeHighTemperatureThreshold = value; }
        }
        public decimal[] SetRangeHighTemperatureReturnThreshold
        {
            get { return objShelterTemperature.RangeHighTemperatureReturnThreshold; }
            set { objShelterTemperature.RangeHighTemperatureReturnThreshold = value; }
        }
        /// <summary>
        /// Maps to RangeHighTemperatureMonitoringDelay, matching the renamed value property
        /// ShelterTemperatureMonitoringDelay.
        /// </summary>
        public decimal[] SetRangeShelterTemperatureMonitoringDelay
        {
            get { return objShelterTemperature.RangeHighTemperatureMonitoringDelay; }
            set { objShelterTemperature.RangeHighTemperatureMonitoringDelay = value; }
        }
        public decimal[] SetRangeS2RunDuration
        {
            get { return objShelterTemperature.RangeS2RunDuration; }
            set { objShelterTemperature.RangeS2RunDuration = value; }
        }
        /// <summary>
        /// As with the values, each RangeResistancePoint and RangeTemperaturePoint property goes to
        /// the control's range member with the same number.
        /// </summary>
        public decimal[] SetRangeResistancePoint1
        {
            get { return objShelterTemperature.RangeResistancePoint1; }
            set { objShelterTemperature.RangeResistancePoint1 = value; }
        }
        public decimal[] SetRangeResistancePoint2
        {
            get { return objShelterTemperature.RangeResistancePoint2; }
            set { objShelterTemperature.RangeResistancePoint2 = value; }
        }
        public decimal[] SetRangeResistancePoint3
        {
            get { return objShelterTemperature.RangeResistancePoint3; }
            set { objShelterTemperature.RangeResistancePoint3 = value; }
        }
        public decimal[] SetRangeResistancePoint4
        {
            get { return objShelterTemperature.RangeResistancePoint4; }
            set { objShelterTemperature.RangeResistancePoint4 = value; }
        }
        public decimal[] SetRangeResistancePoint5
        {
            get { return objShelterTemperature.RangeResistancePoint5; }
            set { objShelterTemperature.RangeResistancePoint5 = value; }
        }
        public decimal[] SetRangeResistancePoint6
        {
            get { return objShelterTemperature.RangeResistancePoint6; }
            set { objShelterTemperature.RangeResistancePoint6 = value; }
        }
        public decimal[] SetRangeResistancePoint7
        {
            get { return objShelterTemperature.RangeResistancePoint7; }
            set { objShelterTemperature.RangeResistancePoint7 = value; }
        }
        public decimal[] SetRangeResistancePoint8
        {
            get { return objShelterTemperature.RangeResistancePoint8; }
            set { objShelterTemperature.RangeResistancePoint8 = value; }
        }
        public decimal[] SetRangeResistancePoint9
        {
            get { return objShelterTemperature.RangeResistancePoint9; }
            set { objShelterTemperature.RangeResistancePoint9 = value; }
        }
        public decimal[] SetRangeResistancePoint10
        {
            get { return objShelterTemperature.RangeResistancePoint10; }
            set { objShelterTemperature.RangeResistancePoint10 = value; }
        }
        public decimal[] SetRangeTemperaturePoint1
        {
            get { return objShelterTemperature.RangeTemperaturePoint1; }
            set { objShelterTemperature.RangeTemperaturePoint1 = value; }
        }
        public decimal[] SetRangeTemperaturePoint2
        {
            get { return objShelterTemperature.RangeTemperaturePoint2; }
            set { objShelterTemperature.RangeTemperaturePoint2 = value; }
        }
        public decimal[] SetRangeTemperaturePoint3
        {
            get { return objShelterTemperature.RangeTemperaturePoint3; }
            set { objShelterTemperature.RangeTemperaturePoint3 = value; }
        }
        public decimal[] SetRangeTemperaturePoint4
        {
            get { return objShelterTemperature.RangeTemperaturePoint4; }
            set { objShelterTemperature.RangeTemperaturePoint4 = value; }
        }
        public decimal[] SetRangeTemperaturePoint5
        {
            get { return objShelterTemperature.RangeTemperaturePoint5; }
            set { objShelterTemperature.RangeTemperaturePoint5 = value; }
        }
        public decimal[] SetRangeTemperaturePoint6
        {
            get { return objShelterTemperature.RangeTemperaturePoint6; }
            set { objShelterTemperature.RangeTemperaturePoint6 = value; }
        }
        public decimal[] SetRangeTemperaturePoint7
        {
            get { return objShelterTemperature.RangeTemperaturePoint7; }
            set { objShelterTemperature.RangeTemperaturePoint7 = value; }
        }
        public decimal[] SetRangeTemperaturePoint8
        {
            get { return objShelterTemperature.RangeTemperaturePoint8; }
            set { objShelterTemperature.RangeTemperaturePoint8 = value; }
        }
        public decimal[] SetRangeTemperaturePoint9
        {
            get { return objShelterTemperature.RangeTemperaturePoint9; }
            set { objShelterTemperature.RangeTemperaturePoint9 = value; }
        }
        public decimal[] SetRangeTemperaturePoint10
        {
            get { return objShelterTemperature.RangeTemperaturePoint10; }
            set { objShelterTemperature.RangeTemperaturePoint10 = value; }
        }
        #endregion

        /// <summary>
        /// The designer wires this to the form's Leave and to the tab control's Leave, so SaveData
        /// can be raised from either; the subscriber does the actual saving.
        /// </summary>
        private void AnalogInputs_Leave(object sender, EventArgs e)
        {
            // Raises SaveData with this form as sender, so the handler can read current values
            // through the view properties.
            SaveData(this,EventArgs.Empty);
        }
        /// <summary>
        /// Stored here for callers to read or set.
        /// </summary>
        public bool LoadSourceAgain
        {
            get { return loadSourceAgain; }
            set { loadSourceAgain = value; }
        }
        public void SetInputSourceList(object sender, EventArgs e)
        {
            
        }
        /// <summary>
        /// Works with bound values instead of indexes. With a List&lt;string&gt; as DataSource and
        /// no ValueMember, SelectedValue is the selected string itself.
        /// </summary>
        public string InputTypeSelectionValue
        {
            get
            {
                return cmbInputTypeSelection.SelectedValue.ToString();
            }
            set { cmbInputTypeSelection.SelectedValue = value; }
        }

        /// <summary>
        /// ParentForm is known only once this form is hosted, so the MainFormController is built
        /// here rather than in the constructor; the cast expects the host to be a MainForm.
        /// </summary>
        private void AnalogInputs_Load(object sender, EventArgs e)
        {
            mainFormController = new MainFormController((MainForm)this.ParentForm);
        }

        private void lblInputTypeSelection_Click(object sender, EventArgs e)
        {
            // The parameter name is parsed from the clicked label's control name
            // (lblInputTypeSelection). "AnalogInputF" is passed as the section, NAString fills
            // three arguments, and the InputTypeSelection help text comes with its key.
            mainFormController.SetInformation(InformationPanelStrings.ParseParameterName(((Label)sender).Name), "AnalogInputF",
                                            InformationPanelStrings.NAString, InformationPanelStrings.NAString, InformationPanelStrings.NAString,
                                            InformationPanelStrings.InputTypeSelection, "InputTypeSelection", "");
            // Passes the clicked label itself so the main form controller can change its
            // foreground color.
            mainFormController.SetForeColor(sender);
        }
    }
    
}
