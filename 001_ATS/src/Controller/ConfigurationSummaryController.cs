using ATS.Classes;
using ATS.View;
using System;
using System.Collections.Generic;

namespace ATS.Controller
{
    /// <summary>
    /// This class is for loading all informations of the configuration to
    /// summary window and for generating parameter file in respective
    /// format
    /// </summary>
    public class ConfigurationSummaryController
    {
        IConfigurationSummaryView view;
        private List<int> integerParameterArray;
        private List<string> stringParameterArray;
        /// <summary>
        /// Conststructor
        /// </summary>
        /// <param name="view">Used to find the view object</param>
        public ConfigurationSummaryController(IConfigurationSummaryView view)
        {
            this.view = view;
            // All three view events are subscribed here, so the summary grid, file save and device
            // write are live once the controller exists.
            view.LoadConfigurationSummary += GetFinalConfiguration;
            view.SaveConfigurationToFile += SaveConfigurationToFile;
            view.WriteConfigurationToDevice += WriteConfigurationToDevice;
        }
        /// <summary>
        /// To Initialize events
        /// </summary>
        private void Initialize()
        {
            view.WriteConfigurationToDevice += WriteConfigurationToDevice;
        }
        /// <summary>
        /// This method has the display listings with data display options
        /// </summary>
        /// <param name="sender">Event raising object</param>
        /// <param name="e">EventArgs</param>
        public void GetFinalConfiguration(object sender, EventArgs e)
        {
            // Passing false for the second argument builds the table for display; both parameter
            // lists are refreshed through the out arguments.
            view.SetGridViewData(ReadWriteConfiguration.CreateDataTable(MainFormController.at1000Device, false,out integerParameterArray,out stringParameterArray));
        }
        /// <summary>
        /// Used to write Configuration To File
        /// </summary>
        /// <param name="sender">Event raising object</param>
        /// <param name="e">EventArgs</param>
        public void SaveConfigurationToFile(object sender, EventArgs e)
        {
            // The table built with true is written as XML to the path the view supplies.
            ReadWriteConfiguration.CreateDataTable(MainFormController.at1000Device, true,out integerParameterArray,out stringParameterArray).WriteXml(view.FileName);
            Validation.ShowSuccessMessage("Parameters saved successfully");
        }
        /// <summary>
        /// Used to Write Configuration To Device
        /// </summary>
        /// <param name="sender">Event raising object</param>
        /// <param name="e">EventArgs</param>
        public void WriteConfigurationToDevice(object sender, EventArgs e)
        {
            bool result = false;
            // Both lists are filled only by an earlier CreateDataTable call, so this method needs
            // the summary to have been loaded first.
            integerParameterArray.Clear();
            stringParameterArray.Clear();
            ReadWriteConfiguration.CreateDataTable(MainFormController.at1000Device, true, out integerParameterArray, out stringParameterArray);
            // Nothing is written unless there is at least one numeric parameter, and the string
            // parameters are sent only after the numeric write succeeds.
            if (integerParameterArray.Count > 0)
            {
                result = ReadWriteConfiguration.WriteNumericParametersToDevice(integerParameterArray,10);
                if (result && stringParameterArray.Count>0)
                {
                    result=ReadWriteConfiguration.WriteStringParametersToDevice(stringParameterArray,10);
                }
            }
            if (result)
            {
                Validation.ShowSuccessMessage("Parameters written successfully");
                // The shared progress bar is closed only on success.
                ReadWriteConfiguration.progressBar.Close();
            }
            else
            {
                // On failure the same success-style message box reports the failure.
                Validation.ShowSuccessMessage("Parameters failed to write");
            }
        }
    }
}
