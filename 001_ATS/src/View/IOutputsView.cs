/*
 * Declares what a screen must provide to edit ten outputs lettered A to J, including F. Each
 * output has an int Source and an int Activation, and their choices arrive through set-only string
 * lists. SaveData is raised when the values should be stored, and LoadOutputSourceAgain is a
 * single flag shared by all outputs.
 */
using System;
using System.Collections.Generic;

namespace ATS.View
{
    public interface IOutputsView
    {
        #region Properties

        /// <summary>
        /// The list setters are grouped by output, Source then Activation, while the int properties
        /// below run in the same A-to-J order. Neither group can be read back through this
        /// interface.
        /// </summary>
        List<string> SetOutputASource { set; }
        List<string> SetOutputAActivation { set; }

        List<string> SetOutputBSource { set; }
        List<string> SetOutputBActivation { set; }

        List<string> SetOutputCSource { set; }
        List<string> SetOutputCActivation { set; }

        List<string> SetOutputDSource { set; }
        List<string> SetOutputDActivation { set; }

        List<string> SetOutputESource { set; }
        List<string> SetOutputEActivation { set; }

        List<string> SetOutputFSource { set; }
        List<string> SetOutputFActivation { set; }

        List<string> SetOutputGSource { set; }
        List<string> SetOutputGActivation { set; }

        List<string> SetOutputHSource { set; }
        List<string> SetOutputHActivation { set; }

        List<string> SetOutputISource { set; }
        List<string> SetOutputIActivation { set; }

        List<string> SetOutputJSource { set; }
        List<string> SetOutputJActivation { set; }


        /// <summary>
        /// All twenty values are plain int, so none can be null, and no range properties exist here
        /// for them.
        /// </summary>
        int OutputASource { get; set; }
        int OutputAActivation { get; set; }
        int OutputBSource { get; set; }
        int OutputBActivation { get; set; }
        int OutputCSource { get; set; }
        int OutputCActivation { get; set; }
        int OutputDSource { get; set; }
        int OutputDActivation { get; set; }
        int OutputESource { get; set; }
        int OutputEActivation { get; set; }
        int OutputFSource { get; set; }
        int OutputFActivation { get; set; }
        int OutputGSource { get; set; }
        int OutputGActivation { get; set; }
        int OutputHSource { get; set; }
        int OutputHActivation { get; set; }
        int OutputISource { get; set; }
        int OutputIActivation { get; set; }
        int OutputJSource { get; set; }
        int OutputJActivation { get; set; }
      
        /// <summary>
        /// This is one shared bool, not one per output. Its meaning depends on the code that sets
        /// and reads it.
        /// </summary>
        bool LoadOutputSourceAgain { get; set; }
        #endregion

        #region Event

        /// <summary>
        /// Plain EventArgs carry no values, so a handler reads the twenty ints back through the
        /// getters above.
        /// </summary>
        event EventHandler<EventArgs> SaveData;

        #endregion
    }
}
