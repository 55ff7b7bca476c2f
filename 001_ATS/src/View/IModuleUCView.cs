/*
 * Declares a module profile panel with a name, five int settings, and set-only string lists for
 * four of them (Contrast has none). Unlike IModuleView, it has a DeepSleepMode value but no
 * SaveData event and no ranges.
 */
using System.Collections.Generic;

namespace ATS.View
{
    public interface IModuleUCView
    {
        #region Properties

        List<string> SetPowerOnMode { set; }
        List<string> SetPowerOnLampTest { set; }
        List<string> SetPowerSaveMode { set; }
        List<string> SetDeepSleepMode { set; }

        string ProfileName { get; set; }
        int PowerOnMode { get; set; }
        int PowerOnLampTest { get; set; }
        int Contrast { get; set; }
        int PowerSaveMode { get; set; }
        int DeepSleepMode { get; set; }

        #endregion
    }
}
