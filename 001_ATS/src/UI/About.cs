/*
 * Fixed-size dialog showing product labels and an Ok button that closes it. When first shown, it
 * replaces the version text set by the designer with the entry assembly's version.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
namespace ATS.UI
{
    public class About : Form
    {
        private System.ComponentModel.IContainer components = null;
        internal System.Windows.Forms.Label Label4;
        internal System.Windows.Forms.Label Label3;
        internal System.Windows.Forms.Label lblVer;
        internal System.Windows.Forms.Label Label1;
        private System.Windows.Forms.Button btnOk;

        public About()
        {
            InitializeComponent();
        }
        private void btnOk_Click(object sender, EventArgs e)
        {
            this.Close();
        }

        private void About_Shown(object sender, EventArgs e)
        {
            lblVer.Text = "Version:"+System.Reflection.Assembly.GetEntryAssembly().GetName().Version.ToString();
        }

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
            this.Label4 = new System.Windows.Forms.Label();
            this.Label3 = new System.Windows.Forms.Label();
            this.lblVer = new System.Windows.Forms.Label();
            this.Label1 = new System.Windows.Forms.Label();
            this.btnOk = new System.Windows.Forms.Button();
            this.SuspendLayout();
            // 
            // Label4
            // 
            this.Label4.Font = new System.Drawing.Font("Arial", 9.75F);
            this.Label4.Location = new System.Drawing.Point(12, 141);
            this.Label4.Name = "Label4";
            this.Label4.Size = new System.Drawing.Size(307, 64);
            this.Label4.TabIndex = 4;
            this.Label4.Text = "Description: Smart Config is used for configuring PRIRIDOR's controller products. Visit priridor.com for updates.";
            // 
            // Label3
            // 
            this.Label3.Font = new System.Drawing.Font("Arial", 9.75F);
            this.Label3.Location = new System.Drawing.Point(12, 108);
            this.Label3.Name = "Label3";
            this.Label3.Size = new System.Drawing.Size(255, 23);
            this.Label3.TabIndex = 5;
            this.Label3.Text = "Published By: PRIRIDOR Mechatronics";
            // 
            // lblVer
            // 
            this.lblVer.Font = new System.Drawing.Font("Arial", 9.75F);
            this.lblVer.Location = new System.Drawing.Point(12, 74);
            this.lblVer.Name = "lblVer";
            this.lblVer.Size = new System.Drawing.Size(307, 23);
            this.lblVer.TabIndex = 6;
            this.lblVer.Text = "Version: 9.8.8.61";
            // 
            // Label1
            // 
            this.Label1.Font = new System.Drawing.Font("Arial", 9.75F);
            this.Label1.Location = new System.Drawing.Point(12, 40);
            this.Label1.Name = "Label1";
            this.Label1.Size = new System.Drawing.Size(307, 23);
            this.Label1.TabIndex = 7;
            this.Label1.Text = "Product: Smart Config";
            // 
            // btnOk
            // 
            this.btnOk.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Right)));
            this.btnOk.Font = new System.Drawing.Font("Arial", 9.75F);
            this.btnOk.Location = new System.Drawing.Point(108, 212);
            this.btnOk.Name = "btnOk";
            this.btnOk.Size = new System.Drawing.Size(102, 35);
            this.btnOk.TabIndex = 20;
            this.btnOk.Text = "Ok";
            this.btnOk.UseVisualStyleBackColor = true;
            this.btnOk.Click += new System.EventHandler(this.btnOk_Click);
            // 
            // About
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(7F, 16F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.White;
            this.ClientSize = new System.Drawing.Size(331, 259);
            this.Controls.Add(this.btnOk);
            this.Controls.Add(this.Label4);
            this.Controls.Add(this.Label3);
            this.Controls.Add(this.lblVer);
            this.Controls.Add(this.Label1);
            this.Font = new System.Drawing.Font("Arial", 9.75F);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
            this.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "About";
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.Text = "About";
            this.Shown += new System.EventHandler(this.About_Shown);
            this.ResumeLayout(false);
        }
    }
}
