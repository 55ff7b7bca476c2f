' Copies the settings shown on the configuration forms (frmModule, DigitalInputs,
' InputSensorCalib, frmOutputs, frmTimers, frmGenerator, frmMains, frmEngine, frmMaintenance,
' frmGovernor) into column 0 of the shared Parameter_array_SGC421_R2 table, then builds the padded
' name strings in Aux_Inputs_Strings32. Check boxes are stored as their CheckState number. Combo
' boxes are stored either as their SelectedIndex or as the number GetIntegerFromString returns for
' the selected text. Numeric boxes are multiplied by the scale already held in column 5 of a row
' and converted to 16-bit integers, so those scales must be loaded before this runs. Calibration
' curves are written as ten or eleven x/y pairs in consecutive rows, and clock times are packed as
' hours*100+minutes. Any failed conversion or parse stops the work and gives False.
Option Strict Off
Option Explicit On

Partial Module M_SGC421__R2
    ''' <summary>
    ''' Returns True once every row and name string below has been written. Any exception in the
    ''' body is caught and turned into False without a message. Typical causes are an empty combo
    ''' selection, a text box that will not parse, or a scaled value outside the 16-bit range. Rows
    ''' assigned before the failing statement keep their new values, so a False result can leave the
    ''' table partly updated from the forms.
    ''' </summary>
    Function FinaliseConfiguration_SGC421_R2() As Boolean

        Try
            'Begin by reading the values entered in the relevant controls and saving them in the array
            Parameter_array_SGC421_R2(0, 0) = frmModule.cbPowerOnMode.SelectedIndex
            ' CheckState converts to 0 for Unchecked, 1 for Checked and 2 for Indeterminate, so a
            ' normal two-state check box yields 0 or 1.
            Parameter_array_SGC421_R2(1, 0) = CUShort(frmModule.chPowerOnLampTest.CheckState)
            Parameter_array_SGC421_R2(2, 0) = CUShort(frmModule.chDeepSleepEn.CheckState)
            Parameter_array_SGC421_R2(3, 0) = CUShort(frmModule.chHistogramEn.CheckState)
            Parameter_array_SGC421_R2(4, 0) = CUShort(frmModule.chAutoClearWarningEnable.CheckState)
            Parameter_array_SGC421_R2(5, 0) = frmModule.cbLanguage.SelectedIndex
            ' Contrast goes through CShort, so it is kept as a signed 16-bit value. A fractional
            ' value is rounded to the nearest whole number, and halves go to the even neighbour.
            Parameter_array_SGC421_R2(6, 0) = CShort(frmModule.udContrast.Value)
            Parameter_array_SGC421_R2(7, 0) = CUShort(frmModule.chPowerSaveMode.CheckState)
            ' Communication mode, baud rate and parity in rows 8, 10 and 11 are list positions.
            ' The slave number in row 9 is the up-down value converted directly, with no column-5
            ' scale.
            Parameter_array_SGC421_R2(8, 0) = frmModule.cbCommMode.SelectedIndex
            Parameter_array_SGC421_R2(9, 0) = CUShort(frmModule.udMBSlave.Value)
            Parameter_array_SGC421_R2(10, 0) = frmModule.cbMBBaudrate.SelectedIndex
            Parameter_array_SGC421_R2(11, 0) = frmModule.cbParityBit.SelectedIndex
            Parameter_array_SGC421_R2(12, 0) = CUShort(frmModule.chBtsEn.CheckState)
            ' Most numeric boxes from here on follow this pattern: the displayed value is
            ' multiplied by the scale in column 5 of its row, then converted. For example, a box
            ' showing 12.5 with a scale of 10 gives 125. CUShort accepts only 0 to 65535, so a
            ' negative product or one above that range throws, and the function returns False.
            Parameter_array_SGC421_R2(13, 0) = CUShort(frmModule.udBtsTh.Value * Parameter_array_SGC421_R2(13, 5))
            Parameter_array_SGC421_R2(14, 0) = CUShort(frmModule.udBtsDelay.Value * Parameter_array_SGC421_R2(14, 5))
            Parameter_array_SGC421_R2(15, 0) = CUShort(frmModule.udBtsDGDuratn.Value * Parameter_array_SGC421_R2(15, 5))
            Parameter_array_SGC421_R2(16, 0) = CUShort(frmModule.cbCyclicDGMode.CheckState)
            ' The cyclic off and on times use CShort, which limits the scaled result to
            ' -32768..32767 instead of 0..65535.
            Parameter_array_SGC421_R2(17, 0) = CShort(frmModule.udCyclicDGModeOff.Value * Parameter_array_SGC421_R2(17, 5))
            Parameter_array_SGC421_R2(18, 0) = CShort(frmModule.udCyclicDGModeOn.Value * Parameter_array_SGC421_R2(18, 5))
            Parameter_array_SGC421_R2(19, 0) = CUShort(frmModule.cbSchedEnable1.CheckState)
            ' The occurrence index chosen here decides what the following day field holds.
            Parameter_array_SGC421_R2(20, 0) = frmModule.cbShedOccur1.SelectedIndex

            ' An occurrence index of 0 stores 0 as the day. An index of 1 stores the weekday combo
            ' position, for example 3 for the fourth weekday in the list. Any other index,
            ' including -1 when nothing is picked, stores the month-day number.
            If Parameter_array_SGC421_R2(20, 0) = 0 Then
                Parameter_array_SGC421_R2(NumberOfAuxiliaryStings, 0) = 0
            ElseIf Parameter_array_SGC421_R2(20, 0) = 1 Then
                Parameter_array_SGC421_R2(NumberOfAuxiliaryStings, 0) = frmModule.cbSchedulerWeekDay1.SelectedIndex
            Else
                ' The month-day up-down value is stored unscaled; a day of 15 stores 15.
                Parameter_array_SGC421_R2(NumberOfAuxiliaryStings, 0) = CUShort(frmModule.udSchedulerMonthDay1.Value)
            End If

            ' LastHr, LastMin and dur are shared by both schedules and the night-mode time. Each
            ' use reassigns them before reading.
            Dim LastHr, LastMin, dur As Integer

            ' The start time is packed as hour*100+minute, so 14:35 becomes 1400+35 = 1435. Only
            ' the hour and minute are taken from the picker; its date and seconds are ignored.
            LastHr = frmModule.dtpSchedulerStartTime1.Value.Hour * 100
            LastMin = frmModule.dtpSchedulerStartTime1.Value.Minute
            ' The duration uses the same packing from two up-down boxes, so 2 h 30 min gives 230.
            ' Minutes are not limited to 59 here, so 1 h 75 min packs to 175. CInt rounds any
            ' fractional result.
            dur = CInt(((frmModule.udSchedDurationHrs1.Value) * 100) + frmModule.udSchedDurationMins1.Value)
            ' The largest packed start time is 2359, which fits comfortably in the unsigned 16-bit
            ' range.
            Parameter_array_SGC421_R2(22, 0) = CUShort(LastHr + LastMin)
            Parameter_array_SGC421_R2(23, 0) = CUShort(dur)
            ' The load-enable flag of schedule 1 closes the group of rows 19 to 24.
            Parameter_array_SGC421_R2(24, 0) = CUShort(frmModule.chSchdLoadEn1.CheckState)


            ' Schedule 2 repeats the layout of schedule 1 in rows 25 to 30: enable, occurrence,
            ' day, start, duration and load flag.
            Parameter_array_SGC421_R2(25, 0) = CUShort(frmModule.cbSchedEnable2.CheckState)
            Parameter_array_SGC421_R2(26, 0) = frmModule.cbShedOccur2.SelectedIndex

            ' This follows the same rule as schedule 1: occurrence 0 stores 0, occurrence 1 stores
            ' the weekday index, and anything else stores the month day.
            If Parameter_array_SGC421_R2(26, 0) = 0 Then
                Parameter_array_SGC421_R2(27, 0) = 0
            ElseIf Parameter_array_SGC421_R2(26, 0) = 1 Then
                Parameter_array_SGC421_R2(27, 0) = frmModule.cbSchedulerWeekDay2.SelectedIndex
            Else
                Parameter_array_SGC421_R2(27, 0) = CUShort(frmModule.udSchedulerMonthDay2.Value)

            End If

            ' The packing matches schedule 1, so 06:05 becomes 600+5 = 605.
            LastHr = frmModule.dtpSchedulerStartTime2.Value.Hour * 100
            LastMin = frmModule.dtpSchedulerStartTime2.Value.Minute
            dur = CInt(((frmModule.udSchedDurationHrs2.Value) * 100) + frmModule.udSchedDurationMins2.Value)


            ' The packed start time goes into row 28 and the packed duration into row 29.
            Parameter_array_SGC421_R2(28, 0) = CUShort(LastHr + LastMin)
            Parameter_array_SGC421_R2(29, 0) = CUShort(dur)
            Parameter_array_SGC421_R2(30, 0) = CUShort(frmModule.chSchdLoadEn2.CheckState)

            'temp variable
            LastHr = frmModule.dpNIghtModeStartTime.Value.Hour * 100
            LastMin = frmModule.dpNIghtModeStartTime.Value.Minute
            ' NightModeStartTime is not declared in this function, so the packed night-mode start
            ' (22:30 gives 2230) remains readable by other code after this call. It is also copied
            ' into row 32.
            NightModeStartTime = CInt(LastHr + LastMin)

            Parameter_array_SGC421_R2(31, 0) = CUShort(frmModule.chNightModeEnable.CheckState)
            Parameter_array_SGC421_R2(32, 0) = CUShort(NightModeStartTime)
            ' The night-mode off duration uses CShort, so its scaled value must fit the signed
            ' range.
            Parameter_array_SGC421_R2(33, 0) = CShort(frmModule.udNIghtModeOffDuration.Value * Parameter_array_SGC421_R2(33, 5))

            ' Nine digital inputs fill rows 34 to 78 in groups of five: source, polarity, action,
            ' activation and delay. The source is not the list position but the number
            ' GetIntegerFromString returns for the selected text with the argument 47. If no item
            ' is chosen, SelectedItem is Nothing and ToString throws, which ends the function with
            ' False.
            Parameter_array_SGC421_R2(34, 0) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 47)
            Parameter_array_SGC421_R2(35, 0) = DigitalInputs.cbDIAPolarity.SelectedIndex
            ' Polarity, action and activation are list positions, so their stored codes follow the
            ' order of the combo items.
            Parameter_array_SGC421_R2(36, 0) = (DigitalInputs.cbDIAAction.SelectedIndex)
            Parameter_array_SGC421_R2(37, 0) = DigitalInputs.cbDIAActiv.SelectedIndex
            ' The delay is scaled by the factor in its own row, so a displayed 5 with a scale of
            ' 10 stores 50.
            Parameter_array_SGC421_R2(38, 0) = CUShort(DigitalInputs.udDIADelay.Value * Parameter_array_SGC421_R2(38, 5))
            ' Input B starts a new five-row group at row 39. Each later input starts five rows
            ' further on: 44, 49, 54, 59, 64, 69 and 74.
            Parameter_array_SGC421_R2(39, 0) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 47)
            Parameter_array_SGC421_R2(40, 0) = DigitalInputs.cbDIBPolarity.SelectedIndex
            Parameter_array_SGC421_R2(41, 0) = DigitalInputs.cbDIBAction.SelectedIndex
            Parameter_array_SGC421_R2(42, 0) = DigitalInputs.cbDIBActiv.SelectedIndex
            Parameter_array_SGC421_R2(43, 0) = CUShort(DigitalInputs.udDIBDelay.Value * Parameter_array_SGC421_R2(43, 5))
            Parameter_array_SGC421_R2(44, 0) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 47)
            Parameter_array_SGC421_R2(45, 0) = DigitalInputs.cbDICPolarity.SelectedIndex
            Parameter_array_SGC421_R2(46, 0) = DigitalInputs.cbDICAction.SelectedIndex
            Parameter_array_SGC421_R2(47, 0) = DigitalInputs.cbDICActiv.SelectedIndex
            Parameter_array_SGC421_R2(48, 0) = CUShort(DigitalInputs.udDICDelay.Value * Parameter_array_SGC421_R2(48, 5))
            Parameter_array_SGC421_R2(49, 0) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 47)
            Parameter_array_SGC421_R2(50, 0) = DigitalInputs.cbDIDPolarity.SelectedIndex
            Parameter_array_SGC421_R2(51, 0) = DigitalInputs.cbDIDAction.SelectedIndex
            Parameter_array_SGC421_R2(52, 0) = DigitalInputs.cbDIDActiv.SelectedIndex
            Parameter_array_SGC421_R2(53, 0) = CUShort(DigitalInputs.udDIDDelay.Value * Parameter_array_SGC421_R2(53, 5))
            Parameter_array_SGC421_R2(54, 0) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 47)
            Parameter_array_SGC421_R2(55, 0) = DigitalInputs.cbDIEPolarity.SelectedIndex
            Parameter_array_SGC421_R2(56, 0) = DigitalInputs.cbDIEAction.SelectedIndex
            Parameter_array_SGC421_R2(57, 0) = DigitalInputs.cbDIEActiv.SelectedIndex
            Parameter_array_SGC421_R2(58, 0) = CUShort(DigitalInputs.udDIEDelay.Value * Parameter_array_SGC421_R2(58, 5))
            Parameter_array_SGC421_R2(59, 0) = GetIntegerFromString(DigitalInputs.cbDI2FSource.SelectedItem.ToString, 47)
            Parameter_array_SGC421_R2(60, 0) = DigitalInputs.cbDI2FPolarity.SelectedIndex
            Parameter_array_SGC421_R2(61, 0) = DigitalInputs.cbDI2FAction.SelectedIndex
            Parameter_array_SGC421_R2(62, 0) = DigitalInputs.cbDI2FActiv.SelectedIndex
            Parameter_array_SGC421_R2(63, 0) = CUShort(DigitalInputs.udDI2FDelay.Value * Parameter_array_SGC421_R2(63, 5))
            Parameter_array_SGC421_R2(64, 0) = GetIntegerFromString(DigitalInputs.cbDI2GSource.SelectedItem.ToString, 47)
            Parameter_array_SGC421_R2(65, 0) = DigitalInputs.cbDI2GPolarity.SelectedIndex
            Parameter_array_SGC421_R2(66, 0) = DigitalInputs.cbDI2GAction.SelectedIndex
            Parameter_array_SGC421_R2(67, 0) = DigitalInputs.cbDI2GActiv.SelectedIndex
            Parameter_array_SGC421_R2(68, 0) = CUShort(DigitalInputs.udDI2GDelay.Value * Parameter_array_SGC421_R2(68, 5))
            Parameter_array_SGC421_R2(69, 0) = GetIntegerFromString(DigitalInputs.cbDI2HSource.SelectedItem.ToString, 47)
            Parameter_array_SGC421_R2(70, 0) = DigitalInputs.cbDI2HPolarity.SelectedIndex
            Parameter_array_SGC421_R2(71, 0) = DigitalInputs.cbDI2HAction.SelectedIndex
            Parameter_array_SGC421_R2(72, 0) = DigitalInputs.cbDI2HActiv.SelectedIndex
            Parameter_array_SGC421_R2(73, 0) = CUShort(DigitalInputs.udDI2HDelay.Value * Parameter_array_SGC421_R2(73, 5))
            Parameter_array_SGC421_R2(74, 0) = GetIntegerFromString(DigitalInputs.cbDI2ISource.SelectedItem.ToString, 47)
            Parameter_array_SGC421_R2(75, 0) = DigitalInputs.cbDI2IPolarity.SelectedIndex
            Parameter_array_SGC421_R2(76, 0) = DigitalInputs.cbDI2IAction.SelectedIndex
            Parameter_array_SGC421_R2(77, 0) = DigitalInputs.cbDI2IActiv.SelectedIndex
            Parameter_array_SGC421_R2(78, 0) = CUShort(DigitalInputs.udDI2IDelay.Value * Parameter_array_SGC421_R2(78, 5))

            ' The sensor section writes rows out of numeric order. It covers the resistive LOP
            ' block (79 to 85), the FLS block (106 to 120), engine temperature (141 to 147), then
            ' S1, S2, the S3/LOP current block and S4. The calibration tables lying between these
            ' rows are filled by the loops further down.
            Parameter_array_SGC421_R2(79, 0) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex
            Parameter_array_SGC421_R2(80, 0) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 47)
            Parameter_array_SGC421_R2(81, 0) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
            Parameter_array_SGC421_R2(82, 0) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
            Parameter_array_SGC421_R2(83, 0) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
            ' This delay is multiplied by the scale in row 146, column 5. The engine-temperature
            ' delay stored in row 146 uses the scale in row 84, column 5. Because the two rows are
            ' cross-referenced, changing either scale changes the other block's delay.
            Parameter_array_SGC421_R2(84, 0) = CUShort(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_SGC421_R2(146, 5))
            Parameter_array_SGC421_R2(106, 0) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex
            ' The FLS digital-input settings occupy rows 107 to 111 and use the same five-field
            ' layout as the digital inputs above.
            Parameter_array_SGC421_R2(107, 0) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 47)
            Parameter_array_SGC421_R2(108, 0) = InputSensorCalib.cbDIHPolarity.SelectedIndex
            Parameter_array_SGC421_R2(109, 0) = InputSensorCalib.cbDIHAction.SelectedIndex
            Parameter_array_SGC421_R2(110, 0) = InputSensorCalib.cbDIHActiv.SelectedIndex
            Parameter_array_SGC421_R2(111, 0) = CUShort(InputSensorCalib.udDIHDelay.Value * Parameter_array_SGC421_R2(111, 5))


            ' The circuit-fault action for the resistive LOP input sits in row 85, just before its
            ' calibration table, which starts at row 86.
            Parameter_array_SGC421_R2(85, 0) = InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex
            Parameter_array_SGC421_R2(112, 0) = CUShort(InputSensorCalib.chFlsShutdownEnable.CheckState)
            ' The FLS shutdown and warning thresholds, capacity and theft threshold are each
            ' scaled by the factor in their own row.
            Parameter_array_SGC421_R2(113, 0) = CUShort(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_SGC421_R2(113, 5))
            Parameter_array_SGC421_R2(114, 0) = CUShort(InputSensorCalib.chFlsWarningEnable.CheckState)
            Parameter_array_SGC421_R2(115, 0) = CUShort(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_SGC421_R2(115, 5))
            Parameter_array_SGC421_R2(116, 0) = CUShort(InputSensorCalib.udFuelCap.Value * Parameter_array_SGC421_R2(116, 5))
            ' The theft alarm flag in row 117 pairs with the threshold in row 118.
            Parameter_array_SGC421_R2(117, 0) = CUShort(InputSensorCalib.chFuelTheftAlarm.CheckState)
            Parameter_array_SGC421_R2(118, 0) = CUShort(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_SGC421_R2(118, 5))
            Parameter_array_SGC421_R2(119, 0) = InputSensorCalib.cbFuelAction.SelectedIndex
            Parameter_array_SGC421_R2(120, 0) = InputSensorCalib.cbFlsReference.SelectedIndex

            ' The engine-temperature fault action is written to row 147 before its source and
            ' digital-input rows 141 to 146. Each row is assigned independently, so this order
            ' does not affect the results.
            Parameter_array_SGC421_R2(147, 0) = InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex
            Parameter_array_SGC421_R2(141, 0) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex
            Parameter_array_SGC421_R2(142, 0) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 47)
            Parameter_array_SGC421_R2(143, 0) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
            Parameter_array_SGC421_R2(144, 0) = (InputSensorCalib.cbEngineTempDIAction.SelectedIndex)
            Parameter_array_SGC421_R2(145, 0) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
            Parameter_array_SGC421_R2(146, 0) = CUShort(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_SGC421_R2(84, 5))


            ' The S1 block covers rows 168 to 183 here. Row 179 and the table in rows 184 to 203
            ' depend on the sensor type tested below.
            Parameter_array_SGC421_R2(168, 0) = InputSensorCalib.cbS1SensorSelection.SelectedIndex
            Parameter_array_SGC421_R2(169, 0) = GetIntegerFromString(InputSensorCalib.cbDIMSource.SelectedItem.ToString, 47)
            Parameter_array_SGC421_R2(170, 0) = InputSensorCalib.cbDIMPolarity.SelectedIndex
            Parameter_array_SGC421_R2(171, 0) = InputSensorCalib.cbDIMAction.SelectedIndex
            Parameter_array_SGC421_R2(172, 0) = InputSensorCalib.cbDIMActiv.SelectedIndex
            ' The S1 digital-input group uses rows 169 to 173, with its delay scaled by the row
            ' 173 factor.
            Parameter_array_SGC421_R2(173, 0) = CUShort(InputSensorCalib.udDIMDelay.Value * Parameter_array_SGC421_R2(173, 5))
            Parameter_array_SGC421_R2(174, 0) = InputSensorCalib.cbS1AuxThresholdType.SelectedIndex
            Parameter_array_SGC421_R2(175, 0) = CUShort(InputSensorCalib.chS1AuxShutdownEnable.CheckState)
            Parameter_array_SGC421_R2(176, 0) = CUShort(InputSensorCalib.udS1AuxShutdownThreshold.Value * Parameter_array_SGC421_R2(176, 5))
            Parameter_array_SGC421_R2(177, 0) = CUShort(InputSensorCalib.chS1AuxWarningEnable.CheckState)
            Parameter_array_SGC421_R2(178, 0) = CUShort(InputSensorCalib.udS1AuxWarningThreshold.Value * Parameter_array_SGC421_R2(178, 5))
            ' The shelter high and low thresholds, monitoring delay and run duration are stored
            ' whichever S1 type is selected.
            Parameter_array_SGC421_R2(180, 0) = CUShort(InputSensorCalib.udS1ShelterHighThreshold.Value * Parameter_array_SGC421_R2(180, 5))
            Parameter_array_SGC421_R2(181, 0) = CUShort(InputSensorCalib.udS1ShelterLowThreshold.Value * Parameter_array_SGC421_R2(181, 5))
            Parameter_array_SGC421_R2(182, 0) = CUShort(InputSensorCalib.udS1ShelterMonitoringDelay.Value * Parameter_array_SGC421_R2(182, 5))
            Parameter_array_SGC421_R2(183, 0) = CUShort(InputSensorCalib.udS1ShelterDGRunDuration.Value * Parameter_array_SGC421_R2(183, 5))

            ' Option Strict Off allows SelectedItem, an Object, to be compared with a string. The
            ' match is on the exact item text, so renaming a combo entry stops this branch from
            ' running. When the selection matches neither text, only the fault action is written,
            ' and rows 184 to 203 keep their previous values.
            If InputSensorCalib.cbS1SensorSelection.SelectedItem = "S1 Sensor" Then
                Parameter_array_SGC421_R2(179, 0) = InputSensorCalib.cbS1AuxCircuitFaultAction.SelectedIndex
                ' The ten calibration points place x at row 184+2k and y at row 185+2k. So k=0
                ' uses rows 184/185 and k=9 uses rows 202/203.
                For k = 0 To 9
                    ' Integer.Parse is used for x, so a blank entry or one with a decimal part
                    ' throws, and the function returns False.
                    Parameter_array_SGC421_R2(184 + 2 * k, 0) = CUShort(Integer.Parse(InputSensorCalib.tbS1x(k).Text))
                    ' frmMain.CommaConvDot is a shared scratch field. Replacing commas with dots
                    ' and then parsing with InvariantCulture accepts either decimal separator, so
                    ' "1,5" becomes 1.5.
                    frmMain.CommaConvDot = InputSensorCalib.tbS1y(k).Text.Replace(",", ".")
                    ' This y uses a fixed factor of 10 rather than a column-5 scale, so 1.5 stores
                    ' 15. CShort allows negative points down to -3276.8 before scaling.
                    Parameter_array_SGC421_R2(185 + 2 * k, 0) = CShort(Double.Parse(frmMain.CommaConvDot, System.Globalization.CultureInfo.InvariantCulture) * 10)
                Next
            ElseIf InputSensorCalib.cbS1SensorSelection.SelectedItem = "Shelter Temperature Sensor" Then
                ' The shelter-temperature type takes its fault action from a different combo than
                ' the other S1 types.
                Parameter_array_SGC421_R2(179, 0) = InputSensorCalib.pS1ShelterCktFaultAction.SelectedIndex
                For k = 0 To 9
                    Parameter_array_SGC421_R2(184 + 2 * k, 0) = CUShort(Integer.Parse(InputSensorCalib.tbS1x(k).Text))
                    ' This y is parsed in the current culture, with no comma replacement. Adding
                    ' 273 turns 25 into 298, and 25.6 becomes 298.6, which rounds to 299.
                    Parameter_array_SGC421_R2(185 + 2 * k, 0) = CShort(Double.Parse(InputSensorCalib.tbS1y(k).Text) + 273) 'convert read value to Kelvin scale
                Next
            Else
                ' Any other S1 type uses the auxiliary fault-action combo but leaves the table
                ' untouched.
                Parameter_array_SGC421_R2(179, 0) = InputSensorCalib.cbS1AuxCircuitFaultAction.SelectedIndex
            End If

            ' for S2 sensor
            Parameter_array_SGC421_R2(204, 0) = InputSensorCalib.cbS2SensorSelection.SelectedIndex
            ' The S2 digital-input group fills rows 205 to 209 in the same source, polarity,
            ' action, activation and delay order.
            Parameter_array_SGC421_R2(205, 0) = GetIntegerFromString(InputSensorCalib.cbDINSource.SelectedItem.ToString, 47)
            Parameter_array_SGC421_R2(206, 0) = InputSensorCalib.cbDINPolarity.SelectedIndex
            Parameter_array_SGC421_R2(207, 0) = InputSensorCalib.cbDINAction.SelectedIndex
            Parameter_array_SGC421_R2(208, 0) = InputSensorCalib.cbDINActiv.SelectedIndex
            Parameter_array_SGC421_R2(209, 0) = CUShort(InputSensorCalib.udDINDelay.Value * Parameter_array_SGC421_R2(209, 5))
            ' The S2 threshold type and its shutdown and warning settings occupy rows 210 to 215.
            ' Each threshold is scaled by its own row.
            Parameter_array_SGC421_R2(210, 0) = InputSensorCalib.cbS2ThresholdType.SelectedIndex
            Parameter_array_SGC421_R2(211, 0) = CUShort(InputSensorCalib.chS2ShutdownEnable.CheckState)
            Parameter_array_SGC421_R2(212, 0) = CUShort(InputSensorCalib.udS2ShutdownThreshold.Value * Parameter_array_SGC421_R2(212, 5))
            Parameter_array_SGC421_R2(213, 0) = CUShort(InputSensorCalib.chS2WarningEnable.CheckState)
            Parameter_array_SGC421_R2(214, 0) = CUShort(InputSensorCalib.udS2WarningThreshold.Value * Parameter_array_SGC421_R2(214, 5))
            Parameter_array_SGC421_R2(215, 0) = InputSensorCalib.cbS2CircuitFaultAction.SelectedIndex


            ' The S3/LOP current block uses rows 236 to 247. Its table, rows 248 to 267, is
            ' written further down depending on the selected type.
            Parameter_array_SGC421_R2(236, 0) = InputSensorCalib.cbLOPCurrSelectn.SelectedIndex
            Parameter_array_SGC421_R2(237, 0) = GetIntegerFromString(InputSensorCalib.cbDIOSource.SelectedItem.ToString, 47)
            Parameter_array_SGC421_R2(238, 0) = InputSensorCalib.cbDIOPolarity.SelectedIndex
            Parameter_array_SGC421_R2(239, 0) = InputSensorCalib.cbDIOAction.SelectedIndex
            Parameter_array_SGC421_R2(240, 0) = InputSensorCalib.cbDIOActivation.SelectedIndex
            ' The delay uses the row 241 factor. The S4 delay in row 273 is also scaled by row
            ' 241, not by row 273.
            Parameter_array_SGC421_R2(241, 0) = CUShort(InputSensorCalib.udDIODelay.Value * Parameter_array_SGC421_R2(241, 5))
            Parameter_array_SGC421_R2(242, 0) = InputSensorCalib.cbS3ThresholdType.SelectedIndex
            Parameter_array_SGC421_R2(243, 0) = CUShort(InputSensorCalib.chLOPCurShtEn.CheckState)
            Parameter_array_SGC421_R2(244, 0) = CUShort(InputSensorCalib.udLOPCurShtThresh.Value * Parameter_array_SGC421_R2(244, 5))
            Parameter_array_SGC421_R2(245, 0) = CUShort(InputSensorCalib.chLOPCurWarnEn.CheckState)
            Parameter_array_SGC421_R2(246, 0) = CUShort(InputSensorCalib.udLOPCurWarnThresh.Value * Parameter_array_SGC421_R2(246, 5))
            Parameter_array_SGC421_R2(247, 0) = InputSensorCalib.cbS3CircuitFaultAction.SelectedIndex

            ' The S4 block fills rows 268 to 279 in the same order as the S2 and S3 blocks.
            Parameter_array_SGC421_R2(268, 0) = InputSensorCalib.cbS4SensorSelection.SelectedIndex
            Parameter_array_SGC421_R2(269, 0) = GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString, 47)
            Parameter_array_SGC421_R2(270, 0) = InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex
            Parameter_array_SGC421_R2(271, 0) = InputSensorCalib.cbS4DigitalInputAction.SelectedIndex
            Parameter_array_SGC421_R2(272, 0) = InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex
            Parameter_array_SGC421_R2(273, 0) = CUShort(InputSensorCalib.udS4DigitalInputDelay.Value * Parameter_array_SGC421_R2(241, 5))
            Parameter_array_SGC421_R2(274, 0) = InputSensorCalib.cbS4ThresholdType.SelectedIndex
            Parameter_array_SGC421_R2(275, 0) = CUShort(InputSensorCalib.chS4ShutdownEnable.CheckState)
            ' The S4 shutdown and warning thresholds use the scales in their own rows, 276 and
            ' 278.
            Parameter_array_SGC421_R2(276, 0) = CUShort(InputSensorCalib.udS4ShutdownThreshold.Value * Parameter_array_SGC421_R2(276, 5))
            Parameter_array_SGC421_R2(277, 0) = CUShort(InputSensorCalib.chS4WarningEnable.CheckState)
            Parameter_array_SGC421_R2(278, 0) = CUShort(InputSensorCalib.udS4WarningThreshold.Value * Parameter_array_SGC421_R2(278, 5))
            Parameter_array_SGC421_R2(279, 0) = InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex


            ' One loop fills four ten-point tables: ET in rows 148 to 167, FLS in 121 to 140, the
            ' resistive LOP in 86 to 105 and S2 in 216 to 235. Each y is scaled by the column-5
            ' factor of its table's first y row, so all ten points in a table share one scale.
            ' These tables are written whatever sensor types are selected.
            For k = 0 To 9
                Parameter_array_SGC421_R2(148 + 2 * k, 0) = CUShort(Integer.Parse(InputSensorCalib.tbETx(k).Text))
                ' ET y values are parsed in the current culture and have 273 added, so 90 stores
                ' 363.
                Parameter_array_SGC421_R2(149 + 2 * k, 0) = CShort(Double.Parse(InputSensorCalib.tbETy(k).Text) + 273)
                Parameter_array_SGC421_R2(121 + 2 * k, 0) = CUShort(Integer.Parse(InputSensorCalib.tbFLSx(k).Text))
                ' FLS y values are parsed in the current culture without the comma replacement and
                ' pass through CUShort, so a negative scaled value throws.
                Parameter_array_SGC421_R2(122 + 2 * k, 0) = CUShort(Double.Parse(InputSensorCalib.tbFLSy(k).Text) * Parameter_array_SGC421_R2(122, 5))
                Parameter_array_SGC421_R2(86 + 2 * k, 0) = CUShort(Integer.Parse(InputSensorCalib.tbLOPx(k).Text))
                frmMain.CommaConvDot = InputSensorCalib.tbLOPy(k).Text.Replace(",", ".")
                ' For example, "2,4" becomes 2.4, which with a row-87 scale of 10 stores 24.
                Parameter_array_SGC421_R2(87 + 2 * k, 0) = CUShort(Double.Parse(frmMain.CommaConvDot, System.Globalization.CultureInfo.InvariantCulture) * Parameter_array_SGC421_R2(87, 5))
                Parameter_array_SGC421_R2(216 + 2 * k, 0) = CUShort(Integer.Parse(InputSensorCalib.tbS2x(k).Text))
                frmMain.CommaConvDot = InputSensorCalib.tbS2y(k).Text.Replace(",", ".")
                ' S2 y values use CShort, so negative calibration points are stored as long as the
                ' scaled value fits the signed range.
                Parameter_array_SGC421_R2(217 + 2 * k, 0) = CShort(Double.Parse(frmMain.CommaConvDot, System.Globalization.CultureInfo.InvariantCulture) * Parameter_array_SGC421_R2(217, 5))
            Next

            ' Three item texts share the integer-x path. With Option Strict Off, Or evaluates
            ' every comparison. If the selection matches none of the four texts checked here, rows
            ' 248 to 267 keep their old values.
            If InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "S3 Sensor" Or InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "4-20mA Sensor" Or InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "Lube Oil Pressure" Then
                For k = 0 To 9
                    ' x is a whole number here. y is parsed with the comma replacement and scaled
                    ' by the row 249 factor, then stored signed.
                    Parameter_array_SGC421_R2(248 + 2 * k, 0) = CUShort(Integer.Parse(InputSensorCalib.tbLOPCurrx(k).Text))
                    frmMain.CommaConvDot = InputSensorCalib.tbLOPCurry(k).Text.Replace(",", ".")
                    Parameter_array_SGC421_R2(249 + 2 * k, 0) = CShort(Double.Parse(frmMain.CommaConvDot, System.Globalization.CultureInfo.InvariantCulture) * Parameter_array_SGC421_R2(249, 5))
                Next
            ElseIf InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "0-5V Sensor" Then
                For k = 0 To 9
                    frmMain.CommaConvDot = InputSensorCalib.tbLOPCurrx(k).Text.Replace(",", ".")
                    ' For the "0-5V Sensor" type, x is parsed as a decimal and multiplied by 10,
                    ' so "2,5" stores 25.
                    Parameter_array_SGC421_R2(248 + 2 * k, 0) = CUShort(Double.Parse(frmMain.CommaConvDot, System.Globalization.CultureInfo.InvariantCulture) * 10)
                    frmMain.CommaConvDot = InputSensorCalib.tbLOPCurry(k).Text.Replace(",", ".")
                    Parameter_array_SGC421_R2(249 + 2 * k, 0) = CShort(Double.Parse(frmMain.CommaConvDot, System.Globalization.CultureInfo.InvariantCulture) * Parameter_array_SGC421_R2(249, 5))
                Next
            End If

            '///////////////////////// for S4 //////////////////////////////////////////////////////////
            If InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor" Or InputSensorCalib.cbS4SensorSelection.SelectedItem = "4-20mA Sensor" Then
                For k = 0 To 9
                    Parameter_array_SGC421_R2(280 + 2 * k, 0) = CUShort(Integer.Parse(InputSensorCalib.tbS4x(k).Text))
                    frmMain.CommaConvDot = InputSensorCalib.tbS4y(k).Text.Replace(",", ".")
                    ' S4 y values use the row 281 scale for all ten points, with signed
                    ' conversion.
                    Parameter_array_SGC421_R2(281 + 2 * k, 0) = CShort(Double.Parse(frmMain.CommaConvDot, System.Globalization.CultureInfo.InvariantCulture) * Parameter_array_SGC421_R2(281, 5))
                Next
            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "0-5V Sensor" Then
                For k = 0 To 9
                    frmMain.CommaConvDot = InputSensorCalib.tbS4x(k).Text.Replace(",", ".")
                    ' As with S3, the "0-5V Sensor" type stores x times 10, so 4.8 becomes 48.
                    Parameter_array_SGC421_R2(280 + 2 * k, 0) = CUShort(Double.Parse(frmMain.CommaConvDot, System.Globalization.CultureInfo.InvariantCulture) * 10)
                    frmMain.CommaConvDot = InputSensorCalib.tbS4y(k).Text.Replace(",", ".")
                    Parameter_array_SGC421_R2(281 + 2 * k, 0) = CShort(Double.Parse(frmMain.CommaConvDot, System.Globalization.CultureInfo.InvariantCulture) * Parameter_array_SGC421_R2(281, 5))
                Next
            End If

            ' Nine outputs fill rows 300 to 317 as source/polarity pairs. Both values come from
            ' GetIntegerFromString on the selected text, with 144 for the source and 167 for the
            ' polarity, not from list positions.
            Parameter_array_SGC421_R2(300, 0) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 144)
            Parameter_array_SGC421_R2(301, 0) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)
            Parameter_array_SGC421_R2(302, 0) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 144)
            Parameter_array_SGC421_R2(303, 0) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)
            Parameter_array_SGC421_R2(304, 0) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 144)
            Parameter_array_SGC421_R2(305, 0) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
            Parameter_array_SGC421_R2(306, 0) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 144)
            Parameter_array_SGC421_R2(307, 0) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)
            Parameter_array_SGC421_R2(308, 0) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 144)
            Parameter_array_SGC421_R2(309, 0) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)
            Parameter_array_SGC421_R2(310, 0) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 144)
            Parameter_array_SGC421_R2(311, 0) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)
            Parameter_array_SGC421_R2(312, 0) = GetIntegerFromString(frmOutputs.cbDOGSource.SelectedItem.ToString, 144)
            Parameter_array_SGC421_R2(313, 0) = GetIntegerFromString(frmOutputs.cbDOGPol.SelectedItem.ToString, 167)
            ' The two Pfc outputs take the last two pairs, rows 314 to 317.
            Parameter_array_SGC421_R2(314, 0) = GetIntegerFromString(frmOutputs.cbDOPfcASource.SelectedItem.ToString, 144)
            Parameter_array_SGC421_R2(315, 0) = GetIntegerFromString(frmOutputs.cbDOPfcAPol.SelectedItem.ToString, 167)
            Parameter_array_SGC421_R2(316, 0) = GetIntegerFromString(frmOutputs.cbDOPfcBSource.SelectedItem.ToString, 144)
            Parameter_array_SGC421_R2(317, 0) = GetIntegerFromString(frmOutputs.cbDOPfcBPol.SelectedItem.ToString, 167)

            ' Timer rows 318 to 336 are each the displayed value times the scale in the same row.
            ' A crank time of 5 with a scale of 10 stores 50.
            Parameter_array_SGC421_R2(318, 0) = CUShort(frmTimers.udCrankTime.Value * Parameter_array_SGC421_R2(318, 5))
            Parameter_array_SGC421_R2(319, 0) = CUShort(frmTimers.udCrankRest.Value * Parameter_array_SGC421_R2(319, 5))
            Parameter_array_SGC421_R2(320, 0) = CUShort(frmTimers.udManStartDelay.Value * Parameter_array_SGC421_R2(320, 5))
            Parameter_array_SGC421_R2(321, 0) = CUShort(frmTimers.udAutoStartDelay.Value * Parameter_array_SGC421_R2(321, 5))
            Parameter_array_SGC421_R2(322, 0) = CUShort(frmTimers.udMonOn.Value * Parameter_array_SGC421_R2(322, 5))
            Parameter_array_SGC421_R2(323, 0) = CUShort(frmTimers.udMainsTrans.Value * Parameter_array_SGC421_R2(323, 5))
            Parameter_array_SGC421_R2(324, 0) = CUShort(frmTimers.udGenTrans.Value * Parameter_array_SGC421_R2(324, 5))
            Parameter_array_SGC421_R2(325, 0) = CUShort(frmTimers.udWarmUpDelay.Value * Parameter_array_SGC421_R2(325, 5))
            Parameter_array_SGC421_R2(326, 0) = CUShort(frmTimers.udReturnDelay.Value * Parameter_array_SGC421_R2(326, 5))
            Parameter_array_SGC421_R2(327, 0) = CUShort(frmTimers.udCoolTime.Value * Parameter_array_SGC421_R2(327, 5))
            Parameter_array_SGC421_R2(328, 0) = CUShort(frmTimers.udFailStop.Value * Parameter_array_SGC421_R2(328, 5))
            Parameter_array_SGC421_R2(329, 0) = CUShort(frmTimers.udStopSol.Value * Parameter_array_SGC421_R2(329, 5))
            Parameter_array_SGC421_R2(330, 0) = CUShort(frmTimers.udTransTime.Value * Parameter_array_SGC421_R2(330, 5))

            ' The six module-timer boxes continue the timer rows at 331 to 336.
            Parameter_array_SGC421_R2(331, 0) = CUShort(frmTimers.ud1ModuleTimers.Value * Parameter_array_SGC421_R2(331, 5))
            Parameter_array_SGC421_R2(332, 0) = CUShort(frmTimers.ud2ModuleTimers.Value * Parameter_array_SGC421_R2(332, 5))
            Parameter_array_SGC421_R2(333, 0) = CUShort(frmTimers.ud3ModuleTimers.Value * Parameter_array_SGC421_R2(333, 5))
            Parameter_array_SGC421_R2(334, 0) = CUShort(frmTimers.ud4ModuleTimers.Value * Parameter_array_SGC421_R2(334, 5))
            Parameter_array_SGC421_R2(335, 0) = CUShort(frmTimers.ud5ModuleTimers.Value * Parameter_array_SGC421_R2(335, 5))
            Parameter_array_SGC421_R2(336, 0) = CUShort(frmTimers.ud6ModuleTimers.Value * Parameter_array_SGC421_R2(336, 5))

            ' Row 337 is set only when exactly one of the two radio buttons is checked. If both or
            ' neither are checked, the row keeps its previous value.
            If (frmGenerator.rbAltFitYes.Checked = True) And (frmGenerator.rbAltFitNo.Checked = False) Then
                Parameter_array_SGC421_R2(337, 0) = 1
            ElseIf (frmGenerator.rbAltFitNo.Checked = True) And (frmGenerator.rbAltFitYes.Checked = False) Then
                Parameter_array_SGC421_R2(337, 0) = 0
            End If

            ' Converting SelectedIndex with CUShort throws when nothing is chosen (-1), whereas
            ' the plain SelectedIndex assignments do not convert it this way.
            Parameter_array_SGC421_R2(338, 0) = CUShort(frmGenerator.cbPoles.SelectedIndex)
            Parameter_array_SGC421_R2(339, 0) = frmGenerator.cbACSys.SelectedIndex
            ' Load voltage and frequency are scaled by their own rows. The under-voltage,
            ' over-voltage, under-frequency and over-frequency blocks that follow alternate enable
            ' flag and scaled threshold rows from 346 to 361.
            Parameter_array_SGC421_R2(340, 0) = CUShort(frmGenerator.udLoadVolt.Value * Parameter_array_SGC421_R2(340, 5))
            Parameter_array_SGC421_R2(341, 0) = CUShort(frmGenerator.udLoadFreq.Value * Parameter_array_SGC421_R2(341, 5))
            Parameter_array_SGC421_R2(342, 0) = CUShort(frmGenerator.chAltPhRevDetection.CheckState)
            Parameter_array_SGC421_R2(343, 0) = frmGenerator.cbDGPhaseRotAct.SelectedIndex
            Parameter_array_SGC421_R2(344, 0) = CUShort(frmGenerator.cbLMAutoLoadTfr.CheckState)
            Parameter_array_SGC421_R2(345, 0) = CUShort(frmGenerator.chAltWaveDetection.CheckState)
            Parameter_array_SGC421_R2(346, 0) = CUShort(frmGenerator.chUVShut.CheckState)
            Parameter_array_SGC421_R2(347, 0) = CUShort(frmGenerator.udUVShutTh.Value * Parameter_array_SGC421_R2(347, 5))
            Parameter_array_SGC421_R2(348, 0) = CUShort(frmGenerator.chUVWar.CheckState)
            Parameter_array_SGC421_R2(349, 0) = CUShort(frmGenerator.udUVWarTh.Value * Parameter_array_SGC421_R2(349, 5))
            Parameter_array_SGC421_R2(350, 0) = CUShort(frmGenerator.chOVShut.CheckState)
            Parameter_array_SGC421_R2(351, 0) = CUShort(frmGenerator.udOVShutTh.Value * Parameter_array_SGC421_R2(351, 5))
            Parameter_array_SGC421_R2(352, 0) = CUShort(frmGenerator.chOVWar.CheckState)
            Parameter_array_SGC421_R2(353, 0) = CUShort(frmGenerator.udOVWarTh.Value * Parameter_array_SGC421_R2(353, 5))
            Parameter_array_SGC421_R2(354, 0) = CUShort(frmGenerator.chUFShut.CheckState)
            Parameter_array_SGC421_R2(355, 0) = CUShort(frmGenerator.udUFShutTh.Value * Parameter_array_SGC421_R2(355, 5))
            Parameter_array_SGC421_R2(356, 0) = CUShort(frmGenerator.chUFWar.CheckState)
            Parameter_array_SGC421_R2(357, 0) = CUShort(frmGenerator.udUFWarTh.Value * Parameter_array_SGC421_R2(357, 5))
            Parameter_array_SGC421_R2(358, 0) = CUShort(frmGenerator.chOFShut.CheckState)
            Parameter_array_SGC421_R2(359, 0) = CUShort(frmGenerator.udOFShutTh.Value * Parameter_array_SGC421_R2(359, 5))
            Parameter_array_SGC421_R2(360, 0) = CUShort(frmGenerator.chOFWar.CheckState)
            Parameter_array_SGC421_R2(361, 0) = CUShort(frmGenerator.udOFWarTh.Value * Parameter_array_SGC421_R2(361, 5))
            ' The CT primary value is scaled like a threshold, so a scale of 1 stores the entered
            ' number unchanged.
            Parameter_array_SGC421_R2(362, 0) = CUShort(frmGenerator.udCTPri.Value * Parameter_array_SGC421_R2(362, 5))
            Parameter_array_SGC421_R2(363, 0) = frmGenerator.cbOCAction.SelectedIndex
            Parameter_array_SGC421_R2(364, 0) = CUShort(frmGenerator.udOCTh.Value * Parameter_array_SGC421_R2(364, 5))
            Parameter_array_SGC421_R2(365, 0) = CUShort(frmGenerator.udOCDelay.Value * Parameter_array_SGC421_R2(365, 5))
            Parameter_array_SGC421_R2(366, 0) = frmGenerator.cbCTLocation.SelectedIndex
            Parameter_array_SGC421_R2(367, 0) = frmGenerator.cbFanEarthCurrentMonitoring.SelectedIndex
            Parameter_array_SGC421_R2(368, 0) = CUShort(frmGenerator.udFanCtRatio.Value * Parameter_array_SGC421_R2(368, 5))
            Parameter_array_SGC421_R2(369, 0) = frmGenerator.cbFanHighAction.SelectedIndex
            Parameter_array_SGC421_R2(370, 0) = CUShort(frmGenerator.udFanHighThreshold.Value * Parameter_array_SGC421_R2(370, 5))
            ' Row 371, the fan current delay, is written after rows 372 and 373. Since each row is
            ' independent, the result is the same as writing them in numeric order.
            Parameter_array_SGC421_R2(372, 0) = frmGenerator.cbFanLowAction.SelectedIndex
            Parameter_array_SGC421_R2(373, 0) = CUShort(frmGenerator.udFanLowThreshold.Value * Parameter_array_SGC421_R2(373, 5))
            Parameter_array_SGC421_R2(371, 0) = CUShort(frmGenerator.udFanCurrDelay.Value * Parameter_array_SGC421_R2(371, 5))
            Parameter_array_SGC421_R2(374, 0) = CUShort(frmGenerator.udGenRate.Value * Parameter_array_SGC421_R2(374, 5))
            ' The overload action in row 375 pairs with the threshold and delay in rows 376 and
            ' 377.
            Parameter_array_SGC421_R2(375, 0) = frmGenerator.cbOLAction.SelectedIndex

            Parameter_array_SGC421_R2(376, 0) = CUShort(frmGenerator.udLoadMonTh.Value * Parameter_array_SGC421_R2(376, 5))
            Parameter_array_SGC421_R2(377, 0) = CUShort(frmGenerator.udOLDelay.Value * Parameter_array_SGC421_R2(377, 5))
            ' Load unbalance uses rows 378 to 380 for action, scaled threshold and scaled delay.
            Parameter_array_SGC421_R2(378, 0) = frmGenerator.cbLoadUnbalAction1.SelectedIndex
            Parameter_array_SGC421_R2(379, 0) = CUShort(frmGenerator.udLoadUnbalTh1.Value * Parameter_array_SGC421_R2(379, 5))
            Parameter_array_SGC421_R2(380, 0) = CUShort(frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_SGC421_R2(380, 5))
            Parameter_array_SGC421_R2(381, 0) = CUShort(frmGenerator.chExtOLTripEn.CheckState)
            Parameter_array_SGC421_R2(382, 0) = CUShort(frmGenerator.udExtOLTripThresh.Value * Parameter_array_SGC421_R2(382, 5))

            ' The mains section uses rows 383 to 399: monitoring flags first, then four
            ' enable/trip/return groups.
            Parameter_array_SGC421_R2(383, 0) = CUShort(frmMains.chMainsMonEn.CheckState)
            Parameter_array_SGC421_R2(384, 0) = frmMains.cbMainsSys11.SelectedIndex
            Parameter_array_SGC421_R2(385, 0) = CUShort(frmMains.cbMainsPhRevDetection.CheckState)
            Parameter_array_SGC421_R2(386, 0) = frmMains.cbMainsPhaseRotAct.SelectedIndex
            Parameter_array_SGC421_R2(387, 0) = CUShort(frmMains.chMainsPartialHealthyDetect.CheckState)

            Parameter_array_SGC421_R2(388, 0) = CUShort(frmMains.chUVEnable.CheckState)
            ' Each trip and return pair swaps scale rows. The trip in row 389 uses the row 390
            ' scale, and the return in row 390 uses the row 389 scale. The same crossing applies
            ' to 392/393, 395/396 and 398/399.
            Parameter_array_SGC421_R2(389, 0) = CUShort(frmMains.udUVTrip.Value * Parameter_array_SGC421_R2(390, 5))
            Parameter_array_SGC421_R2(390, 0) = CUShort(frmMains.udUVReturn.Value * Parameter_array_SGC421_R2(389, 5))
            Parameter_array_SGC421_R2(391, 0) = CUShort(frmMains.chOVEnable.CheckState)
            Parameter_array_SGC421_R2(392, 0) = CUShort(frmMains.udOVTrip.Value * Parameter_array_SGC421_R2(393, 5))
            Parameter_array_SGC421_R2(393, 0) = CUShort(frmMains.udOVReturn.Value * Parameter_array_SGC421_R2(392, 5))
            Parameter_array_SGC421_R2(394, 0) = CUShort(frmMains.chUFEnable.CheckState)
            Parameter_array_SGC421_R2(395, 0) = CUShort(frmMains.udUFTrip.Value * Parameter_array_SGC421_R2(396, 5))
            Parameter_array_SGC421_R2(396, 0) = CUShort(frmMains.udUFReturn.Value * Parameter_array_SGC421_R2(395, 5))
            Parameter_array_SGC421_R2(397, 0) = CUShort(frmMains.chOFEnable.CheckState)
            Parameter_array_SGC421_R2(398, 0) = CUShort(frmMains.udOFTrip.Value * Parameter_array_SGC421_R2(399, 5))
            Parameter_array_SGC421_R2(399, 0) = CUShort(frmMains.udOFReturn.Value * Parameter_array_SGC421_R2(398, 5))

            ' The engine section covers rows 400 to 464. The start-attempt count is also
            ' multiplied by its scale.
            Parameter_array_SGC421_R2(400, 0) = CUShort(frmEngine.udStartAttempts.Value * Parameter_array_SGC421_R2(400, 5))
            Parameter_array_SGC421_R2(401, 0) = CUShort(frmEngine.chDisOil.CheckState)
            Parameter_array_SGC421_R2(402, 0) = CUShort(frmEngine.udDisOilTh.Value * Parameter_array_SGC421_R2(402, 5))
            Parameter_array_SGC421_R2(403, 0) = CUShort(frmEngine.chPresMonStartSwitch.CheckState)
            Parameter_array_SGC421_R2(404, 0) = CUShort(frmEngine.chPresMonStartSensor.CheckState)
            ' Rows 403 to 405 are independent check boxes for pressure monitoring sources and the
            ' oil disconnect switch.
            Parameter_array_SGC421_R2(405, 0) = CUShort(frmEngine.chDisOilSwitch.CheckState)
            Parameter_array_SGC421_R2(406, 0) = CUShort(frmEngine.udPresTranTime.Value * Parameter_array_SGC421_R2(406, 5))

            Parameter_array_SGC421_R2(407, 0) = CUShort(frmEngine.udDisFreq.Value * Parameter_array_SGC421_R2(407, 5))
            Parameter_array_SGC421_R2(408, 0) = CUShort(frmEngine.udDisSpeed.Value * Parameter_array_SGC421_R2(408, 5))
            Parameter_array_SGC421_R2(409, 0) = CUShort(frmEngine.cbChrgAltVolten.CheckState)
            Parameter_array_SGC421_R2(410, 0) = CUShort(frmEngine.udChrgAltVoltThresh.Value * Parameter_array_SGC421_R2(410, 5))
            ' The engine speed source is stored as its list position.
            Parameter_array_SGC421_R2(411, 0) = frmEngine.cbEngineSpeed.SelectedIndex

            ' The teeth count in row 412 is scaled like any other numeric box, so a scale of 1
            ' keeps it as entered.
            Parameter_array_SGC421_R2(412, 0) = CUShort(frmEngine.udTeeth.Value * Parameter_array_SGC421_R2(412, 5))
            Parameter_array_SGC421_R2(413, 0) = CUShort(frmEngine.chUSShut.CheckState)
            Parameter_array_SGC421_R2(414, 0) = CUShort(frmEngine.udUSShutTh.Value * Parameter_array_SGC421_R2(414, 5))
            Parameter_array_SGC421_R2(415, 0) = CUShort(frmEngine.udUSShutDelay.Value * Parameter_array_SGC421_R2(415, 5))
            Parameter_array_SGC421_R2(416, 0) = CUShort(frmEngine.udOSShutTh.Value * Parameter_array_SGC421_R2(416, 5))

            Parameter_array_SGC421_R2(417, 0) = CUShort(frmEngine.udOSShutDelay.Value * Parameter_array_SGC421_R2(417, 5))
            Parameter_array_SGC421_R2(418, 0) = CUShort(frmEngine.udOvrSpdLmit2.Value * Parameter_array_SGC421_R2(418, 5))
            ' Low and high battery each use an action (list position), a scaled threshold and a
            ' scaled delay: rows 419 to 421 and 422 to 424.
            Parameter_array_SGC421_R2(419, 0) = frmEngine.cbLowBatAction.SelectedIndex
            Parameter_array_SGC421_R2(420, 0) = CUShort(frmEngine.udLowBatTh.Value * Parameter_array_SGC421_R2(420, 5))
            Parameter_array_SGC421_R2(421, 0) = CUShort(frmEngine.udLowBatDelay.Value * Parameter_array_SGC421_R2(421, 5))
            Parameter_array_SGC421_R2(422, 0) = frmEngine.cbHighBatAction.SelectedIndex

            Parameter_array_SGC421_R2(423, 0) = CUShort(frmEngine.udHighBatTh.Value * Parameter_array_SGC421_R2(423, 5))
            Parameter_array_SGC421_R2(424, 0) = CUShort(frmEngine.udHighBatDelay.Value * Parameter_array_SGC421_R2(424, 5))
            Parameter_array_SGC421_R2(425, 0) = frmEngine.cbCAAction.SelectedIndex
            Parameter_array_SGC421_R2(426, 0) = CUShort(frmEngine.udCAFailTh.Value * Parameter_array_SGC421_R2(426, 5))
            Parameter_array_SGC421_R2(427, 0) = CUShort(frmEngine.udCADelay.Value * Parameter_array_SGC421_R2(427, 5))
            Parameter_array_SGC421_R2(428, 0) = CUShort(frmEngine.udPHTime.Value * Parameter_array_SGC421_R2(428, 5))
            Parameter_array_SGC421_R2(429, 0) = CUShort(frmEngine.chPHTempEn.CheckState)
            Parameter_array_SGC421_R2(430, 0) = CUShort(frmEngine.udPHTemp.Value * Parameter_array_SGC421_R2(430, 5))
            Parameter_array_SGC421_R2(431, 0) = frmEngine.cbEngType.SelectedIndex
            ' The source address is multiplied by its scale as well, so with a scale of 1 it is
            ' stored as entered.
            Parameter_array_SGC421_R2(432, 0) = CUShort(frmEngine.udEngSourceAddress.Value * Parameter_array_SGC421_R2(432, 5))
            Parameter_array_SGC421_R2(433, 0) = CUShort(frmEngine.udEngTargetSpeed.Value * Parameter_array_SGC421_R2(433, 5))
            ' Rows 434 to 441 are check boxes deciding which values come from or go to the ECU.
            Parameter_array_SGC421_R2(434, 0) = CUShort(frmEngine.chEngOilPressFrmECU.CheckState)
            Parameter_array_SGC421_R2(435, 0) = CUShort(frmEngine.chEngCoolTempFrmECU.CheckState)
            Parameter_array_SGC421_R2(436, 0) = CUShort(frmEngine.chEngSpeedFrmECU.CheckState)
            Parameter_array_SGC421_R2(437, 0) = CUShort(frmEngine.chEngRunHrsFrmECU.CheckState)
            Parameter_array_SGC421_R2(438, 0) = CUShort(frmEngine.chEngBatVoltFrmECU.CheckState)
            Parameter_array_SGC421_R2(439, 0) = CUShort(frmEngine.chEngPreheatCmdToECU.CheckState)
            Parameter_array_SGC421_R2(440, 0) = CUShort(frmEngine.chEngStrtCmdToECU.CheckState)

            Parameter_array_SGC421_R2(441, 0) = CUShort(frmEngine.chEngStopCmdToECU.CheckState)
            ' Rows 442 to 456 hold five groups of action, activation and scaled delay, one group
            ' each for Comm, Amber, Red, Malfun and Pro.
            Parameter_array_SGC421_R2(442, 0) = frmEngine.cbEngCommAct.SelectedIndex
            Parameter_array_SGC421_R2(443, 0) = frmEngine.cbEngCommActiv.SelectedIndex
            Parameter_array_SGC421_R2(444, 0) = CUShort(frmEngine.udEngCommActivDelay.Value * Parameter_array_SGC421_R2(444, 5))
            Parameter_array_SGC421_R2(445, 0) = frmEngine.cbEngAmberAction.SelectedIndex
            Parameter_array_SGC421_R2(446, 0) = frmEngine.cbEngAmberActiv.SelectedIndex
            Parameter_array_SGC421_R2(447, 0) = CUShort(frmEngine.udEngAmberActivDelay.Value * Parameter_array_SGC421_R2(447, 5))
            Parameter_array_SGC421_R2(448, 0) = frmEngine.cbEngRedAction.SelectedIndex
            Parameter_array_SGC421_R2(449, 0) = frmEngine.cbEngRedActiv.SelectedIndex
            Parameter_array_SGC421_R2(450, 0) = CUShort(frmEngine.udEngRedActivDelay.Value * Parameter_array_SGC421_R2(450, 5))
            Parameter_array_SGC421_R2(451, 0) = frmEngine.cbEngMalfunAction.SelectedIndex
            Parameter_array_SGC421_R2(452, 0) = frmEngine.cbEngMalfunActiv.SelectedIndex
            Parameter_array_SGC421_R2(453, 0) = CUShort(frmEngine.udEngMalfunActivDelay.Value * Parameter_array_SGC421_R2(453, 5))
            Parameter_array_SGC421_R2(454, 0) = frmEngine.cbEngProAction.SelectedIndex
            Parameter_array_SGC421_R2(455, 0) = frmEngine.cbEngProActiv.SelectedIndex
            Parameter_array_SGC421_R2(456, 0) = CUShort(frmEngine.udEngProActivDelay.Value * Parameter_array_SGC421_R2(456, 5))
            ' Rows 457 to 464 alternate a check-box flag with its scaled level threshold.
            Parameter_array_SGC421_R2(457, 0) = CUShort(frmEngine.chEngLowLvlShut.CheckState)
            Parameter_array_SGC421_R2(458, 0) = CUShort(frmEngine.udEngLowLvlShutThresh.Value * Parameter_array_SGC421_R2(458, 5))
            Parameter_array_SGC421_R2(459, 0) = CUShort(frmEngine.chEngLowLvlWar.CheckState)
            Parameter_array_SGC421_R2(460, 0) = CUShort(frmEngine.udEngLowLvlWarThresh.Value * Parameter_array_SGC421_R2(460, 5))
            Parameter_array_SGC421_R2(461, 0) = CUShort(frmEngine.chEngHighLvlShut.CheckState)
            Parameter_array_SGC421_R2(462, 0) = CUShort(frmEngine.udEngHighLvlShutThresh.Value * Parameter_array_SGC421_R2(462, 5))
            Parameter_array_SGC421_R2(463, 0) = CUShort(frmEngine.chEngHighLvlWar.CheckState)
            Parameter_array_SGC421_R2(464, 0) = CUShort(frmEngine.udEngHighLvlWarThresh.Value * Parameter_array_SGC421_R2(464, 5))

            Parameter_array_SGC421_R2(465, 0) = frmMaintenance.cbMnanceAction.SelectedIndex 'Maintainence action
            Parameter_array_SGC421_R2(466, 0) = CUShort(frmMaintenance.udMnanceHrsValue.Value * Parameter_array_SGC421_R2(466, 5)) 'Maintainence Hours value

            'Service due date
            Parameter_array_SGC421_R2(467, 0) = CUShort(frmMaintenance.dpMnanceSerDueDate.Value.Day * Parameter_array_SGC421_R2(467, 5))
            ' The service due date is split into day, month and year rows, each multiplied by its
            ' own scale. A four-digit year with a scale of 1 is stored unchanged, but a scale that
            ' pushes it past 65535 makes CUShort throw.
            Parameter_array_SGC421_R2(468, 0) = CUShort(frmMaintenance.dpMnanceSerDueDate.Value.Month * Parameter_array_SGC421_R2(468, 5))
            Parameter_array_SGC421_R2(469, 0) = CUShort(frmMaintenance.dpMnanceSerDueDate.Value.Year * Parameter_array_SGC421_R2(469, 5))

            ' The governor section covers rows 470 to 528. Application, direction and governing
            ' mode are list positions.
            Parameter_array_SGC421_R2(470, 0) = frmGovernor.cbGovActApp.SelectedIndex
            Parameter_array_SGC421_R2(471, 0) = CUShort(frmGovernor.udActSpeed1.Value * Parameter_array_SGC421_R2(471, 5))
            Parameter_array_SGC421_R2(472, 0) = frmGovernor.cbActDir1.SelectedIndex
            Parameter_array_SGC421_R2(473, 0) = frmGovernor.cbGoverningModepGen1.SelectedIndex

            ' The Eco rows 474 to 481 are each scaled by their own row factor.
            Parameter_array_SGC421_R2(474, 0) = CUShort(frmGovernor.udEcoRPMRecovery.Value * Parameter_array_SGC421_R2(474, 5))
            Parameter_array_SGC421_R2(475, 0) = CUShort(frmGovernor.udEcoLowVoltRec.Value * Parameter_array_SGC421_R2(475, 5))
            Parameter_array_SGC421_R2(476, 0) = CUShort(frmGovernor.udEcoLowLoadEntry.Value * Parameter_array_SGC421_R2(476, 5))

            Parameter_array_SGC421_R2(477, 0) = CUShort(frmGovernor.udEcoLowLoadExit.Value * Parameter_array_SGC421_R2(477, 5))
            Parameter_array_SGC421_R2(478, 0) = CUShort(frmGovernor.udEcoRecovTime.Value * Parameter_array_SGC421_R2(478, 5))
            Parameter_array_SGC421_R2(479, 0) = CUShort(frmGovernor.udEcoLowSatuVolt.Value * Parameter_array_SGC421_R2(479, 5))

            Parameter_array_SGC421_R2(480, 0) = CUShort(frmGovernor.udEcoStepUpRate.Value * Parameter_array_SGC421_R2(480, 5))
            Parameter_array_SGC421_R2(481, 0) = CUShort(frmGovernor.udEcoStepDownRate.Value * Parameter_array_SGC421_R2(481, 5))

            ' The RPM/load table has eleven points (k from 0 to 10) in rows 482 to 503. x goes to
            ' row 482+2k and y to row 483+2k, so the last pair lands in rows 502/503, just before
            ' row 504. Both values are parsed in the current culture and scaled by the row 482 and
            ' row 483 factors.
            For k = 0 To 10
                Parameter_array_SGC421_R2(482 + 2 * k, 0) = CUShort(Double.Parse(frmGovernor.tbRpmLoadx(k).Text) * Parameter_array_SGC421_R2(482, 5))
                Parameter_array_SGC421_R2(483 + 2 * k, 0) = CUShort(Double.Parse(frmGovernor.tbRpmLoady(k).Text) * Parameter_array_SGC421_R2(483, 5))
            Next

            ' The set-speed selector number comes from GetIntegerFromString on the selected text
            ' with the argument 202.
            Parameter_array_SGC421_R2(504, 0) = GetIntegerFromString(frmGovernor.cbSetSpeedSel1.SelectedItem.ToString, 202)
            Parameter_array_SGC421_R2(505, 0) = CUShort(frmGovernor.udDroop1.Value * Parameter_array_SGC421_R2(505, 5))
            Parameter_array_SGC421_R2(506, 0) = CUShort(frmGovernor.udGenSetSpeed.Value * Parameter_array_SGC421_R2(506, 5))
            ' PID gains are stored as scaled integers, so a Kp of 1.25 with a scale of 100 stores
            ' 125. A gain whose scaled value passes 65535 throws.
            Parameter_array_SGC421_R2(507, 0) = CUShort(frmGovernor.udGenPIDKp.Value * Parameter_array_SGC421_R2(507, 5))
            Parameter_array_SGC421_R2(508, 0) = CUShort(frmGovernor.udGenPIDKi.Value * Parameter_array_SGC421_R2(508, 5))
            Parameter_array_SGC421_R2(509, 0) = CUShort(frmGovernor.udGenPIDKd.Value * Parameter_array_SGC421_R2(509, 5))
            Parameter_array_SGC421_R2(510, 0) = CUShort(frmGovernor.udGenDither.Value * Parameter_array_SGC421_R2(510, 5))
            Parameter_array_SGC421_R2(511, 0) = CUShort(frmGovernor.udGenGSTrigger.Value * Parameter_array_SGC421_R2(511, 5))
            Parameter_array_SGC421_R2(512, 0) = CUShort(frmGovernor.udGenLoadFact.Value * Parameter_array_SGC421_R2(512, 5))
            Parameter_array_SGC421_R2(513, 0) = CUShort(frmGovernor.udGenUnloadFact.Value * Parameter_array_SGC421_R2(513, 5))
            ' The engine set speed, PID gains, dither, trigger and load factors in rows 514 to 521
            ' repeat the gen set of rows 506 to 513.
            Parameter_array_SGC421_R2(514, 0) = CUShort(frmGovernor.udEngSetSpeed.Value * Parameter_array_SGC421_R2(514, 5))
            Parameter_array_SGC421_R2(515, 0) = CUShort(frmGovernor.udEngPIDKp.Value * Parameter_array_SGC421_R2(515, 5))
            Parameter_array_SGC421_R2(516, 0) = CUShort(frmGovernor.udEngPIDKi.Value * Parameter_array_SGC421_R2(516, 5))
            Parameter_array_SGC421_R2(517, 0) = CUShort(frmGovernor.udEngPIDKd.Value * Parameter_array_SGC421_R2(517, 5))
            Parameter_array_SGC421_R2(518, 0) = CUShort(frmGovernor.udEngDither.Value * Parameter_array_SGC421_R2(518, 5))
            Parameter_array_SGC421_R2(519, 0) = CUShort(frmGovernor.udEngGSTrigger.Value * Parameter_array_SGC421_R2(519, 5))
            Parameter_array_SGC421_R2(520, 0) = CUShort(frmGovernor.udEngLoadFact.Value * Parameter_array_SGC421_R2(520, 5))
            Parameter_array_SGC421_R2(521, 0) = CUShort(frmGovernor.udEngUnloadFact.Value * Parameter_array_SGC421_R2(521, 5))
            ' Crank boost, initial low-speed delay and speed, PID trigger speed, ramp-up time, PID
            ' on time and run steps close the table at row 528.
            Parameter_array_SGC421_R2(522, 0) = CUShort(frmGovernor.udCrankBoost1.Value * Parameter_array_SGC421_R2(522, 5))
            Parameter_array_SGC421_R2(523, 0) = CUShort(frmGovernor.udInitLowSpdDelay.Value * Parameter_array_SGC421_R2(523, 5))
            Parameter_array_SGC421_R2(524, 0) = CUShort(frmGovernor.udInitLowSpd.Value * Parameter_array_SGC421_R2(524, 5))
            Parameter_array_SGC421_R2(525, 0) = CUShort(frmGovernor.udPidTrigSpd.Value * Parameter_array_SGC421_R2(525, 5))
            Parameter_array_SGC421_R2(526, 0) = CUShort(frmGovernor.udRampUpTime.Value * Parameter_array_SGC421_R2(526, 5))
            Parameter_array_SGC421_R2(527, 0) = CUShort(frmGovernor.udPIDOnTime.Value * Parameter_array_SGC421_R2(527, 5))
            Parameter_array_SGC421_R2(528, 0) = CUShort(frmGovernor.udRunSteps.Value * Parameter_array_SGC421_R2(528, 5))
            '----------------------------------------------------------------------------
            ReDim Aux_Inputs_Strings32(21)
            'Initialise all the elements of the array
            Dim r3 As Integer
            ' The ReDim above creates 22 elements, indices 0 to 21. This loop blanks only 0 to 20,
            ' so element 21 is left as Nothing.
            For r3 = 0 To 20
                Aux_Inputs_Strings32(r3) = "                                "
            Next

            ' StartPosition is 16 minus half the blank's length. The division uses /, which gives
            ' a Double, and Option Strict Off lets it be assigned to an Integer. For a
            ' 32-character blank this gives 16-16 = 0, so each name starts at column 0.
            Dim StartPosition As Integer

            StartPosition = (Aux_Inputs_Strings32(0).Length) / 2
            StartPosition = 16 - StartPosition
            'Next, we start by replacing prestored text with spaces so that we have no rubbish left in the string
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).Remove(StartPosition, DigitalInputs.tbDIAName.Text.Length) 'cut the name
            ' Remove deletes as many spaces as the name has characters, and Insert puts the name
            ' in their place, so the string keeps the blank's length. For example, "FUEL" gives
            ' "FUEL" followed by 28 spaces. A name longer than the blank makes Remove throw
            ' ArgumentOutOfRangeException, which ends the function with False.
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).Insert(StartPosition, DigitalInputs.tbDIAName.Text) 'insert the name


            StartPosition = (Aux_Inputs_Strings32(1).Length) / 2
            StartPosition = 16 - StartPosition
            'Next, we start by replacing prestored text with spaces so that we have no rubbish left in the string
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).Remove(StartPosition, DigitalInputs.tbDIBName.Text.Length)
            ' Slots 0 to 8 hold the names of the nine digital inputs, in the same order as their
            ' rows 34 to 78.
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).Insert(StartPosition, DigitalInputs.tbDIBName.Text)


            StartPosition = (Aux_Inputs_Strings32(2).Length) / 2
            StartPosition = 16 - StartPosition
            'Next, we start by replacing prestored text with spaces so that we have no rubbish left in the string
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).Remove(StartPosition, DigitalInputs.tbDICName.Text.Length) 'cut the name
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).Insert(StartPosition, DigitalInputs.tbDICName.Text) 'insert the name


            StartPosition = (Aux_Inputs_Strings32(3).Length) / 2
            StartPosition = 16 - StartPosition
            'Next, we start by replacing prestored text with spaces so that we have no rubbish left in the string
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).Remove(StartPosition, DigitalInputs.tbDIDName.Text.Length) 'cut the name
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).Insert(StartPosition, DigitalInputs.tbDIDName.Text) 'insert the name


            StartPosition = (Aux_Inputs_Strings32(4).Length) / 2
            StartPosition = 16 - StartPosition
            'Next, we start by replacing prestored text with spaces so that we have no rubbish left in the string
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).Remove(StartPosition, DigitalInputs.tbDIEName.Text.Length) 'cut the name
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).Insert(StartPosition, DigitalInputs.tbDIEName.Text) 'insert the name


            StartPosition = (Aux_Inputs_Strings32(5).Length) / 2
            StartPosition = 16 - StartPosition
            'Next, we start by replacing prestored text with spaces so that we have no rubbish left in the string
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).Remove(StartPosition, DigitalInputs.tbDI2FName.Text.Length) 'cut the name
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).Insert(StartPosition, DigitalInputs.tbDI2FName.Text) 'insert the name

            StartPosition = (Aux_Inputs_Strings32(6).Length) / 2
            StartPosition = 16 - StartPosition
            'Next, we start by replacing prestored text with spaces so that we have no rubbish left in the string
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).Remove(StartPosition, DigitalInputs.tbDI2GName.Text.Length) 'cut the name
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).Insert(StartPosition, DigitalInputs.tbDI2GName.Text) 'insert the name

            StartPosition = (Aux_Inputs_Strings32(7).Length) / 2
            StartPosition = 16 - StartPosition
            'Next, we start by replacing prestored text with spaces so that we have no rubbish left in the string
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).Remove(StartPosition, DigitalInputs.tbDI2HName.Text.Length) 'cut the name
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).Insert(StartPosition, DigitalInputs.tbDI2HName.Text) 'insert the name


            StartPosition = (Aux_Inputs_Strings32(8).Length) / 2
            StartPosition = 16 - StartPosition
            'Next, we start by replacing prestored text with spaces so that we have no rubbish left in the string
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).Remove(StartPosition, DigitalInputs.tbDI2IName.Text.Length) 'cut the name
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).Insert(StartPosition, DigitalInputs.tbDI2IName.Text) 'insert the name


            StartPosition = (Aux_Inputs_Strings32(9).Length) / 2
            StartPosition = 16 - StartPosition
            'Next, we start by replacing prestored text with spaces so that we have no rubbish left in the string
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).Remove(StartPosition, InputSensorCalib.tbDIFName.Text.Length) 'cut the name
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).Insert(StartPosition, InputSensorCalib.tbDIFName.Text) 'insert the name


            StartPosition = (Aux_Inputs_Strings32(10).Length) / 2
            StartPosition = 16 - StartPosition
            'Next, we start by replacing prestored text with spaces so that we have no rubbish left in the string
            Aux_Inputs_Strings32(10) = Aux_Inputs_Strings32(10).Remove(StartPosition, InputSensorCalib.tbDIHName.Text.Length) 'cut the name
            Aux_Inputs_Strings32(10) = Aux_Inputs_Strings32(10).Insert(StartPosition, InputSensorCalib.tbDIHName.Text) 'insert the name


            StartPosition = (Aux_Inputs_Strings32(11).Length) / 2
            StartPosition = 16 - StartPosition
            'Next, we start by replacing prestored text with spaces so that we have no rubbish left in the string
            Aux_Inputs_Strings32(11) = Aux_Inputs_Strings32(11).Remove(StartPosition, InputSensorCalib.tbEngTempDIName.Text.Length) 'cut the name
            Aux_Inputs_Strings32(11) = Aux_Inputs_Strings32(11).Insert(StartPosition, InputSensorCalib.tbEngTempDIName.Text) 'insert the name


            StartPosition = (Aux_Inputs_Strings32(12).Length) / 2
            StartPosition = 16 - StartPosition
            'Next, we start by replacing prestored text with spaces so that we have no rubbish left in the string
            Aux_Inputs_Strings32(12) = Aux_Inputs_Strings32(12).Remove(StartPosition, InputSensorCalib.tbDIMName.Text.Length) 'cut the name
            Aux_Inputs_Strings32(12) = Aux_Inputs_Strings32(12).Insert(StartPosition, InputSensorCalib.tbDIMName.Text) 'insert the name


            StartPosition = (Aux_Inputs_Strings32(13).Length) / 2
            StartPosition = 16 - StartPosition
            'Next, we start by replacing prestored text with spaces so that we have no rubbish left in the string
            Aux_Inputs_Strings32(13) = Aux_Inputs_Strings32(13).Remove(StartPosition, InputSensorCalib.tbDINName.Text.Length) 'cut the name
            Aux_Inputs_Strings32(13) = Aux_Inputs_Strings32(13).Insert(StartPosition, InputSensorCalib.tbDINName.Text) 'insert the name


            StartPosition = (Aux_Inputs_Strings32(14).Length) / 2
            StartPosition = 16 - StartPosition
            'Next, we start by replacing prestored text with spaces so that we have no rubbish left in the string
            Aux_Inputs_Strings32(14) = Aux_Inputs_Strings32(14).Remove(StartPosition, InputSensorCalib.tbDIOName.Text.Length) 'cut the name
            Aux_Inputs_Strings32(14) = Aux_Inputs_Strings32(14).Insert(StartPosition, InputSensorCalib.tbDIOName.Text) 'insert the name

            StartPosition = (Aux_Inputs_Strings32(15).Length) / 2
            StartPosition = 16 - StartPosition
            'Next, we start by replacing prestored text with spaces so that we have no rubbish left in the string
            Aux_Inputs_Strings32(15) = Aux_Inputs_Strings32(15).Remove(StartPosition, InputSensorCalib.tbS4DigitalInputName.Text.Length) 'cut the name
            Aux_Inputs_Strings32(15) = Aux_Inputs_Strings32(15).Insert(StartPosition, InputSensorCalib.tbS4DigitalInputName.Text) 'insert the name

            StartPosition = (Aux_Inputs_Strings32(16).Length) / 2
            StartPosition = 16 - StartPosition
            'Next, we start by replacing prestored text with spaces so that we have no rubbish left in the string
            Aux_Inputs_Strings32(16) = Aux_Inputs_Strings32(16).Remove(StartPosition, InputSensorCalib.tbS1AuxiliaryName.Text.Length) 'cut the name
            Aux_Inputs_Strings32(16) = Aux_Inputs_Strings32(16).Insert(StartPosition, InputSensorCalib.tbS1AuxiliaryName.Text) 'insert the name

            StartPosition = (Aux_Inputs_Strings32(17).Length) / 2
            StartPosition = 16 - StartPosition
            'Next, we start by replacing prestored text with spaces so that we have no rubbish left in the string
            Aux_Inputs_Strings32(17) = Aux_Inputs_Strings32(17).Remove(StartPosition, InputSensorCalib.tbS2AuxName.Text.Length) 'cut the name
            Aux_Inputs_Strings32(17) = Aux_Inputs_Strings32(17).Insert(StartPosition, InputSensorCalib.tbS2AuxName.Text) 'insert the name

            StartPosition = (Aux_Inputs_Strings32(18).Length) / 2
            StartPosition = 16 - StartPosition
            'Next, we start by replacing prestored text with spaces so that we have no rubbish left in the string
            Aux_Inputs_Strings32(18) = Aux_Inputs_Strings32(18).Remove(StartPosition, InputSensorCalib.tbS3AuxSensorAlarmName.Text.Length) 'cut the name
            Aux_Inputs_Strings32(18) = Aux_Inputs_Strings32(18).Insert(StartPosition, InputSensorCalib.tbS3AuxSensorAlarmName.Text) 'insert the name

            StartPosition = (Aux_Inputs_Strings32(19).Length) / 2
            StartPosition = 16 - StartPosition
            'Next, we start by replacing prestored text with spaces so that we have no rubbish left in the string
            Aux_Inputs_Strings32(19) = Aux_Inputs_Strings32(19).Remove(StartPosition, InputSensorCalib.tbS4AuxSensorAlarmName.Text.Length) 'cut the name
            Aux_Inputs_Strings32(19) = Aux_Inputs_Strings32(19).Insert(StartPosition, InputSensorCalib.tbS4AuxSensorAlarmName.Text) 'insert the name

            StartPosition = (Aux_Inputs_Strings32(20).Length) / 2
            StartPosition = 16 - StartPosition
            'Next, we start by replacing prestored text with spaces so that we have no rubbish left in the string
            Aux_Inputs_Strings32(20) = Aux_Inputs_Strings32(20).Remove(StartPosition, frmModule.tbProfileId.Text.Length) 'cut the name
            Aux_Inputs_Strings32(20) = Aux_Inputs_Strings32(20).Insert(StartPosition, frmModule.tbProfileId.Text) 'insert the name

            ' This point is reached only after all 21 strings have been built without an
            ' exception.
            Return True
        Catch ex As Exception
            ' The exception object is discarded, so callers only see False and cannot tell which
            ' entry failed.
            Return False
        End Try
    End Function

End Module
