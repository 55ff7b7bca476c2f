namespace Cyberex.UI {
    using System.ComponentModel;
    using System.Windows.Forms;
    using System.Drawing;
    
    public partial class DeviceInformation
    {
        IContainer components;
        System.Windows.Forms.DataGridView dgvDeviceInfo;
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null)) {
                components.Dispose();
            }
            base.Dispose(disposing);
        }
        void InitializeComponent()
        {
        	ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(DeviceInformation));
        	this.dgvDeviceInfo = new System.Windows.Forms.DataGridView();
        	((System.ComponentModel.ISupportInitialize)(this.dgvDeviceInfo)).BeginInit();
        	this.SuspendLayout();
        	// 
        	// dgvDeviceInfo
        	// 
        	this.dgvDeviceInfo.AllowUserToAddRows = false;
        	this.dgvDeviceInfo.AllowUserToDeleteRows = false;
        	this.dgvDeviceInfo.AllowUserToResizeColumns = false;
        	this.dgvDeviceInfo.AllowUserToResizeRows = false;
        	this.dgvDeviceInfo.BorderStyle = System.Windows.Forms.BorderStyle.None;
        	this.dgvDeviceInfo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize;
        	this.dgvDeviceInfo.Location = new System.Drawing.Point(0, 0);
        	this.dgvDeviceInfo.MultiSelect = false;
        	this.dgvDeviceInfo.Name = "dgvDeviceInfo";
        	this.dgvDeviceInfo.ReadOnly = true;
        	this.dgvDeviceInfo.RowHeadersVisible = false;
        	this.dgvDeviceInfo.ScrollBars = System.Windows.Forms.ScrollBars.None;
        	this.dgvDeviceInfo.Size = new System.Drawing.Size(435, 305);
        	this.dgvDeviceInfo.TabIndex = 2;
        	// 
        	// DeviceInformation
        	// 
        	this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
        	this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
        	this.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(224)))), ((int)(((byte)(224)))), ((int)(((byte)(224)))));
        	this.ClientSize = new System.Drawing.Size(436, 306);
        	this.Controls.Add(this.dgvDeviceInfo);
        	this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle;
        	this.Icon = ((System.Drawing.Icon)(resources.GetObject("$this.Icon")));
        	this.Location = new System.Drawing.Point(1000, 0);
        	this.MaximizeBox = false;
        	this.MinimizeBox = false;
        	this.Name = "DeviceInformation";
        	this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
        	this.Text = "Device Information";
        	((System.ComponentModel.ISupportInitialize)(this.dgvDeviceInfo)).EndInit();
        	this.ResumeLayout(false);
        }
    }
}
