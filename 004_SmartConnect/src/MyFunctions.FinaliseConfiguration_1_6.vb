Partial Public Class MyFunctions
    ''' <summary>
    ''' Copies every configuration control into column 1 of Parameter_array_1_6. It then mirrors
    ''' column 1 into column 0 and builds the ten 20-character entries of Aux_Inputs_Strings. Scaled
    ''' values use the factor held in column 5 of a row. Any exception stops the copying at the
    ''' failing line and shows a message box. Rows before that line keep their new values, while
    ''' later rows and all of column 0 keep their old ones. The function returns False when an
    ''' exception occurs and True otherwise.
    ''' </summary>
    Friend Shared Function FinaliseConfiguration_1_6() As Boolean
        ' Column 5 of every scaled row must already hold its factor when this runs, because the
        ' function only reads column 5 and never sets it. Every combo box, check box, up-down and
        ' text box on the setup screens is read where it stands. Each one must therefore hold a
        ' selection or parsable text before the call, or the first one that does not ends the
        ' copying.
        Try
            ' n counts the backup rows 0 to 312 and the ten name entries, and both ranges fit in a
            ' UInt16.
            Dim n As UInt16
            ' A combo box with no selected item makes SelectedItem.ToString throw, which ends the
            ' whole function at that point. The second argument of GetIntegerFromString is reused
            ' across combo boxes of one kind, for example 2 for every input source and 29 for
            ' every input polarity, so a new box of an existing kind should pass the same number.
            Parameter_array_1_6(0, 1) = GetIntegerFromString(Module1.cbLanguage.SelectedItem.ToString, 21)
            ' The value that GetIntegerFromString returns goes into column 1 unscaled. Every
            ' GetIntegerFromString row in this function is stored this way and never multiplied by
            ' a column-5 factor.
            Parameter_array_1_6(1, 1) = GetIntegerFromString(Module1.cbSMode.SelectedItem.ToString, 33)
            ' Convert.ToUInt16 of a CheckState gives the enum's number: 0 unchecked, 1 checked, 2
            ' indeterminate.
            Parameter_array_1_6(2, 1) = Convert.ToUInt16(Module1.chLTest.CheckState)
            Parameter_array_1_6(3, 1) = Convert.ToUInt16(Module1.chExtEventLog.CheckState)
            Parameter_array_1_6(4, 1) = Convert.ToUInt16(Module1.chDeepSleepEn.CheckState)
            ' Contrast is the one setting here converted to a signed Int16.
            Parameter_array_1_6(5, 1) = Convert.ToInt16(Module1.udContrast.Value)
            Parameter_array_1_6(6, 1) = Convert.ToUInt16(Module1.chPSave.CheckState)
            ' Characters 0 to 11 of mtEngNo go to rows 270 to 281. Convert.ToInt16 of a Char
            ' stores the character code, so "7" is stored as 55. A text shorter than 12 characters
            ' throws on Text(i).
            For i As Integer = 0 To 11 Step 1
                ' Only the first 12 characters are read, so a longer text is cut to 12 without
                ' error. A character whose code is above 32767 makes Convert.ToInt16 throw
                ' OverflowException. For "ABC123456789", row 270 gets 65 and row 281 gets 57.
                Parameter_array_1_6(270 + i, 1) = Convert.ToInt16(Module1.mtEngNo.Text(i))
            Next
            ' Each phone number takes ten rows: server 282-291, dealer 292-301, owner 302-311. Val
            ' of a single character gives its digit value, so "7" gives 7, and it gives 0 for a
            ' space or any non-digit. A text shorter than 10 characters throws on Text(i).
            For i As Integer = 0 To 9 Step 1
                ' Only characters 0 to 9 are read, so any extra characters are ignored. For
                ' "0123456789", row 282 gets 0 and row 291 gets 9. The loops run server, dealer,
                ' owner. A short dealer number therefore throws after rows 282-291 are already
                ' updated and leaves rows 292-311 unchanged.
                Parameter_array_1_6(282 + i, 1) = Val((Module1.mtServerPh.Text(i)))
            Next
            For i As Integer = 0 To 9 Step 1
                Parameter_array_1_6(292 + i, 1) = Val((Module1.mtDealerPh.Text(i)))
            Next
            For i As Integer = 0 To 9 Step 1
                ' The owner loop is the last of the three. Once it finishes, all 42 rows from 270
                ' to 311 hold new values.
                Parameter_array_1_6(302 + i, 1) = Val((Module1.mtOwnerPh.Text(i)))
            Next
            ' From here, writing goes back to row 7 and runs in ascending groups by screen. Rows
            ' 270-311 were written first, so an error in any later row still leaves the engine
            ' number and phone rows updated.
            Parameter_array_1_6(7, 1) = GetIntegerFromString(Module1.cbCommMode.SelectedItem.ToString, 39)
            ' Val stops at the first non-numeric character and gives 0 for empty text, so a blank
            ' slave address is stored as 0.
            Parameter_array_1_6(8, 1) = CInt(Val(Module1.tbMBSlave.Text))
            Parameter_array_1_6(9, 1) = GetIntegerFromString(Module1.cbMBBaudrate.SelectedItem.ToString, 40)
            ' Action boxes use two kinds. Kind 23 serves rows 10, 13, 23, 164, 191, 206, 223, 226
            ' and 229. Kind 24 serves the eight digital-input actions and rows 184 and 185. A new
            ' action box has to pass the kind of the list it shares.
            Parameter_array_1_6(10, 1) = GetIntegerFromString(InputSensorCalib.cbLowAction.SelectedItem.ToString, 23)
            ' Scaled rows store the control value times the row's column-5 factor, rounded by
            ' Convert.ToUInt16 to the nearest whole number, with halves going to the even one. For
            ' example, 2.5 with factor 10 stores 25. A negative product or one above 65535 throws
            ' OverflowException.
            Parameter_array_1_6(11, 1) = Convert.ToUInt16(InputSensorCalib.udLowThres.Value * Parameter_array_1_6(11, 5))
            ' Rows 10 to 12 form the first sensor group: action, scaled threshold and alarm check
            ' box. Rows 13 to 15 repeat that layout for temperature.
            Parameter_array_1_6(12, 1) = Convert.ToUInt16(InputSensorCalib.chOilAlarm.CheckState)

            Parameter_array_1_6(13, 1) = GetIntegerFromString(InputSensorCalib.cbTempAction.SelectedItem.ToString, 23)
            Parameter_array_1_6(14, 1) = Convert.ToUInt16(InputSensorCalib.udTempThres.Value * Parameter_array_1_6(14, 5))
            Parameter_array_1_6(15, 1) = Convert.ToUInt16(InputSensorCalib.chTempAlarm.CheckState)
            Parameter_array_1_6(16, 1) = Convert.ToUInt16(InputSensorCalib.chFuelShutdown.CheckState)
            ' The column-5 factor of row 17 scales both this row and row 19, so changing that one
            ' factor rescales the shutdown and warning thresholds together. The column-5 value of
            ' row 19 is never read here. With factor 10, a shutdown of 12.5 stores 125 and a
            ' warning of 20 stores 200.
            Parameter_array_1_6(17, 1) = Convert.ToUInt16(InputSensorCalib.udFuelThresh.Value * Parameter_array_1_6(17, 5))
            Parameter_array_1_6(18, 1) = Convert.ToUInt16(InputSensorCalib.chFuelWarning.CheckState)
            ' The fuel warning threshold in row 19 is scaled by the factor of row 17, the fuel
            ' shutdown threshold.
            Parameter_array_1_6(19, 1) = Convert.ToUInt16(InputSensorCalib.udFuelWarThresh.Value * Parameter_array_1_6(17, 5))
            ' Fuel capacity, and the theft threshold after it on row 22, each use their own row's
            ' factor, unlike the fuel warning on row 19.
            Parameter_array_1_6(20, 1) = Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * Parameter_array_1_6(20, 5))
            Parameter_array_1_6(21, 1) = Convert.ToUInt16(InputSensorCalib.chFuelAlarm.CheckState)
            Parameter_array_1_6(22, 1) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_1_6(22, 5))
            Parameter_array_1_6(23, 1) = GetIntegerFromString(InputSensorCalib.cbRadAction.SelectedItem.ToString, 23)

            ' Digital inputs A to E take five rows each, in the order source, polarity, action,
            ' activation, delay: A 24-28, B 29-33, C 34-38, D 39-43, E 44-48. Input k (with A = 0)
            ' starts at row 24 + 5k, so D starts at 24 + 15 = 39.
            Parameter_array_1_6(24, 1) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 2)
            ' Every polarity box passes kind 29 and every activation box passes kind 6, for all
            ' inputs A to H. Polarity sits on rows 25, 30, 35, 40, 45, 51, 57 and 63, and
            ' activation on rows 27, 32, 37, 42, 47, 53, 59 and 65.
            Parameter_array_1_6(25, 1) = GetIntegerFromString(DigitalInputs.cbDIAPolarity.SelectedItem.ToString, 29)
            Parameter_array_1_6(26, 1) = GetIntegerFromString(DigitalInputs.cbDIAAction.SelectedItem.ToString, 24)
            Parameter_array_1_6(27, 1) = GetIntegerFromString(DigitalInputs.cbDIAActiv.SelectedItem.ToString, 6)
            ' The delays of all eight digital inputs A to H use the factor of row 28.
            Parameter_array_1_6(28, 1) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * Parameter_array_1_6(28, 5))
            Parameter_array_1_6(29, 1) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 2)
            Parameter_array_1_6(30, 1) = GetIntegerFromString(DigitalInputs.cbDIBPolarity.SelectedItem.ToString, 29)
            Parameter_array_1_6(31, 1) = GetIntegerFromString(DigitalInputs.cbDIBAction.SelectedItem.ToString, 24)
            Parameter_array_1_6(32, 1) = GetIntegerFromString(DigitalInputs.cbDIBActiv.SelectedItem.ToString, 6)
            Parameter_array_1_6(33, 1) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * Parameter_array_1_6(28, 5))
            Parameter_array_1_6(34, 1) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 2)
            Parameter_array_1_6(35, 1) = GetIntegerFromString(DigitalInputs.cbDICPolarity.SelectedItem.ToString, 29)
            Parameter_array_1_6(36, 1) = GetIntegerFromString(DigitalInputs.cbDICAction.SelectedItem.ToString, 24)
            Parameter_array_1_6(37, 1) = GetIntegerFromString(DigitalInputs.cbDICActiv.SelectedItem.ToString, 6)
            Parameter_array_1_6(38, 1) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * Parameter_array_1_6(28, 5))
            Parameter_array_1_6(39, 1) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 2)
            Parameter_array_1_6(40, 1) = GetIntegerFromString(DigitalInputs.cbDIDPolarity.SelectedItem.ToString, 29)
            Parameter_array_1_6(41, 1) = GetIntegerFromString(DigitalInputs.cbDIDAction.SelectedItem.ToString, 24)
            Parameter_array_1_6(42, 1) = GetIntegerFromString(DigitalInputs.cbDIDActiv.SelectedItem.ToString, 6)
            Parameter_array_1_6(43, 1) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * Parameter_array_1_6(28, 5))
            Parameter_array_1_6(44, 1) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 2)
            Parameter_array_1_6(45, 1) = GetIntegerFromString(DigitalInputs.cbDIEPolarity.SelectedItem.ToString, 29)
            Parameter_array_1_6(46, 1) = GetIntegerFromString(DigitalInputs.cbDIEAction.SelectedItem.ToString, 24)
            Parameter_array_1_6(47, 1) = GetIntegerFromString(DigitalInputs.cbDIEActiv.SelectedItem.ToString, 6)
            Parameter_array_1_6(48, 1) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * Parameter_array_1_6(28, 5))

            'Input sensors
            Parameter_array_1_6(49, 1) = GetIntegerFromString(InputSensorCalib.cbAnaLOPSource.SelectedItem.ToString, 7)
            ' The three analogue sensor sources sit at rows 49, 55 and 61, the first row of each
            ' six-row group. The other five rows of each group hold digital inputs F, G and H.
            Parameter_array_1_6(55, 1) = GetIntegerFromString(InputSensorCalib.cbEngTempSource.SelectedItem.ToString, 8)
            ' Each of the three sensor source boxes passes its own kind (7, 8 or 9), while all
            ' eight digital-input source boxes share kind 2.
            Parameter_array_1_6(61, 1) = GetIntegerFromString(InputSensorCalib.cbAnaFLSSource.SelectedItem.ToString, 9)

            ' Inputs F, G and H keep the A-E field order in the five rows after each sensor
            ' source: F 50-54, G 56-60, H 62-66. So input F's polarity is row 51 and its delay is
            ' row 54.
            Parameter_array_1_6(50, 1) = GetIntegerFromString(InputSensorCalib.cbDIFSource.SelectedItem.ToString, 2)
            Parameter_array_1_6(51, 1) = GetIntegerFromString(InputSensorCalib.cbDIFPolarity.SelectedItem.ToString, 29)
            Parameter_array_1_6(52, 1) = GetIntegerFromString(InputSensorCalib.cbDIFAction.SelectedItem.ToString, 24)
            Parameter_array_1_6(53, 1) = GetIntegerFromString(InputSensorCalib.cbDIFActiv.SelectedItem.ToString, 6)
            Parameter_array_1_6(54, 1) = Convert.ToUInt16(InputSensorCalib.udDIFDelay.Value * Parameter_array_1_6(28, 5))
            Parameter_array_1_6(56, 1) = GetIntegerFromString(InputSensorCalib.cbDIGSource.SelectedItem.ToString, 2)
            Parameter_array_1_6(57, 1) = GetIntegerFromString(InputSensorCalib.cbDIGPolarity.SelectedItem.ToString, 29)
            Parameter_array_1_6(58, 1) = GetIntegerFromString(InputSensorCalib.cbDIGAction.SelectedItem.ToString, 24)
            Parameter_array_1_6(59, 1) = GetIntegerFromString(InputSensorCalib.cbDIGActiv.SelectedItem.ToString, 6)
            Parameter_array_1_6(60, 1) = Convert.ToUInt16(InputSensorCalib.udDIGDelay.Value * Parameter_array_1_6(28, 5))
            Parameter_array_1_6(62, 1) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 2)
            Parameter_array_1_6(63, 1) = GetIntegerFromString(InputSensorCalib.cbDIHPolarity.SelectedItem.ToString, 29)
            Parameter_array_1_6(64, 1) = GetIntegerFromString(InputSensorCalib.cbDIHAction.SelectedItem.ToString, 24)
            Parameter_array_1_6(65, 1) = GetIntegerFromString(InputSensorCalib.cbDIHActiv.SelectedItem.ToString, 6)
            Parameter_array_1_6(66, 1) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * Parameter_array_1_6(28, 5))

            ' Each curve has ten points stored as x/y pairs: oil pressure in rows 67-86, engine
            ' temperature in 87-106 and fuel level in 107-126. Row 67 + 2*i holds x and the next
            ' row holds y, so for i = 3 oil pressure uses rows 73 and 74. Every y of a curve is
            ' scaled by the factor of the curve's first y row (68, 88 or 108), and x is not
            ' scaled.
            For i As Integer = 0 To 9 Step 1
                'L/P set points
                Parameter_array_1_6(67 + 2 * i, 1) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(i).Text))
                ' Double.Parse uses the current culture's decimal separator.
                Parameter_array_1_6(68 + 2 * i, 1) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(i).Text) * Parameter_array_1_6(68, 5))
                'Engine temperature set point
                Parameter_array_1_6(87 + 2 * i, 1) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(i).Text))
                ' Each pass fills one point of all three curves in the order oil, temperature,
                ' fuel. A bad engine-temperature y at point i therefore throws after oil point i
                ' and temperature x at point i are already written, while fuel stays at point i -
                ' 1. For a y with factor 10 and text "4.25", the product is 42.5, which
                ' halves-to-even rounding stores as 42.
                Parameter_array_1_6(88 + 2 * i, 1) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbETy(i).Text) * Parameter_array_1_6(88, 5))
                'Fuel set point
                Parameter_array_1_6(107 + 2 * i, 1) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(i).Text))
                ' For every x, Integer.Parse throws FormatException on empty text or on a decimal
                ' such as "1.5", and Convert.ToUInt16 throws OverflowException on a negative x.
                ' Rows 127 to 131 lie between the fuel curve and the outputs and are not assigned
                ' here. The backup therefore copies whatever column 1 already held in those rows.
                Parameter_array_1_6(108 + 2 * i, 1) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(i).Text) * Parameter_array_1_6(108, 5))
            Next

            'Outputs
            Parameter_array_1_6(132, 1) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 14)
            ' Outputs A to F each take a source row and then a polarity row. Output k (with A = 0)
            ' uses rows 132 + 2k and 133 + 2k, so output F uses rows 142 and 143. Every source box
            ' passes kind 14 and every polarity box passes kind 30.
            Parameter_array_1_6(133, 1) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 30)
            Parameter_array_1_6(134, 1) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 14)
            Parameter_array_1_6(135, 1) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 30)
            Parameter_array_1_6(136, 1) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 14)
            Parameter_array_1_6(137, 1) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 30)
            Parameter_array_1_6(138, 1) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 14)
            Parameter_array_1_6(139, 1) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 30)
            Parameter_array_1_6(140, 1) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 14)
            Parameter_array_1_6(141, 1) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 30)
            Parameter_array_1_6(142, 1) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 14)
            Parameter_array_1_6(143, 1) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 30)

            'Timers
            Parameter_array_1_6(144, 1) = Convert.ToUInt16(frmTimers1.udCrankTime.Value * Parameter_array_1_6(144, 5))
            ' Each timer row from 144 to 157 is scaled by its own column-5 factor. With factor 1,
            ' a value of 30 is stored as 30. With factor 100, a value of 700 would give 70000 and
            ' overflow.
            Parameter_array_1_6(145, 1) = Convert.ToUInt16(frmTimers1.udCrankRest.Value * Parameter_array_1_6(145, 5))
            Parameter_array_1_6(146, 1) = Convert.ToUInt16(frmTimers1.udMonOn.Value * Parameter_array_1_6(146, 5))
            Parameter_array_1_6(147, 1) = Convert.ToUInt16(frmTimers1.udMainsTrans.Value * Parameter_array_1_6(147, 5))
            Parameter_array_1_6(148, 1) = Convert.ToUInt16(frmTimers1.udGenTrans.Value * Parameter_array_1_6(148, 5))
            Parameter_array_1_6(149, 1) = Convert.ToUInt16(frmTimers1.udStartDelay.Value * Parameter_array_1_6(149, 5))
            Parameter_array_1_6(150, 1) = Convert.ToUInt16(frmTimers1.udReturnDelay.Value * Parameter_array_1_6(150, 5))
            Parameter_array_1_6(151, 1) = Convert.ToUInt16(frmTimers1.udCoolTime.Value * Parameter_array_1_6(151, 5))
            Parameter_array_1_6(152, 1) = Convert.ToUInt16(frmTimers1.udStopSol.Value * Parameter_array_1_6(152, 5))
            Parameter_array_1_6(153, 1) = Convert.ToUInt16(frmTimers1.udFailStop.Value * Parameter_array_1_6(153, 5))
            Parameter_array_1_6(154, 1) = Convert.ToUInt16(frmTimers1.udTransTime.Value * Parameter_array_1_6(154, 5))
            Parameter_array_1_6(155, 1) = Convert.ToUInt16(frmTimers1.udPowerSave.Value * Parameter_array_1_6(155, 5))
            Parameter_array_1_6(156, 1) = Convert.ToUInt16(frmTimers1.udPageDisplay.Value * Parameter_array_1_6(156, 5))
            Parameter_array_1_6(157, 1) = Convert.ToUInt16(frmTimers1.udDeepSleep.Value * Parameter_array_1_6(157, 5))

            'Generator
            If frmGenerator1.rbAltFitYes.Checked = True And frmGenerator1.rbAltFitNo.Checked = False Then
                ' Row 158 is set only when exactly one of the two radio buttons is checked. If
                ' both or neither are checked, no branch runs and row 158 keeps its previous
                ' column-1 value, which the backup then copies into column 0.
                Parameter_array_1_6(158, 1) = 1
            ElseIf frmGenerator1.rbAltFitNo.Checked = True And frmGenerator1.rbAltFitYes.Checked = False Then
                Parameter_array_1_6(158, 1) = 0
            End If
            ' Row 159 stores poles / 2 - 1, so 2 poles gives 0, 4 gives 1 and 6 gives 2.
            Parameter_array_1_6(159, 1) = Convert.ToUInt16(frmGenerator1.cbPoles.SelectedItem.ToString) / 2 - 1
            Parameter_array_1_6(160, 1) = GetIntegerFromString(frmGenerator1.cbACSys.SelectedItem.ToString, 19)
            ' Load voltage and load frequency on rows 161 and 162 each use their own factor,
            ' unlike the warning thresholds below, which borrow the factor of their shutdown row.
            Parameter_array_1_6(161, 1) = Convert.ToUInt16(frmGenerator1.udLoadVolt.Value * Parameter_array_1_6(161, 5))
            Parameter_array_1_6(162, 1) = Convert.ToUInt16(frmGenerator1.udLoadFreq.Value * Parameter_array_1_6(162, 5))
            Parameter_array_1_6(163, 1) = GetIntegerFromString(frmGenerator1.cbDGPhaseSeq.SelectedItem.ToString, 34)
            Parameter_array_1_6(164, 1) = GetIntegerFromString(frmGenerator1.cbDGPhaseRotAct.SelectedItem.ToString, 23)
            ' Each generator protection takes four rows: shutdown enable, shutdown threshold,
            ' warning enable, warning threshold. Under-voltage uses rows 165-168, over-voltage
            ' 169-172, under-frequency 173-176 and over-frequency 177-180.
            Parameter_array_1_6(165, 1) = Convert.ToUInt16(frmGenerator1.chUVShut.CheckState)
            Parameter_array_1_6(166, 1) = Convert.ToUInt16(frmGenerator1.udUVShutTh.Value * Parameter_array_1_6(166, 5))
            Parameter_array_1_6(167, 1) = Convert.ToUInt16(frmGenerator1.chUVWar.CheckState)
            ' Each generator warning threshold uses the scale factor of its shutdown threshold,
            ' held in row 166, 170, 174 or 178.
            Parameter_array_1_6(168, 1) = Convert.ToUInt16(frmGenerator1.udUVWarTh.Value * Parameter_array_1_6(166, 5))
            Parameter_array_1_6(169, 1) = Convert.ToUInt16(frmGenerator1.chOVShut.CheckState)
            Parameter_array_1_6(170, 1) = Convert.ToUInt16(frmGenerator1.udOVShutTh.Value * Parameter_array_1_6(170, 5))
            Parameter_array_1_6(171, 1) = Convert.ToUInt16(frmGenerator1.chOVWar.CheckState)
            Parameter_array_1_6(172, 1) = Convert.ToUInt16(frmGenerator1.udOVWarTh.Value * Parameter_array_1_6(170, 5))
            Parameter_array_1_6(173, 1) = Convert.ToUInt16(frmGenerator1.chUFShut.CheckState)
            Parameter_array_1_6(174, 1) = Convert.ToUInt16(frmGenerator1.udUFShutTh.Value * Parameter_array_1_6(174, 5))
            Parameter_array_1_6(175, 1) = Convert.ToUInt16(frmGenerator1.chUFWar.CheckState)
            Parameter_array_1_6(176, 1) = Convert.ToUInt16(frmGenerator1.udUFWarTh.Value * Parameter_array_1_6(174, 5))
            Parameter_array_1_6(177, 1) = Convert.ToUInt16(frmGenerator1.chOFShut.CheckState)
            Parameter_array_1_6(178, 1) = Convert.ToUInt16(frmGenerator1.udOFShutTh.Value * Parameter_array_1_6(178, 5))
            Parameter_array_1_6(179, 1) = Convert.ToUInt16(frmGenerator1.chOFWar.CheckState)
            Parameter_array_1_6(180, 1) = Convert.ToUInt16(frmGenerator1.udOFWarTh.Value * Parameter_array_1_6(178, 5))
            ' The CT primary goes to row 312, outside the generator rows 158-191. The backup loop
            ' below runs up to 312, so this row is included in column 0.
            Parameter_array_1_6(312, 1) = Convert.ToUInt16(frmGenerator1.udCTPri.Value * Parameter_array_1_6(312, 5))
            ' Writing resumes at row 181 after the CT primary, and rows 181 to 191 then follow in
            ' order. Row 312 is the only row written out of sequence in this group.
            Parameter_array_1_6(181, 1) = Convert.ToUInt16(frmGenerator1.udFLRate.Value * Parameter_array_1_6(181, 5))
            Parameter_array_1_6(182, 1) = Convert.ToUInt16(frmGenerator1.udOCTh.Value * Parameter_array_1_6(182, 5))
            Parameter_array_1_6(183, 1) = Convert.ToUInt16(frmGenerator1.udOCDelay.Value * Parameter_array_1_6(183, 5))
            ' The over-current and load-unbalance actions on rows 184 and 185 use kind 24, the
            ' digital-input action list. The overload action on row 191 uses kind 23 instead.
            Parameter_array_1_6(184, 1) = GetIntegerFromString(frmGenerator1.cbOCAction.SelectedItem.ToString, 24)
            Parameter_array_1_6(185, 1) = GetIntegerFromString(frmGenerator1.cbLoadUnbalAction.SelectedItem.ToString, 24)
            Parameter_array_1_6(186, 1) = Convert.ToUInt16(frmGenerator1.udLoadUnbalTh.Value * Parameter_array_1_6(186, 5))
            Parameter_array_1_6(187, 1) = Convert.ToUInt16(frmGenerator1.udLoadUnbalDelay.Value * Parameter_array_1_6(187, 5))
            Parameter_array_1_6(188, 1) = Convert.ToUInt16(frmGenerator1.udGenRate.Value * Parameter_array_1_6(188, 5))
            Parameter_array_1_6(189, 1) = Convert.ToUInt16(frmGenerator1.udLoadMonTh.Value * Parameter_array_1_6(189, 5))
            Parameter_array_1_6(190, 1) = Convert.ToUInt16(frmGenerator1.udOLDelay.Value * Parameter_array_1_6(190, 5))
            Parameter_array_1_6(191, 1) = GetIntegerFromString(frmGenerator1.cbOLAction.SelectedItem.ToString, 23)

            'Mains
            Parameter_array_1_6(192, 1) = Convert.ToUInt16(frmMains.chUVEnable.CheckState)
            ' Each mains trip value is scaled by the factor of its return row, and each return
            ' value by the factor of its trip row. Changing either factor therefore changes the
            ' scaling of the other row.
            Parameter_array_1_6(193, 1) = Convert.ToUInt16(frmMains.udUVTrip.Value * Parameter_array_1_6(194, 5))
            ' Mains protections take three rows each (enable, trip, return): under-voltage
            ' 192-194, over-voltage 195-197, under-frequency 198-200 and over-frequency 201-203.
            ' For example, with factor 10 on row 193 and factor 1 on row 194, a trip of 200 stores
            ' 200 × 1 = 200 and a return of 210 stores 210 × 10 = 2100.
            Parameter_array_1_6(194, 1) = Convert.ToUInt16(frmMains.udUVReturn.Value * Parameter_array_1_6(193, 5))
            Parameter_array_1_6(195, 1) = Convert.ToUInt16(frmMains.chOVEnable.CheckState)
            Parameter_array_1_6(196, 1) = Convert.ToUInt16(frmMains.udOVTrip.Value * Parameter_array_1_6(197, 5))
            ' Over-voltage keeps the same crossed pattern: trip row 196 uses row 197's factor, and
            ' return row 197 uses row 196's.
            Parameter_array_1_6(197, 1) = Convert.ToUInt16(frmMains.udOVReturn.Value * Parameter_array_1_6(196, 5))
            Parameter_array_1_6(198, 1) = Convert.ToUInt16(frmMains.chUFEnable.CheckState)
            Parameter_array_1_6(199, 1) = Convert.ToUInt16(frmMains.udUFTrip.Value * Parameter_array_1_6(200, 5))
            Parameter_array_1_6(200, 1) = Convert.ToUInt16(frmMains.udUFReturn.Value * Parameter_array_1_6(199, 5))
            Parameter_array_1_6(201, 1) = Convert.ToUInt16(frmMains.chOFEnable.CheckState)
            Parameter_array_1_6(202, 1) = Convert.ToUInt16(frmMains.udOFTrip.Value * Parameter_array_1_6(203, 5))
            Parameter_array_1_6(203, 1) = Convert.ToUInt16(frmMains.udOFReturn.Value * Parameter_array_1_6(202, 5))
            ' The mains system box shares kind 19 with the generator AC system box on row 160, and
            ' the mains phase-sequence box shares kind 34 with row 163.
            Parameter_array_1_6(204, 1) = GetIntegerFromString(frmMains.cbMainsSys11.SelectedItem.ToString, 19)
            Parameter_array_1_6(205, 1) = GetIntegerFromString(frmMains.cbMainsPhaseSeq.SelectedItem.ToString, 34)
            Parameter_array_1_6(206, 1) = GetIntegerFromString(frmMains.cbMainsPhaseRotAct.SelectedItem.ToString, 23)

            'Engine
            Parameter_array_1_6(207, 1) = Convert.ToUInt16(frmEngine1.udStartAttempts.Value * Parameter_array_1_6(207, 5))
            Parameter_array_1_6(208, 1) = Convert.ToUInt16(frmEngine1.chDisOil.CheckState)
            Parameter_array_1_6(209, 1) = Convert.ToUInt16(frmEngine1.udDisOilTh.Value * Parameter_array_1_6(209, 5))
            ' Rows 208, 210 and 211 are check-box states and row 209 is a scaled threshold. In
            ' rows 208 to 211, only row 209 depends on a column-5 factor.
            Parameter_array_1_6(210, 1) = Convert.ToUInt16(frmEngine1.chPresMonStart.CheckState)
            Parameter_array_1_6(211, 1) = Convert.ToUInt16(frmEngine1.chDisOilSwitch.CheckState)
            Parameter_array_1_6(212, 1) = Convert.ToUInt16(frmEngine1.udPresTranTime.Value * Parameter_array_1_6(212, 5))
            Parameter_array_1_6(213, 1) = Convert.ToUInt16(frmEngine1.udDisFreq.Value * Parameter_array_1_6(213, 5))
            Parameter_array_1_6(214, 1) = Convert.ToUInt16(frmEngine1.udDisSpeed.Value * Parameter_array_1_6(214, 5))
            ' cbEngineSpeed passes kind 37, which no other box in this function uses.
            Parameter_array_1_6(215, 1) = GetIntegerFromString(frmEngine1.cbEngineSpeed.SelectedItem.ToString, 37)
            Parameter_array_1_6(216, 1) = Convert.ToUInt16(frmEngine1.udTeeth.Value * Parameter_array_1_6(216, 5))
            Parameter_array_1_6(217, 1) = Convert.ToUInt16(frmEngine1.udWpointFreq.Value * Parameter_array_1_6(217, 5))
            ' Under-speed has an enable row 218 followed by threshold 219 and delay 220.
            ' Over-speed uses only rows 221 and 222, for threshold and delay.
            Parameter_array_1_6(218, 1) = Convert.ToUInt16(frmEngine1.chUSShut.CheckState)
            Parameter_array_1_6(219, 1) = Convert.ToUInt16(frmEngine1.udUSShutTh.Value * Parameter_array_1_6(219, 5))
            Parameter_array_1_6(220, 1) = Convert.ToUInt16(frmEngine1.udUSShutDelay.Value * Parameter_array_1_6(220, 5))
            Parameter_array_1_6(221, 1) = Convert.ToUInt16(frmEngine1.udOSShutTh.Value * Parameter_array_1_6(221, 5))
            Parameter_array_1_6(222, 1) = Convert.ToUInt16(frmEngine1.udOSShutDelay.Value * Parameter_array_1_6(222, 5))
            ' Rows 223 to 231 form three groups of action, threshold and delay: low battery
            ' 223-225, high battery 226-228 and CA 229-231. Each threshold and delay uses its own
            ' factor.
            Parameter_array_1_6(223, 1) = GetIntegerFromString(frmEngine1.cbLowBatAction.SelectedItem.ToString, 23)
            Parameter_array_1_6(224, 1) = Convert.ToUInt16(frmEngine1.udLowBatTh.Value * Parameter_array_1_6(224, 5))
            Parameter_array_1_6(225, 1) = Convert.ToUInt16(frmEngine1.udLowBatDelay.Value * Parameter_array_1_6(225, 5))
            Parameter_array_1_6(226, 1) = GetIntegerFromString(frmEngine1.cbHighBatAction.SelectedItem.ToString, 23)
            Parameter_array_1_6(227, 1) = Convert.ToUInt16(frmEngine1.udHighBatTh.Value * Parameter_array_1_6(227, 5))
            Parameter_array_1_6(228, 1) = Convert.ToUInt16(frmEngine1.udHighBatDelay.Value * Parameter_array_1_6(228, 5))
            Parameter_array_1_6(229, 1) = GetIntegerFromString(frmEngine1.cbCAAction.SelectedItem.ToString, 23)
            Parameter_array_1_6(230, 1) = Convert.ToUInt16(frmEngine1.udCAFailTh.Value * Parameter_array_1_6(230, 5))
            Parameter_array_1_6(231, 1) = Convert.ToUInt16(frmEngine1.udCADelay.Value * Parameter_array_1_6(231, 5))
            Parameter_array_1_6(232, 1) = Convert.ToUInt16(frmEngine1.udPHTime.Value * Parameter_array_1_6(232, 5))
            Parameter_array_1_6(233, 1) = Convert.ToUInt16(frmEngine1.chPHTempEn.CheckState)
            ' Row 234 is the last engine row, and the maintenance rows start at row 235.
            Parameter_array_1_6(234, 1) = Convert.ToUInt16(frmEngine1.udPHTemp.Value * Parameter_array_1_6(234, 5))

            'Maintenance
            Parameter_array_1_6(236, 1) = Convert.ToUInt16(frmMaintenance.udOilFilter.Value * Parameter_array_1_6(236, 5))
            ' Each maintenance pair puts its action on the odd row and the filter value on the
            ' even row after it: oil 235/236, air 237/238, fuel 239/240. The filter value is
            ' written first, so if the action box then fails, the filter row is already updated.
            Parameter_array_1_6(235, 1) = GetIntegerFromString(frmMaintenance.cbOilAction.SelectedItem.ToString, 25)
            Parameter_array_1_6(238, 1) = Convert.ToUInt16(frmMaintenance.udAirFilter.Value * Parameter_array_1_6(238, 5))
            Parameter_array_1_6(237, 1) = GetIntegerFromString(frmMaintenance.cbAirAction.SelectedItem.ToString, 25)
            Parameter_array_1_6(240, 1) = Convert.ToUInt16(frmMaintenance.udFuelFilter.Value * Parameter_array_1_6(240, 5))
            Parameter_array_1_6(239, 1) = GetIntegerFromString(frmMaintenance.cbFuelAction.SelectedItem.ToString, 25)

            'Governor
            Parameter_array_1_6(241, 1) = Convert.ToUInt16(frmGovernor1.udActSpeed.Value * Parameter_array_1_6(241, 5))
            ' cbActDir passes kind 34, the same kind as the two phase-sequence boxes.
            Parameter_array_1_6(242, 1) = GetIntegerFromString(frmGovernor1.cbActDir.SelectedItem.ToString, 34)
            Parameter_array_1_6(243, 1) = GetIntegerFromString(frmGovernor1.cbGovMode.SelectedItem.ToString, 41)
            ' Row 245 is written before row 244. The order only decides which of the two is
            ' already updated if the other read fails.
            Parameter_array_1_6(245, 1) = Convert.ToUInt16(frmGovernor1.udParaHigh.Value * Parameter_array_1_6(245, 5))
            Parameter_array_1_6(244, 1) = Convert.ToUInt16(frmGovernor1.udParaLow.Value * Parameter_array_1_6(244, 5))
            Parameter_array_1_6(246, 1) = Convert.ToUInt16(frmGovernor1.udCrankBoost.Value * Parameter_array_1_6(246, 5))
            Parameter_array_1_6(247, 1) = Convert.ToUInt16(frmGovernor1.udDroop.Value * Parameter_array_1_6(247, 5))
            'Generator
            Parameter_array_1_6(248, 1) = Convert.ToUInt16(frmGovernor1.udGenSetSpeed.Value * Parameter_array_1_6(248, 5))
            ' The generator group on rows 248-255 and the engine group on rows 256-263 hold the
            ' same eight fields in the same order, so each engine row is its generator row plus 8.
            ' For example, udGenPIDKi on row 250 matches udEngPIDKi on row 258.
            Parameter_array_1_6(249, 1) = Convert.ToUInt16(frmGovernor1.udGenPIDKp.Value * Parameter_array_1_6(249, 5))
            Parameter_array_1_6(250, 1) = Convert.ToUInt16(frmGovernor1.udGenPIDKi.Value * Parameter_array_1_6(250, 5))
            Parameter_array_1_6(251, 1) = Convert.ToUInt16(frmGovernor1.udGenPIDKd.Value * Parameter_array_1_6(251, 5))
            Parameter_array_1_6(252, 1) = Convert.ToUInt16(frmGovernor1.udGenDither.Value * Parameter_array_1_6(252, 5))
            Parameter_array_1_6(253, 1) = Convert.ToUInt16(frmGovernor1.udGenGSTrigger.Value * Parameter_array_1_6(253, 5))
            Parameter_array_1_6(254, 1) = Convert.ToUInt16(frmGovernor1.udGenLoadFact.Value * Parameter_array_1_6(254, 5))
            Parameter_array_1_6(255, 1) = Convert.ToUInt16(frmGovernor1.udGenUnloadFact.Value * Parameter_array_1_6(255, 5))
            'Engine
            Parameter_array_1_6(256, 1) = Convert.ToUInt16(frmGovernor1.udEngSetSpeed.Value * Parameter_array_1_6(256, 5))
            ' The engine gains use their own factors. The same entry on both screens can therefore
            ' store different numbers if rows 249 and 257 hold different factors.
            Parameter_array_1_6(257, 1) = Convert.ToUInt16(frmGovernor1.udEngPIDKp.Value * Parameter_array_1_6(257, 5))
            Parameter_array_1_6(258, 1) = Convert.ToUInt16(frmGovernor1.udEngPIDKi.Value * Parameter_array_1_6(258, 5))
            Parameter_array_1_6(259, 1) = Convert.ToUInt16(frmGovernor1.udEngPIDKd.Value * Parameter_array_1_6(259, 5))
            Parameter_array_1_6(260, 1) = Convert.ToUInt16(frmGovernor1.udEngDither.Value * Parameter_array_1_6(260, 5))
            Parameter_array_1_6(261, 1) = Convert.ToUInt16(frmGovernor1.udEngGSTrigger.Value * Parameter_array_1_6(261, 5))
            Parameter_array_1_6(262, 1) = Convert.ToUInt16(frmGovernor1.udEngLoadFact.Value * Parameter_array_1_6(262, 5))
            ' Row 263 is the last governor row. Rows 264 to 269 are not assigned here and, like
            ' rows 127 to 131, carry whatever column 1 already held into the backup.
            Parameter_array_1_6(263, 1) = Convert.ToUInt16(frmGovernor1.udEngUnloadFact.Value * Parameter_array_1_6(263, 5))
            'Backup
            For n = 0 To 312
                ' The loop runs only when every read above succeeded. It copies all 313 rows from
                ' 0 to 312, including rows that no control wrote, so afterwards column 0 matches
                ' column 1 row for row.
                Parameter_array_1_6(n, 0) = Parameter_array_1_6(n, 1)
            Next

            'Wrte spaces for initialization
            For n = 0 To 9 Step 1
                ' Each entry starts as 20 spaces.
                Aux_Inputs_Strings(n) = "                    "

            Next
            ' The ten entries take their text in this order: entries 0-4 from inputs A-E on
            ' DigitalInputs, entries 5-7 from inputs F-H on InputSensorCalib, entry 8 from the
            ' profile id and entry 9 from tbAIDName.
            Dim start_index As Integer

            ' With 20-character entries, start_index is 20 / 2 = 10 and then 10 - 10 = 0, so each name
            ' starts at column 0. Remove followed by Insert overwrites the leading spaces with the
            ' name and keeps the length at 20 for names of up to 20 characters, so "OIL" becomes
            ' "OIL" followed by 17 spaces. An empty name leaves 20 spaces, and a name longer than
            ' 20 characters makes Remove throw.
            start_index = CInt(Aux_Inputs_Strings(0).ToString.Length() / 2)
            start_index = 10 - start_index
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(start_index, DigitalInputs.tbDIAName.Text.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(start_index, DigitalInputs.tbDIAName.Text)
            ' Entries are built in order from 0 to 9. A name that is too long here leaves entries
            ' 1 to 9 as 20 spaces, while entry 0 already holds its name.
            start_index = CInt(Aux_Inputs_Strings(1).ToString.Length() / 2)
            start_index = 10 - start_index
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(start_index, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(start_index, DigitalInputs.tbDIBName.Text)
            start_index = CInt(Aux_Inputs_Strings(2).ToString.Length() / 2)
            start_index = 10 - start_index
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(start_index, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(start_index, DigitalInputs.tbDICName.Text)
            start_index = CInt(Aux_Inputs_Strings(3).ToString.Length() / 2)
            start_index = 10 - start_index
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(start_index, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(start_index, DigitalInputs.tbDIDName.Text)
            start_index = CInt(Aux_Inputs_Strings(4).ToString.Length() / 2)
            start_index = 10 - start_index
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(start_index, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(start_index, DigitalInputs.tbDIEName.Text)
            start_index = CInt(Aux_Inputs_Strings(5).ToString.Length() / 2)
            start_index = 10 - start_index
            ' Entries 5 to 7 take their names from InputSensorCalib rather than DigitalInputs,
            ' matching inputs F to H, whose settings are read from that screen into rows 50 to 66.
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(start_index, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(start_index, InputSensorCalib.tbDIFName.Text)
            start_index = CInt(Aux_Inputs_Strings(6).ToString.Length() / 2)
            start_index = 10 - start_index
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(start_index, InputSensorCalib.tbDIGName.Text.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(start_index, InputSensorCalib.tbDIGName.Text)
            start_index = CInt(Aux_Inputs_Strings(7).ToString.Length() / 2)
            start_index = 10 - start_index
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(start_index, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(start_index, InputSensorCalib.tbDIHName.Text)
            start_index = CInt(Aux_Inputs_Strings(8).ToString.Length() / 2)
            start_index = 10 - start_index
            ' Entry 8 holds the profile id text, not an input name.
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(start_index, Module1.tbProfileId.Text.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(start_index, Module1.tbProfileId.Text)
            start_index = CInt(Aux_Inputs_Strings(9).ToString.Length() / 2)
            start_index = 10 - start_index
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(start_index, InputSensorCalib.tbAIDName.Text.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(start_index, InputSensorCalib.tbAIDName.Text)

        Catch ex As Exception
            ' The same message appears whatever failed, with the exception's own message in it.
            MsgBox("Some settings could not be read: " & ex.Message & " Please check every setup screen.", MsgBoxStyle.Exclamation)
            ' A failure in the name section comes after the backup, so both columns already hold
            ' the new values. Entries before the failing one carry their names. The failing entry
            ' and every later one stay as 20 spaces, because Remove throws before the assignment.
            Return False
        End Try
        ' True is reached only after the backup has run and all ten name entries are built.
        Return True
    End Function
End Class
