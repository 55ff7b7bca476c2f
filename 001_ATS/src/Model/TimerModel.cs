using ATS.Classes;

namespace ATS.Model
{
    /// <summary>
    /// Input model for Timer and validation.
    /// </summary>
    class TimerModel
    {
        private PropertyModel duration;
        private Validation rangeTimerValue;

        /// <summary>
        /// Constructor for Timer model.
        /// </summary>
        /// <param name="duration">int parameter to define desired duration.</param>
        /// <param name="rangeTimerValue">decimal array containing values for timer based validation.</param>
        /// <param name="category">string parameter for category of parameter (default empty string).</param>
        /// <param name="propertyDisplayName">string parameter for display name of input parameter (default empty string)</param>
        public TimerModel(int duration, decimal[] rangeTimerValue,string category = "",string propertyDisplayName = "")
        {
            // The category and display name go into the PropertyModel first, because the Duration
            // setter copies them back from value. That value is this same object during
            // construction.
            this.duration = new PropertyModel("", category, "",propertyDisplayName, duration, "");
            this.rangeTimerValue = new Validation(rangeTimerValue);

            // Self-assignment through the setter fills in the fixed type and name and the display
            // value. The field must already exist, or the setter would throw.
            Duration = this.duration;
            RangeTimerValue = this.rangeTimerValue;
        }

        /// <summary>
        /// Gets Duration input parameter.
        /// Also sets the PropertyType, PropertyCatergory, PropertyDisplayValue, PropertyName and PropertyValue.
        /// </summary>
        public PropertyModel Duration
        {
            get { return duration; }
            // This setter keeps the field object and copies the value, category and display name
            // from value. The type and property name are always fixed.
            set
            {
                duration.PropertyType = "Timer";
                duration.PropertyCategory = value.PropertyCategory;
                // Every timer gets the same property name. The category and display name are the
                // only fields that tell one timer from another.
                duration.PropertyName = "duration";
                duration.PropertyDisplayName = value.PropertyDisplayName;
                duration.PropertyValue = value.PropertyValue;
                duration.PropertyDisplayValue = value.PropertyValue.ToString();
            }
        }

        /// <summary>
        /// Gets validations for durations input parameter.
        /// Sets Validation object to validate duration input parameter.
        /// </summary>
        public Validation RangeTimerValue
        {
            get { return rangeTimerValue; }
            // Replaces the stored Validation reference rather than changing the existing one.
            set { rangeTimerValue = value; }
        }

    }
}
