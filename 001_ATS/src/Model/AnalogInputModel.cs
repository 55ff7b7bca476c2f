/*
 * Holds the settings for analog input F: an input type selection kept in a PropertyModel, plus
 * digital input and shelter temperature models supplied by the caller. The constructor wraps the
 * raw index, then passes it through the InputTypeSelection setter, which adds the labels and
 * display text.
 */
using ATS.Classes;
using System;
using System.Linq;

namespace ATS.Model
{
    class AnalogInputModel
    {
        PropertyModel inputTypeSelection;
        DigitalInputModel digitalInputF;
        ShelterTemperatureModel shelterTemperature;

        public AnalogInputModel(int inputTypeSelection, DigitalInputModel digitalInputF, ShelterTemperatureModel shelterTemperature)
        {
            this.inputTypeSelection = new PropertyModel("", "", "", "", inputTypeSelection, "", false,1);
            this.digitalInputF = digitalInputF;
            this.shelterTemperature = shelterTemperature;

            this.DigitalInputF = this.digitalInputF;
            this.ShelterTemperature = this.shelterTemperature;
            // Assigning the field to its own setter fills in the labels and display text for the
            // index given to the constructor.
            this.InputTypeSelection = this.inputTypeSelection;
        }

        public PropertyModel InputTypeSelection
        {
            get { return inputTypeSelection; }
            // The stored instance is kept; only value's PropertyValue is copied into it.
            set { inputTypeSelection.PropertyType = "Analog Input" ;
                inputTypeSelection.PropertyCategory = "Analog Input F";
                inputTypeSelection.PropertyName = "inputTypeSelection";
                inputTypeSelection.PropertyDisplayName = "Input Type Selection";
                inputTypeSelection.PropertyValue = value.PropertyValue;
                // The value is a position in MasterData.InputFTypeSelection, so an index past its
                // end makes ElementAt throw.
                inputTypeSelection.PropertyDisplayValue = MasterData.InputFTypeSelection.ElementAt(value.PropertyValue);
                inputTypeSelection.DefaultValue = inputTypeSelection.PropertyDisplayValue;
            
            }
        }

        public DigitalInputModel DigitalInputF
        {
            get { return digitalInputF; }
            set { digitalInputF = value; }
        }

        public ShelterTemperatureModel ShelterTemperature
        {
            get { return shelterTemperature; }
            set { shelterTemperature = value; }
        }
    }
}
