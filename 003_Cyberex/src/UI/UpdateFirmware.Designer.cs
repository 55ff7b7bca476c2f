namespace Cyberex.UI
{
    using System.Windows.Forms;
    using System.ComponentModel;
    using System.Drawing;

    using Cyberex.Controller;
    /// <summary>
    /// Update Frimware Form Componet
    /// </summary>
    public partial class UpdateFirmware : Form, Cyberex.View.IUpdateFirmwareView
    {
        /// <summary>
        /// Update the firmware.
        /// </summary>
        public event System.EventHandler<System.EventArgs> UpdateFirmwareToDevice;

        /// <summary>
        /// Update Firmware Controoler  object
        /// </summary>
        private UpdateFirmwareController controller;
        /// <summary>
        /// Required designer variable.
        /// </summary>
        private IContainer components = null;

        internal Button btnUpdate;
        internal System.Windows.Forms.ProgressBar pbUpdateFirmware;

        /// <summary>
        /// Gets or sets the progress bar value.
        /// </summary>
        public int ProgressBarValue
        {
            get { return this.pbUpdateFirmware.Value; }
            set { this.pbUpdateFirmware.Value = value; }
        }

        /// <summary>
        /// Initializes a new instance of the <see cref="UpdateFirmware"/> class.
        /// </summary>
        public UpdateFirmware()
        {
            this.InitializeComponent();
            this.controller = new UpdateFirmwareController(this);
        }

        /// <summary>
        /// Handles the Click event of the btnUpdate control.
        /// </summary>
        /// <param name="sender">The source of the event.</param>
        /// <param name="e">The <see cref="System.EventArgs"/> instance containing the event data.</param>
        private void btnUpdate_Click(object sender, System.EventArgs e)
        {
            if (this.UpdateFirmwareToDevice != null)
            {
                this.Cursor = Cursors.WaitCursor;
                this.UpdateFirmwareToDevice(this, System.EventArgs.Empty);
                this.Cursor = Cursors.Default;
                this.Close();
            }
        }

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

        #region Windows Form Designer generated code

        /// <summary>
        /// Required method for Designer support - do not modify
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(UpdateFirmware));
            this.btnUpdate = new Button();
            this.pbUpdateFirmware = new System.Windows.Forms.ProgressBar();
            this.SuspendLayout();
            // 
            // btnUpdate
            // 
            this.btnUpdate.BackColor = Color.FromArgb(228, 232, 239);
            this.btnUpdate.Font = new Font("Arial", 11.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(0)));
            this.btnUpdate.ForeColor = Color.Black;
            this.btnUpdate.Location = new Point(193, 33);
            this.btnUpdate.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            this.btnUpdate.Name = "btnUpdate";
            this.btnUpdate.Size = new Size(145, 29);
            this.btnUpdate.TabIndex = 11;
            this.btnUpdate.Text = "Update Firmware";
            this.btnUpdate.UseVisualStyleBackColor = false;
            this.btnUpdate.Click += new System.EventHandler(this.btnUpdate_Click);
            // 
            // pbUpdateFirmware
            // 
            this.pbUpdateFirmware.ForeColor = Color.FromArgb(0, 88, 230);
            this.pbUpdateFirmware.Location = new Point(25, 97);
            this.pbUpdateFirmware.Name = "pbUpdateFirmware";
            this.pbUpdateFirmware.Size = new Size(496, 25);
            this.pbUpdateFirmware.Step = 5;
            this.pbUpdateFirmware.TabIndex = 12;
            // 
            // UpdateFirmware
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = AutoScaleMode.Font;
            this.BackColor = Color.White;
            this.ClientSize = new Size(544, 155);
            this.Controls.Add(this.pbUpdateFirmware);
            this.Controls.Add(this.btnUpdate);
            this.Font = new Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(0)));
            this.FormBorderStyle = FormBorderStyle.FixedDialog;
            this.Icon = ((Icon)(resources.GetObject("$this.Icon")));
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "UpdateFirmware";
            this.StartPosition = FormStartPosition.CenterScreen;
            this.Text = "Update Firmware";
            this.ResumeLayout(false);
        }

        #endregion
    }
}
