/*
 * Holds the S2 settings as PropertyModel entries that carry display metadata, plus a Validation
 * object for each numeric setting built from a decimal array. The constructor wraps each raw
 * integer in a new PropertyModel and then passes that same object back through its own public
 * setter. The setter stamps type "S2", a category, an internal name and a display name, then
 * derives the display text. Switch and choice settings turn their integer into text by indexing a
 * MasterData list, plain numeric settings use the integer's text, and the four frequency
 * thresholds are divided by their scale and shown with one decimal place. PropertyModel setters
 * change the existing instance in place, while the Validation setters swap the stored reference.
 */
using System;
using System.Linq;
using System.Windows.Forms;

using ATS.Classes;

namespace ATS.Model
{
    /// <summary>
    /// Declared without an access modifier, so it is internal to the assembly. Its one constructor
    /// takes 33 positional arguments: 23 integers followed by 10 decimal arrays.
    /// </summary>
    class S2Model
    {
        /// <summary>
        /// Backing instances for the PropertyModel properties. Each one is created once in the
        /// constructor and is never replaced afterwards. The setters only rewrite its members, so a
        /// reference a caller got from a getter keeps showing later changes.
        /// </summary>
        private PropertyModel s2ACSystem;
        private PropertyModel immediateDropout;
        private PropertyModel loadingVoltage;
        private PropertyModel loadingFrequency;
        private PropertyModel phaseReversalDetection;
        private PropertyModel phaseReversalAction;
        private PropertyModel contactorFailAction;
        private PropertyModel underVoltageTripDetection;
        private PropertyModel underVoltageTripThreshold;
        private PropertyModel underVoltageWarningDetection;
        private PropertyModel underVoltageWarningThreshold;
        private PropertyModel overVoltageTripDetection;
        private PropertyModel overVoltageTripThreshold;
        private PropertyModel overVoltageWarningDetection;
        private PropertyModel overVoltageWarningThreshold;
        private PropertyModel underFrequencyTripDetection;
        private PropertyModel underFrequencyTripThreshold;
        private PropertyModel underFrequencyWarningDetection;
        private PropertyModel underFrequencyWarningThreshold;
        private PropertyModel overFrequencyTripDetection;
        private PropertyModel overFrequencyTripThreshold;
        private PropertyModel overFrequencyWarningDetection;
        private PropertyModel overFrequencyWarningThreshold;
        /// <summary>
        /// Validation objects wrapping the decimal arrays passed to the constructor, one per
        /// numeric setting. The setters below replace these references outright, so a caller that
        /// kept the old object will not see a new one.
        /// </summary>
        private Validation rangeLoadingVoltage;
        private Validation rangeLoadingFrequency;
        private Validation rangeUnderVoltageTripThreshold;
        private Validation rangeUnderVoltageWarningThreshold;
        private Validation rangeOverVoltageTripThreshold;
        private Validation rangeOverVoltageWarningThreshold;
        private Validation rangeUnderFrequencyTripThreshold;
        private Validation rangeUnderFrequencyWarningThreshold;
        private Validation rangeOverFrequencyTripThreshold;
        private Validation rangeOverFrequencyWarningThreshold;

        /// <summary>
        /// Every parameter is positional and most share a type, so swapping two integer or two
        /// array arguments at a call site compiles silently and mislabels settings. Detection and
        /// action integers are indexes into MasterData lists. The frequency thresholds arrive
        /// multiplied by their scale of 10, so 49.5 is passed as 495.
        /// </summary>
        public S2Model(int s2ACSystem, int immediateDropout,
                       int loadingVoltage, int loadingFrequency,
                       int phaseReversalDetection, int phaseReversalAction,
                       int contactorFailAction, int underVoltageTripDetection,
                       int underVoltageTripThreshold, int underVoltageWarningDetection,
                       int underVoltageWarningThreshold, int overVoltageTripDetection,
                       int overVoltageTripThreshold, int overVoltageWarningDetection,
                       int overVoltageWarningThreshold, int underFrequencyTripDetection,
                       int underFrequencyTripThreshold, int underFrequencyWarningDetection,
                       int underFrequencyWarningThreshold, int overFrequencyTripDetection,
                       int overFrequencyTripThreshold, int overFrequencyWarningDetection,
                       int overFrequencyWarningThreshold, decimal[] rangeLoadingVoltage,
                       decimal[] rangeLoadingFrequency, decimal[] rangeUnderVoltageTripThreshold,
                       decimal[] rangeUnderVoltageWarningThreshold, decimal[] rangeOverVoltageTripThreshold,
                       decimal[] rangeOverVoltageWarningThreshold, decimal[] rangeUnderFrequencyTripThreshold,
                       decimal[] rangeUnderFrequencyWarningThreshold, decimal[] rangeOverFrequencyTripThreshold,
                       decimal[] rangeOverFrequencyWarningThreshold)
        {
            // The empty strings and false are placeholders at this point. The setter call further
            // down fills in type, category, name and display name. The last argument is 1 for
            // every setting except the four frequency thresholds, which use 10.
            this.s2ACSystem = new PropertyModel("", "", "", "", s2ACSystem, "", false, 1);
            this.immediateDropout = new PropertyModel("", "", "", "", immediateDropout, "", false, 1);
            this.loadingVoltage = new PropertyModel("", "", "", "", loadingVoltage, "", false, 1);
            this.loadingFrequency = new PropertyModel("", "", "", "", loadingFrequency, "", false, 1);
            this.phaseReversalDetection = new PropertyModel("", "", "", "", phaseReversalDetection, "", false, 1);
            this.phaseReversalAction = new PropertyModel("", "", "", "", phaseReversalAction, "", false, 1);
            this.contactorFailAction = new PropertyModel("", "", "", "", contactorFailAction, "", false, 1);
            this.underVoltageTripDetection = new PropertyModel("", "", "", "", underVoltageTripDetection, "", false, 1);
            this.underVoltageTripThreshold = new PropertyModel("", "", "", "", underVoltageTripThreshold, "", false, 1);
            this.underVoltageWarningDetection = new PropertyModel("", "", "", "", underVoltageWarningDetection, "", false, 1);
            this.underVoltageWarningThreshold = new PropertyModel("", "", "", "", underVoltageWarningThreshold, "", false, 1);
            this.overVoltageTripDetection = new PropertyModel("", "", "", "", overVoltageTripDetection, "", false, 1);
            this.overVoltageTripThreshold = new PropertyModel("", "", "", "", overVoltageTripThreshold, "", false, 1);
            this.overVoltageWarningDetection = new PropertyModel("", "", "", "", overVoltageWarningDetection, "", false, 1);
            this.overVoltageWarningThreshold = new PropertyModel("", "", "", "", overVoltageWarningThreshold, "", false, 1);
            this.underFrequencyTripDetection = new PropertyModel("", "", "", "", underFrequencyTripDetection, "", false, 1);
            // Scale 10 makes this threshold an integer count of tenths. Its setter divides by the
            // scale to build the one-decimal display text.
            this.underFrequencyTripThreshold = new PropertyModel("", "", "", "", underFrequencyTripThreshold, "", false, 10);
            this.underFrequencyWarningDetection = new PropertyModel("", "", "", "", underFrequencyWarningDetection, "", false, 1);
            this.underFrequencyWarningThreshold = new PropertyModel("", "", "", "", underFrequencyWarningThreshold, "", false, 10);
            this.overFrequencyTripDetection = new PropertyModel("", "", "", "", overFrequencyTripDetection, "", false, 1);
            this.overFrequencyTripThreshold = new PropertyModel("", "", "", "", overFrequencyTripThreshold, "", false, 10);
            this.overFrequencyWarningDetection = new PropertyModel("", "", "", "", overFrequencyWarningDetection, "", false, 1);
            this.overFrequencyWarningThreshold = new PropertyModel("", "", "", "", overFrequencyWarningThreshold, "", false, 10);
            // The arrays go to Validation exactly as given. Nothing here checks their length,
            // their ordering, or whether they are null.
            this.rangeLoadingVoltage = new Validation(rangeLoadingVoltage);
            this.rangeLoadingFrequency = new Validation(rangeLoadingFrequency);
            this.rangeUnderVoltageTripThreshold = new Validation(rangeUnderVoltageTripThreshold);
            this.rangeUnderVoltageWarningThreshold = new Validation(rangeUnderVoltageWarningThreshold);
            this.rangeOverVoltageTripThreshold = new Validation(rangeOverVoltageTripThreshold);
            this.rangeOverVoltageWarningThreshold = new Validation(rangeOverVoltageWarningThreshold);
            this.rangeUnderFrequencyTripThreshold = new Validation(rangeUnderFrequencyTripThreshold);
            this.rangeUnderFrequencyWarningThreshold = new Validation(rangeUnderFrequencyWarningThreshold);
            this.rangeOverFrequencyTripThreshold = new Validation(rangeOverFrequencyTripThreshold);
            this.rangeOverFrequencyWarningThreshold = new Validation(rangeOverFrequencyWarningThreshold);

            // Each line routes the freshly built field through its own setter, so value and the
            // backing field are the same object. PropertyValue is copied onto itself, and
            // DefaultValue reads the display text the setter has just written. Without this block
            // the metadata would stay as empty strings. A detection or action integer outside its
            // MasterData list makes ElementAt throw here, so the whole construction fails.
            S2ACSystem = this.s2ACSystem;
            ImmediateDropout = this.immediateDropout;
            LoadingVoltage = this.loadingVoltage;
            LoadingFrequency = this.loadingFrequency;
            PhaseReversalDetection = this.phaseReversalDetection;
            PhaseReversalAction = this.phaseReversalAction;
            ContactorFailAction = this.contactorFailAction;
            UnderVoltageTripDetection = this.underVoltageTripDetection;
            UnderVoltageTripThreshold = this.underVoltageTripThreshold;
            UnderVoltageWarningDetection = this.underVoltageWarningDetection;
            UnderVoltageWarningThreshold = this.underVoltageWarningThreshold;
            OverVoltageTripDetection = this.overVoltageTripDetection;
            OverVoltageTripThreshold = this.overVoltageTripThreshold;
            OverVoltageWarningDetection = this.overVoltageWarningDetection;
            OverVoltageWarningThreshold = this.overVoltageWarningThreshold;
            UnderFrequencyTripDetection = this.underFrequencyTripDetection;
            UnderFrequencyTripThreshold = this.underFrequencyTripThreshold;
            UnderFrequencyWarningDetection = this.underFrequencyWarningDetection;
            UnderFrequencyWarningThreshold = this.underFrequencyWarningThreshold;
            OverFrequencyTripDetection = this.overFrequencyTripDetection;
            OverFrequencyTripThreshold = this.overFrequencyTripThreshold;
            OverFrequencyWarningDetection = this.overFrequencyWarningDetection;
            OverFrequencyWarningThreshold = this.overFrequencyWarningThreshold;
            // Assigning each Validation field to itself through its setter leaves it unchanged.
            // These lines keep the same pattern as the block above but have no effect.
            RangeLoadingVoltage = this.rangeLoadingVoltage;
            RangeLoadingFrequency = this.rangeLoadingFrequency;
            RangeUnderVoltageTripThreshold = this.rangeUnderVoltageTripThreshold;
            RangeUnderVoltageWarningThreshold = this.rangeUnderVoltageWarningThreshold;
            RangeOverVoltageTripThreshold = this.rangeOverVoltageTripThreshold;
            RangeOverVoltageWarningThreshold = this.rangeOverVoltageWarningThreshold;
            RangeUnderFrequencyTripThreshold = this.rangeUnderFrequencyTripThreshold;
            RangeUnderFrequencyWarningThreshold = this.rangeUnderFrequencyWarningThreshold;
            RangeOverFrequencyTripThreshold = this.rangeOverFrequencyTripThreshold;
            RangeOverFrequencyWarningThreshold = this.rangeOverFrequencyWarningThreshold;
        }

        /// <summary>
        /// The getter hands out the live backing instance rather than a copy, so code that edits
        /// the returned object edits this model's state directly.
        /// </summary>
        public PropertyModel S2ACSystem
        {
            get
            {
                return s2ACSystem;
            }
            set
            {
                // Type, category, name and display name are rewritten on every set, whatever the
                // incoming object holds. Only PropertyValue and PropertyDisplayValue are taken
                // from value. A null value gets as far as these four writes and then throws when
                // value.PropertyValue is read.
                s2ACSystem.PropertyType = "S2";
                s2ACSystem.PropertyCategory = "General";
                s2ACSystem.PropertyName = "s2ACSystem";
                s2ACSystem.PropertyDisplayName = "S2 AC System";
                s2ACSystem.PropertyValue = value.PropertyValue;
                // The stored integer is treated as a zero-based index into
                // MasterData.NumberOfPhase, so 0 selects the first entry. A negative index, or one
                // at or past the list's length, makes ElementAt throw ArgumentOutOfRangeException
                // after PropertyValue has already been updated.
                s2ACSystem.PropertyDisplayValue = MasterData.NumberOfPhase.ElementAt(value.PropertyValue);
                // This runs after the display text is written. When value is the backing field
                // itself, as in the constructor, DefaultValue becomes the text just computed. When
                // a different object is assigned, DefaultValue takes that object's own display
                // text instead, which can differ from the lookup result on the line above.
                s2ACSystem.DefaultValue = value.PropertyDisplayValue;
            }
        }

        /// <summary>
        /// Same set sequence as S2ACSystem, but the text comes from MasterData.Switch, the list
        /// shared by every detection setting in this class.
        /// </summary>
        public PropertyModel ImmediateDropout
        {
            get
            {
                return immediateDropout;
            }
            set
            {
                immediateDropout.PropertyType = "S2";
                immediateDropout.PropertyCategory = "General";
                immediateDropout.PropertyName = "immediateDropout";
                immediateDropout.PropertyDisplayName = "Immediate Dropout";
                immediateDropout.PropertyValue = value.PropertyValue;
                // The integer is a zero-based index into MasterData.Switch. Reordering that list
                // changes the text shown for every detection setting in this class at once.
                immediateDropout.PropertyDisplayValue = MasterData.Switch.ElementAt(value.PropertyValue);
                immediateDropout.DefaultValue = value.PropertyDisplayValue;
            }
        }

        /// <summary>
        /// A plain numeric setting: it has no lookup list and no scaling. Its limits live in
        /// RangeLoadingVoltage, but this setter does not consult them, so any integer is accepted.
        /// </summary>
        public PropertyModel LoadingVoltage
        {
            get
            {
                return loadingVoltage;
            }
            set
            {
                loadingVoltage.PropertyType = "S2";
                loadingVoltage.PropertyCategory = "General";
                loadingVoltage.PropertyName = "loadingVoltage";
                loadingVoltage.PropertyDisplayName = "Loading Voltage";
                loadingVoltage.PropertyValue = value.PropertyValue;
                // The display text is just the integer's text, for example 230 becomes "230".
                // Unlike the lookup settings, DefaultValue is not written here, so it keeps
                // whatever value the PropertyModel already had.
                loadingVoltage.PropertyDisplayValue = value.PropertyValue.ToString();
            }
        }

        /// <summary>
        /// Stored with scale 1 and shown as a whole number, unlike the frequency thresholds, which
        /// are stored in tenths. RangeLoadingFrequency is kept separately and is not applied by
        /// this setter.
        /// </summary>
        public PropertyModel LoadingFrequency
        {
            get
            {
                return loadingFrequency;
            }
            set
            {
                loadingFrequency.PropertyType = "S2";
                loadingFrequency.PropertyCategory = "General";
                loadingFrequency.PropertyName = "loadingFrequency";
                loadingFrequency.PropertyDisplayName = "Loading Frequency";
                loadingFrequency.PropertyValue = value.PropertyValue;
                loadingFrequency.PropertyDisplayValue = value.PropertyValue.ToString();
            }
        }

        /// <summary>
        /// A Switch-backed on/off style setting in the General category. It follows the same
        /// lookup-then-default sequence as ImmediateDropout.
        /// </summary>
        public PropertyModel PhaseReversalDetection
        {
            get
            {
                return phaseReversalDetection;
            }
            set
            {
                phaseReversalDetection.PropertyType = "S2";
                phaseReversalDetection.PropertyCategory = "General";
                phaseReversalDetection.PropertyName = "phaseReversalDetection";
                phaseReversalDetection.PropertyDisplayName = "Phase Reversal Detection";
                phaseReversalDetection.PropertyValue = value.PropertyValue;
                // An index outside MasterData.Switch throws here, after PropertyValue on the
                // backing field has already been changed.
                phaseReversalDetection.PropertyDisplayValue = MasterData.Switch.ElementAt(value.PropertyValue);
                phaseReversalDetection.DefaultValue = value.PropertyDisplayValue;
            }
        }

        /// <summary>
        /// The integer indexes MasterData.Actions, which this property shares with
        /// ContactorFailAction. Reordering that list changes the text shown for both settings.
        /// </summary>
        public PropertyModel PhaseReversalAction
        {
            get
            {
                return phaseReversalAction;
            }
            set
            {
                phaseReversalAction.PropertyType = "S2";
                phaseReversalAction.PropertyCategory = "General";
                phaseReversalAction.PropertyName = "phaseReversalAction";
                phaseReversalAction.PropertyDisplayName = "Phase Reversal Action";
                phaseReversalAction.PropertyValue = value.PropertyValue;
                // A zero-based index into MasterData.Actions. A negative index or one past the end
                // makes ElementAt throw ArgumentOutOfRangeException.
                phaseReversalAction.PropertyDisplayValue = MasterData.Actions.ElementAt(value.PropertyValue);
                phaseReversalAction.DefaultValue = value.PropertyDisplayValue;
            }
        }

        /// <summary>
        /// Uses the same MasterData.Actions list and the same set sequence as PhaseReversalAction,
        /// differing only in its name and display name.
        /// </summary>
        public PropertyModel ContactorFailAction
        {
            get
            {
                return contactorFailAction;
            }
            set
            {
                contactorFailAction.PropertyType = "S2";
                contactorFailAction.PropertyCategory = "General";
                contactorFailAction.PropertyName = "contactorFailAction";
                contactorFailAction.PropertyDisplayName = "Contactor Fail Action";
                contactorFailAction.PropertyValue = value.PropertyValue;
                contactorFailAction.PropertyDisplayValue = MasterData.Actions.ElementAt(value.PropertyValue);
                contactorFailAction.DefaultValue = value.PropertyDisplayValue;
            }
        }

        /// <summary>
        /// Opens the "Under Voltage" group. This setting and the three that follow share that
        /// category string, and grouping depends on the strings matching exactly.
        /// </summary>
        public PropertyModel UnderVoltageTripDetection
        {
            get
            {
                return underVoltageTripDetection;
            }
            set
            {
                underVoltageTripDetection.PropertyType = "S2";
                underVoltageTripDetection.PropertyCategory = "Under Voltage";
                underVoltageTripDetection.PropertyName = "underVoltageTripDetection";
                underVoltageTripDetection.PropertyDisplayName = "Under Voltage Trip Detection";
                underVoltageTripDetection.PropertyValue = value.PropertyValue;
                // Any detection integer must be a valid index into MasterData.Switch, or this line
                // throws.
                underVoltageTripDetection.PropertyDisplayValue = MasterData.Switch.ElementAt(value.PropertyValue);
                underVoltageTripDetection.DefaultValue = value.PropertyDisplayValue;
            }
        }

        /// <summary>
        /// An integer threshold with scale 1. The display text is the raw number, and
        /// RangeUnderVoltageTripThreshold is not checked by this setter.
        /// </summary>
        public PropertyModel UnderVoltageTripThreshold
        {
            get
            {
                return underVoltageTripThreshold;
            }
            set
            {
                underVoltageTripThreshold.PropertyType = "S2";
                underVoltageTripThreshold.PropertyCategory = "Under Voltage";
                underVoltageTripThreshold.PropertyName = "underVoltageTripThreshold";
                underVoltageTripThreshold.PropertyDisplayName = "Under Voltage Trip Threshold";
                underVoltageTripThreshold.PropertyValue = value.PropertyValue;
                // As with the other unscaled thresholds, DefaultValue is left untouched here; only
                // the scaled frequency thresholds set it.
                underVoltageTripThreshold.PropertyDisplayValue = value.PropertyValue.ToString();
            }
        }

        /// <summary>
        /// A Switch-backed detection flag in the "Under Voltage" group, using the same
        /// lookup-then-default sequence as the trip detection.
        /// </summary>
        public PropertyModel UnderVoltageWarningDetection
        {
            get
            {
                return underVoltageWarningDetection;
            }
            set
            {
                underVoltageWarningDetection.PropertyType = "S2";
                underVoltageWarningDetection.PropertyCategory = "Under Voltage";
                underVoltageWarningDetection.PropertyName = "underVoltageWarningDetection";
                underVoltageWarningDetection.PropertyDisplayName = "Under Voltage Warning Detection";
                underVoltageWarningDetection.PropertyValue = value.PropertyValue;
                underVoltageWarningDetection.PropertyDisplayValue = MasterData.Switch.ElementAt(value.PropertyValue);
                // Writes through the public getter instead of the field. The getter returns the
                // same backing object, so the result matches the field-based writes in the other
                // setters.
                UnderVoltageWarningDetection.DefaultValue = value.PropertyDisplayValue;
            }
        }

        /// <summary>
        /// Unscaled warning threshold in the "Under Voltage" group. Its own range object is
        /// RangeUnderVoltageWarningThreshold, separate from the trip threshold's range.
        /// </summary>
        public PropertyModel UnderVoltageWarningThreshold
        {
            get
            {
                return underVoltageWarningThreshold;
            }
            set
            {
                underVoltageWarningThreshold.PropertyType = "S2";
                underVoltageWarningThreshold.PropertyCategory = "Under Voltage";
                underVoltageWarningThreshold.PropertyName = "underVoltageWarningThreshold";
                underVoltageWarningThreshold.PropertyDisplayName = "Under Voltage Warning Threshold";
                underVoltageWarningThreshold.PropertyValue = value.PropertyValue;
                underVoltageWarningThreshold.PropertyDisplayValue = value.PropertyValue.ToString();
            }
        }

        /// <summary>
        /// Opens the "Over Voltage" group. It mirrors the under-voltage detection setter, differing
        /// only in its category and names.
        /// </summary>
        public PropertyModel OverVoltageTripDetection
        {
            get
            {
                return overVoltageTripDetection;
            }
            set
            {
                overVoltageTripDetection.PropertyType = "S2";
                overVoltageTripDetection.PropertyCategory = "Over Voltage";
                overVoltageTripDetection.PropertyName = "overVoltageTripDetection";
                overVoltageTripDetection.PropertyDisplayName = "Over Voltage Trip Detection";
                overVoltageTripDetection.PropertyValue = value.PropertyValue;
                overVoltageTripDetection.PropertyDisplayValue = MasterData.Switch.ElementAt(value.PropertyValue);
                overVoltageTripDetection.DefaultValue = value.PropertyDisplayValue;
            }
        }

        /// <summary>
        /// Unscaled integer threshold shown as raw text. It does not set DefaultValue, and
        /// RangeOverVoltageTripThreshold is not applied here.
        /// </summary>
        public PropertyModel OverVoltageTripThreshold
        {
            get
            {
                return overVoltageTripThreshold;
            }
            set
            {
                overVoltageTripThreshold.PropertyType = "S2";
                overVoltageTripThreshold.PropertyCategory = "Over Voltage";
                overVoltageTripThreshold.PropertyName = "overVoltageTripThreshold";
                overVoltageTripThreshold.PropertyDisplayName = "Over Voltage Trip Threshold";
                overVoltageTripThreshold.PropertyValue = value.PropertyValue;
                overVoltageTripThreshold.PropertyDisplayValue = value.PropertyValue.ToString();
            }
        }

        /// <summary>
        /// Switch-backed warning detection in the "Over Voltage" group.
        /// </summary>
        public PropertyModel OverVoltageWarningDetection
        {
            get
            {
                return overVoltageWarningDetection;
            }
            set
            {
                overVoltageWarningDetection.PropertyType = "S2";
                overVoltageWarningDetection.PropertyCategory = "Over Voltage";
                overVoltageWarningDetection.PropertyName = "overVoltageWarningDetection";
                overVoltageWarningDetection.PropertyDisplayName = "Over Voltage Warning Detection";
                overVoltageWarningDetection.PropertyValue = value.PropertyValue;
                overVoltageWarningDetection.PropertyDisplayValue = MasterData.Switch.ElementAt(value.PropertyValue);
                overVoltageWarningDetection.DefaultValue = value.PropertyDisplayValue;
            }
        }

        /// <summary>
        /// Unscaled warning threshold in the "Over Voltage" group, displayed as the raw integer.
        /// </summary>
        public PropertyModel OverVoltageWarningThreshold
        {
            get
            {
                return overVoltageWarningThreshold;
            }
            set
            {
                overVoltageWarningThreshold.PropertyType = "S2";
                overVoltageWarningThreshold.PropertyCategory = "Over Voltage";
                overVoltageWarningThreshold.PropertyName = "overVoltageWarningThreshold";
                overVoltageWarningThreshold.PropertyDisplayName = "Over Voltage Warning Threshold";
                overVoltageWarningThreshold.PropertyValue = value.PropertyValue;
                overVoltageWarningThreshold.PropertyDisplayValue = value.PropertyValue.ToString();
            }
        }

        /// <summary>
        /// Opens the "Under Frequency" group. The detection flag itself uses the Switch list like
        /// every other detection setting.
        /// </summary>
        public PropertyModel UnderFrequencyTripDetection
        {
            get
            {
                return underFrequencyTripDetection;
            }
            set
            {
                underFrequencyTripDetection.PropertyType = "S2";
                underFrequencyTripDetection.PropertyCategory = "Under Frequency";
                underFrequencyTripDetection.PropertyName = "underFrequencyTripDetection";
                underFrequencyTripDetection.PropertyDisplayName = "Under Frequency Trip Detection";
                underFrequencyTripDetection.PropertyValue = value.PropertyValue;
                underFrequencyTripDetection.PropertyDisplayValue = MasterData.Switch.ElementAt(value.PropertyValue);
                underFrequencyTripDetection.DefaultValue = value.PropertyDisplayValue;
            }
        }

        /// <summary>
        /// One of the four scaled thresholds. The stored integer counts units of 1/PropertyScale,
        /// which is tenths with the scale of 10 given in the constructor.
        /// </summary>
        public PropertyModel UnderFrequencyTripThreshold
        {
            get
            {
                return underFrequencyTripThreshold;
            }
            set
            {
                underFrequencyTripThreshold.PropertyType = "S2";
                underFrequencyTripThreshold.PropertyCategory = "Under Frequency";
                underFrequencyTripThreshold.PropertyName = "underFrequencyTripThreshold";
                underFrequencyTripThreshold.PropertyDisplayName = "Under Frequency Trip Threshold";
                underFrequencyTripThreshold.PropertyValue = value.PropertyValue;
                // Worked example: a raw 475 with scale 10 becomes 475m / 10 = 47.5m, which formats
                // as "47.5". The division is done in decimal, so it is exact. "N1" rounds to one
                // decimal place and uses the current culture's separators, so 12345 shows as
                // "1,234.5" under an English culture. The scale is read from value, not from the
                // backing field, and a scale of 0 would throw DivideByZeroException.
                underFrequencyTripThreshold.PropertyDisplayValue = (Convert.ToDecimal(value.PropertyValue) / value.PropertyScale).ToString("N1");
                // Unlike the integer thresholds, the scaled ones also set DefaultValue. In the
                // constructor's self-assignment this copies the one-decimal text just built.
                underFrequencyTripThreshold.DefaultValue = value.PropertyDisplayValue;
            }
        }

        /// <summary>
        /// Switch-backed warning detection in the "Under Frequency" group.
        /// </summary>
        public PropertyModel UnderFrequencyWarningDetection
        {
            get
            {
                return underFrequencyWarningDetection;
            }
            set
            {
                underFrequencyWarningDetection.PropertyType = "S2";
                underFrequencyWarningDetection.PropertyCategory = "Under Frequency";
                underFrequencyWarningDetection.PropertyName = "underFrequencyWarningDetection";
                underFrequencyWarningDetection.PropertyDisplayName = "Under Frequency Warning Detection";
                underFrequencyWarningDetection.PropertyValue = value.PropertyValue;
                underFrequencyWarningDetection.PropertyDisplayValue = MasterData.Switch.ElementAt(value.PropertyValue);
                underFrequencyWarningDetection.DefaultValue = value.PropertyDisplayValue;
            }
        }

        /// <summary>
        /// Scaled warning threshold. A raw 480 with scale 10 displays as "48.0", because N1 always
        /// keeps one decimal digit.
        /// </summary>
        public PropertyModel UnderFrequencyWarningThreshold
        {
            get
            {
                return underFrequencyWarningThreshold;
            }
            set
            {
                underFrequencyWarningThreshold.PropertyType = "S2";
                underFrequencyWarningThreshold.PropertyCategory = "Under Frequency";
                underFrequencyWarningThreshold.PropertyName = "underFrequencyWarningThreshold";
                underFrequencyWarningThreshold.PropertyDisplayName = "Under Frequency Warning Threshold";
                underFrequencyWarningThreshold.PropertyValue = value.PropertyValue;
                underFrequencyWarningThreshold.PropertyDisplayValue = (Convert.ToDecimal(value.PropertyValue) / value.PropertyScale).ToString("N1");
                underFrequencyWarningThreshold.DefaultValue = value.PropertyDisplayValue;
            }
        }

        /// <summary>
        /// Opens the "Over Frequency" group, again backed by MasterData.Switch.
        /// </summary>
        public PropertyModel OverFrequencyTripDetection
        {
            get
            {
                return overFrequencyTripDetection;
            }
            set
            {
                overFrequencyTripDetection.PropertyType = "S2";
                overFrequencyTripDetection.PropertyCategory = "Over Frequency";
                overFrequencyTripDetection.PropertyName = "overFrequencyTripDetection";
                overFrequencyTripDetection.PropertyDisplayName = "Over Frequency Trip Detection";
                overFrequencyTripDetection.PropertyValue = value.PropertyValue;
                overFrequencyTripDetection.PropertyDisplayValue = MasterData.Switch.ElementAt(value.PropertyValue);
                overFrequencyTripDetection.DefaultValue = value.PropertyDisplayValue;
            }
        }

        /// <summary>
        /// Scaled trip threshold. A raw 515 with scale 10 displays as "51.5", and its limits are
        /// held in RangeOverFrequencyTripThreshold.
        /// </summary>
        public PropertyModel OverFrequencyTripThreshold
        {
            get
            {
                return overFrequencyTripThreshold;
            }
            set
            {
                overFrequencyTripThreshold.PropertyType = "S2";
                overFrequencyTripThreshold.PropertyCategory = "Over Frequency";
                overFrequencyTripThreshold.PropertyName = "overFrequencyTripThreshold";
                overFrequencyTripThreshold.PropertyDisplayName = "Over Frequency Trip Threshold";
                overFrequencyTripThreshold.PropertyValue = value.PropertyValue;
                // Same scaled, one-decimal formatting as the under-frequency thresholds, so the
                // same culture and rounding rules apply.
                overFrequencyTripThreshold.PropertyDisplayValue = (Convert.ToDecimal(value.PropertyValue) / value.PropertyScale).ToString("N1");
                overFrequencyTripThreshold.DefaultValue = value.PropertyDisplayValue;
            }
        }

        /// <summary>
        /// Switch-backed warning detection, the last detection flag in the "Over Frequency" group.
        /// </summary>
        public PropertyModel OverFrequencyWarningDetection
        {
            get
            {
                return overFrequencyWarningDetection;
            }
            set
            {
                overFrequencyWarningDetection.PropertyType = "S2";
                overFrequencyWarningDetection.PropertyCategory = "Over Frequency";
                overFrequencyWarningDetection.PropertyName = "overFrequencyWarningDetection";
                overFrequencyWarningDetection.PropertyDisplayName = "Over Frequency Warning Detection";
                overFrequencyWarningDetection.PropertyValue = value.PropertyValue;
                overFrequencyWarningDetection.PropertyDisplayValue = MasterData.Switch.ElementAt(value.PropertyValue);
                overFrequencyWarningDetection.DefaultValue = value.PropertyDisplayValue;
            }
        }

        /// <summary>
        /// Last of the four scaled thresholds. It divides by value.PropertyScale and formats with
        /// N1 exactly as the others do.
        /// </summary>
        public PropertyModel OverFrequencyWarningThreshold
        {
            get
            {
                return overFrequencyWarningThreshold;
            }
            set
            {
                overFrequencyWarningThreshold.PropertyType = "S2";
                overFrequencyWarningThreshold.PropertyCategory = "Over Frequency";
                overFrequencyWarningThreshold.PropertyName = "overFrequencyWarningThreshold";
                overFrequencyWarningThreshold.PropertyDisplayName = "Over Frequency Warning Threshold";
                overFrequencyWarningThreshold.PropertyValue = value.PropertyValue;
                overFrequencyWarningThreshold.PropertyDisplayValue = (Convert.ToDecimal(value.PropertyValue) / value.PropertyScale).ToString("N1");
                overFrequencyWarningThreshold.DefaultValue = value.PropertyDisplayValue;
            }
        }

        /// <summary>
        /// Unlike the PropertyModel properties, this setter swaps the whole reference and does not
        /// reject null. Nothing in this class calls the Validation against LoadingVoltage, so any
        /// checking has to be done by whoever reads both properties.
        /// </summary>
        public Validation RangeLoadingVoltage
        {
            get
            {
                return rangeLoadingVoltage;
            }
            set
            {
                rangeLoadingVoltage = value;
            }
        }

        /// <summary>
        /// Holds the limits object for LoadingFrequency. Note that LoadingFrequency is unscaled,
        /// while the four frequency thresholds are stored in tenths.
        /// </summary>
        public Validation RangeLoadingFrequency
        {
            get
            {
                return rangeLoadingFrequency;
            }
            set
            {
                rangeLoadingFrequency = value;
            }
        }

        /// <summary>
        /// Limits for the under-voltage trip threshold, stored exactly as the caller supplied them.
        /// </summary>
        public Validation RangeUnderVoltageTripThreshold
        {
            get
            {
                return rangeUnderVoltageTripThreshold;
            }
            set
            {
                rangeUnderVoltageTripThreshold = value;
            }
        }

        /// <summary>
        /// Limits for the under-voltage warning threshold. Any relation between the trip and
        /// warning ranges is not enforced here.
        /// </summary>
        public Validation RangeUnderVoltageWarningThreshold
        {
            get
            {
                return rangeUnderVoltageWarningThreshold;
            }
            set
            {
                rangeUnderVoltageWarningThreshold = value;
            }
        }

        /// <summary>
        /// Limits for the over-voltage trip threshold. The setter replaces the reference with no
        /// checks.
        /// </summary>
        public Validation RangeOverVoltageTripThreshold
        {
            get
            {
                return rangeOverVoltageTripThreshold;
            }
            set
            {
                rangeOverVoltageTripThreshold = value;
            }
        }

        /// <summary>
        /// Limits for the over-voltage warning threshold. Assigning a new object drops the old
        /// reference.
        /// </summary>
        public Validation RangeOverVoltageWarningThreshold
        {
            get
            {
                return rangeOverVoltageWarningThreshold;
            }
            set
            {
                rangeOverVoltageWarningThreshold = value;
            }
        }

        /// <summary>
        /// Limits for a threshold whose PropertyValue is in tenths. Whether the array holds scaled
        /// or display units is decided by the caller, not by this class.
        /// </summary>
        public Validation RangeUnderFrequencyTripThreshold
        {
            get
            {
                return rangeUnderFrequencyTripThreshold;
            }
            set
            {
                rangeUnderFrequencyTripThreshold = value;
            }
        }

        /// <summary>
        /// Limits for the under-frequency warning threshold, which shares the scaled tenths
        /// representation.
        /// </summary>
        public Validation RangeUnderFrequencyWarningThreshold
        {
            get
            {
                return rangeUnderFrequencyWarningThreshold;
            }
            set
            {
                rangeUnderFrequencyWarningThreshold = value;
            }
        }

        /// <summary>
        /// Limits for the over-frequency trip threshold. The setter performs no null or content
        /// check.
        /// </summary>
        public Validation RangeOverFrequencyTripThreshold
        {
            get
            {
                return rangeOverFrequencyTripThreshold;
            }
            set
            {
                rangeOverFrequencyTripThreshold = value;
            }
        }

        /// <summary>
        /// Limits for the over-frequency warning threshold, the last of the ten Validation objects
        /// set up in the constructor.
        /// </summary>
        public Validation RangeOverFrequencyWarningThreshold
        {
            get
            {
                return rangeOverFrequencyWarningThreshold;
            }
            set
            {
                rangeOverFrequencyWarningThreshold = value;
            }
        }
    }
}
