namespace ATS.UI.UserControls
{
    partial class ucOutput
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
            this.tblOutput = new System.Windows.Forms.TableLayoutPanel();
            this.lblOutputs = new System.Windows.Forms.Label();
            this.lblOutputSource = new System.Windows.Forms.Label();
            this.lblOutputActivation = new System.Windows.Forms.Label();
            this.cmbOutputSource = new System.Windows.Forms.ComboBox();
            this.cmbOutputActivation = new System.Windows.Forms.ComboBox();
            this.tblOutput.SuspendLayout();
            this.SuspendLayout();
            // 
            // tblOutput
            // 
            this.tblOutput.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single;
            this.tblOutput.ColumnCount = 2;
            this.tblOutput.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 65F));
            this.tblOutput.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35F));
            this.tblOutput.Controls.Add(this.lblOutputs, 0, 0);
            this.tblOutput.Controls.Add(this.lblOutputSource, 0, 1);
            this.tblOutput.Controls.Add(this.lblOutputActivation, 0, 2);
            this.tblOutput.Controls.Add(this.cmbOutputSource, 1, 1);
            this.tblOutput.Controls.Add(this.cmbOutputActivation, 1, 2);
            this.tblOutput.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tblOutput.Location = new System.Drawing.Point(0, 0);
            this.tblOutput.Name = "tblOutput";
            this.tblOutput.RowCount = 3;
            this.tblOutput.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333F));
            this.tblOutput.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333F));
            this.tblOutput.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333F));
            this.tblOutput.Size = new System.Drawing.Size(602, 90);
            this.tblOutput.TabIndex = 3;
            // 
            // lblOutputs
            // 
            this.lblOutputs.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.lblOutputs.BackColor = System.Drawing.Color.SlateGray;
            this.tblOutput.SetColumnSpan(this.lblOutputs, 2);
            this.lblOutputs.Font = new System.Drawing.Font("Arial", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblOutputs.ForeColor = System.Drawing.Color.White;
            this.lblOutputs.Location = new System.Drawing.Point(1, 1);
            this.lblOutputs.Margin = new System.Windows.Forms.Padding(0);
            this.lblOutputs.Name = "lblOutputs";
            this.lblOutputs.Size = new System.Drawing.Size(600, 28);
            this.lblOutputs.TabIndex = 4;
            this.lblOutputs.Text = "Output";
            this.lblOutputs.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // lblOutputSource
            // 
            this.lblOutputSource.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left)));
            this.lblOutputSource.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblOutputSource.Location = new System.Drawing.Point(4, 30);
            this.lblOutputSource.Name = "lblOutputSource";
            this.lblOutputSource.Size = new System.Drawing.Size(188, 28);
            this.lblOutputSource.TabIndex = 0;
            this.lblOutputSource.Text = "Source";
            this.lblOutputSource.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.lblOutputSource.Click += new System.EventHandler(this.lblOutputSource_Click);
            // 
            // lblOutputActivation
            // 
            this.lblOutputActivation.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left)));
            this.lblOutputActivation.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblOutputActivation.Location = new System.Drawing.Point(4, 59);
            this.lblOutputActivation.Name = "lblOutputActivation";
            this.lblOutputActivation.Size = new System.Drawing.Size(188, 30);
            this.lblOutputActivation.TabIndex = 1;
            this.lblOutputActivation.Text = "Activation";
            this.lblOutputActivation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.lblOutputActivation.Click += new System.EventHandler(this.lblOutputActivation_Click);
            // 
            // cmbOutputSource
            // 
            this.cmbOutputSource.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom)));
            this.cmbOutputSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cmbOutputSource.FlatStyle = System.Windows.Forms.FlatStyle.Popup;
            this.cmbOutputSource.Font = new System.Drawing.Font("Arial", 9.75F);
            this.cmbOutputSource.FormattingEnabled = true;
            this.cmbOutputSource.Location = new System.Drawing.Point(394, 33);
            this.cmbOutputSource.Name = "cmbOutputSource";
            this.cmbOutputSource.Size = new System.Drawing.Size(204, 24);
            this.cmbOutputSource.TabIndex = 8;
            this.cmbOutputSource.SelectedIndexChanged += new System.EventHandler(this.cmbOutputSource_SelectedIndexChanged);
            // 
            // cmbOutputActivation
            // 
            this.cmbOutputActivation.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom)));
            this.cmbOutputActivation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cmbOutputActivation.FlatStyle = System.Windows.Forms.FlatStyle.Popup;
            this.cmbOutputActivation.Font = new System.Drawing.Font("Arial", 9.75F);
            this.cmbOutputActivation.FormattingEnabled = true;
            this.cmbOutputActivation.Location = new System.Drawing.Point(394, 62);
            this.cmbOutputActivation.Name = "cmbOutputActivation";
            this.cmbOutputActivation.Size = new System.Drawing.Size(204, 24);
            this.cmbOutputActivation.TabIndex = 9;
            // 
            // ucOutput
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.White;
            this.Controls.Add(this.tblOutput);
            this.Name = "ucOutput";
            this.Size = new System.Drawing.Size(602, 90);
            this.Load += new System.EventHandler(this.ucOutput_Load);
            this.tblOutput.ResumeLayout(false);
            this.ResumeLayout(false);

        }

        #endregion

        private System.Windows.Forms.TableLayoutPanel tblOutput;
        private System.Windows.Forms.Label lblOutputs;
        private System.Windows.Forms.Label lblOutputSource;
        private System.Windows.Forms.Label lblOutputActivation;
        private System.Windows.Forms.ComboBox cmbOutputSource;
        private System.Windows.Forms.ComboBox cmbOutputActivation;
    }
}
