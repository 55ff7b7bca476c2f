/*
 * Hosts an expanded navigation TreeView that swaps the page shown in the main window. On each
 * selection it finds the owning form and clears a panel reached by a fixed path of names and
 * indexes. It then creates the page form matching the node's Name and embeds it in that panel as a
 * child control. Group nodes and unmatched names leave the panel empty. The controller is built
 * after the tree, with this control as its view.
 */
namespace Cyberex.UI.UserControls
{
    using System;
    using System.Windows.Forms;
    using Cyberex.Controller;
    using Cyberex.View;

    /// <summary>
    /// Navigation tree of the main window. The TreeView must stay the first child: MainForm reaches
    /// it by index. Selecting a page node hosts that page, as a non-top-level form, in the main
    /// window's page panel; the group nodes (the first child of the root among them) host none.
    /// </summary>
    public class ucMainMenu : UserControl, IMainMenuView
    {
        private MainMenuController controller;

        private TreeView tvMainMenu;

        public ucMainMenu()
        {
            this.InitializeComponent();
            this.controller = new MainMenuController(this);
        }

        private void tvMainMenu_AfterSelect(object sender, TreeViewEventArgs e)
        {
            // FindForm returns null while the control is not on a form. In that case the selection
            // changes nothing.
            Form mainForm = this.FindForm();
            if (mainForm == null)
            {
                return;
            }

            // Same index path as MainForm's handlers: scMainMenu.Panel2, scMainContainer, Panel1.
            Control pagePanel = mainForm.Controls["scMainMenu"].Controls[1].Controls[0].Controls[0];
            // The panel is cleared before a page is chosen, so selecting a group node such as
            // Inputs or Communication leaves it empty.
            pagePanel.Controls.Clear();

            // The owning form must implement IMainFormView, or this cast throws
            // InvalidCastException.
            IMainFormView mainFormView = (IMainFormView)mainForm;
            Form page = null;
            // Matching uses the node Name set in InitializeComponent, not the shown text, so a
            // renamed node needs its case here renamed too.
            switch (e.Node.Name)
            {
                case "tnDigitalInputs":
                    page = new DigitalInputs(mainFormView);
                    break;
                case "tnAnalogInput":
                    page = new AnalogInputs(mainFormView);
                    break;
                case "tnOutputs":
                    page = new Outputs(mainFormView);
                    break;
                case "tnModbus":
                    page = new Modbus();
                    break;
                case "tnRS485":
                    page = new RS485();
                    break;
                case "tnServerCommunication":
                    page = new ServerCommunication(mainFormView);
                    break;
                case "tnGSM":
                    page = new GSM();
                    break;
                case "tnTestingConfiguration":
                    page = new TestingConfiguration();
                    break;
                case "tnFlashModbusMap":
                    page = new FlashModbusMap();
                    break;
            }

            if (page != null)
            {
                // A Form must have TopLevel false before it can be added to another control's
                // Controls; WinForms throws ArgumentException otherwise.
                page.TopLevel = false;
                pagePanel.Controls.Add(page);
                page.Show();
            }
        }

        /// <summary>
        /// The root holds Inputs (two pages), Outputs, Communication (four pages), Testing
        /// Configuration and Flash Modbus Map. ExpandAll runs last so every node is visible.
        /// HideSelection false keeps the current page highlighted after the tree loses focus.
        /// </summary>
        private void InitializeComponent()
        {
            TreeNode tnDigitalInputs = new TreeNode("Digital Inputs");
            TreeNode tnAnalogInput = new TreeNode("Analog Input");
            TreeNode tnInputs = new TreeNode("Inputs", new TreeNode[] { tnDigitalInputs, tnAnalogInput });
            TreeNode tnOutputs = new TreeNode("Outputs");
            TreeNode tnModbus = new TreeNode("GCU Communication (Modbus)");
            TreeNode tnRS485 = new TreeNode("RS485");
            TreeNode tnServerCommunication = new TreeNode("Server Communication (GPRS)");
            TreeNode tnGSM = new TreeNode("GSM");
            TreeNode tnCommunication = new TreeNode("Communication", new TreeNode[] { tnModbus, tnRS485, tnServerCommunication, tnGSM });
            TreeNode tnTestingConfiguration = new TreeNode("Testing Configuration");
            TreeNode tnFlashModbusMap = new TreeNode("Flash Modbus Map");
            TreeNode tnLT500 = new TreeNode("LT500", new TreeNode[] { tnInputs, tnOutputs, tnCommunication, tnTestingConfiguration, tnFlashModbusMap });
            tnDigitalInputs.Name = "tnDigitalInputs";
            tnAnalogInput.Name = "tnAnalogInput";
            tnInputs.Name = "tnInputs";
            tnOutputs.Name = "tnOutputs";
            tnModbus.Name = "tnModbus";
            tnRS485.Name = "tnRS485";
            tnServerCommunication.Name = "tnServerCommunication";
            tnGSM.Name = "tnGSM";
            tnCommunication.Name = "tnCommunication";
            tnTestingConfiguration.Name = "tnTestingConfiguration";
            tnFlashModbusMap.Name = "tnFlashModbusMap";
            tnLT500.Name = "tnLT500";
            this.tvMainMenu = new TreeView();
            this.SuspendLayout();
            // 
            // tvMainMenu
            // 
            this.tvMainMenu.BackColor = System.Drawing.SystemColors.ControlLight;
            this.tvMainMenu.BorderStyle = BorderStyle.None;
            this.tvMainMenu.Dock = DockStyle.Fill;
            this.tvMainMenu.Font = new System.Drawing.Font("Arial", 11.25F);
            this.tvMainMenu.HideSelection = false;
            this.tvMainMenu.Name = "tvMainMenu";
            this.tvMainMenu.Nodes.AddRange(new TreeNode[] { tnLT500 });
            this.tvMainMenu.TabIndex = 0;
            this.tvMainMenu.AfterSelect += new TreeViewEventHandler(this.tvMainMenu_AfterSelect);
            // 
            // ucMainMenu
            // 
            this.Controls.Add(this.tvMainMenu);
            this.Name = "ucMainMenu";
            this.Size = new System.Drawing.Size(250, 500);
            this.ResumeLayout(false);
            this.tvMainMenu.ExpandAll();
        }
    }
}
