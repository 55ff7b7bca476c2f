/*
 * Shows GSM modem settings in a borderless form and exposes them to a GSMController through
 * IGSMView properties that each read or write one control. The controller gets this form as its
 * view, and focus leaving the tab control raises SaveData so subscribers can read the values back.
 */
using System;
using System.Collections.Generic;
using System.Windows.Forms;
#pragma warning disable 1591

namespace Cyberex.UI
{
    using Controller;
    using View;
    public partial class GSM : Form, IGSMView
    {
        #region Variable

        GSMController controller;
        #endregion

        #region Init
        public GSM()
        {
            InitializeComponent();
            // Runs after InitializeComponent so every control the view properties touch exists
            // before the controller receives this form.
            controller = new GSMController(this);
          }
        #endregion

        #region Set

        public List<String> SetAccessLevel { set { cmbAccessLevel.DataSource = value; } }

        #endregion

        #region IGSM Members

        public bool EnableGSMCommunication { get { return chkEnableGSMCommunication.Checked; } set { chkEnableGSMCommunication.Checked = value; } }
        public string MobileNumber { get { return txtMobileNumber.Text; } set { txtMobileNumber.Text = value; } }
        /// <summary>
        /// Index into the list bound by SetAccessLevel, so that list must be set first; reads -1
        /// when nothing is selected.
        /// </summary>
        public int AccessLevel { get { return cmbAccessLevel.SelectedIndex; } set { cmbAccessLevel.SelectedIndex = value; } }
        public bool EnableSMSAlarm { get { return chkEnableSMSAlarm.Checked; } set { chkEnableSMSAlarm.Checked = value; } }
        public string MessageCentreNumber { get { return txtMessageCentreNumber.Text; } set { txtMessageCentreNumber.Text = value; } }
        /// <summary>
        /// Empty or non-numeric text makes Convert.ToInt32 throw FormatException on read, as in
        /// both location properties.
        /// </summary>
        public int SimPin { get { return Convert.ToInt32(txtSIMPIN.Text); } set { txtSIMPIN.Text = value.ToString(); } }
        public string IMEINumber { get { return txtIMEINumber.Text; } set { txtIMEINumber.Text = value; } }
        public String ServiceProvider { get { return txtServiceProvider.Text; } set { txtServiceProvider.Text= value; } }
        public int ModemLocationLatitude { get { return Convert.ToInt32(txtModemLocationLatitude.Text); } set { txtModemLocationLatitude.Text = value.ToString(); } }
        public int ModemLocationLongitude { get { return Convert.ToInt32(txtModemLocationLongitude.Text); } set { txtModemLocationLongitude.Text = value.ToString(); } }

        #endregion

        public event EventHandler<EventArgs> SaveData;

        private void GSM_Leave(object sender, EventArgs e)
        {
            SaveData(this, EventArgs.Empty); 
        }
    }

}
#pragma warning restore 1591
