/*
 * Declares ServerIP, ServerPort and LTUniqueId as read-write strings, so the port is held as text,
 * plus a SaveData event.
 */
using System;

namespace Cyberex.View
{
    public interface ITempFormView
    {
        #region Properties

        // Properties
        string ServerIP { get; set; }
        string ServerPort { get; set; }
        string LTUniqueId { get; set; }

        #endregion Properties

        #region Events

        // Events
        event EventHandler<EventArgs> SaveData;

        #endregion Events
    }
}
