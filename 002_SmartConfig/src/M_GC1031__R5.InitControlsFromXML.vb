Partial Module M_GC1031__R5


    ''' <summary>
    ''' Fills the configuration screens from table 0 of FileSavingDataSet, taking each value from
    ''' column 3 of a fixed row position. The row numbers are purely positional. If a file's rows
    ''' are shifted, values land in the wrong controls with no error, as long as they still fit.
    ''' Returns True only when every assignment succeeded.
    ''' </summary>
    Public Function InitControlsFromXML_GC1031_R5() As Boolean

        ' TextIndex is the counter shared by every ten-step loop below: the sensor curves, the
        ' three S4 curve branches and the name buffer reset. Each For statement sets it back to 0,
        ' so no loop depends on the value an earlier loop left behind.
        Dim TextIndex As Integer

        ' Any exception in any row ends the load at that point. Causes include a missing row, a
        ' DBNull or non-numeric cell, a list index out of range, a number outside a
        ' NumericUpDown's Minimum and Maximum, or a CheckState outside 0 to 2. Controls set before
        ' that row keep the file's values and the rest keep what they had. Nothing is rolled back.
        Try

            'Module Settings
            frmModule.cbPowerOnMode.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(0).Item(3)
            ' CheckState takes the stored number as Unchecked 0, Checked 1 or Indeterminate 2. Any
            ' other number throws and fails the load.
            frmModule.chPowerOnLampTest.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3)
            ' Rows 2 to 4 feed three more check boxes on frmModule in turn, each under the same
            ' CheckState rule as row 1, so each cell must hold 0, 1 or 2.
            frmModule.chDeepSleepEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3)
            frmModule.chHistogramEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(3).Item(3)
            frmModule.chAutoClearWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3)
            ' SelectedIndex accepts -1 to clear the selection or a position within the list.
            ' Anything else throws and fails the load.
            frmModule.cbLanguage.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3)
            ' Stored values are raw numbers, and dividing by column 5 of Parameter_array_GC1031_R5
            ' for the same row gives the displayed value. For example a stored 250 with a divisor
            ' of 10 shows as 25. Convert.ToUInt16 rounds to the nearest whole number, with halves
            ' going to even, and throws for negatives or values above 65535.
            frmModule.udContrast.Value = System.Convert.ToUInt16(System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3)) / Parameter_array_GC1031_R5(6, 5))
            ' Row 7 goes back to a check box after the scaled contrast at row 6. The module rows
            ' mix list positions, check states and scaled numbers, and the type of each target
            ' control decides which conversion rule applies to its row.
            frmModule.chPowerSaveMode.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3)
            ' cbCommMode reads row 8 as a plain list position with no scaling. It is set before
            ' the slave address and baud rate rows that follow it.
            frmModule.cbCommMode.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3)
            ' The slave address is scaled and rounded the same way as the contrast, but is set
            ' through Text.
            frmModule.udMBSlave.Text = System.Convert.ToUInt16(System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3)) / Parameter_array_GC1031_R5(9, 5))
            ' The row here is given by NumberOfAuxiliaryStings1X rather than a literal, so
            ' changing that constant also moves this read.
            frmModule.cbMBBaudrate.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings1X).Item(3)
            ' cbParityBit reads the literal row 11, which is the last row of the module settings.
            ' The schedule settings start at row 12.
            frmModule.cbParityBit.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3)

            'Schedule settings
            frmModule.cbexOption.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3)
            ' Rows 12 and 13 are plain list positions. Row 14 is handled differently below: its
            ' item is matched by text rather than by position.
            frmModule.cbCycl.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3)
            ' The item is matched by the text GetStringFromInteger returns for the stored number,
            ' not by its position in the list.
            frmModule.cbEvOcc.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3), 200)
            ' This reads back the index chosen by the assignment above, so the two must stay in
            ' this order. Index 0 means row 15 is a list position for cbEvDay. Any other index
            ' means row 15 is a number for ndEvDay.
            If frmModule.cbEvOcc.SelectedIndex = 0 Then
                ' In this branch row 15 must be a valid position in cbEvDay's list. ndEvDay keeps
                ' whatever value it already had, because only one of the two controls is written.
                frmModule.cbEvDay.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3)
            Else
                ' NumericUpDown.Value is a Decimal, so the cell is converted to Decimal with no
                ' scaling. A number outside ndEvDay's Minimum and Maximum throws, and in this
                ' branch cbEvDay is left as it was.
                frmModule.ndEvDay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3)
            End If

            ' fromMinutes holds the packed hours-and-minutes number read from the table, not a
            ' count of minutes. It is reused for each of the three start times below, and so are
            ' hrs and min.
            Dim fromMinutes As Integer = 0
            Dim hrs As Integer = 0    'just to define
            Dim min As Integer = 0   'just to define
            Dim MyDateFormatInfo As New System.Globalization.DateTimeFormatInfo
            MyDateFormatInfo.TimeSeparator = ":"

            'Event A
            fromMinutes = frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3)
            ' The time is packed as hours times 100 plus minutes, so 1430 gives 14 hours and 30
            ' minutes. Integer division \ is needed here, because / would give 15.5 for 1550 and
            ' round it to 16 hours.
            hrs = fromMinutes \ 100
            ' Both \ and Mod truncate toward zero. A stored 905 therefore gives 9 hours and 5
            ' minutes, and a negative stored value gives negative hours and minutes, placing the
            ' time before today's midnight.
            min = fromMinutes Mod 100  ' remainder of the int division.
            ' The result carries today's date. AddMinutes lets minutes of 60 or more spill into
            ' the next hour, so 1275 becomes 13:15, and hours of 24 or more move the value into
            ' the next day.
            frmModule.dpStart.Value = CDate(Today.AddHours(hrs).AddMinutes(min))
            ' Event A's extra settings follow its start time in rows 17 to 19: two list positions,
            ' then an unscaled day number for ndEvDay1.
            frmModule.cb45minBO.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3)
            frmModule.cbEvMon1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3)
            ' ndEvDay1 gets the raw number with no divisor. The stored value must already lie
            ' inside the control's Minimum and Maximum, or the load ends here.
            frmModule.ndEvDay1.Value = frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3)

            'Event 1
            MyDateFormatInfo.TimeSeparator = ":"
            ' Event 1 takes three rows: its start time at row 20, then rows 21 and 22. That is one
            ' row fewer than Event A, because Event 1 has nothing that matches row 17.
            fromMinutes = frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3)
            hrs = fromMinutes \ 100
            min = fromMinutes Mod 100  ' remainder of the int division.
            ' Like dpStart, dpEvStart1 is given today's date combined with the decoded time, so
            ' only its time of day comes from the file.
            frmModule.dpEvStart1.Value = CDate(Today.AddHours(hrs).AddMinutes(min))
            frmModule.cbEvMon2.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(21).Item(3)
            frmModule.ndEvDay2.Value = frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3)

            'Event 2
            MyDateFormatInfo.TimeSeparator = ":"
            ' Event 2 has only its start time, at row 23. No further rows are read for it, and row
            ' 24 begins the digital inputs.
            fromMinutes = frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3)
            hrs = fromMinutes \ 100
            min = fromMinutes Mod 100  ' remainder of the int division.
            frmModule.dpEvStart2.Value = CDate(Today.AddHours(hrs).AddMinutes(min))


            ' Digital Inputs Settings
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3), 23)
            DigitalInputs.cbDIAPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3)
            DigitalInputs.cbDIAAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3)
            DigitalInputs.cbDIAActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3)
            ' In VB the / operator always divides as floating point, so a result such as 15 / 10 =
            ' 1.5 reaches the control as 1.5 rather than being cut to 1.
            DigitalInputs.udDIADelay.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3) / Parameter_array_GC1031_R5(28, 5))
            ' Input B repeats input A's five-row pattern shifted by five rows. In this block each
            ' delay divides by column 5 of the same row it reads.
            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3), 23)
            DigitalInputs.cbDIBPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3)
            DigitalInputs.cbDIBAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3)
            DigitalInputs.cbDIBActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3)
            DigitalInputs.udDIBDelay.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3) / Parameter_array_GC1031_R5(33, 5))
            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3), 23)
            DigitalInputs.cbDICPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3)
            DigitalInputs.cbDICAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3)
            DigitalInputs.cbDICActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3)
            DigitalInputs.udDICDelay.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3) / Parameter_array_GC1031_R5(38, 5))
            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3), 23)
            DigitalInputs.cbDIDPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3)
            DigitalInputs.cbDIDAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3)
            DigitalInputs.cbDIDActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(42).Item(3)
            DigitalInputs.udDIDDelay.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(43).Item(3) / Parameter_array_GC1031_R5(43, 5))
            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(44).Item(3), 23)
            DigitalInputs.cbDIEPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(45).Item(3)
            DigitalInputs.cbDIEAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(46).Item(3)
            DigitalInputs.cbDIEActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(47).Item(3)
            DigitalInputs.udDIEDelay.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(48).Item(3) / Parameter_array_GC1031_R5(48, 5))

            'Input Sensor Calibrate
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(111).Item(3)
            ' The LOP resistive digital input rows sit at 112 to 116, in the same source,
            ' polarity, action, activation, delay order as the inputs on DigitalInputs. The source
            ' again uses lookup argument 23.
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(112).Item(3), 23)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(113).Item(3)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(114).Item(3)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(115).Item(3)
            InputSensorCalib.udLOPResistiveDIDelay.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(116).Item(3) / Parameter_array_GC1031_R5(116, 5))
            ' Jumping from row 116 back to row 49 does not change what ends up in the controls,
            ' because each line writes its own control from its own row. The order only decides
            ' which controls are already filled when a later row throws.
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(49).Item(3)
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(50).Item(3), 23)
            InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(51).Item(3)
            InputSensorCalib.cbEngineTempDIAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(52).Item(3)
            InputSensorCalib.cbEngineTempDIActivation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(53).Item(3)
            InputSensorCalib.udEngineTempDIDelay.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(54).Item(3) / Parameter_array_GC1031_R5(54, 5))
            ' The FLS group starts at row 76, with its selector and digital input rows 77 to 81.
            ' Its remaining settings, rows 82 to 90, are read further down, after the S4 group.
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(76).Item(3)
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(77).Item(3), 23)
            InputSensorCalib.cbDIHPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(78).Item(3)
            InputSensorCalib.cbDIHAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(79).Item(3)
            InputSensorCalib.cbDIHActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(80).Item(3)
            InputSensorCalib.udDIHDelay.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(81).Item(3) / Parameter_array_GC1031_R5(81, 5))
            ' cbS4SensorSelection is set from row 142 here, well before its selected text is
            ' tested to choose how the S4 curve rows are read.
            InputSensorCalib.cbS4SensorSelection.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(142).Item(3)
            InputSensorCalib.cbS4DigitalInputSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(143).Item(3), 23)
            InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(144).Item(3)
            InputSensorCalib.cbS4DigitalInputAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(145).Item(3)
            InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(146).Item(3)
            ' Unlike the delays on DigitalInputs and the other sensor delays, this one takes the
            ' stored number with no divisor. The stored number is therefore the displayed one.
            InputSensorCalib.udS4DigitalInputDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(147).Item(3)
            InputSensorCalib.chS4ShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(148).Item(3)
            InputSensorCalib.udS4ShutdownThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(149).Item(3) / Parameter_array_GC1031_R5(118, 5)
            InputSensorCalib.chS4WarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(150).Item(3)
            InputSensorCalib.udS4WarningThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(151).Item(3) / Parameter_array_GC1031_R5(120, 5)
            InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(152).Item(3)
            ' Row 55 closes the engine temperature settings. Its curve follows in rows 56 to 75
            ' and is read in the loop below.
            InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(55).Item(3)
            ' Rows 82 to 90 hold the FLS settings in this order: shutdown enable and threshold,
            ' warning enable and threshold, capacity, theft alarm enable and threshold, action,
            ' then reference.
            InputSensorCalib.chFlsShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(82).Item(3)
            InputSensorCalib.udFuelShutThresh.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(83).Item(3) / Parameter_array_GC1031_R5(83, 5))
            InputSensorCalib.chFlsWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(84).Item(3)
            InputSensorCalib.udFuelNotThresh.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(85).Item(3) / Parameter_array_GC1031_R5(85, 5))
            InputSensorCalib.udFuelCap.Value = frmMain.FileSavingDataSet.Tables(0).Rows(86).Item(3) / Parameter_array_GC1031_R5(86, 5)
            InputSensorCalib.chFuelTheftAlarm.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(87).Item(3)
            InputSensorCalib.udFuelTheftTh.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(88).Item(3) / Parameter_array_GC1031_R5(88, 5))
            InputSensorCalib.cbFuelAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(89).Item(3)
            InputSensorCalib.cbFlsReference.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(90).Item(3)
            ' Rows 117 to 121 finish the LOP resistive group: shutdown enable and threshold,
            ' warning enable and threshold, then the circuit fault action on row 121.
            InputSensorCalib.chLOPShutDownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(117).Item(3)
            InputSensorCalib.udLOPShutDownThreshold.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(118).Item(3) / Parameter_array_GC1031_R5(118, 5))
            InputSensorCalib.chLOPLevelWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(119).Item(3)
            InputSensorCalib.udLOPWarningThreshold.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(120).Item(3) / Parameter_array_GC1031_R5(120, 5))
            InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(121).Item(3)

            'Sensor curves
            For TextIndex = 0 To 9
                ' Each curve has ten points stored as x, y pairs in consecutive rows, with x at
                ' the base row plus twice the index and y in the row after it. LOP uses rows 122
                ' to 141, engine temperature 56 to 75 and fuel level 91 to 110. The x values are
                ' taken unscaled and rounded to whole numbers, so they must lie between 0 and
                ' 65535.
                InputSensorCalib.tbLOPx(TextIndex).Text = System.Convert.ToUInt16(System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(122 + 2 * TextIndex).Item(3)))
                ' Each y value is divided by column 5 of its own row and written to Text as a
                ' Double. A stored 35 with a divisor of 10 shows as 3.5, formatted with the
                ' current culture's decimal separator.
                InputSensorCalib.tbLOPy(TextIndex).Text = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(123 + 2 * TextIndex).Item(3)) / Parameter_array_GC1031_R5(123 + 2 * TextIndex, 5)
                ' The engine temperature x values are at even offsets from row 56. Like the LOP x
                ' values, they are rounded to whole numbers with no scaling.
                InputSensorCalib.tbETx(TextIndex).Text = System.Convert.ToUInt16(System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(56 + 2 * TextIndex).Item(3)))
                ' Engine temperature y values are stored with an offset of 273, so a stored 363
                ' shows as 90.
                InputSensorCalib.tbETy(TextIndex).Text = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(57 + 2 * TextIndex).Item(3) - 273)
                ' The FLS points use rows 91 to 110 with the same x, y pairing. Each x is rounded
                ' and unscaled, and each y is divided by its own row's column 5.
                InputSensorCalib.tbFLSx(TextIndex).Text = System.Convert.ToUInt16(System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(91 + 2 * TextIndex).Item(3)))
                InputSensorCalib.tbFLSy(TextIndex).Text = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(92 + 2 * TextIndex).Item(3)) / Parameter_array_GC1031_R5(92 + 2 * TextIndex, 5)
            Next

            ' This compares the text selected from row 142 above, so that assignment must come
            ' first. Rows 153 to 172 hold the S4 curve as x, y pairs. For any other selection,
            ' including none, those rows are ignored and all ten points get fixed values.
            If InputSensorCalib.cbS4SensorSelection.SelectedItem = "LOP 4-20mA Sensor" Then
                For TextIndex = 0 To 9
                    ' For the LOP 4-20mA selection, both coordinates of each S4 point are divided
                    ' by column 5 of their own rows, 153 plus twice the index for x and the next
                    ' row for y. The results are shown through ToString.
                    InputSensorCalib.tbS4x(TextIndex).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(153 + 2 * TextIndex).Item(3) / Parameter_array_GC1031_R5(153 + 2 * TextIndex, 5)).ToString
                    InputSensorCalib.tbS4y(TextIndex).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(154 + 2 * TextIndex).Item(3) / Parameter_array_GC1031_R5(154 + 2 * TextIndex, 5)).ToString
                Next
            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "0-5V Sensor" Then
                For TextIndex = 0 To 9
                    ' For the 0-5V selection, each x is divided by NumberOfAuxiliaryStings1X
                    ' rather than by a table divisor. That constant also picks a row above and
                    ' centres the names below, so it sets the x scale here too. Each y is scaled
                    ' as in the branch above.
                    InputSensorCalib.tbS4x(TextIndex).Text = frmMain.FileSavingDataSet.Tables(0).Rows(153 + 2 * TextIndex).Item(3) / NumberOfAuxiliaryStings1X
                    InputSensorCalib.tbS4y(TextIndex).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(154 + 2 * TextIndex).Item(3) / Parameter_array_GC1031_R5(154 + 2 * TextIndex, 5)).ToString
                Next
            Else
                For TextIndex = 0 To 9
                    ' All ten points get the same pair of values, written as text: 4 for x and the
                    ' value of NumberOfAuxiliaryStings1X for y.
                    InputSensorCalib.tbS4x(TextIndex).Text = 4
                    InputSensorCalib.tbS4y(TextIndex).Text = NumberOfAuxiliaryStings1X
                Next
            End If

            ' Outputs Settings
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(173).Item(3), 107)
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(175).Item(3), 107)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(177).Item(3), 107)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(179).Item(3), 107)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(181).Item(3), 107)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(183).Item(3), 107)
            ' The polarity rows are the even rows 174 to 184, each one row after its output's
            ' source row.
            frmOutputs.cbDOAPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(174).Item(3)
            frmOutputs.cbDOBPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(176).Item(3)
            frmOutputs.cbDOCPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(178).Item(3)
            frmOutputs.cbDODPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(180).Item(3)
            frmOutputs.cbDOEPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(182).Item(3)
            frmOutputs.cbDOFPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(184).Item(3)

            ' Timers
            frmTimers.udCrankTime.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(185).Item(3) / Parameter_array_GC1031_R5(185, 5))
            frmTimers.udCrankRest.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(186).Item(3) / Parameter_array_GC1031_R5(186, 5))
            frmTimers.udManStartDelay.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3) / Parameter_array_GC1031_R5(187, 5))
            frmTimers.udAutoStartDelay.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(188).Item(3) / Parameter_array_GC1031_R5(188, 5))
            frmTimers.udMonOn.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(189).Item(3) / Parameter_array_GC1031_R5(189, 5))
            frmTimers.udMainsTrans.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(190).Item(3) / Parameter_array_GC1031_R5(190, 5))
            frmTimers.udGenTrans.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(191).Item(3) / Parameter_array_GC1031_R5(191, 5))
            frmTimers.udWarmUpDelay.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(192).Item(3) / Parameter_array_GC1031_R5(192, 5))
            frmTimers.udReturnDelay.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(193).Item(3) / Parameter_array_GC1031_R5(193, 5))
            frmTimers.udCoolTime.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(194).Item(3) / Parameter_array_GC1031_R5(194, 5))
            ' Rows 195 and 196 are not read in control order: row 196 feeds udStopSol and row 195
            ' feeds udFailStop.
            frmTimers.udStopSol.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(196).Item(3) / Parameter_array_GC1031_R5(196, 5))
            frmTimers.udFailStop.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(195).Item(3) / Parameter_array_GC1031_R5(195, 5))
            frmTimers.udTransTime.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(197).Item(3) / Parameter_array_GC1031_R5(197, 5))
            frmTimers.udPowerSave.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(198).Item(3) / Parameter_array_GC1031_R5(198, 5))
            frmTimers.udPageDisplay.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(199).Item(3) / Parameter_array_GC1031_R5(199, 5))
            frmTimers.udDeepSleep.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(200).Item(3) / Parameter_array_GC1031_R5(200, 5))
            frmTimers.udAudAlarm.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(201).Item(3) / Parameter_array_GC1031_R5(201, 5))
            ' Row 202 is the last timer. The generator settings begin at row 203.
            frmTimers.udTestMode.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(202).Item(3) / Parameter_array_GC1031_R5(202, 5))

            ' Generator Settings
            If frmMain.FileSavingDataSet.Tables(0).Rows(203).Item(3) = 1 Then
                frmGenerator.rbAltFitYes.Checked = True
                frmGenerator.rbAltFitNo.Checked = False
            Else
                frmGenerator.rbAltFitYes.Checked = False
                frmGenerator.rbAltFitNo.Checked = True
            End If
            ' Rows 204 to 242 fill the rest of the generator screen in row order, mixing list
            ' positions, check states and scaled values as each control needs.
            frmGenerator.cbPoles.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(204).Item(3)
            frmGenerator.cbACSys.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(205).Item(3)
            frmGenerator.udLoadVolt.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(206).Item(3) / Parameter_array_GC1031_R5(206, 5))
            frmGenerator.udLoadFreq.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(207).Item(3) / Parameter_array_GC1031_R5(207, 5))
            frmGenerator.chAltPhRevDetection.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(208).Item(3)
            frmGenerator.cbDGPhaseRotAct.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(209).Item(3)
            ' cbLMAutoLoadTfr is set through CheckState, so row 210 must hold 0, 1 or 2 even
            ' though the name starts with cb.
            frmGenerator.cbLMAutoLoadTfr.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(210).Item(3)
            frmGenerator.udNominalVoltage.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(211).Item(3) / Parameter_array_GC1031_R5(211, 5))
            frmGenerator.udNominalFreq.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(212).Item(3) / Parameter_array_GC1031_R5(212, 5))
            ' Rows 213 to 228 come as eight enable-and-threshold pairs, in the order UVShut,
            ' UVWar, OVShut, OVWar, UFShut, UFWar, OFShut and OFWar. Each threshold is scaled by
            ' its own row's column 5.
            frmGenerator.chUVShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(213).Item(3)
            frmGenerator.udUVShutTh.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(214).Item(3) / Parameter_array_GC1031_R5(214, 5))
            frmGenerator.chUVWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(215).Item(3)
            frmGenerator.udUVWarTh.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(216).Item(3) / Parameter_array_GC1031_R5(216, 5))
            frmGenerator.chOVShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(217).Item(3)
            frmGenerator.udOVShutTh.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(218).Item(3) / Parameter_array_GC1031_R5(218, 5))
            frmGenerator.chOVWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(219).Item(3)
            frmGenerator.udOVWarTh.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(220).Item(3) / Parameter_array_GC1031_R5(220, 5))
            frmGenerator.chUFShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(221).Item(3)
            frmGenerator.udUFShutTh.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(222).Item(3) / Parameter_array_GC1031_R5(222, 5))
            frmGenerator.chUFWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(223).Item(3)
            frmGenerator.udUFWarTh.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(224).Item(3) / Parameter_array_GC1031_R5(224, 5))
            frmGenerator.chOFShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(225).Item(3)
            frmGenerator.udOFShutTh.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(226).Item(3) / Parameter_array_GC1031_R5(226, 5))
            frmGenerator.chOFWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(227).Item(3)
            frmGenerator.udOFWarTh.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(228).Item(3) / Parameter_array_GC1031_R5(228, 5))
            ' Rows 229 to 242, from udCTPri to udExtOLTripThresh, mix list positions, check states
            ' and scaled values. Each numeric row uses the divisor from its own row.
            frmGenerator.udCTPri.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(229).Item(3) / Parameter_array_GC1031_R5(229, 5))
            frmGenerator.cbOCAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(230).Item(3)
            frmGenerator.udOCTh.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(231).Item(3) / Parameter_array_GC1031_R5(231, 5))
            frmGenerator.udOCDelay.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(232).Item(3) / Parameter_array_GC1031_R5(232, 5))
            frmGenerator.cbCTLocation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(233).Item(3)
            frmGenerator.udGenRate.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(234).Item(3) / Parameter_array_GC1031_R5(234, 5))
            frmGenerator.cbOLAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(235).Item(3)
            frmGenerator.udLoadMonTh.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(236).Item(3) / Parameter_array_GC1031_R5(236, 5))
            frmGenerator.udOLDelay.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(237).Item(3) / Parameter_array_GC1031_R5(237, 5))
            frmGenerator.cbLoadUnbalAction1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(238).Item(3)
            frmGenerator.udLoadUnbalTh1.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(239).Item(3) / Parameter_array_GC1031_R5(239, 5))
            frmGenerator.udLoadUnbalDelay1.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(240).Item(3) / Parameter_array_GC1031_R5(240, 5))
            frmGenerator.chExtOLTripEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(241).Item(3)
            frmGenerator.udExtOLTripThresh.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(242).Item(3) / Parameter_array_GC1031_R5(242, 5))

            'Mains Settings
            frmMains.chMainsMonEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(243).Item(3)
            frmMains.cbMainsSys11.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(244).Item(3)
            frmMains.cbMainsPhRevDetection.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(245).Item(3)
            frmMains.cbMainsPhaseRotAct.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(246).Item(3)
            frmMains.chUVEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(247).Item(3)
            frmMains.udUVTrip.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(248).Item(3) / Parameter_array_GC1031_R5(248, 5))
            frmMains.udUVReturn.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(249).Item(3) / Parameter_array_GC1031_R5(249, 5))
            frmMains.chOVEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(250).Item(3)
            frmMains.udOVTrip.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(251).Item(3) / Parameter_array_GC1031_R5(251, 5))
            frmMains.udOVReturn.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(252).Item(3) / Parameter_array_GC1031_R5(252, 5))
            frmMains.chUFEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(253).Item(3)
            frmMains.udUFTrip.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(254).Item(3) / Parameter_array_GC1031_R5(254, 5))
            frmMains.udUFReturn.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(255).Item(3) / Parameter_array_GC1031_R5(255, 5))
            frmMains.chOFEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(256).Item(3)
            frmMains.udOFTrip.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(257).Item(3) / Parameter_array_GC1031_R5(257, 5))
            frmMains.udOFReturn.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(258).Item(3) / Parameter_array_GC1031_R5(258, 5))

            ' Engine Settings
            frmEngine.udStartAttempts.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(259).Item(3))
            frmEngine.chDisOil.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(260).Item(3)
            frmEngine.udDisOilTh.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(261).Item(3) / Parameter_array_GC1031_R5(261, 5))
            frmEngine.chPresMonStartSwitch.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(262).Item(3)
            frmEngine.chPresMonStartSensor.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(263).Item(3)
            frmEngine.chDisOilSwitch.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(264).Item(3)
            frmEngine.udPresTranTime.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(265).Item(3) / Parameter_array_GC1031_R5(265, 5))
            frmEngine.udDisFreq.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(266).Item(3) / Parameter_array_GC1031_R5(266, 5))
            frmEngine.udDisSpeed.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(267).Item(3) / Parameter_array_GC1031_R5(267, 5))
            ' cbEngineSpeed takes row 268 as a list position. It sits between the scaled values
            ' before it and udTeeth after it.
            frmEngine.cbEngineSpeed.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(268).Item(3)
            frmEngine.udTeeth.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(269).Item(3) / Parameter_array_GC1031_R5(269, 5))
            frmEngine.chUSShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(270).Item(3)
            frmEngine.udUSShutTh.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(271).Item(3) / Parameter_array_GC1031_R5(271, 5))
            frmEngine.udUSShutDelay.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(272).Item(3) / Parameter_array_GC1031_R5(272, 5))
            frmEngine.udOSShutTh.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(273).Item(3) / Parameter_array_GC1031_R5(273, 5))
            frmEngine.udOSShutDelay.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(274).Item(3) / Parameter_array_GC1031_R5(274, 5))
            frmEngine.udOvrSpdLmit2.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(275).Item(3) / Parameter_array_GC1031_R5(275, 5))
            ' Rows 276 to 281 hold two groups, one for low battery and one for high battery. Each
            ' group gives the action, the threshold and the delay in that order.
            frmEngine.cbLowBatAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(276).Item(3)
            frmEngine.udLowBatTh.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(277).Item(3) / Parameter_array_GC1031_R5(277, 5))
            frmEngine.udLowBatDelay.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(278).Item(3) / Parameter_array_GC1031_R5(278, 5))
            frmEngine.cbHighBatAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(279).Item(3)
            frmEngine.udHighBatTh.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(280).Item(3) / Parameter_array_GC1031_R5(280, 5))
            frmEngine.udHighBatDelay.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(281).Item(3) / Parameter_array_GC1031_R5(281, 5))

            ' Maintenance Settings
            Dim MyDateFormatInfo2 As New System.Globalization.DateTimeFormatInfo
            MyDateFormatInfo2.ShortDatePattern = "dd/MM/yyyy"
            MyDateFormatInfo2.DateSeparator = "/"
            ' Rows 284 to 286 are read before rows 282 and 283, so the due date is set before the
            ' action and the hours.
            Dim mnanceDay As Double = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(284).Item(3) / Parameter_array_GC1031_R5(284, 5))     'dd
            Dim mnanceMonth As Double = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(285).Item(3) / Parameter_array_GC1031_R5(285, 5))   'MM
            Dim mnanceYear As Double = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(286).Item(3) / Parameter_array_GC1031_R5(286, 5))    'yyyy
            ' Day, month and year are scaled separately and joined as text, so 5, 3 and 2024 give
            ' "5/3/2024".
            Dim strMnanceDate As String = mnanceDay & "/" & mnanceMonth & "/" & mnanceYear
            ' Parsing uses the dd/MM/yyyy pattern above, so the first number is the day whatever
            ' the machine's culture. An impossible date such as 31/2, or a fractional part left by
            ' scaling, makes the parse throw and the load returns False.
            frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(strMnanceDate, MyDateFormatInfo2)
            ' The maintenance action and hours come from rows 282 and 283, which lie just before
            ' the date rows in the table.
            frmMaintenance.cbMnanceAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(282).Item(3)
            frmMaintenance.udMnanceHrsValue.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(283).Item(3) / Parameter_array_GC1031_R5(283, 5))

            ' Governor Settings
            frmGovernor.cbGovActApp.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(287).Item(3)
            frmGovernor.udActSpeed1.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(288).Item(3) / Parameter_array_GC1031_R5(288, 5))
            frmGovernor.cbActDir1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(289).Item(3)
            ' Row 304 is read out of sequence here, between rows 289 and 290, and row 305 follows
            ' row 303 further down.
            frmGovernor.cbSetSpeedSel1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(304).Item(3)
            ' udCrankBoost1 takes row 290 unscaled, with no divisor, unlike the governor values
            ' around it.
            frmGovernor.udCrankBoost1.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(290).Item(3))
            frmGovernor.udInitLowSpdDelay.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(291).Item(3) / Parameter_array_GC1031_R5(291, 5))
            frmGovernor.udInitLowSpd.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(292).Item(3) / Parameter_array_GC1031_R5(292, 5))
            frmGovernor.udPidTrigSpd.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(293).Item(3) / Parameter_array_GC1031_R5(293, 5))
            frmGovernor.udRampUpTime.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(294).Item(3) / Parameter_array_GC1031_R5(294, 5))
            frmGovernor.udPIDOnTime.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(295).Item(3) / Parameter_array_GC1031_R5(295, 5))
            ' Rows 296 to 299 are an enable followed by three scaled values for udkp, udki and
            ' udkd. Each value is divided by its own row's column 5.
            frmGovernor.chNoLoadPIDGain.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(296).Item(3)
            frmGovernor.udkp.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(297).Item(3) / Parameter_array_GC1031_R5(297, 5))
            frmGovernor.udki.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(298).Item(3) / Parameter_array_GC1031_R5(298, 5))
            frmGovernor.udkd.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(299).Item(3) / Parameter_array_GC1031_R5(299, 5))
            frmGovernor.udCurrHTh.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(300).Item(3) / Parameter_array_GC1031_R5(300, 5))
            frmGovernor.udCurrLTh.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(301).Item(3) / Parameter_array_GC1031_R5(301, 5))
            frmGovernor.chColdSwEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(302).Item(3)
            frmGovernor.udColdSwAngle.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(303).Item(3) / Parameter_array_GC1031_R5(303, 5))
            ' Row 305 is read here, right after 303, because row 304 was already used for
            ' cbSetSpeedSel1. Rows 306 to 314 then continue in order.
            frmGovernor.udDroop1.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(305).Item(3) / Parameter_array_GC1031_R5(305, 5))
            frmGovernor.udGenSetSpeed.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(306).Item(3) / Parameter_array_GC1031_R5(306, 5))
            frmGovernor.udGenPIDKp.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(307).Item(3) / Parameter_array_GC1031_R5(307, 5))
            frmGovernor.udGenPIDKi.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(308).Item(3) / Parameter_array_GC1031_R5(308, 5))
            frmGovernor.udGenPIDKd.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(309).Item(3) / Parameter_array_GC1031_R5(309, 5))
            frmGovernor.udGenDither.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(310).Item(3) / Parameter_array_GC1031_R5(310, 5))
            frmGovernor.udGenGSTrigger.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(311).Item(3) / Parameter_array_GC1031_R5(311, 5))
            frmGovernor.udGenLoadFact.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(312).Item(3) / Parameter_array_GC1031_R5(312, 5))
            frmGovernor.udGenUnloadFact.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(313).Item(3) / Parameter_array_GC1031_R5(313, 5))
            ' Row 314 is the last numeric setting read. The input names that follow start at row
            ' 316.
            frmGovernor.udRunSteps.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(314).Item(3) / Parameter_array_GC1031_R5(314, 5))

            ' udString holds each name's text and twoCharIndex holds its start position. Both are
            ' reused for all ten names.
            Dim udString As String
            Dim twoCharIndex As Integer

            ' DI Name Labels
            For TextIndex = 0 To 9
                ' Every buffer is blanked before names are placed, because the Remove and Insert
                ' below overwrite a span inside an existing run of spaces. Without this reset,
                ' parts of a name from an earlier load would remain around the new one.
                Aux_Inputs_Strings(TextIndex) = "                    "
            Next TextIndex

            ' Rows 316 to 325 feed buffers 0 to 9 in order. ToString turns a DBNull cell into an
            ' empty string, so a missing value leaves its buffer blank instead of failing.
            udString = frmMain.FileSavingDataSet.Tables(0).Rows(316).Item(3).ToString
            ' A name is centred on position NumberOfAuxiliaryStings1X. The Double from / is
            ' rounded to Integer with banker's rounding, so a 5-character name gives 2 (2.5 rounds
            ' to even) and a 7-character name gives 4 (3.5 rounds to even). The name then starts
            ' that many characters before the centre.
            twoCharIndex = (udString.Length / 2)
            twoCharIndex = NumberOfAuxiliaryStings1X - twoCharIndex
            ' Remove and Insert of the same length keep the buffer length unchanged. If the start
            ' falls below zero or the name runs past the end of the buffer, Remove throws and the
            ' whole load returns False. An empty name removes and inserts nothing, leaving the
            ' buffer all spaces.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(twoCharIndex, udString.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(twoCharIndex, udString)
            ' Rows 317 to 325 repeat the same centring for buffers 1 to 9. For a four-character
            ' name, 4 / 2 gives 2, so the name starts two places before NumberOfAuxiliaryStings1X
            ' and ends one place after it.
            udString = frmMain.FileSavingDataSet.Tables(0).Rows(317).Item(3).ToString
            ' A length of 3 gives 1.5, which rounds to 2, and a length of 1 gives 0.5, which
            ' rounds to 0. A one-character name therefore sits exactly on the centre position.
            twoCharIndex = (udString.Length / 2)
            twoCharIndex = NumberOfAuxiliaryStings1X - twoCharIndex
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(twoCharIndex, udString.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(twoCharIndex, udString)
            udString = frmMain.FileSavingDataSet.Tables(0).Rows(318).Item(3).ToString
            twoCharIndex = (udString.Length / 2)
            twoCharIndex = NumberOfAuxiliaryStings1X - twoCharIndex
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(twoCharIndex, udString.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(twoCharIndex, udString)
            udString = frmMain.FileSavingDataSet.Tables(0).Rows(319).Item(3).ToString
            twoCharIndex = (udString.Length / 2)
            twoCharIndex = NumberOfAuxiliaryStings1X - twoCharIndex
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(twoCharIndex, udString.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(twoCharIndex, udString)
            udString = frmMain.FileSavingDataSet.Tables(0).Rows(320).Item(3).ToString
            twoCharIndex = (udString.Length / 2)
            twoCharIndex = NumberOfAuxiliaryStings1X - twoCharIndex
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(twoCharIndex, udString.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(twoCharIndex, udString)
            udString = frmMain.FileSavingDataSet.Tables(0).Rows(321).Item(3).ToString
            twoCharIndex = (udString.Length / 2)
            twoCharIndex = NumberOfAuxiliaryStings1X - twoCharIndex
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(twoCharIndex, udString.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(twoCharIndex, udString)
            udString = frmMain.FileSavingDataSet.Tables(0).Rows(322).Item(3).ToString
            twoCharIndex = (udString.Length / 2)
            twoCharIndex = NumberOfAuxiliaryStings1X - twoCharIndex
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(twoCharIndex, udString.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(twoCharIndex, udString)
            udString = frmMain.FileSavingDataSet.Tables(0).Rows(323).Item(3).ToString
            twoCharIndex = (udString.Length / 2)
            twoCharIndex = NumberOfAuxiliaryStings1X - twoCharIndex
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(twoCharIndex, udString.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(twoCharIndex, udString)
            udString = frmMain.FileSavingDataSet.Tables(0).Rows(324).Item(3).ToString
            twoCharIndex = (udString.Length / 2)
            twoCharIndex = NumberOfAuxiliaryStings1X - twoCharIndex
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(twoCharIndex, udString.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(twoCharIndex, udString)
            udString = frmMain.FileSavingDataSet.Tables(0).Rows(325).Item(3).ToString
            twoCharIndex = (udString.Length / 2)
            twoCharIndex = NumberOfAuxiliaryStings1X - twoCharIndex
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(twoCharIndex, udString.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(twoCharIndex, udString)
            ' TrimEnd drops only the trailing padding, so the leading spaces from centring stay in
            ' the text. An all-space buffer becomes an empty string.
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings(0).ToString.TrimEnd()
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings(1).ToString.TrimEnd()
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings(2).ToString.TrimEnd()
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings(3).ToString.TrimEnd()
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings(4).ToString.TrimEnd()
            ' Buffers 5 to 8 go to four name boxes on InputSensorCalib rather than on
            ' DigitalInputs, in the order tbDIFName, tbEngTempDIName, tbDIHName and
            ' tbS4DigitalInputName.
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings(5).ToString.TrimEnd()
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings(6).ToString.TrimEnd()
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings(7).ToString.TrimEnd()
            InputSensorCalib.tbS4DigitalInputName.Text = Aux_Inputs_Strings(8).ToString.TrimEnd()
            ' The tenth buffer, from row 325, fills tbProfileId on frmModule. That text is centred
            ' and its trailing padding trimmed by the same rule as the input names.
            frmModule.tbProfileId.Text = Aux_Inputs_Strings(9).ToString.TrimEnd()

            ' This line is reached only if no earlier step threw, so every control written above
            ' now holds the value taken from its row.
            Return True

        Catch ex As Exception
            ' The exception is dropped, so the caller learns only that loading failed, not which
            ' row caused it.
            Return False
        End Try

    End Function

End Module
