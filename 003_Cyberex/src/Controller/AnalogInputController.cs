using System;
using System.Linq;
using Cyberex.View;
using Cyberex.Classes;
using Cyberex.Model;
using Cyberex.Modbus;
using System.IO.Ports;
using System.Windows.Forms;
using Cyberex.UI;

namespace Cyberex.Controller
{
    class AnalogInputController//Analog Input Tab
    {
        IAnalogInputView view;
        public AnalogInputController(IAnalogInputView view)
        {
            this.view = view;
            view.SaveData += new EventHandler<EventArgs>(SaveData);
        }

        /// <summary>
        /// This method is used to initialize the data
        /// </summary>
        public void Initialize()
        {
            LoadMasterData();
            // The threshold range is set before the threshold value, so the view knows its limits
            // when the value arrives.
            view.SetRangeAnalogInput1AlarmThreshold = MainFormController.lt500Device.AnalogInput.RangeAlarmThreshold.SetRange;
            view.AnalogInput1Status = MainFormController.lt500Device.AnalogInput.Status.PropertyValue;
            view.AnalogInput1Alarm = MainFormController.lt500Device.AnalogInput.Alarm.PropertyValue;
            view.AnalogInput1AlarmThreshold = MainFormController.lt500Device.AnalogInput.AlarmThreshold.PropertyValue;
        }

        /// <summary>
        /// Loads the master data
        /// </summary>
        public void LoadMasterData()
        {
            // Loads the option lists first, so the status and alarm values set afterwards in
            // Initialize match an existing entry.
            view.SetStatus = MasterData.Status.ToList();
            // The alarm list is filled from the same Status master list as the status list.
            view.SetAlarm = MasterData.Status.ToList();
        }

        /// <summary>
        /// This method is used to save the data
        /// </summary>
        public void SaveData(object sender, EventArgs e)
        {
                // Status and alarm are saved as integers in the numeric slot of the PropertyModel,
                // with empty text.
                MainFormController.lt500Device.AnalogInput.Status = new PropertyModel("", "", view.AnalogInput1Status, "", false);
                MainFormController.lt500Device.AnalogInput.Alarm = new PropertyModel("", "", view.AnalogInput1Alarm, "", false);
                MainFormController.lt500Device.AnalogInput.AlarmThreshold = new PropertyModel("", "", view.AnalogInput1AlarmThreshold, "", false);
        }

        /// <summary>
        /// Change the property information
        /// </summary>
        /// <param name="parametername"></param>
        /// <param name="defaultvalue"></param>
        /// <param name="minimumvalue"></param>
        /// <param name="maximumvalue"></param>
        /// <param name="incrementvalue"></param>
        /// <param name="description"></param>
        public void SetInformation(string parametername, string defaultvalue, string minimumvalue, string maximumvalue, string incrementvalue, string description)
        {
            view.SetInformation(parametername, defaultvalue, minimumvalue, maximumvalue, incrementvalue, description);
        }
    }
}
