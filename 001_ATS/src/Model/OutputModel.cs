/*
 * Models one output's settings: a source and an activation mode, each an index into a MasterData
 * list whose entry becomes the display text. Both are tagged with the type "Output" and a
 * caller-supplied category. The constructor wraps both ints and passes each to its own setter.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using ATS.Classes;

namespace ATS.Model
{
    class OutputModel
    {
        #region Attributes
        private PropertyModel outputSource;
        private PropertyModel outputActivation;        
        #endregion

        public OutputModel(int outputSource, int outputActivation, String category = "")
        {
            // The category is set here because the setters copy value's category rather than
            // fixing one; passing the field to itself keeps it.
            this.outputSource = new PropertyModel("", category, "", "", outputSource, "");
            this.outputActivation = new PropertyModel("", category, "", "", outputActivation, "");        

            this.OutputSource = this.outputSource;
            this.OutputActivation = this.outputActivation;

        }


        #region Setter-Getter

        public PropertyModel OutputSource
        {
            get { return outputSource; }
            set{ outputSource.PropertyType = "Output";
                 outputSource.PropertyCategory = value.PropertyCategory;
                 outputSource.PropertyName = "outputSource";
                 outputSource.PropertyDisplayName = "Output Source";
                 outputSource.PropertyValue = value.PropertyValue;
                 // The sequence is copied to a list before indexing; an index outside the list
                 // throws ArgumentOutOfRangeException.
                 List<string> source = MasterData.OutputSources.ToList<string>();
                 outputSource.PropertyDisplayValue = source.ElementAt(value.PropertyValue);
                 outputSource.DefaultValue = value.PropertyDisplayValue;
            }
        }

        public PropertyModel OutputActivation
        {
            get { return outputActivation; }
            set{ outputActivation.PropertyType = "Output";
                 outputActivation.PropertyCategory = value.PropertyCategory;
                 outputActivation.PropertyName = "outputActivation";
                 outputActivation.PropertyDisplayName = "Output Activation";
                 outputActivation.PropertyValue = value.PropertyValue;
                 outputActivation.PropertyDisplayValue = MasterData.OutputActivation.ElementAt(value.PropertyValue);
                 outputActivation.DefaultValue = value.PropertyDisplayValue;}
        }
        #endregion
    }
}
