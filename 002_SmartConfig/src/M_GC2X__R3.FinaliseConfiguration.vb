' Copies the settings entered on the configuration forms (frmModule, DigitalInputs,
' InputSensorCalib, frmOutputs, frmTimers, frmGenerator, frmMains, frmEngine, frmMaintenance and
' frmGovernor) into column 0 of the two-dimensional Parameter_array_GC2X_R3, one row per
' parameter. It also builds the 20-character name strings in Aux_Inputs_Strings. Most numeric
' entries are multiplied by a factor read from column 5 of the array and rounded into a 16-bit
' integer, so column 5 must be filled before this runs. Combo boxes are stored by index or through
' GetIntegerFromString, and check boxes by CheckState. Any exception ends the work with a False
' result; rows written before it keep their new values.
Partial Module M_GC2X__R3

    ''' <summary>
    ''' Returns True once every assignment below has run, and False if any step throws. Nothing is
    ''' rolled back on failure: rows and name slots written before the failure hold new values, and
    ''' later ones keep what they held before. Callers should check the result before using
    ''' Parameter_array_GC2X_R3 or Aux_Inputs_Strings.
    ''' </summary>
    Public Function FinaliseConfiguration_GC2X_R3() As Boolean
        Try
            ' The four locals hold schedule start times and durations packed as hours times 100
            ' plus minutes. They are set to 0 first, but each one is overwritten below before it
            ' is read.
            Dim StartTime As Integer
            Dim Duration As Integer
            Dim StartTime2 As Integer
            Dim Duration2 As Integer
            StartTime = 0
            Duration = 0
            StartTime2 = 0
            Duration2 = 0
            ' Column 0 of each row receives the value to send. Combo boxes contribute
            ' SelectedIndex, which is -1 when nothing is selected, and that -1 is stored as it is
            ' wherever no unsigned conversion is applied.
            Parameter_array_GC2X_R3(0, 0) = frmModule.cbPowerOnMode.SelectedIndex
            ' CheckState is stored as its enum value: 0 for unchecked, 1 for checked and 2 for
            ' indeterminate. A three-state check box can therefore put 2 into any of these flag
            ' rows.
            Parameter_array_GC2X_R3(1, 0) = frmModule.chPowerOnLampTest.CheckState
            Parameter_array_GC2X_R3(2, 0) = frmModule.chDeepSleepEn.CheckState
            Parameter_array_GC2X_R3(3, 0) = frmModule.chHistogramEn.CheckState
            Parameter_array_GC2X_R3(4, 0) = frmModule.chAutoClearWarningEnable.CheckState
            Parameter_array_GC2X_R3(5, 0) = frmModule.cbLanguage.SelectedIndex
            ' NumericUpDown.Value is a Decimal. CType to Int16 rounds it to the nearest integer,
            ' with halves going to the even neighbour. A result outside -32768..32767 throws
            ' OverflowException, which ends the whole method with False.
            Parameter_array_GC2X_R3(6, 0) = CType(frmModule.udContrast.Value, Int16)
            Parameter_array_GC2X_R3(7, 0) = frmModule.chPowerSaveMode.CheckState
            Parameter_array_GC2X_R3(8, 0) = frmModule.cbCommMode.SelectedIndex
            ' The UInt16 conversion throws for any negative value or any value above 65535, so a
            ' slave address outside that range aborts the method before later rows are written.
            Parameter_array_GC2X_R3(9, 0) = CType(frmModule.udMBSlave.Value, UInt16)
            Parameter_array_GC2X_R3(10, 0) = frmModule.cbMBBaudrate.SelectedIndex
            Parameter_array_GC2X_R3(11, 0) = frmModule.cbParityBit.SelectedIndex
            Parameter_array_GC2X_R3(12, 0) = frmModule.chBtsEn.CheckState
            ' Scaled parameters multiply the control value by the factor in column 5 of the same
            ' row and round the product to an integer. For example, a threshold of 12.5 with a
            ' factor of 10 becomes 125. A factor of 0 stores 0 whatever the user entered.
            Parameter_array_GC2X_R3(13, 0) = CType((frmModule.udBtsTh.Value * Parameter_array_GC2X_R3(13, 5)), UInt16)
            Parameter_array_GC2X_R3(14, 0) = CType((frmModule.udBtsDelay.Value * Parameter_array_GC2X_R3(14, 5)), UInt16)
            Parameter_array_GC2X_R3(15, 0) = CType((frmModule.udBtsDGDuratn.Value * Parameter_array_GC2X_R3(15, 5)), UInt16)
            ' The flag goes through CType to Integer, so an indeterminate check box becomes 2 here
            ' as well.
            Parameter_array_GC2X_R3(16, 0) = CType(frmModule.cbCyclicDGMode.CheckState, Integer)
            ' The cyclic on and off times are converted to Int16, so the scaled product must stay
            ' within -32768..32767 or the method fails.
            Parameter_array_GC2X_R3(17, 0) = CType((frmModule.udCyclicDGModeOff.Value * Parameter_array_GC2X_R3(17, 5)), Int16)
            Parameter_array_GC2X_R3(18, 0) = CType((frmModule.udCyclicDGModeOn.Value * Parameter_array_GC2X_R3(18, 5)), Int16)
            Parameter_array_GC2X_R3(19, 0) = CType(frmModule.cbSchedEnable1.CheckState, Integer)
            Parameter_array_GC2X_R3(20, 0) = frmModule.cbShedOccur1.SelectedIndex
            If Parameter_array_GC2X_R3(20, 0) = 1 Then ' Weekly based occurance
                ' The day slot holds a week-day index for weekly occurrence and the numeric day of
                ' month otherwise. Both branches write the same row, so only one of the two
                ' meanings is stored at a time.
                Parameter_array_GC2X_R3(NumberOfAuxiliaryStings, 0) = frmModule.cbSchedulerWeekDay1.SelectedIndex
            Else
                Parameter_array_GC2X_R3(NumberOfAuxiliaryStings, 0) = CType(frmModule.udSchedulerMonthDay1.Value, UInt16)
            End If
            ' The start time packs hours and minutes into one decimal number, hours times 100 plus
            ' minutes: 14:35 becomes 1435 and midnight becomes 0. Only the time of day is taken
            ' from the DateTimePicker; its date part is ignored.
            StartTime = frmModule.dtpSchedulerStartTime1.Value.Hour * 100
            StartTime += frmModule.dtpSchedulerStartTime1.Value.Minute
            ' The duration uses the same packing, built from two numeric boxes: 2 hours and 30
            ' minutes give 230. Minutes are not normalised, so 1 hour and 75 minutes gives 175.
            Duration = CInt(frmModule.udSchedDurationHrs1.Value * 100 + frmModule.udSchedDurationMins1.Value)
            ' A packed start time is at most 2359, so it always fits UInt16. The duration fits
            ' only while hours times 100 plus minutes stays at or below 65535.
            Parameter_array_GC2X_R3(22, 0) = CType(StartTime, UInt16)
            Parameter_array_GC2X_R3(23, 0) = CType(Duration, UInt16)
            Parameter_array_GC2X_R3(24, 0) = CType(frmModule.chSchdLoadEn1.CheckState, Integer)

            ' The second schedule repeats the first one's layout in rows 25 to 30: enable,
            ' occurrence type, day, start, duration and load enable, each read from its own
            ' controls.
            Parameter_array_GC2X_R3(25, 0) = CType(frmModule.cbSchedEnable2.CheckState, Integer)
            Parameter_array_GC2X_R3(26, 0) = frmModule.cbShedOccur2.SelectedIndex
            If Parameter_array_GC2X_R3(26, 0) = 1 Then ' Weekly based occurance
                Parameter_array_GC2X_R3(27, 0) = frmModule.cbSchedulerWeekDay2.SelectedIndex
            Else
                Parameter_array_GC2X_R3(27, 0) = CType(frmModule.udSchedulerMonthDay2.Value, UInt16)
            End If

            ' The same hour-times-100 packing applies here, so 06:05 becomes 605.
            StartTime2 = frmModule.dtpSchedulerStartTime2.Value.Hour * 100
            StartTime2 += frmModule.dtpSchedulerStartTime2.Value.Minute
            ' The hours value is multiplied by 100 before the minutes are added, and CInt rounds
            ' any fractional Decimal result.
            Duration2 = CInt(frmModule.udSchedDurationHrs2.Value * 100 + frmModule.udSchedDurationMins2.Value)

            Parameter_array_GC2X_R3(28, 0) = CType(StartTime2, UInt16)
            Parameter_array_GC2X_R3(29, 0) = CType(Duration2, UInt16)

            Parameter_array_GC2X_R3(30, 0) = CType(frmModule.chSchdLoadEn2.CheckState, Integer)

            ' NightModeStartTime is not declared in this function, so the packed start time it
            ' receives here stays available after the call returns.
            NightModeStartTime = frmModule.dpNIghtModeStartTime.Value.Hour * 100
            NightModeStartTime += frmModule.dpNIghtModeStartTime.Value.Minute
            Parameter_array_GC2X_R3(31, 0) = CType(frmModule.chNightModeEnable.CheckState, Integer)
            Parameter_array_GC2X_R3(32, 0) = CType(NightModeStartTime, UInt16)
            ' The night-mode off duration is scaled by its column-5 factor and stored as Int16,
            ' whereas most scaled values in this method use UInt16.
            Parameter_array_GC2X_R3(33, 0) = CType((frmModule.udNIghtModeOffDuration.Value * Parameter_array_GC2X_R3(33, 5)), Int16)

            '--------------------------------GUI digital input--------------------------------

            Parameter_array_GC2X_R3(34, 0) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 12)
            ' Each of the nine inputs on the DigitalInputs form fills five consecutive rows:
            ' source, polarity, action, activation and delay. They run from row 34 and advance by
            ' 5 per input up to row 78. The source comes from passing the selected item's text and
            ' the constant 12 to GetIntegerFromString. A combo with no selection has a Nothing
            ' SelectedItem, so calling ToString throws and the method returns False.
            Parameter_array_GC2X_R3(35, 0) = DigitalInputs.cbDIAPolarity.SelectedIndex
            Parameter_array_GC2X_R3(36, 0) = DigitalInputs.cbDIAAction.SelectedIndex
            Parameter_array_GC2X_R3(37, 0) = DigitalInputs.cbDIAActiv.SelectedIndex
            ' The delay is multiplied by the row's column-5 factor and rounded into UInt16, so a
            ' negative product throws.
            Parameter_array_GC2X_R3(38, 0) = CType((DigitalInputs.udDIADelay.Value * Parameter_array_GC2X_R3(38, 5)), UInt16)

            ' The second input follows the same five-row pattern in rows 39 to 43.
            Parameter_array_GC2X_R3(39, 0) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 12)
            Parameter_array_GC2X_R3(40, 0) = DigitalInputs.cbDIBPolarity.SelectedIndex
            Parameter_array_GC2X_R3(41, 0) = DigitalInputs.cbDIBAction.SelectedIndex
            Parameter_array_GC2X_R3(42, 0) = DigitalInputs.cbDIBActiv.SelectedIndex
            Parameter_array_GC2X_R3(43, 0) = CType((DigitalInputs.udDIBDelay.Value * Parameter_array_GC2X_R3(43, 5)), UInt16)

            Parameter_array_GC2X_R3(44, 0) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 12)
            Parameter_array_GC2X_R3(45, 0) = DigitalInputs.cbDICPolarity.SelectedIndex
            Parameter_array_GC2X_R3(46, 0) = DigitalInputs.cbDICAction.SelectedIndex
            Parameter_array_GC2X_R3(47, 0) = DigitalInputs.cbDICActiv.SelectedIndex
            Parameter_array_GC2X_R3(48, 0) = CType((DigitalInputs.udDICDelay.Value * Parameter_array_GC2X_R3(48, 5)), UInt16)

            Parameter_array_GC2X_R3(49, 0) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 12)
            Parameter_array_GC2X_R3(50, 0) = DigitalInputs.cbDIDPolarity.SelectedIndex
            Parameter_array_GC2X_R3(51, 0) = DigitalInputs.cbDIDAction.SelectedIndex
            Parameter_array_GC2X_R3(52, 0) = DigitalInputs.cbDIDActiv.SelectedIndex
            Parameter_array_GC2X_R3(53, 0) = CType((DigitalInputs.udDIDDelay.Value * Parameter_array_GC2X_R3(53, 5)), UInt16)

            Parameter_array_GC2X_R3(54, 0) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 12)
            Parameter_array_GC2X_R3(55, 0) = DigitalInputs.cbDIEPolarity.SelectedIndex
            Parameter_array_GC2X_R3(56, 0) = DigitalInputs.cbDIEAction.SelectedIndex
            Parameter_array_GC2X_R3(57, 0) = DigitalInputs.cbDIEActiv.SelectedIndex
            Parameter_array_GC2X_R3(58, 0) = CType((DigitalInputs.udDIEDelay.Value * Parameter_array_GC2X_R3(58, 5)), UInt16)

            Parameter_array_GC2X_R3(59, 0) = GetIntegerFromString(DigitalInputs.cbDI2FSource.SelectedItem.ToString, 12)
            Parameter_array_GC2X_R3(60, 0) = DigitalInputs.cbDI2FPolarity.SelectedIndex
            Parameter_array_GC2X_R3(61, 0) = DigitalInputs.cbDI2FAction.SelectedIndex
            Parameter_array_GC2X_R3(62, 0) = DigitalInputs.cbDI2FActiv.SelectedIndex
            Parameter_array_GC2X_R3(63, 0) = CType((DigitalInputs.udDI2FDelay.Value * Parameter_array_GC2X_R3(63, 5)), UInt16)

            Parameter_array_GC2X_R3(64, 0) = GetIntegerFromString(DigitalInputs.cbDI2GSource.SelectedItem.ToString, 12)
            Parameter_array_GC2X_R3(65, 0) = DigitalInputs.cbDI2GPolarity.SelectedIndex
            Parameter_array_GC2X_R3(66, 0) = DigitalInputs.cbDI2GAction.SelectedIndex
            Parameter_array_GC2X_R3(67, 0) = DigitalInputs.cbDI2GActiv.SelectedIndex
            Parameter_array_GC2X_R3(68, 0) = CType((DigitalInputs.udDI2GDelay.Value * Parameter_array_GC2X_R3(68, 5)), UInt16)

            Parameter_array_GC2X_R3(69, 0) = GetIntegerFromString(DigitalInputs.cbDI2HSource.SelectedItem.ToString, 12)
            Parameter_array_GC2X_R3(70, 0) = DigitalInputs.cbDI2HPolarity.SelectedIndex
            Parameter_array_GC2X_R3(71, 0) = DigitalInputs.cbDI2HAction.SelectedIndex
            Parameter_array_GC2X_R3(72, 0) = DigitalInputs.cbDI2HActiv.SelectedIndex
            Parameter_array_GC2X_R3(73, 0) = CType((DigitalInputs.udDI2HDelay.Value * Parameter_array_GC2X_R3(73, 5)), UInt16)

            Parameter_array_GC2X_R3(74, 0) = GetIntegerFromString(DigitalInputs.cbDI2ISource.SelectedItem.ToString, 12)
            Parameter_array_GC2X_R3(75, 0) = DigitalInputs.cbDI2IPolarity.SelectedIndex
            Parameter_array_GC2X_R3(76, 0) = DigitalInputs.cbDI2IAction.SelectedIndex
            Parameter_array_GC2X_R3(77, 0) = DigitalInputs.cbDI2IActiv.SelectedIndex
            Parameter_array_GC2X_R3(78, 0) = CType((DigitalInputs.udDI2IDelay.Value * Parameter_array_GC2X_R3(78, 5)), UInt16)
            '--------------------------------GUI sensors calibration--------------------------------

            Parameter_array_GC2X_R3(79, 0) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex
            ' Each sensor block starts with a source selection. Next comes a digital-input
            ' sub-block with the same five fields as the plain inputs, then shutdown and warning
            ' enables with their thresholds, and finally a circuit-fault action. Row numbers jump
            ' between blocks to leave room for each sensor's ten-point calibration table, which is
            ' filled further down.
            Parameter_array_GC2X_R3(80, 0) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 12)
            Parameter_array_GC2X_R3(81, 0) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
            Parameter_array_GC2X_R3(82, 0) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
            Parameter_array_GC2X_R3(83, 0) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
            Parameter_array_GC2X_R3(84, 0) = CType((InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_GC2X_R3(150, 5)), UInt16)
            ' Shutdown and warning settings come in pairs: an enable flag taken from CheckState,
            ' then its threshold scaled by that row's column-5 factor.
            Parameter_array_GC2X_R3(85, 0) = CType((InputSensorCalib.chLOPShutDownEnable.CheckState), Integer)
            Parameter_array_GC2X_R3(86, 0) = CType((InputSensorCalib.udLOPShutDownThreshold.Value * Parameter_array_GC2X_R3(86, 5)), UInt16)
            Parameter_array_GC2X_R3(87, 0) = CType((InputSensorCalib.chLOPLevelWarningEnable.CheckState), Integer)
            Parameter_array_GC2X_R3(88, 0) = CType((InputSensorCalib.udLOPWarningThreshold.Value * Parameter_array_GC2X_R3(88, 5)), UInt16)
            Parameter_array_GC2X_R3(89, 0) = InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex


            ' The fuel level block starts at row 110, after the lube oil table in rows 90 to 109.
            Parameter_array_GC2X_R3(110, 0) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex
            Parameter_array_GC2X_R3(111, 0) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 12)
            Parameter_array_GC2X_R3(112, 0) = InputSensorCalib.cbDIHPolarity.SelectedIndex
            Parameter_array_GC2X_R3(113, 0) = InputSensorCalib.cbDIHAction.SelectedIndex
            Parameter_array_GC2X_R3(114, 0) = InputSensorCalib.cbDIHActiv.SelectedIndex
            ' The delay is converted to UInt16 after scaling, so a zero factor stores 0 and a
            ' negative product aborts the method.
            Parameter_array_GC2X_R3(115, 0) = CType((InputSensorCalib.udDIHDelay.Value * Parameter_array_GC2X_R3(115, 5)), UInt16)
            Parameter_array_GC2X_R3(116, 0) = CType((InputSensorCalib.chFlsShutdownEnable.CheckState), Integer)
            Parameter_array_GC2X_R3(117, 0) = CType((InputSensorCalib.udFuelShutThresh.Value * Parameter_array_GC2X_R3(117, 5)), UInt16)
            Parameter_array_GC2X_R3(118, 0) = CType((InputSensorCalib.chFlsWarningEnable.CheckState), Integer)
            Parameter_array_GC2X_R3(119, 0) = CType((InputSensorCalib.udFuelNotThresh.Value * Parameter_array_GC2X_R3(119, 5)), UInt16)
            ' Capacity and theft threshold are scaled like the other thresholds. A negative or
            ' too-large product throws OverflowException and ends the method with False.
            Parameter_array_GC2X_R3(120, 0) = CType((InputSensorCalib.udFuelCap.Value * Parameter_array_GC2X_R3(120, 5)), UInt16)
            Parameter_array_GC2X_R3(121, 0) = CType((InputSensorCalib.chFuelTheftAlarm.CheckState), Integer)
            Parameter_array_GC2X_R3(122, 0) = CType((InputSensorCalib.udFuelTheftTh.Value * Parameter_array_GC2X_R3(122, 5)), UInt16)
            Parameter_array_GC2X_R3(123, 0) = InputSensorCalib.cbFuelAction.SelectedIndex
            ' The reference selection is the last fuel field; rows 125 to 144 are left for the
            ' fuel table.
            Parameter_array_GC2X_R3(124, 0) = InputSensorCalib.cbFlsReference.SelectedIndex

            ' The engine temperature block starts at row 145, after the fuel table in rows 125 to
            ' 144.
            Parameter_array_GC2X_R3(145, 0) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex
            Parameter_array_GC2X_R3(146, 0) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 12)
            Parameter_array_GC2X_R3(147, 0) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
            Parameter_array_GC2X_R3(148, 0) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex
            Parameter_array_GC2X_R3(149, 0) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
            Parameter_array_GC2X_R3(150, 0) = CType((InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_GC2X_R3(84, 5)), UInt16)
            Parameter_array_GC2X_R3(151, 0) = CType((InputSensorCalib.chEngineTempShutdownEnable.CheckState), Integer)
            Parameter_array_GC2X_R3(152, 0) = CType((InputSensorCalib.udEngineTempShutdownThreshold.Value * Parameter_array_GC2X_R3(152, 5)), UInt16)
            Parameter_array_GC2X_R3(153, 0) = CType((InputSensorCalib.chEngineTempWarningEnable.CheckState), Integer)
            Parameter_array_GC2X_R3(154, 0) = CType((InputSensorCalib.udEngineTempWarningThreshold.Value * Parameter_array_GC2X_R3(154, 5)), UInt16)
            Parameter_array_GC2X_R3(155, 0) = InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex

            ' The S1 block starts at row 176, after the engine temperature table in rows 156 to
            ' 175.
            Parameter_array_GC2X_R3(176, 0) = InputSensorCalib.cbS1SensorSelection.SelectedIndex
            Parameter_array_GC2X_R3(177, 0) = GetIntegerFromString(InputSensorCalib.cbDIMSource.SelectedItem.ToString, 12)
            Parameter_array_GC2X_R3(178, 0) = InputSensorCalib.cbDIMPolarity.SelectedIndex
            Parameter_array_GC2X_R3(179, 0) = InputSensorCalib.cbDIMAction.SelectedIndex
            Parameter_array_GC2X_R3(180, 0) = InputSensorCalib.cbDIMActiv.SelectedIndex
            Parameter_array_GC2X_R3(181, 0) = CType((InputSensorCalib.udDIMDelay.Value * Parameter_array_GC2X_R3(181, 5)), UInt16)
            ' The threshold type is stored as a combo index, between the digital-input fields and
            ' the shutdown and warning settings.
            Parameter_array_GC2X_R3(182, 0) = InputSensorCalib.cbS1AuxThresholdType.SelectedIndex


            Parameter_array_GC2X_R3(183, 0) = CType((InputSensorCalib.chS1AuxShutdownEnable.CheckState), Integer)
            Parameter_array_GC2X_R3(184, 0) = CType((InputSensorCalib.udS1AuxShutdownThreshold.Value * Parameter_array_GC2X_R3(184, 5)), UInt16)
            Parameter_array_GC2X_R3(185, 0) = CType((InputSensorCalib.chS1AuxWarningEnable.CheckState), Integer)
            Parameter_array_GC2X_R3(186, 0) = CType((InputSensorCalib.udS1AuxWarningThreshold.Value * Parameter_array_GC2X_R3(186, 5)), UInt16)

            ' Rows 188 to 191 take the shelter thresholds and timing whichever S1 sensor is
            ' selected. Row 187 is skipped here and set by the branch below.
            Parameter_array_GC2X_R3(188, 0) = CType((InputSensorCalib.udS1ShelterHighThreshold.Value * Parameter_array_GC2X_R3(188, 5)), UInt16)
            Parameter_array_GC2X_R3(189, 0) = CType((InputSensorCalib.udS1ShelterLowThreshold.Value * Parameter_array_GC2X_R3(189, 5)), UInt16)
            Parameter_array_GC2X_R3(190, 0) = CType((InputSensorCalib.udS1ShelterMonitoringDelay.Value * Parameter_array_GC2X_R3(190, 5)), UInt16)
            Parameter_array_GC2X_R3(191, 0) = CType((InputSensorCalib.udS1ShelterDGRunDuration.Value * Parameter_array_GC2X_R3(191, 5)), UInt16)

            ' SelectedItem is an Object compared with a string literal, so this branch depends on
            ' late-bound comparison and on the combo's item text matching exactly. It decides
            ' where the row 187 fault action comes from and how the ten points in rows 192 to 211
            ' are encoded.
            If (InputSensorCalib.cbS1SensorSelection.SelectedItem = "S1 Sensor") Then
                Parameter_array_GC2X_R3(187, 0) = InputSensorCalib.cbS1AuxCircuitFaultAction.SelectedIndex

                ' There are ten points, each using two rows: x at 192 plus 2i and y right after
                ' it. Here y is multiplied by 10 and rounded, so 3.2 becomes 32. Integer.Parse
                ' rejects text with a decimal point or letters, and the resulting exception makes
                ' the method return False.
                For i = 0 To 9
                    Parameter_array_GC2X_R3(192 + (2 * i), 0) = CType(Integer.Parse(InputSensorCalib.tbS1x(i).Text), UInt16)
                    Parameter_array_GC2X_R3(193 + (2 * i), 0) = CType((Double.Parse(InputSensorCalib.tbS1y(i).Text) * 10), Int16)
                Next
            ElseIf (InputSensorCalib.cbS1SensorSelection.SelectedItem = "Shelter Temperature Sensor") Then
                ' For the shelter temperature sensor, the fault action is read from a different
                ' control than in the other two cases.
                Parameter_array_GC2X_R3(187, 0) = InputSensorCalib.pS1ShelterCktFaultAction.SelectedIndex
                ' Shelter temperature points store y plus 273, so -20 becomes 253 and 35 becomes
                ' 308. The x values are parsed as whole integers as in the first case.
                For i = 0 To 9
                    Parameter_array_GC2X_R3(192 + (2 * i), 0) = CType(Integer.Parse(InputSensorCalib.tbS1x(i).Text), UInt16)
                    Parameter_array_GC2X_R3(193 + (2 * i), 0) = CType((Double.Parse(InputSensorCalib.tbS1y(i).Text) + 273), Int16)
                Next
            Else
                ' Any other selection keeps the auxiliary fault action and writes zeros to all
                ' twenty table rows, so no points from an earlier sensor choice remain.
                Parameter_array_GC2X_R3(187, 0) = InputSensorCalib.cbS1AuxCircuitFaultAction.SelectedIndex
                For i = 0 To 9
                    Parameter_array_GC2X_R3(192 + (2 * i), 0) = 0
                    Parameter_array_GC2X_R3(193 + (2 * i), 0) = 0
                Next
            End If
            ' The S2 block starts at row 212. Its table occupies rows 224 to 243 and is filled in
            ' the shared loop below.
            Parameter_array_GC2X_R3(212, 0) = InputSensorCalib.cbS2SensorSelection.SelectedIndex
            Parameter_array_GC2X_R3(213, 0) = GetIntegerFromString(InputSensorCalib.cbDINSource.SelectedItem.ToString, 12)
            Parameter_array_GC2X_R3(214, 0) = InputSensorCalib.cbDINPolarity.SelectedIndex
            Parameter_array_GC2X_R3(215, 0) = InputSensorCalib.cbDINAction.SelectedIndex
            Parameter_array_GC2X_R3(216, 0) = InputSensorCalib.cbDINActiv.SelectedIndex
            Parameter_array_GC2X_R3(217, 0) = CType((InputSensorCalib.udDINDelay.Value * Parameter_array_GC2X_R3(217, 5)), UInt16)

            ' The field order matches S1: threshold type, shutdown enable and threshold, warning
            ' enable and threshold, then the fault action.
            Parameter_array_GC2X_R3(218, 0) = InputSensorCalib.cbS2ThresholdType.SelectedIndex
            Parameter_array_GC2X_R3(219, 0) = CType((InputSensorCalib.chS2ShutdownEnable.CheckState), Integer)
            Parameter_array_GC2X_R3(220, 0) = CType((InputSensorCalib.udS2ShutdownThreshold.Value * Parameter_array_GC2X_R3(220, 5)), UInt16)
            Parameter_array_GC2X_R3(221, 0) = CType((InputSensorCalib.chS2WarningEnable.CheckState), Integer)
            Parameter_array_GC2X_R3(222, 0) = CType((InputSensorCalib.udS2WarningThreshold.Value * Parameter_array_GC2X_R3(222, 5)), UInt16)
            Parameter_array_GC2X_R3(223, 0) = InputSensorCalib.cbS2CircuitFaultAction.SelectedIndex

            ' The block stored from row 244 uses cbLOPCurrSelectn as its selection. Its table is
            ' rows 256 to 275, written after the shared loop according to this selection.
            Parameter_array_GC2X_R3(244, 0) = InputSensorCalib.cbLOPCurrSelectn.SelectedIndex
            Parameter_array_GC2X_R3(245, 0) = GetIntegerFromString(InputSensorCalib.cbDIOSource.SelectedItem.ToString, 12)
            Parameter_array_GC2X_R3(246, 0) = InputSensorCalib.cbDIOPolarity.SelectedIndex
            Parameter_array_GC2X_R3(247, 0) = InputSensorCalib.cbDIOAction.SelectedIndex
            Parameter_array_GC2X_R3(248, 0) = InputSensorCalib.cbDIOActivation.SelectedIndex
            Parameter_array_GC2X_R3(249, 0) = CType((InputSensorCalib.udDIODelay.Value * Parameter_array_GC2X_R3(249, 5)), UInt16)

            ' The threshold type sits between the digital-input fields and the shutdown settings,
            ' matching the S1 and S2 layouts.
            Parameter_array_GC2X_R3(250, 0) = InputSensorCalib.cbS3ThresholdType.SelectedIndex

            Parameter_array_GC2X_R3(251, 0) = CType((InputSensorCalib.chLOPCurShtEn.CheckState), Integer)
            Parameter_array_GC2X_R3(252, 0) = CType((InputSensorCalib.udLOPCurShtThresh.Value * Parameter_array_GC2X_R3(252, 5)), UInt16)
            Parameter_array_GC2X_R3(253, 0) = CType((InputSensorCalib.chLOPCurWarnEn.CheckState), Integer)
            Parameter_array_GC2X_R3(254, 0) = CType((InputSensorCalib.udLOPCurWarnThresh.Value * Parameter_array_GC2X_R3(254, 5)), UInt16)
            Parameter_array_GC2X_R3(255, 0) = InputSensorCalib.cbS3CircuitFaultAction.SelectedIndex

            ' The S4 block starts at row 276, and its table occupies rows 288 to 307.
            Parameter_array_GC2X_R3(276, 0) = InputSensorCalib.cbS4SensorSelection.SelectedIndex
            Parameter_array_GC2X_R3(277, 0) = GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString, 12)
            Parameter_array_GC2X_R3(278, 0) = InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex
            Parameter_array_GC2X_R3(279, 0) = InputSensorCalib.cbS4DigitalInputAction.SelectedIndex
            Parameter_array_GC2X_R3(280, 0) = InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex
            Parameter_array_GC2X_R3(281, 0) = CType((InputSensorCalib.udS4DigitalInputDelay.Value * Parameter_array_GC2X_R3(249, 5)), UInt16)

            Parameter_array_GC2X_R3(282, 0) = InputSensorCalib.cbS4ThresholdType.SelectedIndex
            Parameter_array_GC2X_R3(283, 0) = CType((InputSensorCalib.chS4ShutdownEnable.CheckState), Integer)
            Parameter_array_GC2X_R3(284, 0) = CType((InputSensorCalib.udS4ShutdownThreshold.Value * Parameter_array_GC2X_R3(284, 5)), UInt16)
            Parameter_array_GC2X_R3(285, 0) = CType((InputSensorCalib.chS4WarningEnable.CheckState), Integer)
            Parameter_array_GC2X_R3(286, 0) = CType((InputSensorCalib.udS4WarningThreshold.Value * Parameter_array_GC2X_R3(286, 5)), UInt16)
            Parameter_array_GC2X_R3(287, 0) = InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex



            ' One loop fills four ten-point tables at once: engine temperature in rows 156 to 175,
            ' fuel in rows 125 to 144, lube oil in rows 90 to 109 and S2 in rows 224 to 243. In
            ' each table, every y value uses the column-5 factor of that table's first y row
            ' rather than a per-row factor.
            For i = 0 To 9
                Parameter_array_GC2X_R3(156 + (2 * i), 0) = CType(Integer.Parse(InputSensorCalib.tbETx(i).Text), UInt16)
                ' Engine temperature y values get the same +273 offset as the shelter sensor, so
                ' 90 becomes 363.
                Parameter_array_GC2X_R3(157 + (2 * i), 0) = CType((Double.Parse(InputSensorCalib.tbETy(i).Text) + 273), Int16)

                Parameter_array_GC2X_R3(125 + (2 * i), 0) = CType(Integer.Parse(InputSensorCalib.tbFLSx(i).Text), UInt16)
                ' Fuel and lube oil y values are stored as UInt16, so a negative entry throws
                ' OverflowException. S2 below uses Int16 and accepts negative values.
                Parameter_array_GC2X_R3(126 + (2 * i), 0) = CType(Double.Parse(InputSensorCalib.tbFLSy(i).Text) * Parameter_array_GC2X_R3(126, 5), UInt16)

                Parameter_array_GC2X_R3(90 + (2 * i), 0) = CType(Integer.Parse(InputSensorCalib.tbLOPx(i).Text), UInt16)
                Parameter_array_GC2X_R3(91 + (2 * i), 0) = CType(Double.Parse(InputSensorCalib.tbLOPy(i).Text) * Parameter_array_GC2X_R3(91, 5), UInt16)

                Parameter_array_GC2X_R3(224 + (2 * i), 0) = CType(Integer.Parse(InputSensorCalib.tbS2x(i).Text), UInt16)
                ' For example, an S2 y of -4.5 with a factor of 10 becomes -45, which Int16 holds.
                Parameter_array_GC2X_R3(225 + (2 * i), 0) = CType(Double.Parse(InputSensorCalib.tbS2y(i).Text) * Parameter_array_GC2X_R3(225, 5), Int16)
            Next

            ' VB's Or evaluates both comparisons. Either item text selects integer x values parsed
            ' straight from the text boxes into rows 256 onward.
            If (InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "S3 Sensor") Or _
                (InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "Lube Oil Pressure") Then
                For i = 0 To 9
                    Parameter_array_GC2X_R3(256 + (2 * i), 0) = CType(Integer.Parse(InputSensorCalib.tbLOPCurrx(i).Text), UInt16)
                    ' All y points share the factor in row 257, column 5, and are stored as Int16.
                    Parameter_array_GC2X_R3(257 + (2 * i), 0) = CType(Double.Parse(InputSensorCalib.tbLOPCurry(i).Text) * Parameter_array_GC2X_R3(257, 5), Int16)
                Next
            ElseIf (InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "0-5V Sensor") Then
                For i = 0 To 9
                    ' For the voltage sensor, x is parsed as a Double and multiplied by 10, so 2.5
                    ' becomes 25. Unlike the integer branch, fractional entries are accepted here.
                    Parameter_array_GC2X_R3(256 + (2 * i), 0) = CType(Double.Parse(InputSensorCalib.tbLOPCurrx(i).Text) * 10, UInt16)
                    Parameter_array_GC2X_R3(257 + (2 * i), 0) = CType(Double.Parse(InputSensorCalib.tbLOPCurry(i).Text) * Parameter_array_GC2X_R3(257, 5), Int16)
                Next
            Else
                ' Any other selection fills every x row with 4 and every y row with 40, giving ten
                ' identical points instead of user data.
                For i = 0 To 9
                    Parameter_array_GC2X_R3(256 + (2 * i), 0) = 4
                    Parameter_array_GC2X_R3(257 + (2 * i), 0) = 40
                Next
            End If


            ' S4 follows the same three cases as the previous table and writes rows 288 to 307.
            If (InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor") Then
                For i = 0 To 9
                    Parameter_array_GC2X_R3(288 + (2 * i), 0) = CType(Integer.Parse(InputSensorCalib.tbS4x(i).Text), UInt16)
                    Parameter_array_GC2X_R3(289 + (2 * i), 0) = CType(Double.Parse(InputSensorCalib.tbS4y(i).Text) * Parameter_array_GC2X_R3(289, 5), Int16)
                Next
            ElseIf (InputSensorCalib.cbS4SensorSelection.SelectedItem = "0-5V Sensor") Then
                For i = 0 To 9
                    ' As above, a voltage x of 4.5 is stored as 45, and y uses the factor in row
                    ' 289, column 5.
                    Parameter_array_GC2X_R3(288 + (2 * i), 0) = CType(Double.Parse(InputSensorCalib.tbS4x(i).Text) * 10, UInt16)
                    Parameter_array_GC2X_R3(289 + (2 * i), 0) = CType(Double.Parse(InputSensorCalib.tbS4y(i).Text) * Parameter_array_GC2X_R3(289, 5), Int16)
                Next
            Else
                For i = 0 To 9
                    Parameter_array_GC2X_R3(288 + (2 * i), 0) = 4
                    Parameter_array_GC2X_R3(289 + (2 * i), 0) = 40
                Next
            End If
            '--------------------------------GUI Outputs--------------------------------
            Parameter_array_GC2X_R3(308, 0) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 138)
            ' Outputs take two rows each, source then polarity, from row 308 to 325. Both are
            ' resolved by passing the selected item's text to GetIntegerFromString, with 138 as
            ' the second argument for sources and 167 for polarities. The stored numbers therefore
            ' come from that function, not from the list position.
            Parameter_array_GC2X_R3(309, 0) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)
            Parameter_array_GC2X_R3(310, 0) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 138)
            Parameter_array_GC2X_R3(311, 0) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)
            Parameter_array_GC2X_R3(312, 0) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 138)
            Parameter_array_GC2X_R3(313, 0) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
            Parameter_array_GC2X_R3(314, 0) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 138)
            Parameter_array_GC2X_R3(315, 0) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)
            Parameter_array_GC2X_R3(316, 0) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 138)
            Parameter_array_GC2X_R3(317, 0) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)
            Parameter_array_GC2X_R3(318, 0) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 138)
            Parameter_array_GC2X_R3(319, 0) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)
            Parameter_array_GC2X_R3(320, 0) = GetIntegerFromString(frmOutputs.cbDOGSource.SelectedItem.ToString, 138)
            Parameter_array_GC2X_R3(321, 0) = GetIntegerFromString(frmOutputs.cbDOGPol.SelectedItem.ToString, 167)
            Parameter_array_GC2X_R3(322, 0) = GetIntegerFromString(frmOutputs.cbDOPfcASource.SelectedItem.ToString, 138)
            Parameter_array_GC2X_R3(323, 0) = GetIntegerFromString(frmOutputs.cbDOPfcAPol.SelectedItem.ToString, 167)
            Parameter_array_GC2X_R3(324, 0) = GetIntegerFromString(frmOutputs.cbDOPfcBSource.SelectedItem.ToString, 138)
            Parameter_array_GC2X_R3(325, 0) = GetIntegerFromString(frmOutputs.cbDOPfcBPol.SelectedItem.ToString, 167)
            '--------------------------------GUI Timers--------------------------------
            Parameter_array_GC2X_R3(326, 0) = CType((frmTimers.udCrankTime.Value * Parameter_array_GC2X_R3(326, 5)), UInt16)
            ' Each timer uses its own row's column-5 factor and goes into rows 326 to 344 in form
            ' order. Every one is converted to UInt16, so a negative product throws.
            Parameter_array_GC2X_R3(327, 0) = CType((frmTimers.udCrankRest.Value * Parameter_array_GC2X_R3(327, 5)), UInt16)
            Parameter_array_GC2X_R3(328, 0) = CType((frmTimers.udManStartDelay.Value * Parameter_array_GC2X_R3(328, 5)), UInt16)
            Parameter_array_GC2X_R3(329, 0) = CType((frmTimers.udAutoStartDelay.Value * Parameter_array_GC2X_R3(329, 5)), UInt16)
            Parameter_array_GC2X_R3(330, 0) = CType((frmTimers.udMonOn.Value * Parameter_array_GC2X_R3(330, 5)), UInt16)
            Parameter_array_GC2X_R3(331, 0) = CType((frmTimers.udMainsTrans.Value * Parameter_array_GC2X_R3(331, 5)), UInt16)
            Parameter_array_GC2X_R3(332, 0) = CType((frmTimers.udGenTrans.Value * Parameter_array_GC2X_R3(332, 5)), UInt16)
            Parameter_array_GC2X_R3(333, 0) = CType((frmTimers.udWarmUpDelay.Value * Parameter_array_GC2X_R3(333, 5)), UInt16)
            Parameter_array_GC2X_R3(334, 0) = CType((frmTimers.udReturnDelay.Value * Parameter_array_GC2X_R3(334, 5)), UInt16)
            Parameter_array_GC2X_R3(335, 0) = CType((frmTimers.udCoolTime.Value * Parameter_array_GC2X_R3(335, 5)), UInt16)
            Parameter_array_GC2X_R3(336, 0) = CType((frmTimers.udFailStop.Value * Parameter_array_GC2X_R3(336, 5)), UInt16)
            Parameter_array_GC2X_R3(337, 0) = CType((frmTimers.udStopSol.Value * Parameter_array_GC2X_R3(337, 5)), UInt16)
            Parameter_array_GC2X_R3(338, 0) = CType((frmTimers.udTransTime.Value * Parameter_array_GC2X_R3(338, 5)), UInt16)
            Parameter_array_GC2X_R3(339, 0) = CType((frmTimers.ud1ModuleTimers.Value * Parameter_array_GC2X_R3(339, 5)), UInt16)
            Parameter_array_GC2X_R3(340, 0) = CType((frmTimers.ud2ModuleTimers.Value * Parameter_array_GC2X_R3(340, 5)), UInt16)
            Parameter_array_GC2X_R3(341, 0) = CType((frmTimers.ud3ModuleTimers.Value * Parameter_array_GC2X_R3(341, 5)), UInt16)
            Parameter_array_GC2X_R3(342, 0) = CType((frmTimers.ud4ModuleTimers.Value * Parameter_array_GC2X_R3(342, 5)), UInt16)
            Parameter_array_GC2X_R3(343, 0) = CType((frmTimers.ud5ModuleTimers.Value * Parameter_array_GC2X_R3(343, 5)), UInt16)
            Parameter_array_GC2X_R3(344, 0) = CType((frmTimers.ud6ModuleTimers.Value * Parameter_array_GC2X_R3(344, 5)), UInt16)

            '--------------------------------GUI generator--------------------------------
            If (frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False) Then
                ' Row 345 becomes 1 or 0 only when exactly one of the two radio buttons is
                ' checked. If both or neither are checked, neither branch runs and the row keeps
                ' its earlier value.
                Parameter_array_GC2X_R3(345, 0) = 1
            ElseIf (frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False) Then
                Parameter_array_GC2X_R3(345, 0) = 0
            End If
            ' The pole setting is stored as the combo index, not the number shown. An index of -1
            ' throws when converted to UInt16.
            Parameter_array_GC2X_R3(346, 0) = CType(frmGenerator.cbPoles.SelectedIndex, UInt16)
            Parameter_array_GC2X_R3(347, 0) = frmGenerator.cbACSys.SelectedIndex
            Parameter_array_GC2X_R3(348, 0) = CType((frmGenerator.udLoadVolt.Value * Parameter_array_GC2X_R3(348, 5)), UInt16)
            Parameter_array_GC2X_R3(349, 0) = CType((frmGenerator.udLoadFreq.Value * Parameter_array_GC2X_R3(349, 5)), UInt16)
            Parameter_array_GC2X_R3(350, 0) = CType((frmGenerator.chAltPhRevDetection.CheckState), Integer)

            ' Enables taken from check boxes and actions taken from combo indices are converted to
            ' Integer and stored unscaled.
            Parameter_array_GC2X_R3(351, 0) = CType((frmGenerator.cbDGPhaseRotAct.SelectedIndex), Integer)
            Parameter_array_GC2X_R3(352, 0) = CType((frmGenerator.cbLMAutoLoadTfr.CheckState), Integer)
            Parameter_array_GC2X_R3(353, 0) = CType((frmGenerator.chAltWaveDetection.CheckState), Integer)
            Parameter_array_GC2X_R3(354, 0) = CType((frmGenerator.chUVShut.CheckState), Integer)
            ' Each voltage or frequency threshold is scaled by its own row's factor; with a factor
            ' of 10, a threshold of 415.5 is stored as 4155.
            Parameter_array_GC2X_R3(355, 0) = CType((frmGenerator.udUVShutTh.Value * Parameter_array_GC2X_R3(355, 5)), UInt16)
            Parameter_array_GC2X_R3(356, 0) = CType((frmGenerator.chUVWar.CheckState), Integer)
            Parameter_array_GC2X_R3(357, 0) = CType((frmGenerator.udUVWarTh.Value * Parameter_array_GC2X_R3(357, 5)), UInt16)
            Parameter_array_GC2X_R3(358, 0) = CType((frmGenerator.chOVShut.CheckState), Integer)
            Parameter_array_GC2X_R3(359, 0) = CType((frmGenerator.udOVShutTh.Value * Parameter_array_GC2X_R3(359, 5)), UInt16)
            Parameter_array_GC2X_R3(360, 0) = CType((frmGenerator.chOVWar.CheckState), Integer)
            Parameter_array_GC2X_R3(361, 0) = CType((frmGenerator.udOVWarTh.Value * Parameter_array_GC2X_R3(361, 5)), UInt16)
            Parameter_array_GC2X_R3(362, 0) = CType((frmGenerator.chUFShut.CheckState), Integer)
            Parameter_array_GC2X_R3(363, 0) = CType((frmGenerator.udUFShutTh.Value * Parameter_array_GC2X_R3(363, 5)), UInt16)
            Parameter_array_GC2X_R3(364, 0) = CType((frmGenerator.chUFWar.CheckState), Integer)
            Parameter_array_GC2X_R3(365, 0) = CType((frmGenerator.udUFWarTh.Value * Parameter_array_GC2X_R3(365, 5)), UInt16)
            Parameter_array_GC2X_R3(366, 0) = CType((frmGenerator.chOFShut.CheckState), Integer)
            Parameter_array_GC2X_R3(367, 0) = CType((frmGenerator.udOFShutTh.Value * Parameter_array_GC2X_R3(367, 5)), UInt16)
            Parameter_array_GC2X_R3(368, 0) = CType((frmGenerator.chOFWar.CheckState), Integer)
            Parameter_array_GC2X_R3(369, 0) = CType((frmGenerator.udOFWarTh.Value * Parameter_array_GC2X_R3(369, 5)), UInt16)
            ' The CT primary and the later ratio and threshold values are scaled the same way;
            ' with a factor of 1, a CT primary of 500 is stored as 500.
            Parameter_array_GC2X_R3(370, 0) = CType((frmGenerator.udCTPri.Value * Parameter_array_GC2X_R3(370, 5)), UInt16)
            Parameter_array_GC2X_R3(371, 0) = CType((frmGenerator.cbOCAction.SelectedIndex), Integer)
            Parameter_array_GC2X_R3(372, 0) = CType((frmGenerator.udOCTh.Value * Parameter_array_GC2X_R3(372, 5)), UInt16)
            Parameter_array_GC2X_R3(373, 0) = CType((frmGenerator.udOCDelay.Value * Parameter_array_GC2X_R3(373, 5)), UInt16)
            Parameter_array_GC2X_R3(374, 0) = CType((frmGenerator.cbCTLocation.SelectedIndex), Integer)
            Parameter_array_GC2X_R3(375, 0) = CType((frmGenerator.cbFanEarthCurrentMonitoring.SelectedIndex), Integer)
            Parameter_array_GC2X_R3(376, 0) = CType((frmGenerator.udFanCtRatio.Value * Parameter_array_GC2X_R3(376, 5)), UInt16)
            Parameter_array_GC2X_R3(377, 0) = CType((frmGenerator.cbFanHighAction.SelectedIndex), Integer)
            Parameter_array_GC2X_R3(378, 0) = CType((frmGenerator.udFanHighThreshold.Value * Parameter_array_GC2X_R3(378, 5)), UInt16)
            ' Rows 380 and 381 are written before row 379. Each assignment is independent, so this
            ' order does not change the result.
            Parameter_array_GC2X_R3(380, 0) = CType((frmGenerator.cbFanLowAction.SelectedIndex), Integer)
            Parameter_array_GC2X_R3(381, 0) = CType((frmGenerator.udFanLowThreshold.Value * Parameter_array_GC2X_R3(381, 5)), UInt16)
            Parameter_array_GC2X_R3(379, 0) = CType((frmGenerator.udFanCurrDelay.Value * Parameter_array_GC2X_R3(379, 5)), UInt16)
            ' The load threshold and delay are scaled by their own row factors, like the
            ' over-current settings above.
            Parameter_array_GC2X_R3(382, 0) = CType((frmGenerator.udGenRate.Value * Parameter_array_GC2X_R3(382, 5)), UInt16)
            Parameter_array_GC2X_R3(383, 0) = CType((frmGenerator.cbOLAction.SelectedIndex), Integer)
            Parameter_array_GC2X_R3(384, 0) = CType((frmGenerator.udLoadMonTh.Value * Parameter_array_GC2X_R3(384, 5)), UInt16)
            Parameter_array_GC2X_R3(385, 0) = CType((frmGenerator.udOLDelay.Value * Parameter_array_GC2X_R3(385, 5)), UInt16)
            Parameter_array_GC2X_R3(386, 0) = CType((frmGenerator.cbLoadUnbalAction1.SelectedIndex), Integer)

            Parameter_array_GC2X_R3(387, 0) = CType((frmGenerator.udLoadUnbalTh1.Value * Parameter_array_GC2X_R3(387, 5)), UInt16)
            Parameter_array_GC2X_R3(388, 0) = CType((frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_GC2X_R3(388, 5)), UInt16)
            Parameter_array_GC2X_R3(389, 0) = CType((frmGenerator.chExtOLTripEn.CheckState), Integer)
            Parameter_array_GC2X_R3(390, 0) = CType((frmGenerator.udExtOLTripThresh.Value * Parameter_array_GC2X_R3(390, 5)), UInt16)

            ' Mains settings continue from row 391: monitoring enable, system type, phase-reversal
            ' detection and its action, and partial-healthy detection. Four enable, trip and
            ' return triples follow in rows 396 to 407, for under-voltage, over-voltage,
            ' under-frequency and over-frequency.
            Parameter_array_GC2X_R3(391, 0) = CType((frmMains.chMainsMonEn.CheckState), Integer)
            Parameter_array_GC2X_R3(392, 0) = CType((frmMains.cbMainsSys11.SelectedIndex), Integer)
            Parameter_array_GC2X_R3(393, 0) = CType((frmMains.cbMainsPhRevDetection.CheckState), Integer)
            Parameter_array_GC2X_R3(394, 0) = CType((frmMains.cbMainsPhaseRotAct.SelectedIndex), Integer)
            Parameter_array_GC2X_R3(395, 0) = CType((frmMains.chMainsPartialHealthyDetect.CheckState), Integer)
            Parameter_array_GC2X_R3(396, 0) = CType((frmMains.chUVEnable.CheckState), Integer)
            Parameter_array_GC2X_R3(397, 0) = CType((frmMains.udUVTrip.Value * Parameter_array_GC2X_R3(398, 5)), UInt16)
            Parameter_array_GC2X_R3(398, 0) = CType((frmMains.udUVReturn.Value * Parameter_array_GC2X_R3(397, 5)), UInt16)

            Parameter_array_GC2X_R3(399, 0) = CType((frmMains.chOVEnable.CheckState), Integer)
            Parameter_array_GC2X_R3(400, 0) = CType((frmMains.udOVTrip.Value * Parameter_array_GC2X_R3(401, 5)), UInt16)
            Parameter_array_GC2X_R3(401, 0) = CType((frmMains.udOVReturn.Value * Parameter_array_GC2X_R3(400, 5)), UInt16)

            Parameter_array_GC2X_R3(402, 0) = CType((frmMains.chUFEnable.CheckState), Integer)
            Parameter_array_GC2X_R3(403, 0) = CType((frmMains.udUFTrip.Value * Parameter_array_GC2X_R3(404, 5)), UInt16)
            Parameter_array_GC2X_R3(404, 0) = CType((frmMains.udUFReturn.Value * Parameter_array_GC2X_R3(403, 5)), UInt16)

            Parameter_array_GC2X_R3(405, 0) = CType((frmMains.chOFEnable.CheckState), Integer)
            Parameter_array_GC2X_R3(406, 0) = CType((frmMains.udOFTrip.Value * Parameter_array_GC2X_R3(407, 5)), UInt16)
            Parameter_array_GC2X_R3(407, 0) = CType((frmMains.udOFReturn.Value * Parameter_array_GC2X_R3(406, 5)), UInt16)
            ' --------------------------------GUI Engine--------------------------------
            Parameter_array_GC2X_R3(408, 0) = CType((frmEngine.udStartAttempts.Value * Parameter_array_GC2X_R3(408, 5)), UInt16)
            ' Engine settings fill rows 408 to 438 in form order. The start-attempts count at row
            ' 408 is also multiplied by its factor, so a factor other than 1 changes the stored
            ' count.
            Parameter_array_GC2X_R3(409, 0) = CType((frmEngine.chDisOil.CheckState), Integer)
            Parameter_array_GC2X_R3(410, 0) = CType((frmEngine.udDisOilTh.Value * Parameter_array_GC2X_R3(410, 5)), UInt16)
            Parameter_array_GC2X_R3(411, 0) = CType((frmEngine.chPresMonStartSwitch.CheckState), Integer)
            Parameter_array_GC2X_R3(412, 0) = CType((frmEngine.chPresMonStartSensor.CheckState), Integer)
            Parameter_array_GC2X_R3(413, 0) = CType((frmEngine.chDisOilSwitch.CheckState), Integer)
            Parameter_array_GC2X_R3(414, 0) = CType((frmEngine.udPresTranTime.Value * Parameter_array_GC2X_R3(414, 5)), UInt16)
            Parameter_array_GC2X_R3(415, 0) = CType((frmEngine.udDisFreq.Value * Parameter_array_GC2X_R3(415, 5)), UInt16)
            Parameter_array_GC2X_R3(416, 0) = CType((frmEngine.udDisSpeed.Value * Parameter_array_GC2X_R3(416, 5)), UInt16)
            Parameter_array_GC2X_R3(417, 0) = CType((frmEngine.cbChrgAltVolten.CheckState), Integer)
            Parameter_array_GC2X_R3(418, 0) = CType((frmEngine.udChrgAltVoltThresh.Value * Parameter_array_GC2X_R3(418, 5)), UInt16)
            ' The engine speed source is stored as a combo index; the tooth count below is scaled
            ' and stored as UInt16.
            Parameter_array_GC2X_R3(419, 0) = CType((frmEngine.cbEngineSpeed.SelectedIndex), Integer)
            Parameter_array_GC2X_R3(420, 0) = CType((frmEngine.udTeeth.Value * Parameter_array_GC2X_R3(420, 5)), UInt16)
            Parameter_array_GC2X_R3(421, 0) = CType((frmEngine.chUSShut.CheckState), Integer)
            Parameter_array_GC2X_R3(422, 0) = CType((frmEngine.udUSShutTh.Value * Parameter_array_GC2X_R3(422, 5)), UInt16)
            Parameter_array_GC2X_R3(423, 0) = CType((frmEngine.udUSShutDelay.Value * Parameter_array_GC2X_R3(423, 5)), UInt16)
            Parameter_array_GC2X_R3(424, 0) = CType((frmEngine.udOSShutTh.Value * Parameter_array_GC2X_R3(424, 5)), UInt16)
            Parameter_array_GC2X_R3(425, 0) = CType((frmEngine.udOSShutDelay.Value * Parameter_array_GC2X_R3(425, 5)), UInt16)
            Parameter_array_GC2X_R3(426, 0) = CType((frmEngine.udOvrSpdLmit2.Value * Parameter_array_GC2X_R3(426, 5)), UInt16)
            Parameter_array_GC2X_R3(427, 0) = CType((frmEngine.cbLowBatAction.SelectedIndex), Integer)
            ' Battery and charge alternator settings each follow the pattern action index, scaled
            ' threshold, scaled delay.
            Parameter_array_GC2X_R3(428, 0) = CType((frmEngine.udLowBatTh.Value * Parameter_array_GC2X_R3(428, 5)), UInt16)
            Parameter_array_GC2X_R3(429, 0) = CType((frmEngine.udLowBatDelay.Value * Parameter_array_GC2X_R3(429, 5)), UInt16)
            Parameter_array_GC2X_R3(430, 0) = CType((frmEngine.cbHighBatAction.SelectedIndex), Integer)
            Parameter_array_GC2X_R3(431, 0) = CType((frmEngine.udHighBatTh.Value * Parameter_array_GC2X_R3(431, 5)), UInt16)
            Parameter_array_GC2X_R3(432, 0) = CType((frmEngine.udHighBatDelay.Value * Parameter_array_GC2X_R3(432, 5)), UInt16)
            Parameter_array_GC2X_R3(433, 0) = CType((frmEngine.cbCAAction.SelectedIndex), Integer)
            Parameter_array_GC2X_R3(434, 0) = CType((frmEngine.udCAFailTh.Value * Parameter_array_GC2X_R3(434, 5)), UInt16)
            Parameter_array_GC2X_R3(435, 0) = CType((frmEngine.udCADelay.Value * Parameter_array_GC2X_R3(435, 5)), UInt16)
            Parameter_array_GC2X_R3(436, 0) = CType((frmEngine.udPHTime.Value * Parameter_array_GC2X_R3(436, 5)), UInt16)
            Parameter_array_GC2X_R3(437, 0) = CType((frmEngine.chPHTempEn.CheckState), Integer)
            Parameter_array_GC2X_R3(438, 0) = CType((frmEngine.udPHTemp.Value * Parameter_array_GC2X_R3(438, 5)), UInt16)

            '-------------------------------Maintenance------------------------------------
            Parameter_array_GC2X_R3(439, 0) = frmMaintenance.cbMnanceAction.SelectedIndex
            ' The maintenance action is stored as an index. Hours, day, month and year are each
            ' multiplied by their own column-5 factor, so the due date is stored as three separate
            ' rows, 441 to 443, not as one packed value.
            Parameter_array_GC2X_R3(440, 0) = CType((frmMaintenance.udMnanceHrsValue.Value * Parameter_array_GC2X_R3(440, 5)), UInt16)
            Parameter_array_GC2X_R3(441, 0) = CType(frmMaintenance.dpMnanceSerDueDate.Value.Day * Parameter_array_GC2X_R3(441, 5), UInt16)
            Parameter_array_GC2X_R3(442, 0) = CType(frmMaintenance.dpMnanceSerDueDate.Value.Month * Parameter_array_GC2X_R3(442, 5), UInt16)
            ' The year fits UInt16 only while the year times its factor stays at or below 65535;
            ' with a factor of 1, a four-digit year is stored unchanged.
            Parameter_array_GC2X_R3(443, 0) = CType(frmMaintenance.dpMnanceSerDueDate.Value.Year * Parameter_array_GC2X_R3(443, 5), UInt16)
            '-------------------------------Governor------------------------------------
            Parameter_array_GC2X_R3(444, 0) = frmGovernor.cbGovActApp.SelectedIndex
            ' Governor settings begin at row 444 with the actuator application index. Scaled
            ' speeds, directions, modes and economy-mode parameters follow in rows 445 to 455.
            Parameter_array_GC2X_R3(445, 0) = CType((frmGovernor.udActSpeed1.Value * Parameter_array_GC2X_R3(445, 5)), UInt16)
            Parameter_array_GC2X_R3(446, 0) = CType((frmGovernor.cbActDir1.SelectedIndex), Integer)
            Parameter_array_GC2X_R3(447, 0) = CType((frmGovernor.cbGoverningModepGen1.SelectedIndex), Integer)
            Parameter_array_GC2X_R3(448, 0) = CType((frmGovernor.udEcoRPMRecovery.Value * Parameter_array_GC2X_R3(448, 5)), UInt16)
            Parameter_array_GC2X_R3(449, 0) = CType((frmGovernor.udEcoLowVoltRec.Value * Parameter_array_GC2X_R3(449, 5)), UInt16)
            Parameter_array_GC2X_R3(450, 0) = CType((frmGovernor.udEcoLowLoadEntry.Value * Parameter_array_GC2X_R3(450, 5)), UInt16)
            Parameter_array_GC2X_R3(451, 0) = CType((frmGovernor.udEcoLowLoadExit.Value * Parameter_array_GC2X_R3(451, 5)), UInt16)
            Parameter_array_GC2X_R3(452, 0) = CType((frmGovernor.udEcoRecovTime.Value * Parameter_array_GC2X_R3(452, 5)), UInt16)
            Parameter_array_GC2X_R3(453, 0) = CType((frmGovernor.udEcoLowSatuVolt.Value * Parameter_array_GC2X_R3(453, 5)), UInt16)
            Parameter_array_GC2X_R3(454, 0) = CType((frmGovernor.udEcoStepUpRate.Value * Parameter_array_GC2X_R3(454, 5)), UInt16)
            Parameter_array_GC2X_R3(455, 0) = CType((frmGovernor.udEcoStepDownRate.Value * Parameter_array_GC2X_R3(455, 5)), UInt16)

            ' The load curve has eleven points (0 To 10), one more than the sensor tables: x at
            ' 456 plus 2i and y just after, filling rows 456 to 477. All x values share the factor
            ' in (456, 5) and all y values the factor in (457, 5). Double.Parse accepts decimals,
            ' and the product is rounded into UInt16.
            For i = 0 To 10
                Parameter_array_GC2X_R3(456 + (2 * i), 0) = CType((Double.Parse(frmGovernor.tbRpmLoadx(i).Text) * Parameter_array_GC2X_R3(456, 5)), UInt16)
                Parameter_array_GC2X_R3(457 + (2 * i), 0) = CType((Double.Parse(frmGovernor.tbRpmLoady(i).Text) * Parameter_array_GC2X_R3(457, 5)), UInt16)
            Next
            ' The set-speed selection is resolved through GetIntegerFromString with 202 as the
            ' second argument, in the same way as the output sources.
            Parameter_array_GC2X_R3(478, 0) = GetIntegerFromString(frmGovernor.cbSetSpeedSel1.SelectedItem.ToString, 202)
            Parameter_array_GC2X_R3(479, 0) = CType((frmGovernor.udDroop1.Value * Parameter_array_GC2X_R3(479, 5)), UInt16)
            Parameter_array_GC2X_R3(480, 0) = CType((frmGovernor.udGenSetSpeed.Value * Parameter_array_GC2X_R3(480, 5)), UInt16)
            ' PID gains, dither, trigger and load factors, first for the generator and then for
            ' the engine, are each scaled by their own row factor into UInt16. Fractional gains
            ' depend on the factor to keep their precision: 0.35 with a factor of 100 becomes 35,
            ' but with a factor of 1 it rounds to 0.
            Parameter_array_GC2X_R3(481, 0) = CType((frmGovernor.udGenPIDKp.Value * Parameter_array_GC2X_R3(481, 5)), UInt16)
            Parameter_array_GC2X_R3(482, 0) = CType((frmGovernor.udGenPIDKi.Value * Parameter_array_GC2X_R3(482, 5)), UInt16)
            Parameter_array_GC2X_R3(483, 0) = CType((frmGovernor.udGenPIDKd.Value * Parameter_array_GC2X_R3(483, 5)), UInt16)
            Parameter_array_GC2X_R3(484, 0) = CType((frmGovernor.udGenDither.Value * Parameter_array_GC2X_R3(484, 5)), UInt16)
            Parameter_array_GC2X_R3(485, 0) = CType((frmGovernor.udGenGSTrigger.Value * Parameter_array_GC2X_R3(485, 5)), UInt16)
            Parameter_array_GC2X_R3(486, 0) = CType((frmGovernor.udGenLoadFact.Value * Parameter_array_GC2X_R3(486, 5)), UInt16)
            Parameter_array_GC2X_R3(487, 0) = CType((frmGovernor.udGenUnloadFact.Value * Parameter_array_GC2X_R3(487, 5)), UInt16)
            Parameter_array_GC2X_R3(488, 0) = CType((frmGovernor.udEngSetSpeed.Value * Parameter_array_GC2X_R3(488, 5)), UInt16)
            Parameter_array_GC2X_R3(489, 0) = CType((frmGovernor.udEngPIDKp.Value * Parameter_array_GC2X_R3(489, 5)), UInt16)
            Parameter_array_GC2X_R3(490, 0) = CType((frmGovernor.udEngPIDKi.Value * Parameter_array_GC2X_R3(490, 5)), UInt16)
            Parameter_array_GC2X_R3(491, 0) = CType((frmGovernor.udEngPIDKd.Value * Parameter_array_GC2X_R3(491, 5)), UInt16)
            Parameter_array_GC2X_R3(492, 0) = CType((frmGovernor.udEngDither.Value * Parameter_array_GC2X_R3(492, 5)), UInt16)
            Parameter_array_GC2X_R3(493, 0) = CType((frmGovernor.udEngGSTrigger.Value * Parameter_array_GC2X_R3(493, 5)), UInt16)
            Parameter_array_GC2X_R3(494, 0) = CType((frmGovernor.udEngLoadFact.Value * Parameter_array_GC2X_R3(494, 5)), UInt16)
            Parameter_array_GC2X_R3(495, 0) = CType((frmGovernor.udEngUnloadFact.Value * Parameter_array_GC2X_R3(495, 5)), UInt16)
            Parameter_array_GC2X_R3(496, 0) = CType((frmGovernor.udCrankBoost1.Value * Parameter_array_GC2X_R3(496, 5)), UInt16)
            Parameter_array_GC2X_R3(497, 0) = CType((frmGovernor.udInitLowSpdDelay.Value * Parameter_array_GC2X_R3(497, 5)), UInt16)
            Parameter_array_GC2X_R3(498, 0) = CType((frmGovernor.udInitLowSpd.Value * Parameter_array_GC2X_R3(498, 5)), UInt16)
            Parameter_array_GC2X_R3(499, 0) = CType((frmGovernor.udPidTrigSpd.Value * Parameter_array_GC2X_R3(499, 5)), UInt16)
            Parameter_array_GC2X_R3(500, 0) = CType((frmGovernor.udRampUpTime.Value * Parameter_array_GC2X_R3(500, 5)), UInt16)
            Parameter_array_GC2X_R3(501, 0) = CType((frmGovernor.udPIDOnTime.Value * Parameter_array_GC2X_R3(501, 5)), UInt16)
            Parameter_array_GC2X_R3(502, 0) = CType((frmGovernor.udRunSteps.Value * Parameter_array_GC2X_R3(502, 5)), UInt16)


            ' ReDim without Preserve discards the previous names and allocates 22 elements,
            ' indices 0 to 21. The loop fills 0 to 20 with 20-character blank strings, and index
            ' 21 stays Nothing.
            ReDim Aux_Inputs_Strings(21)
            For count = 0 To 20
                Aux_Inputs_Strings(count) = "                    "
            Next
            Dim numberOfSpaces As Integer

            ' The / operator gives a Double that is assigned back to an Integer. For the
            ' 20-character blank it is 10, and the next line turns it into 0, so every name is
            ' placed at the start of its string.
            numberOfSpaces = Aux_Inputs_Strings(0).Length / 2
            numberOfSpaces = 10 - numberOfSpaces

            ' Remove deletes as many blanks as the name has characters, and Insert puts the name
            ' in their place, keeping the total length at 20. A name of "FUEL" becomes FUEL
            ' followed by 16 spaces, and an empty name leaves 20 spaces. A name longer than 20
            ' characters makes Remove throw ArgumentOutOfRangeException, which leads to the Catch
            ' and a False result.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).Remove(numberOfSpaces, (DigitalInputs.tbDIAName.Text.Length))
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).Insert(numberOfSpaces, DigitalInputs.tbDIAName.Text)

            ' Each following slot repeats the same pad-and-insert steps. Slots 0 to 8 take the
            ' nine DigitalInputs names in the same order as their parameter rows.
            numberOfSpaces = Aux_Inputs_Strings(1).Length / 2
            numberOfSpaces = 10 - numberOfSpaces


            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).Remove(numberOfSpaces, (DigitalInputs.tbDIBName.Text.Length))
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).Insert(numberOfSpaces, DigitalInputs.tbDIBName.Text)

            numberOfSpaces = Aux_Inputs_Strings(2).Length / 2
            numberOfSpaces = 10 - numberOfSpaces


            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).Remove(numberOfSpaces, (DigitalInputs.tbDICName.Text.Length))
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).Insert(numberOfSpaces, DigitalInputs.tbDICName.Text)

            numberOfSpaces = Aux_Inputs_Strings(3).Length / 2
            numberOfSpaces = 10 - numberOfSpaces


            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).Remove(numberOfSpaces, (DigitalInputs.tbDIDName.Text.Length))
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).Insert(numberOfSpaces, DigitalInputs.tbDIDName.Text)

            numberOfSpaces = Aux_Inputs_Strings(4).Length / 2
            numberOfSpaces = 10 - numberOfSpaces


            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).Remove(numberOfSpaces, (DigitalInputs.tbDIEName.Text.Length))
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).Insert(numberOfSpaces, DigitalInputs.tbDIEName.Text)


            numberOfSpaces = Aux_Inputs_Strings(5).Length / 2
            numberOfSpaces = 10 - numberOfSpaces


            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).Remove(numberOfSpaces, (DigitalInputs.tbDI2FName.Text.Length))
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).Insert(numberOfSpaces, DigitalInputs.tbDI2FName.Text)

            numberOfSpaces = Aux_Inputs_Strings(6).Length / 2
            numberOfSpaces = 10 - numberOfSpaces


            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).Remove(numberOfSpaces, (DigitalInputs.tbDI2GName.Text.Length))
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).Insert(numberOfSpaces, DigitalInputs.tbDI2GName.Text)

            numberOfSpaces = Aux_Inputs_Strings(7).Length / 2
            numberOfSpaces = 10 - numberOfSpaces


            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).Remove(numberOfSpaces, (DigitalInputs.tbDI2HName.Text.Length))
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).Insert(numberOfSpaces, DigitalInputs.tbDI2HName.Text)

            numberOfSpaces = Aux_Inputs_Strings(8).Length / 2
            numberOfSpaces = 10 - numberOfSpaces


            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).Remove(numberOfSpaces, (DigitalInputs.tbDI2IName.Text.Length))
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).Insert(numberOfSpaces, DigitalInputs.tbDI2IName.Text)


            numberOfSpaces = Aux_Inputs_Strings(9).Length / 2
            numberOfSpaces = 10 - numberOfSpaces


            ' Slots 9 to 19 take the sensor-related input names from InputSensorCalib, ordered
            ' like their blocks in the parameter rows.
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).Remove(numberOfSpaces, (InputSensorCalib.tbDIFName.Text.Length))
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).Insert(numberOfSpaces, InputSensorCalib.tbDIFName.Text)

            numberOfSpaces = Aux_Inputs_Strings(10).Length / 2
            numberOfSpaces = 10 - numberOfSpaces


            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).Remove(numberOfSpaces, (InputSensorCalib.tbDIHName.Text.Length))
            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).Insert(numberOfSpaces, InputSensorCalib.tbDIHName.Text)

            numberOfSpaces = Aux_Inputs_Strings(11).Length / 2
            numberOfSpaces = 10 - numberOfSpaces


            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).Remove(numberOfSpaces, (InputSensorCalib.tbEngTempDIName.Text.Length))
            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).Insert(numberOfSpaces, InputSensorCalib.tbEngTempDIName.Text)

            numberOfSpaces = Aux_Inputs_Strings(12).Length / 2
            numberOfSpaces = 10 - numberOfSpaces


            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).Remove(numberOfSpaces, (InputSensorCalib.tbDIMName.Text.Length))
            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).Insert(numberOfSpaces, InputSensorCalib.tbDIMName.Text)


            numberOfSpaces = Aux_Inputs_Strings(13).Length / 2
            numberOfSpaces = 10 - numberOfSpaces


            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).Remove(numberOfSpaces, (InputSensorCalib.tbDINName.Text.Length))
            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).Insert(numberOfSpaces, InputSensorCalib.tbDINName.Text)

            numberOfSpaces = Aux_Inputs_Strings(14).Length / 2
            numberOfSpaces = 10 - numberOfSpaces


            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).Remove(numberOfSpaces, (InputSensorCalib.tbDIOName.Text.Length))
            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).Insert(numberOfSpaces, InputSensorCalib.tbDIOName.Text)

            numberOfSpaces = Aux_Inputs_Strings(15).Length / 2
            numberOfSpaces = 10 - numberOfSpaces


            ' Slot 15 holds the S4 digital-input name, which has the same 20-character limit as
            ' the others.
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).Remove(numberOfSpaces, (InputSensorCalib.tbS4DigitalInputName.Text.Length))
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).Insert(numberOfSpaces, InputSensorCalib.tbS4DigitalInputName.Text)

            numberOfSpaces = Aux_Inputs_Strings(16).Length / 2
            numberOfSpaces = 10 - numberOfSpaces

            ' Slots 16 to 19 hold the auxiliary names for S1, S2, S3 and S4 in that order.
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).Remove(numberOfSpaces, (InputSensorCalib.tbS1AuxiliaryName.Text.Length))
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).Insert(numberOfSpaces, InputSensorCalib.tbS1AuxiliaryName.Text)

            numberOfSpaces = Aux_Inputs_Strings(17).Length / 2
            numberOfSpaces = 10 - numberOfSpaces

            Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).Remove(numberOfSpaces, (InputSensorCalib.tbS2AuxName.Text.Length))
            Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).Insert(numberOfSpaces, InputSensorCalib.tbS2AuxName.Text)


            numberOfSpaces = Aux_Inputs_Strings(18).Length / 2
            numberOfSpaces = 10 - numberOfSpaces

            Aux_Inputs_Strings(18) = Aux_Inputs_Strings(18).Remove(numberOfSpaces, (InputSensorCalib.tbS3AuxSensorAlarmName.Text.Length))
            Aux_Inputs_Strings(18) = Aux_Inputs_Strings(18).Insert(numberOfSpaces, InputSensorCalib.tbS3AuxSensorAlarmName.Text)

            numberOfSpaces = Aux_Inputs_Strings(19).Length / 2
            numberOfSpaces = 10 - numberOfSpaces

            Aux_Inputs_Strings(19) = Aux_Inputs_Strings(19).Remove(numberOfSpaces, (InputSensorCalib.tbS4AuxSensorAlarmName.Text.Length))
            Aux_Inputs_Strings(19) = Aux_Inputs_Strings(19).Insert(numberOfSpaces, InputSensorCalib.tbS4AuxSensorAlarmName.Text)

            numberOfSpaces = Aux_Inputs_Strings(20).Length / 2
            numberOfSpaces = 10 - numberOfSpaces

            ' The last filled slot, 20, holds the profile id from frmModule. It is padded the same
            ' way, so the id is also limited to 20 characters.
            Aux_Inputs_Strings(20) = Aux_Inputs_Strings(20).Remove(numberOfSpaces, (frmModule.tbProfileId.Text.Length))
            Aux_Inputs_Strings(20) = Aux_Inputs_Strings(20).Insert(numberOfSpaces, frmModule.tbProfileId.Text)


        Catch ex As Exception
            ' The exception detail is not passed on. The False result is the only signal, and it
            ' does not say which control or step failed.
            Return False
        End Try

        ' This is reached only when every assignment above has completed, so True means every row
        ' and name slot written in this method reflects the current form contents.
        Return True
    End Function

End Module
