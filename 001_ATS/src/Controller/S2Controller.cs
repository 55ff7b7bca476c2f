/*
 * Connects the S2 settings view to the S2 section of the shared static device model
 * MainFormController.at1000Device. The constructor runs Initialize straight away, which fills the
 * switch, action and phase lists, sends the allowed ranges, and then loads each current value into
 * the view. The view's SaveData event runs SaveData, which replaces each S2 setting with a new
 * PropertyModel built from the view. The four frequency thresholds are converted between stored
 * integers and displayed decimals through each property's PropertyScale. Voltage thresholds,
 * loading voltage and frequency, and the detection and action settings are copied unchanged.
 */
using System;
using System.Linq;
using ATS.Model;
using ATS.View;

namespace ATS.Controller
{
    public class S2Controller
    {
        IS2View view;

        public S2Controller(IS2View view)
        {
            this.view = view;
            // The view is filled before SaveData is subscribed, so no save can run while the view
            // is still empty.
            Initialize();

            this.view.SaveData += new EventHandler<EventArgs>(SaveData);
        }

        void Initialize()
        {
            // The choice lists go in first, so the selections set later have items to match.
            LoadMasterData();

            // Ten ranges are sent before any values, including ranges for loading voltage and
            // loading frequency, so the controls have their limits first.
            view.SetRangeLoadingVoltage = MainFormController.at1000Device.S2.RangeLoadingVoltage.SetRange;
            view.SetRangeLoadingFrequency = MainFormController.at1000Device.S2.RangeLoadingFrequency.SetRange;
            view.SetRangeUnderVoltageTripThreshold = MainFormController.at1000Device.S2.RangeUnderVoltageTripThreshold.SetRange;
            view.SetRangeUnderVoltageWarningThreshold = MainFormController.at1000Device.S2.RangeUnderVoltageWarningThreshold.SetRange;
            view.SetRangeOverVoltageTripThreshold = MainFormController.at1000Device.S2.RangeOverVoltageTripThreshold.SetRange;
            view.SetRangeOverVoltageWarningThreshold = MainFormController.at1000Device.S2.RangeOverVoltageWarningThreshold.SetRange;
            view.SetRangeUnderFrequencyTripThreshold = MainFormController.at1000Device.S2.RangeUnderFrequencyTripThreshold.SetRange;
            view.SetRangeUnderFrequencyWarningThreshold = MainFormController.at1000Device.S2.RangeUnderFrequencyWarningThreshold.SetRange;
            view.SetRangeOverFrequencyTripThreshold = MainFormController.at1000Device.S2.RangeOverFrequencyTripThreshold.SetRange;
            view.SetRangeOverFrequencyWarningThreshold = MainFormController.at1000Device.S2.RangeOverFrequencyWarningThreshold.SetRange;

            // From here on, values are copied from the model into the view, and each threshold
            // sits beside its detection switch.
            view.S2ACSystem = MainFormController.at1000Device.S2.S2ACSystem.PropertyValue;
            view.ImmediateDropout = MainFormController.at1000Device.S2.ImmediateDropout.PropertyValue;
            view.LoadingVoltage = MainFormController.at1000Device.S2.LoadingVoltage.PropertyValue;
            // Loading frequency is copied as stored and is not divided by a scale, unlike the
            // frequency thresholds.
            view.LoadingFrequency = MainFormController.at1000Device.S2.LoadingFrequency.PropertyValue;
            view.OverFrequencyTripDetection = MainFormController.at1000Device.S2.OverFrequencyTripDetection.PropertyValue;
            // Divided by the scale for display; for example, a stored 612 with a scale of 10 shows
            // as 61.2. A zero scale would make the decimal division throw.
            view.OverFrequencyTripThreshold = Convert.ToDecimal(MainFormController.at1000Device.S2.OverFrequencyTripThreshold.PropertyValue) / MainFormController.at1000Device.S2.OverFrequencyTripThreshold.PropertyScale;
            view.OverFrequencyWarningDetection = MainFormController.at1000Device.S2.OverFrequencyWarningDetection.PropertyValue;
            view.OverFrequencyWarningThreshold = Convert.ToDecimal(MainFormController.at1000Device.S2.OverFrequencyWarningThreshold.PropertyValue) / MainFormController.at1000Device.S2.OverFrequencyWarningThreshold.PropertyScale; 
            view.PhaseReversalAction = MainFormController.at1000Device.S2.PhaseReversalAction.PropertyValue;
            view.ContactorFailAction = MainFormController.at1000Device.S2.ContactorFailAction.PropertyValue;
            view.PhaseReversalDetection = MainFormController.at1000Device.S2.PhaseReversalDetection.PropertyValue;
            view.OverVoltageTripDetection = MainFormController.at1000Device.S2.OverVoltageTripDetection.PropertyValue;
            // Voltage thresholds are shown exactly as stored.
            view.OverVoltageTripThreshold = MainFormController.at1000Device.S2.OverVoltageTripThreshold.PropertyValue;
            view.OverVoltageWarningDetection = MainFormController.at1000Device.S2.OverVoltageWarningDetection.PropertyValue;
            view.OverVoltageWarningThreshold = MainFormController.at1000Device.S2.OverVoltageWarningThreshold.PropertyValue;

            view.UnderFrequencyTripDetection = MainFormController.at1000Device.S2.UnderFrequencyTripDetection.PropertyValue;
            view.UnderFrequencyTripThreshold = Convert.ToDecimal(MainFormController.at1000Device.S2.UnderFrequencyTripThreshold.PropertyValue) / MainFormController.at1000Device.S2.UnderFrequencyTripThreshold.PropertyScale; 
            view.UnderFrequencyWarningDetection = MainFormController.at1000Device.S2.UnderFrequencyWarningDetection.PropertyValue;
            view.UnderFrequencyWarningThreshold = Convert.ToDecimal(MainFormController.at1000Device.S2.UnderFrequencyWarningThreshold.PropertyValue) / MainFormController.at1000Device.S2.UnderFrequencyWarningThreshold.PropertyScale; 
            view.UnderVoltageTripDetection = MainFormController.at1000Device.S2.UnderVoltageTripDetection.PropertyValue;
            view.UnderVoltageTripThreshold = MainFormController.at1000Device.S2.UnderVoltageTripThreshold.PropertyValue;
            view.UnderVoltageWarningDetection = MainFormController.at1000Device.S2.UnderVoltageWarningDetection.PropertyValue;
            view.UnderVoltageWarningThreshold = MainFormController.at1000Device.S2.UnderVoltageWarningThreshold.PropertyValue;
 }

        /// <summary>
        /// Each control gets its own list copy, because ToList runs for every setter. The Switch
        /// list feeds the on/off settings, Actions feeds the two action choices, and NumberOfPhase
        /// feeds the AC system choice.
        /// </summary>
        void LoadMasterData()
        {
            view.SetUnderVoltageTripDetection = Classes.MasterData.Switch.ToList<string>();
            view.SetUnderVoltageWarningDetection = Classes.MasterData.Switch.ToList<string>();
            view.SetOverVoltageTripDetection = Classes.MasterData.Switch.ToList<string>();
            view.SetOverVoltageWarningDetection = Classes.MasterData.Switch.ToList<string>();
            view.SetUnderFrequencyTripDetection = Classes.MasterData.Switch.ToList<string>();
            view.SetUnderFrequencyWarningDetection = Classes.MasterData.Switch.ToList<string>();
            view.SetOverFrequencyTripDetection = Classes.MasterData.Switch.ToList<string>();
            view.SetOverFrequencyWarningDetection = Classes.MasterData.Switch.ToList<string>();
            view.SetImmediateDropout = Classes.MasterData.Switch.ToList<string>();
            view.SetPhaseReversalAction = Classes.MasterData.Actions.ToList<string>();
            view.SetPhaseReversalDetection = Classes.MasterData.Switch.ToList<string>();
            view.SetS2ACSystem = Classes.MasterData.NumberOfPhase.ToList<string>();
            view.SetContactorFailAction = Classes.MasterData.Actions.ToList<string>();

        }

        /// <summary>
        /// Writes the view back into the shared S2 model. The range objects loaded in Initialize
        /// are not changed here.
        /// </summary>
        public void SaveData(object sender, EventArgs e)
        {
            // Plain settings are wrapped with the view value unchanged.
            MainFormController.at1000Device.S2.S2ACSystem = new PropertyModel("", "", "", "", view.S2ACSystem);
            MainFormController.at1000Device.S2.ImmediateDropout = new PropertyModel("", "", "", "", view.ImmediateDropout);
            MainFormController.at1000Device.S2.LoadingVoltage = new PropertyModel("", "", "", "", view.LoadingVoltage);
            MainFormController.at1000Device.S2.LoadingFrequency = new PropertyModel("", "", "", "", view.LoadingFrequency);
            MainFormController.at1000Device.S2.PhaseReversalDetection = new PropertyModel("", "", "", "", view.PhaseReversalDetection);
            MainFormController.at1000Device.S2.PhaseReversalAction = new PropertyModel("", "", "", "", view.PhaseReversalAction);
            MainFormController.at1000Device.S2.ContactorFailAction = new PropertyModel("", "", "", "", view.ContactorFailAction);

            MainFormController.at1000Device.S2.OverFrequencyTripDetection = new PropertyModel("", "", "", "", view.OverFrequencyTripDetection);
            // Multiplies back to stored units using the scale of the object being replaced, then
            // rounds with Convert.ToInt32, which sends halves to the even integer. With a scale of
            // 10, 61.25 becomes 612.5 and then 612. A value too large for int throws an
            // OverflowException.
            MainFormController.at1000Device.S2.OverFrequencyTripThreshold = new PropertyModel("", "", "", "", Convert.ToInt32(view.OverFrequencyTripThreshold * MainFormController.at1000Device.S2.OverFrequencyTripThreshold.PropertyScale), "", false, 10); 
            MainFormController.at1000Device.S2.OverFrequencyWarningDetection = new PropertyModel("", "", "", "", view.OverFrequencyWarningDetection);
            MainFormController.at1000Device.S2.OverFrequencyWarningThreshold = new PropertyModel("", "", "", "", Convert.ToInt32(view.OverFrequencyWarningThreshold * MainFormController.at1000Device.S2.OverFrequencyWarningThreshold.PropertyScale), "", false, 10); 
            MainFormController.at1000Device.S2.OverVoltageTripDetection = new PropertyModel("", "", "", "", view.OverVoltageTripDetection);
            // Voltage thresholds are stored exactly as entered, matching the unscaled read in
            // Initialize.
            MainFormController.at1000Device.S2.OverVoltageTripThreshold = new PropertyModel("", "", "", "", view.OverVoltageTripThreshold);
            MainFormController.at1000Device.S2.OverVoltageWarningDetection = new PropertyModel("", "", "", "", view.OverVoltageWarningDetection);
            MainFormController.at1000Device.S2.OverVoltageWarningThreshold = new PropertyModel("", "", "", "", view.OverVoltageWarningThreshold);

            MainFormController.at1000Device.S2.UnderFrequencyTripDetection = new PropertyModel("", "", "", "", view.UnderFrequencyTripDetection);
            // The under-frequency thresholds follow the same scale-and-round rule as the
            // over-frequency ones above, so both directions use the same units.
            MainFormController.at1000Device.S2.UnderFrequencyTripThreshold = new PropertyModel("", "", "", "", Convert.ToInt32(view.UnderFrequencyTripThreshold * MainFormController.at1000Device.S2.UnderFrequencyTripThreshold.PropertyScale), "", false, 10); 
            MainFormController.at1000Device.S2.UnderFrequencyWarningDetection = new PropertyModel("", "", "", "", view.UnderFrequencyWarningDetection);
            MainFormController.at1000Device.S2.UnderFrequencyWarningThreshold = new PropertyModel("", "", "", "", Convert.ToInt32(view.UnderFrequencyWarningThreshold * MainFormController.at1000Device.S2.UnderFrequencyWarningThreshold.PropertyScale), "", false, 10); 
            MainFormController.at1000Device.S2.UnderVoltageTripDetection = new PropertyModel("", "", "", "", view.UnderVoltageTripDetection);
            MainFormController.at1000Device.S2.UnderVoltageTripThreshold = new PropertyModel("", "", "", "", view.UnderVoltageTripThreshold);
            MainFormController.at1000Device.S2.UnderVoltageWarningDetection = new PropertyModel("", "", "", "", view.UnderVoltageWarningDetection);
            MainFormController.at1000Device.S2.UnderVoltageWarningThreshold = new PropertyModel("", "", "", "", view.UnderVoltageWarningThreshold);

        }
    }
}
