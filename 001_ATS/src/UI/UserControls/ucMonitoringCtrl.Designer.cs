namespace ATS.UI.UserControls
{
    partial class ucMonitoringCtrl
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

        #region Component Designer generated code

        /// <summary> 
        /// Required method for Designer support - do not modify 
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            this.tblMonitoringControl = new System.Windows.Forms.TableLayoutPanel();
            this.lblTypeName = new System.Windows.Forms.Label();
            this.lblThresholdUnit = new System.Windows.Forms.Label();
            this.nudThreshold = new System.Windows.Forms.NumericUpDown();
            this.tbThreshold = new System.Windows.Forms.TrackBar();
            this.lblThreshold = new System.Windows.Forms.Label();
            this.cmbDetection = new System.Windows.Forms.ComboBox();
            this.tblMonitoringControl.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.nudThreshold)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.tbThreshold)).BeginInit();
            this.SuspendLayout();
            // 
            // tblMonitoringControl
            // 
            this.tblMonitoringControl.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single;
            this.tblMonitoringControl.ColumnCount = 4;
            this.tblMonitoringControl.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40F));
            this.tblMonitoringControl.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20F));
            this.tblMonitoringControl.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10F));
            this.tblMonitoringControl.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30F));
            this.tblMonitoringControl.Controls.Add(this.lblTypeName, 0, 0);
            this.tblMonitoringControl.Controls.Add(this.lblThresholdUnit, 2, 1);
            this.tblMonitoringControl.Controls.Add(this.nudThreshold, 1, 1);
            this.tblMonitoringControl.Controls.Add(this.tbThreshold, 3, 1);
            this.tblMonitoringControl.Controls.Add(this.lblThreshold, 0, 1);
            this.tblMonitoringControl.Controls.Add(this.cmbDetection, 3, 0);
            this.tblMonitoringControl.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tblMonitoringControl.Location = new System.Drawing.Point(0, 0);
            this.tblMonitoringControl.Name = "tblMonitoringControl";
            this.tblMonitoringControl.RowCount = 2;
            this.tblMonitoringControl.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 49.99999F));
            this.tblMonitoringControl.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50F));
            this.tblMonitoringControl.Size = new System.Drawing.Size(602, 65);
            this.tblMonitoringControl.TabIndex = 3;
            // 
            // lblTypeName
            // 
            this.tblMonitoringControl.SetColumnSpan(this.lblTypeName, 3);
            this.lblTypeName.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblTypeName.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblTypeName.Location = new System.Drawing.Point(4, 1);
            this.lblTypeName.Name = "lblTypeName";
            this.lblTypeName.Size = new System.Drawing.Size(412, 30);
            this.lblTypeName.TabIndex = 16;
            this.lblTypeName.Text = "Name";
            this.lblTypeName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.lblTypeName.Click += new System.EventHandler(this.lblTypeName_Click);
            // 
            // lblThresholdUnit
            // 
            this.lblThresholdUnit.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblThresholdUnit.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblThresholdUnit.Location = new System.Drawing.Point(363, 32);
            this.lblThresholdUnit.Name = "lblThresholdUnit";
            this.lblThresholdUnit.Size = new System.Drawing.Size(53, 32);
            this.lblThresholdUnit.TabIndex = 15;
            this.lblThresholdUnit.Text = "Sec";
            this.lblThresholdUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // nudThreshold
            // 
            this.nudThreshold.DecimalPlaces = 1;
            this.nudThreshold.Dock = System.Windows.Forms.DockStyle.Fill;
            this.nudThreshold.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.nudThreshold.Increment = new decimal(new int[] {
            1,
            0,
            0,
            65536});
            this.nudThreshold.Location = new System.Drawing.Point(243, 35);
            this.nudThreshold.Name = "nudThreshold";
            this.nudThreshold.Size = new System.Drawing.Size(113, 22);
            this.nudThreshold.TabIndex = 14;
            this.nudThreshold.ValueChanged += new System.EventHandler(this.nudThreshold_ValueChanged);
            // 
            // tbThreshold
            // 
            this.tbThreshold.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tbThreshold.Location = new System.Drawing.Point(423, 35);
            this.tbThreshold.Name = "tbThreshold";
            this.tbThreshold.Size = new System.Drawing.Size(175, 26);
            this.tbThreshold.TabIndex = 12;
            this.tbThreshold.TickStyle = System.Windows.Forms.TickStyle.None;
            this.tbThreshold.Scroll += new System.EventHandler(this.tbThreshold_Scroll);
            // 
            // lblThreshold
            // 
            this.lblThreshold.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblThreshold.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblThreshold.Location = new System.Drawing.Point(4, 32);
            this.lblThreshold.Name = "lblThreshold";
            this.lblThreshold.Size = new System.Drawing.Size(232, 32);
            this.lblThreshold.TabIndex = 10;
            this.lblThreshold.Text = "Threshold";
            this.lblThreshold.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.lblThreshold.Click += new System.EventHandler(this.lblThreshold_Click);
            // 
            // cmbDetection
            // 
            this.cmbDetection.Dock = System.Windows.Forms.DockStyle.Fill;
            this.cmbDetection.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cmbDetection.FlatStyle = System.Windows.Forms.FlatStyle.Popup;
            this.cmbDetection.Font = new System.Drawing.Font("Arial", 9.75F);
            this.cmbDetection.FormattingEnabled = true;
            this.cmbDetection.Location = new System.Drawing.Point(423, 4);
            this.cmbDetection.Name = "cmbDetection";
            this.cmbDetection.Size = new System.Drawing.Size(175, 24);
            this.cmbDetection.TabIndex = 17;
            this.cmbDetection.SelectedIndexChanged += new System.EventHandler(this.cmbDetection_SelectedIndexChanged);
            // 
            // ucMonitoringCtrl
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.White;
            this.Controls.Add(this.tblMonitoringControl);
            this.Name = "ucMonitoringCtrl";
            this.Size = new System.Drawing.Size(602, 65);
            this.Load += new System.EventHandler(this.ucMonitoringCtrl_Load);
            this.tblMonitoringControl.ResumeLayout(false);
            this.tblMonitoringControl.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.nudThreshold)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.tbThreshold)).EndInit();
            this.ResumeLayout(false);

        }

        #endregion

        private System.Windows.Forms.TableLayoutPanel tblMonitoringControl;
        private System.Windows.Forms.Label lblThreshold;
        private System.Windows.Forms.TrackBar tbThreshold;
        private System.Windows.Forms.Label lblThresholdUnit;
        private System.Windows.Forms.NumericUpDown nudThreshold;
        private System.Windows.Forms.Label lblTypeName;
        private System.Windows.Forms.ComboBox cmbDetection;
    }
}
