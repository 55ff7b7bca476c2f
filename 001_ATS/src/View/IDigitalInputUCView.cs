/*
 * Declares one digital input's editable values. Header and name are strings, and source, polarity,
 * action, activation and activation delay are ints, with no list setters or ranges.
 */
using System;
using System.Windows.Forms;

namespace ATS.View
{
    public interface IDigitalInputUCView
    {
        #region Properties

        string InputHeaderName { get; set; }
        string InputName { get; set; }
        int Source { get; set; }
        int Polarity { get; set; }
        int Action { get; set; }
        int Activation { get; set; }
        int ActivationDelay { get; set; }

        #endregion
    }
}
