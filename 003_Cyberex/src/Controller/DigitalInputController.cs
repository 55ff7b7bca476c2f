/*
 * Connects the digital-input form to the global LT500 model for two inputs, each with an alarm and
 * a status setting. The owner calls Initialize to fill the drop-downs from MasterData.Status and
 * copy the model's current values into the view. The view's SaveData event writes the view's
 * values back as new PropertyModel objects. SetForeColor and SetInformation only pass their calls
 * on to the view.
 */
using System;
using System.Linq;
using Cyberex.View;
using Cyberex.Model;
using Cyberex.Classes;

namespace Cyberex.Controller
{
    internal class DigitalInputController
    {
        private IDigitalInputView view;

        /// <summary>
        /// Digital Input controller
        /// </summary>
        /// <param name="view">Interface of the View(form)</param>
        public DigitalInputController(IDigitalInputView view)
        {
            this.view = view;

            // Only saving is driven by an event. Initialize is not called here, so the owner must
            // call it before the view shows model values.
            view.SaveData += new EventHandler<EventArgs>(SaveData);
        }

        #region Methods

        public void Initialize()
        {
            LoadMasterData();

            view.DigitalInput1EnableAlarm = MainFormController.lt500Device.DigitalInput1.Alarm.PropertyValue;
            view.DigitalInput1EnableStatus = MainFormController.lt500Device.DigitalInput1.Status.PropertyValue;
            view.DigitalInput2EnableAlarm = MainFormController.lt500Device.DigitalInput2.Alarm.PropertyValue;
            view.DigitalInput2EnableStatus = MainFormController.lt500Device.DigitalInput2.Status.PropertyValue;

        }

        /// <summary>
        /// Loads the master data of the Drop downs.
        /// </summary>
        public void LoadMasterData()
        {
            view.SetStatus = MasterData.Status.ToList();
            // The alarm list is filled from the same Status master data as the status list.
            view.SetAlarm = MasterData.Status.ToList();            
        }

        /// <summary>
        /// Save the data to the model.
        /// </summary>
        /// <param name="sender">Sender.</param>
        /// <param name="e">Arguments</param>
        public void SaveData(object sender, EventArgs e)
        {
            // Each setting is replaced by a new PropertyModel that holds the view's value, with
            // empty strings and false for the other arguments. Nothing else from the previous
            // instance is carried over.
            MainFormController.lt500Device.DigitalInput1.Alarm = new PropertyModel("", "",view.DigitalInput1EnableAlarm, "",false);
            MainFormController.lt500Device.DigitalInput1.Status = new PropertyModel("", "", view.DigitalInput1EnableStatus, "", false);
            MainFormController.lt500Device.DigitalInput2.Alarm = new PropertyModel("", "", view.DigitalInput2EnableAlarm,"",false);
            MainFormController.lt500Device.DigitalInput2.Status = new PropertyModel("", "", view.DigitalInput2EnableStatus,"",false);
        }

        public void SetForeColor()
        {
            this.view.SetForeColor();
        }

        public void SetInformation(string parametername, string defaultvalue, string minimumvalue, string maximumvalue, string incrementvalue, string description)
        {
            this.view.SetInformation(parametername, defaultvalue, minimumvalue, maximumvalue, incrementvalue, description);
        }
        #endregion
    }
}
