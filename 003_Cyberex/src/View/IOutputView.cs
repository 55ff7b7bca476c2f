/*
 * Declares write-only string lists SetLogic and SetStatus, status and logic integers for outputs 1
 * and 2, a SaveData event, a parameterless SetForeColor, and SetInformation with six string
 * parameters. This is the same shape as the digital input view.
 */
using System;
using System.Collections.Generic;

namespace Cyberex.View
{
    public interface IOutputView
    {
        #region Properties

        // Properties
        List<string> SetLogic { set; }
        List<string> SetStatus { set; }
        int Output1Status { get; set; }
        int Output1Logic { get; set; }
        int Output2Status { get; set; }
        int Output2Logic { get; set; }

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
