' Copies every setting from the configuration screens into column 1 of the shared table
' myDefinitions.Parameter_array_1_01, one row per setting, then copies column 1 of rows 0 to 294
' into column 0. Combo-box choices go through GetIntegerFromString with a second argument that is
' the same for combos of the same role. Check boxes become their CheckState number, and up-down
' values are multiplied by the factor held in column 5 of a row before conversion to UInt16. The
' engine number and the three phone numbers are spread one character per row from 254 upward. The
' column 5 factors must be loaded and every control must hold a usable value before the call,
' because any exception ends the fill, shows a message and returns False without touching column
' 0.
Imports SmartConnect.PIS.Tools
Imports SmartConnect.PIS.Models
Imports SmartConnect.MasterDB
Imports SmartConnect.FormVariables
Partial Public Class MyFunctions
    ''' <summary>
    ''' Returns True once every control has been read and both columns updated. On False, column 1
    ''' may be partly overwritten, since rows assigned before the failing line keep their new
    ''' values, while column 0 keeps its earlier contents because the copy into it runs last.
    ''' </summary>
    Friend Shared Function FinaliseConfiguration_1_01() As Boolean

        ' One Try covers every read, so the first bad control ends the whole pass. That can be a
        ' combo with no selection (SelectedItem is Nothing), text too short for ElementAt,
        ' unparsable text, or a scaled value outside the UInt16 range. No setting is skipped and
        ' retried.
        Try

            ' Declared once and reused as the counter by the engine-number loop and the three
            ' phone-number loops.
            Dim index As Integer
            ' Eleven characters of the engine number fill rows 254 to 264. The text must have at
            ' least eleven characters, or ElementAt throws ArgumentOutOfRangeException, which the
            ' Catch below handles.
            For index = 0 To 10
                ' Convert.ToInt16 on a Char yields the character code, so a '7' at this position
                ' is stored as 55 and an 'A' as 65.
                myDefinitions.Parameter_array_1_01(254 + index, 1) = Convert.ToInt16(Module1.mtEngNo.Text.ElementAt(index))
            Next
            ''----------------------------------------------------------------------------------------------------------------
            ''Engine Configuration ->  Language
            ''----------------------------------------------------------------------------------------------------------------
            myDefinitions.Parameter_array_1_01(0, 1) = GetIntegerFromString(Module1.cbLanguage.SelectedItem.ToString, 21)
            ''----------------------------------------------------------------------------------------------------------------
            ''Engine Configuration ->  Start Mode
            ''----------------------------------------------------------------------------------------------------------------
            myDefinitions.Parameter_array_1_01(1, 1) = GetIntegerFromString(Module1.cbSMode.SelectedItem.ToString, 33)


            ' The CheckState number is stored as is: Unchecked 0, Checked 1, Indeterminate 2.
            ' Every check box in this method is converted the same way.
            myDefinitions.Parameter_array_1_01(2, 1) = Convert.ToUInt16(Module1.chLTest.CheckState)

            ''----------------------------------------------------------------------------------------------------------------
            ''Engine Configuration ->  ExtenalEventLog
            ''----------------------------------------------------------------------------------------------------------------
            myDefinitions.Parameter_array_1_01(3, 1) = Convert.ToUInt16(Module1.chExtEventLog.CheckState)
            ''----------------------------------------------------------------------------------------------------------------
            ''Engine Configuration ->  DeepSleepEn
            ''----------------------------------------------------------------------------------------------------------------
            myDefinitions.Parameter_array_1_01(4, 1) = Convert.ToUInt16(Module1.chDeepSleepEn.CheckState)
            ''----------------------------------------------------------------------------------------------------------------
            ''Engine Configuration ->  Contrast
            ''----------------------------------------------------------------------------------------------------------------
            myDefinitions.Parameter_array_1_01(5, 1) = Convert.ToInt16(Module1.udContrast.Value)
            ''----------------------------------------------------------------------------------------------------------------
            ''Engine Configuration ->  Screen Save
            ''----------------------------------------------------------------------------------------------------------------
            myDefinitions.Parameter_array_1_01(6, 1) = Convert.ToUInt16(Module1.chPSave.CheckState)
            ''----------------------------------------------------------------------------------------------------------------
            ''Engine Configuration -> Communication Mode
            ''----------------------------------------------------------------------------------------------------------------
            myDefinitions.Parameter_array_1_01(7, 1) = GetIntegerFromString(Module1.cbCommMode.SelectedItem.ToString, 39)
            ''----------------------------------------------------------------------------------------------------------------
            ''Engine Configuration -> Modbus Slave No
            ''----------------------------------------------------------------------------------------------------------------
            myDefinitions.Parameter_array_1_01(8, 1) = CInt(Val(Module1.tbMBSlave.Text))
            ''----------------------------------------------------------------------------------------------------------------
            ''Engine Configuration -> Modbus Baudrate
            ''----------------------------------------------------------------------------------------------------------------
            myDefinitions.Parameter_array_1_01(9, 1) = GetIntegerFromString(Module1.cbMBBaudrate.SelectedItem.ToString, 40)

            ' Ten characters of the server phone number go to rows 265 to 274. The dealer number
            ' follows at 275 to 284 and the owner number at 285 to 294, so the three blocks are
            ' contiguous and end at the last row the final copy loop handles.
            For index = 0 To 9
                ' Val reads the character as a one-character string and returns its numeric value,
                ' so '7' becomes 7. A space, separator or mask character becomes 0 instead of
                ' throwing, but text shorter than ten characters still throws at ElementAt.
                myDefinitions.Parameter_array_1_01(265 + index, 1) = Val((Module1.mtServerPh.Text.ElementAt(index)))
            Next

            ' Dealer number, same rules as the server number: exactly the first ten characters are
            ' taken.
            For index = 0 To 9
                ' Row 275 + index, so index 0 writes row 275 and index 9 writes row 284, just
                ' below the owner block.
                myDefinitions.Parameter_array_1_01(275 + index, 1) = Val((Module1.mtDealerPh.Text.ElementAt(index)))
            Next
            ' Owner number; index 9 writes row 294, the highest row assigned anywhere in this
            ' method.
            For index = 0 To 9
                ' Non-digit characters again become 0 through Val rather than raising an error.
                myDefinitions.Parameter_array_1_01(285 + index, 1) = Val((Module1.mtOwnerPh.Text.ElementAt(index)))
            Next
            ''--------------------------------------------------------------------------------------------------------
            ''Input Sensors ->  Oil Pressure
            ''--------------------------------------------------------------------------------------------------------
            myDefinitions.Parameter_array_1_01(10, 1) = GetIntegerFromString(InputSensorCalib.cbLowAction.SelectedItem.ToString, 23)
            ' Numeric settings are stored scaled: the up-down value times the factor in column 5
            ' of the row. A threshold of 2.5 with a factor of 10 gives 25. Convert.ToUInt16 on a
            ' Decimal rounds to the nearest whole number with halves going to the even neighbour
            ' (2.5 gives 2, 3.5 gives 4). A negative result or one above 65535 throws
            ' OverflowException and ends the pass.
            myDefinitions.Parameter_array_1_01(11, 1) = Convert.ToUInt16(InputSensorCalib.udLowThres.Value * CDec(myDefinitions.Parameter_array_1_01(11, 5)))
            ' The oil alarm enable is stored as 0, 1 or 2 from its CheckState.
            myDefinitions.Parameter_array_1_01(12, 1) = Convert.ToUInt16(InputSensorCalib.chOilAlarm.CheckState)

            ''--------------------------------------------------------------------------------------------------------
            ''Input Sensors ->  Engine Temperature
            ''--------------------------------------------------------------------------------------------------------
            myDefinitions.Parameter_array_1_01(13, 1) = GetIntegerFromString(InputSensorCalib.cbTempAction.SelectedItem.ToString, 23)
            ' Same scaling pattern as the oil threshold, using row 14's own factor.
            myDefinitions.Parameter_array_1_01(14, 1) = Convert.ToUInt16(InputSensorCalib.udTempThres.Value * CDec(myDefinitions.Parameter_array_1_01(14, 5)))
            ' Temperature alarm enable, 0, 1 or 2.
            myDefinitions.Parameter_array_1_01(15, 1) = Convert.ToUInt16(InputSensorCalib.chTempAlarm.CheckState)

            ''--------------------------------------------------------------------------------------------------------
            ''Input Sensors ->  Fuel Level
            ''--------------------------------------------------------------------------------------------------------
            myDefinitions.Parameter_array_1_01(16, 1) = GetIntegerFromString(InputSensorCalib.cbFuelAction.SelectedItem.ToString, 23)
            ' The fuel theft threshold uses row 17's factor, and the capacity on the next line
            ' reuses it.
            myDefinitions.Parameter_array_1_01(17, 1) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * CDec(myDefinitions.Parameter_array_1_01(17, 5)))
            ' Scaled with row 17's factor, so changing column 5 of row 17 rescales both the theft
            ' threshold and the capacity.
            myDefinitions.Parameter_array_1_01(18, 1) = Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * CDec(myDefinitions.Parameter_array_1_01(17, 5)))
            ' Fuel alarm enable, 0, 1 or 2.
            myDefinitions.Parameter_array_1_01(19, 1) = Convert.ToUInt16(InputSensorCalib.chFuelAlarm.CheckState)

            ''--------------------------------------------------------------------------------------------------------
            'Input Sensors ->  Radiator Level
            ''--------------------------------------------------------------------------------------------------------
            myDefinitions.Parameter_array_1_01(20, 1) = GetIntegerFromString(InputSensorCalib.cbRadAction.SelectedItem.ToString, 23)


            ''--------------------------------------------------------------------------------------------------------
            ''Digital Inputs
            ''--------------------------------------------------------------------------------------------------------

            ''Digital Inputs A---------------------------------------------------------------------------------------
            myDefinitions.Parameter_array_1_01(21, 1) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 2)
            ' Input A's polarity, action and activation follow its source in rows 22 to 24. Inputs
            ' B to E repeat this five-row pattern at 26, 31, 36 and 41, and F, G and H use the
            ' same roles with the same second arguments (2, 29, 24, 6).
            myDefinitions.Parameter_array_1_01(22, 1) = GetIntegerFromString(DigitalInputs.cbDIAPolarity.SelectedItem.ToString, 29)
            ' The action argument 24 is also used for over-current and load-unbalance actions.
            ' Sensor, battery, charge-alternator and overload actions use 23.
            myDefinitions.Parameter_array_1_01(23, 1) = GetIntegerFromString(DigitalInputs.cbDIAAction.SelectedItem.ToString, 24)
            ' Activation choice of input A, row 24.
            myDefinitions.Parameter_array_1_01(24, 1) = GetIntegerFromString(DigitalInputs.cbDIAActiv.SelectedItem.ToString, 6)
            ' Input A's delay is scaled by row 25's factor, and the delays of inputs B to H all
            ' reuse that factor. A change to column 5 of row 25 therefore rescales all eight
            ' delays: a 1.5 delay with factor 10 gives 15 for every input.
            myDefinitions.Parameter_array_1_01(25, 1) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * CDec(myDefinitions.Parameter_array_1_01(25, 5)))

            ''Digital Inputs B---------------------------------------------------------------------------------------
            myDefinitions.Parameter_array_1_01(26, 1) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 2)
            ' Input B occupies rows 26 to 30.
            myDefinitions.Parameter_array_1_01(27, 1) = GetIntegerFromString(DigitalInputs.cbDIBPolarity.SelectedItem.ToString, 29)
            ' Same action argument 24 as input A.
            myDefinitions.Parameter_array_1_01(28, 1) = GetIntegerFromString(DigitalInputs.cbDIBAction.SelectedItem.ToString, 24)
            ' Activation of input B, row 29.
            myDefinitions.Parameter_array_1_01(29, 1) = GetIntegerFromString(DigitalInputs.cbDIBActiv.SelectedItem.ToString, 6)
            ' Scaled with row 25's factor, like every digital-input delay.
            myDefinitions.Parameter_array_1_01(30, 1) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * CDec(myDefinitions.Parameter_array_1_01(25, 5)))

            ''Digital Inputs C---------------------------------------------------------------------------------------
            myDefinitions.Parameter_array_1_01(31, 1) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 2)
            ' Input C occupies rows 31 to 35.
            myDefinitions.Parameter_array_1_01(32, 1) = GetIntegerFromString(DigitalInputs.cbDICPolarity.SelectedItem.ToString, 29)
            ' Action of input C, row 33.
            myDefinitions.Parameter_array_1_01(33, 1) = GetIntegerFromString(DigitalInputs.cbDICAction.SelectedItem.ToString, 24)
            ' Activation of input C, row 34.
            myDefinitions.Parameter_array_1_01(34, 1) = GetIntegerFromString(DigitalInputs.cbDICActiv.SelectedItem.ToString, 6)
            ' Delay of input C, row 35, scaled by row 25's factor.
            myDefinitions.Parameter_array_1_01(35, 1) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * CDec(myDefinitions.Parameter_array_1_01(25, 5)))

            ''Digital Inputs D---------------------------------------------------------------------------------------
            myDefinitions.Parameter_array_1_01(36, 1) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 2)
            ' Input D occupies rows 36 to 40.
            myDefinitions.Parameter_array_1_01(37, 1) = GetIntegerFromString(DigitalInputs.cbDIDPolarity.SelectedItem.ToString, 29)
            ' Action of input D, row 38.
            myDefinitions.Parameter_array_1_01(38, 1) = GetIntegerFromString(DigitalInputs.cbDIDAction.SelectedItem.ToString, 24)
            ' Activation of input D, row 39.
            myDefinitions.Parameter_array_1_01(39, 1) = GetIntegerFromString(DigitalInputs.cbDIDActiv.SelectedItem.ToString, 6)
            ' Delay of input D, row 40, scaled by row 25's factor.
            myDefinitions.Parameter_array_1_01(40, 1) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * CDec(myDefinitions.Parameter_array_1_01(25, 5)))

            ''Digital Inputs E---------------------------------------------------------------------------------------
            myDefinitions.Parameter_array_1_01(41, 1) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 2)
            ' Input E occupies rows 41 to 45, the last block read from DigitalInputs.
            myDefinitions.Parameter_array_1_01(42, 1) = GetIntegerFromString(DigitalInputs.cbDIEPolarity.SelectedItem.ToString, 29)
            ' Action of input E, row 43.
            myDefinitions.Parameter_array_1_01(43, 1) = GetIntegerFromString(DigitalInputs.cbDIEAction.SelectedItem.ToString, 24)
            ' Activation of input E, row 44.
            myDefinitions.Parameter_array_1_01(44, 1) = GetIntegerFromString(DigitalInputs.cbDIEActiv.SelectedItem.ToString, 6)
            ' Delay of input E, row 45, scaled by row 25's factor.
            myDefinitions.Parameter_array_1_01(45, 1) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * CDec(myDefinitions.Parameter_array_1_01(25, 5)))

            'Analogue Sensors
            myDefinitions.Parameter_array_1_01(46, 1) = GetIntegerFromString(InputSensorCalib.cbAnaLOPSource.SelectedItem.ToString, 7)
            ' The three analogue source rows 46, 52 and 58 sit between the blocks of inputs F, G
            ' and H, not after them. Each uses its own second argument (7, 8, 9).
            myDefinitions.Parameter_array_1_01(52, 1) = GetIntegerFromString(InputSensorCalib.cbEngTempSource.SelectedItem.ToString, 8)
            ' The fuel level source is row 58, just before input H's block at 59.
            myDefinitions.Parameter_array_1_01(58, 1) = GetIntegerFromString(InputSensorCalib.cbAnaFLSSource.SelectedItem.ToString, 9)
            'Digital inputs F
            myDefinitions.Parameter_array_1_01(47, 1) = GetIntegerFromString(InputSensorCalib.cbDIFSource.SelectedItem.ToString, 2)
            ' Input F takes rows 47 to 51, between the oil pressure source at 46 and the
            ' temperature source at 52. Its controls are read from InputSensorCalib rather than
            ' DigitalInputs.
            myDefinitions.Parameter_array_1_01(48, 1) = GetIntegerFromString(InputSensorCalib.cbDIFPolarity.SelectedItem.ToString, 29)
            ' Action of input F, row 49.
            myDefinitions.Parameter_array_1_01(49, 1) = GetIntegerFromString(InputSensorCalib.cbDIFAction.SelectedItem.ToString, 24)
            ' Activation of input F, row 50.
            myDefinitions.Parameter_array_1_01(50, 1) = GetIntegerFromString(InputSensorCalib.cbDIFActiv.SelectedItem.ToString, 6)
            ' Delay of input F, row 51, still scaled by row 25's factor.
            myDefinitions.Parameter_array_1_01(51, 1) = Convert.ToUInt16(InputSensorCalib.udDIFDelay.Value * CDec(myDefinitions.Parameter_array_1_01(25, 5)))
            ''Digital inputs G
            myDefinitions.Parameter_array_1_01(53, 1) = GetIntegerFromString(InputSensorCalib.cbDIGSource.SelectedItem.ToString, 2)
            ' Input G takes rows 53 to 57.
            myDefinitions.Parameter_array_1_01(54, 1) = GetIntegerFromString(InputSensorCalib.cbDIGPolarity.SelectedItem.ToString, 29)
            ' Action of input G, row 55.
            myDefinitions.Parameter_array_1_01(55, 1) = GetIntegerFromString(InputSensorCalib.cbDIGAction.SelectedItem.ToString, 24)
            ' Activation of input G, row 56.
            myDefinitions.Parameter_array_1_01(56, 1) = GetIntegerFromString(InputSensorCalib.cbDIGActiv.SelectedItem.ToString, 6)
            ' Delay of input G, row 57, scaled by row 25's factor.
            myDefinitions.Parameter_array_1_01(57, 1) = Convert.ToUInt16(InputSensorCalib.udDIGDelay.Value * CDec(myDefinitions.Parameter_array_1_01(25, 5)))
            ''Digital inputs H
            myDefinitions.Parameter_array_1_01(59, 1) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 2)
            ' Input H takes rows 59 to 63, ending just before the first curve row at 64.
            myDefinitions.Parameter_array_1_01(60, 1) = GetIntegerFromString(InputSensorCalib.cbDIHPolarity.SelectedItem.ToString, 29)
            ' Action of input H, row 61.
            myDefinitions.Parameter_array_1_01(61, 1) = GetIntegerFromString(InputSensorCalib.cbDIHAction.SelectedItem.ToString, 24)
            ' Activation of input H, row 62.
            myDefinitions.Parameter_array_1_01(62, 1) = GetIntegerFromString(InputSensorCalib.cbDIHActiv.SelectedItem.ToString, 6)
            ' Delay of input H, row 63, scaled by row 25's factor.
            myDefinitions.Parameter_array_1_01(63, 1) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * CDec(myDefinitions.Parameter_array_1_01(25, 5)))

            ' Each pass writes one point of three ten-point curves as an x row followed by a y
            ' row. LOP uses rows 64 to 83, ETS rows 84 to 103 and FLS rows 104 to 123. For index 3
            ' the LOP point goes to rows 70 and 71.
            For index = 0 To 9
                ''Analogue LOP
                myDefinitions.Parameter_array_1_01(64 + (2 * index), 1) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(index).Text))
                ' The x value is parsed as a whole number and the y value as a Double in the
                ' current culture, so empty or non-numeric text throws FormatException. Every y of
                ' the curve is scaled by the factor of its first y row, 65. Text "1.5" with a
                ' factor of 100 gives 150.
                myDefinitions.Parameter_array_1_01(65 + (2 * index), 1) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(index).Text) * myDefinitions.Parameter_array_1_01(65, 5))
                ''Analogue ETS
                myDefinitions.Parameter_array_1_01(84 + (2 * index), 1) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(index).Text))
                ' ETS points: every y value uses row 85's factor.
                myDefinitions.Parameter_array_1_01(85 + (2 * index), 1) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbETy(index).Text) * myDefinitions.Parameter_array_1_01(85, 5))
                ''Analogue FLS
                myDefinitions.Parameter_array_1_01(104 + (2 * index), 1) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(index).Text))
                ' FLS points use row 105's factor. Index 9 writes rows 122 and 123, the last curve
                ' rows before the relay outputs at 124.
                myDefinitions.Parameter_array_1_01(105 + (2 * index), 1) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(index).Text) * myDefinitions.Parameter_array_1_01(105, 5))
            Next

            'relay outputs
            myDefinitions.Parameter_array_1_01(124, 1) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 14)
            ' Relay outputs A to F take two rows each from 124 to 135, source then polarity. Every
            ' output uses the same second arguments, 14 and 30.
            myDefinitions.Parameter_array_1_01(125, 1) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 30)
            ' Output B source, row 126.
            myDefinitions.Parameter_array_1_01(126, 1) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 14)
            ' Output B polarity, row 127.
            myDefinitions.Parameter_array_1_01(127, 1) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 30)
            ' Output C source, row 128.
            myDefinitions.Parameter_array_1_01(128, 1) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 14)
            ' Output C polarity, row 129.
            myDefinitions.Parameter_array_1_01(129, 1) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 30)
            ' Output D source, row 130.
            myDefinitions.Parameter_array_1_01(130, 1) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 14)
            ' Output D polarity, row 131.
            myDefinitions.Parameter_array_1_01(131, 1) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 30)
            ' Output E source, row 132.
            myDefinitions.Parameter_array_1_01(132, 1) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 14)
            ' Output E polarity, row 133.
            myDefinitions.Parameter_array_1_01(133, 1) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 30)
            ' Output F source, row 134.
            myDefinitions.Parameter_array_1_01(134, 1) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 14)
            ' Output F polarity, row 135, the last relay row.
            myDefinitions.Parameter_array_1_01(135, 1) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 30)

            'Timers
            myDefinitions.Parameter_array_1_01(136, 1) = Convert.ToUInt16(frmTimers1.udCrankTime.Value * CDec(myDefinitions.Parameter_array_1_01(136, 5)))
            ' Timers occupy rows 136 to 149, and each one is scaled by its own row's factor.
            myDefinitions.Parameter_array_1_01(137, 1) = Convert.ToUInt16(frmTimers1.udCrankRest.Value * CDec(myDefinitions.Parameter_array_1_01(137, 5)))
            ' Row 138, scaled by its own factor.
            myDefinitions.Parameter_array_1_01(138, 1) = Convert.ToUInt16(frmTimers1.udMonOn.Value * CDec(myDefinitions.Parameter_array_1_01(138, 5)))
            ' Row 139.
            myDefinitions.Parameter_array_1_01(139, 1) = Convert.ToUInt16(frmTimers1.udMainsTrans.Value * CDec(myDefinitions.Parameter_array_1_01(139, 5)))
            ' Row 140.
            myDefinitions.Parameter_array_1_01(140, 1) = Convert.ToUInt16(frmTimers1.udGenTrans.Value * CDec(myDefinitions.Parameter_array_1_01(140, 5)))
            ' Row 141.
            myDefinitions.Parameter_array_1_01(141, 1) = Convert.ToUInt16(frmTimers1.udStartDelay.Value * CDec(myDefinitions.Parameter_array_1_01(141, 5)))
            ' Row 142.
            myDefinitions.Parameter_array_1_01(142, 1) = Convert.ToUInt16(frmTimers1.udReturnDelay.Value * CDec(myDefinitions.Parameter_array_1_01(142, 5)))
            ' Row 143.
            myDefinitions.Parameter_array_1_01(143, 1) = Convert.ToUInt16(frmTimers1.udCoolTime.Value * CDec(myDefinitions.Parameter_array_1_01(143, 5)))
            ' Row 144.
            myDefinitions.Parameter_array_1_01(144, 1) = Convert.ToUInt16(frmTimers1.udStopSol.Value * CDec(myDefinitions.Parameter_array_1_01(144, 5)))
            ' Row 145.
            myDefinitions.Parameter_array_1_01(145, 1) = Convert.ToUInt16(frmTimers1.udFailStop.Value * CDec(myDefinitions.Parameter_array_1_01(145, 5)))
            ' Row 146.
            myDefinitions.Parameter_array_1_01(146, 1) = Convert.ToUInt16(frmTimers1.udTransTime.Value * CDec(myDefinitions.Parameter_array_1_01(146, 5)))
            ' Row 147.
            myDefinitions.Parameter_array_1_01(147, 1) = Convert.ToUInt16(frmTimers1.udPowerSave.Value * CDec(myDefinitions.Parameter_array_1_01(147, 5)))
            ' Row 148.
            myDefinitions.Parameter_array_1_01(148, 1) = Convert.ToUInt16(frmTimers1.udPageDisplay.Value * CDec(myDefinitions.Parameter_array_1_01(148, 5)))
            ' Row 149, the last timer row before the generator block.
            myDefinitions.Parameter_array_1_01(149, 1) = Convert.ToUInt16(frmTimers1.udDeepSleep.Value * CDec(myDefinitions.Parameter_array_1_01(149, 5)))

            ''Generator
            ''Alternator fitted
            If frmGenerator1.rbAltFitYes.Checked = True And frmGenerator1.rbAltFitNo.Checked = False Then
                ' Row 150 is written only when exactly one of the two radio buttons is checked. If
                ' both or neither are checked, it keeps whatever column 1 held before, and the
                ' final loop copies that value to column 0.
                myDefinitions.Parameter_array_1_01(150, 1) = 1
            ElseIf frmGenerator1.rbAltFitNo.Checked = True And frmGenerator1.rbAltFitYes.Checked = False Then
                ' Set to 0 only when No is checked and Yes is not.
                myDefinitions.Parameter_array_1_01(150, 1) = 0
            End If
            ' The pole count is stored as half of it minus one: "4" gives 4 / 2 - 1 = 1, "2" gives
            ' 0 and "6" gives 2. The item text must parse as a UInt16. The "/" operator yields a
            ' Double that CInt rounds, with halves going to even.
            myDefinitions.Parameter_array_1_01(151, 1) = CInt((Convert.ToUInt16(frmGenerator1.cbPoles.SelectedItem.ToString) / 2) - 1)
            ' The AC system uses second argument 19, the same as the mains system on row 189.
            myDefinitions.Parameter_array_1_01(152, 1) = GetIntegerFromString(frmGenerator1.cbACSys.SelectedItem.ToString, 19)
            ''Load voltage
            myDefinitions.Parameter_array_1_01(153, 1) = Convert.ToUInt16(frmGenerator1.udLoadVolt.Value * CDec(myDefinitions.Parameter_array_1_01(153, 5)))
            ''Load Frequency
            myDefinitions.Parameter_array_1_01(154, 1) = Convert.ToUInt16(frmGenerator1.udLoadFreq.Value * CDec(myDefinitions.Parameter_array_1_01(154, 5)))
            ''under voltage shutdown
            myDefinitions.Parameter_array_1_01(157, 1) = Convert.ToUInt16(frmGenerator1.chUVShut.CheckState)
            ' Rows 155 and 156 are not assigned in this method, so they keep their earlier column
            ' 1 values and are still copied to column 0. The shutdown threshold uses row 158's own
            ' factor.
            myDefinitions.Parameter_array_1_01(158, 1) = Convert.ToUInt16(frmGenerator1.udUVShutTh.Value * CDec(myDefinitions.Parameter_array_1_01(158, 5)))
            ' Under-voltage warning enable, 0, 1 or 2.
            myDefinitions.Parameter_array_1_01(159, 1) = Convert.ToUInt16(frmGenerator1.chUVWar.CheckState)
            ' The warning threshold is scaled with row 158's factor, the same as the shutdown
            ' threshold, so both are stored in the same units. A warning of 200.5 with factor 10
            ' gives 2005.
            myDefinitions.Parameter_array_1_01(160, 1) = Convert.ToUInt16(frmGenerator1.udUVWarTh.Value * CDec(myDefinitions.Parameter_array_1_01(158, 5)))

            'over voltage shutdown
            myDefinitions.Parameter_array_1_01(161, 1) = Convert.ToUInt16(frmGenerator1.chOVShut.CheckState)
            ' Over-voltage shutdown threshold, row 162, scaled by its own factor.
            myDefinitions.Parameter_array_1_01(162, 1) = Convert.ToUInt16(frmGenerator1.udOVShutTh.Value * CDec(myDefinitions.Parameter_array_1_01(162, 5)))
            ' Over-voltage warning enable, row 163.
            myDefinitions.Parameter_array_1_01(163, 1) = Convert.ToUInt16(frmGenerator1.chOVWar.CheckState)
            ' Scaled with row 162's factor, as the over-voltage shutdown threshold is.
            myDefinitions.Parameter_array_1_01(164, 1) = Convert.ToUInt16(frmGenerator1.udOVWarTh.Value * CDec(myDefinitions.Parameter_array_1_01(162, 5)))

            ' under frequency shutdown
            myDefinitions.Parameter_array_1_01(165, 1) = Convert.ToUInt16(frmGenerator1.chUFShut.CheckState)
            ' Under-frequency shutdown threshold, row 166, scaled by its own factor.
            myDefinitions.Parameter_array_1_01(166, 1) = Convert.ToUInt16(frmGenerator1.udUFShutTh.Value * CDec(myDefinitions.Parameter_array_1_01(166, 5)))
            ' Under-frequency warning enable, row 167.
            myDefinitions.Parameter_array_1_01(167, 1) = Convert.ToUInt16(frmGenerator1.chUFWar.CheckState)
            ' Scaled with row 166's factor, as the shutdown threshold is.
            myDefinitions.Parameter_array_1_01(168, 1) = Convert.ToUInt16(frmGenerator1.udUFWarTh.Value * CDec(myDefinitions.Parameter_array_1_01(166, 5)))
            'over frequency shutdown
            myDefinitions.Parameter_array_1_01(169, 1) = Convert.ToUInt16(frmGenerator1.chOFShut.CheckState)
            ' Over-frequency shutdown threshold, row 170.
            myDefinitions.Parameter_array_1_01(170, 1) = Convert.ToUInt16(frmGenerator1.udOFShutTh.Value * CDec(myDefinitions.Parameter_array_1_01(170, 5)))
            ' Over-frequency warning enable, row 171.
            myDefinitions.Parameter_array_1_01(171, 1) = Convert.ToUInt16(frmGenerator1.chOFWar.CheckState)
            ' Scaled with row 170's factor, as the shutdown threshold is.
            myDefinitions.Parameter_array_1_01(172, 1) = Convert.ToUInt16(frmGenerator1.udOFWarTh.Value * CDec(myDefinitions.Parameter_array_1_01(170, 5)))

            ''Current transformer 
            myDefinitions.Parameter_array_1_01(173, 1) = Convert.ToUInt16(frmGenerator1.udCTPri.Value * CDec(myDefinitions.Parameter_array_1_01(173, 5)))
            ''Fuel losss rate
            myDefinitions.Parameter_array_1_01(174, 1) = Convert.ToUInt16(frmGenerator1.udFLRate.Value * CDec(myDefinitions.Parameter_array_1_01(174, 5)))
            'over current
            myDefinitions.Parameter_array_1_01(175, 1) = Convert.ToUInt16(frmGenerator1.udOCTh.Value * CDec(myDefinitions.Parameter_array_1_01(175, 5)))
            ' The over-current delay uses row 176's factor.
            myDefinitions.Parameter_array_1_01(176, 1) = Convert.ToUInt16(frmGenerator1.udOCDelay.Value * CDec(myDefinitions.Parameter_array_1_01(176, 5)))
            ' The over-current action uses argument 24, like the digital-input actions.
            myDefinitions.Parameter_array_1_01(177, 1) = GetIntegerFromString(frmGenerator1.cbOCAction.SelectedItem.ToString, 24)
            ''Current transformer location
            myDefinitions.Parameter_array_1_01(178, 1) = GetIntegerFromString(frmGenerator1.cbCTLoc.SelectedItem.ToString, 32)

            ''load unbalance
            myDefinitions.Parameter_array_1_01(179, 1) = GetIntegerFromString(frmGenerator1.cbLoadUnbalAction.SelectedItem.ToString, 24)
            ' Load unbalance threshold, row 180, scaled by its own factor.
            myDefinitions.Parameter_array_1_01(180, 1) = Convert.ToUInt16(frmGenerator1.udLoadUnbalTh.Value * CDec(myDefinitions.Parameter_array_1_01(180, 5)))
            ' Load unbalance delay, row 181.
            myDefinitions.Parameter_array_1_01(181, 1) = Convert.ToUInt16(frmGenerator1.udLoadUnbalDelay.Value * CDec(myDefinitions.Parameter_array_1_01(181, 5)))
            ''Generator rated power
            myDefinitions.Parameter_array_1_01(182, 1) = Convert.ToUInt16(frmGenerator1.udGenRate.Value * CDec(myDefinitions.Parameter_array_1_01(182, 5)))
            ''Load Monitoring threshold
            myDefinitions.Parameter_array_1_01(183, 1) = Convert.ToUInt16(frmGenerator1.udLoadMonTh.Value * CDec(myDefinitions.Parameter_array_1_01(183, 5)))
            ''overload
            myDefinitions.Parameter_array_1_01(184, 1) = Convert.ToUInt16(frmGenerator1.udOLDelay.Value * CDec(myDefinitions.Parameter_array_1_01(184, 5)))
            ' The overload action uses argument 23, like the sensor and battery actions, unlike
            ' the over-current action.
            myDefinitions.Parameter_array_1_01(185, 1) = GetIntegerFromString(frmGenerator1.cbOLAction.SelectedItem.ToString, 23)

            ' Mains
            myDefinitions.Parameter_array_1_01(186, 1) = Convert.ToUInt16(frmMains.chMainsEnable.CheckState)
            ' Mains low limit, row 187, scaled by its own factor.
            myDefinitions.Parameter_array_1_01(187, 1) = Convert.ToUInt16(frmMains.udMainsLow.Value * CDec(myDefinitions.Parameter_array_1_01(187, 5)))
            ' Mains high limit, row 188.
            myDefinitions.Parameter_array_1_01(188, 1) = Convert.ToUInt16(frmMains.udMainsHigh.Value * CDec(myDefinitions.Parameter_array_1_01(188, 5)))
            ' The mains system shares argument 19 with the generator AC system on row 152.
            myDefinitions.Parameter_array_1_01(189, 1) = GetIntegerFromString(frmMains.cbMainsSys.SelectedItem.ToString, 19)

            ''Engine
            myDefinitions.Parameter_array_1_01(190, 1) = Convert.ToUInt16(frmEngine1.udStartAttempts.Value * CDec(myDefinitions.Parameter_array_1_01(190, 5)))
            ' The engine block covers rows 190 to 214. Start attempts on the previous line are
            ' also multiplied by a factor, so a factor of 1 stores the count unchanged.
            myDefinitions.Parameter_array_1_01(191, 1) = Convert.ToUInt16(frmEngine1.chDisOil.CheckState)
            ' Row 192, scaled by its own factor.
            myDefinitions.Parameter_array_1_01(192, 1) = Convert.ToUInt16(frmEngine1.udDisOilTh.Value * CDec(myDefinitions.Parameter_array_1_01(192, 5)))
            ' Row 193, 0, 1 or 2.
            myDefinitions.Parameter_array_1_01(193, 1) = Convert.ToUInt16(frmEngine1.chPresMonStart.CheckState)
            ' Row 194, 0, 1 or 2.
            myDefinitions.Parameter_array_1_01(194, 1) = Convert.ToUInt16(frmEngine1.chDisOilSwitch.CheckState)
            ' Row 195.
            myDefinitions.Parameter_array_1_01(195, 1) = Convert.ToUInt16(frmEngine1.udPresTranTime.Value * CDec(myDefinitions.Parameter_array_1_01(195, 5)))
            ' Row 196.
            myDefinitions.Parameter_array_1_01(196, 1) = Convert.ToUInt16(frmEngine1.udDisFreq.Value * CDec(myDefinitions.Parameter_array_1_01(196, 5)))
            ' Row 197.
            myDefinitions.Parameter_array_1_01(197, 1) = Convert.ToUInt16(frmEngine1.udDisSpeed.Value * CDec(myDefinitions.Parameter_array_1_01(197, 5)))
            ' The engine speed choice uses argument 37.
            myDefinitions.Parameter_array_1_01(198, 1) = GetIntegerFromString(frmEngine1.cbEngineSpeed.SelectedItem.ToString, 37)
            ' The teeth count is scaled like the other up-down values; with a factor of 1 a count
            ' of 110 is stored as 110.
            myDefinitions.Parameter_array_1_01(199, 1) = Convert.ToUInt16(frmEngine1.udTeeth.Value * CDec(myDefinitions.Parameter_array_1_01(199, 5)))
            ' Row 200.
            myDefinitions.Parameter_array_1_01(200, 1) = Convert.ToUInt16(frmEngine1.udWpointFreq.Value * CDec(myDefinitions.Parameter_array_1_01(200, 5)))

            ''Under speed shutdown
            myDefinitions.Parameter_array_1_01(201, 1) = Convert.ToUInt16(frmEngine1.chUSShut.CheckState)
            ' Under-speed threshold, row 202, scaled by its own factor.
            myDefinitions.Parameter_array_1_01(202, 1) = Convert.ToUInt16(frmEngine1.udUSShutTh.Value * CDec(myDefinitions.Parameter_array_1_01(202, 5)))
            ' Under-speed delay, row 203.
            myDefinitions.Parameter_array_1_01(203, 1) = Convert.ToUInt16(frmEngine1.udUSShutDelay.Value * CDec(myDefinitions.Parameter_array_1_01(203, 5)))
            ''Over speed shutdown
            myDefinitions.Parameter_array_1_01(204, 1) = Convert.ToUInt16(frmEngine1.udOSShutTh.Value * CDec(myDefinitions.Parameter_array_1_01(204, 5)))
            ' Over-speed delay, row 205. Over-speed has no enable check box here; only threshold
            ' and delay are written.
            myDefinitions.Parameter_array_1_01(205, 1) = Convert.ToUInt16(frmEngine1.udOSShutDelay.Value * CDec(myDefinitions.Parameter_array_1_01(205, 5)))

            ''under voltage shutdown
            myDefinitions.Parameter_array_1_01(206, 1) = GetIntegerFromString(frmEngine1.cbLowBatAction.SelectedItem.ToString, 23)
            ' Low battery threshold, row 207. A 10.5 volt threshold with factor 10 gives 105.
            myDefinitions.Parameter_array_1_01(207, 1) = Convert.ToUInt16(frmEngine1.udLowBatTh.Value * CDec(myDefinitions.Parameter_array_1_01(207, 5)))
            ' Low battery delay, row 208.
            myDefinitions.Parameter_array_1_01(208, 1) = Convert.ToUInt16(frmEngine1.udLowBatDelay.Value * CDec(myDefinitions.Parameter_array_1_01(208, 5)))

            ''over voltage shutdown
            myDefinitions.Parameter_array_1_01(209, 1) = GetIntegerFromString(frmEngine1.cbHighBatAction.SelectedItem.ToString, 23)
            ' High battery threshold, row 210.
            myDefinitions.Parameter_array_1_01(210, 1) = Convert.ToUInt16(frmEngine1.udHighBatTh.Value * CDec(myDefinitions.Parameter_array_1_01(210, 5)))
            ' High battery delay, row 211.
            myDefinitions.Parameter_array_1_01(211, 1) = Convert.ToUInt16(frmEngine1.udHighBatDelay.Value * CDec(myDefinitions.Parameter_array_1_01(211, 5)))

            ''Charge alternator
            myDefinitions.Parameter_array_1_01(212, 1) = GetIntegerFromString(frmEngine1.cbCAAction.SelectedItem.ToString, 23)
            ' Charge alternator fail threshold, row 213.
            myDefinitions.Parameter_array_1_01(213, 1) = Convert.ToUInt16(frmEngine1.udCAFailTh.Value * CDec(myDefinitions.Parameter_array_1_01(213, 5)))
            ' Charge alternator delay, row 214, the last engine row before preheat.
            myDefinitions.Parameter_array_1_01(214, 1) = Convert.ToUInt16(frmEngine1.udCADelay.Value * CDec(myDefinitions.Parameter_array_1_01(214, 5)))

            ''Preheat
            myDefinitions.Parameter_array_1_01(225, 1) = Convert.ToUInt16(frmEngine1.udPHTime.Value * CDec(myDefinitions.Parameter_array_1_01(225, 5)))
            ' Preheat uses rows 225 to 227. Rows 215 to 224 are not assigned in this method, so
            ' they keep earlier values and are still copied to column 0.
            myDefinitions.Parameter_array_1_01(226, 1) = Convert.ToUInt16(frmEngine1.chPHTempEn.CheckState)
            ' Preheat temperature, row 227.
            myDefinitions.Parameter_array_1_01(227, 1) = Convert.ToUInt16(frmEngine1.udPHTemp.Value * CDec(myDefinitions.Parameter_array_1_01(227, 5)))

            'Maintenance Activity
            myDefinitions.Parameter_array_1_01(229, 1) = Convert.ToUInt16(frmMaintenance.udOilFilter.Value * CDec(myDefinitions.Parameter_array_1_01(229, 5)))
            ' Each maintenance action row sits just before its interval row: 228 and 229, 230 and
            ' 231, 232 and 233. Writing the interval first does not matter because every line
            ' targets a different row.
            myDefinitions.Parameter_array_1_01(228, 1) = GetIntegerFromString(frmMaintenance.cbOilAction.SelectedItem.ToString, 25)
            ' Air filter interval, row 231.
            myDefinitions.Parameter_array_1_01(231, 1) = Convert.ToUInt16(frmMaintenance.udAirFilter.Value * CDec(myDefinitions.Parameter_array_1_01(231, 5)))
            ' Air filter action, row 230, argument 25 like the other maintenance actions.
            myDefinitions.Parameter_array_1_01(230, 1) = GetIntegerFromString(frmMaintenance.cbAirAction.SelectedItem.ToString, 25)
            ' Fuel filter interval, row 233.
            myDefinitions.Parameter_array_1_01(233, 1) = Convert.ToUInt16(frmMaintenance.udFuelFilter.Value * CDec(myDefinitions.Parameter_array_1_01(233, 5)))
            ' Fuel filter action, row 232.
            myDefinitions.Parameter_array_1_01(232, 1) = GetIntegerFromString(frmMaintenance.cbFuelAction.SelectedItem.ToString, 25)
            ' Governor
            myDefinitions.Parameter_array_1_01(234, 1) = Convert.ToUInt16(frmGovernor1.udActSpeed.Value * CDec(myDefinitions.Parameter_array_1_01(234, 5)))
            ' Actuator direction uses argument 34.
            myDefinitions.Parameter_array_1_01(235, 1) = GetIntegerFromString(frmGovernor1.cbActDir.SelectedItem.ToString, 34)
            ' Governor mode uses argument 41.
            myDefinitions.Parameter_array_1_01(236, 1) = GetIntegerFromString(frmGovernor1.cbGovMode.SelectedItem.ToString, 41)
            ' Row 237, scaled by its own factor.
            myDefinitions.Parameter_array_1_01(237, 1) = Convert.ToUInt16(frmGovernor1.udCrankBoost.Value * CDec(myDefinitions.Parameter_array_1_01(237, 5)))
            ' Generator speed settings take rows 238 to 245; the engine speed set repeats them at
            ' 246 to 253. Each is scaled by its own row's factor.
            myDefinitions.Parameter_array_1_01(238, 1) = Convert.ToUInt16(frmGovernor1.udGenSetSpeed.Value * CDec(myDefinitions.Parameter_array_1_01(238, 5)))
            ' A gain of 0.25 with factor 100 is stored as 25, and 0.255 with the same factor gives
            ' 25.5, which rounds to the even 26.
            myDefinitions.Parameter_array_1_01(239, 1) = Convert.ToUInt16(frmGovernor1.udGenPIDKp.Value * CDec(myDefinitions.Parameter_array_1_01(239, 5)))
            ' Row 240.
            myDefinitions.Parameter_array_1_01(240, 1) = Convert.ToUInt16(frmGovernor1.udGenPIDKi.Value * CDec(myDefinitions.Parameter_array_1_01(240, 5)))
            ' Row 241.
            myDefinitions.Parameter_array_1_01(241, 1) = Convert.ToUInt16(frmGovernor1.udGenPIDKd.Value * CDec(myDefinitions.Parameter_array_1_01(241, 5)))
            ' Row 242.
            myDefinitions.Parameter_array_1_01(242, 1) = Convert.ToUInt16(frmGovernor1.udGenDither.Value * CDec(myDefinitions.Parameter_array_1_01(242, 5)))
            ' Row 243.
            myDefinitions.Parameter_array_1_01(243, 1) = Convert.ToUInt16(frmGovernor1.udGenGSTrigger.Value * CDec(myDefinitions.Parameter_array_1_01(243, 5)))
            ' Row 244.
            myDefinitions.Parameter_array_1_01(244, 1) = Convert.ToUInt16(frmGovernor1.udGenLoadFact.Value * CDec(myDefinitions.Parameter_array_1_01(244, 5)))
            ' Row 245, the last generator governor row.
            myDefinitions.Parameter_array_1_01(245, 1) = Convert.ToUInt16(frmGovernor1.udGenUnloadFact.Value * CDec(myDefinitions.Parameter_array_1_01(245, 5)))
            ' The engine set starts at row 246, the same layout as the generator set starting at
            ' 238.
            myDefinitions.Parameter_array_1_01(246, 1) = Convert.ToUInt16(frmGovernor1.udEngSetSpeed.Value * CDec(myDefinitions.Parameter_array_1_01(246, 5)))
            ' Row 247.
            myDefinitions.Parameter_array_1_01(247, 1) = Convert.ToUInt16(frmGovernor1.udEngPIDKp.Value * CDec(myDefinitions.Parameter_array_1_01(247, 5)))
            ' Row 248.
            myDefinitions.Parameter_array_1_01(248, 1) = Convert.ToUInt16(frmGovernor1.udEngPIDKi.Value * CDec(myDefinitions.Parameter_array_1_01(248, 5)))
            ' Row 249.
            myDefinitions.Parameter_array_1_01(249, 1) = Convert.ToUInt16(frmGovernor1.udEngPIDKd.Value * CDec(myDefinitions.Parameter_array_1_01(249, 5)))
            ' Row 250.
            myDefinitions.Parameter_array_1_01(250, 1) = Convert.ToUInt16(frmGovernor1.udEngDither.Value * CDec(myDefinitions.Parameter_array_1_01(250, 5)))
            ' Row 251.
            myDefinitions.Parameter_array_1_01(251, 1) = Convert.ToUInt16(frmGovernor1.udEngGSTrigger.Value * CDec(myDefinitions.Parameter_array_1_01(251, 5)))
            ' Row 252.
            myDefinitions.Parameter_array_1_01(252, 1) = Convert.ToUInt16(frmGovernor1.udEngLoadFact.Value * CDec(myDefinitions.Parameter_array_1_01(252, 5)))
            ' Row 253, directly below the engine-number rows that start at 254.
            myDefinitions.Parameter_array_1_01(253, 1) = Convert.ToUInt16(frmGovernor1.udEngUnloadFact.Value * CDec(myDefinitions.Parameter_array_1_01(253, 5)))

            'Data for EMS activation
            For ln As UInt16 = 0 To 294
                ' Column 0 receives a copy of column 1 for rows 0 to 294 only after every read
                ' above has succeeded, so a failed pass never reaches column 0. Rows not assigned
                ' above are copied with whatever column 1 already held.
                myDefinitions.Parameter_array_1_01(ln, 0) = myDefinitions.Parameter_array_1_01(ln, 1)
            Next
        Catch ex As Exception
            ' ex.Message carries the message of the first failing step, for instance a
            ' FormatException from a non-numeric curve entry or a NullReferenceException from a
            ' combo with no selection.
            MsgBox("Some settings could not be read: " & ex.Message & " Please check every setup screen.", MsgBoxStyle.Exclamation)
            ' Column 1 may now hold a mix of new and earlier values, while column 0 is untouched.
            Return False
        End Try
        ' True is returned only when every line above succeeded, so the result tells the caller
        ' whether the table was filled.
        Return True
    End Function

End Class
