Imports System.IO.Ports
Imports ATS

Partial Module M_GC1211__R8

    ''' <summary>
    ''' Copies one saved configuration from column 3 of the first table of FileSavingDataSet into
    ''' the settings forms, with the row number as the parameter index. Scaled values are divided by
    ''' column 5 of ParameterArray_GC1211_R8 at the same index. Returns True only when every step
    ''' completes; the first exception stops the load and returns False.
    ''' </summary>
    Function InitControlsFromXML_GC1211R8() As Boolean
        ' Point number for the calibration loop further down. It runs 0 to 9 and picks the row
        ' pair base + 2 × index in each of the four tables.
        Dim index As Integer
        Try
            ' A stored value here is a zero-based list position. The items of each combo box
            ' filled by SelectedIndex must stay in the order used when the file was written.
            frmModule.cbPowerOnMode.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(1)(3))
            ' CheckState takes the stored integer as the enum value, so 0 is unchecked, 1 checked
            ' and 2 indeterminate. Any other number throws InvalidEnumArgumentException and the
            ' load stops with False. The same holds for every CheckState line below.
            frmModule.chPowerOnLampTest.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(2)(3))
            ' Row 3 is not read anywhere in this function, so the rows here do not run without a
            ' gap: the lamp test is row 2 and deep sleep is row 4.
            frmModule.chDeepSleepEn.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(4)(3))
            ' Convert.ToUInt16 rounds to the nearest whole number with halves to even, so 7.5
            ' shows as 8 and 6.5 as 6. A negative result throws OverflowException and the load
            ' returns False.
            frmModule.udContrast.Value = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(5)(3)) / ParameterArray_GC1211_R8(5, 5))
            ' Every row lookup needs the table to hold at least that many rows. This function
            ' reads up to row 353, so a table with fewer than 354 rows makes a lookup throw, and
            ' the whole load fails.
            frmModule.chPowerSaveMode.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(6)(3))
            ' SelectedIndex accepts -1, which clears the selection, or a position below the item
            ' count. Any other stored number throws ArgumentOutOfRangeException and ends the load,
            ' so a stored 3 needs at least four items. This holds for every SelectedIndex line in
            ' the function.
            frmModule.cbCommMode.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(7)(3))
            ' The rounded number is shown as text, so a scaled value of 12.4 appears as "12".
            frmModule.udMBSlave.Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(8)(3)) / ParameterArray_GC1211_R8(8, 5))
            ' The baud rate is restored by its list position, not by the rate itself, so a stored
            ' 2 selects whatever rate sits third in the list. An empty cell that comes back as
            ' DBNull cannot be converted by CInt and throws, ending the load like any other
            ' failure.
            frmModule.cbMBBaudrate.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(9)(3))
            ' The stored number is turned into text through GetStringFromInteger with list 40, and
            ' the item is selected by that text, not by position.
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(36)(3)), 40)
            ' Inputs A to E each take five consecutive rows in the order source, polarity, action,
            ' activation and delay. Input A starts at row 36 and each later input starts five rows
            ' on, so input C starts at row 46 and input E at row 56.
            DigitalInputs.cbDIAPolarity.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(37)(3))
            DigitalInputs.cbDIAAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(38)(3))
            DigitalInputs.cbDIAActiv.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(39)(3))
            ' The stored value is divided by column 5 of the parameter table before it reaches the
            ' control. A stored 150 with a divisor of 10 shows as 15. If the control refuses the
            ' value, the exception ends the load.
            DigitalInputs.udDIADelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(40)(3) / ParameterArray_GC1211_R8(40, 5))
            ' Input B repeats input A's layout at rows 41 to 45. Its source comes from the same
            ' list 40, and its delay is divided by its own row's divisor.
            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(41)(3)), 40)
            DigitalInputs.cbDIBPolarity.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(42)(3))
            DigitalInputs.cbDIBAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(43)(3))
            DigitalInputs.cbDIBActiv.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(44)(3))
            DigitalInputs.udDIBDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(45)(3) / ParameterArray_GC1211_R8(45, 5))
            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(46)(3)), 40)
            DigitalInputs.cbDICPolarity.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(47)(3))
            DigitalInputs.cbDICAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(48)(3))
            DigitalInputs.cbDICActiv.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(49)(3))
            DigitalInputs.udDICDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(50)(3) / ParameterArray_GC1211_R8(50, 5))
            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(51)(3)), 40)
            DigitalInputs.cbDIDPolarity.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(52)(3))
            DigitalInputs.cbDIDAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(53)(3))
            DigitalInputs.cbDIDActiv.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(54)(3))
            DigitalInputs.udDIDDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(55)(3) / ParameterArray_GC1211_R8(55, 5))
            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(56)(3)), 40)
            DigitalInputs.cbDIEPolarity.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(57)(3))
            DigitalInputs.cbDIEAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(58)(3))
            DigitalInputs.cbDIEActiv.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(59)(3))
            DigitalInputs.udDIEDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(60)(3) / ParameterArray_GC1211_R8(60, 5))
            ' This source is chosen by position, but later code reads back its item text to decide
            ' where rows 16 to 24 and the first calibration table go. It therefore has to be set
            ' before those steps.
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(61)(3))
            ' The resistive LOP switch input follows the same five-row layout as inputs A to E, in
            ' rows 62 to 66, with its source text taken from list 40.
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(62)(3)), 40)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(63)(3))
            InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(64)(3))
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(65)(3))
            InputSensorCalib.udLOPResistiveDIDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(66)(3) / ParameterArray_GC1211_R8(66, 5))
            ' Rows 10 to 15 are read out of row order. Only the pairing of row to control matters,
            ' not the sequence.
            InputSensorCalib.cbLowAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(10)(3))
            ' Row 11 is divided by its own divisor, so a stored 25 with a divisor of 10 shows as
            ' 2.5 in the low threshold control.
            InputSensorCalib.udLowThres.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(11)(3) / ParameterArray_GC1211_R8(11, 5))
            InputSensorCalib.chOilAlarm.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(12)(3))

            ' Must run after cbAnalogLOPResSource has been set above. Rows 16 to 24 go to the
            ' fuel-level controls when that source reads "Fuel Level", compared without regard to
            ' case, and to the fuel sensor controls otherwise. With no item selected, SelectedItem
            ' is Nothing, ToString throws and the load returns False.
            If (InputSensorCalib.cbAnalogLOPResSource.SelectedItem.ToString.ToLower.Equals("Fuel Level".ToLower)) Then
                ' In this branch the fuel-level controls take rows 16 to 24. The fuel sensor
                ' controls in the Else branch are not touched and keep whatever they showed before
                ' this load.
                InputSensorCalib.chLFLAn3ShDn.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(16)(3))
                InputSensorCalib.udLFLAn3ShThresh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(17)(3) / ParameterArray_GC1211_R8(17, 5))
                InputSensorCalib.ChAn3LoFlLvlNotEn.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(18)(3))
                InputSensorCalib.UdAn3NotiThresh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(19)(3) / ParameterArray_GC1211_R8(19, 5))
                ' CDec converts the quotient straight to Decimal, while the neighbouring lines go
                ' through Double first. Both end as the Decimal held by Value, and both throw when
                ' the result falls outside the control's range.
                InputSensorCalib.UdAn3FlTankCap.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(20)(3) / ParameterArray_GC1211_R8(20, 5))
                InputSensorCalib.ChAn3FlTheftWarnEn.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(21)(3))
                InputSensorCalib.UdAn3FlThrftThresh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(22)(3) / ParameterArray_GC1211_R8(22, 5))
                InputSensorCalib.udLOPFUELpumpstr.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(23)(3) / ParameterArray_GC1211_R8(23, 5))
                InputSensorCalib.udLOPFUELpumpstop.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(24)(3) / ParameterArray_GC1211_R8(24, 5))
            Else
                ' These are the same nine rows in the same order as the branch above, now sent to
                ' the fuel sensor controls, while the fuel-level controls keep their earlier
                ' values.
                InputSensorCalib.chFlsShutdownEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(16)(3))
                InputSensorCalib.udFuelShutThresh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(17)(3) / ParameterArray_GC1211_R8(17, 5))
                InputSensorCalib.chFlsWarningEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(18)(3))
                InputSensorCalib.udFuelNotThresh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(19)(3) / ParameterArray_GC1211_R8(19, 5))
                InputSensorCalib.udFuelCap.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(20)(3) / ParameterArray_GC1211_R8(20, 5))
                InputSensorCalib.chFuelTheftAlarm.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(21)(3))
                InputSensorCalib.udFuelTheftTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(22)(3) / ParameterArray_GC1211_R8(22, 5))
                InputSensorCalib.udPumpStrThresh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(23)(3) / ParameterArray_GC1211_R8(23, 5))
                InputSensorCalib.udPumpStopThresh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(24)(3) / ParameterArray_GC1211_R8(24, 5))
            End If

            ' This source is set by position after the branch, so its choice has no effect on
            ' where rows 16 to 24 went above.
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(73)(3))
            ' Input H uses the five-row layout in rows 74 to 78: source text from list 40, then
            ' polarity, action and activation by position, then a scaled delay.
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(74)(3)), 40)
            InputSensorCalib.cbDIHPolarity.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(75)(3))
            InputSensorCalib.cbDIHAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(76)(3))
            InputSensorCalib.cbDIHActiv.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(77)(3))
            InputSensorCalib.udDIHDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(78)(3) / ParameterArray_GC1211_R8(78, 5))
            ' The sensor's low and high voltages come from rows 25 and 26, each divided by its own
            ' entry in column 5.
            InputSensorCalib.udSenLowVolt.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(25)(3) / ParameterArray_GC1211_R8(25, 5))
            InputSensorCalib.udSenHighVolt.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(26)(3) / ParameterArray_GC1211_R8(26, 5))
            ' Tank type is a check box in row 27. The five tank dimensions that follow use rows 28
            ' to 32, each scaled separately.
            InputSensorCalib.chTankTyp.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(27)(3))
            InputSensorCalib.udTankWidth.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(28)(3) / ParameterArray_GC1211_R8(28, 5))
            InputSensorCalib.udTankLen1.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(29)(3) / ParameterArray_GC1211_R8(29, 5))
            InputSensorCalib.udTankHeight1.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(30)(3) / ParameterArray_GC1211_R8(30, 5))
            InputSensorCalib.udTankLen2.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(31)(3) / ParameterArray_GC1211_R8(31, 5))
            InputSensorCalib.udTankHeight2.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(32)(3) / ParameterArray_GC1211_R8(32, 5))
            ' The engine temperature source is row 67, and its switch input block takes rows 68 to
            ' 72 in the same five-row layout as the other inputs.
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(67)(3))
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(68)(3)), 40)
            InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(69)(3))
            InputSensorCalib.cbEngineTempDIAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(70)(3))
            InputSensorCalib.cbEngineTempDIActivation.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(71)(3))
            InputSensorCalib.udEngineTempDIDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(72)(3) / ParameterArray_GC1211_R8(72, 5))
            ' Rows 13 to 15 complete the run of rows 10 to 15 started above: action by position,
            ' scaled threshold, then the circuit fault check box.
            InputSensorCalib.cbTempAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(13)(3))
            InputSensorCalib.udTempThres.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(14)(3) / ParameterArray_GC1211_R8(14, 5))
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(15)(3))
            ' Rows 33 to 35 hold this LOP action, its scaled threshold and its circuit alarm, in
            ' that order.
            InputSensorCalib.cbS3LOPAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(33)(3))
            InputSensorCalib.udS3LOPThreshold.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(34)(3) / ParameterArray_GC1211_R8(34, 5))
            InputSensorCalib.chLOPCurCktAlarm.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(35)(3))
            ' The current selection is matched by text from list 81, a list used nowhere else in
            ' this function.
            InputSensorCalib.cbLOPCurrSelectn.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(79)(3)), 81)
            ' Input O takes its source from list 40 like the other inputs, but its remaining
            ' fields in rows 81 to 84 are handled differently below.
            InputSensorCalib.cbDIOSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(80)(3)), 40)
            ' Unlike the other inputs, this input's polarity, action and activation are chosen by
            ' text, through lists 166, 157 and 55.
            InputSensorCalib.cbDIOPolarity.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(81)(3)), 166)
            InputSensorCalib.cbDIOAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(82)(3)), 157)
            InputSensorCalib.cbDIOActivation.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(83)(3)), 55)
            ' This delay is taken as stored, with no divisor.
            InputSensorCalib.udDIODelay.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(84)(3))

            ' Each calibration table has ten points, stored as x then y in consecutive rows.
            ' Resistive LOP uses rows 85 to 104, engine temperature 105 to 124, fuel level 125 to
            ' 144 and LOP current 145 to 164. For index 3, the resistive LOP point uses rows 91
            ' and 92.
            For index = 0 To 9

                ' The test runs again on every pass. The source is not changed inside the loop, so
                ' all ten passes take the same branch.
                If (InputSensorCalib.cbAnalogLOPResSource.SelectedItem.ToString.ToLower.Equals("Fuel Level".ToLower)) Then
                    ' With the source set to "Fuel Level", the LOP table reads the same rows 125
                    ' to 144 as the fuel level table below. Both use the same conversions, so they
                    ' show identical points.
                    InputSensorCalib.tbLOPx(index).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(125 + 2 * index)(3)))
                    ' The quotient is a Double that becomes text in the current culture's format,
                    ' so 12.5 appears as "12,5" where the decimal separator is a comma.
                    InputSensorCalib.tbLOPy(index).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(126 + 2 * index)(3)) / ParameterArray_GC1211_R8(126 + 2 * index, 5)
                Else
                    ' Index 0 reads rows 85 and 86, and index 9 reads rows 103 and 104, the last
                    ' pair of the resistive LOP table.
                    InputSensorCalib.tbLOPx(index).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(85 + 2 * index)(3)))
                    InputSensorCalib.tbLOPy(index).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(86 + 2 * index)(3)) / ParameterArray_GC1211_R8(86 + 2 * index, 5)
                End If
                ' x values are rounded to whole numbers and never divided; only the y values are
                ' scaled.
                InputSensorCalib.tbETx(index).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(105 + 2 * index)(3)))
                ' Engine temperature pairs start at row 105, so index 9 ends on rows 123 and 124.
                InputSensorCalib.tbETy(index).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(106 + 2 * index)(3)) / ParameterArray_GC1211_R8(106 + 2 * index, 5)

                ' The fuel level table is filled on every pass, whichever branch ran above.
                InputSensorCalib.tbFLSx(index).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(125 + 2 * index)(3)))
                InputSensorCalib.tbFLSy(index).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(126 + 2 * index)(3)) / ParameterArray_GC1211_R8(126 + 2 * index, 5)
                ' Both columns of the current table are scaled, unlike the other tables. ToString
                ' formats them with the current culture's decimal separator.
                InputSensorCalib.tbLOPCurrx(index).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(145 + 2 * index)(3) / ParameterArray_GC1211_R8(145 + 2 * index, 5)).ToString()
                InputSensorCalib.tbLOPCurry(index).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(146 + 2 * index)(3) / ParameterArray_GC1211_R8(146 + 2 * index, 5)).ToString()
            Next

            ' Output sources sit in the odd rows 165 to 175, each followed by its polarity in the
            ' next even row. Output A uses rows 165 and 166.
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(165)(3)), 135)
            ' All six outputs take their source text from list 135. Only the row changes, by two
            ' per output, so output F's source is row 175.
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(167)(3)), 135)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(169)(3)), 135)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(171)(3)), 135)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(173)(3)), 135)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(175)(3)), 135)

            ' Polarities are set by position after all six sources, from the even rows 166 to 176.
            ' Output F's polarity is row 176.
            frmOutputs.cbDOAPol.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(166)(3))
            frmOutputs.cbDOBPol.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(168)(3))
            frmOutputs.cbDOCPol.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(170)(3))
            frmOutputs.cbDODPol.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(172)(3))
            frmOutputs.cbDOEPol.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(174)(3))
            frmOutputs.cbDOFPol.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(176)(3))


            ' Timer rows 177 to 191 are each divided by their own scale.
            frmTimers.udCrankTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(177)(3) / ParameterArray_GC1211_R8(177, 5))
            ' Each timer row has its own divisor, so two timers with the same stored number can
            ' show different values.
            frmTimers.udCrankRest.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(178)(3) / ParameterArray_GC1211_R8(178, 5))
            frmTimers.udStartDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(179)(3) / ParameterArray_GC1211_R8(179, 5))
            frmTimers.udMonOn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(180)(3) / ParameterArray_GC1211_R8(180, 5))
            frmTimers.udMainsTrans.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(181)(3) / ParameterArray_GC1211_R8(181, 5))

            frmTimers.udGenTrans.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(182)(3) / ParameterArray_GC1211_R8(182, 5))
            frmTimers.udWarmUpDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(183)(3) / ParameterArray_GC1211_R8(183, 5))
            frmTimers.udReturnDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(184)(3) / ParameterArray_GC1211_R8(184, 5))
            frmTimers.udCoolTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(185)(3) / ParameterArray_GC1211_R8(185, 5))
            frmTimers.udFailStop.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(186)(3) / ParameterArray_GC1211_R8(186, 5))
            frmTimers.udStopSol.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(187)(3) / ParameterArray_GC1211_R8(187, 5))
            frmTimers.udTransTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(188)(3) / ParameterArray_GC1211_R8(188, 5))

            frmTimers.udPowerSave.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(189)(3) / ParameterArray_GC1211_R8(189, 5))
            frmTimers.udPageDisplay.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(190)(3) / ParameterArray_GC1211_R8(190, 5))
            frmTimers.udDeepSleep.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(191)(3) / ParameterArray_GC1211_R8(191, 5))

            ' Only a stored 1 selects Yes; any other value, including 0 or 2, selects No. Both
            ' buttons are set, so the result does not depend on which one was checked before.
            If (frmMain.FileSavingDataSet.Tables(0).Rows(192)(3) = 1) Then
                frmGenerator.rbAltFitYes.Checked = True
                frmGenerator.rbAltFitNo.Checked = False
            Else
                frmGenerator.rbAltFitYes.Checked = False
                frmGenerator.rbAltFitNo.Checked = True
            End If
            ' Poles and AC system are list positions in rows 193 and 194.
            frmGenerator.cbPoles.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(193)(3))
            frmGenerator.cbACSys.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(194)(3))

            ' Load voltage and frequency come from rows 195 and 196, each divided by its own
            ' divisor.
            frmGenerator.udLoadVolt.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(195)(3) / ParameterArray_GC1211_R8(195, 5))
            frmGenerator.udLoadFreq.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(196)(3) / ParameterArray_GC1211_R8(196, 5))


            frmGenerator.chAltPhRevDetection.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(197)(3))

            ' The phase rotation action is a list position in row 198, right after the reversal
            ' check box in row 197.
            frmGenerator.cbDGPhaseRotAct.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(198)(3))


            ' Rows 199 to 214 hold four protections, each as shutdown enable, shutdown threshold,
            ' warning enable and warning threshold. Under-voltage uses rows 199 to 202,
            ' over-voltage 203 to 206, under-frequency 207 to 210 and over-frequency 211 to 214.
            frmGenerator.chUVShut.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(199)(3))
            frmGenerator.udUVShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(200)(3) / ParameterArray_GC1211_R8(200, 5))
            frmGenerator.chUVWar.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(201)(3))
            frmGenerator.udUVWarTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(202)(3) / ParameterArray_GC1211_R8(202, 5))

            frmGenerator.chOVShut.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(203)(3))
            frmGenerator.udOVShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(204)(3) / ParameterArray_GC1211_R8(204, 5))
            frmGenerator.chOVWar.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(205)(3))
            frmGenerator.udOVWarTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(206)(3) / ParameterArray_GC1211_R8(206, 5))

            frmGenerator.chUFShut.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(207)(3))
            frmGenerator.udUFShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(208)(3) / ParameterArray_GC1211_R8(208, 5))
            frmGenerator.chUFWar.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(209)(3))
            frmGenerator.udUFWarTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(210)(3) / ParameterArray_GC1211_R8(210, 5))

            frmGenerator.chOFShut.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(211)(3))
            frmGenerator.udOFShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(212)(3) / ParameterArray_GC1211_R8(212, 5))
            frmGenerator.chOFWar.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(213)(3))
            frmGenerator.udOFWarTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(214)(3) / ParameterArray_GC1211_R8(214, 5))

            ' CT primary and full-load rating come from rows 215 and 216, each scaled by its own
            ' divisor.
            frmGenerator.udCTPri.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(215)(3) / ParameterArray_GC1211_R8(215, 5))
            frmGenerator.udFLRate.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(216)(3) / ParameterArray_GC1211_R8(216, 5))

            ' The action is stored in row 219, after its threshold in row 217 and delay in row
            ' 218.
            frmGenerator.cbOCAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(219)(3))
            ' The three over-current controls are set independently, so setting the action before
            ' its threshold and delay does not change the values shown.
            frmGenerator.udOCTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(217)(3) / ParameterArray_GC1211_R8(217, 5))
            frmGenerator.udOCDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(218)(3) / ParameterArray_GC1211_R8(218, 5))


            ' Load unbalance takes rows 220 to 223 as action, threshold, delay and activation
            ' threshold. Here the action comes first, unlike the over-current and overload groups.
            frmGenerator.cbLoadUnbalAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(220)(3))

            frmGenerator.udLoadUnbalTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(221)(3) / ParameterArray_GC1211_R8(221, 5))
            frmGenerator.udLoadUnbalDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(222)(3) / ParameterArray_GC1211_R8(222, 5))
            frmGenerator.udLoadUnbalActThresh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(223)(3) / ParameterArray_GC1211_R8(223, 5))

            ' Generator rating sits in row 224, between the load unbalance and overload groups.
            frmGenerator.udGenRate.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(224)(3) / ParameterArray_GC1211_R8(224, 5))

            ' The action is stored in row 227, after its threshold in row 225 and delay in row
            ' 226.
            frmGenerator.cbOLAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(227)(3))
            frmGenerator.udLoadMonTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(225)(3) / ParameterArray_GC1211_R8(225, 5))
            frmGenerator.udOLDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(226)(3) / ParameterArray_GC1211_R8(226, 5))

            '---------------MAINs---------------------
            frmMains.chMainsMonEn.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(229)(3))
            ' The system choice is in row 228, one row before the monitoring enable set just above
            ' from row 229.
            frmMains.cbMainsSys11.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(228)(3))
            ' Phase reversal detection is set through CheckState from row 230, and its action is a
            ' list position in row 231.
            frmMains.cbMainsPhRevDetection.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(230)(3))
            frmMains.cbMainsPhaseRotAct.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(231)(3))

            ' Mains protections use three rows each, as enable, trip and return. Under-voltage
            ' uses rows 232 to 234, over-voltage 235 to 237, under-frequency 238 to 240 and
            ' over-frequency 241 to 243.
            frmMains.chUVEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(232)(3))
            frmMains.udUVTrip.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(233)(3) / ParameterArray_GC1211_R8(233, 5))
            frmMains.udUVReturn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(234)(3) / ParameterArray_GC1211_R8(234, 5))

            frmMains.chOVEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(235)(3))
            frmMains.udOVTrip.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(236)(3) / ParameterArray_GC1211_R8(236, 5))
            frmMains.udOVReturn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(237)(3) / ParameterArray_GC1211_R8(237, 5))

            frmMains.chUFEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(238)(3))
            frmMains.udUFTrip.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(239)(3) / ParameterArray_GC1211_R8(239, 5))
            frmMains.udUFReturn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(240)(3) / ParameterArray_GC1211_R8(240, 5))

            frmMains.chOFEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(241)(3))
            frmMains.udOFTrip.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(242)(3) / ParameterArray_GC1211_R8(242, 5))
            frmMains.udOFReturn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(243)(3) / ParameterArray_GC1211_R8(243, 5))

            '--------------Engine-----------------------
            frmEngine.udStartAttempts.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(244)(3))

            ' Start attempts in row 244 above are taken unscaled. The scaled engine rows begin
            ' with this check box and the threshold in row 246.
            frmEngine.chDisOil.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(245)(3))
            frmEngine.udDisOilTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(246)(3) / ParameterArray_GC1211_R8(246, 5))

            ' Rows 247 and 248 are check boxes, and the transition time in row 249 is scaled.
            frmEngine.chPresMonStartSwitch.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(247)(3))
            frmEngine.chDisOilSwitch.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(248)(3))
            frmEngine.udPresTranTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(249)(3) / ParameterArray_GC1211_R8(249, 5))

            ' Disconnect frequency and speed come from rows 250 and 251, each divided by its own
            ' divisor.
            frmEngine.udDisFreq.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(250)(3) / ParameterArray_GC1211_R8(250, 5))
            frmEngine.udDisSpeed.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(251)(3) / ParameterArray_GC1211_R8(251, 5))

            ' The engine speed source is a list position in row 252. Teeth and point frequency in
            ' rows 253 and 254 are scaled.
            frmEngine.cbEngineSpeed.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(252)(3))
            frmEngine.udTeeth.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(253)(3) / ParameterArray_GC1211_R8(253, 5))
            frmEngine.udWpointFreq.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(254)(3) / ParameterArray_GC1211_R8(254, 5))

            ' Under-speed has an enable check box in row 255, then its threshold and delay in rows
            ' 256 and 257.
            frmEngine.chUSShut.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(255)(3))
            frmEngine.udUSShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(256)(3) / ParameterArray_GC1211_R8(256, 5))
            frmEngine.udUSShutDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(257)(3) / ParameterArray_GC1211_R8(257, 5))

            ' Over-speed reads only a threshold and a delay, from rows 258 and 259, with no check
            ' box.
            frmEngine.udOSShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(258)(3) / ParameterArray_GC1211_R8(258, 5))
            frmEngine.udOSShutDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(259)(3) / ParameterArray_GC1211_R8(259, 5))


            ' The battery and charging alternator groups each take three rows, as action,
            ' threshold and delay. Low battery uses rows 260 to 262, high battery 263 to 265 and
            ' charging alternator 266 to 268.
            frmEngine.cbLowBatAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(260)(3))
            frmEngine.udLowBatTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(261)(3) / ParameterArray_GC1211_R8(261, 5))
            frmEngine.udLowBatDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(262)(3) / ParameterArray_GC1211_R8(262, 5))

            frmEngine.cbHighBatAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(263)(3))
            frmEngine.udHighBatTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(264)(3) / ParameterArray_GC1211_R8(264, 5))
            frmEngine.udHighBatDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(265)(3) / ParameterArray_GC1211_R8(265, 5))

            frmEngine.cbCAAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(266)(3))
            frmEngine.udCAFailTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(267)(3) / ParameterArray_GC1211_R8(267, 5))
            frmEngine.udCADelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(268)(3) / ParameterArray_GC1211_R8(268, 5))

            ' Preheat uses rows 269 to 271: a scaled time, an enable check box and a scaled
            ' temperature.
            frmEngine.udPHTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(269)(3) / ParameterArray_GC1211_R8(269, 5))
            frmEngine.chPHTempEn.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(270)(3))
            frmEngine.udPHTemp.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(271)(3) / ParameterArray_GC1211_R8(271, 5))

            ' Engine type and the action and activation choices below are matched by text, through
            ' lists 152, 157 and 55. Their delays are taken unscaled.
            frmEngine.cbEngNewEngType.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(272)(3)), 152)
            ' Rows 273 to 276 are four check boxes read as CheckState.
            frmEngine.chEngNewEngSpeed.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(273)(3))
            frmEngine.chEngNewLOP.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(274)(3))
            frmEngine.chEngNewCoolTemp.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(275)(3))
            frmEngine.chEngNewRunHrs.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(276)(3))

            ' Each engine fault group takes three rows: action text from list 157, activation text
            ' from list 55 and an unscaled delay. Communication failure uses rows 277 to 279,
            ' amber 280 to 282, red 283 to 285, malfunction 286 to 288 and protection 289 to 291.
            frmEngine.cbEngNewComFailAct.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(277)(3)), 157)
            frmEngine.cbEngNewComFailActiv.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(278)(3)), 55)
            ' CDec passes the stored delay straight to the control, so a stored 5 shows as 5.
            frmEngine.udEngNewComFailActivDelay.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(279)(3))

            frmEngine.cbEngNewAmberAct.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(280)(3)), 157)
            frmEngine.cbEngNewAmberActiv.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(281)(3)), 55)
            frmEngine.udEngNewAmberDelay.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(282)(3))

            frmEngine.cbEngNewRedAct.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(283)(3)), 157)
            frmEngine.cbEngNewRedActiv.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(284)(3)), 55)
            frmEngine.udEngNewRedDelay.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(285)(3))

            frmEngine.cbEngNewMalfunAct.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(286)(3)), 157)
            frmEngine.cbEngNewMalfunActiv.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(287)(3)), 55)
            frmEngine.udEngNewMalfunDelay.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(288)(3))

            frmEngine.cbEngNewProtectAct.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(289)(3)), 157)
            frmEngine.cbEngNewProtectActiv.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(290)(3)), 55)
            frmEngine.udEngNewProtectDelay.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(291)(3))

            ' These two actions use list 153, not the list 157 used by the engine actions above.
            frmEngine.cbLOPAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(292)(3)), 153)
            ' Unlike the unscaled delays above, these thresholds are divided by their column-5
            ' entries before CDec.
            frmEngine.udEngLowLvlShutThresh.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(293)(3) / ParameterArray_GC1211_R8(293, 5))

            frmEngine.cbCoolTempAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(294)(3)), 153)
            frmEngine.udEngHighLvlShutThresh.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(295)(3) / ParameterArray_GC1211_R8(295, 5))

            '------------------Maintenance-----------------
            frmMaintenance.cbOilAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(296)(3))
            ' Maintenance has three pairs of action and interval: oil filter in rows 296 and 297,
            ' air filter in 298 and 299, fuel filter in 300 and 301.
            frmMaintenance.udOilFilter.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(297)(3) / ParameterArray_GC1211_R8(297, 5))

            frmMaintenance.cbAirAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(298)(3))
            frmMaintenance.udAirFilter.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(299)(3) / ParameterArray_GC1211_R8(299, 5))

            frmMaintenance.cbFuelAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(300)(3))
            frmMaintenance.udFuelFilter.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(301)(3) / ParameterArray_GC1211_R8(301, 5))


            ' Governor values in rows 302 and 305 to 308 are taken without a divisor. Scaling
            ' starts again at row 309.
            frmGovernor.udActSpeed.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(302)(3))
            ' Actuator direction and governor mode are list positions in rows 303 and 304, between
            ' the unscaled speed and the unscaled parameters.
            frmGovernor.cbActDir.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(303)(3))
            frmGovernor.cbGovMode.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(304)(3))

            frmGovernor.udParaLow.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(305)(3))
            frmGovernor.udParaHigh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(306)(3))
            frmGovernor.udCrankBoost.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(307)(3))
            frmGovernor.udDroop.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(308)(3))

            ' The generator block takes eight scaled rows, 309 to 316. The engine block below
            ' repeats the same eight fields at rows 317 to 324, eight rows later.
            frmGovernor.udGenSetSpeed.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(309)(3) / ParameterArray_GC1211_R8(309, 5))
            frmGovernor.udGenPIDKp.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(310)(3) / ParameterArray_GC1211_R8(310, 5))
            frmGovernor.udGenPIDKi.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(311)(3) / ParameterArray_GC1211_R8(311, 5))
            frmGovernor.udGenPIDKd.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(312)(3) / ParameterArray_GC1211_R8(312, 5))

            frmGovernor.udGenDither.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(313)(3) / ParameterArray_GC1211_R8(313, 5))
            frmGovernor.udGenGSTrigger.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(314)(3) / ParameterArray_GC1211_R8(314, 5))
            frmGovernor.udGenLoadFact.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(315)(3) / ParameterArray_GC1211_R8(315, 5))
            frmGovernor.udGenUnloadFact.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(316)(3) / ParameterArray_GC1211_R8(316, 5))


            ' Engine set speed starts the second block. Its PID gains, dither, trigger and factors
            ' follow in the same order as in the generator block.
            frmGovernor.udEngSetSpeed.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(317)(3) / ParameterArray_GC1211_R8(317, 5))
            frmGovernor.udEngPIDKp.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(318)(3) / ParameterArray_GC1211_R8(318, 5))
            frmGovernor.udEngPIDKi.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(319)(3) / ParameterArray_GC1211_R8(319, 5))
            frmGovernor.udEngPIDKd.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(320)(3) / ParameterArray_GC1211_R8(320, 5))

            frmGovernor.udEngDither.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(321)(3) / ParameterArray_GC1211_R8(321, 5))
            frmGovernor.udEngGSTrigger.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(322)(3) / ParameterArray_GC1211_R8(322, 5))
            frmGovernor.udEngLoadFact.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(323)(3) / ParameterArray_GC1211_R8(323, 5))
            frmGovernor.udEngUnloadFact.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(324)(3) / ParameterArray_GC1211_R8(324, 5))

            'tbEngineSerNum
            Dim ind1 As Integer = 0
            ' Holds one character per pass. Chr(0) only gives it a starting value, which the first
            ' pass replaces.
            Dim c1 As Char = Chr(0)
            ' Serial number characters come from rows 331 to 342, one character code per row.
            For ind1 = 0 To 11
                ' Chr throws for a code outside -32768 to 65535, which ends the load with False.
                c1 = Chr(frmMain.FileSavingDataSet.Tables(0).Rows(331 + ind1)(3))
                ' Overwrites position ind1 in place, so tempEngineString must already hold at
                ' least 12 characters or Remove throws and the load returns False. Any characters
                ' beyond the twelfth keep their earlier value.
                tempEngineString = tempEngineString.Remove(ind1, 1)
                ' Remove and then Insert at the same position swaps one character and keeps the
                ' length unchanged, so the next pass still finds its position at ind1 + 1.
                tempEngineString = tempEngineString.Insert(ind1, c1)
            Next

            ' Every '#' becomes a space, including one inside the serial, and TrimEnd then drops
            ' the trailing ones.
            If (tempEngineString.Contains("#")) Then
                ' Replace leaves the original string unchanged and returns a new one. ToString on
                ' that string returns it as is, so only TrimEnd changes the result further.
                frmModule.tbEngineSerNum.Text = tempEngineString.Replace("#", " ").ToString.TrimEnd()
            Else
                ' Without any '#', trailing spaces are still trimmed, so a serial padded with
                ' spaces shows without them.
                frmModule.tbEngineSerNum.Text = tempEngineString.ToString.TrimEnd()
            End If

            ' i_chars is reused by both loops below, first to clear the ten slots and then to fill
            ' them.
            Dim i_chars As Integer = 0
            For i_chars = 0 To 9
                ' Each slot is reset to 20 spaces first, so the Remove and Insert below always
                ' work on a fixed-width field and no text from an earlier load survives.
                Aux_Inputs_Strings(i_chars) = "                    "
            Next

            ' Holds the name for the current slot. ToString turns the cell into text before its
            ' length is measured.
            Dim st_temp As String = String.Empty
            Dim startColumn As Integer = 0

            For i_chars = 0 To 9
                ' Names come from rows 344 to 353. Slot 0 reads row 344 and slot 9 reads row 353.
                st_temp = frmMain.FileSavingDataSet.Tables(0).Rows(342 + i_chars + 2)(3).ToString()
                ' Centres each name in a 20-character field. The start column is 10 minus half the
                ' length, and CInt rounds halves to even. For "PUMP" (length 4) the start is 8, so
                ' it fills columns 8 to 11. For length 5, 2.5 rounds to 2, so the start is also 8.
                ' A name longer than 20 characters makes Remove throw, and the load returns False.
                ' An empty name leaves the field blank.
                startColumn = CInt(st_temp.Length / 2)
                ' Subtracting from 10 puts the middle of the name near column 10. Length 1 gives
                ' 0.5, which rounds to 0, so the start is 10. Length 20 gives a start of 0 and
                ' fills the whole field.
                startColumn = 10 - startColumn

                ' Remove takes out exactly as many spaces as the name is long, so after the Insert
                ' the slot is 20 characters again. For "PUMP", four spaces go from column 8 and
                ' the name takes their place.
                Aux_Inputs_Strings(i_chars) = Aux_Inputs_Strings(i_chars).ToString.Remove(startColumn, st_temp.Length)
                Aux_Inputs_Strings(i_chars) = Aux_Inputs_Strings(i_chars).ToString.Insert(startColumn, st_temp)
            Next

            ' Only trailing spaces are trimmed, so the leading spaces added by the centring stay
            ' in each name shown.
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings(0).ToString.TrimEnd()
            ' Slots 0 to 4 fill the names of inputs A to E in order.
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings(1).ToString.TrimEnd()
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings(2).ToString.TrimEnd()
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings(3).ToString.TrimEnd()
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings(4).ToString.TrimEnd()
            ' Slots 5 to 8 go to the names on the sensor calibration form.
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings(5).ToString.TrimEnd()
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings(6).ToString.TrimEnd()
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings(7).ToString.TrimEnd()
            InputSensorCalib.tbDIOName.Text = Aux_Inputs_Strings(8).ToString.TrimEnd()
            ' The tenth slot fills the profile id rather than an input name.
            frmModule.tbProfileId.Text = Aux_Inputs_Strings(9).ToString.TrimEnd()

            ' Reached only after every assignment above has run without an exception.
            Return True

        Catch ex As Exception
            ' Nothing is undone here. Controls filled before the failing row keep the loaded
            ' values, later ones keep what they showed before, and the exception is discarded. The
            ' caller learns only that the load did not finish.
            Return False
        End Try


    End Function


End Module
