namespace Cyberex.UI {
    using System.ComponentModel;
    using System.Windows.Forms;
    using System.Drawing;
    
    public partial class AnalogInputs
    {
        IContainer components;
        TabControl tcAnalogInputs;
        TabPage tpAnalogInputs;
        Panel pnlAnalogInput1;

        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null)) {
                components.Dispose();
            }
            base.Dispose(disposing);
        }
        void InitializeComponent()
        {
        	this.tcAnalogInputs = new TabControl();
        	this.tpAnalogInputs = new TabPage();
        	this.pnlAnalogInput1 = new Panel();
        	this.tcAnalogInputs.SuspendLayout();
        	this.tpAnalogInputs.SuspendLayout();
        	this.SuspendLayout();
        	// 
        	// tcAnalogInputs
        	// 
        	this.tcAnalogInputs.Controls.Add(this.tpAnalogInputs);
        	this.tcAnalogInputs.Dock = DockStyle.Fill;
        	this.tcAnalogInputs.Font = new Font("Arial", 12F);
        	this.tcAnalogInputs.Location = new Point(0, 0);
        	this.tcAnalogInputs.Name = "tcAnalogInputs";
        	this.tcAnalogInputs.SelectedIndex = 0;
        	this.tcAnalogInputs.Size = new Size(745, 600);
        	this.tcAnalogInputs.TabIndex = 5;
        	// 
        	// tpAnalogInputs
        	// 
        	this.tpAnalogInputs.Controls.Add(this.pnlAnalogInput1);
        	this.tpAnalogInputs.Location = new Point(4, 27);
        	this.tpAnalogInputs.Name = "tpAnalogInputs";
        	this.tpAnalogInputs.Padding = new Padding(3);
        	this.tpAnalogInputs.Size = new Size(737, 569);
        	this.tpAnalogInputs.TabIndex = 0;
        	this.tpAnalogInputs.Text = "Analog Inputs";
        	this.tpAnalogInputs.UseVisualStyleBackColor = true;
        	// 
        	// pnlAnalogInput1
        	// 
        	this.pnlAnalogInput1.Location = new Point(55, 40);
        	this.pnlAnalogInput1.Name = "pnlAnalogInput1";
        	this.pnlAnalogInput1.Size = new Size(602, 120);
        	this.pnlAnalogInput1.TabIndex = 0;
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
        	this.Text = "AnalogInputs";
        	this.tcAnalogInputs.Leave += new System.EventHandler(this.AnalogInputs_Leave);
        	this.tcAnalogInputs.ResumeLayout(false);
        	this.tpAnalogInputs.ResumeLayout(false);
        	this.ResumeLayout(false);
        }
    }
}
