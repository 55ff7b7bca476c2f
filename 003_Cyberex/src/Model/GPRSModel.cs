/*
 * Holds four server-communication settings, each as a PropertyModel in the "Server Communication"
 * category. The constructor builds unlabelled PropertyModels from its arguments, then assigns each
 * one back through its own property. Each setter fills in display name, category and display text
 * on that same object. Numeric settings keep their integer in PropertyValue. The APN is text, so
 * it keeps 0 there, carries its value in PropertyDisplayValue and has IsString set.
 */
using Cyberex.Classes;
using System;
using System.Linq;

namespace Cyberex.Model
{
    public class GPRSModel
    {
        private PropertyModel gprscommunication;
        private PropertyModel apn;
        private PropertyModel connectionmode;
        private PropertyModel connectionfailureaction;
        public GPRSModel(int gprscommunication,string apn,int connectionmode,int connectionfailureaction)
        {
            this.gprscommunication                      =   new PropertyModel("","",gprscommunication,"");
            this.connectionmode                         =   new PropertyModel("","",connectionmode,"");
            this.connectionfailureaction                =   new PropertyModel("","",connectionfailureaction,"");
            // apn.ToString() throws a NullReferenceException when apn is null, so the constructor
            // needs a non-null APN string.
            this.apn                                    =   new PropertyModel("", "", 0,apn.ToString());

            this.GPRSCommunication                      =   this.gprscommunication;
            this.APN                                    =   this.apn;
            this.ConnectionMode                         =   this.connectionmode;
            this.ConnectionFailureAction                =   this.connectionfailureaction;
        }

        public PropertyModel GPRSCommunication
        {
            get { return gprscommunication; }
            // 0 shows as "Disable" and any other value as "Enable". The assigned object is not
            // stored; only its PropertyValue is copied into the existing field.
            set
            {
                gprscommunication.PropertyCategory      =   "Server Communication";
                gprscommunication.PropertyDisplayName   =   "GPRS Communication";
                gprscommunication.PropertyValue         =   value.PropertyValue;
                gprscommunication.PropertyDisplayValue  =   (value.PropertyValue == 0) ? "Disable" : "Enable";
            }
        }

        public PropertyModel APN
        {
            get { return apn; }
            set
            {
                apn.PropertyCategory                    =   "Server Communication";
                apn.PropertyDisplayName                 =   "APN";
                // PropertyValue is forced to 0 whatever the assigned object holds; only its
                // display text is kept.
                apn.PropertyValue                       =   0;
                apn.PropertyDisplayValue                =   value.PropertyDisplayValue;
                apn.IsString                            =   true;     
            }
        }

        public PropertyModel ConnectionMode
        {
            get { return connectionmode; }
            set
            {
                connectionmode.PropertyCategory         =   "Server Communication";
                connectionmode.PropertyDisplayName      =   "Connection Mode";
                connectionmode.PropertyValue            =   value.PropertyValue;
                // PropertyValue is used as a position in MasterData.ConnectionMode. ElementAt
                // throws ArgumentOutOfRangeException for a negative index or one at or past the
                // list's end, and this also applies during construction.
                connectionmode.PropertyDisplayValue     =   MasterData.ConnectionMode.ElementAt(value.PropertyValue);
            }
        }

        public PropertyModel ConnectionFailureAction
        {
            get { return connectionfailureaction; }
            set
            {
                connectionfailureaction.PropertyCategory        =   "Server Communication";
                connectionfailureaction.PropertyDisplayName     =   "Connection Failure Action";
                connectionfailureaction.PropertyValue           =   value.PropertyValue;
                // This is the same lookup as ConnectionMode, but in
                // MasterData.ConnectionFailureAction; for example, a value of 1 displays the
                // list's second entry.
                connectionfailureaction.PropertyDisplayValue    =   MasterData.ConnectionFailureAction.ElementAt(value.PropertyValue);
            }
        }
    }
}
