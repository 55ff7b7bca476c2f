/*
 * Declares a write-only string list SetGCUType and a FlashModbusMapToDevice event with plain
 * EventArgs, so handlers get no data from the event itself.
 */
using System;
using System.Collections.Generic;

namespace Cyberex.View
{
    public interface IFlashModbusMapView
    {
        #region Properties

        // Properties
        List<string> SetGCUType { set; }

        #endregion Properties

        #region Events

        // Events
        event EventHandler<EventArgs> FlashModbusMapToDevice;

        #endregion Events
    }
}
