/*
 * Holds an output's Status flag and Logic choice as PropertyModels in the "Outputs" category; the
 * constructor creates them and then labels them through the property setters.
 */
using Cyberex.Classes;
using System.Linq;

namespace Cyberex.Model
{
    public class OutputModel
    {

        private PropertyModel status;

        private PropertyModel logic;

        public OutputModel(int status, int logic)
        {
            this.status     =   new PropertyModel("", "", status,"");
            this.logic      =   new PropertyModel("", "", logic,"");

            this.Status     =   this.status;
            this.Logic      =   this.logic;
        }

        public PropertyModel Status
        {
            get { return status; }
            set
            {
                status.PropertyValue                        =   value.PropertyValue;
                status.PropertyDisplayName                  =   "Status";
                // 0 gives "Disable", and any other number gives "Enable".
                status.PropertyDisplayValue                 =   (value.PropertyValue == 0) ? "Disable" : "Enable";
                status.PropertyCategory                     =   "Outputs";
            }
        }

        public PropertyModel Logic
        {
            get { return logic; }
            set
            {
                logic.PropertyValue                         =   value.PropertyValue;
                logic.PropertyDisplayName                   =   "Logic";
                // Logic is a position in MasterData.Logic. A value outside the list makes
                // ElementAt throw ArgumentOutOfRangeException, including when it is called from
                // the constructor.
                logic.PropertyDisplayValue                  =   MasterData.Logic.ElementAt(value.PropertyValue);
                logic.PropertyCategory                      =   "Outputs";
            }
        }
    }
}
