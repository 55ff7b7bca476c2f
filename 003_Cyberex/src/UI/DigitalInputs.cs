/*
 * Hosts two digital input user controls in a borderless form, each named and docked into its own
 * panel, and implements the digital input view by forwarding enable status and alarm values to the
 * matching control. Both controls receive the same status and alarm lists. Leaving the tab control
 * raises SaveData, SetForeColor resets all four status and alarm fore colours to black, and
 * SetInformation pushes parameter details to the main form view.
 */
namespace Cyberex.UI {
    using System.Windows.Forms;
    using System.Collections.Generic;
    using System.Drawing;
    using System;
    using Cyberex.Controller;
    using Cyberex.UI.UserControls;
    using Cyberex.View;
    
    public partial class DigitalInputs : Form, IDigitalInputView{
        DigitalInputController controller;
        ucDigitalInputs objDigitalInput1;
        ucDigitalInputs objDigitalInput2;
        IMainFormView mainFormview;
		public event EventHandler<EventArgs>SaveData;
        public DigitalInputs(IMainFormView mainFormview) {
            InitializeComponent();
            controller = new DigitalInputController(this);
			objDigitalInput1 = new ucDigitalInputs(this);
			objDigitalInput2 = new ucDigitalInputs(this);
            // Initialize runs only after both user controls exist, because the view properties it
            // may set forward to them.
            controller.Initialize();
            objDigitalInput1.DigitalInputName = "Digital Input 1";
            objDigitalInput1.Dock = DockStyle.Fill;
            pnlDigitalInput1.Controls.Add(objDigitalInput1);
            objDigitalInput2.DigitalInputName = "Digital Input 2";
            objDigitalInput2.Dock = DockStyle.Fill;
            pnlDigitalInput2.Controls.Add(objDigitalInput2);
            this.mainFormview = mainFormview;
        }

        /// <summary>
        /// Both controls receive the same list object.
        /// </summary>
        public List<string> SetStatus
        {
        	set
            {
            	objDigitalInput1.SetStatus = value;
            	objDigitalInput2.SetStatus = value;
            }
        }
        
        public List<string> SetAlarm {
            set{
            	objDigitalInput1.SetAlarm = value;
                objDigitalInput2.SetAlarm = value;
               }
        }
        
        /// <summary>
        /// The input 1 and input 2 properties map one-to-one onto Status and Alarm of
        /// objDigitalInput1 and objDigitalInput2.
        /// </summary>
        public int DigitalInput1EnableStatus {     	
            get {return objDigitalInput1.Status; }
            set {objDigitalInput1.Status =  value;}            
        }                
        public int DigitalInput1EnableAlarm {
            get { return objDigitalInput1.Alarm; }
            set { objDigitalInput1.Alarm = value; }
        }
        
       	public int DigitalInput2EnableStatus {     	
            get {return objDigitalInput2.Status; }
            set {objDigitalInput2.Status =  value;}            
        }                
        public int DigitalInput2EnableAlarm {
            get { return objDigitalInput2.Alarm; }
            set { objDigitalInput2.Alarm = value; }
        }
        
        /// <summary>
        /// Fires each time focus leaves the tab control, so subscribers can store the edited
        /// values.
        /// </summary>
        void DigitalInputs_Leave(object sender, EventArgs e)
        {
			SaveData(this, EventArgs.Empty);
        }     
        
        /// <summary>
        /// Puts the status and alarm fore colours of both controls back to black.
        /// </summary>
        public void SetForeColor()
        {
	        objDigitalInput1.SetStatusForeColor = Color.Black;
	        objDigitalInput1.SetAlarmForeColor = Color.Black;
	        objDigitalInput2.SetStatusForeColor = Color.Black;
	        objDigitalInput2.SetAlarmForeColor = Color.Black;
        }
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
