/*
 * Edits the server IP, server port and unique id as string properties for a
 * TestingConfigurationController, which receives this view in the constructor. Leaving the tab
 * control raises SaveData.
 */
using System;
using System.Windows.Forms;
using Cyberex.View;
using Cyberex.Controller;
using Cyberex.Properties;

namespace Cyberex.UI
{
    /// <summary>
    /// Temp form for testing class.
    /// </summary>
    public partial class TestingConfiguration : Form, ITempFormView
    {
        TestingConfigurationController controller;

        /// <summary>
        /// Initializes a new instance of the <see cref="TestingConfiguration"/> class.
        /// </summary>
        public TestingConfiguration()
        {
            InitializeComponent();
            controller = new TestingConfigurationController(this);
            controller.Initialize();
        }

        public event EventHandler<EventArgs> SaveData;

        public string ServerIP
        {
            get { return txtServerIP.Text; }
            // Trailing whitespace is dropped before display, and a null value throws.
            set { txtServerIP.Text = value.TrimEnd(); }
        }

        public string ServerPort
        {
            get { return txtServerPort.Text; }
            set { txtServerPort.Text = value.TrimEnd(); }
        }

        public string LTUniqueId
        {
            get { return txtLTUniqueId.Text; }
            set { txtLTUniqueId.Text = value.TrimEnd(); }
        }

        private void TempFormForTesting_Leave(object sender, EventArgs e)
        {
            // Raised directly, so a handler must be subscribed before the tab control loses focus.
            SaveData(this, System.EventArgs.Empty);
        }
    }
}
