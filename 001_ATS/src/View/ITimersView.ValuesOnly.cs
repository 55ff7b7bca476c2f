/*
 * Declares eighteen integer timer values, each readable and writable, from the S1 transient delay
 * to the contactor output wait delay, and nothing else: no range arrays and no event. The values
 * are plain ints, so any bounds check belongs to whatever implements these properties and not to
 * this contract.
 */
namespace ATS.View
{
    /// <summary>
    /// This holds only the integer timer values. The range arrays and the SaveData event live on
    /// Timers alone.
    /// </summary>
    public interface ITimersView
    {
        int TimerS1TransientDelayValue { get; set; }
        int TimerAutoStartDelayValue { get; set; }
        int TimerWarmingUpTimeValue { get; set; }
        int TimerS2FailDelayValue { get; set; }
        int TimerTransferTimeValue { get; set; }
        int TimerReturnDelayValue { get; set; }
        int TimerCoolingTimeValue { get; set; }
        int TimerS2TransientDelayValue { get; set; }
        int TimerFailToStopDelayValue { get; set; }
        int TimerContactorClosePulseDelayValue { get; set; }
        int TimerContactorTripPulseDelayValue { get; set; }
        int TimerContactorFeedbackDelayValue { get; set; }
        int TimerTestModeRunDurationValue { get; set; }
        int TimerPowerSaveModeDelayValue { get; set; }
        int TimerScreenChangeoverTimeValue { get; set; }
        int TimerNeutralPositionWaitDelayValue { get; set; }
        int TimerSounderAlarmValue { get; set; }
        int TimerContactorOutputWaitDelayValue { get; set; }
    }
}
