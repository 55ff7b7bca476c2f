/*
 * Wraps a digital input's two on/off settings, Status and Alarm, as PropertyModel objects labelled
 * for the "Digital Inputs" category.
 */
namespace Cyberex.Model
{
    public class DigitalInputModel
    {

        private PropertyModel status;

        private PropertyModel alarm;

        /// <summary>
        /// The fields are created first with empty labels and then passed through the property
        /// setters, which fill in name, category and Enable/Disable text. Reversing the order would
        /// make the setters dereference null fields.
        /// </summary>
        public DigitalInputModel(int enableStatus, int enableAlarm)
        {
            status      =   new PropertyModel("", "", enableStatus, "");
            alarm       =   new PropertyModel("", "", enableAlarm, "");
            this.Status    =   status;
            this.Alarm     =   alarm;
        }

        public PropertyModel Status
        {
            get { return status; }
            // The setter keeps the existing object and copies only PropertyValue from the assigned
            // one, then rebuilds the text: 0 gives "Disable", and any other number, such as 1 or
            // -1, gives "Enable".
            set
            {
                status.PropertyValue                    =   value.PropertyValue;
                status.PropertyDisplayName              =   "Status";
                status.PropertyDisplayValue             =   (value.PropertyValue == 0) ?    "Disable" : "Enable";
                status.PropertyCategory                 =   "Digital Inputs";
            }
        }
        public PropertyModel Alarm
        {
            get { return alarm; }
            set
            {
                alarm.PropertyValue                     =   value.PropertyValue;
                alarm.PropertyDisplayName               =   "Alarm";
                alarm.PropertyDisplayValue              =   (value.PropertyValue == 0) ? "Disable" : "Enable";
                alarm.PropertyCategory                  =   "Digital Inputs";
            }
        }
    }
}
