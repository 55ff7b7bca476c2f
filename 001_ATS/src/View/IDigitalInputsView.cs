/*
 * Declares what a screen must provide to edit eight digital inputs lettered A, B, C, D, E, G, H
 * and I. There is no F member, so G is the sixth input, not the seventh, and code that turns a
 * letter into a position cannot just count through the alphabet. Each input has a name string and
 * five int values. Four of those (Source, Polarity, Action, Activation) have set-only string-list
 * properties, while ActivationDelay has a get/set decimal[] range. SaveData carries plain
 * EventArgs, so a handler reads the edited values through the getters. LoadSourceAgain is a single
 * read/write flag shared by all inputs.
 */
using System;
using System.Collections.Generic;

namespace ATS.View
{
    public interface IDigitalInputsView
    {
        #region Properties

        /// <summary>
        /// The list properties are grouped by field rather than by input: all eight Source lists
        /// come first, then Polarity, Action and Activation. All of them are set-only, so an
        /// implementer that needs a list later has to keep it when it is assigned.
        /// </summary>
        List<string> SetDigitalInputASource { set; }
        List<string> SetDigitalInputBSource { set; }
        List<string> SetDigitalInputCSource { set; }
        List<string> SetDigitalInputDSource { set; }
        List<string> SetDigitalInputESource { set; }
        List<string> SetDigitalInputGSource { set; }
        List<string> SetDigitalInputHSource { set; }
        List<string> SetDigitalInputISource { set; }

        List<string> SetDigitalInputAPolarity { set; }
        List<string> SetDigitalInputBPolarity { set; }
        List<string> SetDigitalInputCPolarity { set; }
        List<string> SetDigitalInputDPolarity { set; }
        List<string> SetDigitalInputEPolarity { set; }
        List<string> SetDigitalInputGPolarity { set; }
        List<string> SetDigitalInputHPolarity { set; }
        List<string> SetDigitalInputIPolarity { set; }

        List<string> SetDigitalInputAAction { set; }
        List<string> SetDigitalInputBAction { set; }
        List<string> SetDigitalInputCAction { set; }
        List<string> SetDigitalInputDAction { set; }
        List<string> SetDigitalInputEAction { set; }
        List<string> SetDigitalInputGAction { set; }
        List<string> SetDigitalInputHAction { set; }
        List<string> SetDigitalInputIAction { set; }

        List<string> SetDigitalInputAActivation { set; }
        List<string> SetDigitalInputBActivation { set; }
        List<string> SetDigitalInputCActivation { set; }
        List<string> SetDigitalInputDActivation { set; }
        List<string> SetDigitalInputEActivation { set; }
        List<string> SetDigitalInputGActivation { set; }
        List<string> SetDigitalInputHActivation { set; }
        List<string> SetDigitalInputIActivation { set; }
        

        /// <summary>
        /// Each input block runs Source, Name, Polarity, Action, Activation, ActivationDelay. Name
        /// is the only string, so it is the one value in a block that can be null.
        /// </summary>
        int DigitalInputASource { get; set; }
        string DigitalInputAName { get; set; }
        int DigitalInputAPolarity { get; set; }
        int DigitalInputAAction { get; set; }
        int DigitalInputAActivation { get; set; }
        /// <summary>
        /// ActivationDelay has no list setter and pairs by name with SetRangeAActivationDelay
        /// further down.
        /// </summary>
        int DigitalInputAActivationDelay { get; set; }

        int DigitalInputBSource { get; set; }
        string DigitalInputBName { get; set; }
        int DigitalInputBPolarity { get; set; }
        int DigitalInputBAction { get; set; }
        int DigitalInputBActivation { get; set; }
        int DigitalInputBActivationDelay { get; set; }

        int DigitalInputCSource { get; set; }
        string DigitalInputCName { get; set; }
        int DigitalInputCPolarity { get; set; }
        int DigitalInputCAction { get; set; }
        int DigitalInputCActivation { get; set; }
        int DigitalInputCActivationDelay { get; set; }

        int DigitalInputDSource { get; set; }
        string DigitalInputDName { get; set; }
        int DigitalInputDPolarity { get; set; }
        int DigitalInputDAction { get; set; }
        int DigitalInputDActivation { get; set; }
        int DigitalInputDActivationDelay { get; set; }

        int DigitalInputESource { get; set; }
        string DigitalInputEName { get; set; }
        int DigitalInputEPolarity { get; set; }
        int DigitalInputEAction { get; set; }
        int DigitalInputEActivation { get; set; }
        int DigitalInputEActivationDelay { get; set; }

        int DigitalInputGSource { get; set; }
        string DigitalInputGName { get; set; }
        int DigitalInputGPolarity { get; set; }
        int DigitalInputGAction { get; set; }
        int DigitalInputGActivation { get; set; }
        int DigitalInputGActivationDelay { get; set; }

        int DigitalInputHSource { get; set; }
        string DigitalInputHName { get; set; }
        int DigitalInputHPolarity { get; set; }
        int DigitalInputHAction { get; set; }
        int DigitalInputHActivation { get; set; }
        int DigitalInputHActivationDelay { get; set; }

        int DigitalInputISource { get; set; }
        string DigitalInputIName { get; set; }
        int DigitalInputIPolarity { get; set; }
        int DigitalInputIAction { get; set; }
        int DigitalInputIActivation { get; set; }
        int DigitalInputIActivationDelay { get; set; }

        /// <summary>
        /// These get/set decimal arrays hold one activation-delay range per input, in the same
        /// A-to-I order without F. The interface fixes neither their length nor what each element
        /// means.
        /// </summary>
        decimal[] SetRangeAActivationDelay { get; set; }
        decimal[] SetRangeBActivationDelay { get; set; }
        decimal[] SetRangeCActivationDelay { get; set; }
        decimal[] SetRangeDActivationDelay { get; set; }
        decimal[] SetRangeEActivationDelay { get; set; }
        decimal[] SetRangeGActivationDelay { get; set; }
        decimal[] SetRangeHActivationDelay { get; set; }
        decimal[] SetRangeIActivationDelay { get; set; }

        /// <summary>
        /// This is a single bool for all inputs, not one per input. Its effect depends entirely on
        /// the code that sets and reads it.
        /// </summary>
        bool LoadSourceAgain { get; set; }

        #endregion

        #region Events

        /// <summary>
        /// The event is raised with plain EventArgs, so a handler has no payload and reads the
        /// edited values back through the getters above.
        /// </summary>
        event EventHandler<EventArgs> SaveData;

        #endregion
    }
}
