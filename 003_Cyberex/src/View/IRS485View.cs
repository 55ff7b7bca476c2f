/*
 * Declares four write-only string lists for baud rate, parity, stop bit and number of slaves, each
 * paired with a read-write integer of the same base name, plus a SaveData event with plain
 * EventArgs.
 */
using System;
using System.Collections.Generic;

namespace Cyberex.View
{
    public interface IRS485View
    {
        #region Properties

        // Properties
        List<string> SetBaudRate { set; }
        List<string> SetParity { set; }
        List<string> SetStopBit { set; }
        List<string> SetNoOfSlaves { set; }
        int BaudRate { get; set; }
        int Parity { get; set; }
        int StopBit { get; set; }
        int NoOfSlaves { get; set; }

        #endregion Properties

        #region Events

        // Events
        event EventHandler<EventArgs> SaveData;

        #endregion Events
    }
}
