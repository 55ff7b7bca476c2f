/*
 * Presents the battery low- and high-voltage monitoring settings as a view for
 * BatteryMonitoringController. Two monitoring user controls hold the values, the first for low
 * voltage and the second for high voltage, and each view property reads or writes one field of one
 * of them. The controller is built with this form after the controls are labelled. When focus
 * leaves the form or its tab control, the SaveData event is raised so its subscriber can store the
 * current values.
 */
#pragma warning disable 109

using System;
using System.Collections.Generic;
using System.Windows.Forms;
using ATS.View;
using ATS.UI.UserControls;
using ATS.Controller;

namespace ATS.UI
{
    public partial class BatteryMonitoring : Form, IBatteryMonitoringView
    {
        BatteryMonitoringController controller;

        public BatteryMonitoring()
        {
            InitializeComponent();

            // InitializeComponent gave both controls placeholder labels, which these lines
            // replace; delays are shown in seconds with no decimal places.
            ucMonitoringControl1.TypeName        = "Low Voltage";
            ucMonitoringControl1.DetectionName   = "Low Voltage Action";
            ucMonitoringControl1.TripName        = "Low Voltage Threshold";
            ucMonitoringControl1.ReturnName      = "Low Voltage Delay";
            ucMonitoringControl1.TripUnit        = "Volt";
            ucMonitoringControl1.ReturnUnit      = "Sec";
            ucMonitoringControl1.ReturnDecimalPlace = 0;

            ucMonitoringControl2.TypeName        = "High Voltage";
            ucMonitoringControl2.DetectionName   = "High Voltage Action";
            ucMonitoringControl2.TripName        = "High Voltage Threshold";
            ucMonitoringControl2.ReturnName      = "High Voltage Delay";
            ucMonitoringControl2.TripUnit        = "Volt";
            ucMonitoringControl2.ReturnUnit      = "Sec";
            ucMonitoringControl2.ReturnDecimalPlace = 0;

            // Created last, so the view properties already have labelled controls behind them when
            // the controller receives this form.
            controller = new BatteryMonitoringController(this);
        }

        #region interface members

        #region Low Voltage

        /// <summary>
        /// Write-only: the list supplies the entries offered by the low voltage action control, and
        /// LowVoltageAction reads or sets that control's Detection value.
        /// </summary>
        public List<String> SetLowVoltageAction
        {
            set { ucMonitoringControl1.SetDetection = value; }
        }

        public Int32 LowVoltageAction
        {
            get { return ucMonitoringControl1.Detection; }
            set { ucMonitoringControl1.Detection = value; }
        }

        public decimal LowVoltageThreshold
        {
            get { return ucMonitoringControl1.TripValue; }
            set { ucMonitoringControl1.TripValue = value; }
        }

        public Int32 LowVoltageDelay
        {
            // Convert.ToInt32 rounds a decimal to the nearest whole number, with halves going to
            // the even neighbour, so 2.5 gives 2 and 3.5 gives 4.
            get { return Convert.ToInt32(ucMonitoringControl1.ReturnValue); }
            set { ucMonitoringControl1.ReturnValue = value; }
        }

        #endregion //Low Voltage

        #region High Voltage

        public List<String> SetHighVoltageAction
        {
            set { ucMonitoringControl2.SetDetection = value; }
        }

        public Int32 HighVoltageAction
        {
            get { return ucMonitoringControl2.Detection; }
            set { ucMonitoringControl2.Detection = value; }
        }

        public decimal HighVoltageThreshold
        {
            get { return ucMonitoringControl2.TripValue; }
            set { ucMonitoringControl2.TripValue = value; }
        }

        public Int32 HighVoltageDelay
        {
            // Rounds the same way as LowVoltageDelay.
            get { return Convert.ToInt32(ucMonitoringControl2.ReturnValue); }
            set { ucMonitoringControl2.ReturnValue = value; }
        }
        #endregion //High Voltage
        #endregion

        /// <summary>
        /// Handles Leave from both the form and its tab control, turning loss of focus into a save
        /// request.
        /// </summary>
        private void BatteryMonitoring_Leave(object sender, EventArgs e)
        {
            SaveData(this, EventArgs.Empty);
        }

        public event EventHandler<EventArgs> SaveData;
        #region Range
        #region Low Voltage
        /// <summary>
        /// Passes the array to and from the low voltage control's trip range; the delay and high
        /// voltage variants below do the same for their inputs.
        /// </summary>
        public decimal[] SetRangeLowVoltageThreshold
        {
            set { ucMonitoringControl1.RangeTrip = value; }
            get { return ucMonitoringControl1.RangeTrip; }
        }

        public decimal[] SetRangeLowVoltageDelay
        {
            set { ucMonitoringControl1.RangeReturn = value; }
            get { return ucMonitoringControl1.RangeReturn; }
        }
        #endregion

        #region High Voltage
        public decimal[] SetRangeHighVoltageThreshold
        {
            set { ucMonitoringControl2.RangeTrip = value; }
            get { return ucMonitoringControl2.RangeTrip; }
        }

        public decimal[] SetRangeHighVoltageDelay
        {
            set { ucMonitoringControl2.RangeReturn = value; }
            get { return ucMonitoringControl2.RangeReturn; }
        }
        #endregion
        #endregion
    }
}
