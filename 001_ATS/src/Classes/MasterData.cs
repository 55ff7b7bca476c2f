namespace ATS.Classes
{
    /// <summary>
    /// Choice texts of the drop-down settings. A setting stores the index of its text in one of
    /// these lists, so the order of every list is the order of the stored values.
    /// </summary>
    public static class MasterData
    {
        public static readonly string[] Switch = { "Disable", "Enable" };

        public static readonly string[] Actions = { "None", "Notification", "Warning", "Electrical Trip", "Shutdown" };

        public static readonly string[] Polarity = { "Close to Activate", "Open to Activate" };

        public static readonly string[] Activation = { "Never", "From S2 Start", "From Monitoring On", "Always" };

        /// <summary>
        /// "Not Used" and "User Configured" may be chosen by several inputs; every other source by
        /// one only. The contactor feedbacks (positions 14 and 15) take no action, name or delay.
        /// </summary>
        public static readonly string[] InputSources =
        {
            "Not Used", "User Configured", "Remote Start Off Load", "Remote Start On Load", "Emergency Stop",
            "Transfer Inhibit", "Return Inhibit", "Lamp Test", "Auto Mode Select", "Manual Mode Select", "Test Mode Select",
            "Battery Charger Fail", "Load Shedding", "Alarm Mute", "S1 Contactor Feedback", "S2 Contactor Feedback"
        };

        /// <summary>
        /// "Disable" may be chosen by several outputs; every other source by one only.
        /// </summary>
        public static readonly string[] OutputSources =
        {
            "Disable", "Close S1 Contactor", "Close S2 Contactor", "Open S1 Contactor", "Open S2 Contactor",
            "Start and run S2", "Close neutral position pulse", "S1 Healthy", "S2 Healthy", "Load On S1", "Load On S2",
            "Common Alarm", "Common Warning", "Auto Mode", "Manual Mode", "Test Mode", "Sounder Alarm"
        };

        public static readonly string[] OutputActivation = { "De-Energised", "Energised" };

        public static readonly string[] NumberOfPhase = { "3 Phase", "1 Phase" };

        /// <summary>
        /// Index 1 is digital input F, index 2 the shelter temperature sensor.
        /// </summary>
        public static readonly string[] InputFTypeSelection = { "None", "Digital Input", "Shelter Temperature" };

        public static readonly string[] EventOccurance = { "Daily", "Weekly", "Monthly" };

        public static readonly string[] EventDayDaily = { "NA" };

        public static readonly string[] EventDayWeekly = { "Sunday", "Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday" };

        /// <summary>
        /// Days 1 to 28 and the last day of the month (stored as 85).
        /// </summary>
        public static readonly string[] EventDayMonthly =
        {
            "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20",
            "21", "22", "23", "24", "25", "26", "27", "28", "Last Day"
        };

        public static readonly string[] TestMode = { "Off Load", "On Load" };

        public static readonly string[] PowerOnMode = { "Manual Mode", "Auto Mode" };

        public static readonly string[] ParityBit = { "None", "Even", "Odd" };

        public static readonly string[] BaudRate = { "1200", "2400", "4800", "9600", "19200", "38400", "57600", "115200" };

        public static readonly string[] CommunicationMode = { "None", "Modbus" };

        public static readonly string[] CTLocation = { "On Load Cable", "On S2 Cable" };

        /// <summary>
        /// Indexed by the event id byte of an event log record.
        /// </summary>
        public static readonly string[] EventDescription =
        {
            "No Event", "S1 Under Voltage", "S1 Over Voltage", "S1 Under Frequency", "S1 Over Frequency", "S1 Phase Reversal",
            "S2 Under Voltage Trip", "S2 Under Voltage Warning", "S2 Over Voltage Trip", "S2 Over Voltage Warning",
            "S2 Under Frequency Trip", "S2 Under Frequency Warning", "S2 Over Frequency Trip", "S2 Over Frequency Warning",
            "S2 Phase Reversal", "S2 Fail", "Fail To Stop", "S1 Contactor Fail", "S2 Contactor Fail", "Over Current",
            "Over Load", "Unbalanced Load", "Low Battery Voltage", "High Battery Voltage", "Low Site Battery",
            "High Shelter Temperature", "Temperature Sensor Circuit Fault", "Digital Input A", "Digital Input B",
            "Digital Input C", "Digital Input D", "Digital Input E", "Digital Input F", "Digital Input G", "Digital Input H",
            "Digital Input I", "Auto Exercise", "Test Mode", "Emergency Stop"
        };

        /// <summary>
        /// Indexed by the event type byte of an event log record.
        /// </summary>
        public static readonly string[] EventLogActions = { "None", "Notification", "Warning", "Electrical Trip", "Shutdown" };
    }
}
