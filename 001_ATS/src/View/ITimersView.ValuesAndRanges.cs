/*
 * Declares a timers view in which each timer has an int value property and a matching decimal
 * array range property. Its SaveData event passes plain EventArgs, so handlers read the values
 * back from the properties.
 */
using System;

namespace ATS.View
{
    public interface ITimersView
    {
        /// <summary>
        /// Timer values are whole ints; the interface itself enforces no unit or limit.
        /// </summary>
        int TimerS1TransientDelayValue { get; set; }

        int TimerAutoStartDelayValue { get; set; }

        int TimerWarmingUpTimeValue { get; set; }

        int TimerS2FailDelayValue { get; set; }

        int TimerTransferTimeValue { get; set; }

        int TimerReturnDelayValue { get; set; }

        int TimerCoolingTimeValue { get; set; }

        int TimerS2TransientDelayValue { get; set; }

        int TimerFailToStopDelayValue { get; set; }

        /// <summary>
        /// Close pulse, trip pulse and feedback delays are separate values, so each contactor
        /// timing can be changed on its own.
        /// </summary>
        int TimerContactorClosePulseDelayValue { get; set; }

        int TimerContactorTripPulseDelayValue { get; set; }

        int TimerContactorFeedbackDelayValue { get; set; }

        int TimerTestModeRunDurationValue { get; set; }

        int TimerPowerSaveModeDelayValue { get; set; }

        int TimerScreenChangeoverTimeValue { get; set; }

        int TimerSounderAlarmValue { get; set; }

        int TimerNeutralPositionWaitDelayValue { get; set; }

        int TimerContactorOutputWaitDelayValue { get; set; }
        #region set data range
        /// <summary>
        /// Ranges are decimal arrays while values are int, so a range may hold fractions a value
        /// cannot; length and order are not fixed here.
        /// </summary>
        decimal[] SetRangeTimerS1TransientDelay { get; set; }

        decimal[] SetRangeTimerAutoStartDelay { get; set; }

        decimal[] SetRangeTimerWarmingUpTime { get; set; }

        decimal[] SetRangeTimerS2FailDelay { get; set; }

        decimal[] SetRangeTimerTransferTime { get; set; }

        decimal[] SetRangeTimerReturnDelay { get; set; }

        decimal[] SetRangeTimerCoolingTime { get; set; }

        decimal[] SetRangeTimerS2TransientDelay { get; set; }

        decimal[] SetRangeTimerFailToStopDelay { get; set; }

        decimal[] SetRangeTimerContactorClosePulseDelay { get; set; }

        decimal[] SetRangeTimerContactorTripPulseDelay { get; set; }

        decimal[] SetRangeTimerContactorFeedbackDelay { get; set; }

        decimal[] SetRangeTimerTestModeRunDuration { get; set; }

        decimal[] SetRangeTimerPowerSaveModeDelay { get; set; }

        decimal[] SetRangeTimerScreenChangeoverTime { get; set; }

        decimal[] SetRangeTimerSounderAlarm { get; set; }

        decimal[] SetRangeTimerNeutralPositionWaitDelay { get; set; }

        decimal[] SetRangeTimerContactorOutputWaitDelay { get; set; }
        #endregion

        event EventHandler<EventArgs> SaveData;
    }
}
