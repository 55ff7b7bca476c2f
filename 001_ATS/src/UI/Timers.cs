/*
 * Hosts the timer settings form and exposes each ucTimer control's value and range as int and
 * decimal[] properties for ITimersView and the controller. Construction builds the controls, then
 * creates a TimersController that loads the device values into those properties and subscribes to
 * SaveData. When the form or its tab control is left, Timers_Leave raises SaveData, and the
 * controller writes every value property back. The range properties only forward to each control's
 * RangeTimerValue, which the designer starts at the array 1, 0, 100 for every control.
 */
using System;
using System.Windows.Forms;
using ATS.Controller;
using ATS.Model;
using ATS.View;

namespace ATS.UI
{
    public partial class Timers : Form, ITimersView
    {
        /// <summary>
        /// Holds the controller created in the constructor; the form makes no calls on it, and all
        /// traffic runs through the properties and the SaveData event.
        /// </summary>
        private TimersController controller;

        public Timers()
        {
            // Must run before the controller is created. The controller's first step sets the
            // TimerValue properties, and those dereference the ucTimer fields that
            // InitializeComponent creates.
            InitializeComponent();

            // Passing this lets the controller fill the controls with device values and attach its
            // handler to SaveData before the constructor returns.
            controller = new TimersController(this);

            // The neutral position wait control is disabled only when DeviceMapModel.ParameterSet
            // equals the string "81"; any other value, null included, leaves it enabled.
            if (DeviceMapModel.ParameterSet == "81")
            {
                // Disabling only blocks editing here. The controller still loads this control's
                // value and writes it back on every save.
                ucTimerNeutralPositionWaitDelay.Enabled = false;
            }
        }

        #region "Timer Value"

        /// <summary>
        /// Each property in this region is a plain pass-through to one ucTimer's TimerValue; the
        /// controller uses the setter on load and the getter on save. Names differ here: the S1
        /// transient delay lives in ucTimerTransientDelay.
        /// </summary>
        public int TimerS1TransientDelayValue
        {
            get { return this.ucTimerTransientDelay.TimerValue; }
            set { this.ucTimerTransientDelay.TimerValue = value; }
        }

        /// <summary>
        /// The auto start delay maps to ucTimerStartDelay, the control labelled "Start Delay".
        /// </summary>
        public int TimerAutoStartDelayValue
        {
            get { return this.ucTimerStartDelay.TimerValue; }
            set { this.ucTimerStartDelay.TimerValue = value; }
        }

        public int TimerWarmingUpTimeValue
        {
            get { return this.ucTimerWarmingUpTime.TimerValue; }
            set { this.ucTimerWarmingUpTime.TimerValue = value; }
        }

        public int TimerS2FailDelayValue
        {
            get { return this.ucTimerS2FailDelay.TimerValue; }
            set { this.ucTimerS2FailDelay.TimerValue = value; }
        }

        public int TimerTransferTimeValue
        {
            get { return this.ucTimerTransferTime.TimerValue; }
            set { this.ucTimerTransferTime.TimerValue = value; }
        }

        public int TimerReturnDelayValue
        {
            get { return this.ucTimerReturnDelay.TimerValue; }
            set { this.ucTimerReturnDelay.TimerValue = value; }
        }

        public int TimerCoolingTimeValue
        {
            get { return this.ucTimerCoolingTime.TimerValue; }
            set { this.ucTimerCoolingTime.TimerValue = value; }
        }

        public int TimerS2TransientDelayValue
        {
            get { return this.ucTimerS2TransientDelay.TimerValue; }
            set { this.ucTimerS2TransientDelay.TimerValue = value; }
        }

        public int TimerFailToStopDelayValue
        {
            get { return this.ucTimerFailToStopDelay.TimerValue; }
            set { this.ucTimerFailToStopDelay.TimerValue = value; }
        }

        public int TimerContactorClosePulseDelayValue
        {
            get { return this.ucTimerContactorClosePulseDelay.TimerValue; }
            set { this.ucTimerContactorClosePulseDelay.TimerValue = value; }
        }

        public int TimerContactorTripPulseDelayValue
        {
            get { return this.ucTimerContactorTripPulseDelay.TimerValue; }
            set { this.ucTimerContactorTripPulseDelay.TimerValue = value; }
        }

        public int TimerContactorFeedbackDelayValue
        {
            get { return this.ucTimerContactorFeedbackDelay.TimerValue; }
            set { this.ucTimerContactorFeedbackDelay.TimerValue = value; }
        }

        public int TimerTestModeRunDurationValue
        {
            get { return this.ucTimerTestModeRunDuration.TimerValue; }
            set { this.ucTimerTestModeRunDuration.TimerValue = value; }
        }

        public int TimerPowerSaveModeDelayValue
        {
            get { return this.ucTimerPowerSaveModeDelay.TimerValue; }
            set { this.ucTimerPowerSaveModeDelay.TimerValue = value; }
        }

        public int TimerScreenChangeoverTimeValue
        {
            get { return this.ucTimerScreenChangeoverTime.TimerValue; }
            set { this.ucTimerScreenChangeoverTime.TimerValue = value; }
        }

        public int TimerSounderAlarmValue
        {
            get { return this.ucTimerSounderAlarm.TimerValue; }
            set { this.ucTimerSounderAlarm.TimerValue = value; }
        }

        public int TimerNeutralPositionWaitDelayValue
        {
            get { return this.ucTimerNeutralPositionWaitDelay.TimerValue; }
            set { this.ucTimerNeutralPositionWaitDelay.TimerValue = value; }
        }

        public int TimerContactorOutputWaitDelayValue
        {
            get { return this.ucTimerContactorOutputWaitDelay.TimerValue; }
            set { this.ucTimerContactorOutputWaitDelay.TimerValue = value; }
        }

        #endregion

        #region "Set Timer Value Range"

        /// <summary>
        /// The range properties pass the decimal[] reference to and from RangeTimerValue with no
        /// length check. Neither this form nor TimersController assigns them, so each control keeps
        /// the three-element array from the designer.
        /// </summary>
        public decimal[] SetRangeTimerS1TransientDelay
        {
            get { return this.ucTimerTransientDelay.RangeTimerValue; }
            set { this.ucTimerTransientDelay.RangeTimerValue = value; }
        }

        public decimal[] SetRangeTimerAutoStartDelay
        {
            get { return this.ucTimerStartDelay.RangeTimerValue; }
            set { this.ucTimerStartDelay.RangeTimerValue = value; }
        }

        public decimal[] SetRangeTimerWarmingUpTime
        {
            get { return this.ucTimerWarmingUpTime.RangeTimerValue; }
            set { this.ucTimerWarmingUpTime.RangeTimerValue = value; }
        }

        public decimal[] SetRangeTimerS2FailDelay
        {
            get { return this.ucTimerS2FailDelay.RangeTimerValue; }
            set { this.ucTimerS2FailDelay.RangeTimerValue = value; }
        }

        public decimal[] SetRangeTimerTransferTime
        {
            get { return this.ucTimerTransferTime.RangeTimerValue; }
            set { this.ucTimerTransferTime.RangeTimerValue = value; }
        }

        public decimal[] SetRangeTimerReturnDelay
        {
            get { return this.ucTimerReturnDelay.RangeTimerValue; }
            set { this.ucTimerReturnDelay.RangeTimerValue = value; }
        }

        public decimal[] SetRangeTimerCoolingTime
        {
            get { return this.ucTimerCoolingTime.RangeTimerValue; }
            set { this.ucTimerCoolingTime.RangeTimerValue = value; }
        }

        public decimal[] SetRangeTimerS2TransientDelay
        {
            get { return this.ucTimerS2TransientDelay.RangeTimerValue; }
            set { this.ucTimerS2TransientDelay.RangeTimerValue = value; }
        }

        public decimal[] SetRangeTimerFailToStopDelay
        {
            get { return this.ucTimerFailToStopDelay.RangeTimerValue; }
            set { this.ucTimerFailToStopDelay.RangeTimerValue = value; }
        }

        public decimal[] SetRangeTimerContactorClosePulseDelay
        {
            get { return this.ucTimerContactorClosePulseDelay.RangeTimerValue; }
            set { this.ucTimerContactorClosePulseDelay.RangeTimerValue = value; }
        }

        public decimal[] SetRangeTimerContactorTripPulseDelay
        {
            get { return this.ucTimerContactorTripPulseDelay.RangeTimerValue; }
            set { this.ucTimerContactorTripPulseDelay.RangeTimerValue = value; }
        }

        public decimal[] SetRangeTimerTestModeRunDuration
        {
            get { return this.ucTimerTestModeRunDuration.RangeTimerValue; }
            set { this.ucTimerTestModeRunDuration.RangeTimerValue = value; }
        }

        public decimal[] SetRangeTimerPowerSaveModeDelay
        {
            get { return this.ucTimerPowerSaveModeDelay.RangeTimerValue; }
            set { this.ucTimerPowerSaveModeDelay.RangeTimerValue = value; }
        }

        public decimal[] SetRangeTimerScreenChangeoverTime
        {
            get { return this.ucTimerScreenChangeoverTime.RangeTimerValue; }
            set { this.ucTimerScreenChangeoverTime.RangeTimerValue = value; }
        }

        public decimal[] SetRangeTimerSounderAlarm
        {
            get { return this.ucTimerSounderAlarm.RangeTimerValue; }
            set { this.ucTimerSounderAlarm.RangeTimerValue = value; }
        }

        public decimal[] SetRangeTimerContactorFeedbackDelay
        {
            get { return this.ucTimerContactorFeedbackDelay.RangeTimerValue; }
            set { this.ucTimerContactorFeedbackDelay.RangeTimerValue = value; }
        }

        public decimal[] SetRangeTimerNeutralPositionWaitDelay
        {
            get { return this.ucTimerNeutralPositionWaitDelay.RangeTimerValue; }
            set { this.ucTimerNeutralPositionWaitDelay.RangeTimerValue = value; }
        }

        public decimal[] SetRangeTimerContactorOutputWaitDelay
        {
            get { return this.ucTimerContactorOutputWaitDelay.RangeTimerValue; }
            set { this.ucTimerContactorOutputWaitDelay.RangeTimerValue = value; }
        }

        #endregion
        /// <summary>
        /// Raised with the form as sender and EventArgs.Empty. TimersController attaches its save
        /// handler during construction, so a subscriber exists before the form can be left.
        /// </summary>
        public event EventHandler<EventArgs> SaveData;
        /// <summary>
        /// Attached in the designer to both the form's Leave and the tab control's Leave. Where
        /// both fire for one focus change, this runs twice and the controller writes every setting
        /// twice.
        /// </summary>
        private void Timers_Leave(object sender, EventArgs e)
        {
            // Invokes the delegate directly, so the controller's save runs synchronously, before
            // the Leave handling returns.
            SaveData(this, EventArgs.Empty);
        }
    }
}
