using System.Linq;
using ATS.Classes;

namespace ATS.Model
{
    /// <summary>
    /// Input model for Shelter temperature and validation.
    /// </summary>
    class ShelterTemperatureModel
    {
        /// <summary>
        /// These fields are created once in the constructor and are never replaced afterwards. The
        /// public setters only rewrite their contents, so any reference handed out by a getter
        /// stays valid.
        /// </summary>
        private PropertyModel highTemperatureTripThreshold;
        private PropertyModel highTemperatureReturnThreshold;
        private PropertyModel highTemperatureMonitoringDelay;
        private PropertyModel s2RunDuration;
        private PropertyModel circuitFaultAction;

        private PropertyModel resistancePoint1;
        private PropertyModel resistancePoint2;
        private PropertyModel resistancePoint3;
        private PropertyModel resistancePoint4;
        private PropertyModel resistancePoint5;
        private PropertyModel resistancePoint6;
        private PropertyModel resistancePoint7;
        private PropertyModel resistancePoint8;
        private PropertyModel resistancePoint9;
        private PropertyModel resistancePoint10;

        private PropertyModel temperaturePoint1;
        private PropertyModel temperaturePoint2;
        private PropertyModel temperaturePoint3;
        private PropertyModel temperaturePoint4;
        private PropertyModel temperaturePoint5;
        private PropertyModel temperaturePoint6;
        private PropertyModel temperaturePoint7;
        private PropertyModel temperaturePoint8;
        private PropertyModel temperaturePoint9;
        private PropertyModel temperaturePoint10;

        /// <summary>
        /// The circuit fault action has no range here. Its value is limited only by the size of
        /// MasterData.Actions, which its setter indexes into.
        /// </summary>
        private Validation rangeHighTemperatureTripThreshold;
        private Validation rangeHighTemperatureReturnThreshold;
        private Validation rangeHighTemperatureMonitoringDelay;
        private Validation rangeS2RunDuration;

        private Validation rangeResistancePoint1;
        private Validation rangeResistancePoint2;
        private Validation rangeResistancePoint3;
        private Validation rangeResistancePoint4;
        private Validation rangeResistancePoint5;
        private Validation rangeResistancePoint6;
        private Validation rangeResistancePoint7;
        private Validation rangeResistancePoint8;
        private Validation rangeResistancePoint9;
        private Validation rangeResistancePoint10;

        private Validation rangeTemperaturePoint1;
        private Validation rangeTemperaturePoint2;
        private Validation rangeTemperaturePoint3;
        private Validation rangeTemperaturePoint4;
        private Validation rangeTemperaturePoint5;
        private Validation rangeTemperaturePoint6;
        private Validation rangeTemperaturePoint7;
        private Validation rangeTemperaturePoint8;
        private Validation rangeTemperaturePoint9;
        private Validation rangeTemperaturePoint10;


        /// <summary>
        /// Constructor for Shelter temperature model.
        /// </summary>
        /// <param name="highTemperatureTripThreshold">int value of the high temperature trip threshold input parameter.</param>
        /// <param name="highTemperatureReturnThreshold">int value of the high temperature return threshold input parameter.</param>
        /// <param name="highTemperatureMonitoringDelay">int value of the high temperature monitoring delay input parameter.</param>
        /// <param name="s2RunDuration">int value of the S2 runduration input parameter.</param>
        /// <param name="circuitFaultAction">int value of the circuit fault action input parameter.</param>
        /// <param name="resistancePoint1">int value of the resistancePoint1 input parameter.</param>
        /// <param name="resistancePoint2">int value of the resistancePoint2 input parameter.</param>
        /// <param name="resistancePoint3">int value of the resistancePoint3 input parameter.</param>
        /// <param name="resistancePoint4">int value of the resistancePoint4 input parameter.</param>
        /// <param name="resistancePoint5">int value of the resistancePoint5 input parameter.</param>
        /// <param name="resistancePoint6">int value of the resistancePoint6 input parameter.</param>
        /// <param name="resistancePoint7">int value of the resistancePoint7 input parameter.</param> 
        /// <param name="resistancePoint8">int value of the resistancePoint8 input parameter.</param>
        /// <param name="resistancePoint9">int value of the resistancePoint9 input parameter.</param>
        /// <param name="resistancePoint10">int value of the resistancePoint10 input parameter.</param>
        /// <param name="temperaturePoint1">int value of the temperaturePoint1 input parameter.</param>
        /// <param name="temperaturePoint2">int value of the temperaturePoint2 input parameter.</param>
        /// <param name="temperaturePoint3">int value of the temperaturePoint3 input parameter.</param>
        /// <param name="temperaturePoint4">int value of the temperaturePoint4 input parameter.</param>
        /// <param name="temperaturePoint5">int value of the temperaturePoint5 input parameter.</param>
        /// <param name="temperaturePoint6">int value of the temperaturePoint6 input parameter.</param>
        /// <param name="temperaturePoint7">int value of the temperaturePoint7 input parameter.</param> 
        /// <param name="temperaturePoint8">int value of the temperaturePoint8 input parameter.</param>
        /// <param name="temperaturePoint9">int value of the temperaturePoint9 input parameter.</param>
        /// <param name="temperaturePoint10">int value of the temperaturePoint10 input parameter.</param>
        /// <param name="rangeHighTemperatureTripThreshold">decimal array containing values to validate high temperature trip threshold input parameter.</param>
        /// <param name="rangeHighTemperatureReturnThreshold">decimal array containing values to validate high temperature return threshold input parameter.</param>
        /// <param name="rangeHighTemperatureMonitoringDelay">decimal array containing values to validate high temperature monitoring delay input parameter.</param>
        /// <param name="rangeS2RunDuration">decimal array containing values to validate S2 runduration input parameter.</param>
        /// <param name="rangeResistancePoint1">decimal array containing values to validate resistance point1 input parameter.</param>
        /// <param name="rangeResistancePoint2">decimal array containing values to validate resistance point2 input parameter.</param>
        /// <param name="rangeResistancePoint3">decimal array containing values to validate resistance point3 input parameter.</param>
        /// <param name="rangeResistancePoint4">decimal array containing values to validate resistance point4 input parameter.</param>
        /// <param name="rangeResistancePoint5">decimal array containing values to validate resistance point5 input parameter.</param>
        /// <param name="rangeResistancePoint6">decimal array containing values to validate resistance point6 input parameter.</param>
        /// <param name="rangeResistancePoint7">decimal array containing values to validate resistance point7 input parameter.</param>
        /// <param name="rangeResistancePoint8">decimal array containing values to validate resistance point8 input parameter.</param>
        /// <param name="rangeResistancePoint9">decimal array containing values to validate resistance point9 input parameter.</param>
        /// <param name="rangeResistancePoint10">decimal array containing values to validate resistance point10 input parameter.</param>
        /// <param name="rangeTemperaturePoint1">decimal array containing values to validate temperature point1 input parameter.</param>
        /// <param name="rangeTemperaturePoint2">decimal array containing values to validate temperature point2 input parameter.</param>
        /// <param name="rangeTemperaturePoint3">decimal array containing values to validate temperature point3 input parameter.</param>
        /// <param name="rangeTemperaturePoint4">decimal array containing values to validate temperature point4 input parameter.</param>
        /// <param name="rangeTemperaturePoint5">decimal array containing values to validate temperature point5 input parameter.</param>
        /// <param name="rangeTemperaturePoint6">decimal array containing values to validate temperature point6 input parameter.</param>
        /// <param name="rangeTemperaturePoint7">decimal array containing values to validate temperature point7 input parameter.</param>
        /// <param name="rangeTemperaturePoint8">decimal array containing values to validate temperature point8 input parameter.</param>
        /// <param name="rangeTemperaturePoint9">decimal array containing values to validate temperature point9 input parameter.</param>
        /// <param name="rangeTemperaturePoint10">decimal array containing values to validate temperature point10 input parameter.</param>
        public ShelterTemperatureModel(int highTemperatureTripThreshold,int highTemperatureReturnThreshold,
                                       int highTemperatureMonitoringDelay, int s2RunDuration, int circuitFaultAction,
                                       int resistancePoint1,int resistancePoint2,int resistancePoint3, int resistancePoint4,
                                       int resistancePoint5, int resistancePoint6, int resistancePoint7, int resistancePoint8,
                                       int resistancePoint9, int resistancePoint10, int temperaturePoint1, int temperaturePoint2,
                                       int temperaturePoint3, int temperaturePoint4, int temperaturePoint5, int temperaturePoint6,
                                       int temperaturePoint7, int temperaturePoint8, int temperaturePoint9, int temperaturePoint10,
                                       decimal[] rangeHighTemperatureTripThreshold, decimal[] rangeHighTemperatureReturnThreshold, 
                                       decimal[] rangeHighTemperatureMonitoringDelay, decimal[] rangeS2RunDuration, decimal[] rangeResistancePoint1,
                                       decimal[] rangeResistancePoint2, decimal[] rangeResistancePoint3, decimal[] rangeResistancePoint4,
                                       decimal[] rangeResistancePoint5, decimal[] rangeResistancePoint6, decimal[] rangeResistancePoint7,
                                       decimal[] rangeResistancePoint8, decimal[] rangeResistancePoint9, decimal[] rangeResistancePoint10,
                                       decimal[] rangeTemperaturePoint1, decimal[] rangeTemperaturePoint2, decimal[] rangeTemperaturePoint3,
                                       decimal[] rangeTemperaturePoint4, decimal[] rangeTemperaturePoint5, decimal[] rangeTemperaturePoint6,
                                       decimal[] rangeTemperaturePoint7, decimal[] rangeTemperaturePoint8, decimal[] rangeTemperaturePoint9,
                                       decimal[] rangeTemperaturePoint10)
        {
            // The fields must be created before the property assignments below. Every setter
            // writes into the existing field object, so an unset field would throw a
            // NullReferenceException.
            this.highTemperatureTripThreshold = new PropertyModel("", "", "", "", highTemperatureTripThreshold, "");
            this.highTemperatureReturnThreshold = new PropertyModel("", "", "", "", highTemperatureReturnThreshold, "");
            this.highTemperatureMonitoringDelay = new PropertyModel("", "", "", "", highTemperatureMonitoringDelay, "");
            this.s2RunDuration = new PropertyModel("", "", "", "", s2RunDuration, "");
            // This value is used as an index into MasterData.Actions when CircuitFaultAction is
            // assigned below. A negative value, or one equal to or past the end of that list,
            // makes the constructor throw.
            this.circuitFaultAction = new PropertyModel("", "", "", "", circuitFaultAction, "");

            // The ten resistance points and ten temperature points are passed separately. Point n
            // of each list is meant to be read together with point n of the other.
            this.resistancePoint1 = new PropertyModel("", "", "", "", resistancePoint1, "");
            this.resistancePoint2 = new PropertyModel("", "", "", "", resistancePoint2, "");
            this.resistancePoint3 = new PropertyModel("", "", "", "", resistancePoint3, "");
            this.resistancePoint4 = new PropertyModel("", "", "", "", resistancePoint4, "");
            this.resistancePoint5 = new PropertyModel("", "", "", "", resistancePoint5, "");
            this.resistancePoint6 = new PropertyModel("", "", "", "", resistancePoint6, "");
            this.resistancePoint7 = new PropertyModel("", "", "", "", resistancePoint7, "");
            this.resistancePoint8 = new PropertyModel("", "", "", "", resistancePoint8, "");
            this.resistancePoint9 = new PropertyModel("", "", "", "", resistancePoint9, "");
            this.resistancePoint10 = new PropertyModel("", "", "", "", resistancePoint10, "");

            this.temperaturePoint1 = new PropertyModel("", "", "", "", temperaturePoint1, "");
            this.temperaturePoint2 = new PropertyModel("", "", "", "", temperaturePoint2, "");
            this.temperaturePoint3 = new PropertyModel("", "", "", "", temperaturePoint3, "");
            this.temperaturePoint4 = new PropertyModel("", "", "", "", temperaturePoint4, "");
            this.temperaturePoint5 = new PropertyModel("", "", "", "", temperaturePoint5, "");
            this.temperaturePoint6 = new PropertyModel("", "", "", "", temperaturePoint6, "");
            this.temperaturePoint7 = new PropertyModel("", "", "", "", temperaturePoint7, "");
            this.temperaturePoint8 = new PropertyModel("", "", "", "", temperaturePoint8, "");
            this.temperaturePoint9 = new PropertyModel("", "", "", "", temperaturePoint9, "");
            this.temperaturePoint10 = new PropertyModel("", "", "", "", temperaturePoint10, "");

            // Each Validation is built from the caller's decimal array. This model reads nothing
            // from the array itself.
            this.rangeHighTemperatureTripThreshold = new Validation(rangeHighTemperatureTripThreshold);
            this.rangeHighTemperatureReturnThreshold = new Validation(rangeHighTemperatureReturnThreshold);
            this.rangeHighTemperatureMonitoringDelay = new Validation(rangeHighTemperatureMonitoringDelay);
            this.rangeS2RunDuration = new Validation(rangeS2RunDuration);

            this.rangeResistancePoint1 = new Validation(rangeResistancePoint1);
            this.rangeResistancePoint2 = new Validation(rangeResistancePoint2);
            this.rangeResistancePoint3 = new Validation(rangeResistancePoint3);
            this.rangeResistancePoint4 = new Validation(rangeResistancePoint4);
            this.rangeResistancePoint5 = new Validation(rangeResistancePoint5);
            this.rangeResistancePoint6 = new Validation(rangeResistancePoint6);
            this.rangeResistancePoint7 = new Validation(rangeResistancePoint7);
            this.rangeResistancePoint8 = new Validation(rangeResistancePoint8);
            this.rangeResistancePoint9 = new Validation(rangeResistancePoint9);
            this.rangeResistancePoint10 = new Validation(rangeResistancePoint10);

            this.rangeTemperaturePoint1 = new Validation(rangeTemperaturePoint1);
            this.rangeTemperaturePoint2 = new Validation(rangeTemperaturePoint2);
            this.rangeTemperaturePoint3 = new Validation(rangeTemperaturePoint3);
            this.rangeTemperaturePoint4 = new Validation(rangeTemperaturePoint4);
            this.rangeTemperaturePoint5 = new Validation(rangeTemperaturePoint5);
            this.rangeTemperaturePoint6 = new Validation(rangeTemperaturePoint6);
            this.rangeTemperaturePoint7 = new Validation(rangeTemperaturePoint7);
            this.rangeTemperaturePoint8 = new Validation(rangeTemperaturePoint8);
            this.rangeTemperaturePoint9 = new Validation(rangeTemperaturePoint9);
            this.rangeTemperaturePoint10 = new Validation(rangeTemperaturePoint10);

            // Each field is assigned to its own property, so the setter's value is the field
            // itself. Copying PropertyValue therefore changes nothing, while the fixed metadata
            // and the display value get written.
            HighTemperatureTripThreshold = this.highTemperatureTripThreshold;
            HighTemperatureReturnThreshold = this.highTemperatureReturnThreshold;
            HighTemperatureMonitoringDelay = this.highTemperatureMonitoringDelay;
            S2RunDuration = this.s2RunDuration;
            // This is the first point where MasterData.Actions is read. An out-of-range fault
            // action index fails here, after the earlier fields are already set.
            CircuitFaultAction = this.circuitFaultAction;

            ResistancePoint1 = this.resistancePoint1;
            ResistancePoint2 = this.resistancePoint2;
            ResistancePoint3 = this.resistancePoint3;
            ResistancePoint4 = this.resistancePoint4;
            ResistancePoint5 = this.resistancePoint5;
            ResistancePoint6 = this.resistancePoint6;
            ResistancePoint7 = this.resistancePoint7;
            ResistancePoint8 = this.resistancePoint8;
            ResistancePoint9 = this.resistancePoint9;
            ResistancePoint10 = this.resistancePoint10;

            TemperaturePoint1 = this.temperaturePoint1;
            TemperaturePoint2 = this.temperaturePoint2;
            TemperaturePoint3 = this.temperaturePoint3;
            TemperaturePoint4 = this.temperaturePoint4;
            TemperaturePoint5 = this.temperaturePoint5;
            TemperaturePoint6 = this.temperaturePoint6;
            TemperaturePoint7 = this.temperaturePoint7;
            TemperaturePoint8 = this.temperaturePoint8;
            TemperaturePoint9 = this.temperaturePoint9;
            TemperaturePoint10 = this.temperaturePoint10;

            // The range setters only store the reference. These assignments have no effect beyond
            // the field assignments above, and the order between them does not matter.
            SetRangeHighTemperatureTripThreshold = this.rangeHighTemperatureTripThreshold;
            SetRangeHighTemperatureReturnThreshold = this.rangeHighTemperatureReturnThreshold;
            SetRangeHighTemperatureMonitoringDelay = this.rangeHighTemperatureMonitoringDelay;
            SetRangeS2RunDuration = this.rangeS2RunDuration;

            SetRangeResistancePoint1 = this.rangeResistancePoint1;
            SetRangeResistancePoint2 = this.rangeResistancePoint2;
            SetRangeResistancePoint3 = this.rangeResistancePoint3;
            SetRangeResistancePoint4 = this.rangeResistancePoint4;
            SetRangeResistancePoint5 = this.rangeResistancePoint5;
            SetRangeResistancePoint6 = this.rangeResistancePoint6;
            SetRangeResistancePoint7 = this.rangeResistancePoint7;
            SetRangeResistancePoint8 = this.rangeResistancePoint8;
            SetRangeResistancePoint9 = this.rangeResistancePoint9;
            SetRangeResistancePoint10 = this.rangeResistancePoint10;

            SetRangeTemperaturePoint1 = this.rangeTemperaturePoint1;
            SetRangeTemperaturePoint2 = this.rangeTemperaturePoint2;
            SetRangeTemperaturePoint3 = this.rangeTemperaturePoint3;
            SetRangeTemperaturePoint4 = this.rangeTemperaturePoint4;
            SetRangeTemperaturePoint5 = this.rangeTemperaturePoint5;
            SetRangeTemperaturePoint6 = this.rangeTemperaturePoint6;
            SetRangeTemperaturePoint7 = this.rangeTemperaturePoint7;
            SetRangeTemperaturePoint8 = this.rangeTemperaturePoint8;
            SetRangeTemperaturePoint9 = this.rangeTemperaturePoint9;
            SetRangeTemperaturePoint10 = this.rangeTemperaturePoint10;
        }


        /// <summary>
        /// Gets high temperature trip threshold input parameter.
        /// Also sets the PropertyType, PropertyCatergory, PropertyDisplayValue, PropertyName and PropertyValue.
        /// </summary>
        public PropertyModel HighTemperatureTripThreshold
        {
            get { return highTemperatureTripThreshold; }
            // This setter keeps the existing field object and copies only PropertyValue from
            // value. Any type, category, name or display name on value is ignored and overwritten
            // with the fixed strings below.
            set
            {
                highTemperatureTripThreshold.PropertyType = "Analog Input";
                highTemperatureTripThreshold.PropertyCategory = "Shelter Temperature";
                highTemperatureTripThreshold.PropertyName = "highTemperatureTripThreshold";
                highTemperatureTripThreshold.PropertyDisplayName = "High Temperature Trip Threshold";
                highTemperatureTripThreshold.PropertyValue = value.PropertyValue;
                // The display value is rebuilt from the integer on every assignment. It therefore
                // always matches PropertyValue after a set.
                highTemperatureTripThreshold.PropertyDisplayValue = value.PropertyValue.ToString();
            }
        }

        /// <summary>
        /// Gets high temperature return threshold input parameter.
        /// Also sets the PropertyType, PropertyCatergory, PropertyDisplayValue, PropertyName and PropertyValue.
        /// </summary>
        public PropertyModel HighTemperatureReturnThreshold
        {
            get { return highTemperatureReturnThreshold; }
            // Same pattern as the trip threshold. Only PropertyValue is taken from value, and the
            // metadata is fixed.
            set
            {
                highTemperatureReturnThreshold.PropertyType = "Analog Input";
                highTemperatureReturnThreshold.PropertyCategory = "Shelter Temperature";
                highTemperatureReturnThreshold.PropertyName = "highTemperatureReturnThreshold";
                highTemperatureReturnThreshold.PropertyDisplayName = "High Temperature Return Threshold";
                highTemperatureReturnThreshold.PropertyValue = value.PropertyValue;
                highTemperatureReturnThreshold.PropertyDisplayValue = value.PropertyValue.ToString();
            }
        }

        /// <summary>
        /// Gets high temperature monitoring delay input parameter.
        /// Also sets the PropertyType, PropertyCatergory, PropertyDisplayValue, PropertyName and PropertyValue.
        /// </summary>
        public PropertyModel HighTemperatureMonitoringDelay
        {
            get { return highTemperatureMonitoringDelay; }
            // Only PropertyValue is taken from value. The category groups this setting with the
            // other shelter temperature settings.
            set
            {
                highTemperatureMonitoringDelay.PropertyType = "Analog Input";
                highTemperatureMonitoringDelay.PropertyCategory = "Shelter Temperature";
                highTemperatureMonitoringDelay.PropertyName = "highTemperatureMonitoringDelay";
                highTemperatureMonitoringDelay.PropertyDisplayName = "High Temperature Monitoring Delay";
                highTemperatureMonitoringDelay.PropertyValue = value.PropertyValue;
                highTemperatureMonitoringDelay.PropertyDisplayValue = value.PropertyValue.ToString();
            }
        }

        /// <summary>
        /// Gets S2 runduration input parameter.
        /// Also sets the PropertyType, PropertyCatergory, PropertyDisplayValue, PropertyName and PropertyValue.
        /// </summary>
        public PropertyModel S2RunDuration
        {
            get { return s2RunDuration; }
            // Only PropertyValue is taken from value, and the stored object keeps its identity.
            set
            {
                s2RunDuration.PropertyType = "Analog Input";
                s2RunDuration.PropertyCategory = "Shelter Temperature";
                s2RunDuration.PropertyName = "s2RunDuration";
                s2RunDuration.PropertyDisplayName = "S2 Run Duration";
                s2RunDuration.PropertyValue = value.PropertyValue;
                s2RunDuration.PropertyDisplayValue = value.PropertyValue.ToString();
            }
        }

        /// <summary>
        /// Gets circuit fault action input parameter.
        /// Also sets the PropertyType, PropertyCatergory, PropertyDisplayValue, PropertyName and PropertyValue.
        /// </summary>
        public PropertyModel CircuitFaultAction
        {
            get { return circuitFaultAction; }
            // Unlike the other settings, this one shows a text entry instead of the raw number.
            // For example, a value of 2 displays the third entry of MasterData.Actions.
            set
            {
                circuitFaultAction.PropertyType = "Analog Input";
                circuitFaultAction.PropertyCategory = "Shelter Temperature";
                circuitFaultAction.PropertyName = "circuitFaultAction";
                // The display name is what users see and is the only text label here. The property
                // name stays "circuitFaultAction".
                circuitFaultAction.PropertyDisplayName = "Circuit Fault Notification";
                circuitFaultAction.PropertyValue = value.PropertyValue;
                // ElementAt is zero-based. It throws ArgumentOutOfRangeException when
                // PropertyValue is negative or not less than the number of actions, and by then
                // PropertyValue has already been stored.
                circuitFaultAction.PropertyDisplayValue = MasterData.Actions.ElementAt(value.PropertyValue);
            }
        }

        /// <summary>
        /// Gets resistance point1 input parameter.
        /// Also sets the PropertyType, PropertyCatergory, PropertyDisplayValue, PropertyName and PropertyValue.
        /// </summary>
        public PropertyModel ResistancePoint1
        {
            get { return resistancePoint1; }
            // Each resistance and temperature setter follows the same rule. It keeps the field
            // object, takes only PropertyValue from value, and writes fixed metadata. The short
            // display name "R1" pairs this point with "T1".
            set
            {
                resistancePoint1.PropertyType = "Analog Input";
                resistancePoint1.PropertyCategory = "Shelter Temperature";
                resistancePoint1.PropertyName = "resistancePoint1";
                // "R" followed by the point number is the label shown for resistance points. It
                // has to stay in step with the "T" label of the same point.
                resistancePoint1.PropertyDisplayName = "R1";
                resistancePoint1.PropertyValue = value.PropertyValue;
                resistancePoint1.PropertyDisplayValue = value.PropertyValue.ToString();
            }
        }

        /// <summary>
        /// Gets temperature point1 input parameter.
        /// Also sets the PropertyType, PropertyCatergory, PropertyDisplayValue, PropertyName and PropertyValue.
        /// </summary>
        public PropertyModel TemperaturePoint1
        {
            get { return temperaturePoint1; }
            // Pairs with ResistancePoint1 through the shared point number. Only PropertyValue is
            // taken from value.
            set
            {
                temperaturePoint1.PropertyType = "Analog Input";
                temperaturePoint1.PropertyCategory = "Shelter Temperature";
                temperaturePoint1.PropertyName = "temperaturePoint1";
                temperaturePoint1.PropertyDisplayName = "T1";
                temperaturePoint1.PropertyValue = value.PropertyValue;
                temperaturePoint1.PropertyDisplayValue = value.PropertyValue.ToString();
            }
        }

        /// <summary>
        /// Gets resistance point2 input parameter.
        /// Also sets the PropertyType, PropertyCatergory, PropertyDisplayValue, PropertyName and PropertyValue.
        /// </summary>
        public PropertyModel ResistancePoint2
        {
            get { return resistancePoint2; }
            // Pairs with TemperaturePoint2. Only PropertyValue is taken from value.
            set
            {
                resistancePoint2.PropertyType = "Analog Input";
                resistancePoint2.PropertyCategory = "Shelter Temperature";
                resistancePoint2.PropertyName = "resistancePoint2";
                resistancePoint2.PropertyDisplayName = "R2";
                resistancePoint2.PropertyValue = value.PropertyValue;
                resistancePoint2.PropertyDisplayValue = value.PropertyValue.ToString();
            }
        }

        /// <summary>
        /// Gets temperature point2 input parameter.
        /// Also sets the PropertyType, PropertyCatergory, PropertyDisplayValue, PropertyName and PropertyValue.
        /// </summary>
        public PropertyModel TemperaturePoint2
        {
            get { return temperaturePoint2; }
            // Pairs with ResistancePoint2. Only PropertyValue is taken from value.
            set
            {
                temperaturePoint2.PropertyType = "Analog Input";
                temperaturePoint2.PropertyCategory = "Shelter Temperature";
                temperaturePoint2.PropertyName = "temperaturePoint2";
                temperaturePoint2.PropertyDisplayName = "T2";
                temperaturePoint2.PropertyValue = value.PropertyValue;
                temperaturePoint2.PropertyDisplayValue = value.PropertyValue.ToString();
            }
        }

        /// <summary>
        /// Gets resistance point3 input parameter.
        /// Also sets the PropertyType, PropertyCatergory, PropertyDisplayValue, PropertyName and PropertyValue.
        /// </summary>
        public PropertyModel ResistancePoint3
        {
            get { return resistancePoint3; }
            // Pairs with TemperaturePoint3. Only PropertyValue is taken from value.
            set
            {
                resistancePoint3.PropertyType = "Analog Input";
                resistancePoint3.PropertyCategory = "Shelter Temperature";
                resistancePoint3.PropertyName = "resistancePoint3";
                resistancePoint3.PropertyDisplayName = "R3";
                resistancePoint3.PropertyValue = value.PropertyValue;
                resistancePoint3.PropertyDisplayValue = value.PropertyValue.ToString();
            }
        }

        /// <summary>
        /// Gets temperature point3 input parameter.
        /// Also sets the PropertyType, PropertyCatergory, PropertyDisplayValue, PropertyName and PropertyValue.
        /// </summary>
        public PropertyModel TemperaturePoint3
        {
            get { return temperaturePoint3; }
            // Pairs with ResistancePoint3. Only PropertyValue is taken from value.
            set
            {
                temperaturePoint3.PropertyType = "Analog Input";
                temperaturePoint3.PropertyCategory = "Shelter Temperature";
                temperaturePoint3.PropertyName = "temperaturePoint3";
                temperaturePoint3.PropertyDisplayName = "T3";
                temperaturePoint3.PropertyValue = value.PropertyValue;
                temperaturePoint3.PropertyDisplayValue = value.PropertyValue.ToString();
            }
        }

        /// <summary>
        /// Gets resistance point4 input parameter.
        /// Also sets the PropertyType, PropertyCatergory, PropertyDisplayValue, PropertyName and PropertyValue.
        /// </summary>
        public PropertyModel ResistancePoint4
        {
            get { return resistancePoint4; }
            // Pairs with TemperaturePoint4. Only PropertyValue is taken from value.
            set
            {
                resistancePoint4.PropertyType = "Analog Input";
                resistancePoint4.PropertyCategory = "Shelter Temperature";
                resistancePoint4.PropertyName = "resistancePoint4";
                resistancePoint4.PropertyDisplayName = "R4";
                resistancePoint4.PropertyValue = value.PropertyValue;
                resistancePoint4.PropertyDisplayValue = value.PropertyValue.ToString();
            }
        }

        /// <summary>
        /// Gets temperature point4 input parameter.
        /// Also sets the PropertyType, PropertyCatergory, PropertyDisplayValue, PropertyName and PropertyValue.
        /// </summary>
        public PropertyModel TemperaturePoint4
        {
            get { return temperaturePoint4; }
            // Pairs with ResistancePoint4. Only PropertyValue is taken from value.
            set
            {
                temperaturePoint4.PropertyType = "Analog Input";
                temperaturePoint4.PropertyCategory = "Shelter Temperature";
                temperaturePoint4.PropertyName = "temperaturePoint4";
                temperaturePoint4.PropertyDisplayName = "T4";
                temperaturePoint4.PropertyValue = value.PropertyValue;
                temperaturePoint4.PropertyDisplayValue = value.PropertyValue.ToString();
            }
        }

        /// <summary>
        /// Gets resistance point5 input parameter.
        /// Also sets the PropertyType, PropertyCatergory, PropertyDisplayValue, PropertyName and PropertyValue.
        /// </summary>
        public PropertyModel ResistancePoint5
        {
            get { return resistancePoint5; }
            // Pairs with TemperaturePoint5. Only PropertyValue is taken from value.
            set
            {
                resistancePoint5.PropertyType = "Analog Input";
                resistancePoint5.PropertyCategory = "Shelter Temperature";
                resistancePoint5.PropertyName = "resistancePoint5";
                resistancePoint5.PropertyDisplayName = "R5";
                resistancePoint5.PropertyValue = value.PropertyValue;
                resistancePoint5.PropertyDisplayValue = value.PropertyValue.ToString();
            }
        }

        /// <summary>
        /// Gets temperature point5 input parameter.
        /// Also sets the PropertyType, PropertyCatergory, PropertyDisplayValue, PropertyName and PropertyValue.
        /// </summary>
        public PropertyModel TemperaturePoint5
        {
            get { return temperaturePoint5; }
            // Pairs with ResistancePoint5. Only PropertyValue is taken from value.
            set
            {
                temperaturePoint5.PropertyType = "Analog Input";
                temperaturePoint5.PropertyCategory = "Shelter Temperature";
                temperaturePoint5.PropertyName = "temperaturePoint5";
                temperaturePoint5.PropertyDisplayName = "T5";
                temperaturePoint5.PropertyValue = value.PropertyValue;
                temperaturePoint5.PropertyDisplayValue = value.PropertyValue.ToString();
            }
        }

        /// <summary>
        /// Gets resistance point6 input parameter.
        /// Also sets the PropertyType, PropertyCatergory, PropertyDisplayValue, PropertyName and PropertyValue.
        /// </summary>
        public PropertyModel ResistancePoint6
        {
            get { return resistancePoint6; }
            // Pairs with TemperaturePoint6. Only PropertyValue is taken from value.
            set
            {
                resistancePoint6.PropertyType = "Analog Input";
                resistancePoint6.PropertyCategory = "Shelter Temperature";
                resistancePoint6.PropertyName = "resistancePoint6";
                resistancePoint6.PropertyDisplayName = "R6";
                resistancePoint6.PropertyValue = value.PropertyValue;
                resistancePoint6.PropertyDisplayValue = value.PropertyValue.ToString();
            }
        }

        /// <summary>
        /// Gets temperature point6 input parameter.
        /// Also sets the PropertyType, PropertyCatergory, PropertyDisplayValue, PropertyName and PropertyValue.
        /// </summary>
        public PropertyModel TemperaturePoint6
        {
            get { return temperaturePoint6; }
            // Pairs with ResistancePoint6. Only PropertyValue is taken from value.
            set
            {
                temperaturePoint6.PropertyType = "Analog Input";
                temperaturePoint6.PropertyCategory = "Shelter Temperature";
                temperaturePoint6.PropertyName = "temperaturePoint6";
                temperaturePoint6.PropertyDisplayName = "T6";
                temperaturePoint6.PropertyValue = value.PropertyValue;
                temperaturePoint6.PropertyDisplayValue = value.PropertyValue.ToString();
            }
        }

        /// <summary>
        /// Gets resistance point7 input parameter.
        /// Also sets the PropertyType, PropertyCatergory, PropertyDisplayValue, PropertyName and PropertyValue.
        /// </summary>
        public PropertyModel ResistancePoint7
        {
            get { return resistancePoint7; }
            // Pairs with TemperaturePoint7. Only PropertyValue is taken from value.
            set
            {
                resistancePoint7.PropertyType = "Analog Input";
                resistancePoint7.PropertyCategory = "Shelter Temperature";
                resistancePoint7.PropertyName = "resistancePoint7";
                resistancePoint7.PropertyDisplayName = "R7";
                resistancePoint7.PropertyValue = value.PropertyValue;
                resistancePoint7.PropertyDisplayValue = value.PropertyValue.ToString();
            }
        }

        /// <summary>
        /// Gets temperature point7 input parameter.
        /// Also sets the PropertyType, PropertyCatergory, PropertyDisplayValue, PropertyName and PropertyValue.
        /// </summary>
        public PropertyModel TemperaturePoint7
        {
            get { return temperaturePoint7; }
            // Pairs with ResistancePoint7. Only PropertyValue is taken from value.
            set
            {
                temperaturePoint7.PropertyType = "Analog Input";
                temperaturePoint7.PropertyCategory = "Shelter Temperature";
                temperaturePoint7.PropertyName = "temperaturePoint7";
                temperaturePoint7.PropertyDisplayName = "T7";
                temperaturePoint7.PropertyValue = value.PropertyValue;
                temperaturePoint7.PropertyDisplayValue = value.PropertyValue.ToString();
            }
        }

        /// <summary>
        /// Gets resistance point8 input parameter.
        /// Also sets the PropertyType, PropertyCatergory, PropertyDisplayValue, PropertyName and PropertyValue.
        /// </summary>
        public PropertyModel ResistancePoint8
        {
            get { return resistancePoint8; }
            // Pairs with TemperaturePoint8. Only PropertyValue is taken from value.
            set
            {
                resistancePoint8.PropertyType = "Analog Input";
                resistancePoint8.PropertyCategory = "Shelter Temperature";
                resistancePoint8.PropertyName = "resistancePoint8";
                resistancePoint8.PropertyDisplayName = "R8";
                resistancePoint8.PropertyValue = value.PropertyValue;
                resistancePoint8.PropertyDisplayValue = value.PropertyValue.ToString();
            }
        }

        /// <summary>
        /// Gets temperature point8 input parameter.
        /// Also sets the PropertyType, PropertyCatergory, PropertyDisplayValue, PropertyName and PropertyValue.
        /// </summary>
        public PropertyModel TemperaturePoint8
        {
            get { return temperaturePoint8; }
            // Pairs with ResistancePoint8. Only PropertyValue is taken from value.
            set
            {
                temperaturePoint8.PropertyType = "Analog Input";
                temperaturePoint8.PropertyCategory = "Shelter Temperature";
                temperaturePoint8.PropertyName = "temperaturePoint8";
                temperaturePoint8.PropertyDisplayName = "T8";
                temperaturePoint8.PropertyValue = value.PropertyValue;
                temperaturePoint8.PropertyDisplayValue = value.PropertyValue.ToString();
            }
        }

        /// <summary>
        /// Gets resistance point9 input parameter.
        /// Also sets the PropertyType, PropertyCatergory, PropertyDisplayValue, PropertyName and PropertyValue.
        /// </summary>
        public PropertyModel ResistancePoint9
        {
            get { return resistancePoint9; }
            // Pairs with TemperaturePoint9. Only PropertyValue is taken from value.
            set
            {
                resistancePoint9.PropertyType = "Analog Input";
                resistancePoint9.PropertyCategory = "Shelter Temperature";
                resistancePoint9.PropertyName = "resistancePoint9";
                resistancePoint9.PropertyDisplayName = "R9";
                resistancePoint9.PropertyValue = value.PropertyValue;
                resistancePoint9.PropertyDisplayValue = value.PropertyValue.ToString();
            }
        }

        /// <summary>
        /// Gets temperature point9 input parameter.
        /// Also sets the PropertyType, PropertyCatergory, PropertyDisplayValue, PropertyName and PropertyValue.
        /// </summary>
        public PropertyModel TemperaturePoint9
        {
            get { return temperaturePoint9; }
            // Pairs with ResistancePoint9. Only PropertyValue is taken from value.
            set
            {
                temperaturePoint9.PropertyType = "Analog Input";
                temperaturePoint9.PropertyCategory = "Shelter Temperature";
                temperaturePoint9.PropertyName = "temperaturePoint9";
                temperaturePoint9.PropertyDisplayName = "T9";
                temperaturePoint9.PropertyValue = value.PropertyValue;
                temperaturePoint9.PropertyDisplayValue = value.PropertyValue.ToString();
            }
        }

        /// <summary>
        /// Gets resistance point10 input parameter.
        /// Also sets the PropertyType, PropertyCatergory, PropertyDisplayValue, PropertyName and PropertyValue.
        /// </summary>
        public PropertyModel ResistancePoint10
        {
            get { return resistancePoint10; }
            // Pairs with TemperaturePoint10. Only PropertyValue is taken from value.
            set
            {
                resistancePoint10.PropertyType = "Analog Input";
                resistancePoint10.PropertyCategory = "Shelter Temperature";
                resistancePoint10.PropertyName = "resistancePoint10";
                resistancePoint10.PropertyDisplayName = "R10";
                resistancePoint10.PropertyValue = value.PropertyValue;
                resistancePoint10.PropertyDisplayValue = value.PropertyValue.ToString();
            }
        }

        /// <summary>
        /// Gets temperature point10 input parameter.
        /// Also sets the PropertyType, PropertyCatergory, PropertyDisplayValue, PropertyName and PropertyValue.
        /// </summary>
        public PropertyModel TemperaturePoint10
        {
            get { return temperaturePoint10; }
            // Pairs with ResistancePoint10. Only PropertyValue is taken from value.
            set
            {
                temperaturePoint10.PropertyType = "Analog Input";
                temperaturePoint10.PropertyCategory = "Shelter Temperature";
                temperaturePoint10.PropertyName = "temperaturePoint10";
                temperaturePoint10.PropertyDisplayName = "T10";
                temperaturePoint10.PropertyValue = value.PropertyValue;
                temperaturePoint10.PropertyDisplayValue = value.PropertyValue.ToString();
            }
        }

        /// <summary>
        /// Gets validations for high temperature trip threshold input parameter.
        /// Sets Validation object to validate high temperature trip threshold input parameter.
        /// </summary>
        public Validation SetRangeHighTemperatureTripThreshold
        {
            get { return rangeHighTemperatureTripThreshold; }
            // Unlike the PropertyModel setters, the range setters replace the stored reference. A
            // Validation read earlier through the getter no longer reflects this model after a
            // set.
            set { rangeHighTemperatureTripThreshold = value; }
        }

        /// <summary>
        /// Gets validations for high temperature return threshold input parameter.
        /// Sets Validation object to validate high temperature return threshold input parameter.
        /// </summary>
        public Validation SetRangeHighTemperatureReturnThreshold
        {
            get { return rangeHighTemperatureReturnThreshold; }
            set { rangeHighTemperatureReturnThreshold = value; }
        }

        /// <summary>
        /// Gets validations for high temperature monitoring delay input parameter.
        /// Sets Validation object to validate high temperature monitoring delay input parameter.
        /// </summary>
        public Validation SetRangeHighTemperatureMonitoringDelay
        {
            get { return rangeHighTemperatureMonitoringDelay; }
            set { rangeHighTemperatureMonitoringDelay = value; }
        }

        /// <summary>
        /// Gets validations for S2 runduration input parameter.
        /// Sets Validation object to validate S2 runduration input parameter.
        /// </summary>
        public Validation SetRangeS2RunDuration
        {
            get { return rangeS2RunDuration; }
            // The stored reference is replaced, so a new Validation takes effect for later reads
            // only.
            set { rangeS2RunDuration = value; }
        }

        /// <summary>
        /// Gets validations for resistance point1 input parameter.
        /// Sets Validation object to validate resistance point1 input parameter.
        /// </summary>
        public Validation SetRangeResistancePoint1
        {
            get { return rangeResistancePoint1; }
            // The resistance and temperature ranges are held per point. Each point can carry its
            // own limits, and changing one leaves the rest untouched.
            set { rangeResistancePoint1 = value; }
        }

        /// <summary>
        /// Gets validations for resistance point2 input parameter.
        /// Sets Validation object to validate resistance point2 input parameter.
        /// </summary>
        public Validation SetRangeResistancePoint2
        {
            get { return rangeResistancePoint2; }
            set { rangeResistancePoint2 = value; }
        }

        /// <summary>
        /// Gets validations for resistance point3 input parameter.
        /// Sets Validation object to validate resistance point3 input parameter.
        /// </summary>
        public Validation SetRangeResistancePoint3
        {
            get { return rangeResistancePoint3; }
            set { rangeResistancePoint3 = value; }
        }

        /// <summary>
        /// Gets validations for resistance point4 input parameter.
        /// Sets Validation object to validate resistance point4 input parameter.
        /// </summary>
        public Validation SetRangeResistancePoint4
        {
            get { return rangeResistancePoint4; }
            set { rangeResistancePoint4 = value; }
        }

        /// <summary>
        /// Gets validations for resistance point5 input parameter.
        /// Sets Validation object to validate resistance point5 input parameter.
        /// </summary>
        public Validation SetRangeResistancePoint5
        {
            get { return rangeResistancePoint5; }
            set { rangeResistancePoint5 = value; }
        }

        /// <summary>
        /// Gets validations for resistance point6 input parameter.
        /// Sets Validation object to validate resistance point6 input parameter.
        /// </summary>
        public Validation SetRangeResistancePoint6
        {
            get { return rangeResistancePoint6; }
            set { rangeResistancePoint6 = value; }
        }

        /// <summary>
        /// Gets validations for resistance point7 input parameter.
        /// Sets Validation object to validate resistance point7 input parameter.
        /// </summary>
        public Validation SetRangeResistancePoint7
        {
            get { return rangeResistancePoint7; }
            set { rangeResistancePoint7 = value; }
        }

        /// <summary>
        /// Gets validations for resistance point8 input parameter.
        /// Sets Validation object to validate resistance point8 input parameter.
        /// </summary>
        public Validation SetRangeResistancePoint8
        {
            get { return rangeResistancePoint8; }
            set { rangeResistancePoint8 = value; }
        }

        /// <summary>
        /// Gets validations for resistance point9 input parameter.
        /// Sets Validation object to validate resistance point9 input parameter.
        /// </summary>
        public Validation SetRangeResistancePoint9
        {
            get { return rangeResistancePoint9; }
            set { rangeResistancePoint9 = value; }
        }

        /// <summary>
        /// Gets validations for resistance point10 input parameter.
        /// Sets Validation object to validate resistance point10 input parameter.
        /// </summary>
        public Validation SetRangeResistancePoint10
        {
            get { return rangeResistancePoint10; }
            set { rangeResistancePoint10 = value; }
        }

        /// <summary>
        /// Gets validations for temperature point1 input parameter.
        /// Sets Validation object to validate temperature point1 input parameter.
        /// </summary>
        public Validation SetRangeTemperaturePoint1
        {
            get { return rangeTemperaturePoint1; }
            // The temperature point ranges are replaced by reference, the same as the resistance
            // ranges.
            set { rangeTemperaturePoint1 = value; }
        }

        /// <summary>
        /// Gets validations for temperature point2 input parameter.
        /// Sets Validation object to validate temperature point2 input parameter.
        /// </summary>
        public Validation SetRangeTemperaturePoint2
        {
            get { return rangeTemperaturePoint2; }
            set { rangeTemperaturePoint2 = value; }
        }

        /// <summary>
        /// Gets validations for temperature point3 input parameter.
        /// Sets Validation object to validate temperature point3 input parameter.
        /// </summary>
        public Validation SetRangeTemperaturePoint3
        {
            get { return rangeTemperaturePoint3; }
            set { rangeTemperaturePoint3 = value; }
        }

        /// <summary>
        /// Gets validations for temperature point4 input parameter.
        /// Sets Validation object to validate temperature point4 input parameter.
        /// </summary>
        public Validation SetRangeTemperaturePoint4
        {
            get { return rangeTemperaturePoint4; }
            set { rangeTemperaturePoint4 = value; }
        }

        /// <summary>
        /// Gets validations for temperature point5 input parameter.
        /// Sets Validation object to validate temperature point5 input parameter.
        /// </summary>
        public Validation SetRangeTemperaturePoint5
        {
            get { return rangeTemperaturePoint5; }
            set { rangeTemperaturePoint5 = value; }
        }

        /// <summary>
        /// Gets validations for temperature point6 input parameter.
        /// Sets Validation object to validate temperature point6 input parameter.
        /// </summary>
        public Validation SetRangeTemperaturePoint6
        {
            get { return rangeTemperaturePoint6; }
            set { rangeTemperaturePoint6 = value; }
        }

        /// <summary>
        /// Gets validations for temperature point7 input parameter.
        /// Sets Validation object to validate temperature point7 input parameter.
        /// </summary>
        public Validation SetRangeTemperaturePoint7
        {
            get { return rangeTemperaturePoint7; }
            set { rangeTemperaturePoint7 = value; }
        }

        /// <summary>
        /// Gets validations for temperature point8 input parameter.
        /// Sets Validation object to validate temperature point8 input parameter.
        /// </summary>
        public Validation SetRangeTemperaturePoint8
        {
            get { return rangeTemperaturePoint8; }
            set { rangeTemperaturePoint8 = value; }
        }

        /// <summary>
        /// Gets validations for temperature point9 input parameter.
        /// Sets Validation object to validate temperature point9 input parameter.
        /// </summary>
        public Validation SetRangeTemperaturePoint9
        {
            get { return rangeTemperaturePoint9; }
            set { rangeTemperaturePoint9 = value; }
        }

        /// <summary>
        /// Gets validations for temperature point10 input parameter.
        /// Sets Validation object to validate temperature point10 input parameter.
        /// </summary>
        public Validation SetRangeTemperaturePoint10
        {
            get { return rangeTemperaturePoint10; }
            set { rangeTemperaturePoint10 = value; }
        }

    }
}
