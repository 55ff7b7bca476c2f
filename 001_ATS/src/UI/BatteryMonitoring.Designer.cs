#pragma warning disable 109

namespace ATS.UI
{
    partial class BatteryMonitoring
    {
        /// <summary>
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.IContainer components = null;

        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        /// <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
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
        /// Required method for Designer support - do not modify
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            this.tcBatteryMonitoring = new System.Windows.Forms.TabControl();
            this.tpBatteryMonitoring = new System.Windows.Forms.TabPage();
            this.ucMonitoringControl2 = new ATS.UI.UserControls.ucMonitoringControl();
            this.ucMonitoringControl1 = new ATS.UI.UserControls.ucMonitoringControl();
            this.tcBatteryMonitoring.SuspendLayout();
            this.tpBatteryMonitoring.SuspendLayout();
            this.SuspendLayout();
            // 
            // tcBatteryMonitoring
            // 
            this.tcBatteryMonitoring.Controls.Add(this.tpBatteryMonitoring);
            this.tcBatteryMonitoring.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tcBatteryMonitoring.Font = new System.Drawing.Font("Arial", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.tcBatteryMonitoring.Location = new System.Drawing.Point(0, 0);
            this.tcBatteryMonitoring.Name = "tcBatteryMonitoring";
            this.tcBatteryMonitoring.SelectedIndex = 0;
            this.tcBatteryMonitoring.Size = new System.Drawing.Size(745, 600);
            this.tcBatteryMonitoring.TabIndex = 4;
            // 
            // tpBatteryMonitoring
            // 
            this.tpBatteryMonitoring.Controls.Add(this.ucMonitoringControl2);
            this.tpBatteryMonitoring.Controls.Add(this.ucMonitoringControl1);
            this.tpBatteryMonitoring.Location = new System.Drawing.Point(4, 27);
            this.tpBatteryMonitoring.Name = "tpBatteryMonitoring";
            this.tpBatteryMonitoring.Padding = new System.Windows.Forms.Padding(3);
            this.tpBatteryMonitoring.Size = new System.Drawing.Size(737, 569);
            this.tpBatteryMonitoring.TabIndex = 0;
            this.tpBatteryMonitoring.Text = "Battery Monitoring";
            this.tpBatteryMonitoring.UseVisualStyleBackColor = true;
            // 
            // ucMonitoringControl2
            // 
            this.ucMonitoringControl2.BackColor = System.Drawing.Color.White;
            this.ucMonitoringControl2.Detection = -1;
            this.ucMonitoringControl2.DetectionName = "Detection";
            this.ucMonitoringControl2.Location = new System.Drawing.Point(55, 190);
            this.ucMonitoringControl2.Margin = new System.Windows.Forms.Padding(4);
            this.ucMonitoringControl2.Name = "ucMonitoringControl2";
            this.ucMonitoringControl2.ReturnName = "Return";
            this.ucMonitoringControl2.ReturnValue = decimal.Zero;
            this.ucMonitoringControl2.Size = new System.Drawing.Size(602, 120);
            this.ucMonitoringControl2.TabIndex = 1;
            this.ucMonitoringControl2.TripName = "Trip";
            this.ucMonitoringControl2.TripValue = decimal.Zero;
            this.ucMonitoringControl2.TypeName = "Type Name";
            // 
            // ucMonitoringControl1
            // 
            this.ucMonitoringControl1.BackColor = System.Drawing.Color.White;
            this.ucMonitoringControl1.Detection = -1;
            this.ucMonitoringControl1.DetectionName = "Detection";
            this.ucMonitoringControl1.Location = new System.Drawing.Point(55, 40);
            this.ucMonitoringControl1.Margin = new System.Windows.Forms.Padding(4);
            this.ucMonitoringControl1.Name = "ucMonitoringControl1";
            this.ucMonitoringControl1.ReturnName = "Return";
            this.ucMonitoringControl1.ReturnValue = decimal.Zero;
            this.ucMonitoringControl1.Size = new System.Drawing.Size(602, 120);
            this.ucMonitoringControl1.TabIndex = 0;
            this.ucMonitoringControl1.TripName = "Trip";
            this.ucMonitoringControl1.TripValue = decimal.Zero;
            this.ucMonitoringControl1.TypeName = "Type Name";
            // 
            // BatteryMonitoring
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.White;
            this.ClientSize = new System.Drawing.Size(745, 600);
            this.Controls.Add(this.tcBatteryMonitoring);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None;
            this.Name = "BatteryMonitoring";
            this.Text = "Modbus";
            this.Leave += new System.EventHandler(this.BatteryMonitoring_Leave);
            // mono raises no Leave on a form hosted in another form, but does on its tab control.
            this.tcBatteryMonitoring.Leave += new System.EventHandler(this.BatteryMonitoring_Leave);
            this.tcBatteryMonitoring.ResumeLayout(false);
            this.tpBatteryMonitoring.ResumeLayout(false);
            this.ResumeLayout(false);

        }

        #endregion //Windows Form Designer generated code

        private System.Windows.Forms.TabControl tcBatteryMonitoring;
        private System.Windows.Forms.TabPage tpBatteryMonitoring;
        private UserControls.ucMonitoringControl ucMonitoringControl2;
        private UserControls.ucMonitoringControl ucMonitoringControl1;

    }
}
