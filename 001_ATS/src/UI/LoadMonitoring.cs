/*
 * Provides a Windows Forms page for load-monitoring settings: a "General" table with S2 supply
 * rating, CT location and load CT ratio, followed by three monitoring user controls for over
 * current, over load and unbalanced load. It implements ILoadMonitoringView, so the
 * LoadMonitoringController made in the constructor can push option lists and ranges and read or
 * write values through properties that map straight onto the controls. Losing focus raises
 * SaveData. Clicking a general label sends that parameter's range and help text to the parent
 * MainForm through a MainFormController created on Load.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Windows.Forms;
using ATS.Classes;
using ATS.Controller;
using ATS.View;

namespace ATS.UI
{
	public class LoadMonitoring : System.Windows.Forms.Form, ILoadMonitoringView
	{
		/// <summary>
		/// Stays null until LoadMonitoring_Load runs, so the label click handlers only work once
		/// the form is loaded inside its host.
		/// </summary>
		MainFormController mainFormController;
		private LoadMonitoringController controller;
		private System.ComponentModel.IContainer components;
        private System.Windows.Forms.TabControl tcLoadMonitoring;
        private System.Windows.Forms.TabPage tpLoadMonitoring;
        private UserControls.ucMonitoringControl ucMonitoringControl3;
        private UserControls.ucMonitoringControl ucMonitoringControl2;
        private UserControls.ucMonitoringControl ucMonitoringControl1;
        private System.Windows.Forms.TableLayoutPanel tblOutput;
        private System.Windows.Forms.Label lblLoadCTRatioUnit;
        private System.Windows.Forms.NumericUpDown nudS2SupplyRating;
        private System.Windows.Forms.Label lblGeneral;
        private System.Windows.Forms.Label lblS2SupplyRating;
        private System.Windows.Forms.Label lblCTLocation;
        private System.Windows.Forms.ComboBox cmbCTLocation;
        private System.Windows.Forms.Label lblS2SupplyRatingUnit;
        private System.Windows.Forms.NumericUpDown nudLoadCTRatio;
        private System.Windows.Forms.Label lblLoadCTRatio;
        /// <summary>
        /// Raised by LoadMonitoring_Leave with this form as sender and empty arguments.
        /// </summary>
        public event EventHandler<EventArgs> SaveData;

		public LoadMonitoring()
		{
			InitializeComponent();

            // These captions and units replace the designer defaults ("Trip", "Return", "Sec") set
            // in InitializeComponent, so they must come after it.
            ucMonitoringControl1.TypeName = "Over Current";
            ucMonitoringControl1.DetectionName = "Over Current Trip";
			ucMonitoringControl1.TripName = "Over Current Threshold";
            ucMonitoringControl1.ReturnName = "Over Current Delay";
			ucMonitoringControl1.TripUnit = "Amp";
            ucMonitoringControl1.ReturnUnit = "Sec";
			ucMonitoringControl1.TripDecimalPlace = 0;
            ucMonitoringControl1.ReturnDecimalPlace = 0;

            ucMonitoringControl2.TypeName = "Over Load";
            ucMonitoringControl2.DetectionName = "Over Load Trip";
			ucMonitoringControl2.TripName = "Over Load Threshold";
            ucMonitoringControl2.ReturnName = "Over Load Delay";
			ucMonitoringControl2.TripUnit = "%";
            ucMonitoringControl2.ReturnUnit = "Sec";
			ucMonitoringControl2.TripDecimalPlace = 0;
            ucMonitoringControl2.ReturnDecimalPlace = 0;

            ucMonitoringControl3.TypeName = "Unbalanced Load";
            ucMonitoringControl3.DetectionName = "Unbalanced Load Trip";
			ucMonitoringControl3.TripName = "Unbalanced Load Threshold";
            ucMonitoringControl3.ReturnName = "Unbalanced Load Delay";
			ucMonitoringControl3.TripUnit = "%";
            ucMonitoringControl3.ReturnUnit = "Sec";
			ucMonitoringControl3.TripDecimalPlace = 0;
            ucMonitoringControl3.ReturnDecimalPlace = 0;

			// The controller is given the view only after the controls are built and labelled, so
			// any property it touches refers to a real control.
			controller = new LoadMonitoringController(this);
		}

		#region ILoadMonitoringView members

		/// <summary>
		/// Write-only: the list becomes the detection choices of the first monitoring control,
		/// whose Detection value OverCurrentAction reads and writes as an int.
		/// </summary>
		public List<string> SetOverCurrentAction
		{
			set
			{
				ucMonitoringControl1.SetDetection = value;
			}
		}

		/// <summary>
		/// Replacing DataSource rebuilds the items; CTLocation is a SelectedIndex into this list,
		/// and CTLocationValue is the selected item itself.
		/// </summary>
		public List<string> SetCTLocation
		{
			set
			{
				cmbCTLocation.DataSource = value;
			}
		}

		public List<string> SetOverLoadAction
		{
			set
			{
				ucMonitoringControl2.SetDetection = value;
			}
		}

		public List<string> SetUnbalancedLoadAction
		{
			set
			{
				ucMonitoringControl3.SetDetection = value;
			}
		}

		/// <summary>
		/// NumericUpDown.Value throws ArgumentOutOfRangeException outside Minimum..Maximum, and the
		/// designer range is 0 to 7, so SetRangeS2SupplyRating must be applied before larger
		/// values. Convert.ToInt32 rounds half to even, so 2.5 reads back as 2.
		/// </summary>
		public int S2SupplyRating
		{
			get
			{
				return Convert.ToInt32(nudS2SupplyRating.Value);
			}
			set
			{
				nudS2SupplyRating.Value= value;
			}
		}

		/// <summary>
		/// Reads -1 when nothing is selected. Setting an index beyond the item count throws
		/// ArgumentOutOfRangeException.
		/// </summary>
		public int CTLocation
		{
			get
			{
				return cmbCTLocation.SelectedIndex;
			}
			set
			{
				cmbCTLocation.SelectedIndex = value;
			}
		}

		public int LoadCTRatio
		{
			get
			{
				return Convert.ToInt32(nudLoadCTRatio.Value);
			}
			set
			{
				nudLoadCTRatio.Value= value;
			}
		}

		public int OverCurrentAction
		{
			get
			{
				return ucMonitoringControl1.Detection;
			}
			set
			{
				ucMonitoringControl1.Detection = value;
			}
		}

		/// <summary>
		/// The trip value is a decimal and is rounded to an int by Convert.ToInt32, the same way as
		/// for the other threshold and delay getters.
		/// </summary>
		public int OverCurrentThreshold
		{
			get
			{
				return Convert.ToInt32(ucMonitoringControl1.TripValue);
			}
			set
			{
				ucMonitoringControl1.TripValue = value;
			}
		}

		public int OverCurrentDelay
		{
			get
			{
                return Convert.ToInt32(ucMonitoringControl1.ReturnValue);
			}
			set
			{
                ucMonitoringControl1.ReturnValue = value;
			}
		}

		public int OverLoadAction
		{
			get
			{
				return ucMonitoringControl2.Detection;
			}
			set
			{
				ucMonitoringControl2.Detection = value;
			}
		}

		public int OverLoadThreshold
		{
			get
			{
				return Convert.ToInt32(ucMonitoringControl2.TripValue);
			}
			set
			{
				ucMonitoringControl2.TripValue = value;
			}
		}

		public int OverLoadDelay
		{
			get
			{
                return Convert.ToInt32(ucMonitoringControl2.ReturnValue);
			}
			set
			{
                ucMonitoringControl2.ReturnValue = value;
			}
		}

		public int UnbalancedLoadAction
		{
			get
			{
				return ucMonitoringControl3.Detection;
			}
			set
			{
				ucMonitoringControl3.Detection = value;
			}
		}

		public int UnbalancedLoadThreshold
		{
			get
			{
				return Convert.ToInt32(ucMonitoringControl3.TripValue);
			}
			set
			{
				ucMonitoringControl3.TripValue = value;
			}
		}

		public int UnbalancedLoadDelay
		{
			get
			{
                return Convert.ToInt32(ucMonitoringControl3.ReturnValue);
			}
			set
			{
                ucMonitoringControl3.ReturnValue = value;
			}
		}
		#endregion

		/// <summary>
		/// Attached to both the form's and the tab control's Leave events, so a subscriber may see
		/// more than one SaveData for a single focus change.
		/// </summary>
		private void LoadMonitoring_Leave(object sender, EventArgs e)
		{
			SaveData(this, EventArgs.Empty);
		}

		#region ILoadMonitoringView Members


		/// <summary>
		/// The array layout is [Increment, Minimum, Maximum], and the setter needs at least three
		/// elements. Minimum is set before Maximum. NumericUpDown raises Maximum and Value to meet
		/// a Minimum above them, so from the designer range {1,0,7}, setting {1,10,100} briefly
		/// gives 10..10, then 10..100.
		/// </summary>
		public decimal[] SetRangeS2SupplyRating
		{
			get
			{
                return new decimal[] {nudS2SupplyRating.Increment, Convert.ToInt32(nudS2SupplyRating.Minimum), Convert.ToInt32(nudS2SupplyRating.Maximum) };
			}
			set
			{
				nudS2SupplyRating.Increment = value[0];
				nudS2SupplyRating.Minimum = value[1];
				nudS2SupplyRating.Maximum = value[2];
			}
		}

		public decimal[] SetRangeLoadCTRatio
		{
			get
			{
				return new decimal[] {nudLoadCTRatio.Increment, Convert.ToInt32(nudLoadCTRatio.Minimum), Convert.ToInt32(nudLoadCTRatio.Maximum) };
			}
			set
			{
				nudLoadCTRatio.Increment = value[0];
				nudLoadCTRatio.Minimum = value[1];
				nudLoadCTRatio.Maximum = value[2];
			}
		}

		/// <summary>
		/// Passes straight to the user control's RangeTrip, which the designer starts at {1, 0,
		/// 100}.
		/// </summary>
		public decimal[] SetRangeOverCurrentThreshold
		{
			get
			{
				return ucMonitoringControl1.RangeTrip;
			}
			set
			{
				ucMonitoringControl1.RangeTrip = value;
			}
		}

		public decimal[] SetRangeOverCurrentDelay
		{
			get
			{
				return ucMonitoringControl1.RangeReturn;
			}
			set
			{
                ucMonitoringControl1.RangeReturn = value;
			}
		}

		public decimal[] SetRangeOverLoadThreshold
		{
			get
			{
                return ucMonitoringControl2.RangeTrip;
			}
			set
			{
                ucMonitoringControl2.RangeTrip = value;
			}
		}

		public decimal[] SetRangeOverLoadDelay
		{
			get
			{
                return ucMonitoringControl2.RangeReturn;
			}
			set
			{
                ucMonitoringControl2.RangeReturn = value;
			}
		}

		public decimal[] SetRangeUnbalancedLoadThreshold
		{
			get
			{
                return ucMonitoringControl3.RangeTrip;
			}
			set
			{
                ucMonitoringControl3.RangeTrip = value;
			}
		}

		public decimal[] SetRangeUnbalancedLoadDelay
		{
			get
			{
                return ucMonitoringControl3.RangeReturn;
			}
			set
			{
                ucMonitoringControl3.RangeReturn = value;
			}
		}

		/// <summary>
		/// With a plain string list as DataSource and no ValueMember, SelectedValue is the item
		/// string itself.
		/// </summary>
		public string CTLocationValue
		{
			get
			{
				return cmbCTLocation.SelectedValue.ToString();
			}
			set
			{
				cmbCTLocation.SelectedValue = value;
			}
		}


		#endregion

		private void LoadMonitoring_Load(object sender, EventArgs e)
		{
			// The host's ParentForm must be a MainForm; otherwise the cast throws
			// InvalidCastException.
			mainFormController = new MainFormController((MainForm)this.ParentForm);
		}

		/// <summary>
		/// Reorders the range array into minimum, maximum and increment. For example, {1,0,7} sends
		/// "0", "7", "1". The parameter name comes from the clicked label's Name.
		/// </summary>
		private void lblS2SupplyRating_Click(object sender, EventArgs e)
		{
			mainFormController.SetInformation(
			InformationPanelStrings.ParseParameterName(((System.Windows.Forms.Label)sender).Name),
			"LoadMonitoring",
			SetRangeS2SupplyRating.GetValue(1).ToString(),
			SetRangeS2SupplyRating.GetValue(2).ToString(),
			SetRangeS2SupplyRating.GetValue(0).ToString(),
			InformationPanelStrings.S2SupplyRating,
			"S2SupplyRating", "");
			mainFormController.SetForeColor(sender);
		}

		/// <summary>
		/// CT location is a list choice with no numeric range, so all three range fields get
		/// NAString.
		/// </summary>
		private void lblCTLocation_Click(object sender, EventArgs e)
		{
			mainFormController.SetInformation(
			InformationPanelStrings.ParseParameterName(((System.Windows.Forms.Label)sender).Name),
			"LoadMonitoring",
			InformationPanelStrings.NAString,
			InformationPanelStrings.NAString,
			InformationPanelStrings.NAString,
			InformationPanelStrings.CTLocation,
			"CTLocation", "");
			mainFormController.SetForeColor(sender);
		}

		private void lblLoadCTRatio_Click(object sender, EventArgs e)
		{
			mainFormController.SetInformation(
			InformationPanelStrings.ParseParameterName(((System.Windows.Forms.Label)sender).Name),
			"LoadMonitoring",
			SetRangeLoadCTRatio.GetValue(1).ToString(),
			SetRangeLoadCTRatio.GetValue(2).ToString(),
			SetRangeLoadCTRatio.GetValue(0).ToString(),
			InformationPanelStrings.LoadCTRatio,
			"LoadCTRatio", "");
			mainFormController.SetForeColor(sender);
		}

		#region Windows Form Designer generated code
		/// <summary>
		/// Child controls are disposed by base.Dispose. Only the components container needs
		/// explicit disposal, and only when disposing is true.
		/// </summary>
		protected override void Dispose(bool disposing)
		{
			if (disposing)
			{
				if (components != null)
				{
					components.Dispose();
				}
			}
			base.Dispose(disposing);
		}

		/// <summary>
		/// Designer layout. Both NumericUpDowns get Maximum 7. Each monitoring control starts with
		/// Detection -1 and placeholder captions, which the constructor then overwrites.
		/// </summary>
		private void InitializeComponent()
		{
            this.tcLoadMonitoring = new System.Windows.Forms.TabControl();
            this.tblOutput = new System.Windows.Forms.TableLayoutPanel();
            this.lblLoadCTRatio = new System.Windows.Forms.Label();
            this.nudLoadCTRatio = new System.Windows.Forms.NumericUpDown();
            this.lblS2SupplyRatingUnit = new System.Windows.Forms.Label();
            this.cmbCTLocation = new System.Windows.Forms.ComboBox();
            this.lblCTLocation = new System.Windows.Forms.Label();
            this.lblS2SupplyRating = new System.Windows.Forms.Label();
            this.lblGeneral = new System.Windows.Forms.Label();
            this.nudS2SupplyRating = new System.Windows.Forms.NumericUpDown();
            this.lblLoadCTRatioUnit = new System.Windows.Forms.Label();
            this.ucMonitoringControl1 = new ATS.UI.UserControls.ucMonitoringControl();
            this.ucMonitoringControl2 = new ATS.UI.UserControls.ucMonitoringControl();
            this.ucMonitoringControl3 = new ATS.UI.UserControls.ucMonitoringControl();
            this.tpLoadMonitoring = new System.Windows.Forms.TabPage();
            this.tcLoadMonitoring.SuspendLayout();
            this.tblOutput.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.nudLoadCTRatio)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.nudS2SupplyRating)).BeginInit();
            this.tpLoadMonitoring.SuspendLayout();
            this.SuspendLayout();
            // 
            // tcLoadMonitoring
            // 
            this.tcLoadMonitoring.Controls.Add(this.tpLoadMonitoring);
            this.tcLoadMonitoring.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tcLoadMonitoring.Font = new System.Drawing.Font("Arial", 12F);
            this.tcLoadMonitoring.Location = new System.Drawing.Point(0, 0);
            this.tcLoadMonitoring.Name = "tcLoadMonitoring";
            this.tcLoadMonitoring.SelectedIndex = 0;
            this.tcLoadMonitoring.Size = new System.Drawing.Size(745, 600);
            this.tcLoadMonitoring.TabIndex = 4;
            // 
            // tblOutput
            // 
            this.tblOutput.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single;
            this.tblOutput.ColumnCount = 3;
            this.tblOutput.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 70F));
            this.tblOutput.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20F));
            this.tblOutput.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10F));
            this.tblOutput.Controls.Add(this.lblLoadCTRatioUnit, 2, 3);
            this.tblOutput.Controls.Add(this.nudS2SupplyRating, 1, 1);
            this.tblOutput.Controls.Add(this.lblGeneral, 0, 0);
            this.tblOutput.Controls.Add(this.lblS2SupplyRating, 0, 1);
            this.tblOutput.Controls.Add(this.lblCTLocation, 0, 2);
            this.tblOutput.Controls.Add(this.cmbCTLocation, 1, 2);
            this.tblOutput.Controls.Add(this.lblS2SupplyRatingUnit, 2, 1);
            this.tblOutput.Controls.Add(this.nudLoadCTRatio, 1, 3);
            this.tblOutput.Controls.Add(this.lblLoadCTRatio, 0, 3);
            this.tblOutput.Location = new System.Drawing.Point(55, 40);
            this.tblOutput.Name = "tblOutput";
            this.tblOutput.RowCount = 4;
            this.tblOutput.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25F));
            this.tblOutput.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25F));
            this.tblOutput.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25F));
            this.tblOutput.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25F));
            this.tblOutput.Size = new System.Drawing.Size(602, 120);
            this.tblOutput.TabIndex = 5;
            // 
            // lblLoadCTRatio
            // 
            this.lblLoadCTRatio.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left)));
            this.lblLoadCTRatio.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblLoadCTRatio.Location = new System.Drawing.Point(4, 88);
            this.lblLoadCTRatio.Name = "lblLoadCTRatio";
            this.lblLoadCTRatio.Size = new System.Drawing.Size(188, 31);
            this.lblLoadCTRatio.TabIndex = 10;
            this.lblLoadCTRatio.Text = "Load CT Ratio";
            this.lblLoadCTRatio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.lblLoadCTRatio.Click += new System.EventHandler(this.lblLoadCTRatio_Click);
            // 
            // nudLoadCTRatio
            // 
            this.nudLoadCTRatio.BorderStyle = System.Windows.Forms.BorderStyle.None;
            this.nudLoadCTRatio.Font = new System.Drawing.Font("Arial", 9.75F);
            this.nudLoadCTRatio.Location = new System.Drawing.Point(423, 93);
            this.nudLoadCTRatio.Margin = new System.Windows.Forms.Padding(3, 5, 3, 3);
            this.nudLoadCTRatio.Maximum = new decimal(new int[] {
            7,
            0,
            0,
            0});
            this.nudLoadCTRatio.Name = "nudLoadCTRatio";
            this.nudLoadCTRatio.Size = new System.Drawing.Size(113, 18);
            this.nudLoadCTRatio.TabIndex = 24;
            // 
            // lblS2SupplyRatingUnit
            // 
            this.lblS2SupplyRatingUnit.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblS2SupplyRatingUnit.Font = new System.Drawing.Font("Arial", 9.75F);
            this.lblS2SupplyRatingUnit.Location = new System.Drawing.Point(543, 30);
            this.lblS2SupplyRatingUnit.Name = "lblS2SupplyRatingUnit";
            this.lblS2SupplyRatingUnit.Size = new System.Drawing.Size(55, 28);
            this.lblS2SupplyRatingUnit.TabIndex = 26;
            this.lblS2SupplyRatingUnit.Text = "kW";
            this.lblS2SupplyRatingUnit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // cmbCTLocation
            // 
            this.tblOutput.SetColumnSpan(this.cmbCTLocation, 2);
            this.cmbCTLocation.Dock = System.Windows.Forms.DockStyle.Fill;
            this.cmbCTLocation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cmbCTLocation.FlatStyle = System.Windows.Forms.FlatStyle.Popup;
            this.cmbCTLocation.Font = new System.Drawing.Font("Arial", 9.75F);
            this.cmbCTLocation.FormattingEnabled = true;
            this.cmbCTLocation.Location = new System.Drawing.Point(423, 62);
            this.cmbCTLocation.Name = "cmbCTLocation";
            this.cmbCTLocation.Size = new System.Drawing.Size(175, 24);
            this.cmbCTLocation.TabIndex = 9;
            // 
            // lblCTLocation
            // 
            this.lblCTLocation.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left)));
            this.lblCTLocation.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblCTLocation.Location = new System.Drawing.Point(4, 59);
            this.lblCTLocation.Name = "lblCTLocation";
            this.lblCTLocation.Size = new System.Drawing.Size(188, 28);
            this.lblCTLocation.TabIndex = 1;
            this.lblCTLocation.Text = "CT Location";
            this.lblCTLocation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.lblCTLocation.Click += new System.EventHandler(this.lblCTLocation_Click);
            // 
            // lblS2SupplyRating
            // 
            this.lblS2SupplyRating.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left)));
            this.lblS2SupplyRating.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblS2SupplyRating.Location = new System.Drawing.Point(4, 30);
            this.lblS2SupplyRating.Name = "lblS2SupplyRating";
            this.lblS2SupplyRating.Size = new System.Drawing.Size(188, 28);
            this.lblS2SupplyRating.TabIndex = 0;
            this.lblS2SupplyRating.Text = "S2 Supply Rating";
            this.lblS2SupplyRating.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.lblS2SupplyRating.Click += new System.EventHandler(this.lblS2SupplyRating_Click);
            // 
            // lblGeneral
            // 
            this.lblGeneral.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.lblGeneral.BackColor = System.Drawing.Color.SlateGray;
            this.tblOutput.SetColumnSpan(this.lblGeneral, 3);
            this.lblGeneral.Font = new System.Drawing.Font("Arial", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblGeneral.ForeColor = System.Drawing.Color.White;
            this.lblGeneral.Location = new System.Drawing.Point(1, 1);
            this.lblGeneral.Margin = new System.Windows.Forms.Padding(0);
            this.lblGeneral.Name = "lblGeneral";
            this.lblGeneral.Size = new System.Drawing.Size(600, 28);
            this.lblGeneral.TabIndex = 4;
            this.lblGeneral.Text = "General";
            this.lblGeneral.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // nudS2SupplyRating
            // 
            this.nudS2SupplyRating.BorderStyle = System.Windows.Forms.BorderStyle.None;
            this.nudS2SupplyRating.Font = new System.Drawing.Font("Arial", 9.75F);
            this.nudS2SupplyRating.Location = new System.Drawing.Point(423, 35);
            this.nudS2SupplyRating.Margin = new System.Windows.Forms.Padding(3, 5, 3, 3);
            this.nudS2SupplyRating.Maximum = new decimal(new int[] {
            7,
            0,
            0,
            0});
            this.nudS2SupplyRating.Name = "nudS2SupplyRating";
            this.nudS2SupplyRating.Size = new System.Drawing.Size(113, 18);
            this.nudS2SupplyRating.TabIndex = 25;
            // 
            // lblLoadCTRatioUnit
            // 
            this.lblLoadCTRatioUnit.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblLoadCTRatioUnit.Font = new System.Drawing.Font("Arial", 9.75F);
            this.lblLoadCTRatioUnit.Location = new System.Drawing.Point(543, 88);
            this.lblLoadCTRatioUnit.Name = "lblLoadCTRatioUnit";
            this.lblLoadCTRatioUnit.Size = new System.Drawing.Size(55, 31);
            this.lblLoadCTRatioUnit.TabIndex = 27;
            this.lblLoadCTRatioUnit.Text = "/ 5";
            this.lblLoadCTRatioUnit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // ucMonitoringControl1
            // 
            this.ucMonitoringControl1.BackColor = System.Drawing.Color.White;
            this.ucMonitoringControl1.Detection = -1;
            this.ucMonitoringControl1.DetectionName = "Detection";
            this.ucMonitoringControl1.Location = new System.Drawing.Point(54, 180);
            this.ucMonitoringControl1.Margin = new System.Windows.Forms.Padding(4);
            this.ucMonitoringControl1.Name = "ucMonitoringControl1";
            this.ucMonitoringControl1.RangeReturn = new decimal[] {
        1M,
        0M,
        100M};
            this.ucMonitoringControl1.RangeTrip = new decimal[] {
        1M,
        0M,
        100M};
            this.ucMonitoringControl1.ReturnName = "Return";
            this.ucMonitoringControl1.ReturnUnit = "Sec";
            this.ucMonitoringControl1.ReturnValue = new decimal(new int[] {
            0,
            0,
            0,
            0});
            this.ucMonitoringControl1.Size = new System.Drawing.Size(602, 120);
            this.ucMonitoringControl1.TabIndex = 6;
            this.ucMonitoringControl1.TripName = "Trip";
            this.ucMonitoringControl1.TripUnit = "Sec";
            this.ucMonitoringControl1.TripValue = new decimal(new int[] {
            0,
            0,
            0,
            0});
            this.ucMonitoringControl1.TypeName = "Type Name";
            // 
            // ucMonitoringControl2
            // 
            this.ucMonitoringControl2.BackColor = System.Drawing.Color.White;
            this.ucMonitoringControl2.Detection = -1;
            this.ucMonitoringControl2.DetectionName = "Detection";
            this.ucMonitoringControl2.Location = new System.Drawing.Point(54, 320);
            this.ucMonitoringControl2.Margin = new System.Windows.Forms.Padding(4);
            this.ucMonitoringControl2.Name = "ucMonitoringControl2";
            this.ucMonitoringControl2.RangeReturn = new decimal[] {
        1M,
        0M,
        100M};
            this.ucMonitoringControl2.RangeTrip = new decimal[] {
        1M,
        0M,
        100M};
            this.ucMonitoringControl2.ReturnName = "Return";
            this.ucMonitoringControl2.ReturnUnit = "Sec";
            this.ucMonitoringControl2.ReturnValue = new decimal(new int[] {
            0,
            0,
            0,
            0});
            this.ucMonitoringControl2.Size = new System.Drawing.Size(602, 120);
            this.ucMonitoringControl2.TabIndex = 7;
            this.ucMonitoringControl2.TripName = "Trip";
            this.ucMonitoringControl2.TripUnit = "Sec";
            this.ucMonitoringControl2.TripValue = new decimal(new int[] {
            0,
            0,
            0,
            0});
            this.ucMonitoringControl2.TypeName = "Type Name";
            // 
            // ucMonitoringControl3
            // 
            this.ucMonitoringControl3.BackColor = System.Drawing.Color.White;
            this.ucMonitoringControl3.Detection = -1;
            this.ucMonitoringControl3.DetectionName = "Detection";
            this.ucMonitoringControl3.Location = new System.Drawing.Point(54, 462);
            this.ucMonitoringControl3.Margin = new System.Windows.Forms.Padding(4);
            this.ucMonitoringControl3.Name = "ucMonitoringControl3";
            this.ucMonitoringControl3.RangeReturn = new decimal[] {
        1M,
        0M,
        100M};
            this.ucMonitoringControl3.RangeTrip = new decimal[] {
        1M,
        0M,
        100M};
            this.ucMonitoringControl3.ReturnName = "Return";
            this.ucMonitoringControl3.ReturnUnit = "Sec";
            this.ucMonitoringControl3.ReturnValue = new decimal(new int[] {
            0,
            0,
            0,
            0});
            this.ucMonitoringControl3.Size = new System.Drawing.Size(602, 120);
            this.ucMonitoringControl3.TabIndex = 8;
            this.ucMonitoringControl3.TripName = "Trip";
            this.ucMonitoringControl3.TripUnit = "Sec";
            this.ucMonitoringControl3.TripValue = new decimal(new int[] {
            0,
            0,
            0,
            0});
            this.ucMonitoringControl3.TypeName = "Type Name";
            // 
            // tpLoadMonitoring
            // 
            this.tpLoadMonitoring.AutoScroll = true;
            this.tpLoadMonitoring.Controls.Add(this.ucMonitoringControl3);
            this.tpLoadMonitoring.Controls.Add(this.ucMonitoringControl2);
            this.tpLoadMonitoring.Controls.Add(this.ucMonitoringControl1);
            this.tpLoadMonitoring.Controls.Add(this.tblOutput);
            this.tpLoadMonitoring.Location = new System.Drawing.Point(4, 27);
            this.tpLoadMonitoring.Name = "tpLoadMonitoring";
            this.tpLoadMonitoring.Padding = new System.Windows.Forms.Padding(3);
            this.tpLoadMonitoring.Size = new System.Drawing.Size(737, 569);
            this.tpLoadMonitoring.TabIndex = 0;
            this.tpLoadMonitoring.Text = "Load Monitoring";
            this.tpLoadMonitoring.UseVisualStyleBackColor = true;
            // 
            // LoadMonitoring
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.White;
            this.ClientSize = new System.Drawing.Size(745, 600);
            this.Controls.Add(this.tcLoadMonitoring);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None;
            this.Name = "LoadMonitoring";
            this.Text = "Modbus";
            this.Load += new System.EventHandler(this.LoadMonitoring_Load);
            this.Leave += new System.EventHandler(this.LoadMonitoring_Leave);
            // mono raises no Leave on a form hosted in another form, but does on its tab control.
            this.tcLoadMonitoring.Leave += new System.EventHandler(this.LoadMonitoring_Leave);
            this.tcLoadMonitoring.ResumeLayout(false);
            this.tblOutput.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.nudLoadCTRatio)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.nudS2SupplyRating)).EndInit();
            this.tpLoadMonitoring.ResumeLayout(false);
            this.ResumeLayout(false);
		}
		#endregion
	}
}
