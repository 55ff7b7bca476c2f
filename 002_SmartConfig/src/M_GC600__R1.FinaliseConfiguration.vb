' Copies the settings entered on the module, digital-input, sensor-calibration, output, timer,
' generator, mains, engine, maintenance and governor forms into column 0 of
' Parameter_array_GC600_R1, one setting per row, and fills the ten Aux_Inputs_Strings32 slots with
' input names and the profile ID. Flags come from CheckState, choices from SelectedIndex or from
' the selected item's text, and numeric values are multiplied by the factor in column 5 of a row
' before being rounded to a 16-bit integer. Column 5 must therefore already hold the factors when
' this runs, and the forms are read through their default instances. The function returns True
' when every step completes. Any exception makes it return False, and rows written before the
' failing step keep their new values.
Partial Module M_GC600__R1
    Public Function FinaliseConfiguration_GC600_R1() As Boolean
        ' Many steps below can throw: empty or non-numeric text makes Parse fail, a scaled value
        ' that is negative or above 65535 makes Convert.ToUInt16 overflow, a combo with no
        ' selection makes SelectedItem.ToString fail, and an over-long name makes Remove fail.
        ' Each of these ends in the Catch, so a False result can come from any of them.
        Try
            Dim Index As UShort
            Dim i As Integer
            ' Schedule start times and durations are packed as decimal HHMM integers before they
            ' are narrowed to UInt16.
            Dim SchedDuration1 As Integer = 0
            Dim SchedStartTime1 As Integer = 0
            Dim SchedDuration2 As Integer = 0
            Dim SchedStartTime2 As Integer = 0
            ' Column at which each name is inserted into its 32-character buffer, worked out
            ' afresh for every slot.
            Dim StrPos As Integer
            'frmModule----------------------------
            Parameter_array_GC600_R1(0, 0) = frmModule.cbPowerOnMode.SelectedIndex
            ' CheckState converts to 0 for Unchecked, 1 for Checked and 2 for Indeterminate, so
            ' flag rows normally hold 0 or 1.
            Parameter_array_GC600_R1(1, 0) = Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)
            Parameter_array_GC600_R1(2, 0) = Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState)
            Parameter_array_GC600_R1(3, 0) = Convert.ToUInt16(frmModule.chHistogramEn.CheckState)
            Parameter_array_GC600_R1(4, 0) = Convert.ToUInt16(frmModule.chAutoClearWarningEnable.CheckState)
            Parameter_array_GC600_R1(5, 0) = frmModule.cbLanguage.SelectedIndex
            ' Contrast goes through Convert.ToInt16, so unlike most rows it may be negative; the
            ' Decimal value is rounded to the nearest integer, with ties going to the even one.
            Parameter_array_GC600_R1(6, 0) = Convert.ToInt16(frmModule.udContrast.Value)
            Parameter_array_GC600_R1(7, 0) = Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)
            Parameter_array_GC600_R1(8, 0) = frmModule.cbCommMode.SelectedIndex
            ' Val reads only the leading number in the text, so "12abc" stores 12, and text with
            ' no leading digits stores 0 instead of throwing; CInt then rounds any fraction.
            Parameter_array_GC600_R1(9, 0) = CInt(Val(frmModule.udMBSlave.Text))
            Parameter_array_GC600_R1(10, 0) = frmModule.cbMBBaudrate.SelectedIndex
            Parameter_array_GC600_R1(11, 0) = frmModule.cbParityBit.SelectedIndex
            ' Scheduler 1 occupies rows 12 to 17, and scheduler 2 repeats the same layout in rows
            ' 18 to 23.
            Parameter_array_GC600_R1(12, 0) = Convert.ToUInt16(frmModule.cbSchedEnable1.CheckState)
            Parameter_array_GC600_R1(13, 0) = frmModule.cbShedOccur1.SelectedIndex
            ' The meaning of row 14 depends on row 13. When the occurrence index is 1, row 14
            ' holds the week-day combo index; otherwise it holds the month-day spinner value, so
            ' row 14 can only be read together with row 13.
            If Parameter_array_GC600_R1(13, 0) = 1 Then Parameter_array_GC600_R1(14, 0) = frmModule.cbSchedulerWeekDay1.SelectedIndex Else Parameter_array_GC600_R1(14, 0) = Convert.ToUInt16(frmModule.udSchedulerMonthDay1.Value)
            ' The start time is packed as hour*100+minute, so 14:30 becomes 1430; the largest
            ' possible value is 2359, which fits easily in UInt16.
            SchedStartTime1 = (frmModule.dtpSchedulerStartTime1.Value.Hour * 100) + frmModule.dtpSchedulerStartTime1.Value.Minute
            ' The duration uses the same packing, so 2 hours and 15 minutes gives 2*100+15 = 215.
            ' The encoding stays unambiguous only while minutes stay below 100.
            SchedDuration1 = Convert.ToInt32(frmModule.udSchedDurationHrs1.Value * 100 + frmModule.udSchedDurationMins1.Value)
            Parameter_array_GC600_R1(15, 0) = Convert.ToUInt16(SchedStartTime1)
            Parameter_array_GC600_R1(16, 0) = Convert.ToUInt16(SchedDuration1)
            Parameter_array_GC600_R1(17, 0) = Convert.ToUInt16(frmModule.chSchdLoadEn1.CheckState)
            Parameter_array_GC600_R1(18, 0) = Convert.ToUInt16(frmModule.cbSchedEnable2.CheckState)
            Parameter_array_GC600_R1(19, 0) = frmModule.cbShedOccur2.SelectedIndex
            ' Same week-day or month-day choice as scheduler 1, this time keyed on row 19 and
            ' written to row 20.
            If Parameter_array_GC600_R1(19, 0) = 1 Then Parameter_array_GC600_R1(20, 0) = frmModule.cbSchedulerWeekDay2.SelectedIndex Else Parameter_array_GC600_R1(20, 0) = Convert.ToUInt16(frmModule.udSchedulerMonthDay2.Value)
            ' Packed as hour*100+minute exactly like the first scheduler's start time.
            SchedStartTime2 = (frmModule.dtpSchedulerStartTime2.Value.Hour * 100) + frmModule.dtpSchedulerStartTime2.Value.Minute
            SchedDuration2 = Convert.ToInt32(frmModule.udSchedDurationHrs2.Value * 100 + frmModule.udSchedDurationMins2.Value)
            Parameter_array_GC600_R1(21, 0) = Convert.ToUInt16(SchedStartTime2)
            Parameter_array_GC600_R1(22, 0) = Convert.ToUInt16(SchedDuration2)
            Parameter_array_GC600_R1(23, 0) = Convert.ToUInt16(frmModule.chSchdLoadEn2.CheckState)
            Parameter_array_GC600_R1(24, 0) = Convert.ToUInt16(frmModule.cbCyclicDGMode.CheckState)
            ' Column 5 of the same row is the scale factor. For example, 1.5 with a factor of 10
            ' stores 15, while a factor left at 0 would store 0. The result is signed Int16, and
            ' the on and off durations each use their own factor.
            Parameter_array_GC600_R1(25, 0) = Convert.ToInt16(frmModule.udCyclicDGModeOff.Value * Parameter_array_GC600_R1(25, 5))
            Parameter_array_GC600_R1(26, 0) = Convert.ToInt16(frmModule.udCyclicDGModeOn.Value * Parameter_array_GC600_R1(26, 5))
            'DigitalInputs----------------------------
            Parameter_array_GC600_R1(27, 0) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 17)
            Parameter_array_GC600_R1(28, 0) = DigitalInputs.cbDIAPolarity.SelectedIndex
            Parameter_array_GC600_R1(29, 0) = DigitalInputs.cbDIAAction.SelectedIndex
            Parameter_array_GC600_R1(30, 0) = DigitalInputs.cbDIAActiv.SelectedIndex
            ' The delay is scaled by its own row's factor and must round into 0 to 65535, or the
            ' conversion throws and the function returns False.
            Parameter_array_GC600_R1(31, 0) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * Parameter_array_GC600_R1(31, 5))
            'DI-B
            Parameter_array_GC600_R1(32, 0) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 17)
            Parameter_array_GC600_R1(33, 0) = DigitalInputs.cbDIBPolarity.SelectedIndex
            Parameter_array_GC600_R1(34, 0) = DigitalInputs.cbDIBAction.SelectedIndex
            Parameter_array_GC600_R1(35, 0) = DigitalInputs.cbDIBActiv.SelectedIndex
            Parameter_array_GC600_R1(36, 0) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * Parameter_array_GC600_R1(36, 5))
            'DI-C
            Parameter_array_GC600_R1(37, 0) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 17)
            Parameter_array_GC600_R1(38, 0) = DigitalInputs.cbDICPolarity.SelectedIndex
            Parameter_array_GC600_R1(39, 0) = DigitalInputs.cbDICAction.SelectedIndex
            Parameter_array_GC600_R1(40, 0) = DigitalInputs.cbDICActiv.SelectedIndex
            Parameter_array_GC600_R1(41, 0) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * Parameter_array_GC600_R1(41, 5))
            'DI-D
            Parameter_array_GC600_R1(42, 0) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 17)
            Parameter_array_GC600_R1(43, 0) = DigitalInputs.cbDIDPolarity.SelectedIndex
            Parameter_array_GC600_R1(44, 0) = DigitalInputs.cbDIDAction.SelectedIndex
            Parameter_array_GC600_R1(45, 0) = DigitalInputs.cbDIDActiv.SelectedIndex
            Parameter_array_GC600_R1(46, 0) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * Parameter_array_GC600_R1(46, 5))
            'DI-E
            Parameter_array_GC600_R1(47, 0) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 17)
            Parameter_array_GC600_R1(48, 0) = DigitalInputs.cbDIEPolarity.SelectedIndex
            Parameter_array_GC600_R1(49, 0) = DigitalInputs.cbDIEAction.SelectedIndex
            Parameter_array_GC600_R1(50, 0) = DigitalInputs.cbDIEActiv.SelectedIndex
            Parameter_array_GC600_R1(51, 0) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * Parameter_array_GC600_R1(51, 5))
            'InputSensorCalib---------------------------
            Parameter_array_GC600_R1(53, 0) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 17)
            Parameter_array_GC600_R1(54, 0) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
            Parameter_array_GC600_R1(55, 0) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex
            Parameter_array_GC600_R1(56, 0) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
            Parameter_array_GC600_R1(57, 0) = Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_GC600_R1(57, 5))
            'DI-H
            Parameter_array_GC600_R1(84, 0) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 17)
            Parameter_array_GC600_R1(85, 0) = InputSensorCalib.cbDIHPolarity.SelectedIndex
            Parameter_array_GC600_R1(86, 0) = InputSensorCalib.cbDIHAction.SelectedIndex
            Parameter_array_GC600_R1(87, 0) = InputSensorCalib.cbDIHActiv.SelectedIndex
            Parameter_array_GC600_R1(88, 0) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * Parameter_array_GC600_R1(88, 5))
            'DI-G
            Parameter_array_GC600_R1(119, 0) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 17)
            Parameter_array_GC600_R1(120, 0) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
            Parameter_array_GC600_R1(121, 0) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
            Parameter_array_GC600_R1(122, 0) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
            Parameter_array_GC600_R1(123, 0) = Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_GC600_R1(123, 5))
            'InputSensorCalib
            Parameter_array_GC600_R1(52, 0) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex
            Parameter_array_GC600_R1(83, 0) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex
            Parameter_array_GC600_R1(118, 0) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex
            ' Each sensor limit is stored as an enable flag followed by its threshold scaled by
            ' that threshold row's own factor; engine temperature uses rows 58 to 61, and row 62
            ' holds its circuit-fault action.
            Parameter_array_GC600_R1(58, 0) = Convert.ToUInt16(InputSensorCalib.chEngineTempShutdownEnable.CheckState)
            Parameter_array_GC600_R1(59, 0) = Convert.ToUInt16(InputSensorCalib.udEngineTempShutdownThreshold.Value * Parameter_array_GC600_R1(59, 5))
            Parameter_array_GC600_R1(60, 0) = Convert.ToUInt16(InputSensorCalib.chEngineTempWarningEnable.CheckState)
            Parameter_array_GC600_R1(61, 0) = Convert.ToUInt16(InputSensorCalib.udEngineTempWarningThreshold.Value * Parameter_array_GC600_R1(61, 5))
            Parameter_array_GC600_R1(62, 0) = InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex
            ' Fuel level uses rows 89 to 97: shutdown and warning pairs, tank capacity, theft
            ' alarm flag and threshold, action and reference selection.
            Parameter_array_GC600_R1(89, 0) = Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState)
            Parameter_array_GC600_R1(90, 0) = Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_GC600_R1(90, 5))
            Parameter_array_GC600_R1(91, 0) = Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState)
            Parameter_array_GC600_R1(92, 0) = Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_GC600_R1(92, 5))
            Parameter_array_GC600_R1(93, 0) = Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * Parameter_array_GC600_R1(93, 5))
            Parameter_array_GC600_R1(94, 0) = Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState)
            Parameter_array_GC600_R1(95, 0) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_GC600_R1(95, 5))
            Parameter_array_GC600_R1(96, 0) = InputSensorCalib.cbFuelAction.SelectedIndex
            Parameter_array_GC600_R1(97, 0) = InputSensorCalib.cbFlsReference.SelectedIndex
            ' Resistive LOP limits occupy rows 124 to 128 with the same flag, threshold and
            ' fault-action pattern.
            Parameter_array_GC600_R1(124, 0) = Convert.ToUInt16(InputSensorCalib.chLOPShutDownEnable.CheckState)
            Parameter_array_GC600_R1(125, 0) = Convert.ToUInt16(InputSensorCalib.udLOPShutDownThreshold.Value * Parameter_array_GC600_R1(125, 5))
            Parameter_array_GC600_R1(126, 0) = Convert.ToUInt16(InputSensorCalib.chLOPLevelWarningEnable.CheckState)
            Parameter_array_GC600_R1(127, 0) = Convert.ToUInt16(InputSensorCalib.udLOPWarningThreshold.Value * Parameter_array_GC600_R1(127, 5))
            Parameter_array_GC600_R1(128, 0) = InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex
            ' Each curve has ten calibration points stored as interleaved pairs, with point i's x
            ' in row base+2i and its y in row base+2i+1. For the LOP curve, i=0 writes rows 129
            ' and 130 and i=9 writes rows 147 and 148; engine temperature spans 63 to 82, fuel
            ' level 98 to 117, and S4 160 to 179.
            For i = 0 To 9 Step 1
                ' Int32.Parse rejects empty text or a decimal such as "1.5" with a
                ' FormatException, and a negative x overflows the UInt16 conversion; either ends
                ' the function with False.
                Parameter_array_GC600_R1(129 + 2 * i, 0) = Convert.ToUInt16(Int32.Parse(InputSensorCalib.tbLOPx(i).Text))
                ' Every LOP y point uses the factor stored for row 130, the first y row, so one
                ' scale applies across the whole curve.
                Parameter_array_GC600_R1(130 + 2 * i, 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(i).Text) * Parameter_array_GC600_R1(130, 5))
                Parameter_array_GC600_R1(63 + 2 * i, 0) = Convert.ToUInt16(Int32.Parse(InputSensorCalib.tbETx(i).Text))
                ' Engine temperature y values have 273 added instead of being multiplied by a
                ' factor, so -40 becomes 233 and 100 becomes 373. The sum is rounded into a signed
                ' Int16.
                Parameter_array_GC600_R1(64 + 2 * i, 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbETy(i).Text) + 273)
                Parameter_array_GC600_R1(98 + 2 * i, 0) = Convert.ToUInt16(Int32.Parse(InputSensorCalib.tbFLSx(i).Text))
                ' Fuel-level y points all share the factor from row 99, the first y row of that
                ' curve.
                Parameter_array_GC600_R1(99 + 2 * i, 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(i).Text) * Parameter_array_GC600_R1(99, 5))
                ' S4 x and y are both signed and use the factors from rows 160 and 161 for every
                ' point; Double.Parse follows the current culture's decimal separator, so text
                ' typed with a different separator fails or is misread.
                Parameter_array_GC600_R1(160 + 2 * i, 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4x(i).Text) * Parameter_array_GC600_R1(160, 5))
                Parameter_array_GC600_R1(161 + 2 * i, 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4y(i).Text) * Parameter_array_GC600_R1(161, 5))
            Next i
            ' The S4 sensor block fills rows 149 to 159: sensor selection, a five-row
            ' digital-input group, then shutdown and warning pairs and the circuit-fault action.
            Parameter_array_GC600_R1(149, 0) = InputSensorCalib.cbS4SensorSelection.SelectedIndex
            Parameter_array_GC600_R1(150, 0) = GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString, 17)
            Parameter_array_GC600_R1(151, 0) = InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex
            Parameter_array_GC600_R1(152, 0) = InputSensorCalib.cbS4DigitalInputAction.SelectedIndex
            Parameter_array_GC600_R1(153, 0) = InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex
            Parameter_array_GC600_R1(154, 0) = Convert.ToUInt16(InputSensorCalib.udS4DigitalInputDelay.Value * Parameter_array_GC600_R1(154, 5))
            Parameter_array_GC600_R1(155, 0) = Convert.ToUInt16(InputSensorCalib.chS4ShutdownEnable.CheckState)
            Parameter_array_GC600_R1(156, 0) = Convert.ToUInt16(InputSensorCalib.udS4ShutdownThreshold.Value * Parameter_array_GC600_R1(125, 5))
            Parameter_array_GC600_R1(157, 0) = Convert.ToUInt16(InputSensorCalib.chS4WarningEnable.CheckState)
            Parameter_array_GC600_R1(158, 0) = Convert.ToUInt16(InputSensorCalib.udS4WarningThreshold.Value * Parameter_array_GC600_R1(127, 5))
            Parameter_array_GC600_R1(159, 0) = InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex
            'frmOutputs------------------------------------------
            Parameter_array_GC600_R1(180, 0) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 120)
            Parameter_array_GC600_R1(181, 0) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)
            Parameter_array_GC600_R1(182, 0) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 120)
            Parameter_array_GC600_R1(183, 0) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)
            Parameter_array_GC600_R1(184, 0) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 120)
            Parameter_array_GC600_R1(185, 0) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
            Parameter_array_GC600_R1(186, 0) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 120)
            Parameter_array_GC600_R1(187, 0) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)
            Parameter_array_GC600_R1(188, 0) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 120)
            Parameter_array_GC600_R1(189, 0) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)
            Parameter_array_GC600_R1(190, 0) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 120)
            Parameter_array_GC600_R1(191, 0) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)
            'frmTimers----------------------------
            Parameter_array_GC600_R1(192, 0) = Convert.ToUInt16(frmTimers.udCrankTime.Value * Parameter_array_GC600_R1(192, 5))
            Parameter_array_GC600_R1(193, 0) = Convert.ToUInt16(frmTimers.udCrankRest.Value * Parameter_array_GC600_R1(193, 5))
            Parameter_array_GC600_R1(194, 0) = Convert.ToUInt16(frmTimers.udManStartDelay.Value * Parameter_array_GC600_R1(194, 5))
            Parameter_array_GC600_R1(195, 0) = Convert.ToUInt16(frmTimers.udAutoStartDelay.Value * Parameter_array_GC600_R1(195, 5))
            Parameter_array_GC600_R1(196, 0) = Convert.ToUInt16(frmTimers.udMonOn.Value * Parameter_array_GC600_R1(196, 5))
            Parameter_array_GC600_R1(197, 0) = Convert.ToUInt16(frmTimers.udMainsTrans.Value * Parameter_array_GC600_R1(197, 5))
            Parameter_array_GC600_R1(198, 0) = Convert.ToUInt16(frmTimers.udGenTrans.Value * Parameter_array_GC600_R1(198, 5))
            Parameter_array_GC600_R1(199, 0) = Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * Parameter_array_GC600_R1(199, 5))
            Parameter_array_GC600_R1(200, 0) = Convert.ToUInt16(frmTimers.udReturnDelay.Value * Parameter_array_GC600_R1(200, 5))
            Parameter_array_GC600_R1(201, 0) = Convert.ToUInt16(frmTimers.udCoolTime.Value * Parameter_array_GC600_R1(201, 5))
            Parameter_array_GC600_R1(202, 0) = Convert.ToUInt16(frmTimers.udFailStop.Value * Parameter_array_GC600_R1(202, 5))
            Parameter_array_GC600_R1(203, 0) = Convert.ToUInt16(frmTimers.udStopSol.Value * Parameter_array_GC600_R1(203, 5))
            Parameter_array_GC600_R1(204, 0) = Convert.ToUInt16(frmTimers.udTransTime.Value * Parameter_array_GC600_R1(204, 5))
            Parameter_array_GC600_R1(205, 0) = Convert.ToUInt16(frmTimers.udPowerSave.Value * Parameter_array_GC600_R1(205, 5))
            Parameter_array_GC600_R1(206, 0) = Convert.ToUInt16(frmTimers.udPageDisplay.Value * Parameter_array_GC600_R1(206, 5))
            Parameter_array_GC600_R1(207, 0) = Convert.ToUInt16(frmTimers.udDeepSleep.Value * Parameter_array_GC600_R1(207, 5))
            Parameter_array_GC600_R1(208, 0) = Convert.ToUInt16(frmTimers.udAudAlarm.Value * Parameter_array_GC600_R1(208, 5))
            Parameter_array_GC600_R1(209, 0) = Convert.ToUInt16(frmTimers.udTestMode.Value * Parameter_array_GC600_R1(209, 5))
            'frmGenerator---------------------------------
            If ((frmGenerator.rbAltFitYes.Checked = True) And (frmGenerator.rbAltFitNo.Checked = False)) Then
                Parameter_array_GC600_R1(210, 0) = 1
            ElseIf ((frmGenerator.rbAltFitNo.Checked = True) And (frmGenerator.rbAltFitYes.Checked = False)) Then
                Parameter_array_GC600_R1(210, 0) = 0
            End If
            Parameter_array_GC600_R1(211, 0) = frmGenerator.cbPoles.SelectedIndex
            Parameter_array_GC600_R1(212, 0) = frmGenerator.cbACSys.SelectedIndex
            ' Nominal load voltage and frequency are scaled by their own rows' factors.
            Parameter_array_GC600_R1(213, 0) = Convert.ToUInt16(frmGenerator.udLoadVolt.Value * Parameter_array_GC600_R1(213, 5))
            Parameter_array_GC600_R1(214, 0) = Convert.ToUInt16(frmGenerator.udLoadFreq.Value * Parameter_array_GC600_R1(214, 5))
            Parameter_array_GC600_R1(215, 0) = Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState)
            Parameter_array_GC600_R1(216, 0) = frmGenerator.cbDGPhaseRotAct.SelectedIndex
            Parameter_array_GC600_R1(217, 0) = Convert.ToUInt16(frmGenerator.cbLMAutoLoadTfr.CheckState)
            Parameter_array_GC600_R1(218, 0) = Convert.ToUInt16(frmGenerator.chUVShut.CheckState)
            ' Generator voltage and frequency limits come in shutdown and warning pairs, each with
            ' an enable flag and a threshold.
            Parameter_array_GC600_R1(219, 0) = Convert.ToUInt16(frmGenerator.udUVShutTh.Value * Parameter_array_GC600_R1(219, 5))
            Parameter_array_GC600_R1(220, 0) = Convert.ToUInt16(frmGenerator.chUVWar.CheckState)
            ' Each warning threshold is scaled with the matching shutdown row's factor (219, 223,
            ' 227 or 231), so a shutdown and warning pair is stored in the same units.
            Parameter_array_GC600_R1(221, 0) = Convert.ToUInt16(frmGenerator.udUVWarTh.Value * Parameter_array_GC600_R1(219, 5))
            Parameter_array_GC600_R1(222, 0) = Convert.ToUInt16(frmGenerator.chOVShut.CheckState)
            Parameter_array_GC600_R1(223, 0) = Convert.ToUInt16(frmGenerator.udOVShutTh.Value * Parameter_array_GC600_R1(223, 5))
            Parameter_array_GC600_R1(224, 0) = Convert.ToUInt16(frmGenerator.chOVWar.CheckState)
            Parameter_array_GC600_R1(225, 0) = Convert.ToUInt16(frmGenerator.udOVWarTh.Value * Parameter_array_GC600_R1(223, 5))
            Parameter_array_GC600_R1(226, 0) = Convert.ToUInt16(frmGenerator.chUFShut.CheckState)
            Parameter_array_GC600_R1(227, 0) = Convert.ToUInt16(frmGenerator.udUFShutTh.Value * Parameter_array_GC600_R1(227, 5))
            Parameter_array_GC600_R1(228, 0) = Convert.ToUInt16(frmGenerator.chUFWar.CheckState)
            Parameter_array_GC600_R1(229, 0) = Convert.ToUInt16(frmGenerator.udUFWarTh.Value * Parameter_array_GC600_R1(227, 5))
            Parameter_array_GC600_R1(230, 0) = Convert.ToUInt16(frmGenerator.chOFShut.CheckState)
            Parameter_array_GC600_R1(231, 0) = Convert.ToUInt16(frmGenerator.udOFShutTh.Value * Parameter_array_GC600_R1(231, 5))
            Parameter_array_GC600_R1(232, 0) = Convert.ToUInt16(frmGenerator.chOFWar.CheckState)
            Parameter_array_GC600_R1(233, 0) = Convert.ToUInt16(frmGenerator.udOFWarTh.Value * Parameter_array_GC600_R1(231, 5))
            ' Rows 234 to 248 cover the current transformer, over-current, overload,
            ' load-unbalance and external overload settings. Each action is a SelectedIndex, and
            ' each threshold or delay is scaled by its own row's factor.
            Parameter_array_GC600_R1(234, 0) = Convert.ToUInt16(frmGenerator.udCTPri.Value * Parameter_array_GC600_R1(234, 5))
            Parameter_array_GC600_R1(235, 0) = frmGenerator.cbOCAction.SelectedIndex
            Parameter_array_GC600_R1(236, 0) = Convert.ToUInt16(frmGenerator.udOCTh.Value * Parameter_array_GC600_R1(236, 5))
            Parameter_array_GC600_R1(237, 0) = Convert.ToUInt16(frmGenerator.udOCDelay.Value * Parameter_array_GC600_R1(237, 5))
            Parameter_array_GC600_R1(238, 0) = Convert.ToUInt16(frmGenerator.udCTCalibFac.Value * Parameter_array_GC600_R1(238, 5))
            Parameter_array_GC600_R1(239, 0) = frmGenerator.cbCTLocation.SelectedIndex
            Parameter_array_GC600_R1(240, 0) = Convert.ToUInt16(frmGenerator.udGenRate.Value * Parameter_array_GC600_R1(240, 5))
            Parameter_array_GC600_R1(241, 0) = frmGenerator.cbOLAction.SelectedIndex
            Parameter_array_GC600_R1(242, 0) = Convert.ToUInt16(frmGenerator.udLoadMonTh.Value * Parameter_array_GC600_R1(242, 5))
            Parameter_array_GC600_R1(243, 0) = Convert.ToUInt16(frmGenerator.udOLDelay.Value * Parameter_array_GC600_R1(243, 5))
            Parameter_array_GC600_R1(244, 0) = frmGenerator.cbLoadUnbalAction1.SelectedIndex
            Parameter_array_GC600_R1(245, 0) = Convert.ToUInt16(frmGenerator.udLoadUnbalTh1.Value * Parameter_array_GC600_R1(245, 5))
            Parameter_array_GC600_R1(246, 0) = Convert.ToUInt16(frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_GC600_R1(246, 5))
            Parameter_array_GC600_R1(247, 0) = Convert.ToUInt16(frmGenerator.chExtOLTripEn.CheckState)
            Parameter_array_GC600_R1(248, 0) = Convert.ToUInt16(frmGenerator.udExtOLTripThresh.Value * Parameter_array_GC600_R1(248, 5))
            'frmMains---------------------------------------
            Parameter_array_GC600_R1(249, 0) = Convert.ToUInt16(frmMains.chMainsMonEn.CheckState)
            Parameter_array_GC600_R1(250, 0) = frmMains.cbMainsSys11.SelectedIndex
            Parameter_array_GC600_R1(251, 0) = Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState)
            Parameter_array_GC600_R1(252, 0) = frmMains.cbMainsPhaseRotAct.SelectedIndex
            Parameter_array_GC600_R1(253, 0) = Convert.ToUInt16(frmMains.chMainsPartialHealthyDetect.CheckState)
            Parameter_array_GC600_R1(254, 0) = Convert.ToUInt16(frmMains.chUVEnable.CheckState)
            Parameter_array_GC600_R1(255, 0) = Convert.ToUInt16(frmMains.udUVTrip.Value * Parameter_array_GC600_R1(256, 5))
            Parameter_array_GC600_R1(256, 0) = Convert.ToUInt16(frmMains.udUVReturn.Value * Parameter_array_GC600_R1(255, 5))
            Parameter_array_GC600_R1(257, 0) = Convert.ToUInt16(frmMains.chOVEnable.CheckState)
            Parameter_array_GC600_R1(258, 0) = Convert.ToUInt16(frmMains.udOVTrip.Value * Parameter_array_GC600_R1(259, 5))
            Parameter_array_GC600_R1(259, 0) = Convert.ToUInt16(frmMains.udOVReturn.Value * Parameter_array_GC600_R1(258, 5))
            Parameter_array_GC600_R1(260, 0) = Convert.ToUInt16(frmMains.chUFEnable.CheckState)
            Parameter_array_GC600_R1(261, 0) = Convert.ToUInt16(frmMains.udUFTrip.Value * Parameter_array_GC600_R1(262, 5))
            Parameter_array_GC600_R1(262, 0) = Convert.ToUInt16(frmMains.udUFReturn.Value * Parameter_array_GC600_R1(261, 5))
            Parameter_array_GC600_R1(263, 0) = Convert.ToUInt16(frmMains.chOFEnable.CheckState)
            Parameter_array_GC600_R1(264, 0) = Convert.ToUInt16(frmMains.udOFTrip.Value * Parameter_array_GC600_R1(265, 5))
            Parameter_array_GC600_R1(265, 0) = Convert.ToUInt16(frmMains.udOFReturn.Value * Parameter_array_GC600_R1(264, 5))
            'frmEngine---------------------------
            Parameter_array_GC600_R1(266, 0) = Convert.ToUInt16(frmEngine.udStartAttempts.Value * Parameter_array_GC600_R1(266, 5))
            Parameter_array_GC600_R1(267, 0) = Convert.ToUInt16(frmEngine.chDisOil.CheckState)
            Parameter_array_GC600_R1(268, 0) = Convert.ToUInt16(frmEngine.udDisOilTh.Value * Parameter_array_GC600_R1(268, 5))
            Parameter_array_GC600_R1(269, 0) = Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState)
            Parameter_array_GC600_R1(270, 0) = Convert.ToUInt16(frmEngine.chPresMonStartSensor.CheckState)
            Parameter_array_GC600_R1(271, 0) = Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)
            Parameter_array_GC600_R1(272, 0) = Convert.ToUInt16(frmEngine.udPresTranTime.Value * Parameter_array_GC600_R1(272, 5))
            Parameter_array_GC600_R1(273, 0) = Convert.ToUInt16(frmEngine.udDisFreq.Value * Parameter_array_GC600_R1(273, 5))
            Parameter_array_GC600_R1(274, 0) = Convert.ToUInt16(frmEngine.udDisSpeed.Value * Parameter_array_GC600_R1(274, 5))
            Parameter_array_GC600_R1(275, 0) = Convert.ToUInt16(frmEngine.cbChrgAltVolten.CheckState)
            Parameter_array_GC600_R1(276, 0) = Convert.ToUInt16(frmEngine.udChrgAltVoltThresh.Value * Parameter_array_GC600_R1(276, 5))
            ' The engine speed source index in row 277 sits next to the teeth count and the
            ' frequency settings in rows 278 and 279.
            Parameter_array_GC600_R1(277, 0) = frmEngine.cbEngineSpeed.SelectedIndex
            Parameter_array_GC600_R1(278, 0) = Convert.ToUInt16(frmEngine.udTeeth.Value * Parameter_array_GC600_R1(278, 5))
            Parameter_array_GC600_R1(279, 0) = Convert.ToUInt16(frmEngine.udWpointFreq.Value * Parameter_array_GC600_R1(279, 5))
            ' Speed protection uses rows 280 to 285: an under-speed flag, threshold and delay, an
            ' over-speed threshold and delay, and a second over-speed limit.
            Parameter_array_GC600_R1(280, 0) = Convert.ToUInt16(frmEngine.chUSShut.CheckState)
            Parameter_array_GC600_R1(281, 0) = Convert.ToUInt16(frmEngine.udUSShutTh.Value * Parameter_array_GC600_R1(281, 5))
            Parameter_array_GC600_R1(282, 0) = Convert.ToUInt16(frmEngine.udUSShutDelay.Value * Parameter_array_GC600_R1(282, 5))
            Parameter_array_GC600_R1(283, 0) = Convert.ToUInt16(frmEngine.udOSShutTh.Value * Parameter_array_GC600_R1(283, 5))
            Parameter_array_GC600_R1(284, 0) = Convert.ToUInt16(frmEngine.udOSShutDelay.Value * Parameter_array_GC600_R1(284, 5))
            Parameter_array_GC600_R1(285, 0) = Convert.ToUInt16(frmEngine.udOvrSpdLmit2.Value * Parameter_array_GC600_R1(285, 5))
            ' Battery and charge-alternator faults each store an action index followed by a scaled
            ' threshold and delay, in rows 286 to 294.
            Parameter_array_GC600_R1(286, 0) = frmEngine.cbLowBatAction.SelectedIndex
            Parameter_array_GC600_R1(287, 0) = Convert.ToUInt16(frmEngine.udLowBatTh.Value * Parameter_array_GC600_R1(287, 5))
            Parameter_array_GC600_R1(288, 0) = Convert.ToUInt16(frmEngine.udLowBatDelay.Value * Parameter_array_GC600_R1(288, 5))
            Parameter_array_GC600_R1(289, 0) = frmEngine.cbHighBatAction.SelectedIndex
            Parameter_array_GC600_R1(290, 0) = Convert.ToUInt16(frmEngine.udHighBatTh.Value * Parameter_array_GC600_R1(290, 5))
            Parameter_array_GC600_R1(291, 0) = Convert.ToUInt16(frmEngine.udHighBatDelay.Value * Parameter_array_GC600_R1(291, 5))
            Parameter_array_GC600_R1(292, 0) = frmEngine.cbCAAction.SelectedIndex
            Parameter_array_GC600_R1(293, 0) = Convert.ToUInt16(frmEngine.udCAFailTh.Value * Parameter_array_GC600_R1(293, 5))
            Parameter_array_GC600_R1(294, 0) = Convert.ToUInt16(frmEngine.udCADelay.Value * Parameter_array_GC600_R1(294, 5))
            ' Rows 295 to 297 hold a scaled time, a temperature enable flag and a scaled
            ' temperature threshold.
            Parameter_array_GC600_R1(295, 0) = Convert.ToUInt16(frmEngine.udPHTime.Value * Parameter_array_GC600_R1(295, 5))
            Parameter_array_GC600_R1(296, 0) = Convert.ToUInt16(frmEngine.chPHTempEn.CheckState)
            Parameter_array_GC600_R1(297, 0) = Convert.ToUInt16(frmEngine.udPHTemp.Value * Parameter_array_GC600_R1(297, 5))
            ' Maintenance --------------
            Parameter_array_GC600_R1(298, 0) = frmMaintenance.cbMnanceAction.SelectedIndex
            Parameter_array_GC600_R1(299, 0) = Convert.ToUInt16(frmMaintenance.udMnanceHrsValue.Value * Parameter_array_GC600_R1(299, 5))
            ' The due date is split into day, month and year, each multiplied by its own factor.
            ' With a factor of 1 the year fits as is, but year times its factor must stay at or
            ' below 65535.
            Parameter_array_GC600_R1(300, 0) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Day * Parameter_array_GC600_R1(300, 5))
            Parameter_array_GC600_R1(301, 0) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Month * Parameter_array_GC600_R1(301, 5))
            Parameter_array_GC600_R1(302, 0) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Year * Parameter_array_GC600_R1(302, 5))
            '-----------------
            'fromGovernance
            '--------------------
            Parameter_array_GC600_R1(303, 0) = frmGovernor.cbGovActApp.SelectedIndex
            Parameter_array_GC600_R1(304, 0) = Convert.ToUInt16(frmGovernor.udActSpeed1.Value * Parameter_array_GC600_R1(304, 5))
            Parameter_array_GC600_R1(305, 0) = frmGovernor.cbActDir1.SelectedIndex
            Parameter_array_GC600_R1(306, 0) = Convert.ToUInt16(frmGovernor.udCrankBoost1.Value * Parameter_array_GC600_R1(306, 5))
            Parameter_array_GC600_R1(307, 0) = Convert.ToUInt16(frmGovernor.udInitLowSpdDelay.Value * Parameter_array_GC600_R1(307, 5))
            Parameter_array_GC600_R1(308, 0) = Convert.ToUInt16(frmGovernor.udInitLowSpd.Value * Parameter_array_GC600_R1(308, 5))
            Parameter_array_GC600_R1(309, 0) = Convert.ToUInt16(frmGovernor.udPidTrigSpd.Value * Parameter_array_GC600_R1(309, 5))
            Parameter_array_GC600_R1(310, 0) = Convert.ToUInt16(frmGovernor.udRampUpTime.Value * Parameter_array_GC600_R1(310, 5))
            Parameter_array_GC600_R1(311, 0) = Convert.ToUInt16(frmGovernor.udPIDOnTime.Value * Parameter_array_GC600_R1(311, 5))
            Parameter_array_GC600_R1(312, 0) = frmGovernor.cbSetSpeedSel1.SelectedIndex
            Parameter_array_GC600_R1(313, 0) = Convert.ToUInt16(frmGovernor.udDroop1.Value * Parameter_array_GC600_R1(313, 5))
            Parameter_array_GC600_R1(314, 0) = Convert.ToUInt16(frmGovernor.udGenSetSpeed.Value * (Parameter_array_GC600_R1(314, 5)))
            ' PID gains become integers through their factors; for example, 0.25 with a factor of
            ' 100 stores 25, and any part finer than one step of the factor is rounded away.
            Parameter_array_GC600_R1(315, 0) = Convert.ToUInt16(frmGovernor.udGenPIDKp.Value * (Parameter_array_GC600_R1(315, 5)))
            Parameter_array_GC600_R1(316, 0) = Convert.ToUInt16(frmGovernor.udGenPIDKi.Value * (Parameter_array_GC600_R1(316, 5)))
            Parameter_array_GC600_R1(317, 0) = Convert.ToUInt16(frmGovernor.udGenPIDKd.Value * (Parameter_array_GC600_R1(317, 5)))
            Parameter_array_GC600_R1(318, 0) = Convert.ToUInt16(frmGovernor.udGenDither.Value * (Parameter_array_GC600_R1(318, 5)))
            Parameter_array_GC600_R1(319, 0) = Convert.ToUInt16(frmGovernor.udGenGSTrigger.Value * (Parameter_array_GC600_R1(319, 5)))
            Parameter_array_GC600_R1(320, 0) = Convert.ToUInt16(frmGovernor.udGenLoadFact.Value * (Parameter_array_GC600_R1(320, 5)))
            Parameter_array_GC600_R1(321, 0) = Convert.ToUInt16(frmGovernor.udGenUnloadFact.Value * (Parameter_array_GC600_R1(321, 5)))
            Parameter_array_GC600_R1(322, 0) = Convert.ToUInt16(frmGovernor.udEngSetSpeed.Value * (Parameter_array_GC600_R1(322, 5)))
            Parameter_array_GC600_R1(323, 0) = Convert.ToUInt16(frmGovernor.udEngPIDKp.Value * (Parameter_array_GC600_R1(323, 5)))
            Parameter_array_GC600_R1(324, 0) = Convert.ToUInt16(frmGovernor.udEngPIDKi.Value * (Parameter_array_GC600_R1(324, 5)))
            Parameter_array_GC600_R1(325, 0) = Convert.ToUInt16(frmGovernor.udEngPIDKd.Value * (Parameter_array_GC600_R1(325, 5)))
            Parameter_array_GC600_R1(326, 0) = Convert.ToUInt16(frmGovernor.udEngDither.Value * (Parameter_array_GC600_R1(326, 5)))
            Parameter_array_GC600_R1(327, 0) = Convert.ToUInt16(frmGovernor.udEngGSTrigger.Value * (Parameter_array_GC600_R1(327, 5)))
            Parameter_array_GC600_R1(328, 0) = Convert.ToUInt16(frmGovernor.udEngLoadFact.Value * (Parameter_array_GC600_R1(328, 5)))
            Parameter_array_GC600_R1(329, 0) = Convert.ToUInt16(frmGovernor.udEngUnloadFact.Value * (Parameter_array_GC600_R1(329, 5)))
            ' The run-step count in row 330 is the last parameter row this function writes.
            Parameter_array_GC600_R1(330, 0) = Convert.ToUInt16(frmGovernor.udRunSteps.Value * (Parameter_array_GC600_R1(330, 5)))
            '---------
            'update the aux strings32 from the name text boxes -- name functionality
            '---------
            For Index = 0 To 9 Step 1
                Aux_Inputs_Strings32(Index) = "                                "
            Next Index
            ' The buffer has just been set to 32 spaces, so this is CInt(32/2) = 16, and the next
            ' line makes StrPos 16-16 = 0. Every name therefore starts at column 0.
            StrPos = CInt((Aux_Inputs_Strings32(0).ToString.Length) / 2)
            StrPos = 16 - StrPos
            ' Removing as many spaces as the name has characters and then inserting the name keeps
            ' the buffer at 32 characters. For example, "FUEL" removes 4 spaces, leaving 28, and
            ' the insert gives "FUEL" followed by 28 spaces. An empty name leaves 32 spaces, and a
            ' name longer than 32 makes Remove throw, so the function returns False.
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Remove(StrPos, (DigitalInputs.tbDIAName.Text.Length))
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Insert(StrPos, DigitalInputs.tbDIAName.Text)
            StrPos = CInt((Aux_Inputs_Strings32(1).ToString.Length) / 2)
            StrPos = 16 - StrPos
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Remove(StrPos, (DigitalInputs.tbDIBName.Text.Length))
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Insert(StrPos, DigitalInputs.tbDIBName.Text)
            StrPos = CInt((Aux_Inputs_Strings32(2).ToString.Length) / 2)
            StrPos = 16 - StrPos
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Remove(StrPos, (DigitalInputs.tbDICName.Text.Length))
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Insert(StrPos, DigitalInputs.tbDICName.Text)
            StrPos = CInt((Aux_Inputs_Strings32(3).ToString.Length) / 2)
            StrPos = 16 - StrPos
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Remove(StrPos, (DigitalInputs.tbDIDName.Text.Length))
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Insert(StrPos, DigitalInputs.tbDIDName.Text)
            StrPos = CInt((Aux_Inputs_Strings32(4).ToString.Length) / 2)
            StrPos = 16 - StrPos
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Remove(StrPos, (DigitalInputs.tbDIEName.Text.Length))
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Insert(StrPos, DigitalInputs.tbDIEName.Text)
            StrPos = CInt((Aux_Inputs_Strings32(5).ToString.Length) / 2)
            StrPos = 16 - StrPos
            ' Slots 5 to 8 take their names from InputSensorCalib, while slots 0 to 4 come from
            ' DigitalInputs; the slot order must match the order of the inputs they label.
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Remove(StrPos, (InputSensorCalib.tbDIFName.Text.Length))
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Insert(StrPos, InputSensorCalib.tbDIFName.Text)
            StrPos = CInt((Aux_Inputs_Strings32(6).ToString.Length) / 2)
            StrPos = 16 - StrPos
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Remove(StrPos, (InputSensorCalib.tbEngTempDIName.Text.Length))
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Insert(StrPos, InputSensorCalib.tbEngTempDIName.Text)
            StrPos = CInt((Aux_Inputs_Strings32(7).ToString.Length) / 2)
            StrPos = 16 - StrPos
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Remove(StrPos, (InputSensorCalib.tbDIHName.Text.Length))
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Insert(StrPos, InputSensorCalib.tbDIHName.Text)
            StrPos = CInt((Aux_Inputs_Strings32(8).ToString.Length) / 2)
            StrPos = 16 - StrPos
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Remove(StrPos, (InputSensorCalib.tbS4DigitalInputName.Text.Length))
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Insert(StrPos, InputSensorCalib.tbS4DigitalInputName.Text)
            'profile ID
            StrPos = CInt((Aux_Inputs_Strings32(9).ToString.Length) / 2)
            StrPos = 16 - StrPos
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Remove(StrPos, (frmModule.tbProfileId.Text.Length))
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Insert(StrPos, frmModule.tbProfileId.Text)

            ' Reaching here means every row and name above was written without an exception.
            Return True
        Catch ex As Exception
            ' The exception is discarded, so the caller sees only False with no cause. The arrays
            ' may be partly updated, up to the step that failed.
            Return False
        End Try
    End Function

End Module
