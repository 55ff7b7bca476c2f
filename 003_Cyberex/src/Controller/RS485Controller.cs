namespace Cyberex.Controller
{
    using System;
    using System.Linq;
    using Cyberex.Classes;
    using Cyberex.Model;
    using Cyberex.View;

    /// <summary>
    /// This class is having all the RS485Controller operations
    /// </summary>
    public class RS485Controller
    {
        #region ClassMemberDeclaration

        /// <summary>
        /// Interface reference for IRS485View
        /// </summary>
        private IRS485View view;
        #endregion

        /// <summary>
        /// This is a constructor for RS485Controller class
        /// </summary>
        /// <param name="view">instance of IRS485View</param>
        public RS485Controller(IRS485View view)
        {
            this.view = view;

            // Initialize runs before SaveData is subscribed, so filling the view cannot trigger a
            // save.
            this.Initialize();
            this.view.SaveData += new EventHandler<EventArgs>(this.SaveData);
        }

        /// <summary>
        /// This method will assign the values from controller to the view
        /// </summary>
        private void Initialize()
        {
            this.LoadMasterData();

            view.BaudRate = MainFormController.lt500Device.RS485.BaudRate.PropertyValue;
            view.NoOfSlaves = MainFormController.lt500Device.RS485.NoOfSlaves.PropertyValue;
            view.Parity = MainFormController.lt500Device.RS485.Parity.PropertyValue;
            view.StopBit = MainFormController.lt500Device.RS485.StopBit.PropertyValue;
        }

        /// <summary>
        /// This method loads the master data into the view from the controller
        /// </summary>
        public void LoadMasterData()
        {
            view.SetBaudRate = MasterData.BaudRate.ToList();
            view.SetParity = MasterData.Parity.ToList();
            view.SetStopBit = MasterData.StopBit.ToList();
            // Only one slave is offered, so the list is fixed rather than taken from master data.
            view.SetNoOfSlaves = new[] { "1" }.ToList();
        }

        /// <summary>
        /// This method will save the data given in the controller file
        /// </summary>
        /// <param name="sender">source object reference</param>
        /// <param name="e">event arguments</param>
        public void SaveData(object sender, EventArgs e)
        {
            // Each save replaces the model with an unnamed PropertyModel, which drops any display
            // name a file load depends on.
            MainFormController.lt500Device.RS485.NoOfSlaves = new PropertyModel(string.Empty, string.Empty, view.NoOfSlaves, string.Empty, false);
            MainFormController.lt500Device.RS485.BaudRate = new PropertyModel(string.Empty, string.Empty, view.BaudRate, string.Empty, false);
            MainFormController.lt500Device.RS485.Parity = new PropertyModel(string.Empty, string.Empty, view.Parity, string.Empty, false);
            MainFormController.lt500Device.RS485.StopBit = new PropertyModel(string.Empty, string.Empty, view.StopBit, string.Empty, false);
        }
    }
}
