/*
 * Holds the editors for the shelter temperature settings: four numeric parameters, a
 * fault-notification choice picked from a bound list of strings, and a ten-row calibration table
 * that pairs a resistance with a temperature. Each numeric editor is reached through an int
 * property for its value and a decimal[] property for its step, minimum and maximum. Callers
 * should set a range before its value, because a value outside the current range is rejected.
 * Clicking a row's label sends that row's name, group, range and help text to a controller built
 * in the Load handler, so Load must run before any label click.
 */
using System;
using System.Collections.Generic;
using System.Windows.Forms;
using ATS.Classes;
using ATS.Controller;

namespace ATS.UI.UserControls
{
	public partial class ucShelterTemperature : UserControl
	{
		/// <summary>
		/// Created in the Load handler and null until then. Every label click handler calls through
		/// it, so a click before Load would throw a NullReferenceException.
		/// </summary>
		private MainFormController mainFormController;

		public ucShelterTemperature()
		{
			InitializeComponent();
		}

		/// <summary>
		/// The form holding this control must itself sit inside a MainForm. If ParentForm is null
		/// at either step, this throws NullReferenceException; if the outer form is of another
		/// type, the cast throws InvalidCastException.
		/// </summary>
		private void ucShelterTemperature_Load(object sender, EventArgs e)
		{
			mainFormController = new MainFormController((MainForm)ParentForm.ParentForm);
		}
		
		public List <string> SetCircuitFaultAction
		{
			set
			{
				// With a List<string> as DataSource and no ValueMember, each item's text is also
				// its SelectedValue. Bind the list before applying CircuitFaultAction or
				// CircuitFaultActionValue. An index is only valid within the bound list, and
				// rebinding can reset the selection.
				cmbCircuitFaultAction.DataSource = value;
			}
		}
		/// <summary>
		/// Convert.ToInt32 rounds a decimal to the nearest integer, with halves going to the even
		/// neighbour: 2.5 reads as 2 and 3.5 as 4. The setter rejects values outside
		/// Minimum..Maximum with ArgumentOutOfRangeException. The designer leaves every numeric
		/// editor at 0..50, so assigning 60 throws unless RangeHighTemperatureThreshold has raised
		/// the maximum first.
		/// </summary>
		public int HighTemperatureThreshold
		{
			get { return Convert.ToInt32(nudHighTemperatureTripThreshold.Value); }
			set { nudHighTemperatureTripThreshold.Value = value; }
		}

		/// <summary>
		/// Has the same rounding and range rule as HighTemperatureThreshold. Its bounds come from
		/// RangeHighTemperatureReturnThreshold, so apply that range before this value.
		/// </summary>
		public int HighTemperatureReturnThreshold
		{
			get { return Convert.ToInt32(nudHighTemperatureReturnThreshold.Value); }
			set { nudHighTemperatureReturnThreshold.Value = value; }
		}

		/// <summary>
		/// Has the same rounding and range rule as the other int properties. A monitoring delay of
		/// 55 fails against the designer's 0..50 range until RangeHighTemperatureMonitoringDelay
		/// widens it.
		/// </summary>
		public int HighTemperatureMonitoringDelay 
		{
			get { return Convert.ToInt32(nudHighTemperatureMonitoringDelay .Value ); }
			set { nudHighTemperatureMonitoringDelay.Value = value; }
		}
		/// <summary>
		/// Reads and writes the S2 run duration editor, with the same rounding and range checks.
		/// The designer caps it at 50 until RangeS2RunDuration changes the maximum.
		/// </summary>
		public int S2RunDuration
		{
			get { return Convert.ToInt32(nudS2RunDuration .Value ); }
			set { nudS2RunDuration.Value = value; }
		}
		/// <summary>
		/// This is a position in the list bound by SetCircuitFaultAction, not a stored code. It
		/// reads -1 when nothing is selected. Setting an index outside the bound list throws
		/// ArgumentOutOfRangeException, and rebinding a list in another order changes what a given
		/// index means.
		/// </summary>
		public int CircuitFaultAction 
		{
			get { return cmbCircuitFaultAction .SelectedIndex; }
			set { cmbCircuitFaultAction.SelectedIndex = value; }
		}
		/// <summary>
		/// Calibration row 1, resistance column. The value pairs with TemperaturePoint1 on the same
		/// row, and both are checked against their own Range properties when set.
		/// </summary>
		public int ResistancePoint1
		{
			get { return Convert.ToInt32(nudResistancePoint1 .Value ); }
			set { nudResistancePoint1.Value = value; }
		}
		public int ResistancePoint2 
		{
			get { return Convert.ToInt32(nudResistancePoint2 .Value ); }
			set { nudResistancePoint2.Value = value; }
		}
		public int ResistancePoint3
		{
			get { return Convert.ToInt32(nudResistancePoint3 .Value ); }
			set { nudResistancePoint3.Value = value; }
		}
		public int ResistancePoint4 
		{
			get { return Convert.ToInt32(nudResistancePoint4 .Value ); }
			set { nudResistancePoint4.Value = value; }
		}
		public int ResistancePoint5
		{
			get { return Convert.ToInt32(nudResistancePoint5 .Value ); }
			set { nudResistancePoint5.Value = value; }
		}
		public int ResistancePoint6
		{
			get { return Convert.ToInt32(nudResistancePoint6 .Value ); }
			set { nudResistancePoint6.Value = value; }
		}
		public int ResistancePoint7 
		{
			get { return Convert.ToInt32(nudResistancePoint7 .Value ); }
			set { nudResistancePoint7.Value = value; }
		}
		public int ResistancePoint8 
		{
			get { return Convert.ToInt32(nudResistancePoint8 .Value ); }
			set { nudResistancePoint8.Value = value; }
		}
		public int ResistancePoint9 
		{
			get { return Convert.ToInt32(nudResistancePoint9 .Value ); }
			set { nudResistancePoint9.Value = value; }
		}
		public int ResistancePoint10 
		{
			get { return Convert.ToInt32(nudResistancePoint10 .Value ); }
			set { nudResistancePoint10.Value = value; }
		}
		/// <summary>
		/// Calibration row 1, temperature column. Like every numeric editor here it starts with the
		/// designer's 0..50 range, so negative temperatures throw until RangeTemperaturePoint1
		/// lowers the minimum.
		/// </summary>
		public int TemperaturePoint1 
		{
			get { return Convert.ToInt32(nudTemperaturePoint1 .Value ); }
			set { nudTemperaturePoint1.Value = value; }
		}
		public int TemperaturePoint2 
		{
			get { return Convert.ToInt32(nudTemperaturePoint2 .Value ); }
			set { nudTemperaturePoint2.Value = value; }
		}
		public int TemperaturePoint3 
		{
			get { return Convert.ToInt32(nudTemperaturePoint3 .Value ); }
			set { nudTemperaturePoint3.Value = value; }
		}
		public int TemperaturePoint4 
		{
			get { return Convert.ToInt32(nudTemperaturePoint4 .Value ); }
			set { nudTemperaturePoint4.Value = value; }
		}
		public int TemperaturePoint5 
		{
			get { return Convert.ToInt32(nudTemperaturePoint5 .Value ); }
			set { nudTemperaturePoint5.Value = value; }
		}
		public int TemperaturePoint6 
		{
			get { return Convert.ToInt32(nudTemperaturePoint6 .Value ); }
			set { nudTemperaturePoint6.Value = value; }
		}
		public int TemperaturePoint7 
		{
			get { return Convert.ToInt32(nudTemperaturePoint7 .Value ); }
			set { nudTemperaturePoint7.Value = value; }
		}
		public int TemperaturePoint8 
		{
			get { return Convert.ToInt32(nudTemperaturePoint8 .Value ); }
			set { nudTemperaturePoint8.Value = value; }
		}
		public int TemperaturePoint9 
		{
			get { return Convert.ToInt32(nudTemperaturePoint9 .Value ); }
			set { nudTemperaturePoint9.Value = value; }
		}
		public int TemperaturePoint10 
		{
			get { return Convert.ToInt32(nudTemperaturePoint10 .Value ); }
			set { nudTemperaturePoint10.Value = value; }
		}
		
		/// <summary>
		/// The array layout is [Increment, Minimum, Maximum]. The getter passes Minimum and Maximum
		/// through Convert.ToInt32, so a bound of 0.5 comes back as 0 while Increment keeps its
		/// fraction. The label click handlers read it back as index 1 for min, 2 for max and 0 for
		/// step.
		/// </summary>
		public decimal[] RangeHighTemperatureThreshold
		{
			get { return new decimal[] { nudHighTemperatureTripThreshold.Increment, Convert.ToInt32(nudHighTemperatureTripThreshold.Minimum), Convert.ToInt32(nudHighTemperatureTripThreshold.Maximum) }; }
			// The array needs at least three elements; a shorter one throws
			// IndexOutOfRangeException partway through, after some of the properties have already
			// changed.
			set
			{
				// NumericUpDown rejects a negative Increment with ArgumentOutOfRangeException,
				// before Minimum or Maximum is touched.
				nudHighTemperatureTripThreshold.Increment = value[0];
				// Minimum is set before Maximum. If the new Minimum is above the current Maximum,
				// the control raises Maximum to match and pulls Value into range. For example,
				// with a 0..50 range and {1, 60, 100}, Minimum 60 first lifts Maximum to 60, then
				// the next line sets it to 100.
				nudHighTemperatureTripThreshold.Minimum = value[1];
				// If the new Maximum is below Minimum, the control lowers Minimum to match, and
				// Value is clamped to the new bounds. The previous value can therefore change
				// without any value setter being called.
				nudHighTemperatureTripThreshold.Maximum = value[2];
			}

		}
		/// <summary>
		/// Uses the same [Increment, Minimum, Maximum] layout and the same setter order as
		/// RangeHighTemperatureThreshold, applied to the return threshold editor.
		/// </summary>
		public decimal[] RangeHighTemperatureReturnThreshold
		{
			get { return new decimal[] { nudHighTemperatureReturnThreshold.Increment, Convert.ToInt32(nudHighTemperatureReturnThreshold.Minimum), Convert.ToInt32(nudHighTemperatureReturnThreshold.Maximum) }; }
			set
			{
				nudHighTemperatureReturnThreshold.Increment = value[0];
				nudHighTemperatureReturnThreshold.Minimum = value[1];
				nudHighTemperatureReturnThreshold.Maximum = value[2];
			}
		}
		/// <summary>
		/// Uses the same layout and order, applied to the monitoring delay editor; its getter feeds
		/// the delay label's click handler.
		/// </summary>
		public decimal[] RangeHighTemperatureMonitoringDelay
		{
			get { return new decimal[] { nudHighTemperatureMonitoringDelay.Increment, Convert.ToInt32(nudHighTemperatureMonitoringDelay.Minimum), Convert.ToInt32(nudHighTemperatureMonitoringDelay.Maximum) }; }
			set
			{
				nudHighTemperatureMonitoringDelay.Increment = value[0];
				nudHighTemperatureMonitoringDelay.Minimum = value[1];
				nudHighTemperatureMonitoringDelay.Maximum = value[2];
			}
		}
		/// <summary>
		/// Uses the same layout and order for the S2 run duration editor, read by
		/// lblS2RunDuration_Click.
		/// </summary>
		public decimal[] RangeS2RunDuration
		{
			get { return new decimal[] { nudS2RunDuration.Increment, Convert.ToInt32(nudS2RunDuration.Minimum), Convert.ToInt32(nudS2RunDuration.Maximum) }; }
			set
			{
				nudS2RunDuration.Increment = value[0];
				nudS2RunDuration.Minimum = value[1];
				nudS2RunDuration.Maximum = value[2];
			}
		}
		/// <summary>
		/// Row 1 resistance range. lblPoint1_Click combines it element by element with
		/// RangeTemperaturePoint1, so both arrays must keep the [Increment, Minimum, Maximum]
		/// order.
		/// </summary>
		public decimal[] RangeResistancePoint1
		{
			get { return new decimal[] { nudResistancePoint1.Increment, Convert.ToInt32(nudResistancePoint1.Minimum), Convert.ToInt32(nudResistancePoint1.Maximum) }; }
			set
			{
				nudResistancePoint1.Increment = value[0];
				nudResistancePoint1.Minimum = value[1];
				nudResistancePoint1.Maximum = value[2];
			}
		}
		public decimal[] RangeResistancePoint2 
		{
			get { return new decimal[] { nudResistancePoint2.Increment, Convert.ToInt32(nudResistancePoint2.Minimum), Convert.ToInt32(nudResistancePoint2.Maximum) }; }
			set
			{
				nudResistancePoint2.Increment = value[0];
				nudResistancePoint2.Minimum = value[1];
				nudResistancePoint2.Maximum = value[2];
			}
		}
		
		public decimal[] RangeResistancePoint3 
		{
			get { return new decimal[] { nudResistancePoint3.Increment, Convert.ToInt32(nudResistancePoint3.Minimum), Convert.ToInt32(nudResistancePoint3.Maximum) }; }
			set
			{
				nudResistancePoint3.Increment = value[0];
				nudResistancePoint3.Minimum = value[1];
				nudResistancePoint3.Maximum = value[2];
			}			
		}
		public decimal[] RangeResistancePoint4 
		{
			get { return new decimal[] { nudResistancePoint4.Increment, Convert.ToInt32(nudResistancePoint4.Minimum), Convert.ToInt32(nudResistancePoint4.Maximum) }; }
			set
			{
				nudResistancePoint4.Increment = value[0];
				nudResistancePoint4.Minimum = value[1];
				nudResistancePoint4.Maximum = value[2];
			}
		}
		public decimal[] RangeResistancePoint5 
		{
			get { return new decimal[] { nudResistancePoint5.Increment, Convert.ToInt32(nudResistancePoint5.Minimum), Convert.ToInt32(nudResistancePoint5.Maximum) }; }
			set
			{
				nudResistancePoint5.Increment = value[0];
				nudResistancePoint5.Minimum = value[1];
				nudResistancePoint5.Maximum = value[2];
			}
		}
		public decimal[] RangeResistancePoint6 
		{
			get { return new decimal[] { nudResistancePoint6.Increment, Convert.ToInt32(nudResistancePoint6.Minimum), Convert.ToInt32(nudResistancePoint6.Maximum) }; }
			set
			{
				nudResistancePoint6.Increment = value[0];
				nudResistancePoint6.Minimum = value[1];
				nudResistancePoint6.Maximum = value[2];
			}
		}
		public decimal[] RangeResistancePoint7 
		{
			get { return new decimal[] { nudResistancePoint7.Increment, Convert.ToInt32(nudResistancePoint7.Minimum), Convert.ToInt32(nudResistancePoint7.Maximum) }; }
			set
			{
				nudResistancePoint7.Increment = value[0];
				nudResistancePoint7.Minimum = value[1];
				nudResistancePoint7.Maximum = value[2];
			}
		}
		public decimal[] RangeResistancePoint8 
		{
			get { return new decimal[] { nudResistancePoint8.Increment, Convert.ToInt32(nudResistancePoint8.Minimum), Convert.ToInt32(nudResistancePoint8.Maximum) }; }
			set
			{
				nudResistancePoint8.Increment = value[0];
				nudResistancePoint8.Minimum = value[1];
				nudResistancePoint8.Maximum = value[2];
			}
		}
		public decimal[] RangeResistancePoint9 
		{
			get { return new decimal[] { nudResistancePoint9.Increment, Convert.ToInt32(nudResistancePoint9.Minimum), Convert.ToInt32(nudResistancePoint9.Maximum) }; }
			set
			{
				nudResistancePoint9.Increment = value[0];
				nudResistancePoint9.Minimum = value[1];
				nudResistancePoint9.Maximum = value[2];
			}
		}
		public decimal[] RangeResistancePoint10 
		{
			get { return new decimal[] { nudResistancePoint10.Increment, Convert.ToInt32(nudResistancePoint10.Minimum), Convert.ToInt32(nudResistancePoint10.Maximum) }; }
			set
			{
				nudResistancePoint10.Increment = value[0];
				nudResistancePoint10.Minimum = value[1];
				nudResistancePoint10.Maximum = value[2];
			}
		}
		
		/// <summary>
		/// Row 1 temperature range, combined with RangeResistancePoint1 in the row's click handler.
		/// Rows 2 to 10 follow the same pattern, one property per editor.
		/// </summary>
		public decimal[] RangeTemperaturePoint1 
		{
			get { return new decimal[] { nudTemperaturePoint1.Increment, Convert.ToInt32(nudTemperaturePoint1.Minimum), Convert.ToInt32(nudTemperaturePoint1.Maximum) }; }
			set
			{
				nudTemperaturePoint1.Increment = value[0];
				nudTemperaturePoint1.Minimum = value[1];
				nudTemperaturePoint1.Maximum = value[2];
			}
		}
		public decimal[] RangeTemperaturePoint2 
		{
			get { return new decimal[] { nudTemperaturePoint2.Increment, Convert.ToInt32(nudTemperaturePoint2.Minimum), Convert.ToInt32(nudTemperaturePoint2.Maximum) }; }
			set
			{
				nudTemperaturePoint2.Increment = value[0];
				nudTemperaturePoint2.Minimum = value[1];
				nudTemperaturePoint2.Maximum = value[2];
			}
		}
		public decimal[] RangeTemperaturePoint3 
		{
			get { return new decimal[] { nudTemperaturePoint3.Increment, Convert.ToInt32(nudTemperaturePoint3.Minimum), Convert.ToInt32(nudTemperaturePoint3.Maximum) }; }
			set
			{
				nudTemperaturePoint3.Increment = value[0];
				nudTemperaturePoint3.Minimum = value[1];
				nudTemperaturePoint3.Maximum = value[2];
			}
		}
		public decimal[] RangeTemperaturePoint4 
		{
			get { return new decimal[] { nudTemperaturePoint4.Increment, Convert.ToInt32(nudTemperaturePoint4.Minimum), Convert.ToInt32(nudTemperaturePoint4.Maximum) }; }
			set
			{
				nudTemperaturePoint4.Increment = value[0];
				nudTemperaturePoint4.Minimum = value[1];
				nudTemperaturePoint4.Maximum = value[2];
			}
		}
		public decimal[] RangeTemperaturePoint5 
		{
			get { return new decimal[] { nudTemperaturePoint5.Increment, Convert.ToInt32(nudTemperaturePoint5.Minimum), Convert.ToInt32(nudTemperaturePoint5.Maximum) }; }
			set
			{
				nudTemperaturePoint5.Increment = value[0];
				nudTemperaturePoint5.Minimum = value[1];
				nudTemperaturePoint5.Maximum = value[2];
			}
		}
		public decimal[] RangeTemperaturePoint6 
		{
			get { return new decimal[] { nudTemperaturePoint6.Increment, Convert.ToInt32(nudTemperaturePoint6.Minimum), Convert.ToInt32(nudTemperaturePoint6.Maximum) }; }
			set
			{
				nudTemperaturePoint6.Increment = value[0];
				nudTemperaturePoint6.Minimum = value[1];
				nudTemperaturePoint6.Maximum = value[2];
			}
		}
		public decimal[] RangeTemperaturePoint7 
		{
			get { return new decimal[] { nudTemperaturePoint7.Increment, Convert.ToInt32(nudTemperaturePoint7.Minimum), Convert.ToInt32(nudTemperaturePoint7.Maximum) }; }
			set
			{
				nudTemperaturePoint7.Increment = value[0];
				nudTemperaturePoint7.Minimum = value[1];
				nudTemperaturePoint7.Maximum = value[2];
			}
		}
		public decimal[] RangeTemperaturePoint8 
		{
			get { return new decimal[] { nudTemperaturePoint8.Increment, Convert.ToInt32(nudTemperaturePoint8.Minimum), Convert.ToInt32(nudTemperaturePoint8.Maximum) }; }
			set
			{
				nudTemperaturePoint8.Increment = value[0];
				nudTemperaturePoint8.Minimum = value[1];
				nudTemperaturePoint8.Maximum = value[2];
			}
		}
		public decimal[] RangeTemperaturePoint9 
		{
			get { return new decimal[] { nudTemperaturePoint9.Increment, Convert.ToInt32(nudTemperaturePoint9.Minimum), Convert.ToInt32(nudTemperaturePoint9.Maximum) }; }
			set
			{
				nudTemperaturePoint9.Increment = value[0];
				nudTemperaturePoint9.Minimum = value[1];
				nudTemperaturePoint9.Maximum = value[2];
			}
		}
		/// <summary>
		/// Row 10 temperature range, the last of the ten pairs read by lblPoint10_Click.
		/// </summary>
		public decimal[] RangeTemperaturePoint10
		{
			get { return new decimal[] { nudTemperaturePoint10.Increment, Convert.ToInt32(nudTemperaturePoint10.Minimum), Convert.ToInt32(nudTemperaturePoint10.Maximum) }; }
			set
			{
				nudTemperaturePoint10.Increment = value[0];
				nudTemperaturePoint10.Minimum = value[1];
				nudTemperaturePoint10.Maximum = value[2];
			}
		}

		/// <summary>
		/// Works on the item text rather than the index, because a plain List&lt;string&gt; binding
		/// makes each item its own value.
		/// </summary>
		public string CircuitFaultActionValue
		{
			// Throws NullReferenceException when nothing is selected or no list has been bound,
			// since SelectedValue is then null.
			get { return cmbCircuitFaultAction.SelectedValue.ToString(); }
			set { cmbCircuitFaultAction.SelectedValue = value; }
		}

		/// <summary>
		/// Each label click handler follows the same two steps: report the row to the controller,
		/// then pass the clicked label to SetForeColor.
		/// </summary>
		private void lblHighTemperatureTripThreshold_Click(object sender, EventArgs e)
		{
			// The first argument comes from the clicked label's Name. The group name is the title
			// with spaces removed, so "Shelter Temperature" becomes "ShelterTemperature". The
			// range array is read out of order, as min (1), max (2) and step (0). With the
			// designer defaults this passes "0", "50" and "1".
			mainFormController.SetInformation(InformationPanelStrings.ParseParameterName(((Label)sender).Name), lblShelterTemperatureTitle.Text.Replace(" ", ""),
			RangeHighTemperatureThreshold.GetValue(1).ToString(), RangeHighTemperatureThreshold.GetValue(2).ToString(), RangeHighTemperatureThreshold.GetValue(0).ToString(), InformationPanelStrings.HighTemperatureThreshold, "HighTemperatureTripThreshold", "");
			// Runs after SetInformation, with the same label that raised the click.
			mainFormController.SetForeColor(sender);
		}

		private void lblShelterTemperatureReturnThreshold_Click(object sender, EventArgs e)
		{
			// Passes the same argument pattern as the trip threshold handler, using the return
			// threshold's range. The element order 1, 2, 0 again turns [Increment, Minimum,
			// Maximum] into min, max, step.
			mainFormController.SetInformation(InformationPanelStrings.ParseParameterName(((Label)sender).Name), lblShelterTemperatureTitle.Text.Replace(" ", ""),
			RangeHighTemperatureReturnThreshold.GetValue(1).ToString(), RangeHighTemperatureReturnThreshold.GetValue(2).ToString(), RangeHighTemperatureReturnThreshold.GetValue(0).ToString(), InformationPanelStrings.HighTemperatureReturnThreshold, "HighTemperatureReturnThreshold", "");
			mainFormController.SetForeColor(sender);
		}

		private void lblShelterTemperatureMonitoringDelay_Click(object sender, EventArgs e)
		{
			// Uses the monitoring delay's range. The sender is cast to Label, so this handler only
			// works when wired to a Label, as the designer does.
			mainFormController.SetInformation(InformationPanelStrings.ParseParameterName(((Label)sender).Name), lblShelterTemperatureTitle.Text.Replace(" ",""),
			RangeHighTemperatureMonitoringDelay.GetValue(1).ToString(), RangeHighTemperatureMonitoringDelay.GetValue(2).ToString(), RangeHighTemperatureMonitoringDelay.GetValue(0).ToString(), InformationPanelStrings.HighTemperatureMonitoringDelay, "HighTemperatureMonitoringDelay", "");
			mainFormController.SetForeColor(sender);
		}

		private void lblS2RunDuration_Click(object sender, EventArgs e)
		{
			// Uses the S2 run duration range and help text, in the same min, max, step order.
			mainFormController.SetInformation(InformationPanelStrings.ParseParameterName(((Label)sender).Name), lblShelterTemperatureTitle.Text.Replace(" ", ""),
			RangeS2RunDuration.GetValue(1).ToString(), RangeS2RunDuration.GetValue(2).ToString(), RangeS2RunDuration.GetValue(0).ToString(), InformationPanelStrings.S2RunDuration, "S2RunDuration", "");
			mainFormController.SetForeColor(sender);
		}

		private void lblCircuitFaultAction_Click(object sender, EventArgs e)
		{
			// A combo box has no numeric range, so NAString is passed for min, max and step. The
			// identifier passed is "CircuitFaultAction", while the help text is
			// CircuitFaultNotification, matching the label's caption.
			mainFormController.SetInformation(InformationPanelStrings.ParseParameterName(((Label)sender).Name), lblShelterTemperatureTitle.Text.Replace(" ", ""),
				InformationPanelStrings.NAString, InformationPanelStrings.NAString, InformationPanelStrings.NAString, InformationPanelStrings.CircuitFaultNotification, "CircuitFaultAction", "");
			mainFormController.SetForeColor(sender);
		}

		private void lblPoint1_Click(object sender, EventArgs e)
		{
			// A calibration row has two editors, so each of min, max and step is built by
			// PointRes_TempMerge from the matching elements of the resistance and temperature
			// ranges. Those elements are passed as objects, not strings. Both editor identifiers
			// are passed at the end.
			mainFormController.SetInformation(InformationPanelStrings.ParseParameterName(((Label)sender).Name), lblShelterTemperatureTitle.Text.Replace(" ", ""),
			InformationPanelStrings.PointRes_TempMerge(RangeResistancePoint1.GetValue(1), RangeTemperaturePoint1.GetValue(1)), 
			InformationPanelStrings.PointRes_TempMerge(RangeResistancePoint1.GetValue(2), RangeTemperaturePoint1.GetValue(2)), 
			InformationPanelStrings.PointRes_TempMerge(RangeResistancePoint1.GetValue(0), RangeTemperaturePoint1.GetValue(0)),
			InformationPanelStrings.Point1, "ResistancePoint1","TemperaturePoint1");
			mainFormController.SetForeColor(sender);
		}

		private void lblPoint2_Click(object sender, EventArgs e)
		{
			// Row 2 follows the row 1 pattern, with its own pair of range properties and
			// identifiers.
			mainFormController.SetInformation(InformationPanelStrings.ParseParameterName(((Label)sender).Name), lblShelterTemperatureTitle.Text.Replace(" ", ""),
			InformationPanelStrings.PointRes_TempMerge(RangeResistancePoint2.GetValue(1), RangeTemperaturePoint2.GetValue(1)),
			InformationPanelStrings.PointRes_TempMerge(RangeResistancePoint2.GetValue(2), RangeTemperaturePoint2.GetValue(2)),
			InformationPanelStrings.PointRes_TempMerge(RangeResistancePoint2.GetValue(0), RangeTemperaturePoint2.GetValue(0)),
			InformationPanelStrings.Point2, "ResistancePoint2", "TemperaturePoint2");
			mainFormController.SetForeColor(sender);
		}

		private void lblPoint3_Click(object sender, EventArgs e)
		{
			mainFormController.SetInformation(InformationPanelStrings.ParseParameterName(((Label)sender).Name), lblShelterTemperatureTitle.Text.Replace(" ", ""),
			InformationPanelStrings.PointRes_TempMerge(RangeResistancePoint3.GetValue(1), RangeTemperaturePoint3.GetValue(1)),
			InformationPanelStrings.PointRes_TempMerge(RangeResistancePoint3.GetValue(2), RangeTemperaturePoint3.GetValue(2)),
			InformationPanelStrings.PointRes_TempMerge(RangeResistancePoint3.GetValue(0), RangeTemperaturePoint3.GetValue(0)),
			InformationPanelStrings.Point3, "ResistancePoint3", "TemperaturePoint3");
			mainFormController.SetForeColor(sender);
		}

		private void lblPoint4_Click(object sender, EventArgs e)
		{
			mainFormController.SetInformation(InformationPanelStrings.ParseParameterName(((Label)sender).Name), lblShelterTemperatureTitle.Text.Replace(" ", ""),
			InformationPanelStrings.PointRes_TempMerge(RangeResistancePoint4.GetValue(1), RangeTemperaturePoint4.GetValue(1)),
			InformationPanelStrings.PointRes_TempMerge(RangeResistancePoint4.GetValue(2), RangeTemperaturePoint4.GetValue(2)),
			InformationPanelStrings.PointRes_TempMerge(RangeResistancePoint4.GetValue(0), RangeTemperaturePoint4.GetValue(0)),
			InformationPanelStrings.Point4, "ResistancePoint4", "TemperaturePoint4");
			mainFormController.SetForeColor(sender);
		}

		private void lblPoint5_Click(object sender, EventArgs e)
		{
			// Row 5 follows the same pattern. Each row handler must use that row's pair of ranges,
			// or the panel shows another row's limits.
			mainFormController.SetInformation(InformationPanelStrings.ParseParameterName(((Label)sender).Name), lblShelterTemperatureTitle.Text.Replace(" ", ""),
			InformationPanelStrings.PointRes_TempMerge(RangeResistancePoint5.GetValue(1), RangeTemperaturePoint5.GetValue(1)),
			InformationPanelStrings.PointRes_TempMerge(RangeResistancePoint5.GetValue(2), RangeTemperaturePoint5.GetValue(2)),
			InformationPanelStrings.PointRes_TempMerge(RangeResistancePoint5.GetValue(0), RangeTemperaturePoint5.GetValue(0)),
			InformationPanelStrings.Point5, "ResistancePoint5", "TemperaturePoint5");
			mainFormController.SetForeColor(sender);
		}

		private void lblPoint6_Click(object sender, EventArgs e)
		{
			mainFormController.SetInformation(InformationPanelStrings.ParseParameterName(((Label)sender).Name), lblShelterTemperatureTitle.Text.Replace(" ", ""),
			InformationPanelStrings.PointRes_TempMerge(RangeResistancePoint6.GetValue(1), RangeTemperaturePoint6.GetValue(1)),
			InformationPanelStrings.PointRes_TempMerge(RangeResistancePoint6.GetValue(2), RangeTemperaturePoint6.GetValue(2)),
			InformationPanelStrings.PointRes_TempMerge(RangeResistancePoint6.GetValue(0), RangeTemperaturePoint6.GetValue(0)),
			InformationPanelStrings.Point6, "ResistancePoint6", "TemperaturePoint6");
			mainFormController.SetForeColor(sender);
		}

		private void lblPoint7_Click(object sender, EventArgs e)
		{
			mainFormController.SetInformation(InformationPanelStrings.ParseParameterName(((Label)sender).Name), lblShelterTemperatureTitle.Text.Replace(" ", ""),
			InformationPanelStrings.PointRes_TempMerge(RangeResistancePoint7.GetValue(1), RangeTemperaturePoint7.GetValue(1)),
			InformationPanelStrings.PointRes_TempMerge(RangeResistancePoint7.GetValue(2), RangeTemperaturePoint7.GetValue(2)),
			InformationPanelStrings.PointRes_TempMerge(RangeResistancePoint7.GetValue(0), RangeTemperaturePoint7.GetValue(0)),
			InformationPanelStrings.Point7, "ResistancePoint7", "TemperaturePoint7");
			mainFormController.SetForeColor(sender);
		}

		private void lblPoint8_Click(object sender, EventArgs e)
		{
			mainFormController.SetInformation(InformationPanelStrings.ParseParameterName(((Label)sender).Name), lblShelterTemperatureTitle.Text.Replace(" ", ""),
			InformationPanelStrings.PointRes_TempMerge(RangeResistancePoint8.GetValue(1), RangeTemperaturePoint8.GetValue(1)),
			InformationPanelStrings.PointRes_TempMerge(RangeResistancePoint8.GetValue(2), RangeTemperaturePoint8.GetValue(2)),
			InformationPanelStrings.PointRes_TempMerge(RangeResistancePoint8.GetValue(0), RangeTemperaturePoint8.GetValue(0)),
			InformationPanelStrings.Point8, "ResistancePoint8", "TemperaturePoint8");
			mainFormController.SetForeColor(sender);
		}

		private void lblPoint9_Click(object sender, EventArgs e)
		{
			// Row 9 follows the same pattern, with index 1 for min, 2 for max and 0 for step.
			mainFormController.SetInformation(InformationPanelStrings.ParseParameterName(((Label)sender).Name), lblShelterTemperatureTitle.Text.Replace(" ", ""),
			InformationPanelStrings.PointRes_TempMerge(RangeResistancePoint9.GetValue(1), RangeTemperaturePoint9.GetValue(1)), 
			InformationPanelStrings.PointRes_TempMerge(RangeResistancePoint9.GetValue(2), RangeTemperaturePoint9.GetValue(2)), 
			InformationPanelStrings.PointRes_TempMerge(RangeResistancePoint9.GetValue(0), RangeTemperaturePoint9.GetValue(0)),
			InformationPanelStrings.Point9, "ResistancePoint9", "TemperaturePoint9");
			mainFormController.SetForeColor(sender);
		}

		private void lblPoint10_Click(object sender, EventArgs e)
		{
			// For the last row, the min string merges the two row 10 minimums. With the designer
			// defaults, both sides are 0, the maximums 50 and the steps 1.
			mainFormController.SetInformation(InformationPanelStrings.ParseParameterName(((Label)sender).Name), lblShelterTemperatureTitle.Text.Replace(" ", ""),
				InformationPanelStrings.PointRes_TempMerge(RangeResistancePoint10.GetValue(1), RangeTemperaturePoint10.GetValue(1)),
				InformationPanelStrings.PointRes_TempMerge(RangeResistancePoint10.GetValue(2), RangeTemperaturePoint10.GetValue(2)), 
				InformationPanelStrings.PointRes_TempMerge(RangeResistancePoint10.GetValue(0), RangeTemperaturePoint10.GetValue(0)),
				InformationPanelStrings.Point10, "ResistancePoint10", "TemperaturePoint10");
			// Runs after SetInformation, the same order as every other label handler.
			mainFormController.SetForeColor(sender);
		}
	}
}
