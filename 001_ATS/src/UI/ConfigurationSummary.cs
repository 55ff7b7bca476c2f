/*
 * A Windows Forms view that shows a configuration summary table and passes user actions on as
 * events. The constructor builds the controls and then hands the form to a
 * ConfigurationSummaryController. When the form loads, it sets the two action buttons from
 * IsWriteEnable and IsSaveEnable and then raises LoadConfigurationSummary. SetGridViewData fills
 * the read-only grid. The save button stores the chosen path in FileName before it raises
 * SaveConfigurationToFile.
 */
using System;
using System.Data;
using System.Windows.Forms;

using ATS.Controller;
using ATS.View;

namespace ATS.UI
{
    public class ConfigurationSummary : Form, IConfigurationSummaryView
    {
        #region Events

        public event EventHandler<EventArgs> LoadConfigurationSummary;

        public event EventHandler<EventArgs> SaveConfigurationToFile;

        public event EventHandler<EventArgs> WriteConfigurationToDevice;

        #endregion Events
        #region IConfigurationSummaryView Implementation

        /// <summary>
        /// Read only in the Load handler, so a value set after the form has loaded does not change
        /// the write button.
        /// </summary>
        public bool IsWriteEnable
        {
            get;
            set;
        }

        public bool IsSaveEnable
        {
            get;
            set;
        }

        /// <summary>
        /// Holds the last path accepted in the save dialog and is assigned just before
        /// SaveConfigurationToFile is raised, so handlers can read it.
        /// </summary>
        public string FileName
        {
            get;
            set;
        }

        #endregion IConfigurationSummaryView Implementation

        #region Fields
        private ConfigurationSummaryController controller;
        private System.ComponentModel.IContainer components;
        private TabControl tcModbus;
        private TabPage tpModbus;
        private DataGridView dgvConfigurationSummary;
        private TableLayoutPanel tblModbus;
        private NumericUpDown nudNoOfBytesInParameter;
        private NumericUpDown nudParameterRegisterStartAddress;
        private ComboBox cmbSubCategory;
        private ComboBox cmbCategory;
        private NumericUpDown nudMaxRepeatedAttempts;
        private ComboBox cmbResponseTimeout;
        private Label lblMaxRepeatedAttempts;
        private Label lblModbus;
        private Label lblModbusType;
        private Label lblResponseTimeout;
        private Label lblSlaveId;
        private ComboBox cmbModbusType;
        private Label lblNoOfBytesInParameter;
        private Label lblParameterRegisterStartAddress;
        private Label lblSubCategory;
        private Label lblCategory;
        private Label lblEnableParameterComparision;
        private Label lblModbusMapSource;
        private Label lblGCUPollingRate;
        private NumericUpDown nudSlaveId;
        private ComboBox cmblGCUPollingRate;
        private ComboBox cmbModbusMapSource;
        private CheckBox chkEnableParameterComparision;
        private NumericUpDown nudModbusNoOfParameters;
        private Label lblModbusNoOfParameters;
        private NumericUpDown nudModbusNoOfRegisters;
        private Label lblModbusNoOfRegisters;
        private Button btnSaveToFile;
        private Button btnWriteToDevice;
        private Button btnClose;
        private SaveFileDialog sfdSaveConfigurationFile;

        #endregion Fields

        #region Constructor

        public ConfigurationSummary()
            : base()
        {
            InitializeComponent();
            // Runs after InitializeComponent, so every control field is already created when the
            // controller receives this form as its IConfigurationSummaryView.
            this.controller = new ConfigurationSummaryController(this);
        }

        #endregion Constructor

        #region Methods

        public void SetGridViewData(DataTable configurationSummaryTable)
        {
            // Binding a new table replaces any earlier source, and the grid is set read-only with
            // adding and deleting rows turned off, so it only displays data.
            this.dgvConfigurationSummary.DataSource = configurationSummaryTable;
        }

        private void ConfigurationSummary_Load(object sender, EventArgs e)
        {
            // Buttons are enabled or disabled before the load event is raised, so handlers run
            // with the final button states already in place.
            this.btnWriteToDevice.Enabled = this.IsWriteEnable;
            this.btnSaveToFile.Enabled = this.IsSaveEnable;

            if (this.LoadConfigurationSummary != null)
            {
                this.LoadConfigurationSummary(this, EventArgs.Empty);
            }
        }

        private void btnSaveToFile_Click(object sender, EventArgs e)
        {
            // Cancelling the dialog leaves FileName unchanged and raises no event.
            if (this.sfdSaveConfigurationFile.ShowDialog() == DialogResult.OK)
            {
                this.FileName = this.sfdSaveConfigurationFile.FileName;
                if (this.SaveConfigurationToFile != null)
                {
                    this.SaveConfigurationToFile(this, EventArgs.Empty);
                }
            }
        }

        private void btnWriteToDevice_Click(object sender, EventArgs e)
        {
            this.WriteConfigurationToDevice(this, EventArgs.Empty);
        }

        private void btnClose_Click(object sender, EventArgs e)
        {
            this.Close();
        }

        protected override void Dispose(bool disposing)
        {
            // disposing is false when this is reached from the finalizer, and in that case the
            // managed container must not be touched.
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #endregion Methods

        #region Component Designer generated code

        /// <summary> 
        /// Required method for Designer support - do not modify 
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            this.tcModbus = new System.Windows.Forms.TabControl();
            this.tpModbus = new System.Windows.Forms.TabPage();
            this.btnSaveToFile = new System.Windows.Forms.Button();
            this.btnWriteToDevice = new System.Windows.Forms.Button();
            this.btnClose = new System.Windows.Forms.Button();
            this.dgvConfigurationSummary = new System.Windows.Forms.DataGridView();
            this.tblModbus = new System.Windows.Forms.TableLayoutPanel();
            this.nudNoOfBytesInParameter = new System.Windows.Forms.NumericUpDown();
            this.nudParameterRegisterStartAddress = new System.Windows.Forms.NumericUpDown();
            this.cmbSubCategory = new System.Windows.Forms.ComboBox();
            this.cmbCategory = new System.Windows.Forms.ComboBox();
            this.nudMaxRepeatedAttempts = new System.Windows.Forms.NumericUpDown();
            this.cmbResponseTimeout = new System.Windows.Forms.ComboBox();
            this.lblMaxRepeatedAttempts = new System.Windows.Forms.Label();
            this.lblModbus = new System.Windows.Forms.Label();
            this.lblModbusType = new System.Windows.Forms.Label();
            this.lblResponseTimeout = new System.Windows.Forms.Label();
            this.lblSlaveId = new System.Windows.Forms.Label();
            this.cmbModbusType = new System.Windows.Forms.ComboBox();
            this.lblNoOfBytesInParameter = new System.Windows.Forms.Label();
            this.lblParameterRegisterStartAddress = new System.Windows.Forms.Label();
            this.lblSubCategory = new System.Windows.Forms.Label();
            this.lblCategory = new System.Windows.Forms.Label();
            this.lblEnableParameterComparision = new System.Windows.Forms.Label();
            this.lblModbusMapSource = new System.Windows.Forms.Label();
            this.lblGCUPollingRate = new System.Windows.Forms.Label();
            this.nudSlaveId = new System.Windows.Forms.NumericUpDown();
            this.cmblGCUPollingRate = new System.Windows.Forms.ComboBox();
            this.cmbModbusMapSource = new System.Windows.Forms.ComboBox();
            this.chkEnableParameterComparision = new System.Windows.Forms.CheckBox();
            this.nudModbusNoOfParameters = new System.Windows.Forms.NumericUpDown();
            this.lblModbusNoOfParameters = new System.Windows.Forms.Label();
            this.nudModbusNoOfRegisters = new System.Windows.Forms.NumericUpDown();
            this.lblModbusNoOfRegisters = new System.Windows.Forms.Label();
            this.sfdSaveConfigurationFile = new System.Windows.Forms.SaveFileDialog();
            this.tcModbus.SuspendLayout();
            this.tpModbus.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.dgvConfigurationSummary)).BeginInit();
            this.tblModbus.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.nudNoOfBytesInParameter)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.nudParameterRegisterStartAddress)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.nudMaxRepeatedAttempts)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.nudSlaveId)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.nudModbusNoOfParameters)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.nudModbusNoOfRegisters)).BeginInit();
            this.SuspendLayout();
            // 
            // tcModbus
            // 
            this.tcModbus.Controls.Add(this.tpModbus);
            this.tcModbus.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tcModbus.Font = new System.Drawing.Font("Arial", 12F);
            this.tcModbus.Location = new System.Drawing.Point(0, 0);
            this.tcModbus.Name = "tcModbus";
            this.tcModbus.SelectedIndex = 0;
            this.tcModbus.Size = new System.Drawing.Size(729, 561);
            this.tcModbus.TabIndex = 5;
            // 
            // tpModbus
            // 
            this.tpModbus.Controls.Add(this.btnSaveToFile);
            this.tpModbus.Controls.Add(this.btnWriteToDevice);
            this.tpModbus.Controls.Add(this.btnClose);
            this.tpModbus.Controls.Add(this.dgvConfigurationSummary);
            this.tpModbus.Controls.Add(this.tblModbus);
            this.tpModbus.Location = new System.Drawing.Point(4, 27);
            this.tpModbus.Name = "tpModbus";
            this.tpModbus.Padding = new System.Windows.Forms.Padding(3);
            this.tpModbus.Size = new System.Drawing.Size(721, 530);
            this.tpModbus.TabIndex = 0;
            this.tpModbus.Text = "Configuration Summary";
            this.tpModbus.UseVisualStyleBackColor = true;
            // 
            // btnSaveToFile
            // 
            this.btnSaveToFile.Location = new System.Drawing.Point(460, 470);
            this.btnSaveToFile.Name = "btnSaveToFile";
            this.btnSaveToFile.Size = new System.Drawing.Size(150, 25);
            this.btnSaveToFile.TabIndex = 9;
            this.btnSaveToFile.Text = "Save to File";
            this.btnSaveToFile.UseVisualStyleBackColor = true;
            this.btnSaveToFile.Click += new System.EventHandler(this.btnSaveToFile_Click);
            // 
            // btnWriteToDevice
            // 
            this.btnWriteToDevice.Location = new System.Drawing.Point(250, 470);
            this.btnWriteToDevice.Name = "btnWriteToDevice";
            this.btnWriteToDevice.Size = new System.Drawing.Size(150, 25);
            this.btnWriteToDevice.TabIndex = 8;
            this.btnWriteToDevice.Text = "Write to Device";
            this.btnWriteToDevice.UseVisualStyleBackColor = true;
            this.btnWriteToDevice.Click += new System.EventHandler(this.btnWriteToDevice_Click);
            // 
            // btnClose
            // 
            this.btnClose.Location = new System.Drawing.Point(110, 470);
            this.btnClose.Name = "btnClose";
            this.btnClose.Size = new System.Drawing.Size(75, 25);
            this.btnClose.TabIndex = 7;
            this.btnClose.Text = "Close";
            this.btnClose.UseVisualStyleBackColor = true;
            this.btnClose.Click += new System.EventHandler(this.btnClose_Click);
            // 
            // dgvConfigurationSummary
            // 
            this.dgvConfigurationSummary.AllowUserToAddRows = false;
            this.dgvConfigurationSummary.AllowUserToDeleteRows = false;
            this.dgvConfigurationSummary.AllowUserToResizeRows = false;
            this.dgvConfigurationSummary.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.dgvConfigurationSummary.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells;
            this.dgvConfigurationSummary.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize;
            this.dgvConfigurationSummary.Location = new System.Drawing.Point(40, 40);
            this.dgvConfigurationSummary.Name = "dgvConfigurationSummary";
            this.dgvConfigurationSummary.ReadOnly = true;
            this.dgvConfigurationSummary.RowHeadersWidth = 20;
            this.dgvConfigurationSummary.Size = new System.Drawing.Size(650, 400);
            this.dgvConfigurationSummary.TabIndex = 6;
            // 
            // tblModbus
            // 
            this.tblModbus.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single;
            this.tblModbus.ColumnCount = 2;
            this.tblModbus.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 70F));
            this.tblModbus.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30F));
            this.tblModbus.Controls.Add(this.nudNoOfBytesInParameter, 1, 13);
            this.tblModbus.Controls.Add(this.nudParameterRegisterStartAddress, 1, 12);
            this.tblModbus.Controls.Add(this.cmbSubCategory, 1, 11);
            this.tblModbus.Controls.Add(this.cmbCategory, 1, 10);
            this.tblModbus.Controls.Add(this.nudMaxRepeatedAttempts, 1, 4);
            this.tblModbus.Controls.Add(this.cmbResponseTimeout, 1, 3);
            this.tblModbus.Controls.Add(this.lblMaxRepeatedAttempts, 0, 4);
            this.tblModbus.Controls.Add(this.lblModbus, 0, 0);
            this.tblModbus.Controls.Add(this.lblModbusType, 0, 1);
            this.tblModbus.Controls.Add(this.lblResponseTimeout, 0, 3);
            this.tblModbus.Controls.Add(this.lblSlaveId, 0, 2);
            this.tblModbus.Controls.Add(this.cmbModbusType, 1, 1);
            this.tblModbus.Controls.Add(this.lblNoOfBytesInParameter, 0, 13);
            this.tblModbus.Controls.Add(this.lblParameterRegisterStartAddress, 0, 12);
            this.tblModbus.Controls.Add(this.lblSubCategory, 0, 11);
            this.tblModbus.Controls.Add(this.lblCategory, 0, 10);
            this.tblModbus.Controls.Add(this.lblEnableParameterComparision, 0, 9);
            this.tblModbus.Controls.Add(this.lblModbusMapSource, 0, 6);
            this.tblModbus.Controls.Add(this.lblGCUPollingRate, 0, 5);
            this.tblModbus.Controls.Add(this.nudSlaveId, 1, 2);
            this.tblModbus.Controls.Add(this.cmblGCUPollingRate, 1, 5);
            this.tblModbus.Controls.Add(this.cmbModbusMapSource, 1, 6);
            this.tblModbus.Controls.Add(this.chkEnableParameterComparision, 1, 9);
            this.tblModbus.Controls.Add(this.nudModbusNoOfParameters, 1, 7);
            this.tblModbus.Controls.Add(this.lblModbusNoOfParameters, 0, 7);
            this.tblModbus.Controls.Add(this.nudModbusNoOfRegisters, 1, 8);
            this.tblModbus.Controls.Add(this.lblModbusNoOfRegisters, 0, 8);
            this.tblModbus.Location = new System.Drawing.Point(55, 40);
            this.tblModbus.Name = "tblModbus";
            this.tblModbus.RowCount = 14;
            this.tblModbus.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.143553F));
            this.tblModbus.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.143553F));
            this.tblModbus.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.143553F));
            this.tblModbus.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.143553F));
            this.tblModbus.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.143553F));
            this.tblModbus.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.143553F));
            this.tblModbus.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.143553F));
            this.tblModbus.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.143553F));
            this.tblModbus.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.143554F));
            this.tblModbus.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.139738F));
            this.tblModbus.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.139738F));
            this.tblModbus.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.139738F));
            this.tblModbus.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.144404F));
            this.tblModbus.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.144404F));
            this.tblModbus.Size = new System.Drawing.Size(0, 0);
            this.tblModbus.TabIndex = 5;
            // 
            // nudNoOfBytesInParameter
            // 
            this.nudNoOfBytesInParameter.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom)));
            this.nudNoOfBytesInParameter.Font = new System.Drawing.Font("Arial", 9.75F);
            this.nudNoOfBytesInParameter.Location = new System.Drawing.Point(5, 19);
            this.nudNoOfBytesInParameter.Margin = new System.Windows.Forms.Padding(3, 5, 3, 3);
            this.nudNoOfBytesInParameter.Name = "nudNoOfBytesInParameter";
            this.nudNoOfBytesInParameter.Size = new System.Drawing.Size(1, 22);
            this.nudNoOfBytesInParameter.TabIndex = 29;
            // 
            // nudParameterRegisterStartAddress
            // 
            this.nudParameterRegisterStartAddress.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom)));
            this.nudParameterRegisterStartAddress.BorderStyle = System.Windows.Forms.BorderStyle.None;
            this.nudParameterRegisterStartAddress.Font = new System.Drawing.Font("Arial", 9.75F);
            this.nudParameterRegisterStartAddress.Location = new System.Drawing.Point(5, 18);
            this.nudParameterRegisterStartAddress.Margin = new System.Windows.Forms.Padding(3, 5, 3, 3);
            this.nudParameterRegisterStartAddress.Name = "nudParameterRegisterStartAddress";
            this.nudParameterRegisterStartAddress.Size = new System.Drawing.Size(1, 18);
            this.nudParameterRegisterStartAddress.TabIndex = 28;
            // 
            // cmbSubCategory
            // 
            this.cmbSubCategory.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom)));
            this.cmbSubCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cmbSubCategory.FlatStyle = System.Windows.Forms.FlatStyle.Popup;
            this.cmbSubCategory.Font = new System.Drawing.Font("Arial", 9.75F);
            this.cmbSubCategory.FormattingEnabled = true;
            this.cmbSubCategory.Location = new System.Drawing.Point(5, 15);
            this.cmbSubCategory.Name = "cmbSubCategory";
            this.cmbSubCategory.Size = new System.Drawing.Size(1, 24);
            this.cmbSubCategory.TabIndex = 27;
            // 
            // cmbCategory
            // 
            this.cmbCategory.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom)));
            this.cmbCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cmbCategory.FlatStyle = System.Windows.Forms.FlatStyle.Popup;
            this.cmbCategory.Font = new System.Drawing.Font("Arial", 9.75F);
            this.cmbCategory.FormattingEnabled = true;
            this.cmbCategory.Location = new System.Drawing.Point(5, 14);
            this.cmbCategory.Name = "cmbCategory";
            this.cmbCategory.Size = new System.Drawing.Size(1, 24);
            this.cmbCategory.TabIndex = 26;
            // 
            // nudMaxRepeatedAttempts
            // 
            this.nudMaxRepeatedAttempts.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom)));
            this.nudMaxRepeatedAttempts.BorderStyle = System.Windows.Forms.BorderStyle.None;
            this.nudMaxRepeatedAttempts.Font = new System.Drawing.Font("Arial", 9.75F);
            this.nudMaxRepeatedAttempts.Location = new System.Drawing.Point(5, 10);
            this.nudMaxRepeatedAttempts.Margin = new System.Windows.Forms.Padding(3, 5, 3, 3);
            this.nudMaxRepeatedAttempts.Name = "nudMaxRepeatedAttempts";
            this.nudMaxRepeatedAttempts.Size = new System.Drawing.Size(1, 18);
            this.nudMaxRepeatedAttempts.TabIndex = 22;
            // 
            // cmbResponseTimeout
            // 
            this.cmbResponseTimeout.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom)));
            this.cmbResponseTimeout.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cmbResponseTimeout.FlatStyle = System.Windows.Forms.FlatStyle.Popup;
            this.cmbResponseTimeout.Font = new System.Drawing.Font("Arial", 9.75F);
            this.cmbResponseTimeout.FormattingEnabled = true;
            this.cmbResponseTimeout.Location = new System.Drawing.Point(5, 7);
            this.cmbResponseTimeout.Name = "cmbResponseTimeout";
            this.cmbResponseTimeout.Size = new System.Drawing.Size(1, 24);
            this.cmbResponseTimeout.TabIndex = 8;
            // 
            // lblMaxRepeatedAttempts
            // 
            this.lblMaxRepeatedAttempts.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left)));
            this.lblMaxRepeatedAttempts.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblMaxRepeatedAttempts.Location = new System.Drawing.Point(4, 5);
            this.lblMaxRepeatedAttempts.Name = "lblMaxRepeatedAttempts";
            this.lblMaxRepeatedAttempts.Size = new System.Drawing.Size(1, 1);
            this.lblMaxRepeatedAttempts.TabIndex = 5;
            this.lblMaxRepeatedAttempts.Text = "Maximum Repeated Attempts";
            this.lblMaxRepeatedAttempts.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // lblModbus
            // 
            this.lblModbus.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.lblModbus.BackColor = System.Drawing.Color.SlateGray;
            this.tblModbus.SetColumnSpan(this.lblModbus, 2);
            this.lblModbus.Font = new System.Drawing.Font("Arial", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblModbus.ForeColor = System.Drawing.Color.White;
            this.lblModbus.Location = new System.Drawing.Point(1, 1);
            this.lblModbus.Margin = new System.Windows.Forms.Padding(0);
            this.lblModbus.Name = "lblModbus";
            this.lblModbus.Size = new System.Drawing.Size(1, 1);
            this.lblModbus.TabIndex = 4;
            this.lblModbus.Text = "MODBUS";
            this.lblModbus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // lblModbusType
            // 
            this.lblModbusType.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left)));
            this.lblModbusType.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblModbusType.Location = new System.Drawing.Point(4, 2);
            this.lblModbusType.Name = "lblModbusType";
            this.lblModbusType.Size = new System.Drawing.Size(1, 1);
            this.lblModbusType.TabIndex = 0;
            this.lblModbusType.Text = "MODBUS Type";
            this.lblModbusType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // lblResponseTimeout
            // 
            this.lblResponseTimeout.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left)));
            this.lblResponseTimeout.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblResponseTimeout.Location = new System.Drawing.Point(4, 4);
            this.lblResponseTimeout.Name = "lblResponseTimeout";
            this.lblResponseTimeout.Size = new System.Drawing.Size(1, 1);
            this.lblResponseTimeout.TabIndex = 6;
            this.lblResponseTimeout.Text = "Response Timeout";
            this.lblResponseTimeout.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // lblSlaveId
            // 
            this.lblSlaveId.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left)));
            this.lblSlaveId.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblSlaveId.Location = new System.Drawing.Point(4, 3);
            this.lblSlaveId.Name = "lblSlaveId";
            this.lblSlaveId.Size = new System.Drawing.Size(1, 1);
            this.lblSlaveId.TabIndex = 1;
            this.lblSlaveId.Text = "Slave Id";
            this.lblSlaveId.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // cmbModbusType
            // 
            this.cmbModbusType.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom)));
            this.cmbModbusType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cmbModbusType.FlatStyle = System.Windows.Forms.FlatStyle.Popup;
            this.cmbModbusType.Font = new System.Drawing.Font("Arial", 9.75F);
            this.cmbModbusType.FormattingEnabled = true;
            this.cmbModbusType.Location = new System.Drawing.Point(5, 5);
            this.cmbModbusType.Name = "cmbModbusType";
            this.cmbModbusType.Size = new System.Drawing.Size(1, 24);
            this.cmbModbusType.TabIndex = 7;
            // 
            // lblNoOfBytesInParameter
            // 
            this.lblNoOfBytesInParameter.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left)));
            this.lblNoOfBytesInParameter.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblNoOfBytesInParameter.Location = new System.Drawing.Point(4, 14);
            this.lblNoOfBytesInParameter.Name = "lblNoOfBytesInParameter";
            this.lblNoOfBytesInParameter.Size = new System.Drawing.Size(1, 1);
            this.lblNoOfBytesInParameter.TabIndex = 11;
            this.lblNoOfBytesInParameter.Text = "No. Of Bytes in a Parameter";
            this.lblNoOfBytesInParameter.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // lblParameterRegisterStartAddress
            // 
            this.lblParameterRegisterStartAddress.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left)));
            this.lblParameterRegisterStartAddress.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblParameterRegisterStartAddress.Location = new System.Drawing.Point(4, 13);
            this.lblParameterRegisterStartAddress.Name = "lblParameterRegisterStartAddress";
            this.lblParameterRegisterStartAddress.Size = new System.Drawing.Size(1, 1);
            this.lblParameterRegisterStartAddress.TabIndex = 12;
            this.lblParameterRegisterStartAddress.Text = "Parameter Register Start Address";
            this.lblParameterRegisterStartAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // lblSubCategory
            // 
            this.lblSubCategory.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left)));
            this.lblSubCategory.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblSubCategory.Location = new System.Drawing.Point(4, 12);
            this.lblSubCategory.Name = "lblSubCategory";
            this.lblSubCategory.Size = new System.Drawing.Size(1, 1);
            this.lblSubCategory.TabIndex = 13;
            this.lblSubCategory.Text = "Sub Category";
            this.lblSubCategory.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // lblCategory
            // 
            this.lblCategory.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left)));
            this.lblCategory.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblCategory.Location = new System.Drawing.Point(4, 11);
            this.lblCategory.Name = "lblCategory";
            this.lblCategory.Size = new System.Drawing.Size(1, 1);
            this.lblCategory.TabIndex = 14;
            this.lblCategory.Text = "Category";
            this.lblCategory.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // lblEnableParameterComparision
            // 
            this.lblEnableParameterComparision.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left)));
            this.lblEnableParameterComparision.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblEnableParameterComparision.Location = new System.Drawing.Point(4, 10);
            this.lblEnableParameterComparision.Name = "lblEnableParameterComparision";
            this.lblEnableParameterComparision.Size = new System.Drawing.Size(1, 1);
            this.lblEnableParameterComparision.TabIndex = 15;
            this.lblEnableParameterComparision.Text = "Enable Parameter Comparision";
            this.lblEnableParameterComparision.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // lblModbusMapSource
            // 
            this.lblModbusMapSource.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left)));
            this.lblModbusMapSource.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblModbusMapSource.Location = new System.Drawing.Point(4, 7);
            this.lblModbusMapSource.Name = "lblModbusMapSource";
            this.lblModbusMapSource.Size = new System.Drawing.Size(1, 1);
            this.lblModbusMapSource.TabIndex = 18;
            this.lblModbusMapSource.Text = "MODBUS Map Source";
            this.lblModbusMapSource.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // lblGCUPollingRate
            // 
            this.lblGCUPollingRate.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left)));
            this.lblGCUPollingRate.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblGCUPollingRate.Location = new System.Drawing.Point(4, 6);
            this.lblGCUPollingRate.Name = "lblGCUPollingRate";
            this.lblGCUPollingRate.Size = new System.Drawing.Size(1, 1);
            this.lblGCUPollingRate.TabIndex = 19;
            this.lblGCUPollingRate.Text = "GCU Polling Rate";
            this.lblGCUPollingRate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // nudSlaveId
            // 
            this.nudSlaveId.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom)));
            this.nudSlaveId.BorderStyle = System.Windows.Forms.BorderStyle.None;
            this.nudSlaveId.Font = new System.Drawing.Font("Arial", 9.75F);
            this.nudSlaveId.Location = new System.Drawing.Point(5, 8);
            this.nudSlaveId.Margin = new System.Windows.Forms.Padding(3, 5, 3, 3);
            this.nudSlaveId.Name = "nudSlaveId";
            this.nudSlaveId.Size = new System.Drawing.Size(1, 18);
            this.nudSlaveId.TabIndex = 20;
            // 
            // cmblGCUPollingRate
            // 
            this.cmblGCUPollingRate.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom)));
            this.cmblGCUPollingRate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cmblGCUPollingRate.FlatStyle = System.Windows.Forms.FlatStyle.Popup;
            this.cmblGCUPollingRate.Font = new System.Drawing.Font("Arial", 9.75F);
            this.cmblGCUPollingRate.FormattingEnabled = true;
            this.cmblGCUPollingRate.Location = new System.Drawing.Point(5, 9);
            this.cmblGCUPollingRate.Name = "cmblGCUPollingRate";
            this.cmblGCUPollingRate.Size = new System.Drawing.Size(1, 24);
            this.cmblGCUPollingRate.TabIndex = 21;
            // 
            // cmbModbusMapSource
            // 
            this.cmbModbusMapSource.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom)));
            this.cmbModbusMapSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cmbModbusMapSource.FlatStyle = System.Windows.Forms.FlatStyle.Popup;
            this.cmbModbusMapSource.Font = new System.Drawing.Font("Arial", 9.75F);
            this.cmbModbusMapSource.FormattingEnabled = true;
            this.cmbModbusMapSource.Location = new System.Drawing.Point(5, 10);
            this.cmbModbusMapSource.Name = "cmbModbusMapSource";
            this.cmbModbusMapSource.Size = new System.Drawing.Size(1, 24);
            this.cmbModbusMapSource.TabIndex = 23;
            // 
            // chkEnableParameterComparision
            // 
            this.chkEnableParameterComparision.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom)));
            this.chkEnableParameterComparision.AutoSize = true;
            this.chkEnableParameterComparision.Location = new System.Drawing.Point(5, 13);
            this.chkEnableParameterComparision.Name = "chkEnableParameterComparision";
            this.chkEnableParameterComparision.Size = new System.Drawing.Size(1, 1);
            this.chkEnableParameterComparision.TabIndex = 9;
            this.chkEnableParameterComparision.UseVisualStyleBackColor = true;
            // 
            // nudModbusNoOfParameters
            // 
            this.nudModbusNoOfParameters.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom)));
            this.nudModbusNoOfParameters.BorderStyle = System.Windows.Forms.BorderStyle.None;
            this.nudModbusNoOfParameters.Font = new System.Drawing.Font("Arial", 9.75F);
            this.nudModbusNoOfParameters.Location = new System.Drawing.Point(5, 13);
            this.nudModbusNoOfParameters.Margin = new System.Windows.Forms.Padding(3, 5, 3, 3);
            this.nudModbusNoOfParameters.Name = "nudModbusNoOfParameters";
            this.nudModbusNoOfParameters.Size = new System.Drawing.Size(1, 18);
            this.nudModbusNoOfParameters.TabIndex = 24;
            // 
            // lblModbusNoOfParameters
            // 
            this.lblModbusNoOfParameters.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left)));
            this.lblModbusNoOfParameters.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblModbusNoOfParameters.Location = new System.Drawing.Point(4, 8);
            this.lblModbusNoOfParameters.Name = "lblModbusNoOfParameters";
            this.lblModbusNoOfParameters.Size = new System.Drawing.Size(1, 1);
            this.lblModbusNoOfParameters.TabIndex = 17;
            this.lblModbusNoOfParameters.Text = "MODBUS No Of Parameters";
            this.lblModbusNoOfParameters.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // nudModbusNoOfRegisters
            // 
            this.nudModbusNoOfRegisters.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom)));
            this.nudModbusNoOfRegisters.BorderStyle = System.Windows.Forms.BorderStyle.None;
            this.nudModbusNoOfRegisters.Font = new System.Drawing.Font("Arial", 9.75F);
            this.nudModbusNoOfRegisters.Location = new System.Drawing.Point(5, 14);
            this.nudModbusNoOfRegisters.Margin = new System.Windows.Forms.Padding(3, 5, 3, 3);
            this.nudModbusNoOfRegisters.Name = "nudModbusNoOfRegisters";
            this.nudModbusNoOfRegisters.Size = new System.Drawing.Size(1, 18);
            this.nudModbusNoOfRegisters.TabIndex = 25;
            // 
            // lblModbusNoOfRegisters
            // 
            this.lblModbusNoOfRegisters.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left)));
            this.lblModbusNoOfRegisters.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblModbusNoOfRegisters.Location = new System.Drawing.Point(4, 9);
            this.lblModbusNoOfRegisters.Name = "lblModbusNoOfRegisters";
            this.lblModbusNoOfRegisters.Size = new System.Drawing.Size(1, 1);
            this.lblModbusNoOfRegisters.TabIndex = 16;
            this.lblModbusNoOfRegisters.Text = "MODBUS No of Registers";
            this.lblModbusNoOfRegisters.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // sfdSaveConfigurationFile
            // 
            this.sfdSaveConfigurationFile.DefaultExt = "sellezo";
            this.sfdSaveConfigurationFile.Filter = "Configuration Files (*.sellezo files)|*.sellezo";
            // 
            // ConfigurationSummary
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.White;
            this.ClientSize = new System.Drawing.Size(729, 561);
            this.Controls.Add(this.tcModbus);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None;
            this.Name = "ConfigurationSummary";
            this.Text = "ConfigurationSummary";
            this.Load += new System.EventHandler(this.ConfigurationSummary_Load);
            this.tcModbus.ResumeLayout(false);
            this.tpModbus.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.dgvConfigurationSummary)).EndInit();
            this.tblModbus.ResumeLayout(false);
            this.tblModbus.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.nudNoOfBytesInParameter)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.nudParameterRegisterStartAddress)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.nudMaxRepeatedAttempts)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.nudSlaveId)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.nudModbusNoOfParameters)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.nudModbusNoOfRegisters)).EndInit();
            this.ResumeLayout(false);

        }

        #endregion
       
    }
}
