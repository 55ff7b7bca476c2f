' Loads a saved configuration for this controller into the controls of the module, digital input,
' sensor calibration, output, timer, generator, mains, engine, maintenance and governor forms. The
' configuration is held as rows of the first table in frmMain.FileSavingDataSet. Each parameter is
' found by a fixed row index, and its stored value is read from column 3. Most numeric values are
' divided by the entry in column 5 at the same index of Parameter_array_GC1031_R1 before they
' reach a control. Several steps depend on earlier ones: the scheduler day and the S4 calibration
' points branch on combo box text set a few lines before, and the input names pass through the
' shared Aux_Inputs_Strings buffer before reaching their text boxes. The function returns True if
' no step throws and False at the first exception; controls already assigned by then keep their
' new values.
Imports System.Globalization

Partial Module M_GC1031__R1
    ''' <summary>
    ''' Returns True when the table has been copied into the forms and False otherwise, with no
    ''' other sign of which step failed. The table must hold at least 341 rows, because row 340 is
    ''' the last one read. Parameter_array_GC1031_R1 must have an entry at each index used as a
    ''' divisor.
    ''' </summary>
    Function InitControlsFromXML_GC1031_R1() As Boolean

        ' One Try covers the whole load, so a bad cell, an out-of-range index or a failed
        ' conversion stops it at that line and jumps to the Catch that returns False. No row is
        ' retried or skipped.
        Try

            ' Rows 0 to 11 feed the module page. For list controls the stored number is used
            ' directly as the position in the list, so it must lie between 0 and the item count
            ' minus one, or SelectedIndex throws and the load ends in False. CInt rounds halves to
            ' even, so a stored 2.5 selects item 2 and 3.5 selects item 4.
            frmModule.cbPowerOnMode.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(0).Item(3))
            ' A check box value is the integer cast to CheckState: 0 gives Unchecked, 1 gives
            ' Checked and 2 gives Indeterminate. These values are copied without any scaling.
            frmModule.chPowerOnLampTest.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3))
            frmModule.chDeepSleepEn.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3))
            frmModule.chHistogramEn.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(3).Item(3))
            frmModule.chAutoClearWarningEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3))
            frmModule.cbLanguage.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3))
            ' The stored value is divided by its scale factor, then rounded to a UInt16, so a
            ' stored 50 with a factor of 10 shows as 5. Convert.ToUInt16 rounds halves to even and
            ' throws OverflowException for a result below 0 or above 65535, which ends the load.
            frmModule.udContrast.Value = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3)) / Parameter_array_GC1031_R1(6, 5))
            frmModule.chPowerSaveMode.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3))
            frmModule.cbCommMode.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3))
            ' Same scaling and rounding as the contrast, but the UInt16 result is written to the
            ' Text property through an implicit conversion to its string form.
            frmModule.udMBSlave.Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3)) / Parameter_array_GC1031_R1(9, 5))
            frmModule.cbMBBaudrate.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(10).Item(3))
            frmModule.cbParityBit.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3))


            '++++++++++++++++++++++Scheduler 1+++++++++++++++++++++++++++++++++++++++++
            'Enable
            frmModule.cbSchedEnable1.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3))
            'Occurrence
            frmModule.cbShedOccur1.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3))
            'Day
            If frmModule.cbShedOccur1.SelectedItem = "Daily" Then
            ElseIf frmModule.cbShedOccur1.SelectedItem = "Weekly" Then
                ' Rows 12 to 17 describe scheduler 1. Row 14, the day row, is read only after the
                ' occurrence index is set, because this branch tests the occurrence's displayed
                ' text. With Daily, or with any text other than Weekly or Monthly, row 14 is
                ' ignored and both day controls keep their current values. For Weekly the row is a
                ' list position.
                frmModule.cbSchedulerWeekDay1.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3))
            ElseIf frmModule.cbShedOccur1.SelectedItem = "Monthly" Then
                ' For Monthly the same row 14 is a day number. It is scaled by its factor and
                ' rounded to UInt32 before it goes to the up-down control, and a value outside
                ' that control's range throws and ends the load.
                frmModule.udSchedulerMonthDay1.Value = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3)) / Parameter_array_GC1031_R1(14, 5))
            End If
            'Start Time

            Dim timeValSch1_hhmm As UInt32
            ' The start time is stored as one number in hhmm form, with the last two decimal
            ' digits holding the minutes. Convert.ToUInt32 rounds a fractional value and throws
            ' for a negative one.
            timeValSch1_hhmm = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3)))
            Dim frmterSch1 As New DateTimeFormatInfo()
            frmterSch1.TimeSeparator = ":"
            ' Integer division and Mod split the number: a stored 1730 gives 17 hours and 30
            ' minutes, and 745 gives 7 hours and 45 minutes.
            Dim hh_time_value_sch1 As Integer = CInt(timeValSch1_hhmm \ 100)
            Dim mm_time_val_sch1 As Integer = CInt(timeValSch1_hhmm Mod 100)
            ' The time is built on today's date, starting at midnight and adding the hours, then
            ' the minutes. Nothing limits the minutes, so 1275 becomes 12 hours plus 75 minutes
            ' and shows as 13:15. Hours of 24 or more push the value into the next day.
            frmModule.dtpSchedulerStartTime1.Value = Today.AddHours(hh_time_value_sch1).AddMinutes(mm_time_val_sch1)
            'Duration
            Dim timeValdurationSch1 As UInt32
            ' The duration uses the same hhmm packing as the start time, but it goes to two
            ' separate up-down controls instead of a time picker.
            timeValdurationSch1 = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3)))
            ' A stored 230 yields 2 hours here and 30 minutes on the next line. Unlike the start
            ' time, minutes are not folded into hours: 275 gives 75 minutes, which lands in the
            ' minutes control if its range allows it, or throws if it does not.
            frmModule.udSchedDurationHrs1.Value = Convert.ToUInt16(timeValdurationSch1 \ 100)
            frmModule.udSchedDurationMins1.Value = Convert.ToUInt16(timeValdurationSch1 Mod 100)
            'Scheduled Load
            frmModule.chSchdLoadEn1.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3))
            '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            '++++++++++++++++++++++Scheduler 2+++++++++++++++++++++++++++++++++++++++++
            'Enable
            frmModule.cbSchedEnable2.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3))
            'Occurrence
            frmModule.cbShedOccur2.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3))
            'Day
            If frmModule.cbShedOccur2.SelectedItem = "Daily" Then
            ElseIf frmModule.cbShedOccur2.SelectedItem = "Weekly" Then
                ' Scheduler 2 repeats scheduler 1 six rows further on, in rows 18 to 23. Its day
                ' row 20 depends in the same way on the occurrence text set just above.
                frmModule.cbSchedulerWeekDay2.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3))
            ElseIf frmModule.cbShedOccur2.SelectedItem = "Monthly" Then
                ' The monthly day for scheduler 2 is scaled by the factor at index 20 and rounded
                ' to UInt32, as for scheduler 1.
                frmModule.udSchedulerMonthDay2.Value = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3)) / Parameter_array_GC1031_R1(20, 5))
            End If
            'Start Time

            Dim timeValSch2_hhmm As UInt32
            ' This start time is decoded in hhmm form just as for scheduler 1. The block has its
            ' own variables, so either scheduler can be changed without touching the other.
            timeValSch2_hhmm = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(21).Item(3)))
            Dim hh_time_value_sch2 As Integer = CInt(timeValSch2_hhmm \ 100)
            Dim mm_time_val_sch2 As Integer = CInt(timeValSch2_hhmm Mod 100)
            ' As for scheduler 1, minutes above 59 roll into the next hour because they are added
            ' on top of the hours.
            frmModule.dtpSchedulerStartTime2.Value = Today.AddHours(hh_time_value_sch2).AddMinutes(mm_time_val_sch2)
            'Duration
            Dim timeValdurationSch2 As UInt32
            ' The duration for scheduler 2 is packed and split the same way: 145 becomes 1 hour
            ' and 45 minutes.
            timeValdurationSch2 = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3)))
            frmModule.udSchedDurationHrs2.Value = Convert.ToUInt16(timeValdurationSch2 \ 100)
            frmModule.udSchedDurationMins2.Value = Convert.ToUInt16(timeValdurationSch2 Mod 100)
            'Scheduled Load
            frmModule.chSchdLoadEn2.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3))
            '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            frmModule.cbCyclicDGMode.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3))
            ' The cyclic mode off and on times come from rows 25 and 26. They are scaled and
            ' rounded to UInt16 like the contrast, so a fractional result after division is
            ' rounded, not truncated.
            frmModule.udCyclicDGModeOff.Value = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3)) / Parameter_array_GC1031_R1(25, 5))
            frmModule.udCyclicDGModeOn.Value = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3)) / Parameter_array_GC1031_R1(26, 5))


            '+++++++++++++++++++++++DI_GC1031++++++++++++++++++++++++++++++
            'DI A
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3)), 19)
            ' Digital inputs A to E take five consecutive rows each, starting at row 27: source,
            ' polarity, action, activation and delay. Input B therefore starts at row 32 and input
            ' E at row 47. The source is not selected by index but by the item text that
            ' GetStringFromInteger returns for the stored number, with 19 as its second argument.
            DigitalInputs.cbDIAPolarity.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3))
            DigitalInputs.cbDIAAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3))
            DigitalInputs.cbDIAActiv.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3))
            DigitalInputs.udDIADelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3) / Parameter_array_GC1031_R1(31, 5))
            'DI B
            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3)), 19)
            ' Input B, rows 32 to 36, uses the same layout and conversions as input A.
            DigitalInputs.cbDIBPolarity.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3))
            DigitalInputs.cbDIBAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3))
            DigitalInputs.cbDIBActiv.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3))
            DigitalInputs.udDIBDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3) / Parameter_array_GC1031_R1(36, 5))
            'DI C
            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3)), 19)
            ' Input C takes rows 37 to 41.
            DigitalInputs.cbDICPolarity.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3))
            DigitalInputs.cbDICAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3))
            DigitalInputs.cbDICActiv.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3))
            DigitalInputs.udDICDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3) / Parameter_array_GC1031_R1(41, 5))
            'DI D
            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(42).Item(3)), 19)
            ' Input D takes rows 42 to 46.
            DigitalInputs.cbDIDPolarity.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(43).Item(3))
            DigitalInputs.cbDIDAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(44).Item(3))
            DigitalInputs.cbDIDActiv.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(45).Item(3))
            DigitalInputs.udDIDDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(46).Item(3) / Parameter_array_GC1031_R1(46, 5))
            'DI E
            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(47).Item(3)), 19)
            ' Input E takes rows 47 to 51. The next row, 52, belongs to the engine temperature
            ' input, which is read further down.
            DigitalInputs.cbDIEPolarity.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(48).Item(3))
            DigitalInputs.cbDIEAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(49).Item(3))
            DigitalInputs.cbDIEActiv.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(50).Item(3))
            DigitalInputs.udDIEDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(51).Item(3) / Parameter_array_GC1031_R1(51, 5))
            '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++


            '+++++++++++++++++++++++InputSensorCalib++++++++++++++++++++++++++++++
            'LOP Resistive Digital Input

            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(118).Item(3))
            ' The sensor page is not read in row order: the LOP resistive input block comes from
            ' rows 118 to 123, ahead of engine temperature at rows 52 to 57 and fuel at rows 83 to
            ' 88. Its source is chosen with the same GetStringFromInteger lookup and argument 19
            ' as the digital inputs.
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(119).Item(3)), 19)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(120).Item(3))
            InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(121).Item(3))
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(122).Item(3))
            ' The delay is scaled by the factor at index 123, the row being read. The row index
            ' and the divisor index match here, as they do in most lines of this function.
            InputSensorCalib.udLOPResistiveDIDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(123).Item(3) / Parameter_array_GC1031_R1(123, 5))
            'Engine temperature
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(52).Item(3))
            ' The engine temperature input, rows 52 to 57, has the same six-row shape: sensor
            ' source index, input source by item text, polarity, action, activation and scaled
            ' delay.
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(53).Item(3)), 19)
            InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(54).Item(3))
            InputSensorCalib.cbEngineTempDIAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(55).Item(3))
            InputSensorCalib.cbEngineTempDIActivation.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(56).Item(3))
            InputSensorCalib.udEngineTempDIDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(57).Item(3) / Parameter_array_GC1031_R1(57, 5))
            'Fuel
            'flsDI
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(83).Item(3))
            ' The fuel level input uses rows 83 to 88 in the same shape and feeds the controls
            ' whose names carry DIH.
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(84).Item(3)), 19)
            InputSensorCalib.cbDIHPolarity.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(85).Item(3))
            InputSensorCalib.cbDIHAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(86).Item(3))
            InputSensorCalib.cbDIHActiv.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(87).Item(3))
            InputSensorCalib.udDIHDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(88).Item(3) / Parameter_array_GC1031_R1(88, 5))

            ' + S4Sensor
            InputSensorCalib.cbS4SensorSelection.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(149).Item(3))
            ' The S4 block spans rows 149 to 159. Its sensor selection at row 149 must be set
            ' before the calibration points further down, since those points branch on the
            ' selected item's text.
            InputSensorCalib.cbS4DigitalInputSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(150).Item(3)), 19)
            InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(151).Item(3))
            InputSensorCalib.cbS4DigitalInputAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(152).Item(3))
            InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(153).Item(3))
            ' Unlike the other input delays, this delay is copied with CDec and is not divided by
            ' a scale factor.
            InputSensorCalib.udS4DigitalInputDelay.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(154).Item(3))
            InputSensorCalib.chS4ShutdownEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(155).Item(3))
            InputSensorCalib.udS4ShutdownThreshold.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(156).Item(3) / Parameter_array_GC1031_R1(125, 5))
            InputSensorCalib.chS4WarningEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(157).Item(3))
            InputSensorCalib.udS4WarningThreshold.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(158).Item(3) / Parameter_array_GC1031_R1(127, 5))
            ' The S4 circuit fault action is a plain list position from row 159. Rows 160 to 179
            ' hold the S4 calibration points, which are read later.
            InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(159).Item(3))

            'Engine temperature thresholds
            InputSensorCalib.chEngineTempShutdownEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(58).Item(3))
            ' The engine temperature thresholds come from rows 58 to 62: a shutdown enable flag
            ' followed by its scaled threshold, a warning enable flag followed by its scaled
            ' threshold, then the fault action as a list position.
            InputSensorCalib.udEngineTempShutdownThreshold.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(59).Item(3) / Parameter_array_GC1031_R1(59, 5))
            InputSensorCalib.chEngineTempWarningEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(60).Item(3))
            InputSensorCalib.udEngineTempWarningThreshold.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(61).Item(3) / Parameter_array_GC1031_R1(61, 5))
            InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(62).Item(3))
            'Fuel thresholds
            InputSensorCalib.chFlsShutdownEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(89).Item(3))
            ' The fuel thresholds occupy rows 89 to 97 in the same enable and threshold order,
            ' followed by capacity, a theft alarm flag with its threshold, the action and the
            ' reference.
            InputSensorCalib.udFuelShutThresh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(90).Item(3) / Parameter_array_GC1031_R1(90, 5))
            InputSensorCalib.chFlsWarningEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(91).Item(3))
            InputSensorCalib.udFuelNotThresh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(92).Item(3) / Parameter_array_GC1031_R1(92, 5))
            InputSensorCalib.udFuelCap.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(93).Item(3) / Parameter_array_GC1031_R1(93, 5))
            InputSensorCalib.chFuelTheftAlarm.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(94).Item(3))
            InputSensorCalib.udFuelTheftTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(95).Item(3) / Parameter_array_GC1031_R1(95, 5))
            ' The fuel action and reference on rows 96 and 97 are list positions and are not
            ' scaled.
            InputSensorCalib.cbFuelAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(96).Item(3))
            InputSensorCalib.cbFlsReference.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(97).Item(3))
            'LOP resistive thresholds
            InputSensorCalib.chLOPShutDownEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(124).Item(3))
            ' The LOP resistive thresholds use rows 124 to 128 in the same order as the engine
            ' temperature block: enable, threshold, enable, threshold, action.
            InputSensorCalib.udLOPShutDownThreshold.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(125).Item(3) / Parameter_array_GC1031_R1(125, 5))
            InputSensorCalib.chLOPLevelWarningEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(126).Item(3))
            InputSensorCalib.udLOPWarningThreshold.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(127).Item(3) / Parameter_array_GC1031_R1(127, 5))
            InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(128).Item(3))

            ' One loop fills ten calibration points for three curves. Point i of each curve stores
            ' its x in one row and its y in the row after it. For i = 3, LOP uses rows 135 and
            ' 136, engine temperature uses rows 69 and 70, and fuel uses rows 104 and 105. The
            ' tbLOPx, tbETx and similar arrays must hold at least ten text boxes.
            For i As Integer = 0 To 9
                ' x values are shown as whole numbers: the cell is converted to Double and rounded
                ' to UInt16 with no scale factor. A stored 12.5 shows as 12, and a negative value
                ' throws.
                InputSensorCalib.tbLOPx(i).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(129 + 2 * i).Item(3)))
                ' y values are divided by the factor at their own row and written as a Double, so
                ' they can show decimals in the current culture's format. A stored 1250 with a
                ' factor of 10 shows as 125.
                InputSensorCalib.tbLOPy(i).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(130 + 2 * i).Item(3)) / Parameter_array_GC1031_R1(130 + 2 * i, 5)
                InputSensorCalib.tbETx(i).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(63 + 2 * i).Item(3)))
                InputSensorCalib.tbETy(i).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(64 + 2 * i).Item(3)) / Parameter_array_GC1031_R1(64 + 2 * i, 5)
                InputSensorCalib.tbFLSx(i).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(98 + 2 * i).Item(3)))
                InputSensorCalib.tbFLSy(i).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(99 + 2 * i).Item(3)) / Parameter_array_GC1031_R1(99 + 2 * i, 5)
            Next

            ' The S4 curve is read in one of three ways, chosen by the exact display text of the
            ' sensor selection set from row 149. Text that differs in any character falls to the
            ' Else branch.
            If InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor (4-20 mA LOP)" Then
                For i As Integer = 0 To 9
                    ' In this mode x is the raw cell text, neither rounded nor scaled. y is the
                    ' cell divided by its factor, and both are written with ToString. Rows 160 to
                    ' 179 hold the ten pairs.
                    InputSensorCalib.tbS4x(i).Text = frmMain.FileSavingDataSet.Tables(0).Rows(160 + 2 * i).Item(3).ToString
                    InputSensorCalib.tbS4y(i).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(161 + 2 * i).Item(3) / Parameter_array_GC1031_R1(161 + 2 * i, 5)).ToString
                Next
            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "0-5V Sensor" Then
                For i As Integer = 0 To 9
                    ' In this mode x is the raw cell divided by NumberOfAuxiliaryStings1X, and the
                    ' quotient is written to Text through an implicit conversion. y is handled as
                    ' in the first branch.
                    InputSensorCalib.tbS4x(i).Text = frmMain.FileSavingDataSet.Tables(0).Rows(160 + 2 * i).Item(3) / NumberOfAuxiliaryStings1X
                    InputSensorCalib.tbS4y(i).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(161 + 2 * i).Item(3) / Parameter_array_GC1031_R1(161 + 2 * i, 5)).ToString
                Next
            Else
                For i As Integer = 0 To 9
                    ' For any other selection no stored points are read: all ten x boxes get 4,
                    ' and all ten y boxes get NumberOfAuxiliaryStings1X.
                    InputSensorCalib.tbS4x(i).Text = 4
                    InputSensorCalib.tbS4y(i).Text = NumberOfAuxiliaryStings1X
                Next
            End If

            'S4 sensor
            '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(180).Item(3)), 103)
            ' Digital outputs A to F use rows 180 to 191 as source and polarity pairs, with the
            ' source on the even row and the polarity on the odd one, so output B's source is row
            ' 182 and its polarity row 183. Sources are chosen by item text through
            ' GetStringFromInteger with 103 as the second argument, not the 19 used for inputs.
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(182).Item(3)), 103)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(184).Item(3)), 103)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(186).Item(3)), 103)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(188).Item(3)), 103)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(190).Item(3)), 103)
            ' Polarities are list positions. They are set after all six sources, in the same A to
            ' F order.
            frmOutputs.cbDOAPol.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(181).Item(3))
            frmOutputs.cbDOBPol.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(183).Item(3))
            frmOutputs.cbDOCPol.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(185).Item(3))
            frmOutputs.cbDODPol.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3))
            frmOutputs.cbDOEPol.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(189).Item(3))
            frmOutputs.cbDOFPol.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(191).Item(3))
            '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            frmTimers.udCrankTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(192).Item(3) / Parameter_array_GC1031_R1(192, 5))
            ' The timers occupy rows 192 to 209. Each is divided by the factor at its own row and
            ' converted to the up-down control's Decimal, and a result outside the control's range
            ' throws.
            frmTimers.udCrankRest.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(193).Item(3) / Parameter_array_GC1031_R1(193, 5))
            frmTimers.udManStartDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(194).Item(3) / Parameter_array_GC1031_R1(194, 5))
            frmTimers.udAutoStartDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(195).Item(3) / Parameter_array_GC1031_R1(195, 5))
            frmTimers.udMonOn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(196).Item(3) / Parameter_array_GC1031_R1(196, 5))
            frmTimers.udMainsTrans.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(197).Item(3) / Parameter_array_GC1031_R1(197, 5))
            frmTimers.udGenTrans.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(198).Item(3) / Parameter_array_GC1031_R1(198, 5))
            frmTimers.udWarmUpDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(199).Item(3) / Parameter_array_GC1031_R1(199, 5))
            frmTimers.udReturnDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(200).Item(3) / Parameter_array_GC1031_R1(200, 5))
            frmTimers.udCoolTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(201).Item(3) / Parameter_array_GC1031_R1(201, 5))
            ' The stop solenoid timer reads row 203 and the fail-to-stop timer on the next line
            ' reads row 202, so these two lines run in reverse row order. The timers around them
            ' follow the rows one by one.
            frmTimers.udStopSol.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(203).Item(3) / Parameter_array_GC1031_R1(203, 5))
            frmTimers.udFailStop.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(202).Item(3) / Parameter_array_GC1031_R1(202, 5))
            frmTimers.udTransTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(204).Item(3) / Parameter_array_GC1031_R1(204, 5))
            frmTimers.udPowerSave.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(205).Item(3) / Parameter_array_GC1031_R1(205, 5))
            frmTimers.udPageDisplay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(206).Item(3) / Parameter_array_GC1031_R1(206, 5))
            frmTimers.udDeepSleep.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(207).Item(3) / Parameter_array_GC1031_R1(207, 5))
            frmTimers.udAudAlarm.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(208).Item(3) / Parameter_array_GC1031_R1(208, 5))
            frmTimers.udTestMode.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(209).Item(3) / Parameter_array_GC1031_R1(209, 5))
            '+++++++++++++++++++++++Generator++++++++++++++++++++++++++++++
            If frmMain.FileSavingDataSet.Tables(0).Rows(210).Item(3) = 1 Then
                ' Row 210 drives a pair of radio buttons. Only a stored value equal to 1 selects
                ' Yes; any other value, such as 0 or 2, selects No. Both buttons are written in
                ' each branch, so the result does not depend on their previous state.
                frmGenerator.rbAltFitYes.Checked = True
                frmGenerator.rbAltFitNo.Checked = False
            Else
                frmGenerator.rbAltFitYes.Checked = False
                frmGenerator.rbAltFitNo.Checked = True
            End If
            ' Generator settings continue from row 211 to row 249 in row order. List positions and
            ' check states are copied directly, and numeric settings are divided by the factor at
            ' their own row.
            frmGenerator.cbPoles.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(211).Item(3))
            frmGenerator.cbACSys.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(212).Item(3))
            frmGenerator.udLoadVolt.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(213).Item(3) / Parameter_array_GC1031_R1(213, 5))
            frmGenerator.udLoadFreq.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(214).Item(3) / Parameter_array_GC1031_R1(214, 5))
            frmGenerator.chAltPhRevDetection.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(215).Item(3))
            frmGenerator.cbDGPhaseRotAct.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(216).Item(3))
            frmGenerator.cbLMAutoLoadTfr.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(217).Item(3))
            frmGenerator.udNominalVoltage.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(218).Item(3) / Parameter_array_GC1031_R1(218, 5))
            frmGenerator.udNominalFreq.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(219).Item(3) / Parameter_array_GC1031_R1(219, 5))
            frmGenerator.chUVShut.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(220).Item(3))
            ' Each generator protection pairs an enable flag with its threshold on the next row.
            ' Under and over voltage use rows 220 to 227, and under and over frequency use rows
            ' 228 to 235.
            frmGenerator.udUVShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(221).Item(3) / Parameter_array_GC1031_R1(221, 5))
            frmGenerator.chUVWar.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(222).Item(3))
            frmGenerator.udUVWarTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(223).Item(3) / Parameter_array_GC1031_R1(223, 5))
            frmGenerator.chOVShut.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(224).Item(3))
            frmGenerator.udOVShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(225).Item(3) / Parameter_array_GC1031_R1(225, 5))
            frmGenerator.chOVWar.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(226).Item(3))
            frmGenerator.udOVWarTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(227).Item(3) / Parameter_array_GC1031_R1(227, 5))
            frmGenerator.chUFShut.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(228).Item(3))
            frmGenerator.udUFShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(229).Item(3) / Parameter_array_GC1031_R1(229, 5))
            frmGenerator.chUFWar.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(230).Item(3))
            frmGenerator.udUFWarTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(231).Item(3) / Parameter_array_GC1031_R1(231, 5))
            frmGenerator.chOFShut.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(232).Item(3))
            frmGenerator.udOFShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(233).Item(3) / Parameter_array_GC1031_R1(233, 5))
            frmGenerator.chOFWar.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(234).Item(3))
            frmGenerator.udOFWarTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(235).Item(3) / Parameter_array_GC1031_R1(235, 5))
            frmGenerator.udCTPri.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(236).Item(3) / Parameter_array_GC1031_R1(236, 5))
            ' The overcurrent, overload and unbalance settings each store an action list position
            ' followed by a scaled threshold and a scaled delay, on rows 237 to 239, 242 to 244
            ' and 245 to 247. Rows 240 and 241 fall between the first two groups.
            frmGenerator.cbOCAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(237).Item(3))
            frmGenerator.udOCTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(238).Item(3) / Parameter_array_GC1031_R1(238, 5))
            frmGenerator.udOCDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(239).Item(3) / Parameter_array_GC1031_R1(239, 5))
            frmGenerator.cbCTLocation.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(240).Item(3))
            frmGenerator.udGenRate.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(241).Item(3) / Parameter_array_GC1031_R1(241, 5))
            frmGenerator.cbOLAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(242).Item(3))
            frmGenerator.udLoadMonTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(243).Item(3) / Parameter_array_GC1031_R1(243, 5))
            frmGenerator.udOLDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(244).Item(3) / Parameter_array_GC1031_R1(244, 5))
            frmGenerator.cbLoadUnbalAction1.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(245).Item(3))
            frmGenerator.udLoadUnbalTh1.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(246).Item(3) / Parameter_array_GC1031_R1(246, 5))
            frmGenerator.udLoadUnbalDelay1.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(247).Item(3) / Parameter_array_GC1031_R1(247, 5))
            frmGenerator.chExtOLTripEn.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(248).Item(3))
            frmGenerator.udExtOLTripThresh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(249).Item(3) / Parameter_array_GC1031_R1(249, 5))
            '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            frmMains.chMainsMonEn.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(250).Item(3))
            ' Mains settings use rows 250 to 265. The monitoring enable, system, phase detection
            ' and its action come first, followed by four trip and return pairs.
            frmMains.cbMainsSys11.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(251).Item(3))
            frmMains.cbMainsPhRevDetection.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(252).Item(3))
            frmMains.cbMainsPhaseRotAct.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(253).Item(3))
            frmMains.chUVEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(254).Item(3))
            ' For each mains limit, the enable flag is followed by trip and return values on the
            ' next two rows, each scaled separately. Under voltage uses rows 254 to 256, over
            ' voltage 257 to 259, under frequency 260 to 262 and over frequency 263 to 265.
            frmMains.udUVTrip.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(255).Item(3) / Parameter_array_GC1031_R1(255, 5))
            frmMains.udUVReturn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(256).Item(3) / Parameter_array_GC1031_R1(256, 5))
            frmMains.chOVEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(257).Item(3))
            frmMains.udOVTrip.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(258).Item(3) / Parameter_array_GC1031_R1(258, 5))
            frmMains.udOVReturn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(259).Item(3) / Parameter_array_GC1031_R1(259, 5))
            frmMains.chUFEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(260).Item(3))
            frmMains.udUFTrip.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(261).Item(3) / Parameter_array_GC1031_R1(261, 5))
            frmMains.udUFReturn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(262).Item(3) / Parameter_array_GC1031_R1(262, 5))
            frmMains.chOFEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(263).Item(3))
            frmMains.udOFTrip.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(264).Item(3) / Parameter_array_GC1031_R1(264, 5))
            frmMains.udOFReturn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(265).Item(3) / Parameter_array_GC1031_R1(265, 5))
            '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            frmEngine.udStartAttempts.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(266).Item(3))
            ' Engine settings run from row 266 to row 296 in row order. The start attempt count on
            ' row 266, set just above, is copied without a scale factor; the remaining numeric
            ' values are divided by the factor at their own row.
            frmEngine.chDisOil.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(267).Item(3))
            frmEngine.udDisOilTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(268).Item(3) / Parameter_array_GC1031_R1(268, 5))
            frmEngine.chPresMonStartSwitch.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(269).Item(3))
            frmEngine.chPresMonStartSensor.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(270).Item(3))
            frmEngine.chDisOilSwitch.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(271).Item(3))
            frmEngine.udPresTranTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(272).Item(3) / Parameter_array_GC1031_R1(272, 5))
            frmEngine.udDisFreq.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(273).Item(3) / Parameter_array_GC1031_R1(273, 5))
            frmEngine.udDisSpeed.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(274).Item(3) / Parameter_array_GC1031_R1(274, 5))
            frmEngine.cbChrgAltVolten.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(275).Item(3))
            frmEngine.udChrgAltVoltThresh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(276).Item(3) / Parameter_array_GC1031_R1(276, 5))
            frmEngine.cbEngineSpeed.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(277).Item(3))
            frmEngine.udTeeth.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(278).Item(3) / Parameter_array_GC1031_R1(278, 5))
            frmEngine.chUSShut.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(279).Item(3))
            frmEngine.udUSShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(280).Item(3) / Parameter_array_GC1031_R1(280, 5))
            frmEngine.udUSShutDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(281).Item(3) / Parameter_array_GC1031_R1(281, 5))
            frmEngine.udOSShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(282).Item(3) / Parameter_array_GC1031_R1(282, 5))
            frmEngine.udOSShutDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(283).Item(3) / Parameter_array_GC1031_R1(283, 5))
            frmEngine.udOvrSpdLmit2.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(284).Item(3) / Parameter_array_GC1031_R1(284, 5))
            ' The battery and charge alternator checks each store an action list position followed
            ' by a scaled threshold and a scaled delay. Low battery uses rows 285 to 287, high
            ' battery 288 to 290, and charge alternator 291 to 293.
            frmEngine.cbLowBatAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(285).Item(3))
            frmEngine.udLowBatTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(286).Item(3) / Parameter_array_GC1031_R1(286, 5))
            frmEngine.udLowBatDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(287).Item(3) / Parameter_array_GC1031_R1(287, 5))
            frmEngine.cbHighBatAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(288).Item(3))
            frmEngine.udHighBatTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(289).Item(3) / Parameter_array_GC1031_R1(289, 5))
            frmEngine.udHighBatDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(290).Item(3) / Parameter_array_GC1031_R1(290, 5))
            frmEngine.cbCAAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(291).Item(3))
            frmEngine.udCAFailTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(292).Item(3) / Parameter_array_GC1031_R1(292, 5))
            frmEngine.udCADelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(293).Item(3) / Parameter_array_GC1031_R1(293, 5))
            frmEngine.udPHTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(294).Item(3) / Parameter_array_GC1031_R1(294, 5))
            frmEngine.chPHTempEn.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(295).Item(3))
            frmEngine.udPHTemp.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(296).Item(3) / Parameter_array_GC1031_R1(296, 5))


            ' The maintenance due date is rebuilt from three scaled rows, day 299, month 300 and
            ' year 301. They are joined into a slash-separated string and parsed with a day-first
            ' pattern.
            Dim formatt As New DateTimeFormatInfo()
            formatt.ShortDatePattern = "dd/MM/yyyy"
            formatt.DateSeparator = "/"
            ' The scaled values are Doubles and are joined using their default string form. A
            ' result with a fraction, such as 5.5, puts "5.5" in the day position, so
            ' Convert.ToDateTime throws and the load ends. Whole values give a string that starts
            ' "5/3/", which is read as day 5, month 3.
            Dim dd_val As Double = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(299).Item(3) / Parameter_array_GC1031_R1(299, 5))
            Dim mon_val As Double = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(300).Item(3) / Parameter_array_GC1031_R1(300, 5))
            Dim yr_val As Double = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(301).Item(3) / Parameter_array_GC1031_R1(301, 5))
            Dim mnyStrValue As String = dd_val & "/" & mon_val & "/" & yr_val
            ' The date picker throws for a date outside its MinDate and MaxDate, which also ends
            ' the load here.
            frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(mnyStrValue, formatt)
            ' The maintenance action and hours come from rows 297 and 298. They are read after the
            ' date, although they come before it in the table.
            frmMaintenance.cbMnanceAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(297).Item(3))
            frmMaintenance.udMnanceHrsValue.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(298).Item(3) / Parameter_array_GC1031_R1(298, 5))

            ' Governor settings use rows 302 to 329. The speed selection list reads row 311 before
            ' rows 305 to 310, and the crank boost on row 305 is copied without a scale factor.
            frmGovernor.cbGovActApp.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(302).Item(3))
            frmGovernor.udActSpeed1.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(303).Item(3) / Parameter_array_GC1031_R1(303, 5))
            frmGovernor.cbActDir1.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(304).Item(3))
            frmGovernor.cbSetSpeedSel1.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(311).Item(3))
            frmGovernor.udCrankBoost1.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(305).Item(3))
            frmGovernor.udInitLowSpdDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(306).Item(3) / Parameter_array_GC1031_R1(306, 5))
            frmGovernor.udInitLowSpd.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(307).Item(3) / Parameter_array_GC1031_R1(307, 5))
            frmGovernor.udPidTrigSpd.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(308).Item(3) / Parameter_array_GC1031_R1(308, 5))
            frmGovernor.udRampUpTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(309).Item(3) / Parameter_array_GC1031_R1(309, 5))
            frmGovernor.udPIDOnTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(310).Item(3) / Parameter_array_GC1031_R1(310, 5))
            ' From row 312 on, the governor rows follow line order. Droop comes first. Rows 313 to
            ' 320 then hold a generator set of speed, PID gains, dither, trigger, load factor and
            ' unload factor, and rows 321 to 328 hold an engine set with the same layout. The run
            ' steps value on row 329 ends the numeric part of the table.
            frmGovernor.udDroop1.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(312).Item(3) / Parameter_array_GC1031_R1(312, 5))
            frmGovernor.udGenSetSpeed.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(313).Item(3) / Parameter_array_GC1031_R1(313, 5))
            frmGovernor.udGenPIDKp.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(314).Item(3) / Parameter_array_GC1031_R1(314, 5))
            frmGovernor.udGenPIDKi.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(315).Item(3) / Parameter_array_GC1031_R1(315, 5))
            frmGovernor.udGenPIDKd.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(316).Item(3) / Parameter_array_GC1031_R1(316, 5))
            frmGovernor.udGenDither.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(317).Item(3) / Parameter_array_GC1031_R1(317, 5))
            frmGovernor.udGenGSTrigger.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(318).Item(3) / Parameter_array_GC1031_R1(318, 5))
            frmGovernor.udGenLoadFact.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(319).Item(3) / Parameter_array_GC1031_R1(319, 5))
            frmGovernor.udGenUnloadFact.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(320).Item(3) / Parameter_array_GC1031_R1(320, 5))
            frmGovernor.udEngSetSpeed.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(321).Item(3) / Parameter_array_GC1031_R1(321, 5))
            frmGovernor.udEngPIDKp.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(322).Item(3) / Parameter_array_GC1031_R1(322, 5))
            frmGovernor.udEngPIDKi.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(323).Item(3) / Parameter_array_GC1031_R1(323, 5))
            frmGovernor.udEngPIDKd.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(324).Item(3) / Parameter_array_GC1031_R1(324, 5))
            frmGovernor.udEngDither.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(325).Item(3) / Parameter_array_GC1031_R1(325, 5))
            frmGovernor.udEngGSTrigger.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(326).Item(3) / Parameter_array_GC1031_R1(326, 5))
            frmGovernor.udEngLoadFact.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(327).Item(3) / Parameter_array_GC1031_R1(327, 5))
            frmGovernor.udEngUnloadFact.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(328).Item(3) / Parameter_array_GC1031_R1(328, 5))
            frmGovernor.udRunSteps.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(329).Item(3) / Parameter_array_GC1031_R1(329, 5))


            'read Strings from XML;
            Dim AccStr As String = ""
            ' Ten name strings on rows 331 to 340 are first placed into fixed-width slots of
            ' Aux_Inputs_Strings. Those slots are then trimmed on the right and copied into their
            ' text boxes.
            Dim ix As Integer
            'clear strings before reading
            For j = 0 To NumberOfAuxiliaryStings1X - 1
                ' Slots 0 to NumberOfAuxiliaryStings1X - 1 are reset to a run of spaces before any
                ' name is placed. A name shorter than the slot therefore has blanks on both sides,
                ' and the later TrimEnd removes only the trailing ones.
                Aux_Inputs_Strings(j) = "                    " 'empty string
            Next
            'DI A Name
            AccStr = frmMain.FileSavingDataSet.Tables(0).Rows(331).Item(3).ToString
            ' The name is placed so that its midpoint sits at index NumberOfAuxiliaryStings1X of
            ' the slot: ix is that index minus half the name's length. CInt rounds halves to even,
            ' so a 5-character name gives a half of 2 and a 7-character name gives a half of 4.
            ix = CInt(AccStr.Length / 2)
            ix = NumberOfAuxiliaryStings1X - ix
            ' Remove followed by Insert replaces exactly as many blanks as the name has
            ' characters, so the slot keeps its length. If ix is negative, or ix plus the name's
            ' length runs past the slot's end, Remove throws ArgumentOutOfRangeException and the
            ' load returns False after the earlier forms have already been filled.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(ix, AccStr.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(ix, AccStr)
            'DI B name
            AccStr = frmMain.FileSavingDataSet.Tables(0).Rows(332).Item(3).ToString
            ix = CInt(AccStr.Length / 2)
            ix = NumberOfAuxiliaryStings1X - ix
            ' Input B's name from row 332 goes into slot 1, placed the same way.
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(ix, AccStr.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(ix, AccStr)

            'DI C name
            AccStr = frmMain.FileSavingDataSet.Tables(0).Rows(333).Item(3).ToString
            ix = CInt(AccStr.Length / 2)
            ix = NumberOfAuxiliaryStings1X - ix
            ' Input C's name from row 333 goes into slot 2.
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(ix, AccStr.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(ix, AccStr)

            'DI D name
            AccStr = frmMain.FileSavingDataSet.Tables(0).Rows(334).Item(3).ToString
            ix = CInt(AccStr.Length / 2)
            ix = NumberOfAuxiliaryStings1X - ix
            ' Input D's name from row 334 goes into slot 3.
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(ix, AccStr.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(ix, AccStr)

            'DI E name
            AccStr = frmMain.FileSavingDataSet.Tables(0).Rows(335).Item(3).ToString
            ix = CInt(AccStr.Length / 2)
            ix = NumberOfAuxiliaryStings1X - ix
            ' Input E's name from row 335 goes into slot 4. Slots 0 to 4 go to the digital input
            ' page.
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(ix, AccStr.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(ix, AccStr)

            'LOP Resistive DI name
            AccStr = frmMain.FileSavingDataSet.Tables(0).Rows(336).Item(3).ToString
            ix = CInt(AccStr.Length / 2)
            ix = NumberOfAuxiliaryStings1X - ix
            ' The LOP resistive input name from row 336 goes into slot 5 and is shown later on the
            ' sensor calibration page.
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(ix, AccStr.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(ix, AccStr)

            'Engine temp DI name
            AccStr = frmMain.FileSavingDataSet.Tables(0).Rows(337).Item(3).ToString
            ix = CInt(AccStr.Length / 2)
            ix = NumberOfAuxiliaryStings1X - ix
            ' The engine temperature input name from row 337 goes into slot 6.
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(ix, AccStr.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(ix, AccStr)

            'FLS DI name
            AccStr = frmMain.FileSavingDataSet.Tables(0).Rows(338).Item(3).ToString
            ix = CInt(AccStr.Length / 2)
            ix = NumberOfAuxiliaryStings1X - ix
            ' The fuel level input name from row 338 goes into slot 7.
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(ix, AccStr.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(ix, AccStr)

            'S4 sensor DI name
            AccStr = frmMain.FileSavingDataSet.Tables(0).Rows(339).Item(3).ToString
            ix = CInt(AccStr.Length / 2)
            ix = NumberOfAuxiliaryStings1X - ix
            ' The S4 input name from row 339 goes into slot 8.
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(ix, AccStr.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(ix, AccStr)

            'Profile ID
            AccStr = frmMain.FileSavingDataSet.Tables(0).Rows(340).Item(3).ToString
            ' The profile ID from row 340 goes into slot 9 with the same placement, so the buffer
            ' needs at least ten slots. It ends up in the module page's profile box, and the
            ' leading blanks from the placement remain because only the end is trimmed.
            ix = CInt(AccStr.Length / 2)
            ix = NumberOfAuxiliaryStings1X - ix
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(ix, AccStr.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(ix, AccStr)

            'assign strings to boxes
            '1-st page strings
            'DI A name
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings(0).ToString.TrimEnd()
            'DI B name
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings(1).ToString.TrimEnd()
            'DI C name
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings(2).ToString.TrimEnd()
            'DI D name
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings(3).ToString.TrimEnd()
            'DI E name
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings(4).ToString.TrimEnd()


            'LOP Resistive DI name
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings(5).ToString.TrimEnd()
            'Engine temperature DI name
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings(6).ToString.TrimEnd()
            'FLS DI name
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings(7).ToString.TrimEnd()
            'S4 sensor DI name
            InputSensorCalib.tbS4DigitalInputName.Text = Aux_Inputs_Strings(8).ToString.TrimEnd()
            'Profile ID
            frmModule.tbProfileId.Text = Aux_Inputs_Strings(9).ToString.TrimEnd()


            ' Reached only after all ten names have been placed and copied to their text boxes.
            Return True

        Catch exc As Exception
            ' The exception is discarded. Callers see only False and cannot tell which row or
            ' conversion failed.
            Return False
        End Try

    End Function

End Module
