namespace ATS.UI
{
    partial class UpdateFactoryProfiles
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
            this.tcAnalogInputs = new System.Windows.Forms.TabControl();
            this.tpAnalogInputs = new System.Windows.Forms.TabPage();
            this.pnlUpdateProfile = new System.Windows.Forms.Panel();
            this.tableLayoutPanel1 = new System.Windows.Forms.TableLayoutPanel();
            this.lblFactoryProfiles = new System.Windows.Forms.Label();
            this.ucBrowseFile1 = new ATS.UI.UserControls.ucBrowseFile();
            this.ucBrowseFile2 = new ATS.UI.UserControls.ucBrowseFile();
            this.ucBrowseFile3 = new ATS.UI.UserControls.ucBrowseFile();
            this.ucBrowseFile4 = new ATS.UI.UserControls.ucBrowseFile();
            this.ucBrowseFile5 = new ATS.UI.UserControls.ucBrowseFile();
            this.ucBrowseFile6 = new ATS.UI.UserControls.ucBrowseFile();
            this.ucBrowseFile7 = new ATS.UI.UserControls.ucBrowseFile();
            this.ucBrowseFile8 = new ATS.UI.UserControls.ucBrowseFile();
            this.ucBrowseFile9 = new ATS.UI.UserControls.ucBrowseFile();
            this.ucBrowseFile10 = new ATS.UI.UserControls.ucBrowseFile();
            this.btnUpdateFactoryProfile = new System.Windows.Forms.Button();
            this.button1 = new System.Windows.Forms.Button();
            this.tcAnalogInputs.SuspendLayout();
            this.tpAnalogInputs.SuspendLayout();
            this.pnlUpdateProfile.SuspendLayout();
            this.tableLayoutPanel1.SuspendLayout();
            this.SuspendLayout();
            // 
            // tcAnalogInputs
            // 
            this.tcAnalogInputs.Controls.Add(this.tpAnalogInputs);
            this.tcAnalogInputs.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tcAnalogInputs.Font = new System.Drawing.Font("Arial", 12F);
            this.tcAnalogInputs.Location = new System.Drawing.Point(0, 0);
            this.tcAnalogInputs.Name = "tcAnalogInputs";
            this.tcAnalogInputs.SelectedIndex = 0;
            this.tcAnalogInputs.Size = new System.Drawing.Size(745, 600);
            this.tcAnalogInputs.TabIndex = 4;
            // 
            // tpAnalogInputs
            // 
            this.tpAnalogInputs.AutoScroll = true;
            this.tpAnalogInputs.Controls.Add(this.pnlUpdateProfile);
            this.tpAnalogInputs.Location = new System.Drawing.Point(4, 27);
            this.tpAnalogInputs.Name = "tpAnalogInputs";
            this.tpAnalogInputs.Padding = new System.Windows.Forms.Padding(3);
            this.tpAnalogInputs.Size = new System.Drawing.Size(737, 569);
            this.tpAnalogInputs.TabIndex = 0;
            this.tpAnalogInputs.Text = "Update Factory Profiles";
            this.tpAnalogInputs.UseVisualStyleBackColor = true;
            // 
            // pnlUpdateProfile
            // 
            this.pnlUpdateProfile.Controls.Add(this.tableLayoutPanel1);
            this.pnlUpdateProfile.Controls.Add(this.button1);
            this.pnlUpdateProfile.Location = new System.Drawing.Point(55, 40);
            this.pnlUpdateProfile.Name = "pnlUpdateProfile";
            this.pnlUpdateProfile.Size = new System.Drawing.Size(603, 500);
            this.pnlUpdateProfile.TabIndex = 7;
            // 
            // tableLayoutPanel1
            // 
            this.tableLayoutPanel1.ColumnCount = 1;
            this.tableLayoutPanel1.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100F));
            this.tableLayoutPanel1.Controls.Add(this.lblFactoryProfiles, 0, 0);
            this.tableLayoutPanel1.Controls.Add(this.ucBrowseFile1, 0, 1);
            this.tableLayoutPanel1.Controls.Add(this.ucBrowseFile2, 0, 2);
            this.tableLayoutPanel1.Controls.Add(this.ucBrowseFile3, 0, 3);
            this.tableLayoutPanel1.Controls.Add(this.ucBrowseFile4, 0, 4);
            this.tableLayoutPanel1.Controls.Add(this.ucBrowseFile5, 0, 5);
            this.tableLayoutPanel1.Controls.Add(this.ucBrowseFile6, 0, 6);
            this.tableLayoutPanel1.Controls.Add(this.ucBrowseFile7, 0, 7);
            this.tableLayoutPanel1.Controls.Add(this.ucBrowseFile8, 0, 8);
            this.tableLayoutPanel1.Controls.Add(this.ucBrowseFile9, 0, 9);
            this.tableLayoutPanel1.Controls.Add(this.ucBrowseFile10, 0, 10);
            this.tableLayoutPanel1.Controls.Add(this.btnUpdateFactoryProfile, 0, 11);
            this.tableLayoutPanel1.Location = new System.Drawing.Point(0, 0);
            this.tableLayoutPanel1.Name = "tableLayoutPanel1";
            this.tableLayoutPanel1.RowCount = 12;
            this.tableLayoutPanel1.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5F));
            this.tableLayoutPanel1.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.5F));
            this.tableLayoutPanel1.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.5F));
            this.tableLayoutPanel1.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.5F));
            this.tableLayoutPanel1.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.5F));
            this.tableLayoutPanel1.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.5F));
            this.tableLayoutPanel1.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.5F));
            this.tableLayoutPanel1.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.5F));
            this.tableLayoutPanel1.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.5F));
            this.tableLayoutPanel1.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.5F));
            this.tableLayoutPanel1.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.5F));
            this.tableLayoutPanel1.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10F));
            this.tableLayoutPanel1.Size = new System.Drawing.Size(603, 500);
            this.tableLayoutPanel1.TabIndex = 19;
            // 
            // lblFactoryProfiles
            // 
            this.lblFactoryProfiles.BackColor = System.Drawing.Color.SlateGray;
            this.lblFactoryProfiles.Dock = System.Windows.Forms.DockStyle.Top;
            this.lblFactoryProfiles.Font = new System.Drawing.Font("Arial", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblFactoryProfiles.ForeColor = System.Drawing.Color.White;
            this.lblFactoryProfiles.Location = new System.Drawing.Point(0, 0);
            this.lblFactoryProfiles.Margin = new System.Windows.Forms.Padding(0);
            this.lblFactoryProfiles.Name = "lblFactoryProfiles";
            this.lblFactoryProfiles.Size = new System.Drawing.Size(603, 25);
            this.lblFactoryProfiles.TabIndex = 8;
            this.lblFactoryProfiles.Text = "Factory Profiles";
            this.lblFactoryProfiles.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // ucBrowseFile1
            // 
            this.ucBrowseFile1.BackColor = System.Drawing.Color.White;
            this.ucBrowseFile1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.ucBrowseFile1.Location = new System.Drawing.Point(4, 29);
            this.ucBrowseFile1.Margin = new System.Windows.Forms.Padding(4, 4, 4, 4);
            this.ucBrowseFile1.Name = "ucBrowseFile1";
            this.ucBrowseFile1.ProfileFileName = "";
            this.ucBrowseFile1.ProfileNumber = "";
            this.ucBrowseFile1.Size = new System.Drawing.Size(595, 34);
            this.ucBrowseFile1.TabIndex = 9;
            // 
            // ucBrowseFile2
            // 
            this.ucBrowseFile2.BackColor = System.Drawing.Color.White;
            this.ucBrowseFile2.Dock = System.Windows.Forms.DockStyle.Fill;
            this.ucBrowseFile2.Location = new System.Drawing.Point(4, 71);
            this.ucBrowseFile2.Margin = new System.Windows.Forms.Padding(4, 4, 4, 4);
            this.ucBrowseFile2.Name = "ucBrowseFile2";
            this.ucBrowseFile2.ProfileFileName = "";
            this.ucBrowseFile2.ProfileNumber = "";
            this.ucBrowseFile2.Size = new System.Drawing.Size(595, 34);
            this.ucBrowseFile2.TabIndex = 10;
            // 
            // ucBrowseFile3
            // 
            this.ucBrowseFile3.BackColor = System.Drawing.Color.White;
            this.ucBrowseFile3.Dock = System.Windows.Forms.DockStyle.Fill;
            this.ucBrowseFile3.Location = new System.Drawing.Point(4, 113);
            this.ucBrowseFile3.Margin = new System.Windows.Forms.Padding(4, 4, 4, 4);
            this.ucBrowseFile3.Name = "ucBrowseFile3";
            this.ucBrowseFile3.ProfileFileName = "";
            this.ucBrowseFile3.ProfileNumber = "";
            this.ucBrowseFile3.Size = new System.Drawing.Size(595, 34);
            this.ucBrowseFile3.TabIndex = 11;
            // 
            // ucBrowseFile4
            // 
            this.ucBrowseFile4.BackColor = System.Drawing.Color.White;
            this.ucBrowseFile4.Dock = System.Windows.Forms.DockStyle.Fill;
            this.ucBrowseFile4.Location = new System.Drawing.Point(4, 155);
            this.ucBrowseFile4.Margin = new System.Windows.Forms.Padding(4, 4, 4, 4);
            this.ucBrowseFile4.Name = "ucBrowseFile4";
            this.ucBrowseFile4.ProfileFileName = "";
            this.ucBrowseFile4.ProfileNumber = "";
            this.ucBrowseFile4.Size = new System.Drawing.Size(595, 34);
            this.ucBrowseFile4.TabIndex = 12;
            // 
            // ucBrowseFile5
            // 
            this.ucBrowseFile5.BackColor = System.Drawing.Color.White;
            this.ucBrowseFile5.Dock = System.Windows.Forms.DockStyle.Fill;
            this.ucBrowseFile5.Location = new System.Drawing.Point(4, 197);
            this.ucBrowseFile5.Margin = new System.Windows.Forms.Padding(4, 4, 4, 4);
            this.ucBrowseFile5.Name = "ucBrowseFile5";
            this.ucBrowseFile5.ProfileFileName = "";
            this.ucBrowseFile5.ProfileNumber = "";
            this.ucBrowseFile5.Size = new System.Drawing.Size(595, 34);
            this.ucBrowseFile5.TabIndex = 13;
            // 
            // ucBrowseFile6
            // 
            this.ucBrowseFile6.BackColor = System.Drawing.Color.White;
            this.ucBrowseFile6.Dock = System.Windows.Forms.DockStyle.Fill;
            this.ucBrowseFile6.Location = new System.Drawing.Point(4, 239);
            this.ucBrowseFile6.Margin = new System.Windows.Forms.Padding(4, 4, 4, 4);
            this.ucBrowseFile6.Name = "ucBrowseFile6";
            this.ucBrowseFile6.ProfileFileName = "";
            this.ucBrowseFile6.ProfileNumber = "";
            this.ucBrowseFile6.Size = new System.Drawing.Size(595, 34);
            this.ucBrowseFile6.TabIndex = 14;
            // 
            // ucBrowseFile7
            // 
            this.ucBrowseFile7.BackColor = System.Drawing.Color.White;
            this.ucBrowseFile7.Dock = System.Windows.Forms.DockStyle.Fill;
            this.ucBrowseFile7.Location = new System.Drawing.Point(4, 281);
            this.ucBrowseFile7.Margin = new System.Windows.Forms.Padding(4, 4, 4, 4);
            this.ucBrowseFile7.Name = "ucBrowseFile7";
            this.ucBrowseFile7.ProfileFileName = "";
            this.ucBrowseFile7.ProfileNumber = "";
            this.ucBrowseFile7.Size = new System.Drawing.Size(595, 34);
            this.ucBrowseFile7.TabIndex = 15;
            // 
            // ucBrowseFile8
            // 
            this.ucBrowseFile8.BackColor = System.Drawing.Color.White;
            this.ucBrowseFile8.Dock = System.Windows.Forms.DockStyle.Fill;
            this.ucBrowseFile8.Location = new System.Drawing.Point(4, 323);
            this.ucBrowseFile8.Margin = new System.Windows.Forms.Padding(4, 4, 4, 4);
            this.ucBrowseFile8.Name = "ucBrowseFile8";
            this.ucBrowseFile8.ProfileFileName = "";
            this.ucBrowseFile8.ProfileNumber = "";
            this.ucBrowseFile8.Size = new System.Drawing.Size(595, 34);
            this.ucBrowseFile8.TabIndex = 16;
            // 
            // ucBrowseFile9
            // 
            this.ucBrowseFile9.BackColor = System.Drawing.Color.White;
            this.ucBrowseFile9.Dock = System.Windows.Forms.DockStyle.Fill;
            this.ucBrowseFile9.Location = new System.Drawing.Point(4, 365);
            this.ucBrowseFile9.Margin = new System.Windows.Forms.Padding(4, 4, 4, 4);
            this.ucBrowseFile9.Name = "ucBrowseFile9";
            this.ucBrowseFile9.ProfileFileName = "";
            this.ucBrowseFile9.ProfileNumber = "";
            this.ucBrowseFile9.Size = new System.Drawing.Size(595, 34);
            this.ucBrowseFile9.TabIndex = 17;
            // 
            // ucBrowseFile10
            // 
            this.ucBrowseFile10.BackColor = System.Drawing.Color.White;
            this.ucBrowseFile10.Dock = System.Windows.Forms.DockStyle.Fill;
            this.ucBrowseFile10.Location = new System.Drawing.Point(4, 407);
            this.ucBrowseFile10.Margin = new System.Windows.Forms.Padding(4, 4, 4, 4);
            this.ucBrowseFile10.Name = "ucBrowseFile10";
            this.ucBrowseFile10.ProfileFileName = "";
            this.ucBrowseFile10.ProfileNumber = "";
            this.ucBrowseFile10.Size = new System.Drawing.Size(595, 34);
            this.ucBrowseFile10.TabIndex = 18;
            // 
            // btnUpdateFactoryProfile
            // 
            this.btnUpdateFactoryProfile.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Right)));
            this.btnUpdateFactoryProfile.Font = new System.Drawing.Font("Arial", 9.75F);
            this.btnUpdateFactoryProfile.Location = new System.Drawing.Point(422, 462);
            this.btnUpdateFactoryProfile.Name = "btnUpdateFactoryProfile";
            this.btnUpdateFactoryProfile.Size = new System.Drawing.Size(178, 35);
            this.btnUpdateFactoryProfile.TabIndex = 19;
            this.btnUpdateFactoryProfile.Text = "Update Factory Profile";
            this.btnUpdateFactoryProfile.UseVisualStyleBackColor = true;
            this.btnUpdateFactoryProfile.Click += new System.EventHandler(this.btnUpdateFactoryProfile_Click);
            // 
            // button1
            // 
            this.button1.Font = new System.Drawing.Font("Arial", 9.75F);
            this.button1.Location = new System.Drawing.Point(525, 358);
            this.button1.Name = "button1";
            this.button1.Size = new System.Drawing.Size(75, 23);
            this.button1.TabIndex = 18;
            this.button1.Text = "button1";
            this.button1.UseVisualStyleBackColor = true;
            // 
            // UpdateFactoryProfiles
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.White;
            this.ClientSize = new System.Drawing.Size(745, 600);
            this.Controls.Add(this.tcAnalogInputs);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None;
            this.Name = "UpdateFactoryProfiles";
            this.Text = "Modbus";
            this.tcAnalogInputs.ResumeLayout(false);
            this.tpAnalogInputs.ResumeLayout(false);
            this.pnlUpdateProfile.ResumeLayout(false);
            this.tableLayoutPanel1.ResumeLayout(false);
            this.ResumeLayout(false);

        }

        #endregion

        private System.Windows.Forms.TabControl tcAnalogInputs;
        private System.Windows.Forms.TabPage tpAnalogInputs;
        private System.Windows.Forms.Panel pnlUpdateProfile;
        private System.Windows.Forms.Button button1;
        private System.Windows.Forms.TableLayoutPanel tableLayoutPanel1;
        private System.Windows.Forms.Label lblFactoryProfiles;
        private UI.UserControls.ucBrowseFile ucBrowseFile1;
        private UI.UserControls.ucBrowseFile ucBrowseFile2;
        private UI.UserControls.ucBrowseFile ucBrowseFile3;
        private UI.UserControls.ucBrowseFile ucBrowseFile4;
        private UI.UserControls.ucBrowseFile ucBrowseFile5;
        private UI.UserControls.ucBrowseFile ucBrowseFile6;
        private UI.UserControls.ucBrowseFile ucBrowseFile7;
        private UI.UserControls.ucBrowseFile ucBrowseFile8;
        private UI.UserControls.ucBrowseFile ucBrowseFile9;
        private UI.UserControls.ucBrowseFile ucBrowseFile10;
        private System.Windows.Forms.Button btnUpdateFactoryProfile;
    }
}
