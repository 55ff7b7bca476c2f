/*
 * Holds one event log record as plain settable values: an id, a type code, a timestamp, an engine
 * run-hours count and a load value, with no checks or conversions.
 */
using System;

namespace ATS.Model
{
    public class EventLogDetails
    {
        private int eventId;

        public int EventId
        {
            get { return eventId; }
            set { eventId = value; }
        }
        private int eventType;

        public int EventType
        {
            get { return eventType; }
            set { eventType = value; }
        }
        /// <summary>
        /// Left unset, EventTime is DateTime.MinValue and the int fields are 0.
        /// </summary>
        private DateTime eventTime;

        public DateTime EventTime
        {
            get { return eventTime; }
            set { eventTime = value; }
        }
        private int engineRunHours;

        public int EngineRunHours
        {
            get { return engineRunHours; }
            set { engineRunHours = value; }
        }
        
        private int load;

        public int Load
        {
            get { return load; }
            set { load = value; }
        }

    }
}
