using System;
using System.Windows.Forms;
using ATS.Classes;
using ATS.Controller;
using ATS.UI.UserControls;
using ATS.View;

namespace ATS.UI
{
    /// <summary>
    /// 1) Main form to update firmware on device
    /// </summary>
    public partial class UpdateFirmware : Form, IUpdateFirmwareView
    {
        private UpdateFirmwareController controller;

        /// <summary>
        /// 2) Updating firmware
        /// </summary>
        public event EventHandler<EventArgs> UpdateFirmwareToDevice;

        /// <summary>
        /// The setter throws ArgumentOutOfRangeException for values outside the bar's
        /// Minimum..Maximum, which the designer leaves at 0..100.
        /// </summary>
        public int ProgressBarValue
        {
            get
            {
                return pbUpdateFirmware.Value;
            }
            set
            {
                pbUpdateFirmware.Value = value;
            }
        }

        public UpdateFirmware()
        {
            InitializeComponent();
            this.controller = new UpdateFirmwareController(this);
        }


        /// <summary>
        /// Starts the update through the controller, which reports the result, and closes the form.
        /// </summary>
        private void btnUpdate_Click(object sender, EventArgs e)
        {
            UpdateFirmwareToDevice?.Invoke(this, EventArgs.Empty);
            this.Close();
        }
    }
}
