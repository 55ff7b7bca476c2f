/*
 * Builds a borderless page form with one tab holding a two-column table: a header row spanning
 * both columns and four label and drop-down rows. The controller is created after the layout, with
 * this form as its view. Option lists arrive as ComboBox data sources, and selections are
 * exchanged as list indexes rather than shown text. Leaving the tab control raises SaveData.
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
    /// RS485 page, in the layout of ServerCommunication. Values go to the model when the page loses
    /// focus.
    /// </summary>
    public class RS485 : Form, IRS485View
    {
        RS485Controller controller;
        TabControl tcRS485;
        TabPage tpRS485;
        TableLayoutPanel tblRS485;
        Label lblRS485;
        ComboBox cmbBaudRate;
        ComboBox cmbParity;
        ComboBox cmbStopBit;
        ComboBox cmbNoOfSlaves;

        public event EventHandler<EventArgs> SaveData;

        public RS485()
        {
            InitializeComponent();
            controller = new RS485Controller(this);
        }

        /// <summary>
        /// Assigning a DataSource replaces the box's items with the given list. The boxes use
        /// DropDownList style, so only listed entries can be picked.
        /// </summary>
        public List<string> SetBaudRate { set { cmbBaudRate.DataSource = value; } }
        public List<string> SetParity { set { cmbParity.DataSource = value; } }
        public List<string> SetStopBit { set { cmbStopBit.DataSource = value; } }
        public List<string> SetNoOfSlaves { set { cmbNoOfSlaves.DataSource = value; } }

        /// <summary>
        /// The value is a position in the option list. For example, 2 selects the third entry given
        /// to SetBaudRate, and -1 means no selection. Setting an index outside -1 to Count-1 throws
        /// ArgumentOutOfRangeException.
        /// </summary>
        public int BaudRate
        {
            get { return cmbBaudRate.SelectedIndex; }
            set { cmbBaudRate.SelectedIndex = value; }
        }

        public int Parity
        {
            get { return cmbParity.SelectedIndex; }
            set { cmbParity.SelectedIndex = value; }
        }

        public int StopBit
        {
            get { return cmbStopBit.SelectedIndex; }
            set { cmbStopBit.SelectedIndex = value; }
        }

        public int NoOfSlaves
        {
            get { return cmbNoOfSlaves.SelectedIndex; }
            set { cmbNoOfSlaves.SelectedIndex = value; }
        }

        void RS485_Leave(object sender, EventArgs e)
        {
            SaveData(this, EventArgs.Empty);
        }

        /// <summary>
        /// The label goes in column 0 and the box in column 1 of the given row. Row 0 holds the
        /// header, so callers use rows 1 to 4. The box is also set to DropDownList here.
        /// </summary>
        void AddRow(string text, ComboBox comboBox, int row)
        {
            Label label = new Label();
            label.Anchor = AnchorStyles.Top | AnchorStyles.Bottom | AnchorStyles.Left;
            label.Font = new Font("Arial", 9.75F);
            label.Size = new Size(188, 30);
            label.Text = text;
            label.TextAlign = ContentAlignment.MiddleLeft;
            comboBox.DropDownStyle = ComboBoxStyle.DropDownList;
            comboBox.Font = new Font("Arial", 9.75F);
            comboBox.Size = new Size(174, 24);
            this.tblRS485.Controls.Add(label, 0, row);
            this.tblRS485.Controls.Add(comboBox, 1, row);
        }

        /// <summary>
        /// RowCount 5 is the header plus the four AddRow calls. Columns split the 602-pixel width
        /// 70/30, so labels get about 421 pixels and boxes about 181.
        /// </summary>
        void InitializeComponent()
        {
            this.tcRS485 = new TabControl();
            this.tpRS485 = new TabPage();
            this.tblRS485 = new TableLayoutPanel();
            this.lblRS485 = new Label();
            this.cmbBaudRate = new ComboBox();
            this.cmbParity = new ComboBox();
            this.cmbStopBit = new ComboBox();
            this.cmbNoOfSlaves = new ComboBox();
            this.tcRS485.SuspendLayout();
            this.tpRS485.SuspendLayout();
            this.tblRS485.SuspendLayout();
            this.SuspendLayout();
            this.tcRS485.Controls.Add(this.tpRS485);
            this.tcRS485.Dock = DockStyle.Fill;
            this.tcRS485.Font = new Font("Arial", 12F);
            this.tcRS485.Name = "tcRS485";
            this.tcRS485.Size = new Size(745, 600);
            this.tpRS485.Controls.Add(this.tblRS485);
            this.tpRS485.Name = "tpRS485";
            this.tpRS485.Padding = new Padding(3);
            this.tpRS485.Text = "RS485";
            this.tpRS485.UseVisualStyleBackColor = true;
            this.tblRS485.CellBorderStyle = TableLayoutPanelCellBorderStyle.Single;
            this.tblRS485.ColumnCount = 2;
            this.tblRS485.ColumnStyles.Add(new ColumnStyle(SizeType.Percent, 70F));
            this.tblRS485.ColumnStyles.Add(new ColumnStyle(SizeType.Percent, 30F));
            this.tblRS485.Location = new Point(55, 40);
            this.tblRS485.Name = "tblRS485";
            this.tblRS485.RowCount = 5;
            this.tblRS485.Size = new Size(602, 160);
            this.lblRS485.Anchor = AnchorStyles.Top | AnchorStyles.Bottom | AnchorStyles.Left | AnchorStyles.Right;
            this.lblRS485.BackColor = Color.SlateGray;
            this.lblRS485.Font = new Font("Arial", 12F);
            this.lblRS485.ForeColor = Color.White;
            this.lblRS485.Margin = new Padding(0);
            this.lblRS485.Text = "RS485";
            this.lblRS485.TextAlign = ContentAlignment.MiddleLeft;
            this.tblRS485.Controls.Add(this.lblRS485, 0, 0);
            this.tblRS485.SetColumnSpan(this.lblRS485, 2);
            this.AddRow("Baud Rate", this.cmbBaudRate, 1);
            this.AddRow("Parity", this.cmbParity, 2);
            this.AddRow("Stop Bit", this.cmbStopBit, 3);
            this.AddRow("No Of Slaves", this.cmbNoOfSlaves, 4);
            this.BackColor = Color.White;
            this.ClientSize = new Size(745, 600);
            this.Controls.Add(this.tcRS485);
            this.FormBorderStyle = FormBorderStyle.None;
            this.Name = "RS485";
            this.Text = "RS485";
            this.tcRS485.Leave += new EventHandler(this.RS485_Leave);
            this.tcRS485.ResumeLayout(false);
            this.tpRS485.ResumeLayout(false);
            this.tblRS485.ResumeLayout(false);
            this.ResumeLayout(false);
        }
    }
}
