' Copies the settings entered on the configuration forms into column 0 of the shared
' Parameter_array_GC700_R1 table and builds the fixed-width label strings in the shared
' Aux_Inputs_Strings array. One function reads the controls in a fixed sequence: module options
' and schedules first, then digital inputs, sensor inputs and their curves, outputs, timers,
' generator, mains, engine, maintenance and governor, and the ten labels last. Most numeric rows
' are stored as the control value multiplied by a scale factor read from column 5 of the table, so
' column 5 has to be filled before this runs. An exception at any step stops the copy part-way and
' makes the function return False.
Imports System.Windows.Forms
Imports System.Convert
Imports System.Math
Imports System.Xml.XPath
Imports System.Xml.Serialization

Partial Module M_GC700__R1
    ''' <summary>
    ''' Returns True only when every statement in the Try block has run. On any exception it returns
    ''' False, but the rows and strings written before the failing statement keep their new values,
    ''' because the table is updated in place and nothing is restored.
    ''' </summary>
    Public Function FinaliseConfiguration_GC700_R1() As Boolean

        ' One Try covers the whole copy. A single bad entry, such as an empty calibration text box
        ' or a combo box with no selected item, ends the method at that point and skips everything
        ' after it.
        Try

            ' Loop counter for clearing the ten label strings near the end; the calibration loops
            ' declare their own Integer counter instead.
            Dim Iterator1 As UInt16
            ' Scratch values for the two schedulers. Each one packs hours and minutes into a
            ' single decimal number before it is converted to UInt16.
            Dim Daily_StartTime1 As Integer = 0
            Dim Daily_Duration1 As Integer = 0
            Dim Daily_StartTime2 As Integer = 0
            Dim Daily_Duration2 As Integer = 0

            ' Combo box choices are stored as their zero-based position in the list, so reordering
            ' the items on a form changes the value written to the row.
            Parameter_array_GC700_R1(0, 0) = frmModule.cbPowerOnMode.SelectedIndex
            ' Converting a CheckState gives 0 for Unchecked, 1 for Checked and 2 for
            ' Indeterminate. Every check box row in this method uses this same encoding.
            Parameter_array_GC700_R1(1, 0) = ToUInt16(frmModule.chPowerOnLampTest.CheckState)
            Parameter_array_GC700_R1(2, 0) = ToUInt16(frmModule.chDeepSleepEn.CheckState)
            Parameter_array_GC700_R1(3, 0) = ToUInt16(frmModule.chHistogramEn.CheckState)
            Parameter_array_GC700_R1(4, 0) = ToUInt16(frmModule.chAutoClearWarningEnable.CheckState)
            Parameter_array_GC700_R1(5, 0) = frmModule.cbLanguage.SelectedIndex
            ' Contrast is converted with ToInt16, so a negative control value is accepted here,
            ' while the ToUInt16 conversions used elsewhere would throw on it.
            Parameter_array_GC700_R1(6, 0) = ToInt16(frmModule.udContrast.Value)
            Parameter_array_GC700_R1(7, 0) = ToUInt16(frmModule.chPowerSaveMode.CheckState)
            Parameter_array_GC700_R1(8, 0) = frmModule.cbCommMode.SelectedIndex
            ' Val reads the leading numeric part of the text and returns 0 when there is none. For
            ' example, "12abc" stores 12 and an empty box stores 0, and neither case throws.
            Parameter_array_GC700_R1(9, 0) = Val(frmModule.udMBSlave.Text)
            ' The row index here is the NumberOfAuxiliaryStings1X constant rather than a literal.
            ' The same constant also sets where the input names are placed in the label strings
            ' further down, so changing it affects both.
            Parameter_array_GC700_R1(NumberOfAuxiliaryStings1X, 0) = frmModule.cbMBBaudrate.SelectedIndex
            Parameter_array_GC700_R1(11, 0) = frmModule.cbParityBit.SelectedIndex
            ' Scheduler 1 takes six rows, 12 to 17: enable, occurrence, day, start time, duration
            ' and load enable. Scheduler 2 repeats the same layout in rows 18 to 23.
            Parameter_array_GC700_R1(12, 0) = ToUInt16(frmModule.cbSchedEnable1.CheckState)
            Parameter_array_GC700_R1(13, 0) = frmModule.cbShedOccur1.SelectedIndex
            ' Row 14 holds one of two things, chosen by occurrence index 1. For index 1 it stores
            ' the weekday list position; for any other index it stores the month-day number from
            ' the up-down control. The firmware has to read row 13 to know which one row 14
            ' contains.
            If Parameter_array_GC700_R1(13, 0) = 1 Then
                Parameter_array_GC700_R1(14, 0) = frmModule.cbSchedulerWeekDay1.SelectedIndex
            Else
                Parameter_array_GC700_R1(14, 0) = ToUInt16(frmModule.udSchedulerMonthDay1.Value)
            End If
            ' The start time is packed as HHMM. For example, 14:30 becomes 14*100+30 = 1430, and
            ' the largest value, 23:59, gives 2359, which fits easily in UInt16.
            Daily_StartTime1 = frmModule.dtpSchedulerStartTime1.Value.Hour * 100 + frmModule.dtpSchedulerStartTime1.Value.Minute
            ' The duration is packed the same way, as hours*100+minutes, so 2 h 45 min gives 245.
            ' If the minutes control allows values of 100 or more, the result no longer separates
            ' cleanly into hours and minutes.
            Daily_Duration1 = frmModule.udSchedDurationHrs1.Value * 100 + frmModule.udSchedDurationMins1.Value
            Parameter_array_GC700_R1(15, 0) = ToUInt16(Daily_StartTime1)
            Parameter_array_GC700_R1(16, 0) = ToUInt16(Daily_Duration1)
            Parameter_array_GC700_R1(17, 0) = ToUInt16(frmModule.chSchdLoadEn1.CheckState)
            Parameter_array_GC700_R1(18, 0) = ToUInt16(frmModule.cbSchedEnable2.CheckState)
            Parameter_array_GC700_R1(19, 0) = frmModule.cbShedOccur2.SelectedIndex
            ' Scheduler 2 uses the same rule as scheduler 1: occurrence index 1 puts the weekday
            ' index into row 20, and any other occurrence puts the month-day value there.
            If Parameter_array_GC700_R1(19, 0) = 1 Then
                Parameter_array_GC700_R1(20, 0) = frmModule.cbSchedulerWeekDay2.SelectedIndex
            Else
                Parameter_array_GC700_R1(20, 0) = ToUInt16(frmModule.udSchedulerMonthDay2.Value)
            End If
            ' HHMM packing for scheduler 2. For example, 06:05 gives 605 and a 1 h 30 min duration
            ' gives 130.
            Daily_StartTime2 = frmModule.dtpSchedulerStartTime2.Value.Hour * 100 + frmModule.dtpSchedulerStartTime2.Value.Minute
            Daily_Duration2 = frmModule.udSchedDurationHrs2.Value * 100 + frmModule.udSchedDurationMins2.Value
            Parameter_array_GC700_R1(21, 0) = ToUInt16(Daily_StartTime2)
            Parameter_array_GC700_R1(22, 0) = ToUInt16(Daily_Duration2)
            Parameter_array_GC700_R1(23, 0) = ToUInt16(frmModule.chSchdLoadEn2.CheckState)
            Parameter_array_GC700_R1(24, 0) = ToUInt16(frmModule.cbCyclicDGMode.CheckState)
            ' The cyclic off and on times are scaled by their own column-5 factors and converted
            ' with ToInt16. A scaled result outside -32768..32767 throws OverflowException, and
            ' the method then returns False.
            Parameter_array_GC700_R1(25, 0) = ToInt16(frmModule.udCyclicDGModeOff.Value * Parameter_array_GC700_R1(25, 5))
            Parameter_array_GC700_R1(26, 0) = ToInt16(frmModule.udCyclicDGModeOn.Value * Parameter_array_GC700_R1(26, 5))

            ' Digital input A uses five consecutive rows: source, polarity, action, activation and
            ' delay. Inputs B to E repeat this pattern at rows 32, 37, 42 and 47, so for input k
            ' counted from zero the block starts at row 27+5k. Source values are not list
            ' positions: the selected item's text is passed to MyFunctions.GetIntegerFromString
            ' together with 33. If SelectedItem is Nothing, the ToString call throws.
            Parameter_array_GC700_R1(27, 0) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 33)
            Parameter_array_GC700_R1(28, 0) = DigitalInputs.cbDIAPolarity.SelectedIndex
            Parameter_array_GC700_R1(29, 0) = DigitalInputs.cbDIAAction.SelectedIndex
            Parameter_array_GC700_R1(30, 0) = DigitalInputs.cbDIAActiv.SelectedIndex
            ' Delays are scaled by the row's own column-5 factor and then rounded to UInt16 by
            ' Convert. A negative product, or one above 65535, throws OverflowException.
            Parameter_array_GC700_R1(31, 0) = ToUInt16(DigitalInputs.udDIADelay.Value * Parameter_array_GC700_R1(31, 5))

            ' Input B, rows 32 to 36, using the same five-row layout and conversions as input A.
            Parameter_array_GC700_R1(32, 0) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 33)
            Parameter_array_GC700_R1(33, 0) = DigitalInputs.cbDIBPolarity.SelectedIndex
            Parameter_array_GC700_R1(34, 0) = DigitalInputs.cbDIBAction.SelectedIndex
            Parameter_array_GC700_R1(35, 0) = DigitalInputs.cbDIBActiv.SelectedIndex
            Parameter_array_GC700_R1(36, 0) = ToUInt16(DigitalInputs.udDIBDelay.Value * Parameter_array_GC700_R1(36, 5))

            ' Input C, rows 37 to 41.
            Parameter_array_GC700_R1(37, 0) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 33)
            Parameter_array_GC700_R1(38, 0) = DigitalInputs.cbDICPolarity.SelectedIndex
            Parameter_array_GC700_R1(39, 0) = DigitalInputs.cbDICAction.SelectedIndex
            Parameter_array_GC700_R1(40, 0) = DigitalInputs.cbDICActiv.SelectedIndex
            Parameter_array_GC700_R1(41, 0) = ToUInt16(DigitalInputs.udDICDelay.Value * Parameter_array_GC700_R1(41, 5))

            ' Input D, rows 42 to 46.
            Parameter_array_GC700_R1(42, 0) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 33)
            Parameter_array_GC700_R1(43, 0) = DigitalInputs.cbDIDPolarity.SelectedIndex
            Parameter_array_GC700_R1(44, 0) = DigitalInputs.cbDIDAction.SelectedIndex
            Parameter_array_GC700_R1(45, 0) = DigitalInputs.cbDIDActiv.SelectedIndex
            Parameter_array_GC700_R1(46, 0) = ToUInt16(DigitalInputs.udDIDDelay.Value * Parameter_array_GC700_R1(46, 5))

            ' Input E, rows 47 to 51. Row 52 falls between this block and the engine temperature
            ' digital block and is filled later from the analog source selector.
            Parameter_array_GC700_R1(47, 0) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 33)
            Parameter_array_GC700_R1(48, 0) = DigitalInputs.cbDIEPolarity.SelectedIndex
            Parameter_array_GC700_R1(49, 0) = DigitalInputs.cbDIEAction.SelectedIndex
            Parameter_array_GC700_R1(50, 0) = DigitalInputs.cbDIEActiv.SelectedIndex
            Parameter_array_GC700_R1(51, 0) = ToUInt16(DigitalInputs.udDIEDelay.Value * Parameter_array_GC700_R1(51, 5))


            'start temp DI
            Parameter_array_GC700_R1(53, 0) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 33)
            ' These rows, 53 to 57, complete the digital-mode settings of the engine temperature
            ' input, which use the same source/polarity/action/activation/delay layout as the
            ' auxiliary inputs.
            Parameter_array_GC700_R1(54, 0) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
            Parameter_array_GC700_R1(55, 0) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex
            Parameter_array_GC700_R1(56, 0) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
            Parameter_array_GC700_R1(57, 0) = ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_GC700_R1(57, 5))

            'start oil pres DI
            Parameter_array_GC700_R1(84, 0) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 33)
            ' Rows 84 to 88 hold the digital-mode settings of the H input. Its source text goes
            ' through the same GetIntegerFromString call with 33 as the other inputs.
            Parameter_array_GC700_R1(85, 0) = InputSensorCalib.cbDIHPolarity.SelectedIndex
            Parameter_array_GC700_R1(86, 0) = InputSensorCalib.cbDIHAction.SelectedIndex
            Parameter_array_GC700_R1(87, 0) = InputSensorCalib.cbDIHActiv.SelectedIndex
            Parameter_array_GC700_R1(88, 0) = ToUInt16(InputSensorCalib.udDIHDelay.Value * Parameter_array_GC700_R1(88, 5))

            'start LOP Resistive DI
            Parameter_array_GC700_R1(119, 0) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 33)
            ' Rows 119 to 123 hold the digital-mode settings of the resistive LOP input. Row 118,
            ' just before them, gets the analog source selector below.
            Parameter_array_GC700_R1(120, 0) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
            Parameter_array_GC700_R1(121, 0) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
            Parameter_array_GC700_R1(122, 0) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
            Parameter_array_GC700_R1(123, 0) = ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_GC700_R1(123, 5))

            ' The three analog source selectors sit in the row just before each sensor's digital
            ' block (52, 83, 118). Writing them after those blocks does not matter, because every
            ' row is written only once.
            Parameter_array_GC700_R1(52, 0) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex
            Parameter_array_GC700_R1(83, 0) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex
            Parameter_array_GC700_R1(118, 0) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex

            ' Each threshold row directly follows its enable row and is scaled by its own column-5
            ' factor. A threshold whose scaled value is negative cannot pass ToUInt16.
            Parameter_array_GC700_R1(58, 0) = ToUInt16(InputSensorCalib.chEngineTempShutdownEnable.CheckState)
            Parameter_array_GC700_R1(59, 0) = ToUInt16(InputSensorCalib.udEngineTempShutdownThreshold.Value * Parameter_array_GC700_R1(59, 5))
            Parameter_array_GC700_R1(60, 0) = ToUInt16(InputSensorCalib.chEngineTempWarningEnable.CheckState)
            Parameter_array_GC700_R1(61, 0) = ToUInt16(InputSensorCalib.udEngineTempWarningThreshold.Value * Parameter_array_GC700_R1(61, 5))
            Parameter_array_GC700_R1(62, 0) = InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex
            Parameter_array_GC700_R1(89, 0) = ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState)
            Parameter_array_GC700_R1(90, 0) = ToUInt16(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_GC700_R1(90, 5))
            Parameter_array_GC700_R1(91, 0) = ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState)
            Parameter_array_GC700_R1(92, 0) = ToUInt16(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_GC700_R1(92, 5))
            ' Fuel capacity and the fuel theft threshold are scaled by their own factors, 93 and
            ' 95, not by the level thresholds' factors.
            Parameter_array_GC700_R1(93, 0) = ToUInt16(InputSensorCalib.udFuelCap.Value * Parameter_array_GC700_R1(93, 5))
            Parameter_array_GC700_R1(94, 0) = ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState)
            Parameter_array_GC700_R1(95, 0) = ToUInt16(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_GC700_R1(95, 5))
            Parameter_array_GC700_R1(96, 0) = InputSensorCalib.cbFuelAction.SelectedIndex
            Parameter_array_GC700_R1(97, 0) = InputSensorCalib.cbFlsReference.SelectedIndex
            'end temp DI


            '' Start LOP
            Parameter_array_GC700_R1(124, 0) = ToUInt16(InputSensorCalib.chLOPShutDownEnable.CheckState)
            ' The resistive LOP protection settings run from row 124 to row 128. The calibration
            ' table starts at row 129, directly after row 128.
            Parameter_array_GC700_R1(125, 0) = ToUInt16(InputSensorCalib.udLOPShutDownThreshold.Value * Parameter_array_GC700_R1(125, 5))
            Parameter_array_GC700_R1(126, 0) = ToUInt16(InputSensorCalib.chLOPLevelWarningEnable.CheckState)
            Parameter_array_GC700_R1(127, 0) = ToUInt16(InputSensorCalib.udLOPWarningThreshold.Value * Parameter_array_GC700_R1(127, 5))
            Parameter_array_GC700_R1(128, 0) = InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex
            ' Fills three 10-point curves with interleaved x,y pairs. LOP uses rows 129 to 148,
            ' engine temperature uses 63 to 82 and the fuel level sensor uses 98 to 117. For
            ' Iterator2 = 9, the LOP pair lands in rows 147 and 148 and the temperature pair in
            ' rows 81 and 82.
            For Iterator2 As Integer = 0 To 10 - 1
                ' X values must be plain integers, because Int32.Parse throws FormatException on
                ' text such as "12.5" or on an empty box. They are stored unscaled.
                Parameter_array_GC700_R1(129 + 2 * Iterator2, 0) = ToUInt16(Int32.Parse(InputSensorCalib.tbLOPx(Iterator2).Text))
                ' Y values may have decimals. Each y in a curve is multiplied by the column-5
                ' factor of that curve's first y row, so the whole curve shares a single scale.
                Parameter_array_GC700_R1(130 + 2 * Iterator2, 0) = ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(Iterator2).Text) * Parameter_array_GC700_R1(130, 5))
                Parameter_array_GC700_R1(63 + 2 * Iterator2, 0) = ToUInt16(Int32.Parse(InputSensorCalib.tbETx(Iterator2).Text))
                ' Temperature y values use ToInt16 and so may be negative. The LOP and fuel y
                ' values use ToUInt16, which throws on a negative result.
                Parameter_array_GC700_R1(64 + 2 * Iterator2, 0) = ToInt16(Double.Parse(InputSensorCalib.tbETy(Iterator2).Text) * Parameter_array_GC700_R1(64, 5))
                Parameter_array_GC700_R1(98 + 2 * Iterator2, 0) = ToUInt16(Int32.Parse(InputSensorCalib.tbFLSx(Iterator2).Text))
                Parameter_array_GC700_R1(99 + 2 * Iterator2, 0) = ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(Iterator2).Text) * Parameter_array_GC700_R1(99, 5))
            Next Iterator2
            'Start of configuration S4
            Parameter_array_GC700_R1(149, 0) = InputSensorCalib.cbS4SensorSelection.SelectedIndex
            ' The S4 source text is converted with GetIntegerFromString and 33, like the other
            ' digital input sources. Its digital block takes rows 150 to 154, and rows 155 to 159
            ' hold protection settings.
            Parameter_array_GC700_R1(150, 0) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString, 33)
            Parameter_array_GC700_R1(151, 0) = InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex
            Parameter_array_GC700_R1(152, 0) = InputSensorCalib.cbS4DigitalInputAction.SelectedIndex
            Parameter_array_GC700_R1(153, 0) = InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex
            Parameter_array_GC700_R1(154, 0) = ToUInt16(InputSensorCalib.udS4DigitalInputDelay.Value * Parameter_array_GC700_R1(154, 5))
            Parameter_array_GC700_R1(155, 0) = ToUInt16(InputSensorCalib.chS4ShutdownEnable.CheckState)
            Parameter_array_GC700_R1(156, 0) = ToUInt16(InputSensorCalib.udS4ShutdownThreshold.Value * Parameter_array_GC700_R1(125, 5))
            Parameter_array_GC700_R1(157, 0) = ToUInt16(InputSensorCalib.chS4WarningEnable.CheckState)
            Parameter_array_GC700_R1(158, 0) = ToUInt16(InputSensorCalib.udS4WarningThreshold.Value * Parameter_array_GC700_R1(127, 5))
            Parameter_array_GC700_R1(159, 0) = InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex
            ' The S4 curve in rows 160 to 179 depends on which sensor text is selected. The 4-20
            ' mA option stores x with ToInt16, so negative values are allowed. The 0-5V option
            ' stores x with ToUInt16. Any other selection writes the fixed pair 40,100 into all
            ' ten points and ignores the text boxes.
            If (InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor (4-20 mA LOP)") Then
                For Iterator2 As Integer = 0 To 10 - 1
                    ' Both coordinates are scaled with the factors of the first pair, rows 160 and
                    ' 161, for all ten points. For example, point 3 is written to rows 166 and
                    ' 167.
                    Parameter_array_GC700_R1(160 + 2 * Iterator2, 0) = ToInt16(Double.Parse(InputSensorCalib.tbS4x(Iterator2).Text) * Parameter_array_GC700_R1(160, 5))
                    Parameter_array_GC700_R1(161 + 2 * Iterator2, 0) = ToInt16(Double.Parse(InputSensorCalib.tbS4y(Iterator2).Text) * Parameter_array_GC700_R1(161, 5))
                Next Iterator2
            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "LOP (0-5V) Sensor" Then
                For Iterator2 As Integer = 0 To 10 - 1
                    ' Same layout as the branch above. Only the x conversion differs, using
                    ' ToUInt16, so a negative scaled x throws here.
                    Parameter_array_GC700_R1(160 + 2 * Iterator2, 0) = ToUInt16(Double.Parse(InputSensorCalib.tbS4x(Iterator2).Text) * Parameter_array_GC700_R1(160, 5))
                    Parameter_array_GC700_R1(161 + 2 * Iterator2, 0) = ToInt16(Double.Parse(InputSensorCalib.tbS4y(Iterator2).Text) * Parameter_array_GC700_R1(161, 5))
                Next Iterator2
            Else
                For Iterator2 As Integer = 0 To 10 - 1
                    ' With no curve sensor selected, the text boxes are not parsed, so invalid
                    ' curve text cannot make the method fail in this case.
                    Parameter_array_GC700_R1(160 + 2 * Iterator2, 0) = 40
                    Parameter_array_GC700_R1(161 + 2 * Iterator2, 0) = 100
                Next Iterator2
            End If
            'end of configuration S4
            'start contact/relay
            Parameter_array_GC700_R1(180, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 113)
            ' Six outputs, A to F, each take a source row followed by a polarity row, rows 180 to
            ' 191. Both values come from the selected item text passed to GetIntegerFromString,
            ' with 113 for sources and 167 for polarities, not from list positions.
            Parameter_array_GC700_R1(181, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)
            Parameter_array_GC700_R1(182, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 113)
            Parameter_array_GC700_R1(183, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)
            Parameter_array_GC700_R1(184, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 113)
            Parameter_array_GC700_R1(185, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
            Parameter_array_GC700_R1(186, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 113)
            Parameter_array_GC700_R1(187, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)
            Parameter_array_GC700_R1(188, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 113)
            Parameter_array_GC700_R1(189, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)
            Parameter_array_GC700_R1(190, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 113)
            Parameter_array_GC700_R1(191, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)

            'end contact/relay

            'start Timers
            Parameter_array_GC700_R1(192, 0) = ToUInt16(frmTimers.udCrankTime.Value * Parameter_array_GC700_R1(192, 5))
            ' Every timer row, 192 to 209, is the control value times that row's own column-5
            ' factor, rounded to UInt16. A scaled value above 65535 throws, and the remaining
            ' sections are then skipped.
            Parameter_array_GC700_R1(193, 0) = ToUInt16(frmTimers.udCrankRest.Value * Parameter_array_GC700_R1(193, 5))
            Parameter_array_GC700_R1(194, 0) = ToUInt16(frmTimers.udManStartDelay.Value * Parameter_array_GC700_R1(194, 5))
            Parameter_array_GC700_R1(195, 0) = ToUInt16(frmTimers.udAutoStartDelay.Value * Parameter_array_GC700_R1(195, 5))
            Parameter_array_GC700_R1(196, 0) = ToUInt16(frmTimers.udMonOn.Value * Parameter_array_GC700_R1(196, 5))
            Parameter_array_GC700_R1(197, 0) = ToUInt16(frmTimers.udMainsTrans.Value * Parameter_array_GC700_R1(197, 5))
            Parameter_array_GC700_R1(198, 0) = ToUInt16(frmTimers.udGenTrans.Value * Parameter_array_GC700_R1(198, 5))
            Parameter_array_GC700_R1(199, 0) = ToUInt16(frmTimers.udWarmUpDelay.Value * Parameter_array_GC700_R1(199, 5))
            Parameter_array_GC700_R1(200, 0) = ToUInt16(frmTimers.udReturnDelay.Value * Parameter_array_GC700_R1(200, 5))
            Parameter_array_GC700_R1(201, 0) = ToUInt16(frmTimers.udCoolTime.Value * Parameter_array_GC700_R1(201, 5))
            Parameter_array_GC700_R1(202, 0) = ToUInt16(frmTimers.udFailStop.Value * Parameter_array_GC700_R1(202, 5))
            Parameter_array_GC700_R1(203, 0) = ToUInt16(frmTimers.udStopSol.Value * Parameter_array_GC700_R1(203, 5))
            Parameter_array_GC700_R1(204, 0) = ToUInt16(frmTimers.udTransTime.Value * Parameter_array_GC700_R1(204, 5))
            Parameter_array_GC700_R1(205, 0) = ToUInt16(frmTimers.udPowerSave.Value * Parameter_array_GC700_R1(205, 5))
            Parameter_array_GC700_R1(206, 0) = ToUInt16(frmTimers.udPageDisplay.Value * Parameter_array_GC700_R1(206, 5))
            Parameter_array_GC700_R1(207, 0) = ToUInt16(frmTimers.udDeepSleep.Value * Parameter_array_GC700_R1(207, 5))
            Parameter_array_GC700_R1(208, 0) = ToUInt16(frmTimers.udAudAlarm.Value * Parameter_array_GC700_R1(208, 5))
            Parameter_array_GC700_R1(209, 0) = ToUInt16(frmTimers.udTestMode.Value * Parameter_array_GC700_R1(209, 5))
            'end Timers

            'start Generator


            If frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False Then
                ' Row 210 is set only when exactly one of the two radio buttons is checked. If
                ' both or neither are checked, the row keeps whatever value it held before this
                ' call.
                Parameter_array_GC700_R1(210, 0) = 1
            ElseIf frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False Then
                Parameter_array_GC700_R1(210, 0) = 0
            End If
            ' Pole count and AC system are stored as list positions, so the firmware relies on the
            ' order of the items in those lists.
            Parameter_array_GC700_R1(211, 0) = frmGenerator.cbPoles.SelectedIndex
            ' Load voltage and load frequency use their own column-5 factors, 213 and 214.
            Parameter_array_GC700_R1(212, 0) = frmGenerator.cbACSys.SelectedIndex
            Parameter_array_GC700_R1(213, 0) = ToUInt16(frmGenerator.udLoadVolt.Value * Parameter_array_GC700_R1(213, 5))
            Parameter_array_GC700_R1(214, 0) = ToUInt16(frmGenerator.udLoadFreq.Value * Parameter_array_GC700_R1(214, 5))
            Parameter_array_GC700_R1(215, 0) = ToUInt16(frmGenerator.chAltPhRevDetection.CheckState)
            Parameter_array_GC700_R1(216, 0) = frmGenerator.cbDGPhaseRotAct.SelectedIndex
            Parameter_array_GC700_R1(217, 0) = ToUInt16(frmGenerator.cbLMAutoLoadTfr.CheckState)
            Parameter_array_GC700_R1(218, 0) = ToUInt16(frmGenerator.chUVShut.CheckState)
            ' Each generator voltage and frequency limit uses an enable row followed by a
            ' threshold row. Each warning threshold is scaled with its shutdown threshold's
            ' factor: 221 with 219, 225 with 223, 229 with 227 and 233 with 231.
            Parameter_array_GC700_R1(219, 0) = ToUInt16(frmGenerator.udUVShutTh.Value * Parameter_array_GC700_R1(219, 5))
            Parameter_array_GC700_R1(220, 0) = ToUInt16(frmGenerator.chUVWar.CheckState)
            Parameter_array_GC700_R1(221, 0) = ToUInt16(frmGenerator.udUVWarTh.Value * Parameter_array_GC700_R1(219, 5))
            Parameter_array_GC700_R1(222, 0) = ToUInt16(frmGenerator.chOVShut.CheckState)
            Parameter_array_GC700_R1(223, 0) = ToUInt16(frmGenerator.udOVShutTh.Value * Parameter_array_GC700_R1(223, 5))
            Parameter_array_GC700_R1(224, 0) = ToUInt16(frmGenerator.chOVWar.CheckState)
            Parameter_array_GC700_R1(225, 0) = ToUInt16(frmGenerator.udOVWarTh.Value * Parameter_array_GC700_R1(223, 5))
            Parameter_array_GC700_R1(226, 0) = ToUInt16(frmGenerator.chUFShut.CheckState)
            Parameter_array_GC700_R1(227, 0) = ToUInt16(frmGenerator.udUFShutTh.Value * Parameter_array_GC700_R1(227, 5))
            Parameter_array_GC700_R1(228, 0) = ToUInt16(frmGenerator.chUFWar.CheckState)
            Parameter_array_GC700_R1(229, 0) = ToUInt16(frmGenerator.udUFWarTh.Value * Parameter_array_GC700_R1(227, 5))
            Parameter_array_GC700_R1(230, 0) = ToUInt16(frmGenerator.chOFShut.CheckState)
            Parameter_array_GC700_R1(231, 0) = ToUInt16(frmGenerator.udOFShutTh.Value * Parameter_array_GC700_R1(231, 5))
            Parameter_array_GC700_R1(232, 0) = ToUInt16(frmGenerator.chOFWar.CheckState)
            Parameter_array_GC700_R1(233, 0) = ToUInt16(frmGenerator.udOFWarTh.Value * Parameter_array_GC700_R1(231, 5))
            ' The current and load protection rows, 234 to 248, each scale with their own row's
            ' factor. Action selectors (235, 241, 244) are stored as list positions.
            Parameter_array_GC700_R1(234, 0) = ToUInt16(frmGenerator.udCTPri.Value * Parameter_array_GC700_R1(234, 5))
            Parameter_array_GC700_R1(235, 0) = frmGenerator.cbOCAction.SelectedIndex
            Parameter_array_GC700_R1(236, 0) = ToUInt16(frmGenerator.udOCTh.Value * Parameter_array_GC700_R1(236, 5))
            Parameter_array_GC700_R1(237, 0) = ToUInt16(frmGenerator.udOCDelay.Value * Parameter_array_GC700_R1(237, 5))
            Parameter_array_GC700_R1(238, 0) = ToUInt16(frmGenerator.udCTCalibFac.Value * Parameter_array_GC700_R1(238, 5))
            Parameter_array_GC700_R1(239, 0) = frmGenerator.cbCTLocation.SelectedIndex
            ' Rows 247 and 248 hold the external overload trip enable and its threshold,
            ' completing the generator section at row 248.
            Parameter_array_GC700_R1(240, 0) = ToUInt16(frmGenerator.udGenRate.Value * Parameter_array_GC700_R1(240, 5))
            Parameter_array_GC700_R1(241, 0) = frmGenerator.cbOLAction.SelectedIndex
            Parameter_array_GC700_R1(242, 0) = ToUInt16(frmGenerator.udLoadMonTh.Value * Parameter_array_GC700_R1(242, 5))
            Parameter_array_GC700_R1(243, 0) = ToUInt16(frmGenerator.udOLDelay.Value * Parameter_array_GC700_R1(243, 5))
            Parameter_array_GC700_R1(244, 0) = frmGenerator.cbLoadUnbalAction1.SelectedIndex
            Parameter_array_GC700_R1(245, 0) = ToUInt16(frmGenerator.udLoadUnbalTh1.Value * Parameter_array_GC700_R1(245, 5))
            Parameter_array_GC700_R1(246, 0) = ToUInt16(frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_GC700_R1(246, 5))
            Parameter_array_GC700_R1(247, 0) = ToUInt16(frmGenerator.chExtOLTripEn.CheckState)
            Parameter_array_GC700_R1(248, 0) = ToUInt16(frmGenerator.udExtOLTripThresh.Value * Parameter_array_GC700_R1(248, 5))
            'end Generator

            'start Mains
            Parameter_array_GC700_R1(249, 0) = ToUInt16(frmMains.chMainsMonEn.CheckState)
            ' Mains rows 249 to 265 hold monitoring enable, system type, phase rotation and
            ' partial-healthy detection, and then four enable/trip/return triples for
            ' undervoltage, overvoltage, underfrequency and overfrequency.
            Parameter_array_GC700_R1(250, 0) = frmMains.cbMainsSys11.SelectedIndex
            Parameter_array_GC700_R1(251, 0) = ToUInt16(frmMains.cbMainsPhRevDetection.CheckState)
            Parameter_array_GC700_R1(252, 0) = frmMains.cbMainsPhaseRotAct.SelectedIndex
            Parameter_array_GC700_R1(253, 0) = ToUInt16(frmMains.chMainsPartialHealthyDetect.CheckState)
            Parameter_array_GC700_R1(254, 0) = ToUInt16(frmMains.chUVEnable.CheckState)
            Parameter_array_GC700_R1(255, 0) = ToUInt16(frmMains.udUVTrip.Value * Parameter_array_GC700_R1(256, 5))
            Parameter_array_GC700_R1(256, 0) = ToUInt16(frmMains.udUVReturn.Value * Parameter_array_GC700_R1(255, 5))
            Parameter_array_GC700_R1(257, 0) = ToUInt16(frmMains.chOVEnable.CheckState)
            Parameter_array_GC700_R1(258, 0) = ToUInt16(frmMains.udOVTrip.Value * Parameter_array_GC700_R1(259, 5))
            Parameter_array_GC700_R1(259, 0) = ToUInt16(frmMains.udOVReturn.Value * Parameter_array_GC700_R1(258, 5))
            Parameter_array_GC700_R1(260, 0) = ToUInt16(frmMains.chUFEnable.CheckState)
            Parameter_array_GC700_R1(261, 0) = ToUInt16(frmMains.udUFTrip.Value * Parameter_array_GC700_R1(262, 5))
            Parameter_array_GC700_R1(262, 0) = ToUInt16(frmMains.udUFReturn.Value * Parameter_array_GC700_R1(261, 5))
            Parameter_array_GC700_R1(263, 0) = ToUInt16(frmMains.chOFEnable.CheckState)
            Parameter_array_GC700_R1(264, 0) = ToUInt16(frmMains.udOFTrip.Value * Parameter_array_GC700_R1(265, 5))
            Parameter_array_GC700_R1(265, 0) = ToUInt16(frmMains.udOFReturn.Value * Parameter_array_GC700_R1(264, 5))
            'end Mains

            'start Engine
            Parameter_array_GC700_R1(266, 0) = ToUInt16(frmEngine.udStartAttempts.Value * Parameter_array_GC700_R1(266, 5))
            ' The engine section fills rows 266 to 297 in order. Check boxes become 0/1/2, action
            ' selectors become list positions, and every up-down value is multiplied by that row's
            ' own column-5 factor.
            Parameter_array_GC700_R1(267, 0) = ToUInt16(frmEngine.chDisOil.CheckState)
            Parameter_array_GC700_R1(268, 0) = ToUInt16(frmEngine.udDisOilTh.Value * Parameter_array_GC700_R1(268, 5))
            Parameter_array_GC700_R1(269, 0) = ToUInt16(frmEngine.chPresMonStartSwitch.CheckState)
            Parameter_array_GC700_R1(270, 0) = ToUInt16(frmEngine.chPresMonStartSensor.CheckState)
            Parameter_array_GC700_R1(271, 0) = ToUInt16(frmEngine.chDisOilSwitch.CheckState)
            Parameter_array_GC700_R1(272, 0) = ToUInt16(frmEngine.udPresTranTime.Value * Parameter_array_GC700_R1(272, 5))
            ' The disconnect frequency and disconnect speed rows are filled unconditionally,
            ' whatever the check box states are. The firmware has to use the enable rows to decide
            ' whether they apply.
            Parameter_array_GC700_R1(273, 0) = ToUInt16(frmEngine.udDisFreq.Value * Parameter_array_GC700_R1(273, 5))
            Parameter_array_GC700_R1(274, 0) = ToUInt16(frmEngine.udDisSpeed.Value * Parameter_array_GC700_R1(274, 5))
            Parameter_array_GC700_R1(275, 0) = ToUInt16(frmEngine.cbChrgAltVolten.CheckState)
            Parameter_array_GC700_R1(276, 0) = ToUInt16(frmEngine.udChrgAltVoltThresh.Value * Parameter_array_GC700_R1(276, 5))
            Parameter_array_GC700_R1(277, 0) = frmEngine.cbEngineSpeed.SelectedIndex
            ' The speed sensing rows 277 to 285 hold the speed source position, the tooth count, a
            ' frequency, underspeed enable/threshold/delay, overspeed threshold/delay and a second
            ' overspeed limit.
            Parameter_array_GC700_R1(278, 0) = ToUInt16(frmEngine.udTeeth.Value * Parameter_array_GC700_R1(278, 5))
            Parameter_array_GC700_R1(279, 0) = ToUInt16(frmEngine.udWpointFreq.Value * Parameter_array_GC700_R1(279, 5))
            Parameter_array_GC700_R1(280, 0) = ToUInt16(frmEngine.chUSShut.CheckState)
            Parameter_array_GC700_R1(281, 0) = ToUInt16(frmEngine.udUSShutTh.Value * Parameter_array_GC700_R1(281, 5))
            Parameter_array_GC700_R1(282, 0) = ToUInt16(frmEngine.udUSShutDelay.Value * Parameter_array_GC700_R1(282, 5))
            Parameter_array_GC700_R1(283, 0) = ToUInt16(frmEngine.udOSShutTh.Value * Parameter_array_GC700_R1(283, 5))
            Parameter_array_GC700_R1(284, 0) = ToUInt16(frmEngine.udOSShutDelay.Value * Parameter_array_GC700_R1(284, 5))
            Parameter_array_GC700_R1(285, 0) = ToUInt16(frmEngine.udOvrSpdLmit2.Value * Parameter_array_GC700_R1(285, 5))
            ' Battery and charge-alternator faults each take an action/threshold/delay triple: low
            ' battery 286 to 288, high battery 289 to 291 and charge alternator 292 to 294.
            Parameter_array_GC700_R1(286, 0) = frmEngine.cbLowBatAction.SelectedIndex
            Parameter_array_GC700_R1(287, 0) = ToUInt16(frmEngine.udLowBatTh.Value * Parameter_array_GC700_R1(287, 5))
            Parameter_array_GC700_R1(288, 0) = ToUInt16(frmEngine.udLowBatDelay.Value * Parameter_array_GC700_R1(288, 5))
            Parameter_array_GC700_R1(289, 0) = frmEngine.cbHighBatAction.SelectedIndex
            Parameter_array_GC700_R1(290, 0) = ToUInt16(frmEngine.udHighBatTh.Value * Parameter_array_GC700_R1(290, 5))
            Parameter_array_GC700_R1(291, 0) = ToUInt16(frmEngine.udHighBatDelay.Value * Parameter_array_GC700_R1(291, 5))
            Parameter_array_GC700_R1(292, 0) = frmEngine.cbCAAction.SelectedIndex
            Parameter_array_GC700_R1(293, 0) = ToUInt16(frmEngine.udCAFailTh.Value * Parameter_array_GC700_R1(293, 5))
            Parameter_array_GC700_R1(294, 0) = ToUInt16(frmEngine.udCADelay.Value * Parameter_array_GC700_R1(294, 5))
            Parameter_array_GC700_R1(295, 0) = ToUInt16(frmEngine.udPHTime.Value * Parameter_array_GC700_R1(295, 5))
            Parameter_array_GC700_R1(296, 0) = ToUInt16(frmEngine.chPHTempEn.CheckState)
            Parameter_array_GC700_R1(297, 0) = ToUInt16(frmEngine.udPHTemp.Value * Parameter_array_GC700_R1(297, 5))


            'end Engine

            'start Maintenance
            Parameter_array_GC700_R1(298, 0) = frmMaintenance.cbMnanceAction.SelectedIndex
            ' The service due date is split into day, month and year rows, 300 to 302, each
            ' multiplied by its own factor. The full four-digit year is stored, so the scaled year
            ' must stay within UInt16.
            Parameter_array_GC700_R1(299, 0) = ToUInt16(frmMaintenance.udMnanceHrsValue.Value * Parameter_array_GC700_R1(299, 5))
            Parameter_array_GC700_R1(300, 0) = ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Day * Parameter_array_GC700_R1(300, 5))
            Parameter_array_GC700_R1(301, 0) = ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Month * Parameter_array_GC700_R1(301, 5))
            Parameter_array_GC700_R1(302, 0) = ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Year * Parameter_array_GC700_R1(302, 5))
            'end Maintenance


            ' Start of Governor
            Parameter_array_GC700_R1(303, 0) = frmGovernor.cbGovActApp.SelectedIndex
            ' Governor rows 303 to 330 hold list positions for the application, direction and
            ' set-speed selection, and scaled values for everything else. The generator and engine
            ' PID blocks, 314 to 321 and 322 to 329, have the same eight-row layout.
            Parameter_array_GC700_R1(304, 0) = ToUInt16(frmGovernor.udActSpeed1.Value * Parameter_array_GC700_R1(304, 5))
            Parameter_array_GC700_R1(305, 0) = frmGovernor.cbActDir1.SelectedIndex
            ' Timing values 306 to 311 cover crank boost, the initial low-speed delay and speed,
            ' the PID trigger speed, ramp-up time and PID on time, all in the order the firmware
            ' reads them.
            Parameter_array_GC700_R1(306, 0) = ToUInt16(frmGovernor.udCrankBoost1.Value * Parameter_array_GC700_R1(306, 5))
            Parameter_array_GC700_R1(307, 0) = ToUInt16(frmGovernor.udInitLowSpdDelay.Value * Parameter_array_GC700_R1(307, 5))
            Parameter_array_GC700_R1(308, 0) = ToUInt16(frmGovernor.udInitLowSpd.Value * Parameter_array_GC700_R1(308, 5))
            Parameter_array_GC700_R1(309, 0) = ToUInt16(frmGovernor.udPidTrigSpd.Value * Parameter_array_GC700_R1(309, 5))
            Parameter_array_GC700_R1(310, 0) = ToUInt16(frmGovernor.udRampUpTime.Value * Parameter_array_GC700_R1(310, 5))
            Parameter_array_GC700_R1(311, 0) = ToUInt16(frmGovernor.udPIDOnTime.Value * Parameter_array_GC700_R1(311, 5))
            Parameter_array_GC700_R1(312, 0) = frmGovernor.cbSetSpeedSel1.SelectedIndex
            Parameter_array_GC700_R1(313, 0) = ToUInt16(frmGovernor.udDroop1.Value * Parameter_array_GC700_R1(313, 5))
            Parameter_array_GC700_R1(314, 0) = ToUInt16(frmGovernor.udGenSetSpeed.Value * Parameter_array_GC700_R1(314, 5))
            ' PID gains and dither are stored as scaled UInt16 values. A gain of 0 passes through
            ' as 0, and a fractional gain keeps only the precision that its column-5 factor
            ' allows.
            Parameter_array_GC700_R1(315, 0) = ToUInt16(frmGovernor.udGenPIDKp.Value * Parameter_array_GC700_R1(315, 5))
            Parameter_array_GC700_R1(316, 0) = ToUInt16(frmGovernor.udGenPIDKi.Value * Parameter_array_GC700_R1(316, 5))
            Parameter_array_GC700_R1(317, 0) = ToUInt16(frmGovernor.udGenPIDKd.Value * Parameter_array_GC700_R1(317, 5))
            Parameter_array_GC700_R1(318, 0) = ToUInt16(frmGovernor.udGenDither.Value * Parameter_array_GC700_R1(318, 5))
            Parameter_array_GC700_R1(319, 0) = ToUInt16(frmGovernor.udGenGSTrigger.Value * Parameter_array_GC700_R1(319, 5))
            Parameter_array_GC700_R1(320, 0) = ToUInt16(frmGovernor.udGenLoadFact.Value * Parameter_array_GC700_R1(320, 5))
            Parameter_array_GC700_R1(321, 0) = ToUInt16(frmGovernor.udGenUnloadFact.Value * Parameter_array_GC700_R1(321, 5))
            Parameter_array_GC700_R1(322, 0) = ToUInt16(frmGovernor.udEngSetSpeed.Value * Parameter_array_GC700_R1(322, 5))
            Parameter_array_GC700_R1(323, 0) = ToUInt16(frmGovernor.udEngPIDKp.Value * Parameter_array_GC700_R1(323, 5))
            Parameter_array_GC700_R1(324, 0) = ToUInt16(frmGovernor.udEngPIDKi.Value * Parameter_array_GC700_R1(324, 5))
            Parameter_array_GC700_R1(325, 0) = ToUInt16(frmGovernor.udEngPIDKd.Value * Parameter_array_GC700_R1(325, 5))
            Parameter_array_GC700_R1(326, 0) = ToUInt16(frmGovernor.udEngDither.Value * Parameter_array_GC700_R1(326, 5))
            Parameter_array_GC700_R1(327, 0) = ToUInt16(frmGovernor.udEngGSTrigger.Value * Parameter_array_GC700_R1(327, 5))
            Parameter_array_GC700_R1(328, 0) = ToUInt16(frmGovernor.udEngLoadFact.Value * Parameter_array_GC700_R1(328, 5))
            Parameter_array_GC700_R1(329, 0) = ToUInt16(frmGovernor.udEngUnloadFact.Value * Parameter_array_GC700_R1(329, 5))
            ' Row 330 is the last table row written. The remaining work only builds the label
            ' strings.
            Parameter_array_GC700_R1(330, 0) = ToUInt16(frmGovernor.udRunSteps.Value * Parameter_array_GC700_R1(330, 5))
            ' End of Governor


            For Iterator1 = 0 To 10 - 1
                ' Resets all ten labels to 20 spaces each, so every label starts at a known length
                ' before a name is written into it. A name from a previous call cannot remain.
                Aux_Inputs_Strings(Iterator1) = "                    "
            Next Iterator1

            ' Half of the 20-character blank is Round(20/2) = 10. Subtracting that from
            ' NumberOfAuxiliaryStings1X gives the fixed column where the name starts. Because the
            ' length is always 20 here, the same position is recalculated for every label.
            Dim Num_of_Spaces_cent As Integer = System.Math.Round(Aux_Inputs_Strings(0).ToString().Length / 2)

            Num_of_Spaces_cent = NumberOfAuxiliaryStings1X - Num_of_Spaces_cent


            ' Remove drops as many spaces as the name has characters, and Insert then puts the
            ' name in their place, so the label stays 20 characters long. A name that runs past
            ' the end, or a negative start position, makes Remove throw
            ' ArgumentOutOfRangeException, and the method returns False. An empty name leaves the
            ' label as 20 spaces.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString().Remove(Num_of_Spaces_cent, DigitalInputs.tbDIAName.Text.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(Num_of_Spaces_cent, DigitalInputs.tbDIAName.Text)

            ' Label 1 is filled from input B's name in the same way as label 0.
            Num_of_Spaces_cent = System.Math.Round(Aux_Inputs_Strings(1).ToString().Length / 2)
            Num_of_Spaces_cent = NumberOfAuxiliaryStings1X - Num_of_Spaces_cent
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString().Remove(Num_of_Spaces_cent, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(Num_of_Spaces_cent, DigitalInputs.tbDIBName.Text)


            ' Label 2 holds input C's name, written at the same column.
            Num_of_Spaces_cent = System.Math.Round(Aux_Inputs_Strings(2).ToString().Length / 2)
            Num_of_Spaces_cent = NumberOfAuxiliaryStings1X - Num_of_Spaces_cent
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString().Remove(Num_of_Spaces_cent, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(Num_of_Spaces_cent, DigitalInputs.tbDICName.Text)


            ' Label 3 holds input D's name.
            Num_of_Spaces_cent = System.Math.Round(Aux_Inputs_Strings(3).ToString().Length / 2)
            Num_of_Spaces_cent = NumberOfAuxiliaryStings1X - Num_of_Spaces_cent

            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString().Remove(Num_of_Spaces_cent, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(Num_of_Spaces_cent, DigitalInputs.tbDIDName.Text)


            ' Label 4 holds input E's name, the last label taken from the digital inputs form.
            Num_of_Spaces_cent = System.Math.Round(Aux_Inputs_Strings(4).ToString().Length / 2)
            Num_of_Spaces_cent = NumberOfAuxiliaryStings1X - Num_of_Spaces_cent

            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString().Remove(Num_of_Spaces_cent, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(Num_of_Spaces_cent, DigitalInputs.tbDIEName.Text)


            ' Labels 5 to 8 take their names from the sensor calibration form: the F input, the
            ' engine temperature digital input, the H input and the S4 input, in that order.
            Num_of_Spaces_cent = System.Math.Round(Aux_Inputs_Strings(5).ToString().Length / 2)
            Num_of_Spaces_cent = NumberOfAuxiliaryStings1X - Num_of_Spaces_cent

            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString().Remove(Num_of_Spaces_cent, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(Num_of_Spaces_cent, InputSensorCalib.tbDIFName.Text)


            ' Label 6 holds the engine temperature digital input name.
            Num_of_Spaces_cent = System.Math.Round(Aux_Inputs_Strings(6).ToString().Length / 2)
            Num_of_Spaces_cent = NumberOfAuxiliaryStings1X - Num_of_Spaces_cent

            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString().Remove(Num_of_Spaces_cent, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(Num_of_Spaces_cent, InputSensorCalib.tbEngTempDIName.Text)

            ' Label 7 holds the H input name.
            Num_of_Spaces_cent = System.Math.Round(Aux_Inputs_Strings(7).ToString().Length / 2)
            Num_of_Spaces_cent = NumberOfAuxiliaryStings1X - Num_of_Spaces_cent

            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString().Remove(Num_of_Spaces_cent, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(Num_of_Spaces_cent, InputSensorCalib.tbDIHName.Text)

            'start S4 input name
            Num_of_Spaces_cent = System.Math.Round(Aux_Inputs_Strings(8).ToString().Length / 2)
            ' Label 8 holds the S4 digital input name, placed with the same start column and
            ' length rule as the other labels.
            Num_of_Spaces_cent = NumberOfAuxiliaryStings1X - Num_of_Spaces_cent

            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString().Remove(Num_of_Spaces_cent, InputSensorCalib.tbS4DigitalInputName.Text.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(Num_of_Spaces_cent, InputSensorCalib.tbS4DigitalInputName.Text)
            'end S4 input name

            Num_of_Spaces_cent = System.Math.Round(Aux_Inputs_Strings(9).ToString().Length / 2)
            ' Label 9 holds the profile ID from the module form rather than an input name. It
            ' follows the same 20-character rule, so an ID longer than the space left after the
            ' start column makes the method return False.
            Num_of_Spaces_cent = NumberOfAuxiliaryStings1X - Num_of_Spaces_cent

            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString().Remove(Num_of_Spaces_cent, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(Num_of_Spaces_cent, frmModule.tbProfileId.Text)

        Catch ex As Exception

            ' The caller only learns that the copy failed, not which control caused it. Rows and
            ' labels written before the failure keep their new values.
            Return False
        End Try

        Return True

    End Function

End Module
