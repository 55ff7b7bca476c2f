' Copies every setting shown on the configuration forms into column 3 of the first table of
' frmMain.FileSavingDataSet, one fixed row per parameter, so that the table holds the current
' values for saving. Check boxes are stored as their CheckState number and combo boxes mostly as
' their SelectedIndex. Numeric entries are multiplied by the factor in column 5 of the matching
' row of Parameter_array_GC1100_R6 and converted to 16-bit integers. Sensor curves are written as
' alternating x and y rows, and ten names are padded to 32 characters before they are stored. The
' function returns True when every write succeeds and False as soon as any step throws, leaving
' the rows already written in place.
Option Strict Off
Option Explicit On
Partial Module M_GC1100_R6

    ''' <summary>
    ''' Each Rows(n) index is a fixed position, so the table's row layout must match these numbers.
    ''' A mismatched index stores a value under another row without any error. An index past the
    ''' last row throws, and the function then returns False.
    ''' </summary>
    Function FinaliseXmlConfig_GC1100_R6() As Boolean
        ' Every exception inside this block is caught below and becomes a False result. This
        ' includes a failed text parse, an empty combo selection, a product outside the range of a
        ' UInt16 or Int16 conversion, a name that is too long, and a row index outside the table.
        Try
            ' Scratch values for the two scheduler slots. Each holds a time or a duration packed
            ' as hours times 100 plus minutes.
            Dim SchedDuration2 As Integer = 0
            Dim SchedDuration1 As Integer = 0
            Dim SchedStartTime1 As Integer = 0
            Dim SchedStartTime2 As Integer = 0

            ' The exact device name string chooses the table name, and any other device name gets
            ' the GC1100_R6 name. A DataSet writes each row as an element named after its table,
            ' so this changes the element names in saved XML but not the stored values.
            If frmMain.ProductProperties.DeviceName = "SGC120 (R1.0)" Then
                frmMain.FileSavingDataSet.Tables(0).TableName = "ParameterSet_SGC120_R1"
            Else
                frmMain.FileSavingDataSet.Tables(0).TableName = "ParameterSet_GC1100_R6"
            End If

            '######################### MODULE START ###############################

            frmMain.FileSavingDataSet.Tables(0).Rows(0).Item(3) = frmModule.cbPowerOnMode.SelectedIndex
            ' CheckState converts as Unchecked 0, Checked 1 and Indeterminate 2, so a two-state
            ' box stores 0 or 1 here and in every other flag row below.
            frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3) = Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3) = Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(3).Item(3) = Convert.ToUInt16(frmModule.chHistogramEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3) = Convert.ToUInt16(frmModule.chAutoClearWarningEnable.CheckState)
            'Must convert to index of language in our case because the Smart Config column names are different than language versions

            frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3) = frmModule.cbLanguage.SelectedIndex

            ' Contrast is stored signed, with no scale factor. NumericUpDown.Value is a Decimal,
            ' and Convert.ToInt16 rounds a fractional value to the nearest integer. It throws if
            ' the result falls outside -32768 to 32767.
            frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3) = Convert.ToInt16(frmModule.udContrast.Value)
            frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3) = Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3) = frmModule.cbCommMode.SelectedIndex
            ' Val reads the leading number from the box text and gives 0 when the text does not
            ' begin with a number. A blank slave address is therefore stored as 0 instead of
            ' raising an error.
            frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3) = Val(frmModule.udMBSlave.Text)
            ' This row index comes from NumberOfAuxiliaryStings1X rather than a literal, so the
            ' row that receives the baud rate index depends on that value at run time.
            frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings1X).Item(3) = frmModule.cbMBBaudrate.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3) = frmModule.cbParityBit.SelectedIndex

            ' Scheduler 1 occupies rows 12 to 17: enable, occurrence, day, start time, duration
            ' and load enable.
            frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3) = Convert.ToUInt16(frmModule.cbSchedEnable1.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3) = frmModule.cbShedOccur1.SelectedIndex
            ' The occurrence index stored on the line before decides what the day row means. When
            ' that index is 1, the row gets the weekday list index; for any other index it gets
            ' the day-of-month number. The check reads back the value just written, so those two
            ' lines must stay in this order.
            If frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3) = 1 Then
                frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3) = frmModule.cbSchedulerWeekDay1.SelectedIndex
            Else
                frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3) = Convert.ToUInt16(frmModule.udSchedulerMonthDay1.Value)
            End If
            ' The start time is packed as hours times 100 plus minutes, so 14:30 becomes 1430. The
            ' largest possible value is 2359, which fits in the UInt16 conversion below.
            SchedStartTime1 = frmModule.dtpSchedulerStartTime1.Value.Hour * 100 + frmModule.dtpSchedulerStartTime1.Value.Minute
            ' The duration uses the same packing, so 2 hours 15 minutes becomes 215. A minute
            ' value of 100 or more would spill into the hours part of the number.
            SchedDuration1 = frmModule.udSchedDurationHrs1.Value * 100 + frmModule.udSchedDurationMins1.Value
            frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3) = Convert.ToUInt16(SchedStartTime1)
            frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3) = Convert.ToUInt16(SchedDuration1)
            frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3) = Convert.ToUInt16(frmModule.chSchdLoadEn1.CheckState)

            ' Scheduler 2 repeats the same six-row layout in rows 18 to 23, using the second set
            ' of controls.
            frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3) = Convert.ToUInt16(frmModule.cbSchedEnable2.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3) = frmModule.cbShedOccur2.SelectedIndex
            ' This is the same read-back check as scheduler 1, now on occurrence row 19. An index
            ' of 1 selects the weekday list for row 20.
            If frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3) = 1 Then
                frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3) = frmModule.cbSchedulerWeekDay2.SelectedIndex
            Else
                frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3) = Convert.ToUInt16(frmModule.udSchedulerMonthDay2.Value)
            End If
            ' Packed like scheduler 1, so 06:05 becomes 605.
            SchedStartTime2 = frmModule.dtpSchedulerStartTime2.Value.Hour * 100 + frmModule.dtpSchedulerStartTime2.Value.Minute
            SchedDuration2 = frmModule.udSchedDurationHrs2.Value * 100 + frmModule.udSchedDurationMins2.Value
            frmMain.FileSavingDataSet.Tables(0).Rows(21).Item(3) = Convert.ToUInt16(SchedStartTime2)
            frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3) = Convert.ToUInt16(SchedDuration2)
            frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3) = Convert.ToUInt16(frmModule.chSchdLoadEn2.CheckState)

            ' Cyclic mode uses rows 24 to 26: the enable flag, then the off and on times, each
            ' scaled by its own row's factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3) = Convert.ToUInt16(frmModule.cbCyclicDGMode.CheckState)
            ' The stored value is the control value times the row's column 5 factor, rounded to an
            ' integer. With a factor of 10, an entry of 2.5 is stored as 25. The signed conversion
            ' accepts a negative product.
            frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3) = Convert.ToInt16(frmModule.udCyclicDGModeOff.Value * Parameter_array_GC1100_R6(25, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3) = Convert.ToInt16(frmModule.udCyclicDGModeOn.Value * Parameter_array_GC1100_R6(26, 5))


            '######################### MODULE END###############################

            'This is where the subsection begins

            '########################DIGITAL INPUTS START ###############################

            'Digital input A 

            frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString(), 14)
            ' Each digital input uses five consecutive rows: source, polarity, action, activation
            ' and delay. The source row above is stored from the selected item's text through
            ' GetIntegerFromString. Polarity, action and activation are stored as list positions,
            ' so inserting or reordering entries in those lists changes the numbers saved for
            ' existing choices. If a list has no selection, SelectedItem.ToString throws and the
            ' function returns False.
            frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3) = DigitalInputs.cbDIAPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3) = DigitalInputs.cbDIAAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3) = DigitalInputs.cbDIAActiv.SelectedIndex
            ' The delay is scaled by the row 31 factor and stored unsigned. A negative or
            ' too-large product throws OverflowException, which ends the function with False.
            frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * Parameter_array_GC1100_R6(31, 5))


            'Digital input B

            frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString(), 14)
            ' Digital input B repeats input A's five-row layout in rows 32 to 36. Its source row
            ' 32 above is converted with the same argument 14.
            frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3) = DigitalInputs.cbDIBPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3) = DigitalInputs.cbDIBAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3) = DigitalInputs.cbDIBActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * Parameter_array_GC1100_R6(36, 5))

            'Digital input C

            frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString(), 14)
            ' Input C uses rows 37 to 41, in the same order as input A.
            frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3) = DigitalInputs.cbDICPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3) = DigitalInputs.cbDICAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3) = DigitalInputs.cbDICActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * Parameter_array_GC1100_R6(41, 5))

            'Digital input D

            frmMain.FileSavingDataSet.Tables(0).Rows(42).Item(3) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString(), 14)
            ' Input D uses rows 42 to 46, in the same order.
            frmMain.FileSavingDataSet.Tables(0).Rows(43).Item(3) = DigitalInputs.cbDIDPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(44).Item(3) = DigitalInputs.cbDIDAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(45).Item(3) = DigitalInputs.cbDIDActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(46).Item(3) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * Parameter_array_GC1100_R6(46, 5))

            'Digital input E
            frmMain.FileSavingDataSet.Tables(0).Rows(47).Item(3) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString(), 14)

            ' Input E uses rows 47 to 51. It is the last input on the DigitalInputs form; the
            ' later inputs come from InputSensorCalib.
            frmMain.FileSavingDataSet.Tables(0).Rows(48).Item(3) = DigitalInputs.cbDIEPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(49).Item(3) = DigitalInputs.cbDIEAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(50).Item(3) = DigitalInputs.cbDIEActiv.SelectedIndex
            ' Row 51 closes the block of five inputs. Row 52 is written later with the engine
            ' temperature analog source selection.
            frmMain.FileSavingDataSet.Tables(0).Rows(51).Item(3) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * Parameter_array_GC1100_R6(51, 5))

            '########################DIGITAL INPUTS END #################################

            '########################ANALOG INPUTS START #################################

            '>>>>>>>>>>>>>>>>>Engine temperature sensor<<<<<<<<<<<<<<<<<

            frmMain.FileSavingDataSet.Tables(0).Rows(53).Item(3) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString(), 14)
            ' The engine temperature sensor, used as a digital input, follows the same five-row
            ' pattern in rows 53 to 57. Its analog source selection goes to row 52 further down.
            frmMain.FileSavingDataSet.Tables(0).Rows(54).Item(3) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(55).Item(3) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(56).Item(3) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(57).Item(3) = Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_GC1100_R6(57, 5))

            'Digital input H
            frmMain.FileSavingDataSet.Tables(0).Rows(84).Item(3) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString(), 14)
            ' Input H uses rows 84 to 88. These rows sit after the engine temperature curve rows
            ' 63 to 82 and the FLS source row 83.
            frmMain.FileSavingDataSet.Tables(0).Rows(85).Item(3) = InputSensorCalib.cbDIHPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(86).Item(3) = InputSensorCalib.cbDIHAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(87).Item(3) = InputSensorCalib.cbDIHActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(88).Item(3) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * Parameter_array_GC1100_R6(88, 5))

            'LOP Resistive & Digital input
            frmMain.FileSavingDataSet.Tables(0).Rows(119).Item(3) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString(), 14)
            ' The LOP resistive digital settings use rows 119 to 123. These rows sit after the FLS
            ' curve rows 98 to 117 and the source row 118.
            frmMain.FileSavingDataSet.Tables(0).Rows(120).Item(3) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(121).Item(3) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(122).Item(3) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(123).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_GC1100_R6(123, 5))

            'This is used in the EZBL function Engine_Init

            frmMain.FileSavingDataSet.Tables(0).Rows(52).Item(3) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(83).Item(3) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(118).Item(3) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex

            'These two values parameters are entered directly as number in CANpacks, no need to change anything in SmartConfig
            'Engine temperature shutdown enable
            frmMain.FileSavingDataSet.Tables(0).Rows(58).Item(3) = Convert.ToUInt16(InputSensorCalib.chEngineTempShutdownEnable.CheckState)
            ' Thresholds are stored whether or not their enable box is checked, so a disabled
            ' alarm still saves its threshold value.
            frmMain.FileSavingDataSet.Tables(0).Rows(59).Item(3) = Convert.ToUInt16(InputSensorCalib.udEngineTempShutdownThreshold.Value * Parameter_array_GC1100_R6(59, 5))
            'Engine temperature warning enable
            frmMain.FileSavingDataSet.Tables(0).Rows(60).Item(3) = Convert.ToUInt16(InputSensorCalib.chEngineTempWarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(61).Item(3) = Convert.ToUInt16(InputSensorCalib.udEngineTempWarningThreshold.Value * Parameter_array_GC1100_R6(61, 5))

            ' The circuit fault action is a plain list index with no scaling.
            frmMain.FileSavingDataSet.Tables(0).Rows(62).Item(3) = InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex

            'FLS shutdown enable
            frmMain.FileSavingDataSet.Tables(0).Rows(89).Item(3) = Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState)
            ' FLS rows 89 to 97 hold the shutdown and warning pairs, the capacity, the theft
            ' alarm, the action and the reference. Each numeric entry is scaled by its own row's
            ' factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(90).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_GC1100_R6(90, 5))
            'FLS warning enable
            frmMain.FileSavingDataSet.Tables(0).Rows(91).Item(3) = Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(92).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_GC1100_R6(92, 5))
            ' The fuel capacity uses the row 93 factor. As with the thresholds, the product must
            ' lie between 0 and 65535, or the conversion throws.
            frmMain.FileSavingDataSet.Tables(0).Rows(93).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * Parameter_array_GC1100_R6(93, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(94).Item(3) = Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState)
            ' The fuel theft threshold follows the same scale-and-round rule, using the row 95
            ' factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(95).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_GC1100_R6(95, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(96).Item(3) = InputSensorCalib.cbFuelAction.SelectedIndex
            ' The FLS reference is the last FLS setting before the FLS curve rows 98 to 117, which
            ' the loop at the end of this section fills.
            frmMain.FileSavingDataSet.Tables(0).Rows(97).Item(3) = InputSensorCalib.cbFlsReference.SelectedIndex

            'LOP shutdown enable
            frmMain.FileSavingDataSet.Tables(0).Rows(124).Item(3) = Convert.ToUInt16(InputSensorCalib.chLOPShutDownEnable.CheckState)
            ' LOP shutdown and warning pairs use rows 124 to 127. Each threshold uses its own
            ' row's factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(125).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPShutDownThreshold.Value * Parameter_array_GC1100_R6(125, 5))
            'LOP warning enable
            frmMain.FileSavingDataSet.Tables(0).Rows(126).Item(3) = Convert.ToUInt16(InputSensorCalib.chLOPLevelWarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(127).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPWarningThreshold.Value * Parameter_array_GC1100_R6(127, 5))

            ' Row 128 ends the LOP block. Rows 129 to 148 hold the LOP curve, filled in the loop
            ' below.
            frmMain.FileSavingDataSet.Tables(0).Rows(128).Item(3) = InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex

            ' The S4 selection index is stored here. The S4 curve branch further down is chosen
            ' separately, by comparing the selected item's text.
            frmMain.FileSavingDataSet.Tables(0).Rows(149).Item(3) = InputSensorCalib.cbS4SensorSelection.SelectedIndex


            'Digital input S4
            frmMain.FileSavingDataSet.Tables(0).Rows(150).Item(3) = GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString(), 14)
            ' The S4 digital input uses rows 150 to 154, with the same five-row layout as the
            ' other inputs.
            frmMain.FileSavingDataSet.Tables(0).Rows(151).Item(3) = InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(152).Item(3) = InputSensorCalib.cbS4DigitalInputAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(153).Item(3) = InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(154).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4DigitalInputDelay.Value * Parameter_array_GC1100_R6(154, 5))

            'LOP(S4) shutdown enable
            frmMain.FileSavingDataSet.Tables(0).Rows(155).Item(3) = Convert.ToUInt16(InputSensorCalib.chS4ShutdownEnable.CheckState)
            ' The S4 shutdown threshold is scaled with the factor from row 125, the LOP shutdown
            ' row, not from its own row 156. The S4 warning below likewise uses row 127's factor.
            ' Changing either LOP factor therefore also changes how these S4 values are stored.
            frmMain.FileSavingDataSet.Tables(0).Rows(156).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4ShutdownThreshold.Value * Parameter_array_GC1100_R6(125, 5))
            'LOP(S4) warning enable
            frmMain.FileSavingDataSet.Tables(0).Rows(157).Item(3) = Convert.ToUInt16(InputSensorCalib.chS4WarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(158).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4WarningThreshold.Value * Parameter_array_GC1100_R6(127, 5))

            'This is used in the EZBL function Engine_Init

            frmMain.FileSavingDataSet.Tables(0).Rows(159).Item(3) = InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex
            'x coordinate of S4 sensor 4-20mA LOP
            If InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor (4-20 mA LOP)" Then
                ' The branch is chosen by comparing the selected text to exact strings, so a
                ' renamed list entry falls through to the default points. For each of 10 points, x
                ' goes to row 160 + 2i and y to row 161 + 2i, so point 9 lands in rows 178 and
                ' 179. Commas become dots and the text is parsed with the invariant culture, so
                ' both decimal marks are read the same way. x and y are scaled by the row 160 and
                ' row 161 factors and stored signed.
                Dim xInd_int As Integer
                For xInd_int = 0 To 9
                    ' CommaConvDot on frmMain is used as a scratch string for each parse. After
                    ' this function it holds only the last text converted.
                    frmMain.CommaConvDot = InputSensorCalib.tbS4x(xInd_int).Text.Replace(",", ".")
                    frmMain.FileSavingDataSet.Tables(0).Rows(160 + (2 * xInd_int)).Item(3) = Convert.ToInt16(Double.Parse(frmMain.CommaConvDot, System.Globalization.CultureInfo.InvariantCulture) * Parameter_array_GC1100_R6(160, 5))
                    frmMain.CommaConvDot = InputSensorCalib.tbS4y(xInd_int).Text.Replace(",", ".")
                    frmMain.FileSavingDataSet.Tables(0).Rows(161 + (2 * xInd_int)).Item(3) = Convert.ToInt16(Double.Parse(frmMain.CommaConvDot, System.Globalization.CultureInfo.InvariantCulture) * Parameter_array_GC1100_R6(161, 5))
                Next
            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "LOP (0-5V) Sensor" Then
                ' The 0-5 V branch parses both columns with Double.Parse under the current culture
                ' and without comma replacement, so the accepted decimal mark follows the system
                ' settings. x is multiplied by a fixed 10 and stored unsigned, so 2.5 becomes 25.
                ' y uses the row 161 factor, as in the branch above.
                Dim xInd_int As Integer
                For xInd_int = 0 To 9
                    frmMain.FileSavingDataSet.Tables(0).Rows(160 + (2 * xInd_int)).Item(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbS4x(xInd_int).Text) * 10)
                    frmMain.FileSavingDataSet.Tables(0).Rows(161 + (2 * xInd_int)).Item(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4y(xInd_int).Text) * Parameter_array_GC1100_R6(161, 5))
                Next
            Else
                ' Any other selection, including no selection, sets all ten points to x = 40 and y
                ' = 100. The S4 curve rows are therefore always rewritten, whatever sensor is
                ' chosen.
                Dim xInd_int As Integer
                For xInd_int = 0 To 9
                    frmMain.FileSavingDataSet.Tables(0).Rows(160 + (2 * xInd_int)).Item(3) = 40
                    frmMain.FileSavingDataSet.Tables(0).Rows(161 + (2 * xInd_int)).Item(3) = 100
                Next
            End If
            'x coordinate of LOP sensor
            Dim xInd As Integer
            ' One loop fills three 10-point curves: LOP in rows 129 to 148, engine temperature in
            ' rows 63 to 82, and FLS in rows 98 to 117. In each pair, x goes in the first row and
            ' y in the second. x values are whole numbers read with Integer.Parse and stored
            ' unscaled, so an x entry such as 1.5 throws and the function returns False.
            For xInd = 0 To 9
                frmMain.FileSavingDataSet.Tables(0).Rows(129 + (2 * xInd)).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(xInd).Text))
                ' Only the LOP y column gets comma-to-dot conversion and invariant parsing. The
                ' engine temperature and FLS y values are parsed with the current culture.
                frmMain.CommaConvDot = InputSensorCalib.tbLOPy(xInd).Text.Replace(",", ".")
                frmMain.FileSavingDataSet.Tables(0).Rows(130 + (2 * xInd)).Item(3) = Convert.ToUInt16(Double.Parse(frmMain.CommaConvDot, System.Globalization.CultureInfo.InvariantCulture) * Parameter_array_GC1100_R6(130, 5))
                frmMain.FileSavingDataSet.Tables(0).Rows(63 + (2 * xInd)).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(xInd).Text))
                ' Engine temperature y is stored signed, so a negative product is kept. LOP and
                ' FLS y values go through unsigned conversions, which throw on a negative product.
                ' Each y column is scaled by the factor of its curve's first y row.
                frmMain.FileSavingDataSet.Tables(0).Rows(64 + (2 * xInd)).Item(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbETy(xInd).Text) * Parameter_array_GC1100_R6(64, 5))
                frmMain.FileSavingDataSet.Tables(0).Rows(98 + (2 * xInd)).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(xInd).Text))
                frmMain.FileSavingDataSet.Tables(0).Rows(99 + (2 * xInd)).Item(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(xInd).Text) * Parameter_array_GC1100_R6(99, 5))
            Next
            '########################ANALOG INPUTS END #################################

            '########################DIGITAL OUTPUTS START ###############################

            frmMain.FileSavingDataSet.Tables(0).Rows(180).Item(3) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString(), 101)
            ' Outputs A to F use rows 180 to 191 as source and polarity pairs. Both values come
            ' from the selected item's text through GetIntegerFromString: sources use 101 and
            ' polarities use 167. An empty selection throws, so the function returns False.
            frmMain.FileSavingDataSet.Tables(0).Rows(181).Item(3) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString(), 167)

            ' Output B uses rows 182 and 183, in the same source-then-polarity order.
            frmMain.FileSavingDataSet.Tables(0).Rows(182).Item(3) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString(), 101)
            frmMain.FileSavingDataSet.Tables(0).Rows(183).Item(3) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString(), 167)

            frmMain.FileSavingDataSet.Tables(0).Rows(184).Item(3) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString(), 101)
            frmMain.FileSavingDataSet.Tables(0).Rows(185).Item(3) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString(), 167)

            ' Output D uses rows 186 and 187; outputs C, E and F use the pairs on either side.
            frmMain.FileSavingDataSet.Tables(0).Rows(186).Item(3) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString(), 101)
            frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString(), 167)

            frmMain.FileSavingDataSet.Tables(0).Rows(188).Item(3) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString(), 101)
            frmMain.FileSavingDataSet.Tables(0).Rows(189).Item(3) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString(), 167)

            ' Output F fills rows 190 and 191, the last rows before the timers.
            frmMain.FileSavingDataSet.Tables(0).Rows(190).Item(3) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString(), 101)
            frmMain.FileSavingDataSet.Tables(0).Rows(191).Item(3) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString(), 167)

            '########################DIGITAL OUTPUTS END #################################

            '########################TIMERS START #################################

            frmMain.FileSavingDataSet.Tables(0).Rows(192).Item(3) = Convert.ToUInt16(frmTimers.udCrankTime.Value * Parameter_array_GC1100_R6(192, 5))
            ' Timers fill rows 192 to 209 in form order. Each is its control value times that
            ' row's column 5 factor, rounded and stored unsigned. For an entry of 10, a factor of
            ' 1 stores 10 and a factor of 10 stores 100.
            frmMain.FileSavingDataSet.Tables(0).Rows(193).Item(3) = Convert.ToUInt16(frmTimers.udCrankRest.Value * Parameter_array_GC1100_R6(193, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(194).Item(3) = Convert.ToUInt16(frmTimers.udManStartDelay.Value * Parameter_array_GC1100_R6(194, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(195).Item(3) = Convert.ToUInt16(frmTimers.udAutoStartDelay.Value * Parameter_array_GC1100_R6(195, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(196).Item(3) = Convert.ToUInt16(frmTimers.udMonOn.Value * Parameter_array_GC1100_R6(196, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(197).Item(3) = Convert.ToUInt16(frmTimers.udMainsTrans.Value * Parameter_array_GC1100_R6(197, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(198).Item(3) = Convert.ToUInt16(frmTimers.udGenTrans.Value * Parameter_array_GC1100_R6(198, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(199).Item(3) = Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * Parameter_array_GC1100_R6(199, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(200).Item(3) = Convert.ToUInt16(frmTimers.udReturnDelay.Value * Parameter_array_GC1100_R6(200, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(201).Item(3) = Convert.ToUInt16(frmTimers.udCoolTime.Value * Parameter_array_GC1100_R6(201, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(202).Item(3) = Convert.ToUInt16(frmTimers.udFailStop.Value * Parameter_array_GC1100_R6(202, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(203).Item(3) = Convert.ToUInt16(frmTimers.udStopSol.Value * Parameter_array_GC1100_R6(203, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(204).Item(3) = Convert.ToUInt16(frmTimers.udTransTime.Value * Parameter_array_GC1100_R6(204, 5))
            ' A factor that pushes a timer's product past 65535 makes the conversion throw instead
            ' of wrapping.
            frmMain.FileSavingDataSet.Tables(0).Rows(205).Item(3) = Convert.ToUInt16(frmTimers.udPowerSave.Value * Parameter_array_GC1100_R6(205, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(206).Item(3) = Convert.ToUInt16(frmTimers.udPageDisplay.Value * Parameter_array_GC1100_R6(206, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(207).Item(3) = Convert.ToUInt16(frmTimers.udDeepSleep.Value * Parameter_array_GC1100_R6(207, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(208).Item(3) = Convert.ToUInt16(frmTimers.udAudAlarm.Value * Parameter_array_GC1100_R6(208, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(209).Item(3) = Convert.ToUInt16(frmTimers.udTestMode.Value * Parameter_array_GC1100_R6(209, 5))


            '########################TIMERS END #################################

            '########################GENERATOR START #################################

            'This is used in the EZBL function Generator_Init

            If frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False Then
                ' The alternator-fitted flag is written only when exactly one radio button is
                ' checked: Yes gives 1 and No gives 0. If both or neither are checked, row 210
                ' keeps the value it held before this call.
                frmMain.FileSavingDataSet.Tables(0).Rows(210).Item(3) = 1
            ElseIf frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False Then
                frmMain.FileSavingDataSet.Tables(0).Rows(210).Item(3) = 0
            End If

            ' Poles and the AC system are stored as list indices, so their meaning depends on the
            ' order of the list entries.
            frmMain.FileSavingDataSet.Tables(0).Rows(211).Item(3) = frmGenerator.cbPoles.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(212).Item(3) = frmGenerator.cbACSys.SelectedIndex

            ' Load voltage and frequency are scaled by their own row factors, for example 230 with
            ' a factor of 10 becomes 2300.
            frmMain.FileSavingDataSet.Tables(0).Rows(213).Item(3) = Convert.ToUInt16(frmGenerator.udLoadVolt.Value * Parameter_array_GC1100_R6(213, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(214).Item(3) = Convert.ToUInt16(frmGenerator.udLoadFreq.Value * Parameter_array_GC1100_R6(214, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(215).Item(3) = Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(216).Item(3) = frmGenerator.cbDGPhaseRotAct.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(217).Item(3) = Convert.ToUInt16(frmGenerator.cbLMAutoLoadTfr.CheckState)

            ' Generator voltage and frequency limits come as enable and threshold pairs in rows
            ' 218 to 233. The order is under-voltage, over-voltage, under-frequency and
            ' over-frequency, with shutdown before warning in each.
            frmMain.FileSavingDataSet.Tables(0).Rows(218).Item(3) = Convert.ToUInt16(frmGenerator.chUVShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(219).Item(3) = Convert.ToUInt16(frmGenerator.udUVShutTh.Value * Parameter_array_GC1100_R6(219, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(220).Item(3) = Convert.ToUInt16(frmGenerator.chUVWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(221).Item(3) = Convert.ToUInt16(frmGenerator.udUVWarTh.Value * Parameter_array_GC1100_R6(221, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(222).Item(3) = Convert.ToUInt16(frmGenerator.chOVShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(223).Item(3) = Convert.ToUInt16(frmGenerator.udOVShutTh.Value * Parameter_array_GC1100_R6(223, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(224).Item(3) = Convert.ToUInt16(frmGenerator.chOVWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(225).Item(3) = Convert.ToUInt16(frmGenerator.udOVWarTh.Value * Parameter_array_GC1100_R6(225, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(226).Item(3) = Convert.ToUInt16(frmGenerator.chUFShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(227).Item(3) = Convert.ToUInt16(frmGenerator.udUFShutTh.Value * Parameter_array_GC1100_R6(227, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(228).Item(3) = Convert.ToUInt16(frmGenerator.chUFWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(229).Item(3) = Convert.ToUInt16(frmGenerator.udUFWarTh.Value * Parameter_array_GC1100_R6(229, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(230).Item(3) = Convert.ToUInt16(frmGenerator.chOFShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(231).Item(3) = Convert.ToUInt16(frmGenerator.udOFShutTh.Value * Parameter_array_GC1100_R6(231, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(232).Item(3) = Convert.ToUInt16(frmGenerator.chOFWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(233).Item(3) = Convert.ToUInt16(frmGenerator.udOFWarTh.Value * Parameter_array_GC1100_R6(233, 5))

            ' Current settings use rows 234 to 238: CT primary, overcurrent action, threshold,
            ' delay and CT calibration factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(234).Item(3) = Convert.ToUInt16(frmGenerator.udCTPri.Value * Parameter_array_GC1100_R6(234, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(235).Item(3) = frmGenerator.cbOCAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(236).Item(3) = Convert.ToUInt16(frmGenerator.udOCTh.Value * Parameter_array_GC1100_R6(236, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(237).Item(3) = Convert.ToUInt16(frmGenerator.udOCDelay.Value * Parameter_array_GC1100_R6(237, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(238).Item(3) = Convert.ToUInt16(frmGenerator.udCTCalibFac.Value * Parameter_array_GC1100_R6(238, 5))

            'This is used in the EZBL function EWarnings_CheckOCSD_Conditions
            frmMain.FileSavingDataSet.Tables(0).Rows(239).Item(3) = frmGenerator.cbCTLocation.SelectedIndex

            ' Load rows 240 to 248 hold the rating, then the overload action, threshold and delay,
            ' then the unbalance action, threshold and delay, and finally the external overload
            ' trip flag and threshold.
            frmMain.FileSavingDataSet.Tables(0).Rows(240).Item(3) = Convert.ToUInt16(frmGenerator.udGenRate.Value * Parameter_array_GC1100_R6(240, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(241).Item(3) = frmGenerator.cbOLAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(242).Item(3) = Convert.ToUInt16(frmGenerator.udLoadMonTh.Value * Parameter_array_GC1100_R6(242, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(243).Item(3) = Convert.ToUInt16(frmGenerator.udOLDelay.Value * Parameter_array_GC1100_R6(243, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(244).Item(3) = frmGenerator.cbLoadUnbalAction1.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(245).Item(3) = Convert.ToUInt16(frmGenerator.udLoadUnbalTh1.Value * Parameter_array_GC1100_R6(245, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(246).Item(3) = Convert.ToUInt16(frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_GC1100_R6(246, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(247).Item(3) = Convert.ToUInt16(frmGenerator.chExtOLTripEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(248).Item(3) = Convert.ToUInt16(frmGenerator.udExtOLTripThresh.Value * Parameter_array_GC1100_R6(248, 5))

            '########################GENERATOR END #################################

            '########################MAINS START #################################

            frmMain.FileSavingDataSet.Tables(0).Rows(249).Item(3) = Convert.ToUInt16(frmMains.chMainsMonEn.CheckState)
            ' Mains rows 249 to 253 hold monitoring, the system index, phase reversal, its action
            ' and partial-healthy detection.
            frmMain.FileSavingDataSet.Tables(0).Rows(250).Item(3) = frmMains.cbMainsSys11.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(251).Item(3) = Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(252).Item(3) = frmMains.cbMainsPhaseRotAct.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(253).Item(3) = Convert.ToUInt16(frmMains.chMainsPartialHealthyDetect.CheckState)

            'Mains UV
            frmMain.FileSavingDataSet.Tables(0).Rows(254).Item(3) = Convert.ToUInt16(frmMains.chUVEnable.CheckState)
            ' In each mains trip and return pair, the factor is read from the other row of the
            ' pair. The trip value in row 255 uses row 256's factor, and the return value in row
            ' 256 uses row 255's. A value is therefore scaled by its own row's factor only when
            ' both factors of the pair are equal.
            frmMain.FileSavingDataSet.Tables(0).Rows(255).Item(3) = Convert.ToUInt16(frmMains.udUVTrip.Value * Parameter_array_GC1100_R6(256, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(256).Item(3) = Convert.ToUInt16(frmMains.udUVReturn.Value * Parameter_array_GC1100_R6(255, 5))
            'Mains OV
            frmMain.FileSavingDataSet.Tables(0).Rows(257).Item(3) = Convert.ToUInt16(frmMains.chOVEnable.CheckState)
            ' The OV pair crosses the same way: row 258 uses row 259's factor, and row 259 uses
            ' row 258's.
            frmMain.FileSavingDataSet.Tables(0).Rows(258).Item(3) = Convert.ToUInt16(frmMains.udOVTrip.Value * Parameter_array_GC1100_R6(259, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(259).Item(3) = Convert.ToUInt16(frmMains.udOVReturn.Value * Parameter_array_GC1100_R6(258, 5))
            'Mains UF
            frmMain.FileSavingDataSet.Tables(0).Rows(260).Item(3) = Convert.ToUInt16(frmMains.chUFEnable.CheckState)
            ' The UF pair, rows 261 and 262, also takes each factor from the other row.
            frmMain.FileSavingDataSet.Tables(0).Rows(261).Item(3) = Convert.ToUInt16(frmMains.udUFTrip.Value * Parameter_array_GC1100_R6(262, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(262).Item(3) = Convert.ToUInt16(frmMains.udUFReturn.Value * Parameter_array_GC1100_R6(261, 5))
            'Mains OF
            frmMain.FileSavingDataSet.Tables(0).Rows(263).Item(3) = Convert.ToUInt16(frmMains.chOFEnable.CheckState)
            ' The OF pair, rows 264 and 265, ends the mains block with the same crossing.
            frmMain.FileSavingDataSet.Tables(0).Rows(264).Item(3) = Convert.ToUInt16(frmMains.udOFTrip.Value * Parameter_array_GC1100_R6(265, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(265).Item(3) = Convert.ToUInt16(frmMains.udOFReturn.Value * Parameter_array_GC1100_R6(264, 5))
            '########################MAINS END #################################

            '########################ENGINE START #################################

            frmMain.FileSavingDataSet.Tables(0).Rows(266).Item(3) = Convert.ToUInt16(frmEngine.udStartAttempts.Value * Parameter_array_GC1100_R6(266, 5))
            ' Engine rows start at 266. Even the start-attempt count is multiplied by its factor,
            ' so a factor other than 1 changes the stored count.
            frmMain.FileSavingDataSet.Tables(0).Rows(267).Item(3) = Convert.ToUInt16(frmEngine.chDisOil.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(268).Item(3) = Convert.ToUInt16(frmEngine.udDisOilTh.Value * Parameter_array_GC1100_R6(268, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(269).Item(3) = Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState)
            ' The two pressure-monitor flags and the oil-switch flag are independent 0 or 1 rows,
            ' with no check that they agree.
            frmMain.FileSavingDataSet.Tables(0).Rows(270).Item(3) = Convert.ToUInt16(frmEngine.chPresMonStartSensor.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(271).Item(3) = Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(272).Item(3) = Convert.ToUInt16(frmEngine.udPresTranTime.Value * Parameter_array_GC1100_R6(272, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(273).Item(3) = Convert.ToUInt16(frmEngine.udDisFreq.Value * Parameter_array_GC1100_R6(273, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(274).Item(3) = Convert.ToUInt16(frmEngine.udDisSpeed.Value * Parameter_array_GC1100_R6(274, 5))
            ' The charging alternator enable is a check box, stored through CheckState like the
            ' other flags.
            frmMain.FileSavingDataSet.Tables(0).Rows(275).Item(3) = Convert.ToUInt16(frmEngine.cbChrgAltVolten.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(276).Item(3) = Convert.ToUInt16(frmEngine.udChrgAltVoltThresh.Value * Parameter_array_GC1100_R6(276, 5))
            ' The engine speed source is a list index. The teeth count and the frequency below are
            ' scaled by their own row factors.
            frmMain.FileSavingDataSet.Tables(0).Rows(277).Item(3) = frmEngine.cbEngineSpeed.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(278).Item(3) = Convert.ToUInt16(frmEngine.udTeeth.Value * Parameter_array_GC1100_R6(278, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(279).Item(3) = Convert.ToUInt16(frmEngine.udWpointFreq.Value * Parameter_array_GC1100_R6(279, 5))
            ' Under-speed uses rows 280 to 282: enable, threshold and delay. Over-speed uses rows
            ' 283 to 285, with no enable row.
            frmMain.FileSavingDataSet.Tables(0).Rows(280).Item(3) = Convert.ToUInt16(frmEngine.chUSShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(281).Item(3) = Convert.ToUInt16(frmEngine.udUSShutTh.Value * Parameter_array_GC1100_R6(281, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(282).Item(3) = Convert.ToUInt16(frmEngine.udUSShutDelay.Value * Parameter_array_GC1100_R6(282, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(283).Item(3) = Convert.ToUInt16(frmEngine.udOSShutTh.Value * Parameter_array_GC1100_R6(283, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(284).Item(3) = Convert.ToUInt16(frmEngine.udOSShutDelay.Value * Parameter_array_GC1100_R6(284, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(285).Item(3) = Convert.ToUInt16(frmEngine.udOvrSpdLmit2.Value * Parameter_array_GC1100_R6(285, 5))


            ' The battery and charge alternator alarms each use action, threshold and delay rows:
            ' low battery 286 to 288, high battery 289 to 291, charge alternator 292 to 294.
            frmMain.FileSavingDataSet.Tables(0).Rows(286).Item(3) = frmEngine.cbLowBatAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(287).Item(3) = Convert.ToUInt16(frmEngine.udLowBatTh.Value * Parameter_array_GC1100_R6(287, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(288).Item(3) = Convert.ToUInt16(frmEngine.udLowBatDelay.Value * Parameter_array_GC1100_R6(288, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(289).Item(3) = frmEngine.cbHighBatAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(290).Item(3) = Convert.ToUInt16(frmEngine.udHighBatTh.Value * Parameter_array_GC1100_R6(290, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(291).Item(3) = Convert.ToUInt16(frmEngine.udHighBatDelay.Value * Parameter_array_GC1100_R6(291, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(292).Item(3) = frmEngine.cbCAAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(293).Item(3) = Convert.ToUInt16(frmEngine.udCAFailTh.Value * Parameter_array_GC1100_R6(293, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(294).Item(3) = Convert.ToUInt16(frmEngine.udCADelay.Value * Parameter_array_GC1100_R6(294, 5))
            ' Rows 295 to 297 hold the time, the temperature enable and the temperature threshold,
            ' each scaled by its own factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(295).Item(3) = Convert.ToUInt16(frmEngine.udPHTime.Value * Parameter_array_GC1100_R6(295, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(296).Item(3) = Convert.ToUInt16(frmEngine.chPHTempEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(297).Item(3) = Convert.ToUInt16(frmEngine.udPHTemp.Value * Parameter_array_GC1100_R6(297, 5))

            ' Maintenance rows 298 to 302 hold the action, the hours and the service due date,
            ' split into day, month and year. Each part is multiplied by its row factor. The year
            ' is a four-digit number, so its product must stay below 65536 for the unsigned
            ' conversion.
            frmMain.FileSavingDataSet.Tables(0).Rows(298).Item(3) = frmMaintenance.cbMnanceAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(299).Item(3) = Convert.ToUInt16(frmMaintenance.udMnanceHrsValue.Value * Parameter_array_GC1100_R6(299, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(300).Item(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Day * Parameter_array_GC1100_R6(300, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(301).Item(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Month * Parameter_array_GC1100_R6(301, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(302).Item(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Year * Parameter_array_GC1100_R6(302, 5))

            '########################GOVERNOR START #################################

            frmMain.FileSavingDataSet.Tables(0).Rows(303).Item(3) = frmGovernor.cbGovActApp.SelectedIndex
            ' Governor rows 303 to 311 hold the actuator application index, then speeds,
            ' direction, boost, delays and times, each scaled by its own factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(304).Item(3) = Convert.ToUInt16(frmGovernor.udActSpeed1.Value * Parameter_array_GC1100_R6(304, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(305).Item(3) = frmGovernor.cbActDir1.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(306).Item(3) = Convert.ToUInt16(frmGovernor.udCrankBoost1.Value * Parameter_array_GC1100_R6(306, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(307).Item(3) = Convert.ToUInt16(frmGovernor.udInitLowSpdDelay.Value * Parameter_array_GC1100_R6(307, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(308).Item(3) = Convert.ToUInt16(frmGovernor.udInitLowSpd.Value * Parameter_array_GC1100_R6(308, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(309).Item(3) = Convert.ToUInt16(frmGovernor.udPidTrigSpd.Value * Parameter_array_GC1100_R6(309, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(310).Item(3) = Convert.ToUInt16(frmGovernor.udRampUpTime.Value * Parameter_array_GC1100_R6(310, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(311).Item(3) = Convert.ToUInt16(frmGovernor.udPIDOnTime.Value * Parameter_array_GC1100_R6(311, 5))

            'PID Params

            frmMain.FileSavingDataSet.Tables(0).Rows(312).Item(3) = frmGovernor.cbSetSpeedSel1.SelectedIndex
            ' The set-speed selection is a list index, and the droop is scaled by the row 313
            ' factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(313).Item(3) = Convert.ToUInt16(frmGovernor.udDroop1.Value * Parameter_array_GC1100_R6(313, 5))

            ' Two parallel PID sets follow: Gen in rows 314 to 321 and Eng in rows 322 to 329.
            ' Each set stores set speed, Kp, Ki, Kd, dither, trigger, load factor and unload
            ' factor. Fractional gains become integers only through the column 5 factor, so a Kp
            ' of 0.25 with a factor of 100 is stored as 25.
            frmMain.FileSavingDataSet.Tables(0).Rows(314).Item(3) = Convert.ToUInt16(frmGovernor.udGenSetSpeed.Value * Parameter_array_GC1100_R6(314, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(315).Item(3) = Convert.ToUInt16(frmGovernor.udGenPIDKp.Value * Parameter_array_GC1100_R6(315, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(316).Item(3) = Convert.ToUInt16(frmGovernor.udGenPIDKi.Value * Parameter_array_GC1100_R6(316, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(317).Item(3) = Convert.ToUInt16(frmGovernor.udGenPIDKd.Value * Parameter_array_GC1100_R6(317, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(318).Item(3) = Convert.ToUInt16(frmGovernor.udGenDither.Value * Parameter_array_GC1100_R6(318, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(319).Item(3) = Convert.ToUInt16(frmGovernor.udGenGSTrigger.Value * Parameter_array_GC1100_R6(319, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(320).Item(3) = Convert.ToUInt16(frmGovernor.udGenLoadFact.Value * Parameter_array_GC1100_R6(320, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(321).Item(3) = Convert.ToUInt16(frmGovernor.udGenUnloadFact.Value * Parameter_array_GC1100_R6(321, 5))

            ' The Eng set uses the same order as the Gen set, eight rows later.
            frmMain.FileSavingDataSet.Tables(0).Rows(322).Item(3) = Convert.ToUInt16(frmGovernor.udEngSetSpeed.Value * Parameter_array_GC1100_R6(322, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(323).Item(3) = Convert.ToUInt16(frmGovernor.udEngPIDKp.Value * Parameter_array_GC1100_R6(323, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(324).Item(3) = Convert.ToUInt16(frmGovernor.udEngPIDKi.Value * Parameter_array_GC1100_R6(324, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(325).Item(3) = Convert.ToUInt16(frmGovernor.udEngPIDKd.Value * Parameter_array_GC1100_R6(325, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(326).Item(3) = Convert.ToUInt16(frmGovernor.udEngDither.Value * Parameter_array_GC1100_R6(326, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(327).Item(3) = Convert.ToUInt16(frmGovernor.udEngGSTrigger.Value * Parameter_array_GC1100_R6(327, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(328).Item(3) = Convert.ToUInt16(frmGovernor.udEngLoadFact.Value * Parameter_array_GC1100_R6(328, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(329).Item(3) = Convert.ToUInt16(frmGovernor.udEngUnloadFact.Value * Parameter_array_GC1100_R6(329, 5))

            ' Run steps in row 330 is the last numeric parameter. The text names follow in rows
            ' 332 to 341.
            frmMain.FileSavingDataSet.Tables(0).Rows(330).Item(3) = Convert.ToUInt16(frmGovernor.udRunSteps.Value * Parameter_array_GC1100_R6(330, 5))
            '########################GOVERNOR END #################################


            'Fill up all names with 32 spaces in order for them to clear all unwanted characters from previous saving from different languages

            Dim ch As UInt16
            ' Slots 0 to 8 take the input names and slot 9 takes the profile ID. Each slot starts
            ' from exactly 32 spaces, which the padding below depends on.
            For ch = 0 To 9
                Aux_Inputs_Strings32(ch) = "                                "
            Next


            'DI A Name
            Dim diNameLenHalf As Integer = System.Math.Round(Aux_Inputs_Strings32(0).ToString.Length / 2)
            ' With a 32-space string, Round(32 / 2) is 16, so 16 - 16 sets the insertion point to
            ' index 0 and the name ends up left-aligned. Remove deletes as many spaces as the name
            ' has characters, and Insert puts the name in their place, so the length stays 32. A
            ' 4-character name gives the name followed by 28 spaces. A name longer than 32
            ' characters makes Remove throw ArgumentOutOfRangeException, and the function returns
            ' False.
            diNameLenHalf = 16 - diNameLenHalf
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Remove(diNameLenHalf, DigitalInputs.tbDIAName.Text.Length)
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Insert(diNameLenHalf, DigitalInputs.tbDIAName.Text)

            'DI B Name
            diNameLenHalf = System.Math.Round(Aux_Inputs_Strings32(1).ToString.Length / 2)
            ' Input B is padded the same way. The offset is again 0 because the slot was just
            ' reset to 32 spaces.
            diNameLenHalf = 16 - diNameLenHalf
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Remove(diNameLenHalf, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Insert(diNameLenHalf, DigitalInputs.tbDIBName.Text)

            'DI C Name
            diNameLenHalf = System.Math.Round(Aux_Inputs_Strings32(2).ToString.Length / 2)
            ' Input C is padded into slot 2 in the same way.
            diNameLenHalf = 16 - diNameLenHalf
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Remove(diNameLenHalf, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Insert(diNameLenHalf, DigitalInputs.tbDICName.Text)

            'DI D Name
            diNameLenHalf = System.Math.Round(Aux_Inputs_Strings32(3).ToString.Length / 2)
            ' Input D is padded into slot 3.
            diNameLenHalf = 16 - diNameLenHalf
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Remove(diNameLenHalf, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Insert(diNameLenHalf, DigitalInputs.tbDIDName.Text)

            'DI E Name
            diNameLenHalf = System.Math.Round(Aux_Inputs_Strings32(4).ToString.Length / 2)
            ' Input E is padded into slot 4.
            diNameLenHalf = 16 - diNameLenHalf
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Remove(diNameLenHalf, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Insert(diNameLenHalf, DigitalInputs.tbDIEName.Text)

            'DI F Name
            diNameLenHalf = System.Math.Round(Aux_Inputs_Strings32(5).ToString.Length / 2)
            diNameLenHalf = 16 - diNameLenHalf
            ' Names F, engine temperature, H and S4 come from the InputSensorCalib form, not from
            ' DigitalInputs.
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Remove(diNameLenHalf, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Insert(diNameLenHalf, InputSensorCalib.tbDIFName.Text)

            'DI Eng Temp Name
            diNameLenHalf = System.Math.Round(Aux_Inputs_Strings32(6).ToString.Length / 2)
            diNameLenHalf = 16 - diNameLenHalf
            ' The engine temperature input name goes into slot 6.
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Remove(diNameLenHalf, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Insert(diNameLenHalf, InputSensorCalib.tbEngTempDIName.Text)

            'DI H Name
            diNameLenHalf = System.Math.Round(Aux_Inputs_Strings32(7).ToString.Length / 2)
            diNameLenHalf = 16 - diNameLenHalf
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Remove(diNameLenHalf, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Insert(diNameLenHalf, InputSensorCalib.tbDIHName.Text)

            'DI S4 Name
            diNameLenHalf = System.Math.Round(Aux_Inputs_Strings32(8).ToString.Length / 2)
            diNameLenHalf = 16 - diNameLenHalf
            ' The S4 input name goes into slot 8.
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Remove(diNameLenHalf, InputSensorCalib.tbS4DigitalInputName.Text.Length)
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Insert(diNameLenHalf, InputSensorCalib.tbS4DigitalInputName.Text)

            'ProfileId name
            diNameLenHalf = System.Math.Round(Aux_Inputs_Strings32(9).ToString.Length / 2)
            diNameLenHalf = 16 - diNameLenHalf
            ' The profile ID uses the same 32-character padding as the input names, so it is
            ' subject to the same 32-character limit.
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Remove(diNameLenHalf, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Insert(diNameLenHalf, frmModule.tbProfileId.Text)

            ' The padded names go to rows 332 to 341 in slot order, each a 32-character string in
            ' the same value column as the numbers.
            frmMain.FileSavingDataSet.Tables(0).Rows(332).Item(3) = Aux_Inputs_Strings32(0)
            frmMain.FileSavingDataSet.Tables(0).Rows(333).Item(3) = Aux_Inputs_Strings32(1)
            frmMain.FileSavingDataSet.Tables(0).Rows(334).Item(3) = Aux_Inputs_Strings32(2)
            frmMain.FileSavingDataSet.Tables(0).Rows(335).Item(3) = Aux_Inputs_Strings32(3)
            frmMain.FileSavingDataSet.Tables(0).Rows(336).Item(3) = Aux_Inputs_Strings32(4)
            frmMain.FileSavingDataSet.Tables(0).Rows(337).Item(3) = Aux_Inputs_Strings32(5)
            frmMain.FileSavingDataSet.Tables(0).Rows(338).Item(3) = Aux_Inputs_Strings32(6)
            frmMain.FileSavingDataSet.Tables(0).Rows(339).Item(3) = Aux_Inputs_Strings32(7)
            frmMain.FileSavingDataSet.Tables(0).Rows(340).Item(3) = Aux_Inputs_Strings32(8)
            frmMain.FileSavingDataSet.Tables(0).Rows(341).Item(3) = Aux_Inputs_Strings32(9)


            ' True is returned only when every write above has succeeded.
            Return True


        Catch ex As Exception
            ' On any failure only False comes back, and the exception is discarded. Rows written
            ' before the failure keep their new values, so the table can hold a mix of new and
            ' earlier values.
            Return False
        End Try
    End Function


End Module
