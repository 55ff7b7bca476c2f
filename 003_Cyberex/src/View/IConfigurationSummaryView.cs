/*
 * Declares three parameterless events, a FileName property and SetGridViewData, which passes a
 * DataTable to the view. Because the events carry plain EventArgs, a handler must read FileName
 * from the view itself.
 */
using System;
using System.Data;

namespace Cyberex.View
{
    public interface IConfigurationSummaryView
    {
        #region Events

        // Events
        event EventHandler<EventArgs> LoadConfigurationSummary;
        event EventHandler<EventArgs> SaveConfigurationToFile;
        event EventHandler<EventArgs> WriteConfigurationToDevice; 

        #endregion Events

        #region Properties

        // Properties
        string FileName { get; set; }

        #endregion Properties

        #region Methods

        // Methods
        void SetGridViewData(DataTable configurationSummaryTable);

        #endregion Methods
    }
}
