' Gathers every setting entered in the configuration windows' controls and writes it into column 0
' of the shared two-dimensional ParameterArrayGC1213_R1, then rebuilds the fixed-width
' Aux_Inputs_Strings entries from the user's name fields. Numeric spin-box values become raw
' unsigned 16-bit integers by being multiplied by a scale factor that the array already holds in
' column 5, so column 5 must be filled before this runs. Check boxes, combo box choices, parsed
' calibration tables and character codes fill the remaining rows. Any exception aborts the work
' and the function returns False, and the rows written before the failure keep their new values.
Imports System.IO.Ports
Imports System.Management
Imports System.Math
Imports System.Data.OleDb
Partial Public Class GC1213R1

#Region "Finalise"

    ''' <summary>
    ''' Writes rows in a fixed top-to-bottom order and checks only what the conversions themselves
    ''' enforce. These all throw and land in the single Catch: a CUShort outside 0 to 65535, a combo
    ''' box with no selection whose SelectedItem is Nothing, an unparsable table cell, and a text
    ''' shorter than its loop expects. Nothing is rolled back, so after a False result column 0
    ''' holds new values up to the failing row and older values after it. True comes back only when
    ''' every row and every auxiliary string has been written.
    ''' </summary>
    Public Function FinaliseConfiguration_GC1213R1() As Boolean
        ' The Try spans the whole body, including the auxiliary strings at the end, so a bad name
        ' in the last slot still returns False even though every numeric row was already
        ' rewritten.
        Try

            ParameterArrayGC1213_R1(0, 0) = 1  'version nr
            ' SelectedIndex is stored without conversion, so a combo box with nothing selected
            ' writes -1 rather than throwing; every SelectedIndex row below behaves the same way.
            ParameterArrayGC1213_R1(1, 0) = frmModule.cbPowerOnMode.SelectedIndex
            ' CheckState converts to 0 for Unchecked, 1 for Checked and 2 for Indeterminate, so a
            ' three-state box can store 2; every CUShort(CheckState) row in this function follows
            ' this mapping.
            ParameterArrayGC1213_R1(2, 0) = CUShort(frmModule.chPowerOnLampTest.CheckState)

            ' Row 3 is cleared to 0 on every call and does not depend on any control.
            ParameterArrayGC1213_R1(3, 0) = 0
            ParameterArrayGC1213_R1(4, 0) = CUShort(frmModule.chDeepSleepEn.CheckState)
            ' CShort keeps the contrast as a signed value and, unlike the scaled rows, applies no
            ' column 5 factor; a value outside -32768 to 32767 would throw.
            ParameterArrayGC1213_R1(5, 0) = CShort(frmModule.udContrast.Value)
            ParameterArrayGC1213_R1(6, 0) = CUShort(frmModule.chPowerSaveMode.CheckState)

            '//-------------------------Comm--------------------------
            ParameterArrayGC1213_R1(7, 0) = frmModule.cbCommMode.SelectedIndex
            ' Val reads the leading number in the text and yields 0 when the text does not start
            ' with a number, so an empty slave address box stores 0 instead of failing; CInt then
            ' rounds any fractional part.
            ParameterArrayGC1213_R1(8, 0) = CInt(Val(frmModule.udMBSlave.Text))
            ParameterArrayGC1213_R1(9, 0) = frmModule.cbMBBaudrate.SelectedIndex

            '//-----------------------------------------------------------------------------------------------

            '      //Inputs & sensors
            ParameterArrayGC1213_R1(10, 0) = GetIntegerFromString(InputSensorCalib.cbLowAction.SelectedItem.ToString, 153)
            ' The spin-box value is multiplied by this row's factor from column 5, and CUShort
            ' rounds the product to the nearest integer with ties to even. For example, 2.5 with a
            ' factor of 10 stores 25. A product below 0 or above 65535 raises an OverflowException
            ' and the function returns False. Every later row written as Value * CDec(row, 5)
            ' works the same way.
            ParameterArrayGC1213_R1(11, 0) = CUShort(InputSensorCalib.udLowThres.Value * CDec(ParameterArrayGC1213_R1(11, 5)))
            ParameterArrayGC1213_R1(12, 0) = CUShort(InputSensorCalib.chOilAlarm.CheckState)


            ParameterArrayGC1213_R1(13, 0) = GetIntegerFromString(InputSensorCalib.cbTempAction.SelectedItem.ToString, 153)
            ParameterArrayGC1213_R1(14, 0) = CUShort(InputSensorCalib.udTempThres.Value * CDec(ParameterArrayGC1213_R1(14, 5)))
            ParameterArrayGC1213_R1(15, 0) = CUShort(InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState)


            ParameterArrayGC1213_R1(16, 0) = CUShort(InputSensorCalib.chFlsShutdownEnable.CheckState)
            ParameterArrayGC1213_R1(17, 0) = CUShort(InputSensorCalib.udFuelShutThresh.Value * CDec(ParameterArrayGC1213_R1(17, 5)))
            ParameterArrayGC1213_R1(18, 0) = CUShort(InputSensorCalib.chFlsWarningEnable.CheckState)
            ' The fuel warning threshold uses row 17's factor, the one used for the fuel shutdown
            ' threshold, so both thresholds are encoded on one scale. The generator warning
            ' thresholds below share their shutdown rows' factors the same way: 169 with 167, 173
            ' with 171, 177 with 175 and 181 with 179.
            ParameterArrayGC1213_R1(19, 0) = CUShort(InputSensorCalib.udFuelNotThresh.Value * CDec(ParameterArrayGC1213_R1(17, 5)))
            ParameterArrayGC1213_R1(20, 0) = CUShort(InputSensorCalib.udFuelCap.Value * CDec(ParameterArrayGC1213_R1(20, 5)))
            ParameterArrayGC1213_R1(21, 0) = CUShort(InputSensorCalib.chFuelTheftAlarm.CheckState)
            ParameterArrayGC1213_R1(22, 0) = CUShort(InputSensorCalib.udFuelTheftTh.Value * CDec(ParameterArrayGC1213_R1(22, 5)))

            ParameterArrayGC1213_R1(23, 0) = GetIntegerFromString(InputSensorCalib.cbRadAction.SelectedItem.ToString, 153)


            ' GetIntegerFromString receives the selected item's text together with a number that
            ' differs by kind of list, for example 35 for input sources, 129 and 167 for output
            ' source and polarity, and 153 to 156 for actions. Calling ToString on SelectedItem
            ' throws when nothing is selected, which ends the function with False.
            ParameterArrayGC1213_R1(24, 0) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 35)
            ParameterArrayGC1213_R1(25, 0) = DigitalInputs.cbDIAPolarity.SelectedIndex
            ParameterArrayGC1213_R1(26, 0) = DigitalInputs.cbDIAAction.SelectedIndex
            ParameterArrayGC1213_R1(27, 0) = DigitalInputs.cbDIAActiv.SelectedIndex
            ParameterArrayGC1213_R1(28, 0) = CUShort(DigitalInputs.udDIADelay.Value * CDec(ParameterArrayGC1213_R1(28, 5)))

            ' Each digital input takes five consecutive rows in the order source, polarity,
            ' action, activation and scaled delay, so input A fills 24 to 28, B 29 to 33, and so
            ' on up to E at 44 to 48.
            ParameterArrayGC1213_R1(29, 0) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 35)
            ParameterArrayGC1213_R1(30, 0) = DigitalInputs.cbDIBPolarity.SelectedIndex
            ParameterArrayGC1213_R1(31, 0) = DigitalInputs.cbDIBAction.SelectedIndex
            ParameterArrayGC1213_R1(32, 0) = DigitalInputs.cbDIBActiv.SelectedIndex
            ParameterArrayGC1213_R1(33, 0) = CUShort(DigitalInputs.udDIBDelay.Value * CDec(ParameterArrayGC1213_R1(33, 5)))

            ParameterArrayGC1213_R1(34, 0) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 35)
            ParameterArrayGC1213_R1(35, 0) = DigitalInputs.cbDICPolarity.SelectedIndex
            ParameterArrayGC1213_R1(36, 0) = DigitalInputs.cbDICAction.SelectedIndex
            ParameterArrayGC1213_R1(37, 0) = DigitalInputs.cbDICActiv.SelectedIndex
            ParameterArrayGC1213_R1(38, 0) = CUShort(DigitalInputs.udDICDelay.Value * CDec(ParameterArrayGC1213_R1(38, 5)))

            ParameterArrayGC1213_R1(39, 0) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 35)
            ParameterArrayGC1213_R1(40, 0) = DigitalInputs.cbDIDPolarity.SelectedIndex
            ParameterArrayGC1213_R1(41, 0) = DigitalInputs.cbDIDAction.SelectedIndex
            ParameterArrayGC1213_R1(42, 0) = DigitalInputs.cbDIDActiv.SelectedIndex
            ParameterArrayGC1213_R1(43, 0) = CUShort(DigitalInputs.udDIDDelay.Value * CDec(ParameterArrayGC1213_R1(43, 5)))

            ParameterArrayGC1213_R1(44, 0) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 35)
            ParameterArrayGC1213_R1(45, 0) = DigitalInputs.cbDIEPolarity.SelectedIndex
            ParameterArrayGC1213_R1(46, 0) = DigitalInputs.cbDIEAction.SelectedIndex
            ParameterArrayGC1213_R1(47, 0) = DigitalInputs.cbDIEActiv.SelectedIndex
            ParameterArrayGC1213_R1(48, 0) = CUShort(DigitalInputs.udDIEDelay.Value * CDec(ParameterArrayGC1213_R1(48, 5)))

            ' The three sensor blocks that follow, rows 49 to 54, 55 to 60 and 61 to 66, keep that
            ' five-row layout but put an extra source index in front, so each takes six rows.
            ParameterArrayGC1213_R1(49, 0) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex
            ParameterArrayGC1213_R1(50, 0) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 35)
            ParameterArrayGC1213_R1(51, 0) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
            ParameterArrayGC1213_R1(52, 0) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
            ParameterArrayGC1213_R1(53, 0) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
            ParameterArrayGC1213_R1(54, 0) = CUShort(InputSensorCalib.udLOPResistiveDIDelay.Value * CDec(ParameterArrayGC1213_R1(54, 5)))

            ParameterArrayGC1213_R1(55, 0) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex
            ParameterArrayGC1213_R1(56, 0) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 35)
            ParameterArrayGC1213_R1(57, 0) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
            ParameterArrayGC1213_R1(58, 0) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex
            ParameterArrayGC1213_R1(59, 0) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
            ParameterArrayGC1213_R1(60, 0) = CUShort(InputSensorCalib.udEngineTempDIDelay.Value * CDec(ParameterArrayGC1213_R1(60, 5)))

            ParameterArrayGC1213_R1(61, 0) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex
            ParameterArrayGC1213_R1(62, 0) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 35)
            ParameterArrayGC1213_R1(63, 0) = InputSensorCalib.cbDIHPolarity.SelectedIndex
            ParameterArrayGC1213_R1(64, 0) = InputSensorCalib.cbDIHAction.SelectedIndex
            ParameterArrayGC1213_R1(65, 0) = InputSensorCalib.cbDIHActiv.SelectedIndex
            ParameterArrayGC1213_R1(66, 0) = CUShort(InputSensorCalib.udDIHDelay.Value * CDec(ParameterArrayGC1213_R1(66, 5)))



            ' Each pass fills one x,y point in each of three 10-point tables stored as interleaved
            ' pairs. With i = 3, the LOP table writes rows 73 and 74, the ET table rows 93 and 94,
            ' and the FLS table rows 113 and 114. Together the tables cover rows 67 through 126.
            For i As Integer = 0 To 9
                ' Int32.Parse accepts only whole-number text, so an empty cell or a decimal point
                ' in an x cell throws, and the parsed number must also fit 0 to 65535 for CUShort.
                ParameterArrayGC1213_R1(67 + 2 * i, 0) = CUShort(Int32.Parse(InputSensorCalib.tbLOPx(i).Text))
                ' Every y value in a table is scaled by the factor of that table's first y row
                ' (68, 88 or 108), not by its own row's factor. For example, 1.25 with a factor of
                ' 100 stores 125. Double.Parse follows the current culture's decimal separator,
                ' and the multiplication is done without the CDec used by the spin-box rows.
                ParameterArrayGC1213_R1(68 + 2 * i, 0) = CUShort(Double.Parse(InputSensorCalib.tbLOPy(i).Text) * ParameterArrayGC1213_R1(68, 5))

                ParameterArrayGC1213_R1(87 + 2 * i, 0) = CUShort(Int32.Parse(InputSensorCalib.tbETx(i).Text))
                ParameterArrayGC1213_R1(88 + 2 * i, 0) = CUShort(Double.Parse(InputSensorCalib.tbETy(i).Text) * ParameterArrayGC1213_R1(88, 5))

                ParameterArrayGC1213_R1(107 + 2 * i, 0) = CUShort(Int32.Parse(InputSensorCalib.tbFLSx(i).Text))
                ParameterArrayGC1213_R1(108 + 2 * i, 0) = CUShort(Double.Parse(InputSensorCalib.tbFLSy(i).Text) * ParameterArrayGC1213_R1(108, 5))
            Next i
            '//-----------------------------------------------------------------------------------------------
            '//Outputs


            ParameterArrayGC1213_R1(132, 0) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 129)
            ' Output rows alternate source and polarity: output A uses 132 and 133, B uses 134 and
            ' 135, and so on through F at 142 and 143.
            ParameterArrayGC1213_R1(133, 0) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)
            ParameterArrayGC1213_R1(134, 0) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 129)
            ParameterArrayGC1213_R1(135, 0) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)
            ParameterArrayGC1213_R1(136, 0) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 129)
            ParameterArrayGC1213_R1(137, 0) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
            ParameterArrayGC1213_R1(138, 0) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 129)
            ParameterArrayGC1213_R1(139, 0) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)
            ParameterArrayGC1213_R1(140, 0) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 129)
            ParameterArrayGC1213_R1(141, 0) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)
            ParameterArrayGC1213_R1(142, 0) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 129)
            ParameterArrayGC1213_R1(143, 0) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)

            '//-----------------------------------------------------------------------------------------------
            '//Timers

            ParameterArrayGC1213_R1(144, 0) = CUShort(frmTimers.udCrankTime.Value * CDec(ParameterArrayGC1213_R1(144, 5)))
            ' Timer rows 144 to 158 are each scaled by their own row's column 5 factor, so a
            ' factor of 0 in that column writes 0 whatever the box shows.
            ParameterArrayGC1213_R1(145, 0) = CUShort(frmTimers.udCrankRest.Value * CDec(ParameterArrayGC1213_R1(145, 5)))
            ParameterArrayGC1213_R1(146, 0) = CUShort(frmTimers.udMonOn.Value * CDec(ParameterArrayGC1213_R1(146, 5)))
            ParameterArrayGC1213_R1(147, 0) = CUShort(frmTimers.udMainsTrans.Value * CDec(ParameterArrayGC1213_R1(147, 5)))
            ParameterArrayGC1213_R1(148, 0) = CUShort(frmTimers.udGenTrans.Value * CDec(ParameterArrayGC1213_R1(148, 5)))
            ParameterArrayGC1213_R1(149, 0) = CUShort(frmTimers.udWarmUpDelay.Value * CDec(ParameterArrayGC1213_R1(149, 5)))
            ParameterArrayGC1213_R1(150, 0) = CUShort(frmTimers.udStartDelay.Value * CDec(ParameterArrayGC1213_R1(150, 5)))
            ParameterArrayGC1213_R1(151, 0) = CUShort(frmTimers.udReturnDelay.Value * CDec(ParameterArrayGC1213_R1(151, 5)))
            ParameterArrayGC1213_R1(152, 0) = CUShort(frmTimers.udCoolTime.Value * CDec(ParameterArrayGC1213_R1(152, 5)))
            ParameterArrayGC1213_R1(153, 0) = CUShort(frmTimers.udFailStop.Value * CDec(ParameterArrayGC1213_R1(153, 5)))
            ParameterArrayGC1213_R1(154, 0) = CUShort(frmTimers.udStopSol.Value * CDec(ParameterArrayGC1213_R1(154, 5)))
            ParameterArrayGC1213_R1(155, 0) = CUShort(frmTimers.udTransTime.Value * CDec(ParameterArrayGC1213_R1(155, 5)))
            ParameterArrayGC1213_R1(156, 0) = CUShort(frmTimers.udPowerSave.Value * CDec(ParameterArrayGC1213_R1(156, 5)))
            ParameterArrayGC1213_R1(157, 0) = CUShort(frmTimers.udPageDisplay.Value * CDec(ParameterArrayGC1213_R1(157, 5)))
            ParameterArrayGC1213_R1(158, 0) = CUShort(frmTimers.udDeepSleep.Value * CDec(ParameterArrayGC1213_R1(158, 5)))
            '//-----------------------------------------------------------------------------------------------
            '' Parameters
            '//Generator
            If frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False Then
                ' Row 159 changes only when exactly one of the two radio buttons is checked; if
                ' neither or both are checked, no branch runs and the row keeps its earlier value.
                ParameterArrayGC1213_R1(159, 0) = 1
            ElseIf frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False Then
                ParameterArrayGC1213_R1(159, 0) = 0
            End If
            ParameterArrayGC1213_R1(160, 0) = frmGenerator.cbPoles.SelectedIndex
            ParameterArrayGC1213_R1(161, 0) = frmGenerator.cbACSys.SelectedIndex
            ParameterArrayGC1213_R1(162, 0) = CUShort(frmGenerator.udLoadVolt.Value * CDec(ParameterArrayGC1213_R1(162, 5)))
            ParameterArrayGC1213_R1(163, 0) = CUShort(frmGenerator.udLoadFreq.Value * CDec(ParameterArrayGC1213_R1(163, 5)))
            ParameterArrayGC1213_R1(164, 0) = GetIntegerFromString(frmGenerator.cbDGPhaseSeq.SelectedItem.ToString, 171)
            ParameterArrayGC1213_R1(165, 0) = GetIntegerFromString(frmGenerator.cbDGPhaseRotAct.SelectedItem.ToString, 153)


            ' Each protection below takes an enable row built from a check box, followed by a
            ' threshold row scaled from column 5; for example, undervoltage shutdown uses rows 166
            ' and 167.
            ParameterArrayGC1213_R1(166, 0) = CUShort(frmGenerator.chUVShut.CheckState)
            ParameterArrayGC1213_R1(167, 0) = CUShort(frmGenerator.udUVShutTh.Value * CDec(ParameterArrayGC1213_R1(167, 5)))

            ParameterArrayGC1213_R1(168, 0) = CUShort(frmGenerator.chUVWar.CheckState)
            ParameterArrayGC1213_R1(169, 0) = CUShort(frmGenerator.udUVWarTh.Value * CDec(ParameterArrayGC1213_R1(167, 5)))

            ParameterArrayGC1213_R1(170, 0) = CUShort(frmGenerator.chOVShut.CheckState)
            ParameterArrayGC1213_R1(171, 0) = CUShort(frmGenerator.udOVShutTh.Value * CDec(ParameterArrayGC1213_R1(171, 5)))

            ParameterArrayGC1213_R1(172, 0) = CUShort(frmGenerator.chOVWar.CheckState)
            ParameterArrayGC1213_R1(173, 0) = CUShort(frmGenerator.udOVWarTh.Value * CDec(ParameterArrayGC1213_R1(171, 5)))

            ParameterArrayGC1213_R1(174, 0) = CUShort(frmGenerator.chUFShut.CheckState)
            ParameterArrayGC1213_R1(175, 0) = CUShort(frmGenerator.udUFShutTh.Value * CDec(ParameterArrayGC1213_R1(175, 5)))

            ParameterArrayGC1213_R1(176, 0) = CUShort(frmGenerator.chUFWar.CheckState)
            ParameterArrayGC1213_R1(177, 0) = CUShort(frmGenerator.udUFWarTh.Value * CDec(ParameterArrayGC1213_R1(175, 5)))

            ParameterArrayGC1213_R1(178, 0) = CUShort(frmGenerator.chOFShut.CheckState)
            ParameterArrayGC1213_R1(179, 0) = CUShort(frmGenerator.udOFShutTh.Value * CDec(ParameterArrayGC1213_R1(179, 5)))

            ParameterArrayGC1213_R1(180, 0) = CUShort(frmGenerator.chOFWar.CheckState)
            ParameterArrayGC1213_R1(181, 0) = CUShort(frmGenerator.udOFWarTh.Value * CDec(ParameterArrayGC1213_R1(179, 5)))

            ParameterArrayGC1213_R1(182, 0) = CUShort(frmGenerator.udCTPri.Value * CDec(ParameterArrayGC1213_R1(182, 5)))
            ParameterArrayGC1213_R1(183, 0) = CUShort(frmGenerator.udFLRate.Value * CDec(ParameterArrayGC1213_R1(183, 5)))

            ParameterArrayGC1213_R1(184, 0) = CUShort(frmGenerator.udOCTh.Value * CDec(ParameterArrayGC1213_R1(184, 5)))
            ParameterArrayGC1213_R1(185, 0) = CUShort(frmGenerator.udOCDelay.Value * CDec(ParameterArrayGC1213_R1(185, 5)))
            ParameterArrayGC1213_R1(186, 0) = GetIntegerFromString(frmGenerator.cbOCAction.SelectedItem.ToString, 154)
            ParameterArrayGC1213_R1(187, 0) = GetIntegerFromString(frmGenerator.cbLoadUnbalAction.SelectedItem.ToString, 154)
            ParameterArrayGC1213_R1(188, 0) = CUShort(frmGenerator.udLoadUnbalTh.Value * CDec(ParameterArrayGC1213_R1(188, 5)))
            ParameterArrayGC1213_R1(189, 0) = CUShort(frmGenerator.udLoadUnbalDelay.Value * CDec(ParameterArrayGC1213_R1(189, 5)))
            ParameterArrayGC1213_R1(190, 0) = CUShort(frmGenerator.udGenRate.Value * CDec(ParameterArrayGC1213_R1(190, 5)))
            ParameterArrayGC1213_R1(191, 0) = CUShort(frmGenerator.udLoadMonTh.Value * CDec(ParameterArrayGC1213_R1(191, 5)))
            ParameterArrayGC1213_R1(192, 0) = CUShort(frmGenerator.udOLDelay.Value * CDec(ParameterArrayGC1213_R1(192, 5)))
            ParameterArrayGC1213_R1(193, 0) = GetIntegerFromString(frmGenerator.cbOLAction.SelectedItem.ToString, 153)

            '// Mains

            ParameterArrayGC1213_R1(194, 0) = GetIntegerFromString(frmMains.cbMainsSys11.SelectedItem.ToString, 146)
            ParameterArrayGC1213_R1(195, 0) = CUShort(frmMains.chMainsMonEn.CheckState)
            ParameterArrayGC1213_R1(196, 0) = CUShort(frmMains.cbMainsPhRevDetection.CheckState)

            ParameterArrayGC1213_R1(197, 0) = GetIntegerFromString(frmMains.cbMainsPhaseRotAct.SelectedItem.ToString, 156)

            ParameterArrayGC1213_R1(198, 0) = CUShort(frmMains.chUVEnable.CheckState)
            ParameterArrayGC1213_R1(199, 0) = CUShort(frmMains.udUVTrip.Value * CDec(ParameterArrayGC1213_R1(200, 5)))
            ParameterArrayGC1213_R1(200, 0) = CUShort(frmMains.udUVReturn.Value * CDec(ParameterArrayGC1213_R1(199, 5)))

            ParameterArrayGC1213_R1(201, 0) = CUShort(frmMains.chOVEnable.CheckState)
            ParameterArrayGC1213_R1(202, 0) = CUShort(frmMains.udOVTrip.Value * CDec(ParameterArrayGC1213_R1(203, 5)))
            ParameterArrayGC1213_R1(203, 0) = CUShort(frmMains.udOVReturn.Value * CDec(ParameterArrayGC1213_R1(202, 5)))

            ParameterArrayGC1213_R1(204, 0) = CUShort(frmMains.chUFEnable.CheckState)
            ParameterArrayGC1213_R1(205, 0) = CUShort(frmMains.udUFTrip.Value * CDec(ParameterArrayGC1213_R1(206, 5)))
            ParameterArrayGC1213_R1(206, 0) = CUShort(frmMains.udUFReturn.Value * CDec(ParameterArrayGC1213_R1(205, 5)))

            ParameterArrayGC1213_R1(207, 0) = CUShort(frmMains.chOFEnable.CheckState)
            ParameterArrayGC1213_R1(208, 0) = CUShort(frmMains.udOFTrip.Value * CDec(ParameterArrayGC1213_R1(209, 5)))
            ParameterArrayGC1213_R1(209, 0) = CUShort(frmMains.udOFReturn.Value * CDec(ParameterArrayGC1213_R1(208, 5)))



            ' The start attempt count is also multiplied by its row factor, so a factor of 1
            ' stores the count unchanged.
            ParameterArrayGC1213_R1(210, 0) = CUShort(frmEngine.udStartAttempts.Value * CDec(ParameterArrayGC1213_R1(210, 5)))


            ParameterArrayGC1213_R1(211, 0) = CUShort(frmEngine.chDisOil.CheckState)
            ParameterArrayGC1213_R1(212, 0) = CUShort(frmEngine.udDisOilTh.Value * CDec(ParameterArrayGC1213_R1(212, 5)))
            ParameterArrayGC1213_R1(213, 0) = CUShort(frmEngine.chPresMonStartSensor.CheckState)
            ParameterArrayGC1213_R1(214, 0) = CUShort(frmEngine.chDisOilSwitch.CheckState)
            ParameterArrayGC1213_R1(215, 0) = CUShort(frmEngine.udPresTranTime.Value * CDec(ParameterArrayGC1213_R1(215, 5)))

            ParameterArrayGC1213_R1(216, 0) = CUShort(frmEngine.udDisFreq.Value * CDec(ParameterArrayGC1213_R1(216, 5)))
            ParameterArrayGC1213_R1(217, 0) = CUShort(frmEngine.udDisSpeed.Value * CDec(ParameterArrayGC1213_R1(217, 5)))
            ParameterArrayGC1213_R1(218, 0) = frmEngine.cbEngineSpeed.SelectedIndex
            ParameterArrayGC1213_R1(219, 0) = CUShort(frmEngine.udTeeth.Value * CDec(ParameterArrayGC1213_R1(219, 5)))
            ParameterArrayGC1213_R1(220, 0) = CUShort(frmEngine.udWpointFreq.Value * CDec(ParameterArrayGC1213_R1(220, 5)))
            ParameterArrayGC1213_R1(221, 0) = CUShort(frmEngine.chUSShut.CheckState)

            ParameterArrayGC1213_R1(222, 0) = CUShort(frmEngine.udUSShutTh.Value * CDec(ParameterArrayGC1213_R1(222, 5)))
            ParameterArrayGC1213_R1(223, 0) = CUShort(frmEngine.udUSShutDelay.Value * CDec(ParameterArrayGC1213_R1(223, 5)))
            'OF
            ParameterArrayGC1213_R1(224, 0) = CUShort(frmEngine.udOSShutTh.Value * CDec(ParameterArrayGC1213_R1(224, 5)))
            ParameterArrayGC1213_R1(225, 0) = CUShort(frmEngine.udOSShutDelay.Value * CDec(ParameterArrayGC1213_R1(225, 5)))

            ParameterArrayGC1213_R1(226, 0) = frmEngine.cbLowBatAction.SelectedIndex
            ParameterArrayGC1213_R1(227, 0) = CUShort(frmEngine.udLowBatTh.Value * CDec(ParameterArrayGC1213_R1(227, 5)))
            ParameterArrayGC1213_R1(228, 0) = CUShort(frmEngine.udLowBatDelay.Value * CDec(ParameterArrayGC1213_R1(228, 5)))

            ParameterArrayGC1213_R1(229, 0) = frmEngine.cbHighBatAction.SelectedIndex
            ParameterArrayGC1213_R1(230, 0) = CUShort(frmEngine.udHighBatTh.Value * CDec(ParameterArrayGC1213_R1(230, 5)))
            ParameterArrayGC1213_R1(231, 0) = CUShort(frmEngine.udHighBatDelay.Value * CDec(ParameterArrayGC1213_R1(231, 5)))


            ParameterArrayGC1213_R1(232, 0) = frmEngine.cbCAAction.SelectedIndex
            ParameterArrayGC1213_R1(233, 0) = CUShort(frmEngine.udCAFailTh.Value * CDec(ParameterArrayGC1213_R1(233, 5)))
            ParameterArrayGC1213_R1(234, 0) = CUShort(frmEngine.udCADelay.Value * CDec(ParameterArrayGC1213_R1(234, 5)))

            ParameterArrayGC1213_R1(235, 0) = CUShort(frmEngine.udPHTime.Value * CDec(ParameterArrayGC1213_R1(235, 5)))
            ParameterArrayGC1213_R1(236, 0) = CUShort(frmEngine.chPHTempEn.CheckState)
            ParameterArrayGC1213_R1(237, 0) = CUShort(frmEngine.udPHTemp.Value * CDec(ParameterArrayGC1213_R1(237, 5)))

            '//Maintenance        
            ParameterArrayGC1213_R1(239, 0) = CUShort(frmMaintenance.udOilFilter.Value * CDec(ParameterArrayGC1213_R1(239, 5)))
            ' Each maintenance item writes its value row before its action row, which sits one row
            ' lower; the two rows are independent, so the order of the pair does not change the
            ' result.
            ParameterArrayGC1213_R1(238, 0) = GetIntegerFromString(frmMaintenance.cbOilAction.SelectedItem.ToString, 155)

            ParameterArrayGC1213_R1(241, 0) = CUShort(frmMaintenance.udAirFilter.Value * CDec(ParameterArrayGC1213_R1(241, 5)))
            ParameterArrayGC1213_R1(240, 0) = GetIntegerFromString(frmMaintenance.cbAirAction.SelectedItem.ToString, 155)

            ParameterArrayGC1213_R1(243, 0) = CUShort(frmMaintenance.udFuelFilter.Value * CDec(ParameterArrayGC1213_R1(243, 5)))
            ParameterArrayGC1213_R1(242, 0) = GetIntegerFromString(frmMaintenance.cbFuelAction.SelectedItem.ToString, 155)

            '//Governor
            ParameterArrayGC1213_R1(244, 0) = CUShort(frmGovernor.udActSpeed.Value * CDec(ParameterArrayGC1213_R1(244, 5)))
            ParameterArrayGC1213_R1(245, 0) = GetIntegerFromString(frmGovernor.cbActDir.SelectedItem.ToString, 171)
            ParameterArrayGC1213_R1(246, 0) = GetIntegerFromString(frmGovernor.cbGovMode.SelectedItem.ToString, 185)

            ' Row 248 is written before row 247; they are separate rows, so this order has no
            ' effect on either.
            ParameterArrayGC1213_R1(248, 0) = CUShort(frmGovernor.udParaHigh.Value * CDec(ParameterArrayGC1213_R1(248, 5)))
            ParameterArrayGC1213_R1(247, 0) = CUShort(frmGovernor.udParaLow.Value * CDec(ParameterArrayGC1213_R1(247, 5)))
            ParameterArrayGC1213_R1(249, 0) = CUShort(frmGovernor.udCrankBoost.Value * CDec(ParameterArrayGC1213_R1(249, 5)))
            ParameterArrayGC1213_R1(250, 0) = CUShort(frmGovernor.udDroop.Value * CDec(ParameterArrayGC1213_R1(250, 5)))
            ParameterArrayGC1213_R1(251, 0) = CUShort(frmGovernor.udGenSetSpeed.Value * CDec(ParameterArrayGC1213_R1(251, 5)))
            ParameterArrayGC1213_R1(252, 0) = CUShort(frmGovernor.udGenPIDKp.Value * CDec(ParameterArrayGC1213_R1(252, 5)))
            ParameterArrayGC1213_R1(253, 0) = CUShort(frmGovernor.udGenPIDKi.Value * CDec(ParameterArrayGC1213_R1(253, 5)))
            ParameterArrayGC1213_R1(254, 0) = CUShort(frmGovernor.udGenPIDKd.Value * CDec(ParameterArrayGC1213_R1(254, 5)))
            'Gen
            ParameterArrayGC1213_R1(255, 0) = CUShort(frmGovernor.udGenDither.Value * CDec(ParameterArrayGC1213_R1(255, 5)))
            ParameterArrayGC1213_R1(256, 0) = CUShort(frmGovernor.udGenGSTrigger.Value * CDec(ParameterArrayGC1213_R1(256, 5)))
            ParameterArrayGC1213_R1(257, 0) = CUShort(frmGovernor.udGenLoadFact.Value * CDec(ParameterArrayGC1213_R1(257, 5)))
            ParameterArrayGC1213_R1(258, 0) = CUShort(frmGovernor.udGenUnloadFact.Value * CDec(ParameterArrayGC1213_R1(258, 5)))
            'Engine
            ParameterArrayGC1213_R1(259, 0) = CUShort(frmGovernor.udEngSetSpeed.Value * CDec(ParameterArrayGC1213_R1(259, 5)))
            ParameterArrayGC1213_R1(260, 0) = CUShort(frmGovernor.udEngPIDKp.Value * CDec(ParameterArrayGC1213_R1(260, 5)))
            ParameterArrayGC1213_R1(261, 0) = CUShort(frmGovernor.udEngPIDKi.Value * CDec(ParameterArrayGC1213_R1(261, 5)))
            ParameterArrayGC1213_R1(262, 0) = CUShort(frmGovernor.udEngPIDKd.Value * CDec(ParameterArrayGC1213_R1(262, 5)))
            ParameterArrayGC1213_R1(263, 0) = CUShort(frmGovernor.udEngDither.Value * CDec(ParameterArrayGC1213_R1(263, 5)))
            ParameterArrayGC1213_R1(264, 0) = CUShort(frmGovernor.udEngGSTrigger.Value * CDec(ParameterArrayGC1213_R1(264, 5)))
            ParameterArrayGC1213_R1(265, 0) = CUShort(frmGovernor.udEngLoadFact.Value * CDec(ParameterArrayGC1213_R1(265, 5)))
            ParameterArrayGC1213_R1(266, 0) = CUShort(frmGovernor.udEngUnloadFact.Value * CDec(ParameterArrayGC1213_R1(266, 5)))

            '//CT

            Dim EngineSeriaNumberString As String = StringPadding(frmModule.tbEngineSerNum.Text, 12)
            ' The padded serial number must hold at least 12 characters, because ElementAt throws
            ' for a position past the end and the function then returns False; rows 273 to 284
            ' hold one character each.
            For i As Integer = 0 To 11
                ' Convert.ToInt16 on a Char gives its UTF-16 code, so 'A' is stored as 65 and '7'
                ' as 55, not as the digit value.
                ParameterArrayGC1213_R1(273 + i, 0) = Convert.ToInt16(EngineSeriaNumberString.ElementAt(i))
            Next i
            ' Three phone fields each fill 10 rows, 285 to 294, 295 to 304 and 305 to 314, one
            ' character per row; a text shorter than 10 characters makes ElementAt throw.
            For i As Integer = 0 To 9
                ' Val on a single character gives its digit value, so '7' stores 7, while a space,
                ' dash or other non-digit stores 0.
                ParameterArrayGC1213_R1(285 + i, 0) = Val(frmModule.mtServerPh.Text.ElementAt(i))
            Next
            For i As Integer = 0 To 9
                ParameterArrayGC1213_R1(295 + i, 0) = Val(frmModule.mtDealerPh.Text.ElementAt(i))
            Next
            For i As Integer = 0 To 9
                ParameterArrayGC1213_R1(305 + i, 0) = Val(frmModule.mtOwnerPh.Text.ElementAt(i))
            Next


            '//------------------Aux Data strings------------------------------------------

            Dim ind As UInt16
            ' Every auxiliary slot is reset to the same run of spaces before any name is placed,
            ' so text from an earlier call cannot survive; slots 0 through 9 are then overwritten
            ' one by one below.
            For ind = 0 To NumberOfAuxiliaryStings - 1
                Aux_Inputs_Strings(ind) = "                    "
            Next
            Dim lenght As Integer
            'DigitalInput A
            lenght = CInt(Aux_Inputs_Strings(0).ToString.Length / 2) 'start position 
            ' The start offset is NumberOfAuxiliaryStings minus half the blank's length, and the
            ' name's length plays no part; with a 20-character blank and a count of 12, the start
            ' would be 12 − 10 = 2. CInt rounds the halved length with ties to even.
            lenght = (NumberOfAuxiliaryStings) - lenght
            ' Remove deletes exactly as many spaces as the name has characters and the following
            ' Insert puts the name in their place, so the string keeps its length; a 5-character
            ' name starting at 2 fills positions 2 to 6. Remove throws if the offset is negative
            ' or if the offset plus the name length runs past the blank's end, and the function
            ' then returns False.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(lenght, DigitalInputs.tbDIAName.Text.Length)
            ' Insert has to follow Remove at the same offset; inserting first would push the
            ' spaces right and make the string longer than the blank.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(lenght, DigitalInputs.tbDIAName.Text)
            'DigitalInput B
            lenght = CInt(Aux_Inputs_Strings(1).ToString.Length / 2) 'start position 
            lenght = (NumberOfAuxiliaryStings) - lenght
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(lenght, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(lenght, DigitalInputs.tbDIBName.Text)
            'DigitalInput C
            lenght = CInt(Aux_Inputs_Strings(2).ToString.Length / 2) 'start position 
            lenght = (NumberOfAuxiliaryStings) - lenght
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(lenght, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(lenght, DigitalInputs.tbDICName.Text)
            'DigitalInput D
            lenght = CInt(Aux_Inputs_Strings(3).ToString.Length / 2) 'start position 
            lenght = (NumberOfAuxiliaryStings) - lenght
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(lenght, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(lenght, DigitalInputs.tbDIDName.Text)
            'DigitalInput E
            lenght = CInt(Aux_Inputs_Strings(4).ToString.Length / 2) 'start position 
            lenght = (NumberOfAuxiliaryStings) - lenght
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(lenght, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(lenght, DigitalInputs.tbDIEName.Text)
            'DigitalInput F
            lenght = CInt(Aux_Inputs_Strings(5).ToString.Length / 2) 'start position 
            lenght = (NumberOfAuxiliaryStings) - lenght
            ' Slot 5 takes its name from the InputSensorCalib window rather than DigitalInputs,
            ' and slots 6, 7 and 9 do the same.
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(lenght, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(lenght, InputSensorCalib.tbDIFName.Text)
            'DigitalInput H Engine temp
            lenght = CInt(Aux_Inputs_Strings(6).ToString.Length / 2) 'start position 
            lenght = (NumberOfAuxiliaryStings) - lenght
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(lenght, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(lenght, InputSensorCalib.tbEngTempDIName.Text)
            'DigitalInput FLS
            lenght = CInt(Aux_Inputs_Strings(7).ToString.Length / 2) 'start position 
            lenght = (NumberOfAuxiliaryStings) - lenght
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(lenght, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(lenght, InputSensorCalib.tbDIHName.Text)
            ''Profile ID
            lenght = CInt(Aux_Inputs_Strings(8).ToString.Length / 2) 'start position 
            lenght = (NumberOfAuxiliaryStings) - lenght
            ' Slot 8 holds the module window's profile ID, placed with the same offset arithmetic,
            ' so it is limited by the same length bound as the input names.
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(lenght, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(lenght, frmModule.tbProfileId.Text)

            ''AID name
            lenght = CInt(Aux_Inputs_Strings(9).ToString.Length / 2) 'start position 
            lenght = (NumberOfAuxiliaryStings) - lenght
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(lenght, InputSensorCalib.tbAIDName.Text.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(lenght, InputSensorCalib.tbAIDName.Text)

        Catch
            ' This bare Catch takes every exception type and discards its details, so a caller
            ' learns only that something failed, not which row or control caused it.
            Return False
        End Try
        ' Reached only when every assignment above has finished without throwing.
        Return True
    End Function

#End Region

End Class
