namespace ATS.UI
{
    partial class AnalogInputs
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

        private void InitializeComponent()
        {
            this.tcAnalogInputs = new System.Windows.Forms.TabControl();
            this.tpAnalogInputs = new System.Windows.Forms.TabPage();
            this.pnlAnalogInput = new System.Windows.Forms.Panel();
            this.tblAnalogInput = new System.Windows.Forms.TableLayoutPanel();
            this.lblInputTypeSelection = new System.Windows.Forms.Label();
            this.lblAnalogInput = new System.Windows.Forms.Label();
            this.cmbInputTypeSelection = new System.Windows.Forms.ComboBox();
            this.tcAnalogInputs.SuspendLayout();
            this.tpAnalogInputs.SuspendLayout();
            this.tblAnalogInput.SuspendLayout();
            this.SuspendLayout();
            // 
            // tcAnalogInputs
            // 
            this.tcAnalogInputs.Controls.Add(this.tpAnalogInputs);
            this.tcAnalogInputs.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tcAnalogInputs.Font = new System.Drawing.Font("Arial", 12F);
            this.tcAnalogInputs.Location = new System.Drawing.Point(0, 0);
            this.tcAnalogInputs.Name = "tcAnalogInputs";
            this.tcAnalogInputs.SelectedIndex = 0;
            this.tcAnalogInputs.Size = new System.Drawing.Size(745, 600);
            this.tcAnalogInputs.TabIndex = 4;
            // 
            // tpAnalogInputs
            // 
            this.tpAnalogInputs.AutoScroll = true;
            this.tpAnalogInputs.Controls.Add(this.pnlAnalogInput);
            this.tpAnalogInputs.Controls.Add(this.tblAnalogInput);
            this.tpAnalogInputs.Location = new System.Drawing.Point(4, 27);
            this.tpAnalogInputs.Name = "tpAnalogInputs";
            this.tpAnalogInputs.Padding = new System.Windows.Forms.Padding(3);
            this.tpAnalogInputs.Size = new System.Drawing.Size(737, 569);
            this.tpAnalogInputs.TabIndex = 0;
            this.tpAnalogInputs.Text = "Analog Inputs";
            this.tpAnalogInputs.UseVisualStyleBackColor = true;
            // 
            // pnlAnalogInput
            // 
            this.pnlAnalogInput.Location = new System.Drawing.Point(49, 120);
            this.pnlAnalogInput.Name = "pnlAnalogInput";
            this.pnlAnalogInput.Size = new System.Drawing.Size(603, 212);
            this.pnlAnalogInput.TabIndex = 7;
            // 
            // tblAnalogInput
            // 
            this.tblAnalogInput.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single;
            this.tblAnalogInput.ColumnCount = 2;
            this.tblAnalogInput.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 70F));
            this.tblAnalogInput.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30F));
            this.tblAnalogInput.Controls.Add(this.lblInputTypeSelection, 0, 1);
            this.tblAnalogInput.Controls.Add(this.lblAnalogInput, 0, 0);
            this.tblAnalogInput.Controls.Add(this.cmbInputTypeSelection, 1, 1);
            this.tblAnalogInput.Location = new System.Drawing.Point(49, 35);
            this.tblAnalogInput.Name = "tblAnalogInput";
            this.tblAnalogInput.RowCount = 2;
            this.tblAnalogInput.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50F));
            this.tblAnalogInput.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50F));
            this.tblAnalogInput.Size = new System.Drawing.Size(602, 60);
            this.tblAnalogInput.TabIndex = 6;
            // 
            // lblInputTypeSelection
            // 
            this.lblInputTypeSelection.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblInputTypeSelection.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblInputTypeSelection.Location = new System.Drawing.Point(4, 30);
            this.lblInputTypeSelection.Name = "lblInputTypeSelection";
            this.lblInputTypeSelection.Size = new System.Drawing.Size(413, 29);
            this.lblInputTypeSelection.TabIndex = 18;
            this.lblInputTypeSelection.Text = "Input Type Selection";
            this.lblInputTypeSelection.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.lblInputTypeSelection.Click += new System.EventHandler(this.lblInputTypeSelection_Click);
            // 
            // lblAnalogInput
            // 
            this.lblAnalogInput.BackColor = System.Drawing.Color.SlateGray;
            this.tblAnalogInput.SetColumnSpan(this.lblAnalogInput, 2);
            this.lblAnalogInput.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblAnalogInput.Font = new System.Drawing.Font("Arial", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblAnalogInput.ForeColor = System.Drawing.Color.White;
            this.lblAnalogInput.Location = new System.Drawing.Point(1, 1);
            this.lblAnalogInput.Margin = new System.Windows.Forms.Padding(0);
            this.lblAnalogInput.Name = "lblAnalogInput";
            this.lblAnalogInput.Size = new System.Drawing.Size(600, 28);
            this.lblAnalogInput.TabIndex = 11;
            this.lblAnalogInput.Text = "Analog Input";
            this.lblAnalogInput.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // cmbInputTypeSelection
            // 
            this.cmbInputTypeSelection.Dock = System.Windows.Forms.DockStyle.Fill;
            this.cmbInputTypeSelection.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cmbInputTypeSelection.FlatStyle = System.Windows.Forms.FlatStyle.Popup;
            this.cmbInputTypeSelection.Font = new System.Drawing.Font("Arial", 9.75F);
            this.cmbInputTypeSelection.FormattingEnabled = true;
            this.cmbInputTypeSelection.Location = new System.Drawing.Point(424, 33);
            this.cmbInputTypeSelection.Name = "cmbInputTypeSelection";
            this.cmbInputTypeSelection.Size = new System.Drawing.Size(174, 24);
            this.cmbInputTypeSelection.TabIndex = 17;
            this.cmbInputTypeSelection.SelectedIndexChanged += new System.EventHandler(this.cmbInputTypeSelection_SelectedIndexChanged);
            // 
            // AnalogInputs
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.White;
            this.ClientSize = new System.Drawing.Size(745, 600);
            this.Controls.Add(this.tcAnalogInputs);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None;
            this.Name = "AnalogInputs";
            this.Text = "Modbus";
            this.Load += new System.EventHandler(this.AnalogInputs_Load);
            this.Leave += new System.EventHandler(this.AnalogInputs_Leave);
            // mono raises no Leave on a form hosted in another form, but does on its tab control.
            this.tcAnalogInputs.Leave += new System.EventHandler(this.AnalogInputs_Leave);
            this.tcAnalogInputs.ResumeLayout(false);
            this.tpAnalogInputs.ResumeLayout(false);
            this.tblAnalogInput.ResumeLayout(false);
            this.ResumeLayout(false);
        }

        private System.Windows.Forms.TabControl tcAnalogInputs;
        private System.Windows.Forms.TabPage tpAnalogInputs;
        private System.Windows.Forms.TableLayoutPanel tblAnalogInput;
        private System.Windows.Forms.Label lblAnalogInput;
        private System.Windows.Forms.ComboBox cmbInputTypeSelection;
        private System.Windows.Forms.Label lblInputTypeSelection;
        private System.Windows.Forms.Panel pnlAnalogInput;
    }
}
