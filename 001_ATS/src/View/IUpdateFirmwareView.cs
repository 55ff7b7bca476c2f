/*
 * Offers a firmware-update event and a readable, settable progress value.
 */
using System;

namespace ATS.View
{
    public interface IUpdateFirmwareView
    {
        event EventHandler<EventArgs> UpdateFirmwareToDevice;

        int ProgressBarValue { get; set; }

    }
}
