' Copies a stored GC1111 R1 configuration, held as rows of the first table in
' frmMain.FileSavingDataSet, into the controls of the module, input, output, timer, generator,
' mains, engine and maintenance forms. A row's index is the parameter's position and column 3
' holds its stored value. Scaled values are divided by column 5 of ParameterArray_GC1111_R1 at the
' same index to get what the control shows. The engine serial number, auxiliary input names and
' profile id are first rebuilt in the module-level buffers tempEngineString and Aux_Inputs_Strings
' and then shown. The table must already be filled up to the highest row read here, because any
' failure ends the load with False.
Imports System.Threading.Thread

Partial Module M_GC1111_R1

#Region "XML"

    ''' <summary>
    ''' Initialize controls
    ''' </summary>
    ''' <returns>Success/Fail</returns>
    ''' <remarks>For GC1111R1</remarks>
    Public Function InitControlsFromXML_GC1111R1() As Boolean
        ' The whole load is one Try block. The first exception ends it: a missing row, a value
        ' that can't be converted, a list index that doesn't exist, or a number outside a
        ' NumericUpDown's Minimum..Maximum (ArgumentOutOfRangeException). Controls set before that
        ' point keep their new values.
        Try
            ' Module
            frmModule.cbPowerOnMode.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3)
            ' Check boxes take the stored number as a CheckState through an implicit
            ' Object-to-enum conversion: 0 is unchecked, 1 checked, 2 indeterminate.
            frmModule.chPowerOnLampTest.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3)
            frmModule.chDeepSleepEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3)
            ' The stored value is converted to Double first and then divided by the divisor for
            ' its row. Convert.ToUInt16 rounds the result to the nearest integer, ties to even:
            ' stored 25 with divisor 10 gives 2.5, which becomes 2. A negative quotient or one
            ' above 65535 throws OverflowException.
            frmModule.udContrast.Value = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3)) / (ParameterArray_GC1111_R1(5, 5)))
            frmModule.chPowerSaveMode.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3)
            ' SelectedIndex takes the stored number as a list position, so the combo's item order
            ' must match the numbering the value was saved with. -1 clears the selection and any
            ' number from the item count upward throws.
            frmModule.cbCommMode.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3)
            ' The slave number goes into Text as a string, not into Value, after the same UInt16
            ' rounding used for contrast.
            frmModule.udMBSlave.Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3)) / (ParameterArray_GC1111_R1(8, 5)))
            frmModule.cbMBBaudrate.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3)

            ' Input/Sensor/Calibration
            InputSensorCalib.cbLowAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3)
            ' Here the division is applied to the table's Object value through late binding, and
            ' only the quotient is converted: stored 150 with divisor 10 sets 15. The Double is
            ' narrowed to the Decimal that Value expects.
            InputSensorCalib.udLowThres.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3) / (ParameterArray_GC1111_R1(11, 5)))
            ' Each alarm flag is read directly, while its threshold in the next row is scaled.
            InputSensorCalib.chOilAlarm.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3)
            InputSensorCalib.cbTempAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3)
            InputSensorCalib.udTempThres.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3) / (ParameterArray_GC1111_R1(14, 5)))
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3)
            InputSensorCalib.chFlsShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3)
            InputSensorCalib.udFuelShutThresh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3) / (ParameterArray_GC1111_R1(17, 5)))
            InputSensorCalib.chFlsWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3)
            InputSensorCalib.udFuelNotThresh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3) / (ParameterArray_GC1111_R1(19, 5)))
            InputSensorCalib.udFuelCap.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3) / (ParameterArray_GC1111_R1(20, 5)))
            InputSensorCalib.chFuelTheftAlarm.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(21).Item(3)
            InputSensorCalib.udFuelTheftTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3) / (ParameterArray_GC1111_R1(22, 5)))
            InputSensorCalib.cbS3LOPAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3)
            InputSensorCalib.udS3LOPThreshold.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3) / (ParameterArray_GC1111_R1(24, 5)))
            InputSensorCalib.chLOPCurCktAlarm.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3)

            ' Digital Inputs
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3), 41)
            ' Polarity, action and activation for the digital inputs are chosen by list position,
            ' unlike the source, which is chosen by text.
            DigitalInputs.cbDIAPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3)
            DigitalInputs.cbDIAAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3)
            DigitalInputs.cbDIAActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3)
            ' Each digital input takes five consecutive rows in the order source, polarity,
            ' action, activation, delay: input A is rows 26–30, B is 31–35, and so on up to E at
            ' 46–50. Only the delay is scaled.
            DigitalInputs.udDIADelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3) / (ParameterArray_GC1111_R1(30, 5)))
            ' Source combos are set through SelectedItem to the string GetStringFromInteger
            ' returns for the stored number. The selection therefore matches item text, not list
            ' position. Every input source combo in this method passes the same second argument.
            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3), 41)
            DigitalInputs.cbDIBPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3)
            DigitalInputs.cbDIBAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3)
            DigitalInputs.cbDIBActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3)
            DigitalInputs.udDIBDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3) / (ParameterArray_GC1111_R1(35, 5)))
            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3), 41)
            DigitalInputs.cbDICPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3)
            DigitalInputs.cbDICAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3)
            DigitalInputs.cbDICActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3)
            DigitalInputs.udDICDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3) / (ParameterArray_GC1111_R1(40, 5)))
            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3), 41)
            DigitalInputs.cbDIDPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(42).Item(3)
            DigitalInputs.cbDIDAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(43).Item(3)
            DigitalInputs.cbDIDActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(44).Item(3)
            DigitalInputs.udDIDDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(45).Item(3) / (ParameterArray_GC1111_R1(45, 5)))
            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(46).Item(3), 41)
            DigitalInputs.cbDIEPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(47).Item(3)
            DigitalInputs.cbDIEAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(48).Item(3)
            DigitalInputs.cbDIEActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(49).Item(3)
            DigitalInputs.udDIEDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(50).Item(3) / (ParameterArray_GC1111_R1(50, 5)))

            ' Input/Sensor/Calibration - AI & DI
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(51).Item(3)
            ' The sensor-form digital inputs follow the same five-row layout, each after its own
            ' source selector: LOP resistive uses 51 then 52–56, engine temperature uses 57 then
            ' 58–62, and H uses 63 then 64–68.
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(52).Item(3), 41)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(53).Item(3)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(54).Item(3)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(55).Item(3)
            InputSensorCalib.udLOPResistiveDIDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(56).Item(3) / (ParameterArray_GC1111_R1(56, 5)))
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(57).Item(3)
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(58).Item(3), 41)
            InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(59).Item(3)
            InputSensorCalib.cbEngineTempDIAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(60).Item(3)
            InputSensorCalib.cbEngineTempDIActivation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(61).Item(3)
            InputSensorCalib.udEngineTempDIDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(62).Item(3) / (ParameterArray_GC1111_R1(62, 5)))
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(63).Item(3)
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(64).Item(3), 41)
            InputSensorCalib.cbDIHPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(65).Item(3)
            InputSensorCalib.cbDIHAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(66).Item(3)
            InputSensorCalib.cbDIHActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(67).Item(3)
            InputSensorCalib.udDIHDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(68).Item(3) / (ParameterArray_GC1111_R1(68, 5)))
            ' The current-selection combo is also matched by text, but with a different second
            ' argument, so its string comes from a different lookup than the sources.
            InputSensorCalib.cbLOPCurrSelectn.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(69).Item(3), 80)

            'DIO
            InputSensorCalib.cbDIOSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(70).Item(3), 41)
            ' On the DIO input, polarity, action and activation are matched by text, each with its
            ' own second argument, instead of by index as on the other inputs.
            InputSensorCalib.cbDIOPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(71).Item(3), 166)
            InputSensorCalib.cbDIOAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(72).Item(3), 157)
            InputSensorCalib.cbDIOActivation.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(73).Item(3), 55)
            ' The DIO delay is taken as stored, converted with CDec, with no divisor applied.
            InputSensorCalib.udDIODelay.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(74).Item(3))

            ' Each curve has ten calibration points, with x and y in alternating rows. For point
            ' i, the LOP pair is at rows 75+2i and 76+2i: i=0 reads 75/76 and i=9 reads 93/94. The
            ' engine-temperature curve is at 95–114, fuel level at 115–134 and LOP current at
            ' 135–154.
            For i = 0 To 9
                ' X values are shown unscaled, rounded to UInt16. Each y value is divided by its
                ' own row's divisor and written as the text of a Double.
                InputSensorCalib.tbLOPx(i).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(75 + (2 * i)).Item(3)))
                InputSensorCalib.tbLOPy(i).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(76 + (2 * i)).Item(3)) / (ParameterArray_GC1111_R1(76 + (2 * i), 5))
                ' The same x/y handling as the LOP curve, offset by 20 rows for each later curve.
                InputSensorCalib.tbETx(i).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(95 + (2 * i)).Item(3)))
                InputSensorCalib.tbETy(i).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(96 + (2 * i)).Item(3)) / (ParameterArray_GC1111_R1(96 + (2 * i), 5))
                InputSensorCalib.tbFLSx(i).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(115 + (2 * i)).Item(3)))
                InputSensorCalib.tbFLSy(i).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(116 + (2 * i)).Item(3)) / (ParameterArray_GC1111_R1(116 + (2 * i), 5))

                ' Both coordinates of the LOP current curve are scaled, and here the division
                ' happens before the conversion. The leading plus sign leaves the row number
                ' unchanged.
                InputSensorCalib.tbLOPCurrx(i).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(+135 + (2 * i)).Item(3) / (ParameterArray_GC1111_R1(+135 + (2 * i), 5))).ToString
                InputSensorCalib.tbLOPCurry(i).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(+136 + (2 * i)).Item(3) / (ParameterArray_GC1111_R1(+136 + (2 * i), 5))).ToString
            Next

            ' Digital Outputs
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(160).Item(3), 136)
            ' The output sources use the same text lookup with a shared second argument, so the
            ' shown item depends on that list's text, not its order.
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(162).Item(3), 136)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(164).Item(3), 136)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(166).Item(3), 136)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(168).Item(3), 136)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(170).Item(3), 136)
            ' Outputs A to F use paired rows: source at 160+2k and polarity at 161+2k for output
            ' k, where A is 0. Output C is therefore rows 164 and 165. Sources are matched by
            ' text, polarities by index.
            frmOutputs.cbDOAPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(161).Item(3)
            frmOutputs.cbDOBPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(163).Item(3)
            frmOutputs.cbDOCPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(165).Item(3)
            frmOutputs.cbDODPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(167).Item(3)
            frmOutputs.cbDOEPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(169).Item(3)
            frmOutputs.cbDOFPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(171).Item(3)

            ' Timers
            frmTimers.udCrankTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(172).Item(3) / (ParameterArray_GC1111_R1(172, 5)))
            ' The timers take rows 172–186 in the same order as the controls, and each is divided
            ' by its row's divisor.
            frmTimers.udCrankRest.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(173).Item(3) / (ParameterArray_GC1111_R1(173, 5)))
            frmTimers.udMonOn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(174).Item(3) / (ParameterArray_GC1111_R1(174, 5)))
            frmTimers.udMainsTrans.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(175).Item(3) / (ParameterArray_GC1111_R1(175, 5)))
            frmTimers.udGenTrans.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(176).Item(3) / (ParameterArray_GC1111_R1(176, 5)))
            frmTimers.udWarmUpDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(177).Item(3) / (ParameterArray_GC1111_R1(177, 5)))
            frmTimers.udStartDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(178).Item(3) / (ParameterArray_GC1111_R1(178, 5)))
            frmTimers.udReturnDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(179).Item(3) / (ParameterArray_GC1111_R1(179, 5)))
            frmTimers.udCoolTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(180).Item(3) / (ParameterArray_GC1111_R1(180, 5)))
            frmTimers.udFailStop.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(181).Item(3) / (ParameterArray_GC1111_R1(181, 5)))
            frmTimers.udStopSol.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(182).Item(3) / (ParameterArray_GC1111_R1(182, 5)))
            frmTimers.udTransTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(183).Item(3) / (ParameterArray_GC1111_R1(183, 5)))
            ' The last three timers assign the late-bound quotient directly, with no Convert call.
            frmTimers.udPowerSave.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(184).Item(3) / (ParameterArray_GC1111_R1(184, 5)))
            frmTimers.udPageDisplay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(185).Item(3) / (ParameterArray_GC1111_R1(185, 5)))
            frmTimers.udDeepSleep.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(186).Item(3) / (ParameterArray_GC1111_R1(186, 5)))

            ' Generator
            If frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3) = 1 Then
                ' The alternator-fitted flag selects Yes only for a stored 1; 0 or any other
                ' number selects No. Both radio buttons are set explicitly, so the result doesn't
                ' depend on the group's previous state.
                frmGenerator.rbAltFitYes.Checked = True
                frmGenerator.rbAltFitNo.Checked = False
            Else
                frmGenerator.rbAltFitYes.Checked = False
                frmGenerator.rbAltFitNo.Checked = True
            End If
            ' Pole count, AC system and phase-rotation action are list positions. Load voltage and
            ' frequency are scaled.
            frmGenerator.cbPoles.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(188).Item(3)
            frmGenerator.cbACSys.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(189).Item(3)
            frmGenerator.udLoadVolt.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(190).Item(3) / (ParameterArray_GC1111_R1(190, 5)))
            frmGenerator.udLoadFreq.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(191).Item(3) / (ParameterArray_GC1111_R1(191, 5)))
            frmGenerator.chAltPhRevDetection.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(192).Item(3)
            frmGenerator.cbDGPhaseRotAct.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(193).Item(3)
            ' Each generator protection is an enable flag followed by a scaled threshold row:
            ' under-voltage 194/195 and 196/197, over-voltage 198–201, under-frequency 202–205,
            ' over-frequency 206–209.
            frmGenerator.chUVShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(194).Item(3)
            frmGenerator.udUVShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(195).Item(3) / (ParameterArray_GC1111_R1(195, 5)))
            frmGenerator.chUVWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(196).Item(3)
            frmGenerator.udUVWarTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(197).Item(3) / (ParameterArray_GC1111_R1(197, 5)))
            frmGenerator.chOVShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(198).Item(3)
            frmGenerator.udOVShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(199).Item(3) / (ParameterArray_GC1111_R1(199, 5)))
            frmGenerator.chOVWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(200).Item(3)
            frmGenerator.udOVWarTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(201).Item(3) / (ParameterArray_GC1111_R1(201, 5)))
            frmGenerator.chUFShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(202).Item(3)
            frmGenerator.udUFShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(203).Item(3) / (ParameterArray_GC1111_R1(203, 5)))
            frmGenerator.chUFWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(204).Item(3)
            frmGenerator.udUFWarTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(205).Item(3) / (ParameterArray_GC1111_R1(205, 5)))
            frmGenerator.chOFShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(206).Item(3)
            frmGenerator.udOFShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(207).Item(3) / (ParameterArray_GC1111_R1(207, 5)))
            frmGenerator.chOFWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(208).Item(3)
            frmGenerator.udOFWarTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(209).Item(3) / (ParameterArray_GC1111_R1(209, 5)))
            ' CT primary and full-load rating are plain scaled values at rows 210 and 211.
            frmGenerator.udCTPri.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(210).Item(3) / (ParameterArray_GC1111_R1(210, 5)))
            frmGenerator.udFLRate.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(211).Item(3) / (ParameterArray_GC1111_R1(211, 5)))
            ' The row order differs from the screen order here. The over-current action is row 214
            ' while its threshold and delay are 212 and 213, and overload reads its action from
            ' 221 with its values at 219 and 220. When editing, go by row number, not by position
            ' in this list.
            frmGenerator.cbOCAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(214).Item(3)
            frmGenerator.udOCTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(212).Item(3) / (ParameterArray_GC1111_R1(212, 5)))
            frmGenerator.udOCDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(213).Item(3) / (ParameterArray_GC1111_R1(213, 5)))
            frmGenerator.cbLoadUnbalAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(215).Item(3)
            frmGenerator.udLoadUnbalTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(216).Item(3) / (ParameterArray_GC1111_R1(216, 5)))
            ' The plus sign before 217 has no effect. Row 217 is the load-unbalance delay, after
            ' action 215 and threshold 216.
            frmGenerator.udLoadUnbalDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(+217).Item(3) / (ParameterArray_GC1111_R1(+217, 5)))
            frmGenerator.udGenRate.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(218).Item(3) / (ParameterArray_GC1111_R1(218, 5)))
            frmGenerator.cbOLAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(221).Item(3)
            frmGenerator.udLoadMonTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(219).Item(3) / (ParameterArray_GC1111_R1(219, 5)))
            frmGenerator.udOLDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(220).Item(3) / (ParameterArray_GC1111_R1(220, 5)))

            ' Mains
            frmMains.chMainsMonEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(223).Item(3)
            ' The mains system selection is row 222 but is read after the enable flag at 223. The
            ' other mains rows, 224–237, run in screen order.
            frmMains.cbMainsSys11.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(222).Item(3)
            frmMains.cbMainsPhRevDetection.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(224).Item(3)
            frmMains.cbMainsPhaseRotAct.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(225).Item(3)
            frmMains.chUVEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(226).Item(3)
            ' Each mains limit is an enable flag followed by a scaled trip value and a scaled
            ' return value in consecutive rows: under-voltage 226–228, over-voltage 229–231,
            ' under-frequency 232–234, over-frequency 235–237.
            frmMains.udUVTrip.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(227).Item(3) / (ParameterArray_GC1111_R1(227, 5)))
            frmMains.udUVReturn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(228).Item(3) / (ParameterArray_GC1111_R1(228, 5)))
            frmMains.chOVEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(229).Item(3)
            frmMains.udOVTrip.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(230).Item(3) / (ParameterArray_GC1111_R1(230, 5)))
            frmMains.udOVReturn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(231).Item(3) / (ParameterArray_GC1111_R1(231, 5)))
            frmMains.chUFEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(232).Item(3)
            frmMains.udUFTrip.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(233).Item(3) / (ParameterArray_GC1111_R1(233, 5)))
            frmMains.udUFReturn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(234).Item(3) / (ParameterArray_GC1111_R1(234, 5)))
            frmMains.chOFEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(235).Item(3)
            frmMains.udOFTrip.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(236).Item(3) / (ParameterArray_GC1111_R1(236, 5)))
            frmMains.udOFReturn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(237).Item(3) / (ParameterArray_GC1111_R1(237, 5)))

            ' Engine
            frmEngine.udStartAttempts.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(238).Item(3))
            frmEngine.chDisOil.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(239).Item(3)
            ' The start-attempt count above is taken as stored with no divisor. The other numeric
            ' engine values are divided by their row's divisor.
            frmEngine.udDisOilTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(240).Item(3) / (ParameterArray_GC1111_R1(240, 5)))
            frmEngine.chPresMonStartSwitch.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(241).Item(3)
            frmEngine.chDisOilSwitch.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(242).Item(3)
            frmEngine.udPresTranTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(243).Item(3) / (ParameterArray_GC1111_R1(243, 5)))
            frmEngine.udDisFreq.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(244).Item(3) / (ParameterArray_GC1111_R1(244, 5)))
            frmEngine.udDisSpeed.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(245).Item(3) / (ParameterArray_GC1111_R1(245, 5)))
            ' Engine speed source is a list position. The teeth count and the frequency after it
            ' are scaled like the other numbers.
            frmEngine.cbEngineSpeed.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(246).Item(3)
            frmEngine.udTeeth.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(247).Item(3) / (ParameterArray_GC1111_R1(247, 5)))
            frmEngine.udWpointFreq.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(248).Item(3) / (ParameterArray_GC1111_R1(248, 5)))
            frmEngine.chUSShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(249).Item(3)
            frmEngine.udUSShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(250).Item(3) / (ParameterArray_GC1111_R1(250, 5)))
            frmEngine.udUSShutDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(251).Item(3) / (ParameterArray_GC1111_R1(251, 5)))
            frmEngine.udOSShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(252).Item(3) / (ParameterArray_GC1111_R1(252, 5)))
            frmEngine.udOSShutDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(253).Item(3) / (ParameterArray_GC1111_R1(253, 5)))
            ' The battery and charge-alternator checks each take three rows in the order action,
            ' threshold, delay: low battery 254–256, high battery 257–259, charge alternator
            ' 260–262.
            frmEngine.cbLowBatAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(254).Item(3)
            frmEngine.udLowBatTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(255).Item(3) / (ParameterArray_GC1111_R1(255, 5)))
            frmEngine.udLowBatDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(256).Item(3) / (ParameterArray_GC1111_R1(256, 5)))
            frmEngine.cbHighBatAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(257).Item(3)
            frmEngine.udHighBatTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(258).Item(3) / (ParameterArray_GC1111_R1(258, 5)))
            frmEngine.udHighBatDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(259).Item(3) / (ParameterArray_GC1111_R1(259, 5)))
            frmEngine.cbCAAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(260).Item(3)
            frmEngine.udCAFailTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(261).Item(3) / (ParameterArray_GC1111_R1(261, 5)))
            frmEngine.udCADelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(262).Item(3) / (ParameterArray_GC1111_R1(262, 5)))
            ' The time row 263 comes before the temperature enable flag at 264 and its scaled
            ' temperature at 265.
            frmEngine.udPHTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(263).Item(3) / (ParameterArray_GC1111_R1(263, 5)))
            frmEngine.chPHTempEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(264).Item(3)
            frmEngine.udPHTemp.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(265).Item(3) / (ParameterArray_GC1111_R1(265, 5)))

            ' Maintenance
            frmMaintenance.cbOilAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(266).Item(3)
            ' Each filter has an action row followed by its scaled interval row: oil 266/267, air
            ' 268/269, fuel 270/271.
            frmMaintenance.udOilFilter.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(267).Item(3) / (ParameterArray_GC1111_R1(267, 5)))
            frmMaintenance.cbAirAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(268).Item(3)
            frmMaintenance.udAirFilter.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(269).Item(3) / (ParameterArray_GC1111_R1(269, 5)))
            frmMaintenance.cbFuelAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(270).Item(3)
            frmMaintenance.udFuelFilter.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(271).Item(3) / (ParameterArray_GC1111_R1(271, 5)))
            Dim EngineSerNumber As Char = vbNullChar
            ' The engine serial number comes from the twelve rows 272 to 283, each holding one
            ' character code. Chr converts each code, and the result is written over position i of
            ' the module-level tempEngineString. The buffer must already be at least 12 characters
            ' long, or Remove throws and the load returns False. Chr also throws for codes outside
            ' its range.
            For i = 0 To 11 Step 1
                EngineSerNumber = Chr(frmMain.FileSavingDataSet.Tables(0).Rows(+272 + i).Item(3))
                ' Removing one character and inserting one at the same index replaces a single
                ' character and keeps the buffer length unchanged. Characters from position 12
                ' onward are left as they were.
                tempEngineString = tempEngineString.Remove(i, 1)
                tempEngineString = tempEngineString.Insert(i, EngineSerNumber)
            Next
            ' '#' serves as padding. Both branches trim trailing spaces, but only this one first
            ' turns every '#' into a space, including any in the middle. For example, "AB12"
            ' followed by eight '#' is shown as "AB12".
            If tempEngineString.Contains("#") = True Then
                frmModule.tbEngineSerNum.Text = tempEngineString.Replace("#", " ").ToString.TrimEnd
            Else
                frmModule.tbEngineSerNum.Text = tempEngineString.ToString.TrimEnd
            End If

            '################################### Aux Strings ####################################################
            For i = 0 To 9 Step 1
                ' Every auxiliary name buffer is reset to 20 spaces. This gives the Remove/Insert
                ' below a fixed-width field and leaves no text from an earlier load.
                Aux_Inputs_Strings(i) = "                    "
            Next

            ' sourceString, offset and j are reused on every pass, and each pass writes only its
            ' own buffer entry.
            Dim sourceString As String = String.Empty
            Dim offset As Integer = 0
            Dim j As Integer = 0
            For j = 0 To 9 Step 1
                ' The names come from rows 285 to 294 (283+j+2), one row for each buffer entry.
                sourceString = frmMain.FileSavingDataSet.Tables(0).Rows(283 + j + 2).Item(3).ToString
                ' In VB, / gives a Double, and assigning it to an Integer rounds ties to even: a
                ' 5-character name gives 2.5 and so 2, a 7-character name gives 3.5 and so 4.
                offset = sourceString.Length / 2
                ' The start position is NumberOfAuxiliaryStings minus about half the name's
                ' length, which places the name around that position. A 6-character name starts 3
                ' characters before it.
                offset = NumberOfAuxiliaryStings - offset
                ' Removing as many characters as the name has and then inserting the name keeps
                ' each entry at 20 characters. The start must be 0 or more and start plus length
                ' at most 20, otherwise Remove throws and the whole load returns False.
                Aux_Inputs_Strings(j) = Aux_Inputs_Strings(j).ToString.Remove(offset, sourceString.Length)
                Aux_Inputs_Strings(j) = Aux_Inputs_Strings(j).ToString.Insert(offset, sourceString)
            Next

            ' Only trailing padding is trimmed, so any spaces before the start position stay in
            ' the shown text. Entries 0–4 go to digital inputs A–E and entries 5–8 to the inputs
            ' on the sensor form.
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings(0).ToString.TrimEnd
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings(1).ToString.TrimEnd
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings(2).ToString.TrimEnd
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings(3).ToString.TrimEnd
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings(4).ToString.TrimEnd
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings(5).ToString.TrimEnd
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings(6).ToString.TrimEnd
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings(7).ToString.TrimEnd
            InputSensorCalib.tbDIOName.Text = Aux_Inputs_Strings(8).ToString.TrimEnd
            ' The last buffer entry holds the profile id rather than an input name, and is placed
            ' and trimmed the same way.
            frmModule.tbProfileId.Text = Aux_Inputs_Strings(9).ToString.TrimEnd

            ' This is reached only when every assignment above has finished.
            Return True
        Catch ex As Exception
            ' The exception is discarded, so the caller sees only False, and controls set before
            ' the failure keep their new values.
            Return False
        End Try
    End Function


#End Region

End Module
