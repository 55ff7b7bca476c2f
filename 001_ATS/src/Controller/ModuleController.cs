/*
 * Connects a module-settings view to the shared device model held in
 * MainFormController.at1000Device. On construction, the view gets its option lists, its allowed
 * ranges and the current module values, in that order, and only then is SaveData subscribed to the
 * view's SaveData event. Each save replaces every Module property with a freshly built
 * PropertyModel holding the view's value. LowBatteryThreshold is the one value converted both
 * ways: divided by its PropertyScale on load, then multiplied back and rounded to an integer on
 * save. ChangeRelatedData separately overwrites settings in other device sections with fixed
 * defaults, choosing which sections by its integer argument.
 */
using System;
using System.Linq;
using System.Windows.Forms;
using ATS.View;
using ATS.Model;
using ATS.Classes;
using System.Management;

namespace ATS.Controller
{
    /// <summary>
    /// Holds no device state of its own, only the view reference; every read and write goes through
    /// the static MainFormController.at1000Device, so other controllers see the same objects this
    /// one changes.
    /// </summary>
    public class ModuleController
    {
        /// <summary>
        /// The view must be stored before Initialize runs, because Initialize and LoadMasterData
        /// reach the view only through the field. A null view fails with a NullReferenceException
        /// on the first assignment in LoadMasterData, before the event subscription is reached.
        /// </summary>
        public ModuleController(IModuleView view)
        {
            this.view = view;
            Initialize();
            // Subscribing after Initialize means SaveData never runs during the initial fill. The
            // handler is not removed here, so the view keeps this controller reachable for as long
            // as the view's event holds it, and each raise of SaveData copies the whole form back
            // again.
            view.SaveData += new EventHandler<EventArgs>(SaveData);
        }

        /// <summary>
        /// Set once in the constructor and never reassigned; it is the only channel between this
        /// controller and the form.
        /// </summary>
        IModuleView view;

        /// <summary>
        /// Runs in three phases: option lists (via LoadMasterData), then ranges, then values.
        /// Because the lists come first, PowerOnMode, TestModeConfig and the other list-backed
        /// values are assigned only after their option lists are already in the view.
        /// </summary>
        private void Initialize()
        {
            LoadMasterData();
            // Each range setter receives the SetRange member of the matching Range object on
            // Module, so the limits the view enforces come from the device model rather than being
            // fixed here; only Contrast, SlaveId, LowBatteryThreshold, LowBatteryMonitoringDelay
            // and S2RunDuration get ranges.
            view.SetRangeContrast = MainFormController.at1000Device.Module.RangeContrast.SetRange;
            view.SetRangeSlaveId = MainFormController.at1000Device.Module.RangeSlaveId.SetRange;
            view.SetRangeLowBatteryThreshold = MainFormController.at1000Device.Module.RangeLowBatteryThreshold.SetRange;
            view.SetRangeLowBatteryMonitoringDelay = MainFormController.at1000Device.Module.RangeLowBatteryMonitoringDelay.SetRange;
            view.SetRangeS2RunDuration = MainFormController.at1000Device.Module.RangeS2RunDuration.SetRange;
            // ProfileName is the only value read from PropertyDisplayValue; every other value is
            // read from PropertyValue. SaveData mirrors this by writing the name as text and the
            // others as numbers.
            view.ProfileName = MainFormController.at1000Device.Module.ProfileName.PropertyDisplayValue;
            view.PowerOnMode = MainFormController.at1000Device.Module.PowerOnMode.PropertyValue;
            view.TestModeConfig = MainFormController.at1000Device.Module.TestModeConfig.PropertyValue;
            view.PowerOnLampTest = MainFormController.at1000Device.Module.PowerOnLampTest.PropertyValue;
            // Contrast is passed through unscaled here, even though SaveData builds it with 10 as
            // the last constructor argument; only LowBatteryThreshold is divided on the way in.
            view.Contrast = MainFormController.at1000Device.Module.Contrast.PropertyValue;
            view.PowerSaveMode = MainFormController.at1000Device.Module.PowerSaveMode.PropertyValue;
            view.CommunicationMode = MainFormController.at1000Device.Module.CommunicationMode.PropertyValue;
            view.SlaveId = MainFormController.at1000Device.Module.SlaveId.PropertyValue;
            view.BaudRate = MainFormController.at1000Device.Module.BaudRate.PropertyValue;
            view.ParityBit = MainFormController.at1000Device.Module.ParityBit.PropertyValue;
            view.BatteryMonitoring = MainFormController.at1000Device.Module.BatteryMonitoring.PropertyValue;
            // The stored integer becomes a decimal and is divided by PropertyScale; for example, a
            // PropertyValue of 115 with a PropertyScale of 10 shows as 11.5. A PropertyScale of
            // zero makes the decimal division throw DivideByZeroException, and the exception stops
            // the rest of Initialize.
            view.LowBatteryThreshold = Convert.ToDecimal(MainFormController.at1000Device.Module.LowBatteryThreshold.PropertyValue) / MainFormController.at1000Device.Module.LowBatteryThreshold.PropertyScale;
            view.LowBatteryMonitoringDelay = MainFormController.at1000Device.Module.LowBatteryMonitoringDelay.PropertyValue;
            view.S2RunDuration = MainFormController.at1000Device.Module.S2RunDuration.PropertyValue;
        }

        /// <summary>
        /// Each call to ToList builds a new list, so the three controls fed from MasterData.Switch
        /// each get a separate list instance, and changing one view list leaves the other two
        /// alone.
        /// </summary>
        private void LoadMasterData()
        {
            view.SetBatteryMonitoring = MasterData.Switch.ToList<string>();
            view.SetPowerOnMode = MasterData.PowerOnMode.ToList<string>();
            view.SetTestModeConfig = MasterData.TestMode.ToList<string>();
            view.SetPowerOnLampTest = MasterData.Switch.ToList<string>();
            view.SetPowerSaveMode = MasterData.Switch.ToList<string>();
            view.SetCommunicationMode = MasterData.CommunicationMode.ToList<string>();
            view.SetBaudRate = MasterData.BaudRate.ToList<string>();
            view.SetParityBit = MasterData.ParityBit.ToList<string>();
        }

        /// <summary>
        /// Runs for every SaveData event the view raises. It does not update the existing models in
        /// place; it builds a new PropertyModel for each of the fourteen Module properties, so any
        /// code still holding a reference to an old object keeps seeing the old value. Only the
        /// view value and the trailing arguments vary; the four leading strings are always empty.
        /// </summary>
        public void SaveData(object sender, EventArgs e)
        {
            // Unlike the other entries, the name goes into the sixth argument as text, with 0 as
            // the number and true as the boolean; the rest put the view value in the fifth
            // argument, an empty sixth string and false.
            MainFormController.at1000Device.Module.ProfileName = new PropertyModel("", "", "", "", 0, view.ProfileName, true, 1);
            MainFormController.at1000Device.Module.PowerOnMode = new PropertyModel("", "", "", "", view.PowerOnMode, "", false, 1);
            MainFormController.at1000Device.Module.TestModeConfig = new PropertyModel("", "", "", "", view.TestModeConfig, "", false, 1);
            MainFormController.at1000Device.Module.PowerOnLampTest = new PropertyModel("", "", "", "", view.PowerOnLampTest, "", false, 1);
            // Contrast and LowBatteryThreshold are the only two built with 10 as the last
            // argument; all the others use 1.
            MainFormController.at1000Device.Module.Contrast = new PropertyModel("", "", "", "", view.Contrast, "", false, 10);
            MainFormController.at1000Device.Module.PowerSaveMode = new PropertyModel("", "", "", "", view.PowerSaveMode, "", false, 1);
            MainFormController.at1000Device.Module.CommunicationMode = new PropertyModel("", "", "", "", view.CommunicationMode, "", false, 1);
            MainFormController.at1000Device.Module.SlaveId = new PropertyModel("", "", "", "", view.SlaveId, "", false, 1);
            MainFormController.at1000Device.Module.BaudRate = new PropertyModel("", "", "", "", view.BaudRate, "", false, 1);
            MainFormController.at1000Device.Module.ParityBit = new PropertyModel("", "", "", "", view.ParityBit, "", false, 1);
            MainFormController.at1000Device.Module.BatteryMonitoring = new PropertyModel("", "", "", "", view.BatteryMonitoring, "", false, 1);
            // The right-hand side reads PropertyScale from the existing LowBatteryThreshold object
            // before the setter replaces it, so the conversion uses the old model's scale. For
            // example, 11.5 with a scale of 10 stores 115. Convert.ToInt32 on a decimal rounds
            // midpoints to even, so 11.55 becomes 115.5 and then 116, while 11.45 becomes 114.5
            // and then 114. A product outside the Int32 range throws OverflowException and leaves
            // the remaining two properties unsaved.
            MainFormController.at1000Device.Module.LowBatteryThreshold = new PropertyModel("", "", "", "", Convert.ToInt32(view.LowBatteryThreshold * MainFormController.at1000Device.Module.LowBatteryThreshold.PropertyScale), "", false, 10);
            MainFormController.at1000Device.Module.LowBatteryMonitoringDelay = new PropertyModel("", "", "", "", view.LowBatteryMonitoringDelay, "", false, 1);
            // S2RunDuration is written last; if any earlier constructor or conversion throws, the
            // properties before it have already been replaced and those after it have not.
            MainFormController.at1000Device.Module.S2RunDuration = new PropertyModel("", "", "", "", view.S2RunDuration, "", false, 1);
        }
        /// <summary>
        /// Only an argument of exactly 0 takes the first branch. Any other integer, including
        /// negative ones, resets all sixteen auto exercise events. No Module value is touched in
        /// either branch.
        /// </summary>
        public void ChangeRelatedData(int isEnabled)
        {
            // With 0, just two settings in other sections are zeroed: S1's
            // PartialHealthyMonitoring and AnalogInputF's InputTypeSelection. Nothing in the auto
            // exercise events changes on this path.
            if (isEnabled == 0)
            {
                // These two reset models use empty strings for all four leading arguments, unlike
                // the event resets below, which put a label in the second argument.
                MainFormController.at1000Device.S1.PartialHealthyMonitoring = new PropertyModel("", "", "", "", 0, "", false, 1);
                MainFormController.at1000Device.AnalogInputF.InputTypeSelection = new PropertyModel("", "", "", "", 0, "", false, 1);
            }
            else
            {
                // Each event gets the same six properties. AutoExercise, EventOccurance, EventDay
                // and LoadTransfer are set to 0, StartTime to 1200 and Duration to 1010, each with
                // false and a last argument of 1.
                MainFormController.at1000Device.AutoExerciseEvent1.AutoExercise = new PropertyModel("", "Auto Exercise Event 1", "", "", 0, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent1.EventOccurance = new PropertyModel("", "Auto Exercise Event 1", "", "", 0, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent1.EventDay = new PropertyModel("", "Auto Exercise Event 1", "", "", 0, "", false, 1);
                // StartTime and Duration are the only two of the six with a nonzero default, and
                // the same pair, 1200 and 1010, is used in every event block below.
                MainFormController.at1000Device.AutoExerciseEvent1.StartTime = new PropertyModel("", "Auto Exercise Event 1", "", "", 1200, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent1.Duration = new PropertyModel("", "Auto Exercise Event 1", "", "", 1010, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent1.LoadTransfer = new PropertyModel("", "Auto Exercise Event 1", "", "", 0, "", false, 1);

                // Event 2 repeats event 1's values exactly; only the label string in the second
                // argument changes, so the label is the only thing here that tells one event's
                // models from another's.
                MainFormController.at1000Device.AutoExerciseEvent2.AutoExercise = new PropertyModel("", "Auto Exercise Event 2", "", "", 0, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent2.EventOccurance = new PropertyModel("", "Auto Exercise Event 2", "", "", 0, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent2.EventDay = new PropertyModel("", "Auto Exercise Event 2", "", "", 0, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent2.StartTime = new PropertyModel("", "Auto Exercise Event 2", "", "", 1200, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent2.Duration = new PropertyModel("", "Auto Exercise Event 2", "", "", 1010, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent2.LoadTransfer = new PropertyModel("", "Auto Exercise Event 2", "", "", 0, "", false, 1);

                MainFormController.at1000Device.AutoExerciseEvent3.AutoExercise = new PropertyModel("", "Auto Exercise Event 3", "", "", 0, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent3.EventOccurance = new PropertyModel("", "Auto Exercise Event 3", "", "", 0, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent3.EventDay = new PropertyModel("", "Auto Exercise Event 3", "", "", 0, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent3.StartTime = new PropertyModel("", "Auto Exercise Event 3", "", "", 1200, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent3.Duration = new PropertyModel("", "Auto Exercise Event 3", "", "", 1010, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent3.LoadTransfer = new PropertyModel("", "Auto Exercise Event 3", "", "", 0, "", false, 1);

                // Blocks for events 4 through 15 follow the same layout. Changing a default value
                // means changing it in all sixteen blocks, or the events will reset to different
                // values.
                MainFormController.at1000Device.AutoExerciseEvent4.AutoExercise = new PropertyModel("", "Auto Exercise Event 4", "", "", 0, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent4.EventOccurance = new PropertyModel("", "Auto Exercise Event 4", "", "", 0, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent4.EventDay = new PropertyModel("", "Auto Exercise Event 4", "", "", 0, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent4.StartTime = new PropertyModel("", "Auto Exercise Event 4", "", "", 1200, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent4.Duration = new PropertyModel("", "Auto Exercise Event 4", "", "", 1010, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent4.LoadTransfer = new PropertyModel("", "Auto Exercise Event 4", "", "", 0, "", false, 1);

                MainFormController.at1000Device.AutoExerciseEvent5.AutoExercise = new PropertyModel("", "Auto Exercise Event 5", "", "", 0, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent5.EventOccurance = new PropertyModel("", "Auto Exercise Event 5", "", "", 0, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent5.EventDay = new PropertyModel("", "Auto Exercise Event 5", "", "", 0, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent5.StartTime = new PropertyModel("", "Auto Exercise Event 5", "", "", 1200, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent5.Duration = new PropertyModel("", "Auto Exercise Event 5", "", "", 1010, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent5.LoadTransfer = new PropertyModel("", "Auto Exercise Event 5", "", "", 0, "", false, 1);

                MainFormController.at1000Device.AutoExerciseEvent6.AutoExercise = new PropertyModel("", "Auto Exercise Event 6", "", "", 0, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent6.EventOccurance = new PropertyModel("", "Auto Exercise Event 6", "", "", 0, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent6.EventDay = new PropertyModel("", "Auto Exercise Event 6", "", "", 0, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent6.StartTime = new PropertyModel("", "Auto Exercise Event 6", "", "", 1200, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent6.Duration = new PropertyModel("", "Auto Exercise Event 6", "", "", 1010, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent6.LoadTransfer = new PropertyModel("", "Auto Exercise Event 6", "", "", 0, "", false, 1);

                MainFormController.at1000Device.AutoExerciseEvent7.AutoExercise = new PropertyModel("", "Auto Exercise Event 7", "", "", 0, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent7.EventOccurance = new PropertyModel("", "Auto Exercise Event 7", "", "", 0, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent7.EventDay = new PropertyModel("", "Auto Exercise Event 7", "", "", 0, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent7.StartTime = new PropertyModel("", "Auto Exercise Event 7", "", "", 1200, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent7.Duration = new PropertyModel("", "Auto Exercise Event 7", "", "", 1010, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent7.LoadTransfer = new PropertyModel("", "Auto Exercise Event 7", "", "", 0, "", false, 1);

                MainFormController.at1000Device.AutoExerciseEvent8.AutoExercise = new PropertyModel("", "Auto Exercise Event 8", "", "", 0, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent8.EventOccurance = new PropertyModel("", "Auto Exercise Event 8", "", "", 0, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent8.EventDay = new PropertyModel("", "Auto Exercise Event 8", "", "", 0, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent8.StartTime = new PropertyModel("", "Auto Exercise Event 8", "", "", 1200, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent8.Duration = new PropertyModel("", "Auto Exercise Event 8", "", "", 1010, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent8.LoadTransfer = new PropertyModel("", "Auto Exercise Event 8", "", "", 0, "", false, 1);

                MainFormController.at1000Device.AutoExerciseEvent9.AutoExercise = new PropertyModel("", "Auto Exercise Event 9", "", "", 0, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent9.EventOccurance = new PropertyModel("", "Auto Exercise Event 9", "", "", 0, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent9.EventDay = new PropertyModel("", "Auto Exercise Event 9", "", "", 0, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent9.StartTime = new PropertyModel("", "Auto Exercise Event 9", "", "", 1200, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent9.Duration = new PropertyModel("", "Auto Exercise Event 9", "", "", 1010, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent9.LoadTransfer = new PropertyModel("", "Auto Exercise Event 9", "", "", 0, "", false, 1);

                // Event 10's label is "Auto Exercise Event 10". Its number matches the property
                // name AutoExerciseEvent10, as it does for every block.
                MainFormController.at1000Device.AutoExerciseEvent10.AutoExercise = new PropertyModel("", "Auto Exercise Event 10", "", "", 0, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent10.EventOccurance = new PropertyModel("", "Auto Exercise Event 10", "", "", 0, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent10.EventDay = new PropertyModel("", "Auto Exercise Event 10", "", "", 0, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent10.StartTime = new PropertyModel("", "Auto Exercise Event 10", "", "", 1200, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent10.Duration = new PropertyModel("", "Auto Exercise Event 10", "", "", 1010, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent10.LoadTransfer = new PropertyModel("", "Auto Exercise Event 10", "", "", 0, "", false, 1);

                MainFormController.at1000Device.AutoExerciseEvent11.AutoExercise = new PropertyModel("", "Auto Exercise Event 11", "", "", 0, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent11.EventOccurance = new PropertyModel("", "Auto Exercise Event 11", "", "", 0, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent11.EventDay = new PropertyModel("", "Auto Exercise Event 11", "", "", 0, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent11.StartTime = new PropertyModel("", "Auto Exercise Event 11", "", "", 1200, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent11.Duration = new PropertyModel("", "Auto Exercise Event 11", "", "", 1010, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent11.LoadTransfer = new PropertyModel("", "Auto Exercise Event 11", "", "", 0, "", false, 1);

                MainFormController.at1000Device.AutoExerciseEvent12.AutoExercise = new PropertyModel("", "Auto Exercise Event 12", "", "", 0, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent12.EventOccurance = new PropertyModel("", "Auto Exercise Event 12", "", "", 0, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent12.EventDay = new PropertyModel("", "Auto Exercise Event 12", "", "", 0, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent12.StartTime = new PropertyModel("", "Auto Exercise Event 12", "", "", 1200, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent12.Duration = new PropertyModel("", "Auto Exercise Event 12", "", "", 1010, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent12.LoadTransfer = new PropertyModel("", "Auto Exercise Event 12", "", "", 0, "", false, 1);

                MainFormController.at1000Device.AutoExerciseEvent13.AutoExercise = new PropertyModel("", "Auto Exercise Event 13", "", "", 0, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent13.EventOccurance = new PropertyModel("", "Auto Exercise Event 13", "", "", 0, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent13.EventDay = new PropertyModel("", "Auto Exercise Event 13", "", "", 0, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent13.StartTime = new PropertyModel("", "Auto Exercise Event 13", "", "", 1200, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent13.Duration = new PropertyModel("", "Auto Exercise Event 13", "", "", 1010, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent13.LoadTransfer = new PropertyModel("", "Auto Exercise Event 13", "", "", 0, "", false, 1);

                MainFormController.at1000Device.AutoExerciseEvent14.AutoExercise = new PropertyModel("", "Auto Exercise Event 14", "", "", 0, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent14.EventOccurance = new PropertyModel("", "Auto Exercise Event 14", "", "", 0, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent14.EventDay = new PropertyModel("", "Auto Exercise Event 14", "", "", 0, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent14.StartTime = new PropertyModel("", "Auto Exercise Event 14", "", "", 1200, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent14.Duration = new PropertyModel("", "Auto Exercise Event 14", "", "", 1010, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent14.LoadTransfer = new PropertyModel("", "Auto Exercise Event 14", "", "", 0, "", false, 1);

                MainFormController.at1000Device.AutoExerciseEvent15.AutoExercise = new PropertyModel("", "Auto Exercise Event 15", "", "", 0, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent15.EventOccurance = new PropertyModel("", "Auto Exercise Event 15", "", "", 0, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent15.EventDay = new PropertyModel("", "Auto Exercise Event 15", "", "", 0, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent15.StartTime = new PropertyModel("", "Auto Exercise Event 15", "", "", 1200, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent15.Duration = new PropertyModel("", "Auto Exercise Event 15", "", "", 1010, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent15.LoadTransfer = new PropertyModel("", "Auto Exercise Event 15", "", "", 0, "", false, 1);

                // Event 16 is the last block reset; after it returns, all sixteen events hold new
                // PropertyModel objects, and references to the previous objects still show the old
                // values.
                MainFormController.at1000Device.AutoExerciseEvent16.AutoExercise = new PropertyModel("", "Auto Exercise Event 16", "", "", 0, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent16.EventOccurance = new PropertyModel("", "Auto Exercise Event 16", "", "", 0, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent16.EventDay = new PropertyModel("", "Auto Exercise Event 16", "", "", 0, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent16.StartTime = new PropertyModel("", "Auto Exercise Event 16", "", "", 1200, "", false, 1);
                MainFormController.at1000Device.AutoExerciseEvent16.Duration = new PropertyModel("", "Auto Exercise Event 16", "", "", 1010, "", false, 1);
                // LoadTransfer is reset to 0 like the other event flags. It is the final
                // assignment, so an exception thrown in an earlier constructor would leave the
                // later events unchanged.
                MainFormController.at1000Device.AutoExerciseEvent16.LoadTransfer = new PropertyModel("", "Auto Exercise Event 16", "", "", 0, "", false, 1);
            }
        }
    }
}
