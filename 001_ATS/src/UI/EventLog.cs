/*
 * Form that shows event log rows in a read-only grid and passes a user-chosen file path to its
 * controller for saving as PDF.
 */
using System;
using System.Data;
using System.Windows.Forms;
using ATS.Controller;
using ATS.View;

namespace ATS.UI
{
    public partial class EventLog : Form, IEventLogView
    {
        EventLogController controller;

        public EventLog()
        {
            InitializeComponent();

            // Created after InitializeComponent, so the grid already exists if the controller
            // calls SetEventLog.
            controller = new EventLogController(this);
        }

        #region IEventLogView Members

        public void SetEventLog(DataTable dtEventLog)
        {
            dgvEventLog.DataSource = dtEventLog;
        }

        #endregion

        private void btnSaveToPDF_Click(object sender, EventArgs e)
        {
            if (sfdSaveEventLog.ShowDialog() == System.Windows.Forms.DialogResult.OK)
            {
                // Runs only when the dialog returns OK; cancelling saves nothing.
                controller.SaveEventLog(sfdSaveEventLog.FileName);
            }
        }        
    }
}
