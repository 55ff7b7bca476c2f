namespace Cyberex.UI {
    public partial class ConfigurationSummary
    {
        System.ComponentModel.IContainer components;
        System.Windows.Forms.TabControl tcModbus;
        System.Windows.Forms.TabPage tpModbus;
        System.Windows.Forms.DataGridView dgvConfigurationSummary;
        System.Windows.Forms.Button btnSaveToFile;
        System.Windows.Forms.Button btnWriteToDevice;
        System.Windows.Forms.Button btnClose;
        System.Windows.Forms.SaveFileDialog sfdSaveConfigurationFile;
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }
        void InitializeComponent()
        {
			System.Windows.Forms.DataGridViewCellStyle CellStyle = new System.Windows.Forms.DataGridViewCellStyle();
        	this.tcModbus = new System.Windows.Forms.TabControl();
        	this.tpModbus = new System.Windows.Forms.TabPage();
        	this.btnSaveToFile = new System.Windows.Forms.Button();
        	this.btnWriteToDevice = new System.Windows.Forms.Button();
        	this.btnClose = new System.Windows.Forms.Button();
        	this.dgvConfigurationSummary = new System.Windows.Forms.DataGridView();
        	this.sfdSaveConfigurationFile = new System.Windows.Forms.SaveFileDialog();
        	this.tcModbus.SuspendLayout();
        	this.tpModbus.SuspendLayout();
        	((System.ComponentModel.ISupportInitialize)(this.dgvConfigurationSummary)).BeginInit();
        	this.SuspendLayout();
        	// 
        	// tcModbus
        	// 
        	this.tcModbus.Controls.Add(this.tpModbus);
        	this.tcModbus.Dock = System.Windows.Forms.DockStyle.Fill;
        	this.tcModbus.Font = new System.Drawing.Font("Arial", 12F);
        	this.tcModbus.Location = new System.Drawing.Point(0, 0);
        	this.tcModbus.MinimumSize = new System.Drawing.Size(745, 600);
        	this.tcModbus.Name = "tcModbus";
        	this.tcModbus.SelectedIndex = 0;
        	this.tcModbus.Size = new System.Drawing.Size(745, 600);
        	this.tcModbus.TabIndex = 5;
        	// 
        	// tpModbus
        	// 
        	this.tpModbus.Controls.Add(this.btnSaveToFile);
        	this.tpModbus.Controls.Add(this.btnWriteToDevice);
        	this.tpModbus.Controls.Add(this.btnClose);
        	this.tpModbus.Controls.Add(this.dgvConfigurationSummary);
        	this.tpModbus.Location = new System.Drawing.Point(4, 27);
        	this.tpModbus.Name = "tpModbus";
        	this.tpModbus.Padding = new System.Windows.Forms.Padding(3);
        	this.tpModbus.Size = new System.Drawing.Size(737, 569);
        	this.tpModbus.TabIndex = 0;
        	this.tpModbus.Text = "Configuration Summary";
        	this.tpModbus.UseVisualStyleBackColor = true;
        	// 
        	// btnSaveToFile
        	// 
        	this.btnSaveToFile.Enabled = false;
        	this.btnSaveToFile.Font = new System.Drawing.Font("Arial", 11.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
        	this.btnSaveToFile.Location = new System.Drawing.Point(466, 524);
        	this.btnSaveToFile.Name = "btnSaveToFile";
        	this.btnSaveToFile.Size = new System.Drawing.Size(150, 25);
        	this.btnSaveToFile.TabIndex = 9;
        	this.btnSaveToFile.Text = "Save to File";
        	this.btnSaveToFile.UseVisualStyleBackColor = true;
        	this.btnSaveToFile.Click += new System.EventHandler(this.btnSaveToFile_Click);
        	// 
        	// btnWriteToDevice
        	// 
        	this.btnWriteToDevice.Enabled = false;
        	this.btnWriteToDevice.Font = new System.Drawing.Font("Arial", 11.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
        	this.btnWriteToDevice.Location = new System.Drawing.Point(256, 524);
        	this.btnWriteToDevice.Name = "btnWriteToDevice";
        	this.btnWriteToDevice.Size = new System.Drawing.Size(150, 25);
        	this.btnWriteToDevice.TabIndex = 8;
        	this.btnWriteToDevice.Text = "Write to Device";
        	this.btnWriteToDevice.UseVisualStyleBackColor = true;
        	this.btnWriteToDevice.Click += new System.EventHandler(this.btnWriteToDevice_Click);
        	// 
        	// btnClose
        	// 
        	this.btnClose.Font = new System.Drawing.Font("Arial", 11.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
        	this.btnClose.Location = new System.Drawing.Point(116, 524);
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
        	this.dgvConfigurationSummary.AllowUserToResizeColumns = false;
        	this.dgvConfigurationSummary.AllowUserToResizeRows = false;
        	this.dgvConfigurationSummary.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
        				| System.Windows.Forms.AnchorStyles.Left) 
        				| System.Windows.Forms.AnchorStyles.Right)));
        	this.dgvConfigurationSummary.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells;
        	this.dgvConfigurationSummary.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells;
        	this.dgvConfigurationSummary.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize;
        	this.dgvConfigurationSummary.Location = new System.Drawing.Point(39, 40);
        	this.dgvConfigurationSummary.MultiSelect = false;
        	this.dgvConfigurationSummary.Name = "dgvConfigurationSummary";
        	this.dgvConfigurationSummary.ReadOnly = true;
        	this.dgvConfigurationSummary.RowHeadersVisible = false;
        	this.dgvConfigurationSummary.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing;
        	CellStyle.BackColor = System.Drawing.Color.White;
        	CellStyle.Font = new System.Drawing.Font("Arial", 11.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
        	CellStyle.ForeColor = System.Drawing.Color.Black;
        	this.dgvConfigurationSummary.RowsDefaultCellStyle = CellStyle;
        	this.dgvConfigurationSummary.Size = new System.Drawing.Size(656, 450);
        	this.dgvConfigurationSummary.TabIndex = 6;
        	// 
        	// sfdSaveConfigurationFile
        	// 
        	this.sfdSaveConfigurationFile.DefaultExt = "smc";
        	this.sfdSaveConfigurationFile.Filter = "Configuration Files (*.smc files)|*.smc";
        	// 
        	// ConfigurationSummary
        	// 
        	this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
        	this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
        	this.BackColor = System.Drawing.Color.White;
        	this.ClientSize = new System.Drawing.Size(745, 600);
        	this.Controls.Add(this.tcModbus);
        	this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None;
        	this.Name = "ConfigurationSummary";
        	this.Text = "ConfigurationSummary";
        	this.Load += new System.EventHandler(this.ConfigurationSummary_Load);
        	this.tcModbus.ResumeLayout(false);
        	this.tpModbus.ResumeLayout(false);
        	((System.ComponentModel.ISupportInitialize)(this.dgvConfigurationSummary)).EndInit();
        	this.ResumeLayout(false);
        }
    }
}
