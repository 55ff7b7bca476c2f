/*
 * Connects a timers view to the eighteen timer entries of the shared device model in
 * MainFormController.at1000Device. On construction it pushes each timer's range and current
 * duration into the view, then subscribes SaveData to the view's SaveData event. When that event
 * fires, every view value is written back by giving each timer a new PropertyModel. The view and
 * the model are kept in step only through these two copies, so a timer added on either side needs
 * a matching line in both Initialize and SaveData.
 */
using System;
using ATS.View;
using ATS.Classes;
using ATS.Model;
using System.Linq;

namespace ATS.Controller
{
    /// <summary>
    /// This class handles the controlling part between the model and the View
    /// </summary>
    public class TimersController
    {
        /// <summary>
        /// The view given to the constructor; Initialize writes into it and SaveData reads from it,
        /// and it is never replaced afterwards.
        /// </summary>
        private ITimersView view;

        /// <summary>
        /// Constructor of the TimersController class.
        /// </summary>
        /// <param name="view">Passed view from the caller</param>
        public TimersController(ITimersView view)
        {
            // The view must be stored before Initialize runs, because Initialize writes through
            // this field. MainFormController.at1000Device must also be set by then, since every
            // line of Initialize reads from it.
            this.view = view;
            // Filling the view happens once, here; later changes to the model are not pushed to
            // the view unless a new controller is built.
            Initialize();
            // Subscribed only after Initialize, so a SaveData the view raises while its values are
            // being filled reaches no handler from this controller.
            view.SaveData += SaveData;
        }

        /// <summary>
        /// To initialize the view with the ranges and the current
        /// values of all the timers of the device.
        /// </summary>
        private void Initialize()
        {
            // The eighteen range assignments come first, then the eighteen value assignments, in
            // the same timer order. The model's TimerStartDelay feeds the view's AutoStartDelay
            // members; the other seventeen timers use the same name on both sides.
            view.SetRangeTimerS1TransientDelay = MainFormController.at1000Device.TimerS1TransientDelay.RangeTimerValue.SetRange;
            view.SetRangeTimerAutoStartDelay = MainFormController.at1000Device.TimerStartDelay.RangeTimerValue.SetRange;
            view.SetRangeTimerWarmingUpTime = MainFormController.at1000Device.TimerWarmingUpTime.RangeTimerValue.SetRange;
            view.SetRangeTimerS2FailDelay = MainFormController.at1000Device.TimerS2FailDelay.RangeTimerValue.SetRange;
            view.SetRangeTimerTransferTime = MainFormController.at1000Device.TimerTransferTime.RangeTimerValue.SetRange;
            view.SetRangeTimerReturnDelay = MainFormController.at1000Device.TimerReturnDelay.RangeTimerValue.SetRange;
            view.SetRangeTimerCoolingTime = MainFormController.at1000Device.TimerCoolingTime.RangeTimerValue.SetRange;
            view.SetRangeTimerS2TransientDelay = MainFormController.at1000Device.TimerS2TransientDelay.RangeTimerValue.SetRange;
            view.SetRangeTimerFailToStopDelay = MainFormController.at1000Device.TimerFailToStopDelay.RangeTimerValue.SetRange;
            view.SetRangeTimerContactorClosePulseDelay = MainFormController.at1000Device.TimerContactorClosePulseDelay.RangeTimerValue.SetRange;
            view.SetRangeTimerContactorTripPulseDelay = MainFormController.at1000Device.TimerContactorTripPulseDelay.RangeTimerValue.SetRange;
            view.SetRangeTimerContactorFeedbackDelay = MainFormController.at1000Device.TimerContactorFeedbackDelay.RangeTimerValue.SetRange;
            view.SetRangeTimerTestModeRunDuration = MainFormController.at1000Device.TimerTestModeRunDuration.RangeTimerValue.SetRange;
            view.SetRangeTimerPowerSaveModeDelay = MainFormController.at1000Device.TimerPowerSaveModeDelay.RangeTimerValue.SetRange;
            view.SetRangeTimerScreenChangeoverTime = MainFormController.at1000Device.TimerScreenChangeoverTime.RangeTimerValue.SetRange;
            view.SetRangeTimerSounderAlarm = MainFormController.at1000Device.TimerSounderAlarm.RangeTimerValue.SetRange;
            view.SetRangeTimerNeutralPositionWaitDelay = MainFormController.at1000Device.TimerNeutralPositionWaitDelay.RangeTimerValue.SetRange;
            view.SetRangeTimerContactorOutputWaitDelay = MainFormController.at1000Device.TimerContactorOutputWaitDelay.RangeTimerValue.SetRange;
            // Values are read from Duration.PropertyValue on each timer, which is the Duration
            // object that SaveData replaces.
            view.TimerS1TransientDelayValue = MainFormController.at1000Device.TimerS1TransientDelay.Duration.PropertyValue;
            view.TimerAutoStartDelayValue = MainFormController.at1000Device.TimerStartDelay.Duration.PropertyValue;
            view.TimerWarmingUpTimeValue = MainFormController.at1000Device.TimerWarmingUpTime.Duration.PropertyValue;
            view.TimerS2FailDelayValue = MainFormController.at1000Device.TimerS2FailDelay.Duration.PropertyValue;
            view.TimerTransferTimeValue = MainFormController.at1000Device.TimerTransferTime.Duration.PropertyValue;
            view.TimerReturnDelayValue = MainFormController.at1000Device.TimerReturnDelay.Duration.PropertyValue;
            view.TimerCoolingTimeValue = MainFormController.at1000Device.TimerCoolingTime.Duration.PropertyValue;
            view.TimerS2TransientDelayValue = MainFormController.at1000Device.TimerS2TransientDelay.Duration.PropertyValue;
            view.TimerFailToStopDelayValue = MainFormController.at1000Device.TimerFailToStopDelay.Duration.PropertyValue;
            view.TimerContactorClosePulseDelayValue = MainFormController.at1000Device.TimerContactorClosePulseDelay.Duration.PropertyValue;
            view.TimerContactorTripPulseDelayValue = MainFormController.at1000Device.TimerContactorTripPulseDelay.Duration.PropertyValue;
            view.TimerContactorFeedbackDelayValue = MainFormController.at1000Device.TimerContactorFeedbackDelay.Duration.PropertyValue;
            view.TimerTestModeRunDurationValue = MainFormController.at1000Device.TimerTestModeRunDuration.Duration.PropertyValue;
            view.TimerPowerSaveModeDelayValue = MainFormController.at1000Device.TimerPowerSaveModeDelay.Duration.PropertyValue;
            view.TimerScreenChangeoverTimeValue = MainFormController.at1000Device.TimerScreenChangeoverTime.Duration.PropertyValue;
            view.TimerSounderAlarmValue = MainFormController.at1000Device.TimerSounderAlarm.Duration.PropertyValue;
            view.TimerNeutralPositionWaitDelayValue = MainFormController.at1000Device.TimerNeutralPositionWaitDelay.Duration.PropertyValue;
            view.TimerContactorOutputWaitDelayValue = MainFormController.at1000Device.TimerContactorOutputWaitDelay.Duration.PropertyValue;
        }

        /// <summary>
        /// Stores the timer values entered in the view into the device model.
        /// </summary>
        /// <param name="sender">Reference to the event handler</param>
        /// <param name="e">Event type generic parameter </param>
        public void SaveData(object sender, EventArgs e)
        {
            // Writes all eighteen timers in one pass with no checks on the view values. Each line
            // builds a new PropertyModel that holds the view value and assigns it as that timer's
            // Duration. The second argument is "Source Control" for fourteen timers and "General"
            // for TimerTestModeRunDuration, TimerPowerSaveModeDelay, TimerScreenChangeoverTime and
            // TimerSounderAlarm.
            MainFormController.at1000Device.TimerS1TransientDelay.Duration = new PropertyModel(String.Empty, "Source Control", "TimerS1TransientDelay", "S1 Transient Delay", view.TimerS1TransientDelayValue, String.Empty, false, 1);
            // The key passed here is TimerAutoStartDelay, matching the view's member name, while
            // the model property is TimerStartDelay.
            MainFormController.at1000Device.TimerStartDelay.Duration = new PropertyModel(String.Empty, "Source Control", "TimerAutoStartDelay", "Auto Start Delay", view.TimerAutoStartDelayValue, String.Empty, false, 1);
            // This key reads TimerWarmingTimeUp, in a different word order from the property
            // TimerWarmingUpTime; it is passed exactly as written.
            MainFormController.at1000Device.TimerWarmingUpTime.Duration = new PropertyModel(String.Empty, "Source Control", "TimerWarmingTimeUp", "Warming Up Time", view.TimerWarmingUpTimeValue, String.Empty, false, 1);
            // The key is stored as written, spelt "TimrS2FailDelay".
            MainFormController.at1000Device.TimerS2FailDelay.Duration = new PropertyModel(String.Empty, "Source Control", "TimrS2FailDelay", "S2 Fail Delay", view.TimerS2FailDelayValue, String.Empty, false, 1);
            MainFormController.at1000Device.TimerTransferTime.Duration = new PropertyModel(String.Empty, "Source Control", "TimerTransferTime", "Transfer Time", view.TimerTransferTimeValue, String.Empty, false, 1);
            MainFormController.at1000Device.TimerReturnDelay.Duration = new PropertyModel(String.Empty, "Source Control", "TimerReturnDelay", "Return Delay", view.TimerReturnDelayValue, String.Empty, false, 1);
            MainFormController.at1000Device.TimerCoolingTime.Duration = new PropertyModel(String.Empty, "Source Control", "TimerCoolingTime", "Cooling Time", view.TimerCoolingTimeValue, String.Empty, false, 1);
            MainFormController.at1000Device.TimerS2TransientDelay.Duration = new PropertyModel(String.Empty, "Source Control", "TimerS2TransientDelay", "S2 Transient Delay", view.TimerS2TransientDelayValue, String.Empty, false, 1);
            MainFormController.at1000Device.TimerFailToStopDelay.Duration = new PropertyModel(String.Empty, "Source Control", "TimerFailToStopDelay", "Fail To Stop Delay", view.TimerFailToStopDelayValue, String.Empty, false, 1);
            MainFormController.at1000Device.TimerContactorClosePulseDelay.Duration = new PropertyModel(String.Empty, "Source Control", "TimerContactorClosePulseDelay", "Contactor Close Pulse Delay", view.TimerContactorClosePulseDelayValue, String.Empty, false, 1);
            MainFormController.at1000Device.TimerContactorTripPulseDelay.Duration = new PropertyModel(String.Empty, "Source Control", "TimerContactorTripPulseDelay", "Contactor Trip Pulse Delay", view.TimerContactorTripPulseDelayValue, String.Empty, false, 1);
            MainFormController.at1000Device.TimerContactorFeedbackDelay.Duration = new PropertyModel(String.Empty, "Source Control", "TimerContactorFeedbackDelay", "Contactor Feedback Delay", view.TimerContactorFeedbackDelayValue, String.Empty, false, 1);
            // From here the group argument changes to "General" for four timers, then returns to
            // "Source Control" for the last two.
            MainFormController.at1000Device.TimerTestModeRunDuration.Duration = new PropertyModel(String.Empty, "General", "TimerTestModeRunDuration", "Test Mode Run Duration", view.TimerTestModeRunDurationValue, String.Empty, false, 1);
            MainFormController.at1000Device.TimerPowerSaveModeDelay.Duration = new PropertyModel(String.Empty, "General", "TimerPowerSaveModeDelay", "Power Save Mode Delay", view.TimerPowerSaveModeDelayValue, String.Empty, false, 1);
            MainFormController.at1000Device.TimerScreenChangeoverTime.Duration = new PropertyModel(String.Empty, "General", "TimerScreenChangeoverTime", "Screen Changeover Time", view.TimerScreenChangeoverTimeValue, String.Empty, false, 1);
            MainFormController.at1000Device.TimerSounderAlarm.Duration = new PropertyModel(String.Empty, "General", "TimerSounderAlarm", "Sounder Alarm", view.TimerSounderAlarmValue, String.Empty, false, 1);
            MainFormController.at1000Device.TimerNeutralPositionWaitDelay.Duration = new PropertyModel(String.Empty, "Source Control", "TimerNeutralPositionWaitDelay", "Neutral Position Wait Delay", view.TimerNeutralPositionWaitDelayValue, String.Empty, false, 1);
            MainFormController.at1000Device.TimerContactorOutputWaitDelay.Duration = new PropertyModel(String.Empty, "Source Control", "TimerContactorOutputWaitDelay", "Contactor Output Wait Delay", view.TimerContactorOutputWaitDelayValue, String.Empty, false, 1);
        }
    }
}
