/*
 * Hosts the configuration window: a navigation list on the left, the chosen parameter screen in
 * the middle and a read-only panel describing one parameter on the right. Menu commands move the
 * focus off the current screen so it saves its values, then raise events for a listener and
 * rebuild the screen so it shows what that listener changed. The listener reads
 * ConfigurationFileName and sets the device flags, which this form only reads. A one-second timer
 * raises PoolingTimerTick, then enables the Device menu and sets the status text from those flags.
 * Device notifications arrive through WndProc, which closes the shared static port once no device
 * is present.
 */
using System;
using System.Drawing;
using System.IO.Ports;
using System.Windows.Forms;
using ATS.Classes;
using ATS.Controller;
using ATS.View;

namespace ATS.UI
{
    /// <summary>
    /// Main window of the AT1000 configuration: file and device commands, a navigation list of the
    /// parameter screens, the hosted screen and a panel describing the selected parameter.
    /// SmartConfig opens it with the device text chosen there, e.g. "AT1000 (R1.0)".
    /// </summary>
    public class MainForm : Form, IMainFormView
    {
        #region Fields

        /// <summary>
        /// The one serial port to the controller, shared by detection, configuration and firmware
        /// transfers.
        /// </summary>
        public static SerialPort serialPort = new SerialPort();

        /// <summary>
        /// Null until the constructor assigns it, after InitializeComponent; WndProc returns early
        /// while it is still null.
        /// </summary>
        private MainFormController controller;

        /// <summary>
        /// The label last marked by SetForeColor and its colour before.
        /// </summary>
        private Control selectedLabel;
        /// <summary>
        /// Holds the label's colour from before SetForeColor painted it blue, so the label can be
        /// restored when another one is picked.
        /// </summary>
        private Color selectedLabelColor;

        /// <summary>
        /// Owns the polling timer, so Dispose stops and releases it with the form.
        /// </summary>
        private System.ComponentModel.IContainer components;
        private MenuStrip msMain;
        private ToolStripMenuItem tsmiFile, tsmiNew, tsmiOpen, tsmiSave, tsmiConfigurationSummary, tsmiExit;
        private ToolStripMenuItem tsmiDevice, tsmiReadFromDevice, tsmiWriteToDevice, tsmiUpdateDateTime, tsmiDeviceInformation,
                                  tsmiEventLog, tsmiUpdateFirmware, tsmiUpdateFactoryProfiles;
        private ToolStripMenuItem tsmiHelp, tsmiAbout;
        private StatusStrip ssMain;
        private ToolStripStatusLabel tsslDevice, tsslDeviceConnectionStatus;
        private SplitContainer scMainMenu, scMainContainer;
        private ListBox lbMainMenu;
        private Label lblParameterName, lblDefault, lblDefaultValue, lblMinimum, lblMinimumValue, lblMaximum, lblMaximumValue,
                      lblIncrement, lblIncrementValue, lblDescription;
        private TextBox txtDescriptionValue;
        /// <summary>
        /// Runs every 1000 ms from startup; each tick raises PoolingTimerTick and then refreshes
        /// the Device menu and the status bar.
        /// </summary>
        private Timer tPooling;
        private OpenFileDialog ofdOpenConfigurationFile;
        private SaveFileDialog sfdSaveConfigurationFile;

        #endregion

        #region Events

        /// <summary>
        /// The file and device commands raise these after the current screen has saved its values;
        /// Open and Save set ConfigurationFileName first.
        /// </summary>
        public event EventHandler<EventArgs> NewConfiguration;
        public event EventHandler<EventArgs> ReadConfigurationFromFile;
        public event EventHandler<EventArgs> ReadConfigurationFromDevice;
        public event EventHandler<EventArgs> SaveConfigurationToFile;
        /// <summary>
        /// Raised at the start of each tick, so whatever its handlers set is used on that same
        /// tick.
        /// </summary>
        public event EventHandler<EventArgs> PoolingTimerTick;
        public event EventHandler<EventArgs> UpdateDeviceDateTime;

        #endregion

        #region Properties

        /// <summary>
        /// Set from the dialog's chosen path just before ReadConfigurationFromFile or
        /// SaveConfigurationToFile is raised; a cancelled dialog leaves it unchanged.
        /// </summary>
        public string ConfigurationFileName { get; set; }

        public string SelectedDevice { get; set; }

        /// <summary>
        /// Read after each device message: when it is false and the port is open, WndProc closes
        /// the port. It also picks the status text when no device is identified.
        /// </summary>
        public bool IsDevicePresent { get; set; }

        public bool IsDeviceConnected { get; set; }

        /// <summary>
        /// Enables every Device menu item on each tick and decides whether the Configuration
        /// Summary allows writing.
        /// </summary>
        public bool IsDeviceDetected { get; set; }

        /// <summary>
        /// These four properties and Description read and write the panel controls directly, so a
        /// get returns whatever is currently shown.
        /// </summary>
        public string DefaultValue
        {
            get { return lblDefaultValue.Text; }
            set { lblDefaultValue.Text = value; }
        }

        public string MinimumValue
        {
            get { return lblMinimumValue.Text; }
            set { lblMinimumValue.Text = value; }
        }

        public string MaximumValue
        {
            get { return lblMaximumValue.Text; }
            set { lblMaximumValue.Text = value; }
        }

        public string IncrementValue
        {
            get { return lblIncrementValue.Text; }
            set { lblIncrementValue.Text = value; }
        }

        public string Description
        {
            get { return txtDescriptionValue.Text; }
            set { txtDescriptionValue.Text = value; }
        }

        #endregion

        #region Constructor

        /// <summary>
        /// InitializeComponent runs first because tsslDevice, the panel and the list must exist
        /// before the title, the controller or the first screen use them.
        /// </summary>
        public MainForm(string selectedDevice)
        {
            InitializeComponent();
            SelectedDevice = selectedDevice;
            Text = "Smart Config - " + selectedDevice;
            tsslDevice.Text = selectedDevice;

            // The controller loads the device map of the selected revision and the default
            // configuration before any screen is opened.
            controller = new MainFormController(this);
            controller.Initialize();

            // Device notifications arrive through WndProc for this handle. Where user32 is not
            // there (mono without the native stand-in) the polling timer still finds the device.
            try
            {
                Guid usbGuid = new Guid("4d36e978-e325-11ce-bfc1-08002be10318");
                // Reading Handle creates the window handle if it does not exist yet; a failure is
                // only logged and construction continues.
                controller.RegisterNotification(ref usbGuid, this.Handle);
            }
            catch (Exception ex)
            {
                ExceptionLogger.LogWrite(ex);
            }

            // Setting the index raises SelectedIndexChanged, which builds and shows the first
            // screen, "Module", once the controller is ready.
            lbMainMenu.SelectedIndex = 0;
        }

        #endregion

        #region Information Panel

        /// <summary>
        /// Restores the previously marked label to its saved colour, then remembers the sender's
        /// colour and paints the sender blue. For example, clicking label A and then label B
        /// returns A to its own colour and leaves only B blue. A sender that is not a Control just
        /// clears the mark.
        /// </summary>
        public void SetForeColor(object sender)
        {
            if (selectedLabel != null)
            {
                selectedLabel.ForeColor = selectedLabelColor;
            }

            selectedLabel = sender as Control;
            if (selectedLabel != null)
            {
                selectedLabelColor = selectedLabel.ForeColor;
                selectedLabel.ForeColor = Color.Blue;
            }
        }

        /// <summary>
        /// ShowScreen calls this with six empty strings to blank the panel whenever a screen is
        /// swapped.
        /// </summary>
        public void SetInformation(string parametername, string defaultvalue, string minimumvalue, string maximumvalue, string incrementvalue, string description)
        {
            lblParameterName.Text = parametername;
            DefaultValue = defaultvalue;
            MinimumValue = minimumvalue;
            MaximumValue = maximumvalue;
            IncrementValue = incrementvalue;
            Description = description;
        }

        #endregion

        #region Screens

        /// <summary>
        /// Navigation items and the screens they open.
        /// </summary>
        private static readonly string[] screenNames =
        {
            "Module", "Digital Inputs", "Analog Inputs", "Outputs", "Timers", "Source 1", "Source 2",
            "Load Monitoring", "Battery Monitoring", "Auto Exercise"
        };

        /// <summary>
        /// Builds a new form on every call, so a reload never reuses a disposed screen. Any
        /// unmatched name falls through to the default case, which is how "Auto Exercise" is
        /// handled.
        /// </summary>
        private static Form CreateScreen(string name)
        {
            switch (name)
            {
                case "Module": return new Module();
                case "Digital Inputs": return new DigitalInputs();
                case "Analog Inputs": return new AnalogInputs();
                case "Outputs": return new Outputs();
                case "Timers": return new Timers();
                case "Source 1": return new S1();
                case "Source 2": return new ATS.View.S2();
                case "Load Monitoring": return new LoadMonitoring();
                case "Battery Monitoring": return new BatteryMonitoring();
                default: return new AutoExercize();
            }
        }

        /// <summary>
        /// Hosts a screen as a child form in the main area, in place of the one shown before.
        /// </summary>
        private void ShowScreen(Form screen)
        {
            Control host = scMainContainer.Panel1;
            // Always takes Controls[0], because each Remove shifts the remaining children down;
            // every old screen is removed and then disposed.
            while (host.Controls.Count > 0)
            {
                Control old = host.Controls[0];
                host.Controls.Remove(old);
                old.Dispose();
            }

            SetInformation(string.Empty, string.Empty, string.Empty, string.Empty, string.Empty, string.Empty);
            // Drops the reference to a label on the disposed screen, so the next SetForeColor does
            // not try to recolour it.
            selectedLabel = null;

            // WinForms rejects a top-level form as a child control, so the screen is made a
            // non-top-level, borderless child that fills the host.
            screen.TopLevel = false;
            screen.FormBorderStyle = FormBorderStyle.None;
            screen.Dock = DockStyle.Fill;
            host.Controls.Add(screen);
            screen.Show();
        }

        /// <summary>
        /// Moves the focus to the navigation list, so the screen shown raises Leave and saves its
        /// values into the device model before a command uses them.
        /// </summary>
        private void SaveCurrentScreen()
        {
            lbMainMenu.Select();
        }

        /// <summary>
        /// The index is -1 after ClearSelected while the summary is shown, and nothing is rebuilt
        /// then, so the summary stays in place.
        /// </summary>
        private void ReloadCurrentScreen()
        {
            if (lbMainMenu.SelectedIndex >= 0)
            {
                ShowScreen(CreateScreen(screenNames[lbMainMenu.SelectedIndex]));
            }
        }

        /// <summary>
        /// The screen saves its values before the summary is built. ClearSelected may raise
        /// SelectedIndexChanged, but that only reaches ReloadCurrentScreen, which does nothing at
        /// index -1.
        /// </summary>
        private void ShowConfigurationSummary(bool save, bool write)
        {
            SaveCurrentScreen();
            ConfigurationSummary summary = new ConfigurationSummary();
            summary.IsSaveEnable = save;
            summary.IsWriteEnable = write;
            lbMainMenu.ClearSelected();
            ShowScreen(summary);
        }

        private void lbMainMenu_SelectedIndexChanged(object sender, EventArgs e)
        {
            ReloadCurrentScreen();
        }

        #endregion

        #region Commands

        /// <summary>
        /// The screen is saved first so its edits are not lost, and rebuilt afterwards so it shows
        /// the values the handler set.
        /// </summary>
        private void tsmiNew_Click(object sender, EventArgs e)
        {
            SaveCurrentScreen();
            NewConfiguration?.Invoke(this, EventArgs.Empty);
            ReloadCurrentScreen();
        }

        /// <summary>
        /// Cancelling the dialog changes nothing: no event is raised and the current screen stays.
        /// </summary>
        private void tsmiOpen_Click(object sender, EventArgs e)
        {
            SaveCurrentScreen();
            if (ofdOpenConfigurationFile.ShowDialog() == DialogResult.OK)
            {
                ConfigurationFileName = ofdOpenConfigurationFile.FileName;
                ReadConfigurationFromFile?.Invoke(this, EventArgs.Empty);
                ReloadCurrentScreen();
            }
        }

        private void tsmiSave_Click(object sender, EventArgs e)
        {
            SaveCurrentScreen();
            if (sfdSaveConfigurationFile.ShowDialog() == DialogResult.OK)
            {
                ConfigurationFileName = sfdSaveConfigurationFile.FileName;
                SaveConfigurationToFile?.Invoke(this, EventArgs.Empty);
            }
        }

        /// <summary>
        /// Saving is always allowed here; writing is allowed only while a device is detected.
        /// </summary>
        private void tsmiConfigurationSummary_Click(object sender, EventArgs e)
        {
            ShowConfigurationSummary(true, IsDeviceDetected);
        }

        private void tsmiExit_Click(object sender, EventArgs e)
        {
            Close();
        }

        private void tsmiReadFromDevice_Click(object sender, EventArgs e)
        {
            SaveCurrentScreen();
            ReadConfigurationFromDevice?.Invoke(this, EventArgs.Empty);
            ReloadCurrentScreen();
        }

        /// <summary>
        /// Opens the summary with writing enabled and saving disabled; this menu item is enabled
        /// only while a device is detected.
        /// </summary>
        private void tsmiWriteToDevice_Click(object sender, EventArgs e)
        {
            ShowConfigurationSummary(false, true);
        }

        /// <summary>
        /// No screen is saved or reloaded, because only the device clock is involved.
        /// </summary>
        private void tsmiUpdateDateTime_Click(object sender, EventArgs e)
        {
            UpdateDeviceDateTime?.Invoke(this, EventArgs.Empty);
        }

        private void tsmiDeviceInformation_Click(object sender, EventArgs e)
        {
            // Each of these commands opens a new modal dialog owned by this window and blocks
            // until it closes.
            new DeviceInformation().ShowDialog(this);
        }

        private void tsmiEventLog_Click(object sender, EventArgs e)
        {
            new EventLog().ShowDialog(this);
        }

        private void tsmiUpdateFirmware_Click(object sender, EventArgs e)
        {
            new UpdateFirmware().ShowDialog(this);
        }

        private void tsmiUpdateFactoryProfiles_Click(object sender, EventArgs e)
        {
            new UpdateFactoryProfiles().ShowDialog(this);
        }

        private void tsmiAbout_Click(object sender, EventArgs e)
        {
            new About().ShowDialog(this);
        }

        /// <summary>
        /// Fires every 1000 ms. The event is raised first so the flags read below reflect what its
        /// handlers set on this tick.
        /// </summary>
        private void tPooling_Tick(object sender, EventArgs e)
        {
            PoolingTimerTick?.Invoke(this, EventArgs.Empty);

            // All seven Device items follow the flag together, so none of them works until a tick
            // sees a detected device.
            foreach (ToolStripItem item in tsmiDevice.DropDownItems)
            {
                item.Enabled = IsDeviceDetected;
            }

            // Detected takes precedence over present. For example, IsDevicePresent true with
            // IsDeviceDetected false shows "Device found, not identified".
            if (IsDeviceDetected)
                tsslDeviceConnectionStatus.Text = "Device connected";
            else if (IsDevicePresent)
                tsslDeviceConnectionStatus.Text = "Device found, not identified";
            else
                tsslDeviceConnectionStatus.Text = "No device found";
        }

        /// <summary>
        /// Device arrival and removal reach the controller; the port is closed once the device is
        /// gone.
        /// </summary>
        protected override void WndProc(ref Message m)
        {
            // The base class handles the message first, so normal window processing never depends
            // on the controller.
            base.WndProc(ref m);
            if (controller == null)
                return;

            controller.USBConnectionWatcher(ref m);
            // The flag is read right after the watcher has seen the message. A failing Close is
            // logged so message handling still returns normally.
            if (!IsDevicePresent && serialPort.IsOpen)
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
        }

        /// <summary>
        /// Polling stops and the port is given back when the window closes, so the program that
        /// opened it can reach the device again.
        /// </summary>
        protected override void OnFormClosed(FormClosedEventArgs e)
        {
            // The timer is stopped before the port is closed, so no tick can raise
            // PoolingTimerTick against a port that is closing.
            tPooling.Stop();
            try
            {
                if (serialPort.IsOpen)
                    serialPort.Close();
            }
            catch (Exception ex)
            {
                ExceptionLogger.LogWrite(ex);
            }
            base.OnFormClosed(e);
        }

        /// <summary>
        /// components holds the polling timer, so disposing it here also releases the timer.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #endregion

        #region Layout

        private ToolStripMenuItem MenuItem(string text, EventHandler click)
        {
            ToolStripMenuItem item = new ToolStripMenuItem(text);
            item.Click += click;
            return item;
        }

        /// <summary>
        /// Adds the label straight to the right-hand panel, so scMainContainer must already exist.
        /// Bold labels are 250 wide for the parameter name; other labels are 110 wide.
        /// </summary>
        private Label PanelLabel(string text, int top, bool bold)
        {
            Label label = new Label();
            label.Text = text;
            label.AutoSize = false;
            label.Location = new Point(8, top);
            label.Size = new Size(bold ? 250 : 110, 22);
            label.Font = new Font("Arial", 9.75F, bold ? FontStyle.Bold : FontStyle.Regular);
            scMainContainer.Panel2.Controls.Add(label);
            return label;
        }

        /// <summary>
        /// Reuses PanelLabel and then moves the label to x 120 and 140 wide, so the caption (x 8 to
        /// 118) and its value share one row at the same top.
        /// </summary>
        private Label PanelValue(int top)
        {
            Label label = PanelLabel(string.Empty, top, false);
            label.Location = new Point(120, top);
            label.Size = new Size(140, 22);
            return label;
        }

        /// <summary>
        /// Builds the controls in dependency order: scMainContainer comes before the PanelLabel
        /// calls that fill its Panel2. The Device items start disabled until the first tick, and
        /// the timer is enabled here, so ticks begin once the message loop runs.
        /// </summary>
        private void InitializeComponent()
        {
            components = new System.ComponentModel.Container();
            SuspendLayout();

            tsmiNew = MenuItem("New", tsmiNew_Click);
            tsmiOpen = MenuItem("Open...", tsmiOpen_Click);
            tsmiSave = MenuItem("Save...", tsmiSave_Click);
            tsmiConfigurationSummary = MenuItem("Configuration Summary", tsmiConfigurationSummary_Click);
            tsmiExit = MenuItem("Exit", tsmiExit_Click);
            tsmiFile = new ToolStripMenuItem("File");
            tsmiFile.DropDownItems.AddRange(new ToolStripItem[] { tsmiNew, tsmiOpen, tsmiSave, tsmiConfigurationSummary, new ToolStripSeparator(), tsmiExit });

            tsmiReadFromDevice = MenuItem("Read From Device", tsmiReadFromDevice_Click);
            tsmiWriteToDevice = MenuItem("Write To Device", tsmiWriteToDevice_Click);
            tsmiUpdateDateTime = MenuItem("Update Device Date/Time", tsmiUpdateDateTime_Click);
            tsmiDeviceInformation = MenuItem("Device Information", tsmiDeviceInformation_Click);
            tsmiEventLog = MenuItem("Event Log", tsmiEventLog_Click);
            tsmiUpdateFirmware = MenuItem("Update Firmware", tsmiUpdateFirmware_Click);
            tsmiUpdateFactoryProfiles = MenuItem("Update Factory Profiles", tsmiUpdateFactoryProfiles_Click);
            tsmiDevice = new ToolStripMenuItem("Device");
            tsmiDevice.DropDownItems.AddRange(new ToolStripItem[] { tsmiReadFromDevice, tsmiWriteToDevice, tsmiUpdateDateTime, tsmiDeviceInformation,
                                                                    tsmiEventLog, tsmiUpdateFirmware, tsmiUpdateFactoryProfiles });
            foreach (ToolStripItem item in tsmiDevice.DropDownItems)
            {
                item.Enabled = false;
            }

            tsmiAbout = MenuItem("About", tsmiAbout_Click);
            tsmiHelp = new ToolStripMenuItem("Help");
            tsmiHelp.DropDownItems.Add(tsmiAbout);

            msMain = new MenuStrip();
            msMain.Name = "msMain";
            msMain.Items.AddRange(new ToolStripItem[] { tsmiFile, tsmiDevice, tsmiHelp });

            tsslDevice = new ToolStripStatusLabel();
            tsslDeviceConnectionStatus = new ToolStripStatusLabel("No device found");
            tsslDeviceConnectionStatus.Spring = true;
            tsslDeviceConnectionStatus.TextAlign = ContentAlignment.MiddleRight;
            ssMain = new StatusStrip();
            ssMain.Items.AddRange(new ToolStripItem[] { tsslDevice, tsslDeviceConnectionStatus });

            lbMainMenu = new ListBox();
            lbMainMenu.Name = "lbMainMenu";
            lbMainMenu.Dock = DockStyle.Fill;
            lbMainMenu.BorderStyle = BorderStyle.None;
            lbMainMenu.Font = new Font("Arial", 11.25F);
            lbMainMenu.ItemHeight = 24;
            lbMainMenu.IntegralHeight = false;
            lbMainMenu.Items.AddRange(screenNames);
            lbMainMenu.SelectedIndexChanged += lbMainMenu_SelectedIndexChanged;

            scMainContainer = new SplitContainer();
            scMainContainer.Name = "scMainContainer";
            scMainContainer.Dock = DockStyle.Fill;
            scMainContainer.FixedPanel = FixedPanel.Panel2;
            scMainContainer.Panel1.BackColor = Color.White;
            scMainContainer.Panel2.BackColor = SystemColors.ControlLight;

            scMainMenu = new SplitContainer();
            scMainMenu.Name = "scMainMenu";
            scMainMenu.Dock = DockStyle.Fill;
            scMainMenu.FixedPanel = FixedPanel.Panel1;
            scMainMenu.Panel1.BackColor = Color.White;
            scMainMenu.Panel1.Controls.Add(lbMainMenu);
            scMainMenu.Panel2.Controls.Add(scMainContainer);

            lblParameterName = PanelLabel(string.Empty, 12, true);
            lblDefault = PanelLabel("Default", 46, false);
            lblDefaultValue = PanelValue(46);
            lblMinimum = PanelLabel("Minimum", 72, false);
            lblMinimumValue = PanelValue(72);
            lblMaximum = PanelLabel("Maximum", 98, false);
            lblMaximumValue = PanelValue(98);
            lblIncrement = PanelLabel("Increment", 124, false);
            lblIncrementValue = PanelValue(124);
            lblDescription = PanelLabel("Description", 158, false);
            txtDescriptionValue = new TextBox();
            txtDescriptionValue.Multiline = true;
            txtDescriptionValue.ReadOnly = true;
            txtDescriptionValue.WordWrap = true;
            txtDescriptionValue.Location = new Point(8, 184);
            txtDescriptionValue.Size = new Size(255, 200);
            txtDescriptionValue.Font = new Font("Arial", 9.75F);
            scMainContainer.Panel2.Controls.Add(txtDescriptionValue);

            tPooling = new Timer(components);
            tPooling.Interval = 1000;
            tPooling.Tick += tPooling_Tick;
            tPooling.Enabled = true;

            ofdOpenConfigurationFile = new OpenFileDialog();
            ofdOpenConfigurationFile.Filter = "Configuration Files (*.sellezo files)|*.sellezo";
            sfdSaveConfigurationFile = new SaveFileDialog();
            sfdSaveConfigurationFile.Filter = "Configuration Files (*.sellezo files)|*.sellezo";

            AutoScaleMode = AutoScaleMode.Font;
            BackColor = Color.White;
            ClientSize = new Size(1230, 690);
            Controls.Add(scMainMenu);
            Controls.Add(ssMain);
            Controls.Add(msMain);
            MainMenuStrip = msMain;
            Name = "MainForm";
            ShowIcon = false;
            StartPosition = FormStartPosition.CenterScreen;

            // The splitters are placed within the sizes the docked containers get at this client size.
            scMainMenu.Size = new Size(1230, 642);
            scMainMenu.SplitterDistance = 190;
            scMainContainer.Size = new Size(1036, 642);
            scMainContainer.SplitterDistance = 757;

            ResumeLayout(false);
            PerformLayout();
        }

        #endregion
    }
}
