/*
 * Borderless form with one tab page holding a GCU type drop-down and a flash button. The
 * constructor builds the controls before creating the controller with this form as its view, so
 * the combo box exists before anything is set through SetGCUType. A click raises
 * FlashModbusMapToDevice and shows a wait cursor while its handlers run.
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
    /// Flash Modbus map page: GCU type choice and the button that sends the map sheet named in the
    /// settings to the device.
    /// </summary>
    public class FlashModbusMap : Form, IFlashModbusMapView
    {
        FlashModbusMapController controller;
        TabControl tcFlashModbusMap;
        TabPage tpFlashModbusMap;
        Label lblGCUType;
        ComboBox cmbGCUType;
        Button btnFlashModbusMap;

        public event EventHandler<EventArgs> FlashModbusMapToDevice;

        public FlashModbusMap()
        {
            InitializeComponent();
            controller = new FlashModbusMapController(this);
        }

        /// <summary>
        /// Binding a list replaces the drop-down's items; DropDownList style keeps the choice
        /// within them.
        /// </summary>
        public List<string> SetGCUType { set { cmbGCUType.DataSource = value; } }

        void btnFlashModbusMap_Click(object sender, EventArgs e)
        {
            // With no subscriber the click does nothing and the cursor is left unchanged.
            if (FlashModbusMapToDevice != null)
            {
                this.Cursor = Cursors.WaitCursor;
                FlashModbusMapToDevice(this, EventArgs.Empty);
                this.Cursor = Cursors.Default;
            }
        }

        void InitializeComponent()
        {
            this.tcFlashModbusMap = new TabControl();
            this.tpFlashModbusMap = new TabPage();
            this.lblGCUType = new Label();
            this.cmbGCUType = new ComboBox();
            this.btnFlashModbusMap = new Button();
            this.tcFlashModbusMap.SuspendLayout();
            this.tpFlashModbusMap.SuspendLayout();
            this.SuspendLayout();
            this.tcFlashModbusMap.Controls.Add(this.tpFlashModbusMap);
            this.tcFlashModbusMap.Dock = DockStyle.Fill;
            this.tcFlashModbusMap.Font = new Font("Arial", 12F);
            this.tcFlashModbusMap.Name = "tcFlashModbusMap";
            this.tcFlashModbusMap.Size = new Size(745, 600);
            this.tpFlashModbusMap.Controls.Add(this.lblGCUType);
            this.tpFlashModbusMap.Controls.Add(this.cmbGCUType);
            this.tpFlashModbusMap.Controls.Add(this.btnFlashModbusMap);
            this.tpFlashModbusMap.Name = "tpFlashModbusMap";
            this.tpFlashModbusMap.Padding = new Padding(3);
            this.tpFlashModbusMap.Text = "Flash Modbus Map";
            this.tpFlashModbusMap.UseVisualStyleBackColor = true;
            this.lblGCUType.Font = new Font("Arial", 9.75F);
            this.lblGCUType.Location = new Point(55, 40);
            this.lblGCUType.Name = "lblGCUType";
            this.lblGCUType.Size = new Size(188, 24);
            this.lblGCUType.Text = "GCU Type";
            this.lblGCUType.TextAlign = ContentAlignment.MiddleLeft;
            this.cmbGCUType.DropDownStyle = ComboBoxStyle.DropDownList;
            this.cmbGCUType.Font = new Font("Arial", 9.75F);
            this.cmbGCUType.Location = new Point(250, 40);
            this.cmbGCUType.Name = "cmbGCUType";
            this.cmbGCUType.Size = new Size(174, 24);
            this.btnFlashModbusMap.BackColor = Color.FromArgb(228, 232, 239);
            this.btnFlashModbusMap.Font = new Font("Arial", 11.25F);
            this.btnFlashModbusMap.Location = new Point(250, 90);
            this.btnFlashModbusMap.Name = "btnFlashModbusMap";
            this.btnFlashModbusMap.Size = new Size(174, 29);
            this.btnFlashModbusMap.Text = "Flash Modbus Map";
            this.btnFlashModbusMap.UseVisualStyleBackColor = false;
            this.btnFlashModbusMap.Click += new EventHandler(this.btnFlashModbusMap_Click);
            this.BackColor = Color.White;
            this.ClientSize = new Size(745, 600);
            this.Controls.Add(this.tcFlashModbusMap);
            this.FormBorderStyle = FormBorderStyle.None;
            this.Name = "FlashModbusMap";
            this.Text = "Flash Modbus Map";
            this.tcFlashModbusMap.ResumeLayout(false);
            this.tpFlashModbusMap.ResumeLayout(false);
            this.ResumeLayout(false);
        }
    }
}
