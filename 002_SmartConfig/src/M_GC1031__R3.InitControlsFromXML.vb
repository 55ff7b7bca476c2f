' Copies a loaded configuration from the first table of FileSavingDataSet into the controls of the
' settings forms: module, digital inputs, sensor calibration, outputs, timers, generator, mains,
' engine, maintenance and governor. Each parameter is one row, and its value is in column 3.
' Numeric values are divided by the divisor held in column 5 of Parameter_array_GC1031_R3 for the
' same row index before they are shown. Combo boxes are set either by index or by text from
' GetStringFromInteger. Times are decoded from hhmm integers, one date is built from three rows,
' and ten names are centred into shared fixed-width buffers in Aux_Inputs_Strings before going to
' text boxes. Two branches read selections made earlier in the same run, so the order of those
' assignments matters, and any failure stops the run and returns False.
Imports SmartConfig.frmMain

Partial Module M_GC1031__R3

    '=================================================================================================================================
    'Name:              InitControlsFromXML_GC1031_R3()
    'Input:             Nothing
    'Output:            Nothing
    'Description:       Sets controls on all forms to match the data loaded from the XML file
    '                   Returns TRUE if the controls are set successfully, FALSE if not
    '=================================================================================================================================
    Public Function InitControlsFromXML_GC1031_R3() As Boolean
        ' Loop counter for the ten-point sensor curves. The three curve loops reuse it one after
        ' another and never nest, so sharing one variable is harmless.
        Dim _m As Int32
        ' Loop counter used only to reset the ten name buffers before they are refilled.
        Dim _mm As Int32
        ' Every read and assignment sits in one Try, so the first failure jumps to the Catch.
        ' Failures include a missing row, a DBNull or non-numeric cell, an index outside a combo
        ' box's item count, or a number outside a NumericUpDown's Minimum..Maximum. Controls
        ' assigned before the failure keep their new values and all later ones keep their old
        ' values, so a False result can leave the forms partly loaded.
        Try
            '-----------------------------------------------------------------------------------------------------------------------------
            '-----------------------------------------------Initialize frmModule----------------------------------------------------------
            '-----------------------------------------------------------------------------------------------------------------------------
            frmModule.cbPowerOnMode.SelectedIndex = FileSavingDataSet.Tables(0).Rows(0).Item(3)
            ' Item(3) is an Object, and under late binding it is converted to the CheckState enum.
            ' A stored 0, 1 or 2 gives Unchecked, Checked or Indeterminate, and any other number
            ' makes the CheckState setter throw InvalidEnumArgumentException.
            frmModule.chPowerOnLampTest.CheckState = FileSavingDataSet.Tables(0).Rows(1).Item(3)
            frmModule.chDeepSleepEn.CheckState = FileSavingDataSet.Tables(0).Rows(2).Item(3)
            frmModule.chHistogramEn.CheckState = FileSavingDataSet.Tables(0).Rows(3).Item(3)
            frmModule.chAutoClearWarningEnable.CheckState = FileSavingDataSet.Tables(0).Rows(4).Item(3)
            frmModule.cbLanguage.SelectedIndex = FileSavingDataSet.Tables(0).Rows(5).Item(3)
            frmModule.chbDaylight.CheckState = FileSavingDataSet.Tables(0).Rows(6).Item(3)
            ' The cell is converted to Double and divided by the column-5 divisor of row 7.
            ' Convert.ToUInt16 then rounds to the nearest whole number, with ties going to even: a
            ' stored 45 with a divisor of 10 gives 4.5, which is shown as 4. A negative quotient
            ' or one above 65535 throws OverflowException.
            frmModule.udContrast.Value = Convert.ToUInt16(Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(7).Item(3)) / Parameter_array_GC1031_R3(7, 5))
            frmModule.chPowerSaveMode.CheckState = FileSavingDataSet.Tables(0).Rows(8).Item(3)
            frmModule.cbCommMode.SelectedIndex = FileSavingDataSet.Tables(0).Rows(9).Item(3)
            ' The row index here is NumberOfAuxiliaryStings1X rather than a literal, for both the
            ' cell and the divisor lookup. That constant therefore decides which row feeds
            ' udMBSlave, and the rounded UInt16 is written into Text as a string rather than into
            ' Value.
            frmModule.udMBSlave.Text = Convert.ToUInt16(Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings1X).Item(3)) / Parameter_array_GC1031_R3(NumberOfAuxiliaryStings1X, 5))
            frmModule.cbMBBaudrate.SelectedIndex = FileSavingDataSet.Tables(0).Rows(11).Item(3)
            frmModule.cbParityBit.SelectedIndex = FileSavingDataSet.Tables(0).Rows(12).Item(3)
            frmModule.cbexOption.SelectedIndex = FileSavingDataSet.Tables(0).Rows(13).Item(3)
            frmModule.cbCycl.SelectedIndex = FileSavingDataSet.Tables(0).Rows(14).Item(3)
            ' The stored integer is turned into list text by GetStringFromInteger, and the item is
            ' chosen by text rather than by position. The result therefore depends on that text
            ' matching one of cbEvOcc's items exactly.
            frmModule.cbEvOcc.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(15).Item(3), 200)
            ' This test reads back the selection made on the previous line, so that assignment
            ' must stay above it. Row 16 then goes to cbEvDay as an item index when the first item
            ' is selected, and to ndEvDay as a plain number otherwise.
            If frmModule.cbEvOcc.SelectedIndex = 0 Then
                frmModule.cbEvDay.SelectedIndex = FileSavingDataSet.Tables(0).Rows(16).Item(3)
            Else
                frmModule.ndEvDay.Value = FileSavingDataSet.Tables(0).Rows(16).Item(3)
            End If
            Dim _hour As Int32 = 0
            Dim _minutes As Int32 = 0
            Dim _ci As New System.Globalization.DateTimeFormatInfo
            _ci.TimeSeparator = ":"
            ' The start time is stored as one integer in hhmm form, with the hours in the hundreds
            ' and the minutes in the last two digits.
            Dim time As Int32 = FileSavingDataSet.Tables(0).Rows(17).Item(3)
            ' Integer division and Mod split the value: 1730 gives hour 17 and minute 30, added to
            ' midnight of today. No range check is made, so 2575 gives 25 hours plus 75 minutes,
            ' which rolls over to 02:15 on the following day.
            _hour = time \ 100
            _minutes = time Mod 100
            frmModule.dpStart.Value = Today.AddHours(_hour).AddMinutes(_minutes)
            frmModule.chbECOcise.CheckState = FileSavingDataSet.Tables(0).Rows(18).Item(3)
            frmModule.cb45minBO.SelectedIndex = FileSavingDataSet.Tables(0).Rows(19).Item(3)
            frmModule.cbEvMon1.SelectedIndex = FileSavingDataSet.Tables(0).Rows(20).Item(3)
            frmModule.ndEvDay1.Value = FileSavingDataSet.Tables(0).Rows(21).Item(3)
            _ci.TimeSeparator = ":"
            ' The first event's start uses the same hhmm decoding. A stored 905 gives 905 \ 100 =
            ' 9 hours and 905 Mod 100 = 5 minutes.
            Dim time1 As Int32 = FileSavingDataSet.Tables(0).Rows(22).Item(3)
            _hour = time1 \ 100
            _minutes = time1 Mod 100
            frmModule.dpEvStart1.Value = Today.AddHours(_hour).AddMinutes(_minutes)
            frmModule.cbEvMon2.SelectedIndex = FileSavingDataSet.Tables(0).Rows(23).Item(3)
            frmModule.ndEvDay2.Value = FileSavingDataSet.Tables(0).Rows(24).Item(3)
            _ci.TimeSeparator = ":"
            ' The second event's start is decoded the same way from row 25, reusing the _hour and
            ' _minutes variables set for the first event.
            Dim time2 As Int32 = FileSavingDataSet.Tables(0).Rows(25).Item(3)
            _hour = time2 \ 100
            _minutes = time2 Mod 100
            frmModule.dpEvStart2.Value = Today.AddHours(_hour).AddMinutes(_minutes)
            '------------------------------------------------------------------------------------------------------------------------------
            '-----------------------------------Initialize DigitalInputs------------------------------------------------------------------
            '------------------------------------------------------------------------------------------------------------------------------
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(26).Item(3), 21)
            ' Each of the five inputs A to E takes five consecutive rows in the same order: source
            ' text, polarity, action, activation and delay. Input A uses rows 26 to 30, B uses 31
            ' to 35, and so on up to E at 46 to 50.
            DigitalInputs.cbDIAPolarity.SelectedIndex = FileSavingDataSet.Tables(0).Rows(27).Item(3)
            DigitalInputs.cbDIAAction.SelectedIndex = FileSavingDataSet.Tables(0).Rows(28).Item(3)
            DigitalInputs.cbDIAActiv.SelectedIndex = FileSavingDataSet.Tables(0).Rows(29).Item(3)
            DigitalInputs.udDIADelay.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(30).Item(3) / Parameter_array_GC1031_R3(30, 5))
            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(31).Item(3), 21)
            DigitalInputs.cbDIBPolarity.SelectedIndex = FileSavingDataSet.Tables(0).Rows(32).Item(3)
            DigitalInputs.cbDIBAction.SelectedIndex = FileSavingDataSet.Tables(0).Rows(33).Item(3)
            DigitalInputs.cbDIBActiv.SelectedIndex = FileSavingDataSet.Tables(0).Rows(34).Item(3)
            DigitalInputs.udDIBDelay.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(35).Item(3) / Parameter_array_GC1031_R3(35, 5))
            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(36).Item(3), 21)
            DigitalInputs.cbDICPolarity.SelectedIndex = FileSavingDataSet.Tables(0).Rows(37).Item(3)
            DigitalInputs.cbDICAction.SelectedIndex = FileSavingDataSet.Tables(0).Rows(38).Item(3)
            DigitalInputs.cbDICActiv.SelectedIndex = FileSavingDataSet.Tables(0).Rows(39).Item(3)
            DigitalInputs.udDICDelay.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(40).Item(3) / Parameter_array_GC1031_R3(40, 5))
            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(41).Item(3), 21)
            DigitalInputs.cbDIDPolarity.SelectedIndex = FileSavingDataSet.Tables(0).Rows(42).Item(3)
            DigitalInputs.cbDIDAction.SelectedIndex = FileSavingDataSet.Tables(0).Rows(43).Item(3)
            DigitalInputs.cbDIDActiv.SelectedIndex = FileSavingDataSet.Tables(0).Rows(44).Item(3)

            ' Input E's delay uses the same scaling as A to D, with the divisor taken from row 50.
            DigitalInputs.udDIDDelay.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(45).Item(3) / Parameter_array_GC1031_R3(45, 5))
            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(46).Item(3), 21)
            DigitalInputs.cbDIEPolarity.SelectedIndex = FileSavingDataSet.Tables(0).Rows(47).Item(3)
            DigitalInputs.cbDIEAction.SelectedIndex = FileSavingDataSet.Tables(0).Rows(48).Item(3)
            DigitalInputs.cbDIEActiv.SelectedIndex = FileSavingDataSet.Tables(0).Rows(49).Item(3)
            DigitalInputs.udDIEDelay.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(50).Item(3) / Parameter_array_GC1031_R3(50, 5))

            '----------------------------------Analog Inputs for Measuring Resistance (LOP)---------------------------------------------------------------------------
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = FileSavingDataSet.Tables(0).Rows(113).Item(3)
            ' The resistive LOP input follows the same five-field pattern as the digital inputs,
            ' in rows 114 to 118, after its source selector in row 113.
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(114).Item(3), 21)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex = FileSavingDataSet.Tables(0).Rows(115).Item(3)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex = FileSavingDataSet.Tables(0).Rows(116).Item(3)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex = FileSavingDataSet.Tables(0).Rows(117).Item(3)
            InputSensorCalib.udLOPResistiveDIDelay.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(118).Item(3) / Parameter_array_GC1031_R3(118, 5))
            '----------------------------------------------------------------------------------------------------
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = FileSavingDataSet.Tables(0).Rows(51).Item(3)
            '--------------------------------Engine Temp DI
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(52).Item(3), 21)
            ' The engine-temperature input uses rows 52 to 56 in the same five-field order,
            ' directly after the analog source selector in row 51.
            InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex = FileSavingDataSet.Tables(0).Rows(53).Item(3)
            InputSensorCalib.cbEngineTempDIAction.SelectedIndex = FileSavingDataSet.Tables(0).Rows(54).Item(3)
            InputSensorCalib.cbEngineTempDIActivation.SelectedIndex = FileSavingDataSet.Tables(0).Rows(55).Item(3)
            InputSensorCalib.udEngineTempDIDelay.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(56).Item(3) / Parameter_array_GC1031_R3(56, 5))
            ' The FLS source comes from row 78, and its input fields come from rows 79 to 83. Rows
            ' are addressed directly by index, so the order of these assignments need not follow
            ' row order.
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = FileSavingDataSet.Tables(0).Rows(78).Item(3)
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(79).Item(3), 21)
            InputSensorCalib.cbDIHPolarity.SelectedIndex = FileSavingDataSet.Tables(0).Rows(80).Item(3)
            InputSensorCalib.cbDIHAction.SelectedIndex = FileSavingDataSet.Tables(0).Rows(81).Item(3)
            InputSensorCalib.cbDIHActiv.SelectedIndex = FileSavingDataSet.Tables(0).Rows(82).Item(3)
            InputSensorCalib.udDIHDelay.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(83).Item(3) / Parameter_array_GC1031_R3(83, 5))
            '-----------------------------------------------setting up the elements of S4 sensor-------------------------------------------------------
            InputSensorCalib.cbS4SensorSelection.SelectedIndex = FileSavingDataSet.Tables(0).Rows(144).Item(3)
            ' The S4 block uses rows 144 to 154. Unlike the other input delays, the delay in row
            ' 149 is assigned as stored, without any division.
            InputSensorCalib.cbS4DigitalInputSource.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(145).Item(3), 21)
            InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex = FileSavingDataSet.Tables(0).Rows(146).Item(3)
            InputSensorCalib.cbS4DigitalInputAction.SelectedIndex = FileSavingDataSet.Tables(0).Rows(147).Item(3)
            InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex = FileSavingDataSet.Tables(0).Rows(148).Item(3)
            InputSensorCalib.udS4DigitalInputDelay.Value = FileSavingDataSet.Tables(0).Rows(149).Item(3)
            InputSensorCalib.chS4ShutdownEnable.CheckState = FileSavingDataSet.Tables(0).Rows(150).Item(3)
            InputSensorCalib.udS4ShutdownThreshold.Value = FileSavingDataSet.Tables(0).Rows(151).Item(3) / Parameter_array_GC1031_R3(120, 5)
            InputSensorCalib.chS4WarningEnable.CheckState = FileSavingDataSet.Tables(0).Rows(152).Item(3)
            InputSensorCalib.udS4WarningThreshold.Value = FileSavingDataSet.Tables(0).Rows(153).Item(3) / Parameter_array_GC1031_R3(122, 5)
            InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex = FileSavingDataSet.Tables(0).Rows(154).Item(3)
            '----------------------------------------------------------------------------------------------------------------------------------
            InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex = FileSavingDataSet.Tables(0).Rows(57).Item(3)
            InputSensorCalib.chFlsShutdownEnable.CheckState = FileSavingDataSet.Tables(0).Rows(84).Item(3)
            ' The fuel thresholds in rows 85 and 87 and the theft threshold in row 90 are each
            ' divided by their own row's divisor. A quotient outside the control's range throws.
            InputSensorCalib.udFuelShutThresh.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(85).Item(3) / Parameter_array_GC1031_R3(85, 5))
            InputSensorCalib.chFlsWarningEnable.CheckState = FileSavingDataSet.Tables(0).Rows(86).Item(3)
            InputSensorCalib.udFuelNotThresh.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(87).Item(3) / Parameter_array_GC1031_R3(87, 5))
            InputSensorCalib.udFuelCap.Value = FileSavingDataSet.Tables(0).Rows(88).Item(3) / Parameter_array_GC1031_R3(88, 5)
            InputSensorCalib.chFuelTheftAlarm.CheckState = FileSavingDataSet.Tables(0).Rows(89).Item(3)
            InputSensorCalib.udFuelTheftTh.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(90).Item(3) / Parameter_array_GC1031_R3(90, 5))
            InputSensorCalib.cbFuelAction.SelectedIndex = FileSavingDataSet.Tables(0).Rows(91).Item(3)
            InputSensorCalib.cbFlsReference.SelectedIndex = FileSavingDataSet.Tables(0).Rows(92).Item(3)
            '--------------------------------Initialize InputSensorCalib LOP relevant-------------------------------------------------------------------------------------
            InputSensorCalib.chLOPShutDownEnable.CheckState = FileSavingDataSet.Tables(0).Rows(119).Item(3)
            ' The LOP shutdown and warning settings come from rows 119 to 123: an enable flag
            ' followed by its threshold, twice, then the circuit-fault action.
            InputSensorCalib.udLOPShutDownThreshold.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(120).Item(3) / Parameter_array_GC1031_R3(120, 5))
            InputSensorCalib.chLOPLevelWarningEnable.CheckState = FileSavingDataSet.Tables(0).Rows(121).Item(3)
            InputSensorCalib.udLOPWarningThreshold.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(122).Item(3) / Parameter_array_GC1031_R3(122, 5))
            InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex = FileSavingDataSet.Tables(0).Rows(123).Item(3)
            '--------------------------------------------------------------------------------------------------------------------------------------------------------------
            For _m = 0 To 9

                ' On pass _m this loop fills point _m of three ten-point curves, with x in row
                ' base + 2*_m and y in the next row. LOP uses rows 124 to 143, engine temperature
                ' uses 58 to 77, and FLS uses 93 to 112, so _m = 3 reads LOP rows 130 and 131. The
                ' x values are rounded to UInt16 and left unscaled.
                InputSensorCalib.tbLOPx(_m).Text = Convert.ToUInt16(Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(124 + 2 * _m).Item(3)))
                ' LOP y values are divided by the divisor of their own row, so each curve point
                ' can carry its own divisor.
                InputSensorCalib.tbLOPy(_m).Text = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(125 + 2 * _m).Item(3)) / Parameter_array_GC1031_R3(125 + 2 * _m, 5)
                InputSensorCalib.tbETx(_m).Text = Convert.ToUInt16(Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(58 + 2 * _m).Item(3)))
                ' Engine-temperature y values use no divisor; instead 273 is subtracted from the
                ' stored value before conversion. A stored 373 is shown as 100.
                InputSensorCalib.tbETy(_m).Text = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(59 + 2 * _m).Item(3) - 273)
                InputSensorCalib.tbFLSx(_m).Text = Convert.ToUInt16(Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(93 + 2 * _m).Item(3)))
                ' FLS y values are scaled by their own row's divisor, just like the LOP y values.
                InputSensorCalib.tbFLSy(_m).Text = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(94 + 2 * _m).Item(3)) / Parameter_array_GC1031_R3(94 + 2 * _m, 5)
            Next
            'setting up the elements of S4 sensor
            If InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor (4-20 mA LOP)" Then
                For _m = 0 To 9

                    ' For this selection the x value is copied as the cell's plain text with no
                    ' scaling, while y is divided by its row's divisor.
                    InputSensorCalib.tbS4x(_m).Text = FileSavingDataSet.Tables(0).Rows(155 + 2 * _m).Item(3).ToString
                    InputSensorCalib.tbS4y(_m).Text = (FileSavingDataSet.Tables(0).Rows(156 + 2 * _m).Item(3) / Parameter_array_GC1031_R3(156 + 2 * _m, 5)).ToString
                Next
            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "0-5V Sensor" Then
                For _m = 0 To 9

                    InputSensorCalib.tbS4x(_m).Text = (FileSavingDataSet.Tables(0).Rows(155 + 2 * _m).Item(3) / NumberOfAuxiliaryStings1X)
                    ' The y values are scaled in the same way in both sensor branches; only the
                    ' handling of x differs between them.
                    InputSensorCalib.tbS4y(_m).Text = (FileSavingDataSet.Tables(0).Rows(156 + 2 * _m).Item(3) / Parameter_array_GC1031_R3(156 + 2 * _m, 5)).ToString
                Next
            Else
                For _m = 0 To 9

                    ' Any other selection fills every S4 point with the same constant pair instead
                    ' of reading rows 155 to 174. That includes the case where nothing is
                    ' selected, which compares unequal to both texts.
                    InputSensorCalib.tbS4x(_m).Text = 4
                    InputSensorCalib.tbS4y(_m).Text = NumberOfAuxiliaryStings1X
                Next
            End If
            '----------------------------------------------------------------------------------------------------------------------------------
            '-----------------------------------------------------------------------------------------
            '--------------------------------Outputs------------------------------------------------
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(175).Item(3), 105)
            ' Outputs A to F use adjacent row pairs: the source on odd rows 175 to 185 and the
            ' polarity on even rows 176 to 186. All sources are set before all polarities, and
            ' sources are matched by text through GetStringFromInteger.
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(177).Item(3), 105)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(179).Item(3), 105)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(181).Item(3), 105)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(183).Item(3), 105)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(185).Item(3), 105)
            frmOutputs.cbDOAPol.SelectedIndex = FileSavingDataSet.Tables(0).Rows(176).Item(3)
            frmOutputs.cbDOBPol.SelectedIndex = FileSavingDataSet.Tables(0).Rows(178).Item(3)
            frmOutputs.cbDOCPol.SelectedIndex = FileSavingDataSet.Tables(0).Rows(180).Item(3)
            frmOutputs.cbDODPol.SelectedIndex = FileSavingDataSet.Tables(0).Rows(182).Item(3)
            frmOutputs.cbDOEPol.SelectedIndex = FileSavingDataSet.Tables(0).Rows(184).Item(3)
            frmOutputs.cbDOFPol.SelectedIndex = FileSavingDataSet.Tables(0).Rows(186).Item(3)
            '-----------------------------------------------------------------------------------------------------------------------------
            '-----------------------------------------Initialize frmTimers--------------------------------------------------------
            '-----------------------------------------------------------------------------------------------------------------------------
            frmTimers.udCrankTime.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(187).Item(3) / Parameter_array_GC1031_R3(187, 5))
            frmTimers.udCrankRest.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(188).Item(3) / Parameter_array_GC1031_R3(188, 5))
            frmTimers.udManStartDelay.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(189).Item(3) / Parameter_array_GC1031_R3(189, 5))
            frmTimers.udAutoStartDelay.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(190).Item(3) / Parameter_array_GC1031_R3(190, 5))
            frmTimers.udMonOn.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(191).Item(3) / Parameter_array_GC1031_R3(191, 5))
            frmTimers.udMainsTrans.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(192).Item(3) / Parameter_array_GC1031_R3(192, 5))
            frmTimers.udGenTrans.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(193).Item(3) / Parameter_array_GC1031_R3(193, 5))
            frmTimers.udWarmUpDelay.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(194).Item(3) / Parameter_array_GC1031_R3(194, 5))
            frmTimers.udReturnDelay.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(195).Item(3) / Parameter_array_GC1031_R3(195, 5))
            frmTimers.udCoolTime.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(196).Item(3) / Parameter_array_GC1031_R3(196, 5))
            frmTimers.udStopSol.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(198).Item(3) / Parameter_array_GC1031_R3(198, 5))
            frmTimers.udFailStop.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(197).Item(3) / Parameter_array_GC1031_R3(197, 5))
            frmTimers.udTransTime.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(199).Item(3) / Parameter_array_GC1031_R3(199, 5))
            frmTimers.udPowerSave.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(200).Item(3) / Parameter_array_GC1031_R3(200, 5))
            frmTimers.udPageDisplay.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(201).Item(3) / Parameter_array_GC1031_R3(201, 5))
            frmTimers.udDeepSleep.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(202).Item(3) / Parameter_array_GC1031_R3(202, 5))
            frmTimers.udAudAlarm.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(203).Item(3) / Parameter_array_GC1031_R3(203, 5))
            frmTimers.udTestMode.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(204).Item(3) / Parameter_array_GC1031_R3(204, 5))
            '-----------------------------------------------------------------------------------------------------------------------------
            '-----------------------------------------Initialize frmGenerator--------------------------------------------------------
            '-----------------------------------------------------------------------------------------------------------------------------
            If FileSavingDataSet.Tables(0).Rows(205).Item(3) = 1 Then
                frmGenerator.rbAltFitYes.Checked = True
                frmGenerator.rbAltFitNo.Checked = False
            Else
                frmGenerator.rbAltFitYes.Checked = False
                frmGenerator.rbAltFitNo.Checked = True
            End If
            ' The generator settings follow rows 206 to 244 in order. Each enable checkbox is
            ' followed by its scaled threshold, and the action, threshold and delay triples are
            ' each read from consecutive rows.
            frmGenerator.cbPoles.SelectedIndex = FileSavingDataSet.Tables(0).Rows(206).Item(3)
            frmGenerator.cbACSys.SelectedIndex = FileSavingDataSet.Tables(0).Rows(207).Item(3)
            frmGenerator.udLoadVolt.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(208).Item(3) / Parameter_array_GC1031_R3(208, 5))
            frmGenerator.udLoadFreq.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(209).Item(3) / Parameter_array_GC1031_R3(209, 5))
            frmGenerator.chAltPhRevDetection.CheckState = FileSavingDataSet.Tables(0).Rows(210).Item(3)
            frmGenerator.cbDGPhaseRotAct.SelectedIndex = FileSavingDataSet.Tables(0).Rows(211).Item(3)
            frmGenerator.cbLMAutoLoadTfr.CheckState = FileSavingDataSet.Tables(0).Rows(212).Item(3)
            frmGenerator.udNominalVoltage.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(213).Item(3) / Parameter_array_GC1031_R3(213, 5))
            frmGenerator.udNominalFreq.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(214).Item(3) / Parameter_array_GC1031_R3(214, 5))
            frmGenerator.chUVShut.CheckState = FileSavingDataSet.Tables(0).Rows(215).Item(3)
            frmGenerator.udUVShutTh.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(216).Item(3) / Parameter_array_GC1031_R3(216, 5))
            frmGenerator.chUVWar.CheckState = FileSavingDataSet.Tables(0).Rows(217).Item(3)
            frmGenerator.udUVWarTh.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(218).Item(3) / Parameter_array_GC1031_R3(218, 5))
            frmGenerator.chOVShut.CheckState = FileSavingDataSet.Tables(0).Rows(219).Item(3)
            frmGenerator.udOVShutTh.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(220).Item(3) / Parameter_array_GC1031_R3(220, 5))
            frmGenerator.chOVWar.CheckState = FileSavingDataSet.Tables(0).Rows(221).Item(3)
            frmGenerator.udOVWarTh.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(222).Item(3) / Parameter_array_GC1031_R3(222, 5))
            frmGenerator.chUFShut.CheckState = FileSavingDataSet.Tables(0).Rows(223).Item(3)
            frmGenerator.udUFShutTh.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(224).Item(3) / Parameter_array_GC1031_R3(224, 5))
            frmGenerator.chUFWar.CheckState = FileSavingDataSet.Tables(0).Rows(225).Item(3)
            frmGenerator.udUFWarTh.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(226).Item(3) / Parameter_array_GC1031_R3(226, 5))
            frmGenerator.chOFShut.CheckState = FileSavingDataSet.Tables(0).Rows(227).Item(3)
            frmGenerator.udOFShutTh.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(228).Item(3) / Parameter_array_GC1031_R3(228, 5))
            frmGenerator.chOFWar.CheckState = FileSavingDataSet.Tables(0).Rows(229).Item(3)
            frmGenerator.udOFWarTh.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(230).Item(3) / Parameter_array_GC1031_R3(230, 5))
            frmGenerator.udCTPri.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(231).Item(3) / Parameter_array_GC1031_R3(231, 5))
            frmGenerator.cbOCAction.SelectedIndex = FileSavingDataSet.Tables(0).Rows(232).Item(3)
            frmGenerator.udOCTh.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(233).Item(3) / Parameter_array_GC1031_R3(233, 5))
            frmGenerator.udOCDelay.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(234).Item(3) / Parameter_array_GC1031_R3(234, 5))
            frmGenerator.cbCTLocation.SelectedIndex = FileSavingDataSet.Tables(0).Rows(235).Item(3)
            frmGenerator.udGenRate.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(236).Item(3) / Parameter_array_GC1031_R3(236, 5))
            frmGenerator.cbOLAction.SelectedIndex = FileSavingDataSet.Tables(0).Rows(237).Item(3)
            frmGenerator.udLoadMonTh.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(238).Item(3) / Parameter_array_GC1031_R3(238, 5))
            frmGenerator.udOLDelay.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(239).Item(3) / Parameter_array_GC1031_R3(239, 5))
            frmGenerator.cbLoadUnbalAction1.SelectedIndex = FileSavingDataSet.Tables(0).Rows(240).Item(3)
            frmGenerator.udLoadUnbalTh1.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(241).Item(3) / Parameter_array_GC1031_R3(241, 5))
            frmGenerator.udLoadUnbalDelay1.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(242).Item(3) / Parameter_array_GC1031_R3(242, 5))
            frmGenerator.chExtOLTripEn.CheckState = FileSavingDataSet.Tables(0).Rows(243).Item(3)
            frmGenerator.udExtOLTripThresh.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(244).Item(3) / Parameter_array_GC1031_R3(244, 5))
            '-----------------------------------------------------------------------------------------------------------------------------
            '-----------------------------------------Initialize frmMains--------------------------------------------------------
            '-----------------------------------------------------------------------------------------------------------------------------
            frmMains.chMainsMonEn.CheckState = FileSavingDataSet.Tables(0).Rows(245).Item(3)
            frmMains.cbMainsSys11.SelectedIndex = FileSavingDataSet.Tables(0).Rows(246).Item(3)
            frmMains.cbMainsPhRevDetection.CheckState = FileSavingDataSet.Tables(0).Rows(247).Item(3)
            frmMains.cbMainsPhaseRotAct.SelectedIndex = FileSavingDataSet.Tables(0).Rows(248).Item(3)
            frmMains.chUVEnable.CheckState = FileSavingDataSet.Tables(0).Rows(249).Item(3)
            frmMains.udUVTrip.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(250).Item(3) / Parameter_array_GC1031_R3(250, 5))
            frmMains.udUVReturn.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(251).Item(3) / Parameter_array_GC1031_R3(251, 5))
            frmMains.chOVEnable.CheckState = FileSavingDataSet.Tables(0).Rows(252).Item(3)
            frmMains.udOVTrip.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(253).Item(3) / Parameter_array_GC1031_R3(253, 5))
            frmMains.udOVReturn.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(254).Item(3) / Parameter_array_GC1031_R3(254, 5))
            frmMains.chUFEnable.CheckState = FileSavingDataSet.Tables(0).Rows(255).Item(3)
            frmMains.udUFTrip.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(256).Item(3) / Parameter_array_GC1031_R3(256, 5))
            frmMains.udUFReturn.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(257).Item(3) / Parameter_array_GC1031_R3(257, 5))
            frmMains.chOFEnable.CheckState = FileSavingDataSet.Tables(0).Rows(258).Item(3)
            frmMains.udOFTrip.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(259).Item(3) / Parameter_array_GC1031_R3(259, 5))
            frmMains.udOFReturn.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(260).Item(3) / Parameter_array_GC1031_R3(260, 5))
            '-----------------------------------------------------------------------------------------------------------------------------
            '-----------------------------------------Initialize frmEngine-----------------------------------------------------------
            '------------------------------------------------------------------------------------------------------------------------------
            frmEngine.udStartAttempts.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(261).Item(3))
            frmEngine.chDisOil.CheckState = FileSavingDataSet.Tables(0).Rows(262).Item(3)
            frmEngine.udDisOilTh.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(263).Item(3) / Parameter_array_GC1031_R3(263, 5))
            frmEngine.chPresMonStartSwitch.CheckState = FileSavingDataSet.Tables(0).Rows(264).Item(3)
            frmEngine.chPresMonStartSensor.CheckState = FileSavingDataSet.Tables(0).Rows(265).Item(3)
            frmEngine.chDisOilSwitch.CheckState = FileSavingDataSet.Tables(0).Rows(266).Item(3)
            frmEngine.udPresTranTime.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(267).Item(3) / Parameter_array_GC1031_R3(267, 5))
            frmEngine.udDisFreq.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(268).Item(3) / Parameter_array_GC1031_R3(268, 5))
            frmEngine.udDisSpeed.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(269).Item(3) / Parameter_array_GC1031_R3(269, 5))
            frmEngine.cbEngineSpeed.SelectedIndex = FileSavingDataSet.Tables(0).Rows(270).Item(3)
            frmEngine.udTeeth.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(271).Item(3) / Parameter_array_GC1031_R3(271, 5))
            frmEngine.chUSShut.CheckState = FileSavingDataSet.Tables(0).Rows(272).Item(3)
            frmEngine.udUSShutTh.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(273).Item(3) / Parameter_array_GC1031_R3(273, 5))
            frmEngine.udUSShutDelay.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(274).Item(3) / Parameter_array_GC1031_R3(274, 5))
            frmEngine.udOSShutTh.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(275).Item(3) / Parameter_array_GC1031_R3(275, 5))
            frmEngine.udOSShutDelay.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(276).Item(3) / Parameter_array_GC1031_R3(276, 5))
            frmEngine.udOvrSpdLmit2.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(277).Item(3) / Parameter_array_GC1031_R3(277, 5))
            frmEngine.cbLowBatAction.SelectedIndex = FileSavingDataSet.Tables(0).Rows(278).Item(3)
            frmEngine.udLowBatTh.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(279).Item(3) / Parameter_array_GC1031_R3(279, 5))
            frmEngine.udLowBatDelay.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(280).Item(3) / Parameter_array_GC1031_R3(280, 5))
            frmEngine.cbHighBatAction.SelectedIndex = FileSavingDataSet.Tables(0).Rows(281).Item(3)
            frmEngine.udHighBatTh.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(282).Item(3) / Parameter_array_GC1031_R3(282, 5))
            frmEngine.udHighBatDelay.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(283).Item(3) / Parameter_array_GC1031_R3(283, 5))
            '-----------------------------------------------------------------------------------------------------------------------------
            '-----------------------------------------Initialize frmMaintenance-----------------------------------------------------------
            '-----------------------------------------------------------------------------------------------------------------------------
            Dim format As New System.Globalization.DateTimeFormatInfo()
            ' The pattern puts the day first, so the string built below is read as day/month/year
            ' whatever culture the machine uses.
            format.ShortDatePattern = "dd/MM/yyyy"
            format.DateSeparator = "/"
            ' Day, month and year come from rows 286 to 288, each divided by its own divisor, and
            ' are joined with "/". If a divisor leaves a fraction, the decimal separator ends up
            ' inside the string, the parse fails, and the Catch returns False.
            Dim _day As Double = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(286).Item(3) / Parameter_array_GC1031_R3(286, 5))
            Dim _month As Double = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(287).Item(3) / Parameter_array_GC1031_R3(287, 5))
            Dim _year As Double = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(288).Item(3) / Parameter_array_GC1031_R3(288, 5))
            Dim Mnance_DueDate As String = _day & "/" & _month & "/" & _year
            frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(Mnance_DueDate, format)
            ' The maintenance action and hours come from rows 284 and 285. They are read after the
            ' date rows that follow them in the table, because rows are addressed directly by
            ' index.
            frmMaintenance.cbMnanceAction.SelectedIndex = FileSavingDataSet.Tables(0).Rows(284).Item(3)
            frmMaintenance.udMnanceHrsValue.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(285).Item(3) / Parameter_array_GC1031_R3(285, 5))
            '-----------------------------------------------------------------------------------------------------------------------------
            '-----------------------------------------Initialize frmGovernor--------------------------------------------------------
            '------------------------------------------------------------------------------------------------------------------------------
            frmGovernor.cbGovActApp.SelectedIndex = FileSavingDataSet.Tables(0).Rows(289).Item(3)
            ' The governor settings come from rows 289 to 308 mostly in order. Row 298 feeds
            ' cbSetSpeedSel1 in between, and the crank boost in row 292 is used without a divisor.
            frmGovernor.udActSpeed1.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(290).Item(3) / Parameter_array_GC1031_R3(290, 5))
            frmGovernor.cbActDir1.SelectedIndex = FileSavingDataSet.Tables(0).Rows(291).Item(3)
            frmGovernor.cbSetSpeedSel1.SelectedIndex = FileSavingDataSet.Tables(0).Rows(298).Item(3)
            frmGovernor.udCrankBoost1.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(292).Item(3))
            frmGovernor.udInitLowSpdDelay.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(293).Item(3) / Parameter_array_GC1031_R3(293, 5))
            frmGovernor.udInitLowSpd.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(294).Item(3) / Parameter_array_GC1031_R3(294, 5))
            frmGovernor.udPidTrigSpd.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(295).Item(3) / Parameter_array_GC1031_R3(295, 5))
            frmGovernor.udRampUpTime.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(296).Item(3) / Parameter_array_GC1031_R3(296, 5))
            frmGovernor.udPIDOnTime.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(297).Item(3) / Parameter_array_GC1031_R3(297, 5))
            frmGovernor.udDroop1.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(299).Item(3) / Parameter_array_GC1031_R3(299, 5))
            frmGovernor.udGenSetSpeed.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(300).Item(3) / Parameter_array_GC1031_R3(300, 5))
            frmGovernor.udGenPIDKp.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(301).Item(3) / Parameter_array_GC1031_R3(301, 5))
            frmGovernor.udGenPIDKi.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(302).Item(3) / Parameter_array_GC1031_R3(302, 5))
            frmGovernor.udGenPIDKd.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(303).Item(3) / Parameter_array_GC1031_R3(303, 5))
            frmGovernor.udGenDither.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(304).Item(3) / Parameter_array_GC1031_R3(304, 5))
            frmGovernor.udGenGSTrigger.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(305).Item(3) / Parameter_array_GC1031_R3(305, 5))
            frmGovernor.udGenLoadFact.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(306).Item(3) / Parameter_array_GC1031_R3(306, 5))
            frmGovernor.udGenUnloadFact.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(307).Item(3) / Parameter_array_GC1031_R3(307, 5))
            frmGovernor.udRunSteps.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(308).Item(3) / Parameter_array_GC1031_R3(308, 5))


            ' This holds the start position of each name inside its buffer.
            Dim presentnumber_ As Integer

            ' Every buffer is reset to 20 spaces on each call, so characters from an earlier load
            ' cannot remain around a shorter name.
            For _mm = 0 To 9

                Aux_Inputs_Strings(_mm) = "                    "
            Next
            Dim tempstring_ As String
            ' Rows 310 to 319 hold ten names. Each block places its name so that it is centred on
            ' position NumberOfAuxiliaryStings1X, starting at that constant minus half the name's
            ' length.
            tempstring_ = FileSavingDataSet.Tables(0).Rows(310).Item(3).ToString
            ' Dividing two Integers with / gives a Double, and assigning it back to an Integer
            ' rounds half to even. A 7-character name gives 3.5, which becomes 4, and a
            ' 5-character name gives 2.5, which becomes 2.
            presentnumber_ = tempstring_.Length / 2
            presentnumber_ = NumberOfAuxiliaryStings1X - presentnumber_
            ' Remove and Insert use the same count, so the buffer stays 20 characters long. If the
            ' start is negative or start plus length exceeds 20, Remove throws
            ' ArgumentOutOfRangeException and the function returns False. An empty name removes
            ' nothing and leaves the buffer as all spaces.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(presentnumber_, tempstring_.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(presentnumber_, tempstring_)

            tempstring_ = FileSavingDataSet.Tables(0).Rows(311).Item(3).ToString
            presentnumber_ = tempstring_.Length / 2
            presentnumber_ = NumberOfAuxiliaryStings1X - presentnumber_
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(presentnumber_, tempstring_.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(presentnumber_, tempstring_)

            tempstring_ = FileSavingDataSet.Tables(0).Rows(312).Item(3).ToString
            presentnumber_ = tempstring_.Length / 2
            presentnumber_ = NumberOfAuxiliaryStings1X - presentnumber_
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(presentnumber_, tempstring_.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(presentnumber_, tempstring_)

            tempstring_ = FileSavingDataSet.Tables(0).Rows(313).Item(3).ToString
            presentnumber_ = tempstring_.Length / 2
            presentnumber_ = NumberOfAuxiliaryStings1X - presentnumber_
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(presentnumber_, tempstring_.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(presentnumber_, tempstring_)

            tempstring_ = FileSavingDataSet.Tables(0).Rows(314).Item(3).ToString
            presentnumber_ = tempstring_.Length / 2
            presentnumber_ = NumberOfAuxiliaryStings1X - presentnumber_
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(presentnumber_, tempstring_.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(presentnumber_, tempstring_)

            tempstring_ = FileSavingDataSet.Tables(0).Rows(315).Item(3).ToString
            presentnumber_ = tempstring_.Length / 2
            presentnumber_ = NumberOfAuxiliaryStings1X - presentnumber_
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(presentnumber_, tempstring_.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(presentnumber_, tempstring_)

            tempstring_ = FileSavingDataSet.Tables(0).Rows(316).Item(3).ToString
            presentnumber_ = tempstring_.Length / 2
            presentnumber_ = NumberOfAuxiliaryStings1X - presentnumber_
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(presentnumber_, tempstring_.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(presentnumber_, tempstring_)

            tempstring_ = FileSavingDataSet.Tables(0).Rows(317).Item(3).ToString
            presentnumber_ = tempstring_.Length / 2
            presentnumber_ = NumberOfAuxiliaryStings1X - presentnumber_
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(presentnumber_, tempstring_.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(presentnumber_, tempstring_)

            tempstring_ = FileSavingDataSet.Tables(0).Rows(318).Item(3).ToString
            presentnumber_ = tempstring_.Length / 2
            presentnumber_ = NumberOfAuxiliaryStings1X - presentnumber_
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(presentnumber_, tempstring_.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(presentnumber_, tempstring_)

            tempstring_ = FileSavingDataSet.Tables(0).Rows(319).Item(3).ToString
            presentnumber_ = tempstring_.Length / 2
            presentnumber_ = NumberOfAuxiliaryStings1X - presentnumber_
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(presentnumber_, tempstring_.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(presentnumber_, tempstring_)

            'sort out the DI NAMES
            'Aux_Inputs_Strings(0)  to DigitalInputs.tbDIAName
            'Aux_Inputs_Strings(1)  to DigitalInputs.tbDIBName
            'Aux_Inputs_Strings(2)  to DigitalInputs.tbDICName
            'Aux_Inputs_Strings(3)  to DigitalInputs.tbDIDName
            'Aux_Inputs_Strings(4)  to DigitalInputs.tbDIEName
            'Aux_Inputs_Strings(5)  to InputSensorCalib.tbDIFName
            'Aux_Inputs_Strings(6)  to InputSensorCalib.tbEngTempDIName
            'Aux_Inputs_Strings(7)  to InputSensorCalib.tbDIHName
            'Aux_Inputs_Strings(8)  to InputSensorCalib.tbS4DigitalInputName
            'Aux_Inputs_Strings(9)  to frmModule.tbProfileId

            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings(0).ToString.TrimEnd()
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings(1).ToString.TrimEnd()
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings(2).ToString.TrimEnd()
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings(3).ToString.TrimEnd()
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings(4).ToString.TrimEnd()

            ' Buffers 5 to 8 go to name boxes on InputSensorCalib rather than on DigitalInputs.
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings(5).ToString.TrimEnd()
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings(6).ToString.TrimEnd()
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings(7).ToString.TrimEnd()
            InputSensorCalib.tbS4DigitalInputName.Text = Aux_Inputs_Strings(8).ToString.TrimEnd()

            ' The last buffer feeds the profile identifier, not an input name, but it is padded
            ' and trimmed the same way.
            frmModule.tbProfileId.Text = Aux_Inputs_Strings(9).ToString.TrimEnd()


            ' This line is reached only when every row has been read and every control has
            ' accepted its value.
            Return True
        Catch ex As Exception
            ' The exception is neither logged nor rethrown. The caller sees only False and cannot
            ' tell which control or row failed.
            Return False
        End Try
    End Function
End Module
