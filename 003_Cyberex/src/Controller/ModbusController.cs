namespace Cyberex.Controller
{
    using System;
    using System.Linq;
    using Cyberex.Classes;
    using Cyberex.Model;
    using Cyberex.View;

    /// <summary>
    /// This class is having all the ModbusController operations
    /// </summary>
    public class ModbusController
    {
        #region ClassMemberDeclaration

        /// <summary>
        /// Interface reference for IModbusView
        /// </summary>
        private IModbusView view;
        #endregion


        /// <summary>
        /// This is a constructor for ModbusController class
        /// </summary>
        /// <param name="view">instance of IModbusView</param>
        public ModbusController(IModbusView view)
        {
            this.view = view;

            // Initialize is not called here; the caller must call it to fill the view.
            this.view.SaveData += new EventHandler<EventArgs>(this.SaveData);
        }

        /// <summary>
        /// This method will assign the values from controller to the view
        /// </summary>
        public void Initialize()
        {
            this.LoadMasterData();

            // Ranges are pushed before values, so the view can accept the stored values within the
            // allowed bounds.
            view.SetRangeSlaveId = MainFormController.lt500Device.Modbus.RangeSlaveId.SetRange;
            view.SetRangeResponseTimeOut = MainFormController.lt500Device.Modbus.RangeResponseTimeout.SetRange;
            view.SetRangeMaxRepeatedAttempts = MainFormController.lt500Device.Modbus.RangeMaximumRepeatedAttempts.SetRange;

            view.ParameterComparision = MainFormController.lt500Device.Modbus.ParameterComparision.PropertyValue;
            view.GCUPollingRate = MainFormController.lt500Device.Modbus.GCUPollingRate.PropertyValue;
            view.MaxRepeatedAttempts = MainFormController.lt500Device.Modbus.MaximumRepeatedAttempts.PropertyValue;
            view.ModbusMapSource = MainFormController.lt500Device.Modbus.ModbusMapSource.PropertyValue;
            view.ModbusType = MainFormController.lt500Device.Modbus.ModbusType.PropertyValue;
            view.ResponseTimeOut = MainFormController.lt500Device.Modbus.ResponseTimeout.PropertyValue;
            view.SlaveId = MainFormController.lt500Device.Modbus.SlaveId.PropertyValue;
        }

        /// <summary>
        /// This method loads the master data into the view from the controller
        /// </summary>
        public void LoadMasterData()
        {
            view.SetModbusType = MasterData.ModbusType.ToList();
            view.SetGCUPollingRate = MasterData.PollingRate.ToList();
            view.SetModbusMapSource = MasterData.ModbusMapSource.ToList();
            view.SetParameterComparision = MasterData.Status.ToList();
        }

        /// <summary>
        /// This method will save the data given in the controller file
        /// </summary>
        /// <param name="sender">source object reference</param>
        /// <param name="e">event arguments</param>
        public void SaveData(object sender, EventArgs e)
        {
            // The saved models carry empty display names. This replaces the originals, so a later
            // file load cannot match them by "Level 2" name.
            MainFormController.lt500Device.Modbus.ParameterComparision = new PropertyModel(string.Empty, string.Empty, view.ParameterComparision, string.Empty, false);
            MainFormController.lt500Device.Modbus.GCUPollingRate = new PropertyModel(string.Empty, string.Empty, view.GCUPollingRate, string.Empty, false);
            MainFormController.lt500Device.Modbus.MaximumRepeatedAttempts = new PropertyModel(string.Empty, string.Empty, view.MaxRepeatedAttempts, string.Empty, false);
            MainFormController.lt500Device.Modbus.ModbusMapSource = new PropertyModel(string.Empty, string.Empty, view.ModbusMapSource, string.Empty, false);
            MainFormController.lt500Device.Modbus.ModbusType = new PropertyModel(string.Empty, string.Empty, view.ModbusType, string.Empty, false);
            MainFormController.lt500Device.Modbus.ResponseTimeout = new PropertyModel(string.Empty, string.Empty, view.ResponseTimeOut, string.Empty, false);
            MainFormController.lt500Device.Modbus.SlaveId = new PropertyModel(string.Empty, string.Empty, view.SlaveId, string.Empty, false);
        }
    }
}
