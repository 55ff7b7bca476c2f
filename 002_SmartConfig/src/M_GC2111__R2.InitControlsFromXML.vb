' Loads a configuration table held in frmMain.FileSavingDataSet back onto the controls of the
' configuration forms: frmModule, DigitalInputs, InputSensorCalib, frmOutputs, frmTimers,
' frmGenerator, frmMains, frmEngine and frmMaintenance. Each setting sits at a fixed row of
' Tables(0), with its value in column 3. That same row number indexes ParameterArray_GC2111_R2,
' whose column 5 is the divisor that turns a stored number into the value shown. Enumerated
' settings pass through GetStringFromInteger to become combo box selections, and flags go straight
' into CheckState. Auxiliary input names are centred into Aux_Inputs_Strings before they reach
' their text boxes. The table must already hold every row read here, up to row 380, before the
' call.
Partial Module M_GC2111__R2

    ''' <summary>
    ''' Returns True only after the last assignment runs. Any exception makes it return False: a
    ''' missing row, a failed conversion, a value outside a NumericUpDown's Minimum and Maximum, an
    ''' out-of-range index, or a date that does not parse. Nothing is rolled back, so controls set
    ''' before the failing line keep their new values and the rest keep what they had. Each line
    ''' pairs a row number with the same ParameterArray_GC2111_R2 index, so moving a parameter means
    ''' changing both on that line.
    ''' </summary>
    Public Function InitControlsFromXML_GC2111_R2() As Boolean
        Try
            'GenSet module tab
            frmModule.cbPowerOnMode.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(1)(3), 193)
            ' The raw cell is converted at run time to the CheckState enumeration, so 0 gives
            ' Unchecked, 1 Checked and 2 Indeterminate. A cell that cannot convert to a number
            ' throws and ends the load with False.
            frmModule.chPowerOnLampTest.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(2)(3)
            frmModule.chDeepSleepEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(3)(3)
            ' The stored number is divided by column 5 of ParameterArray_GC2111_R2 at the same
            ' index as the row; for example a stored 40 with a divisor of 2 shows 20.
            ' Convert.ToUInt16 rounds to the nearest integer with ties to even, so 2.5 becomes 2.
            ' It throws OverflowException for a quotient below 0 or above 65535.
            frmModule.udContrast.Value = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(4)(3)) / ParameterArray_GC2111_R2(4, 5))
            frmModule.chPowerSaveMode.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(5)(3)

            'Communication module tab
            frmModule.cbCommMode.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(6)(3), 182)
            ' The slave address is written to Text instead of Value, so the rounded UInt16 reaches
            ' the control as its decimal string rather than as a number.
            frmModule.udMBSlave.Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(7)(3)) / ParameterArray_GC2111_R2(7, 5))
            ' Baud rate and parity go through the same integer-to-item lookup as the mode above,
            ' each with its own second argument.
            frmModule.cbMBBaudrate.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(8)(3), 184)
            frmModule.cbParityBit.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(9)(3), 198)

            'DIG IN tab
            'DIG IN tab
            frmModule.chBtsEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(10)(3)
            ' This threshold keeps the fractional part because the quotient goes to Value as a
            ' Double with no UInt16 rounding. For example, 125 with a divisor of 10 shows 12.5,
            ' where the lines around it would round.
            frmModule.udBtsTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(11)(3)) / ParameterArray_GC2111_R2(11, 5)
            ' Delay and duration values use the divide-then-round step, so a quotient of 7.5
            ' becomes 8 and 6.5 becomes 6 (ties go to the even neighbour).
            frmModule.udBtsDelay.Value = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(12)(3)) / ParameterArray_GC2111_R2(12, 5))
            frmModule.udBtsDGDuratn.Value = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(13)(3)) / ParameterArray_GC2111_R2(13, 5))
            frmModule.cbCyclicDGMode.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(14)(3)
            frmModule.udCyclicDGModeOff.Value = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(15)(3)) / ParameterArray_GC2111_R2(15, 5))
            frmModule.udCyclicDGModeOn.Value = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(16)(3)) / ParameterArray_GC2111_R2(16, 5))

            ' Each digital input on DigitalInputs takes five consecutive rows: source, polarity,
            ' action, activation and delay. The nine inputs that follow occupy rows 17 to 61, and
            ' each delay row (21, 26, ... 61) is the fifth row of its group.
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(17)(3), 26)
            DigitalInputs.cbDIAPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings)(3), 166)
            DigitalInputs.cbDIAAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(19)(3), 159)
            DigitalInputs.cbDIAActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(20)(3), 55)
            ' The division happens inside CDbl on the late-bound cell value, so a numeric string
            ' in the cell is also accepted. The Double keeps any fraction and is then converted to
            ' the Decimal that NumericUpDown.Value takes.
            DigitalInputs.udDIADelay.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(21)(3) / ParameterArray_GC2111_R2(21, 5))

            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(22)(3), 26)
            DigitalInputs.cbDIBPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(23)(3), 166)
            DigitalInputs.cbDIBAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(24)(3), 159)
            DigitalInputs.cbDIBActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(25)(3), 55)
            DigitalInputs.udDIBDelay.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(26)(3) / ParameterArray_GC2111_R2(26, 5))

            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(27)(3), 26)
            DigitalInputs.cbDICPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(28)(3), 166)
            DigitalInputs.cbDICAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(29)(3), 159)
            DigitalInputs.cbDICActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(30)(3), 55)
            DigitalInputs.udDICDelay.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(31)(3) / ParameterArray_GC2111_R2(31, 5))

            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(32)(3), 26)
            DigitalInputs.cbDIDPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(33)(3), 166)
            DigitalInputs.cbDIDAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(34)(3), 159)
            DigitalInputs.cbDIDActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(35)(3), 55)
            DigitalInputs.udDIDDelay.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(36)(3) / ParameterArray_GC2111_R2(36, 5))

            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(37)(3), 26)
            DigitalInputs.cbDIEPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(38)(3), 166)
            DigitalInputs.cbDIEAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(39)(3), 159)
            DigitalInputs.cbDIEActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(40)(3), 55)
            DigitalInputs.udDIEDelay.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(41)(3) / ParameterArray_GC2111_R2(41, 5))

            DigitalInputs.cbDI2FSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(42)(3), 26)
            DigitalInputs.cbDI2FPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(43)(3), 166)
            DigitalInputs.cbDI2FAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(44)(3), 159)
            DigitalInputs.cbDI2FActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(45)(3), 55)
            DigitalInputs.udDI2FDelay.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(46)(3) / ParameterArray_GC2111_R2(46, 5))

            DigitalInputs.cbDI2GSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(47)(3), 26)
            DigitalInputs.cbDI2GPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(48)(3), 166)
            DigitalInputs.cbDI2GAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(49)(3), 159)
            DigitalInputs.cbDI2GActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(50)(3), 55)
            DigitalInputs.udDI2GDelay.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(51)(3) / ParameterArray_GC2111_R2(51, 5))

            DigitalInputs.cbDI2HSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(52)(3), 26)
            DigitalInputs.cbDI2HPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(53)(3), 166)
            DigitalInputs.cbDI2HAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(54)(3), 159)
            DigitalInputs.cbDI2HActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(55)(3), 55)
            DigitalInputs.udDI2HDelay.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(56)(3) / ParameterArray_GC2111_R2(56, 5))

            DigitalInputs.cbDI2ISource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(57)(3), 26)
            DigitalInputs.cbDI2IPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(58)(3), 166)
            DigitalInputs.cbDI2IAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(59)(3), 159)
            DigitalInputs.cbDI2IActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(60)(3), 55)
            DigitalInputs.udDI2IDelay.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(61)(3) / ParameterArray_GC2111_R2(61, 5))


            'Thresholds tab
            InputSensorCalib.cbAnalogLOPResSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(62)(3), 65)
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(63)(3), 26)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(64)(3), 166)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(65)(3), 159)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(66)(3), 55)
            InputSensorCalib.udLOPResistiveDIDelay.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(67)(3) / ParameterArray_GC2111_R2(67, 5))
            ' The shutdown and warning enables sit directly before their thresholds, so rows 68 to
            ' 71 alternate flag, value, flag, value.
            InputSensorCalib.chLOPShutDownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(68)(3)
            ' Thresholds keep fractions because CDbl wraps the division; a stored 15 with a
            ' divisor of 10 shows 1.5.
            InputSensorCalib.udLOPShutDownThreshold.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(69)(3) / ParameterArray_GC2111_R2(69, 5))
            InputSensorCalib.chLOPLevelWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(70)(3)
            InputSensorCalib.udLOPWarningThreshold.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(71)(3) / ParameterArray_GC2111_R2(71, 5))
            InputSensorCalib.chOilAlarm.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(72)(3)

            ' This block is read from rows 93 to 106, and its calibration points at rows 108 to
            ' 127 are read in the loop below.
            InputSensorCalib.cbAnalogFLSSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(93)(3), 67)
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(94)(3), 26)
            InputSensorCalib.cbDIHPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(95)(3), 166)
            InputSensorCalib.cbDIHAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(96)(3), 159)
            InputSensorCalib.cbDIHActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(97)(3), 55)
            InputSensorCalib.udDIHDelay.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(98)(3) / ParameterArray_GC2111_R2(98, 5))
            InputSensorCalib.chFlsShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(99)(3)
            InputSensorCalib.udFuelShutThresh.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(100)(3) / ParameterArray_GC2111_R2(100, 5))
            InputSensorCalib.chFlsWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(101)(3)
            InputSensorCalib.udFuelNotThresh.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(102)(3) / ParameterArray_GC2111_R2(102, 5))
            ' Capacity, theft threshold and consumption each divide by the divisor at their own
            ' row, so each can use a different scale.
            InputSensorCalib.udFuelCap.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(103)(3) / ParameterArray_GC2111_R2(103, 5))
            InputSensorCalib.chFuelTheftAlarm.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(104)(3)
            InputSensorCalib.udFuelTheftTh.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(105)(3) / ParameterArray_GC2111_R2(105, 5))
            InputSensorCalib.udFuelConsumptn.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(106)(3) / ParameterArray_GC2111_R2(106, 5))

            ' This block uses rows 128 to 136, and its calibration points at rows 137 to 156 are
            ' shifted by 273 in the loop rather than divided.
            InputSensorCalib.cbAnalogHwtSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(128)(3), 68)
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(129)(3), 26)
            InputSensorCalib.cbEngineTempDIPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(130)(3), 166)
            InputSensorCalib.cbEngineTempDIAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(131)(3), 159)
            InputSensorCalib.cbEngineTempDIActivation.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(132)(3), 55)
            InputSensorCalib.udEngineTempDIDelay.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(133)(3) / ParameterArray_GC2111_R2(133, 5))
            InputSensorCalib.cbTempAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(134)(3), 153)
            InputSensorCalib.udTempThres.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(135)(3) / ParameterArray_GC2111_R2(135, 5))
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(136)(3)

            ' This block uses rows 157 to 167, and its calibration points at rows 168 to 187 are
            ' handled like the block above, by subtracting 273.
            InputSensorCalib.cbS1SensorSelection.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(157)(3), 75)
            InputSensorCalib.cbDIMSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(158)(3), 26)
            InputSensorCalib.cbDIMPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(159)(3), 166)
            InputSensorCalib.cbDIMAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(160)(3), 159)
            InputSensorCalib.cbDIMActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(161)(3), 55)
            InputSensorCalib.udDIMDelay.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(162)(3) / ParameterArray_GC2111_R2(162, 5))
            InputSensorCalib.udS1ShelterHighThreshold.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(163)(3) / ParameterArray_GC2111_R2(163, 5))
            InputSensorCalib.udS1ShelterLowThreshold.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(164)(3) / ParameterArray_GC2111_R2(164, 5))
            InputSensorCalib.udS1ShelterMonitoringDelay.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(165)(3) / ParameterArray_GC2111_R2(165, 5))
            InputSensorCalib.udS1ShelterDGRunDuration.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(166)(3) / ParameterArray_GC2111_R2(166, 5))
            InputSensorCalib.chS1ShelterNotification.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(167)(3)

            ' This block uses rows 188 to 197, with calibration points at rows 198 to 217; row 196
            ' picks the threshold type through its own lookup argument.
            InputSensorCalib.cbS2SensorSelection.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(188)(3), 63)
            InputSensorCalib.cbDINSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(189)(3), 26)
            InputSensorCalib.cbDINPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(190)(3), 166)
            InputSensorCalib.cbDINAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(191)(3), 159)
            InputSensorCalib.cbDINActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(192)(3), 55)
            InputSensorCalib.udDINDelay.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(193)(3) / ParameterArray_GC2111_R2(193, 5))
            InputSensorCalib.cbS2Action.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(194)(3), 154)
            InputSensorCalib.udS2Threshold.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(195)(3) / ParameterArray_GC2111_R2(195, 5))
            InputSensorCalib.cbS2ThresholdType.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(196)(3), 203)
            InputSensorCalib.chS2CktAlarm.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(197)(3)

            ' The block at rows 218 to 223 has only a selection row and a digital input group,
            ' with no thresholds or calibration rows.
            InputSensorCalib.cbLOPCurrSelectn.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(218)(3), 73)
            InputSensorCalib.cbDIOSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(219)(3), 26)
            InputSensorCalib.cbDIOPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(220)(3), 166)
            InputSensorCalib.cbDIOAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(221)(3), 159)
            InputSensorCalib.cbDIOActivation.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(222)(3), 55)
            InputSensorCalib.udDIODelay.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(223)(3) / ParameterArray_GC2111_R2(223, 5))

            ' The last sensor block, rows 224 to 229, has the same selection-plus-digital-input
            ' layout, which ends the sensor rows right before the outputs at 230.
            InputSensorCalib.cbS4SensorSelection.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(224)(3), 74)
            InputSensorCalib.cbS4DigitalInputSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(225)(3), 26)
            InputSensorCalib.cbS4DigitalInputPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(226)(3), 166)
            InputSensorCalib.cbS4DigitalInputAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(227)(3), 159)
            InputSensorCalib.cbS4DigitalInputActivation.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(228)(3), 55)
            InputSensorCalib.udS4DigitalInputDelay.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(229)(3) / ParameterArray_GC2111_R2(229, 5))

            ' Each curve has ten points stored as x then y in adjacent rows, so point chanel of a
            ' curve starting at row b sits at rows b + 2*chanel and b + 2*chanel + 1. For chanel 3
            ' of the curve starting at 73, x comes from row 79 and y from row 80. The text box
            ' collections are indexed by the same chanel.
            For chanel As Integer = 0 To 9
                ' X values are rounded to UInt16 with no divisor, so a stored 1234.6 shows as
                ' 1235. A negative or over-65535 value throws and stops the load.
                InputSensorCalib.tbETx(chanel).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(137 + 2 * chanel)(3)))
                ' For this curve, and the one read from rows 168 and up, y is the stored number
                ' minus 273 with no divisor and no rounding. For example 358 shows as 85, and a
                ' stored value below 273 shows as a negative number.
                InputSensorCalib.tbETy(chanel).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(138 + 2 * chanel)(3)) - 273
                InputSensorCalib.tbFLSx(chanel).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(108 + 2 * chanel)(3)))
                ' These y values are divided by the divisor at the y row's own index (109 +
                ' 2*chanel here), not the x row's, and any fraction is kept.
                InputSensorCalib.tbFLSy(chanel).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(109 + 2 * chanel)(3)) / ParameterArray_GC2111_R2(109 + 2 * chanel, 5)
                InputSensorCalib.tbLOPx(chanel).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(73 + 2 * chanel)(3)))
                InputSensorCalib.tbLOPy(chanel).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(74 + 2 * chanel)(3)) / ParameterArray_GC2111_R2(74 + 2 * chanel, 5)
                InputSensorCalib.tbS1x(chanel).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(168 + 2 * chanel)(3)))
                InputSensorCalib.tbS1y(chanel).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(169 + 2 * chanel)(3)) - 273
                InputSensorCalib.tbS2x(chanel).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(198 + 2 * chanel)(3)))
                InputSensorCalib.tbS2y(chanel).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(199 + 2 * chanel)(3)) / ParameterArray_GC2111_R2(199 + 2 * chanel, 5)
            Next

            'Outputs tab
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(230)(3), 122)
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(232)(3), 122)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(234)(3), 122)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(236)(3), 122)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(238)(3), 122)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(240)(3), 122)
            frmOutputs.cbDOGSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(242)(3), 122)
            frmOutputs.cbDOPfcASource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(244)(3), 122)
            frmOutputs.cbDOPfcBSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(246)(3), 122)

            ' Every output polarity passes 167, not the 166 used for digital input polarities, so
            ' the two kinds of setting resolve through different lookups.
            frmOutputs.cbDOAPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(231)(3), 167)
            frmOutputs.cbDOBPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(233)(3), 167)
            frmOutputs.cbDOCPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(235)(3), 167)
            frmOutputs.cbDODPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(237)(3), 167)
            frmOutputs.cbDOEPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(239)(3), 167)
            frmOutputs.cbDOFPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(241)(3), 167)
            frmOutputs.cbDOGPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(243)(3), 167)
            frmOutputs.cbDOPfcAPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(245)(3), 167)
            frmOutputs.cbDOPfcBPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(247)(3), 167)


            ' Timers tab
            frmTimers.udCrankTime.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(248)(3) / ParameterArray_GC2111_R2(248, 5))
            frmTimers.udCrankRest.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(249)(3) / ParameterArray_GC2111_R2(249, 5))
            frmTimers.udManStartDelay.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(250)(3) / ParameterArray_GC2111_R2(250, 5))
            frmTimers.udAutoStartDelay.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(251)(3) / ParameterArray_GC2111_R2(251, 5))
            frmTimers.udMonOn.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(252)(3) / ParameterArray_GC2111_R2(252, 5))
            frmTimers.udMainsTrans.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(253)(3) / ParameterArray_GC2111_R2(253, 5))
            frmTimers.udGenTrans.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(254)(3) / ParameterArray_GC2111_R2(254, 5))
            frmTimers.udWarmUpDelay.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(255)(3) / ParameterArray_GC2111_R2(255, 5))
            frmTimers.udReturnDelay.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(256)(3) / ParameterArray_GC2111_R2(256, 5))
            frmTimers.udCoolTime.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(257)(3) / ParameterArray_GC2111_R2(257, 5))
            ' This control reads row 259 and the next one reads 258, so these two lines are not in
            ' row order; keep each row number with its control when editing.
            frmTimers.udStopSol.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(259)(3) / ParameterArray_GC2111_R2(259, 5))
            frmTimers.udFailStop.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(258)(3) / ParameterArray_GC2111_R2(258, 5))
            frmTimers.udTransTime.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(260)(3) / ParameterArray_GC2111_R2(260, 5))
            frmTimers.udPowerSave.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(261)(3) / ParameterArray_GC2111_R2(261, 5))
            frmTimers.udPageDisplay.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(262)(3) / ParameterArray_GC2111_R2(262, 5))
            frmTimers.udDeepSleep.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(263)(3) / ParameterArray_GC2111_R2(263, 5))
            frmTimers.udAudAlarm.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(264)(3) / ParameterArray_GC2111_R2(264, 5))
            frmTimers.udTestMode.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(265)(3) / ParameterArray_GC2111_R2(265, 5))

            'Generator tab
            If frmMain.FileSavingDataSet.Tables(0).Rows(266)(3) = 1 Then
                frmGenerator.rbAltFitYes.Checked = True
                frmGenerator.rbAltFitNo.Checked = False
            Else
                frmGenerator.rbAltFitYes.Checked = False
                frmGenerator.rbAltFitNo.Checked = True
            End If

            ' The pole setting is applied by position: the stored value becomes SelectedIndex
            ' directly, without GetStringFromInteger, so 0 selects the first item. A value past
            ' the last item, or below -1, throws and ends the load with False.
            frmGenerator.cbPoles.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(267)(3)

            ' The AC system type passes 194 to GetStringFromInteger, the same argument used for
            ' the mains system type at row 311.
            frmGenerator.cbACSys.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(268)(3), 194)

            frmGenerator.udLoadVolt.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(269)(3) / ParameterArray_GC2111_R2(269, 5))
            frmGenerator.udLoadFreq.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(270)(3) / ParameterArray_GC2111_R2(270, 5))

            frmGenerator.chAltPhRevDetection.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(271)(3)
            frmGenerator.cbDGPhaseRotAct.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(272)(3), 159)

            frmGenerator.cbLMAutoLoadTfr.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(273)(3)
            frmGenerator.chAltWaveDetection.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(274)(3)
            frmGenerator.chUVShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(275)(3)
            ' Voltage and frequency protection run from row 275 to 290 as enable and threshold
            ' pairs: under-voltage shutdown, then warning, then the same for over-voltage,
            ' under-frequency and over-frequency.
            frmGenerator.udUVShutTh.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(276)(3) / ParameterArray_GC2111_R2(276, 5))
            frmGenerator.chUVWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(277)(3)
            frmGenerator.udUVWarTh.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(278)(3) / ParameterArray_GC2111_R2(278, 5))
            frmGenerator.chOVShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(279)(3)
            frmGenerator.udOVShutTh.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(280)(3) / ParameterArray_GC2111_R2(280, 5))
            frmGenerator.chOVWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(281)(3)
            frmGenerator.udOVWarTh.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(282)(3) / ParameterArray_GC2111_R2(282, 5))
            frmGenerator.chUFShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(283)(3)
            frmGenerator.udUFShutTh.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(284)(3) / ParameterArray_GC2111_R2(284, 5))
            frmGenerator.chUFWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(285)(3)
            frmGenerator.udUFWarTh.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(286)(3) / ParameterArray_GC2111_R2(286, 5))
            frmGenerator.chOFShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(287)(3)
            frmGenerator.udOFShutTh.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(288)(3) / ParameterArray_GC2111_R2(288, 5))
            frmGenerator.chOFWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(289)(3)
            frmGenerator.udOFWarTh.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(290)(3) / ParameterArray_GC2111_R2(290, 5))

            ' The current monitoring settings use rows 291 to 302, and overcurrent and overload
            ' actions pass 154 rather than the 159 used by the other actions here.
            frmGenerator.udCTPri.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(291)(3) / ParameterArray_GC2111_R2(291, 5))
            frmGenerator.cbOCAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(292)(3), 154)
            frmGenerator.udOCTh.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(293)(3) / ParameterArray_GC2111_R2(293, 5))
            frmGenerator.udOCDelay.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(294)(3) / ParameterArray_GC2111_R2(294, 5))
            frmGenerator.cbCTLocation.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(295)(3), 169)
            frmGenerator.chFanCurrMonEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(296)(3)
            frmGenerator.udFanCtRatio.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(297)(3) / ParameterArray_GC2111_R2(297, 5))
            ' The fan rows put each action after its threshold: high action at 299 with threshold
            ' 298, low action at 301 with threshold 300. The lines read them action first.
            frmGenerator.cbFanHighAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(299)(3), 159)
            frmGenerator.udFanHighThreshold.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(298)(3) / ParameterArray_GC2111_R2(298, 5))
            frmGenerator.cbFanLowAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(301)(3), 159)
            frmGenerator.udFanLowThreshold.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(300)(3) / ParameterArray_GC2111_R2(300, 5))
            frmGenerator.udFanCurrDelay.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(302)(3) / ParameterArray_GC2111_R2(302, 5))

            frmGenerator.udGenRate.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(303)(3) / ParameterArray_GC2111_R2(303, 5))
            frmGenerator.cbOLAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(304)(3), 154)
            frmGenerator.udLoadMonTh.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(305)(3) / ParameterArray_GC2111_R2(305, 5))
            frmGenerator.udOLDelay.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(306)(3) / ParameterArray_GC2111_R2(306, 5))
            ' The load unbalance action, threshold and delay close the generator rows at 307 to
            ' 309.
            frmGenerator.cbLoadUnbalAction1.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(307)(3), 159)
            frmGenerator.udLoadUnbalTh1.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(308)(3) / ParameterArray_GC2111_R2(308, 5))
            frmGenerator.udLoadUnbalDelay1.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(309)(3) / ParameterArray_GC2111_R2(309, 5))


            'Mains settings tab
            frmMains.chMainsMonEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(310)(3)
            frmMains.cbMainsSys11.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(311)(3), 194)
            frmMains.cbMainsPhRevDetection.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(312)(3)
            frmMains.cbMainsPhaseRotAct.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(313)(3), 156)

            frmMains.chUVEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(314)(3)
            ' Trip and return values are each scaled by their own row's divisor, and nothing here
            ' checks how one relates to the other.
            frmMains.udUVTrip.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(315)(3) / ParameterArray_GC2111_R2(315, 5))
            frmMains.udUVReturn.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(316)(3) / ParameterArray_GC2111_R2(316, 5))
            frmMains.chOVEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(317)(3)
            frmMains.udOVTrip.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(318)(3) / ParameterArray_GC2111_R2(318, 5))
            frmMains.udOVReturn.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(319)(3) / ParameterArray_GC2111_R2(319, 5))
            frmMains.chUFEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(320)(3)
            frmMains.udUFTrip.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(321)(3) / ParameterArray_GC2111_R2(321, 5))
            frmMains.udUFReturn.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(322)(3) / ParameterArray_GC2111_R2(322, 5))
            frmMains.chOFEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(323)(3)
            frmMains.udOFTrip.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(324)(3) / ParameterArray_GC2111_R2(324, 5))
            frmMains.udOFReturn.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(325)(3) / ParameterArray_GC2111_R2(325, 5))

            'Engine settings tab
            frmEngine.udStartAttempts.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(326)(3))
            frmEngine.chDisOil.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(327)(3)
            ' Engine settings continue row by row from 327 to 356, in the same order as the
            ' controls below.
            frmEngine.udDisOilTh.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(328)(3) / ParameterArray_GC2111_R2(328, 5))
            frmEngine.chPresMonStartSwitch.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(329)(3)
            frmEngine.chPresMonStartSensor.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(330)(3)
            frmEngine.chDisOilSwitch.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(331)(3)
            frmEngine.udPresTranTime.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(332)(3) / ParameterArray_GC2111_R2(332, 5))
            frmEngine.udDisFreq.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(333)(3) / ParameterArray_GC2111_R2(333, 5))
            frmEngine.udDisSpeed.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(334)(3) / ParameterArray_GC2111_R2(334, 5))
            frmEngine.cbChrgAltVolten.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(335)(3)
            ' The alternator voltage threshold and the speed and pulse settings that follow each
            ' divide by their own row's divisor.
            frmEngine.udChrgAltVoltThresh.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(336)(3) / ParameterArray_GC2111_R2(336, 5))
            frmEngine.cbEngineSpeed.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(337)(3), 175)
            frmEngine.udTeeth.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(338)(3) / ParameterArray_GC2111_R2(338, 5))
            frmEngine.chUSShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(339)(3)
            frmEngine.udUSShutTh.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(340)(3) / ParameterArray_GC2111_R2(340, 5))
            frmEngine.udUSShutDelay.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(341)(3) / ParameterArray_GC2111_R2(341, 5))
            frmEngine.udOSShutTh.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(342)(3) / ParameterArray_GC2111_R2(342, 5))
            frmEngine.udOSShutDelay.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(343)(3) / ParameterArray_GC2111_R2(343, 5))
            frmEngine.udOvrSpdLmit2.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(344)(3) / ParameterArray_GC2111_R2(344, 5))
            ' Battery and alternator failure groups each read an action, a threshold and a delay
            ' in consecutive rows (345 to 353).
            frmEngine.cbLowBatAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(345)(3), 159)
            frmEngine.udLowBatTh.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(346)(3) / ParameterArray_GC2111_R2(346, 5))
            frmEngine.udLowBatDelay.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(347)(3) / ParameterArray_GC2111_R2(347, 5))
            frmEngine.cbHighBatAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(348)(3), 159)
            frmEngine.udHighBatTh.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(349)(3) / ParameterArray_GC2111_R2(349, 5))
            frmEngine.udHighBatDelay.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(350)(3) / ParameterArray_GC2111_R2(350, 5))
            frmEngine.cbCAAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(351)(3), 159)
            frmEngine.udCAFailTh.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(352)(3) / ParameterArray_GC2111_R2(352, 5))
            frmEngine.udCADelay.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(353)(3) / ParameterArray_GC2111_R2(353, 5))
            frmEngine.udPHTime.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(354)(3) / ParameterArray_GC2111_R2(354, 5))
            frmEngine.chPHTempEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(355)(3)
            frmEngine.udPHTemp.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(356)(3) / ParameterArray_GC2111_R2(356, 5))

            ' Passing this DateTimeFormatInfo to Convert.ToDateTime makes the parse below read
            ' day, month, year separated by '/', whatever the machine's regional settings are.
            Dim dateFormatProvider As New System.Globalization.DateTimeFormatInfo
            dateFormatProvider.ShortDatePattern = "dd/MM/yyyy"
            dateFormatProvider.DateSeparator = "/"
            ' Maintenance uses rows 357 to 361: the action, the hour value, then the due date as
            ' three separate cells for day, month and year.
            frmMaintenance.cbMnanceAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(357)(3), 155)
            frmMaintenance.udMnanceHrsValue.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(358)(3) / ParameterArray_GC2111_R2(358, 5))
            '359, string expiration date needed
            Dim day, month, year As UInt16
            ' Each cell is converted to UInt16 here. A negative, over-65535 or non-numeric cell
            ' throws at this point and the load returns False. The date string below is built from
            ' the cells again, not from these variables.
            day = Convert.ToUInt16(frmMain.FileSavingDataSet.Tables(0).Rows(359)(3))
            month = Convert.ToUInt16(frmMain.FileSavingDataSet.Tables(0).Rows(360)(3))
            year = Convert.ToUInt16(frmMain.FileSavingDataSet.Tables(0).Rows(361)(3))

            Dim dateTemp As String
            ' Each part is divided by its divisor and the parts are joined with '/' in day, month,
            ' year order. Cells 5 and 3 with divisors of 1 start the string with "5/3/", which
            ' reads as day 5 of month 3. A fractional quotient such as 2.5 puts "2.5" into the
            ' string and the parse fails.
            dateTemp = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(359)(3) / ParameterArray_GC2111_R2(359, 5)) & "/" & _
                       CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(360)(3) / ParameterArray_GC2111_R2(360, 5)) & "/" & _
                       CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(361)(3) / ParameterArray_GC2111_R2(361, 5))

            ' Convert.ToDateTime throws FormatException when the parts are not a real date, such
            ' as month 13 or day 31 in a 30-day month, and the load then returns False.
            ' DateTimePicker.Value also throws for a date outside its MinDate and MaxDate.
            frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(dateTemp, dateFormatProvider)

            'Auxiliary names
            Dim stringAux As String = String.Empty
            ' startCursor starts at 0 because stringAux is empty; the loop recomputes it for every
            ' name.
            Dim startCursor As Integer = CInt(stringAux.Length / 2)
            Dim auxNamesLength As Integer

            ' Eighteen names come from rows 363 to 380 (361 + cnt + 2). Each is centred in a
            ' 20-character field: CInt of half its length, with ties to even, is subtracted from
            ' 10 to give the start column. That many spaces are removed there and the name is
            ' inserted. A 5-character name gives CInt(2.5) = 2 and start 8, so 8 spaces lead and 7
            ' trail.
            For cnt As Integer = 0 To 17
                ' The field is reset to 20 spaces for every name, so padding or text from the
                ' previous name never carries over.
                Aux_Inputs_Strings(cnt) = "                    "
                ' ToString on a DBNull cell gives an empty string. That centres at start 10,
                ' removes nothing and leaves 20 spaces, which TrimEnd later turns into an empty
                ' text box.
                stringAux = frmMain.FileSavingDataSet.Tables(0).Rows(361 + (cnt + 2))(3).ToString
                auxNamesLength = CInt(stringAux.Length / 2)
                ' A name longer than 20 characters makes Remove fail. Length 21 gives CInt(10.5) =
                ' 10 and start 0, but Remove(0, 21) needs 21 of the 20 characters. Length 22 gives
                ' start -1. Either case throws and the load returns False. A 19-character name
                ' gives CInt(9.5) = 10, start 0 and one trailing space.
                startCursor = 10 - auxNamesLength
                Aux_Inputs_Strings(cnt) = Aux_Inputs_Strings(cnt).ToString.Remove(startCursor, stringAux.Length)
                ' Inserting exactly as many characters as were removed keeps every entry 20
                ' characters long.
                Aux_Inputs_Strings(cnt) = Aux_Inputs_Strings(cnt).ToString.Insert(startCursor, stringAux)
            Next

            ' TrimEnd removes only the trailing padding, so the leading spaces from centring stay
            ' in the text boxes. Entries 0 to 8 go to DigitalInputs, 9 to 16 to InputSensorCalib
            ' and entry 17 to frmModule.
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings(0).ToString.TrimEnd()
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings(1).ToString.TrimEnd()
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings(2).ToString.TrimEnd()
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings(3).ToString.TrimEnd()
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings(4).ToString.TrimEnd()
            DigitalInputs.tbDI2FName.Text = Aux_Inputs_Strings(5).ToString.TrimEnd()
            DigitalInputs.tbDI2GName.Text = Aux_Inputs_Strings(6).ToString.TrimEnd()
            DigitalInputs.tbDI2HName.Text = Aux_Inputs_Strings(7).ToString.TrimEnd()
            DigitalInputs.tbDI2IName.Text = Aux_Inputs_Strings(8).ToString.TrimEnd()
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings(9).ToString.TrimEnd()
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings(10).ToString.TrimEnd()
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings(11).ToString.TrimEnd()
            InputSensorCalib.tbDIMName.Text = Aux_Inputs_Strings(12).ToString.TrimEnd()
            InputSensorCalib.tbDINName.Text = Aux_Inputs_Strings(13).ToString.TrimEnd()
            InputSensorCalib.tbDIOName.Text = Aux_Inputs_Strings(14).ToString.TrimEnd()
            InputSensorCalib.tbS4DigitalInputName.Text = Aux_Inputs_Strings(15).ToString.TrimEnd()
            InputSensorCalib.tbS2AuxName.Text = Aux_Inputs_Strings(16).ToString.TrimEnd()
            ' The last entry, from row 380, fills the profile id field, so it follows the same
            ' 20-character limit as the input names.
            frmModule.tbProfileId.Text = Aux_Inputs_Strings(17).ToString.TrimEnd()

            ' Reached only when every read, conversion and assignment above succeeded.
            InitControlsFromXML_GC2111_R2 = True

        Catch ex As Exception
            ' The exception is discarded, so the caller sees only False. Controls assigned before
            ' the failure keep their new values, and the caller can't tell which row caused it.
            InitControlsFromXML_GC2111_R2 = False
        End Try

    End Function

End Module
