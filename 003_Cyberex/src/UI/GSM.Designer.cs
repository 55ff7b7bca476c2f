#pragma warning disable 1591

namespace Cyberex.UI
{
    partial class GSM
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
            this.tcGSM = new System.Windows.Forms.TabControl();
            this.tpGSM = new System.Windows.Forms.TabPage();
            this.tblGSM = new System.Windows.Forms.TableLayoutPanel();
            this.txtModemLocationLongitude = new System.Windows.Forms.TextBox();
            this.txtModemLocationLatitude = new System.Windows.Forms.TextBox();
            this.txtServiceProvider = new System.Windows.Forms.TextBox();
            this.txtIMEINumber = new System.Windows.Forms.TextBox();
            this.txtSIMPIN = new System.Windows.Forms.TextBox();
            this.txtMessageCentreNumber = new System.Windows.Forms.TextBox();
            this.chkEnableSMSAlarm = new System.Windows.Forms.CheckBox();
            this.chkEnableGSMCommunication = new System.Windows.Forms.CheckBox();
            this.cmbAccessLevel = new System.Windows.Forms.ComboBox();
            this.lblEnableSMSAlarm = new System.Windows.Forms.Label();
            this.lblGSM = new System.Windows.Forms.Label();
            this.lblEnableGSMCommunication = new System.Windows.Forms.Label();
            this.lblAccessLevel = new System.Windows.Forms.Label();
            this.lblMobileNumber = new System.Windows.Forms.Label();
            this.lblModemLocationLongitude = new System.Windows.Forms.Label();
            this.lblModemLocationLatitude = new System.Windows.Forms.Label();
            this.lblSIMPIN = new System.Windows.Forms.Label();
            this.lblMessageCentreNumber = new System.Windows.Forms.Label();
            this.lblIMEINumber = new System.Windows.Forms.Label();
            this.lblServiceProvider = new System.Windows.Forms.Label();
            this.txtMobileNumber = new System.Windows.Forms.TextBox();
            this.tcGSM.SuspendLayout();
            this.tpGSM.SuspendLayout();
            this.tblGSM.SuspendLayout();
            this.SuspendLayout();
            // 
            // tcGSM
            // 
            this.tcGSM.Controls.Add(this.tpGSM);
            this.tcGSM.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tcGSM.Font = new System.Drawing.Font("Arial", 12F);
            this.tcGSM.Location = new System.Drawing.Point(0, 0);
            this.tcGSM.Name = "tcGSM";
            this.tcGSM.SelectedIndex = 0;
            this.tcGSM.Size = new System.Drawing.Size(745, 600);
            this.tcGSM.TabIndex = 5;
            // 
            // tpGSM
            // 
            this.tpGSM.Controls.Add(this.tblGSM);
            this.tpGSM.Location = new System.Drawing.Point(4, 27);
            this.tpGSM.Name = "tpGSM";
            this.tpGSM.Padding = new System.Windows.Forms.Padding(3);
            this.tpGSM.Size = new System.Drawing.Size(737, 569);
            this.tpGSM.TabIndex = 0;
            this.tpGSM.Text = "GSM";
            this.tpGSM.UseVisualStyleBackColor = true;
            // 
            // tblGSM
            // 
            this.tblGSM.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single;
            this.tblGSM.ColumnCount = 2;
            this.tblGSM.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 70F));
            this.tblGSM.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30F));
            this.tblGSM.Controls.Add(this.txtModemLocationLongitude, 1, 10);
            this.tblGSM.Controls.Add(this.txtModemLocationLatitude, 1, 9);
            this.tblGSM.Controls.Add(this.txtServiceProvider, 1, 8);
            this.tblGSM.Controls.Add(this.txtIMEINumber, 1, 7);
            this.tblGSM.Controls.Add(this.txtSIMPIN, 1, 6);
            this.tblGSM.Controls.Add(this.txtMessageCentreNumber, 1, 5);
            this.tblGSM.Controls.Add(this.chkEnableSMSAlarm, 1, 4);
            this.tblGSM.Controls.Add(this.chkEnableGSMCommunication, 1, 1);
            this.tblGSM.Controls.Add(this.cmbAccessLevel, 1, 3);
            this.tblGSM.Controls.Add(this.lblEnableSMSAlarm, 0, 4);
            this.tblGSM.Controls.Add(this.lblGSM, 0, 0);
            this.tblGSM.Controls.Add(this.lblEnableGSMCommunication, 0, 1);
            this.tblGSM.Controls.Add(this.lblAccessLevel, 0, 3);
            this.tblGSM.Controls.Add(this.lblMobileNumber, 0, 2);
            this.tblGSM.Controls.Add(this.lblModemLocationLongitude, 0, 10);
            this.tblGSM.Controls.Add(this.lblModemLocationLatitude, 0, 9);
            this.tblGSM.Controls.Add(this.lblSIMPIN, 0, 6);
            this.tblGSM.Controls.Add(this.lblMessageCentreNumber, 0, 5);
            this.tblGSM.Controls.Add(this.lblIMEINumber, 0, 7);
            this.tblGSM.Controls.Add(this.lblServiceProvider, 0, 8);
            this.tblGSM.Controls.Add(this.txtMobileNumber, 1, 2);
            this.tblGSM.Location = new System.Drawing.Point(55, 40);
            this.tblGSM.Name = "tblGSM";
            this.tblGSM.RowCount = 11;
            this.tblGSM.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.034783F));
            this.tblGSM.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.112012F));
            this.tblGSM.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.034783F));
            this.tblGSM.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.034783F));
            this.tblGSM.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.112012F));
            this.tblGSM.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.112012F));
            this.tblGSM.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.112012F));
            this.tblGSM.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.112012F));
            this.tblGSM.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.112012F));
            this.tblGSM.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.111561F));
            this.tblGSM.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.112012F));
            this.tblGSM.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20F));
            this.tblGSM.Size = new System.Drawing.Size(602, 345);
            this.tblGSM.TabIndex = 5;
            // 
            // txtModemLocationLongitude
            // 
            this.txtModemLocationLongitude.Font = new System.Drawing.Font("Arial", 9.75F);
            this.txtModemLocationLongitude.Location = new System.Drawing.Point(424, 314);
            this.txtModemLocationLongitude.Name = "txtModemLocationLongitude";
            this.txtModemLocationLongitude.Size = new System.Drawing.Size(174, 22);
            this.txtModemLocationLongitude.TabIndex = 38;
            // 
            // txtModemLocationLatitude
            // 
            this.txtModemLocationLatitude.Font = new System.Drawing.Font("Arial", 9.75F);
            this.txtModemLocationLatitude.Location = new System.Drawing.Point(424, 283);
            this.txtModemLocationLatitude.Name = "txtModemLocationLatitude";
            this.txtModemLocationLatitude.Size = new System.Drawing.Size(174, 22);
            this.txtModemLocationLatitude.TabIndex = 37;
            // 
            // txtServiceProvider
            // 
            this.txtServiceProvider.Font = new System.Drawing.Font("Arial", 9.75F);
            this.txtServiceProvider.Location = new System.Drawing.Point(424, 252);
            this.txtServiceProvider.Name = "txtServiceProvider";
            this.txtServiceProvider.Size = new System.Drawing.Size(174, 22);
            this.txtServiceProvider.TabIndex = 36;
            // 
            // txtIMEINumber
            // 
            this.txtIMEINumber.Font = new System.Drawing.Font("Arial", 9.75F);
            this.txtIMEINumber.Location = new System.Drawing.Point(424, 221);
            this.txtIMEINumber.Name = "txtIMEINumber";
            this.txtIMEINumber.Size = new System.Drawing.Size(174, 22);
            this.txtIMEINumber.TabIndex = 35;
            // 
            // txtSIMPIN
            // 
            this.txtSIMPIN.Font = new System.Drawing.Font("Arial", 9.75F);
            this.txtSIMPIN.Location = new System.Drawing.Point(424, 190);
            this.txtSIMPIN.Name = "txtSIMPIN";
            this.txtSIMPIN.Size = new System.Drawing.Size(174, 22);
            this.txtSIMPIN.TabIndex = 34;
            // 
            // txtMessageCentreNumber
            // 
            this.txtMessageCentreNumber.Font = new System.Drawing.Font("Arial", 9.75F);
            this.txtMessageCentreNumber.Location = new System.Drawing.Point(424, 159);
            this.txtMessageCentreNumber.Name = "txtMessageCentreNumber";
            this.txtMessageCentreNumber.Size = new System.Drawing.Size(174, 22);
            this.txtMessageCentreNumber.TabIndex = 33;
            // 
            // chkEnableSMSAlarm
            // 
            this.chkEnableSMSAlarm.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom)));
            this.chkEnableSMSAlarm.AutoSize = true;
            this.chkEnableSMSAlarm.Location = new System.Drawing.Point(503, 128);
            this.chkEnableSMSAlarm.Name = "chkEnableSMSAlarm";
            this.chkEnableSMSAlarm.Size = new System.Drawing.Size(15, 24);
            this.chkEnableSMSAlarm.TabIndex = 32;
            this.chkEnableSMSAlarm.UseVisualStyleBackColor = true;
            // 
            // chkEnableGSMCommunication
            // 
            this.chkEnableGSMCommunication.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom)));
            this.chkEnableGSMCommunication.AutoSize = true;
            this.chkEnableGSMCommunication.Location = new System.Drawing.Point(503, 35);
            this.chkEnableGSMCommunication.Name = "chkEnableGSMCommunication";
            this.chkEnableGSMCommunication.Size = new System.Drawing.Size(15, 24);
            this.chkEnableGSMCommunication.TabIndex = 30;
            this.chkEnableGSMCommunication.UseVisualStyleBackColor = true;
            // 
            // cmbAccessLevel
            // 
            this.cmbAccessLevel.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom)));
            this.cmbAccessLevel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cmbAccessLevel.FlatStyle = System.Windows.Forms.FlatStyle.Popup;
            this.cmbAccessLevel.Font = new System.Drawing.Font("Arial", 9.75F);
            this.cmbAccessLevel.FormattingEnabled = true;
            this.cmbAccessLevel.Location = new System.Drawing.Point(424, 97);
            this.cmbAccessLevel.Name = "cmbAccessLevel";
            this.cmbAccessLevel.Size = new System.Drawing.Size(174, 24);
            this.cmbAccessLevel.TabIndex = 8;
            // 
            // lblEnableSMSAlarm
            // 
            this.lblEnableSMSAlarm.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left)));
            this.lblEnableSMSAlarm.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblEnableSMSAlarm.Location = new System.Drawing.Point(4, 125);
            this.lblEnableSMSAlarm.Name = "lblEnableSMSAlarm";
            this.lblEnableSMSAlarm.Size = new System.Drawing.Size(188, 30);
            this.lblEnableSMSAlarm.TabIndex = 5;
            this.lblEnableSMSAlarm.Text = "Enable SMS Alarm";
            this.lblEnableSMSAlarm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // lblGSM
            // 
            this.lblGSM.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.lblGSM.BackColor = System.Drawing.Color.SlateGray;
            this.tblGSM.SetColumnSpan(this.lblGSM, 2);
            this.lblGSM.Font = new System.Drawing.Font("Arial", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblGSM.ForeColor = System.Drawing.Color.White;
            this.lblGSM.Location = new System.Drawing.Point(1, 1);
            this.lblGSM.Margin = new System.Windows.Forms.Padding(0);
            this.lblGSM.Name = "lblGSM";
            this.lblGSM.Size = new System.Drawing.Size(600, 30);
            this.lblGSM.TabIndex = 4;
            this.lblGSM.Text = "GSM";
            this.lblGSM.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // lblEnableGSMCommunication
            // 
            this.lblEnableGSMCommunication.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left)));
            this.lblEnableGSMCommunication.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblEnableGSMCommunication.Location = new System.Drawing.Point(4, 32);
            this.lblEnableGSMCommunication.Name = "lblEnableGSMCommunication";
            this.lblEnableGSMCommunication.Size = new System.Drawing.Size(188, 30);
            this.lblEnableGSMCommunication.TabIndex = 0;
            this.lblEnableGSMCommunication.Text = "Enable GSM Communication";
            this.lblEnableGSMCommunication.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // lblAccessLevel
            // 
            this.lblAccessLevel.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left)));
            this.lblAccessLevel.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblAccessLevel.Location = new System.Drawing.Point(4, 94);
            this.lblAccessLevel.Name = "lblAccessLevel";
            this.lblAccessLevel.Size = new System.Drawing.Size(188, 30);
            this.lblAccessLevel.TabIndex = 6;
            this.lblAccessLevel.Text = "Access Level";
            this.lblAccessLevel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // lblMobileNumber
            // 
            this.lblMobileNumber.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left)));
            this.lblMobileNumber.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblMobileNumber.Location = new System.Drawing.Point(4, 63);
            this.lblMobileNumber.Name = "lblMobileNumber";
            this.lblMobileNumber.Size = new System.Drawing.Size(188, 30);
            this.lblMobileNumber.TabIndex = 1;
            this.lblMobileNumber.Text = "Mobile Number";
            this.lblMobileNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // lblModemLocationLongitude
            // 
            this.lblModemLocationLongitude.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left)));
            this.lblModemLocationLongitude.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblModemLocationLongitude.Location = new System.Drawing.Point(4, 311);
            this.lblModemLocationLongitude.Name = "lblModemLocationLongitude";
            this.lblModemLocationLongitude.Size = new System.Drawing.Size(188, 33);
            this.lblModemLocationLongitude.TabIndex = 14;
            this.lblModemLocationLongitude.Text = "Modem Location Longitude";
            this.lblModemLocationLongitude.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // lblModemLocationLatitude
            // 
            this.lblModemLocationLatitude.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left)));
            this.lblModemLocationLatitude.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblModemLocationLatitude.Location = new System.Drawing.Point(4, 280);
            this.lblModemLocationLatitude.Name = "lblModemLocationLatitude";
            this.lblModemLocationLatitude.Size = new System.Drawing.Size(188, 30);
            this.lblModemLocationLatitude.TabIndex = 15;
            this.lblModemLocationLatitude.Text = "Modem Location Latitude";
            this.lblModemLocationLatitude.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // lblSIMPIN
            // 
            this.lblSIMPIN.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left)));
            this.lblSIMPIN.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblSIMPIN.Location = new System.Drawing.Point(4, 187);
            this.lblSIMPIN.Name = "lblSIMPIN";
            this.lblSIMPIN.Size = new System.Drawing.Size(188, 30);
            this.lblSIMPIN.TabIndex = 18;
            this.lblSIMPIN.Text = "SIM PIN";
            this.lblSIMPIN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // lblMessageCentreNumber
            // 
            this.lblMessageCentreNumber.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left)));
            this.lblMessageCentreNumber.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblMessageCentreNumber.Location = new System.Drawing.Point(4, 156);
            this.lblMessageCentreNumber.Name = "lblMessageCentreNumber";
            this.lblMessageCentreNumber.Size = new System.Drawing.Size(188, 30);
            this.lblMessageCentreNumber.TabIndex = 19;
            this.lblMessageCentreNumber.Text = "Message Centre Number";
            this.lblMessageCentreNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // lblIMEINumber
            // 
            this.lblIMEINumber.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left)));
            this.lblIMEINumber.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblIMEINumber.Location = new System.Drawing.Point(4, 218);
            this.lblIMEINumber.Name = "lblIMEINumber";
            this.lblIMEINumber.Size = new System.Drawing.Size(188, 30);
            this.lblIMEINumber.TabIndex = 17;
            this.lblIMEINumber.Text = "IMEI Number";
            this.lblIMEINumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // lblServiceProvider
            // 
            this.lblServiceProvider.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left)));
            this.lblServiceProvider.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblServiceProvider.Location = new System.Drawing.Point(4, 249);
            this.lblServiceProvider.Name = "lblServiceProvider";
            this.lblServiceProvider.Size = new System.Drawing.Size(188, 30);
            this.lblServiceProvider.TabIndex = 16;
            this.lblServiceProvider.Text = "Service Provider";
            this.lblServiceProvider.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // txtMobileNumber
            // 
            this.txtMobileNumber.Font = new System.Drawing.Font("Arial", 9.75F);
            this.txtMobileNumber.Location = new System.Drawing.Point(424, 66);
            this.txtMobileNumber.Name = "txtMobileNumber";
            this.txtMobileNumber.Size = new System.Drawing.Size(174, 22);
            this.txtMobileNumber.TabIndex = 31;
            // 
            // GSM
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.White;
            this.ClientSize = new System.Drawing.Size(745, 600);
            this.Controls.Add(this.tcGSM);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None;
            this.Name = "GSM";
            this.Text = "GSM";
            this.tcGSM.Leave += new System.EventHandler(this.GSM_Leave);
            this.tcGSM.ResumeLayout(false);
            this.tpGSM.ResumeLayout(false);
            this.tblGSM.ResumeLayout(false);
            this.tblGSM.PerformLayout();
            this.ResumeLayout(false);
        }

        #endregion

        private System.Windows.Forms.TabControl tcGSM;
        private System.Windows.Forms.TabPage tpGSM;
        private System.Windows.Forms.TableLayoutPanel tblGSM;
        private System.Windows.Forms.ComboBox cmbAccessLevel;
        private System.Windows.Forms.Label lblEnableSMSAlarm;
        private System.Windows.Forms.Label lblGSM;
        private System.Windows.Forms.Label lblEnableGSMCommunication;
        private System.Windows.Forms.Label lblAccessLevel;
        private System.Windows.Forms.Label lblMobileNumber;
        private System.Windows.Forms.Label lblModemLocationLongitude;
        private System.Windows.Forms.Label lblModemLocationLatitude;
        private System.Windows.Forms.Label lblSIMPIN;
        private System.Windows.Forms.Label lblMessageCentreNumber;
        private System.Windows.Forms.Label lblIMEINumber;
        private System.Windows.Forms.Label lblServiceProvider;
        private System.Windows.Forms.CheckBox chkEnableGSMCommunication;
        private System.Windows.Forms.TextBox txtMobileNumber;
        private System.Windows.Forms.CheckBox chkEnableSMSAlarm;
        private System.Windows.Forms.TextBox txtMessageCentreNumber;
        private System.Windows.Forms.TextBox txtSIMPIN;
        private System.Windows.Forms.TextBox txtIMEINumber;
        private System.Windows.Forms.TextBox txtServiceProvider;
        private System.Windows.Forms.TextBox txtModemLocationLongitude;
        private System.Windows.Forms.TextBox txtModemLocationLatitude;
    }
}
#pragma warning restore 1591
