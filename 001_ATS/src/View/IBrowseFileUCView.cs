/*
 * Declares a profile number and a profile file name, both held as strings with get and set.
 */
using System.Windows.Forms;

namespace ATS.View
{
    public interface IBrowseFileUCView
    {
        #region Properties

        string ProfileNumber { get; set; }
        string ProfileFileName { get; set; }

        #endregion

    }
}
