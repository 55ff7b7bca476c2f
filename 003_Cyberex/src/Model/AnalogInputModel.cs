/*
 * Wraps one analog input's settings as property-grid style entries. The constructor first builds
 * bare PropertyModel and Validation objects, then passes each back through its own setter. The
 * setters copy the incoming value into the existing object and fill in the display name, display
 * text and the "Analog Inputs" category.
 */
using Cyberex.Classes;
using System.Linq;

namespace Cyberex.Model
{
    public class AnalogInputModel
    {
        public AnalogInputModel(int enableStatus, int enableAlarm, int alarmThreshold, int[] rangeAlarmThreshold)
        {
            this.status = new PropertyModel("", "", enableStatus, "", false);
            this.alarm = new PropertyModel("", "", enableAlarm, "", false);
            this.alarmThreshold = new PropertyModel("", "", alarmThreshold, "", false);
            this.rangeAlarmThreshold = new Validation(rangeAlarmThreshold);

            // Each object is assigned to itself on purpose: the setter leaves the value unchanged
            // but fills the display fields, which would otherwise keep what the constructor gave
            // them.
            this.Status = this.status;
            this.Alarm = this.alarm;
            this.AlarmThreshold = this.alarmThreshold;
            this.RangeAlarmThreshold = this.rangeAlarmThreshold;
        }

        #region Properties

        private PropertyModel status;
        public PropertyModel Status
        {
            get { return this.status; }
            set
            {
                // Fields are copied into the existing object rather than replacing the reference,
                // so callers holding the returned model see the change.
                this.status.PropertyValue = value.PropertyValue;
                this.status.PropertyDisplayName = "Status";
                // The value is an index into MasterData.Status, so 1 shows its second entry; an
                // index outside that list makes ElementAt throw.
                this.status.PropertyDisplayValue = MasterData.Status.ElementAt<string>(value.PropertyValue);
                this.status.PropertyCategory = "Analog Inputs";
            }
        }

        private PropertyModel alarm;
        public PropertyModel Alarm
        {
            get { return this.alarm; }
            set
            {
                this.alarm.PropertyValue = value.PropertyValue;
                this.alarm.PropertyDisplayName = "Alarm";
                this.alarm.PropertyDisplayValue = MasterData.Status.ElementAt<string>(value.PropertyValue);
                this.alarm.PropertyCategory = "Analog Inputs";
            }
        }

        private PropertyModel alarmThreshold;
        public PropertyModel AlarmThreshold
        {
            get { return this.alarmThreshold; }
            set
            {
                this.alarmThreshold.PropertyValue = value.PropertyValue;
                this.alarmThreshold.PropertyDisplayName = "Alarm Threshold";
                this.alarmThreshold.PropertyDisplayValue = value.PropertyValue.ToString();
                this.alarmThreshold.PropertyCategory = "Analog Inputs";
            }
        }

        private Validation rangeAlarmThreshold;
        public Validation RangeAlarmThreshold
        {
            get { return rangeAlarmThreshold; }
            // Only SetRange is copied into the existing Validation.
            set { this.rangeAlarmThreshold.SetRange = value.SetRange; }
        }
        #endregion
    }
}
