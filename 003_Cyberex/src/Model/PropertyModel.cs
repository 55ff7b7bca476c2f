/*
 * Carries one setting for display: a category, a display name, an integer value, the text shown
 * for it and an IsString flag. The owning models use PropertyValue either as a 0/non-0 flag or as
 * a position in a MasterData list. For text settings, they keep 0 in PropertyValue, put the text
 * in PropertyDisplayValue and set IsString to true.
 */
namespace Cyberex.Model
{
    public class PropertyModel
    {
        private string propertyCategory;

        private string propertyDisplayName;

        private int propertyValue;

        private string propertyDisplayValue;

        private bool isString;

        /// <summary>
        /// isString defaults to false. The owning models set it through the IsString property
        /// instead of passing this argument.
        /// </summary>
        public PropertyModel(string propertyCategory,string propertyDisplayName, int propertyValue, string propertyDisplayValue,bool isString = false)
        {
           PropertyCategory                             =   propertyCategory;
           PropertyDisplayName                          =   propertyDisplayName;
           PropertyValue                                =   propertyValue;
           PropertyDisplayValue                         =   propertyDisplayValue;
           IsString                                     =   isString;
        }
        public string PropertyCategory
        {
            get { return propertyCategory; }
            set { propertyCategory = value; }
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

        public bool IsString
        {
            get { return isString; }
            set { isString = value; }
        }

    }
}
