Partial Module M_GC1200_R6
    ''' <summary>
    ''' Copies every screen setting into column 3 of the first table of FileSavingDataSet, row by
    ''' row, with each row number fixed to one parameter. It returns True only if every line runs.
    ''' Any exception, such as a parse error, a conversion overflow or a missing selection, returns
    ''' False with no detail. Rows written before the failing line keep their new values, so the
    ''' table can end up partly updated.
    ''' </summary>
    Public Function FinaliseXmlConfig_GC1200_R6() As Boolean
        ' Every row index below is a fixed number, so the first table must already hold at least
        ' 342 rows and a fourth column. A shorter table throws at the first missing row, and the
        ' save then reports False.
        Try
            ' Used only as the counter of the pad-reset loop near the end, which runs from 0 to
            ' 11, so UInt16 covers its whole range.
            Dim i As UInt16
            ' Holds the packed hours-and-minutes duration of schedule 1. It is kept as Integer, so
            ' a value out of range is caught only later, when CUShort narrows it.
            Dim SchdIntDur As Integer = 0
            ' Holds the packed HHMM start of schedule 1. Hour runs from 0 to 23 and Minute from 0
            ' to 59, so the value stays between 0 and 2359 and always fits the later UShort
            ' conversion.
            Dim SchdStartMinutes As Integer = 0
            ' Schedule 2 counterpart of SchdIntDur, filled the same way from the second pair of
            ' duration controls.
            Dim SchdIntDur2 As Integer = 0
            ' Schedule 2 counterpart of SchdStartMinutes, taken from the second start-time picker.
            Dim SchdStartMinutes2 As Integer = 0

            ' The exact device-name string picks the table name written to the saved file. The
            ' rows filled below are the same for both names.
            If frmMain.ProductProperties.DeviceName = "SGC121 (R1.0)" Then
                ' The rename happens before any row is written, and the Catch does not undo it. A
                ' save that fails further down still leaves the table under the new name.
                frmMain.FileSavingDataSet.Tables(0).TableName = "ParameterSet_SGC121_R1"
            Else
                ' Any device name other than that exact string falls through to this table name.
                frmMain.FileSavingDataSet.Tables(0).TableName = "ParameterSet_GC1200_R6"
            End If

            'Module
            frmMain.FileSavingDataSet.Tables(0).Rows(0).Item(3) = frmModule.cbPowerOnMode.SelectedIndex
            ' CheckState converts to 0 for Unchecked, 1 for Checked and 2 for Indeterminate, so a
            ' three-state box can store 2.
            frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3) = CUShort(frmModule.chPowerOnLampTest.CheckState)
            ' The checkbox rows that follow are converted the same way, so each one stores 0, 1 or
            ' 2 with no further mapping.
            frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3) = CUShort(frmModule.chDeepSleepEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(3).Item(3) = CUShort(frmModule.chHistogramEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3) = CUShort(frmModule.chAutoClearWarningEnable.CheckState)
            ' Language is stored as its list position, so the order of items in the list decides
            ' the stored code. SelectedIndex is -1 when nothing is chosen, and that value is
            ' passed to the cell as it stands.
            frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3) = frmModule.cbLanguage.SelectedIndex
            ' CShort keeps a signed value here, from -32768 to 32767, where most other rows use
            ' unsigned CUShort.
            frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3) = CShort(frmModule.udContrast.Value)
            ' Power-save mode comes from a checkbox's CheckState, so only 0, 1 or 2 can be stored
            ' here.
            frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3) = CUShort(frmModule.chPowerSaveMode.CheckState)
            ' Communication mode is a list position, so reordering that list on the module screen
            ' changes what is saved for the same choice.
            frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3) = frmModule.cbCommMode.SelectedIndex
            ' Val reads only the leading number in the text and gives 0 for text that is not
            ' numeric, so the slave address never throws here.
            frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3) = Val(frmModule.udMBSlave.Text)
            ' Baud rate is saved as the index into the baud-rate list, not as the rate itself.
            frmMain.FileSavingDataSet.Tables(0).Rows(10).Item(3) = frmModule.cbMBBaudrate.SelectedIndex
            ' Parity is also a list index, so what each stored number means depends on the order
            ' of the list's items.
            frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3) = frmModule.cbParityBit.SelectedIndex

            'Module Scheduler
            frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings1X).Item(3) = CUShort(frmModule.cbSchedEnable1.CheckState)
            ' Occurrence is written before the weekday or month-day row because the branch just
            ' below reads this cell back to choose between them.
            frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3) = frmModule.cbShedOccur1.SelectedIndex
            ' Reads back the occurrence value just stored in row 13, so it must stay after that
            ' write. Occurrence 1 stores a weekday index in row 14. Any other occurrence stores
            ' the month-day number.
            If (frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3) = 1) Then
                ' In this branch the weekday is a list position, so row 14 holds a value from -1
                ' up to the list size minus one.
                frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3) = frmModule.cbSchedulerWeekDay1.SelectedIndex
            Else
                ' Month day comes from a numeric box. CUShort rounds its Decimal value and throws
                ' only when the value is negative or above 65535.
                frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3) = CUShort(frmModule.udSchedulerMonthDay1.Value)
            End If
            ' Start time is packed as HHMM, not as minutes, for example 14:30 gives 14 * 100 + 30
            ' = 1430.
            SchdStartMinutes = frmModule.dtpSchedulerStartTime1.Value.Hour * 100 + frmModule.dtpSchedulerStartTime1.Value.Minute
            ' Duration is packed the same way, hours times 100 plus minutes, for example 2 h 15
            ' min gives 215. Storing the Decimal result in an Integer rounds it. A negative result
            ' makes CUShort throw.
            SchdIntDur = (frmModule.udSchedDurationHrs1.Value * 100 + frmModule.udSchedDurationMins1.Value)

            ' Narrows the packed start time. For 07:05 the value is 7 * 100 + 5 = 705, which
            ' always fits because the maximum is 2359.
            frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3) = CUShort(SchdStartMinutes)
            ' Narrows the packed duration. A duration of 700 hours gives 70000, which is above
            ' 65535, so the conversion throws and the whole save returns False.
            frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3) = CUShort(SchdIntDur)

            ' Schedule 1 load enable closes the schedule 1 block. Schedule 2 repeats the same
            ' six-row layout in rows 18 to 23.
            frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3) = CUShort(frmModule.chSchdLoadEn1.CheckState)

            ' Schedule 2 enable, stored as a CheckState number like the schedule 1 enable.
            frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3) = CUShort(frmModule.cbSchedEnable2.CheckState)
            ' Written before the branch below for the same reason as row 13: the branch reads this
            ' cell back.
            frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3) = frmModule.cbShedOccur2.SelectedIndex
            ' Same rule for schedule 2, using rows 19 and 20.
            If (frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3) = 1) Then
                ' Weekday list position for schedule 2 when its occurrence is 1.
                frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3) = frmModule.cbSchedulerWeekDay2.SelectedIndex
            Else
                ' Month-day value for schedule 2, rounded by CUShort just as for schedule 1.
                frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3) = CUShort(frmModule.udSchedulerMonthDay2.Value)
            End If
            ' Packed HHMM start of schedule 2, built like the schedule 1 value, so 23:59 gives 23
            ' * 100 + 59 = 2359.
            SchdStartMinutes2 = frmModule.dtpSchedulerStartTime2.Value.Hour * 100 + frmModule.dtpSchedulerStartTime2.Value.Minute
            ' Packed duration of schedule 2. For example, 1 h 45 min gives 1 * 100 + 45 = 145, and
            ' the Decimal sum is rounded when it is stored in the Integer.
            SchdIntDur2 = (frmModule.udSchedDurationHrs2.Value * 100 + frmModule.udSchedDurationMins2.Value)

            ' Cannot overflow, because the HHMM value never goes above 2359.
            frmMain.FileSavingDataSet.Tables(0).Rows(21).Item(3) = CUShort(SchdStartMinutes2)
            ' Throws for a negative duration or one above 65535, which ends the save with False.
            frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3) = CUShort(SchdIntDur2)
            ' Load enable for schedule 2, completing rows 18 to 23.
            frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3) = CUShort(frmModule.chSchdLoadEn2.CheckState)
            ' The cyclic mode flag is stored from a checkbox state, so it is 0, 1 or 2.
            frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3) = CUShort(frmModule.cbCyclicDGMode.CheckState)

            ' The cyclic off and on times are scaled and then stored signed through CShort.
            frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3) = CShort(frmModule.udCyclicDGModeOff.Value * Parameter_array_GC1200_R6(25, 5))
            ' The on time is scaled by the row 26 factor. A product outside -32768 to 32767 makes
            ' CShort throw, and the save returns False.
            frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3) = CShort(frmModule.udCyclicDGModeOn.Value * Parameter_array_GC1200_R6(26, 5))

            'Inputs
            frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3) = MyFunctions.GetIntegerFromString(My.Forms.DigitalInputs.cbDIASource.SelectedItem.ToString, 14)
            ' Polarity, action and activation are list positions, so the order of each screen list
            ' fixes its stored codes.
            frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3) = My.Forms.DigitalInputs.cbDIAPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3) = My.Forms.DigitalInputs.cbDIAAction.SelectedIndex
            ' Activation closes the four list-based rows of input A. The scaled delay follows in
            ' row 31.
            frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3) = My.Forms.DigitalInputs.cbDIAActiv.SelectedIndex
            ' Delays, thresholds and timers are stored as the control value times the factor in
            ' column 5 of Parameter_array_GC1200_R6 for that row. For example, 1.5 with a factor
            ' of 10 stores 15. CUShort rounds to the nearest integer and uses banker's rounding at
            ' .5. A result below 0 or above 65535 throws and the function returns False.
            frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3) = CUShort(My.Forms.DigitalInputs.udDIADelay.Value * Parameter_array_GC1200_R6(31, 5))

            ' A source row stores what MyFunctions.GetIntegerFromString returns for the selected
            ' item's text, not the list position. When nothing is selected, SelectedItem is
            ' Nothing and ToString throws, so the save returns False.
            frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3) = MyFunctions.GetIntegerFromString(My.Forms.DigitalInputs.cbDIBSource.SelectedItem.ToString, 14)
            ' Input B follows input A's five-row pattern of source, polarity, action, activation
            ' and scaled delay, in rows 32 to 36. Inputs C, D and E follow at rows 37, 42 and 47.
            frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3) = My.Forms.DigitalInputs.cbDIBPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3) = My.Forms.DigitalInputs.cbDIBAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3) = My.Forms.DigitalInputs.cbDIBActiv.SelectedIndex
            ' Delay of input B, scaled by the row 36 factor. A delay of 2.5 with a factor of 10
            ' stores 25.
            frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3) = CUShort(My.Forms.DigitalInputs.udDIBDelay.Value * Parameter_array_GC1200_R6(36, 5))

            ' Input C source goes through GetIntegerFromString with the same second argument, 14,
            ' as the other input sources.
            frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3) = MyFunctions.GetIntegerFromString(My.Forms.DigitalInputs.cbDICSource.SelectedItem.ToString, 14)
            frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3) = My.Forms.DigitalInputs.cbDICPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3) = My.Forms.DigitalInputs.cbDICAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3) = My.Forms.DigitalInputs.cbDICActiv.SelectedIndex
            ' Input C delay is scaled by its own row's factor, like the delays of the other
            ' inputs.
            frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3) = CUShort(My.Forms.DigitalInputs.udDICDelay.Value * Parameter_array_GC1200_R6(41, 5))

            ' Input D takes rows 42 to 46, still from the digital inputs screen.
            frmMain.FileSavingDataSet.Tables(0).Rows(42).Item(3) = MyFunctions.GetIntegerFromString(My.Forms.DigitalInputs.cbDIDSource.SelectedItem.ToString, 14)
            frmMain.FileSavingDataSet.Tables(0).Rows(43).Item(3) = My.Forms.DigitalInputs.cbDIDPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(44).Item(3) = My.Forms.DigitalInputs.cbDIDAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(45).Item(3) = My.Forms.DigitalInputs.cbDIDActiv.SelectedIndex
            ' Input D delay, scaled by the row 46 factor. A negative product makes CUShort throw.
            frmMain.FileSavingDataSet.Tables(0).Rows(46).Item(3) = CUShort(My.Forms.DigitalInputs.udDIDDelay.Value * Parameter_array_GC1200_R6(46, 5))

            ' Input E takes rows 47 to 51, the last block filled from the digital inputs screen.
            frmMain.FileSavingDataSet.Tables(0).Rows(47).Item(3) = MyFunctions.GetIntegerFromString(My.Forms.DigitalInputs.cbDIESource.SelectedItem.ToString, 14)
            frmMain.FileSavingDataSet.Tables(0).Rows(48).Item(3) = My.Forms.DigitalInputs.cbDIEPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(49).Item(3) = My.Forms.DigitalInputs.cbDIEAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(50).Item(3) = My.Forms.DigitalInputs.cbDIEActiv.SelectedIndex
            ' Input E delay, scaled by the row 51 factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(51).Item(3) = CUShort(My.Forms.DigitalInputs.udDIEDelay.Value * Parameter_array_GC1200_R6(51, 5))

            ' Engine-temperature digital-input settings go in rows 53 to 57. Row 52, the analog
            ' source, is written further down, so the row order does not follow the screen order.
            frmMain.FileSavingDataSet.Tables(0).Rows(53).Item(3) = MyFunctions.GetIntegerFromString(My.Forms.InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 14)
            ' The engine-temperature input comes from the InputSensorCalib screen but uses the
            ' same polarity, action, activation and delay layout as inputs A to E.
            frmMain.FileSavingDataSet.Tables(0).Rows(54).Item(3) = My.Forms.InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(55).Item(3) = My.Forms.InputSensorCalib.cbEngineTempDIAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(56).Item(3) = My.Forms.InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
            ' Delay scaled by the row 57 factor. With a factor of 10, a delay of 3 stores 30.
            frmMain.FileSavingDataSet.Tables(0).Rows(57).Item(3) = CUShort(My.Forms.InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_GC1200_R6(57, 5))

            ' Input H uses rows 84 to 88 and comes from the sensor calibration screen, not the
            ' digital inputs screen.
            frmMain.FileSavingDataSet.Tables(0).Rows(84).Item(3) = MyFunctions.GetIntegerFromString(My.Forms.InputSensorCalib.cbDIHSource.SelectedItem.ToString, 14)
            ' Input H polarity, action and activation are list positions, like those of the other
            ' inputs.
            frmMain.FileSavingDataSet.Tables(0).Rows(85).Item(3) = My.Forms.InputSensorCalib.cbDIHPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(86).Item(3) = My.Forms.InputSensorCalib.cbDIHAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(87).Item(3) = My.Forms.InputSensorCalib.cbDIHActiv.SelectedIndex
            ' Input H delay, scaled by the row 88 factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(88).Item(3) = CUShort(My.Forms.InputSensorCalib.udDIHDelay.Value * Parameter_array_GC1200_R6(88, 5))

            'LOP resistive digital input
            frmMain.FileSavingDataSet.Tables(0).Rows(119).Item(3) = MyFunctions.GetIntegerFromString(My.Forms.InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 14)

            ' The LOP resistive input follows the same five-row input layout, in rows 119 to 123.
            frmMain.FileSavingDataSet.Tables(0).Rows(120).Item(3) = My.Forms.InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(121).Item(3) = My.Forms.InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(122).Item(3) = My.Forms.InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
            ' LOP resistive delay, scaled by the row 123 factor and narrowed unsigned.
            frmMain.FileSavingDataSet.Tables(0).Rows(123).Item(3) = CUShort(My.Forms.InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_GC1200_R6(123, 5))

            'analog input source.
            frmMain.FileSavingDataSet.Tables(0).Rows(52).Item(3) = My.Forms.InputSensorCalib.cbAnalogHwtSource.SelectedIndex
            ' Row 52 comes before the engine-temperature rows 53 to 82. Row 83 comes before the
            ' input H rows 84 to 88 and the fuel-level rows 89 to 117. Row 118 comes before the
            ' LOP rows 119 to 148. Each of these three sources is a list position.
            frmMain.FileSavingDataSet.Tables(0).Rows(83).Item(3) = My.Forms.InputSensorCalib.cbAnalogFLSSource.SelectedIndex

            'LOP analog input source
            frmMain.FileSavingDataSet.Tables(0).Rows(118).Item(3) = My.Forms.InputSensorCalib.cbAnalogLOPResSource.SelectedIndex

            'Engine Temperature Sensor
            frmMain.FileSavingDataSet.Tables(0).Rows(58).Item(3) = CUShort(My.Forms.InputSensorCalib.chEngineTempShutdownEnable.CheckState)
            ' Shutdown threshold scaled by the row 59 factor. A negative product throws in CUShort
            ' and stops the save.
            frmMain.FileSavingDataSet.Tables(0).Rows(59).Item(3) = CUShort(My.Forms.InputSensorCalib.udEngineTempShutdownThreshold.Value * Parameter_array_GC1200_R6(59, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(60).Item(3) = CUShort(My.Forms.InputSensorCalib.chEngineTempWarningEnable.CheckState)
            ' Warning threshold scaled by the row 61 factor. Its enable sits in the row just
            ' before it.
            frmMain.FileSavingDataSet.Tables(0).Rows(61).Item(3) = CUShort(My.Forms.InputSensorCalib.udEngineTempWarningThreshold.Value * Parameter_array_GC1200_R6(61, 5))
            ' Circuit-fault action is a list position and finishes the engine-temperature
            ' threshold block in row 62.
            frmMain.FileSavingDataSet.Tables(0).Rows(62).Item(3) = My.Forms.InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex

            'Fuel Level Sensor
            frmMain.FileSavingDataSet.Tables(0).Rows(89).Item(3) = CUShort(My.Forms.InputSensorCalib.chFlsShutdownEnable.CheckState)
            ' Fuel shutdown threshold, scaled by the row 90 factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(90).Item(3) = CUShort(My.Forms.InputSensorCalib.udFuelShutThresh.Value * Parameter_array_GC1200_R6(90, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(91).Item(3) = CUShort(My.Forms.InputSensorCalib.chFlsWarningEnable.CheckState)
            ' Fuel warning threshold, scaled by the row 92 factor. Its enable flag sits in row 91.
            frmMain.FileSavingDataSet.Tables(0).Rows(92).Item(3) = CUShort(My.Forms.InputSensorCalib.udFuelNotThresh.Value * Parameter_array_GC1200_R6(92, 5))
            ' Fuel tank capacity is scaled by the row 93 factor. Fuel theft enable and threshold
            ' are rows 94 and 95.
            frmMain.FileSavingDataSet.Tables(0).Rows(93).Item(3) = CUShort(My.Forms.InputSensorCalib.udFuelCap.Value * Parameter_array_GC1200_R6(93, 5))
            ' Fuel theft enable, stored from a checkbox state.
            frmMain.FileSavingDataSet.Tables(0).Rows(94).Item(3) = CUShort(My.Forms.InputSensorCalib.chFuelTheftAlarm.CheckState)
            ' Theft threshold, scaled by the row 95 factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(95).Item(3) = CUShort(My.Forms.InputSensorCalib.udFuelTheftTh.Value * Parameter_array_GC1200_R6(95, 5))
            ' Fuel action is a list position.
            frmMain.FileSavingDataSet.Tables(0).Rows(96).Item(3) = My.Forms.InputSensorCalib.cbFuelAction.SelectedIndex
            ' The reference choice is a list position and closes the fuel-level threshold block in
            ' row 97.
            frmMain.FileSavingDataSet.Tables(0).Rows(97).Item(3) = My.Forms.InputSensorCalib.cbFlsReference.SelectedIndex

            'LOP Sensor
            frmMain.FileSavingDataSet.Tables(0).Rows(124).Item(3) = CUShort(My.Forms.InputSensorCalib.chLOPShutDownEnable.CheckState)
            ' LOP shutdown threshold, scaled by the row 125 factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(125).Item(3) = CUShort(My.Forms.InputSensorCalib.udLOPShutDownThreshold.Value * Parameter_array_GC1200_R6(125, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(126).Item(3) = CUShort(My.Forms.InputSensorCalib.chLOPLevelWarningEnable.CheckState)
            ' LOP warning threshold, scaled by the row 127 factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(127).Item(3) = CUShort(My.Forms.InputSensorCalib.udLOPWarningThreshold.Value * Parameter_array_GC1200_R6(127, 5))
            ' Circuit-fault action for LOP is a list position, in row 128, right before the LOP
            ' curve.
            frmMain.FileSavingDataSet.Tables(0).Rows(128).Item(3) = My.Forms.InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex

            'Sensor4
            frmMain.FileSavingDataSet.Tables(0).Rows(149).Item(3) = My.Forms.InputSensorCalib.cbS4SensorSelection.SelectedIndex
            ' Sensor 4 keeps its selection, digital-input settings, thresholds and fault action in
            ' rows 149 to 159, just ahead of its curve at row 160. Its source is read through
            ' GetIntegerFromString, like the other input sources.
            frmMain.FileSavingDataSet.Tables(0).Rows(150).Item(3) = MyFunctions.GetIntegerFromString(My.Forms.InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString, 14)
            frmMain.FileSavingDataSet.Tables(0).Rows(151).Item(3) = My.Forms.InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(152).Item(3) = My.Forms.InputSensorCalib.cbS4DigitalInputAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(153).Item(3) = My.Forms.InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex
            ' Sensor 4 delay, scaled by the row 154 factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(154).Item(3) = CUShort(My.Forms.InputSensorCalib.udS4DigitalInputDelay.Value * Parameter_array_GC1200_R6(154, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(155).Item(3) = CUShort(My.Forms.InputSensorCalib.chS4ShutdownEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(156).Item(3) = CUShort(My.Forms.InputSensorCalib.udS4ShutdownThreshold.Value * Parameter_array_GC1200_R6(125, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(157).Item(3) = CUShort(My.Forms.InputSensorCalib.chS4WarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(158).Item(3) = CUShort(My.Forms.InputSensorCalib.udS4WarningThreshold.Value * Parameter_array_GC1200_R6(127, 5))
            ' Sensor 4 circuit-fault action is a list position in row 159.
            frmMain.FileSavingDataSet.Tables(0).Rows(159).Item(3) = My.Forms.InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex
            ' Each curve has 10 points stored as interleaved pairs, x at base + 2j and y at base +
            ' 2j + 1. That puts LOP in rows 129 to 148, engine temperature in 63 to 82, fuel level
            ' in 98 to 117 and sensor 4 in 160 to 179. Every point on a curve uses the scale
            ' factor of that curve's first row.
            For j As Integer = 0 To 9
                ' Integer.Parse rejects blank text, decimals and non-digits, so one bad x cell
                ' fails the whole save.
                frmMain.FileSavingDataSet.Tables(0).Rows(129 + 2 * j).Item(3) = CUShort(Integer.Parse(My.Forms.InputSensorCalib.tbLOPx(j).Text))
                ' Commas are turned into dots before Double.Parse, so a value typed as "1,5" is
                ' read with "." as the separator. Parsing uses the invariant culture.
                frmMain.CommaConvDot = My.Forms.InputSensorCalib.tbLOPy(j).Text.Replace(",", ".")
                ' Each of the ten LOP y values is scaled by the row 130 factor and narrowed
                ' unsigned, so a negative y throws and the save returns False. For example, 2.5
                ' with a factor of 10 stores 25.
                frmMain.FileSavingDataSet.Tables(0).Rows(130 + 2 * j).Item(3) = CUShort(Double.Parse(frmMain.CommaConvDot, System.Globalization.CultureInfo.InvariantCulture) * Parameter_array_GC1200_R6(130, 5))

                ' Integer.Parse uses the current culture and accepts surrounding spaces and a
                ' leading sign. A negative x then makes CUShort throw.
                frmMain.FileSavingDataSet.Tables(0).Rows(63 + 2 * j).Item(3) = CUShort(Integer.Parse(My.Forms.InputSensorCalib.tbETx(j).Text))
                ' The temperature y value is stored with 273 added, for example 25 becomes 298 and
                ' -40 becomes 233. CShort keeps the sign, and the range is -32768 to 32767 after
                ' the offset.
                frmMain.FileSavingDataSet.Tables(0).Rows(64 + 2 * j).Item(3) = CShort(Double.Parse(My.Forms.InputSensorCalib.tbETy(j).Text) + 273)

                ' The four curves are written together point by point, so a bad entry at point j
                ' leaves the earlier points of all four curves already updated.
                frmMain.FileSavingDataSet.Tables(0).Rows(98 + 2 * j).Item(3) = CUShort(Integer.Parse(My.Forms.InputSensorCalib.tbFLSx(j).Text))
                ' Fuel-level y is parsed with the current culture and no comma replacement, so the
                ' decimal separator it accepts follows the machine's regional settings. It is
                ' scaled by the row 99 factor.
                frmMain.FileSavingDataSet.Tables(0).Rows(99 + 2 * j).Item(3) = CUShort(Double.Parse(My.Forms.InputSensorCalib.tbFLSy(j).Text) * Parameter_array_GC1200_R6(99, 5))

                ' CommaConvDot is a frmMain field reused for each converted text. Each assignment
                ' must therefore sit right before the parse that reads it.
                frmMain.CommaConvDot = My.Forms.InputSensorCalib.tbS4x(j).Text.Replace(",", ".")
                ' Sensor 4 x and y points go through CShort, so they may be negative, unlike the
                ' other curves.
                frmMain.FileSavingDataSet.Tables(0).Rows(160 + 2 * j).Item(3) = CShort(Double.Parse(frmMain.CommaConvDot, System.Globalization.CultureInfo.InvariantCulture) * Parameter_array_GC1200_R6(160, 5))

                ' Overwrites CommaConvDot with the sensor 4 y text. The x value above has already
                ' been stored.
                frmMain.CommaConvDot = My.Forms.InputSensorCalib.tbS4y(j).Text.Replace(",", ".")
                ' Sensor 4 y uses the row 161 factor. A product outside -32768 to 32767 throws.
                frmMain.FileSavingDataSet.Tables(0).Rows(161 + 2 * j).Item(3) = CShort(Double.Parse(frmMain.CommaConvDot, System.Globalization.CultureInfo.InvariantCulture) * Parameter_array_GC1200_R6(161, 5))
            Next
            'Outputs
            frmMain.FileSavingDataSet.Tables(0).Rows(180).Item(3) = MyFunctions.GetIntegerFromString(My.Forms.frmOutputs.cbDOASource.SelectedItem.ToString, 102)
            ' Output polarity is also stored through GetIntegerFromString on the item text, with
            ' 167 as the second argument. Input polarities, by contrast, store a list position.
            frmMain.FileSavingDataSet.Tables(0).Rows(181).Item(3) = MyFunctions.GetIntegerFromString(My.Forms.frmOutputs.cbDOAPol.SelectedItem.ToString, 167)

            ' Outputs B to F repeat the source and polarity pair in rows 182 to 191, two rows per
            ' output.
            frmMain.FileSavingDataSet.Tables(0).Rows(182).Item(3) = MyFunctions.GetIntegerFromString(My.Forms.frmOutputs.cbDOBSource.SelectedItem.ToString, 102)
            frmMain.FileSavingDataSet.Tables(0).Rows(183).Item(3) = MyFunctions.GetIntegerFromString(My.Forms.frmOutputs.cbDOBPol.SelectedItem.ToString, 167)

            ' Output C, rows 184 and 185. An empty selection throws at ToString, as for the other
            ' outputs.
            frmMain.FileSavingDataSet.Tables(0).Rows(184).Item(3) = MyFunctions.GetIntegerFromString(My.Forms.frmOutputs.cbDOCSource.SelectedItem.ToString, 102)
            frmMain.FileSavingDataSet.Tables(0).Rows(185).Item(3) = MyFunctions.GetIntegerFromString(My.Forms.frmOutputs.cbDOCPol.SelectedItem.ToString, 167)

            ' Output D, rows 186 and 187.
            frmMain.FileSavingDataSet.Tables(0).Rows(186).Item(3) = MyFunctions.GetIntegerFromString(My.Forms.frmOutputs.cbDODSource.SelectedItem.ToString, 102)
            frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3) = MyFunctions.GetIntegerFromString(My.Forms.frmOutputs.cbDODPol.SelectedItem.ToString, 167)

            ' Output E, rows 188 and 189.
            frmMain.FileSavingDataSet.Tables(0).Rows(188).Item(3) = MyFunctions.GetIntegerFromString(My.Forms.frmOutputs.cbDOESource.SelectedItem.ToString, 102)
            frmMain.FileSavingDataSet.Tables(0).Rows(189).Item(3) = MyFunctions.GetIntegerFromString(My.Forms.frmOutputs.cbDOEPol.SelectedItem.ToString, 167)

            ' Output F, rows 190 and 191, the last output pair.
            frmMain.FileSavingDataSet.Tables(0).Rows(190).Item(3) = MyFunctions.GetIntegerFromString(My.Forms.frmOutputs.cbDOFSource.SelectedItem.ToString, 102)
            frmMain.FileSavingDataSet.Tables(0).Rows(191).Item(3) = MyFunctions.GetIntegerFromString(My.Forms.frmOutputs.cbDOFPol.SelectedItem.ToString, 167)

            'Timers
            frmMain.FileSavingDataSet.Tables(0).Rows(192).Item(3) = CUShort(My.Forms.frmTimers.udCrankTime.Value * Parameter_array_GC1200_R6(192, 5))
            ' Each timer in rows 192 to 209 is scaled by its own row's factor and stored unsigned.
            ' For example, a crank rest of 5 with a factor of 10 stores 50.
            frmMain.FileSavingDataSet.Tables(0).Rows(193).Item(3) = CUShort(My.Forms.frmTimers.udCrankRest.Value * Parameter_array_GC1200_R6(193, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(194).Item(3) = CUShort(My.Forms.frmTimers.udManStartDelay.Value * Parameter_array_GC1200_R6(194, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(195).Item(3) = CUShort(My.Forms.frmTimers.udAutoStartDelay.Value * Parameter_array_GC1200_R6(195, 5))

            ' A timer value whose scaled product goes above 65535 throws here, and the rows
            ' written earlier keep their new values.
            frmMain.FileSavingDataSet.Tables(0).Rows(196).Item(3) = CUShort(My.Forms.frmTimers.udMonOn.Value * Parameter_array_GC1200_R6(196, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(197).Item(3) = CUShort(My.Forms.frmTimers.udMainsTrans.Value * Parameter_array_GC1200_R6(197, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(198).Item(3) = CUShort(My.Forms.frmTimers.udGenTrans.Value * Parameter_array_GC1200_R6(198, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(199).Item(3) = CUShort(My.Forms.frmTimers.udWarmUpDelay.Value * Parameter_array_GC1200_R6(199, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(200).Item(3) = CUShort(My.Forms.frmTimers.udReturnDelay.Value * Parameter_array_GC1200_R6(200, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(201).Item(3) = CUShort(My.Forms.frmTimers.udCoolTime.Value * Parameter_array_GC1200_R6(201, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(202).Item(3) = CUShort(My.Forms.frmTimers.udFailStop.Value * Parameter_array_GC1200_R6(202, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(203).Item(3) = CUShort(My.Forms.frmTimers.udStopSol.Value * Parameter_array_GC1200_R6(203, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(204).Item(3) = CUShort(My.Forms.frmTimers.udTransTime.Value * Parameter_array_GC1200_R6(204, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(205).Item(3) = CUShort(My.Forms.frmTimers.udPowerSave.Value * Parameter_array_GC1200_R6(205, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(206).Item(3) = CUShort(My.Forms.frmTimers.udPageDisplay.Value * Parameter_array_GC1200_R6(206, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(207).Item(3) = CUShort(My.Forms.frmTimers.udDeepSleep.Value * Parameter_array_GC1200_R6(207, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(208).Item(3) = CUShort(My.Forms.frmTimers.udAudAlarm.Value * Parameter_array_GC1200_R6(208, 5))
            ' The test-mode timer in row 209 closes the timer block.
            frmMain.FileSavingDataSet.Tables(0).Rows(209).Item(3) = CUShort(My.Forms.frmTimers.udTestMode.Value * Parameter_array_GC1200_R6(209, 5))

            'Generator
            If My.Forms.frmGenerator.rbAltFitYes.Checked = True And My.Forms.frmGenerator.rbAltFitNo.Checked = False Then
                ' This branch needs Yes checked and No unchecked. When both radio buttons are in
                ' the same state, neither branch runs and row 210 keeps its previous value.
                frmMain.FileSavingDataSet.Tables(0).Rows(210).Item(3) = 1
            ElseIf My.Forms.frmGenerator.rbAltFitNo.Checked = True And My.Forms.frmGenerator.rbAltFitYes.Checked = False Then
                frmMain.FileSavingDataSet.Tables(0).Rows(210).Item(3) = 0 ' First time configuration, a pop-up box should be selected by user;
            End If

            ' Pole count and AC system store list positions, so the list order on the generator
            ' screen fixes the stored code.
            frmMain.FileSavingDataSet.Tables(0).Rows(211).Item(3) = My.Forms.frmGenerator.cbPoles.SelectedIndex
            ' AC system is a list index.
            frmMain.FileSavingDataSet.Tables(0).Rows(212).Item(3) = My.Forms.frmGenerator.cbACSys.SelectedIndex
            ' Load voltage is scaled by the row 213 factor. For example, 230 with a factor of 10
            ' stores 2300, well under 65535.
            frmMain.FileSavingDataSet.Tables(0).Rows(213).Item(3) = CUShort(My.Forms.frmGenerator.udLoadVolt.Value * Parameter_array_GC1200_R6(213, 5))
            ' Load frequency, scaled by the row 214 factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(214).Item(3) = CUShort(My.Forms.frmGenerator.udLoadFreq.Value * Parameter_array_GC1200_R6(214, 5))
            ' Phase-reversal detection is stored from a checkbox state.
            frmMain.FileSavingDataSet.Tables(0).Rows(215).Item(3) = CUShort(My.Forms.frmGenerator.chAltPhRevDetection.CheckState)
            ' Phase-rotation action is a list index.
            frmMain.FileSavingDataSet.Tables(0).Rows(216).Item(3) = My.Forms.frmGenerator.cbDGPhaseRotAct.SelectedIndex

            'LMDG Only
            frmMain.FileSavingDataSet.Tables(0).Rows(217).Item(3) = CUShort(My.Forms.frmGenerator.cbLMAutoLoadTfr.CheckState)

            ' Each protection uses an enable row followed by a scaled threshold row, in the order
            ' UV shutdown, UV warning, OV shutdown, OV warning, UF shutdown, UF warning, OF
            ' shutdown, OF warning. That covers rows 218 to 233.
            frmMain.FileSavingDataSet.Tables(0).Rows(218).Item(3) = CUShort(My.Forms.frmGenerator.chUVShut.CheckState)
            ' Each threshold in this block is scaled by its own row's factor. For example, 180
            ' with a factor of 10 stores 1800.
            frmMain.FileSavingDataSet.Tables(0).Rows(219).Item(3) = CUShort(My.Forms.frmGenerator.udUVShutTh.Value * Parameter_array_GC1200_R6(219, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(220).Item(3) = CUShort(My.Forms.frmGenerator.chUVWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(221).Item(3) = CUShort(My.Forms.frmGenerator.udUVWarTh.Value * Parameter_array_GC1200_R6(221, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(222).Item(3) = CUShort(My.Forms.frmGenerator.chOVShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(223).Item(3) = CUShort(My.Forms.frmGenerator.udOVShutTh.Value * Parameter_array_GC1200_R6(223, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(224).Item(3) = CUShort(My.Forms.frmGenerator.chOVWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(225).Item(3) = CUShort(My.Forms.frmGenerator.udOVWarTh.Value * Parameter_array_GC1200_R6(225, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(226).Item(3) = CUShort(My.Forms.frmGenerator.chUFShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(227).Item(3) = CUShort(My.Forms.frmGenerator.udUFShutTh.Value * Parameter_array_GC1200_R6(227, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(228).Item(3) = CUShort(My.Forms.frmGenerator.chUFWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(229).Item(3) = CUShort(My.Forms.frmGenerator.udUFWarTh.Value * Parameter_array_GC1200_R6(229, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(230).Item(3) = CUShort(My.Forms.frmGenerator.chOFShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(231).Item(3) = CUShort(My.Forms.frmGenerator.udOFShutTh.Value * Parameter_array_GC1200_R6(231, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(232).Item(3) = CUShort(My.Forms.frmGenerator.chOFWar.CheckState)
            ' The OF warning threshold closes the block of rows 218 to 233.
            frmMain.FileSavingDataSet.Tables(0).Rows(233).Item(3) = CUShort(My.Forms.frmGenerator.udOFWarTh.Value * Parameter_array_GC1200_R6(233, 5))
            ' The CT primary, the CT calibration factor and the generator rating are scaled
            ' unsigned values in rows 234, 238 and 240.
            frmMain.FileSavingDataSet.Tables(0).Rows(234).Item(3) = CUShort(My.Forms.frmGenerator.udCTPri.Value * Parameter_array_GC1200_R6(234, 5))
            ' The overcurrent action is a list index. Its scaled threshold and delay follow in
            ' rows 236 and 237.
            frmMain.FileSavingDataSet.Tables(0).Rows(235).Item(3) = My.Forms.frmGenerator.cbOCAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(236).Item(3) = CUShort(My.Forms.frmGenerator.udOCTh.Value * Parameter_array_GC1200_R6(236, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(237).Item(3) = CUShort(My.Forms.frmGenerator.udOCDelay.Value * Parameter_array_GC1200_R6(237, 5))
            ' The CT calibration factor is scaled by the row 238 factor. A fractional product is
            ' rounded by CUShort.
            frmMain.FileSavingDataSet.Tables(0).Rows(238).Item(3) = CUShort(My.Forms.frmGenerator.udCTCalibFac.Value * Parameter_array_GC1200_R6(238, 5))
            ' CT location is a list index.
            frmMain.FileSavingDataSet.Tables(0).Rows(239).Item(3) = My.Forms.frmGenerator.cbCTLocation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(240).Item(3) = CUShort(My.Forms.frmGenerator.udGenRate.Value * Parameter_array_GC1200_R6(240, 5))

            ' Overload uses the same action, threshold and delay pattern as overcurrent, in rows
            ' 241 to 243. Load unbalance repeats it in rows 244 to 246.
            frmMain.FileSavingDataSet.Tables(0).Rows(241).Item(3) = My.Forms.frmGenerator.cbOLAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(242).Item(3) = CUShort(My.Forms.frmGenerator.udLoadMonTh.Value * Parameter_array_GC1200_R6(242, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(243).Item(3) = CUShort(My.Forms.frmGenerator.udOLDelay.Value * Parameter_array_GC1200_R6(243, 5))
            ' Load unbalance action is a list index.
            frmMain.FileSavingDataSet.Tables(0).Rows(244).Item(3) = My.Forms.frmGenerator.cbLoadUnbalAction1.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(245).Item(3) = CUShort(My.Forms.frmGenerator.udLoadUnbalTh1.Value * Parameter_array_GC1200_R6(245, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(246).Item(3) = CUShort(My.Forms.frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_GC1200_R6(246, 5))

            ' External overload trip enable and its scaled threshold take rows 247 and 248.
            frmMain.FileSavingDataSet.Tables(0).Rows(247).Item(3) = CUShort(My.Forms.frmGenerator.chExtOLTripEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(248).Item(3) = CUShort(My.Forms.frmGenerator.udExtOLTripThresh.Value * Parameter_array_GC1200_R6(248, 5))

            'Mains
            frmMain.FileSavingDataSet.Tables(0).Rows(249).Item(3) = CUShort(My.Forms.frmMains.chMainsMonEn.CheckState)
            ' Mains AC system is a list index.
            frmMain.FileSavingDataSet.Tables(0).Rows(250).Item(3) = My.Forms.frmMains.cbMainsSys11.SelectedIndex
            ' Mains phase-reversal detection is stored from a checkbox state.
            frmMain.FileSavingDataSet.Tables(0).Rows(251).Item(3) = CUShort(My.Forms.frmMains.cbMainsPhRevDetection.CheckState)
            ' Mains phase-rotation action is a list index.
            frmMain.FileSavingDataSet.Tables(0).Rows(252).Item(3) = My.Forms.frmMains.cbMainsPhaseRotAct.SelectedIndex

            ' Partial-healthy detection flag, stored from a checkbox state.
            frmMain.FileSavingDataSet.Tables(0).Rows(253).Item(3) = CUShort(My.Forms.frmMains.chMainsPartialHealthyDetect.CheckState)
            ' Each mains protection, UV, OV, UF and OF, takes an enable row followed by a trip row
            ' and a return row, covering rows 254 to 265.
            frmMain.FileSavingDataSet.Tables(0).Rows(254).Item(3) = CUShort(My.Forms.frmMains.chUVEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(255).Item(3) = CUShort(My.Forms.frmMains.udUVTrip.Value * Parameter_array_GC1200_R6(256, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(256).Item(3) = CUShort(My.Forms.frmMains.udUVReturn.Value * Parameter_array_GC1200_R6(255, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(257).Item(3) = CUShort(My.Forms.frmMains.chOVEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(258).Item(3) = CUShort(My.Forms.frmMains.udOVTrip.Value * Parameter_array_GC1200_R6(259, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(259).Item(3) = CUShort(My.Forms.frmMains.udOVReturn.Value * Parameter_array_GC1200_R6(258, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(260).Item(3) = CUShort(My.Forms.frmMains.chUFEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(261).Item(3) = CUShort(My.Forms.frmMains.udUFTrip.Value * Parameter_array_GC1200_R6(262, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(262).Item(3) = CUShort(My.Forms.frmMains.udUFReturn.Value * Parameter_array_GC1200_R6(261, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(263).Item(3) = CUShort(My.Forms.frmMains.chOFEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(264).Item(3) = CUShort(My.Forms.frmMains.udOFTrip.Value * Parameter_array_GC1200_R6(265, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(265).Item(3) = CUShort(My.Forms.frmMains.udOFReturn.Value * Parameter_array_GC1200_R6(264, 5))

            'Engine
            frmMain.FileSavingDataSet.Tables(0).Rows(266).Item(3) = CUShort(My.Forms.frmEngine.udStartAttempts.Value * Parameter_array_GC1200_R6(266, 5))

            ' Oil-disconnect enable. Its scaled threshold follows in row 268.
            frmMain.FileSavingDataSet.Tables(0).Rows(267).Item(3) = CUShort(My.Forms.frmEngine.chDisOil.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(268).Item(3) = CUShort(My.Forms.frmEngine.udDisOilTh.Value * Parameter_array_GC1200_R6(268, 5))
            ' The pressure-monitoring flags take rows 269 and 270, each stored as 0, 1 or 2.
            frmMain.FileSavingDataSet.Tables(0).Rows(269).Item(3) = CUShort(My.Forms.frmEngine.chPresMonStartSwitch.CheckState)

            frmMain.FileSavingDataSet.Tables(0).Rows(270).Item(3) = CUShort(My.Forms.frmEngine.chPresMonStartSensor.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(271).Item(3) = CUShort(My.Forms.frmEngine.chDisOilSwitch.CheckState)
            ' Pressure transition time, scaled by the row 272 factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(272).Item(3) = CUShort(My.Forms.frmEngine.udPresTranTime.Value * Parameter_array_GC1200_R6(272, 5))
            ' Disconnect frequency and speed take rows 273 and 274, each with its own row factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(273).Item(3) = CUShort(My.Forms.frmEngine.udDisFreq.Value * Parameter_array_GC1200_R6(273, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(274).Item(3) = CUShort(My.Forms.frmEngine.udDisSpeed.Value * Parameter_array_GC1200_R6(274, 5))
            ' The charging-alternator voltage enable is stored from a checkbox state.
            frmMain.FileSavingDataSet.Tables(0).Rows(275).Item(3) = CUShort(My.Forms.frmEngine.cbChrgAltVolten.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(276).Item(3) = CUShort(My.Forms.frmEngine.udChrgAltVoltThresh.Value * Parameter_array_GC1200_R6(276, 5))

            ' The engine speed source is a list index in row 277.
            frmMain.FileSavingDataSet.Tables(0).Rows(277).Item(3) = My.Forms.frmEngine.cbEngineSpeed.SelectedIndex
            ' The teeth count is scaled by its row factor like any other numeric value, so a
            ' factor other than 1 changes the stored count.
            frmMain.FileSavingDataSet.Tables(0).Rows(278).Item(3) = CUShort(My.Forms.frmEngine.udTeeth.Value * Parameter_array_GC1200_R6(278, 5))
            ' Scaled by the row 279 factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(279).Item(3) = CUShort(My.Forms.frmEngine.udWpointFreq.Value * Parameter_array_GC1200_R6(279, 5))
            ' Under-speed shutdown enable. Its threshold and delay follow in rows 281 and 282.
            frmMain.FileSavingDataSet.Tables(0).Rows(280).Item(3) = CUShort(My.Forms.frmEngine.chUSShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(281).Item(3) = CUShort(My.Forms.frmEngine.udUSShutTh.Value * Parameter_array_GC1200_R6(281, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(282).Item(3) = CUShort(My.Forms.frmEngine.udUSShutDelay.Value * Parameter_array_GC1200_R6(282, 5))
            ' Over-speed threshold and delay take rows 283 and 284, with the second over-speed
            ' limit in row 285.
            frmMain.FileSavingDataSet.Tables(0).Rows(283).Item(3) = CUShort(My.Forms.frmEngine.udOSShutTh.Value * Parameter_array_GC1200_R6(283, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(284).Item(3) = CUShort(My.Forms.frmEngine.udOSShutDelay.Value * Parameter_array_GC1200_R6(284, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(285).Item(3) = CUShort(My.Forms.frmEngine.udOvrSpdLmit2.Value * Parameter_array_GC1200_R6(285, 5))
            ' Low battery uses the action, threshold and delay pattern in rows 286 to 288. High
            ' battery repeats it in rows 289 to 291, and charging alternator in rows 292 to 294.
            frmMain.FileSavingDataSet.Tables(0).Rows(286).Item(3) = My.Forms.frmEngine.cbLowBatAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(287).Item(3) = CUShort(My.Forms.frmEngine.udLowBatTh.Value * Parameter_array_GC1200_R6(287, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(288).Item(3) = CUShort(My.Forms.frmEngine.udLowBatDelay.Value * Parameter_array_GC1200_R6(288, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(289).Item(3) = My.Forms.frmEngine.cbHighBatAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(290).Item(3) = CUShort(My.Forms.frmEngine.udHighBatTh.Value * Parameter_array_GC1200_R6(290, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(291).Item(3) = CUShort(My.Forms.frmEngine.udHighBatDelay.Value * Parameter_array_GC1200_R6(291, 5))
            ' Charging-alternator action is a list index.
            frmMain.FileSavingDataSet.Tables(0).Rows(292).Item(3) = My.Forms.frmEngine.cbCAAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(293).Item(3) = CUShort(My.Forms.frmEngine.udCAFailTh.Value * Parameter_array_GC1200_R6(293, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(294).Item(3) = CUShort(My.Forms.frmEngine.udCADelay.Value * Parameter_array_GC1200_R6(294, 5))
            ' Preheat time, scaled by the row 295 factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(295).Item(3) = CUShort(My.Forms.frmEngine.udPHTime.Value * Parameter_array_GC1200_R6(295, 5))
            ' Preheat temperature enable. Its scaled temperature is stored in row 297.
            frmMain.FileSavingDataSet.Tables(0).Rows(296).Item(3) = CUShort(My.Forms.frmEngine.chPHTempEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(297).Item(3) = CUShort(My.Forms.frmEngine.udPHTemp.Value * Parameter_array_GC1200_R6(297, 5))

            'Maintenance
            frmMain.FileSavingDataSet.Tables(0).Rows(298).Item(3) = My.Forms.frmMaintenance.cbMnanceAction.SelectedIndex
            ' Maintenance hours are scaled by the row 299 factor. For example, 1000 hours with a
            ' factor of 1 stores 1000, and a product above 65535 throws.
            frmMain.FileSavingDataSet.Tables(0).Rows(299).Item(3) = CUShort(My.Forms.frmMaintenance.udMnanceHrsValue.Value * Parameter_array_GC1200_R6(299, 5)) 'Hours
            'dd/mm/yyyy convert to number

            frmMain.FileSavingDataSet.Tables(0).Rows(300).Item(3) = CUShort(My.Forms.frmMaintenance.dpMnanceSerDueDate.Value.Day * Parameter_array_GC1200_R6(300, 5)) 'DD
            ' The month runs from 1 to 12 before scaling by the row 301 factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(301).Item(3) = CUShort(My.Forms.frmMaintenance.dpMnanceSerDueDate.Value.Month * Parameter_array_GC1200_R6(301, 5)) 'Mounth
            ' With a factor of 1, a four-digit year is stored as it is. Any factor that pushes the
            ' product past 65535 makes the save fail.
            frmMain.FileSavingDataSet.Tables(0).Rows(302).Item(3) = CUShort(My.Forms.frmMaintenance.dpMnanceSerDueDate.Value.Year * Parameter_array_GC1200_R6(302, 5)) 'year

            'Governor
            frmMain.FileSavingDataSet.Tables(0).Rows(303).Item(3) = My.Forms.frmGovernor.cbGovActApp.SelectedIndex
            ' Governor rows 303 to 330 mix list positions and scaled values. Each scaled value
            ' uses its own row's factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(304).Item(3) = CUShort(My.Forms.frmGovernor.udActSpeed1.Value * Parameter_array_GC1200_R6(304, 5))
            ' Actuator direction is a list index.
            frmMain.FileSavingDataSet.Tables(0).Rows(305).Item(3) = My.Forms.frmGovernor.cbActDir1.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(306).Item(3) = CUShort(My.Forms.frmGovernor.udCrankBoost1.Value * Parameter_array_GC1200_R6(306, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(307).Item(3) = CUShort(My.Forms.frmGovernor.udInitLowSpdDelay.Value * Parameter_array_GC1200_R6(307, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(308).Item(3) = CUShort(My.Forms.frmGovernor.udInitLowSpd.Value * Parameter_array_GC1200_R6(308, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(309).Item(3) = CUShort(My.Forms.frmGovernor.udPidTrigSpd.Value * Parameter_array_GC1200_R6(309, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(310).Item(3) = CUShort(My.Forms.frmGovernor.udRampUpTime.Value * Parameter_array_GC1200_R6(310, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(311).Item(3) = CUShort(My.Forms.frmGovernor.udPIDOnTime.Value * Parameter_array_GC1200_R6(311, 5))
            ' Set-speed selection is a list index.
            frmMain.FileSavingDataSet.Tables(0).Rows(312).Item(3) = My.Forms.frmGovernor.cbSetSpeedSel1.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(313).Item(3) = CUShort(My.Forms.frmGovernor.udDroop1.Value * Parameter_array_GC1200_R6(313, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(314).Item(3) = CUShort(My.Forms.frmGovernor.udGenSetSpeed.Value * Parameter_array_GC1200_R6(314, 5))
            ' PID gains are scaled and then rounded by CUShort. For example, 0.25 with a factor of
            ' 100 stores 25, while 0.125 * 100 = 12.5 stores 12 under banker's rounding.
            frmMain.FileSavingDataSet.Tables(0).Rows(315).Item(3) = CUShort(My.Forms.frmGovernor.udGenPIDKp.Value * Parameter_array_GC1200_R6(315, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(316).Item(3) = CUShort(My.Forms.frmGovernor.udGenPIDKi.Value * Parameter_array_GC1200_R6(316, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(317).Item(3) = CUShort(My.Forms.frmGovernor.udGenPIDKd.Value * Parameter_array_GC1200_R6(317, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(318).Item(3) = CUShort(My.Forms.frmGovernor.udGenDither.Value * Parameter_array_GC1200_R6(318, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(319).Item(3) = CUShort(My.Forms.frmGovernor.udGenGSTrigger.Value * Parameter_array_GC1200_R6(319, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(320).Item(3) = CUShort(My.Forms.frmGovernor.udGenLoadFact.Value * Parameter_array_GC1200_R6(320, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(321).Item(3) = CUShort(My.Forms.frmGovernor.udGenUnloadFact.Value * Parameter_array_GC1200_R6(321, 5))
            ' The engine set speed and its PID, dither, trigger and load-factor rows mirror the
            ' generator set in rows 314 to 321, in rows 322 to 329.
            frmMain.FileSavingDataSet.Tables(0).Rows(322).Item(3) = CUShort(My.Forms.frmGovernor.udEngSetSpeed.Value * Parameter_array_GC1200_R6(322, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(323).Item(3) = CUShort(My.Forms.frmGovernor.udEngPIDKp.Value * Parameter_array_GC1200_R6(323, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(324).Item(3) = CUShort(My.Forms.frmGovernor.udEngPIDKi.Value * Parameter_array_GC1200_R6(324, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(325).Item(3) = CUShort(My.Forms.frmGovernor.udEngPIDKd.Value * Parameter_array_GC1200_R6(325, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(326).Item(3) = CUShort(My.Forms.frmGovernor.udEngDither.Value * Parameter_array_GC1200_R6(326, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(327).Item(3) = CUShort(My.Forms.frmGovernor.udEngGSTrigger.Value * Parameter_array_GC1200_R6(327, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(328).Item(3) = CUShort(My.Forms.frmGovernor.udEngLoadFact.Value * Parameter_array_GC1200_R6(328, 5))
            ' Engine unload factor, the last of the engine governor rows.
            frmMain.FileSavingDataSet.Tables(0).Rows(329).Item(3) = CUShort(My.Forms.frmGovernor.udEngUnloadFact.Value * Parameter_array_GC1200_R6(329, 5))
            'Droop control fow 6
            frmMain.FileSavingDataSet.Tables(0).Rows(330).Item(3) = CUShort(My.Forms.frmGovernor.udRunSteps.Value * Parameter_array_GC1200_R6(330, 5))

            ' Every entry is reset to the blank pad before filling, so text from an earlier save
            ' never survives under a shorter new name.
            For i = 0 To 11
                ' Each of the twelve slots from 0 to 11 gets a fresh copy of the 32-space pad.
                Aux_Inputs_Strings32(i) = "                                "
            Next
            ' The pad is written at a position of 16 minus half the padded length. A 32-character
            ' pad gives 16 - 16 = 0, so the name starts at the first character. VB "/" divides as
            ' floating point, and storing the result in an Integer rounds it.
            Dim startColumn As Integer = Aux_Inputs_Strings32(0).ToString.Length / 2
            ' startColumn is recomputed for each slot below. Because every slot holds the same
            ' pad, it comes to the same value each time.
            startColumn = 16 - startColumn
            ' Remove then Insert overwrites as many pad characters as the name has, so the total
            ' length stays the pad length. A name longer than the pad from startColumn onward makes
            ' Remove throw, and the function then returns False. An empty name leaves the pad
            ' unchanged.
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Remove(startColumn, My.Forms.DigitalInputs.tbDIAName.Text.Length).Insert(startColumn, My.Forms.DigitalInputs.tbDIAName.Text)

            ' Input B name goes into slot 1. A 10-character name replaces the first 10 spaces and
            ' leaves 22 trailing spaces.
            startColumn = Aux_Inputs_Strings32(1).ToString.Length / 2
            startColumn = 16 - startColumn
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Remove(startColumn, My.Forms.DigitalInputs.tbDIBName.Text.Length).Insert(startColumn, My.Forms.DigitalInputs.tbDIBName.Text)

            ' Input C name goes into slot 2.
            startColumn = Aux_Inputs_Strings32(2).ToString.Length / 2
            startColumn = 16 - startColumn
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Remove(startColumn, My.Forms.DigitalInputs.tbDICName.Text.Length).Insert(startColumn, My.Forms.DigitalInputs.tbDICName.Text)

            ' Input D name goes into slot 3.
            startColumn = Aux_Inputs_Strings32(3).ToString.Length / 2
            startColumn = 16 - startColumn
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Remove(startColumn, My.Forms.DigitalInputs.tbDIDName.Text.Length).Insert(startColumn, My.Forms.DigitalInputs.tbDIDName.Text)

            ' Input E name goes into slot 4.
            startColumn = Aux_Inputs_Strings32(4).ToString.Length / 2
            startColumn = 16 - startColumn
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Remove(startColumn, My.Forms.DigitalInputs.tbDIEName.Text.Length).Insert(startColumn, My.Forms.DigitalInputs.tbDIEName.Text)

            startColumn = Aux_Inputs_Strings32(5).ToString.Length / 2
            startColumn = 16 - startColumn
            ' The slot 5 name comes from tbDIFName on the sensor calibration screen, not from the
            ' digital inputs screen.
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Remove(startColumn, My.Forms.InputSensorCalib.tbDIFName.Text.Length).Insert(startColumn, My.Forms.InputSensorCalib.tbDIFName.Text)

            startColumn = Aux_Inputs_Strings32(6).ToString.Length / 2
            startColumn = 16 - startColumn
            ' Slot 6 takes the engine-temperature input name.
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Remove(startColumn, My.Forms.InputSensorCalib.tbEngTempDIName.Text.Length).Insert(startColumn, My.Forms.InputSensorCalib.tbEngTempDIName.Text)

            startColumn = Aux_Inputs_Strings32(7).ToString.Length / 2
            startColumn = 16 - startColumn
            ' Slot 7 takes input H's name.
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Remove(startColumn, My.Forms.InputSensorCalib.tbDIHName.Text.Length).Insert(startColumn, My.Forms.InputSensorCalib.tbDIHName.Text)

            startColumn = Aux_Inputs_Strings32(8).ToString.Length / 2
            startColumn = 16 - startColumn
            ' Slot 8 takes sensor 4's digital-input name.
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Remove(startColumn, My.Forms.InputSensorCalib.tbS4DigitalInputName.Text.Length).Insert(startColumn, My.Forms.InputSensorCalib.tbS4DigitalInputName.Text)

            startColumn = Aux_Inputs_Strings32(9).ToString.Length / 2
            startColumn = 16 - startColumn
            ' My.Forms.frmModule and the bare frmModule used earlier refer to the same default
            ' form instance. The profile id therefore comes from the screen that supplied the
            ' module rows.
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Remove(startColumn, My.Forms.frmModule.tbProfileId.Text.Length).Insert(startColumn, My.Forms.frmModule.tbProfileId.Text)

            ' Rows 332 to 341 take the ten padded name strings in the same order as indices 0 to
            ' 9. Index 9 holds the profile id, not an input name.
            frmMain.FileSavingDataSet.Tables(0).Rows(332).Item(3) = Aux_Inputs_Strings32(0)
            ' The stored strings keep their padding, so each cell holds the full padded length,
            ' not just the typed name.
            frmMain.FileSavingDataSet.Tables(0).Rows(333).Item(3) = Aux_Inputs_Strings32(1)
            frmMain.FileSavingDataSet.Tables(0).Rows(334).Item(3) = Aux_Inputs_Strings32(2)
            frmMain.FileSavingDataSet.Tables(0).Rows(335).Item(3) = Aux_Inputs_Strings32(3)
            frmMain.FileSavingDataSet.Tables(0).Rows(336).Item(3) = Aux_Inputs_Strings32(4)
            frmMain.FileSavingDataSet.Tables(0).Rows(337).Item(3) = Aux_Inputs_Strings32(5)
            frmMain.FileSavingDataSet.Tables(0).Rows(338).Item(3) = Aux_Inputs_Strings32(6)
            frmMain.FileSavingDataSet.Tables(0).Rows(339).Item(3) = Aux_Inputs_Strings32(7)
            frmMain.FileSavingDataSet.Tables(0).Rows(340).Item(3) = Aux_Inputs_Strings32(8)
            ' Row 341 gets the padded profile id from slot 9.
            frmMain.FileSavingDataSet.Tables(0).Rows(341).Item(3) = Aux_Inputs_Strings32(9)

        Catch ex As Exception
            ' The exception is discarded. Besides the partly written table, Aux_Inputs_Strings32
            ' can be left reset or partly filled, and frmMain.CommaConvDot keeps the last text it
            ' was given.
            Return False
        End Try
        ' Reached only when every assignment above has succeeded.
        Return True
    End Function
End Module
