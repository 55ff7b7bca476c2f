namespace Cyberex.UI.UserControls
{
    using System.Windows.Forms;
    using System.Collections.Generic;
    using System.Drawing;

    using Cyberex.View;
    using Cyberex.Controller;

    /// <summary>
    /// UserControl OF Digital Input
    /// </summary>
    public partial class ucDigitalInputs : UserControl, IDigitalInputUCView
    {
        /// <summary>
        /// Digital Input controller
        /// </summary>
        private DigitalInputController controller;

        /// <summary>
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.IContainer components = null;

        /// <summary>
        /// Initializes a new instance of the <see cref="ucDigitalInputs"/> class.
        /// </summary>
        /// <param name="view">The view.</param>
        public ucDigitalInputs(IDigitalInputView view)
        {
            this.InitializeComponent();
            this.controller = new DigitalInputController(view);
        }

        #region Properties

        /// <summary>
        /// Gets or sets the Digital Input name.
        /// </summary>
        public string DigitalInputName
        {
            get { return this.lblDigitalInput.Text; }
            set { this.lblDigitalInput.Text = value; }
        }

        /// <summary>
        /// Set Status In ComboBox of DigitalInput Status
        /// </summary>
        /// <value>Calls the get status.</value>
        public List<string> SetStatus
        {
            set { this.cmbDigitalInputStatus.DataSource = value; }
        }

        /// <summary>
        /// Set Alarm In ComboBox of DigitalInput Alarm
        /// </summary>
        /// <value>Calls the get alarm.</value>
        public List<string> SetAlarm
        {
            set { this.cmbDigitalInputAlarm.DataSource = value; }
        }

        /// <summary>
        /// Gets or sets the status combobox index.
        /// </summary>
        public int Status
        {
            get
            {
                return this.cmbDigitalInputStatus.SelectedIndex;
            }

            set
            {
                this.cmbDigitalInputStatus.SelectedIndex = value;
            }
        }

        /// <summary>
        /// Gets or sets the alarm combobox index.
        /// </summary>
        public int Alarm
        {
            get
            {
                return this.cmbDigitalInputAlarm.SelectedIndex;
            }

            set
            {
                this.cmbDigitalInputAlarm.SelectedIndex = value;
            }
        }

        /// <summary>
        /// Gets or sets Set Status Label Forecolor
        /// </summary>
        /// <value>The set status fore color.</value>
        public Color SetStatusForeColor
        {
            get { return this.lblDigitalInputStatus.ForeColor; }
            set { this.lblDigitalInputStatus.ForeColor = value; }
        }

        /// <summary>
        /// Gets or sets Set Alarm Label ForeColor
        /// </summary>
        /// <value>The set alarm fore color.</value>
        public Color SetAlarmForeColor
        {
            get { return this.lblDigitalInputAlarm.ForeColor; }
            set { this.lblDigitalInputAlarm.ForeColor = value; }
        }

        #endregion Properties

        #region EventHandler

        /// <summary>
        /// Handles the Click event of the lblDigitalInputStatus control.
        /// </summary>
        /// <param name="sender">The source of the event.</param>
        /// <param name="e">The <see cref="System.EventArgs"/> instance containing the event data.</param>
        private void lblDigitalInputStatus_Click(object sender, System.EventArgs e)
        {
            this.controller.SetForeColor();
            this.lblDigitalInputStatus.ForeColor = Color.Blue;
            if (this.lblDigitalInput.Text == "Digital Input 1")
            {
                controller.SetInformation(
                                           "Status [ Digital Input 1 ]",
                                           "Disable",
                                           "NA",
                                           "NA",
                                           "NA",
                                           "Enable Digital i/p functionality of LT.");
            }
            else
            {
                controller.SetInformation(
                                           "Status [ Digital Input 2 ]",
                                           "Disable",
                                           "NA",
                                           "NA",
                                           "NA",
                                           "Enable Digital i/p functionality of LT.");
            }
        }

        /// <summary>
        /// Handles the Click event of the lblDigitalInputAlarm control.
        /// </summary>
        /// <param name="sender">The source of the event.</param>
        /// <param name="e">The <see cref="System.EventArgs"/> instance containing the event data.</param>
        private void lblDigitalInputAlarm_Click(object sender, System.EventArgs e)
        {
            this.controller.SetForeColor();
            this.lblDigitalInputAlarm.ForeColor = Color.Blue;
            if (this.lblDigitalInput.Text == "Digital Input 1")
            {
                this.controller.SetInformation(
                                            "Alarm [ Digital Input 1 ]",
                                            "Disable",
                                            "NA",
                                            "NA",
                                            "NA",
                                            "Alarm on level change (0 to 1) or (1 to 0).");
            }
            else
            {
                this.controller.SetInformation(
                                            "Alarm [ Digital Input 2 ]",
                                            "Disable",
                                            "NA",
                                            "NA",
                                            "NA",
                                            "Alarm on level change (0 to 1) or (1 to 0).");
            }
        }
        #endregion EventHandler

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
            this.tblDigitalInput = new System.Windows.Forms.TableLayoutPanel();
            this.lblDigitalInput = new System.Windows.Forms.Label();
            this.lblDigitalInputStatus = new System.Windows.Forms.Label();
            this.cmbDigitalInputStatus = new System.Windows.Forms.ComboBox();
            this.cmbDigitalInputAlarm = new System.Windows.Forms.ComboBox();
            this.lblDigitalInputAlarm = new System.Windows.Forms.Label();
            this.tblDigitalInput.SuspendLayout();
            this.SuspendLayout();
            // 
            // tblDigitalInput
            // 
            this.tblDigitalInput.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single;
            this.tblDigitalInput.ColumnCount = 2;
            this.tblDigitalInput.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 70F));
            this.tblDigitalInput.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30F));
            this.tblDigitalInput.Controls.Add(this.lblDigitalInput, 0, 0);
            this.tblDigitalInput.Controls.Add(this.lblDigitalInputStatus, 0, 1);
            this.tblDigitalInput.Controls.Add(this.cmbDigitalInputStatus, 1, 1);
            this.tblDigitalInput.Controls.Add(this.cmbDigitalInputAlarm, 1, 2);
            this.tblDigitalInput.Controls.Add(this.lblDigitalInputAlarm, 0, 2);
            this.tblDigitalInput.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tblDigitalInput.Location = new System.Drawing.Point(0, 0);
            this.tblDigitalInput.Name = "tblDigitalInput";
            this.tblDigitalInput.RowCount = 3;
            this.tblDigitalInput.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333F));
            this.tblDigitalInput.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 34.83146F));
            this.tblDigitalInput.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 32.58427F));
            this.tblDigitalInput.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20F));
            this.tblDigitalInput.Size = new System.Drawing.Size(602, 90);
            this.tblDigitalInput.TabIndex = 3;
            // 
            // lblDigitalInput
            // 
            this.lblDigitalInput.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.lblDigitalInput.BackColor = System.Drawing.Color.SlateGray;
            this.tblDigitalInput.SetColumnSpan(this.lblDigitalInput, 2);
            this.lblDigitalInput.Font = new System.Drawing.Font("Arial", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblDigitalInput.ForeColor = System.Drawing.Color.White;
            this.lblDigitalInput.Location = new System.Drawing.Point(1, 1);
            this.lblDigitalInput.Margin = new System.Windows.Forms.Padding(0);
            this.lblDigitalInput.Name = "lblDigitalInput";
            this.lblDigitalInput.Size = new System.Drawing.Size(600, 28);
            this.lblDigitalInput.TabIndex = 4;
            this.lblDigitalInput.Text = "Digital Input";
            this.lblDigitalInput.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // lblDigitalInputStatus
            // 
            this.lblDigitalInputStatus.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom)
            | System.Windows.Forms.AnchorStyles.Left)));
            this.lblDigitalInputStatus.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblDigitalInputStatus.Location = new System.Drawing.Point(4, 30);
            this.lblDigitalInputStatus.Name = "lblDigitalInputStatus";
            this.lblDigitalInputStatus.Size = new System.Drawing.Size(188, 29);
            this.lblDigitalInputStatus.TabIndex = 0;
            this.lblDigitalInputStatus.Text = "Status";
            this.lblDigitalInputStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.lblDigitalInputStatus.Click += new System.EventHandler(this.lblDigitalInputStatus_Click);
            // 
            // cmbDigitalInputStatus
            // 
            this.cmbDigitalInputStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cmbDigitalInputStatus.FlatStyle = System.Windows.Forms.FlatStyle.Popup;
            this.cmbDigitalInputStatus.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.cmbDigitalInputStatus.FormattingEnabled = true;
            this.cmbDigitalInputStatus.Location = new System.Drawing.Point(424, 33);
            this.cmbDigitalInputStatus.Name = "cmbDigitalInputStatus";
            this.cmbDigitalInputStatus.Size = new System.Drawing.Size(174, 24);
            this.cmbDigitalInputStatus.TabIndex = 13;
            // 
            // cmbDigitalInputAlarm
            // 
            this.cmbDigitalInputAlarm.Dock = System.Windows.Forms.DockStyle.Fill;
            this.cmbDigitalInputAlarm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cmbDigitalInputAlarm.FlatStyle = System.Windows.Forms.FlatStyle.Popup;
            this.cmbDigitalInputAlarm.Font = new System.Drawing.Font("Arial", 9.75F);
            this.cmbDigitalInputAlarm.FormattingEnabled = true;
            this.cmbDigitalInputAlarm.Location = new System.Drawing.Point(424, 63);
            this.cmbDigitalInputAlarm.Name = "cmbDigitalInputAlarm";
            this.cmbDigitalInputAlarm.Size = new System.Drawing.Size(174, 24);
            this.cmbDigitalInputAlarm.TabIndex = 12;
            // 
            // lblDigitalInputAlarm
            // 
            this.lblDigitalInputAlarm.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left)));
            this.lblDigitalInputAlarm.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblDigitalInputAlarm.Location = new System.Drawing.Point(4, 60);
            this.lblDigitalInputAlarm.Name = "lblDigitalInputAlarm";
            this.lblDigitalInputAlarm.Size = new System.Drawing.Size(188, 29);
            this.lblDigitalInputAlarm.TabIndex = 1;
            this.lblDigitalInputAlarm.Text = "Alarm";
            this.lblDigitalInputAlarm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.lblDigitalInputAlarm.Click += new System.EventHandler(this.lblDigitalInputAlarm_Click);
            // 
            // ucDigitalInputs
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.White;
            this.Controls.Add(this.tblDigitalInput);
            this.Name = "ucDigitalInputs";
            this.Size = new System.Drawing.Size(602, 90);
            this.tblDigitalInput.ResumeLayout(false);
            this.ResumeLayout(false);
        }

        #endregion

        #region Windows Designer Components

        /// <summary>
        /// Digital I/P Table layout
        /// </summary>
        private TableLayoutPanel tblDigitalInput;

        /// <summary>
        /// Digital I/P Label.
        /// </summary>
        private Label lblDigitalInput;

        /// <summary>
        /// Digital I/P Status Label.
        /// </summary>
        private Label lblDigitalInputStatus;

        /// <summary>
        /// Digital I/P Alarm Label.
        /// </summary>
        private Label lblDigitalInputAlarm;

        /// <summary>
        /// Digital I/P Answer Status ComboBox
        /// </summary>
        private ComboBox cmbDigitalInputStatus;

        /// <summary>
        /// Digital I/P Alarm Answer ComboBox
        /// </summary>
        private ComboBox cmbDigitalInputAlarm;
        #endregion Windows Designer Componets
    }
}
