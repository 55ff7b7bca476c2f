' Copies every setting shown on the configuration forms into column 3 of the first table of
' frmMain.FileSavingDataSet, one parameter per row at fixed row indices. Check boxes are stored
' through their CheckState, combo boxes mostly as their SelectedIndex, and numeric boxes are first
' multiplied by the per-row factor in column 5 of Parameter_array_GC500_R3 and then converted to
' 16-bit integers. Sensor curves are stored as interleaved x/y row pairs, and ten names are
' left-aligned into 32-character space-filled strings. The single function returns True when every
' write succeeds and False on any exception.
Partial Module M_GC500__R3
    ''' <summary>
    ''' Reads the current state of frmModule, DigitalInputs, InputSensorCalib, frmOutputs,
    ''' frmTimers, frmGenerator, frmMains, frmEngine, frmMaintenance and frmGovernor. Rows are
    ''' indexed directly and never added, so the table must already hold at least 342 rows (the
    ''' highest index written is 341); with fewer rows the first out-of-range index throws and the
    ''' call returns False.
    ''' </summary>
    Function FinaliseXmlConfig_GC500_R3() As Boolean

        ' counter walks the name buffers and l is the insert position for a name. The Sched*
        ' locals hold the packed start time and duration of schedules 1 and 2.
        Dim counter As UInt16 = 0
        Dim l As Integer
        Dim SchedStartTime1 As Integer = 0
        Dim SchedDuration1 As Integer = 0
        Dim SchedStartTime2 As Integer = 0
        Dim SchedDuration2 As Integer = 0
        ' Everything below runs inside one Try, so the first exception of any kind ends the copy
        ' and goes to the Catch; no single step is retried or skipped on its own.
        Try

            ' ii, jj and kk each drive one branch of the S4 curve copy, and offset drives the
            ' shared loop for the other three curves; each runs 0 to 9, which gives ten points per
            ' curve.
            Dim ii, jj, kk, offset As Integer


            ' Only the DataTable's name depends on the device. The device name must equal "SGC110
            ' (R1.0)" exactly, and any other name, including an empty one, gets the GC500 R3 table
            ' name. Every row write below is the same for both devices.
            If frmMain.ProductProperties.DeviceName = "SGC110 (R1.0)" Then
                frmMain.FileSavingDataSet.Tables(0).TableName = "ParameterSet_SGC110_R1"
            Else
                frmMain.FileSavingDataSet.Tables(0).TableName = "ParameterSet_GC500_R3"
            End If

            ' Column 3 of each row receives the value. Because rows are addressed by fixed index,
            ' inserting or reordering rows in the table would shift every mapping below.
            ' SelectedIndex is stored as it is, so -1 is written when a combo has no selection.
            frmMain.FileSavingDataSet.Tables(0).Rows(0).Item(3) = frmModule.cbPowerOnMode.SelectedIndex
            ' Convert.ToUInt16 of a CheckState gives 0 for Unchecked, 1 for Checked and 2 for
            ' Indeterminate. Every check-box row in this function uses this encoding.
            frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3) = Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3) = Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(3).Item(3) = Convert.ToUInt16(frmModule.chHistogramEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3) = Convert.ToUInt16(frmModule.chAutoClearWarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3) = frmModule.cbLanguage.SelectedIndex
            ' Contrast goes through Convert.ToInt16, so a negative up-down value is kept. A
            ' fractional Decimal is rounded to the nearest integer, and an exact half goes to the
            ' even neighbour.
            frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3) = Convert.ToInt16(frmModule.udContrast.Value)
            frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3) = Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3) = frmModule.cbCommMode.SelectedIndex
            ' Val reads only the leading number of the text and ignores anything after it, so
            ' "12x" stores 12 and an empty box stores 0 instead of throwing.
            frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3) = Val(frmModule.udMBSlave.Text)
            frmMain.FileSavingDataSet.Tables(0).Rows(10).Item(3) = frmModule.cbMBBaudrate.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3) = frmModule.cbParityBit.SelectedIndex

            ' Rows 12 to 17 describe schedule 1 and rows 18 to 23 describe schedule 2, both in the
            ' same order: enable, occurrence, day, start, duration and load enable.
            frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3) = Convert.ToUInt16(frmModule.cbSchedEnable1.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3) = frmModule.cbShedOccur1.SelectedIndex

            ' Reads back the occurrence index written on the line above, so that write must come
            ' first. With index 1, row 14 holds the weekday selection; with any other index it
            ' holds the month-day number. The meaning of row 14 therefore depends on row 13.
            If frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3) = 1 Then
                frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3) = frmModule.cbSchedulerWeekDay1.SelectedIndex
            Else
                frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3) = Convert.ToUInt16(frmModule.udSchedulerMonthDay1.Value)
            End If

            ' The start time is packed as the hour times 100 plus the minutes, so 14:30 becomes
            ' 1430 and midnight becomes 0.
            SchedStartTime1 = (frmModule.dtpSchedulerStartTime1.Value.Hour * 100) + frmModule.dtpSchedulerStartTime1.Value.Minute
            ' The duration uses the same packing from two up-down boxes, so 2 hours and 15 minutes
            ' become 215. Convert.ToInt32 rounds any fractional Decimal.
            SchedDuration1 = Convert.ToInt32((frmModule.udSchedDurationHrs1.Value * 100) + frmModule.udSchedDurationMins1.Value)

            ' A packed start time is at most 2359, which fits UInt16. A negative or oversized
            ' duration would raise OverflowException and fail the whole copy.
            frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3) = Convert.ToUInt16(SchedStartTime1)
            frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3) = Convert.ToUInt16(SchedDuration1)
            frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3) = Convert.ToUInt16(frmModule.chSchdLoadEn1.CheckState)

            frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3) = Convert.ToUInt16(frmModule.cbSchedEnable2.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3) = frmModule.cbShedOccur2.SelectedIndex

            ' Same rule as schedule 1: occurrence index 1 selects the weekday combo for row 20,
            ' and any other index selects the month-day box.
            If frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3) = 1 Then
                frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3) = frmModule.cbSchedulerWeekDay2.SelectedIndex
            Else
                frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3) = Convert.ToUInt16(frmModule.udSchedulerMonthDay2.Value)
            End If

            ' Packed exactly like schedule 1; for example 06:05 becomes 605 and a 1 hour 30 minute
            ' duration becomes 130.
            SchedStartTime2 = (frmModule.dtpSchedulerStartTime2.Value.Hour * 100) + frmModule.dtpSchedulerStartTime2.Value.Minute
            SchedDuration2 = Convert.ToInt32((frmModule.udSchedDurationHrs2.Value * 100) + frmModule.udSchedDurationMins2.Value)

            frmMain.FileSavingDataSet.Tables(0).Rows(21).Item(3) = Convert.ToUInt16(SchedStartTime2)
            frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3) = Convert.ToUInt16(SchedDuration2)
            frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3) = Convert.ToUInt16(frmModule.chSchdLoadEn2.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3) = Convert.ToUInt16(frmModule.cbCyclicDGMode.CheckState)
            ' Scaled values multiply the up-down value by column 5 of Parameter_array_GC500_R3 for
            ' the target row and then round. With a factor of 10, an entry of 1.5 is stored as 15.
            ' These two cyclic rows use Int16, so negative results are accepted.
            frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3) = Convert.ToInt16(frmModule.udCyclicDGModeOff.Value * Parameter_array_GC500_R3(25, 5)) 'cyclic off time
            frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3) = Convert.ToInt16(frmModule.udCyclicDGModeOn.Value * Parameter_array_GC500_R3(26, 5)) 'cyclic on time

            ' Digital input A
            frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 16)
            ' Each digital input takes five consecutive rows: source, polarity, action, activation
            ' and delay (A uses rows 27 to 31). The source row passes the displayed text, not the
            ' index, to GetIntegerFromString with 16 as the second argument.
            frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3) = DigitalInputs.cbDIAPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3) = DigitalInputs.cbDIAAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3) = DigitalInputs.cbDIAActiv.SelectedIndex
            ' The delay is scaled by the factor of its own row and converted to UInt16. A negative
            ' product, or one above 65535, throws OverflowException and ends the copy with False.
            frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * Parameter_array_GC500_R3(31, 5))

            'Digital input B
            frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 16)
            ' Input B repeats the five-row layout at rows 32 to 36; inputs C, D and E follow at
            ' rows 37, 42 and 47.
            frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3) = DigitalInputs.cbDIBPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3) = DigitalInputs.cbDIBAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3) = DigitalInputs.cbDIBActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * Parameter_array_GC500_R3(36, 5))

            'Digital input C configuration
            frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 16)
            frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3) = DigitalInputs.cbDICPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3) = DigitalInputs.cbDICAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3) = DigitalInputs.cbDICActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * Parameter_array_GC500_R3(41, 5))

            'Digital input D configuration
            frmMain.FileSavingDataSet.Tables(0).Rows(42).Item(3) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 16)
            frmMain.FileSavingDataSet.Tables(0).Rows(43).Item(3) = DigitalInputs.cbDIDPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(44).Item(3) = DigitalInputs.cbDIDAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(45).Item(3) = DigitalInputs.cbDIDActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(46).Item(3) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * Parameter_array_GC500_R3(46, 5))

            'Digital input E configuration
            frmMain.FileSavingDataSet.Tables(0).Rows(47).Item(3) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 16)
            frmMain.FileSavingDataSet.Tables(0).Rows(48).Item(3) = DigitalInputs.cbDIEPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(49).Item(3) = DigitalInputs.cbDIEAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(50).Item(3) = DigitalInputs.cbDIEActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(51).Item(3) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * Parameter_array_GC500_R3(51, 5))

            '52 = analog_hwt source
            frmMain.FileSavingDataSet.Tables(0).Rows(53).Item(3) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 16) 'Engine temp DI Source
            ' The engine temperature digital settings reuse the same five-row layout at rows 53 to
            ' 57. Row 52 just before them is written later from the analog source selection.
            frmMain.FileSavingDataSet.Tables(0).Rows(54).Item(3) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(55).Item(3) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(56).Item(3) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(57).Item(3) = Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_GC500_R3(57, 5))

            'end DI

            'start analog sensors

            frmMain.FileSavingDataSet.Tables(0).Rows(84).Item(3) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 16) 'fuel level status in DI Source
            ' The fuel level input's digital settings sit at rows 84 to 88, directly after analog
            ' source row 83, which follows the end of the temperature curve.
            frmMain.FileSavingDataSet.Tables(0).Rows(85).Item(3) = InputSensorCalib.cbDIHPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(86).Item(3) = InputSensorCalib.cbDIHAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(87).Item(3) = InputSensorCalib.cbDIHActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(88).Item(3) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * Parameter_array_GC500_R3(88, 5))

            'start lop res sensor
            frmMain.FileSavingDataSet.Tables(0).Rows(119).Item(3) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 16) ' LOP resistive DI Source
            ' The resistive oil pressure input's digital settings fill rows 119 to 123, after its
            ' analog source row 118.
            frmMain.FileSavingDataSet.Tables(0).Rows(120).Item(3) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(121).Item(3) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(122).Item(3) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(123).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_GC500_R3(123, 5))

            ' end DI digital input values
            'source for analog sensors
            frmMain.FileSavingDataSet.Tables(0).Rows(52).Item(3) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex
            ' Unlike the digital sources, these three analog source rows store the plain
            ' SelectedIndex and do not go through GetIntegerFromString. Writing them after their
            ' neighbouring rows does not change the result, because each row is written
            ' independently.
            frmMain.FileSavingDataSet.Tables(0).Rows(83).Item(3) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(118).Item(3) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex
            'end of analog sources

            'start analog engine temp sensor
            frmMain.FileSavingDataSet.Tables(0).Rows(58).Item(3) = Convert.ToUInt16(InputSensorCalib.chEngineTempShutdownEnable.CheckState)
            ' Rows 58 to 62 hold the shutdown enable and threshold, the warning enable and
            ' threshold, and the circuit fault action. Each threshold uses its own row's factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(59).Item(3) = Convert.ToUInt16(InputSensorCalib.udEngineTempShutdownThreshold.Value * Parameter_array_GC500_R3(59, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(60).Item(3) = Convert.ToUInt16(InputSensorCalib.chEngineTempWarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(61).Item(3) = Convert.ToUInt16(InputSensorCalib.udEngineTempWarningThreshold.Value * Parameter_array_GC500_R3(61, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(62).Item(3) = InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex

            'start analog fuel level sensor
            frmMain.FileSavingDataSet.Tables(0).Rows(89).Item(3) = Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState)
            ' Rows 89 to 97 cover the fuel sensor. Capacity and theft threshold are scaled like
            ' the level thresholds, while action and reference are stored as selection indexes.
            frmMain.FileSavingDataSet.Tables(0).Rows(90).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_GC500_R3(90, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(91).Item(3) = Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(92).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_GC500_R3(92, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(93).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * Parameter_array_GC500_R3(93, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(94).Item(3) = Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(95).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_GC500_R3(95, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(96).Item(3) = InputSensorCalib.cbFuelAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(97).Item(3) = InputSensorCalib.cbFlsReference.SelectedIndex

            'end analog fuel level sensor

            'start analog resistive low oil pressure sensor
            frmMain.FileSavingDataSet.Tables(0).Rows(124).Item(3) = Convert.ToUInt16(InputSensorCalib.chLOPShutDownEnable.CheckState)
            ' Rows 124 to 128 follow the same order as the temperature sensor: shutdown enable and
            ' threshold, warning enable and threshold, then circuit fault action.
            frmMain.FileSavingDataSet.Tables(0).Rows(125).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPShutDownThreshold.Value * Parameter_array_GC500_R3(125, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(126).Item(3) = Convert.ToUInt16(InputSensorCalib.chLOPLevelWarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(127).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPWarningThreshold.Value * Parameter_array_GC500_R3(127, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(128).Item(3) = InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex


            'S4
            frmMain.FileSavingDataSet.Tables(0).Rows(149).Item(3) = InputSensorCalib.cbS4SensorSelection.SelectedIndex
            ' The S4 input spans rows 149 to 179: the sensor type, a five-row digital input block
            ' at rows 150 to 154, shutdown and warning settings, the fault action, and then a
            ' ten-point curve.
            frmMain.FileSavingDataSet.Tables(0).Rows(150).Item(3) = GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString, 16)
            frmMain.FileSavingDataSet.Tables(0).Rows(151).Item(3) = InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(152).Item(3) = InputSensorCalib.cbS4DigitalInputAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(153).Item(3) = InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(154).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4DigitalInputDelay.Value * Parameter_array_GC500_R3(154, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(155).Item(3) = Convert.ToUInt16(InputSensorCalib.chS4ShutdownEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(156).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4ShutdownThreshold.Value * Parameter_array_GC500_R3(125, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(157).Item(3) = Convert.ToUInt16(InputSensorCalib.chS4WarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(158).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4WarningThreshold.Value * Parameter_array_GC500_R3(127, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(159).Item(3) = InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex

            ' The curve encoding is chosen by comparing the selected item with exact display
            ' strings. An entry whose text matches neither string falls to the default branch.
            If (InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor (4-20 mA LOP)") Then
                For ii = 0 To 9
                    ' Point ii writes x to row 160 + 2*ii and y to the row after it, so point 0
                    ' fills rows 160 and 161 and point 9 fills rows 178 and 179. Both values are
                    ' scaled and stored as Int16, which allows negatives.
                    frmMain.FileSavingDataSet.Tables(0).Rows(160 + (2 * ii)).Item(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4x(ii).Text) * Parameter_array_GC500_R3(160, 5))
                    frmMain.FileSavingDataSet.Tables(0).Rows(161 + (2 * ii)).Item(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4y(ii).Text) * Parameter_array_GC500_R3(161, 5))
                Next
            ElseIf (InputSensorCalib.cbS4SensorSelection.SelectedItem = "0-5V Sensor") Then
                For jj = 0 To 9
                    ' For the voltage sensor, x is stored in tenths as an unsigned value, so 2.5
                    ' typed in the box is stored as 25. The y values keep the row 161 scaling.
                    frmMain.FileSavingDataSet.Tables(0).Rows(160 + (2 * jj)).Item(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbS4x(jj).Text) * 10)
                    frmMain.FileSavingDataSet.Tables(0).Rows(161 + (2 * jj)).Item(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4y(jj).Text) * Parameter_array_GC500_R3(161, 5))
                Next
            Else
                ' Any other sensor type writes the fixed pair 40 and 100 into all ten points, and
                ' the curve text boxes are not read at all.
                For kk = 0 To 9
                    frmMain.FileSavingDataSet.Tables(0).Rows(160 + (2 * kk)).Item(3) = 40
                    frmMain.FileSavingDataSet.Tables(0).Rows(161 + (2 * kk)).Item(3) = 100
                Next
            End If

            ' One loop fills three ten-point curves with the same interleaving: oil pressure in
            ' rows 129 to 148, engine temperature in rows 63 to 82, and fuel level in rows 98 to
            ' 117. Each curve ends just before the first row of the next block.
            For offset = 0 To 9
                ' Curve x values go through Integer.Parse, so a decimal entry such as "1.5" or an
                ' empty box throws FormatException and the copy returns False.
                frmMain.FileSavingDataSet.Tables(0).Rows(129 + (2 * offset)).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(offset).Text))
                ' Only the oil pressure y value has its commas changed to dots and is parsed with
                ' the invariant culture, so "1,5" and "1.5" both give 1.5. The converted text is
                ' kept in the shared frmMain.CommaConvDot field, which is overwritten on each
                ' pass.
                frmMain.CommaConvDot = InputSensorCalib.tbLOPy(offset).Text.Replace(",", ".")
                frmMain.FileSavingDataSet.Tables(0).Rows(130 + (2 * offset)).Item(3) = Convert.ToUInt16(Double.Parse(frmMain.CommaConvDot, System.Globalization.CultureInfo.InvariantCulture) * Parameter_array_GC500_R3(130, 5))
                frmMain.FileSavingDataSet.Tables(0).Rows(63 + (2 * offset)).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(offset).Text))
                ' Temperature y values use Int16 and may be negative, while fuel y values must
                ' scale to 0 to 65535. Both are parsed with the current culture, unlike the oil
                ' pressure values.
                frmMain.FileSavingDataSet.Tables(0).Rows(64 + (2 * offset)).Item(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbETy(offset).Text) * Parameter_array_GC500_R3(64, 5))
                frmMain.FileSavingDataSet.Tables(0).Rows(98 + (2 * offset)).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(offset).Text))
                frmMain.FileSavingDataSet.Tables(0).Rows(99 + (2 * offset)).Item(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(offset).Text) * Parameter_array_GC500_R3(99, 5))
            Next

            ' Rows 180 to 191 alternate source and polarity for outputs A to F. Sources pass 119
            ' and polarities pass 167 as the second GetIntegerFromString argument.
            frmMain.FileSavingDataSet.Tables(0).Rows(180).Item(3) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 119)
            frmMain.FileSavingDataSet.Tables(0).Rows(181).Item(3) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(182).Item(3) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 119)
            frmMain.FileSavingDataSet.Tables(0).Rows(183).Item(3) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(184).Item(3) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 119)
            frmMain.FileSavingDataSet.Tables(0).Rows(185).Item(3) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(186).Item(3) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 119)
            frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(188).Item(3) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 119)
            frmMain.FileSavingDataSet.Tables(0).Rows(189).Item(3) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(190).Item(3) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 119)
            frmMain.FileSavingDataSet.Tables(0).Rows(191).Item(3) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)

            'Timers
            frmMain.FileSavingDataSet.Tables(0).Rows(192).Item(3) = Convert.ToUInt16(frmTimers.udCrankTime.Value * Parameter_array_GC500_R3(192, 5))
            ' Timer rows 192 to 209 each multiply the displayed value by the factor of the same
            ' row before converting to UInt16.
            frmMain.FileSavingDataSet.Tables(0).Rows(193).Item(3) = Convert.ToUInt16(frmTimers.udCrankRest.Value * Parameter_array_GC500_R3(193, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(194).Item(3) = Convert.ToUInt16(frmTimers.udManStartDelay.Value * Parameter_array_GC500_R3(194, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(195).Item(3) = Convert.ToUInt16(frmTimers.udAutoStartDelay.Value * Parameter_array_GC500_R3(195, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(196).Item(3) = Convert.ToUInt16(frmTimers.udMonOn.Value * Parameter_array_GC500_R3(196, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(197).Item(3) = Convert.ToUInt16(frmTimers.udMainsTrans.Value * Parameter_array_GC500_R3(197, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(198).Item(3) = Convert.ToUInt16(frmTimers.udGenTrans.Value * Parameter_array_GC500_R3(198, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(199).Item(3) = Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * Parameter_array_GC500_R3(199, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(200).Item(3) = Convert.ToUInt16(frmTimers.udReturnDelay.Value * Parameter_array_GC500_R3(200, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(201).Item(3) = Convert.ToUInt16(frmTimers.udCoolTime.Value * Parameter_array_GC500_R3(201, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(202).Item(3) = Convert.ToUInt16(frmTimers.udFailStop.Value * Parameter_array_GC500_R3(202, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(203).Item(3) = Convert.ToUInt16(frmTimers.udStopSol.Value * Parameter_array_GC500_R3(203, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(204).Item(3) = Convert.ToUInt16(frmTimers.udTransTime.Value * Parameter_array_GC500_R3(204, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(205).Item(3) = Convert.ToUInt16(frmTimers.udPowerSave.Value * Parameter_array_GC500_R3(205, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(206).Item(3) = Convert.ToUInt16(frmTimers.udPageDisplay.Value * Parameter_array_GC500_R3(206, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(207).Item(3) = Convert.ToUInt16(frmTimers.udDeepSleep.Value * Parameter_array_GC500_R3(207, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(208).Item(3) = Convert.ToUInt16(frmTimers.udAudAlarm.Value * Parameter_array_GC500_R3(208, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(209).Item(3) = Convert.ToUInt16(frmTimers.udTestMode.Value * Parameter_array_GC500_R3(209, 5))


            ' Row 210 is written only when exactly one of the two radio buttons is checked. If
            ' both or neither are checked, the row keeps whatever value it had before this call.
            If frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False Then
                frmMain.FileSavingDataSet.Tables(0).Rows(210).Item(3) = 1
            ElseIf (frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False) Then
                frmMain.FileSavingDataSet.Tables(0).Rows(210).Item(3) = 0
            End If

            ' Generator rows 211 to 248 follow. Poles, AC system and the action combos are stored
            ' as indexes, and voltages, frequencies, currents, calibration and delays are scaled
            ' per row.
            frmMain.FileSavingDataSet.Tables(0).Rows(211).Item(3) = frmGenerator.cbPoles.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(212).Item(3) = frmGenerator.cbACSys.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(213).Item(3) = Convert.ToUInt16(frmGenerator.udLoadVolt.Value * Parameter_array_GC500_R3(213, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(214).Item(3) = Convert.ToUInt16(frmGenerator.udLoadFreq.Value * Parameter_array_GC500_R3(214, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(215).Item(3) = Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState())
            frmMain.FileSavingDataSet.Tables(0).Rows(216).Item(3) = frmGenerator.cbDGPhaseRotAct.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(217).Item(3) = Convert.ToUInt16(frmGenerator.cbLMAutoLoadTfr.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(218).Item(3) = Convert.ToUInt16(frmGenerator.chUVShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(219).Item(3) = Convert.ToUInt16(frmGenerator.udUVShutTh.Value * Parameter_array_GC500_R3(219, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(220).Item(3) = Convert.ToUInt16(frmGenerator.chUVWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(221).Item(3) = Convert.ToUInt16(frmGenerator.udUVWarTh.Value * Parameter_array_GC500_R3(221, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(222).Item(3) = Convert.ToUInt16(frmGenerator.chOVShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(223).Item(3) = Convert.ToUInt16(frmGenerator.udOVShutTh.Value * Parameter_array_GC500_R3(223, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(224).Item(3) = Convert.ToUInt16(frmGenerator.chOVWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(225).Item(3) = Convert.ToUInt16(frmGenerator.udOVWarTh.Value * Parameter_array_GC500_R3(225, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(226).Item(3) = Convert.ToUInt16(frmGenerator.chUFShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(227).Item(3) = Convert.ToUInt16(frmGenerator.udUFShutTh.Value * Parameter_array_GC500_R3(227, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(228).Item(3) = Convert.ToUInt16(frmGenerator.chUFWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(229).Item(3) = Convert.ToUInt16(frmGenerator.udUFWarTh.Value * Parameter_array_GC500_R3(229, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(230).Item(3) = Convert.ToUInt16(frmGenerator.chOFShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(231).Item(3) = Convert.ToUInt16(frmGenerator.udOFShutTh.Value * Parameter_array_GC500_R3(231, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(232).Item(3) = Convert.ToUInt16(frmGenerator.chOFWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(233).Item(3) = Convert.ToUInt16(frmGenerator.udOFWarTh.Value * Parameter_array_GC500_R3(233, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(234).Item(3) = Convert.ToUInt16(frmGenerator.udCTPri.Value * Parameter_array_GC500_R3(234, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(235).Item(3) = frmGenerator.cbOCAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(236).Item(3) = Convert.ToUInt16(frmGenerator.udOCTh.Value * Parameter_array_GC500_R3(236, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(237).Item(3) = Convert.ToUInt16(frmGenerator.udOCDelay.Value * Parameter_array_GC500_R3(237, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(238).Item(3) = Convert.ToUInt16(frmGenerator.udCTCalibFac.Value * Parameter_array_GC500_R3(238, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(239).Item(3) = frmGenerator.cbCTLocation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(240).Item(3) = Convert.ToUInt16(frmGenerator.udGenRate.Value * Parameter_array_GC500_R3(240, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(241).Item(3) = frmGenerator.cbOLAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(242).Item(3) = Convert.ToUInt16(frmGenerator.udLoadMonTh.Value * Parameter_array_GC500_R3(242, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(243).Item(3) = Convert.ToUInt16(frmGenerator.udOLDelay.Value * Parameter_array_GC500_R3(243, 5))

            'Load unbalance (only one load unbalance protection)
            frmMain.FileSavingDataSet.Tables(0).Rows(244).Item(3) = frmGenerator.cbLoadUnbalAction1.SelectedIndex
            ' Load unbalance uses rows 244 to 246, and rows 247 and 248 hold the external overload
            ' trip enable and its scaled threshold.
            frmMain.FileSavingDataSet.Tables(0).Rows(245).Item(3) = Convert.ToUInt16(frmGenerator.udLoadUnbalTh1.Value * Parameter_array_GC500_R3(245, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(246).Item(3) = Convert.ToUInt16(frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_GC500_R3(246, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(247).Item(3) = Convert.ToUInt16(frmGenerator.chExtOLTripEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(248).Item(3) = Convert.ToUInt16(frmGenerator.udExtOLTripThresh.Value * Parameter_array_GC500_R3(248, 5))

            ' Mains rows 249 to 265 hold monitoring enable, system, phase reversal and partial
            ' healthy detection, then an enable, trip and return row for each of under/over
            ' voltage and under/over frequency.
            frmMain.FileSavingDataSet.Tables(0).Rows(249).Item(3) = Convert.ToUInt16(frmMains.chMainsMonEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(250).Item(3) = frmMains.cbMainsSys11.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(251).Item(3) = Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState())
            frmMain.FileSavingDataSet.Tables(0).Rows(252).Item(3) = frmMains.cbMainsPhaseRotAct.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(253).Item(3) = Convert.ToUInt16(frmMains.chMainsPartialHealthyDetect.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(254).Item(3) = Convert.ToUInt16(frmMains.chUVEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(255).Item(3) = Convert.ToUInt16(frmMains.udUVTrip.Value * Parameter_array_GC500_R3(256, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(256).Item(3) = Convert.ToUInt16(frmMains.udUVReturn.Value * Parameter_array_GC500_R3(255, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(257).Item(3) = Convert.ToUInt16(frmMains.chOVEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(258).Item(3) = Convert.ToUInt16(frmMains.udOVTrip.Value * Parameter_array_GC500_R3(259, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(259).Item(3) = Convert.ToUInt16(frmMains.udOVReturn.Value * Parameter_array_GC500_R3(258, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(260).Item(3) = Convert.ToUInt16(frmMains.chUFEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(261).Item(3) = Convert.ToUInt16(frmMains.udUFTrip.Value * Parameter_array_GC500_R3(262, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(262).Item(3) = Convert.ToUInt16(frmMains.udUFReturn.Value * Parameter_array_GC500_R3(261, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(263).Item(3) = Convert.ToUInt16(frmMains.chOFEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(264).Item(3) = Convert.ToUInt16(frmMains.udOFTrip.Value * Parameter_array_GC500_R3(265, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(265).Item(3) = Convert.ToUInt16(frmMains.udOFReturn.Value * Parameter_array_GC500_R3(264, 5))
            ' Engine rows 266 to 297 start with start attempts; even this count is multiplied by
            ' its row factor like the other numeric entries.
            frmMain.FileSavingDataSet.Tables(0).Rows(266).Item(3) = Convert.ToUInt16(frmEngine.udStartAttempts.Value * Parameter_array_GC500_R3(266, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(267).Item(3) = Convert.ToUInt16(frmEngine.chDisOil.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(268).Item(3) = Convert.ToUInt16(frmEngine.udDisOilTh.Value * Parameter_array_GC500_R3(268, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(269).Item(3) = Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(270).Item(3) = Convert.ToUInt16(frmEngine.chPresMonStartSensor.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(271).Item(3) = Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(272).Item(3) = Convert.ToUInt16(frmEngine.udPresTranTime.Value * Parameter_array_GC500_R3(272, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(273).Item(3) = Convert.ToUInt16(frmEngine.udDisFreq.Value * Parameter_array_GC500_R3(273, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(274).Item(3) = Convert.ToUInt16(frmEngine.udDisSpeed.Value * Parameter_array_GC500_R3(274, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(275).Item(3) = Convert.ToUInt16(frmEngine.cbChrgAltVolten.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(276).Item(3) = Convert.ToUInt16(frmEngine.udChrgAltVoltThresh.Value * Parameter_array_GC500_R3(276, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(277).Item(3) = frmEngine.cbEngineSpeed.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(278).Item(3) = Convert.ToUInt16(frmEngine.udTeeth.Value * Parameter_array_GC500_R3(278, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(279).Item(3) = Convert.ToUInt16(frmEngine.udWpointFreq.Value * Parameter_array_GC500_R3(279, 5))

            'Under/over speed protection
            frmMain.FileSavingDataSet.Tables(0).Rows(280).Item(3) = Convert.ToUInt16(frmEngine.chUSShut.CheckState)
            ' Underspeed uses rows 280 to 282 (enable, threshold, delay). Overspeed in rows 283
            ' and 284 has only a threshold and a delay, with no enable row.
            frmMain.FileSavingDataSet.Tables(0).Rows(281).Item(3) = Convert.ToUInt16(frmEngine.udUSShutTh.Value * Parameter_array_GC500_R3(281, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(282).Item(3) = Convert.ToUInt16(frmEngine.udUSShutDelay.Value * Parameter_array_GC500_R3(282, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(283).Item(3) = Convert.ToUInt16(frmEngine.udOSShutTh.Value * Parameter_array_GC500_R3(283, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(284).Item(3) = Convert.ToUInt16(frmEngine.udOSShutDelay.Value * Parameter_array_GC500_R3(284, 5))

            'Overspeed warning limit
            frmMain.FileSavingDataSet.Tables(0).Rows(285).Item(3) = Convert.ToUInt16(frmEngine.udOvrSpdLmit2.Value * Parameter_array_GC500_R3(285, 5))

            'battery protection
            frmMain.FileSavingDataSet.Tables(0).Rows(286).Item(3) = frmEngine.cbLowBatAction.SelectedIndex
            ' Low and high battery each use three rows: action index, scaled threshold and scaled
            ' delay.
            frmMain.FileSavingDataSet.Tables(0).Rows(287).Item(3) = Convert.ToUInt16(frmEngine.udLowBatTh.Value * Parameter_array_GC500_R3(287, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(288).Item(3) = Convert.ToUInt16(frmEngine.udLowBatDelay.Value * Parameter_array_GC500_R3(288, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(289).Item(3) = frmEngine.cbHighBatAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(290).Item(3) = Convert.ToUInt16(frmEngine.udHighBatTh.Value * Parameter_array_GC500_R3(290, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(291).Item(3) = Convert.ToUInt16(frmEngine.udHighBatDelay.Value * Parameter_array_GC500_R3(291, 5))

            'Crank abort
            frmMain.FileSavingDataSet.Tables(0).Rows(292).Item(3) = frmEngine.cbCAAction.SelectedIndex
            ' Crank abort uses rows 292 to 294, and preheat then uses rows 295 to 297 with a time,
            ' a temperature enable and a scaled temperature.
            frmMain.FileSavingDataSet.Tables(0).Rows(293).Item(3) = Convert.ToUInt16(frmEngine.udCAFailTh.Value * Parameter_array_GC500_R3(293, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(294).Item(3) = Convert.ToUInt16(frmEngine.udCADelay.Value * Parameter_array_GC500_R3(294, 5))

            'Preheat
            frmMain.FileSavingDataSet.Tables(0).Rows(295).Item(3) = Convert.ToUInt16(frmEngine.udPHTime.Value * Parameter_array_GC500_R3(295, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(296).Item(3) = Convert.ToUInt16(frmEngine.chPHTempEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(297).Item(3) = Convert.ToUInt16(frmEngine.udPHTemp.Value * Parameter_array_GC500_R3(297, 5))

            'Maintenance
            frmMain.FileSavingDataSet.Tables(0).Rows(298).Item(3) = frmMaintenance.cbMnanceAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(299).Item(3) = Convert.ToUInt16(frmMaintenance.udMnanceHrsValue.Value * Parameter_array_GC500_R3(299, 5))
            ' The service due date is split into separate day, month and year rows, each
            ' multiplied by its row factor. The year times its factor must stay at or below 65535,
            ' or the conversion throws.
            frmMain.FileSavingDataSet.Tables(0).Rows(300).Item(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Day * Parameter_array_GC500_R3(300, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(301).Item(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Month * Parameter_array_GC500_R3(301, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(302).Item(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Year * Parameter_array_GC500_R3(302, 5))

            'Governor
            frmMain.FileSavingDataSet.Tables(0).Rows(303).Item(3) = frmGovernor.cbGovActApp.SelectedIndex
            ' Governor rows 303 to 330 store the actuator application, direction and set-speed
            ' selection as indexes. Speeds, times, PID gains, dither and load factors are stored
            ' as scaled values.
            frmMain.FileSavingDataSet.Tables(0).Rows(304).Item(3) = Convert.ToUInt16(frmGovernor.udActSpeed1.Value * Parameter_array_GC500_R3(304, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(305).Item(3) = frmGovernor.cbActDir1.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(306).Item(3) = Convert.ToUInt16(frmGovernor.udCrankBoost1.Value * Parameter_array_GC500_R3(306, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(307).Item(3) = Convert.ToUInt16(frmGovernor.udInitLowSpdDelay.Value * Parameter_array_GC500_R3(307, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(308).Item(3) = Convert.ToUInt16(frmGovernor.udInitLowSpd.Value * Parameter_array_GC500_R3(308, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(309).Item(3) = Convert.ToUInt16(frmGovernor.udPidTrigSpd.Value * Parameter_array_GC500_R3(309, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(310).Item(3) = Convert.ToUInt16(frmGovernor.udRampUpTime.Value * Parameter_array_GC500_R3(310, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(311).Item(3) = Convert.ToUInt16(frmGovernor.udPIDOnTime.Value * Parameter_array_GC500_R3(311, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(312).Item(3) = frmGovernor.cbSetSpeedSel1.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(313).Item(3) = Convert.ToUInt16(frmGovernor.udDroop1.Value * Parameter_array_GC500_R3(313, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(314).Item(3) = Convert.ToUInt16(frmGovernor.udGenSetSpeed.Value * Parameter_array_GC500_R3(314, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(315).Item(3) = Convert.ToUInt16(frmGovernor.udGenPIDKp.Value * Parameter_array_GC500_R3(315, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(316).Item(3) = Convert.ToUInt16(frmGovernor.udGenPIDKi.Value * Parameter_array_GC500_R3(316, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(317).Item(3) = Convert.ToUInt16(frmGovernor.udGenPIDKd.Value * Parameter_array_GC500_R3(317, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(318).Item(3) = Convert.ToUInt16(frmGovernor.udGenDither.Value * Parameter_array_GC500_R3(318, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(319).Item(3) = Convert.ToUInt16(frmGovernor.udGenGSTrigger.Value * Parameter_array_GC500_R3(319, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(320).Item(3) = Convert.ToUInt16(frmGovernor.udGenLoadFact.Value * Parameter_array_GC500_R3(320, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(321).Item(3) = Convert.ToUInt16(frmGovernor.udGenUnloadFact.Value * Parameter_array_GC500_R3(321, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(322).Item(3) = Convert.ToUInt16(frmGovernor.udEngSetSpeed.Value * Parameter_array_GC500_R3(322, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(323).Item(3) = Convert.ToUInt16(frmGovernor.udEngPIDKp.Value * Parameter_array_GC500_R3(323, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(324).Item(3) = Convert.ToUInt16(frmGovernor.udEngPIDKi.Value * Parameter_array_GC500_R3(324, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(325).Item(3) = Convert.ToUInt16(frmGovernor.udEngPIDKd.Value * Parameter_array_GC500_R3(325, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(326).Item(3) = Convert.ToUInt16(frmGovernor.udEngDither.Value * Parameter_array_GC500_R3(326, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(327).Item(3) = Convert.ToUInt16(frmGovernor.udEngGSTrigger.Value * Parameter_array_GC500_R3(327, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(328).Item(3) = Convert.ToUInt16(frmGovernor.udEngLoadFact.Value * Parameter_array_GC500_R3(328, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(329).Item(3) = Convert.ToUInt16(frmGovernor.udEngUnloadFact.Value * Parameter_array_GC500_R3(329, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(330).Item(3) = Convert.ToUInt16(frmGovernor.udRunSteps.Value * Parameter_array_GC500_R3(330, 5))


            ' Entries 0–9 are reset to 32 spaces, so each name is written into a fixed
            ' 32-character field.
            For counter = 0 To 9
                ' Resetting the entries on each call keeps a shorter new name from keeping
                ' characters of a longer earlier one.
                Aux_Inputs_Strings32(counter) = "                                "
            Next


            ' DI name check and pad with spaces if required

            l = Math.Round(Aux_Inputs_Strings32(0).ToString.Length / 2)
            ' With a 32-space entry, the line above gives Math.Round(32 / 2) = 16, so l becomes 0
            ' here and every name is placed at the start of its field.
            l = 16 - l
            ' Remove takes out as many spaces as the name is long, and Insert puts the name in
            ' their place, so the length stays 32. For example, "FUEL" gives "FUEL" followed by 28
            ' spaces. A name longer than 32 characters makes Remove throw
            ' ArgumentOutOfRangeException, and an empty name leaves 32 spaces.
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Remove(l, DigitalInputs.tbDIAName.Text.Length)
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Insert(l, DigitalInputs.tbDIAName.Text)

            l = Math.Round(Aux_Inputs_Strings32(1).ToString.Length / 2)
            l = 16 - l
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Remove(l, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Insert(l, DigitalInputs.tbDIBName.Text)

            l = Math.Round(Aux_Inputs_Strings32(2).ToString.Length / 2)
            l = 16 - l
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Remove(l, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Insert(l, DigitalInputs.tbDICName.Text)

            l = Math.Round(Aux_Inputs_Strings32(3).ToString.Length / 2)
            l = 16 - l
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Remove(l, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Insert(l, DigitalInputs.tbDIDName.Text)

            l = Math.Round(Aux_Inputs_Strings32(4).ToString.Length / 2)
            l = 16 - l
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Remove(l, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Insert(l, DigitalInputs.tbDIEName.Text)

            l = Math.Round(Aux_Inputs_Strings32(5).ToString.Length / 2)
            l = 16 - l
            ' Entries 5 to 8 take their names from the sensor calibration form, in this order:
            ' input F, engine temperature input, fuel level input and S4 input.
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Remove(l, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Insert(l, InputSensorCalib.tbDIFName.Text)

            l = Math.Round(Aux_Inputs_Strings32(6).ToString.Length / 2)
            l = 16 - l
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Remove(l, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Insert(l, InputSensorCalib.tbEngTempDIName.Text)

            l = Math.Round(Aux_Inputs_Strings32(7).ToString.Length / 2)
            l = 16 - l
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Remove(l, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Insert(l, InputSensorCalib.tbDIHName.Text)

            l = Math.Round(Aux_Inputs_Strings32(8).ToString.Length / 2)
            l = 16 - l
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Remove(l, InputSensorCalib.tbS4DigitalInputName.Text.Length)
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Insert(l, InputSensorCalib.tbS4DigitalInputName.Text)

            l = Math.Round(Aux_Inputs_Strings32(9).ToString.Length / 2)
            l = 16 - l
            ' Entry 9 holds the profile id instead of an input name, padded into the same
            ' 32-character field.
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Remove(l, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Insert(l, frmModule.tbProfileId.Text)

            'insert desired name

            frmMain.FileSavingDataSet.Tables(0).Rows(332).Item(3) = Aux_Inputs_Strings32(0)
            ' The ten padded strings go to rows 332 to 341 in entry order, with entry 0 in row
            ' 332.
            frmMain.FileSavingDataSet.Tables(0).Rows(333).Item(3) = Aux_Inputs_Strings32(1)
            frmMain.FileSavingDataSet.Tables(0).Rows(334).Item(3) = Aux_Inputs_Strings32(2)
            frmMain.FileSavingDataSet.Tables(0).Rows(335).Item(3) = Aux_Inputs_Strings32(3)
            frmMain.FileSavingDataSet.Tables(0).Rows(336).Item(3) = Aux_Inputs_Strings32(4)
            frmMain.FileSavingDataSet.Tables(0).Rows(337).Item(3) = Aux_Inputs_Strings32(5)
            frmMain.FileSavingDataSet.Tables(0).Rows(338).Item(3) = Aux_Inputs_Strings32(6)
            frmMain.FileSavingDataSet.Tables(0).Rows(339).Item(3) = Aux_Inputs_Strings32(7)
            frmMain.FileSavingDataSet.Tables(0).Rows(340).Item(3) = Aux_Inputs_Strings32(8)
            frmMain.FileSavingDataSet.Tables(0).Rows(341).Item(3) = Aux_Inputs_Strings32(9)


            ' True is returned only after every row above has been written.
            Return True
        Catch ex As Exception

            ' Any exception ends up here and is reported only as False, including parse, overflow,
            ' missing selection or row index failures. Rows written before the failure keep their
            ' new values, and the exception details are discarded.
            Return False
        End Try


    End Function

End Module
