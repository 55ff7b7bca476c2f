/*
 * Declares three write-only string lists, each paired by name with a read-write integer, plus an
 * APN string property and a SaveData event that carries plain EventArgs.
 */
using System;
using System.Collections.Generic;

namespace Cyberex.View
{
    public interface IServerCommunicationView
    {
        #region Properties

        // Properties
        List<string> SetGPRSCommunication { set; }
        List<string> SetConnectionMode { set; }
        List<string> SetConnectionFailureAction { set; }
        int GPRSCommunication { get; set; }
        string APN { get; set; }
        int ConnectionMode { get; set; }
        int ConnectionFailureAction { get; set; }

        #endregion Properties

        #region Events

        // Events
        event EventHandler<EventArgs> SaveData;

        #endregion Events
    }
}
