/*
 * Runs the main window of a configuration tool and serves as the view that MainFormController
 * drives. The constructor hands the form to the controller and registers the window handle with
 * it, and WndProc then passes every window message to the controller. Menu and toolbar commands
 * either raise the form's events for handlers to act on, or place a summary, testing or firmware
 * form themselves. A one-second timer raises PoolingTimerTick and then enables or disables the
 * device commands from the IsDeviceDetected and IsDevicePresent flags. Before most commands, focus
 * and selection move to the first page of the navigation tree.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.IO;
using System.IO.Ports;
using System.Linq;
using System.Runtime.InteropServices;
using System.Threading;
using System.Windows.Forms;
using Cyberex.Classes;
using Cyberex.Controller;
using Cyberex.View;
using Microsoft.Win32;

using System.Management;

namespace Cyberex.UI
{
    /// <summary>
    /// Handlers reach the tree and the content area by child index, not by field.
    /// scMainMenu.Controls[0].Controls[0].Controls[0] is the first child of ucMainMenu1.
    /// scMainMenu.Controls[1].Controls[0].Controls[0] is scMainContainer.Panel1, the empty panel
    /// that pages go into. Moving controls in InitializeComponent breaks these paths.
    /// </summary>
    public class MainForm : Form, IMainFormView
    {
        #region Member Variables

        /// <summary>
        /// Created in the constructor before this.Handle is read; WndProc calls it on each message.
        /// </summary>
        MainFormController controller;
        /// <summary>
        /// Designer container that owns the polling timer; Dispose releases it.
        /// </summary>
        private System.ComponentModel.IContainer components;
        /// <summary>
        /// Shared through the class name by any code in the application. WndProc closes or disposes
        /// it on every message while IsDevicePresent is false.
        /// </summary>
        public static SerialPort serialPort = new SerialPort();

        #endregion

        #region Events

        /// <summary>
        /// Each event is raised with Invoke directly, so a handler must be attached before its
        /// command runs, or the call throws NullReferenceException.
        /// </summary>
        public event EventHandler<EventArgs> NewConfiguration;
        public event EventHandler<EventArgs> ReadConfigurationFromFile;
        public event EventHandler<EventArgs> ReadConfigurationFromDevice;
        public event EventHandler<EventArgs> PoolingTimerTick;
        public event EventHandler<EventArgs> ReadBufferParametersFromDevice;

        #endregion

        #region Properties

        /// <summary>
        /// Configuration File Name
        /// </summary>
        public String ConfigurationFileName
        {
            // The open handlers fill this from the dialog before raising
            // ReadConfigurationFromFile, so that event's handlers read the chosen path here.
            get;
            set;
        }

        /// <summary>
        /// Is Device Present
        /// </summary>
        public Boolean IsDevicePresent
        {
            // Read by WndProc after each message and by the timer; false makes WndProc release the
            // serial port and the timer switch the sniffer off.
            get;
            set;
        }

        /// <summary>
        /// Is Device Connected
        /// </summary>
        public Boolean IsDeviceConnected
        {
            get;
            set;
        }

        /// <summary>
        /// Is Device Detected
        /// </summary>
        public Boolean IsDeviceDetected
        {
            // On each timer tick this chooses between enabling the read, write, firmware and info
            // commands or enabling the sniffer instead.
            get;
            set;
        }

        /// <summary>
        /// Is Sniffer Start
        /// </summary>
        public Boolean IsSnifferStart
        {
            // Set by the sniffer item and cleared by the timer only when no device is present. The
            // item's caption, not this flag, decides which way a click toggles.
            get;
            set;
        }

        /// <summary>
        /// Set Parameter Name
        /// </summary>
        public String SetParameterName
        {
            set
            {
                ucInformationPanel1.lblParameterName.Text = value;
                // The name doubles as the switch for the whole panel: an empty string hides all
                // its labels and the description box, while any other value, null included, shows
                // them.
                if (value != "")
                {
                    ShowInformation();
                }
                else
                {
                    HideInformation();
                }
            }
            get
            {
                return ucInformationPanel1.lblParameterName.Text;
            }
        }

        /// <summary>
        /// Set Default Value
        /// </summary>
        public String SetDefaultValue
        {
            set
            {
                // Writes the text only; whether it is visible follows the last SetParameterName
                // value.
                ucInformationPanel1.lblDefaultValue.Text = value;
            }
            get
            {
                return ucInformationPanel1.lblDefaultValue.Text;
            }
        }

        /// <summary>
        /// Set Minimum Value
        /// </summary>
        public String SetMinimumValue
        {
            set
            {
                ucInformationPanel1.lblMinimumValue.Text = value;
            }
            get
            {
                return ucInformationPanel1.lblMinimumValue.Text;
            }
        }

        /// <summary>
        /// Set Maximum Value
        /// </summary>
        public String SetMaximumValue
        {
            set
            {
                ucInformationPanel1.lblMaximumValue.Text = value;
            }
            get
            {
                return ucInformationPanel1.lblMaximumValue.Text;
            }
        }

        /// <summary>
        /// Set Increment Value
        /// </summary>
        public String SetIncrementValue
        {
            set
            {
                ucInformationPanel1.lblIncrementValue.Text = value;
            }
            get
            {
                return ucInformationPanel1.lblIncrementValue.Text;
            }
        }

        /// <summary>
        /// Set Description
        /// </summary>
        public String SetDescription
        {
            set 
            {
                // Like the labels, the description box is shown or hidden only through
                // SetParameterName.
                ucInformationPanel1.txtDescriptionValue.Text = value;
            }
            get 
            {
                return ucInformationPanel1.txtDescriptionValue.Text;
            }
        }
        #endregion

        #region Constructor

        public MainForm()
        {
            // Must run first, because the reordering and the controller below use the controls it
            // creates.
            InitializeComponent();
            // Mono lists a SplitContainer's panels in reverse; the handlers reach them by index.
            scMainMenu.Controls.SetChildIndex(scMainMenu.Panel1, 0);
            scMainContainer.Controls.SetChildIndex(scMainContainer.Panel1, 0);

            controller = new MainFormController(this);

            // Reading this.Handle creates the window if needed; the controller receives that
            // handle with this GUID, and WndProc later passes it the window's messages.
            Guid usbGuid = new Guid("4d36e978-e325-11ce-bfc1-08002be10318");
            controller.RegisterNotification(ref usbGuid, this.Handle);
        }

        #endregion

        #region Control Events

        /// <summary>
        /// Opens the summary page in save mode. The type check guards the cast, and selecting
        /// Nodes[0].FirstNode needs the tree to have at least one root. The content panel is
        /// emptied so the new page is its only child.
        /// </summary>
        private void tsmiSave_Click(object sender, EventArgs e)
        {
            if (this.Controls["scMainMenu"].Controls[0].Controls[0].Controls[0].GetType() == typeof(TreeView))
            {
                TreeView menu = (TreeView)this.Controls["scMainMenu"].Controls[0].Controls[0].Controls[0];
                menu.Select();
                menu.SelectedNode = menu.Nodes[0].FirstNode;
            }
            this.Controls["scMainMenu"].Controls[1].Controls[0].Controls[0].Controls.Clear();

            // TopLevel must be false before the form is added to a control collection, because a
            // top-level form cannot be a child control.
            ConfigurationSummary config = new ConfigurationSummary();
            config.IsSaveEnable = true;
            config.IsWriteEnable = false;
            config.TopLevel = false;
            this.Controls["scMainMenu"].Controls[1].Controls[0].Controls[0].Controls.Add(config);
            config.Show();

        }

        /// <summary>
        /// Nothing happens if the dialog is cancelled. After the load the first child of the first
        /// root is selected again, so navigation restarts at the first page of the configuration
        /// just read.
        /// </summary>
        private void tsmiOpen_Click(object sender, EventArgs e)
        {
            if (ofdOpenConfigurationFile.ShowDialog() == DialogResult.OK)
            {
                ConfigurationFileName = ofdOpenConfigurationFile.FileName;
                // Tree first, as the other commands do: the shown page saves before the file
                // replaces the model, not over it when the page is removed.
                this.Controls["scMainMenu"].Controls[0].Controls[0].Controls[0].Select();
                ReadConfigurationFromFile.Invoke(this, EventArgs.Empty);
                if (this.Controls["scMainMenu"].Controls[0].Controls[0].Controls[0].GetType() == typeof(TreeView))
                {
                    TreeView menu = (TreeView)this.Controls["scMainMenu"].Controls[0].Controls[0].Controls[0];
                    menu.SelectedNode = menu.Nodes[0].FirstNode;
                }
            }
        }

        /// <summary>
        /// Resets the tree like the other commands but leaves the content panel to the
        /// NewConfiguration handlers.
        /// </summary>
        private void tsmiNew_Click(object sender, EventArgs e)
        {
            if (this.Controls["scMainMenu"].Controls[0].Controls[0].Controls[0].GetType() == typeof(TreeView))
            {
                TreeView menu = (TreeView)this.Controls["scMainMenu"].Controls[0].Controls[0].Controls[0];
                menu.Select();
                menu.SelectedNode = menu.Nodes[0].FirstNode;

            }
            NewConfiguration.Invoke(this, EventArgs.Empty);
        }

        /// <summary>
        /// A Windows Forms timer, so it runs on the UI thread every 1000 ms. The event is raised
        /// first, so the flags read below already hold whatever its handlers set on this tick.
        /// </summary>
        private void tPooling_Tick(object sender, EventArgs e)
        {
            //Device Detection and disconnection
            PoolingTimerTick.Invoke(this, EventArgs.Empty);

            // The two checks are independent and the second can override the first. Example:
            // present but not detected leaves the device commands off, the sniffer on, and the
            // status ending as "Device connected". Not present turns the sniffer off whatever
            // IsDeviceDetected holds.
            if (this.IsDeviceDetected)
            {
                this.tsmiReadFromDevice.Enabled = true;
                this.tsmiWriteToDevice.Enabled = true;
                this.tsmiUpdateFirmware.Enabled = true;
                this.tsmiGetDeviceInfo.Enabled = true;
                this.tsbReadFromDevice.Enabled = true;
                this.tsbWriteToDevice.Enabled = true;
                this.tsbUpdateFirmware.Enabled = true;
                this.tsbGetDeviceInfo.Enabled = true;
                // The caption is reset on every detected tick, so a started sniffer shows as
                // stopped; IsSnifferStart itself is cleared only in the not-present branch below.
                this.tsmiSniffer.Enabled = false;
                this.tsmiSniffer.Text = "Start Sniffer";
                this.tsslDeviceConnectionStatus.Text = "Device connected";
            }
            else
            {
                this.tsmiReadFromDevice.Enabled = false;
                this.tsmiWriteToDevice.Enabled = false;
                this.tsmiUpdateFirmware.Enabled = false;
                this.tsmiGetDeviceInfo.Enabled = false;
                this.tsbReadFromDevice.Enabled = false;
                this.tsbWriteToDevice.Enabled = false;
                this.tsbUpdateFirmware.Enabled = false;
                this.tsbGetDeviceInfo.Enabled = false;
                this.tsmiSniffer.Enabled = true;
                this.tsslDeviceConnectionStatus.Text = "No device found";
            }

            if (!this.IsDevicePresent)
            {
                this.tsmiSniffer.Enabled = false;
                this.tsmiSniffer.Text = "Start Sniffer";
                this.IsSnifferStart = false;
            }
            else
            {
                this.tsslDeviceConnectionStatus.Text = "Device connected";
            }
        }


        /// <summary>
        /// Write to device click event
        /// </summary>
        private void tsmiWriteToDevice_Click(object sender, EventArgs e)
        {
            // Same steps as Save, but the summary page opens with saving off and writing on.
            if (this.Controls["scMainMenu"].Controls[0].Controls[0].Controls[0].GetType() == typeof(TreeView))
            {
                TreeView menu = (TreeView)this.Controls["scMainMenu"].Controls[0].Controls[0].Controls[0];
                menu.Select();
                menu.SelectedNode = menu.Nodes[0].FirstNode;
            }
            this.Controls["scMainMenu"].Controls[1].Controls[0].Controls[0].Controls.Clear();

            ConfigurationSummary config = new ConfigurationSummary();
            config.IsSaveEnable = false;
            config.IsWriteEnable = true;
            config.TopLevel = false;
            this.Controls["scMainMenu"].Controls[1].Controls[0].Controls[0].Controls.Add(config);
            config.Show();
        }

        /// <summary>
        /// Read from device click event
        /// </summary>
        private void tsmiReadFromDevice_Click(object sender, EventArgs e)
        {
            // Resets the tree, then leaves reading and page display to the
            // ReadConfigurationFromDevice handlers; this handler does not clear the content panel.
            if (this.Controls["scMainMenu"].Controls[0].Controls[0].Controls[0].GetType() == typeof(TreeView))
            {
                TreeView menu = (TreeView)this.Controls["scMainMenu"].Controls[0].Controls[0].Controls[0];
                menu.Select();
                menu.SelectedNode = menu.Nodes[0].FirstNode;
            }
            ReadConfigurationFromDevice.Invoke(this, EventArgs.Empty);
        }

        /// <summary>
        /// Update firmware click event
        /// </summary>
        private void tsmiupdateFirmware_Click(object sender, EventArgs e)
        {

            // Empties the content panel, then opens the firmware form modally. The modal loop
            // still dispatches the timer's ticks, and the panel stays empty after the form closes.
            if (this.Controls["scMainMenu"].Controls[0].Controls[0].Controls[0].GetType() == typeof(TreeView))
            {
                TreeView menu = (TreeView)this.Controls["scMainMenu"].Controls[0].Controls[0].Controls[0];
                menu.Select();
                menu.SelectedNode = menu.Nodes[0].FirstNode;
            }
            this.Controls["scMainMenu"].Controls[1].Controls[0].Controls[0].Controls.Clear();

            UpdateFirmware updateFirmware = new UpdateFirmware();
            updateFirmware.ShowDialog();
        }

        /// <summary>
        /// Sniffer click event
        /// </summary>
        private void tsmiSniffer_Click(object sender, EventArgs e)
        {
            // The caption holds the toggle state: "Start Sniffer" starts, and any other text
            // stops. Starting also raises ReadBufferParametersFromDevice once, while stopping only
            // resets the flag and caption.
            if (this.tsmiSniffer.Text == "Start Sniffer")
            {
                this.IsSnifferStart = true;
                this.tsmiSniffer.Text = "Stop Sniffer";
                ReadBufferParametersFromDevice.Invoke(this, EventArgs.Empty);
            }
            else
            {
                this.IsSnifferStart = false;
                this.tsmiSniffer.Text = "Start Sniffer";
            }
        }

        /// <summary>
        /// Main form close event
        /// </summary>
        private void MainForm_FormClosing(object sender, FormClosingEventArgs e)
        {
            // Every close, including the Exit item, asks first; a no cancels the close, and a yes
            // ends the UI thread's message loop.
            if (!Validation.Confirmation("Do you want to exit ?"))
            {
                e.Cancel = true;
            }
            else
            {
                Application.ExitThread();
            }
        }

        private void getDeviceInfoToolStripMenuItem_Click(object sender, EventArgs e)
        {
            // Opens a new modeless info window on each click and leaves the tree and the content
            // panel as they are.
            DeviceInformation devInfo = new DeviceInformation();
            devInfo.Show();
        }

        private void tsmiTestingConfiguration_Click(object sender, EventArgs e)
        {
            // Embeds a TestingConfiguration form after the same tree reset and panel clear as the
            // summary commands. The timer never disables this item.
            if (this.Controls["scMainMenu"].Controls[0].Controls[0].Controls[0].GetType() == typeof(TreeView))
            {
                TreeView menu = (TreeView)this.Controls["scMainMenu"].Controls[0].Controls[0].Controls[0];
                menu.Select();
                menu.SelectedNode = menu.Nodes[0].FirstNode;
            }
            this.Controls["scMainMenu"].Controls[1].Controls[0].Controls[0].Controls.Clear();

            Form fm = new TestingConfiguration();
            fm.TopLevel = false;
            this.Controls["scMainMenu"].Controls[1].Controls[0].Controls[0].Controls.Add(fm);
            fm.Show();
        }

        #endregion

        /// <summary>
        /// The toolbar handlers from here on repeat their menu twins step for step, so a change to
        /// one must be made in the other.
        /// </summary>
        private void tsbNew_Click(object sender, EventArgs e)
        {

            if (this.Controls["scMainMenu"].Controls[0].Controls[0].Controls[0].GetType() == typeof(TreeView))
            {
                TreeView menu = (TreeView)this.Controls["scMainMenu"].Controls[0].Controls[0].Controls[0];
                menu.Select();
                menu.SelectedNode = menu.Nodes[0].FirstNode;

            }
            NewConfiguration.Invoke(this, EventArgs.Empty);
        }

        /// <summary>
        /// Toolbar twin of tsmiOpen_Click, including the focus move before the load.
        /// </summary>
        private void tsbOpenFile_Click(object sender, EventArgs e)
        {
            if (ofdOpenConfigurationFile.ShowDialog() == DialogResult.OK)
            {
                ConfigurationFileName = ofdOpenConfigurationFile.FileName;
                // Tree first, as the other commands do: the shown page saves before the file
                // replaces the model, not over it when the page is removed.
                this.Controls["scMainMenu"].Controls[0].Controls[0].Controls[0].Select();
                ReadConfigurationFromFile.Invoke(this, EventArgs.Empty);
                if (this.Controls["scMainMenu"].Controls[0].Controls[0].Controls[0].GetType() == typeof(TreeView))
                {
                    TreeView menu = (TreeView)this.Controls["scMainMenu"].Controls[0].Controls[0].Controls[0];
                    menu.SelectedNode = menu.Nodes[0].FirstNode;
                }
            }

        }

        /// <summary>
        /// Toolbar twin of Save: summary page with saving on and writing off.
        /// </summary>
        private void tsbSaveToFile_Click(object sender, EventArgs e)
        {
            if (this.Controls["scMainMenu"].Controls[0].Controls[0].Controls[0].GetType() == typeof(TreeView))
            {
                TreeView menu = (TreeView)this.Controls["scMainMenu"].Controls[0].Controls[0].Controls[0];
                menu.Select();
                menu.SelectedNode = menu.Nodes[0].FirstNode;
            }
            this.Controls["scMainMenu"].Controls[1].Controls[0].Controls[0].Controls.Clear();

            ConfigurationSummary config = new ConfigurationSummary();
            config.IsSaveEnable = true;
            config.IsWriteEnable = false;
            config.TopLevel = false;
            this.Controls["scMainMenu"].Controls[1].Controls[0].Controls[0].Controls.Add(config);
            config.Show();
        }

        /// <summary>
        /// Toolbar twin of Write To Device: summary page with writing on and saving off.
        /// </summary>
        private void tsbWriteToDevice_Click(object sender, EventArgs e)
        {
            if (this.Controls["scMainMenu"].Controls[0].Controls[0].Controls[0].GetType() == typeof(TreeView))
            {
                TreeView menu = (TreeView)this.Controls["scMainMenu"].Controls[0].Controls[0].Controls[0];
                menu.Select();
                menu.SelectedNode = menu.Nodes[0].FirstNode;
            }
            this.Controls["scMainMenu"].Controls[1].Controls[0].Controls[0].Controls.Clear();

            ConfigurationSummary config = new ConfigurationSummary();
            config.IsSaveEnable = false;
            config.IsWriteEnable = true;
            config.TopLevel = false;
            this.Controls["scMainMenu"].Controls[1].Controls[0].Controls[0].Controls.Add(config);
            config.Show();
        }

        /// <summary>
        /// Toolbar twin of Read From Device; loading is left to the event's handlers.
        /// </summary>
        private void tsbReadFromDevice_Click(object sender, EventArgs e)
        {
            if (this.Controls["scMainMenu"].Controls[0].Controls[0].Controls[0].GetType() == typeof(TreeView))
            {
                TreeView menu = (TreeView)this.Controls["scMainMenu"].Controls[0].Controls[0].Controls[0];
                menu.Select();
                menu.SelectedNode = menu.Nodes[0].FirstNode;
            }
            ReadConfigurationFromDevice.Invoke(this, EventArgs.Empty);
        }

        /// <summary>
        /// Toolbar twin of Update Firmware: clears the panel, then runs the firmware form modally.
        /// </summary>
        private void tsbUpdateFirmware_Click(object sender, EventArgs e)
        {
            if (this.Controls["scMainMenu"].Controls[0].Controls[0].Controls[0].GetType() == typeof(TreeView))
            {
                TreeView menu = (TreeView)this.Controls["scMainMenu"].Controls[0].Controls[0].Controls[0];
                menu.Select();
                menu.SelectedNode = menu.Nodes[0].FirstNode;
            }
            this.Controls["scMainMenu"].Controls[1].Controls[0].Controls[0].Controls.Clear();

            UpdateFirmware updateFirmware = new UpdateFirmware();
            updateFirmware.ShowDialog();
        }

        /// <summary>
        /// Toolbar twin of the menu's device info item.
        /// </summary>
        private void tsbGetDeviceInfo_Click(object sender, EventArgs e)
        {
            DeviceInformation devInfo = new DeviceInformation();
            devInfo.Show();
        }

        private void exitToolStripMenuItem_Click(object sender, EventArgs e)
        {
            // Close goes through MainForm_FormClosing, so exiting still asks for confirmation.
            this.Close();
        }

        /// <summary>
        /// The base handler runs first. Every message, not only device notifications, then reaches
        /// the controller before IsDevicePresent is checked. While no device is present, an open
        /// port is closed, with failures logged rather than thrown, and a closed port is disposed.
        /// </summary>
        protected override void WndProc(ref Message m)
        {
            base.WndProc(ref m);
            controller.USBConnectionWatcher(ref m);
            if (!this.IsDevicePresent)
            {
                if (serialPort.IsOpen)
                {
                    try
                    {
                        serialPort.Close();
                    }
                    catch (Exception ex)
                    {
                        ExceptionLogger.LogWrite(ex);
                    }
                }
                else
                {
                    serialPort.Dispose();
                }
            }
        }

        /// <summary>
        /// Called by the SetParameterName setter. This method and HideInformation list the same
        /// controls, so a control added to the panel needs a line in each.
        /// </summary>
        public void ShowInformation()
        {
            ucInformationPanel1.lblParameterName.Visible = true;
            ucInformationPanel1.lblDefaultValue.Visible = true;
            ucInformationPanel1.lblDefault.Visible = true;
            ucInformationPanel1.lblMinimumValue.Visible = true;
            ucInformationPanel1.lblMinimum.Visible = true;
            ucInformationPanel1.lblMaximumValue.Visible = true;
            ucInformationPanel1.lblMaximum.Visible = true;
            ucInformationPanel1.lblIncrementValue.Visible = true;
            ucInformationPanel1.lblIncrement.Visible = true;
            ucInformationPanel1.lblDescription.Visible = true;
            ucInformationPanel1.txtDescriptionValue.Visible = true;
        }
        public void HideInformation()
        {
            ucInformationPanel1.lblParameterName.Visible = false;
            ucInformationPanel1.lblDefaultValue.Visible = false;
            ucInformationPanel1.lblDefault.Visible = false;
            ucInformationPanel1.lblMinimumValue.Visible = false;
            ucInformationPanel1.lblMinimum.Visible = false;
            ucInformationPanel1.lblMaximumValue.Visible = false;
            ucInformationPanel1.lblMaximum.Visible = false;
            ucInformationPanel1.lblIncrementValue.Visible = false;
            ucInformationPanel1.lblIncrement.Visible = false;
            ucInformationPanel1.lblDescription.Visible = false;
            ucInformationPanel1.txtDescriptionValue.Visible = false;
        }

        /// <summary>
        /// components holds the timer, so disposing it stops the ticks; the static serial port is
        /// not part of it.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }


        /// <summary>
        /// Builds the layout the index paths depend on: scMainMenu.Panel1 holds ucMainMenu1, and
        /// Panel2 holds scMainContainer, whose empty Panel1 hosts pages and whose Panel2 holds the
        /// information panel. The device commands start disabled, the sniffer enabled, and the
        /// timer enabled at 1000 ms, so the first tick sets the real state. The open dialog filters
        /// for .smc files.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(MainForm));
            this.msMainMenuStrip = new System.Windows.Forms.MenuStrip();
            this.tsmiFile = new System.Windows.Forms.ToolStripMenuItem();
            this.tsmiNew = new System.Windows.Forms.ToolStripMenuItem();
            this.tsmiOpen = new System.Windows.Forms.ToolStripMenuItem();
            this.tsmiSave = new System.Windows.Forms.ToolStripMenuItem();
            this.exitToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.tsmiTools = new System.Windows.Forms.ToolStripMenuItem();
            this.tsmiWriteToDevice = new System.Windows.Forms.ToolStripMenuItem();
            this.tsmiReadFromDevice = new System.Windows.Forms.ToolStripMenuItem();
            this.tsmiUpdateFirmware = new System.Windows.Forms.ToolStripMenuItem();
            this.tsmiSniffer = new System.Windows.Forms.ToolStripMenuItem();
            this.tsmiGetDeviceInfo = new System.Windows.Forms.ToolStripMenuItem();
            this.tsmiTestingConfiguration = new System.Windows.Forms.ToolStripMenuItem();
            this.tsToolIcons = new System.Windows.Forms.ToolStrip();
            this.tsbNew = new System.Windows.Forms.ToolStripButton();
            this.tsbOpenFile = new System.Windows.Forms.ToolStripButton();
            this.tsbSaveToFile = new System.Windows.Forms.ToolStripButton();
            this.toolStripSeparator1 = new System.Windows.Forms.ToolStripSeparator();
            this.tsbWriteToDevice = new System.Windows.Forms.ToolStripButton();
            this.tsbReadFromDevice = new System.Windows.Forms.ToolStripButton();
            this.tsbUpdateFirmware = new System.Windows.Forms.ToolStripButton();
            this.tsbGetDeviceInfo = new System.Windows.Forms.ToolStripButton();
            this.scMainMenu = new System.Windows.Forms.SplitContainer();
            this.scMainContainer = new System.Windows.Forms.SplitContainer();
            this.ofdOpenConfigurationFile = new System.Windows.Forms.OpenFileDialog();
            this.tPooling = new System.Windows.Forms.Timer(this.components);
            this.ssMainForm = new System.Windows.Forms.StatusStrip();
            this.tsslDeviceConnectionStatus = new System.Windows.Forms.ToolStripStatusLabel();
            this.pbLogo = new System.Windows.Forms.PictureBox();
            this.ucMainMenu1 = new Cyberex.UI.UserControls.ucMainMenu();
            this.ucInformationPanel1 = new Cyberex.UI.UserControls.ucInformationPanel();
            this.msMainMenuStrip.SuspendLayout();
            this.tsToolIcons.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.scMainMenu)).BeginInit();
            this.scMainMenu.Panel1.SuspendLayout();
            this.scMainMenu.Panel2.SuspendLayout();
            this.scMainMenu.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.scMainContainer)).BeginInit();
            this.scMainContainer.Panel2.SuspendLayout();
            this.scMainContainer.SuspendLayout();
            this.ssMainForm.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.pbLogo)).BeginInit();
            this.SuspendLayout();
            // 
            // msMainMenuStrip
            // 
            this.msMainMenuStrip.BackColor = System.Drawing.Color.SlateGray;
            this.msMainMenuStrip.Items.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.tsmiFile,
            this.tsmiTools});
            this.msMainMenuStrip.Location = new System.Drawing.Point(0, 0);
            this.msMainMenuStrip.Name = "msMainMenuStrip";
            this.msMainMenuStrip.Size = new System.Drawing.Size(1184, 29);
            this.msMainMenuStrip.TabIndex = 0;
            this.msMainMenuStrip.Text = "menuStrip1";
            // 
            // tsmiFile
            // 
            this.tsmiFile.DropDownItems.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.tsmiNew,
            this.tsmiOpen,
            this.tsmiSave,
            this.exitToolStripMenuItem});
            this.tsmiFile.Font = new System.Drawing.Font("Segoe UI", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.tsmiFile.Name = "tsmiFile";
            this.tsmiFile.Size = new System.Drawing.Size(46, 25);
            this.tsmiFile.Text = "File";
            // 
            // tsmiNew
            // 
            this.tsmiNew.Font = new System.Drawing.Font("Segoe UI", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.tsmiNew.Image = ((System.Drawing.Image)(resources.GetObject("tsmiNew.Image")));
            this.tsmiNew.Name = "tsmiNew";
            this.tsmiNew.Size = new System.Drawing.Size(118, 26);
            this.tsmiNew.Text = "New";
            this.tsmiNew.Click += new System.EventHandler(this.tsmiNew_Click);
            // 
            // tsmiOpen
            // 
            this.tsmiOpen.Font = new System.Drawing.Font("Segoe UI", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.tsmiOpen.Image = ((System.Drawing.Image)(resources.GetObject("tsmiOpen.Image")));
            this.tsmiOpen.Name = "tsmiOpen";
            this.tsmiOpen.Size = new System.Drawing.Size(118, 26);
            this.tsmiOpen.Text = "Open";
            this.tsmiOpen.Click += new System.EventHandler(this.tsmiOpen_Click);
            // 
            // tsmiSave
            // 
            this.tsmiSave.Font = new System.Drawing.Font("Segoe UI", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.tsmiSave.Image = ((System.Drawing.Image)(resources.GetObject("tsmiSave.Image")));
            this.tsmiSave.Name = "tsmiSave";
            this.tsmiSave.Size = new System.Drawing.Size(118, 26);
            this.tsmiSave.Text = "Save";
            this.tsmiSave.Click += new System.EventHandler(this.tsmiSave_Click);
            // 
            // exitToolStripMenuItem
            // 
            this.exitToolStripMenuItem.Font = new System.Drawing.Font("Segoe UI", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.exitToolStripMenuItem.Image = ((System.Drawing.Image)(resources.GetObject("exitToolStripMenuItem.Image")));
            this.exitToolStripMenuItem.Name = "exitToolStripMenuItem";
            this.exitToolStripMenuItem.Size = new System.Drawing.Size(118, 26);
            this.exitToolStripMenuItem.Text = "Exit";
            this.exitToolStripMenuItem.Click += new System.EventHandler(this.exitToolStripMenuItem_Click);
            // 
            // tsmiTools
            // 
            this.tsmiTools.DropDownItems.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.tsmiWriteToDevice,
            this.tsmiReadFromDevice,
            this.tsmiUpdateFirmware,
            this.tsmiSniffer,
            this.tsmiGetDeviceInfo,
            this.tsmiTestingConfiguration});
            this.tsmiTools.Font = new System.Drawing.Font("Segoe UI", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.tsmiTools.Name = "tsmiTools";
            this.tsmiTools.Size = new System.Drawing.Size(59, 25);
            this.tsmiTools.Text = "Tools";
            // 
            // tsmiWriteToDevice
            // 
            this.tsmiWriteToDevice.Enabled = false;
            this.tsmiWriteToDevice.Font = new System.Drawing.Font("Segoe UI", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.tsmiWriteToDevice.Image = ((System.Drawing.Image)(resources.GetObject("tsmiWriteToDevice.Image")));
            this.tsmiWriteToDevice.Name = "tsmiWriteToDevice";
            this.tsmiWriteToDevice.Size = new System.Drawing.Size(230, 26);
            this.tsmiWriteToDevice.Text = "Write To Device";
            this.tsmiWriteToDevice.Click += new System.EventHandler(this.tsmiWriteToDevice_Click);
            // 
            // tsmiReadFromDevice
            // 
            this.tsmiReadFromDevice.Enabled = false;
            this.tsmiReadFromDevice.Font = new System.Drawing.Font("Segoe UI", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.tsmiReadFromDevice.Image = ((System.Drawing.Image)(resources.GetObject("tsmiReadFromDevice.Image")));
            this.tsmiReadFromDevice.Name = "tsmiReadFromDevice";
            this.tsmiReadFromDevice.Size = new System.Drawing.Size(230, 26);
            this.tsmiReadFromDevice.Text = "Read From Device";
            this.tsmiReadFromDevice.Click += new System.EventHandler(this.tsmiReadFromDevice_Click);
            // 
            // tsmiUpdateFirmware
            // 
            this.tsmiUpdateFirmware.Enabled = false;
            this.tsmiUpdateFirmware.Font = new System.Drawing.Font("Segoe UI", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.tsmiUpdateFirmware.Image = ((System.Drawing.Image)(resources.GetObject("tsmiUpdateFirmware.Image")));
            this.tsmiUpdateFirmware.Name = "tsmiUpdateFirmware";
            this.tsmiUpdateFirmware.Size = new System.Drawing.Size(230, 26);
            this.tsmiUpdateFirmware.Text = "Update Firmware";
            this.tsmiUpdateFirmware.Click += new System.EventHandler(this.tsmiupdateFirmware_Click);
            // 
            // tsmiSniffer
            // 
            this.tsmiSniffer.Font = new System.Drawing.Font("Segoe UI", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.tsmiSniffer.Image = ((System.Drawing.Image)(resources.GetObject("tsmiSniffer.Image")));
            this.tsmiSniffer.Name = "tsmiSniffer";
            this.tsmiSniffer.Size = new System.Drawing.Size(230, 26);
            this.tsmiSniffer.Text = "Start Sniffer";
            this.tsmiSniffer.Click += new System.EventHandler(this.tsmiSniffer_Click);
            // 
            // tsmiGetDeviceInfo
            // 
            this.tsmiGetDeviceInfo.Enabled = false;
            this.tsmiGetDeviceInfo.Font = new System.Drawing.Font("Segoe UI", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.tsmiGetDeviceInfo.Image = ((System.Drawing.Image)(resources.GetObject("tsmiGetDeviceInfo.Image")));
            this.tsmiGetDeviceInfo.Name = "tsmiGetDeviceInfo";
            this.tsmiGetDeviceInfo.Size = new System.Drawing.Size(230, 26);
            this.tsmiGetDeviceInfo.Text = "Get Device Info";
            this.tsmiGetDeviceInfo.Click += new System.EventHandler(this.getDeviceInfoToolStripMenuItem_Click);
            // 
            // tsmiTestingConfiguration
            // 
            this.tsmiTestingConfiguration.Font = new System.Drawing.Font("Segoe UI", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.tsmiTestingConfiguration.Name = "tsmiTestingConfiguration";
            this.tsmiTestingConfiguration.Size = new System.Drawing.Size(230, 26);
            this.tsmiTestingConfiguration.Text = "Testing Configuration";
            this.tsmiTestingConfiguration.Click += new System.EventHandler(this.tsmiTestingConfiguration_Click);
            // 
            // tsToolIcons
            // 
            this.tsToolIcons.BackColor = System.Drawing.SystemColors.ControlLight;
            this.tsToolIcons.Items.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.tsbNew,
            this.tsbOpenFile,
            this.tsbSaveToFile,
            this.toolStripSeparator1,
            this.tsbWriteToDevice,
            this.tsbReadFromDevice,
            this.tsbUpdateFirmware,
            this.tsbGetDeviceInfo});
            this.tsToolIcons.Location = new System.Drawing.Point(0, 29);
            this.tsToolIcons.Name = "tsToolIcons";
            this.tsToolIcons.Size = new System.Drawing.Size(1184, 25);
            this.tsToolIcons.TabIndex = 1;
            this.tsToolIcons.Text = "toolStrip1";
            // 
            // tsbNew
            // 
            this.tsbNew.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image;
            this.tsbNew.Image = ((System.Drawing.Image)(resources.GetObject("tsbNew.Image")));
            this.tsbNew.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.tsbNew.Name = "tsbNew";
            this.tsbNew.Size = new System.Drawing.Size(23, 22);
            this.tsbNew.Text = "toolStripButton1";
            this.tsbNew.ToolTipText = "New configuration";
            this.tsbNew.Click += new System.EventHandler(this.tsbNew_Click);
            // 
            // tsbOpenFile
            // 
            this.tsbOpenFile.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image;
            this.tsbOpenFile.Image = ((System.Drawing.Image)(resources.GetObject("tsbOpenFile.Image")));
            this.tsbOpenFile.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.tsbOpenFile.Name = "tsbOpenFile";
            this.tsbOpenFile.Size = new System.Drawing.Size(23, 22);
            this.tsbOpenFile.Text = "toolStripButton2";
            this.tsbOpenFile.ToolTipText = "Open configuration file";
            this.tsbOpenFile.Click += new System.EventHandler(this.tsbOpenFile_Click);
            // 
            // tsbSaveToFile
            // 
            this.tsbSaveToFile.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image;
            this.tsbSaveToFile.Image = ((System.Drawing.Image)(resources.GetObject("tsbSaveToFile.Image")));
            this.tsbSaveToFile.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.tsbSaveToFile.Name = "tsbSaveToFile";
            this.tsbSaveToFile.Size = new System.Drawing.Size(23, 22);
            this.tsbSaveToFile.Text = "toolStripButton3";
            this.tsbSaveToFile.ToolTipText = "Save configuration to file";
            this.tsbSaveToFile.Click += new System.EventHandler(this.tsbSaveToFile_Click);
            // 
            // toolStripSeparator1
            // 
            this.toolStripSeparator1.Name = "toolStripSeparator1";
            this.toolStripSeparator1.Size = new System.Drawing.Size(6, 25);
            // 
            // tsbWriteToDevice
            // 
            this.tsbWriteToDevice.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image;
            this.tsbWriteToDevice.Image = ((System.Drawing.Image)(resources.GetObject("tsbWriteToDevice.Image")));
            this.tsbWriteToDevice.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.tsbWriteToDevice.Name = "tsbWriteToDevice";
            this.tsbWriteToDevice.Size = new System.Drawing.Size(23, 22);
            this.tsbWriteToDevice.Text = "toolStripButton4";
            this.tsbWriteToDevice.ToolTipText = "Write configuration to device";
            this.tsbWriteToDevice.Click += new System.EventHandler(this.tsbWriteToDevice_Click);
            // 
            // tsbReadFromDevice
            // 
            this.tsbReadFromDevice.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image;
            this.tsbReadFromDevice.Image = ((System.Drawing.Image)(resources.GetObject("tsbReadFromDevice.Image")));
            this.tsbReadFromDevice.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.tsbReadFromDevice.Name = "tsbReadFromDevice";
            this.tsbReadFromDevice.Size = new System.Drawing.Size(23, 22);
            this.tsbReadFromDevice.Text = "toolStripButton5";
            this.tsbReadFromDevice.ToolTipText = "Read configuration from device";
            this.tsbReadFromDevice.Click += new System.EventHandler(this.tsbReadFromDevice_Click);
            // 
            // tsbUpdateFirmware
            // 
            this.tsbUpdateFirmware.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image;
            this.tsbUpdateFirmware.Image = ((System.Drawing.Image)(resources.GetObject("tsbUpdateFirmware.Image")));
            this.tsbUpdateFirmware.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.tsbUpdateFirmware.Name = "tsbUpdateFirmware";
            this.tsbUpdateFirmware.Size = new System.Drawing.Size(23, 22);
            this.tsbUpdateFirmware.Text = "toolStripButton6";
            this.tsbUpdateFirmware.ToolTipText = "Update firmware of device";
            this.tsbUpdateFirmware.Click += new System.EventHandler(this.tsbUpdateFirmware_Click);
            // 
            // tsbGetDeviceInfo
            // 
            this.tsbGetDeviceInfo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image;
            this.tsbGetDeviceInfo.Image = ((System.Drawing.Image)(resources.GetObject("tsbGetDeviceInfo.Image")));
            this.tsbGetDeviceInfo.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.tsbGetDeviceInfo.Name = "tsbGetDeviceInfo";
            this.tsbGetDeviceInfo.Size = new System.Drawing.Size(23, 22);
            this.tsbGetDeviceInfo.Text = "toolStripButton7";
            this.tsbGetDeviceInfo.ToolTipText = "Get device information";
            this.tsbGetDeviceInfo.Click += new System.EventHandler(this.tsbGetDeviceInfo_Click);
            // 
            // scMainMenu
            // 
            this.scMainMenu.Dock = System.Windows.Forms.DockStyle.Fill;
            this.scMainMenu.Location = new System.Drawing.Point(0, 54);
            this.scMainMenu.Name = "scMainMenu";
            // 
            // scMainMenu.Panel1
            // 
            this.scMainMenu.Panel1.BackColor = System.Drawing.Color.White;
            this.scMainMenu.Panel1.Controls.Add(this.ucMainMenu1);
            // 
            // scMainMenu.Panel2
            // 
            this.scMainMenu.Panel2.Controls.Add(this.scMainContainer);
            this.scMainMenu.Size = new System.Drawing.Size(1184, 507);
            this.scMainMenu.SplitterDistance = 252;
            this.scMainMenu.TabIndex = 2;
            // 
            // scMainContainer
            // 
            this.scMainContainer.Dock = System.Windows.Forms.DockStyle.Fill;
            this.scMainContainer.Location = new System.Drawing.Point(0, 0);
            this.scMainContainer.Margin = new System.Windows.Forms.Padding(0);
            this.scMainContainer.Name = "scMainContainer";
            // 
            // scMainContainer.Panel1
            // 
            this.scMainContainer.Panel1.BackColor = System.Drawing.Color.White;
            // 
            // scMainContainer.Panel2
            // 
            this.scMainContainer.Panel2.Controls.Add(this.ucInformationPanel1);
            this.scMainContainer.Size = new System.Drawing.Size(928, 507);
            this.scMainContainer.SplitterDistance = 650;
            this.scMainContainer.TabIndex = 0;
            // 
            // ofdOpenConfigurationFile
            // 
            this.ofdOpenConfigurationFile.DefaultExt = "smc";
            this.ofdOpenConfigurationFile.Filter = "Configuration Files (*.smc files)|*.smc";
            // 
            // tPooling
            // 
            this.tPooling.Enabled = true;
            this.tPooling.Interval = 1000;
            this.tPooling.Tick += new System.EventHandler(this.tPooling_Tick);
            // 
            // ssMainForm
            // 
            this.ssMainForm.Items.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.tsslDeviceConnectionStatus});
            this.ssMainForm.Location = new System.Drawing.Point(0, 539);
            this.ssMainForm.Name = "ssMainForm";
            this.ssMainForm.Size = new System.Drawing.Size(1184, 22);
            this.ssMainForm.TabIndex = 3;
            this.ssMainForm.Text = "statusStrip1";
            // 
            // tsslDeviceConnectionStatus
            // 
            this.tsslDeviceConnectionStatus.Name = "tsslDeviceConnectionStatus";
            this.tsslDeviceConnectionStatus.Size = new System.Drawing.Size(95, 17);
            this.tsslDeviceConnectionStatus.Text = "No device found";
            // 
            // pbLogo
            // 
            this.pbLogo.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.pbLogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.pbLogo.Image = ((System.Drawing.Image)(resources.GetObject("pbLogo.Image")));
            this.pbLogo.InitialImage = null;
            this.pbLogo.Location = new System.Drawing.Point(1059, 0);
            this.pbLogo.Name = "pbLogo";
            this.pbLogo.Size = new System.Drawing.Size(125, 55);
            this.pbLogo.TabIndex = 4;
            this.pbLogo.TabStop = false;
            // 
            // ucMainMenu1
            // 
            this.ucMainMenu1.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.ucMainMenu1.BackColor = System.Drawing.SystemColors.ControlLight;
            this.ucMainMenu1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.ucMainMenu1.Location = new System.Drawing.Point(0, 0);
            this.ucMainMenu1.Name = "ucMainMenu1";
            this.ucMainMenu1.Size = new System.Drawing.Size(250, 500);
            this.ucMainMenu1.TabIndex = 0;
            // 
            // ucInformationPanel1
            // 
            this.ucInformationPanel1.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.ucInformationPanel1.BackColor = System.Drawing.SystemColors.ControlLight;
            this.ucInformationPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.ucInformationPanel1.Location = new System.Drawing.Point(0, 0);
            this.ucInformationPanel1.Name = "ucInformationPanel1";
            this.ucInformationPanel1.Size = new System.Drawing.Size(274, 495);
            this.ucInformationPanel1.TabIndex = 0;
            // 
            // MainForm
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.White;
            this.ClientSize = new System.Drawing.Size(1184, 561);
            this.Controls.Add(this.pbLogo);
            this.Controls.Add(this.ssMainForm);
            this.Controls.Add(this.scMainMenu);
            this.Controls.Add(this.tsToolIcons);
            this.Controls.Add(this.msMainMenuStrip);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle;
            this.Icon = ((System.Drawing.Icon)(resources.GetObject("$this.Icon")));
            this.MainMenuStrip = this.msMainMenuStrip;
            this.MinimumSize = new System.Drawing.Size(1200, 600);
            this.Name = "MainForm";
            this.Text = "Livetronics";
            this.WindowState = System.Windows.Forms.FormWindowState.Maximized;
            this.FormClosing += new System.Windows.Forms.FormClosingEventHandler(this.MainForm_FormClosing);
            this.msMainMenuStrip.ResumeLayout(false);
            this.msMainMenuStrip.PerformLayout();
            this.tsToolIcons.ResumeLayout(false);
            this.tsToolIcons.PerformLayout();
            this.scMainMenu.Panel1.ResumeLayout(false);
            this.scMainMenu.Panel2.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.scMainMenu)).EndInit();
            this.scMainMenu.ResumeLayout(false);
            this.scMainContainer.Panel2.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.scMainContainer)).EndInit();
            this.scMainContainer.ResumeLayout(false);
            this.ssMainForm.ResumeLayout(false);
            this.ssMainForm.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.pbLogo)).EndInit();
            this.ResumeLayout(false);
            this.PerformLayout();

        }

        private System.Windows.Forms.MenuStrip msMainMenuStrip;
        private System.Windows.Forms.ToolStripMenuItem tsmiFile;
        private System.Windows.Forms.ToolStripMenuItem tsmiTools;
        private System.Windows.Forms.ToolStrip tsToolIcons;
        private System.Windows.Forms.SplitContainer scMainMenu;
        private Cyberex.UI.UserControls.ucMainMenu ucMainMenu1;
        private System.Windows.Forms.SplitContainer scMainContainer;
        private Cyberex.UI.UserControls.ucInformationPanel ucInformationPanel1;
        private System.Windows.Forms.ToolStripMenuItem tsmiNew;
        private System.Windows.Forms.ToolStripMenuItem tsmiOpen;
        private System.Windows.Forms.ToolStripMenuItem tsmiSave;
        /// <summary>
        /// One instance is reused for every open, so the last chosen FileName stays in it between
        /// calls.
        /// </summary>
        private System.Windows.Forms.OpenFileDialog ofdOpenConfigurationFile;
        private System.Windows.Forms.Timer tPooling;
        private System.Windows.Forms.ToolStripMenuItem tsmiWriteToDevice;
        private System.Windows.Forms.ToolStripMenuItem tsmiReadFromDevice;
        private System.Windows.Forms.StatusStrip ssMainForm;
        private System.Windows.Forms.ToolStripStatusLabel tsslDeviceConnectionStatus;
        private System.Windows.Forms.ToolStripMenuItem tsmiUpdateFirmware;
        private System.Windows.Forms.ToolStripMenuItem tsmiSniffer;
        private System.Windows.Forms.ToolStripMenuItem tsmiGetDeviceInfo;
        private System.Windows.Forms.ToolStripMenuItem tsmiTestingConfiguration;
        private System.Windows.Forms.PictureBox pbLogo;
        private System.Windows.Forms.ToolStripMenuItem exitToolStripMenuItem;
        private System.Windows.Forms.ToolStripButton tsbNew;
        private System.Windows.Forms.ToolStripButton tsbOpenFile;
        private System.Windows.Forms.ToolStripButton tsbSaveToFile;
        private System.Windows.Forms.ToolStripSeparator toolStripSeparator1;
        private System.Windows.Forms.ToolStripButton tsbWriteToDevice;
        private System.Windows.Forms.ToolStripButton tsbReadFromDevice;
        private System.Windows.Forms.ToolStripButton tsbUpdateFirmware;
        private System.Windows.Forms.ToolStripButton tsbGetDeviceInfo;

    }
}
