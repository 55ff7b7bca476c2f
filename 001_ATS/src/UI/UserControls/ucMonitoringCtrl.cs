/*
 * A one-row settings control for a single monitored quantity. It has a name label, a detection
 * drop-down, and a threshold that can be edited in a numeric box or on a track bar, with the two
 * kept in step. The owning view fills the labels, the detection list and the threshold range
 * through properties, and reads the chosen values back the same way. When the control sits on the
 * S2 form, editing a trip or warning threshold pushes neighbouring thresholds on that form so that
 * over-thresholds stay a fixed gap above under-thresholds. Clicking a label sends a description to
 * the main form's information panel.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Windows.Forms;
using ATS.Classes;
using ATS.View;


namespace ATS.UI.UserControls
{
    public partial class ucMonitoringCtrl : UserControl, IMonitoringCtrlUCView
    {
        #region User Controls Variables

        /// <summary>
        /// Stays null until the Load handler creates it; both label click handlers depend on it.
        /// </summary>
        ATS.Controller.MainFormController mainFormController;

        #endregion

        #region User Controls

        public ucMonitoringCtrl()
        {
            InitializeComponent();
        }

        #endregion

        #region Properties

        //setting values to the list
        public List<string> SetDetection { set { cmbDetection.DataSource = value; } }

        public string TypeName
        {
            get { return lblTypeName.Text; }
            set { lblTypeName.Text = value; }
        }

        public string ThresholdName
        {
            get { return lblThreshold.Text; }
            set { lblThreshold.Text = value; }
        }

        public string ThresholdUnit
        {
            get { return lblThresholdUnit.Text; }
            set { lblThresholdUnit.Text = value; }
        }

        /// <summary>
        /// Index into the detection list, where index 0 disables the threshold inputs (see
        /// cmbDetection_SelectedIndexChanged); -1 clears the selection.
        /// </summary>
        public int Detection
        {
            get { return cmbDetection.SelectedIndex; }
            set { cmbDetection.SelectedIndex = value; }
        }

        /// <summary>
        /// Setting a value outside the box's Minimum..Maximum makes NumericUpDown throw
        /// ArgumentOutOfRangeException. A valid set also raises ValueChanged, which moves the track
        /// bar and may adjust S2 thresholds.
        /// </summary>
        public decimal Threshold
        {
            get { return nudThreshold.Value; }
            set { nudThreshold.Value = value; }
        }

        public int ThresholdDecimalPlace { set { nudThreshold.DecimalPlaces = value; } }

        //min,max and increment
        public decimal[] RangeThreshold
        {
            // Returns {increment, minimum, maximum}. The bounds pass through Convert.ToInt32,
            // which rounds half to even, so a minimum of 2.5 reads back as 2.
            get
            {
                return new decimal[] { nudThreshold.Increment, Convert.ToInt32(nudThreshold.Minimum), Convert.ToInt32(nudThreshold.Maximum) };
            }
            // Expects the same order: {increment, minimum, maximum}, e.g. {0.1, 0, 60} gives a
            // track bar of 0..60 and a box stepping by 0.1. The track bar bounds are set first
            // because changing the box's Minimum or Maximum can clamp its Value and fire
            // ValueChanged. That handler writes tbThreshold.Value, so the track bar must already
            // accept the new range.
            set
            {
                tbThreshold.Minimum = Convert.ToInt32(value[1]);
                tbThreshold.Maximum = Convert.ToInt32(value[2]);
                nudThreshold.Increment = value[0];
                nudThreshold.Minimum = value[1];
                nudThreshold.Maximum = value[2];
            }
        }

        #endregion

        #region Control Events

        //whenever trackbar value is change
        private void tbThreshold_Scroll(object sender, EventArgs e)
        {
            // The track bar only holds whole numbers, so its minimum can fall below a fractional
            // box minimum. Math.Max lifts the value back up: with minimum 0.5 the track bar allows
            // 0, and moving it to 0 gives the box 0.5.
            nudThreshold.Value = Math.Max(tbThreshold.Value, nudThreshold.Minimum);
        }

        //whenever value is input, update the trackbar value
        private void nudThreshold_ValueChanged(object sender, EventArgs e)
        {
            // Rounds to the nearest integer, with halves going to even, so that the value fits the
            // track bar's whole-number scale: 12.5 becomes 12 and 13.5 becomes 14.
            tbThreshold.Value = Convert.ToInt32(nudThreshold.Value);

            //Over Voltage won't be smaller than its under voltage threshold
            if (this.ParentForm.GetType() == typeof(View.S2))
            {
                S2 s2 = (S2)this.ParentForm;

                // Voltage thresholds are integers on S2 and are kept at least 2 apart. For
                // example, setting Over Voltage Trip to 230 while Under Voltage Trip is 229 gives
                // 230 <= 231, so Under Voltage Trip becomes 228; Over Voltage Warning is also
                // capped at 228.
                if (ThresholdName.Equals("Over Voltage Trip Threshold"))
                {
                    if ((sender as NumericUpDown).Value <= Convert.ToDecimal((s2.UnderVoltageTripThreshold)) + 2)
                    {
                        s2.UnderVoltageTripThreshold = Convert.ToInt32((sender as NumericUpDown).Value - 2);
                    }

                    if ((sender as NumericUpDown).Value <= Convert.ToDecimal((s2.OverVoltageWarningThreshold)) + 2)
                    {
                        s2.OverVoltageWarningThreshold = Convert.ToInt32((sender as NumericUpDown).Value - 2);
                    }
                }

                if (ThresholdName.Equals("Under Voltage Trip Threshold"))
                {
                    if ((sender as NumericUpDown).Value >= Convert.ToDecimal((s2.OverVoltageTripThreshold)) - 2)
                    {
                        s2.OverVoltageTripThreshold = Convert.ToInt32((sender as NumericUpDown).Value + 2);
                    }

                    if ((sender as NumericUpDown).Value >= Convert.ToDecimal((s2.UnderVoltageWarningThreshold)) - 2)
                    {
                        s2.UnderVoltageWarningThreshold = Convert.ToInt32((sender as NumericUpDown).Value + 2);
                    }
                }

                // Frequency thresholds are decimals with a gap of 1 and no integer conversion.
                // Setting Over Frequency Trip to 50.5 while Under Frequency Trip is 50 gives 50.5
                // <= 51, so Under Frequency Trip becomes 49.5.
                if (ThresholdName.Equals("Over Frequency Trip Threshold"))
                {
                    if ((sender as NumericUpDown).Value <= (s2.UnderFrequencyTripThreshold) + 1)
                    {
                        s2.UnderFrequencyTripThreshold = (sender as NumericUpDown).Value - 1;
                    }

                    if ((sender as NumericUpDown).Value <= (s2.OverFrequencyWarningThreshold) + 1)
                    {
                        s2.OverFrequencyWarningThreshold = (sender as NumericUpDown).Value - 1;
                    }
                }

                if (ThresholdName.Equals("Under Frequency Trip Threshold"))
                {
                    if ((sender as NumericUpDown).Value >= (s2.OverFrequencyTripThreshold) - 1)
                    {
                        s2.OverFrequencyTripThreshold = (sender as NumericUpDown).Value + 1;
                    }

                    if ((sender as NumericUpDown).Value >= (s2.UnderFrequencyWarningThreshold) - 1)
                    {
                        s2.UnderFrequencyWarningThreshold = (sender as NumericUpDown).Value + 1;
                    }
                }

                // A warning threshold is pushed on both sides: Over Voltage Warning must stay 2
                // above Under Voltage Warning and 2 below Over Voltage Trip.
                if (ThresholdName.Equals("Over Voltage Warning Threshold"))
                {
                    if ((sender as NumericUpDown).Value <= Convert.ToDecimal((s2.UnderVoltageWarningThreshold)) + 2)
                    {
                        s2.UnderVoltageWarningThreshold = Convert.ToInt32((sender as NumericUpDown).Value - 2);
                    }

                    if ((sender as NumericUpDown).Value >= Convert.ToDecimal((s2.OverVoltageTripThreshold)) - 2)
                    {
                        s2.OverVoltageTripThreshold = Convert.ToInt32((sender as NumericUpDown).Value + 2);
                    }
                }

                if (ThresholdName.Equals("Under Voltage Warning Threshold"))
                {
                    if ((sender as NumericUpDown).Value >= Convert.ToDecimal((s2.OverVoltageWarningThreshold)) - 2)
                    {
                        s2.OverVoltageWarningThreshold = Convert.ToInt32((sender as NumericUpDown).Value + 2);
                    }

                    if ((sender as NumericUpDown).Value <= Convert.ToDecimal((s2.UnderVoltageTripThreshold)) + 2)
                    {
                        s2.UnderVoltageTripThreshold = Convert.ToInt32((sender as NumericUpDown).Value - 2);
                    }
                }

                if (ThresholdName.Equals("Over Frequency Warning Threshold"))
                {
                    if ((sender as NumericUpDown).Value <= (s2.UnderFrequencyWarningThreshold) + 1)
                    {
                        s2.UnderFrequencyWarningThreshold = (sender as NumericUpDown).Value - 1;
                    }

                    if ((sender as NumericUpDown).Value >= (s2.OverFrequencyTripThreshold) - 1)
                    {
                        s2.OverFrequencyTripThreshold = (sender as NumericUpDown).Value + 1;
                    }
                }

                if (ThresholdName.Equals("Under Frequency Warning Threshold"))
                {
                    if ((sender as NumericUpDown).Value >= (s2.OverFrequencyWarningThreshold) - 1)
                    {
                        s2.OverFrequencyWarningThreshold = (sender as NumericUpDown).Value + 1;
                    }

                    if ((sender as NumericUpDown).Value <= (s2.UnderFrequencyTripThreshold) + 1)
                    {
                        s2.UnderFrequencyTripThreshold = (sender as NumericUpDown).Value - 1;
                    }
                }
            }
        }

        //disable the controls when "Required Detection Before Trip" is not requried
        private void cmbDetection_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Index 0 locks both threshold inputs; their values are kept, only editing stops.
            if (cmbDetection.SelectedIndex == 0)
            {
                nudThreshold.Enabled = false;
                tbThreshold.Enabled = false;
            }
            else
            {
                nudThreshold.Enabled = true;
                tbThreshold.Enabled = true;
            }
        }

        public string DetectionValue
        {
            get
            {
                // With a List<string> data source and no ValueMember, SelectedValue is the item
                // text itself; with nothing selected it is null and ToString throws.
                return cmbDetection.SelectedValue.ToString();
            }
            set
            {
                cmbDetection.SelectedValue = (value);
            }
        }

        #endregion

        #region Control Methods

        private void ucMonitoringCtrl_Load(object sender, EventArgs e)
        {
            // The form hosting this control must itself have MainForm as its ParentForm, otherwise
            // the cast fails.
            mainFormController = new ATS.Controller.MainFormController((MainForm)ParentForm.ParentForm);
        }

        //update information panel
        private void lblTypeName_Click(object sender, EventArgs e)
        {
            // The form name passed along is the third dot-separated part of the parent form's type
            // name, e.g. ATS.View.S2 gives "S2". The tooltip is looked up under "S2 " plus the
            // label text, and the parameter key strips spaces, e.g. "Over Voltage" becomes
            // "OverVoltageDetection".
            mainFormController.SetInformation(TypeName, ParentForm.GetType().ToString().Split('.')[2], InformationPanelStrings.NAString, InformationPanelStrings.NAString, InformationPanelStrings.NAString, InformationPanelStrings.tooltipStrings["S2 " + TypeName], TypeName.Replace(" ", "") + "Detection", "");

            mainFormController.SetForeColor(sender);
        }

        //update information panel
        private void lblThreshold_Click(object sender, EventArgs e)
        {
            // Minimum, maximum and step are taken from RangeThreshold at indexes 1, 2 and 0, so
            // the minimum and maximum shown are their rounded integer forms.
            mainFormController.SetInformation(ThresholdName, ParentForm.GetType().ToString().Split('.')[2], RangeThreshold.GetValue(1).ToString(), RangeThreshold.GetValue(2).ToString(), RangeThreshold.GetValue(0).ToString(), InformationPanelStrings.tooltipStrings["S2 " + ThresholdName], ThresholdName.Replace(" ", ""), "");

            mainFormController.SetForeColor(sender);
        }

        #endregion
    }
}
