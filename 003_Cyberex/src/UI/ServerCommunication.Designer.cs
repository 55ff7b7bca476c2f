namespace Cyberex.UI
{
    partial class ServerCommunication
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
            this.tcServerCommunication = new System.Windows.Forms.TabControl();
            this.tpServerCommunication = new System.Windows.Forms.TabPage();
            this.tblServerCommunication = new System.Windows.Forms.TableLayoutPanel();
            this.lblServerCommunication = new System.Windows.Forms.Label();
            this.lblGPRSCommunication = new System.Windows.Forms.Label();
            this.lblAPN = new System.Windows.Forms.Label();
            this.txtAPN = new System.Windows.Forms.TextBox();
            this.lblConnectionMode = new System.Windows.Forms.Label();
            this.cmbConnectionMode = new System.Windows.Forms.ComboBox();
            this.lblConnectionFailureAction = new System.Windows.Forms.Label();
            this.cmbConnectionFailureAction = new System.Windows.Forms.ComboBox();
            this.cmbGPRSCommunication = new System.Windows.Forms.ComboBox();
            this.tcServerCommunication.SuspendLayout();
            this.tpServerCommunication.SuspendLayout();
            this.tblServerCommunication.SuspendLayout();
            this.SuspendLayout();
            // 
            // tcServerCommunication
            // 
            this.tcServerCommunication.Controls.Add(this.tpServerCommunication);
            this.tcServerCommunication.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tcServerCommunication.Font = new System.Drawing.Font("Arial", 12F);
            this.tcServerCommunication.Location = new System.Drawing.Point(0, 0);
            this.tcServerCommunication.Name = "tcServerCommunication";
            this.tcServerCommunication.SelectedIndex = 0;
            this.tcServerCommunication.Size = new System.Drawing.Size(745, 600);
            this.tcServerCommunication.TabIndex = 6;
            // 
            // tpServerCommunication
            // 
            this.tpServerCommunication.Controls.Add(this.tblServerCommunication);
            this.tpServerCommunication.Location = new System.Drawing.Point(4, 27);
            this.tpServerCommunication.Name = "tpServerCommunication";
            this.tpServerCommunication.Padding = new System.Windows.Forms.Padding(3);
            this.tpServerCommunication.Size = new System.Drawing.Size(737, 569);
            this.tpServerCommunication.TabIndex = 0;
            this.tpServerCommunication.Text = "Server Communication";
            this.tpServerCommunication.UseVisualStyleBackColor = true;
            this.tpServerCommunication.Leave += new System.EventHandler(this.tpServerCommunication_Leave);
            // 
            // tblServerCommunication
            // 
            this.tblServerCommunication.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single;
            this.tblServerCommunication.ColumnCount = 2;
            this.tblServerCommunication.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 70F));
            this.tblServerCommunication.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30F));
            this.tblServerCommunication.Controls.Add(this.lblServerCommunication, 0, 0);
            this.tblServerCommunication.Controls.Add(this.lblGPRSCommunication, 0, 1);
            this.tblServerCommunication.Controls.Add(this.lblAPN, 0, 2);
            this.tblServerCommunication.Controls.Add(this.txtAPN, 1, 2);
            this.tblServerCommunication.Controls.Add(this.lblConnectionMode, 0, 3);
            this.tblServerCommunication.Controls.Add(this.cmbConnectionMode, 1, 3);
            this.tblServerCommunication.Controls.Add(this.lblConnectionFailureAction, 0, 4);
            this.tblServerCommunication.Controls.Add(this.cmbConnectionFailureAction, 1, 4);
            this.tblServerCommunication.Controls.Add(this.cmbGPRSCommunication, 1, 1);
            this.tblServerCommunication.Location = new System.Drawing.Point(67, 62);
            this.tblServerCommunication.Name = "tblServerCommunication";
            this.tblServerCommunication.RowCount = 5;
            this.tblServerCommunication.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.034783F));
            this.tblServerCommunication.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.112012F));
            this.tblServerCommunication.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.034783F));
            this.tblServerCommunication.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.034783F));
            this.tblServerCommunication.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.112012F));
            this.tblServerCommunication.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.112012F));
            this.tblServerCommunication.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.112012F));
            this.tblServerCommunication.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.112012F));
            this.tblServerCommunication.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.112012F));
            this.tblServerCommunication.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.111561F));
            this.tblServerCommunication.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.112012F));
            this.tblServerCommunication.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20F));
            this.tblServerCommunication.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20F));
            this.tblServerCommunication.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20F));
            this.tblServerCommunication.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20F));
            this.tblServerCommunication.Size = new System.Drawing.Size(602, 170);
            this.tblServerCommunication.TabIndex = 6;
            // 
            // lblServerCommunication
            // 
            this.lblServerCommunication.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom)
            | System.Windows.Forms.AnchorStyles.Left)
            | System.Windows.Forms.AnchorStyles.Right)));
            this.lblServerCommunication.BackColor = System.Drawing.Color.SlateGray;
            this.tblServerCommunication.SetColumnSpan(this.lblServerCommunication, 2);
            this.lblServerCommunication.Font = new System.Drawing.Font("Arial", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblServerCommunication.ForeColor = System.Drawing.Color.White;
            this.lblServerCommunication.Location = new System.Drawing.Point(1, 1);
            this.lblServerCommunication.Margin = new System.Windows.Forms.Padding(0);
            this.lblServerCommunication.Name = "lblServerCommunication";
            this.lblServerCommunication.Size = new System.Drawing.Size(600, 32);
            this.lblServerCommunication.TabIndex = 4;
            this.lblServerCommunication.Text = "GPRS";
            this.lblServerCommunication.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // lblGPRSCommunication
            // 
            this.lblGPRSCommunication.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom)
            | System.Windows.Forms.AnchorStyles.Left)));
            this.lblGPRSCommunication.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblGPRSCommunication.Location = new System.Drawing.Point(4, 34);
            this.lblGPRSCommunication.Name = "lblGPRSCommunication";
            this.lblGPRSCommunication.Size = new System.Drawing.Size(188, 32);
            this.lblGPRSCommunication.TabIndex = 0;
            this.lblGPRSCommunication.Text = "GPRS Communication";
            this.lblGPRSCommunication.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.lblGPRSCommunication.Click += new System.EventHandler(this.lblEnableGPRSCommunication_Click);
            // 
            // lblAPN
            // 
            this.lblAPN.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom)
            | System.Windows.Forms.AnchorStyles.Left)));
            this.lblAPN.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblAPN.Location = new System.Drawing.Point(4, 67);
            this.lblAPN.Name = "lblAPN";
            this.lblAPN.Size = new System.Drawing.Size(188, 32);
            this.lblAPN.TabIndex = 1;
            this.lblAPN.Text = "APN";
            this.lblAPN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.lblAPN.Click += new System.EventHandler(this.lblAPN_Click);
            // 
            // txtAPN
            // 
            this.txtAPN.Dock = System.Windows.Forms.DockStyle.Fill;
            this.txtAPN.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.txtAPN.Location = new System.Drawing.Point(424, 70);
            this.txtAPN.Name = "txtAPN";
            this.txtAPN.Size = new System.Drawing.Size(174, 22);
            this.txtAPN.TabIndex = 31;
            this.txtAPN.Leave += new System.EventHandler(this.txtAPN_Leave);
            // 
            // lblConnectionMode
            // 
            this.lblConnectionMode.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom)
            | System.Windows.Forms.AnchorStyles.Left)));
            this.lblConnectionMode.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblConnectionMode.Location = new System.Drawing.Point(4, 100);
            this.lblConnectionMode.Name = "lblConnectionMode";
            this.lblConnectionMode.Size = new System.Drawing.Size(188, 32);
            this.lblConnectionMode.TabIndex = 39;
            this.lblConnectionMode.Text = "Connection Mode";
            this.lblConnectionMode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.lblConnectionMode.Click += new System.EventHandler(this.lblConnectionMode_Click);
            // 
            // cmbConnectionMode
            // 
            this.cmbConnectionMode.Dock = System.Windows.Forms.DockStyle.Fill;
            this.cmbConnectionMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cmbConnectionMode.FlatStyle = System.Windows.Forms.FlatStyle.Popup;
            this.cmbConnectionMode.Font = new System.Drawing.Font("Arial", 9.75F);
            this.cmbConnectionMode.FormattingEnabled = true;
            this.cmbConnectionMode.Location = new System.Drawing.Point(424, 103);
            this.cmbConnectionMode.Name = "cmbConnectionMode";
            this.cmbConnectionMode.Size = new System.Drawing.Size(174, 24);
            this.cmbConnectionMode.TabIndex = 40;
            // 
            // lblConnectionFailureAction
            // 
            this.lblConnectionFailureAction.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom)
            | System.Windows.Forms.AnchorStyles.Left)));
            this.lblConnectionFailureAction.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblConnectionFailureAction.Location = new System.Drawing.Point(4, 133);
            this.lblConnectionFailureAction.Name = "lblConnectionFailureAction";
            this.lblConnectionFailureAction.Size = new System.Drawing.Size(188, 36);
            this.lblConnectionFailureAction.TabIndex = 47;
            this.lblConnectionFailureAction.Text = "Connection Failure Action";
            this.lblConnectionFailureAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.lblConnectionFailureAction.Click += new System.EventHandler(this.lblConnectionFailureAction_Click);
            // 
            // cmbConnectionFailureAction
            // 
            this.cmbConnectionFailureAction.Dock = System.Windows.Forms.DockStyle.Fill;
            this.cmbConnectionFailureAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cmbConnectionFailureAction.FlatStyle = System.Windows.Forms.FlatStyle.Popup;
            this.cmbConnectionFailureAction.Font = new System.Drawing.Font("Arial", 9.75F);
            this.cmbConnectionFailureAction.FormattingEnabled = true;
            this.cmbConnectionFailureAction.Location = new System.Drawing.Point(424, 136);
            this.cmbConnectionFailureAction.Name = "cmbConnectionFailureAction";
            this.cmbConnectionFailureAction.Size = new System.Drawing.Size(174, 24);
            this.cmbConnectionFailureAction.TabIndex = 48;
            // 
            // cmbGPRSCommunication
            // 
            this.cmbGPRSCommunication.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cmbGPRSCommunication.FlatStyle = System.Windows.Forms.FlatStyle.Popup;
            this.cmbGPRSCommunication.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.cmbGPRSCommunication.FormattingEnabled = true;
            this.cmbGPRSCommunication.Location = new System.Drawing.Point(424, 37);
            this.cmbGPRSCommunication.Name = "cmbGPRSCommunication";
            this.cmbGPRSCommunication.Size = new System.Drawing.Size(174, 24);
            this.cmbGPRSCommunication.TabIndex = 49;
            // 
            // ServerCommunication
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.White;
            this.ClientSize = new System.Drawing.Size(745, 600);
            this.Controls.Add(this.tcServerCommunication);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None;
            this.Name = "ServerCommunication";
            this.Text = "ServerCommunication";
            this.tcServerCommunication.ResumeLayout(false);
            this.tpServerCommunication.ResumeLayout(false);
            this.tblServerCommunication.ResumeLayout(false);
            this.tblServerCommunication.PerformLayout();
            this.ResumeLayout(false);

        }

        #endregion

        private System.Windows.Forms.TabControl tcServerCommunication;
        private System.Windows.Forms.TabPage tpServerCommunication;
        private System.Windows.Forms.TableLayoutPanel tblServerCommunication;
        private System.Windows.Forms.Label lblServerCommunication;
        private System.Windows.Forms.Label lblGPRSCommunication;
        private System.Windows.Forms.Label lblAPN;
        private System.Windows.Forms.TextBox txtAPN;
        private System.Windows.Forms.ComboBox cmbConnectionMode;
        private System.Windows.Forms.Label lblConnectionFailureAction;
        private System.Windows.Forms.ComboBox cmbConnectionFailureAction;
        private System.Windows.Forms.Label lblConnectionMode;
        private System.Windows.Forms.ComboBox cmbGPRSCommunication;
    }
}
