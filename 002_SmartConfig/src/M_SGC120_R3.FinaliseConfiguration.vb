' Copies every value entered on the configuration screens into column 0 of the shared
' two-dimensional array Parameter_array_SGC120_R3, then fills the ten 32-character entries of
' Aux_Inputs_Strings32 with input names. Most numeric entries are multiplied by a factor read from
' column 5 of a row and converted to a 16-bit integer, so column 5 must already hold those factors
' when this runs. Screens are read in a fixed order: module, digital inputs, sensor calibration,
' outputs, timers, generator, mains, engine, maintenance and governor. List selections become
' indexes, check boxes become CheckState numbers, and some lists are turned into numbers through
' GetIntegerFromString.
Partial Module M_SGC120_R3
    ''' <summary>
    ''' Returns True only when every assignment below completes. The first exception of any kind
    ''' jumps to the Catch and returns False: a missing selection, unparsable text, an out-of-range
    ''' conversion or an over-long name. Nothing is rolled back, so rows and strings written before
    ''' the failing step keep their new values, and later ones keep whatever they held before.
    ''' </summary>
    Public Function FinaliseConfiguration_SGC120_R3() As Boolean
        Try
            ' Loop counter used only by the name-reset loop; as a UInt16 it easily holds the
            ' bounds 0 to 9.
            Dim Index0 As UInt16
            ' Scratch values for the two schedules. Each ends as a packed hour*100+minute number
            ' before it is stored.
            Dim schedStartTime1 As Integer = 0
            Dim schedDuration1 As Integer = 0
            Dim schedStartTime2 As Integer = 0
            Dim schedDuration2 As Integer = 0

            ' Combo box choices are stored as their zero-based SelectedIndex, so the order of
            ' items in each list is part of the saved meaning, and reordering a list changes the
            ' value written. Check boxes are stored as CheckState numbers: 0 unchecked, 1 checked,
            ' 2 indeterminate.
            Parameter_array_SGC120_R3(0, 0) = frmModule.cbPowerOnMode.SelectedIndex
            Parameter_array_SGC120_R3(1, 0) = frmModule.chPowerOnLampTest.CheckState
            Parameter_array_SGC120_R3(2, 0) = frmModule.chDeepSleepEn.CheckState
            Parameter_array_SGC120_R3(3, 0) = frmModule.chHistogramEn.CheckState
            Parameter_array_SGC120_R3(4, 0) = frmModule.cbLanguage.SelectedIndex
            ' udContrast.Value is a Decimal. CShort rounds it to the nearest whole number, and
            ' halves go to the even neighbour.
            Parameter_array_SGC120_R3(5, 0) = CShort(frmModule.udContrast.Value)
            Parameter_array_SGC120_R3(6, 0) = frmModule.chPowerSaveMode.CheckState
            Parameter_array_SGC120_R3(7, 0) = frmModule.cbCommMode.SelectedIndex
            ' Val reads the leading number from the text and stops at the first character it
            ' cannot use, so "12a" gives 12. Text with no leading digits gives 0 instead of
            ' throwing.
            Parameter_array_SGC120_R3(8, 0) = Val(frmModule.udMBSlave.Text)
            Parameter_array_SGC120_R3(9, 0) = frmModule.cbMBBaudrate.SelectedIndex
            Parameter_array_SGC120_R3(NumberOfAuxiliaryStings1X, 0) = frmModule.cbParityBit.SelectedIndex
            ' Schedule 1 uses rows 11–16 in the order enable, occurrence, day, start time,
            ' duration, load enable. Schedule 2 repeats the same layout in rows 17–22.
            Parameter_array_SGC120_R3(11, 0) = frmModule.cbSchedEnable1.CheckState
            Parameter_array_SGC120_R3(12, 0) = frmModule.cbShedOccur1.SelectedIndex
            ' The occurrence choice decides what row 13 holds. Index 0 stores 0, index 1 stores
            ' the week-day index from cbSchedulerWeekDay1, and any other index stores the
            ' month-day number from udSchedulerMonthDay1. The test reads back the row just
            ' written, so the branch follows the stored index.
            If Parameter_array_SGC120_R3(12, 0) = 0 Then
                Parameter_array_SGC120_R3(13, 0) = 0
            ElseIf Parameter_array_SGC120_R3(12, 0) = 1 Then
                Parameter_array_SGC120_R3(13, 0) = frmModule.cbSchedulerWeekDay1.SelectedIndex
            Else
                Parameter_array_SGC120_R3(13, 0) = CUShort(frmModule.udSchedulerMonthDay1.Value)
            End If
            ' Start time is packed as hour*100+minute, so 14:35 becomes 1435. Only the time part
            ' of the picker's value is used; its date part is ignored.
            schedStartTime1 = frmModule.dtpSchedulerStartTime1.Value.Hour * 100
            schedStartTime1 = schedStartTime1 + frmModule.dtpSchedulerStartTime1.Value.Minute
            ' Duration is packed the same way from the two up-down controls, so 2 hours and 30
            ' minutes give 230. CUShort below throws if a packed value falls outside 0–65535, and
            ' that sends control to the Catch.
            schedDuration1 = (frmModule.udSchedDurationHrs1.Value * 100) + frmModule.udSchedDurationMins1.Value
            Parameter_array_SGC120_R3(14, 0) = CUShort(schedStartTime1)
            Parameter_array_SGC120_R3(15, 0) = CUShort(schedDuration1)
            Parameter_array_SGC120_R3(16, 0) = frmModule.chSchdLoadEn1.CheckState
            Parameter_array_SGC120_R3(17, 0) = frmModule.cbSchedEnable2.CheckState
            Parameter_array_SGC120_R3(18, 0) = frmModule.cbShedOccur2.SelectedIndex
            ' Same three-way rule as the first schedule, writing row 19 from the second schedule's
            ' controls.
            If Parameter_array_SGC120_R3(18, 0) = 0 Then
                Parameter_array_SGC120_R3(19, 0) = 0
            ElseIf Parameter_array_SGC120_R3(18, 0) = 1 Then
                Parameter_array_SGC120_R3(19, 0) = frmModule.cbSchedulerWeekDay2.SelectedIndex
            Else
                Parameter_array_SGC120_R3(19, 0) = CUShort(frmModule.udSchedulerMonthDay2.Value)
            End If
            ' The second schedule packs time and duration exactly as the first does. schedStartTime2
            ' ends as the packed start time; schedDuration2 first carries the start minutes and
            ' then the packed duration.
            schedStartTime2 = frmModule.dtpSchedulerStartTime2.Value.Hour * 100
            schedDuration2 = frmModule.dtpSchedulerStartTime2.Value.Minute
            schedStartTime2 = schedStartTime2 + schedDuration2
            schedDuration2 = (frmModule.udSchedDurationHrs2.Value * 100) + frmModule.udSchedDurationMins2.Value
            Parameter_array_SGC120_R3(20, 0) = CUShort(schedStartTime2)
            Parameter_array_SGC120_R3(21, 0) = CUShort(schedDuration2)
            Parameter_array_SGC120_R3(22, 0) = frmModule.chSchdLoadEn2.CheckState
            ' Digital input A fills five consecutive rows: source, polarity, action, activation
            ' and delay. The source is not a list index; the selected item's text is passed to
            ' GetIntegerFromString together with 46. With no selection, SelectedItem is Nothing,
            ' so ToString throws and the function returns False.
            Parameter_array_SGC120_R3(23, 0) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 46)
            Parameter_array_SGC120_R3(24, 0) = DigitalInputs.cbDIAPolarity.SelectedIndex
            Parameter_array_SGC120_R3(25, 0) = DigitalInputs.cbDIAAction.SelectedIndex
            Parameter_array_SGC120_R3(26, 0) = DigitalInputs.cbDIAActiv.SelectedIndex
            ' Delays are multiplied by the factor in column 5 of their own row; a delay of 2.5
            ' with a factor of 10 is stored as 25. CUShort rounds to nearest and throws an
            ' OverflowException for results below 0 or above 65535.
            Parameter_array_SGC120_R3(27, 0) = CUShort(DigitalInputs.udDIADelay.Value * Parameter_array_SGC120_R3(27, 5))
            ' Inputs B to E repeat the input A pattern in the following blocks of five rows:
            ' 28–32, 33–37, 38–42 and 43–47.
            Parameter_array_SGC120_R3(28, 0) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 46)
            Parameter_array_SGC120_R3(29, 0) = DigitalInputs.cbDIBPolarity.SelectedIndex
            Parameter_array_SGC120_R3(30, 0) = DigitalInputs.cbDIBAction.SelectedIndex
            Parameter_array_SGC120_R3(31, 0) = DigitalInputs.cbDIBActiv.SelectedIndex
            Parameter_array_SGC120_R3(32, 0) = CUShort(DigitalInputs.udDIBDelay.Value * Parameter_array_SGC120_R3(32, 5))
            Parameter_array_SGC120_R3(33, 0) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 46)
            Parameter_array_SGC120_R3(34, 0) = DigitalInputs.cbDICPolarity.SelectedIndex
            Parameter_array_SGC120_R3(35, 0) = DigitalInputs.cbDICAction.SelectedIndex
            Parameter_array_SGC120_R3(36, 0) = DigitalInputs.cbDICActiv.SelectedIndex
            Parameter_array_SGC120_R3(37, 0) = CUShort(DigitalInputs.udDICDelay.Value * Parameter_array_SGC120_R3(37, 5))
            Parameter_array_SGC120_R3(38, 0) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 46)
            Parameter_array_SGC120_R3(39, 0) = DigitalInputs.cbDIDPolarity.SelectedIndex
            Parameter_array_SGC120_R3(40, 0) = DigitalInputs.cbDIDAction.SelectedIndex
            Parameter_array_SGC120_R3(41, 0) = DigitalInputs.cbDIDActiv.SelectedIndex
            Parameter_array_SGC120_R3(42, 0) = CUShort(DigitalInputs.udDIDDelay.Value * Parameter_array_SGC120_R3(42, 5))
            Parameter_array_SGC120_R3(43, 0) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 46)
            Parameter_array_SGC120_R3(44, 0) = DigitalInputs.cbDIEPolarity.SelectedIndex
            Parameter_array_SGC120_R3(45, 0) = DigitalInputs.cbDIEAction.SelectedIndex
            Parameter_array_SGC120_R3(46, 0) = DigitalInputs.cbDIEActiv.SelectedIndex
            Parameter_array_SGC120_R3(47, 0) = CUShort(DigitalInputs.udDIEDelay.Value * Parameter_array_SGC120_R3(47, 5))
            ' The engine-temperature digital input, input H and the resistive LOP digital input
            ' use the same five-row pattern at rows 49–53, 76–80 and 111–115. Their sensor
            ' settings and curves fill the rows between those blocks.
            Parameter_array_SGC120_R3(49, 0) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 46)
            Parameter_array_SGC120_R3(50, 0) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
            Parameter_array_SGC120_R3(51, 0) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex
            Parameter_array_SGC120_R3(52, 0) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
            Parameter_array_SGC120_R3(53, 0) = CUShort(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_SGC120_R3(53, 5))
            Parameter_array_SGC120_R3(76, 0) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 46)
            Parameter_array_SGC120_R3(77, 0) = InputSensorCalib.cbDIHPolarity.SelectedIndex
            Parameter_array_SGC120_R3(78, 0) = InputSensorCalib.cbDIHAction.SelectedIndex
            Parameter_array_SGC120_R3(79, 0) = InputSensorCalib.cbDIHActiv.SelectedIndex
            Parameter_array_SGC120_R3(80, 0) = CUShort(InputSensorCalib.udDIHDelay.Value * Parameter_array_SGC120_R3(80, 5))
            Parameter_array_SGC120_R3(111, 0) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 46)
            Parameter_array_SGC120_R3(112, 0) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
            Parameter_array_SGC120_R3(113, 0) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
            Parameter_array_SGC120_R3(114, 0) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
            Parameter_array_SGC120_R3(115, 0) = CUShort(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_SGC120_R3(115, 5))
            ' Analog source choices are stored as plain list indexes, unlike the digital-input
            ' sources above, which go through GetIntegerFromString.
            Parameter_array_SGC120_R3(48, 0) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex
            Parameter_array_SGC120_R3(54, 0) = InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex
            Parameter_array_SGC120_R3(75, 0) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex
            Parameter_array_SGC120_R3(81, 0) = InputSensorCalib.chFlsShutdownEnable.CheckState
            ' The fuel shutdown and warning thresholds, capacity and theft level are each scaled
            ' by their own row's column-5 factor. For example, a threshold of 20 with a factor of
            ' 10 is stored as 200.
            Parameter_array_SGC120_R3(82, 0) = CUShort(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_SGC120_R3(82, 5))
            Parameter_array_SGC120_R3(83, 0) = InputSensorCalib.chFlsWarningEnable.CheckState
            Parameter_array_SGC120_R3(84, 0) = CUShort(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_SGC120_R3(84, 5))
            Parameter_array_SGC120_R3(85, 0) = CUShort(InputSensorCalib.udFuelCap.Value * Parameter_array_SGC120_R3(85, 5))
            Parameter_array_SGC120_R3(86, 0) = InputSensorCalib.chFuelTheftAlarm.CheckState
            Parameter_array_SGC120_R3(87, 0) = CUShort(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_SGC120_R3(87, 5))
            Parameter_array_SGC120_R3(88, 0) = InputSensorCalib.cbFuelAction.SelectedIndex
            Parameter_array_SGC120_R3(89, 0) = InputSensorCalib.cbFlsReference.SelectedIndex
            Parameter_array_SGC120_R3(110, 0) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex
            Parameter_array_SGC120_R3(116, 0) = InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex
            ' Fills three ten-point calibration curves whose x and y values alternate row by row:
            ' the resistive LOP curve in rows 117–136, engine temperature in 55–74 and fuel level
            ' in 90–109. For index 3, LOP x goes to row 123 and y to row 124. Int32.Parse rejects
            ' blank or decimal x text, and Double.Parse follows the current culture's decimal
            ' separator; either failure ends the function with False.
            For index As Integer = 0 To 9
                Parameter_array_SGC120_R3(117 + (2 * index), 0) = CUShort(Int32.Parse(InputSensorCalib.tbLOPx(index).Text))
                ' Every LOP y point is scaled by the factor of row 118, the first y row, not by
                ' its own row's factor. The fuel-level y points use row 91 in the same way.
                Parameter_array_SGC120_R3(118 + (2 * index), 0) = CUShort(Double.Parse(InputSensorCalib.tbLOPy(index).Text) * Parameter_array_SGC120_R3(118, 5))
                Parameter_array_SGC120_R3(55 + (2 * index), 0) = CUShort(Int32.Parse(InputSensorCalib.tbETx(index).Text))
                ' Engine-temperature y values are not scaled; 273 is added and the result is
                ' stored signed with CShort. An entry of 90 is stored as 363 and -40 as 233. A
                ' fractional entry such as 90.5 gives 363.5, which CShort rounds to the even 364.
                Parameter_array_SGC120_R3(56 + (2 * index), 0) = CShort(Double.Parse(InputSensorCalib.tbETy(index).Text) + 273)
                Parameter_array_SGC120_R3(90 + (2 * index), 0) = CUShort(Int32.Parse(InputSensorCalib.tbFLSx(index).Text))
                Parameter_array_SGC120_R3(91 + (2 * index), 0) = CUShort(Double.Parse(InputSensorCalib.tbFLSy(index).Text) * Parameter_array_SGC120_R3(91, 5))
            Next

            ' The S4 block fills rows 137–147 with four kinds of setting: the sensor choice, a
            ' digital-input group built like inputs A–E, shutdown and warning settings, and the
            ' circuit-fault action. Its curve follows in rows 148–167.
            Parameter_array_SGC120_R3(137, 0) = InputSensorCalib.cbS4SensorSelection.SelectedIndex
            Parameter_array_SGC120_R3(138, 0) = GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString, 46)
            Parameter_array_SGC120_R3(139, 0) = InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex
            Parameter_array_SGC120_R3(140, 0) = InputSensorCalib.cbS4DigitalInputAction.SelectedIndex
            Parameter_array_SGC120_R3(141, 0) = InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex
            Parameter_array_SGC120_R3(142, 0) = CUShort(InputSensorCalib.udS4DigitalInputDelay.Value * Parameter_array_SGC120_R3(142, 5))
            Parameter_array_SGC120_R3(143, 0) = InputSensorCalib.chS4ShutdownEnable.CheckState
            Parameter_array_SGC120_R3(144, 0) = CUShort(InputSensorCalib.udS4ShutdownThreshold.Value * Parameter_array_SGC120_R3(144, 5))
            Parameter_array_SGC120_R3(145, 0) = InputSensorCalib.chS4WarningEnable.CheckState
            Parameter_array_SGC120_R3(146, 0) = CUShort(InputSensorCalib.udS4WarningThreshold.Value * Parameter_array_SGC120_R3(146, 5))
            Parameter_array_SGC120_R3(147, 0) = InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex
            ' The curve rows depend on the selected item's text, compared with exact strings, so
            ' renaming a list entry moves it into the Else branch. For the 4–20 mA choice, x is
            ' stored as a whole number. For the 0–5 V choice, x may be fractional and is scaled by
            ' row 148's factor. In both cases y is scaled by row 149's factor and stored signed.
            If InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor (4-20 mA LOP)" Then
                For index As Integer = 0 To 9
                    Parameter_array_SGC120_R3(148 + (2 * index), 0) = CUShort(Int32.Parse(InputSensorCalib.tbS4x(index).Text))
                    Parameter_array_SGC120_R3(149 + (2 * index), 0) = CShort(Double.Parse(InputSensorCalib.tbS4y(index).Text) * Parameter_array_SGC120_R3(149, 5))
                Next
            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "LOP (0-5V) Sensor" Then
                For index As Integer = 0 To 9
                    Parameter_array_SGC120_R3(148 + (2 * index), 0) = CUShort(Double.Parse(InputSensorCalib.tbS4x(index).Text) * Parameter_array_SGC120_R3(148, 5))
                    Parameter_array_SGC120_R3(149 + (2 * index), 0) = CShort(Double.Parse(InputSensorCalib.tbS4y(index).Text) * Parameter_array_SGC120_R3(149, 5))
                Next
            Else
                ' Any other selection writes a fixed curve, 4 in every x row and 100 in every y
                ' row, so rows 148–167 never keep values from an earlier sensor choice.
                For index As Integer = 0 To 9
                    Parameter_array_SGC120_R3(148 + (2 * index), 0) = 4
                    Parameter_array_SGC120_R3(149 + (2 * index), 0) = 100
                Next
            End If

            ' The six digital outputs A–F take two rows each, rows 168–179. The source comes from
            ' GetIntegerFromString with 143 and the polarity with 167, both read from the selected
            ' item's text, so a missing selection throws.
            Parameter_array_SGC120_R3(168, 0) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 143)
            Parameter_array_SGC120_R3(169, 0) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)
            Parameter_array_SGC120_R3(170, 0) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 143)
            Parameter_array_SGC120_R3(171, 0) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)
            Parameter_array_SGC120_R3(172, 0) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 143)
            Parameter_array_SGC120_R3(173, 0) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
            Parameter_array_SGC120_R3(174, 0) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 143)
            Parameter_array_SGC120_R3(175, 0) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)
            Parameter_array_SGC120_R3(176, 0) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 143)
            Parameter_array_SGC120_R3(177, 0) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)
            Parameter_array_SGC120_R3(178, 0) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 143)
            Parameter_array_SGC120_R3(179, 0) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)

            ' Timer rows 180–197 are each scaled by their own row's column-5 factor. A crank time
            ' of 5 stores 5 with a factor of 1 and 50 with a factor of 10.
            Parameter_array_SGC120_R3(180, 0) = CUShort(frmTimers.udCrankTime.Value * Parameter_array_SGC120_R3(180, 5))
            Parameter_array_SGC120_R3(181, 0) = CUShort(frmTimers.udCrankRest.Value * Parameter_array_SGC120_R3(181, 5))
            Parameter_array_SGC120_R3(182, 0) = CUShort(frmTimers.udManStartDelay.Value * Parameter_array_SGC120_R3(182, 5))
            Parameter_array_SGC120_R3(183, 0) = CUShort(frmTimers.udAutoStartDelay.Value * Parameter_array_SGC120_R3(183, 5))
            Parameter_array_SGC120_R3(184, 0) = CUShort(frmTimers.udMonOn.Value * Parameter_array_SGC120_R3(184, 5))
            Parameter_array_SGC120_R3(185, 0) = CUShort(frmTimers.udMainsTrans.Value * Parameter_array_SGC120_R3(185, 5))
            Parameter_array_SGC120_R3(186, 0) = CUShort(frmTimers.udGenTrans.Value * Parameter_array_SGC120_R3(186, 5))
            Parameter_array_SGC120_R3(187, 0) = CUShort(frmTimers.udWarmUpDelay.Value * Parameter_array_SGC120_R3(187, 5))
            Parameter_array_SGC120_R3(188, 0) = CUShort(frmTimers.udReturnDelay.Value * Parameter_array_SGC120_R3(188, 5))
            Parameter_array_SGC120_R3(189, 0) = CUShort(frmTimers.udCoolTime.Value * Parameter_array_SGC120_R3(189, 5))
            Parameter_array_SGC120_R3(190, 0) = CUShort(frmTimers.udFailStop.Value * Parameter_array_SGC120_R3(190, 5))
            Parameter_array_SGC120_R3(191, 0) = CUShort(frmTimers.udStopSol.Value * Parameter_array_SGC120_R3(191, 5))
            Parameter_array_SGC120_R3(192, 0) = CUShort(frmTimers.udTransTime.Value * Parameter_array_SGC120_R3(192, 5))
            Parameter_array_SGC120_R3(193, 0) = CUShort(frmTimers.udPowerSave.Value * Parameter_array_SGC120_R3(193, 5))
            Parameter_array_SGC120_R3(194, 0) = CUShort(frmTimers.udPageDisplay.Value * Parameter_array_SGC120_R3(194, 5))
            Parameter_array_SGC120_R3(195, 0) = CUShort(frmTimers.udDeepSleep.Value * Parameter_array_SGC120_R3(195, 5))
            Parameter_array_SGC120_R3(196, 0) = CUShort(frmTimers.udAudAlarm.Value * Parameter_array_SGC120_R3(196, 5))
            Parameter_array_SGC120_R3(197, 0) = CUShort(frmTimers.udTestMode.Value * Parameter_array_SGC120_R3(197, 5))
            ' Row 198 is set only when exactly one of the two radio buttons is checked. If neither
            ' or both are checked, the row keeps its previous value.
            If frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False Then
                Parameter_array_SGC120_R3(198, 0) = 1
            ElseIf frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False Then
                Parameter_array_SGC120_R3(198, 0) = 0
            End If
            ' Pole count and AC system are stored as list indexes, so their list order fixes the
            ' values written.
            Parameter_array_SGC120_R3(199, 0) = frmGenerator.cbPoles.SelectedIndex
            Parameter_array_SGC120_R3(200, 0) = frmGenerator.cbACSys.SelectedIndex
            Parameter_array_SGC120_R3(201, 0) = CUShort(frmGenerator.udLoadVolt.Value * Parameter_array_SGC120_R3(201, 5))
            Parameter_array_SGC120_R3(202, 0) = CUShort(frmGenerator.udLoadFreq.Value * Parameter_array_SGC120_R3(202, 5))
            Parameter_array_SGC120_R3(203, 0) = frmGenerator.chAltPhRevDetection.CheckState
            Parameter_array_SGC120_R3(204, 0) = frmGenerator.cbDGPhaseRotAct.SelectedIndex
            Parameter_array_SGC120_R3(205, 0) = frmGenerator.cbLMAutoLoadTfr.CheckState
            Parameter_array_SGC120_R3(206, 0) = frmGenerator.chUVShut.CheckState
            Parameter_array_SGC120_R3(207, 0) = CUShort(frmGenerator.udUVShutTh.Value * Parameter_array_SGC120_R3(207, 5))
            Parameter_array_SGC120_R3(208, 0) = frmGenerator.chUVWar.CheckState
            ' Each generator warning threshold reuses the factor of the shutdown threshold just
            ' above it, rows 207, 211, 215 and 219, rather than its own row's factor.
            Parameter_array_SGC120_R3(209, 0) = CUShort(frmGenerator.udUVWarTh.Value * Parameter_array_SGC120_R3(207, 5))
            Parameter_array_SGC120_R3(210, 0) = frmGenerator.chOVShut.CheckState
            Parameter_array_SGC120_R3(211, 0) = CUShort(frmGenerator.udOVShutTh.Value * Parameter_array_SGC120_R3(211, 5))
            Parameter_array_SGC120_R3(212, 0) = frmGenerator.chOVWar.CheckState
            Parameter_array_SGC120_R3(213, 0) = CUShort(frmGenerator.udOVWarTh.Value * Parameter_array_SGC120_R3(211, 5))
            Parameter_array_SGC120_R3(214, 0) = frmGenerator.chUFShut.CheckState
            Parameter_array_SGC120_R3(215, 0) = CUShort(frmGenerator.udUFShutTh.Value * Parameter_array_SGC120_R3(215, 5))
            Parameter_array_SGC120_R3(216, 0) = frmGenerator.chUFWar.CheckState
            Parameter_array_SGC120_R3(217, 0) = CUShort(frmGenerator.udUFWarTh.Value * Parameter_array_SGC120_R3(215, 5))
            Parameter_array_SGC120_R3(218, 0) = frmGenerator.chOFShut.CheckState
            Parameter_array_SGC120_R3(219, 0) = CUShort(frmGenerator.udOFShutTh.Value * Parameter_array_SGC120_R3(219, 5))
            Parameter_array_SGC120_R3(220, 0) = frmGenerator.chOFWar.CheckState
            Parameter_array_SGC120_R3(221, 0) = CUShort(frmGenerator.udOFWarTh.Value * Parameter_array_SGC120_R3(219, 5))
            ' Current-transformer, overcurrent, overload and unbalance settings follow the usual
            ' split: list choices as indexes, and numbers scaled by their own row's factor before
            ' CUShort.
            Parameter_array_SGC120_R3(222, 0) = CUShort(frmGenerator.udCTPri.Value * Parameter_array_SGC120_R3(222, 5))
            Parameter_array_SGC120_R3(223, 0) = frmGenerator.cbOCAction.SelectedIndex
            Parameter_array_SGC120_R3(224, 0) = CUShort(frmGenerator.udOCTh.Value * Parameter_array_SGC120_R3(224, 5))
            Parameter_array_SGC120_R3(225, 0) = CUShort(frmGenerator.udOCDelay.Value * Parameter_array_SGC120_R3(225, 5))
            Parameter_array_SGC120_R3(226, 0) = CUShort(frmGenerator.udCTCalibFac.Value * Parameter_array_SGC120_R3(226, 5))
            Parameter_array_SGC120_R3(227, 0) = frmGenerator.cbCTLocation.SelectedIndex
            Parameter_array_SGC120_R3(228, 0) = CUShort(frmGenerator.udGenRate.Value * Parameter_array_SGC120_R3(228, 5))
            Parameter_array_SGC120_R3(229, 0) = frmGenerator.cbOLAction.SelectedIndex
            Parameter_array_SGC120_R3(230, 0) = CUShort(frmGenerator.udLoadMonTh.Value * Parameter_array_SGC120_R3(230, 5))
            Parameter_array_SGC120_R3(231, 0) = CUShort(frmGenerator.udOLDelay.Value * Parameter_array_SGC120_R3(231, 5))
            Parameter_array_SGC120_R3(232, 0) = frmGenerator.cbLoadUnbalAction1.SelectedIndex
            Parameter_array_SGC120_R3(233, 0) = CUShort(frmGenerator.udLoadUnbalTh1.Value * Parameter_array_SGC120_R3(233, 5))
            Parameter_array_SGC120_R3(234, 0) = CUShort(frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_SGC120_R3(234, 5))

            ' Mains settings fill rows 235–251. Each of the four monitored limits has an enable
            ' box followed by a trip value and a return value.
            Parameter_array_SGC120_R3(235, 0) = frmMains.chMainsMonEn.CheckState
            Parameter_array_SGC120_R3(236, 0) = frmMains.cbMainsSys11.SelectedIndex
            Parameter_array_SGC120_R3(237, 0) = frmMains.cbMainsPhRevDetection.CheckState
            Parameter_array_SGC120_R3(238, 0) = frmMains.cbMainsPhaseRotAct.SelectedIndex
            Parameter_array_SGC120_R3(239, 0) = frmMains.chMainsPartialHealthyDetect.CheckState
            Parameter_array_SGC120_R3(240, 0) = frmMains.chUVEnable.CheckState
            Parameter_array_SGC120_R3(241, 0) = CUShort(frmMains.udUVTrip.Value * Parameter_array_SGC120_R3(242, 5))
            Parameter_array_SGC120_R3(242, 0) = CUShort(frmMains.udUVReturn.Value * Parameter_array_SGC120_R3(241, 5))
            Parameter_array_SGC120_R3(243, 0) = frmMains.chOVEnable.CheckState
            Parameter_array_SGC120_R3(244, 0) = CUShort(frmMains.udOVTrip.Value * Parameter_array_SGC120_R3(245, 5))
            Parameter_array_SGC120_R3(245, 0) = CUShort(frmMains.udOVReturn.Value * Parameter_array_SGC120_R3(244, 5))
            Parameter_array_SGC120_R3(246, 0) = frmMains.chUFEnable.CheckState
            Parameter_array_SGC120_R3(247, 0) = CUShort(frmMains.udUFTrip.Value * Parameter_array_SGC120_R3(248, 5))
            Parameter_array_SGC120_R3(248, 0) = CUShort(frmMains.udUFReturn.Value * Parameter_array_SGC120_R3(247, 5))
            Parameter_array_SGC120_R3(249, 0) = frmMains.chOFEnable.CheckState
            Parameter_array_SGC120_R3(250, 0) = CUShort(frmMains.udOFTrip.Value * Parameter_array_SGC120_R3(251, 5))
            Parameter_array_SGC120_R3(251, 0) = CUShort(frmMains.udOFReturn.Value * Parameter_array_SGC120_R3(250, 5))

            ' Engine rows 252–318 follow the same split: check boxes and lists are stored
            ' directly, and every up-down value is scaled by its own row's factor before CUShort.
            ' That includes counts such as start attempts and teeth.
            Parameter_array_SGC120_R3(252, 0) = CUShort(frmEngine.udStartAttempts.Value * Parameter_array_SGC120_R3(252, 5))
            Parameter_array_SGC120_R3(253, 0) = frmEngine.chDisOil.CheckState
            Parameter_array_SGC120_R3(254, 0) = CUShort(frmEngine.udDisOilTh.Value * Parameter_array_SGC120_R3(254, 5))
            Parameter_array_SGC120_R3(255, 0) = frmEngine.chPresMonStartSwitch.CheckState
            Parameter_array_SGC120_R3(256, 0) = frmEngine.chPresMonStartSensor.CheckState
            Parameter_array_SGC120_R3(257, 0) = frmEngine.chDisOilSwitch.CheckState
            Parameter_array_SGC120_R3(258, 0) = CUShort(frmEngine.udPresTranTime.Value * Parameter_array_SGC120_R3(258, 5))
            Parameter_array_SGC120_R3(259, 0) = CUShort(frmEngine.udDisFreq.Value * Parameter_array_SGC120_R3(259, 5))
            Parameter_array_SGC120_R3(260, 0) = CUShort(frmEngine.udDisSpeed.Value * Parameter_array_SGC120_R3(260, 5))
            Parameter_array_SGC120_R3(261, 0) = frmEngine.cbChrgAltVolten.CheckState
            Parameter_array_SGC120_R3(262, 0) = CUShort(frmEngine.udChrgAltVoltThresh.Value * Parameter_array_SGC120_R3(262, 5))
            Parameter_array_SGC120_R3(263, 0) = frmEngine.cbEngineSpeed.SelectedIndex
            Parameter_array_SGC120_R3(264, 0) = CUShort(frmEngine.udTeeth.Value * Parameter_array_SGC120_R3(264, 5))
            Parameter_array_SGC120_R3(265, 0) = CUShort(frmEngine.udWpointFreq.Value * Parameter_array_SGC120_R3(265, 5))
            Parameter_array_SGC120_R3(266, 0) = frmEngine.chUSShut.CheckState
            Parameter_array_SGC120_R3(267, 0) = CUShort(frmEngine.udUSShutTh.Value * Parameter_array_SGC120_R3(267, 5))
            Parameter_array_SGC120_R3(268, 0) = CUShort(frmEngine.udUSShutDelay.Value * Parameter_array_SGC120_R3(268, 5))
            Parameter_array_SGC120_R3(269, 0) = CUShort(frmEngine.udOSShutTh.Value * Parameter_array_SGC120_R3(269, 5))
            Parameter_array_SGC120_R3(270, 0) = CUShort(frmEngine.udOSShutDelay.Value * Parameter_array_SGC120_R3(270, 5))
            Parameter_array_SGC120_R3(271, 0) = CUShort(frmEngine.udOvrSpdLmit2.Value * Parameter_array_SGC120_R3(271, 5))
            Parameter_array_SGC120_R3(272, 0) = frmEngine.cbLowBatAction.SelectedIndex
            Parameter_array_SGC120_R3(273, 0) = CUShort(frmEngine.udLowBatTh.Value * Parameter_array_SGC120_R3(273, 5))
            Parameter_array_SGC120_R3(274, 0) = CUShort(frmEngine.udLowBatDelay.Value * Parameter_array_SGC120_R3(274, 5))
            Parameter_array_SGC120_R3(275, 0) = frmEngine.cbHighBatAction.SelectedIndex
            Parameter_array_SGC120_R3(276, 0) = CUShort(frmEngine.udHighBatTh.Value * Parameter_array_SGC120_R3(276, 5))
            Parameter_array_SGC120_R3(277, 0) = CUShort(frmEngine.udHighBatDelay.Value * Parameter_array_SGC120_R3(277, 5))
            Parameter_array_SGC120_R3(278, 0) = frmEngine.cbCAAction.SelectedIndex
            Parameter_array_SGC120_R3(279, 0) = CUShort(frmEngine.udCAFailTh.Value * Parameter_array_SGC120_R3(279, 5))
            Parameter_array_SGC120_R3(280, 0) = CUShort(frmEngine.udCADelay.Value * Parameter_array_SGC120_R3(280, 5))
            Parameter_array_SGC120_R3(281, 0) = CUShort(frmEngine.udPHTime.Value * Parameter_array_SGC120_R3(281, 5))
            Parameter_array_SGC120_R3(282, 0) = frmEngine.chPHTempEn.CheckState
            Parameter_array_SGC120_R3(283, 0) = CUShort(frmEngine.udPHTemp.Value * Parameter_array_SGC120_R3(283, 5))
            Parameter_array_SGC120_R3(284, 0) = frmEngine.cbEngNewEngType.SelectedIndex
            Parameter_array_SGC120_R3(285, 0) = frmEngine.chEngNewLOP.CheckState
            Parameter_array_SGC120_R3(286, 0) = frmEngine.chEngNewCoolTemp.CheckState
            Parameter_array_SGC120_R3(287, 0) = frmEngine.chEngNewEngSpeed.CheckState
            Parameter_array_SGC120_R3(288, 0) = frmEngine.chEngNewRunHrs.CheckState
            Parameter_array_SGC120_R3(289, 0) = frmEngine.chEngNewBattVolt.CheckState
            Parameter_array_SGC120_R3(290, 0) = frmEngine.chEngNewSpeed.CheckState
            Parameter_array_SGC120_R3(291, 0) = CUShort(frmEngine.udEngNewEngReqSpeed.Value * Parameter_array_SGC120_R3(291, 5))
            Parameter_array_SGC120_R3(292, 0) = frmEngine.chEngNewStartStop.CheckState
            Parameter_array_SGC120_R3(293, 0) = frmEngine.chEngNewPreheat.CheckState
            Parameter_array_SGC120_R3(294, 0) = CUShort(frmEngine.udEngNewEngSGCAddress.Value * Parameter_array_SGC120_R3(294, 5))
            Parameter_array_SGC120_R3(295, 0) = CUShort(frmEngine.udEngNewEngECUAddress.Value * Parameter_array_SGC120_R3(295, 5))
            Parameter_array_SGC120_R3(296, 0) = frmEngine.cbEngNewComFailAct.SelectedIndex
            Parameter_array_SGC120_R3(297, 0) = frmEngine.cbEngNewComFailActiv.SelectedIndex
            ' The engine-communication block starts with the engine-type index and the check boxes
            ' for each read or control option. Rows 296–310 then hold five three-row groups, one
            ' each for communication failure, amber, red, malfunction and protect. Each group has
            ' an action, an activation and a scaled delay.
            Parameter_array_SGC120_R3(298, 0) = CUShort(frmEngine.udEngNewComFailActivDelay.Value * Parameter_array_SGC120_R3(298, 5))
            Parameter_array_SGC120_R3(299, 0) = frmEngine.cbEngNewAmberAct.SelectedIndex
            Parameter_array_SGC120_R3(300, 0) = frmEngine.cbEngNewAmberActiv.SelectedIndex
            Parameter_array_SGC120_R3(301, 0) = CUShort(frmEngine.udEngNewAmberDelay.Value * Parameter_array_SGC120_R3(301, 5))
            Parameter_array_SGC120_R3(302, 0) = frmEngine.cbEngNewRedAct.SelectedIndex
            Parameter_array_SGC120_R3(303, 0) = frmEngine.cbEngNewRedActiv.SelectedIndex
            Parameter_array_SGC120_R3(304, 0) = CUShort(frmEngine.udEngNewRedDelay.Value * Parameter_array_SGC120_R3(304, 5))
            Parameter_array_SGC120_R3(305, 0) = frmEngine.cbEngNewMalfunAct.SelectedIndex
            Parameter_array_SGC120_R3(306, 0) = frmEngine.cbEngNewMalfunActiv.SelectedIndex
            Parameter_array_SGC120_R3(307, 0) = CUShort(frmEngine.udEngNewMalfunDelay.Value * Parameter_array_SGC120_R3(307, 5))
            Parameter_array_SGC120_R3(308, 0) = frmEngine.cbEngNewProtectAct.SelectedIndex
            Parameter_array_SGC120_R3(309, 0) = frmEngine.cbEngNewProtectActiv.SelectedIndex
            Parameter_array_SGC120_R3(310, 0) = CUShort(frmEngine.udEngNewProtectDelay.Value * Parameter_array_SGC120_R3(310, 5))
            ' Activation lists are stored as indexes like actions, so action and activation lists
            ' must keep their item order.
            Parameter_array_SGC120_R3(311, 0) = frmEngine.chEngLowLvlShut.CheckState
            Parameter_array_SGC120_R3(312, 0) = CUShort(frmEngine.udEngLowLvlShutThresh.Value * Parameter_array_SGC120_R3(312, 5))
            Parameter_array_SGC120_R3(313, 0) = frmEngine.chEngLowLvlWar.CheckState
            Parameter_array_SGC120_R3(314, 0) = CUShort(frmEngine.udEngLowLvlWarThresh.Value * Parameter_array_SGC120_R3(314, 5))
            Parameter_array_SGC120_R3(315, 0) = frmEngine.chEngHighLvlShut.CheckState
            Parameter_array_SGC120_R3(316, 0) = CUShort(frmEngine.udEngHighLvlShutThresh.Value * Parameter_array_SGC120_R3(316, 5))
            Parameter_array_SGC120_R3(317, 0) = frmEngine.chEngHighLvlWar.CheckState
            Parameter_array_SGC120_R3(318, 0) = CUShort(frmEngine.udEngHighLvlWarThresh.Value * Parameter_array_SGC120_R3(318, 5))

            Parameter_array_SGC120_R3(319, 0) = frmMaintenance.cbMnanceAction.SelectedIndex
            Parameter_array_SGC120_R3(320, 0) = CUShort(frmMaintenance.udMnanceHrsValue.Value * Parameter_array_SGC120_R3(320, 5))
            ' The service due date is split into day, month and year rows. Each part is multiplied
            ' by its own row's factor and converted with CType to UInt16, so a factor of 1 stores
            ' the plain numbers. The year times its factor must stay within 65535.
            Parameter_array_SGC120_R3(321, 0) = CType(frmMaintenance.dpMnanceSerDueDate.Value.Day * Parameter_array_SGC120_R3(321, 5), UInt16)
            Parameter_array_SGC120_R3(322, 0) = CType(frmMaintenance.dpMnanceSerDueDate.Value.Month * Parameter_array_SGC120_R3(322, 5), UInt16)
            Parameter_array_SGC120_R3(323, 0) = CType(frmMaintenance.dpMnanceSerDueDate.Value.Year * Parameter_array_SGC120_R3(323, 5), UInt16)

            ' Governor rows 324–343 use the same rules. PID gains and dither are scaled by their
            ' row factors, so a gain of 1.25 with a factor of 100 is stored as 125.
            Parameter_array_SGC120_R3(324, 0) = frmGovernor.cbGovActApp.SelectedIndex
            Parameter_array_SGC120_R3(325, 0) = CUShort(frmGovernor.udActSpeed1.Value * Parameter_array_SGC120_R3(325, 5))
            Parameter_array_SGC120_R3(326, 0) = frmGovernor.cbActDir1.SelectedIndex
            Parameter_array_SGC120_R3(327, 0) = CUShort(frmGovernor.udCrankBoost1.Value * Parameter_array_SGC120_R3(327, 5))
            Parameter_array_SGC120_R3(328, 0) = CUShort(frmGovernor.udInitLowSpdDelay.Value * Parameter_array_SGC120_R3(328, 5))
            Parameter_array_SGC120_R3(329, 0) = CUShort(frmGovernor.udInitLowSpd.Value * Parameter_array_SGC120_R3(329, 5))
            Parameter_array_SGC120_R3(330, 0) = CUShort(frmGovernor.udPidTrigSpd.Value * Parameter_array_SGC120_R3(330, 5))
            Parameter_array_SGC120_R3(331, 0) = CUShort(frmGovernor.udRampUpTime.Value * Parameter_array_SGC120_R3(331, 5))
            Parameter_array_SGC120_R3(332, 0) = CUShort(frmGovernor.udPIDOnTime.Value * Parameter_array_SGC120_R3(332, 5))
            Parameter_array_SGC120_R3(333, 0) = frmGovernor.cbSetSpeedSel1.SelectedIndex
            Parameter_array_SGC120_R3(334, 0) = CUShort(frmGovernor.udDroop1.Value * Parameter_array_SGC120_R3(334, 5))
            Parameter_array_SGC120_R3(335, 0) = CUShort(frmGovernor.udGenSetSpeed.Value * Parameter_array_SGC120_R3(335, 5))
            Parameter_array_SGC120_R3(336, 0) = CUShort(frmGovernor.udGenPIDKp.Value * Parameter_array_SGC120_R3(336, 5))
            Parameter_array_SGC120_R3(337, 0) = CUShort(frmGovernor.udGenPIDKi.Value * Parameter_array_SGC120_R3(337, 5))
            Parameter_array_SGC120_R3(338, 0) = CUShort(frmGovernor.udGenPIDKd.Value * Parameter_array_SGC120_R3(338, 5))
            Parameter_array_SGC120_R3(339, 0) = CUShort(frmGovernor.udGenDither.Value * Parameter_array_SGC120_R3(339, 5))
            Parameter_array_SGC120_R3(340, 0) = CUShort(frmGovernor.udGenGSTrigger.Value * Parameter_array_SGC120_R3(340, 5))
            Parameter_array_SGC120_R3(341, 0) = CUShort(frmGovernor.udGenLoadFact.Value * Parameter_array_SGC120_R3(341, 5))
            Parameter_array_SGC120_R3(342, 0) = CUShort(frmGovernor.udGenUnloadFact.Value * Parameter_array_SGC120_R3(342, 5))
            Parameter_array_SGC120_R3(343, 0) = CUShort(frmGovernor.udRunSteps.Value * Parameter_array_SGC120_R3(343, 5))

            ' Resets all ten name entries to 32 spaces before any name is placed, so a shorter new
            ' name never leaves characters of an older, longer one behind.
            For Index0 = 0 To 9
                Aux_Inputs_Strings32(Index0) = "                                "
            Next

            ' strTmp works out to 0 every time. The blank entry has 32 characters, "/" gives 16.0,
            ' which becomes the Integer 16, and 16 - 16 is 0. Each name therefore starts at
            ' position 0: Remove deletes as many spaces as the name is long, and Insert puts the
            ' name in their place. "FUEL" gives "FUEL" followed by 28 spaces, keeping the entry at
            ' 32 characters.
            Dim strTmp As Integer = Aux_Inputs_Strings32(0).ToString.Length / 2
            strTmp = 16 - strTmp
            ' A name longer than 32 characters makes Remove throw ArgumentOutOfRangeException,
            ' which reaches the Catch and returns False. An empty name removes nothing and leaves
            ' the 32 spaces.
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Remove(strTmp, DigitalInputs.tbDIAName.Text.Length)
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Insert(strTmp, DigitalInputs.tbDIAName.Text)

            ' Entries 1–4 take the names of digital inputs B to E, using the same left-aligned
            ' padding.
            strTmp = Aux_Inputs_Strings32(1).ToString.Length / 2
            strTmp = 16 - strTmp
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Remove(strTmp, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Insert(strTmp, DigitalInputs.tbDIBName.Text)

            strTmp = Aux_Inputs_Strings32(2).ToString.Length / 2
            strTmp = 16 - strTmp
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Remove(strTmp, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Insert(strTmp, DigitalInputs.tbDICName.Text)

            strTmp = Aux_Inputs_Strings32(3).ToString.Length / 2
            strTmp = 16 - strTmp
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Remove(strTmp, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Insert(strTmp, DigitalInputs.tbDIDName.Text)

            strTmp = Aux_Inputs_Strings32(4).ToString.Length / 2
            strTmp = 16 - strTmp
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Remove(strTmp, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Insert(strTmp, DigitalInputs.tbDIEName.Text)

            strTmp = Aux_Inputs_Strings32(5).ToString.Length / 2
            strTmp = 16 - strTmp
            ' Entries 5–8 take names from the sensor screen: input F, the engine-temperature
            ' input, input H and the S4 input.
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Remove(strTmp, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Insert(strTmp, InputSensorCalib.tbDIFName.Text)

            strTmp = Aux_Inputs_Strings32(6).ToString.Length / 2
            strTmp = 16 - strTmp
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Remove(strTmp, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Insert(strTmp, InputSensorCalib.tbEngTempDIName.Text)

            strTmp = Aux_Inputs_Strings32(7).ToString.Length / 2
            strTmp = 16 - strTmp
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Remove(strTmp, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Insert(strTmp, InputSensorCalib.tbDIHName.Text)

            strTmp = Aux_Inputs_Strings32(8).ToString.Length / 2
            strTmp = 16 - strTmp
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Remove(strTmp, InputSensorCalib.tbS4DigitalInputName.Text.Length)
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Insert(strTmp, InputSensorCalib.tbS4DigitalInputName.Text)

            strTmp = Aux_Inputs_Strings32(9).ToString.Length / 2
            strTmp = 16 - strTmp
            ' Entry 9 holds the profile id text from the module screen, padded to 32 characters
            ' the same way.
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Remove(strTmp, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Insert(strTmp, frmModule.tbProfileId.Text)

        Catch ex As Exception
            Return False
        End Try

        ' Reached only after every row and all ten names have been written.
        Return True
    End Function

End Module
