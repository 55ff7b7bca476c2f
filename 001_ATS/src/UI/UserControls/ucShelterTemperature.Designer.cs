namespace ATS.UI.UserControls
{
	partial class ucShelterTemperature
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

		#region Component Designer generated code

		private void InitializeComponent()
		{
			this.tblShelterTemperature = new System.Windows.Forms.TableLayoutPanel();
			this.lblS2RunDurationUnit = new System.Windows.Forms.Label();
			this.lblShelterTemperatureMonitoringDelayUnit = new System.Windows.Forms.Label();
			this.lblShelterTemperatureReturnThresholdUnit = new System.Windows.Forms.Label();
			this.nudS2RunDuration = new System.Windows.Forms.NumericUpDown();
			this.nudHighTemperatureMonitoringDelay = new System.Windows.Forms.NumericUpDown();
			this.lblShelterTemperatureTitle = new System.Windows.Forms.Label();
			this.nudHighTemperatureTripThreshold = new System.Windows.Forms.NumericUpDown();
			this.nudHighTemperatureReturnThreshold = new System.Windows.Forms.NumericUpDown();
			this.lblHighTemperatureReturnThreshold = new System.Windows.Forms.Label();
			this.lblCircuitFaultAction = new System.Windows.Forms.Label();
			this.lblS2RunDuration = new System.Windows.Forms.Label();
			this.lblHighTemperatureMonitoringDelay = new System.Windows.Forms.Label();
			this.cmbCircuitFaultAction = new System.Windows.Forms.ComboBox();
			this.lblHighTemperatureTripThreshold = new System.Windows.Forms.Label();
			this.lblHighTemperatureTripThresholdUnit = new System.Windows.Forms.Label();
			this.pnlShelterTemperature = new System.Windows.Forms.Panel();
			this.pnlCalibrationTable = new System.Windows.Forms.Panel();
			this.tblCalibrationTable = new System.Windows.Forms.TableLayoutPanel();
			this.lblTemperature = new System.Windows.Forms.Label();
			this.lblResistance = new System.Windows.Forms.Label();
			this.nudResistancePoint10 = new System.Windows.Forms.NumericUpDown();
			this.nudTemperaturePoint9 = new System.Windows.Forms.NumericUpDown();
			this.nudTemperaturePoint8 = new System.Windows.Forms.NumericUpDown();
			this.nudTemperaturePoint7 = new System.Windows.Forms.NumericUpDown();
			this.nudTemperaturePoint6 = new System.Windows.Forms.NumericUpDown();
			this.nudTemperaturePoint5 = new System.Windows.Forms.NumericUpDown();
			this.nudTemperaturePoint4 = new System.Windows.Forms.NumericUpDown();
			this.nudTemperaturePoint3 = new System.Windows.Forms.NumericUpDown();
			this.nudTemperaturePoint2 = new System.Windows.Forms.NumericUpDown();
			this.nudTemperaturePoint1 = new System.Windows.Forms.NumericUpDown();
			this.nudTemperaturePoint10 = new System.Windows.Forms.NumericUpDown();
			this.nudResistancePoint9 = new System.Windows.Forms.NumericUpDown();
			this.nudResistancePoint8 = new System.Windows.Forms.NumericUpDown();
			this.nudResistancePoint7 = new System.Windows.Forms.NumericUpDown();
			this.nudResistancePoint5 = new System.Windows.Forms.NumericUpDown();
			this.nudResistancePoint6 = new System.Windows.Forms.NumericUpDown();
			this.lblPoint10 = new System.Windows.Forms.Label();
			this.lblPoint9 = new System.Windows.Forms.Label();
			this.lblPoint8 = new System.Windows.Forms.Label();
			this.lblPoint7 = new System.Windows.Forms.Label();
			this.lblPoint6 = new System.Windows.Forms.Label();
			this.nudResistancePoint4 = new System.Windows.Forms.NumericUpDown();
			this.nudResistancePoint3 = new System.Windows.Forms.NumericUpDown();
			this.lblCalibrationTable = new System.Windows.Forms.Label();
			this.nudResistancePoint1 = new System.Windows.Forms.NumericUpDown();
			this.nudResistancePoint2 = new System.Windows.Forms.NumericUpDown();
			this.lblPoint2 = new System.Windows.Forms.Label();
			this.lblPoint5 = new System.Windows.Forms.Label();
			this.lblPoint4 = new System.Windows.Forms.Label();
			this.lblPoint3 = new System.Windows.Forms.Label();
			this.lblPoint1 = new System.Windows.Forms.Label();
			this.tblMain = new System.Windows.Forms.TableLayoutPanel();
			this.tblShelterTemperature.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.nudS2RunDuration)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.nudHighTemperatureMonitoringDelay)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.nudHighTemperatureTripThreshold)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.nudHighTemperatureReturnThreshold)).BeginInit();
			this.pnlShelterTemperature.SuspendLayout();
			this.pnlCalibrationTable.SuspendLayout();
			this.tblCalibrationTable.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.nudResistancePoint10)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.nudTemperaturePoint9)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.nudTemperaturePoint8)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.nudTemperaturePoint7)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.nudTemperaturePoint6)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.nudTemperaturePoint5)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.nudTemperaturePoint4)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.nudTemperaturePoint3)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.nudTemperaturePoint2)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.nudTemperaturePoint1)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.nudTemperaturePoint10)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.nudResistancePoint9)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.nudResistancePoint8)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.nudResistancePoint7)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.nudResistancePoint5)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.nudResistancePoint6)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.nudResistancePoint4)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.nudResistancePoint3)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.nudResistancePoint1)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.nudResistancePoint2)).BeginInit();
			this.tblMain.SuspendLayout();
			this.SuspendLayout();
			// 
			// tblShelterTemperature
			// 
			this.tblShelterTemperature.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single;
			this.tblShelterTemperature.ColumnCount = 3;
			this.tblShelterTemperature.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 70F));
			this.tblShelterTemperature.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20F));
			this.tblShelterTemperature.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10F));
			this.tblShelterTemperature.Controls.Add(this.lblS2RunDurationUnit, 2, 4);
			this.tblShelterTemperature.Controls.Add(this.lblShelterTemperatureMonitoringDelayUnit, 2, 3);
			this.tblShelterTemperature.Controls.Add(this.lblShelterTemperatureReturnThresholdUnit, 2, 2);
			this.tblShelterTemperature.Controls.Add(this.nudS2RunDuration, 1, 4);
			this.tblShelterTemperature.Controls.Add(this.nudHighTemperatureMonitoringDelay, 1, 3);
			this.tblShelterTemperature.Controls.Add(this.lblShelterTemperatureTitle, 0, 0);
			this.tblShelterTemperature.Controls.Add(this.nudHighTemperatureTripThreshold, 1, 1);
			this.tblShelterTemperature.Controls.Add(this.nudHighTemperatureReturnThreshold, 1, 2);
			this.tblShelterTemperature.Controls.Add(this.lblHighTemperatureReturnThreshold, 0, 2);
			this.tblShelterTemperature.Controls.Add(this.lblCircuitFaultAction, 0, 5);
			this.tblShelterTemperature.Controls.Add(this.lblS2RunDuration, 0, 4);
			this.tblShelterTemperature.Controls.Add(this.lblHighTemperatureMonitoringDelay, 0, 3);
			this.tblShelterTemperature.Controls.Add(this.cmbCircuitFaultAction, 1, 5);
			this.tblShelterTemperature.Controls.Add(this.lblHighTemperatureTripThreshold, 0, 1);
			this.tblShelterTemperature.Controls.Add(this.lblHighTemperatureTripThresholdUnit, 2, 1);
			this.tblShelterTemperature.Dock = System.Windows.Forms.DockStyle.Fill;
			this.tblShelterTemperature.Location = new System.Drawing.Point(0, 0);
			this.tblShelterTemperature.Name = "tblShelterTemperature";
			this.tblShelterTemperature.RowCount = 6;
			this.tblShelterTemperature.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667F));
			this.tblShelterTemperature.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667F));
			this.tblShelterTemperature.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667F));
			this.tblShelterTemperature.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667F));
			this.tblShelterTemperature.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667F));
			this.tblShelterTemperature.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667F));
			this.tblShelterTemperature.Size = new System.Drawing.Size(597, 169);
			this.tblShelterTemperature.TabIndex = 3;
			// 
			// lblS2RunDurationUnit
			// 
			this.lblS2RunDurationUnit.AutoSize = true;
			this.lblS2RunDurationUnit.Dock = System.Windows.Forms.DockStyle.Fill;
			this.lblS2RunDurationUnit.Font = new System.Drawing.Font("Arial", 9.75F);
			this.lblS2RunDurationUnit.Location = new System.Drawing.Point(539, 109);
			this.lblS2RunDurationUnit.Name = "lblS2RunDurationUnit";
			this.lblS2RunDurationUnit.Size = new System.Drawing.Size(54, 26);
			this.lblS2RunDurationUnit.TabIndex = 36;
			this.lblS2RunDurationUnit.Text = "Min";
			this.lblS2RunDurationUnit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			// 
			// lblShelterTemperatureMonitoringDelayUnit
			// 
			this.lblShelterTemperatureMonitoringDelayUnit.AutoSize = true;
			this.lblShelterTemperatureMonitoringDelayUnit.Dock = System.Windows.Forms.DockStyle.Fill;
			this.lblShelterTemperatureMonitoringDelayUnit.Font = new System.Drawing.Font("Arial", 9.75F);
			this.lblShelterTemperatureMonitoringDelayUnit.Location = new System.Drawing.Point(539, 82);
			this.lblShelterTemperatureMonitoringDelayUnit.Name = "lblShelterTemperatureMonitoringDelayUnit";
			this.lblShelterTemperatureMonitoringDelayUnit.Size = new System.Drawing.Size(54, 26);
			this.lblShelterTemperatureMonitoringDelayUnit.TabIndex = 35;
			this.lblShelterTemperatureMonitoringDelayUnit.Text = "Sec";
			this.lblShelterTemperatureMonitoringDelayUnit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			// 
			// lblShelterTemperatureReturnThresholdUnit
			// 
			this.lblShelterTemperatureReturnThresholdUnit.AutoSize = true;
			this.lblShelterTemperatureReturnThresholdUnit.Dock = System.Windows.Forms.DockStyle.Fill;
			this.lblShelterTemperatureReturnThresholdUnit.Font = new System.Drawing.Font("Arial", 9.75F);
			this.lblShelterTemperatureReturnThresholdUnit.Location = new System.Drawing.Point(539, 55);
			this.lblShelterTemperatureReturnThresholdUnit.Name = "lblShelterTemperatureReturnThresholdUnit";
			this.lblShelterTemperatureReturnThresholdUnit.Size = new System.Drawing.Size(54, 26);
			this.lblShelterTemperatureReturnThresholdUnit.TabIndex = 34;
			this.lblShelterTemperatureReturnThresholdUnit.Text = "Deg C";
			this.lblShelterTemperatureReturnThresholdUnit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			// 
			// nudS2RunDuration
			// 
			this.nudS2RunDuration.BorderStyle = System.Windows.Forms.BorderStyle.None;
			this.nudS2RunDuration.Dock = System.Windows.Forms.DockStyle.Fill;
			this.nudS2RunDuration.Font = new System.Drawing.Font("Arial", 9.75F);
			this.nudS2RunDuration.Location = new System.Drawing.Point(420, 114);
			this.nudS2RunDuration.Margin = new System.Windows.Forms.Padding(3, 5, 3, 3);
			this.nudS2RunDuration.Maximum = new decimal(new int[] { 50, 0, 0, 0 });
			this.nudS2RunDuration.Name = "nudS2RunDuration";
			this.nudS2RunDuration.Size = new System.Drawing.Size(112, 18);
			this.nudS2RunDuration.TabIndex = 32;
			// 
			// nudHighTemperatureMonitoringDelay
			// 
			this.nudHighTemperatureMonitoringDelay.BorderStyle = System.Windows.Forms.BorderStyle.None;
			this.nudHighTemperatureMonitoringDelay.Dock = System.Windows.Forms.DockStyle.Fill;
			this.nudHighTemperatureMonitoringDelay.Font = new System.Drawing.Font("Arial", 9.75F);
			this.nudHighTemperatureMonitoringDelay.Location = new System.Drawing.Point(420, 87);
			this.nudHighTemperatureMonitoringDelay.Margin = new System.Windows.Forms.Padding(3, 5, 3, 3);
			this.nudHighTemperatureMonitoringDelay.Maximum = new decimal(new int[] { 50, 0, 0, 0 });
			this.nudHighTemperatureMonitoringDelay.Name = "nudHighTemperatureMonitoringDelay";
			this.nudHighTemperatureMonitoringDelay.Size = new System.Drawing.Size(112, 18);
			this.nudHighTemperatureMonitoringDelay.TabIndex = 31;
			// 
			// lblShelterTemperatureTitle
			// 
			this.lblShelterTemperatureTitle.BackColor = System.Drawing.Color.SlateGray;
			this.tblShelterTemperature.SetColumnSpan(this.lblShelterTemperatureTitle, 3);
			this.lblShelterTemperatureTitle.Dock = System.Windows.Forms.DockStyle.Fill;
			this.lblShelterTemperatureTitle.Font = new System.Drawing.Font("Arial", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.lblShelterTemperatureTitle.ForeColor = System.Drawing.Color.White;
			this.lblShelterTemperatureTitle.Location = new System.Drawing.Point(1, 1);
			this.lblShelterTemperatureTitle.Margin = new System.Windows.Forms.Padding(0);
			this.lblShelterTemperatureTitle.Name = "lblShelterTemperatureTitle";
			this.lblShelterTemperatureTitle.Size = new System.Drawing.Size(595, 26);
			this.lblShelterTemperatureTitle.TabIndex = 30;
			this.lblShelterTemperatureTitle.Text = "Shelter Temperature";
			this.lblShelterTemperatureTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
			// 
			// nudHighTemperatureTripThreshold
			// 
			this.nudHighTemperatureTripThreshold.BorderStyle = System.Windows.Forms.BorderStyle.None;
			this.nudHighTemperatureTripThreshold.Dock = System.Windows.Forms.DockStyle.Fill;
			this.nudHighTemperatureTripThreshold.Font = new System.Drawing.Font("Arial", 9.75F);
			this.nudHighTemperatureTripThreshold.Location = new System.Drawing.Point(420, 33);
			this.nudHighTemperatureTripThreshold.Margin = new System.Windows.Forms.Padding(3, 5, 3, 3);
			this.nudHighTemperatureTripThreshold.Maximum = new decimal(new int[] { 50, 0, 0, 0 });
			this.nudHighTemperatureTripThreshold.Name = "nudHighTemperatureTripThreshold";
			this.nudHighTemperatureTripThreshold.Size = new System.Drawing.Size(112, 18);
			this.nudHighTemperatureTripThreshold.TabIndex = 29;
			// 
			// nudHighTemperatureReturnThreshold
			// 
			this.nudHighTemperatureReturnThreshold.BorderStyle = System.Windows.Forms.BorderStyle.None;
			this.nudHighTemperatureReturnThreshold.Dock = System.Windows.Forms.DockStyle.Fill;
			this.nudHighTemperatureReturnThreshold.Font = new System.Drawing.Font("Arial", 9.75F);
			this.nudHighTemperatureReturnThreshold.Location = new System.Drawing.Point(420, 60);
			this.nudHighTemperatureReturnThreshold.Margin = new System.Windows.Forms.Padding(3, 5, 3, 3);
			this.nudHighTemperatureReturnThreshold.Maximum = new decimal(new int[] { 50, 0, 0, 0 });
			this.nudHighTemperatureReturnThreshold.Name = "nudHighTemperatureReturnThreshold";
			this.nudHighTemperatureReturnThreshold.Size = new System.Drawing.Size(112, 18);
			this.nudHighTemperatureReturnThreshold.TabIndex = 28;
			// 
			// lblHighTemperatureReturnThreshold
			// 
			this.lblHighTemperatureReturnThreshold.Dock = System.Windows.Forms.DockStyle.Fill;
			this.lblHighTemperatureReturnThreshold.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.lblHighTemperatureReturnThreshold.Location = new System.Drawing.Point(4, 55);
			this.lblHighTemperatureReturnThreshold.Name = "lblHighTemperatureReturnThreshold";
			this.lblHighTemperatureReturnThreshold.Size = new System.Drawing.Size(409, 26);
			this.lblHighTemperatureReturnThreshold.TabIndex = 24;
			this.lblHighTemperatureReturnThreshold.Text = "High Temperature Return Threshold";
			this.lblHighTemperatureReturnThreshold.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
			this.lblHighTemperatureReturnThreshold.Click += new System.EventHandler(this.lblShelterTemperatureReturnThreshold_Click);
			// 
			// lblCircuitFaultAction
			// 
			this.lblCircuitFaultAction.Dock = System.Windows.Forms.DockStyle.Fill;
			this.lblCircuitFaultAction.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.lblCircuitFaultAction.Location = new System.Drawing.Point(4, 136);
			this.lblCircuitFaultAction.Name = "lblCircuitFaultAction";
			this.lblCircuitFaultAction.Size = new System.Drawing.Size(409, 32);
			this.lblCircuitFaultAction.TabIndex = 6;
			this.lblCircuitFaultAction.Text = "Circuit Fault Notification";
			this.lblCircuitFaultAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
			this.lblCircuitFaultAction.Click += new System.EventHandler(this.lblCircuitFaultAction_Click);
			// 
			// lblS2RunDuration
			// 
			this.lblS2RunDuration.Dock = System.Windows.Forms.DockStyle.Fill;
			this.lblS2RunDuration.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.lblS2RunDuration.Location = new System.Drawing.Point(4, 109);
			this.lblS2RunDuration.Name = "lblS2RunDuration";
			this.lblS2RunDuration.Size = new System.Drawing.Size(409, 26);
			this.lblS2RunDuration.TabIndex = 5;
			this.lblS2RunDuration.Text = "S2 Run Duration";
			this.lblS2RunDuration.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
			this.lblS2RunDuration.Click += new System.EventHandler(this.lblS2RunDuration_Click);
			// 
			// lblHighTemperatureMonitoringDelay
			// 
			this.lblHighTemperatureMonitoringDelay.Dock = System.Windows.Forms.DockStyle.Fill;
			this.lblHighTemperatureMonitoringDelay.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.lblHighTemperatureMonitoringDelay.Location = new System.Drawing.Point(4, 82);
			this.lblHighTemperatureMonitoringDelay.Name = "lblHighTemperatureMonitoringDelay";
			this.lblHighTemperatureMonitoringDelay.Size = new System.Drawing.Size(409, 26);
			this.lblHighTemperatureMonitoringDelay.TabIndex = 1;
			this.lblHighTemperatureMonitoringDelay.Text = "High Temperature Monitoring Delay";
			this.lblHighTemperatureMonitoringDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
			this.lblHighTemperatureMonitoringDelay.Click += new System.EventHandler(this.lblShelterTemperatureMonitoringDelay_Click);
			// 
			// cmbCircuitFaultAction
			// 
			this.cmbCircuitFaultAction.Dock = System.Windows.Forms.DockStyle.Fill;
			this.cmbCircuitFaultAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			this.cmbCircuitFaultAction.FlatStyle = System.Windows.Forms.FlatStyle.Popup;
			this.cmbCircuitFaultAction.Font = new System.Drawing.Font("Arial", 9.75F);
			this.cmbCircuitFaultAction.FormattingEnabled = true;
			this.cmbCircuitFaultAction.Location = new System.Drawing.Point(420, 139);
			this.cmbCircuitFaultAction.Name = "cmbCircuitFaultAction";
			this.cmbCircuitFaultAction.Size = new System.Drawing.Size(112, 24);
			this.cmbCircuitFaultAction.TabIndex = 12;
			// 
			// lblHighTemperatureTripThreshold
			// 
			this.lblHighTemperatureTripThreshold.Dock = System.Windows.Forms.DockStyle.Fill;
			this.lblHighTemperatureTripThreshold.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.lblHighTemperatureTripThreshold.Location = new System.Drawing.Point(4, 28);
			this.lblHighTemperatureTripThreshold.Name = "lblHighTemperatureTripThreshold";
			this.lblHighTemperatureTripThreshold.Size = new System.Drawing.Size(409, 26);
			this.lblHighTemperatureTripThreshold.TabIndex = 0;
			this.lblHighTemperatureTripThreshold.Text = "High Temperature Trip Threshold";
			this.lblHighTemperatureTripThreshold.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
			this.lblHighTemperatureTripThreshold.Click += new System.EventHandler(this.lblHighTemperatureTripThreshold_Click);
			// 
			// lblHighTemperatureTripThresholdUnit
			// 
			this.lblHighTemperatureTripThresholdUnit.AutoSize = true;
			this.lblHighTemperatureTripThresholdUnit.Dock = System.Windows.Forms.DockStyle.Fill;
			this.lblHighTemperatureTripThresholdUnit.Font = new System.Drawing.Font("Arial", 9.75F);
			this.lblHighTemperatureTripThresholdUnit.Location = new System.Drawing.Point(539, 28);
			this.lblHighTemperatureTripThresholdUnit.Name = "lblHighTemperatureTripThresholdUnit";
			this.lblHighTemperatureTripThresholdUnit.Size = new System.Drawing.Size(54, 26);
			this.lblHighTemperatureTripThresholdUnit.TabIndex = 33;
			this.lblHighTemperatureTripThresholdUnit.Text = "Deg C";
			this.lblHighTemperatureTripThresholdUnit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			// 
			// pnlShelterTemperature
			// 
			this.pnlShelterTemperature.Controls.Add(this.tblShelterTemperature);
			this.pnlShelterTemperature.Dock = System.Windows.Forms.DockStyle.Fill;
			this.pnlShelterTemperature.Location = new System.Drawing.Point(3, 3);
			this.pnlShelterTemperature.Name = "pnlShelterTemperature";
			this.pnlShelterTemperature.Size = new System.Drawing.Size(597, 169);
			this.pnlShelterTemperature.TabIndex = 5;
			// 
			// pnlCalibrationTable
			// 
			this.pnlCalibrationTable.Controls.Add(this.tblCalibrationTable);
			this.pnlCalibrationTable.Dock = System.Windows.Forms.DockStyle.Fill;
			this.pnlCalibrationTable.Location = new System.Drawing.Point(3, 178);
			this.pnlCalibrationTable.Name = "pnlCalibrationTable";
			this.pnlCalibrationTable.Size = new System.Drawing.Size(597, 319);
			this.pnlCalibrationTable.TabIndex = 6;
			// 
			// tblCalibrationTable
			// 
			this.tblCalibrationTable.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single;
			this.tblCalibrationTable.ColumnCount = 3;
			this.tblCalibrationTable.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333F));
			this.tblCalibrationTable.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33334F));
			this.tblCalibrationTable.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33334F));
			this.tblCalibrationTable.Controls.Add(this.lblTemperature, 2, 1);
			this.tblCalibrationTable.Controls.Add(this.lblResistance, 1, 1);
			this.tblCalibrationTable.Controls.Add(this.nudResistancePoint10, 1, 11);
			this.tblCalibrationTable.Controls.Add(this.nudTemperaturePoint9, 2, 10);
			this.tblCalibrationTable.Controls.Add(this.nudTemperaturePoint8, 2, 9);
			this.tblCalibrationTable.Controls.Add(this.nudTemperaturePoint7, 2, 8);
			this.tblCalibrationTable.Controls.Add(this.nudTemperaturePoint6, 2, 7);
			this.tblCalibrationTable.Controls.Add(this.nudTemperaturePoint5, 2, 6);
			this.tblCalibrationTable.Controls.Add(this.nudTemperaturePoint4, 2, 5);
			this.tblCalibrationTable.Controls.Add(this.nudTemperaturePoint3, 2, 4);
			this.tblCalibrationTable.Controls.Add(this.nudTemperaturePoint2, 2, 3);
			this.tblCalibrationTable.Controls.Add(this.nudTemperaturePoint1, 2, 2);
			this.tblCalibrationTable.Controls.Add(this.nudTemperaturePoint10, 2, 11);
			this.tblCalibrationTable.Controls.Add(this.nudResistancePoint9, 1, 10);
			this.tblCalibrationTable.Controls.Add(this.nudResistancePoint8, 1, 9);
			this.tblCalibrationTable.Controls.Add(this.nudResistancePoint7, 1, 8);
			this.tblCalibrationTable.Controls.Add(this.nudResistancePoint5, 1, 6);
			this.tblCalibrationTable.Controls.Add(this.nudResistancePoint6, 1, 7);
			this.tblCalibrationTable.Controls.Add(this.lblPoint10, 0, 11);
			this.tblCalibrationTable.Controls.Add(this.lblPoint9, 0, 10);
			this.tblCalibrationTable.Controls.Add(this.lblPoint8, 0, 9);
			this.tblCalibrationTable.Controls.Add(this.lblPoint7, 0, 8);
			this.tblCalibrationTable.Controls.Add(this.lblPoint6, 0, 7);
			this.tblCalibrationTable.Controls.Add(this.nudResistancePoint4, 1, 5);
			this.tblCalibrationTable.Controls.Add(this.nudResistancePoint3, 1, 4);
			this.tblCalibrationTable.Controls.Add(this.lblCalibrationTable, 0, 0);
			this.tblCalibrationTable.Controls.Add(this.nudResistancePoint1, 1, 2);
			this.tblCalibrationTable.Controls.Add(this.nudResistancePoint2, 1, 3);
			this.tblCalibrationTable.Controls.Add(this.lblPoint2, 0, 3);
			this.tblCalibrationTable.Controls.Add(this.lblPoint5, 0, 6);
			this.tblCalibrationTable.Controls.Add(this.lblPoint4, 0, 5);
			this.tblCalibrationTable.Controls.Add(this.lblPoint3, 0, 4);
			this.tblCalibrationTable.Controls.Add(this.lblPoint1, 0, 2);
			this.tblCalibrationTable.Dock = System.Windows.Forms.DockStyle.Fill;
			this.tblCalibrationTable.Location = new System.Drawing.Point(0, 0);
			this.tblCalibrationTable.Name = "tblCalibrationTable";
			this.tblCalibrationTable.RowCount = 12;
			this.tblCalibrationTable.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333F));
			this.tblCalibrationTable.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333F));
			this.tblCalibrationTable.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333F));
			this.tblCalibrationTable.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333F));
			this.tblCalibrationTable.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333F));
			this.tblCalibrationTable.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333F));
			this.tblCalibrationTable.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333F));
			this.tblCalibrationTable.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333F));
			this.tblCalibrationTable.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333F));
			this.tblCalibrationTable.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333F));
			this.tblCalibrationTable.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333F));
			this.tblCalibrationTable.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333F));
			this.tblCalibrationTable.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20F));
			this.tblCalibrationTable.Size = new System.Drawing.Size(597, 319);
			this.tblCalibrationTable.TabIndex = 4;
			// 
			// lblTemperature
			// 
			this.lblTemperature.Dock = System.Windows.Forms.DockStyle.Fill;
			this.lblTemperature.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.lblTemperature.Location = new System.Drawing.Point(400, 27);
			this.lblTemperature.Name = "lblTemperature";
			this.lblTemperature.Size = new System.Drawing.Size(193, 25);
			this.lblTemperature.TabIndex = 55;
			this.lblTemperature.Text = "Temperature Deg(C)";
			this.lblTemperature.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			// 
			// lblResistance
			// 
			this.lblResistance.Dock = System.Windows.Forms.DockStyle.Fill;
			this.lblResistance.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.lblResistance.Location = new System.Drawing.Point(202, 27);
			this.lblResistance.Name = "lblResistance";
			this.lblResistance.Size = new System.Drawing.Size(191, 25);
			this.lblResistance.TabIndex = 54;
			this.lblResistance.Text = "Resistance(ohm)";
			this.lblResistance.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			// 
			// nudResistancePoint10
			// 
			this.nudResistancePoint10.BorderStyle = System.Windows.Forms.BorderStyle.None;
			this.nudResistancePoint10.Dock = System.Windows.Forms.DockStyle.Fill;
			this.nudResistancePoint10.Font = new System.Drawing.Font("Arial", 9.75F);
			this.nudResistancePoint10.Location = new System.Drawing.Point(202, 292);
			this.nudResistancePoint10.Margin = new System.Windows.Forms.Padding(3, 5, 3, 3);
			this.nudResistancePoint10.Maximum = new decimal(new int[] { 50, 0, 0, 0 });
			this.nudResistancePoint10.Name = "nudResistancePoint10";
			this.nudResistancePoint10.Size = new System.Drawing.Size(191, 18);
			this.nudResistancePoint10.TabIndex = 53;
			// 
			// nudTemperaturePoint9
			// 
			this.nudTemperaturePoint9.BorderStyle = System.Windows.Forms.BorderStyle.None;
			this.nudTemperaturePoint9.Dock = System.Windows.Forms.DockStyle.Fill;
			this.nudTemperaturePoint9.Font = new System.Drawing.Font("Arial", 9.75F);
			this.nudTemperaturePoint9.Location = new System.Drawing.Point(400, 266);
			this.nudTemperaturePoint9.Margin = new System.Windows.Forms.Padding(3, 5, 3, 3);
			this.nudTemperaturePoint9.Maximum = new decimal(new int[] { 50, 0, 0, 0 });
			this.nudTemperaturePoint9.Name = "nudTemperaturePoint9";
			this.nudTemperaturePoint9.Size = new System.Drawing.Size(193, 18);
			this.nudTemperaturePoint9.TabIndex = 52;
			// 
			// nudTemperaturePoint8
			// 
			this.nudTemperaturePoint8.BorderStyle = System.Windows.Forms.BorderStyle.None;
			this.nudTemperaturePoint8.Dock = System.Windows.Forms.DockStyle.Fill;
			this.nudTemperaturePoint8.Font = new System.Drawing.Font("Arial", 9.75F);
			this.nudTemperaturePoint8.Location = new System.Drawing.Point(400, 240);
			this.nudTemperaturePoint8.Margin = new System.Windows.Forms.Padding(3, 5, 3, 3);
			this.nudTemperaturePoint8.Maximum = new decimal(new int[] { 50, 0, 0, 0 });
			this.nudTemperaturePoint8.Name = "nudTemperaturePoint8";
			this.nudTemperaturePoint8.Size = new System.Drawing.Size(193, 18);
			this.nudTemperaturePoint8.TabIndex = 51;
			// 
			// nudTemperaturePoint7
			// 
			this.nudTemperaturePoint7.BorderStyle = System.Windows.Forms.BorderStyle.None;
			this.nudTemperaturePoint7.Dock = System.Windows.Forms.DockStyle.Fill;
			this.nudTemperaturePoint7.Font = new System.Drawing.Font("Arial", 9.75F);
			this.nudTemperaturePoint7.Location = new System.Drawing.Point(400, 214);
			this.nudTemperaturePoint7.Margin = new System.Windows.Forms.Padding(3, 5, 3, 3);
			this.nudTemperaturePoint7.Maximum = new decimal(new int[] { 50, 0, 0, 0 });
			this.nudTemperaturePoint7.Name = "nudTemperaturePoint7";
			this.nudTemperaturePoint7.Size = new System.Drawing.Size(193, 18);
			this.nudTemperaturePoint7.TabIndex = 50;
			// 
			// nudTemperaturePoint6
			// 
			this.nudTemperaturePoint6.BorderStyle = System.Windows.Forms.BorderStyle.None;
			this.nudTemperaturePoint6.Dock = System.Windows.Forms.DockStyle.Fill;
			this.nudTemperaturePoint6.Font = new System.Drawing.Font("Arial", 9.75F);
			this.nudTemperaturePoint6.Location = new System.Drawing.Point(400, 188);
			this.nudTemperaturePoint6.Margin = new System.Windows.Forms.Padding(3, 5, 3, 3);
			this.nudTemperaturePoint6.Maximum = new decimal(new int[] { 50, 0, 0, 0 });
			this.nudTemperaturePoint6.Name = "nudTemperaturePoint6";
			this.nudTemperaturePoint6.Size = new System.Drawing.Size(193, 18);
			this.nudTemperaturePoint6.TabIndex = 49;
			// 
			// nudTemperaturePoint5
			// 
			this.nudTemperaturePoint5.BorderStyle = System.Windows.Forms.BorderStyle.None;
			this.nudTemperaturePoint5.Dock = System.Windows.Forms.DockStyle.Fill;
			this.nudTemperaturePoint5.Font = new System.Drawing.Font("Arial", 9.75F);
			this.nudTemperaturePoint5.Location = new System.Drawing.Point(400, 162);
			this.nudTemperaturePoint5.Margin = new System.Windows.Forms.Padding(3, 5, 3, 3);
			this.nudTemperaturePoint5.Maximum = new decimal(new int[] { 50, 0, 0, 0 });
			this.nudTemperaturePoint5.Name = "nudTemperaturePoint5";
			this.nudTemperaturePoint5.Size = new System.Drawing.Size(193, 18);
			this.nudTemperaturePoint5.TabIndex = 48;
			// 
			// nudTemperaturePoint4
			// 
			this.nudTemperaturePoint4.BorderStyle = System.Windows.Forms.BorderStyle.None;
			this.nudTemperaturePoint4.Dock = System.Windows.Forms.DockStyle.Fill;
			this.nudTemperaturePoint4.Font = new System.Drawing.Font("Arial", 9.75F);
			this.nudTemperaturePoint4.Location = new System.Drawing.Point(400, 136);
			this.nudTemperaturePoint4.Margin = new System.Windows.Forms.Padding(3, 5, 3, 3);
			this.nudTemperaturePoint4.Maximum = new decimal(new int[] { 50, 0, 0, 0 });
			this.nudTemperaturePoint4.Name = "nudTemperaturePoint4";
			this.nudTemperaturePoint4.Size = new System.Drawing.Size(193, 18);
			this.nudTemperaturePoint4.TabIndex = 47;
			// 
			// nudTemperaturePoint3
			// 
			this.nudTemperaturePoint3.BorderStyle = System.Windows.Forms.BorderStyle.None;
			this.nudTemperaturePoint3.Dock = System.Windows.Forms.DockStyle.Fill;
			this.nudTemperaturePoint3.Font = new System.Drawing.Font("Arial", 9.75F);
			this.nudTemperaturePoint3.Location = new System.Drawing.Point(400, 110);
			this.nudTemperaturePoint3.Margin = new System.Windows.Forms.Padding(3, 5, 3, 3);
			this.nudTemperaturePoint3.Maximum = new decimal(new int[] { 50, 0, 0, 0 });
			this.nudTemperaturePoint3.Name = "nudTemperaturePoint3";
			this.nudTemperaturePoint3.Size = new System.Drawing.Size(193, 18);
			this.nudTemperaturePoint3.TabIndex = 46;
			// 
			// nudTemperaturePoint2
			// 
			this.nudTemperaturePoint2.BorderStyle = System.Windows.Forms.BorderStyle.None;
			this.nudTemperaturePoint2.Dock = System.Windows.Forms.DockStyle.Fill;
			this.nudTemperaturePoint2.Font = new System.Drawing.Font("Arial", 9.75F);
			this.nudTemperaturePoint2.Location = new System.Drawing.Point(400, 84);
			this.nudTemperaturePoint2.Margin = new System.Windows.Forms.Padding(3, 5, 3, 3);
			this.nudTemperaturePoint2.Maximum = new decimal(new int[] { 50, 0, 0, 0 });
			this.nudTemperaturePoint2.Name = "nudTemperaturePoint2";
			this.nudTemperaturePoint2.Size = new System.Drawing.Size(193, 18);
			this.nudTemperaturePoint2.TabIndex = 45;
			// 
			// nudTemperaturePoint1
			// 
			this.nudTemperaturePoint1.BorderStyle = System.Windows.Forms.BorderStyle.None;
			this.nudTemperaturePoint1.Dock = System.Windows.Forms.DockStyle.Fill;
			this.nudTemperaturePoint1.Font = new System.Drawing.Font("Arial", 9.75F);
			this.nudTemperaturePoint1.Location = new System.Drawing.Point(400, 58);
			this.nudTemperaturePoint1.Margin = new System.Windows.Forms.Padding(3, 5, 3, 3);
			this.nudTemperaturePoint1.Maximum = new decimal(new int[] { 50, 0, 0, 0 });
			this.nudTemperaturePoint1.Name = "nudTemperaturePoint1";
			this.nudTemperaturePoint1.Size = new System.Drawing.Size(193, 18);
			this.nudTemperaturePoint1.TabIndex = 44;
			// 
			// nudTemperaturePoint10
			// 
			this.nudTemperaturePoint10.BorderStyle = System.Windows.Forms.BorderStyle.None;
			this.nudTemperaturePoint10.Dock = System.Windows.Forms.DockStyle.Fill;
			this.nudTemperaturePoint10.Font = new System.Drawing.Font("Arial", 9.75F);
			this.nudTemperaturePoint10.Location = new System.Drawing.Point(400, 292);
			this.nudTemperaturePoint10.Margin = new System.Windows.Forms.Padding(3, 5, 3, 3);
			this.nudTemperaturePoint10.Maximum = new decimal(new int[] { 50, 0, 0, 0 });
			this.nudTemperaturePoint10.Name = "nudTemperaturePoint10";
			this.nudTemperaturePoint10.Size = new System.Drawing.Size(193, 18);
			this.nudTemperaturePoint10.TabIndex = 43;
			// 
			// nudResistancePoint9
			// 
			this.nudResistancePoint9.BorderStyle = System.Windows.Forms.BorderStyle.None;
			this.nudResistancePoint9.Dock = System.Windows.Forms.DockStyle.Fill;
			this.nudResistancePoint9.Font = new System.Drawing.Font("Arial", 9.75F);
			this.nudResistancePoint9.Location = new System.Drawing.Point(202, 266);
			this.nudResistancePoint9.Margin = new System.Windows.Forms.Padding(3, 5, 3, 3);
			this.nudResistancePoint9.Maximum = new decimal(new int[] { 50, 0, 0, 0 });
			this.nudResistancePoint9.Name = "nudResistancePoint9";
			this.nudResistancePoint9.Size = new System.Drawing.Size(191, 18);
			this.nudResistancePoint9.TabIndex = 42;
			// 
			// nudResistancePoint8
			// 
			this.nudResistancePoint8.BorderStyle = System.Windows.Forms.BorderStyle.None;
			this.nudResistancePoint8.Dock = System.Windows.Forms.DockStyle.Fill;
			this.nudResistancePoint8.Font = new System.Drawing.Font("Arial", 9.75F);
			this.nudResistancePoint8.Location = new System.Drawing.Point(202, 240);
			this.nudResistancePoint8.Margin = new System.Windows.Forms.Padding(3, 5, 3, 3);
			this.nudResistancePoint8.Maximum = new decimal(new int[] { 50, 0, 0, 0 });
			this.nudResistancePoint8.Name = "nudResistancePoint8";
			this.nudResistancePoint8.Size = new System.Drawing.Size(191, 18);
			this.nudResistancePoint8.TabIndex = 41;
			// 
			// nudResistancePoint7
			// 
			this.nudResistancePoint7.BorderStyle = System.Windows.Forms.BorderStyle.None;
			this.nudResistancePoint7.Dock = System.Windows.Forms.DockStyle.Fill;
			this.nudResistancePoint7.Font = new System.Drawing.Font("Arial", 9.75F);
			this.nudResistancePoint7.Location = new System.Drawing.Point(202, 214);
			this.nudResistancePoint7.Margin = new System.Windows.Forms.Padding(3, 5, 3, 3);
			this.nudResistancePoint7.Maximum = new decimal(new int[] { 50, 0, 0, 0 });
			this.nudResistancePoint7.Name = "nudResistancePoint7";
			this.nudResistancePoint7.Size = new System.Drawing.Size(191, 18);
			this.nudResistancePoint7.TabIndex = 40;
			// 
			// nudResistancePoint5
			// 
			this.nudResistancePoint5.BorderStyle = System.Windows.Forms.BorderStyle.None;
			this.nudResistancePoint5.Dock = System.Windows.Forms.DockStyle.Fill;
			this.nudResistancePoint5.Font = new System.Drawing.Font("Arial", 9.75F);
			this.nudResistancePoint5.Location = new System.Drawing.Point(202, 162);
			this.nudResistancePoint5.Margin = new System.Windows.Forms.Padding(3, 5, 3, 3);
			this.nudResistancePoint5.Maximum = new decimal(new int[] { 50, 0, 0, 0 });
			this.nudResistancePoint5.Name = "nudResistancePoint5";
			this.nudResistancePoint5.Size = new System.Drawing.Size(191, 18);
			this.nudResistancePoint5.TabIndex = 39;
			// 
			// nudResistancePoint6
			// 
			this.nudResistancePoint6.BorderStyle = System.Windows.Forms.BorderStyle.None;
			this.nudResistancePoint6.Dock = System.Windows.Forms.DockStyle.Fill;
			this.nudResistancePoint6.Font = new System.Drawing.Font("Arial", 9.75F);
			this.nudResistancePoint6.Location = new System.Drawing.Point(202, 188);
			this.nudResistancePoint6.Margin = new System.Windows.Forms.Padding(3, 5, 3, 3);
			this.nudResistancePoint6.Maximum = new decimal(new int[] { 50, 0, 0, 0 });
			this.nudResistancePoint6.Name = "nudResistancePoint6";
			this.nudResistancePoint6.Size = new System.Drawing.Size(191, 18);
			this.nudResistancePoint6.TabIndex = 38;
			// 
			// lblPoint10
			// 
			this.lblPoint10.Dock = System.Windows.Forms.DockStyle.Fill;
			this.lblPoint10.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.lblPoint10.Location = new System.Drawing.Point(4, 287);
			this.lblPoint10.Name = "lblPoint10";
			this.lblPoint10.Size = new System.Drawing.Size(191, 31);
			this.lblPoint10.TabIndex = 37;
			this.lblPoint10.Text = "Point 10";
			this.lblPoint10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
			this.lblPoint10.Click += new System.EventHandler(this.lblPoint10_Click);
			// 
			// lblPoint9
			// 
			this.lblPoint9.Dock = System.Windows.Forms.DockStyle.Fill;
			this.lblPoint9.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.lblPoint9.Location = new System.Drawing.Point(4, 261);
			this.lblPoint9.Name = "lblPoint9";
			this.lblPoint9.Size = new System.Drawing.Size(191, 25);
			this.lblPoint9.TabIndex = 36;
			this.lblPoint9.Text = "Point 9";
			this.lblPoint9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
			this.lblPoint9.Click += new System.EventHandler(this.lblPoint9_Click);
			// 
			// lblPoint8
			// 
			this.lblPoint8.Dock = System.Windows.Forms.DockStyle.Fill;
			this.lblPoint8.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.lblPoint8.Location = new System.Drawing.Point(4, 235);
			this.lblPoint8.Name = "lblPoint8";
			this.lblPoint8.Size = new System.Drawing.Size(191, 25);
			this.lblPoint8.TabIndex = 35;
			this.lblPoint8.Text = "Point 8";
			this.lblPoint8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
			this.lblPoint8.Click += new System.EventHandler(this.lblPoint8_Click);
			// 
			// lblPoint7
			// 
			this.lblPoint7.Dock = System.Windows.Forms.DockStyle.Fill;
			this.lblPoint7.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.lblPoint7.Location = new System.Drawing.Point(4, 209);
			this.lblPoint7.Name = "lblPoint7";
			this.lblPoint7.Size = new System.Drawing.Size(191, 25);
			this.lblPoint7.TabIndex = 34;
			this.lblPoint7.Text = "Point 7";
			this.lblPoint7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
			this.lblPoint7.Click += new System.EventHandler(this.lblPoint7_Click);
			// 
			// lblPoint6
			// 
			this.lblPoint6.Dock = System.Windows.Forms.DockStyle.Fill;
			this.lblPoint6.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.lblPoint6.Location = new System.Drawing.Point(4, 183);
			this.lblPoint6.Name = "lblPoint6";
			this.lblPoint6.Size = new System.Drawing.Size(191, 25);
			this.lblPoint6.TabIndex = 33;
			this.lblPoint6.Text = "Point 6";
			this.lblPoint6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
			this.lblPoint6.Click += new System.EventHandler(this.lblPoint6_Click);
			// 
			// nudResistancePoint4
			// 
			this.nudResistancePoint4.BorderStyle = System.Windows.Forms.BorderStyle.None;
			this.nudResistancePoint4.Dock = System.Windows.Forms.DockStyle.Fill;
			this.nudResistancePoint4.Font = new System.Drawing.Font("Arial", 9.75F);
			this.nudResistancePoint4.Location = new System.Drawing.Point(202, 136);
			this.nudResistancePoint4.Margin = new System.Windows.Forms.Padding(3, 5, 3, 3);
			this.nudResistancePoint4.Maximum = new decimal(new int[] { 50, 0, 0, 0 });
			this.nudResistancePoint4.Name = "nudResistancePoint4";
			this.nudResistancePoint4.Size = new System.Drawing.Size(191, 18);
			this.nudResistancePoint4.TabIndex = 32;
			// 
			// nudResistancePoint3
			// 
			this.nudResistancePoint3.BorderStyle = System.Windows.Forms.BorderStyle.None;
			this.nudResistancePoint3.Dock = System.Windows.Forms.DockStyle.Fill;
			this.nudResistancePoint3.Font = new System.Drawing.Font("Arial", 9.75F);
			this.nudResistancePoint3.Location = new System.Drawing.Point(202, 110);
			this.nudResistancePoint3.Margin = new System.Windows.Forms.Padding(3, 5, 3, 3);
			this.nudResistancePoint3.Maximum = new decimal(new int[] { 50, 0, 0, 0 });
			this.nudResistancePoint3.Name = "nudResistancePoint3";
			this.nudResistancePoint3.Size = new System.Drawing.Size(191, 18);
			this.nudResistancePoint3.TabIndex = 31;
			// 
			// lblCalibrationTable
			// 
			this.lblCalibrationTable.BackColor = System.Drawing.Color.SlateGray;
			this.tblCalibrationTable.SetColumnSpan(this.lblCalibrationTable, 3);
			this.lblCalibrationTable.Dock = System.Windows.Forms.DockStyle.Fill;
			this.lblCalibrationTable.Font = new System.Drawing.Font("Arial", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.lblCalibrationTable.ForeColor = System.Drawing.Color.White;
			this.lblCalibrationTable.Location = new System.Drawing.Point(1, 1);
			this.lblCalibrationTable.Margin = new System.Windows.Forms.Padding(0);
			this.lblCalibrationTable.Name = "lblCalibrationTable";
			this.lblCalibrationTable.Size = new System.Drawing.Size(595, 25);
			this.lblCalibrationTable.TabIndex = 30;
			this.lblCalibrationTable.Text = "Calibration Table";
			this.lblCalibrationTable.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
			// 
			// nudResistancePoint1
			// 
			this.nudResistancePoint1.BorderStyle = System.Windows.Forms.BorderStyle.None;
			this.nudResistancePoint1.Dock = System.Windows.Forms.DockStyle.Fill;
			this.nudResistancePoint1.Font = new System.Drawing.Font("Arial", 9.75F);
			this.nudResistancePoint1.Location = new System.Drawing.Point(202, 58);
			this.nudResistancePoint1.Margin = new System.Windows.Forms.Padding(3, 5, 3, 3);
			this.nudResistancePoint1.Maximum = new decimal(new int[] { 50, 0, 0, 0 });
			this.nudResistancePoint1.Name = "nudResistancePoint1";
			this.nudResistancePoint1.Size = new System.Drawing.Size(191, 18);
			this.nudResistancePoint1.TabIndex = 29;
			// 
			// nudResistancePoint2
			// 
			this.nudResistancePoint2.BorderStyle = System.Windows.Forms.BorderStyle.None;
			this.nudResistancePoint2.Dock = System.Windows.Forms.DockStyle.Fill;
			this.nudResistancePoint2.Font = new System.Drawing.Font("Arial", 9.75F);
			this.nudResistancePoint2.Location = new System.Drawing.Point(202, 84);
			this.nudResistancePoint2.Margin = new System.Windows.Forms.Padding(3, 5, 3, 3);
			this.nudResistancePoint2.Maximum = new decimal(new int[] { 50, 0, 0, 0 });
			this.nudResistancePoint2.Name = "nudResistancePoint2";
			this.nudResistancePoint2.Size = new System.Drawing.Size(191, 18);
			this.nudResistancePoint2.TabIndex = 28;
			// 
			// lblPoint2
			// 
			this.lblPoint2.Dock = System.Windows.Forms.DockStyle.Fill;
			this.lblPoint2.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.lblPoint2.Location = new System.Drawing.Point(4, 79);
			this.lblPoint2.Name = "lblPoint2";
			this.lblPoint2.Size = new System.Drawing.Size(191, 25);
			this.lblPoint2.TabIndex = 24;
			this.lblPoint2.Text = "Point 2";
			this.lblPoint2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
			this.lblPoint2.Click += new System.EventHandler(this.lblPoint2_Click);
			// 
			// lblPoint5
			// 
			this.lblPoint5.Dock = System.Windows.Forms.DockStyle.Fill;
			this.lblPoint5.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.lblPoint5.Location = new System.Drawing.Point(4, 157);
			this.lblPoint5.Name = "lblPoint5";
			this.lblPoint5.Size = new System.Drawing.Size(191, 25);
			this.lblPoint5.TabIndex = 6;
			this.lblPoint5.Text = "Point 5";
			this.lblPoint5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
			this.lblPoint5.Click += new System.EventHandler(this.lblPoint5_Click);
			// 
			// lblPoint4
			// 
			this.lblPoint4.Dock = System.Windows.Forms.DockStyle.Fill;
			this.lblPoint4.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.lblPoint4.Location = new System.Drawing.Point(4, 131);
			this.lblPoint4.Name = "lblPoint4";
			this.lblPoint4.Size = new System.Drawing.Size(191, 25);
			this.lblPoint4.TabIndex = 5;
			this.lblPoint4.Text = "Point 4";
			this.lblPoint4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
			this.lblPoint4.Click += new System.EventHandler(this.lblPoint4_Click);
			// 
			// lblPoint3
			// 
			this.lblPoint3.Dock = System.Windows.Forms.DockStyle.Fill;
			this.lblPoint3.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.lblPoint3.Location = new System.Drawing.Point(4, 105);
			this.lblPoint3.Name = "lblPoint3";
			this.lblPoint3.Size = new System.Drawing.Size(191, 25);
			this.lblPoint3.TabIndex = 1;
			this.lblPoint3.Text = "Point 3";
			this.lblPoint3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
			this.lblPoint3.Click += new System.EventHandler(this.lblPoint3_Click);
			// 
			// lblPoint1
			// 
			this.lblPoint1.Dock = System.Windows.Forms.DockStyle.Fill;
			this.lblPoint1.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.lblPoint1.Location = new System.Drawing.Point(4, 53);
			this.lblPoint1.Name = "lblPoint1";
			this.lblPoint1.Size = new System.Drawing.Size(191, 25);
			this.lblPoint1.TabIndex = 0;
			this.lblPoint1.Text = "Point1";
			this.lblPoint1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
			this.lblPoint1.Click += new System.EventHandler(this.lblPoint1_Click);
			// 
			// tblMain
			// 
			this.tblMain.ColumnCount = 1;
			this.tblMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100F));
			this.tblMain.Controls.Add(this.pnlShelterTemperature, 0, 0);
			this.tblMain.Controls.Add(this.pnlCalibrationTable, 0, 1);
			this.tblMain.Dock = System.Windows.Forms.DockStyle.Fill;
			this.tblMain.Location = new System.Drawing.Point(0, 0);
			this.tblMain.Name = "tblMain";
			this.tblMain.RowCount = 2;
			this.tblMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 35F));
			this.tblMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 65F));
			this.tblMain.Size = new System.Drawing.Size(603, 500);
			this.tblMain.TabIndex = 5;
			// 
			// ucShelterTemperature
			// 
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.BackColor = System.Drawing.Color.White;
			this.Controls.Add(this.tblMain);
			this.Name = "ucShelterTemperature";
			this.Size = new System.Drawing.Size(603, 500);
			this.Load += new System.EventHandler(this.ucShelterTemperature_Load);
			this.tblShelterTemperature.ResumeLayout(false);
			this.tblShelterTemperature.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.nudS2RunDuration)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.nudHighTemperatureMonitoringDelay)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.nudHighTemperatureTripThreshold)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.nudHighTemperatureReturnThreshold)).EndInit();
			this.pnlShelterTemperature.ResumeLayout(false);
			this.pnlCalibrationTable.ResumeLayout(false);
			this.tblCalibrationTable.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)(this.nudResistancePoint10)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.nudTemperaturePoint9)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.nudTemperaturePoint8)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.nudTemperaturePoint7)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.nudTemperaturePoint6)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.nudTemperaturePoint5)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.nudTemperaturePoint4)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.nudTemperaturePoint3)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.nudTemperaturePoint2)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.nudTemperaturePoint1)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.nudTemperaturePoint10)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.nudResistancePoint9)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.nudResistancePoint8)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.nudResistancePoint7)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.nudResistancePoint5)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.nudResistancePoint6)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.nudResistancePoint4)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.nudResistancePoint3)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.nudResistancePoint1)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.nudResistancePoint2)).EndInit();
			this.tblMain.ResumeLayout(false);
			this.ResumeLayout(false);
		}

		#endregion

		private System.Windows.Forms.TableLayoutPanel tblShelterTemperature;
		private System.Windows.Forms.Label lblCircuitFaultAction;
		private System.Windows.Forms.Label lblS2RunDuration;
		private System.Windows.Forms.Label lblHighTemperatureMonitoringDelay;
		private System.Windows.Forms.ComboBox cmbCircuitFaultAction;
		private System.Windows.Forms.Panel pnlShelterTemperature;
		private System.Windows.Forms.Label lblHighTemperatureReturnThreshold;
		private System.Windows.Forms.NumericUpDown nudHighTemperatureReturnThreshold;
		private System.Windows.Forms.NumericUpDown nudHighTemperatureTripThreshold;
		private System.Windows.Forms.Label lblHighTemperatureTripThreshold;
		private System.Windows.Forms.Label lblShelterTemperatureTitle;
		private System.Windows.Forms.NumericUpDown nudS2RunDuration;
		private System.Windows.Forms.NumericUpDown nudHighTemperatureMonitoringDelay;
		private System.Windows.Forms.Panel pnlCalibrationTable;
		private System.Windows.Forms.TableLayoutPanel tblCalibrationTable;
		private System.Windows.Forms.NumericUpDown nudResistancePoint4;
		private System.Windows.Forms.NumericUpDown nudResistancePoint3;
		private System.Windows.Forms.Label lblCalibrationTable;
		private System.Windows.Forms.NumericUpDown nudResistancePoint1;
		private System.Windows.Forms.NumericUpDown nudResistancePoint2;
		private System.Windows.Forms.Label lblPoint2;
		private System.Windows.Forms.Label lblPoint5;
		private System.Windows.Forms.Label lblPoint4;
		private System.Windows.Forms.Label lblPoint3;
		private System.Windows.Forms.Label lblPoint1;
		private System.Windows.Forms.NumericUpDown nudTemperaturePoint10;
		private System.Windows.Forms.NumericUpDown nudResistancePoint9;
		private System.Windows.Forms.NumericUpDown nudResistancePoint8;
		private System.Windows.Forms.NumericUpDown nudResistancePoint7;
		private System.Windows.Forms.NumericUpDown nudResistancePoint5;
		private System.Windows.Forms.NumericUpDown nudResistancePoint6;
		private System.Windows.Forms.Label lblPoint10;
		private System.Windows.Forms.Label lblPoint9;
		private System.Windows.Forms.Label lblPoint8;
		private System.Windows.Forms.Label lblPoint7;
		private System.Windows.Forms.Label lblPoint6;
		private System.Windows.Forms.Label lblTemperature;
		private System.Windows.Forms.Label lblResistance;
		private System.Windows.Forms.NumericUpDown nudResistancePoint10;
		private System.Windows.Forms.NumericUpDown nudTemperaturePoint9;
		private System.Windows.Forms.NumericUpDown nudTemperaturePoint8;
		private System.Windows.Forms.NumericUpDown nudTemperaturePoint7;
		private System.Windows.Forms.NumericUpDown nudTemperaturePoint6;
		private System.Windows.Forms.NumericUpDown nudTemperaturePoint5;
		private System.Windows.Forms.NumericUpDown nudTemperaturePoint4;
		private System.Windows.Forms.NumericUpDown nudTemperaturePoint3;
		private System.Windows.Forms.NumericUpDown nudTemperaturePoint2;
		private System.Windows.Forms.NumericUpDown nudTemperaturePoint1;
		private System.Windows.Forms.TableLayoutPanel tblMain;
		private System.Windows.Forms.Label lblS2RunDurationUnit;
		private System.Windows.Forms.Label lblShelterTemperatureMonitoringDelayUnit;
		private System.Windows.Forms.Label lblShelterTemperatureReturnThresholdUnit;
		private System.Windows.Forms.Label lblHighTemperatureTripThresholdUnit;
	}
}
