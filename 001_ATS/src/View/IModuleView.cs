/*
 * Declares what the module settings screen must provide, including a SaveData event raised to
 * store its values. Apart from ProfileName, every value has either a set-only string list or a
 * get/set decimal[] range, never both. There are eight list-backed values, from PowerOnMode to
 * ParityBit plus BatteryMonitoring. There are five range-backed values: Contrast, SlaveId,
 * LowBatteryThreshold, LowBatteryMonitoringDelay and S2RunDuration.
 */
using System;
using System.Collections.Generic;

namespace ATS.View
{
    public interface IModuleView
    {
        #region Properties

        List<string> SetPowerOnMode { set; }
        List<string> SetTestModeConfig { set; }
        List<string> SetPowerOnLampTest { set; }
        List<string> SetPowerSaveMode { set; }
        List<string> SetBatteryMonitoring { set; }
        List<string> SetCommunicationMode { set; }
        List<string> SetBaudRate { set; }
        List<string> SetParityBit { set; }

        string ProfileName { get; set; }
        int PowerOnMode { get; set; }
        int TestModeConfig { get; set; }
        int PowerOnLampTest { get; set; }
        int Contrast { get; set; }
        int PowerSaveMode { get; set; }
        int CommunicationMode { get; set; }
        int SlaveId { get; set; }
        int BaudRate { get; set; }
        int ParityBit { get; set; }
        int BatteryMonitoring { get; set; }
        /// <summary>
        /// LowBatteryThreshold is the only decimal value. Every other value except ProfileName is
        /// int.
        /// </summary>
        decimal LowBatteryThreshold { get; set; }
        int LowBatteryMonitoringDelay { get; set; }

        int S2RunDuration { get; set; }

        decimal[] SetRangeContrast { get; set; }
        decimal[] SetRangeSlaveId { get; set; }
        decimal[] SetRangeLowBatteryThreshold { get; set; }
        decimal[] SetRangeLowBatteryMonitoringDelay { get; set; }
        decimal[] SetRangeS2RunDuration { get; set; }

        #endregion

        #region Event

        event EventHandler<EventArgs> SaveData;

        #endregion
    }
}
