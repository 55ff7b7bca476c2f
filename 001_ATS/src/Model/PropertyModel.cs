/*
 * Holds one setting as a raw int plus the strings used to show it: type, category, name, display
 * name and display text. It also carries a divisor scale, a flag for text-valued settings and a
 * default string. The models above create these with blank strings and let their setters fill them
 * in.
 */
using System;
using ATS.Classes;

namespace ATS.Model
{
    public class PropertyModel
    {
        private string propertyType;
        private string propertyCategory;
        private string propertyName;
        private string propertyDisplayName;
        private int propertyValue;
        private string propertyDisplayValue;
        private int propertyScale;
        private bool isString;
        private String defaultValue;

        /// <summary>
        /// All members go through their property setters, which only store the value; isString and
        /// propertyScale default to false and 1.
        /// </summary>
        public PropertyModel(string propertyType, string propertyCategory, string propertyName, string propertyDisplayName, int propertyValue, string propertyDisplayValue = "", bool isString = false, int propertyScale = 1)
        {

            this.PropertyType = propertyType;
            this.PropertyCategory = propertyCategory;
            this.PropertyName = propertyName;
            this.PropertyDisplayName = propertyDisplayName;
            this.PropertyValue = propertyValue;
            this.PropertyDisplayValue = propertyDisplayValue;
            this.PropertyScale = propertyScale;
            this.IsString = isString;
            // DefaultValue is still null on a new instance, so this branch always runs. A text
            // setting gets its display string as default, and any other gets its number, e.g. "7"
            // for 7. Callers may overwrite it afterwards.
            if (this.DefaultValue == null)
            {
                if (IsString)
                {
                    // With isString true, propertyDisplayValue must not be null, or this call
                    // throws NullReferenceException.
                    this.DefaultValue = this.PropertyDisplayValue.ToString();
                }
                else
                {
                    this.DefaultValue = this.PropertyValue.ToString();
                }
            }
        }

        public string PropertyType
        {
            get { return propertyType; }
            set { propertyType = value; }
        }

        public string PropertyCategory
        {
            get { return propertyCategory; }
            set { propertyCategory = value; }
        }

        public string PropertyName
        {
            get { return propertyName; }
            set { propertyName = value; }
        }

        public string PropertyDisplayName
        {
            get { return propertyDisplayName; }
            set { propertyDisplayName = value; }
        }

        public int PropertyValue
        {
            get { return propertyValue; }
            set { propertyValue = value; }
        }

        public string PropertyDisplayValue
        {
            get { return propertyDisplayValue; }
            set { propertyDisplayValue = value; }
        }

        /// <summary>
        /// Divisor applied by callers when building display text; nothing in this class reads it.
        /// </summary>
        public int PropertyScale
        {
            get { return propertyScale; }
            set { propertyScale = value; }
        }

        public String DefaultValue
        {
            get { return defaultValue; }
            set { defaultValue = value; }
        }

        public Boolean IsString
        {
            get { return isString; }
            set { isString = value; }
        }
        
    }
}
