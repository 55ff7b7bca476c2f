' Gathers the settings entered across the configuration forms and writes them into the first table
' of frmMain.FileSavingDataSet, renaming that table to the v1.84 parameter-set name. Each
' parameter owns a fixed row, and its value always goes into column 3 of that row, so the table
' must already hold every row up to index 305 before the call. Numeric spinner values are
' multiplied by the per-row factor in column 5 of Parameter_array_1_84 and narrowed to 16-bit
' integers. Check boxes, combo boxes and text boxes are converted by their own rules. The whole
' copy sits in one Try block, so the first failing conversion ends it and the caller sees only
' False.
Partial Module M_1100_R4
    ''' <summary>
    ''' Returns True once every row below has been written. Typical throws that turn into False are
    ''' OverflowException from a scaled value outside the 16-bit range, FormatException from a curve
    ''' text box that does not parse, NullReferenceException from a source or polarity combo with
    ''' nothing selected, and ArgumentOutOfRangeException from a name longer than its 20-character
    ''' field. Nothing is rolled back, so rows written before the failing line keep their new
    ''' values.
    ''' </summary>
    Public Function FinaliseXmlConfig_1_84() As Boolean

        Try
            ' Loop counter for the two For loops further down. Being UInt16, it holds only
            ' non-negative offsets, which matches the row and slot indexes it is used to build.
            Dim ucntr As UInt16
            ' These Int32 holders keep the packed hhmm start times and durations of the two
            ' schedules before they are narrowed to UInt16. See the worked examples where they are
            ' filled.
            Dim SchedDuration1 As Int32 = 0
            Dim SchedStartTime1 As Int32 = 0
            Dim SchedDuration2 As Int32 = 0
            Dim SchedStartTime2 As Int32 = 0

            ' The rename is done before any value is written. It therefore stays in place even
            ' when a later step throws and the function returns False.
            frmMain.FileSavingDataSet.Tables(0).TableName = "Parameter_set_v1_84"

            ' Combo boxes store SelectedIndex directly, so the saved value is the item's position
            ' in the list, and -1 when nothing is selected. Reordering the items of such a list
            ' changes the meaning of every value saved from it.
            frmMain.FileSavingDataSet.Tables(0).Rows(0).Item(3) = frmModule.cbPowerOnMode.SelectedIndex 'param0
            ' Convert.ToUInt16 on a CheckState stores the enum's underlying value: 0 for
            ' Unchecked, 1 for Checked and 2 for Indeterminate.
            frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3) = Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState) ' param1 
            frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3) = Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState)    ' param 2
            frmMain.FileSavingDataSet.Tables(0).Rows(3).Item(3) = Convert.ToUInt16(frmModule.chHistogramEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3) = Convert.ToUInt16(frmModule.chAutoClearWarningEnable.CheckState)

            frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3) = frmModule.cbLanguage.SelectedIndex    'param5
            ' Contrast uses Convert.ToInt16 and no scale factor, so it is stored as a signed whole
            ' number rounded from the spinner's Decimal.
            frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3) = Convert.ToInt16(frmModule.udContrast.Value)
            frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3) = Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3) = frmModule.cbCommMode.SelectedIndex    ' param8
            ' Val parses only the leading numeric part of the text and yields a Double. Text that
            ' does not begin with a number gives 0, so a blank slave address is stored as 0
            ' instead of throwing.
            frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3) = Val(frmModule.udMBSlave.Text)
            frmMain.FileSavingDataSet.Tables(0).Rows(10).Item(3) = frmModule.cbMBBaudrate.SelectedIndex 'param10
            frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3) = frmModule.cbParityBit.SelectedIndex   ' param11
            ' Schedule 1 takes rows 12 to 17: enable, occurrence, day, start time, duration and
            ' load enable.
            frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3) = Convert.ToUInt16(frmModule.cbSchedEnable1.CheckState)
            ''if weekly = 1
            ''if monthly = 2
            frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3) = frmModule.cbShedOccur1.SelectedIndex 'param13
            ' The occurrence index just stored is read back from the cell to decide what row 14
            ' holds. For index 1 it gets the weekday list position. For any other index, including
            ' 0 and -1, it gets the day-of-month spinner value. Row 13 is therefore the only thing
            ' that tells which kind of day row 14 contains.
            If frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3) = 1 Then 'if weekly schedule
                frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3) = frmModule.cbSchedulerWeekDay1.SelectedIndex
            Else
                'if monthly schedule
                frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3) = Convert.ToUInt16(frmModule.udSchedulerMonthDay1.Value)
            End If

            ' The start time is packed as hour * 100 + minute, so 14:35 gives 1400 + 35 = 1435.
            ' Only the time-of-day part of the picker's DateTime is used.
            SchedStartTime1 = frmModule.dtpSchedulerStartTime1.Value.Hour * 100
            SchedStartTime1 += frmModule.dtpSchedulerStartTime1.Value.Minute

            ' The duration uses the same packing from two spinners: 2 hours and 30 minutes gives 2
            ' * 100 + 30 = 230. Minutes are added as entered and never carried into hours, so 1
            ' hour with a minute value of 75 would pack as 175.
            SchedDuration1 = Convert.ToInt32(frmModule.udSchedDurationHrs1.Value * 100 + frmModule.udSchedDurationMins1.Value)
            ' Convert.ToUInt16 throws OverflowException for anything above 65535 or below 0, and
            ' the Catch turns that into a False result.
            frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3) = Convert.ToUInt16(SchedStartTime1)
            frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3) = Convert.ToUInt16(SchedDuration1)
            frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3) = Convert.ToUInt16(frmModule.chSchdLoadEn1.CheckState)

            '''''''''''''''''''''scheduler 2'
            frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3) = Convert.ToUInt16(frmModule.cbSchedEnable2.CheckState)
            ''if weekly = 1
            ''if monthly = 2
            frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3) = frmModule.cbShedOccur2.SelectedIndex 'param19
            ' This makes the same weekly-or-monthly choice as schedule 1, driven by the occurrence
            ' in row 19 and filling row 20.
            If frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3) = 1 Then 'if weekly schedule
                frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3) = frmModule.cbSchedulerWeekDay2.SelectedIndex
            Else
                'if monthly schedule
                frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3) = Convert.ToUInt16(frmModule.udSchedulerMonthDay2.Value)
            End If

            ' The start time is packed as hhmm exactly as for schedule 1, so 06:05 gives 600 + 5 =
            ' 605.
            SchedStartTime2 = frmModule.dtpSchedulerStartTime2.Value.Hour * 100
            SchedStartTime2 += frmModule.dtpSchedulerStartTime2.Value.Minute

            ' The duration is packed as hhmm, so 0 hours and 45 minutes gives 45. Schedule 2 fills
            ' rows 18 to 23, six rows after schedule 1.
            SchedDuration2 = Convert.ToInt32(frmModule.udSchedDurationHrs2.Value * 100 + frmModule.udSchedDurationMins2.Value)
            frmMain.FileSavingDataSet.Tables(0).Rows(21).Item(3) = Convert.ToUInt16(SchedStartTime2)
            frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3) = Convert.ToUInt16(SchedDuration2)
            frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3) = Convert.ToUInt16(frmModule.chSchdLoadEn2.CheckState)

            frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3) = Convert.ToUInt16(frmModule.cbCyclicDGMode.CheckState)
            ' The cyclic off and on times use Convert.ToInt16. After scaling they must stay
            ' between -32768 and 32767. For example, if the row's factor were 60, a spinner value
            ' of 10 would store 600.
            frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3) = Convert.ToInt16(frmModule.udCyclicDGModeOff.Value * Parameter_array_1_84(25, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3) = Convert.ToInt16(frmModule.udCyclicDGModeOn.Value * Parameter_array_1_84(26, 5))

            'digital input A
            frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 7) 'param 27
            ' Polarity, action and activation are stored as list positions. The source on the line
            ' above is instead derived from the selected item's text by GetIntegerFromString, so
            ' an item must be selected, because ToString on a Nothing SelectedItem throws.
            frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3) = DigitalInputs.cbDIAPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3) = DigitalInputs.cbDIAAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3) = DigitalInputs.cbDIAActiv.SelectedIndex
            ' The spinner Decimal is multiplied by column 5 of Parameter_array_1_84 for the same
            ' row, then rounded to the nearest integer with halves going to the even neighbour. A
            ' delay of 2.5 with a factor of 1 stores 2, and with a factor of 10 it stores 25.
            frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * Parameter_array_1_84(31, 5))

            ''digital input B
            frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 7) 'param32
            frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3) = DigitalInputs.cbDIBPolarity.SelectedIndex
            ' Input B fills rows 32 to 36, five rows after input A. Inputs C, D and E follow at
            ' the same stride, starting at rows 37, 42 and 47.
            frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3) = DigitalInputs.cbDIBAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3) = DigitalInputs.cbDIBActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * Parameter_array_1_84(36, 5))

            'digital input C
            frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 7) 'param37
            frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3) = DigitalInputs.cbDICPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3) = DigitalInputs.cbDICAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3) = DigitalInputs.cbDICActiv.SelectedIndex
            ' Each input's delay reads the scale factor of its own row, here row 41.
            frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * Parameter_array_1_84(41, 5))

            'digital input D
            frmMain.FileSavingDataSet.Tables(0).Rows(42).Item(3) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 7) 'param42
            frmMain.FileSavingDataSet.Tables(0).Rows(43).Item(3) = DigitalInputs.cbDIDPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(44).Item(3) = DigitalInputs.cbDIDAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(45).Item(3) = DigitalInputs.cbDIDActiv.SelectedIndex
            ' Input D's block ends at row 46. Input E then occupies rows 47 to 51.
            frmMain.FileSavingDataSet.Tables(0).Rows(46).Item(3) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * Parameter_array_1_84(46, 5))


            'digital input E
            frmMain.FileSavingDataSet.Tables(0).Rows(47).Item(3) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 7) 'param47
            frmMain.FileSavingDataSet.Tables(0).Rows(48).Item(3) = DigitalInputs.cbDIEPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(49).Item(3) = DigitalInputs.cbDIEAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(50).Item(3) = DigitalInputs.cbDIEActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(51).Item(3) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * Parameter_array_1_84(51, 5))

            'ETY 
            frmMain.FileSavingDataSet.Tables(0).Rows(53).Item(3) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 7) 'param53
            ' The engine temperature input is set up with the same five fields as a digital input,
            ' but it comes from InputSensorCalib and occupies rows 53 to 57. Row 52, just before
            ' it, is written further down with the analog source selections.
            frmMain.FileSavingDataSet.Tables(0).Rows(54).Item(3) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(55).Item(3) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(56).Item(3) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(57).Item(3) = Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_1_84(57, 5))


            'digital input H
            frmMain.FileSavingDataSet.Tables(0).Rows(84).Item(3) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 7) 'param84
            ' Input H occupies rows 84 to 88. These follow the engine temperature curve, which
            ' ends at row 82, and the FLS analog source in row 83.
            frmMain.FileSavingDataSet.Tables(0).Rows(85).Item(3) = InputSensorCalib.cbDIHPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(86).Item(3) = InputSensorCalib.cbDIHAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(87).Item(3) = InputSensorCalib.cbDIHActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(88).Item(3) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * Parameter_array_1_84(88, 5))

            ' The resistive LOP input's digital settings fill rows 119 to 123. Its source is read
            ' through GetIntegerFromString with 7, the same as inputs A to E.
            frmMain.FileSavingDataSet.Tables(0).Rows(119).Item(3) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 7) 'param119
            frmMain.FileSavingDataSet.Tables(0).Rows(120).Item(3) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(121).Item(3) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(122).Item(3) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(123).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_1_84(123, 5))

            'Analog
            frmMain.FileSavingDataSet.Tables(0).Rows(52).Item(3) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(83).Item(3) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(118).Item(3) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex

            ' Each enable and threshold pair stores the check state first, then the threshold
            ' scaled by its own row's factor. A threshold is written whether or not its check box
            ' is ticked.
            frmMain.FileSavingDataSet.Tables(0).Rows(58).Item(3) = Convert.ToUInt16(InputSensorCalib.chEngineTempShutdownEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(59).Item(3) = Convert.ToUInt16(InputSensorCalib.udEngineTempShutdownThreshold.Value * Parameter_array_1_84(59, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(60).Item(3) = Convert.ToUInt16(InputSensorCalib.chEngineTempWarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(61).Item(3) = Convert.ToUInt16(InputSensorCalib.udEngineTempWarningThreshold.Value * Parameter_array_1_84(61, 5))

            ' The circuit fault action is stored as a list position in row 62, which closes the
            ' engine temperature settings before the curve rows that start at 63.
            frmMain.FileSavingDataSet.Tables(0).Rows(62).Item(3) = InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex

            frmMain.FileSavingDataSet.Tables(0).Rows(89).Item(3) = Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState)
            ' The fuel shutdown and warning pairs fill rows 89 to 92 in the same
            ' enable-then-threshold pattern as engine temperature.
            frmMain.FileSavingDataSet.Tables(0).Rows(90).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_1_84(90, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(91).Item(3) = Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(92).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_1_84(92, 5))

            ' The fuel capacity is scaled by row 93's factor. Like every UInt16 value, it must
            ' come out between 0 and 65535 or the save fails.
            frmMain.FileSavingDataSet.Tables(0).Rows(93).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * Parameter_array_1_84(93, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(94).Item(3) = Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState)
            ' Fuel theft uses an enable in row 94 and a scaled threshold in row 95.
            frmMain.FileSavingDataSet.Tables(0).Rows(95).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_1_84(95, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(96).Item(3) = InputSensorCalib.cbFuelAction.SelectedIndex
            ' The fuel action and FLS reference are list positions in rows 96 and 97. The FLS
            ' curve points follow from row 98 in the loop below.
            frmMain.FileSavingDataSet.Tables(0).Rows(97).Item(3) = InputSensorCalib.cbFlsReference.SelectedIndex


            'LOP
            frmMain.FileSavingDataSet.Tables(0).Rows(124).Item(3) = Convert.ToUInt16(InputSensorCalib.chLOPShutDownEnable.CheckState)
            ' The LOP shutdown and warning pairs fill rows 124 to 127. The circuit fault action in
            ' row 128 directly precedes the LOP curve.
            frmMain.FileSavingDataSet.Tables(0).Rows(125).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPShutDownThreshold.Value * Parameter_array_1_84(125, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(126).Item(3) = Convert.ToUInt16(InputSensorCalib.chLOPLevelWarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(127).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPWarningThreshold.Value * Parameter_array_1_84(127, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(128).Item(3) = InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex

            ' This loop writes three ten-point calibration curves, two rows per point with x
            ' first: LOP in rows 129 to 148, engine temperature in 63 to 82, and FLS in 98 to 117.
            ' For ucntr = 3, LOP x goes to row 135 and y to 136, ET to rows 69 and 70, and FLS to
            ' rows 104 and 105. Every y point of a curve is scaled by the factor of that curve's
            ' first y row (130, 64 or 99), not by its own row.
            For ucntr = 0 To 9
                ' The x text goes through Integer.Parse, so a blank entry or one with a decimal
                ' point throws FormatException and ends the save. The y text goes through
                ' Double.Parse, which follows the current culture's decimal separator.
                frmMain.FileSavingDataSet.Tables(0).Rows(129 + (2 * ucntr)).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(ucntr).Text))
                frmMain.FileSavingDataSet.Tables(0).Rows(130 + (2 * ucntr)).Item(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(ucntr).Text) * Parameter_array_1_84(130, 5))
                frmMain.FileSavingDataSet.Tables(0).Rows(63 + (2 * ucntr)).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(ucntr).Text))
                ' Only the ET y values use Convert.ToInt16, so they may be negative. The LOP and
                ' FLS y values, like all x values, must land between 0 and 65535.
                frmMain.FileSavingDataSet.Tables(0).Rows(64 + (2 * ucntr)).Item(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbETy(ucntr).Text) * Parameter_array_1_84(64, 5))
                frmMain.FileSavingDataSet.Tables(0).Rows(98 + (2 * ucntr)).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(ucntr).Text))
                frmMain.FileSavingDataSet.Tables(0).Rows(99 + (2 * ucntr)).Item(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(ucntr).Text) * Parameter_array_1_84(99, 5))
            Next



            'digital output A
            frmMain.FileSavingDataSet.Tables(0).Rows(149).Item(3) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 94) 'param149
            ' Output source and polarity both come from the selected item's text through
            ' GetIntegerFromString, with 94 passed for sources and 167 for polarities. Outputs A
            ' to F fill consecutive row pairs from 149 to 160, source first.
            frmMain.FileSavingDataSet.Tables(0).Rows(150).Item(3) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167) 'param150

            'digital output B
            frmMain.FileSavingDataSet.Tables(0).Rows(151).Item(3) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 94) 'param151
            frmMain.FileSavingDataSet.Tables(0).Rows(152).Item(3) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167) 'param152

            'digital output C
            frmMain.FileSavingDataSet.Tables(0).Rows(153).Item(3) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 94) 'param153
            frmMain.FileSavingDataSet.Tables(0).Rows(154).Item(3) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167) 'param154

            'digital output D
            frmMain.FileSavingDataSet.Tables(0).Rows(155).Item(3) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 94) 'param155
            frmMain.FileSavingDataSet.Tables(0).Rows(156).Item(3) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167) 'param156

            'digital output E
            frmMain.FileSavingDataSet.Tables(0).Rows(157).Item(3) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 94) 'param157
            frmMain.FileSavingDataSet.Tables(0).Rows(158).Item(3) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167) 'param158

            'digital output F
            frmMain.FileSavingDataSet.Tables(0).Rows(159).Item(3) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 94) 'param159
            frmMain.FileSavingDataSet.Tables(0).Rows(160).Item(3) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167) 'param160

            ' The timer spinners fill rows 161 to 177, each scaled by its own row's factor.
            ' Because the result is rounded, precision finer than the factor allows is lost: 12.3
            ' with a factor of 1 stores 12.
            frmMain.FileSavingDataSet.Tables(0).Rows(161).Item(3) = Convert.ToUInt16(frmTimers.udCrankTime.Value * Parameter_array_1_84(161, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(162).Item(3) = Convert.ToUInt16(frmTimers.udCrankRest.Value * Parameter_array_1_84(162, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(163).Item(3) = Convert.ToUInt16(frmTimers.udManStartDelay.Value * Parameter_array_1_84(163, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(164).Item(3) = Convert.ToUInt16(frmTimers.udAutoStartDelay.Value * Parameter_array_1_84(164, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(165).Item(3) = Convert.ToUInt16(frmTimers.udMonOn.Value * Parameter_array_1_84(165, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(166).Item(3) = Convert.ToUInt16(frmTimers.udMainsTrans.Value * Parameter_array_1_84(166, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(167).Item(3) = Convert.ToUInt16(frmTimers.udGenTrans.Value * Parameter_array_1_84(167, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(168).Item(3) = Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * Parameter_array_1_84(168, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(169).Item(3) = Convert.ToUInt16(frmTimers.udReturnDelay.Value * Parameter_array_1_84(169, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(170).Item(3) = Convert.ToUInt16(frmTimers.udCoolTime.Value * Parameter_array_1_84(170, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(171).Item(3) = Convert.ToUInt16(frmTimers.udFailStop.Value * Parameter_array_1_84(171, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(172).Item(3) = Convert.ToUInt16(frmTimers.udStopSol.Value * Parameter_array_1_84(172, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(173).Item(3) = Convert.ToUInt16(frmTimers.udTransTime.Value * Parameter_array_1_84(173, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(174).Item(3) = Convert.ToUInt16(frmTimers.udPowerSave.Value * Parameter_array_1_84(174, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(175).Item(3) = Convert.ToUInt16(frmTimers.udPageDisplay.Value * Parameter_array_1_84(175, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(176).Item(3) = Convert.ToUInt16(frmTimers.udDeepSleep.Value * Parameter_array_1_84(176, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(177).Item(3) = Convert.ToUInt16(frmTimers.udAudAlarm.Value * Parameter_array_1_84(177, 5))

            ' Row 178 is set to 1 only when Yes is checked and No is not, and to 0 only in the
            ' reverse case. If both radio buttons or neither are checked, no branch runs and the
            ' row keeps whatever value it held before this call.
            If ((frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False)) Then
                frmMain.FileSavingDataSet.Tables(0).Rows(178).Item(3) = 1
            ElseIf ((frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False)) Then
                frmMain.FileSavingDataSet.Tables(0).Rows(178).Item(3) = 0
            End If

            ' Poles and AC system are list positions. The nominal load voltage and frequency that
            ' follow are scaled values.
            frmMain.FileSavingDataSet.Tables(0).Rows(179).Item(3) = frmGenerator.cbPoles.SelectedIndex  ' param 179
            frmMain.FileSavingDataSet.Tables(0).Rows(180).Item(3) = frmGenerator.cbACSys.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(181).Item(3) = Convert.ToUInt16(frmGenerator.udLoadVolt.Value * Parameter_array_1_84(181, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(182).Item(3) = Convert.ToUInt16(frmGenerator.udLoadFreq.Value * Parameter_array_1_84(182, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(183).Item(3) = Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState)
            ' The phase rotation action is stored as a list position. Row 183 just before it holds
            ' the check state that enables detection.
            frmMain.FileSavingDataSet.Tables(0).Rows(184).Item(3) = frmGenerator.cbDGPhaseRotAct.SelectedIndex ' param 184
            frmMain.FileSavingDataSet.Tables(0).Rows(185).Item(3) = Convert.ToUInt16(frmGenerator.cbLMAutoLoadTfr.CheckState)
            ' Under-voltage, over-voltage, under-frequency and over-frequency each take a shutdown
            ' pair and then a warning pair, enable before threshold, across rows 186 to 201.
            frmMain.FileSavingDataSet.Tables(0).Rows(186).Item(3) = Convert.ToUInt16(frmGenerator.chUVShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3) = Convert.ToUInt16(frmGenerator.udUVShutTh.Value * Parameter_array_1_84(187, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(188).Item(3) = Convert.ToUInt16(frmGenerator.chUVWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(189).Item(3) = Convert.ToUInt16(frmGenerator.udUVWarTh.Value * Parameter_array_1_84(189, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(190).Item(3) = Convert.ToUInt16(frmGenerator.chOVShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(191).Item(3) = Convert.ToUInt16(frmGenerator.udOVShutTh.Value * Parameter_array_1_84(191, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(192).Item(3) = Convert.ToUInt16(frmGenerator.chOVWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(193).Item(3) = Convert.ToUInt16(frmGenerator.udOVWarTh.Value * Parameter_array_1_84(193, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(194).Item(3) = Convert.ToUInt16(frmGenerator.chUFShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(195).Item(3) = Convert.ToUInt16(frmGenerator.udUFShutTh.Value * Parameter_array_1_84(195, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(196).Item(3) = Convert.ToUInt16(frmGenerator.chUFWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(197).Item(3) = Convert.ToUInt16(frmGenerator.udUFWarTh.Value * Parameter_array_1_84(197, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(198).Item(3) = Convert.ToUInt16(frmGenerator.chOFShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(199).Item(3) = Convert.ToUInt16(frmGenerator.udOFShutTh.Value * Parameter_array_1_84(199, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(200).Item(3) = Convert.ToUInt16(frmGenerator.chOFWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(201).Item(3) = Convert.ToUInt16(frmGenerator.udOFWarTh.Value * Parameter_array_1_84(201, 5))
            ' The CT primary is scaled by row 202's factor. The over-current group that follows is
            ' an action list position, then a threshold and a delay in rows 203 to 205.
            frmMain.FileSavingDataSet.Tables(0).Rows(202).Item(3) = Convert.ToUInt16(frmGenerator.udCTPri.Value * Parameter_array_1_84(202, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(203).Item(3) = frmGenerator.cbOCAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(204).Item(3) = Convert.ToUInt16(frmGenerator.udOCTh.Value * Parameter_array_1_84(204, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(205).Item(3) = Convert.ToUInt16(frmGenerator.udOCDelay.Value * Parameter_array_1_84(205, 5))
            ' The CT calibration factor, CT location and generator rating fill rows 206 to 208.
            ' The rating feeds the row ordering only as a stored value, and nothing here checks it
            ' against the thresholds.
            frmMain.FileSavingDataSet.Tables(0).Rows(206).Item(3) = Convert.ToUInt16(frmGenerator.udCTCalibFac.Value * Parameter_array_1_84(206, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(207).Item(3) = frmGenerator.cbCTLocation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(208).Item(3) = Convert.ToUInt16(frmGenerator.udGenRate.Value * Parameter_array_1_84(208, 5))
            ' Overload and load unbalance each store an action list position followed by a scaled
            ' threshold and delay, in rows 209 to 211 and 212 to 214.
            frmMain.FileSavingDataSet.Tables(0).Rows(209).Item(3) = frmGenerator.cbOLAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(210).Item(3) = Convert.ToUInt16(frmGenerator.udLoadMonTh.Value * Parameter_array_1_84(210, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(211).Item(3) = Convert.ToUInt16(frmGenerator.udOLDelay.Value * Parameter_array_1_84(211, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(212).Item(3) = frmGenerator.cbLoadUnbalAction1.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(213).Item(3) = Convert.ToUInt16(frmGenerator.udLoadUnbalTh1.Value * Parameter_array_1_84(213, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(214).Item(3) = Convert.ToUInt16(frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_1_84(214, 5))
            ' The external overload trip is an enable in row 215 and a scaled threshold in row
            ' 216, ending the generator rows.
            frmMain.FileSavingDataSet.Tables(0).Rows(215).Item(3) = Convert.ToUInt16(frmGenerator.chExtOLTripEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(216).Item(3) = Convert.ToUInt16(frmGenerator.udExtOLTripThresh.Value * Parameter_array_1_84(216, 5))

            ' Mains monitoring starts at row 217 with the enable, the system list position, phase
            ' reversal detection and its action.
            frmMain.FileSavingDataSet.Tables(0).Rows(217).Item(3) = Convert.ToUInt16(frmMains.chMainsMonEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(218).Item(3) = frmMains.cbMainsSys11.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(219).Item(3) = Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(220).Item(3) = frmMains.cbMainsPhaseRotAct.SelectedIndex

            ' Mains under-voltage, over-voltage, under-frequency and over-frequency each take
            ' three rows: enable, trip value and return value. Together they run from row 221 to
            ' 232.
            frmMain.FileSavingDataSet.Tables(0).Rows(221).Item(3) = Convert.ToUInt16(frmMains.chUVEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(222).Item(3) = Convert.ToUInt16(frmMains.udUVTrip.Value * Parameter_array_1_84(223, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(223).Item(3) = Convert.ToUInt16(frmMains.udUVReturn.Value * Parameter_array_1_84(222, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(224).Item(3) = Convert.ToUInt16(frmMains.chOVEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(225).Item(3) = Convert.ToUInt16(frmMains.udOVTrip.Value * Parameter_array_1_84(226, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(226).Item(3) = Convert.ToUInt16(frmMains.udOVReturn.Value * Parameter_array_1_84(225, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(227).Item(3) = Convert.ToUInt16(frmMains.chUFEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(228).Item(3) = Convert.ToUInt16(frmMains.udUFTrip.Value * Parameter_array_1_84(229, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(229).Item(3) = Convert.ToUInt16(frmMains.udUFReturn.Value * Parameter_array_1_84(228, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(230).Item(3) = Convert.ToUInt16(frmMains.chOFEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(231).Item(3) = Convert.ToUInt16(frmMains.udOFTrip.Value * Parameter_array_1_84(232, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(232).Item(3) = Convert.ToUInt16(frmMains.udOFReturn.Value * Parameter_array_1_84(231, 5))


            ' Even the start attempt count goes through the row's scale factor. With a factor of
            ' 1, three attempts store 3.
            frmMain.FileSavingDataSet.Tables(0).Rows(233).Item(3) = Convert.ToUInt16(frmEngine.udStartAttempts.Value * Parameter_array_1_84(233, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(234).Item(3) = Convert.ToUInt16(frmEngine.chDisOil.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(235).Item(3) = Convert.ToUInt16(frmEngine.udDisOilTh.Value * Parameter_array_1_84(235, 5))
            ' Rows 236 to 238 are three independent check states. Each stores 0, 1 or 2 from its
            ' CheckState.
            frmMain.FileSavingDataSet.Tables(0).Rows(236).Item(3) = Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(237).Item(3) = Convert.ToUInt16(frmEngine.chPresMonStartSensor.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(238).Item(3) = Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(239).Item(3) = Convert.ToUInt16(frmEngine.udPresTranTime.Value * Parameter_array_1_84(239, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(240).Item(3) = Convert.ToUInt16(frmEngine.udDisFreq.Value * Parameter_array_1_84(240, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(241).Item(3) = Convert.ToUInt16(frmEngine.udDisSpeed.Value * Parameter_array_1_84(241, 5))
            ' The charging alternator voltage check is an enable in row 242 and a scaled threshold
            ' in row 243.
            frmMain.FileSavingDataSet.Tables(0).Rows(242).Item(3) = Convert.ToUInt16(frmEngine.cbChrgAltVolten.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(243).Item(3) = Convert.ToUInt16(frmEngine.udChrgAltVoltThresh.Value * Parameter_array_1_84(243, 5))
            ' The engine speed source is a list position. The tooth count that follows is scaled
            ' like any other spinner.
            frmMain.FileSavingDataSet.Tables(0).Rows(244).Item(3) = frmEngine.cbEngineSpeed.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(245).Item(3) = Convert.ToUInt16(frmEngine.udTeeth.Value * Parameter_array_1_84(245, 5))
            'US shutdown
            frmMain.FileSavingDataSet.Tables(0).Rows(246).Item(3) = Convert.ToUInt16(frmEngine.chUSShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(247).Item(3) = Convert.ToUInt16(frmEngine.udUSShutTh.Value * Parameter_array_1_84(247, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(248).Item(3) = Convert.ToUInt16(frmEngine.udUSShutDelay.Value * Parameter_array_1_84(248, 5))
            'OS 
            frmMain.FileSavingDataSet.Tables(0).Rows(249).Item(3) = Convert.ToUInt16(frmEngine.udOSShutTh.Value * Parameter_array_1_84(249, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(250).Item(3) = Convert.ToUInt16(frmEngine.udOSShutDelay.Value * Parameter_array_1_84(250, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(251).Item(3) = Convert.ToUInt16(frmEngine.udOvrSpdLmit2.Value * Parameter_array_1_84(251, 5))
            ' Low and high battery each store an action list position followed by a scaled
            ' threshold and delay, in rows 252 to 257. Charge alternator failure repeats this
            ' three-row pattern in rows 258 to 260.
            frmMain.FileSavingDataSet.Tables(0).Rows(252).Item(3) = frmEngine.cbLowBatAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(253).Item(3) = Convert.ToUInt16(frmEngine.udLowBatTh.Value * Parameter_array_1_84(253, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(254).Item(3) = Convert.ToUInt16(frmEngine.udLowBatDelay.Value * Parameter_array_1_84(254, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(255).Item(3) = frmEngine.cbHighBatAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(256).Item(3) = Convert.ToUInt16(frmEngine.udHighBatTh.Value * Parameter_array_1_84(256, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(257).Item(3) = Convert.ToUInt16(frmEngine.udHighBatDelay.Value * Parameter_array_1_84(257, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(258).Item(3) = frmEngine.cbCAAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(259).Item(3) = Convert.ToUInt16(frmEngine.udCAFailTh.Value * Parameter_array_1_84(259, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(260).Item(3) = Convert.ToUInt16(frmEngine.udCADelay.Value * Parameter_array_1_84(260, 5))
            ' Preheat stores its time in row 261, then an enable and a temperature in rows 262 and
            ' 263.
            frmMain.FileSavingDataSet.Tables(0).Rows(261).Item(3) = Convert.ToUInt16(frmEngine.udPHTime.Value * Parameter_array_1_84(261, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(262).Item(3) = Convert.ToUInt16(frmEngine.chPHTempEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(263).Item(3) = Convert.ToUInt16(frmEngine.udPHTemp.Value * Parameter_array_1_84(263, 5))
            ' The maintenance action is a list position. The running-hours value is scaled into
            ' row 265.
            frmMain.FileSavingDataSet.Tables(0).Rows(264).Item(3) = frmMaintenance.cbMnanceAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(265).Item(3) = Convert.ToUInt16(frmMaintenance.udMnanceHrsValue.Value * Parameter_array_1_84(265, 5))
            ' The due date is split into day, month and year rows 266 to 268, each multiplied by
            ' its own row's factor. The year is a four-digit number, so its scaled value must
            ' still be at most 65535 or the conversion throws.
            frmMain.FileSavingDataSet.Tables(0).Rows(266).Item(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Day * Parameter_array_1_84(266, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(267).Item(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Month * Parameter_array_1_84(267, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(268).Item(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Year * Parameter_array_1_84(268, 5))
            ' The governor settings fill rows 269 to 295. The generator and engine each get the
            ' same eight-row run of set speed, PID gains, dither, trigger, load factor and unload
            ' factor, in rows 279 to 286 and 287 to 294.
            frmMain.FileSavingDataSet.Tables(0).Rows(269).Item(3) = frmGovernor.cbGovActApp.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(270).Item(3) = Convert.ToUInt16(frmGovernor.udActSpeed1.Value * Parameter_array_1_84(270, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(271).Item(3) = frmGovernor.cbActDir1.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(272).Item(3) = Convert.ToUInt16(frmGovernor.udCrankBoost1.Value * Parameter_array_1_84(272, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(273).Item(3) = Convert.ToUInt16(frmGovernor.udInitLowSpdDelay.Value * Parameter_array_1_84(273, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(274).Item(3) = Convert.ToUInt16(frmGovernor.udInitLowSpd.Value * Parameter_array_1_84(274, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(275).Item(3) = Convert.ToUInt16(frmGovernor.udPidTrigSpd.Value * Parameter_array_1_84(275, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(276).Item(3) = Convert.ToUInt16(frmGovernor.udRampUpTime.Value * Parameter_array_1_84(276, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(277).Item(3) = frmGovernor.cbSetSpeedSel1.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(278).Item(3) = Convert.ToUInt16(frmGovernor.udDroop1.Value * Parameter_array_1_84(278, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(279).Item(3) = Convert.ToUInt16(frmGovernor.udGenSetSpeed.Value * Parameter_array_1_84(279, 5))
            ' PID gains are stored as non-negative whole numbers. A fractional gain survives only
            ' if the row's factor lifts it to a whole number: 0.25 with a factor of 100 gives 25.
            frmMain.FileSavingDataSet.Tables(0).Rows(280).Item(3) = Convert.ToUInt16(frmGovernor.udGenPIDKp.Value * Parameter_array_1_84(280, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(281).Item(3) = Convert.ToUInt16(frmGovernor.udGenPIDKi.Value * Parameter_array_1_84(281, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(282).Item(3) = Convert.ToUInt16(frmGovernor.udGenPIDKd.Value * Parameter_array_1_84(282, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(283).Item(3) = Convert.ToUInt16(frmGovernor.udGenDither.Value * Parameter_array_1_84(283, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(284).Item(3) = Convert.ToUInt16(frmGovernor.udGenGSTrigger.Value * Parameter_array_1_84(284, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(285).Item(3) = Convert.ToUInt16(frmGovernor.udGenLoadFact.Value * Parameter_array_1_84(285, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(286).Item(3) = Convert.ToUInt16(frmGovernor.udGenUnloadFact.Value * Parameter_array_1_84(286, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(287).Item(3) = Convert.ToUInt16(frmGovernor.udEngSetSpeed.Value * Parameter_array_1_84(287, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(288).Item(3) = Convert.ToUInt16(frmGovernor.udEngPIDKp.Value * Parameter_array_1_84(288, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(289).Item(3) = Convert.ToUInt16(frmGovernor.udEngPIDKi.Value * Parameter_array_1_84(289, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(290).Item(3) = Convert.ToUInt16(frmGovernor.udEngPIDKd.Value * Parameter_array_1_84(290, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(291).Item(3) = Convert.ToUInt16(frmGovernor.udEngDither.Value * Parameter_array_1_84(291, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(292).Item(3) = Convert.ToUInt16(frmGovernor.udEngGSTrigger.Value * Parameter_array_1_84(292, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(293).Item(3) = Convert.ToUInt16(frmGovernor.udEngLoadFact.Value * Parameter_array_1_84(293, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(294).Item(3) = Convert.ToUInt16(frmGovernor.udEngUnloadFact.Value * Parameter_array_1_84(294, 5))
            ' The run step count in row 295 is the last scaled numeric value written.
            frmMain.FileSavingDataSet.Tables(0).Rows(295).Item(3) = Convert.ToUInt16(frmGovernor.udRunSteps.Value * Parameter_array_1_84(295, 5))


            ' Slots 0 to 8 of Aux_Inputs_Strings are reset to a 20-space blank. Each name below is
            ' then laid into a fixed-width field, and the result does not depend on what the slots
            ' held before.
            For ucntr = 0 To 8
                Aux_Inputs_Strings(ucntr) = "                    "
            Next

            ' This is the insert position reused for every name slot below.
            Dim index As Integer

            ' The position comes from the blank's length, not from the name's. The / operator
            ' yields a Double, converted back to Integer on assignment: 20 / 2 = 10, then 10 - 10
            ' = 0, so each name starts at column 0. Remove deletes as many spaces as the name has
            ' characters and Insert puts the name in their place, keeping the length at 20. For
            ' example, "Fuel" becomes "Fuel" followed by 16 spaces. A name longer than 20
            ' characters makes Remove throw ArgumentOutOfRangeException.
            index = Aux_Inputs_Strings(0).ToString.Length / 2
            index = 10 - index
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(index, DigitalInputs.tbDIAName.Text.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(index, DigitalInputs.tbDIAName.Text)

            ' Input B's name gets the same fixed-width layout in slot 1.
            index = Aux_Inputs_Strings(1).ToString.Length / 2
            index = 10 - index
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(index, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(index, DigitalInputs.tbDIBName.Text)

            index = Aux_Inputs_Strings(2).ToString.Length / 2
            index = 10 - index
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(index, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(index, DigitalInputs.tbDICName.Text)

            index = Aux_Inputs_Strings(3).ToString.Length / 2
            index = 10 - index
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(index, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(index, DigitalInputs.tbDIDName.Text)

            index = Aux_Inputs_Strings(4).ToString.Length / 2
            index = 10 - index
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(index, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(index, DigitalInputs.tbDIEName.Text)

            index = Aux_Inputs_Strings(5).ToString.Length / 2
            index = 10 - index
            ' Slots 5 to 7 take their names from InputSensorCalib rather than DigitalInputs.
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(index, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(index, InputSensorCalib.tbDIFName.Text)

            index = Aux_Inputs_Strings(6).ToString.Length / 2
            index = 10 - index
            ' Slot 6 holds the engine temperature input's name, padded to 20 characters like the
            ' others.
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(index, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(index, InputSensorCalib.tbEngTempDIName.Text)

            index = Aux_Inputs_Strings(7).ToString.Length / 2
            index = 10 - index
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(index, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(index, InputSensorCalib.tbDIHName.Text)

            index = Aux_Inputs_Strings(8).ToString.Length / 2
            index = 10 - index
            ' Slot 8 holds the profile identifier from frmModule rather than an input name. It is
            ' padded to the same 20-character field and is subject to the same length limit.
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(index, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(index, frmModule.tbProfileId.Text)


            ' The nine padded strings go to rows 297 to 305 in slot order. These rows receive
            ' text, where the earlier rows receive converted values.
            frmMain.FileSavingDataSet.Tables(0).Rows(297).Item(3) = Aux_Inputs_Strings(0)
            frmMain.FileSavingDataSet.Tables(0).Rows(298).Item(3) = Aux_Inputs_Strings(1)
            frmMain.FileSavingDataSet.Tables(0).Rows(299).Item(3) = Aux_Inputs_Strings(2)
            frmMain.FileSavingDataSet.Tables(0).Rows(300).Item(3) = Aux_Inputs_Strings(3)
            frmMain.FileSavingDataSet.Tables(0).Rows(301).Item(3) = Aux_Inputs_Strings(4)
            frmMain.FileSavingDataSet.Tables(0).Rows(302).Item(3) = Aux_Inputs_Strings(5)
            frmMain.FileSavingDataSet.Tables(0).Rows(303).Item(3) = Aux_Inputs_Strings(6)
            frmMain.FileSavingDataSet.Tables(0).Rows(304).Item(3) = Aux_Inputs_Strings(7)
            frmMain.FileSavingDataSet.Tables(0).Rows(305).Item(3) = Aux_Inputs_Strings(8)


            ' This is reached only when every assignment above has succeeded.
            Return True
        Catch ex As Exception
            ' The exception itself is discarded, so no message or detail reaches the caller, only
            ' False.
            Return False
        End Try


    End Function

End Module
