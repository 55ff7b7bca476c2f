/*
 * Models one auto exercise event as six integer settings, each wrapped in a PropertyModel, plus a
 * Validation built from a decimal array. The constructor first creates bare PropertyModel objects,
 * then passes each one back through its own property setter. Each setter fills in the type, name,
 * display name and display text on the object already held. Setters copy from the given model into
 * the held object rather than swapping the reference, so anyone holding a returned PropertyModel
 * sees later changes. Display text comes from MasterData lists indexed by the raw value, and the
 * text for the event day depends on the occurrence value set just before it.
 */
using ATS.Classes;
using System;
using System.Linq;

namespace ATS.Model
{
    /// <summary>
    /// Class hold the model for auto exercise event.
    /// </summary>
    class AutoExerciseEventModel
    {
        #region Constructor

        /// <summary>
        /// Constructor of the auto exercise event model.
        /// </summary>
        public AutoExerciseEventModel(int autoExercise, int eventOccurance, int eventDay, int startTime, int duration, int loadTransfer, decimal[] rangeDuration, string category = "")
        {
            // At this point only the category and the raw value carry meaning; the setters called
            // below fill in the remaining text fields.
            this.autoExercise = new PropertyModel(String.Empty, category, String.Empty, String.Empty, autoExercise, String.Empty, false, 1);
            this.eventOccurance = new PropertyModel(String.Empty, category, String.Empty, String.Empty, eventOccurance, String.Empty, false, 1);
            this.eventDay = new PropertyModel(String.Empty, category, String.Empty, String.Empty, eventDay, String.Empty, false, 1);
            this.startTime = new PropertyModel(String.Empty, category, String.Empty, String.Empty, startTime, String.Empty, false, 1);
            this.duration = new PropertyModel(String.Empty, category, String.Empty, String.Empty, duration, String.Empty, false, 1);
            this.loadTransfer = new PropertyModel(String.Empty, category, String.Empty, String.Empty, loadTransfer, String.Empty, false, 1);
            // The rangeDuration array is only wrapped here; none of the setters in this class
            // consult it.
            this.rangeDuration = new Validation(rangeDuration);
            // Each property is assigned its own backing object, so each setter copies the value
            // onto itself and builds the display text. The fields must already exist, because the
            // setters write into them. EventOccurance must be set before EventDay, because the
            // EventDay setter reads it.
            AutoExercise = this.autoExercise;
            EventOccurance = this.eventOccurance;
            EventDay = this.eventDay;
            StartTime = this.startTime;
            Duration = this.duration;
            LoadTransfer = this.loadTransfer;
            RangeDuration = this.rangeDuration;
        }

        #endregion

        #region Properties

        /// <summary>
        /// Gets or sets auto exercise.
        /// </summary>
        public PropertyModel AutoExercise
        {
            get
            {
                return autoExercise;
            }

            set
            {
                autoExercise.PropertyType = "Auto Exercise Event";
                autoExercise.PropertyCategory = value.PropertyCategory;
                autoExercise.PropertyName = "autoExercise";
                autoExercise.PropertyDisplayName = "Auto Exercise";
                autoExercise.PropertyValue = value.PropertyValue;
                // The raw value is used as an index into MasterData.Switch. Enumerable.ElementAt
                // throws ArgumentOutOfRangeException for a negative index or one past the end of
                // the list.
                autoExercise.PropertyDisplayValue = MasterData.Switch.ElementAt(value.PropertyValue);
                // DefaultValue is set to the display text, not to the raw number.
                autoExercise.DefaultValue = autoExercise.PropertyDisplayValue;
            }
        }

        /// <summary>
        /// Gets or sets event occurance.
        /// </summary>
        public PropertyModel EventOccurance
        {
            get
            {
                return eventOccurance;
            }

            set
            {
                eventOccurance.PropertyType = "Auto Exercise Event";
                eventOccurance.PropertyCategory = value.PropertyCategory;
                eventOccurance.PropertyName = "eventOccurance";
                eventOccurance.PropertyDisplayName = "Event Occurance";
                eventOccurance.PropertyValue = value.PropertyValue;
                // The same raw value also chooses which day list the EventDay setter uses.
                eventOccurance.PropertyDisplayValue = MasterData.EventOccurance.ElementAt(value.PropertyValue);
                eventOccurance.DefaultValue = eventOccurance.PropertyDisplayValue;
            }
        }

        /// <summary>
        /// Gets or sets event day.
        /// </summary>
        public PropertyModel EventDay
        {
            get
            {
                return eventDay;
            }

            set
            {
                eventDay.PropertyType = "Auto Exercise Event";
                eventDay.PropertyCategory = value.PropertyCategory;
                eventDay.PropertyName = "eventDay";
                eventDay.PropertyDisplayName = "Event Day";
                eventDay.PropertyValue = value.PropertyValue;
                // Occurrence 0 reads the daily list and 1 the weekly list, both at the raw index.
                // Any other occurrence reads the monthly list, where values are 1-based: value 1
                // gives index 0 and value 15 gives index 14.
                if (EventOccurance.PropertyValue == 0)
                {
                    eventDay.PropertyDisplayValue = MasterData.EventDayDaily.ElementAt(value.PropertyValue);
                }
                else if (EventOccurance.PropertyValue == 1)
                {
                    eventDay.PropertyDisplayValue = MasterData.EventDayWeekly.ElementAt(value.PropertyValue);
                }
                else
                {
                    // The value 85 is mapped directly to index 28 of the monthly list instead of
                    // 84.
                    if (value.PropertyValue == 85)
                    {
                        eventDay.PropertyDisplayValue = MasterData.EventDayMonthly.ElementAt(28);
                    }
                    else
                    {
                        eventDay.PropertyDisplayValue = MasterData.EventDayMonthly.ElementAt((value.PropertyValue) - 1);
                    }
                }

                eventDay.DefaultValue = eventDay.PropertyDisplayValue;
            }
        }

        /// <summary>
        /// Gets or sets auto exercise start time.
        /// </summary>
        public PropertyModel StartTime
        {
            get
            {
                return startTime;
            }

            set
            {
                startTime.PropertyType = "Auto Exercise Event";
                startTime.PropertyCategory = value.PropertyCategory;
                startTime.PropertyName = "startTime";
                startTime.PropertyDisplayName = "Start Time";
                startTime.PropertyValue = value.PropertyValue;
                string minutes;
                // The value packs hours and minutes as hours*100+minutes. Only the minutes are
                // zero-padded: 930 gives "9:30", 905 gives "9:05" and 45 gives "0:45". Unlike the
                // other setters, this one leaves DefaultValue untouched.
                if (value.PropertyValue % 100 < 10)
                {
                    minutes = "0" + (value.PropertyValue % 100).ToString();
                }
                else
                {
                    minutes = (value.PropertyValue % 100).ToString();
                }
                startTime.PropertyDisplayValue = (value.PropertyValue / 100).ToString() + ":" + minutes;
            }
        }

        /// <summary>
        /// Gets or sets auto exercise duration.
        /// </summary>
        public PropertyModel Duration
        {
            get
            {
                return duration;
            }

            set
            {
                duration.PropertyType = "Auto Exercise Event";
                duration.PropertyCategory = value.PropertyCategory;
                duration.PropertyName = "duration";
                duration.PropertyDisplayName = "Duration";
                duration.PropertyValue = value.PropertyValue;
                // This uses the same hours*100+minutes packing, but the minutes are not padded and
                // no space follows "Hrs". For example, 130 gives "1 Hrs30 Min" and 105 gives "1
                // Hrs5 Min".
                duration.PropertyDisplayValue = (value.PropertyValue / 100).ToString() + " Hrs" + (value.PropertyValue % 100).ToString() + " Min";
            }
        }

        /// <summary>
        /// Gets or sets load transfer.
        /// </summary>
        public PropertyModel LoadTransfer
        {
            get
            {
                return loadTransfer;
            }

            set
            {
                loadTransfer.PropertyType = "Auto Exercise Event";
                loadTransfer.PropertyCategory = value.PropertyCategory;
                loadTransfer.PropertyName = "loadTransfer";
                loadTransfer.PropertyDisplayName = "Load Transfer";
                loadTransfer.PropertyValue = value.PropertyValue;
                // This setter indexes the same MasterData.Switch list as AutoExercise, so the two
                // settings share one set of display texts.
                loadTransfer.PropertyDisplayValue = MasterData.Switch.ElementAt(value.PropertyValue);
                loadTransfer.DefaultValue = loadTransfer.PropertyDisplayValue;
            }
        }

        /// <summary>
        /// Gets or sets range duration.
        /// </summary>
        public Validation RangeDuration { get { return rangeDuration; } set { rangeDuration = value; } }

        #endregion

        #region Variables

        /// <summary>
        /// These are the objects handed out by the getters. The setters mutate them in place, so
        /// the references stay the same for the object's whole lifetime.
        /// </summary>
        PropertyModel autoExercise;
        PropertyModel eventOccurance;
        PropertyModel eventDay;
        PropertyModel startTime;
        PropertyModel duration;
        PropertyModel loadTransfer;
        /// <summary>
        /// Unlike the other fields, this one is replaced outright by its setter.
        /// </summary>
        Validation rangeDuration;

        #endregion
    }
}
