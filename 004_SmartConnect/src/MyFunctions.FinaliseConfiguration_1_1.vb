Partial Public Class MyFunctions

    ''' <summary>
    ''' Copies every setup screen into column 1 of Parameter_array_1_1. Most numeric entries are
    ''' multiplied by the factor held in column 5, then column 1 is mirrored into column 0 for rows
    ''' 0 to 312, and the ten 20-character Aux_Inputs_Strings are built. Every combo box must have a
    ''' selection first.
    ''' </summary>
    Friend Shared Function FinaliseConfiguration_1_1() As Boolean
        ' Every step below sits in one Try, so the first failure stops the rest. A combo box with
        ' no selection has SelectedItem set to Nothing, and calling ToString on it throws
        ' NullReferenceException, which lands in the Catch. That is how the rule that every combo
        ' box needs a selection is enforced.
        Try
            ' Each combo box's item text goes to GetIntegerFromString with a list number as the
            ' second argument. Combo boxes of the same kind pass the same number, so a new row
            ' must use the number of its combo box's list. For example, 23 goes with most action
            ' lists on the sensor, generator, mains and engine screens, and 24 with the digital
            ' input actions.
            Parameter_array_1_1(0, 1) = GetIntegerFromString(Module1.cbLanguage.SelectedItem.ToString, 21)
            ' The value returned for the mode list (33) is stored as it is, with no column 5
            ' factor.
            Parameter_array_1_1(1, 1) = GetIntegerFromString(Module1.cbSMode.SelectedItem.ToString, 33)
            ' CheckState is stored as its enum value: Unchecked 0, Checked 1, Indeterminate 2.
            Parameter_array_1_1(2, 1) = Module1.chLTest.CheckState
            ' Rows 2 to 4 and 6 are check-box rows, and row 5 between them holds the contrast.
            Parameter_array_1_1(3, 1) = Module1.chExtEventLog.CheckState
            Parameter_array_1_1(4, 1) = Module1.chDeepSleepEn.CheckState
            ' The Decimal is rounded to an Int16 without any scale factor.
            Parameter_array_1_1(5, 1) = Convert.ToInt16(Module1.udContrast.Value)
            Parameter_array_1_1(6, 1) = Module1.chPSave.CheckState
            ' Twelve characters fill rows 270 to 281, one row per character, just before the three
            ' phone blocks that start at row 282.
            For i As Integer = 0 To 11
                ' Text(i) is a Char, and Convert.ToInt16 of a Char stores its character code, not
                ' its digit value: '5' is stored as 53. Text shorter than 12 characters throws and
                ' lands in the Catch.
                Parameter_array_1_1(270 + i, 1) = Convert.ToInt16(Module1.mtEngNo.Text(i))
            Next
            ' The server phone takes rows 282 to 291, one digit per row. Text 0123456789 puts 0 in
            ' row 282 and 9 in row 291.
            For i As Integer = 0 To 9
                ' Val of a single Char gives the digit value ('5' gives 5), unlike the character
                ' codes stored at rows 270 to 281. Each phone block holds exactly 10 characters,
                ' so shorter text throws.
                Parameter_array_1_1(282 + i, 1) = Val(Module1.mtServerPh.Text(i))
            Next
            ' The dealer phone takes rows 292 to 301, starting where the server block ends.
            For i As Integer = 0 To 9
                Parameter_array_1_1(292 + i, 1) = Val(Module1.mtDealerPh.Text(i))
            Next
            ' The owner phone takes rows 302 to 311, so the last phone digit lands just below row
            ' 312, the highest row copied to column 0 later.
            For i As Integer = 0 To 9
                Parameter_array_1_1(302 + i, 1) = Val(Module1.mtOwnerPh.Text(i))
            Next
            ' Row 7 resumes the main-screen settings after the character blocks. The comm mode
            ' uses list 39 and the baud rate below uses list 40, and both are stored as returned
            ' with no column 5 factor.
            Parameter_array_1_1(7, 1) = GetIntegerFromString(Module1.cbCommMode.SelectedItem.ToString, 39)
            ' Val reads leading digits and stops at the first other character: "12ab" gives 12 and
            ' empty text gives 0.
            Parameter_array_1_1(8, 1) = CInt(Val(Module1.tbMBSlave.Text))
            Parameter_array_1_1(9, 1) = GetIntegerFromString(Module1.cbMBBaudrate.SelectedItem.ToString, 40)

            ' The sensor calibration rows 10 to 23 mix actions (list 23), alarm check boxes and
            ' thresholds scaled by their column 5 factor.
            Parameter_array_1_1(10, 1) = GetIntegerFromString(InputSensorCalib.cbLowAction.SelectedItem.ToString, 23)
            ' Convert.ToUInt16 of a Decimal rounds to the nearest integer, with ties going to the
            ' even neighbour: 12.5 becomes 12 and 13.5 becomes 14. A result below 0 or above 65535
            ' throws OverflowException.
            Parameter_array_1_1(11, 1) = Convert.ToUInt16(InputSensorCalib.udLowThres.Value * CDec(Parameter_array_1_1(11, 5)))
            Parameter_array_1_1(12, 1) = InputSensorCalib.chOilAlarm.CheckState
            Parameter_array_1_1(13, 1) = GetIntegerFromString(InputSensorCalib.cbTempAction.SelectedItem.ToString, 23)
            ' The factor goes through CDec, so the product is exact Decimal arithmetic before
            ' rounding. If row 14 column 5 held 10, a threshold of 95.5 would store 955.
            Parameter_array_1_1(14, 1) = Convert.ToUInt16(InputSensorCalib.udTempThres.Value * CDec(Parameter_array_1_1(14, 5)))
            Parameter_array_1_1(15, 1) = InputSensorCalib.chTempAlarm.CheckState
            Parameter_array_1_1(16, 1) = InputSensorCalib.chFuelShutdown.CheckState
            ' The fuel shutdown threshold sets the factor in row 17 that the warning threshold
            ' below shares.
            Parameter_array_1_1(17, 1) = Convert.ToUInt16(InputSensorCalib.udFuelThresh.Value * CDec(Parameter_array_1_1(17, 5)))
            Parameter_array_1_1(18, 1) = InputSensorCalib.chFuelWarning.CheckState
            ' The warning threshold is scaled with the row 17 factor, so both fuel thresholds
            ' share one unit.
            Parameter_array_1_1(19, 1) = Convert.ToUInt16(InputSensorCalib.udFuelWarThresh.Value * CDec(Parameter_array_1_1(17, 5)))
            ' The capacity uses its own row 20 factor, and the theft threshold after the alarm
            ' check box uses row 22's factor.
            Parameter_array_1_1(20, 1) = Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * CDec(Parameter_array_1_1(20, 5)))
            Parameter_array_1_1(21, 1) = InputSensorCalib.chFuelAlarm.CheckState
            Parameter_array_1_1(22, 1) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * CDec(Parameter_array_1_1(22, 5)))
            Parameter_array_1_1(23, 1) = GetIntegerFromString(InputSensorCalib.cbRadAction.SelectedItem.ToString, 23)

            ' Inputs A to E take five rows each starting at 24, in the order source, polarity,
            ' action, activation, delay.
            Parameter_array_1_1(24, 1) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 2)
            ' Polarity uses list 29, action list 24 and activation list 6. The source list 2 above
            ' is shared by all eight inputs.
            Parameter_array_1_1(25, 1) = GetIntegerFromString(DigitalInputs.cbDIAPolarity.SelectedItem.ToString, 29)
            Parameter_array_1_1(26, 1) = GetIntegerFromString(DigitalInputs.cbDIAAction.SelectedItem.ToString, 24)
            Parameter_array_1_1(27, 1) = GetIntegerFromString(DigitalInputs.cbDIAActiv.SelectedItem.ToString, 6)
            ' The delays of all eight digital inputs, A to H, are scaled with the row 28 factor.
            Parameter_array_1_1(28, 1) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * CDec(Parameter_array_1_1(28, 5)))
            ' Input B starts at row 29, five rows after A. Each later input adds 5, so C starts at
            ' 34, D at 39, and E ends at row 48.
            Parameter_array_1_1(29, 1) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 2)
            Parameter_array_1_1(30, 1) = GetIntegerFromString(DigitalInputs.cbDIBPolarity.SelectedItem.ToString, 29)
            Parameter_array_1_1(31, 1) = GetIntegerFromString(DigitalInputs.cbDIBAction.SelectedItem.ToString, 24)
            Parameter_array_1_1(32, 1) = GetIntegerFromString(DigitalInputs.cbDIBActiv.SelectedItem.ToString, 6)
            Parameter_array_1_1(33, 1) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * CDec(Parameter_array_1_1(28, 5)))
            Parameter_array_1_1(34, 1) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 2)
            Parameter_array_1_1(35, 1) = GetIntegerFromString(DigitalInputs.cbDICPolarity.SelectedItem.ToString, 29)
            Parameter_array_1_1(36, 1) = GetIntegerFromString(DigitalInputs.cbDICAction.SelectedItem.ToString, 24)
            Parameter_array_1_1(37, 1) = GetIntegerFromString(DigitalInputs.cbDICActiv.SelectedItem.ToString, 6)
            Parameter_array_1_1(38, 1) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * CDec(Parameter_array_1_1(28, 5)))
            Parameter_array_1_1(39, 1) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 2)
            Parameter_array_1_1(40, 1) = GetIntegerFromString(DigitalInputs.cbDIDPolarity.SelectedItem.ToString, 29)
            Parameter_array_1_1(41, 1) = GetIntegerFromString(DigitalInputs.cbDIDAction.SelectedItem.ToString, 24)
            Parameter_array_1_1(42, 1) = GetIntegerFromString(DigitalInputs.cbDIDActiv.SelectedItem.ToString, 6)
            Parameter_array_1_1(43, 1) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * CDec(Parameter_array_1_1(28, 5)))
            Parameter_array_1_1(44, 1) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 2)
            Parameter_array_1_1(45, 1) = GetIntegerFromString(DigitalInputs.cbDIEPolarity.SelectedItem.ToString, 29)
            Parameter_array_1_1(46, 1) = GetIntegerFromString(DigitalInputs.cbDIEAction.SelectedItem.ToString, 24)
            Parameter_array_1_1(47, 1) = GetIntegerFromString(DigitalInputs.cbDIEActiv.SelectedItem.ToString, 6)
            Parameter_array_1_1(48, 1) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * CDec(Parameter_array_1_1(28, 5)))


            ' Rows 49, 55 and 61 are interleaved with the input F, G and H blocks (50 to 54, 56 to
            ' 60, 62 to 66). The rows are distinct, so the write order does not matter.
            Parameter_array_1_1(49, 1) = GetIntegerFromString(InputSensorCalib.cbAnaLOPSource.SelectedItem.ToString, 7)
            ' Each analog source has its own list: 7 for the LOP source, 8 for engine temperature
            ' and 9 for the FLS source.
            Parameter_array_1_1(55, 1) = GetIntegerFromString(InputSensorCalib.cbEngTempSource.SelectedItem.ToString, 8)
            Parameter_array_1_1(61, 1) = GetIntegerFromString(InputSensorCalib.cbAnaFLSSource.SelectedItem.ToString, 9)

            ' Inputs F, G and H are read from the sensor calibration screen, not the digital input
            ' screen. They still use the same five-row layout and the same lists as inputs A to E.
            Parameter_array_1_1(50, 1) = GetIntegerFromString(InputSensorCalib.cbDIFSource.SelectedItem.ToString, 2)
            Parameter_array_1_1(51, 1) = GetIntegerFromString(InputSensorCalib.cbDIFPolarity.SelectedItem.ToString, 29)
            Parameter_array_1_1(52, 1) = GetIntegerFromString(InputSensorCalib.cbDIFAction.SelectedItem.ToString, 24)
            Parameter_array_1_1(53, 1) = GetIntegerFromString(InputSensorCalib.cbDIFActiv.SelectedItem.ToString, 6)
            Parameter_array_1_1(54, 1) = Convert.ToUInt16(InputSensorCalib.udDIFDelay.Value * CDec(Parameter_array_1_1(28, 5)))
            Parameter_array_1_1(56, 1) = GetIntegerFromString(InputSensorCalib.cbDIGSource.SelectedItem.ToString, 2)
            Parameter_array_1_1(57, 1) = GetIntegerFromString(InputSensorCalib.cbDIGPolarity.SelectedItem.ToString, 29)
            Parameter_array_1_1(58, 1) = GetIntegerFromString(InputSensorCalib.cbDIGAction.SelectedItem.ToString, 24)
            Parameter_array_1_1(59, 1) = GetIntegerFromString(InputSensorCalib.cbDIGActiv.SelectedItem.ToString, 6)
            Parameter_array_1_1(60, 1) = Convert.ToUInt16(InputSensorCalib.udDIGDelay.Value * CDec(Parameter_array_1_1(28, 5)))
            Parameter_array_1_1(62, 1) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 2)
            Parameter_array_1_1(63, 1) = GetIntegerFromString(InputSensorCalib.cbDIHPolarity.SelectedItem.ToString, 29)
            Parameter_array_1_1(64, 1) = GetIntegerFromString(InputSensorCalib.cbDIHAction.SelectedItem.ToString, 24)
            Parameter_array_1_1(65, 1) = GetIntegerFromString(InputSensorCalib.cbDIHActiv.SelectedItem.ToString, 6)
            Parameter_array_1_1(66, 1) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * CDec(Parameter_array_1_1(28, 5)))

            ' Each pass writes one point of all three curves. For i = 3, LOP goes to rows 73 and
            ' 74, engine temperature to 93 and 94, and fuel level to 113 and 114.
            For i As Integer = 0 To 9
                ' Three 10-point curves of x/y pairs: LOP at rows 67 to 86, engine temperature at
                ' 87 to 106 and fuel level at 107 to 126. X values sit at odd offsets and y values
                ' at even offsets. Integer.Parse rejects a decimal x such as "1.5".
                Parameter_array_1_1(67 + i * 2, 1) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(i).Text))
                ' Every y point of a curve uses the factor stored on the curve's first y row (68,
                ' 88 or 108). Double.Parse follows the current culture's decimal separator.
                Parameter_array_1_1(68 + i * 2, 1) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(i).Text) * Parameter_array_1_1(68, 5))
                ' X values are stored without scaling. A negative x passes Integer.Parse but makes
                ' Convert.ToUInt16 throw OverflowException. Empty text throws FormatException.
                Parameter_array_1_1(87 + i * 2, 1) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(i).Text))
                ' Convert.ToUInt16 of a Double also rounds halves to the even neighbour. With a
                ' factor of 10, a y of 0.25 gives 2.5, which is stored as 2.
                Parameter_array_1_1(88 + i * 2, 1) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbETy(i).Text) * Parameter_array_1_1(88, 5))
                Parameter_array_1_1(107 + i * 2, 1) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(i).Text))
                ' When i = 9 this writes row 126, the last curve row. Rows 127 to 131 are not
                ' written by this method, so whatever column 1 already holds there is still copied
                ' to column 0 by the loop below.
                Parameter_array_1_1(108 + i * 2, 1) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(i).Text) * Parameter_array_1_1(108, 5))
            Next

            ' Outputs A to F occupy rows 132 to 143 as source/polarity pairs.
            Parameter_array_1_1(132, 1) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 15)
            ' Output polarity uses list 30, not the input polarity list 29. Every output source
            ' uses list 15.
            Parameter_array_1_1(133, 1) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 30)
            Parameter_array_1_1(134, 1) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 15)
            Parameter_array_1_1(135, 1) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 30)

            Parameter_array_1_1(136, 1) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 15)
            Parameter_array_1_1(137, 1) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 30)
            Parameter_array_1_1(138, 1) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 15)
            Parameter_array_1_1(139, 1) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 30)

            Parameter_array_1_1(140, 1) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 15)
            Parameter_array_1_1(141, 1) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 30)
            Parameter_array_1_1(142, 1) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 15)
            Parameter_array_1_1(143, 1) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 30)

            ' Each timer is scaled by the factor in its own row.
            Parameter_array_1_1(144, 1) = Convert.ToUInt16(frmTimers1.udCrankTime.Value * CDec(Parameter_array_1_1(144, 5)))
            ' With a factor of 10, a crank time of 3.5 stores 35. With a factor of 1 the same
            ' value would be 3.5, which rounds to 4.
            Parameter_array_1_1(145, 1) = Convert.ToUInt16(frmTimers1.udCrankRest.Value * CDec(Parameter_array_1_1(145, 5)))
            Parameter_array_1_1(146, 1) = Convert.ToUInt16(frmTimers1.udMonOn.Value * CDec(Parameter_array_1_1(146, 5)))
            Parameter_array_1_1(147, 1) = Convert.ToUInt16(frmTimers1.udMainsTrans.Value * CDec(Parameter_array_1_1(147, 5)))
            Parameter_array_1_1(148, 1) = Convert.ToUInt16(frmTimers1.udGenTrans.Value * CDec(Parameter_array_1_1(148, 5)))
            Parameter_array_1_1(149, 1) = Convert.ToUInt16(frmTimers1.udStartDelay.Value * CDec(Parameter_array_1_1(149, 5)))
            Parameter_array_1_1(150, 1) = Convert.ToUInt16(frmTimers1.udReturnDelay.Value * CDec(Parameter_array_1_1(150, 5)))
            Parameter_array_1_1(151, 1) = Convert.ToUInt16(frmTimers1.udCoolTime.Value * CDec(Parameter_array_1_1(151, 5)))
            Parameter_array_1_1(152, 1) = Convert.ToUInt16(frmTimers1.udStopSol.Value * CDec(Parameter_array_1_1(152, 5)))
            ' The deep sleep timer closes the timer block, which runs from row 144 to row 157,
            ' fourteen rows in all.
            Parameter_array_1_1(153, 1) = Convert.ToUInt16(frmTimers1.udFailStop.Value * CDec(Parameter_array_1_1(153, 5)))
            Parameter_array_1_1(154, 1) = Convert.ToUInt16(frmTimers1.udTransTime.Value * CDec(Parameter_array_1_1(154, 5)))
            Parameter_array_1_1(155, 1) = Convert.ToUInt16(frmTimers1.udPowerSave.Value * CDec(Parameter_array_1_1(155, 5)))
            Parameter_array_1_1(156, 1) = Convert.ToUInt16(frmTimers1.udPageDisplay.Value * CDec(Parameter_array_1_1(156, 5)))
            Parameter_array_1_1(157, 1) = Convert.ToUInt16(frmTimers1.udDeepSleep.Value * CDec(Parameter_array_1_1(157, 5)))

            ' If both radio buttons or neither are checked, row 158 keeps its previous value.
            If frmGenerator1.rbAltFitYes.Checked = True And frmGenerator1.rbAltFitNo.Checked = False Then
                Parameter_array_1_1(158, 1) = 1
            ElseIf frmGenerator1.rbAltFitNo.Checked = True And frmGenerator1.rbAltFitYes.Checked = False Then
                Parameter_array_1_1(158, 1) = 0
            End If
            ' Stores pole pairs minus one: 2 poles gives 0, 4 gives 1, 6 gives 2. UInt16.Parse
            ' throws on a non-numeric item.
            Parameter_array_1_1(159, 1) = CInt((UInt16.Parse(frmGenerator1.cbPoles.SelectedItem.ToString) / 2) - 1)
            ' List 19 is also used for the mains system at row 204.
            Parameter_array_1_1(160, 1) = GetIntegerFromString(frmGenerator1.cbACSys.SelectedItem.ToString, 19)
            Parameter_array_1_1(161, 1) = Convert.ToUInt16(frmGenerator1.udLoadVolt.Value * CDec(Parameter_array_1_1(161, 5)))
            Parameter_array_1_1(162, 1) = Convert.ToUInt16(frmGenerator1.udLoadFreq.Value * CDec(Parameter_array_1_1(162, 5)))
            ' List 34 is shared with the mains phase sequence at row 205 and the governor
            ' direction at row 242.
            Parameter_array_1_1(163, 1) = GetIntegerFromString(frmGenerator1.cbDGPhaseSeq.SelectedItem.ToString, 34)
            Parameter_array_1_1(164, 1) = GetIntegerFromString(frmGenerator1.cbDGPhaseRotAct.SelectedItem.ToString, 23)
            ' Each generator protection takes four rows: shutdown enable, shutdown threshold,
            ' warning enable and warning threshold. UV uses rows 165 to 168, and OV, UF and OF
            ' start at rows 169, 173 and 177.
            Parameter_array_1_1(165, 1) = frmGenerator1.chUVShut.CheckState
            Parameter_array_1_1(166, 1) = Convert.ToUInt16(frmGenerator1.udUVShutTh.Value * CDec(Parameter_array_1_1(166, 5)))
            Parameter_array_1_1(167, 1) = frmGenerator1.chUVWar.CheckState
            ' Warning thresholds reuse the factor of the matching shutdown row (166, 170, 174,
            ' 178).
            Parameter_array_1_1(168, 1) = Convert.ToUInt16(frmGenerator1.udUVWarTh.Value * CDec(Parameter_array_1_1(166, 5)))

            Parameter_array_1_1(169, 1) = frmGenerator1.chOVShut.CheckState
            Parameter_array_1_1(170, 1) = Convert.ToUInt16(frmGenerator1.udOVShutTh.Value * CDec(Parameter_array_1_1(170, 5)))
            Parameter_array_1_1(171, 1) = frmGenerator1.chOVWar.CheckState
            Parameter_array_1_1(172, 1) = Convert.ToUInt16(frmGenerator1.udOVWarTh.Value * CDec(Parameter_array_1_1(170, 5)))
            Parameter_array_1_1(173, 1) = frmGenerator1.chUFShut.CheckState
            Parameter_array_1_1(174, 1) = Convert.ToUInt16(frmGenerator1.udUFShutTh.Value * CDec(Parameter_array_1_1(174, 5)))
            Parameter_array_1_1(175, 1) = frmGenerator1.chUFWar.CheckState
            Parameter_array_1_1(176, 1) = Convert.ToUInt16(frmGenerator1.udUFWarTh.Value * CDec(Parameter_array_1_1(174, 5)))
            Parameter_array_1_1(177, 1) = frmGenerator1.chOFShut.CheckState
            Parameter_array_1_1(178, 1) = Convert.ToUInt16(frmGenerator1.udOFShutTh.Value * CDec(Parameter_array_1_1(178, 5)))
            Parameter_array_1_1(179, 1) = frmGenerator1.chOFWar.CheckState
            Parameter_array_1_1(180, 1) = Convert.ToUInt16(frmGenerator1.udOFWarTh.Value * CDec(Parameter_array_1_1(178, 5)))
            ' Row 312 is out of numeric order but still inside the range copied to column 0.
            Parameter_array_1_1(312, 1) = Convert.ToUInt16(frmGenerator1.udCTPri.Value * CDec(Parameter_array_1_1(312, 5)))
            ' Rows 181 to 191 continue the generator settings after the CT primary write, each
            ' with its own factor. Rows 184 and 185 use action list 24 and row 191 uses list 23.
            Parameter_array_1_1(181, 1) = Convert.ToUInt16(frmGenerator1.udFLRate.Value * CDec(Parameter_array_1_1(181, 5)))
            Parameter_array_1_1(182, 1) = Convert.ToUInt16(frmGenerator1.udOCTh.Value * CDec(Parameter_array_1_1(182, 5)))
            Parameter_array_1_1(183, 1) = Convert.ToUInt16(frmGenerator1.udOCDelay.Value * CDec(Parameter_array_1_1(183, 5)))
            Parameter_array_1_1(184, 1) = GetIntegerFromString(frmGenerator1.cbOCAction.SelectedItem.ToString, 24)
            Parameter_array_1_1(185, 1) = GetIntegerFromString(frmGenerator1.cbLoadUnbalAction.SelectedItem.ToString, 24)
            Parameter_array_1_1(186, 1) = Convert.ToUInt16(frmGenerator1.udLoadUnbalTh.Value * CDec(Parameter_array_1_1(186, 5)))
            Parameter_array_1_1(187, 1) = Convert.ToUInt16(frmGenerator1.udLoadUnbalDelay.Value * CDec(Parameter_array_1_1(187, 5)))
            Parameter_array_1_1(188, 1) = Convert.ToUInt16(frmGenerator1.udGenRate.Value * CDec(Parameter_array_1_1(188, 5)))
            Parameter_array_1_1(189, 1) = Convert.ToUInt16(frmGenerator1.udLoadMonTh.Value * CDec(Parameter_array_1_1(189, 5)))
            Parameter_array_1_1(190, 1) = Convert.ToUInt16(frmGenerator1.udOLDelay.Value * CDec(Parameter_array_1_1(190, 5)))
            Parameter_array_1_1(191, 1) = GetIntegerFromString(frmGenerator1.cbOLAction.SelectedItem.ToString, 23)

            ' The mains screen fills rows 192 to 206. Each of the four protections starts with an
            ' enable check box at 192, 195, 198 or 201, followed by two scaled values.
            Parameter_array_1_1(192, 1) = frmMains.chUVEnable.CheckState
            Parameter_array_1_1(193, 1) = Convert.ToUInt16(frmMains.udUVTrip.Value * CDec(Parameter_array_1_1(194, 5)))
            Parameter_array_1_1(194, 1) = Convert.ToUInt16(frmMains.udUVReturn.Value * CDec(Parameter_array_1_1(193, 5)))
            Parameter_array_1_1(195, 1) = frmMains.chOVEnable.CheckState
            Parameter_array_1_1(196, 1) = Convert.ToUInt16(frmMains.udOVTrip.Value * CDec(Parameter_array_1_1(197, 5)))
            Parameter_array_1_1(197, 1) = Convert.ToUInt16(frmMains.udOVReturn.Value * CDec(Parameter_array_1_1(196, 5)))
            Parameter_array_1_1(198, 1) = frmMains.chUFEnable.CheckState
            Parameter_array_1_1(199, 1) = Convert.ToUInt16(frmMains.udUFTrip.Value * CDec(Parameter_array_1_1(200, 5)))
            Parameter_array_1_1(200, 1) = Convert.ToUInt16(frmMains.udUFReturn.Value * CDec(Parameter_array_1_1(199, 5)))
            Parameter_array_1_1(201, 1) = frmMains.chOFEnable.CheckState
            Parameter_array_1_1(202, 1) = Convert.ToUInt16(frmMains.udOFTrip.Value * CDec(Parameter_array_1_1(203, 5)))
            Parameter_array_1_1(203, 1) = Convert.ToUInt16(frmMains.udOFReturn.Value * CDec(Parameter_array_1_1(202, 5)))
            Parameter_array_1_1(204, 1) = GetIntegerFromString(frmMains.cbMainsSys11.SelectedItem.ToString, 19)
            Parameter_array_1_1(205, 1) = GetIntegerFromString(frmMains.cbMainsPhaseSeq.SelectedItem.ToString, 34)
            Parameter_array_1_1(206, 1) = GetIntegerFromString(frmMains.cbMainsPhaseRotAct.SelectedItem.ToString, 23)
            ' The engine screen fills rows 207 to 234. Even a count such as start attempts passes
            ' through its column 5 factor.
            Parameter_array_1_1(207, 1) = Convert.ToUInt16(frmEngine1.udStartAttempts.Value * CDec(Parameter_array_1_1(207, 5)))
            Parameter_array_1_1(208, 1) = frmEngine1.chDisOil.CheckState
            Parameter_array_1_1(209, 1) = Convert.ToUInt16(frmEngine1.udDisOilTh.Value * CDec(Parameter_array_1_1(209, 5)))
            Parameter_array_1_1(210, 1) = frmEngine1.chPresMonStart.CheckState
            Parameter_array_1_1(211, 1) = frmEngine1.chDisOilSwitch.CheckState
            Parameter_array_1_1(212, 1) = Convert.ToUInt16(frmEngine1.udPresTranTime.Value * CDec(Parameter_array_1_1(212, 5)))
            Parameter_array_1_1(213, 1) = Convert.ToUInt16(frmEngine1.udDisFreq.Value * CDec(Parameter_array_1_1(213, 5)))
            Parameter_array_1_1(214, 1) = Convert.ToUInt16(frmEngine1.udDisSpeed.Value * CDec(Parameter_array_1_1(214, 5)))
            ' The speed selection uses list 37, and the tooth count below is scaled like any other
            ' value.
            Parameter_array_1_1(215, 1) = GetIntegerFromString(frmEngine1.cbEngineSpeed.SelectedItem.ToString, 37)
            Parameter_array_1_1(216, 1) = Convert.ToUInt16(frmEngine1.udTeeth.Value * CDec(Parameter_array_1_1(216, 5)))
            Parameter_array_1_1(217, 1) = Convert.ToUInt16(frmEngine1.udWpointFreq.Value * CDec(Parameter_array_1_1(217, 5)))
            Parameter_array_1_1(218, 1) = frmEngine1.chUSShut.CheckState
            Parameter_array_1_1(219, 1) = Convert.ToUInt16(frmEngine1.udUSShutTh.Value * CDec(Parameter_array_1_1(219, 5)))
            Parameter_array_1_1(220, 1) = Convert.ToUInt16(frmEngine1.udUSShutDelay.Value * CDec(Parameter_array_1_1(220, 5)))
            Parameter_array_1_1(221, 1) = Convert.ToUInt16(frmEngine1.udOSShutTh.Value * CDec(Parameter_array_1_1(221, 5)))
            Parameter_array_1_1(222, 1) = Convert.ToUInt16(frmEngine1.udOSShutDelay.Value * CDec(Parameter_array_1_1(222, 5)))
            Parameter_array_1_1(223, 1) = GetIntegerFromString(frmEngine1.cbLowBatAction.SelectedItem.ToString, 23)
            Parameter_array_1_1(224, 1) = Convert.ToUInt16(frmEngine1.udLowBatTh.Value * CDec(Parameter_array_1_1(224, 5)))
            Parameter_array_1_1(225, 1) = Convert.ToUInt16(frmEngine1.udLowBatDelay.Value * CDec(Parameter_array_1_1(225, 5)))
            ' The high battery rows 226 to 228 repeat the low battery layout of rows 223 to 225:
            ' action (list 23), threshold, then delay.
            Parameter_array_1_1(226, 1) = GetIntegerFromString(frmEngine1.cbHighBatAction.SelectedItem.ToString, 23)
            Parameter_array_1_1(227, 1) = Convert.ToUInt16(frmEngine1.udHighBatTh.Value * CDec(Parameter_array_1_1(227, 5)))
            Parameter_array_1_1(228, 1) = Convert.ToUInt16(frmEngine1.udHighBatDelay.Value * CDec(Parameter_array_1_1(228, 5)))
            Parameter_array_1_1(229, 1) = GetIntegerFromString(frmEngine1.cbCAAction.SelectedItem.ToString, 23)
            Parameter_array_1_1(230, 1) = Convert.ToUInt16(frmEngine1.udCAFailTh.Value * CDec(Parameter_array_1_1(230, 5)))
            Parameter_array_1_1(231, 1) = Convert.ToUInt16(frmEngine1.udCADelay.Value * CDec(Parameter_array_1_1(231, 5)))
            Parameter_array_1_1(232, 1) = Convert.ToUInt16(frmEngine1.udPHTime.Value * CDec(Parameter_array_1_1(232, 5)))
            Parameter_array_1_1(233, 1) = frmEngine1.chPHTempEn.CheckState
            Parameter_array_1_1(234, 1) = Convert.ToUInt16(frmEngine1.udPHTemp.Value * CDec(Parameter_array_1_1(234, 5)))
            ' Maintenance rows are written out of numeric order. Each row is written once, so the
            ' order does not matter.
            Parameter_array_1_1(236, 1) = Convert.ToUInt16(frmMaintenance.udOilFilter.Value * CDec(Parameter_array_1_1(236, 5)))
            ' Each maintenance action uses list 25 and sits one row before its interval: 235
            ' before 236, 237 before 238, 239 before 240.
            Parameter_array_1_1(235, 1) = GetIntegerFromString(frmMaintenance.cbOilAction.SelectedItem.ToString, 25)
            Parameter_array_1_1(238, 1) = Convert.ToUInt16(frmMaintenance.udAirFilter.Value * CDec(Parameter_array_1_1(238, 5)))
            Parameter_array_1_1(237, 1) = GetIntegerFromString(frmMaintenance.cbAirAction.SelectedItem.ToString, 25)
            Parameter_array_1_1(240, 1) = Convert.ToUInt16(frmMaintenance.udFuelFilter.Value * CDec(Parameter_array_1_1(240, 5)))
            Parameter_array_1_1(239, 1) = GetIntegerFromString(frmMaintenance.cbFuelAction.SelectedItem.ToString, 25)
            ' The governor screen fills rows 241 to 263. From row 248, two sets of eight matching
            ' rows follow: Gen at 248 to 255 and Eng at 256 to 263.
            Parameter_array_1_1(241, 1) = Convert.ToUInt16(frmGovernor1.udActSpeed.Value * CDec(Parameter_array_1_1(241, 5)))
            Parameter_array_1_1(242, 1) = GetIntegerFromString(frmGovernor1.cbActDir.SelectedItem.ToString, 34)
            ' The governor mode uses list 41.
            Parameter_array_1_1(243, 1) = GetIntegerFromString(frmGovernor1.cbGovMode.SelectedItem.ToString, 41)
            ' Row 245 is written before row 244. The rows are distinct, so the order has no
            ' effect.
            Parameter_array_1_1(245, 1) = Convert.ToUInt16(frmGovernor1.udParaHigh.Value * CDec(Parameter_array_1_1(245, 5)))
            Parameter_array_1_1(244, 1) = Convert.ToUInt16(frmGovernor1.udParaLow.Value * CDec(Parameter_array_1_1(244, 5)))
            Parameter_array_1_1(246, 1) = Convert.ToUInt16(frmGovernor1.udCrankBoost.Value * CDec(Parameter_array_1_1(246, 5)))
            Parameter_array_1_1(247, 1) = Convert.ToUInt16(frmGovernor1.udDroop.Value * CDec(Parameter_array_1_1(247, 5)))
            Parameter_array_1_1(248, 1) = Convert.ToUInt16(frmGovernor1.udGenSetSpeed.Value * CDec(Parameter_array_1_1(248, 5)))
            Parameter_array_1_1(249, 1) = Convert.ToUInt16(frmGovernor1.udGenPIDKp.Value * CDec(Parameter_array_1_1(249, 5)))
            Parameter_array_1_1(250, 1) = Convert.ToUInt16(frmGovernor1.udGenPIDKi.Value * CDec(Parameter_array_1_1(250, 5)))
            Parameter_array_1_1(251, 1) = Convert.ToUInt16(frmGovernor1.udGenPIDKd.Value * CDec(Parameter_array_1_1(251, 5)))
            Parameter_array_1_1(252, 1) = Convert.ToUInt16(frmGovernor1.udGenDither.Value * CDec(Parameter_array_1_1(252, 5)))
            Parameter_array_1_1(253, 1) = Convert.ToUInt16(frmGovernor1.udGenGSTrigger.Value * CDec(Parameter_array_1_1(253, 5)))
            Parameter_array_1_1(254, 1) = Convert.ToUInt16(frmGovernor1.udGenLoadFact.Value * CDec(Parameter_array_1_1(254, 5)))
            Parameter_array_1_1(255, 1) = Convert.ToUInt16(frmGovernor1.udGenUnloadFact.Value * CDec(Parameter_array_1_1(255, 5)))
            Parameter_array_1_1(256, 1) = Convert.ToUInt16(frmGovernor1.udEngSetSpeed.Value * CDec(Parameter_array_1_1(256, 5)))
            Parameter_array_1_1(257, 1) = Convert.ToUInt16(frmGovernor1.udEngPIDKp.Value * CDec(Parameter_array_1_1(257, 5)))
            Parameter_array_1_1(258, 1) = Convert.ToUInt16(frmGovernor1.udEngPIDKi.Value * CDec(Parameter_array_1_1(258, 5)))
            Parameter_array_1_1(259, 1) = Convert.ToUInt16(frmGovernor1.udEngPIDKd.Value * CDec(Parameter_array_1_1(259, 5)))
            Parameter_array_1_1(260, 1) = Convert.ToUInt16(frmGovernor1.udEngDither.Value * CDec(Parameter_array_1_1(260, 5)))
            Parameter_array_1_1(261, 1) = Convert.ToUInt16(frmGovernor1.udEngGSTrigger.Value * CDec(Parameter_array_1_1(261, 5)))
            Parameter_array_1_1(262, 1) = Convert.ToUInt16(frmGovernor1.udEngLoadFact.Value * CDec(Parameter_array_1_1(262, 5)))
            Parameter_array_1_1(263, 1) = Convert.ToUInt16(frmGovernor1.udEngUnloadFact.Value * CDec(Parameter_array_1_1(263, 5)))
            ' index is used by both loops below and is reset to 0 between them.
            Dim index As UInt16 = 0
            Do
                ' Must run after every column-1 write above. Rows 0 to 312 are copied, and 312 (CT
                ' primary) is the highest row written. Do...Loop While runs the body before the
                ' test, so row 0 is always copied.
                Parameter_array_1_1(index, 0) = Parameter_array_1_1(index, 1)
                ' After row 312 is copied, index becomes 313 and the test ends the loop.
                index += 1
            Loop While index <= 312
            ' The reset lets the second loop fill slots 0 to 9.
            index = 0
            Do
                ' Every aux string is reset to exactly 20 spaces before the names are placed, so
                ' no text from a previous call survives.
                Aux_Inputs_Strings(index) = "                    "
                index += 1
            Loop While index <= 9
            ' The blank is 20 spaces, so value is 20 / 2 = 10 and then 10 - 10 = 0. The name
            ' therefore replaces its own length of leading spaces. "Fuel" becomes "Fuel" followed
            ' by 16 spaces, and the total stays 20 characters.
            Dim value As Integer = Aux_Inputs_Strings(0).ToString.Length / 2
            ' Dividing with / gives a Double. 20 / 2 is exactly 10, so the conversion to Integer
            ' never rounds here, and the CType form used for the later slots gives the same
            ' result.
            value = 10 - value
            ' A name longer than 20 characters makes Remove throw ArgumentOutOfRangeException,
            ' which lands in the Catch.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(value, DigitalInputs.tbDIAName.Text.Length)
            ' Remove and Insert use the same count at the same position, so the length stays 20.
            ' An empty name removes and inserts nothing, which leaves 20 spaces. "Oil" becomes
            ' "Oil" followed by 17 spaces.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(value, DigitalInputs.tbDIAName.Text)
            ' Each later slot repeats the same divide, subtract, remove and insert steps. Only the
            ' text box that supplies the name changes.
            value = CType((Aux_Inputs_Strings(1).ToString.Length / 2), Integer)
            value = 10 - value
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(value, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(value, DigitalInputs.tbDIBName.Text)
            value = CType((Aux_Inputs_Strings(2).ToString.Length / 2), Integer)
            value = 10 - value
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(value, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(value, DigitalInputs.tbDICName.Text)
            value = CType((Aux_Inputs_Strings(3).ToString.Length / 2), Integer)
            value = 10 - value
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(value, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(value, DigitalInputs.tbDIDName.Text)
            value = CType((Aux_Inputs_Strings(4).ToString.Length / 2), Integer)
            value = 10 - value
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(value, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(value, DigitalInputs.tbDIEName.Text)
            value = CType((Aux_Inputs_Strings(5).ToString.Length / 2), Integer)
            value = 10 - value
            ' Slots 5 to 7 take the names of inputs F to H from the sensor calibration screen, the
            ' same screen their settings were read from above.
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(value, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(value, InputSensorCalib.tbDIFName.Text)
            value = CType((Aux_Inputs_Strings(6).ToString.Length / 2), Integer)
            value = 10 - value
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(value, InputSensorCalib.tbDIGName.Text.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(value, InputSensorCalib.tbDIGName.Text)
            value = CType((Aux_Inputs_Strings(7).ToString.Length / 2), Integer)
            value = 10 - value
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(value, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(value, InputSensorCalib.tbDIHName.Text)
            value = CType((Aux_Inputs_Strings(8).ToString.Length / 2), Integer)
            value = 10 - value
            ' Slot 8 holds the profile id, not an input name. It is padded the same way.
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(value, Module1.tbProfileId.Text.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(value, Module1.tbProfileId.Text)
            value = CType((Aux_Inputs_Strings(9).ToString.Length / 2), Integer)
            value = 10 - value
            ' Slot 9 takes its text from tbAIDName on the sensor calibration screen and is padded
            ' to 20 characters like the rest.
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(value, InputSensorCalib.tbAIDName.Text.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(value, InputSensorCalib.tbAIDName.Text)


        Catch ex As Exception
            ' The message includes the exception text, so the user sees what kind of failure
            ' stopped the copy, such as a missing selection or a value out of range.
            MsgBox("Some settings could not be read: " & ex.Message & " Please check every setup screen.", MsgBoxStyle.Exclamation)
            ' MsgBox blocks until it is dismissed, so False reaches the caller only after the user
            ' has closed the warning.
            Return False
        End Try
        ' Returns True only when every step succeeded. A failed step shows a message and returns
        ' False. Rows written before the failing line keep their new values, and rows after it keep
        ' their old ones.
        Return True
    End Function


End Class
