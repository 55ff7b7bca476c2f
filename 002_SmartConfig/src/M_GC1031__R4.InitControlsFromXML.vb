' Copies a saved parameter set from the first table of frmMain.FileSavingDataSet into the controls
' of the configuration forms: module, digital inputs, sensor calibration, outputs, timers,
' generator, mains, engine, maintenance and governor. Each parameter sits at a fixed row index
' with its value in column 3. The row numbers here must therefore match both that table's layout
' and the rows of Parameter_array_GC1031_R4, whose column 5 is the divisor that turns a stored
' integer into the shown value. Data moves from table to controls, with two exceptions: some combo
' selections made early decide how later rows are read, and the ten name slots are staged in
' myDefinitions.Aux_Inputs_Strings before display. The whole load runs in one Try block, so the
' first failing assignment ends it and leaves the earlier controls already updated.
Partial Module M_GC1031__R4
    ''' <summary>
    ''' Returns True only after every row has been copied, and False as soon as any step throws. The
    ''' exception is swallowed, so callers cannot tell which row failed. Typical causes of False are
    ''' a combo index outside the loaded items, a CheckState number other than 0, 1 or 2, a value
    ''' outside an up-down control's Minimum to Maximum, a missing row, or a cell that will not
    ''' convert to a number.
    ''' </summary>
    Public Function InitControlsFromXML_GC1031_R4() As Boolean
        ' Scratch values reused by each HHMM time decode, by the maintenance date and by the name
        ' centering below. Each use overwrites them, so nothing carries from one block to the
        ' next.
        Dim Auxmyminutes As Integer = 0
        Dim Auxmyhours As Integer = 0
        Dim myDateTimeFormat As System.Globalization.DateTimeFormatInfo
        Dim auxstring As String
        Dim auxdouble As Double
        Dim auxdouble1 As Double
        Dim auxdouble2 As Double
        Dim StrDateAux As String
        Dim aux_integer As Integer
        Dim i As Integer

        ' Controls are filled strictly in the order written. A failure part-way leaves the forms
        ' holding new values above the failing statement and old values below it.
        Try
            'TAB MODULE 
            frmModule.cbPowerOnMode.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(0).Item(3)
            ' Check boxes take the raw cell value as a CheckState, so the stored number must be 0,
            ' 1 or 2 (Unchecked, Checked, Indeterminate). Any other value throws and the load
            ' returns False.
            frmModule.chPowerOnLampTest.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3)
            frmModule.chDeepSleepEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3)
            frmModule.chHistogramEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(3).Item(3)
            frmModule.chAutoClearWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3)
            frmModule.cbLanguage.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3)
            ' Scaled field: the stored integer is divided by column 5 of the same-numbered
            ' Parameter_array_GC1031_R4 row, then Convert.ToUInt16 rounds to the nearest whole
            ' number, with halves going to the even neighbour. For example, a stored 45 with a
            ' factor of 1 gives 45. A negative result or one above 65535 throws OverflowException.
            frmModule.udContrast.Value = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3)) / Parameter_array_GC1031_R4(6, 5))
            frmModule.chPowerSaveMode.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3)
            frmModule.cbCommMode.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3)
            ' Same scaling and rounding as the contrast, but the UInt16 is written through Text
            ' rather than Value, so it arrives as the number's string form.
            frmModule.udMBSlave.Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3)) / Parameter_array_GC1031_R4(9, 5))

            ' Combo selections use the stored number directly as SelectedIndex. It must be -1 or a
            ' valid index into the items already loaded in that combo; otherwise
            ' ArgumentOutOfRangeException ends the load.
            frmModule.cbMBBaudrate.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(10).Item(3)
            frmModule.cbParityBit.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3)
            frmModule.cbexOption.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3)
            frmModule.cbCycl.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3) ' - BP_TAB_MODULE_SCREENS

            ' MODICATION_109
            ' Load event structure (digits to strings)
            frmModule.cbEvOcc.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3), 200) 'GBP_EVENT_OCCURENCE'  

            ' Must run after cbEvOcc has been set from row 14, because the index chosen there
            ' decides which control receives row 15. Index 0 sends it to the cbEvDay combo as an
            ' index; any other index sends it to the ndEvDay up-down as a number.
            If (frmModule.cbEvOcc.SelectedIndex = 0) Then
                frmModule.cbEvDay.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3)
            Else
                frmModule.ndEvDay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3)
            End If
            Auxmyhours = 0
            Auxmyminutes = 0
            myDateTimeFormat = New System.Globalization.DateTimeFormatInfo
            myDateTimeFormat.TimeSeparator = ":"

            ' Times are stored as one HHMM integer. Mod 100 keeps the last two digits as minutes
            ' and integer division by 100 keeps the rest as hours, so a stored 1430 gives 14 hours
            ' and 30 minutes.
            Auxmyhours = frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3)
            Auxmyminutes = (Auxmyhours Mod 100)
            Auxmyhours = (Auxmyhours \ 100)
            ' The picker gets today's date at midnight plus the decoded hours and minutes, so only
            ' the time of day comes from the table. A stored 2400 rolls over to midnight of the
            ' next day, and minutes above 59 carry into the next hour.
            frmModule.dpStart.Value = Today.AddHours(Auxmyhours).AddMinutes(Auxmyminutes)

            frmModule.cb45minBO.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3)
            ' The two later events each take a month index, a day number and an HHMM time in three
            ' consecutive rows: 18 to 20 for the first and 21 to 23 for the second.
            frmModule.cbEvMon1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3)
            frmModule.ndEvDay1.Value = frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3)
            myDateTimeFormat.TimeSeparator = ":"

            ' Same HHMM decode as the start time above, here for the first event. For example, a
            ' stored 905 gives 9 hours and 5 minutes.
            Auxmyhours = frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3)
            Auxmyminutes = (Auxmyhours Mod 100)
            Auxmyhours = (Auxmyhours \ 100)
            frmModule.dpEvStart1.Value = Today.AddHours(Auxmyhours).AddMinutes(Auxmyminutes)

            frmModule.cbEvMon2.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(21).Item(3)
            frmModule.ndEvDay2.Value = frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3)
            myDateTimeFormat.TimeSeparator = ":"

            ' Third HHMM decode, for the second event. The hours variable is overwritten by the
            ' read, so no earlier value leaks in.
            Auxmyhours = frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3)
            Auxmyminutes = (Auxmyhours Mod 100)
            Auxmyhours = (Auxmyhours \ 100)
            frmModule.dpEvStart2.Value = Today.AddHours(Auxmyhours).AddMinutes(Auxmyminutes)
            ' MODICATION_109
            DigitalInputs.cbDIASource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3), 22)
            ' END MODICATION_109
            DigitalInputs.cbDIAPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3)
            ' Each digital input A to E occupies a block of five rows in this order: source,
            ' polarity, action, activation, delay. Input A uses rows 24 to 28, and each following
            ' input starts five rows later.
            DigitalInputs.cbDIAAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3)
            DigitalInputs.cbDIAActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3)
            DigitalInputs.udDIADelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3) / Parameter_array_GC1031_R4(28, 5))

            ' MODICATION_109
            DigitalInputs.cbDIBSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3), 22)
            ' END MODICATION_109
            DigitalInputs.cbDIBPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3)
            DigitalInputs.cbDIBAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3)
            DigitalInputs.cbDIBActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3)
            DigitalInputs.udDIBDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3) / Parameter_array_GC1031_R4(33, 5))

            ' MODICATION_109
            DigitalInputs.cbDICSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3), 22)
            ' END MODICATION_109
            DigitalInputs.cbDICPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3)
            DigitalInputs.cbDICAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3)
            DigitalInputs.cbDICActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3)
            DigitalInputs.udDICDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3) / Parameter_array_GC1031_R4(38, 5))

            ' MODICATION_109
            DigitalInputs.cbDIDSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3), 22)
            ' END MODICATION_109
            DigitalInputs.cbDIDPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3)
            DigitalInputs.cbDIDAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3)
            DigitalInputs.cbDIDActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(42).Item(3)
            DigitalInputs.udDIDDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(43).Item(3) / Parameter_array_GC1031_R4(43, 5))

            ' MODICATION_109
            DigitalInputs.cbDIESource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(44).Item(3), 22)
            ' END MODICATION_109
            DigitalInputs.cbDIEPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(45).Item(3)
            DigitalInputs.cbDIEAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(46).Item(3)
            DigitalInputs.cbDIEActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(47).Item(3)
            DigitalInputs.udDIEDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(48).Item(3) / Parameter_array_GC1031_R4(48, 5))

            ' The resistive LOP input block comes from rows 111 to 116 and is read before the
            ' engine-temperature block at rows 49 to 54, so statement order here does not follow
            ' row order. After its analog source row, each block keeps the five-row source,
            ' polarity, action, activation, delay layout of inputs A to E.
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(111).Item(3)
            ' The analog source is set by index, while the digital-input source is matched by the
            ' text MyFunctions.GetStringFromInteger returns with 22. That is the same second
            ' argument used for inputs A to E.
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(112).Item(3), 22)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(113).Item(3)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(114).Item(3)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(115).Item(3)
            InputSensorCalib.udLOPResistiveDIDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(116).Item(3) / Parameter_array_GC1031_R4(116, 5))

            ' MODICATION_109
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(49).Item(3)
            InputSensorCalib.cbEngineTempDISource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(50).Item(3), 22)
            ' END MODICATION_109
            InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(51).Item(3)
            InputSensorCalib.cbEngineTempDIAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(52).Item(3)
            InputSensorCalib.cbEngineTempDIActivation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(53).Item(3)
            InputSensorCalib.udEngineTempDIDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(54).Item(3) / Parameter_array_GC1031_R4(54, 5))

            ' Row 76 feeds cbAnalogFLSSource. The DIH input that follows uses rows 77 to 81 in the
            ' usual five-row layout.
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(76).Item(3)
            ' MODICATION_109
            InputSensorCalib.cbDIHSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(77).Item(3), 22)
            ' END MODICATION_109
            InputSensorCalib.cbDIHPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(78).Item(3)
            InputSensorCalib.cbDIHAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(79).Item(3)
            InputSensorCalib.cbDIHActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(80).Item(3)
            InputSensorCalib.udDIHDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(81).Item(3) / Parameter_array_GC1031_R4(81, 5))

            ' Row 142 sets the S4 selection. Its item text is checked further down to choose how
            ' the S4 curve rows are shown, so it must be set before that check.
            InputSensorCalib.cbS4SensorSelection.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(142).Item(3)
            ' MODICATION_109
            InputSensorCalib.cbS4DigitalInputSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(143).Item(3), 22)
            ' END MODICATION_109
            InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(144).Item(3)
            InputSensorCalib.cbS4DigitalInputAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(145).Item(3)
            InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(146).Item(3)
            ' Unlike the other input delays, the S4 delay is written straight from the cell with
            ' no table factor.
            InputSensorCalib.udS4DigitalInputDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(147).Item(3)
            InputSensorCalib.chS4ShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(148).Item(3)
            ' The S4 shutdown and warning thresholds are divided by the column-5 factors of rows
            ' 118 and 120, not by factors of their own rows 149 and 151. Rows 118 and 120 also
            ' scale the LOP shutdown and warning thresholds below.
            InputSensorCalib.udS4ShutdownThreshold.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(149).Item(3) / Parameter_array_GC1031_R4(118, 5))
            InputSensorCalib.chS4WarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(150).Item(3)
            InputSensorCalib.udS4WarningThreshold.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(151).Item(3) / Parameter_array_GC1031_R4(120, 5))
            InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(152).Item(3)


            ' Row 55, the engine-temperature circuit-fault action, is read here after the S4
            ' block, although its neighbouring rows 49 to 54 were read earlier.
            InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(55).Item(3)

            'MODIC_SP15
            InputSensorCalib.chFlsShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(82).Item(3)
            ' Thresholds follow the usual divide-by-factor rule, so a stored 250 with factor 10
            ' shows 25.
            InputSensorCalib.udFuelShutThresh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(83).Item(3) / Parameter_array_GC1031_R4(83, 5))
            InputSensorCalib.chFlsWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(84).Item(3)
            InputSensorCalib.udFuelNotThresh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(85).Item(3) / Parameter_array_GC1031_R4(85, 5))
            InputSensorCalib.udFuelCap.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(86).Item(3) / Parameter_array_GC1031_R4(86, 5))
            InputSensorCalib.chFuelTheftAlarm.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(87).Item(3)
            InputSensorCalib.udFuelTheftTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(88).Item(3) / Parameter_array_GC1031_R4(88, 5))
            InputSensorCalib.cbFuelAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(89).Item(3)
            InputSensorCalib.cbFlsReference.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(90).Item(3)
            ' LOP rows 117 to 121 hold the shutdown enable and threshold, then the warning enable
            ' and threshold, then a circuit-fault action index.
            InputSensorCalib.chLOPShutDownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(117).Item(3)
            InputSensorCalib.udLOPShutDownThreshold.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(118).Item(3) / Parameter_array_GC1031_R4(118, 5))
            InputSensorCalib.chLOPLevelWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(119).Item(3)
            InputSensorCalib.udLOPWarningThreshold.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(120).Item(3) / Parameter_array_GC1031_R4(120, 5))
            InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(121).Item(3)

            ' Each curve has ten calibration points stored as interleaved x,y row pairs: for point
            ' i, x is at base + 2i and y at base + 2i + 1. The bases are 122 for LOP, 56 for
            ' engine temperature and 91 for FLS. So LOP point 9 uses rows 140 and 141, ending just
            ' before the S4 selection row 142.
            For i = 0 To 9
                ' X values get no table factor but are rounded to a whole UInt16. A negative or
                ' non-numeric cell throws and ends the load.
                InputSensorCalib.tbLOPx(i).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(122 + 2 * (i)).Item(3)))
                ' Y values are scaled by the column-5 factor of their own row, so a stored 35 with
                ' factor 10 shows as 3.5 in the text box.
                InputSensorCalib.tbLOPy(i).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(123 + 2 * (i)).Item(3)) / Parameter_array_GC1031_R4(123 + 2 * (i), 5)
                InputSensorCalib.tbETx(i).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(56 + 2 * (i)).Item(3)))
                ' Engine-temperature y values get no table factor; instead 273 is subtracted
                ' before display. A stored 373 shows as 100, and a stored 273 shows as 0.
                InputSensorCalib.tbETy(i).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(57 + 2 * (i)).Item(3) - 273)
                InputSensorCalib.tbFLSx(i).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(91 + 2 * (i)).Item(3)))
                InputSensorCalib.tbFLSy(i).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(92 + 2 * (i)).Item(3)) / Parameter_array_GC1031_R4(92 + 2 * (i), 5)
            Next

            ' TFT / TAB INPUT / SENSOR / VOLT SENSOR
            If InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor (4-20 mA LOP)" Then
                ' Reached when row 142 selected the item with exactly this text. SelectedItem is
                ' compared as text, so a renamed combo item, or no selection at all, falls through
                ' to the fixed-value branch. In this branch x is shown raw as text and y is scaled
                ' by its own row's factor.
                For i = 0 To 9
                    InputSensorCalib.tbS4x(i).Text = frmMain.FileSavingDataSet.Tables(0).Rows(153 + 2 * (i)).Item(3).ToString
                    InputSensorCalib.tbS4y(i).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(154 + 2 * (i)).Item(3) / Parameter_array_GC1031_R4(154 + 2 * (i), 5)).ToString
                Next
            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "0-5V Sensor" Then
                For i = 0 To 9
                    ' In the 0-5V case the x values are divided by NumberOfAuxiliaryStings1X
                    ' rather than by a table factor, while y uses the same per-row scaling.
                    InputSensorCalib.tbS4x(i).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(153 + 2 * (i)).Item(3) / NumberOfAuxiliaryStings1X)
                    InputSensorCalib.tbS4y(i).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(154 + 2 * (i)).Item(3) / Parameter_array_GC1031_R4(154 + 2 * (i), 5)).ToString
                Next
            Else
                For i = 0 To 9
                    ' For any other selection the S4 rows are not read at all. Every point shows x
                    ' = 4 and y = NumberOfAuxiliaryStings1X, whatever the table holds.
                    InputSensorCalib.tbS4x(i).Text = 4
                    InputSensorCalib.tbS4y(i).Text = NumberOfAuxiliaryStings1X
                Next
            End If

            ' TFT / TAB OUTPUTS
            frmOutputs.cbDOASource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(173).Item(3), 106)
            ' Output sources sit on odd rows 173 to 183, each with its polarity on the following
            ' even row: output A uses rows 173 and 174, output F rows 183 and 184. Sources are
            ' matched by the text MyFunctions.GetStringFromInteger returns with 106.
            frmOutputs.cbDOBSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(175).Item(3), 106)
            frmOutputs.cbDOCSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(177).Item(3), 106)
            frmOutputs.cbDODSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(179).Item(3), 106)
            frmOutputs.cbDOESource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(181).Item(3), 106)
            frmOutputs.cbDOFSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(183).Item(3), 106)
            frmOutputs.cbDOAPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(174).Item(3)
            frmOutputs.cbDOBPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(176).Item(3)
            frmOutputs.cbDOCPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(178).Item(3)
            frmOutputs.cbDODPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(180).Item(3)
            frmOutputs.cbDOEPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(182).Item(3)
            frmOutputs.cbDOFPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(184).Item(3)

            ' Timer rows 185 to 202 map one row per control with the usual column-5 scaling, so a
            ' stored 300 with factor 10 shows as 30.
            frmTimers.udCrankTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(185).Item(3) / Parameter_array_GC1031_R4(185, 5))
            frmTimers.udCrankRest.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(186).Item(3) / Parameter_array_GC1031_R4(186, 5))
            frmTimers.udManStartDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3) / Parameter_array_GC1031_R4(187, 5))
            frmTimers.udAutoStartDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(188).Item(3) / Parameter_array_GC1031_R4(188, 5))
            frmTimers.udMonOn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(189).Item(3) / Parameter_array_GC1031_R4(189, 5))
            frmTimers.udMainsTrans.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(190).Item(3) / Parameter_array_GC1031_R4(190, 5))
            frmTimers.udGenTrans.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(191).Item(3) / Parameter_array_GC1031_R4(191, 5))
            frmTimers.udWarmUpDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(192).Item(3) / Parameter_array_GC1031_R4(192, 5))
            frmTimers.udReturnDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(193).Item(3) / Parameter_array_GC1031_R4(193, 5))
            frmTimers.udCoolTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(194).Item(3) / Parameter_array_GC1031_R4(194, 5))
            ' Rows 195 and 196 are taken out of order: row 196 feeds udStopSol and row 195 feeds
            ' udFailStop.
            frmTimers.udStopSol.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(196).Item(3) / Parameter_array_GC1031_R4(196, 5))
            frmTimers.udFailStop.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(195).Item(3) / Parameter_array_GC1031_R4(195, 5))
            frmTimers.udTransTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(197).Item(3) / Parameter_array_GC1031_R4(197, 5))
            frmTimers.udPowerSave.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(198).Item(3) / Parameter_array_GC1031_R4(198, 5))
            frmTimers.udPageDisplay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(199).Item(3) / Parameter_array_GC1031_R4(199, 5))
            frmTimers.udDeepSleep.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(200).Item(3) / Parameter_array_GC1031_R4(200, 5))
            frmTimers.udAudAlarm.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(201).Item(3) / Parameter_array_GC1031_R4(201, 5))
            frmTimers.udTestMode.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(202).Item(3) / Parameter_array_GC1031_R4(202, 5))
            ' TFT / TAB TIMERS

            'TFT / OTHER SCREENS
            ' Application

            If frmMain.FileSavingDataSet.Tables(0).Rows(203).Item(3) = 1 Then
                ' Row 203 chooses between the two radio buttons. Only the value 1 selects Yes; 0
                ' or any other number selects No. Both buttons are set explicitly, so the other
                ' one is always cleared.
                frmGenerator.rbAltFitYes.Checked = True
                frmGenerator.rbAltFitNo.Checked = False
            Else
                frmGenerator.rbAltFitYes.Checked = False
                frmGenerator.rbAltFitNo.Checked = True
            End If
            frmGenerator.cbPoles.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(204).Item(3)
            frmGenerator.cbACSys.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(205).Item(3)
            ' Voltage and frequency values are scaled by their own row's factor. From row 213 to
            ' 228, each shutdown or warning setting is an enable row followed by its threshold
            ' row.
            frmGenerator.udLoadVolt.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(206).Item(3) / Parameter_array_GC1031_R4(206, 5))
            frmGenerator.udLoadFreq.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(207).Item(3) / Parameter_array_GC1031_R4(207, 5))
            frmGenerator.chAltPhRevDetection.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(208).Item(3)
            frmGenerator.cbDGPhaseRotAct.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(209).Item(3)
            ' Genset
            frmGenerator.cbLMAutoLoadTfr.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(210).Item(3)
            frmGenerator.udNominalVoltage.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(211).Item(3) / Parameter_array_GC1031_R4(211, 5))
            frmGenerator.udNominalFreq.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(212).Item(3) / Parameter_array_GC1031_R4(212, 5))
            frmGenerator.chUVShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(213).Item(3)
            frmGenerator.udUVShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(214).Item(3) / Parameter_array_GC1031_R4(214, 5))
            frmGenerator.chUVWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(215).Item(3)
            frmGenerator.udUVWarTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(216).Item(3) / Parameter_array_GC1031_R4(216, 5))
            frmGenerator.chOVShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(217).Item(3)
            frmGenerator.udOVShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(218).Item(3) / Parameter_array_GC1031_R4(218, 5))
            frmGenerator.chOVWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(219).Item(3)
            frmGenerator.udOVWarTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(220).Item(3) / Parameter_array_GC1031_R4(220, 5))
            frmGenerator.chUFShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(221).Item(3)
            frmGenerator.udUFShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(222).Item(3) / Parameter_array_GC1031_R4(222, 5))
            frmGenerator.chUFWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(223).Item(3)
            frmGenerator.udUFWarTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(224).Item(3) / Parameter_array_GC1031_R4(224, 5))
            frmGenerator.chOFShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(225).Item(3)
            frmGenerator.udOFShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(226).Item(3) / Parameter_array_GC1031_R4(226, 5))
            frmGenerator.chOFWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(227).Item(3)
            frmGenerator.udOFWarTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(228).Item(3) / Parameter_array_GC1031_R4(228, 5))
            frmGenerator.udCTPri.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(229).Item(3) / Parameter_array_GC1031_R4(229, 5))

            'Genset Current
            frmGenerator.cbOCAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(230).Item(3)
            ' Overcurrent uses rows 230 to 233 (action, threshold, delay, CT location). Load
            ' settings from row 234 follow a similar action, threshold, delay grouping, with each
            ' threshold and delay scaled by its own row.
            frmGenerator.udOCTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(231).Item(3) / Parameter_array_GC1031_R4(231, 5))
            frmGenerator.udOCDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(232).Item(3) / Parameter_array_GC1031_R4(232, 5))
            frmGenerator.cbCTLocation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(233).Item(3)
            'Load / Power

            frmGenerator.udGenRate.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(234).Item(3) / Parameter_array_GC1031_R4(234, 5))
            frmGenerator.cbOLAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(235).Item(3)
            frmGenerator.udLoadMonTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(236).Item(3) / Parameter_array_GC1031_R4(236, 5))
            frmGenerator.udOLDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(237).Item(3) / Parameter_array_GC1031_R4(237, 5))
            frmGenerator.cbLoadUnbalAction1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(238).Item(3)
            frmGenerator.udLoadUnbalTh1.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(239).Item(3) / Parameter_array_GC1031_R4(239, 5))
            frmGenerator.udLoadUnbalDelay1.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(240).Item(3) / Parameter_array_GC1031_R4(240, 5))
            frmGenerator.chExtOLTripEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(241).Item(3)
            frmGenerator.udExtOLTripThresh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(242).Item(3) / Parameter_array_GC1031_R4(242, 5))
            ' Gen
            'Gen - TAB_GENSET

            frmMains.chMainsMonEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(243).Item(3)
            ' Mains settings run from row 243 to 258. After the monitoring, system and
            ' phase-rotation rows, each of under-voltage, over-voltage, under-frequency and
            ' over-frequency has an enable row followed by scaled trip and return rows.
            frmMains.cbMainsSys11.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(244).Item(3)
            frmMains.cbMainsPhRevDetection.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(245).Item(3)
            frmMains.cbMainsPhaseRotAct.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(246).Item(3)

            frmMains.chUVEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(247).Item(3)
            frmMains.udUVTrip.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(248).Item(3) / Parameter_array_GC1031_R4(248, 5))
            frmMains.udUVReturn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(249).Item(3) / Parameter_array_GC1031_R4(249, 5))
            frmMains.chOVEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(250).Item(3)
            frmMains.udOVTrip.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(251).Item(3) / Parameter_array_GC1031_R4(251, 5))
            frmMains.udOVReturn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(252).Item(3) / Parameter_array_GC1031_R4(252, 5))
            frmMains.chUFEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(253).Item(3)
            frmMains.udUFTrip.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(254).Item(3) / Parameter_array_GC1031_R4(254, 5))
            frmMains.udUFReturn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(255).Item(3) / Parameter_array_GC1031_R4(255, 5))
            frmMains.chOFEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(256).Item(3)
            frmMains.udOFTrip.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(257).Item(3) / Parameter_array_GC1031_R4(257, 5))
            frmMains.udOFReturn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(258).Item(3) / Parameter_array_GC1031_R4(258, 5))
            'Engine - TAB_ENGINE

            frmEngine.udStartAttempts.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(259).Item(3)) 'StartAttempts.                                                 
            frmEngine.chDisOil.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(260).Item(3)
            ' Start attempts at row 259 is copied without a table factor. From here on, the engine
            ' block's thresholds, delays and speeds are divided by their own row's factor.
            frmEngine.udDisOilTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(261).Item(3) / Parameter_array_GC1031_R4(261, 5))  ' DisconnectIfOilPris_Geco501/2 'OmdOilPre_GC2034                           
            frmEngine.chPresMonStartSwitch.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(262).Item(3)
            frmEngine.chPresMonStartSensor.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(263).Item(3)
            frmEngine.chDisOilSwitch.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(264).Item(3)
            frmEngine.udPresTranTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(265).Item(3) / Parameter_array_GC1031_R4(265, 5))

            frmEngine.udDisFreq.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(266).Item(3) / Parameter_array_GC1031_R4(266, 5)) 'EngFreqCheck_Geco501/2 'EngFreq_GC2034              
            frmEngine.udDisSpeed.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(267).Item(3) / Parameter_array_GC1031_R4(267, 5)) 'RPMCheck_Geco501/2  'EngSpeed_GC2034                      
            frmEngine.cbEngineSpeed.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(268).Item(3)
            frmEngine.udTeeth.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(269).Item(3) / Parameter_array_GC1031_R4(269, 5))
            frmEngine.chUSShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(270).Item(3)
            frmEngine.udUSShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(271).Item(3) / Parameter_array_GC1031_R4(271, 5))
            frmEngine.udUSShutDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(272).Item(3) / Parameter_array_GC1031_R4(272, 5))
            frmEngine.udOSShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(273).Item(3) / Parameter_array_GC1031_R4(273, 5))
            frmEngine.udOSShutDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(274).Item(3) / Parameter_array_GC1031_R4(274, 5))
            frmEngine.udOvrSpdLmit2.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(275).Item(3) / Parameter_array_GC1031_R4(275, 5))
            frmEngine.cbLowBatAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(276).Item(3)
            frmEngine.udLowBatTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(277).Item(3) / Parameter_array_GC1031_R4(277, 5))
            frmEngine.udLowBatDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(278).Item(3) / Parameter_array_GC1031_R4(278, 5))
            frmEngine.cbHighBatAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(279).Item(3)
            frmEngine.udHighBatTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(280).Item(3) / Parameter_array_GC1031_R4(280, 5))
            frmEngine.udHighBatDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(281).Item(3) / Parameter_array_GC1031_R4(281, 5))

            ' Maintenance - TAB_TIMERS
            myDateTimeFormat = New System.Globalization.DateTimeFormatInfo
            ' A fresh DateTimeFormatInfo with a day/month/year pattern and a '/' separator is
            ' built for the maintenance due date. That date is parsed from text below rather than
            ' built from numbers.
            myDateTimeFormat.ShortDatePattern = "dd/MM/yyyy"
            myDateTimeFormat.DateSeparator = "/"

            ' Rows 284, 285 and 286 supply, in that order, the first, second and third parts of
            ' the date string. Under the dd/MM/yyyy pattern they are therefore read as day, month
            ' and year.
            auxdouble = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(284).Item(3) / Parameter_array_GC1031_R4(284, 5))
            auxdouble1 = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(285).Item(3) / Parameter_array_GC1031_R4(285, 5))
            auxdouble2 = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(286).Item(3) / Parameter_array_GC1031_R4(286, 5))

            ' The three Doubles are joined with '/' using the current culture's number formatting.
            ' Whole numbers give plain digits, but a fractional result such as 5.5 puts a decimal
            ' separator into the string, and the parse below then throws.
            StrDateAux = auxdouble & "/" & auxdouble1 & "/" & auxdouble2

            ' Convert.ToDateTime parses with the custom format info. An impossible combination,
            ' such as month 13 or day 31 in a 30-day month, throws FormatException, which makes
            ' the whole load return False.
            frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(StrDateAux, myDateTimeFormat)

            ' The maintenance action and hours rows 282 and 283 precede the date rows in the table
            ' but are read after them.
            frmMaintenance.cbMnanceAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(282).Item(3)
            frmMaintenance.udMnanceHrsValue.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(283).Item(3) / (Parameter_array_GC1031_R4(283, 5)))
            ' Speed Governor - TAB_GOVERNOR
            'GBP_GOV1_ACTUATOR1_CONFIG
            frmGovernor.cbGovActApp.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(287).Item(3)
            frmGovernor.udActSpeed1.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(288).Item(3) / Parameter_array_GC1031_R4(288, 5))
            frmGovernor.cbActDir1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(289).Item(3)
            'GBP_GOV1_CRANK_BOOST
            frmGovernor.cbSetSpeedSel1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(296).Item(3) ' Select Set Speed for Governor1
            ' Crank boost at row 290 is copied without a table factor. The set-speed selection
            ' from row 296 is read just before it, out of row order.
            frmGovernor.udCrankBoost1.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(290).Item(3))
            'GBP_GOV1_INITIAL_LOW_SPEED
            frmGovernor.udInitLowSpdDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(291).Item(3) / Parameter_array_GC1031_R4(291, 5))
            frmGovernor.udInitLowSpd.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(292).Item(3) / Parameter_array_GC1031_R4(292, 5))
            'GBP_GOV1_START_AND_RUN_THRESHOLD
            frmGovernor.udPidTrigSpd.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(293).Item(3) / Parameter_array_GC1031_R4(293, 5))
            ' Governor rows run from 287 to 306, each scaled by its own row's factor apart from
            ' crank boost. The names start at row 310.
            frmGovernor.udRampUpTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(294).Item(3) / Parameter_array_GC1031_R4(294, 5))
            'GBP_GOV1_CONSTRUCTOR_AND_FUNCTION_TIMERS
            frmGovernor.udPIDOnTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(295).Item(3) / Parameter_array_GC1031_R4(295, 5))
            'GBP_GOV1_DROOP
            frmGovernor.udDroop1.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(297).Item(3) / Parameter_array_GC1031_R4(297, 5))
            'GBP_GOV1_SET_SPEED_1
            frmGovernor.udGenSetSpeed.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(298).Item(3) / Parameter_array_GC1031_R4(298, 5))
            'GBP_GOV1_PID_KP
            frmGovernor.udGenPIDKp.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(299).Item(3) / Parameter_array_GC1031_R4(299, 5))
            'GBP_GOV1_PID_KI
            frmGovernor.udGenPIDKi.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(300).Item(3) / Parameter_array_GC1031_R4(300, 5))
            'GBP_GOV1_PID_KD
            frmGovernor.udGenPIDKd.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(301).Item(3) / Parameter_array_GC1031_R4(301, 5))
            'GBP_GOV1_DITHER
            frmGovernor.udGenDither.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(302).Item(3) / Parameter_array_GC1031_R4(302, 5))
            'GBP_GOV1_GO_TO_TRIGGER_CHANGE
            frmGovernor.udGenGSTrigger.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(303).Item(3) / Parameter_array_GC1031_R4(303, 5))
            'GBP_GOV1_CONSTANT_GAIN_FACTOR_GROUP
            frmGovernor.udGenLoadFact.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(304).Item(3) / Parameter_array_GC1031_R4(304, 5))
            frmGovernor.udGenUnloadFact.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(305).Item(3) / Parameter_array_GC1031_R4(305, 5))
            frmGovernor.udRunSteps.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(306).Item(3) / Parameter_array_GC1031_R4(306, 5))
            'Profile Name
            For i = 0 To 9
                ' Each of the ten name slots is reset to a fixed blank of 20 spaces. The centering
                ' below therefore always works on a 20-character string, whatever a previous load
                ' left there.
                myDefinitions.Aux_Inputs_Strings(i) = "                    "
            Next

            ' Rows 310 to 319 hold the ten names. Each is centered on position
            ' NumberOfAuxiliaryStings1X inside its 20-space slot.
            auxstring = frmMain.FileSavingDataSet.Tables(0).Rows(310).Item(3).ToString
            ' Length / 2 is a Double division, and assigning it to an Integer rounds half to even.
            ' A length of 5 gives 2, but a length of 7 gives 4, not 3.
            aux_integer = auxstring.Length / 2
            ' The start column is NumberOfAuxiliaryStings1X minus half the length, so a
            ' 6-character name starts 3 columns before that position.
            aux_integer = NumberOfAuxiliaryStings1X - aux_integer
            ' Removing as many spaces as the name is long, then inserting the name at the same
            ' index, keeps the slot at 20 characters. If the start is negative or start plus
            ' length passes 20, Remove throws ArgumentOutOfRangeException and the load returns
            ' False. An empty name removes and inserts nothing, leaving the slot blank.
            myDefinitions.Aux_Inputs_Strings(0) = myDefinitions.Aux_Inputs_Strings(0).ToString.Remove(aux_integer, auxstring.Length)
            myDefinitions.Aux_Inputs_Strings(0) = myDefinitions.Aux_Inputs_Strings(0).ToString.Insert(aux_integer, auxstring)

            auxstring = frmMain.FileSavingDataSet.Tables(0).Rows(311).Item(3).ToString
            aux_integer = auxstring.Length / 2
            aux_integer = NumberOfAuxiliaryStings1X - aux_integer
            myDefinitions.Aux_Inputs_Strings(1) = myDefinitions.Aux_Inputs_Strings(1).ToString.Remove(aux_integer, auxstring.Length)
            myDefinitions.Aux_Inputs_Strings(1) = myDefinitions.Aux_Inputs_Strings(1).ToString.Insert(aux_integer, auxstring)

            auxstring = frmMain.FileSavingDataSet.Tables(0).Rows(312).Item(3).ToString
            aux_integer = auxstring.Length / 2
            aux_integer = NumberOfAuxiliaryStings1X - aux_integer
            myDefinitions.Aux_Inputs_Strings(2) = myDefinitions.Aux_Inputs_Strings(2).ToString.Remove(aux_integer, auxstring.Length)
            myDefinitions.Aux_Inputs_Strings(2) = myDefinitions.Aux_Inputs_Strings(2).ToString.Insert(aux_integer, auxstring)

            auxstring = frmMain.FileSavingDataSet.Tables(0).Rows(313).Item(3).ToString
            aux_integer = auxstring.Length / 2
            aux_integer = NumberOfAuxiliaryStings1X - aux_integer
            myDefinitions.Aux_Inputs_Strings(3) = myDefinitions.Aux_Inputs_Strings(3).ToString.Remove(aux_integer, auxstring.Length)
            myDefinitions.Aux_Inputs_Strings(3) = myDefinitions.Aux_Inputs_Strings(3).ToString.Insert(aux_integer, auxstring)

            auxstring = frmMain.FileSavingDataSet.Tables(0).Rows(314).Item(3).ToString
            aux_integer = auxstring.Length / 2
            aux_integer = NumberOfAuxiliaryStings1X - aux_integer
            myDefinitions.Aux_Inputs_Strings(4) = myDefinitions.Aux_Inputs_Strings(4).ToString.Remove(aux_integer, auxstring.Length)
            myDefinitions.Aux_Inputs_Strings(4) = myDefinitions.Aux_Inputs_Strings(4).ToString.Insert(aux_integer, auxstring)

            auxstring = frmMain.FileSavingDataSet.Tables(0).Rows(315).Item(3).ToString
            aux_integer = auxstring.Length / 2
            aux_integer = NumberOfAuxiliaryStings1X - aux_integer
            myDefinitions.Aux_Inputs_Strings(5) = myDefinitions.Aux_Inputs_Strings(5).ToString.Remove(aux_integer, auxstring.Length)
            myDefinitions.Aux_Inputs_Strings(5) = myDefinitions.Aux_Inputs_Strings(5).ToString.Insert(aux_integer, auxstring)

            auxstring = frmMain.FileSavingDataSet.Tables(0).Rows(316).Item(3).ToString
            aux_integer = auxstring.Length / 2
            aux_integer = NumberOfAuxiliaryStings1X - aux_integer
            myDefinitions.Aux_Inputs_Strings(6) = myDefinitions.Aux_Inputs_Strings(6).ToString.Remove(aux_integer, auxstring.Length)
            myDefinitions.Aux_Inputs_Strings(6) = myDefinitions.Aux_Inputs_Strings(6).ToString.Insert(aux_integer, auxstring)

            auxstring = frmMain.FileSavingDataSet.Tables(0).Rows(317).Item(3).ToString
            aux_integer = auxstring.Length / 2
            aux_integer = NumberOfAuxiliaryStings1X - aux_integer
            myDefinitions.Aux_Inputs_Strings(7) = myDefinitions.Aux_Inputs_Strings(7).ToString.Remove(aux_integer, auxstring.Length)
            myDefinitions.Aux_Inputs_Strings(7) = myDefinitions.Aux_Inputs_Strings(7).ToString.Insert(aux_integer, auxstring)

            auxstring = frmMain.FileSavingDataSet.Tables(0).Rows(318).Item(3).ToString
            aux_integer = auxstring.Length / 2
            aux_integer = NumberOfAuxiliaryStings1X - aux_integer
            myDefinitions.Aux_Inputs_Strings(8) = myDefinitions.Aux_Inputs_Strings(8).ToString.Remove(aux_integer, auxstring.Length)
            myDefinitions.Aux_Inputs_Strings(8) = myDefinitions.Aux_Inputs_Strings(8).ToString.Insert(aux_integer, auxstring)

            auxstring = frmMain.FileSavingDataSet.Tables(0).Rows(319).Item(3).ToString
            aux_integer = auxstring.Length / 2
            aux_integer = NumberOfAuxiliaryStings1X - aux_integer
            myDefinitions.Aux_Inputs_Strings(9) = myDefinitions.Aux_Inputs_Strings(9).ToString.Remove(aux_integer, auxstring.Length)
            myDefinitions.Aux_Inputs_Strings(9) = myDefinitions.Aux_Inputs_Strings(9).ToString.Insert(aux_integer, auxstring)

            ' TrimEnd drops only the trailing padding, so the leading spaces added by centering
            ' stay in the text box. Slots 0 to 4 go to inputs A to E, slots 5 to 8 to the
            ' InputSensorCalib name boxes, and slot 9 to the profile id.
            DigitalInputs.tbDIAName.Text = myDefinitions.Aux_Inputs_Strings(0).ToString.TrimEnd
            DigitalInputs.tbDIBName.Text = myDefinitions.Aux_Inputs_Strings(1).ToString.TrimEnd
            DigitalInputs.tbDICName.Text = myDefinitions.Aux_Inputs_Strings(2).ToString.TrimEnd
            DigitalInputs.tbDIDName.Text = myDefinitions.Aux_Inputs_Strings(3).ToString.TrimEnd
            DigitalInputs.tbDIEName.Text = myDefinitions.Aux_Inputs_Strings(4).ToString.TrimEnd
            InputSensorCalib.tbDIFName.Text = myDefinitions.Aux_Inputs_Strings(5).ToString.TrimEnd
            InputSensorCalib.tbEngTempDIName.Text = myDefinitions.Aux_Inputs_Strings(6).ToString.TrimEnd
            InputSensorCalib.tbDIHName.Text = myDefinitions.Aux_Inputs_Strings(7).ToString.TrimEnd
            InputSensorCalib.tbS4DigitalInputName.Text = myDefinitions.Aux_Inputs_Strings(8).ToString.TrimEnd
            frmModule.tbProfileId.Text = myDefinitions.Aux_Inputs_Strings(9).ToString.TrimEnd

            ' Reached only when every assignment above has succeeded.
            Return True

        Catch ex As Exception
            ' Any exception from the steps above lands here. ex is neither logged nor rethrown,
            ' and controls already written keep their new values.
            Return False
        End Try
    End Function
End Module
