/*
 * Declares what a summary screen must provide: events to load the summary, save it to a file or
 * write it to the device, a FileName string, and rows received as a DataTable through
 * SetGridViewData.
 */
using System;
using System.Data;

namespace ATS.View
{
    public interface IConfigurationSummaryView
    {
        #region Event

        event EventHandler<EventArgs> LoadConfigurationSummary;
        event EventHandler<EventArgs> SaveConfigurationToFile;
        event EventHandler<EventArgs> WriteConfigurationToDevice;


        #endregion


        #region Property

        string FileName { get; set; }
        
        #endregion


        #region Method  

        void SetGridViewData(DataTable configurationSummaryTable);

        #endregion
    }
}
