Partial Module M_GC600__R1

    ''' <summary>
    ''' Fills every settings screen from column 3 of the first table. Row n holds parameter n,
    ''' and column 5 of Parameter_array_GC600_R1 at row n holds its scale. Returns True only
    ''' when every row loads. Any exception returns False, such as a missing row, a null cell or
    ''' a value a control rejects. Controls set before the failure keep their new values and the
    ''' rest stay untouched.
    ''' </summary>
    Public Function InitControlsFromXML_GC600_R1() As Boolean

        ' Each value goes into its control as soon as it is read, with no staging copy. The first
        ' statement that throws therefore decides how far the screens were updated. Item(3)
        ' returns Object, and the assignments rely on VB's implicit conversions from Object to the
        ' target type, so a cell holding the text "1" converts the same as the number 1, while
        ' text that is not a number throws.
        Try

            ' SelectedIndex takes the stored number directly, so each combo's item order must
            ' match the stored codes. A number at or past the item count throws and the load
            ' returns False.
            frmModule.cbPowerOnMode.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(0).Item(3)
            ' CheckState takes the stored number as the enum value: 0 unchecked, 1 checked, 2
            ' indeterminate. Any other number throws.
            frmModule.chPowerOnLampTest.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3)
            ' Rows 2 to 4 feed three more checkboxes with the same 0, 1, 2 mapping as row 1. No
            ' scale is applied to any CheckState row in this function.
            frmModule.chDeepSleepEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3)
            frmModule.chHistogramEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(3).Item(3)
            frmModule.chAutoClearWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3)
            ' Row 5 selects the language by position. Inserting a new language anywhere but the
            ' end of the combo would shift the meaning of every stored code after it.
            frmModule.cbLanguage.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3)
            ' Stored values are scaled integers. The display value is the stored value divided
            ' by column 5 of the parameter table for the same row, so a stored 250 with a
            ' scale of 10 shows 25. Convert.ToUInt16 rounds to the nearest whole number, with
            ' halves going to even, and throws for negatives.
            frmModule.udContrast.Value = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3)) / Parameter_array_GC600_R1(6, 5))
            ' Row 7 sits between the contrast value at row 6 and the communication rows that start
            ' at row 8. It uses the plain CheckState mapping with no scale.
            frmModule.chPowerSaveMode.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3)

            ' The communication rows run from 8 to 11: mode, slave address, baud rate and parity.
            ' Mode, baud rate and parity are plain indexes, and only the address goes through the
            ' scale table.
            frmModule.cbCommMode.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3)
            ' The slave address is rounded to a whole number the same way and written to the
            ' control's Text, not its Value.
            frmModule.udMBSlave.Text = CType(Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3)) / Parameter_array_GC600_R1(9, 5)), UInt32)
            ' The row for the baud rate is not a literal. It is whatever row number
            ' NumberOfAuxiliaryStings holds when this runs. A value at or past the row count
            ' throws, and the load returns False.
            frmModule.cbMBBaudrate.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3)
            ' Parity is read from row 11 by index, like the communication mode.
            frmModule.cbParityBit.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3)


            ' The same variable holds the packed start time for both schedules. It is overwritten
            ' from row 21 before schedule 2 splits it, so nothing from schedule 1 carries over.
            Dim unInt32Time As System.UInt32
            Dim IntHoursSch1 As Integer
            Dim IntMinutesSch1 As Integer
            ' Declared as UInt32. Each half is converted to UInt16 only when it is written to a
            ' control.
            Dim uInt16DurationSch1 As System.UInt32

            Dim IntHoursSch2 As Integer
            Dim IntMinutesSch2 As Integer
            ' The same UInt32 holder is used for schedule 2's packed duration from row 22.
            Dim uInt16DurationSch2 As System.UInt32

            ' Time + Duration Sch 1 and 2
            frmModule.cbSchedEnable1.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3)
            ' Must stay before the occurrence check below, which tests the item this line
            ' selects.
            frmModule.cbShedOccur1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3)
            ' The day row is read only when the occurrence text is exactly "Weekly" or
            ' "Monthly". For "Daily", or any text matching neither, row 14 is ignored and the
            ' day controls keep what they showed before.
            If (Not (frmModule.cbShedOccur1.SelectedItem = "Daily")) Then
                ' If the stored occurrence is -1, the combo has no selection and SelectedItem is
                ' Nothing. VB compares Nothing as an empty string, so the outer test passes,
                ' neither inner test matches, and row 14 is skipped.
                If (frmModule.cbShedOccur1.SelectedItem = "Weekly") Then
                    ' The weekday is chosen by index with no scale, unlike the monthly branch. The
                    ' weekday combo's item order must follow the stored day codes.
                    frmModule.cbSchedulerWeekDay1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3)
                ElseIf (frmModule.cbShedOccur1.SelectedItem = "Monthly") Then
                    ' The month day is divided by row 14's scale and rounded by Convert.ToUInt32
                    ' with halves going to even. A quotient of 14.5 shows 14 and 15.5 shows 16.
                    frmModule.udSchedulerMonthDay1.Value = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3)) / Parameter_array_GC600_R1(14, 5))
                End If
            End If
            ' Start time is stored as one HHMM number, so 1430 gives 14 hours and 30 minutes.
            ' Minutes of 60 or more are not rejected; AddMinutes carries them over, so 1275
            ' shows as 13:15. Hours of 24 or more move the picker to a later day.
            unInt32Time = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3)))
            ' Integer division keeps everything above the last two digits as hours. A stored 905
            ' gives 9 and a stored 5 gives 0.
            IntHoursSch1 = CInt(unInt32Time \ 100)
            ' Mod 100 keeps the last two digits, so 905 gives 5 minutes and 5 gives 5 minutes.
            IntMinutesSch1 = CInt(unInt32Time Mod 100)
            Dim tempFormatInfo As New System.Globalization.DateTimeFormatInfo
            tempFormatInfo.TimeSeparator = ":"
            ' Today is the current date at midnight, and the offsets are added to it. Only the
            ' time of day comes from row 15, and the date part is whatever day the load runs on.
            frmModule.dtpSchedulerStartTime1.Value = Today.AddHours(IntHoursSch1).AddMinutes(IntMinutesSch1)

            ' Duration uses the same HHMM packing, so 230 becomes 2 hours and 30 minutes. The
            ' two halves go into separate up-down controls and nothing carries minutes into
            ' hours. A stored 275 gives 75 minutes, which throws if it is above the minutes
            ' control's Maximum.
            uInt16DurationSch1 = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3)))
            ' A stored 1200 gives 12 hours. Convert.ToUInt16 throws for quotients above 65535
            ' before the control's own range check is reached.
            frmModule.udSchedDurationHrs1.Value = Convert.ToUInt16(uInt16DurationSch1 \ 100)
            ' A stored 45 gives 0 hours and 45 minutes, and 1200 gives 0 minutes.
            frmModule.udSchedDurationMins1.Value = Convert.ToUInt16(uInt16DurationSch1 Mod 100)

            ' Row 17 closes schedule 1. Schedule 2 repeats the same six-row layout at rows 18 to
            ' 23, each row 6 higher than its schedule 1 partner.
            frmModule.chSchdLoadEn1.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3)
            frmModule.cbSchedEnable2.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3)
            ' This line must come before the If below, because that test reads the SelectedItem
            ' this assignment produces.
            frmModule.cbShedOccur2.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3)
            If (Not (frmModule.cbShedOccur2.SelectedItem = "Daily")) Then
                If (frmModule.cbShedOccur2.SelectedItem = "Weekly") Then
                    ' Row 20 is the weekday index for schedule 2. It has the same combo-order rule
                    ' as row 14.
                    frmModule.cbSchedulerWeekDay2.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3)
                ElseIf (frmModule.cbShedOccur2.SelectedItem = "Monthly") Then
                    ' Row 20 is divided by its own scale and rounded half to even, as for schedule
                    ' 1.
                    frmModule.udSchedulerMonthDay2.Value = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3)) / Parameter_array_GC600_R1(20, 5))
                End If
            End If
            ' Same HHMM decoding as schedule 1, read from row 21.
            unInt32Time = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(21).Item(3)))
            ' A stored 2359 splits into 23 and 59.
            IntHoursSch2 = CInt(unInt32Time \ 100)
            IntMinutesSch2 = CInt(unInt32Time Mod 100)


            ' As for schedule 1, the date part is the current date and only the time of day comes
            ' from the stored HHMM value.
            frmModule.dtpSchedulerStartTime2.Value = Today.AddHours(IntHoursSch2).AddMinutes(IntMinutesSch2)

            ' Duration for schedule 2, HHMM packed in row 22, with the same rule that each
            ' half must fit its own control.
            uInt16DurationSch2 = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3)))
            ' Hours come from the quotient by 100, so a stored 130 gives 1 hour.
            frmModule.udSchedDurationHrs2.Value = Convert.ToUInt16(uInt16DurationSch2 \ 100)
            ' The remainder gives the minutes, so 130 gives 30.
            frmModule.udSchedDurationMins2.Value = Convert.ToUInt16(uInt16DurationSch2 Mod 100)

            ' Row 23 closes schedule 2. The cyclic mode rows follow at 24 to 26.
            frmModule.chSchdLoadEn2.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3)

            ' cyclic DG Mode ON and OFF times 
            frmModule.cbCyclicDGMode.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3) '  EnableCyclicDGMode
            ' The quotient is rounded to a whole number. With a scale of 10, a stored 125 gives
            ' 12.5 and shows 12, while the unrounded up-down assignments further down keep the
            ' fraction.
            frmModule.udCyclicDGModeOff.Value = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3)) / Parameter_array_GC600_R1(25, 5)) 'CyclicDGModeOff
            ' If row 26's scale is 0, the quotient is infinite or not a number. Convert.ToUInt16
            ' then throws, and the load returns False.
            frmModule.udCyclicDGModeOn.Value = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3)) / Parameter_array_GC600_R1(26, 5)) 'CyclicDGModeOn


            ' The source is chosen by display text from GetStringFromInteger, not by index.
            ' The combo's item order therefore need not follow the stored codes, but an item
            ' is selected only if the returned text equals one of the combo's items.
            DigitalInputs.cbDIASource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3), defines_enum_list.DigitalInput_b)
            ' Polarity, action and activation for input A come from rows 28 to 30 by index. Their
            ' combos' item order is tied to the stored codes, unlike the source combo above.
            DigitalInputs.cbDIAPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3)
            DigitalInputs.cbDIAAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3)
            DigitalInputs.cbDIAActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3)
            ' Here the quotient is not rounded, so any fraction goes into Value. As with every
            ' up-down assignment in this function, a value outside the control's Minimum to
            ' Maximum throws and aborts the load.
            DigitalInputs.udDIADelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3) / Parameter_array_GC600_R1(31, 5)

            ' Input B repeats input A's five-row layout at rows 32 to 36. C, D and E follow the
            ' same pattern, so input k (0 for A) starts at row 27 + 5k.
            DigitalInputs.cbDIBSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3), defines_enum_list.DigitalInput_b)
            DigitalInputs.cbDIBPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3)
            DigitalInputs.cbDIBAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3)
            DigitalInputs.cbDIBActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3)
            ' B's delay is row 36 divided by row 36's scale, unrounded.
            DigitalInputs.udDIBDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3) / Parameter_array_GC600_R1(36, 5)

            ' Input C starts at row 37, which is 27 + 5 × 2.
            DigitalInputs.cbDICSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3), defines_enum_list.DigitalInput_b)
            DigitalInputs.cbDICPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3)
            DigitalInputs.cbDICAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3)
            DigitalInputs.cbDICActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3)
            DigitalInputs.udDICDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3) / Parameter_array_GC600_R1(41, 5)

            ' Input D starts at row 42.
            DigitalInputs.cbDIDSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(42).Item(3), defines_enum_list.DigitalInput_b)
            DigitalInputs.cbDIDPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(43).Item(3)
            DigitalInputs.cbDIDAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(44).Item(3)
            DigitalInputs.cbDIDActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(45).Item(3)
            DigitalInputs.udDIDDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(46).Item(3) / Parameter_array_GC600_R1(46, 5)

            ' Input E starts at row 47.
            DigitalInputs.cbDIESource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(47).Item(3), defines_enum_list.DigitalInput_b)
            DigitalInputs.cbDIEPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(48).Item(3)
            DigitalInputs.cbDIEAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(49).Item(3)
            DigitalInputs.cbDIEActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(50).Item(3)
            ' E's delay at row 51 is the last of the plain digital input rows. The next block
            ' jumps to row 118.
            DigitalInputs.udDIEDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(51).Item(3) / Parameter_array_GC600_R1(51, 5)

            ' Analog Inputs Check! 

            ' LOP  Configuration
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(118).Item(3)
            ' The LOP source is decoded against the same DigitalInput_b list as inputs A to E, so
            ' one text table serves both screens.
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(119).Item(3), defines_enum_list.DigitalInput_b)
            ' Polarity, action and activation for the LOP input come from rows 120 to 122 by
            ' index.
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(120).Item(3)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(121).Item(3)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(122).Item(3)
            ' Rows 118 to 123 configure the LOP input. Its thresholds follow at rows 124 to 128
            ' and its curve at rows 129 to 148.
            InputSensorCalib.udLOPResistiveDIDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(123).Item(3) / Parameter_array_GC600_R1(123, 5)

            ' ET safety
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(52).Item(3)
            ' The engine temperature input uses rows 52 to 57. Its thresholds are at 58 to 62 and
            ' its curve at 63 to 82.
            InputSensorCalib.cbEngineTempDISource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(53).Item(3), defines_enum_list.DigitalInput_b)
            InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(54).Item(3)
            InputSensorCalib.cbEngineTempDIAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(55).Item(3)
            InputSensorCalib.cbEngineTempDIActivation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(56).Item(3)
            ' Row 57 is divided by the scale of the same row.
            InputSensorCalib.udEngineTempDIDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(57).Item(3) / Parameter_array_GC600_R1(57, 5)

            'DIH safety
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(83).Item(3)
            ' The DIH input uses rows 83 to 88. The fuel settings at rows 89 to 97 and the fuel
            ' curve at rows 98 to 117 follow it.
            InputSensorCalib.cbDIHSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(84).Item(3), defines_enum_list.DigitalInput_b)
            InputSensorCalib.cbDIHPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(85).Item(3)
            InputSensorCalib.cbDIHAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(86).Item(3)
            InputSensorCalib.cbDIHActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(87).Item(3)
            ' Row 88 is the DIH delay, divided by row 88's scale.
            InputSensorCalib.udDIHDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(88).Item(3) / Parameter_array_GC600_R1(88, 5)


            ' The S4 settings use rows 149 to 159 and its curve uses rows 160 to 179. Reading them
            ' before the engine temperature thresholds does not matter, because each statement
            ' reads a fixed row and writes its own control.
            InputSensorCalib.cbS4SensorSelection.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(149).Item(3)                    ' S4 INPUT
            InputSensorCalib.cbS4DigitalInputSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(150).Item(3), defines_enum_list.DigitalInput_b)
            InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(151).Item(3)
            InputSensorCalib.cbS4DigitalInputAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(152).Item(3)
            InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(153).Item(3)
            ' Row 154 is written to the delay as stored, with no division by a scale, unlike the
            ' delays of the other inputs.
            InputSensorCalib.udS4DigitalInputDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(154).Item(3)
            InputSensorCalib.chS4ShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(155).Item(3)
            ' Row 156 is divided by the scale stored for row 125, the LOP shutdown threshold's
            ' row. Both thresholds therefore share one scale entry.
            InputSensorCalib.udS4ShutdownThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(156).Item(3) / Parameter_array_GC600_R1(125, 5)
            InputSensorCalib.chS4WarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(157).Item(3)
            ' In the same way, row 158 uses the scale stored for row 127, the LOP warning
            ' threshold's row.
            InputSensorCalib.udS4WarningThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(158).Item(3) / Parameter_array_GC600_R1(127, 5)
            ' Row 159 is the S4 circuit fault action, chosen by index.
            InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(159).Item(3)

            ' The engine temperature thresholds are read after the S4 block, but they sit at rows
            ' 58 to 62, just before the curve at row 63.
            InputSensorCalib.chEngineTempShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(58).Item(3)
            InputSensorCalib.udEngineTempShutdownThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(59).Item(3) / Parameter_array_GC600_R1(59, 5)
            InputSensorCalib.chEngineTempWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(60).Item(3)
            InputSensorCalib.udEngineTempWarningThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(61).Item(3) / Parameter_array_GC600_R1(61, 5)
            ' Row 62 is the circuit fault action for engine temperature, by index.
            InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(62).Item(3)


            ' FLS safety
            InputSensorCalib.chFlsShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(89).Item(3)
            ' Row 90 is the fuel shutdown threshold, divided by its own scale and left unrounded.
            InputSensorCalib.udFuelShutThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(90).Item(3) / Parameter_array_GC600_R1(90, 5)
            InputSensorCalib.chFlsWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(91).Item(3)
            InputSensorCalib.udFuelNotThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(92).Item(3) / Parameter_array_GC600_R1(92, 5)
            ' Row 93 is the fuel capacity. Like every up-down here, the quotient must lie between
            ' the control's Minimum and Maximum.
            InputSensorCalib.udFuelCap.Value = frmMain.FileSavingDataSet.Tables(0).Rows(93).Item(3) / Parameter_array_GC600_R1(93, 5)
            InputSensorCalib.chFuelTheftAlarm.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(94).Item(3)
            ' Row 95 is the theft threshold, read alongside the theft alarm checkbox at row 94.
            InputSensorCalib.udFuelTheftTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(95).Item(3) / Parameter_array_GC600_R1(95, 5)
            InputSensorCalib.cbFuelAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(96).Item(3)
            ' Rows 96 and 97 close the fuel settings, and both are plain indexes.
            InputSensorCalib.cbFlsReference.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(97).Item(3)

            ' LOP setup
            InputSensorCalib.chLOPShutDownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(124).Item(3)
            ' Row 125's scale serves both this control and the S4 shutdown threshold above.
            InputSensorCalib.udLOPShutDownThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(125).Item(3) / Parameter_array_GC600_R1(125, 5)
            InputSensorCalib.chLOPLevelWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(126).Item(3)
            InputSensorCalib.udLOPWarningThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(127).Item(3) / Parameter_array_GC600_R1(127, 5)
            ' Row 128 is the LOP circuit fault action, the last row before the LOP curve starts at
            ' row 129.
            InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(128).Item(3)

            ' Each curve has ten points stored as interleaved x,y pairs: x at base + 2i and y
            ' at base + 2i + 1. The bases are 129 for LOP (rows 129–148), 63 for ET (63–82),
            ' 98 for FLS (98–117) and 160 for S4 (160–179). For i = 9 the LOP pair is rows 147
            ' and 148.
            For i = 0 To 9

                ' X values are taken without a scale and rounded to a whole number through
                ' UInt16. A negative value or one above 65535 throws and fails the load.
                InputSensorCalib.tbLOPx(i).Text = CUInt(Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(129 + 2 * i).Item(3))))
                ' The y value is a Double quotient and is not rounded. A stored 25 with a scale of
                ' 10 becomes 2.5, and the fraction stays in the text box.
                InputSensorCalib.tbLOPy(i).Text = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(130 + 2 * i).Item(3)) / Parameter_array_GC600_R1(130 + 2 * i, 5))
                ' Engine temperature x values sit at rows 63, 65 and so on up to 81, and are
                ' rounded through UInt16 like the LOP x values.
                InputSensorCalib.tbETx(i).Text = CUInt(Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(63 + 2 * i).Item(3))))
                ' Engine temperature y values are not divided by a scale. The stored value
                ' carries an offset of 273, so a stored 363 is shown as 90.
                InputSensorCalib.tbETy(i).Text = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(64 + 2 * i).Item(3)) - 273)
                ' Fuel curve x values sit at rows 98 to 116, stepping by 2.
                InputSensorCalib.tbFLSx(i).Text = CUInt(Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(98 + 2 * i).Item(3))))
                ' Fuel curve y values sit at rows 99 to 117, each divided by the scale of its own
                ' row.
                InputSensorCalib.tbFLSy(i).Text = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(99 + 2 * i).Item(3)) / Parameter_array_GC600_R1(99 + 2 * i, 5))
                ' S4 points divide both x and y by their scale and round neither, so
                ' fractional x values are kept. These texts follow the current culture's
                ' decimal separator, as do the y texts above.
                InputSensorCalib.tbS4x(i).Text = ((frmMain.FileSavingDataSet.Tables(0).Rows(160 + 2 * i).Item(3)) / Parameter_array_GC600_R1(160 + (2 * i), 5)).ToString
                ' S4 y values sit at rows 161 to 179. With a scale of 10, a stored 5 gives 0.5.
                InputSensorCalib.tbS4y(i).Text = ((frmMain.FileSavingDataSet.Tables(0).Rows(161 + 2 * i).Item(3)) / Parameter_array_GC600_R1(161 + (2 * i), 5)).ToString

            Next

            ' Digital Outputes

            frmOutputs.cbDOASource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(180).Item(3), defines_enum_list.DigitalOutput_b)
            ' Output k has its source at row 180 + 2k and its polarity at row 181 + 2k, for k = 0
            ' (A) to 5 (F). Sources are matched by text from the DigitalOutput_b list and
            ' polarities by index.
            frmOutputs.cbDOBSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(182).Item(3), defines_enum_list.DigitalOutput_b)
            frmOutputs.cbDOCSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(184).Item(3), defines_enum_list.DigitalOutput_b)
            frmOutputs.cbDODSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(186).Item(3), defines_enum_list.DigitalOutput_b)
            frmOutputs.cbDOESource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(188).Item(3), defines_enum_list.DigitalOutput_b)
            frmOutputs.cbDOFSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(190).Item(3), defines_enum_list.DigitalOutput_b)


            ' All six sources are set before any polarity. Each line still reads its own fixed
            ' row, so this order does not change which values load.
            frmOutputs.cbDOAPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(181).Item(3)
            frmOutputs.cbDOBPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(183).Item(3)
            frmOutputs.cbDOCPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(185).Item(3)
            frmOutputs.cbDODPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3)
            frmOutputs.cbDOEPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(189).Item(3)
            frmOutputs.cbDOFPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(191).Item(3)

            ' Timers
            frmTimers.udCrankTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(192).Item(3) / Parameter_array_GC600_R1(192, 5)
            ' Rows 192 to 209 form one timer block. Each control takes row r divided by the scale
            ' at row r, unrounded, with the exception of rows 202 and 203 noted below.
            frmTimers.udCrankRest.Value = frmMain.FileSavingDataSet.Tables(0).Rows(193).Item(3) / Parameter_array_GC600_R1(193, 5)
            frmTimers.udManStartDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(194).Item(3) / Parameter_array_GC600_R1(194, 5)
            frmTimers.udAutoStartDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(195).Item(3) / Parameter_array_GC600_R1(195, 5)
            frmTimers.udMonOn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(196).Item(3) / Parameter_array_GC600_R1(196, 5)
            ' Rows 196 to 198 hold the monitoring-on and the two transfer timers, with the same
            ' division by their own scales.
            frmTimers.udMainsTrans.Value = frmMain.FileSavingDataSet.Tables(0).Rows(197).Item(3) / Parameter_array_GC600_R1(197, 5)
            frmTimers.udGenTrans.Value = frmMain.FileSavingDataSet.Tables(0).Rows(198).Item(3) / Parameter_array_GC600_R1(198, 5)
            ' Rows 199 to 201 follow in table order: warm-up, return delay and cool-down.
            frmTimers.udWarmUpDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(199).Item(3) / Parameter_array_GC600_R1(199, 5)
            frmTimers.udReturnDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(200).Item(3) / Parameter_array_GC600_R1(200, 5)
            frmTimers.udCoolTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(201).Item(3) / Parameter_array_GC600_R1(201, 5)
            ' Row 203 goes to udStopSol and row 202 to udFailStop, the reverse of the
            ' statement order. The row number alone decides which control gets which value.
            frmTimers.udStopSol.Value = frmMain.FileSavingDataSet.Tables(0).Rows(203).Item(3) / Parameter_array_GC600_R1(203, 5)
            frmTimers.udFailStop.Value = frmMain.FileSavingDataSet.Tables(0).Rows(202).Item(3) / Parameter_array_GC600_R1(202, 5)
            ' After the swapped pair at rows 202 and 203, the block resumes in order at row 204.
            frmTimers.udTransTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(204).Item(3) / Parameter_array_GC600_R1(204, 5)
            frmTimers.udPowerSave.Value = frmMain.FileSavingDataSet.Tables(0).Rows(205).Item(3) / Parameter_array_GC600_R1(205, 5)
            frmTimers.udPageDisplay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(206).Item(3) / Parameter_array_GC600_R1(206, 5)
            frmTimers.udDeepSleep.Value = frmMain.FileSavingDataSet.Tables(0).Rows(207).Item(3) / Parameter_array_GC600_R1(207, 5)
            frmTimers.udAudAlarm.Value = frmMain.FileSavingDataSet.Tables(0).Rows(208).Item(3) / Parameter_array_GC600_R1(208, 5)
            ' Row 209 is the last timer row. The generator settings start at row 210.
            frmTimers.udTestMode.Value = frmMain.FileSavingDataSet.Tables(0).Rows(209).Item(3) / Parameter_array_GC600_R1(209, 5)

            ' Generator
            If frmMain.FileSavingDataSet.Tables(0).Rows(210).Item(3) = 1 Then
                ' Only a value equal to 1 selects Yes. A 0, a 2 or any other number selects No.
                ' Both radio buttons are set explicitly in each branch.
                frmGenerator.rbAltFitYes.Checked = True
                frmGenerator.rbAltFitNo.Checked = False
            Else
                frmGenerator.rbAltFitYes.Checked = False
                frmGenerator.rbAltFitNo.Checked = True
            End If


            ' Rows 211 and 212 pick the pole count and AC system by index.
            frmGenerator.cbPoles.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(211).Item(3)
            frmGenerator.cbACSys.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(212).Item(3)

            ' Rows 213 and 214 hold the load voltage and frequency, each divided by its own scale.
            frmGenerator.udLoadVolt.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(213).Item(3)) / Parameter_array_GC600_R1(213, 5)
            frmGenerator.udLoadFreq.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(214).Item(3)) / Parameter_array_GC600_R1(214, 5)
            ' Row 215 enables phase reversal detection. Row 216 picks its action by index.
            frmGenerator.chAltPhRevDetection.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(215).Item(3)
            frmGenerator.cbDGPhaseRotAct.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(216).Item(3)
            ' Although its name starts with cb, this control is set through CheckState, so row 217
            ' must hold 0, 1 or 2.
            frmGenerator.cbLMAutoLoadTfr.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(217).Item(3)

            ' Generator voltage and frequency protections use rows 218 to 233 in pairs. The enable
            ' is at an even row and its threshold at the next odd row, in the order UV shutdown,
            ' UV warning, OV shutdown, OV warning, then the same four for frequency.
            frmGenerator.chUVShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(218).Item(3)
            frmGenerator.udUVShutTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(219).Item(3)) / Parameter_array_GC600_R1(219, 5)
            frmGenerator.chUVWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(220).Item(3)
            frmGenerator.udUVWarTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(221).Item(3)) / Parameter_array_GC600_R1(221, 5)

            ' Overvoltage shutdown is at rows 222 and 223, and the warning at rows 224 and 225.
            frmGenerator.chOVShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(222).Item(3)
            frmGenerator.udOVShutTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(223).Item(3)) / Parameter_array_GC600_R1(223, 5)
            frmGenerator.chOVWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(224).Item(3)
            frmGenerator.udOVWarTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(225).Item(3)) / Parameter_array_GC600_R1(225, 5)


            ' Underfrequency starts at row 226, following the same even/odd pairing.
            frmGenerator.chUFShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(226).Item(3)
            frmGenerator.udUFShutTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(227).Item(3)) / Parameter_array_GC600_R1(227, 5)
            frmGenerator.chUFWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(228).Item(3)
            frmGenerator.udUFWarTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(229).Item(3)) / Parameter_array_GC600_R1(229, 5)
            ' Overfrequency shutdown is at rows 230 and 231, and the warning at rows 232 and 233.
            frmGenerator.chOFShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(230).Item(3)
            frmGenerator.udOFShutTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(231).Item(3)) / Parameter_array_GC600_R1(231, 5)
            frmGenerator.chOFWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(232).Item(3)
            frmGenerator.udOFWarTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(233).Item(3)) / Parameter_array_GC600_R1(233, 5)


            ' The current transformer settings use rows 234 to 239. The action at row 235 and the
            ' location at row 239 are indexes, and the rest are scaled.
            frmGenerator.udCTPri.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(234).Item(3)) / Parameter_array_GC600_R1(234, 5)
            frmGenerator.cbOCAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(235).Item(3)
            frmGenerator.udOCTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(236).Item(3)) / Parameter_array_GC600_R1(236, 5)
            frmGenerator.udOCDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(237).Item(3)) / Parameter_array_GC600_R1(237, 5)
            ' Row 238 is the CT calibration factor, divided by its own scale and unrounded, so
            ' fractional factors survive.
            frmGenerator.udCTCalibFac.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(238).Item(3)) / Parameter_array_GC600_R1(238, 5)
            frmGenerator.cbCTLocation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(239).Item(3)

            ' The load settings use rows 240 to 248: rating, overload action, threshold and delay,
            ' then unbalance action, threshold and delay, then the external overload trip.
            frmGenerator.udGenRate.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(240).Item(3) / Parameter_array_GC600_R1(240, 5))
            frmGenerator.cbOLAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(241).Item(3)
            frmGenerator.udLoadMonTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(242).Item(3) / Parameter_array_GC600_R1(242, 5))
            frmGenerator.udOLDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(243).Item(3) / Parameter_array_GC600_R1(243, 5))
            frmGenerator.cbLoadUnbalAction1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(244).Item(3)
            frmGenerator.udLoadUnbalTh1.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(245).Item(3) / Parameter_array_GC600_R1(245, 5))
            frmGenerator.udLoadUnbalDelay1.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(246).Item(3) / Parameter_array_GC600_R1(246, 5))
            ' Row 247 enables the external overload trip, and row 248 holds its threshold.
            frmGenerator.chExtOLTripEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(247).Item(3)
            frmGenerator.udExtOLTripThresh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(248).Item(3) / Parameter_array_GC600_R1(248, 5))

            ' Mains 
            frmMains.chMainsMonEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(249).Item(3)
            ' The mains settings use rows 249 to 265. Rows 249 to 253 are the general switches and
            ' selections, with the system type and phase rotation action read by index.
            frmMains.cbMainsSys11.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(250).Item(3)
            frmMains.cbMainsPhRevDetection.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(251).Item(3)
            frmMains.cbMainsPhaseRotAct.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(252).Item(3)
            frmMains.chMainsPartialHealthyDetect.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(253).Item(3)

            ' Each mains protection is three rows: an enable, a trip value and a return value.
            ' They start at rows 254, 257, 260 and 263.
            frmMains.chUVEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(254).Item(3)
            frmMains.udUVTrip.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(255).Item(3) / Parameter_array_GC600_R1(255, 5))
            frmMains.udUVReturn.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(256).Item(3) / Parameter_array_GC600_R1(256, 5))

            frmMains.chOVEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(257).Item(3)
            ' This line has no outer parentheses, but the result is the same Double quotient of
            ' row 258 by its scale.
            frmMains.udOVTrip.Value = frmMain.FileSavingDataSet.Tables(0).Rows(258).Item(3) / Parameter_array_GC600_R1(258, 5)
            frmMains.udOVReturn.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(259).Item(3) / Parameter_array_GC600_R1(259, 5))

            frmMains.chUFEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(260).Item(3)
            frmMains.udUFTrip.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(261).Item(3) / Parameter_array_GC600_R1(261, 5))
            frmMains.udUFReturn.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(262).Item(3) / Parameter_array_GC600_R1(262, 5))


            frmMains.chOFEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(263).Item(3)
            frmMains.udOFTrip.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(264).Item(3) / Parameter_array_GC600_R1(264, 5))
            frmMains.udOFReturn.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(265).Item(3) / Parameter_array_GC600_R1(265, 5))

            ' engine
            frmEngine.udStartAttempts.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(266).Item(3))
            ' The engine rows run from 266 to 297. Row 266, just above, goes into the start
            ' attempts without a scale, so its stored value must already lie in the control's
            ' range.
            frmEngine.chDisOil.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(267).Item(3)
            frmEngine.udDisOilTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(268).Item(3) / Parameter_array_GC600_R1(268, 5))
            frmEngine.chPresMonStartSwitch.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(269).Item(3)
            frmEngine.chPresMonStartSensor.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(270).Item(3)
            frmEngine.chDisOilSwitch.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(271).Item(3)
            ' Rows 267 to 272 hold the oil pressure disconnect settings. The threshold and
            ' transfer time are scaled, and the switches are CheckState values.
            frmEngine.udPresTranTime.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(272).Item(3) / Parameter_array_GC600_R1(272, 5))

            ' Rows 273 and 274 are the crank disconnect frequency and speed, each divided by its
            ' own scale.
            frmEngine.udDisFreq.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(273).Item(3) / Parameter_array_GC600_R1(273, 5))
            frmEngine.udDisSpeed.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(274).Item(3) / Parameter_array_GC600_R1(274, 5))
            frmEngine.cbChrgAltVolten.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(275).Item(3)
            frmEngine.udChrgAltVoltThresh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(276).Item(3) / Parameter_array_GC600_R1(276, 5))
            ' Row 277 picks the speed source by index. The tooth count at row 278 follows it.
            frmEngine.cbEngineSpeed.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(277).Item(3)
            frmEngine.udTeeth.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(278).Item(3) / Parameter_array_GC600_R1(278, 5))

            frmEngine.udWpointFreq.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(279).Item(3) / Parameter_array_GC600_R1(279, 5))

            ' Rows 280 to 285 hold the underspeed enable, threshold and delay, then the overspeed
            ' threshold, delay and second limit.
            frmEngine.chUSShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(280).Item(3)
            frmEngine.udUSShutTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(281).Item(3) / Parameter_array_GC600_R1(281, 5))
            frmEngine.udUSShutDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(282).Item(3) / Parameter_array_GC600_R1(282, 5))
            frmEngine.udOSShutTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(283).Item(3) / Parameter_array_GC600_R1(283, 5))
            frmEngine.udOSShutDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(284).Item(3) / Parameter_array_GC600_R1(284, 5))
            frmEngine.udOvrSpdLmit2.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(285).Item(3) / Parameter_array_GC600_R1(285, 5))

            ' The low battery, high battery and charge alternator checks each use three rows: an
            ' action index, then a threshold and a delay divided by their scales.
            frmEngine.cbLowBatAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(286).Item(3)
            frmEngine.udLowBatTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(287).Item(3) / Parameter_array_GC600_R1(287, 5))
            frmEngine.udLowBatDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(288).Item(3) / Parameter_array_GC600_R1(288, 5))

            frmEngine.cbHighBatAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(289).Item(3)
            frmEngine.udHighBatTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(290).Item(3) / Parameter_array_GC600_R1(290, 5))
            frmEngine.udHighBatDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(291).Item(3) / Parameter_array_GC600_R1(291, 5))

            frmEngine.cbCAAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(292).Item(3)
            frmEngine.udCAFailTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(293).Item(3) / Parameter_array_GC600_R1(293, 5))
            frmEngine.udCADelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(294).Item(3) / Parameter_array_GC600_R1(294, 5))
            ' Preheat uses rows 295 to 297: time, temperature enable and temperature.
            frmEngine.udPHTime.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(295).Item(3) / Parameter_array_GC600_R1(295, 5))
            frmEngine.chPHTempEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(296).Item(3)
            frmEngine.udPHTemp.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(297).Item(3) / Parameter_array_GC600_R1(297, 5))

            ' Convert.ToDateTime reads DateStr through this format info. It is parsed day first
            ' with "/" as the separator, whatever the machine's culture.
            Dim formatInfoDate As New System.Globalization.DateTimeFormatInfo
            formatInfoDate.ShortDatePattern = "dd/MM/yyyy"
            formatInfoDate.DateSeparator = "/"

            ' Day, Month and Year are Doubles. A scale that leaves a fraction would put a decimal
            ' point into DateStr, and the parse would throw.
            Dim Day As Double
            Dim Month As Double
            Dim Year As Double
            Dim DateStr As String

            ' The maintenance due date comes from three rows: day (300), month (301) and year
            ' (302), each divided by its own scale.
            Day = frmMain.FileSavingDataSet.Tables(0).Rows(300).Item(3) / Parameter_array_GC600_R1(300, 5)
            ' Month is row 301 over its scale, and Year is row 302 over its scale.
            Month = frmMain.FileSavingDataSet.Tables(0).Rows(301).Item(3) / Parameter_array_GC600_R1(301, 5)
            Year = frmMain.FileSavingDataSet.Tables(0).Rows(302).Item(3) / Parameter_array_GC600_R1(302, 5)

            ' The parts are joined as day/month/year to match the dd/MM/yyyy pattern used for
            ' parsing, so day 7 and month 3 give "7/3/" followed by the year. A day of 0, a
            ' month of 13 or a day past the month's end makes Convert.ToDateTime throw, and
            ' the load returns False.
            DateStr = Day & "/" & Month & "/" & Year

            ' The parsed value is midnight on that date. The picker's own MinDate and MaxDate
            ' still apply, and a date outside them throws.
            frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(DateStr, formatInfoDate)
            ' Rows 298 and 299 come before the date rows in the table but are read after the date
            ' has been set.
            frmMaintenance.cbMnanceAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(298).Item(3)

            ' Row 299 is the maintenance hours value, divided by its own scale.
            frmMaintenance.udMnanceHrsValue.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(299).Item(3) / Parameter_array_GC600_R1(299, 5))

            ' Governor
            frmGovernor.cbGovActApp.SelectedIndex = (frmMain.FileSavingDataSet.Tables(0).Rows(303).Item(3))
            ' The governor rows run from 303 to 330. Row 303 picks the actuator application by
            ' index, and row 304 is a scaled speed.
            frmGovernor.udActSpeed1.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(304).Item(3) / Parameter_array_GC600_R1(304, 5))
            frmGovernor.cbActDir1.SelectedIndex = (frmMain.FileSavingDataSet.Tables(0).Rows(305).Item(3))
            ' Row 312 belongs to cbSetSpeedSel1 even though it is read among rows 305–307.
            ' udDroop1 then takes row 313.
            frmGovernor.cbSetSpeedSel1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(312).Item(3)
            ' Row 306 goes into the crank boost unscaled, so its stored value must already fit the
            ' control's range.
            frmGovernor.udCrankBoost1.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(306).Item(3))
            frmGovernor.udInitLowSpdDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(307).Item(3) / Parameter_array_GC600_R1(307, 5))
            frmGovernor.udInitLowSpd.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(308).Item(3) / Parameter_array_GC600_R1(308, 5))
            frmGovernor.udPidTrigSpd.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(309).Item(3) / Parameter_array_GC600_R1(309, 5))
            frmGovernor.udRampUpTime.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(310).Item(3) / Parameter_array_GC600_R1(310, 5))
            frmGovernor.udPIDOnTime.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(311).Item(3) / Parameter_array_GC600_R1(311, 5))
            frmGovernor.udDroop1.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(313).Item(3) / Parameter_array_GC600_R1(313, 5))

            ' The generator controller settings use rows 314 to 321: set speed, Kp, Ki, Kd,
            ' dither, trigger, load factor and unload factor.
            frmGovernor.udGenSetSpeed.Value = ((frmMain.FileSavingDataSet.Tables(0).Rows(314).Item(3)) / Parameter_array_GC600_R1(314, 5))
            frmGovernor.udGenPIDKp.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(315).Item(3) / Parameter_array_GC600_R1(315, 5))
            frmGovernor.udGenPIDKi.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(316).Item(3) / Parameter_array_GC600_R1(316, 5))
            frmGovernor.udGenPIDKd.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(317).Item(3) / Parameter_array_GC600_R1(317, 5))
            frmGovernor.udGenDither.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(318).Item(3) / Parameter_array_GC600_R1(318, 5))
            frmGovernor.udGenGSTrigger.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(319).Item(3) / Parameter_array_GC600_R1(319, 5))
            frmGovernor.udGenLoadFact.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(320).Item(3) / Parameter_array_GC600_R1(320, 5))
            frmGovernor.udGenUnloadFact.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(321).Item(3) / Parameter_array_GC600_R1(321, 5))
            ' The engine controller uses the same eight-row layout at rows 322 to 329, each row 8
            ' above its generator partner.
            frmGovernor.udEngSetSpeed.Value = ((frmMain.FileSavingDataSet.Tables(0).Rows(322).Item(3)) / Parameter_array_GC600_R1(322, 5))
            frmGovernor.udEngPIDKp.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(323).Item(3) / Parameter_array_GC600_R1(323, 5))
            frmGovernor.udEngPIDKi.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(324).Item(3) / Parameter_array_GC600_R1(324, 5))
            frmGovernor.udEngPIDKd.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(325).Item(3) / Parameter_array_GC600_R1(325, 5))
            frmGovernor.udEngDither.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(326).Item(3) / Parameter_array_GC600_R1(326, 5))
            frmGovernor.udEngGSTrigger.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(327).Item(3) / Parameter_array_GC600_R1(327, 5))
            frmGovernor.udEngLoadFact.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(328).Item(3) / Parameter_array_GC600_R1(328, 5))
            frmGovernor.udEngUnloadFact.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(329).Item(3) / Parameter_array_GC600_R1(329, 5))
            ' Row 330 is the last numeric row read. The input names start at row 332.
            frmGovernor.udRunSteps.Value = ((frmMain.FileSavingDataSet.Tables(0).Rows(330).Item(3) / Parameter_array_GC600_R1(330, 5)))


            ' All ten buffers are reset before any is filled, so a short name never sits on top of
            ' a longer name from an earlier load.
            For i = 0 To 9
                ' Aux_Inputs_Strings32 is declared outside this function. All ten buffers are
                ' reset to 32 spaces before any is filled, so no text from an earlier load
                ' survives in the padding.
                Aux_Inputs_Strings32(i) = "                                "

            Next

            ' Both variables are reused by the ten name blocks below, and each block overwrites
            ' them before use.
            Dim textString As String : Dim StartPosition As Integer

            ' Names come from rows 332 to 341 as plain text and do not go through the scale
            ' table.
            textString = frmMain.FileSavingDataSet.Tables(0).Rows(332).Item(3).ToString
            ' Start column for centring is 16 minus half the name length, and CInt rounds
            ' halves to even. A 5-character name gives CInt(2.5) = 2 and starts at 14. A
            ' 7-character name gives CInt(3.5) = 4 and starts at 12. A 6-character name starts
            ' at 13 and ends at 18.
            StartPosition = CInt((textString.Length / 2))

            ' A 1-character name gives CInt(0.5) = 0, so it starts at column 16.
            StartPosition = 16 - StartPosition
            ' Removing exactly as many spaces as the name is long, then inserting the name,
            ' keeps the buffer at 32 characters. Names up to 32 characters fit. A 33-character
            ' name gives a start of 0, Remove runs past the end and throws, and the whole load
            ' returns False.
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Remove((StartPosition), textString.Length)
            ' An empty name gives a start of 16, removes nothing and inserts nothing, so the
            ' buffer stays all spaces. A null cell converts through ToString to an empty string,
            ' so it loads as an empty name rather than failing.
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Insert((StartPosition), textString)

            ' Each block repeats the same centring, with row 332 + k going into buffer k. Row 333
            ' goes into buffer 1, which becomes input B's name.
            textString = frmMain.FileSavingDataSet.Tables(0).Rows(333).Item(3).ToString
            StartPosition = CInt((textString.Length / 2))

            StartPosition = 16 - StartPosition
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Remove((StartPosition), textString.Length)
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Insert((StartPosition), textString)

            ' Row 334 goes into buffer 2, which becomes input C's name.
            textString = frmMain.FileSavingDataSet.Tables(0).Rows(334).Item(3).ToString
            StartPosition = CInt((textString.Length / 2))

            StartPosition = 16 - StartPosition
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Remove((StartPosition), textString.Length)
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Insert((StartPosition), textString)

            ' Row 335 goes into buffer 3, which becomes input D's name.
            textString = frmMain.FileSavingDataSet.Tables(0).Rows(335).Item(3).ToString
            StartPosition = CInt((textString.Length / 2))

            StartPosition = 16 - StartPosition
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Remove((StartPosition), textString.Length)
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Insert((StartPosition), textString)

            ' Row 336 goes into buffer 4, which becomes input E's name.
            textString = frmMain.FileSavingDataSet.Tables(0).Rows(336).Item(3).ToString
            StartPosition = CInt((textString.Length / 2))

            StartPosition = 16 - StartPosition
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Remove((StartPosition), textString.Length)
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Insert((StartPosition), textString)

            ' Row 337 goes into buffer 5, which becomes the DIF input's name.
            textString = frmMain.FileSavingDataSet.Tables(0).Rows(337).Item(3).ToString
            StartPosition = CInt((textString.Length / 2))

            StartPosition = 16 - StartPosition
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Remove((StartPosition), textString.Length)
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Insert((StartPosition), textString)

            ' Row 338 goes into buffer 6, which becomes the engine temperature input's name.
            textString = frmMain.FileSavingDataSet.Tables(0).Rows(338).Item(3).ToString
            StartPosition = CInt((textString.Length / 2))

            StartPosition = 16 - StartPosition
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Remove((StartPosition), textString.Length)
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Insert((StartPosition), textString)

            ' Row 339 goes into buffer 7, which becomes the DIH input's name.
            textString = frmMain.FileSavingDataSet.Tables(0).Rows(339).Item(3).ToString
            StartPosition = CInt((textString.Length / 2))

            StartPosition = 16 - StartPosition
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Remove((StartPosition), textString.Length)
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Insert((StartPosition), textString)

            ' Row 340 goes into buffer 8, which becomes the S4 input's name.
            textString = frmMain.FileSavingDataSet.Tables(0).Rows(340).Item(3).ToString
            StartPosition = CInt((textString.Length / 2))

            StartPosition = 16 - StartPosition
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Remove((StartPosition), textString.Length)
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Insert((StartPosition), textString)

            ' Row 341 goes into buffer 9, which becomes the profile id.
            textString = frmMain.FileSavingDataSet.Tables(0).Rows(341).Item(3).ToString
            StartPosition = CInt((textString.Length / 2))

            StartPosition = 16 - StartPosition
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Remove((StartPosition), textString.Length)
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Insert((StartPosition), textString)


            ' TrimEnd strips only the trailing padding, so the leading spaces from the
            ' centring stay in the text box. A 3-character name starts at column 14 and is
            ' shown after 14 spaces.
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings32(0).ToString.TrimEnd
            ' The name text boxes are written only after all ten buffers are built. A name that
            ' throws during centring therefore leaves every name box unchanged. An all-space
            ' buffer trims to an empty string.
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings32(1).ToString.TrimEnd
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings32(2).ToString.TrimEnd
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings32(3).ToString.TrimEnd
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings32(4).ToString.TrimEnd
            ' Buffers 5 to 8 (rows 337 to 340) name the inputs on the sensor screen, and
            ' buffer 9 (row 341) is the profile id. The order of rows 332 to 341 must match
            ' this list.
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings32(5).ToString.TrimEnd
            ' Buffer 6 fills the engine temperature input's name box.
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings32(6).ToString.TrimEnd
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings32(7).ToString.TrimEnd
            InputSensorCalib.tbS4DigitalInputName.Text = Aux_Inputs_Strings32(8).ToString.TrimEnd
            ' The profile id gets the same centring and trimming as the input names, so it can
            ' also start with spaces.
            frmModule.tbProfileId.Text = Aux_Inputs_Strings32(9).ToString.TrimEnd

            ' This is reached only when every statement above has completed. There is no
            ' partial-success result.
            Return True

        Catch ex As Exception
            ' This catches every exception type, including conversion overflows and control range
            ' errors. The caught exception is not read, so only the False result reaches the
            ' caller.
            Return False

        End Try

    End Function

End Module
