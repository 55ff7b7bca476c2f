/*
 * Copies three testing parameters between the shared lt500Device model and the view. Initialize
 * pushes the display values out, and SaveData, subscribed to the view's SaveData event in the
 * constructor, writes them back.
 */
using System;
using System.Windows.Forms;
using System.IO.Ports;
using Cyberex.View;
using Cyberex.Classes;
using Cyberex.Model;
using Cyberex.Helpers;
namespace Cyberex.Controller
{
    public class TestingConfigurationController
    {
        ITempFormView view;

        public TestingConfigurationController(ITempFormView view)
        {
            this.view = view;
            view.SaveData += new EventHandler<EventArgs>(SaveData);            
        }

        /// <summary>
        /// Initialize the Server Tab
        /// </summary>
        public void Initialize()
        {
            view.ServerIP = MainFormController.lt500Device.TestingParameters.ServerIP.PropertyDisplayValue;
            view.ServerPort = MainFormController.lt500Device.TestingParameters.ServerPort.PropertyDisplayValue;
            view.LTUniqueId = MainFormController.lt500Device.TestingParameters.LTUniqueId.PropertyDisplayValue;            
        }

        /// <summary>
        /// This method is used to save the Server Tab 
        /// </summary>
        public void SaveData(object sender,EventArgs e)
        {
            // Each save replaces the property with a new PropertyModel holding the view text and a
            // numeric value of 0.
            MainFormController.lt500Device.TestingParameters.ServerIP = new PropertyModel("", "", 0, view.ServerIP, false);
            MainFormController.lt500Device.TestingParameters.ServerPort = new PropertyModel("", "", 0, view.ServerPort, false);
            MainFormController.lt500Device.TestingParameters.LTUniqueId = new PropertyModel("", "", 0, view.LTUniqueId, false);            
        }       
    }
}
