/*
 * Binds the load monitoring settings of the shared static device model
 * MainFormController.at1000Device to the view in both directions. Construction first fills the
 * view's option lists, then the allowed ranges, then the current values, and only after that
 * subscribes SaveData to the view's save event. SaveData copies each view value back into the
 * device as a new PropertyModel, replacing the existing objects rather than editing them. Because
 * the device is static, other code reading at1000Device sees these values as soon as a save runs.
 */
using System;
using System.Linq;
using ATS.Classes;
using ATS.Model;
using System.Windows.Forms;
using ATS.View;

namespace ATS.Controller {
    public class LoadMonitoringController {
        #region Data Members
        /// <summary>
        /// Set once in the constructor and used for both reading and writing values.
        /// </summary>
        private ILoadMonitoringView view;
        #endregion

        #region Constructor
        /// <summary>
        /// Constructor
        /// </summary>
        /// <param name="view"></param>
        public LoadMonitoringController(ILoadMonitoringView view) {
            this.view = view;
            // Runs before the SaveData subscription, so the view already shows the device values
            // when saving becomes possible.
            Initialize();
            // Each save raised by the view replaces twelve LoadMonitoring properties.
            view.SaveData += new EventHandler<EventArgs>(SaveData);
        }
        #endregion

        #region Methods
        /// <summary>
        /// Initialize values
        /// </summary>
        private void Initialize() {
            // Option lists are filled before any values are assigned, so the selected CT location
            // and trip actions are set on controls whose lists are already populated.
            LoadMasterData();
            // Eight numeric settings get a range from their model's SetRange. CT location and the
            // three trip actions take option lists instead, which together cover the twelve values
            // below.
            view.SetRangeS2SupplyRating = MainFormController.at1000Device.LoadMonitoring.RangeS2SupplyRating.SetRange;
            view.SetRangeLoadCTRatio = MainFormController.at1000Device.LoadMonitoring.RangeLoadCTRatio.SetRange;
            view.SetRangeOverCurrentThreshold = MainFormController.at1000Device.LoadMonitoring.RangeOverCurrentThreshold.SetRange;
            view.SetRangeOverCurrentDelay = MainFormController.at1000Device.LoadMonitoring.RangeOverCurrentDelay.SetRange;
            view.SetRangeOverLoadThreshold = MainFormController.at1000Device.LoadMonitoring.RangeOverLoadThreshold.SetRange;
            view.SetRangeOverLoadDelay = MainFormController.at1000Device.LoadMonitoring.RangeOverLoadDelay.SetRange;
            view.SetRangeUnbalancedLoadThreshold = MainFormController.at1000Device.LoadMonitoring.RangeUnbalancedLoadThreshold.SetRange;
            view.SetRangeUnbalancedLoadDelay = MainFormController.at1000Device.LoadMonitoring.RangeUnbalancedLoadDelay.SetRange;
            
            // Each control shows the PropertyValue of its model.
            view.S2SupplyRating = MainFormController.at1000Device.LoadMonitoring.S2SupplyRating.PropertyValue;
            view.CTLocation = MainFormController.at1000Device.LoadMonitoring.CTLocation.PropertyValue;
            view.LoadCTRatio = MainFormController.at1000Device.LoadMonitoring.LoadCTRatio.PropertyValue;
            // The trip action is shown as a selection from MasterData.Switch.
            view.OverCurrentAction = MainFormController.at1000Device.LoadMonitoring.OverCurrentTrip.PropertyValue;
            view.OverCurrentDelay = MainFormController.at1000Device.LoadMonitoring.OverCurrentDelay.PropertyValue;
            view.OverCurrentThreshold = MainFormController.at1000Device.LoadMonitoring.OverCurrentThreshold.PropertyValue;
            // The view's Action properties map to model properties named Trip.
            view.OverLoadAction = MainFormController.at1000Device.LoadMonitoring.OverLoadTrip.PropertyValue;
            view.OverLoadDelay = MainFormController.at1000Device.LoadMonitoring.OverLoadDelay.PropertyValue;
            view.OverLoadThreshold = MainFormController.at1000Device.LoadMonitoring.OverLoadThreshold.PropertyValue;
            view.UnbalancedLoadAction = MainFormController.at1000Device.LoadMonitoring.UnbalancedLoadTrip.PropertyValue;
            view.UnbalancedLoadDelay = MainFormController.at1000Device.LoadMonitoring.UnbalancedLoadDelay.PropertyValue;
            view.UnbalancedLoadThreshold = MainFormController.at1000Device.LoadMonitoring.UnbalancedLoadThreshold.PropertyValue;
        }

        /// <summary>
        /// Load master data
        /// </summary>
        private void LoadMasterData() {
            //Get Switch data
            view.SetOverCurrentAction = MasterData.Switch.ToList<string>();
            // ToList creates a separate list for each control, so the three action controls do not
            // share one list instance.
            view.SetOverLoadAction = MasterData.Switch.ToList<string>();
            view.SetUnbalancedLoadAction = MasterData.Switch.ToList<string>();
            view.SetCTLocation = MasterData.CTLocation.ToList<string>();
        }
        /// <summary>
        /// Save Protection Load data
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        public void SaveData(object sender, EventArgs e) {
           // Every argument except the view value is a constant. Anything the earlier model held
           // in those positions is not carried over.
           MainFormController.at1000Device.LoadMonitoring.S2SupplyRating = new PropertyModel("", "", "", "", view.S2SupplyRating, "", false, 1);
           MainFormController.at1000Device.LoadMonitoring.CTLocation = new PropertyModel("", "", "", "", view.CTLocation, "", false, 1);
           MainFormController.at1000Device.LoadMonitoring.LoadCTRatio = new PropertyModel("", "", "", "", view.LoadCTRatio, "", false, 1);
           // The trip entries differ from the other entries only in their second argument, which
           // is a single space instead of an empty string.
           MainFormController.at1000Device.LoadMonitoring.OverCurrentTrip = new PropertyModel("", " ", "", "", view.OverCurrentAction, "", false, 1);
           MainFormController.at1000Device.LoadMonitoring.OverCurrentDelay = new PropertyModel("", "", "", "", view.OverCurrentDelay, "", false, 1);
           MainFormController.at1000Device.LoadMonitoring.OverCurrentThreshold = new PropertyModel("", "", "", "", view.OverCurrentThreshold, "", false, 1);
           MainFormController.at1000Device.LoadMonitoring.OverLoadTrip = new PropertyModel("", " ", "", "", view.OverLoadAction, "", false, 1);
           MainFormController.at1000Device.LoadMonitoring.OverLoadDelay = new PropertyModel("", "", "", "", view.OverLoadDelay, "", false, 1);
           MainFormController.at1000Device.LoadMonitoring.OverLoadThreshold = new PropertyModel("", "", "", "", view.OverLoadThreshold, "", false, 1);
           MainFormController.at1000Device.LoadMonitoring.UnbalancedLoadTrip = new PropertyModel("", " ", "", "", view.UnbalancedLoadAction, "", false, 1);
           MainFormController.at1000Device.LoadMonitoring.UnbalancedLoadDelay = new PropertyModel("", "", "", "", view.UnbalancedLoadDelay, "", false, 1);
           MainFormController.at1000Device.LoadMonitoring.UnbalancedLoadThreshold = new PropertyModel("", "", "", "", view.UnbalancedLoadThreshold, "", false, 1);
        }
        #endregion
    }
}
