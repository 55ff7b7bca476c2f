/*
 * Declares one output's name string and its source and activation ints.
 */
using System.Windows.Forms;

namespace ATS.View
{
    public interface IOutputUCView
    {
        #region Properties

        string OutputName { get; set; }
        int Source { get; set; }
        int Activation { get; set; }

        #endregion
    }
}
