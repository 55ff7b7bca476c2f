/*
 * A settings block for one monitored quantity, made of a header, a detection drop-down, and a trip
 * and a return value that are each shown as a numeric box and a track bar kept in step. Callers
 * fill in the labels, units, ranges and detection list through the view interface properties and
 * read the chosen values back. When a trip or return value changes, the handlers move the partner
 * value so that a fixed gap set by the header text is kept. On BatteryMonitoring or S1 parent
 * forms they also push the matching limits on that form. Clicking a label sends its name, range
 * and tooltip to the main form's information panel through a controller built on Load.
 */
using ATS.Controller;
using ATS.Classes;
using ATS.View;
using System;
using System.Windows.Forms;
using System.Collections.Generic;
using ATS.Model;

namespace ATS.UI.UserControls
{
    public partial class ucMonitoringControl : UserControl, IMonitoringControlUCView
    {
        #region EVENTS AND MEMBERS
        /// <summary>
        /// This is assigned only in ucMonitoringControl_Load, so the label click handlers rely on
        /// Load having run before any click.
        /// </summary>
        MainFormController mainFormController;
        #endregion EVENTS AND MEMBERS
        #region CLASS AND FORM CONSTRUCTOR

        public ucMonitoringControl()
        {
            InitializeComponent();
        }

        #endregion CLASS AND FORM CONSTRUCTOR
        #region INTERFACE IMPLEMENTATION

        public List<string> SetDetection
        {
            // Assigning a new list rebinds the combo, so the selected index and the enabled state
            // set by cmbDetection_SelectedIndexChanged can change.
            set { cmbDetection.DataSource = value; }
        }

        public string TypeName
        {
            get { return lblMonitoringType.Text; }
            set { lblMonitoringType.Text = value; }
        }

        public string DetectionName
        {
            get { return lblDetection.Text; }
            set { lblDetection.Text = value; }
        }

        public string TripName
        {
            get { return lblTrip.Text; }
            set { lblTrip.Text = value; }
        }

        public string ReturnName
        {
            get { return lblReturn.Text; }
            set { lblReturn.Text = value; }
        }

        public string TripUnit
        {
            get { return lblTripUnit.Text; }
            set { lblTripUnit.Text = value; }
        }

        public string ReturnUnit
        {
            get { return lblReturnUnit.Text; }
            set { lblReturnUnit.Text = value; }
        }

        public int Detection
        {
            // This is an index into the bound list, and index 0 disables the value controls.
            // Setting an index past the end of the list throws ArgumentOutOfRangeException.
            get { return cmbDetection.SelectedIndex; }
            set { cmbDetection.SelectedIndex = value; }
        }

        public decimal TripValue
        {
            // Setting a value outside nudTrip's Minimum..Maximum throws, so RangeTrip should be
            // set first. A successful set runs nudTrip_ValueChanged, which may move the return
            // value as well.
            get { return nudTrip.Value; }
            set { nudTrip.Value = value; }
        }

        public decimal ReturnValue
        {
            get { return nudReturn.Value; }
            set { nudReturn.Value = value; }
        }

        public int TripDecimalPlace
        {
            set { nudTrip.DecimalPlaces = value; }
        }

        public int ReturnDecimalPlace
        {
            set { nudReturn.DecimalPlaces = value; }
        }

        /// <summary>
        /// The array layout is [increment, minimum, maximum]. The getter passes minimum and maximum
        /// through Convert.ToInt32, which rounds half to even, so a minimum of 47.5 reads back as
        /// 48.
        /// </summary>
        public decimal[] RangeTrip
        {
            get
            {
                return new decimal[]
                {
                    nudTrip.Increment,
                    Convert.ToInt32(nudTrip.Minimum),
                    Convert.ToInt32(nudTrip.Maximum)
                };
            }
            set
            {
                // A TrackBar holds only integers, so it gets rounded bounds while the numeric box
                // gets the exact ones. The array needs at least three elements. Narrowing the
                // numeric range pulls the current value inside it, which can raise ValueChanged
                // and run the gap logic.
                tbTrip.Minimum = Convert.ToInt32(value[1]);
                tbTrip.Maximum = Convert.ToInt32(value[2]);
                nudTrip.Increment = value[0];
                nudTrip.Minimum = value[1];
                nudTrip.Maximum = value[2];
            }
        }

        public decimal[] RangeReturn
        {
            get
            {
                return new decimal[]
                {
                    nudReturn.Increment,
                    Convert.ToInt32(nudReturn.Minimum),
                    Convert.ToInt32(nudReturn.Maximum)
                };
            }
            set
            {
                // This mirrors RangeTrip for the return pair, with the same [increment, minimum,
                // maximum] layout.
                tbReturn.Minimum = Convert.ToInt32(value[1]);
                tbReturn.Maximum = Convert.ToInt32(value[2]);
                nudReturn.Increment = value[0];
                nudReturn.Minimum = value[1];
                nudReturn.Maximum = value[2];
            }
        }

        #endregion INTERFACE IMPLEMENTATION
        #region USER DEFINED EVENTS

        private void tbTrip_Scroll(object sender, EventArgs e)
        {
            // The clamp is needed because the track bar bounds are rounded. With a numeric minimum
            // of 0.4 the track bar minimum becomes 0, and scrolling to 0 stores 0.4 rather than a
            // value below the box's range.
            nudTrip.Value = Math.Max(nudTrip.Minimum, Math.Min(nudTrip.Maximum, tbTrip.Value));
        }

        private void nudTrip_ValueChanged(object sender, EventArgs e)
        {
            // The track bar follows the box rounded half to even, so 49.5 moves it to 50.
            tbTrip.Value = Convert.ToInt32(nudTrip.Value);

            // For Under Voltage the return is kept at least 2 above the trip. Raising the trip to
            // 49 while the return is 50 sets the return to 51. That runs nudReturn_ValueChanged,
            // which finds 51 <= 49 + 2 and writes 49 back to the trip. Because that value is
            // unchanged, no further event fires and the exchange stops.
            if ((sender as System.Windows.Forms.NumericUpDown).Value >= this.ReturnValue - 2 && this.TypeName.Equals("Under Voltage"))
            {
                nudReturn.Value = (sender as System.Windows.Forms.NumericUpDown).Value + 2;
            }
            if ((sender as System.Windows.Forms.NumericUpDown).Value >= this.ReturnValue - 1 && this.TypeName.Equals("Under Frequency"))
            {
                nudReturn.Value = (sender as System.Windows.Forms.NumericUpDown).Value + 1;
            }

            // For the Over types the direction flips, so the return is kept at least 2 (voltage)
            // or 1 (frequency) below the trip.
            if ((sender as System.Windows.Forms.NumericUpDown).Value <= this.ReturnValue + 2 && this.TypeName.Equals("Over Voltage"))
            {
                nudReturn.Value = (sender as System.Windows.Forms.NumericUpDown).Value - 2;
            }
            if ((sender as System.Windows.Forms.NumericUpDown).Value <= this.ReturnValue + 1 && this.TypeName.Equals("Over Frequency"))
            {
                nudReturn.Value = (sender as System.Windows.Forms.NumericUpDown).Value - 1;
            }
            // The exact-type match means a form derived from BatteryMonitoring is skipped. Which
            // threshold is adjusted is chosen by this control's trip label text, and the two
            // thresholds are kept at least 1 apart.
            if (this.ParentForm.GetType() == typeof(BatteryMonitoring))
            {
                BatteryMonitoring batteryMonitoring = (BatteryMonitoring)this.ParentForm;
                if ((sender as System.Windows.Forms.NumericUpDown).Value <= batteryMonitoring.LowVoltageThreshold + 1 && this.TripName.Equals("High Voltage Threshold"))
                {
                    batteryMonitoring.LowVoltageThreshold = (sender as System.Windows.Forms.NumericUpDown).Value - 1;
                }
                if ((sender as System.Windows.Forms.NumericUpDown).Value >= batteryMonitoring.HighVoltageThreshold - 1 && this.TripName.Equals("Low Voltage Threshold"))
                {
                    batteryMonitoring.HighVoltageThreshold = (sender as System.Windows.Forms.NumericUpDown).Value + 1;
                }
            }
            // On S1 the over and under trip limits live in different controls, so this keeps a gap
            // of 2 between the two voltage trips and 1 between the two frequency trips across the
            // form.
            if (this.ParentForm.GetType() == typeof(S1))
            {
                S1 s1 = (S1)this.ParentForm;
                if ((sender as System.Windows.Forms.NumericUpDown).Value <= s1.UnderVoltageTrip + 2 && this.TripName.Equals("Over Voltage Trip"))
                {
                    // The voltage limits on S1 are integers, hence the conversion, and the frequency
                    // limits are decimals.
                    s1.UnderVoltageTrip = Convert.ToInt32((sender as System.Windows.Forms.NumericUpDown).Value - 2);
                }
                if ((sender as System.Windows.Forms.NumericUpDown).Value >= s1.OverVoltageTrip - 2 && this.TripName.Equals("Under Voltage Trip"))
                {
                    s1.OverVoltageTrip = Convert.ToInt32((sender as System.Windows.Forms.NumericUpDown).Value + 2);
                }
                if ((sender as System.Windows.Forms.NumericUpDown).Value <= s1.UnderFrequencyTrip + 1 && this.TripName.Equals("Over Frequency Trip"))
                {
                    s1.UnderFrequencyTrip = (sender as System.Windows.Forms.NumericUpDown).Value - 1;
                }
                if ((sender as System.Windows.Forms.NumericUpDown).Value >= s1.OverFrequencyTrip - 1 && this.TripName.Equals("Under Frequency Trip"))
                {
                    s1.OverFrequencyTrip = (sender as System.Windows.Forms.NumericUpDown).Value + 1;
                }
            }
        }

        private void tbReturn_Scroll(object sender, EventArgs e)
        {
            // This mirrors tbTrip_Scroll for the return pair.
            nudReturn.Value = Math.Max(nudReturn.Minimum, Math.Min(nudReturn.Maximum, tbReturn.Value));
        }

        private void nudReturn_ValueChanged(object sender, EventArgs e)
        {
            // This mirrors nudTrip_ValueChanged: a moving return pushes the trip so the same
            // per-type gap holds.
            tbReturn.Value = Convert.ToInt32(nudReturn.Value);

            if ((sender as System.Windows.Forms.NumericUpDown).Value <= this.TripValue + 2 && this.TypeName.Equals("Under Voltage"))
            {
                nudTrip.Value = (sender as System.Windows.Forms.NumericUpDown).Value - 2;
            }
            if ((sender as System.Windows.Forms.NumericUpDown).Value <= this.TripValue + 1 && this.TypeName.Equals("Under Frequency"))
            {
                nudTrip.Value = (sender as System.Windows.Forms.NumericUpDown).Value - 1;
            }

            if ((sender as System.Windows.Forms.NumericUpDown).Value >= this.TripValue - 2 && this.TypeName.Equals("Over Voltage"))
            {
                nudTrip.Value = (sender as System.Windows.Forms.NumericUpDown).Value + 2;
            }
            if ((sender as System.Windows.Forms.NumericUpDown).Value >= this.TripValue - 1 && this.TypeName.Equals("Over Frequency"))
            {
                nudTrip.Value = (sender as System.Windows.Forms.NumericUpDown).Value + 1;
            }
            // Only S1 is checked here, because battery thresholds are adjusted from the trip side
            // only. The return limits on the form are matched by return label text.
            if (this.ParentForm.GetType() == typeof(S1))
            {
                S1 s1 = (S1)this.ParentForm;
                if ((sender as System.Windows.Forms.NumericUpDown).Value <= s1.UnderVoltageReturn + 2 && this.ReturnName.Equals("Over Voltage Return"))
                {
                    s1.UnderVoltageReturn = Convert.ToInt32((sender as System.Windows.Forms.NumericUpDown).Value - 2);
                }
                if ((sender as System.Windows.Forms.NumericUpDown).Value >= s1.OverVoltageReturn - 2 && this.ReturnName.Equals("Under Voltage Return"))
                {
                    s1.OverVoltageReturn = Convert.ToInt32((sender as System.Windows.Forms.NumericUpDown).Value + 2);
                }
                if ((sender as System.Windows.Forms.NumericUpDown).Value <= s1.UnderFrequencyReturn + 1 && this.ReturnName.Equals("Over Frequency Return"))
                {
                    s1.UnderFrequencyReturn = (sender as System.Windows.Forms.NumericUpDown).Value - 1;
                }
                if ((sender as System.Windows.Forms.NumericUpDown).Value >= s1.OverFrequencyReturn - 1 && this.ReturnName.Equals("Under Frequency Return"))
                {
                    s1.OverFrequencyReturn = (sender as System.Windows.Forms.NumericUpDown).Value + 1;
                }
            }
        }

        private void cmbDetection_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Index 0 disables all four value controls. Any other index enables them, including -1
            // when nothing is selected.
            if (cmbDetection.SelectedIndex == 0)
            {
                nudTrip.Enabled = false;
                nudReturn.Enabled = false;
                tbTrip.Enabled = false;
                tbReturn.Enabled = false;
            }
            else
            {
                nudTrip.Enabled = true;
                nudReturn.Enabled = true;
                tbTrip.Enabled = true;
                tbReturn.Enabled = true;
            }
        }

        public string DetectionValue
        {
            // With a list of strings as the data source, SelectedValue is the selected string
            // itself. Setting it selects the matching item.
            get { return cmbDetection.SelectedValue.ToString(); }
            set { cmbDetection.SelectedValue = value; }
        }
        #endregion USER DEFINED EVENTS

        private void ucMonitoringControl_Load(object sender, EventArgs e)
        {
            // The controller is built from the parent form's own parent cast to MainForm, so this
            // control must sit on a form hosted inside MainForm.
            mainFormController = new MainFormController((MainForm)this.ParentForm.ParentForm);
        }

        private void lblDetection_Click(object sender, EventArgs e)
        {
            // The second argument is the third dot-separated part of the parent form's full type
            // name, so a type named A.B.C gives C. Detection has no numeric range, so N/A is sent
            // for minimum, maximum and step. The tooltip is looked up by the label's current text,
            // and the last key is that text with spaces removed.
            this.mainFormController.SetInformation(this.DetectionName,
                                                   this.ParentForm.GetType().ToString().Split('.')[2],
                                                   InformationPanelStrings.NAString,
                                                   InformationPanelStrings.NAString,
                                                   InformationPanelStrings.NAString,
                                                   InformationPanelStrings.tooltipStrings[this.DetectionName],
                                                   this.DetectionName.Replace(" ", ""),
                                                   "");
            this.mainFormController.SetForeColor(sender);
        }

        private void lblTrip_Click(object sender, EventArgs e)
        {
            // The range arguments are sent in the order minimum, maximum, increment. Minimum and
            // maximum come from RangeTrip as rounded integers, while the increment is exact.
            this.mainFormController.SetInformation(this.TripName,
                                                   this.ParentForm.GetType().ToString().Split('.')[2],
                                                   this.RangeTrip.GetValue(1).ToString(),
                                                   this.RangeTrip.GetValue(2).ToString(),
                                                   this.RangeTrip.GetValue(0).ToString(),
                                                   InformationPanelStrings.tooltipStrings[this.TripName],
                                                   this.TripName.Replace(" ", ""),
                                                   "");
            this.mainFormController.SetForeColor(sender);
        }

        private void lblReturn_Click(object sender, EventArgs e)
        {
            // This matches lblTrip_Click, using the return label text and RangeReturn.
            this.mainFormController.SetInformation(this.ReturnName,
                                                   this.ParentForm.GetType().ToString().Split('.')[2],
                                                   this.RangeReturn.GetValue(1).ToString(),
                                                   this.RangeReturn.GetValue(2).ToString(),
                                                   this.RangeReturn.GetValue(0).ToString(),
                                                   InformationPanelStrings.tooltipStrings[this.ReturnName],
                                                   this.ReturnName.Replace(" ", ""),
                                                   "");
            this.mainFormController.SetForeColor(sender);
        }
    }
}
