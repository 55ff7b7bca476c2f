' Loads a saved configuration for the GC1031 R6 layout into the editing forms. Each setting is
' read from column 3 of a fixed row in table 0 of frmMain.FileSavingDataSet and written into a
' control on frmModule, DigitalInputs, InputSensorCalib, frmOutputs, frmTimers, frmGenerator,
' frmMains, frmEngine, frmMaintenance or frmGovernor. Most numeric rows are divided by the factor
' in column 5 of the same row of Parameter_array_GC1031_R6, so the data set holds raw stored
' values and the forms show scaled ones. The row number is the only link between a stored value
' and its control, so the data set must already hold its rows in this order. Some controls are set
' from others filled earlier in the same pass, and ten name strings are centred in 32-character
' buffers kept in Aux_Inputs_Strings32.
Partial Module M_GC1031__R6
    ''' <summary>
    ''' Returns True only after every control has been assigned. Any exception is caught and turned
    ''' into False: an out-of-range SelectedIndex, a NumericUpDown value outside its
    ''' Minimum..Maximum, an invalid CheckState number, an overflowing conversion or an unparsable
    ''' date. Controls assigned before the failing line keep their new values and the rest keep
    ''' their old ones, so a False result can leave the forms partly loaded.
    ''' </summary>
    Public Function InitControlsFromXML_GC1031_R6() As Boolean
        Try
            '-------------------
            ' Module form (Page 1)
            '-------------------
            frmModule.cbPowerOnMode.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(0).Item(3)
            ' The cell holds an Object that is converted late-bound to CheckState, so 0, 1 and 2
            ' become Unchecked, Checked and Indeterminate. Any other number makes the CheckBox
            ' setter throw, and the catch below then returns False.
            frmModule.chPowerOnLampTest.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3)
            frmModule.chDeepSleepEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3)
            frmModule.chHistogramEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(3).Item(3)
            frmModule.chAutoClearWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3)
            ' SelectedIndex takes the stored code directly as a list position, so the item order
            ' in each combo box must match the stored codes. A code at or beyond the item count,
            ' or below -1, throws and ends the load.
            frmModule.cbLanguage.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3)
            ' The raw cell is converted to Double and divided by its row's scale factor, then
            ' rounded to a whole number. For example, a stored 50 with a factor of 1 gives 50.
            ' Convert.ToUInt16 rounds halves to even, so 2.5 becomes 2, and it throws
            ' OverflowException for negative results or results above 65535.
            frmModule.udContrast.Value = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3)) / Parameter_array_GC1031_R6(6, 5))
            frmModule.chPowerSaveMode.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3)
            frmModule.cbCommMode.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3)
            ' Goes through Text rather than Value, so the rounded UInt16 is turned into a string
            ' before the control sees it. The same overflow rule as the contrast line applies.
            frmModule.udMBSlave.Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3)) / Parameter_array_GC1031_R6(9, 5))
            frmModule.cbMBBaudrate.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings1X).Item(3)
            frmModule.cbParityBit.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3)
            frmModule.cbexOption.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3)
            frmModule.cbCycl.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3)
            ' The stored code is passed with 200 to GetStringFromInteger, and the returned text is
            ' used to pick the matching item by value rather than by position. If no item equals
            ' that text, the selection does not move to a matching item.
            frmModule.cbEvOcc.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3), 200)
            ' This test relies on cbEvOcc having just been set. Row 15 feeds the combo cbEvDay
            ' when the first occurrence item is selected, and feeds the numeric ndEvDay for any
            ' other item, so only one of the two controls is updated.
            If frmModule.cbEvOcc.SelectedIndex = 0 Then
                frmModule.cbEvDay.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3)
            Else
                frmModule.ndEvDay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3)
            End If
            Dim hourOfDayNum As Integer = 0
            Dim minOfDayNum As Integer = 0
            Dim myDateTimeFormat As System.Globalization.DateTimeFormatInfo = New System.Globalization.DateTimeFormatInfo
            myDateTimeFormat.TimeSeparator = ":"
            ' The start time is stored as one integer in HHMM form. Integer division by 100 yields
            ' the hours and Mod 100 yields the minutes, so 1430 gives 14 hours and 30 minutes.
            Dim timer3 As Integer = frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3)
            hourOfDayNum = timer3 \ 100
            minOfDayNum = timer3 Mod 100
            ' The time is built by adding the hours and minutes to midnight of today; only the
            ' time part of the picker carries the setting. AddMinutes carries overflow, so a
            ' stored 1075 splits into 10 and 75 and shows as 11:15.
            frmModule.dpStart.Value = Today.AddHours(hourOfDayNum).AddMinutes(minOfDayNum)
            frmModule.chbECOcise.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3)
            frmModule.cb45minBO.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3)
            ' Events 1 and 2 repeat the same three-row pattern: a combo code, a day number and an
            ' HHMM start time. Event 1 uses rows 19–21 and event 2 uses rows 22–24.
            frmModule.cbEvMon1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3)
            frmModule.ndEvDay1.Value = frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3)
            myDateTimeFormat.TimeSeparator = ":"
            ' Same HHMM split as the first start time. For example, a stored 0905 value of 905
            ' gives 9 hours and 5 minutes.
            Dim timer4 As Integer = frmMain.FileSavingDataSet.Tables(0).Rows(21).Item(3)
            hourOfDayNum = timer4 \ 100
            minOfDayNum = timer4 Mod 100
            ' The hour and minute variables are reused from the previous time, so each pair must
            ' be recomputed right before its picker is set, as done here.
            frmModule.dpEvStart1.Value = Today.AddHours(hourOfDayNum).AddMinutes(minOfDayNum)
            frmModule.cbEvMon2.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3)
            frmModule.ndEvDay2.Value = frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3)
            myDateTimeFormat.TimeSeparator = ":"
            Dim timer5 As Integer = frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3)
            hourOfDayNum = timer5 \ 100
            minOfDayNum = timer5 Mod 100
            frmModule.dpEvStart2.Value = Today.AddHours(hourOfDayNum).AddMinutes(minOfDayNum)
            '-------------------
            ' Digital Input form (Page 2)
            '-------------------
            '1- Digital Input A
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3), 24)
            ' Each digital input occupies five consecutive rows in a fixed order: source,
            ' polarity, action, activation and delay. Input A starts at row 25, B at 30, C at 35,
            ' D at 40 and E at 45.
            DigitalInputs.cbDIAPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3)
            DigitalInputs.cbDIAAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3)
            DigitalInputs.cbDIAActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3)
            DigitalInputs.udDIADelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3) / Parameter_array_GC1031_R6(29, 5))
            '2- Digital Input B
            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3), 24)
            DigitalInputs.cbDIBPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3)
            DigitalInputs.cbDIBAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3)
            DigitalInputs.cbDIBActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3)
            DigitalInputs.udDIBDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3) / Parameter_array_GC1031_R6(34, 5))
            '3- Digital Input C
            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3), 24)
            DigitalInputs.cbDICPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3)
            DigitalInputs.cbDICAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3)
            DigitalInputs.cbDICActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3)
            DigitalInputs.udDICDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3) / Parameter_array_GC1031_R6(39, 5))
            '4- Digital Input D
            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3), 24)
            DigitalInputs.cbDIDPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3)
            DigitalInputs.cbDIDAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(42).Item(3)
            DigitalInputs.cbDIDActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(43).Item(3)
            DigitalInputs.udDIDDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(44).Item(3) / Parameter_array_GC1031_R6(44, 5))
            '5- Digital Input E
            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(45).Item(3), 24)
            DigitalInputs.cbDIEPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(46).Item(3)
            DigitalInputs.cbDIEAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(47).Item(3)
            DigitalInputs.cbDIEActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(48).Item(3)
            DigitalInputs.udDIEDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(49).Item(3) / Parameter_array_GC1031_R6(49, 5))
            '-------------------
            ' Input/Sensor form (Page 3)
            '-------------------
            '1- Analog Inputs Group
            ' LOP
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(112).Item(3)
            ' Rows 113–117 follow the same source, polarity, action, activation and delay layout
            ' as the digital inputs on page 2.
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(113).Item(3), 24)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(114).Item(3)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(115).Item(3)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(116).Item(3)
            InputSensorCalib.udLOPResistiveDIDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(117).Item(3) / Parameter_array_GC1031_R6(117, 5))
            ' Engine Temperature
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(50).Item(3)
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(51).Item(3), 24)
            InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(52).Item(3)
            InputSensorCalib.cbEngineTempDIAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(53).Item(3)
            InputSensorCalib.cbEngineTempDIActivation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(54).Item(3)
            InputSensorCalib.udEngineTempDIDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(55).Item(3) / Parameter_array_GC1031_R6(55, 5))
            ' FLS 
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(77).Item(3)
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(78).Item(3), 24)
            InputSensorCalib.cbDIHPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(79).Item(3)
            InputSensorCalib.cbDIHAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(80).Item(3)
            InputSensorCalib.cbDIHActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(81).Item(3)
            InputSensorCalib.udDIHDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(82).Item(3) / Parameter_array_GC1031_R6(82, 5))
            ' S4 Sourcing
            InputSensorCalib.cbS4SensorSelection.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(143).Item(3)
            InputSensorCalib.cbS4DigitalInputSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(144).Item(3), 24)
            InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(145).Item(3)
            InputSensorCalib.cbS4DigitalInputAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(146).Item(3)
            InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(147).Item(3)
            InputSensorCalib.udS4DigitalInputDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(148).Item(3)
            InputSensorCalib.chS4ShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(149).Item(3)
            InputSensorCalib.udS4ShutdownThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(150).Item(3) / Parameter_array_GC1031_R6(119, 5)
            InputSensorCalib.chS4WarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(151).Item(3)
            InputSensorCalib.udS4WarningThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(152).Item(3) / Parameter_array_GC1031_R6(121, 5)
            InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(153).Item(3)
            '2- Fuel Level Sensor
            InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(56).Item(3)
            ' Fuel level settings use rows 83–91: shutdown enable and threshold, warning enable
            ' and threshold, capacity, theft alarm and threshold, action, and reference.
            InputSensorCalib.chFlsShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(83).Item(3)
            InputSensorCalib.udFuelShutThresh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(84).Item(3) / Parameter_array_GC1031_R6(84, 5))
            InputSensorCalib.chFlsWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(85).Item(3)
            InputSensorCalib.udFuelNotThresh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(86).Item(3) / Parameter_array_GC1031_R6(86, 5))
            InputSensorCalib.udFuelCap.Value = frmMain.FileSavingDataSet.Tables(0).Rows(87).Item(3) / Parameter_array_GC1031_R6(87, 5)
            InputSensorCalib.chFuelTheftAlarm.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(88).Item(3)
            InputSensorCalib.udFuelTheftTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(89).Item(3) / Parameter_array_GC1031_R6(89, 5))
            InputSensorCalib.cbFuelAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(90).Item(3)
            InputSensorCalib.cbFlsReference.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(91).Item(3)
            '3- Lube Oil Level Sensor
            InputSensorCalib.chLOPShutDownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(118).Item(3)
            InputSensorCalib.udLOPShutDownThreshold.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(119).Item(3) / Parameter_array_GC1031_R6(119, 5))
            InputSensorCalib.chLOPLevelWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(120).Item(3)
            InputSensorCalib.udLOPWarningThreshold.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(121).Item(3) / Parameter_array_GC1031_R6(121, 5))
            InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(122).Item(3)


            '4- Temperature sensor and LOP characteristics
            For i As Integer = 0 To 9 Step 1
                ' Each characteristic curve has ten points stored as interleaved x/y row pairs.
                ' LOP uses rows 123–142, engine temperature uses 57–76 and FLS uses 92–111, so
                ' point i sits at the base row plus 2*i. The x values are shown as whole numbers,
                ' with halves rounded to even.
                InputSensorCalib.tbLOPx(i).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(123 + 2 * i).Item(3)))
                InputSensorCalib.tbLOPy(i).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(124 + 2 * i).Item(3)) / Parameter_array_GC1031_R6(124 + 2 * i, 5)
                InputSensorCalib.tbETx(i).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(57 + 2 * i).Item(3)))
                ' The y value is shown after subtracting 273 from the stored number, with no scale
                ' factor, so a stored 373 appears as 100. The subtraction runs late-bound on the
                ' cell value before the conversion to Double.
                InputSensorCalib.tbETy(i).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(58 + 2 * i).Item(3) - 273)
                InputSensorCalib.tbFLSx(i).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(92 + 2 * i).Item(3)))
                ' The FLS y values use each row's own scale factor. The Double result is assigned
                ' to Text, so it is shown in the current culture's number format.
                InputSensorCalib.tbFLSy(i).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(93 + 2 * i).Item(3)) / Parameter_array_GC1031_R6(93 + 2 * i, 5)
            Next
            '5- S4 Sensor Characteristics
            If InputSensorCalib.cbS4SensorSelection.SelectedItem = "LOP 4-20mA Sensor" Then
                For i As Integer = 0 To 9 Step 1
                    ' Both coordinates are divided by their own row's factor, so with a factor of
                    ' 100 a stored 400 would show as 4. ToString applies the current culture's
                    ' decimal separator.
                    InputSensorCalib.tbS4x(i).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(154 + 2 * i).Item(3) / Parameter_array_GC1031_R6(154 + 2 * i, 5)).ToString()
                    InputSensorCalib.tbS4y(i).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(155 + 2 * i).Item(3) / Parameter_array_GC1031_R6(155 + 2 * i, 5)).ToString()
                Next
            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "0-5V Sensor" Then
                For i As Integer = 0 To 9 Step 1
                    InputSensorCalib.tbS4x(i).Text = frmMain.FileSavingDataSet.Tables(0).Rows(154 + 2 * i).Item(3) / NumberOfAuxiliaryStings1X
                    InputSensorCalib.tbS4y(i).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(155 + 2 * i).Item(3) / Parameter_array_GC1031_R6(155 + 2 * i, 5)).ToString()
                Next
            Else
                ' For any other sensor selection, rows 154–173 are not read at all and every point
                ' receives the same fixed texts.
                For i As Integer = 0 To 9 Step 1
                    InputSensorCalib.tbS4x(i).Text = 4
                    InputSensorCalib.tbS4y(i).Text = NumberOfAuxiliaryStings1X
                Next
            End If
            '-------------------
            ' Outputs form (Page 4)
            '-------------------
            ' Sources of Digital Outputs A to F
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(174).Item(3), 108)
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(176).Item(3), 108)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(178).Item(3), 108)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(180).Item(3), 108)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(182).Item(3), 108)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(184).Item(3), 108)
            ' Polarities of Digital Outputs A to F
            frmOutputs.cbDOAPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(175).Item(3)
            frmOutputs.cbDOBPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(177).Item(3)
            frmOutputs.cbDOCPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(179).Item(3)
            frmOutputs.cbDODPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(181).Item(3)
            frmOutputs.cbDOEPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(183).Item(3)
            frmOutputs.cbDOFPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(185).Item(3)
            '-------------------
            ' Timers form (Page 5)
            '-------------------
            frmTimers.udCrankTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(186).Item(3) / Parameter_array_GC1031_R6(186, 5))
            frmTimers.udCrankRest.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3) / Parameter_array_GC1031_R6(187, 5))
            frmTimers.udManStartDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(188).Item(3) / Parameter_array_GC1031_R6(188, 5))
            frmTimers.udAutoStartDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(189).Item(3) / Parameter_array_GC1031_R6(189, 5))
            frmTimers.udMonOn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(190).Item(3) / Parameter_array_GC1031_R6(190, 5))
            frmTimers.udMainsTrans.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(191).Item(3) / Parameter_array_GC1031_R6(191, 5))
            frmTimers.udGenTrans.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(192).Item(3) / Parameter_array_GC1031_R6(192, 5))
            frmTimers.udWarmUpDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(193).Item(3) / Parameter_array_GC1031_R6(193, 5))
            frmTimers.udReturnDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(194).Item(3) / Parameter_array_GC1031_R6(194, 5))
            frmTimers.udCoolTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(195).Item(3) / Parameter_array_GC1031_R6(195, 5))
            ' udStopSol reads row 197 and udFailStop reads row 196, so the control order here does
            ' not follow the row order.
            frmTimers.udStopSol.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(197).Item(3) / Parameter_array_GC1031_R6(197, 5))
            frmTimers.udFailStop.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(196).Item(3) / Parameter_array_GC1031_R6(196, 5))
            frmTimers.udTransTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(198).Item(3) / Parameter_array_GC1031_R6(198, 5))
            frmTimers.udPowerSave.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(199).Item(3) / Parameter_array_GC1031_R6(199, 5))
            frmTimers.udPageDisplay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(200).Item(3) / Parameter_array_GC1031_R6(200, 5))
            frmTimers.udDeepSleep.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(201).Item(3) / Parameter_array_GC1031_R6(201, 5))
            frmTimers.udAudAlarm.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(202).Item(3) / Parameter_array_GC1031_R6(202, 5))
            frmTimers.udTestMode.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(203).Item(3) / Parameter_array_GC1031_R6(203, 5))
            '-------------------
            ' Generator form (Page 6)
            '-------------------
            '1- Frequency configuration
            If frmMain.FileSavingDataSet.Tables(0).Rows(204).Item(3) = 1 Then
                frmGenerator.rbAltFitYes.Checked = True
                frmGenerator.rbAltFitNo.Checked = False
            Else
                frmGenerator.rbAltFitYes.Checked = False
                frmGenerator.rbAltFitNo.Checked = True
            End If
            ' The pole count is stored as a list position, not as the number of poles, so changing
            ' the combo's item order would change the meaning of stored files.
            frmGenerator.cbPoles.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(205).Item(3)
            '2- AC system configuration
            frmGenerator.cbACSys.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(206).Item(3)
            frmGenerator.udLoadVolt.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(207).Item(3) / Parameter_array_GC1031_R6(207, 5))
            frmGenerator.udLoadFreq.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(208).Item(3) / Parameter_array_GC1031_R6(208, 5))
            '3- Phase rotation detection
            frmGenerator.chAltPhRevDetection.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(209).Item(3)
            frmGenerator.cbDGPhaseRotAct.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(210).Item(3)
            frmGenerator.cbLMAutoLoadTfr.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(211).Item(3)
            '4- Set generator nameplate voltage and Frequency
            frmGenerator.udNominalVoltage.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(212).Item(3) / Parameter_array_GC1031_R6(212, 5))
            frmGenerator.udNominalFreq.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(213).Item(3) / Parameter_array_GC1031_R6(213, 5))
            '5- Generator Under Voltage
            frmGenerator.chUVShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(214).Item(3)
            frmGenerator.udUVShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(215).Item(3) / Parameter_array_GC1031_R6(215, 5))
            frmGenerator.chUVWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(216).Item(3)
            frmGenerator.udUVWarTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(217).Item(3) / Parameter_array_GC1031_R6(217, 5))
            '6- Generator Over Voltage
            frmGenerator.chOVShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(218).Item(3)
            frmGenerator.udOVShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(219).Item(3) / Parameter_array_GC1031_R6(219, 5))
            frmGenerator.chOVWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(220).Item(3)
            frmGenerator.udOVWarTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(221).Item(3) / Parameter_array_GC1031_R6(221, 5))
            '7- Generator Under Frequency
            frmGenerator.chUFShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(222).Item(3)
            frmGenerator.udUFShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(223).Item(3) / Parameter_array_GC1031_R6(223, 5))
            frmGenerator.chUFWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(224).Item(3)
            frmGenerator.udUFWarTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(225).Item(3) / Parameter_array_GC1031_R6(225, 5))
            '8- Generator Overfrequency
            frmGenerator.chOFShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(226).Item(3)
            frmGenerator.udOFShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(227).Item(3) / Parameter_array_GC1031_R6(227, 5))
            frmGenerator.chOFWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(228).Item(3)
            frmGenerator.udOFWarTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(229).Item(3) / Parameter_array_GC1031_R6(229, 5))
            '9- Generator Overcurrent : 
            frmGenerator.udCTPri.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(230).Item(3) / Parameter_array_GC1031_R6(230, 5))
            frmGenerator.cbOCAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(231).Item(3)
            frmGenerator.udOCTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(232).Item(3) / Parameter_array_GC1031_R6(232, 5))
            frmGenerator.udOCDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(233).Item(3) / Parameter_array_GC1031_R6(233, 5))
            '10- Generator Overload : 
            frmGenerator.cbCTLocation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(234).Item(3)
            frmGenerator.udGenRate.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(235).Item(3) / Parameter_array_GC1031_R6(235, 5))
            frmGenerator.cbOLAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(236).Item(3)
            frmGenerator.udLoadMonTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(237).Item(3) / Parameter_array_GC1031_R6(237, 5))
            frmGenerator.udOLDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(238).Item(3) / Parameter_array_GC1031_R6(238, 5))
            '11- Generator Load Unbalanced : 
            frmGenerator.cbLoadUnbalAction1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(239).Item(3)
            frmGenerator.udLoadUnbalTh1.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(240).Item(3) / Parameter_array_GC1031_R6(240, 5))
            frmGenerator.udLoadUnbalDelay1.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(241).Item(3) / Parameter_array_GC1031_R6(241, 5))
            '12- External Overload Trip
            frmGenerator.chExtOLTripEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(242).Item(3)
            frmGenerator.udExtOLTripThresh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(243).Item(3) / Parameter_array_GC1031_R6(243, 5))
            '-------------------
            'Mains Form (Page 7)
            '-------------------
            '1- Monitoring
            frmMains.chMainsMonEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(244).Item(3)
            '2- AC System
            frmMains.cbMainsSys11.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(245).Item(3)
            '3- Phase Rotation Detection
            frmMains.cbMainsPhRevDetection.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(246).Item(3)
            ' Mains settings occupy rows 244–259: monitoring at 244, the system at 245, rotation
            ' at 246–247, then four three-row protection blocks of enable, trip and return.
            frmMains.cbMainsPhaseRotAct.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(247).Item(3)
            '4- Mains Under Voltage Protection
            frmMains.chUVEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(248).Item(3)
            ' Trip and return values are scaled by their own rows' factors, so they can have
            ' different units or resolutions even within one protection block.
            frmMains.udUVTrip.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(249).Item(3) / Parameter_array_GC1031_R6(249, 5))
            frmMains.udUVReturn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(250).Item(3) / Parameter_array_GC1031_R6(250, 5))
            '5-	Mains Over Voltage Protection
            frmMains.chOVEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(251).Item(3)
            frmMains.udOVTrip.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(252).Item(3) / Parameter_array_GC1031_R6(252, 5))
            frmMains.udOVReturn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(253).Item(3) / Parameter_array_GC1031_R6(253, 5))
            '6- Mains under Frequency Protection
            frmMains.chUFEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(254).Item(3)
            frmMains.udUFTrip.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(255).Item(3) / Parameter_array_GC1031_R6(255, 5))
            frmMains.udUFReturn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(256).Item(3) / Parameter_array_GC1031_R6(256, 5))
            '7- Mains Over Frequency Protection
            frmMains.chOFEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(257).Item(3)
            frmMains.udOFTrip.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(258).Item(3) / Parameter_array_GC1031_R6(258, 5))
            frmMains.udOFReturn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(259).Item(3) / Parameter_array_GC1031_R6(259, 5))
            '--------------------
            ' Engine form (Page 8)
            '--------------------
            '1- Starter Protection
            frmEngine.udStartAttempts.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(260).Item(3))
            '2- Disconnect on First Oil Pressure Measurement and Monitoring Start
            frmEngine.chDisOil.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(261).Item(3)
            ' Engine rows run from 260 to 282. Starter attempts at row 260 are shown unscaled,
            ' while thresholds, delays, speeds and teeth counts are divided by their factors.
            frmEngine.udDisOilTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(262).Item(3) / Parameter_array_GC1031_R6(262, 5))
            frmEngine.chPresMonStartSwitch.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(263).Item(3)
            frmEngine.chPresMonStartSensor.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(264).Item(3)
            frmEngine.chDisOilSwitch.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(265).Item(3)
            frmEngine.udPresTranTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(266).Item(3) / Parameter_array_GC1031_R6(266, 5))
            '3- Disconnect on Speed Measurement
            frmEngine.udDisFreq.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(267).Item(3) / Parameter_array_GC1031_R6(267, 5))
            frmEngine.udDisSpeed.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(268).Item(3) / Parameter_array_GC1031_R6(268, 5))
            ' The speed source is a combo position and is set between the disconnect speed values
            ' and the teeth count. The teeth count is scaled like the other numeric values.
            frmEngine.cbEngineSpeed.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(269).Item(3)
            frmEngine.udTeeth.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(270).Item(3) / Parameter_array_GC1031_R6(270, 5))
            '4- Under Speed Protection
            frmEngine.chUSShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(271).Item(3)
            frmEngine.udUSShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(272).Item(3) / Parameter_array_GC1031_R6(272, 5))
            frmEngine.udUSShutDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(273).Item(3) / Parameter_array_GC1031_R6(273, 5))
            '5- Over Speed Protection
            frmEngine.udOSShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(274).Item(3) / Parameter_array_GC1031_R6(274, 5))
            frmEngine.udOSShutDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(275).Item(3) / Parameter_array_GC1031_R6(275, 5))
            '6- Over Speed Limit 2
            frmEngine.udOvrSpdLmit2.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(276).Item(3) / Parameter_array_GC1031_R6(276, 5))
            '7- Under Voltage Battery
            frmEngine.cbLowBatAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(277).Item(3)
            ' The low and high battery blocks each hold an action code, a threshold and a delay,
            ' at rows 277–279 and 280–282.
            frmEngine.udLowBatTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(278).Item(3) / Parameter_array_GC1031_R6(278, 5))
            frmEngine.udLowBatDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(279).Item(3) / Parameter_array_GC1031_R6(279, 5))
            '8- High Voltage Battery
            frmEngine.cbHighBatAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(280).Item(3)
            frmEngine.udHighBatTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(281).Item(3) / Parameter_array_GC1031_R6(281, 5))
            frmEngine.udHighBatDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(282).Item(3) / Parameter_array_GC1031_R6(282, 5))
            '-------------------
            ' Maintenance form (Page 9)
            '-------------------
            '1 - The Initial Setting needed during installation and commissioning
            '1-1 Service due
            Dim aiDateFormat = New System.Globalization.DateTimeFormatInfo()
            ' The parse format is fixed to day/month/year with a slash, independent of the
            ' machine's regional settings.
            aiDateFormat.ShortDatePattern = "dd/MM/yyyy"
            aiDateFormat.DateSeparator = "/"
            ' Rows 285, 286 and 287 hold the day, month and year of the service due date as
            ' separate scaled numbers, read here before rows 283 and 284.
            Dim myD1 As Double = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(285).Item(3) / Parameter_array_GC1031_R6(285, 5))
            Dim myD2 As Double = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(286).Item(3) / Parameter_array_GC1031_R6(286, 5))
            Dim myD3 As Double = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(287).Item(3) / Parameter_array_GC1031_R6(287, 5))

            ' The three numbers are joined as day/month/year text. A day of 5 and a month of 3
            ' give "5/3/" followed by the year, and they are parsed as the 5th of March because
            ' the pattern puts the day first.
            Dim myDate = CType(myD1, String) & "/" & CType(myD2, String) & "/" & CType(myD3, String) 'Create Date Value   
            ' An impossible combination such as month 13, or a scaled value with a fractional
            ' part, makes the parse throw, and the function then returns False.
            frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(myDate, aiDateFormat)
            '1-2  
            frmMaintenance.cbMnanceAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(283).Item(3)
            frmMaintenance.udMnanceHrsValue.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(284).Item(3) / Parameter_array_GC1031_R6(284, 5))
            '-------------------
            ' Governor form (Page 10)
            '-------------------
            '1- Actuator Configuration
            frmGovernor.cbGovActApp.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(288).Item(3)
            frmGovernor.udActSpeed1.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(289).Item(3) / Parameter_array_GC1031_R6(289, 5))
            frmGovernor.cbActDir1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(290).Item(3)

            '2- Set Speed
            frmGovernor.cbSetSpeedSel1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(302).Item(3)
            ' The crank boost value is shown as stored, without a scale factor.
            frmGovernor.udCrankBoost1.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(291).Item(3))
            frmGovernor.udInitLowSpdDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(292).Item(3) / Parameter_array_GC1031_R6(292, 5))
            frmGovernor.udInitLowSpd.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(293).Item(3) / Parameter_array_GC1031_R6(293, 5))
            frmGovernor.udPidTrigSpd.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(294).Item(3) / Parameter_array_GC1031_R6(294, 5))
            frmGovernor.udRampUpTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(295).Item(3) / Parameter_array_GC1031_R6(295, 5))
            '3- Code for Governor Speed Control Settings
            frmGovernor.udPIDOnTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(296).Item(3) / Parameter_array_GC1031_R6(296, 5))
            ' The PID gains at rows 297–299 are divided by their factors, so the controls show
            ' fractional gains while the data set holds scaled integers.
            frmGovernor.udkp.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(297).Item(3) / Parameter_array_GC1031_R6(297, 5))
            frmGovernor.udki.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(298).Item(3) / Parameter_array_GC1031_R6(298, 5))
            frmGovernor.udkd.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(299).Item(3) / Parameter_array_GC1031_R6(299, 5))
            '4-	Codes for Cold Switch
            frmGovernor.chColdSwEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(300).Item(3)
            frmGovernor.udColdSwAngle.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(301).Item(3) / Parameter_array_GC1031_R6(301, 5))

            '-------------------
            ' Governor form (Page 11)
            '-------------------
            '1- Actuator Configuration
            frmGovernor.udDroop1.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(303).Item(3) / Parameter_array_GC1031_R6(303, 5))
            '2- Code for setting Generator Set Speed
            frmGovernor.udGenSetSpeed.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(304).Item(3) / Parameter_array_GC1031_R6(304, 5))
            ' Rows 303–312 hold droop, generator set speed, PID gains, dither, trigger, load and
            ' unload factors and run steps, each scaled by its own row's factor.
            frmGovernor.udGenPIDKp.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(305).Item(3) / Parameter_array_GC1031_R6(305, 5))
            '3- Code for Generator Speed Control Setting
            frmGovernor.udGenPIDKi.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(306).Item(3) / Parameter_array_GC1031_R6(306, 5))
            '4- Generator Set Control Function
            frmGovernor.udGenPIDKd.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(307).Item(3) / Parameter_array_GC1031_R6(307, 5))
            frmGovernor.udGenDither.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(308).Item(3) / Parameter_array_GC1031_R6(308, 5))
            frmGovernor.udGenGSTrigger.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(309).Item(3) / Parameter_array_GC1031_R6(309, 5))
            frmGovernor.udGenLoadFact.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(310).Item(3) / Parameter_array_GC1031_R6(310, 5))
            frmGovernor.udGenUnloadFact.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(311).Item(3) / Parameter_array_GC1031_R6(311, 5))
            frmGovernor.udRunSteps.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(312).Item(3) / Parameter_array_GC1031_R6(312, 5))

            '-------------------
            ' Profile form (Page 12)
            '-------------------
            ' Fill the Auxiliary Inputs strings with empty spaces
            For i As Integer = 0 To 9 Step 1
                Aux_Inputs_Strings32(i) = "                                "
            Next
            Dim str As String
            Dim NewPosition As Integer
            '8- Digital Input A Name : char[16]   
            str = frmMain.FileSavingDataSet.Tables(0).Rows(314).Item(3).ToString
            ' The name is placed so that its middle falls at position 16. Integer assignment of
            ' the Double quotient rounds halves to even, so a length of 6 gives position 13, a
            ' length of 5 gives 16 - 2 = 14, and a length of 7 gives 16 - 4 = 12.
            NewPosition = str.Length / 2
            NewPosition = 16 - NewPosition
            ' Removing as many spaces as the name has characters and then inserting the name keeps
            ' the buffer at 32 characters. A name longer than 32 characters gives a negative
            ' position or runs past the end, so Remove throws and the whole load returns False.
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Remove(NewPosition, str.Length)
            ' An empty name gives position 16 and removes nothing, so the buffer stays all spaces
            ' and later trims to an empty string.
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Insert(NewPosition, str)
            '9- Digital Input B Name: char[16]   
            str = frmMain.FileSavingDataSet.Tables(0).Rows(315).Item(3).ToString
            NewPosition = str.Length / 2
            NewPosition = 16 - NewPosition
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Remove(NewPosition, str.Length)
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Insert(NewPosition, str)
            '10- Digital Input C Name: char[16]   
            str = frmMain.FileSavingDataSet.Tables(0).Rows(316).Item(3).ToString
            NewPosition = str.Length / 2
            NewPosition = 16 - NewPosition
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Remove(NewPosition, str.Length)
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Insert(NewPosition, str)
            '11- Digital Input D Name: char[16]   
            str = frmMain.FileSavingDataSet.Tables(0).Rows(317).Item(3).ToString
            NewPosition = str.Length / 2
            NewPosition = 16 - NewPosition
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Remove(NewPosition, str.Length)
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Insert(NewPosition, str)
            '12- Digital Input E Name: char[16]
            str = frmMain.FileSavingDataSet.Tables(0).Rows(318).Item(3).ToString
            NewPosition = str.Length / 2
            NewPosition = 16 - NewPosition
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Remove(NewPosition, str.Length)
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Insert(NewPosition, str)
            '13- Digital Input F Name: char[16]   
            str = frmMain.FileSavingDataSet.Tables(0).Rows(319).Item(3).ToString
            NewPosition = str.Length / 2
            NewPosition = 16 - NewPosition
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Remove(NewPosition, str.Length)
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Insert(NewPosition, str)

            '14- Engine Temperature Digital Name: char[16]   
            str = frmMain.FileSavingDataSet.Tables(0).Rows(320).Item(3).ToString
            NewPosition = str.Length / 2
            NewPosition = 16 - NewPosition
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Remove(NewPosition, str.Length)
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Insert(NewPosition, str)
            '15- FLS Digital Input Name: char[16]  
            str = frmMain.FileSavingDataSet.Tables(0).Rows(321).Item(3).ToString
            NewPosition = str.Length / 2
            NewPosition = 16 - NewPosition
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Remove(NewPosition, str.Length)
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Insert(NewPosition, str)
            '16- S4 Digital Input Name: char[16] 
            str = frmMain.FileSavingDataSet.Tables(0).Rows(322).Item(3).ToString
            NewPosition = str.Length / 2
            NewPosition = 16 - NewPosition
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Remove(NewPosition, str.Length)
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Insert(NewPosition, str)
            '17- Profile ID: char[16]   
            str = frmMain.FileSavingDataSet.Tables(0).Rows(323).Item(3).ToString
            NewPosition = str.Length / 2
            NewPosition = 16 - NewPosition
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Remove(NewPosition, str.Length)
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Insert(NewPosition, str)

            'Display the new names on each page
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings32(0).ToString.TrimEnd()
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings32(1).ToString.TrimEnd()
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings32(2).ToString.TrimEnd()
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings32(3).ToString.TrimEnd()
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings32(4).ToString.TrimEnd()
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings32(5).ToString.TrimEnd()
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings32(6).ToString.TrimEnd()
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings32(7).ToString.TrimEnd()
            InputSensorCalib.tbS4DigitalInputName.Text = Aux_Inputs_Strings32(8).ToString.TrimEnd()
            ' The profile ID is assigned last, so it is set only if every earlier step succeeded.
            frmModule.tbProfileId.Text = Aux_Inputs_Strings32(9).ToString.TrimEnd()
            ' Reaching this line means no assignment threw, although an unmatched SelectedItem
            ' text may have left a combo's selection unchanged.
            Return True
        Catch ex As Exception
            ' The exception is discarded without being reported, so callers can only tell that the
            ' load did not finish, not which row or control caused it.
            Return False
        End Try
    End Function
End Module
