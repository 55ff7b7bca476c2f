Option Explicit On

Imports System.Security.Cryptography

Partial Module M_GC1203__R3

    ''' <summary>
    ''' Copies every saved setting from column 3 of table 0 in frmMain.FileSavingDataSet onto the
    ''' setup forms. The row index is the parameter's position. The same row of
    ''' ParameterArray_GC1203_R3 supplies, in column 5, the divisor that turns the stored value into
    ''' the displayed one: a stored 125 with a divisor of 10 shows 12.5. Returns True only when
    ''' every line ran without an exception.
    ''' </summary>
    Public Function InitControlsFromXML_GC1203_R3() As Boolean

        ' Loads one saved configuration into the setup forms, reading column 3 of table 0 row by
        ' row and writing each cell to a fixed control on frmModule, InputSensorCalib,
        ' DigitalInputs, frmOutputs, frmTimers, frmGenerator, frmMains, frmEngine, frmMaintenance
        ' or frmGovernor. Scaled numbers are divided by column 5 of the matching
        ' ParameterArray_GC1203_R3 row. List settings become a SelectedIndex or, for sources, a
        ' SelectedItem looked up through GetStringFromInteger, and check boxes take a CheckState.
        ' The engine serial number and three phone numbers are then rebuilt one character per row
        ' inside the module-level strings tempEngineString, tempPhone1String, tempPhone2String and
        ' tempPhone3String before being shown. All of it runs in one Try, so the first conversion
        ' or setter that throws stops the load, and whatever was written before that point stays
        ' written.
        Try

            'Module Functions
            frmModule.cbPowerOnMode.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(0).Item(3)
            ' CType maps 0 to Unchecked, 1 to Checked and 2 to Indeterminate. Any other stored
            ' number makes the CheckState setter throw.
            frmModule.chPowerOnLampTest.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3), CheckState)
            ' The rows are not read in strictly ascending order: row 3 is read here, and row 2 is
            ' read later for cbCommMode. Each line names its own row, so moving a line changes
            ' only the order in which the controls are set, not which row they read.
            frmModule.chDeepSleepEn.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(3).Item(3), CheckState)
            ' Convert.ToUInt16 rounds to the nearest whole number with ties to even, so 2.5
            ' becomes 2 and 3.5 becomes 4. It throws OverflowException for results below 0 or
            ' above 65535, which ends the load with False.
            frmModule.udContrast.Value = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3)) / ParameterArray_GC1203_R3(4, 5))
            frmModule.chPowerSaveMode.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3), CheckState)
            ' Communication mode is a plain list position, so the item order in cbCommMode must
            ' follow the stored numbering.
            frmModule.cbCommMode.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3)
            ' The slave address is set through Text rather than Value, after the same UInt16
            ' rounding as the contrast.
            frmModule.udMBSlave.Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3)) / ParameterArray_GC1203_R3(6, 5))
            ' Baud rate and parity cells hold the list position directly, unlike the source combos
            ' further down that are matched by text. Reordering the items in cbMBBaudrate or
            ' cbParityBit would therefore shift which setting a stored number selects.
            frmModule.cbMBBaudrate.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3)
            frmModule.cbParityBit.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3)

            'InputSensorCalib
            InputSensorCalib.cbLowAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3)
            ' This row index comes from NumberOfAuxiliaryStings, the same constant that bounds the
            ' serial-number loop further down, so changing that constant moves both.
            InputSensorCalib.udLowThres.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3) / ParameterArray_GC1203_R3(NumberOfAuxiliaryStings, 5))
            InputSensorCalib.chOilAlarm.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3), CheckState)
            InputSensorCalib.cbTempAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3)
            InputSensorCalib.udTempThres.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3) / ParameterArray_GC1203_R3(13, 5))
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3), CheckState)
            InputSensorCalib.cbFuelAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3)
            InputSensorCalib.udFuelShutThresh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3) / ParameterArray_GC1203_R3(16, 5))
            InputSensorCalib.udFuelCap.Value = frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3) / ParameterArray_GC1203_R3(17, 5)
            InputSensorCalib.chFuelTheftAlarm.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3), CheckState)
            ' The source list is matched by the text from GetStringFromInteger rather than by
            ' position, so the stored number does not have to equal the item's index in
            ' cbDIASource. The same holds for every other Source combo set through
            ' GetStringFromInteger.
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3), 36)
            ' Polarity, action and activation are plain list positions, unlike the source above.
            ' Each digital input A to E takes five consecutive rows in the order source, polarity,
            ' action, activation, delay. Input A uses rows 19 to 23 and input E uses rows 39 to
            ' 43.
            DigitalInputs.cbDIAPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3)
            DigitalInputs.cbDIAAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(21).Item(3)
            DigitalInputs.cbDIAActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3)
            ' The delay is scaled by row 23's own divisor. A DBNull cell has no division defined
            ' for it and throws here, as it does on every scaled line, and the load returns False.
            DigitalInputs.udDIADelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3) / ParameterArray_GC1203_R3(23, 5))
            ' Input B repeats input A's layout five rows later, so its source is row 24 = 19 + 5
            ' and its delay is row 28 = 23 + 5. Inputs C, D and E continue the same step.
            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3), 36)
            DigitalInputs.cbDIBPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3)
            DigitalInputs.cbDIBAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3)
            DigitalInputs.cbDIBActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3)
            DigitalInputs.udDIBDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3) / ParameterArray_GC1203_R3(28, 5))
            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3), 36)
            DigitalInputs.cbDICPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3)
            DigitalInputs.cbDICAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3)
            DigitalInputs.cbDICActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3)
            DigitalInputs.udDICDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3) / ParameterArray_GC1203_R3(33, 5))
            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3), 36)
            DigitalInputs.cbDIDPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3)
            DigitalInputs.cbDIDAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3)
            DigitalInputs.cbDIDActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3)
            DigitalInputs.udDIDDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3) / ParameterArray_GC1203_R3(38, 5))
            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3), 36)
            DigitalInputs.cbDIEPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3)
            DigitalInputs.cbDIEAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3)
            DigitalInputs.cbDIEActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(42).Item(3)
            DigitalInputs.udDIEDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(43).Item(3) / ParameterArray_GC1203_R3(43, 5))
            ' The analog source is a list position, while the digital source read next is matched
            ' by text. Rows 44 to 49 hold the resistive LOP input, rows 50 to 55 engine
            ' temperature and rows 56 to 61 the fuel level input. Each group starts with its
            ' analog source and then follows the five-row digital pattern used above.
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(44).Item(3)
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(45).Item(3), 36)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(46).Item(3)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(47).Item(3)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(48).Item(3)
            InputSensorCalib.udLOPResistiveDIDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(49).Item(3) / ParameterArray_GC1203_R3(49, 5))
            ' Engine temperature group: analog source in row 50, then digital source, polarity,
            ' action, activation and delay in rows 51 to 55.
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(50).Item(3)
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(51).Item(3), 36)
            InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(52).Item(3)
            InputSensorCalib.cbEngineTempDIAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(53).Item(3)
            InputSensorCalib.cbEngineTempDIActivation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(54).Item(3)
            InputSensorCalib.udEngineTempDIDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(55).Item(3) / ParameterArray_GC1203_R3(55, 5))
            ' Fuel level group: analog source in row 56, then the DIH digital settings in rows 57
            ' to 61.
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(56).Item(3)
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(57).Item(3), 36)
            InputSensorCalib.cbDIHPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(58).Item(3)
            InputSensorCalib.cbDIHAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(59).Item(3)
            InputSensorCalib.cbDIHActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(60).Item(3)
            InputSensorCalib.udDIHDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(61).Item(3) / ParameterArray_GC1203_R3(61, 5))
            ' Each of the three curves has ten points stored as interleaved x, y rows: LOP in rows
            ' 62 to 81, ET in 82 to 101 and FLS in 102 to 121. For i = 3 the rows are 68/69, 88/89
            ' and 108/109.
            For i = 0 To 9
                ' Only the y value is divided by its row's divisor. The x value is taken as stored
                ' and rounded to a UInt16, so a negative x throws and fails the whole load.
                InputSensorCalib.tbLOPx(i).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(62 + 2 * i).Item(3)))
                ' Assigning a Double to Text formats it with the current culture, so 2.5 can show
                ' as "2,5".
                InputSensorCalib.tbLOPy(i).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(63 + 2 * i).Item(3)) / ParameterArray_GC1203_R3(63 + 2 * i, 5)
                ' The ET and FLS curves use the same x and y handling as LOP, 20 and 40 rows
                ' later. For i = 0, ET reads rows 82 and 83 and FLS reads 102 and 103.
                InputSensorCalib.tbETx(i).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(82 + 2 * i).Item(3)))
                InputSensorCalib.tbETy(i).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(83 + 2 * i).Item(3)) / ParameterArray_GC1203_R3(83 + 2 * i, 5)
                InputSensorCalib.tbFLSx(i).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(102 + 2 * i).Item(3)))
                InputSensorCalib.tbFLSy(i).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(103 + 2 * i).Item(3)) / ParameterArray_GC1203_R3(103 + 2 * i, 5)
            Next

            'DO
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(122).Item(3), 130)
            ' Output sources sit in the even rows 122 to 132, and each polarity sits in the odd
            ' row after its source. So output A uses rows 122 and 123, and output F uses rows 132
            ' and 133.
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(124).Item(3), 130)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(126).Item(3), 130)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(128).Item(3), 130)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(130).Item(3), 130)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(132).Item(3), 130)
            ' Polarities are set only after all six sources. They are plain list positions, so the
            ' stored number must equal the item's place in each polarity list.
            frmOutputs.cbDOAPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(123).Item(3)
            frmOutputs.cbDOBPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(125).Item(3)
            frmOutputs.cbDOCPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(127).Item(3)
            frmOutputs.cbDODPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(129).Item(3)
            frmOutputs.cbDOEPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(131).Item(3)
            frmOutputs.cbDOFPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(133).Item(3)

            'Timers
            frmTimers.udCrankTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(134).Item(3) / ParameterArray_GC1203_R3(134, 5))
            frmTimers.udCrankRest.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(135).Item(3) / ParameterArray_GC1203_R3(135, 5))
            frmTimers.udMonOn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(136).Item(3) / ParameterArray_GC1203_R3(136, 5))
            frmTimers.udMainsTrans.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(137).Item(3) / ParameterArray_GC1203_R3(137, 5))
            frmTimers.udGenTrans.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(138).Item(3) / ParameterArray_GC1203_R3(138, 5))
            frmTimers.udWarmUpDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(139).Item(3) / ParameterArray_GC1203_R3(139, 5))
            frmTimers.udAudAlarm.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(140).Item(3) / ParameterArray_GC1203_R3(140, 5))
            frmTimers.udReturnDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(141).Item(3) / ParameterArray_GC1203_R3(141, 5))
            frmTimers.udCoolTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(142).Item(3) / ParameterArray_GC1203_R3(142, 5))
            frmTimers.udFailStop.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(143).Item(3) / ParameterArray_GC1203_R3(143, 5))
            frmTimers.udStopSol.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(144).Item(3) / ParameterArray_GC1203_R3(144, 5))
            frmTimers.udTransTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(145).Item(3) / ParameterArray_GC1203_R3(145, 5))
            frmTimers.udPowerSave.Value = frmMain.FileSavingDataSet.Tables(0).Rows(146).Item(3) / ParameterArray_GC1203_R3(146, 5)
            frmTimers.udPageDisplay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(147).Item(3) / ParameterArray_GC1203_R3(147, 5)
            frmTimers.udDeepSleep.Value = frmMain.FileSavingDataSet.Tables(0).Rows(148).Item(3) / ParameterArray_GC1203_R3(148, 5)
            ' The four module timer controls read rows 149 to 152, in the order of their number.
            frmTimers.ud1ModuleTimers.Value = frmMain.FileSavingDataSet.Tables(0).Rows(149).Item(3) / ParameterArray_GC1203_R3(149, 5)
            frmTimers.ud2ModuleTimers.Value = frmMain.FileSavingDataSet.Tables(0).Rows(150).Item(3) / ParameterArray_GC1203_R3(150, 5)
            frmTimers.ud3ModuleTimers.Value = frmMain.FileSavingDataSet.Tables(0).Rows(151).Item(3) / ParameterArray_GC1203_R3(151, 5)
            frmTimers.ud4ModuleTimers.Value = frmMain.FileSavingDataSet.Tables(0).Rows(152).Item(3) / ParameterArray_GC1203_R3(152, 5)

            'frmGenerator Protections
            If frmMain.FileSavingDataSet.Tables(0).Rows(153).Item(3) = 1 Then
                ' Only a stored value equal to 1 selects Yes. A 0, a 2 or any other value selects
                ' No. Both buttons are set explicitly, so the pair ends with exactly one checked
                ' whether or not they share a container.
                frmGenerator.rbAltFitYes.Checked = True
                frmGenerator.rbAltFitNo.Checked = False
            Else
                frmGenerator.rbAltFitYes.Checked = False
                frmGenerator.rbAltFitNo.Checked = True
            End If
            ' Poles and AC system are list positions from rows 154 and 155. The load voltage and
            ' frequency that follow are scaled from rows 156 and 157.
            frmGenerator.cbPoles.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(154).Item(3)
            frmGenerator.cbACSys.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(155).Item(3)
            frmGenerator.udLoadVolt.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(156).Item(3) / ParameterArray_GC1203_R3(156, 5))
            frmGenerator.udLoadFreq.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(157).Item(3) / ParameterArray_GC1203_R3(157, 5))
            ' The voltage and frequency protections alternate an enable check box and its scaled
            ' threshold from row 158 to row 173. UV shutdown uses rows 158 and 159, and OF warning
            ' uses rows 172 and 173.
            frmGenerator.chUVShut.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(158).Item(3), CheckState)
            frmGenerator.udUVShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(159).Item(3) / ParameterArray_GC1203_R3(159, 5))
            frmGenerator.chUVWar.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(160).Item(3), CheckState)
            frmGenerator.udUVWarTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(161).Item(3) / ParameterArray_GC1203_R3(161, 5))
            frmGenerator.chOVShut.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(162).Item(3), CheckState)
            frmGenerator.udOVShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(163).Item(3) / ParameterArray_GC1203_R3(163, 5))
            frmGenerator.chOVWar.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(164).Item(3), CheckState)
            frmGenerator.udOVWarTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(165).Item(3) / ParameterArray_GC1203_R3(165, 5))
            frmGenerator.chUFShut.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(166).Item(3), CheckState)
            frmGenerator.udUFShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(167).Item(3) / ParameterArray_GC1203_R3(167, 5))
            frmGenerator.chUFWar.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(168).Item(3), CheckState)
            frmGenerator.udUFWarTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(169).Item(3) / ParameterArray_GC1203_R3(169, 5))
            frmGenerator.chOFShut.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(170).Item(3), CheckState)
            frmGenerator.udOFShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(171).Item(3) / ParameterArray_GC1203_R3(171, 5))
            frmGenerator.chOFWar.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(172).Item(3), CheckState)
            frmGenerator.udOFWarTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(173).Item(3) / ParameterArray_GC1203_R3(173, 5))
            frmGenerator.udCTPri.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(174).Item(3) / ParameterArray_GC1203_R3(174, 5))
            frmGenerator.udFLRate.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(175).Item(3) / ParameterArray_GC1203_R3(175, 5))
            ' From here the rows are read out of order. The action in row 178 comes before the
            ' threshold in row 176 and the delay in row 177, and the load unbalance rows 184 to
            ' 186 are read before rows 180 to 183.
            frmGenerator.cbOCAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(178).Item(3)
            frmGenerator.udOCTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(176).Item(3) / ParameterArray_GC1203_R3(176, 5))
            frmGenerator.udOCDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(177).Item(3) / ParameterArray_GC1203_R3(177, 5))
            ' CT location is matched by text, with 169 as the second argument to
            ' GetStringFromInteger.
            frmGenerator.cbCTLocation.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(179).Item(3), 169)
            frmGenerator.cbLoadUnbalAction1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(184).Item(3)
            frmGenerator.udLoadUnbalTh1.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(185).Item(3) / ParameterArray_GC1203_R3(185, 5))
            frmGenerator.udLoadUnbalDelay1.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(186).Item(3) / ParameterArray_GC1203_R3(186, 5))
            ' These four lines fill rows 180 to 183 after the unbalance group. Row 183 holds the
            ' overload action and rows 181 and 182 hold its threshold and delay.
            frmGenerator.udGenRate.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(180).Item(3) / ParameterArray_GC1203_R3(180, 5))
            frmGenerator.cbOLAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(183).Item(3)
            frmGenerator.udLoadMonTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(181).Item(3) / ParameterArray_GC1203_R3(181, 5))
            frmGenerator.udOLDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(182).Item(3) / ParameterArray_GC1203_R3(182, 5))

            'frmMainsProtection Protections
            frmMains.chMainsEnable.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3), CheckState)
            frmMains.cbMainsSys.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(188).Item(3)
            frmMains.chbPhaseRevDetect.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(189).Item(3), CheckState)
            frmMains.cbPhaseRevAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(190).Item(3)
            frmMains.udMainsLow.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(191).Item(3) / ParameterArray_GC1203_R3(191, 5))
            frmMains.udMainsHigh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(192).Item(3) / ParameterArray_GC1203_R3(192, 5))

            'frmEngineProtection Protections
            frmEngine.udStartAttempts.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(193).Item(3))
            frmEngine.chDisOil.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(194).Item(3), CheckState)
            frmEngine.udDisOilTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(195).Item(3) / ParameterArray_GC1203_R3(195, 5))
            frmEngine.chPresMonStartSensor.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(196).Item(3), CheckState)
            frmEngine.chDisOilSwitch.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(197).Item(3), CheckState)
            frmEngine.udPresTranTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(198).Item(3) / ParameterArray_GC1203_R3(198, 5))
            frmEngine.udDisFreq.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(199).Item(3) / ParameterArray_GC1203_R3(199, 5))
            frmEngine.udDisSpeed.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(200).Item(3) / ParameterArray_GC1203_R3(200, 5))
            ' Engine speed source is a list position. The teeth count and the frequency below are
            ' scaled from rows 202 and 203.
            frmEngine.cbEngineSpeed.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(201).Item(3)
            frmEngine.udTeeth.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(202).Item(3) / ParameterArray_GC1203_R3(202, 5))
            frmEngine.udWpointFreq.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(203).Item(3) / ParameterArray_GC1203_R3(203, 5))
            ' Rows 204 to 209 hold the speed protections: shutdown enable, then the under-speed
            ' threshold and delay, the over-speed threshold and delay, and the healthy-speed
            ' threshold.
            frmEngine.chUSShut.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(204).Item(3), CheckState)
            frmEngine.udUSShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(205).Item(3) / ParameterArray_GC1203_R3(205, 5))
            frmEngine.udUSShutDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(206).Item(3) / ParameterArray_GC1203_R3(206, 5))
            frmEngine.udOSShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(207).Item(3) / ParameterArray_GC1203_R3(207, 5))
            frmEngine.udOSShutDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(208).Item(3) / ParameterArray_GC1203_R3(208, 5))
            frmEngine.udHealthySpdThresh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(209).Item(3) / ParameterArray_GC1203_R3(209, 5))
            ' The low battery, high battery and CA blocks each take three rows in the order
            ' action, threshold, delay: rows 210 to 212, 213 to 215 and 216 to 218.
            frmEngine.cbLowBatAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(210).Item(3)
            frmEngine.udLowBatTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(211).Item(3) / ParameterArray_GC1203_R3(211, 5))
            frmEngine.udLowBatDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(212).Item(3) / ParameterArray_GC1203_R3(212, 5))
            frmEngine.cbHighBatAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(213).Item(3)
            frmEngine.udHighBatTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(214).Item(3) / ParameterArray_GC1203_R3(214, 5))
            frmEngine.udHighBatDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(215).Item(3) / ParameterArray_GC1203_R3(215, 5))
            frmEngine.cbCAAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(216).Item(3)
            frmEngine.udCAFailTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(217).Item(3) / ParameterArray_GC1203_R3(217, 5))
            frmEngine.udCADelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(218).Item(3) / ParameterArray_GC1203_R3(218, 5))
            ' Rows 219 to 228 are not read by this function. After the CA delay in row 218, the
            ' next row read is 229.
            frmEngine.udPHTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(229).Item(3) / ParameterArray_GC1203_R3(229, 5))
            frmEngine.chPHTempEn.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(230).Item(3), CheckState)
            frmEngine.udPHTemp.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(231).Item(3) / ParameterArray_GC1203_R3(231, 5))

            'Maintenance
            frmMaintenance.cbOilAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(232).Item(3)
            ' The maintenance rows 232 to 237 come in pairs of action and scaled interval, one
            ' pair for each of the oil, air and fuel filters.
            frmMaintenance.udOilFilter.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(233).Item(3) / ParameterArray_GC1203_R3(233, 5))
            frmMaintenance.cbAirAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(234).Item(3)
            frmMaintenance.udAirFilter.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(235).Item(3) / ParameterArray_GC1203_R3(235, 5))
            frmMaintenance.cbFuelAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(236).Item(3)
            frmMaintenance.udFuelFilter.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(237).Item(3) / ParameterArray_GC1203_R3(237, 5))

            'frmGovernorPwrMgmt
            frmGovernor.udActSpeed.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(238).Item(3))
            ' Actuator direction and governor mode are list positions from rows 239 and 240, read
            ' between the two unscaled actuator values.
            frmGovernor.cbActDir.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(239).Item(3)
            frmGovernor.cbGovMode.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(240).Item(3)

            ' Crank boost and droop are also taken as stored, with no divisor.
            frmGovernor.udCrankBoost.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(241).Item(3))
            frmGovernor.udDroop.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(242).Item(3))

            ' The generator block in rows 243 to 250 and the engine block in rows 251 to 258 hold
            ' the same eight settings in the same order. Each engine row is its generator row plus
            ' 8, so Kp is row 244 for the generator and row 252 for the engine.
            frmGovernor.udGenSetSpeed.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(243).Item(3) / ParameterArray_GC1203_R3(243, 5))
            frmGovernor.udGenPIDKp.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(244).Item(3) / ParameterArray_GC1203_R3(244, 5))
            frmGovernor.udGenPIDKi.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(245).Item(3) / ParameterArray_GC1203_R3(245, 5))
            frmGovernor.udGenPIDKd.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(246).Item(3) / ParameterArray_GC1203_R3(246, 5))
            frmGovernor.udGenDither.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(247).Item(3) / ParameterArray_GC1203_R3(247, 5))
            frmGovernor.udGenGSTrigger.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(248).Item(3) / ParameterArray_GC1203_R3(248, 5))
            frmGovernor.udGenLoadFact.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(249).Item(3) / ParameterArray_GC1203_R3(249, 5))
            frmGovernor.udGenUnloadFact.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(250).Item(3) / ParameterArray_GC1203_R3(250, 5))

            frmGovernor.udEngSetSpeed.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(251).Item(3) / ParameterArray_GC1203_R3(251, 5))
            frmGovernor.udEngPIDKp.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(252).Item(3) / ParameterArray_GC1203_R3(252, 5))
            frmGovernor.udEngPIDKi.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(253).Item(3) / ParameterArray_GC1203_R3(253, 5))
            frmGovernor.udEngPIDKd.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(254).Item(3) / ParameterArray_GC1203_R3(254, 5))
            frmGovernor.udEngDither.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(255).Item(3) / ParameterArray_GC1203_R3(255, 5))
            frmGovernor.udEngGSTrigger.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(256).Item(3) / ParameterArray_GC1203_R3(256, 5))
            frmGovernor.udEngLoadFact.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(257).Item(3) / ParameterArray_GC1203_R3(257, 5))
            frmGovernor.udEngUnloadFact.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(258).Item(3) / ParameterArray_GC1203_R3(258, 5))

            ' tempEngineString is overwritten in place, so characters past the last row read keep
            ' their earlier contents until the trim below.
            Dim TempValue As Char = Nothing
            ' The loop bound is inclusive, so this reads NumberOfAuxiliaryStings + 1 character
            ' codes, from row 259 through row 259 + NumberOfAuxiliaryStings.
            For i = 0 To NumberOfAuxiliaryStings
                ' Chr turns the stored code into a character. Codes 0 to 127 give the matching
                ' ASCII character. A number outside Chr's accepted range of -32768 to 65535 throws
                ' ArgumentException, and the function returns False.
                TempValue = Chr(frmMain.FileSavingDataSet.Tables(0).Rows(259 + i).Item(3))
                ' Remove followed by Insert at the same index swaps out character i and keeps the
                ' length. So tempEngineString must already hold at least NumberOfAuxiliaryStings +
                ' 1 characters. A shorter string makes Remove throw, and the function returns
                ' False.
                tempEngineString = tempEngineString.Remove(i, 1)
                tempEngineString = tempEngineString.Insert(i, TempValue)
            Next

            ' Every '#' becomes a space and trailing spaces are then trimmed, so "AB12####"
            ' displays as "AB12", while a '#' inside the text stays as a space.
            If tempEngineString.Contains("#") Then
                ' TrimEnd with no arguments removes trailing white space only. Leading spaces,
                ' including one made from a leading '#', remain, so "#AB#12##" shows as " AB 12".
                frmModule.tbEngineSerNum.Text = tempEngineString.Replace("#", " ").ToString().TrimEnd()
            Else
                ' With no '#', only trailing spaces already in the string are removed before
                ' display.
                frmModule.tbEngineSerNum.Text = tempEngineString.ToString.TrimEnd
            End If

            ' TempValue1 is reused for all three numbers within each pass of the loop below.
            Dim TempValue1 As Integer = 0

            ' The three phone numbers are ten digits each, one digit per row: rows 270 to 279, 280
            ' to 289 and 290 to 299. For i = 4 the loop reads rows 274, 284 and 294.
            For i = 0 To 9
                ' CInt rounds a fractional stored value to the nearest integer with ties to even,
                ' so 2.5 gives 2. It throws for a DBNull cell or a value outside the Integer
                ' range.
                TempValue1 = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(270 + i).Item(3))
                ' As with the serial number, each phone string must already hold at least ten
                ' characters, or Remove throws at the first index past its end.
                tempPhone1String = tempPhone1String.Remove(i, 1)
                ' Insert takes the decimal text of TempValue1, so a stored 0 to 9 replaces exactly
                ' one character. A stored 12 would insert two characters and push the rest of the
                ' number one place to the right.
                tempPhone1String = tempPhone1String.Insert(i, TempValue1)

                ' Phone 2 reads phone 1's row plus 10, and phone 3 below reads it plus 20.
                TempValue1 = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(280 + i).Item(3))
                tempPhone2String = tempPhone2String.Remove(i, 1)
                tempPhone2String = tempPhone2String.Insert(i, TempValue1)

                TempValue1 = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(290 + i).Item(3))
                tempPhone3String = tempPhone3String.Remove(i, 1)
                tempPhone3String = tempPhone3String.Insert(i, TempValue1)
            Next

            ' The phone strings are module-level, so any characters after index 9 keep whatever
            ' they held before this load.
            frmModule.mtServerPh.Text = tempPhone1String.ToString()
            frmModule.mtDealerPh.Text = tempPhone2String.ToString()
            frmModule.mtOwnerPh.Text = tempPhone3String.ToString()

            ' Reached only after every control and all four strings have been written. Because the
            ' phone loop reads up to row 299, True also means the table had at least 300 rows.
            Return True

        Catch ex As Exception

            ' The exception is neither rethrown nor reported, so False carries no detail of which
            ' row or control failed. Controls set before the failing line, and characters already
            ' swapped into the module-level strings, are not restored.
            Return False

        End Try

    End Function

End Module
