/*
 * Declares a simpler monitoring row with one decimal threshold instead of trip and return values,
 * plus a set-only SetDetection list for its int Detection.
 */
using System.Collections.Generic;
using System.Windows.Forms;

namespace ATS.View
{
    public interface IMonitoringCtrlUCView
    {
        #region Properties 

        List<string> SetDetection { set; }
        string TypeName { get; set; }
        string ThresholdName { get; set; }
        string ThresholdUnit { get; set; }
        int Detection { get; set; }
        decimal Threshold { get; set; }

        #endregion
    }
}
