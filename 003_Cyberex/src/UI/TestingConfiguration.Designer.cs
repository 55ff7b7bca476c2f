namespace Cyberex.UI
{
    partial class TestingConfiguration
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
        /// Required method for Designer support.
        /// </summary>
        private void InitializeComponent()
        {
            this.tcTestingConfiguration = new System.Windows.Forms.TabControl();
            this.tpTestingConfiguration = new System.Windows.Forms.TabPage();
            this.tblTestingConfiguration = new System.Windows.Forms.TableLayoutPanel();
            this.txtLTUniqueId = new System.Windows.Forms.TextBox();
            this.txtServerPort = new System.Windows.Forms.TextBox();
            this.lblTestingConfiguration = new System.Windows.Forms.Label();
            this.lblServerIP = new System.Windows.Forms.Label();
            this.lblLTUniqueId = new System.Windows.Forms.Label();
            this.lblServerPort = new System.Windows.Forms.Label();
            this.txtServerIP = new System.Windows.Forms.TextBox();
            this.tcTestingConfiguration.SuspendLayout();
            this.tpTestingConfiguration.SuspendLayout();
            this.tblTestingConfiguration.SuspendLayout();
            this.SuspendLayout();
            // 
            // tcTestingConfiguration
            // 
            this.tcTestingConfiguration.Controls.Add(this.tpTestingConfiguration);
            this.tcTestingConfiguration.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tcTestingConfiguration.Font = new System.Drawing.Font("Arial", 12F);
            this.tcTestingConfiguration.Location = new System.Drawing.Point(0, 0);
            this.tcTestingConfiguration.Name = "tcTestingConfiguration";
            this.tcTestingConfiguration.SelectedIndex = 0;
            this.tcTestingConfiguration.Size = new System.Drawing.Size(745, 600);
            this.tcTestingConfiguration.TabIndex = 5;
            // 
            // tpTestingConfiguration
            // 
            this.tpTestingConfiguration.Controls.Add(this.tblTestingConfiguration);
            this.tpTestingConfiguration.Location = new System.Drawing.Point(4, 27);
            this.tpTestingConfiguration.Name = "tpTestingConfiguration";
            this.tpTestingConfiguration.Padding = new System.Windows.Forms.Padding(3);
            this.tpTestingConfiguration.Size = new System.Drawing.Size(737, 569);
            this.tpTestingConfiguration.TabIndex = 0;
            this.tpTestingConfiguration.Text = "Testing Configuration";
            this.tpTestingConfiguration.UseVisualStyleBackColor = true;
            // 
            // tblTestingConfiguration
            // 
            this.tblTestingConfiguration.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single;
            this.tblTestingConfiguration.ColumnCount = 2;
            this.tblTestingConfiguration.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 70F));
            this.tblTestingConfiguration.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30F));
            this.tblTestingConfiguration.Controls.Add(this.txtLTUniqueId, 1, 3);
            this.tblTestingConfiguration.Controls.Add(this.txtServerPort, 1, 2);
            this.tblTestingConfiguration.Controls.Add(this.lblTestingConfiguration, 0, 0);
            this.tblTestingConfiguration.Controls.Add(this.lblServerIP, 0, 1);
            this.tblTestingConfiguration.Controls.Add(this.lblLTUniqueId, 0, 3);
            this.tblTestingConfiguration.Controls.Add(this.lblServerPort, 0, 2);
            this.tblTestingConfiguration.Controls.Add(this.txtServerIP, 1, 1);
            this.tblTestingConfiguration.Location = new System.Drawing.Point(55, 40);
            this.tblTestingConfiguration.Name = "tblTestingConfiguration";
            this.tblTestingConfiguration.RowCount = 3;
            this.tblTestingConfiguration.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25F));
            this.tblTestingConfiguration.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25F));
            this.tblTestingConfiguration.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25F));
            this.tblTestingConfiguration.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25F));
            this.tblTestingConfiguration.Size = new System.Drawing.Size(602, 130);
            this.tblTestingConfiguration.TabIndex = 5;
            // 
            // txtLTUniqueId
            // 
            this.txtLTUniqueId.Dock = System.Windows.Forms.DockStyle.Fill;
            this.txtLTUniqueId.Location = new System.Drawing.Point(424, 100);
            this.txtLTUniqueId.Name = "txtLTUniqueId";
            this.txtLTUniqueId.Size = new System.Drawing.Size(174, 26);
            this.txtLTUniqueId.TabIndex = 9;
            // 
            // txtServerPort
            // 
            this.txtServerPort.Dock = System.Windows.Forms.DockStyle.Fill;
            this.txtServerPort.Location = new System.Drawing.Point(424, 68);
            this.txtServerPort.Name = "txtServerPort";
            this.txtServerPort.Size = new System.Drawing.Size(174, 26);
            this.txtServerPort.TabIndex = 8;
            // 
            // lblTestingConfiguration
            // 
            this.lblTestingConfiguration.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom)
            | System.Windows.Forms.AnchorStyles.Left)
            | System.Windows.Forms.AnchorStyles.Right)));
            this.lblTestingConfiguration.BackColor = System.Drawing.Color.SlateGray;
            this.tblTestingConfiguration.SetColumnSpan(this.lblTestingConfiguration, 2);
            this.lblTestingConfiguration.Font = new System.Drawing.Font("Arial", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblTestingConfiguration.ForeColor = System.Drawing.Color.White;
            this.lblTestingConfiguration.Location = new System.Drawing.Point(1, 1);
            this.lblTestingConfiguration.Margin = new System.Windows.Forms.Padding(0);
            this.lblTestingConfiguration.Name = "lblTestingConfiguration";
            this.lblTestingConfiguration.Size = new System.Drawing.Size(600, 31);
            this.lblTestingConfiguration.TabIndex = 4;
            this.lblTestingConfiguration.Text = "Testing Configuration";
            this.lblTestingConfiguration.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // lblServerIP
            // 
            this.lblServerIP.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom)
            | System.Windows.Forms.AnchorStyles.Left)));
            this.lblServerIP.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblServerIP.Location = new System.Drawing.Point(4, 33);
            this.lblServerIP.Name = "lblServerIP";
            this.lblServerIP.Size = new System.Drawing.Size(188, 31);
            this.lblServerIP.TabIndex = 0;
            this.lblServerIP.Text = "Server IP";
            this.lblServerIP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // lblLTUniqueId
            // 
            this.lblLTUniqueId.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom)
            | System.Windows.Forms.AnchorStyles.Left)));
            this.lblLTUniqueId.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblLTUniqueId.Location = new System.Drawing.Point(4, 97);
            this.lblLTUniqueId.Name = "lblLTUniqueId";
            this.lblLTUniqueId.Size = new System.Drawing.Size(188, 32);
            this.lblLTUniqueId.TabIndex = 6;
            this.lblLTUniqueId.Text = "LT Unique Id";
            this.lblLTUniqueId.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // lblServerPort
            // 
            this.lblServerPort.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom)
            | System.Windows.Forms.AnchorStyles.Left)));
            this.lblServerPort.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblServerPort.Location = new System.Drawing.Point(4, 65);
            this.lblServerPort.Name = "lblServerPort";
            this.lblServerPort.Size = new System.Drawing.Size(188, 31);
            this.lblServerPort.TabIndex = 1;
            this.lblServerPort.Text = "Server Port";
            this.lblServerPort.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // txtServerIP
            // 
            this.txtServerIP.Dock = System.Windows.Forms.DockStyle.Fill;
            this.txtServerIP.Location = new System.Drawing.Point(424, 36);
            this.txtServerIP.Name = "txtServerIP";
            this.txtServerIP.Size = new System.Drawing.Size(174, 26);
            this.txtServerIP.TabIndex = 7;
            // 
            // TestingConfiguration
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.White;
            this.ClientSize = new System.Drawing.Size(745, 600);
            this.ControlBox = false;
            this.Controls.Add(this.tcTestingConfiguration);
            this.ForeColor = System.Drawing.SystemColors.ControlText;
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None;
            this.Name = "TestingConfiguration";
            this.tcTestingConfiguration.Leave += new System.EventHandler(this.TempFormForTesting_Leave);
            this.tcTestingConfiguration.ResumeLayout(false);
            this.tpTestingConfiguration.ResumeLayout(false);
            this.tblTestingConfiguration.ResumeLayout(false);
            this.tblTestingConfiguration.PerformLayout();
            this.ResumeLayout(false);

        }

        #endregion

        private System.Windows.Forms.TabControl tcTestingConfiguration;
        private System.Windows.Forms.TabPage tpTestingConfiguration;
        private System.Windows.Forms.TableLayoutPanel tblTestingConfiguration;
        private System.Windows.Forms.Label lblTestingConfiguration;
        private System.Windows.Forms.Label lblServerIP;
        private System.Windows.Forms.Label lblLTUniqueId;
        private System.Windows.Forms.Label lblServerPort;
        private System.Windows.Forms.TextBox txtLTUniqueId;
        private System.Windows.Forms.TextBox txtServerPort;
        private System.Windows.Forms.TextBox txtServerIP;
    }
}
