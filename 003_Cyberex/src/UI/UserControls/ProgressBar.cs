using System.Windows.Forms;

namespace Cyberex.Controller
{
    /// <summary>
    /// Progress bar form for process status
    /// </summary>
    public partial class ProgressBar : Form
    {
        public ProgressBar()
        {
            InitializeComponent();
        }

        /// <summary>
        /// Control property to update progress
        /// </summary>
        public int ProgressBarValue
        {
            get
            {
                return pbUpdateFirmware.Value;
            }
            // Accepts only 0..100, the designer's default range; other values throw
            // ArgumentOutOfRangeException.
            set
            {
                pbUpdateFirmware.Value = value;
            }
        }
    }
}
