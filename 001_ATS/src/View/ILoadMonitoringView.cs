/*
 * Declares what a screen must provide to edit a supply rating, a CT location and ratio, and three
 * protection rules (over-current, overload, unbalanced load), each with an action, a threshold and
 * a delay. SaveData is raised when the values should be stored. All twelve values are int. The
 * four choice fields get set-only string lists, and the other eight each get a get/set decimal[]
 * range.
 */
using System;
using System.Collections.Generic;

namespace ATS.View
{
    public interface ILoadMonitoringView
    {
        #region Properties

        List<string> SetOverCurrentAction { set; }
        List<string> SetOverLoadAction { set; }
        List<string> SetUnbalancedLoadAction { set; }
        List<string> SetCTLocation { set; }

        int S2SupplyRating { get; set; }
        int CTLocation { get; set; }
        int LoadCTRatio { get; set; }
        int OverCurrentAction { get; set; }
        int OverCurrentThreshold { get; set; }
        int OverCurrentDelay { get; set; }
        int OverLoadAction { get; set; }
        int OverLoadThreshold { get; set; }
        int OverLoadDelay { get; set; }
        int UnbalancedLoadAction { get; set; }
        int UnbalancedLoadThreshold { get; set; }
        int UnbalancedLoadDelay { get; set; }
         
        /// <summary>
        /// Each range is a decimal[] although the value it names is int, so any comparison between
        /// a range element and its value mixes decimal and int.
        /// </summary>
        decimal[] SetRangeS2SupplyRating { get; set; }
        decimal[] SetRangeLoadCTRatio { get; set; }
        decimal[] SetRangeOverCurrentThreshold { get; set; }
        decimal[] SetRangeOverCurrentDelay { get; set; }
        decimal[] SetRangeOverLoadThreshold { get; set; }
        decimal[] SetRangeOverLoadDelay { get; set; }
        decimal[] SetRangeUnbalancedLoadThreshold { get; set; }
        decimal[] SetRangeUnbalancedLoadDelay { get; set; }

        #endregion

        #region Event

        event EventHandler<EventArgs> SaveData;

        #endregion
    }
}
