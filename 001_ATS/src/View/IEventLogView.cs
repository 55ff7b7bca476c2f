using System.Data;

namespace ATS.View
{
    /// <summary>
    /// View that shows the device event log as a table.
    /// </summary>
    public interface IEventLogView
    {
        /// <summary>
        /// Set event log to the display
        /// </summary>
        void SetEventLog(DataTable GetInfo);
    }
}
