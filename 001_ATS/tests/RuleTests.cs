/*
 * Checks the rules the screens enforce, each through the shared main window. Timer limits come
 * from the model's range and appear in the information panel. Input names may hold only letters,
 * digits and spaces. Some sources may sit on only one digital input or output. Configuration files
 * of another parameter set, or not XML at all, are refused. Results are read from the model, from
 * screen controls, or from the captions Ui collected.
 */
using System;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using ATS.Classes;
using ATS.UI;
using Xunit;

namespace ATS.Tests
{
    /// <summary>
    /// The rules the jobs rest on: ranges and checks of Validation, exclusive sources, and the
    /// parameter set a configuration file must carry.
    /// </summary>
    public class RuleTests
    {
        private static Model.AT1000DeviceModel Device => JobTests.Device;

        [Fact]
        public void TimerLimitsComeFromTheModelRange()
        {
            Ui.Run(main =>
            {
                Ui.Click(main, "New");
                var timers = Ui.Open<Timers>(main, "Timers");
                // Assert.Equal compares the arrays element by element, so the screen must carry
                // the model's SetRange values.
                Assert.Equal(Device.TimerTransferTime.RangeTimerValue.SetRange, timers.SetRangeTimerTransferTime);

                // The information panel shows the range of the clicked setting and its default.
                Ui.Fire(Ui.Find<Label>(Ui.Find<Control>(timers, "ucTimerTransferTime"), "lblTimerName"), "OnClick");
                // For transfer time: default 5, minimum 2, maximum 600, step 1.
                Assert.Equal(new[] { "5", "2", "600", "1" }, new[] { main.DefaultValue, main.MinimumValue, main.MaximumValue, main.IncrementValue });

                // 601 is one past the maximum 600; ThrowsAny accepts ArgumentException or any
                // subtype.
                Assert.ThrowsAny<ArgumentException>(() => timers.TimerTransferTimeValue = 601);

                // The contactor feedback delay stays below the transfer time.
                timers.TimerTransferTimeValue = 2;
                // With the transfer time at its minimum 2, the feedback delay is pulled down to 1.
                Assert.Equal(1, timers.TimerContactorFeedbackDelayValue);
            });
        }

        [Fact]
        public void InputNameMustBeLettersDigitsAndSpaces()
        {
            Ui.Run(main =>
            {
                Ui.Click(main, "New");
                var inputs = Ui.Open<DigitalInputs>(main, "Digital Inputs");
                // The name checks run with input A set to User Configured.
                inputs.DigitalInputASource = Array.IndexOf(MasterData.InputSources, "User Configured");
                var name = Ui.Find<TextBox>(Ui.Find<Control>(inputs, "ucDigitalInputA"), "txtDigitalInputName");

                name.Text = "Pump 2";
                // OnLeave is raised directly, as when focus leaves the box.
                Ui.Fire(name, "OnLeave");
                Assert.Equal("Pump 2", name.Text);

                foreach (string wrong in new[] { "Pump#2", "   " })
                {
                    name.Text = wrong;
                    Ui.Fire(name, "OnLeave");
                    // A symbol and a name of only spaces are both refused, and the text goes back
                    // to the default "Auxiliary Input A", not to the last good name "Pump 2".
                    Assert.Equal("Auxiliary Input A", name.Text);
                }
                // Closed was cleared when Run began, so exactly one Error box per refused name is
                // expected.
                Assert.Equal(new[] { "Error", "Error" }, Ui.Closed);
            });
        }

        /// <summary>The choices a source box of the named input or output control offers.</summary>
        private static string[] Offered(Form screen, string control, string comboBox)
        {
            var box = Ui.Find<ComboBox>(Ui.Find<Control>(screen, control), comboBox);
            // Items are turned into text so the asserts compare names rather than item objects.
            return box.Items.Cast<object>().Select(i => i.ToString()).ToArray();
        }

        [Fact]
        public void DigitalInputSourceIsOfferedToOneInputOnly()
        {
            Ui.Run(main =>
            {
                Ui.Click(main, "New");
                var inputs = Ui.Open<DigitalInputs>(main, "Digital Inputs");
                inputs.DigitalInputASource = Array.IndexOf(MasterData.InputSources, "Emergency Stop");
                // User Configured on C, alongside Emergency Stop on A, lets the loop check that a
                // shareable source stays offered elsewhere.
                inputs.DigitalInputCSource = Array.IndexOf(MasterData.InputSources, "User Configured");

                Assert.Contains("Emergency Stop", Offered(inputs, "ucDigitalInputA", "cmbDigitalInputSource"));
                // Emergency Stop is set on A, so it must be missing from the other inputs'
                // choices.
                foreach (string other in new[] { "ucDigitalInputB", "ucDigitalInputI" })
                {
                    string[] offered = Offered(inputs, other, "cmbDigitalInputSource");
                    Assert.DoesNotContain("Emergency Stop", offered);
                    // "Not Used" and "User Configured" may stand on several inputs.
                    Assert.Contains("Not Used", offered);
                    Assert.Contains("User Configured", offered);
                }

                // An input left without a source takes none from the input before it.
                int source = inputs.DigitalInputBSource;
                inputs.DigitalInputBSource = -1;
                // Clearing B must not leave it holding A's source.
                Assert.NotEqual(inputs.DigitalInputASource, inputs.DigitalInputBSource);
                // The original source is put back so the screen is left as it was found.
                inputs.DigitalInputBSource = source;
            });
        }

        [Fact]
        public void OutputSourceIsOfferedToOneOutputOnly()
        {
            Ui.Run(main =>
            {
                Ui.Click(main, "New");
                var outputs = Ui.Open<Outputs>(main, "Outputs");
                outputs.OutputCSource = Array.IndexOf(MasterData.OutputSources, "Close S1 Contactor");

                // Output C's choices are in ucOutput3 and output D's in ucOutput4.
                Assert.Contains("Close S1 Contactor", Offered(outputs, "ucOutput3", "cmbOutputSource"));
                string[] offered = Offered(outputs, "ucOutput4", "cmbOutputSource");
                Assert.DoesNotContain("Close S1 Contactor", offered);
                // Disable stays on offer to other outputs.
                Assert.Contains("Disable", offered);

                // An output left without a source takes none from the output before it.
                int source = outputs.OutputDSource;
                outputs.OutputDSource = -1;
                Assert.NotEqual(outputs.OutputCSource, outputs.OutputDSource);
                outputs.OutputDSource = source;
            });
        }

        [Fact]
        public void FileOfAnotherParameterSetIsRejected()
        {
            string saved = Ui.TempFile(".sellezo");
            string other = Ui.TempFile(".sellezo");
            Ui.Run(main =>
            {
                Ui.Click(main, "New");
                Ui.Raise(main, "SaveConfigurationToFile", saved);
            });
            // Besides the parameter set, the profile name is changed to Other, so a file accepted
            // by mistake would show in the model.
            File.WriteAllText(other, File.ReadAllText(saved).Replace("ParameterSet_AT1000_R1", "ParameterSet_82").Replace("<Value>Profile 1</Value>", "<Value>Other</Value>"));

            Ui.Run(main =>
            {
                Ui.Raise(main, "ReadConfigurationFromFile", other);
                // The model still holds Profile 1 from New, and a single Error box was shown.
                Assert.Equal("Profile 1", Device.Module.ProfileName.PropertyDisplayValue);
                Assert.Equal(new[] { "Error" }, Ui.Closed);
            });

            // A file that is not XML at all is refused the same way.
            File.WriteAllText(other, "Profile 1");
            Ui.Run(main =>
            {
                Ui.Raise(main, "ReadConfigurationFromFile", other);
                // The non-XML file gives one Error box as well.
                Assert.Equal(new[] { "Error" }, Ui.Closed);
            });
        }
    }
}
