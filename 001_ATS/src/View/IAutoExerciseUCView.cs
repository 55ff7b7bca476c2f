/*
 * Declares what a presenter reads and writes on one auto exercise event control. The string lists
 * are write-only and fill its choice boxes. The rest are an enable flag, integer selections and
 * times, and decimal range arrays for start time and duration.
 */
using System.Collections.Generic;

namespace ATS.View
{
    /// <summary>
    /// View for one auto exercise event: its title, choice lists, values and ranges.
    /// </summary>
    public interface IAutoExerciseUCView
    {
        #region Properties

        string AutoExerciseEventTitle { get; set; }
        List<string> SetAutoExercize { set; }
        List<string> SetLoadTransfer { set; }
        List<string> SetEventOccurance { set; }
        List<string> SetEventDay { set; }
        bool EnableAutoExercise { get; set; }
        int AutoExercise { get; set; }
        int EventOccurance { get; set; }
        int EventDay { get; set; }
        int StartTime { get; set; }
        int Duration { get; set; }
        int LoadTransfer { get; set; }
        /// <summary>
        /// These bounds are decimal while StartTime and Duration are int, so a caller converts
        /// wherever a value meets its range.
        /// </summary>
        decimal[] SetRangeStartTime { get; set; }
        decimal[] SetRangeDuration { get; set; }

        #endregion
    }
}
