namespace ATS.UI
{
    partial class Outputs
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
            this.tcOutputs = new System.Windows.Forms.TabControl();
            this.tpOutputs = new System.Windows.Forms.TabPage();
            this.ucOutput7 = new ATS.UI.UserControls.ucOutput();
            this.ucOutput6 = new ATS.UI.UserControls.ucOutput();
            this.ucOutput5 = new ATS.UI.UserControls.ucOutput();
            this.ucOutput4 = new ATS.UI.UserControls.ucOutput();
            this.ucOutput3 = new ATS.UI.UserControls.ucOutput();
            this.ucOutput2 = new ATS.UI.UserControls.ucOutput();
            this.ucOutput1 = new ATS.UI.UserControls.ucOutput();
            this.ucOutput8 = new ATS.UI.UserControls.ucOutput();
            this.ucOutput9 = new ATS.UI.UserControls.ucOutput();
            this.ucOutput10 = new ATS.UI.UserControls.ucOutput();
            this.tcOutputs.SuspendLayout();
            this.tpOutputs.SuspendLayout();
            this.SuspendLayout();
            // 
            // tcOutputs
            // 
            this.tcOutputs.Controls.Add(this.tpOutputs);
            this.tcOutputs.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tcOutputs.Font = new System.Drawing.Font("Arial", 12F);
            this.tcOutputs.Location = new System.Drawing.Point(0, 0);
            this.tcOutputs.Name = "tcOutputs";
            this.tcOutputs.SelectedIndex = 0;
            this.tcOutputs.Size = new System.Drawing.Size(745, 600);
            this.tcOutputs.TabIndex = 4;
            // 
            // tpOutputs
            // 
            this.tpOutputs.AutoScroll = true;
            this.tpOutputs.Controls.Add(this.ucOutput10);
            this.tpOutputs.Controls.Add(this.ucOutput9);
            this.tpOutputs.Controls.Add(this.ucOutput8);
            this.tpOutputs.Controls.Add(this.ucOutput7);
            this.tpOutputs.Controls.Add(this.ucOutput6);
            this.tpOutputs.Controls.Add(this.ucOutput5);
            this.tpOutputs.Controls.Add(this.ucOutput4);
            this.tpOutputs.Controls.Add(this.ucOutput3);
            this.tpOutputs.Controls.Add(this.ucOutput2);
            this.tpOutputs.Controls.Add(this.ucOutput1);
            this.tpOutputs.Location = new System.Drawing.Point(4, 27);
            this.tpOutputs.Name = "tpOutputs";
            this.tpOutputs.Padding = new System.Windows.Forms.Padding(3);
            this.tpOutputs.Size = new System.Drawing.Size(737, 569);
            this.tpOutputs.TabIndex = 0;
            this.tpOutputs.Text = "Outputs";
            this.tpOutputs.UseVisualStyleBackColor = true;
            // 
            // ucOutput7
            // 
            this.ucOutput7.Activation = -1;
            this.ucOutput7.BackColor = System.Drawing.Color.White;
            this.ucOutput7.Location = new System.Drawing.Point(55, 628);
            this.ucOutput7.Margin = new System.Windows.Forms.Padding(4, 4, 4, 4);
            this.ucOutput7.Name = "ucOutput7";
            this.ucOutput7.OutputName = "Output";
            this.ucOutput7.Size = new System.Drawing.Size(602, 90);
            this.ucOutput7.Source = -1;
            this.ucOutput7.TabIndex = 6;
            // 
            // ucOutput6
            // 
            this.ucOutput6.Activation = -1;
            this.ucOutput6.BackColor = System.Drawing.Color.White;
            this.ucOutput6.Location = new System.Drawing.Point(55, 530);
            this.ucOutput6.Margin = new System.Windows.Forms.Padding(4, 4, 4, 4);
            this.ucOutput6.Name = "ucOutput6";
            this.ucOutput6.OutputName = "Output";
            this.ucOutput6.Size = new System.Drawing.Size(602, 90);
            this.ucOutput6.Source = -1;
            this.ucOutput6.TabIndex = 5;
            // 
            // ucOutput5
            // 
            this.ucOutput5.Activation = -1;
            this.ucOutput5.BackColor = System.Drawing.Color.White;
            this.ucOutput5.Location = new System.Drawing.Point(55, 432);
            this.ucOutput5.Margin = new System.Windows.Forms.Padding(4, 4, 4, 4);
            this.ucOutput5.Name = "ucOutput5";
            this.ucOutput5.OutputName = "Output";
            this.ucOutput5.Size = new System.Drawing.Size(602, 90);
            this.ucOutput5.Source = -1;
            this.ucOutput5.TabIndex = 4;
            // 
            // ucOutput4
            // 
            this.ucOutput4.Activation = -1;
            this.ucOutput4.BackColor = System.Drawing.Color.White;
            this.ucOutput4.Location = new System.Drawing.Point(55, 334);
            this.ucOutput4.Margin = new System.Windows.Forms.Padding(4, 4, 4, 4);
            this.ucOutput4.Name = "ucOutput4";
            this.ucOutput4.OutputName = "Output";
            this.ucOutput4.Size = new System.Drawing.Size(602, 90);
            this.ucOutput4.Source = -1;
            this.ucOutput4.TabIndex = 3;
            // 
            // ucOutput3
            // 
            this.ucOutput3.Activation = -1;
            this.ucOutput3.BackColor = System.Drawing.Color.White;
            this.ucOutput3.Location = new System.Drawing.Point(55, 236);
            this.ucOutput3.Margin = new System.Windows.Forms.Padding(4, 4, 4, 4);
            this.ucOutput3.Name = "ucOutput3";
            this.ucOutput3.OutputName = "Output";
            this.ucOutput3.Size = new System.Drawing.Size(602, 90);
            this.ucOutput3.Source = -1;
            this.ucOutput3.TabIndex = 2;
            // 
            // ucOutput2
            // 
            this.ucOutput2.Activation = -1;
            this.ucOutput2.BackColor = System.Drawing.Color.White;
            this.ucOutput2.Location = new System.Drawing.Point(55, 138);
            this.ucOutput2.Margin = new System.Windows.Forms.Padding(4, 4, 4, 4);
            this.ucOutput2.Name = "ucOutput2";
            this.ucOutput2.OutputName = "Output";
            this.ucOutput2.Size = new System.Drawing.Size(602, 90);
            this.ucOutput2.Source = -1;
            this.ucOutput2.TabIndex = 1;
            // 
            // ucOutput1
            // 
            this.ucOutput1.Activation = -1;
            this.ucOutput1.BackColor = System.Drawing.Color.White;
            this.ucOutput1.Location = new System.Drawing.Point(55, 40);
            this.ucOutput1.Margin = new System.Windows.Forms.Padding(4, 4, 4, 4);
            this.ucOutput1.Name = "ucOutput1";
            this.ucOutput1.OutputName = "Output";
            this.ucOutput1.Size = new System.Drawing.Size(602, 90);
            this.ucOutput1.Source = -1;
            this.ucOutput1.TabIndex = 0;
            // 
            // ucOutput8
            // 
            this.ucOutput8.Activation = -1;
            this.ucOutput8.BackColor = System.Drawing.Color.White;
            this.ucOutput8.Location = new System.Drawing.Point(55, 726);
            this.ucOutput8.Margin = new System.Windows.Forms.Padding(4, 4, 4, 4);
            this.ucOutput8.Name = "ucOutput8";
            this.ucOutput8.OutputName = "Output";
            this.ucOutput8.Size = new System.Drawing.Size(602, 90);
            this.ucOutput8.Source = -1;
            this.ucOutput8.TabIndex = 7;
            // 
            // ucOutput9
            // 
            this.ucOutput9.Activation = -1;
            this.ucOutput9.BackColor = System.Drawing.Color.White;
            this.ucOutput9.Location = new System.Drawing.Point(55, 824);
            this.ucOutput9.Margin = new System.Windows.Forms.Padding(4, 4, 4, 4);
            this.ucOutput9.Name = "ucOutput9";
            this.ucOutput9.OutputName = "Output";
            this.ucOutput9.Size = new System.Drawing.Size(602, 90);
            this.ucOutput9.Source = -1;
            this.ucOutput9.TabIndex = 8;
            // 
            // ucOutput10
            // 
            this.ucOutput10.Activation = -1;
            this.ucOutput10.BackColor = System.Drawing.Color.White;
            this.ucOutput10.Location = new System.Drawing.Point(55, 922);
            this.ucOutput10.Margin = new System.Windows.Forms.Padding(4, 4, 4, 4);
            this.ucOutput10.Name = "ucOutput10";
            this.ucOutput10.OutputName = "Output";
            this.ucOutput10.Size = new System.Drawing.Size(602, 90);
            this.ucOutput10.Source = -1;
            this.ucOutput10.TabIndex = 9;
            // 
            // Outputs
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.White;
            this.ClientSize = new System.Drawing.Size(745, 600);
            this.Controls.Add(this.tcOutputs);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None;
            this.Name = "Outputs";
            this.Text = "Modbus";
            this.Leave += new System.EventHandler(this.Outputs_Leave);
            // mono raises no Leave on a form hosted in another form, but does on its tab control.
            this.tcOutputs.Leave += new System.EventHandler(this.Outputs_Leave);
            this.tcOutputs.ResumeLayout(false);
            this.tpOutputs.ResumeLayout(false);
            this.ResumeLayout(false);
        }

        private System.Windows.Forms.TabControl tcOutputs;
        private System.Windows.Forms.TabPage tpOutputs;
        private ATS.UI.UserControls.ucOutput ucOutput1;
        private ATS.UI.UserControls.ucOutput ucOutput7;
        private ATS.UI.UserControls.ucOutput ucOutput6;
        private ATS.UI.UserControls.ucOutput ucOutput5;
        private ATS.UI.UserControls.ucOutput ucOutput4;
        private ATS.UI.UserControls.ucOutput ucOutput3;
        private ATS.UI.UserControls.ucOutput ucOutput2;
        private ATS.UI.UserControls.ucOutput ucOutput10;
        private ATS.UI.UserControls.ucOutput ucOutput9;
        private ATS.UI.UserControls.ucOutput ucOutput8;
    }
}
