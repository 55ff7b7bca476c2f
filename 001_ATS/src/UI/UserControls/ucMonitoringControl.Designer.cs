namespace ATS.UI.UserControls
{
    partial class ucMonitoringControl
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
            this.lblDetection = new System.Windows.Forms.Label();
            this.lblTripUnit = new System.Windows.Forms.Label();
            this.nudTrip = new System.Windows.Forms.NumericUpDown();
            this.lblReturnUnit = new System.Windows.Forms.Label();
            this.tbReturn = new System.Windows.Forms.TrackBar();
            this.lblReturn = new System.Windows.Forms.Label();
            this.lblMonitoringType = new System.Windows.Forms.Label();
            this.tbTrip = new System.Windows.Forms.TrackBar();
            this.nudReturn = new System.Windows.Forms.NumericUpDown();
            this.lblTrip = new System.Windows.Forms.Label();
            this.cmbDetection = new System.Windows.Forms.ComboBox();
            this.tblMonitoringControl.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.nudTrip)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.tbReturn)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.tbTrip)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.nudReturn)).BeginInit();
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
            this.tblMonitoringControl.Controls.Add(this.lblDetection, 0, 1);
            this.tblMonitoringControl.Controls.Add(this.lblTripUnit, 2, 2);
            this.tblMonitoringControl.Controls.Add(this.nudTrip, 1, 2);
            this.tblMonitoringControl.Controls.Add(this.lblReturnUnit, 2, 3);
            this.tblMonitoringControl.Controls.Add(this.tbReturn, 3, 3);
            this.tblMonitoringControl.Controls.Add(this.lblReturn, 0, 3);
            this.tblMonitoringControl.Controls.Add(this.lblMonitoringType, 0, 0);
            this.tblMonitoringControl.Controls.Add(this.tbTrip, 3, 2);
            this.tblMonitoringControl.Controls.Add(this.nudReturn, 1, 3);
            this.tblMonitoringControl.Controls.Add(this.lblTrip, 0, 2);
            this.tblMonitoringControl.Controls.Add(this.cmbDetection, 3, 1);
            this.tblMonitoringControl.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tblMonitoringControl.Location = new System.Drawing.Point(0, 0);
            this.tblMonitoringControl.Name = "tblMonitoringControl";
            this.tblMonitoringControl.RowCount = 4;
            this.tblMonitoringControl.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25F));
            this.tblMonitoringControl.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25F));
            this.tblMonitoringControl.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25F));
            this.tblMonitoringControl.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25F));
            this.tblMonitoringControl.Size = new System.Drawing.Size(602, 120);
            this.tblMonitoringControl.TabIndex = 3;
            // 
            // lblDetection
            // 
            this.tblMonitoringControl.SetColumnSpan(this.lblDetection, 3);
            this.lblDetection.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblDetection.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblDetection.Location = new System.Drawing.Point(4, 30);
            this.lblDetection.Name = "lblDetection";
            this.lblDetection.Size = new System.Drawing.Size(412, 28);
            this.lblDetection.TabIndex = 16;
            this.lblDetection.Text = "Detection";
            this.lblDetection.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.lblDetection.Click += new System.EventHandler(this.lblDetection_Click);
            // 
            // lblTripUnit
            // 
            this.lblTripUnit.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblTripUnit.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblTripUnit.Location = new System.Drawing.Point(363, 59);
            this.lblTripUnit.Name = "lblTripUnit";
            this.lblTripUnit.Size = new System.Drawing.Size(53, 28);
            this.lblTripUnit.TabIndex = 15;
            this.lblTripUnit.Text = "Sec";
            this.lblTripUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // nudTrip
            // 
            this.nudTrip.DecimalPlaces = 1;
            this.nudTrip.Dock = System.Windows.Forms.DockStyle.Fill;
            this.nudTrip.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.nudTrip.Location = new System.Drawing.Point(243, 62);
            this.nudTrip.Name = "nudTrip";
            this.nudTrip.Size = new System.Drawing.Size(113, 22);
            this.nudTrip.TabIndex = 14;
            this.nudTrip.ValueChanged += new System.EventHandler(this.nudTrip_ValueChanged);
            // 
            // lblReturnUnit
            // 
            this.lblReturnUnit.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblReturnUnit.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblReturnUnit.Location = new System.Drawing.Point(363, 88);
            this.lblReturnUnit.Name = "lblReturnUnit";
            this.lblReturnUnit.Size = new System.Drawing.Size(53, 31);
            this.lblReturnUnit.TabIndex = 9;
            this.lblReturnUnit.Text = "Sec";
            this.lblReturnUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // tbReturn
            // 
            this.tbReturn.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tbReturn.Location = new System.Drawing.Point(423, 91);
            this.tbReturn.Name = "tbReturn";
            this.tbReturn.Size = new System.Drawing.Size(175, 25);
            this.tbReturn.TabIndex = 7;
            this.tbReturn.TickStyle = System.Windows.Forms.TickStyle.None;
            this.tbReturn.Scroll += new System.EventHandler(this.tbReturn_Scroll);
            // 
            // lblReturn
            // 
            this.lblReturn.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblReturn.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblReturn.Location = new System.Drawing.Point(4, 88);
            this.lblReturn.Name = "lblReturn";
            this.lblReturn.Size = new System.Drawing.Size(232, 31);
            this.lblReturn.TabIndex = 0;
            this.lblReturn.Text = "Return";
            this.lblReturn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.lblReturn.Click += new System.EventHandler(this.lblReturn_Click);
            // 
            // lblMonitoringType
            // 
            this.lblMonitoringType.BackColor = System.Drawing.Color.SlateGray;
            this.tblMonitoringControl.SetColumnSpan(this.lblMonitoringType, 4);
            this.lblMonitoringType.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblMonitoringType.Font = new System.Drawing.Font("Arial", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblMonitoringType.ForeColor = System.Drawing.Color.White;
            this.lblMonitoringType.Location = new System.Drawing.Point(1, 1);
            this.lblMonitoringType.Margin = new System.Windows.Forms.Padding(0);
            this.lblMonitoringType.Name = "lblMonitoringType";
            this.lblMonitoringType.Size = new System.Drawing.Size(600, 28);
            this.lblMonitoringType.TabIndex = 11;
            this.lblMonitoringType.Text = "Type Name";
            this.lblMonitoringType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // tbTrip
            // 
            this.tbTrip.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tbTrip.Location = new System.Drawing.Point(423, 62);
            this.tbTrip.Name = "tbTrip";
            this.tbTrip.Size = new System.Drawing.Size(175, 22);
            this.tbTrip.TabIndex = 12;
            this.tbTrip.TickStyle = System.Windows.Forms.TickStyle.None;
            this.tbTrip.Value = 10;
            this.tbTrip.Scroll += new System.EventHandler(this.tbTrip_Scroll);
            // 
            // nudReturn
            // 
            this.nudReturn.DecimalPlaces = 1;
            this.nudReturn.Dock = System.Windows.Forms.DockStyle.Fill;
            this.nudReturn.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.nudReturn.Location = new System.Drawing.Point(243, 91);
            this.nudReturn.Name = "nudReturn";
            this.nudReturn.Size = new System.Drawing.Size(113, 22);
            this.nudReturn.TabIndex = 13;
            this.nudReturn.ValueChanged += new System.EventHandler(this.nudReturn_ValueChanged);
            // 
            // lblTrip
            // 
            this.lblTrip.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblTrip.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblTrip.Location = new System.Drawing.Point(4, 59);
            this.lblTrip.Name = "lblTrip";
            this.lblTrip.Size = new System.Drawing.Size(232, 28);
            this.lblTrip.TabIndex = 10;
            this.lblTrip.Text = "Trip";
            this.lblTrip.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.lblTrip.Click += new System.EventHandler(this.lblTrip_Click);
            // 
            // cmbDetection
            // 
            this.cmbDetection.Dock = System.Windows.Forms.DockStyle.Fill;
            this.cmbDetection.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cmbDetection.FlatStyle = System.Windows.Forms.FlatStyle.Popup;
            this.cmbDetection.Font = new System.Drawing.Font("Arial", 9.75F);
            this.cmbDetection.FormattingEnabled = true;
            this.cmbDetection.Location = new System.Drawing.Point(423, 33);
            this.cmbDetection.Name = "cmbDetection";
            this.cmbDetection.Size = new System.Drawing.Size(175, 24);
            this.cmbDetection.TabIndex = 17;
            this.cmbDetection.SelectedIndexChanged += new System.EventHandler(this.cmbDetection_SelectedIndexChanged);
            // 
            // ucMonitoringControl
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.White;
            this.Controls.Add(this.tblMonitoringControl);
            this.Name = "ucMonitoringControl";
            this.Size = new System.Drawing.Size(602, 120);
            this.Load += new System.EventHandler(this.ucMonitoringControl_Load);
            this.tblMonitoringControl.ResumeLayout(false);
            this.tblMonitoringControl.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.nudTrip)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.tbReturn)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.tbTrip)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.nudReturn)).EndInit();
            this.ResumeLayout(false);

        }

        #endregion

        private System.Windows.Forms.TableLayoutPanel tblMonitoringControl;
        private System.Windows.Forms.Label lblReturn;
        private System.Windows.Forms.Label lblReturnUnit;
        private System.Windows.Forms.TrackBar tbReturn;
        private System.Windows.Forms.Label lblTrip;
        private System.Windows.Forms.Label lblMonitoringType;
        private System.Windows.Forms.TrackBar tbTrip;
        private System.Windows.Forms.Label lblTripUnit;
        private System.Windows.Forms.NumericUpDown nudTrip;
        private System.Windows.Forms.NumericUpDown nudReturn;
        private System.Windows.Forms.Label lblDetection;
        private System.Windows.Forms.ComboBox cmbDetection;


    }
}
