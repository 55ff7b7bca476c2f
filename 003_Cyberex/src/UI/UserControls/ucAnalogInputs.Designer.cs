namespace Cyberex.UI.UserControls
{
    using System.Windows.Forms;
    using System.Collections.Generic;
    using System.ComponentModel;
    using System.Drawing;

    using Cyberex.View;
    using Cyberex.Controller;

    /// <summary>
    /// UserControl Of Analog Input
    /// </summary>
    public partial class ucAnalogInputs : UserControl, IAnalogInputUCView
    {
        /// <summary>
        /// Analog Input controller.
        /// </summary>
        private AnalogInputController controller;

        /// <summary>
        /// Minimum Value
        /// </summary>
        private string minValue = string.Empty;

        /// <summary>
        /// Maximum Value
        /// </summary>
        private string maxValue = string.Empty;

        /// <summary>
        /// Increment Value
        /// </summary>
        private string incrementValue = string.Empty;

        /// <summary>
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.IContainer components = null;

        public ucAnalogInputs(IAnalogInputView view)
        {
            this.InitializeComponent();
            this.controller = new AnalogInputController(view);
        }

        #region Properties

        /// <summary>
        /// Set Status In ComboBox of AnalogInput Status
        /// </summary>
        /// <value>Set the Status.</value>
        public List<string> SetStatus
        {
            set { this.cmbAnalogInputStatus.DataSource = value; }
        }

        /// <summary>
        /// Set Alarm In ComboBox of AnalogInput Alarm
        /// </summary>
        /// <value>Set the Alarm.</value>
        public List<string> SetAlarm
        {
            set { this.cmbAnalogInputAlarm.DataSource = value; }
        }

        /// <summary>
        /// Gets or sets the status combobox index.
        /// </summary>
        public int Status
        {
            get
            {
                return this.cmbAnalogInputStatus.SelectedIndex;
            }

            set
            {
                this.cmbAnalogInputStatus.SelectedIndex = value;
            }
        }

        /// <summary>
        /// Gets or sets the alarm combobox index.
        /// </summary>
        public int Alarm
        {
            get
            {
                return this.cmbAnalogInputAlarm.SelectedIndex;
            }

            set
            {
                this.cmbAnalogInputAlarm.SelectedIndex = value;
            }
        }

        /// <summary>
        /// Gets or sets the Alarm Threshold numric value.
        /// </summary>
        public int AlarmThreshold
        {
            get
            {
                return System.Convert.ToInt32(this.nudAnalogInputAlarmThreshold.Value);
            }

            set
            {
                this.nudAnalogInputAlarmThreshold.Value = value;
            }
        }

        /// <summary>
        /// Gets or sets the Alarm Threshold numric value.
        /// </summary>
        public int[] RangeAlarmThreshold
        {
            get
            {
                return new int[] 
               {
                   System.Convert.ToInt32(this.nudAnalogInputAlarmThreshold.Increment), 
                   System.Convert.ToInt32(this.nudAnalogInputAlarmThreshold.Minimum), 
                   System.Convert.ToInt32(this.nudAnalogInputAlarmThreshold.Maximum),
               };
            }

            set
            {
                this.nudAnalogInputAlarmThreshold.Increment = value[0];
                this.nudAnalogInputAlarmThreshold.Minimum = value[1];
                this.nudAnalogInputAlarmThreshold.Maximum = value[2];
            }
        }

        #endregion

        #region EventHandler

        /// <summary>
        /// Handles the Click event of the lblAnalogInputStatus control.
        /// </summary>
        /// <param name="sender">The source of the event.</param>
        /// <param name="e">The <see cref="System.EventArgs"/> instance containing the event data.</param>
        private void lblAnalogInputStatus_Click(object sender, System.EventArgs e)
        {
            this.controller.SetInformation(
                                   "Status",
                                   "Disable",
                                   "NA",
                                   "NA",
                                   "NA",
                                   "Enable Analog I/P functionality of LT.");

            this.SetDefaultColor();
            this.lblAnalogInputStatus.ForeColor = Color.Blue;
        }

        /// <summary>
        /// Handles the Click event of the lblAnalogInputAlarm control.
        /// </summary>
        /// <param name="sender">The source of the event.</param>
        /// <param name="e">The <see cref="System.EventArgs"/> instance containing the event data.</param>
        private void lblAnalogInputAlarm_Click(object sender, System.EventArgs e)
        {
            this.controller.SetInformation(
                                    "Alarm",
                                    "Disable",
                                    "NA",
                                    "NA",
                                    "NA",
                                    "Alarm generation when i/p crosses threshold.");

            this.SetDefaultColor();
            this.lblAnalogInputAlarm.ForeColor = Color.Blue;
        }

        /// <summary>
        /// Handles the Click event of the lblAnalogInpuAlarmThreshold control.
        /// </summary>
        /// <param name="sender">The source of the event.</param>
        /// <param name="e">The <see cref="System.EventArgs"/> instance containing the event data.</param>
        private void lblAnalogInpuAlarmThreshold_Click(object sender, System.EventArgs e)
        {
            this.minValue = this.nudAnalogInputAlarmThreshold.Minimum.ToString();
            this.maxValue = this.nudAnalogInputAlarmThreshold.Maximum.ToString();
            this.incrementValue = this.nudAnalogInputAlarmThreshold.Increment.ToString();

            this.controller.SetInformation(
                                   "Alarm Threshold",
                                   "0",
                                   this.minValue,
                                   this.maxValue,
                                   this.incrementValue,
                                   "The value beyond which alarm be generated.");

            this.SetDefaultColor();
            this.lblAnalogInpuAlarmThreshold.ForeColor = Color.Blue;
        }

        /// <summary>
        /// Sets the Default Label Color of Analog Input.
        /// </summary>
        public void SetDefaultColor()
        {
            this.lblAnalogInputStatus.ForeColor = Color.Black;
            this.lblAnalogInputAlarm.ForeColor = Color.Black;
            this.lblAnalogInpuAlarmThreshold.ForeColor = Color.Black;
        }

        #endregion

        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (this.components != null))
            {
                this.components.Dispose();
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
            this.tblAnalogInput = new System.Windows.Forms.TableLayoutPanel();
            this.cmbAnalogInputAlarm = new System.Windows.Forms.ComboBox();
            this.cmbAnalogInputStatus = new System.Windows.Forms.ComboBox();
            this.lblAnalogInpuAlarmThreshold = new System.Windows.Forms.Label();
            this.lblAnalogInput = new System.Windows.Forms.Label();
            this.lblAnalogInputStatus = new System.Windows.Forms.Label();
            this.lblAnalogInputAlarm = new System.Windows.Forms.Label();
            this.nudAnalogInputAlarmThreshold = new System.Windows.Forms.NumericUpDown();
            this.tblAnalogInput.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.nudAnalogInputAlarmThreshold)).BeginInit();
            this.SuspendLayout();
            // 
            // tblAnalogInput
            // 
            this.tblAnalogInput.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single;
            this.tblAnalogInput.ColumnCount = 2;
            this.tblAnalogInput.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 70F));
            this.tblAnalogInput.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30F));
            this.tblAnalogInput.Controls.Add(this.cmbAnalogInputAlarm, 1, 2);
            this.tblAnalogInput.Controls.Add(this.cmbAnalogInputStatus, 1, 1);
            this.tblAnalogInput.Controls.Add(this.lblAnalogInpuAlarmThreshold, 0, 3);
            this.tblAnalogInput.Controls.Add(this.lblAnalogInput, 0, 0);
            this.tblAnalogInput.Controls.Add(this.lblAnalogInputStatus, 0, 1);
            this.tblAnalogInput.Controls.Add(this.lblAnalogInputAlarm, 0, 2);
            this.tblAnalogInput.Controls.Add(this.nudAnalogInputAlarmThreshold, 1, 3);
            this.tblAnalogInput.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tblAnalogInput.Location = new System.Drawing.Point(0, 0);
            this.tblAnalogInput.Name = "tblAnalogInput";
            this.tblAnalogInput.RowCount = 4;
            this.tblAnalogInput.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25F));
            this.tblAnalogInput.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25F));
            this.tblAnalogInput.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25F));
            this.tblAnalogInput.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25F));
            this.tblAnalogInput.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20F));
            this.tblAnalogInput.Size = new System.Drawing.Size(602, 120);
            this.tblAnalogInput.TabIndex = 3;
            // 
            // cmbAnalogInputAlarm
            // 
            this.cmbAnalogInputAlarm.Dock = System.Windows.Forms.DockStyle.Fill;
            this.cmbAnalogInputAlarm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cmbAnalogInputAlarm.FlatStyle = System.Windows.Forms.FlatStyle.Popup;
            this.cmbAnalogInputAlarm.Font = new System.Drawing.Font("Arial", 9.75F);
            this.cmbAnalogInputAlarm.FormattingEnabled = true;
            this.cmbAnalogInputAlarm.Location = new System.Drawing.Point(424, 62);
            this.cmbAnalogInputAlarm.Name = "cmbAnalogInputAlarm";
            this.cmbAnalogInputAlarm.Size = new System.Drawing.Size(174, 24);
            this.cmbAnalogInputAlarm.TabIndex = 11;
            // 
            // cmbAnalogInputStatus
            // 
            this.cmbAnalogInputStatus.Dock = System.Windows.Forms.DockStyle.Fill;
            this.cmbAnalogInputStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cmbAnalogInputStatus.FlatStyle = System.Windows.Forms.FlatStyle.Popup;
            this.cmbAnalogInputStatus.Font = new System.Drawing.Font("Arial", 9.75F);
            this.cmbAnalogInputStatus.FormattingEnabled = true;
            this.cmbAnalogInputStatus.Location = new System.Drawing.Point(424, 33);
            this.cmbAnalogInputStatus.Name = "cmbAnalogInputStatus";
            this.cmbAnalogInputStatus.Size = new System.Drawing.Size(174, 24);
            this.cmbAnalogInputStatus.TabIndex = 10;
            // 
            // lblAnalogInpuAlarmThreshold
            // 
            this.lblAnalogInpuAlarmThreshold.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left)));
            this.lblAnalogInpuAlarmThreshold.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblAnalogInpuAlarmThreshold.Location = new System.Drawing.Point(4, 88);
            this.lblAnalogInpuAlarmThreshold.Name = "lblAnalogInpuAlarmThreshold";
            this.lblAnalogInpuAlarmThreshold.Size = new System.Drawing.Size(188, 31);
            this.lblAnalogInpuAlarmThreshold.TabIndex = 5;
            this.lblAnalogInpuAlarmThreshold.Text = "Alarm Threshold";
            this.lblAnalogInpuAlarmThreshold.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.lblAnalogInpuAlarmThreshold.Click += new System.EventHandler(this.lblAnalogInpuAlarmThreshold_Click);
            // 
            // lblAnalogInput
            // 
            this.lblAnalogInput.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.lblAnalogInput.BackColor = System.Drawing.Color.SlateGray;
            this.tblAnalogInput.SetColumnSpan(this.lblAnalogInput, 2);
            this.lblAnalogInput.Font = new System.Drawing.Font("Arial", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblAnalogInput.ForeColor = System.Drawing.Color.White;
            this.lblAnalogInput.Location = new System.Drawing.Point(1, 1);
            this.lblAnalogInput.Margin = new System.Windows.Forms.Padding(0);
            this.lblAnalogInput.Name = "lblAnalogInput";
            this.lblAnalogInput.Size = new System.Drawing.Size(600, 28);
            this.lblAnalogInput.TabIndex = 4;
            this.lblAnalogInput.Text = "Analog Input";
            this.lblAnalogInput.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // lblAnalogInputStatus
            // 
            this.lblAnalogInputStatus.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom)
            | System.Windows.Forms.AnchorStyles.Left)));
            this.lblAnalogInputStatus.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblAnalogInputStatus.Location = new System.Drawing.Point(4, 30);
            this.lblAnalogInputStatus.Name = "lblAnalogInputStatus";
            this.lblAnalogInputStatus.Size = new System.Drawing.Size(188, 28);
            this.lblAnalogInputStatus.TabIndex = 0;
            this.lblAnalogInputStatus.Text = "Status";
            this.lblAnalogInputStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.lblAnalogInputStatus.Click += new System.EventHandler(this.lblAnalogInputStatus_Click);
            // 
            // lblAnalogInputAlarm
            // 
            this.lblAnalogInputAlarm.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left)));
            this.lblAnalogInputAlarm.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblAnalogInputAlarm.Location = new System.Drawing.Point(4, 59);
            this.lblAnalogInputAlarm.Name = "lblAnalogInputAlarm";
            this.lblAnalogInputAlarm.Size = new System.Drawing.Size(188, 28);
            this.lblAnalogInputAlarm.TabIndex = 1;
            this.lblAnalogInputAlarm.Text = "Alarm";
            this.lblAnalogInputAlarm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.lblAnalogInputAlarm.Click += new System.EventHandler(this.lblAnalogInputAlarm_Click);
            // 
            // nudAnalogInputAlarmThreshold
            // 
            this.nudAnalogInputAlarmThreshold.BorderStyle = System.Windows.Forms.BorderStyle.None;
            this.nudAnalogInputAlarmThreshold.Dock = System.Windows.Forms.DockStyle.Fill;
            this.nudAnalogInputAlarmThreshold.Font = new System.Drawing.Font("Arial", 9.75F);
            this.nudAnalogInputAlarmThreshold.Location = new System.Drawing.Point(424, 93);
            this.nudAnalogInputAlarmThreshold.Margin = new System.Windows.Forms.Padding(3, 5, 3, 3);
            this.nudAnalogInputAlarmThreshold.Name = "nudAnalogInputAlarmThreshold";
            this.nudAnalogInputAlarmThreshold.Size = new System.Drawing.Size(174, 18);
            this.nudAnalogInputAlarmThreshold.TabIndex = 6;
            // 
            // ucAnalogInputs
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.White;
            this.Controls.Add(this.tblAnalogInput);
            this.Name = "ucAnalogInputs";
            this.Size = new System.Drawing.Size(602, 120);
            this.tblAnalogInput.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.nudAnalogInputAlarmThreshold)).EndInit();
            this.ResumeLayout(false);
        }
        #endregion
        #region Windows Designer Components
        /// <summary>
        /// Analog I/P Table layout
        /// </summary>
        private TableLayoutPanel tblAnalogInput;

        /// <summary>
        /// Analog I/P Alarm threshhold Label.
        /// </summary>
        private Label lblAnalogInpuAlarmThreshold;

        /// <summary>
        /// Analog I/P Label.
        /// </summary>
        private Label lblAnalogInput;

        /// <summary>
        /// Analog I/P Status Label.
        /// </summary>
        private Label lblAnalogInputStatus;

        /// <summary>
        /// Analog I/P Alarm Label.
        /// </summary>
        private Label lblAnalogInputAlarm;

        /// <summary>
        /// Analog I/P Answer Status ComboBox
        /// </summary>
        private ComboBox cmbAnalogInputStatus;

        /// <summary>
        /// Analog I/P Alarm Threshhold NumericUpDown.
        /// </summary>
        private NumericUpDown nudAnalogInputAlarmThreshold;

        /// <summary>
        /// Analog I/P Answer Alarm ComboBox.
        /// </summary>
        private ComboBox cmbAnalogInputAlarm;
        #endregion
    }
}
