/*
 * Drives each configuration screen of the main window on Ui's shared UI thread. It checks that
 * values entered on a screen reach the static device model once focus leaves that screen.
 * EditScreen holds the common path: File > New to reset the model, open the screen from the
 * navigation list, edit it, then leave it. Other tests cover New restoring defaults, saving and
 * reopening a configuration file, the summary grid, the event log PDF and factory profiles. All
 * tests share one window and one model, so parallel execution is disabled for the assembly.
 */
using System;
using System.Data;
using System.IO;
using System.Linq;
using BindingFlags = System.Reflection.BindingFlags;
using System.Windows.Forms;
using ATS.Classes;
using ATS.Controller;
using ATS.UI;
using ATS.UI.UserControls;
using ATS.View;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace ATS.Tests
{
    /// <summary>
    /// One test per job of the AT1000 configuration, through the main window as SmartConfig opens
    /// it. Every test starts from File > New.
    /// </summary>
    public class JobTests
    {
        /// <summary>
        /// MainFormController.at1000Device is static, so every screen and every test,
        /// DeviceJobTests included, reads and writes this one model.
        /// </summary>
        internal static Model.AT1000DeviceModel Device => MainFormController.at1000Device;

        /// <summary>Opens a screen, lets the test change it, leaves it and returns nothing.</summary>
        private static void EditScreen<T>(string item, Action<T> edit) where T : Form
        {
            Ui.Run(main =>
            {
                // New runs first, so each edit starts from the defaults whatever earlier tests
                // left behind.
                Ui.Click(main, "New");
                var screen = Ui.Open<T>(main, item);
                edit(screen);
                // The asserts after EditScreen read the model, so they depend on leaving the
                // screen to store the edit.
                Ui.LeaveScreen(main, screen);
            });
        }

        [Fact]
        public void NewConfigurationRestoresTheDefaults()
        {
            // 77 against the default 5, so the reset checked next is visible.
            EditScreen<Timers>("Timers", t => t.TimerTransferTimeValue = 77);
            Assert.Equal(77, Device.TimerTransferTime.Duration.PropertyValue);

            Ui.Run(main =>
            {
                Ui.Click(main, "New");
                Assert.Equal(5, Device.TimerTransferTime.Duration.PropertyValue);
                // The screen still hosted after New is Timers, and it already shows the reset
                // value.
                Assert.Equal(5, ((Timers)Ui.Hosted(main)).TimerTransferTimeValue);
            });
        }

        [Fact]
        public void SavedConfigurationFileOpensWithTheSameValues()
        {
            string file = Ui.TempFile(".sellezo");
            EditScreen<Module>("Module", m => { m.ProfileName = "Site North"; m.Contrast = 64; });
            Ui.Run(main =>
            {
                // Raise sets ConfigurationFileName and calls the private event field, so no file
                // dialog opens.
                Ui.Raise(main, "SaveConfigurationToFile", file);
                Ui.Click(main, "New");
                // 50 is the contrast after New, so reading 64 back afterwards can only come from
                // the file.
                Assert.Equal(50, Device.Module.Contrast.PropertyValue);

                Ui.Raise(main, "ReadConfigurationFromFile", file);
                Assert.Equal(64, Device.Module.Contrast.PropertyValue);
                // Compared after Trim, so padding in the stored display text does not matter.
                Assert.Equal("Site North", Device.Module.ProfileName.PropertyDisplayValue.Trim());
            });
            // The parameter set is written as an XML element name; the rejection tests rewrite
            // exactly this name.
            Assert.Contains("<ParameterSet_AT1000_R1>", File.ReadAllText(file));
        }

        [Fact]
        public void ModuleScreenSaves()
        {
            EditScreen<Module>("Module", m => m.SlaveId = 17);
            Assert.Equal(17, Device.Module.SlaveId.PropertyValue);
        }

        [Fact]
        public void DigitalInputsScreenSaves()
        {
            EditScreen<DigitalInputs>("Digital Inputs", d => { d.DigitalInputCActivationDelay = 30; d.DigitalInputCPolarity = 1; });
            Assert.Equal(30, Device.DigitalInputC.ActivationDelay.PropertyValue);
            // Polarity 1 is checked through its display text rather than its number.
            Assert.Equal("Open to Activate", Device.DigitalInputC.Polarity.PropertyDisplayValue);
        }

        [Fact]
        public void AnalogInputsScreenSavesDigitalInputF()
        {
            EditScreen<AnalogInputs>("Analog Inputs", a =>
            {
                // Point 10 of the shelter sensor's calibration table stands in the resistance and temperature columns.
                var shelter = new ucShelterTemperature();
                var table = Ui.Find<TableLayoutPanel>(shelter, "tblCalibrationTable");
                // GetColumn gives each control's column in the table layout; point 10's resistance
                // and temperature controls must sit in columns 1 and 2 of a new, separate control.
                Assert.Equal(new[] { 1, 2 }, new[] { table.GetColumn(Ui.Find<Control>(shelter, "nudResistancePoint10")), table.GetColumn(Ui.Find<Control>(shelter, "nudTemperaturePoint10")) });
                // With input type 1, the digital input F delay is set as well, and both are
                // expected in the model.
                a.InputTypeSelection = 1;
                a.DigitalInputFActivationDelay = 20;
            });
            Assert.Equal(1, Device.AnalogInputF.InputTypeSelection.PropertyValue);
            Assert.Equal(20, Device.AnalogInputF.DigitalInputF.ActivationDelay.PropertyValue);
        }

        [Fact]
        public void OutputsScreenSaves()
        {
            EditScreen<Outputs>("Outputs", o => { o.OutputBSource = 5; o.OutputBActivation = 0; });
            Assert.Equal(5, Device.OutputB.OutputSource.PropertyValue);
            Assert.Equal(0, Device.OutputB.OutputActivation.PropertyValue);
        }

        [Fact]
        public void TimersScreenSaves()
        {
            EditScreen<Timers>("Timers", t => t.TimerCoolingTimeValue = 90);
            Assert.Equal(90, Device.TimerCoolingTime.Duration.PropertyValue);
        }

        [Fact]
        public void Source1ScreenSavesVoltageAndFrequency()
        {
            EditScreen<S1>("Source 1", s => { s.UnderVoltageTrip = 150; s.OverFrequencyTrip = 56.5m; });
            Assert.Equal(150, Device.S1.UnderVoltageTrip.PropertyValue);
            // The frequency is stored times ten: 56.5 becomes 565.
            Assert.Equal(565, Device.S1.OverFrequencyTrip.PropertyValue);
        }

        [Fact]
        public void Source2ScreenSavesLoadingAndThresholds()
        {
            EditScreen<S2>("Source 2", s => { s.LoadingVoltage = 220; s.UnderFrequencyWarningThreshold = 47.5m; });
            Assert.Equal(220, Device.S2.LoadingVoltage.PropertyValue);
            // Same scaling: 47.5 becomes 475.
            Assert.Equal(475, Device.S2.UnderFrequencyWarningThreshold.PropertyValue);
        }

        [Fact]
        public void LoadMonitoringScreenSaves()
        {
            EditScreen<LoadMonitoring>("Load Monitoring", l => l.S2SupplyRating = 25);
            Assert.Equal(25, Device.LoadMonitoring.S2SupplyRating.PropertyValue);
        }

        [Fact]
        public void BatteryMonitoringScreenSaves()
        {
            EditScreen<BatteryMonitoring>("Battery Monitoring", b => b.LowVoltageDelay = 20);
            Assert.Equal(20, Device.BatteryMonitoring.LowVoltageDelay.PropertyValue);
        }

        [Fact]
        public void AutoExerciseScreenSaves()
        {
            EditScreen<AutoExercize>("Auto Exercise", a => { a.AutoExerciseEvent3 = 1; a.EventOccuranceEvent3 = 1; a.EventDayEvent3 = 2; });
            Assert.Equal(1, Device.AutoExerciseEvent3.AutoExercise.PropertyValue);
            // The event day 2 is checked by its display text.
            Assert.Equal("Tuesday", Device.AutoExerciseEvent3.EventDay.PropertyDisplayValue);
        }

        [Fact]
        public void ConfigurationSummaryListsTheModelValues()
        {
            EditScreen<Timers>("Timers", t => t.TimerReturnDelayValue = 40);
            Ui.Run(main =>
            {
                Ui.Click(main, "Configuration Summary");
                var summary = (ConfigurationSummary)Ui.Hosted(main);
                // The grid's DataSource is cast back to its DataTable so rows can be searched by
                // column name.
                var table = (DataTable)Ui.Find<DataGridView>(summary, "dgvConfigurationSummary").DataSource;
                // Single fails if no row, or more than one, has Return Delay in Level 2; the value
                // is compared as the string "40".
                Assert.Equal("40", table.Rows.Cast<DataRow>().Single(r => (string)r["Level 2"] == "Return Delay")["Value"]);
            });
        }

        [Fact]
        public void EventLogIsSavedAsPdf()
        {
            string file = Ui.TempFile(".pdf");
            Ui.Run(main =>
            {
                using (var eventLog = new EventLog())
                {
                    // The EventLog form is never shown; its private controller field is read by
                    // reflection so a row can be added directly.
                    var controller = (EventLogController)typeof(EventLog).GetField("controller", BindingFlags.NonPublic | BindingFlags.Instance).GetValue(eventLog);
                    // Row fields: event number, description and action from MasterData, a
                    // timestamp text and a duration text.
                    controller.dtEventLog.Rows.Add("1", MasterData.EventDescription[1], MasterData.EventLogActions[3], new DateTime(2024, 5, 1, 10, 30, 0).ToString(), "2  hrs 15 min");
                    controller.SaveEventLog(file);
                }
            });
            byte[] pdf = File.ReadAllBytes(file);
            // Any PDF starts with the ASCII bytes %PDF.
            Assert.Equal("%PDF", System.Text.Encoding.ASCII.GetString(pdf, 0, 4));
            // SaveEventLog reports Success in a message box, which Ui closes and records.
            Assert.Contains("Success", Ui.Closed);
        }

        [Fact]
        public void FactoryProfilesAreWrittenOnlyFromFilesOfThisParameterSet()
        {
            string valid = Ui.TempFile(".sellezo");
            string other = Ui.TempFile(".sellezo");
            Ui.Run(main =>
            {
                Ui.Click(main, "New");
                Ui.Raise(main, "SaveConfigurationToFile", valid);
            });
            // The second file differs from the first only in its parameter set name.
            File.WriteAllText(other, File.ReadAllText(valid).Replace("ParameterSet_AT1000_R1", "ParameterSet_82"));

            foreach (string file in new[] { other, valid })
            {
                Ui.Run(main =>
                {
                    // Reset before each click, so a non-null progress bar afterwards can only come
                    // from this file's write.
                    ReadWriteConfiguration.progressBar = null;
                    using (var profiles = new UpdateFactoryProfiles())
                    {
                        profiles.Show();
                        // ProfileFileName is set on the browse control directly instead of through
                        // a file dialog.
                        profiles.Controls.Find("ucBrowseFile1", true).Cast<ucBrowseFile>().Single().ProfileFileName = file;
                        Ui.Find<Button>(profiles, "btnUpdateFactoryProfile").PerformClick();
                    }
                });
                // Only a file of parameter set AT1000_R1 starts a write to the device.
                Assert.Equal(file == valid, ReadWriteConfiguration.progressBar != null);
            }
        }
    }
}
