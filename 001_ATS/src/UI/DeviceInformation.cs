using ATS.Controller;
using ATS.View;
using System.Data;
using System.Windows.Forms;

namespace ATS.UI
{
    /// <summary>
    /// Class to show the Device Information.
    /// </summary>
    public partial class DeviceInformation : Form, IDeviceInfoView
    {
        /// <summary>
        /// Declare private Device controller;
        /// </summary>
        private DeviceInformationController controller;

        /// <summary>
        /// Initializes a new instance of the <see cref="DeviceInformation"/> class.
        /// </summary>
        public DeviceInformation()
        {
            InitializeComponent();
            // Keep this after InitializeComponent. The controller gets this view and may call
            // GetDeviceInfo, which needs dgvDeviceInfo to exist.
            controller = new DeviceInformationController(this);
        }

        /// <summary>
        /// Shows the given device information in the grid.
        /// </summary>
        /// <param name="GetInfo"></param>
        public void GetDeviceInfo(DataTable GetInfo)
        {
            // Rebinding replaces the previously shown table.
            dgvDeviceInfo.DataSource = GetInfo;
        }
    }
}
