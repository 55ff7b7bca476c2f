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
        /// Phone numbers and the IMEI are text: a 10-digit number already passes the int range.
        /// </summary>
        string MobileNumber { get; set; }
        int AccessLevel { get; set; }
        bool EnableSMSAlarm { get; set; }
        string MessageCentreNumber { get; set; }
        int SimPin { get; set; }
        string IMEINumber { get; set; }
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
