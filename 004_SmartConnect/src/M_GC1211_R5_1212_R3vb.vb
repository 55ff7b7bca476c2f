' Gathers every setting entered across the configuration forms and encodes it into the shared
' two-dimensional table ParameterArray_GC1211_R5_GC1212_R3, writing each encoded value into column
' 0 of its row. Numeric boxes are multiplied by a per-row factor already held in column 5 of the
' table and rounded to an unsigned 16-bit integer. Check boxes become their CheckState number, and
' list boxes pass their selected text with a selector number to GetIntegerFromString. It then
' rebuilds the ten fixed-width text slots of Aux_Inputs_Strings from the input names and the
' profile ID. Column 5 must be filled and every list box must have a selection before the call,
' since any exception stops the work and the function reports False.
Partial Module M_GC1211_R5_1212_R3vb
    ''' <summary>
    ''' Returns True once every row and text slot has been written, otherwise False. Rows are
    ''' written in place as the code runs, so after an early stop the rows assigned before the
    ''' failure already hold new values while later rows keep their old ones. Callers should treat a
    ''' False result as a table in a mixed state, not an untouched one.
    ''' </summary>
    Public Function FinaliseConfiguration_GC1212_GC1211() As Boolean

        ' One Try block covers everything, so any failure ends the method with False instead of an
        ' exception: an empty list selection, unparsable text, a string too short for ElementAt,
        ' or a scaled value outside 0 to 65535.
        Try
           

            ' Each list box's SelectedItem must be set: with no selection it is Nothing, ToString
            ' throws, and the method returns False. The second argument to GetIntegerFromString
            ' varies by list kind and is reused for lists of the same kind, such as 23 for several
            ' alarm action boxes further down.
            ParameterArray_GC1211_R5_GC1212_R3(0, 0) = GetIntegerFromString(Module1.cbLanguage.SelectedItem.ToString, 21)
            ParameterArray_GC1211_R5_GC1212_R3(1, 0) = GetIntegerFromString(Module1.cbSMode.SelectedItem.ToString, 33)
            ' Convert.ToUInt16 on a CheckState gives the enumeration's number: 0 for Unchecked, 1
            ' for Checked and 2 for Indeterminate, so a three-state box can store 2 here.
            ParameterArray_GC1211_R5_GC1212_R3(2, 0) = Convert.ToUInt16(Module1.chLTest.CheckState)
            ParameterArray_GC1211_R5_GC1212_R3(3, 0) = Convert.ToUInt16(Module1.chExtEventLog.CheckState)
            ParameterArray_GC1211_R5_GC1212_R3(4, 0) = Convert.ToUInt16(Module1.chDeepSleepEn.CheckState)
            ' Contrast is the only numeric box in this block converted to a signed Int16 and not
            ' multiplied by a column-5 factor; the Decimal is rounded to the nearest whole number
            ' with halves going to the even neighbour, so 4.5 becomes 4.
            ParameterArray_GC1211_R5_GC1212_R3(5, 0) = Convert.ToInt16(Module1.udContrast.Value)
            ParameterArray_GC1211_R5_GC1212_R3(6, 0) = Convert.ToUInt16(Module1.chPSave.CheckState)
            ' i is the counter for the loop that resets the ten name slots near the end; nrSpace
            ' is the column at which each name is written into its slot.
            Dim i As UInt16
            Dim nrSpace As Integer
            ' The engine number fills rows 271 to 282, one row for each of the first twelve
            ' characters of mtEngNo.Text. Convert.ToInt16 on a Char stores the character's UTF-16
            ' code, not its digit value, so '7' is stored as 55 and 'A' as 65. A text shorter than
            ' twelve characters makes ElementAt throw, which returns False.
            For k As Integer = 0 To 11
                ParameterArray_GC1211_R5_GC1212_R3(271 + k, 0) = Convert.ToInt16(Module1.mtEngNo.Text.ElementAt(k))
            Next
            ' The three phone numbers take ten rows each: server 283 to 292, dealer 293 to 302,
            ' owner 303 to 312. Unlike the engine number, Val on a single Char yields its digit
            ' value, so '7' is stored as 7 and any non-digit such as a space or a dash as 0. Each
            ' text must hold at least ten characters or ElementAt throws.
            For k As Integer = 0 To 9
                ParameterArray_GC1211_R5_GC1212_R3(283 + k, 0) = Val(Module1.mtServerPh.Text.ElementAt(k))
            Next
            For k As Integer = 0 To 9
                ParameterArray_GC1211_R5_GC1212_R3(293 + k, 0) = Val(Module1.mtDealerPh.Text.ElementAt(k))
            Next
            For k As Integer = 0 To 9
                ParameterArray_GC1211_R5_GC1212_R3(303 + k, 0) = Val(Module1.mtOwnerPh.Text.ElementAt(k))
            Next
            ParameterArray_GC1211_R5_GC1212_R3(7, 0) = GetIntegerFromString(Module1.cbCommMode.SelectedItem.ToString, 39)
            ' Val reads the leading number of the text and stops at the first character it cannot
            ' use, so "12x" gives 12 and an empty box gives 0. CInt then rounds to the nearest
            ' integer with halves going to even, so "2.5" becomes 2.
            ParameterArray_GC1211_R5_GC1212_R3(8, 0) = CInt(Val(Module1.tbMBSlave.Text))
            ParameterArray_GC1211_R5_GC1212_R3(9, 0) = GetIntegerFromString(Module1.cbMBBaudrate.SelectedItem.ToString, 40)

            ' ################################################################################################################## 
            '                       Secțiunea pentru setarile fiecărei condiții de alarmă
            ' ##################################################################################################################

            ParameterArray_GC1211_R5_GC1212_R3(10, 0) = GetIntegerFromString(InputSensorCalib.cbLowAction.SelectedItem.ToString, 23)
            ' Scaled values all follow one pattern: the control's value times the factor in column
            ' 5 of the row, then Convert.ToUInt16 rounds to the nearest integer (halves to even)
            ' and throws for results below 0 or above 65535. With a factor of 10, a threshold of
            ' 2.35 gives 23.5 and is stored as 24; a factor of 0 stores 0 whatever the box shows.
            ParameterArray_GC1211_R5_GC1212_R3(11, 0) = Convert.ToUInt16(InputSensorCalib.udLowThres.Value * ParameterArray_GC1211_R5_GC1212_R3(11, 5))
            ParameterArray_GC1211_R5_GC1212_R3(12, 0) = Convert.ToUInt16(InputSensorCalib.chOilAlarm.CheckState)


            ' The low oil, temperature and radiator action boxes in this section all pass selector
            ' 23.
            ParameterArray_GC1211_R5_GC1212_R3(13, 0) = GetIntegerFromString(InputSensorCalib.cbTempAction.SelectedItem.ToString, 23)
            ParameterArray_GC1211_R5_GC1212_R3(14, 0) = Convert.ToUInt16(InputSensorCalib.udTempThres.Value * ParameterArray_GC1211_R5_GC1212_R3(14, 5))
            ParameterArray_GC1211_R5_GC1212_R3(15, 0) = Convert.ToUInt16(InputSensorCalib.chTempAlarm.CheckState)

            ParameterArray_GC1211_R5_GC1212_R3(16, 0) = Convert.ToUInt16(InputSensorCalib.chFuelShutdown.CheckState)
            ParameterArray_GC1211_R5_GC1212_R3(17, 0) = Convert.ToUInt16(InputSensorCalib.udFuelThresh.Value * ParameterArray_GC1211_R5_GC1212_R3(17, 5))
            ParameterArray_GC1211_R5_GC1212_R3(18, 0) = Convert.ToUInt16(InputSensorCalib.chFuelWarning.CheckState)
            ' The fuel warning threshold is multiplied by row 17's factor, so it is encoded on the
            ' same scale as the fuel threshold above it; row 19's own factor is not read here.
            ParameterArray_GC1211_R5_GC1212_R3(19, 0) = Convert.ToUInt16(InputSensorCalib.udFuelWarThresh.Value * ParameterArray_GC1211_R5_GC1212_R3(17, 5))
            ParameterArray_GC1211_R5_GC1212_R3(20, 0) = Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * ParameterArray_GC1211_R5_GC1212_R3(20, 5))
            ParameterArray_GC1211_R5_GC1212_R3(21, 0) = Convert.ToUInt16(InputSensorCalib.chFuelAlarm.CheckState)
            ParameterArray_GC1211_R5_GC1212_R3(22, 0) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * ParameterArray_GC1211_R5_GC1212_R3(22, 5))
            'Radiator Temp Alarm Trip Based on:
            ParameterArray_GC1211_R5_GC1212_R3(23, 0) = GetIntegerFromString(InputSensorCalib.cbRadAction.SelectedItem.ToString, 23)


            ' ################################################################################################################## 
            '                       Section for digital inputs
            ' ##################################################################################################################
            'Digital input A

            ParameterArray_GC1211_R5_GC1212_R3(24, 0) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 2)
            ' Each digital input takes five consecutive rows in the order source, polarity,
            ' action, activation and delay: A uses 24 to 28, B 29 to 33, C 34 to 38, D 39 to 43
            ' and E 44 to 48, with selectors 2, 29, 24 and 6 for the four lists.
            ParameterArray_GC1211_R5_GC1212_R3(25, 0) = GetIntegerFromString(DigitalInputs.cbDIAPolarity.SelectedItem.ToString, 29)
            ParameterArray_GC1211_R5_GC1212_R3(26, 0) = GetIntegerFromString(DigitalInputs.cbDIAAction.SelectedItem.ToString, 24)
            ParameterArray_GC1211_R5_GC1212_R3(27, 0) = GetIntegerFromString(DigitalInputs.cbDIAActiv.SelectedItem.ToString, 6)
            ' The delay is scaled by row 28's factor, and inputs B through H reuse that same
            ' factor, so all eight input delays share one scale.
            ParameterArray_GC1211_R5_GC1212_R3(28, 0) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * ParameterArray_GC1211_R5_GC1212_R3(28, 5))
            'Digital input B
            ParameterArray_GC1211_R5_GC1212_R3(29, 0) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 2)
            ParameterArray_GC1211_R5_GC1212_R3(30, 0) = GetIntegerFromString(DigitalInputs.cbDIBPolarity.SelectedItem.ToString, 29)
            ParameterArray_GC1211_R5_GC1212_R3(31, 0) = GetIntegerFromString(DigitalInputs.cbDIBAction.SelectedItem.ToString, 24)
            ParameterArray_GC1211_R5_GC1212_R3(32, 0) = GetIntegerFromString(DigitalInputs.cbDIBActiv.SelectedItem.ToString, 6)
            ParameterArray_GC1211_R5_GC1212_R3(33, 0) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * ParameterArray_GC1211_R5_GC1212_R3(28, 5))
            'Digital input C
            ParameterArray_GC1211_R5_GC1212_R3(34, 0) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 2)
            ParameterArray_GC1211_R5_GC1212_R3(35, 0) = GetIntegerFromString(DigitalInputs.cbDICPolarity.SelectedItem.ToString, 29)
            ParameterArray_GC1211_R5_GC1212_R3(36, 0) = GetIntegerFromString(DigitalInputs.cbDICAction.SelectedItem.ToString, 24)
            ParameterArray_GC1211_R5_GC1212_R3(37, 0) = GetIntegerFromString(DigitalInputs.cbDICActiv.SelectedItem.ToString, 6)
            ParameterArray_GC1211_R5_GC1212_R3(38, 0) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * ParameterArray_GC1211_R5_GC1212_R3(28, 5))
            'Digital input D
            ParameterArray_GC1211_R5_GC1212_R3(39, 0) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 2)
            ParameterArray_GC1211_R5_GC1212_R3(40, 0) = GetIntegerFromString(DigitalInputs.cbDIDPolarity.SelectedItem.ToString, 29)
            ParameterArray_GC1211_R5_GC1212_R3(41, 0) = GetIntegerFromString(DigitalInputs.cbDIDAction.SelectedItem.ToString, 24)
            ParameterArray_GC1211_R5_GC1212_R3(42, 0) = GetIntegerFromString(DigitalInputs.cbDIDActiv.SelectedItem.ToString, 6)
            ParameterArray_GC1211_R5_GC1212_R3(43, 0) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * ParameterArray_GC1211_R5_GC1212_R3(28, 5))
            'Digital input E
            ParameterArray_GC1211_R5_GC1212_R3(44, 0) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 2)
            ParameterArray_GC1211_R5_GC1212_R3(45, 0) = GetIntegerFromString(DigitalInputs.cbDIEPolarity.SelectedItem.ToString, 29)
            ParameterArray_GC1211_R5_GC1212_R3(46, 0) = GetIntegerFromString(DigitalInputs.cbDIEAction.SelectedItem.ToString, 24)
            ParameterArray_GC1211_R5_GC1212_R3(47, 0) = GetIntegerFromString(DigitalInputs.cbDIEActiv.SelectedItem.ToString, 6)
            ParameterArray_GC1211_R5_GC1212_R3(48, 0) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * ParameterArray_GC1211_R5_GC1212_R3(28, 5))
            'Analog input sources
            ParameterArray_GC1211_R5_GC1212_R3(49, 0) = GetIntegerFromString(InputSensorCalib.cbAnaLOPSource.SelectedItem.ToString, 7)
            ' The three analog source rows are 49, 55 and 61, each placed just before the five-row
            ' block of digital input F (50 to 54), G (56 to 60) or H (62 to 66). Writing them
            ' here, out of numerical order, has no effect because each row is assigned directly.
            ParameterArray_GC1211_R5_GC1212_R3(55, 0) = GetIntegerFromString(InputSensorCalib.cbEngTempSource.SelectedItem.ToString, 8)
            ParameterArray_GC1211_R5_GC1212_R3(61, 0) = GetIntegerFromString(InputSensorCalib.cbAnaFLSSource.SelectedItem.ToString, 9)
            'Digital input F
            ParameterArray_GC1211_R5_GC1212_R3(50, 0) = GetIntegerFromString(InputSensorCalib.cbDIFSource.SelectedItem.ToString, 2)
            ' Inputs F, G and H read their controls from InputSensorCalib rather than
            ' DigitalInputs, but keep the same five-row order and selector numbers as A to E.
            ParameterArray_GC1211_R5_GC1212_R3(51, 0) = GetIntegerFromString(InputSensorCalib.cbDIFPolarity.SelectedItem.ToString, 29)
            ParameterArray_GC1211_R5_GC1212_R3(52, 0) = GetIntegerFromString(InputSensorCalib.cbDIFAction.SelectedItem.ToString, 24)
            ParameterArray_GC1211_R5_GC1212_R3(53, 0) = GetIntegerFromString(InputSensorCalib.cbDIFActiv.SelectedItem.ToString, 6)
            ParameterArray_GC1211_R5_GC1212_R3(54, 0) = Convert.ToUInt16(InputSensorCalib.udDIFDelay.Value * ParameterArray_GC1211_R5_GC1212_R3(28, 5))
            'Digital input G
            ParameterArray_GC1211_R5_GC1212_R3(56, 0) = GetIntegerFromString(InputSensorCalib.cbDIGSource.SelectedItem.ToString, 2)
            ParameterArray_GC1211_R5_GC1212_R3(57, 0) = GetIntegerFromString(InputSensorCalib.cbDIGPolarity.SelectedItem.ToString, 29)
            ParameterArray_GC1211_R5_GC1212_R3(58, 0) = GetIntegerFromString(InputSensorCalib.cbDIGAction.SelectedItem.ToString, 24)
            ParameterArray_GC1211_R5_GC1212_R3(59, 0) = GetIntegerFromString(InputSensorCalib.cbDIGActiv.SelectedItem.ToString, 6)
            ParameterArray_GC1211_R5_GC1212_R3(60, 0) = Convert.ToUInt16(InputSensorCalib.udDIGDelay.Value * ParameterArray_GC1211_R5_GC1212_R3(28, 5))
            'Digital input H
            ParameterArray_GC1211_R5_GC1212_R3(62, 0) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 2)
            ParameterArray_GC1211_R5_GC1212_R3(63, 0) = GetIntegerFromString(InputSensorCalib.cbDIHPolarity.SelectedItem.ToString, 29)
            ParameterArray_GC1211_R5_GC1212_R3(64, 0) = GetIntegerFromString(InputSensorCalib.cbDIHAction.SelectedItem.ToString, 24)
            ParameterArray_GC1211_R5_GC1212_R3(65, 0) = GetIntegerFromString(InputSensorCalib.cbDIHActiv.SelectedItem.ToString, 6)
            ParameterArray_GC1211_R5_GC1212_R3(66, 0) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * ParameterArray_GC1211_R5_GC1212_R3(28, 5))

            ' ##################################################################################################################
            '                       Section for Analog input & sensor calibration    --------->  de avut grija la UIConfiguration
            ' ##################################################################################################################
            Dim i1 As Integer
            ' Each of the three sensor curves gets ten points, stored as x, y pairs on consecutive
            ' rows: oil pressure in 67 to 86, engine temperature in 87 to 106 and fuel level in
            ' 107 to 126. For i1 = 3 the pairs land in rows 73 and 74, 93 and 94, and 113 and 114.
            For i1 = 0 To 9
                ' x values go through Integer.Parse, so a blank box or one with a decimal point
                ' throws and the method returns False; a negative number parses but then fails in
                ' Convert.ToUInt16.
                ParameterArray_GC1211_R5_GC1212_R3(67 + 2 * i1, 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(i1).Text))
                ' y values are parsed as Double using the current culture's decimal separator. All
                ' ten are scaled by the factor of their curve's first y row (68, 88 or 108), so
                ' the points of one curve share one scale.
                ParameterArray_GC1211_R5_GC1212_R3(68 + 2 * i1, 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(i1).Text) * ParameterArray_GC1211_R5_GC1212_R3(68, 5))
                ParameterArray_GC1211_R5_GC1212_R3(87 + 2 * i1, 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(i1).Text))
                ParameterArray_GC1211_R5_GC1212_R3(88 + 2 * i1, 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbETy(i1).Text) * ParameterArray_GC1211_R5_GC1212_R3(88, 5))
                ParameterArray_GC1211_R5_GC1212_R3(107 + 2 * i1, 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(i1).Text))
                ParameterArray_GC1211_R5_GC1212_R3(108 + 2 * i1, 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(i1).Text) * ParameterArray_GC1211_R5_GC1212_R3(108, 5))
            Next

            ' ################################################################################################################## 
            '                       Section for Configureatble output options
            ' ##################################################################################################################
            ParameterArray_GC1211_R5_GC1212_R3(132, 0) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 15)
            ' Each of the six outputs A to F takes a source row followed by a polarity row, from
            ' 132 up to 143, using selector 15 for sources and 30 for polarities.
            ParameterArray_GC1211_R5_GC1212_R3(133, 0) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 30)
            ParameterArray_GC1211_R5_GC1212_R3(134, 0) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 15)
            ParameterArray_GC1211_R5_GC1212_R3(135, 0) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 30)
            ParameterArray_GC1211_R5_GC1212_R3(136, 0) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 15)
            ParameterArray_GC1211_R5_GC1212_R3(137, 0) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 30)
            ParameterArray_GC1211_R5_GC1212_R3(138, 0) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 15)
            ParameterArray_GC1211_R5_GC1212_R3(139, 0) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 30)
            ParameterArray_GC1211_R5_GC1212_R3(140, 0) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 15)
            ParameterArray_GC1211_R5_GC1212_R3(141, 0) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 30)
            ParameterArray_GC1211_R5_GC1212_R3(142, 0) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 15)
            ParameterArray_GC1211_R5_GC1212_R3(143, 0) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 30)

            ' ##################################################################################################################
            '                               -----------------------> Timers  
            ' ##################################################################################################################
            ParameterArray_GC1211_R5_GC1212_R3(144, 0) = Convert.ToUInt16(frmTimers1.udCrankTime.Value * ParameterArray_GC1211_R5_GC1212_R3(144, 5))
            ParameterArray_GC1211_R5_GC1212_R3(145, 0) = Convert.ToUInt16(frmTimers1.udCrankRest.Value * ParameterArray_GC1211_R5_GC1212_R3(145, 5))
            ParameterArray_GC1211_R5_GC1212_R3(146, 0) = Convert.ToUInt16(frmTimers1.udMonOn.Value * ParameterArray_GC1211_R5_GC1212_R3(146, 5))
            ParameterArray_GC1211_R5_GC1212_R3(147, 0) = Convert.ToUInt16(frmTimers1.udMainsTrans.Value * ParameterArray_GC1211_R5_GC1212_R3(147, 5))
            ParameterArray_GC1211_R5_GC1212_R3(148, 0) = Convert.ToUInt16(frmTimers1.udGenTrans.Value * ParameterArray_GC1211_R5_GC1212_R3(148, 5))
            ParameterArray_GC1211_R5_GC1212_R3(149, 0) = Convert.ToUInt16(frmTimers1.udWarmupDelay.Value * ParameterArray_GC1211_R5_GC1212_R3(149, 5))
            ParameterArray_GC1211_R5_GC1212_R3(150, 0) = Convert.ToUInt16(frmTimers1.udStartDelay.Value * ParameterArray_GC1211_R5_GC1212_R3(150, 5))
            ParameterArray_GC1211_R5_GC1212_R3(151, 0) = Convert.ToUInt16(frmTimers1.udReturnDelay.Value * ParameterArray_GC1211_R5_GC1212_R3(151, 5))
            ParameterArray_GC1211_R5_GC1212_R3(152, 0) = Convert.ToUInt16(frmTimers1.udCoolTime.Value * ParameterArray_GC1211_R5_GC1212_R3(152, 5))
            ParameterArray_GC1211_R5_GC1212_R3(153, 0) = Convert.ToUInt16(frmTimers1.udStopSol.Value * ParameterArray_GC1211_R5_GC1212_R3(153, 5))
            ParameterArray_GC1211_R5_GC1212_R3(154, 0) = Convert.ToUInt16(frmTimers1.udFailStop.Value * ParameterArray_GC1211_R5_GC1212_R3(154, 5))
            ParameterArray_GC1211_R5_GC1212_R3(155, 0) = Convert.ToUInt16(frmTimers1.udTransTime.Value * ParameterArray_GC1211_R5_GC1212_R3(155, 5))
            ParameterArray_GC1211_R5_GC1212_R3(156, 0) = Convert.ToUInt16(frmTimers1.udPowerSave.Value * ParameterArray_GC1211_R5_GC1212_R3(156, 5))
            ParameterArray_GC1211_R5_GC1212_R3(157, 0) = Convert.ToUInt16(frmTimers1.udPageDisplay.Value * ParameterArray_GC1211_R5_GC1212_R3(157, 5))
            ParameterArray_GC1211_R5_GC1212_R3(158, 0) = Convert.ToUInt16(frmTimers1.udDeepSleep.Value * ParameterArray_GC1211_R5_GC1212_R3(158, 5))

            ' ##################################################################################################################
            '                       Section for Generator input options
            ' ##################################################################################################################
            If frmGenerator1.rbAltFitYes.Checked = True And frmGenerator1.rbAltFitNo.Checked = False Then
                ParameterArray_GC1211_R5_GC1212_R3(159, 0) = 1
            ElseIf frmGenerator1.rbAltFitNo.Checked = True And frmGenerator1.rbAltFitYes.Checked = False Then
                ParameterArray_GC1211_R5_GC1212_R3(159, 0) = 0
            End If
            'parameter #160 range from 1-24
            ParameterArray_GC1211_R5_GC1212_R3(160, 0) = (Convert.ToUInt16(frmGenerator1.cbPoles.SelectedItem.ToString)) / 2 - 1

            ' The AC system list uses selector 19, the same one the mains system list passes for
            ' row 193.
            ParameterArray_GC1211_R5_GC1212_R3(161, 0) = GetIntegerFromString(frmGenerator1.cbACSys.SelectedItem.ToString, 19)
            ParameterArray_GC1211_R5_GC1212_R3(162, 0) = Convert.ToUInt16(frmGenerator1.udLoadVolt.Value * ParameterArray_GC1211_R5_GC1212_R3(162, 5))
            ParameterArray_GC1211_R5_GC1212_R3(163, 0) = Convert.ToUInt16(frmGenerator1.udLoadFreq.Value * ParameterArray_GC1211_R5_GC1212_R3(163, 5))

            ParameterArray_GC1211_R5_GC1212_R3(164, 0) = GetIntegerFromString(frmGenerator1.cbDGPhaseSeq.SelectedItem.ToString, 34)
            ParameterArray_GC1211_R5_GC1212_R3(165, 0) = GetIntegerFromString(frmGenerator1.cbDGPhaseRotAct.SelectedItem.ToString, 23)
            'UV. OV, UF, OF
            ParameterArray_GC1211_R5_GC1212_R3(166, 0) = Convert.ToUInt16(frmGenerator1.chUVShut.CheckState)
            ParameterArray_GC1211_R5_GC1212_R3(167, 0) = Convert.ToUInt16(frmGenerator1.udUVShutTh.Value * ParameterArray_GC1211_R5_GC1212_R3(167, 5))
            ParameterArray_GC1211_R5_GC1212_R3(168, 0) = Convert.ToUInt16(frmGenerator1.chUVWar.CheckState)
            ParameterArray_GC1211_R5_GC1212_R3(169, 0) = Convert.ToUInt16(frmGenerator1.udUVWarTh.Value * ParameterArray_GC1211_R5_GC1212_R3(167, 5))

            ParameterArray_GC1211_R5_GC1212_R3(170, 0) = Convert.ToUInt16(frmGenerator1.chOVShut.CheckState)
            ParameterArray_GC1211_R5_GC1212_R3(171, 0) = Convert.ToUInt16(frmGenerator1.udOVShutTh.Value * ParameterArray_GC1211_R5_GC1212_R3(171, 5))
            ParameterArray_GC1211_R5_GC1212_R3(172, 0) = Convert.ToUInt16(frmGenerator1.chOVWar.CheckState)
            ParameterArray_GC1211_R5_GC1212_R3(173, 0) = Convert.ToUInt16(frmGenerator1.udOVWarTh.Value * ParameterArray_GC1211_R5_GC1212_R3(171, 5))

            ParameterArray_GC1211_R5_GC1212_R3(174, 0) = Convert.ToUInt16(frmGenerator1.chUFShut.CheckState)
            ParameterArray_GC1211_R5_GC1212_R3(175, 0) = Convert.ToUInt16(frmGenerator1.udUFShutTh.Value * ParameterArray_GC1211_R5_GC1212_R3(175, 5))
            ParameterArray_GC1211_R5_GC1212_R3(176, 0) = Convert.ToUInt16(frmGenerator1.chUFWar.CheckState)
            ParameterArray_GC1211_R5_GC1212_R3(177, 0) = Convert.ToUInt16(frmGenerator1.udUFWarTh.Value * ParameterArray_GC1211_R5_GC1212_R3(175, 5))

            ParameterArray_GC1211_R5_GC1212_R3(178, 0) = Convert.ToUInt16(frmGenerator1.chOFShut.CheckState)
            ParameterArray_GC1211_R5_GC1212_R3(179, 0) = Convert.ToUInt16(frmGenerator1.udOFShutTh.Value * ParameterArray_GC1211_R5_GC1212_R3(179, 5))
            ParameterArray_GC1211_R5_GC1212_R3(180, 0) = Convert.ToUInt16(frmGenerator1.chOFWar.CheckState)
            ParameterArray_GC1211_R5_GC1212_R3(181, 0) = Convert.ToUInt16(frmGenerator1.udOFWarTh.Value * ParameterArray_GC1211_R5_GC1212_R3(179, 5))

            ' Row 313, beyond the phone-number rows, holds the CT primary value; writing it in the
            ' middle of the generator block does not change the result.
            ParameterArray_GC1211_R5_GC1212_R3(313, 0) = Convert.ToUInt16(frmGenerator1.udCTPri.Value * ParameterArray_GC1211_R5_GC1212_R3(313, 5))

            ParameterArray_GC1211_R5_GC1212_R3(182, 0) = Convert.ToUInt16(frmGenerator1.udFLRate.Value * ParameterArray_GC1211_R5_GC1212_R3(182, 5))
            ParameterArray_GC1211_R5_GC1212_R3(183, 0) = Convert.ToUInt16(frmGenerator1.udOCTh.Value * ParameterArray_GC1211_R5_GC1212_R3(183, 5))
            ParameterArray_GC1211_R5_GC1212_R3(184, 0) = Convert.ToUInt16(frmGenerator1.udOCDelay.Value * ParameterArray_GC1211_R5_GC1212_R3(184, 5))
            ' The OC and load unbalance action boxes pass selector 24, like the digital input
            ' actions, while the OL action box below passes 23, like the alarm actions.
            ParameterArray_GC1211_R5_GC1212_R3(185, 0) = GetIntegerFromString(frmGenerator1.cbOCAction.SelectedItem.ToString, 24)
            ParameterArray_GC1211_R5_GC1212_R3(186, 0) = GetIntegerFromString(frmGenerator1.cbLoadUnbalAction.SelectedItem.ToString, 24)
            ParameterArray_GC1211_R5_GC1212_R3(187, 0) = Convert.ToUInt16(frmGenerator1.udLoadUnbalTh.Value * ParameterArray_GC1211_R5_GC1212_R3(187, 5))
            ParameterArray_GC1211_R5_GC1212_R3(188, 0) = Convert.ToUInt16(frmGenerator1.udLoadUnbalDelay.Value * ParameterArray_GC1211_R5_GC1212_R3(188, 5))
            ParameterArray_GC1211_R5_GC1212_R3(189, 0) = Convert.ToUInt16(frmGenerator1.udGenRate.Value * ParameterArray_GC1211_R5_GC1212_R3(189, 5))
            ParameterArray_GC1211_R5_GC1212_R3(190, 0) = Convert.ToUInt16(frmGenerator1.udLoadMonTh.Value * ParameterArray_GC1211_R5_GC1212_R3(190, 5))
            ParameterArray_GC1211_R5_GC1212_R3(191, 0) = Convert.ToUInt16(frmGenerator1.udOLDelay.Value * ParameterArray_GC1211_R5_GC1212_R3(191, 5))
            ParameterArray_GC1211_R5_GC1212_R3(192, 0) = GetIntegerFromString(frmGenerator1.cbOLAction.SelectedItem.ToString, 23)

            ' ##################################################################################################################
            '                       Section for Mains options
            ' ##################################################################################################################

            ParameterArray_GC1211_R5_GC1212_R3(193, 0) = GetIntegerFromString(frmMains.cbMainsSys11.SelectedItem.ToString, 19)
            GetIntegerFromString(frmMains.cbMainsSys11.SelectedItem.ToString, 19)
            ' This control is read through CheckState like the enables, so it stores 0, 1 or 2.
            ParameterArray_GC1211_R5_GC1212_R3(194, 0) = Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState)
            ParameterArray_GC1211_R5_GC1212_R3(195, 0) = GetIntegerFromString(frmMains.cbMainsPhaseRotAct.SelectedItem.ToString, 26)
            ParameterArray_GC1211_R5_GC1212_R3(196, 0) = Convert.ToUInt16(frmMains.chUVEnable.CheckState)
            ' Each mains limit takes three rows: enable, trip value, return value. The trip value
            ' is multiplied by the return row's factor and the return value by the trip row's
            ' factor (197 uses 198's and 198 uses 197's, likewise 200/201, 203/204 and 206/207),
            ' so changing one row's factor changes the other row's encoding.
            ParameterArray_GC1211_R5_GC1212_R3(197, 0) = Convert.ToUInt16(frmMains.udUVTrip.Value * ParameterArray_GC1211_R5_GC1212_R3(198, 5))
            ParameterArray_GC1211_R5_GC1212_R3(198, 0) = Convert.ToUInt16(frmMains.udUVReturn.Value * ParameterArray_GC1211_R5_GC1212_R3(197, 5))

            ParameterArray_GC1211_R5_GC1212_R3(199, 0) = Convert.ToUInt16(frmMains.chOVEnable.CheckState)
            ParameterArray_GC1211_R5_GC1212_R3(200, 0) = Convert.ToUInt16(frmMains.udOVTrip.Value * ParameterArray_GC1211_R5_GC1212_R3(201, 5))
            ParameterArray_GC1211_R5_GC1212_R3(201, 0) = Convert.ToUInt16(frmMains.udOVReturn.Value * ParameterArray_GC1211_R5_GC1212_R3(200, 5))

            ParameterArray_GC1211_R5_GC1212_R3(202, 0) = Convert.ToUInt16(frmMains.chUFEnable.CheckState)
            ParameterArray_GC1211_R5_GC1212_R3(203, 0) = Convert.ToUInt16(frmMains.udUFTrip.Value * ParameterArray_GC1211_R5_GC1212_R3(204, 5))
            ParameterArray_GC1211_R5_GC1212_R3(204, 0) = Convert.ToUInt16(frmMains.udUFReturn.Value * ParameterArray_GC1211_R5_GC1212_R3(203, 5))

            ParameterArray_GC1211_R5_GC1212_R3(205, 0) = Convert.ToUInt16(frmMains.chOFEnable.CheckState)
            ParameterArray_GC1211_R5_GC1212_R3(206, 0) = Convert.ToUInt16(frmMains.udOFTrip.Value * ParameterArray_GC1211_R5_GC1212_R3(207, 5))
            ParameterArray_GC1211_R5_GC1212_R3(207, 0) = Convert.ToUInt16(frmMains.udOFReturn.Value * ParameterArray_GC1211_R5_GC1212_R3(206, 5))

            ' ################################################################################################################## 
            '                       Section for Engine input options
            ' ##################################################################################################################
            ParameterArray_GC1211_R5_GC1212_R3(208, 0) = Convert.ToUInt16(frmEngine1.udStartAttempts.Value * ParameterArray_GC1211_R5_GC1212_R3(208, 5))
            ParameterArray_GC1211_R5_GC1212_R3(209, 0) = Convert.ToUInt16(frmEngine1.chDisOil.CheckState)
            ParameterArray_GC1211_R5_GC1212_R3(210, 0) = Convert.ToUInt16(frmEngine1.udDisOilTh.Value * ParameterArray_GC1211_R5_GC1212_R3(210, 5))
            ParameterArray_GC1211_R5_GC1212_R3(211, 0) = Convert.ToUInt16(frmEngine1.chPresMonStart.CheckState)
            ParameterArray_GC1211_R5_GC1212_R3(212, 0) = Convert.ToUInt16(frmEngine1.chDisOilSwitch.CheckState)
            ParameterArray_GC1211_R5_GC1212_R3(213, 0) = Convert.ToUInt16(frmEngine1.udPresTranTime.Value * ParameterArray_GC1211_R5_GC1212_R3(213, 5))

            ParameterArray_GC1211_R5_GC1212_R3(214, 0) = Convert.ToUInt16(frmEngine1.udDisFreq.Value * ParameterArray_GC1211_R5_GC1212_R3(214, 5))
            ParameterArray_GC1211_R5_GC1212_R3(215, 0) = Convert.ToUInt16(frmEngine1.udDisSpeed.Value * ParameterArray_GC1211_R5_GC1212_R3(215, 5))
            ' The engine speed list passes selector 37, used by no other list in this method.
            ParameterArray_GC1211_R5_GC1212_R3(216, 0) = GetIntegerFromString(frmEngine1.cbEngineSpeed.SelectedItem.ToString, 37)
            ParameterArray_GC1211_R5_GC1212_R3(217, 0) = Convert.ToUInt16(frmEngine1.udTeeth.Value * ParameterArray_GC1211_R5_GC1212_R3(217, 5))
            ParameterArray_GC1211_R5_GC1212_R3(218, 0) = Convert.ToUInt16(frmEngine1.udWpointFreq.Value * ParameterArray_GC1211_R5_GC1212_R3(218, 5))

            ' Under speed uses three rows (enable, threshold, delay) at 219 to 221, while over
            ' speed at 222 and 223 writes only a threshold and a delay.
            ParameterArray_GC1211_R5_GC1212_R3(219, 0) = Convert.ToUInt16(frmEngine1.chUSShut.CheckState)
            ParameterArray_GC1211_R5_GC1212_R3(220, 0) = Convert.ToUInt16(frmEngine1.udUSShutTh.Value * ParameterArray_GC1211_R5_GC1212_R3(220, 5))
            ParameterArray_GC1211_R5_GC1212_R3(221, 0) = Convert.ToUInt16(frmEngine1.udUSShutDelay.Value * ParameterArray_GC1211_R5_GC1212_R3(221, 5))

            ParameterArray_GC1211_R5_GC1212_R3(222, 0) = Convert.ToUInt16(frmEngine1.udOSShutTh.Value * ParameterArray_GC1211_R5_GC1212_R3(222, 5))
            ParameterArray_GC1211_R5_GC1212_R3(223, 0) = Convert.ToUInt16(frmEngine1.udOSShutDelay.Value * ParameterArray_GC1211_R5_GC1212_R3(223, 5))

            ' Low battery, high battery and the CA group each take action, threshold and delay
            ' rows (224 to 226, 227 to 229, 230 to 232), and all three action boxes pass selector
            ' 23.
            ParameterArray_GC1211_R5_GC1212_R3(224, 0) = GetIntegerFromString(frmEngine1.cbLowBatAction.SelectedItem.ToString, 23)
            ParameterArray_GC1211_R5_GC1212_R3(225, 0) = Convert.ToUInt16(frmEngine1.udLowBatTh.Value * ParameterArray_GC1211_R5_GC1212_R3(225, 5))
            ParameterArray_GC1211_R5_GC1212_R3(226, 0) = Convert.ToUInt16(frmEngine1.udLowBatDelay.Value * ParameterArray_GC1211_R5_GC1212_R3(226, 5))

            ParameterArray_GC1211_R5_GC1212_R3(227, 0) = GetIntegerFromString(frmEngine1.cbHighBatAction.SelectedItem.ToString, 23)
            ParameterArray_GC1211_R5_GC1212_R3(228, 0) = Convert.ToUInt16(frmEngine1.udHighBatTh.Value * ParameterArray_GC1211_R5_GC1212_R3(228, 5))
            ParameterArray_GC1211_R5_GC1212_R3(229, 0) = Convert.ToUInt16(frmEngine1.udHighBatDelay.Value * ParameterArray_GC1211_R5_GC1212_R3(229, 5))

            ParameterArray_GC1211_R5_GC1212_R3(230, 0) = GetIntegerFromString(frmEngine1.cbCAAction.SelectedItem.ToString, 23)
            ParameterArray_GC1211_R5_GC1212_R3(231, 0) = Convert.ToUInt16(frmEngine1.udCAFailTh.Value * ParameterArray_GC1211_R5_GC1212_R3(231, 5))
            ParameterArray_GC1211_R5_GC1212_R3(232, 0) = Convert.ToUInt16(frmEngine1.udCADelay.Value * ParameterArray_GC1211_R5_GC1212_R3(232, 5))

            ParameterArray_GC1211_R5_GC1212_R3(233, 0) = Convert.ToUInt16(frmEngine1.udPHTime.Value * ParameterArray_GC1211_R5_GC1212_R3(233, 5))
            ParameterArray_GC1211_R5_GC1212_R3(234, 0) = Convert.ToUInt16(frmEngine1.chPHTempEn.CheckState)
            ParameterArray_GC1211_R5_GC1212_R3(235, 0) = Convert.ToUInt16(frmEngine1.udPHTemp.Value * ParameterArray_GC1211_R5_GC1212_R3(235, 5))

            ' ################################################################################################################## 
            '                       Section for Muntenance
            ' ##################################################################################################################

            ParameterArray_GC1211_R5_GC1212_R3(237, 0) = Convert.ToUInt16(frmMaintenance.udOilFilter.Value * ParameterArray_GC1211_R5_GC1212_R3(237, 5))    'Oil Filter Change Interval
            ParameterArray_GC1211_R5_GC1212_R3(236, 0) = GetIntegerFromString(frmMaintenance.cbOilAction.SelectedItem.ToString, 25)

            ParameterArray_GC1211_R5_GC1212_R3(239, 0) = Convert.ToUInt16(frmMaintenance.udAirFilter.Value * ParameterArray_GC1211_R5_GC1212_R3(239, 5))    'Air Filter Change Interval
            ParameterArray_GC1211_R5_GC1212_R3(238, 0) = GetIntegerFromString(frmMaintenance.cbAirAction.SelectedItem.ToString, 25)

            ParameterArray_GC1211_R5_GC1212_R3(241, 0) = Convert.ToUInt16(frmMaintenance.udFuelFilter.Value * ParameterArray_GC1211_R5_GC1212_R3(241, 5)) 'FuelFilter Change Interval
            ParameterArray_GC1211_R5_GC1212_R3(240, 0) = GetIntegerFromString(frmMaintenance.cbFuelAction.SelectedItem.ToString, 25)

            ' ##################################################################################################################
            '                       Section for Governor
            ' ##################################################################################################################
            ParameterArray_GC1211_R5_GC1212_R3(242, 0) = Convert.ToUInt16(frmGovernor1.udActSpeed.Value * ParameterArray_GC1211_R5_GC1212_R3(242, 5))
            ' cbActDir passes selector 34, the same one as the generator phase sequence list.
            ParameterArray_GC1211_R5_GC1212_R3(243, 0) = GetIntegerFromString(frmGovernor1.cbActDir.SelectedItem.ToString, 34)
            ParameterArray_GC1211_R5_GC1212_R3(244, 0) = GetIntegerFromString(frmGovernor1.cbGovMode.SelectedItem.ToString, 41)

            ' The high parameter goes to row 246 and the low one to 245, so the rows run low then
            ' high although the code writes them the other way round.
            ParameterArray_GC1211_R5_GC1212_R3(246, 0) = Convert.ToUInt16(frmGovernor1.udParaHigh.Value * ParameterArray_GC1211_R5_GC1212_R3(246, 5))
            ParameterArray_GC1211_R5_GC1212_R3(245, 0) = Convert.ToUInt16(frmGovernor1.udParaLow.Value * ParameterArray_GC1211_R5_GC1212_R3(245, 5))
            ParameterArray_GC1211_R5_GC1212_R3(247, 0) = Convert.ToUInt16(frmGovernor1.udCrankBoost.Value * ParameterArray_GC1211_R5_GC1212_R3(247, 5))
            ParameterArray_GC1211_R5_GC1212_R3(248, 0) = Convert.ToUInt16(frmGovernor1.udDroop.Value * ParameterArray_GC1211_R5_GC1212_R3(248, 5))
            ' -- GENERATOR
            ParameterArray_GC1211_R5_GC1212_R3(249, 0) = Convert.ToUInt16(frmGovernor1.udGenSetSpeed.Value * ParameterArray_GC1211_R5_GC1212_R3(249, 5))
            ' PID gains are stored as unsigned integers after scaling, so digits beyond the
            ' factor's precision are rounded away: with a factor of 100, a Kp of 0.125 gives 12.5
            ' and is stored as 12.
            ParameterArray_GC1211_R5_GC1212_R3(250, 0) = Convert.ToUInt16(frmGovernor1.udGenPIDKp.Value * ParameterArray_GC1211_R5_GC1212_R3(250, 5))
            ParameterArray_GC1211_R5_GC1212_R3(251, 0) = Convert.ToUInt16(frmGovernor1.udGenPIDKi.Value * ParameterArray_GC1211_R5_GC1212_R3(251, 5))
            ParameterArray_GC1211_R5_GC1212_R3(252, 0) = Convert.ToUInt16(frmGovernor1.udGenPIDKd.Value * ParameterArray_GC1211_R5_GC1212_R3(252, 5))
            ParameterArray_GC1211_R5_GC1212_R3(253, 0) = Convert.ToUInt16(frmGovernor1.udGenDither.Value * ParameterArray_GC1211_R5_GC1212_R3(253, 5))
            ParameterArray_GC1211_R5_GC1212_R3(254, 0) = Convert.ToUInt16(frmGovernor1.udGenGSTrigger.Value * ParameterArray_GC1211_R5_GC1212_R3(254, 5))
            ParameterArray_GC1211_R5_GC1212_R3(255, 0) = Convert.ToUInt16(frmGovernor1.udGenLoadFact.Value * ParameterArray_GC1211_R5_GC1212_R3(255, 5))
            ParameterArray_GC1211_R5_GC1212_R3(256, 0) = Convert.ToUInt16(frmGovernor1.udGenUnloadFact.Value * ParameterArray_GC1211_R5_GC1212_R3(256, 5))
            ' -- ENGINE
            ParameterArray_GC1211_R5_GC1212_R3(257, 0) = Convert.ToUInt16(frmGovernor1.udEngSetSpeed.Value * ParameterArray_GC1211_R5_GC1212_R3(257, 5))
            ParameterArray_GC1211_R5_GC1212_R3(258, 0) = Convert.ToUInt16(frmGovernor1.udEngPIDKp.Value * ParameterArray_GC1211_R5_GC1212_R3(258, 5))
            ParameterArray_GC1211_R5_GC1212_R3(259, 0) = Convert.ToUInt16(frmGovernor1.udEngPIDKi.Value * ParameterArray_GC1211_R5_GC1212_R3(259, 5))
            ParameterArray_GC1211_R5_GC1212_R3(260, 0) = Convert.ToUInt16(frmGovernor1.udEngPIDKd.Value * ParameterArray_GC1211_R5_GC1212_R3(260, 5))
            ParameterArray_GC1211_R5_GC1212_R3(261, 0) = Convert.ToUInt16(frmGovernor1.udEngDither.Value * ParameterArray_GC1211_R5_GC1212_R3(261, 5))
            ParameterArray_GC1211_R5_GC1212_R3(262, 0) = Convert.ToUInt16(frmGovernor1.udEngGSTrigger.Value * ParameterArray_GC1211_R5_GC1212_R3(262, 5))
            ParameterArray_GC1211_R5_GC1212_R3(263, 0) = Convert.ToUInt16(frmGovernor1.udEngLoadFact.Value * ParameterArray_GC1211_R5_GC1212_R3(263, 5))
            ParameterArray_GC1211_R5_GC1212_R3(264, 0) = Convert.ToUInt16(frmGovernor1.udEngUnloadFact.Value * ParameterArray_GC1211_R5_GC1212_R3(264, 5))

            ' #############################################################################################
            '                   Insert Digital inputs name 
            ' #############################################################################################
            'Update the global table with the selectedDigital input string syntax character by character

            For i = 0 To 9
                Aux_Inputs_Strings(i) = "                    "
            Next
            ' The column is 10 minus half the slot length. With the 20-space string set above,
            ' CInt(20 / 2) is 10 and 10 - 10 is 0, so every name is written from the first
            ' character and ends up left-aligned.
            nrSpace = CInt(Aux_Inputs_Strings(0).ToString.Length / 2)
            nrSpace = 10 - nrSpace
            ' Removing as many characters as the name has, then inserting the name at the same
            ' column, keeps the slot at 20 characters: "FUEL" removes four spaces and leaves
            ' "FUEL" followed by 16 spaces. A name longer than 20 characters makes Remove throw,
            ' and the method returns False with earlier slots already updated.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(nrSpace, DigitalInputs.tbDIAName.Text.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(nrSpace, DigitalInputs.tbDIAName.Text)
            'Digital input B name
            nrSpace = CInt(Aux_Inputs_Strings(1).ToString.Length / 2)
            nrSpace = 10 - nrSpace
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(nrSpace, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(nrSpace, DigitalInputs.tbDIBName.Text)
            'Digital input C name
            nrSpace = CInt(Aux_Inputs_Strings(2).ToString.Length / 2)
            nrSpace = 10 - nrSpace
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(nrSpace, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(nrSpace, DigitalInputs.tbDICName.Text)
            'Digital input D name
            nrSpace = CInt(Aux_Inputs_Strings(3).ToString.Length / 2)
            nrSpace = 10 - nrSpace
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(nrSpace, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(nrSpace, DigitalInputs.tbDIDName.Text)
            'Digital input E name
            nrSpace = CInt(Aux_Inputs_Strings(4).ToString.Length / 2)
            nrSpace = 10 - nrSpace
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(nrSpace, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(nrSpace, DigitalInputs.tbDIEName.Text)
            'Digital input F name
            nrSpace = CInt(Aux_Inputs_Strings(5).ToString.Length / 2)
            nrSpace = 10 - nrSpace
            ' Names for F, G and H come from InputSensorCalib, not DigitalInputs; slots 5 to 7
            ' follow the same remove-and-insert steps.
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(nrSpace, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(nrSpace, InputSensorCalib.tbDIFName.Text)
            'Digital input G name
            nrSpace = CInt(Aux_Inputs_Strings(6).ToString.Length / 2)
            nrSpace = 10 - nrSpace
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(nrSpace, InputSensorCalib.tbDIGName.Text.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(nrSpace, InputSensorCalib.tbDIGName.Text)
            'Digital input H name
            nrSpace = CInt(Aux_Inputs_Strings(7).ToString.Length / 2)
            nrSpace = 10 - nrSpace
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(nrSpace, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(nrSpace, InputSensorCalib.tbDIHName.Text)

            'Profile ID 
            nrSpace = CInt(Aux_Inputs_Strings(8).ToString.Length / 2)
            nrSpace = 10 - nrSpace
            ' Slot 8 holds the profile ID text rather than an input name but uses the same
            ' 20-character layout, so a profile ID longer than 20 characters also makes the method
            ' return False.
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(nrSpace, Module1.tbProfileId.Text.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(nrSpace, Module1.tbProfileId.Text)

            'Analog input name
            nrSpace = CInt(Aux_Inputs_Strings(9).ToString.Length / 2)
            nrSpace = 10 - nrSpace
            ' Slot 9 takes the analog input name from tbAIDName through the same steps, completing
            ' the ten slots reset above.
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(nrSpace, InputSensorCalib.tbAIDName.Text.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(nrSpace, InputSensorCalib.tbAIDName.Text)

            ' True is reached only after all rows and all ten slots have been written.
            Return True
        Catch ex As Exception
            ' The exception is discarded, so the caller sees only False and cannot tell which
            ' control or row caused the failure.
            Return False
        End Try
    End Function

End Module
