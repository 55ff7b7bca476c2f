using System;
using System.Collections.Generic;

namespace Cyberex.View
{
    /// <summary>
    /// Mobile messaging page; SetAccessLevel fills the access level choices.
    /// </summary>
    public interface IGSMView
    {
        #region Properties

        // Properties
        List<string> SetAccessLevel { set; }
        bool EnableGSMCommunication { get; set; }
        /// <summary>
        /// Numbers are held as int, so values beyond the int range cannot be stored here.
        /// </summary>
        int MobileNumber { get; set; }
        int AccessLevel { get; set; }
        bool EnableSMSAlarm { get; set; }
        int MessageCentreNumber { get; set; }
        int SimPin { get; set; }
        int IMEINumber { get; set; }
        string ServiceProvider { get; set; }
        int ModemLocationLatitude { get; set; }
        int ModemLocationLongitude { get; set; }

        #endregion Properties

        #region Events

        // Events
        event EventHandler<EventArgs> SaveData;

        #endregion Events
    }
}
