/*
 * Shows and saves the GSM settings held in MainFormController.gsm. Construction fills the view's
 * access-level list, copies each stored value into the view, and subscribes SaveData to the view's
 * SaveData event. Switches are stored as 1 or 0, numeric fields are read from PropertyValue, and
 * the phone numbers, IMEI and provider are read from PropertyDisplayValue.
 */
using Cyberex.Classes;
using Cyberex.Model;
using Cyberex.View;
using System;
using System.Linq;

namespace Cyberex.Controller
{
    public class GSMController
    {
        IGSMView view;

        public GSMController(IGSMView view)
        {
            this.view = view;
            Initialize();
            this.view.SaveData += this.SaveData;
        }

        /// <summary>
        /// Any nonzero stored value turns a switch on. LoadMasterData runs first, so the
        /// access-level list is filled before AccessLevel is set.
        /// </summary>
        private void Initialize()
        {
            LoadMasterData();

            GSMModel gsm = MainFormController.gsm;
            view.EnableGSMCommunication = gsm.EnableGSMCommunication.PropertyValue != 0;
            view.MobileNumber = gsm.MobileNumber.PropertyDisplayValue;
            view.AccessLevel = gsm.AccessLevel.PropertyValue;
            view.EnableSMSAlarm = gsm.EnableSMSAlarm.PropertyValue != 0;
            view.MessageCentreNumber = gsm.MessageCentreNumber.PropertyDisplayValue;
            view.SimPin = gsm.SimPin.PropertyValue;
            view.IMEINumber = gsm.IMEINumber.PropertyDisplayValue;
            view.ServiceProvider = gsm.ServiceProvider.PropertyDisplayValue;
            view.ModemLocationLatitude = gsm.ModemLocationLatitute.PropertyValue;
            view.ModemLocationLongitude = gsm.ModemLocationLongitude.PropertyValue;
        }

        public void LoadMasterData()
        {
            view.SetAccessLevel = MasterData.AccessLevel.ToList();
        }

        /// <summary>
        /// Copies the page's values into the held GSMModel. The phone numbers and the IMEI are kept
        /// as text; a number box whose text is not a number that fits keeps the value held before.
        /// </summary>
        public void SaveData(object sender, EventArgs e)
        {
            GSMModel gsm = MainFormController.gsm;
            // Convert.ToInt32 on a bool gives 1 for true and 0 for false, matching the nonzero
            // test in Initialize.
            gsm.EnableGSMCommunication = new PropertyModel("", "", Convert.ToInt32(view.EnableGSMCommunication), "");
            gsm.MobileNumber = new PropertyModel("", "", 0, view.MobileNumber);
            gsm.AccessLevel = new PropertyModel("", "", view.AccessLevel, "");
            gsm.EnableSMSAlarm = new PropertyModel("", "", Convert.ToInt32(view.EnableSMSAlarm), "");
            gsm.MessageCentreNumber = new PropertyModel("", "", 0, view.MessageCentreNumber);
            gsm.SimPin = Read(() => view.SimPin, gsm.SimPin);
            gsm.IMEINumber = new PropertyModel("", "", 0, view.IMEINumber);
            gsm.ServiceProvider = new PropertyModel("", "", 0, view.ServiceProvider);
            gsm.ModemLocationLatitute = Read(() => view.ModemLocationLatitude, gsm.ModemLocationLatitute);
            gsm.ModemLocationLongitude = Read(() => view.ModemLocationLongitude, gsm.ModemLocationLongitude);
        }

        /// <summary>
        /// box() runs inside the try, so a FormatException or OverflowException raised by the
        /// view's getter returns the held model unchanged, while other exceptions still propagate.
        /// For example, latitude text "abc" keeps the earlier value.
        /// </summary>
        private static PropertyModel Read(Func<int> box, PropertyModel held)
        {
            try { return new PropertyModel("", "", box(), ""); }
            catch (Exception ex) when (ex is FormatException || ex is OverflowException) { return held; }
        }
    }
}
