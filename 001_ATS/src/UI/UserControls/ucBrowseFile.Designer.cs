namespace ATS.UI.UserControls
{
    partial class ucBrowseFile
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
            this.tblTimer = new System.Windows.Forms.TableLayoutPanel();
            this.btnBrowse = new System.Windows.Forms.Button();
            this.btnClear = new System.Windows.Forms.Button();
            this.txtFileName = new System.Windows.Forms.TextBox();
            this.lblProfileNumber = new System.Windows.Forms.Label();
            this.ofdBrowseProfile = new System.Windows.Forms.OpenFileDialog();
            this.tblTimer.SuspendLayout();
            this.SuspendLayout();
            // 
            // tblTimer
            // 
            this.tblTimer.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single;
            this.tblTimer.ColumnCount = 4;
            this.tblTimer.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10F));
            this.tblTimer.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 60F));
            this.tblTimer.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15F));
            this.tblTimer.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15F));
            this.tblTimer.Controls.Add(this.btnBrowse, 2, 0);
            this.tblTimer.Controls.Add(this.btnClear, 3, 0);
            this.tblTimer.Controls.Add(this.txtFileName, 1, 0);
            this.tblTimer.Controls.Add(this.lblProfileNumber, 0, 0);
            this.tblTimer.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tblTimer.Location = new System.Drawing.Point(0, 0);
            this.tblTimer.Name = "tblTimer";
            this.tblTimer.RowCount = 1;
            this.tblTimer.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100F));
            this.tblTimer.Size = new System.Drawing.Size(602, 33);
            this.tblTimer.TabIndex = 3;
            this.tblTimer.Paint += new System.Windows.Forms.PaintEventHandler(this.tblTimer_Paint);
            // 
            // btnBrowse
            // 
            this.btnBrowse.Dock = System.Windows.Forms.DockStyle.Fill;
            this.btnBrowse.Font = new System.Drawing.Font("Arial", 9.75F);
            this.btnBrowse.Location = new System.Drawing.Point(423, 4);
            this.btnBrowse.Name = "btnBrowse";
            this.btnBrowse.Size = new System.Drawing.Size(83, 25);
            this.btnBrowse.TabIndex = 11;
            this.btnBrowse.Text = "Browse...";
            this.btnBrowse.UseVisualStyleBackColor = true;
            this.btnBrowse.Click += new System.EventHandler(this.btnBrowse_Click);
            // 
            // btnClear
            // 
            this.btnClear.Dock = System.Windows.Forms.DockStyle.Fill;
            this.btnClear.Font = new System.Drawing.Font("Arial", 9.75F);
            this.btnClear.Location = new System.Drawing.Point(513, 4);
            this.btnClear.Name = "btnClear";
            this.btnClear.Size = new System.Drawing.Size(85, 25);
            this.btnClear.TabIndex = 12;
            this.btnClear.Text = "Clear";
            this.btnClear.UseVisualStyleBackColor = true;
            this.btnClear.Click += new System.EventHandler(this.btnClear_Click);
            // 
            // txtFileName
            // 
            this.txtFileName.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) | System.Windows.Forms.AnchorStyles.Left) | System.Windows.Forms.AnchorStyles.Right)));
            this.txtFileName.Enabled = false;
            this.txtFileName.Font = new System.Drawing.Font("Arial", 9.75F);
            this.txtFileName.Location = new System.Drawing.Point(64, 4);
            this.txtFileName.Name = "txtFileName";
            this.txtFileName.Size = new System.Drawing.Size(352, 22);
            this.txtFileName.TabIndex = 13;
            // 
            // lblProfileNumber
            // 
            this.lblProfileNumber.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblProfileNumber.Font = new System.Drawing.Font("Arial", 9.75F);
            this.lblProfileNumber.Location = new System.Drawing.Point(4, 1);
            this.lblProfileNumber.Name = "lblProfileNumber";
            this.lblProfileNumber.Size = new System.Drawing.Size(53, 31);
            this.lblProfileNumber.TabIndex = 14;
            this.lblProfileNumber.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // ofdBrowseProfile
            // 
            this.ofdBrowseProfile.FileName = "openFileDialog1";
            // 
            // ucBrowseFile
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.White;
            this.Controls.Add(this.tblTimer);
            this.Name = "ucBrowseFile";
            this.Size = new System.Drawing.Size(602, 33);
            this.tblTimer.ResumeLayout(false);
            this.tblTimer.PerformLayout();
            this.ResumeLayout(false);

        }

        #endregion

        private System.Windows.Forms.TableLayoutPanel tblTimer;
        private System.Windows.Forms.Button btnBrowse;
        private System.Windows.Forms.Button btnClear;
        private System.Windows.Forms.TextBox txtFileName;
        private System.Windows.Forms.Label lblProfileNumber;
        private System.Windows.Forms.OpenFileDialog ofdBrowseProfile;
    }
}
