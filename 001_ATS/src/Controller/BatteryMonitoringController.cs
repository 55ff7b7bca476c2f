using ATS.View;
using System;
using System.Linq;

namespace ATS.Controller
{
    /// <summary>
    /// Binds the battery over- and under-voltage fields of the view to the shared device model held
    /// by MainFormController.
    /// </summary>
    public class BatteryMonitoringController
    {
        IBatteryMonitoringView view;

        /// <summary>
        /// This constructor is used for transferring data from the model
        /// to the view
        /// </summary>
        /// <param name="view">Battery monitoring view</param>
        public BatteryMonitoringController(IBatteryMonitoringView view)
        {
            this.view = view;
            // Initialize must run before SaveData is subscribed, so the view is filled from the
            // model before any save can write back.
            Initialize();
            view.SaveData += SaveData;
        }

        /// <summary>
        /// This method is used for handling the initial checkup
        /// of the battery monitoring view
        /// </summary>
        private void Initialize()
        {
            // The action lists have to be loaded before the action values are assigned, or the
            // selected action would have no matching entry.
            LoadMasterData();

            // Ranges are set before the values, so the view already knows each limit when the
            // current value arrives.
            view.SetRangeLowVoltageThreshold = MainFormController.at1000Device.BatteryMonitoring.RangeLowVoltageThreshold.SetRange;
            view.SetRangeLowVoltageDelay = MainFormController.at1000Device.BatteryMonitoring.RangeLowVoltageDelay.SetRange;
            view.SetRangeHighVoltageThreshold = MainFormController.at1000Device.BatteryMonitoring.RangeHighVoltageThreshold.SetRange;
            view.SetRangeHighVoltageDelay = MainFormController.at1000Device.BatteryMonitoring.RangeHighVoltageDelay.SetRange;

            view.HighVoltageAction =  MainFormController.at1000Device.BatteryMonitoring.HighVoltageAction.PropertyValue;
            view.HighVoltageDelay =   MainFormController.at1000Device.BatteryMonitoring.HighVoltageDelay.PropertyValue;
            // The model stores the threshold as a scaled integer, so it is divided by
            // PropertyScale for display; a stored 245 with scale 10 shows as 24.5.
            view.HighVoltageThreshold = Convert.ToDecimal(MainFormController.at1000Device.BatteryMonitoring.HighVoltageThreshold.PropertyValue) /
                                        (MainFormController.at1000Device.BatteryMonitoring.HighVoltageThreshold.PropertyScale);
            view.LowVoltageAction =   MainFormController.at1000Device.BatteryMonitoring.LowVoltageAction.PropertyValue;
            view.LowVoltageDelay =   MainFormController.at1000Device.BatteryMonitoring.LowVoltageDelay.PropertyValue;
            view.LowVoltageThreshold =  Convert.ToDecimal(MainFormController.at1000Device.BatteryMonitoring.LowVoltageThreshold.PropertyValue)/
                                        (MainFormController.at1000Device.BatteryMonitoring.LowVoltageThreshold.PropertyScale);

        }
        /// <summary>
        /// This method is used to load master data to all the borad control
        /// instances
        /// </summary>
        private void LoadMasterData()
        {
            // Each list gets its own copy from ToList, so the two action selectors do not share
            // one list instance.
            view.SetLowVoltageAction    = ATS.Classes.MasterData.Actions.ToList();
            view.SetHighVoltageAction   = ATS.Classes.MasterData.Actions.ToList();
        }

        /// <summary>
        /// This event will write the data in view to the model
        /// </summary>
        /// <param name="sender">object reference of SaveData event </param>
        /// <param name="e">eventargs</param>
        public void SaveData(object sender, EventArgs e)
        {
            // Each save replaces the model property with a new PropertyModel object instead of
            // updating the existing one.
            MainFormController.at1000Device.BatteryMonitoring.HighVoltageAction = new Model.PropertyModel("", "", "", "", view.HighVoltageAction, "", false,1);
            MainFormController.at1000Device.BatteryMonitoring.HighVoltageDelay =  new Model.PropertyModel("", "", "", "", view.HighVoltageDelay, "", false,1);
            // The scale is read from the property before it is replaced, so the old scale converts
            // the value; 24.5 times 10 stores 245. Convert.ToInt32 rounds a half to the even
            // value, and the new property keeps that same scale.
            MainFormController.at1000Device.BatteryMonitoring.HighVoltageThreshold = new Model.PropertyModel("", "", "", "", Convert.ToInt32(view.HighVoltageThreshold * (MainFormController.at1000Device.BatteryMonitoring.HighVoltageThreshold.PropertyScale)), "",false,MainFormController.at1000Device.BatteryMonitoring.HighVoltageThreshold.PropertyScale);
            MainFormController.at1000Device.BatteryMonitoring.LowVoltageAction = new Model.PropertyModel("", "", "", "", view.LowVoltageAction, "", false,1);
            MainFormController.at1000Device.BatteryMonitoring.LowVoltageDelay = new Model.PropertyModel("", "", "", "", view.LowVoltageDelay, "", false,1);
            MainFormController.at1000Device.BatteryMonitoring.LowVoltageThreshold = new Model.PropertyModel("", "", "", "", Convert.ToInt32(view.LowVoltageThreshold * (MainFormController.at1000Device.BatteryMonitoring.LowVoltageThreshold.PropertyScale)), "",false,MainFormController.at1000Device.BatteryMonitoring.LowVoltageThreshold.PropertyScale);
        }

    }
}
