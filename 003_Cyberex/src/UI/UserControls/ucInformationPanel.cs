/*
 * Builds a fixed layout of caption and value labels for one parameter's help, plus a read-only
 * multiline box for its description. Every control starts hidden.
 */
namespace Cyberex.UI.UserControls
{
    using System.Drawing;
    using System.Windows.Forms;

    /// <summary>
    /// Help panel of the main window: name, default, minimum, maximum, increment and description of
    /// the parameter whose label was clicked. MainForm fills the value labels and shows or hides
    /// them all together; they start hidden.
    /// </summary>
    public class ucInformationPanel : UserControl
    {
        internal Label lblParameterName;
        internal Label lblDefault;
        internal Label lblDefaultValue;
        internal Label lblMinimum;
        internal Label lblMinimumValue;
        internal Label lblMaximum;
        internal Label lblMaximumValue;
        internal Label lblIncrement;
        internal Label lblIncrementValue;
        internal Label lblDescription;
        internal TextBox txtDescriptionValue;

        public ucInformationPanel()
        {
            this.InitializeComponent();
        }

        /// <summary>
        /// Each label gets height 24 and middle-left text and starts hidden, so the panel shows
        /// nothing until its owner makes the labels visible.
        /// </summary>
        private static Label NewLabel(string name, string text, int x, int y, int width, Font font)
        {
            Label label = new Label();
            label.Name = name;
            label.Text = text;
            label.Font = font;
            label.Location = new Point(x, y);
            label.Size = new Size(width, 24);
            label.TextAlign = ContentAlignment.MiddleLeft;
            label.Visible = false;
            return label;
        }

        /// <summary>
        /// The rows start at y=45 and step by 30. Captions run from x=10 with width 90, and values
        /// from x=105 with width 155, so both columns end at x=260, the same right edge as the
        /// 250-wide description box at x=10.
        /// </summary>
        private void InitializeComponent()
        {
            Font captionFont = new Font("Arial", 9.75F, FontStyle.Bold);
            Font valueFont = new Font("Arial", 9.75F);
            this.lblParameterName = NewLabel("lblParameterName", string.Empty, 10, 10, 250, new Font("Arial", 12F, FontStyle.Bold));
            this.lblDefault = NewLabel("lblDefault", "Default", 10, 45, 90, captionFont);
            this.lblDefaultValue = NewLabel("lblDefaultValue", string.Empty, 105, 45, 155, valueFont);
            this.lblMinimum = NewLabel("lblMinimum", "Minimum", 10, 75, 90, captionFont);
            this.lblMinimumValue = NewLabel("lblMinimumValue", string.Empty, 105, 75, 155, valueFont);
            this.lblMaximum = NewLabel("lblMaximum", "Maximum", 10, 105, 90, captionFont);
            this.lblMaximumValue = NewLabel("lblMaximumValue", string.Empty, 105, 105, 155, valueFont);
            this.lblIncrement = NewLabel("lblIncrement", "Increment", 10, 135, 90, captionFont);
            this.lblIncrementValue = NewLabel("lblIncrementValue", string.Empty, 105, 135, 155, valueFont);
            this.lblDescription = NewLabel("lblDescription", "Description", 10, 165, 250, captionFont);
            this.txtDescriptionValue = new TextBox();
            this.SuspendLayout();
            // 
            // txtDescriptionValue
            // 
            this.txtDescriptionValue.BackColor = SystemColors.ControlLight;
            this.txtDescriptionValue.BorderStyle = BorderStyle.None;
            this.txtDescriptionValue.Font = valueFont;
            this.txtDescriptionValue.Location = new Point(10, 195);
            this.txtDescriptionValue.Multiline = true;
            this.txtDescriptionValue.Name = "txtDescriptionValue";
            this.txtDescriptionValue.ReadOnly = true;
            this.txtDescriptionValue.Size = new Size(250, 120);
            this.txtDescriptionValue.Visible = false;
            // 
            // ucInformationPanel
            // 
            this.Controls.AddRange(new Control[] {
                this.lblParameterName, this.lblDefault, this.lblDefaultValue, this.lblMinimum, this.lblMinimumValue,
                this.lblMaximum, this.lblMaximumValue, this.lblIncrement, this.lblIncrementValue, this.lblDescription,
                this.txtDescriptionValue });
            this.Name = "ucInformationPanel";
            this.Size = new Size(274, 495);
            this.ResumeLayout(false);
        }
    }
}
