using ATS.Classes;

namespace ATS.Model
{
    /// <summary>
    /// Class holds the model for the settings for AT1000 Device.
    /// </summary>
    class AT1000DeviceModel
    {
        #region Constructor

        /// <summary>
        /// Constructor of the setting model.
        /// </summary>
        private AT1000DeviceModel(ModuleModel module, DigitalInputModel digitalInputA, DigitalInputModel digitalInputB,
            DigitalInputModel digitalInputC, DigitalInputModel digitalInputD, DigitalInputModel digitalInputE,
            DigitalInputModel digitalInputG, DigitalInputModel digitalInputH, DigitalInputModel digitalInputI,
            AnalogInputModel analogInputF, OutputModel outputA, OutputModel outputB, OutputModel outputC,
            OutputModel outputD, OutputModel outputE, OutputModel outputF, OutputModel outputG,
            OutputModel outputH, OutputModel outputI, OutputModel outputJ, TimerModel timerS1TransientDelay,
            TimerModel timerAutoStartDelay, TimerModel timerWarmingUpTime, TimerModel timrS2FailDelay,
            TimerModel timerTransferTime, TimerModel timerReturnDelay, TimerModel timerCoolingTime,
            TimerModel timerS2TransientDelay, TimerModel timerFailToStopDelay, TimerModel timerContactorClosePulseDelay,
            TimerModel timerContactorTripPulseDelay, TimerModel timerContactorFeedbackDelay,
            TimerModel timerTestModeRunDuration, TimerModel timerPowerSaveModeDelay, TimerModel timerScreenChangeOverTime,
            TimerModel timerSounderAlarm, S1Model s1, S2Model s2, LoadMonitoringModel loadMonitoring,
            BatteryMonitoringModel batteryMonitoring, AutoExerciseEventModel autoExerciseEvent1, AutoExerciseEventModel autoExerciseEvent2,
            AutoExerciseEventModel autoExerciseEvent3, AutoExerciseEventModel autoExerciseEvent4, AutoExerciseEventModel autoExerciseEvent5,
            AutoExerciseEventModel autoExerciseEvent6, AutoExerciseEventModel autoExerciseEvent7, AutoExerciseEventModel autoExerciseEvent8,
            AutoExerciseEventModel autoExerciseEvent9, AutoExerciseEventModel autoExerciseEvent10, AutoExerciseEventModel autoExerciseEvent11,
            AutoExerciseEventModel autoExerciseEvent12, AutoExerciseEventModel autoExerciseEvent13, AutoExerciseEventModel autoExerciseEvent14,
            AutoExerciseEventModel autoExerciseEvent15, AutoExerciseEventModel autoExerciseEvent16, TimerModel timerNeutralPositionWaitDelay, TimerModel timerContactorOutputWaitDelay)
        {
            // The arguments are stored exactly as given, with no null checks. A null argument
            // leaves the matching property null until a setter replaces it.
            Module = module;
            DigitalInputA = digitalInputA;
            DigitalInputB = digitalInputB;
            DigitalInputC = digitalInputC;
            DigitalInputD = digitalInputD;
            DigitalInputE = digitalInputE;
            DigitalInputG = digitalInputG;
            DigitalInputH = digitalInputH;
            DigitalInputI = digitalInputI;
            AnalogInputF = analogInputF;
            OutputA = outputA;
            OutputB = outputB;
            OutputC = outputC;
            OutputD = outputD;
            OutputE = outputE;
            OutputF = outputF;
            OutputG = outputG;
            OutputH = outputH;
            OutputI = outputI;
            OutputJ = outputJ;
            TimerS1TransientDelay = timerS1TransientDelay;
            // The constructor parameter timerAutoStartDelay feeds the property TimerStartDelay.
            // The names differ, so look here when matching constructor parameters to properties.
            TimerStartDelay = timerAutoStartDelay;
            TimerWarmingUpTime = timerWarmingUpTime;
            // The backing field is spelled timrS2FailDelay, and the property TimerS2FailDelay
            // reads and writes that field.
            TimerS2FailDelay = timrS2FailDelay;
            TimerTransferTime = timerTransferTime;
            TimerReturnDelay = timerReturnDelay;
            TimerCoolingTime = timerCoolingTime;
            TimerS2TransientDelay = timerS2TransientDelay;
            TimerFailToStopDelay = timerFailToStopDelay;
            TimerContactorClosePulseDelay = timerContactorClosePulseDelay;
            TimerContactorTripPulseDelay = timerContactorTripPulseDelay;
            TimerContactorFeedbackDelay = timerContactorFeedbackDelay;
            TimerTestModeRunDuration = timerTestModeRunDuration;
            TimerPowerSaveModeDelay = timerPowerSaveModeDelay;
            TimerScreenChangeoverTime = timerScreenChangeOverTime;
            TimerSounderAlarm = timerSounderAlarm;
            // These two timers are taken from the last constructor parameters, after the auto
            // exercise events, even though they are assigned here among the other timers.
            TimerNeutralPositionWaitDelay = timerNeutralPositionWaitDelay;
            TimerContactorOutputWaitDelay = timerContactorOutputWaitDelay;
            // The source, load and battery models are stored by reference, so changes made through
            // these properties are seen by every holder of this instance.
            S1 = s1;
            S2 = s2;
            LoadMonitoring = loadMonitoring;
            BatteryMonitoring = batteryMonitoring;
            // There are exactly sixteen event slots, each held in its own field rather than in a
            // collection. Adding or removing a slot means changing the constructor, GetObject, the
            // properties and the fields together.
            AutoExerciseEvent1 = autoExerciseEvent1;
            AutoExerciseEvent2 = autoExerciseEvent2;
            AutoExerciseEvent3 = autoExerciseEvent3;
            AutoExerciseEvent4 = autoExerciseEvent4;
            AutoExerciseEvent5 = autoExerciseEvent5;
            AutoExerciseEvent6 = autoExerciseEvent6;
            AutoExerciseEvent7 = autoExerciseEvent7;
            AutoExerciseEvent8 = autoExerciseEvent8;
            AutoExerciseEvent9 = autoExerciseEvent9;
            AutoExerciseEvent10 = autoExerciseEvent10;
            AutoExerciseEvent11 = autoExerciseEvent11;
            AutoExerciseEvent12 = autoExerciseEvent12;
            AutoExerciseEvent13 = autoExerciseEvent13;
            AutoExerciseEvent14 = autoExerciseEvent14;
            AutoExerciseEvent15 = autoExerciseEvent15;
            AutoExerciseEvent16 = autoExerciseEvent16;
        }
        #endregion

        #region Properties

        /// <summary>
        /// Gets or sets module.
        /// </summary>
        public ModuleModel Module { get { return module; } set { module = value; } }

        /// <summary>
        /// Gets or sets digital input A.
        /// </summary>
        public DigitalInputModel DigitalInputA { get { return digitalInputA; } set { digitalInputA = value; } }

        /// <summary>
        /// Gets or sets digital input B.
        /// </summary>
        public DigitalInputModel DigitalInputB { get { return digitalInputB; } set { digitalInputB = value; } }
        
        /// <summary>
        /// Gets or sets digital input C.
        /// </summary>
        public DigitalInputModel DigitalInputC { get { return digitalInputC; } set { digitalInputC = value; } }
        
        /// <summary>
        /// Gets or sets digital input D.
        /// </summary>
        public DigitalInputModel DigitalInputD { get { return digitalInputD; } set { digitalInputD = value; } }
        
        /// <summary>
        /// Gets or sets digital input E.
        /// </summary>
        public DigitalInputModel DigitalInputE { get { return digitalInputE; } set { digitalInputE = value; } }

        /// <summary>
        /// Gets or sets digital input G.
        /// </summary>
        public DigitalInputModel DigitalInputG { get { return digitalInputG; } set { digitalInputG = value; } }

        /// <summary>
        /// Gets or sets digital input H.
        /// </summary>
        public DigitalInputModel DigitalInputH { get { return digitalInputH; } set { digitalInputH = value; } }

        /// <summary>
        /// Gets or sets digital input I.
        /// </summary>
        public DigitalInputModel DigitalInputI { get { return digitalInputI; } set { digitalInputI = value; } }

        /// <summary>
        /// Gets or sets analog input F.
        /// </summary>
        public AnalogInputModel AnalogInputF { get { return analogInputF; } set { analogInputF = value; } }

        /// <summary>
        /// Gets or sets relay output A.
        /// </summary>
        public OutputModel OutputA { get { return outputA; } set { outputA = value; } }

        /// <summary>
        /// Gets or sets relay output B.
        /// </summary>
        public OutputModel OutputB { get { return outputB; } set { outputB = value; } }

        /// <summary>
        /// Gets or sets relay output C.
        /// </summary>
        public OutputModel OutputC { get { return outputC; } set { outputC = value; } }

        /// <summary>
        /// Gets or sets relay output D.
        /// </summary>
        public OutputModel OutputD { get { return outputD; } set { outputD = value; } }

        /// <summary>
        /// Gets or sets relay output E.
        /// </summary>
        public OutputModel OutputE { get { return outputE; } set { outputE = value; } }

        /// <summary>
        /// Gets or sets relay output F.
        /// </summary>
        public OutputModel OutputF { get { return outputF; } set { outputF = value; } }

        /// <summary>
        /// Gets or sets relay output G.
        /// </summary>
        public OutputModel OutputG { get { return outputG; } set { outputG = value; } }

        /// <summary>
        /// Gets or sets relay output H.
        /// </summary>
        public OutputModel OutputH { get { return outputH; } set { outputH = value; } }

        /// <summary>
        /// Gets or sets relay output I.
        /// </summary>
        public OutputModel OutputI { get { return outputI; } set { outputI = value; } }

        /// <summary>
        /// Gets or sets relay output J.
        /// </summary>
        public OutputModel OutputJ { get { return outputJ; } set { outputJ = value; } }

        /// <summary>
        /// Gets or sets S1 transient delay.
        /// </summary>
        public TimerModel TimerS1TransientDelay { get { return timerS1TransientDelay; } set { timerS1TransientDelay = value; } }

        /// <summary>
        /// Gets or sets auto start delay.
        /// </summary>
        public TimerModel TimerStartDelay { get { return timerAutoStartDelay; } set { timerAutoStartDelay = value; } }

        /// <summary>
        /// Gets or sets warming up time.
        /// </summary>
        public TimerModel TimerWarmingUpTime { get { return timerWarmingUpTime; } set { timerWarmingUpTime = value; } }

        /// <summary>
        /// Timer S2 fail delay.
        /// </summary>
        public TimerModel TimerS2FailDelay { get { return timrS2FailDelay; } set { timrS2FailDelay = value; } }

        /// <summary>
        /// Gets or sets transfer time setting.
        /// </summary>
        public TimerModel TimerTransferTime { get { return timerTransferTime; } set { timerTransferTime = value; } }

        /// <summary>
        /// Gets or sets return delay setting.
        /// </summary>
        public TimerModel TimerReturnDelay { get { return timerReturnDelay; } set { timerReturnDelay = value; } }

        /// <summary>
        /// Gets or sets cooling time.
        /// </summary>
        public TimerModel TimerCoolingTime { get { return timerCoolingTime; } set { timerCoolingTime = value; } }

        /// <summary>
        /// Gets or sets S2 transient delay.
        /// </summary>
        public TimerModel TimerS2TransientDelay { get { return timerS2TransientDelay; } set { timerS2TransientDelay = value; } }

        /// <summary>
        /// Gets or sets timerFailToStopDelay.
        /// </summary>
        public TimerModel TimerFailToStopDelay { get { return timerFailToStopDelay; } set { timerFailToStopDelay = value; } }

        /// <summary>
        /// Gets or sets timerContactorClosePulseDelay.
        /// </summary>
        public TimerModel TimerContactorClosePulseDelay { get { return timerContactorClosePulseDelay; } set { timerContactorClosePulseDelay = value; } }

        /// <summary>
        /// Gets or sets timerContactorTripPulseDelay.
        /// </summary>
        public TimerModel TimerContactorTripPulseDelay { get { return timerContactorTripPulseDelay; } set { timerContactorTripPulseDelay = value; } }

        /// <summary>
        /// Gets or sets timerContactorFeedbackDelay.
        /// </summary>
        public TimerModel TimerContactorFeedbackDelay { get { return timerContactorFeedbackDelay; } set { timerContactorFeedbackDelay = value; } }

        /// <summary>
        /// Gets or sets timerNeutralPositionWaitDelay.
        /// </summary>
        public TimerModel TimerNeutralPositionWaitDelay { get { return timerNeutralPositionWaitDelay; } set { timerNeutralPositionWaitDelay = value; } }

        /// <summary>
        /// Gets or sets timerContactorOutputWaitDelay.
        /// </summary>
        public TimerModel TimerContactorOutputWaitDelay { get { return timerContactorOutputWaitDelay; } set { timerContactorOutputWaitDelay = value; } }

        /// <summary>
        /// Gets or sets test mode run duration.
        /// </summary>
        public TimerModel TimerTestModeRunDuration { get { return timerTestModeRunDuration; } set { timerTestModeRunDuration = value; } }

        /// <summary>
        /// Gets or sets power save mode delay.
        /// </summary>
        public TimerModel TimerPowerSaveModeDelay { get { return timerPowerSaveModeDelay; } set { timerPowerSaveModeDelay = value; } }

        /// <summary>
        /// Gets or sets screen changeover time.
        /// </summary>
        public TimerModel TimerScreenChangeoverTime { get { return timerScreenChangeOverTime; } set { timerScreenChangeOverTime = value; } }

        /// <summary>
        /// Gets or Sets sounder alarm timer.
        /// </summary>
        public TimerModel TimerSounderAlarm { get { return timerSounderAlarm; } set { timerSounderAlarm = value; } }

        /// <summary>
        /// Gets or sets s1.
        /// </summary>
        public S1Model S1 { get { return s1; } set { s1 = value; } }

        /// <summary>
        /// Gets or sets s2.
        /// </summary>
        public S2Model S2 { get { return s2; } set { s2 = value; } }

        /// <summary>
        /// Gets or sets load monitoring.
        /// </summary>
        public LoadMonitoringModel LoadMonitoring { get { return loadMonitoring; } set { loadMonitoring = value; } }

        /// <summary>
        /// Gets or sets battery monitoring.
        /// </summary>
        public BatteryMonitoringModel BatteryMonitoring { get { return batteryMonitoring; } set { batteryMonitoring = value; } }

        /// <summary>
        /// Gets or sets auto exercise event1.
        /// </summary>
        public AutoExerciseEventModel AutoExerciseEvent1 { get { return autoExerciseEvent1; } set { autoExerciseEvent1 = value; } }

        /// <summary>
        /// Gets or sets auto exercise event2.
        /// </summary>
        public AutoExerciseEventModel AutoExerciseEvent2 { get { return autoExerciseEvent2; } set { autoExerciseEvent2 = value; } }

        /// <summary>
        /// Gets or sets auto exercise event3.
        /// </summary>
        public AutoExerciseEventModel AutoExerciseEvent3 { get { return autoExerciseEvent3; } set { autoExerciseEvent3 = value; } }

        /// <summary>
        /// Gets or sets auto exercise event4.
        /// </summary>
        public AutoExerciseEventModel AutoExerciseEvent4 { get { return autoExerciseEvent4; } set { autoExerciseEvent4 = value; } }

        /// <summary>
        /// Gets or sets auto exercise event5.
        /// </summary>
        public AutoExerciseEventModel AutoExerciseEvent5 { get { return autoExerciseEvent5; } set { autoExerciseEvent5 = value; } }

        /// <summary>
        /// Gets or sets auto exercise event6.
        /// </summary>
        public AutoExerciseEventModel AutoExerciseEvent6 { get { return autoExerciseEvent6; } set { autoExerciseEvent6 = value; } }

        /// <summary>
        /// Gets or sets auto exercise event7.
        /// </summary>
        public AutoExerciseEventModel AutoExerciseEvent7 { get { return autoExerciseEvent7; } set { autoExerciseEvent7 = value; } }

        /// <summary>
        /// Gets or sets auto exercise event8.
        /// </summary>
        public AutoExerciseEventModel AutoExerciseEvent8 { get { return autoExerciseEvent8; } set { autoExerciseEvent8 = value; } }

        /// <summary>
        /// Gets or sets auto exercise event9.
        /// </summary>
        public AutoExerciseEventModel AutoExerciseEvent9 { get { return autoExerciseEvent9; } set { autoExerciseEvent9 = value; } }

        /// <summary>
        /// Gets or sets auto exercise event10.
        /// </summary>
        public AutoExerciseEventModel AutoExerciseEvent10 { get { return autoExerciseEvent10; } set { autoExerciseEvent10 = value; } }

        /// <summary>
        /// Gets or sets auto exercise event11.
        /// </summary>
        public AutoExerciseEventModel AutoExerciseEvent11 { get { return autoExerciseEvent11; } set { autoExerciseEvent11 = value; } }

        /// <summary>
        /// Gets or sets auto exercise event12.
        /// </summary>
        public AutoExerciseEventModel AutoExerciseEvent12 { get { return autoExerciseEvent12; } set { autoExerciseEvent12 = value; } }

        /// <summary>
        /// Gets or sets auto exercise event13.
        /// </summary>
        public AutoExerciseEventModel AutoExerciseEvent13 { get { return autoExerciseEvent13; } set { autoExerciseEvent13 = value; } }

        /// <summary>
        /// Gets or sets auto exercise event14.
        /// </summary>
        public AutoExerciseEventModel AutoExerciseEvent14 { get { return autoExerciseEvent14; } set { autoExerciseEvent14 = value; } }

        /// <summary>
        /// Gets or sets auto exercise event15.
        /// </summary>
        public AutoExerciseEventModel AutoExerciseEvent15 { get { return autoExerciseEvent15; } set { autoExerciseEvent15 = value; } }

        /// <summary>
        /// Gets or sets auto exercise event16.
        /// </summary>
        public AutoExerciseEventModel AutoExerciseEvent16 { get { return autoExerciseEvent16; } set { autoExerciseEvent16 = value; } }

        #endregion

        #region Variables

        /// <summary>
        /// Cache for the single instance built by GetObject. It is static, so it is shared across
        /// the whole application, and it stays null until the first GetObject call.
        /// </summary>
        protected static AT1000DeviceModel at1000Device = null;
        /// <summary>
        /// Backing fields for the properties below. They are written only through the constructor
        /// and the property setters.
        /// </summary>
        private ModuleModel module;
        private DigitalInputModel digitalInputA;
        private DigitalInputModel digitalInputB;
        private DigitalInputModel digitalInputC;
        private DigitalInputModel digitalInputD;
        private DigitalInputModel digitalInputE;
        private DigitalInputModel digitalInputG;
        private DigitalInputModel digitalInputH;
        private DigitalInputModel digitalInputI;
        private AnalogInputModel analogInputF;
        private OutputModel outputA;
        private OutputModel outputB;
        private OutputModel outputC;
        private OutputModel outputD;
        private OutputModel outputE;
        private OutputModel outputF;
        private OutputModel outputG;
        private OutputModel outputH;
        private OutputModel outputI;
        private OutputModel outputJ;
        private TimerModel timerS1TransientDelay;
        private TimerModel timerAutoStartDelay;
        private TimerModel timerWarmingUpTime;
        private TimerModel timrS2FailDelay;
        private TimerModel timerTransferTime;
        private TimerModel timerReturnDelay;
        private TimerModel timerCoolingTime;
        private TimerModel timerS2TransientDelay;
        private TimerModel timerFailToStopDelay;
        private TimerModel timerContactorClosePulseDelay;
        private TimerModel timerContactorTripPulseDelay;
        private TimerModel timerContactorFeedbackDelay;
        private TimerModel timerTestModeRunDuration;
        private TimerModel timerPowerSaveModeDelay;
        private TimerModel timerScreenChangeOverTime;
        private TimerModel timerSounderAlarm;
        private TimerModel timerNeutralPositionWaitDelay;
        private TimerModel timerContactorOutputWaitDelay;
        private S1Model s1;
        private S2Model s2;
        private LoadMonitoringModel loadMonitoring;
        private BatteryMonitoringModel batteryMonitoring;
        private AutoExerciseEventModel autoExerciseEvent1;
        private AutoExerciseEventModel autoExerciseEvent2;
        private AutoExerciseEventModel autoExerciseEvent3;
        private AutoExerciseEventModel autoExerciseEvent4;
        private AutoExerciseEventModel autoExerciseEvent5;
        private AutoExerciseEventModel autoExerciseEvent6;
        private AutoExerciseEventModel autoExerciseEvent7;
        private AutoExerciseEventModel autoExerciseEvent8;
        private AutoExerciseEventModel autoExerciseEvent9;
        private AutoExerciseEventModel autoExerciseEvent10;
        private AutoExerciseEventModel autoExerciseEvent11;
        private AutoExerciseEventModel autoExerciseEvent12;
        private AutoExerciseEventModel autoExerciseEvent13;
        private AutoExerciseEventModel autoExerciseEvent14;
        private AutoExerciseEventModel autoExerciseEvent15;
        private AutoExerciseEventModel autoExerciseEvent16;
        
        #endregion

        #region Methods

        /// <summary>
        /// Method is used to get the object of AT1000 device model.
        /// </summary>
        /// <param name="module">module.</param>
        /// <param name="digitalInputA">digital input A.</param>
        /// <param name="digitalInputB">digital input B.</param>
        /// <param name="digitalInputC">digital input C.</param>
        /// <param name="digitalInputD">digital input D.</param>
        /// <param name="digitalInputE">digital input E.</param>
        /// <param name="digitalInputG">digital input G.</param>
        /// <param name="digitalInputH">digital input H.</param>
        /// <param name="digitalInputI">digital input I.</param>
        /// <param name="analogInputF">analog input F.</param>
        /// <param name="outputA">relay output A.</param>
        /// <param name="outputB">relay output B.</param>
        /// <param name="outputC">relay output C.</param>
        /// <param name="outputD">relay output D.</param>
        /// <param name="outputE">relay output E.</param>
        /// <param name="outputF">relay output F.</param>
        /// <param name="outputG">relay output G.</param>
        /// <param name="outputH">relay output H.</param>
        /// <param name="outputI">relay output I.</param>
        /// <param name="outputJ">relay output J.</param>
        /// <param name="s1TransientDelay">S1 transient delay.</param>
        /// <param name="autoStartDelay">auto start delay.</param>
        /// <param name="warmingUpTime">warming up time.</param>
        /// <param name="s2FailDelay">S2 fail delay.</param>
        /// <param name="transferTime">transfer time.</param>
        /// <param name="returnDelay">return delay.</param>
        /// <param name="coolingTime">cooling time.</param>
        /// <param name="s2TransientDelay">S2 transient delay.</param>
        /// <param name="failToStopDelay">fail to stop delay.</param>
        /// <param name="contactorClosePulseDelay">contactor close pulse delay.</param>
        /// <param name="contactorTripPulseDelay">contactor trip pulse delay.</param>
        /// <param name="timerTestModeRunDuration">test mode run duration.</param>
        /// <param name="powerSaveModeDelay">power save mode delay.</param>
        /// <param name="screenChangeOverTime">screen changeover time.</param>
        /// <param name="s1">s1.</param>
        /// <param name="s2">s2.</param>
        /// <param name="loadMonitoring">load monitoring.</param>
        /// <param name="batteryMonitoring">battery monitoring.</param>
        /// <param name="autoExerciseEvent1">autoExerciseEvent1.</param>
        /// <param name="autoExerciseEvent2">autoExerciseEvent2.</param>
        /// <param name="autoExerciseEvent3">autoExerciseEvent3.</param>
        /// <param name="autoExerciseEvent4">autoExerciseEvent4.</param>
        /// <param name="autoExerciseEvent5">autoExerciseEvent5.</param>
        /// <param name="autoExerciseEvent6">autoExerciseEvent6.</param>
        /// <param name="autoExerciseEvent7">autoExerciseEvent7.</param>
        /// <param name="autoExerciseEvent8">autoExerciseEvent8.</param>
        /// <param name="autoExerciseEvent9">autoExerciseEvent9.</param>
        /// <param name="autoExerciseEvent10">autoExerciseEvent10.</param>
        /// <param name="autoExerciseEvent11">autoExerciseEvent11.</param>
        /// <param name="autoExerciseEvent12">autoExerciseEvent12.</param>
        /// <param name="autoExerciseEvent13">autoExerciseEvent13.</param>
        /// <param name="autoExerciseEvent14">autoExerciseEvent14.</param>
        /// <param name="autoExerciseEvent15">autoExerciseEvent15.</param>
        /// <param name="autoExerciseEvent16">autoExerciseEvent16.</param>
        /// <param name="reinitialize">true if need to clear the cache object.</param>
        /// <returns>returns object of AT1000 device model.</returns>
        public static AT1000DeviceModel GetObject(ModuleModel module, DigitalInputModel digitalInputA, DigitalInputModel digitalInputB, 
            DigitalInputModel digitalInputC, DigitalInputModel digitalInputD, DigitalInputModel digitalInputE, DigitalInputModel digitalInputG,
            DigitalInputModel digitalInputH, DigitalInputModel digitalInputI, AnalogInputModel analogInputF, OutputModel outputA, OutputModel outputB, OutputModel outputC, 
            OutputModel outputD, OutputModel outputE, OutputModel outputF, OutputModel outputG, OutputModel outputH, OutputModel outputI, OutputModel outputJ, TimerModel s1TransientDelay, TimerModel autoStartDelay,
            TimerModel warmingUpTime, TimerModel s2FailDelay, TimerModel transferTime, TimerModel returnDelay, TimerModel coolingTime,
            TimerModel s2TransientDelay, TimerModel failToStopDelay, TimerModel contactorClosePulseDelay, TimerModel contactorTripPulseDelay, TimerModel contactorFeedbackDelay, TimerModel timerTestModeRunDuration, TimerModel powerSaveModeDelay,
            TimerModel screenChangeOverTime, TimerModel sounderAlarmTimer, S1Model s1, S2Model s2, LoadMonitoringModel loadMonitoring, BatteryMonitoringModel batteryMonitoring, AutoExerciseEventModel autoExerciseEvent1,
            AutoExerciseEventModel autoExerciseEvent2, AutoExerciseEventModel autoExerciseEvent3, AutoExerciseEventModel autoExerciseEvent4, AutoExerciseEventModel autoExerciseEvent5,
            AutoExerciseEventModel autoExerciseEvent6, AutoExerciseEventModel autoExerciseEvent7, AutoExerciseEventModel autoExerciseEvent8, AutoExerciseEventModel autoExerciseEvent9,
            AutoExerciseEventModel autoExerciseEvent10, AutoExerciseEventModel autoExerciseEvent11, AutoExerciseEventModel autoExerciseEvent12, AutoExerciseEventModel autoExerciseEvent13,
            AutoExerciseEventModel autoExerciseEvent14, AutoExerciseEventModel autoExerciseEvent15, AutoExerciseEventModel autoExerciseEvent16, TimerModel timerNeutralPositionWaitDelay, TimerModel timerContactorOutputWaitDelay, bool reinitialize)
        {
            // Non-short-circuit OR: both operands are plain bools, so the result matches "||".
            // When an instance is already cached and reinitialize is false, every other argument
            // is ignored and the earlier instance comes back unchanged. Callers that want new
            // settings to take effect must pass reinitialize = true.
            if (at1000Device == null | reinitialize)
            {
                // Arguments are passed by position, and the last two timers come after the sixteen
                // events, not next to the other timers. A new timer added to the constructor must
                // be inserted at the same position here, or the values shift silently between
                // same-typed parameters.
                at1000Device = new AT1000DeviceModel(module, digitalInputA, digitalInputB, digitalInputC, digitalInputD, digitalInputE, digitalInputG, digitalInputH, digitalInputI, analogInputF, outputA, outputB, outputC, outputD, outputE, outputF, outputG, outputH, outputI, outputJ, s1TransientDelay, autoStartDelay, warmingUpTime, s2FailDelay,
                    transferTime, returnDelay, coolingTime, s2TransientDelay, failToStopDelay, contactorClosePulseDelay, contactorTripPulseDelay, contactorFeedbackDelay, timerTestModeRunDuration, powerSaveModeDelay, screenChangeOverTime, sounderAlarmTimer, s1, s2, loadMonitoring, batteryMonitoring, autoExerciseEvent1, autoExerciseEvent2,
                    autoExerciseEvent3, autoExerciseEvent4, autoExerciseEvent5, autoExerciseEvent6, autoExerciseEvent7, autoExerciseEvent8, autoExerciseEvent9, autoExerciseEvent10, autoExerciseEvent11, autoExerciseEvent12, autoExerciseEvent13, autoExerciseEvent14, autoExerciseEvent15,
                    autoExerciseEvent16, timerNeutralPositionWaitDelay, timerContactorOutputWaitDelay);
            }

            // All callers share this one instance. A later call with reinitialize = true replaces
            // it, but references already handed out keep pointing at the old object.
            return at1000Device;
        }

        #endregion
    }
}
