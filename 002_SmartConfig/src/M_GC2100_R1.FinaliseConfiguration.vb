Partial Module M_GC2100_R1

    ''' <summary>
    ''' Copies every setting from the configuration forms into column 0 of Parameter_array_2_0,
    ''' scaled where needed. It then rebuilds the padded auxiliary input names and the profile name.
    ''' Returns True on success and False if any step throws.
    ''' </summary>
    Public Function FinaliseConfiguration_2_0() As Boolean
        ' Any exception ends the routine with False. Typical causes are an empty selection, table
        ' text that will not parse, or a scaled value outside the UInt16 or Int16 range. Slots
        ' written before the failing line keep their new values, so the table can be left partly
        ' updated. The padded names at the end are rebuilt only when every parameter line before
        ' them succeeded.
        Try
            ' TotalAuxDIs is used only at the end, as the start position for each padded name.
            ' With the 20-space pad it always works out to 0 there, so every name starts at the
            ' left edge of its field.
            Dim TotalAuxDIs As Integer

            ' SelectedIndex is -1 when nothing is selected.
            Parameter_array_2_0(0, 0) = frmModule.cbPowerOnMode.SelectedIndex
            ' CheckState converts to 0 for unchecked, 1 for checked and 2 for indeterminate.
            Parameter_array_2_0(1, 0) = Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)
            Parameter_array_2_0(2, 0) = Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState)
            Parameter_array_2_0(3, 0) = Convert.ToUInt16(frmModule.chHistogramEn.CheckState)
            Parameter_array_2_0(4, 0) = Convert.ToUInt16(frmModule.chAutoClearWarningEnable.CheckState)
            ' Combo boxes read by SelectedIndex store the list position, not the text shown.
            ' Reordering the items in cbLanguage, or in any box read this way, therefore changes
            ' the stored numbers without any change to this routine.
            Parameter_array_2_0(5, 0) = frmModule.cbLanguage.SelectedIndex
            ' Contrast uses Int16, range -32768 to 32767, rather than UInt16.
            Parameter_array_2_0(6, 0) = Convert.ToInt16(frmModule.udContrast.Value)
            ' Each check box fills exactly one slot. An unchecked box stores 0 and a checked box
            ' stores 1, so a box left in the indeterminate state stores 2.
            Parameter_array_2_0(7, 0) = Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)
            '---Communications---
            Parameter_array_2_0(8, 0) = frmModule.cbCommMode.SelectedIndex
            ' udMBSlave is converted with no column 5 factor, unlike most numeric boxes. A
            ' fractional value is rounded, and a negative value throws and ends the routine with
            ' False.
            Parameter_array_2_0(9, 0) = Convert.ToUInt16(frmModule.udMBSlave.Value)
            ' The baud-rate and parity boxes store the list position, not the number shown in the
            ' list. The item order in these boxes is the encoding written to slots 10 and 11.
            Parameter_array_2_0(10, 0) = frmModule.cbMBBaudrate.SelectedIndex
            Parameter_array_2_0(11, 0) = frmModule.cbParityBit.SelectedIndex
            Parameter_array_2_0(12, 0) = Convert.ToUInt16(frmModule.chBtsEn.CheckState)
            ' Column 5 holds a scale factor per parameter, and column 0 receives the user value
            ' multiplied by it. Convert.ToUInt16 rounds to the nearest whole number, with ties to
            ' even. It throws for a negative result or one above 65535. For example, 12.3 with a
            ' factor of 10 stores 123.
            Parameter_array_2_0(13, 0) = Convert.ToUInt16(frmModule.udBtsTh.Value * Parameter_array_2_0(13, 5))
            ' Each scaled slot takes its factor from its own row of column 5, so column 5 must
            ' already be set before this routine runs. A factor of 0 stores 0 whatever the user
            ' entered. For example, 1.5 with a factor of 10 stores 15, and with 100 stores 150.
            Parameter_array_2_0(14, 0) = Convert.ToUInt16(frmModule.udBtsDelay.Value * Parameter_array_2_0(14, 5))
            Parameter_array_2_0(15, 0) = Convert.ToUInt16(frmModule.udBtsDGDuratn.Value * Parameter_array_2_0(15, 5))
            ' cbCyclicDGMode is read through CheckState, so it must be a check box even though
            ' other cb names here are combo boxes.
            Parameter_array_2_0(16, 0) = Convert.ToUInt16(frmModule.cbCyclicDGMode.CheckState)
            ' The cyclic off and on times are Int16, so after scaling they must stay within -32768
            ' to 32767.
            Parameter_array_2_0(17, 0) = Convert.ToInt16(frmModule.udCyclicDGModeOff.Value * Parameter_array_2_0(17, 5))
            Parameter_array_2_0(18, 0) = Convert.ToInt16(frmModule.udCyclicDGModeOn.Value * Parameter_array_2_0(18, 5))

            '-----Schedded Run-----
            Parameter_array_2_0(19, 0) = Convert.ToUInt16(frmModule.cbSchedEnable1.CheckState)
            ' The occurrence position is stored first, and the If below tests the stored slot
            ' value rather than reading the control again.
            Parameter_array_2_0(20, 0) = frmModule.cbShedOccur1.SelectedIndex
            ' Occurrence index 1 stores the weekday list index. Every other occurrence stores the
            ' day-of-month number instead.
            If Parameter_array_2_0(20, 0) = 1 Then
                Parameter_array_2_0(NumberOfAuxiliaryStings, 0) = frmModule.cbSchedulerWeekDay1.SelectedIndex
            Else
                ' Both branches write the same slot, so only one of weekday or month day is kept.
                ' The month day has no column 5 factor applied.
                Parameter_array_2_0(NumberOfAuxiliaryStings, 0) = Convert.ToUInt16(frmModule.udSchedulerMonthDay1.Value)
            End If
            Dim SchedStartTime1 As Integer
            Dim SchedDuration1 As Integer

            ' Both locals are cleared and then overwritten a few lines down, so the zero never
            ' reaches the table.
            SchedStartTime1 = 0
            SchedDuration1 = 0

            ' Start time is packed as hour * 100 + minute, so 14:35 is stored as 1435. The largest
            ' value, 2359, fits UInt16.
            SchedStartTime1 = frmModule.dtpSchedulerStartTime1.Value.Hour * 100 + frmModule.dtpSchedulerStartTime1.Value.Minute
            ' Duration is packed the same way, so 2 hours 30 minutes is stored as 230. The minutes
            ' are not carried into hours. Hours above 655 push the value past 65535, and the
            ' routine returns False.
            SchedDuration1 = Convert.ToInt32(frmModule.udSchedDurationHrs1.Value * 100 + frmModule.udSchedDurationMins1.Value)

            ' Only Hour and Minute are taken from the picker's DateTime value. The date part it
            ' also holds is ignored.
            Parameter_array_2_0(22, 0) = Convert.ToUInt16(SchedStartTime1)
            ' Convert.ToInt32 on the Decimal sum rounds to the nearest whole number, with ties to
            ' even, before this UInt16 check. This conversion is where an oversized duration
            ' throws, after slots 19 to 22 are already written.
            Parameter_array_2_0(23, 0) = Convert.ToUInt16(SchedDuration1)
            Parameter_array_2_0(24, 0) = Convert.ToUInt16(frmModule.chSchdLoadEn1.CheckState)
            '    '--Sched 2
            Parameter_array_2_0(25, 0) = Convert.ToUInt16(frmModule.cbSchedEnable2.CheckState)
            ' Schedule 2 writes slots 25 to 30 in the same field order as schedule 1's fixed slots
            ' 19, 20, 22, 23 and 24: enable, occurrence, day, start, duration and load enable.
            Parameter_array_2_0(26, 0) = frmModule.cbShedOccur2.SelectedIndex
            ' Same occurrence rule as schedule 1: index 1 stores the weekday, anything else the
            ' day of the month.
            If Parameter_array_2_0(26, 0) = 1 Then
                ' An empty occurrence box stores -1 in slot 26. That is not 1, so it takes the
                ' month-day branch below.
                Parameter_array_2_0(27, 0) = frmModule.cbSchedulerWeekDay2.SelectedIndex
            Else
                Parameter_array_2_0(27, 0) = Convert.ToUInt16(frmModule.udSchedulerMonthDay2.Value)
            End If
            Dim SchedStartTime2 As Integer
            Dim SchedDuration2 As Integer

            SchedStartTime2 = 0
            SchedDuration2 = 0

            ' Same hour * 100 + minute packing as schedule 1.
            SchedStartTime2 = frmModule.dtpSchedulerStartTime2.Value.Hour * 100 + frmModule.dtpSchedulerStartTime2.Value.Minute
            ' Same hours * 100 + minutes packing as schedule 1.
            SchedDuration2 = Convert.ToInt32(frmModule.udSchedDurationHrs2.Value * 100 + frmModule.udSchedDurationMins2.Value)

            ' The start and duration slots are written only after both locals are computed. An
            ' out-of-range duration therefore throws here, with slots 25 to 28 already updated.
            Parameter_array_2_0(28, 0) = Convert.ToUInt16(SchedStartTime2)
            Parameter_array_2_0(29, 0) = Convert.ToUInt16(SchedDuration2)

            Parameter_array_2_0(30, 0) = Convert.ToUInt16(frmModule.chSchdLoadEn2.CheckState)


            '-----Digital Inputs-----'
            '     '------Digital Input A------
            Parameter_array_2_0(31, 0) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 51)
            ' Each digital input takes five consecutive slots: source, polarity, action,
            ' activation and delay. Input A starts at 31, and each later input starts five higher,
            ' up to 2I at 71 to 75. The source line above each block throws if no item is
            ' selected, because SelectedItem is then Nothing.
            Parameter_array_2_0(32, 0) = DigitalInputs.cbDIAPolarity.SelectedIndex
            ' Polarity, action and activation store list positions. With nothing selected they
            ' store -1 rather than throwing. Only the source line above throws on an empty
            ' selection.
            Parameter_array_2_0(33, 0) = DigitalInputs.cbDIAAction.SelectedIndex
            Parameter_array_2_0(34, 0) = DigitalInputs.cbDIAActiv.SelectedIndex
            ' This delay uses the factor in its own row, 35. Each later input's delay likewise
            ' uses the factor of its own block's fifth slot.
            Parameter_array_2_0(35, 0) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * Parameter_array_2_0(35, 5))

            '     '------Digital Input B------
            Parameter_array_2_0(36, 0) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 51)
            Parameter_array_2_0(37, 0) = DigitalInputs.cbDIBPolarity.SelectedIndex
            Parameter_array_2_0(38, 0) = DigitalInputs.cbDIBAction.SelectedIndex
            Parameter_array_2_0(39, 0) = DigitalInputs.cbDIBActiv.SelectedIndex
            Parameter_array_2_0(40, 0) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * Parameter_array_2_0(40, 5))

            '' '------Digital Input C------
            Parameter_array_2_0(41, 0) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 51)
            ' In general, field f (0 for source through 4 for delay) of input k (A is 0) sits at
            ' 31 + 5k + f. Input C is k = 2, so it spans 41 to 45, and input E's delay is 31 + 20
            ' + 4 = 55.
            Parameter_array_2_0(42, 0) = DigitalInputs.cbDICPolarity.SelectedIndex
            Parameter_array_2_0(43, 0) = DigitalInputs.cbDICAction.SelectedIndex
            Parameter_array_2_0(44, 0) = DigitalInputs.cbDICActiv.SelectedIndex
            Parameter_array_2_0(45, 0) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * Parameter_array_2_0(45, 5))

            '    '------Digital Input D------
            Parameter_array_2_0(46, 0) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 51)
            Parameter_array_2_0(47, 0) = DigitalInputs.cbDIDPolarity.SelectedIndex
            Parameter_array_2_0(48, 0) = DigitalInputs.cbDIDAction.SelectedIndex
            Parameter_array_2_0(49, 0) = DigitalInputs.cbDIDActiv.SelectedIndex
            Parameter_array_2_0(50, 0) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * Parameter_array_2_0(50, 5))

            '   '------Digital Input E------
            Parameter_array_2_0(51, 0) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 51)
            Parameter_array_2_0(52, 0) = DigitalInputs.cbDIEPolarity.SelectedIndex
            Parameter_array_2_0(53, 0) = DigitalInputs.cbDIEAction.SelectedIndex
            Parameter_array_2_0(54, 0) = DigitalInputs.cbDIEActiv.SelectedIndex
            Parameter_array_2_0(55, 0) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * Parameter_array_2_0(55, 5))

            ''------Digital Input 2F---
            Parameter_array_2_0(56, 0) = GetIntegerFromString(DigitalInputs.cbDI2FSource.SelectedItem.ToString, 51)
            ' Input 2F continues the same stride from 56 = 31 + 5 * 5. Adding an input would need
            ' a new five-slot block here and a new name slot in the padded list at the end.
            Parameter_array_2_0(57, 0) = DigitalInputs.cbDI2FPolarity.SelectedIndex
            Parameter_array_2_0(58, 0) = DigitalInputs.cbDI2FAction.SelectedIndex
            Parameter_array_2_0(59, 0) = DigitalInputs.cbDI2FActiv.SelectedIndex
            Parameter_array_2_0(60, 0) = Convert.ToUInt16(DigitalInputs.udDI2FDelay.Value * Parameter_array_2_0(60, 5))

            '  '------Digital Input 2G---
            Parameter_array_2_0(61, 0) = GetIntegerFromString(DigitalInputs.cbDI2GSource.SelectedItem.ToString, 51)
            Parameter_array_2_0(62, 0) = DigitalInputs.cbDI2GPolarity.SelectedIndex
            Parameter_array_2_0(63, 0) = DigitalInputs.cbDI2GAction.SelectedIndex
            Parameter_array_2_0(64, 0) = DigitalInputs.cbDI2GActiv.SelectedIndex
            Parameter_array_2_0(65, 0) = Convert.ToUInt16(DigitalInputs.udDI2GDelay.Value * Parameter_array_2_0(65, 5))

            '     '------Digital Input 2H---
            Parameter_array_2_0(66, 0) = GetIntegerFromString(DigitalInputs.cbDI2HSource.SelectedItem.ToString, 51)
            Parameter_array_2_0(67, 0) = DigitalInputs.cbDI2HPolarity.SelectedIndex
            Parameter_array_2_0(68, 0) = DigitalInputs.cbDI2HAction.SelectedIndex
            Parameter_array_2_0(69, 0) = DigitalInputs.cbDI2HActiv.SelectedIndex
            Parameter_array_2_0(70, 0) = Convert.ToUInt16(DigitalInputs.udDI2HDelay.Value * Parameter_array_2_0(70, 5))

            '    '------Digital Input 2I---
            Parameter_array_2_0(71, 0) = GetIntegerFromString(DigitalInputs.cbDI2ISource.SelectedItem.ToString, 51)
            Parameter_array_2_0(72, 0) = DigitalInputs.cbDI2IPolarity.SelectedIndex
            Parameter_array_2_0(73, 0) = DigitalInputs.cbDI2IAction.SelectedIndex
            Parameter_array_2_0(74, 0) = DigitalInputs.cbDI2IActiv.SelectedIndex
            ' This is the last plain digital-input block. Slot 76 starts the sensor sections.
            Parameter_array_2_0(75, 0) = Convert.ToUInt16(DigitalInputs.udDI2IDelay.Value * Parameter_array_2_0(75, 5))

            '----Input Sensor Calibration----
            '    '=====LOP=====
            Parameter_array_2_0(76, 0) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex
            ' The source is taken from the selected item's text rather than its index. An empty
            ' selection throws here and ends the routine with False.
            Parameter_array_2_0(77, 0) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 51)
            ' Slots 77 to 81 repeat the five-field digital input layout inside the LOP section.
            ' The shutdown and warning enable and threshold pairs follow at 82 to 85.
            Parameter_array_2_0(78, 0) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
            Parameter_array_2_0(79, 0) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
            Parameter_array_2_0(80, 0) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
            Parameter_array_2_0(81, 0) = Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_2_0(147, 5))
            Parameter_array_2_0(82, 0) = Convert.ToUInt16(InputSensorCalib.chLOPShutDownEnable.CheckState)
            ' Each threshold uses the factor in its own row, and its enable check box sits in the
            ' slot just before it.
            Parameter_array_2_0(83, 0) = Convert.ToUInt16(InputSensorCalib.udLOPShutDownThreshold.Value * Parameter_array_2_0(83, 5))
            Parameter_array_2_0(84, 0) = Convert.ToUInt16(InputSensorCalib.chLOPLevelWarningEnable.CheckState)
            Parameter_array_2_0(85, 0) = Convert.ToUInt16(InputSensorCalib.udLOPWarningThreshold.Value * Parameter_array_2_0(85, 5))
            ' The fault action ends the LOP fields at 86. The LOP table at 87 to 106 is not
            ' written here but later, in the shared conversion loop.
            Parameter_array_2_0(86, 0) = InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex

            '    '=======Fuel Level Sensor (FLS)=====
            Parameter_array_2_0(107, 0) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex
            ' FLS keeps the LOP shape: source selection at 107, digital input at 108 to 112, then
            ' the shutdown and warning pairs.
            Parameter_array_2_0(108, 0) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 51)
            Parameter_array_2_0(109, 0) = InputSensorCalib.cbDIHPolarity.SelectedIndex
            Parameter_array_2_0(110, 0) = InputSensorCalib.cbDIHAction.SelectedIndex
            Parameter_array_2_0(111, 0) = InputSensorCalib.cbDIHActiv.SelectedIndex
            ' The FLS digital input delay is scaled by the factor in its own row, 112.
            Parameter_array_2_0(112, 0) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * Parameter_array_2_0(112, 5))
            Parameter_array_2_0(113, 0) = Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState)
            ' Fuel thresholds are scaled like the others. With a factor of 10, an entry of 12.5
            ' stores 125.
            Parameter_array_2_0(114, 0) = Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_2_0(114, 5))
            Parameter_array_2_0(115, 0) = Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState)
            Parameter_array_2_0(116, 0) = Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_2_0(116, 5))
            ' The fuel capacity is scaled like the thresholds, so large tank sizes with a large
            ' factor can exceed 65535 and stop the routine.
            Parameter_array_2_0(117, 0) = Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * Parameter_array_2_0(117, 5))
            ' The theft alarm enable and threshold at 118 and 119 sit between the capacity and the
            ' fuel action at 120.
            Parameter_array_2_0(118, 0) = Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState)
            Parameter_array_2_0(119, 0) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_2_0(119, 5))
            Parameter_array_2_0(120, 0) = InputSensorCalib.cbFuelAction.SelectedIndex
            ' The reference selection at 121 is the last FLS field before the FLS table, which
            ' fills 122 to 141.
            Parameter_array_2_0(121, 0) = InputSensorCalib.cbFlsReference.SelectedIndex

            '    '=====HWT=====
            Parameter_array_2_0(142, 0) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex
            ' Engine temperature repeats the same layout from 142 to 152. Its table at 153 to 172
            ' is filled in the conversion loop.
            Parameter_array_2_0(143, 0) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 51)
            Parameter_array_2_0(144, 0) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
            Parameter_array_2_0(145, 0) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex
            Parameter_array_2_0(146, 0) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
            Parameter_array_2_0(147, 0) = Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_2_0(81, 5))
            Parameter_array_2_0(148, 0) = Convert.ToUInt16(InputSensorCalib.chEngineTempShutdownEnable.CheckState)
            Parameter_array_2_0(149, 0) = Convert.ToUInt16(InputSensorCalib.udEngineTempShutdownThreshold.Value * Parameter_array_2_0(149, 5))
            Parameter_array_2_0(150, 0) = Convert.ToUInt16(InputSensorCalib.chEngineTempWarningEnable.CheckState)
            Parameter_array_2_0(151, 0) = Convert.ToUInt16(InputSensorCalib.udEngineTempWarningThreshold.Value * Parameter_array_2_0(151, 5))
            Parameter_array_2_0(152, 0) = InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex

            '    '=====Sensor 1 ======'
            Parameter_array_2_0(173, 0) = InputSensorCalib.cbS1SensorSelection.SelectedIndex
            ' The sensor selection stored at 173 is also tested by its item text further down, and
            ' that test decides how the table at 189 to 208 is filled.
            Parameter_array_2_0(174, 0) = GetIntegerFromString(InputSensorCalib.cbDIMSource.SelectedItem.ToString, 51)
            Parameter_array_2_0(175, 0) = InputSensorCalib.cbDIMPolarity.SelectedIndex
            Parameter_array_2_0(176, 0) = InputSensorCalib.cbDIMAction.SelectedIndex
            Parameter_array_2_0(177, 0) = InputSensorCalib.cbDIMActiv.SelectedIndex
            ' Sensor 1's digital input uses the same five-slot layout as the inputs above, from
            ' 174 to 178.
            Parameter_array_2_0(178, 0) = Convert.ToUInt16(InputSensorCalib.udDIMDelay.Value * Parameter_array_2_0(178, 5))
            ' The threshold type is the first field after the digital input. The shutdown and
            ' warning pairs follow at 180 to 183.
            Parameter_array_2_0(179, 0) = InputSensorCalib.cbS1AuxThresholdType.SelectedIndex
            Parameter_array_2_0(180, 0) = Convert.ToUInt16(InputSensorCalib.chS1AuxShutdownEnable.CheckState)
            ' The Sensor 1 thresholds at 181 and 183 use the factors in their own rows.
            Parameter_array_2_0(181, 0) = Convert.ToUInt16(InputSensorCalib.udS1AuxShutdownThreshold.Value * Parameter_array_2_0(181, 5))
            Parameter_array_2_0(182, 0) = Convert.ToUInt16(InputSensorCalib.chS1AuxWarningEnable.CheckState)
            Parameter_array_2_0(183, 0) = Convert.ToUInt16(InputSensorCalib.udS1AuxWarningThreshold.Value * Parameter_array_2_0(183, 5))

            ' Slot 184 is written in the If below, because its source combo box depends on the
            ' sensor selection.
            Parameter_array_2_0(185, 0) = Convert.ToUInt16(InputSensorCalib.udS1ShelterHighThreshold.Value * Parameter_array_2_0(185, 5))
            ' The shelter fields at 185 to 188 are written for every sensor selection, not only
            ' for the shelter sensor.
            Parameter_array_2_0(186, 0) = Convert.ToUInt16(InputSensorCalib.udS1ShelterLowThreshold.Value * Parameter_array_2_0(186, 5))
            Parameter_array_2_0(187, 0) = Convert.ToUInt16(InputSensorCalib.udS1ShelterMonitoringDelay.Value * Parameter_array_2_0(187, 5))
            Parameter_array_2_0(188, 0) = Convert.ToUInt16(InputSensorCalib.udS1ShelterDGRunDuration.Value * Parameter_array_2_0(188, 5))

            ' The branch is chosen by the displayed text of the selected item, so renaming an
            ' entry in this combo box changes which table is stored. The selection index itself is
            ' already stored in slot 173.
            If InputSensorCalib.cbS1SensorSelection.SelectedItem = "S1 Sensor" Then
                ' The item text must match exactly. The S1 table is read only when this exact
                ' entry is selected, and the shelter table only for the next one.
                Parameter_array_2_0(184, 0) = InputSensorCalib.cbS1AuxCircuitFaultAction.SelectedIndex
                ' The S1 table has ten points: x at 189 + 2i and y at 190 + 2i. It fills 189 to
                ' 208, ending just before Sensor 2 at 209. Here y is multiplied by 10, so 12.5 is
                ' stored as 125. Int16 allows negative y values.
                For i = 0 To 9
                    ' Integer.Parse rejects text with a decimal point or a blank box, which ends
                    ' the routine with False.
                    Parameter_array_2_0(189 + 2 * i, 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbS1x(i).Text))
                    ' Double.Parse reads the text using the current culture, so the decimal
                    ' separator the user must type follows the Windows regional settings.
                    Parameter_array_2_0(190 + 2 * i, 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS1y(i).Text) * 10)
                Next
            ElseIf InputSensorCalib.cbS1SensorSelection.SelectedItem = "Shelter Temperature Sensor" Then

                ' The shelter case takes its fault action from pS1ShelterCktFaultAction instead of
                ' cbS1AuxCircuitFaultAction, but writes the same slot, 184.
                Parameter_array_2_0(184, 0) = InputSensorCalib.pS1ShelterCktFaultAction.SelectedIndex
                For i = 0 To 9
                    ' x values are whole numbers. A fractional entry fails Integer.Parse, and a
                    ' negative one fails the UInt16 conversion.
                    Parameter_array_2_0(189 + 2 * i, 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbS1x(i).Text))
                    ' For this sensor, y is offset by 273 instead of being scaled. For example, 25
                    ' becomes 298 and -40 becomes 233.
                    Parameter_array_2_0(190 + 2 * i, 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS1y(i).Text) + 273)
                Next
            Else
                ' For any other selection the table is all zeros, and the fault action comes from
                ' the same combo box as the S1 Sensor case.
                Parameter_array_2_0(184, 0) = InputSensorCalib.cbS1AuxCircuitFaultAction.SelectedIndex
                ' Zeros are written explicitly, so no values from an earlier call stay in slots
                ' 189 to 208.
                For i = 0 To 9
                    Parameter_array_2_0(189 + 2 * i, 0) = 0
                    Parameter_array_2_0(190 + 2 * i, 0) = 0
                Next
            End If

            '' '=====Sensor 2 =====

            Parameter_array_2_0(209, 0) = InputSensorCalib.cbS2SensorSelection.SelectedIndex
            ' Sensor 2 has no branch on its selection. Its table at 221 to 240 is read in the
            ' conversion loop every time.
            Parameter_array_2_0(210, 0) = GetIntegerFromString(InputSensorCalib.cbDINSource.SelectedItem.ToString, 51)
            Parameter_array_2_0(211, 0) = InputSensorCalib.cbDINPolarity.SelectedIndex
            Parameter_array_2_0(212, 0) = InputSensorCalib.cbDINAction.SelectedIndex
            Parameter_array_2_0(213, 0) = InputSensorCalib.cbDINActiv.SelectedIndex
            Parameter_array_2_0(214, 0) = Convert.ToUInt16(InputSensorCalib.udDINDelay.Value * Parameter_array_2_0(214, 5))
            ' Sensor 2 has the same layout as Sensor 1 up to its fault action at 220, but it has
            ' no shelter fields.
            Parameter_array_2_0(215, 0) = InputSensorCalib.cbS2ThresholdType.SelectedIndex
            Parameter_array_2_0(216, 0) = Convert.ToUInt16(InputSensorCalib.chS2ShutdownEnable.CheckState)
            Parameter_array_2_0(217, 0) = Convert.ToUInt16(InputSensorCalib.udS2ShutdownThreshold.Value * Parameter_array_2_0(217, 5))
            Parameter_array_2_0(218, 0) = Convert.ToUInt16(InputSensorCalib.chS2WarningEnable.CheckState)
            Parameter_array_2_0(219, 0) = Convert.ToUInt16(InputSensorCalib.udS2WarningThreshold.Value * Parameter_array_2_0(219, 5))
            Parameter_array_2_0(220, 0) = InputSensorCalib.cbS2CircuitFaultAction.SelectedIndex

            '    '=====Sensor3 i.e LOP NEW=====
            Parameter_array_2_0(241, 0) = InputSensorCalib.cbLOPCurrSelectn.SelectedIndex
            ' Sensor 3 has the same shape as Sensor 2, from 241 to 252. Its table at 253 to 272
            ' depends on the selection text tested after the conversion loop.
            Parameter_array_2_0(242, 0) = GetIntegerFromString(InputSensorCalib.cbDIOSource.SelectedItem.ToString, 51)
            Parameter_array_2_0(243, 0) = InputSensorCalib.cbDIOPolarity.SelectedIndex
            Parameter_array_2_0(244, 0) = InputSensorCalib.cbDIOAction.SelectedIndex
            Parameter_array_2_0(245, 0) = InputSensorCalib.cbDIOActivation.SelectedIndex
            Parameter_array_2_0(246, 0) = Convert.ToUInt16(InputSensorCalib.udDIODelay.Value * Parameter_array_2_0(246, 5))
            Parameter_array_2_0(247, 0) = InputSensorCalib.cbS3ThresholdType.SelectedIndex
            ' The enable and threshold pairs at 248 to 251 follow the same rule as the other
            ' sensors: each threshold uses the factor in its own row.
            Parameter_array_2_0(248, 0) = Convert.ToUInt16(InputSensorCalib.chLOPCurShtEn.CheckState)
            Parameter_array_2_0(249, 0) = Convert.ToUInt16(InputSensorCalib.udLOPCurShtThresh.Value * Parameter_array_2_0(249, 5))
            Parameter_array_2_0(250, 0) = Convert.ToUInt16(InputSensorCalib.chLOPCurWarnEn.CheckState)
            Parameter_array_2_0(251, 0) = Convert.ToUInt16(InputSensorCalib.udLOPCurWarnThresh.Value * Parameter_array_2_0(251, 5))
            Parameter_array_2_0(252, 0) = InputSensorCalib.cbS3CircuitFaultAction.SelectedIndex

            '  '=====Sensor 4 =====
            Parameter_array_2_0(273, 0) = InputSensorCalib.cbS4SensorSelection.SelectedIndex
            ' Sensor 4 repeats this shape from 273 to 284. Its table at 285 to 304 is chosen by
            ' the selection text below.
            Parameter_array_2_0(274, 0) = GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString, 51)
            Parameter_array_2_0(275, 0) = InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex
            Parameter_array_2_0(276, 0) = InputSensorCalib.cbS4DigitalInputAction.SelectedIndex
            Parameter_array_2_0(277, 0) = InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex
            Parameter_array_2_0(278, 0) = Convert.ToUInt16(InputSensorCalib.udS4DigitalInputDelay.Value * Parameter_array_2_0(246, 5))
            Parameter_array_2_0(279, 0) = InputSensorCalib.cbS4ThresholdType.SelectedIndex
            Parameter_array_2_0(280, 0) = Convert.ToUInt16(InputSensorCalib.chS4ShutdownEnable.CheckState)
            Parameter_array_2_0(281, 0) = Convert.ToUInt16(InputSensorCalib.udS4ShutdownThreshold.Value * Parameter_array_2_0(281, 5))
            Parameter_array_2_0(282, 0) = Convert.ToUInt16(InputSensorCalib.chS4WarningEnable.CheckState)
            Parameter_array_2_0(283, 0) = Convert.ToUInt16(InputSensorCalib.udS4WarningThreshold.Value * Parameter_array_2_0(283, 5))
            Parameter_array_2_0(284, 0) = InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex

            '   Conversion Tables
            For Tbcount = 0 To 9
                ' Each conversion table is ten x/y pairs filling 20 consecutive slots. LOP uses 87
                ' to 106, FLS 122 to 141, engine temperature 153 to 172 and Sensor 2 221 to 240.
                ' Each block ends just before the next section's first slot, so changing the point
                ' count would overwrite the following section.
                Parameter_array_2_0(153 + 2 * Tbcount, 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(Tbcount).Text))
                ' Engine temperature y values get the same 273 offset as the shelter temperature
                ' table: 90 becomes 363.
                Parameter_array_2_0(154 + 2 * Tbcount, 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbETy(Tbcount).Text) + 273)

                ' FLS x values are whole numbers. A fractional entry fails Integer.Parse, and a
                ' negative one fails the UInt16 conversion.
                Parameter_array_2_0(122 + 2 * Tbcount, 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(Tbcount).Text))
                ' Every FLS y value is scaled by the factor stored for the first y slot, 123, not
                ' by the factor of its own slot.
                Parameter_array_2_0(123 + 2 * Tbcount, 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(Tbcount).Text) * Parameter_array_2_0(123, 5))

                ' All four tables are read in one loop. A bad entry in any of them ends the
                ' routine, even for a sensor that is not in use. Points before the failing index
                ' are then already written in all four tables.
                Parameter_array_2_0(87 + 2 * Tbcount, 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(Tbcount).Text))
                ' All LOP y values likewise use the factor of the first LOP y slot, 88.
                Parameter_array_2_0(88 + 2 * Tbcount, 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(Tbcount).Text) * Parameter_array_2_0(88, 5))

                ' Sensor 2 x values follow the same whole-number rule.
                Parameter_array_2_0(221 + 2 * Tbcount, 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbS2x(Tbcount).Text))
                ' Sensor 2 y values use Int16 and the factor of slot 222, so negative readings are
                ' kept.
                Parameter_array_2_0(222 + 2 * Tbcount, 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS2y(Tbcount).Text) * Parameter_array_2_0(222, 5))
            Next

            '----------------------------LOP NEW
            If InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "S3 Sensor" Or InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "Lube Oil Pressure" Then
                ' Both the "S3 Sensor" and "Lube Oil Pressure" entries read the table the same
                ' way: whole-number x, and y scaled by the factor of slot 254.
                For i = 0 To 9
                    Parameter_array_2_0(253 + 2 * i, 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPCurrx(i).Text))
                    ' Int16 keeps negative y values. With a factor of 10, a y of -2.5 stores -25.
                    Parameter_array_2_0(254 + 2 * i, 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbLOPCurry(i).Text) * Parameter_array_2_0(254, 5))
                Next
            ElseIf InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "0-5V Sensor" Then
                For i = 0 To 9
                    ' For a 0-5V sensor, x is typed in volts with one decimal and stored in
                    ' tenths. For example, 2.5 is stored as 25.
                    Parameter_array_2_0(253 + 2 * i, 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPCurrx(i).Text) * 10)
                    ' Only the x handling differs from the branch above. y still uses the factor
                    ' of slot 254.
                    Parameter_array_2_0(254 + 2 * i, 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbLOPCurry(i).Text) * Parameter_array_2_0(254, 5))
                Next
            Else
                ' The fallback reads no text box, so this branch cannot throw.
                For i = 0 To 9
                    ' Any other selection stores the same point, x 4 and y 40, in all ten pairs of
                    ' slots 253 to 272.
                    Parameter_array_2_0(253 + 2 * i, 0) = 4
                    Parameter_array_2_0(254 + 2 * i, 0) = 40
                Next
            End If

            ' Sensor 4 follows the same three cases as the table above, in slots 285 to 304,
            ' ending just before the outputs at 305.
            If InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor" Then
                ' Sensor 4 points read x as whole numbers and scale y by the factor of slot 286,
                ' which gives signed Int16 results.
                For i = 0 To 9
                    Parameter_array_2_0(285 + 2 * i, 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbS4x(i).Text))
                    Parameter_array_2_0(286 + 2 * i, 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4y(i).Text) * Parameter_array_2_0(286, 5))
                Next
            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "0-5V Sensor" Then
                ' This branch matches the same "0-5V Sensor" text as Sensor 3's. Both combo boxes
                ' must carry that exact entry for the voltage table to be read.
                For i = 0 To 9
                    ' Same voltage rule as above: 3.2 is stored as 32.
                    Parameter_array_2_0(285 + 2 * i, 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbS4x(i).Text) * 10)
                    Parameter_array_2_0(286 + 2 * i, 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4y(i).Text) * Parameter_array_2_0(286, 5))
                Next
            Else
                ' Fallback Sensor 4 table, with x 4 and y 40 at every point.
                For i = 0 To 9
                    ' These are fixed points, as in Sensor 3's fallback. No box is read, so
                    ' nothing here can throw.
                    Parameter_array_2_0(285 + 2 * i, 0) = 4
                    Parameter_array_2_0(286 + 2 * i, 0) = 40
                Next
            End If

            '-----Outputs------
            Parameter_array_2_0(305, 0) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 97)
            ' Output polarity is also read from the item text, with a different second argument
            ' from the source lines.
            Parameter_array_2_0(306, 0) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)

            ' Each output takes a source and polarity pair: A at 305 and 306, up to G at 317 and
            ' 318. Both values come from item text, so an empty selection in any of these boxes
            ' throws.
            Parameter_array_2_0(307, 0) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 97)
            Parameter_array_2_0(308, 0) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)

            Parameter_array_2_0(309, 0) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 97)
            Parameter_array_2_0(310, 0) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)

            Parameter_array_2_0(311, 0) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 97)
            Parameter_array_2_0(312, 0) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)

            Parameter_array_2_0(313, 0) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 97)
            Parameter_array_2_0(314, 0) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)

            Parameter_array_2_0(315, 0) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 97)
            Parameter_array_2_0(316, 0) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)

            Parameter_array_2_0(317, 0) = GetIntegerFromString(frmOutputs.cbDOGSource.SelectedItem.ToString, 97)
            Parameter_array_2_0(318, 0) = GetIntegerFromString(frmOutputs.cbDOGPol.SelectedItem.ToString, 167)

            '    '-----Timers----
            Parameter_array_2_0(319, 0) = Convert.ToUInt16(frmTimers.udCrankTime.Value * Parameter_array_2_0(319, 5))
            ' Each timer is scaled by the factor in its own row. For example, 2.5 with a factor of
            ' 10 stores 25, and a result above 65535 throws.
            Parameter_array_2_0(320, 0) = Convert.ToUInt16(frmTimers.udCrankRest.Value * Parameter_array_2_0(320, 5))
            Parameter_array_2_0(321, 0) = Convert.ToUInt16(frmTimers.udManStartDelay.Value * Parameter_array_2_0(321, 5))
            Parameter_array_2_0(322, 0) = Convert.ToUInt16(frmTimers.udAutoStartDelay.Value * Parameter_array_2_0(322, 5))
            Parameter_array_2_0(323, 0) = Convert.ToUInt16(frmTimers.udMonOn.Value * Parameter_array_2_0(323, 5))
            Parameter_array_2_0(324, 0) = Convert.ToUInt16(frmTimers.udMainsTrans.Value * Parameter_array_2_0(324, 5))
            Parameter_array_2_0(325, 0) = Convert.ToUInt16(frmTimers.udGenTrans.Value * Parameter_array_2_0(325, 5))
            Parameter_array_2_0(326, 0) = Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * Parameter_array_2_0(326, 5))
            Parameter_array_2_0(327, 0) = Convert.ToUInt16(frmTimers.udReturnDelay.Value * Parameter_array_2_0(327, 5))
            Parameter_array_2_0(328, 0) = Convert.ToUInt16(frmTimers.udCoolTime.Value * Parameter_array_2_0(328, 5))
            Parameter_array_2_0(329, 0) = Convert.ToUInt16(frmTimers.udFailStop.Value * Parameter_array_2_0(329, 5))
            Parameter_array_2_0(330, 0) = Convert.ToUInt16(frmTimers.udStopSol.Value * Parameter_array_2_0(330, 5))
            Parameter_array_2_0(331, 0) = Convert.ToUInt16(frmTimers.udTransTime.Value * Parameter_array_2_0(331, 5))
            ' The numbered module timers at 332 to 337 use the same scaling. The timers end at
            ' 337, just before the generator fields at 338.
            Parameter_array_2_0(332, 0) = Convert.ToUInt16(frmTimers.ud1ModuleTimers.Value * Parameter_array_2_0(332, 5))
            Parameter_array_2_0(333, 0) = Convert.ToUInt16(frmTimers.ud2ModuleTimers.Value * Parameter_array_2_0(333, 5))
            Parameter_array_2_0(334, 0) = Convert.ToUInt16(frmTimers.ud3ModuleTimers.Value * Parameter_array_2_0(334, 5))
            Parameter_array_2_0(335, 0) = Convert.ToUInt16(frmTimers.ud4ModuleTimers.Value * Parameter_array_2_0(335, 5))
            Parameter_array_2_0(336, 0) = Convert.ToUInt16(frmTimers.ud5ModuleTimers.Value * Parameter_array_2_0(336, 5))
            Parameter_array_2_0(337, 0) = Convert.ToUInt16(frmTimers.ud6ModuleTimers.Value * Parameter_array_2_0(337, 5))

            '    '----Generator----

            If frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False Then
                ' If both radio buttons or neither are checked, neither branch runs. Slot 338 then
                ' keeps whatever it held before this call.
                Parameter_array_2_0(338, 0) = 1
            ElseIf frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False Then
                Parameter_array_2_0(338, 0) = 0
            End If

            ' Convert.ToUInt16 throws on -1, so an empty pole selection ends the routine with
            ' False. Plain SelectedIndex assignments elsewhere store -1 as it stands.
            Parameter_array_2_0(339, 0) = Convert.ToUInt16(frmGenerator.cbPoles.SelectedIndex)
            ' Unlike cbPoles above, an empty AC system box stores -1 and does not throw.
            Parameter_array_2_0(340, 0) = frmGenerator.cbACSys.SelectedIndex
            Parameter_array_2_0(341, 0) = Convert.ToUInt16(frmGenerator.udLoadVolt.Value * Parameter_array_2_0(341, 5))
            ' Load voltage and frequency use their own factors. A frequency of 50 with a factor of
            ' 10 stores 500.
            Parameter_array_2_0(342, 0) = Convert.ToUInt16(frmGenerator.udLoadFreq.Value * Parameter_array_2_0(342, 5))
            ' The phase reversal enable at 343 pairs with its action, a list position, at 344.
            Parameter_array_2_0(343, 0) = Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState)
            Parameter_array_2_0(344, 0) = frmGenerator.cbDGPhaseRotAct.SelectedIndex
            Parameter_array_2_0(345, 0) = Convert.ToUInt16(frmGenerator.cbLMAutoLoadTfr.CheckState)
            Parameter_array_2_0(346, 0) = Convert.ToUInt16(frmGenerator.chUVShut.CheckState)
            ' Generator protection uses enable and threshold pairs from 346 to 361, with shutdown
            ' before warning: under and over voltage, then under and over frequency.
            Parameter_array_2_0(347, 0) = Convert.ToUInt16(frmGenerator.udUVShutTh.Value * Parameter_array_2_0(347, 5))
            Parameter_array_2_0(348, 0) = Convert.ToUInt16(frmGenerator.chUVWar.CheckState)
            Parameter_array_2_0(349, 0) = Convert.ToUInt16(frmGenerator.udUVWarTh.Value * Parameter_array_2_0(349, 5))
            Parameter_array_2_0(350, 0) = Convert.ToUInt16(frmGenerator.chOVShut.CheckState)
            Parameter_array_2_0(351, 0) = Convert.ToUInt16(frmGenerator.udOVShutTh.Value * Parameter_array_2_0(351, 5))
            Parameter_array_2_0(352, 0) = Convert.ToUInt16(frmGenerator.chOVWar.CheckState)
            Parameter_array_2_0(353, 0) = Convert.ToUInt16(frmGenerator.udOVWarTh.Value * Parameter_array_2_0(353, 5))
            Parameter_array_2_0(354, 0) = Convert.ToUInt16(frmGenerator.chUFShut.CheckState)
            Parameter_array_2_0(355, 0) = Convert.ToUInt16(frmGenerator.udUFShutTh.Value * Parameter_array_2_0(355, 5))
            Parameter_array_2_0(356, 0) = Convert.ToUInt16(frmGenerator.chUFWar.CheckState)
            Parameter_array_2_0(357, 0) = Convert.ToUInt16(frmGenerator.udUFWarTh.Value * Parameter_array_2_0(357, 5))
            Parameter_array_2_0(358, 0) = Convert.ToUInt16(frmGenerator.chOFShut.CheckState)
            Parameter_array_2_0(359, 0) = Convert.ToUInt16(frmGenerator.udOFShutTh.Value * Parameter_array_2_0(359, 5))
            Parameter_array_2_0(360, 0) = Convert.ToUInt16(frmGenerator.chOFWar.CheckState)
            Parameter_array_2_0(361, 0) = Convert.ToUInt16(frmGenerator.udOFWarTh.Value * Parameter_array_2_0(361, 5))
            Parameter_array_2_0(362, 0) = Convert.ToUInt16(frmGenerator.udCTPri.Value * Parameter_array_2_0(362, 5))
            Parameter_array_2_0(363, 0) = frmGenerator.cbOCAction.SelectedIndex
            ' Over-current uses action, threshold and delay at 363 to 365. The earth current,
            ' overload and unbalance checks below use the same three-field order.
            Parameter_array_2_0(364, 0) = Convert.ToUInt16(frmGenerator.udOCTh.Value * Parameter_array_2_0(364, 5))
            Parameter_array_2_0(365, 0) = Convert.ToUInt16(frmGenerator.udOCDelay.Value * Parameter_array_2_0(365, 5))
            Parameter_array_2_0(366, 0) = frmGenerator.cbCTLocation.SelectedIndex
            Parameter_array_2_0(367, 0) = Convert.ToUInt16(frmGenerator.udEarthRatio.Value * Parameter_array_2_0(367, 5))
            Parameter_array_2_0(368, 0) = frmGenerator.cbECMCurrActn.SelectedIndex
            Parameter_array_2_0(369, 0) = Convert.ToUInt16(frmGenerator.udECMCurrThresh.Value * Parameter_array_2_0(369, 5))
            Parameter_array_2_0(370, 0) = Convert.ToUInt16(frmGenerator.udECMCurrDelay.Value * Parameter_array_2_0(370, 5))
            ' The rating at 371 is followed by the overload action, threshold and delay at 372 to
            ' 374.
            Parameter_array_2_0(371, 0) = Convert.ToUInt16(frmGenerator.udGenRate.Value * Parameter_array_2_0(371, 5))
            Parameter_array_2_0(372, 0) = frmGenerator.cbOLAction.SelectedIndex
            Parameter_array_2_0(373, 0) = Convert.ToUInt16(frmGenerator.udLoadMonTh.Value * Parameter_array_2_0(373, 5))
            Parameter_array_2_0(374, 0) = Convert.ToUInt16(frmGenerator.udOLDelay.Value * Parameter_array_2_0(374, 5))
            Parameter_array_2_0(375, 0) = frmGenerator.cbLoadUnbalAction1.SelectedIndex
            Parameter_array_2_0(376, 0) = Convert.ToUInt16(frmGenerator.udLoadUnbalTh1.Value * Parameter_array_2_0(376, 5))
            Parameter_array_2_0(377, 0) = Convert.ToUInt16(frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_2_0(377, 5))
            Parameter_array_2_0(378, 0) = Convert.ToUInt16(frmGenerator.chExtOLTripEn.CheckState)
            ' The external trip enable and threshold end the generator section at 379.
            Parameter_array_2_0(379, 0) = Convert.ToUInt16(frmGenerator.udExtOLTripThresh.Value * Parameter_array_2_0(379, 5))

            '    '------Mains------
            Parameter_array_2_0(380, 0) = Convert.ToUInt16(frmMains.chMainsMonEn.CheckState)
            Parameter_array_2_0(381, 0) = frmMains.cbMainsSys11.SelectedIndex
            Parameter_array_2_0(382, 0) = Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState)
            Parameter_array_2_0(383, 0) = frmMains.cbMainsPhaseRotAct.SelectedIndex
            ' Mains protection uses an enable followed by a trip and return pair for each check,
            ' spanning 384 to 395.
            Parameter_array_2_0(384, 0) = Convert.ToUInt16(frmMains.chUVEnable.CheckState)
            Parameter_array_2_0(385, 0) = Convert.ToUInt16(frmMains.udUVTrip.Value * Parameter_array_2_0(386, 5))
            Parameter_array_2_0(386, 0) = Convert.ToUInt16(frmMains.udUVReturn.Value * Parameter_array_2_0(385, 5))
            Parameter_array_2_0(387, 0) = Convert.ToUInt16(frmMains.chOVEnable.CheckState)
            Parameter_array_2_0(388, 0) = Convert.ToUInt16(frmMains.udOVTrip.Value * Parameter_array_2_0(389, 5))
            Parameter_array_2_0(389, 0) = Convert.ToUInt16(frmMains.udOVReturn.Value * Parameter_array_2_0(388, 5))
            Parameter_array_2_0(390, 0) = Convert.ToUInt16(frmMains.chUFEnable.CheckState)
            Parameter_array_2_0(391, 0) = Convert.ToUInt16(frmMains.udUFTrip.Value * Parameter_array_2_0(392, 5))
            Parameter_array_2_0(392, 0) = Convert.ToUInt16(frmMains.udUFReturn.Value * Parameter_array_2_0(391, 5))
            Parameter_array_2_0(393, 0) = Convert.ToUInt16(frmMains.chOFEnable.CheckState)
            Parameter_array_2_0(394, 0) = Convert.ToUInt16(frmMains.udOFTrip.Value * Parameter_array_2_0(395, 5))
            Parameter_array_2_0(395, 0) = Convert.ToUInt16(frmMains.udOFReturn.Value * Parameter_array_2_0(394, 5))

            '    '-----Engine-----
            Parameter_array_2_0(396, 0) = Convert.ToUInt16(frmEngine.udStartAttempts.Value * Parameter_array_2_0(396, 5))
            ' Engine settings run from 396 to 426. Check boxes store their state, and numeric
            ' boxes are scaled by a column 5 factor.
            Parameter_array_2_0(397, 0) = Convert.ToUInt16(frmEngine.chDisOil.CheckState)
            Parameter_array_2_0(398, 0) = Convert.ToUInt16(frmEngine.udDisOilTh.Value * Parameter_array_2_0(398, 5))
            Parameter_array_2_0(399, 0) = Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState)
            Parameter_array_2_0(400, 0) = Convert.ToUInt16(frmEngine.chPresMonStartSensor.CheckState)
            Parameter_array_2_0(401, 0) = Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)
            Parameter_array_2_0(402, 0) = Convert.ToUInt16(frmEngine.udPresTranTime.Value * Parameter_array_2_0(402, 5))
            Parameter_array_2_0(403, 0) = Convert.ToUInt16(frmEngine.udDisFreq.Value * Parameter_array_2_0(403, 5))
            Parameter_array_2_0(404, 0) = Convert.ToUInt16(frmEngine.udDisSpeed.Value * Parameter_array_2_0(404, 5))
            Parameter_array_2_0(405, 0) = Convert.ToUInt16(frmEngine.cbChrgAltVolten.CheckState)
            Parameter_array_2_0(406, 0) = Convert.ToUInt16(frmEngine.udChrgAltVoltThresh.Value * Parameter_array_2_0(406, 5))
            ' The engine speed source is stored as a list position, and the teeth count on the
            ' next line is scaled by its own factor.
            Parameter_array_2_0(407, 0) = frmEngine.cbEngineSpeed.SelectedIndex
            Parameter_array_2_0(408, 0) = Convert.ToUInt16(frmEngine.udTeeth.Value * Parameter_array_2_0(408, 5))
            Parameter_array_2_0(409, 0) = Convert.ToUInt16(frmEngine.chUSShut.CheckState)
            Parameter_array_2_0(410, 0) = Convert.ToUInt16(frmEngine.udUSShutTh.Value * Parameter_array_2_0(410, 5))
            Parameter_array_2_0(411, 0) = Convert.ToUInt16(frmEngine.udUSShutDelay.Value * Parameter_array_2_0(411, 5))
            Parameter_array_2_0(412, 0) = Convert.ToUInt16(frmEngine.udOSShutTh.Value * Parameter_array_2_0(412, 5))
            Parameter_array_2_0(413, 0) = Convert.ToUInt16(frmEngine.udOSShutDelay.Value * Parameter_array_2_0(413, 5))
            Parameter_array_2_0(414, 0) = Convert.ToUInt16(frmEngine.udOvrSpdLmit2.Value * Parameter_array_2_0(414, 5))
            Parameter_array_2_0(415, 0) = frmEngine.cbLowBatAction.SelectedIndex
            Parameter_array_2_0(416, 0) = Convert.ToUInt16(frmEngine.udLowBatTh.Value * Parameter_array_2_0(416, 5))
            ' Low and high battery each use an action, threshold and delay triple, at 415 to 417
            ' and 418 to 420. The check at 421 to 423 uses the same order.
            Parameter_array_2_0(417, 0) = Convert.ToUInt16(frmEngine.udLowBatDelay.Value * Parameter_array_2_0(417, 5))
            Parameter_array_2_0(418, 0) = frmEngine.cbHighBatAction.SelectedIndex
            Parameter_array_2_0(419, 0) = Convert.ToUInt16(frmEngine.udHighBatTh.Value * Parameter_array_2_0(419, 5))
            Parameter_array_2_0(420, 0) = Convert.ToUInt16(frmEngine.udHighBatDelay.Value * Parameter_array_2_0(420, 5))
            Parameter_array_2_0(421, 0) = frmEngine.cbCAAction.SelectedIndex
            Parameter_array_2_0(422, 0) = Convert.ToUInt16(frmEngine.udCAFailTh.Value * Parameter_array_2_0(422, 5))
            Parameter_array_2_0(423, 0) = Convert.ToUInt16(frmEngine.udCADelay.Value * Parameter_array_2_0(423, 5))
            Parameter_array_2_0(424, 0) = Convert.ToUInt16(frmEngine.udPHTime.Value * Parameter_array_2_0(424, 5))
            Parameter_array_2_0(425, 0) = Convert.ToUInt16(frmEngine.chPHTempEn.CheckState)
            Parameter_array_2_0(426, 0) = Convert.ToUInt16(frmEngine.udPHTemp.Value * Parameter_array_2_0(426, 5))
            ' The maintenance action and hours come from another form but continue the same slot
            ' run, at 427 and 428.
            Parameter_array_2_0(427, 0) = frmMaintenance.cbMnanceAction.SelectedIndex
            Parameter_array_2_0(428, 0) = Convert.ToUInt16(frmMaintenance.udMnanceHrsValue.Value * Parameter_array_2_0(428, 5))
            ' The maintenance due date is split into day, month and year, each multiplied by its
            ' factor. A four-digit year times its factor must stay within 65535.
            Parameter_array_2_0(429, 0) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Day * Parameter_array_2_0(429, 5))
            ' Before scaling, the month is 1 to 12 and the day is 1 to 31. These stay within
            ' UInt16 for factors up to about 5461 and 2114.
            Parameter_array_2_0(430, 0) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Month * Parameter_array_2_0(430, 5))
            Parameter_array_2_0(431, 0) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Year * Parameter_array_2_0(431, 5))
            ' ReDim discards the names built on any earlier call and gives slots 0 to 21. The loop
            ' fills slots 0 to 20 with 20 spaces each before the padded names are written over
            ' them; slot 21 is not filled here.
            ReDim myDefinitions.Aux_Inputs_Strings(21)
            ' This loop leaves slot 21 as Nothing, so reading its Length would throw.
            For i = 0 To 20
                ' The 20-space literal alone sets the field width, and the position formula below
                ' derives from its length.
                myDefinitions.Aux_Inputs_Strings(i) = "                    "
            Next
            ' The pad string is always 20 characters, so this gives 20 / 2 = 10, and the next line
            ' gives 10 - 10 = 0. Every name below is therefore written from position 0,
            ' left-aligned in a 20-character field.
            TotalAuxDIs = ((myDefinitions.Aux_Inputs_Strings(0).Length) / 2)
            TotalAuxDIs = 10 - (TotalAuxDIs)
            ' Remove deletes as many spaces as the name has characters, and Insert puts the name
            ' in their place, so the result stays 20 characters long. For example, "Fuel" becomes
            ' "Fuel" followed by 16 spaces, and an empty name leaves 20 spaces. A name longer than
            ' 20 characters makes Remove throw, and the function returns False.
            myDefinitions.Aux_Inputs_Strings(0) = myDefinitions.Aux_Inputs_Strings(0).Remove(TotalAuxDIs, (DigitalInputs.tbDIAName.Text.Length))
            myDefinitions.Aux_Inputs_Strings(0) = myDefinitions.Aux_Inputs_Strings(0).Insert(TotalAuxDIs, DigitalInputs.tbDIAName.Text)

            ' Each block below repeats the same steps for one slot: compute the position, remove
            ' as many spaces as the name is long, then insert the name. Slots 0 to 8 take the
            ' digital input names A to 2I, in the order of the parameter blocks above.
            TotalAuxDIs = ((myDefinitions.Aux_Inputs_Strings(1).Length) / 2)
            TotalAuxDIs = 10 - (TotalAuxDIs)
            myDefinitions.Aux_Inputs_Strings(1) = myDefinitions.Aux_Inputs_Strings(1).Remove(TotalAuxDIs, (DigitalInputs.tbDIBName.Text.Length))
            myDefinitions.Aux_Inputs_Strings(1) = myDefinitions.Aux_Inputs_Strings(1).Insert(TotalAuxDIs, DigitalInputs.tbDIBName.Text)

            TotalAuxDIs = ((myDefinitions.Aux_Inputs_Strings(2).Length) / 2)
            TotalAuxDIs = 10 - (TotalAuxDIs)
            myDefinitions.Aux_Inputs_Strings(2) = myDefinitions.Aux_Inputs_Strings(2).Remove(TotalAuxDIs, (DigitalInputs.tbDICName.Text.Length))
            myDefinitions.Aux_Inputs_Strings(2) = myDefinitions.Aux_Inputs_Strings(2).Insert(TotalAuxDIs, DigitalInputs.tbDICName.Text)

            TotalAuxDIs = ((myDefinitions.Aux_Inputs_Strings(3).Length) / 2)
            TotalAuxDIs = 10 - (TotalAuxDIs)
            myDefinitions.Aux_Inputs_Strings(3) = myDefinitions.Aux_Inputs_Strings(3).Remove(TotalAuxDIs, (DigitalInputs.tbDIDName.Text.Length))
            myDefinitions.Aux_Inputs_Strings(3) = myDefinitions.Aux_Inputs_Strings(3).Insert(TotalAuxDIs, DigitalInputs.tbDIDName.Text)

            TotalAuxDIs = ((myDefinitions.Aux_Inputs_Strings(4).Length) / 2)
            TotalAuxDIs = 10 - (TotalAuxDIs)
            myDefinitions.Aux_Inputs_Strings(4) = myDefinitions.Aux_Inputs_Strings(4).Remove(TotalAuxDIs, (DigitalInputs.tbDIEName.Text.Length))
            myDefinitions.Aux_Inputs_Strings(4) = myDefinitions.Aux_Inputs_Strings(4).Insert(TotalAuxDIs, DigitalInputs.tbDIEName.Text)

            TotalAuxDIs = ((myDefinitions.Aux_Inputs_Strings(5).Length) / 2)
            TotalAuxDIs = 10 - (TotalAuxDIs)
            myDefinitions.Aux_Inputs_Strings(5) = myDefinitions.Aux_Inputs_Strings(5).Remove(TotalAuxDIs, (DigitalInputs.tbDI2FName.Text.Length))
            myDefinitions.Aux_Inputs_Strings(5) = myDefinitions.Aux_Inputs_Strings(5).Insert(TotalAuxDIs, DigitalInputs.tbDI2FName.Text)

            TotalAuxDIs = ((myDefinitions.Aux_Inputs_Strings(6).Length) / 2)
            TotalAuxDIs = 10 - (TotalAuxDIs)
            myDefinitions.Aux_Inputs_Strings(6) = myDefinitions.Aux_Inputs_Strings(6).Remove(TotalAuxDIs, (DigitalInputs.tbDI2GName.Text.Length))
            myDefinitions.Aux_Inputs_Strings(6) = myDefinitions.Aux_Inputs_Strings(6).Insert(TotalAuxDIs, DigitalInputs.tbDI2GName.Text)

            TotalAuxDIs = ((myDefinitions.Aux_Inputs_Strings(7).Length) / 2)
            TotalAuxDIs = 10 - (TotalAuxDIs)
            myDefinitions.Aux_Inputs_Strings(7) = myDefinitions.Aux_Inputs_Strings(7).Remove(TotalAuxDIs, (DigitalInputs.tbDI2HName.Text.Length))
            myDefinitions.Aux_Inputs_Strings(7) = myDefinitions.Aux_Inputs_Strings(7).Insert(TotalAuxDIs, DigitalInputs.tbDI2HName.Text)

            TotalAuxDIs = ((myDefinitions.Aux_Inputs_Strings(8).Length) / 2)
            TotalAuxDIs = 10 - (TotalAuxDIs)
            myDefinitions.Aux_Inputs_Strings(8) = myDefinitions.Aux_Inputs_Strings(8).Remove(TotalAuxDIs, (DigitalInputs.tbDI2IName.Text.Length))
            myDefinitions.Aux_Inputs_Strings(8) = myDefinitions.Aux_Inputs_Strings(8).Insert(TotalAuxDIs, DigitalInputs.tbDI2IName.Text)

            TotalAuxDIs = ((myDefinitions.Aux_Inputs_Strings(9).Length) / 2)
            TotalAuxDIs = 10 - (TotalAuxDIs)
            ' Slots 9 to 19 take their names from the sensor form. Slot 9 reads tbDIFName, which
            ' appears nowhere else in this routine.
            myDefinitions.Aux_Inputs_Strings(9) = myDefinitions.Aux_Inputs_Strings(9).Remove(TotalAuxDIs, (InputSensorCalib.tbDIFName.Text.Length))
            myDefinitions.Aux_Inputs_Strings(9) = myDefinitions.Aux_Inputs_Strings(9).Insert(TotalAuxDIs, InputSensorCalib.tbDIFName.Text)

            TotalAuxDIs = ((myDefinitions.Aux_Inputs_Strings(10).Length) / 2)
            TotalAuxDIs = 10 - (TotalAuxDIs)
            myDefinitions.Aux_Inputs_Strings(10) = myDefinitions.Aux_Inputs_Strings(10).Remove(TotalAuxDIs, (InputSensorCalib.tbDIHName.Text.Length))
            myDefinitions.Aux_Inputs_Strings(10) = myDefinitions.Aux_Inputs_Strings(10).Insert(TotalAuxDIs, InputSensorCalib.tbDIHName.Text)

            TotalAuxDIs = ((myDefinitions.Aux_Inputs_Strings(11).Length) / 2)
            TotalAuxDIs = 10 - (TotalAuxDIs)
            myDefinitions.Aux_Inputs_Strings(11) = myDefinitions.Aux_Inputs_Strings(11).Remove(TotalAuxDIs, (InputSensorCalib.tbEngTempDIName.Text.Length))
            myDefinitions.Aux_Inputs_Strings(11) = myDefinitions.Aux_Inputs_Strings(11).Insert(TotalAuxDIs, InputSensorCalib.tbEngTempDIName.Text)

            TotalAuxDIs = ((myDefinitions.Aux_Inputs_Strings(12).Length) / 2)
            TotalAuxDIs = 10 - (TotalAuxDIs)
            myDefinitions.Aux_Inputs_Strings(12) = myDefinitions.Aux_Inputs_Strings(12).Remove(TotalAuxDIs, (InputSensorCalib.tbDIMName.Text.Length))
            myDefinitions.Aux_Inputs_Strings(12) = myDefinitions.Aux_Inputs_Strings(12).Insert(TotalAuxDIs, InputSensorCalib.tbDIMName.Text)

            TotalAuxDIs = ((myDefinitions.Aux_Inputs_Strings(13).Length) / 2)
            TotalAuxDIs = 10 - (TotalAuxDIs)
            myDefinitions.Aux_Inputs_Strings(13) = myDefinitions.Aux_Inputs_Strings(13).Remove(TotalAuxDIs, (InputSensorCalib.tbDINName.Text.Length))
            myDefinitions.Aux_Inputs_Strings(13) = myDefinitions.Aux_Inputs_Strings(13).Insert(TotalAuxDIs, InputSensorCalib.tbDINName.Text)

            TotalAuxDIs = ((myDefinitions.Aux_Inputs_Strings(14).Length) / 2)
            TotalAuxDIs = 10 - (TotalAuxDIs)
            myDefinitions.Aux_Inputs_Strings(14) = myDefinitions.Aux_Inputs_Strings(14).Remove(TotalAuxDIs, (InputSensorCalib.tbDIOName.Text.Length))
            myDefinitions.Aux_Inputs_Strings(14) = myDefinitions.Aux_Inputs_Strings(14).Insert(TotalAuxDIs, InputSensorCalib.tbDIOName.Text)

            TotalAuxDIs = ((myDefinitions.Aux_Inputs_Strings(15).Length) / 2)
            TotalAuxDIs = 10 - (TotalAuxDIs)
            myDefinitions.Aux_Inputs_Strings(15) = myDefinitions.Aux_Inputs_Strings(15).Remove(TotalAuxDIs, (InputSensorCalib.tbS4DigitalInputName.Text.Length))
            myDefinitions.Aux_Inputs_Strings(15) = myDefinitions.Aux_Inputs_Strings(15).Insert(TotalAuxDIs, InputSensorCalib.tbS4DigitalInputName.Text)

            TotalAuxDIs = ((myDefinitions.Aux_Inputs_Strings(16).Length) / 2)
            TotalAuxDIs = 10 - (TotalAuxDIs)
            myDefinitions.Aux_Inputs_Strings(16) = myDefinitions.Aux_Inputs_Strings(16).Remove(TotalAuxDIs, (InputSensorCalib.tbS1AuxiliaryName.Text.Length))
            myDefinitions.Aux_Inputs_Strings(16) = myDefinitions.Aux_Inputs_Strings(16).Insert(TotalAuxDIs, InputSensorCalib.tbS1AuxiliaryName.Text)

            TotalAuxDIs = ((myDefinitions.Aux_Inputs_Strings(17).Length) / 2)
            TotalAuxDIs = 10 - (TotalAuxDIs)
            myDefinitions.Aux_Inputs_Strings(17) = myDefinitions.Aux_Inputs_Strings(17).Remove(TotalAuxDIs, (InputSensorCalib.tbS2AuxName.Text.Length))
            myDefinitions.Aux_Inputs_Strings(17) = myDefinitions.Aux_Inputs_Strings(17).Insert(TotalAuxDIs, InputSensorCalib.tbS2AuxName.Text)

            TotalAuxDIs = ((myDefinitions.Aux_Inputs_Strings(18).Length) / 2)
            TotalAuxDIs = 10 - (TotalAuxDIs)
            myDefinitions.Aux_Inputs_Strings(18) = myDefinitions.Aux_Inputs_Strings(18).Remove(TotalAuxDIs, (InputSensorCalib.tbS3AuxSensorAlarmName.Text.Length))
            myDefinitions.Aux_Inputs_Strings(18) = myDefinitions.Aux_Inputs_Strings(18).Insert(TotalAuxDIs, InputSensorCalib.tbS3AuxSensorAlarmName.Text)

            TotalAuxDIs = ((myDefinitions.Aux_Inputs_Strings(19).Length) / 2)
            TotalAuxDIs = 10 - (TotalAuxDIs)
            myDefinitions.Aux_Inputs_Strings(19) = myDefinitions.Aux_Inputs_Strings(19).Remove(TotalAuxDIs, (InputSensorCalib.tbS4AuxSensorAlarmName.Text.Length))
            myDefinitions.Aux_Inputs_Strings(19) = myDefinitions.Aux_Inputs_Strings(19).Insert(TotalAuxDIs, InputSensorCalib.tbS4AuxSensorAlarmName.Text)

            TotalAuxDIs = ((myDefinitions.Aux_Inputs_Strings(20).Length) / 2)
            TotalAuxDIs = 10 - (TotalAuxDIs)
            ' Slot 20 holds the profile id, padded the same way. A profile id longer than 20
            ' characters makes Remove throw, just as a long name does.
            myDefinitions.Aux_Inputs_Strings(20) = myDefinitions.Aux_Inputs_Strings(20).Remove(TotalAuxDIs, (frmModule.tbProfileId.Text.Length))
            myDefinitions.Aux_Inputs_Strings(20) = myDefinitions.Aux_Inputs_Strings(20).Insert(TotalAuxDIs, frmModule.tbProfileId.Text)

        Catch ex As Exception
            ' The exception object is not used, so callers cannot tell which field failed.
            Return False
        End Try
        ' True is returned only after slot 20 is written, the last step inside the Try block.
        Return True
    End Function

End Module
