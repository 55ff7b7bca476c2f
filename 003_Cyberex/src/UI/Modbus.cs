/*
 * Borderless form showing Modbus settings as a two-column table of labels and inputs. Drop-downs
 * report and take their choice as a zero-based index, and numeric boxes as whole numbers. The
 * constructor builds the controls, creates the controller with this form as its view and only then
 * calls Initialize, so every control exists before the controller uses it. When focus leaves the
 * tab control, SaveData is raised.
 */
namespace Cyberex.UI
{
    using System;
    using System.Collections.Generic;
    using System.Drawing;
    using System.Windows.Forms;
    using Cyberex.Controller;
    using Cyberex.View;

    /// <summary>
    /// GCU communication (Modbus) page, in the layout of ServerCommunication. Values go to the
    /// model when the page loses focus.
    /// </summary>
    public class Modbus : Form, IModbusView
    {
        ModbusController controller;
        TabControl tcModbus;
        TabPage tpModbus;
        TableLayoutPanel tblModbus;
        Label lblModbus;
        ComboBox cmbModbusType;
        NumericUpDown nudSlaveId;
        NumericUpDown nudResponseTimeOut;
        NumericUpDown nudMaxRepeatedAttempts;
        ComboBox cmbGCUPollingRate;
        ComboBox cmbModbusMapSource;
        ComboBox cmbParameterComparision;

        public event EventHandler<EventArgs> SaveData;

        public Modbus()
        {
            InitializeComponent();
            controller = new ModbusController(this);
            controller.Initialize();
        }

        /// <summary>
        /// Bind a list before using the matching index setter, since a SelectedIndex outside the
        /// item range throws ArgumentOutOfRangeException.
        /// </summary>
        public List<string> SetModbusType { set { cmbModbusType.DataSource = value; } }
        public List<string> SetGCUPollingRate { set { cmbGCUPollingRate.DataSource = value; } }
        public List<string> SetModbusMapSource { set { cmbModbusMapSource.DataSource = value; } }
        public List<string> SetParameterComparision { set { cmbParameterComparision.DataSource = value; } }

        /// <summary>
        /// Index -1 means no selection, and setting -1 clears it.
        /// </summary>
        public int ModbusType
        {
            get { return cmbModbusType.SelectedIndex; }
            set { cmbModbusType.SelectedIndex = value; }
        }

        public int SlaveId
        {
            get { return Convert.ToInt32(nudSlaveId.Value); }
            // NumericUpDown throws ArgumentOutOfRangeException for a value outside Minimum to
            // Maximum, so set the range first.
            set { nudSlaveId.Value = value; }
        }

        public int ResponseTimeOut
        {
            get { return Convert.ToInt32(nudResponseTimeOut.Value); }
            set { nudResponseTimeOut.Value = value; }
        }

        public int MaxRepeatedAttempts
        {
            get { return Convert.ToInt32(nudMaxRepeatedAttempts.Value); }
            set { nudMaxRepeatedAttempts.Value = value; }
        }

        public int GCUPollingRate
        {
            get { return cmbGCUPollingRate.SelectedIndex; }
            set { cmbGCUPollingRate.SelectedIndex = value; }
        }

        public int ModbusMapSource
        {
            get { return cmbModbusMapSource.SelectedIndex; }
            set { cmbModbusMapSource.SelectedIndex = value; }
        }

        public int ParameterComparision
        {
            get { return cmbParameterComparision.SelectedIndex; }
            set { cmbParameterComparision.SelectedIndex = value; }
        }

        /// <summary>
        /// Ranges are {increment, minimum, maximum}, as in ucAnalogInputs.
        /// </summary>
        public int[] SetRangeSlaveId
        {
            get { return GetRange(nudSlaveId); }
            set { SetRange(nudSlaveId, value); }
        }

        public int[] SetRangeResponseTimeOut
        {
            get { return GetRange(nudResponseTimeOut); }
            set { SetRange(nudResponseTimeOut, value); }
        }

        public int[] SetRangeMaxRepeatedAttempts
        {
            get { return GetRange(nudMaxRepeatedAttempts); }
            set { SetRange(nudMaxRepeatedAttempts, value); }
        }

        /// <summary>
        /// A new NumericUpDown with default settings gives {1, 0, 100}.
        /// </summary>
        static int[] GetRange(NumericUpDown nud)
        {
            return new int[] { Convert.ToInt32(nud.Increment), Convert.ToInt32(nud.Minimum), Convert.ToInt32(nud.Maximum) };
        }

        /// <summary>
        /// The array needs at least three items. If the new Minimum exceeds the old Maximum, the
        /// control raises Maximum to match before the later assignment sets it, and Value is
        /// clamped into range: {1, 200, 300} on a 0 to 100 box gives Maximum 200, then 300, with
        /// Value 200.
        /// </summary>
        static void SetRange(NumericUpDown nud, int[] range)
        {
            nud.Increment = range[0];
            nud.Minimum = range[1];
            nud.Maximum = range[2];
        }

        /// <summary>
        /// Fires when focus moves from the tab control or any of its children to a control outside
        /// it.
        /// </summary>
        void Modbus_Leave(object sender, EventArgs e)
        {
            SaveData(this, EventArgs.Empty);
        }

        /// <summary>
        /// Row 0 holds the header, so callers pass rows from 1; the label goes in column 0 and the
        /// control in column 1.
        /// </summary>
        void AddRow(string text, Control control, int row)
        {
            Label label = new Label();
            label.Anchor = AnchorStyles.Top | AnchorStyles.Bottom | AnchorStyles.Left;
            label.Font = new Font("Arial", 9.75F);
            label.Size = new Size(188, 30);
            label.Text = text;
            label.TextAlign = ContentAlignment.MiddleLeft;
            control.Font = new Font("Arial", 9.75F);
            control.Size = new Size(174, 24);
            this.tblModbus.Controls.Add(label, 0, row);
            this.tblModbus.Controls.Add(control, 1, row);
        }

        /// <summary>
        /// The header spans both columns of row 0, and AddRow fills rows 1 to 7, using all eight
        /// rows. Only the tab control's Leave is wired, so moving between inputs on the page raises
        /// no SaveData.
        /// </summary>
        void InitializeComponent()
        {
            this.tcModbus = new TabControl();
            this.tpModbus = new TabPage();
            this.tblModbus = new TableLayoutPanel();
            this.lblModbus = new Label();
            this.cmbModbusType = new ComboBox();
            this.nudSlaveId = new NumericUpDown();
            this.nudResponseTimeOut = new NumericUpDown();
            this.nudMaxRepeatedAttempts = new NumericUpDown();
            this.cmbGCUPollingRate = new ComboBox();
            this.cmbModbusMapSource = new ComboBox();
            this.cmbParameterComparision = new ComboBox();
            this.tcModbus.SuspendLayout();
            this.tpModbus.SuspendLayout();
            this.tblModbus.SuspendLayout();
            this.SuspendLayout();
            this.tcModbus.Controls.Add(this.tpModbus);
            this.tcModbus.Dock = DockStyle.Fill;
            this.tcModbus.Font = new Font("Arial", 12F);
            this.tcModbus.Name = "tcModbus";
            this.tcModbus.Size = new Size(745, 600);
            this.tpModbus.Controls.Add(this.tblModbus);
            this.tpModbus.Name = "tpModbus";
            this.tpModbus.Padding = new Padding(3);
            this.tpModbus.Text = "GCU Communication";
            this.tpModbus.UseVisualStyleBackColor = true;
            this.tblModbus.CellBorderStyle = TableLayoutPanelCellBorderStyle.Single;
            this.tblModbus.ColumnCount = 2;
            this.tblModbus.ColumnStyles.Add(new ColumnStyle(SizeType.Percent, 70F));
            this.tblModbus.ColumnStyles.Add(new ColumnStyle(SizeType.Percent, 30F));
            this.tblModbus.Location = new Point(55, 40);
            this.tblModbus.Name = "tblModbus";
            this.tblModbus.RowCount = 8;
            this.tblModbus.Size = new Size(602, 250);
            this.lblModbus.Anchor = AnchorStyles.Top | AnchorStyles.Bottom | AnchorStyles.Left | AnchorStyles.Right;
            this.lblModbus.BackColor = Color.SlateGray;
            this.lblModbus.Font = new Font("Arial", 12F);
            this.lblModbus.ForeColor = Color.White;
            this.lblModbus.Margin = new Padding(0);
            this.lblModbus.Text = "Modbus";
            this.lblModbus.TextAlign = ContentAlignment.MiddleLeft;
            this.tblModbus.Controls.Add(this.lblModbus, 0, 0);
            this.tblModbus.SetColumnSpan(this.lblModbus, 2);
            this.cmbModbusType.DropDownStyle = ComboBoxStyle.DropDownList;
            this.cmbGCUPollingRate.DropDownStyle = ComboBoxStyle.DropDownList;
            this.cmbModbusMapSource.DropDownStyle = ComboBoxStyle.DropDownList;
            this.cmbParameterComparision.DropDownStyle = ComboBoxStyle.DropDownList;
            this.AddRow("Modbus Type", this.cmbModbusType, 1);
            this.AddRow("Slave Id", this.nudSlaveId, 2);
            this.AddRow("Response Timeout", this.nudResponseTimeOut, 3);
            this.AddRow("Maximum Repeated Attempts", this.nudMaxRepeatedAttempts, 4);
            this.AddRow("GCU Polling Rate", this.cmbGCUPollingRate, 5);
            this.AddRow("Modbus Map Source", this.cmbModbusMapSource, 6);
            this.AddRow("Parameter Comparision", this.cmbParameterComparision, 7);
            this.BackColor = Color.White;
            this.ClientSize = new Size(745, 600);
            this.Controls.Add(this.tcModbus);
            this.FormBorderStyle = FormBorderStyle.None;
            this.Name = "Modbus";
            this.Text = "Modbus";
            this.tcModbus.Leave += new EventHandler(this.Modbus_Leave);
            this.tcModbus.ResumeLayout(false);
            this.tpModbus.ResumeLayout(false);
            this.tblModbus.ResumeLayout(false);
            this.ResumeLayout(false);
        }
    }
}
