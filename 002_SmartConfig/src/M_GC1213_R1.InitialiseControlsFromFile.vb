' Pushes one stored GC1213 R1 parameter set onto the controls of the module, input, output, timer,
' generator, mains, engine, maintenance and governor forms. Numeric settings come from
' ParameterArrayGC1213_R1. In each row, column 0 holds the stored value and column 5 the divisor
' that turns it into the displayed unit. Enumerated settings go through GetStringFromInteger to
' become list entries. Phone numbers come from the first table of frmMain.DataSet_string, the
' engine serial is built in the module-level tempEngineString, and input names come from
' Aux_Inputs_Strings, so all of these must be filled before the call. A single Try block makes the
' Boolean result report whether every assignment went through.
Imports System.Data.SqlClient
Imports System.Resources
Imports System
Imports System.Management
Imports System.Net.Mail
Imports System.Drawing.Text

Partial Module M_GC1213_R1
    ''' <summary>
    ''' Returns True when every control was set and False on the first exception. Nothing is rolled
    ''' back, so on False the controls assigned before the failing line keep their new values and
    ''' the rest keep what they showed before.
    ''' </summary>
    Public Function InitialiseControlsFromFile_GC1213R1() As Boolean


        ' Any exception ends the copy and lands in the Catch below. Causes include an index beyond
        ' the array's bounds, a NumericUpDown or TrackBar value outside its Minimum..Maximum, a
        ' SelectedIndex outside the list, a CheckState outside 0..2, or a column-5 divisor that
        ' leaves a quotient the control cannot hold.
        Try
            ' SelectedIndex treats the stored number as a position in the list, unlike the
            ' SelectedItem lines that match by text. The order of the list on the form must
            ' therefore match the stored numbering, and a value past the last entry throws.
            frmModule.cbPowerOnMode.SelectedIndex = ParameterArrayGC1213_R1(1, 0)
            ' Stored integers go straight into CheckState, so 0 gives Unchecked, 1 Checked and 2
            ' Indeterminate; any other value throws and ends the copy.
            frmModule.chPowerOnLampTest.CheckState = ParameterArrayGC1213_R1(2, 0)
            frmModule.chDeepSleepEn.CheckState = ParameterArrayGC1213_R1(4, 0)
            ' Contrast is taken from column 0 without dividing by column 5, so the stored value is
            ' already in display units.
            frmModule.udContrast.Value = ParameterArrayGC1213_R1(5, 0)
            frmModule.chPowerSaveMode.CheckState = ParameterArrayGC1213_R1(6, 0)
            ' Column 3 of rows 12 to 14 in the first table of frmMain.DataSet_string fills the
            ' three phone fields; these values do not come from the parameter array, and a DBNull
            ' cell cannot be converted to Text and would end the copy.
            frmModule.mtServerPh.Text = frmMain.DataSet_string.Tables(0).Rows(12).Item(3)
            frmModule.mtDealerPh.Text = frmMain.DataSet_string.Tables(0).Rows(13).Item(3)
            frmModule.mtOwnerPh.Text = frmMain.DataSet_string.Tables(0).Rows(14).Item(3)
            ' GetStringFromInteger turns the stored integer into text that must equal an item
            ' already in the combo box; its second argument differs per kind of list and is passed
            ' unchanged wherever the same kind of list appears again.
            frmModule.cbCommMode.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(7, 0), 182)
            frmModule.udMBSlave.Text = ParameterArrayGC1213_R1(8, 0).ToString
            frmModule.cbMBBaudrate.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(9, 0), 184)

            ' Digital inputs A to E each take five consecutive rows: source, polarity, action,
            ' activation and delay. A uses 24 to 28, B 29 to 33, and so on up to E at 44 to 48.
            ' Every block passes the same second arguments to GetStringFromInteger (35, 166, 157,
            ' 55), so a new block must repeat them.
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(24, 0), 35)
            DigitalInputs.cbDIAPolarity.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(25, 0), 166)
            DigitalInputs.cbDIAAction.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(26, 0), 157)
            DigitalInputs.cbDIAActiv.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(27, 0), 55)
            ' Delays are copied unscaled from column 0.
            DigitalInputs.udDIADelay.Value = ParameterArrayGC1213_R1(28, 0)

            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(29, 0), 35)
            DigitalInputs.cbDIBPolarity.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(30, 0), 166)
            DigitalInputs.cbDIBAction.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(31, 0), 157)
            DigitalInputs.cbDIBActiv.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(32, 0), 55)
            DigitalInputs.udDIBDelay.Value = ParameterArrayGC1213_R1(33, 0)

            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(34, 0), 35)
            DigitalInputs.cbDICPolarity.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(35, 0), 166)
            DigitalInputs.cbDICAction.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(36, 0), 157)
            DigitalInputs.cbDICActiv.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(37, 0), 55)
            DigitalInputs.udDICDelay.Value = ParameterArrayGC1213_R1(38, 0)

            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(39, 0), 35)
            DigitalInputs.cbDIDPolarity.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(40, 0), 166)
            DigitalInputs.cbDIDAction.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(41, 0), 157)
            DigitalInputs.cbDIDActiv.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(42, 0), 55)
            DigitalInputs.udDIDDelay.Value = ParameterArrayGC1213_R1(43, 0)

            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(44, 0), 35)
            DigitalInputs.cbDIEPolarity.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(45, 0), 166)
            DigitalInputs.cbDIEAction.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(46, 0), 157)
            DigitalInputs.cbDIEActiv.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(47, 0), 55)
            DigitalInputs.udDIEDelay.Value = ParameterArrayGC1213_R1(48, 0)


            ' The source selectors for the three analog channels sit six rows apart, at 49, 55 and
            ' 61. Each is followed by the five rows of its attached digital-input settings, which
            ' are copied further down.
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = ParameterArrayGC1213_R1(49, 0)
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = ParameterArrayGC1213_R1(55, 0)
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = ParameterArrayGC1213_R1(61, 0)

            ' Fills three 10-point calibration tables, each point taking two rows with x first.
            ' For i = 3, the LOP point reads x from row 73 and y from row 74. The ET table starts
            ' at row 87 and the FLS table at 107, and the last row read is 126.
            For i As Int32 = 0 To 9
                ' Only the y values are scaled; x values go to the text box exactly as stored. The
                ' tbLOPx, tbETx and tbFLSx arrays and their y counterparts need at least ten
                ' entries, or the indexing throws.
                InputSensorCalib.tbLOPx(i).Text = ParameterArrayGC1213_R1(67 + 2 * i, 0).ToString
                ' Each y row is divided by its own column-5 divisor, so a stored 125 with a
                ' divisor of 10 appears as "12.5". ToString formats the quotient with the current
                ' culture's decimal separator.
                InputSensorCalib.tbLOPy(i).Text = (ParameterArrayGC1213_R1(68 + 2 * i, 0) / ParameterArrayGC1213_R1(68 + 2 * i, 5)).ToString
                InputSensorCalib.tbETx(i).Text = ParameterArrayGC1213_R1(87 + 2 * i, 0).ToString
                InputSensorCalib.tbETy(i).Text = (ParameterArrayGC1213_R1(88 + 2 * i, 0) / ParameterArrayGC1213_R1(88 + 2 * i, 5)).ToString
                InputSensorCalib.tbFLSx(i).Text = ParameterArrayGC1213_R1(107 + 2 * i, 0).ToString
                InputSensorCalib.tbFLSy(i).Text = (ParameterArrayGC1213_R1(108 + 2 * i, 0) / ParameterArrayGC1213_R1(108 + 2 * i, 5)).ToString
            Next i

            ' This block and the next two copy the digital-input settings attached to each analog
            ' channel, passing the same GetStringFromInteger arguments as the plain digital inputs
            ' A to E.
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(50, 0), 35)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(51, 0), 166)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(52, 0), 157)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(53, 0), 55)
            InputSensorCalib.udLOPResistiveDIDelay.Value = ParameterArrayGC1213_R1(54, 0)

            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(56, 0), 35)
            InputSensorCalib.cbEngineTempDIPolarity.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(57, 0), 166)
            InputSensorCalib.cbEngineTempDIAction.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(58, 0), 157)
            InputSensorCalib.cbEngineTempDIActivation.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(59, 0), 55)
            InputSensorCalib.udEngineTempDIDelay.Value = ParameterArrayGC1213_R1(60, 0)

            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(62, 0), 35)
            InputSensorCalib.cbDIHPolarity.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(63, 0), 166)
            InputSensorCalib.cbDIHAction.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(64, 0), 157)
            InputSensorCalib.cbDIHActiv.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(65, 0), 55)
            InputSensorCalib.udDIHDelay.Value = ParameterArrayGC1213_R1(66, 0)

            ' The row index here is NumberOfAuxiliaryStings rather than a literal, so this control
            ' reads whichever row that value names; the threshold and alarm flag shown beside it
            ' come from rows 11 and 12.
            InputSensorCalib.cbLowAction.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(NumberOfAuxiliaryStings, 0), 153)
            ' A scaled result is assigned to Value, which throws if it falls outside the control's
            ' Minimum and Maximum; for a stored 40 with divisor 10, the control must accept 4.
            InputSensorCalib.udLowThres.Value = ParameterArrayGC1213_R1(11, 0) / ParameterArrayGC1213_R1(11, 5)
            InputSensorCalib.chOilAlarm.CheckState = ParameterArrayGC1213_R1(12, 0)

            InputSensorCalib.cbTempAction.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(13, 0), 153)
            InputSensorCalib.udTempThres.Value = ParameterArrayGC1213_R1(14, 0) / ParameterArrayGC1213_R1(14, 5)
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState = ParameterArrayGC1213_R1(15, 0)

            ' Row 23 is read here, in the middle of rows 16 to 22, which hold the FLS shutdown,
            ' warning, capacity and theft settings below.
            InputSensorCalib.cbRadAction.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(23, 0), 153)
            InputSensorCalib.chFlsShutdownEnable.CheckState = ParameterArrayGC1213_R1(16, 0)
            InputSensorCalib.udFuelShutThresh.Value = ParameterArrayGC1213_R1(17, 0) / ParameterArrayGC1213_R1(17, 5)
            InputSensorCalib.chFlsWarningEnable.CheckState = ParameterArrayGC1213_R1(18, 0)
            InputSensorCalib.udFuelNotThresh.Value = ParameterArrayGC1213_R1(19, 0) / ParameterArrayGC1213_R1(19, 5)
            InputSensorCalib.udFuelCap.Value = ParameterArrayGC1213_R1(20, 0) / ParameterArrayGC1213_R1(20, 5)
            InputSensorCalib.chFuelTheftAlarm.CheckState = ParameterArrayGC1213_R1(21, 0)
            InputSensorCalib.udFuelTheftTh.Value = ParameterArrayGC1213_R1(22, 0) / ParameterArrayGC1213_R1(22, 5)
            ' Outputs A to F use the row pairs 132/133 through 142/143, with source in the even
            ' row and polarity in the odd one. All sources are set in this block and all
            ' polarities in the next.
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(132, 0), 129)
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(134, 0), 129)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(136, 0), 129)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(138, 0), 129)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(140, 0), 129)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(142, 0), 129)

            frmOutputs.cbDOAPol.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(133, 0), 167)
            frmOutputs.cbDOBPol.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(135, 0), 167)
            frmOutputs.cbDOCPol.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(137, 0), 167)
            frmOutputs.cbDODPol.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(139, 0), 167)
            frmOutputs.cbDOEPol.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(141, 0), 167)
            frmOutputs.cbDOFPol.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(143, 0), 167)

            ' Each timer row has its own column-5 divisor: a divisor of 1 passes the stored value
            ' through unchanged, while a divisor of 10 turns a stored 35 into 3.5.
            frmTimers.udCrankTime.Value = ParameterArrayGC1213_R1(144, 0) / ParameterArrayGC1213_R1(144, 5)
            frmTimers.udCrankRest.Value = ParameterArrayGC1213_R1(145, 0) / ParameterArrayGC1213_R1(145, 5)
            frmTimers.udMonOn.Value = ParameterArrayGC1213_R1(146, 0) / ParameterArrayGC1213_R1(146, 5)
            frmTimers.udMainsTrans.Value = ParameterArrayGC1213_R1(147, 0) / ParameterArrayGC1213_R1(147, 5)
            frmTimers.udGenTrans.Value = ParameterArrayGC1213_R1(148, 0) / ParameterArrayGC1213_R1(148, 5)
            frmTimers.udWarmUpDelay.Value = ParameterArrayGC1213_R1(149, 0) / ParameterArrayGC1213_R1(149, 5)
            frmTimers.udStartDelay.Value = ParameterArrayGC1213_R1(150, 0) / ParameterArrayGC1213_R1(150, 5)
            frmTimers.udReturnDelay.Value = ParameterArrayGC1213_R1(151, 0) / ParameterArrayGC1213_R1(151, 5)
            frmTimers.udCoolTime.Value = ParameterArrayGC1213_R1(152, 0) / ParameterArrayGC1213_R1(152, 5)
            frmTimers.udFailStop.Value = ParameterArrayGC1213_R1(153, 0) / ParameterArrayGC1213_R1(153, 5)
            frmTimers.udStopSol.Value = ParameterArrayGC1213_R1(154, 0) / ParameterArrayGC1213_R1(154, 5)
            frmTimers.udTransTime.Value = ParameterArrayGC1213_R1(155, 0) / ParameterArrayGC1213_R1(155, 5)
            frmTimers.udPowerSave.Value = ParameterArrayGC1213_R1(156, 0) / ParameterArrayGC1213_R1(156, 5)
            frmTimers.udPageDisplay.Value = ParameterArrayGC1213_R1(157, 0) / ParameterArrayGC1213_R1(157, 5)
            frmTimers.udDeepSleep.Value = ParameterArrayGC1213_R1(158, 0) / ParameterArrayGC1213_R1(158, 5)

            ' Both radio buttons are set explicitly from the same row, so neither keeps a stale
            ' selection: any nonzero value selects Yes and zero selects No.
            frmGenerator.rbAltFitYes.Checked = Convert.ToBoolean(ParameterArrayGC1213_R1(159, 0))
            frmGenerator.rbAltFitNo.Checked = Not Convert.ToBoolean(ParameterArrayGC1213_R1(159, 0))
            ' The stored pole code is zero-based and mapped by (code + 1) * 2: stored 0 selects
            ' "2", 1 selects "4" and 2 selects "6". The resulting string must exist in cbPoles.
            frmGenerator.cbPoles.SelectedItem = Convert.ToString((ParameterArrayGC1213_R1(160, 0) + 1) * 2)
            frmGenerator.cbACSys.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(161, 0), 146)
            ' Frequency reads row 163 and voltage row 162, so the order here differs from the row
            ' order; each control still takes its own row and divisor.
            frmGenerator.udLoadFreq.Value = ParameterArrayGC1213_R1(163, 0) / ParameterArrayGC1213_R1(163, 5)
            frmGenerator.udLoadVolt.Value = ParameterArrayGC1213_R1(162, 0) / ParameterArrayGC1213_R1(162, 5)
            frmGenerator.chAltPhRevDetection.CheckState = ParameterArrayGC1213_R1(164, 0)
            frmGenerator.cbDGPhaseRotAct.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(165, 0), 153)

            ' Rows 182 to 193 are spread over three places: 182 to 186 here, 190 to 193 next, and
            ' 187 to 189 after the voltage and frequency limits. The OC and unbalance actions pass
            ' 154 to GetStringFromInteger, while the OL and phase-rotation actions pass 153.
            frmGenerator.udCTPri.Value = ParameterArrayGC1213_R1(182, 0) / ParameterArrayGC1213_R1(182, 5)
            frmGenerator.udFLRate.Value = ParameterArrayGC1213_R1(183, 0) / ParameterArrayGC1213_R1(183, 5)
            frmGenerator.udOCTh.Value = ParameterArrayGC1213_R1(184, 0) / ParameterArrayGC1213_R1(184, 5)
            frmGenerator.udOCDelay.Value = ParameterArrayGC1213_R1(185, 0) / ParameterArrayGC1213_R1(185, 5)
            frmGenerator.cbOCAction.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(186, 0), 154)
            frmGenerator.udGenRate.Value = ParameterArrayGC1213_R1(190, 0) / ParameterArrayGC1213_R1(190, 5)
            frmGenerator.udLoadMonTh.Value = ParameterArrayGC1213_R1(191, 0) / ParameterArrayGC1213_R1(191, 5)
            frmGenerator.udOLDelay.Value = ParameterArrayGC1213_R1(192, 0) / ParameterArrayGC1213_R1(192, 5)
            frmGenerator.cbOLAction.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(193, 0), 153)

            ' Voltage and frequency limits occupy rows 166 to 181 in groups of four: shutdown
            ' enable and threshold, then warning enable and threshold, with under before over. For
            ' example, under-voltage shutdown is at 166/167 and its warning at 168/169, and
            ' over-frequency warning ends the range at 180/181.
            frmGenerator.chUVShut.CheckState = ParameterArrayGC1213_R1(166, 0)
            frmGenerator.udUVShutTh.Value = ParameterArrayGC1213_R1(167, 0) / ParameterArrayGC1213_R1(167, 5)
            frmGenerator.chOVShut.CheckState = ParameterArrayGC1213_R1(170, 0)
            frmGenerator.udOVShutTh.Value = ParameterArrayGC1213_R1(171, 0) / ParameterArrayGC1213_R1(171, 5)

            frmGenerator.chUVWar.CheckState = ParameterArrayGC1213_R1(168, 0)
            frmGenerator.udUVWarTh.Value = ParameterArrayGC1213_R1(169, 0) / ParameterArrayGC1213_R1(169, 5)
            frmGenerator.chOVWar.CheckState = ParameterArrayGC1213_R1(172, 0)
            frmGenerator.udOVWarTh.Value = ParameterArrayGC1213_R1(173, 0) / ParameterArrayGC1213_R1(173, 5)

            frmGenerator.chUFShut.CheckState = ParameterArrayGC1213_R1(174, 0)
            frmGenerator.udUFShutTh.Value = ParameterArrayGC1213_R1(175, 0) / ParameterArrayGC1213_R1(175, 5)
            frmGenerator.chOFShut.CheckState = ParameterArrayGC1213_R1(178, 0)
            frmGenerator.udOFShutTh.Value = ParameterArrayGC1213_R1(179, 0) / ParameterArrayGC1213_R1(179, 5)

            frmGenerator.chUFWar.CheckState = ParameterArrayGC1213_R1(176, 0)
            frmGenerator.udUFWarTh.Value = ParameterArrayGC1213_R1(177, 0) / ParameterArrayGC1213_R1(177, 5)
            frmGenerator.chOFWar.CheckState = ParameterArrayGC1213_R1(180, 0)
            frmGenerator.udOFWarTh.Value = ParameterArrayGC1213_R1(181, 0) / ParameterArrayGC1213_R1(181, 5)

            frmGenerator.cbLoadUnbalAction.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(187, 0), 154)
            frmGenerator.udLoadUnbalTh.Value = ParameterArrayGC1213_R1(188, 0) / ParameterArrayGC1213_R1(188, 5)
            frmGenerator.udLoadUnbalDelay.Value = ParameterArrayGC1213_R1(189, 0) / ParameterArrayGC1213_R1(189, 5)

            ' The mains system list passes 146, the same argument as the generator AC system list.
            ' The mains phase-rotation action passes 156 instead of the 153 used on the generator
            ' side.
            frmMains.cbMainsSys11.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(194, 0), 146)
            frmMains.chMainsMonEn.CheckState = ParameterArrayGC1213_R1(195, 0)
            ' Row 196 is assigned as a CheckState like the other enable flags, so it must also
            ' hold 0, 1 or 2.
            frmMains.cbMainsPhRevDetection.CheckState = ParameterArrayGC1213_R1(196, 0)
            frmMains.cbMainsPhaseRotAct.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(197, 0), 156)

            ' Each mains limit takes three rows, enable then trip then return, covering rows 198
            ' to 209. Trip and return are scaled with their own divisors, so they need not share
            ' one.
            frmMains.chUVEnable.CheckState = ParameterArrayGC1213_R1(198, 0)
            frmMains.udUVTrip.Value = ParameterArrayGC1213_R1(199, 0) / ParameterArrayGC1213_R1(199, 5)
            frmMains.udUVReturn.Value = ParameterArrayGC1213_R1(200, 0) / ParameterArrayGC1213_R1(200, 5)
            frmMains.chOVEnable.CheckState = ParameterArrayGC1213_R1(201, 0)
            frmMains.udOVTrip.Value = ParameterArrayGC1213_R1(202, 0) / ParameterArrayGC1213_R1(202, 5)
            frmMains.udOVReturn.Value = ParameterArrayGC1213_R1(203, 0) / ParameterArrayGC1213_R1(203, 5)
            frmMains.chUFEnable.CheckState = ParameterArrayGC1213_R1(204, 0)
            frmMains.udUFTrip.Value = ParameterArrayGC1213_R1(205, 0) / ParameterArrayGC1213_R1(205, 5)
            frmMains.udUFReturn.Value = ParameterArrayGC1213_R1(206, 0) / ParameterArrayGC1213_R1(206, 5)
            frmMains.chOFEnable.CheckState = ParameterArrayGC1213_R1(207, 0)
            frmMains.udOFTrip.Value = ParameterArrayGC1213_R1(208, 0) / ParameterArrayGC1213_R1(208, 5)
            frmMains.udOFReturn.Value = ParameterArrayGC1213_R1(209, 0) / ParameterArrayGC1213_R1(209, 5)

            ' The start-attempt count is divided like the other engine values; with a divisor of
            ' 1, the stored count shows as it is.
            frmEngine.udStartAttempts.Value = ParameterArrayGC1213_R1(210, 0) / ParameterArrayGC1213_R1(210, 5)
            frmEngine.chDisOil.CheckState = ParameterArrayGC1213_R1(211, 0)
            frmEngine.udDisOilTh.Value = ParameterArrayGC1213_R1(212, 0) / ParameterArrayGC1213_R1(212, 5)
            frmEngine.chPresMonStartSwitch.CheckState = ParameterArrayGC1213_R1(213, 0)
            frmEngine.chDisOilSwitch.CheckState = ParameterArrayGC1213_R1(214, 0)

            frmEngine.udPresTranTime.Value = ParameterArrayGC1213_R1(215, 0) / ParameterArrayGC1213_R1(215, 5)
            frmEngine.udDisFreq.Value = ParameterArrayGC1213_R1(216, 0) / ParameterArrayGC1213_R1(216, 5)
            frmEngine.udDisSpeed.Value = ParameterArrayGC1213_R1(217, 0) / ParameterArrayGC1213_R1(217, 5)
            ' cbEngineSpeed sits among scaled values but is a list choice, made by passing 174 to
            ' GetStringFromInteger.
            frmEngine.cbEngineSpeed.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(218, 0), 174)
            frmEngine.udTeeth.Value = ParameterArrayGC1213_R1(219, 0) / ParameterArrayGC1213_R1(219, 5)
            frmEngine.udWpointFreq.Value = ParameterArrayGC1213_R1(220, 0) / ParameterArrayGC1213_R1(220, 5)
            frmEngine.chUSShut.CheckState = ParameterArrayGC1213_R1(221, 0)
            frmEngine.udUSShutTh.Value = ParameterArrayGC1213_R1(222, 0) / ParameterArrayGC1213_R1(222, 5)
            frmEngine.udUSShutDelay.Value = ParameterArrayGC1213_R1(223, 0) / ParameterArrayGC1213_R1(223, 5)
            frmEngine.udOSShutTh.Value = ParameterArrayGC1213_R1(224, 0) / ParameterArrayGC1213_R1(224, 5)
            frmEngine.udOSShutDelay.Value = ParameterArrayGC1213_R1(225, 0) / ParameterArrayGC1213_R1(225, 5)

            ' The battery and CA checks each take three rows, in the order action, threshold,
            ' delay: low battery uses 226 to 228, high battery 229 to 231, and CA 232 to 234.
            frmEngine.cbLowBatAction.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(226, 0), 153)
            frmEngine.udLowBatTh.Value = ParameterArrayGC1213_R1(227, 0) / ParameterArrayGC1213_R1(227, 5)
            frmEngine.udLowBatDelay.Value = ParameterArrayGC1213_R1(228, 0) / ParameterArrayGC1213_R1(228, 5)
            frmEngine.cbHighBatAction.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(229, 0), 153)
            frmEngine.udHighBatTh.Value = ParameterArrayGC1213_R1(230, 0) / ParameterArrayGC1213_R1(230, 5)
            frmEngine.udHighBatDelay.Value = ParameterArrayGC1213_R1(231, 0) / ParameterArrayGC1213_R1(231, 5)
            frmEngine.cbCAAction.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(232, 0), 153)
            frmEngine.udCAFailTh.Value = ParameterArrayGC1213_R1(233, 0) / ParameterArrayGC1213_R1(233, 5)
            frmEngine.udCADelay.Value = ParameterArrayGC1213_R1(234, 0) / ParameterArrayGC1213_R1(234, 5)

            ' These three values are copied raw, without the column-5 divisor used by the
            ' neighbouring engine values.
            frmEngine.udPHTime.Value = ParameterArrayGC1213_R1(235, 0)
            frmEngine.chPHTempEn.CheckState = ParameterArrayGC1213_R1(236, 0)
            frmEngine.udPHTemp.Value = ParameterArrayGC1213_R1(237, 0)


            ' The TrackBar and NumericUpDown for each filter load from the same row so the two
            ' stay in step: air uses 241, fuel 243 and oil 239, with their action rows at 240, 242
            ' and 238. TrackBar.Value also throws when the value is outside its range.
            frmMaintenance.trAirFilter.Value = ParameterArrayGC1213_R1(241, 0) / ParameterArrayGC1213_R1(241, 5)
            frmMaintenance.trFuelFilter.Value = ParameterArrayGC1213_R1(243, 0) / ParameterArrayGC1213_R1(243, 5)
            frmMaintenance.trOilFilter.Value = ParameterArrayGC1213_R1(239, 0) / ParameterArrayGC1213_R1(239, 5)
            frmMaintenance.udAirFilter.Value = ParameterArrayGC1213_R1(241, 0) / ParameterArrayGC1213_R1(241, 5)
            frmMaintenance.udFuelFilter.Value = ParameterArrayGC1213_R1(243, 0) / ParameterArrayGC1213_R1(243, 5)
            frmMaintenance.udOilFilter.Value = ParameterArrayGC1213_R1(239, 0) / ParameterArrayGC1213_R1(239, 5)
            frmMaintenance.cbAirAction.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(240, 0), 155)
            frmMaintenance.cbFuelAction.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(242, 0), 155)
            frmMaintenance.cbOilAction.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(238, 0), 155)

            ' Governor settings run from row 244 to 266. The actuator settings come first, then
            ' four raw values at 247 to 250, then two eight-row blocks at 251 to 258 for the Gen
            ' controls and 259 to 266 for the Eng controls, loaded in the same order.
            frmGovernor.udActSpeed.Value = ParameterArrayGC1213_R1(244, 0) / ParameterArrayGC1213_R1(244, 5)
            frmGovernor.cbActDir.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(245, 0), 171)
            frmGovernor.cbGovMode.SelectedItem = GetStringFromInteger(ParameterArrayGC1213_R1(246, 0), 185)

            ' Copied from column 0 with no divisor.
            frmGovernor.udParaLow.Value = ParameterArrayGC1213_R1(247, 0)
            frmGovernor.udParaHigh.Value = ParameterArrayGC1213_R1(248, 0)
            frmGovernor.udCrankBoost.Value = ParameterArrayGC1213_R1(249, 0)
            frmGovernor.udDroop.Value = ParameterArrayGC1213_R1(250, 0)

            frmGovernor.udGenSetSpeed.Value = ParameterArrayGC1213_R1(251, 0) / ParameterArrayGC1213_R1(251, 5)
            frmGovernor.udGenPIDKp.Value = ParameterArrayGC1213_R1(252, 0) / ParameterArrayGC1213_R1(252, 5)
            frmGovernor.udGenPIDKi.Value = ParameterArrayGC1213_R1(253, 0) / ParameterArrayGC1213_R1(253, 5)
            frmGovernor.udGenPIDKd.Value = ParameterArrayGC1213_R1(254, 0) / ParameterArrayGC1213_R1(254, 5)
            frmGovernor.udGenDither.Value = ParameterArrayGC1213_R1(255, 0) / ParameterArrayGC1213_R1(255, 5)
            frmGovernor.udGenGSTrigger.Value = ParameterArrayGC1213_R1(256, 0) / ParameterArrayGC1213_R1(256, 5)
            frmGovernor.udGenLoadFact.Value = ParameterArrayGC1213_R1(257, 0) / ParameterArrayGC1213_R1(257, 5)
            frmGovernor.udGenUnloadFact.Value = ParameterArrayGC1213_R1(258, 0) / ParameterArrayGC1213_R1(258, 5)

            frmGovernor.udEngSetSpeed.Value = ParameterArrayGC1213_R1(259, 0) / ParameterArrayGC1213_R1(259, 5)
            frmGovernor.udEngPIDKp.Value = ParameterArrayGC1213_R1(260, 0) / ParameterArrayGC1213_R1(260, 5)
            frmGovernor.udEngPIDKi.Value = ParameterArrayGC1213_R1(261, 0) / ParameterArrayGC1213_R1(261, 5)
            frmGovernor.udEngPIDKd.Value = ParameterArrayGC1213_R1(262, 0) / ParameterArrayGC1213_R1(262, 5)
            frmGovernor.udEngDither.Value = ParameterArrayGC1213_R1(263, 0) / ParameterArrayGC1213_R1(263, 5)
            frmGovernor.udEngGSTrigger.Value = ParameterArrayGC1213_R1(264, 0) / ParameterArrayGC1213_R1(264, 5)
            frmGovernor.udEngLoadFact.Value = ParameterArrayGC1213_R1(265, 0) / ParameterArrayGC1213_R1(265, 5)
            frmGovernor.udEngUnloadFact.Value = ParameterArrayGC1213_R1(266, 0) / ParameterArrayGC1213_R1(266, 5)


            ' Rows 273 to 284 hold the engine serial, one character code per row. Each code
            ' overwrites the matching position in tempEngineString, so that string must already be
            ' at least 12 characters long or Remove throws. Any characters after position 11 are
            ' left from before.
            Dim serialChar As Char
            For i As Int32 = 0 To 11
                ' Convert.ToChar turns the stored number into the character with that code; a
                ' value that cannot be a Char throws and ends the copy.
                serialChar = Convert.ToChar(ParameterArrayGC1213_R1(273 + i, 0))
                tempEngineString = tempEngineString.Remove(i, 1)
                tempEngineString = tempEngineString.Insert(i, serialChar)
            Next
            ' '#' is treated as padding: every '#' becomes a space and trailing spaces are
            ' trimmed, so "AB12########" shows as "AB12", while a '#' in the middle stays as an
            ' embedded space. Both branches end in TrimEnd, so a serial without '#' also loses its
            ' trailing spaces.
            If tempEngineString.Contains("#") Then
                frmModule.tbEngineSerNum.Text = tempEngineString.Replace("#", " ").ToString.TrimEnd
            Else
                frmModule.tbEngineSerNum.Text = tempEngineString.ToString.TrimEnd
            End If


            ' Aux_Inputs_Strings needs at least ten entries. Indices 0 to 4 name digital inputs A
            ' to E, indices 5 to 7 and 9 name inputs on the sensor form, and index 8 fills the
            ' profile ID on the module form.
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings(0)
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings(1)
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings(2)
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings(3)
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings(4)
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings(5)
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings(6)
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings(7)
            frmModule.tbProfileId.Text = Aux_Inputs_Strings(8)
            InputSensorCalib.tbAIDName.Text = Aux_Inputs_Strings(9)


        Catch ex As Exception
            ' The exception is dropped without logging or a message, so callers see only False and
            ' cannot tell which control failed.
            Return False
        End Try

        ' Reached only when every assignment above has completed.
        Return True

    End Function

End Module
