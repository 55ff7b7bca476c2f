Partial Module M_GC700__R1
    ''' <summary>
    ''' Copies every parameter of the loaded file from frmMain.FileSavingDataSet into the setup
    ''' screens. It returns True only when every row converted and was accepted by its control, and
    ''' False at the first failure.
    ''' </summary>
    Public Function InitControlsFromXML_GC700_R1() As Boolean
        ' Every read below indexes Tables(0).Rows by a fixed number and then takes Item(3), so the
        ' table needs at least 342 rows and each row at least four columns. A shorter table throws
        ' at the first missing row, and the Catch turns that into False. Each Object cell is
        ' converted implicitly to the type of the control property it feeds. A DBNull cell
        ' therefore throws, while numeric text such as "2" converts.
        Try

            ' Each value sits in column 3 of the first table, at the row whose index is the
            ' parameter number. Scaled values are divided by column 5 of Parameter_array_GC700_R1
            ' at the same index: a stored 125 with a divisor of 10 shows as 12.5. An out-of-range
            ' SelectedIndex, a CheckState other than 0, 1 or 2, or an up-down Value outside its
            ' Minimum and Maximum all throw and end the load.
            frmModule.cbPowerOnMode.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(0).Item(3)
            ' Rows 1 to 4 feed check boxes directly, so their stored numbers are taken as
            ' CheckState values with no divisor.
            frmModule.chPowerOnLampTest.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3)
            frmModule.chDeepSleepEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3)
            frmModule.chHistogramEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(3).Item(3)
            frmModule.chAutoClearWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3)
            ' Row 5 is a plain list index for the language list, with no divisor, like rows 0, 8,
            ' 10 and 11.
            frmModule.cbLanguage.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3)
            ' CUShort rounds halves to even and throws on a negative result, which fails the load.
            frmModule.udContrast.Value = CUShort(CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3)) / Parameter_array_GC700_R1(6, 5))
            frmModule.chPowerSaveMode.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3)
            frmModule.cbCommMode.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3)
            ' Unlike the scaled up-downs around it, this one is filled through Text, so the
            ' rounded UShort goes in as its string form. For example, 247 with a divisor of 1
            ' gives "247".
            frmModule.udMBSlave.Text = CUShort(CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3)) / Parameter_array_GC700_R1(9, 5))
            frmModule.cbMBBaudrate.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(10).Item(3)
            frmModule.cbParityBit.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3)
            ' Rows 12 to 17 describe the first scheduler in the order enable, occurrence, day,
            ' start time, duration and load enable.
            frmModule.cbSchedEnable1.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3)
            ' The occurrence must be set before the checks below. They read it back through the
            ' selected item to decide how row 14 is read.
            frmModule.cbShedOccur1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3)
            ' SelectedItem is compared with a string late bound. If row 13 held -1, SelectedIndex
            ' -1 leaves SelectedItem as Nothing, which equals none of the three names, so row 14
            ' is then never read.
            If frmModule.cbShedOccur1.SelectedItem = "Daily" Then
            Else
                ' Row 14 is shared. For Weekly it is a raw weekday index, and for Monthly it is a
                ' scaled day of the month. Daily uses neither, so both controls keep whatever they
                ' held.
                If frmModule.cbShedOccur1.SelectedItem = "Weekly" Then
                    ' Here row 14 is used without the divisor, because it feeds SelectedIndex
                    ' directly as a position in the weekday list.
                    frmModule.cbSchedulerWeekDay1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3)
                Else
                    ' Any occurrence text other than the three names also leaves both day controls
                    ' untouched.
                    If frmModule.cbShedOccur1.SelectedItem = "Monthly" Then
                        ' CUInt rounds half to even, so a quotient of 14.5 gives 14 and 15.5 gives
                        ' 16, before the up-down range check applies.
                        frmModule.udSchedulerMonthDay1.Value = CUInt(CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3)) / Parameter_array_GC700_R1(14, 5))
                    End If
                End If
            End If
            ' The start time is stored as hours times 100 plus minutes, so 1430 gives 14 hours and
            ' 30 minutes. A negative value overflows the UInteger conversion and fails the load.
            Dim k1 As UInteger = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3))
            ' Hours and Minutes are Integer while k1 is UInteger. k1 \ 100 never exceeds 42949672
            ' and k1 Mod 100 never exceeds 99, so storing them in Integer cannot overflow.
            Dim Hours, Minutes As Integer
            ' k1 was rounded half to even when it was assigned from the Double, so a stored 1430.5
            ' becomes 1430 before this split. Integer division then drops the last two digits: 905
            ' gives 9 hours.
            Hours = k1 \ 100
            ' Mod keeps only the two lowest decimal digits, so 905 gives 5 minutes and 1200 gives
            ' 0.
            Minutes = k1 Mod 100
            Dim newformat As New System.Globalization.DateTimeFormatInfo
            newformat.TimeSeparator = ":"
            ' Today's date only gives the picker a full DateTime. Minutes above 59 are not checked
            ' and roll into the next hour, so 1275 shows 13:15.
            frmModule.dtpSchedulerStartTime1.Value = DateAndTime.Today.AddHours(Hours).AddMinutes(Minutes)
            ' Row 16 goes through the same Double to UInteger rounding as row 15, so a negative
            ' duration also fails the load here.
            Dim k2 As UInteger = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3))
            ' The duration uses the same hundreds packing: 230 gives 2 hours and 30 minutes. A
            ' part above the up-down Maximum fails the load.
            frmModule.udSchedDurationHrs1.Value = CUShort(k2 \ 100)
            ' A minutes part of 60 or more is passed on unchanged. For example, 275 gives 2 hours
            ' and 75 minutes, and the load only succeeds if the minutes up-down's Maximum allows
            ' 75.
            frmModule.udSchedDurationMins1.Value = CUShort(k2 Mod 100)
            ' Row 17 closes the first scheduler's six-row block.
            frmModule.chSchdLoadEn1.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3)

            ' Rows 18 to 23 repeat the layout of rows 12 to 17 for the second scheduler, each row
            ' six higher than its counterpart.
            frmModule.cbSchedEnable2.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3)
            ' As with the first scheduler, this assignment must run before the occurrence checks
            ' below, which read the selection back.
            frmModule.cbShedOccur2.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3)


            If frmModule.cbShedOccur2.SelectedItem = "Daily" Then
            Else
                ' Row 20 is read only for Weekly or Monthly. Nothing, or any other text, leaves
                ' both second-scheduler day controls as they were.
                If frmModule.cbShedOccur2.SelectedItem = "Weekly" Then
                    ' Row 20 is shared the same way as row 14: a weekday index for Weekly and a
                    ' scaled day of the month for Monthly.
                    frmModule.cbSchedulerWeekDay2.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3)
                Else
                    If frmModule.cbShedOccur2.SelectedItem = "Monthly" Then
                        ' Row 20 is divided by the divisor stored at the same index and rounded
                        ' half to even by CUInt. For example, 125 with a divisor of 10 gives 12.5,
                        ' which becomes 12.
                        frmModule.udSchedulerMonthDay2.Value = CUInt(CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3)) / Parameter_array_GC700_R1(20, 5))
                    End If
                End If
            End If

            ' The second scheduler uses the same hours-times-100 packing, read from row 21, with
            ' the duration in row 22.
            Dim k3 As UInteger = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(21).Item(3))
            Dim Hours2, Minutes2 As Integer
            ' Row 21 is split exactly like row 15: 2215 gives 22 hours and 15 minutes.
            Hours2 = k3 \ 100
            Minutes2 = k3 Mod 100
            ' This picker is also built from today's date, and minutes above 59 spill into the
            ' next hour here as well.
            frmModule.dtpSchedulerStartTime2.Value = DateAndTime.Today.AddHours(Hours2).AddMinutes(Minutes2)
            ' Row 22 is rounded into a UInteger the same way as row 16, so a negative duration
            ' fails the load.
            Dim k4 As UInteger = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3))
            frmModule.udSchedDurationHrs2.Value = CUShort(k4 \ 100)
            ' As in the first scheduler, 175 splits into 1 hour and 75 minutes, and the minutes
            ' reach the up-down unchanged.
            frmModule.udSchedDurationMins2.Value = CUShort(k4 Mod 100)
            ' Row 23 closes the second scheduler's block.
            frmModule.chSchdLoadEn2.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3)

            ' Rows 24 to 26 hold the cyclic mode: its check state, then the off value and the on
            ' value.
            frmModule.cbCyclicDGMode.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3)
            ' Both cyclic values are rounded by CUShort after the division, half to even, so 45
            ' with a divisor of 10 gives 4.5 and then 4.
            frmModule.udCyclicDGModeOff.Value = CUShort(CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3)) / Parameter_array_GC700_R1(25, 5))
            frmModule.udCyclicDGModeOn.Value = CUShort(CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3)) / Parameter_array_GC700_R1(26, 5))


            'DigitalInputs Screen
            DigitalInputs.cbDIASource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3), 33)
            ' Inputs A to E take five consecutive rows each, starting at 27, 32, 37, 42 and 47, in
            ' the order source, polarity, action, activation, delay.
            DigitalInputs.cbDIAPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3)
            ' Polarity, action and activation are raw list indexes with no divisor, so the file
            ' stores positions in each list rather than scaled values.
            DigitalInputs.cbDIAAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3)
            DigitalInputs.cbDIAActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3)
            ' There is no CUShort here, so the quotient is not rounded. Object divided by Double
            ' is computed late bound as a Double, so 15 with a divisor of 10 gives 1.5, and the
            ' up-down receives 1.5. A divisor of 0 gives an infinite or NaN quotient, which cannot
            ' become the up-down's Decimal Value and fails the load.
            DigitalInputs.udDIADelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3) / Parameter_array_GC700_R1(31, 5)

            ' Each source is set through SelectedItem, using the text that
            ' MyFunctions.GetStringFromInteger returns for the row's value and 33. The output
            ' sources further down pass 113 instead.
            DigitalInputs.cbDIBSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3), 33)
            DigitalInputs.cbDIBPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3)
            DigitalInputs.cbDIBAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3)
            DigitalInputs.cbDIBActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3)
            ' Input B's delay is row 36, the fifth of its rows 32 to 36.
            DigitalInputs.udDIBDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3) / Parameter_array_GC700_R1(36, 5)

            DigitalInputs.cbDICSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3), 33)
            DigitalInputs.cbDICPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3)
            DigitalInputs.cbDICAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3)
            DigitalInputs.cbDICActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3)
            ' Input C's block ends with its delay at row 41.
            DigitalInputs.udDICDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3) / Parameter_array_GC700_R1(41, 5)

            DigitalInputs.cbDIDSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(42).Item(3), 33)
            DigitalInputs.cbDIDPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(43).Item(3)
            DigitalInputs.cbDIDAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(44).Item(3)
            DigitalInputs.cbDIDActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(45).Item(3)
            ' Input D's block ends with its delay at row 46.
            DigitalInputs.udDIDDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(46).Item(3) / Parameter_array_GC700_R1(46, 5)

            DigitalInputs.cbDIESource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(47).Item(3), 33)
            DigitalInputs.cbDIEPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(48).Item(3)
            DigitalInputs.cbDIEAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(49).Item(3)
            DigitalInputs.cbDIEActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(50).Item(3)
            ' Input E ends at row 51. The block that starts at row 52 is read further down, after
            ' the LOP rows.
            DigitalInputs.udDIEDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(51).Item(3) / Parameter_array_GC700_R1(51, 5)

            ' The LOP block, rows 118 to 123, is read out of row order, before rows 52 to 57. Row
            ' 118 is an analog source index, and rows 119 to 123 follow the source, polarity,
            ' action, activation, delay order of inputs A to E.
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(118).Item(3)
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(119).Item(3), 33)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(120).Item(3)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(121).Item(3)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(122).Item(3)
            ' Row 123 is divided by its own divisor, unlike the S4 delay further down.
            InputSensorCalib.udLOPResistiveDIDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(123).Item(3) / Parameter_array_GC700_R1(123, 5)

            'Input Calib Screen
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(52).Item(3)
            ' Rows 53 to 57 use the same five-row input layout, after the analog source index at
            ' row 52.
            InputSensorCalib.cbEngineTempDISource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(53).Item(3), 33)
            InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(54).Item(3)
            InputSensorCalib.cbEngineTempDIAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(55).Item(3)
            InputSensorCalib.cbEngineTempDIActivation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(56).Item(3)
            InputSensorCalib.udEngineTempDIDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(57).Item(3) / Parameter_array_GC700_R1(57, 5)

            ' Fuel level uses row 83 for its analog source index and rows 84 to 88 for the five
            ' input fields.
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(83).Item(3)
            InputSensorCalib.cbDIHSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(84).Item(3), 33)
            InputSensorCalib.cbDIHPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(85).Item(3)
            InputSensorCalib.cbDIHAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(86).Item(3)
            InputSensorCalib.cbDIHActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(87).Item(3)
            InputSensorCalib.udDIHDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(88).Item(3) / Parameter_array_GC700_R1(88, 5)

            'S4 Sensor 
            InputSensorCalib.cbS4SensorSelection.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(149).Item(3)
            ' S4 follows the same pattern: its selection is at row 149, and its input fields are
            ' at rows 150 to 154.
            InputSensorCalib.cbS4DigitalInputSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(150).Item(3), 33)
            InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(151).Item(3)
            InputSensorCalib.cbS4DigitalInputAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(152).Item(3)
            InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(153).Item(3)
            ' The S4 delay is taken without a divisor, unlike the other input delays.
            InputSensorCalib.udS4DigitalInputDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(154).Item(3)
            ' Rows 155 to 159 hold the S4 enables, thresholds and circuit fault action, in that
            ' order.
            InputSensorCalib.chS4ShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(155).Item(3)
            ' These two thresholds use the divisors at rows 125 and 127, the LOP threshold rows.
            ' Changing those divisors therefore also changes how the S4 values load.
            InputSensorCalib.udS4ShutdownThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(156).Item(3) / Parameter_array_GC700_R1(125, 5)
            InputSensorCalib.chS4WarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(157).Item(3)
            ' Row 158 borrows row 127's divisor, just as row 156 borrows row 125's.
            InputSensorCalib.udS4WarningThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(158).Item(3) / Parameter_array_GC700_R1(127, 5)
            InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(159).Item(3)

            ' Engine temperature limits occupy rows 58 to 62, directly before that sensor's curve
            ' rows 63 to 82.
            InputSensorCalib.chEngineTempShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(58).Item(3)
            InputSensorCalib.udEngineTempShutdownThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(59).Item(3) / Parameter_array_GC700_R1(59, 5)
            InputSensorCalib.chEngineTempWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(60).Item(3)
            InputSensorCalib.udEngineTempWarningThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(61).Item(3) / Parameter_array_GC700_R1(61, 5)
            InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(62).Item(3)

            InputSensorCalib.chFlsShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(89).Item(3)
            ' Fuel limits and settings run from row 89 to row 97, just before the fuel curve rows
            ' 98 to 117. Rows 96 and 97 are list indexes.
            InputSensorCalib.udFuelShutThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(90).Item(3) / Parameter_array_GC700_R1(90, 5)
            InputSensorCalib.chFlsWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(91).Item(3)
            InputSensorCalib.udFuelNotThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(92).Item(3) / Parameter_array_GC700_R1(92, 5)
            InputSensorCalib.udFuelCap.Value = frmMain.FileSavingDataSet.Tables(0).Rows(93).Item(3) / Parameter_array_GC700_R1(93, 5)
            InputSensorCalib.chFuelTheftAlarm.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(94).Item(3)
            InputSensorCalib.udFuelTheftTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(95).Item(3) / Parameter_array_GC700_R1(95, 5)
            InputSensorCalib.cbFuelAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(96).Item(3)
            InputSensorCalib.cbFlsReference.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(97).Item(3)

            'LOP Resistive
            InputSensorCalib.chLOPShutDownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(124).Item(3)
            ' LOP limits take rows 124 to 128, just before the LOP curve rows 129 to 148.
            InputSensorCalib.udLOPShutDownThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(125).Item(3) / Parameter_array_GC700_R1(125, 5)
            InputSensorCalib.chLOPLevelWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(126).Item(3)
            InputSensorCalib.udLOPWarningThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(127).Item(3) / Parameter_array_GC700_R1(127, 5)
            InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(128).Item(3)

            ' One counter drives all three curves, so each pass fills point kkk1 of every curve.
            ' Each of the six text box arrays is indexed 0 to 9 and must hold at least ten boxes.
            Dim kkk1 As Integer
            ' Each curve has 10 points stored as x, y pairs on consecutive rows, so point k uses
            ' rows base + 2k and base + 2k + 1. The LOP curve uses rows 129 to 148, engine
            ' temperature rows 63 to 82 and fuel level rows 98 to 117. For k = 3 the LOP point
            ' reads rows 135 and 136.
            For kkk1 = 0 To 9
                ' x values are taken unscaled and rounded to UShort. Only the y values are divided
                ' by their row's divisor.
                InputSensorCalib.tbLOPx(kkk1).Text = CUShort(CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(129 + 2 * kkk1).Item(3)))
                ' The y text is the Double quotient in string form, so 250 with a divisor of 100
                ' shows as 2.5, with the current culture's decimal separator. A divisor of 0 does
                ' not throw here; the box gets the text of an infinite or NaN value instead.
                InputSensorCalib.tbLOPy(kkk1).Text = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(130 + 2 * kkk1).Item(3)) / Parameter_array_GC700_R1(130 + 2 * kkk1, 5)
                ' x is rounded half to even before it becomes text, so 36.5 shows as 36 and 37.5
                ' as 38. A negative x throws and fails the load.
                InputSensorCalib.tbETx(kkk1).Text = CUShort(CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(63 + 2 * kkk1).Item(3)))
                InputSensorCalib.tbETy(kkk1).Text = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(64 + 2 * kkk1).Item(3)) / Parameter_array_GC700_R1(64 + 2 * kkk1, 5)
                ' Fuel point k reads rows 98 + 2k and 99 + 2k, so the last point, k = 9, reads
                ' rows 116 and 117.
                InputSensorCalib.tbFLSx(kkk1).Text = CUShort(CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(98 + 2 * kkk1).Item(3)))
                InputSensorCalib.tbFLSy(kkk1).Text = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(99 + 2 * kkk1).Item(3)) / Parameter_array_GC700_R1(99 + 2 * kkk1, 5)
            Next

            'S4 Sensor Table
            If InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor (4-20 mA LOP)" Then
                ' This branch depends on the selection put into cbS4SensorSelection from row 149
                ' earlier, so that assignment must stay before the check. The match is against the
                ' exact item text.
                Dim kkk2 As Integer
                ' S4 points use rows 160 to 179 in the same x, y pairing as the other curves.
                For kkk2 = 0 To 9
                    ' Here x is divided by its own row's divisor, unlike the other three curves,
                    ' whose x values are only rounded. For example, 400 with a divisor of 100
                    ' gives "4".
                    InputSensorCalib.tbS4x(kkk2).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(160 + 2 * kkk2).Item(3) / Parameter_array_GC700_R1(160 + 2 * kkk2, 5)).ToString
                    InputSensorCalib.tbS4y(kkk2).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(161 + 2 * kkk2).Item(3) / Parameter_array_GC700_R1(161 + 2 * kkk2, 5)).ToString
                Next
            Else
                ' A selection of -1 leaves SelectedItem as Nothing, which matches neither text, so
                ' the table falls through to the fixed values below.
                If InputSensorCalib.cbS4SensorSelection.SelectedItem = "0-5V Sensor" Then
                    Dim kkk2 As Integer
                    For kkk2 = 0 To 9
                        ' In this mode x is divided by NumberOfAuxiliaryStings1X, not by the row's
                        ' divisor from the parameter array.
                        InputSensorCalib.tbS4x(kkk2).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(160 + 2 * kkk2).Item(3) / NumberOfAuxiliaryStings1X)
                        ' y keeps its row's divisor in this mode, so only the scaling of x differs
                        ' between the two sensor texts.
                        InputSensorCalib.tbS4y(kkk2).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(161 + 2 * kkk2).Item(3) / Parameter_array_GC700_R1(161 + 2 * kkk2, 5)).ToString
                    Next
                Else
                    'Not Used
                    Dim kkk2 As Integer
                    ' For any other selection the file rows are ignored, and every point gets x =
                    ' 4 and y = NumberOfAuxiliaryStings1X.
                    For kkk2 = 0 To 9
                        ' The integer 4 is converted to the text "4" on assignment.
                        InputSensorCalib.tbS4x(kkk2).Text = 4
                        ' y gets NumberOfAuxiliaryStings1X as text, the same value the 0-5V branch
                        ' divides x by.
                        InputSensorCalib.tbS4y(kkk2).Text = NumberOfAuxiliaryStings1X
                    Next
                End If
            End If

            'Digital Outputs screen 
            frmOutputs.cbDOASource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(180).Item(3), 113)
            ' Outputs A to F take two rows each from row 180: the source is at 180 + 2i and the
            ' polarity at 181 + 2i, so output C uses rows 184 and 185.
            frmOutputs.cbDOBSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(182).Item(3), 113)
            frmOutputs.cbDOCSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(184).Item(3), 113)
            frmOutputs.cbDODSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(186).Item(3), 113)
            frmOutputs.cbDOESource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(188).Item(3), 113)
            frmOutputs.cbDOFSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(190).Item(3), 113)

            ' Polarity rows are the odd rows 181 to 191, each taken as a plain list index.
            frmOutputs.cbDOAPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(181).Item(3)
            frmOutputs.cbDOBPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(183).Item(3)
            frmOutputs.cbDOCPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(185).Item(3)
            frmOutputs.cbDODPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3)
            frmOutputs.cbDOEPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(189).Item(3)
            frmOutputs.cbDOFPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(191).Item(3)

            'Timer screen
            frmTimers.udCrankTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(192).Item(3) / Parameter_array_GC700_R1(192, 5)
            ' Timer rows run from 192 to 209, each divided by its own divisor without rounding.
            frmTimers.udCrankRest.Value = frmMain.FileSavingDataSet.Tables(0).Rows(193).Item(3) / Parameter_array_GC700_R1(193, 5)
            frmTimers.udManStartDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(194).Item(3) / Parameter_array_GC700_R1(194, 5)
            frmTimers.udAutoStartDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(195).Item(3) / Parameter_array_GC700_R1(195, 5)
            frmTimers.udMonOn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(196).Item(3) / Parameter_array_GC700_R1(196, 5)
            frmTimers.udMainsTrans.Value = frmMain.FileSavingDataSet.Tables(0).Rows(197).Item(3) / Parameter_array_GC700_R1(197, 5)
            frmTimers.udGenTrans.Value = frmMain.FileSavingDataSet.Tables(0).Rows(198).Item(3) / Parameter_array_GC700_R1(198, 5)
            frmTimers.udWarmUpDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(199).Item(3) / Parameter_array_GC700_R1(199, 5)
            frmTimers.udReturnDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(200).Item(3) / Parameter_array_GC700_R1(200, 5)
            frmTimers.udCoolTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(201).Item(3) / Parameter_array_GC700_R1(201, 5)
            ' Row 203 goes to the stop solenoid time and row 202 to the fail-to-stop time, so
            ' these lines are not in row order.
            frmTimers.udStopSol.Value = frmMain.FileSavingDataSet.Tables(0).Rows(203).Item(3) / Parameter_array_GC700_R1(203, 5)
            frmTimers.udFailStop.Value = frmMain.FileSavingDataSet.Tables(0).Rows(202).Item(3) / Parameter_array_GC700_R1(202, 5)
            frmTimers.udTransTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(204).Item(3) / Parameter_array_GC700_R1(204, 5)
            frmTimers.udPowerSave.Value = frmMain.FileSavingDataSet.Tables(0).Rows(205).Item(3) / Parameter_array_GC700_R1(205, 5)
            frmTimers.udPageDisplay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(206).Item(3) / Parameter_array_GC700_R1(206, 5)
            frmTimers.udDeepSleep.Value = frmMain.FileSavingDataSet.Tables(0).Rows(207).Item(3) / Parameter_array_GC700_R1(207, 5)
            frmTimers.udAudAlarm.Value = frmMain.FileSavingDataSet.Tables(0).Rows(208).Item(3) / Parameter_array_GC700_R1(208, 5)
            frmTimers.udTestMode.Value = frmMain.FileSavingDataSet.Tables(0).Rows(209).Item(3) / Parameter_array_GC700_R1(209, 5)

            'Generator screen
            If frmMain.FileSavingDataSet.Tables(0).Rows(210).Item(3) = 1 Then
                ' Only a stored value equal to 1 selects Yes, while 0, 2 or any other number
                ' selects No. Both buttons are set explicitly, so the pair agrees whatever it
                ' showed before.
                frmGenerator.rbAltFitYes.Checked = True
                frmGenerator.rbAltFitNo.Checked = False
            Else
                frmGenerator.rbAltFitYes.Checked = False
                frmGenerator.rbAltFitNo.Checked = True
            End If
            ' Rows 211 and 212 are list indexes with no divisor.
            frmGenerator.cbPoles.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(211).Item(3)
            frmGenerator.cbACSys.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(212).Item(3)
            frmGenerator.udLoadVolt.Value = frmMain.FileSavingDataSet.Tables(0).Rows(213).Item(3) / Parameter_array_GC700_R1(213, 5)
            frmGenerator.udLoadFreq.Value = frmMain.FileSavingDataSet.Tables(0).Rows(214).Item(3) / Parameter_array_GC700_R1(214, 5)
            frmGenerator.chAltPhRevDetection.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(215).Item(3)
            frmGenerator.cbDGPhaseRotAct.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(216).Item(3)
            frmGenerator.cbLMAutoLoadTfr.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(217).Item(3)

            ' Voltage and frequency protection run as enable and threshold pairs from row 218 to
            ' row 233, each threshold on the row after its enable.
            frmGenerator.chUVShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(218).Item(3)
            frmGenerator.udUVShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(219).Item(3) / Parameter_array_GC700_R1(219, 5)
            ' UV warning enable is row 220, UV warning threshold is row 221, and OV shutdown
            ' enable is row 222.
            frmGenerator.chUVWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(220).Item(3)
            frmGenerator.udUVWarTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(221).Item(3) / Parameter_array_GC700_R1(221, 5)
            frmGenerator.chOVShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(222).Item(3)
            frmGenerator.udOVShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(223).Item(3) / Parameter_array_GC700_R1(223, 5)
            frmGenerator.chOVWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(224).Item(3)
            frmGenerator.udOVWarTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(225).Item(3) / Parameter_array_GC700_R1(225, 5)
            frmGenerator.chUFShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(226).Item(3)
            frmGenerator.udUFShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(227).Item(3) / Parameter_array_GC700_R1(227, 5)
            frmGenerator.chUFWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(228).Item(3)
            frmGenerator.udUFWarTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(229).Item(3) / Parameter_array_GC700_R1(229, 5)
            frmGenerator.chOFShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(230).Item(3)
            frmGenerator.udOFShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(231).Item(3) / Parameter_array_GC700_R1(231, 5)
            frmGenerator.chOFWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(232).Item(3)
            frmGenerator.udOFWarTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(233).Item(3) / Parameter_array_GC700_R1(233, 5)

            ' Rows 234 to 248 hold current, load and unbalance settings. The action rows 235, 241
            ' and 244, the location row 239 and the check state at row 247 are taken raw, and the
            ' rest are divided by their divisors.
            frmGenerator.udCTPri.Value = frmMain.FileSavingDataSet.Tables(0).Rows(234).Item(3) / Parameter_array_GC700_R1(234, 5)
            frmGenerator.cbOCAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(235).Item(3)
            frmGenerator.udOCTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(236).Item(3) / Parameter_array_GC700_R1(236, 5)
            frmGenerator.udOCDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(237).Item(3) / Parameter_array_GC700_R1(237, 5)
            frmGenerator.udCTCalibFac.Value = frmMain.FileSavingDataSet.Tables(0).Rows(238).Item(3) / Parameter_array_GC700_R1(238, 5)
            frmGenerator.cbCTLocation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(239).Item(3)
            frmGenerator.udGenRate.Value = frmMain.FileSavingDataSet.Tables(0).Rows(240).Item(3) / Parameter_array_GC700_R1(240, 5)
            frmGenerator.cbOLAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(241).Item(3)
            frmGenerator.udLoadMonTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(242).Item(3) / Parameter_array_GC700_R1(242, 5)
            frmGenerator.udOLDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(243).Item(3) / Parameter_array_GC700_R1(243, 5)
            frmGenerator.cbLoadUnbalAction1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(244).Item(3)
            frmGenerator.udLoadUnbalTh1.Value = frmMain.FileSavingDataSet.Tables(0).Rows(245).Item(3) / Parameter_array_GC700_R1(245, 5)
            frmGenerator.udLoadUnbalDelay1.Value = frmMain.FileSavingDataSet.Tables(0).Rows(246).Item(3) / Parameter_array_GC700_R1(246, 5)
            frmGenerator.chExtOLTripEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(247).Item(3)
            frmGenerator.udExtOLTripThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(248).Item(3) / Parameter_array_GC700_R1(248, 5)

            'Mains screen
            frmMains.chMainsMonEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(249).Item(3)
            ' Mains settings take rows 249 to 265 in order, with each trip and return pair
            ' following its enable: undervoltage enable is 254, trip 255 and return 256.
            frmMains.cbMainsSys11.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(250).Item(3)
            frmMains.cbMainsPhRevDetection.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(251).Item(3)
            frmMains.cbMainsPhaseRotAct.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(252).Item(3)
            frmMains.chMainsPartialHealthyDetect.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(253).Item(3)
            frmMains.chUVEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(254).Item(3)
            frmMains.udUVTrip.Value = frmMain.FileSavingDataSet.Tables(0).Rows(255).Item(3) / Parameter_array_GC700_R1(255, 5)
            frmMains.udUVReturn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(256).Item(3) / Parameter_array_GC700_R1(256, 5)
            frmMains.chOVEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(257).Item(3)
            frmMains.udOVTrip.Value = frmMain.FileSavingDataSet.Tables(0).Rows(258).Item(3) / Parameter_array_GC700_R1(258, 5)
            frmMains.udOVReturn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(259).Item(3) / Parameter_array_GC700_R1(259, 5)

            frmMains.chUFEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(260).Item(3)
            frmMains.udUFTrip.Value = frmMain.FileSavingDataSet.Tables(0).Rows(261).Item(3) / Parameter_array_GC700_R1(261, 5)
            frmMains.udUFReturn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(262).Item(3) / Parameter_array_GC700_R1(262, 5)
            frmMains.chOFEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(263).Item(3)
            frmMains.udOFTrip.Value = frmMain.FileSavingDataSet.Tables(0).Rows(264).Item(3) / Parameter_array_GC700_R1(264, 5)
            frmMains.udOFReturn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(265).Item(3) / Parameter_array_GC700_R1(265, 5)

            'Engine screen
            frmEngine.udStartAttempts.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(266).Item(3))
            ' Rows 267 to 297 hold engine settings. Check states and list indexes are taken raw,
            ' and every other value is divided by its row's divisor.
            frmEngine.chDisOil.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(267).Item(3)
            frmEngine.udDisOilTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(268).Item(3) / Parameter_array_GC700_R1(268, 5)
            frmEngine.chPresMonStartSwitch.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(269).Item(3)
            frmEngine.chPresMonStartSensor.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(270).Item(3)
            frmEngine.chDisOilSwitch.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(271).Item(3)
            frmEngine.udPresTranTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(272).Item(3) / Parameter_array_GC700_R1(272, 5)
            frmEngine.udDisFreq.Value = frmMain.FileSavingDataSet.Tables(0).Rows(273).Item(3) / Parameter_array_GC700_R1(273, 5)
            frmEngine.udDisSpeed.Value = frmMain.FileSavingDataSet.Tables(0).Rows(274).Item(3) / Parameter_array_GC700_R1(274, 5)
            frmEngine.cbChrgAltVolten.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(275).Item(3)
            frmEngine.udChrgAltVoltThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(276).Item(3) / Parameter_array_GC700_R1(276, 5)
            frmEngine.cbEngineSpeed.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(277).Item(3)
            frmEngine.udTeeth.Value = frmMain.FileSavingDataSet.Tables(0).Rows(278).Item(3) / Parameter_array_GC700_R1(278, 5)
            frmEngine.udWpointFreq.Value = frmMain.FileSavingDataSet.Tables(0).Rows(279).Item(3) / Parameter_array_GC700_R1(279, 5)
            frmEngine.chUSShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(280).Item(3)
            frmEngine.udUSShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(281).Item(3) / Parameter_array_GC700_R1(281, 5)
            frmEngine.udUSShutDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(282).Item(3) / Parameter_array_GC700_R1(282, 5)
            frmEngine.udOSShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(283).Item(3) / Parameter_array_GC700_R1(283, 5)
            frmEngine.udOSShutDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(284).Item(3) / Parameter_array_GC700_R1(284, 5)
            frmEngine.udOvrSpdLmit2.Value = frmMain.FileSavingDataSet.Tables(0).Rows(285).Item(3) / Parameter_array_GC700_R1(285, 5)
            frmEngine.cbLowBatAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(286).Item(3)
            frmEngine.udLowBatTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(287).Item(3) / Parameter_array_GC700_R1(287, 5)
            frmEngine.udLowBatDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(288).Item(3) / Parameter_array_GC700_R1(288, 5)
            frmEngine.cbHighBatAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(289).Item(3)
            frmEngine.udHighBatTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(290).Item(3) / Parameter_array_GC700_R1(290, 5)
            frmEngine.udHighBatDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(291).Item(3) / Parameter_array_GC700_R1(291, 5)
            frmEngine.cbCAAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(292).Item(3)
            frmEngine.udCAFailTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(293).Item(3) / Parameter_array_GC700_R1(293, 5)
            frmEngine.udCADelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(294).Item(3) / Parameter_array_GC700_R1(294, 5)
            frmEngine.udPHTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(295).Item(3) / Parameter_array_GC700_R1(295, 5)
            frmEngine.chPHTempEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(296).Item(3)
            frmEngine.udPHTemp.Value = frmMain.FileSavingDataSet.Tables(0).Rows(297).Item(3) / Parameter_array_GC700_R1(297, 5)

            'Maintenance
            Dim newdateformat As New System.Globalization.DateTimeFormatInfo
            ' The due date is assembled as text and then parsed, so the day, month and year rows
            ' meet only in dueDateText.
            Dim dueDateText As String
            ' The three parts are Doubles because each is a quotient by its row's divisor.
            Dim dayValue, monthValue, yearValue As Double

            newdateformat.ShortDatePattern = "dd/MM/yyyy"
            newdateformat.DateSeparator = "/"
            ' Rows 300, 301 and 302 are joined as day/month/year text. The pattern set above makes
            ' the parse read the first part as the day, so 5, 3 and a year become the 5th of
            ' March. An impossible day or month throws and fails the load.
            dayValue = frmMain.FileSavingDataSet.Tables(0).Rows(300).Item(3) / Parameter_array_GC700_R1(300, 5)
            monthValue = frmMain.FileSavingDataSet.Tables(0).Rows(301).Item(3) / Parameter_array_GC700_R1(301, 5)
            yearValue = frmMain.FileSavingDataSet.Tables(0).Rows(302).Item(3) / Parameter_array_GC700_R1(302, 5)
            ' CStr prints a whole Double without a decimal part, so day 5 and month 3 give text
            ' that starts "5/3/". A quotient with a fraction would print its decimal part into the
            ' date text.
            dueDateText = CStr(dayValue) + "/" + CStr(monthValue) + "/" + CStr(yearValue)
            ' The parsed date must also lie within the picker's MinDate and MaxDate, or setting
            ' Value throws and the load fails.
            frmMaintenance.dpMnanceSerDueDate.Value = System.Convert.ToDateTime(dueDateText, newdateformat)

            ' The action and hours rows, 298 and 299, come before the date rows 300 to 302 in the
            ' table but are read after them.
            frmMaintenance.cbMnanceAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(298).Item(3)
            frmMaintenance.udMnanceHrsValue.Value = frmMain.FileSavingDataSet.Tables(0).Rows(299).Item(3) / Parameter_array_GC700_R1(299, 5)

            'Governor screen
            Dim kkk As Integer

            ' Governor rows run from 303 to 330. Rows 303, 305 and 312 are list indexes, and the
            ' others are values.
            frmGovernor.cbGovActApp.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(303).Item(3)
            frmGovernor.udActSpeed1.Value = frmMain.FileSavingDataSet.Tables(0).Rows(304).Item(3) / Parameter_array_GC700_R1(304, 5)
            frmGovernor.cbActDir1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(305).Item(3)
            ' The set-speed selection comes from row 312, out of sequence with the rows 305 and
            ' 306 around it.
            frmGovernor.cbSetSpeedSel1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(312).Item(3)
            ' Row 306 is taken through CDbl with no divisor, like row 266 for the start attempts.
            frmGovernor.udCrankBoost1.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(306).Item(3))

            ' From here, rows 307 to 311 and 313 to 330 are read in order, each with its own
            ' divisor. Row 312 has already been used above.
            frmGovernor.udInitLowSpdDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(307).Item(3) / Parameter_array_GC700_R1(307, 5)
            frmGovernor.udInitLowSpd.Value = frmMain.FileSavingDataSet.Tables(0).Rows(308).Item(3) / Parameter_array_GC700_R1(308, 5)
            frmGovernor.udPidTrigSpd.Value = frmMain.FileSavingDataSet.Tables(0).Rows(309).Item(3) / Parameter_array_GC700_R1(309, 5)
            frmGovernor.udRampUpTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(310).Item(3) / Parameter_array_GC700_R1(310, 5)
            frmGovernor.udPIDOnTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(311).Item(3) / Parameter_array_GC700_R1(311, 5)
            frmGovernor.udDroop1.Value = frmMain.FileSavingDataSet.Tables(0).Rows(313).Item(3) / Parameter_array_GC700_R1(313, 5)
            frmGovernor.udGenSetSpeed.Value = frmMain.FileSavingDataSet.Tables(0).Rows(314).Item(3) / Parameter_array_GC700_R1(314, 5)
            ' The PID gains are divided without rounding, so a quotient such as 0.25 reaches the
            ' up-down as it is.
            frmGovernor.udGenPIDKp.Value = frmMain.FileSavingDataSet.Tables(0).Rows(315).Item(3) / Parameter_array_GC700_R1(315, 5)
            frmGovernor.udGenPIDKi.Value = frmMain.FileSavingDataSet.Tables(0).Rows(316).Item(3) / Parameter_array_GC700_R1(316, 5)
            frmGovernor.udGenPIDKd.Value = frmMain.FileSavingDataSet.Tables(0).Rows(317).Item(3) / Parameter_array_GC700_R1(317, 5)
            frmGovernor.udGenDither.Value = frmMain.FileSavingDataSet.Tables(0).Rows(318).Item(3) / Parameter_array_GC700_R1(318, 5)
            frmGovernor.udGenGSTrigger.Value = frmMain.FileSavingDataSet.Tables(0).Rows(319).Item(3) / Parameter_array_GC700_R1(319, 5)
            frmGovernor.udGenLoadFact.Value = frmMain.FileSavingDataSet.Tables(0).Rows(320).Item(3) / Parameter_array_GC700_R1(320, 5)
            frmGovernor.udGenUnloadFact.Value = frmMain.FileSavingDataSet.Tables(0).Rows(321).Item(3) / Parameter_array_GC700_R1(321, 5)
            ' The engine set of speed, PID, dither, trigger and load factors in rows 322 to 329
            ' mirrors the generator set in rows 314 to 321, eight rows apart.
            frmGovernor.udEngSetSpeed.Value = frmMain.FileSavingDataSet.Tables(0).Rows(322).Item(3) / Parameter_array_GC700_R1(322, 5)
            frmGovernor.udEngPIDKp.Value = frmMain.FileSavingDataSet.Tables(0).Rows(323).Item(3) / Parameter_array_GC700_R1(323, 5)
            frmGovernor.udEngPIDKi.Value = frmMain.FileSavingDataSet.Tables(0).Rows(324).Item(3) / Parameter_array_GC700_R1(324, 5)
            frmGovernor.udEngPIDKd.Value = frmMain.FileSavingDataSet.Tables(0).Rows(325).Item(3) / Parameter_array_GC700_R1(325, 5)
            frmGovernor.udEngDither.Value = frmMain.FileSavingDataSet.Tables(0).Rows(326).Item(3) / Parameter_array_GC700_R1(326, 5)
            frmGovernor.udEngGSTrigger.Value = frmMain.FileSavingDataSet.Tables(0).Rows(327).Item(3) / Parameter_array_GC700_R1(327, 5)
            frmGovernor.udEngLoadFact.Value = frmMain.FileSavingDataSet.Tables(0).Rows(328).Item(3) / Parameter_array_GC700_R1(328, 5)
            frmGovernor.udEngUnloadFact.Value = frmMain.FileSavingDataSet.Tables(0).Rows(329).Item(3) / Parameter_array_GC700_R1(329, 5)
            frmGovernor.udRunSteps.Value = frmMain.FileSavingDataSet.Tables(0).Rows(330).Item(3) / Parameter_array_GC700_R1(330, 5)

            ' Each buffer is reset to spaces first because the Remove and Insert below write into
            ' the existing text. Without the reset, characters from a longer earlier name would
            ' stay around a shorter new one.
            For kkk = 0 To 9
                ' Slots 0 to 9 are reset, so the array needs at least ten entries. Every slot gets
                ' the same fixed run of spaces, and that length bounds where a name can fit.
                myDefinitions.Aux_Inputs_Strings(kkk) = "                    "
            Next

            ' kk1 holds the current name and is reused for all ten slots in turn.
            Dim kk1 As String
            ' StartPosition first holds half the name length and then becomes the column where the
            ' name is inserted.
            Dim StartPosition As Integer

            ' A DBNull cell becomes an empty string here. Nothing is then removed or inserted, and
            ' the slot stays all spaces, so its text box ends up empty.
            kk1 = frmMain.FileSavingDataSet.Tables(0).Rows(332).Item(3).ToString
            ' Length / 2 gives a Double that is rounded to Integer on assignment, with halves
            ' going to the even number: a 5-character name gives 2 and a 7-character name gives 4.
            StartPosition = kk1.Length / 2
            ' The name is placed so its middle falls on column NumberOfAuxiliaryStings1X. A
            ' 6-character name starts 3 places before that column.
            StartPosition = NumberOfAuxiliaryStings1X - StartPosition
            ' Remove deletes exactly as many padding characters as Insert adds next, so the buffer
            ' keeps its length. If the start is negative or the name runs past the end of the
            ' buffer, Remove throws and the whole load returns False.
            myDefinitions.Aux_Inputs_Strings(0) = myDefinitions.Aux_Inputs_Strings(0).ToString.Remove(StartPosition, kk1.Length)
            ' Insert puts the name where the padding was removed. With a 4-character name,
            ' StartPosition is NumberOfAuxiliaryStings1X minus 2, so the name covers the two
            ' columns before that column, the column itself and the one after it.
            myDefinitions.Aux_Inputs_Strings(0) = myDefinitions.Aux_Inputs_Strings(0).ToString.Insert(StartPosition, kk1)
            ' Rows 332 to 341 go to slots 0 to 9 in order, each through the same steps: read,
            ' center, remove and insert.
            kk1 = frmMain.FileSavingDataSet.Tables(0).Rows(333).Item(3).ToString
            ' An odd length rounds to even. 3 characters give 1.5, stored as 2, and 9 characters
            ' give 4.5, stored as 4, so odd names shift one column differently depending on their
            ' length.
            StartPosition = kk1.Length / 2
            StartPosition = NumberOfAuxiliaryStings1X - StartPosition
            myDefinitions.Aux_Inputs_Strings(1) = myDefinitions.Aux_Inputs_Strings(1).ToString.Remove(StartPosition, kk1.Length)
            myDefinitions.Aux_Inputs_Strings(1) = myDefinitions.Aux_Inputs_Strings(1).ToString.Insert(StartPosition, kk1)
            kk1 = frmMain.FileSavingDataSet.Tables(0).Rows(334).Item(3).ToString
            StartPosition = kk1.Length / 2
            StartPosition = NumberOfAuxiliaryStings1X - StartPosition
            myDefinitions.Aux_Inputs_Strings(2) = myDefinitions.Aux_Inputs_Strings(2).ToString.Remove(StartPosition, kk1.Length)
            myDefinitions.Aux_Inputs_Strings(2) = myDefinitions.Aux_Inputs_Strings(2).ToString.Insert(StartPosition, kk1)
            kk1 = frmMain.FileSavingDataSet.Tables(0).Rows(335).Item(3).ToString
            StartPosition = kk1.Length / 2
            StartPosition = NumberOfAuxiliaryStings1X - StartPosition
            myDefinitions.Aux_Inputs_Strings(3) = myDefinitions.Aux_Inputs_Strings(3).ToString.Remove(StartPosition, kk1.Length)
            myDefinitions.Aux_Inputs_Strings(3) = myDefinitions.Aux_Inputs_Strings(3).ToString.Insert(StartPosition, kk1)
            kk1 = frmMain.FileSavingDataSet.Tables(0).Rows(336).Item(3).ToString
            StartPosition = kk1.Length / 2
            StartPosition = NumberOfAuxiliaryStings1X - StartPosition
            myDefinitions.Aux_Inputs_Strings(4) = myDefinitions.Aux_Inputs_Strings(4).ToString.Remove(StartPosition, kk1.Length)
            myDefinitions.Aux_Inputs_Strings(4) = myDefinitions.Aux_Inputs_Strings(4).ToString.Insert(StartPosition, kk1)
            kk1 = frmMain.FileSavingDataSet.Tables(0).Rows(337).Item(3).ToString
            StartPosition = kk1.Length / 2
            StartPosition = NumberOfAuxiliaryStings1X - StartPosition
            myDefinitions.Aux_Inputs_Strings(5) = myDefinitions.Aux_Inputs_Strings(5).ToString.Remove(StartPosition, kk1.Length)
            myDefinitions.Aux_Inputs_Strings(5) = myDefinitions.Aux_Inputs_Strings(5).ToString.Insert(StartPosition, kk1)
            kk1 = frmMain.FileSavingDataSet.Tables(0).Rows(338).Item(3).ToString
            StartPosition = kk1.Length / 2
            StartPosition = NumberOfAuxiliaryStings1X - StartPosition
            myDefinitions.Aux_Inputs_Strings(6) = myDefinitions.Aux_Inputs_Strings(6).ToString.Remove(StartPosition, kk1.Length)
            myDefinitions.Aux_Inputs_Strings(6) = myDefinitions.Aux_Inputs_Strings(6).ToString.Insert(StartPosition, kk1)
            kk1 = frmMain.FileSavingDataSet.Tables(0).Rows(339).Item(3).ToString
            StartPosition = kk1.Length / 2
            StartPosition = NumberOfAuxiliaryStings1X - StartPosition
            myDefinitions.Aux_Inputs_Strings(7) = myDefinitions.Aux_Inputs_Strings(7).ToString.Remove(StartPosition, kk1.Length)
            myDefinitions.Aux_Inputs_Strings(7) = myDefinitions.Aux_Inputs_Strings(7).ToString.Insert(StartPosition, kk1)
            kk1 = frmMain.FileSavingDataSet.Tables(0).Rows(340).Item(3).ToString
            StartPosition = kk1.Length / 2
            StartPosition = NumberOfAuxiliaryStings1X - StartPosition
            myDefinitions.Aux_Inputs_Strings(8) = myDefinitions.Aux_Inputs_Strings(8).ToString.Remove(StartPosition, kk1.Length)
            myDefinitions.Aux_Inputs_Strings(8) = myDefinitions.Aux_Inputs_Strings(8).ToString.Insert(StartPosition, kk1)


            ' Row 341 fills slot 9 with the same centering, so this text must also fit inside the
            ' padded buffer, or the load fails.
            kk1 = frmMain.FileSavingDataSet.Tables(0).Rows(341).Item(3).ToString
            StartPosition = kk1.Length / 2
            StartPosition = NumberOfAuxiliaryStings1X - StartPosition
            myDefinitions.Aux_Inputs_Strings(9) = myDefinitions.Aux_Inputs_Strings(9).ToString.Remove(StartPosition, kk1.Length)
            myDefinitions.Aux_Inputs_Strings(9) = myDefinitions.Aux_Inputs_Strings(9).ToString.Insert(StartPosition, kk1)


            ' TrimEnd strips only the trailing padding. The leading spaces added by centering stay
            ' in the text box.
            DigitalInputs.tbDIAName.Text = myDefinitions.Aux_Inputs_Strings(0).ToString.TrimEnd
            ' Slots 0 to 4 go to the name boxes of inputs A to E on the DigitalInputs screen.
            DigitalInputs.tbDIBName.Text = myDefinitions.Aux_Inputs_Strings(1).ToString.TrimEnd
            DigitalInputs.tbDICName.Text = myDefinitions.Aux_Inputs_Strings(2).ToString.TrimEnd
            DigitalInputs.tbDIDName.Text = myDefinitions.Aux_Inputs_Strings(3).ToString.TrimEnd
            DigitalInputs.tbDIEName.Text = myDefinitions.Aux_Inputs_Strings(4).ToString.TrimEnd
            ' Slots 5 to 8 go to the InputSensorCalib screen instead, in the order shown.
            InputSensorCalib.tbDIFName.Text = myDefinitions.Aux_Inputs_Strings(5).ToString.TrimEnd
            InputSensorCalib.tbEngTempDIName.Text = myDefinitions.Aux_Inputs_Strings(6).ToString.TrimEnd
            InputSensorCalib.tbDIHName.Text = myDefinitions.Aux_Inputs_Strings(7).ToString.TrimEnd
            InputSensorCalib.tbS4DigitalInputName.Text = myDefinitions.Aux_Inputs_Strings(8).ToString.TrimEnd
            ' Slot 9 is not an input name. It fills the profile identifier on the module screen.
            frmModule.tbProfileId.Text = myDefinitions.Aux_Inputs_Strings(9).ToString.TrimEnd
            ' True is reached only after every assignment above, including all ten names, has
            ' finished without an exception.
            Return True
        Catch ex As Exception
            ' The exception is neither rethrown nor reported. Screens filled before the failing
            ' row keep the new values, and later ones keep their earlier contents, so a False
            ' result can leave the screens mixed.
            Return False
        End Try

    End Function
End Module
