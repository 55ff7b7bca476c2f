namespace ATS.UI.UserControls
{
    partial class ucDigitalInput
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
            this.tblDigitalInput = new System.Windows.Forms.TableLayoutPanel();
            this.lblDigitalInput = new System.Windows.Forms.Label();
            this.txtDigitalInputName = new System.Windows.Forms.TextBox();
            this.lblDigitalInputName = new System.Windows.Forms.Label();
            this.lblDigitalInputActivationDelay = new System.Windows.Forms.Label();
            this.lblDigitalInputActivation = new System.Windows.Forms.Label();
            this.lblDigitalInputAction = new System.Windows.Forms.Label();
            this.lblDigitalInputPolarity = new System.Windows.Forms.Label();
            this.cmbDigitalInputActivation = new System.Windows.Forms.ComboBox();
            this.cmbDigitalInputAction = new System.Windows.Forms.ComboBox();
            this.cmbDigitalInputPolarity = new System.Windows.Forms.ComboBox();
            this.cmbDigitalInputSource = new System.Windows.Forms.ComboBox();
            this.lblDigitalInputSource = new System.Windows.Forms.Label();
            this.panel1 = new System.Windows.Forms.Panel();
            this.lblActivationDelayUnit = new System.Windows.Forms.Label();
            this.nudActivationDelay = new System.Windows.Forms.NumericUpDown();
            this.pnlDigitalInput = new System.Windows.Forms.Panel();
            this.tblDigitalInput.SuspendLayout();
            this.panel1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.nudActivationDelay)).BeginInit();
            this.pnlDigitalInput.SuspendLayout();
            this.SuspendLayout();
            // 
            // tblDigitalInput
            // 
            this.tblDigitalInput.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single;
            this.tblDigitalInput.ColumnCount = 2;
            this.tblDigitalInput.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 70F));
            this.tblDigitalInput.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30F));
            this.tblDigitalInput.Controls.Add(this.lblDigitalInput, 0, 0);
            this.tblDigitalInput.Controls.Add(this.txtDigitalInputName, 1, 2);
            this.tblDigitalInput.Controls.Add(this.lblDigitalInputName, 0, 2);
            this.tblDigitalInput.Controls.Add(this.lblDigitalInputActivationDelay, 0, 6);
            this.tblDigitalInput.Controls.Add(this.lblDigitalInputActivation, 0, 5);
            this.tblDigitalInput.Controls.Add(this.lblDigitalInputAction, 0, 4);
            this.tblDigitalInput.Controls.Add(this.lblDigitalInputPolarity, 0, 3);
            this.tblDigitalInput.Controls.Add(this.cmbDigitalInputActivation, 1, 5);
            this.tblDigitalInput.Controls.Add(this.cmbDigitalInputAction, 1, 4);
            this.tblDigitalInput.Controls.Add(this.cmbDigitalInputPolarity, 1, 3);
            this.tblDigitalInput.Controls.Add(this.cmbDigitalInputSource, 1, 1);
            this.tblDigitalInput.Controls.Add(this.lblDigitalInputSource, 0, 1);
            this.tblDigitalInput.Controls.Add(this.panel1, 1, 6);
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
            // lblDigitalInput
            // 
            this.lblDigitalInput.BackColor = System.Drawing.Color.SlateGray;
            this.tblDigitalInput.SetColumnSpan(this.lblDigitalInput, 2);
            this.lblDigitalInput.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblDigitalInput.Font = new System.Drawing.Font("Arial", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblDigitalInput.ForeColor = System.Drawing.Color.White;
            this.lblDigitalInput.Location = new System.Drawing.Point(1, 1);
            this.lblDigitalInput.Margin = new System.Windows.Forms.Padding(0);
            this.lblDigitalInput.Name = "lblDigitalInput";
            this.lblDigitalInput.Size = new System.Drawing.Size(601, 33);
            this.lblDigitalInput.TabIndex = 31;
            this.lblDigitalInput.Text = "Digital Input";
            this.lblDigitalInput.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // txtDigitalInputName
            // 
            this.txtDigitalInputName.Dock = System.Windows.Forms.DockStyle.Fill;
            this.txtDigitalInputName.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.txtDigitalInputName.Location = new System.Drawing.Point(425, 67);
            this.txtDigitalInputName.MaxLength = 20;
            this.txtDigitalInputName.Name = "txtDigitalInputName";
            this.txtDigitalInputName.Size = new System.Drawing.Size(174, 22);
            this.txtDigitalInputName.TabIndex = 27;
            this.txtDigitalInputName.Leave += new System.EventHandler(this.txtDigitalInputName_Leave);
            // 
            // lblDigitalInputName
            // 
            this.lblDigitalInputName.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left)));
            this.lblDigitalInputName.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblDigitalInputName.Location = new System.Drawing.Point(4, 64);
            this.lblDigitalInputName.Name = "lblDigitalInputName";
            this.lblDigitalInputName.Size = new System.Drawing.Size(188, 28);
            this.lblDigitalInputName.TabIndex = 24;
            this.lblDigitalInputName.Text = "Name";
            this.lblDigitalInputName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.lblDigitalInputName.Click += new System.EventHandler(this.lblDigitalInputName_Click);
            // 
            // lblDigitalInputActivationDelay
            // 
            this.lblDigitalInputActivationDelay.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left)));
            this.lblDigitalInputActivationDelay.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblDigitalInputActivationDelay.Location = new System.Drawing.Point(4, 180);
            this.lblDigitalInputActivationDelay.Name = "lblDigitalInputActivationDelay";
            this.lblDigitalInputActivationDelay.Size = new System.Drawing.Size(188, 31);
            this.lblDigitalInputActivationDelay.TabIndex = 7;
            this.lblDigitalInputActivationDelay.Text = "Activation Delay";
            this.lblDigitalInputActivationDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.lblDigitalInputActivationDelay.Click += new System.EventHandler(this.lblDigitalInputActivationDelay_Click);
            // 
            // lblDigitalInputActivation
            // 
            this.lblDigitalInputActivation.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left)));
            this.lblDigitalInputActivation.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblDigitalInputActivation.Location = new System.Drawing.Point(4, 151);
            this.lblDigitalInputActivation.Name = "lblDigitalInputActivation";
            this.lblDigitalInputActivation.Size = new System.Drawing.Size(188, 28);
            this.lblDigitalInputActivation.TabIndex = 6;
            this.lblDigitalInputActivation.Text = "Activation";
            this.lblDigitalInputActivation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.lblDigitalInputActivation.Click += new System.EventHandler(this.lblDigitalInputActivation_Click);
            // 
            // lblDigitalInputAction
            // 
            this.lblDigitalInputAction.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left)));
            this.lblDigitalInputAction.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblDigitalInputAction.Location = new System.Drawing.Point(4, 122);
            this.lblDigitalInputAction.Name = "lblDigitalInputAction";
            this.lblDigitalInputAction.Size = new System.Drawing.Size(188, 28);
            this.lblDigitalInputAction.TabIndex = 5;
            this.lblDigitalInputAction.Text = "Action";
            this.lblDigitalInputAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.lblDigitalInputAction.Click += new System.EventHandler(this.lblDigitalInputAction_Click);
            // 
            // lblDigitalInputPolarity
            // 
            this.lblDigitalInputPolarity.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left)));
            this.lblDigitalInputPolarity.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblDigitalInputPolarity.Location = new System.Drawing.Point(4, 93);
            this.lblDigitalInputPolarity.Name = "lblDigitalInputPolarity";
            this.lblDigitalInputPolarity.Size = new System.Drawing.Size(188, 28);
            this.lblDigitalInputPolarity.TabIndex = 1;
            this.lblDigitalInputPolarity.Text = "Polarity";
            this.lblDigitalInputPolarity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.lblDigitalInputPolarity.Click += new System.EventHandler(this.lblDigitalInputPolarity_Click);
            // 
            // cmbDigitalInputActivation
            // 
            this.cmbDigitalInputActivation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cmbDigitalInputActivation.FlatStyle = System.Windows.Forms.FlatStyle.Popup;
            this.cmbDigitalInputActivation.Font = new System.Drawing.Font("Arial", 9.75F);
            this.cmbDigitalInputActivation.FormattingEnabled = true;
            this.cmbDigitalInputActivation.Location = new System.Drawing.Point(425, 154);
            this.cmbDigitalInputActivation.Name = "cmbDigitalInputActivation";
            this.cmbDigitalInputActivation.Size = new System.Drawing.Size(174, 24);
            this.cmbDigitalInputActivation.TabIndex = 12;
            // 
            // cmbDigitalInputAction
            // 
            this.cmbDigitalInputAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cmbDigitalInputAction.FlatStyle = System.Windows.Forms.FlatStyle.Popup;
            this.cmbDigitalInputAction.Font = new System.Drawing.Font("Arial", 9.75F);
            this.cmbDigitalInputAction.FormattingEnabled = true;
            this.cmbDigitalInputAction.Location = new System.Drawing.Point(425, 125);
            this.cmbDigitalInputAction.Name = "cmbDigitalInputAction";
            this.cmbDigitalInputAction.Size = new System.Drawing.Size(174, 24);
            this.cmbDigitalInputAction.TabIndex = 11;
            // 
            // cmbDigitalInputPolarity
            // 
            this.cmbDigitalInputPolarity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cmbDigitalInputPolarity.FlatStyle = System.Windows.Forms.FlatStyle.Popup;
            this.cmbDigitalInputPolarity.Font = new System.Drawing.Font("Arial", 9.75F);
            this.cmbDigitalInputPolarity.FormattingEnabled = true;
            this.cmbDigitalInputPolarity.Location = new System.Drawing.Point(425, 96);
            this.cmbDigitalInputPolarity.Name = "cmbDigitalInputPolarity";
            this.cmbDigitalInputPolarity.Size = new System.Drawing.Size(174, 24);
            this.cmbDigitalInputPolarity.TabIndex = 10;
            // 
            // cmbDigitalInputSource
            // 
            this.cmbDigitalInputSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cmbDigitalInputSource.FlatStyle = System.Windows.Forms.FlatStyle.Popup;
            this.cmbDigitalInputSource.Font = new System.Drawing.Font("Arial", 9.75F);
            this.cmbDigitalInputSource.FormattingEnabled = true;
            this.cmbDigitalInputSource.Location = new System.Drawing.Point(425, 38);
            this.cmbDigitalInputSource.Name = "cmbDigitalInputSource";
            this.cmbDigitalInputSource.Size = new System.Drawing.Size(174, 24);
            this.cmbDigitalInputSource.TabIndex = 9;
            this.cmbDigitalInputSource.SelectedIndexChanged += new System.EventHandler(this.cmbDigitalInputSource_SelectedIndexChanged);
            // 
            // lblDigitalInputSource
            // 
            this.lblDigitalInputSource.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left)));
            this.lblDigitalInputSource.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblDigitalInputSource.Location = new System.Drawing.Point(4, 35);
            this.lblDigitalInputSource.Name = "lblDigitalInputSource";
            this.lblDigitalInputSource.Size = new System.Drawing.Size(188, 28);
            this.lblDigitalInputSource.TabIndex = 0;
            this.lblDigitalInputSource.Text = "Source";
            this.lblDigitalInputSource.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.lblDigitalInputSource.Click += new System.EventHandler(this.lblDigitalInputSource_Click);
            // 
            // panel1
            // 
            this.panel1.Controls.Add(this.lblActivationDelayUnit);
            this.panel1.Controls.Add(this.nudActivationDelay);
            this.panel1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.panel1.Location = new System.Drawing.Point(425, 183);
            this.panel1.Name = "panel1";
            this.panel1.Size = new System.Drawing.Size(174, 25);
            this.panel1.TabIndex = 32;
            // 
            // lblActivationDelayUnit
            // 
            this.lblActivationDelayUnit.Dock = System.Windows.Forms.DockStyle.Right;
            this.lblActivationDelayUnit.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblActivationDelayUnit.Location = new System.Drawing.Point(134, 0);
            this.lblActivationDelayUnit.Name = "lblActivationDelayUnit";
            this.lblActivationDelayUnit.Size = new System.Drawing.Size(40, 25);
            this.lblActivationDelayUnit.TabIndex = 24;
            this.lblActivationDelayUnit.Text = "Sec";
            this.lblActivationDelayUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // nudActivationDelay
            // 
            this.nudActivationDelay.BorderStyle = System.Windows.Forms.BorderStyle.None;
            this.nudActivationDelay.Dock = System.Windows.Forms.DockStyle.Left;
            this.nudActivationDelay.Font = new System.Drawing.Font("Arial", 9.75F);
            this.nudActivationDelay.Location = new System.Drawing.Point(0, 0);
            this.nudActivationDelay.Margin = new System.Windows.Forms.Padding(3, 5, 3, 3);
            this.nudActivationDelay.Maximum = new decimal(new int[] {
            50,
            0,
            0,
            0});
            this.nudActivationDelay.Name = "nudActivationDelay";
            this.nudActivationDelay.Size = new System.Drawing.Size(70, 18);
            this.nudActivationDelay.TabIndex = 23;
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
            // ucDigitalInput
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.White;
            this.Controls.Add(this.pnlDigitalInput);
            this.Name = "ucDigitalInput";
            this.Size = new System.Drawing.Size(603, 212);
            this.Load += new System.EventHandler(this.ucDigitalInput_Load);
            this.tblDigitalInput.ResumeLayout(false);
            this.tblDigitalInput.PerformLayout();
            this.panel1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.nudActivationDelay)).EndInit();
            this.pnlDigitalInput.ResumeLayout(false);
            this.ResumeLayout(false);

        }

        #endregion

        private System.Windows.Forms.TableLayoutPanel tblDigitalInput;
        private System.Windows.Forms.Label lblDigitalInputActivationDelay;
        private System.Windows.Forms.Label lblDigitalInputActivation;
        private System.Windows.Forms.Label lblDigitalInputAction;
        private System.Windows.Forms.Label lblDigitalInputPolarity;
        private System.Windows.Forms.Label lblDigitalInputSource; 
        private System.Windows.Forms.NumericUpDown nudActivationDelay;
        private System.Windows.Forms.ComboBox cmbDigitalInputActivation;
        private System.Windows.Forms.ComboBox cmbDigitalInputAction;
        private System.Windows.Forms.ComboBox cmbDigitalInputPolarity;
        private System.Windows.Forms.ComboBox cmbDigitalInputSource;
        private System.Windows.Forms.Panel pnlDigitalInput;
        private System.Windows.Forms.Label lblDigitalInputName;
        private System.Windows.Forms.TextBox txtDigitalInputName;
        private System.Windows.Forms.Label lblDigitalInput;
        private System.Windows.Forms.Panel panel1;
        private System.Windows.Forms.Label lblActivationDelayUnit;
    }
}
