Imports System.Globalization
Imports System.Double
Imports System.Convert
Imports Sedemac
Imports SEDEMAC.Serial
Imports SEDEMAC.Profile
Imports SEDEMAC.SGC420_Enums
Imports SEDEMAC.CAN_Library
Imports SEDEMAC.SGC420_CAN_ID_Constants
Imports SmartConfig.myDefinitions
Imports SmartConfig.M_ATS3000_MainProgram
Imports SmartConfig.MyFunctions
Imports SEDEMAC.CAN_Parser
Imports System.IO

Partial Module M_SGC421__R3

#Region "Initializing UI"

    ''' <summary>
    ''' Initialise the Controls from the file
    ''' </summary>
    ''' <remarks></remarks>
    Public Function InitialiseControlsFromFile_SGC421_R3() As Boolean

        ' Any exception from an assignment below ends the whole fill and returns False. Screens
        ' filled before the failing line keep the new values and later ones keep their old values,
        ' because nothing is rolled back.
        Try
            ' _____________________ PAGE1 _______________________________
            frmModule.cbPowerOnMode.SelectedIndex = Parameter_array_SGC421_R3(1 - 1, 0)
            ' The stored 0, 1 or 2 maps to Unchecked, Checked or Indeterminate. A value outside
            ' that range makes the CheckState setter throw.
            frmModule.chPowerOnLampTest.CheckState = CType(Parameter_array_SGC421_R3(2 - 1, 0), CheckState)
            frmModule.chDeepSleepEn.CheckState = CType(Parameter_array_SGC421_R3(3 - 1, 0), CheckState)
            frmModule.chHistogramEn.CheckState = CType(Parameter_array_SGC421_R3(4 - 1, 0), CheckState)
            frmModule.chAutoClearWarningEnable.CheckState = CType(Parameter_array_SGC421_R3(5 - 1, 0), CheckState)
            ' The stored number is used directly as the list position, so the combo's items must
            ' stay in the order of the stored codes. A value of -1 clears the selection, and a
            ' value below -1 or not less than the item count makes the setter throw.
            frmModule.cbLanguage.SelectedIndex = Parameter_array_SGC421_R3(6 - 1, 0)
            ' Contrast goes into a NumericUpDown with no divisor, so the stored number is the
            ' displayed number. It must lie between the control's Minimum and Maximum, or the
            ' setter throws and the fill stops here.
            frmModule.udContrast.Value = Parameter_array_SGC421_R3(7 - 1, 0)
            frmModule.chPowerSaveMode.CheckState = CType(Parameter_array_SGC421_R3(8 - 1, 0), CheckState)

            ' Communication mode, baud rate and parity are all restored by position. Inserting a
            ' new item near the top of any of these lists would shift every loaded setting after
            ' it by one.
            frmModule.cbCommMode.SelectedIndex = Parameter_array_SGC421_R3(9 - 1, 0)
            ' Assigning Text rather than Value means an out-of-range number does not hit the Value
            ' range check here.
            frmModule.udMBSlave.Text = Parameter_array_SGC421_R3(10 - 1, 0).ToString
            frmModule.cbMBBaudrate.SelectedIndex = Parameter_array_SGC421_R3(11 - 1, 0)
            frmModule.cbParityBit.SelectedIndex = Parameter_array_SGC421_R3(12 - 1, 0)

            ' The first scheduler uses enable (20), occurrence (21), start time (23), duration
            ' (24) and load flag (25). Its shared day value is read with NumberOfAuxiliaryStings
            ' as the row. Parameters 13 to 19 are not skipped: they are read in the BTS block
            ' after the second scheduler.
            frmModule.cbSchedEnable1.CheckState = CType(Parameter_array_SGC421_R3(20 - 1, 0), CheckState)
            ' The occurrence must be set before the branch below, because the branch reads the
            ' combo back instead of using the stored number.
            frmModule.cbShedOccur1.SelectedIndex = Parameter_array_SGC421_R3(21 - 1, 0)

            ' Reading SelectedIndex back means a stored -1 leaves no selection and falls to the
            ' Else path, the same as any index of 2 or more. For example, a stored 1 loads the
            ' week day and a stored 2 loads the month day.
            If frmModule.cbShedOccur1.SelectedIndex = 0 Then
                ' The daily case only sets the note text, and the shared day value is not read.
                ' The label is written only in this case, so in the other two cases it keeps
                ' whatever text it showed before.
                frmModule.lblSchdDailyNote1.Text = "Runs Everyday"
            ElseIf frmModule.cbShedOccur1.SelectedIndex = 1 Then
                ' The week day and the month day share one stored value. The occurrence index
                ' decides which control receives it, and the other keeps its previous value.
                frmModule.cbSchedulerWeekDay1.SelectedIndex = Parameter_array_SGC421_R3(NumberOfAuxiliaryStings, 0)
            Else
                ' The month day is a plain number with no divisor, so a stored 15 shows as 15. A
                ' value outside the month day control's range makes the setter throw and ends the
                ' fill.
                frmModule.udSchedulerMonthDay1.Value = Parameter_array_SGC421_R3(NumberOfAuxiliaryStings, 0)
            End If

            ' These locals hold the split start time. They are zeroed and reused for the second
            ' scheduler further down.
            Dim _SchedStartHour As Integer = 0
            Dim _SchedStartMin As Integer = 0

            Dim DateFormat As New DateTimeFormatInfo()
            DateFormat.TimeSeparator = ":"

            ' The start time is stored as HHMM. For example, 1430 gives hour 14 and minute 30.
            _SchedStartHour = Parameter_array_SGC421_R3(23 - 1, 0)
            ' The backslash is integer division, which drops the last two digits: 1430 \ 100 gives
            ' 14. A stored value below 100, such as 45, gives hour 0, so the start time becomes
            ' 00:45.
            _SchedStartHour = CInt(_SchedStartHour \ 100)
            ' The row is read again here because _SchedStartHour has just been overwritten with
            ' the hour and no longer holds the full HHMM number.
            _SchedStartMin = Parameter_array_SGC421_R3(23 - 1, 0) Mod 100
            ' No range check is made. Out-of-range parts roll over instead of failing, so 2575
            ' becomes 02:15 on the following day.
            frmModule.dtpSchedulerStartTime1.Value = DateTime.Today.AddHours(_SchedStartHour).AddMinutes(_SchedStartMin)
            ' The duration gets its own local because it fills two NumericUpDown controls rather
            ' than a time picker.
            Dim _SchedDurtn As Integer = 0
            ' The duration is also stored as HHMM, so 230 means 2 hours and 30 minutes.
            _SchedDurtn = Parameter_array_SGC421_R3(24 - 1, 0)
            ' Unlike the start time, these parts go into NumericUpDown controls, so nothing rolls
            ' over. A stored 90 gives 0 hours and 90 minutes, and the minutes setter throws if 90
            ' is above that control's Maximum.
            frmModule.udSchedDurationHrs1.Value = CInt(_SchedDurtn \ 100)
            ' Mod 100 keeps the last two digits, so 230 gives 30 here, while the line above gave
            ' 2.
            frmModule.udSchedDurationMins1.Value = _SchedDurtn Mod 100

            ' The load flag closes the first scheduler's group. The second scheduler starts at
            ' parameter 26.
            frmModule.chSchdLoadEn1.CheckState = CType(Parameter_array_SGC421_R3(25 - 1, 0), CheckState)

            ' The second scheduler repeats the first one's layout six numbers later: enable 26,
            ' occurrence 27, shared day 28, start 29, duration 30 and load flag 31.
            frmModule.cbSchedEnable2.CheckState = CType(Parameter_array_SGC421_R3(26 - 1, 0), CheckState)
            frmModule.cbShedOccur2.SelectedIndex = Parameter_array_SGC421_R3(27 - 1, 0)
            ' As for the first scheduler, this reads back the index just assigned, so a stored -1
            ' also takes the month-day path.
            If frmModule.cbShedOccur2.SelectedIndex = 0 Then
                frmModule.lblSchdDailyNote2.Text = "Runs Everyday"
            ElseIf frmModule.cbShedOccur2.SelectedIndex = 1 Then
                ' Here the shared day comes from a fixed row, parameter 28, which the month-day
                ' branch below also reads.
                frmModule.cbSchedulerWeekDay2.SelectedIndex = Parameter_array_SGC421_R3(28 - 1, 0)
            Else
                frmModule.udSchedulerMonthDay2.Value = Parameter_array_SGC421_R3(28 - 1, 0)
            End If

            ' The second scheduler uses the same HHMM encoding: start from parameter 29 and
            ' duration from parameter 30.
            _SchedDurtn = Parameter_array_SGC421_R3(30 - 1, 0)
            ' Zeroing these does not affect the result, since both are assigned from the file
            ' before they are used again.
            _SchedStartHour = 0
            _SchedStartMin = 0
            _SchedStartHour = Parameter_array_SGC421_R3(29 - 1, 0)
            ' A stored 0615 is simply 615, so 615 \ 100 gives hour 6 here and 615 Mod 100 gives
            ' minute 15 on the next line.
            _SchedStartHour = CInt(_SchedStartHour \ 100)
            _SchedStartMin = Parameter_array_SGC421_R3(29 - 1, 0) Mod 100
            ' The date part comes from DateTime.Today at the moment of loading. Only the time of
            ' day in this picker reflects the file.
            frmModule.dtpSchedulerStartTime2.Value = DateTime.Today.AddHours(_SchedStartHour).AddMinutes(_SchedStartMin)
            ' This is the same split as the first duration. For example, 145 gives 1 hour here and
            ' 45 minutes on the next line.
            frmModule.udSchedDurationHrs2.Value = CInt(_SchedDurtn \ 100)
            frmModule.udSchedDurationMins2.Value = _SchedDurtn Mod 100
            frmModule.chSchdLoadEn2.CheckState = CType(Parameter_array_SGC421_R3(31 - 1, 0), CheckState)


            'BTS
            frmModule.chBtsEn.CheckState = CType(Parameter_array_SGC421_R3(13 - 1, 0), CheckState)
            ' Column 5 of the same row holds the divisor that turns the raw integer into the
            ' displayed value. For example, raw 480 with divisor 10 shows 48. A zero divisor, or a
            ' result outside the control's Minimum/Maximum, makes the assignment throw.
            frmModule.udBtsTh.Value = Parameter_array_SGC421_R3(14 - 1, 0) / Parameter_array_SGC421_R3(14 - 1, 5)
            ' The BTS delay and the values after it are written without a divisor, unlike the
            ' threshold above, so their stored numbers are shown exactly as stored.
            frmModule.udBtsDelay.Value = Parameter_array_SGC421_R3(15 - 1, 0)
            frmModule.udBtsDGDuratn.Value = Parameter_array_SGC421_R3(16 - 1, 0)
            ' The cyclic mode flag is parameter 17. Its off and on times follow as 18 and 19, both
            ' shown raw.
            frmModule.cbCyclicDGMode.CheckState = CType(Parameter_array_SGC421_R3(17 - 1, 0), CheckState)
            frmModule.udCyclicDGModeOff.Value = Parameter_array_SGC421_R3(18 - 1, 0)
            frmModule.udCyclicDGModeOn.Value = Parameter_array_SGC421_R3(19 - 1, 0)

            ' _____________________ PAGE2 _______________________________

            frmModule.chNightModeEnable.CheckState = CType(Parameter_array_SGC421_R3(32 - 1, 0), CheckState)
            ' These are assigned here but not declared in this method. Any other code that reads
            ' them sees the time just loaded.
            NightModeStartTime = Parameter_array_SGC421_R3(33 - 1, 0)
            ' The split result goes into the shared hour and minute variables rather than locals.
            ' After this runs, those variables and the picker below hold the same time.
            NightModeStartHour = CInt(NightModeStartTime \ 100)
            NightModeStartMin = NightModeStartTime Mod 100
            ' Uses the same HHMM split as the scheduler times. For example, 2200 gives 22:00.
            frmModule.dpNIghtModeStartTime.Value = DateTime.Today.AddHours(NightModeStartHour).AddMinutes(NightModeStartMin)
            ' The off duration is shown raw. Together with the enable flag and the start time, it
            ' completes parameters 32 to 34.
            frmModule.udNIghtModeOffDuration.Value = Parameter_array_SGC421_R3(34 - 1, 0)

            '' ________________________________PAGE4 HAS MERGED WITH INPUT SENSORS_________________________________________
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R3(35 - 1, 0), 48)
            ' Every combo of one kind passes the same second argument to GetStringFromInteger (48
            ' for sources, 166 for polarity, 157 for action, 55 for activation). All nine inputs
            ' therefore translate their stored codes the same way and are matched by item text
            ' rather than by position.
            DigitalInputs.cbDIAPolarity.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R3(36 - 1, 0), 166)
            DigitalInputs.cbDIAAction.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R3(37 - 1, 0), 157)
            DigitalInputs.cbDIAActiv.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R3(38 - 1, 0), 55)
            ' Delays on this screen go in raw, with no divisor.
            DigitalInputs.udDIADelay.Value = Parameter_array_SGC421_R3(39 - 1, 0)

            ' Each input uses five consecutive parameters: source, polarity, action, activation
            ' and delay. Input A covers 35 to 39 and input B starts at 40, so input C's action is
            ' 45 + 2 = 47.
            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R3(40 - 1, 0), 48)
            DigitalInputs.cbDIBPolarity.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R3(41 - 1, 0), 166)
            DigitalInputs.cbDIBAction.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R3(42 - 1, 0), 157)
            DigitalInputs.cbDIBActiv.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R3(43 - 1, 0), 55)
            DigitalInputs.udDIBDelay.Value = Parameter_array_SGC421_R3(44 - 1, 0)

            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R3(45 - 1, 0), 48)
            DigitalInputs.cbDICPolarity.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R3(46 - 1, 0), 166)
            DigitalInputs.cbDICAction.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R3(47 - 1, 0), 157)
            DigitalInputs.cbDICActiv.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R3(48 - 1, 0), 55)
            DigitalInputs.udDICDelay.Value = Parameter_array_SGC421_R3(49 - 1, 0)

            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R3(50 - 1, 0), 48)
            DigitalInputs.cbDIDPolarity.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R3(51 - 1, 0), 166)
            DigitalInputs.cbDIDAction.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R3(52 - 1, 0), 157)
            DigitalInputs.cbDIDActiv.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R3(53 - 1, 0), 55)
            DigitalInputs.udDIDDelay.Value = Parameter_array_SGC421_R3(54 - 1, 0)

            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R3(55 - 1, 0), 48)
            DigitalInputs.cbDIEPolarity.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R3(56 - 1, 0), 166)
            DigitalInputs.cbDIEAction.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R3(57 - 1, 0), 157)
            DigitalInputs.cbDIEActiv.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R3(58 - 1, 0), 55)
            DigitalInputs.udDIEDelay.Value = Parameter_array_SGC421_R3(59 - 1, 0)

            DigitalInputs.cbDI2FSource.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R3(60 - 1, 0), 48)
            DigitalInputs.cbDI2FPolarity.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R3(61 - 1, 0), 166)
            DigitalInputs.cbDI2FAction.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R3(62 - 1, 0), 157)
            DigitalInputs.cbDI2FActiv.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R3(63 - 1, 0), 55)
            DigitalInputs.udDI2FDelay.Value = Parameter_array_SGC421_R3(64 - 1, 0)

            DigitalInputs.cbDI2GSource.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R3(65 - 1, 0), 48)
            DigitalInputs.cbDI2GPolarity.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R3(66 - 1, 0), 166)
            DigitalInputs.cbDI2GAction.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R3(67 - 1, 0), 157)
            DigitalInputs.cbDI2GActiv.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R3(68 - 1, 0), 55)
            DigitalInputs.udDI2GDelay.Value = Parameter_array_SGC421_R3(69 - 1, 0)

            DigitalInputs.cbDI2HSource.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R3(70 - 1, 0), 48)
            DigitalInputs.cbDI2HPolarity.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R3(71 - 1, 0), 166)
            DigitalInputs.cbDI2HAction.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R3(72 - 1, 0), 157)
            DigitalInputs.cbDI2HActiv.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R3(73 - 1, 0), 55)
            DigitalInputs.udDI2HDelay.Value = Parameter_array_SGC421_R3(74 - 1, 0)

            DigitalInputs.cbDI2ISource.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R3(75 - 1, 0), 48)
            DigitalInputs.cbDI2IPolarity.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R3(76 - 1, 0), 166)
            DigitalInputs.cbDI2IAction.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R3(77 - 1, 0), 157)
            DigitalInputs.cbDI2IActiv.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R3(78 - 1, 0), 55)
            ' Input I's delay is parameter 79, the last of the nine blocks, directly before the
            ' LOP source at 80.
            DigitalInputs.udDI2IDelay.Value = Parameter_array_SGC421_R3(79 - 1, 0)

            ' The analog source selection is restored by position, unlike the text-matched source
            ' combo that follows it.
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = Parameter_array_SGC421_R3(80 - 1, 0)
            ' On this screen only the source combo is matched by text. Polarity, action and
            ' activation are set by index, so their item order must match the stored numbers.
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R3(81 - 1, 0), 48)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex = Parameter_array_SGC421_R3(82 - 1, 0)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex = Parameter_array_SGC421_R3(83 - 1, 0)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex = Parameter_array_SGC421_R3(84 - 1, 0)
            ' The LOP digital input delay is shown raw, like the delays on the DigitalInputs
            ' screen.
            InputSensorCalib.udLOPResistiveDIDelay.Value = Parameter_array_SGC421_R3(85 - 1, 0)
            ' Parameter 86 is the circuit fault action. The LOP curve takes the twenty rows that
            ' follow it.
            InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex = Parameter_array_SGC421_R3(86 - 1, 0)

            ' Parameters 87-106 between the LOP block and this line hold the LOP curve, which the
            ' loop below loads.
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = Parameter_array_SGC421_R3(107 - 1, 0)
            ' The FLS digital input follows the same pattern as the LOP one at parameters 108 to
            ' 112. The source is matched by text, then polarity, action and activation are set by
            ' position, and the delay is shown raw.
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R3(108 - 1, 0), 48)
            InputSensorCalib.cbDIHPolarity.SelectedIndex = Parameter_array_SGC421_R3(109 - 1, 0)
            InputSensorCalib.cbDIHAction.SelectedIndex = Parameter_array_SGC421_R3(110 - 1, 0)
            InputSensorCalib.cbDIHActiv.SelectedIndex = Parameter_array_SGC421_R3(111 - 1, 0)
            InputSensorCalib.udDIHDelay.Value = Parameter_array_SGC421_R3(112 - 1, 0)

            InputSensorCalib.chFlsShutdownEnable.CheckState = CType(Parameter_array_SGC421_R3(113 - 1, 0), CheckState)
            ' Each threshold reads the divisor from its own row, so rows on one screen can use
            ' different scales.
            InputSensorCalib.udFuelShutThresh.Value = Parameter_array_SGC421_R3(114 - 1, 0) / Parameter_array_SGC421_R3(114 - 1, 5)
            InputSensorCalib.chFlsWarningEnable.CheckState = CType(Parameter_array_SGC421_R3(115 - 1, 0), CheckState)
            InputSensorCalib.udFuelNotThresh.Value = Parameter_array_SGC421_R3(116 - 1, 0) / Parameter_array_SGC421_R3(116 - 1, 5)
            ' Fuel capacity, parameter 117, also uses its row's column 5 divisor, even though it
            ' is not a threshold.
            InputSensorCalib.udFuelCap.Value = Parameter_array_SGC421_R3(117 - 1, 0) / Parameter_array_SGC421_R3(117 - 1, 5)

            InputSensorCalib.chFuelTheftAlarm.CheckState = CType(Parameter_array_SGC421_R3(118 - 1, 0), CheckState)
            InputSensorCalib.udFuelTheftTh.Value = Parameter_array_SGC421_R3(119 - 1, 0) / Parameter_array_SGC421_R3(119 - 1, 5)
            InputSensorCalib.cbFuelAction.SelectedIndex = Parameter_array_SGC421_R3(120 - 1, 0)

            ' The FLS reference is parameter 121. The FLS curve begins right after it, at 122.
            InputSensorCalib.cbFlsReference.SelectedIndex = Parameter_array_SGC421_R3(121 - 1, 0)

            '' E1 SENSOR CALIBRATION VALUES
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = Parameter_array_SGC421_R3(142 - 1, 0)

            ' The engine temperature digital input uses parameters 143 to 147, in the same layout
            ' as the LOP and FLS inputs. The circuit fault action is at 148 and the curve starts
            ' at 149.
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R3(143 - 1, 0), 48)
            InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex = Parameter_array_SGC421_R3(144 - 1, 0)
            InputSensorCalib.cbEngineTempDIAction.SelectedIndex = Parameter_array_SGC421_R3(145 - 1, 0)
            InputSensorCalib.cbEngineTempDIActivation.SelectedIndex = Parameter_array_SGC421_R3(146 - 1, 0)
            InputSensorCalib.udEngineTempDIDelay.Value = Parameter_array_SGC421_R3(147 - 1, 0)
            InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex = Parameter_array_SGC421_R3(148 - 1, 0)

            ' The item text of this S1 selection, not its index, later decides which control
            ' receives parameter 180 and how the S1 curve's y values are scaled.
            InputSensorCalib.cbS1SensorSelection.SelectedIndex = Parameter_array_SGC421_R3(169 - 1, 0)

            InputSensorCalib.cbDIMSource.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R3(170 - 1, 0), 48)
            InputSensorCalib.cbDIMPolarity.SelectedIndex = Parameter_array_SGC421_R3(171 - 1, 0)
            InputSensorCalib.cbDIMAction.SelectedIndex = Parameter_array_SGC421_R3(172 - 1, 0)
            InputSensorCalib.cbDIMActiv.SelectedIndex = Parameter_array_SGC421_R3(173 - 1, 0)
            ' The DIM block, parameters 170 to 174, sits between the S1 selection and the S1
            ' threshold settings.
            InputSensorCalib.udDIMDelay.Value = Parameter_array_SGC421_R3(174 - 1, 0)

            ' S1 uses threshold type 175, shutdown enable and threshold 176 and 177, and warning
            ' enable and threshold 178 and 179. Parameter 180 is loaded later, in the branch on
            ' the sensor type.
            InputSensorCalib.cbS1AuxThresholdType.SelectedIndex = Parameter_array_SGC421_R3(175 - 1, 0)
            InputSensorCalib.chS1AuxShutdownEnable.CheckState = CType(Parameter_array_SGC421_R3(176 - 1, 0), CheckState)
            InputSensorCalib.udS1AuxShutdownThreshold.Value = Parameter_array_SGC421_R3(177 - 1, 0) / Parameter_array_SGC421_R3(177 - 1, 5)
            InputSensorCalib.chS1AuxWarningEnable.CheckState = CType(Parameter_array_SGC421_R3(178 - 1, 0), CheckState)
            InputSensorCalib.udS1AuxWarningThreshold.Value = Parameter_array_SGC421_R3(179 - 1, 0) / Parameter_array_SGC421_R3(179 - 1, 5)
            ' The shelter thresholds and timing values are shown raw, with no column 5 divisor.
            InputSensorCalib.udS1ShelterHighThreshold.Value = Parameter_array_SGC421_R3(181 - 1, 0)
            InputSensorCalib.udS1ShelterLowThreshold.Value = Parameter_array_SGC421_R3(182 - 1, 0)
            InputSensorCalib.udS1ShelterMonitoringDelay.Value = Parameter_array_SGC421_R3(183 - 1, 0)
            ' The shelter settings, 181 to 184, end just before the S1 curve rows.
            InputSensorCalib.udS1ShelterDGRunDuration.Value = Parameter_array_SGC421_R3(184 - 1, 0)

            ' Unlike S1, the S2 curve is loaded in the main loop whatever this selection shows.
            InputSensorCalib.cbS2SensorSelection.SelectedIndex = Parameter_array_SGC421_R3(205 - 1, 0)
            InputSensorCalib.cbDINSource.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R3(206 - 1, 0), 48)
            InputSensorCalib.cbDINPolarity.SelectedIndex = Parameter_array_SGC421_R3(207 - 1, 0)
            InputSensorCalib.cbDINAction.SelectedIndex = Parameter_array_SGC421_R3(208 - 1, 0)
            InputSensorCalib.cbDINActiv.SelectedIndex = Parameter_array_SGC421_R3(209 - 1, 0)
            ' The DIN block, parameters 206 to 210, matches the other digital input blocks on this
            ' screen.
            InputSensorCalib.udDINDelay.Value = Parameter_array_SGC421_R3(210 - 1, 0)

            InputSensorCalib.cbS2ThresholdType.SelectedIndex = Parameter_array_SGC421_R3(211 - 1, 0)
            InputSensorCalib.chS2ShutdownEnable.CheckState = CType(Parameter_array_SGC421_R3(212 - 1, 0), CheckState)
            InputSensorCalib.udS2ShutdownThreshold.Value = Parameter_array_SGC421_R3(213 - 1, 0) / Parameter_array_SGC421_R3(213 - 1, 5)
            InputSensorCalib.chS2WarningEnable.CheckState = CType(Parameter_array_SGC421_R3(214 - 1, 0), CheckState)
            InputSensorCalib.udS2WarningThreshold.Value = Parameter_array_SGC421_R3(215 - 1, 0) / Parameter_array_SGC421_R3(215 - 1, 5)
            ' The S2 circuit fault action is parameter 216, right before the S2 curve at 217.
            InputSensorCalib.cbS2CircuitFaultAction.SelectedIndex = Parameter_array_SGC421_R3(216 - 1, 0)
            Dim _S2Thresh As Integer = Parameter_array_SGC421_R3(213 - 1, 5)
            ' The text of the LOP current selection decides below whether its curve x values are
            ' shown raw, divided by 10, or not loaded at all.
            InputSensorCalib.cbLOPCurrSelectn.SelectedIndex = Parameter_array_SGC421_R3(237 - 1, 0)
            InputSensorCalib.cbDIOSource.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R3(238 - 1, 0), 48)
            InputSensorCalib.cbDIOPolarity.SelectedIndex = Parameter_array_SGC421_R3(239 - 1, 0)
            InputSensorCalib.cbDIOAction.SelectedIndex = Parameter_array_SGC421_R3(240 - 1, 0)
            InputSensorCalib.cbDIOActivation.SelectedIndex = Parameter_array_SGC421_R3(241 - 1, 0)
            ' The DIO block, parameters 238 to 242, follows the same five-parameter pattern.
            InputSensorCalib.udDIODelay.Value = Parameter_array_SGC421_R3(242 - 1, 0)

            ' The S3 threshold type and the LOP current shutdown and warning values use parameters
            ' 243 to 247. The fault action at 248 is followed by the LOP current curve from 249.
            InputSensorCalib.cbS3ThresholdType.SelectedIndex = Parameter_array_SGC421_R3(243 - 1, 0)
            InputSensorCalib.chLOPCurShtEn.CheckState = CType(Parameter_array_SGC421_R3(244 - 1, 0), CheckState)
            InputSensorCalib.udLOPCurShtThresh.Value = Parameter_array_SGC421_R3(245 - 1, 0) / Parameter_array_SGC421_R3(245 - 1, 5)
            InputSensorCalib.chLOPCurWarnEn.CheckState = CType(Parameter_array_SGC421_R3(246 - 1, 0), CheckState)
            InputSensorCalib.udLOPCurWarnThresh.Value = Parameter_array_SGC421_R3(247 - 1, 0) / Parameter_array_SGC421_R3(247 - 1, 5)
            InputSensorCalib.cbS3CircuitFaultAction.SelectedIndex = Parameter_array_SGC421_R3(248 - 1, 0)

            ' The S4 group runs from the selection at 269, through the digital input at 270 to 274
            ' and the thresholds at 275 to 279, to the fault action at 280. Its curve follows from
            ' 281.
            InputSensorCalib.cbS4SensorSelection.SelectedIndex = Parameter_array_SGC421_R3(269 - 1, 0)
            InputSensorCalib.cbS4DigitalInputSource.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R3(270 - 1, 0), 48)
            InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex = Parameter_array_SGC421_R3(271 - 1, 0)
            InputSensorCalib.cbS4DigitalInputAction.SelectedIndex = Parameter_array_SGC421_R3(272 - 1, 0)
            InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex = Parameter_array_SGC421_R3(273 - 1, 0)
            InputSensorCalib.udS4DigitalInputDelay.Value = Parameter_array_SGC421_R3(274 - 1, 0)
            InputSensorCalib.cbS4ThresholdType.SelectedIndex = Parameter_array_SGC421_R3(275 - 1, 0)
            InputSensorCalib.chS4ShutdownEnable.CheckState = CType(Parameter_array_SGC421_R3(276 - 1, 0), CheckState)
            InputSensorCalib.udS4ShutdownThreshold.Value = Parameter_array_SGC421_R3(277 - 1, 0) / Parameter_array_SGC421_R3(277 - 1, 5)
            InputSensorCalib.chS4WarningEnable.CheckState = CType(Parameter_array_SGC421_R3(278 - 1, 0), CheckState)
            InputSensorCalib.udS4WarningThreshold.Value = Parameter_array_SGC421_R3(279 - 1, 0) / Parameter_array_SGC421_R3(279 - 1, 5)
            InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex = Parameter_array_SGC421_R3(280 - 1, 0)

            ' The curve tables are stored as x,y pairs on consecutive rows. These offsets are
            ' already zero-based, so i = 0 reads parameters 87 and 88 (rows 86 and 87), and i = 9
            ' ends at parameter 106, just before the FLS source at 107. The same layout covers FLS
            ' (122-141), engine temperature (149-168) and S2 (217-236).
            For i As Integer = 0 To 9
                ' These tables go into text boxes, so no Minimum or Maximum check applies while
                ' loading them, unlike the NumericUpDown assignments.
                InputSensorCalib.tbLOPx(i).Text = Parameter_array_SGC421_R3(86 + (2 * i), 0).ToString
                ' ToString uses the current culture, so the decimal separator shown in these text
                ' boxes follows the machine's regional settings.
                InputSensorCalib.tbLOPy(i).Text = (Parameter_array_SGC421_R3(87 + (2 * i), 0) / Parameter_array_SGC421_R3(87 + (2 * i), 5)).ToString

                ' Engine temperature x values are shown raw.
                InputSensorCalib.tbETx(i).Text = Parameter_array_SGC421_R3(148 + (2 * i), 0).ToString
                ' Engine temperature y values are shown with a fixed 273 subtracted instead of the
                ' column 5 divisor. For example, a stored 363 shows as 90.
                InputSensorCalib.tbETy(i).Text = (Parameter_array_SGC421_R3(149 + (2 * i), 0) - 273).ToString

                ' The FLS x values are shown raw, and the y values use the divisor from each row's
                ' own column 5.
                InputSensorCalib.tbFLSx(i).Text = Parameter_array_SGC421_R3(121 + (2 * i), 0).ToString
                ' When the operands are integer or floating types, VB's / returns a Double. A zero
                ' divisor in one of these text box tables then produces an infinite or NaN text
                ' instead of an exception.
                InputSensorCalib.tbFLSy(i).Text = (Parameter_array_SGC421_R3(122 + (2 * i), 0) / Parameter_array_SGC421_R3(122 + (2 * i), 5)).ToString

                ' S2 x values are shown raw, like the other curve x values in this loop.
                InputSensorCalib.tbS2x(i).Text = Parameter_array_SGC421_R3(216 + (2 * i), 0).ToString
                InputSensorCalib.tbS2y(i).Text = (Parameter_array_SGC421_R3(217 + (2 * i), 0) / Parameter_array_SGC421_R3(217 + (2 * i), 5)).ToString

            Next

            ' This test compares the item text selected at parameter 169 above, so it must stay
            ' after that assignment. A selection matching neither text loads only the fault
            ' action, and the S1 curve boxes keep whatever they held before.
            If InputSensorCalib.cbS1SensorSelection.SelectedItem = "S1 Sensor" Then
                ' Parameter 180 goes to one of two controls depending on the S1 type. The
                ' auxiliary fault action combo receives it here and in the fallback case, and the
                ' shelter fault action combo receives it in the shelter case.
                InputSensorCalib.cbS1AuxCircuitFaultAction.SelectedIndex = Parameter_array_SGC421_R3(180 - 1, 0)
                ' S1 uses the same ten-pair stride as the curves in the main loop.
                For i As Integer = 0 To 9
                    ' S1 curve rows start at 184 (parameter 185) and end at row 203 (parameter
                    ' 204), just before the S2 selection at 205.
                    InputSensorCalib.tbS1x(i).Text = Parameter_array_SGC421_R3(184 + (2 * i), 0).ToString
                    ' The S1 Sensor y values use a fixed divisor of 10 instead of column 5. For
                    ' example, a stored 125 shows as 12.5.
                    InputSensorCalib.tbS1y(i).Text = CStr(Parameter_array_SGC421_R3(185 + (2 * i), 0) / 10)
                Next
            ElseIf InputSensorCalib.cbS1SensorSelection.SelectedItem = "Shelter Temperature Sensor" Then
                ' For the shelter sensor the fault action goes to a separate control, and the
                ' auxiliary fault action combo keeps its previous selection.
                InputSensorCalib.pS1ShelterCktFaultAction.SelectedIndex = Parameter_array_SGC421_R3(180 - 1, 0)
                For i As Integer = 0 To 9
                    ' Shelter x values are shown raw, as in the S1 Sensor case.
                    InputSensorCalib.tbS1x(i).Text = Parameter_array_SGC421_R3(184 + (2 * i), 0).ToString
                    ' The shelter temperature y values use the same fixed 273 offset as the engine
                    ' temperature curve.
                    InputSensorCalib.tbS1y(i).Text = CStr(Parameter_array_SGC421_R3(185 + (2 * i), 0) - 273)
                Next
            Else
                ' When the text is not recognised, for example when nothing is selected, the fault
                ' action still goes to the same auxiliary combo as in the S1 Sensor case.
                InputSensorCalib.cbS1AuxCircuitFaultAction.SelectedIndex = Parameter_array_SGC421_R3(180 - 1, 0)
            End If

            ' The branch depends on the text chosen at parameter 237 above. Any other selection
            ' leaves the LOP current curve boxes unchanged.
            If InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "S3 Sensor" Or InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "4-20mA Sensor" Or InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "Lube Oil Pressure" Then
                ' The three texts share one scaling: x is shown raw and y is divided by column 5.
                ' Because Or evaluates every comparison, the order of the texts does not matter.
                For i As Integer = 0 To 9
                    InputSensorCalib.tbLOPCurrx(i).Text = Parameter_array_SGC421_R3(248 + (2 * i), 0).ToString
                    InputSensorCalib.tbLOPCurry(i).Text = (Parameter_array_SGC421_R3(249 + (2 * i), 0) / Parameter_array_SGC421_R3(249 + (2 * i), 5)).ToString
                Next
            ElseIf InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "0-5V Sensor" Then
                ' Only the x display differs from the branch above.
                For i As Integer = 0 To 9
                    ' For the 0-5V sensor, x is divided by a fixed 10. For example, a stored 45
                    ' shows as 4.5. The y values still use column 5.
                    InputSensorCalib.tbLOPCurrx(i).Text = CStr(Parameter_array_SGC421_R3(248 + (2 * i), 0) / 10)
                    InputSensorCalib.tbLOPCurry(i).Text = (Parameter_array_SGC421_R3(249 + (2 * i), 0) / Parameter_array_SGC421_R3(249 + (2 * i), 5)).ToString
                Next
            End If

            ' S4 follows the LOP current pattern, with two texts for the raw-x case. Any other
            ' text leaves the S4 curve boxes as they were.
            If InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor" Or InputSensorCalib.cbS4SensorSelection.SelectedItem = "4-20mA Sensor" Then
                For i As Integer = 0 To 9
                    ' In this branch S4 x values are shown raw.
                    InputSensorCalib.tbS4x(i).Text = Parameter_array_SGC421_R3(280 + (2 * i), 0).ToString
                    InputSensorCalib.tbS4y(i).Text = (Parameter_array_SGC421_R3(281 + (2 * i), 0) / Parameter_array_SGC421_R3(281 + (2 * i), 5)).ToString
                Next
            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "0-5V Sensor" Then
                For i As Integer = 0 To 9
                    ' The same fixed divide-by-10 for x applies to the S4 0-5V table. S4 rows
                    ' 280-299 are parameters 281-300.
                    InputSensorCalib.tbS4x(i).Text = CStr(Parameter_array_SGC421_R3(280 + (2 * i), 0) / 10)
                    ' Both S4 branches read y from the same rows with the same column 5 divisor,
                    ' so only the x display differs between them.
                    InputSensorCalib.tbS4y(i).Text = (Parameter_array_SGC421_R3(281 + (2 * i), 0) / Parameter_array_SGC421_R3(281 + (2 * i), 5)).ToString
                Next
            End If

            '' ________________________________PAGE 4 - OUTPUTS _________________________________________
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R3(301 - 1, 0), 145)
            ' Each output has a source and a polarity on consecutive parameters, with the source
            ' on the odd number and the polarity on the even one: A is 301/302 and B is 303/304,
            ' up to the second PFC output at 317/318. For example, output E's source is 309 and
            ' its polarity is 310.
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R3(303 - 1, 0), 145)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R3(305 - 1, 0), 145)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R3(307 - 1, 0), 145)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R3(309 - 1, 0), 145)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R3(311 - 1, 0), 145)
            frmOutputs.cbDOGSource.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R3(313 - 1, 0), 145)
            frmOutputs.cbDOPfcASource.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R3(315 - 1, 0), 145)
            frmOutputs.cbDOPfcBSource.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R3(317 - 1, 0), 145)
            ' Polarities are restored by position after all sources are set. The order of the
            ' lines does not change which parameter each control receives.
            frmOutputs.cbDOAPol.SelectedIndex = Parameter_array_SGC421_R3(302 - 1, 0)
            frmOutputs.cbDOBPol.SelectedIndex = Parameter_array_SGC421_R3(304 - 1, 0)
            frmOutputs.cbDOCPol.SelectedIndex = Parameter_array_SGC421_R3(306 - 1, 0)
            frmOutputs.cbDODPol.SelectedIndex = Parameter_array_SGC421_R3(308 - 1, 0)
            frmOutputs.cbDOEPol.SelectedIndex = Parameter_array_SGC421_R3(310 - 1, 0)
            frmOutputs.cbDOFPol.SelectedIndex = Parameter_array_SGC421_R3(312 - 1, 0)
            frmOutputs.cbDOGPol.SelectedIndex = Parameter_array_SGC421_R3(314 - 1, 0)
            frmOutputs.cbDOPfcAPol.SelectedIndex = Parameter_array_SGC421_R3(316 - 1, 0)
            ' The last polarity is parameter 318, right before the crank time at 319.
            frmOutputs.cbDOPfcBPol.SelectedIndex = Parameter_array_SGC421_R3(318 - 1, 0)

            '' ________________________________________ PAGE5___________________________________________

            frmTimers.udCrankTime.Value = Parameter_array_SGC421_R3(319 - 1, 0) / Parameter_array_SGC421_R3(319 - 1, 5)
            ' Every timer on this screen uses its row's column 5 divisor. For example, a stored 50
            ' with divisor 10 shows as 5.
            frmTimers.udCrankRest.Value = Parameter_array_SGC421_R3(320 - 1, 0) / Parameter_array_SGC421_R3(320 - 1, 5)
            frmTimers.udManStartDelay.Value = Parameter_array_SGC421_R3(321 - 1, 0) / Parameter_array_SGC421_R3(321 - 1, 5)
            frmTimers.udAutoStartDelay.Value = Parameter_array_SGC421_R3(322 - 1, 0) / Parameter_array_SGC421_R3(322 - 1, 5)
            frmTimers.udMonOn.Value = Parameter_array_SGC421_R3(323 - 1, 0) / Parameter_array_SGC421_R3(323 - 1, 5)
            frmTimers.udMainsTrans.Value = Parameter_array_SGC421_R3(324 - 1, 0) / Parameter_array_SGC421_R3(324 - 1, 5)
            frmTimers.udGenTrans.Value = Parameter_array_SGC421_R3(325 - 1, 0) / Parameter_array_SGC421_R3(325 - 1, 5)
            frmTimers.udWarmUpDelay.Value = Parameter_array_SGC421_R3(326 - 1, 0) / Parameter_array_SGC421_R3(326 - 1, 5)
            frmTimers.udReturnDelay.Value = Parameter_array_SGC421_R3(327 - 1, 0) / Parameter_array_SGC421_R3(327 - 1, 5)
            frmTimers.udCoolTime.Value = Parameter_array_SGC421_R3(328 - 1, 0) / Parameter_array_SGC421_R3(328 - 1, 5)

            frmTimers.udStopSol.Value = Parameter_array_SGC421_R3(330 - 1, 0) / Parameter_array_SGC421_R3(330 - 1, 5)
            ' The control order here swaps parameters 329 and 330. Only the parameter-to-control
            ' mapping matters, not the order of the lines.
            frmTimers.udFailStop.Value = Parameter_array_SGC421_R3(329 - 1, 0) / Parameter_array_SGC421_R3(329 - 1, 5)
            ' The transfer time (331) and the six module timers (332 to 337) close this screen.
            frmTimers.udTransTime.Value = Parameter_array_SGC421_R3(331 - 1, 0) / Parameter_array_SGC421_R3(331 - 1, 5)
            frmTimers.ud1ModuleTimers.Value = Parameter_array_SGC421_R3(332 - 1, 0) / Parameter_array_SGC421_R3(332 - 1, 5)
            frmTimers.ud2ModuleTimers.Value = Parameter_array_SGC421_R3(333 - 1, 0) / Parameter_array_SGC421_R3(333 - 1, 5)
            frmTimers.ud3ModuleTimers.Value = Parameter_array_SGC421_R3(334 - 1, 0) / Parameter_array_SGC421_R3(334 - 1, 5)
            frmTimers.ud4ModuleTimers.Value = Parameter_array_SGC421_R3(335 - 1, 0) / Parameter_array_SGC421_R3(335 - 1, 5)
            frmTimers.ud5ModuleTimers.Value = Parameter_array_SGC421_R3(336 - 1, 0) / Parameter_array_SGC421_R3(336 - 1, 5)
            frmTimers.ud6ModuleTimers.Value = Parameter_array_SGC421_R3(337 - 1, 0) / Parameter_array_SGC421_R3(337 - 1, 5)

            ' ________________________________________ PAGE6___________________________________________

            frmGenerator.rbAltFitYes.Checked = Convert.ToBoolean(Parameter_array_SGC421_R3(338 - 1, 0))
            ' The second button receives the opposite value, so exactly one of the pair is checked
            ' whatever number is stored. For a numeric stored value, zero selects No and any
            ' non-zero value selects Yes.
            frmGenerator.rbAltFitNo.Checked = Not Convert.ToBoolean(Parameter_array_SGC421_R3(338 - 1, 0))
            ' The pole count and the AC system are both restored by position.
            frmGenerator.cbPoles.SelectedIndex = Parameter_array_SGC421_R3(339 - 1, 0)
            frmGenerator.cbACSys.SelectedIndex = Parameter_array_SGC421_R3(340 - 1, 0)
            ' Load voltage and frequency use their rows' column 5 divisors.
            frmGenerator.udLoadVolt.Value = Parameter_array_SGC421_R3(341 - 1, 0) / Parameter_array_SGC421_R3(341 - 1, 5)
            frmGenerator.udLoadFreq.Value = Parameter_array_SGC421_R3(342 - 1, 0) / Parameter_array_SGC421_R3(342 - 1, 5)
            ' The phase reversal detection enable (343) is followed by its action combo (344) and
            ' the auto load transfer flag (345).
            frmGenerator.chAltPhRevDetection.CheckState = CType(Parameter_array_SGC421_R3(343 - 1, 0), CheckState)
            frmGenerator.cbDGPhaseRotAct.SelectedIndex = Parameter_array_SGC421_R3(344 - 1, 0)
            frmGenerator.cbLMAutoLoadTfr.CheckState = CType(Parameter_array_SGC421_R3(345 - 1, 0), CheckState)
            frmGenerator.chAltWaveDetection.CheckState = CType(Parameter_array_SGC421_R3(346 - 1, 0), CheckState)
            frmGenerator.chUVShut.CheckState = CType(Parameter_array_SGC421_R3(347 - 1, 0), CheckState)
            frmGenerator.udUVShutTh.Value = Parameter_array_SGC421_R3(348 - 1, 0) / Parameter_array_SGC421_R3(348 - 1, 5)
            ' Shutdown and warning parameters alternate in the file (347 UV shut, 349 UV warn, 351
            ' OV shut, 353 OV warn), so the numbers here are not sequential.
            frmGenerator.chOVShut.CheckState = CType(Parameter_array_SGC421_R3(351 - 1, 0), CheckState)
            ' Each check box in this group is followed by its threshold at the next number, so the
            ' overvoltage threshold is 352.
            frmGenerator.udOVShutTh.Value = Parameter_array_SGC421_R3(352 - 1, 0) / Parameter_array_SGC421_R3(352 - 1, 5)
            frmGenerator.chUVWar.CheckState = CType(Parameter_array_SGC421_R3(349 - 1, 0), CheckState)
            frmGenerator.udUVWarTh.Value = Parameter_array_SGC421_R3(350 - 1, 0) / Parameter_array_SGC421_R3(350 - 1, 5)
            frmGenerator.chOVWar.CheckState = CType(Parameter_array_SGC421_R3(353 - 1, 0), CheckState)
            frmGenerator.udOVWarTh.Value = Parameter_array_SGC421_R3(354 - 1, 0) / Parameter_array_SGC421_R3(354 - 1, 5)
            ' The frequency limits repeat the voltage interleave: UF shut 355, UF warn 357, OF
            ' shut 359 and OF warn 361, each with its threshold at the next number.
            frmGenerator.chUFShut.CheckState = CType(Parameter_array_SGC421_R3(355 - 1, 0), CheckState)
            frmGenerator.udUFShutTh.Value = Parameter_array_SGC421_R3(356 - 1, 0) / Parameter_array_SGC421_R3(356 - 1, 5)
            frmGenerator.chOFShut.CheckState = CType(Parameter_array_SGC421_R3(359 - 1, 0), CheckState)
            frmGenerator.udOFShutTh.Value = Parameter_array_SGC421_R3(360 - 1, 0) / Parameter_array_SGC421_R3(360 - 1, 5)
            frmGenerator.chUFWar.CheckState = CType(Parameter_array_SGC421_R3(357 - 1, 0), CheckState)
            frmGenerator.udUFWarTh.Value = Parameter_array_SGC421_R3(358 - 1, 0) / Parameter_array_SGC421_R3(358 - 1, 5)
            frmGenerator.chOFWar.CheckState = CType(Parameter_array_SGC421_R3(361 - 1, 0), CheckState)
            frmGenerator.udOFWarTh.Value = Parameter_array_SGC421_R3(362 - 1, 0) / Parameter_array_SGC421_R3(362 - 1, 5)
            ' The CT primary, parameter 363, closes the voltage and frequency group. Overcurrent
            ' starts at 364.
            frmGenerator.udCTPri.Value = Parameter_array_SGC421_R3(363 - 1, 0) / Parameter_array_SGC421_R3(363 - 1, 5)

            ' Overcurrent uses action, threshold and delay at 364 to 366.
            frmGenerator.cbOCAction.SelectedIndex = Parameter_array_SGC421_R3(364 - 1, 0)
            frmGenerator.udOCTh.Value = Parameter_array_SGC421_R3(365 - 1, 0) / Parameter_array_SGC421_R3(365 - 1, 5)
            frmGenerator.udOCDelay.Value = Parameter_array_SGC421_R3(366 - 1, 0) / Parameter_array_SGC421_R3(366 - 1, 5)
            frmGenerator.cbCTLocation.SelectedIndex = Parameter_array_SGC421_R3(367 - 1, 0)
            ' The fan current group runs from 368 to 374: monitoring mode, CT ratio, high action,
            ' high threshold and delay, then low action and low threshold.
            frmGenerator.cbFanEarthCurrentMonitoring.SelectedIndex = Parameter_array_SGC421_R3(368 - 1, 0)
            frmGenerator.udFanCtRatio.Value = Parameter_array_SGC421_R3(369 - 1, 0) / Parameter_array_SGC421_R3(369 - 1, 5)
            frmGenerator.cbFanHighAction.SelectedIndex = Parameter_array_SGC421_R3(370 - 1, 0)
            frmGenerator.udFanHighThreshold.Value = Parameter_array_SGC421_R3(371 - 1, 0) / Parameter_array_SGC421_R3(371 - 1, 5)
            frmGenerator.udFanCurrDelay.Value = Parameter_array_SGC421_R3(372 - 1, 0) / Parameter_array_SGC421_R3(372 - 1, 5)
            frmGenerator.cbFanLowAction.SelectedIndex = Parameter_array_SGC421_R3(373 - 1, 0)
            frmGenerator.udFanLowThreshold.Value = Parameter_array_SGC421_R3(374 - 1, 0) / Parameter_array_SGC421_R3(374 - 1, 5)
            ' The generator rating, 375, is followed by the overload action, threshold and delay
            ' at 376 to 378.
            frmGenerator.udGenRate.Value = Parameter_array_SGC421_R3(375 - 1, 0) / Parameter_array_SGC421_R3(375 - 1, 5)
            frmGenerator.cbOLAction.SelectedIndex = Parameter_array_SGC421_R3(376 - 1, 0)
            frmGenerator.udLoadMonTh.Value = Parameter_array_SGC421_R3(377 - 1, 0) / Parameter_array_SGC421_R3(377 - 1, 5)
            frmGenerator.udOLDelay.Value = Parameter_array_SGC421_R3(378 - 1, 0) / Parameter_array_SGC421_R3(378 - 1, 5)
            ' Load unbalance uses action, threshold and delay at 379 to 381.
            frmGenerator.cbLoadUnbalAction1.SelectedIndex = Parameter_array_SGC421_R3(379 - 1, 0)
            frmGenerator.udLoadUnbalTh1.Value = Parameter_array_SGC421_R3(380 - 1, 0) / Parameter_array_SGC421_R3(380 - 1, 5)
            frmGenerator.udLoadUnbalDelay1.Value = Parameter_array_SGC421_R3(381 - 1, 0) / Parameter_array_SGC421_R3(381 - 1, 5)
            ' The external overload trip enable and threshold, 382 and 383, end this screen.
            frmGenerator.chExtOLTripEn.CheckState = CType(Parameter_array_SGC421_R3(382 - 1, 0), CheckState)
            frmGenerator.udExtOLTripThresh.Value = Parameter_array_SGC421_R3(383 - 1, 0) / Parameter_array_SGC421_R3(383 - 1, 5)


            ' ________________________________________ PAGE7___________________________________________

            frmMains.chMainsMonEn.CheckState = CType(Parameter_array_SGC421_R3(384 - 1, 0), CheckState)
            ' The mains system type is restored by position.
            frmMains.cbMainsSys11.SelectedIndex = Parameter_array_SGC421_R3(385 - 1, 0)
            frmMains.cbMainsPhRevDetection.CheckState = CType(Parameter_array_SGC421_R3(386 - 1, 0), CheckState)
            frmMains.cbMainsPhaseRotAct.SelectedIndex = Parameter_array_SGC421_R3(387 - 1, 0)
            frmMains.chMainsPartialHealthyDetect.CheckState = CType(Parameter_array_SGC421_R3(388 - 1, 0), CheckState)
            ' Each mains limit has an enable followed by trip and return thresholds: UV 389 to
            ' 391, OV 392 to 394, UF 395 to 397 and OF 398 to 400. Each threshold uses its own
            ' row's divisor.
            frmMains.chUVEnable.CheckState = CType(Parameter_array_SGC421_R3(389 - 1, 0), CheckState)
            frmMains.udUVTrip.Value = Parameter_array_SGC421_R3(390 - 1, 0) / Parameter_array_SGC421_R3(390 - 1, 5)
            frmMains.udUVReturn.Value = Parameter_array_SGC421_R3(391 - 1, 0) / Parameter_array_SGC421_R3(391 - 1, 5)
            frmMains.chOVEnable.CheckState = CType(Parameter_array_SGC421_R3(392 - 1, 0), CheckState)
            frmMains.udOVTrip.Value = Parameter_array_SGC421_R3(393 - 1, 0) / Parameter_array_SGC421_R3(393 - 1, 5)
            frmMains.udOVReturn.Value = Parameter_array_SGC421_R3(394 - 1, 0) / Parameter_array_SGC421_R3(394 - 1, 5)
            frmMains.chUFEnable.CheckState = CType(Parameter_array_SGC421_R3(395 - 1, 0), CheckState)
            frmMains.udUFTrip.Value = Parameter_array_SGC421_R3(396 - 1, 0) / Parameter_array_SGC421_R3(396 - 1, 5)
            frmMains.udUFReturn.Value = Parameter_array_SGC421_R3(397 - 1, 0) / Parameter_array_SGC421_R3(397 - 1, 5)
            frmMains.chOFEnable.CheckState = CType(Parameter_array_SGC421_R3(398 - 1, 0), CheckState)
            frmMains.udOFTrip.Value = Parameter_array_SGC421_R3(399 - 1, 0) / Parameter_array_SGC421_R3(399 - 1, 5)
            frmMains.udOFReturn.Value = Parameter_array_SGC421_R3(400 - 1, 0) / Parameter_array_SGC421_R3(400 - 1, 5)

            ' ________________________________________ PAGE8___________________________________________

            frmEngine.udStartAttempts.Value = Parameter_array_SGC421_R3(401 - 1, 0) / Parameter_array_SGC421_R3(401 - 1, 5)
            frmEngine.chDisOil.CheckState = CType(Parameter_array_SGC421_R3(402 - 1, 0), CheckState)
            frmEngine.udDisOilTh.Value = Parameter_array_SGC421_R3(403 - 1, 0) / Parameter_array_SGC421_R3(403 - 1, 5)
            ' The pressure monitoring flags, 404 to 406, sit between the oil threshold and the
            ' pressure transition time.
            frmEngine.chPresMonStartSwitch.CheckState = CType(Parameter_array_SGC421_R3(404 - 1, 0), CheckState)
            frmEngine.chPresMonStartSensor.CheckState = CType(Parameter_array_SGC421_R3(405 - 1, 0), CheckState)
            frmEngine.chDisOilSwitch.CheckState = CType(Parameter_array_SGC421_R3(406 - 1, 0), CheckState)
            frmEngine.udPresTranTime.Value = Parameter_array_SGC421_R3(407 - 1, 0) / Parameter_array_SGC421_R3(407 - 1, 5)
            frmEngine.udDisFreq.Value = Parameter_array_SGC421_R3(408 - 1, 0) / Parameter_array_SGC421_R3(408 - 1, 5)
            frmEngine.udDisSpeed.Value = Parameter_array_SGC421_R3(409 - 1, 0) / Parameter_array_SGC421_R3(409 - 1, 5)


            frmEngine.cbChrgAltVolten.CheckState = CType(Parameter_array_SGC421_R3(410 - 1, 0), CheckState)
            frmEngine.udChrgAltVoltThresh.Value = Parameter_array_SGC421_R3(411 - 1, 0) / Parameter_array_SGC421_R3(411 - 1, 5)
            ' The engine speed selection is written here from parameter 412. It may be written
            ' again from the same row after the engine type is set.
            frmEngine.cbEngineSpeed.SelectedIndex = Parameter_array_SGC421_R3(412 - 1, 0)
            frmEngine.udTeeth.Value = Parameter_array_SGC421_R3(413 - 1, 0) / Parameter_array_SGC421_R3(413 - 1, 5)
            frmEngine.chUSShut.CheckState = CType(Parameter_array_SGC421_R3(414 - 1, 0), CheckState)
            frmEngine.udUSShutTh.Value = Parameter_array_SGC421_R3(415 - 1, 0) / Parameter_array_SGC421_R3(415 - 1, 5)
            frmEngine.udUSShutDelay.Value = Parameter_array_SGC421_R3(416 - 1, 0) / Parameter_array_SGC421_R3(416 - 1, 5)
            frmEngine.udOSShutTh.Value = Parameter_array_SGC421_R3(417 - 1, 0) / Parameter_array_SGC421_R3(417 - 1, 5)
            frmEngine.udOSShutDelay.Value = Parameter_array_SGC421_R3(418 - 1, 0) / Parameter_array_SGC421_R3(418 - 1, 5)
            frmEngine.udOvrSpdLmit2.Value = Parameter_array_SGC421_R3(419 - 1, 0) / Parameter_array_SGC421_R3(419 - 1, 5)

            ' Low battery, high battery and charging alternator failure each use an action,
            ' threshold and delay triple: 420 to 422, 423 to 425 and 426 to 428.
            frmEngine.cbLowBatAction.SelectedIndex = Parameter_array_SGC421_R3(420 - 1, 0)
            frmEngine.udLowBatTh.Value = Parameter_array_SGC421_R3(421 - 1, 0) / Parameter_array_SGC421_R3(421 - 1, 5)
            frmEngine.udLowBatDelay.Value = Parameter_array_SGC421_R3(422 - 1, 0) / Parameter_array_SGC421_R3(422 - 1, 5)

            frmEngine.cbHighBatAction.SelectedIndex = Parameter_array_SGC421_R3(423 - 1, 0)
            frmEngine.udHighBatTh.Value = Parameter_array_SGC421_R3(424 - 1, 0) / Parameter_array_SGC421_R3(424 - 1, 5)
            frmEngine.udHighBatDelay.Value = Parameter_array_SGC421_R3(425 - 1, 0) / Parameter_array_SGC421_R3(425 - 1, 5)

            frmEngine.cbCAAction.SelectedIndex = Parameter_array_SGC421_R3(426 - 1, 0)
            frmEngine.udCAFailTh.Value = Parameter_array_SGC421_R3(427 - 1, 0) / Parameter_array_SGC421_R3(427 - 1, 5)
            frmEngine.udCADelay.Value = Parameter_array_SGC421_R3(428 - 1, 0) / Parameter_array_SGC421_R3(428 - 1, 5)

            ' The preheat time and temperature are shown raw, with no divisor.
            frmEngine.udPHTime.Value = Parameter_array_SGC421_R3(429 - 1, 0)
            frmEngine.chPHTempEn.CheckState = CType(Parameter_array_SGC421_R3(430 - 1, 0), CheckState)
            ' The preheat temperature, parameter 431, is shown raw.
            frmEngine.udPHTemp.Value = Parameter_array_SGC421_R3(431 - 1, 0)

            ' The three conditional blocks below test this engine type index. Each block writes
            ' again only when the type is non-zero and its own check box is unchecked.
            frmEngine.cbEngNewEngType.SelectedIndex = Parameter_array_SGC421_R3(432 - 1, 0)
            ' These three check boxes, read from parameters 433 to 435, select which of the blocks
            ' below run: LOP, coolant temperature and engine speed.
            frmEngine.chEngNewLOP.CheckState = CType(Parameter_array_SGC421_R3(433 - 1, 0), CheckState)
            frmEngine.chEngNewCoolTemp.CheckState = CType(Parameter_array_SGC421_R3(434 - 1, 0), CheckState)
            frmEngine.chEngNewEngSpeed.CheckState = CType(Parameter_array_SGC421_R3(435 - 1, 0), CheckState)
            ' This repeats the engine speed assignment from parameter 412, after the engine type
            ' and ECU speed box have been set. It applies only when the type index is non-zero and
            ' that box is unchecked. If it is moved above those lines, a change made to
            ' cbEngineSpeed while they are being set would stay on screen.
            If frmEngine.cbEngNewEngType.SelectedIndex <> 0 And frmEngine.chEngNewEngSpeed.CheckState = CheckState.Unchecked Then
                ' This writes the same value as the earlier assignment. A stored index that is out
                ' of range would already have thrown there, so this line cannot fail on its own.
                frmEngine.cbEngineSpeed.SelectedIndex = Parameter_array_SGC421_R3(412 - 1, 0)

            End If

            ' This writes the LOP source, selection and thresholds from the file again, after the
            ' engine type and the LOP box are set. It keeps the same condition pattern as the
            ' engine speed block above.
            If frmEngine.cbEngNewEngType.SelectedIndex <> 0 And frmEngine.chEngNewLOP.CheckState = CheckState.Unchecked Then
                ' Both LOP source combos are restored by position again, from the same rows as the
                ' first pass.
                InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = Parameter_array_SGC421_R3(80 - 1, 0)
                InputSensorCalib.cbLOPCurrSelectn.SelectedIndex = Parameter_array_SGC421_R3(237 - 1, 0)

                InputSensorCalib.chLOPCurShtEn.CheckState = CType(Parameter_array_SGC421_R3(244 - 1, 0), CheckState)
                InputSensorCalib.udLOPCurShtThresh.Value = Parameter_array_SGC421_R3(245 - 1, 0) / Parameter_array_SGC421_R3(245 - 1, 5)
                InputSensorCalib.chLOPCurWarnEn.CheckState = CType(Parameter_array_SGC421_R3(246 - 1, 0), CheckState)
                InputSensorCalib.udLOPCurWarnThresh.Value = Parameter_array_SGC421_R3(247 - 1, 0) / Parameter_array_SGC421_R3(247 - 1, 5)
                ' Parameter 248 is the same S3 fault action written in the first pass.
                InputSensorCalib.cbS3CircuitFaultAction.SelectedIndex = Parameter_array_SGC421_R3(248 - 1, 0)
            End If
            ' The coolant source is written again on the same condition, using the coolant box.
            If frmEngine.cbEngNewEngType.SelectedIndex <> 0 And frmEngine.chEngNewCoolTemp.CheckState = CheckState.Unchecked Then
                ' This repeats the coolant source from parameter 142 when the coolant box is
                ' unchecked.
                InputSensorCalib.cbAnalogHwtSource.SelectedIndex = Parameter_array_SGC421_R3(142 - 1, 0)
            End If
            ' The conditions above do not read check boxes 436 to 438, so placing these lines
            ' after those blocks does not affect them.
            frmEngine.chEngNewRunHrs.CheckState = CType(Parameter_array_SGC421_R3(436 - 1, 0), CheckState)
            frmEngine.chEngNewBattVolt.CheckState = CType(Parameter_array_SGC421_R3(437 - 1, 0), CheckState)
            frmEngine.chEngNewSpeed.CheckState = CType(Parameter_array_SGC421_R3(438 - 1, 0), CheckState)
            ' The requested speed, the two addresses and the delays below are shown raw, with no
            ' divisor.
            frmEngine.udEngNewEngReqSpeed.Value = Parameter_array_SGC421_R3(439 - 1, 0)
            ' The start-stop and preheat flags are parameters 440 and 441.
            frmEngine.chEngNewStartStop.CheckState = CType(Parameter_array_SGC421_R3(440 - 1, 0), CheckState)
            frmEngine.chEngNewPreheat.CheckState = CType(Parameter_array_SGC421_R3(441 - 1, 0), CheckState)
            ' Both addresses are restored raw, so each stored number must fall within its
            ' control's range.
            frmEngine.udEngNewEngSGCAddress.Value = Parameter_array_SGC421_R3(442 - 1, 0)
            frmEngine.udEngNewEngECUAddress.Value = Parameter_array_SGC421_R3(443 - 1, 0)
            ' The communication failure activation uses a different second argument than the other
            ' activation combos (212 rather than 55), so it is filled from a different list.
            frmEngine.cbEngNewComFailAct.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R3(444 - 1, 0), 157)
            frmEngine.cbEngNewComFailActiv.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R3(445 - 1, 0), 212)
            ' The communication failure delay is shown raw.
            frmEngine.udEngNewComFailActivDelay.Value = Parameter_array_SGC421_R3(446 - 1, 0)
            ' The amber, red, malfunction and protection alarms each use action, activation and
            ' delay, at 447 to 449, 450 to 452, 453 to 455 and 456 to 458. Actions use 157 and
            ' activations use 55.
            frmEngine.cbEngNewAmberAct.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R3(447 - 1, 0), 157)
            frmEngine.cbEngNewAmberActiv.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R3(448 - 1, 0), 55)
            frmEngine.udEngNewAmberDelay.Value = Parameter_array_SGC421_R3(449 - 1, 0)
            frmEngine.cbEngNewRedAct.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R3(450 - 1, 0), 157)
            frmEngine.cbEngNewRedActiv.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R3(451 - 1, 0), 55)
            frmEngine.udEngNewRedDelay.Value = Parameter_array_SGC421_R3(452 - 1, 0)
            frmEngine.cbEngNewMalfunAct.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R3(453 - 1, 0), 157)
            frmEngine.cbEngNewMalfunActiv.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R3(454 - 1, 0), 55)
            frmEngine.udEngNewMalfunDelay.Value = Parameter_array_SGC421_R3(455 - 1, 0)
            frmEngine.cbEngNewProtectAct.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R3(456 - 1, 0), 157)
            frmEngine.cbEngNewProtectActiv.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R3(457 - 1, 0), 55)
            frmEngine.udEngNewProtectDelay.Value = Parameter_array_SGC421_R3(458 - 1, 0)
            ' The low and high level limits alternate enable and threshold from 459 to 466, with
            ' each threshold on its row's divisor.
            frmEngine.chEngLowLvlShut.CheckState = CType(Parameter_array_SGC421_R3(459 - 1, 0), CheckState)
            frmEngine.udEngLowLvlShutThresh.Value = Parameter_array_SGC421_R3(460 - 1, 0) / Parameter_array_SGC421_R3(460 - 1, 5)
            frmEngine.chEngLowLvlWar.CheckState = CType(Parameter_array_SGC421_R3(461 - 1, 0), CheckState)
            frmEngine.udEngLowLvlWarThresh.Value = Parameter_array_SGC421_R3(462 - 1, 0) / Parameter_array_SGC421_R3(462 - 1, 5)
            frmEngine.chEngHighLvlShut.CheckState = CType(Parameter_array_SGC421_R3(463 - 1, 0), CheckState)
            frmEngine.udEngHighLvlShutThresh.Value = Parameter_array_SGC421_R3(464 - 1, 0) / Parameter_array_SGC421_R3(464 - 1, 5)
            frmEngine.chEngHighLvlWar.CheckState = CType(Parameter_array_SGC421_R3(465 - 1, 0), CheckState)
            frmEngine.udEngHighLvlWarThresh.Value = Parameter_array_SGC421_R3(466 - 1, 0) / Parameter_array_SGC421_R3(466 - 1, 5)

            ' New DateTimeFormatInfo starts from culture-independent settings. Only the short date
            ' pattern and the date separator are changed before the parse below.
            Dim DateFormat1 As New DateTimeFormatInfo
            DateFormat1.ShortDatePattern = "dd/MM/yyyy"
            DateFormat1.DateSeparator = "/"
            ' The service due date is built from three parameters as day/month/year text. For
            ' example, 5, 3 and the year give "5/3/<year>". Single-digit parts still parse under
            ' the dd/MM/yyyy pattern below.
            Dim _MntacSerDueDate As String = Parameter_array_SGC421_R3(469 - 1, 0) & "/" & Parameter_array_SGC421_R3(470 - 1, 0) & "/" & Parameter_array_SGC421_R3(471 - 1, 0)
            ' The maintenance action (467) and hours (468) come before the three date parts at 469
            ' to 471.
            frmMaintenance.cbMnanceAction.SelectedIndex = Parameter_array_SGC421_R3(467 - 1, 0)
            ' The maintenance hours use their row's column 5 divisor.
            frmMaintenance.udMnanceHrsValue.Value = Parameter_array_SGC421_R3(468 - 1, 0) / Parameter_array_SGC421_R3(468 - 1, 5)
            ' Parsing uses DateFormat1, so the first number is always taken as the day regardless
            ' of the machine's culture. A day or month that does not exist throws and ends the
            ' fill with False.
            frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(_MntacSerDueDate, DateFormat1)

            ''E1 GOVERNOR VALUES

            frmGovernor.cbGovActApp.SelectedIndex = Parameter_array_SGC421_R3(472 - 1, 0)
            ' The actuator application is restored by position, and speed 473 uses the column 5
            ' divisor.
            frmGovernor.udActSpeed1.Value = Parameter_array_SGC421_R3(473 - 1, 0) / Parameter_array_SGC421_R3(473 - 1, 5)
            frmGovernor.cbActDir1.SelectedIndex = Parameter_array_SGC421_R3(474 - 1, 0)
            ' The governing mode is restored by position.
            frmGovernor.cbGoverningModepGen1.SelectedIndex = Parameter_array_SGC421_R3(475 - 1, 0)
            ' The economy set speed is read from parameter 508, the same row used for
            ' udGenSetSpeed below.
            frmGovernor.udEcoSetSpeed.Value = Parameter_array_SGC421_R3(508 - 1, 0) / Parameter_array_SGC421_R3(508 - 1, 5)
            ' The economy settings 476 to 483 each use their own row's divisor.
            frmGovernor.udEcoRPMRecovery.Value = Parameter_array_SGC421_R3(476 - 1, 0) / Parameter_array_SGC421_R3(476 - 1, 5)
            frmGovernor.udEcoLowVoltRec.Value = Parameter_array_SGC421_R3(477 - 1, 0) / Parameter_array_SGC421_R3(477 - 1, 5)
            frmGovernor.udEcoLowLoadEntry.Value = Parameter_array_SGC421_R3(478 - 1, 0) / Parameter_array_SGC421_R3(478 - 1, 5)
            frmGovernor.udEcoLowLoadExit.Value = Parameter_array_SGC421_R3(479 - 1, 0) / Parameter_array_SGC421_R3(479 - 1, 5)
            frmGovernor.udEcoRecovTime.Value = Parameter_array_SGC421_R3(480 - 1, 0) / Parameter_array_SGC421_R3(480 - 1, 5)
            frmGovernor.udEcoLowSatuVolt.Value = Parameter_array_SGC421_R3(481 - 1, 0) / Parameter_array_SGC421_R3(481 - 1, 5)
            frmGovernor.udEcoStepUpRate.Value = Parameter_array_SGC421_R3(482 - 1, 0) / Parameter_array_SGC421_R3(482 - 1, 5)
            frmGovernor.udEcoStepDownRate.Value = Parameter_array_SGC421_R3(483 - 1, 0) / Parameter_array_SGC421_R3(483 - 1, 5)
            ' The governor table has 11 pairs (i = 0 to 10), not 10. Rows 483-504 hold parameters
            ' 484-505, ending before the set speed selection at 506. The y values are shown raw,
            ' with no divisor.
            For i As Integer = 0 To 10
                ' In each pair, x is on the lower row. For example, i = 10 reads rows 503 and 504,
                ' which are parameters 504 and 505.
                frmGovernor.tbRpmLoadx(i).Text = Parameter_array_SGC421_R3(483 + (2 * i), 0).ToString
                frmGovernor.tbRpmLoady(i).Text = CStr(Parameter_array_SGC421_R3(484 + (2 * i), 0))

            Next
            ' The set speed selection is matched by text with second argument 202, after the table
            ' has been filled.
            frmGovernor.cbSetSpeedSel1.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R3(506 - 1, 0), 202)
            ' Droop and crank boost are shown raw, with no divisor.
            frmGovernor.udDroop1.Value = Parameter_array_SGC421_R3(507 - 1, 0)
            ' This reads the same row as the economy set speed, so both controls show the same
            ' value.
            frmGovernor.udGenSetSpeed.Value = Parameter_array_SGC421_R3(508 - 1, 0) / Parameter_array_SGC421_R3(508 - 1, 5)
            ' The generator PID and loading settings use 509 to 515.
            frmGovernor.udGenPIDKp.Value = Parameter_array_SGC421_R3(509 - 1, 0) / Parameter_array_SGC421_R3(509 - 1, 5)
            frmGovernor.udGenPIDKi.Value = Parameter_array_SGC421_R3(510 - 1, 0) / Parameter_array_SGC421_R3(510 - 1, 5)
            frmGovernor.udGenPIDKd.Value = Parameter_array_SGC421_R3(511 - 1, 0) / Parameter_array_SGC421_R3(511 - 1, 5)
            frmGovernor.udGenDither.Value = Parameter_array_SGC421_R3(512 - 1, 0) / Parameter_array_SGC421_R3(512 - 1, 5)
            frmGovernor.udGenGSTrigger.Value = Parameter_array_SGC421_R3(513 - 1, 0) / Parameter_array_SGC421_R3(513 - 1, 5)
            frmGovernor.udGenLoadFact.Value = Parameter_array_SGC421_R3(514 - 1, 0) / Parameter_array_SGC421_R3(514 - 1, 5)
            frmGovernor.udGenUnloadFact.Value = Parameter_array_SGC421_R3(515 - 1, 0) / Parameter_array_SGC421_R3(515 - 1, 5)
            ' The engine block mirrors the generator block eight numbers later: set speed 516
            ' against 508, Kp 517 against 509, and so on up to the unload factor at 523.
            frmGovernor.udEngSetSpeed.Value = Parameter_array_SGC421_R3(516 - 1, 0) / Parameter_array_SGC421_R3(516 - 1, 5)
            frmGovernor.udEngPIDKp.Value = Parameter_array_SGC421_R3(517 - 1, 0) / Parameter_array_SGC421_R3(517 - 1, 5)
            frmGovernor.udEngPIDKi.Value = Parameter_array_SGC421_R3(518 - 1, 0) / Parameter_array_SGC421_R3(518 - 1, 5)
            frmGovernor.udEngPIDKd.Value = Parameter_array_SGC421_R3(519 - 1, 0) / Parameter_array_SGC421_R3(519 - 1, 5)
            frmGovernor.udEngDither.Value = Parameter_array_SGC421_R3(520 - 1, 0) / Parameter_array_SGC421_R3(520 - 1, 5)
            frmGovernor.udEngGSTrigger.Value = Parameter_array_SGC421_R3(521 - 1, 0) / Parameter_array_SGC421_R3(521 - 1, 5)
            frmGovernor.udEngLoadFact.Value = Parameter_array_SGC421_R3(522 - 1, 0) / Parameter_array_SGC421_R3(522 - 1, 5)
            frmGovernor.udEngUnloadFact.Value = Parameter_array_SGC421_R3(523 - 1, 0) / Parameter_array_SGC421_R3(523 - 1, 5)
            ' Crank boost, parameter 524, is shown raw.
            frmGovernor.udCrankBoost1.Value = Parameter_array_SGC421_R3(524 - 1, 0)
            ' The final governor timings and speeds, 525 to 530, use their rows' divisors.
            frmGovernor.udInitLowSpdDelay.Value = Parameter_array_SGC421_R3(525 - 1, 0) / Parameter_array_SGC421_R3(525 - 1, 5)
            frmGovernor.udInitLowSpd.Value = Parameter_array_SGC421_R3(526 - 1, 0) / Parameter_array_SGC421_R3(526 - 1, 5)
            frmGovernor.udPidTrigSpd.Value = Parameter_array_SGC421_R3(527 - 1, 0) / Parameter_array_SGC421_R3(527 - 1, 5)
            frmGovernor.udRampUpTime.Value = Parameter_array_SGC421_R3(528 - 1, 0) / Parameter_array_SGC421_R3(528 - 1, 5)
            frmGovernor.udPIDOnTime.Value = Parameter_array_SGC421_R3(529 - 1, 0) / Parameter_array_SGC421_R3(529 - 1, 5)
            ' Run steps, parameter 530, is the highest parameter number this method reads.
            frmGovernor.udRunSteps.Value = Parameter_array_SGC421_R3(530 - 1, 0) / Parameter_array_SGC421_R3(530 - 1, 5)



            '' USER STRING
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings32(0).ToString().TrimEnd()
            ' The names come from Aux_Inputs_Strings32, a separate list from the parameter array.
            ' TrimEnd removes trailing white space, so padding at the end of a stored name does
            ' not reach the text box, while leading spaces are kept. A slot holding Nothing makes
            ' ToString throw, and the fill ends with False.
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings32(1).ToString().TrimEnd()
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings32(2).ToString().TrimEnd()
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings32(3).ToString().TrimEnd()
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings32(4).ToString().TrimEnd()
            DigitalInputs.tbDI2FName.Text = Aux_Inputs_Strings32(5).ToString().TrimEnd()
            DigitalInputs.tbDI2GName.Text = Aux_Inputs_Strings32(6).ToString().TrimEnd()
            DigitalInputs.tbDI2HName.Text = Aux_Inputs_Strings32(7).ToString().TrimEnd()
            ' Slots 0 to 8 follow the order of the nine input blocks, A to I, on the DigitalInputs
            ' screen.
            DigitalInputs.tbDI2IName.Text = Aux_Inputs_Strings32(8).ToString().TrimEnd()
            ' Slots 9 to 19 hold the sensor-screen input and alarm names, in the order listed
            ' below.
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings32(9).ToString().TrimEnd()
            ' Slot 10 names the input whose settings come from parameters 108 to 112.
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings32(10).ToString().TrimEnd()
            ' Slot 11 names the engine temperature digital input, whose settings come from
            ' parameters 143 to 147.
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings32(11).ToString().TrimEnd()
            InputSensorCalib.tbDIMName.Text = Aux_Inputs_Strings32(12).ToString().TrimEnd()
            InputSensorCalib.tbDINName.Text = Aux_Inputs_Strings32(13).ToString().TrimEnd()
            InputSensorCalib.tbDIOName.Text = Aux_Inputs_Strings32(14).ToString().TrimEnd()
            InputSensorCalib.tbS4DigitalInputName.Text = Aux_Inputs_Strings32(15).ToString().TrimEnd()
            ' Slots 16 to 19 hold the sensor alarm names for S1 to S4, in that order.
            InputSensorCalib.tbS1AuxiliaryName.Text = Aux_Inputs_Strings32(16).ToString().TrimEnd()
            InputSensorCalib.tbS2AuxName.Text = Aux_Inputs_Strings32(17).ToString().TrimEnd()
            InputSensorCalib.tbS3AuxSensorAlarmName.Text = Aux_Inputs_Strings32(18).ToString().TrimEnd()
            InputSensorCalib.tbS4AuxSensorAlarmName.Text = Aux_Inputs_Strings32(19).ToString().TrimEnd()
            ' Slot 20 of the string list holds the profile identifier rather than an input name.
            frmModule.tbProfileId.Text = Aux_Inputs_Strings32(20).ToString().TrimEnd()


        Catch ex As Exception
            ' The exception is dropped here. The caller only sees False, not which parameter or
            ' control failed.
            Return False
        End Try

        ' True is reached only when every assignment above completed without an exception.
        Return True

    End Function
#End Region

End Module
