/*
 * Holds one source's protection settings as sixteen PropertyModel objects plus eight Validation
 * range wrappers, built from raw integers and decimal arrays passed to the constructor. The
 * constructor first creates each PropertyModel with blank text and an integer value, then assigns
 * each one back through its own property setter, and those setters fill in the shared "S1" type, a
 * category, names and a display string. Display text is made in one of three ways: an index into a
 * MasterData list for system and on/off choices, the plain integer for voltage limits, or a
 * division by the model's scale with one decimal for frequency limits. Range objects are stored as
 * given and are not compared with the values here.
 */
using ATS.Classes;
using System;
using System.Linq;

namespace ATS.Model
{
    /// <summary>
    /// Every PropertyModel setter keeps its backing field and never replaces it: it copies the
    /// incoming PropertyValue onto the existing field and rewrites that field's labels. The object
    /// passed in is read but never stored.
    /// </summary>
    class S1Model
    {
        /// <summary>
        /// Backing objects for the sixteen settings; each is created in the constructor and from
        /// then on only has its members written by its property setter, never reassigned.
        /// </summary>
        private PropertyModel s1ACSystem;
        private PropertyModel immediateDropout;
        private PropertyModel phaseReversalDetection;
        private PropertyModel partialHealthyMonitoring;
        private PropertyModel underVoltageDetection;
        private PropertyModel underVoltageTrip;
        private PropertyModel underVoltageReturn;
        private PropertyModel overVoltageDetection;
        private PropertyModel overVoltageTrip;
        private PropertyModel overVoltageReturn;
        private PropertyModel underFrequencyDetection;
        private PropertyModel underFrequencyTrip;
        private PropertyModel underFrequencyReturn;
        private PropertyModel overFrequencyDetection;
        private PropertyModel overFrequencyTrip;
        private PropertyModel overFrequencyReturn;
        /// <summary>
        /// Range wrappers, one per voltage or frequency trip and return limit, each built from a
        /// decimal array given to the constructor; nothing in this class reads them beyond their
        /// getters.
        /// </summary>
        private Validation rangeUnderVoltageTrip;
        private Validation rangeUnderVoltageReturn;
        private Validation rangeOverVoltageTrip;
        private Validation rangeOverVoltageReturn;
        private Validation rangeUnderFrequencyTrip;
        private Validation rangeUnderFrequencyReturn;
        private Validation rangeOverFrequencyTrip;
        private Validation rangeOverFrequencyReturn;

        /// <summary>
        /// Every setting arrives as a raw integer, with system and on/off settings given as
        /// zero-based indexes into MasterData lists, and every limit also gets a decimal array for
        /// its range.
        /// </summary>
        public S1Model(
            int s1ACSystem, 
            int immediateDropout,
            int phaseReversalDetection,
            int phaseReversalAction, 
            int partialHealthyMonitoring, 
            int underVoltageDetection, 
            int underVoltageTrip, 
            int underVoltageReturn, 
            int overVoltageDetection, 
            int overVoltageTrip, 
            int overVoltageReturn,
            int underFrequencyDetection, 
            int underFrequencyTrip, 
            int underFrequencyReturn, 
            int overFrequencyDetection, 
            int overFrequencyTrip, 
            int overFrequencyReturn,
            decimal[] rangeUnderVoltageTrip, 
            decimal[] rangeUnderVoltageReturn, 
            decimal[] rangeOverVoltageTrip, 
            decimal[] rangeOverVoltageReturn,
            decimal[] rangeUnderFrequencyTrip, 
            decimal[] rangeUnderFrequencyReturn, 
            decimal[] rangeOverFrequencyTrip, 
            decimal[] rangeOverFrequencyReturn
        )
        {
            // Each PropertyModel starts with empty text fields, the raw integer, false and a
            // trailing number; its labels stay empty until the assignments further down run the
            // setters.
            this.s1ACSystem = new PropertyModel("", "", "", "", s1ACSystem, "", false, 1);
            this.immediateDropout = new PropertyModel("", "", "", "", immediateDropout, "", false, 1);
            this.phaseReversalDetection = new PropertyModel("", "", "", "", phaseReversalDetection, "", false, 1);
            this.partialHealthyMonitoring = new PropertyModel("", "", "", "", partialHealthyMonitoring, "", false, 1);
            this.underVoltageDetection = new PropertyModel("", "", "", "", underVoltageDetection, "", false, 1);
            this.underVoltageTrip = new PropertyModel("", "", "", "", underVoltageTrip, "", false, 1);
            this.underVoltageReturn = new PropertyModel("", "", "", "", underVoltageReturn, "", false, 1);
            this.overVoltageDetection = new PropertyModel("", "", "", "", overVoltageDetection, "", false, 1);
            this.overVoltageTrip = new PropertyModel("", "", "", "", overVoltageTrip, "", false, 1);
            this.overVoltageReturn = new PropertyModel("", "", "", "", overVoltageReturn, "", false, 1);
            this.underFrequencyDetection = new PropertyModel("", "", "", "", underFrequencyDetection, "", false, 1);
            // The four frequency trip and return models get 10 as the last argument, where every
            // other setting gets 1; if that is the scale their setters divide by, a stored 495
            // displays as "49.5".
            this.underFrequencyTrip = new PropertyModel("", "", "", "", underFrequencyTrip, "", false, 10);
            this.underFrequencyReturn = new PropertyModel("", "", "", "", underFrequencyReturn, "", false, 10);
            this.overFrequencyDetection = new PropertyModel("", "", "", "", overFrequencyDetection, "", false, 1);
            this.overFrequencyTrip = new PropertyModel("", "", "", "", overFrequencyTrip, "", false, 10);
            this.overFrequencyReturn = new PropertyModel("", "", "", "", overFrequencyReturn, "", false, 10);
            // Each range array goes to its own Validation as is; its length and order are not
            // checked here.
            this.rangeUnderVoltageTrip = new Validation(rangeUnderVoltageTrip);
            this.rangeUnderVoltageReturn = new Validation(rangeUnderVoltageReturn);
            this.rangeOverVoltageTrip = new Validation(rangeOverVoltageTrip);
            this.rangeOverVoltageReturn = new Validation(rangeOverVoltageReturn);
            this.rangeUnderFrequencyTrip = new Validation(rangeUnderFrequencyTrip);
            this.rangeUnderFrequencyReturn = new Validation(rangeUnderFrequencyReturn);
            this.rangeOverFrequencyTrip = new Validation(rangeOverFrequencyTrip);
            this.rangeOverFrequencyReturn = new Validation(rangeOverFrequencyReturn);

            // These self-assignments must stay after the field creation above, because each setter
            // writes into its backing field and would throw a NullReferenceException if the field
            // were still null. A lookup setter also throws ArgumentOutOfRangeException from
            // ElementAt when the integer is negative or not below the count of its MasterData
            // list, so one bad index stops the whole construction.
            S1ACSystem = this.s1ACSystem;
            ImmediateDropout = this.immediateDropout;
            PhaseReversalDetection = this.phaseReversalDetection;
            PartialHealthyMonitoring = this.partialHealthyMonitoring;
            UnderVoltageDetection = this.underVoltageDetection;
            UnderVoltageTrip = this.underVoltageTrip;
            UnderVoltageReturn = this.underVoltageReturn;
            OverVoltageDetection = this.overVoltageDetection;
            OverVoltageTrip = this.overVoltageTrip;
            OverVoltageReturn = this.overVoltageReturn;
            UnderFrequencyDetection = this.underFrequencyDetection;
            UnderFrequencyTrip = this.underFrequencyTrip;
            UnderFrequencyReturn = this.underFrequencyReturn;
            OverFrequencyDetection = this.overFrequencyDetection;
            OverFrequencyTrip = this.overFrequencyTrip;
            OverFrequencyReturn = this.overFrequencyReturn;
            // Range setters only store the object they are given, so these eight lines repeat the
            // field assignments above.
            RangeUnderVoltageTrip = this.rangeUnderVoltageTrip;
            RangeUnderVoltageReturn = this.rangeUnderVoltageReturn;
            RangeOverVoltageTrip = this.rangeOverVoltageTrip;
            RangeOverVoltageReturn = this.rangeOverVoltageReturn;
            RangeUnderFrequencyTrip = this.rangeUnderFrequencyTrip;
            RangeUnderFrequencyReturn = this.rangeUnderFrequencyReturn;
            RangeOverFrequencyTrip = this.rangeOverFrequencyTrip;
            RangeOverFrequencyReturn = this.rangeOverFrequencyReturn;
        }

        /// <summary>
        /// The setter copies only PropertyValue from the incoming model, then rebuilds the labels
        /// and display text. A null value throws when its PropertyValue is read, after the four
        /// label lines have already been written to the field.
        /// </summary>
        public PropertyModel S1ACSystem 
        { 
            get { return s1ACSystem; }
            set
            {
                s1ACSystem.PropertyType = "S1";
                s1ACSystem.PropertyCategory = "General";
                s1ACSystem.PropertyName = "s1ACSystem";
                s1ACSystem.PropertyDisplayName = "S1 AC System";
                s1ACSystem.PropertyValue = value.PropertyValue;
                // The integer is a zero-based position in MasterData.NumberOfPhase: 0 picks the
                // first entry and 1 the second. ElementAt throws for a negative index or for one
                // at or past the end.
                s1ACSystem.PropertyDisplayValue =
                    MasterData.NumberOfPhase.ElementAt(value.PropertyValue);
                // DefaultValue copies the incoming model's display text, and this line runs only
                // after the lookup above has set the field's display text.
                s1ACSystem.DefaultValue = value.PropertyDisplayValue;
            }
        }

        /// <summary>
        /// Works like S1ACSystem, but the integer indexes MasterData.Switch, so 0 shows its first
        /// entry and 1 its second. The same Switch lookup serves all seven detection and on/off
        /// settings in this class.
        /// </summary>
        public PropertyModel ImmediateDropout 
        { 
            get { return immediateDropout; }
            set
            {
                immediateDropout.PropertyType = "S1";
                immediateDropout.PropertyCategory = "General";
                immediateDropout.PropertyName = "immediateDropout";
                immediateDropout.PropertyDisplayName = "Immediate Dropout";
                immediateDropout.PropertyValue = value.PropertyValue;
                immediateDropout.PropertyDisplayValue =
                    MasterData.Switch.ElementAt(value.PropertyValue);
                immediateDropout.DefaultValue = value.PropertyDisplayValue;
            }
        }

        /// <summary>
        /// Category "General" groups this setting with the AC system, immediate dropout and partial
        /// healthy monitoring settings.
        /// </summary>
        public PropertyModel PhaseReversalDetection 
        { 
            get { return phaseReversalDetection; }
            set
            {
                phaseReversalDetection.PropertyType = "S1";
                phaseReversalDetection.PropertyCategory = "General";
                phaseReversalDetection.PropertyName = "phaseReversalDetection";
                phaseReversalDetection.PropertyDisplayName = "Phase Reversal Detection";
                phaseReversalDetection.PropertyValue = value.PropertyValue;
                phaseReversalDetection.PropertyDisplayValue =
                    MasterData.Switch.ElementAt(value.PropertyValue);
                phaseReversalDetection.DefaultValue = value.PropertyDisplayValue;
            }
        }

        /// <summary>
        /// The last of the four "General" settings; it uses the same Switch index and DefaultValue
        /// copy as the two above.
        /// </summary>
        public PropertyModel PartialHealthyMonitoring 
        { 
            get { return partialHealthyMonitoring; }
            set
            {
                partialHealthyMonitoring.PropertyType = "S1";
                partialHealthyMonitoring.PropertyCategory = "General";
                partialHealthyMonitoring.PropertyName = "partialHealthyMonitoring";
                partialHealthyMonitoring.PropertyDisplayName = "Partial Healthy Monitoring";
                partialHealthyMonitoring.PropertyValue = value.PropertyValue;
                partialHealthyMonitoring.PropertyDisplayValue =
                    MasterData.Switch.ElementAt(value.PropertyValue);
                partialHealthyMonitoring.DefaultValue = value.PropertyDisplayValue;
            }
        }

        /// <summary>
        /// Each limit group, "Under Voltage", "Over Voltage", "Under Frequency" and "Over
        /// Frequency", holds one Switch-based detection setting plus a trip value and a return
        /// value.
        /// </summary>
        public PropertyModel UnderVoltageDetection 
        { 
            get { return underVoltageDetection; }
            set
            {
                underVoltageDetection.PropertyType = "S1";
                underVoltageDetection.PropertyCategory = "Under Voltage";
                underVoltageDetection.PropertyName = "underVoltageDetection";
                underVoltageDetection.PropertyDisplayName = "Under Voltage Detection";
                underVoltageDetection.PropertyValue = value.PropertyValue;
                underVoltageDetection.PropertyDisplayValue =
                    MasterData.Switch.ElementAt(value.PropertyValue);
                underVoltageDetection.DefaultValue = value.PropertyDisplayValue;
            }
        }

        /// <summary>
        /// Voltage limits have no lookup or scaling, so the display text is the integer's own text
        /// and 207 shows as "207". Unlike the lookup and frequency setters, this setter leaves
        /// DefaultValue unchanged.
        /// </summary>
        public PropertyModel UnderVoltageTrip 
        { 
            get { return underVoltageTrip; }
            set
            {
                underVoltageTrip.PropertyType = "S1";
                underVoltageTrip.PropertyCategory = "Under Voltage";
                underVoltageTrip.PropertyName = "underVoltageTrip";
                underVoltageTrip.PropertyDisplayName = "Under Voltage Trip";
                underVoltageTrip.PropertyValue = value.PropertyValue;
                // int.ToString adds no group separators, so 1000 shows as "1000" and not "1,000".
                underVoltageTrip.PropertyDisplayValue =
                    value.PropertyValue.ToString();
            }
        }

        /// <summary>
        /// Works like UnderVoltageTrip: plain integer text, and DefaultValue is also left
        /// unchanged.
        /// </summary>
        public PropertyModel UnderVoltageReturn 
        { 
            get { return underVoltageReturn; }
            set
            {
                underVoltageReturn.PropertyType = "S1";
                underVoltageReturn.PropertyCategory = "Under Voltage";
                underVoltageReturn.PropertyName = "underVoltageReturn";
                underVoltageReturn.PropertyDisplayName = "Under Voltage Return";
                underVoltageReturn.PropertyValue = value.PropertyValue;
                underVoltageReturn.PropertyDisplayValue =
                    value.PropertyValue.ToString();
            }
        }

        /// <summary>
        /// Same Switch lookup and DefaultValue copy as the other detection settings, filed under
        /// "Over Voltage".
        /// </summary>
        public PropertyModel OverVoltageDetection 
        { 
            get { return overVoltageDetection; }
            set
            {
                overVoltageDetection.PropertyType = "S1";
                overVoltageDetection.PropertyCategory = "Over Voltage";
                overVoltageDetection.PropertyName = "overVoltageDetection";
                overVoltageDetection.PropertyDisplayName = "Over Voltage Detection";
                overVoltageDetection.PropertyValue = value.PropertyValue;
                overVoltageDetection.PropertyDisplayValue =
                    MasterData.Switch.ElementAt(value.PropertyValue);
                overVoltageDetection.DefaultValue = value.PropertyDisplayValue;
            }
        }

        /// <summary>
        /// Unscaled integer display with no DefaultValue update, the same as the under voltage
        /// limits.
        /// </summary>
        public PropertyModel OverVoltageTrip 
        { 
            get { return overVoltageTrip; }
            set
            {
                overVoltageTrip.PropertyType = "S1";
                overVoltageTrip.PropertyCategory = "Over Voltage";
                overVoltageTrip.PropertyName = "overVoltageTrip";
                overVoltageTrip.PropertyDisplayName = "Over Voltage Trip";
                overVoltageTrip.PropertyValue = value.PropertyValue;
                overVoltageTrip.PropertyDisplayValue =
                    value.PropertyValue.ToString();
            }
        }

        /// <summary>
        /// The last voltage limit, also unscaled and also leaving DefaultValue unchanged.
        /// </summary>
        public PropertyModel OverVoltageReturn 
        { 
            get { return overVoltageReturn; }
            set
            {
                overVoltageReturn.PropertyType = "S1";
                overVoltageReturn.PropertyCategory = "Over Voltage";
                overVoltageReturn.PropertyName = "overVoltageReturn";
                overVoltageReturn.PropertyDisplayName = "Over Voltage Return";
                overVoltageReturn.PropertyValue = value.PropertyValue;
                overVoltageReturn.PropertyDisplayValue =
                    value.PropertyValue.ToString();
            }
        }

        /// <summary>
        /// Switch-based detection for the "Under Frequency" group, which then goes on to a scaled
        /// trip and a scaled return value.
        /// </summary>
        public PropertyModel UnderFrequencyDetection 
        { 
            get { return underFrequencyDetection; }
            set
            {
                underFrequencyDetection.PropertyType = "S1";
                underFrequencyDetection.PropertyCategory = "Under Frequency";
                underFrequencyDetection.PropertyName = "underFrequencyDetection";
                underFrequencyDetection.PropertyDisplayName = "Under Frequency Detection";
                underFrequencyDetection.PropertyValue = value.PropertyValue;
                underFrequencyDetection.PropertyDisplayValue =
                    MasterData.Switch.ElementAt(value.PropertyValue);
                underFrequencyDetection.DefaultValue = value.PropertyDisplayValue;
            }
        }

        /// <summary>
        /// Frequency limits divide the stored integer by the incoming model's PropertyScale, not
        /// the field's, and the setter never copies PropertyScale onto the field.
        /// </summary>
        public PropertyModel UnderFrequencyTrip 
        { 
            get { return underFrequencyTrip; }
            set
            {
                underFrequencyTrip.PropertyType = "S1";
                underFrequencyTrip.PropertyCategory = "Under Frequency";
                underFrequencyTrip.PropertyName = "underFrequencyTrip";
                underFrequencyTrip.PropertyDisplayName = "Under Frequency Trip";
                underFrequencyTrip.PropertyValue = value.PropertyValue;
                // Decimal division keeps the quotient exact before formatting. "N1" then rounds to
                // one decimal and adds group separators for the current culture, so 495 over 10
                // gives "49.5" and 12345 over 10 gives "1,234.5" under an English culture. A
                // PropertyScale of 0 throws DivideByZeroException.
                underFrequencyTrip.PropertyDisplayValue =
                    (Convert.ToDecimal(value.PropertyValue) / value.PropertyScale).ToString("N1");
                // Unlike the voltage limits, frequency limits also copy the incoming display text
                // into DefaultValue.
                underFrequencyTrip.DefaultValue = value.PropertyDisplayValue;
            }
        }

        /// <summary>
        /// Follows UnderFrequencyTrip, including the division by the incoming model's scale and the
        /// "N1" format.
        /// </summary>
        public PropertyModel UnderFrequencyReturn 
        { 
            get { return underFrequencyReturn; }
            set
            {
                underFrequencyReturn.PropertyType = "S1";
                underFrequencyReturn.PropertyCategory = "Under Frequency";
                underFrequencyReturn.PropertyName = "underFrequencyReturn";
                underFrequencyReturn.PropertyDisplayName = "Under Frequency Return";
                underFrequencyReturn.PropertyValue = value.PropertyValue;
                underFrequencyReturn.PropertyDisplayValue =
                    (Convert.ToDecimal(value.PropertyValue) / value.PropertyScale).ToString("N1");
                underFrequencyReturn.DefaultValue = value.PropertyDisplayValue;
            }
        }

        /// <summary>
        /// Switch-based detection for the "Over Frequency" group, with the same DefaultValue copy.
        /// </summary>
        public PropertyModel OverFrequencyDetection 
        { 
            get { return overFrequencyDetection; }
            set
            {
                overFrequencyDetection.PropertyType = "S1";
                overFrequencyDetection.PropertyCategory = "Over Frequency";
                overFrequencyDetection.PropertyName = "overFrequencyDetection";
                overFrequencyDetection.PropertyDisplayName = "Over Frequency Detection";
                overFrequencyDetection.PropertyValue = value.PropertyValue;
                overFrequencyDetection.PropertyDisplayValue =
                    MasterData.Switch.ElementAt(value.PropertyValue);
                overFrequencyDetection.DefaultValue = value.PropertyDisplayValue;
            }
        }

        /// <summary>
        /// Same scaled display as the under frequency limits; with a scale of 10, a stored 515
        /// shows as "51.5".
        /// </summary>
        public PropertyModel OverFrequencyTrip 
        { 
            get { return overFrequencyTrip; }
            set
            {
                overFrequencyTrip.PropertyType = "S1";
                overFrequencyTrip.PropertyCategory = "Over Frequency";
                overFrequencyTrip.PropertyName = "overFrequencyTrip";
                overFrequencyTrip.PropertyDisplayName = "Over Frequency Trip";
                overFrequencyTrip.PropertyValue = value.PropertyValue;
                overFrequencyTrip.PropertyDisplayValue =
                    (Convert.ToDecimal(value.PropertyValue) / value.PropertyScale).ToString("N1");
                // The incoming display text becomes DefaultValue, as it does for the other three
                // frequency limits.
                overFrequencyTrip.DefaultValue = value.PropertyDisplayValue;
            }
        }

        /// <summary>
        /// The last scaled setting; a PropertyScale of 1 would show 515 as "515.0", because "N1"
        /// always keeps one decimal.
        /// </summary>
        public PropertyModel OverFrequencyReturn 
        { 
            get { return overFrequencyReturn; }
            set
            {
                overFrequencyReturn.PropertyType = "S1";
                overFrequencyReturn.PropertyCategory = "Over Frequency";
                overFrequencyReturn.PropertyName = "overFrequencyReturn";
                overFrequencyReturn.PropertyDisplayName = "Over Frequency Return";
                overFrequencyReturn.PropertyValue = value.PropertyValue;
                overFrequencyReturn.PropertyDisplayValue =
                    (Convert.ToDecimal(value.PropertyValue) / value.PropertyScale).ToString("N1");
                overFrequencyReturn.DefaultValue = value.PropertyDisplayValue;
            }
        }

        /// <summary>
        /// Unlike the PropertyModel properties, range properties replace the stored object
        /// outright, and their setters also accept null.
        /// </summary>
        public Validation RangeUnderVoltageTrip 
        { 
            get { return rangeUnderVoltageTrip; }
            set { rangeUnderVoltageTrip = value; }
        }
        public Validation RangeUnderVoltageReturn 
        { 
            get { return rangeUnderVoltageReturn; }
            set { rangeUnderVoltageReturn = value; }
        }
        public Validation RangeOverVoltageTrip 
        { 
            get { return rangeOverVoltageTrip; }
            set { rangeOverVoltageTrip = value; }
        }
        public Validation RangeOverVoltageReturn 
        { 
            get { return rangeOverVoltageReturn; }
            set { rangeOverVoltageReturn = value; }
        }
        /// <summary>
        /// The frequency ranges are plain stored objects, the same as the voltage ones; they are
        /// not scaled or linked to the frequency models' PropertyScale here.
        /// </summary>
        public Validation RangeUnderFrequencyTrip 
        { 
            get { return rangeUnderFrequencyTrip; }
            set { rangeUnderFrequencyTrip = value; }
        }
        public Validation RangeUnderFrequencyReturn 
        { 
            get { return rangeUnderFrequencyReturn; }
            set { rangeUnderFrequencyReturn = value; }
        }
        public Validation RangeOverFrequencyTrip 
        { 
            get { return rangeOverFrequencyTrip; }
            set { rangeOverFrequencyTrip = value; }
        }
        /// <summary>
        /// The last of the eight ranges; like the others it is kept apart from
        /// OverFrequencyReturn's value, and nothing here checks that the value falls inside it.
        /// </summary>
        public Validation RangeOverFrequencyReturn
        { 
            get { return rangeOverFrequencyReturn; }
            set { rangeOverFrequencyReturn = value; }
        }
    }
}
