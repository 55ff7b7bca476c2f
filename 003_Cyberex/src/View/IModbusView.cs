/*
 * Declares four write-only string lists, seven read-write integers, a SaveData event, and three
 * int arrays with the SetRange prefix for slave id, response timeout and maximum repeated
 * attempts. Unlike the string lists, which can only be assigned, the int arrays have both a getter
 * and a setter.
 */
using System;
using System.Collections.Generic;

namespace Cyberex.View
{
    public interface IModbusView
    {
        #region Properties

        // Properties
        List<string> SetModbusType { set; }
        List<string> SetGCUPollingRate { set; }
        List<string> SetModbusMapSource { set; }
        List<string> SetParameterComparision { set; }
        int ModbusType { get; set; }
        int SlaveId { get; set; }
        int ResponseTimeOut { get; set; }
        int MaxRepeatedAttempts { get; set; }
        int GCUPollingRate { get; set; }        
        int ModbusMapSource { get; set; }
        int ParameterComparision { get; set; }
        int[] SetRangeSlaveId { get; set; }
        int[] SetRangeResponseTimeOut { get; set; }
        int[] SetRangeMaxRepeatedAttempts { get; set; }

        #endregion Properties

        #region Events

        // Events
        event EventHandler<EventArgs> SaveData;

        #endregion Events
    }
}
