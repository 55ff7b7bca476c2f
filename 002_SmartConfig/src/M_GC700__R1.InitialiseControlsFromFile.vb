' Fills the configuration form controls (module, digital input, sensor calibration, output, timer,
' generator, mains, engine, maintenance and governor) from the shared two-dimensional array
' Parameter_array_GC700_R1 and the name strings in myDefinitions.Aux_Inputs_Strings. Both must
' already be loaded before the function is called. Each array row is one parameter. Column 0 holds
' its raw stored value, and where a control needs engineering units, column 5 of the same row
' holds the divisor that scales it. Some assignments depend on controls set earlier in the same
' pass, so the order of the statements matters. Any exception ends the pass at that point and the
' function returns False, which leaves earlier controls updated and later ones untouched.
Partial Module M_GC700__R1


    '===============================================================================
    '   Functions    
    '===============================================================================

    ' Returns True if all form controls were initialised.
    ' Sub Initialises all Form Controls to their corresponding values as read from 
    ' Factory Settings File. All data manipulations such as multipications/dividing with
    ' scale factors for form controls to take as input is taken care off in this sub. 
    Public Function InitialiseControlsFromFile_GC700_R1() As Boolean


        ' Display Controls for General Tab
        Try

            ' Row indexes match the trailing hex comments (0x00B is row 11). Integers assigned to
            ' SelectedIndex must lie between -1 and the item count minus one, or the ComboBox
            ' throws and the Catch returns False. Integers assigned to CheckState map to the
            ' CheckState enum: 0 is Unchecked, 1 is Checked and 2 is Indeterminate.
            frmModule.cbPowerOnMode.SelectedIndex = Parameter_array_GC700_R1(0, 0)             '0x000
            frmModule.chPowerOnLampTest.CheckState = Parameter_array_GC700_R1(1, 0)      '0x001
            frmModule.chDeepSleepEn.CheckState = Parameter_array_GC700_R1(2, 0)                '0x002
            frmModule.chHistogramEn.CheckState = Parameter_array_GC700_R1(3, 0)                '0x003
            frmModule.chAutoClearWarningEnable.CheckState = Parameter_array_GC700_R1(4, 0)  '0x004
            frmModule.cbLanguage.SelectedIndex = Parameter_array_GC700_R1(5, 0)                '0x005    
            frmModule.udContrast.Value = Parameter_array_GC700_R1(6, 0)                        '0x006
            frmModule.chPowerSaveMode.CheckState = Parameter_array_GC700_R1(7, 0)             '0x007
            frmModule.cbCommMode.SelectedIndex = Parameter_array_GC700_R1(8, 0)                 '0x008
            ' The Modbus slave address is pushed through Text as a string instead of through
            ' Value, so the up-down control parses it itself.
            frmModule.udMBSlave.Text = (Parameter_array_GC700_R1(9, 0)).ToString                 '0x009
            ' The row index here comes from the named value NumberOfAuxiliaryStings1X rather than
            ' a literal, so changing that value moves which row feeds the baud-rate combo.
            frmModule.cbMBBaudrate.SelectedIndex = Parameter_array_GC700_R1(NumberOfAuxiliaryStings1X, 0)                 '0x00A
            frmModule.cbParityBit.SelectedIndex = Parameter_array_GC700_R1(11, 0)                 '0x00B

            ' Display Controls for Scheduler Tab
            frmModule.cbSchedEnable1.CheckState = (Parameter_array_GC700_R1(12, 0))                '0X00C
            ' This must be set before the If below, because the branch tests the SelectedItem that
            ' this index selects.
            frmModule.cbShedOccur1.SelectedIndex = Parameter_array_GC700_R1(13, 0)            '0X00D


            ' Row 14 has two meanings. When the occurrence item is the string "Weekly" it is a
            ' weekday list index, otherwise it is a day of the month. Any other item text,
            ' including no selection, takes the monthly path.
            If frmModule.cbShedOccur1.SelectedItem = "Weekly" Then

                frmModule.cbSchedulerWeekDay1.SelectedIndex = Parameter_array_GC700_R1(14, 0)      '0X00E(for weekly)
            Else
                frmModule.udSchedulerMonthDay1.Value = Parameter_array_GC700_R1(14, 0)      '0X00E(for monthly)
            End If

            ' intHours and intMins are reused for the second scheduler further down, and they are
            ' reset there first.
            Dim intHours As Integer = 0
            Dim intMins As Integer = 0
            Dim FormatProvider As New System.Globalization.DateTimeFormatInfo()  'used for formatting time
            FormatProvider.TimeSeparator = ":"

            ' The start time is stored as a single HHMM integer. For example, 1430 gives 1430 \
            ' 100 = 14 hours and 1430 Mod 100 = 30 minutes.
            Dim tempVar As Integer = Parameter_array_GC700_R1(15, 0)
            intHours = (tempVar \ 100)                                                 ' split HHMM into hours and minutes
            intMins = (tempVar Mod 100)
            ' The time is built on today's date from midnight. AddMinutes carries any overflow
            ' into the hours, so a stored 1075 becomes 10 hours plus 75 minutes, which shows as
            ' 11:15.
            frmModule.dtpSchedulerStartTime1.Value = Today.AddHours(intHours).AddMinutes(intMins)          '0X00F

            Dim intDuration As Integer = 0
            ' Duration uses the same HHMM packing. A stored 230 gives 2 in the hours box and 30 in
            ' the minutes box. A part outside a NumericUpDown's Minimum to Maximum range throws,
            ' and the Catch turns that into a False result.
            intDuration = Parameter_array_GC700_R1(16, 0)
            frmModule.udSchedDurationHrs1.Value = intDuration \ 100
            frmModule.udSchedDurationMins1.Value = intDuration Mod 100     '0X010 

            frmModule.chSchdLoadEn1.CheckState = Parameter_array_GC700_R1(17, 0)              '0X011

            ' Scheduler 2 repeats scheduler 1's layout six rows later: enable at 18, occurrence at
            ' 19, day at 20, start time at 21, duration at 22 and load enable at 23.
            frmModule.cbSchedEnable2.CheckState = (Parameter_array_GC700_R1(18, 0))               '0X012
            frmModule.cbShedOccur2.SelectedIndex = Parameter_array_GC700_R1(19, 0)           '0X013


            ' As with scheduler 1, the occurrence combo must be set first, because its
            ' SelectedItem picks whether row 20 is a weekday index or a day of the month.
            If frmModule.cbShedOccur2.SelectedItem = "Weekly" Then

                frmModule.cbSchedulerWeekDay2.SelectedIndex = Parameter_array_GC700_R1(20, 0)     '0X014
            Else
                frmModule.udSchedulerMonthDay2.Value = Parameter_array_GC700_R1(20, 0)
            End If

            ' The counters are cleared before reuse, although the split below overwrites both
            ' anyway.
            intHours = 0
            intMins = 0
            Dim FormatProvider1 As New System.Globalization.DateTimeFormatInfo()
            FormatProvider1.TimeSeparator = ":"

            ' Row 21 holds HHMM packing, for example 0905 gives 9 hours and 5 minutes.
            Dim tempVar2 As Integer = Parameter_array_GC700_R1(21, 0)
            intHours = (tempVar2 \ 100)
            intMins = (tempVar2 Mod 100)
            frmModule.dtpSchedulerStartTime2.Value = Today.AddHours(intHours).AddMinutes(intMins)          '0X015

            ' intDuration is reused. Row 22 holds the second scheduler's HHMM-packed duration.
            intDuration = Parameter_array_GC700_R1(22, 0)

            frmModule.udSchedDurationHrs2.Value = intDuration \ 100
            frmModule.udSchedDurationMins2.Value = intDuration Mod 100               '0X016


            frmModule.chSchdLoadEn2.CheckState = Parameter_array_GC700_R1(23, 0)              '0X017



            ' The Cyclic DG Mode is saved from 0x018 to 0x01A
            frmModule.cbCyclicDGMode.CheckState = Parameter_array_GC700_R1(24, 0)               ' 0x018    Cyclic DG Start Checckbox
            ' The cyclic off and on times are copied raw, with no column-5 scaling.
            frmModule.udCyclicDGModeOff.Value = Parameter_array_GC700_R1(25, 0)           ' 0x019    Cyclic DG Start Off Time
            frmModule.udCyclicDGModeOn.Value = Parameter_array_GC700_R1(26, 0)             ' 0x01A    Cyclic DG Start on Time


            ' Digital Inputs tab 

            DigitalInputs.cbDIASource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC700_R1(27, 0), 33)   'DIA-- 0x01B
            ' Each digital input takes five consecutive rows: source, polarity, action, activation
            ' and delay. DIA uses rows 27 to 31, DIB 32 to 36, DIC 37 to 41, DID 42 to 46 and DIE
            ' 47 to 51. Only the source is converted to display text, through
            ' MyFunctions.GetStringFromInteger with the second argument 33, and it is chosen by
            ' SelectedItem. The other four are list indexes or raw numbers.
            DigitalInputs.cbDIAPolarity.SelectedIndex = Parameter_array_GC700_R1(28, 0)
            DigitalInputs.cbDIAAction.SelectedIndex = Parameter_array_GC700_R1(29, 0)
            DigitalInputs.cbDIAActiv.SelectedIndex = Parameter_array_GC700_R1(30, 0)
            ' The delay is taken unscaled into the NumericUpDown. A value outside its range throws
            ' and ends the pass.
            DigitalInputs.udDIADelay.Value = Parameter_array_GC700_R1(31, 0)
            'DIA

            DigitalInputs.cbDIBSource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC700_R1(32, 0), 33)   'DIB-- 0x020
            ' DIB follows the same five-row pattern, starting at source row 32.
            DigitalInputs.cbDIBPolarity.SelectedIndex = Parameter_array_GC700_R1(33, 0)
            DigitalInputs.cbDIBAction.SelectedIndex = Parameter_array_GC700_R1(34, 0)
            DigitalInputs.cbDIBActiv.SelectedIndex = Parameter_array_GC700_R1(35, 0)
            DigitalInputs.udDIBDelay.Value = Parameter_array_GC700_R1(36, 0)
            'DIB

            DigitalInputs.cbDICSource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC700_R1(37, 0), 33)   'DIC-- 0x025
            ' DIC follows the same five-row pattern, starting at source row 37.
            DigitalInputs.cbDICPolarity.SelectedIndex = Parameter_array_GC700_R1(38, 0)
            DigitalInputs.cbDICAction.SelectedIndex = Parameter_array_GC700_R1(39, 0)
            DigitalInputs.cbDICActiv.SelectedIndex = Parameter_array_GC700_R1(40, 0)
            DigitalInputs.udDICDelay.Value = Parameter_array_GC700_R1(41, 0)
            'DIC

            DigitalInputs.cbDIDSource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC700_R1(42, 0), 33)   'DID-- 0x02A
            ' DID follows the same five-row pattern, starting at source row 42.
            DigitalInputs.cbDIDPolarity.SelectedIndex = Parameter_array_GC700_R1(43, 0)
            DigitalInputs.cbDIDAction.SelectedIndex = Parameter_array_GC700_R1(44, 0)
            DigitalInputs.cbDIDActiv.SelectedIndex = Parameter_array_GC700_R1(45, 0)
            DigitalInputs.udDIDDelay.Value = Parameter_array_GC700_R1(46, 0)
            'DID

            DigitalInputs.cbDIESource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC700_R1(47, 0), 33)   'DIE-- 0x02F
            ' DIE follows the same five-row pattern, starting at source row 47.
            DigitalInputs.cbDIEPolarity.SelectedIndex = Parameter_array_GC700_R1(48, 0)
            DigitalInputs.cbDIEAction.SelectedIndex = Parameter_array_GC700_R1(49, 0)
            DigitalInputs.cbDIEActiv.SelectedIndex = Parameter_array_GC700_R1(50, 0)
            DigitalInputs.udDIEDelay.Value = Parameter_array_GC700_R1(51, 0)
            'DIE

            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = Parameter_array_GC700_R1(118, 0) 'AnaLOPResSource  0x076
            ' The three analog source selectors come from scattered rows (118, 52 and 83), each
            ' placed just before its sensor's digital-input block.
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = Parameter_array_GC700_R1(52, 0)
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = Parameter_array_GC700_R1(83, 0)
            'DI Sources

            ' Input and Sensor Calibration tab
            InputSensorCalib.cbEngineTempDISource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC700_R1(53, 0), 33)
            ' The sensor digital inputs reuse the five-row pattern: engine temperature at 53 to
            ' 57, DIH at 84 to 88, S4 at 150 to 154 and LOP resistive at 119 to 123. Each source
            ' is again decoded with GetStringFromInteger and the argument 33.
            InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex = Parameter_array_GC700_R1(54, 0)
            InputSensorCalib.cbEngineTempDIAction.SelectedIndex = Parameter_array_GC700_R1(55, 0)
            InputSensorCalib.cbEngineTempDIActivation.SelectedIndex = Parameter_array_GC700_R1(56, 0)
            InputSensorCalib.udEngineTempDIDelay.Value = Parameter_array_GC700_R1(57, 0)

            InputSensorCalib.cbDIHSource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC700_R1(84, 0), 33)
            InputSensorCalib.cbDIHPolarity.SelectedIndex = Parameter_array_GC700_R1(85, 0)
            InputSensorCalib.cbDIHAction.SelectedIndex = Parameter_array_GC700_R1(86, 0)
            InputSensorCalib.cbDIHActiv.SelectedIndex = Parameter_array_GC700_R1(87, 0)
            InputSensorCalib.udDIHDelay.Value = Parameter_array_GC700_R1(88, 0)


            ' The S4 sensor selection is set here, ahead of its settings, because its SelectedItem
            ' text chooses how the S4 calibration table is filled further down.
            InputSensorCalib.cbS4SensorSelection.SelectedIndex = Parameter_array_GC700_R1(149, 0)
            InputSensorCalib.cbS4DigitalInputSource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC700_R1(150, 0), 33)
            InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex = Parameter_array_GC700_R1(151, 0)
            InputSensorCalib.cbS4DigitalInputAction.SelectedIndex = Parameter_array_GC700_R1(152, 0)
            InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex = Parameter_array_GC700_R1(153, 0)
            InputSensorCalib.udS4DigitalInputDelay.Value = Parameter_array_GC700_R1(154, 0)

            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC700_R1(119, 0), 33)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex = Parameter_array_GC700_R1(120, 0)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex = Parameter_array_GC700_R1(121, 0)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex = Parameter_array_GC700_R1(122, 0)
            InputSensorCalib.udLOPResistiveDIDelay.Value = Parameter_array_GC700_R1(123, 0)


            InputSensorCalib.chEngineTempShutdownEnable.CheckState = Parameter_array_GC700_R1(58, 0)
            ' Thresholds are raw values divided by their row's column-5 divisor. For example, a
            ' raw 1050 with a divisor of 10 shows 105. The quotient has to fit the up-down
            ' control's range, or the assignment throws.
            InputSensorCalib.udEngineTempShutdownThreshold.Value = Parameter_array_GC700_R1(59, 0) / Parameter_array_GC700_R1(59, 5)
            InputSensorCalib.chEngineTempWarningEnable.CheckState = Parameter_array_GC700_R1(60, 0)
            InputSensorCalib.udEngineTempWarningThreshold.Value = Parameter_array_GC700_R1(61, 0) / Parameter_array_GC700_R1(61, 5)
            InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex = Parameter_array_GC700_R1(62, 0)

            InputSensorCalib.chFlsShutdownEnable.CheckState = Parameter_array_GC700_R1(89, 0)
            ' Fuel rows 89 to 97 hold shutdown and warning pairs, then capacity, the theft alarm
            ' and its threshold, then action and reference, with the numeric ones scaled by column
            ' 5.
            InputSensorCalib.udFuelShutThresh.Value = Parameter_array_GC700_R1(90, 0) / Parameter_array_GC700_R1(90, 5)
            InputSensorCalib.chFlsWarningEnable.CheckState = Parameter_array_GC700_R1(91, 0)
            InputSensorCalib.udFuelNotThresh.Value = Parameter_array_GC700_R1(92, 0) / Parameter_array_GC700_R1(92, 5)
            InputSensorCalib.udFuelCap.Value = Parameter_array_GC700_R1(93, 0) / Parameter_array_GC700_R1(93, 5)
            InputSensorCalib.chFuelTheftAlarm.CheckState = Parameter_array_GC700_R1(94, 0)
            InputSensorCalib.udFuelTheftTh.Value = Parameter_array_GC700_R1(95, 0) / Parameter_array_GC700_R1(95, 5)
            InputSensorCalib.cbFuelAction.SelectedIndex = Parameter_array_GC700_R1(96, 0)
            InputSensorCalib.cbFlsReference.SelectedIndex = Parameter_array_GC700_R1(97, 0)

            InputSensorCalib.chLOPShutDownEnable.CheckState = Parameter_array_GC700_R1(124, 0)
            ' LOP resistive settings occupy rows 124 to 128, with the two thresholds scaled by
            ' their own column-5 divisors.
            InputSensorCalib.udLOPShutDownThreshold.Value = Parameter_array_GC700_R1(125, 0) / Parameter_array_GC700_R1(125, 5)
            InputSensorCalib.chLOPLevelWarningEnable.CheckState = Parameter_array_GC700_R1(126, 0)
            InputSensorCalib.udLOPWarningThreshold.Value = Parameter_array_GC700_R1(127, 0) / Parameter_array_GC700_R1(127, 5)
            InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex = Parameter_array_GC700_R1(128, 0)

            InputSensorCalib.chS4ShutdownEnable.CheckState = Parameter_array_GC700_R1(155, 0)
            ' The S4 thresholds at rows 156 and 158 are divided by the column-5 divisors of rows
            ' 125 and 127, the same ones the LOP thresholds above use, so they share those scale
            ' factors.
            InputSensorCalib.udS4ShutdownThreshold.Value = Parameter_array_GC700_R1(156, 0) / Parameter_array_GC700_R1(125, 5)
            InputSensorCalib.chS4WarningEnable.CheckState = Parameter_array_GC700_R1(157, 0)
            InputSensorCalib.udS4WarningThreshold.Value = Parameter_array_GC700_R1(158, 0) / Parameter_array_GC700_R1(127, 5)
            InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex = Parameter_array_GC700_R1(159, 0)

            Dim i_1_To_n As Integer
            ' Each calibration table has 10 points stored as interleaved x,y rows. For index i, x
            ' is at base + 2i and y is at base + 2i + 1. For example, i = 3 reads LOP rows
            ' 135/136, engine temperature rows 69/70 and fuel rows 104/105. The tables span rows
            ' 129 to 148, 63 to 82 and 98 to 117.
            For i_1_To_n = 0 To 9 Step 1
                ' The x values are shown raw, while the y values are divided by their row's
                ' column-5 divisor before being turned into text.
                InputSensorCalib.tbLOPx(i_1_To_n).Text = Parameter_array_GC700_R1(129 + (2 * i_1_To_n), 0).ToString
                InputSensorCalib.tbLOPy(i_1_To_n).Text = (Parameter_array_GC700_R1(130 + (2 * i_1_To_n), 0) / Parameter_array_GC700_R1(130 + (2 * i_1_To_n), 5)).ToString

                InputSensorCalib.tbETx(i_1_To_n).Text = (Parameter_array_GC700_R1(63 + (2 * i_1_To_n), 0)).ToString
                InputSensorCalib.tbETy(i_1_To_n).Text = (Parameter_array_GC700_R1(64 + (2 * i_1_To_n), 0) / Parameter_array_GC700_R1(64 + (2 * i_1_To_n), 5)).ToString

                InputSensorCalib.tbFLSx(i_1_To_n).Text = (Parameter_array_GC700_R1(98 + (2 * i_1_To_n), 0)).ToString
                InputSensorCalib.tbFLSy(i_1_To_n).Text = (Parameter_array_GC700_R1(99 + (2 * i_1_To_n), 0) / Parameter_array_GC700_R1(99 + (2 * i_1_To_n), 5)).ToString


            Next

            ' S4 rows 160 to 179 are read in one of three ways depending on the selected sensor
            ' text. For the 4-20 mA choice, both x and y are scaled by column 5. For the 0-5V
            ' choice, x is divided by a fixed 10, and y by column 5. For any other selection, the
            ' stored rows are ignored and fixed text is shown.
            If InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor (4-20 mA LOP)" Then
                For i_1_To_n = 0 To 9 Step 1
                    InputSensorCalib.tbS4x(i_1_To_n).Text = (Parameter_array_GC700_R1(160 + (2 * i_1_To_n), 0) / Parameter_array_GC700_R1(160 + (2 * i_1_To_n), 5)).ToString
                    InputSensorCalib.tbS4y(i_1_To_n).Text = (Parameter_array_GC700_R1(161 + (2 * i_1_To_n), 0) / Parameter_array_GC700_R1(161 + (2 * i_1_To_n), 5)).ToString
                Next
            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "LOP (0-5V) Sensor" Then
                For i_1_To_n = 0 To 9 Step 1
                    ' A fixed divisor of 10 replaces the column-5 scale for x, so a raw 25 shows
                    ' as "2.5".
                    InputSensorCalib.tbS4x(i_1_To_n).Text = CStr(Parameter_array_GC700_R1(160 + (2 * i_1_To_n), 0) / 10)
                    InputSensorCalib.tbS4y(i_1_To_n).Text = (Parameter_array_GC700_R1(161 + (2 * i_1_To_n), 0) / Parameter_array_GC700_R1(161 + (2 * i_1_To_n), 5)).ToString
                Next

            Else
                For i_1_To_n = 0 To 9 Step 1
                    ' When no known sensor is selected, every point gets x = "4" and a y equal to
                    ' NumberOfAuxiliaryStings1X as text.
                    InputSensorCalib.tbS4x(i_1_To_n).Text = "4"
                    InputSensorCalib.tbS4y(i_1_To_n).Text = CStr(NumberOfAuxiliaryStings1X)
                Next
            End If


            ' Digital outputs A to F use row pairs from 180 to 191: the even row is the source and
            ' the odd row is the polarity. Sources are decoded with GetStringFromInteger using the
            ' argument 113 instead of the 33 used for inputs.
            frmOutputs.cbDOASource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC700_R1(180, 0), 113)
            frmOutputs.cbDOBSource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC700_R1(182, 0), 113)
            frmOutputs.cbDOCSource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC700_R1(184, 0), 113)
            frmOutputs.cbDODSource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC700_R1(186, 0), 113)
            frmOutputs.cbDOESource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC700_R1(188, 0), 113)
            frmOutputs.cbDOFSource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC700_R1(190, 0), 113)

            ' Each polarity comes from the odd row next to its output's source, for example DOA at
            ' 181 beside source 180.
            frmOutputs.cbDOAPol.SelectedIndex = Parameter_array_GC700_R1(181, 0)
            frmOutputs.cbDOBPol.SelectedIndex = Parameter_array_GC700_R1(183, 0)
            frmOutputs.cbDOCPol.SelectedIndex = Parameter_array_GC700_R1(185, 0)
            frmOutputs.cbDODPol.SelectedIndex = Parameter_array_GC700_R1(187, 0)
            frmOutputs.cbDOEPol.SelectedIndex = Parameter_array_GC700_R1(189, 0)
            frmOutputs.cbDOFPol.SelectedIndex = Parameter_array_GC700_R1(191, 0)

            'Timers
            'General
            frmTimers.udCrankTime.Value = Parameter_array_GC700_R1(192, 0) / Parameter_array_GC700_R1(192, 5)
            ' Timer rows 192 to 209 are each scaled by their own column-5 divisor. A raw 150 with
            ' divisor 10 shows 15.
            frmTimers.udCrankRest.Value = Parameter_array_GC700_R1(193, 0) / Parameter_array_GC700_R1(193, 5)
            frmTimers.udManStartDelay.Value = Parameter_array_GC700_R1(194, 0) / Parameter_array_GC700_R1(194, 5)
            frmTimers.udAutoStartDelay.Value = Parameter_array_GC700_R1(195, 0) / Parameter_array_GC700_R1(195, 5)
            frmTimers.udMonOn.Value = Parameter_array_GC700_R1(196, 0) / Parameter_array_GC700_R1(196, 5)
            frmTimers.udMainsTrans.Value = Parameter_array_GC700_R1(197, 0) / Parameter_array_GC700_R1(197, 5)
            frmTimers.udGenTrans.Value = Parameter_array_GC700_R1(198, 0) / Parameter_array_GC700_R1(198, 5)
            frmTimers.udWarmUpDelay.Value = Parameter_array_GC700_R1(199, 0) / Parameter_array_GC700_R1(199, 5)
            frmTimers.udReturnDelay.Value = Parameter_array_GC700_R1(200, 0) / Parameter_array_GC700_R1(200, 5)
            frmTimers.udCoolTime.Value = Parameter_array_GC700_R1(201, 0) / Parameter_array_GC700_R1(201, 5)
            ' The stop-solenoid timer comes from row 203 and the fail-to-stop timer from 202, so
            ' the row order here differs from the statement order.
            frmTimers.udStopSol.Value = Parameter_array_GC700_R1(203, 0) / Parameter_array_GC700_R1(203, 5)
            frmTimers.udFailStop.Value = Parameter_array_GC700_R1(202, 0) / Parameter_array_GC700_R1(202, 5)
            frmTimers.udTransTime.Value = Parameter_array_GC700_R1(204, 0) / Parameter_array_GC700_R1(204, 5)
            frmTimers.udPowerSave.Value = Parameter_array_GC700_R1(205, 0) / Parameter_array_GC700_R1(205, 5)
            frmTimers.udPageDisplay.Value = Parameter_array_GC700_R1(206, 0) / Parameter_array_GC700_R1(206, 5)
            frmTimers.udDeepSleep.Value = Parameter_array_GC700_R1(207, 0) / Parameter_array_GC700_R1(207, 5)
            frmTimers.udAudAlarm.Value = Parameter_array_GC700_R1(208, 0) / Parameter_array_GC700_R1(208, 5)
            frmTimers.udTestMode.Value = Parameter_array_GC700_R1(209, 0) / Parameter_array_GC700_R1(209, 5)

            'Generator Tab
            frmGenerator.rbAltFitYes.Checked = Convert.ToBoolean(Parameter_array_GC700_R1(210, 0))
            frmGenerator.rbAltFitNo.Checked = Not Convert.ToBoolean(Parameter_array_GC700_R1(210, 0))
            frmGenerator.cbPoles.SelectedIndex = Parameter_array_GC700_R1(211, 0)
            frmGenerator.cbACSys.SelectedIndex = Parameter_array_GC700_R1(212, 0)
            frmGenerator.udLoadVolt.Value = Parameter_array_GC700_R1(213, 0) / Parameter_array_GC700_R1(213, 5)
            frmGenerator.udLoadFreq.Value = Parameter_array_GC700_R1(214, 0) / Parameter_array_GC700_R1(214, 5)
            frmGenerator.chAltPhRevDetection.CheckState = Parameter_array_GC700_R1(215, 0)
            frmGenerator.cbDGPhaseRotAct.SelectedIndex = Parameter_array_GC700_R1(216, 0)
            frmGenerator.cbLMAutoLoadTfr.CheckState = Parameter_array_GC700_R1(217, 0)   '0x0D9

            frmGenerator.chUVShut.CheckState = Parameter_array_GC700_R1(218, 0)
            ' Generator voltage and frequency limits are read as enable and threshold pairs. The
            ' shutdown pairs are at 218/219, 222/223, 226/227 and 230/231, and the warning pairs
            ' are at 220/221, 224/225, 228/229 and 232/233, so the statement order interleaves the
            ' rows.
            frmGenerator.udUVShutTh.Value = Parameter_array_GC700_R1(219, 0) / Parameter_array_GC700_R1(219, 5)
            frmGenerator.chOVShut.CheckState = Parameter_array_GC700_R1(222, 0)
            frmGenerator.udOVShutTh.Value = Parameter_array_GC700_R1(223, 0) / Parameter_array_GC700_R1(223, 5)
            frmGenerator.chUVWar.CheckState = Parameter_array_GC700_R1(220, 0)
            frmGenerator.udUVWarTh.Value = Parameter_array_GC700_R1(221, 0) / Parameter_array_GC700_R1(221, 5)
            frmGenerator.chOVWar.CheckState = Parameter_array_GC700_R1(224, 0)
            frmGenerator.udOVWarTh.Value = Parameter_array_GC700_R1(225, 0) / Parameter_array_GC700_R1(225, 5)
            frmGenerator.chUFShut.CheckState = Parameter_array_GC700_R1(226, 0)
            frmGenerator.udUFShutTh.Value = Parameter_array_GC700_R1(227, 0) / Parameter_array_GC700_R1(227, 5)
            frmGenerator.chOFShut.CheckState = Parameter_array_GC700_R1(230, 0)
            frmGenerator.udOFShutTh.Value = Parameter_array_GC700_R1(231, 0) / Parameter_array_GC700_R1(231, 5)
            frmGenerator.chUFWar.CheckState = Parameter_array_GC700_R1(228, 0)
            frmGenerator.udUFWarTh.Value = Parameter_array_GC700_R1(229, 0) / Parameter_array_GC700_R1(229, 5)
            frmGenerator.chOFWar.CheckState = Parameter_array_GC700_R1(232, 0)
            frmGenerator.udOFWarTh.Value = Parameter_array_GC700_R1(233, 0) / Parameter_array_GC700_R1(233, 5)
            ' The remaining generator rows from 234 to 248 mix action list indexes, which are
            ' unscaled, with thresholds and delays that are divided by column 5.
            frmGenerator.udCTPri.Value = Parameter_array_GC700_R1(234, 0) / Parameter_array_GC700_R1(234, 5)
            frmGenerator.cbOCAction.SelectedIndex = Parameter_array_GC700_R1(235, 0)
            frmGenerator.udOCTh.Value = Parameter_array_GC700_R1(236, 0) / Parameter_array_GC700_R1(236, 5)
            frmGenerator.udOCDelay.Value = Parameter_array_GC700_R1(237, 0) / Parameter_array_GC700_R1(237, 5)
            frmGenerator.udCTCalibFac.Value = Parameter_array_GC700_R1(238, 0) / Parameter_array_GC700_R1(238, 5)
            frmGenerator.cbCTLocation.SelectedIndex = Parameter_array_GC700_R1(239, 0)
            frmGenerator.udGenRate.Value = Parameter_array_GC700_R1(240, 0) / Parameter_array_GC700_R1(240, 5)
            frmGenerator.cbOLAction.SelectedIndex = Parameter_array_GC700_R1(241, 0)
            frmGenerator.udLoadMonTh.Value = Parameter_array_GC700_R1(242, 0) / Parameter_array_GC700_R1(242, 5)
            frmGenerator.udOLDelay.Value = Parameter_array_GC700_R1(243, 0) / Parameter_array_GC700_R1(243, 5)
            frmGenerator.cbLoadUnbalAction1.SelectedIndex = Parameter_array_GC700_R1(244, 0)
            frmGenerator.udLoadUnbalTh1.Value = Parameter_array_GC700_R1(245, 0) / Parameter_array_GC700_R1(245, 5)
            frmGenerator.udLoadUnbalDelay1.Value = Parameter_array_GC700_R1(246, 0) / Parameter_array_GC700_R1(246, 5)
            frmGenerator.chExtOLTripEn.CheckState = Parameter_array_GC700_R1(247, 0)
            frmGenerator.udExtOLTripThresh.Value = Parameter_array_GC700_R1(248, 0) / Parameter_array_GC700_R1(248, 5)

            ' Mains rows 249 to 265 are read next. Each voltage or frequency limit has an enable
            ' row followed by a trip row and a return row, and both of those are scaled by column
            ' 5.
            frmMains.chMainsMonEn.CheckState = Parameter_array_GC700_R1(249, 0)
            frmMains.cbMainsSys11.SelectedIndex = Parameter_array_GC700_R1(250, 0)
            frmMains.cbMainsPhRevDetection.CheckState = Parameter_array_GC700_R1(251, 0)
            frmMains.cbMainsPhaseRotAct.SelectedIndex = Parameter_array_GC700_R1(252, 0)
            frmMains.chMainsPartialHealthyDetect.CheckState = Parameter_array_GC700_R1(253, 0)
            frmMains.chUVEnable.CheckState = Parameter_array_GC700_R1(254, 0)
            frmMains.udUVTrip.Value = Parameter_array_GC700_R1(255, 0) / Parameter_array_GC700_R1(255, 5)
            frmMains.udUVReturn.Value = Parameter_array_GC700_R1(256, 0) / Parameter_array_GC700_R1(256, 5)
            frmMains.chOVEnable.CheckState = Parameter_array_GC700_R1(257, 0)
            frmMains.udOVTrip.Value = Parameter_array_GC700_R1(258, 0) / Parameter_array_GC700_R1(258, 5)
            frmMains.udOVReturn.Value = Parameter_array_GC700_R1(259, 0) / Parameter_array_GC700_R1(259, 5)
            frmMains.chUFEnable.CheckState = Parameter_array_GC700_R1(260, 0)
            frmMains.udUFTrip.Value = Parameter_array_GC700_R1(261, 0) / Parameter_array_GC700_R1(261, 5)
            frmMains.udUFReturn.Value = Parameter_array_GC700_R1(262, 0) / Parameter_array_GC700_R1(262, 5)
            frmMains.chOFEnable.CheckState = Parameter_array_GC700_R1(263, 0)
            frmMains.udOFTrip.Value = Parameter_array_GC700_R1(264, 0) / Parameter_array_GC700_R1(264, 5)
            frmMains.udOFReturn.Value = Parameter_array_GC700_R1(265, 0) / Parameter_array_GC700_R1(265, 5)

            ' Engine Tab
            frmEngine.udStartAttempts.Value = Parameter_array_GC700_R1(266, 0) / Parameter_array_GC700_R1(266, 5)
            ' Engine rows 266 to 297 alternate enable checkboxes and action indexes, taken raw,
            ' with thresholds and delays divided by column 5.
            frmEngine.chDisOil.CheckState = Parameter_array_GC700_R1(267, 0)
            frmEngine.udDisOilTh.Value = Parameter_array_GC700_R1(268, 0) / Parameter_array_GC700_R1(268, 5)

            frmEngine.chPresMonStartSwitch.CheckState = Parameter_array_GC700_R1(269, 0)
            frmEngine.chPresMonStartSensor.CheckState = Parameter_array_GC700_R1(270, 0)
            frmEngine.chDisOilSwitch.CheckState = Parameter_array_GC700_R1(271, 0)

            frmEngine.udPresTranTime.Value = Parameter_array_GC700_R1(272, 0) / Parameter_array_GC700_R1(272, 5)
            frmEngine.udDisFreq.Value = Parameter_array_GC700_R1(273, 0) / Parameter_array_GC700_R1(273, 5)
            frmEngine.udDisSpeed.Value = Parameter_array_GC700_R1(274, 0) / Parameter_array_GC700_R1(274, 5)
            frmEngine.cbChrgAltVolten.CheckState = Parameter_array_GC700_R1(275, 0)
            frmEngine.udChrgAltVoltThresh.Value = Parameter_array_GC700_R1(276, 0) / Parameter_array_GC700_R1(276, 5)
            frmEngine.cbEngineSpeed.SelectedIndex = Parameter_array_GC700_R1(277, 0)
            frmEngine.udTeeth.Value = Parameter_array_GC700_R1(278, 0) / Parameter_array_GC700_R1(278, 5)
            frmEngine.udWpointFreq.Value = Parameter_array_GC700_R1(279, 0) / Parameter_array_GC700_R1(279, 5)
            frmEngine.chUSShut.CheckState = Parameter_array_GC700_R1(280, 0)
            frmEngine.udUSShutTh.Value = Parameter_array_GC700_R1(281, 0) / Parameter_array_GC700_R1(281, 5)
            frmEngine.udUSShutDelay.Value = Parameter_array_GC700_R1(282, 0) / Parameter_array_GC700_R1(282, 5)
            frmEngine.udOSShutTh.Value = Parameter_array_GC700_R1(283, 0) / Parameter_array_GC700_R1(283, 5)
            frmEngine.udOSShutDelay.Value = Parameter_array_GC700_R1(284, 0) / Parameter_array_GC700_R1(284, 5)
            frmEngine.udOvrSpdLmit2.Value = Parameter_array_GC700_R1(285, 0) / Parameter_array_GC700_R1(285, 5)
            frmEngine.cbLowBatAction.SelectedIndex = Parameter_array_GC700_R1(286, 0)
            frmEngine.udLowBatTh.Value = Parameter_array_GC700_R1(287, 0) / Parameter_array_GC700_R1(287, 5)
            frmEngine.udLowBatDelay.Value = Parameter_array_GC700_R1(288, 0) / Parameter_array_GC700_R1(288, 5)
            frmEngine.cbHighBatAction.SelectedIndex = Parameter_array_GC700_R1(289, 0)
            frmEngine.udHighBatTh.Value = Parameter_array_GC700_R1(290, 0) / Parameter_array_GC700_R1(290, 5)
            frmEngine.udHighBatDelay.Value = Parameter_array_GC700_R1(291, 0) / Parameter_array_GC700_R1(291, 5)
            frmEngine.cbCAAction.SelectedIndex = Parameter_array_GC700_R1(292, 0)
            frmEngine.udCAFailTh.Value = Parameter_array_GC700_R1(293, 0) / Parameter_array_GC700_R1(293, 5)
            frmEngine.udCADelay.Value = Parameter_array_GC700_R1(294, 0) / Parameter_array_GC700_R1(294, 5)
            ' Preheat time and temperature are copied without a column-5 divisor, unlike the
            ' neighbouring rows.
            frmEngine.udPHTime.Value = Parameter_array_GC700_R1(295, 0)
            frmEngine.chPHTempEn.CheckState = Parameter_array_GC700_R1(296, 0)
            frmEngine.udPHTemp.Value = Parameter_array_GC700_R1(297, 0)


            ' The format info declares a day/month/year layout with "/" separators, matching the
            ' order in which the string below is assembled.
            Dim dvar As New System.Globalization.DateTimeFormatInfo()  'used for formatting date
            dvar.ShortDatePattern = "dd/MM/yyyy"
            dvar.DateSeparator = "/"



            ' The due date is assembled from three separate rows, day at 300, month at 301 and
            ' year at 302, with no zero padding. Day 5 and month 3 give "5/3/" followed by the
            ' year. A day or month the provider cannot parse makes Convert.ToDateTime throw, and
            ' the function then returns False.
            Dim D As String = CStr(Parameter_array_GC700_R1(300, 0)) + "/" + CStr(Parameter_array_GC700_R1(301, 0)) + "/" + CStr(Parameter_array_GC700_R1(302, 0))

            ' The maintenance action and hour count are set before the date, so they are already
            ' updated if the date parse fails.
            frmMaintenance.cbMnanceAction.SelectedIndex = Parameter_array_GC700_R1(298, 0)
            frmMaintenance.udMnanceHrsValue.Value = Parameter_array_GC700_R1(299, 0) / Parameter_array_GC700_R1(299, 5)
            frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(D, dvar)


            ' Governor Tab 
            frmGovernor.cbGovActApp.SelectedIndex = Parameter_array_GC700_R1(303, 0)
            frmGovernor.udActSpeed1.Value = Parameter_array_GC700_R1(304, 0) / Parameter_array_GC700_R1(304, 5)
            frmGovernor.cbActDir1.SelectedIndex = Parameter_array_GC700_R1(305, 0)
            ' The set-speed selection reads row 312 out of sequence, between rows 305 and 306.
            frmGovernor.cbSetSpeedSel1.SelectedIndex = Parameter_array_GC700_R1(312, 0)      'Setspeed selection
            ' The crank boost at 306 and the droop at 313 are copied raw, while the other governor
            ' rows up to 330 are divided by their column-5 divisor.
            frmGovernor.udCrankBoost1.Value = Parameter_array_GC700_R1(306, 0)
            frmGovernor.udInitLowSpdDelay.Value = Parameter_array_GC700_R1(307, 0) / Parameter_array_GC700_R1(307, 5)
            frmGovernor.udInitLowSpd.Value = Parameter_array_GC700_R1(308, 0) / Parameter_array_GC700_R1(308, 5)
            frmGovernor.udPidTrigSpd.Value = Parameter_array_GC700_R1(309, 0) / Parameter_array_GC700_R1(309, 5)
            frmGovernor.udRampUpTime.Value = Parameter_array_GC700_R1(310, 0) / Parameter_array_GC700_R1(310, 5)
            frmGovernor.udPIDOnTime.Value = Parameter_array_GC700_R1(311, 0) / Parameter_array_GC700_R1(311, 5)
            frmGovernor.udGenSetSpeed.Value = Parameter_array_GC700_R1(314, 0) / Parameter_array_GC700_R1(314, 5)
            frmGovernor.udDroop1.Value = Parameter_array_GC700_R1(313, 0)
            ' The generator and engine PID blocks are parallel: gain, integral, derivative,
            ' dither, trigger, load and unload factors at rows 315 to 321 for the generator and
            ' 323 to 329 for the engine, with set speeds at 314 and 322.
            frmGovernor.udGenPIDKp.Value = Parameter_array_GC700_R1(315, 0) / Parameter_array_GC700_R1(315, 5)
            frmGovernor.udGenPIDKi.Value = Parameter_array_GC700_R1(316, 0) / Parameter_array_GC700_R1(316, 5)
            frmGovernor.udGenPIDKd.Value = Parameter_array_GC700_R1(317, 0) / Parameter_array_GC700_R1(317, 5)
            frmGovernor.udGenDither.Value = Parameter_array_GC700_R1(318, 0) / Parameter_array_GC700_R1(318, 5)
            frmGovernor.udGenGSTrigger.Value = Parameter_array_GC700_R1(319, 0) / Parameter_array_GC700_R1(319, 5)
            frmGovernor.udGenLoadFact.Value = Parameter_array_GC700_R1(320, 0) / Parameter_array_GC700_R1(320, 5)
            frmGovernor.udGenUnloadFact.Value = Parameter_array_GC700_R1(321, 0) / Parameter_array_GC700_R1(321, 5)
            frmGovernor.udEngSetSpeed.Value = Parameter_array_GC700_R1(322, 0) / Parameter_array_GC700_R1(322, 5)
            frmGovernor.udEngPIDKp.Value = Parameter_array_GC700_R1(323, 0) / Parameter_array_GC700_R1(323, 5)
            frmGovernor.udEngPIDKi.Value = Parameter_array_GC700_R1(324, 0) / Parameter_array_GC700_R1(324, 5)
            frmGovernor.udEngPIDKd.Value = Parameter_array_GC700_R1(325, 0) / Parameter_array_GC700_R1(325, 5)
            frmGovernor.udEngDither.Value = Parameter_array_GC700_R1(326, 0) / Parameter_array_GC700_R1(326, 5)
            frmGovernor.udEngGSTrigger.Value = Parameter_array_GC700_R1(327, 0) / Parameter_array_GC700_R1(327, 5)
            frmGovernor.udEngLoadFact.Value = Parameter_array_GC700_R1(328, 0) / Parameter_array_GC700_R1(328, 5)
            frmGovernor.udEngUnloadFact.Value = Parameter_array_GC700_R1(329, 0) / Parameter_array_GC700_R1(329, 5)
            frmGovernor.udRunSteps.Value = Parameter_array_GC700_R1(330, 0) / Parameter_array_GC700_R1(330, 5)


            ' Input names come from the ten strings in myDefinitions.Aux_Inputs_Strings rather
            ' than the parameter array, with trailing whitespace trimmed. Indexes 0 to 4 name DIA
            ' to DIE.
            DigitalInputs.tbDIAName.Text = myDefinitions.Aux_Inputs_Strings(0).ToString.TrimEnd
            DigitalInputs.tbDIBName.Text = myDefinitions.Aux_Inputs_Strings(1).ToString.TrimEnd
            DigitalInputs.tbDICName.Text = myDefinitions.Aux_Inputs_Strings(2).ToString.TrimEnd
            DigitalInputs.tbDIDName.Text = myDefinitions.Aux_Inputs_Strings(3).ToString.TrimEnd
            DigitalInputs.tbDIEName.Text = myDefinitions.Aux_Inputs_Strings(4).ToString.TrimEnd

            ' Index 5 names DIF on the sensor calibration form, and indexes 6 to 8 name the
            ' engine-temperature, DIH and S4 inputs.
            InputSensorCalib.tbDIFName.Text = myDefinitions.Aux_Inputs_Strings(5).ToString.TrimEnd

            InputSensorCalib.tbEngTempDIName.Text = myDefinitions.Aux_Inputs_Strings(6).ToString.TrimEnd
            InputSensorCalib.tbDIHName.Text = myDefinitions.Aux_Inputs_Strings(7).ToString.TrimEnd
            InputSensorCalib.tbS4DigitalInputName.Text = myDefinitions.Aux_Inputs_Strings(8).ToString.TrimEnd

            'ProfileId
            frmModule.tbProfileId.Text = myDefinitions.Aux_Inputs_Strings(9).ToString.TrimEnd

            ' True is returned only when every assignment above has run without throwing.
            InitialiseControlsFromFile_GC700_R1 = True

        Catch ex As Exception

            ' Any exception from a bad index, an out-of-range value or a date parse lands here.
            ' Controls assigned before the failing line keep their new values, and the rest keep
            ' whatever they held before.
            InitialiseControlsFromFile_GC700_R1 = False

        End Try

    End Function

End Module
