/*
 * Exposes a get-only dictionary of string pairs and a SaveData event.
 */
using System;
using System.Collections.Generic;

namespace ATS.View
{
    public interface IUpdateFactoryProfilesView
    {
        Dictionary<string, string> ProfileFiles { get; }

        event EventHandler<EventArgs> SaveData;
    }
}
