/*
 * Builds a borderless page form whose one tab holds two fixed panels, each filled by a ucOutputs
 * control, and both controls share this form's OutputController. The constructor orders the work:
 * first the layout, then the controller with this form as its view, then the two controls built
 * around that controller, then controller.Initialize, and only then naming, docking and adding the
 * controls to the panels. Option lists go to both controls together, while each output's selected
 * status and logic are read and written as ints on its own control. Leaving the tab control raises
 * SaveData, and SetInformation passes parameter help text on to the main window's view.
 */
namespace Cyberex.UI
{
    using System;
    using System.Collections.Generic;
    using System.Drawing;
    using System.Windows.Forms;
    using Cyberex.Controller;
    using Cyberex.UI.UserControls;
    using Cyberex.View;

    /// <summary>
    /// Outputs page: two outputs, in the layout of DigitalInputs. Values go to the model when the
    /// page loses focus.
    /// </summary>
    public class Outputs : Form, IOutputView
    {
        OutputController controller;
        ucOutputs objOutput1;
        ucOutputs objOutput2;
        IMainFormView mainFormview;
        TabControl tcOutputs;
        TabPage tpOutputs;
        Panel pnlOutput1;
        Panel pnlOutput2;

        public event EventHandler<EventArgs> SaveData;

        public Outputs(IMainFormView mainFormview)
        {
            InitializeComponent();
            this.mainFormview = mainFormview;
            // The controller must exist before the two ucOutputs controls, because each takes it
            // in its constructor.
            controller = new OutputController(this);
            objOutput1 = new ucOutputs(controller);
            objOutput2 = new ucOutputs(controller);
            // The SetStatus, SetLogic and per-output properties dereference objOutput1 and
            // objOutput2. Any call the controller makes into them during Initialize therefore
            // needs both controls already constructed.
            controller.Initialize();
            objOutput1.OutputName = "Output 1";
            objOutput1.Dock = DockStyle.Fill;
            pnlOutput1.Controls.Add(objOutput1);
            objOutput2.OutputName = "Output 2";
            objOutput2.Dock = DockStyle.Fill;
            pnlOutput2.Controls.Add(objOutput2);
        }

        /// <summary>
        /// One list is given to both controls, so the two outputs offer the same status choices;
        /// SetLogic below does the same for logic.
        /// </summary>
        public List<string> SetStatus
        {
            set
            {
                objOutput1.SetStatus = value;
                objOutput2.SetStatus = value;
            }
        }

        public List<string> SetLogic
        {
            set
            {
                objOutput1.SetLogic = value;
                objOutput2.SetLogic = value;
            }
        }

        /// <summary>
        /// Output1 properties map to objOutput1 and Output2 properties to objOutput2, and values
        /// pass through unchanged.
        /// </summary>
        public int Output1Status
        {
            get { return objOutput1.Status; }
            set { objOutput1.Status = value; }
        }

        public int Output1Logic
        {
            get { return objOutput1.Logic; }
            set { objOutput1.Logic = value; }
        }

        public int Output2Status
        {
            get { return objOutput2.Status; }
            set { objOutput2.Status = value; }
        }

        public int Output2Logic
        {
            get { return objOutput2.Logic; }
            set { objOutput2.Logic = value; }
        }

        /// <summary>
        /// This handler is wired to tcOutputs.Leave, and the tab control fills the form, so focus
        /// leaving the page raises SaveData.
        /// </summary>
        void Outputs_Leave(object sender, EventArgs e)
        {
            SaveData(this, EventArgs.Empty);
        }

        public void SetForeColor()
        {
            objOutput1.SetDefaultColor();
            objOutput2.SetDefaultColor();
        }

        public void SetInformation(string parametername, string defaultvalue, string minimumvalue, string maximumvalue, string incrementvalue, string description)
        {
            mainFormview.SetParameterName = parametername;
            mainFormview.SetDefaultValue = defaultvalue;
            mainFormview.SetMinimumValue = minimumvalue;
            mainFormview.SetMaximumValue = maximumvalue;
            mainFormview.SetIncrementValue = incrementvalue;
            mainFormview.SetDescription = description;
        }

        /// <summary>
        /// The panels sit at (55,40) and (55,160) and are each 90 high, so the first ends at y=130
        /// and leaves a 30-pixel gap above the second.
        /// </summary>
        void InitializeComponent()
        {
            this.tcOutputs = new TabControl();
            this.tpOutputs = new TabPage();
            this.pnlOutput1 = new Panel();
            this.pnlOutput2 = new Panel();
            this.tcOutputs.SuspendLayout();
            this.tpOutputs.SuspendLayout();
            this.SuspendLayout();
            this.tcOutputs.Controls.Add(this.tpOutputs);
            this.tcOutputs.Dock = DockStyle.Fill;
            this.tcOutputs.Font = new Font("Arial", 12F);
            this.tcOutputs.Name = "tcOutputs";
            this.tcOutputs.Size = new Size(745, 600);
            this.tpOutputs.Controls.Add(this.pnlOutput2);
            this.tpOutputs.Controls.Add(this.pnlOutput1);
            this.tpOutputs.Name = "tpOutputs";
            this.tpOutputs.Padding = new Padding(3);
            this.tpOutputs.Text = "Outputs";
            this.tpOutputs.UseVisualStyleBackColor = true;
            this.pnlOutput1.Location = new Point(55, 40);
            this.pnlOutput1.Name = "pnlOutput1";
            this.pnlOutput1.Size = new Size(602, 90);
            this.pnlOutput2.Location = new Point(55, 160);
            this.pnlOutput2.Name = "pnlOutput2";
            this.pnlOutput2.Size = new Size(602, 90);
            this.BackColor = Color.White;
            this.ClientSize = new Size(745, 600);
            this.Controls.Add(this.tcOutputs);
            this.FormBorderStyle = FormBorderStyle.None;
            this.Name = "Outputs";
            this.Text = "Outputs";
            this.tcOutputs.Leave += new EventHandler(this.Outputs_Leave);
            this.tcOutputs.ResumeLayout(false);
            this.tpOutputs.ResumeLayout(false);
            this.ResumeLayout(false);
        }
    }
}
