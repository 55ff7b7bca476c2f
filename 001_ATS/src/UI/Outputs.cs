/*
 * Shows ten ucOutput panels, labelled Output A to Output J, and maps each panel's source and
 * activation to the controller and to IOutputsView. The constructor builds the controls and
 * gathers every panel's source ComboBox in A-to-J order. It then creates the OutputsController
 * with this form as its view, subscribes one shared handler to every panel's SetOutputSourceList
 * event, and initializes the controller last. The first such event while loadOutputSourceAgain is
 * true makes the controller fill all ten panels at once and clear the flag. Leaving the form or
 * its tab control raises SaveData.
 */
using ATS.Controller;
using ATS.UI.UserControls;
using ATS.View;
using System;
using System.Collections.Generic;
using System.Windows.Forms;

namespace ATS.UI
{
    public partial class Outputs : Form, IOutputsView
    {
        /// <summary>
        /// Raised from Outputs_Leave each time focus leaves the form or its tab control.
        /// </summary>
        public event EventHandler<EventArgs> SaveData;
        private OutputsController controller;
        /// <summary>
        /// Holds the ten source ComboBoxes in the order ucOutput1 to ucOutput10, and the controller
        /// receives the whole list at once.
        /// </summary>
        private List<ComboBox> outputSourceControlList = new List<ComboBox>();
        /// <summary>
        /// Starts true so the first list request loads the lists; the controller sets it false once
        /// all ten panels are filled.
        /// </summary>
        private bool loadOutputSourceAgain = true; 

        public Outputs()
        {
            // Must run first, because the ucOutput fields are created here and are null before
            // this call.
            InitializeComponent();

            ucOutput1.OutputName = "Output A";
            ucOutput2.OutputName = "Output B";
            ucOutput3.OutputName = "Output C";
            ucOutput4.OutputName = "Output D";
            ucOutput5.OutputName = "Output E";
            ucOutput6.OutputName = "Output F";
            ucOutput7.OutputName = "Output G";
            ucOutput8.OutputName = "Output H";
            ucOutput9.OutputName = "Output I";
            ucOutput10.OutputName = "Output J";

            // The order here follows the Output A to J naming above.
            outputSourceControlList.Add(ucOutput1.GetOutputSourceField());
            outputSourceControlList.Add(ucOutput2.GetOutputSourceField());
            outputSourceControlList.Add(ucOutput3.GetOutputSourceField());
            outputSourceControlList.Add(ucOutput4.GetOutputSourceField());
            outputSourceControlList.Add(ucOutput5.GetOutputSourceField());
            outputSourceControlList.Add(ucOutput6.GetOutputSourceField());
            outputSourceControlList.Add(ucOutput7.GetOutputSourceField());
            outputSourceControlList.Add(ucOutput8.GetOutputSourceField());
            outputSourceControlList.Add(ucOutput9.GetOutputSourceField());
            outputSourceControlList.Add(ucOutput10.GetOutputSourceField());

            // Created before the event subscriptions below, so a SetOutputSourceList event handled
            // by this form finds a controller in place.
            controller = new OutputsController(this);
            ucOutput1.SetOutputSourceList += SetOutputSourceList;
            ucOutput2.SetOutputSourceList += SetOutputSourceList;
            ucOutput3.SetOutputSourceList += SetOutputSourceList;
            ucOutput4.SetOutputSourceList += SetOutputSourceList;
            ucOutput5.SetOutputSourceList += SetOutputSourceList;
            ucOutput6.SetOutputSourceList += SetOutputSourceList;
            ucOutput7.SetOutputSourceList += SetOutputSourceList;
            ucOutput8.SetOutputSourceList += SetOutputSourceList;
            ucOutput9.SetOutputSourceList += SetOutputSourceList;
            ucOutput10.SetOutputSourceList += SetOutputSourceList;

            // Runs last, after the view is fully wired, and starts the controller's ModbusOutputs.
            this.controller.Initialize();
        }

        /// <summary>
        /// Write-only setters that forward a choice list to one panel; the controller passes the
        /// same Items list to every Source setter and the same ItemsActivation list to every
        /// Activation setter.
        /// </summary>
        public List<string> SetOutputASource { set { ucOutput1.SetOutputSource = value; } }
        public List<string> SetOutputAActivation { set { ucOutput1.SetActivation = value; } }
        public List<string> SetOutputBSource { set { ucOutput2.SetOutputSource = value; } }
        public List<string> SetOutputBActivation { set { ucOutput2.SetActivation = value; } }
        public List<string> SetOutputCSource { set { ucOutput3.SetOutputSource = value; } }
        public List<string> SetOutputCActivation { set { ucOutput3.SetActivation = value; } }
        public List<string> SetOutputDSource { set { ucOutput4.SetOutputSource = value; } }
        public List<string> SetOutputDActivation { set { ucOutput4.SetActivation = value; } }
        public List<string> SetOutputESource { set { ucOutput5.SetOutputSource = value; } }
        public List<string> SetOutputEActivation { set { ucOutput5.SetActivation = value; } }
        public List<string> SetOutputFSource { set { ucOutput6.SetOutputSource = value; } }
        public List<string> SetOutputFActivation { set { ucOutput6.SetActivation = value; } }
        public List<string> SetOutputGSource { set { ucOutput7.SetOutputSource = value; } }
        public List<string> SetOutputGActivation { set { ucOutput7.SetActivation = value; } }
        public List<string> SetOutputHSource { set { ucOutput8.SetOutputSource = value; } }
        public List<string> SetOutputHActivation { set { ucOutput8.SetActivation = value; } }
        public List<string> SetOutputISource { set { ucOutput9.SetOutputSource = value; } }
        public List<string> SetOutputIActivation { set { ucOutput9.SetActivation = value; } }
        public List<string> SetOutputJSource { set { ucOutput10.SetOutputSource = value; } }
        public List<string> SetOutputJActivation { set { ucOutput10.SetActivation = value; } }

        /// <summary>
        /// Read and write the chosen source and activation value of each panel; the designer starts
        /// every panel at -1 for both.
        /// </summary>
        public int OutputASource { get { return ucOutput1.Source; } set { ucOutput1.Source = value; } }
        public int OutputAActivation { get { return ucOutput1.Activation; } set { ucOutput1.Activation = value; } }
        public int OutputBSource { get { return ucOutput2.Source; } set { ucOutput2.Source = value; } }
        public int OutputBActivation { get { return ucOutput2.Activation; } set { ucOutput2.Activation = value; } }
        public int OutputCSource { get { return ucOutput3.Source; } set { ucOutput3.Source = value; } }
        public int OutputCActivation { get { return ucOutput3.Activation; } set { ucOutput3.Activation = value; } }
        public int OutputDSource { get { return ucOutput4.Source; } set { ucOutput4.Source = value; } }
        public int OutputDActivation { get { return ucOutput4.Activation; } set { ucOutput4.Activation = value; } }
        public int OutputESource { get { return ucOutput5.Source; } set { ucOutput5.Source = value; } }
        public int OutputEActivation { get { return ucOutput5.Activation; } set { ucOutput5.Activation = value; } }
        public int OutputFSource { get { return ucOutput6.Source; } set { ucOutput6.Source = value; } }
        public int OutputFActivation { get { return ucOutput6.Activation; } set { ucOutput6.Activation = value; } }
        public int OutputGSource { get { return ucOutput7.Source; } set { ucOutput7.Source = value; } }
        public int OutputGActivation { get { return ucOutput7.Activation; } set { ucOutput7.Activation = value; } }
        public int OutputHSource { get { return ucOutput8.Source; } set { ucOutput8.Source = value; } }
        public int OutputHActivation { get { return ucOutput8.Activation; } set { ucOutput8.Activation = value; } }
        public int OutputISource { get { return ucOutput9.Source; } set { ucOutput9.Source = value; } }
        public int OutputIActivation { get { return ucOutput9.Activation; } set { ucOutput9.Activation = value; } }
        public int OutputJSource { get { return ucOutput10.Source; } set { ucOutput10.Source = value; } }
        public int OutputJActivation { get { return ucOutput10.Activation; } set { ucOutput10.Activation = value; } }

        /// <summary>
        /// Wired in InitializeComponent to both the form's Leave event and tcOutputs' Leave event.
        /// </summary>
        private void Outputs_Leave(object sender, EventArgs e)
        {
            this.SaveData.Invoke(this, EventArgs.Empty);
        }

        /// <summary>
        /// Read by SetOutputSourceList; the controller writes false through this setter after it
        /// loads the lists.
        /// </summary>
        public bool LoadOutputSourceAgain
        {
            get
            {
                return loadOutputSourceAgain;
            }
            set
            {
                loadOutputSourceAgain = value;
            }
        }

        /// <summary>
        /// Shared handler for all ten panels. The sender is not used, so whichever panel asks, the
        /// lists of every panel are reloaded together.
        /// </summary>
        public void SetOutputSourceList(object sender, EventArgs e)
        {
            // Example: Output C raises the event first while the flag is true, so all ten lists
            // load and the flag drops to false. A later request from Output A then does nothing.
            if (loadOutputSourceAgain)
            {
                controller.SetOutputSource(outputSourceControlList);
            }
        }
    }
}
