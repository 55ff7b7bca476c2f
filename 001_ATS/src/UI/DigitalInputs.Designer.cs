namespace ATS.UI
{
    partial class DigitalInputs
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
            this.tcDigitalInputs = new System.Windows.Forms.TabControl();
            this.tpDigitalInputs = new System.Windows.Forms.TabPage();
            this.ucDigitalInputI = new ATS.UI.UserControls.ucDigitalInput();
            this.ucDigitalInputH = new ATS.UI.UserControls.ucDigitalInput();
            this.ucDigitalInputG = new ATS.UI.UserControls.ucDigitalInput();
            this.ucDigitalInputE = new ATS.UI.UserControls.ucDigitalInput();
            this.ucDigitalInputD = new ATS.UI.UserControls.ucDigitalInput();
            this.ucDigitalInputC = new ATS.UI.UserControls.ucDigitalInput();
            this.ucDigitalInputB = new ATS.UI.UserControls.ucDigitalInput();
            this.ucDigitalInputA = new ATS.UI.UserControls.ucDigitalInput();
            this.tcDigitalInputs.SuspendLayout();
            this.tpDigitalInputs.SuspendLayout();
            this.SuspendLayout();
            // 
            // tcDigitalInputs
            // 
            this.tcDigitalInputs.Controls.Add(this.tpDigitalInputs);
            this.tcDigitalInputs.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tcDigitalInputs.Font = new System.Drawing.Font("Arial", 12F);
            this.tcDigitalInputs.Location = new System.Drawing.Point(0, 0);
            this.tcDigitalInputs.Name = "tcDigitalInputs";
            this.tcDigitalInputs.SelectedIndex = 0;
            this.tcDigitalInputs.Size = new System.Drawing.Size(745, 600);
            this.tcDigitalInputs.TabIndex = 4;
            // 
            // tpDigitalInputs
            // 
            this.tpDigitalInputs.AutoScroll = true;
            this.tpDigitalInputs.Controls.Add(this.ucDigitalInputI);
            this.tpDigitalInputs.Controls.Add(this.ucDigitalInputH);
            this.tpDigitalInputs.Controls.Add(this.ucDigitalInputG);
            this.tpDigitalInputs.Controls.Add(this.ucDigitalInputE);
            this.tpDigitalInputs.Controls.Add(this.ucDigitalInputD);
            this.tpDigitalInputs.Controls.Add(this.ucDigitalInputC);
            this.tpDigitalInputs.Controls.Add(this.ucDigitalInputB);
            this.tpDigitalInputs.Controls.Add(this.ucDigitalInputA);
            this.tpDigitalInputs.Location = new System.Drawing.Point(4, 27);
            this.tpDigitalInputs.Name = "tpDigitalInputs";
            this.tpDigitalInputs.Padding = new System.Windows.Forms.Padding(3);
            this.tpDigitalInputs.Size = new System.Drawing.Size(737, 569);
            this.tpDigitalInputs.TabIndex = 0;
            this.tpDigitalInputs.Text = "Digital Inputs";
            this.tpDigitalInputs.UseVisualStyleBackColor = true;
            // 
            // ucDigitalInputI
            // 
            this.ucDigitalInputI.Action = -1;
            this.ucDigitalInputI.Activation = -1;
            this.ucDigitalInputI.ActivationDelay = 0;
            this.ucDigitalInputI.BackColor = System.Drawing.Color.White;
            this.ucDigitalInputI.InputHeaderName = "Digital Input";
            this.ucDigitalInputI.InputName = "";
            this.ucDigitalInputI.Location = new System.Drawing.Point(55, 1655);
            this.ucDigitalInputI.Margin = new System.Windows.Forms.Padding(4);
            this.ucDigitalInputI.Name = "ucDigitalInputI";
            this.ucDigitalInputI.Polarity = -1;
            this.ucDigitalInputI.RangeActivationDelay = new decimal[] {
        1M,
        0M,
        50M};
            this.ucDigitalInputI.Size = new System.Drawing.Size(603, 220);
            this.ucDigitalInputI.TabIndex = 8;
            // 
            // ucDigitalInputH
            // 
            this.ucDigitalInputH.Action = -1;
            this.ucDigitalInputH.Activation = -1;
            this.ucDigitalInputH.ActivationDelay = 0;
            this.ucDigitalInputH.BackColor = System.Drawing.Color.White;
            this.ucDigitalInputH.InputHeaderName = "Digital Input";
            this.ucDigitalInputH.InputName = "";
            this.ucDigitalInputH.Location = new System.Drawing.Point(55, 1425);
            this.ucDigitalInputH.Margin = new System.Windows.Forms.Padding(4);
            this.ucDigitalInputH.Name = "ucDigitalInputH";
            this.ucDigitalInputH.Polarity = -1;
            this.ucDigitalInputH.RangeActivationDelay = new decimal[] {
        1M,
        0M,
        50M};
            this.ucDigitalInputH.Size = new System.Drawing.Size(603, 220);
            this.ucDigitalInputH.TabIndex = 7;
            // 
            // ucDigitalInputG
            // 
            this.ucDigitalInputG.Action = -1;
            this.ucDigitalInputG.Activation = -1;
            this.ucDigitalInputG.ActivationDelay = 0;
            this.ucDigitalInputG.BackColor = System.Drawing.Color.White;
            this.ucDigitalInputG.InputHeaderName = "Digital Input";
            this.ucDigitalInputG.InputName = "";
            this.ucDigitalInputG.Location = new System.Drawing.Point(55, 1195);
            this.ucDigitalInputG.Margin = new System.Windows.Forms.Padding(4);
            this.ucDigitalInputG.Name = "ucDigitalInputG";
            this.ucDigitalInputG.Polarity = -1;
            this.ucDigitalInputG.RangeActivationDelay = new decimal[] {
        1M,
        0M,
        50M};
            this.ucDigitalInputG.Size = new System.Drawing.Size(603, 220);
            this.ucDigitalInputG.TabIndex = 6;
            // 
            // ucDigitalInputE
            // 
            this.ucDigitalInputE.Action = -1;
            this.ucDigitalInputE.Activation = -1;
            this.ucDigitalInputE.ActivationDelay = 0;
            this.ucDigitalInputE.BackColor = System.Drawing.Color.White;
            this.ucDigitalInputE.InputHeaderName = "Digital Input";
            this.ucDigitalInputE.InputName = "";
            this.ucDigitalInputE.Location = new System.Drawing.Point(55, 962);
            this.ucDigitalInputE.Margin = new System.Windows.Forms.Padding(4);
            this.ucDigitalInputE.Name = "ucDigitalInputE";
            this.ucDigitalInputE.Polarity = -1;
            this.ucDigitalInputE.RangeActivationDelay = new decimal[] {
        1M,
        0M,
        50M};
            this.ucDigitalInputE.Size = new System.Drawing.Size(603, 220);
            this.ucDigitalInputE.TabIndex = 4;
            // 
            // ucDigitalInputD
            // 
            this.ucDigitalInputD.Action = -1;
            this.ucDigitalInputD.Activation = -1;
            this.ucDigitalInputD.ActivationDelay = 0;
            this.ucDigitalInputD.BackColor = System.Drawing.Color.White;
            this.ucDigitalInputD.InputHeaderName = "Digital Input";
            this.ucDigitalInputD.InputName = "";
            this.ucDigitalInputD.Location = new System.Drawing.Point(55, 732);
            this.ucDigitalInputD.Margin = new System.Windows.Forms.Padding(4);
            this.ucDigitalInputD.Name = "ucDigitalInputD";
            this.ucDigitalInputD.Polarity = -1;
            this.ucDigitalInputD.RangeActivationDelay = new decimal[] {
        1M,
        0M,
        50M};
            this.ucDigitalInputD.Size = new System.Drawing.Size(603, 220);
            this.ucDigitalInputD.TabIndex = 3;
            // 
            // ucDigitalInputC
            // 
            this.ucDigitalInputC.Action = -1;
            this.ucDigitalInputC.Activation = -1;
            this.ucDigitalInputC.ActivationDelay = 0;
            this.ucDigitalInputC.BackColor = System.Drawing.Color.White;
            this.ucDigitalInputC.InputHeaderName = "Digital Input";
            this.ucDigitalInputC.InputName = "";
            this.ucDigitalInputC.Location = new System.Drawing.Point(55, 500);
            this.ucDigitalInputC.Margin = new System.Windows.Forms.Padding(4);
            this.ucDigitalInputC.Name = "ucDigitalInputC";
            this.ucDigitalInputC.Polarity = -1;
            this.ucDigitalInputC.RangeActivationDelay = new decimal[] {
        1M,
        0M,
        50M};
            this.ucDigitalInputC.Size = new System.Drawing.Size(603, 220);
            this.ucDigitalInputC.TabIndex = 2;
            // 
            // ucDigitalInputB
            // 
            this.ucDigitalInputB.Action = -1;
            this.ucDigitalInputB.Activation = -1;
            this.ucDigitalInputB.ActivationDelay = 0;
            this.ucDigitalInputB.BackColor = System.Drawing.Color.White;
            this.ucDigitalInputB.InputHeaderName = "Digital Input";
            this.ucDigitalInputB.InputName = "";
            this.ucDigitalInputB.Location = new System.Drawing.Point(55, 270);
            this.ucDigitalInputB.Margin = new System.Windows.Forms.Padding(4);
            this.ucDigitalInputB.Name = "ucDigitalInputB";
            this.ucDigitalInputB.Polarity = -1;
            this.ucDigitalInputB.RangeActivationDelay = new decimal[] {
        1M,
        0M,
        50M};
            this.ucDigitalInputB.Size = new System.Drawing.Size(603, 220);
            this.ucDigitalInputB.TabIndex = 1;
            // 
            // ucDigitalInputA
            // 
            this.ucDigitalInputA.Action = -1;
            this.ucDigitalInputA.Activation = -1;
            this.ucDigitalInputA.ActivationDelay = 0;
            this.ucDigitalInputA.BackColor = System.Drawing.Color.White;
            this.ucDigitalInputA.InputHeaderName = "Digital Input";
            this.ucDigitalInputA.InputName = "";
            this.ucDigitalInputA.Location = new System.Drawing.Point(55, 40);
            this.ucDigitalInputA.Margin = new System.Windows.Forms.Padding(4);
            this.ucDigitalInputA.Name = "ucDigitalInputA";
            this.ucDigitalInputA.Polarity = -1;
            this.ucDigitalInputA.RangeActivationDelay = new decimal[] {
        1M,
        0M,
        50M};
            this.ucDigitalInputA.Size = new System.Drawing.Size(603, 220);
            this.ucDigitalInputA.TabIndex = 0;
            this.ucDigitalInputA.SizeChanged += new System.EventHandler(this.ucDigitalInputA_SizeChanged);
            // 
            // DigitalInputs
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.White;
            this.ClientSize = new System.Drawing.Size(745, 600);
            this.Controls.Add(this.tcDigitalInputs);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None;
            this.Name = "DigitalInputs";
            this.Text = "Modbus";
            this.Leave += new System.EventHandler(this.DigitalInputs_Leave);
            // mono raises no Leave on a form hosted in another form, but does on its tab control.
            this.tcDigitalInputs.Leave += new System.EventHandler(this.DigitalInputs_Leave);
            this.tcDigitalInputs.ResumeLayout(false);
            this.tpDigitalInputs.ResumeLayout(false);
            this.ResumeLayout(false);

        }

        #endregion

        private System.Windows.Forms.TabControl tcDigitalInputs;
        private System.Windows.Forms.TabPage tpDigitalInputs;     
        private UserControls.ucDigitalInput ucDigitalInputI;
        private UserControls.ucDigitalInput ucDigitalInputH;
        private UserControls.ucDigitalInput ucDigitalInputG;
        private UserControls.ucDigitalInput ucDigitalInputE;
        private UserControls.ucDigitalInput ucDigitalInputD;
        private UserControls.ucDigitalInput ucDigitalInputC;
        private UserControls.ucDigitalInput ucDigitalInputB;
        private UserControls.ucDigitalInput ucDigitalInputA;
    }
}
