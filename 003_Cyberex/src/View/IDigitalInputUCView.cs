/*
 * Declares a name string, integer Status and Alarm, and two System.Drawing.Color properties that,
 * unlike the other Set-prefixed members in these views, can also be read.
 */
namespace Cyberex.View
{
    public interface IDigitalInputUCView
    {
        #region Properties

        // Properties
        string DigitalInputName { get; set; }
        int Status { get; set; }
        int Alarm { get; set; }
        System.Drawing.Color SetStatusForeColor { get; set; }
        System.Drawing.Color SetAlarmForeColor { get; set; }

        #endregion Properties
    }
}
