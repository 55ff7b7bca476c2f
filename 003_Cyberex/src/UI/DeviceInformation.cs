/*
 * Shows a device information table in a fixed read-only grid, with a controller built around this
 * form as its view.
 */
namespace Cyberex.UI {
    using System.Data;
    using System.Windows.Forms;
    using Cyberex;
	using Cyberex.View;
	using Cyberex.Controller;
    
    public partial class DeviceInformation : Form,IDeviceInfoView
    {
        DeviceInformationController controller;
		public DeviceInformation() {
        	
            InitializeComponent();
            controller = new DeviceInformationController(this);
        }
        
        public void GetDeviceInfo(DataTable deviceInfoTable)
        {
        	dgvDeviceInfo.DataSource = deviceInfoTable;
        	// Expects at least two columns, sized to 180 and 280 pixels.
        	dgvDeviceInfo.Columns[0].Width = 180;
        	dgvDeviceInfo.Columns[1].Width = 280;
        }
    }
}
