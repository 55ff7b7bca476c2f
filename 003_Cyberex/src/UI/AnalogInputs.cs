/*
 * Hosts a single analog input user control inside a borderless form and implements the analog
 * input view by passing its status, alarm and threshold properties straight to that control. The
 * controller receives this form as its view, so its reads and writes land on the user control.
 * Leaving the tab control raises SaveData, and SetInformation pushes parameter details to the main
 * form view.
 */
namespace Cyberex.UI {
    using System.Windows.Forms;
    using System.Collections.Generic;
    using System;
    using Cyberex;
    using Cyberex.Controller;
    using Cyberex.UI.UserControls;
    using Cyberex.View;
    
    
    public partial class AnalogInputs : Form,IAnalogInputView {
        AnalogInputController controller;
        ucAnalogInputs objAnalogInput1;
        IMainFormView mainFormview;
        public event EventHandler<EventArgs> SaveData;
        public AnalogInputs(IMainFormView mainFormview) {
            InitializeComponent();
            // The control is created before the controller runs Initialize, because every view
            // property below forwards to it.
            objAnalogInput1 = new ucAnalogInputs(this);        
            controller = new AnalogInputController(this);
            controller.Initialize();
            this.mainFormview = mainFormview;
            objAnalogInput1.Dock = DockStyle.Fill;
            pnlAnalogInput1.Controls.Add(objAnalogInput1);           
        }
        
        /// <summary>
        /// Write-only: the list is handed to the user control as it is.
        /// </summary>
        public List<string> SetStatus 
        {
            set{
                objAnalogInput1.SetStatus = value;
               }
        }
        
        public List<string> SetAlarm
        {
            set{ 
                objAnalogInput1.SetAlarm = value;
            }    
        }
        
        public int AnalogInput1Status 
        {
            get { return objAnalogInput1.Status; }
            set { objAnalogInput1.Status = value; }            
        }
        
        public int AnalogInput1Alarm 
        {
            get { return objAnalogInput1.Alarm; }
            set { objAnalogInput1.Alarm = value; }
        }

        public int AnalogInput1AlarmThreshold {
            get { return objAnalogInput1.AlarmThreshold; }
            set { objAnalogInput1.AlarmThreshold = value; }
        }
        
        /// <summary>
        /// Fires each time focus leaves the tab control, so subscribers get a chance to store the
        /// edited values.
        /// </summary>
        void AnalogInputs_Leave(object sender, EventArgs e)
        {
            SaveData(this, EventArgs.Empty);
        }
        public int[] SetRangeAnalogInput1AlarmThreshold 
        {
            get { return objAnalogInput1.RangeAlarmThreshold; }
            set { objAnalogInput1.RangeAlarmThreshold = value; }
        }
        /// <summary>
        /// Copies the six strings onto the main form view, one property per argument, in the order
        /// given.
        /// </summary>
        public void SetInformation(string parametername,string defaultvalue,string minimumvalue,string maximumvalue,string incrementvalue,string description)
        {
            mainFormview.SetParameterName = parametername;
            mainFormview.SetDefaultValue = defaultvalue;
            mainFormview.SetMinimumValue = minimumvalue;
            mainFormview.SetMaximumValue = maximumvalue;
            mainFormview.SetIncrementValue = incrementvalue;
            mainFormview.SetDescription = description;
        }
    }
}
