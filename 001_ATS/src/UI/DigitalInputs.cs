using ATS.UI.UserControls;
using ATS.View;
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;

namespace ATS.UI
{
    /// <summary>
    /// Class containing the Digital Inputs.
    /// </summary>
    public partial class DigitalInputs : Form, IDigitalInputsView
    {
        #region Variables
        /// <summary>
        /// Declare private digitalInputs controller;
        /// </summary>
        private Controller.DigitalInputsController controller;

        /// <summary>
        /// Declare a Event handler for Save data event.
        /// </summary>
        public event EventHandler<EventArgs> SaveData;

        /// <summary>
        /// It holds the reference of sources of digital inputs.
        /// </summary>
        private List<ComboBox> inputSourceControlList = new List<ComboBox>();

        /// <summary>
        /// It holds the load source check variable.
        /// </summary>
        private bool loadSourceAgain = true;
        #endregion

        #region Class Constructor
        /// <summary>
        /// Initializes a new instance of the <see cref="DigitalInputs"/> class.
        /// </summary>
        public DigitalInputs()
        {
            // InitializeComponent must run first. It creates the eight controls and gives each the
            // generic header "Digital Input", which the lines below overwrite. There is no input
            // F; the controls are A to E and G to I.
            InitializeComponent();
            ucDigitalInputA.InputHeaderName = "Digital Input A";
            ucDigitalInputB.InputHeaderName = "Digital Input B";
            ucDigitalInputC.InputHeaderName = "Digital Input C";
            ucDigitalInputD.InputHeaderName = "Digital Input D";
            ucDigitalInputE.InputHeaderName = "Digital Input E";
            ucDigitalInputG.InputHeaderName = "Digital Input G";
            ucDigitalInputH.InputHeaderName = "Digital Input H";
            ucDigitalInputI.InputHeaderName = "Digital Input I";
            // The controller receives this list in the order A, B, C, D, E, G, H, I, so index 5 is
            // G. Keep this order in step with the header and handler lines.
            inputSourceControlList.Add(ucDigitalInputA.GetSourceField());
            inputSourceControlList.Add(ucDigitalInputB.GetSourceField());
            inputSourceControlList.Add(ucDigitalInputC.GetSourceField());
            inputSourceControlList.Add(ucDigitalInputD.GetSourceField());
            inputSourceControlList.Add(ucDigitalInputE.GetSourceField());
            inputSourceControlList.Add(ucDigitalInputG.GetSourceField());
            inputSourceControlList.Add(ucDigitalInputH.GetSourceField());
            inputSourceControlList.Add(ucDigitalInputI.GetSourceField());

            // The controller must exist before the handlers below are attached, because
            // SetInputSourceList calls into it.
            controller = new Controller.DigitalInputsController(this);
            ucDigitalInputA.SetInputSourceList += SetInputSourceList;
            ucDigitalInputB.SetInputSourceList += SetInputSourceList;
            ucDigitalInputC.SetInputSourceList += SetInputSourceList;
            ucDigitalInputD.SetInputSourceList += SetInputSourceList;
            ucDigitalInputE.SetInputSourceList += SetInputSourceList;
            ucDigitalInputG.SetInputSourceList += SetInputSourceList;
            ucDigitalInputH.SetInputSourceList += SetInputSourceList;
            ucDigitalInputI.SetInputSourceList += SetInputSourceList;
            // Initialize runs last, after every handler is attached. Any SetInputSourceList raised
            // while it fills the controls therefore already reaches the controller, unless
            // LoadSourceAgain is false by then.
            controller.Initialize();
        }
        #endregion

        #region Properties
        /// <summary>
        /// It sets the digital input A sources.
        /// </summary>
        public List<string> SetDigitalInputASource
        {
            // This and the polarity, action and activation list properties below are write-only.
            // They hand each control the choices for one field, and the chosen entry is read back
            // as an int through the matching DigitalInput properties further down.
            set { ucDigitalInputA.SetInputSource = value; }
        }

        /// <summary>
        /// It sets the digital input B sources.
        /// </summary>
        public List<string> SetDigitalInputBSource
        {
            set { ucDigitalInputB.SetInputSource = value; }
        }

        /// <summary>
        /// It sets the digital input C sources.
        /// </summary>
        public List<string> SetDigitalInputCSource
        {
            set { ucDigitalInputC.SetInputSource = value; }
        }

        /// <summary>
        /// It sets the digital input D sources.
        /// </summary>
        public List<string> SetDigitalInputDSource
        {
            set { ucDigitalInputD.SetInputSource = value; }
        }

        /// <summary>
        /// It sets the digital input E sources.
        /// </summary>
        public List<string> SetDigitalInputESource
        {
            set { ucDigitalInputE.SetInputSource = value; }
        }

        /// <summary>
        /// It sets the digital input G sources.
        /// </summary>
        public List<string> SetDigitalInputGSource
        {
            set { ucDigitalInputG.SetInputSource = value; }
        }

        /// <summary>
        /// It sets the digital input H sources.
        /// </summary>
        public List<string> SetDigitalInputHSource
        {
            set { ucDigitalInputH.SetInputSource = value; }
        }

        /// <summary>
        /// It sets the digital input I sources.
        /// </summary>
        public List<string> SetDigitalInputISource
        {
            set { ucDigitalInputI.SetInputSource = value; }
        }

        /// <summary>
        /// It sets the digital input A polarity.
        /// </summary>
        public List<string> SetDigitalInputAPolarity
        {
            set { ucDigitalInputA.SetPolarity = value; }
        }

        /// <summary>
        /// It sets the digital input B polarity.
        /// </summary>
        public List<string> SetDigitalInputBPolarity
        {
            set { ucDigitalInputB.SetPolarity = value; }
        }
        /// <summary>
        /// It sets the digital input C polarity.
        /// </summary>
        public List<string> SetDigitalInputCPolarity
        {
            set { ucDigitalInputC.SetPolarity = value; }
        }

        /// <summary>
        /// It sets the digital input D polarity.
        /// </summary>
        public List<string> SetDigitalInputDPolarity
        {
            set { ucDigitalInputD.SetPolarity = value; }
        }

        /// <summary>
        /// It sets the digital input E polarity.
        /// </summary>
        public List<string> SetDigitalInputEPolarity
        {
            set { ucDigitalInputE.SetPolarity = value; }
        }

        /// <summary>
        /// It sets the digital input G polarity.
        /// </summary>
        public List<string> SetDigitalInputGPolarity
        {
            set { ucDigitalInputG.SetPolarity = value; }
        }

        /// <summary>
        /// It sets the digital input H polarity.
        /// </summary>
        public List<string> SetDigitalInputHPolarity
        {
            set { ucDigitalInputH.SetPolarity = value; }
        }

        /// <summary>
        /// It sets the digital input I polarity.
        /// </summary>
        public List<string> SetDigitalInputIPolarity
        {
            set { ucDigitalInputI.SetPolarity = value; }
        }

        /// <summary>
        /// It sets the digital input A Action.
        /// </summary>
        public List<string> SetDigitalInputAAction
        {
            set { ucDigitalInputA.SetAction = value; }
        }

        /// <summary>
        /// It sets the digital input B Action.
        /// </summary>
        public List<string> SetDigitalInputBAction
        {
            set { ucDigitalInputB.SetAction = value; }
        }

        /// <summary>
        /// It sets the digital input C Action.
        /// </summary>
        public List<string> SetDigitalInputCAction
        {
            set { ucDigitalInputC.SetAction = value; }
        }

        /// <summary>
        /// It sets the digital input D Action.
        /// </summary>
        public List<string> SetDigitalInputDAction
        {
            set { ucDigitalInputD.SetAction = value; }
        }

        /// <summary>
        /// It sets the digital input E Action.
        /// </summary>
        public List<string> SetDigitalInputEAction
        {
            set { ucDigitalInputE.SetAction = value; }
        }

        /// <summary>
        /// It sets the digital input G Action.
        /// </summary>
        public List<string> SetDigitalInputGAction
        {
            set { ucDigitalInputG.SetAction = value; }
        }

        /// <summary>
        /// It sets the digital input H Action.
        /// </summary>
        public List<string> SetDigitalInputHAction
        {
            set { ucDigitalInputH.SetAction = value; }
        }

        /// <summary>
        /// It sets the digital input I Action.
        /// </summary>
        public List<string> SetDigitalInputIAction
        {
            set { ucDigitalInputI.SetAction = value; }
        }

        /// <summary>
        /// It sets the digital input A Activation.
        /// </summary>
        public List<string> SetDigitalInputAActivation
        {
            set { ucDigitalInputA.SetActivation = value; }
        }

        /// <summary>
        /// It sets the digital input B Activation.
        /// </summary>
        public List<string> SetDigitalInputBActivation
        {
            set { ucDigitalInputB.SetActivation = value; }
        }

        /// <summary>
        /// It sets the digital input C Activation.
        /// </summary>
        public List<string> SetDigitalInputCActivation
        {
            set { ucDigitalInputC.SetActivation = value; }
        }

        /// <summary>
        /// It sets the digital input D Activation.
        /// </summary>
        public List<string> SetDigitalInputDActivation
        {
            set { ucDigitalInputD.SetActivation = value; }
        }

        /// <summary>
        /// It sets the digital input E Activation.
        /// </summary>
        public List<string> SetDigitalInputEActivation
        {
            set { ucDigitalInputE.SetActivation = value; }
        }

        /// <summary>
        /// It sets the digital input G Activation.
        /// </summary>
        public List<string> SetDigitalInputGActivation
        {
            set { ucDigitalInputG.SetActivation = value; }
        }

        /// <summary>
        /// It sets the digital input H Activation.
        /// </summary>
        public List<string> SetDigitalInputHActivation
        {
            set { ucDigitalInputH.SetActivation = value; }
        }

        /// <summary>
        /// It sets the digital input I Activation.
        /// </summary>
        public List<string> SetDigitalInputIActivation
        {
            set { ucDigitalInputI.SetActivation = value; }
        }

        /// <summary>
        /// It gets or sets the digital input A source.
        /// </summary>
        public int DigitalInputASource
        {
            // These int properties pass straight through to the controls, with no range check
            // here. The designer starts Polarity, Action and Activation at -1 and ActivationDelay
            // at 0 on every input.
            get { return ucDigitalInputA.Source; }
            set { ucDigitalInputA.Source = value; }
        }

        /// <summary>
        /// It gets or sets the digital input A name.
        /// </summary>
        public string DigitalInputAName
        {
            // Name is the only string setting, and the designer starts it empty on every input.
            get { return ucDigitalInputA.InputName; }
            set { ucDigitalInputA.InputName = value; }
        }
        /// <summary>
        /// It sets the digital input A polarity.
        /// </summary>
        public int DigitalInputAPolarity
        {
            get { return ucDigitalInputA.Polarity; }
            set { ucDigitalInputA.Polarity = value; }
        }

        /// <summary>
        /// It sets the digital input A action.
        /// </summary>
        public int DigitalInputAAction
        {
            get { return ucDigitalInputA.Action; }
            set { ucDigitalInputA.Action = value; }
        }

        /// <summary>
        /// It sets the digital input A activation.
        /// </summary>
        public int DigitalInputAActivation
        {
            get { return ucDigitalInputA.Activation; }
            set { ucDigitalInputA.Activation = value; }
        }

        /// <summary>
        /// It sets the digital input A activation delay.
        /// </summary>
        public int DigitalInputAActivationDelay
        {
            // ActivationDelay is an int while RangeActivationDelay holds decimals. This property
            // adds no rounding or clamping between them.
            get { return ucDigitalInputA.ActivationDelay; }
            set { ucDigitalInputA.ActivationDelay = value; }
        }

        /// <summary>
        /// It sets the digital input B source.
        /// </summary>
        public int DigitalInputBSource
        {
            get { return ucDigitalInputB.Source; }
            set { ucDigitalInputB.Source = value; }
        }

        /// <summary>
        /// It sets the digital input B name.
        /// </summary>
        public string DigitalInputBName
        {
            get { return ucDigitalInputB.InputName; }
            set { ucDigitalInputB.InputName = value; }
        }

        /// <summary>
        /// It sets the digital input B polarity.
        /// </summary>
        public int DigitalInputBPolarity
        {
            get { return ucDigitalInputB.Polarity; }
            set { ucDigitalInputB.Polarity = value; }
        }

        /// <summary>
        /// It sets the digital input B action.
        /// </summary>
        public int DigitalInputBAction
        {
            get { return ucDigitalInputB.Action; }
            set { ucDigitalInputB.Action = value; }
        }

        /// <summary>
        /// It sets the digital input B activation.
        /// </summary>
        public int DigitalInputBActivation
        {
            get { return ucDigitalInputB.Activation; }
            set { ucDigitalInputB.Activation = value; }
        }

        /// <summary>
        /// It sets the digital input B activation delay.
        /// </summary>
        public int DigitalInputBActivationDelay
        {
            get { return ucDigitalInputB.ActivationDelay; }
            set { ucDigitalInputB.ActivationDelay = value; }
        }

        /// <summary>
        /// It sets the digital input C source.
        /// </summary>
        public int DigitalInputCSource
        {
            get { return ucDigitalInputC.Source; }
            set { ucDigitalInputC.Source = value; }
        }

        /// <summary>
        /// It sets the digital input C name.
        /// </summary>
        public string DigitalInputCName
        {
            get { return ucDigitalInputC.InputName; }
            set { ucDigitalInputC.InputName = value; }
        }

        /// <summary>
        /// It sets the digital input C polarity.
        /// </summary>
        public int DigitalInputCPolarity
        {
            get { return ucDigitalInputC.Polarity; }
            set { ucDigitalInputC.Polarity = value; }
        }
        /// <summary>
        /// It sets the digital input C action.
        /// </summary>
        public int DigitalInputCAction
        {
            get { return ucDigitalInputC.Action; }
            set { ucDigitalInputC.Action = value; }
        }

        /// <summary>
        /// It sets the digital input C activation.
        /// </summary>
        public int DigitalInputCActivation
        {
            get { return ucDigitalInputC.Activation; }
            set { ucDigitalInputC.Activation = value; }
        }

        /// <summary>
        /// It sets the digital input C activation delay.
        /// </summary>
        public int DigitalInputCActivationDelay
        {
            get { return ucDigitalInputC.ActivationDelay; }
            set { ucDigitalInputC.ActivationDelay = value; }
        }

        /// <summary>
        /// It sets the digital input D source.
        /// </summary>
        public int DigitalInputDSource
        {
            get { return ucDigitalInputD.Source; }
            set { ucDigitalInputD.Source = value; }
        }

        /// <summary>
        /// It sets the digital input D name.
        /// </summary>
        public string DigitalInputDName
        {
            get { return ucDigitalInputD.InputName; }
            set { ucDigitalInputD.InputName = value; }
        }

        /// <summary>
        /// It sets the digital input D polarity.
        /// </summary>
        public int DigitalInputDPolarity
        {
            get { return ucDigitalInputD.Polarity; }
            set { ucDigitalInputD.Polarity = value; }
        }
        /// <summary>
        /// It sets the digital input D action.
        /// </summary>
        public int DigitalInputDAction
        {
            get { return ucDigitalInputD.Action; }
            set { ucDigitalInputD.Action = value; }
        }

        /// <summary>
        /// It sets the digital input D activation.
        /// </summary>
        public int DigitalInputDActivation
        {
            get { return ucDigitalInputD.Activation; }
            set { ucDigitalInputD.Activation = value; }
        }

        /// <summary>
        /// It sets the digital input D activation delay.
        /// </summary>
        public int DigitalInputDActivationDelay
        {
            get { return ucDigitalInputD.ActivationDelay; }
            set { ucDigitalInputD.ActivationDelay = value; }
        }

        /// <summary>
        /// It sets the digital input E source.
        /// </summary>
        public int DigitalInputESource
        {
            get { return ucDigitalInputE.Source; }
            set { ucDigitalInputE.Source = value; }
        }

        /// <summary>
        /// It sets the digital input E name.
        /// </summary>
        public string DigitalInputEName
        {
            get { return ucDigitalInputE.InputName; }
            set { ucDigitalInputE.InputName = value; }
        }

        /// <summary>
        /// It sets the digital input E polarity.
        /// </summary>
        public int DigitalInputEPolarity
        {
            get { return ucDigitalInputE.Polarity; }
            set { ucDigitalInputE.Polarity = value; }
        }
        /// <summary>
        /// It sets the digital input E action.
        /// </summary>
        public int DigitalInputEAction
        {
            get { return ucDigitalInputE.Action; }
            set { ucDigitalInputE.Action = value; }
        }

        /// <summary>
        /// It sets the digital input E activation.
        /// </summary>
        public int DigitalInputEActivation
        {
            get { return ucDigitalInputE.Activation; }
            set { ucDigitalInputE.Activation = value; }
        }

        /// <summary>
        /// It sets the digital input E activation delay.
        /// </summary>
        public int DigitalInputEActivationDelay
        {
            get { return ucDigitalInputE.ActivationDelay; }
            set { ucDigitalInputE.ActivationDelay = value; }
        }

        /// <summary>
        /// It sets the digital input G source.
        /// </summary>
        public int DigitalInputGSource
        {
            get { return ucDigitalInputG.Source; }
            set { ucDigitalInputG.Source = value; }
        }

        /// <summary>
        /// It sets the digital input G name.
        /// </summary>
        public string DigitalInputGName
        {
            get { return ucDigitalInputG.InputName; }
            set { ucDigitalInputG.InputName = value; }
        }

        /// <summary>
        /// It sets the digital input G polarity.
        /// </summary>
        public int DigitalInputGPolarity
        {
            get { return ucDigitalInputG.Polarity; }
            set { ucDigitalInputG.Polarity = value; }
        }
        /// <summary>
        /// It sets the digital input G action.
        /// </summary>
        public int DigitalInputGAction
        {
            get { return ucDigitalInputG.Action; }
            set { ucDigitalInputG.Action = value; }
        }

        /// <summary>
        /// It sets the digital input G activation.
        /// </summary>
        public int DigitalInputGActivation
        {
            get { return ucDigitalInputG.Activation; }
            set { ucDigitalInputG.Activation = value; }
        }

        /// <summary>
        /// It sets the digital input G activation delay.
        /// </summary>
        public int DigitalInputGActivationDelay
        {
            get { return ucDigitalInputG.ActivationDelay; }
            set { ucDigitalInputG.ActivationDelay = value; }
        }

        /// <summary>
        /// It sets the digital input H source.
        /// </summary>
        public int DigitalInputHSource
        {
            get { return ucDigitalInputH.Source; }
            set { ucDigitalInputH.Source = value; }
        }

        /// <summary>
        /// It sets the digital input H name.
        /// </summary>
        public string DigitalInputHName
        {
            get { return ucDigitalInputH.InputName; }
            set { ucDigitalInputH.InputName = value; }
        }

        /// <summary>
        /// It sets the digital input H polarity.
        /// </summary>
        public int DigitalInputHPolarity
        {
            get { return ucDigitalInputH.Polarity; }
            set { ucDigitalInputH.Polarity = value; }
        }
        /// <summary>
        /// It sets the digital input H action.
        /// </summary>
        public int DigitalInputHAction
        {
            get { return ucDigitalInputH.Action; }
            set { ucDigitalInputH.Action = value; }
        }

        /// <summary>
        /// It sets the digital input H activation.
        /// </summary>
        public int DigitalInputHActivation
        {
            get { return ucDigitalInputH.Activation; }
            set { ucDigitalInputH.Activation = value; }
        }

        /// <summary>
        /// It sets the digital input H activation delay.
        /// </summary>
        public int DigitalInputHActivationDelay
        {
            get { return ucDigitalInputH.ActivationDelay; }
            set { ucDigitalInputH.ActivationDelay = value; }
        }

        /// <summary>
        /// It sets the digital input I source.
        /// </summary>
        public int DigitalInputISource
        {
            get { return ucDigitalInputI.Source; }
            set { ucDigitalInputI.Source = value; }
        }

        /// <summary>
        /// It sets the digital input I name.
        /// </summary>
        public string DigitalInputIName
        {
            get { return ucDigitalInputI.InputName; }
            set { ucDigitalInputI.InputName = value; }
        }

        /// <summary>
        /// It sets the digital input I polarity.
        /// </summary>
        public int DigitalInputIPolarity
        {
            get { return ucDigitalInputI.Polarity; }
            set { ucDigitalInputI.Polarity = value; }
        }
        /// <summary>
        /// It sets the digital input I action.
        /// </summary>
        public int DigitalInputIAction
        {
            get { return ucDigitalInputI.Action; }
            set { ucDigitalInputI.Action = value; }
        }

        /// <summary>
        /// It sets the digital input I activation.
        /// </summary>
        public int DigitalInputIActivation
        {
            get { return ucDigitalInputI.Activation; }
            set { ucDigitalInputI.Activation = value; }
        }

        /// <summary>
        /// It sets the digital input I activation delay.
        /// </summary>
        public int DigitalInputIActivationDelay
        {
            get { return ucDigitalInputI.ActivationDelay; }
            set { ucDigitalInputI.ActivationDelay = value; }
        }
        #endregion

        #region Event Handlers
        /// <summary>
        /// Function that fires when there is a change in SizeChanged property of DigitalInput A.
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void ucDigitalInputA_SizeChanged(object sender, EventArgs e)
        {
            if (ucDigitalInputA.Height == 30)
            {
                ucDigitalInputB.Location = new System.Drawing.Point(ucDigitalInputA.Location.X, ucDigitalInputA.Location.Y + 32);
            }
            else
            {
                ucDigitalInputB.Location = new System.Drawing.Point(ucDigitalInputA.Location.X, ucDigitalInputA.Location.Y + 182);
            }
        }

        /// <summary>
        /// Event fires when on off leave event of the form.
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void DigitalInputs_Leave(object sender, EventArgs e)
        {
            // SaveData is invoked without a null check, so a handler must be subscribed before the
            // form can lose focus. With none attached, leaving the form throws
            // NullReferenceException.
            SaveData(this, EventArgs.Empty);
        }

        /// <summary>
        /// It gets or sets the Digital Input A range activation delay.
        /// </summary>
        public decimal[] SetRangeAActivationDelay
        {
            // Despite the Set prefix, these range properties are readable as well. The designer
            // gives all eight controls the same three-value array: 1, 0, 50.
            get { return ucDigitalInputA.RangeActivationDelay; }
            set { ucDigitalInputA.RangeActivationDelay = value; }
        }

        /// <summary>
        /// It gets or sets the Digital Input B range activation delay.
        /// </summary>
        public decimal[] SetRangeBActivationDelay
        {
            get { return ucDigitalInputB.RangeActivationDelay; }
            set { ucDigitalInputB.RangeActivationDelay = value; }
        }

        /// <summary>
        /// It gets or sets the Digital Input C range activation delay.
        /// </summary>
        public decimal[] SetRangeCActivationDelay
        {
            get { return ucDigitalInputC.RangeActivationDelay; }
            set { ucDigitalInputC.RangeActivationDelay = value; }
        }

        /// <summary>
        /// It gets or sets the Digital Input D range activation delay.
        /// </summary>
        public decimal[] SetRangeDActivationDelay
        {
            get { return ucDigitalInputD.RangeActivationDelay; }
            set { ucDigitalInputD.RangeActivationDelay = value; }
        }

        /// <summary>
        /// It gets or sets the Digital Input E range activation delay.
        /// </summary>
        public decimal[] SetRangeEActivationDelay
        {
            get { return ucDigitalInputE.RangeActivationDelay; }
            set { ucDigitalInputE.RangeActivationDelay = value; }
        }

        /// <summary>
        /// It gets or sets the Digital Input G range activation delay.
        /// </summary>
        public decimal[] SetRangeGActivationDelay
        {
            get { return ucDigitalInputG.RangeActivationDelay; }
            set { ucDigitalInputG.RangeActivationDelay = value; }
        }

        /// <summary>
        /// It gets or sets the Digital Input H range activation delay.
        /// </summary>
        public decimal[] SetRangeHActivationDelay
        {
            get { return ucDigitalInputH.RangeActivationDelay; }
            set { ucDigitalInputH.RangeActivationDelay = value; }
        }

        /// <summary>
        /// It gets or sets the Digital Input I range activation delay.
        /// </summary>
        public decimal[] SetRangeIActivationDelay
        {
            get { return ucDigitalInputI.RangeActivationDelay; }
            set { ucDigitalInputI.RangeActivationDelay = value; }
        }

        /// <summary>
        /// It gets or sets a value indicating whether load source again.
        /// </summary>
        public bool LoadSourceAgain
        {
            // While this is false, SetInputSourceList does nothing. Source lists can then be
            // rewritten without each change starting another refresh of all eight.
            get { return loadSourceAgain; }
            set { loadSourceAgain = value; }
        }
        #endregion

        #region Class Methods
        /// <summary>
        /// To set the input source to the control that has been changed.
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        public void SetInputSourceList(object sender, EventArgs e)
        {
            // The sender is ignored. A change on any input refreshes the sources of all eight
            // through the full list, not just the control that raised the event.
            if (LoadSourceAgain)
            {
                // If SetInputSource changes a source field and that raises SetInputSourceList
                // again, this method re-enters unless LoadSourceAgain was cleared first.
                controller.SetInputSource(inputSourceControlList);
            }
        }
        #endregion
    }
}
