' Copies every setting shown on the configuration forms into column 3 of the first table of
' frmMain.FileSavingDataSet, with one parameter at each fixed row index. Up-down values are
' multiplied by the scale factor in column 5 of ParameterArray_GC2111_R4 and converted to 16-bit
' integers. Check boxes and combo boxes are stored as their CheckState or SelectedIndex, and some
' combo texts pass through GetIntegerFromString. Ten-point sensor calibration curves fill the row
' ranges left between the sensor sections. Eighteen names are padded into 20-character strings in
' the shared Aux_Inputs_Strings array and written to the last rows. The function returns True on
' completion; any exception stops the copy at the failing row and returns False, and rows already
' written keep their new values.
Partial Module M_GC2111__R4

    ''' <summary>
    ''' Runs against a table that must already have at least 411 rows with a fourth column, because
    ''' the highest row written is 410 and every assignment uses a fixed index. Nothing is validated
    ''' first. Rows are overwritten one at a time in the order below, so a failure part way leaves
    ''' the table holding a mix of new and previous values.
    ''' </summary>
    Public Function FinaliseXmlConfig_GC2111_R4() As Boolean

        ' Counter for the two passes over Aux_Inputs_Strings, each running 0 to 17; UInt16 covers
        ' that range.
        Dim i As UInt16
        ' Many conversions below can throw. Convert.ToUInt16 rejects negatives and anything above
        ' 65535, Convert.ToInt16 rejects anything outside -32768 to 32767, Integer.Parse and
        ' Double.Parse reject non-numeric or empty text, and calling ToString on a combo's
        ' SelectedItem when nothing is selected raises NullReferenceException. Every one of these
        ' ends in the Catch below.
        Try

            ' MODULE CONFIGURATION PARAMETERS
            frmMain.FileSavingDataSet.Tables(0).Rows(0).Item(3) = 1
            ' Row 0 has just been forced to the constant 1 regardless of the form. From here on
            ' each row takes a control value. A combo with nothing selected reports SelectedIndex
            ' -1, which Convert.ToUInt16 refuses, so an empty selection here ends the save with
            ' False.
            frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3) = Convert.ToUInt16(frmModule.cbPowerOnMode.SelectedIndex)
            ' Converting CheckState goes through its enum value: Unchecked gives 0, Checked 1 and
            ' Indeterminate 2. A three-state box can therefore store 2.
            frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3) = Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(3).Item(3) = Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState)
            ' Contrast is stored signed and unscaled. Convert.ToInt16 rounds the Decimal to the
            ' nearest integer, with ties going to the even neighbour, so 7.5 becomes 8 and 6.5
            ' becomes 6.
            frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3) = Convert.ToInt16(frmModule.udContrast.Value)
            frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3) = Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3) = Convert.ToUInt16(frmModule.cbCommMode.SelectedIndex)
            ' The slave address is stored as entered, without a scale factor, so any value from 0
            ' to 65535 is accepted here.
            frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3) = Convert.ToUInt16(frmModule.udMBSlave.Value)
            ' Baud rate and parity are saved as list positions, not as rates or codes. Reordering
            ' the combo's items therefore changes what the file holds for the same visible choice.
            frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3) = Convert.ToUInt16(frmModule.cbMBBaudrate.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3) = Convert.ToUInt16(frmModule.cbParityBit.SelectedIndex)

            ' DPF
            frmMain.FileSavingDataSet.Tables(0).Rows(10).Item(3) = Convert.ToUInt16(frmModule.chBtsEn.CheckState)
            ' Scaled rows follow one pattern: the up-down's Decimal is multiplied by the factor in
            ' column 5 of a ParameterArray_GC2111_R4 entry, then rounded into 16 bits. If that
            ' factor were 10, a threshold of 12.5 would store 125. These DPF values use
            ' Convert.ToInt16, so the product must fit the signed range rather than the unsigned
            ' one used in most later sections.
            frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3) = Convert.ToInt16(frmModule.udBtsTh.Value * ParameterArray_GC2111_R4(11, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3) = Convert.ToInt16(frmModule.udBtsDelay.Value * ParameterArray_GC2111_R4(12, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3) = Convert.ToInt16(frmModule.udBtsDGDuratn.Value * ParameterArray_GC2111_R4(13, 5))
            ' This control is read through CheckState, so its row receives 0, 1 or 2 like the
            ' check boxes around it.
            frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3) = Convert.ToUInt16(frmModule.cbCyclicDGMode.CheckState)
            ' The cyclic off and on durations are stored separately with their own factors.
            ' Nothing here relates one to the other.
            frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3) = Convert.ToInt16(frmModule.udCyclicDGModeOff.Value * ParameterArray_GC2111_R4(15, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3) = Convert.ToInt16(frmModule.udCyclicDGModeOn.Value * ParameterArray_GC2111_R4(16, 5))

            ' NIGHT MODE
            frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3) = Convert.ToUInt16(frmModule.chNightModeEnable.CheckState)
            ' Packs the start time as hours times 100 plus minutes, so 22:30 gives 2230 and 06:05
            ' gives 605. Only the hour and minute of the picker's Value are read, so its date part
            ' has no effect. The packed number is kept in NightModeStartTime, which outlives this
            ' call, before being stored.
            NightModeStartTime = (frmModule.dpNIghtModeStartTime.Value.Hour * 100) + frmModule.dpNIghtModeStartTime.Value.Minute
            ' The row index here comes from NumberOfAuxiliaryStings rather than a literal. The
            ' packed time lands at whatever index that value holds when this line runs.
            frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3) = Convert.ToUInt16(NightModeStartTime)
            ' The off duration uses the signed scaled pattern, so its product must stay within
            ' -32768 to 32767.
            frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3) = Convert.ToInt16(frmModule.udNIghtModeOffDuration.Value * ParameterArray_GC2111_R4(19, 5))

            ' Digital inputs configuration
            frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 27)
            ' For inputs A to E, polarity, action and activation are assigned as plain Integers
            ' without Convert.ToUInt16. An empty selection therefore stores -1 in the row instead
            ' of raising an error.
            frmMain.FileSavingDataSet.Tables(0).Rows(21).Item(3) = DigitalInputs.cbDIAPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3) = DigitalInputs.cbDIAAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3) = DigitalInputs.cbDIAActiv.SelectedIndex
            ' The delay goes through Convert.ToUInt16, so a negative scaled delay ends the save
            ' with False.
            frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * ParameterArray_GC2111_R4(31, 5))


            frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 27)
            frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3) = DigitalInputs.cbDIBPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3) = DigitalInputs.cbDIBAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3) = DigitalInputs.cbDIBActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * ParameterArray_GC2111_R4(36, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 27)
            frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3) = DigitalInputs.cbDICPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3) = DigitalInputs.cbDICAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3) = DigitalInputs.cbDICActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * ParameterArray_GC2111_R4(41, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 27)
            frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3) = DigitalInputs.cbDIDPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3) = DigitalInputs.cbDIDAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3) = DigitalInputs.cbDIDActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * ParameterArray_GC2111_R4(46, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 27)
            frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3) = DigitalInputs.cbDIEPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(42).Item(3) = DigitalInputs.cbDIEAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(43).Item(3) = DigitalInputs.cbDIEActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(44).Item(3) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * ParameterArray_GC2111_R4(51, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(45).Item(3) = GetIntegerFromString(DigitalInputs.cbDI2FSource.SelectedItem.ToString, 27)
            ' From input F onward, the three list positions go through Convert.ToUInt16. An empty
            ' selection (-1) therefore raises OverflowException here, where inputs A to E would
            ' store -1.
            frmMain.FileSavingDataSet.Tables(0).Rows(46).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2FPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(47).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2FAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(48).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2FActiv.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(49).Item(3) = Convert.ToUInt16(DigitalInputs.udDI2FDelay.Value * ParameterArray_GC2111_R4(49, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(50).Item(3) = GetIntegerFromString(DigitalInputs.cbDI2GSource.SelectedItem.ToString, 27)
            frmMain.FileSavingDataSet.Tables(0).Rows(51).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2GPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(52).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2GAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(53).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2GActiv.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(54).Item(3) = Convert.ToUInt16(DigitalInputs.udDI2GDelay.Value * ParameterArray_GC2111_R4(54, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(55).Item(3) = GetIntegerFromString(DigitalInputs.cbDI2HSource.SelectedItem.ToString, 27)
            frmMain.FileSavingDataSet.Tables(0).Rows(56).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2HPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(57).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2HAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(58).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2HActiv.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(59).Item(3) = Convert.ToUInt16(DigitalInputs.udDI2HDelay.Value * ParameterArray_GC2111_R4(59, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(60).Item(3) = GetIntegerFromString(DigitalInputs.cbDI2ISource.SelectedItem.ToString, 27)
            frmMain.FileSavingDataSet.Tables(0).Rows(61).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2IPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(62).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2IAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(63).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2IActiv.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(64).Item(3) = Convert.ToUInt16(DigitalInputs.udDI2IDelay.Value * ParameterArray_GC2111_R4(64, 5))

            ' Lop configuration
            frmMain.FileSavingDataSet.Tables(0).Rows(65).Item(3) = Convert.ToUInt16(InputSensorCalib.cbAnalogLOPResSource.SelectedIndex)

            ' The LOP section holds its analog source at row 65 and a five-row digital-input block
            ' at rows 66 to 70. Shutdown and warning flags with their thresholds follow, up to row
            ' 75. Rows 76 to 95 are filled by the calibration loop further down.
            frmMain.FileSavingDataSet.Tables(0).Rows(66).Item(3) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 27)
            frmMain.FileSavingDataSet.Tables(0).Rows(67).Item(3) = Convert.ToUInt16(InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(68).Item(3) = Convert.ToUInt16(InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(69).Item(3) = Convert.ToUInt16(InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex)
            ' The delay and thresholds in this section are all unsigned, so each scaled value must
            ' be between 0 and 65535.
            frmMain.FileSavingDataSet.Tables(0).Rows(70).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * ParameterArray_GC2111_R4(70, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(71).Item(3) = Convert.ToUInt16(InputSensorCalib.chLOPShutDownEnable.CheckState)
            ' The shutdown and warning thresholds are stored independently. Nothing here keeps one
            ' above or below the other.
            frmMain.FileSavingDataSet.Tables(0).Rows(72).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPShutDownThreshold.Value * ParameterArray_GC2111_R4(72, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(73).Item(3) = Convert.ToUInt16(InputSensorCalib.chLOPLevelWarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(74).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPWarningThreshold.Value * ParameterArray_GC2111_R4(74, 5))
            ' The oil alarm flag closes the LOP block at row 75, just before the calibration rows
            ' begin.
            frmMain.FileSavingDataSet.Tables(0).Rows(75).Item(3) = Convert.ToUInt16(InputSensorCalib.chOilAlarm.CheckState)

            ' Flo configuration
            frmMain.FileSavingDataSet.Tables(0).Rows(96).Item(3) = Convert.ToUInt16(InputSensorCalib.cbAnalogFLSSource.SelectedIndex)
            ' The fuel section starts at row 96, and its digital-input block fills rows 97 to 101.
            ' Rows 111 to 130, between this section and the temperature section at 131, come from
            ' the calibration loop.
            frmMain.FileSavingDataSet.Tables(0).Rows(97).Item(3) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 27)
            frmMain.FileSavingDataSet.Tables(0).Rows(98).Item(3) = Convert.ToUInt16(InputSensorCalib.cbDIHPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(99).Item(3) = Convert.ToUInt16(InputSensorCalib.cbDIHAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(100).Item(3) = Convert.ToUInt16(InputSensorCalib.cbDIHActiv.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(101).Item(3) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * ParameterArray_GC2111_R4(101, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(102).Item(3) = Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState)
            ' The fuel shutdown and notification thresholds each have their own factor and are
            ' written independently of their enable flags. A threshold is stored even when its
            ' flag is off.
            frmMain.FileSavingDataSet.Tables(0).Rows(103).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * ParameterArray_GC2111_R4(103, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(104).Item(3) = Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(105).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * ParameterArray_GC2111_R4(105, 5))
            ' Capacity, the theft threshold and consumption use the same multiply-then-round
            ' scaling as the thresholds.
            frmMain.FileSavingDataSet.Tables(0).Rows(106).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * ParameterArray_GC2111_R4(106, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(107).Item(3) = Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(108).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * ParameterArray_GC2111_R4(108, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(109).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelConsumptn.Value * ParameterArray_GC2111_R4(109, 5))
            ' Row 110 is set to the constant 1 whatever the form shows.
            frmMain.FileSavingDataSet.Tables(0).Rows(110).Item(3) = 1

            ' Hwt configuration
            frmMain.FileSavingDataSet.Tables(0).Rows(131).Item(3) = Convert.ToUInt16(InputSensorCalib.cbAnalogHwtSource.SelectedIndex)
            ' The temperature section starts at row 131, with its digital-input block at rows 132
            ' to 136. Rows 140 to 159 are left for the calibration loop.
            frmMain.FileSavingDataSet.Tables(0).Rows(132).Item(3) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 27)
            frmMain.FileSavingDataSet.Tables(0).Rows(133).Item(3) = Convert.ToUInt16(InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(134).Item(3) = Convert.ToUInt16(InputSensorCalib.cbEngineTempDIAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(135).Item(3) = Convert.ToUInt16(InputSensorCalib.cbEngineTempDIActivation.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(136).Item(3) = Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * ParameterArray_GC2111_R4(136, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(137).Item(3) = Convert.ToUInt16(InputSensorCalib.cbTempAction.SelectedIndex)
            ' The action is stored as a list position and the threshold as a scaled unsigned
            ' value. A threshold that scales below zero cannot be saved.
            frmMain.FileSavingDataSet.Tables(0).Rows(138).Item(3) = Convert.ToUInt16(InputSensorCalib.udTempThres.Value * ParameterArray_GC2111_R4(138, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(139).Item(3) = Convert.ToUInt16(InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState)

            ' S1 configuration
            frmMain.FileSavingDataSet.Tables(0).Rows(160).Item(3) = Convert.ToUInt16(InputSensorCalib.cbS1SensorSelection.SelectedIndex)

            ' The S1 section holds its selection at row 160 and its digital-input block at rows
            ' 161 to 165. Shelter thresholds and timings occupy rows 166 to 170, and rows 171 to
            ' 190 take calibration points.
            frmMain.FileSavingDataSet.Tables(0).Rows(161).Item(3) = GetIntegerFromString(InputSensorCalib.cbDIMSource.SelectedItem.ToString, 27)
            frmMain.FileSavingDataSet.Tables(0).Rows(162).Item(3) = Convert.ToUInt16(InputSensorCalib.cbDIMPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(163).Item(3) = Convert.ToUInt16(InputSensorCalib.cbDIMAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(164).Item(3) = Convert.ToUInt16(InputSensorCalib.cbDIMActiv.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(165).Item(3) = Convert.ToUInt16(InputSensorCalib.udDIMDelay.Value * ParameterArray_GC2111_R4(165, 5))

            ' The high and low shelter thresholds are written independently. No ordering between
            ' them is enforced here.
            frmMain.FileSavingDataSet.Tables(0).Rows(166).Item(3) = Convert.ToUInt16(InputSensorCalib.udS1ShelterHighThreshold.Value * ParameterArray_GC2111_R4(166, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(167).Item(3) = Convert.ToUInt16(InputSensorCalib.udS1ShelterLowThreshold.Value * ParameterArray_GC2111_R4(167, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(168).Item(3) = Convert.ToUInt16(InputSensorCalib.udS1ShelterMonitoringDelay.Value * ParameterArray_GC2111_R4(168, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(169).Item(3) = Convert.ToUInt16(InputSensorCalib.udS1ShelterDGRunDuration.Value * ParameterArray_GC2111_R4(169, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(170).Item(3) = Convert.ToUInt16(InputSensorCalib.chS1ShelterNotification.CheckState)

            ' S2 configuration
            frmMain.FileSavingDataSet.Tables(0).Rows(191).Item(3) = Convert.ToUInt16(InputSensorCalib.cbS2SensorSelection.SelectedIndex)

            ' The S2 section holds its selection at row 191, its digital-input block at rows 192
            ' to 196, and action, threshold, threshold type and circuit alarm at rows 197 to 200.
            ' Rows 201 to 220 take calibration points.
            frmMain.FileSavingDataSet.Tables(0).Rows(192).Item(3) = GetIntegerFromString(InputSensorCalib.cbDINSource.SelectedItem.ToString, 27)
            frmMain.FileSavingDataSet.Tables(0).Rows(193).Item(3) = Convert.ToUInt16(InputSensorCalib.cbDINPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(194).Item(3) = Convert.ToUInt16(InputSensorCalib.cbDINAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(195).Item(3) = Convert.ToUInt16(InputSensorCalib.cbDINActiv.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(196).Item(3) = Convert.ToUInt16(InputSensorCalib.udDINDelay.Value * ParameterArray_GC2111_R4(196, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(197).Item(3) = Convert.ToUInt16(InputSensorCalib.cbS2Action.SelectedIndex)
            ' The threshold type is stored as a list position in the row after the scaled
            ' threshold. Reordering that combo changes the saved meaning.
            frmMain.FileSavingDataSet.Tables(0).Rows(198).Item(3) = Convert.ToUInt16(InputSensorCalib.udS2Threshold.Value * ParameterArray_GC2111_R4(198, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(199).Item(3) = Convert.ToUInt16(InputSensorCalib.cbS2ThresholdType.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(200).Item(3) = Convert.ToUInt16(InputSensorCalib.chS2CktAlarm.CheckState)

            ' LOPcur configuration
            frmMain.FileSavingDataSet.Tables(0).Rows(221).Item(3) = Convert.ToUInt16(InputSensorCalib.cbLOPCurrSelectn.SelectedIndex)

            ' The current-based LOP section holds its selection at row 221 and its digital-input
            ' block at rows 222 to 226. Flags and thresholds occupy rows 227 to 231, and rows 232
            ' to 251 take calibration points.
            frmMain.FileSavingDataSet.Tables(0).Rows(222).Item(3) = GetIntegerFromString(InputSensorCalib.cbDIOSource.SelectedItem.ToString, 27)
            frmMain.FileSavingDataSet.Tables(0).Rows(223).Item(3) = Convert.ToUInt16(InputSensorCalib.cbDIOPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(224).Item(3) = Convert.ToUInt16(InputSensorCalib.cbDIOAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(225).Item(3) = Convert.ToUInt16(InputSensorCalib.cbDIOActivation.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(226).Item(3) = Convert.ToUInt16(InputSensorCalib.udDIODelay.Value * ParameterArray_GC2111_R4(226, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(227).Item(3) = Convert.ToUInt16(InputSensorCalib.chLOPCurShtEn.CheckState)
            ' The shutdown and warning thresholds are scaled unsigned values written regardless of
            ' whether their enable boxes are checked.
            frmMain.FileSavingDataSet.Tables(0).Rows(228).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPCurShtThresh.Value * ParameterArray_GC2111_R4(228, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(229).Item(3) = Convert.ToUInt16(InputSensorCalib.chLOPCurWarnEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(230).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPCurWarnThresh.Value * ParameterArray_GC2111_R4(230, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(231).Item(3) = Convert.ToUInt16(InputSensorCalib.chLOPCurCktAlarm.CheckState)


            ' S4 configuration
            frmMain.FileSavingDataSet.Tables(0).Rows(252).Item(3) = Convert.ToUInt16(InputSensorCalib.cbS4SensorSelection.SelectedIndex)
            ' The S4 section holds only a selection at row 252 and a digital-input block at rows
            ' 253 to 257. It has no calibration rows.
            frmMain.FileSavingDataSet.Tables(0).Rows(253).Item(3) = GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString, 27)

            frmMain.FileSavingDataSet.Tables(0).Rows(254).Item(3) = Convert.ToUInt16(InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(255).Item(3) = Convert.ToUInt16(InputSensorCalib.cbS4DigitalInputAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(256).Item(3) = Convert.ToUInt16(InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(257).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4DigitalInputDelay.Value * ParameterArray_GC2111_R4(257, 5))

            ' Sensor polynomials
            For j As Integer = 0 To 9 Step 1
                ' Each pass j stores the j-th of ten calibration points for six curves. The x
                ' value goes at base + 2j and the y value at base + 2j + 1. For LOP, j = 0 writes
                ' rows 76 and 77 and j = 9 writes rows 94 and 95, exactly filling the gap before
                ' the fuel section at 96. The same stride fills rows 111–130, 140–159, 171–190,
                ' 201–220 and 232–251.
                frmMain.FileSavingDataSet.Tables(0).Rows(140 + (2 * j)).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(j).Text))
                ' Temperature y values get 273 added before rounding to Int16, so 25 stores 298
                ' and -40 stores 233. A fraction is rounded with ties to even: 25.5 + 273 = 298.5
                ' stores 298.
                frmMain.FileSavingDataSet.Tables(0).Rows(141 + (2 * j)).Item(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbETy(j).Text) + 273)
                ' Most x values are parsed with Integer.Parse. Text such as 1.5, or an empty box,
                ' throws, and the save returns False.
                frmMain.FileSavingDataSet.Tables(0).Rows(111 + (2 * j)).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(j).Text))
                ' Every fuel y value is scaled by the factor of entry 112, so all ten points of
                ' that curve share one scale. The same holds for LOP with entry 77 and S2 with
                ' entry 202.
                frmMain.FileSavingDataSet.Tables(0).Rows(112 + (2 * j)).Item(3) = Convert.ToUInt16((Double.Parse(InputSensorCalib.tbFLSy(j).Text) * ParameterArray_GC2111_R4(112, 5)))
                frmMain.FileSavingDataSet.Tables(0).Rows(76 + (2 * j)).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(j).Text))
                frmMain.FileSavingDataSet.Tables(0).Rows(77 + (2 * j)).Item(3) = Convert.ToUInt16((Double.Parse(InputSensorCalib.tbLOPy(j).Text) * ParameterArray_GC2111_R4(77, 5)))
                frmMain.FileSavingDataSet.Tables(0).Rows(171 + (2 * j)).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbS1x(j).Text))
                ' S1 y values receive the same +273 shift and signed conversion as the temperature
                ' curve.
                frmMain.FileSavingDataSet.Tables(0).Rows(172 + (2 * j)).Item(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS1y(j).Text) + 273)
                frmMain.FileSavingDataSet.Tables(0).Rows(201 + (2 * j)).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbS2x(j).Text))
                frmMain.FileSavingDataSet.Tables(0).Rows(202 + (2 * j)).Item(3) = Convert.ToUInt16((Double.Parse(InputSensorCalib.tbS2y(j).Text) * ParameterArray_GC2111_R4(202, 5)))
                ' Both coordinates of the current-based LOP curve are parsed as Double and scaled.
                ' The other curves store x as an unscaled whole number.
                frmMain.FileSavingDataSet.Tables(0).Rows(232 + (2 * j)).Item(3) = Convert.ToUInt16((Double.Parse(InputSensorCalib.tbLOPCurrx(j).Text) * ParameterArray_GC2111_R4(232, 5)))
                frmMain.FileSavingDataSet.Tables(0).Rows(233 + (2 * j)).Item(3) = Convert.ToUInt16((Double.Parse(InputSensorCalib.tbLOPCurry(j).Text) * ParameterArray_GC2111_R4(233, 5)))
            Next


            ' DIGITAL OUTPUTS
            frmMain.FileSavingDataSet.Tables(0).Rows(258).Item(3) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 123)
            ' Because polarity is derived from the item text rather than its position, changing
            ' the combo's item order does not change the saved value for the same text.
            frmMain.FileSavingDataSet.Tables(0).Rows(259).Item(3) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(260).Item(3) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 123)
            frmMain.FileSavingDataSet.Tables(0).Rows(261).Item(3) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(262).Item(3) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 123)
            frmMain.FileSavingDataSet.Tables(0).Rows(263).Item(3) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(264).Item(3) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 123)
            frmMain.FileSavingDataSet.Tables(0).Rows(265).Item(3) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(266).Item(3) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 123)
            frmMain.FileSavingDataSet.Tables(0).Rows(267).Item(3) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(268).Item(3) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 123)
            frmMain.FileSavingDataSet.Tables(0).Rows(269).Item(3) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(270).Item(3) = GetIntegerFromString(frmOutputs.cbDOGSource.SelectedItem.ToString, 123)
            frmMain.FileSavingDataSet.Tables(0).Rows(271).Item(3) = GetIntegerFromString(frmOutputs.cbDOGPol.SelectedItem.ToString, 167)


            ' DIGITAL OUTPUTS
            frmMain.FileSavingDataSet.Tables(0).Rows(272).Item(3) = GetIntegerFromString(frmOutputs.cbDOPfcASource.SelectedItem.ToString, 123)
            frmMain.FileSavingDataSet.Tables(0).Rows(273).Item(3) = GetIntegerFromString(frmOutputs.cbDOPfcAPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(274).Item(3) = GetIntegerFromString(frmOutputs.cbDOPfcBSource.SelectedItem.ToString, 123)
            frmMain.FileSavingDataSet.Tables(0).Rows(275).Item(3) = GetIntegerFromString(frmOutputs.cbDOPfcBPol.SelectedItem.ToString, 167)


            ' TIMERS PARAMETERS
            frmMain.FileSavingDataSet.Tables(0).Rows(276).Item(3) = Convert.ToUInt16(frmTimers.udCrankTime.Value * ParameterArray_GC2111_R4(276, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(277).Item(3) = Convert.ToUInt16(frmTimers.udCrankRest.Value * ParameterArray_GC2111_R4(277, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(278).Item(3) = Convert.ToUInt16(frmTimers.udManStartDelay.Value * ParameterArray_GC2111_R4(278, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(279).Item(3) = Convert.ToUInt16(frmTimers.udAutoStartDelay.Value * ParameterArray_GC2111_R4(279, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(280).Item(3) = Convert.ToUInt16(frmTimers.udMonOn.Value * ParameterArray_GC2111_R4(280, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(281).Item(3) = Convert.ToUInt16(frmTimers.udMainsTrans.Value * ParameterArray_GC2111_R4(281, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(282).Item(3) = Convert.ToUInt16(frmTimers.udGenTrans.Value * ParameterArray_GC2111_R4(282, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(283).Item(3) = Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * ParameterArray_GC2111_R4(283, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(284).Item(3) = Convert.ToUInt16(frmTimers.udReturnDelay.Value * ParameterArray_GC2111_R4(284, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(285).Item(3) = Convert.ToUInt16(frmTimers.udCoolTime.Value * ParameterArray_GC2111_R4(285, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(286).Item(3) = Convert.ToUInt16(frmTimers.udFailStop.Value * ParameterArray_GC2111_R4(286, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(287).Item(3) = Convert.ToUInt16(frmTimers.udStopSol.Value * ParameterArray_GC2111_R4(287, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(288).Item(3) = Convert.ToUInt16(frmTimers.udTransTime.Value * ParameterArray_GC2111_R4(288, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(289).Item(3) = Convert.ToUInt16(frmTimers.udPowerSave.Value * ParameterArray_GC2111_R4(289, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(290).Item(3) = Convert.ToUInt16(frmTimers.udPageDisplay.Value * ParameterArray_GC2111_R4(290, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(291).Item(3) = Convert.ToUInt16(frmTimers.udDeepSleep.Value * ParameterArray_GC2111_R4(291, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(292).Item(3) = Convert.ToUInt16(frmTimers.udAudAlarm.Value * ParameterArray_GC2111_R4(292, 5))
            ' This is the last timer row; the generator parameters begin immediately at row 294.
            frmMain.FileSavingDataSet.Tables(0).Rows(293).Item(3) = Convert.ToUInt16(frmTimers.udTestMode.Value * ParameterArray_GC2111_R4(293, 5))

            ' GENERATOR PARAMETERS
            If ((frmGenerator.rbAltFitYes.Checked = True) And (frmGenerator.rbAltFitNo.Checked = False)) Then
                frmMain.FileSavingDataSet.Tables(0).Rows(294).Item(3) = 1
            ElseIf ((frmGenerator.rbAltFitNo.Checked = True) And (frmGenerator.rbAltFitYes.Checked = False)) Then
                frmMain.FileSavingDataSet.Tables(0).Rows(294).Item(3) = 0
            End If
            ' The pole count and AC system are stored as list positions, not as the values the
            ' items display.
            frmMain.FileSavingDataSet.Tables(0).Rows(295).Item(3) = Convert.ToUInt16(frmGenerator.cbPoles.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(296).Item(3) = Convert.ToUInt16(frmGenerator.cbACSys.SelectedIndex)
            ' Rated voltage and frequency use the scaled unsigned pattern with factors from
            ' entries 297 and 298.
            frmMain.FileSavingDataSet.Tables(0).Rows(297).Item(3) = Convert.ToUInt16(frmGenerator.udLoadVolt.Value * ParameterArray_GC2111_R4(297, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(298).Item(3) = Convert.ToUInt16(frmGenerator.udLoadFreq.Value * ParameterArray_GC2111_R4(298, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(299).Item(3) = Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(300).Item(3) = Convert.ToUInt16(frmGenerator.cbDGPhaseRotAct.SelectedIndex)
            ' This control is read through CheckState, so it stores 0, 1 or 2.
            frmMain.FileSavingDataSet.Tables(0).Rows(301).Item(3) = Convert.ToUInt16(frmGenerator.cbLMAutoLoadTfr.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(302).Item(3) = Convert.ToUInt16(frmGenerator.chAltWaveDetection.CheckState)
            ' Generator voltage and frequency limits come as pairs from row 303 to 318, an enable
            ' flag followed by its scaled threshold. The order is under-voltage, over-voltage,
            ' under-frequency and over-frequency, with shutdown before warning for each.
            frmMain.FileSavingDataSet.Tables(0).Rows(303).Item(3) = Convert.ToUInt16(frmGenerator.chUVShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(304).Item(3) = Convert.ToUInt16(frmGenerator.udUVShutTh.Value * ParameterArray_GC2111_R4(304, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(305).Item(3) = Convert.ToUInt16(frmGenerator.chUVWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(306).Item(3) = Convert.ToUInt16(frmGenerator.udUVWarTh.Value * ParameterArray_GC2111_R4(306, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(307).Item(3) = Convert.ToUInt16(frmGenerator.chOVShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(308).Item(3) = Convert.ToUInt16(frmGenerator.udOVShutTh.Value * ParameterArray_GC2111_R4(308, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(309).Item(3) = Convert.ToUInt16(frmGenerator.chOVWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(310).Item(3) = Convert.ToUInt16(frmGenerator.udOVWarTh.Value * ParameterArray_GC2111_R4(310, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(311).Item(3) = Convert.ToUInt16(frmGenerator.chUFShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(312).Item(3) = Convert.ToUInt16(frmGenerator.udUFShutTh.Value * ParameterArray_GC2111_R4(312, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(313).Item(3) = Convert.ToUInt16(frmGenerator.chUFWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(314).Item(3) = Convert.ToUInt16(frmGenerator.udUFWarTh.Value * ParameterArray_GC2111_R4(314, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(315).Item(3) = Convert.ToUInt16(frmGenerator.chOFShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(316).Item(3) = Convert.ToUInt16(frmGenerator.udOFShutTh.Value * ParameterArray_GC2111_R4(316, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(317).Item(3) = Convert.ToUInt16(frmGenerator.chOFWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(318).Item(3) = Convert.ToUInt16(frmGenerator.udOFWarTh.Value * ParameterArray_GC2111_R4(318, 5))
            ' The CT primary and calibration factor are scaled unsigned values. The over-current
            ' action, threshold and delay sit between them at rows 320 to 322.
            frmMain.FileSavingDataSet.Tables(0).Rows(319).Item(3) = Convert.ToUInt16(frmGenerator.udCTPri.Value * ParameterArray_GC2111_R4(319, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(320).Item(3) = Convert.ToUInt16(frmGenerator.cbOCAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(321).Item(3) = Convert.ToUInt16(frmGenerator.udOCTh.Value * ParameterArray_GC2111_R4(321, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(322).Item(3) = Convert.ToUInt16(frmGenerator.udOCDelay.Value * ParameterArray_GC2111_R4(322, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(323).Item(3) = Convert.ToUInt16(frmGenerator.udCTCalibFac.Value * ParameterArray_GC2111_R4(323, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(324).Item(3) = Convert.ToUInt16(frmGenerator.cbCTLocation.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(325).Item(3) = Convert.ToUInt16(frmGenerator.chFanCurrMonEnable.CheckState)
            ' The fan CT ratio at row 326 closes the generator block; fan current thresholds
            ' follow.
            frmMain.FileSavingDataSet.Tables(0).Rows(326).Item(3) = Convert.ToUInt16(frmGenerator.udFanCtRatio.Value * ParameterArray_GC2111_R4(326, 5))

            ' FAN CURRENT MONITORING
            frmMain.FileSavingDataSet.Tables(0).Rows(328).Item(3) = Convert.ToUInt16(frmGenerator.cbFanHighAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(327).Item(3) = Convert.ToUInt16(frmGenerator.udFanHighThreshold.Value * ParameterArray_GC2111_R4(327, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(330).Item(3) = Convert.ToUInt16(frmGenerator.cbFanLowAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(329).Item(3) = Convert.ToUInt16(frmGenerator.udFanLowThreshold.Value * ParameterArray_GC2111_R4(329, 5))
            ' The shared fan delay and the generator rating occupy rows 331 and 332.
            frmMain.FileSavingDataSet.Tables(0).Rows(331).Item(3) = Convert.ToUInt16(frmGenerator.udFanCurrDelay.Value * ParameterArray_GC2111_R4(331, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(332).Item(3) = Convert.ToUInt16(frmGenerator.udGenRate.Value * ParameterArray_GC2111_R4(332, 5))

            ' OVERLOAD MONITORING
            frmMain.FileSavingDataSet.Tables(0).Rows(333).Item(3) = Convert.ToUInt16(frmGenerator.cbOLAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(334).Item(3) = Convert.ToUInt16(frmGenerator.udLoadMonTh.Value * ParameterArray_GC2111_R4(334, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(335).Item(3) = Convert.ToUInt16(frmGenerator.udOLDelay.Value * ParameterArray_GC2111_R4(335, 5))

            ' LOAD UNBALANCE MONITORING
            frmMain.FileSavingDataSet.Tables(0).Rows(336).Item(3) = Convert.ToUInt16(frmGenerator.cbLoadUnbalAction1.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(337).Item(3) = Convert.ToUInt16(frmGenerator.udLoadUnbalTh1.Value * ParameterArray_GC2111_R4(337, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(338).Item(3) = Convert.ToUInt16(frmGenerator.udLoadUnbalDelay1.Value * ParameterArray_GC2111_R4(338, 5))

            ' MAINS CONFIGURATION PARAMETERS
            frmMain.FileSavingDataSet.Tables(0).Rows(339).Item(3) = Convert.ToUInt16(frmMains.chMainsMonEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(340).Item(3) = Convert.ToUInt16(frmMains.cbMainsSys11.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(341).Item(3) = Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(342).Item(3) = Convert.ToUInt16(frmMains.cbMainsPhaseRotAct.SelectedIndex)

            ' MAINS MONITORING
            frmMain.FileSavingDataSet.Tables(0).Rows(343).Item(3) = Convert.ToUInt16(frmMains.chUVEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(344).Item(3) = Convert.ToUInt16(frmMains.udUVTrip.Value * ParameterArray_GC2111_R4(345, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(345).Item(3) = Convert.ToUInt16(frmMains.udUVReturn.Value * ParameterArray_GC2111_R4(344, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(346).Item(3) = Convert.ToUInt16(frmMains.chOVEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(347).Item(3) = Convert.ToUInt16(frmMains.udOVTrip.Value * ParameterArray_GC2111_R4(348, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(348).Item(3) = Convert.ToUInt16(frmMains.udOVReturn.Value * ParameterArray_GC2111_R4(347, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(349).Item(3) = Convert.ToUInt16(frmMains.chUFEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(350).Item(3) = Convert.ToUInt16(frmMains.udUFTrip.Value * ParameterArray_GC2111_R4(351, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(351).Item(3) = Convert.ToUInt16(frmMains.udUFReturn.Value * ParameterArray_GC2111_R4(350, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(352).Item(3) = Convert.ToUInt16(frmMains.chOFEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(353).Item(3) = Convert.ToUInt16(frmMains.udOFTrip.Value * ParameterArray_GC2111_R4(354, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(354).Item(3) = Convert.ToUInt16(frmMains.udOFReturn.Value * ParameterArray_GC2111_R4(353, 5))

            ' ENGINE MONITORING
            frmMain.FileSavingDataSet.Tables(0).Rows(355).Item(3) = Convert.ToUInt16(frmEngine.udStartAttempts.Value * ParameterArray_GC2111_R4(355, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(356).Item(3) = Convert.ToUInt16(frmEngine.chDisOil.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(357).Item(3) = Convert.ToUInt16(frmEngine.udDisOilTh.Value * ParameterArray_GC2111_R4(357, 5))
            ' These two check boxes, at rows 358 and 359, are stored as separate flags. Both may
            ' be set at once.
            frmMain.FileSavingDataSet.Tables(0).Rows(358).Item(3) = Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(359).Item(3) = Convert.ToUInt16(frmEngine.chPresMonStartSensor.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(360).Item(3) = Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(361).Item(3) = Convert.ToUInt16(frmEngine.udPresTranTime.Value * ParameterArray_GC2111_R4(361, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(362).Item(3) = Convert.ToUInt16(frmEngine.udDisFreq.Value * ParameterArray_GC2111_R4(362, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(363).Item(3) = Convert.ToUInt16(frmEngine.udDisSpeed.Value * ParameterArray_GC2111_R4(363, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(364).Item(3) = Convert.ToUInt16(frmEngine.cbChrgAltVolten.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(365).Item(3) = Convert.ToUInt16(frmEngine.udChrgAltVoltThresh.Value * ParameterArray_GC2111_R4(365, 5))
            ' The speed source is stored as a list position; the tooth count that follows is
            ' scaled like a threshold.
            frmMain.FileSavingDataSet.Tables(0).Rows(366).Item(3) = Convert.ToUInt16(frmEngine.cbEngineSpeed.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(367).Item(3) = Convert.ToUInt16(frmEngine.udTeeth.Value * ParameterArray_GC2111_R4(367, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(368).Item(3) = Convert.ToUInt16(frmEngine.chUSShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(369).Item(3) = Convert.ToUInt16(frmEngine.udUSShutTh.Value * ParameterArray_GC2111_R4(369, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(370).Item(3) = Convert.ToUInt16(frmEngine.udUSShutDelay.Value * ParameterArray_GC2111_R4(370, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(371).Item(3) = Convert.ToUInt16(frmEngine.udOSShutTh.Value * ParameterArray_GC2111_R4(371, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(372).Item(3) = Convert.ToUInt16(frmEngine.udOSShutDelay.Value * ParameterArray_GC2111_R4(372, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(373).Item(3) = Convert.ToUInt16(frmEngine.udOvrSpdLmit2.Value * ParameterArray_GC2111_R4(373, 5))
            ' Low and high battery checks each take action, threshold and delay rows: 374 to 376
            ' and 377 to 379.
            frmMain.FileSavingDataSet.Tables(0).Rows(374).Item(3) = Convert.ToUInt16(frmEngine.cbLowBatAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(375).Item(3) = Convert.ToUInt16(frmEngine.udLowBatTh.Value * ParameterArray_GC2111_R4(375, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(376).Item(3) = Convert.ToUInt16(frmEngine.udLowBatDelay.Value * ParameterArray_GC2111_R4(376, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(377).Item(3) = Convert.ToUInt16(frmEngine.cbHighBatAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(378).Item(3) = Convert.ToUInt16(frmEngine.udHighBatTh.Value * ParameterArray_GC2111_R4(378, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(379).Item(3) = Convert.ToUInt16(frmEngine.udHighBatDelay.Value * ParameterArray_GC2111_R4(379, 5))
            ' Charge alternator failure uses the same action, threshold and delay layout at rows
            ' 380 to 382.
            frmMain.FileSavingDataSet.Tables(0).Rows(380).Item(3) = Convert.ToUInt16(frmEngine.cbCAAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(381).Item(3) = Convert.ToUInt16(frmEngine.udCAFailTh.Value * ParameterArray_GC2111_R4(381, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(382).Item(3) = Convert.ToUInt16(frmEngine.udCADelay.Value * ParameterArray_GC2111_R4(382, 5))
            ' The preheat time, temperature enable and preheat temperature occupy rows 383 to 385.
            ' The temperature is stored unsigned, so a negative scaled value ends the save with
            ' False.
            frmMain.FileSavingDataSet.Tables(0).Rows(383).Item(3) = Convert.ToUInt16(frmEngine.udPHTime.Value * ParameterArray_GC2111_R4(383, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(384).Item(3) = Convert.ToUInt16(frmEngine.chPHTempEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(385).Item(3) = Convert.ToUInt16(frmEngine.udPHTemp.Value * ParameterArray_GC2111_R4(385, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(386).Item(3) = Convert.ToUInt16(frmEngine.chAmbienttemp.CheckState)

            ' MAINTENANCE
            frmMain.FileSavingDataSet.Tables(0).Rows(387).Item(3) = Convert.ToUInt16(frmMaintenance.cbMnanceAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(388).Item(3) = Convert.ToUInt16(frmMaintenance.udMnanceHrsValue.Value * ParameterArray_GC2111_R4(388, 5))
            ' The due date is split into day, month and year, each multiplied by its own factor
            ' and stored unsigned. A four-digit year fits in 16 bits unless its factor pushes the
            ' product past 65535.
            frmMain.FileSavingDataSet.Tables(0).Rows(389).Item(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Day * ParameterArray_GC2111_R4(389, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(390).Item(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Month * ParameterArray_GC2111_R4(390, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(391).Item(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Year * ParameterArray_GC2111_R4(391, 5))

            ' Each of the 18 shared name slots is reset to 20 spaces before any name is placed, so
            ' no text from an earlier call can remain.
            For i = 0 To 17
                Aux_Inputs_Strings(i) = "                    "
            Next

            ' Auxiliary string configuration
            Dim signal_str_pos As Integer

            ' With each slot freshly 20 characters long, Length / 2 is 10.0 (the / operator yields
            ' a Double, converted back to Integer on assignment). The next line gives 10 - 10 = 0,
            ' so every name is placed at the start of its slot.
            signal_str_pos = Aux_Inputs_Strings(0).ToString.Length / 2

            signal_str_pos = 10 - (signal_str_pos)

            ' Remove deletes as many spaces as the name has characters, and Insert puts the name
            ' in their place, so the slot stays 20 characters long. A name of FUEL becomes FUEL
            ' followed by 16 spaces, and an empty name leaves 20 spaces. A name longer than 20
            ' makes Remove throw ArgumentOutOfRangeException, and the save returns False.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(signal_str_pos, DigitalInputs.tbDIAName.Text.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(signal_str_pos, DigitalInputs.tbDIAName.Text)

            signal_str_pos = Aux_Inputs_Strings(1).ToString.Length / 2
            signal_str_pos = 10 - (signal_str_pos)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(signal_str_pos, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(signal_str_pos, DigitalInputs.tbDIBName.Text)

            signal_str_pos = Aux_Inputs_Strings(2).ToString.Length / 2
            signal_str_pos = 10 - (signal_str_pos)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(signal_str_pos, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(signal_str_pos, DigitalInputs.tbDICName.Text)

            signal_str_pos = Aux_Inputs_Strings(3).ToString.Length / 2
            signal_str_pos = 10 - (signal_str_pos)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(signal_str_pos, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(signal_str_pos, DigitalInputs.tbDIDName.Text)

            signal_str_pos = Aux_Inputs_Strings(4).ToString.Length / 2
            signal_str_pos = 10 - (signal_str_pos)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(signal_str_pos, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(signal_str_pos, DigitalInputs.tbDIEName.Text)

            signal_str_pos = Aux_Inputs_Strings(5).ToString.Length / 2
            signal_str_pos = 10 - (signal_str_pos)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(signal_str_pos, DigitalInputs.tbDI2FName.Text.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(signal_str_pos, DigitalInputs.tbDI2FName.Text)

            signal_str_pos = Aux_Inputs_Strings(6).ToString.Length / 2
            signal_str_pos = 10 - (signal_str_pos)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(signal_str_pos, DigitalInputs.tbDI2GName.Text.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(signal_str_pos, DigitalInputs.tbDI2GName.Text)

            signal_str_pos = Aux_Inputs_Strings(7).ToString.Length / 2
            signal_str_pos = 10 - (signal_str_pos)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(signal_str_pos, DigitalInputs.tbDI2HName.Text.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(signal_str_pos, DigitalInputs.tbDI2HName.Text)

            signal_str_pos = Aux_Inputs_Strings(8).ToString.Length / 2
            signal_str_pos = 10 - (signal_str_pos)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(signal_str_pos, DigitalInputs.tbDI2IName.Text.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(signal_str_pos, DigitalInputs.tbDI2IName.Text)

            signal_str_pos = Aux_Inputs_Strings(9).ToString.Length / 2
            signal_str_pos = 10 - (signal_str_pos)
            ' Slots 9 to 16 take their names from InputSensorCalib: the sensor-linked digital
            ' inputs in turn, then S4's input and S2's auxiliary name.
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(signal_str_pos, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(signal_str_pos, InputSensorCalib.tbDIFName.Text)

            signal_str_pos = Aux_Inputs_Strings(10).ToString.Length / 2
            signal_str_pos = 10 - (signal_str_pos)
            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).ToString.Remove(signal_str_pos, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).ToString.Insert(signal_str_pos, InputSensorCalib.tbDIHName.Text)

            signal_str_pos = Aux_Inputs_Strings(11).ToString.Length / 2
            signal_str_pos = 10 - (signal_str_pos)
            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).ToString.Remove(signal_str_pos, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).ToString.Insert(signal_str_pos, InputSensorCalib.tbEngTempDIName.Text)

            signal_str_pos = Aux_Inputs_Strings(12).ToString.Length / 2
            signal_str_pos = 10 - (signal_str_pos)
            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).ToString.Remove(signal_str_pos, InputSensorCalib.tbDIMName.Text.Length)
            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).ToString.Insert(signal_str_pos, InputSensorCalib.tbDIMName.Text)

            signal_str_pos = Aux_Inputs_Strings(13).ToString.Length / 2
            signal_str_pos = 10 - (signal_str_pos)
            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).ToString.Remove(signal_str_pos, InputSensorCalib.tbDINName.Text.Length)
            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).ToString.Insert(signal_str_pos, InputSensorCalib.tbDINName.Text)

            signal_str_pos = Aux_Inputs_Strings(14).ToString.Length / 2
            signal_str_pos = 10 - (signal_str_pos)
            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).ToString.Remove(signal_str_pos, InputSensorCalib.tbDIOName.Text.Length)
            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).ToString.Insert(signal_str_pos, InputSensorCalib.tbDIOName.Text)

            signal_str_pos = Aux_Inputs_Strings(15).ToString.Length / 2
            signal_str_pos = 10 - (signal_str_pos)
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).ToString.Remove(signal_str_pos, InputSensorCalib.tbS4DigitalInputName.Text.Length)
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).ToString.Insert(signal_str_pos, InputSensorCalib.tbS4DigitalInputName.Text)

            signal_str_pos = Aux_Inputs_Strings(16).ToString.Length / 2
            signal_str_pos = 10 - (signal_str_pos)
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).ToString.Remove(signal_str_pos, InputSensorCalib.tbS2AuxName.Text.Length)
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).ToString.Insert(signal_str_pos, InputSensorCalib.tbS2AuxName.Text)

            signal_str_pos = Aux_Inputs_Strings(17).ToString.Length / 2
            signal_str_pos = 10 - (signal_str_pos)
            ' Slot 17 holds the profile identifier from frmModule, padded the same way. It is
            ' subject to the same 20-character limit.
            Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).ToString.Remove(signal_str_pos, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).ToString.Insert(signal_str_pos, frmModule.tbProfileId.Text)

            ' Slot i is written to row 393 + i, so the 18 strings fill rows 393 to 410. These rows
            ' receive padded text, not numbers.
            For i = 0 To 17 Step 1
                frmMain.FileSavingDataSet.Tables(0).Rows(391 + (i + 2)).Item(3) = Aux_Inputs_Strings(i)
            Next

        Catch ex As Exception
            ' The exception itself is discarded, so callers learn only that the save failed, not
            ' which row or control caused it.
            Return False

        End Try
        ' This line is reached only when every assignment and string operation above has completed
        ' without throwing.
        Return True
    End Function

End Module
