using System;
using System.Drawing;
using System.Windows.Forms;
using ATS.UI.UserControls;

namespace ATS.UI
{
    public partial class Timers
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

        private void InitializeComponent()
        {
            this.tcTimers = new System.Windows.Forms.TabControl();
            this.pnlSourceControlTimers = new System.Windows.Forms.Panel();
            this.lblSourceControlTimers = new System.Windows.Forms.Label();
            this.ucTimerTransientDelay = new ucTimer();
            this.ucTimerStartDelay = new ucTimer();
            this.ucTimerWarmingUpTime = new ucTimer();
            this.ucTimerS2FailDelay = new ucTimer();
            this.ucTimerTransferTime = new ucTimer();
            this.ucTimerReturnDelay = new ucTimer();
            this.ucTimerCoolingTime = new ucTimer();
            this.ucTimerS2TransientDelay = new ucTimer();
            this.ucTimerFailToStopDelay = new ucTimer();
            this.ucTimerContactorClosePulseDelay = new ucTimer();
            this.ucTimerContactorTripPulseDelay = new ucTimer();
            this.ucTimerContactorFeedbackDelay = new ucTimer();
            this.ucTimerNeutralPositionWaitDelay = new ucTimer();
            this.pnlGeneralTimers = new System.Windows.Forms.Panel();
            this.lblGeneralTimers = new System.Windows.Forms.Label();
            this.ucTimerPowerSaveModeDelay = new ucTimer();
            this.ucTimerScreenChangeoverTime = new ucTimer();
            this.ucTimerSounderAlarm = new ucTimer();
            this.ucTimerTestModeRunDuration = new ucTimer();
            this.tpTimers = new System.Windows.Forms.TabPage();
            this.ucTimerContactorOutputWaitDelay = new ATS.UI.UserControls.ucTimer();
            this.tcTimers.SuspendLayout();
            this.pnlSourceControlTimers.SuspendLayout();
            this.pnlGeneralTimers.SuspendLayout();
            this.tpTimers.SuspendLayout();
            this.SuspendLayout();
            // 
            // tcTimers
            // 
            this.tcTimers.Controls.Add(this.tpTimers);
            this.tcTimers.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tcTimers.Font = new System.Drawing.Font("Arial", 12F);
            this.tcTimers.Location = new System.Drawing.Point(0, 0);
            this.tcTimers.Name = "tcTimers";
            this.tcTimers.SelectedIndex = 0;
            this.tcTimers.Size = new System.Drawing.Size(745, 600);
            this.tcTimers.TabIndex = 4;
            // 
            // pnlSourceControlTimers
            // 
            this.pnlSourceControlTimers.Controls.Add(this.ucTimerContactorOutputWaitDelay);
            this.pnlSourceControlTimers.Controls.Add(this.ucTimerNeutralPositionWaitDelay);
            this.pnlSourceControlTimers.Controls.Add(this.ucTimerContactorFeedbackDelay);
            this.pnlSourceControlTimers.Controls.Add(this.ucTimerContactorTripPulseDelay);
            this.pnlSourceControlTimers.Controls.Add(this.ucTimerContactorClosePulseDelay);
            this.pnlSourceControlTimers.Controls.Add(this.ucTimerFailToStopDelay);
            this.pnlSourceControlTimers.Controls.Add(this.ucTimerS2TransientDelay);
            this.pnlSourceControlTimers.Controls.Add(this.ucTimerCoolingTime);
            this.pnlSourceControlTimers.Controls.Add(this.ucTimerReturnDelay);
            this.pnlSourceControlTimers.Controls.Add(this.ucTimerTransferTime);
            this.pnlSourceControlTimers.Controls.Add(this.ucTimerS2FailDelay);
            this.pnlSourceControlTimers.Controls.Add(this.ucTimerWarmingUpTime);
            this.pnlSourceControlTimers.Controls.Add(this.ucTimerStartDelay);
            this.pnlSourceControlTimers.Controls.Add(this.ucTimerTransientDelay);
            this.pnlSourceControlTimers.Controls.Add(this.lblSourceControlTimers);
            this.pnlSourceControlTimers.Location = new System.Drawing.Point(55, 40);
            this.pnlSourceControlTimers.Name = "pnlSourceControlTimers";
            this.pnlSourceControlTimers.Size = new System.Drawing.Size(602, 470);
            this.pnlSourceControlTimers.TabIndex = 0;
            // 
            // lblSourceControlTimers
            // 
            this.lblSourceControlTimers.BackColor = System.Drawing.Color.SlateGray;
            this.lblSourceControlTimers.Dock = System.Windows.Forms.DockStyle.Top;
            this.lblSourceControlTimers.Font = new System.Drawing.Font("Arial", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblSourceControlTimers.ForeColor = System.Drawing.Color.White;
            this.lblSourceControlTimers.Location = new System.Drawing.Point(0, 0);
            this.lblSourceControlTimers.Margin = new System.Windows.Forms.Padding(0);
            this.lblSourceControlTimers.Name = "lblSourceControlTimers";
            this.lblSourceControlTimers.Size = new System.Drawing.Size(602, 25);
            this.lblSourceControlTimers.TabIndex = 6;
            this.lblSourceControlTimers.Text = "Source Control";
            this.lblSourceControlTimers.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // ucTimerTransientDelay
            // 
            this.ucTimerTransientDelay.BackColor = System.Drawing.Color.White;
            this.ucTimerTransientDelay.Disable = true;
            this.ucTimerTransientDelay.Location = new System.Drawing.Point(0, 25);
            this.ucTimerTransientDelay.Margin = new System.Windows.Forms.Padding(4);
            this.ucTimerTransientDelay.Name = "ucTimerTransientDelay";
            this.ucTimerTransientDelay.RangeTimerValue = new decimal[] {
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
            100,
            0,
            0,
            0})};
            this.ucTimerTransientDelay.Size = new System.Drawing.Size(602, 33);
            this.ucTimerTransientDelay.TabIndex = 7;
            this.ucTimerTransientDelay.TimerName = "S1 Transient Delay";
            this.ucTimerTransientDelay.TimerValue = 0;
            // 
            // ucTimerStartDelay
            // 
            this.ucTimerStartDelay.BackColor = System.Drawing.Color.White;
            this.ucTimerStartDelay.Disable = true;
            this.ucTimerStartDelay.Location = new System.Drawing.Point(0, 57);
            this.ucTimerStartDelay.Margin = new System.Windows.Forms.Padding(4);
            this.ucTimerStartDelay.Name = "ucTimerStartDelay";
            this.ucTimerStartDelay.RangeTimerValue = new decimal[] {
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
            100,
            0,
            0,
            0})};
            this.ucTimerStartDelay.Size = new System.Drawing.Size(602, 33);
            this.ucTimerStartDelay.TabIndex = 8;
            this.ucTimerStartDelay.TimerName = "Start Delay";
            this.ucTimerStartDelay.TimerValue = 0;
            // 
            // ucTimerWarmingUpTime
            // 
            this.ucTimerWarmingUpTime.BackColor = System.Drawing.Color.White;
            this.ucTimerWarmingUpTime.Disable = true;
            this.ucTimerWarmingUpTime.Location = new System.Drawing.Point(0, 89);
            this.ucTimerWarmingUpTime.Margin = new System.Windows.Forms.Padding(4);
            this.ucTimerWarmingUpTime.Name = "ucTimerWarmingUpTime";
            this.ucTimerWarmingUpTime.RangeTimerValue = new decimal[] {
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
            100,
            0,
            0,
            0})};
            this.ucTimerWarmingUpTime.Size = new System.Drawing.Size(602, 33);
            this.ucTimerWarmingUpTime.TabIndex = 9;
            this.ucTimerWarmingUpTime.TimerName = "Warming Up Time";
            this.ucTimerWarmingUpTime.TimerValue = 0;
            // 
            // ucTimerS2FailDelay
            // 
            this.ucTimerS2FailDelay.BackColor = System.Drawing.Color.White;
            this.ucTimerS2FailDelay.Disable = true;
            this.ucTimerS2FailDelay.Location = new System.Drawing.Point(0, 121);
            this.ucTimerS2FailDelay.Margin = new System.Windows.Forms.Padding(4);
            this.ucTimerS2FailDelay.Name = "ucTimerS2FailDelay";
            this.ucTimerS2FailDelay.RangeTimerValue = new decimal[] {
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
            100,
            0,
            0,
            0})};
            this.ucTimerS2FailDelay.Size = new System.Drawing.Size(602, 33);
            this.ucTimerS2FailDelay.TabIndex = 10;
            this.ucTimerS2FailDelay.TimerName = "S2 Fail Delay";
            this.ucTimerS2FailDelay.TimerValue = 0;
            // 
            // ucTimerTransferTime
            // 
            this.ucTimerTransferTime.BackColor = System.Drawing.Color.White;
            this.ucTimerTransferTime.Disable = true;
            this.ucTimerTransferTime.Location = new System.Drawing.Point(0, 153);
            this.ucTimerTransferTime.Margin = new System.Windows.Forms.Padding(4);
            this.ucTimerTransferTime.Name = "ucTimerTransferTime";
            this.ucTimerTransferTime.RangeTimerValue = new decimal[] {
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
            100,
            0,
            0,
            0})};
            this.ucTimerTransferTime.Size = new System.Drawing.Size(602, 33);
            this.ucTimerTransferTime.TabIndex = 11;
            this.ucTimerTransferTime.TimerName = "Transfer Time";
            this.ucTimerTransferTime.TimerValue = 0;
            // 
            // ucTimerReturnDelay
            // 
            this.ucTimerReturnDelay.BackColor = System.Drawing.Color.White;
            this.ucTimerReturnDelay.Disable = true;
            this.ucTimerReturnDelay.Location = new System.Drawing.Point(0, 185);
            this.ucTimerReturnDelay.Margin = new System.Windows.Forms.Padding(4);
            this.ucTimerReturnDelay.Name = "ucTimerReturnDelay";
            this.ucTimerReturnDelay.RangeTimerValue = new decimal[] {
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
            100,
            0,
            0,
            0})};
            this.ucTimerReturnDelay.Size = new System.Drawing.Size(602, 33);
            this.ucTimerReturnDelay.TabIndex = 12;
            this.ucTimerReturnDelay.TimerName = "Return Delay";
            this.ucTimerReturnDelay.TimerValue = 0;
            // 
            // ucTimerCoolingTime
            // 
            this.ucTimerCoolingTime.BackColor = System.Drawing.Color.White;
            this.ucTimerCoolingTime.Disable = true;
            this.ucTimerCoolingTime.Location = new System.Drawing.Point(0, 217);
            this.ucTimerCoolingTime.Margin = new System.Windows.Forms.Padding(4);
            this.ucTimerCoolingTime.Name = "ucTimerCoolingTime";
            this.ucTimerCoolingTime.RangeTimerValue = new decimal[] {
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
            100,
            0,
            0,
            0})};
            this.ucTimerCoolingTime.Size = new System.Drawing.Size(602, 33);
            this.ucTimerCoolingTime.TabIndex = 13;
            this.ucTimerCoolingTime.TimerName = "Cooling Time";
            this.ucTimerCoolingTime.TimerValue = 0;
            // 
            // ucTimerS2TransientDelay
            // 
            this.ucTimerS2TransientDelay.BackColor = System.Drawing.Color.White;
            this.ucTimerS2TransientDelay.Disable = true;
            this.ucTimerS2TransientDelay.Location = new System.Drawing.Point(0, 249);
            this.ucTimerS2TransientDelay.Margin = new System.Windows.Forms.Padding(4);
            this.ucTimerS2TransientDelay.Name = "ucTimerS2TransientDelay";
            this.ucTimerS2TransientDelay.RangeTimerValue = new decimal[] {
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
            100,
            0,
            0,
            0})};
            this.ucTimerS2TransientDelay.Size = new System.Drawing.Size(602, 33);
            this.ucTimerS2TransientDelay.TabIndex = 14;
            this.ucTimerS2TransientDelay.TimerName = "S2 Transient Delay";
            this.ucTimerS2TransientDelay.TimerValue = 0;
            // 
            // ucTimerFailToStopDelay
            // 
            this.ucTimerFailToStopDelay.BackColor = System.Drawing.Color.White;
            this.ucTimerFailToStopDelay.Disable = true;
            this.ucTimerFailToStopDelay.Location = new System.Drawing.Point(0, 281);
            this.ucTimerFailToStopDelay.Margin = new System.Windows.Forms.Padding(4);
            this.ucTimerFailToStopDelay.Name = "ucTimerFailToStopDelay";
            this.ucTimerFailToStopDelay.RangeTimerValue = new decimal[] {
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
            100,
            0,
            0,
            0})};
            this.ucTimerFailToStopDelay.Size = new System.Drawing.Size(602, 33);
            this.ucTimerFailToStopDelay.TabIndex = 15;
            this.ucTimerFailToStopDelay.TimerName = "Fail To Stop Delay";
            this.ucTimerFailToStopDelay.TimerValue = 0;
            // 
            // ucTimerContactorClosePulseDelay
            // 
            this.ucTimerContactorClosePulseDelay.BackColor = System.Drawing.Color.White;
            this.ucTimerContactorClosePulseDelay.Disable = true;
            this.ucTimerContactorClosePulseDelay.Location = new System.Drawing.Point(0, 313);
            this.ucTimerContactorClosePulseDelay.Margin = new System.Windows.Forms.Padding(4);
            this.ucTimerContactorClosePulseDelay.Name = "ucTimerContactorClosePulseDelay";
            this.ucTimerContactorClosePulseDelay.RangeTimerValue = new decimal[] {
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
            100,
            0,
            0,
            0})};
            this.ucTimerContactorClosePulseDelay.Size = new System.Drawing.Size(602, 33);
            this.ucTimerContactorClosePulseDelay.TabIndex = 16;
            this.ucTimerContactorClosePulseDelay.TimerName = "Contactor Close Pulse Delay";
            this.ucTimerContactorClosePulseDelay.TimerValue = 0;
            // 
            // ucTimerContactorTripPulseDelay
            // 
            this.ucTimerContactorTripPulseDelay.BackColor = System.Drawing.Color.White;
            this.ucTimerContactorTripPulseDelay.Disable = true;
            this.ucTimerContactorTripPulseDelay.Location = new System.Drawing.Point(0, 345);
            this.ucTimerContactorTripPulseDelay.Margin = new System.Windows.Forms.Padding(4);
            this.ucTimerContactorTripPulseDelay.Name = "ucTimerContactorTripPulseDelay";
            this.ucTimerContactorTripPulseDelay.RangeTimerValue = new decimal[] {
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
            100,
            0,
            0,
            0})};
            this.ucTimerContactorTripPulseDelay.Size = new System.Drawing.Size(602, 33);
            this.ucTimerContactorTripPulseDelay.TabIndex = 17;
            this.ucTimerContactorTripPulseDelay.TimerName = "Contactor Trip Pulse Delay";
            this.ucTimerContactorTripPulseDelay.TimerValue = 0;
            // 
            // ucTimerContactorFeedbackDelay
            // 
            this.ucTimerContactorFeedbackDelay.BackColor = System.Drawing.Color.White;
            this.ucTimerContactorFeedbackDelay.Disable = true;
            this.ucTimerContactorFeedbackDelay.Location = new System.Drawing.Point(0, 377);
            this.ucTimerContactorFeedbackDelay.Margin = new System.Windows.Forms.Padding(4);
            this.ucTimerContactorFeedbackDelay.Name = "ucTimerContactorFeedbackDelay";
            this.ucTimerContactorFeedbackDelay.RangeTimerValue = new decimal[] {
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
            100,
            0,
            0,
            0})};
            this.ucTimerContactorFeedbackDelay.Size = new System.Drawing.Size(602, 33);
            this.ucTimerContactorFeedbackDelay.TabIndex = 18;
            this.ucTimerContactorFeedbackDelay.TimerName = "Contactor Feedback Delay";
            this.ucTimerContactorFeedbackDelay.TimerValue = 0;
            // 
            // ucTimerNeutralPositionWaitDelay
            // 
            this.ucTimerNeutralPositionWaitDelay.BackColor = System.Drawing.Color.White;
            this.ucTimerNeutralPositionWaitDelay.Disable = true;
            this.ucTimerNeutralPositionWaitDelay.Location = new System.Drawing.Point(0, 407);
            this.ucTimerNeutralPositionWaitDelay.Name = "ucTimerNeutralPositionWaitDelay";
            this.ucTimerNeutralPositionWaitDelay.RangeTimerValue = new decimal[] {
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
            100,
            0,
            0,
            0})};
            this.ucTimerNeutralPositionWaitDelay.Size = new System.Drawing.Size(602, 33);
            this.ucTimerNeutralPositionWaitDelay.TabIndex = 19;
            this.ucTimerNeutralPositionWaitDelay.TimerName = "Neutral Position Wait Delay";
            this.ucTimerNeutralPositionWaitDelay.TimerValue = 0;
            // 
            // pnlGeneralTimers
            // 
            this.pnlGeneralTimers.Controls.Add(this.ucTimerTestModeRunDuration);
            this.pnlGeneralTimers.Controls.Add(this.ucTimerSounderAlarm);
            this.pnlGeneralTimers.Controls.Add(this.ucTimerScreenChangeoverTime);
            this.pnlGeneralTimers.Controls.Add(this.ucTimerPowerSaveModeDelay);
            this.pnlGeneralTimers.Controls.Add(this.lblGeneralTimers);
            this.pnlGeneralTimers.Location = new System.Drawing.Point(55, 534);
            this.pnlGeneralTimers.Name = "pnlGeneralTimers";
            this.pnlGeneralTimers.Size = new System.Drawing.Size(602, 150);
            this.pnlGeneralTimers.TabIndex = 1;
            // 
            // lblGeneralTimers
            // 
            this.lblGeneralTimers.BackColor = System.Drawing.Color.SlateGray;
            this.lblGeneralTimers.Dock = System.Windows.Forms.DockStyle.Top;
            this.lblGeneralTimers.Font = new System.Drawing.Font("Arial", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblGeneralTimers.ForeColor = System.Drawing.Color.White;
            this.lblGeneralTimers.Location = new System.Drawing.Point(0, 0);
            this.lblGeneralTimers.Margin = new System.Windows.Forms.Padding(0);
            this.lblGeneralTimers.Name = "lblGeneralTimers";
            this.lblGeneralTimers.Size = new System.Drawing.Size(602, 25);
            this.lblGeneralTimers.TabIndex = 7;
            this.lblGeneralTimers.Text = "General";
            this.lblGeneralTimers.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // ucTimerPowerSaveModeDelay
            // 
            this.ucTimerPowerSaveModeDelay.BackColor = System.Drawing.Color.White;
            this.ucTimerPowerSaveModeDelay.Disable = true;
            this.ucTimerPowerSaveModeDelay.Location = new System.Drawing.Point(0, 57);
            this.ucTimerPowerSaveModeDelay.Margin = new System.Windows.Forms.Padding(4);
            this.ucTimerPowerSaveModeDelay.Name = "ucTimerPowerSaveModeDelay";
            this.ucTimerPowerSaveModeDelay.RangeTimerValue = new decimal[] {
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
            100,
            0,
            0,
            0})};
            this.ucTimerPowerSaveModeDelay.Size = new System.Drawing.Size(602, 33);
            this.ucTimerPowerSaveModeDelay.TabIndex = 8;
            this.ucTimerPowerSaveModeDelay.TimerName = "Power Save Mode Delay";
            this.ucTimerPowerSaveModeDelay.TimerValue = 0;
            // 
            // ucTimerScreenChangeoverTime
            // 
            this.ucTimerScreenChangeoverTime.BackColor = System.Drawing.Color.White;
            this.ucTimerScreenChangeoverTime.Disable = true;
            this.ucTimerScreenChangeoverTime.Location = new System.Drawing.Point(0, 89);
            this.ucTimerScreenChangeoverTime.Margin = new System.Windows.Forms.Padding(4);
            this.ucTimerScreenChangeoverTime.Name = "ucTimerScreenChangeoverTime";
            this.ucTimerScreenChangeoverTime.RangeTimerValue = new decimal[] {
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
            100,
            0,
            0,
            0})};
            this.ucTimerScreenChangeoverTime.Size = new System.Drawing.Size(602, 33);
            this.ucTimerScreenChangeoverTime.TabIndex = 9;
            this.ucTimerScreenChangeoverTime.TimerName = "Screen Changeover Time";
            this.ucTimerScreenChangeoverTime.TimerValue = 0;
            // 
            // ucTimerSounderAlarm
            // 
            this.ucTimerSounderAlarm.BackColor = System.Drawing.Color.White;
            this.ucTimerSounderAlarm.Disable = true;
            this.ucTimerSounderAlarm.Location = new System.Drawing.Point(0, 121);
            this.ucTimerSounderAlarm.Margin = new System.Windows.Forms.Padding(4);
            this.ucTimerSounderAlarm.Name = "ucTimerSounderAlarm";
            this.ucTimerSounderAlarm.RangeTimerValue = new decimal[] {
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
            100,
            0,
            0,
            0})};
            this.ucTimerSounderAlarm.Size = new System.Drawing.Size(602, 33);
            this.ucTimerSounderAlarm.TabIndex = 11;
            this.ucTimerSounderAlarm.TimerName = "Sounder Alarm";
            this.ucTimerSounderAlarm.TimerValue = 0;
            // 
            // ucTimerTestModeRunDuration
            // 
            this.ucTimerTestModeRunDuration.BackColor = System.Drawing.Color.White;
            this.ucTimerTestModeRunDuration.Disable = true;
            this.ucTimerTestModeRunDuration.Location = new System.Drawing.Point(0, 25);
            this.ucTimerTestModeRunDuration.Name = "ucTimerTestModeRunDuration";
            this.ucTimerTestModeRunDuration.RangeTimerValue = new decimal[] {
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
            100,
            0,
            0,
            0})};
            this.ucTimerTestModeRunDuration.Size = new System.Drawing.Size(602, 33);
            this.ucTimerTestModeRunDuration.TabIndex = 12;
            this.ucTimerTestModeRunDuration.TimerName = "Test Mode Run Duration";
            this.ucTimerTestModeRunDuration.TimerValue = 0;
            // 
            // tpTimers
            // 
            this.tpTimers.AutoScroll = true;
            this.tpTimers.Controls.Add(this.pnlGeneralTimers);
            this.tpTimers.Controls.Add(this.pnlSourceControlTimers);
            this.tpTimers.Location = new System.Drawing.Point(4, 27);
            this.tpTimers.Name = "tpTimers";
            this.tpTimers.Padding = new System.Windows.Forms.Padding(3);
            this.tpTimers.Size = new System.Drawing.Size(737, 569);
            this.tpTimers.TabIndex = 0;
            this.tpTimers.Text = "Timers";
            this.tpTimers.UseVisualStyleBackColor = true;
            // 
            // ucTimerContactorOutputWaitDelay
            // 
            this.ucTimerContactorOutputWaitDelay.BackColor = System.Drawing.Color.White;
            this.ucTimerContactorOutputWaitDelay.Disable = true;
            this.ucTimerContactorOutputWaitDelay.Location = new System.Drawing.Point(0, 437);
            this.ucTimerContactorOutputWaitDelay.Name = "ucTimerContactorOutputWaitDelay";
            this.ucTimerContactorOutputWaitDelay.RangeTimerValue = new decimal[] {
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
            100,
            0,
            0,
            0})};
            this.ucTimerContactorOutputWaitDelay.Size = new System.Drawing.Size(602, 33);
            this.ucTimerContactorOutputWaitDelay.TabIndex = 20;
            this.ucTimerContactorOutputWaitDelay.TimerName = "Contactor Output Wait Delay";
            this.ucTimerContactorOutputWaitDelay.TimerValue = 0;
            // 
            // Timers
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.White;
            this.ClientSize = new System.Drawing.Size(745, 600);
            this.Controls.Add(this.tcTimers);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None;
            this.Name = "Timers";
            this.Text = "Modbus";
            this.Leave += new System.EventHandler(this.Timers_Leave);
            // mono raises no Leave on a form hosted in another form, but does on its tab control.
            this.tcTimers.Leave += new System.EventHandler(this.Timers_Leave);
            this.tcTimers.ResumeLayout(false);
            this.pnlSourceControlTimers.ResumeLayout(false);
            this.pnlGeneralTimers.ResumeLayout(false);
            this.tpTimers.ResumeLayout(false);
            this.ResumeLayout(false);

        }

        #endregion

        private TabControl tcTimers;
        private TabPage tpTimers;
        private Panel pnlGeneralTimers;
        private ucTimer ucTimerTestModeRunDuration;
        private ucTimer ucTimerSounderAlarm;
        private ucTimer ucTimerScreenChangeoverTime;
        private ucTimer ucTimerPowerSaveModeDelay;
        private Label lblGeneralTimers;
        private Panel pnlSourceControlTimers;
        private ucTimer ucTimerContactorOutputWaitDelay;
        private ucTimer ucTimerNeutralPositionWaitDelay;
        private ucTimer ucTimerContactorFeedbackDelay;
        private ucTimer ucTimerContactorTripPulseDelay;
        private ucTimer ucTimerContactorClosePulseDelay;
        private ucTimer ucTimerFailToStopDelay;
        private ucTimer ucTimerS2TransientDelay;
        private ucTimer ucTimerCoolingTime;
        private ucTimer ucTimerReturnDelay;
        private ucTimer ucTimerTransferTime;
        private ucTimer ucTimerS2FailDelay;
        private ucTimer ucTimerWarmingUpTime;
        private ucTimer ucTimerStartDelay;
        private ucTimer ucTimerTransientDelay;
        private Label lblSourceControlTimers;
    }
}
