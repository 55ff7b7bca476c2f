/*
 * Shows a profile number beside a read-only file-name box and lets the user pick a file through an
 * open-file dialog or clear the box. Both texts are exposed as string properties for the view
 * interface.
 */
using System;
using System.Windows.Forms;

namespace ATS.UI.UserControls
{
    public partial class ucBrowseFile : UserControl, ATS.View.IBrowseFileUCView
    {

        #region Constructor

            public ucBrowseFile()
            {
                InitializeComponent();
            }
        #endregion
        
        #region UserControl Attributes
         
            public string ProfileNumber
            {
                get
                {
                    return lblProfileNumber.Text;
                }
                set
                {
                    lblProfileNumber.Text = value;
                }
            }

            public string ProfileFileName
            {
                get
                {
                    return txtFileName.Text;
                }
                set
                {
                    txtFileName.Text = value;
                }
            }

        #endregion
        
        #region Event Handlers

            private void btnClear_Click(object sender, EventArgs e)
            {
                txtFileName.Clear();
            }

            private void tblTimer_Paint(object sender, PaintEventArgs e)
            {

            }

            private void btnBrowse_Click(object sender, EventArgs e)
            {
                // Only an OK result replaces the file name; cancelling keeps the current one.
                // Because the text box is disabled, this handler, Clear and the ProfileFileName
                // setter are the ways its text changes.
                if (ofdBrowseProfile.ShowDialog() == DialogResult.OK)
                    ProfileFileName = ofdBrowseProfile.FileName;
            }
        #endregion
    }
}
