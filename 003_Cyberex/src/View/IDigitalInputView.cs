/*
 * Declares enable status and alarm integers for inputs 1 and 2, write-only string lists SetStatus
 * and SetAlarm, a SaveData event and two methods. SetForeColor takes no arguments, and
 * SetInformation takes six strings, so default, limit and increment values all arrive as text.
 */
using System;
using System.Collections.Generic;

namespace Cyberex.View
{
    public interface IDigitalInputView
    {
        #region Properties

        // Properties
        int DigitalInput1EnableStatus { get; set; }
        int DigitalInput1EnableAlarm { get; set; }
        int DigitalInput2EnableStatus { get; set; }
        int DigitalInput2EnableAlarm { get; set; }
        List<string> SetStatus { set; }
        List<string> SetAlarm { set; }

        #endregion Properties

        #region Events

        // Events
        event EventHandler<EventArgs> SaveData;

        #endregion Events

        #region Methods

        // Methods
        void SetForeColor();
        void SetInformation(string parametername, string defaultvalue, string minimumvalue, string maximumvalue, string incrementvalue, string description);

        #endregion Methods
    }
}
