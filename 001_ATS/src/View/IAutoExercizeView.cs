/*
 * Declares what a screen must provide to show and edit sixteen numbered scheduled-event slots,
 * plus one battery-monitoring value. Each slot has six int values read and written through get/set
 * properties. Four of those values also have set-only string-list properties that push choices
 * into the screen, and the duration has a decimal-array range property. The single SaveData event
 * carries plain EventArgs, so a handler gets no values with the call and can read them back
 * through the getters declared here. The slots are separate named members rather than an array, so
 * any change to the shape of one slot has to be repeated for all sixteen.
 */
using System;
using System.Collections.Generic;

namespace ATS.View
{
    public interface IAutoExercizeView
    {
        #region Properties

        /// <summary>
        /// The sixteen SetAutoExercizeEvent properties are set-only, so code holding this interface
        /// can assign a list of strings but cannot read it back. They are spelled Exercize, while
        /// the int properties below are spelled AutoExerciseEvent, so a search or rename using one
        /// spelling misses the other.
        /// </summary>
        List<string> SetAutoExercizeEvent1 { set;}
        List<string> SetAutoExercizeEvent2 { set; }
        List<string> SetAutoExercizeEvent3 { set; }
        List<string> SetAutoExercizeEvent4 { set; }
        List<string> SetAutoExercizeEvent5 { set; }
        List<string> SetAutoExercizeEvent6 { set; }
        List<string> SetAutoExercizeEvent7 { set; }
        List<string> SetAutoExercizeEvent8 { set; }
        List<string> SetAutoExercizeEvent9 { set; }
        List<string> SetAutoExercizeEvent10 { set; }
        List<string> SetAutoExercizeEvent11 { set; }
        List<string> SetAutoExercizeEvent12 { set; }
        List<string> SetAutoExercizeEvent13 { set; }
        List<string> SetAutoExercizeEvent14 { set; }
        List<string> SetAutoExercizeEvent15 { set; }
        List<string> SetAutoExercizeEvent16 { set; }

        /// <summary>
        /// These set-only string lists, one per slot, pair by name with the EventOccuranceEvent int
        /// properties. Like every list setter here, each hands the implementer a value to store or
        /// show and exposes no getter.
        /// </summary>
        List<string> SetEventOccuranceEvent1 { set; }
        List<string> SetEventOccuranceEvent2 { set; }
        List<string> SetEventOccuranceEvent3 { set; }
        List<string> SetEventOccuranceEvent4 { set; }
        List<string> SetEventOccuranceEvent5 { set; }
        List<string> SetEventOccuranceEvent6 { set; }
        List<string> SetEventOccuranceEvent7 { set; }
        List<string> SetEventOccuranceEvent8 { set; }
        List<string> SetEventOccuranceEvent9 { set; }
        List<string> SetEventOccuranceEvent10 { set; }
        List<string> SetEventOccuranceEvent11 { set; }
        List<string> SetEventOccuranceEvent12 { set; }
        List<string> SetEventOccuranceEvent13 { set; }
        List<string> SetEventOccuranceEvent14 { set; }
        List<string> SetEventOccuranceEvent15 { set; }
        List<string> SetEventOccuranceEvent16 { set; }

        /// <summary>
        /// These are set-only string lists for the EventDay value of each slot. The implementer
        /// receives the whole List&lt;string&gt; reference on assignment, and the interface itself
        /// holds no state.
        /// </summary>
        List<string> SetEventDayEvent1 { set; }
        List<string> SetEventDayEvent2 { set; }
        List<string> SetEventDayEvent3 { set; }
        List<string> SetEventDayEvent4 { set; }
        List<string> SetEventDayEvent5 { set; }
        List<string> SetEventDayEvent6 { set; }
        List<string> SetEventDayEvent7 { set; }
        List<string> SetEventDayEvent8 { set; }
        List<string> SetEventDayEvent9 { set; }
        List<string> SetEventDayEvent10 { set; }
        List<string> SetEventDayEvent11 { set; }
        List<string> SetEventDayEvent12 { set; }
        List<string> SetEventDayEvent13 { set; }
        List<string> SetEventDayEvent14 { set; }
        List<string> SetEventDayEvent15 { set; }
        List<string> SetEventDayEvent16 { set; }

        /// <summary>
        /// These are set-only string lists for each slot's LoadTransfer value. Together with the
        /// three groups above, they cover the only four of the six per-slot values that have a list
        /// setter.
        /// </summary>
        List<string> SetLoadTransferEvent1 { set; }
        List<string> SetLoadTransferEvent2 { set; }
        List<string> SetLoadTransferEvent3 { set; }
        List<string> SetLoadTransferEvent4 { set; }
        List<string> SetLoadTransferEvent5 { set; }
        List<string> SetLoadTransferEvent6 { set; }
        List<string> SetLoadTransferEvent7 { set; }
        List<string> SetLoadTransferEvent8 { set; }
        List<string> SetLoadTransferEvent9 { set; }
        List<string> SetLoadTransferEvent10 { set; }
        List<string> SetLoadTransferEvent11 { set; }
        List<string> SetLoadTransferEvent12 { set; }
        List<string> SetLoadTransferEvent13 { set; }
        List<string> SetLoadTransferEvent14 { set; }
        List<string> SetLoadTransferEvent15 { set; }
        List<string> SetLoadTransferEvent16 { set; }

        /// <summary>
        /// Each slot has six get/set int values, always in the order AutoExercise, EventOccurance,
        /// EventDay, StartTime, Duration, LoadTransfer. All are plain int, so they can never be
        /// null, and the interface applies no range check of its own.
        /// </summary>
        int AutoExerciseEvent1 { get; set; }
        int EventOccuranceEvent1 { get; set; }
        int EventDayEvent1 { get; set; }
        /// <summary>
        /// StartTime is the only per-slot value with neither a list setter nor a SetRange property,
        /// so nothing declared here gives the screen a set of allowed values for it.
        /// </summary>
        int StartTimeEvent1 { get; set; }
        /// <summary>
        /// Duration is the only per-slot value with a matching decimal[] range property,
        /// SetRangeDurationEvent1 for this slot.
        /// </summary>
        int DurationEvent1 { get; set; }
        int LoadTransferEvent1 { get; set; }

        /// <summary>
        /// Slots 2 to 16 repeat slot 1 exactly, with only the trailing number changed.
        /// </summary>
        int AutoExerciseEvent2 { get; set; }
        int EventOccuranceEvent2 { get; set; }
        int EventDayEvent2 { get; set; }
        int StartTimeEvent2 { get; set; }
        int DurationEvent2 { get; set; }
        int LoadTransferEvent2 { get; set; }

        int AutoExerciseEvent3 { get; set; }
        int EventOccuranceEvent3 { get; set; }
        int EventDayEvent3 { get; set; }
        int StartTimeEvent3 { get; set; }
        int DurationEvent3 { get; set; }
        int LoadTransferEvent3 { get; set; }

        int AutoExerciseEvent4 { get; set; }
        int EventOccuranceEvent4 { get; set; }
        int EventDayEvent4 { get; set; }
        int StartTimeEvent4 { get; set; }
        int DurationEvent4 { get; set; }
        int LoadTransferEvent4 { get; set; }

        int AutoExerciseEvent5 { get; set; }
        int EventOccuranceEvent5 { get; set; }
        int EventDayEvent5 { get; set; }
        int StartTimeEvent5 { get; set; }
        int DurationEvent5 { get; set; }
        int LoadTransferEvent5 { get; set; }

        int AutoExerciseEvent6 { get; set; }
        int EventOccuranceEvent6 { get; set; }
        int EventDayEvent6 { get; set; }
        int StartTimeEvent6 { get; set; }
        int DurationEvent6 { get; set; }
        int LoadTransferEvent6 { get; set; }

        int AutoExerciseEvent7 { get; set; }
        int EventOccuranceEvent7 { get; set; }
        int EventDayEvent7 { get; set; }
        int StartTimeEvent7 { get; set; }
        int DurationEvent7 { get; set; }
        int LoadTransferEvent7 { get; set; }

        int AutoExerciseEvent8 { get; set; }
        int EventOccuranceEvent8 { get; set; }
        int EventDayEvent8 { get; set; }
        int StartTimeEvent8 { get; set; }
        int DurationEvent8 { get; set; }
        int LoadTransferEvent8 { get; set; }

        int AutoExerciseEvent9 { get; set; }
        int EventOccuranceEvent9 { get; set; }
        int EventDayEvent9 { get; set; }
        int StartTimeEvent9 { get; set; }
        int DurationEvent9 { get; set; }
        int LoadTransferEvent9 { get; set; }

        int AutoExerciseEvent10 { get; set; }
        int EventOccuranceEvent10 { get; set; }
        int EventDayEvent10 { get; set; }
        int StartTimeEvent10 { get; set; }
        int DurationEvent10 { get; set; }
        int LoadTransferEvent10 { get; set; }

        int AutoExerciseEvent11 { get; set; }
        int EventOccuranceEvent11 { get; set; }
        int EventDayEvent11 { get; set; }
        int StartTimeEvent11 { get; set; }
        int DurationEvent11 { get; set; }
        int LoadTransferEvent11 { get; set; }

        int AutoExerciseEvent12 { get; set; }
        int EventOccuranceEvent12 { get; set; }
        int EventDayEvent12 { get; set; }
        int StartTimeEvent12 { get; set; }
        int DurationEvent12 { get; set; }
        int LoadTransferEvent12 { get; set; }

        int AutoExerciseEvent13 { get; set; }
        int EventOccuranceEvent13 { get; set; }
        int EventDayEvent13 { get; set; }
        int StartTimeEvent13 { get; set; }
        int DurationEvent13 { get; set; }
        int LoadTransferEvent13 { get; set; }

        int AutoExerciseEvent14 { get; set; }
        int EventOccuranceEvent14 { get; set; }
        int EventDayEvent14 { get; set; }
        int StartTimeEvent14 { get; set; }
        int DurationEvent14 { get; set; }
        int LoadTransferEvent14 { get; set; }

        int AutoExerciseEvent15 { get; set; }
        int EventOccuranceEvent15 { get; set; }
        int EventDayEvent15 { get; set; }
        int StartTimeEvent15 { get; set; }
        int DurationEvent15 { get; set; }
        int LoadTransferEvent15 { get; set; }

        int AutoExerciseEvent16 { get; set; }
        int EventOccuranceEvent16 { get; set; }
        int EventDayEvent16 { get; set; }
        int StartTimeEvent16 { get; set; }
        int DurationEvent16 { get; set; }
        int LoadTransferEvent16 { get; set; }

        /// <summary>
        /// This is one shared value, not a per-slot one. It is typed as int rather than bool, so
        /// the interface accepts any integer and leaves its meaning to the implementer.
        /// </summary>
        int IsBatteryMonitoringEnabled { get; set;}

        /// <summary>
        /// These get/set decimal arrays, one per slot, are tied by name to the DurationEvent
        /// values. Unlike the list setters above they can be read back, and the interface fixes
        /// neither their length nor what each element holds.
        /// </summary>
        decimal[] SetRangeDurationEvent1 { get; set; }
        decimal[] SetRangeDurationEvent2 { get; set; }
        decimal[] SetRangeDurationEvent3 { get; set; }
        decimal[] SetRangeDurationEvent4 { get; set; }
        decimal[] SetRangeDurationEvent5 { get; set; }
        decimal[] SetRangeDurationEvent6 { get; set; }
        decimal[] SetRangeDurationEvent7 { get; set; }
        decimal[] SetRangeDurationEvent8 { get; set; }
        decimal[] SetRangeDurationEvent9 { get; set; }
        decimal[] SetRangeDurationEvent10 { get; set; }
        decimal[] SetRangeDurationEvent11 { get; set; }
        decimal[] SetRangeDurationEvent12 { get; set; }
        decimal[] SetRangeDurationEvent13 { get; set; }
        decimal[] SetRangeDurationEvent14 { get; set; }
        decimal[] SetRangeDurationEvent15 { get; set; }
        decimal[] SetRangeDurationEvent16 { get; set; }

        #endregion

        #region Events

        /// <summary>
        /// The event is raised with plain EventArgs, which carry no data, so a handler gets only
        /// the sender and reads current values through the getters above. The implementer decides
        /// when it fires.
        /// </summary>
        event EventHandler<EventArgs> SaveData;

        #endregion

    }
}
