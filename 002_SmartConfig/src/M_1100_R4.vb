' Copies the configuration entered across the application's forms into column 0 of
' Parameter_array_1_84, then rebuilds the nine fixed-width name strings in Aux_Inputs_Strings.
' Numeric entries are multiplied by the factor kept in column 5 of the same row, so that column
' must be filled before FinaliseConfiguration_1_84 runs. Check boxes become their CheckState
' number. List choices become either their SelectedIndex or a number taken from the selected
' item's text. The function returns True when every conversion succeeds and False on the first
' exception, and rows written before the failure keep their new values.
Partial Module M_1100_R4

    ''' <summary>
    ''' Returns True only when every control converts without an exception. The single Catch maps
    ''' every error to False, so the caller cannot tell which field failed. Rows assigned before the
    ''' failing statement are not rolled back, so after False the array holds a mix of new and
    ''' earlier values.
    ''' </summary>
    Public Function FinaliseConfiguration_1_84() As Boolean
        Try
            ' i drives only the nine-entry reset loop over Aux_Inputs_Strings, and UInt16 covers
            ' its range of 0 to 8.
            Dim i As UInt16
            ' startColumn is recomputed for each name from the padded entry's length. With the
            ' 20-space padding it always comes out as 0.
            Dim startColumn As Integer
            ' Start times and durations are packed as hours*100 + minutes in these locals before
            ' conversion, so each fits in a single UInt16 row.
            Dim SchedStartTime1 As Integer = 0
            Dim SchedStartTime2 As Integer = 0
            Dim SchedDuration1 As Integer = 0
            Dim SchedDuration2 As Integer = 0

            'Assign all the values from the configuration parameters on the screen to the parameters on "PageArray"
            'Code start

            Parameter_array_1_84(0, 0) = frmModule.cbPowerOnMode.SelectedIndex 'For_Versions_1_84
            ' Convert.ToUInt16 on a CheckState yields the enum's underlying number: 0 for
            ' Unchecked, 1 for Checked and 2 for Indeterminate. Each CheckState conversion below
            ' stores a check box the same way.
            Parameter_array_1_84(1, 0) = Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)
            Parameter_array_1_84(2, 0) = Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState)
            Parameter_array_1_84(3, 0) = Convert.ToUInt16(frmModule.chHistogramEn.CheckState)
            Parameter_array_1_84(4, 0) = Convert.ToUInt16(frmModule.chAutoClearWarningEnable.CheckState)
            ' SelectedIndex stores the zero-based position of the chosen item, so reordering a
            ' list's items changes the number written for the same choice. With nothing selected,
            ' the index is -1.
            Parameter_array_1_84(5, 0) = frmModule.cbLanguage.SelectedIndex
            ' Contrast goes through Convert.ToInt16 rather than ToUInt16, so a negative up-down
            ' value is kept instead of throwing. The decimal value is rounded to the nearest
            ' integer, with halves going to the even neighbour.
            Parameter_array_1_84(6, 0) = Convert.ToInt16(frmModule.udContrast.Value) 'For_Versions_1_84
            Parameter_array_1_84(7, 0) = Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)
            Parameter_array_1_84(8, 0) = frmModule.cbCommMode.SelectedIndex 'For_Versions_1_84
            ' Val parses the leading numeric part of the text and returns 0 when there are no
            ' digits, so this parse itself never throws. Integer.Parse, used for the curve tables
            ' further down, does throw on bad text.
            Parameter_array_1_84(9, 0) = Val(frmModule.udMBSlave.Text) 'For_Versions_1_84
            ' Baud rate and parity store list positions, not the rates themselves. For example,
            ' picking the third listed baud rate stores 2.
            Parameter_array_1_84(10, 0) = frmModule.cbMBBaudrate.SelectedIndex 'For_Versions_1_84
            Parameter_array_1_84(11, 0) = frmModule.cbParityBit.SelectedIndex 'For_Versions_1_84

            ' Schedule 1 uses rows 12 to 17 and schedule 2 uses rows 18 to 23, in the same order:
            ' enable, occurrence, day, start time, duration and load enable.
            Parameter_array_1_84(12, 0) = Convert.ToUInt16(frmModule.cbSchedEnable1.CheckState) 'For_Versions_1_84
            ' The occurrence index written here decides, just below, which control fills row 14.
            Parameter_array_1_84(13, 0) = frmModule.cbShedOccur1.SelectedIndex 'For_Versions_1_84
            ' Row 13 is read back right after it is assigned, so that assignment must stay above
            ' this test. Occurrence index 1 writes a weekday list index to row 14. Any other
            ' index, including -1 for no selection, writes the month-day up-down value to the same
            ' row instead.
            If Parameter_array_1_84(13, 0) = 1 Then
                Parameter_array_1_84(14, 0) = frmModule.cbSchedulerWeekDay1.SelectedIndex ' For_Versions_1_84
            Else
                ' Convert.ToUInt16 rounds the decimal month-day value and throws OverflowException
                ' if it is negative.
                Parameter_array_1_84(14, 0) = Convert.ToUInt16(frmModule.udSchedulerMonthDay1.Value) ' For_Versions_1_84
            End If
            ' Example: a picker showing 14:30 gives 14*100 + 30 = 1430. Seconds and the date part
            ' of the picker are ignored.
            SchedStartTime1 = frmModule.dtpSchedulerStartTime1.Value.Hour * 100 + frmModule.dtpSchedulerStartTime1.Value.Minute    'For_Versions_1_84
            ' Example: 2 hours and 45 minutes gives 245. A minute value of 100 or more runs into
            ' the hour digits, e.g. 1 h 120 min gives 220, the same as 2 h 20 min.
            SchedDuration1 = frmModule.udSchedDurationHrs1.Value * 100 + frmModule.udSchedDurationMins1.Value ' For_Versions_1_84

            ' Convert.ToUInt16 throws OverflowException below 0 or above 65535. The largest packed
            ' start time, 23:59, gives 2359, which is well inside that range.
            Parameter_array_1_84(15, 0) = Convert.ToUInt16(SchedStartTime1) 'For_Versions_1_84
            Parameter_array_1_84(16, 0) = Convert.ToUInt16(SchedDuration1) 'For_Versions_1_84
            Parameter_array_1_84(17, 0) = Convert.ToUInt16(frmModule.chSchdLoadEn1.CheckState) 'For_Versions_1_84

            Parameter_array_1_84(18, 0) = Convert.ToUInt16(frmModule.cbSchedEnable2.CheckState) 'For_Versions_1_84
            Parameter_array_1_84(19, 0) = frmModule.cbShedOccur2.SelectedIndex 'For_Versions_1_84
            ' Same test as for schedule 1, this time on row 19: index 1 puts a weekday index in
            ' row 20, and anything else puts the month day there.
            If Parameter_array_1_84(19, 0) = 1 Then
                Parameter_array_1_84(20, 0) = frmModule.cbSchedulerWeekDay2.SelectedIndex ' For_Versions_1_84
            Else
                Parameter_array_1_84(20, 0) = Convert.ToUInt16(frmModule.udSchedulerMonthDay2.Value) ' For_Versions_1_84
            End If
            SchedStartTime2 = frmModule.dtpSchedulerStartTime2.Value.Hour * 100 + frmModule.dtpSchedulerStartTime2.Value.Minute    'For_Versions_1_84
            SchedDuration2 = frmModule.udSchedDurationHrs2.Value * 100 + frmModule.udSchedDurationMins2.Value ' For_Versions_1_84

            Parameter_array_1_84(21, 0) = Convert.ToUInt16(SchedStartTime2) 'For_Versions_1_84
            Parameter_array_1_84(22, 0) = Convert.ToUInt16(SchedDuration2) 'For_Versions_1_84
            Parameter_array_1_84(23, 0) = Convert.ToUInt16(frmModule.chSchdLoadEn2.CheckState) 'For_Versions_1_84

            Parameter_array_1_84(24, 0) = Convert.ToUInt16(frmModule.cbCyclicDGMode.CheckState) 'For_Versions_1_84
            ' This is the scaling pattern used throughout the rest of the function: the entry is
            ' multiplied by the row's column-5 factor, then rounded during conversion. If row 25's
            ' factor were 60, an entry of 1.5 would store 90. A product outside the Int16 range
            ' throws OverflowException and ends the function with False.
            Parameter_array_1_84(25, 0) = Convert.ToInt16(frmModule.udCyclicDGModeOff.Value * Parameter_array_1_84(25, 5)) 'For_Versions_1_84
            Parameter_array_1_84(26, 0) = Convert.ToInt16(frmModule.udCyclicDGModeOn.Value * Parameter_array_1_84(26, 5)) 'For_Versions_1_84

            ' Digital inputs A to E each take five consecutive rows (27-31, 32-36, 37-41, 42-46,
            ' 47-51): source, polarity, action, activation and delay. The source row gets its
            ' number from the selected item's text through GetIntegerFromString, not from the
            ' item's position. If no item is selected, SelectedItem is Nothing and .ToString
            ' throws NullReferenceException, which the Catch turns into False.
            Parameter_array_1_84(27, 0) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 7)  'For_Versions_1_84
            ' Polarity, action and activation store zero-based list positions, so their numbering
            ' follows the order of items in each list.
            Parameter_array_1_84(28, 0) = DigitalInputs.cbDIAPolarity.SelectedIndex 'For_Versions_1_84
            Parameter_array_1_84(29, 0) = DigitalInputs.cbDIAAction.SelectedIndex 'For_Versions_1_84
            Parameter_array_1_84(30, 0) = DigitalInputs.cbDIAActiv.SelectedIndex 'For_Versions_1_84
            ' The delay goes through UInt16 after scaling, so a negative product or one above
            ' 65535 throws OverflowException.
            Parameter_array_1_84(31, 0) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * Parameter_array_1_84(31, 5)) 'For_Versions_1_84

            Parameter_array_1_84(32, 0) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 7) 'For_Versions_1_84
            Parameter_array_1_84(33, 0) = DigitalInputs.cbDIBPolarity.SelectedIndex 'For_Versions_1_84
            Parameter_array_1_84(34, 0) = DigitalInputs.cbDIBAction.SelectedIndex 'For_Versions_1_84
            Parameter_array_1_84(35, 0) = DigitalInputs.cbDIBActiv.SelectedIndex 'For_Versions_1_84
            Parameter_array_1_84(36, 0) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * Parameter_array_1_84(36, 5)) 'For_Versions_1_84

            Parameter_array_1_84(37, 0) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 7) 'For_Versions_1_84
            Parameter_array_1_84(38, 0) = DigitalInputs.cbDICPolarity.SelectedIndex 'For_Versions_1_84
            Parameter_array_1_84(39, 0) = DigitalInputs.cbDICAction.SelectedIndex 'For_Versions_1_84
            Parameter_array_1_84(40, 0) = DigitalInputs.cbDICActiv.SelectedIndex 'For_Versions_1_84
            Parameter_array_1_84(41, 0) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * Parameter_array_1_84(41, 5)) 'For_Versions_1_84

            Parameter_array_1_84(42, 0) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 7) 'For_Versions_1_84
            Parameter_array_1_84(43, 0) = DigitalInputs.cbDIDPolarity.SelectedIndex 'For_Versions_1_84
            Parameter_array_1_84(44, 0) = DigitalInputs.cbDIDAction.SelectedIndex 'For_Versions_1_84
            Parameter_array_1_84(45, 0) = DigitalInputs.cbDIDActiv.SelectedIndex 'For_Versions_1_84
            Parameter_array_1_84(46, 0) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * Parameter_array_1_84(46, 5)) 'For_Versions_1_84

            Parameter_array_1_84(47, 0) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 7) 'For_Versions_1_84
            Parameter_array_1_84(48, 0) = DigitalInputs.cbDIEPolarity.SelectedIndex 'For_Versions_1_84
            Parameter_array_1_84(49, 0) = DigitalInputs.cbDIEAction.SelectedIndex 'For_Versions_1_84
            Parameter_array_1_84(50, 0) = DigitalInputs.cbDIEActiv.SelectedIndex 'For_Versions_1_84
            Parameter_array_1_84(51, 0) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * Parameter_array_1_84(51, 5)) 'For_Versions_1_84

            ' Inputs on InputSensorCalib use the same five-row layout. They sit at rows 53-57,
            ' 84-88 and 119-123, each just after its analog source row, rather than next to inputs
            ' A to E.
            Parameter_array_1_84(53, 0) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 7) 'For_Versions_1_84
            Parameter_array_1_84(54, 0) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex 'For_Versions_1_84
            Parameter_array_1_84(55, 0) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex 'For_Versions_1_84
            Parameter_array_1_84(56, 0) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex 'For_Versions_1_84
            Parameter_array_1_84(57, 0) = Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_1_84(57, 5)) 'For_Versions_1_84

            ' The DIH block follows the same source, polarity, action, activation and delay order
            ' at rows 84 to 88.
            Parameter_array_1_84(84, 0) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 7) 'For_Versions_1_84
            Parameter_array_1_84(85, 0) = InputSensorCalib.cbDIHPolarity.SelectedIndex 'For_Versions_1_84
            Parameter_array_1_84(86, 0) = InputSensorCalib.cbDIHAction.SelectedIndex 'For_Versions_1_84
            Parameter_array_1_84(87, 0) = InputSensorCalib.cbDIHActiv.SelectedIndex 'For_Versions_1_84
            Parameter_array_1_84(88, 0) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * Parameter_array_1_84(88, 5)) 'For_Versions_1_84

            ' The LOP resistive input block fills rows 119 to 123 in that same five-row order.
            Parameter_array_1_84(119, 0) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 7) 'For_Versions_1_84
            Parameter_array_1_84(120, 0) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex 'For_Versions_1_84
            Parameter_array_1_84(121, 0) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex 'For_Versions_1_84
            Parameter_array_1_84(122, 0) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex 'For_Versions_1_84
            Parameter_array_1_84(123, 0) = Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_1_84(123, 5)) 'For_Versions_1_84

            ' These three source rows (52, 83, 118) sit just before the blocks above in the array.
            ' Writing them afterwards makes no difference, because the only column-0 values read
            ' back in this function are rows 13 and 19.
            Parameter_array_1_84(52, 0) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex 'For_Versions_1_84 'Direct value of the combo box is the value of the parameter
            Parameter_array_1_84(83, 0) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex 'For_Versions_1_84 'Direct value of the combo box is the value of the parameter
            Parameter_array_1_84(118, 0) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex 'For_Versions_1_84 'Direct value of the combo box is the value of the parameter

            ' Engine temperature protection stores a shutdown flag and threshold, then a warning
            ' flag and threshold, then the circuit-fault action index at row 62. That action row
            ' is immediately followed by the ET curve, which starts at row 63.
            Parameter_array_1_84(58, 0) = Convert.ToUInt16(InputSensorCalib.chEngineTempShutdownEnable.CheckState) 'For_Versions_1_84
            Parameter_array_1_84(59, 0) = Convert.ToUInt16(InputSensorCalib.udEngineTempShutdownThreshold.Value * Parameter_array_1_84(59, 5)) 'For_Versions_1_84
            Parameter_array_1_84(60, 0) = Convert.ToUInt16(InputSensorCalib.chEngineTempWarningEnable.CheckState) 'For_Versions_1_84
            Parameter_array_1_84(61, 0) = Convert.ToUInt16(InputSensorCalib.udEngineTempWarningThreshold.Value * Parameter_array_1_84(61, 5)) 'For_Versions_1_84
            Parameter_array_1_84(62, 0) = InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex 'For_Versions_1_84

            ' Fuel level rows 89 to 97 hold the shutdown and warning pairs, the capacity, the
            ' theft alarm flag and threshold, and the action and reference indexes. They end just
            ' before the FLS curve at row 98.
            Parameter_array_1_84(89, 0) = Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState) 'For_Versions_1_84
            Parameter_array_1_84(90, 0) = Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_1_84(90, 5)) 'For_Versions_1_84
            Parameter_array_1_84(91, 0) = Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState) 'For_Versions_1_84
            Parameter_array_1_84(92, 0) = Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_1_84(92, 5)) 'For_Versions_1_84
            Parameter_array_1_84(93, 0) = Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * Parameter_array_1_84(93, 5)) 'For_Versions_1_84
            Parameter_array_1_84(94, 0) = Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState) 'For_Versions_1_84
            Parameter_array_1_84(95, 0) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_1_84(95, 5)) 'For_Versions_1_84
            Parameter_array_1_84(96, 0) = InputSensorCalib.cbFuelAction.SelectedIndex 'For_Versions_1_84
            Parameter_array_1_84(97, 0) = InputSensorCalib.cbFlsReference.SelectedIndex 'For_Versions_1_84

            ' LOP rows 124 to 128 mirror the engine temperature layout and end just before the LOP
            ' curve at row 129.
            Parameter_array_1_84(124, 0) = Convert.ToUInt16(InputSensorCalib.chLOPShutDownEnable.CheckState) 'For_Versions_1_84
            Parameter_array_1_84(125, 0) = Convert.ToUInt16(InputSensorCalib.udLOPShutDownThreshold.Value * Parameter_array_1_84(125, 5)) 'For_Versions_1_84
            Parameter_array_1_84(126, 0) = Convert.ToUInt16(InputSensorCalib.chLOPLevelWarningEnable.CheckState) 'For_Versions_1_84
            Parameter_array_1_84(127, 0) = Convert.ToUInt16(InputSensorCalib.udLOPWarningThreshold.Value * Parameter_array_1_84(127, 5)) 'For_Versions_1_84
            Parameter_array_1_84(128, 0) = InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex 'For_Versions_1_84

            ' Each pass k fills one x/y point of three ten-point tables: LOP at rows 129+2k and
            ' 130+2k, ET at 63+2k and 64+2k, and FLS at 98+2k and 99+2k. For k = 9, the LOP pair
            ' lands on rows 147 and 148, the last rows before the outputs start at 149.
            For text_box As Integer = 0 To 9 'We have 10 configuration parameters for each for the following activations
                ' x values are parsed with Integer.Parse and stored unscaled. Empty text, or
                ' decimal text such as 1.5, throws FormatException and the function returns False.
                Parameter_array_1_84(129 + (2 * text_box), 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(text_box).Text)) 'For_Versions_1_84
                ' All ten y points of a table use the factor from that table's first y row: row
                ' 130 here, row 64 for ET and row 99 for FLS. Double.Parse uses the current
                ' culture, so the decimal separator it accepts follows the machine's regional
                ' settings.
                Parameter_array_1_84(130 + (2 * text_box), 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(text_box).Text) * Parameter_array_1_84(130, 5)) 'For_Versions_1_84

                Parameter_array_1_84(63 + (2 * text_box), 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(text_box).Text)) 'For_Versions_1_84
                ' ET y values convert through Int16, so negative entries are kept. LOP and FLS y
                ' values go through UInt16, where a negative product throws OverflowException.
                Parameter_array_1_84(64 + (2 * text_box), 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbETy(text_box).Text) * Parameter_array_1_84(64, 5)) 'For_Versions_1_84

                Parameter_array_1_84(98 + (2 * text_box), 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(text_box).Text)) 'For_Versions_1_84
                Parameter_array_1_84(99 + (2 * text_box), 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(text_box).Text) * Parameter_array_1_84(99, 5)) 'For_Versions_1_84
            Next

            ' Outputs A to F alternate source and polarity rows from 149 to 160. Sources pass &H5E
            ' to GetIntegerFromString and polarities pass &HA7, and each reads the selected item's
            ' text, so an empty selection throws.
            Parameter_array_1_84(149, 0) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, &H5E) 'For_Versions_1_84 ' 94 = "0x5E" in hexa
            Parameter_array_1_84(150, 0) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, &HA7) 'For_Versions_1_84 ' 167 = "0xA7" in hexa
            Parameter_array_1_84(151, 0) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, &H5E) 'For_Versions_1_84
            Parameter_array_1_84(152, 0) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, &HA7) 'For_Versions_1_84
            Parameter_array_1_84(153, 0) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, &H5E) 'For_Versions_1_84
            Parameter_array_1_84(154, 0) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, &HA7) 'For_Versions_1_84
            Parameter_array_1_84(155, 0) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, &H5E) 'For_Versions_1_84
            Parameter_array_1_84(156, 0) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, &HA7) 'For_Versions_1_84
            Parameter_array_1_84(157, 0) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, &H5E) 'For_Versions_1_84
            Parameter_array_1_84(158, 0) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, &HA7) 'For_Versions_1_84
            Parameter_array_1_84(159, 0) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, &H5E) 'For_Versions_1_84
            Parameter_array_1_84(160, 0) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, &HA7) 'For_Versions_1_84

            ' Timer rows 161 to 177 each multiply their up-down value by their own row's column-5
            ' factor before the UInt16 conversion.
            Parameter_array_1_84(161, 0) = Convert.ToUInt16(frmTimers.udCrankTime.Value * Parameter_array_1_84(161, 5)) 'For_Versions_1_84
            Parameter_array_1_84(162, 0) = Convert.ToUInt16(frmTimers.udCrankRest.Value * Parameter_array_1_84(162, 5)) 'For_Versions_1_84
            Parameter_array_1_84(163, 0) = Convert.ToUInt16(frmTimers.udManStartDelay.Value * Parameter_array_1_84(163, 5)) 'For_Versions_1_84
            Parameter_array_1_84(164, 0) = Convert.ToUInt16(frmTimers.udAutoStartDelay.Value * Parameter_array_1_84(164, 5)) 'For_Versions_1_84
            Parameter_array_1_84(165, 0) = Convert.ToUInt16(frmTimers.udMonOn.Value * Parameter_array_1_84(165, 5)) 'For_Versions_1_84
            Parameter_array_1_84(166, 0) = Convert.ToUInt16(frmTimers.udMainsTrans.Value * Parameter_array_1_84(166, 5)) 'For_Versions_1_84
            Parameter_array_1_84(167, 0) = Convert.ToUInt16(frmTimers.udGenTrans.Value * Parameter_array_1_84(167, 5)) 'For_Versions_1_84
            Parameter_array_1_84(168, 0) = Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * Parameter_array_1_84(168, 5)) 'For_Versions_1_84
            Parameter_array_1_84(169, 0) = Convert.ToUInt16(frmTimers.udReturnDelay.Value * Parameter_array_1_84(169, 5)) 'For_Versions_1_84
            Parameter_array_1_84(170, 0) = Convert.ToUInt16(frmTimers.udCoolTime.Value * Parameter_array_1_84(170, 5)) 'For_Versions_1_84
            Parameter_array_1_84(171, 0) = Convert.ToUInt16(frmTimers.udFailStop.Value * Parameter_array_1_84(171, 5)) 'For_Versions_1_84
            Parameter_array_1_84(172, 0) = Convert.ToUInt16(frmTimers.udStopSol.Value * Parameter_array_1_84(172, 5)) 'For_Versions_1_84
            Parameter_array_1_84(173, 0) = Convert.ToUInt16(frmTimers.udTransTime.Value * Parameter_array_1_84(173, 5)) 'For_Versions_1_84
            Parameter_array_1_84(174, 0) = Convert.ToUInt16(frmTimers.udPowerSave.Value * Parameter_array_1_84(174, 5)) 'For_Versions_1_84
            Parameter_array_1_84(175, 0) = Convert.ToUInt16(frmTimers.udPageDisplay.Value * Parameter_array_1_84(175, 5)) 'For_Versions_1_84
            Parameter_array_1_84(176, 0) = Convert.ToUInt16(frmTimers.udDeepSleep.Value * Parameter_array_1_84(176, 5)) 'For_Versions_1_84
            Parameter_array_1_84(177, 0) = Convert.ToUInt16(frmTimers.udAudAlarm.Value * Parameter_array_1_84(177, 5)) 'For_Versions_1_84

            ' If both radio buttons are checked, or neither is, neither branch runs and row 178
            ' keeps whatever value it held before this call.
            If frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False Then
                Parameter_array_1_84(178, 0) = 1 'For_Versions_1_84
            ElseIf frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False Then
                Parameter_array_1_84(178, 0) = 0 'For_Versions_1_84
            End If

            Parameter_array_1_84(179, 0) = frmGenerator.cbPoles.SelectedIndex 'For_Versions_1_84
            Parameter_array_1_84(180, 0) = frmGenerator.cbACSys.SelectedIndex 'For_Versions_1_84
            ' Load voltage and frequency are scaled by the factors in rows 181 and 182. With a
            ' factor of 10, for example, 230.5 would store 2305.
            Parameter_array_1_84(181, 0) = Convert.ToUInt16(frmGenerator.udLoadVolt.Value * Parameter_array_1_84(181, 5)) 'For_Versions_1_84
            ' Each voltage and frequency protection in this block is stored as an enable flag
            ' followed by a scaled threshold, with the shutdown pair first and the warning pair
            ' second.
            Parameter_array_1_84(182, 0) = Convert.ToUInt16(frmGenerator.udLoadFreq.Value * Parameter_array_1_84(182, 5)) 'For_Versions_1_84
            Parameter_array_1_84(183, 0) = Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState) 'For_Versions_1_84
            Parameter_array_1_84(184, 0) = frmGenerator.cbDGPhaseRotAct.SelectedIndex 'For_Versions_1_84
            Parameter_array_1_84(185, 0) = Convert.ToUInt16(frmGenerator.cbLMAutoLoadTfr.CheckState) 'For_Versions_1_84
            Parameter_array_1_84(186, 0) = Convert.ToUInt16(frmGenerator.chUVShut.CheckState) 'For_Versions_1_84
            Parameter_array_1_84(187, 0) = Convert.ToUInt16(frmGenerator.udUVShutTh.Value * Parameter_array_1_84(187, 5)) 'For_Versions_1_84
            Parameter_array_1_84(188, 0) = Convert.ToUInt16(frmGenerator.chUVWar.CheckState) 'For_Versions_1_84
            Parameter_array_1_84(189, 0) = Convert.ToUInt16(frmGenerator.udUVWarTh.Value * Parameter_array_1_84(187, 5)) 'For_Versions_1_84
            Parameter_array_1_84(190, 0) = Convert.ToUInt16(frmGenerator.chOVShut.CheckState) 'For_Versions_1_84
            Parameter_array_1_84(191, 0) = Convert.ToUInt16(frmGenerator.udOVShutTh.Value * Parameter_array_1_84(191, 5)) 'For_Versions_1_84
            Parameter_array_1_84(192, 0) = Convert.ToUInt16(frmGenerator.chOVWar.CheckState) 'For_Versions_1_84
            Parameter_array_1_84(193, 0) = Convert.ToUInt16(frmGenerator.udOVWarTh.Value * Parameter_array_1_84(191, 5)) 'For_Versions_1_84
            Parameter_array_1_84(194, 0) = Convert.ToUInt16(frmGenerator.chUFShut.CheckState) 'For_Versions_1_84
            Parameter_array_1_84(195, 0) = Convert.ToUInt16(frmGenerator.udUFShutTh.Value * Parameter_array_1_84(195, 5)) 'For_Versions_1_84
            Parameter_array_1_84(196, 0) = Convert.ToUInt16(frmGenerator.chUFWar.CheckState) 'For_Versions_1_84
            Parameter_array_1_84(197, 0) = Convert.ToUInt16(frmGenerator.udUFWarTh.Value * Parameter_array_1_84(195, 5)) 'For_Versions_1_84
            Parameter_array_1_84(198, 0) = Convert.ToUInt16(frmGenerator.chOFShut.CheckState) 'For_Versions_1_84
            Parameter_array_1_84(199, 0) = Convert.ToUInt16(frmGenerator.udOFShutTh.Value * Parameter_array_1_84(199, 5)) 'For_Versions_1_84
            Parameter_array_1_84(200, 0) = Convert.ToUInt16(frmGenerator.chOFWar.CheckState) 'For_Versions_1_84
            Parameter_array_1_84(201, 0) = Convert.ToUInt16(frmGenerator.udOFWarTh.Value * Parameter_array_1_84(199, 5)) 'For_Versions_1_84
            ' The CT calibration factor is scaled like the thresholds, so its decimals survive
            ' only as far as row 206's factor allows.
            Parameter_array_1_84(202, 0) = Convert.ToUInt16(frmGenerator.udCTPri.Value * Parameter_array_1_84(202, 5)) 'For_Versions_1_84
            Parameter_array_1_84(203, 0) = frmGenerator.cbOCAction.SelectedIndex 'For_Versions_1_84
            Parameter_array_1_84(204, 0) = Convert.ToUInt16(frmGenerator.udOCTh.Value * Parameter_array_1_84(204, 5)) 'For_Versions_1_84
            Parameter_array_1_84(205, 0) = Convert.ToUInt16(frmGenerator.udOCDelay.Value * Parameter_array_1_84(205, 5)) 'For_Versions_1_84
            Parameter_array_1_84(206, 0) = Convert.ToUInt16(frmGenerator.udCTCalibFac.Value * Parameter_array_1_84(206, 5)) 'For_Versions_1_84
            Parameter_array_1_84(207, 0) = frmGenerator.cbCTLocation.SelectedIndex 'For_Versions_1_84

            ' The overload and unbalance groups each store an action index, a scaled threshold and
            ' a scaled delay. External overload trip adds a flag and a threshold at rows 215 and
            ' 216.
            Parameter_array_1_84(208, 0) = Convert.ToUInt16(frmGenerator.udGenRate.Value * Parameter_array_1_84(208, 5)) ' For_Versions_1_84
            Parameter_array_1_84(209, 0) = frmGenerator.cbOLAction.SelectedIndex ' For_Versions_1_84
            Parameter_array_1_84(210, 0) = Convert.ToUInt16(frmGenerator.udLoadMonTh.Value * Parameter_array_1_84(210, 5)) ' For_Versions_1_84
            Parameter_array_1_84(211, 0) = Convert.ToUInt16(frmGenerator.udOLDelay.Value * Parameter_array_1_84(211, 5)) ' For_Versions_1_84
            Parameter_array_1_84(212, 0) = frmGenerator.cbLoadUnbalAction1.SelectedIndex 'For_Versions_1_84
            Parameter_array_1_84(213, 0) = Convert.ToUInt16(frmGenerator.udLoadUnbalTh1.Value * Parameter_array_1_84(213, 5)) 'For_Versions_1_84
            Parameter_array_1_84(214, 0) = Convert.ToUInt16(frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_1_84(214, 5)) 'For_Versions_1_84
            Parameter_array_1_84(215, 0) = Convert.ToUInt16(frmGenerator.chExtOLTripEn.CheckState) 'For_Versions_1_84
            Parameter_array_1_84(216, 0) = Convert.ToUInt16(frmGenerator.udExtOLTripThresh.Value * Parameter_array_1_84(216, 5)) 'For_Versions_1_84

            ' Mains rows 217 to 232 store the monitoring flag, system index and phase-rotation
            ' settings. Then, for each of UV, OV, UF and OF, they store an enable flag, a scaled
            ' trip value and a scaled return value.
            Parameter_array_1_84(217, 0) = Convert.ToUInt16(frmMains.chMainsMonEn.CheckState) 'For_Versions_1_84
            Parameter_array_1_84(218, 0) = frmMains.cbMainsSys11.SelectedIndex 'For_Versions_1_84
            Parameter_array_1_84(219, 0) = Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState) 'For_Versions_1_84
            Parameter_array_1_84(220, 0) = frmMains.cbMainsPhaseRotAct.SelectedIndex 'For_Versions_1_84
            Parameter_array_1_84(221, 0) = Convert.ToUInt16(frmMains.chUVEnable.CheckState) 'For_Versions_1_84
            Parameter_array_1_84(222, 0) = Convert.ToUInt16(frmMains.udUVTrip.Value * Parameter_array_1_84(223, 5)) 'For_Versions_1_84
            Parameter_array_1_84(223, 0) = Convert.ToUInt16(frmMains.udUVReturn.Value * Parameter_array_1_84(222, 5)) 'For_Versions_1_84
            Parameter_array_1_84(224, 0) = Convert.ToUInt16(frmMains.chOVEnable.CheckState) 'For_Versions_1_84
            Parameter_array_1_84(225, 0) = Convert.ToUInt16(frmMains.udOVTrip.Value * Parameter_array_1_84(226, 5)) 'For_Versions_1_84
            Parameter_array_1_84(226, 0) = Convert.ToUInt16(frmMains.udOVReturn.Value * Parameter_array_1_84(225, 5)) 'For_Versions_1_84
            Parameter_array_1_84(227, 0) = Convert.ToUInt16(frmMains.chUFEnable.CheckState) 'For_Versions_1_84
            Parameter_array_1_84(228, 0) = Convert.ToUInt16(frmMains.udUFTrip.Value * Parameter_array_1_84(229, 5)) 'For_Versions_1_84
            Parameter_array_1_84(229, 0) = Convert.ToUInt16(frmMains.udUFReturn.Value * Parameter_array_1_84(228, 5)) 'For_Versions_1_84
            Parameter_array_1_84(230, 0) = Convert.ToUInt16(frmMains.chOFEnable.CheckState) 'For_Versions_1_84
            Parameter_array_1_84(231, 0) = Convert.ToUInt16(frmMains.udOFTrip.Value * Parameter_array_1_84(232, 5)) 'For_Versions_1_84
            Parameter_array_1_84(232, 0) = Convert.ToUInt16(frmMains.udOFReturn.Value * Parameter_array_1_84(231, 5)) 'For_Versions_1_84

            ' The start-attempt count also passes through the column-5 multiply, so the stored
            ' count equals the entry only when row 233's factor is 1.
            Parameter_array_1_84(233, 0) = Convert.ToUInt16(frmEngine.udStartAttempts.Value * Parameter_array_1_84(233, 5)) 'For_Versions_1_84
            Parameter_array_1_84(234, 0) = Convert.ToUInt16(frmEngine.chDisOil.CheckState) 'For_Versions_1_84
            Parameter_array_1_84(235, 0) = Convert.ToUInt16(frmEngine.udDisOilTh.Value * Parameter_array_1_84(235, 5)) 'For_Versions_1_84
            Parameter_array_1_84(236, 0) = Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState) 'For_Versions_1_84
            ' The pressure start-monitoring options are independent check boxes, each stored as
            ' its CheckState number.
            Parameter_array_1_84(237, 0) = Convert.ToUInt16(frmEngine.chPresMonStartSensor.CheckState) 'For_Versions_1_84
            Parameter_array_1_84(238, 0) = Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState) 'For_Versions_1_84
            Parameter_array_1_84(239, 0) = Convert.ToUInt16(frmEngine.udPresTranTime.Value * Parameter_array_1_84(239, 5)) 'For_Versions_1_84
            Parameter_array_1_84(240, 0) = Convert.ToUInt16(frmEngine.udDisFreq.Value * Parameter_array_1_84(240, 5)) 'For_Versions_1_84
            Parameter_array_1_84(241, 0) = Convert.ToUInt16(frmEngine.udDisSpeed.Value * Parameter_array_1_84(241, 5)) 'For_Versions_1_84
            Parameter_array_1_84(242, 0) = Convert.ToUInt16(frmEngine.cbChrgAltVolten.CheckState) 'For_Versions_1_84
            Parameter_array_1_84(243, 0) = Convert.ToUInt16(frmEngine.udChrgAltVoltThresh.Value * Parameter_array_1_84(243, 5)) 'For_Versions_1_84
            ' Engine speed stores a list position, while the tooth count in the next row is scaled
            ' like any other numeric entry.
            Parameter_array_1_84(244, 0) = frmEngine.cbEngineSpeed.SelectedIndex 'For_Versions_1_84
            Parameter_array_1_84(245, 0) = Convert.ToUInt16(frmEngine.udTeeth.Value * Parameter_array_1_84(245, 5)) 'For_Versions_1_84
            Parameter_array_1_84(246, 0) = Convert.ToUInt16(frmEngine.chUSShut.CheckState) 'For_Versions_1_84
            Parameter_array_1_84(247, 0) = Convert.ToUInt16(frmEngine.udUSShutTh.Value * Parameter_array_1_84(247, 5)) 'For_Versions_1_84
            Parameter_array_1_84(248, 0) = Convert.ToUInt16(frmEngine.udUSShutDelay.Value * Parameter_array_1_84(248, 5)) 'For_Versions_1_84
            Parameter_array_1_84(249, 0) = Convert.ToUInt16(frmEngine.udOSShutTh.Value * Parameter_array_1_84(249, 5)) 'For_Versions_1_84
            Parameter_array_1_84(250, 0) = Convert.ToUInt16(frmEngine.udOSShutDelay.Value * Parameter_array_1_84(250, 5)) 'For_Versions_1_84
            Parameter_array_1_84(251, 0) = Convert.ToUInt16(frmEngine.udOvrSpdLmit2.Value * Parameter_array_1_84(251, 5)) 'For_Versions_1_84
            ' The charge-alternator failure group at rows 258 to 260 stores an action index, then
            ' a scaled threshold and a scaled delay, in the same order as the battery groups
            ' above.
            Parameter_array_1_84(252, 0) = frmEngine.cbLowBatAction.SelectedIndex 'For_Versions_1_84
            Parameter_array_1_84(253, 0) = Convert.ToUInt16(frmEngine.udLowBatTh.Value * Parameter_array_1_84(253, 5)) 'For_Versions_1_84
            Parameter_array_1_84(254, 0) = Convert.ToUInt16(frmEngine.udLowBatDelay.Value * Parameter_array_1_84(254, 5)) 'For_Versions_1_84
            Parameter_array_1_84(255, 0) = frmEngine.cbHighBatAction.SelectedIndex 'For_Versions_1_84
            Parameter_array_1_84(256, 0) = Convert.ToUInt16(frmEngine.udHighBatTh.Value * Parameter_array_1_84(256, 5)) 'For_Versions_1_84
            Parameter_array_1_84(257, 0) = Convert.ToUInt16(frmEngine.udHighBatDelay.Value * Parameter_array_1_84(257, 5)) 'For_Versions_1_84

            Parameter_array_1_84(258, 0) = frmEngine.cbCAAction.SelectedIndex 'For_Versions_1_84
            Parameter_array_1_84(259, 0) = Convert.ToUInt16(frmEngine.udCAFailTh.Value * Parameter_array_1_84(259, 5)) 'For_Versions_1_84
            Parameter_array_1_84(260, 0) = Convert.ToUInt16(frmEngine.udCADelay.Value * Parameter_array_1_84(260, 5)) 'For_Versions_1_84
            Parameter_array_1_84(261, 0) = Convert.ToUInt16(frmEngine.udPHTime.Value * Parameter_array_1_84(261, 5)) 'For_Versions_1_84
            Parameter_array_1_84(262, 0) = Convert.ToUInt16(frmEngine.chPHTempEn.CheckState) 'For_Versions_1_84
            Parameter_array_1_84(263, 0) = Convert.ToUInt16(frmEngine.udPHTemp.Value * Parameter_array_1_84(263, 5)) 'For_Versions_1_84

            ' The maintenance action stores its list index, and the hour value and the date rows
            ' below are scaled.
            Parameter_array_1_84(264, 0) = frmMaintenance.cbMnanceAction.SelectedIndex 'For_Versions_1_84
            Parameter_array_1_84(265, 0) = Convert.ToUInt16(frmMaintenance.udMnanceHrsValue.Value * Parameter_array_1_84(265, 5)) 'For_Versions_1_84
            ' The service due date is split into day, month and year rows, each multiplied by its
            ' own factor. With a factor of 1, day 15 stores 15 and a four-digit year fits inside
            ' UInt16.
            Parameter_array_1_84(266, 0) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Day * Parameter_array_1_84(266, 5)) 'For_Versions_1_84
            Parameter_array_1_84(267, 0) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Month * Parameter_array_1_84(267, 5)) 'For_Versions_1_84
            Parameter_array_1_84(268, 0) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Year * Parameter_array_1_84(268, 5)) 'For_Versions_1_84

            ' Governor rows run from 269 to 295. Fractional entries such as PID gains keep their
            ' decimals only through the column-5 factor, because UInt16 conversion rounds away the
            ' fraction. For example, a gain of 0.25 with factor 100 stores 25, but with factor 1
            ' it stores 0.
            Parameter_array_1_84(269, 0) = frmGovernor.cbGovActApp.SelectedIndex 'For_Versions_1_84
            Parameter_array_1_84(270, 0) = Convert.ToUInt16(frmGovernor.udActSpeed1.Value * Parameter_array_1_84(270, 5)) 'For_Versions_1_84
            Parameter_array_1_84(271, 0) = frmGovernor.cbActDir1.SelectedIndex  'For_Versions_1_84
            Parameter_array_1_84(272, 0) = Convert.ToUInt16(frmGovernor.udCrankBoost1.Value * Parameter_array_1_84(272, 5)) 'For_Versions_1_84
            Parameter_array_1_84(273, 0) = Convert.ToUInt16(frmGovernor.udInitLowSpdDelay.Value * Parameter_array_1_84(273, 5)) 'For_Versions_1_84
            Parameter_array_1_84(274, 0) = Convert.ToUInt16(frmGovernor.udInitLowSpd.Value * Parameter_array_1_84(274, 5)) 'For_Versions_1_84
            Parameter_array_1_84(275, 0) = Convert.ToUInt16(frmGovernor.udPidTrigSpd.Value * Parameter_array_1_84(275, 5)) 'For_Versions_1_84
            Parameter_array_1_84(276, 0) = Convert.ToUInt16(frmGovernor.udRampUpTime.Value * Parameter_array_1_84(276, 5)) 'For_Versions_1_84
            Parameter_array_1_84(277, 0) = frmGovernor.cbSetSpeedSel1.SelectedIndex 'For_Versions_1_84
            Parameter_array_1_84(278, 0) = Convert.ToUInt16(frmGovernor.udDroop1.Value * Parameter_array_1_84(278, 5)) 'For_Versions_1_84
            Parameter_array_1_84(279, 0) = Convert.ToUInt16(frmGovernor.udGenSetSpeed.Value * Parameter_array_1_84(279, 5)) 'For_Versions_1_84
            Parameter_array_1_84(280, 0) = Convert.ToUInt16(frmGovernor.udGenPIDKp.Value * Parameter_array_1_84(280, 5)) 'For_Versions_1_84
            Parameter_array_1_84(281, 0) = Convert.ToUInt16(frmGovernor.udGenPIDKi.Value * Parameter_array_1_84(281, 5)) 'For_Versions_1_84
            Parameter_array_1_84(282, 0) = Convert.ToUInt16(frmGovernor.udGenPIDKd.Value * Parameter_array_1_84(282, 5)) 'For_Versions_1_84
            Parameter_array_1_84(283, 0) = Convert.ToUInt16(frmGovernor.udGenDither.Value * Parameter_array_1_84(283, 5)) 'For_Versions_1_84
            Parameter_array_1_84(284, 0) = Convert.ToUInt16(frmGovernor.udGenGSTrigger.Value * Parameter_array_1_84(284, 5)) 'For_Versions_1_84
            Parameter_array_1_84(285, 0) = Convert.ToUInt16(frmGovernor.udGenLoadFact.Value * Parameter_array_1_84(285, 5)) 'For_Versions_1_84
            Parameter_array_1_84(286, 0) = Convert.ToUInt16(frmGovernor.udGenUnloadFact.Value * Parameter_array_1_84(286, 5)) 'For_Versions_1_84
            Parameter_array_1_84(287, 0) = Convert.ToUInt16(frmGovernor.udEngSetSpeed.Value * Parameter_array_1_84(287, 5)) 'For_Versions_1_84
            Parameter_array_1_84(288, 0) = Convert.ToUInt16(frmGovernor.udEngPIDKp.Value * Parameter_array_1_84(288, 5)) 'For_Versions_1_84
            Parameter_array_1_84(289, 0) = Convert.ToUInt16(frmGovernor.udEngPIDKi.Value * Parameter_array_1_84(289, 5)) 'For_Versions_1_84
            Parameter_array_1_84(290, 0) = Convert.ToUInt16(frmGovernor.udEngPIDKd.Value * Parameter_array_1_84(290, 5)) 'For_Versions_1_84
            Parameter_array_1_84(291, 0) = Convert.ToUInt16(frmGovernor.udEngDither.Value * Parameter_array_1_84(291, 5)) 'For_Versions_1_84
            Parameter_array_1_84(292, 0) = Convert.ToUInt16(frmGovernor.udEngGSTrigger.Value * Parameter_array_1_84(292, 5)) 'For_Versions_1_84
            Parameter_array_1_84(293, 0) = Convert.ToUInt16(frmGovernor.udEngLoadFact.Value * Parameter_array_1_84(293, 5)) 'For_Versions_1_84
            Parameter_array_1_84(294, 0) = Convert.ToUInt16(frmGovernor.udEngUnloadFact.Value * Parameter_array_1_84(294, 5)) 'For_Versions_1_84
            Parameter_array_1_84(295, 0) = Convert.ToUInt16(frmGovernor.udRunSteps.Value * Parameter_array_1_84(295, 5)) 'For_Versions_1_84

            'Code end
            'The following lines would be burned directly in the devices internal EEPROM and are not controlled by the configuration file
            For i = 0 To 8
                ' Each of the nine entries is reset to exactly 20 spaces before its name is
                ' written in, so a name shorter than the previous one leaves no old characters
                ' behind.
                Aux_Inputs_Strings(i) = "                    " 'For_Versions_1_84
            Next

            ' Remove followed by Insert of the same text length keeps each entry at exactly 20
            ' characters. If a name is longer than the room left after startColumn, Remove throws
            ' ArgumentOutOfRangeException and the function returns False, so the padding length
            ' caps every name.
            startColumn = Math.Round(Aux_Inputs_Strings(0).ToString.Length / 2)
            ' With the 20-space padding, Math.Round(20 / 2) is 10, so this gives 0. Names
            ' therefore start at the first column and are left-aligned, padded with spaces to 20
            ' characters.
            startColumn = 10 - startColumn
            ' Example: a 4-character name removes spaces 0 to 3, leaving 16, and the Insert then
            ' puts the name in front, giving 20 characters again. An empty name removes and
            ' inserts nothing, leaving the 20 spaces unchanged.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(startColumn, DigitalInputs.tbDIAName.Text.Length) 'For_Versions_1_84
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(startColumn, DigitalInputs.tbDIAName.Text) 'For_Versions_1_84

            startColumn = Math.Round(Aux_Inputs_Strings(1).ToString.Length / 2)
            startColumn = 10 - startColumn
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(startColumn, DigitalInputs.tbDIBName.Text.Length) 'For_Versions_1_84
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(startColumn, DigitalInputs.tbDIBName.Text) 'For_Versions_1_84

            startColumn = Math.Round(Aux_Inputs_Strings(2).ToString.Length / 2)
            startColumn = 10 - startColumn
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(startColumn, DigitalInputs.tbDICName.Text.Length) 'For_Versions_1_84
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(startColumn, DigitalInputs.tbDICName.Text) 'For_Versions_1_84

            startColumn = Math.Round(Aux_Inputs_Strings(3).ToString.Length / 2)
            startColumn = 10 - startColumn
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(startColumn, DigitalInputs.tbDIDName.Text.Length) 'For_Versions_1_84
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(startColumn, DigitalInputs.tbDIDName.Text) 'For_Versions_1_84

            startColumn = Math.Round(Aux_Inputs_Strings(4).ToString.Length / 2)
            startColumn = 10 - startColumn
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(startColumn, DigitalInputs.tbDIEName.Text.Length) 'For_Versions_1_84
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(startColumn, DigitalInputs.tbDIEName.Text) 'For_Versions_1_84

            startColumn = Math.Round(Aux_Inputs_Strings(5).ToString.Length / 2)
            startColumn = 10 - startColumn
            ' Entries 5 to 7 take their names from InputSensorCalib, in the order DIF, engine
            ' temperature and DIH.
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(startColumn, InputSensorCalib.tbDIFName.Text.Length) 'For_Versions_1_84
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(startColumn, InputSensorCalib.tbDIFName.Text) 'For_Versions_1_84

            startColumn = Math.Round(Aux_Inputs_Strings(6).ToString.Length / 2)
            startColumn = 10 - startColumn
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(startColumn, InputSensorCalib.tbEngTempDIName.Text.Length) 'For_Versions_1_84
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(startColumn, InputSensorCalib.tbEngTempDIName.Text) 'For_Versions_1_84

            startColumn = Math.Round(Aux_Inputs_Strings(7).ToString.Length / 2)
            startColumn = 10 - startColumn 'For_Versions_1_84
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(startColumn, InputSensorCalib.tbDIHName.Text.Length) 'For_Versions_1_84
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(startColumn, InputSensorCalib.tbDIHName.Text) 'For_Versions_1_84

            startColumn = Math.Round(Aux_Inputs_Strings(8).ToString.Length / 2)
            startColumn = 10 - startColumn
            ' Entry 8 holds the profile id from frmModule rather than an input name, and it is
            ' padded the same way.
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(startColumn, frmModule.tbProfileId.Text.Length) 'For_Versions_1_84
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(startColumn, frmModule.tbProfileId.Text) 'For_Versions_1_84

            ' This return is reached only after every row above and all nine strings have been
            ' written.
            Return True
        Catch ex As Exception
            ' Any exception lands here: a parse error, an overflow, a missing selection or an
            ' over-long name. It is neither logged nor rethrown, so only the False result reaches
            ' the caller.
            Return False
        End Try
    End Function

End Module
