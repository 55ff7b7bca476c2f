/*
 * Shows the GPRS server settings as one text box and three drop-down lists, exposed as view
 * properties. The constructor builds the controls, hands this view to a GPRSController and caps
 * the APN length. Clicking a row label writes that parameter's help text to the main form view and
 * highlights only that label. Leaving the tab page raises SaveData with the current values still
 * in the controls.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using Cyberex.Controller;
using Cyberex.View;

namespace Cyberex.UI
{
    /// <summary>
    /// Server communication settings form.
    /// </summary>
    public partial class ServerCommunication : Form, IServerCommunicationView
    {
        /// <summary>
        /// Main window view that receives a parameter's name, default, limits and description when
        /// its row label is clicked.
        /// </summary>
        IMainFormView mainFormview;
        GPRSController controller;

        /// <summary>
        /// Initializes a new instance of the <see cref="ServerCommunication"/> class.
        /// </summary>
        public ServerCommunication(IMainFormView mainFormview)
        {
            // Must run first, because every property below reads or writes a control that this
            // call creates.
            InitializeComponent();
            this.mainFormview = mainFormview;
            // The controller gets this view before Initialize runs, so anything it pushes in lands
            // on controls that already exist.
            controller = new GPRSController(this);
            controller.Initialize();
            SetValidation();
        }

        public event EventHandler<EventArgs> SaveData;

        /// <summary>
        /// widgets validation set
        /// </summary>
        public void SetValidation()
        {
            // MaxLength limits only what the user types; text written through the APN setter is
            // not cut to 25 characters.
            txtAPN.MaxLength = 25;
        }

        public List<string> SetGPRSCommunication
        {
            // Binding a list replaces the drop-down's items, so these setters must run before the
            // matching index property is set.
            set { cmbGPRSCommunication.DataSource = value; }
        }
        public List<string> SetConnectionMode
        {
            set { cmbConnectionMode.DataSource = value; }
        }
        public List<string> SetConnectionFailureAction
        {
            set { cmbConnectionFailureAction.DataSource = value; }
        }
        public int GPRSCommunication
        {
            // Returns -1 when nothing is selected; otherwise the position in the bound list, not
            // the item text.
            get { return cmbGPRSCommunication.SelectedIndex; }
            // An index below -1 or past the last item throws ArgumentOutOfRangeException.
            set { cmbGPRSCommunication.SelectedIndex = value; }
        }
        public string APN
        {
            get { return txtAPN.Text; }
            // Trailing whitespace is dropped, so "internet  " shows as "internet"; a null value
            // throws.
            set { txtAPN.Text = value.TrimEnd(); }
        }
        public int ConnectionMode
        {
            get { return cmbConnectionMode.SelectedIndex; }
            set { cmbConnectionMode.SelectedIndex = value; }
        }
        public int ConnectionFailureAction
        {
            get { return cmbConnectionFailureAction.SelectedIndex; }
            set { cmbConnectionFailureAction.SelectedIndex = value; }
        }

        /// <summary>
        /// Saves the data when the tab page is left.
        /// </summary>
        private void tpServerCommunication_Leave(object sender, EventArgs e)
        {
            // Raised directly, so a handler must be subscribed before the page can lose focus.
            SaveData(this, System.EventArgs.Empty);
        }

        private void txtAPN_Leave(object sender, EventArgs e)
        {
            if (txtAPN.Text == string.Empty)
            {
                // An emptied box falls back to "APN", the default shown in the APN help text;
                // whitespace-only text is kept.
                txtAPN.Text = "APN";
            }
        }

        private void lblEnableGPRSCommunication_Click(object sender, EventArgs e)
        {
            mainFormview.SetParameterName = "GPRS Communication";
            mainFormview.SetDefaultValue = "Disable";
            mainFormview.SetMinimumValue = "NA";
            mainFormview.SetMaximumValue = "NA";
            mainFormview.SetIncrementValue = "NA";
            mainFormview.SetDescription = "Enable GPRS comminication functionality of LT.";

            // Resetting all labels before colouring the clicked one keeps exactly one label blue;
            // swapping the two lines would leave it black.
            SetDefaultColor();
            lblGPRSCommunication.ForeColor = Color.Blue;
        }
        private void lblAPN_Click(object sender, EventArgs e)
        {
            mainFormview.SetParameterName = "APN";
            mainFormview.SetDefaultValue = "APN";
            mainFormview.SetMinimumValue = "NA";
            mainFormview.SetMaximumValue = "NA";
            mainFormview.SetIncrementValue = "NA";
            mainFormview.SetDescription = "APN use GPRS services for inserted SIM card.";

            SetDefaultColor();
            lblAPN.ForeColor = Color.Blue;
        }
        private void lblConnectionMode_Click(object sender, EventArgs e)
        {
            mainFormview.SetParameterName = "Connection Mode";
            mainFormview.SetDefaultValue = "Client";
            mainFormview.SetMinimumValue = "NA";
            mainFormview.SetMaximumValue = "NA";
            mainFormview.SetIncrementValue = "NA";
            mainFormview.SetDescription = "Use LT device as client / server.";

            SetDefaultColor();
            lblConnectionMode.ForeColor = Color.Blue;
        }
        private void lblConnectionFailureAction_Click(object sender, EventArgs e)
        {
            mainFormview.SetParameterName = "Connection Failure Action";
            mainFormview.SetDefaultValue = "Do nothing";
            mainFormview.SetMinimumValue = "NA";
            mainFormview.SetMaximumValue = "NA";
            mainFormview.SetIncrementValue = "NA";
            mainFormview.SetDescription = "Take an action after connection is failed.";

            SetDefaultColor();
            lblConnectionFailureAction.ForeColor = Color.Blue;
        }

        public void SetDefaultColor()
        {
            lblGPRSCommunication.ForeColor = Color.Black;
            lblAPN.ForeColor = Color.Black;
            lblConnectionMode.ForeColor = Color.Black;
            lblConnectionFailureAction.ForeColor = Color.Black;
        }
    }
}
