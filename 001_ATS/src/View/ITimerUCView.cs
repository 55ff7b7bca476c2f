/*
 * Exposes one timer's name, integer value and a settable disable flag.
 */
namespace ATS.View
{
    public interface ITimerUCView
    {
        string TimerName { get; set; }

        int TimerValue { get; set; }

        bool Disable { get; set; }

    }
}
