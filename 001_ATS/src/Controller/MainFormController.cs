/*
 * Connects the main form's events to handlers that create, load, save and show the configuration
 * of an AT1000 device model kept in the static at1000Device field. That field starts as a
 * hard-coded tree of module, input, output, timer, source, monitoring and exercise-event models,
 * and NewConfiguration rebuilds the same tree with its last argument set to true. Loading from an
 * XML file or from the device walks the tree by reflection. The walk descends into the known model
 * types and replaces each PropertyModel leaf with a new one that carries the loaded value.
 * Initialize must run first: it resets the view's connection flags, subscribes the handlers and
 * fills the static DeviceMapModel, whose ParameterSet then picks the file tag name and whether
 * TimerNeutralPositionWaitDelay is skipped. The polling tick and the Windows device-change
 * messages passed to USBConnectionWatcher both write the view's IsDevicePresent, IsDeviceConnected
 * and IsDeviceDetected flags.
 */
using System;
using System.Reflection;
using System.Collections.Generic;
using System.Windows.Forms;
using System.Xml;
using ATS.View;
using ATS.Classes;
using ATS.Model;
using ATS.Properties;
using System.Linq;
using System.Data;
using System.Runtime.InteropServices;
using static ATS.Classes.DeviceDetection;

namespace ATS.Controller
{
    /// <summary>
    /// This class is responsibe for interacting with other module classes
    /// </summary>
    class MainFormController
    {
        /// <summary>
        /// Contructor to receive view object
        /// </summary>
        /// <param name="view">Set the Main Interface view</param>
        public MainFormController(IMainFormView view)
        {
            // Only the view is stored here; no event is subscribed until Initialize runs, so none
            // of the handlers below can fire before that call.
            this.view = view;

        }

        #region Fields
        /// <summary>
        /// The view object
        /// </summary>
        IMainFormView view;

        /// <summary>
        /// The at100Device is an object of AT1000DeviceModel class. The construtor is assigned with default parameter values
        /// </summary>
        public static AT1000DeviceModel at1000Device
            = AT1000DeviceModel.GetObject
            (new ModuleModel("Profile 1", 0, 00, 0, 50, 0, 0, 2, 03, 00, 00, 470, 10, 60, new decimal[] { 1, 0, 100 }, new decimal[] { 1, 0, 247 }, new decimal[] { 0.1m, 040, 060 }, new decimal[] { 1, 005, 300 }, new decimal[] { 1, 005, 480 })
            , new DigitalInputModel(0, "Auxiliary Input A", 0, 00, 3, 1, new decimal[] { 1, 1, 180 }, "Digital Input A", "Digital Input")
            , new DigitalInputModel(0, "Auxiliary Input B", 0, 00, 3, 1, new decimal[] { 1, 1, 180 }, "Digital Input B", "Digital Input")
            , new DigitalInputModel(0, "Auxiliary Input C", 0, 00, 3, 1, new decimal[] { 1, 1, 180 }, "Digital Input C", "Digital Input")
            , new DigitalInputModel(0, "Auxiliary Input D", 0, 00, 3, 1, new decimal[] { 1, 1, 180 }, "Digital Input D", "Digital Input")
            , new DigitalInputModel(0, "Auxiliary Input E", 0, 00, 3, 1, new decimal[] { 1, 1, 180 }, "Digital Input E", "Digital Input")
            , new DigitalInputModel(0, "Auxiliary Input G", 0, 00, 3, 1, new decimal[] { 1, 1, 180 }, "Digital Input G", "Digital Input")
            , new DigitalInputModel(0, "Auxiliary Input H", 0, 00, 3, 1, new decimal[] { 1, 1, 180 }, "Digital Input H", "Digital Input")
            , new DigitalInputModel(0, "Auxiliary Input I", 0, 00, 3, 1, new decimal[] { 1, 1, 180 }, "Digital Input I", "Digital Input")
            , new AnalogInputModel(0
            , new DigitalInputModel(1, "Auxiliary Input F", 0, 00, 3, 1, new decimal[] { 1, 1, 180 }, "Digital Input F", "Analog Input")
            , new ShelterTemperatureModel(35, 30, 10, 2, 00, 1491, 826, 482, 293, 184, 119, 79, 53, 36, 25, 15, 30, 45, 60, 75, 90, 105, 120, 135, 150, new decimal[] { 1, 1, 150 }, new decimal[] { 1, 0, 145 }, new decimal[] { 1, 005, 300 }, new decimal[] { 1, 1, 300 }, new decimal[] { 1, 0, 1500 }, new decimal[] { 1, 0, 1500 }, new decimal[] { 1, 0, 1500 }, new decimal[] { 1, 0, 1500 }, new decimal[] { 1, 0, 1500 }, new decimal[] { 1, 0, 1500 }, new decimal[] { 1, 0, 1500 }, new decimal[] { 1, 0, 1500 }, new decimal[] { 1, 0, 1500 }, new decimal[] { 1, 0, 1500 }, new decimal[] { 1, 0, 150 }, new decimal[] { 1, 0, 150 }, new decimal[] { 1, 0, 150 }, new decimal[] { 1, 0, 150 }, new decimal[] { 1, 0, 150 }, new decimal[] { 1, 0, 150 }, new decimal[] { 1, 0, 150 }, new decimal[] { 1, 0, 150 }, new decimal[] { 1, 0, 150 }, new decimal[] { 1, 0, 150 })
            ), new OutputModel(0, 1, "Output A"), new OutputModel(0, 1, "Output B"), new OutputModel(0, 1, "Output C"), new OutputModel(0, 1, "Output D"), new OutputModel(0, 1, "Output E"), new OutputModel(0, 1, "Output F"), new OutputModel(0, 1, "Output G"), new OutputModel(0, 1, "Output H"), new OutputModel(0, 1, "Output I"), new OutputModel(0, 1, "Output J")
            , new TimerModel(2, new decimal[] { 1, 1, 30 }, "Source Control", "S1 Transient Delay")
            , new TimerModel(5, new decimal[] { 1, 0, 3600 }, "Source Control", "Auto Start Delay")
            , new TimerModel(1, new decimal[] { 1, 0, 3600 }, "Source Control", "Warming Up Time")
            , new TimerModel(45, new decimal[] { 1, 1, 3600 }, "Source Control", "S2 Fail Delay")
            , new TimerModel(5, new decimal[] { 1, 2, 600 }, "Source Control", "Transfer Time")
            , new TimerModel(10, new decimal[] { 1, 0, 18000 }, "Source Control", "Return Delay")
            , new TimerModel(2, new decimal[] { 1, 0, 3600 }, "Source Control", "Cooling Time")
            , new TimerModel(3, new decimal[] { 1, 1, 30 }, "Source Control", "S2 Transient Delay")
            , new TimerModel(15, new decimal[] { 1, 10, 1800 }, "Source Control", "Fail To Stop Delay")
            , new TimerModel(2, new decimal[] { 1, 1, 5 }, "Source Control", "Contactor Close Pulse Delay")
            , new TimerModel(5, new decimal[] { 1, 1, 5 }, "Source Control", "Contactor Trip Pulse Delay")
            , new TimerModel(2, new decimal[] { 1, 1, 30 }, "Source Control", "Contactor Feedback Delay")
            , new TimerModel(2, new decimal[] { 1, 2, 60 }, "General", "Test Mode Run Duration")
            , new TimerModel(60, new decimal[] { 1, 5, 1800 }, "General", "Power Save Mode Delay")
            , new TimerModel(30, new decimal[] { 1, 1, 3600 }, "General", "Screen Changeover Time")
            , new TimerModel(60, new decimal[] { 1, 1, 300 }, "General", "Sounder Alarm")
            , new S1Model(00, 1, 0, 000, 0, 000, 130, 135, 0, 270, 265, 0, 330, 340, 0, 550, 540
            , new decimal[] { 1, 50, 298 }, new decimal[] { 1, 52, 300 }
            , new decimal[] { 1, 102, 350 }, new decimal[] { 1, 100, 348 }
            , new decimal[] { 0.1m, 010, 059 }, new decimal[] { 0.1m, 11, 060 }
            , new decimal[] { 0.1m, 026, 075 }, new decimal[] { 0.1m, 025, 074 })
            , new S2Model(00, 1, 210, 47, 0, 000, 0, 000, 180, 0, 185, 0, 270, 0, 260, 0, 450, 0, 460, 0, 560, 0, 550, new decimal[] { 1, 50, 350 }, new decimal[] { 1, 10, 075 }, new decimal[] { 1, 50, 295 }, new decimal[] { 1, 55, 300 }, new decimal[] { 1, 105, 350 }, new decimal[] { 1, 100, 345 }, new decimal[] { 0.1m, 010, 059 }, new decimal[] { 0.1m, 11, 060 }, new decimal[] { 0.1m, 026, 075 }, new decimal[] { 0.1m, 025, 074 })
            , new LoadMonitoringModel(10, 0, 50, 0, 10, 10, 0, 115, 10, 0, 25, 10, new decimal[] { 1, 1, 8000 }, new decimal[] { 1, 1, 8000 }, new decimal[] { 1, 1, 10000 }, new decimal[] { 1, 1, 600 }, new decimal[] { 1, 50, 150 }, new decimal[] { 1, 1, 600 }, new decimal[] { 1, 5, 200 }, new decimal[] { 1, 1, 600 })
            , new BatteryMonitoringModel(00, 90, 60, 0, 150, 10, new decimal[] { 0.1m, 008, 031 }, new decimal[] { 1, 5, 1800 }, new decimal[] { 0.1m, 9, 032 }, new decimal[] { 1, 5, 1800 })
            , new AutoExerciseEventModel(00, 0, 0, 1200, 1010, 0, new decimal[] { 1, 2, 2359 }, "Auto Exercise Event 1")
            , new AutoExerciseEventModel(00, 0, 0, 1200, 1010, 0, new decimal[] { 1, 2, 2359 }, "Auto Exercise Event 2")
            , new AutoExerciseEventModel(00, 0, 0, 1200, 1010, 0, new decimal[] { 1, 2, 2359 }, "Auto Exercise Event 3")
            , new AutoExerciseEventModel(00, 0, 0, 1200, 1010, 0, new decimal[] { 1, 2, 2359 }, "Auto Exercise Event 4")
            , new AutoExerciseEventModel(00, 0, 0, 1200, 1010, 0, new decimal[] { 1, 2, 2359 }, "Auto Exercise Event 5")
            , new AutoExerciseEventModel(00, 0, 0, 1200, 1010, 0, new decimal[] { 1, 2, 2359 }, "Auto Exercise Event 6")
            , new AutoExerciseEventModel(00, 0, 0, 1200, 1010, 0, new decimal[] { 1, 2, 2359 }, "Auto Exercise Event 7")
            , new AutoExerciseEventModel(00, 0, 0, 1200, 1010, 0, new decimal[] { 1, 2, 2359 }, "Auto Exercise Event 8")
            , new AutoExerciseEventModel(00, 0, 0, 1200, 1010, 0, new decimal[] { 1, 2, 2359 }, "Auto Exercise Event 9")
            , new AutoExerciseEventModel(00, 0, 0, 1200, 1010, 0, new decimal[] { 1, 2, 2359 }, "Auto Exercise Event 10")
            , new AutoExerciseEventModel(00, 00, 0, 1200, 1010, 0, new decimal[] { 1, 2, 2359 }, "Auto Exercise Event 11")
            , new AutoExerciseEventModel(00, 00, 0, 1200, 1010, 0, new decimal[] { 1, 2, 2359 }, "Auto Exercise Event 12")
            , new AutoExerciseEventModel(00, 00, 0, 1200, 1010, 0, new decimal[] { 1, 2, 2359 }, "Auto Exercise Event 13")
            , new AutoExerciseEventModel(00, 00, 0, 1200, 1010, 0, new decimal[] { 1, 2, 2359 }, "Auto Exercise Event 14")
            , new AutoExerciseEventModel(00, 00, 0, 1200, 1010, 0, new decimal[] { 1, 2, 2359 }, "Auto Exercise Event 15")
            , new AutoExerciseEventModel(00, 00, 0, 1200, 1010, 0, new decimal[] { 1, 2, 2359 }, "Auto Exercise Event 16")
            , new TimerModel(1, new decimal[] { 1, 0, 29 }, "Source Control", "Neutral Position Wait Delay")
            , new TimerModel(2, new decimal[] { 1, 1, 30 }, "Source Control", "Contactor Output Wait Delay")
            , false
            );


        /// <summary>
        /// Instance of the DeivceDetection class
        /// </summary>
        private DeviceDetection deviceDetection = new DeviceDetection();

        #endregion

        #region Event Handlers
        /// <summary>
        /// Event Handler method which resets the AT1000 device object to its default values
        /// </summary>
        void NewConfiguration(object sender, EventArgs e)
        {
            // get the default at1000Device object
            at1000Device = AT1000DeviceModel.GetObject
                   (new ModuleModel("Profile 1", 0, 00, 0, 50, 0, 0, 2, 03, 00, 00, 470, 10, 60, new decimal[] { 1, 0, 100 }, new decimal[] { 1, 0, 247 }, new decimal[] { 0.1m, 040, 060 }, new decimal[] { 1, 005, 300 }, new decimal[] { 1, 005, 480 })
                   , new DigitalInputModel(0, "Auxiliary Input A", 0, 00, 3, 1, new decimal[] { 1, 1, 180 }, "Digital Input A", "Digital Input")
                   , new DigitalInputModel(0, "Auxiliary Input B", 0, 00, 3, 1, new decimal[] { 1, 1, 180 }, "Digital Input B", "Digital Input")
                   , new DigitalInputModel(0, "Auxiliary Input C", 0, 00, 3, 1, new decimal[] { 1, 1, 180 }, "Digital Input C", "Digital Input")
                   , new DigitalInputModel(0, "Auxiliary Input D", 0, 00, 3, 1, new decimal[] { 1, 1, 180 }, "Digital Input D", "Digital Input")
                   , new DigitalInputModel(0, "Auxiliary Input E", 0, 00, 3, 1, new decimal[] { 1, 1, 180 }, "Digital Input E", "Digital Input")
                   , new DigitalInputModel(0, "Auxiliary Input G", 0, 00, 3, 1, new decimal[] { 1, 1, 180 }, "Digital Input G", "Digital Input")
                   , new DigitalInputModel(0, "Auxiliary Input H", 0, 00, 3, 1, new decimal[] { 1, 1, 180 }, "Digital Input H", "Digital Input")
                   , new DigitalInputModel(0, "Auxiliary Input I", 0, 00, 3, 1, new decimal[] { 1, 1, 180 }, "Digital Input I", "Digital Input")
                   , new AnalogInputModel(0
                   , new DigitalInputModel(1, "Auxiliary Input F", 0, 00, 3, 1, new decimal[] { 1, 1, 180 }, "Digital Input F", "Analog Input")
                   , new ShelterTemperatureModel(35, 30, 10, 2, 00, 1491, 826, 482, 293, 184, 119, 79, 53, 36, 25, 15, 30, 45, 60, 75, 90, 105, 120, 135, 150, new decimal[] { 1, 1, 150 }, new decimal[] { 1, 0, 145 }, new decimal[] { 1, 005, 300 }, new decimal[] { 1, 1, 300 }, new decimal[] { 1, 0, 1500 }, new decimal[] { 1, 0, 1500 }, new decimal[] { 1, 0, 1500 }, new decimal[] { 1, 0, 1500 }, new decimal[] { 1, 0, 1500 }, new decimal[] { 1, 0, 1500 }, new decimal[] { 1, 0, 1500 }, new decimal[] { 1, 0, 1500 }, new decimal[] { 1, 0, 1500 }, new decimal[] { 1, 0, 1500 }, new decimal[] { 1, 0, 150 }, new decimal[] { 1, 0, 150 }, new decimal[] { 1, 0, 150 }, new decimal[] { 1, 0, 150 }, new decimal[] { 1, 0, 150 }, new decimal[] { 1, 0, 150 }, new decimal[] { 1, 0, 150 }, new decimal[] { 1, 0, 150 }, new decimal[] { 1, 0, 150 }, new decimal[] { 1, 0, 150 })
                   ), new OutputModel(0, 1, "Output A"), new OutputModel(0, 1, "Output B"), new OutputModel(0, 1, "Output C"), new OutputModel(0, 1, "Output D"), new OutputModel(0, 1, "Output E"), new OutputModel(0, 1, "Output F"), new OutputModel(0, 1, "Output G"), new OutputModel(0, 1, "Output H"), new OutputModel(0, 1, "Output I"), new OutputModel(0, 1, "Output J")
                   , new TimerModel(2, new decimal[] { 1, 1, 30 }, "Source Control", "S1 Transient Delay")
                   , new TimerModel(5, new decimal[] { 1, 0, 3600 }, "Source Control", "Auto Start Delay")
                   , new TimerModel(1, new decimal[] { 1, 0, 3600 }, "Source Control", "Warming Up Time")
                   , new TimerModel(45, new decimal[] { 1, 1, 3600 }, "Source Control", "S2 Fail Delay")
                   , new TimerModel(5, new decimal[] { 1, 2, 600 }, "Source Control", "Transfer Time")
                   , new TimerModel(10, new decimal[] { 1, 0, 18000 }, "Source Control", "Return Delay")
                   , new TimerModel(2, new decimal[] { 1, 0, 3600 }, "Source Control", "Cooling Time")
                   , new TimerModel(3, new decimal[] { 1, 1, 30 }, "Source Control", "S2 Transient Delay")
                   , new TimerModel(15, new decimal[] { 1, 10, 1800 }, "Source Control", "Fail To Stop Delay")
                   , new TimerModel(2, new decimal[] { 1, 1, 5 }, "Source Control", "Contactor Close Pulse Delay")
                   , new TimerModel(5, new decimal[] { 1, 1, 5 }, "Source Control", "Contactor Trip Pulse Delay")
                   , new TimerModel(2, new decimal[] { 1, 1, 30 }, "Source Control", "Contactor Feedback Delay")
                   , new TimerModel(2, new decimal[] { 1, 2, 60 }, "General", "Test Mode Run Duration")
                   , new TimerModel(60, new decimal[] { 1, 5, 1800 }, "General", "Power Save Mode Delay")
                   , new TimerModel(30, new decimal[] { 1, 1, 3600 }, "General", "Screen Changeover Time")
                   , new TimerModel(60, new decimal[] { 1, 1, 300 }, "General", "Sounder Alarm")
                   , new S1Model(00, 1, 0, 000, 0, 000, 130, 135, 0, 270, 265, 0, 330, 340, 0, 550, 540
                   , new decimal[] { 1, 50, 298 }, new decimal[] { 1, 52, 300 }
                   , new decimal[] { 1, 102, 350 }, new decimal[] { 1, 100, 348 }
                   , new decimal[] { 0.1m, 010, 059 }, new decimal[] { 0.1m, 11, 060 }
                   , new decimal[] { 0.1m, 026, 075 }, new decimal[] { 0.1m, 025, 074 })
                   , new S2Model(00, 1, 210, 47, 0, 000, 0, 000, 180, 0, 185, 0, 270, 0, 260, 0, 450, 0, 460, 0, 560, 0, 550, new decimal[] { 1, 50, 350 }, new decimal[] { 1, 10, 075 }, new decimal[] { 1, 50, 295 }, new decimal[] { 1, 55, 300 }, new decimal[] { 1, 105, 350 }, new decimal[] { 1, 100, 345 }, new decimal[] { 0.1m, 010, 059 }, new decimal[] { 0.1m, 11, 060 }, new decimal[] { 0.1m, 026, 075 }, new decimal[] { 0.1m, 025, 074 })
                   , new LoadMonitoringModel(10, 0, 50, 0, 10, 10, 00, 115, 10, 00, 25, 10, new decimal[] { 1, 1, 8000 }, new decimal[] { 1, 1, 8000 }, new decimal[] { 1, 1, 10000 }, new decimal[] { 1, 1, 600 }, new decimal[] { 1, 50, 150 }, new decimal[] { 1, 1, 600 }, new decimal[] { 1, 5, 200 }, new decimal[] { 1, 1, 600 })
                   , new BatteryMonitoringModel(00, 90, 60, 0, 150, 10, new decimal[] { 0.1m, 008, 031 }, new decimal[] { 1, 5, 1800 }, new decimal[] { 0.1m, 9, 032 }, new decimal[] { 1, 5, 1800 })
                   , new AutoExerciseEventModel(00, 0, 0, 1200, 1010, 0, new decimal[] { 1, 2, 2359 }, "Auto Exercise Event 1")
                   , new AutoExerciseEventModel(00, 0, 0, 1200, 1010, 0, new decimal[] { 1, 2, 2359 }, "Auto Exercise Event 2")
                   , new AutoExerciseEventModel(00, 0, 0, 1200, 1010, 0, new decimal[] { 1, 2, 2359 }, "Auto Exercise Event 3")
                   , new AutoExerciseEventModel(00, 0, 0, 1200, 1010, 0, new decimal[] { 1, 2, 2359 }, "Auto Exercise Event 4")
                   , new AutoExerciseEventModel(00, 0, 0, 1200, 1010, 0, new decimal[] { 1, 2, 2359 }, "Auto Exercise Event 5")
                   , new AutoExerciseEventModel(00, 0, 0, 1200, 1010, 0, new decimal[] { 1, 2, 2359 }, "Auto Exercise Event 6")
                   , new AutoExerciseEventModel(00, 0, 0, 1200, 1010, 0, new decimal[] { 1, 2, 2359 }, "Auto Exercise Event 7")
                   , new AutoExerciseEventModel(00, 0, 0, 1200, 1010, 0, new decimal[] { 1, 2, 2359 }, "Auto Exercise Event 8")
                   , new AutoExerciseEventModel(00, 0, 0, 1200, 1010, 0, new decimal[] { 1, 2, 2359 }, "Auto Exercise Event 9")
                   , new AutoExerciseEventModel(00, 0, 0, 1200, 1010, 0, new decimal[] { 1, 2, 2359 }, "Auto Exercise Event 10")
                   , new AutoExerciseEventModel(00, 0, 0, 1200, 1010, 0, new decimal[] { 1, 2, 2359 }, "Auto Exercise Event 11")
                   , new AutoExerciseEventModel(00, 0, 0, 1200, 1010, 0, new decimal[] { 1, 2, 2359 }, "Auto Exercise Event 12")
                   , new AutoExerciseEventModel(00, 0, 0, 1200, 1010, 0, new decimal[] { 1, 2, 2359 }, "Auto Exercise Event 13")
                   , new AutoExerciseEventModel(00, 0, 0, 1200, 1010, 0, new decimal[] { 1, 2, 2359 }, "Auto Exercise Event 14")
                   , new AutoExerciseEventModel(00, 0, 0, 1200, 1010, 0, new decimal[] { 1, 2, 2359 }, "Auto Exercise Event 15")
                   , new AutoExerciseEventModel(00, 0, 0, 1200, 1010, 0, new decimal[] { 1, 2, 2359 }, "Auto Exercise Event 16")
                   , new TimerModel(1, new decimal[] { 1, 0, 29 }, "Source Control", "Neutral Position Wait Delay")
                   , new TimerModel(2, new decimal[] { 1, 1, 30 }, "Source Control", "Contactor Output Wait Delay")
                   , true
                   );


        }

        /// <summary>
        /// Event Handler method to read the paramters already stored in file
        /// and set the same in AT1000 device object
        /// </summary>
        private void ReadConfigurationFromFile(object sender, EventArgs e)
        {
            // The document is loaded only to check that the file parses and holds the expected
            // parameter-set element; the rows themselves are read again below through an XmlReader
            // into a DataTable.
            XmlDocument document = new XmlDocument();
            // With a null XmlResolver, Load does not fetch external entities or DTDs that the file
            // refers to.
            document.XmlResolver = null;
            try
            {
                // The file name comes from the view each time, so it must already hold the path
                // the user chose before this event is raised.
                document.Load(view.ConfigurationFileName);
            }
            catch (XmlException)
            {
                // Malformed XML ends the handler here, before any part of at1000Device is changed.
                Validation.ShowErrorMessage("Imcompatible configuration file selected");
                return;
            }

            string parameterSet = string.Empty;

            // The parameter set read from the device map picks the element name. "81" maps to the
            // fixed name, and any other value is appended, so "82" gives "ParameterSet_82".
            if(DeviceMapModel.ParameterSet == "81")
            {
                parameterSet = "ParameterSet_AT1000_R1";
            }
            else
            {
                parameterSet = "ParameterSet_" + DeviceMapModel.ParameterSet;
            }

            // validating the parameter set file
            if (document.GetElementsByTagName(parameterSet).Count > 0)
            {
                // DataTable.ReadXml takes rows from elements whose name equals TableName, so the
                // table name has to be the same tag that was just checked for.
                DataTable dataTable = new DataTable();
                dataTable.TableName = parameterSet;

                // These four column names are the child element names of each row in the file,
                // matching the layout that SaveConfigurationToFile writes.
                dataTable.Columns.Add("Level 0");
                dataTable.Columns.Add("Level 1");
                dataTable.Columns.Add("Level 2");
                dataTable.Columns.Add("Value");

                // The second pass uses the same settings as the first: DTDs are ignored and no
                // resolver is used, so the row read sees the same content that was checked.
                using (XmlReader reader = XmlReader.Create(view.ConfigurationFileName, new XmlReaderSettings { DtdProcessing = DtdProcessing.Ignore, XmlResolver = null }))
                {
                    dataTable.ReadXml(reader);
                }

                // Each row is then matched against every PropertyModel leaf of the device model by
                // its three level values.
                SetConfigurationFromFile(dataTable);
            }

            else
                Validation.ShowErrorMessage("Imcompatible configuration file selected");
        }

        /// <summary>
        /// Event handler which gets called on each polling timer tick to check for the connected device
        /// It will detect the real time connection and disconnection and detect the device
        /// </summary>
        private void PoolingTimerTick(object sender, EventArgs e)
        {
            // A present device that is not yet connected gets a connection attempt. When no device
            // is present, this tick only checks availability, so connecting happens on a later
            // tick.
            if (view.IsDevicePresent)
            {
                if (!view.IsDeviceConnected)
                {
                    // Once connected, this whole branch is skipped on later ticks until a removal
                    // message clears IsDeviceConnected.
                    if (deviceDetection.DetectDeviceAvailability())
                    {
                        if (deviceDetection.ConnectAvailableDevice())
                        {
                            // Connected is set before identification, so it stays true even if
                            // none of the checks below matches the selected device.
                            view.IsDeviceConnected = true;
                            // Runs at most five checks (i = 0 to 4). It stops at the first time
                            // GetDeviceInfo returns exactly the string selected in the view; after
                            // five misses IsDeviceDetected is left false.
                            for (int i = 0; i <= 4; i++)
                            {
                                if (deviceDetection.GetDeviceInfo() == view.SelectedDevice)
                                {
                                    // A match ends the retries at once, so a device that answers
                                    // correctly on the first check costs one query.
                                    view.IsDeviceDetected = true;
                                    break;
                                }
                                else
                                {
                                    view.IsDeviceDetected = false;
                                    continue;
                                }
                            }
                        }
                        else
                        {
                            // A failed connection keeps IsDevicePresent true, so the next tick
                            // tries again.
                            view.IsDeviceConnected = false;
                        }
                    }
                }
            }
            else
            {
                // Only presence is recorded here; the connection attempt waits for the next tick,
                // which then takes the first branch.
                if (deviceDetection.DetectDeviceAvailability())
                    view.IsDevicePresent = true;
            }
        }

        /// <summary>
        /// Event Handler method to read the paramters from device connected
        /// and set the same in AT1000 device object
        /// </summary>
        private void ReadConfigurationFromDevice(object sender, EventArgs e)
        {
            // These initial lists are replaced by the out arguments of the read calls below.
            List<int> deviceParameters = new List<int>();
            List<string> stringParameters = new List<string>();

            // Both reads must report success. Because && short-circuits, the string read is not
            // even attempted when the numeric read fails.
            if (ReadWriteConfiguration.ReadNumericParametersFromDevice(out deviceParameters) && ReadWriteConfiguration.ReadStringParametersFromDevice(out stringParameters))
            {
                // A successful read with zero numeric values applies nothing and shows no message,
                // so the model keeps its current values.
                if (deviceParameters.Count > 0)
                {
                    // The values are applied by position, so their order from the device has to
                    // match the order of the model's properties.
                    SetConfigurationFromDevice(deviceParameters, stringParameters);
                    Validation.ShowSuccessMessage("Parameters read successfully");
                    // The progress bar belongs to ReadWriteConfiguration and is closed only on
                    // this path, after the values have been applied.
                    ReadWriteConfiguration.progressBar.Close();
                }
            }
            else
            {
                // Shown when either read fails; the model is left as it was.
                Validation.ShowErrorMessage("Parameters failed to read");
            }
        }

        /// <summary>
        /// Event Handler method to update the device Date and Time
        /// </summary>
        /// <param name="sender">Sender object</param>
        /// <param name="e">Arguments</param>
        private void UpdateDeviceDateTime(object sender, EventArgs e)
        {
            // The Boolean result of UpdateDateTime alone decides which message the user sees.
            if (ReadWriteConfiguration.UpdateDateTime())
                Validation.ShowSuccessMessage("Updated the device date and time.");
            else
                Validation.ShowErrorMessage("Error in updating the date and time.");

        }

        /// <summary>
        ///  Event Handler method to save the paramters to a file
        ///  received from AT1000 device object
        /// </summary>
        public void SaveConfigurationToFile(object sender, EventArgs e)
        {
            // These lists receive CreateDataTable's out values but are not used in this handler.
            List<int> deviceParameters;
            List<string> stringParameters;
            // CreateDataTable flattens the current at1000Device into rows, which is the same level
            // and value layout that ReadConfigurationFromFile reads back.
            DataTable configurationSummaryTable
                    = ReadWriteConfiguration.CreateDataTable(at1000Device
                    , true
                    , out deviceParameters
                    , out stringParameters);

            // WriteXml writes the table under its table name, so a later file read finds the
            // parameter-set element only if the table is named the same way.
            configurationSummaryTable.WriteXml(view.ConfigurationFileName);
            Validation.ShowSuccessMessage("Parameters saved successfully");
            return;
        }
        #endregion

        #region Methods

        /// <summary>
        /// Method to initialize
        /// </summary>
        public void Initialize()
        {
            // All three flags start false, so the first polling tick always takes the detection
            // path.
            view.IsDeviceConnected = false;
            view.IsDeviceDetected = false;
            view.IsDevicePresent = false;

            // subscribe to the view events
            view.ReadConfigurationFromFile += ReadConfigurationFromFile;
            // Each subscription adds a handler. Initialize is meant to run once, because a second
            // call would make every event run its handler twice.
            view.NewConfiguration += NewConfiguration;
            view.PoolingTimerTick += PoolingTimerTick;
            view.ReadConfigurationFromDevice += ReadConfigurationFromDevice;
            view.UpdateDeviceDateTime += UpdateDeviceDateTime;
            view.SaveConfigurationToFile += SaveConfigurationToFile;

            // The match is exact. Any other selection text, including an empty one, loads the R2
            // revision of the device map.
            if (view.SelectedDevice == "AT1000 (R1.0)")
                SetDeviceMapConfiguration("AT1000", "R1");
            else
                SetDeviceMapConfiguration("AT1000", "R2");
        }

        /// <summary>
        /// Method to set the AT1000Device object based on the parameter values 
        /// present in the configuration summary table
        /// </summary>
        /// <param name="configurationSummaryTable">Table contains the configuration summary values</param>
        private void SetConfigurationFromFile(DataTable configurationSummaryTable)
        {
            try
            {

                // This is the same object as the static field, not a copy, so every SetValue below
                // changes at1000Device directly.
                AT1000DeviceModel m_AT1000DeviceObj = at1000Device;

                List<PropertyInfo> at1000DeviceProperties = m_AT1000DeviceObj.GetType().GetProperties().ToList();

                if (DeviceMapModel.ParameterSet == "81")
                {
                    // For parameter set "81" this property is left out of the walk, so a file row
                    // for it is never applied.
                    at1000DeviceProperties = m_AT1000DeviceObj.GetType().GetProperties().Where(a => a.Name != "TimerNeutralPositionWaitDelay").ToList();
                }

                // Every row visits every top-level property, so the work grows with the number of
                // rows times the number of leaves in the model.
                foreach (DataRow dr in configurationSummaryTable.Rows)
                {
                    foreach (PropertyInfo property in at1000DeviceProperties)
                    {
                        // Each call catches its own exceptions, so one bad row or property does
                        // not stop the other rows from being applied.
                        SetConfiguration(property, m_AT1000DeviceObj, dr);
                    }
                }
            }
            catch (Exception ex)
            {
                // Only errors raised outside SetConfiguration reach this point; rows applied
                // before the error keep their new values.
                ExceptionLogger.LogWrite(ex);
            }
        }

        /// <summary>
        /// Method to set the properties for which the property model object is assigned
        /// </summary>
        /// <param name="property">The property of AT1000 object</param>
        /// <param name="at1000Obj">The object holding the property</param>
        /// <param name="dr">The current row of configuration summary table</param>
        private void SetConfiguration(PropertyInfo property, object at1000Obj, DataRow dr)
        {
            try
            {
                // Reads the current value, which is either a PropertyModel leaf, one of the listed
                // container models, or some other value that is ignored.
                object propertyProperties_Value = property.GetValue(at1000Obj, null);
                // A null property value throws here, and the catch below logs it, so that property
                // is skipped for this row.
                propertyProperties_Value.GetType().GetProperties();

                // The check compares exact types, so only PropertyModel itself is treated as a
                // leaf, not a type derived from it.
                if (propertyProperties_Value != null && propertyProperties_Value.GetType() == typeof(PropertyModel))
                {
                    PropertyModel m_PropertyModel = (PropertyModel)propertyProperties_Value;

                    // A row applies only when its Level 0, Level 1 and Level 2 text equal the
                    // leaf's type, category and display name. For example, a row "Source Control /
                    // Timer / Transfer Time" changes only a leaf carrying those three strings.
                    if (m_PropertyModel.PropertyType == dr["Level 0"].ToString() && m_PropertyModel.PropertyCategory == dr["Level 1"].ToString() && m_PropertyModel.PropertyDisplayName == dr["Level 2"].ToString())
                    {
                        // String leaves keep the text as given, store 0 as the number and use a
                        // scale of 1; the display name is taken from the row.
                        if (m_PropertyModel.IsString)
                        {
                            property.SetValue(at1000Obj
                            , new PropertyModel(m_PropertyModel.PropertyType, m_PropertyModel.PropertyCategory, m_PropertyModel.PropertyName, dr["Level 2"].ToString(), 0
                            , Convert.ToString(dr["Value"])
                            , true, 1)
                            , null);
                        }
                        else
                        {
                            // Numeric leaves parse Value with Convert.ToInt32 and keep their
                            // scale. A value such as "12.5" throws, the catch logs it, and that
                            // leaf keeps its old value.
                            property.SetValue(at1000Obj
                                    , new PropertyModel(m_PropertyModel.PropertyType, m_PropertyModel.PropertyCategory, m_PropertyModel.PropertyName, dr["Level 2"].ToString(), Convert.ToInt32(dr["Value"]), Convert.ToString(dr["Value"]), false, m_PropertyModel.PropertyScale)
                                    , null);
                        }
                    }
                }
                else if ((propertyProperties_Value.GetType() == typeof(DigitalInputModel))
                  || (propertyProperties_Value.GetType() == typeof(ModuleModel))
                  || (propertyProperties_Value.GetType() == typeof(AnalogInputModel))
                  || (propertyProperties_Value.GetType() == typeof(AutoExerciseEventModel))
                  || (propertyProperties_Value.GetType() == typeof(BatteryMonitoringModel))
                  || (propertyProperties_Value.GetType() == typeof(LoadMonitoringModel))
                  || (propertyProperties_Value.GetType() == typeof(OutputModel))
                  || (propertyProperties_Value.GetType() == typeof(S1Model))
                  || (propertyProperties_Value.GetType() == typeof(S2Model))
                  || (propertyProperties_Value.GetType() == typeof(TimerModel))
                  || (propertyProperties_Value.GetType() == typeof(ShelterTemperatureModel)))
                {
                    // For a container model, each of its properties is tried against the same row,
                    // so the match works however deeply the leaf is nested.
                    foreach (PropertyInfo item in propertyProperties_Value.GetType().GetProperties())
                    {
                        SetConfiguration(item, propertyProperties_Value, dr);
                    }
                }
            }
            catch (Exception ex)
            {
                // The exception is logged and the walk carries on with the caller's next property.
                ExceptionLogger.LogWrite(ex);
            }


        }

        /// <summary>
        /// Method to set the AT1000Device object based on the parameter values 
        /// received from device
        /// </summary>
        /// <param name="deviceParameters">Obtained device Parameters</param>
        /// <param name="stringParameters">Obtained device string Parameters</param>
        private void SetConfigurationFromDevice(List<int> deviceParameters, List<string> stringParameters)
        {
            try
            {
                // As in the file path, this refers to the static object, so leaves are replaced in
                // place on at1000Device.
                AT1000DeviceModel m_AT1000DeviceObj = at1000Device;

                List<PropertyInfo> at1000DeviceProperties = m_AT1000DeviceObj.GetType().GetProperties().ToList();

                // Skipping the property for "81" also keeps its value out of the positional count,
                // so the device lists for that set must not contain it.
                if (DeviceMapModel.ParameterSet == "81")
                {
                    at1000DeviceProperties = m_AT1000DeviceObj.GetType().GetProperties().Where(a => a.Name != "TimerNeutralPositionWaitDelay").ToList();
                }

                // i is the cursor into the numeric list and j the cursor into the string list.
                // Both are passed by ref so they advance across the whole recursive walk.
                int i = 0;
                int j = 0;

                // property refers to the individual propeties of AT1000 object
                foreach (PropertyInfo property in at1000DeviceProperties)
                {
                    // Example: if the first three leaves reached are numeric, numeric and string,
                    // they receive deviceParameters[0], deviceParameters[1] and
                    // stringParameters[0], leaving i = 2 and j = 1.
                    SetProperties(property, m_AT1000DeviceObj, deviceParameters, stringParameters, ref i, ref j);
                }
            }
            catch (Exception ex)
            {
                // If a list runs out, ElementAt throws and the walk stops here. Leaves reached
                // earlier keep the device values and the rest keep their previous ones.
                ExceptionLogger.LogWrite(ex);
            }
        }

        /// <summary>
        /// Method to set the properties for which the property model object is assigned
        /// </summary>
        /// <param name="property">The property of AT1000 object</param>
        /// <param name="at1000Obj">The object holding the property</param>
        /// <param name="deviceParameters">Obtained device numeric parameters</param>
        /// <param name="i">Index of the next numeric parameter</param>
        private void SetProperties(PropertyInfo property, object at1000Obj, List<int> deviceParameters, List<string> stringParameters, ref int i, ref int j)
        {
            // There is no catch in this method, so an exception here ends the whole walk in
            // SetConfigurationFromDevice.
            object propertyProperties_Value = property.GetValue(at1000Obj, null);
            propertyProperties_Value.GetType().GetProperties();

            // Leaves consume exactly one value from one of the two lists; container models consume
            // none themselves.
            if (propertyProperties_Value != null && propertyProperties_Value.GetType() == typeof(PropertyModel))
            {
                PropertyModel m_PropertyModel = (PropertyModel)propertyProperties_Value;

                if (!m_PropertyModel.IsString)
                {

                    // A numeric leaf takes the next device integer, an empty text value and its
                    // existing scale.
                    property.SetValue(at1000Obj
                            , new PropertyModel(m_PropertyModel.PropertyType, m_PropertyModel.PropertyCategory, m_PropertyModel.PropertyName, m_PropertyModel.PropertyDisplayName, deviceParameters.ElementAt(i), "", false, m_PropertyModel.PropertyScale)
                            , null);
                    // The cursor moves only after a value is used, so each device value is
                    // assigned to exactly one leaf.
                    i++;

                }
                else
                {
                    // A string leaf takes the next device string with 0 as its number. Unlike the
                    // file path, it keeps its own scale instead of 1.
                    property.SetValue(at1000Obj
                            , new PropertyModel(m_PropertyModel.PropertyType, m_PropertyModel.PropertyCategory, m_PropertyModel.PropertyName, m_PropertyModel.PropertyDisplayName, 0, stringParameters.ElementAt(j), true, m_PropertyModel.PropertyScale)
                            , null);
                    j++;
                }
                // A leaf is not searched further, so properties of PropertyModel itself never
                // consume device values.
                return;
            }

            // Only these model types are walked into. Values of any other type are passed over
            // without moving either cursor.
            if ((propertyProperties_Value.GetType() == typeof(DigitalInputModel))
                  || (propertyProperties_Value.GetType() == typeof(ModuleModel))
                  || (propertyProperties_Value.GetType() == typeof(AnalogInputModel))
                  || (propertyProperties_Value.GetType() == typeof(AutoExerciseEventModel))
                  || (propertyProperties_Value.GetType() == typeof(BatteryMonitoringModel))
                  || (propertyProperties_Value.GetType() == typeof(LoadMonitoringModel))
                  || (propertyProperties_Value.GetType() == typeof(OutputModel))
                  || (propertyProperties_Value.GetType() == typeof(S1Model))
                  || (propertyProperties_Value.GetType() == typeof(S2Model))
                  || (propertyProperties_Value.GetType() == typeof(TimerModel))
                  || (propertyProperties_Value.GetType() == typeof(ShelterTemperatureModel)))

            {
                // Properties are visited in the order reflection returns them, and that order
                // decides which device value each leaf receives.
                foreach (PropertyInfo item in propertyProperties_Value.GetType().GetProperties())
                {
                    SetProperties(item, propertyProperties_Value, deviceParameters, stringParameters, ref i, ref j);
                }
            }
        }
        #endregion

        /// <summary>
        /// Method call for register of device notification.
        /// </summary>
        /// <param name="guid">Guid object</param>
        /// <param name="ptr">Form handle pointer</param>
        public void RegisterNotification(ref Guid guid, IntPtr ptr)
        {
            // Forwards the interface GUID and the form's window handle, so device-change
            // notifications are addressed to that form.
            deviceDetection.RegisterNotification(ref guid, ptr);
        }

        /// <summary>
        /// Method call for watching for USB connections 
        /// </summary>
        /// <param name="m">Message object</param>
        public void USBConnectionWatcher(ref Message m)
        {
            // Called with every window message the form receives. Only device arrival and removal
            // messages for the matching device change any state.
            try
            {
                if (m.Msg == Const.WM_DEVICECHANGE)
                {

                    int devType;

                    // For WM_DEVICECHANGE, WParam carries the event code that tells arrival and
                    // removal apart.
                    devType = m.WParam.ToInt32();

                    if (devType == DBT_DEVICEARRIVAL || devType == DBT_DEVICEREMOVECOMPLETE)
                    {
                        DEV_BROADCAST_HDR devBroadcastHeaderObj = new DEV_BROADCAST_HDR();

                        // The common header is read first to learn the structure type before the
                        // pointer is read as the larger interface structure.
                        Marshal.PtrToStructure(m.LParam, devBroadcastHeaderObj);

                        if (devBroadcastHeaderObj.dbchDeviceType == (int)DEVTYPE.DEVTYPE_DEVICEINTERFACE)
                        {
                            DEV_BROADCAST_DEVICEINTERFACE_1 devBroadcastDeviceInterface = new DEV_BROADCAST_DEVICEINTERFACE_1();
                            // The same LParam is read again as the device-interface layout, which
                            // adds the device path after the header.
                            Marshal.PtrToStructure(m.LParam, devBroadcastDeviceInterface);

                            // dbcc_name is a fixed-size character array, so the string contains
                            // the path followed by NUL padding.
                            string strDevicePath = new string(devBroadcastDeviceInterface.dbcc_name);
                            int nNullPos = strDevicePath.IndexOf('\0');

                            // A name with no NUL in it is not handled at all, so neither arrival
                            // nor removal is recorded for it.
                            if (nNullPos != -1)
                            {
                                strDevicePath = strDevicePath.Substring(0, nNullPos);

                                // The vendor and product ids are matched in any letter case,
                                // because device paths arrive in upper, mixed or lower case.
                                string strUpperPath = strDevicePath.ToUpperInvariant();
                                // Messages for any other device path are ignored.
                                if (strUpperPath.Contains("VID_15A2") && strUpperPath.Contains("PID_0500"))
                                {
                                    if (devType == DBT_DEVICEARRIVAL)
                                    {
                                        // Arrival sets presence only; the next polling tick then
                                        // connects and identifies the device.
                                        view.IsDevicePresent = true;
                                    }
                                    else if (devType == DBT_DEVICEREMOVECOMPLETE)
                                    {
                                        // Removal clears all three flags, so after a reconnect the
                                        // polling tick runs the whole connect-and-detect sequence
                                        // again.
                                        view.IsDevicePresent = false;
                                        view.IsDeviceConnected = false;
                                        view.IsDeviceDetected = false;
                                    }
                                }
                            }
                        }
                    }
                }
            }
            catch (Exception ex)
            {
                // Errors while reading the message are logged and the message is otherwise left as
                // it is.
                ExceptionLogger.LogWrite(ex);
            }
        }

        /// <summary>
        /// Method to set DeviceMoadl properties based on the choosen device map
        /// </summary>
        /// <param name="deviceName">Name of the device</param>
        /// <param name="revision">Rivision Id</param>
        private void SetDeviceMapConfiguration(string deviceName, string revision)
        {

            XmlDocument document = new XmlDocument();

            var resourceNames = Assembly.GetExecutingAssembly()
                          .GetManifestResourceNames();

            // The resource name is built from the device name. "AT1000" gives
            // "ATS.DeviceMap.AT1000_DeviceMap.xml", which must be embedded in this assembly.
            document.Load(Assembly.GetExecutingAssembly().GetManifestResourceStream("ATS.DeviceMap." + deviceName + "_DeviceMap.xml"));

            // The series settings are taken from the first SeriesConfiguration node.
            XmlNodeList seriesNode = document.SelectNodes("/PriridorControllerDeviceMap/SeriesConfiguration");
            // The revision becomes an XPath filter, so "R2" selects Revision elements whose Id
            // attribute equals 'R2'.
            XmlNodeList selectedProductNode = document.SelectNodes("/PriridorControllerDeviceMap/Product/Revision[@Id='" + revision + "']");

            // i indexes the series children and j the revision children; together they hand out
            // XML values to DeviceMapModel properties in order.
            int i = 0;
            int j = 0;

            // Assignment is by position. If the series node has 3 children and the revision node
            // has 2, properties 0 to 2 get series values, properties 3 and 4 get revision values,
            // and any later property keeps its previous value.
            foreach (var deviceMapProperty in typeof(DeviceMapModel).GetProperties())
            {
                // If either node is missing, Item(0) is null and the exception leaves this method
                // and Initialize.
                if (i < seriesNode.Item(0).ChildNodes.Count)
                {

                    // DeviceMapModel's properties are static, so the target argument is ignored.
                    // Every value is assigned as InnerText, so each property must accept a string.
                    deviceMapProperty.SetValue(typeof(DeviceMapModel), seriesNode.Item(0).ChildNodes[i].InnerText, null);
                    i++;
                }
                else if (j < selectedProductNode.Item(0).ChildNodes.Count)
                {
                    // Revision values start where the series values end, so the property order in
                    // DeviceMapModel must follow the XML element order.
                    deviceMapProperty.SetValue(typeof(DeviceMapModel), selectedProductNode.Item(0).ChildNodes[j].InnerText, null);
                    j++;
                }
            }

        }

        /// <summary>
        /// Passes the sender straight to the view, which decides how its fore color changes.
        /// </summary>
        public void SetForeColor(object sender)
        {
            view.SetForeColor(sender);
        }

        /// <summary>
        /// Gets the default value of one parameter from the current at1000Device and hands it,
        /// together with the range, increment and description given by the caller, to the view's
        /// information panel.
        /// </summary>
        public void SetInformation(string parameterName, string moduleName, string minimumValue, string maximumValue, string incrementValue, string description, string subProperty = "", string secondSubProperty = "")
        {
            // dynamic lets the chain of reflection calls below run on whatever model type
            // moduleName resolves to.
            dynamic propertyValue;

            // These two modules are reached through AnalogInputF instead of directly on the device
            // model, because the default tree nests them there.
            if (moduleName == "DigitalInputF" || moduleName == "ShelterTemperature")
            {
                object analogInputObj = at1000Device.GetType().GetProperty("AnalogInputF").GetValue(at1000Device, null);
                propertyValue = analogInputObj.GetType().GetProperty(moduleName).GetValue(analogInputObj, null);
            }
            else
            {
                // moduleName must be the exact name of a property on AT1000DeviceModel, or
                // GetProperty returns null and the call fails.
                propertyValue = at1000Device.GetType().GetProperty(moduleName).GetValue(at1000Device, null);
            }

            // subProperty must name a property on the module; since no property has an empty name,
            // callers have to pass it.
            dynamic propertiesValue = propertyValue.GetType().GetProperty(subProperty).GetValue(propertyValue, null);
            // The leaf's DefaultValue is turned into text before it is shown or merged.
            dynamic defaultValue = propertiesValue.GetType().GetProperty("DefaultValue").GetValue(propertiesValue, null).ToString();

            // When a second property is named, two defaults are merged into one display string
            // instead of showing one.
            if (secondSubProperty != "")
            {
                dynamic secondProperties = propertyValue.GetType().GetProperty(secondSubProperty).GetValue(propertyValue, null);
                // The DefaultValue getter is taken from the first leaf's type and called on the
                // second leaf, so both leaves must be of the same type.
                dynamic secondDefaultValue = propertiesValue.GetType().GetProperty("DefaultValue").GetValue(secondProperties, null).ToString();
                // PointRes_TempMerge combines the two default texts in the order first, then
                // second.
                defaultValue = InformationPanelStrings.PointRes_TempMerge(defaultValue, secondDefaultValue);
            }

            // Only the default value is worked out here; the other texts reach the view exactly as
            // the caller passed them.
            view.SetInformation(parameterName, defaultValue, minimumValue, maximumValue, incrementValue, description);
        }


    }
}
