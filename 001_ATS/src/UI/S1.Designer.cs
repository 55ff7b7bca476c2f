namespace ATS.UI
{
    partial class S1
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
        /// One table row per general setting, then one monitoring control per limit.
        /// </summary>
        private void InitializeComponent()
        {
            this.tcS1 = new System.Windows.Forms.TabControl();
            this.tpS1 = new System.Windows.Forms.TabPage();
            this.tblS1 = new System.Windows.Forms.TableLayoutPanel();
            this.lblS1ACSystem = new System.Windows.Forms.Label();
            this.cmbS1ACSystem = new System.Windows.Forms.ComboBox();
            this.lblImmediateDropout = new System.Windows.Forms.Label();
            this.cmbImmediateDropout = new System.Windows.Forms.ComboBox();
            this.lblPhaseReversalDetection = new System.Windows.Forms.Label();
            this.cmbPhaseReversalDetection = new System.Windows.Forms.ComboBox();
            this.lblPartialHealthyMonitoring = new System.Windows.Forms.Label();
            this.cmbPartialHealthyMonitoring = new System.Windows.Forms.ComboBox();
            this.ucUnderVoltage = new ATS.UI.UserControls.ucMonitoringControl();
            this.ucOverVoltage = new ATS.UI.UserControls.ucMonitoringControl();
            this.ucUnderFrequency = new ATS.UI.UserControls.ucMonitoringControl();
            this.ucOverFrequency = new ATS.UI.UserControls.ucMonitoringControl();
            this.tcS1.SuspendLayout();
            this.tpS1.SuspendLayout();
            this.tblS1.SuspendLayout();
            this.SuspendLayout();
            // 
            // tcS1
            // 
            this.tcS1.Controls.Add(this.tpS1);
            this.tcS1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tcS1.Font = new System.Drawing.Font("Arial", 12F);
            this.tcS1.Name = "tcS1";
            this.tcS1.SelectedIndex = 0;
            // 
            // tpS1
            // 
            this.tpS1.AutoScroll = true;
            this.tpS1.Controls.Add(this.ucOverFrequency);
            this.tpS1.Controls.Add(this.ucUnderFrequency);
            this.tpS1.Controls.Add(this.ucOverVoltage);
            this.tpS1.Controls.Add(this.ucUnderVoltage);
            this.tpS1.Controls.Add(this.tblS1);
            this.tpS1.Name = "tpS1";
            this.tpS1.Padding = new System.Windows.Forms.Padding(3);
            this.tpS1.Text = "Source 1";
            this.tpS1.UseVisualStyleBackColor = true;
            // 
            // tblS1
            // 
            this.tblS1.ColumnCount = 2;
            this.tblS1.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 250F));
            this.tblS1.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200F));
            this.tblS1.Location = new System.Drawing.Point(55, 15);
            this.tblS1.Name = "tblS1";
            this.tblS1.Size = new System.Drawing.Size(460, 128);
            this.AddRow(this.lblS1ACSystem, "S1 AC System", this.cmbS1ACSystem, 0, this.lblS1ACSystem_Click);
            this.AddRow(this.lblImmediateDropout, "Immediate Dropout", this.cmbImmediateDropout, 1, this.lblImmediateDropout_Click);
            this.AddRow(this.lblPhaseReversalDetection, "Phase Reversal Detection", this.cmbPhaseReversalDetection, 2, this.lblPhaseReversalDetection_Click);
            this.AddRow(this.lblPartialHealthyMonitoring, "Partial Healthy Monitoring", this.cmbPartialHealthyMonitoring, 3, this.lblPartialHealthyMonitoring_Click);
            // 
            // monitoring controls
            // 
            this.SetMonitoring(this.ucUnderVoltage, "Under Voltage", "Volt", 0, 150);
            this.SetMonitoring(this.ucOverVoltage, "Over Voltage", "Volt", 0, 275);
            this.SetMonitoring(this.ucUnderFrequency, "Under Frequency", "Hz", 1, 400);
            this.SetMonitoring(this.ucOverFrequency, "Over Frequency", "Hz", 1, 525);
            // 
            // S1
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.White;
            this.ClientSize = new System.Drawing.Size(745, 600);
            this.Controls.Add(this.tcS1);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None;
            this.Name = "S1";
            this.ShowIcon = false;
            this.Text = "Source 1";
            this.Load += new System.EventHandler(this.S1_Load);
            this.Leave += new System.EventHandler(this.S1_Leave);
            // mono raises no Leave on a form hosted in another form, but does on its tab control.
            this.tcS1.Leave += new System.EventHandler(this.S1_Leave);
            this.tcS1.ResumeLayout(false);
            this.tpS1.ResumeLayout(false);
            this.tblS1.ResumeLayout(false);
            this.ResumeLayout(false);
        }

        private void AddRow(System.Windows.Forms.Label label, string text, System.Windows.Forms.ComboBox comboBox, int row, System.EventHandler click)
        {
            label.Text = text;
            label.Name = "lbl" + text.Replace(" ", "");
            label.Dock = System.Windows.Forms.DockStyle.Fill;
            label.Font = new System.Drawing.Font("Arial", 9.75F);
            label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            label.Click += click;
            comboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            comboBox.FlatStyle = System.Windows.Forms.FlatStyle.Popup;
            comboBox.Font = new System.Drawing.Font("Arial", 9.75F);
            comboBox.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tblS1.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32F));
            this.tblS1.Controls.Add(label, 0, row);
            this.tblS1.Controls.Add(comboBox, 1, row);
        }

        private void SetMonitoring(ATS.UI.UserControls.ucMonitoringControl control, string typeName, string unit, int decimalPlaces, int top)
        {
            control.BackColor = System.Drawing.Color.White;
            control.Location = new System.Drawing.Point(55, top);
            control.Name = "uc" + typeName.Replace(" ", "");
            control.Size = new System.Drawing.Size(602, 120);
            control.TypeName = typeName;
            control.DetectionName = typeName + " Detection";
            control.TripName = typeName + " Trip";
            control.ReturnName = typeName + " Return";
            control.TripUnit = unit;
            control.ReturnUnit = unit;
            control.TripDecimalPlace = decimalPlaces;
            control.ReturnDecimalPlace = decimalPlaces;
            // Wide start ranges, so the limits that keep trip and return apart can be applied
            // while the controller sets each range in turn.
            control.RangeTrip = new decimal[] { 1, 0, 1000 };
            control.RangeReturn = new decimal[] { 1, 0, 1000 };
        }

        #endregion

        private System.Windows.Forms.TabControl tcS1;
        private System.Windows.Forms.TabPage tpS1;
        private System.Windows.Forms.TableLayoutPanel tblS1;
        private System.Windows.Forms.Label lblS1ACSystem;
        private System.Windows.Forms.ComboBox cmbS1ACSystem;
        private System.Windows.Forms.Label lblImmediateDropout;
        private System.Windows.Forms.ComboBox cmbImmediateDropout;
        private System.Windows.Forms.Label lblPhaseReversalDetection;
        private System.Windows.Forms.ComboBox cmbPhaseReversalDetection;
        private System.Windows.Forms.Label lblPartialHealthyMonitoring;
        private System.Windows.Forms.ComboBox cmbPartialHealthyMonitoring;
        private ATS.UI.UserControls.ucMonitoringControl ucUnderVoltage;
        private ATS.UI.UserControls.ucMonitoringControl ucOverVoltage;
        private ATS.UI.UserControls.ucMonitoringControl ucUnderFrequency;
        private ATS.UI.UserControls.ucMonitoringControl ucOverFrequency;
    }
}
