namespace Cyberex.Controller
{
    partial class ProgressBar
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

        #region Windows Form Designer generated code

        /// <summary>
        /// Required method for Designer support - do not modify
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            this.pbUpdateFirmware = new System.Windows.Forms.ProgressBar();
            this.SuspendLayout();
            // 
            // pbUpdateFirmware
            // 
            this.pbUpdateFirmware.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(88)))), ((int)(((byte)(230)))));
            this.pbUpdateFirmware.Location = new System.Drawing.Point(34, 47);
            this.pbUpdateFirmware.Name = "pbUpdateFirmware";
            this.pbUpdateFirmware.Size = new System.Drawing.Size(496, 25);
            this.pbUpdateFirmware.Step = 1;
            this.pbUpdateFirmware.Style = System.Windows.Forms.ProgressBarStyle.Continuous;
            this.pbUpdateFirmware.TabIndex = 14;
            // 
            // ProgressBar
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.SystemColors.ButtonHighlight;
            this.ClientSize = new System.Drawing.Size(565, 121);
            this.Controls.Add(this.pbUpdateFirmware);
            this.Name = "ProgressBar";
            this.ShowIcon = false;
            this.Text = "Reading / Writing status";
            this.ResumeLayout(false);

        }

        #endregion

        internal System.Windows.Forms.ProgressBar pbUpdateFirmware;
    }
}
