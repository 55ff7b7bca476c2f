namespace ATS.UI
{
    partial class AutoExercize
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
            this.tcAutoExercize = new System.Windows.Forms.TabControl();
            this.tpAutoExercize = new System.Windows.Forms.TabPage();
            this.ucAutoExercizeEvent8 = new ATS.UI.UserControls.ucAutoExercize(this);
            this.ucAutoExercizeEvent7 = new ATS.UI.UserControls.ucAutoExercize(this);
            this.ucAutoExercizeEvent6 = new ATS.UI.UserControls.ucAutoExercize(this);
            this.ucAutoExercizeEvent5 = new ATS.UI.UserControls.ucAutoExercize(this);
            this.ucAutoExercizeEvent4 = new ATS.UI.UserControls.ucAutoExercize(this);
            this.ucAutoExercizeEvent3 = new ATS.UI.UserControls.ucAutoExercize(this);
            this.ucAutoExercizeEvent2 = new ATS.UI.UserControls.ucAutoExercize(this);
            this.ucAutoExercizeEvent1 = new ATS.UI.UserControls.ucAutoExercize(this);
            this.tabPage1 = new System.Windows.Forms.TabPage();
            this.ucAutoExercizeEvent16 = new ATS.UI.UserControls.ucAutoExercize(this);
            this.ucAutoExercizeEvent15 = new ATS.UI.UserControls.ucAutoExercize(this);
            this.ucAutoExercizeEvent14 = new ATS.UI.UserControls.ucAutoExercize(this);
            this.ucAutoExercizeEvent13 = new ATS.UI.UserControls.ucAutoExercize(this);
            this.ucAutoExercizeEvent12 = new ATS.UI.UserControls.ucAutoExercize(this);
            this.ucAutoExercizeEvent11 = new ATS.UI.UserControls.ucAutoExercize(this);
            this.ucAutoExercizeEvent10 = new ATS.UI.UserControls.ucAutoExercize(this);
            this.ucAutoExercizeEvent9 = new ATS.UI.UserControls.ucAutoExercize(this);
            this.tcAutoExercize.SuspendLayout();
            this.tpAutoExercize.SuspendLayout();
            this.tabPage1.SuspendLayout();
            this.SuspendLayout();
            // 
            // tcAutoExercize
            // 
            this.tcAutoExercize.Controls.Add(this.tpAutoExercize);
            this.tcAutoExercize.Controls.Add(this.tabPage1);
            this.tcAutoExercize.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tcAutoExercize.Font = new System.Drawing.Font("Arial", 12F);
            this.tcAutoExercize.Location = new System.Drawing.Point(0, 0);
            this.tcAutoExercize.Name = "tcAutoExercize";
            this.tcAutoExercize.SelectedIndex = 0;
            this.tcAutoExercize.Size = new System.Drawing.Size(745, 600);
            this.tcAutoExercize.TabIndex = 4;
            // 
            // tpAutoExercize
            // 
            this.tpAutoExercize.AutoScroll = true;
            this.tpAutoExercize.Controls.Add(this.ucAutoExercizeEvent8);
            this.tpAutoExercize.Controls.Add(this.ucAutoExercizeEvent7);
            this.tpAutoExercize.Controls.Add(this.ucAutoExercizeEvent6);
            this.tpAutoExercize.Controls.Add(this.ucAutoExercizeEvent5);
            this.tpAutoExercize.Controls.Add(this.ucAutoExercizeEvent4);
            this.tpAutoExercize.Controls.Add(this.ucAutoExercizeEvent3);
            this.tpAutoExercize.Controls.Add(this.ucAutoExercizeEvent2);
            this.tpAutoExercize.Controls.Add(this.ucAutoExercizeEvent1);
            this.tpAutoExercize.Location = new System.Drawing.Point(4, 27);
            this.tpAutoExercize.Name = "tpAutoExercize";
            this.tpAutoExercize.Padding = new System.Windows.Forms.Padding(3);
            this.tpAutoExercize.Size = new System.Drawing.Size(737, 569);
            this.tpAutoExercize.TabIndex = 0;
            this.tpAutoExercize.Text = "Auto Exercise Event (1-8)";
            this.tpAutoExercize.UseVisualStyleBackColor = true;
            // 
            // ucAutoExercizeEvent8
            // 
            this.ucAutoExercizeEvent8.AutoExercise = -1;
            this.ucAutoExercizeEvent8.BackColor = System.Drawing.Color.White;
            this.ucAutoExercizeEvent8.Duration = 0;
            this.ucAutoExercizeEvent8.EventDay = -1;
            this.ucAutoExercizeEvent8.EventOccurance = -1;
            this.ucAutoExercizeEvent8.LoadTransfer = -1;
            this.ucAutoExercizeEvent8.Location = new System.Drawing.Point(55, 1580);
            this.ucAutoExercizeEvent8.Margin = new System.Windows.Forms.Padding(4);
            this.ucAutoExercizeEvent8.Name = "ucAutoExercizeEvent8";
            this.ucAutoExercizeEvent8.AutoExerciseEventTitle = "Auto Exercise Event 8";
            this.ucAutoExercizeEvent8.SetRangeDuration = new decimal[] {
        new decimal(new int[] {
            1,
            0,
            0,
            0}),
        new decimal(new int[] {
            0,
            0,
            0,
            0}),
        new decimal(new int[] {
            50,
            0,
            0,
            0})};
            this.ucAutoExercizeEvent8.Size = new System.Drawing.Size(603, 212);
            this.ucAutoExercizeEvent8.StartTime = 0;
            this.ucAutoExercizeEvent8.TabIndex = 7;
            // 
            // ucAutoExercizeEvent7
            // 
            this.ucAutoExercizeEvent7.AutoExercise = -1;
            this.ucAutoExercizeEvent7.BackColor = System.Drawing.Color.White;
            this.ucAutoExercizeEvent7.Duration = 0;
            this.ucAutoExercizeEvent7.EventDay = -1;
            this.ucAutoExercizeEvent7.EventOccurance = -1;
            this.ucAutoExercizeEvent7.LoadTransfer = -1;
            this.ucAutoExercizeEvent7.Location = new System.Drawing.Point(55, 1360);
            this.ucAutoExercizeEvent7.Margin = new System.Windows.Forms.Padding(4);
            this.ucAutoExercizeEvent7.Name = "ucAutoExercizeEvent7";
            this.ucAutoExercizeEvent7.AutoExerciseEventTitle = "Auto Exercise Event 7";
            this.ucAutoExercizeEvent7.SetRangeDuration = new decimal[] {
        new decimal(new int[] {
            1,
            0,
            0,
            0}),
        new decimal(new int[] {
            0,
            0,
            0,
            0}),
        new decimal(new int[] {
            50,
            0,
            0,
            0})};
            this.ucAutoExercizeEvent7.Size = new System.Drawing.Size(603, 212);
            this.ucAutoExercizeEvent7.StartTime = 0;
            this.ucAutoExercizeEvent7.TabIndex = 6;
            // 
            // ucAutoExercizeEvent6
            // 
            this.ucAutoExercizeEvent6.AutoExercise = -1;
            this.ucAutoExercizeEvent6.BackColor = System.Drawing.Color.White;
            this.ucAutoExercizeEvent6.Duration = 0;
            this.ucAutoExercizeEvent6.EventDay = -1;
            this.ucAutoExercizeEvent6.EventOccurance = -1;
            this.ucAutoExercizeEvent6.LoadTransfer = -1;
            this.ucAutoExercizeEvent6.Location = new System.Drawing.Point(55, 1140);
            this.ucAutoExercizeEvent6.Margin = new System.Windows.Forms.Padding(4);
            this.ucAutoExercizeEvent6.Name = "ucAutoExercizeEvent6";
            this.ucAutoExercizeEvent6.AutoExerciseEventTitle = "Auto Exercise Event 6";
            this.ucAutoExercizeEvent6.SetRangeDuration = new decimal[] {
        new decimal(new int[] {
            1,
            0,
            0,
            0}),
        new decimal(new int[] {
            0,
            0,
            0,
            0}),
        new decimal(new int[] {
            50,
            0,
            0,
            0})};
            this.ucAutoExercizeEvent6.Size = new System.Drawing.Size(603, 212);
            this.ucAutoExercizeEvent6.StartTime = 0;
            this.ucAutoExercizeEvent6.TabIndex = 5;
            // 
            // ucAutoExercizeEvent5
            // 
            this.ucAutoExercizeEvent5.AutoExercise = -1;
            this.ucAutoExercizeEvent5.BackColor = System.Drawing.Color.White;
            this.ucAutoExercizeEvent5.Duration = 0;
            this.ucAutoExercizeEvent5.EventDay = -1;
            this.ucAutoExercizeEvent5.EventOccurance = -1;
            this.ucAutoExercizeEvent5.LoadTransfer = -1;
            this.ucAutoExercizeEvent5.Location = new System.Drawing.Point(55, 920);
            this.ucAutoExercizeEvent5.Margin = new System.Windows.Forms.Padding(4);
            this.ucAutoExercizeEvent5.Name = "ucAutoExercizeEvent5";
            this.ucAutoExercizeEvent5.AutoExerciseEventTitle = "Auto Exercise Event 5";
            this.ucAutoExercizeEvent5.SetRangeDuration = new decimal[] {
        new decimal(new int[] {
            1,
            0,
            0,
            0}),
        new decimal(new int[] {
            0,
            0,
            0,
            0}),
        new decimal(new int[] {
            50,
            0,
            0,
            0})};
            this.ucAutoExercizeEvent5.Size = new System.Drawing.Size(603, 212);
            this.ucAutoExercizeEvent5.StartTime = 0;
            this.ucAutoExercizeEvent5.TabIndex = 4;
            // 
            // ucAutoExercizeEvent4
            // 
            this.ucAutoExercizeEvent4.AutoExercise = -1;
            this.ucAutoExercizeEvent4.BackColor = System.Drawing.Color.White;
            this.ucAutoExercizeEvent4.Duration = 0;
            this.ucAutoExercizeEvent4.EventDay = -1;
            this.ucAutoExercizeEvent4.EventOccurance = -1;
            this.ucAutoExercizeEvent4.LoadTransfer = -1;
            this.ucAutoExercizeEvent4.Location = new System.Drawing.Point(55, 700);
            this.ucAutoExercizeEvent4.Margin = new System.Windows.Forms.Padding(4);
            this.ucAutoExercizeEvent4.Name = "ucAutoExercizeEvent4";
            this.ucAutoExercizeEvent4.AutoExerciseEventTitle = "Auto Exercise Event 4";
            this.ucAutoExercizeEvent4.SetRangeDuration = new decimal[] {
        new decimal(new int[] {
            1,
            0,
            0,
            0}),
        new decimal(new int[] {
            0,
            0,
            0,
            0}),
        new decimal(new int[] {
            50,
            0,
            0,
            0})};
            this.ucAutoExercizeEvent4.Size = new System.Drawing.Size(603, 212);
            this.ucAutoExercizeEvent4.StartTime = 0;
            this.ucAutoExercizeEvent4.TabIndex = 3;
            // 
            // ucAutoExercizeEvent3
            // 
            this.ucAutoExercizeEvent3.AutoExercise = -1;
            this.ucAutoExercizeEvent3.BackColor = System.Drawing.Color.White;
            this.ucAutoExercizeEvent3.Duration = 0;
            this.ucAutoExercizeEvent3.EventDay = -1;
            this.ucAutoExercizeEvent3.EventOccurance = -1;
            this.ucAutoExercizeEvent3.LoadTransfer = -1;
            this.ucAutoExercizeEvent3.Location = new System.Drawing.Point(55, 480);
            this.ucAutoExercizeEvent3.Margin = new System.Windows.Forms.Padding(4);
            this.ucAutoExercizeEvent3.Name = "ucAutoExercizeEvent3";
            this.ucAutoExercizeEvent3.AutoExerciseEventTitle = "Auto Exercise Event 3";
            this.ucAutoExercizeEvent3.SetRangeDuration = new decimal[] {
        new decimal(new int[] {
            1,
            0,
            0,
            0}),
        new decimal(new int[] {
            0,
            0,
            0,
            0}),
        new decimal(new int[] {
            50,
            0,
            0,
            0})};
            this.ucAutoExercizeEvent3.Size = new System.Drawing.Size(603, 212);
            this.ucAutoExercizeEvent3.StartTime = 0;
            this.ucAutoExercizeEvent3.TabIndex = 2;
            // 
            // ucAutoExercizeEvent2
            // 
            this.ucAutoExercizeEvent2.AutoExercise = -1;
            this.ucAutoExercizeEvent2.BackColor = System.Drawing.Color.White;
            this.ucAutoExercizeEvent2.Duration = 0;
            this.ucAutoExercizeEvent2.EventDay = -1;
            this.ucAutoExercizeEvent2.EventOccurance = -1;
            this.ucAutoExercizeEvent2.LoadTransfer = -1;
            this.ucAutoExercizeEvent2.Location = new System.Drawing.Point(55, 260);
            this.ucAutoExercizeEvent2.Margin = new System.Windows.Forms.Padding(4);
            this.ucAutoExercizeEvent2.Name = "ucAutoExercizeEvent2";
            this.ucAutoExercizeEvent2.AutoExerciseEventTitle = "Auto Exercise Event 2";
            this.ucAutoExercizeEvent2.SetRangeDuration = new decimal[] {
        new decimal(new int[] {
            1,
            0,
            0,
            0}),
        new decimal(new int[] {
            0,
            0,
            0,
            0}),
        new decimal(new int[] {
            50,
            0,
            0,
            0})};
            this.ucAutoExercizeEvent2.Size = new System.Drawing.Size(603, 212);
            this.ucAutoExercizeEvent2.StartTime = 0;
            this.ucAutoExercizeEvent2.TabIndex = 1;
            // 
            // ucAutoExercizeEvent1
            // 
            this.ucAutoExercizeEvent1.AutoExercise = -1;
            this.ucAutoExercizeEvent1.BackColor = System.Drawing.Color.White;
            this.ucAutoExercizeEvent1.Duration = 0;
            this.ucAutoExercizeEvent1.EventDay = -1;
            this.ucAutoExercizeEvent1.EventOccurance = -1;
            this.ucAutoExercizeEvent1.LoadTransfer = -1;
            this.ucAutoExercizeEvent1.Location = new System.Drawing.Point(55, 40);
            this.ucAutoExercizeEvent1.Margin = new System.Windows.Forms.Padding(4);
            this.ucAutoExercizeEvent1.Name = "ucAutoExercizeEvent1";
            this.ucAutoExercizeEvent1.AutoExerciseEventTitle = "Auto Exercise Event 1";
            this.ucAutoExercizeEvent1.SetRangeDuration = new decimal[] {
        new decimal(new int[] {
            1,
            0,
            0,
            0}),
        new decimal(new int[] {
            0,
            0,
            0,
            0}),
        new decimal(new int[] {
            50,
            0,
            0,
            0})};
            this.ucAutoExercizeEvent1.Size = new System.Drawing.Size(603, 212);
            this.ucAutoExercizeEvent1.StartTime = 0;
            this.ucAutoExercizeEvent1.TabIndex = 0;
            // 
            // tabPage1
            // 
            this.tabPage1.AutoScroll = true;
            this.tabPage1.Controls.Add(this.ucAutoExercizeEvent16);
            this.tabPage1.Controls.Add(this.ucAutoExercizeEvent15);
            this.tabPage1.Controls.Add(this.ucAutoExercizeEvent14);
            this.tabPage1.Controls.Add(this.ucAutoExercizeEvent13);
            this.tabPage1.Controls.Add(this.ucAutoExercizeEvent12);
            this.tabPage1.Controls.Add(this.ucAutoExercizeEvent11);
            this.tabPage1.Controls.Add(this.ucAutoExercizeEvent10);
            this.tabPage1.Controls.Add(this.ucAutoExercizeEvent9);
            this.tabPage1.Location = new System.Drawing.Point(4, 27);
            this.tabPage1.Name = "tabPage1";
            this.tabPage1.Padding = new System.Windows.Forms.Padding(3);
            this.tabPage1.Size = new System.Drawing.Size(737, 569);
            this.tabPage1.TabIndex = 1;
            this.tabPage1.Text = "Auto Exercise (9-16)";
            this.tabPage1.UseVisualStyleBackColor = true;
            // 
            // ucAutoExercizeEvent16
            // 
            this.ucAutoExercizeEvent16.AutoExercise = -1;
            this.ucAutoExercizeEvent16.BackColor = System.Drawing.Color.White;
            this.ucAutoExercizeEvent16.Duration = 0;
            this.ucAutoExercizeEvent16.EventDay = -1;
            this.ucAutoExercizeEvent16.EventOccurance = -1;
            this.ucAutoExercizeEvent16.LoadTransfer = -1;
            this.ucAutoExercizeEvent16.Location = new System.Drawing.Point(55, 1580);
            this.ucAutoExercizeEvent16.Margin = new System.Windows.Forms.Padding(4);
            this.ucAutoExercizeEvent16.Name = "ucAutoExercizeEvent16";
            this.ucAutoExercizeEvent16.AutoExerciseEventTitle = "Auto Exercise Event 16";
            this.ucAutoExercizeEvent16.SetRangeDuration = new decimal[] {
        new decimal(new int[] {
            1,
            0,
            0,
            0}),
        new decimal(new int[] {
            0,
            0,
            0,
            0}),
        new decimal(new int[] {
            50,
            0,
            0,
            0})};
            this.ucAutoExercizeEvent16.Size = new System.Drawing.Size(603, 212);
            this.ucAutoExercizeEvent16.StartTime = 0;
            this.ucAutoExercizeEvent16.TabIndex = 7;
            // 
            // ucAutoExercizeEvent15
            // 
            this.ucAutoExercizeEvent15.AutoExercise = -1;
            this.ucAutoExercizeEvent15.BackColor = System.Drawing.Color.White;
            this.ucAutoExercizeEvent15.Duration = 0;
            this.ucAutoExercizeEvent15.EventDay = -1;
            this.ucAutoExercizeEvent15.EventOccurance = -1;
            this.ucAutoExercizeEvent15.LoadTransfer = -1;
            this.ucAutoExercizeEvent15.Location = new System.Drawing.Point(55, 1360);
            this.ucAutoExercizeEvent15.Margin = new System.Windows.Forms.Padding(4);
            this.ucAutoExercizeEvent15.Name = "ucAutoExercizeEvent15";
            this.ucAutoExercizeEvent15.AutoExerciseEventTitle = "Auto Exercise Event 15";
            this.ucAutoExercizeEvent15.SetRangeDuration = new decimal[] {
        new decimal(new int[] {
            1,
            0,
            0,
            0}),
        new decimal(new int[] {
            0,
            0,
            0,
            0}),
        new decimal(new int[] {
            50,
            0,
            0,
            0})};
            this.ucAutoExercizeEvent15.Size = new System.Drawing.Size(603, 212);
            this.ucAutoExercizeEvent15.StartTime = 0;
            this.ucAutoExercizeEvent15.TabIndex = 6;
            // 
            // ucAutoExercizeEvent14
            // 
            this.ucAutoExercizeEvent14.AutoExercise = -1;
            this.ucAutoExercizeEvent14.BackColor = System.Drawing.Color.White;
            this.ucAutoExercizeEvent14.Duration = 0;
            this.ucAutoExercizeEvent14.EventDay = -1;
            this.ucAutoExercizeEvent14.EventOccurance = -1;
            this.ucAutoExercizeEvent14.LoadTransfer = -1;
            this.ucAutoExercizeEvent14.Location = new System.Drawing.Point(55, 1140);
            this.ucAutoExercizeEvent14.Margin = new System.Windows.Forms.Padding(4);
            this.ucAutoExercizeEvent14.Name = "ucAutoExercizeEvent14";
            this.ucAutoExercizeEvent14.AutoExerciseEventTitle = "Auto Exercise Event 14";
            this.ucAutoExercizeEvent14.SetRangeDuration = new decimal[] {
        new decimal(new int[] {
            1,
            0,
            0,
            0}),
        new decimal(new int[] {
            0,
            0,
            0,
            0}),
        new decimal(new int[] {
            50,
            0,
            0,
            0})};
            this.ucAutoExercizeEvent14.Size = new System.Drawing.Size(603, 212);
            this.ucAutoExercizeEvent14.StartTime = 0;
            this.ucAutoExercizeEvent14.TabIndex = 5;
            // 
            // ucAutoExercizeEvent13
            // 
            this.ucAutoExercizeEvent13.AutoExercise = -1;
            this.ucAutoExercizeEvent13.BackColor = System.Drawing.Color.White;
            this.ucAutoExercizeEvent13.Duration = 0;
            this.ucAutoExercizeEvent13.EventDay = -1;
            this.ucAutoExercizeEvent13.EventOccurance = -1;
            this.ucAutoExercizeEvent13.LoadTransfer = -1;
            this.ucAutoExercizeEvent13.Location = new System.Drawing.Point(55, 920);
            this.ucAutoExercizeEvent13.Margin = new System.Windows.Forms.Padding(4);
            this.ucAutoExercizeEvent13.Name = "ucAutoExercizeEvent13";
            this.ucAutoExercizeEvent13.AutoExerciseEventTitle = "Auto Exercise Event 13";
            this.ucAutoExercizeEvent13.SetRangeDuration = new decimal[] {
        new decimal(new int[] {
            1,
            0,
            0,
            0}),
        new decimal(new int[] {
            0,
            0,
            0,
            0}),
        new decimal(new int[] {
            50,
            0,
            0,
            0})};
            this.ucAutoExercizeEvent13.Size = new System.Drawing.Size(603, 212);
            this.ucAutoExercizeEvent13.StartTime = 0;
            this.ucAutoExercizeEvent13.TabIndex = 4;
            // 
            // ucAutoExercizeEvent12
            // 
            this.ucAutoExercizeEvent12.AutoExercise = -1;
            this.ucAutoExercizeEvent12.BackColor = System.Drawing.Color.White;
            this.ucAutoExercizeEvent12.Duration = 0;
            this.ucAutoExercizeEvent12.EventDay = -1;
            this.ucAutoExercizeEvent12.EventOccurance = -1;
            this.ucAutoExercizeEvent12.LoadTransfer = -1;
            this.ucAutoExercizeEvent12.Location = new System.Drawing.Point(55, 700);
            this.ucAutoExercizeEvent12.Margin = new System.Windows.Forms.Padding(4);
            this.ucAutoExercizeEvent12.Name = "ucAutoExercizeEvent12";
            this.ucAutoExercizeEvent12.AutoExerciseEventTitle = "Auto Exercise Event 12";
            this.ucAutoExercizeEvent12.SetRangeDuration = new decimal[] {
        new decimal(new int[] {
            1,
            0,
            0,
            0}),
        new decimal(new int[] {
            0,
            0,
            0,
            0}),
        new decimal(new int[] {
            50,
            0,
            0,
            0})};
            this.ucAutoExercizeEvent12.Size = new System.Drawing.Size(603, 212);
            this.ucAutoExercizeEvent12.StartTime = 0;
            this.ucAutoExercizeEvent12.TabIndex = 3;
            // 
            // ucAutoExercizeEvent11
            // 
            this.ucAutoExercizeEvent11.AutoExercise = -1;
            this.ucAutoExercizeEvent11.BackColor = System.Drawing.Color.White;
            this.ucAutoExercizeEvent11.Duration = 0;
            this.ucAutoExercizeEvent11.EventDay = -1;
            this.ucAutoExercizeEvent11.EventOccurance = -1;
            this.ucAutoExercizeEvent11.LoadTransfer = -1;
            this.ucAutoExercizeEvent11.Location = new System.Drawing.Point(55, 480);
            this.ucAutoExercizeEvent11.Margin = new System.Windows.Forms.Padding(4);
            this.ucAutoExercizeEvent11.Name = "ucAutoExercizeEvent11";
            this.ucAutoExercizeEvent11.AutoExerciseEventTitle = "Auto Exercise Event 11";
            this.ucAutoExercizeEvent11.SetRangeDuration = new decimal[] {
        new decimal(new int[] {
            1,
            0,
            0,
            0}),
        new decimal(new int[] {
            0,
            0,
            0,
            0}),
        new decimal(new int[] {
            50,
            0,
            0,
            0})};
            this.ucAutoExercizeEvent11.Size = new System.Drawing.Size(603, 212);
            this.ucAutoExercizeEvent11.StartTime = 0;
            this.ucAutoExercizeEvent11.TabIndex = 2;
            // 
            // ucAutoExercizeEvent10
            // 
            this.ucAutoExercizeEvent10.AutoExercise = -1;
            this.ucAutoExercizeEvent10.BackColor = System.Drawing.Color.White;
            this.ucAutoExercizeEvent10.Duration = 0;
            this.ucAutoExercizeEvent10.EventDay = -1;
            this.ucAutoExercizeEvent10.EventOccurance = -1;
            this.ucAutoExercizeEvent10.LoadTransfer = -1;
            this.ucAutoExercizeEvent10.Location = new System.Drawing.Point(55, 260);
            this.ucAutoExercizeEvent10.Margin = new System.Windows.Forms.Padding(4);
            this.ucAutoExercizeEvent10.Name = "ucAutoExercizeEvent10";
            this.ucAutoExercizeEvent10.AutoExerciseEventTitle = "Auto Exercise Event 10";
            this.ucAutoExercizeEvent10.SetRangeDuration = new decimal[] {
        new decimal(new int[] {
            1,
            0,
            0,
            0}),
        new decimal(new int[] {
            0,
            0,
            0,
            0}),
        new decimal(new int[] {
            50,
            0,
            0,
            0})};
            this.ucAutoExercizeEvent10.Size = new System.Drawing.Size(603, 212);
            this.ucAutoExercizeEvent10.StartTime = 0;
            this.ucAutoExercizeEvent10.TabIndex = 1;
            // 
            // ucAutoExercizeEvent9
            // 
            this.ucAutoExercizeEvent9.AutoExercise = -1;
            this.ucAutoExercizeEvent9.BackColor = System.Drawing.Color.White;
            this.ucAutoExercizeEvent9.Duration = 0;
            this.ucAutoExercizeEvent9.EventDay = -1;
            this.ucAutoExercizeEvent9.EventOccurance = -1;
            this.ucAutoExercizeEvent9.LoadTransfer = -1;
            this.ucAutoExercizeEvent9.Location = new System.Drawing.Point(55, 40);
            this.ucAutoExercizeEvent9.Margin = new System.Windows.Forms.Padding(4);
            this.ucAutoExercizeEvent9.Name = "ucAutoExercizeEvent9";
            this.ucAutoExercizeEvent9.AutoExerciseEventTitle = "Auto Exercise Event 9";
            this.ucAutoExercizeEvent9.SetRangeDuration = new decimal[] {
        new decimal(new int[] {
            1,
            0,
            0,
            0}),
        new decimal(new int[] {
            0,
            0,
            0,
            0}),
        new decimal(new int[] {
            50,
            0,
            0,
            0})};
            this.ucAutoExercizeEvent9.Size = new System.Drawing.Size(603, 212);
            this.ucAutoExercizeEvent9.StartTime = 0;
            this.ucAutoExercizeEvent9.TabIndex = 0;
            // 
            // AutoExercize
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.White;
            this.ClientSize = new System.Drawing.Size(745, 600);
            this.Controls.Add(this.tcAutoExercize);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None;
            this.Name = "AutoExercize";
            this.Text = "Modbus";
            this.Leave += new System.EventHandler(this.AutoExercize_Leave);
            // mono raises no Leave on a form hosted in another form, but does on its tab control.
            this.tcAutoExercize.Leave += new System.EventHandler(this.AutoExercize_Leave);
            this.tcAutoExercize.ResumeLayout(false);
            this.tpAutoExercize.ResumeLayout(false);
            this.tabPage1.ResumeLayout(false);
            this.ResumeLayout(false);

        }

        #endregion

        private System.Windows.Forms.TabControl tcAutoExercize;
        private System.Windows.Forms.TabPage tpAutoExercize;
        private UserControls.ucAutoExercize ucAutoExercizeEvent2;
        private UserControls.ucAutoExercize ucAutoExercizeEvent1;
        private UserControls.ucAutoExercize ucAutoExercizeEvent4;
        private UserControls.ucAutoExercize ucAutoExercizeEvent3;
        private UserControls.ucAutoExercize ucAutoExercizeEvent8;
        private UserControls.ucAutoExercize ucAutoExercizeEvent7;
        private UserControls.ucAutoExercize ucAutoExercizeEvent6;
        private UserControls.ucAutoExercize ucAutoExercizeEvent5;
        private System.Windows.Forms.TabPage tabPage1;
        private UserControls.ucAutoExercize ucAutoExercizeEvent16;
        private UserControls.ucAutoExercize ucAutoExercizeEvent15;
        private UserControls.ucAutoExercize ucAutoExercizeEvent14;
        private UserControls.ucAutoExercize ucAutoExercizeEvent13;
        private UserControls.ucAutoExercize ucAutoExercizeEvent12;
        private UserControls.ucAutoExercize ucAutoExercizeEvent11;
        private UserControls.ucAutoExercize ucAutoExercizeEvent10;
        private UserControls.ucAutoExercize ucAutoExercizeEvent9;

    }
}
