/*
 * Represents one configurable digital input as six PropertyModel entries (source, name, polarity,
 * action, activation and activation delay) plus a Validation range for the delay. The constructor
 * builds each entry with the given property type and category, then feeds it back through its
 * setter. That setter copies type and category from the value, fixes the property name and display
 * name, and sets the display text. Coded settings are shown as the matching entry of a MasterData
 * list, the name as its own text and the delay as the plain number.
 */
using System;
using System.Linq;
using ATS.Classes;


namespace ATS.Model
{
    public class DigitalInputModel
    {
        private PropertyModel source;
        private PropertyModel name;
        private PropertyModel polarity;
        private PropertyModel action;
        private PropertyModel activation;
        private PropertyModel activationDelay;
        private Validation rangeActivationDelay;
        
        /// <summary>
        /// propertyType defaults to "Digital Input", and category is passed unchanged to every
        /// entry.
        /// </summary>
        public DigitalInputModel(int source, string name, int polarity, int action, int activation, 
            int activationDelay, decimal[] rangeActivationDelay, string category, string propertyType = "Digital Input")
        {
            this.source = new PropertyModel(propertyType, category, "", "", source, "", false);
            // The name is stored as display text with a value of 0; a null name throws
            // NullReferenceException here because of the ToString call.
            this.name = new PropertyModel(propertyType, category, "", "", 0, name.ToString(), true);
            this.polarity = new PropertyModel(propertyType, category, "", "", polarity, "", false);
            this.action = new PropertyModel(propertyType, category, "", "", action, "", false);
            this.activation = new PropertyModel(propertyType, category, "", "", activation, "", false);
            this.activationDelay = new PropertyModel(propertyType, category, "", "", activationDelay, "", false);
            this.rangeActivationDelay = new Validation(rangeActivationDelay);
            // The fields above must exist first, since each setter writes into its field. Because
            // value and field are the same object here, type and category are kept, and
            // DefaultValue becomes the display text just computed.
            Name = this.name;
            Source = this.source;
            Polarity = this.polarity;
            Action = this.action;
            Activation = this.activation;
            ActivationDelay = this.activationDelay;
            RangeActivationDelay = this.rangeActivationDelay;
        }

        public PropertyModel Source
        {
            get { return source; }
            set {
                source.PropertyType = value.PropertyType;
                source.PropertyCategory =value.PropertyCategory ;
                source.PropertyName = "source";
                source.PropertyDisplayName = "Source";
                source.PropertyValue = value.PropertyValue;
                // ElementAt throws ArgumentOutOfRangeException for a negative code or one not
                // below the list's count, after the earlier assignments in this setter have taken
                // effect.
                var inputSources = MasterData.InputSources.ToList();
                source.PropertyDisplayValue = inputSources.ElementAt(value.PropertyValue);
                // DefaultValue comes from value, so assigning a different PropertyModel copies
                // that object's display text rather than the one just looked up.
                source.DefaultValue = value.PropertyDisplayValue; }
        }
        public PropertyModel Name
        {
            get { return name; }
            set { name.PropertyType = value.PropertyType;
            name.PropertyCategory = value.PropertyCategory;
            name.PropertyName = "name";
            name.PropertyDisplayName = "Name";
            name.PropertyValue = value.PropertyValue;
            name.PropertyDisplayValue = value.PropertyDisplayValue.ToString();
            }
        }
        public PropertyModel Polarity
        {
            get { return polarity; }
            set { polarity.PropertyType = value.PropertyType;
            polarity.PropertyCategory = value.PropertyCategory;
            polarity.PropertyName = "polarity";
            polarity.PropertyDisplayName = "Polarity";
            polarity.PropertyValue = value.PropertyValue; 
            // Polarity, Action and Activation use the same lookup, each against its own MasterData
            // sequence, with the same out-of-range behaviour.
            polarity.PropertyDisplayValue = MasterData.Polarity.ElementAt(value.PropertyValue);
            polarity.DefaultValue = value.PropertyDisplayValue;
            }
        }

        public PropertyModel Action
        {
            get { return action; }
            set { action.PropertyType = value.PropertyType;
            action.PropertyCategory = value.PropertyCategory;
            action.PropertyName = "action";
            action.PropertyDisplayName = "Action";
            action.PropertyValue = value.PropertyValue;
            action.PropertyDisplayValue = MasterData.Actions.ElementAt(value.PropertyValue);
            action.DefaultValue = value.PropertyDisplayValue;
            }
        }
        public PropertyModel Activation
        {
            get { return activation; }
            set { activation.PropertyType = value.PropertyType;
            activation.PropertyCategory = value.PropertyCategory;
            activation.PropertyName = "activation";
            activation.PropertyDisplayName = "Activation";
            activation.PropertyValue = value.PropertyValue;
            activation.PropertyDisplayValue = MasterData.Activation.ElementAt(value.PropertyValue);
            activation.DefaultValue = value.PropertyDisplayValue;
                }
        }
        public PropertyModel ActivationDelay
        {
            get { return activationDelay; }
            set
            {
                activationDelay.PropertyType = "Digital Input";
                activationDelay.PropertyCategory = value.PropertyCategory;
                activationDelay.PropertyName = "activationDelay";
                activationDelay.PropertyDisplayName = "Activation Delay";
                activationDelay.PropertyValue = value.PropertyValue;
                activationDelay.PropertyDisplayValue = value.PropertyValue.ToString();
            }
        }
        public Validation RangeActivationDelay
        {
            get { return rangeActivationDelay; }
            // This copies the range into the existing Validation instead of storing value, so
            // references handed out by the getter stay current; a null value throws
            // NullReferenceException.
            set {  rangeActivationDelay.SetRange = value.SetRange; }
        }

    }
}
