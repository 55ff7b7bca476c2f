/*
 * Holds a battery monitoring configuration as six PropertyModel entries (an action, threshold and
 * delay for each of low and high voltage) plus four Validation ranges built from decimal arrays.
 * The constructor wraps each raw integer in a blank PropertyModel and then passes it back through
 * its own property setter. That setter stamps the fixed type, category, name and display name and
 * computes the display text. Action codes are shown as the matching entry of MasterData.Actions,
 * thresholds as the raw value divided by PropertyScale with one decimal, and delays as the plain
 * integer.
 */
using System;
using System.Linq;
using ATS.Classes;


namespace ATS.Model
{
   public class BatteryMonitoringModel
    {
       /// <summary>
       /// Backing objects for the six settings. They are created once in the constructor, and the
       /// setters only update their contents, so a reference obtained from a getter keeps
       /// reflecting later assignments.
       /// </summary>
       private PropertyModel lowVoltageAction;
       private PropertyModel lowVoltageThreshold;
       private PropertyModel lowVoltageDelay;
       private PropertyModel highVoltageAction;
       private PropertyModel highVoltageThreshold;
       private PropertyModel highVoltageDelay;
       /// <summary>
       /// Allowed ranges for the two thresholds and two delays, each wrapped from a decimal[]
       /// passed to the constructor; the action settings have no range here.
       /// </summary>
       private Validation rangeLowVoltageThreshold;
       private Validation rangeLowVoltageDelay;
       private Validation rangeHighVoltageThreshold;
       private Validation rangeHighVoltageDelay;

       public BatteryMonitoringModel(int lowVoltageAction, int lowVoltageThreshold, int lowVoltageDelay,
           int  highVoltageAction, int highVoltageThreshold,int highVoltageDelay, decimal[] rangeLowVoltageThreshold,
           decimal[] rangeLowVoltageDelay, decimal[] rangeHighVoltageThreshold, decimal[] rangeHighVoltageDelay)
       {
           // Each field must exist before its setter runs below, because the setters write into
           // the field and would throw on null. The threshold models get an extra 10 that the
           // others do not, and the threshold setters divide by the model's PropertyScale.
           this.lowVoltageAction = new PropertyModel("", "", "", "", lowVoltageAction,"",false);
           this.lowVoltageThreshold = new PropertyModel("", "", "", "", lowVoltageThreshold, "", false, 10);
           this.lowVoltageDelay = new PropertyModel("", "", "", "", lowVoltageDelay, "", false);
           this.highVoltageAction = new PropertyModel("", "", "", "", highVoltageAction, "", false);
           this.highVoltageThreshold = new PropertyModel("", "", "", "", highVoltageThreshold, "", false, 10);
           this.highVoltageDelay = new PropertyModel("", "", "", "", highVoltageDelay, "", false);
           this.rangeLowVoltageThreshold = new Validation(rangeLowVoltageThreshold);
           this.rangeLowVoltageDelay = new Validation(rangeLowVoltageDelay);
           this.rangeHighVoltageThreshold = new Validation(rangeHighVoltageThreshold);
           this.rangeHighVoltageDelay = new Validation(rangeHighVoltageDelay);
           // Passing each field to its own setter fills in the fixed labels and display text.
           // Because value and the field are the same object here, DefaultValue ends up equal to
           // the display text just computed.
           LowVoltageAction = this.lowVoltageAction;
           LowVoltageThreshold = this.lowVoltageThreshold;
           LowVoltageDelay = this.lowVoltageDelay;
           HighVoltageAction = this.highVoltageAction;
           HighVoltageThreshold = this.highVoltageThreshold;
           HighVoltageDelay = this.highVoltageDelay;
           RangeLowVoltageThreshold = this.rangeLowVoltageThreshold;
           RangeLowVoltageDelay = this.rangeLowVoltageDelay;
           RangeHighVoltageThreshold = this.rangeHighVoltageThreshold;
           RangeHighVoltageDelay = this.rangeHighVoltageDelay;
       }

       public PropertyModel LowVoltageAction
       {
           get
           {
               return lowVoltageAction;
           }
           set
           {
               lowVoltageAction.PropertyType = "Battery Monitoring";
               lowVoltageAction.PropertyCategory = "Low Voltage";
               lowVoltageAction.PropertyName = "lowVoltageAction";
               lowVoltageAction.PropertyDisplayName = "Low Voltage Action";
               lowVoltageAction.PropertyValue = value.PropertyValue;
               // ElementAt indexes MasterData.Actions by the raw code, so a negative code or one
               // past the end throws ArgumentOutOfRangeException after the earlier lines of this
               // setter have already changed the field.
               lowVoltageAction.PropertyDisplayValue =MasterData.Actions.ElementAt(value.PropertyValue);
               // This reads value, not the field: when value is a different PropertyModel,
               // DefaultValue takes that object's display text rather than the one computed above.
               lowVoltageAction.DefaultValue = value.PropertyDisplayValue;
           }
       }

       public PropertyModel LowVoltageThreshold
       {
           get
           {
               return lowVoltageThreshold;
           }
           set
           {
               lowVoltageThreshold.PropertyType = "Battery Monitoring";
               lowVoltageThreshold.PropertyCategory = "Low Voltage";
               lowVoltageThreshold.PropertyName = "lowVoltageThreshold";
               lowVoltageThreshold.PropertyDisplayName = "Low Voltage Threshold";
               lowVoltageThreshold.PropertyValue = value.PropertyValue;
               // Example: PropertyValue 125 with PropertyScale 10 shows as 12.5. "N1" always gives
               // one decimal and culture-dependent group separators, so 12345 becomes 1,234.5 in
               // an English culture. A PropertyScale of 0 throws DivideByZeroException.
               lowVoltageThreshold.PropertyDisplayValue = (Convert.ToDecimal(value.PropertyValue) / value.PropertyScale).ToString("N1");
               lowVoltageThreshold.DefaultValue = value.PropertyDisplayValue;
           }
       }
       public PropertyModel LowVoltageDelay
       {
           get
           {
               return lowVoltageDelay;
           }
           set
           {
               lowVoltageDelay.PropertyType = "Battery Monitoring";
               lowVoltageDelay.PropertyCategory = "Low Voltage";
               lowVoltageDelay.PropertyName = "lowVoltageDelay";
               lowVoltageDelay.PropertyDisplayName = "Low Voltage Delay";
               lowVoltageDelay.PropertyValue = value.PropertyValue;
               // Delays are shown unscaled, and this setter leaves DefaultValue unchanged.
               lowVoltageDelay.PropertyDisplayValue = value.PropertyValue.ToString();
           }
       }

       public PropertyModel HighVoltageAction
       {
           get
           {
               return highVoltageAction;
           }
           set
           {
               highVoltageAction.PropertyType = "Battery Monitoring";
               highVoltageAction.PropertyCategory = "High Voltage";
               highVoltageAction.PropertyName = "highVoltageAction";
               highVoltageAction.PropertyDisplayName = "High Voltage Action";
               highVoltageAction.PropertyValue = value.PropertyValue;
               // Same lookup and out-of-range behaviour as LowVoltageAction.
               highVoltageAction.PropertyDisplayValue = MasterData.Actions.ElementAt(value.PropertyValue);
               highVoltageAction.DefaultValue = value.PropertyDisplayValue;
           }
       }

       public PropertyModel HighVoltageThreshold
       {
           get
           {
               return highVoltageThreshold;
           }
           set
           {
               highVoltageThreshold.PropertyType = "Battery Monitoring";
               highVoltageThreshold.PropertyCategory = "High Voltage";
               highVoltageThreshold.PropertyName = "highVoltageThreshold";
               highVoltageThreshold.PropertyDisplayName = "High Voltage Threshold";
               highVoltageThreshold.PropertyValue = value.PropertyValue;
               // Same scaling as LowVoltageThreshold; for example, 148 over a scale of 10 shows as
               // 14.8.
               highVoltageThreshold.PropertyDisplayValue = (Convert.ToDecimal(value.PropertyValue) / value.PropertyScale).ToString("N1");
               highVoltageThreshold.DefaultValue = value.PropertyDisplayValue;
           }
       }

       public PropertyModel HighVoltageDelay
       {
           get
           {
               return highVoltageDelay;
           }
           set
           {
               highVoltageDelay.PropertyType = "Battery Monitoring";
               highVoltageDelay.PropertyCategory = "High Voltage";
               highVoltageDelay.PropertyName = "highVoltageDelay";
               highVoltageDelay.PropertyDisplayName = "High Voltage Delay";
               highVoltageDelay.PropertyValue = value.PropertyValue;
               highVoltageDelay.PropertyDisplayValue = value.PropertyValue.ToString();
           }
       }

       /// <summary>
       /// Unlike the PropertyModel setters, these range setters replace the stored Validation
       /// reference, so an object obtained earlier from the getter no longer tracks the model.
       /// </summary>
       public Validation RangeLowVoltageThreshold
       {
           get { return rangeLowVoltageThreshold; }
           set { rangeLowVoltageThreshold = value; }
       }

       public Validation RangeLowVoltageDelay
       {
           get { return rangeLowVoltageDelay; }
           set { rangeLowVoltageDelay = value; }
       }
       public Validation RangeHighVoltageThreshold
       {
           get { return rangeHighVoltageThreshold; }
           set { rangeHighVoltageThreshold = value; }
       }
       public Validation RangeHighVoltageDelay
       {
           get { return rangeHighVoltageDelay; }
           set { rangeHighVoltageDelay = value; }
       }

    }
}
