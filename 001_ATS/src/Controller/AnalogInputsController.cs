/*
 * Connects the analog input F settings screen to the shared device model reached through
 * MainFormController.at1000Device, in both directions. The load methods push option lists, allowed
 * ranges and the current model values into the view. SaveData runs when the view raises its
 * SaveData event. It rebuilds the model's property objects from whatever the view holds for the
 * chosen input type. That type can be a plain mode that resets everything to fixed defaults,
 * digital input F, or shelter temperature. SetInputSource builds the list of input sources that
 * digital input F may pick, leaving out any source already taken by another digital input.
 */
#region

using System;
using System.Collections.Generic;
using ATS.Properties;
using System.Linq;

using System.Windows.Forms;

using ATS.Classes;

using ATS.Model;
using ATS.View;

#endregion

namespace ATS.Controller
{
    /// <summary>
    /// Holds no copy of the settings itself: every load reads straight from the static device model
    /// and every save replaces objects on it, so other code that reads that model sees the new
    /// values as soon as SaveData returns.
    /// </summary>
    public class AnalogInputsController
    {
        #region Variables & Constructors

        /// <summary>
        /// instance of AnalogInputView
        /// </summary>
        private IAnalogInputView view;

        /// <summary>
        /// Initializes a new instance of the AnalogInputsController class
        /// </summary>
        public AnalogInputsController(IAnalogInputView view)
        {
            // The view is kept for the controller's lifetime; every load and save method reads or
            // writes its properties, so it must not be null.
            this.view = view;
            // Subscribing here means saving is driven entirely by the view: SaveData is called
            // only when the view raises the event, never by this controller. A second controller
            // built on the same view would also subscribe and write to the model as well.
            view.SaveData += this.SaveData;
        }

        #endregion

        #region Methods

        /// <summary>
        /// Initialize
        /// </summary>
        public void Initialize()
        {
            // Only the input type data is loaded here; the digital input and shelter temperature
            // pages are filled by their own public methods, which the caller invokes separately.
            LoadMasterData();
        }

        /// <summary>
        /// Load Master Data
        /// </summary>
        private void LoadMasterData()
        {
            // When the module's battery monitoring value is 0, the choice of input types is cut
            // down to the first two entries of MasterData.InputFTypeSelection. Any other value
            // offers every entry.
            if (MainFormController.at1000Device.Module.BatteryMonitoring.PropertyValue == 0)
            {
                // Take(2) keeps indices 0 and 1, so with battery monitoring at 0 the view can only
                // produce selection 0 or 1. The shelter temperature branch in SaveData (selection
                // 2) is then not reachable from this list.
                view.SetInputFTypeSelection = MasterData.InputFTypeSelection.Take(2).ToList();
            }
            else
            {
                // ToList gives the view its own list, so changes the view makes to it do not alter
                // MasterData.
                view.SetInputFTypeSelection = MasterData.InputFTypeSelection.ToList();
            }
            // Set after the option list so the stored index refers to a list the view already
            // holds; the index is used as-is, not checked against the shortened list.
            view.InputTypeSelection = MainFormController.at1000Device.AnalogInputF.InputTypeSelection.PropertyValue;
        }

        /// <summary>
        /// Fills the digital input F page: first the source choices, then the fixed option lists
        /// and delay range, then the values stored in the model. Callers that change another
        /// input's source can call this again to refresh which sources are still free.
        /// </summary>
        public void LoadAndSetDigitalInputData()
        {
            // Runs first so the pruned source list is in the view before DigitalInputFSource is
            // assigned below.
            SetInputSource();

            // Polarity, action and activation lists come from MasterData unfiltered; their stored
            // indices are the same indices SaveData later passes to ElementAt on these lists.
            view.SetDigitalInputFPolarity = MasterData.Polarity.ToList();
            view.SetDigitalInputFAction = MasterData.Actions.ToList();
            view.SetDigitalInputFActivation = MasterData.Activation.ToList();
            // Passes the range object itself from the model's RangeActivationDelay, so the view
            // limits the delay input to whatever range the model defines.
            view.SetRangeFActivationDelay = MainFormController.at1000Device.AnalogInputF.DigitalInputF.RangeActivationDelay.SetRange;

            // The stored source value is an index into the full MasterData.InputSources list,
            // handed to the view unchanged.
            view.DigitalInputFSource = MainFormController.at1000Device.AnalogInputF.DigitalInputF.Source.PropertyValue;
            view.DigitalInputFPolarity = MainFormController.at1000Device.AnalogInputF.DigitalInputF.Polarity.PropertyValue;
            view.DigitalInputFAction = MainFormController.at1000Device.AnalogInputF.DigitalInputF.Action.PropertyValue;
            view.DigitalInputFActivation = MainFormController.at1000Device.AnalogInputF.DigitalInputF.Activation.PropertyValue;
            // The delay is an integer value; SaveData later turns it back into text with ToString
            // for the display part of the property.
            view.DigitalInputFActivationDelay = MainFormController.at1000Device.AnalogInputF.DigitalInputF.ActivationDelay.PropertyValue;
            // The name is read from the display text rather than the integer value, because
            // SaveData stores the name as text with value 0.
            view.DigitalInputFName = MainFormController.at1000Device.AnalogInputF.DigitalInputF.Name.PropertyDisplayValue;
        }

        /// <summary>
        /// Fills the shelter temperature page: the circuit fault action choices, a range for every
        /// numeric field, then the current model values. Resistance and temperature values come as
        /// ten pairs, point 1 to point 10, and are loaded in the same numbered order.
        /// </summary>
        public void LoadShelterTemperatureData()
        {
            // The circuit fault action choices come from MasterData.Switch; the value stored is an
            // index into that list.
            view.SetCircuitFaultAction = MasterData.Switch.ToList();
            // Ranges are assigned before the values below so each field already has its limits
            // when its value arrives.
            view.SetRangeHighTemperatureThreshold = MainFormController.at1000Device.AnalogInputF.ShelterTemperature.SetRangeHighTemperatureTripThreshold.SetRange;
            view.SetRangeHighTemperatureReturnThreshold = MainFormController.at1000Device.AnalogInputF.ShelterTemperature.SetRangeHighTemperatureReturnThreshold.SetRange;
            view.SetRangeShelterTemperatureMonitoringDelay = MainFormController.at1000Device.AnalogInputF.ShelterTemperature.SetRangeHighTemperatureMonitoringDelay.SetRange;
            view.SetRangeS2RunDuration = MainFormController.at1000Device.AnalogInputF.ShelterTemperature.SetRangeS2RunDuration.SetRange;

            // Ten resistance ranges follow, one per calibration point; each pairs by number with
            // the temperature point of the same index.
            view.SetRangeResistancePoint1 = MainFormController.at1000Device.AnalogInputF.ShelterTemperature.SetRangeResistancePoint1.SetRange;
            view.SetRangeResistancePoint2 = MainFormController.at1000Device.AnalogInputF.ShelterTemperature.SetRangeResistancePoint2.SetRange;
            view.SetRangeResistancePoint3 = MainFormController.at1000Device.AnalogInputF.ShelterTemperature.SetRangeResistancePoint3.SetRange;
            view.SetRangeResistancePoint4 = MainFormController.at1000Device.AnalogInputF.ShelterTemperature.SetRangeResistancePoint4.SetRange;
            view.SetRangeResistancePoint5 = MainFormController.at1000Device.AnalogInputF.ShelterTemperature.SetRangeResistancePoint5.SetRange;
            view.SetRangeResistancePoint6 = MainFormController.at1000Device.AnalogInputF.ShelterTemperature.SetRangeResistancePoint6.SetRange;
            view.SetRangeResistancePoint7 = MainFormController.at1000Device.AnalogInputF.ShelterTemperature.SetRangeResistancePoint7.SetRange;
            view.SetRangeResistancePoint8 = MainFormController.at1000Device.AnalogInputF.ShelterTemperature.SetRangeResistancePoint8.SetRange;
            view.SetRangeResistancePoint9 = MainFormController.at1000Device.AnalogInputF.ShelterTemperature.SetRangeResistancePoint9.SetRange;
            view.SetRangeResistancePoint10 = MainFormController.at1000Device.AnalogInputF.ShelterTemperature.SetRangeResistancePoint10.SetRange;

            // Temperature ranges for the same ten points, in the same order as the resistance
            // ranges.
            view.SetRangeTemperaturePoint1 = MainFormController.at1000Device.AnalogInputF.ShelterTemperature.SetRangeTemperaturePoint1.SetRange;
            view.SetRangeTemperaturePoint2 = MainFormController.at1000Device.AnalogInputF.ShelterTemperature.SetRangeTemperaturePoint2.SetRange;
            view.SetRangeTemperaturePoint3 = MainFormController.at1000Device.AnalogInputF.ShelterTemperature.SetRangeTemperaturePoint3.SetRange;
            view.SetRangeTemperaturePoint4 = MainFormController.at1000Device.AnalogInputF.ShelterTemperature.SetRangeTemperaturePoint4.SetRange;
            view.SetRangeTemperaturePoint5 = MainFormController.at1000Device.AnalogInputF.ShelterTemperature.SetRangeTemperaturePoint5.SetRange;
            view.SetRangeTemperaturePoint6 = MainFormController.at1000Device.AnalogInputF.ShelterTemperature.SetRangeTemperaturePoint6.SetRange;
            view.SetRangeTemperaturePoint7 = MainFormController.at1000Device.AnalogInputF.ShelterTemperature.SetRangeTemperaturePoint7.SetRange;
            view.SetRangeTemperaturePoint8 = MainFormController.at1000Device.AnalogInputF.ShelterTemperature.SetRangeTemperaturePoint8.SetRange;
            view.SetRangeTemperaturePoint9 = MainFormController.at1000Device.AnalogInputF.ShelterTemperature.SetRangeTemperaturePoint9.SetRange;
            view.SetRangeTemperaturePoint10 = MainFormController.at1000Device.AnalogInputF.ShelterTemperature.SetRangeTemperaturePoint10.SetRange;

            // From here the model's current values are copied into the view; nothing is computed
            // or validated in this method.
            view.HighTemperatureThreshold = MainFormController.at1000Device.AnalogInputF.ShelterTemperature.HighTemperatureTripThreshold.PropertyValue;
            view.HighTemperatureReturnThreshold = MainFormController.at1000Device.AnalogInputF.ShelterTemperature.HighTemperatureReturnThreshold.PropertyValue;
            view.ShelterTemperatureMonitoringDelay = MainFormController.at1000Device.AnalogInputF.ShelterTemperature.HighTemperatureMonitoringDelay.PropertyValue;
            view.S2RunDuration = MainFormController.at1000Device.AnalogInputF.ShelterTemperature.S2RunDuration.PropertyValue;
            view.CircuitFaultAction = MainFormController.at1000Device.AnalogInputF.ShelterTemperature.CircuitFaultAction.PropertyValue;

            // Resistance values for points 1 to 10; SaveData writes them back in the same order.
            view.ResistancePoint1 = MainFormController.at1000Device.AnalogInputF.ShelterTemperature.ResistancePoint1.PropertyValue;
            view.ResistancePoint2 = MainFormController.at1000Device.AnalogInputF.ShelterTemperature.ResistancePoint2.PropertyValue;
            view.ResistancePoint3 = MainFormController.at1000Device.AnalogInputF.ShelterTemperature.ResistancePoint3.PropertyValue;
            view.ResistancePoint4 = MainFormController.at1000Device.AnalogInputF.ShelterTemperature.ResistancePoint4.PropertyValue;
            view.ResistancePoint5 = MainFormController.at1000Device.AnalogInputF.ShelterTemperature.ResistancePoint5.PropertyValue;
            view.ResistancePoint6 = MainFormController.at1000Device.AnalogInputF.ShelterTemperature.ResistancePoint6.PropertyValue;
            view.ResistancePoint7 = MainFormController.at1000Device.AnalogInputF.ShelterTemperature.ResistancePoint7.PropertyValue;
            view.ResistancePoint8 = MainFormController.at1000Device.AnalogInputF.ShelterTemperature.ResistancePoint8.PropertyValue;
            view.ResistancePoint9 = MainFormController.at1000Device.AnalogInputF.ShelterTemperature.ResistancePoint9.PropertyValue;
            view.ResistancePoint10 = MainFormController.at1000Device.AnalogInputF.ShelterTemperature.ResistancePoint10.PropertyValue;

            // Temperature values for points 1 to 10, matching the resistance points above by
            // index.
            view.TemperaturePoint1 = MainFormController.at1000Device.AnalogInputF.ShelterTemperature.TemperaturePoint1.PropertyValue;
            view.TemperaturePoint2 = MainFormController.at1000Device.AnalogInputF.ShelterTemperature.TemperaturePoint2.PropertyValue;
            view.TemperaturePoint3 = MainFormController.at1000Device.AnalogInputF.ShelterTemperature.TemperaturePoint3.PropertyValue;
            view.TemperaturePoint4 = MainFormController.at1000Device.AnalogInputF.ShelterTemperature.TemperaturePoint4.PropertyValue;
            view.TemperaturePoint5 = MainFormController.at1000Device.AnalogInputF.ShelterTemperature.TemperaturePoint5.PropertyValue;
            view.TemperaturePoint6 = MainFormController.at1000Device.AnalogInputF.ShelterTemperature.TemperaturePoint6.PropertyValue;
            view.TemperaturePoint7 = MainFormController.at1000Device.AnalogInputF.ShelterTemperature.TemperaturePoint7.PropertyValue;
            view.TemperaturePoint8 = MainFormController.at1000Device.AnalogInputF.ShelterTemperature.TemperaturePoint8.PropertyValue;
            view.TemperaturePoint9 = MainFormController.at1000Device.AnalogInputF.ShelterTemperature.TemperaturePoint9.PropertyValue;
            view.TemperaturePoint10 = MainFormController.at1000Device.AnalogInputF.ShelterTemperature.TemperaturePoint10.PropertyValue;
        }

        /// <summary>
        /// Save Data Available in View into Model
        /// </summary>
        /// <param name="sender">The Sender</param>
        /// <param name="e">The Event Args</param>
        public void SaveData(object sender, EventArgs e)
        {
            // Always rebuilt first, whatever the selection. The integer is the view's index and
            // the text is looked up in the full MasterData.InputFTypeSelection list with
            // ElementAt. That call throws ArgumentOutOfRangeException if the index is negative or
            // past the end, so the model is then left unchanged.
            MainFormController.at1000Device.AnalogInputF.InputTypeSelection = new PropertyModel("", "", "", "", view.InputTypeSelection, MasterData.InputFTypeSelection.ElementAt(view.InputTypeSelection), false, 1);

            // A full, unfiltered copy of the input sources is used for the text lookups below, not
            // the pruned list given to the view.
            List<string> source = MasterData.InputSources.ToList();

            // Selection 0 resets both sub-pages to fixed defaults, so switching back to this type
            // clears any digital input or temperature settings saved earlier. The only value still
            // taken from the view is the name. Selections other than 0, 1 or 2 skip all three
            // branches and save only the input type.
            if (view.InputTypeSelection == 0)
            {
                // Source index 0 and its text from the full source list.
                MainFormController.at1000Device.AnalogInputF.DigitalInputF.Source =
                    new PropertyModel("Analog Input", "Digital Input F", "inputSource", "Input Source", 0,
                    source.ElementAt(0), false, 1);
                MainFormController.at1000Device.AnalogInputF.DigitalInputF.Polarity =
                    new PropertyModel("Analog Input", "Digital Input F", "polarity", "Polarity", 0,
                    MasterData.Polarity.ElementAt(0), false, 1);
                MainFormController.at1000Device.AnalogInputF.DigitalInputF.Action =
                    new PropertyModel("Analog Input", "Digital Input F", "action", "Action", 0,
                    MasterData.Actions.ElementAt(0), false, 1);
                // Activation defaults to index 3, so MasterData.Activation must have at least four
                // entries or ElementAt throws here.
                MainFormController.at1000Device.AnalogInputF.DigitalInputF.Activation =
                    new PropertyModel("Analog Input", "Digital Input F", "activation", "Activation", 3,
                    MasterData.Activation.ElementAt(3), false, 1);
                // The delay default is 1, with its display text written directly as "1" to match.
                MainFormController.at1000Device.AnalogInputF.DigitalInputF.ActivationDelay =
                    new PropertyModel("Analog Input", "Digital Input F", "activationDelay", "Activation Delay", 1, "1", false, 1);
                // The name keeps the view's text even when everything else is reset; it is the
                // only property here built with true as the boolean argument.
                MainFormController.at1000Device.AnalogInputF.DigitalInputF.Name =
                    new PropertyModel("Analog Input", "Digital Input F", "name", "Name", 0, view.DigitalInputFName, true, 1);
                // Shelter temperature properties are built with empty strings for the first four
                // arguments and the display text; only the number carries the setting. Defaults:
                // trip 35, return 30, monitoring delay 10, S2 run duration 2, circuit fault action
                // 0.
                MainFormController.at1000Device.AnalogInputF.ShelterTemperature.HighTemperatureTripThreshold =
                    new PropertyModel("", "", "", "", 35, "", false, 1);
                MainFormController.at1000Device.AnalogInputF.ShelterTemperature.HighTemperatureReturnThreshold =
                    new PropertyModel("", "", "", "", 30, "", false, 1);
                MainFormController.at1000Device.AnalogInputF.ShelterTemperature.HighTemperatureMonitoringDelay =
                    new PropertyModel("", "", "", "", 10, "", false, 1);
                MainFormController.at1000Device.AnalogInputF.ShelterTemperature.S2RunDuration =
                    new PropertyModel("", "", "", "", 2, "", false, 1);
                MainFormController.at1000Device.AnalogInputF.ShelterTemperature.CircuitFaultAction =
                    new PropertyModel("", "", "", "", 0, "", false, 1);
                // Default resistance points fall from 1491 at point 1 through 826, 482, 293, 184,
                // 119, 79, 53 and 36 to 25 at point 10, so the list goes down as the point number
                // rises.
                MainFormController.at1000Device.AnalogInputF.ShelterTemperature.ResistancePoint1 =
                    new PropertyModel("", "", "", "", 1491, "", false, 1);
                MainFormController.at1000Device.AnalogInputF.ShelterTemperature.ResistancePoint2 =
                    new PropertyModel("", "", "", "", 826, "", false, 1);
                MainFormController.at1000Device.AnalogInputF.ShelterTemperature.ResistancePoint3 =
                    new PropertyModel("", "", "", "", 482, "", false, 1);
                MainFormController.at1000Device.AnalogInputF.ShelterTemperature.ResistancePoint4 =
                    new PropertyModel("", "", "", "", 293, "", false, 1);
                MainFormController.at1000Device.AnalogInputF.ShelterTemperature.ResistancePoint5 =
                    new PropertyModel("", "", "", "", 184, "", false, 1);
                MainFormController.at1000Device.AnalogInputF.ShelterTemperature.ResistancePoint6 =
                    new PropertyModel("", "", "", "", 119, "", false, 1);
                MainFormController.at1000Device.AnalogInputF.ShelterTemperature.ResistancePoint7 =
                    new PropertyModel("", "", "", "", 79, "", false, 1);
                MainFormController.at1000Device.AnalogInputF.ShelterTemperature.ResistancePoint8 =
                    new PropertyModel("", "", "", "", 53, "", false, 1);
                MainFormController.at1000Device.AnalogInputF.ShelterTemperature.ResistancePoint9 =
                    new PropertyModel("", "", "", "", 36, "", false, 1);
                MainFormController.at1000Device.AnalogInputF.ShelterTemperature.ResistancePoint10 =
                    new PropertyModel("", "", "", "", 25, "", false, 1);
                // Default temperature points rise by 15 at each step, from 15 at point 1 to 150 at
                // point 10. Each one pairs with the resistance point of the same number above, so
                // point 1 is 1491 with 15 and point 10 is 25 with 150.
                MainFormController.at1000Device.AnalogInputF.ShelterTemperature.TemperaturePoint1 =
                    new PropertyModel("", "", "", "", 15, "", false, 1);
                MainFormController.at1000Device.AnalogInputF.ShelterTemperature.TemperaturePoint2 =
                    new PropertyModel("", "", "", "", 30, "", false, 1);
                MainFormController.at1000Device.AnalogInputF.ShelterTemperature.TemperaturePoint3 =
                    new PropertyModel("", "", "", "", 45, "", false, 1);
                MainFormController.at1000Device.AnalogInputF.ShelterTemperature.TemperaturePoint4 =
                    new PropertyModel("", "", "", "", 60, "", false, 1);
                MainFormController.at1000Device.AnalogInputF.ShelterTemperature.TemperaturePoint5 =
                    new PropertyModel("", "", "", "", 75, "", false, 1);
                MainFormController.at1000Device.AnalogInputF.ShelterTemperature.TemperaturePoint6 =
                    new PropertyModel("", "", "", "", 90, "", false, 1);
                MainFormController.at1000Device.AnalogInputF.ShelterTemperature.TemperaturePoint7 =
                    new PropertyModel("", "", "", "", 105, "", false, 1);
                MainFormController.at1000Device.AnalogInputF.ShelterTemperature.TemperaturePoint8 =
                    new PropertyModel("", "", "", "", 120, "", false, 1);
                MainFormController.at1000Device.AnalogInputF.ShelterTemperature.TemperaturePoint9 =
                    new PropertyModel("", "", "", "", 135, "", false, 1);
                MainFormController.at1000Device.AnalogInputF.ShelterTemperature.TemperaturePoint10 =
                    new PropertyModel("", "", "", "", 150, "", false, 1);
            }

            // Selection 1 writes only digital input F from the view; the shelter temperature
            // properties keep whatever they held before. Each index is turned into text with
            // ElementAt on the matching MasterData list, which throws on an out-of-range index.
            if (view.InputTypeSelection == 1)
            {
                // The view's source index is looked up in the full source list built above.
                MainFormController.at1000Device.AnalogInputF.DigitalInputF.Source =
                    new PropertyModel("Analog Input", "Digital Input F", "inputSource", "Input Source", view.DigitalInputFSource,
                    source.ElementAt(view.DigitalInputFSource), false, 1);
                MainFormController.at1000Device.AnalogInputF.DigitalInputF.Polarity =
                    new PropertyModel("Analog Input", "Digital Input F", "polarity", "Polarity", view.DigitalInputFPolarity,
                    MasterData.Polarity.ElementAt(view.DigitalInputFPolarity), false, 1);
                MainFormController.at1000Device.AnalogInputF.DigitalInputF.Action =
                    new PropertyModel("Analog Input", "Digital Input F", "action", "Action", view.DigitalInputFAction,
                    MasterData.Actions.ElementAt(view.DigitalInputFAction), false, 1);
                MainFormController.at1000Device.AnalogInputF.DigitalInputF.Activation =
                    new PropertyModel("Analog Input", "Digital Input F", "activation", "Activation", view.DigitalInputFActivation,
                    MasterData.Activation.ElementAt(view.DigitalInputFActivation), false, 1);
                // The delay is stored twice, as the integer value and as its decimal text, for
                // example 5 and "5".
                MainFormController.at1000Device.AnalogInputF.DigitalInputF.ActivationDelay =
                    new PropertyModel("Analog Input", "Digital Input F", "activationDelay", "Activation Delay",
                    view.DigitalInputFActivationDelay, view.DigitalInputFActivationDelay.ToString(), false, 1);
                // As in the reset branch, the name is saved as text with value 0.
                MainFormController.at1000Device.AnalogInputF.DigitalInputF.Name =
                    new PropertyModel("Analog Input", "Digital Input F", "name", "Name", 0, view.DigitalInputFName, true, 1);
            }

            // Selection 2 copies the shelter temperature fields from the view and leaves the
            // digital input F properties untouched. No check is made that trip is above return or
            // that the points are ordered, so whatever the view allows is stored.
            if (view.InputTypeSelection == 2)
            {
                // Built the same way as the defaults: four empty strings and empty display text,
                // with only the view's number carried.
                MainFormController.at1000Device.AnalogInputF.ShelterTemperature.HighTemperatureTripThreshold =
                    new PropertyModel("", "", "", "", view.HighTemperatureThreshold, "", false, 1);
                MainFormController.at1000Device.AnalogInputF.ShelterTemperature.HighTemperatureReturnThreshold =
                    new PropertyModel("", "", "", "", view.HighTemperatureReturnThreshold, "", false, 1);
                MainFormController.at1000Device.AnalogInputF.ShelterTemperature.HighTemperatureMonitoringDelay =
                    new PropertyModel("", "", "", "", view.ShelterTemperatureMonitoringDelay, "", false, 1);
                MainFormController.at1000Device.AnalogInputF.ShelterTemperature.S2RunDuration =
                    new PropertyModel("", "", "", "", view.S2RunDuration, "", false, 1);
                MainFormController.at1000Device.AnalogInputF.ShelterTemperature.CircuitFaultAction =
                    new PropertyModel("", "", "", "", view.CircuitFaultAction, "", false, 1);
                // Each resistance point is written to the model property of the same number,
                // points 1 to 10.
                MainFormController.at1000Device.AnalogInputF.ShelterTemperature.ResistancePoint1 =
                    new PropertyModel("", "", "", "", view.ResistancePoint1, "", false, 1);
                MainFormController.at1000Device.AnalogInputF.ShelterTemperature.ResistancePoint2 =
                    new PropertyModel("", "", "", "", view.ResistancePoint2, "", false, 1);
                MainFormController.at1000Device.AnalogInputF.ShelterTemperature.ResistancePoint3 =
                    new PropertyModel("", "", "", "", view.ResistancePoint3, "", false, 1);
                MainFormController.at1000Device.AnalogInputF.ShelterTemperature.ResistancePoint4 =
                    new PropertyModel("", "", "", "", view.ResistancePoint4, "", false, 1);
                MainFormController.at1000Device.AnalogInputF.ShelterTemperature.ResistancePoint5 =
                    new PropertyModel("", "", "", "", view.ResistancePoint5, "", false, 1);
                MainFormController.at1000Device.AnalogInputF.ShelterTemperature.ResistancePoint6 =
                    new PropertyModel("", "", "", "", view.ResistancePoint6, "", false, 1);
                MainFormController.at1000Device.AnalogInputF.ShelterTemperature.ResistancePoint7 =
                    new PropertyModel("", "", "", "", view.ResistancePoint7, "", false, 1);
                MainFormController.at1000Device.AnalogInputF.ShelterTemperature.ResistancePoint8 =
                    new PropertyModel("", "", "", "", view.ResistancePoint8, "", false, 1);
                MainFormController.at1000Device.AnalogInputF.ShelterTemperature.ResistancePoint9 =
                    new PropertyModel("", "", "", "", view.ResistancePoint9, "", false, 1);
                MainFormController.at1000Device.AnalogInputF.ShelterTemperature.ResistancePoint10 =
                    new PropertyModel("", "", "", "", view.ResistancePoint10, "", false, 1);
                // Temperature points are written the same way, each kept paired by number with its
                // resistance point.
                MainFormController.at1000Device.AnalogInputF.ShelterTemperature.TemperaturePoint1 =
                    new PropertyModel("", "", "", "", view.TemperaturePoint1, "", false, 1);
                MainFormController.at1000Device.AnalogInputF.ShelterTemperature.TemperaturePoint2 =
                    new PropertyModel("", "", "", "", view.TemperaturePoint2, "", false, 1);
                MainFormController.at1000Device.AnalogInputF.ShelterTemperature.TemperaturePoint3 =
                    new PropertyModel("", "", "", "", view.TemperaturePoint3, "", false, 1);
                MainFormController.at1000Device.AnalogInputF.ShelterTemperature.TemperaturePoint4 =
                    new PropertyModel("", "", "", "", view.TemperaturePoint4, "", false, 1);
                MainFormController.at1000Device.AnalogInputF.ShelterTemperature.TemperaturePoint5 =
                    new PropertyModel("", "", "", "", view.TemperaturePoint5, "", false, 1);
                MainFormController.at1000Device.AnalogInputF.ShelterTemperature.TemperaturePoint6 =
                    new PropertyModel("", "", "", "", view.TemperaturePoint6, "", false, 1);
                MainFormController.at1000Device.AnalogInputF.ShelterTemperature.TemperaturePoint7 =
                    new PropertyModel("", "", "", "", view.TemperaturePoint7, "", false, 1);
                MainFormController.at1000Device.AnalogInputF.ShelterTemperature.TemperaturePoint8 =
                    new PropertyModel("", "", "", "", view.TemperaturePoint8, "", false, 1);
                MainFormController.at1000Device.AnalogInputF.ShelterTemperature.TemperaturePoint9 =
                    new PropertyModel("", "", "", "", view.TemperaturePoint9, "", false, 1);
                MainFormController.at1000Device.AnalogInputF.ShelterTemperature.TemperaturePoint10 =
                    new PropertyModel("", "", "", "", view.TemperaturePoint10, "", false, 1);
            }
        }

        /// <summary>
        /// Builds the source choices for digital input F by starting from every entry in
        /// MasterData.InputSources and removing each one already chosen by one of the other eight
        /// digital inputs. "Not used" and "user configured" entries are never removed, so several
        /// inputs may share them. Digital input F's own current source is not among those checked,
        /// so it stays in the list.
        /// </summary>
        public void SetInputSource()
        {
            // Cleared before the list is rebuilt; only this reset is done here, and setting the
            // flag back to true is left to other code.
            view.LoadSourceAgain = false;
            // This copy is pruned and becomes the list handed to the view.
            List<string> availableInputs = MasterData.InputSources.ToList();
            // A second, untouched copy is used for lookups by index, so removing entries from
            // availableInputs does not shift the positions used to find the text.
            List<string> allInputs = MasterData.InputSources.ToList();

            /* house keeping of coflicted inputs after change */
            List<int> otherInputSources = new List<int>();
            otherInputSources.Add(MainFormController.at1000Device.DigitalInputA.Source.PropertyValue);
            otherInputSources.Add(MainFormController.at1000Device.DigitalInputB.Source.PropertyValue);
            otherInputSources.Add(MainFormController.at1000Device.DigitalInputC.Source.PropertyValue);
            otherInputSources.Add(MainFormController.at1000Device.DigitalInputD.Source.PropertyValue);
            otherInputSources.Add(MainFormController.at1000Device.DigitalInputE.Source.PropertyValue);
            otherInputSources.Add(MainFormController.at1000Device.DigitalInputG.Source.PropertyValue);
            otherInputSources.Add(MainFormController.at1000Device.DigitalInputH.Source.PropertyValue);
            otherInputSources.Add(MainFormController.at1000Device.DigitalInputI.Source.PropertyValue);

            // Two inputs set to the same source are both handled: the first removes the entry, and
            // for the second List.Remove finds nothing and returns false, so nothing else changes.
            // An index outside the list makes ElementAt throw, and the view is not updated.
            foreach (int source in otherInputSources)
            {
                // The comparison uses ToUpper, so "Not Used" and "not used" both count as reusable
                // and are kept. Any other text marks the source as taken.
                if (allInputs.ElementAt(source).ToUpper() != "NOT USED" && allInputs.ElementAt(source).ToUpper() != "USER CONFIGURED")
                {
                    // Remove works by value and drops the first equal string. For example, if
                    // input A holds the source at index 4, that text is taken out of the list the
                    // view receives.
                    availableInputs.Remove(allInputs.ElementAt(source));
                }
            }

            // The view gets the pruned list, which has fewer entries than MasterData.InputSources
            // whenever other inputs hold sources that are not reusable.
            view.SetDigitalInputFSource = availableInputs;
        }

        #endregion
    }
}
