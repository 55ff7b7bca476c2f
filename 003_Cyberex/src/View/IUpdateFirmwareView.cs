/*
 * Declares a readable and settable integer ProgressBarValue and an UpdateFirmwareToDevice event
 * with plain EventArgs.
 */
using System;

namespace Cyberex.View
{
    public interface IUpdateFirmwareView
    {
        #region Properties

        // Properties
        int ProgressBarValue { get; set; }

        #endregion Properties

        #region Events

        // Events
        event EventHandler<EventArgs> UpdateFirmwareToDevice;

        #endregion Events
    }
}
