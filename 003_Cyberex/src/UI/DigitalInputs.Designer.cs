namespace Cyberex.UI {
    using System.ComponentModel;
    using System.Windows.Forms;
    using System.Drawing;
    
    public partial class DigitalInputs
    {
        IContainer components;
        TabControl tcDigitalInputs;
        TabPage tpDigitalInputs;
        Panel pnlDigitalInput1;
        Panel pnlDigitalInput2;

        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null)) {
                components.Dispose();
            }
            base.Dispose(disposing);
        }
        void InitializeComponent()
        {
        	this.tcDigitalInputs = new TabControl();
        	this.tpDigitalInputs = new TabPage();
        	this.pnlDigitalInput2 = new Panel();
        	this.pnlDigitalInput1 = new Panel();
        	this.tcDigitalInputs.SuspendLayout();
        	this.tpDigitalInputs.SuspendLayout();
        	this.SuspendLayout();
        	// 
        	// tcDigitalInputs
        	// 
        	this.tcDigitalInputs.Controls.Add(this.tpDigitalInputs);
        	this.tcDigitalInputs.Dock = DockStyle.Fill;
        	this.tcDigitalInputs.Font = new Font("Arial", 12F);
        	this.tcDigitalInputs.Location = new Point(0, 0);
        	this.tcDigitalInputs.Name = "tcDigitalInputs";
        	this.tcDigitalInputs.SelectedIndex = 0;
        	this.tcDigitalInputs.Size = new Size(745, 600);
        	this.tcDigitalInputs.TabIndex = 4;
        	// 
        	// tpDigitalInputs
        	// 
        	this.tpDigitalInputs.Controls.Add(this.pnlDigitalInput2);
        	this.tpDigitalInputs.Controls.Add(this.pnlDigitalInput1);
        	this.tpDigitalInputs.Location = new Point(4, 27);
        	this.tpDigitalInputs.Name = "tpDigitalInputs";
        	this.tpDigitalInputs.Padding = new Padding(3);
        	this.tpDigitalInputs.Size = new Size(737, 569);
        	this.tpDigitalInputs.TabIndex = 0;
        	this.tpDigitalInputs.Text = "Digital Inputs";
        	this.tpDigitalInputs.UseVisualStyleBackColor = true;
        	// 
        	// pnlDigitalInput2
        	// 
        	this.pnlDigitalInput2.Location = new Point(55, 160);
        	this.pnlDigitalInput2.Name = "pnlDigitalInput2";
        	this.pnlDigitalInput2.Size = new Size(602, 90);
        	this.pnlDigitalInput2.TabIndex = 3;
        	// 
        	// pnlDigitalInput1
        	// 
        	this.pnlDigitalInput1.Location = new Point(55, 40);
        	this.pnlDigitalInput1.Name = "pnlDigitalInput1";
        	this.pnlDigitalInput1.Size = new Size(602, 90);
        	this.pnlDigitalInput1.TabIndex = 2;
        	// 
        	// DigitalInputs
        	// 
        	this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
        	this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
         	this.BackColor = System.Drawing.Color.White;
        	this.ClientSize = new System.Drawing.Size(745, 600);
        	this.Controls.Add(this.tcDigitalInputs);
        	this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None;
        	this.Name = "DigitalInputs";
        	this.Text = "DigitalInputs";
        	this.tcDigitalInputs.Leave += new System.EventHandler(this.DigitalInputs_Leave);
        	this.tcDigitalInputs.ResumeLayout(false);
        	this.tpDigitalInputs.ResumeLayout(false);
        	this.ResumeLayout(false);
        }
    }
}
