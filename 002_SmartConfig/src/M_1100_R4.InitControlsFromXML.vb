' Copies a saved configuration from the first table of frmMain.FileSavingDataSet into the controls
' of the module, digital input, sensor, output, timer, generator, mains, engine, maintenance and
' governor screens. Each setting has a fixed row, and its stored value sits in column 3. Most
' numeric values are divided by that row's entry in column 5 of Parameter_array_1_84 before
' display. List choices and check boxes take the raw value as an index or check state. Input and
' profile names are centred in the shared Aux_Inputs_Strings slots before they are shown, and the
' single Boolean result reports whether every row was applied.
Partial Module M_1100_R4
    ''' <summary>
    ''' Rows are read by fixed position, never searched for, so the table must hold at least rows 0
    ''' to 305 in the order used here and by Parameter_array_1_84. The function returns True only
    ''' after the last name is displayed. Any exception stops the load at that row and returns
    ''' False.
    ''' </summary>
    Public Function InitControlsFromXML_1_84() As Boolean

        ' One Try covers the whole load, so there is no recovery per setting. Controls filled
        ' before an exception keep their new values, and the rest keep what they showed before.
        ' Typical failures are a stored index outside its list, a value that cannot be converted,
        ' or a scaled value that its control rejects.
        Try

            '--------------------------------------
            'Read module and display in controls
            '--------------------------------------

            'Power On Mode                                  
            frmModule.cbPowerOnMode.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(0).Item(3)
            'Power On Lamp Test En
            frmModule.chPowerOnLampTest.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3)
            'Deep sleep En                                  
            frmModule.chDeepSleepEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3)
            'Histogram En
            frmModule.chHistogramEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(3).Item(3)
            'Auto Clear Warning Enable
            frmModule.chAutoClearWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3)
            'Language En
            frmModule.cbLanguage.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3)
            ' Contrast is stored scaled. The raw value is divided by the row's divisor and rounded
            ' to a whole number by Convert.ToUInt16, which rounds halves to even. A raw 45 with a
            ' divisor of 10 gives 4.5, which becomes 4. A negative quotient throws
            ' OverflowException, and the load then returns False.
            frmModule.udContrast.Value = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3)) / Parameter_array_1_84(6, 5))
            'Power save mode En
            frmModule.chPowerSaveMode.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3)
            'Comm Mode                                  
            frmModule.cbCommMode.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3)
            'MB SLAVE
            frmModule.udMBSlave.Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3)) / Parameter_array_1_84(9, 5))
            'MB BAUDRATE
            frmModule.cbMBBaudrate.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(10).Item(3)
            'Parity bit mode
            frmModule.cbParityBit.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3)
            'Schdeduler enable1                             
            frmModule.cbSchedEnable1.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3)
            'Sched Ocurrence1
            frmModule.cbShedOccur1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3)
            ' Row 14 holds the day for schedule 1, and how it is read depends on the occurrence
            ' chosen just above, so cbShedOccur1 must be set first. An item other than the three
            ' literal texts matches no case, and row 14 is then skipped.
            Select Case frmModule.cbShedOccur1.SelectedItem
                ' Daily needs no day, so row 14 is ignored and neither the week-day list nor the
                ' month-day control is touched.
                Case "Daily"
                Case "Weekly"
                    ' For Weekly, the raw row value is used directly as the list position of the
                    ' week day, with no scaling.
                    frmModule.cbSchedulerWeekDay1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3)
                Case "Monthly"
                    ' For Monthly, the same row is divided by its divisor and rounded to a whole
                    ' day through Convert.ToUInt32.
                    frmModule.udSchedulerMonthDay1.Value = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3)) / Parameter_array_1_84(14, 5))
            End Select
            'Scheduler start time1
            Dim msScheduler1StartTime As UInt32 = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3)))
            ' The start time is packed as hours times 100 plus minutes, so integer division yields
            ' the hours. A stored 1430 gives 14 here.
            Dim Hours1 As Int32 = msScheduler1StartTime \ 100
            ' The remainder gives the minutes: 1430 Mod 100 is 30.
            Dim Minutes1 As Int32 = msScheduler1StartTime Mod 100
            Dim SchedulerStartTime1Format As New System.Globalization.DateTimeFormatInfo()
            SchedulerStartTime1Format.TimeSeparator = ":"
            ' Today's midnight is the base, and the hours and minutes are added to it, so 1430
            ' shows as 14:30 today. Minutes above 59 carry into the next hour, because AddMinutes
            ' adds a span instead of setting a field.
            frmModule.dtpSchedulerStartTime1.Value = Today.AddHours(Hours1).AddMinutes(Minutes1)
            'Schedulre duration 1
            Dim msSchedulerDuration1 As UInt32 = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3)))
            ' Duration uses the same hours-times-100 packing, so a stored 230 gives 2 hours here.
            frmModule.udSchedDurationHrs1.Value = Convert.ToUInt16(msSchedulerDuration1 \ 100)
            ' The remainder gives the minutes, so 230 leaves 30 minutes.
            frmModule.udSchedDurationMins1.Value = Convert.ToUInt16(msSchedulerDuration1 Mod 100)
            'Scheduler Load Enable 1
            frmModule.chSchdLoadEn1.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3)
            'Schdeduler enable2                             
            frmModule.cbSchedEnable2.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3)
            'Sched Ocurrence2
            frmModule.cbShedOccur2.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3)
            ' Schedule 2 repeats the schedule 1 logic on rows 18 to 23. Row 20 is read either as a
            ' week-day index or as a scaled month day, depending on the item now selected in
            ' cbShedOccur2.
            Select Case frmModule.cbShedOccur2.SelectedItem
                Case "Daily"
                Case "Weekly"
                    ' The week-day position is taken raw; a value outside the list makes
                    ' SelectedIndex throw.
                    frmModule.cbSchedulerWeekDay2.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3)
                Case "Monthly"
                    ' This month day is rounded to a whole number like the one for schedule 1. A
                    ' quotient outside the UInt32 range throws and ends the load.
                    frmModule.udSchedulerMonthDay2.Value = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3)) / Parameter_array_1_84(20, 5))
            End Select
            'Scheduler start time2
            Dim msScheduler2StartTime As UInt32 = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(21).Item(3)))
            ' Same packing as schedule 1: a stored 915 gives 9 hours here and 15 minutes on the
            ' next line.
            Dim Hours2 As Int32 = msScheduler2StartTime \ 100
            Dim Minutes2 As Int32 = msScheduler2StartTime Mod 100
            ' As for schedule 1, the date part is today's date, and only the time portion carries
            ' the stored value.
            frmModule.dtpSchedulerStartTime2.Value = Today.AddHours(Hours2).AddMinutes(Minutes2)
            'Schedulre duration 2
            Dim msSchedulerDuration2 As UInt32 = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3)))
            ' A stored duration of 45 gives 0 hours here and 45 minutes on the next line.
            frmModule.udSchedDurationHrs2.Value = Convert.ToUInt16(msSchedulerDuration2 \ 100)
            frmModule.udSchedDurationMins2.Value = Convert.ToUInt16(msSchedulerDuration2 Mod 100)
            'Scheduler Load Enable 2
            frmModule.chSchdLoadEn2.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3)
            'Cyclic DG mode enable
            frmModule.cbCyclicDGMode.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3)
            'Cyclic DG mode OFF time 
            frmModule.udCyclicDGModeOff.Value = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3)) / Parameter_array_1_84(25, 5))
            'Cyclic DG mode ON time 
            frmModule.udCyclicDGModeOn.Value = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3)) / Parameter_array_1_84(26, 5))

            'Digital input
            'DIA
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3), 7)
            ' Each digital input takes five consecutive rows: source, polarity, action, activation
            ' and delay. DIA uses rows 27 to 31, DIB 32 to 36, DIC 37 to 41, DID 42 to 46 and DIE
            ' 47 to 51. The source on the line above is matched by item through
            ' GetStringFromInteger, with 7 as its second argument. Polarity, action and activation
            ' are list positions.
            DigitalInputs.cbDIAPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3)
            DigitalInputs.cbDIAAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3)
            DigitalInputs.cbDIAActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3)
            DigitalInputs.udDIADelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3) / Parameter_array_1_84(31, 5))
            'DIB
            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3), 7)
            ' DIB has the same five-row layout as DIA, shifted five rows on, from row 32.
            DigitalInputs.cbDIBPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3)
            DigitalInputs.cbDIBAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3)
            DigitalInputs.cbDIBActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3)
            ' This delay is divided by the divisor for row 36, not the one for DIA's row.
            DigitalInputs.udDIBDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3) / Parameter_array_1_84(36, 5))
            'DIC
            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3), 7)
            ' DIC starts at row 37 and uses the same order: source, polarity, action, activation,
            ' delay.
            DigitalInputs.cbDICPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3)
            DigitalInputs.cbDICAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3)
            DigitalInputs.cbDICActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3)
            DigitalInputs.udDICDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3) / Parameter_array_1_84(41, 5))
            'DID
            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(42).Item(3), 7)
            ' DID, rows 42 to 46, keeps the same order.
            DigitalInputs.cbDIDPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(43).Item(3)
            DigitalInputs.cbDIDAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(44).Item(3)
            DigitalInputs.cbDIDActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(45).Item(3)
            DigitalInputs.udDIDDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(46).Item(3) / Parameter_array_1_84(46, 5))
            'DIE
            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(47).Item(3), 7)
            ' DIE, rows 47 to 51, is the last plain digital input. The sensor inputs below are
            ' spread over the table rather than continuing at row 52.
            DigitalInputs.cbDIEPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(48).Item(3)
            DigitalInputs.cbDIEAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(49).Item(3)
            DigitalInputs.cbDIEActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(50).Item(3)
            ' Row 51 closes the digital-input block. The next block loaded here sits much further
            ' down, at row 118.
            DigitalInputs.udDIEDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(51).Item(3) / Parameter_array_1_84(51, 5))


            'Input Sensor Calib
            'LOP
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(118).Item(3)
            ' The LOP input settings are stored in rows 118 to 123, after the ET and FLS blocks,
            ' yet they are loaded first. Each statement names its own row, so this order only
            ' decides which controls are already filled if an exception occurs.
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(119).Item(3), 7)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(120).Item(3)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(121).Item(3)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(122).Item(3)
            ' This delay is scaled by the divisor for row 123, the last of the six LOP input rows.
            InputSensorCalib.udLOPResistiveDIDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(123).Item(3) / Parameter_array_1_84(123, 5))
            'ET.
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(52).Item(3)
            ' ET uses rows 52 to 57 in the same six-row layout: analog source index, source item,
            ' polarity, action, activation and scaled delay.
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(53).Item(3), 7)
            InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(54).Item(3)
            InputSensorCalib.cbEngineTempDIAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(55).Item(3)
            ' The ET activation is a raw list position from row 56.
            InputSensorCalib.cbEngineTempDIActivation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(56).Item(3)
            InputSensorCalib.udEngineTempDIDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(57).Item(3) / Parameter_array_1_84(57, 5))
            'FLS
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(83).Item(3)
            ' The FLS sensor's input block, rows 83 to 88, feeds the DIH controls with the same
            ' six-row layout.
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(84).Item(3), 7)
            InputSensorCalib.cbDIHPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(85).Item(3)
            InputSensorCalib.cbDIHAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(86).Item(3)
            InputSensorCalib.cbDIHActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(87).Item(3)
            ' The DIH delay comes from row 88, the last of the FLS input rows.
            InputSensorCalib.udDIHDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(88).Item(3) / Parameter_array_1_84(88, 5))

            'Engine Temperature
            InputSensorCalib.chEngineTempShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(58).Item(3)
            ' The engine temperature limits follow the ET input block. Shutdown enable is row 58,
            ' threshold 59, warning enable 60, warning threshold 61 and circuit fault action 62.
            ' Only the two thresholds are scaled.
            InputSensorCalib.udEngineTempShutdownThreshold.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(59).Item(3) / Parameter_array_1_84(59, 5))
            InputSensorCalib.chEngineTempWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(60).Item(3)
            ' The warning threshold is scaled independently of the shutdown threshold; nothing
            ' here checks how the two relate.
            InputSensorCalib.udEngineTempWarningThreshold.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(61).Item(3) / Parameter_array_1_84(61, 5))
            ' The fault action is a list position taken unscaled.
            InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(62).Item(3)
            'Fuel level sensor
            InputSensorCalib.chFlsShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(89).Item(3)
            ' Fuel level settings fill rows 89 to 97. The thresholds, capacity and theft threshold
            ' are divided by their row divisors, while enables and list choices are not.
            InputSensorCalib.udFuelShutThresh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(90).Item(3) / Parameter_array_1_84(90, 5))
            InputSensorCalib.chFlsWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(91).Item(3)
            InputSensorCalib.udFuelNotThresh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(92).Item(3) / Parameter_array_1_84(92, 5))
            InputSensorCalib.udFuelCap.Value = frmMain.FileSavingDataSet.Tables(0).Rows(93).Item(3) / Parameter_array_1_84(93, 5)
            InputSensorCalib.chFuelTheftAlarm.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(94).Item(3)
            ' The theft threshold, row 95, is scaled like the other fuel limits.
            InputSensorCalib.udFuelTheftTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(95).Item(3) / Parameter_array_1_84(95, 5))
            ' The fuel action (row 96) and the FLS reference on the next line (row 97) are raw
            ' list positions.
            InputSensorCalib.cbFuelAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(96).Item(3)
            InputSensorCalib.cbFlsReference.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(97).Item(3)
            'Resistive sensor characteristics
            'Lop
            InputSensorCalib.chLOPShutDownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(124).Item(3)
            ' The LOP limits continue the LOP block after its input rows. Shutdown enable is row
            ' 124, threshold 125, warning enable 126, warning threshold 127 and fault action 128.
            InputSensorCalib.udLOPShutDownThreshold.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(125).Item(3) / Parameter_array_1_84(125, 5))
            InputSensorCalib.chLOPLevelWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(126).Item(3)
            InputSensorCalib.udLOPWarningThreshold.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(127).Item(3) / Parameter_array_1_84(127, 5))
            ' Row 128 ends the LOP limits; the LOP curve points start at row 129.
            InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(128).Item(3)


            ' Each sensor curve has ten points stored as interleaved x,y row pairs: LOP from row
            ' 129, ET from 63 and FLS from 98. For idx = 3, the LOP point reads x from row 135 and
            ' y from row 136. The x value is rounded to UInt16 and never divided, while y is
            ' divided by its own row's divisor.
            For idx = 0 To 9
                'LOP
                InputSensorCalib.tbLOPx(idx).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(129 + 2 * idx).Item(3)))
                ' The y quotient is a Double converted to text, so it may show a fraction. A raw
                ' 125 with a divisor of 10 shows as 12.5, written with the current culture's
                ' decimal separator.
                InputSensorCalib.tbLOPy(idx).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(130 + 2 * idx).Item(3)) / Parameter_array_1_84(130 + 2 * idx, 5)
                'ET
                InputSensorCalib.tbETx(idx).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(63 + 2 * idx).Item(3)))
                ' ET points use rows 63 to 82, directly after the engine temperature limits that
                ' end at row 62.
                InputSensorCalib.tbETy(idx).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(64 + 2 * idx).Item(3)) / Parameter_array_1_84(64 + 2 * idx, 5)
                'FLS
                InputSensorCalib.tbFLSx(idx).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(98 + 2 * idx).Item(3)))
                ' FLS points use rows 98 to 117, ending just before the LOP input block at row
                ' 118.
                InputSensorCalib.tbFLSy(idx).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(99 + 2 * idx).Item(3)) / Parameter_array_1_84(99 + 2 * idx, 5)
            Next

            'Output sources
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(149).Item(3), 94)
            ' Each output owns a pair of rows, source then polarity: A uses 149 and 150, B 151 and
            ' 152, and so on up to F at 159 and 160. Sources are matched by item through
            ' GetStringFromInteger, with 94 as the second argument where the inputs use 7.
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(151).Item(3), 94)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(153).Item(3), 94)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(155).Item(3), 94)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(157).Item(3), 94)
            ' Output F's source is row 159, the last odd row of the output pairs.
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(159).Item(3), 94)
            'Output polarities
            frmOutputs.cbDOAPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(150).Item(3)
            ' Polarities are raw list positions from the even rows of the same pairs; a value
            ' outside the list throws.
            frmOutputs.cbDOBPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(152).Item(3)
            frmOutputs.cbDOCPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(154).Item(3)
            frmOutputs.cbDODPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(156).Item(3)
            frmOutputs.cbDOEPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(158).Item(3)
            frmOutputs.cbDOFPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(160).Item(3)

            'Crank time
            frmTimers.udCrankTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(161).Item(3) / Parameter_array_1_84(161, 5))
            'Crank rest time
            frmTimers.udCrankRest.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(162).Item(3) / Parameter_array_1_84(162, 5))
            'Manual Start delay time
            frmTimers.udManStartDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(163).Item(3) / Parameter_array_1_84(163, 5))
            'Auto Start delay time
            frmTimers.udAutoStartDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(164).Item(3) / Parameter_array_1_84(164, 5))
            'MON on timer
            frmTimers.udMonOn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(165).Item(3) / Parameter_array_1_84(165, 5))
            'Transfer time for mains failure
            frmTimers.udMainsTrans.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(166).Item(3) / Parameter_array_1_84(166, 5))
            'Transfer time for return mains supply
            frmTimers.udGenTrans.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(167).Item(3) / Parameter_array_1_84(167, 5))
            'Warm-up time
            frmTimers.udWarmUpDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(168).Item(3) / Parameter_array_1_84(168, 5))
            'Cooling return time
            frmTimers.udReturnDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(169).Item(3) / Parameter_array_1_84(169, 5))
            'Cooldown time
            frmTimers.udCoolTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(170).Item(3) / Parameter_array_1_84(170, 5))
            'Stop solenoid de-energize time
            frmTimers.udStopSol.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(172).Item(3) / Parameter_array_1_84(172, 5))
            'Stop fail time
            frmTimers.udFailStop.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(171).Item(3) / Parameter_array_1_84(171, 5))
            'Slow stop (TransTime)
            frmTimers.udTransTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(173).Item(3) / Parameter_array_1_84(173, 5))
            'Power Save (Nzt Ilimit)
            frmTimers.udPowerSave.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(174).Item(3) / Parameter_array_1_84(174, 5))
            'Page Display
            frmTimers.udPageDisplay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(175).Item(3) / Parameter_array_1_84(175, 5))
            'Deep Sleep (Nzt IKVArLim)
            frmTimers.udDeepSleep.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(176).Item(3) / Parameter_array_1_84(176, 5))
            'Audible Alarm
            frmTimers.udAudAlarm.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(177).Item(3) / Parameter_array_1_84(177, 5))

            'Genset Alt. Fitted
            If (frmMain.FileSavingDataSet.Tables(0).Rows(178).Item(3) = 1) Then
                ' Only a stored 1 marks the alternator as fitted; 0 or any other value selects No.
                ' Both buttons are set explicitly, so exactly one of the pair ends up checked.
                frmGenerator.rbAltFitYes.Checked = True
                frmGenerator.rbAltFitNo.Checked = False
            Else
                frmGenerator.rbAltFitYes.Checked = False
                ' This branch covers every value except 1, including values such as 2.
                frmGenerator.rbAltFitNo.Checked = True
            End If
            'Poles
            frmGenerator.cbPoles.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(179).Item(3)
            'AC System
            frmGenerator.cbACSys.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(180).Item(3)
            'Nominal Load Voltage
            frmGenerator.udLoadVolt.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(181).Item(3) / Parameter_array_1_84(181, 5))
            'Nominal Load Freq
            frmGenerator.udLoadFreq.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(182).Item(3) / Parameter_array_1_84(182, 5))
            'Alt Phase Revers Detec
            frmGenerator.chAltPhRevDetection.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(183).Item(3)
            'Action Alternator PH Rotation
            frmGenerator.cbDGPhaseRotAct.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(184).Item(3)
            'LM autoload tfr
            frmGenerator.cbLMAutoLoadTfr.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(185).Item(3)
            'Under voltage
            'shutdown
            frmGenerator.chUVShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(186).Item(3)
            ' Generator voltage rows follow screen order. UV shutdown uses rows 186 and 187,
            ' the UV warning enable comes from row 188 with its threshold from 189, and the OV
            ' shutdown enable comes from row 190 with its threshold from 191. Check this mapping
            ' against the saved layout before moving any row.
            frmGenerator.udUVShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3) / Parameter_array_1_84(187, 5))
            'warning 
            frmGenerator.chUVWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(188).Item(3)
            ' This threshold comes from row 189, while the enable on the line above comes from row
            ' 188.
            frmGenerator.udUVWarTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(189).Item(3) / Parameter_array_1_84(189, 5))
            'Over voltage
            'shutdown
            frmGenerator.chOVShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(190).Item(3)
            ' This threshold comes from row 191, while the shutdown enable just above comes from
            ' row 190.
            frmGenerator.udOVShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(191).Item(3) / Parameter_array_1_84(191, 5))
            'warning 
            frmGenerator.chOVWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(192).Item(3)
            ' The OV warning keeps the same enable-then-threshold pairing, with rows 192 and 193.
            frmGenerator.udOVWarTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(193).Item(3) / Parameter_array_1_84(193, 5))
            'Under frequency
            'shutdown
            frmGenerator.chUFShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(194).Item(3)
            ' Frequency protection keeps the same pairing. UF shutdown uses rows 194 and 195, UF
            ' warning 196 and 197, OF shutdown 198 and 199, and OF warning 200 and 201. Only the
            ' thresholds are scaled.
            frmGenerator.udUFShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(195).Item(3) / Parameter_array_1_84(195, 5))
            'warning 
            frmGenerator.chUFWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(196).Item(3)
            ' The UF warning threshold is divided by the divisor for row 197.
            frmGenerator.udUFWarTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(197).Item(3) / Parameter_array_1_84(197, 5))
            'Over frequency
            'shutdown
            frmGenerator.chOFShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(198).Item(3)
            ' The OF shutdown threshold is divided by the divisor for row 199.
            frmGenerator.udOFShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(199).Item(3) / Parameter_array_1_84(199, 5))
            'warning 
            frmGenerator.chOFWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(200).Item(3)
            ' Row 201 is the last generator frequency row; current transformer settings start at
            ' row 202.
            frmGenerator.udOFWarTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(201).Item(3) / Parameter_array_1_84(201, 5))
            'Primary Current Transformator
            frmGenerator.udCTPri.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(202).Item(3) / Parameter_array_1_84(202, 5))
            'Overcurrent action
            frmGenerator.cbOCAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(203).Item(3)
            'Overcurrent threshold
            frmGenerator.udOCTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(204).Item(3) / Parameter_array_1_84(204, 5))
            'Overcurrent delay
            frmGenerator.udOCDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(205).Item(3) / Parameter_array_1_84(205, 5))
            'Ct calibration factor
            frmGenerator.udCTCalibFac.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(206).Item(3) / Parameter_array_1_84(206, 5))
            'CT Location
            frmGenerator.cbCTLocation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(207).Item(3)
            'Rated genset load
            frmGenerator.udGenRate.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(208).Item(3) / Parameter_array_1_84(208, 5))
            'Action overload 
            frmGenerator.cbOLAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(209).Item(3)
            'Overload threshold 
            frmGenerator.udLoadMonTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(210).Item(3) / Parameter_array_1_84(210, 5))
            'Overload delay
            frmGenerator.udOLDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(211).Item(3) / Parameter_array_1_84(211, 5))
            'Load unbalance action
            frmGenerator.cbLoadUnbalAction1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(212).Item(3)
            'Unbalance threshold
            frmGenerator.udLoadUnbalTh1.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(213).Item(3) / Parameter_array_1_84(213, 5))
            'Unbalance load delay
            frmGenerator.udLoadUnbalDelay1.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(214).Item(3) / Parameter_array_1_84(214, 5))
            'Ext OL trip en
            frmGenerator.chExtOLTripEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(215).Item(3)
            'Ext OL trip threshold
            frmGenerator.udExtOLTripThresh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(216).Item(3) / Parameter_array_1_84(216, 5))
            'Mains
            frmMains.chMainsMonEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(217).Item(3)
            'Main system
            frmMains.cbMainsSys11.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(218).Item(3)
            'Mains PH Reversal
            frmMains.cbMainsPhRevDetection.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(219).Item(3)
            'Mains Phase rot act
            frmMains.cbMainsPhaseRotAct.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(220).Item(3)
            'Under voltage
            frmMains.chUVEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(221).Item(3)
            ' Mains limits put a trip row and a return row after each enable: UV uses rows 221 to
            ' 223, OV 224 to 226, UF 227 to 229 and OF 230 to 232. Trip and return are each scaled
            ' by their own row's divisor.
            frmMains.udUVTrip.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(222).Item(3) / Parameter_array_1_84(222, 5))
            ' The return value is loaded independently of the trip value; nothing here checks
            ' which one is larger.
            frmMains.udUVReturn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(223).Item(3) / Parameter_array_1_84(223, 5))
            'Over voltage
            frmMains.chOVEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(224).Item(3)
            frmMains.udOVTrip.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(225).Item(3) / Parameter_array_1_84(225, 5))
            ' The OV return threshold comes from row 226.
            frmMains.udOVReturn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(226).Item(3) / Parameter_array_1_84(226, 5))
            'Under frequency
            frmMains.chUFEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(227).Item(3)
            frmMains.udUFTrip.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(228).Item(3) / Parameter_array_1_84(228, 5))
            ' The UF return threshold comes from row 229.
            frmMains.udUFReturn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(229).Item(3) / Parameter_array_1_84(229, 5))
            'Over frequency
            frmMains.chOFEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(230).Item(3)
            frmMains.udOFTrip.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(231).Item(3) / Parameter_array_1_84(231, 5))
            ' Row 232 is the last mains row; engine settings begin at row 233.
            frmMains.udOFReturn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(232).Item(3) / Parameter_array_1_84(232, 5))

            'Maximun start attemps
            frmEngine.udStartAttempts.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(233).Item(3))
            'Low Oil Pressure Dimsiable rpm
            frmEngine.chDisOil.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(234).Item(3)
            ' The oil-pressure disable threshold is scaled, while the start-attempt count two rows
            ' above (row 233) is shown raw.
            frmEngine.udDisOilTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(235).Item(3) / Parameter_array_1_84(235, 5))
            'Pres Switch
            frmEngine.chPresMonStartSwitch.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(236).Item(3)
            'Pres sensor
            frmEngine.chPresMonStartSensor.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(237).Item(3)
            'Disable oil pressure switch
            frmEngine.chDisOilSwitch.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(238).Item(3)
            'PresTranTime
            frmEngine.udPresTranTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(239).Item(3) / Parameter_array_1_84(239, 5))
            'DisFreq
            frmEngine.udDisFreq.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(240).Item(3) / Parameter_array_1_84(240, 5))
            'DisSpeed
            frmEngine.udDisSpeed.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(241).Item(3) / Parameter_array_1_84(241, 5))
            'ChargAlt failure monitoring enable  
            frmEngine.cbChrgAltVolten.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(242).Item(3)
            'AltVoltThresh
            frmEngine.udChrgAltVoltThresh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(243).Item(3) / Parameter_array_1_84(243, 5))
            'Engine speed
            frmEngine.cbEngineSpeed.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(244).Item(3)
            'CoungTeeth
            frmEngine.udTeeth.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(245).Item(3) / Parameter_array_1_84(245, 5))
            'Underspeed
            frmEngine.chUSShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(246).Item(3)
            ' Underspeed has an enable in row 246 followed by a scaled threshold and delay.
            ' Overspeed below has no enable row, only a threshold and delay.
            frmEngine.udUSShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(247).Item(3) / Parameter_array_1_84(247, 5))
            ' The underspeed delay comes from row 248.
            frmEngine.udUSShutDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(248).Item(3) / Parameter_array_1_84(248, 5))
            'Overspeed
            frmEngine.udOSShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(249).Item(3) / Parameter_array_1_84(249, 5))
            ' The overspeed delay comes from row 250; the second overspeed limit follows in row
            ' 251.
            frmEngine.udOSShutDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(250).Item(3) / Parameter_array_1_84(250, 5))
            'OverSpd Limit2
            frmEngine.udOvrSpdLmit2.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(251).Item(3) / Parameter_array_1_84(251, 5))

            'Battery
            'Low battery
            frmEngine.cbLowBatAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(252).Item(3)
            ' Low and high battery each take three rows: action, threshold and delay. Low battery
            ' uses rows 252 to 254, and high battery uses 255 to 257.
            frmEngine.udLowBatTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(253).Item(3) / Parameter_array_1_84(253, 5))
            ' The low battery delay is scaled by the divisor for row 254.
            frmEngine.udLowBatDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(254).Item(3) / Parameter_array_1_84(254, 5))
            'High battery
            frmEngine.cbHighBatAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(255).Item(3)
            ' The high battery threshold comes from row 256; its action above is a raw list
            ' position.
            frmEngine.udHighBatTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(256).Item(3) / Parameter_array_1_84(256, 5))
            ' Row 257 ends the battery rows.
            frmEngine.udHighBatDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(257).Item(3) / Parameter_array_1_84(257, 5))

            'ChargAlt
            frmEngine.cbCAAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(258).Item(3)
            ' Charge alternator failure uses the same action, threshold and delay layout, in rows
            ' 258 to 260.
            frmEngine.udCAFailTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(259).Item(3) / Parameter_array_1_84(259, 5))
            ' The charge alternator delay is divided by the divisor for row 260.
            frmEngine.udCADelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(260).Item(3) / Parameter_array_1_84(260, 5))

            'Preheating
            frmEngine.udPHTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(261).Item(3) / Parameter_array_1_84(261, 5))
            ' Preheat uses rows 261 to 263: time, temperature enable and temperature threshold.
            ' The enable is a raw check state.
            frmEngine.chPHTempEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(262).Item(3)
            ' The preheat temperature is scaled by the divisor for row 263.
            frmEngine.udPHTemp.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(263).Item(3) / Parameter_array_1_84(263, 5))

            'Maintentance Alert Interval (Days) 
            Dim localFormatMaintenance As Globalization.DateTimeFormatInfo = New Globalization.DateTimeFormatInfo()
            ' The due date is stored as three rows, day in 266, month in 267 and year in 268, and
            ' rebuilt as text. This pattern sets the day-first order used when the text is parsed.
            localFormatMaintenance.ShortDatePattern = "dd/MM/yyyy"
            localFormatMaintenance.DateSeparator = "/"
            ' Each part is scaled by its own divisor, and the quotients are joined exactly as they
            ' convert to text. With a divisor of 1, a day of 9 and a month of 4 produce the text
            ' 9/4/ followed by the year, which is read as day 9 of month 4.
            Dim DateDay As Double = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(266).Item(3) / Parameter_array_1_84(266, 5))
            Dim DateMonth As Double = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(267).Item(3) / Parameter_array_1_84(267, 5))
            ' The year is scaled the same way as the day and month before joining.
            Dim DateYear As Double = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(268).Item(3) / Parameter_array_1_84(268, 5))
            Dim stringdate As String = DateDay & "/" & DateMonth & "/" & DateYear
            ' An impossible combination, such as a month of 13, makes Convert.ToDateTime throw.
            ' The load then ends before the maintenance action and hours below are set.
            frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(stringdate, localFormatMaintenance)
            ' The action and hour interval come from rows 264 and 265, which sit before the date
            ' rows in the table but are loaded after them.
            frmMaintenance.cbMnanceAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(264).Item(3)
            frmMaintenance.udMnanceHrsValue.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(265).Item(3) / Parameter_array_1_84(265, 5))

            'Actuator activation
            frmGovernor.cbGovActApp.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(269).Item(3)
            ' Actuator settings occupy rows 269 to 278.
            frmGovernor.udActSpeed1.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(270).Item(3) / Parameter_array_1_84(270, 5))
            frmGovernor.cbActDir1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(271).Item(3)
            ' The set-speed selection is row 277. It is read out of order, between direction (row
            ' 271) and crank boost (row 272).
            frmGovernor.cbSetSpeedSel1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(277).Item(3)
            ' Crank boost is shown raw, without dividing by its row's divisor.
            frmGovernor.udCrankBoost1.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(272).Item(3))
            ' Rows 273 to 276 each hold one scaled actuator value: the initial low-speed delay,
            ' the initial low speed, the PID trigger speed and the ramp-up time.
            frmGovernor.udInitLowSpdDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(273).Item(3) / Parameter_array_1_84(273, 5))
            frmGovernor.udInitLowSpd.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(274).Item(3) / Parameter_array_1_84(274, 5))
            frmGovernor.udPidTrigSpd.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(275).Item(3) / Parameter_array_1_84(275, 5))
            frmGovernor.udRampUpTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(276).Item(3) / Parameter_array_1_84(276, 5))
            ' Droop is row 278, the last actuator row.
            frmGovernor.udDroop1.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(278).Item(3) / Parameter_array_1_84(278, 5))

            'Generator speed controller
            frmGovernor.udGenSetSpeed.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(279).Item(3) / Parameter_array_1_84(279, 5))
            ' Each gain is scaled by its own row's divisor, so two gains can use different
            ' divisors.
            frmGovernor.udGenPIDKp.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(280).Item(3) / Parameter_array_1_84(280, 5))
            frmGovernor.udGenPIDKi.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(281).Item(3) / Parameter_array_1_84(281, 5))
            frmGovernor.udGenPIDKd.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(282).Item(3) / Parameter_array_1_84(282, 5))
            frmGovernor.udGenDither.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(283).Item(3) / Parameter_array_1_84(283, 5))
            frmGovernor.udGenGSTrigger.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(284).Item(3) / Parameter_array_1_84(284, 5))
            frmGovernor.udGenLoadFact.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(285).Item(3) / Parameter_array_1_84(285, 5))
            ' Row 286 is the generator unload factor, the last generator controller row.
            frmGovernor.udGenUnloadFact.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(286).Item(3) / Parameter_array_1_84(286, 5))

            'Engine speed controll
            frmGovernor.udEngSetSpeed.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(287).Item(3) / Parameter_array_1_84(287, 5))
            ' The engine controller mirrors the generator one, eight rows further on.
            frmGovernor.udEngPIDKp.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(288).Item(3) / Parameter_array_1_84(288, 5))
            frmGovernor.udEngPIDKi.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(289).Item(3) / Parameter_array_1_84(289, 5))
            frmGovernor.udEngPIDKd.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(290).Item(3) / Parameter_array_1_84(290, 5))
            frmGovernor.udEngDither.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(291).Item(3) / Parameter_array_1_84(291, 5))
            frmGovernor.udEngGSTrigger.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(292).Item(3) / Parameter_array_1_84(292, 5))
            frmGovernor.udEngLoadFact.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(293).Item(3) / Parameter_array_1_84(293, 5))
            frmGovernor.udEngUnloadFact.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(294).Item(3) / Parameter_array_1_84(294, 5))
            ' Run steps, row 295, is the last scaled value; the name rows start at row 297.
            frmGovernor.udRunSteps.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(295).Item(3) / Parameter_array_1_84(295, 5))

            'Input names
            For i As Int32 = 0 To 8
                ' Each name slot is first reset to a run of spaces. The centring below removes and
                ' inserts characters inside this padding, so it must exist before any name is
                ' placed.
                Aux_Inputs_Strings(i) = "                    "
            Next
            Dim labelText As String
            Dim Indexofinput As Int32
            'DIA Name
            labelText = frmMain.FileSavingDataSet.Tables(0).Rows(297).Item(3).ToString()
            ' The name is centred on column 10. Half its length, rounded by Math.Round with halves
            ' going to even, is subtracted from 10. Four letters give 10 - 2 = 8. Five letters
            ' give 2.5, rounded to 2, so also 8. Seven letters give 3.5, rounded to 4, so 6.
            Indexofinput = Math.Round(labelText.Length / 2)
            Indexofinput = 10 - Indexofinput
            ' Removing as many spaces as the name has characters keeps the slot's length unchanged
            ' after the insert. A name so long that the removal runs past the end of the slot
            ' throws and ends the load with False.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString().Remove(Indexofinput, labelText.Length)
            ' An empty name removes and inserts nothing, so the slot stays blank.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString().Insert(Indexofinput, labelText)
            'DIB Name
            labelText = frmMain.FileSavingDataSet.Tables(0).Rows(298).Item(3).ToString()
            ' DIB's name, from row 298, is centred the same way into slot 1.
            Indexofinput = Math.Round(labelText.Length / 2)
            Indexofinput = 10 - Indexofinput
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString().Remove(Indexofinput, labelText.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString().Insert(Indexofinput, labelText)
            'DIC Name
            labelText = frmMain.FileSavingDataSet.Tables(0).Rows(299).Item(3).ToString()
            ' DIC's name, from row 299, goes to slot 2.
            Indexofinput = Math.Round(labelText.Length / 2)
            Indexofinput = 10 - Indexofinput
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString().Remove(Indexofinput, labelText.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString().Insert(Indexofinput, labelText)
            'DID Name
            labelText = frmMain.FileSavingDataSet.Tables(0).Rows(300).Item(3).ToString()
            ' DID's name, from row 300, goes to slot 3.
            Indexofinput = Math.Round(labelText.Length / 2)
            Indexofinput = 10 - Indexofinput
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString().Remove(Indexofinput, labelText.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString().Insert(Indexofinput, labelText)
            'DIE Name
            labelText = frmMain.FileSavingDataSet.Tables(0).Rows(301).Item(3).ToString()
            ' DIE's name, from row 301, goes to slot 4.
            Indexofinput = Math.Round(labelText.Length / 2)
            Indexofinput = 10 - Indexofinput
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString().Remove(Indexofinput, labelText.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString().Insert(Indexofinput, labelText)
            'DIF Name
            labelText = frmMain.FileSavingDataSet.Tables(0).Rows(302).Item(3).ToString()
            ' The DIF name from row 302 goes to slot 5, which is shown on InputSensorCalib rather
            ' than DigitalInputs.
            Indexofinput = Math.Round(labelText.Length / 2)
            Indexofinput = 10 - Indexofinput
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString().Remove(Indexofinput, labelText.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString().Insert(Indexofinput, labelText)
            'ETDI Name
            labelText = frmMain.FileSavingDataSet.Tables(0).Rows(303).Item(3).ToString()
            ' Slot 6 takes the engine temperature input name from row 303.
            Indexofinput = Math.Round(labelText.Length / 2)
            Indexofinput = 10 - Indexofinput
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString().Remove(Indexofinput, labelText.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString().Insert(Indexofinput, labelText)
            'DIH Name
            labelText = frmMain.FileSavingDataSet.Tables(0).Rows(304).Item(3).ToString()
            ' Slot 7 takes the DIH name from row 304.
            Indexofinput = Math.Round(labelText.Length / 2)
            Indexofinput = 10 - Indexofinput
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString().Remove(Indexofinput, labelText.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString().Insert(Indexofinput, labelText)
            'ProfileID Name
            labelText = frmMain.FileSavingDataSet.Tables(0).Rows(305).Item(3).ToString()
            ' The profile ID from row 305 is centred in the same way, in slot 8.
            Indexofinput = Math.Round(labelText.Length / 2)
            Indexofinput = 10 - Indexofinput
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString().Remove(Indexofinput, labelText.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString().Insert(Indexofinput, labelText)
            'Display in screen name
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings(0).ToString().TrimEnd
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings(1).ToString().TrimEnd
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings(2).ToString().TrimEnd
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings(3).ToString().TrimEnd
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings(4).ToString().TrimEnd
            ' Slots 5 to 7 go to the sensor screen and slot 8 to the module screen. The slot
            ' numbers follow the order in which the names were read.
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings(5).ToString().TrimEnd
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings(6).ToString().TrimEnd
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings(7).ToString().TrimEnd
            ' The profile ID keeps its leading centring spaces in the module screen's text box.
            frmModule.tbProfileId.Text = Aux_Inputs_Strings(8).ToString().TrimEnd

            ' This point is reached only when every row above was read and applied without an
            ' exception.
            Return True

        Catch ex As Exception
            ' The exception is discarded, so callers see only False and cannot tell which row
            ' failed. Screens filled before the failure stay partly updated.
            Return False
        End Try

    End Function

End Module
