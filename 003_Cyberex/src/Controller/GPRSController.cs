namespace Cyberex.Controller
{
    using System;
    using System.Linq;
    using Cyberex.Classes;
    using Cyberex.Model;
    using Cyberex.View;

    /// <summary>
    /// This class is having all the GPRSController operations
    /// </summary>
    public class GPRSController
    {
        #region ClassMemberDeclaration

        /// <summary>
        /// Interface reference for IServerCommunicationView
        /// </summary>
        private IServerCommunicationView view;
        #endregion

        /// <summary>
        /// This is a constructor for GPRSController class
        /// </summary>
        /// <param name="view">instance of IServerCommunicationView</param>
        public GPRSController(IServerCommunicationView view)
        {
            this.view = view;

            this.view.SaveData += new EventHandler<EventArgs>(this.SaveData);
        }

        /// <summary>
        /// This method will assign the values from controller to the view
        /// </summary>
        public void Initialize()
        {
            this.LoadMasterData();

            view.GPRSCommunication = MainFormController.lt500Device.GPRS.GPRSCommunication.PropertyValue;
            // The APN is the only string parameter here, so it uses the display value rather than
            // the numeric value.
            view.APN = MainFormController.lt500Device.GPRS.APN.PropertyDisplayValue;
            view.ConnectionMode = MainFormController.lt500Device.GPRS.ConnectionMode.PropertyValue;
            view.ConnectionFailureAction = MainFormController.lt500Device.GPRS.ConnectionFailureAction.PropertyValue;
        }

        /// <summary>
        /// This method loads the master data into the view from the controller
        /// </summary>
        public void LoadMasterData()
        {
            view.SetGPRSCommunication = MasterData.Status.ToList();
            view.SetConnectionMode = MasterData.ConnectionMode.ToList();
            view.SetConnectionFailureAction = MasterData.ConnectionFailureAction.ToList();
        }

        /// <summary>
        /// This method will save the data given in the controller file
        /// </summary>
        /// <param name="sender">source object reference</param>
        /// <param name="e">event arguments</param>
        public void SaveData(object sender, EventArgs e)
        {
            MainFormController.lt500Device.GPRS.GPRSCommunication = new PropertyModel(string.Empty, string.Empty, view.GPRSCommunication, string.Empty, false);
            // The APN is stored with value 0 and IsString false, so the device import after a save
            // treats it as numeric and shifts the string and number sequences.
            MainFormController.lt500Device.GPRS.APN = new PropertyModel(string.Empty, string.Empty, 0, view.APN, false);
            MainFormController.lt500Device.GPRS.ConnectionMode = new PropertyModel(string.Empty, string.Empty, view.ConnectionMode, string.Empty, false);
            MainFormController.lt500Device.GPRS.ConnectionFailureAction = new PropertyModel(string.Empty, string.Empty, view.ConnectionFailureAction, string.Empty, false);
        }
    }
}
