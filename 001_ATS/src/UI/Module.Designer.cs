namespace ATS.UI
{
    partial class Module
    {
        private System.ComponentModel.IContainer components = null;

        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Windows Form Designer generated code

        private void InitializeComponent()
        {
            this.tcModule = new System.Windows.Forms.TabControl();
            this.tpModule = new System.Windows.Forms.TabPage();
            this.tblSiteBattery = new System.Windows.Forms.TableLayoutPanel();
            this.lblS2RunDuration = new System.Windows.Forms.Label();
            this.cmbBatteryMonitoring = new System.Windows.Forms.ComboBox();
            this.lblLowBatteryThreshold = new System.Windows.Forms.Label();
            this.lblSiteBattery = new System.Windows.Forms.Label();
            this.lblBatteryMonitoring = new System.Windows.Forms.Label();
            this.lblLowBatteryMonitoringDelay = new System.Windows.Forms.Label();
            this.panel1 = new System.Windows.Forms.Panel();
            this.lblLowBatteryThresholdUnit = new System.Windows.Forms.Label();
            this.nudLowBatteryThreshold = new System.Windows.Forms.NumericUpDown();
            this.panel2 = new System.Windows.Forms.Panel();
            this.lblLowBatteryMonitoringDelayUnit = new System.Windows.Forms.Label();
            this.nudLowBatteryMonitoringDelay = new System.Windows.Forms.NumericUpDown();
            this.panel3 = new System.Windows.Forms.Panel();
            this.lblS2RunDurationUnit = new System.Windows.Forms.Label();
            this.nudS2RunDuration = new System.Windows.Forms.NumericUpDown();
            this.tblCommunication = new System.Windows.Forms.TableLayoutPanel();
            this.nudSlaveId = new System.Windows.Forms.NumericUpDown();
            this.lblParityBit = new System.Windows.Forms.Label();
            this.cmbCommunicationMode = new System.Windows.Forms.ComboBox();
            this.lblSlaveId = new System.Windows.Forms.Label();
            this.lblCommunication = new System.Windows.Forms.Label();
            this.lblCommunicationMode = new System.Windows.Forms.Label();
            this.lblBaudRate = new System.Windows.Forms.Label();
            this.cmbBaudRate = new System.Windows.Forms.ComboBox();
            this.cmbParityBit = new System.Windows.Forms.ComboBox();
            this.tblDisplay = new System.Windows.Forms.TableLayoutPanel();
            this.lblPowerSaveMode = new System.Windows.Forms.Label();
            this.lblDisplay = new System.Windows.Forms.Label();
            this.lblContrast = new System.Windows.Forms.Label();
            this.cmbPowerSaveMode = new System.Windows.Forms.ComboBox();
            this.nudContrast = new System.Windows.Forms.NumericUpDown();
            this.tblGeneral = new System.Windows.Forms.TableLayoutPanel();
            this.lblTestModeConfig = new System.Windows.Forms.Label();
            this.cmbTestModeConfig = new System.Windows.Forms.ComboBox();
            this.lblGeneral = new System.Windows.Forms.Label();
            this.lblProfileName = new System.Windows.Forms.Label();
            this.lblPowerOnMode = new System.Windows.Forms.Label();
            this.cmbPowerOnMode = new System.Windows.Forms.ComboBox();
            this.txtProfileName = new System.Windows.Forms.TextBox();
            this.lblPowerOnLampTest = new System.Windows.Forms.Label();
            this.cmbPowerOnLampTest = new System.Windows.Forms.ComboBox();
            this.tcModule.SuspendLayout();
            this.tpModule.SuspendLayout();
            this.tblSiteBattery.SuspendLayout();
            this.panel1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.nudLowBatteryThreshold)).BeginInit();
            this.panel2.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.nudLowBatteryMonitoringDelay)).BeginInit();
            this.panel3.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.nudS2RunDuration)).BeginInit();
            this.tblCommunication.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.nudSlaveId)).BeginInit();
            this.tblDisplay.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.nudContrast)).BeginInit();
            this.tblGeneral.SuspendLayout();
            this.SuspendLayout();
            // 
            // tcModule
            // 
            this.tcModule.Controls.Add(this.tpModule);
            this.tcModule.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tcModule.Font = new System.Drawing.Font("Arial", 12F);
            this.tcModule.Location = new System.Drawing.Point(0, 0);
            this.tcModule.Name = "tcModule";
            this.tcModule.SelectedIndex = 0;
            this.tcModule.Size = new System.Drawing.Size(745, 600);
            this.tcModule.TabIndex = 4;
            // 
            // tpModule
            // 
            this.tpModule.AutoScroll = true;
            this.tpModule.Controls.Add(this.tblSiteBattery);
            this.tpModule.Controls.Add(this.tblCommunication);
            this.tpModule.Controls.Add(this.tblDisplay);
            this.tpModule.Controls.Add(this.tblGeneral);
            this.tpModule.Location = new System.Drawing.Point(4, 27);
            this.tpModule.Name = "tpModule";
            this.tpModule.Padding = new System.Windows.Forms.Padding(3);
            this.tpModule.Size = new System.Drawing.Size(737, 569);
            this.tpModule.TabIndex = 0;
            this.tpModule.Text = "Module";
            this.tpModule.UseVisualStyleBackColor = true;
            // 
            // tblSiteBattery
            // 
            this.tblSiteBattery.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single;
            this.tblSiteBattery.ColumnCount = 2;
            this.tblSiteBattery.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 70F));
            this.tblSiteBattery.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30F));
            this.tblSiteBattery.Controls.Add(this.lblS2RunDuration, 0, 4);
            this.tblSiteBattery.Controls.Add(this.cmbBatteryMonitoring, 1, 1);
            this.tblSiteBattery.Controls.Add(this.lblLowBatteryThreshold, 0, 2);
            this.tblSiteBattery.Controls.Add(this.lblSiteBattery, 0, 0);
            this.tblSiteBattery.Controls.Add(this.lblBatteryMonitoring, 0, 1);
            this.tblSiteBattery.Controls.Add(this.lblLowBatteryMonitoringDelay, 0, 3);
            this.tblSiteBattery.Controls.Add(this.panel1, 1, 2);
            this.tblSiteBattery.Controls.Add(this.panel2, 1, 3);
            this.tblSiteBattery.Controls.Add(this.panel3, 1, 4);
            this.tblSiteBattery.Location = new System.Drawing.Point(55, 460);
            this.tblSiteBattery.Name = "tblSiteBattery";
            this.tblSiteBattery.RowCount = 5;
            this.tblSiteBattery.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20F));
            this.tblSiteBattery.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20F));
            this.tblSiteBattery.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20F));
            this.tblSiteBattery.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20F));
            this.tblSiteBattery.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20F));
            this.tblSiteBattery.Size = new System.Drawing.Size(602, 150);
            this.tblSiteBattery.TabIndex = 7;
            // 
            // lblS2RunDuration
            // 
            this.lblS2RunDuration.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) | System.Windows.Forms.AnchorStyles.Left)));
            this.lblS2RunDuration.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblS2RunDuration.Location = new System.Drawing.Point(4, 117);
            this.lblS2RunDuration.Name = "lblS2RunDuration";
            this.lblS2RunDuration.Size = new System.Drawing.Size(188, 32);
            this.lblS2RunDuration.TabIndex = 16;
            this.lblS2RunDuration.Text = "S2 Run Duration";
            this.lblS2RunDuration.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.lblS2RunDuration.Click += new System.EventHandler(this.lblS2RunDuration_Click);
            // 
            // cmbBatteryMonitoring
            // 
            this.cmbBatteryMonitoring.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cmbBatteryMonitoring.FlatStyle = System.Windows.Forms.FlatStyle.Popup;
            this.cmbBatteryMonitoring.Font = new System.Drawing.Font("Arial", 9.75F);
            this.cmbBatteryMonitoring.FormattingEnabled = true;
            this.cmbBatteryMonitoring.Location = new System.Drawing.Point(424, 33);
            this.cmbBatteryMonitoring.Name = "cmbBatteryMonitoring";
            this.cmbBatteryMonitoring.Size = new System.Drawing.Size(174, 24);
            this.cmbBatteryMonitoring.TabIndex = 13;
            this.cmbBatteryMonitoring.SelectedIndexChanged += new System.EventHandler(this.cmbBatteryMonitoring_SelectedIndexChanged);
            // 
            // lblLowBatteryThreshold
            // 
            this.lblLowBatteryThreshold.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) | System.Windows.Forms.AnchorStyles.Left)));
            this.lblLowBatteryThreshold.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblLowBatteryThreshold.Location = new System.Drawing.Point(4, 59);
            this.lblLowBatteryThreshold.Name = "lblLowBatteryThreshold";
            this.lblLowBatteryThreshold.Size = new System.Drawing.Size(188, 28);
            this.lblLowBatteryThreshold.TabIndex = 7;
            this.lblLowBatteryThreshold.Text = "Low Battery Threshold";
            this.lblLowBatteryThreshold.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.lblLowBatteryThreshold.Click += new System.EventHandler(this.lblLowBatteryThreshold_Click);
            // 
            // lblSiteBattery
            // 
            this.lblSiteBattery.BackColor = System.Drawing.Color.SlateGray;
            this.tblSiteBattery.SetColumnSpan(this.lblSiteBattery, 2);
            this.lblSiteBattery.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblSiteBattery.Font = new System.Drawing.Font("Arial", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblSiteBattery.ForeColor = System.Drawing.Color.White;
            this.lblSiteBattery.Location = new System.Drawing.Point(1, 1);
            this.lblSiteBattery.Margin = new System.Windows.Forms.Padding(0);
            this.lblSiteBattery.Name = "lblSiteBattery";
            this.lblSiteBattery.Size = new System.Drawing.Size(600, 28);
            this.lblSiteBattery.TabIndex = 4;
            this.lblSiteBattery.Text = "Site Battery";
            this.lblSiteBattery.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // lblBatteryMonitoring
            // 
            this.lblBatteryMonitoring.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) | System.Windows.Forms.AnchorStyles.Left)));
            this.lblBatteryMonitoring.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblBatteryMonitoring.Location = new System.Drawing.Point(4, 30);
            this.lblBatteryMonitoring.Name = "lblBatteryMonitoring";
            this.lblBatteryMonitoring.Size = new System.Drawing.Size(188, 28);
            this.lblBatteryMonitoring.TabIndex = 6;
            this.lblBatteryMonitoring.Text = "Battery Monitoring";
            this.lblBatteryMonitoring.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.lblBatteryMonitoring.Click += new System.EventHandler(this.lblBatteryMonitoring_Click);
            // 
            // lblLowBatteryMonitoringDelay
            // 
            this.lblLowBatteryMonitoringDelay.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) | System.Windows.Forms.AnchorStyles.Left)));
            this.lblLowBatteryMonitoringDelay.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblLowBatteryMonitoringDelay.Location = new System.Drawing.Point(4, 88);
            this.lblLowBatteryMonitoringDelay.Name = "lblLowBatteryMonitoringDelay";
            this.lblLowBatteryMonitoringDelay.Size = new System.Drawing.Size(188, 28);
            this.lblLowBatteryMonitoringDelay.TabIndex = 14;
            this.lblLowBatteryMonitoringDelay.Text = "Low Battery Monitoring Delay";
            this.lblLowBatteryMonitoringDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.lblLowBatteryMonitoringDelay.Click += new System.EventHandler(this.lblLowBatteryMonitoringDelay_Click);
            // 
            // panel1
            // 
            this.panel1.Controls.Add(this.lblLowBatteryThresholdUnit);
            this.panel1.Controls.Add(this.nudLowBatteryThreshold);
            this.panel1.Location = new System.Drawing.Point(424, 62);
            this.panel1.Name = "panel1";
            this.panel1.Size = new System.Drawing.Size(174, 22);
            this.panel1.TabIndex = 31;
            // 
            // lblLowBatteryThresholdUnit
            // 
            this.lblLowBatteryThresholdUnit.Dock = System.Windows.Forms.DockStyle.Right;
            this.lblLowBatteryThresholdUnit.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblLowBatteryThresholdUnit.Location = new System.Drawing.Point(124, 0);
            this.lblLowBatteryThresholdUnit.Name = "lblLowBatteryThresholdUnit";
            this.lblLowBatteryThresholdUnit.Size = new System.Drawing.Size(50, 22);
            this.lblLowBatteryThresholdUnit.TabIndex = 30;
            this.lblLowBatteryThresholdUnit.Text = "Volt";
            this.lblLowBatteryThresholdUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // nudLowBatteryThreshold
            // 
            this.nudLowBatteryThreshold.DecimalPlaces = 1;
            this.nudLowBatteryThreshold.Dock = System.Windows.Forms.DockStyle.Left;
            this.nudLowBatteryThreshold.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.nudLowBatteryThreshold.Location = new System.Drawing.Point(0, 0);
            this.nudLowBatteryThreshold.Name = "nudLowBatteryThreshold";
            this.nudLowBatteryThreshold.Size = new System.Drawing.Size(110, 22);
            this.nudLowBatteryThreshold.TabIndex = 29;
            // 
            // panel2
            // 
            this.panel2.Controls.Add(this.lblLowBatteryMonitoringDelayUnit);
            this.panel2.Controls.Add(this.nudLowBatteryMonitoringDelay);
            this.panel2.Dock = System.Windows.Forms.DockStyle.Fill;
            this.panel2.Location = new System.Drawing.Point(424, 91);
            this.panel2.Name = "panel2";
            this.panel2.Size = new System.Drawing.Size(174, 22);
            this.panel2.TabIndex = 32;
            // 
            // lblLowBatteryMonitoringDelayUnit
            // 
            this.lblLowBatteryMonitoringDelayUnit.Dock = System.Windows.Forms.DockStyle.Right;
            this.lblLowBatteryMonitoringDelayUnit.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblLowBatteryMonitoringDelayUnit.Location = new System.Drawing.Point(124, 0);
            this.lblLowBatteryMonitoringDelayUnit.Name = "lblLowBatteryMonitoringDelayUnit";
            this.lblLowBatteryMonitoringDelayUnit.Size = new System.Drawing.Size(50, 22);
            this.lblLowBatteryMonitoringDelayUnit.TabIndex = 31;
            this.lblLowBatteryMonitoringDelayUnit.Text = "Sec";
            this.lblLowBatteryMonitoringDelayUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // nudLowBatteryMonitoringDelay
            // 
            this.nudLowBatteryMonitoringDelay.Dock = System.Windows.Forms.DockStyle.Left;
            this.nudLowBatteryMonitoringDelay.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.nudLowBatteryMonitoringDelay.Location = new System.Drawing.Point(0, 0);
            this.nudLowBatteryMonitoringDelay.Name = "nudLowBatteryMonitoringDelay";
            this.nudLowBatteryMonitoringDelay.Size = new System.Drawing.Size(110, 22);
            this.nudLowBatteryMonitoringDelay.TabIndex = 28;
            // 
            // panel3
            // 
            this.panel3.Controls.Add(this.lblS2RunDurationUnit);
            this.panel3.Controls.Add(this.nudS2RunDuration);
            this.panel3.Dock = System.Windows.Forms.DockStyle.Fill;
            this.panel3.Location = new System.Drawing.Point(424, 120);
            this.panel3.Name = "panel3";
            this.panel3.Size = new System.Drawing.Size(174, 26);
            this.panel3.TabIndex = 33;
            // 
            // lblS2RunDurationUnit
            // 
            this.lblS2RunDurationUnit.Dock = System.Windows.Forms.DockStyle.Right;
            this.lblS2RunDurationUnit.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblS2RunDurationUnit.Location = new System.Drawing.Point(124, 0);
            this.lblS2RunDurationUnit.Name = "lblS2RunDurationUnit";
            this.lblS2RunDurationUnit.Size = new System.Drawing.Size(50, 26);
            this.lblS2RunDurationUnit.TabIndex = 31;
            this.lblS2RunDurationUnit.Text = "Min";
            this.lblS2RunDurationUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // nudS2RunDuration
            // 
            this.nudS2RunDuration.Dock = System.Windows.Forms.DockStyle.Left;
            this.nudS2RunDuration.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.nudS2RunDuration.Location = new System.Drawing.Point(0, 0);
            this.nudS2RunDuration.Name = "nudS2RunDuration";
            this.nudS2RunDuration.Size = new System.Drawing.Size(110, 22);
            this.nudS2RunDuration.TabIndex = 30;
            // 
            // tblCommunication
            // 
            this.tblCommunication.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single;
            this.tblCommunication.ColumnCount = 2;
            this.tblCommunication.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 70F));
            this.tblCommunication.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30F));
            this.tblCommunication.Controls.Add(this.nudSlaveId, 1, 2);
            this.tblCommunication.Controls.Add(this.lblParityBit, 0, 4);
            this.tblCommunication.Controls.Add(this.cmbCommunicationMode, 1, 1);
            this.tblCommunication.Controls.Add(this.lblSlaveId, 0, 2);
            this.tblCommunication.Controls.Add(this.lblCommunication, 0, 0);
            this.tblCommunication.Controls.Add(this.lblCommunicationMode, 0, 1);
            this.tblCommunication.Controls.Add(this.lblBaudRate, 0, 3);
            this.tblCommunication.Controls.Add(this.cmbBaudRate, 1, 3);
            this.tblCommunication.Controls.Add(this.cmbParityBit, 1, 4);
            this.tblCommunication.Location = new System.Drawing.Point(55, 300);
            this.tblCommunication.Name = "tblCommunication";
            this.tblCommunication.RowCount = 5;
            this.tblCommunication.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20F));
            this.tblCommunication.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20F));
            this.tblCommunication.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20F));
            this.tblCommunication.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20F));
            this.tblCommunication.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20F));
            this.tblCommunication.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20F));
            this.tblCommunication.Size = new System.Drawing.Size(602, 150);
            this.tblCommunication.TabIndex = 6;
            // 
            // nudSlaveId
            // 
            this.nudSlaveId.Dock = System.Windows.Forms.DockStyle.Fill;
            this.nudSlaveId.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.nudSlaveId.Location = new System.Drawing.Point(424, 62);
            this.nudSlaveId.Name = "nudSlaveId";
            this.nudSlaveId.Size = new System.Drawing.Size(174, 22);
            this.nudSlaveId.TabIndex = 28;
            // 
            // lblParityBit
            // 
            this.lblParityBit.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) | System.Windows.Forms.AnchorStyles.Left)));
            this.lblParityBit.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblParityBit.Location = new System.Drawing.Point(4, 117);
            this.lblParityBit.Name = "lblParityBit";
            this.lblParityBit.Size = new System.Drawing.Size(188, 32);
            this.lblParityBit.TabIndex = 16;
            this.lblParityBit.Text = "Parity Bit";
            this.lblParityBit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.lblParityBit.Click += new System.EventHandler(this.lblParityBit_Click);
            // 
            // cmbCommunicationMode
            // 
            this.cmbCommunicationMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cmbCommunicationMode.FlatStyle = System.Windows.Forms.FlatStyle.Popup;
            this.cmbCommunicationMode.Font = new System.Drawing.Font("Arial", 9.75F);
            this.cmbCommunicationMode.FormattingEnabled = true;
            this.cmbCommunicationMode.Location = new System.Drawing.Point(424, 33);
            this.cmbCommunicationMode.Name = "cmbCommunicationMode";
            this.cmbCommunicationMode.Size = new System.Drawing.Size(174, 24);
            this.cmbCommunicationMode.TabIndex = 13;
            this.cmbCommunicationMode.SelectedIndexChanged += new System.EventHandler(this.cmbCommunicationMode_SelectedIndexChanged);
            // 
            // lblSlaveId
            // 
            this.lblSlaveId.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) | System.Windows.Forms.AnchorStyles.Left)));
            this.lblSlaveId.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblSlaveId.Location = new System.Drawing.Point(4, 59);
            this.lblSlaveId.Name = "lblSlaveId";
            this.lblSlaveId.Size = new System.Drawing.Size(188, 28);
            this.lblSlaveId.TabIndex = 7;
            this.lblSlaveId.Text = "Slave Id";
            this.lblSlaveId.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.lblSlaveId.Click += new System.EventHandler(this.lblSlaveId_Click);
            // 
            // lblCommunication
            // 
            this.lblCommunication.BackColor = System.Drawing.Color.SlateGray;
            this.tblCommunication.SetColumnSpan(this.lblCommunication, 2);
            this.lblCommunication.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblCommunication.Font = new System.Drawing.Font("Arial", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblCommunication.ForeColor = System.Drawing.Color.White;
            this.lblCommunication.Location = new System.Drawing.Point(1, 1);
            this.lblCommunication.Margin = new System.Windows.Forms.Padding(0);
            this.lblCommunication.Name = "lblCommunication";
            this.lblCommunication.Size = new System.Drawing.Size(600, 28);
            this.lblCommunication.TabIndex = 4;
            this.lblCommunication.Text = "Communication";
            this.lblCommunication.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // lblCommunicationMode
            // 
            this.lblCommunicationMode.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) | System.Windows.Forms.AnchorStyles.Left)));
            this.lblCommunicationMode.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblCommunicationMode.Location = new System.Drawing.Point(4, 30);
            this.lblCommunicationMode.Name = "lblCommunicationMode";
            this.lblCommunicationMode.Size = new System.Drawing.Size(188, 28);
            this.lblCommunicationMode.TabIndex = 6;
            this.lblCommunicationMode.Text = "CommunicationMode";
            this.lblCommunicationMode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.lblCommunicationMode.Click += new System.EventHandler(this.lblCommunicationMode_Click);
            // 
            // lblBaudRate
            // 
            this.lblBaudRate.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) | System.Windows.Forms.AnchorStyles.Left)));
            this.lblBaudRate.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblBaudRate.Location = new System.Drawing.Point(4, 88);
            this.lblBaudRate.Name = "lblBaudRate";
            this.lblBaudRate.Size = new System.Drawing.Size(188, 28);
            this.lblBaudRate.TabIndex = 14;
            this.lblBaudRate.Text = "Baud Rate";
            this.lblBaudRate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.lblBaudRate.Click += new System.EventHandler(this.lblBaudRate_Click);
            // 
            // cmbBaudRate
            // 
            this.cmbBaudRate.Dock = System.Windows.Forms.DockStyle.Fill;
            this.cmbBaudRate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cmbBaudRate.FlatStyle = System.Windows.Forms.FlatStyle.Popup;
            this.cmbBaudRate.Font = new System.Drawing.Font("Arial", 9.75F);
            this.cmbBaudRate.FormattingEnabled = true;
            this.cmbBaudRate.Location = new System.Drawing.Point(424, 91);
            this.cmbBaudRate.Name = "cmbBaudRate";
            this.cmbBaudRate.Size = new System.Drawing.Size(174, 24);
            this.cmbBaudRate.TabIndex = 15;
            // 
            // cmbParityBit
            // 
            this.cmbParityBit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cmbParityBit.FlatStyle = System.Windows.Forms.FlatStyle.Popup;
            this.cmbParityBit.Font = new System.Drawing.Font("Arial", 9.75F);
            this.cmbParityBit.FormattingEnabled = true;
            this.cmbParityBit.Location = new System.Drawing.Point(424, 120);
            this.cmbParityBit.Name = "cmbParityBit";
            this.cmbParityBit.Size = new System.Drawing.Size(174, 24);
            this.cmbParityBit.TabIndex = 17;
            // 
            // tblDisplay
            // 
            this.tblDisplay.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single;
            this.tblDisplay.ColumnCount = 2;
            this.tblDisplay.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 70F));
            this.tblDisplay.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30F));
            this.tblDisplay.Controls.Add(this.lblPowerSaveMode, 0, 2);
            this.tblDisplay.Controls.Add(this.lblDisplay, 0, 0);
            this.tblDisplay.Controls.Add(this.lblContrast, 0, 1);
            this.tblDisplay.Controls.Add(this.cmbPowerSaveMode, 1, 2);
            this.tblDisplay.Controls.Add(this.nudContrast, 1, 1);
            this.tblDisplay.Location = new System.Drawing.Point(55, 200);
            this.tblDisplay.Name = "tblDisplay";
            this.tblDisplay.RowCount = 3;
            this.tblDisplay.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 22.22222F));
            this.tblDisplay.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.92593F));
            this.tblDisplay.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.92593F));
            this.tblDisplay.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20F));
            this.tblDisplay.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20F));
            this.tblDisplay.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20F));
            this.tblDisplay.Size = new System.Drawing.Size(602, 90);
            this.tblDisplay.TabIndex = 5;
            // 
            // lblPowerSaveMode
            // 
            this.lblPowerSaveMode.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) | System.Windows.Forms.AnchorStyles.Left)));
            this.lblPowerSaveMode.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblPowerSaveMode.Location = new System.Drawing.Point(4, 58);
            this.lblPowerSaveMode.Name = "lblPowerSaveMode";
            this.lblPowerSaveMode.Size = new System.Drawing.Size(188, 31);
            this.lblPowerSaveMode.TabIndex = 7;
            this.lblPowerSaveMode.Text = "Power Save Mode";
            this.lblPowerSaveMode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.lblPowerSaveMode.Click += new System.EventHandler(this.lblPowerSaveMode_Click);
            // 
            // lblDisplay
            // 
            this.lblDisplay.BackColor = System.Drawing.Color.SlateGray;
            this.tblDisplay.SetColumnSpan(this.lblDisplay, 2);
            this.lblDisplay.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblDisplay.Font = new System.Drawing.Font("Arial", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblDisplay.ForeColor = System.Drawing.Color.White;
            this.lblDisplay.Location = new System.Drawing.Point(1, 1);
            this.lblDisplay.Margin = new System.Windows.Forms.Padding(0);
            this.lblDisplay.Name = "lblDisplay";
            this.lblDisplay.Size = new System.Drawing.Size(600, 25);
            this.lblDisplay.TabIndex = 4;
            this.lblDisplay.Text = "Display";
            this.lblDisplay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // lblContrast
            // 
            this.lblContrast.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) | System.Windows.Forms.AnchorStyles.Left)));
            this.lblContrast.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblContrast.Location = new System.Drawing.Point(4, 27);
            this.lblContrast.Name = "lblContrast";
            this.lblContrast.Size = new System.Drawing.Size(188, 30);
            this.lblContrast.TabIndex = 6;
            this.lblContrast.Text = "Contrast";
            this.lblContrast.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.lblContrast.Click += new System.EventHandler(this.lblContrast_Click);
            // 
            // cmbPowerSaveMode
            // 
            this.cmbPowerSaveMode.Dock = System.Windows.Forms.DockStyle.Fill;
            this.cmbPowerSaveMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cmbPowerSaveMode.FlatStyle = System.Windows.Forms.FlatStyle.Popup;
            this.cmbPowerSaveMode.Font = new System.Drawing.Font("Arial", 9.75F);
            this.cmbPowerSaveMode.FormattingEnabled = true;
            this.cmbPowerSaveMode.Location = new System.Drawing.Point(424, 61);
            this.cmbPowerSaveMode.Name = "cmbPowerSaveMode";
            this.cmbPowerSaveMode.Size = new System.Drawing.Size(174, 24);
            this.cmbPowerSaveMode.TabIndex = 12;
            // 
            // nudContrast
            // 
            this.nudContrast.Dock = System.Windows.Forms.DockStyle.Fill;
            this.nudContrast.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.nudContrast.Location = new System.Drawing.Point(424, 30);
            this.nudContrast.Name = "nudContrast";
            this.nudContrast.Size = new System.Drawing.Size(174, 22);
            this.nudContrast.TabIndex = 27;
            // 
            // tblGeneral
            // 
            this.tblGeneral.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single;
            this.tblGeneral.ColumnCount = 2;
            this.tblGeneral.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 70F));
            this.tblGeneral.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30F));
            this.tblGeneral.Controls.Add(this.lblTestModeConfig, 0, 3);
            this.tblGeneral.Controls.Add(this.cmbTestModeConfig, 1, 3);
            this.tblGeneral.Controls.Add(this.lblGeneral, 0, 0);
            this.tblGeneral.Controls.Add(this.lblProfileName, 0, 1);
            this.tblGeneral.Controls.Add(this.lblPowerOnMode, 0, 2);
            this.tblGeneral.Controls.Add(this.cmbPowerOnMode, 1, 2);
            this.tblGeneral.Controls.Add(this.txtProfileName, 1, 1);
            this.tblGeneral.Controls.Add(this.lblPowerOnLampTest, 0, 4);
            this.tblGeneral.Controls.Add(this.cmbPowerOnLampTest, 1, 4);
            this.tblGeneral.Location = new System.Drawing.Point(55, 40);
            this.tblGeneral.Name = "tblGeneral";
            this.tblGeneral.RowCount = 5;
            this.tblGeneral.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 17.016F));
            this.tblGeneral.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.746F));
            this.tblGeneral.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.746F));
            this.tblGeneral.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.746F));
            this.tblGeneral.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.746F));
            this.tblGeneral.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20F));
            this.tblGeneral.Size = new System.Drawing.Size(602, 150);
            this.tblGeneral.TabIndex = 4;
            // 
            // lblTestModeConfig
            // 
            this.lblTestModeConfig.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) | System.Windows.Forms.AnchorStyles.Left)));
            this.lblTestModeConfig.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblTestModeConfig.Location = new System.Drawing.Point(4, 86);
            this.lblTestModeConfig.Name = "lblTestModeConfig";
            this.lblTestModeConfig.Size = new System.Drawing.Size(188, 29);
            this.lblTestModeConfig.TabIndex = 28;
            this.lblTestModeConfig.Text = "Test Mode Config";
            this.lblTestModeConfig.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.lblTestModeConfig.Click += new System.EventHandler(this.lblTestModeConfig_Click);
            // 
            // cmbTestModeConfig
            // 
            this.cmbTestModeConfig.Dock = System.Windows.Forms.DockStyle.Fill;
            this.cmbTestModeConfig.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cmbTestModeConfig.FlatStyle = System.Windows.Forms.FlatStyle.Popup;
            this.cmbTestModeConfig.Font = new System.Drawing.Font("Arial", 9.75F);
            this.cmbTestModeConfig.FormattingEnabled = true;
            this.cmbTestModeConfig.Location = new System.Drawing.Point(424, 89);
            this.cmbTestModeConfig.Name = "cmbTestModeConfig";
            this.cmbTestModeConfig.Size = new System.Drawing.Size(174, 24);
            this.cmbTestModeConfig.TabIndex = 27;
            // 
            // lblGeneral
            // 
            this.lblGeneral.BackColor = System.Drawing.Color.SlateGray;
            this.tblGeneral.SetColumnSpan(this.lblGeneral, 2);
            this.lblGeneral.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblGeneral.Font = new System.Drawing.Font("Arial", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblGeneral.ForeColor = System.Drawing.Color.White;
            this.lblGeneral.Location = new System.Drawing.Point(1, 1);
            this.lblGeneral.Margin = new System.Windows.Forms.Padding(0);
            this.lblGeneral.Name = "lblGeneral";
            this.lblGeneral.Size = new System.Drawing.Size(600, 24);
            this.lblGeneral.TabIndex = 4;
            this.lblGeneral.Text = "General";
            this.lblGeneral.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // lblProfileName
            // 
            this.lblProfileName.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) | System.Windows.Forms.AnchorStyles.Left)));
            this.lblProfileName.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblProfileName.Location = new System.Drawing.Point(4, 26);
            this.lblProfileName.Name = "lblProfileName";
            this.lblProfileName.Size = new System.Drawing.Size(188, 29);
            this.lblProfileName.TabIndex = 0;
            this.lblProfileName.Text = "Profile Name";
            this.lblProfileName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.lblProfileName.Click += new System.EventHandler(this.lblProfileName_Click);
            // 
            // lblPowerOnMode
            // 
            this.lblPowerOnMode.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) | System.Windows.Forms.AnchorStyles.Left)));
            this.lblPowerOnMode.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblPowerOnMode.Location = new System.Drawing.Point(4, 56);
            this.lblPowerOnMode.Name = "lblPowerOnMode";
            this.lblPowerOnMode.Size = new System.Drawing.Size(188, 29);
            this.lblPowerOnMode.TabIndex = 1;
            this.lblPowerOnMode.Text = "Power On Mode";
            this.lblPowerOnMode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.lblPowerOnMode.Click += new System.EventHandler(this.lblPowerOnMode_Click);
            // 
            // cmbPowerOnMode
            // 
            this.cmbPowerOnMode.Dock = System.Windows.Forms.DockStyle.Fill;
            this.cmbPowerOnMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cmbPowerOnMode.FlatStyle = System.Windows.Forms.FlatStyle.Popup;
            this.cmbPowerOnMode.Font = new System.Drawing.Font("Arial", 9.75F);
            this.cmbPowerOnMode.FormattingEnabled = true;
            this.cmbPowerOnMode.Location = new System.Drawing.Point(424, 59);
            this.cmbPowerOnMode.Name = "cmbPowerOnMode";
            this.cmbPowerOnMode.Size = new System.Drawing.Size(174, 24);
            this.cmbPowerOnMode.TabIndex = 9;
            this.cmbPowerOnMode.SelectedIndexChanged += new System.EventHandler(this.cmbPowerOnMode_SelectedIndexChanged);
            // 
            // txtProfileName
            // 
            this.txtProfileName.Dock = System.Windows.Forms.DockStyle.Fill;
            this.txtProfileName.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.txtProfileName.Location = new System.Drawing.Point(424, 29);
            this.txtProfileName.MaxLength = 20;
            this.txtProfileName.Name = "txtProfileName";
            this.txtProfileName.Size = new System.Drawing.Size(174, 22);
            this.txtProfileName.TabIndex = 26;
            // 
            // lblPowerOnLampTest
            // 
            this.lblPowerOnLampTest.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) | System.Windows.Forms.AnchorStyles.Left)));
            this.lblPowerOnLampTest.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblPowerOnLampTest.Location = new System.Drawing.Point(4, 116);
            this.lblPowerOnLampTest.Name = "lblPowerOnLampTest";
            this.lblPowerOnLampTest.Size = new System.Drawing.Size(188, 33);
            this.lblPowerOnLampTest.TabIndex = 5;
            this.lblPowerOnLampTest.Text = "Power On Lamp Test";
            this.lblPowerOnLampTest.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.lblPowerOnLampTest.Click += new System.EventHandler(this.lblPowerOnLampTest_Click);
            // 
            // cmbPowerOnLampTest
            // 
            this.cmbPowerOnLampTest.Dock = System.Windows.Forms.DockStyle.Fill;
            this.cmbPowerOnLampTest.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cmbPowerOnLampTest.FlatStyle = System.Windows.Forms.FlatStyle.Popup;
            this.cmbPowerOnLampTest.Font = new System.Drawing.Font("Arial", 9.75F);
            this.cmbPowerOnLampTest.FormattingEnabled = true;
            this.cmbPowerOnLampTest.Location = new System.Drawing.Point(424, 119);
            this.cmbPowerOnLampTest.Name = "cmbPowerOnLampTest";
            this.cmbPowerOnLampTest.Size = new System.Drawing.Size(174, 24);
            this.cmbPowerOnLampTest.TabIndex = 10;
            // 
            // Module
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.White;
            this.ClientSize = new System.Drawing.Size(745, 600);
            this.Controls.Add(this.tcModule);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None;
            this.Name = "Module";
            this.Text = "Modbus";
            this.Load += new System.EventHandler(this.Module_Load);
            this.Leave += new System.EventHandler(this.Module_Leave);
            // mono raises no Leave on a form hosted in another form, but does on its tab control.
            this.tcModule.Leave += new System.EventHandler(this.Module_Leave);
            this.tcModule.ResumeLayout(false);
            this.tpModule.ResumeLayout(false);
            this.tblSiteBattery.ResumeLayout(false);
            this.panel1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.nudLowBatteryThreshold)).EndInit();
            this.panel2.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.nudLowBatteryMonitoringDelay)).EndInit();
            this.panel3.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.nudS2RunDuration)).EndInit();
            this.tblCommunication.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.nudSlaveId)).EndInit();
            this.tblDisplay.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.nudContrast)).EndInit();
            this.tblGeneral.ResumeLayout(false);
            this.tblGeneral.PerformLayout();
            this.ResumeLayout(false);
        }

        #endregion

        private System.Windows.Forms.TabControl tcModule;
        private System.Windows.Forms.TabPage tpModule;
        private System.Windows.Forms.TableLayoutPanel tblGeneral;
        private System.Windows.Forms.Label lblGeneral;
        private System.Windows.Forms.Label lblProfileName;
        private System.Windows.Forms.Label lblPowerOnMode;
        private System.Windows.Forms.Label lblPowerOnLampTest;
        private System.Windows.Forms.ComboBox cmbPowerOnLampTest;
        private System.Windows.Forms.ComboBox cmbPowerOnMode;
        private System.Windows.Forms.TextBox txtProfileName;
        private System.Windows.Forms.TableLayoutPanel tblDisplay;
        private System.Windows.Forms.Label lblPowerSaveMode;
        private System.Windows.Forms.Label lblDisplay;
        private System.Windows.Forms.Label lblContrast;
        private System.Windows.Forms.ComboBox cmbPowerSaveMode;
        private System.Windows.Forms.NumericUpDown nudContrast;
        private System.Windows.Forms.TableLayoutPanel tblSiteBattery;
        private System.Windows.Forms.Label lblS2RunDuration;
        private System.Windows.Forms.ComboBox cmbBatteryMonitoring;
        private System.Windows.Forms.Label lblLowBatteryThreshold;
        private System.Windows.Forms.Label lblSiteBattery;
        private System.Windows.Forms.Label lblBatteryMonitoring;
        private System.Windows.Forms.Label lblLowBatteryMonitoringDelay;
        private System.Windows.Forms.TableLayoutPanel tblCommunication;
        private System.Windows.Forms.Label lblParityBit;
        private System.Windows.Forms.ComboBox cmbCommunicationMode;
        private System.Windows.Forms.Label lblSlaveId;
        private System.Windows.Forms.Label lblCommunication;
        private System.Windows.Forms.Label lblCommunicationMode;
        private System.Windows.Forms.Label lblBaudRate;
        private System.Windows.Forms.ComboBox cmbBaudRate;
        private System.Windows.Forms.ComboBox cmbParityBit;
        private System.Windows.Forms.NumericUpDown nudS2RunDuration;
        private System.Windows.Forms.NumericUpDown nudLowBatteryThreshold;
        private System.Windows.Forms.NumericUpDown nudLowBatteryMonitoringDelay;
        private System.Windows.Forms.NumericUpDown nudSlaveId;
        private System.Windows.Forms.Panel panel1;
        private System.Windows.Forms.Panel panel2;
        private System.Windows.Forms.Panel panel3;
        private System.Windows.Forms.Label lblLowBatteryThresholdUnit;
        private System.Windows.Forms.Label lblLowBatteryMonitoringDelayUnit;
        private System.Windows.Forms.Label lblS2RunDurationUnit;
        private System.Windows.Forms.Label lblTestModeConfig;
        private System.Windows.Forms.ComboBox cmbTestModeConfig;
    }
}
