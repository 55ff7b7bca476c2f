Partial Module M_GC1X_R1

    ''' <summary>
    ''' Copies the loaded configuration into every settings form. Column 0 of
    ''' Parameter_array_GC1X_R1 holds each parameter's stored integer. Where a control shows a
    ''' scaled value, column 5 of the same row holds the divisor. Aux_Inputs_Strings supplies the
    ''' input names and the profile ID.
    ''' </summary>
    Public Function InitialiseControlsFromFile_GC1X_R1() As Boolean
        ' One out-of-range value anywhere aborts the rest of the load. SelectedIndex above the
        ' item count or below -1, an up-down value outside its Minimum and Maximum, a CheckState
        ' outside 0 to 2, a zero divisor on a scaled up-down, or an invalid maintenance date all
        ' throw. Each assignment also raises the control's change event, so handlers on these
        ' forms run during the load, and their exceptions land in the same Catch.
        Try
            '---------------------------------------------------------'
            '----------           MODULE SETTINGS             --------'
            '---------------------------------------------------------'
            frmModule.cbPowerOnMode.SelectedIndex = Parameter_array_GC1X_R1(0, 0) '(00): Power On Mode
            ' CheckState takes the stored integer directly: 0 is unchecked, 1 checked and 2
            ' indeterminate. Any other value throws.
            frmModule.chPowerOnLampTest.CheckState = Parameter_array_GC1X_R1(1, 0) '(01): Power On Lamps Test
            frmModule.chDeepSleepEn.CheckState = Parameter_array_GC1X_R1(2, 0) '(02): Deep Sleep Enable
            frmModule.chHistogramEn.CheckState = Parameter_array_GC1X_R1(3, 0) '(03): Battery Histogram Enable
            frmModule.chAutoClearWarningEnable.CheckState = Parameter_array_GC1X_R1(4, 0) '(04): Warning Figure Clearing Enable
            frmModule.cbLanguage.SelectedIndex = Parameter_array_GC1X_R1(5, 0) '(05): DID Language
            ' Setting Value throws when the number is outside Minimum to Maximum.
            frmModule.udContrast.Value = Parameter_array_GC1X_R1(6, 0) '(06): DID Contrast
            frmModule.chPowerSaveMode.CheckState = Parameter_array_GC1X_R1(7, 0) '(07): Power Save Functionality Enable
            frmModule.cbCommMode.SelectedIndex = Parameter_array_GC1X_R1(8, 0) '(08): Modbus Mode
            ' This is set through Text, so no Minimum/Maximum check happens here, unlike the Value
            ' assignments.
            frmModule.udMBSlave.Text = Parameter_array_GC1X_R1(9, 0).ToString
            frmModule.cbMBBaudrate.SelectedIndex = Parameter_array_GC1X_R1(NumberOfAuxiliaryStings1X, 0) '(10): Modbus Baudrate
            frmModule.cbParityBit.SelectedIndex = Parameter_array_GC1X_R1(11, 0) '(11): Modbus Parity

            frmModule.cbSchedEnable1.CheckState = Parameter_array_GC1X_R1(12, 0) '(12): Scheduler Enable1
            frmModule.cbShedOccur1.SelectedIndex = Parameter_array_GC1X_R1(13, 0) '(13): Scheduler Occurance
            ' The day at index 14 is a weekday list position when the occurrence is "Weekly" and a
            ' day of the month otherwise, so the occurrence must be loaded first. The test is on
            ' the item text. Renaming the "Weekly" item sends every schedule down the month-day
            ' branch, and so does an occurrence of -1, where SelectedItem is Nothing.
            If frmModule.cbShedOccur1.SelectedItem = "Weekly" Then
                frmModule.cbSchedulerWeekDay1.SelectedIndex = Parameter_array_GC1X_R1(14, 0) '(14): Scheduler Start WeekDay1
            Else
                frmModule.udSchedulerMonthDay1.Value = Parameter_array_GC1X_R1(14, 0) '(14): Scheduler Start MonthDay1
            End If
            Dim Hrs As Integer = 0
            Dim Mins As Integer = 0
            Dim dateHrMnInfo As New System.Globalization.DateTimeFormatInfo
            dateHrMnInfo.TimeSeparator = ":"
            ' The start time is packed as HHMM in one integer: 1430 gives 14 hours and 30 minutes.
            ' Only the time of day matters, and the date part is whatever today is at load time.
            ' Minutes of 60 or more roll into the next hour, so 1275 shows 13:15.
            Dim Time_A As Integer = Parameter_array_GC1X_R1(15, 0)
            Hrs = Time_A \ 100
            Mins = Time_A Mod 100
            frmModule.dtpSchedulerStartTime1.Value = System.DateTime.Today.AddHours(Hrs).AddMinutes(Mins) '(15): Scheduler Start Time1

            Dim Duration As Integer = 0
            ' Duration uses the same HHMM packing: 230 puts 2 in the hours box and 30 in the
            ' minutes box.
            Duration = Parameter_array_GC1X_R1(16, 0)
            frmModule.udSchedDurationHrs1.Value = Duration \ 100 '(16): Scheduler Duration
            frmModule.udSchedDurationMins1.Value = Duration Mod 100 '(16): Scheduler Duration

            frmModule.chSchdLoadEn1.CheckState = Parameter_array_GC1X_R1(17, 0) '(17): Scheduler Load Enable

            frmModule.cbSchedEnable2.CheckState = Parameter_array_GC1X_R1(18, 0) '(18): Scheduler Enable
            frmModule.cbShedOccur2.SelectedIndex = Parameter_array_GC1X_R1(19, 0) '(19): Scheduler Occurance
            ' This follows the same rule as scheduler 1: the occurrence at 19 decides how index 20
            ' is read.
            If frmModule.cbShedOccur2.SelectedItem = "Weekly" Then
                frmModule.cbSchedulerWeekDay2.SelectedIndex = Parameter_array_GC1X_R1(20, 0) '(20): Scheduler Start WeekDay
            Else
                frmModule.udSchedulerMonthDay2.Value = Parameter_array_GC1X_R1(20, 0) '(20): Scheduler Start MonthDay
            End If
            Dim Hrs1 As Integer = 0
            Dim Mins1 As Integer = 0
            Dim dateHrMnInfo1 As New System.Globalization.DateTimeFormatInfo
            dateHrMnInfo1.TimeSeparator = ":"
            ' This is HHMM like index 15, so a stored 945 gives 09:45.
            Dim Time_B As Integer = Parameter_array_GC1X_R1(21, 0)
            Hrs1 = Time_B \ 100
            Mins1 = Time_B Mod 100
            frmModule.dtpSchedulerStartTime2.Value = System.DateTime.Today.AddHours(Hrs1).AddMinutes(Mins1) '(21): Scheduler Start Time

            ' Duration is reused for the second scheduler and gets the HHMM split of index 22.
            Duration = Parameter_array_GC1X_R1(22, 0)
            frmModule.udSchedDurationHrs2.Value = Duration \ 100 '(22): Scheduler Duration
            frmModule.udSchedDurationMins2.Value = Duration Mod 100 '(22): Scheduler Duration

            frmModule.chSchdLoadEn2.CheckState = Parameter_array_GC1X_R1(23, 0) '(23): Scheduler Load Enable

            frmModule.cbCyclicDGMode.CheckState = Parameter_array_GC1X_R1(24, 0) '(24): Cyclic DG Mode Enable
            frmModule.udCyclicDGModeOff.Value = Parameter_array_GC1X_R1(25, 0) '(25): Cyclic DG Mode Off Time
            frmModule.udCyclicDGModeOn.Value = Parameter_array_GC1X_R1(26, 0) '(26): Cyclic DG Mode On Time

            '---------------------------------------------------------'
            '----------          INPUT AND OUTPUT LOGIC       --------'
            '---------------------------------------------------------'
            'DI Source
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(Parameter_array_GC1X_R1(27, 0), 14) '(27): DI A Source
            DigitalInputs.cbDIAPolarity.SelectedIndex = Parameter_array_GC1X_R1(28, 0) '(28): DI A Polarity
            DigitalInputs.cbDIAAction.SelectedIndex = Parameter_array_GC1X_R1(29, 0) '(29): DI A Action
            DigitalInputs.cbDIAActiv.SelectedIndex = Parameter_array_GC1X_R1(30, 0) '(30): DI A Activation
            ' Input delays are loaded as raw integers with no column-5 divisor.
            DigitalInputs.udDIADelay.Value = Parameter_array_GC1X_R1(31, 0) '(31): DI A Delay

            ' Sources are matched by the item text from GetStringFromInteger, not by index as
            ' polarity, action and activation are. When that text is not among the combo box
            ' items, the previous selection stays and nothing is thrown.
            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1X_R1(32, 0), 14) '(32): DI B Source
            DigitalInputs.cbDIBPolarity.SelectedIndex = Parameter_array_GC1X_R1(33, 0) '(33): DI B Polarity
            DigitalInputs.cbDIBAction.SelectedIndex = Parameter_array_GC1X_R1(34, 0) '(34): DI B Action
            DigitalInputs.cbDIBActiv.SelectedIndex = Parameter_array_GC1X_R1(35, 0) '(35): DI B Activation
            DigitalInputs.udDIBDelay.Value = Parameter_array_GC1X_R1(36, 0) '(36): DI B Delay

            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1X_R1(37, 0), 14) '(37): DI C Source
            DigitalInputs.cbDICPolarity.SelectedIndex = Parameter_array_GC1X_R1(38, 0) '(38): DI C Polarity
            DigitalInputs.cbDICAction.SelectedIndex = Parameter_array_GC1X_R1(39, 0) '(39): DI C Action
            DigitalInputs.cbDICActiv.SelectedIndex = Parameter_array_GC1X_R1(40, 0) '(40): DI C Activation
            DigitalInputs.udDICDelay.Value = Parameter_array_GC1X_R1(41, 0) '(41): DI C Delay

            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1X_R1(42, 0), 14) '(42): DI D Source
            DigitalInputs.cbDIDPolarity.SelectedIndex = Parameter_array_GC1X_R1(43, 0) '(43): DI D Polarity
            DigitalInputs.cbDIDAction.SelectedIndex = Parameter_array_GC1X_R1(44, 0) '(44): DI D Action
            DigitalInputs.cbDIDActiv.SelectedIndex = Parameter_array_GC1X_R1(45, 0) '(45): DI D Activation
            DigitalInputs.udDIDDelay.Value = Parameter_array_GC1X_R1(46, 0) '(46): DI D Delay

            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(Parameter_array_GC1X_R1(47, 0), 14) '(47): DI E Source
            DigitalInputs.cbDIEPolarity.SelectedIndex = Parameter_array_GC1X_R1(48, 0) '(48): DI E Polarity
            DigitalInputs.cbDIEAction.SelectedIndex = Parameter_array_GC1X_R1(49, 0) '(49): DI E Action
            DigitalInputs.cbDIEActiv.SelectedIndex = Parameter_array_GC1X_R1(50, 0) '(50): DI E Activation
            DigitalInputs.udDIEDelay.Value = Parameter_array_GC1X_R1(51, 0) '(51): DI E Delay

            '---------------------------------------------------------'
            '----------  ANALOG INPUT AND SENSOR CALIBRATION  --------'
            '---------------------------------------------------------'
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = Parameter_array_GC1X_R1(118, 0) '(118): Analog LOP Resistive Enable
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = Parameter_array_GC1X_R1(52, 0) '(52): Analog HWT Input Source
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = Parameter_array_GC1X_R1(83, 0) '(83): Analog FLS Input Source

            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(Parameter_array_GC1X_R1(53, 0), 14) '(53): Engine Temp Digital Input Source
            InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex = Parameter_array_GC1X_R1(54, 0) '(54): Engine Temp Digital Input Polarity
            InputSensorCalib.cbEngineTempDIAction.SelectedIndex = Parameter_array_GC1X_R1(55, 0) '(55): Engine Temp Digital Input Action
            InputSensorCalib.cbEngineTempDIActivation.SelectedIndex = Parameter_array_GC1X_R1(56, 0) '(56): Engine Temp Digital Input Activation
            InputSensorCalib.udEngineTempDIDelay.Value = Parameter_array_GC1X_R1(57, 0) '(57): Engine Temp Digital Input Delay

            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1X_R1(84, 0), 14) '(84): Fuel Low Digital Input Source
            InputSensorCalib.cbDIHPolarity.SelectedIndex = Parameter_array_GC1X_R1(85, 0) '(85): Fuel Low Digital Input Polarity
            InputSensorCalib.cbDIHAction.SelectedIndex = Parameter_array_GC1X_R1(86, 0) '(86): Fuel Low Digital Input Action
            InputSensorCalib.cbDIHActiv.SelectedIndex = Parameter_array_GC1X_R1(87, 0) '(87): Fuel Low Digital Input Activation
            InputSensorCalib.udDIHDelay.Value = Parameter_array_GC1X_R1(88, 0) '(88): Fuel Low Digital Input Delay

            ' The S4 sensor type must be set before the S4 curve block further down, because that
            ' block picks how the curve points are scaled from this selection.
            InputSensorCalib.cbS4SensorSelection.SelectedIndex = Parameter_array_GC1X_R1(149, 0) '(149): S4 Sensor Type Selection

            InputSensorCalib.cbS4DigitalInputSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1X_R1(150, 0), 14) '(150): S4 Sensor Digital Input Source
            InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex = Parameter_array_GC1X_R1(151, 0) '(151): S4 Sensor  Polarity
            InputSensorCalib.cbS4DigitalInputAction.SelectedIndex = Parameter_array_GC1X_R1(152, 0) '(152): S4 Sensor Action
            InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex = Parameter_array_GC1X_R1(153, 0) '(153): S4 Sensor  Activation
            InputSensorCalib.udS4DigitalInputDelay.Value = Parameter_array_GC1X_R1(154, 0) '(154): S4 Sensor Delay

            'LOP Resistive Digital Input

            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(Parameter_array_GC1X_R1(119, 0), 14) '(119): LOP Digital Input Source
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex = Parameter_array_GC1X_R1(120, 0) '(120): LOP Digital Input Polarity
            InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex = Parameter_array_GC1X_R1(121, 0) '(121): LOP Digital Input Action
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex = Parameter_array_GC1X_R1(122, 0) '(122): LOP Digital Input Activation
            InputSensorCalib.udLOPResistiveDIDelay.Value = Parameter_array_GC1X_R1(123, 0) '(123): LOP Digital Input Delay


            InputSensorCalib.chEngineTempShutdownEnable.CheckState = Parameter_array_GC1X_R1(58, 0) '(58): Engine Temperature Shutdown Enable
            ' Scaled values are the stored integer divided by the row's column-5 divisor, so 950
            ' with divisor 10 shows 95. Every line below of the form (n, 0) / (n, 5) follows this
            ' rule.
            InputSensorCalib.udEngineTempShutdownThreshold.Value = Parameter_array_GC1X_R1(59, 0) / Parameter_array_GC1X_R1(59, 5) '(59): Engine Temperature Shutdown Threshold
            InputSensorCalib.chEngineTempWarningEnable.CheckState = Parameter_array_GC1X_R1(60, 0) '(60): Engine Temperature Warning Enable
            InputSensorCalib.udEngineTempWarningThreshold.Value = Parameter_array_GC1X_R1(61, 0) / Parameter_array_GC1X_R1(61, 5) '(61): Engine Temperature Warning Threshold
            InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex = Parameter_array_GC1X_R1(62, 0) '(62): Engine Temperature Circuit Fault Action

            InputSensorCalib.chFlsShutdownEnable.CheckState = Parameter_array_GC1X_R1(89, 0) '(89): FLS Shutdown Enable
            InputSensorCalib.udFuelShutThresh.Value = Parameter_array_GC1X_R1(90, 0) / Parameter_array_GC1X_R1(90, 5) '(90): FLS Shutdown Threshold
            InputSensorCalib.chFlsWarningEnable.CheckState = Parameter_array_GC1X_R1(91, 0) '(91): FLS Warning Enable
            InputSensorCalib.udFuelNotThresh.Value = Parameter_array_GC1X_R1(92, 0) / Parameter_array_GC1X_R1(92, 5) '(92): FLS Warning Threshold
            InputSensorCalib.udFuelCap.Value = Parameter_array_GC1X_R1(93, 0) / Parameter_array_GC1X_R1(93, 5) '(93): Fuel Tank Capacity
            InputSensorCalib.chFuelTheftAlarm.CheckState = Parameter_array_GC1X_R1(94, 0) '(94): Fuel Theft Alarm Enable
            InputSensorCalib.udFuelTheftTh.Value = Parameter_array_GC1X_R1(95, 0) / Parameter_array_GC1X_R1(95, 5) '(95): Fuel Theft Threshold
            InputSensorCalib.cbFuelAction.SelectedIndex = Parameter_array_GC1X_R1(96, 0) '(96): Fuel Circuit Fault Action
            InputSensorCalib.cbFlsReference.SelectedIndex = Parameter_array_GC1X_R1(97, 0) '(97)FLS reference

            'LOP Resistive Shut Down
            InputSensorCalib.chLOPShutDownEnable.CheckState = Parameter_array_GC1X_R1(124, 0) '(124): LOP Resistive Shutdown Enable
            InputSensorCalib.udLOPShutDownThreshold.Value = Parameter_array_GC1X_R1(125, 0) / Parameter_array_GC1X_R1(125, 5) '(125): LOP Resistive Shutdown Threshold
            InputSensorCalib.chLOPLevelWarningEnable.CheckState = Parameter_array_GC1X_R1(126, 0) '(126): LOP Resistive Warning Enable
            InputSensorCalib.udLOPWarningThreshold.Value = Parameter_array_GC1X_R1(127, 0) / Parameter_array_GC1X_R1(127, 5) '(127): LOP Resistive Warning Threshold
            InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex = Parameter_array_GC1X_R1(128, 0) '(128): LOP Resistive Circuit Fault Action

            InputSensorCalib.chS4ShutdownEnable.CheckState = Parameter_array_GC1X_R1(155, 0) '(155): S4 Shutdown Enable
            InputSensorCalib.udS4ShutdownThreshold.Value = Parameter_array_GC1X_R1(156, 0) / Parameter_array_GC1X_R1(125, 5) '(156): S4 Shutdown Threshold
            InputSensorCalib.chS4WarningEnable.CheckState = Parameter_array_GC1X_R1(157, 0) '(157): S4 Sensor Warning Enable
            InputSensorCalib.udS4WarningThreshold.Value = Parameter_array_GC1X_R1(158, 0) / Parameter_array_GC1X_R1(127, 5) '(158): S4 Sensor Warning Threshold
            InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex = Parameter_array_GC1X_R1(159, 0) '(159): S4 Sensor Circuit Fault

            'Sensors curve
            For i As Integer = 0 To 9
                ' Each curve has ten points stored as interleaved x,y pairs: LOP at 129 to 148,
                ' engine temperature at 63 to 82, fuel level at 98 to 117. For i = 9 the LOP pair
                ' is 147 and 148. x is shown as the raw integer and only y is divided. ToString
                ' uses the current culture, so the decimal separator follows the PC's regional
                ' setting.
                InputSensorCalib.tbLOPx(i).Text = Parameter_array_GC1X_R1(129 + (2 * i), 0).ToString
                InputSensorCalib.tbLOPy(i).Text = (Parameter_array_GC1X_R1(130 + (2 * i), 0) / Parameter_array_GC1X_R1(130 + (2 * i), 5)).ToString
                InputSensorCalib.tbETx(i).Text = Parameter_array_GC1X_R1(63 + (2 * i), 0).ToString
                InputSensorCalib.tbETy(i).Text = (Parameter_array_GC1X_R1(64 + (2 * i), 0) / Parameter_array_GC1X_R1(64 + (2 * i), 5)).ToString
                InputSensorCalib.tbFLSx(i).Text = Parameter_array_GC1X_R1(98 + (2 * i), 0).ToString
                InputSensorCalib.tbFLSy(i).Text = (Parameter_array_GC1X_R1(99 + (2 * i), 0) / Parameter_array_GC1X_R1(99 + (2 * i), 5)).ToString
            Next

            ' The branches compare the selected item text exactly. For the 4-20 mA sensor, both x
            ' and y are divided by their own column-5 divisors. For the 0-5 V sensor, x is divided
            ' by a fixed 10, so a stored 25 shows as 2.5, while y still uses its divisor.
            If InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor (4-20 mA LOP)" Then
                For i As Integer = 0 To 9
                    ' S4 points use the same interleaved layout at 160 to 179, ending just before
                    ' the output rows at 180.
                    InputSensorCalib.tbS4x(i).Text = (Parameter_array_GC1X_R1(160 + (2 * i), 0) / Parameter_array_GC1X_R1(160 + (2 * i), 5)).ToString
                    InputSensorCalib.tbS4y(i).Text = (Parameter_array_GC1X_R1(161 + (2 * i), 0) / Parameter_array_GC1X_R1(161 + (2 * i), 5)).ToString
                Next
            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "LOP (0-5V) Sensor" Then
                For i As Integer = 0 To 9
                    InputSensorCalib.tbS4x(i).Text = Parameter_array_GC1X_R1(160 + (2 * i), 0) / 10
                    InputSensorCalib.tbS4y(i).Text = (Parameter_array_GC1X_R1(161 + (2 * i), 0) / Parameter_array_GC1X_R1(161 + (2 * i), 5)).ToString
                Next
            Else
                ' Any other type, including no selection, ignores the stored S4 points and writes
                ' the same constants into all ten rows.
                For i As Integer = 0 To 9
                    InputSensorCalib.tbS4x(i).Text = 4
                    InputSensorCalib.tbS4y(i).Text = NumberOfAuxiliaryStings1X
                Next
            End If
            '---------------------------------------------------------'
            '----------        DIGITAL OUTPUT LOGIC           --------'
            '---------------------------------------------------------'
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(Parameter_array_GC1X_R1(180, 0), 101) '(180): DO A Source
            ' Each output uses a pair of rows: the source at an even index from 180 to 190 and the
            ' polarity at the next odd one, so DO C is 184 and 185. Sources are looked up like the
            ' inputs, but with 101 as the second argument instead of 14.
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1X_R1(182, 0), 101) '(182): DO B Source
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1X_R1(184, 0), 101) '(184): DO C Source
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1X_R1(186, 0), 101) '(186): DO D Source
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(Parameter_array_GC1X_R1(188, 0), 101) '(188): DO E Source
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1X_R1(190, 0), 101) '(190): DO F Source

            frmOutputs.cbDOAPol.SelectedIndex = Parameter_array_GC1X_R1(181, 0) '(181): DO A Polarity
            frmOutputs.cbDOBPol.SelectedIndex = Parameter_array_GC1X_R1(183, 0) '(183): DO B Polarity
            frmOutputs.cbDOCPol.SelectedIndex = Parameter_array_GC1X_R1(185, 0) '(185): DO C Polarity
            frmOutputs.cbDODPol.SelectedIndex = Parameter_array_GC1X_R1(187, 0) '(187): DO D Polarity
            frmOutputs.cbDOEPol.SelectedIndex = Parameter_array_GC1X_R1(189, 0) '(189): DO E Polarity
            frmOutputs.cbDOFPol.SelectedIndex = Parameter_array_GC1X_R1(191, 0) '(191): DO F Polarity


            '---------------------------------------------------------'
            '----------               TIMERS                  --------'
            '---------------------------------------------------------'
            frmTimers.udCrankTime.Value = Parameter_array_GC1X_R1(192, 0) / Parameter_array_GC1X_R1(192, 5) '(192):Crank Time
            frmTimers.udCrankRest.Value = Parameter_array_GC1X_R1(193, 0) / Parameter_array_GC1X_R1(193, 5) '(193):Crank Rest
            frmTimers.udManStartDelay.Value = Parameter_array_GC1X_R1(194, 0) / Parameter_array_GC1X_R1(194, 5) '(194):Manual Start Delay
            frmTimers.udAutoStartDelay.Value = Parameter_array_GC1X_R1(195, 0) / Parameter_array_GC1X_R1(195, 5) '(195):Auto Start Delay
            frmTimers.udMonOn.Value = Parameter_array_GC1X_R1(196, 0) / Parameter_array_GC1X_R1(196, 5) '(196):Mon On
            frmTimers.udMainsTrans.Value = Parameter_array_GC1X_R1(197, 0) / Parameter_array_GC1X_R1(197, 5) '(197):Mains Trans
            frmTimers.udGenTrans.Value = Parameter_array_GC1X_R1(198, 0) / Parameter_array_GC1X_R1(198, 5) '(198):Gen Trans
            frmTimers.udWarmUpDelay.Value = Parameter_array_GC1X_R1(199, 0) / Parameter_array_GC1X_R1(199, 5) '(199):Warm Up Delay
            frmTimers.udReturnDelay.Value = Parameter_array_GC1X_R1(200, 0) / Parameter_array_GC1X_R1(200, 5) '(200):Return Delay
            frmTimers.udCoolTime.Value = Parameter_array_GC1X_R1(201, 0) / Parameter_array_GC1X_R1(201, 5) '(201):Cool Time

            frmTimers.udStopSol.Value = Parameter_array_GC1X_R1(203, 0) / Parameter_array_GC1X_R1(203, 5) '(203): Stop Solenoid
            frmTimers.udFailStop.Value = Parameter_array_GC1X_R1(202, 0) / Parameter_array_GC1X_R1(202, 5) '(202): Fail To Stop
            frmTimers.udTransTime.Value = Parameter_array_GC1X_R1(204, 0) / Parameter_array_GC1X_R1(204, 5) '(204): Transition Time Delay
            frmTimers.udPowerSave.Value = Parameter_array_GC1X_R1(205, 0) / Parameter_array_GC1X_R1(205, 5) '(205): Power Save Timer
            frmTimers.udPageDisplay.Value = Parameter_array_GC1X_R1(206, 0) / Parameter_array_GC1X_R1(206, 5) '(206): Page Display Timer
            frmTimers.udDeepSleep.Value = Parameter_array_GC1X_R1(207, 0) / Parameter_array_GC1X_R1(207, 5) '(207): Deep Sleep Timer
            frmTimers.udAudAlarm.Value = Parameter_array_GC1X_R1(208, 0) / Parameter_array_GC1X_R1(208, 5) '(208): Audible Alarm Timer
            frmTimers.udTestMode.Value = Parameter_array_GC1X_R1(209, 0) / Parameter_array_GC1X_R1(209, 5) '(209): Test Mode Timer

            '---------------------------------------------------------'
            '----------              GENERATOR                --------'
            '---------------------------------------------------------'
            frmGenerator.rbAltFitYes.Checked = Convert.ToBoolean(Parameter_array_GC1X_R1(210, 0)) '(210): Alternative Fittings
            frmGenerator.rbAltFitNo.Checked = Not Convert.ToBoolean(Parameter_array_GC1X_R1(210, 0)) '(210): Alternative Fittings


            frmGenerator.cbPoles.SelectedIndex = Parameter_array_GC1X_R1(211, 0) '(211): Generator Poles
            frmGenerator.cbACSys.SelectedIndex = Parameter_array_GC1X_R1(212, 0) '(212): AC System
            frmGenerator.udLoadVolt.Value = Parameter_array_GC1X_R1(213, 0) / Parameter_array_GC1X_R1(213, 5) '(213): Nom Gen Volt
            frmGenerator.udLoadFreq.Value = Parameter_array_GC1X_R1(214, 0) / Parameter_array_GC1X_R1(214, 5) '(214):Nom Gen Freq
            frmGenerator.chAltPhRevDetection.CheckState = Parameter_array_GC1X_R1(215, 0) '(215):Alternator Phase Rotation Dectection and Prevention
            frmGenerator.cbDGPhaseRotAct.SelectedIndex = Parameter_array_GC1X_R1(216, 0) '(216): DG Phase Rotation Action

            frmGenerator.cbLMAutoLoadTfr.CheckState = Parameter_array_GC1X_R1(217, 0) '(217):LM AutoLoad Transfer

            frmGenerator.chUVShut.CheckState = Parameter_array_GC1X_R1(218, 0) '(218):Under Volt Shutdown
            frmGenerator.udUVShutTh.Value = Parameter_array_GC1X_R1(219, 0) / Parameter_array_GC1X_R1(219, 5) '(219):Under Volt Shutdown Threshold
            frmGenerator.chOVShut.CheckState = Parameter_array_GC1X_R1(222, 0) '(222):Over Volt Shutdown
            frmGenerator.udOVShutTh.Value = Parameter_array_GC1X_R1(223, 0) / Parameter_array_GC1X_R1(223, 5) '(223):Over Volt Shutdown Threshold

            frmGenerator.chUVWar.CheckState = Parameter_array_GC1X_R1(220, 0) '(220):Under Volt Warning
            frmGenerator.udUVWarTh.Value = Parameter_array_GC1X_R1(221, 0) / Parameter_array_GC1X_R1(221, 5) '(221):Under Volt Warning Threshold
            frmGenerator.chOVWar.CheckState = Parameter_array_GC1X_R1(224, 0) '(224):Over Volt Warning
            frmGenerator.udOVWarTh.Value = Parameter_array_GC1X_R1(225, 0) / Parameter_array_GC1X_R1(225, 5) '(225):Over Volt Warning Threshold

            frmGenerator.chUFShut.CheckState = Parameter_array_GC1X_R1(226, 0) '(226):Under Freq Shutdown
            frmGenerator.udUFShutTh.Value = Parameter_array_GC1X_R1(227, 0) / Parameter_array_GC1X_R1(227, 5) '(227):Under Freq Shutdown Threshold
            frmGenerator.chOFShut.CheckState = Parameter_array_GC1X_R1(230, 0) '(230):Over Freq Shutdown
            frmGenerator.udOFShutTh.Value = Parameter_array_GC1X_R1(231, 0) / Parameter_array_GC1X_R1(231, 5) '(231):Over Freq Shutdown Threshold

            frmGenerator.chUFWar.CheckState = Parameter_array_GC1X_R1(228, 0) '(228):Under Freq Warning
            frmGenerator.udUFWarTh.Value = Parameter_array_GC1X_R1(229, 0) / Parameter_array_GC1X_R1(229, 5) '(229):Under Freq Warning Threshold
            frmGenerator.chOFWar.CheckState = Parameter_array_GC1X_R1(232, 0) '(232):Over Freq Warning
            frmGenerator.udOFWarTh.Value = Parameter_array_GC1X_R1(233, 0) / Parameter_array_GC1X_R1(233, 5) '(233):Over Freq Warning Threshold


            frmGenerator.udCTPri.Value = Parameter_array_GC1X_R1(234, 0) / Parameter_array_GC1X_R1(234, 5) '(234):Prime CT value
            frmGenerator.cbOCAction.SelectedIndex = Parameter_array_GC1X_R1(235, 0) '(235):OC Action
            frmGenerator.udOCTh.Value = Parameter_array_GC1X_R1(236, 0) / Parameter_array_GC1X_R1(236, 5) '(236):OC Threshold
            frmGenerator.udOCDelay.Value = Parameter_array_GC1X_R1(237, 0) / Parameter_array_GC1X_R1(237, 5) '(237):OC Delay
            frmGenerator.udCTCalibFac.Value = Parameter_array_GC1X_R1(238, 0) / Parameter_array_GC1X_R1(238, 5) '(238):CT Calibration Factor
            frmGenerator.cbCTLocation.SelectedIndex = Parameter_array_GC1X_R1(239, 0) '(239):CT Location

            frmGenerator.udGenRate.Value = Parameter_array_GC1X_R1(240, 0) / Parameter_array_GC1X_R1(240, 5) '(240):Genset Rating(kW)
            frmGenerator.cbOLAction.SelectedIndex = Parameter_array_GC1X_R1(241, 0) '(241):OL Action
            frmGenerator.udLoadMonTh.Value = Parameter_array_GC1X_R1(242, 0) / Parameter_array_GC1X_R1(242, 5) '(242):Load Monitor
            frmGenerator.udOLDelay.Value = Parameter_array_GC1X_R1(243, 0) / Parameter_array_GC1X_R1(243, 5) '(243):OL Delay

            frmGenerator.cbLoadUnbalAction1.SelectedIndex = Parameter_array_GC1X_R1(244, 0) '(244):LoadUnbalance Action 1
            frmGenerator.udLoadUnbalTh1.Value = Parameter_array_GC1X_R1(245, 0) / Parameter_array_GC1X_R1(245, 5) '(245):LoadUnbalance Threshold 1
            frmGenerator.udLoadUnbalDelay1.Value = Parameter_array_GC1X_R1(246, 0) / Parameter_array_GC1X_R1(246, 5) '(246):LoadUnbalance Delay 1

            frmGenerator.chExtOLTripEn.CheckState = Parameter_array_GC1X_R1(247, 0) '(247):External Overload Trip Enable
            frmGenerator.udExtOLTripThresh.Value = Parameter_array_GC1X_R1(248, 0) / Parameter_array_GC1X_R1(248, 5) '(248):Ext OL Trip Threshold

            '---------------------------------------------------------'
            '----------                MAINS                  --------'
            '---------------------------------------------------------'
            frmMains.chMainsMonEn.CheckState = Parameter_array_GC1X_R1(249, 0) '(249):Mains Monitor Enable
            frmMains.cbMainsSys11.SelectedIndex = Parameter_array_GC1X_R1(250, 0) '(250):Mains AC System
            frmMains.cbMainsPhRevDetection.CheckState = Parameter_array_GC1X_R1(251, 0) '(251):Comm Phase Rotation and Prevention
            frmMains.cbMainsPhaseRotAct.SelectedIndex = Parameter_array_GC1X_R1(252, 0) '(252):Mains Phase Rotation Action
            frmMains.chMainsPartialHealthyDetect.CheckState = Parameter_array_GC1X_R1(253, 0) '(253):Partial Healthy Mains Detection
            frmMains.chUVEnable.CheckState = Parameter_array_GC1X_R1(254, 0) '(254):Under Volt Enable
            frmMains.udUVTrip.Value = Parameter_array_GC1X_R1(255, 0) / Parameter_array_GC1X_R1(255, 5) '(255):Under Volt Trip
            frmMains.udUVReturn.Value = Parameter_array_GC1X_R1(256, 0) / Parameter_array_GC1X_R1(256, 5) '(256):Under Volt Return
            frmMains.chOVEnable.CheckState = Parameter_array_GC1X_R1(257, 0) '(257):Over Volt Enable
            frmMains.udOVTrip.Value = Parameter_array_GC1X_R1(258, 0) / Parameter_array_GC1X_R1(258, 5) '(258):Over Volt Trip
            frmMains.udOVReturn.Value = Parameter_array_GC1X_R1(259, 0) / Parameter_array_GC1X_R1(259, 5) '(259):Over Volt Return
            frmMains.chUFEnable.CheckState = Parameter_array_GC1X_R1(260, 0) '(260):Under Freq Enable
            frmMains.udUFTrip.Value = Parameter_array_GC1X_R1(261, 0) / Parameter_array_GC1X_R1(261, 5) '(261):Under Freq Trip
            frmMains.udUFReturn.Value = Parameter_array_GC1X_R1(262, 0) / Parameter_array_GC1X_R1(262, 5) '(262):Under Freq Return
            frmMains.chOFEnable.CheckState = Parameter_array_GC1X_R1(263, 0) '(263):Over Freq Enable
            frmMains.udOFTrip.Value = Parameter_array_GC1X_R1(264, 0) / Parameter_array_GC1X_R1(264, 5) '(264):Over Freq Trip
            frmMains.udOFReturn.Value = Parameter_array_GC1X_R1(265, 0) / Parameter_array_GC1X_R1(265, 5) '(265):Over Freq Return

            '---------------------------------------------------------'
            '----------               ENGINE                  --------'
            '---------------------------------------------------------'
            frmEngine.udStartAttempts.Value = Parameter_array_GC1X_R1(266, 0) / Parameter_array_GC1X_R1(266, 5) '(266):Start Attempts
            frmEngine.chDisOil.CheckState = Parameter_array_GC1X_R1(267, 0) '(267):Disable Oil Prs Ignore Time
            frmEngine.udDisOilTh.Value = Parameter_array_GC1X_R1(268, 0) / Parameter_array_GC1X_R1(268, 5) '(268):Disable Oil Prs Ignore Time Threshold
            frmEngine.chPresMonStartSwitch.CheckState = Parameter_array_GC1X_R1(269, 0) '(269):Pressure Monitor after start switch
            frmEngine.chPresMonStartSensor.CheckState = Parameter_array_GC1X_R1(270, 0) '(270):Pressure Monitor after start sensor
            frmEngine.chDisOilSwitch.CheckState = Parameter_array_GC1X_R1(271, 0) '(271):Disable Low oil switch after LOP resistive sensor above Threshold

            frmEngine.udPresTranTime.Value = Parameter_array_GC1X_R1(272, 0) / Parameter_array_GC1X_R1(272, 5) '(272):Pressure Transition Time
            frmEngine.udDisFreq.Value = Parameter_array_GC1X_R1(273, 0) / Parameter_array_GC1X_R1(273, 5) '(273):Disable Frequency
            frmEngine.udDisSpeed.Value = Parameter_array_GC1X_R1(274, 0) / Parameter_array_GC1X_R1(274, 5) '(274):Disable Speed
            frmEngine.cbChrgAltVolten.CheckState = Parameter_array_GC1X_R1(275, 0) '(275):Charge Alternator Voltage Enable
            frmEngine.udChrgAltVoltThresh.Value = Parameter_array_GC1X_R1(276, 0) / Parameter_array_GC1X_R1(276, 5) '(276):Charge Alternator voltage Threshold
            frmEngine.cbEngineSpeed.SelectedIndex = Parameter_array_GC1X_R1(277, 0) '(277):Engine Speed Source
            frmEngine.udTeeth.Value = Parameter_array_GC1X_R1(278, 0) / Parameter_array_GC1X_R1(278, 5) '(278):Flywheel teeth
            frmEngine.chUSShut.CheckState = Parameter_array_GC1X_R1(279, 0) '(279):Under Speed Shutdown
            frmEngine.udUSShutTh.Value = Parameter_array_GC1X_R1(280, 0) / Parameter_array_GC1X_R1(280, 5) '(280):Under Speed Shutdown Threshold
            frmEngine.udUSShutDelay.Value = Parameter_array_GC1X_R1(281, 0) / Parameter_array_GC1X_R1(281, 5) '(281):Under Speed Shutdown Delay
            frmEngine.udOSShutTh.Value = Parameter_array_GC1X_R1(282, 0) / Parameter_array_GC1X_R1(282, 5) '(282):Over Speed Shutdown Threshold
            frmEngine.udOSShutDelay.Value = Parameter_array_GC1X_R1(283, 0) / Parameter_array_GC1X_R1(283, 5) '(283):Over Speed Shutdown Delay
            frmEngine.udOvrSpdLmit2.Value = Parameter_array_GC1X_R1(284, 0) / Parameter_array_GC1X_R1(284, 5) '(284):Over Speed Shutdown - level2 Threshold

            frmEngine.cbLowBatAction.SelectedIndex = Parameter_array_GC1X_R1(285, 0) '(285):Low BatAction
            frmEngine.udLowBatTh.Value = Parameter_array_GC1X_R1(286, 0) / Parameter_array_GC1X_R1(286, 5) '(286):Low Bat Threshold
            frmEngine.udLowBatDelay.Value = Parameter_array_GC1X_R1(287, 0) / Parameter_array_GC1X_R1(287, 5) '(287):Low Bat Delay
            frmEngine.cbHighBatAction.SelectedIndex = Parameter_array_GC1X_R1(288, 0) '(288):High BatAction
            frmEngine.udHighBatTh.Value = Parameter_array_GC1X_R1(289, 0) / Parameter_array_GC1X_R1(289, 5) '(289):High BatThreshold
            frmEngine.udHighBatDelay.Value = Parameter_array_GC1X_R1(290, 0) / Parameter_array_GC1X_R1(290, 5) '(290):High BatDelay

            frmEngine.cbCAAction.SelectedIndex = Parameter_array_GC1X_R1(291, 0) '(291):Charge Alternator Action
            frmEngine.udCAFailTh.Value = Parameter_array_GC1X_R1(292, 0) / Parameter_array_GC1X_R1(292, 5) '(292):Charge Alternator Failure Threshold
            frmEngine.udCADelay.Value = Parameter_array_GC1X_R1(293, 0) / Parameter_array_GC1X_R1(293, 5) '(293):Charge Alterator Delay

            ' Preheat time and threshold are loaded unscaled, unlike the divided values around
            ' them.
            frmEngine.udPHTime.Value = Parameter_array_GC1X_R1(294, 0) '(294):Preheat Timer
            frmEngine.chPHTempEn.CheckState = Parameter_array_GC1X_R1(295, 0) '(295):Preheat temperature sensor
            frmEngine.udPHTemp.Value = Parameter_array_GC1X_R1(296, 0) '(296):Preheat threshold

            '---------------------------------------------------------'
            '----------              MAINTENANCE              --------'
            '---------------------------------------------------------'
            Dim Dateinfo As New System.Globalization.DateTimeFormatInfo
            Dateinfo.ShortDatePattern = "dd/MM/yyyy"
            Dateinfo.DateSeparator = "/"
            ' The due date is rebuilt as day/month/year text from indices 299, 300 and 301 and
            ' parsed with a fixed dd/MM/yyyy pattern. Day 5 and month 3 therefore give the fifth
            ' of March whatever the PC's regional date order is. A day that does not exist in its
            ' month, such as 31 in month 2, makes the conversion throw and the load returns False.
            Dim ss As String = Parameter_array_GC1X_R1(299, 0) & "/" & Parameter_array_GC1X_R1(300, 0) & "/" & Parameter_array_GC1X_R1(301, 0)

            frmMaintenance.cbMnanceAction.SelectedIndex = Parameter_array_GC1X_R1(297, 0) '(297):Maintenence action
            frmMaintenance.udMnanceHrsValue.Value = Parameter_array_GC1X_R1(298, 0) / Parameter_array_GC1X_R1(298, 5) '(298):Maintenence hrs logged value
            ' This also throws when the date lies outside the picker's MinDate to MaxDate range.
            frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(ss, Dateinfo) '(299-301):Maintence service due date


            '---------------------------------------------------------'
            '----------              GOVERNOR                 --------'
            '---------------------------------------------------------'
            frmGovernor.cbGovActApp.SelectedIndex = Parameter_array_GC1X_R1(302, 0) '(302):CS Actuator Application
            frmGovernor.udActSpeed1.Value = Parameter_array_GC1X_R1(303, 0) / Parameter_array_GC1X_R1(303, 5) '(303):Act Supply Voltage
            frmGovernor.cbActDir1.SelectedIndex = Parameter_array_GC1X_R1(304, 0) '(304):Actuator Direction
            frmGovernor.cbSetSpeedSel1.SelectedIndex = Parameter_array_GC1X_R1(311, 0) '(311):Engine Set speed selection
            ' Crank boost is loaded unscaled, as is droop at index 312 below.
            frmGovernor.udCrankBoost1.Value = Parameter_array_GC1X_R1(305, 0) '(305):Cran Boost Quantity
            frmGovernor.udInitLowSpdDelay.Value = Parameter_array_GC1X_R1(306, 0) / Parameter_array_GC1X_R1(306, 5) '(306):Initial Low Speed Delay
            frmGovernor.udInitLowSpd.Value = Parameter_array_GC1X_R1(307, 0) / Parameter_array_GC1X_R1(307, 5) '(307):Initial Low Speed
            frmGovernor.udPidTrigSpd.Value = Parameter_array_GC1X_R1(308, 0) / Parameter_array_GC1X_R1(308, 5) '(308):PID Trigering Speed
            frmGovernor.udRampUpTime.Value = Parameter_array_GC1X_R1(309, 0) / Parameter_array_GC1X_R1(309, 5) '(309):Ramp Up Time
            frmGovernor.udPIDOnTime.Value = Parameter_array_GC1X_R1(310, 0) / Parameter_array_GC1X_R1(310, 5) '(310):Pid on time

            'Generator Frequency
            frmGovernor.udGenSetSpeed.Value = Parameter_array_GC1X_R1(313, 0) / Parameter_array_GC1X_R1(313, 5) '(313):Set Speed
            ' Droop is taken as the raw integer.
            frmGovernor.udDroop1.Value = Parameter_array_GC1X_R1(312, 0) '(312):Droop
            frmGovernor.udGenPIDKp.Value = Parameter_array_GC1X_R1(314, 0) / Parameter_array_GC1X_R1(314, 5) '(314):Kp value
            frmGovernor.udGenPIDKi.Value = Parameter_array_GC1X_R1(315, 0) / Parameter_array_GC1X_R1(315, 5) '(315):Ki value
            frmGovernor.udGenPIDKd.Value = Parameter_array_GC1X_R1(316, 0) / Parameter_array_GC1X_R1(316, 5) '(316):Kd value
            frmGovernor.udGenDither.Value = Parameter_array_GC1X_R1(317, 0) / Parameter_array_GC1X_R1(317, 5) '(317):Dither value
            frmGovernor.udGenGSTrigger.Value = Parameter_array_GC1X_R1(318, 0) / Parameter_array_GC1X_R1(318, 5) '(318):Gain Scheduling Trigger value
            frmGovernor.udGenLoadFact.Value = Parameter_array_GC1X_R1(319, 0) / Parameter_array_GC1X_R1(319, 5) '(319):Load factor value
            frmGovernor.udGenUnloadFact.Value = Parameter_array_GC1X_R1(320, 0) / Parameter_array_GC1X_R1(320, 5) '(320):Unload factor value

            'Engine Frequency
            frmGovernor.udEngSetSpeed.Value = Parameter_array_GC1X_R1(321, 0) / Parameter_array_GC1X_R1(321, 5) '(321):Set Speed
            frmGovernor.udEngPIDKp.Value = Parameter_array_GC1X_R1(322, 0) / Parameter_array_GC1X_R1(322, 5) '(322):Kp value
            frmGovernor.udEngPIDKi.Value = Parameter_array_GC1X_R1(323, 0) / Parameter_array_GC1X_R1(323, 5) '(323):Ki value
            frmGovernor.udEngPIDKd.Value = Parameter_array_GC1X_R1(324, 0) / Parameter_array_GC1X_R1(324, 5) '(324):Kd value
            frmGovernor.udEngDither.Value = Parameter_array_GC1X_R1(325, 0) / Parameter_array_GC1X_R1(325, 5) '(325):Dither value
            frmGovernor.udEngGSTrigger.Value = Parameter_array_GC1X_R1(326, 0) / Parameter_array_GC1X_R1(326, 5) '(326):Gain Scheduling Trigger value
            frmGovernor.udEngLoadFact.Value = Parameter_array_GC1X_R1(327, 0) / Parameter_array_GC1X_R1(327, 5) '(327):Load factor value
            frmGovernor.udEngUnloadFact.Value = Parameter_array_GC1X_R1(328, 0) / Parameter_array_GC1X_R1(328, 5) '(328):Unload factor value

            frmGovernor.udRunSteps.Value = Parameter_array_GC1X_R1(329, 0) / Parameter_array_GC1X_R1(329, 5) '(329):Run steps

            '------------------------------------------------------------------------------------'
            '--------                    INITIALISE INPUT NAME                                ---'
            '------------------------------------------------------------------------------------'

            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings(0).ToString.TrimEnd() 'Aux. Input A Name
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings(1).ToString.TrimEnd() 'Aux. Input B Name
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings(2).ToString.TrimEnd() 'Aux. Input C Name
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings(3).ToString.TrimEnd() 'Aux. Input D Name
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings(4).ToString.TrimEnd() 'Aux. Input E Name
            ' Entries 5 to 8 go to inputs on the sensor form and entry 9 is the profile ID. The
            ' array order is therefore fixed: F, engine temperature, H, S4, then the profile.
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings(5).ToString.TrimEnd() 'Aux. Input F Name
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings(6).ToString.TrimEnd() 'Aux. Input G Name
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings(7).ToString.TrimEnd() 'Aux. Input H Name
            InputSensorCalib.tbS4DigitalInputName.Text = Aux_Inputs_Strings(8).ToString.TrimEnd() 'Aux. Input S4 Digital 
            frmModule.tbProfileId.Text = Aux_Inputs_Strings(9).ToString.TrimEnd() 'Profile ID

            ' This is reached only when every assignment above succeeded.
            Return True
        Catch ex As Exception
            ' Any exception ends the load here with False, and no detail reaches the caller.
            ' Assignments made before the failing line keep their new values, while the rest keep
            ' what the forms showed before, so the forms can hold a mix of old and file values.
            Return False
        End Try
    End Function

End Module
