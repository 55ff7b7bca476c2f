/*
 * Declares a monitoring row with label and unit strings, an int Detection, and decimal trip and
 * return values. It has no list setter, so this interface supplies no choices for Detection.
 */
using System.Windows.Forms;

namespace ATS.View
{
    public interface IMonitoringControlUCView
    {
        #region Properties 

        string TypeName { get; set; }
        string DetectionName { get; set; }
        string TripName { get; set; }
        string TripUnit { get; set; }
        string ReturnName { get; set; }
        string ReturnUnit { get; set; }
        int Detection { get; set; }
        decimal TripValue { get; set; }
        decimal ReturnValue { get; set; }

        #endregion

    }
}
