/*
 * Connects an outputs settings view to the ten output channels, A to J, of the device model held
 * in the static MainFormController.at1000Device, which other controllers also read and change. The
 * constructor only subscribes to the view's SaveData event, so the caller must run Initialize
 * itself before the view shows device values. Initialize fills every combo list from the master
 * data and then copies each channel's source and activation into the view. SaveData goes the other
 * way and replaces each channel's two properties with new PropertyModel objects built from the
 * view. SetOutputSource rebuilds the source combo lists so that no two channels can offer the same
 * non-"DISABLE" source.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Windows.Forms;
using ATS.Model;
using ATS.View;

namespace ATS.Controller
{
    public class OutputsController
    {
        /// <summary>
        /// The view is read from and written to directly, and its SaveData event is the only thing
        /// that triggers writing back to the device.
        /// </summary>
        IOutputsView view;

        public OutputsController(IOutputsView view)
        {
            this.view = view;

            // Subscribed once per controller instance, so every constructed controller writes to
            // the device each time the event is raised.
            this.view.SaveData += new EventHandler<EventArgs>(SaveData);
        }

        public void Initialize()
        {
            // The choice lists are filled first, so the values assigned below have lists to select
            // from.
            LoadMasterData();
            view.OutputASource = MainFormController.at1000Device.OutputA.OutputSource.PropertyValue;
            view.OutputAActivation = MainFormController.at1000Device.OutputA.OutputActivation.PropertyValue;

            view.OutputBSource = MainFormController.at1000Device.OutputB.OutputSource.PropertyValue;
            view.OutputBActivation = MainFormController.at1000Device.OutputB.OutputActivation.PropertyValue;

            view.OutputCSource = MainFormController.at1000Device.OutputC.OutputSource.PropertyValue;
            view.OutputCActivation = MainFormController.at1000Device.OutputC.OutputActivation.PropertyValue;

            view.OutputDSource = MainFormController.at1000Device.OutputD.OutputSource.PropertyValue;
            view.OutputDActivation = MainFormController.at1000Device.OutputD.OutputActivation.PropertyValue;

            view.OutputESource = MainFormController.at1000Device.OutputE.OutputSource.PropertyValue;
            view.OutputEActivation = MainFormController.at1000Device.OutputE.OutputActivation.PropertyValue;

            view.OutputFSource = MainFormController.at1000Device.OutputF.OutputSource.PropertyValue;
            view.OutputFActivation = MainFormController.at1000Device.OutputF.OutputActivation.PropertyValue;

            view.OutputGSource = MainFormController.at1000Device.OutputG.OutputSource.PropertyValue;
            view.OutputGActivation = MainFormController.at1000Device.OutputG.OutputActivation.PropertyValue;

            view.OutputHSource = MainFormController.at1000Device.OutputH.OutputSource.PropertyValue;
            view.OutputHActivation = MainFormController.at1000Device.OutputH.OutputActivation.PropertyValue;

            view.OutputISource = MainFormController.at1000Device.OutputI.OutputSource.PropertyValue;
            view.OutputIActivation = MainFormController.at1000Device.OutputI.OutputActivation.PropertyValue;

            view.OutputJSource = MainFormController.at1000Device.OutputJ.OutputSource.PropertyValue;
            view.OutputJActivation = MainFormController.at1000Device.OutputJ.OutputActivation.PropertyValue;
        }

        void LoadMasterData()
        {
            // A single list instance is handed to all ten source setters, so every source control
            // receives the same object.
            List<string> OutputSources = Classes.MasterData.OutputSources.ToList<string>();
            view.SetOutputASource = OutputSources;
            view.SetOutputBSource = OutputSources;
            view.SetOutputCSource = OutputSources;
            view.SetOutputDSource = OutputSources;
            view.SetOutputESource = OutputSources;
            view.SetOutputFSource = OutputSources;
            view.SetOutputGSource = OutputSources;
            view.SetOutputHSource = OutputSources;
            view.SetOutputISource = OutputSources;
            view.SetOutputJSource = OutputSources;

            // Unlike the sources, each activation control gets its own copy, because ToList is
            // called again for each setter.
            view.SetOutputAActivation = Classes.MasterData.OutputActivation.ToList<string>();
            view.SetOutputBActivation = Classes.MasterData.OutputActivation.ToList<string>();
            view.SetOutputCActivation = Classes.MasterData.OutputActivation.ToList<string>();
            view.SetOutputDActivation = Classes.MasterData.OutputActivation.ToList<string>();
            view.SetOutputEActivation = Classes.MasterData.OutputActivation.ToList<string>();
            view.SetOutputFActivation = Classes.MasterData.OutputActivation.ToList<string>();
            view.SetOutputGActivation = Classes.MasterData.OutputActivation.ToList<string>();
            view.SetOutputHActivation = Classes.MasterData.OutputActivation.ToList<string>();
            view.SetOutputIActivation = Classes.MasterData.OutputActivation.ToList<string>();
            view.SetOutputJActivation = Classes.MasterData.OutputActivation.ToList<string>();
        }

        /// <summary>
        /// Handler for the view's SaveData event; it overwrites the shared device model in place,
        /// so the new values are visible to any code that reads at1000Device afterwards.
        /// </summary>
        public void SaveData(object sender, EventArgs e)
        {
            MainFormController.at1000Device.OutputA.OutputSource = new PropertyModel("", "Output A", "", "", view.OutputASource);
            MainFormController.at1000Device.OutputA.OutputActivation = new PropertyModel("", "Output A", "", "", view.OutputAActivation);

            MainFormController.at1000Device.OutputB.OutputSource = new PropertyModel("", "Output B", "", "", view.OutputBSource);
            MainFormController.at1000Device.OutputB.OutputActivation = new PropertyModel("", "Output B", "", "", view.OutputBActivation);

            MainFormController.at1000Device.OutputC.OutputSource = new PropertyModel("", "Output C", "", "", view.OutputCSource);
            MainFormController.at1000Device.OutputC.OutputActivation = new PropertyModel("", "Output C", "", "", view.OutputCActivation);

            MainFormController.at1000Device.OutputD.OutputSource = new PropertyModel("", "Output D", "", "", view.OutputDSource);
            MainFormController.at1000Device.OutputD.OutputActivation = new PropertyModel("", "Output D", "", "", view.OutputDActivation);

            MainFormController.at1000Device.OutputE.OutputSource = new PropertyModel("", "Output E", "", "", view.OutputESource);
            MainFormController.at1000Device.OutputE.OutputActivation = new PropertyModel("", "Output E", "", "", view.OutputEActivation);

            MainFormController.at1000Device.OutputF.OutputSource = new PropertyModel("", "Output F", "", "", view.OutputFSource);
            MainFormController.at1000Device.OutputF.OutputActivation = new PropertyModel("", "Output F", "", "", view.OutputFActivation);

            MainFormController.at1000Device.OutputG.OutputSource = new PropertyModel("", "Output G", "", "", view.OutputGSource);
            MainFormController.at1000Device.OutputG.OutputActivation = new PropertyModel("", "Output G", "", "", view.OutputGActivation);

            MainFormController.at1000Device.OutputH.OutputSource = new PropertyModel("", "Output H", "", "", view.OutputHSource);
            MainFormController.at1000Device.OutputH.OutputActivation = new PropertyModel("", "Output H", "", "", view.OutputHActivation);

            MainFormController.at1000Device.OutputI.OutputSource = new PropertyModel("", "Output I", "", "", view.OutputISource);
            MainFormController.at1000Device.OutputI.OutputActivation = new PropertyModel("", "Output I", "", "Output Activation", view.OutputIActivation);

            MainFormController.at1000Device.OutputJ.OutputSource = new PropertyModel("", "Output J", "", "", view.OutputJSource);
            MainFormController.at1000Device.OutputJ.OutputActivation = new PropertyModel("", "Output J", "", "", view.OutputJActivation);
        }

        /// <summary>
        /// Rebuilds each combo's DataSource as the full source list minus whatever the other combos
        /// have selected. For example, if three boxes hold "X", "DISABLE" and "Y", box 0 gets the
        /// full list minus "Y", and "DISABLE" stays available everywhere.
        /// </summary>
        public void SetOutputSource(List<ComboBox> outputSourceFields)
        {
            // The flag is false for the whole rebuild and true again only after the loop ends.
            view.LoadOutputSourceAgain = false;
            String selectedItem = string.Empty;

            for (int i = 0; i < outputSourceFields.Count; i++)
            {
                // A new list is created for each box, so removals for one box never shrink another
                // box's list.
                List<String> targetList = Classes.MasterData.OutputSources.ToList<String>();
                selectedItem = string.Empty;
                // A box with no selection keeps the full list and is then re-selected with an
                // empty string.
                if (outputSourceFields.ElementAt(i).SelectedItem != null)
                {
                    selectedItem = outputSourceFields.ElementAt(i).SelectedItem.ToString();
                    for (int j = 0; j < outputSourceFields.Count; j++)
                    {
                        // The comparison is made on uppercase text, so "Disable" in any letter
                        // case is never removed and can be picked by several outputs at once.
                        if ((j != i) && ((outputSourceFields.ElementAt(j).SelectedItem != null) && (outputSourceFields.ElementAt(j).SelectedItem.ToString().ToUpper() != "DISABLE")))
                        {
                            // List.Remove drops only the first matching entry and does nothing if
                            // the item is absent.
                            targetList.Remove(outputSourceFields.ElementAt(j).SelectedItem.ToString());
                        }
                    }
                }
                // Assigning a new DataSource resets the selection, so the remembered item is
                // restored on the next line.
                outputSourceFields.ElementAt(i).DataSource = targetList;
                // Boxes later in the loop read this restored selection when their own lists are
                // built.
                outputSourceFields.ElementAt(i).SelectedItem = selectedItem;
            }

            view.LoadOutputSourceAgain = true;
        }
    }

}
