/*
 * Supplies fixed text lists that the pages show as choices. Each list is a string array, so a
 * stored index picks the entry at that position, and reordering or inserting an entry changes what
 * existing indexes mean.
 */
using System.Collections.Generic;

namespace Cyberex.Classes
{
    /// <summary>
    /// Choice lists shown in the pages' drop-downs. A model value is the index into its list.
    /// </summary>
    public static class MasterData
    {
        public static IEnumerable<string> Status = new[] { "Disable", "Enable" };

        public static IEnumerable<string> Logic = new[] { "Active High", "Active Low" };

        public static IEnumerable<string> ConnectionMode = new[] { "Client", "Server" };

        public static IEnumerable<string> ConnectionFailureAction = new[] { "Do nothing", "Restart modem", "Restart device" };

        /// <summary>
        /// Only one entry, so 0 is the only valid index here.
        /// </summary>
        public static IEnumerable<string> NoOfSlaves = new[] { "1" };

        /// <summary>
        /// The rates are text, so index 3 gives "9600" and any number must be parsed from the
        /// string.
        /// </summary>
        public static IEnumerable<string> BaudRate = new[] { "1200", "2400", "4800", "9600", "19200", "38400", "57600", "115200" };

        public static IEnumerable<string> Parity = new[] { "None", "Odd", "Even" };

        public static IEnumerable<string> StopBit = new[] { "1", "2" };

        public static IEnumerable<string> ModbusType = new[] { "RTU", "ASCII" };

        /// <summary>
        /// The entries mix milliseconds and seconds, so index 0 means 500 ms and index 1 means one
        /// second.
        /// </summary>
        public static IEnumerable<string> PollingRate = new[] { "500 ms", "1 sec", "2 sec", "5 sec", "10 sec" };

        public static IEnumerable<string> ModbusMapSource = new[] { "Default", "Flashed" };

        public static IEnumerable<string> AccessLevel = new[] { "Read Only", "Read Write" };

        public static IEnumerable<string> GCUType = new[] { "GC1031", "GC1100", "GC1200" };
    }
}
