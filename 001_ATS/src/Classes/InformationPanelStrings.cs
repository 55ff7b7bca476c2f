/*
 * Holds the static help texts for the configuration screens. These are named string fields for
 * individual settings and a dictionary of texts keyed by display name. Two helpers turn a label's
 * name into a parameter name and merge a resistance-temperature point into one line. Every field
 * is public, static and not readonly, so any code can replace a text at runtime. Both helpers
 * return an empty string instead of throwing.
 */
using System;
using System.Collections.Generic;
using System.Linq;

namespace ATS.Classes
{
    class InformationPanelStrings
    {
        /// <summary>
        /// Returns the text between the first "lbl" and the next one, or to the end of the name.
        /// "lblContrast" gives "Contrast", the name of a field below, and "xlblY" gives "Y". A name
        /// without "lbl" leaves no second element, and a null name throws; both cases are caught
        /// and give "".
        /// </summary>
        public static string ParseParameterName(string labelName)
        {
            try
            {
                return labelName.Split(new string[] { "lbl" }, StringSplitOptions.None)[1];
            }
            catch (Exception)
            {
                return "";
            }

        }

        /// <summary>
        /// Formats any two values as one line, so 100 and 25 give "Res 100 Temp 25". A null
        /// argument makes ToString throw, which is caught and returns "".
        /// </summary>
        public static string PointRes_TempMerge <T>(T resistance, T temperature)
        {
            try
            {
                return "Res " + resistance.ToString() + " Temp " + temperature.ToString();
            }
            catch (Exception)
            {
                return "";
            }
        }

        /// <summary>
        /// Common short texts; NAString holds the same "NA" that the Point fields below start with.
        /// </summary>
        public static string NAString = "NA";
        public static string DisableString = "Disable";

        /// <summary>
        /// Digital-input texts. DigitalInputName applies only when the source is "User Configured",
        /// and the activation delay text says the action waits until the input stays active for the
        /// whole delay.
        /// </summary>
        public static string DigitalInputSource = "Select an input source from the list";
        public static string DigitalInputName = "Alarm string to be displayed if the source is 'User Configured'";
        public static string DigitalInputPolarity = "The input is detected as active depending upon the set configuration (Close/Open) with respect to ground";
        public static string DigitalInputAction = "Action to be taken once input is detected as active";
        public static string DigitalInputActivation = "Select instance to start monitoring the digital input";
        public static string DigitalInputActivationDelay = "When the input is sensed continously active for this duration, the set action takes place";
      
        /// <summary>
        /// Exerciser texts. AutoExercize ties exercising to "Site Battery Monitoring" being
        /// disabled, the setting described by BatteryMonitoring. EventDay applies only when "Event
        /// Occurrence", described by EventOccurance, is Weekly or Monthly.
        /// </summary>
        public static string AutoExercize = "If enabled in Auto Mode, the controller executes exerciser mode as per the defined schedule, provided 'Site Battery Monitoring' is disabled";
        public static string EventOccurance = "Configures the frequency of the exerciser event";
        public static string EventDay = "Configures the day on which the event starts; applicable only if the 'Event Occurrence' is Weekly or Monthly";
        public static string StartTime = "Schedules the time at which the exercise starts on the 'Event Day'";
        public static string Duration = "Time duration for which the S2 source continues to run in the exercise mode";
        public static string LoadTransfer = "If enabled, the load is on the S2 source. If disabled, the load transfers to S1 source if the S1 source is healthy";

        public static string Detection = "Description to be added";
        public static string Trip = "Description to be added";
        public static string ReturnString = "Description to be added";
        public static string TypeName = "Description to be added";
        public static string Threshold = "Description to be added";
     
        /// <summary>
        /// OutputActivation explains that an energised output puts battery voltage on its terminal,
        /// because the output stage switches the high side.
        /// </summary>
        public static string OutputSource = "Select an output source from the list";
        public static string OutputActivation = "In 'energised' condition, the output terminal supplies battery voltage due to high side driver topology";

        /// <summary>
        /// Sensor-input texts. The high-temperature threshold starts S2 only when site battery and
        /// S1 are both unhealthy. The return threshold needs only S1 unhealthy, and it repeats the
        /// S2 run for another run duration while the temperature stays above it.
        /// </summary>
        public static string InputTypeSelection = "Select input as none/analog/digital";
        public static string HighTemperatureThreshold = "S2 starts if the temperature crosess the set thresold (Required Condition:- Site battery voltage and S1 source are unhealthy)";
        public static string HighTemperatureReturnThreshold = "At the end of S2 run duration, if the temperature is above the set threshold then S2 source continues to run again for run duration (Required Conditions:- S1 source unhealthy)";
        public static string HighTemperatureMonitoringDelay = "The controller monitors temperature for the set duration before raising an alarm";
        public static string S2RunDuration = "Time duration for which S2 runs in case of high shelter temperature when in 'Auto Mode'";
        public static string CircuitFaultNotification = "If enabled, the controller raises an alarm if an open circuit is detected";

        /// <summary>
        /// Ten point texts that start as "NA". Because they are writable static fields, whatever
        /// sets them changes the text for every reader.
        /// </summary>
        public static string Point1 = "NA";
        public static string Point2 = "NA";
        public static string Point3 = "NA";
        public static string Point4 = "NA";
        public static string Point5 = "NA";
        public static string Point6 = "NA";
        public static string Point7 = "NA";
        public static string Point8 = "NA";
        public static string Point9 = "NA";
        public static string Point10 = "NA";

        /// <summary>
        /// Current-transformer texts. LoadCTRatio is the primary-to-secondary ratio, so a 100:5
        /// transformer has a ratio of 20.
        /// </summary>
        public static string LoadCTRatio = "Primary to Secondary ratio of current transformer";
        public static string S2SupplyRating = "It is the S2 source load capacity as prescribed";
        public static string CTLocation = "Location of the current transformer in panel wiring";
        
        /// <summary>
        /// PowerSaveMode refers to the "Power Save Mode Delay" timer, whose own text is kept in
        /// tooltipStrings rather than in a field.
        /// </summary>
        public static string ProfileName = "Name for the configuration set";
        public static string PowerOnMode = "On 'Power ON', the controller switches to the selected operating mode";
        public static string TestModeConfig = "Load configuration in Test Mode operation";
        public static string PowerOnLampTest = "If enabled, the controller glows all LED's for 2 seconds after a power reset";
        public static string Contrast = "Sets the contrast of the controller's LCD";
        public static string PowerSaveMode = "If enabled, the controller switches off the LCD's backlight after a delay, while the engine is off. This delay can be configured in 'Timers -> General'";

        public static string CommunicationMode = "Sets a communication mode";
        public static string SlaveId = "Sets the slave device identification";
        public static string BaudRate = "Sets the baud rate for communication";
        public static string ParityBit = "Parity setting for the serial communication";
      
        /// <summary>
        /// S2RunDurationModule is the low-battery counterpart of S2RunDuration, which covers high
        /// shelter temperature; both apply only in Auto Mode.
        /// </summary>
        public static string BatteryMonitoring = "If enabled, controller monitors and displays site battery voltage";
        public static string LowBatteryThreshold = "Sets the site battery voltage threshold below which it is decleared unhealthy";
        public static string LowBatteryMonitoringDelay = "Sets the site battery voltage monitoring delay, before declaring site battery healthy/unhealthy";
        public static string S2RunDurationModule = "Time duration for which S2 runs in case of low site battery when in 'Auto Mode'";
        
        /// <summary>
        /// S1 texts. Partial healthy monitoring is offered only with "Site Battery Monitoring"
        /// enabled, and S1 phase-reversal detection applies only while partial healthy monitoring
        /// is off.
        /// </summary>
        public static string S1ACSystem = "Selection of AC system for S1 source";
        public static string S1ImmediateDropOut = "Controller unlatches S1 source immediately in case of S1 source failure";
        public static string S1PhaseReversalDetection = "If enabled, the phase sequence other than R-Y-B is considered as phase reversal when 'Partial Healthy Monitoring' is disabled";
        public static string S1PhaseReversalAction = "Set action to be taken, if phase reversal is detected";
        public static string S1PartialHealthyMonitoring = "If enabled, the S1 source is treated as healthy even if any one of the phase is healthy in case of three phase. This option is only available if 'Site Battery Monitoring' is enabled";

        /// <summary>
        /// S2 texts. S2LoadingVoltage and S2LoadingFrequency are lower limits that must be exceeded
        /// before load moves to S2.
        /// </summary>
        public static string S2ACSystem = "Selection of AC system for S2 source";
        public static string S2ImmediateDropOut = "Controller unlatches S2 source immediately in case of S2 source failure";
        public static string S2LoadingVoltage = "Minimum voltage above which load can be transferred to S2 source";
        public static string S2LoadingFrequency = "Minimum frequency above which load can be transferred to S2 source";
        public static string S2PhaseReversalDetection = "If enabled, the phase sequence other than R-Y-B is considered as phase reversal";
        public static string S2PhaseReversalAction = "Set action to be taken, if phase reversal is detected";
        public static string S2ContactorFailAction = "Action to be taken by controller when S2 Contactor failure is detected";

        /// <summary>
        /// Texts for settings that have no field of their own, looked up by exact, case-sensitive
        /// display name such as "Return Delay". A missing key throws on the indexer, and a
        /// duplicate key in this initializer throws when the class is first used. The trip and
        /// return texts refer to the "S1 Transient Delay" and "S2 Transient Delay" entries.
        /// Example: phase loads of 10, 8 and 6 kW with 10 kW allowed per phase give 100 × (10 − 6)
        /// / 10 = 40 for the unbalanced check, and 45 kW on a 50 kW rating gives an overload figure
        /// of 90.
        /// </summary>
        public static Dictionary<string, string> tooltipStrings = new Dictionary<string, string>()
        {
            {"S1 Transient Delay" , "Time duration for which the controller waits before declaring any voltage/frequency related alarms for S1 source"},
            {"Start Delay" , "Time duration for which the controller waits before starting S2 source"},
            {"Warming Up Time" , "Time duration for which controller waits for S2 supply to get healthy after activating 'Start and run S2' output"},
            {"S2 Fail Delay" , "Time duration for which the controller waits to detect S2 source failure"},
            {"Transfer Time" , "Time duration for which the controller waits before transferring load to any of the source"},
            {"Return Delay" , "Time duration after which the controller latches the S1 contactor after detecting the S1 source is healthy"},
            {"Cooling Time" , "Time duration for which engine runs on no-load before shutting off"},
            {"S2 Transient Delay" , "Time duration for which the controller waits before declaring any voltage/frequency related alarms for S2 source"},
            {"Fail To Stop Delay" , "Time duration for which the controller waits for the engine to stop after giving stop command"},
            {"Contactor Close Pulse Delay" , "Time duration for which the contactor close pulse signal remains active when a request is given to close the contactor"},
            {"Contactor Trip Pulse Delay" , "Time duration for which the contactor close pulse signal remains active when a request is given to open the contactor"},
            {"Contactor Feedback Delay" , "Time duration for which the controller waits to receive the contactor feeback signal after any contactor activity, before declaring the 'Contactor Fail Alarm'"},
            {"Test Mode Run Duration" , "Time duration for which the controller runs in the Test Mode"},
            {"Power Save Mode Delay" , "Time duration after which the LCD backlight turns off automatically, if the controller is idle"},
            {"Screen Changeover Time" , "Time duration after which the monitoring screen on the controller auto scrolls in case of no manual intervention"},
            {"Sounder Alarm" , "Time duration for which the sounder alarm is active"},
            {"Neutral Position Wait Delay" , "Time duration for which the 3 position control switch will remain in the neutral position after the 'Close neutral position pulse' signal has been deactivated"},
            {"Contactor Output Wait Delay" , "Time duration for which the controller will wait after latching any continous Contactor output('Close S1 Contactor' or 'Close S2 Contactor')"},

            {"Under Voltage Detection" , "If enabled, the controller monitors S1 source voltage for under voltage condition"},
            {"Under Voltage Trip" , "If the voltage falls below the set threshold for 'S1 Transient Delay', then S1 source is declared unhealthy"},
            {"Under Voltage Return" , "If the voltage rises above the set threshold for 'S1 Transient Delay', then S1 source is declared healthy"},
            {"Over Voltage Detection" , "If enabled, the controller monitors S1 source voltage for over voltage condition"},
            {"Over Voltage Trip" , "If the voltage rises above the set threshold for 'S1 Transient Delay', then S1 source is declared unhealthy"},
            {"Over Voltage Return" , "If the voltage falls below the set threshold for 'S1 Transient Delay', then S1 source is declared healthy"},
            {"Under Frequency Detection" , "If enabled, the controller monitors S1 source frequency for under frequency condition"},
            {"Under Frequency Trip" , "If the frequency falls below the set threshold for 'S1 Transient Delay', then S1 source is declared unhealthy"},
            {"Under Frequency Return" , "If the frequency rises above the set threshold for 'S1 Transient Delay', then S1 source is declared healthy"},
            {"Over Frequency Detection" , "If enabled, the controller monitors S1 source frequency for over frequency condition"},
            {"Over Frequency Trip" , "If the frequency rises above the set threshold for 'S1 Transient Delay', then S1 source is declared unhealthy"},
            {"Over Frequency Return" , "If the frequency falls below the set threshold for 'S1 Transient Delay', then S1 source is declared healthy"},
            {"Over Current Trip" , "If enabled, the controller takes trip action for S2 source"},
            {"Over Current Threshold" , "The controller takes trip action if the current exceeds the set threshold"},
            {"Over Current Delay" , "Time duration for which the controller monitors current before raising over current alarm"},
            {"Over Load Trip" , "If enabled, the controller takes trip action for S2 source"},
            {"Over Load Threshold" , "The controller takes set action if the load exceeds the set threshold  (100 * instantaneous load / Gen kW rating)"},
            {"Over Load Delay" , "Time duration for which the controller monitors load before raising over load alarm"},
            {"Unbalanced Load Trip" , "If enabled, the controller takes trip action for S2 source"},
            {"Unbalanced Load Threshold" , "The unbalanced load event gets triggered when 100 x [ ((max kW from R/Y/B)-(min kW from R/Y/B)) / (max kW load allowed per phase assuming 100% rated load) ] is greater than the set threshold"},
            {"Unbalanced Load Delay" , "Time duration for which the controller monitors load imbalance before raising unbalanced load alarm"},

            {"Low Voltage Action" , "Sets the action to be taken if the battery voltage drops below the set threshold"},
            {"Low Voltage Threshold" , "Sets the lower threshold for the supply battery voltage"},
            {"Low Voltage Delay" , "Time duration for which the controller monitors the battery voltage before declaring a low battery alarm"},
            {"High Voltage Action" , "Sets the action to be taken if the battery voltage rises above the set threshold"},
            {"High Voltage Threshold" , "Sets the upper threshold for the supply battery voltage"},
            {"High Voltage Delay" , "Time duration for which the controller monitors the battery voltage before declaring a high battery alarm"},

            {"S2 Under Voltage Trip" , "If enabled, the controller monitors S2 source voltage for under voltage condition"},
            {"S2 Under Voltage Trip Threshold" , "If the voltage falls below the set threshold for 'S2 Transient Delay', then S2 source is declared unhealthy"},
            {"S2 Under Voltage Warning" , "If enabled, the controller monitors S2 source voltage for under voltage condition"},
            {"S2 Under Voltage Warning Threshold" , "If the voltage falls below the set threshold for 'S2 Transient Delay', then S2 source is declared unhealthy"},
            {"S2 Over Voltage Trip" , "If enabled, the controller monitors S2 source voltage for over voltage condition"},
            {"S2 Over Voltage Trip Threshold" , "If the voltage rises above the set threshold for 'S2 Transient Delay', then S2 source is declared unhealthy"},
            {"S2 Over Voltage Warning" , "If enabled, the controller monitors S2 source voltage for over voltage condition"},
            {"S2 Over Voltage Warning Threshold" , "If the voltage rises above the set threshold for 'S2 Transient Delay', then S2 source is declared unhealthy"},
            {"S2 Under Frequency Trip" , "If enabled, the controller monitors S2 source frequency for under frequency condition"},
            {"S2 Under Frequency Trip Threshold" , "If the frequency falls below the set threshold for 'S2 Transient Delay', then S2 source is declared unhealthy"},
            {"S2 Under Frequency Warning" , "If enabled, the controller monitors S2 source frequency for under voltage condition"},
            {"S2 Under Frequency Warning Threshold" , "If the frequency falls below the set threshold for 'S2 Transient Delay', then S2 source is declared unhealthy"},
            {"S2 Over Frequency Trip" , "If enabled, the controller monitors S2 source frequency for over frequency condition"},
            {"S2 Over Frequency Trip Threshold" , "If the frequency rises above the set threshold for 'S2 Transient Delay', then S2 source is declared unhealthy"},
            {"S2 Over Frequency Warning" , "If enabled, the controller monitors S2 source frequency for over frequency condition"},
            {"S2 Over Frequency Warning Threshold" , "If the frequency rises above the set threshold for 'S2 Transient Delay', then S2 source is declared unhealthy"},
     
        };
    }
}
