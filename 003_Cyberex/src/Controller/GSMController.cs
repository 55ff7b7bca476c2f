using Cyberex.Classes;
using Cyberex.Model;
using Cyberex.View;
using System;
using System.Linq;

namespace Cyberex.Controller
{
    /// <summary>
    /// Controller for the GSM settings screen. It loads the access-level list into the view and
    /// handles the view's save event.
    /// </summary>
    public class GSMController
    {
        IGSMView view;

        public GSMController(IGSMView view)
        {
            this.view = view;
            Initialize();
            this.view.SaveData += this.SaveData;
        }

        private void Initialize()
        {
            LoadMasterData();

            GSMModel gsm = MainFormController.gsm;
            view.EnableGSMCommunication = gsm.EnableGSMCommunication.PropertyValue != 0;
            view.MobileNumber = gsm.MobileNumber.PropertyValue;
            view.AccessLevel = gsm.AccessLevel.PropertyValue;
            view.EnableSMSAlarm = gsm.EnableSMSAlarm.PropertyValue != 0;
            view.MessageCentreNumber = gsm.MessageCentreNumber.PropertyValue;
            view.SimPin = gsm.SimPin.PropertyValue;
            view.IMEINumber = gsm.IMEINumber.PropertyValue;
            view.ServiceProvider = gsm.ServiceProvider.PropertyDisplayValue;
            view.ModemLocationLatitude = gsm.ModemLocationLatitute.PropertyValue;
            view.ModemLocationLongitude = gsm.ModemLocationLongitude.PropertyValue;
        }

        public void LoadMasterData()
        {
            view.SetAccessLevel = MasterData.AccessLevel.ToList();
        }

        /// <summary>
        /// Copies the page's values into the held GSMModel.
        /// </summary>
        public void SaveData(object sender, EventArgs e)
        {
            GSMModel gsm = MainFormController.gsm;
            gsm.EnableGSMCommunication = new PropertyModel("", "", Convert.ToInt32(view.EnableGSMCommunication), "");
            gsm.MobileNumber = new PropertyModel("", "", view.MobileNumber, "");
            gsm.AccessLevel = new PropertyModel("", "", view.AccessLevel, "");
            gsm.EnableSMSAlarm = new PropertyModel("", "", Convert.ToInt32(view.EnableSMSAlarm), "");
            gsm.MessageCentreNumber = new PropertyModel("", "", view.MessageCentreNumber, "");
            gsm.SimPin = new PropertyModel("", "", view.SimPin, "");
            gsm.IMEINumber = new PropertyModel("", "", view.IMEINumber, "");
            gsm.ServiceProvider = new PropertyModel("", "", 0, view.ServiceProvider);
            gsm.ModemLocationLatitute = new PropertyModel("", "", view.ModemLocationLatitude, "");
            gsm.ModemLocationLongitude = new PropertyModel("", "", view.ModemLocationLongitude, "");
        }
    }
}
