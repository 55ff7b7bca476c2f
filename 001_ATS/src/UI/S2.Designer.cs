namespace ATS.View
{
    partial class S2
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

        /// <summary>
        /// One table row per general setting, then one monitoring control per threshold.
        /// </summary>
        private void InitializeComponent()
        {
            this.tcS2 = new System.Windows.Forms.TabControl();
            this.tpS2 = new System.Windows.Forms.TabPage();
            this.tblS2 = new System.Windows.Forms.TableLayoutPanel();
            this.lblS2ACSystem = new System.Windows.Forms.Label();
            this.cmbS2ACSystem = new System.Windows.Forms.ComboBox();
            this.lblImmediateDropout = new System.Windows.Forms.Label();
            this.cmbImmediateDropout = new System.Windows.Forms.ComboBox();
            this.lblLoadingVoltage = new System.Windows.Forms.Label();
            this.nudLoadingVoltage = new System.Windows.Forms.NumericUpDown();
            this.lblLoadingFrequency = new System.Windows.Forms.Label();
            this.nudLoadingFrequency = new System.Windows.Forms.NumericUpDown();
            this.lblPhaseReversalDetection = new System.Windows.Forms.Label();
            this.cmbPhaseReversalDetection = new System.Windows.Forms.ComboBox();
            this.lblPhaseReversalAction = new System.Windows.Forms.Label();
            this.cmbPhaseReversalAction = new System.Windows.Forms.ComboBox();
            this.lblContactorFailAction = new System.Windows.Forms.Label();
            this.cmbContactorFailAction = new System.Windows.Forms.ComboBox();
            this.ucUnderVoltageTrip = new ATS.UI.UserControls.ucMonitoringCtrl();
            this.ucUnderVoltageWarning = new ATS.UI.UserControls.ucMonitoringCtrl();
            this.ucOverVoltageTrip = new ATS.UI.UserControls.ucMonitoringCtrl();
            this.ucOverVoltageWarning = new ATS.UI.UserControls.ucMonitoringCtrl();
            this.ucUnderFrequencyTrip = new ATS.UI.UserControls.ucMonitoringCtrl();
            this.ucUnderFrequencyWarning = new ATS.UI.UserControls.ucMonitoringCtrl();
            this.ucOverFrequencyTrip = new ATS.UI.UserControls.ucMonitoringCtrl();
            this.ucOverFrequencyWarning = new ATS.UI.UserControls.ucMonitoringCtrl();
            this.tcS2.SuspendLayout();
            this.tpS2.SuspendLayout();
            this.tblS2.SuspendLayout();
            this.SuspendLayout();
            // 
            // tcS2
            // 
            this.tcS2.Controls.Add(this.tpS2);
            this.tcS2.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tcS2.Font = new System.Drawing.Font("Arial", 12F);
            this.tcS2.Name = "tcS2";
            this.tcS2.SelectedIndex = 0;
            // 
            // tpS2
            // 
            this.tpS2.AutoScroll = true;
            this.tpS2.Controls.Add(this.tblS2);
            this.tpS2.Name = "tpS2";
            this.tpS2.Padding = new System.Windows.Forms.Padding(3);
            this.tpS2.Text = "Source 2";
            this.tpS2.UseVisualStyleBackColor = true;
            // 
            // tblS2
            // 
            this.tblS2.ColumnCount = 2;
            this.tblS2.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 250F));
            this.tblS2.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200F));
            this.tblS2.Location = new System.Drawing.Point(10, 15);
            this.tblS2.Name = "tblS2";
            this.tblS2.Size = new System.Drawing.Size(460, 224);
            this.AddRow(this.lblS2ACSystem, "S2 AC System", this.cmbS2ACSystem, 0, this.lblS2ACSystem_Click);
            this.AddRow(this.lblImmediateDropout, "Immediate Dropout", this.cmbImmediateDropout, 1, this.lblImmediateDropout_Click);
            this.AddRow(this.lblLoadingVoltage, "Loading Voltage", this.nudLoadingVoltage, 2, this.lblLoadingVoltage_Click);
            this.AddRow(this.lblLoadingFrequency, "Loading Frequency", this.nudLoadingFrequency, 3, this.lblLoadingFrequency_Click);
            this.AddRow(this.lblPhaseReversalDetection, "Phase Reversal Detection", this.cmbPhaseReversalDetection, 4, this.lblPhaseReversalDetection_Click);
            this.AddRow(this.lblPhaseReversalAction, "Phase Reversal Action", this.cmbPhaseReversalAction, 5, this.lblPhaseReversalAction_Click);
            this.AddRow(this.lblContactorFailAction, "Contactor Fail Action", this.cmbContactorFailAction, 6, this.lblContactorFailAction_Click);
            // 
            // monitoring controls
            // 
            this.SetMonitoring(this.ucUnderVoltageTrip, "Under Voltage Trip", "Volt", 0, 250);
            this.SetMonitoring(this.ucUnderVoltageWarning, "Under Voltage Warning", "Volt", 0, 320);
            this.SetMonitoring(this.ucOverVoltageTrip, "Over Voltage Trip", "Volt", 0, 390);
            this.SetMonitoring(this.ucOverVoltageWarning, "Over Voltage Warning", "Volt", 0, 460);
            this.SetMonitoring(this.ucUnderFrequencyTrip, "Under Frequency Trip", "Hz", 1, 530);
            this.SetMonitoring(this.ucUnderFrequencyWarning, "Under Frequency Warning", "Hz", 1, 600);
            this.SetMonitoring(this.ucOverFrequencyTrip, "Over Frequency Trip", "Hz", 1, 670);
            this.SetMonitoring(this.ucOverFrequencyWarning, "Over Frequency Warning", "Hz", 1, 740);
            // 
            // S2
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.White;
            this.ClientSize = new System.Drawing.Size(745, 600);
            this.Controls.Add(this.tcS2);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None;
            this.Name = "S2";
            this.ShowIcon = false;
            this.Text = "Source 2";
            this.Load += new System.EventHandler(this.S2_Load);
            this.Leave += new System.EventHandler(this.S2_Leave);
            // mono raises no Leave on a form hosted in another form, but does on its tab control.
            this.tcS2.Leave += new System.EventHandler(this.S2_Leave);
            this.tcS2.ResumeLayout(false);
            this.tpS2.ResumeLayout(false);
            this.tblS2.ResumeLayout(false);
            this.ResumeLayout(false);
        }

        private void AddRow(System.Windows.Forms.Label label, string text, System.Windows.Forms.Control input, int row, System.EventHandler click)
        {
            label.Text = text;
            label.Name = "lbl" + text.Replace(" ", "");
            label.Dock = System.Windows.Forms.DockStyle.Fill;
            label.Font = new System.Drawing.Font("Arial", 9.75F);
            label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            label.Click += click;
            if (input is System.Windows.Forms.ComboBox)
            {
                ((System.Windows.Forms.ComboBox)input).DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
                ((System.Windows.Forms.ComboBox)input).FlatStyle = System.Windows.Forms.FlatStyle.Popup;
            }
            input.Font = new System.Drawing.Font("Arial", 9.75F);
            input.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tblS2.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32F));
            this.tblS2.Controls.Add(label, 0, row);
            this.tblS2.Controls.Add(input, 1, row);
        }

        private void SetMonitoring(ATS.UI.UserControls.ucMonitoringCtrl control, string typeName, string unit, int decimalPlaces, int top)
        {
            control.BackColor = System.Drawing.Color.White;
            control.Location = new System.Drawing.Point(10, top);
            control.Name = "uc" + typeName.Replace(" ", "");
            control.Size = new System.Drawing.Size(602, 65);
            control.TypeName = typeName;
            control.ThresholdName = typeName + " Threshold";
            control.ThresholdUnit = unit;
            control.ThresholdDecimalPlace = decimalPlaces;
            // A wide start range, so the limits that keep the thresholds apart can be applied
            // while the controller sets each range in turn.
            control.RangeThreshold = new decimal[] { 1, 0, 1000 };
            this.tpS2.Controls.Add(control);
        }

        #endregion

        private System.Windows.Forms.TabControl tcS2;
        private System.Windows.Forms.TabPage tpS2;
        private System.Windows.Forms.TableLayoutPanel tblS2;
        private System.Windows.Forms.Label lblS2ACSystem;
        private System.Windows.Forms.ComboBox cmbS2ACSystem;
        private System.Windows.Forms.Label lblImmediateDropout;
        private System.Windows.Forms.ComboBox cmbImmediateDropout;
        private System.Windows.Forms.Label lblLoadingVoltage;
        private System.Windows.Forms.NumericUpDown nudLoadingVoltage;
        private System.Windows.Forms.Label lblLoadingFrequency;
        private System.Windows.Forms.NumericUpDown nudLoadingFrequency;
        private System.Windows.Forms.Label lblPhaseReversalDetection;
        private System.Windows.Forms.ComboBox cmbPhaseReversalDetection;
        private System.Windows.Forms.Label lblPhaseReversalAction;
        private System.Windows.Forms.ComboBox cmbPhaseReversalAction;
        private System.Windows.Forms.Label lblContactorFailAction;
        private System.Windows.Forms.ComboBox cmbContactorFailAction;
        private ATS.UI.UserControls.ucMonitoringCtrl ucUnderVoltageTrip;
        private ATS.UI.UserControls.ucMonitoringCtrl ucUnderVoltageWarning;
        private ATS.UI.UserControls.ucMonitoringCtrl ucOverVoltageTrip;
        private ATS.UI.UserControls.ucMonitoringCtrl ucOverVoltageWarning;
        private ATS.UI.UserControls.ucMonitoringCtrl ucUnderFrequencyTrip;
        private ATS.UI.UserControls.ucMonitoringCtrl ucUnderFrequencyWarning;
        private ATS.UI.UserControls.ucMonitoringCtrl ucOverFrequencyTrip;
        private ATS.UI.UserControls.ucMonitoringCtrl ucOverFrequencyWarning;
    }
}
