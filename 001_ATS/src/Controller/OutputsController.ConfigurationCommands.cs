/*
 * Loads the choice lists for the ten outputs on the Outputs form. SetOutputSource wraps the form's
 * source combo boxes in an OutputSourceSetListCommand and runs it through the Configuration
 * instance. It then hands the command's Items to every output's source setter and its
 * ItemsActivation to every activation setter. Last, it clears the view's LoadOutputSourceAgain
 * flag, which the form checks before calling here again.
 */
using ATS.UI;
using System.Collections.Generic;
using System.Windows.Forms;

namespace ATS.Controller
{
    public class OutputsController
    {
        private Configuration configuration;
        private ModbusOutputs modbusOutputs;
        private ATS.Model.IOutputsModel Model;
        private ATS.UI.Outputs View;

        /// <summary>
        /// Builds its own Configuration and ModbusOutputs. The Modbus side is not started until
        /// Initialize is called, which the Outputs constructor does as its last step.
        /// </summary>
        public OutputsController(ATS.UI.Outputs view)
        {
            configuration = new Configuration();
            modbusOutputs = new ModbusOutputs();
            this.View = view;
        }

        internal void Initialize()
        {
            modbusOutputs.Initialize();
        }

        internal void SetOutputSource(List<ComboBox> outputSourceControlList)
        {
            // Items and ItemsActivation are read only after Execute returns.
            OutputSourceSetListCommand command = new OutputSourceSetListCommand(outputSourceControlList);
            configuration.Execute(command);
            View.SetOutputASource = command.Items;
            View.SetOutputBSource = command.Items;
            View.SetOutputCSource = command.Items;
            View.SetOutputDSource = command.Items;
            View.SetOutputESource = command.Items;
            View.SetOutputFSource = command.Items;
            View.SetOutputGSource = command.Items;
            View.SetOutputHSource = command.Items;
            View.SetOutputISource = command.Items;
            View.SetOutputJSource = command.Items;
            View.SetOutputAActivation = command.ItemsActivation;
            View.SetOutputBActivation = command.ItemsActivation;
            View.SetOutputCActivation = command.ItemsActivation;
            View.SetOutputDActivation = command.ItemsActivation;
            View.SetOutputEActivation = command.ItemsActivation;
            View.SetOutputFActivation = command.ItemsActivation;
            View.SetOutputGActivation = command.ItemsActivation;
            View.SetOutputHActivation = command.ItemsActivation;
            View.SetOutputIActivation = command.ItemsActivation;
            View.SetOutputJActivation = command.ItemsActivation;
            // With the flag false, Outputs.SetOutputSourceList skips further calls, so the lists
            // load once unless the flag is set true again.
            View.LoadOutputSourceAgain = false;
        }
    }
}
