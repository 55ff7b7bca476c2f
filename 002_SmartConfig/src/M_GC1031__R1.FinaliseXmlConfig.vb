' Copies every setting shown on the configuration forms (frmModule, DigitalInputs,
' InputSensorCalib, frmOutputs, frmTimers, frmGenerator, frmMains, frmEngine, frmMaintenance and
' frmGovernor) into column 3 of the first table of frmMain.FileSavingDataSet. Each setting goes to
' a fixed row index, so the table must already hold at least 341 rows laid out in that order.
' Values are converted on the way in. They are stored as list indices, check states, numbers
' scaled by a per-row factor, HHMM-encoded times, ten-point calibration curves, or space-padded
' name strings. The single function returns True only when every write succeeds. Any exception
' makes it return False, and the rows written before the failure keep their new values.
Partial Module M_GC1031__R1

    ''' <summary>
    ''' Callers must check the Boolean result, because no exception leaves this function. Only
    ''' column 3 of each row is written, and the other columns of the table are left as they were.
    ''' </summary>
    Public Function FinaliseXmlConfig_GC1031_R1() As Boolean

        Try
            ' Loop counter used only for resetting the ten auxiliary name strings near the end.
            Dim iLoop As UInt16

            ' These hold the two schedules' start times and durations as HHMM-style integers
            ' before they are narrowed to UInt16.
            Dim SchedStartTime1 As Integer = 0
            Dim SchedDuration1 As Integer = 0
            Dim SchedStartTime2 As Integer = 0
            Dim SchedDuration2 As Integer = 0

            ' The first table is renamed to the product's file name before any values are written,
            ' so whatever later serialises this DataSet sees that name on the table.
            frmMain.FileSavingDataSet.Tables(0).TableName = frmMain.ProductProperties.FileName

            ' A combo box with nothing selected has SelectedIndex -1, and that -1 is stored
            ' unchanged. There is no range check on any of the index rows in this function.
            frmMain.FileSavingDataSet.Tables(0).Rows(0)(3) = frmModule.cbPowerOnMode.SelectedIndex
            ' Converting CheckState gives 0 for Unchecked, 1 for Checked and 2 for Indeterminate,
            ' so a three-state box can put 2 into an enable row.
            frmMain.FileSavingDataSet.Tables(0).Rows(1)(3) = Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(2)(3) = Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(3)(3) = Convert.ToUInt16(frmModule.chHistogramEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(4)(3) = Convert.ToUInt16(frmModule.chAutoClearWarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(5)(3) = frmModule.cbLanguage.SelectedIndex
            ' Contrast is stored as a signed Int16 without scaling. Convert.ToInt16 rounds a
            ' fractional Decimal to the nearest integer, and ties go to the even value.
            frmMain.FileSavingDataSet.Tables(0).Rows(6)(3) = Convert.ToInt16(frmModule.udContrast.Value)
            frmMain.FileSavingDataSet.Tables(0).Rows(7)(3) = Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(8)(3) = frmModule.cbCommMode.SelectedIndex
            ' Val never throws. It reads the leading numeric part of the text, so "12abc" gives 12
            ' and text with no leading digits gives 0.
            frmMain.FileSavingDataSet.Tables(0).Rows(9)(3) = Val(frmModule.udMBSlave.Text)
            ' The row index here is NumberOfAuxiliaryStings1X rather than a literal. The same
            ' constant also sets the insertion offset of the auxiliary name strings below, so
            ' changing it affects both places.
            frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings1X)(3) = frmModule.cbMBBaudrate.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(11)(3) = frmModule.cbParityBit.SelectedIndex
            ' Schedule 1 occupies rows 12 to 17: enable, occurrence, day, start time, duration and
            ' load enable.
            frmMain.FileSavingDataSet.Tables(0).Rows(12)(3) = Convert.ToUInt16(frmModule.cbSchedEnable1.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(13)(3) = frmModule.cbShedOccur1.SelectedIndex
            ' The day row depends on the occurrence just stored. When the occurrence index is 1,
            ' the weekday list index is stored. For any other index, including -1, the month-day
            ' up-down value is stored instead.
            If frmMain.FileSavingDataSet.Tables(0).Rows(13)(3) = 1 Then
                frmMain.FileSavingDataSet.Tables(0).Rows(14)(3) = frmModule.cbSchedulerWeekDay1.SelectedIndex
            Else
                frmMain.FileSavingDataSet.Tables(0).Rows(14)(3) = Convert.ToUInt16(frmModule.udSchedulerMonthDay1.Value)
            End If

            ' The start time is packed as hours times 100 plus minutes. For example, 14:35 becomes
            ' 1435 and 00:05 becomes 5, so the value never exceeds 2359.
            SchedStartTime1 = (((frmModule.dtpSchedulerStartTime1.Value.Hour * 100) + frmModule.dtpSchedulerStartTime1.Value.Minute))
            ' The duration uses the same packing from two up-down controls. For example, 2 hours
            ' 30 minutes gives 230. The Decimal result is rounded to Int32 before the UInt16
            ' conversion.
            SchedDuration1 = Convert.ToInt32(frmModule.udSchedDurationHrs1.Value * 100 + frmModule.udSchedDurationMins1.Value)
            ' Convert.ToUInt16 throws OverflowException for values outside 0 to 65535. A duration
            ' above about 655 hours would take the function to the False return.
            frmMain.FileSavingDataSet.Tables(0).Rows(15)(3) = Convert.ToUInt16(SchedStartTime1)
            frmMain.FileSavingDataSet.Tables(0).Rows(16)(3) = Convert.ToUInt16(SchedDuration1)

            frmMain.FileSavingDataSet.Tables(0).Rows(17)(3) = Convert.ToUInt16(frmModule.chSchdLoadEn1.CheckState)
            ' Schedule 2 repeats the schedule 1 layout in rows 18 to 23, using the second set of
            ' controls.
            frmMain.FileSavingDataSet.Tables(0).Rows(18)(3) = Convert.ToUInt16(frmModule.cbSchedEnable2.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(19)(3) = frmModule.cbShedOccur2.SelectedIndex
            If frmMain.FileSavingDataSet.Tables(0).Rows(19)(3) = 1 Then
                frmMain.FileSavingDataSet.Tables(0).Rows(20)(3) = frmModule.cbSchedulerWeekDay2.SelectedIndex
            Else
                frmMain.FileSavingDataSet.Tables(0).Rows(20)(3) = Convert.ToUInt16(frmModule.udSchedulerMonthDay2.Value)
            End If
            SchedStartTime2 = ((frmModule.dtpSchedulerStartTime2.Value.Hour * 100) + frmModule.dtpSchedulerStartTime2.Value.Minute)
            SchedDuration2 = Convert.ToInt32(frmModule.udSchedDurationHrs2.Value * 100 + frmModule.udSchedDurationMins2.Value)
            frmMain.FileSavingDataSet.Tables(0).Rows(21)(3) = Convert.ToUInt16(SchedStartTime2)
            frmMain.FileSavingDataSet.Tables(0).Rows(22)(3) = Convert.ToUInt16(SchedDuration2)
            frmMain.FileSavingDataSet.Tables(0).Rows(23)(3) = Convert.ToUInt16(frmModule.chSchdLoadEn2.CheckState)

            ' The cyclic mode rows 24 to 26 are stored as signed Int16, unlike most scaled rows.
            ' The off and on times are multiplied by the factors in column 5 of entries 25 and 26.
            frmMain.FileSavingDataSet.Tables(0).Rows(24)(3) = Convert.ToUInt16(frmModule.cbCyclicDGMode.CheckState)
            ' Parameter_array_GC1031_R1(row, 5) supplies the multiplier for that row. For example,
            ' a factor of 10 turns an entry of 1.5 into 15 before rounding to an integer.
            frmMain.FileSavingDataSet.Tables(0).Rows(25)(3) = Convert.ToInt16(frmModule.udCyclicDGModeOff.Value * Parameter_array_GC1031_R1(25, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(26)(3) = Convert.ToInt16(frmModule.udCyclicDGModeOn.Value * Parameter_array_GC1031_R1(26, 5))

            ' Digital input A fills rows 27 to 31 in the order source, polarity, action,
            ' activation and delay. The source row stores what MyFunctions.GetIntegerFromString
            ' returns for the displayed item text with 19, not the list position. With no item
            ' selected, SelectedItem.ToString throws and the function returns False.
            frmMain.FileSavingDataSet.Tables(0).Rows(27)(3) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 19)
            frmMain.FileSavingDataSet.Tables(0).Rows(28)(3) = DigitalInputs.cbDIAPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(29)(3) = DigitalInputs.cbDIAAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(30)(3) = DigitalInputs.cbDIAActiv.SelectedIndex
            ' Delays are scaled by their row's column-5 factor and then rounded to UInt16. A
            ' negative product or one above 65535 raises OverflowException and ends in the False
            ' return.
            frmMain.FileSavingDataSet.Tables(0).Rows(31)(3) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * Parameter_array_GC1031_R1(31, 5))

            ' Input B uses the same five-row pattern in rows 32 to 36.
            frmMain.FileSavingDataSet.Tables(0).Rows(32)(3) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 19)
            frmMain.FileSavingDataSet.Tables(0).Rows(33)(3) = DigitalInputs.cbDIBPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(34)(3) = DigitalInputs.cbDIBAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(35)(3) = DigitalInputs.cbDIBActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(36)(3) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * Parameter_array_GC1031_R1(36, 5))

            ' Input C uses rows 37 to 41.
            frmMain.FileSavingDataSet.Tables(0).Rows(37)(3) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 19)
            frmMain.FileSavingDataSet.Tables(0).Rows(38)(3) = DigitalInputs.cbDICPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(39)(3) = DigitalInputs.cbDICAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(40)(3) = DigitalInputs.cbDICActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(41)(3) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * Parameter_array_GC1031_R1(41, 5))

            ' Input D uses rows 42 to 46.
            frmMain.FileSavingDataSet.Tables(0).Rows(42)(3) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 19)
            frmMain.FileSavingDataSet.Tables(0).Rows(43)(3) = DigitalInputs.cbDIDPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(44)(3) = DigitalInputs.cbDIDAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(45)(3) = DigitalInputs.cbDIDActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(46)(3) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * Parameter_array_GC1031_R1(46, 5))

            ' Input E uses rows 47 to 51. Row 52, which sits between these blocks, is filled
            ' further down from the engine-temperature analog source.
            frmMain.FileSavingDataSet.Tables(0).Rows(47)(3) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 19)
            frmMain.FileSavingDataSet.Tables(0).Rows(48)(3) = DigitalInputs.cbDIEPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(49)(3) = DigitalInputs.cbDIEAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(50)(3) = DigitalInputs.cbDIEActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(51)(3) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * Parameter_array_GC1031_R1(51, 5))

            ' The engine-temperature digital-input block reuses the five-row pattern in rows 53 to
            ' 57, read from InputSensorCalib rather than DigitalInputs.
            frmMain.FileSavingDataSet.Tables(0).Rows(53)(3) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 19)
            frmMain.FileSavingDataSet.Tables(0).Rows(54)(3) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(55)(3) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(56)(3) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(57)(3) = Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_GC1031_R1(57, 5))

            ' The DIH block occupies rows 84 to 88, directly after the fuel analog source row 83.
            frmMain.FileSavingDataSet.Tables(0).Rows(84)(3) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 19)
            frmMain.FileSavingDataSet.Tables(0).Rows(85)(3) = InputSensorCalib.cbDIHPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(86)(3) = InputSensorCalib.cbDIHAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(87)(3) = InputSensorCalib.cbDIHActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(88)(3) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * Parameter_array_GC1031_R1(88, 5))

            ' The resistive LOP digital-input block occupies rows 119 to 123, directly after the
            ' LOP analog source row 118.
            frmMain.FileSavingDataSet.Tables(0).Rows(119)(3) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 19)
            frmMain.FileSavingDataSet.Tables(0).Rows(120)(3) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(121)(3) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(122)(3) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(123)(3) = Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_GC1031_R1(123, 5))

            ' The three analog source selectors go to rows 52, 83 and 118, each immediately before
            ' its sensor's digital-input block. The order of these writes does not matter, because
            ' every row index is distinct.
            frmMain.FileSavingDataSet.Tables(0).Rows(52)(3) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(83)(3) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(118)(3) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex

            ' Engine-temperature protection occupies rows 58 to 62: shutdown enable and threshold,
            ' warning enable and threshold, and the circuit-fault action index.
            frmMain.FileSavingDataSet.Tables(0).Rows(58)(3) = Convert.ToUInt16(InputSensorCalib.chEngineTempShutdownEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(59)(3) = Convert.ToUInt16(InputSensorCalib.udEngineTempShutdownThreshold.Value * Parameter_array_GC1031_R1(59, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(60)(3) = Convert.ToUInt16(InputSensorCalib.chEngineTempWarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(61)(3) = Convert.ToUInt16(InputSensorCalib.udEngineTempWarningThreshold.Value * Parameter_array_GC1031_R1(61, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(62)(3) = InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex

            ' Fuel-level settings fill rows 89 to 97, covering shutdown, warning, capacity and
            ' theft alarm, then the action and reference indices. Each numeric value is scaled by
            ' its own row's factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(89)(3) = Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(90)(3) = Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_GC1031_R1(90, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(91)(3) = Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(92)(3) = Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_GC1031_R1(92, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(93)(3) = Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * Parameter_array_GC1031_R1(93, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(94)(3) = Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(95)(3) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_GC1031_R1(95, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(96)(3) = InputSensorCalib.cbFuelAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(97)(3) = InputSensorCalib.cbFlsReference.SelectedIndex

            ' Resistive LOP protection occupies rows 124 to 128, laid out like the
            ' engine-temperature protection block.
            frmMain.FileSavingDataSet.Tables(0).Rows(124)(3) = Convert.ToUInt16(InputSensorCalib.chLOPShutDownEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(125)(3) = Convert.ToUInt16(InputSensorCalib.udLOPShutDownThreshold.Value * Parameter_array_GC1031_R1(125, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(126)(3) = Convert.ToUInt16(InputSensorCalib.chLOPLevelWarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(127)(3) = Convert.ToUInt16(InputSensorCalib.udLOPWarningThreshold.Value * Parameter_array_GC1031_R1(127, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(128)(3) = InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex

            ' The S4 sensor occupies rows 149 to 159: the sensor selection index, a five-row
            ' digital-input block, then shutdown, warning and circuit-fault settings.
            frmMain.FileSavingDataSet.Tables(0).Rows(149)(3) = InputSensorCalib.cbS4SensorSelection.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(150)(3) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString, 19)
            frmMain.FileSavingDataSet.Tables(0).Rows(151)(3) = InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(152)(3) = InputSensorCalib.cbS4DigitalInputAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(153)(3) = InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(154)(3) = Convert.ToUInt16(InputSensorCalib.udS4DigitalInputDelay.Value * Parameter_array_GC1031_R1(154, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(155)(3) = Convert.ToUInt16(InputSensorCalib.chS4ShutdownEnable.CheckState)
            ' The S4 shutdown and warning thresholds are scaled with the column-5 factors of rows
            ' 125 and 127. Changing those two factors therefore also changes the values stored in
            ' rows 156 and 158.
            frmMain.FileSavingDataSet.Tables(0).Rows(156)(3) = Convert.ToUInt16(InputSensorCalib.udS4ShutdownThreshold.Value * Parameter_array_GC1031_R1(125, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(157)(3) = Convert.ToUInt16(InputSensorCalib.chS4WarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(158)(3) = Convert.ToUInt16(InputSensorCalib.udS4WarningThreshold.Value * Parameter_array_GC1031_R1(127, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(159)(3) = InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex

            ' The S4 calibration curve has ten points, interleaved as x at row 160+2i and y at row
            ' 161+2i. Point 0 lands in rows 160 and 161 and point 9 in rows 178 and 179.
            For i = 0 To 9
                ' The branch is chosen by comparing the selected item's text, not its index.
                ' Renaming a list entry on the form would silently send every point to the final
                ' branch.
                If InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor (4-20 mA LOP)" Then

                    ' In 4-20 mA mode the x text is parsed as Double and stored unscaled, rounded
                    ' to UInt16. The y value is scaled by row 161's factor and kept signed.
                    frmMain.FileSavingDataSet.Tables(0).Rows(160 + i * 2)(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbS4x(i).Text))
                    frmMain.FileSavingDataSet.Tables(0).Rows(161 + i * 2)(3) = Convert.ToInt16((Double.Parse(InputSensorCalib.tbS4y(i).Text) * Parameter_array_GC1031_R1(161, 5)))

                ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "0-5V Sensor" Then

                    ' In 0-5 V mode the x value is multiplied by 10, so "2.5" is stored as 25. The
                    ' y value is handled as in the 4-20 mA branch. Text that does not parse throws
                    ' FormatException and leads to the False return.
                    frmMain.FileSavingDataSet.Tables(0).Rows(160 + i * 2)(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbS4x(i).Text) * 10)
                    frmMain.FileSavingDataSet.Tables(0).Rows(161 + i * 2)(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4y(i).Text) * Parameter_array_GC1031_R1(161, 5))

                Else

                    ' For any other sensor selection, every one of the ten points receives the
                    ' fixed pair 40 and 100, so the curve rows are always written regardless of
                    ' the text boxes.
                    frmMain.FileSavingDataSet.Tables(0).Rows(160 + i * 2)(3) = 40
                    frmMain.FileSavingDataSet.Tables(0).Rows(161 + i * 2)(3) = 100

                End If

            Next

            ' Three ten-point curves are filled in one pass, each with x at the even offset and y
            ' at the next row. LOP uses rows 129 to 148, engine temperature rows 63 to 82 and fuel
            ' level rows 98 to 117. The y values in each curve share the factor of that curve's
            ' first y row.
            For i = 0 To 9
                ' The x text boxes go through Integer.Parse, so text with a decimal point such as
                ' "12.5" throws FormatException, unlike the y boxes, which accept decimals.
                frmMain.FileSavingDataSet.Tables(0).Rows(129 + i * 2)(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(i).Text))
                frmMain.FileSavingDataSet.Tables(0).Rows(130 + i * 2)(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(i).Text) * Parameter_array_GC1031_R1(130, 5))
                frmMain.FileSavingDataSet.Tables(0).Rows(63 + i * 2)(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(i).Text))
                ' Engine-temperature y values are the only curve values here kept as signed Int16,
                ' so negative entries are allowed. A negative LOP or fuel y value would overflow
                ' UInt16 instead.
                frmMain.FileSavingDataSet.Tables(0).Rows(64 + i * 2)(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbETy(i).Text) * Parameter_array_GC1031_R1(64, 5))
                frmMain.FileSavingDataSet.Tables(0).Rows(98 + i * 2)(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(i).Text))
                frmMain.FileSavingDataSet.Tables(0).Rows(99 + i * 2)(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(i).Text) * Parameter_array_GC1031_R1(99, 5))
            Next

            ' The six digital outputs A to F take rows 180 to 191 as source and polarity pairs.
            ' The item text is passed to MyFunctions.GetIntegerFromString with 103 for sources and
            ' 167 for polarities, and the returned integer is stored.
            frmMain.FileSavingDataSet.Tables(0).Rows(180)(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 103)
            frmMain.FileSavingDataSet.Tables(0).Rows(181)(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(182)(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 103)
            frmMain.FileSavingDataSet.Tables(0).Rows(183)(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(184)(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 103)
            frmMain.FileSavingDataSet.Tables(0).Rows(185)(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(186)(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 103)
            frmMain.FileSavingDataSet.Tables(0).Rows(187)(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(188)(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 103)
            frmMain.FileSavingDataSet.Tables(0).Rows(189)(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(190)(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 103)
            frmMain.FileSavingDataSet.Tables(0).Rows(191)(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)

            ' The timers fill rows 192 to 209 in form order. Each one is multiplied by its own
            ' row's factor and rounded to UInt16.
            frmMain.FileSavingDataSet.Tables(0).Rows(192)(3) = Convert.ToUInt16(frmTimers.udCrankTime.Value * Parameter_array_GC1031_R1(192, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(193)(3) = Convert.ToUInt16(frmTimers.udCrankRest.Value * Parameter_array_GC1031_R1(193, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(194)(3) = Convert.ToUInt16(frmTimers.udManStartDelay.Value * Parameter_array_GC1031_R1(194, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(195)(3) = Convert.ToUInt16(frmTimers.udAutoStartDelay.Value * Parameter_array_GC1031_R1(195, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(196)(3) = Convert.ToUInt16(frmTimers.udMonOn.Value * Parameter_array_GC1031_R1(196, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(197)(3) = Convert.ToUInt16(frmTimers.udMainsTrans.Value * Parameter_array_GC1031_R1(197, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(198)(3) = Convert.ToUInt16(frmTimers.udGenTrans.Value * Parameter_array_GC1031_R1(198, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(199)(3) = Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * Parameter_array_GC1031_R1(199, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(200)(3) = Convert.ToUInt16(frmTimers.udReturnDelay.Value * Parameter_array_GC1031_R1(200, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(201)(3) = Convert.ToUInt16(frmTimers.udCoolTime.Value * Parameter_array_GC1031_R1(201, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(202)(3) = Convert.ToUInt16(frmTimers.udFailStop.Value * Parameter_array_GC1031_R1(202, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(203)(3) = Convert.ToUInt16(frmTimers.udStopSol.Value * Parameter_array_GC1031_R1(203, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(204)(3) = Convert.ToUInt16(frmTimers.udTransTime.Value * Parameter_array_GC1031_R1(204, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(205)(3) = Convert.ToUInt16(frmTimers.udPowerSave.Value * Parameter_array_GC1031_R1(205, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(206)(3) = Convert.ToUInt16(frmTimers.udPageDisplay.Value * Parameter_array_GC1031_R1(206, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(207)(3) = Convert.ToUInt16(frmTimers.udDeepSleep.Value * Parameter_array_GC1031_R1(207, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(208)(3) = Convert.ToUInt16(frmTimers.udAudAlarm.Value * Parameter_array_GC1031_R1(208, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(209)(3) = Convert.ToUInt16(frmTimers.udTestMode.Value * Parameter_array_GC1031_R1(209, 5))

            ' Row 210 is set only when exactly one of the two radio buttons is checked. If neither
            ' or both are checked, the row keeps whatever value it held before this call.
            If (frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False) Then
                frmMain.FileSavingDataSet.Tables(0).Rows(210)(3) = 1
            ElseIf (frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False) Then
                frmMain.FileSavingDataSet.Tables(0).Rows(210)(3) = 0
            End If

            ' Generator settings start here with the pole and AC-system list indices, then the
            ' load voltage and frequency scaled by their row factors.
            frmMain.FileSavingDataSet.Tables(0).Rows(211)(3) = frmGenerator.cbPoles.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(212)(3) = frmGenerator.cbACSys.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(213)(3) = Convert.ToUInt16(frmGenerator.udLoadVolt.Value * Parameter_array_GC1031_R1(213, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(214)(3) = Convert.ToUInt16(frmGenerator.udLoadFreq.Value * Parameter_array_GC1031_R1(214, 5))
            ' Phase-reversal detection, its action index and the auto load transfer flag fill rows
            ' 215 to 217.
            frmMain.FileSavingDataSet.Tables(0).Rows(215)(3) = Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(216)(3) = frmGenerator.cbDGPhaseRotAct.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(217)(3) = Convert.ToUInt16(frmGenerator.cbLMAutoLoadTfr.CheckState)

            ' Rows 218 to 235 hold nominal voltage and frequency. They are followed by enable and
            ' threshold pairs for under-voltage, over-voltage, under-frequency and over-frequency,
            ' each with a shutdown pair and then a warning pair.
            frmMain.FileSavingDataSet.Tables(0).Rows(218)(3) = Convert.ToUInt16(frmGenerator.udNominalVoltage.Value * Parameter_array_GC1031_R1(218, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(219)(3) = Convert.ToUInt16(frmGenerator.udNominalFreq.Value * Parameter_array_GC1031_R1(219, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(220)(3) = Convert.ToUInt16(frmGenerator.chUVShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(221)(3) = Convert.ToUInt16(frmGenerator.udUVShutTh.Value * Parameter_array_GC1031_R1(221, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(222)(3) = Convert.ToUInt16(frmGenerator.chUVWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(223)(3) = Convert.ToUInt16(frmGenerator.udUVWarTh.Value * Parameter_array_GC1031_R1(223, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(224)(3) = Convert.ToUInt16(frmGenerator.chOVShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(225)(3) = Convert.ToUInt16(frmGenerator.udOVShutTh.Value * Parameter_array_GC1031_R1(225, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(226)(3) = Convert.ToUInt16(frmGenerator.chOVWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(227)(3) = Convert.ToUInt16(frmGenerator.udOVWarTh.Value * Parameter_array_GC1031_R1(227, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(228)(3) = Convert.ToUInt16(frmGenerator.chUFShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(229)(3) = Convert.ToUInt16(frmGenerator.udUFShutTh.Value * Parameter_array_GC1031_R1(229, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(230)(3) = Convert.ToUInt16(frmGenerator.chUFWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(231)(3) = Convert.ToUInt16(frmGenerator.udUFWarTh.Value * Parameter_array_GC1031_R1(231, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(232)(3) = Convert.ToUInt16(frmGenerator.chOFShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(233)(3) = Convert.ToUInt16(frmGenerator.udOFShutTh.Value * Parameter_array_GC1031_R1(233, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(234)(3) = Convert.ToUInt16(frmGenerator.chOFWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(235)(3) = Convert.ToUInt16(frmGenerator.udOFWarTh.Value * Parameter_array_GC1031_R1(235, 5))

            ' Current-transformer and over-current settings fill rows 236 to 241. The action and
            ' CT-location rows store list indices, and the rest are scaled values.
            frmMain.FileSavingDataSet.Tables(0).Rows(236)(3) = Convert.ToUInt16(frmGenerator.udCTPri.Value * Parameter_array_GC1031_R1(236, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(237)(3) = frmGenerator.cbOCAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(238)(3) = Convert.ToUInt16(frmGenerator.udOCTh.Value * Parameter_array_GC1031_R1(238, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(239)(3) = Convert.ToUInt16(frmGenerator.udOCDelay.Value * Parameter_array_GC1031_R1(239, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(240)(3) = frmGenerator.cbCTLocation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(241)(3) = Convert.ToUInt16(frmGenerator.udGenRate.Value * Parameter_array_GC1031_R1(241, 5))

            ' Overload and load-unbalance settings follow in rows 242 to 247, each as an action
            ' index, a scaled threshold and a scaled delay.
            frmMain.FileSavingDataSet.Tables(0).Rows(242)(3) = frmGenerator.cbOLAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(243)(3) = Convert.ToUInt16(frmGenerator.udLoadMonTh.Value * Parameter_array_GC1031_R1(243, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(244)(3) = Convert.ToUInt16(frmGenerator.udOLDelay.Value * Parameter_array_GC1031_R1(244, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(245)(3) = frmGenerator.cbLoadUnbalAction1.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(246)(3) = Convert.ToUInt16(frmGenerator.udLoadUnbalTh1.Value * Parameter_array_GC1031_R1(246, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(247)(3) = Convert.ToUInt16(frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_GC1031_R1(247, 5))

            ' The external overload trip enable and threshold fill rows 248 and 249.
            frmMain.FileSavingDataSet.Tables(0).Rows(248)(3) = Convert.ToUInt16(frmGenerator.chExtOLTripEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(249)(3) = Convert.ToUInt16(frmGenerator.udExtOLTripThresh.Value * Parameter_array_GC1031_R1(249, 5))

            ' Mains monitoring fills rows 250 to 265: enable, system index, phase-reversal
            ' settings, then enable, trip and return rows for under- and over-voltage and
            ' frequency.
            frmMain.FileSavingDataSet.Tables(0).Rows(250)(3) = Convert.ToUInt16(frmMains.chMainsMonEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(251)(3) = frmMains.cbMainsSys11.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(252)(3) = Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(253)(3) = frmMains.cbMainsPhaseRotAct.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(254)(3) = Convert.ToUInt16(frmMains.chUVEnable.CheckState)
            ' Within each trip and return pair, the value is scaled by the factor stored for the
            ' other row of the pair. For example, row 255 uses entry 256's factor and row 256 uses
            ' entry 255's, and the same applies through rows 264 and 265.
            frmMain.FileSavingDataSet.Tables(0).Rows(255)(3) = Convert.ToUInt16(frmMains.udUVTrip.Value * Parameter_array_GC1031_R1(256, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(256)(3) = Convert.ToUInt16(frmMains.udUVReturn.Value * Parameter_array_GC1031_R1(255, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(257)(3) = Convert.ToUInt16(frmMains.chOVEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(258)(3) = Convert.ToUInt16(frmMains.udOVTrip.Value * Parameter_array_GC1031_R1(259, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(259)(3) = Convert.ToUInt16(frmMains.udOVReturn.Value * Parameter_array_GC1031_R1(258, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(260)(3) = Convert.ToUInt16(frmMains.chUFEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(261)(3) = Convert.ToUInt16(frmMains.udUFTrip.Value * Parameter_array_GC1031_R1(262, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(262)(3) = Convert.ToUInt16(frmMains.udUFReturn.Value * Parameter_array_GC1031_R1(261, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(263)(3) = Convert.ToUInt16(frmMains.chOFEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(264)(3) = Convert.ToUInt16(frmMains.udOFTrip.Value * Parameter_array_GC1031_R1(265, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(265)(3) = Convert.ToUInt16(frmMains.udOFReturn.Value * Parameter_array_GC1031_R1(264, 5))

            ' Engine settings fill rows 266 to 296. These cover start attempts, oil-pressure
            ' disconnect options, disconnect frequency and speed, charging-alternator threshold,
            ' speed-sensing source and tooth count, and under- and over-speed limits.
            frmMain.FileSavingDataSet.Tables(0).Rows(266)(3) = Convert.ToUInt16(frmEngine.udStartAttempts.Value * Parameter_array_GC1031_R1(266, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(267)(3) = Convert.ToUInt16(frmEngine.chDisOil.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(268)(3) = Convert.ToUInt16(frmEngine.udDisOilTh.Value * Parameter_array_GC1031_R1(268, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(269)(3) = Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(270)(3) = Convert.ToUInt16(frmEngine.chPresMonStartSensor.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(271)(3) = Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(272)(3) = Convert.ToUInt16(frmEngine.udPresTranTime.Value * Parameter_array_GC1031_R1(272, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(273)(3) = Convert.ToUInt16(frmEngine.udDisFreq.Value * Parameter_array_GC1031_R1(273, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(274)(3) = Convert.ToUInt16(frmEngine.udDisSpeed.Value * Parameter_array_GC1031_R1(274, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(275)(3) = Convert.ToUInt16(frmEngine.cbChrgAltVolten.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(276)(3) = Convert.ToUInt16(frmEngine.udChrgAltVoltThresh.Value * Parameter_array_GC1031_R1(276, 5))
            ' The speed-sensing choice is stored as a list index, while the tooth count below it
            ' is scaled like the other numeric rows.
            frmMain.FileSavingDataSet.Tables(0).Rows(277)(3) = frmEngine.cbEngineSpeed.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(278)(3) = Convert.ToUInt16(frmEngine.udTeeth.Value * Parameter_array_GC1031_R1(278, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(279)(3) = Convert.ToUInt16(frmEngine.chUSShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(280)(3) = Convert.ToUInt16(frmEngine.udUSShutTh.Value * Parameter_array_GC1031_R1(280, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(281)(3) = Convert.ToUInt16(frmEngine.udUSShutDelay.Value * Parameter_array_GC1031_R1(281, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(282)(3) = Convert.ToUInt16(frmEngine.udOSShutTh.Value * Parameter_array_GC1031_R1(282, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(283)(3) = Convert.ToUInt16(frmEngine.udOSShutDelay.Value * Parameter_array_GC1031_R1(283, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(284)(3) = Convert.ToUInt16(frmEngine.udOvrSpdLmit2.Value * Parameter_array_GC1031_R1(284, 5))

            ' Battery and charging-alternator protection fill rows 285 to 293, each as an action
            ' index, a scaled threshold and a scaled delay. The preheat time and temperature
            ' settings follow in rows 294 to 296.
            frmMain.FileSavingDataSet.Tables(0).Rows(285)(3) = frmEngine.cbLowBatAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(286)(3) = Convert.ToUInt16(frmEngine.udLowBatTh.Value * Parameter_array_GC1031_R1(286, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(287)(3) = Convert.ToUInt16(frmEngine.udLowBatDelay.Value * Parameter_array_GC1031_R1(287, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(288)(3) = frmEngine.cbHighBatAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(289)(3) = Convert.ToUInt16(frmEngine.udHighBatTh.Value * Parameter_array_GC1031_R1(289, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(290)(3) = Convert.ToUInt16(frmEngine.udHighBatDelay.Value * Parameter_array_GC1031_R1(290, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(291)(3) = frmEngine.cbCAAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(292)(3) = Convert.ToUInt16(frmEngine.udCAFailTh.Value * Parameter_array_GC1031_R1(292, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(293)(3) = Convert.ToUInt16(frmEngine.udCADelay.Value * Parameter_array_GC1031_R1(293, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(294)(3) = Convert.ToUInt16(frmEngine.udPHTime.Value * Parameter_array_GC1031_R1(294, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(295)(3) = Convert.ToUInt16(frmEngine.chPHTempEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(296)(3) = Convert.ToUInt16(frmEngine.udPHTemp.Value * Parameter_array_GC1031_R1(296, 5))
            ' Maintenance fills rows 297 to 301. The service due date is split into day, month and
            ' year rows, each multiplied by its own factor. A year such as 2030 fits in UInt16
            ' only if that factor keeps the product at or below 65535.
            frmMain.FileSavingDataSet.Tables(0).Rows(297)(3) = frmMaintenance.cbMnanceAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(298)(3) = Convert.ToUInt16(frmMaintenance.udMnanceHrsValue.Value * Parameter_array_GC1031_R1(298, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(299)(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Day * Parameter_array_GC1031_R1(299, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(300)(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Month * Parameter_array_GC1031_R1(300, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(301)(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Year * Parameter_array_GC1031_R1(301, 5))


            ' Governor settings fill rows 302 to 329: actuator application, speed, direction and
            ' crank boost, then the start-up speed ramp timings.
            frmMain.FileSavingDataSet.Tables(0).Rows(302)(3) = frmGovernor.cbGovActApp.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(303)(3) = Convert.ToUInt16(frmGovernor.udActSpeed1.Value * Parameter_array_GC1031_R1(303, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(304)(3) = frmGovernor.cbActDir1.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(305)(3) = Convert.ToUInt16(frmGovernor.udCrankBoost1.Value * Parameter_array_GC1031_R1(305, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(306)(3) = Convert.ToUInt16(frmGovernor.udInitLowSpdDelay.Value * Parameter_array_GC1031_R1(306, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(307)(3) = Convert.ToUInt16(frmGovernor.udInitLowSpd.Value * Parameter_array_GC1031_R1(307, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(308)(3) = Convert.ToUInt16(frmGovernor.udPidTrigSpd.Value * Parameter_array_GC1031_R1(308, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(309)(3) = Convert.ToUInt16(frmGovernor.udRampUpTime.Value * Parameter_array_GC1031_R1(309, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(310)(3) = Convert.ToUInt16(frmGovernor.udPIDOnTime.Value * Parameter_array_GC1031_R1(310, 5))

            ' Two parallel parameter sets follow. The generator set takes rows 311 to 320 and the
            ' engine set takes rows 321 to 328, each with set speed, PID gains, dither, trigger
            ' and load and unload factors, and each value scaled by its own row.
            frmMain.FileSavingDataSet.Tables(0).Rows(311)(3) = frmGovernor.cbSetSpeedSel1.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(312)(3) = Convert.ToUInt16(frmGovernor.udDroop1.Value * Parameter_array_GC1031_R1(312, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(313)(3) = Convert.ToUInt16(frmGovernor.udGenSetSpeed.Value * Parameter_array_GC1031_R1(313, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(314)(3) = Convert.ToUInt16(frmGovernor.udGenPIDKp.Value * Parameter_array_GC1031_R1(314, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(315)(3) = Convert.ToUInt16(frmGovernor.udGenPIDKi.Value * Parameter_array_GC1031_R1(315, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(316)(3) = Convert.ToUInt16(frmGovernor.udGenPIDKd.Value * Parameter_array_GC1031_R1(316, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(317)(3) = Convert.ToUInt16(frmGovernor.udGenDither.Value * Parameter_array_GC1031_R1(317, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(318)(3) = Convert.ToUInt16(frmGovernor.udGenGSTrigger.Value * Parameter_array_GC1031_R1(318, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(319)(3) = Convert.ToUInt16(frmGovernor.udGenLoadFact.Value * Parameter_array_GC1031_R1(319, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(320)(3) = Convert.ToUInt16(frmGovernor.udGenUnloadFact.Value * Parameter_array_GC1031_R1(320, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(321)(3) = Convert.ToUInt16(frmGovernor.udEngSetSpeed.Value * Parameter_array_GC1031_R1(321, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(322)(3) = Convert.ToUInt16(frmGovernor.udEngPIDKp.Value * Parameter_array_GC1031_R1(322, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(323)(3) = Convert.ToUInt16(frmGovernor.udEngPIDKi.Value * Parameter_array_GC1031_R1(323, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(324)(3) = Convert.ToUInt16(frmGovernor.udEngPIDKd.Value * Parameter_array_GC1031_R1(324, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(325)(3) = Convert.ToUInt16(frmGovernor.udEngDither.Value * Parameter_array_GC1031_R1(325, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(326)(3) = Convert.ToUInt16(frmGovernor.udEngGSTrigger.Value * Parameter_array_GC1031_R1(326, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(327)(3) = Convert.ToUInt16(frmGovernor.udEngLoadFact.Value * Parameter_array_GC1031_R1(327, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(328)(3) = Convert.ToUInt16(frmGovernor.udEngUnloadFact.Value * Parameter_array_GC1031_R1(328, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(329)(3) = Convert.ToUInt16(frmGovernor.udRunSteps.Value * Parameter_array_GC1031_R1(329, 5))

            ' Each of the ten shared name slots is reset to 20 spaces before the names are placed,
            ' so text left over from an earlier save cannot survive in a slot.
            For iLoop = 0 To 9
                myDefinitions.Aux_Inputs_Strings(iLoop) = "                    "
            Next iLoop

            ' The slot length is 20, so the division gives 10 and the offset becomes
            ' NumberOfAuxiliaryStings1X minus 10. The same arithmetic is repeated for each slot
            ' because every slot was just reset to the same length.
            Dim offset As Integer = (myDefinitions.Aux_Inputs_Strings(0).ToString().Length() / 2)
            offset = NumberOfAuxiliaryStings1X - offset

            ' The name is overlaid rather than appended: as many spaces as the name has characters
            ' are removed at the offset, and the name is inserted there, keeping the slot at 20
            ' characters. For example, with offset 5 and a four-character name, characters 5 to 8
            ' are replaced. A name too long to fit after the offset, or a negative offset, makes
            ' Remove throw and the function return False.
            myDefinitions.Aux_Inputs_Strings(0) = myDefinitions.Aux_Inputs_Strings(0).ToString().Remove(offset, DigitalInputs.tbDIAName.Text.Length())
            myDefinitions.Aux_Inputs_Strings(0) = myDefinitions.Aux_Inputs_Strings(0).ToString().Insert(offset, DigitalInputs.tbDIAName.Text)

            offset = (myDefinitions.Aux_Inputs_Strings(1).ToString().Length() / 2)
            offset = NumberOfAuxiliaryStings1X - offset
            myDefinitions.Aux_Inputs_Strings(1) = myDefinitions.Aux_Inputs_Strings(1).ToString().Remove(offset, DigitalInputs.tbDIBName.Text.Length())
            myDefinitions.Aux_Inputs_Strings(1) = myDefinitions.Aux_Inputs_Strings(1).ToString().Insert(offset, DigitalInputs.tbDIBName.Text)

            offset = (myDefinitions.Aux_Inputs_Strings(2).ToString().Length() / 2)
            offset = NumberOfAuxiliaryStings1X - offset
            myDefinitions.Aux_Inputs_Strings(2) = myDefinitions.Aux_Inputs_Strings(2).ToString().Remove(offset, DigitalInputs.tbDICName.Text.Length())
            myDefinitions.Aux_Inputs_Strings(2) = myDefinitions.Aux_Inputs_Strings(2).ToString().Insert(offset, DigitalInputs.tbDICName.Text)

            offset = (myDefinitions.Aux_Inputs_Strings(3).ToString().Length() / 2)
            offset = NumberOfAuxiliaryStings1X - offset
            myDefinitions.Aux_Inputs_Strings(3) = myDefinitions.Aux_Inputs_Strings(3).ToString().Remove(offset, DigitalInputs.tbDIDName.Text.Length())
            myDefinitions.Aux_Inputs_Strings(3) = myDefinitions.Aux_Inputs_Strings(3).ToString().Insert(offset, DigitalInputs.tbDIDName.Text)

            offset = (myDefinitions.Aux_Inputs_Strings(4).ToString().Length() / 2)
            offset = NumberOfAuxiliaryStings1X - offset
            myDefinitions.Aux_Inputs_Strings(4) = myDefinitions.Aux_Inputs_Strings(4).ToString().Remove(offset, DigitalInputs.tbDIEName.Text.Length())
            myDefinitions.Aux_Inputs_Strings(4) = myDefinitions.Aux_Inputs_Strings(4).ToString().Insert(offset, DigitalInputs.tbDIEName.Text)

            offset = (myDefinitions.Aux_Inputs_Strings(5).ToString().Length() / 2)
            offset = NumberOfAuxiliaryStings1X - offset
            ' Slot 5 takes its name from InputSensorCalib.tbDIFName, and slots 6 to 8 also come
            ' from InputSensorCalib. Slots 0 to 4 come from DigitalInputs.
            myDefinitions.Aux_Inputs_Strings(5) = myDefinitions.Aux_Inputs_Strings(5).ToString().Remove(offset, InputSensorCalib.tbDIFName.Text.Length())
            myDefinitions.Aux_Inputs_Strings(5) = myDefinitions.Aux_Inputs_Strings(5).ToString().Insert(offset, InputSensorCalib.tbDIFName.Text)

            offset = (myDefinitions.Aux_Inputs_Strings(6).ToString().Length() / 2)
            offset = NumberOfAuxiliaryStings1X - offset
            myDefinitions.Aux_Inputs_Strings(6) = myDefinitions.Aux_Inputs_Strings(6).ToString().Remove(offset, InputSensorCalib.tbEngTempDIName.Text.Length())
            myDefinitions.Aux_Inputs_Strings(6) = myDefinitions.Aux_Inputs_Strings(6).ToString().Insert(offset, InputSensorCalib.tbEngTempDIName.Text)

            offset = (myDefinitions.Aux_Inputs_Strings(7).ToString().Length() / 2)
            offset = NumberOfAuxiliaryStings1X - offset
            myDefinitions.Aux_Inputs_Strings(7) = myDefinitions.Aux_Inputs_Strings(7).ToString().Remove(offset, InputSensorCalib.tbDIHName.Text.Length())
            myDefinitions.Aux_Inputs_Strings(7) = myDefinitions.Aux_Inputs_Strings(7).ToString().Insert(offset, InputSensorCalib.tbDIHName.Text)

            offset = (myDefinitions.Aux_Inputs_Strings(8).ToString().Length() / 2)
            offset = NumberOfAuxiliaryStings1X - offset
            myDefinitions.Aux_Inputs_Strings(8) = myDefinitions.Aux_Inputs_Strings(8).ToString().Remove(offset, InputSensorCalib.tbS4DigitalInputName.Text.Length())
            myDefinitions.Aux_Inputs_Strings(8) = myDefinitions.Aux_Inputs_Strings(8).ToString().Insert(offset, InputSensorCalib.tbS4DigitalInputName.Text)

            offset = (myDefinitions.Aux_Inputs_Strings(9).ToString().Length() / 2)
            offset = NumberOfAuxiliaryStings1X - offset
            ' Slot 9 holds the profile identifier from frmModule rather than an input name, but it
            ' is padded and positioned the same way.
            myDefinitions.Aux_Inputs_Strings(9) = myDefinitions.Aux_Inputs_Strings(9).ToString().Remove(offset, frmModule.tbProfileId.Text.Length())
            myDefinitions.Aux_Inputs_Strings(9) = myDefinitions.Aux_Inputs_Strings(9).ToString().Insert(offset, frmModule.tbProfileId.Text)

            ' Slots 0 to 8 go to rows 331 to 339 in slot order. Row 330 is not written by this
            ' function.
            frmMain.FileSavingDataSet.Tables(0).Rows(331)(3) = myDefinitions.Aux_Inputs_Strings(0)
            frmMain.FileSavingDataSet.Tables(0).Rows(332)(3) = myDefinitions.Aux_Inputs_Strings(1)
            frmMain.FileSavingDataSet.Tables(0).Rows(333)(3) = myDefinitions.Aux_Inputs_Strings(2)
            frmMain.FileSavingDataSet.Tables(0).Rows(334)(3) = myDefinitions.Aux_Inputs_Strings(3)
            frmMain.FileSavingDataSet.Tables(0).Rows(335)(3) = myDefinitions.Aux_Inputs_Strings(4)
            frmMain.FileSavingDataSet.Tables(0).Rows(336)(3) = myDefinitions.Aux_Inputs_Strings(5)
            frmMain.FileSavingDataSet.Tables(0).Rows(337)(3) = myDefinitions.Aux_Inputs_Strings(6)
            frmMain.FileSavingDataSet.Tables(0).Rows(338)(3) = myDefinitions.Aux_Inputs_Strings(7)
            frmMain.FileSavingDataSet.Tables(0).Rows(339)(3) = myDefinitions.Aux_Inputs_Strings(8)

            ' The padded profile identifier goes to row 340, the highest row index this function
            ' touches.
            frmMain.FileSavingDataSet.Tables(0).Rows(340)(3) = myDefinitions.Aux_Inputs_Strings(9)

            ' Reached only when every conversion and row write above has succeeded.
            Return True
        Catch ex As Exception
            ' Any exception, such as a parse failure, an overflow, a null selected item or a
            ' missing row, ends here with False. Rows already written in this call are not rolled
            ' back.
            Return False
        End Try

    End Function

End Module
