/*
 * Declares one method, GetDeviceInfo, which takes a DataTable from the caller rather than
 * returning one.
 */
using System.Data;

namespace Cyberex.View
{
    public interface IDeviceInfoView
    {
        #region Methods

        // Methods
        void GetDeviceInfo(DataTable deviceInfoTable);

        #endregion Methods
    }
}
