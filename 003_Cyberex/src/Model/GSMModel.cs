/*
 * Holds ten GSM-related settings as PropertyModels. Unlike the other models, the constructor
 * already passes a key, a display name and display text into each PropertyModel, then assigns
 * every field back through its property. The setters overwrite PropertyCategory with the same
 * camel-case key and restate the display name, so both steps agree. Flags map 0 to "Disable" and
 * anything else to "Enable", and access level is looked up in MasterData.AccessLevel. The service
 * provider is text carried in PropertyDisplayValue, with PropertyValue held at 0. Setters never
 * replace the field objects; they copy values from the assigned object into the existing ones.
 */
using Cyberex.Classes;
using System.Linq;

namespace Cyberex.Model
{
    public class GSMModel
    {

        private PropertyModel enableGSMCommunication;
        private PropertyModel mobileNumber;
        private PropertyModel accessLevel;
        private PropertyModel enableSMSAlarm;
        private PropertyModel messageCentreNumber;
        private PropertyModel simPin;
        private PropertyModel imeiNumber;
        private PropertyModel serviceProvider;
        private PropertyModel modemLocationLatitute;
        private PropertyModel modemLocationLongitude;


        /// <summary>
        /// Every numeric argument is an int, so each must fit in a 32-bit signed integer (at most
        /// 2147483647). The display text for the plain numbers is produced with ToString; for
        /// example, 5551234 shows as "5551234".
        /// </summary>
        public GSMModel(int enableGSMCommunication, int mobileNumber, int accessLevel, int enableSMSAlarm, int messageCentreNumber, int simPin, int imeiNumber, string serviceProvider, int modemLocationLatitute, int modemLocationLongitude)
        {
            this.enableGSMCommunication     = new PropertyModel("enableGSMCommunication", "Enable GSM Communication", enableGSMCommunication, (enableGSMCommunication == 0) ? "Disable" : "Enable");
            this.mobileNumber               = new PropertyModel("mobileNumber", "Mobile Number", mobileNumber, mobileNumber.ToString());
            // The MasterData.AccessLevel lookup runs during construction. An accessLevel outside
            // that list's positions makes the constructor throw ArgumentOutOfRangeException, and
            // no GSMModel is returned.
            this.accessLevel                = new PropertyModel("accessLevel", "Access Level", accessLevel, MasterData.AccessLevel.ElementAt(accessLevel));
            this.enableSMSAlarm             = new PropertyModel("enableSMSAlarm", "Enable SMS Alarm", enableSMSAlarm, (enableSMSAlarm == 0) ? "Disable" : "Enable");
            this.messageCentreNumber        = new PropertyModel("messageCentreNumber", "Message Centre Number", messageCentreNumber, messageCentreNumber.ToString());
            this.simPin                     = new PropertyModel("simPin", "Sim Pin", simPin, simPin.ToString());
            this.imeiNumber                 = new PropertyModel("imeiNumber", "IMEI Number", imeiNumber, imeiNumber.ToString());
            // serviceProvider.ToString() needs a non-null string; null throws
            // NullReferenceException. PropertyValue is fixed at 0 because this setting is text.
            this.serviceProvider            = new PropertyModel("serviceProvider", "Service Provider", 0, serviceProvider.ToString());
            this.modemLocationLatitute      = new PropertyModel("modemLocationLatitute", "Modem Location Latitute", modemLocationLatitute, modemLocationLatitute.ToString());
            this.modemLocationLongitude     = new PropertyModel("modemLocationLongitude", "Modem Location Longitude", modemLocationLongitude, modemLocationLongitude.ToString());
            // Each field is assigned to itself through its property. The setter reads from and
            // writes to the same object, so values are kept and only the labels and derived text
            // are set again.
            this.EnableGSMCommunication     = this.enableGSMCommunication;
            this.MobileNumber               = this.mobileNumber;
            this.AccessLevel                = this.accessLevel;
            this.EnableSMSAlarm             = this.enableSMSAlarm;
            this.MessageCentreNumber        = this.messageCentreNumber;
            this.SimPin                     = this.simPin;
            this.IMEINumber                 = this.imeiNumber;
            this.ServiceProvider            = this.serviceProvider;
            this.ModemLocationLatitute      = this.modemLocationLatitute;
            this.ModemLocationLongitude     = this.modemLocationLongitude;
        }


        public PropertyModel EnableGSMCommunication
        {
            get { return enableGSMCommunication; }
            set
            {
                this.enableGSMCommunication.PropertyCategory    =   "enableGSMCommunication";
                this.enableGSMCommunication.PropertyDisplayName =   "Enable GSM Communication";
                this.enableGSMCommunication.PropertyValue       =   value.PropertyValue;
                // The display text is derived from the number, not copied: 0 gives "Disable" and 2
                // gives "Enable".
                this.enableGSMCommunication.PropertyDisplayValue=   value.PropertyValue == 0 ? "Disable" : "Enable";
            }
        }
        public PropertyModel MobileNumber
        {
            get { return mobileNumber; }
            set
            {
                mobileNumber.PropertyCategory                   =   "mobileNumber";
                mobileNumber.PropertyDisplayName                =   "Mobile Number";
                mobileNumber.PropertyValue                      =   value.PropertyValue;
                // The display text is copied from the assigned object rather than rebuilt from
                // PropertyValue. A caller that changes the number must also supply matching text:
                // assigning a model with PropertyValue 5 and text "4" stores both exactly as
                // given.
                mobileNumber.PropertyDisplayValue               =   value.PropertyDisplayValue;
            }
        }
        public PropertyModel AccessLevel
        {
            get { return accessLevel; }
            set
            {
                accessLevel.PropertyCategory                    =   "accessLevel";
                accessLevel.PropertyDisplayName                 =   "Access Level";
                accessLevel.PropertyValue                       =   value.PropertyValue;
                // PropertyValue is a position in MasterData.AccessLevel. ElementAt throws
                // ArgumentOutOfRangeException for negative or too-large values. The field's number
                // has already been updated when that happens, because PropertyValue is written on
                // the line before.
                accessLevel.PropertyDisplayValue                =   MasterData.AccessLevel.ElementAt(value.PropertyValue);
            }
        }
        public PropertyModel EnableSMSAlarm
        {
            get { return enableSMSAlarm; }
            set
            {
                enableSMSAlarm.PropertyCategory                 =   "enableSMSAlarm";
                enableSMSAlarm.PropertyDisplayName              =   "Enable SMS Alarm";
                enableSMSAlarm.PropertyValue                    =   value.PropertyValue;
                enableSMSAlarm.PropertyDisplayValue             =   (value.PropertyValue == 0) ? "Disable" : "Enable";
            }
        }
        public PropertyModel MessageCentreNumber
        {
            get { return messageCentreNumber; }
            set
            {
                messageCentreNumber.PropertyCategory            =   "messageCentreNumber";
                messageCentreNumber.PropertyDisplayName         =   "Message Centre Number";
                messageCentreNumber.PropertyValue               =   value.PropertyValue;
                // As with MobileNumber, the text comes from the assigned object, not from the
                // number.
                messageCentreNumber.PropertyDisplayValue        =   value.PropertyDisplayValue;
            }
        }
        public PropertyModel SimPin
        {
            get { return simPin; }
            set
            {
                simPin.PropertyCategory                         =   "simPin";
                simPin.PropertyDisplayName                      =   "Sim Pin";
                simPin.PropertyValue                            =   value.PropertyValue;
                // Here the text is rebuilt from the number, so any display text on the assigned
                // object is ignored; a PropertyValue of 1234 shows as "1234".
                simPin.PropertyDisplayValue                     =   value.PropertyValue.ToString();
            }
        }
        public PropertyModel IMEINumber
        {
            get { return imeiNumber; }
            set
            {
                imeiNumber.PropertyCategory                     =   "imeiNumber";
                imeiNumber.PropertyDisplayName                  =   "IMEI Number";
                imeiNumber.PropertyValue                        =   value.PropertyValue;
                // The text is copied as given, as with MobileNumber.
                imeiNumber.PropertyDisplayValue                 =   value.PropertyDisplayValue;
            }
        }
        public PropertyModel ServiceProvider
        {
            get { return serviceProvider; }
            set
            {
                serviceProvider.PropertyCategory                =   "serviceProvider";
                serviceProvider.PropertyDisplayName             =   "Service Provider";
                // The number is forced to 0; only the assigned object's text is kept.
                serviceProvider.PropertyValue                   =   0;
                serviceProvider.PropertyDisplayValue            =   value.PropertyDisplayValue;
            }
        }
        public PropertyModel ModemLocationLatitute
        {
            get { return modemLocationLatitute; }
            set
            {
                modemLocationLatitute.PropertyCategory          =   "modemLocationLatitute";
                modemLocationLatitute.PropertyDisplayName       =   "Modem Location Latitute";
                modemLocationLatitute.PropertyValue             =   value.PropertyValue;
                // Latitude and longitude are whole ints, and their text is rebuilt with ToString,
                // so a PropertyValue of -12 displays as "-12".
                modemLocationLatitute.PropertyDisplayValue      =   value.PropertyValue.ToString();
            }
        }
        public PropertyModel ModemLocationLongitude
        {
            get { return modemLocationLongitude; }
            set
            {
                modemLocationLongitude.PropertyCategory         =   "modemLocationLongitude";
                modemLocationLongitude.PropertyDisplayName      =   "Modem Location Longitude";
                modemLocationLongitude.PropertyValue            =   value.PropertyValue;
                modemLocationLongitude.PropertyDisplayValue     =   value.PropertyValue.ToString();
            }
        }


    }
}
