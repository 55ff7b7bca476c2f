/*
 * Declares what a screen must provide to edit a low-voltage rule and a high-voltage rule, each
 * made of an action, a threshold and a delay, and to raise SaveData when values should be stored.
 */
using System;
using System.Collections.Generic;

namespace ATS.View
{
    public interface IBatteryMonitoringView
    {
        #region Properties

        List<string> SetLowVoltageAction { set; }

        List<string> SetHighVoltageAction { set; }

        int LowVoltageAction { get; set; }

        /// <summary>
        /// Thresholds are decimal and delays are int. Each threshold and delay has a get/set
        /// decimal[] range, and the two actions get their choices from set-only lists.
        /// </summary>
        decimal LowVoltageThreshold { get; set; }

        int LowVoltageDelay { get; set; }

        int HighVoltageAction { get; set; }

        decimal HighVoltageThreshold { get; set; }

        int HighVoltageDelay { get; set; }

        decimal[] SetRangeLowVoltageThreshold { get; set; }

        decimal[] SetRangeLowVoltageDelay { get; set; }

        decimal[] SetRangeHighVoltageThreshold { get; set; }

        decimal[] SetRangeHighVoltageDelay { get; set; }

        #endregion

        #region Events

        event EventHandler<EventArgs> SaveData;

        #endregion
    }
}
