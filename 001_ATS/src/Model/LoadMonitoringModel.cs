/*
 * Holds the load-monitoring settings of a profile as twelve PropertyModel entries and eight
 * Validation objects built from decimal arrays. The constructor wraps each raw int in a
 * PropertyModel with blank metadata. It then hands each object to its own property setter, which
 * stamps on the type "Load Monitoring", a category, a name and a display name, and derives the
 * display text. That text is either the number itself or, for the CT location and the three trip
 * settings, the entry at that index in a MasterData list. Setters write into the existing
 * PropertyModel rather than replacing it, so a reference taken from a getter sees later updates.
 */
using System.Linq;
using ATS.Classes;

namespace ATS.Model
{
    public class LoadMonitoringModel
    {
        #region Attributes

        /// <summary>
        /// Each field is created once in the constructor and never reassigned afterwards. The
        /// matching setter only overwrites its members, so the object identity stays fixed for the
        /// model's lifetime.
        /// </summary>
        private PropertyModel s2SupplyRating;
        private PropertyModel ctLocation;
        private PropertyModel loadCTRatio;
        private PropertyModel overCurrentTrip;
        private PropertyModel overCurrentThreshold;
        private PropertyModel overCurrentDelay;
        private PropertyModel overLoadTrip;
        private PropertyModel overLoadThreshold;
        private PropertyModel overLoadDelay;
        private PropertyModel unbalancedLoadTrip;
        private PropertyModel unbalancedLoadThreshold;
        private PropertyModel unbalancedLoadDelay;

        /// <summary>
        /// Range holders exist only for the numeric settings; the switch and CT location settings
        /// have none. Unlike the PropertyModel fields, these are replaced outright when the public
        /// Range properties are set.
        /// </summary>
        private Validation rangeS2SupplyRating;
        private Validation rangeLoadCTRatio;
        private Validation rangeOverCurrentThreshold;
        private Validation rangeOverCurrentDelay;
        private Validation rangeOverLoadThreshold;
        private Validation rangeOverLoadDelay;
        private Validation rangeUnbalancedLoadThreshold;
        private Validation rangeUnbalancedLoadDelay;
        #endregion

        /// <summary>
        /// The ctLocation argument and the three trip arguments are zero-based indices into
        /// MasterData lists and must fall inside them, or the setter calls below throw. The other
        /// ints are stored and shown as given.
        /// </summary>
        public LoadMonitoringModel(   int s2SupplyRating, 
                                      int ctLocation,
                                      int loadCTRatio, 
                                      int overCurrentTrip, 
                                      int overCurrentThreshold, 
                                      int overCurrentDelay, 
                                      int overLoadTrip, 
                                      int overLoadThreshold, 
                                      int overLoadDelay, 
                                      int unbalancedLoadTrip, 
                                      int unbalancedLoadThreshold, 
                                      int unbalancedLoadDelay,
                                      decimal[] rangeS2SupplyRating,
                                      decimal[] rangeLoadCTRatio,
                                      decimal[] rangeOverCurrentThreshold,
                                      decimal[] rangeOverCurrentDelay,
                                      decimal[] rangeOverLoadThreshold,
                                      decimal[] rangeOverLoadDelay,
                                      decimal[] rangeUnbalancedLoadThreshold,
                                      decimal[] rangeUnbalancedLoadDelay)

        {
            // Type, category, name and display text start blank and are filled in by the setter
            // calls further down. At this point the PropertyModel constructor sets DefaultValue to
            // the number as text, e.g. "3" for 3.
            this.s2SupplyRating             = new PropertyModel("", "", "", "", s2SupplyRating, "");
            this.ctLocation                 = new PropertyModel("", "", "", "", ctLocation, "");
            this.loadCTRatio                = new PropertyModel("", "", "", "", loadCTRatio, "");
            this.overCurrentTrip            = new PropertyModel("", "", "", "", overCurrentTrip, "");
            this.overCurrentThreshold       = new PropertyModel("", "", "", "", overCurrentThreshold, "");
            this.overCurrentDelay           = new PropertyModel("", "", "", "", overCurrentDelay, "");
            this.overLoadTrip               = new PropertyModel("", "", "", "", overLoadTrip, "");
            this.overLoadThreshold          = new PropertyModel("", "", "", "", overLoadThreshold, "");
            this.overLoadDelay              = new PropertyModel("", "", "", "", overLoadDelay, "");
            this.unbalancedLoadTrip         = new PropertyModel("", "", "", "", unbalancedLoadTrip, "");
            this.unbalancedLoadThreshold    = new PropertyModel("", "", "", "", unbalancedLoadThreshold, "");
            this.unbalancedLoadDelay        = new PropertyModel("", "", "", "", unbalancedLoadDelay, "");

            // Each Validation receives its decimal array as passed; how the elements are read is
            // decided inside Validation.
            this.rangeS2SupplyRating            = new Validation(rangeS2SupplyRating);
            this.rangeLoadCTRatio               = new Validation(rangeLoadCTRatio);
            this.rangeOverCurrentThreshold      = new Validation(rangeOverCurrentThreshold);
            this.rangeOverCurrentDelay          = new Validation(rangeOverCurrentDelay);
            this.rangeOverLoadThreshold         = new Validation(rangeOverLoadThreshold);
            this.rangeOverLoadDelay             = new Validation(rangeOverLoadDelay);
            this.rangeUnbalancedLoadThreshold   = new Validation(rangeUnbalancedLoadThreshold);
            this.rangeUnbalancedLoadDelay       = new Validation(rangeUnbalancedLoadDelay);

            // Each field is passed to its own setter, so inside the setter value and the field are
            // the same object. PropertyValue is copied onto itself, and only the metadata and
            // display text change. Skipping these calls would leave every name and category blank.
            // Example: ctLocation 1 yields the second entry of MasterData.CTLocation as display
            // text.
            this.S2SupplyRating     = this.s2SupplyRating;
            this.CTLocation         = this.ctLocation;
            this.LoadCTRatio        = this.loadCTRatio;
            this.OverCurrentTrip    = this.overCurrentTrip;
            this.OverCurrentThreshold   = this.overCurrentThreshold;
            this.OverCurrentDelay       = this.overCurrentDelay;
            this.OverLoadTrip           = this.overLoadTrip;
            this.OverLoadThreshold      = this.overLoadThreshold;
            this.OverLoadDelay          = this.overLoadDelay;
            this.UnbalancedLoadTrip     = this.unbalancedLoadTrip;
            this.UnbalancedLoadThreshold = this.unbalancedLoadThreshold;
            this.UnbalancedLoadDelay    = this.unbalancedLoadDelay;

            // Each Validation is assigned to the field it already sits in, so the state is
            // unchanged after these lines.
            this.RangeS2SupplyRating = this.rangeS2SupplyRating;
            this.RangeLoadCTRatio = this.rangeLoadCTRatio;
            this.RangeOverCurrentThreshold = this.rangeOverCurrentThreshold;
            this.RangeOverCurrentDelay = this.rangeOverCurrentDelay;
            this.RangeOverLoadThreshold = this.rangeOverLoadThreshold;
            this.RangeOverLoadDelay = this.rangeOverLoadDelay;
            this.RangeUnbalancedLoadThreshold = this.rangeUnbalancedLoadThreshold;
            this.RangeUnbalancedLoadDelay = this.rangeUnbalancedLoadDelay;
        }

        #region Setter-Getter

        /// <summary>
        /// Every PropertyModel setter here copies only PropertyValue from the incoming object and
        /// fixes type, category and names itself, ignoring those of value. For the plain numeric
        /// settings DefaultValue is not touched, so it keeps the text of the number given to the
        /// constructor even after later sets.
        /// </summary>
        public PropertyModel S2SupplyRating
        {
            get { return s2SupplyRating; }
            set { s2SupplyRating.PropertyType = "Load Monitoring";
                  s2SupplyRating.PropertyCategory = "General";
                  s2SupplyRating.PropertyName = "s2SupplyRating";
                  s2SupplyRating.PropertyDisplayName = "S2 Supply Rating";
                  s2SupplyRating.PropertyValue = value.PropertyValue;
                  // Display text is the decimal string of the raw value with no scaling, e.g. 400
                  // shows as "400".
                  s2SupplyRating.PropertyDisplayValue = value.PropertyValue.ToString(); 
            }
        }

        public PropertyModel CTLocation
        {
            get { return ctLocation; }
            set{    ctLocation.PropertyType = "Load Monitoring";
                    ctLocation.PropertyCategory = "General";
                    ctLocation.PropertyName = "ctLocation";
                    ctLocation.PropertyDisplayName = "CT Location";
                    ctLocation.PropertyValue = value.PropertyValue;
                    // ElementAt indexes from zero and throws ArgumentOutOfRangeException when
                    // PropertyValue is negative or not less than the list length.
                    ctLocation.PropertyDisplayValue = MasterData.CTLocation.ElementAt(value.PropertyValue);
                    // Reads value's display text after the line above. During construction value
                    // is this same object, so DefaultValue becomes the label just looked up. When
                    // a different object is assigned, DefaultValue takes that object's own display
                    // text instead, which may differ from the new label.
                    ctLocation.DefaultValue = value.PropertyDisplayValue;
            }
        }

        public PropertyModel LoadCTRatio
        {
            get { return loadCTRatio; }
            set{ loadCTRatio.PropertyType = "Load Monitoring";
                loadCTRatio.PropertyCategory = "General";
                loadCTRatio.PropertyName = "loadCTRatio";
                loadCTRatio.PropertyDisplayName = "Load CT Ratio";
                loadCTRatio.PropertyValue = value.PropertyValue;
                loadCTRatio.PropertyDisplayValue = value.PropertyValue.ToString();
            }
        }

        /// <summary>
        /// Same pattern as CTLocation but indexed into MasterData.Switch; it is grouped under "Over
        /// Current" with the threshold and delay below.
        /// </summary>
        public PropertyModel OverCurrentTrip
        {
            get { return overCurrentTrip; }
            set{
                overCurrentTrip.PropertyType = "Load Monitoring";
                overCurrentTrip.PropertyCategory = "Over Current";
                overCurrentTrip.PropertyName = "overCurrentTrip";
                overCurrentTrip.PropertyDisplayName = "Over Current Trip";
                overCurrentTrip.PropertyValue = value.PropertyValue;
                overCurrentTrip.PropertyDisplayValue = MasterData.Switch.ElementAt(value.PropertyValue);
                overCurrentTrip.DefaultValue = value.PropertyDisplayValue;
            }
        }

        /// <summary>
        /// This setter does not check against RangeOverCurrentThreshold; any int is stored.
        /// </summary>
        public PropertyModel OverCurrentThreshold
        {
            get { return overCurrentThreshold; }
            set{ overCurrentThreshold.PropertyType = "Load Monitoring";
                 overCurrentThreshold.PropertyCategory = "Over Current";
                 overCurrentThreshold.PropertyName = "overCurrentThreshold";
                 overCurrentThreshold.PropertyDisplayName = "Over Current Threshold";
                 overCurrentThreshold.PropertyValue = value.PropertyValue;
                 overCurrentThreshold.PropertyDisplayValue = value.PropertyValue.ToString();
            }
        }

        public PropertyModel OverCurrentDelay
        {
            get { return overCurrentDelay; }
            set{ overCurrentDelay.PropertyType = "Load Monitoring";
                 overCurrentDelay.PropertyCategory = "Over Current";
                 overCurrentDelay.PropertyName = "overCurrentDelay";
                 overCurrentDelay.PropertyDisplayName = "Over Current Delay";
                 overCurrentDelay.PropertyValue = value.PropertyValue;
                 overCurrentDelay.PropertyDisplayValue = value.PropertyValue.ToString();
            }
        }

        /// <summary>
        /// Indexed into MasterData.Switch like OverCurrentTrip, but grouped under "Over Load".
        /// </summary>
        public PropertyModel OverLoadTrip
        {
            get { return overLoadTrip; }
            set{ overLoadTrip.PropertyType = "Load Monitoring";
                 overLoadTrip.PropertyCategory = "Over Load";
                 overLoadTrip.PropertyName = "overLoadTrip";
                 overLoadTrip.PropertyDisplayName = "Over Load Trip";
                 overLoadTrip.PropertyValue = value.PropertyValue;
                 overLoadTrip.PropertyDisplayValue = MasterData.Switch.ElementAt(value.PropertyValue);
                 overLoadTrip.DefaultValue = value.PropertyDisplayValue;
            }
        }

        public PropertyModel OverLoadThreshold
        {
            get { return overLoadThreshold; }
            set{ overLoadThreshold.PropertyType = "Load Monitoring";
                 overLoadThreshold.PropertyCategory = "Over Load";
                 overLoadThreshold.PropertyName = "overLoadThreshold";
                 overLoadThreshold.PropertyDisplayName = "Over Load Threshold";
                 overLoadThreshold.PropertyValue = value.PropertyValue;
                 overLoadThreshold.PropertyDisplayValue = value.PropertyValue.ToString();
            }
        }

        public PropertyModel OverLoadDelay
        {
            get { return overLoadDelay; }
            set{ overLoadDelay.PropertyType = "Load Monitoring";
                 overLoadDelay.PropertyCategory = "Over Load";
                 overLoadDelay.PropertyName = "overLoadDelay";
                 overLoadDelay.PropertyDisplayName = "Over Load Delay";
                 overLoadDelay.PropertyValue = value.PropertyValue;
                 overLoadDelay.PropertyDisplayValue = value.PropertyValue.ToString();
            }
        }

        /// <summary>
        /// The third Switch-indexed trip, in category "Unbalanced Load". Its DefaultValue follows
        /// the same rule as in CTLocation.
        /// </summary>
        public PropertyModel UnbalancedLoadTrip
        {
            get { return unbalancedLoadTrip; }
            set{ unbalancedLoadTrip.PropertyType = "Load Monitoring";
                 unbalancedLoadTrip.PropertyCategory = "Unbalanced Load";
                 unbalancedLoadTrip.PropertyName = "unbalancedLoadTrip";
                 unbalancedLoadTrip.PropertyDisplayName = "Unbalanced Load Trip";
                 unbalancedLoadTrip.PropertyValue = value.PropertyValue;
                 unbalancedLoadTrip.PropertyDisplayValue = MasterData.Switch.ElementAt(value.PropertyValue);
                 unbalancedLoadTrip.DefaultValue = value.PropertyDisplayValue;
            }
        }

        public PropertyModel UnbalancedLoadThreshold
        {
            get { return unbalancedLoadThreshold; }
            set{ unbalancedLoadThreshold.PropertyType = "Load Monitoring";
                 unbalancedLoadThreshold.PropertyCategory = "Unbalanced Load";
                 unbalancedLoadThreshold.PropertyName = "unbalancedLoadThreshold";
                 unbalancedLoadThreshold.PropertyDisplayName = "Unbalanced Load Threshold";
                 unbalancedLoadThreshold.PropertyValue = value.PropertyValue;
                 unbalancedLoadThreshold.PropertyDisplayValue = value.PropertyValue.ToString();
            }
        }

        public PropertyModel UnbalancedLoadDelay
        {
            get { return unbalancedLoadDelay; }
            set{ unbalancedLoadDelay.PropertyType = "Load Monitoring";
                 unbalancedLoadDelay.PropertyCategory = "Unbalanced Load";
                 unbalancedLoadDelay.PropertyName = "unbalancedLoadDelay";
                 unbalancedLoadDelay.PropertyDisplayName = "Unbalanced Load Delay";
                 unbalancedLoadDelay.PropertyValue = value.PropertyValue;
                 unbalancedLoadDelay.PropertyDisplayValue = value.PropertyValue.ToString();
            }
        }

        /// <summary>
        /// The Range setters swap in the given Validation reference, so a caller still holding the
        /// old object no longer affects this model. A null value is stored as is.
        /// </summary>
        public Validation RangeS2SupplyRating
        {
            get { return rangeS2SupplyRating; }
            set { rangeS2SupplyRating = value; }
        }

        public Validation RangeLoadCTRatio
        {
            get { return rangeLoadCTRatio; }
            set { rangeLoadCTRatio = value; }
        }

        public Validation RangeOverCurrentThreshold
        {
            get { return rangeOverCurrentThreshold; }
            set { rangeOverCurrentThreshold = value; }
        }

        public Validation RangeOverCurrentDelay
        {
            get { return rangeOverCurrentDelay; }
            set { rangeOverCurrentDelay = value; }
        }

        public Validation RangeOverLoadThreshold
        {
            get { return rangeOverLoadThreshold; }
            set { rangeOverLoadThreshold = value; }
        }

        public Validation RangeOverLoadDelay
        {
            get { return rangeOverLoadDelay; }
            set { rangeOverLoadDelay = value; }
        }

        public Validation RangeUnbalancedLoadThreshold
        {
            get { return rangeUnbalancedLoadThreshold; }
            set { rangeUnbalancedLoadThreshold = value; }
        }

        public Validation RangeUnbalancedLoadDelay
        {
            get { return rangeUnbalancedLoadDelay; }
            set { rangeUnbalancedLoadDelay = value; }
        }

        #endregion
    }
}
