/*
 * Links an IAutoExercizeView to the static device object MainFormController.at1000Device for
 * sixteen numbered events and one battery-monitoring flag. The constructor subscribes to the
 * view's SaveData event. Initialize then fills the view in two passes: LoadMasterData sets the
 * choice lists first, then the current values are read from each AutoExerciseEventN. When the view
 * raises SaveData, the handler copies six values per event back onto the device as new
 * PropertyModel objects. LoadEventDay picks the day list from an occurrence index, and the device
 * must already exist before Initialize or a save runs.
 */
using ATS.Classes;
using ATS.Model;
using System;
using System.Collections.Generic;
using System.Linq;
using ATS.View;

namespace ATS.Controller
{
    /// <summary>
    /// Holds no settings of its own beyond the view reference. Every value lives on
    /// MainFormController.at1000Device, so two controllers over the same device read and write the
    /// same objects.
    /// </summary>
    public class AutoExercizeController
    {
        /// <summary>
        /// Set once in the constructor and never replaced. All reads in Initialize and SaveData go
        /// through it, so a null view makes the constructor throw at the event subscription below.
        /// </summary>
        IAutoExercizeView view;
        /// <summary>
        /// Only wires the view to this controller and reads nothing from the device. It can
        /// therefore run before at1000Device is loaded, while Initialize cannot.
        /// </summary>
        public AutoExercizeController(IAutoExercizeView view)
        {
            this.view = view;
            // After this line the view can trigger a save at any time, even before Initialize
            // runs. The handler then copies whatever the view holds at that moment. Each new
            // controller adds its own handler, and nothing in this class removes it.
            this.view.SaveData += SaveData;
        }

        /// <summary>
        /// Must run after at1000Device and its sixteen AutoExerciseEventN objects exist, because
        /// every line dereferences them. A null part-way throws NullReferenceException and leaves
        /// the view partly filled.
        /// </summary>
        public void Initialize()
        {
            // Runs first so every list the view offers is in place before any selected value is
            // assigned below. Each event's day list has already been chosen from the occurrence
            // stored on the device, so it matches the EventOccurance value assigned a few lines
            // later.
            LoadMasterData();
            // Each event block copies seven items in a fixed order: the SetRange of RangeDuration,
            // then the PropertyValue of AutoExercise, EventOccurance, EventDay, StartTime,
            // Duration and LoadTransfer. SetRange is the only item not read from a PropertyValue,
            // and SaveData does not write it back.
            view.SetRangeDurationEvent1 = MainFormController.at1000Device.AutoExerciseEvent1.RangeDuration.SetRange;
            view.AutoExerciseEvent1 = MainFormController.at1000Device.AutoExerciseEvent1.AutoExercise.PropertyValue;
            // If this value is 1, LoadMasterData has already given this event
            // MasterData.EventDayWeekly as its day list. A value of 0 pairs it with the daily
            // list, and any other value pairs it with the monthly list.
            view.EventOccuranceEvent1 = MainFormController.at1000Device.AutoExerciseEvent1.EventOccurance.PropertyValue;
            // Assigned after EventOccurance within the block, so the view receives the day value
            // after the occurrence it belongs to.
            view.EventDayEvent1 = MainFormController.at1000Device.AutoExerciseEvent1.EventDay.PropertyValue;
            view.StartTimeEvent1 = MainFormController.at1000Device.AutoExerciseEvent1.StartTime.PropertyValue;
            view.DurationEvent1 = MainFormController.at1000Device.AutoExerciseEvent1.Duration.PropertyValue;
            view.LoadTransferEvent1 = MainFormController.at1000Device.AutoExerciseEvent1.LoadTransfer.PropertyValue;

            // Events 2 to 16 repeat the event 1 pattern; only the numeric suffix changes on both
            // sides. The suffix on the view member must match the AutoExerciseEventN it reads
            // from, since nothing checks the pairing.
            view.SetRangeDurationEvent2 = MainFormController.at1000Device.AutoExerciseEvent2.RangeDuration.SetRange;
            view.AutoExerciseEvent2 = MainFormController.at1000Device.AutoExerciseEvent2.AutoExercise.PropertyValue;
            view.EventOccuranceEvent2 = MainFormController.at1000Device.AutoExerciseEvent2.EventOccurance.PropertyValue;
            view.EventDayEvent2 = MainFormController.at1000Device.AutoExerciseEvent2.EventDay.PropertyValue;
            view.StartTimeEvent2 = MainFormController.at1000Device.AutoExerciseEvent2.StartTime.PropertyValue;
            view.DurationEvent2 = MainFormController.at1000Device.AutoExerciseEvent2.Duration.PropertyValue;
            view.LoadTransferEvent2 = MainFormController.at1000Device.AutoExerciseEvent2.LoadTransfer.PropertyValue;

            // Adding a field to the events means adding one line to each of the sixteen blocks
            // here. It also needs one line per event in LoadMasterData if the field has a list,
            // and one per event in SaveData.
            view.SetRangeDurationEvent3 = MainFormController.at1000Device.AutoExerciseEvent3.RangeDuration.SetRange;
            view.AutoExerciseEvent3 = MainFormController.at1000Device.AutoExerciseEvent3.AutoExercise.PropertyValue;
            view.EventOccuranceEvent3 = MainFormController.at1000Device.AutoExerciseEvent3.EventOccurance.PropertyValue;
            view.EventDayEvent3 = MainFormController.at1000Device.AutoExerciseEvent3.EventDay.PropertyValue;
            view.StartTimeEvent3 = MainFormController.at1000Device.AutoExerciseEvent3.StartTime.PropertyValue;
            view.DurationEvent3 = MainFormController.at1000Device.AutoExerciseEvent3.Duration.PropertyValue;
            view.LoadTransferEvent3 = MainFormController.at1000Device.AutoExerciseEvent3.LoadTransfer.PropertyValue;

            // Values pass straight through with no range or null checks. Whatever the device
            // holds, including an occurrence index outside 0 to 2, reaches the view unchanged.
            view.SetRangeDurationEvent4 = MainFormController.at1000Device.AutoExerciseEvent4.RangeDuration.SetRange;
            view.AutoExerciseEvent4 = MainFormController.at1000Device.AutoExerciseEvent4.AutoExercise.PropertyValue;
            view.EventOccuranceEvent4 = MainFormController.at1000Device.AutoExerciseEvent4.EventOccurance.PropertyValue;
            view.EventDayEvent4 = MainFormController.at1000Device.AutoExerciseEvent4.EventDay.PropertyValue;
            view.StartTimeEvent4 = MainFormController.at1000Device.AutoExerciseEvent4.StartTime.PropertyValue;
            view.DurationEvent4 = MainFormController.at1000Device.AutoExerciseEvent4.Duration.PropertyValue;
            view.LoadTransferEvent4 = MainFormController.at1000Device.AutoExerciseEvent4.LoadTransfer.PropertyValue;

            // Each PropertyValue is read once, at this point. This controller does not push later
            // device changes to the view unless Initialize runs again.
            view.SetRangeDurationEvent5 = MainFormController.at1000Device.AutoExerciseEvent5.RangeDuration.SetRange;
            view.AutoExerciseEvent5 = MainFormController.at1000Device.AutoExerciseEvent5.AutoExercise.PropertyValue;
            view.EventOccuranceEvent5 = MainFormController.at1000Device.AutoExerciseEvent5.EventOccurance.PropertyValue;
            view.EventDayEvent5 = MainFormController.at1000Device.AutoExerciseEvent5.EventDay.PropertyValue;
            view.StartTimeEvent5 = MainFormController.at1000Device.AutoExerciseEvent5.StartTime.PropertyValue;
            view.DurationEvent5 = MainFormController.at1000Device.AutoExerciseEvent5.Duration.PropertyValue;
            view.LoadTransferEvent5 = MainFormController.at1000Device.AutoExerciseEvent5.LoadTransfer.PropertyValue;

            // Calling Initialize a second time reloads the lists and then assigns the device
            // values over whatever the view currently shows, for all sixteen events.
            view.SetRangeDurationEvent6 = MainFormController.at1000Device.AutoExerciseEvent6.RangeDuration.SetRange;
            view.AutoExerciseEvent6 = MainFormController.at1000Device.AutoExerciseEvent6.AutoExercise.PropertyValue;
            view.EventOccuranceEvent6 = MainFormController.at1000Device.AutoExerciseEvent6.EventOccurance.PropertyValue;
            view.EventDayEvent6 = MainFormController.at1000Device.AutoExerciseEvent6.EventDay.PropertyValue;
            view.StartTimeEvent6 = MainFormController.at1000Device.AutoExerciseEvent6.StartTime.PropertyValue;
            view.DurationEvent6 = MainFormController.at1000Device.AutoExerciseEvent6.Duration.PropertyValue;
            view.LoadTransferEvent6 = MainFormController.at1000Device.AutoExerciseEvent6.LoadTransfer.PropertyValue;

            view.SetRangeDurationEvent7 = MainFormController.at1000Device.AutoExerciseEvent7.RangeDuration.SetRange;
            view.AutoExerciseEvent7 = MainFormController.at1000Device.AutoExerciseEvent7.AutoExercise.PropertyValue;
            view.EventOccuranceEvent7 = MainFormController.at1000Device.AutoExerciseEvent7.EventOccurance.PropertyValue;
            view.EventDayEvent7 = MainFormController.at1000Device.AutoExerciseEvent7.EventDay.PropertyValue;
            view.StartTimeEvent7 = MainFormController.at1000Device.AutoExerciseEvent7.StartTime.PropertyValue;
            view.DurationEvent7 = MainFormController.at1000Device.AutoExerciseEvent7.Duration.PropertyValue;
            view.LoadTransferEvent7 = MainFormController.at1000Device.AutoExerciseEvent7.LoadTransfer.PropertyValue;

            // StartTime and Duration are handed over as stored. Their format is whatever
            // PropertyValue holds, with no conversion in this controller.
            view.SetRangeDurationEvent8 = MainFormController.at1000Device.AutoExerciseEvent8.RangeDuration.SetRange;
            view.AutoExerciseEvent8 = MainFormController.at1000Device.AutoExerciseEvent8.AutoExercise.PropertyValue;
            view.EventOccuranceEvent8 = MainFormController.at1000Device.AutoExerciseEvent8.EventOccurance.PropertyValue;
            view.EventDayEvent8 = MainFormController.at1000Device.AutoExerciseEvent8.EventDay.PropertyValue;
            view.StartTimeEvent8 = MainFormController.at1000Device.AutoExerciseEvent8.StartTime.PropertyValue;
            view.DurationEvent8 = MainFormController.at1000Device.AutoExerciseEvent8.Duration.PropertyValue;
            view.LoadTransferEvent8 = MainFormController.at1000Device.AutoExerciseEvent8.LoadTransfer.PropertyValue;

            view.SetRangeDurationEvent9 = MainFormController.at1000Device.AutoExerciseEvent9.RangeDuration.SetRange;
            view.AutoExerciseEvent9 = MainFormController.at1000Device.AutoExerciseEvent9.AutoExercise.PropertyValue;
            view.EventOccuranceEvent9 = MainFormController.at1000Device.AutoExerciseEvent9.EventOccurance.PropertyValue;
            view.EventDayEvent9 = MainFormController.at1000Device.AutoExerciseEvent9.EventDay.PropertyValue;
            view.StartTimeEvent9 = MainFormController.at1000Device.AutoExerciseEvent9.StartTime.PropertyValue;
            view.DurationEvent9 = MainFormController.at1000Device.AutoExerciseEvent9.Duration.PropertyValue;
            view.LoadTransferEvent9 = MainFormController.at1000Device.AutoExerciseEvent9.LoadTransfer.PropertyValue;

            // The view exposes one member per event and field. Renaming a member on
            // IAutoExercizeView breaks these lines at compile time rather than at run time.
            view.SetRangeDurationEvent10 = MainFormController.at1000Device.AutoExerciseEvent10.RangeDuration.SetRange;
            view.AutoExerciseEvent10 = MainFormController.at1000Device.AutoExerciseEvent10.AutoExercise.PropertyValue;
            view.EventOccuranceEvent10 = MainFormController.at1000Device.AutoExerciseEvent10.EventOccurance.PropertyValue;
            view.EventDayEvent10 = MainFormController.at1000Device.AutoExerciseEvent10.EventDay.PropertyValue;
            view.StartTimeEvent10 = MainFormController.at1000Device.AutoExerciseEvent10.StartTime.PropertyValue;
            view.DurationEvent10 = MainFormController.at1000Device.AutoExerciseEvent10.Duration.PropertyValue;
            view.LoadTransferEvent10 = MainFormController.at1000Device.AutoExerciseEvent10.LoadTransfer.PropertyValue;

            view.SetRangeDurationEvent11 = MainFormController.at1000Device.AutoExerciseEvent11.RangeDuration.SetRange;
            view.AutoExerciseEvent11 = MainFormController.at1000Device.AutoExerciseEvent11.AutoExercise.PropertyValue;
            view.EventOccuranceEvent11 = MainFormController.at1000Device.AutoExerciseEvent11.EventOccurance.PropertyValue;
            view.EventDayEvent11 = MainFormController.at1000Device.AutoExerciseEvent11.EventDay.PropertyValue;
            view.StartTimeEvent11 = MainFormController.at1000Device.AutoExerciseEvent11.StartTime.PropertyValue;
            view.DurationEvent11 = MainFormController.at1000Device.AutoExerciseEvent11.Duration.PropertyValue;
            view.LoadTransferEvent11 = MainFormController.at1000Device.AutoExerciseEvent11.LoadTransfer.PropertyValue;

            // Each block makes seven reads, so the sixteen blocks make 112 device reads before the
            // battery flag.
            view.SetRangeDurationEvent12 = MainFormController.at1000Device.AutoExerciseEvent12.RangeDuration.SetRange;
            view.AutoExerciseEvent12 = MainFormController.at1000Device.AutoExerciseEvent12.AutoExercise.PropertyValue;
            view.EventOccuranceEvent12 = MainFormController.at1000Device.AutoExerciseEvent12.EventOccurance.PropertyValue;
            view.EventDayEvent12 = MainFormController.at1000Device.AutoExerciseEvent12.EventDay.PropertyValue;
            view.StartTimeEvent12 = MainFormController.at1000Device.AutoExerciseEvent12.StartTime.PropertyValue;
            view.DurationEvent12 = MainFormController.at1000Device.AutoExerciseEvent12.Duration.PropertyValue;
            view.LoadTransferEvent12 = MainFormController.at1000Device.AutoExerciseEvent12.LoadTransfer.PropertyValue;

            view.SetRangeDurationEvent13 = MainFormController.at1000Device.AutoExerciseEvent13.RangeDuration.SetRange;
            view.AutoExerciseEvent13 = MainFormController.at1000Device.AutoExerciseEvent13.AutoExercise.PropertyValue;
            view.EventOccuranceEvent13 = MainFormController.at1000Device.AutoExerciseEvent13.EventOccurance.PropertyValue;
            view.EventDayEvent13 = MainFormController.at1000Device.AutoExerciseEvent13.EventDay.PropertyValue;
            view.StartTimeEvent13 = MainFormController.at1000Device.AutoExerciseEvent13.StartTime.PropertyValue;
            view.DurationEvent13 = MainFormController.at1000Device.AutoExerciseEvent13.Duration.PropertyValue;
            view.LoadTransferEvent13 = MainFormController.at1000Device.AutoExerciseEvent13.LoadTransfer.PropertyValue;

            view.SetRangeDurationEvent14 = MainFormController.at1000Device.AutoExerciseEvent14.RangeDuration.SetRange;
            view.AutoExerciseEvent14 = MainFormController.at1000Device.AutoExerciseEvent14.AutoExercise.PropertyValue;
            view.EventOccuranceEvent14 = MainFormController.at1000Device.AutoExerciseEvent14.EventOccurance.PropertyValue;
            view.EventDayEvent14 = MainFormController.at1000Device.AutoExerciseEvent14.EventDay.PropertyValue;
            view.StartTimeEvent14 = MainFormController.at1000Device.AutoExerciseEvent14.StartTime.PropertyValue;
            view.DurationEvent14 = MainFormController.at1000Device.AutoExerciseEvent14.Duration.PropertyValue;
            view.LoadTransferEvent14 = MainFormController.at1000Device.AutoExerciseEvent14.LoadTransfer.PropertyValue;

            view.SetRangeDurationEvent15 = MainFormController.at1000Device.AutoExerciseEvent15.RangeDuration.SetRange;
            view.AutoExerciseEvent15 = MainFormController.at1000Device.AutoExerciseEvent15.AutoExercise.PropertyValue;
            view.EventOccuranceEvent15 = MainFormController.at1000Device.AutoExerciseEvent15.EventOccurance.PropertyValue;
            view.EventDayEvent15 = MainFormController.at1000Device.AutoExerciseEvent15.EventDay.PropertyValue;
            view.StartTimeEvent15 = MainFormController.at1000Device.AutoExerciseEvent15.StartTime.PropertyValue;
            view.DurationEvent15 = MainFormController.at1000Device.AutoExerciseEvent15.Duration.PropertyValue;
            view.LoadTransferEvent15 = MainFormController.at1000Device.AutoExerciseEvent15.LoadTransfer.PropertyValue;

            // Last event block. Its view members end in 16, matching the sixteen SetEventDayEventN
            // lists filled in LoadMasterData.
            view.SetRangeDurationEvent16 = MainFormController.at1000Device.AutoExerciseEvent16.RangeDuration.SetRange;
            view.AutoExerciseEvent16 = MainFormController.at1000Device.AutoExerciseEvent16.AutoExercise.PropertyValue;
            view.EventOccuranceEvent16 = MainFormController.at1000Device.AutoExerciseEvent16.EventOccurance.PropertyValue;
            view.EventDayEvent16 = MainFormController.at1000Device.AutoExerciseEvent16.EventDay.PropertyValue;
            view.StartTimeEvent16 = MainFormController.at1000Device.AutoExerciseEvent16.StartTime.PropertyValue;
            view.DurationEvent16 = MainFormController.at1000Device.AutoExerciseEvent16.Duration.PropertyValue;
            view.LoadTransferEvent16 = MainFormController.at1000Device.AutoExerciseEvent16.LoadTransfer.PropertyValue;

            // Read once, after all sixteen events, from Module rather than from an event. SaveData
            // does not store it, so edits to it in the view are not written back by this
            // controller.
            view.IsBatteryMonitoringEnabled = MainFormController.at1000Device.Module.BatteryMonitoring.PropertyValue;
        }

        /// <summary>
        /// Maps an occurrence index to a day list: 0 gives EventDayDaily and 1 gives
        /// EventDayWeekly. Every other value, including negatives and numbers above 2, falls to
        /// EventDayMonthly. ToList returns a new List on each call, so callers can change the
        /// result without touching MasterData. The method is public, so it can also be called from
        /// outside this class.
        /// </summary>
        public List<string> LoadEventDay(int selectedIndex)
        {
            // Example: an event whose stored EventOccurance is 0 gets the daily list here. A
            // stored 5 gets the monthly list, because only 0 and 1 are tested.
            if (selectedIndex == 0)
            {
               return MasterData.EventDayDaily.ToList();
            }
            else if(selectedIndex == 1)
            {
                return MasterData.EventDayWeekly.ToList();
            }
            else
            {
                // Reached for any index other than 0 or 1, such as 2, -1 or 7. An out-of-range
                // occurrence never raises an error here; it simply gets the monthly days.
                return MasterData.EventDayMonthly.ToList();
            }
        }

        /// <summary>
        /// Fills every list the view chooses from, for all sixteen events. It is called only from
        /// Initialize, before any value is assigned. It reads the device once per event to pick
        /// that event's day list, so at1000Device must already be loaded.
        /// </summary>
        private void LoadMasterData()
        {
            // AutoExercise and LoadTransfer both take their options from MasterData.Switch. Each
            // gets a separate ToList copy, so the two controls never share one List instance.
            view.SetAutoExercizeEvent1 = MasterData.Switch.ToList();
            view.SetLoadTransferEvent1 = MasterData.Switch.ToList();
            // Occurrence choices come from MasterData.EventOccurance. Their positions must line up
            // with the 0, 1 and other tests in LoadEventDay, or an event's day list will not match
            // its occurrence.
            view.SetEventOccuranceEvent1 = MasterData.EventOccurance.ToList();
            // The day list depends on the occurrence already saved on the device, not on a choice
            // in the view. For example, a stored value of 1 yields EventDayWeekly here.
            view.SetEventDayEvent1 = LoadEventDay(MainFormController.at1000Device.AutoExerciseEvent1.EventOccurance.PropertyValue);


            // Each event repeats this four-line setup. A new event needs a block here plus
            // matching blocks in Initialize and SaveData, and matching members on the view.
            view.SetAutoExercizeEvent2 = MasterData.Switch.ToList();
            view.SetLoadTransferEvent2 = MasterData.Switch.ToList();
            view.SetEventOccuranceEvent2 = MasterData.EventOccurance.ToList();
            view.SetEventDayEvent2 = LoadEventDay(MainFormController.at1000Device.AutoExerciseEvent2.EventOccurance.PropertyValue);

            view.SetAutoExercizeEvent3 = MasterData.Switch.ToList();
            view.SetLoadTransferEvent3 = MasterData.Switch.ToList();
            view.SetEventOccuranceEvent3 = MasterData.EventOccurance.ToList();
            // LoadEventDay runs once per event with that event's own stored occurrence. Different
            // events can therefore show different day lists at once, for example event 3 weekly
            // while event 4 is daily.
            view.SetEventDayEvent3 = LoadEventDay(MainFormController.at1000Device.AutoExerciseEvent3.EventOccurance.PropertyValue);

            view.SetAutoExercizeEvent4 = MasterData.Switch.ToList();
            view.SetLoadTransferEvent4 = MasterData.Switch.ToList();
            view.SetEventOccuranceEvent4 = MasterData.EventOccurance.ToList();
            view.SetEventDayEvent4 = LoadEventDay(MainFormController.at1000Device.AutoExerciseEvent4.EventOccurance.PropertyValue);

            view.SetAutoExercizeEvent5 = MasterData.Switch.ToList();
            view.SetLoadTransferEvent5 = MasterData.Switch.ToList();
            view.SetEventOccuranceEvent5 = MasterData.EventOccurance.ToList();
            view.SetEventDayEvent5 = LoadEventDay(MainFormController.at1000Device.AutoExerciseEvent5.EventOccurance.PropertyValue);

            view.SetAutoExercizeEvent6 = MasterData.Switch.ToList();
            view.SetLoadTransferEvent6 = MasterData.Switch.ToList();
            view.SetEventOccuranceEvent6 = MasterData.EventOccurance.ToList();
            view.SetEventDayEvent6 = LoadEventDay(MainFormController.at1000Device.AutoExerciseEvent6.EventOccurance.PropertyValue);

            view.SetAutoExercizeEvent7 = MasterData.Switch.ToList();
            view.SetLoadTransferEvent7 = MasterData.Switch.ToList();
            view.SetEventOccuranceEvent7 = MasterData.EventOccurance.ToList();
            view.SetEventDayEvent7 = LoadEventDay(MainFormController.at1000Device.AutoExerciseEvent7.EventOccurance.PropertyValue);

            view.SetAutoExercizeEvent8 = MasterData.Switch.ToList();
            view.SetLoadTransferEvent8 = MasterData.Switch.ToList();
            view.SetEventOccuranceEvent8 = MasterData.EventOccurance.ToList();
            view.SetEventDayEvent8 = LoadEventDay(MainFormController.at1000Device.AutoExerciseEvent8.EventOccurance.PropertyValue);

            view.SetAutoExercizeEvent9 = MasterData.Switch.ToList();
            view.SetLoadTransferEvent9 = MasterData.Switch.ToList();
            view.SetEventOccuranceEvent9 = MasterData.EventOccurance.ToList();
            // Nothing in this method reads the view; the lists depend only on MasterData and the
            // device. Calling it twice gives the same lists as long as the device has not changed
            // in between.
            view.SetEventDayEvent9 = LoadEventDay(MainFormController.at1000Device.AutoExerciseEvent9.EventOccurance.PropertyValue);

            view.SetAutoExercizeEvent10 = MasterData.Switch.ToList();
            view.SetLoadTransferEvent10 = MasterData.Switch.ToList();
            view.SetEventOccuranceEvent10 = MasterData.EventOccurance.ToList();
            view.SetEventDayEvent10 = LoadEventDay(MainFormController.at1000Device.AutoExerciseEvent10.EventOccurance.PropertyValue);

            view.SetAutoExercizeEvent11 = MasterData.Switch.ToList();
            view.SetLoadTransferEvent11 = MasterData.Switch.ToList();
            view.SetEventOccuranceEvent11 = MasterData.EventOccurance.ToList();
            view.SetEventDayEvent11 = LoadEventDay(MainFormController.at1000Device.AutoExerciseEvent11.EventOccurance.PropertyValue);

            view.SetAutoExercizeEvent12 = MasterData.Switch.ToList();
            view.SetLoadTransferEvent12 = MasterData.Switch.ToList();
            view.SetEventOccuranceEvent12 = MasterData.EventOccurance.ToList();
            view.SetEventDayEvent12 = LoadEventDay(MainFormController.at1000Device.AutoExerciseEvent12.EventOccurance.PropertyValue);

            view.SetAutoExercizeEvent13 = MasterData.Switch.ToList();
            view.SetLoadTransferEvent13 = MasterData.Switch.ToList();
            view.SetEventOccuranceEvent13 = MasterData.EventOccurance.ToList();
            view.SetEventDayEvent13 = LoadEventDay(MainFormController.at1000Device.AutoExerciseEvent13.EventOccurance.PropertyValue);

            view.SetAutoExercizeEvent14 = MasterData.Switch.ToList();
            view.SetLoadTransferEvent14 = MasterData.Switch.ToList();
            view.SetEventOccuranceEvent14 = MasterData.EventOccurance.ToList();
            view.SetEventDayEvent14 = LoadEventDay(MainFormController.at1000Device.AutoExerciseEvent14.EventOccurance.PropertyValue);

            view.SetAutoExercizeEvent15 = MasterData.Switch.ToList();
            view.SetLoadTransferEvent15 = MasterData.Switch.ToList();
            view.SetEventOccuranceEvent15 = MasterData.EventOccurance.ToList();
            view.SetEventDayEvent15 = LoadEventDay(MainFormController.at1000Device.AutoExerciseEvent15.EventOccurance.PropertyValue);

            view.SetAutoExercizeEvent16 = MasterData.Switch.ToList();
            view.SetLoadTransferEvent16 = MasterData.Switch.ToList();
            view.SetEventOccuranceEvent16 = MasterData.EventOccurance.ToList();
            // Event 16 is the last block. There is no loop, so the number of events is fixed by
            // these blocks and by the matching view members.
            view.SetEventDayEvent16 = LoadEventDay(MainFormController.at1000Device.AutoExerciseEvent16.EventOccurance.PropertyValue);

        }

        /// <summary>
        /// Handler for the view's SaveData event; sender and e are not read. It copies six values
        /// per event from the view onto the device. Each value gets a new PropertyModel rather than
        /// a change to the existing PropertyValue. Nothing is validated here, and the values only
        /// land in at1000Device.
        /// </summary>
        public void SaveData(object sender, EventArgs e)
        {
            
            // On each line the second argument is a label naming the event and the fifth is the
            // value taken from the view. The remaining arguments are constants.
            MainFormController.at1000Device.AutoExerciseEvent1.AutoExercise = new PropertyModel("","Auto Exercise Event 1","","",view.AutoExerciseEvent1, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent1.EventOccurance = new PropertyModel("", "Auto Exercise Event 1", " ", "", view.EventOccuranceEvent1, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent1.EventDay = new PropertyModel("", "Auto Exercise Event 1", "", "", view.EventDayEvent1, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent1.StartTime = new PropertyModel("", "Auto Exercise Event 1", "", "", view.StartTimeEvent1, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent1.Duration = new PropertyModel("", "Auto Exercise Event 1", "", "", view.DurationEvent1, "", false, 1);
            // Each block follows the Initialize order without RangeDuration: AutoExercise,
            // EventOccurance, EventDay, StartTime, Duration, LoadTransfer.
            MainFormController.at1000Device.AutoExerciseEvent1.LoadTransfer = new PropertyModel("", "Auto Exercise Event 1", "", "", view.LoadTransferEvent1, "", false, 1);

            // The label carries the event number. A block copied for a new event needs three
            // edits: the AutoExerciseEventN target, the view member suffix and the label.
            MainFormController.at1000Device.AutoExerciseEvent2.AutoExercise = new PropertyModel("", "Auto Exercise Event 2", "", "", view.AutoExerciseEvent2, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent2.EventOccurance = new PropertyModel("", "Auto Exercise Event 2", "", "", view.EventOccuranceEvent2, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent2.EventDay = new PropertyModel("", "Auto Exercise Event 2", "", "", view.EventDayEvent2, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent2.StartTime = new PropertyModel("", "Auto Exercise Event 2", "", "", view.StartTimeEvent2, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent2.Duration = new PropertyModel("", "Auto Exercise Event 2", "", "", view.DurationEvent2, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent2.LoadTransfer = new PropertyModel("", "Auto Exercise Event 2", "", "", view.LoadTransferEvent2, "", false, 1);

            MainFormController.at1000Device.AutoExerciseEvent3.AutoExercise = new PropertyModel("", "Auto Exercise Event 3", "", "", view.AutoExerciseEvent3, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent3.EventOccurance = new PropertyModel("", "Auto Exercise Event 3", "", "", view.EventOccuranceEvent3, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent3.EventDay = new PropertyModel("", "Auto Exercise Event 3", "", "", view.EventDayEvent3, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent3.StartTime = new PropertyModel("", "Auto Exercise Event 3", "", "", view.StartTimeEvent3, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent3.Duration = new PropertyModel("", "Auto Exercise Event 3", "", "", view.DurationEvent3, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent3.LoadTransfer = new PropertyModel("", "Auto Exercise Event 3", "", "", view.LoadTransferEvent3, "", false, 1);

            // EventDay is saved as the view reports it. This method does not compare it with the
            // EventOccurance saved just above.
            MainFormController.at1000Device.AutoExerciseEvent4.AutoExercise = new PropertyModel("", "Auto Exercise Event 4", "", "", view.AutoExerciseEvent4, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent4.EventOccurance = new PropertyModel("", "Auto Exercise Event 4", "", "", view.EventOccuranceEvent4, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent4.EventDay = new PropertyModel("", "Auto Exercise Event 4", "", "", view.EventDayEvent4, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent4.StartTime = new PropertyModel("", "Auto Exercise Event 4", "", "", view.StartTimeEvent4, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent4.Duration = new PropertyModel("", "Auto Exercise Event 4", "", "", view.DurationEvent4, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent4.LoadTransfer = new PropertyModel("", "Auto Exercise Event 4", "", "", view.LoadTransferEvent4, "", false, 1);

            // No type conversion happens here; each view member is passed as it is to the
            // PropertyModel constructor.
            MainFormController.at1000Device.AutoExerciseEvent5.AutoExercise = new PropertyModel("", "Auto Exercise Event 5", "", "", view.AutoExerciseEvent5, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent5.EventOccurance = new PropertyModel("", "Auto Exercise Event 5", "", "", view.EventOccuranceEvent5, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent5.EventDay = new PropertyModel("", "Auto Exercise Event 5", "", "",  view.EventDayEvent5, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent5.StartTime = new PropertyModel("", "Auto Exercise Event 5", "", "", view.StartTimeEvent5, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent5.Duration = new PropertyModel("", "Auto Exercise Event 5", "", "", view.DurationEvent5, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent5.LoadTransfer = new PropertyModel("", "Auto Exercise Event 5", "", "", view.LoadTransferEvent5, "", false, 1);

            // Each assignment replaces the event's property object. Any earlier PropertyModel
            // instance held elsewhere is not updated by this handler.
            MainFormController.at1000Device.AutoExerciseEvent6.AutoExercise = new PropertyModel("", "Auto Exercise Event 6", "", "", view.AutoExerciseEvent6, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent6.EventOccurance = new PropertyModel("", "Auto Exercise Event 6", "", "", view.EventOccuranceEvent6, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent6.EventDay = new PropertyModel("", "Auto Exercise Event 6", "", "", view.EventDayEvent6, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent6.StartTime = new PropertyModel("", "Auto Exercise Event 6", "", "", view.StartTimeEvent6, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent6.Duration = new PropertyModel("", "Auto Exercise Event 6", "", "", view.DurationEvent6, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent6.LoadTransfer = new PropertyModel("", "Auto Exercise Event 6", "", "", view.LoadTransferEvent6, "", false, 1);

            MainFormController.at1000Device.AutoExerciseEvent7.AutoExercise = new PropertyModel("", "Auto Exercise Event 7", "", "", view.AutoExerciseEvent7, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent7.EventOccurance = new PropertyModel("", "Auto Exercise Event 7", "", "", view.EventOccuranceEvent7, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent7.EventDay = new PropertyModel("", "Auto Exercise Event 7", "", "", view.EventDayEvent7, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent7.StartTime = new PropertyModel("", "Auto Exercise Event 7", "", "", view.StartTimeEvent7, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent7.Duration = new PropertyModel("", "Auto Exercise Event 7", "", "", view.DurationEvent7, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent7.LoadTransfer = new PropertyModel("", "Auto Exercise Event 7", "", "", view.LoadTransferEvent7, "", false, 1);

            // If reading a view member throws, the events before it have already been replaced and
            // later ones keep their old objects. The handler has no rollback.
            MainFormController.at1000Device.AutoExerciseEvent8.AutoExercise = new PropertyModel("", "Auto Exercise Event 8", "", "", view.AutoExerciseEvent8, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent8.EventOccurance = new PropertyModel("", "Auto Exercise Event 8", "", "", view.EventOccuranceEvent8, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent8.EventDay = new PropertyModel("", "Auto Exercise Event 8", "", "", view.EventDayEvent8, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent8.StartTime = new PropertyModel("", "Auto Exercise Event 8", "", "", view.StartTimeEvent8, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent8.Duration = new PropertyModel("", "Auto Exercise Event 8", "", "", view.DurationEvent8, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent8.LoadTransfer = new PropertyModel("", "Auto Exercise Event 8", "", "", view.LoadTransferEvent8, "", false, 1);

            MainFormController.at1000Device.AutoExerciseEvent9.AutoExercise = new PropertyModel("", "Auto Exercise Event 9", "", "", view.AutoExerciseEvent9, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent9.EventOccurance = new PropertyModel("", "Auto Exercise Event 9", "", "", view.EventOccuranceEvent9, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent9.EventDay = new PropertyModel("", "Auto Exercise Event 9", "", "", view.EventDayEvent9, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent9.StartTime = new PropertyModel("", "Auto Exercise Event 9", "", "", view.StartTimeEvent9, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent9.Duration = new PropertyModel("", "Auto Exercise Event 9", "", "", view.DurationEvent9, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent9.LoadTransfer = new PropertyModel("", "Auto Exercise Event 9", "", "", view.LoadTransferEvent9, "", false, 1);

            MainFormController.at1000Device.AutoExerciseEvent10.AutoExercise = new PropertyModel("", "Auto Exercise Event 10", "", "", view.AutoExerciseEvent10, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent10.EventOccurance = new PropertyModel("", "Auto Exercise Event 10", "", "", view.EventOccuranceEvent10, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent10.EventDay = new PropertyModel("", "Auto Exercise Event 10", "", "", view.EventDayEvent10, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent10.StartTime = new PropertyModel("", "Auto Exercise Event 10", "", "", view.StartTimeEvent10, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent10.Duration = new PropertyModel("", "Auto Exercise Event 10", "", "", view.DurationEvent10, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent10.LoadTransfer = new PropertyModel("", "Auto Exercise Event 10", "", "", view.LoadTransferEvent10, "", false, 1);

            MainFormController.at1000Device.AutoExerciseEvent11.AutoExercise = new PropertyModel("", "Auto Exercise Event 11", "", "", view.AutoExerciseEvent11, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent11.EventOccurance = new PropertyModel("", "Auto Exercise Event 11", "", "", view.EventOccuranceEvent11, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent11.EventDay = new PropertyModel("", "Auto Exercise Event 11", "", "", view.EventDayEvent11, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent11.StartTime = new PropertyModel("", "Auto Exercise Event 11", "", "", view.StartTimeEvent11, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent11.Duration = new PropertyModel("", "Auto Exercise Event 11", "", "", view.DurationEvent11, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent11.LoadTransfer = new PropertyModel("", "Auto Exercise Event 11", "", "", view.LoadTransferEvent11, "", false, 1);

            MainFormController.at1000Device.AutoExerciseEvent12.AutoExercise = new PropertyModel("", "Auto Exercise Event 12", "", "", view.AutoExerciseEvent12, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent12.EventOccurance = new PropertyModel("", "Auto Exercise Event 12", "", "", view.EventOccuranceEvent12, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent12.EventDay = new PropertyModel("", "Auto Exercise Event 12", "", "", view.EventDayEvent12, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent12.StartTime = new PropertyModel("", "Auto Exercise Event 12", "", "", view.StartTimeEvent12, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent12.Duration = new PropertyModel("", "Auto Exercise Event 12", "", "", view.DurationEvent12, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent12.LoadTransfer = new PropertyModel("", "Auto Exercise Event 12", "", "", view.LoadTransferEvent12, "", false, 1);

            // After the last assignment the handler returns with the device object updated and
            // makes no further calls.
            MainFormController.at1000Device.AutoExerciseEvent13.AutoExercise = new PropertyModel("", "Auto Exercise Event 13", "", "", view.AutoExerciseEvent13, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent13.EventOccurance = new PropertyModel("", "Auto Exercise Event 13", "", "", view.EventOccuranceEvent13, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent13.EventDay = new PropertyModel("", "Auto Exercise Event 13", "", "", view.EventDayEvent13, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent13.StartTime = new PropertyModel("", "Auto Exercise Event 13", "", "", view.StartTimeEvent13, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent13.Duration = new PropertyModel("", "Auto Exercise Event 13", "", "", view.DurationEvent13, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent13.LoadTransfer = new PropertyModel("", "Auto Exercise Event 13", "", "", view.LoadTransferEvent13, "", false, 1);

            MainFormController.at1000Device.AutoExerciseEvent14.AutoExercise = new PropertyModel("", "Auto Exercise Event 14", "", "", view.AutoExerciseEvent14, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent14.EventOccurance = new PropertyModel("", "Auto Exercise Event 14", "", "", view.EventOccuranceEvent14, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent14.EventDay = new PropertyModel("", "Auto Exercise Event 14", "", "", view.EventDayEvent14, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent14.StartTime = new PropertyModel("", "Auto Exercise Event 14", "", "", view.StartTimeEvent14, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent14.Duration = new PropertyModel("", "Auto Exercise Event 14", "", "", view.DurationEvent14, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent14.LoadTransfer = new PropertyModel("", "Auto Exercise Event 14", "", "", view.LoadTransferEvent14, "", false, 1);

            MainFormController.at1000Device.AutoExerciseEvent15.AutoExercise = new PropertyModel("", "Auto Exercise Event 15", "", "", view.AutoExerciseEvent15, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent15.EventOccurance = new PropertyModel("", "Auto Exercise Event 15", "", "", view.EventOccuranceEvent15, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent15.EventDay = new PropertyModel("", "Auto Exercise Event 15", "", "", view.EventDayEvent15, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent15.StartTime = new PropertyModel("", "Auto Exercise Event 15", "", "", view.StartTimeEvent15, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent15.Duration = new PropertyModel("", "Auto Exercise Event 15", "", "", view.DurationEvent15, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent15.LoadTransfer = new PropertyModel("", "Auto Exercise Event 15", "", "", view.LoadTransferEvent15, "", false, 1);

            // Event 16 ends the save. At this point all ninety-six event properties written here
            // (16 events × 6 fields) point at PropertyModel objects built from the view during
            // this call.
            MainFormController.at1000Device.AutoExerciseEvent16.AutoExercise = new PropertyModel("", "Auto Exercise Event 16", "", "", view.AutoExerciseEvent16, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent16.EventOccurance = new PropertyModel("", "Auto Exercise Event 16", "", "", view.EventOccuranceEvent16, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent16.EventDay = new PropertyModel("", "Auto Exercise Event 16", "", "", view.EventDayEvent16, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent16.StartTime = new PropertyModel("", "Auto Exercise Event 16", "", "", view.StartTimeEvent16, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent16.Duration = new PropertyModel("", "Auto Exercise Event 16", "", "", view.DurationEvent16, "", false, 1);
            MainFormController.at1000Device.AutoExerciseEvent16.LoadTransfer = new PropertyModel("", "Auto Exercise Event 16", "", "", view.LoadTransferEvent16, "", false, 1);
        }
    }
}
