/*
 * Shows one output as a titled panel with two drop-down lists, Status and Logic, whose choices
 * come from lists the caller binds and whose selections are read and written as indices. Clicking
 * either caption label turns it blue and sends that setting's help text, tagged with the output's
 * title, to the OutputController given at construction.
 */
namespace Cyberex.UI.UserControls
{
    using System.Collections.Generic;
    using System.Drawing;
    using System.Windows.Forms;
    using Cyberex.Controller;
    using Cyberex.View;

    /// <summary>
    /// One output (status and logic), in the layout of ucDigitalInputs. Label clicks go to the
    /// page's controller for the help panel.
    /// </summary>
    public class ucOutputs : UserControl, IOutputUCView
    {
        private OutputController controller;

        private TableLayoutPanel tblOutput;
        private Label lblOutput;
        private Label lblOutputStatus;
        private Label lblOutputLogic;
        private ComboBox cmbOutputStatus;
        private ComboBox cmbOutputLogic;

        /// <summary>
        /// The controller is stored after the controls are built, and both click handlers call it,
        /// so a null controller makes any label click throw.
        /// </summary>
        internal ucOutputs(OutputController controller)
        {
            this.InitializeComponent();
            this.controller = controller;
        }

        public string OutputName
        {
            get { return this.lblOutput.Text; }
            set { this.lblOutput.Text = value; }
        }

        public List<string> SetStatus
        {
            // Binding a list replaces the choices, so bind the lists before setting Status or
            // Logic: an index outside the bound items throws.
            set { this.cmbOutputStatus.DataSource = value; }
        }

        public List<string> SetLogic
        {
            set { this.cmbOutputLogic.DataSource = value; }
        }

        /// <summary>
        /// Reads and writes the selected position, not its text, and -1 clears the selection.
        /// </summary>
        public int Status
        {
            get { return this.cmbOutputStatus.SelectedIndex; }
            set { this.cmbOutputStatus.SelectedIndex = value; }
        }

        public int Logic
        {
            get { return this.cmbOutputLogic.SelectedIndex; }
            set { this.cmbOutputLogic.SelectedIndex = value; }
        }

        public void SetDefaultColor()
        {
            this.lblOutputStatus.ForeColor = Color.Black;
            this.lblOutputLogic.ForeColor = Color.Black;
        }

        /// <summary>
        /// The label turns blue only after SetForeColor returns, so that call cannot override the
        /// highlight. Then the title, the default, three NA fields and the description go to the
        /// help panel.
        /// </summary>
        private void lblOutputStatus_Click(object sender, System.EventArgs e)
        {
            this.controller.SetForeColor();
            this.lblOutputStatus.ForeColor = Color.Blue;
            this.controller.SetInformation("Status [ " + this.lblOutput.Text + " ]", "Disable", "NA", "NA", "NA", "Enable output functionality of LT.");
        }

        private void lblOutputLogic_Click(object sender, System.EventArgs e)
        {
            this.controller.SetForeColor();
            this.lblOutputLogic.ForeColor = Color.Blue;
            this.controller.SetInformation("Logic [ " + this.lblOutput.Text + " ]", "Active High", "NA", "NA", "NA", "Level of the output when it is active.");
        }

        /// <summary>
        /// Builds a three-row, two-column table split 70/30. The title spans the first row, and
        /// each later row pairs a clickable caption with a list that accepts only the bound
        /// choices.
        /// </summary>
        private void InitializeComponent()
        {
            this.tblOutput = new TableLayoutPanel();
            this.lblOutput = new Label();
            this.lblOutputStatus = new Label();
            this.lblOutputLogic = new Label();
            this.cmbOutputStatus = new ComboBox();
            this.cmbOutputLogic = new ComboBox();
            this.tblOutput.SuspendLayout();
            this.SuspendLayout();
            // 
            // tblOutput
            // 
            this.tblOutput.CellBorderStyle = TableLayoutPanelCellBorderStyle.Single;
            this.tblOutput.ColumnCount = 2;
            this.tblOutput.ColumnStyles.Add(new ColumnStyle(SizeType.Percent, 70F));
            this.tblOutput.ColumnStyles.Add(new ColumnStyle(SizeType.Percent, 30F));
            this.tblOutput.Controls.Add(this.lblOutput, 0, 0);
            this.tblOutput.Controls.Add(this.lblOutputStatus, 0, 1);
            this.tblOutput.Controls.Add(this.cmbOutputStatus, 1, 1);
            this.tblOutput.Controls.Add(this.lblOutputLogic, 0, 2);
            this.tblOutput.Controls.Add(this.cmbOutputLogic, 1, 2);
            this.tblOutput.Dock = DockStyle.Fill;
            this.tblOutput.Name = "tblOutput";
            this.tblOutput.RowCount = 3;
            this.tblOutput.RowStyles.Add(new RowStyle(SizeType.Percent, 33.33333F));
            this.tblOutput.RowStyles.Add(new RowStyle(SizeType.Percent, 33.33333F));
            this.tblOutput.RowStyles.Add(new RowStyle(SizeType.Percent, 33.33333F));
            this.tblOutput.Size = new Size(602, 90);
            // 
            // lblOutput
            // 
            this.lblOutput.Anchor = AnchorStyles.Top | AnchorStyles.Bottom | AnchorStyles.Left | AnchorStyles.Right;
            this.lblOutput.BackColor = Color.SlateGray;
            this.tblOutput.SetColumnSpan(this.lblOutput, 2);
            this.lblOutput.Font = new Font("Arial", 12F);
            this.lblOutput.ForeColor = Color.White;
            this.lblOutput.Margin = new Padding(0);
            this.lblOutput.Name = "lblOutput";
            this.lblOutput.Text = "Output";
            this.lblOutput.TextAlign = ContentAlignment.MiddleLeft;
            // 
            // lblOutputStatus
            // 
            this.lblOutputStatus.Anchor = AnchorStyles.Top | AnchorStyles.Bottom | AnchorStyles.Left;
            this.lblOutputStatus.Font = new Font("Arial", 9.75F);
            this.lblOutputStatus.Name = "lblOutputStatus";
            this.lblOutputStatus.Size = new Size(188, 29);
            this.lblOutputStatus.Text = "Status";
            this.lblOutputStatus.TextAlign = ContentAlignment.MiddleLeft;
            this.lblOutputStatus.Click += new System.EventHandler(this.lblOutputStatus_Click);
            // 
            // cmbOutputStatus
            // 
            this.cmbOutputStatus.DropDownStyle = ComboBoxStyle.DropDownList;
            this.cmbOutputStatus.FlatStyle = FlatStyle.Popup;
            this.cmbOutputStatus.Font = new Font("Arial", 9.75F);
            this.cmbOutputStatus.Name = "cmbOutputStatus";
            this.cmbOutputStatus.Size = new Size(174, 24);
            // 
            // lblOutputLogic
            // 
            this.lblOutputLogic.Anchor = AnchorStyles.Top | AnchorStyles.Bottom | AnchorStyles.Left;
            this.lblOutputLogic.Font = new Font("Arial", 9.75F);
            this.lblOutputLogic.Name = "lblOutputLogic";
            this.lblOutputLogic.Size = new Size(188, 29);
            this.lblOutputLogic.Text = "Logic";
            this.lblOutputLogic.TextAlign = ContentAlignment.MiddleLeft;
            this.lblOutputLogic.Click += new System.EventHandler(this.lblOutputLogic_Click);
            // 
            // cmbOutputLogic
            // 
            this.cmbOutputLogic.DropDownStyle = ComboBoxStyle.DropDownList;
            this.cmbOutputLogic.FlatStyle = FlatStyle.Popup;
            this.cmbOutputLogic.Font = new Font("Arial", 9.75F);
            this.cmbOutputLogic.Name = "cmbOutputLogic";
            this.cmbOutputLogic.Size = new Size(174, 24);
            // 
            // ucOutputs
            // 
            this.BackColor = Color.White;
            this.Controls.Add(this.tblOutput);
            this.Name = "ucOutputs";
            this.Size = new Size(602, 90);
            this.tblOutput.ResumeLayout(false);
            this.ResumeLayout(false);
        }
    }
}
