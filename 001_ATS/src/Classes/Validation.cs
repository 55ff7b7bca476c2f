using System;
using System.Linq;
using System.Windows.Forms;

namespace ATS.Classes
{
    /// <summary>
    /// Holds the range of a numeric setting as {increment, minimum, maximum} and offers the
    /// message boxes and the text check that the screens share.
    /// </summary>
    public class Validation
    {
        private decimal[] setRange;

        //Constructor
        public Validation(decimal[] setRange)
        {
            SetRange = setRange;
        }

        //Properties
        public decimal[] SetRange
        {
            get { return setRange; }
            set { setRange = value; }
        }

        #region Methods

        public static void ShowSuccessMessage(string messageText)
        {
            MessageBox.Show(messageText, "Success", MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
        }

        public static void ShowErrorMessage(string messageText)
        {
            MessageBox.Show(messageText, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error);
        }

        /// <summary>
        /// A blank text, or one holding other characters than letters, digits and spaces, is
        /// replaced by the default text.
        /// </summary>
        public static bool CheckIsBlankOrAlphaNumeric(TextBox textBox, string defaultValue)
        {
            if (textBox.Text.Trim().Length > 0 && textBox.Text.All(c => char.IsLetterOrDigit(c) || c == ' '))
            {
                return true;
            }

            ShowErrorMessage("Enter a name of letters, digits and spaces.");
            textBox.Text = defaultValue;
            return false;
        }

        #endregion Methods
    }
}
