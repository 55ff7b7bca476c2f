' Copies the GC700 R1 settings shown on the application's forms into the first table of
' frmMain.FileSavingDataSet. Each setting goes into column 3 of a row chosen by fixed position.
' Values come from frmModule, DigitalInputs, InputSensorCalib, frmOutputs, frmTimers,
' frmGenerator, frmMains, frmEngine, frmMaintenance and frmGovernor. Most numeric entries are
' multiplied by the factor held in column 5 of Parameter_array_GC700_R1 and converted to 16-bit
' integers. Input and profile names are padded into fixed-width strings through the shared
' Aux_Inputs_Strings array before they are stored. Any exception makes the function return False,
' and rows written before the failure keep their new values.
Partial Module M_GC700__R1

    ''' <summary>
    ''' Fills column 3 of table 0 one row at a time, then builds and stores the name strings. Order
    ''' matters only where rows 13 and 19 are read back to decide what goes into rows 14 and 20.
    ''' Table 0 must already hold at least 342 rows with at least four columns, because row 341 and
    ''' column index 3 are addressed. If it does not, the indexer throws and the function returns
    ''' False.
    ''' </summary>
    Public Function FinaliseXmlConfig_GC700_R1() As Boolean
        ' Many steps below can throw: Parse on empty or non-numeric text, Convert on out-of-range
        ' or negative values, and ToString on a SelectedItem that is Nothing. This one Try turns
        ' all of them into a False result and does not undo earlier writes.
        Try
            ' Loop counter used only to reset the ten name slots; UInt16 easily covers 0 to 9.
            Dim Temp_Word As UInt16
            ' Reused for every name slot: first it holds half the slot length, then the character
            ' position where the name is written.
            Dim Temp_Integer As Integer = 0
            ' Schedule times and durations are packed as hours times 100 plus minutes before they
            ' are stored; the calculations below fill these four locals.
            Dim SchedStartTime1 As Integer = 0
            Dim SchedStartTime2 As Integer = 0
            Dim SchedDuration1 As Integer = 0
            Dim SchedDuration2 As Integer = 0
            ' Modify FileSavingDataSet contents from controls

            frmMain.FileSavingDataSet.Tables.Item(0).TableName = frmMain.ProductProperties.FileName
            ' Rows are addressed by position only, so the table must keep the row order this
            ' function expects. A combo box with no selection has SelectedIndex -1, and that -1 is
            ' stored as-is here and in every other SelectedIndex assignment.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(0).Item(3) = frmModule.cbPowerOnMode.SelectedIndex
            ' Check boxes are stored through their CheckState enum value: Unchecked gives 0,
            ' Checked gives 1 and an indeterminate box would give 2.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(1).Item(3) = Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(2).Item(3) = Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(3).Item(3) = Convert.ToUInt16(frmModule.chHistogramEn.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(4).Item(3) = Convert.ToUInt16(frmModule.chAutoClearWarningEnable.CheckState)
            ' The language is stored as the list position, so reordering the combo items changes
            ' the stored number without any change here.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(5).Item(3) = frmModule.cbLanguage.SelectedIndex
            ' Contrast goes through Convert.ToInt16. It rounds a fractional Decimal to the nearest
            ' whole number, with halves going to even: 4.5 becomes 4 and 5.5 becomes 6.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(6).Item(3) = Convert.ToInt16(frmModule.udContrast.Value)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(7).Item(3) = Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(8).Item(3) = frmModule.cbCommMode.SelectedIndex
            ' Val reads the leading numeric part of the text and returns a Double. "12" gives 12,
            ' "12abc" also gives 12 and empty text gives 0. Unlike Integer.Parse further down, it
            ' does not throw on bad text.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(9).Item(3) = Val(frmModule.udMBSlave.Text)
            ' Baud rate and parity are stored as list positions, like the communication mode
            ' above.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(10).Item(3) = frmModule.cbMBBaudrate.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(11).Item(3) = frmModule.cbParityBit.SelectedIndex
            ' Rows 12 to 17 hold the first schedule and rows 18 to 23 the second. Both use the
            ' same six-row layout: enable, occurrence, day, start time, duration and load enable.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(12).Item(3) = Convert.ToUInt16(frmModule.cbSchedEnable1.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(13).Item(3) = frmModule.cbShedOccur1.SelectedIndex
            ' Row 13 is read back straight after it is written, so this test must stay after that
            ' assignment. Item returns an Object, which is compared late-bound with 1. Only
            ' occurrence index 1 stores the week-day combo index in row 14. Any other index,
            ' including -1, stores the month-day spinner value instead.
            If frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3) = 1 Then
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(14).Item(3) = frmModule.cbSchedulerWeekDay1.SelectedIndex
            Else
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(14).Item(3) = Convert.ToUInt16(frmModule.udSchedulerMonthDay1.Value)
            End If
            ' The start time is packed as HHMM in decimal: 14:35 gives 14 * 100 + 35 = 1435. The
            ' largest possible value is 2359, which fits the UInt16 conversion below.
            SchedStartTime1 = frmModule.dtpSchedulerStartTime1.Value.Hour * 100
            SchedStartTime1 = SchedStartTime1 + frmModule.dtpSchedulerStartTime1.Value.Minute
            ' The duration uses the same packing from two spinners: 2 hours and 30 minutes give 2
            ' * 100 + 30 = 230. The Decimal sum is turned into an Integer here. It must also fall
            ' between 0 and 65535 for the UInt16 conversion that stores it.
            SchedDuration1 = Convert.ToInt32(frmModule.udSchedDurationHrs1.Value * 100 + frmModule.udSchedDurationMins1.Value)
            ' The packed start time and duration go to rows 15 and 16 as unsigned 16-bit values.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(15).Item(3) = Convert.ToUInt16(SchedStartTime1)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(16).Item(3) = Convert.ToUInt16(SchedDuration1)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(17).Item(3) = Convert.ToUInt16(frmModule.chSchdLoadEn1.CheckState)
            ' The second schedule repeats the first one's steps on rows 18 to 23.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(18).Item(3) = Convert.ToUInt16(frmModule.cbSchedEnable2.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(19).Item(3) = frmModule.cbShedOccur2.SelectedIndex
            ' This is the same read-back rule as for the first schedule: row 19 must already hold
            ' the new occurrence index. Index 1 selects the week-day combo for row 20, and
            ' anything else selects the month-day spinner.
            If frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3) = 1 Then
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(20).Item(3) = frmModule.cbSchedulerWeekDay2.SelectedIndex
            Else
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(20).Item(3) = Convert.ToUInt16(frmModule.udSchedulerMonthDay2.Value)
            End If
            ' The second start time uses the same HHMM packing, so 06:05 is stored as 605.
            SchedStartTime2 = frmModule.dtpSchedulerStartTime2.Value.Hour * 100
            SchedStartTime2 = SchedStartTime2 + frmModule.dtpSchedulerStartTime2.Value.Minute
            ' With 0 hours and 45 minutes this gives 0 * 100 + 45 = 45.
            SchedDuration2 = Convert.ToInt32(frmModule.udSchedDurationHrs2.Value * 100 + frmModule.udSchedDurationMins2.Value)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(21).Item(3) = Convert.ToUInt16(SchedStartTime2)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(22).Item(3) = Convert.ToUInt16(SchedDuration2)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(23).Item(3) = Convert.ToUInt16(frmModule.chSchdLoadEn2.CheckState)
            ' Row 24 stores the cyclic mode check box state; rows 25 and 26 hold its off and on
            ' values.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(24).Item(3) = Convert.ToUInt16(frmModule.cbCyclicDGMode.CheckState)
            ' A scaled entry multiplies the spinner's Decimal value by the factor in column 5 of
            ' Parameter_array_GC700_R1 for the same row number. The array's rows therefore line up
            ' with the dataset's rows. These two use Convert.ToInt16, so the product must lie
            ' between -32768 and 32767; with a factor of 10, 2.5 is stored as 25.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(25).Item(3) = Convert.ToInt16(frmModule.udCyclicDGModeOff.Value * Parameter_array_GC700_R1(25, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(26).Item(3) = Convert.ToInt16(frmModule.udCyclicDGModeOn.Value * Parameter_array_GC700_R1(26, 5))
            ' Digital input A occupies rows 27 to 31: source, polarity, action, activation and
            ' delay. Inputs B to E repeat this layout five rows apart, starting at 32, 37, 42 and
            ' 47. The source is the value GetIntegerFromString returns for the selected item's
            ' text with argument 33, not the list position. If nothing is selected, SelectedItem
            ' is Nothing, ToString throws and the save returns False.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(27).Item(3) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 33)
            ' Polarity, action and activation are plain list positions, unlike the source above.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(28).Item(3) = DigitalInputs.cbDIAPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(29).Item(3) = DigitalInputs.cbDIAAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(30).Item(3) = DigitalInputs.cbDIAActiv.SelectedIndex
            ' The delay goes through Convert.ToUInt16. It throws OverflowException if the scaled
            ' product is negative or above 65535, and it rounds halves to even, so 12.5 becomes
            ' 12.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(31).Item(3) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * Parameter_array_GC700_R1(31, 5))
            ' Input B starts its five-row group at row 32; each field is filled exactly as for
            ' input A.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(32).Item(3) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 33)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(33).Item(3) = DigitalInputs.cbDIBPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(34).Item(3) = DigitalInputs.cbDIBAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(35).Item(3) = DigitalInputs.cbDIBActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(36).Item(3) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * Parameter_array_GC700_R1(36, 5))
            ' Input C uses rows 37 to 41 with the same five fields.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(37).Item(3) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 33)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(38).Item(3) = DigitalInputs.cbDICPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(39).Item(3) = DigitalInputs.cbDICAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(40).Item(3) = DigitalInputs.cbDICActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(41).Item(3) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * Parameter_array_GC700_R1(41, 5))
            ' Input D uses rows 42 to 46.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(42).Item(3) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 33)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(43).Item(3) = DigitalInputs.cbDIDPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(44).Item(3) = DigitalInputs.cbDIDAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(45).Item(3) = DigitalInputs.cbDIDActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(46).Item(3) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * Parameter_array_GC700_R1(46, 5))
            ' Input E uses rows 47 to 51. Row 52, which sits just after this group, is written
            ' further down from an analogue source combo.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(47).Item(3) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 33)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(48).Item(3) = DigitalInputs.cbDIEPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(49).Item(3) = DigitalInputs.cbDIEAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(50).Item(3) = DigitalInputs.cbDIEActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(51).Item(3) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * Parameter_array_GC700_R1(51, 5))
            ' The engine-temperature digital group uses the same five-row layout in rows 53 to 57
            ' and the same GetIntegerFromString call with 33 for its source.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(53).Item(3) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 33)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(54).Item(3) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(55).Item(3) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(56).Item(3) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(57).Item(3) = Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_GC700_R1(57, 5))
            ' Rows 84 to 88 repeat the five-row layout for input H. Row 83, just before the group,
            ' is filled further down from its analogue source selection.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(84).Item(3) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 33)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(85).Item(3) = InputSensorCalib.cbDIHPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(86).Item(3) = InputSensorCalib.cbDIHAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(87).Item(3) = InputSensorCalib.cbDIHActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(88).Item(3) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * Parameter_array_GC700_R1(88, 5))
            ' Rows 119 to 123 hold the resistive oil-pressure digital group; row 118 before it is
            ' filled from its analogue source combo.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(119).Item(3) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 33)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(120).Item(3) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(121).Item(3) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(122).Item(3) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(123).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_GC700_R1(123, 5))
            ' The three analogue source selections fill rows 52, 83 and 118, each directly before
            ' its digital group. They are written out of row order, which has no effect because
            ' nothing in this block is read back.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(52).Item(3) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(83).Item(3) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(118).Item(3) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex
            ' Rows 58 to 62 pair each engine-temperature enable flag with its scaled threshold,
            ' followed by the circuit-fault action index.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(58).Item(3) = Convert.ToUInt16(InputSensorCalib.chEngineTempShutdownEnable.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(59).Item(3) = Convert.ToUInt16(InputSensorCalib.udEngineTempShutdownThreshold.Value * Parameter_array_GC700_R1(59, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(60).Item(3) = Convert.ToUInt16(InputSensorCalib.chEngineTempWarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(61).Item(3) = Convert.ToUInt16(InputSensorCalib.udEngineTempWarningThreshold.Value * Parameter_array_GC700_R1(61, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(62).Item(3) = InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex
            ' The fuel settings fill rows 89 to 97: shutdown and warning flags with thresholds,
            ' capacity, theft alarm with its threshold, then two list positions.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(89).Item(3) = Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(90).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_GC700_R1(90, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(91).Item(3) = Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(92).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_GC700_R1(92, 5))
            ' The capacity is scaled and stored unsigned, so a negative spinner value or a product
            ' above 65535 ends the save with False.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(93).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * Parameter_array_GC700_R1(93, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(94).Item(3) = Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(95).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_GC700_R1(95, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(96).Item(3) = InputSensorCalib.cbFuelAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(97).Item(3) = InputSensorCalib.cbFlsReference.SelectedIndex
            ' The resistive oil-pressure protection takes rows 124 to 128 in the same enable,
            ' threshold, enable, threshold, action order as the engine-temperature block.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(124).Item(3) = Convert.ToUInt16(InputSensorCalib.chLOPShutDownEnable.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(125).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPShutDownThreshold.Value * Parameter_array_GC700_R1(125, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(126).Item(3) = Convert.ToUInt16(InputSensorCalib.chLOPLevelWarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(127).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPWarningThreshold.Value * Parameter_array_GC700_R1(127, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(128).Item(3) = InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex
            ' The S4 block spans rows 149 to 159: sensor selection, a five-row digital group in
            ' rows 150 to 154, enable and threshold pairs in rows 155 to 158, and the
            ' circuit-fault action in row 159.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(149).Item(3) = InputSensorCalib.cbS4SensorSelection.SelectedIndex
            ' The S4 source uses the same GetIntegerFromString call with argument 33 as the other
            ' digital groups.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(150).Item(3) = GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString, 33)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(151).Item(3) = InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(152).Item(3) = InputSensorCalib.cbS4DigitalInputAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(153).Item(3) = InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(154).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4DigitalInputDelay.Value * Parameter_array_GC700_R1(154, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(155).Item(3) = Convert.ToUInt16(InputSensorCalib.chS4ShutdownEnable.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(156).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4ShutdownThreshold.Value * Parameter_array_GC700_R1(125, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(157).Item(3) = Convert.ToUInt16(InputSensorCalib.chS4WarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(158).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4WarningThreshold.Value * Parameter_array_GC700_R1(127, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(159).Item(3) = InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex

            ' Which calibration branch runs depends on the exact text of the selected sensor item,
            ' so rewording these combo items changes the branch. With no selection, neither text
            ' matches and the default branch runs. Each of the ten points i fills an x row at 160
            ' + 2i and a y row at 161 + 2i, so point 0 uses rows 160 and 161 and point 9 uses rows
            ' 178 and 179.
            If InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor (4-20 mA LOP)" Then 'if LOP sensor selected
                For i As Integer = 0 To 9
                    ' In this branch both coordinates are scaled by the factors for rows 160 and
                    ' 161 and stored as signed values. Double.Parse follows the current culture
                    ' and throws on empty or non-numeric text, which ends the save with False.
                    frmMain.FileSavingDataSet.Tables(0).Rows.Item(160 + 2 * i).Item(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4x(i).Text) * Parameter_array_GC700_R1(160, 5))
                    frmMain.FileSavingDataSet.Tables(0).Rows.Item(161 + 2 * i).Item(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4y(i).Text) * Parameter_array_GC700_R1(161, 5))
                Next
            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "0-5V Sensor" Then 'if S4 sensor 0-5V scaled LOP calib point selected
                For i As Integer = 0 To 9

                    ' Here x is multiplied by a fixed 10 instead of a table factor, so 2.5 is
                    ' stored as 25, and it goes through the unsigned conversion. The y value still
                    ' uses the factor for row 161.
                    frmMain.FileSavingDataSet.Tables(0).Rows.Item(160 + 2 * i).Item(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbS4x(i).Text) * 10)
                    frmMain.FileSavingDataSet.Tables(0).Rows.Item(161 + 2 * i).Item(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4y(i).Text) * Parameter_array_GC700_R1(161, 5))
                Next
            Else
                ' With neither sensor text selected, every x row gets 40 and every y row gets 100,
                ' whatever the text boxes hold, so all ten points end up identical.
                For i As Integer = 0 To 9           'if no S4 sensor selected
                    frmMain.FileSavingDataSet.Tables(0).Rows.Item(160 + 2 * i).Item(3) = 40
                    frmMain.FileSavingDataSet.Tables(0).Rows.Item(161 + 2 * i).Item(3) = 100
                Next
            End If

            ' One loop fills three more ten-point tables. Oil pressure uses rows 129 to 148,
            ' engine temperature rows 63 to 82 and fuel level rows 98 to 117, each as x and y
            ' pairs with x first.
            For i As Integer = 0 To 9
                ' The x text goes through Integer.Parse, so a decimal entry such as "12.5" throws
                ' FormatException and the save returns False. The y text accepts decimals and is
                ' scaled by the factor of its table's first y row.
                frmMain.FileSavingDataSet.Tables(0).Rows.Item(129 + 2 * i).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(i).Text))
                frmMain.FileSavingDataSet.Tables(0).Rows.Item(130 + 2 * i).Item(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(i).Text) * Parameter_array_GC700_R1(130, 5))
                frmMain.FileSavingDataSet.Tables(0).Rows.Item(63 + 2 * i).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(i).Text))
                ' Only the engine-temperature y values are stored signed, so they may be negative.
                ' The oil-pressure and fuel y values go through the unsigned conversion, which
                ' throws on a negative result.
                frmMain.FileSavingDataSet.Tables(0).Rows.Item(64 + 2 * i).Item(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbETy(i).Text) * Parameter_array_GC700_R1(64, 5))
                frmMain.FileSavingDataSet.Tables(0).Rows.Item(98 + 2 * i).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(i).Text))
                frmMain.FileSavingDataSet.Tables(0).Rows.Item(99 + 2 * i).Item(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(i).Text) * Parameter_array_GC700_R1(99, 5))
            Next
            ' Outputs A to F take rows 180 to 191 as source and polarity pairs. Both come from
            ' GetIntegerFromString on the selected text, with 113 passed for sources and 167 for
            ' polarities, rather than from SelectedIndex. An empty selection on any of these
            ' combos throws and ends the save.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(180).Item(3) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 113)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(181).Item(3) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(182).Item(3) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 113)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(183).Item(3) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(184).Item(3) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 113)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(185).Item(3) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(186).Item(3) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 113)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(187).Item(3) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(188).Item(3) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 113)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(189).Item(3) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(190).Item(3) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 113)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(191).Item(3) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)
            ' The timer spinners fill rows 192 to 209 in order. Each is scaled by its own row's
            ' factor and stored unsigned, so a product above 65535 fails the save.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(192).Item(3) = Convert.ToUInt16(frmTimers.udCrankTime.Value * Parameter_array_GC700_R1(192, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(193).Item(3) = Convert.ToUInt16(frmTimers.udCrankRest.Value * Parameter_array_GC700_R1(193, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(194).Item(3) = Convert.ToUInt16(frmTimers.udManStartDelay.Value * Parameter_array_GC700_R1(194, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(195).Item(3) = Convert.ToUInt16(frmTimers.udAutoStartDelay.Value * Parameter_array_GC700_R1(195, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(196).Item(3) = Convert.ToUInt16(frmTimers.udMonOn.Value * Parameter_array_GC700_R1(196, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(197).Item(3) = Convert.ToUInt16(frmTimers.udMainsTrans.Value * Parameter_array_GC700_R1(197, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(198).Item(3) = Convert.ToUInt16(frmTimers.udGenTrans.Value * Parameter_array_GC700_R1(198, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(199).Item(3) = Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * Parameter_array_GC700_R1(199, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(200).Item(3) = Convert.ToUInt16(frmTimers.udReturnDelay.Value * Parameter_array_GC700_R1(200, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(201).Item(3) = Convert.ToUInt16(frmTimers.udCoolTime.Value * Parameter_array_GC700_R1(201, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(202).Item(3) = Convert.ToUInt16(frmTimers.udFailStop.Value * Parameter_array_GC700_R1(202, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(203).Item(3) = Convert.ToUInt16(frmTimers.udStopSol.Value * Parameter_array_GC700_R1(203, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(204).Item(3) = Convert.ToUInt16(frmTimers.udTransTime.Value * Parameter_array_GC700_R1(204, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(205).Item(3) = Convert.ToUInt16(frmTimers.udPowerSave.Value * Parameter_array_GC700_R1(205, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(206).Item(3) = Convert.ToUInt16(frmTimers.udPageDisplay.Value * Parameter_array_GC700_R1(206, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(207).Item(3) = Convert.ToUInt16(frmTimers.udDeepSleep.Value * Parameter_array_GC700_R1(207, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(208).Item(3) = Convert.ToUInt16(frmTimers.udAudAlarm.Value * Parameter_array_GC700_R1(208, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(209).Item(3) = Convert.ToUInt16(frmTimers.udTestMode.Value * Parameter_array_GC700_R1(209, 5))
            ' Row 210 is written only when exactly one of the two radio buttons is checked: Yes
            ' gives 1 and No gives 0. If neither or both are checked, the row keeps whatever value
            ' it held before this call.
            If frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False Then
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(210).Item(3) = 1
            ElseIf frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False Then
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(210).Item(3) = 0
            End If
            ' The generator settings run from row 211 to row 248. Pole count and AC system are
            ' stored as list positions, and load voltage and frequency are scaled.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(211).Item(3) = frmGenerator.cbPoles.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(212).Item(3) = frmGenerator.cbACSys.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(213).Item(3) = Convert.ToUInt16(frmGenerator.udLoadVolt.Value * Parameter_array_GC700_R1(213, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(214).Item(3) = Convert.ToUInt16(frmGenerator.udLoadFreq.Value * Parameter_array_GC700_R1(214, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(215).Item(3) = Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState)
            ' Phase-rotation action is a list position; row 217 after it stores the automatic load
            ' transfer check box state.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(216).Item(3) = frmGenerator.cbDGPhaseRotAct.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(217).Item(3) = Convert.ToUInt16(frmGenerator.cbLMAutoLoadTfr.CheckState)
            ' Under- and over-voltage and frequency protection fill rows 218 to 233 as consecutive
            ' enable and threshold pairs, with shutdown before warning in each group.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(218).Item(3) = Convert.ToUInt16(frmGenerator.chUVShut.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(219).Item(3) = Convert.ToUInt16(frmGenerator.udUVShutTh.Value * Parameter_array_GC700_R1(219, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(220).Item(3) = Convert.ToUInt16(frmGenerator.chUVWar.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(221).Item(3) = Convert.ToUInt16(frmGenerator.udUVWarTh.Value * Parameter_array_GC700_R1(221, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(222).Item(3) = Convert.ToUInt16(frmGenerator.chOVShut.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(223).Item(3) = Convert.ToUInt16(frmGenerator.udOVShutTh.Value * Parameter_array_GC700_R1(223, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(224).Item(3) = Convert.ToUInt16(frmGenerator.chOVWar.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(225).Item(3) = Convert.ToUInt16(frmGenerator.udOVWarTh.Value * Parameter_array_GC700_R1(225, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(226).Item(3) = Convert.ToUInt16(frmGenerator.chUFShut.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(227).Item(3) = Convert.ToUInt16(frmGenerator.udUFShutTh.Value * Parameter_array_GC700_R1(227, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(228).Item(3) = Convert.ToUInt16(frmGenerator.chUFWar.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(229).Item(3) = Convert.ToUInt16(frmGenerator.udUFWarTh.Value * Parameter_array_GC700_R1(229, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(230).Item(3) = Convert.ToUInt16(frmGenerator.chOFShut.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(231).Item(3) = Convert.ToUInt16(frmGenerator.udOFShutTh.Value * Parameter_array_GC700_R1(231, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(232).Item(3) = Convert.ToUInt16(frmGenerator.chOFWar.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(233).Item(3) = Convert.ToUInt16(frmGenerator.udOFWarTh.Value * Parameter_array_GC700_R1(233, 5))
            ' The current-transformer rows 234 to 239 mix scaled values (primary, threshold,
            ' delay, calibration factor) with list positions (over-current action, CT location).
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(234).Item(3) = Convert.ToUInt16(frmGenerator.udCTPri.Value * Parameter_array_GC700_R1(234, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(235).Item(3) = frmGenerator.cbOCAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(236).Item(3) = Convert.ToUInt16(frmGenerator.udOCTh.Value * Parameter_array_GC700_R1(236, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(237).Item(3) = Convert.ToUInt16(frmGenerator.udOCDelay.Value * Parameter_array_GC700_R1(237, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(238).Item(3) = Convert.ToUInt16(frmGenerator.udCTCalibFac.Value * Parameter_array_GC700_R1(238, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(239).Item(3) = frmGenerator.cbCTLocation.SelectedIndex
            ' The generator rating and the overload and unbalance settings in rows 240 to 246
            ' follow the pattern of action index, scaled threshold, scaled delay.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(240).Item(3) = Convert.ToUInt16(frmGenerator.udGenRate.Value * Parameter_array_GC700_R1(240, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(241).Item(3) = frmGenerator.cbOLAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(242).Item(3) = Convert.ToUInt16(frmGenerator.udLoadMonTh.Value * Parameter_array_GC700_R1(242, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(243).Item(3) = Convert.ToUInt16(frmGenerator.udOLDelay.Value * Parameter_array_GC700_R1(243, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(244).Item(3) = frmGenerator.cbLoadUnbalAction1.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(245).Item(3) = Convert.ToUInt16(frmGenerator.udLoadUnbalTh1.Value * Parameter_array_GC700_R1(245, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(246).Item(3) = Convert.ToUInt16(frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_GC700_R1(246, 5))
            ' Row 247 stores the external overload trip flag; row 248 stores its scaled threshold.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(247).Item(3) = Convert.ToUInt16(frmGenerator.chExtOLTripEn.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(248).Item(3) = Convert.ToUInt16(frmGenerator.udExtOLTripThresh.Value * Parameter_array_GC700_R1(248, 5))
            ' The mains settings occupy rows 249 to 265. After the monitoring, system,
            ' phase-rotation and partial-healthy rows, each of the four protection groups takes an
            ' enable row followed by two scaled threshold rows.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(249).Item(3) = Convert.ToUInt16(frmMains.chMainsMonEn.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(250).Item(3) = frmMains.cbMainsSys11.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(251).Item(3) = Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(252).Item(3) = frmMains.cbMainsPhaseRotAct.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(253).Item(3) = Convert.ToUInt16(frmMains.chMainsPartialHealthyDetect.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(254).Item(3) = Convert.ToUInt16(frmMains.chUVEnable.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(255).Item(3) = Convert.ToUInt16(frmMains.udUVTrip.Value * Parameter_array_GC700_R1(256, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(256).Item(3) = Convert.ToUInt16(frmMains.udUVReturn.Value * Parameter_array_GC700_R1(255, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(257).Item(3) = Convert.ToUInt16(frmMains.chOVEnable.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(258).Item(3) = Convert.ToUInt16(frmMains.udOVTrip.Value * Parameter_array_GC700_R1(259, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(259).Item(3) = Convert.ToUInt16(frmMains.udOVReturn.Value * Parameter_array_GC700_R1(258, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(260).Item(3) = Convert.ToUInt16(frmMains.chUFEnable.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(261).Item(3) = Convert.ToUInt16(frmMains.udUFTrip.Value * Parameter_array_GC700_R1(262, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(262).Item(3) = Convert.ToUInt16(frmMains.udUFReturn.Value * Parameter_array_GC700_R1(261, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(263).Item(3) = Convert.ToUInt16(frmMains.chOFEnable.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(264).Item(3) = Convert.ToUInt16(frmMains.udOFTrip.Value * Parameter_array_GC700_R1(265, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(265).Item(3) = Convert.ToUInt16(frmMains.udOFReturn.Value * Parameter_array_GC700_R1(264, 5))
            ' The engine settings fill rows 266 to 297. The start-attempt count is also passed
            ' through its row factor, so the factor for row 266 decides how the count is stored.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(266).Item(3) = Convert.ToUInt16(frmEngine.udStartAttempts.Value * Parameter_array_GC700_R1(266, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(267).Item(3) = Convert.ToUInt16(frmEngine.chDisOil.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(268).Item(3) = Convert.ToUInt16(frmEngine.udDisOilTh.Value * Parameter_array_GC700_R1(268, 5))
            ' Rows 269 to 271 store three separate check box states in a row with no threshold
            ' between them.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(269).Item(3) = Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(270).Item(3) = Convert.ToUInt16(frmEngine.chPresMonStartSensor.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(271).Item(3) = Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(272).Item(3) = Convert.ToUInt16(frmEngine.udPresTranTime.Value * Parameter_array_GC700_R1(272, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(273).Item(3) = Convert.ToUInt16(frmEngine.udDisFreq.Value * Parameter_array_GC700_R1(273, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(274).Item(3) = Convert.ToUInt16(frmEngine.udDisSpeed.Value * Parameter_array_GC700_R1(274, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(275).Item(3) = Convert.ToUInt16(frmEngine.cbChrgAltVolten.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(276).Item(3) = Convert.ToUInt16(frmEngine.udChrgAltVoltThresh.Value * Parameter_array_GC700_R1(276, 5))
            ' Engine speed source is a list position; the tooth count and frequency in rows 278
            ' and 279 are scaled like the other spinner values.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(277).Item(3) = frmEngine.cbEngineSpeed.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(278).Item(3) = Convert.ToUInt16(frmEngine.udTeeth.Value * Parameter_array_GC700_R1(278, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(279).Item(3) = Convert.ToUInt16(frmEngine.udWpointFreq.Value * Parameter_array_GC700_R1(279, 5))
            ' The speed protection uses rows 280 to 285: one enable flag, then under-speed and
            ' over-speed thresholds with delays, and a second over-speed limit.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(280).Item(3) = Convert.ToUInt16(frmEngine.chUSShut.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(281).Item(3) = Convert.ToUInt16(frmEngine.udUSShutTh.Value * Parameter_array_GC700_R1(281, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(282).Item(3) = Convert.ToUInt16(frmEngine.udUSShutDelay.Value * Parameter_array_GC700_R1(282, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(283).Item(3) = Convert.ToUInt16(frmEngine.udOSShutTh.Value * Parameter_array_GC700_R1(283, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(284).Item(3) = Convert.ToUInt16(frmEngine.udOSShutDelay.Value * Parameter_array_GC700_R1(284, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(285).Item(3) = Convert.ToUInt16(frmEngine.udOvrSpdLmit2.Value * Parameter_array_GC700_R1(285, 5))
            ' The battery and charge-alternator groups in rows 286 to 294 each store an action
            ' index followed by a scaled threshold and a scaled delay.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(286).Item(3) = frmEngine.cbLowBatAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(287).Item(3) = Convert.ToUInt16(frmEngine.udLowBatTh.Value * Parameter_array_GC700_R1(287, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(288).Item(3) = Convert.ToUInt16(frmEngine.udLowBatDelay.Value * Parameter_array_GC700_R1(288, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(289).Item(3) = frmEngine.cbHighBatAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(290).Item(3) = Convert.ToUInt16(frmEngine.udHighBatTh.Value * Parameter_array_GC700_R1(290, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(291).Item(3) = Convert.ToUInt16(frmEngine.udHighBatDelay.Value * Parameter_array_GC700_R1(291, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(292).Item(3) = frmEngine.cbCAAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(293).Item(3) = Convert.ToUInt16(frmEngine.udCAFailTh.Value * Parameter_array_GC700_R1(293, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(294).Item(3) = Convert.ToUInt16(frmEngine.udCADelay.Value * Parameter_array_GC700_R1(294, 5))
            ' The pre-heat time, enable flag and temperature use rows 295 to 297.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(295).Item(3) = Convert.ToUInt16(frmEngine.udPHTime.Value * Parameter_array_GC700_R1(295, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(296).Item(3) = Convert.ToUInt16(frmEngine.chPHTempEn.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(297).Item(3) = Convert.ToUInt16(frmEngine.udPHTemp.Value * Parameter_array_GC700_R1(297, 5))
            ' The maintenance settings use rows 298 to 302: an action index, a scaled hours value,
            ' and the due date.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(298).Item(3) = frmMaintenance.cbMnanceAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(299).Item(3) = Convert.ToUInt16(frmMaintenance.udMnanceHrsValue.Value * Parameter_array_GC700_R1(299, 5))
            ' The due date is split into day (1 to 31), month (1 to 12) and the four-digit year,
            ' each multiplied by its own row's factor. The scaled year must stay at or below 65535
            ' or the unsigned conversion throws.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(300).Item(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Day * Parameter_array_GC700_R1(300, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(301).Item(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Month * Parameter_array_GC700_R1(301, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(302).Item(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Year * Parameter_array_GC700_R1(302, 5))
            ' The governor settings fill rows 303 to 330. Actuator application, direction and
            ' set-speed selection are list positions; everything else is a scaled spinner value.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(303).Item(3) = frmGovernor.cbGovActApp.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(304).Item(3) = Convert.ToUInt16(frmGovernor.udActSpeed1.Value * Parameter_array_GC700_R1(304, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(305).Item(3) = frmGovernor.cbActDir1.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(306).Item(3) = Convert.ToUInt16(frmGovernor.udCrankBoost1.Value * Parameter_array_GC700_R1(306, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(307).Item(3) = Convert.ToUInt16(frmGovernor.udInitLowSpdDelay.Value * Parameter_array_GC700_R1(307, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(308).Item(3) = Convert.ToUInt16(frmGovernor.udInitLowSpd.Value * Parameter_array_GC700_R1(308, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(309).Item(3) = Convert.ToUInt16(frmGovernor.udPidTrigSpd.Value * Parameter_array_GC700_R1(309, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(310).Item(3) = Convert.ToUInt16(frmGovernor.udRampUpTime.Value * Parameter_array_GC700_R1(310, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(311).Item(3) = Convert.ToUInt16(frmGovernor.udPIDOnTime.Value * Parameter_array_GC700_R1(311, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(312).Item(3) = frmGovernor.cbSetSpeedSel1.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(313).Item(3) = Convert.ToUInt16(frmGovernor.udDroop1.Value * Parameter_array_GC700_R1(313, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(314).Item(3) = Convert.ToUInt16(frmGovernor.udGenSetSpeed.Value * Parameter_array_GC700_R1(314, 5))
            ' There are separate PID gain, dither, trigger and load/unload factor sets for the
            ' generator (rows 315 to 321) and the engine (rows 323 to 329). Each set is preceded
            ' by its own set-speed row.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(315).Item(3) = Convert.ToUInt16(frmGovernor.udGenPIDKp.Value * Parameter_array_GC700_R1(315, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(316).Item(3) = Convert.ToUInt16(frmGovernor.udGenPIDKi.Value * Parameter_array_GC700_R1(316, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(317).Item(3) = Convert.ToUInt16(frmGovernor.udGenPIDKd.Value * Parameter_array_GC700_R1(317, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(318).Item(3) = Convert.ToUInt16(frmGovernor.udGenDither.Value * Parameter_array_GC700_R1(318, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(319).Item(3) = Convert.ToUInt16(frmGovernor.udGenGSTrigger.Value * Parameter_array_GC700_R1(319, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(320).Item(3) = Convert.ToUInt16(frmGovernor.udGenLoadFact.Value * Parameter_array_GC700_R1(320, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(321).Item(3) = Convert.ToUInt16(frmGovernor.udGenUnloadFact.Value * Parameter_array_GC700_R1(321, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(322).Item(3) = Convert.ToUInt16(frmGovernor.udEngSetSpeed.Value * Parameter_array_GC700_R1(322, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(323).Item(3) = Convert.ToUInt16(frmGovernor.udEngPIDKp.Value * Parameter_array_GC700_R1(323, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(324).Item(3) = Convert.ToUInt16(frmGovernor.udEngPIDKi.Value * Parameter_array_GC700_R1(324, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(325).Item(3) = Convert.ToUInt16(frmGovernor.udEngPIDKd.Value * Parameter_array_GC700_R1(325, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(326).Item(3) = Convert.ToUInt16(frmGovernor.udEngDither.Value * Parameter_array_GC700_R1(326, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(327).Item(3) = Convert.ToUInt16(frmGovernor.udEngGSTrigger.Value * Parameter_array_GC700_R1(327, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(328).Item(3) = Convert.ToUInt16(frmGovernor.udEngLoadFact.Value * Parameter_array_GC700_R1(328, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(329).Item(3) = Convert.ToUInt16(frmGovernor.udEngUnloadFact.Value * Parameter_array_GC700_R1(329, 5))
            ' Row 330 is the last numeric setting; the rows after it hold text.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(330).Item(3) = Convert.ToUInt16(frmGovernor.udRunSteps.Value * Parameter_array_GC700_R1(330, 5))

            ' Aux_Inputs_Strings is not declared in this function, so its slots are shared state
            ' that keeps names from any earlier call. Refilling all ten with the same run of
            ' spaces means each save starts from identical blank templates.
            For Temp_Word = 0 To 9
                Aux_Inputs_Strings(Temp_Word) = "                    "
            Next

            'Load Auxiliary Input Names to AI array:
            'name for digital input A = index 0 (one based index 1)
            Temp_Integer = Aux_Inputs_Strings(0).ToString.Length / 2
            'RemovePlaceholder spaces:
            Temp_Integer = NumberOfAuxiliaryStings1X - Temp_Integer 'int16 max >32000
            ' The / above gives a Double, which is rounded to an Integer when assigned, halves
            ' going to even: a length of 20 gives 10 and 23 gives 12. Remove then deletes as many
            ' template characters as the name is long, and Insert puts the name at the same place,
            ' so a 4-character name replaces 4 spaces. A negative position or a name running past
            ' the slot end makes Remove throw, and the save returns False.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(Temp_Integer, DigitalInputs.tbDIAName.Text.Length)
            'Add new Name
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(Temp_Integer, DigitalInputs.tbDIAName.Text)

            'name for digital input B = index 1 (one based index 2)
            Temp_Integer = Aux_Inputs_Strings(1).ToString.Length / 2
            'RemovePlaceholder spaces:
            Temp_Integer = NumberOfAuxiliaryStings1X - Temp_Integer 'int16 max >32000
            ' Every slot starts from the same template, so the computed position is the same for
            ' all ten names, and only the inserted text differs.
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(Temp_Integer, DigitalInputs.tbDIBName.Text.Length)
            'Add new Name
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(Temp_Integer, DigitalInputs.tbDIBName.Text)

            'name for digital input C = index 2 (one based index 3)
            Temp_Integer = Aux_Inputs_Strings(2).ToString.Length / 2
            'RemovePlaceholder spaces:
            Temp_Integer = NumberOfAuxiliaryStings1X - Temp_Integer 'int16 max >32000
            ' Input C's name comes from DigitalInputs like A and B. An empty name removes nothing
            ' and leaves the blank template.
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(Temp_Integer, DigitalInputs.tbDICName.Text.Length)
            'Add new Name
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(Temp_Integer, DigitalInputs.tbDICName.Text)

            'name for digital input D = index 3 (one based index 4)
            Temp_Integer = Aux_Inputs_Strings(3).ToString.Length / 2
            'RemovePlaceholder spaces:
            Temp_Integer = NumberOfAuxiliaryStings1X - Temp_Integer 'int16 max >32000
            ' Input D follows the same remove-then-insert steps, so the slot length stays
            ' unchanged for any name that fits.
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(Temp_Integer, DigitalInputs.tbDIDName.Text.Length)
            'Add new Name
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(Temp_Integer, DigitalInputs.tbDIDName.Text)

            'name for digital input E = index 4 (one based index 5)
            Temp_Integer = Aux_Inputs_Strings(4).ToString.Length / 2
            'RemovePlaceholder spaces:
            Temp_Integer = NumberOfAuxiliaryStings1X - Temp_Integer 'int16 max >32000
            ' Input E is the last name taken from DigitalInputs; the next four come from
            ' InputSensorCalib.
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(Temp_Integer, DigitalInputs.tbDIEName.Text.Length)
            'Add new Name
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(Temp_Integer, DigitalInputs.tbDIEName.Text)

            'name for Analogue input F = index 5 (one based index 6)
            Temp_Integer = Aux_Inputs_Strings(5).ToString.Length / 2
            'RemovePlaceholder spaces:
            Temp_Integer = NumberOfAuxiliaryStings1X - Temp_Integer 'int16 max >32000
            ' Slot 5 takes its text from InputSensorCalib; the placement rule is unchanged.
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(Temp_Integer, InputSensorCalib.tbDIFName.Text.Length)
            'Add new Name
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(Temp_Integer, InputSensorCalib.tbDIFName.Text)

            'name for Analogue input EngineTemp = index 6 (one based index 7)
            Temp_Integer = Aux_Inputs_Strings(6).ToString.Length / 2
            'RemovePlaceholder spaces:
            Temp_Integer = NumberOfAuxiliaryStings1X - Temp_Integer 'int16 max >32000
            ' The engine-temperature digital input name fills slot 6.
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(Temp_Integer, InputSensorCalib.tbEngTempDIName.Text.Length)
            'Add new Name
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(Temp_Integer, InputSensorCalib.tbEngTempDIName.Text)

            'name for Analogue input GeneratorPH = index 7 (one based index 8)
            Temp_Integer = Aux_Inputs_Strings(7).ToString.Length / 2
            'RemovePlaceholder spaces:
            Temp_Integer = NumberOfAuxiliaryStings1X - Temp_Integer 'int16 max >32000
            ' Slot 7 takes the input H name from InputSensorCalib.
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(Temp_Integer, InputSensorCalib.tbDIHName.Text.Length)
            'Add new Name
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(Temp_Integer, InputSensorCalib.tbDIHName.Text)

            'name for Analogue input S4DigitalInputName = index 8 (one based index 9)
            Temp_Integer = Aux_Inputs_Strings(8).ToString.Length / 2
            'RemovePlaceholder spaces:
            Temp_Integer = NumberOfAuxiliaryStings1X - Temp_Integer 'int16 max >32000
            ' The S4 digital input name fills slot 8, the last input-name slot.
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(Temp_Integer, InputSensorCalib.tbS4DigitalInputName.Text.Length)
            'Add new Name
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(Temp_Integer, InputSensorCalib.tbS4DigitalInputName.Text)


            'Code section for implementing Profile ID Number.
            Temp_Integer = Aux_Inputs_Strings(9).ToString.Length / 2
            'RemovePlaceholder spaces:
            Temp_Integer = NumberOfAuxiliaryStings1X - Temp_Integer 'int16 max >32000
            ' Slot 9 holds the profile identifier from frmModule, padded exactly like the input
            ' names. An identifier longer than the space after the computed position makes Remove
            ' throw and ends the save with False.
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(Temp_Integer, frmModule.tbProfileId.Text.Length)
            'Add new Name
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(Temp_Integer, frmModule.tbProfileId.Text)

            ' The ten padded strings go to rows 332 to 341 in slot order, so slot n lands in row
            ' 332 + n. This function never writes row 331.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(332).Item(3) = Aux_Inputs_Strings(0)

            'name for digital input B = index 1 (one based index 2)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(333).Item(3) = Aux_Inputs_Strings(1)

            'name for digital input C = index 2 (one based index 3)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(334).Item(3) = Aux_Inputs_Strings(2)

            'name for digital input D = index 3 (one based index 4)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(335).Item(3) = Aux_Inputs_Strings(3)

            'name for digital input E = index 4 (one based index 5)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(336).Item(3) = Aux_Inputs_Strings(4)

            'name for Analogue input F = index 5 (one based index 6)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(337).Item(3) = Aux_Inputs_Strings(5)

            ' Slot 6, the engine-temperature input name, goes to row 338.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(338).Item(3) = Aux_Inputs_Strings(6)

            'name for Analogue input GeneratorPH = index 7 (one based index 8)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(339).Item(3) = Aux_Inputs_Strings(7)

            'name for Analogue input S4DigitalInputName = index 8 (one based index 9)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(340).Item(3) = Aux_Inputs_Strings(8)


            ' Added for profile ID implimentation
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(341).Item(3) = Aux_Inputs_Strings(9)

        Catch ex As Exception
            ' Any exception ends up here and the function reports False. Rows and name slots
            ' written before the failure keep their new values, so the dataset can hold a mix of
            ' new and previous settings.
            Return False
        End Try
        ' True is returned only when every assignment above ran without throwing. Values are
        ' limited only by what the conversions themselves reject.
        Return True
    End Function

End Module
