/*
 * Shows the auto-exercise settings as combo boxes and HH:mm pickers, and hands them to the view
 * interface as integers. List choices are indices, times are HHMM numbers, and the event day uses
 * a mapping that depends on the occurrence choice. The constructor builds an
 * AutoExercizeController, which supplies the event-day list whenever the occurrence changes. The
 * Load handler builds a MainFormController from the hosting form chain, and the label click
 * handlers use it to fill the information panel. Set EventOccurance before EventDay, because the
 * occurrence choice both reloads the day list and decides how EventDay is translated.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Windows.Forms;

namespace ATS.UI.UserControls
{
    public partial class ucAutoExercize : UserControl, ATS.View.IAutoExerciseUCView
    {
        /// <summary>
        /// Used only to fetch the event-day list for the selected occurrence index.
        /// </summary>
        private ATS.Controller.AutoExercizeController controller;
        /// <summary>
        /// Created in the Load handler, so every label click handler needs Load to have run first;
        /// until then this field is null.
        /// </summary>
        private ATS.Controller.MainFormController mainFormController;

        #region Constructor

            /// <summary>
            /// The view passed in goes only to the controller; this control keeps no reference of
            /// its own to it.
            /// </summary>
            public ucAutoExercize(ATS.View.IAutoExercizeView view)
            {
                InitializeComponent();
                controller = new ATS.Controller.AutoExercizeController(view);
            }

        #endregion

        #region UserControl Properties

            /// <summary>
            /// Every label click handler also reads this text and strips its spaces, so the default
            /// "Auto Exercise" is sent as "AutoExercise".
            /// </summary>
            public string AutoExerciseEventTitle
            {
                get
                {
                    return lblAutoExerciseTitle.Text;
                }

                set
                {
                    this.lblAutoExerciseTitle.Text = value;
                }
            }
        #endregion

        #region User Interface

            /// <summary>
            /// Binding a new list resets the combo's selection, which can raise
            /// SelectedIndexChanged and so re-run the enable/disable logic for the dependent
            /// inputs.
            /// </summary>
            public List<string> SetAutoExercize
            {
                set
                {
                    this.cmbAutoExercize.DataSource = value;
                }
            }

            public List<string> SetLoadTransfer
            {
                set
                {
                    this.cmbLoadTransfer.DataSource = value;
                }
            }

            /// <summary>
            /// Binding here can raise SelectedIndexChanged, which reloads the event-day list from
            /// the controller.
            /// </summary>
            public List<string> SetEventOccurance
            {
                set
                {
                    this.cmbEventOccurance.DataSource = value;
                }
            }

            public List<string> SetEventDay
            {
                set
                {
                    this.cmbEventDay.DataSource = value;
                }
            }

            /// <summary>
            /// Disabling first forces the selection to index 0, whose SelectedIndexChanged handler
            /// also disables the dependent inputs, and then greys out the combo itself. Enabling
            /// only re-enables the combo and leaves the selection as it is.
            /// </summary>
            public bool EnableAutoExercise
            {
                get
                {
                    return cmbAutoExercize.Enabled;
                }

                set
                {
                    if (value == false) this.AutoExercise = 0;
                    this.cmbAutoExercize.Enabled = value;
                }
            }
        #endregion

        #region UC Attributes
            /// <summary>
            /// Index of the selected entry, or -1 when nothing is selected; setting a new index
            /// raises SelectedIndexChanged.
            /// </summary>
            public int AutoExercise
            {
                get
                {
                    return this.cmbAutoExercize.SelectedIndex;
                }

                set
                {
                    this.cmbAutoExercize.SelectedIndex = value;
                }
            }

            public int EventOccurance
            {
                get
                {
                    return cmbEventOccurance.SelectedIndex;
                }

                set
                {
                    cmbEventOccurance.SelectedIndex = value;
                }
            }

            /// <summary>
            /// For occurrence index 2, the list index becomes a 1-based number except in its slot
            /// 28: index 0 gives 1, index 27 gives 28 and index 28 gives 85. Any other occurrence
            /// returns the raw index.
            /// </summary>
            public int EventDay
            {
                get
                {
                    if (cmbEventOccurance.SelectedIndex == 2)
                    {
                       if (cmbEventDay.SelectedIndex == 28)
                           return 85;
                       else
                           return cmbEventDay.SelectedIndex + 1;
                    }
                    return cmbEventDay.SelectedIndex;
                }

                set
                {
                    if (cmbEventOccurance.SelectedIndex == 2)
                    {
                        // Reverses the getter's mapping: 85 selects index 28, and 5 selects index
                        // 4. A value with no matching slot makes SelectedIndex throw
                        // ArgumentOutOfRangeException.
                        cmbEventDay.SelectedIndex = (value == 85) ? 28 : value - 1;
                    }
                    else
                    {
                        cmbEventDay.SelectedIndex = value;
                    }
                }
            }

            /// <summary>
            /// Packs the picker's time as hours times 100 plus minutes, so 14:30 reads as 1430; the
            /// date part is ignored.
            /// </summary>
            public int StartTime
            {
                get
                {
                    return dtpStartTime.Value.Hour * 100 + dtpStartTime.Value.Minute;
                    
                }

                set
                {
                    // Zero leaves the picker unchanged. Otherwise HHMM is split onto today's date,
                    // so 1430 gives 14:30, and minutes above 59 roll into the next hour, so 1275
                    // gives 13:15. A result earlier than MinDate is rejected by the picker with an
                    // exception.
                    if (value != 0)
                    {
                        dtpStartTime.Value = DateTime.Today.AddHours(value / 100).AddMinutes(value % 100);
                    }
                }
            }

            /// <summary>
            /// Uses the same HHMM packing as StartTime, with the same zero rule in its setter.
            /// </summary>
            public int Duration
            {
                get
                {
                    return dtpDuration.Value.Hour * 100 + dtpDuration.Value.Minute;

                }

                set
                {
                    if (value != 0)
                    {
                        dtpDuration.Value = DateTime.Today.AddHours(value / 100).AddMinutes(value % 100);
                    }
                }
            }

            public int LoadTransfer
            {
                get
                {
                    return this.cmbLoadTransfer.SelectedIndex;
                }

                set
                {
                    this.cmbLoadTransfer.SelectedIndex = value;
                }
            }
        #endregion


        #region Event handlers

            private void cmbEventOccurance_SelectedIndexChanged(object sender, EventArgs e)
            {
                // Indices 0, 1 and 2 each bind the list the controller returns for that same
                // index. Any other index, such as -1 while the list is being rebound, leaves the
                // day list as it was.
                if (cmbEventOccurance.SelectedIndex == 0)
                    cmbEventDay.DataSource = controller.LoadEventDay(0);
                else if (cmbEventOccurance.SelectedIndex == 1)
                    cmbEventDay.DataSource = controller.LoadEventDay(1);
                else if (cmbEventOccurance.SelectedIndex == 2)
                    cmbEventDay.DataSource = controller.LoadEventDay(2);
            }

            /// <summary>
            /// The getter always returns these three fixed values, whatever was set. The setter
            /// reads only element 1, as minutes after midnight today for the picker's lower bound,
            /// so an element 1 of 2 makes 00:02 the earliest time.
            /// </summary>
            public decimal[] SetRangeStartTime
            {
                get
                {
                    return new decimal[] { 1, 0, 2359 };
                }

                set
                {
                    dtpStartTime.MinDate = DateTime.Today.AddMinutes(Convert.ToDouble(value[1]));
                }
            }

            /// <summary>
            /// Same pattern as SetRangeStartTime, with 2 as element 1. Set with this array, the
            /// duration picker would refuse anything earlier than 00:02.
            /// </summary>
            public decimal[] SetRangeDuration
            {
                get
                {
                    return new decimal[] { 1, 2, 2359 };
                }

                set
                {
                    dtpDuration.MinDate = DateTime.Today.AddMinutes(Convert.ToDouble(value[1]));
                }
            }

            private void cmbAutoExercize_SelectedIndexChanged(object sender, EventArgs e)
            {
                // Index 0 disables the five dependent inputs. Any other index, including -1 when
                // nothing is selected, enables them.
                if (cmbAutoExercize.SelectedIndex == 0)
                {
                    cmbEventOccurance.Enabled = false;
                    cmbEventDay.Enabled = false;
                    dtpStartTime.Enabled = false;
                    dtpDuration.Enabled = false;
                    cmbLoadTransfer.Enabled = false;
                }

                else
                {
                    cmbEventOccurance.Enabled = true;
                    cmbEventDay.Enabled = true;
                    dtpStartTime.Enabled = true;
                    dtpDuration.Enabled = true;
                    cmbLoadTransfer.Enabled = true;
                }
            }

            private void ucAutoExercize_Load(object sender, EventArgs e)
            {
                // The controller is built from the parent of the hosting form, cast to MainForm,
                // so this control must sit on a form that itself has a MainForm parent.
                mainFormController = new Controller.MainFormController((UI.MainForm)this.ParentForm.ParentForm);
            }

            private void lblAutoExercize_Click(object sender, EventArgs e)
            {
                // Sends the parsed label name, the title without spaces, three not-applicable
                // range strings, this setting's help text and its parameter key to the information
                // panel. The controller then recolours the clicked label; the other label handlers
                // follow the same pattern.
                mainFormController.SetInformation(Classes.InformationPanelStrings.ParseParameterName((sender as Label).Name), AutoExerciseEventTitle.Replace(" ", ""), Classes.InformationPanelStrings.NAString, Classes.InformationPanelStrings.NAString, Classes.InformationPanelStrings.NAString, Classes.InformationPanelStrings.AutoExercize, "AutoExercise", "");
                mainFormController.SetForeColor(sender);
            }

            private void lblEventOccurance_Click(object sender, EventArgs e)
            {
                mainFormController.SetInformation(Classes.InformationPanelStrings.ParseParameterName((sender as Label).Name), AutoExerciseEventTitle.Replace(" ", ""),Classes.InformationPanelStrings.NAString, Classes.InformationPanelStrings.NAString, Classes.InformationPanelStrings.NAString, Classes.InformationPanelStrings.EventOccurance, "EventOccurance", "");
                mainFormController.SetForeColor(sender);
            }

            private void lblEventDay_Click(object sender, EventArgs e)
            {
                mainFormController.SetInformation(Classes.InformationPanelStrings.ParseParameterName((sender as Label).Name), AutoExerciseEventTitle.Replace(" ", ""), Classes.InformationPanelStrings.NAString, Classes.InformationPanelStrings.NAString, Classes.InformationPanelStrings.NAString, Classes.InformationPanelStrings.EventDay, "EventDay", "");
                mainFormController.SetForeColor(sender);
            }

            private void lblStartTime_Click(object sender, EventArgs e)
            {
                // The range arguments come from SetRangeStartTime in the order element 1, element
                // 2, element 0, which gives "0", "2359", "1".
                mainFormController.SetInformation(Classes.InformationPanelStrings.ParseParameterName((sender as Label).Name), AutoExerciseEventTitle.Replace(" ", ""), this.SetRangeStartTime.GetValue(1).ToString() , this.SetRangeStartTime.GetValue(2).ToString(), this.SetRangeStartTime.GetValue(0).ToString(), Classes.InformationPanelStrings.StartTime, "StartTime", "");
                mainFormController.SetForeColor(sender);
            }

            private void lblDuration_Click(object sender, EventArgs e)
            {
                // Uses the same element order as the start-time handler, giving "2", "2359", "1".
                mainFormController.SetInformation(Classes.InformationPanelStrings.ParseParameterName((sender as Label).Name), AutoExerciseEventTitle.Replace(" ", ""), this.SetRangeDuration.GetValue(1).ToString(), this.SetRangeDuration.GetValue(2).ToString(), this.SetRangeDuration.GetValue(0).ToString(), Classes.InformationPanelStrings.Duration, "Duration", "");
                mainFormController.SetForeColor(sender);
            }

            private void lblLoadTransfer_Click(object sender, EventArgs e)
            {
                mainFormController.SetInformation(Classes.InformationPanelStrings.ParseParameterName((sender as Label).Name), AutoExerciseEventTitle.Replace(" ", ""), Classes.InformationPanelStrings.NAString, Classes.InformationPanelStrings.NAString, Classes.InformationPanelStrings.NAString, Classes.InformationPanelStrings.LoadTransfer, "LoadTransfer", "");
                mainFormController.SetForeColor(sender);
            }
        #endregion
    }
}
