/*
 * Declares three read-write integer properties, Status, Alarm and AlarmThreshold, for an
 * implementing view to expose.
 */
namespace Cyberex.View
{
    public interface IAnalogInputUCView
    {
        #region Properties

        int Status { get; set; }
        int Alarm { get; set; }
        int AlarmThreshold { get; set; }

        #endregion Properties
    }
}
