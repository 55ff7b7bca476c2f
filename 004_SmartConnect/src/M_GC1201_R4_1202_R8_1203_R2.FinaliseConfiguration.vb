' Copies every setting from the configuration panels (Module1, InputSensorCalib, DigitalInputs,
' frmOutputs, frmTimers1, frmGenerator1, frmMains, frmEngine1, frmMaintenance and frmGovernor1)
' into column 1 of Parameter_array_103, one row per parameter. Combo selections go through
' GetIntegerFromString, check boxes become their CheckState number, and numeric controls are
' multiplied by a scale factor read from column 5 of the same array. Column 5 must therefore be
' filled before the call. Only after every row has been written is column 1 copied into column 0
' for rows 0 to 292. Any exception on the way makes the function return False and skips that copy.
Imports System.Drawing.Printing
Imports System.Threading
Imports System.IO.Ports
Module M_GC1201_R4_1202_R8_1203_R2
    ''' <summary>
    ''' Because column 0 is only overwritten at the very end, a failure part way through leaves
    ''' column 0 with its previous contents, while the column 1 rows written before the failure keep
    ''' their new values.
    ''' </summary>
    Public Function FinaliseConfiguration_103() As Boolean
        ' i is a UInt16 and counts rows in the final copy loop; 292 fits easily in it.
        Dim i As UInt16
        Dim j As Integer

        Try
            ' Load Configuration data to configuration array for upload
            Parameter_array_103(0, 1) = GetIntegerFromString(Module1.cbLanguage.SelectedItem.ToString, 21)
            ' Users Manual Mode Selection
            Parameter_array_103(1, 1) = GetIntegerFromString(Module1.cbSMode.SelectedItem.ToString, 33)
            ' Converting the CheckState enum gives Unchecked = 0, Checked = 1 and Indeterminate =
            ' 2, so a three-state check box can store 2. Every CheckState row below follows the
            ' same rule.
            Parameter_array_103(2, 1) = Convert.ToUInt16(Module1.chLTest.CheckState)
            ' Only the exact item text "GSM" gives 1; any other item, such as "MODBUS", gives 0.
            ' If no item is selected, SelectedItem is Nothing, the call throws and the function
            ' returns False.
            If Module1.cbCommMode.SelectedItem.ToString().Equals("GSM") Then
                Parameter_array_103(3, 1) = 1
            Else
                Parameter_array_103(3, 1) = 0
            End If
            Parameter_array_103(4, 1) = Convert.ToUInt16(Module1.chExtEventLog.CheckState)
            Parameter_array_103(5, 1) = Convert.ToUInt16(Module1.chDeepSleepEn.CheckState)
            ' Convert.ToInt16 on the Decimal value rounds to the nearest integer, with halves
            ' going to the even neighbour, so 2.5 becomes 2.
            Parameter_array_103(6, 1) = Convert.ToInt16(Module1.udContrast.Value)
            Parameter_array_103(7, 1) = Convert.ToUInt16(Module1.chPSave.CheckState)

            ' position is reused as the character index for the engine number and the three phone
            ' numbers, and is reset to 0 before each loop.
            Dim position As Integer
            position = 0
            Do While position <= 10
                ' The 11 characters at positions 0 to 10 are stored as their UTF-16 codes in rows
                ' 252 to 262, so 'A' becomes 65 and '7' becomes 55. If the text is shorter than 11
                ' characters, ElementAt throws and the function returns False; mtEngNo_Leave warns
                ' about this but does not block it.
                Parameter_array_103(252 + position, 1) = Convert.ToInt16(Module1.mtEngNo.Text.ElementAt(position))
                position = position + 1
            Loop

            ' Server Number
            position = 0
            Do While position <= 9
                ' Val on a single character returns its digit value, so '7' becomes 7 and any
                ' non-digit becomes 0. Ten digits fill rows 263 to 272. A text shorter than 10
                ' characters throws, as with the engine number.
                Parameter_array_103(263 + position, 1) = Val(Module1.mtServerPh.Text.ElementAt(position))
                position = position + 1
            Loop

            ' Dealer No.
            position = 0
            Do While position <= 9
                ' The dealer number uses the same digit rule and fills rows 273 to 282.
                Parameter_array_103(273 + position, 1) = Val(Module1.mtDealerPh.Text.ElementAt(position))
                position = position + 1
            Loop
            ' Owner No.
            position = 0
            Do While position <= 9
                ' The owner number fills rows 283 to 292, which is the last row the final copy
                ' loop covers.
                Parameter_array_103(283 + position, 1) = Val(Module1.mtOwnerPh.Text.ElementAt(position))
                position = position + 1
            Loop

            ' Input Sensor Calibration
            Parameter_array_103(8, 1) = GetIntegerFromString(InputSensorCalib.cbLowAction.SelectedItem.ToString, 23)
            ' A scaled row stores the control value times the factor in column 5 of that row. With
            ' a factor of 10, a value of 2.5 becomes 25. The conversion to UInt16 rounds halves to
            ' even and throws OverflowException for results below 0 or above 65535, which makes
            ' the function return False.
            Parameter_array_103(9, 1) = Convert.ToUInt16(InputSensorCalib.udLowThres.Value * Parameter_array_103(9, 5))
            Parameter_array_103(10, 1) = Convert.ToUInt16(InputSensorCalib.chOilAlarm.CheckState)

            Parameter_array_103(11, 1) = GetIntegerFromString(InputSensorCalib.cbTempAction.SelectedItem.ToString, 23)
            Parameter_array_103(12, 1) = Convert.ToUInt16(InputSensorCalib.udTempThres.Value * Parameter_array_103(12, 5))
            Parameter_array_103(13, 1) = Convert.ToUInt16(InputSensorCalib.chTempAlarm.CheckState)

            Parameter_array_103(14, 1) = GetIntegerFromString(InputSensorCalib.cbFuelAction.SelectedItem.ToString, 23)
            Parameter_array_103(15, 1) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_103(15, 5))
            ' Fuel capacity is scaled with the factor from row 15, the same factor as the theft
            ' threshold above it.
            Parameter_array_103(16, 1) = Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * Parameter_array_103(15, 5))
            Parameter_array_103(17, 1) = Convert.ToUInt16(InputSensorCalib.chFuelAlarm.CheckState)

            Parameter_array_103(18, 1) = GetIntegerFromString(InputSensorCalib.cbRadAction.SelectedItem.ToString, 23)

            ' Digital Inputs Configuration
            ' Digital Input-A
            Parameter_array_103(19, 1) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 2)
            Parameter_array_103(20, 1) = GetIntegerFromString(DigitalInputs.cbDIAPolarity.SelectedItem.ToString, 29)
            Parameter_array_103(21, 1) = GetIntegerFromString(DigitalInputs.cbDIAAction.SelectedItem.ToString, 24)
            Parameter_array_103(22, 1) = GetIntegerFromString(DigitalInputs.cbDIAActiv.SelectedItem.ToString, 6)
            ' The delays of inputs A to E here, and of F to H further down, all use row 23's scale
            ' factor.
            Parameter_array_103(23, 1) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * Parameter_array_103(23, 5))
            ' Digital Input-B
            Parameter_array_103(24, 1) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 2)
            Parameter_array_103(25, 1) = GetIntegerFromString(DigitalInputs.cbDIBPolarity.SelectedItem.ToString, 29)
            Parameter_array_103(26, 1) = GetIntegerFromString(DigitalInputs.cbDIBAction.SelectedItem.ToString, 24)
            Parameter_array_103(27, 1) = GetIntegerFromString(DigitalInputs.cbDIBActiv.SelectedItem.ToString, 6)
            ' Each digital input takes five consecutive rows in this order: source, polarity,
            ' action, activation and delay. Input B therefore starts at row 24, C at 29, D at 34
            ' and E at 39.
            Parameter_array_103(28, 1) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * Parameter_array_103(23, 5))
            ' Digital Input-C
            Parameter_array_103(29, 1) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 2)
            Parameter_array_103(30, 1) = GetIntegerFromString(DigitalInputs.cbDICPolarity.SelectedItem.ToString, 29)
            Parameter_array_103(31, 1) = GetIntegerFromString(DigitalInputs.cbDICAction.SelectedItem.ToString, 24)
            Parameter_array_103(32, 1) = GetIntegerFromString(DigitalInputs.cbDICActiv.SelectedItem.ToString, 6)
            Parameter_array_103(33, 1) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * Parameter_array_103(23, 5))
            ' Digital Input-D
            Parameter_array_103(34, 1) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 2)
            Parameter_array_103(35, 1) = GetIntegerFromString(DigitalInputs.cbDIDPolarity.SelectedItem.ToString, 29)
            Parameter_array_103(36, 1) = GetIntegerFromString(DigitalInputs.cbDIDAction.SelectedItem.ToString, 24)
            Parameter_array_103(37, 1) = GetIntegerFromString(DigitalInputs.cbDIDActiv.SelectedItem.ToString, 6)
            Parameter_array_103(38, 1) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * Parameter_array_103(23, 5))
            ' Digital Input-E
            Parameter_array_103(39, 1) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 2)
            Parameter_array_103(40, 1) = GetIntegerFromString(DigitalInputs.cbDIEPolarity.SelectedItem.ToString, 29)
            Parameter_array_103(41, 1) = GetIntegerFromString(DigitalInputs.cbDIEAction.SelectedItem.ToString, 24)
            Parameter_array_103(42, 1) = GetIntegerFromString(DigitalInputs.cbDIEActiv.SelectedItem.ToString, 6)
            Parameter_array_103(43, 1) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * Parameter_array_103(23, 5))

            ' Analog Inputs Configuration
            ' LOP Input
            Parameter_array_103(44, 1) = GetIntegerFromString(InputSensorCalib.cbAnaLOPSource.SelectedItem.ToString, 7)

            ' Rows 44, 50 and 56 are the three analog source selections. They sit between the F, G
            ' and H digital input blocks (rows 45 to 49, 51 to 55 and 57 to 61). Each row is
            ' written only once, so the order of these statements does not change the result.
            Parameter_array_103(50, 1) = GetIntegerFromString(InputSensorCalib.cbEngTempSource.SelectedItem.ToString, 8)

            Parameter_array_103(56, 1) = GetIntegerFromString(InputSensorCalib.cbAnaFLSSource.SelectedItem.ToString, 9)

            ' Digital Inputs Source
            Parameter_array_103(45, 1) = GetIntegerFromString(InputSensorCalib.cbDIFSource.SelectedItem.ToString, 2)
            Parameter_array_103(46, 1) = GetIntegerFromString(InputSensorCalib.cbDIFPolarity.SelectedItem.ToString, 29)
            Parameter_array_103(47, 1) = GetIntegerFromString(InputSensorCalib.cbDIFAction.SelectedItem.ToString, 24)
            Parameter_array_103(48, 1) = GetIntegerFromString(InputSensorCalib.cbDIFActiv.SelectedItem.ToString, 6)
            Parameter_array_103(49, 1) = Convert.ToUInt16(InputSensorCalib.udDIFDelay.Value * Parameter_array_103(23, 5))

            Parameter_array_103(51, 1) = GetIntegerFromString(InputSensorCalib.cbDIGSource.SelectedItem.ToString, 2)
            Parameter_array_103(52, 1) = GetIntegerFromString(InputSensorCalib.cbDIGPolarity.SelectedItem.ToString, 29)
            Parameter_array_103(53, 1) = GetIntegerFromString(InputSensorCalib.cbDIGAction.SelectedItem.ToString, 24)
            Parameter_array_103(54, 1) = GetIntegerFromString(InputSensorCalib.cbDIGActiv.SelectedItem.ToString, 6)
            Parameter_array_103(55, 1) = Convert.ToUInt16(InputSensorCalib.udDIGDelay.Value * Parameter_array_103(23, 5))

            Parameter_array_103(57, 1) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 2)
            Parameter_array_103(58, 1) = GetIntegerFromString(InputSensorCalib.cbDIHPolarity.SelectedItem.ToString, 29)
            Parameter_array_103(59, 1) = GetIntegerFromString(InputSensorCalib.cbDIHAction.SelectedItem.ToString, 24)
            Parameter_array_103(60, 1) = GetIntegerFromString(InputSensorCalib.cbDIHActiv.SelectedItem.ToString, 6)
            Parameter_array_103(61, 1) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * Parameter_array_103(23, 5))

            ' Analog Resistive Inputs Calibration Data
            'LOP

            j = 0
            ' Each of the three calibration tables has 10 points stored as x/y pairs in
            ' consecutive rows: LOP in rows 62 to 81, engine temperature in 82 to 101 and fuel
            ' level in 102 to 121. For example, j = 3 writes LOP x to row 68 and LOP y to row 69.
            Do While j <= 9
                ' The x values are parsed as whole numbers and stored unscaled. An empty or
                ' non-numeric box makes the parse throw, and a negative number overflows UInt16;
                ' either way the function returns False.
                Parameter_array_103(62 + (2 * j), 1) = Convert.ToUInt16(Int32.Parse(InputSensorCalib.tbLOPx(j).Text))
                ' The y values may have decimals. Every point of a table uses the scale factor of
                ' that table's first y row (63, 83 or 103). Double.Parse reads the text using the
                ' current culture's decimal separator.
                Parameter_array_103(63 + (2 * j), 1) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(j).Text) * Parameter_array_103(63, 5))
                ' Engine Temp Input.
                Parameter_array_103(82 + (2 * j), 1) = Convert.ToUInt16(Int32.Parse(InputSensorCalib.tbETx(j).Text))
                Parameter_array_103(83 + (2 * j), 1) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbETy(j).Text) * Parameter_array_103(83, 5))

                'fls
                Parameter_array_103(102 + (2 * j), 1) = Convert.ToUInt16(Int32.Parse(InputSensorCalib.tbFLSx(j).Text))
                Parameter_array_103(103 + (2 * j), 1) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(j).Text) * Parameter_array_103(103, 5))
                j = j + 1
            Loop

            ' Output Configuration
            ' DO-A
            Parameter_array_103(122, 1) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 14)
            Parameter_array_103(123, 1) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 30)
            'DO-B
            Parameter_array_103(124, 1) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 14)
            Parameter_array_103(125, 1) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 30)
            'DO-C
            Parameter_array_103(126, 1) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 14)
            Parameter_array_103(127, 1) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 30)
            'DO-D
            Parameter_array_103(128, 1) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 14)
            Parameter_array_103(129, 1) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 30)
            'DO-E
            Parameter_array_103(130, 1) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 14)
            Parameter_array_103(131, 1) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 30)
            'DO-F
            Parameter_array_103(132, 1) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 14)
            Parameter_array_103(133, 1) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 30)

            ' Timer Configurations
            Parameter_array_103(134, 1) = Convert.ToUInt16(frmTimers1.udCrankTime.Value * Parameter_array_103(134, 5))
            Parameter_array_103(135, 1) = Convert.ToUInt16(frmTimers1.udCrankRest.Value * Parameter_array_103(135, 5))
            Parameter_array_103(136, 1) = Convert.ToUInt16(frmTimers1.udMonOn.Value * Parameter_array_103(136, 5))
            Parameter_array_103(137, 1) = Convert.ToUInt16(frmTimers1.udMainsTrans.Value * Parameter_array_103(137, 5))
            Parameter_array_103(138, 1) = Convert.ToUInt16(frmTimers1.udGenTrans.Value * Parameter_array_103(138, 5))
            Parameter_array_103(139, 1) = Convert.ToUInt16(frmTimers1.udWarmupDelay.Value * Parameter_array_103(139, 5))
            Parameter_array_103(140, 1) = Convert.ToUInt16(frmTimers1.udStartDelay.Value * Parameter_array_103(140, 5))
            Parameter_array_103(141, 1) = Convert.ToUInt16(frmTimers1.udReturnDelay.Value * Parameter_array_103(141, 5))
            Parameter_array_103(142, 1) = Convert.ToUInt16(frmTimers1.udCoolTime.Value * Parameter_array_103(142, 5))
            Parameter_array_103(143, 1) = Convert.ToUInt16(frmTimers1.udStopSol.Value * Parameter_array_103(143, 5))
            Parameter_array_103(144, 1) = Convert.ToUInt16(frmTimers1.udFailStop.Value * Parameter_array_103(144, 5))
            Parameter_array_103(145, 1) = Convert.ToUInt16(frmTimers1.udTransTime.Value * Parameter_array_103(145, 5))
            Parameter_array_103(146, 1) = Convert.ToUInt16(frmTimers1.udPowerSave.Value * Parameter_array_103(146, 5))
            Parameter_array_103(147, 1) = Convert.ToUInt16(frmTimers1.udPageDisplay.Value * Parameter_array_103(147, 5))
            Parameter_array_103(148, 1) = Convert.ToUInt16(frmTimers1.udDeepSleep.Value * Parameter_array_103(148, 5))

            'Generator Parameter  configuration
            If frmGenerator1.rbAltFitYes.Checked = True And frmGenerator1.rbAltFitNo.Checked = False Then
                Parameter_array_103(149, 1) = 1
            ElseIf (frmGenerator1.rbAltFitNo.Checked = True And frmGenerator1.rbAltFitYes.Checked = False) Then
                Parameter_array_103(149, 1) = 0
            End If
            ' The selected pole count is halved and reduced by one, so "2" gives 0, "4" gives 1
            ' and "6" gives 2. The division produces a floating-point value, and CInt rounds it to
            ' the nearest integer with halves going to even.
            Parameter_array_103(150, 1) = CInt(Convert.ToUInt16(frmGenerator1.cbPoles.SelectedItem.ToString) / 2 - 1)
            Parameter_array_103(151, 1) = GetIntegerFromString(frmGenerator1.cbACSys.SelectedItem.ToString, 19)
            Parameter_array_103(152, 1) = Convert.ToUInt16(frmGenerator1.udLoadVolt.Value * Parameter_array_103(152, 5))
            Parameter_array_103(153, 1) = Convert.ToUInt16(frmGenerator1.udLoadFreq.Value * Parameter_array_103(153, 5))
            Parameter_array_103(154, 1) = GetIntegerFromString(frmGenerator1.cbDGPhaseSeq.SelectedItem.ToString, 34)
            Parameter_array_103(155, 1) = Convert.ToUInt16(frmGenerator1.cbAltPhRevDetection.CheckState)
            Parameter_array_103(156, 1) = Convert.ToUInt16(frmGenerator1.chUVShut.CheckState)
            Parameter_array_103(157, 1) = Convert.ToUInt16(frmGenerator1.udUVShutTh.Value * Parameter_array_103(157, 5))
            Parameter_array_103(158, 1) = Convert.ToUInt16(frmGenerator1.chUVWar.CheckState)
            ' Each warning threshold uses the scale factor of the shutdown threshold just above
            ' it: undervoltage uses row 157, overvoltage row 161, underfrequency row 165 and
            ' overfrequency row 169.
            Parameter_array_103(159, 1) = Convert.ToUInt16(frmGenerator1.udUVWarTh.Value * Parameter_array_103(157, 5))
            Parameter_array_103(160, 1) = Convert.ToUInt16(frmGenerator1.chOVShut.CheckState)
            Parameter_array_103(161, 1) = Convert.ToUInt16(frmGenerator1.udOVShutTh.Value * Parameter_array_103(161, 5))
            Parameter_array_103(162, 1) = Convert.ToUInt16(frmGenerator1.chOVWar.CheckState)
            Parameter_array_103(163, 1) = Convert.ToUInt16(frmGenerator1.udOVWarTh.Value * Parameter_array_103(161, 5))
            Parameter_array_103(164, 1) = Convert.ToUInt16(frmGenerator1.chUFShut.CheckState)
            Parameter_array_103(165, 1) = Convert.ToUInt16(frmGenerator1.udUFShutTh.Value * Parameter_array_103(165, 5))
            Parameter_array_103(166, 1) = Convert.ToUInt16(frmGenerator1.chUFWar.CheckState)
            Parameter_array_103(167, 1) = Convert.ToUInt16(frmGenerator1.udUFWarTh.Value * Parameter_array_103(165, 5))

            Parameter_array_103(168, 1) = Convert.ToUInt16(frmGenerator1.chOFShut.CheckState)
            Parameter_array_103(169, 1) = Convert.ToUInt16(frmGenerator1.udOFShutTh.Value * Parameter_array_103(169, 5))
            Parameter_array_103(170, 1) = Convert.ToUInt16(frmGenerator1.chOFWar.CheckState)
            Parameter_array_103(171, 1) = Convert.ToUInt16(frmGenerator1.udOFWarTh.Value * Parameter_array_103(169, 5))

            Parameter_array_103(172, 1) = Convert.ToUInt16(frmGenerator1.udCTPri.Value * Parameter_array_103(172, 5))
            Parameter_array_103(173, 1) = Convert.ToUInt16(frmGenerator1.udFLRate.Value * Parameter_array_103(173, 5))
            Parameter_array_103(174, 1) = Convert.ToUInt16(frmGenerator1.udOCTh.Value * Parameter_array_103(174, 5))
            Parameter_array_103(175, 1) = Convert.ToUInt16(frmGenerator1.udOCDelay.Value * Parameter_array_103(175, 5))
            Parameter_array_103(176, 1) = GetIntegerFromString(frmGenerator1.cbOCAction.SelectedItem.ToString, 24)

            Parameter_array_103(177, 1) = GetIntegerFromString(frmGenerator1.cbCTLoc.SelectedItem.ToString, 32)
            Parameter_array_103(178, 1) = Convert.ToUInt16(frmGenerator1.udGenRate.Value * Parameter_array_103(178, 5))
            Parameter_array_103(179, 1) = Convert.ToUInt16(frmGenerator1.udLoadMonTh.Value * Parameter_array_103(179, 5))
            Parameter_array_103(180, 1) = Convert.ToUInt16(frmGenerator1.udOLDelay.Value * Parameter_array_103(180, 5))
            Parameter_array_103(181, 1) = GetIntegerFromString(frmGenerator1.cbOLAction.SelectedItem.ToString, 23)
            ' Mains  parameter configuration
            Parameter_array_103(182, 1) = Convert.ToUInt16(frmMains.chMainsEnable.CheckState)

            ' The mains low and high limits (rows 186 and 187) are written before rows 183 to 185.
            ' Since each row is written once, this order has no effect on the result.
            Parameter_array_103(186, 1) = Convert.ToUInt16(frmMains.udMainsLow.Value * Parameter_array_103(186, 5))
            Parameter_array_103(187, 1) = Convert.ToUInt16(frmMains.udMainsHigh.Value * Parameter_array_103(187, 5))


            Parameter_array_103(183, 1) = GetIntegerFromString(frmMains.cbMainsSys.SelectedItem.ToString, 19)
            Parameter_array_103(184, 1) = Convert.ToUInt16(frmMains.cbPhaseRevDetect.CheckState)
            Parameter_array_103(185, 1) = GetIntegerFromString(frmMains.cbPhaseRotAct.SelectedItem.ToString, 26)

            ' Engine paramter configuration
            Parameter_array_103(188, 1) = Convert.ToUInt16(frmEngine1.udStartAttempts.Value * Parameter_array_103(188, 5))
            Parameter_array_103(189, 1) = Convert.ToUInt16(frmEngine1.chDisOil.CheckState)
            Parameter_array_103(190, 1) = Convert.ToUInt16(frmEngine1.udDisOilTh.Value * Parameter_array_103(190, 5))
            Parameter_array_103(191, 1) = Convert.ToUInt16(frmEngine1.chPresMonStart.CheckState)
            Parameter_array_103(192, 1) = Convert.ToUInt16(frmEngine1.chDisOilSwitch.CheckState)
            Parameter_array_103(193, 1) = Convert.ToUInt16(frmEngine1.udPresTranTime.Value * Parameter_array_103(193, 5))
            Parameter_array_103(194, 1) = Convert.ToUInt16(frmEngine1.udDisFreq.Value * Parameter_array_103(194, 5))
            Parameter_array_103(195, 1) = Convert.ToUInt16(frmEngine1.udDisSpeed.Value * Parameter_array_103(195, 5))
            ' Rows 196 to 198 hold the speed source selection, the tooth count and a frequency
            ' value, each written from its own control. The two numeric values are scaled by the
            ' factors in their own rows.
            Parameter_array_103(196, 1) = GetIntegerFromString(frmEngine1.cbEngineSpeed.SelectedItem.ToString, 37)
            Parameter_array_103(197, 1) = Convert.ToUInt16(frmEngine1.udTeeth.Value * Parameter_array_103(197, 5))
            Parameter_array_103(198, 1) = Convert.ToUInt16(frmEngine1.udWpointFreq.Value * Parameter_array_103(198, 5))
            Parameter_array_103(199, 1) = Convert.ToUInt16(frmEngine1.chUSShut.CheckState)
            Parameter_array_103(200, 1) = Convert.ToUInt16(frmEngine1.udUSShutTh.Value * Parameter_array_103(200, 5))
            Parameter_array_103(201, 1) = Convert.ToUInt16(frmEngine1.udUSShutDelay.Value * Parameter_array_103(201, 5))
            Parameter_array_103(202, 1) = Convert.ToUInt16(frmEngine1.udOSShutTh.Value * Parameter_array_103(202, 5))
            Parameter_array_103(203, 1) = Convert.ToUInt16(frmEngine1.udOSShutDelay.Value * Parameter_array_103(203, 5))
            Parameter_array_103(204, 1) = GetIntegerFromString(frmEngine1.cbLowBatAction.SelectedItem.ToString, 23)
            Parameter_array_103(205, 1) = Convert.ToUInt16(frmEngine1.udLowBatTh.Value * Parameter_array_103(205, 5))
            Parameter_array_103(206, 1) = Convert.ToUInt16(frmEngine1.udLowBatDelay.Value * Parameter_array_103(206, 5))
            Parameter_array_103(207, 1) = GetIntegerFromString(frmEngine1.cbHighBatAction.SelectedItem.ToString, 23)
            Parameter_array_103(208, 1) = Convert.ToUInt16(frmEngine1.udHighBatTh.Value * Parameter_array_103(208, 5))
            Parameter_array_103(209, 1) = Convert.ToUInt16(frmEngine1.udHighBatDelay.Value * Parameter_array_103(209, 5))
            Parameter_array_103(210, 1) = GetIntegerFromString(frmEngine1.cbCAAction.SelectedItem.ToString, 23)
            Parameter_array_103(211, 1) = Convert.ToUInt16(frmEngine1.udCAFailTh.Value * Parameter_array_103(211, 5))
            Parameter_array_103(212, 1) = Convert.ToUInt16(frmEngine1.udCADelay.Value * Parameter_array_103(212, 5))
            ' Rows 213 to 222 are not written anywhere in this function. They keep their earlier
            ' values, which the final loop still copies into column 0.
            Parameter_array_103(223, 1) = Convert.ToUInt16(frmEngine1.udPHTime.Value * Parameter_array_103(223, 5))
            Parameter_array_103(224, 1) = Convert.ToUInt16(frmEngine1.chPHTempEn.CheckState)
            Parameter_array_103(225, 1) = Convert.ToUInt16(frmEngine1.udPHTemp.Value * Parameter_array_103(225, 5))

            'Maintainence parameter configuration
            Parameter_array_103(227, 1) = Convert.ToUInt16(frmMaintenance.udOilFilter.Value * Parameter_array_103(227, 5))
            Parameter_array_103(226, 1) = GetIntegerFromString(frmMaintenance.cbOilAction.SelectedItem.ToString, 25)
            Parameter_array_103(229, 1) = Convert.ToUInt16(frmMaintenance.udAirFilter.Value * Parameter_array_103(229, 5))
            Parameter_array_103(228, 1) = GetIntegerFromString(frmMaintenance.cbAirAction.SelectedItem.ToString, 25)
            Parameter_array_103(231, 1) = Convert.ToUInt16(frmMaintenance.udFuelFilter.Value * Parameter_array_103(231, 5))
            Parameter_array_103(230, 1) = GetIntegerFromString(frmMaintenance.cbFuelAction.SelectedItem.ToString, 25)

            ' Governor Parameter
            Parameter_array_103(232, 1) = Convert.ToUInt16(frmGovernor1.udActSpeed.Value * Parameter_array_103(232, 5))
            Parameter_array_103(233, 1) = GetIntegerFromString(frmGovernor1.cbActDir.SelectedItem.ToString, 34)
            Parameter_array_103(234, 1) = GetIntegerFromString(frmGovernor1.cbGovMode.SelectedItem.ToString, 41)
            Parameter_array_103(235, 1) = Convert.ToUInt16(frmGovernor1.udCrankBoost.Value * Parameter_array_103(235, 5))
            Parameter_array_103(236, 1) = Convert.ToUInt16(frmGovernor1.udGenSetSpeed.Value * Parameter_array_103(236, 5))
            Parameter_array_103(237, 1) = Convert.ToUInt16(frmGovernor1.udGenPIDKp.Value * Parameter_array_103(237, 5))
            Parameter_array_103(238, 1) = Convert.ToUInt16(frmGovernor1.udGenPIDKi.Value * Parameter_array_103(238, 5))
            Parameter_array_103(239, 1) = Convert.ToUInt16(frmGovernor1.udGenPIDKd.Value * Parameter_array_103(239, 5))
            Parameter_array_103(240, 1) = Convert.ToUInt16(frmGovernor1.udGenDither.Value * Parameter_array_103(240, 5))
            Parameter_array_103(241, 1) = Convert.ToUInt16(frmGovernor1.udGenGSTrigger.Value * Parameter_array_103(241, 5))
            Parameter_array_103(242, 1) = Convert.ToUInt16(frmGovernor1.udGenLoadFact.Value * Parameter_array_103(242, 5))
            Parameter_array_103(243, 1) = Convert.ToUInt16(frmGovernor1.udGenUnloadFact.Value * Parameter_array_103(243, 5))
            Parameter_array_103(244, 1) = Convert.ToUInt16(frmGovernor1.udEngSetSpeed.Value * Parameter_array_103(244, 5))
            Parameter_array_103(245, 1) = Convert.ToUInt16(frmGovernor1.udEngPIDKp.Value * Parameter_array_103(245, 5))
            Parameter_array_103(246, 1) = Convert.ToUInt16(frmGovernor1.udEngPIDKi.Value * Parameter_array_103(246, 5))
            Parameter_array_103(247, 1) = Convert.ToUInt16(frmGovernor1.udEngPIDKd.Value * Parameter_array_103(247, 5))
            Parameter_array_103(248, 1) = Convert.ToUInt16(frmGovernor1.udEngDither.Value * Parameter_array_103(248, 5))
            Parameter_array_103(249, 1) = Convert.ToUInt16(frmGovernor1.udEngGSTrigger.Value * Parameter_array_103(249, 5))
            Parameter_array_103(250, 1) = Convert.ToUInt16(frmGovernor1.udEngLoadFact.Value * Parameter_array_103(250, 5))
            Parameter_array_103(251, 1) = Convert.ToUInt16(frmGovernor1.udEngUnloadFact.Value * Parameter_array_103(251, 5))

            ' The copy runs only after every write above has succeeded. It moves rows 0 to 292
            ' from column 1 into column 0, including the unwritten rows 213 to 222.
            i = 0
            Do While i <= 292
                Parameter_array_103(i, 0) = Parameter_array_103(i, 1)
                i = i + 1
            Loop
            Return True
        Catch ex As Exception
            ' The exception is discarded, so a caller only learns that finalising failed, not
            ' which control caused it.
            Return False
        End Try
    End Function

End Module
