/*
 * Connects the S1 settings view to the S1 section of the shared static device model
 * MainFormController.at1000Device. Construction alone fills the view: the constructor runs
 * Initialize, which loads the switch and phase lists, pushes the allowed ranges and then the
 * current values. SaveData, run by the view's SaveData event, writes every S1 setting back as a
 * new PropertyModel. Frequency values are divided by each property's PropertyScale for display and
 * multiplied back on save, while voltages pass through unchanged.
 */
using System;
using System.Linq;
using ATS.Model;
using ATS.View;

namespace ATS.Controller
{
    public class S1Controller
    {
        IS1View view;

        public S1Controller(IS1View view)
        {
            this.view = view;
            // Initialize runs before the event is subscribed, so the view is already populated
            // before any save can reach this controller.
            Initialize();

            this.view.SaveData += new EventHandler<EventArgs>(SaveData);
        }

        void Initialize()
        {
            // The lists are loaded before the values, so the assigned values have choices to
            // match.
            LoadMasterData();

            // Battery monitoring is read from the Module section rather than S1, and SaveData does
            // not write it back.
            view.IsBatteryMonitoringEnabled = MainFormController.at1000Device.Module.BatteryMonitoring.PropertyValue;

            // The ranges are sent before the values, so the view has its limits before the values
            // are placed.
            view.SetRangeUnderVoltageTrip = MainFormController.at1000Device.S1.RangeUnderVoltageTrip.SetRange;
            view.SetRangeUnderVoltageReturn = MainFormController.at1000Device.S1.RangeUnderVoltageReturn.SetRange;
            view.SetRangeOverVoltageTrip = MainFormController.at1000Device.S1.RangeOverVoltageTrip.SetRange;
            view.SetRangeOverVoltageReturn = MainFormController.at1000Device.S1.RangeOverVoltageReturn.SetRange;
            view.SetRangeUnderFrequencyTrip = MainFormController.at1000Device.S1.RangeUnderFrequencyTrip.SetRange;
            view.SetRangeUnderFrequencyReturn = MainFormController.at1000Device.S1.RangeUnderFrequencyReturn.SetRange;
            view.SetRangeOverFrequencyTrip = MainFormController.at1000Device.S1.RangeOverFrequencyTrip.SetRange;
            view.SetRangeOverFrequencyReturn = MainFormController.at1000Device.S1.RangeOverFrequencyReturn.SetRange;

            view.S1ACSystem = MainFormController.at1000Device.S1.S1ACSystem.PropertyValue;
            view.ImmediateDropout = MainFormController.at1000Device.S1.ImmediateDropout.PropertyValue;

            view.OverFrequencyDetection = MainFormController.at1000Device.S1.OverFrequencyDetection.PropertyValue;
            // The stored value is an integer in scaled units; with a scale of 10, a stored 505
            // appears as 50.5. Decimal division throws if the scale is zero.
            view.OverFrequencyReturn = Convert.ToDecimal(MainFormController.at1000Device.S1.OverFrequencyReturn.PropertyValue) / MainFormController.at1000Device.S1.OverFrequencyReturn.PropertyScale;
            view.OverFrequencyTrip = Convert.ToDecimal(MainFormController.at1000Device.S1.OverFrequencyTrip.PropertyValue) / MainFormController.at1000Device.S1.OverFrequencyTrip.PropertyScale;
            view.OverVoltageDetection = MainFormController.at1000Device.S1.OverVoltageDetection.PropertyValue;
            // Voltage values are passed as stored, with no scaling.
            view.OverVoltageReturn = MainFormController.at1000Device.S1.OverVoltageReturn.PropertyValue;
            view.OverVoltageTrip = MainFormController.at1000Device.S1.OverVoltageTrip.PropertyValue;
            view.PhaseReversalDetection = MainFormController.at1000Device.S1.PhaseReversalDetection.PropertyValue;
            view.PartialHealthyMonitoring = MainFormController.at1000Device.S1.PartialHealthyMonitoring.PropertyValue;

            view.UnderFrequencyDetection = MainFormController.at1000Device.S1.UnderFrequencyDetection.PropertyValue;
            view.UnderFrequencyReturn = Convert.ToDecimal(MainFormController.at1000Device.S1.UnderFrequencyReturn.PropertyValue) / MainFormController.at1000Device.S1.UnderFrequencyReturn.PropertyScale; 
            view.UnderFrequencyTrip = Convert.ToDecimal(MainFormController.at1000Device.S1.UnderFrequencyTrip.PropertyValue) / MainFormController.at1000Device.S1.UnderFrequencyTrip.PropertyScale; 
            view.UnderVoltageDetection = MainFormController.at1000Device.S1.UnderVoltageDetection.PropertyValue;
            view.UnderVoltageReturn = MainFormController.at1000Device.S1.UnderVoltageReturn.PropertyValue;
            view.UnderVoltageTrip = MainFormController.at1000Device.S1.UnderVoltageTrip.PropertyValue;
        }

        void LoadMasterData()
        {
            view.SetUnderVoltageDetection = Classes.MasterData.Switch.ToList<string>();
            view.SetOverVoltageDetection = Classes.MasterData.Switch.ToList<string>();
            view.SetUnderFrequencyDetection = Classes.MasterData.Switch.ToList<string>();
            view.SetOverFrequencyDetection = Classes.MasterData.Switch.ToList<string>();
            view.SetPhaseReversalDetection = Classes.MasterData.Switch.ToList<string>();
            view.SetPartialHealthyMonitoring = Classes.MasterData.Switch.ToList<string>();
            view.SetS1ACSystem = Classes.MasterData.NumberOfPhase.ToList<string>();
            view.SetImmediateDropout = Classes.MasterData.Switch.ToList<string>();
        }

        /// <summary>
        /// Only S1 fields are replaced; the range objects and the battery flag loaded in Initialize
        /// are left untouched.
        /// </summary>
        public void SaveData(object sender, EventArgs e)
        {
            // Non-frequency settings take the view value as it is.
            MainFormController.at1000Device.S1.S1ACSystem = new PropertyModel("", "", "", "", view.S1ACSystem);
            MainFormController.at1000Device.S1.ImmediateDropout = new PropertyModel("", "", "", "", view.ImmediateDropout);

            MainFormController.at1000Device.S1.PhaseReversalDetection = new PropertyModel("", "", "", "", view.PhaseReversalDetection);
            MainFormController.at1000Device.S1.PartialHealthyMonitoring = new PropertyModel("", "", "", "", view.PartialHealthyMonitoring);

            MainFormController.at1000Device.S1.UnderVoltageDetection = new PropertyModel("", "", "", "", view.UnderVoltageDetection);
            MainFormController.at1000Device.S1.UnderVoltageReturn = new PropertyModel("", "", "", "", view.UnderVoltageReturn);
            MainFormController.at1000Device.S1.UnderVoltageTrip = new PropertyModel("", "", "", "", view.UnderVoltageTrip);

            MainFormController.at1000Device.S1.OverVoltageDetection = new PropertyModel("", "", "", "", view.OverVoltageDetection);
            MainFormController.at1000Device.S1.OverVoltageReturn = new PropertyModel("", "", "", "", view.OverVoltageReturn);
            MainFormController.at1000Device.S1.OverVoltageTrip = new PropertyModel("", "", "", "", view.OverVoltageTrip);

            MainFormController.at1000Device.S1.UnderFrequencyDetection = new PropertyModel("", "", "", "", view.UnderFrequencyDetection);
            // Reverses the display scaling: the scale is read from the object that this assignment
            // replaces. With a scale of 10, 50.5 becomes 505, and Convert.ToInt32 rounds halves to
            // even, so 50.45 gives 504. Results outside the int range throw an OverflowException.
            MainFormController.at1000Device.S1.UnderFrequencyReturn = new PropertyModel("", "", "", "", Convert.ToInt32(view.UnderFrequencyReturn * MainFormController.at1000Device.S1.UnderFrequencyReturn.PropertyScale), "", false, 10); 
            MainFormController.at1000Device.S1.UnderFrequencyTrip = new PropertyModel("", "", "", "", Convert.ToInt32(view.UnderFrequencyTrip * MainFormController.at1000Device.S1.UnderFrequencyTrip.PropertyScale), "", false, 10); 

            MainFormController.at1000Device.S1.OverFrequencyDetection = new PropertyModel("", "", "", "", view.OverFrequencyDetection);
            MainFormController.at1000Device.S1.OverFrequencyReturn = new PropertyModel("", "", "", "", Convert.ToInt32(view.OverFrequencyReturn * MainFormController.at1000Device.S1.OverFrequencyReturn.PropertyScale), "", false, 10);
            MainFormController.at1000Device.S1.OverFrequencyTrip = new PropertyModel("", "", "", "", Convert.ToInt32(view.OverFrequencyTrip * MainFormController.at1000Device.S1.OverFrequencyTrip.PropertyScale), "", false, 10);
        }
    }
}
