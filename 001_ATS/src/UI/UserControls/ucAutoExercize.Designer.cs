namespace ATS.UI.UserControls
{
    partial class ucAutoExercize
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
            this.tblDigitalInput = new System.Windows.Forms.TableLayoutPanel();
            this.dtpDuration = new System.Windows.Forms.DateTimePicker();
            this.lblAutoExerciseTitle = new System.Windows.Forms.Label();
            this.lblEventOccurance = new System.Windows.Forms.Label();
            this.lblLoadTransfer = new System.Windows.Forms.Label();
            this.lblDuration = new System.Windows.Forms.Label();
            this.lblStartTime = new System.Windows.Forms.Label();
            this.lblEventDay = new System.Windows.Forms.Label();
            this.cmbLoadTransfer = new System.Windows.Forms.ComboBox();
            this.cmbEventDay = new System.Windows.Forms.ComboBox();
            this.cmbAutoExercize = new System.Windows.Forms.ComboBox();
            this.lblAutoExercize = new System.Windows.Forms.Label();
            this.cmbEventOccurance = new System.Windows.Forms.ComboBox();
            this.dtpStartTime = new System.Windows.Forms.DateTimePicker();
            this.pnlDigitalInput = new System.Windows.Forms.Panel();
            this.tblDigitalInput.SuspendLayout();
            this.pnlDigitalInput.SuspendLayout();
            this.SuspendLayout();
            // 
            // tblDigitalInput
            // 
            this.tblDigitalInput.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single;
            this.tblDigitalInput.ColumnCount = 2;
            this.tblDigitalInput.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 70F));
            this.tblDigitalInput.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30F));
            this.tblDigitalInput.Controls.Add(this.dtpDuration, 1, 5);
            this.tblDigitalInput.Controls.Add(this.lblAutoExerciseTitle, 0, 0);
            this.tblDigitalInput.Controls.Add(this.lblEventOccurance, 0, 2);
            this.tblDigitalInput.Controls.Add(this.lblLoadTransfer, 0, 6);
            this.tblDigitalInput.Controls.Add(this.lblDuration, 0, 5);
            this.tblDigitalInput.Controls.Add(this.lblStartTime, 0, 4);
            this.tblDigitalInput.Controls.Add(this.lblEventDay, 0, 3);
            this.tblDigitalInput.Controls.Add(this.cmbLoadTransfer, 1, 6);
            this.tblDigitalInput.Controls.Add(this.cmbEventDay, 1, 3);
            this.tblDigitalInput.Controls.Add(this.cmbAutoExercize, 1, 1);
            this.tblDigitalInput.Controls.Add(this.lblAutoExercize, 0, 1);
            this.tblDigitalInput.Controls.Add(this.cmbEventOccurance, 1, 2);
            this.tblDigitalInput.Controls.Add(this.dtpStartTime, 1, 4);
            this.tblDigitalInput.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tblDigitalInput.Location = new System.Drawing.Point(0, 0);
            this.tblDigitalInput.Name = "tblDigitalInput";
            this.tblDigitalInput.RowCount = 7;
            this.tblDigitalInput.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66666F));
            this.tblDigitalInput.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 13.88889F));
            this.tblDigitalInput.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 13.88889F));
            this.tblDigitalInput.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 13.88889F));
            this.tblDigitalInput.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 13.88889F));
            this.tblDigitalInput.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 13.88889F));
            this.tblDigitalInput.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 13.88889F));
            this.tblDigitalInput.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20F));
            this.tblDigitalInput.Size = new System.Drawing.Size(603, 212);
            this.tblDigitalInput.TabIndex = 3;
            // 
            // dtpDuration
            // 
            this.dtpDuration.CustomFormat = "HH:mm";
            this.dtpDuration.Font = new System.Drawing.Font("Arial", 9.75F);
            this.dtpDuration.Format = System.Windows.Forms.DateTimePickerFormat.Custom;
            this.dtpDuration.Location = new System.Drawing.Point(425, 154);
            this.dtpDuration.Name = "dtpDuration";
            this.dtpDuration.ShowUpDown = true;
            this.dtpDuration.Size = new System.Drawing.Size(174, 22);
            this.dtpDuration.TabIndex = 33;
            // 
            // lblAutoExerciseTitle
            // 
            this.lblAutoExerciseTitle.BackColor = System.Drawing.Color.SlateGray;
            this.tblDigitalInput.SetColumnSpan(this.lblAutoExerciseTitle, 2);
            this.lblAutoExerciseTitle.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblAutoExerciseTitle.Font = new System.Drawing.Font("Arial", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblAutoExerciseTitle.ForeColor = System.Drawing.Color.White;
            this.lblAutoExerciseTitle.Location = new System.Drawing.Point(1, 1);
            this.lblAutoExerciseTitle.Margin = new System.Windows.Forms.Padding(0);
            this.lblAutoExerciseTitle.Name = "lblAutoExerciseTitle";
            this.lblAutoExerciseTitle.Size = new System.Drawing.Size(601, 33);
            this.lblAutoExerciseTitle.TabIndex = 28;
            this.lblAutoExerciseTitle.Text = "Auto Exercise";
            this.lblAutoExerciseTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // lblEventOccurance
            // 
            this.lblEventOccurance.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblEventOccurance.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblEventOccurance.Location = new System.Drawing.Point(4, 64);
            this.lblEventOccurance.Name = "lblEventOccurance";
            this.lblEventOccurance.Size = new System.Drawing.Size(414, 28);
            this.lblEventOccurance.TabIndex = 24;
            this.lblEventOccurance.Text = "Event Occurance";
            this.lblEventOccurance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.lblEventOccurance.Click += new System.EventHandler(this.lblEventOccurance_Click);
            // 
            // lblLoadTransfer
            // 
            this.lblLoadTransfer.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblLoadTransfer.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblLoadTransfer.Location = new System.Drawing.Point(4, 180);
            this.lblLoadTransfer.Name = "lblLoadTransfer";
            this.lblLoadTransfer.Size = new System.Drawing.Size(414, 31);
            this.lblLoadTransfer.TabIndex = 7;
            this.lblLoadTransfer.Text = "Load Transfer";
            this.lblLoadTransfer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.lblLoadTransfer.Click += new System.EventHandler(this.lblLoadTransfer_Click);
            // 
            // lblDuration
            // 
            this.lblDuration.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblDuration.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblDuration.Location = new System.Drawing.Point(4, 151);
            this.lblDuration.Name = "lblDuration";
            this.lblDuration.Size = new System.Drawing.Size(414, 28);
            this.lblDuration.TabIndex = 6;
            this.lblDuration.Text = "Duration";
            this.lblDuration.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.lblDuration.Click += new System.EventHandler(this.lblDuration_Click);
            // 
            // lblStartTime
            // 
            this.lblStartTime.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblStartTime.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblStartTime.Location = new System.Drawing.Point(4, 122);
            this.lblStartTime.Name = "lblStartTime";
            this.lblStartTime.Size = new System.Drawing.Size(414, 28);
            this.lblStartTime.TabIndex = 5;
            this.lblStartTime.Text = "Start Time";
            this.lblStartTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.lblStartTime.Click += new System.EventHandler(this.lblStartTime_Click);
            // 
            // lblEventDay
            // 
            this.lblEventDay.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) | System.Windows.Forms.AnchorStyles.Left)));
            this.lblEventDay.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblEventDay.Location = new System.Drawing.Point(4, 93);
            this.lblEventDay.Name = "lblEventDay";
            this.lblEventDay.Size = new System.Drawing.Size(188, 28);
            this.lblEventDay.TabIndex = 1;
            this.lblEventDay.Text = "Event Day";
            this.lblEventDay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.lblEventDay.Click += new System.EventHandler(this.lblEventDay_Click);
            // 
            // cmbLoadTransfer
            // 
            this.cmbLoadTransfer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cmbLoadTransfer.FlatStyle = System.Windows.Forms.FlatStyle.Popup;
            this.cmbLoadTransfer.Font = new System.Drawing.Font("Arial", 9.75F);
            this.cmbLoadTransfer.FormattingEnabled = true;
            this.cmbLoadTransfer.Location = new System.Drawing.Point(425, 183);
            this.cmbLoadTransfer.Name = "cmbLoadTransfer";
            this.cmbLoadTransfer.Size = new System.Drawing.Size(174, 24);
            this.cmbLoadTransfer.TabIndex = 11;
            // 
            // cmbEventDay
            // 
            this.cmbEventDay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cmbEventDay.FlatStyle = System.Windows.Forms.FlatStyle.Popup;
            this.cmbEventDay.Font = new System.Drawing.Font("Arial", 9.75F);
            this.cmbEventDay.FormattingEnabled = true;
            this.cmbEventDay.ItemHeight = 16;
            this.cmbEventDay.Location = new System.Drawing.Point(425, 96);
            this.cmbEventDay.Name = "cmbEventDay";
            this.cmbEventDay.Size = new System.Drawing.Size(174, 24);
            this.cmbEventDay.TabIndex = 10;
            // 
            // cmbAutoExercize
            // 
            this.cmbAutoExercize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cmbAutoExercize.FlatStyle = System.Windows.Forms.FlatStyle.Popup;
            this.cmbAutoExercize.Font = new System.Drawing.Font("Arial", 9.75F);
            this.cmbAutoExercize.FormattingEnabled = true;
            this.cmbAutoExercize.Location = new System.Drawing.Point(425, 38);
            this.cmbAutoExercize.Name = "cmbAutoExercize";
            this.cmbAutoExercize.Size = new System.Drawing.Size(174, 24);
            this.cmbAutoExercize.TabIndex = 9;
            this.cmbAutoExercize.SelectedIndexChanged += new System.EventHandler(this.cmbAutoExercize_SelectedIndexChanged);
            // 
            // lblAutoExercize
            // 
            this.lblAutoExercize.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblAutoExercize.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblAutoExercize.Location = new System.Drawing.Point(4, 35);
            this.lblAutoExercize.Name = "lblAutoExercize";
            this.lblAutoExercize.Size = new System.Drawing.Size(414, 28);
            this.lblAutoExercize.TabIndex = 0;
            this.lblAutoExercize.Text = "Auto Exercise";
            this.lblAutoExercize.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.lblAutoExercize.Click += new System.EventHandler(this.lblAutoExercize_Click);
            // 
            // cmbEventOccurance
            // 
            this.cmbEventOccurance.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cmbEventOccurance.FlatStyle = System.Windows.Forms.FlatStyle.Popup;
            this.cmbEventOccurance.Font = new System.Drawing.Font("Arial", 9.75F);
            this.cmbEventOccurance.FormattingEnabled = true;
            this.cmbEventOccurance.Location = new System.Drawing.Point(425, 67);
            this.cmbEventOccurance.Name = "cmbEventOccurance";
            this.cmbEventOccurance.Size = new System.Drawing.Size(174, 24);
            this.cmbEventOccurance.TabIndex = 12;
            this.cmbEventOccurance.SelectedIndexChanged += new System.EventHandler(this.cmbEventOccurance_SelectedIndexChanged);
            // 
            // dtpStartTime
            // 
            this.dtpStartTime.CustomFormat = "HH:mm";
            this.dtpStartTime.Font = new System.Drawing.Font("Arial", 9.75F);
            this.dtpStartTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom;
            this.dtpStartTime.Location = new System.Drawing.Point(425, 125);
            this.dtpStartTime.Name = "dtpStartTime";
            this.dtpStartTime.ShowUpDown = true;
            this.dtpStartTime.Size = new System.Drawing.Size(174, 22);
            this.dtpStartTime.TabIndex = 32;
            // 
            // pnlDigitalInput
            // 
            this.pnlDigitalInput.Controls.Add(this.tblDigitalInput);
            this.pnlDigitalInput.Dock = System.Windows.Forms.DockStyle.Fill;
            this.pnlDigitalInput.Location = new System.Drawing.Point(0, 0);
            this.pnlDigitalInput.Name = "pnlDigitalInput";
            this.pnlDigitalInput.Size = new System.Drawing.Size(603, 212);
            this.pnlDigitalInput.TabIndex = 5;
            // 
            // ucAutoExercize
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.White;
            this.Controls.Add(this.pnlDigitalInput);
            this.Name = "ucAutoExercize";
            this.Size = new System.Drawing.Size(603, 212);
            this.Load += new System.EventHandler(this.ucAutoExercize_Load);
            this.tblDigitalInput.ResumeLayout(false);
            this.pnlDigitalInput.ResumeLayout(false);
            this.ResumeLayout(false);

        }

        #endregion

        private System.Windows.Forms.TableLayoutPanel tblDigitalInput;
        private System.Windows.Forms.Label lblLoadTransfer;
        private System.Windows.Forms.Label lblDuration;
        private System.Windows.Forms.Label lblStartTime;
        private System.Windows.Forms.Label lblEventDay;
        private System.Windows.Forms.Label lblAutoExercize;
        private System.Windows.Forms.ComboBox cmbEventOccurance;
        private System.Windows.Forms.ComboBox cmbLoadTransfer;
        private System.Windows.Forms.ComboBox cmbEventDay;
        private System.Windows.Forms.ComboBox cmbAutoExercize;
        private System.Windows.Forms.Panel pnlDigitalInput;
        private System.Windows.Forms.Label lblEventOccurance;
        private System.Windows.Forms.Label lblAutoExerciseTitle;
        private System.Windows.Forms.DateTimePicker dtpStartTime;
        private System.Windows.Forms.DateTimePicker dtpDuration;
    }
}
