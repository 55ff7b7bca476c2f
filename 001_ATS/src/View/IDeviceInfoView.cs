using System.Data;

namespace ATS.View
{
    /// <summary>
    /// View that shows device information as a table.
    /// </summary>
    public interface IDeviceInfoView
    {
        /// <summary>
        /// Display device information on view
        /// </summary>
        void GetDeviceInfo(DataTable GetInfo);
    }
}
