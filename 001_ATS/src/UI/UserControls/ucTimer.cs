/*
 * One timer row: a name label, a numeric up-down and a track bar kept in step with it, and a unit
 * label. Edits from either input go through the up-down's ValueChanged handler. That handler
 * mirrors the value to the track bar and, when the row sits on the Timers form, moves related
 * named timers so they stay one apart. Load builds a MainFormController from the grandparent form,
 * which a click on the name label uses.
 */
using System;
using System.Windows.Forms;
using ATS.Classes;
using ATS.Controller;
using ATS.View;

namespace ATS.UI.UserControls
{
    public partial class ucTimer : UserControl, ITimerUCView
    {
        #region PRIVATE(ATTRIBS)

        private MainFormController mainFormController;

        #endregion

        #region PUBLIC(PROPERTIES)

        public String TimerName
        {
            get { return lblTimerName.Text; }
            set { lblTimerName.Text = value; }
        }

        public Int32 TimerValue
        {
            get { return Convert.ToInt32(nudTimerValue.Value); }
            set { nudTimerValue.Value = value; }
        }

        public Boolean Disable
        {
            get { return lblTimerName.Enabled; }
            set
            {
                lblTimerName.Enabled = value;
                nudTimerValue.Enabled = value;
                tbTimerScale.Enabled = value;
            }
        }

        /// <summary>
        /// Array layout is increment, minimum, maximum. The setter gives the track bar and the
        /// up-down the same range, so copying one value to the other stays in bounds.
        /// </summary>
        public Decimal[] RangeTimerValue
        {
            get
            {
                return new[] {nudTimerValue.Increment, Convert.ToInt32(nudTimerValue.Minimum), Convert.ToInt32(nudTimerValue.Maximum)};
            }
            set
            {
                tbTimerScale.Minimum = Convert.ToInt32(value[1]);
                tbTimerScale.Maximum = Convert.ToInt32(value[2]);
                
                nudTimerValue.Increment = value[0];
                nudTimerValue.Minimum = value[1];
                nudTimerValue.Maximum = value[2];
            }
        }

        #endregion

        #region PUBLIC(CONSTRUCTORS)

        public ucTimer()
        {
            InitializeComponent();
        }

        #endregion

        #region PRIVATE(METHODS)

        private void nudTimerValue_ValueChanged(object sender, EventArgs e)
        {
            // A TrackBar throws if Value is outside its Minimum and Maximum, so this relies on
            // both ranges matching.
            tbTimerScale.Value = Convert.ToInt32(nudTimerValue.Value);

            if (ParentForm.GetType() == typeof(Timers))
            {
                var timersForm = ((Timers) ParentForm);
                
                // Keeps the feedback delay below Transfer Time. For example, lowering Transfer
                // Time to 5 while the delay is 6 (5 <= 7) sets the delay to 4.
                if ((sender as NumericUpDown).Value <= timersForm.TimerContactorFeedbackDelayValue + 1 && TimerName.Equals("Transfer Time"))
                    timersForm.TimerContactorFeedbackDelayValue = Convert.ToInt32(Decimal.Subtract((sender as NumericUpDown).Value, Decimal.One));

                // A rising feedback delay pushes Transfer Time up to the delay plus one.
                if ((sender as NumericUpDown).Value >= timersForm.TimerTransferTimeValue - 1 && TimerName.Equals("Contactor Feedback Delay"))
                    timersForm.TimerTransferTimeValue = Convert.ToInt32(Decimal.Add((sender as NumericUpDown).Value, Decimal.One));
        
                // A rising neutral wait pushes the feedback delay up to the wait plus one.
                if ((sender as NumericUpDown).Value >= timersForm.TimerContactorFeedbackDelayValue - 1 && TimerName.Equals("Neutral Position Wait Delay"))
                    timersForm.TimerContactorFeedbackDelayValue = Convert.ToInt32(Decimal.Add((sender as NumericUpDown).Value, Decimal.One));

                // A falling feedback delay pulls the neutral wait down to the delay minus one.
                if ((sender as NumericUpDown).Value <= timersForm.TimerNeutralPositionWaitDelayValue + 1 && TimerName.Equals("Contactor Feedback Delay"))
                    timersForm.TimerNeutralPositionWaitDelayValue = Convert.ToInt32(Decimal.Subtract((sender as NumericUpDown).Value, Decimal.One));
            }
        }
        
        private void tbTimerScale_Scroll(object sender, EventArgs e)
        {
            // Writing the up-down fires ValueChanged, so slider moves get the same cross-timer
            // rules.
            nudTimerValue.Value = tbTimerScale.Value;
        }

        private void ucTimer_Load(object sender, EventArgs e)
        {
            // The row must sit in a form whose ParentForm is the MainForm, or this cast fails.
            mainFormController = new MainFormController((MainForm) ParentForm.ParentForm);

            if (TimerName == "Test Mode Run Duration")
            {
                lblTimerUnit.Text = "Min";    
            }
        }

        private void lblTimerName_Click(object sender, EventArgs e)
        {
            // For example, a label reading "Transfer Time" gives the key "TimerTransferTime". The
            // range is passed as minimum, maximum, increment.
            mainFormController.SetInformation(TimerName, "Timer" + (sender as Label).Text.Replace(" ", ""), RangeTimerValue.GetValue(1).ToString(),
                                                        RangeTimerValue.GetValue(2).ToString(), RangeTimerValue.GetValue(0).ToString(),
                                                        InformationPanelStrings.tooltipStrings[TimerName], "Duration", "");
            mainFormController.SetForeColor(sender);
        }

        #endregion
    }
}
