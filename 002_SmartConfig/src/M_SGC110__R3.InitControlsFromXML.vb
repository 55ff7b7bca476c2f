' Loads a saved parameter set from the first table of frmMain.FileSavingDataSet into the controls
' of the module, digital input, sensor calibration, output, timer, generator, mains, engine,
' maintenance and governor forms. Each parameter sits at a fixed row index with its stored value
' in column 3. Most numeric values are divided by column 5 of the same index in
' Parameter_array_SGC110_R3 before display, while choice values are used directly as list indexes
' or turned into item text through GetStringFromInteger. The ten input name labels are then
' rebuilt in the shared Aux_Inputs_Strings32 array and copied into name text boxes.
Partial Module M_SGC110__R3
    ''' <summary>
    ''' Returns True only when every row was read and every control accepted its value. The first
    ''' exception ends the load, so controls set before the failing row keep their new values while
    ''' later ones keep their old ones, and the caller gets only False, with no exception detail.
    ''' </summary>
    Function InitControlsFromXML_SGC110_R3() As Boolean
        Dim i As Integer
        Try


            ' Inside this block a row index is the parameter number and column 3 holds its value.
            ' The same number indexes Parameter_array_SGC110_R3, so any scaled value must use the
            ' same index in both places. A table with too few rows throws here and the function
            ' returns False.
            With frmMain.FileSavingDataSet.Tables(0)

                'System
                frmModule.cbPowerOnMode.SelectedIndex = .Rows(0).Item(3)    'Not in Doc
                ' The raw value is taken as a CheckState, so 0 clears the box and 1 ticks it. A
                ' value outside the CheckState enumeration makes the CheckBox throw, which ends
                ' the load.
                frmModule.chPowerOnLampTest.CheckState = .Rows(1).Item(3)
                frmModule.chDeepSleepEn.CheckState = .Rows(2).Item(3)
                frmModule.chHistogramEn.CheckState = .Rows(3).Item(3)
                ' SelectedIndex takes the raw value as a zero-based list position. A value past
                ' the end of the list, or below -1, throws ArgumentOutOfRangeException and the
                ' load returns False.
                frmModule.cbLanguage.SelectedIndex = .Rows(4).Item(3)
                ' Stored values are stored scaled. For example, a raw 40 with a column-5 factor of
                ' 10 shows as 4. Convert.ToUInt16 rounds to the nearest whole number and throws on
                ' negatives or results above 65535.
                frmModule.udContrast.Value = Convert.ToUInt16(Convert.ToDouble(.Rows(5).Item(3)) / Parameter_array_SGC110_R3(5, 5))
                frmModule.chPowerSaveMode.CheckState = .Rows(6).Item(3)
                frmModule.cbCommMode.SelectedIndex = .Rows(7).Item(3)
                ' The rounded UInt16 is written to Text, so it is turned into its decimal string
                ' rather than set through Value.
                frmModule.udMBSlave.Text = Convert.ToUInt16(Convert.ToDouble(.Rows(8).Item(3)) / Parameter_array_SGC110_R3(8, 5))
                frmModule.cbMBBaudrate.SelectedIndex = .Rows(9).Item(3)
                frmModule.cbParityBit.SelectedIndex = .Rows(NumberOfAuxiliaryStings).Item(3)


                ' Schedule 1 uses rows 11 to 16: enable, occurrence, day, start time, duration and
                ' load enable.
                frmModule.cbSchedEnable1.CheckState = .Rows(11).Item(3)
                frmModule.cbShedOccur1.SelectedIndex = .Rows(12).Item(3)
                ' The occurrence index decides how row 13 is read. At 0 row 13 is skipped and only
                ' the daily note is shown. At 1 it is a weekday list index. Any other index reads
                ' it as a scaled day of the month.
                If frmModule.cbShedOccur1.SelectedIndex = 0 Then
                    frmModule.lblSchdDailyNote1.Text = "Runs Everyday"
                ElseIf frmModule.cbShedOccur1.SelectedIndex = 1 Then
                    frmModule.cbSchedulerWeekDay1.SelectedIndex = .Rows(13).Item(3)
                Else
                    frmModule.udSchedulerMonthDay1.Value = Convert.ToUInt32(Convert.ToDouble(.Rows(13).Item(3)) / Parameter_array_SGC110_R3(13, 5))
                End If

                ' The start time is packed as hours times 100 plus minutes. For example, 1430
                ' splits into 14 hours (integer division) and 30 minutes (remainder).
                Dim tmp As UInt32 = Convert.ToUInt32(Convert.ToDouble(.Rows(14).Item(3)))
                Dim hrs As Integer = tmp \ 100
                Dim mins As Integer = tmp Mod 100
                Dim timeFormatInfo As New System.Globalization.DateTimeFormatInfo
                timeFormatInfo.TimeSeparator = ":"

                ' The time is added to today's midnight, so only the time part of the picker
                ' matters. Minutes above 59 roll into the next hour, so 1075 would show as 11:15.
                frmModule.dtpSchedulerStartTime1.Value = Today.AddHours(hrs).AddMinutes(mins)

                tmp = Convert.ToUInt32(Convert.ToDouble(.Rows(15).Item(3)))
                ' The duration uses the same packing as the start time, so 230 gives 2 hours and
                ' 30 minutes. A part outside either control's Minimum and Maximum throws and ends
                ' the load.
                frmModule.udSchedDurationHrs1.Value = Convert.ToUInt16(tmp \ 100)
                frmModule.udSchedDurationMins1.Value = Convert.ToUInt16(tmp Mod 100)

                frmModule.chSchdLoadEn1.CheckState = .Rows(16).Item(3)

                ' Schedule 2 repeats the schedule 1 layout six rows later, in rows 17 to 22, with
                ' row 18 choosing how row 19 is read.
                frmModule.cbSchedEnable2.CheckState = .Rows(17).Item(3)
                frmModule.cbShedOccur2.SelectedIndex = .Rows(18).Item(3)
                If frmModule.cbShedOccur2.SelectedIndex = 0 Then
                    frmModule.lblSchdDailyNote2.Text = "Runs Everyday"
                ElseIf frmModule.cbShedOccur2.SelectedIndex = 1 Then
                    frmModule.cbSchedulerWeekDay2.SelectedIndex = .Rows(19).Item(3)
                Else
                    frmModule.udSchedulerMonthDay2.Value = Convert.ToUInt32(Convert.ToDouble(.Rows(19).Item(3)) / Parameter_array_SGC110_R3(19, 5))
                End If

                ' Start time 2 is unpacked the same way as start time 1, with hours from the
                ' integer quotient by 100 and minutes from the remainder.
                tmp = Convert.ToUInt32(Convert.ToDouble(.Rows(20).Item(3)))
                Dim hrs2 As Integer = tmp \ 100
                Dim mins2 As Integer = tmp Mod 100
                frmModule.dtpSchedulerStartTime2.Value = Today.AddHours(hrs2).AddMinutes(mins2)


                tmp = Convert.ToUInt32(Convert.ToDouble(.Rows(21).Item(3)))
                frmModule.udSchedDurationHrs2.Value = Convert.ToUInt16(tmp \ 100)
                frmModule.udSchedDurationMins2.Value = Convert.ToUInt16(tmp Mod 100)

                frmModule.chSchdLoadEn2.CheckState = .Rows(22).Item(3)

                'Digital Inputs
                DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(.Rows(23).Item(3), 44)
                ' Inputs A to E each take five rows starting at 23, 28, 33, 38 and 43. The source,
                ' on the line above, is selected by the text GetStringFromInteger returns, not by
                ' index. The next three rows are used directly as list indexes, and the fifth is a
                ' scaled delay.
                DigitalInputs.cbDIAPolarity.SelectedIndex = .Rows(24).Item(3)
                DigitalInputs.cbDIAAction.SelectedIndex = .Rows(25).Item(3)
                DigitalInputs.cbDIAActiv.SelectedIndex = .Rows(26).Item(3)
                ' Column 3 is an Object, so the division is late-bound and yields a Double. That
                ' Double is narrowed into the NumericUpDown's Decimal Value, which throws if it
                ' falls outside Minimum and Maximum.
                DigitalInputs.udDIADelay.Value = (.Rows(27).Item(3) / Parameter_array_SGC110_R3(27, 5))

                DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(.Rows(28).Item(3), 44)
                DigitalInputs.cbDIBPolarity.SelectedIndex = .Rows(29).Item(3)
                DigitalInputs.cbDIBAction.SelectedIndex = .Rows(30).Item(3)
                DigitalInputs.cbDIBActiv.SelectedIndex = .Rows(31).Item(3)
                DigitalInputs.udDIBDelay.Value = (.Rows(32).Item(3) / Parameter_array_SGC110_R3(32, 5))

                DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(.Rows(33).Item(3), 44)
                DigitalInputs.cbDICPolarity.SelectedIndex = .Rows(34).Item(3)
                DigitalInputs.cbDICAction.SelectedIndex = .Rows(35).Item(3)
                DigitalInputs.cbDICActiv.SelectedIndex = .Rows(36).Item(3)
                DigitalInputs.udDICDelay.Value = (.Rows(37).Item(3) / Parameter_array_SGC110_R3(37, 5))

                DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(.Rows(38).Item(3), 44)
                DigitalInputs.cbDIDPolarity.SelectedIndex = .Rows(39).Item(3)
                DigitalInputs.cbDIDAction.SelectedIndex = .Rows(40).Item(3)
                DigitalInputs.cbDIDActiv.SelectedIndex = .Rows(41).Item(3)
                DigitalInputs.udDIDDelay.Value = (.Rows(42).Item(3) / Parameter_array_SGC110_R3(42, 5))

                DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(.Rows(43).Item(3), 44)
                DigitalInputs.cbDIEPolarity.SelectedIndex = .Rows(44).Item(3)
                DigitalInputs.cbDIEAction.SelectedIndex = .Rows(45).Item(3)
                DigitalInputs.cbDIEActiv.SelectedIndex = .Rows(46).Item(3)
                DigitalInputs.udDIEDelay.Value = (.Rows(47).Item(3) / Parameter_array_SGC110_R3(47, 5))


                'Input Sensor Cal
                InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = .Rows(110).Item(3)

                ' Sensor calibration rows are not read in row order. The resistive LOP input uses
                ' 110 to 116, engine temperature uses 48 to 54, the FLS input uses 75 to 89 and S4
                ' uses 137 to 147. The five-row source, polarity, action, activation and delay
                ' layout matches the digital inputs.
                InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(.Rows(111).Item(3), 44)
                InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex = .Rows(112).Item(3)
                InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex = .Rows(113).Item(3)
                InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex = .Rows(114).Item(3)
                InputSensorCalib.udLOPResistiveDIDelay.Value = (.Rows(115).Item(3) / Parameter_array_SGC110_R3(115, 5))


                ' The engine temperature source selection comes from row 48. Its digital input
                ' settings follow in rows 49 to 53, and its circuit fault action is further on in
                ' row 54.
                InputSensorCalib.cbAnalogHwtSource.SelectedIndex = .Rows(48).Item(3)

                InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(.Rows(49).Item(3), 44)
                InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex = .Rows(50).Item(3)
                InputSensorCalib.cbEngineTempDIAction.SelectedIndex = .Rows(51).Item(3)
                InputSensorCalib.cbEngineTempDIActivation.SelectedIndex = .Rows(52).Item(3)
                InputSensorCalib.udEngineTempDIDelay.Value = (.Rows(53).Item(3) / Parameter_array_SGC110_R3(53, 5))

                InputSensorCalib.cbAnalogFLSSource.SelectedIndex = .Rows(75).Item(3)

                InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(.Rows(76).Item(3), 44)
                InputSensorCalib.cbDIHPolarity.SelectedIndex = .Rows(77).Item(3)
                InputSensorCalib.cbDIHAction.SelectedIndex = .Rows(78).Item(3)
                InputSensorCalib.cbDIHActiv.SelectedIndex = .Rows(79).Item(3)
                InputSensorCalib.udDIHDelay.Value = (.Rows(80).Item(3) / Parameter_array_SGC110_R3(80, 5))

                ' The S4 selection must be set before the curve branch further down, because that
                ' branch tests the text of the item this index selects.
                InputSensorCalib.cbS4SensorSelection.SelectedIndex = .Rows(137).Item(3)
                InputSensorCalib.cbS4DigitalInputSource.SelectedItem = GetStringFromInteger(.Rows(138).Item(3), 44)
                InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex = .Rows(139).Item(3)
                InputSensorCalib.cbS4DigitalInputAction.SelectedIndex = .Rows(140).Item(3)
                InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex = .Rows(141).Item(3)
                ' This delay is taken unscaled. The other input delays in this function are
                ' divided by their column-5 factor.
                InputSensorCalib.udS4DigitalInputDelay.Value = .Rows(142).Item(3)
                InputSensorCalib.chS4ShutdownEnable.CheckState = .Rows(143).Item(3)
                InputSensorCalib.udS4ShutdownThreshold.Value = (.Rows(144).Item(3) / Parameter_array_SGC110_R3(144, 5))
                InputSensorCalib.chS4WarningEnable.CheckState = .Rows(145).Item(3)
                InputSensorCalib.udS4WarningThreshold.Value = (.Rows(146).Item(3) / Parameter_array_SGC110_R3(146, 5))
                InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex = .Rows(147).Item(3)

                InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex = .Rows(54).Item(3)
                ' The fuel level rows 81 to 89 alternate enable boxes with scaled thresholds. They
                ' then give capacity, theft alarm enable and threshold, the action index and the
                ' reference index.
                InputSensorCalib.chFlsShutdownEnable.CheckState = .Rows(81).Item(3)
                InputSensorCalib.udFuelShutThresh.Value = (.Rows(82).Item(3) / Parameter_array_SGC110_R3(82, 5))
                InputSensorCalib.chFlsWarningEnable.CheckState = .Rows(83).Item(3)
                InputSensorCalib.udFuelNotThresh.Value = (.Rows(84).Item(3) / Parameter_array_SGC110_R3(84, 5))
                InputSensorCalib.udFuelCap.Value = (.Rows(85).Item(3) / Parameter_array_SGC110_R3(85, 5))
                InputSensorCalib.chFuelTheftAlarm.CheckState = .Rows(86).Item(3)
                InputSensorCalib.udFuelTheftTh.Value = (.Rows(87).Item(3) / Parameter_array_SGC110_R3(87, 5))
                InputSensorCalib.cbFuelAction.SelectedIndex = .Rows(88).Item(3)
                InputSensorCalib.cbFlsReference.SelectedIndex = .Rows(89).Item(3)
                InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex = .Rows(116).Item(3)


                ' Each curve holds ten points stored as interleaved x and y rows. LOP uses 117 to
                ' 136, engine temperature uses 55 to 74 and fuel level uses 90 to 109. For
                ' example, point 3 of the LOP curve reads x from 123 and y from 124.
                For i = 0 To 9
                    ' X values are shown as whole numbers: Convert.ToUInt16 rounds them and throws
                    ' OverflowException on negatives. Y values keep their fractions after scaling.
                    InputSensorCalib.tbLOPx(i).Text = Convert.ToUInt16(Convert.ToDouble(.Rows(117 + 2 * i).Item(3)))
                    InputSensorCalib.tbLOPy(i).Text = CDbl(.Rows(118 + 2 * i).Item(3) / Parameter_array_SGC110_R3(118 + 2 * i, 5))

                    InputSensorCalib.tbETx(i).Text = Convert.ToUInt16(Convert.ToDouble(.Rows(55 + 2 * i).Item(3)))
                    ' Engine temperature y values are not scaled. A fixed offset of 273 is
                    ' subtracted instead, so a stored 363 shows as 90.
                    InputSensorCalib.tbETy(i).Text = Convert.ToDouble(.Rows(56 + 2 * i).Item(3)) - 273

                    InputSensorCalib.tbFLSx(i).Text = Convert.ToUInt16(Convert.ToDouble(.Rows(90 + 2 * i).Item(3)))
                    InputSensorCalib.tbFLSy(i).Text = Convert.ToDouble(.Rows(91 + 2 * i).Item(3)) / Parameter_array_SGC110_R3(91 + 2 * i, 5)
                Next

                ' The S4 curve in rows 148 to 167 is read according to the item text selected from
                ' row 137. The comparison is an exact string match, so renaming a list item
                ' changes which branch runs.
                If InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor (4-20 mA LOP)" Then
                    For i = 0 To 9
                        InputSensorCalib.tbS4x(i).Text = (.Rows(148 + 2 * i).Item(3) / Parameter_array_SGC110_R3(148 + 2 * i, 5)).ToString
                        InputSensorCalib.tbS4y(i).Text = (.Rows(149 + 2 * i).Item(3) / Parameter_array_SGC110_R3(149 + 2 * i, 5)).ToString
                    Next
                ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "0-5V Sensor" Then
                    For i = 0 To 9
                        InputSensorCalib.tbS4x(i).Text = .Rows(148 + 2 * i).Item(3) / NumberOfAuxiliaryStings
                        InputSensorCalib.tbS4y(i).Text = (.Rows(149 + 2 * i).Item(3) / Parameter_array_SGC110_R3(149 + 2 * i, 5)).ToString
                    Next
                Else
                    ' Any other S4 selection fills all ten points with fixed values and does not
                    ' read rows 148 to 167.
                    For i = 0 To 9
                        InputSensorCalib.tbS4x(i).Text = 4
                        InputSensorCalib.tbS4y(i).Text = CInt(NumberOfAuxiliaryStings)
                    Next
                End If

                'Digital outputs configuration
                frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(.Rows(168).Item(3), 141)
                ' Outputs A to F keep their source in the even rows 168 to 178 and their polarity
                ' in the following odd row 169 to 179. Sources are selected by the text
                ' GetStringFromInteger gives; polarities are selected by index.
                frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(.Rows(170).Item(3), 141)
                frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(.Rows(172).Item(3), 141)
                frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(.Rows(174).Item(3), 141)
                frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(.Rows(176).Item(3), 141)
                frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(.Rows(178).Item(3), 141)

                frmOutputs.cbDOAPol.SelectedIndex = .Rows(169).Item(3)
                frmOutputs.cbDOBPol.SelectedIndex = .Rows(171).Item(3)
                frmOutputs.cbDOCPol.SelectedIndex = .Rows(173).Item(3)
                frmOutputs.cbDODPol.SelectedIndex = .Rows(175).Item(3)
                frmOutputs.cbDOEPol.SelectedIndex = .Rows(177).Item(3)
                frmOutputs.cbDOFPol.SelectedIndex = .Rows(179).Item(3)

                'Timers
                frmTimers.udCrankTime.Value = (.Rows(180).Item(3) / Parameter_array_SGC110_R3(180, 5))
                ' Timer rows 180 to 197 are each divided by their own column-5 factor before being
                ' set as NumericUpDown values.
                frmTimers.udCrankRest.Value = (.Rows(181).Item(3) / Parameter_array_SGC110_R3(181, 5))
                frmTimers.udManStartDelay.Value = (.Rows(182).Item(3) / Parameter_array_SGC110_R3(182, 5))
                frmTimers.udAutoStartDelay.Value = (.Rows(183).Item(3) / Parameter_array_SGC110_R3(183, 5))
                frmTimers.udMonOn.Value = (.Rows(184).Item(3) / Parameter_array_SGC110_R3(184, 5))
                frmTimers.udMainsTrans.Value = (.Rows(185).Item(3) / Parameter_array_SGC110_R3(185, 5))
                frmTimers.udGenTrans.Value = (.Rows(186).Item(3) / Parameter_array_SGC110_R3(186, 5))
                frmTimers.udWarmUpDelay.Value = (.Rows(187).Item(3) / Parameter_array_SGC110_R3(187, 5))
                frmTimers.udReturnDelay.Value = (.Rows(188).Item(3) / Parameter_array_SGC110_R3(188, 5))
                frmTimers.udCoolTime.Value = (.Rows(189).Item(3) / Parameter_array_SGC110_R3(189, 5))
                ' Rows 190 and 191 are taken out of sequence here: this control reads 191 and the
                ' next reads 190. Swapping them would exchange the two settings.
                frmTimers.udStopSol.Value = (.Rows(191).Item(3) / Parameter_array_SGC110_R3(191, 5))
                frmTimers.udFailStop.Value = (.Rows(190).Item(3) / Parameter_array_SGC110_R3(190, 5))

                frmTimers.udTransTime.Value = (.Rows(192).Item(3) / Parameter_array_SGC110_R3(192, 5))

                frmTimers.udPowerSave.Value = (.Rows(193).Item(3) / Parameter_array_SGC110_R3(193, 5))
                frmTimers.udPageDisplay.Value = (.Rows(194).Item(3) / Parameter_array_SGC110_R3(194, 5))

                frmTimers.udDeepSleep.Value = (.Rows(195).Item(3) / Parameter_array_SGC110_R3(195, 5))
                frmTimers.udAudAlarm.Value = (.Rows(196).Item(3) / Parameter_array_SGC110_R3(196, 5))
                frmTimers.udTestMode.Value = (.Rows(197).Item(3) / Parameter_array_SGC110_R3(197, 5))

                'Generator
                If .Rows(198).Item(3) = 1 Then
                    ' Row 198 equal to 1 selects Yes, and any other value, including 0, selects
                    ' No. Both buttons are set explicitly, so the pair stays consistent even if
                    ' they do not share a container.
                    frmGenerator.rbAltFitYes.Checked = True
                    frmGenerator.rbAltFitNo.Checked = False
                Else
                    frmGenerator.rbAltFitYes.Checked = False
                    frmGenerator.rbAltFitNo.Checked = True
                End If
                frmGenerator.cbPoles.SelectedIndex = .Rows(199).Item(3)
                frmGenerator.cbACSys.SelectedIndex = .Rows(200).Item(3)
                ' Rated voltage and frequency use the same value-over-factor scaling as the
                ' timers.
                frmGenerator.udLoadVolt.Value = (.Rows(201).Item(3) / Parameter_array_SGC110_R3(201, 5))
                frmGenerator.udLoadFreq.Value = (.Rows(202).Item(3) / Parameter_array_SGC110_R3(202, 5))    'Rated Frequency
                frmGenerator.chAltPhRevDetection.CheckState = .Rows(203).Item(3)
                frmGenerator.cbDGPhaseRotAct.SelectedIndex = .Rows(204).Item(3)
                frmGenerator.cbLMAutoLoadTfr.CheckState = .Rows(205).Item(3)
                ' Rows 206 to 221 alternate an enable box with its scaled threshold. The order is
                ' under-voltage, over-voltage, under-frequency and over-frequency, each with a
                ' shutdown pair and then a warning pair.
                frmGenerator.chUVShut.CheckState = .Rows(206).Item(3)
                frmGenerator.udUVShutTh.Value = (.Rows(207).Item(3) / Parameter_array_SGC110_R3(207, 5))
                frmGenerator.chUVWar.CheckState = .Rows(208).Item(3)
                frmGenerator.udUVWarTh.Value = (.Rows(209).Item(3) / Parameter_array_SGC110_R3(209, 5))
                frmGenerator.chOVShut.CheckState = .Rows(210).Item(3)
                frmGenerator.udOVShutTh.Value = (.Rows(211).Item(3) / Parameter_array_SGC110_R3(211, 5))
                frmGenerator.chOVWar.CheckState = .Rows(212).Item(3)
                frmGenerator.udOVWarTh.Value = (.Rows(213).Item(3) / Parameter_array_SGC110_R3(213, 5))
                frmGenerator.chUFShut.CheckState = .Rows(214).Item(3)
                frmGenerator.udUFShutTh.Value = (.Rows(215).Item(3) / Parameter_array_SGC110_R3(215, 5))
                frmGenerator.chUFWar.CheckState = .Rows(216).Item(3)
                frmGenerator.udUFWarTh.Value = (.Rows(217).Item(3) / Parameter_array_SGC110_R3(217, 5))

                frmGenerator.chOFShut.CheckState = .Rows(218).Item(3)
                frmGenerator.udOFShutTh.Value = (.Rows(219).Item(3) / Parameter_array_SGC110_R3(219, 5))
                frmGenerator.chOFWar.CheckState = .Rows(220).Item(3)
                frmGenerator.udOFWarTh.Value = (.Rows(221).Item(3) / Parameter_array_SGC110_R3(221, 5))

                ' The current transformer and load rows 222 to 234 mix scaled values with action
                ' indexes. Each protection keeps its action, threshold and delay in consecutive
                ' rows.
                frmGenerator.udCTPri.Value = (.Rows(222).Item(3) / Parameter_array_SGC110_R3(222, 5))
                frmGenerator.cbOCAction.SelectedIndex = .Rows(223).Item(3)
                frmGenerator.udOCTh.Value = (.Rows(224).Item(3) / Parameter_array_SGC110_R3(224, 5))
                frmGenerator.udOCDelay.Value = (.Rows(225).Item(3) / Parameter_array_SGC110_R3(225, 5))
                frmGenerator.udCTCalibFac.Value = (.Rows(226).Item(3) / Parameter_array_SGC110_R3(226, 5))

                frmGenerator.cbCTLocation.SelectedIndex = .Rows(227).Item(3)
                frmGenerator.udGenRate.Value = (.Rows(228).Item(3) / Parameter_array_SGC110_R3(228, 5))

                frmGenerator.cbOLAction.SelectedIndex = .Rows(229).Item(3)
                frmGenerator.udLoadMonTh.Value = (.Rows(230).Item(3) / Parameter_array_SGC110_R3(230, 5))
                frmGenerator.udOLDelay.Value = (.Rows(231).Item(3) / Parameter_array_SGC110_R3(231, 5))

                frmGenerator.cbLoadUnbalAction1.SelectedIndex = .Rows(232).Item(3)
                frmGenerator.udLoadUnbalTh1.Value = (.Rows(233).Item(3) / Parameter_array_SGC110_R3(233, 5))
                frmGenerator.udLoadUnbalDelay1.Value = (.Rows(234).Item(3) / Parameter_array_SGC110_R3(234, 5))

                'Mains
                frmMains.chMainsMonEn.CheckState = .Rows(235).Item(3)

                'Code Added to get Mains Connection type configured
                frmMains.cbMainsSys11.SelectedIndex = .Rows(236).Item(3)

                ' Mains rows 235 to 239 set monitoring, connection type, phase reversal detection
                ' and action, and partial healthy detection.
                frmMains.cbMainsPhRevDetection.CheckState = .Rows(237).Item(3)
                frmMains.cbMainsPhaseRotAct.SelectedIndex = .Rows(238).Item(3)
                frmMains.chMainsPartialHealthyDetect.CheckState = .Rows(239).Item(3)

                ' Each mains limit uses three rows: enable, trip and return. Under-voltage starts
                ' at 240, over-voltage at 243, under-frequency at 246 and over-frequency at 249.
                frmMains.chUVEnable.CheckState = .Rows(240).Item(3)
                frmMains.udUVTrip.Value = (.Rows(241).Item(3) / Parameter_array_SGC110_R3(241, 5))

                frmMains.udUVReturn.Value = (.Rows(242).Item(3) / Parameter_array_SGC110_R3(242, 5))

                frmMains.chOVEnable.CheckState = .Rows(243).Item(3)

                frmMains.udOVTrip.Value = (.Rows(244).Item(3) / Parameter_array_SGC110_R3(244, 5))

                frmMains.udOVReturn.Value = (.Rows(245).Item(3) / Parameter_array_SGC110_R3(245, 5))

                frmMains.chUFEnable.CheckState = .Rows(246).Item(3)
                frmMains.udUFTrip.Value = (.Rows(247).Item(3) / Parameter_array_SGC110_R3(247, 5))
                frmMains.udUFReturn.Value = (.Rows(248).Item(3) / Parameter_array_SGC110_R3(248, 5))

                frmMains.chOFEnable.CheckState = .Rows(249).Item(3)
                frmMains.udOFTrip.Value = (.Rows(250).Item(3) / Parameter_array_SGC110_R3(250, 5))
                frmMains.udOFReturn.Value = (.Rows(251).Item(3) / Parameter_array_SGC110_R3(251, 5))


                'Engine
                frmEngine.udStartAttempts.Value = .Rows(252).Item(3)
                ' The start attempt count on the line above is taken unscaled from row 252. The
                ' engine rows that follow, up to 283, mostly pair an enable box or action index
                ' with scaled thresholds and delays.
                frmEngine.chDisOil.CheckState = .Rows(253).Item(3)
                frmEngine.udDisOilTh.Value = (.Rows(254).Item(3) / Parameter_array_SGC110_R3(254, 5))
                frmEngine.chPresMonStartSwitch.CheckState = .Rows(255).Item(3)
                frmEngine.chPresMonStartSensor.CheckState = .Rows(256).Item(3)
                frmEngine.chDisOilSwitch.CheckState = .Rows(257).Item(3)
                frmEngine.udPresTranTime.Value = (.Rows(258).Item(3) / Parameter_array_SGC110_R3(258, 5))
                frmEngine.udDisFreq.Value = (.Rows(259).Item(3) / Parameter_array_SGC110_R3(259, 5))
                frmEngine.udDisSpeed.Value = (.Rows(260).Item(3) / Parameter_array_SGC110_R3(260, 5))
                frmEngine.cbChrgAltVolten.CheckState = .Rows(261).Item(3)
                frmEngine.udChrgAltVoltThresh.Value = (.Rows(262).Item(3) / Parameter_array_SGC110_R3(262, 5))
                frmEngine.cbEngineSpeed.SelectedIndex = .Rows(263).Item(3)
                frmEngine.udTeeth.Value = (.Rows(264).Item(3) / Parameter_array_SGC110_R3(264, 5))

                frmEngine.udWpointFreq.Value = (.Rows(265).Item(3) / Parameter_array_SGC110_R3(265, 5))
                frmEngine.chUSShut.CheckState = .Rows(266).Item(3)
                frmEngine.udUSShutTh.Value = (.Rows(267).Item(3) / Parameter_array_SGC110_R3(267, 5))
                frmEngine.udUSShutDelay.Value = (.Rows(268).Item(3) / Parameter_array_SGC110_R3(268, 5))

                frmEngine.udOSShutTh.Value = (.Rows(269).Item(3) / Parameter_array_SGC110_R3(269, 5))
                frmEngine.udOSShutDelay.Value = (.Rows(270).Item(3) / Parameter_array_SGC110_R3(270, 5))
                frmEngine.udOvrSpdLmit2.Value = (.Rows(271).Item(3) / Parameter_array_SGC110_R3(271, 5))

                frmEngine.cbLowBatAction.SelectedIndex = .Rows(272).Item(3)
                frmEngine.udLowBatTh.Value = (.Rows(273).Item(3) / Parameter_array_SGC110_R3(273, 5))
                frmEngine.udLowBatDelay.Value = (.Rows(274).Item(3) / Parameter_array_SGC110_R3(274, 5))

                frmEngine.cbHighBatAction.SelectedIndex = .Rows(275).Item(3)
                frmEngine.udHighBatTh.Value = (.Rows(276).Item(3) / Parameter_array_SGC110_R3(276, 5))
                frmEngine.udHighBatDelay.Value = (.Rows(277).Item(3) / Parameter_array_SGC110_R3(277, 5))

                frmEngine.cbCAAction.SelectedIndex = .Rows(278).Item(3)
                frmEngine.udCAFailTh.Value = (.Rows(279).Item(3) / Parameter_array_SGC110_R3(279, 5))
                ' CDbl only makes the Double result of the late-bound division explicit. The value
                ' still narrows to Decimal on assignment.
                frmEngine.udCADelay.Value = CDbl(.Rows(280).Item(3) / Parameter_array_SGC110_R3(280, 5))

                frmEngine.udPHTime.Value = CDbl(.Rows(281).Item(3) / Parameter_array_SGC110_R3(281, 5))
                frmEngine.chPHTempEn.CheckState = .Rows(282).Item(3)
                frmEngine.udPHTemp.Value = (.Rows(283).Item(3) / Parameter_array_SGC110_R3(283, 5))

                'Engine New Format
                frmEngine.cbEngNewEngType.SelectedItem = GetStringFromInteger(.Rows(284).Item(3), 211)
                ' The rows from 284 to 310 are set without any column-5 scaling. Engine type and
                ' the fault action and activation lists are selected by the text
                ' GetStringFromInteger returns for the raw value and the second argument shown.
                frmEngine.chEngNewLOP.CheckState = .Rows(285).Item(3)
                frmEngine.chEngNewCoolTemp.CheckState = .Rows(286).Item(3)
                frmEngine.chEngNewEngSpeed.CheckState = .Rows(287).Item(3)
                frmEngine.chEngNewRunHrs.CheckState = .Rows(288).Item(3)
                frmEngine.chEngNewBattVolt.CheckState = .Rows(289).Item(3)
                frmEngine.chEngNewSpeed.CheckState = .Rows(290).Item(3)
                ' The requested speed and the two addresses below are raw values. A value outside
                ' a control's range throws like any other.
                frmEngine.udEngNewEngReqSpeed.Value = (.Rows(291).Item(3))

                frmEngine.chEngNewStartStop.CheckState = .Rows(292).Item(3)
                frmEngine.chEngNewPreheat.CheckState = .Rows(293).Item(3)

                frmEngine.udEngNewEngSGCAddress.Value = (.Rows(294).Item(3))
                frmEngine.udEngNewEngECUAddress.Value = (.Rows(295).Item(3))

                ' Communication failure, amber, red, malfunction and protection each take three
                ' rows: action text, activation text and raw delay, starting at 296, 299, 302, 305
                ' and 308.
                frmEngine.cbEngNewComFailAct.SelectedItem = GetStringFromInteger(.Rows(296).Item(3), 157)
                frmEngine.cbEngNewComFailActiv.SelectedItem = GetStringFromInteger(.Rows(297).Item(3), 212)
                frmEngine.udEngNewComFailActivDelay.Value = (.Rows(298).Item(3))

                frmEngine.cbEngNewAmberAct.SelectedItem = GetStringFromInteger(.Rows(299).Item(3), 157)
                frmEngine.cbEngNewAmberActiv.SelectedItem = GetStringFromInteger(.Rows(300).Item(3), 55)
                frmEngine.udEngNewAmberDelay.Value = (.Rows(301).Item(3))

                frmEngine.cbEngNewRedAct.SelectedItem = GetStringFromInteger(.Rows(302).Item(3), 157)
                frmEngine.cbEngNewRedActiv.SelectedItem = GetStringFromInteger(.Rows(303).Item(3), 55)
                frmEngine.udEngNewRedDelay.Value = (.Rows(304).Item(3))

                frmEngine.cbEngNewMalfunAct.SelectedItem = GetStringFromInteger(.Rows(305).Item(3), 157)
                frmEngine.cbEngNewMalfunActiv.SelectedItem = GetStringFromInteger(.Rows(306).Item(3), 55)
                frmEngine.udEngNewMalfunDelay.Value = (.Rows(307).Item(3))

                frmEngine.cbEngNewProtectAct.SelectedItem = GetStringFromInteger(.Rows(308).Item(3), 157)
                frmEngine.cbEngNewProtectActiv.SelectedItem = GetStringFromInteger(.Rows(309).Item(3), 55)
                frmEngine.udEngNewProtectDelay.Value = (.Rows(310).Item(3))

                frmEngine.chEngLowLvlShut.CheckState = .Rows(311).Item(3)
                ' Level protections in rows 311 to 318 are enable and scaled threshold pairs for
                ' low shutdown, low warning, high shutdown and high warning.
                frmEngine.udEngLowLvlShutThresh.Value = (.Rows(312).Item(3) / Parameter_array_SGC110_R3(312, 5))
                frmEngine.chEngLowLvlWar.CheckState = .Rows(313).Item(3)
                frmEngine.udEngLowLvlWarThresh.Value = (.Rows(314).Item(3) / Parameter_array_SGC110_R3(314, 5))
                frmEngine.chEngHighLvlShut.CheckState = .Rows(315).Item(3)
                frmEngine.udEngHighLvlShutThresh.Value = (.Rows(316).Item(3) / Parameter_array_SGC110_R3(316, 5))
                frmEngine.chEngHighLvlWar.CheckState = .Rows(317).Item(3)
                frmEngine.udEngHighLvlWarThresh.Value = (.Rows(318).Item(3) / Parameter_array_SGC110_R3(318, 5))

                'Maintenance Settings
                Dim myProvider As New System.Globalization.DateTimeFormatInfo
                ' A fixed day-first pattern is used so the rebuilt date string is read the same
                ' way whatever the machine's culture is.
                myProvider.ShortDatePattern = "dd/MM/yyyy"
                myProvider.DateSeparator = "/"
                ' Day, month and year come from rows 321 to 323 after scaling. Each must come out
                ' as a whole number, or the string built below will not parse.
                Dim _Day As Double = (.Rows(321).Item(3) / Parameter_array_SGC110_R3(321, 5))
                Dim _Month As Double = (.Rows(322).Item(3) / Parameter_array_SGC110_R3(322, 5))
                Dim _Year As Double = (.Rows(323).Item(3) / Parameter_array_SGC110_R3(323, 5))
                ' CStr writes each Double without a fraction when it is whole. Day 5 and month 3
                ' therefore give "5/3/" plus the year, read as the fifth day of the third month.
                Dim myDate As String = CStr(_Day) & "/" & CStr(_Month) & "/" & CStr(_Year)
                ' A date that does not exist, such as day 31 in month 2, makes Convert.ToDateTime
                ' throw FormatException. The load then returns False before the maintenance action
                ' and hours are set.
                frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(myDate, myProvider)

                ' The action and hours rows 319 and 320 come before the date rows in the table but
                ' are set after the date has parsed.
                frmMaintenance.cbMnanceAction.SelectedIndex = .Rows(319).Item(3)
                frmMaintenance.udMnanceHrsValue.Value = (.Rows(320).Item(3) / Parameter_array_SGC110_R3(320, 5))


                'Control Setting
                frmGovernor.cbGovActApp.SelectedIndex = .Rows(324).Item(3)
                frmGovernor.udActSpeed1.Value = (.Rows(325).Item(3) / Parameter_array_SGC110_R3(325, 5))
                frmGovernor.cbActDir1.SelectedIndex = .Rows(326).Item(3)

                ' Set speed selection is stored in row 333, between the PID-on time and the droop.
                ' It is read here, out of row order, next to the other first-group settings.
                frmGovernor.cbSetSpeedSel1.SelectedIndex = .Rows(333).Item(3)

                ' The crank boost is used raw. The governor values around it are divided by their
                ' column-5 factor.
                frmGovernor.udCrankBoost1.Value = (.Rows(327).Item(3))
                frmGovernor.udInitLowSpdDelay.Value = (.Rows(328).Item(3) / Parameter_array_SGC110_R3(328, 5))
                frmGovernor.udInitLowSpd.Value = (.Rows(329).Item(3) / Parameter_array_SGC110_R3(329, 5))
                frmGovernor.udPidTrigSpd.Value = (.Rows(330).Item(3) / Parameter_array_SGC110_R3(330, 5))
                frmGovernor.udRampUpTime.Value = (.Rows(331).Item(3) / Parameter_array_SGC110_R3(331, 5))
                frmGovernor.udPIDOnTime.Value = (.Rows(332).Item(3) / Parameter_array_SGC110_R3(332, 5))

                frmGovernor.udDroop1.Value = (.Rows(334).Item(3) / Parameter_array_SGC110_R3(334, 5))
                frmGovernor.udGenSetSpeed.Value = (.Rows(335).Item(3) / Parameter_array_SGC110_R3(335, 5))

                ' The PID gains are scaled like the other governor values, so a gain's precision
                ' depends on its factor. For example, a raw 125 with a factor of 100 shows as
                ' 1.25.
                frmGovernor.udGenPIDKp.Value = (.Rows(336).Item(3) / Parameter_array_SGC110_R3(336, 5))
                frmGovernor.udGenPIDKi.Value = (.Rows(337).Item(3) / Parameter_array_SGC110_R3(337, 5))
                frmGovernor.udGenPIDKd.Value = (.Rows(338).Item(3) / Parameter_array_SGC110_R3(338, 5))

                frmGovernor.udGenDither.Value = (.Rows(339).Item(3) / Parameter_array_SGC110_R3(339, 5))
                frmGovernor.udGenGSTrigger.Value = (.Rows(340).Item(3) / Parameter_array_SGC110_R3(340, 5))

                frmGovernor.udGenLoadFact.Value = (.Rows(341).Item(3) / Parameter_array_SGC110_R3(341, 5))
                frmGovernor.udGenUnloadFact.Value = (.Rows(342).Item(3) / Parameter_array_SGC110_R3(342, 5))
                frmGovernor.udRunSteps.Value = (.Rows(343).Item(3) / Parameter_array_SGC110_R3(343, 5))
            End With

            For i = 0 To 9
                ' The shared Aux_Inputs_Strings32 array is reset to ten 32-space strings, so no
                ' label from an earlier load survives. Each label below is centred inside one of
                ' these strings.
                Aux_Inputs_Strings32(i) = "                                "
            Next

            Dim labelText As String
            Dim position As Integer
            ' Input labels come from rows 345 to 354, one per array slot, and are read outside the
            ' With block through the full table path.
            labelText = frmMain.FileSavingDataSet.Tables(0).Rows(345).Item(3).ToString
            ' Assigning Length / 2 to an Integer rounds half to even. A 5-character label gives 2
            ' and starts at 14, a 7-character label gives 4 and starts at 12, and an empty label
            ' starts at 16.
            position = labelText.Length / 2
            position = 16 - position
            ' Removing as many spaces as the label is long keeps the total at 32 before the
            ' insert. A label longer than 32 characters makes Remove throw, and the load returns
            ' False.
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Remove(position, labelText.Length) 'Remove all non relating digits
            ' Together the two calls centre the label: "PUMP" becomes 14 spaces, PUMP and 14
            ' spaces. An empty label leaves the string as all spaces.
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Insert(position, labelText)  'Insert digits.

            labelText = frmMain.FileSavingDataSet.Tables(0).Rows(346).Item(3).ToString
            position = labelText.Length / 2
            position = 16 - position
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Remove(position, labelText.Length) 'Remove all non relating digits
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Insert(position, labelText)  'Insert digits.

            labelText = frmMain.FileSavingDataSet.Tables(0).Rows(347).Item(3).ToString
            position = labelText.Length / 2
            position = 16 - position
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Remove(position, labelText.Length) 'Remove all non relating digits
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Insert(position, labelText)  'Insert digits.

            labelText = frmMain.FileSavingDataSet.Tables(0).Rows(348).Item(3).ToString
            position = labelText.Length / 2
            position = 16 - position
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Remove(position, labelText.Length) 'Remove all non relating digits
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Insert(position, labelText)  'Insert digits.

            labelText = frmMain.FileSavingDataSet.Tables(0).Rows(349).Item(3).ToString
            position = labelText.Length / 2
            position = 16 - position
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Remove(position, labelText.Length) 'Remove all non relating digits
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Insert(position, labelText)  'Insert digits.

            labelText = frmMain.FileSavingDataSet.Tables(0).Rows(350).Item(3).ToString
            position = labelText.Length / 2
            position = 16 - position
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Remove(position, labelText.Length) 'Remove all non relating digits
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Insert(position, labelText)  'Insert digits.

            labelText = frmMain.FileSavingDataSet.Tables(0).Rows(351).Item(3).ToString
            position = labelText.Length / 2
            position = 16 - position
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Remove(position, labelText.Length) 'Remove all non relating digits
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Insert(position, labelText)  'Insert digits.

            labelText = frmMain.FileSavingDataSet.Tables(0).Rows(352).Item(3).ToString
            position = labelText.Length / 2
            position = 16 - position
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Remove(position, labelText.Length) 'Remove all non relating digits
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Insert(position, labelText)  'Insert digits.

            labelText = frmMain.FileSavingDataSet.Tables(0).Rows(353).Item(3).ToString
            position = labelText.Length / 2
            position = 16 - position
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Remove(position, labelText.Length) 'Remove all non relating digits
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Insert(position, labelText)  'Insert digits.

            labelText = frmMain.FileSavingDataSet.Tables(0).Rows(354).Item(3).ToString
            position = labelText.Length / 2
            position = 16 - position
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Remove(position, labelText.Length) 'Remove all non relating digits
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Insert(position, labelText)  'Insert digits.

            ' TrimEnd drops only the trailing padding, so each name keeps its leading centring
            ' spaces. An empty label comes out as empty text.
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings32(0).ToString.TrimEnd
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings32(1).ToString.TrimEnd
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings32(2).ToString.TrimEnd
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings32(3).ToString.TrimEnd
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings32(4).ToString.TrimEnd
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings32(5).ToString.TrimEnd
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings32(6).ToString.TrimEnd
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings32(7).ToString.TrimEnd
            InputSensorCalib.tbS4DigitalInputName.Text = Aux_Inputs_Strings32(8).ToString.TrimEnd
            ' The tenth slot, from row 354, holds the profile identifier rather than an input name
            ' and is shown on the module form.
            frmModule.tbProfileId.Text = Aux_Inputs_Strings32(9).ToString.TrimEnd

            ' Reached only when every assignment above succeeded.
            Return True
        Catch ex As Exception
            ' Any failure, including a bad row count, a DBNull value, an out-of-range index or
            ' number, or an unparsable date, ends up here. The caller is left with controls that
            ' are only partly updated.
            Return False
        End Try

    End Function


End Module
