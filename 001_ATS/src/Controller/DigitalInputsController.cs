using System;
using System.Linq;
using ATS.Model;
using System.Collections.Generic;
using ATS.View;
using ATS.Classes;
using System.Windows.Forms;

namespace ATS.Controller
{
    /// <summary>
    /// Holds only a reference to the view. All device data lives in the static
    /// MainFormController.at1000Device, so two instances of this controller read and write the same
    /// device settings.
    /// </summary>
    public class DigitalInputsController
    {
        /// <summary>
        /// Set once in the constructor. It is used to push values into the form, and SaveData reads
        /// the user's choices back from it.
        /// </summary>
        IDigitalInputsView view;

        #region Initializing Methods

        /// <summary>
        /// Subscribes SaveData to the view's save event here, so saving is wired even if Initialize
        /// is never called. Nothing unsubscribes it, so the view's event keeps this controller
        /// reachable for as long as the view lives.
        /// </summary>
        public DigitalInputsController(IDigitalInputsView view)
        {
            this.view = view;
            this.view.SaveData += SaveData;            
        }

        /// <summary>
        /// Fills the form in three passes: choice lists, then allowed delay ranges, then current
        /// values and names. It reads every value from at1000Device with no null checks, so the
        /// device model and its eight input models must exist before this is called. There is no
        /// DigitalInputF here; the F channel is reached only through AnalogInputF in
        /// SetInputSource.
        /// </summary>
        public void Initialize()
        {
            // Runs first so that each choice list is in the form before the stored values are
            // assigned to it. SaveData treats those values as positions in the same lists.
            LoadMasterData();

            // Each input passes its own RangeActivationDelay.SetRange to the view, so the delay
            // limits can differ per input. The ranges are set before the delay values further
            // down.
            view.SetRangeAActivationDelay = MainFormController.at1000Device.DigitalInputA.RangeActivationDelay.SetRange;
            view.SetRangeBActivationDelay = MainFormController.at1000Device.DigitalInputB.RangeActivationDelay.SetRange;
            view.SetRangeCActivationDelay = MainFormController.at1000Device.DigitalInputC.RangeActivationDelay.SetRange;
            view.SetRangeDActivationDelay = MainFormController.at1000Device.DigitalInputD.RangeActivationDelay.SetRange;
            view.SetRangeEActivationDelay = MainFormController.at1000Device.DigitalInputE.RangeActivationDelay.SetRange;
            view.SetRangeGActivationDelay = MainFormController.at1000Device.DigitalInputG.RangeActivationDelay.SetRange;
            view.SetRangeHActivationDelay = MainFormController.at1000Device.DigitalInputH.RangeActivationDelay.SetRange;
            view.SetRangeIActivationDelay = MainFormController.at1000Device.DigitalInputI.RangeActivationDelay.SetRange;
           
            // Source, Polarity, Action and Activation carry PropertyValue, which SaveData fills
            // with the view's index into the matching master list. ActivationDelay carries the
            // delay number itself. For example, a stored Polarity value of 1 selects the second
            // entry of MasterData.Polarity.
            view.DigitalInputASource = MainFormController.at1000Device.DigitalInputA.Source.PropertyValue;
            view.DigitalInputAPolarity = MainFormController.at1000Device.DigitalInputA.Polarity.PropertyValue;
            view.DigitalInputAAction = MainFormController.at1000Device.DigitalInputA.Action.PropertyValue;
            view.DigitalInputAActivation = MainFormController.at1000Device.DigitalInputA.Activation.PropertyValue;
            view.DigitalInputAActivationDelay = MainFormController.at1000Device.DigitalInputA.ActivationDelay.PropertyValue;

            view.DigitalInputBSource = MainFormController.at1000Device.DigitalInputB.Source.PropertyValue;
            view.DigitalInputBPolarity = MainFormController.at1000Device.DigitalInputB.Polarity.PropertyValue;
            view.DigitalInputBAction = MainFormController.at1000Device.DigitalInputB.Action.PropertyValue;
            view.DigitalInputBActivation = MainFormController.at1000Device.DigitalInputB.Activation.PropertyValue;
            view.DigitalInputBActivationDelay = MainFormController.at1000Device.DigitalInputB.ActivationDelay.PropertyValue;

            view.DigitalInputCSource = MainFormController.at1000Device.DigitalInputC.Source.PropertyValue;
            view.DigitalInputCPolarity = MainFormController.at1000Device.DigitalInputC.Polarity.PropertyValue;
            view.DigitalInputCAction = MainFormController.at1000Device.DigitalInputC.Action.PropertyValue;
            view.DigitalInputCActivation = MainFormController.at1000Device.DigitalInputC.Activation.PropertyValue;
            view.DigitalInputCActivationDelay = MainFormController.at1000Device.DigitalInputC.ActivationDelay.PropertyValue;

            view.DigitalInputDSource = MainFormController.at1000Device.DigitalInputD.Source.PropertyValue;
            view.DigitalInputDPolarity = MainFormController.at1000Device.DigitalInputD.Polarity.PropertyValue;
            view.DigitalInputDAction = MainFormController.at1000Device.DigitalInputD.Action.PropertyValue;
            view.DigitalInputDActivation = MainFormController.at1000Device.DigitalInputD.Activation.PropertyValue;
            view.DigitalInputDActivationDelay = MainFormController.at1000Device.DigitalInputD.ActivationDelay.PropertyValue;

            view.DigitalInputESource = MainFormController.at1000Device.DigitalInputE.Source.PropertyValue;
            view.DigitalInputEPolarity = MainFormController.at1000Device.DigitalInputE.Polarity.PropertyValue;
            view.DigitalInputEAction = MainFormController.at1000Device.DigitalInputE.Action.PropertyValue;
            view.DigitalInputEActivation = MainFormController.at1000Device.DigitalInputE.Activation.PropertyValue;
            view.DigitalInputEActivationDelay = MainFormController.at1000Device.DigitalInputE.ActivationDelay.PropertyValue;

            view.DigitalInputGSource = MainFormController.at1000Device.DigitalInputG.Source.PropertyValue;
            view.DigitalInputGPolarity = MainFormController.at1000Device.DigitalInputG.Polarity.PropertyValue;
            view.DigitalInputGAction = MainFormController.at1000Device.DigitalInputG.Action.PropertyValue;
            view.DigitalInputGActivation = MainFormController.at1000Device.DigitalInputG.Activation.PropertyValue;
            view.DigitalInputGActivationDelay = MainFormController.at1000Device.DigitalInputG.ActivationDelay.PropertyValue;

            view.DigitalInputHSource = MainFormController.at1000Device.DigitalInputH.Source.PropertyValue;
            view.DigitalInputHPolarity = MainFormController.at1000Device.DigitalInputH.Polarity.PropertyValue;
            view.DigitalInputHAction = MainFormController.at1000Device.DigitalInputH.Action.PropertyValue;
            view.DigitalInputHActivation = MainFormController.at1000Device.DigitalInputH.Activation.PropertyValue;
            view.DigitalInputHActivationDelay = MainFormController.at1000Device.DigitalInputH.ActivationDelay.PropertyValue;

            view.DigitalInputISource = MainFormController.at1000Device.DigitalInputI.Source.PropertyValue;
            view.DigitalInputIPolarity = MainFormController.at1000Device.DigitalInputI.Polarity.PropertyValue;
            view.DigitalInputIAction = MainFormController.at1000Device.DigitalInputI.Action.PropertyValue;
            view.DigitalInputIActivation = MainFormController.at1000Device.DigitalInputI.Activation.PropertyValue;
            view.DigitalInputIActivationDelay = MainFormController.at1000Device.DigitalInputI.ActivationDelay.PropertyValue;            

            // Names are handled differently from the other settings: the form gets the display
            // text rather than PropertyValue, because SaveData stores the typed name as display
            // text with a value of 0.
            view.DigitalInputAName = MainFormController.at1000Device.DigitalInputA.Name.PropertyDisplayValue;
            view.DigitalInputBName = MainFormController.at1000Device.DigitalInputB.Name.PropertyDisplayValue;
            view.DigitalInputCName = MainFormController.at1000Device.DigitalInputC.Name.PropertyDisplayValue;
            view.DigitalInputDName = MainFormController.at1000Device.DigitalInputD.Name.PropertyDisplayValue;
            view.DigitalInputEName = MainFormController.at1000Device.DigitalInputE.Name.PropertyDisplayValue;            
            view.DigitalInputGName = MainFormController.at1000Device.DigitalInputG.Name.PropertyDisplayValue;
            view.DigitalInputHName = MainFormController.at1000Device.DigitalInputH.Name.PropertyDisplayValue;
            view.DigitalInputIName = MainFormController.at1000Device.DigitalInputI.Name.PropertyDisplayValue;            
        }

        //Load master data for business/validation
        private void LoadMasterData()
        {
            // One source list object is built and handed to all eight inputs. Polarity, action and
            // activation each get a new list per input. SetInputSource later replaces the source
            // boxes' lists with filtered copies of their own.
            List<string> inputSources = MasterData.InputSources.ToList<string>();

            view.SetDigitalInputASource = inputSources;
            view.SetDigitalInputBSource = inputSources;            
            view.SetDigitalInputCSource = inputSources;
            view.SetDigitalInputDSource = inputSources;
            view.SetDigitalInputESource = inputSources;            
            view.SetDigitalInputGSource = inputSources;
            view.SetDigitalInputHSource = inputSources;
            view.SetDigitalInputISource = inputSources;            
            
            // Each ToList call enumerates the master collection again. Every input's polarity,
            // action and activation list is therefore a separate copy with the same entries in the
            // same order, so an index means the same entry for every input.
            view.SetDigitalInputAPolarity = MasterData.Polarity.ToList<string>();
            view.SetDigitalInputBPolarity = MasterData.Polarity.ToList<string>();            
            view.SetDigitalInputCPolarity = MasterData.Polarity.ToList<string>();
            view.SetDigitalInputDPolarity = MasterData.Polarity.ToList<string>();
            view.SetDigitalInputEPolarity = MasterData.Polarity.ToList<string>();
            view.SetDigitalInputGPolarity = MasterData.Polarity.ToList<string>();
            view.SetDigitalInputHPolarity = MasterData.Polarity.ToList<string>();
            view.SetDigitalInputIPolarity = MasterData.Polarity.ToList<string>();

            view.SetDigitalInputAAction = MasterData.Actions.ToList<string>();
            view.SetDigitalInputBAction = MasterData.Actions.ToList<string>();            
            view.SetDigitalInputCAction = MasterData.Actions.ToList<string>();
            view.SetDigitalInputDAction = MasterData.Actions.ToList<string>();
            view.SetDigitalInputEAction = MasterData.Actions.ToList<string>();
            view.SetDigitalInputGAction = MasterData.Actions.ToList<string>();
            view.SetDigitalInputHAction = MasterData.Actions.ToList<string>();
            view.SetDigitalInputIAction = MasterData.Actions.ToList<string>();

            view.SetDigitalInputAActivation = MasterData.Activation.ToList<string>();
            view.SetDigitalInputBActivation = MasterData.Activation.ToList<string>();
            view.SetDigitalInputCActivation = MasterData.Activation.ToList<string>();
            view.SetDigitalInputDActivation = MasterData.Activation.ToList<string>();
            view.SetDigitalInputEActivation = MasterData.Activation.ToList<string>();
            view.SetDigitalInputGActivation = MasterData.Activation.ToList<string>();
            view.SetDigitalInputHActivation = MasterData.Activation.ToList<string>();
            view.SetDigitalInputIActivation = MasterData.Activation.ToList<string>();
        }
        #endregion

        #region Event Triggered Methods
        public void SaveData(Object sender, EventArgs e)
        {
            // The full, unfiltered source list is rebuilt here and used for every input's lookup,
            // whatever filtered list SetInputSource has put into the source boxes.
            List<string> inputSources = MasterData.InputSources.ToList<string>();

            // ElementAt throws ArgumentOutOfRangeException for an index below 0 or past the end of
            // the list, such as -1 from a box with no selection. The assignments run one after
            // another, so inputs written before the throw keep their new models and the rest keep
            // their old ones.
            MainFormController.at1000Device.DigitalInputA.Source = new PropertyModel("Digital Input", "Digital Input A", "inputSource", "Source", view.DigitalInputASource, inputSources.ElementAt<string>(view.DigitalInputASource), false, 1);
            MainFormController.at1000Device.DigitalInputA.Polarity = new PropertyModel("Digital Input", "Digital Input A", "polarity", "Polarity", view.DigitalInputAPolarity, MasterData.Polarity.ElementAt<string>(view.DigitalInputAPolarity), false, 1);
            MainFormController.at1000Device.DigitalInputA.Action = new PropertyModel("Digital Input", "Digital Input A", "action", "Action", view.DigitalInputAAction, MasterData.Actions.ElementAt<string>(view.DigitalInputAAction), false, 1);
            MainFormController.at1000Device.DigitalInputA.Activation = new PropertyModel("Digital Input", "Digital Input A", "activation", "Activation", view.DigitalInputAActivation, MasterData.Activation.ElementAt<string>(view.DigitalInputAActivation), false, 1);
            // The delay needs no list lookup: the number is both the value and, through ToString,
            // the display text. A delay of 5 is stored as 5 and "5".
            MainFormController.at1000Device.DigitalInputA.ActivationDelay = new PropertyModel("Digital Input", "Digital Input A", "activationDelay", "ActivationDelay", view.DigitalInputAActivationDelay, view.DigitalInputAActivationDelay.ToString(), false, 1);

            MainFormController.at1000Device.DigitalInputB.Source = new PropertyModel("Digital Input", "Digital Input B", "inputSource", "Input Source", view.DigitalInputBSource, inputSources.ElementAt<string>(view.DigitalInputBSource), false, 1);
            MainFormController.at1000Device.DigitalInputB.Polarity = new PropertyModel("Digital Input", "Digital Input B", "polarity", "Polarity", view.DigitalInputBPolarity, MasterData.Polarity.ElementAt<string>(view.DigitalInputBPolarity), false, 1);
            MainFormController.at1000Device.DigitalInputB.Action = new PropertyModel("Digital Input", "Digital Input B", "action", "Action", view.DigitalInputBAction, MasterData.Actions.ElementAt<string>(view.DigitalInputBAction), false, 1);
            MainFormController.at1000Device.DigitalInputB.Activation = new PropertyModel("Digital Input", "Digital Input B", "activation", "Activation", view.DigitalInputBActivation, MasterData.Activation.ElementAt<string>(view.DigitalInputBActivation), false, 1);
            MainFormController.at1000Device.DigitalInputB.ActivationDelay = new PropertyModel("Digital Input", "Digital Input B", "activationDelay", "ActivationDelay", view.DigitalInputBActivationDelay, view.DigitalInputBActivationDelay.ToString(), false, 1);

            MainFormController.at1000Device.DigitalInputC.Source = new PropertyModel("Digital Input", "Digital Input C", "inputSource", "Input Source", view.DigitalInputCSource, inputSources.ElementAt<string>(view.DigitalInputCSource), false, 1);
            MainFormController.at1000Device.DigitalInputC.Polarity = new PropertyModel("Digital Input", "Digital Input C", "polarity", "Polarity", view.DigitalInputCPolarity, MasterData.Polarity.ElementAt<string>(view.DigitalInputCPolarity), false, 1);
            MainFormController.at1000Device.DigitalInputC.Action = new PropertyModel("Digital Input", "Digital Input C", "action", "Action", view.DigitalInputCAction, MasterData.Actions.ElementAt<string>(view.DigitalInputCAction), false, 1);
            MainFormController.at1000Device.DigitalInputC.Activation = new PropertyModel("Digital Input", "Digital Input C", "activation", "Activation", view.DigitalInputCActivation, MasterData.Activation.ElementAt<string>(view.DigitalInputCActivation), false, 1);
            MainFormController.at1000Device.DigitalInputC.ActivationDelay = new PropertyModel("Digital Input", "Digital Input C", "activationDelay", "ActivationDelay", view.DigitalInputCActivationDelay, view.DigitalInputCActivationDelay.ToString(), false, 1);

            MainFormController.at1000Device.DigitalInputD.Source = new PropertyModel("Digital Input", "Digital Input D", "inputSource", "Input Source", view.DigitalInputDSource, inputSources.ElementAt<string>(view.DigitalInputDSource), false, 1);
            MainFormController.at1000Device.DigitalInputD.Polarity = new PropertyModel("Digital Input", "Digital Input D", "polarity", "Polarity", view.DigitalInputDPolarity, MasterData.Polarity.ElementAt<string>(view.DigitalInputDPolarity), false, 1);
            MainFormController.at1000Device.DigitalInputD.Action = new PropertyModel("Digital Input", "Digital Input D", "action", "Action", view.DigitalInputDAction, MasterData.Actions.ElementAt<string>(view.DigitalInputDAction), false, 1);
            MainFormController.at1000Device.DigitalInputD.Activation = new PropertyModel("Digital Input", "Digital Input D", "activation", "Activation", view.DigitalInputDActivation, MasterData.Activation.ElementAt<string>(view.DigitalInputDActivation), false, 1);
            MainFormController.at1000Device.DigitalInputD.ActivationDelay = new PropertyModel("Digital Input", "Digital Input D", "activationDelay", "ActivationDelay", view.DigitalInputDActivationDelay, view.DigitalInputDActivationDelay.ToString(), false, 1);

            MainFormController.at1000Device.DigitalInputE.Source = new PropertyModel("Digital Input", "Digital Input E", "inputSource", "Input Source", view.DigitalInputESource, inputSources.ElementAt<string>(view.DigitalInputESource), false, 1);
            MainFormController.at1000Device.DigitalInputE.Polarity = new PropertyModel("Digital Input", "Digital Input E", "polarity", "Polarity", view.DigitalInputEPolarity, MasterData.Polarity.ElementAt<string>(view.DigitalInputEPolarity), false, 1);
            MainFormController.at1000Device.DigitalInputE.Action = new PropertyModel("Digital Input", "Digital Input E", "action", "Action", view.DigitalInputEAction, MasterData.Actions.ElementAt<string>(view.DigitalInputEAction), false, 1);
            MainFormController.at1000Device.DigitalInputE.Activation = new PropertyModel("Digital Input", "Digital Input E", "activation", "Activation", view.DigitalInputEActivation, MasterData.Activation.ElementAt<string>(view.DigitalInputEActivation), false, 1);
            MainFormController.at1000Device.DigitalInputE.ActivationDelay = new PropertyModel("Digital Input", "Digital Input E", "activationDelay", "ActivationDelay", view.DigitalInputEActivationDelay, view.DigitalInputEActivationDelay.ToString(), false, 1);

            MainFormController.at1000Device.DigitalInputG.Source = new PropertyModel("Digital Input", "Digital Input G", "inputSource", "Input Source", view.DigitalInputGSource, inputSources.ElementAt<string>(view.DigitalInputGSource), false, 1);
            MainFormController.at1000Device.DigitalInputG.Polarity = new PropertyModel("Digital Input", "Digital Input G", "polarity", "Polarity", view.DigitalInputGPolarity, MasterData.Polarity.ElementAt<string>(view.DigitalInputGPolarity), false, 1);
            MainFormController.at1000Device.DigitalInputG.Action = new PropertyModel("Digital Input", "Digital Input G", "action", "Action", view.DigitalInputGAction, MasterData.Actions.ElementAt<string>(view.DigitalInputGAction), false, 1);
            MainFormController.at1000Device.DigitalInputG.Activation = new PropertyModel("Digital Input", "Digital Input G", "activation", "Activation", view.DigitalInputGActivation, MasterData.Activation.ElementAt<string>(view.DigitalInputGActivation), false, 1);
            MainFormController.at1000Device.DigitalInputG.ActivationDelay = new PropertyModel("Digital Input", "Digital Input G", "activationDelay", "ActivationDelay", view.DigitalInputGActivationDelay, view.DigitalInputGActivationDelay.ToString(), false, 1);

            MainFormController.at1000Device.DigitalInputH.Source = new PropertyModel("Digital Input", "Digital Input H", "inputSource", "Input Source", view.DigitalInputHSource, inputSources.ElementAt<string>(view.DigitalInputHSource), false, 1);
            MainFormController.at1000Device.DigitalInputH.Polarity = new PropertyModel("Digital Input", "Digital Input H", "polarity", "Polarity", view.DigitalInputHPolarity, MasterData.Polarity.ElementAt<string>(view.DigitalInputHPolarity), false, 1);
            MainFormController.at1000Device.DigitalInputH.Action = new PropertyModel("Digital Input", "Digital Input H", "action", "Action", view.DigitalInputHAction, MasterData.Actions.ElementAt<string>(view.DigitalInputHAction), false, 1);
            MainFormController.at1000Device.DigitalInputH.Activation = new PropertyModel("Digital Input", "Digital Input H", "activation", "Activation", view.DigitalInputHActivation, MasterData.Activation.ElementAt<string>(view.DigitalInputHActivation), false, 1);
            MainFormController.at1000Device.DigitalInputH.ActivationDelay = new PropertyModel("Digital Input", "Digital Input H", "activationDelay", "ActivationDelay", view.DigitalInputHActivationDelay, view.DigitalInputHActivationDelay.ToString(), false, 1);

            MainFormController.at1000Device.DigitalInputI.Source = new PropertyModel("Digital Input", "Digital Input I", "inputSource", "Input Source", view.DigitalInputISource, inputSources.ElementAt<string>(view.DigitalInputISource), false, 1);
            MainFormController.at1000Device.DigitalInputI.Polarity = new PropertyModel("Digital Input", "Digital Input I", "polarity", "Polarity", view.DigitalInputIPolarity, MasterData.Polarity.ElementAt<string>(view.DigitalInputIPolarity), false, 1);
            MainFormController.at1000Device.DigitalInputI.Action = new PropertyModel("Digital Input", "Digital Input I", "action", "Action", view.DigitalInputIAction, MasterData.Actions.ElementAt<string>(view.DigitalInputIAction), false, 1);
            MainFormController.at1000Device.DigitalInputI.Activation = new PropertyModel("Digital Input", "Digital Input I", "activation", "Activation", view.DigitalInputIActivation, MasterData.Activation.ElementAt<string>(view.DigitalInputIActivation), false, 1);
            MainFormController.at1000Device.DigitalInputI.ActivationDelay = new PropertyModel("Digital Input", "Digital Input I", "activationDelay", "ActivationDelay", view.DigitalInputIActivationDelay, view.DigitalInputIActivationDelay.ToString(), false, 1);            

            // Names are stored with value 0 and the form's text as display value, and they pass
            // true where every other setting passes false. Initialize reads them back through
            // PropertyDisplayValue.
            MainFormController.at1000Device.DigitalInputA.Name = new PropertyModel("Digital Input", "Digital Input A", "name", "Name", 0, view.DigitalInputAName, true, 1);
            MainFormController.at1000Device.DigitalInputB.Name = new PropertyModel("Digital Input", "Digital Input B", "name", "Name", 0, view.DigitalInputBName, true, 1);
            MainFormController.at1000Device.DigitalInputC.Name = new PropertyModel("Digital Input", "Digital Input C", "name", "Name", 0, view.DigitalInputCName, true, 1);
            MainFormController.at1000Device.DigitalInputD.Name = new PropertyModel("Digital Input", "Digital Input D", "name", "Name", 0, view.DigitalInputDName, true, 1);
            MainFormController.at1000Device.DigitalInputE.Name = new PropertyModel("Digital Input", "Digital Input E", "name", "Name", 0, view.DigitalInputEName, true, 1);            
            MainFormController.at1000Device.DigitalInputG.Name = new PropertyModel("Digital Input", "Digital Input G", "name", "Name", 0, view.DigitalInputGName, true, 1);
            MainFormController.at1000Device.DigitalInputH.Name = new PropertyModel("Digital Input", "Digital Input H", "name", "Name", 0, view.DigitalInputHName, true, 1);
            MainFormController.at1000Device.DigitalInputI.Name = new PropertyModel("Digital Input", "Digital Input I", "name", "Name", 0, view.DigitalInputIName, true, 1);            
        }

        /// <summary>
        /// Keeps each source choice exclusive. Every box in inputSourceFields gets its own copy of
        /// the master source list, minus the entries chosen in the other boxes and the one used by
        /// digital input F. "NOT USED" and "USER CONFIGURED" stay available to any number of
        /// inputs. An empty inputSourceFields does nothing except toggle LoadSourceAgain.
        /// </summary>
        public void SetInputSource(List<ComboBox> inputSourceFields)
        {
            // LoadSourceAgain stays false while the boxes' DataSource and SelectedItem are
            // reassigned, which in Windows Forms raises selection-change events on them. There is
            // no try/finally, so an exception inside the loop leaves the flag false.
            view.LoadSourceAgain = false;
            // selectedItem is declared outside the loop and cleared for each box, so a box with
            // no selection restores no value.
            string selectedItem = string.Empty;
            // Example with three boxes holding X, Y and nothing. Box 0 is offered the list without
            // Y, and box 1 the list without X. Box 2 has no selection, so it skips the inner loop
            // and loses only digital input F's source. Each box keeps its own current item because
            // the inner loop skips its own index.
            for (int currentIndex = 0; currentIndex < inputSourceFields.Count; currentIndex++)
            {
                selectedItem = string.Empty;
                // Built anew on each pass, so removals made for one box never carry into the next
                // box's list.
                List<string> inputSources = MasterData.InputSources.ToList<string>();

                if (inputSourceFields.ElementAt<ComboBox>(currentIndex).SelectedItem != null)
                {
                    selectedItem = inputSourceFields.ElementAt<ComboBox>(currentIndex).SelectedItem.ToString();
                    for (int iteratorIndex = 0; iteratorIndex < inputSourceFields.Count; iteratorIndex++)
                    {
                        if (iteratorIndex != currentIndex)
                        {
                            // The two placeholder entries are compared after ToUpper, so any
                            // letter case matches. A null SelectedItem is checked first so
                            // ToString is never called on it.
                            if (inputSourceFields.ElementAt<ComboBox>(iteratorIndex).SelectedItem != null && inputSourceFields.ElementAt<ComboBox>(iteratorIndex).SelectedItem.ToString().ToUpper() != "NOT USED" && inputSourceFields.ElementAt<ComboBox>(iteratorIndex).SelectedItem.ToString().ToUpper() != "USER CONFIGURED")
                            {
                                // List.Remove drops only the first exact, case-sensitive match and
                                // does nothing when the entry is absent. Two other boxes sharing
                                // one source therefore remove it once without error.
                                inputSources.Remove(inputSourceFields.ElementAt<ComboBox>(iteratorIndex).SelectedItem.ToString());
                            }
                        }
                    }
                }

                // Digital input F is not one of the boxes, but its source, read from the analog F
                // input's model, is removed from every box the same way, including boxes with no
                // selection. A null display value here would throw on ToUpper.
                string digitalFInputValue = MainFormController.at1000Device.AnalogInputF.DigitalInputF.Source.PropertyDisplayValue;
                if (digitalFInputValue.ToUpper() != "NOT USED" && digitalFInputValue.ToUpper() != "USER CONFIGURED")
                {
                    inputSources.Remove(digitalFInputValue);
                }

                // Assigning a new list object as DataSource rebinds the box. Its previous
                // selection is put back by text from selectedItem on the next line.
                inputSourceFields.ElementAt<ComboBox>(currentIndex).DataSource = inputSources;
                inputSourceFields.ElementAt<ComboBox>(currentIndex).SelectedItem = selectedItem;
            }
            // Set back to true only after every box has been rebound and had its selection
            // restored.
            view.LoadSourceAgain = true;
        }
        #endregion
    }
}
