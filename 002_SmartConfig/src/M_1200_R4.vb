' Copies the settings entered on the model's configuration forms into column 0 of
' Parameter_array_1_24, and builds the fixed-width name strings in Aux_Inputs_Strings.
' FinaliseConfiguration_1_24 reads each control in turn and turns it into a whole number. For
' scaled quantities it multiplies the entry by the factor already held in column 5 of the same or
' a related row, so column 5 must be filled before the call. Rows are written in place as the
' method goes, so a failure part way through leaves earlier rows updated and later rows at their
' old values. Every exception raised inside the Try becomes a False result.
Partial Module M_1200_R4
    ' Output source texts of this model: they get no contents here, as in its sibling revisions.
    Friend Output_Source1_24() As String = CType(myDefinitions.Output_Source1_2.Clone(), String())

    ''' <summary>
    ''' Returns True once every array row and all nine name slots are written. It returns False at
    ''' the first step that throws, for example a combo box with nothing selected, calibration text
    ''' that does not parse, a scaled value outside the target integer range, or a name longer than
    ''' 20 characters.
    ''' </summary>
    Public Function FinaliseConfiguration_1_24() As Boolean

        ' Walks the nine name slots 0 to 8 in the loop that resets them.
        Dim slotIndex As UShort
        ' Holds the insertion column computed for each name slot.
        Dim temp As Integer

        Try
            ' Scratch values for the two schedulers; each is rebuilt from the controls before it
            ' is stored.
            Dim SchedDuration1 As Integer = 0
            Dim SchedStartTimeHrMin As Integer = 0
            Dim SchedDuration2 As Integer = 0
            Dim SchedStartTimeHrMin2 As Integer = 0

            ' SelectedIndex stores the list position, not the displayed text, so reordering a
            ' combo box's items changes the code stored for the same choice.
            Parameter_array_1_24(0, 0) = frmModule.cbPowerOnMode.SelectedIndex
            ' CheckState converts to 0 for Unchecked, 1 for Checked and 2 for Indeterminate, so a
            ' tri-state box can store 2.
            Parameter_array_1_24(1, 0) = CUShort(frmModule.chPowerOnLampTest.CheckState)
            Parameter_array_1_24(2, 0) = CUShort(frmModule.chDeepSleepEn.CheckState)
            Parameter_array_1_24(3, 0) = CUShort(frmModule.chHistogramEn.CheckState)
            Parameter_array_1_24(4, 0) = CUShort(frmModule.chAutoClearWarningEnable.CheckState)
            Parameter_array_1_24(5, 0) = frmModule.cbLanguage.SelectedIndex
            ' CShort keeps negative values, unlike the CUShort used for most rows; a value outside
            ' -32768 to 32767 throws and the method returns False.
            Parameter_array_1_24(6, 0) = CShort(frmModule.udContrast.Value)
            Parameter_array_1_24(7, 0) = CUShort(frmModule.chPowerSaveMode.CheckState)
            Parameter_array_1_24(8, 0) = frmModule.cbCommMode.SelectedIndex
            ' Val reads leading numeric characters and ignores the rest, so "12x" gives 12 and
            ' empty or non-numeric text gives 0 instead of throwing; CInt then rounds any
            ' fraction.
            Parameter_array_1_24(9, 0) = CInt(Val(frmModule.udMBSlave.Text))
            Parameter_array_1_24(10, 0) = frmModule.cbMBBaudrate.SelectedIndex
            Parameter_array_1_24(11, 0) = frmModule.cbParityBit.SelectedIndex
            Parameter_array_1_24(12, 0) = CUShort(frmModule.cbSchedEnable1.CheckState)
            Parameter_array_1_24(13, 0) = frmModule.cbShedOccur1.SelectedIndex
            ' Row 14 means one of two things, chosen by the occurrence index in row 13. When that
            ' index is 1 it holds the weekday list position, otherwise the day of month, so a
            ' reader of row 14 must check row 13 first.
            If Parameter_array_1_24(13, 0) = 1 Then
                Parameter_array_1_24(14, 0) = frmModule.cbSchedulerWeekDay1.SelectedIndex
            Else : Parameter_array_1_24(14, 0) = CUShort(frmModule.udSchedulerMonthDay1.Value)
            End If
            ' The start time is packed as hours times 100 plus minutes, so 14:30 becomes 1430; the
            ' largest value, 2359, fits in CUShort.
            SchedStartTimeHrMin = (frmModule.dtpSchedulerStartTime1.Value.Hour * 100) + frmModule.dtpSchedulerStartTime1.Value.Minute
            ' The duration uses the same packing, so 2 hours 15 minutes becomes 215. The Decimal
            ' result is narrowed to Integer here and to UShort in row 16, where a value above
            ' 65535 throws.
            SchedDuration1 = ((frmModule.udSchedDurationHrs1.Value * 100) + frmModule.udSchedDurationMins1.Value)
            Parameter_array_1_24(15, 0) = CUShort(SchedStartTimeHrMin)
            Parameter_array_1_24(16, 0) = CUShort(SchedDuration1)
            Parameter_array_1_24(17, 0) = CUShort(frmModule.chSchdLoadEn1.CheckState)

            ' The second scheduler repeats the layout of array rows 12 to 17 in rows 18 to 23,
            ' with the same encodings.
            Parameter_array_1_24(18, 0) = CUShort(frmModule.cbSchedEnable2.CheckState)
            Parameter_array_1_24(19, 0) = frmModule.cbShedOccur2.SelectedIndex
            ' Same choice as for row 14: row 20 holds a weekday position when row 19 is 1,
            ' otherwise a day of month.
            If Parameter_array_1_24(19, 0) = 1 Then
                Parameter_array_1_24(20, 0) = frmModule.cbSchedulerWeekDay2.SelectedIndex
            Else : Parameter_array_1_24(20, 0) = CUShort(frmModule.udSchedulerMonthDay2.Value)
            End If
            SchedStartTimeHrMin2 = (frmModule.dtpSchedulerStartTime2.Value.Hour * 100) + frmModule.dtpSchedulerStartTime2.Value.Minute
            SchedDuration2 = ((frmModule.udSchedDurationHrs2.Value * 100) + frmModule.udSchedDurationMins2.Value)
            Parameter_array_1_24(21, 0) = CUShort(SchedStartTimeHrMin2)
            Parameter_array_1_24(22, 0) = CUShort(SchedDuration2)
            Parameter_array_1_24(23, 0) = CUShort(frmModule.chSchdLoadEn2.CheckState)
            ' Cyclic mode is a flag; its off and on durations follow in rows 25 and 26.
            Parameter_array_1_24(24, 0) = CUShort(frmModule.cbCyclicDGMode.CheckState)
            ' Each scaled row multiplies the entry by the factor in column 5 of that row, so a
            ' factor of 10 turns 2.5 into 25. CShort rounds the Decimal product with banker's
            ' rounding, so 2.25 times 10, which is 22.5, becomes 22.
            Parameter_array_1_24(25, 0) = CShort(frmModule.udCyclicDGModeOff.Value * Parameter_array_1_24(25, 5))
            Parameter_array_1_24(26, 0) = CShort(frmModule.udCyclicDGModeOn.Value * Parameter_array_1_24(26, 5))
            'AUX INPUT configuration (parameters 27 - 51)
            Parameter_array_1_24(27, 0) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 3)
            ' Array rows 27 to 51 repeat five fields per input for inputs A to E: source,
            ' polarity, action, activation and delay.
            Parameter_array_1_24(28, 0) = DigitalInputs.cbDIAPolarity.SelectedIndex
            Parameter_array_1_24(29, 0) = DigitalInputs.cbDIAAction.SelectedIndex
            Parameter_array_1_24(30, 0) = DigitalInputs.cbDIAActiv.SelectedIndex
            ' CDec makes the whole product Decimal before CUShort rounds it to a whole number; a
            ' negative product or one above 65535 throws.
            Parameter_array_1_24(31, 0) = CUShort(DigitalInputs.udDIADelay.Value * CDec(Parameter_array_1_24(31, 5)))
            Parameter_array_1_24(32, 0) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 3)
            Parameter_array_1_24(33, 0) = DigitalInputs.cbDIBPolarity.SelectedIndex
            Parameter_array_1_24(34, 0) = DigitalInputs.cbDIBAction.SelectedIndex
            Parameter_array_1_24(35, 0) = DigitalInputs.cbDIBActiv.SelectedIndex
            Parameter_array_1_24(36, 0) = CUShort(DigitalInputs.udDIBDelay.Value * CDec(Parameter_array_1_24(36, 5)))
            Parameter_array_1_24(37, 0) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 3)
            Parameter_array_1_24(38, 0) = DigitalInputs.cbDICPolarity.SelectedIndex
            Parameter_array_1_24(39, 0) = DigitalInputs.cbDICAction.SelectedIndex
            Parameter_array_1_24(40, 0) = DigitalInputs.cbDICActiv.SelectedIndex
            Parameter_array_1_24(41, 0) = CUShort(DigitalInputs.udDICDelay.Value * CDec(Parameter_array_1_24(41, 5)))
            Parameter_array_1_24(42, 0) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 3)
            Parameter_array_1_24(43, 0) = DigitalInputs.cbDIDPolarity.SelectedIndex
            Parameter_array_1_24(44, 0) = DigitalInputs.cbDIDAction.SelectedIndex
            Parameter_array_1_24(45, 0) = DigitalInputs.cbDIDActiv.SelectedIndex
            Parameter_array_1_24(46, 0) = CUShort(DigitalInputs.udDIDDelay.Value * CDec(Parameter_array_1_24(46, 5)))
            Parameter_array_1_24(47, 0) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 3)
            Parameter_array_1_24(48, 0) = DigitalInputs.cbDIEPolarity.SelectedIndex
            Parameter_array_1_24(49, 0) = DigitalInputs.cbDIEAction.SelectedIndex
            Parameter_array_1_24(50, 0) = DigitalInputs.cbDIEActiv.SelectedIndex
            Parameter_array_1_24(51, 0) = CUShort(DigitalInputs.udDIEDelay.Value * CDec(Parameter_array_1_24(51, 5)))

            'SENSOR input configuration (parameters (52 - 128))
            'ENGINE TEMPERATURE INPUT (parameters 52 - 57)
            Parameter_array_1_24(53, 0) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 3)
            Parameter_array_1_24(54, 0) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
            Parameter_array_1_24(55, 0) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex
            Parameter_array_1_24(56, 0) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
            Parameter_array_1_24(57, 0) = CUShort(InputSensorCalib.udEngineTempDIDelay.Value * CDec(Parameter_array_1_24(57, 5)))

            ' ANALOG sensor input set to D is set to digital
            Parameter_array_1_24(84, 0) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 3) ' DIH source
            Parameter_array_1_24(85, 0) = InputSensorCalib.cbDIHPolarity.SelectedIndex ' DIH polarity
            Parameter_array_1_24(86, 0) = InputSensorCalib.cbDIHAction.SelectedIndex ' DIH action
            Parameter_array_1_24(87, 0) = InputSensorCalib.cbDIHActiv.SelectedIndex ' DIH activation
            ' The factor is multiplied here without CDec, so the type of the product follows the
            ' declared type of column 5 rather than being forced to Decimal.
            Parameter_array_1_24(88, 0) = CUShort(InputSensorCalib.udDIHDelay.Value * Parameter_array_1_24(88, 5)) ' DIH delay 

            ' Array rows 119 to 123 are the third five-field block; row 118 holds its source
            ' resource.
            Parameter_array_1_24(119, 0) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 3)
            Parameter_array_1_24(120, 0) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
            Parameter_array_1_24(121, 0) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
            Parameter_array_1_24(122, 0) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
            Parameter_array_1_24(123, 0) = CUShort(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_1_24(123, 5))

            ' Sensor source resources
            Parameter_array_1_24(52, 0) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex  ' source resource 
            Parameter_array_1_24(83, 0) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex  ' source resource 
            Parameter_array_1_24(118, 0) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex  ' source resource 

            ' Array rows 58 to 62 hold the enable flags, scaled shutdown and warning thresholds
            ' and the circuit-fault action, each threshold using its own row's column 5 factor.
            Parameter_array_1_24(58, 0) = CUShort(InputSensorCalib.chEngineTempShutdownEnable.CheckState)
            Parameter_array_1_24(59, 0) = CUShort(InputSensorCalib.udEngineTempShutdownThreshold.Value * Parameter_array_1_24(59, 5))
            Parameter_array_1_24(60, 0) = CUShort(InputSensorCalib.chEngineTempWarningEnable.CheckState)
            Parameter_array_1_24(61, 0) = CUShort(InputSensorCalib.udEngineTempWarningThreshold.Value * Parameter_array_1_24(61, 5))
            Parameter_array_1_24(62, 0) = InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex

            'system sensor fuel level input
            Parameter_array_1_24(89, 0) = CUShort(InputSensorCalib.chFlsShutdownEnable.CheckState)
            Parameter_array_1_24(90, 0) = CUShort(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_1_24(90, 5))
            Parameter_array_1_24(91, 0) = CUShort(InputSensorCalib.chFlsWarningEnable.CheckState)
            Parameter_array_1_24(92, 0) = CUShort(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_1_24(92, 5))

            ' If the scaled capacity exceeds 65535, CUShort throws and the whole call returns
            ' False.
            Parameter_array_1_24(93, 0) = CUShort(InputSensorCalib.udFuelCap.Value * Parameter_array_1_24(93, 5))
            Parameter_array_1_24(94, 0) = CUShort(InputSensorCalib.chFuelTheftAlarm.CheckState)
            Parameter_array_1_24(95, 0) = CUShort(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_1_24(95, 5))
            Parameter_array_1_24(96, 0) = InputSensorCalib.cbFuelAction.SelectedIndex
            Parameter_array_1_24(97, 0) = InputSensorCalib.cbFlsReference.SelectedIndex

            'system sensor lop input
            Parameter_array_1_24(124, 0) = CUShort(InputSensorCalib.chLOPShutDownEnable.CheckState)
            Parameter_array_1_24(125, 0) = CUShort(InputSensorCalib.udLOPShutDownThreshold.Value * Parameter_array_1_24(125, 5))
            Parameter_array_1_24(126, 0) = CUShort(InputSensorCalib.chLOPLevelWarningEnable.CheckState)
            Parameter_array_1_24(127, 0) = CUShort(InputSensorCalib.udLOPWarningThreshold.Value * Parameter_array_1_24(127, 5))
            Parameter_array_1_24(128, 0) = InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex

            ' Declared outside the loop, so the For statement below reuses this variable.
            Dim i As Integer = 0

            'RESISTIVE inputs lop, temperature and fuel
            For i = 0 To 9
                ' Each pass writes one calibration point for three curves: x to one row and y to
                ' the next. Ten passes fill array rows 129 to 148, 63 to 82 and 98 to 117; i = 3,
                ' for example, writes rows 135/136, 69/70 and 104/105. Integer.Parse throws on
                ' empty text, non-numeric text or a decimal point, which returns False.
                Parameter_array_1_24(129 + (2 * i), 0) = CUShort(Integer.Parse(InputSensorCalib.tbLOPx(i).Text))
                ' Every y value of a curve is scaled by the factor of the curve's first y row
                ' (130, 64 or 99), not its own row, so one factor covers all ten points; with a
                ' factor of 10, "4.5" becomes 45.
                Parameter_array_1_24(130 + (2 * i), 0) = CUShort(Double.Parse(InputSensorCalib.tbLOPy(i).Text) * Parameter_array_1_24(130, 5))
                Parameter_array_1_24(63 + (2 * i), 0) = CUShort(Integer.Parse(InputSensorCalib.tbETx(i).Text))
                ' Temperature y values go through CShort and may be negative, while the LOP and
                ' fuel y values use CUShort, where a negative entry throws.
                Parameter_array_1_24(64 + (2 * i), 0) = CShort(Double.Parse(InputSensorCalib.tbETy(i).Text) * Parameter_array_1_24(64, 5))
                Parameter_array_1_24(98 + (2 * i), 0) = CUShort(Integer.Parse(InputSensorCalib.tbFLSx(i).Text))
                Parameter_array_1_24(99 + (2 * i), 0) = CUShort(Double.Parse(InputSensorCalib.tbFLSy(i).Text) * Parameter_array_1_24(99, 5))
            Next

            'OUTPUT Configuration
            Parameter_array_1_24(149, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 94)
            Parameter_array_1_24(150, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)
            Parameter_array_1_24(151, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 94)
            Parameter_array_1_24(152, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)
            Parameter_array_1_24(153, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 94)
            Parameter_array_1_24(154, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
            Parameter_array_1_24(155, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 94)
            Parameter_array_1_24(156, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)
            Parameter_array_1_24(157, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 94)
            Parameter_array_1_24(158, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)
            Parameter_array_1_24(159, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 94)
            Parameter_array_1_24(160, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)

            'Timers configuration
            Parameter_array_1_24(161, 0) = CUShort(frmTimers.udCrankTime.Value * CDec(Parameter_array_1_24(161, 5)))
            Parameter_array_1_24(162, 0) = CUShort(frmTimers.udCrankRest.Value * CDec(Parameter_array_1_24(162, 5)))
            Parameter_array_1_24(163, 0) = CUShort(frmTimers.udManStartDelay.Value * CDec(Parameter_array_1_24(163, 5)))
            Parameter_array_1_24(164, 0) = CUShort(frmTimers.udAutoStartDelay.Value * CDec(Parameter_array_1_24(164, 5)))
            Parameter_array_1_24(165, 0) = CUShort(frmTimers.udMonOn.Value * CDec(Parameter_array_1_24(165, 5)))
            Parameter_array_1_24(166, 0) = CUShort(frmTimers.udMainsTrans.Value * CDec(Parameter_array_1_24(166, 5)))
            Parameter_array_1_24(167, 0) = CUShort(frmTimers.udGenTrans.Value * CDec(Parameter_array_1_24(167, 5)))
            Parameter_array_1_24(168, 0) = CUShort(frmTimers.udWarmUpDelay.Value * CDec(Parameter_array_1_24(168, 5)))
            Parameter_array_1_24(169, 0) = CUShort(frmTimers.udReturnDelay.Value * CDec(Parameter_array_1_24(169, 5)))
            Parameter_array_1_24(170, 0) = CUShort(frmTimers.udCoolTime.Value * CDec(Parameter_array_1_24(170, 5)))
            Parameter_array_1_24(171, 0) = CUShort(frmTimers.udFailStop.Value * CDec(Parameter_array_1_24(171, 5)))
            Parameter_array_1_24(172, 0) = CUShort(frmTimers.udStopSol.Value * CDec(Parameter_array_1_24(172, 5)))
            Parameter_array_1_24(173, 0) = CUShort(frmTimers.udTransTime.Value * CDec(Parameter_array_1_24(173, 5)))
            Parameter_array_1_24(174, 0) = CUShort(frmTimers.udPowerSave.Value * CDec(Parameter_array_1_24(174, 5)))
            Parameter_array_1_24(175, 0) = CUShort(frmTimers.udPageDisplay.Value * CDec(Parameter_array_1_24(175, 5)))
            Parameter_array_1_24(176, 0) = CUShort(frmTimers.udDeepSleep.Value * CDec(Parameter_array_1_24(176, 5)))
            Parameter_array_1_24(177, 0) = CUShort(frmTimers.udAudAlarm.Value * CDec(Parameter_array_1_24(177, 5)))

            'Generator configuration
            If frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False Then
                ' Row 178 is set only when exactly one of the two radio buttons is checked; if
                ' neither or both are checked, the row keeps the value it held before this call.
                Parameter_array_1_24(178, 0) = 1
            ElseIf frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False Then
                Parameter_array_1_24(178, 0) = 0
            End If
            ' The pole count and AC system are stored as list positions.
            Parameter_array_1_24(179, 0) = frmGenerator.cbPoles.SelectedIndex
            Parameter_array_1_24(180, 0) = frmGenerator.cbACSys.SelectedIndex
            Parameter_array_1_24(181, 0) = CUShort(frmGenerator.udLoadVolt.Value * CDec(Parameter_array_1_24(181, 5)))
            Parameter_array_1_24(182, 0) = CUShort(frmGenerator.udLoadFreq.Value * CDec(Parameter_array_1_24(182, 5)))

            'Generator AC shutdowns (parameters 183 - 208)
            Parameter_array_1_24(183, 0) = CUShort(frmGenerator.chAltPhRevDetection.CheckState)
            Parameter_array_1_24(184, 0) = frmGenerator.cbDGPhaseRotAct.SelectedIndex
            Parameter_array_1_24(185, 0) = CUShort(frmGenerator.cbLMAutoLoadTfr.CheckState)
            Parameter_array_1_24(186, 0) = CUShort(frmGenerator.chUVShut.CheckState)
            Parameter_array_1_24(187, 0) = CUShort(frmGenerator.udUVShutTh.Value * Parameter_array_1_24(187, 5))
            Parameter_array_1_24(188, 0) = CUShort(frmGenerator.chUVWar.CheckState)
            Parameter_array_1_24(189, 0) = CUShort(frmGenerator.udUVWarTh.Value * Parameter_array_1_24(187, 5))
            Parameter_array_1_24(190, 0) = CUShort(frmGenerator.chOVShut.CheckState)
            Parameter_array_1_24(191, 0) = CUShort(frmGenerator.udOVShutTh.Value * Parameter_array_1_24(191, 5))
            Parameter_array_1_24(192, 0) = CUShort(frmGenerator.chOVWar.CheckState)
            Parameter_array_1_24(193, 0) = CUShort(frmGenerator.udOVWarTh.Value * Parameter_array_1_24(191, 5))
            Parameter_array_1_24(194, 0) = CUShort(frmGenerator.chUFShut.CheckState)
            Parameter_array_1_24(195, 0) = CUShort(frmGenerator.udUFShutTh.Value * Parameter_array_1_24(195, 5))
            Parameter_array_1_24(196, 0) = CUShort(frmGenerator.chUFWar.CheckState)
            Parameter_array_1_24(197, 0) = CUShort(frmGenerator.udUFWarTh.Value * Parameter_array_1_24(195, 5))
            Parameter_array_1_24(198, 0) = CUShort(frmGenerator.chOFShut.CheckState)
            Parameter_array_1_24(199, 0) = CUShort(frmGenerator.udOFShutTh.Value * Parameter_array_1_24(199, 5))
            Parameter_array_1_24(200, 0) = CUShort(frmGenerator.chOFWar.CheckState)
            Parameter_array_1_24(201, 0) = CUShort(frmGenerator.udOFWarTh.Value * Parameter_array_1_24(199, 5))
            ' Array rows 202 to 208 hold the CT and overcurrent settings; the action and CT
            ' location are list positions and the others are scaled.
            Parameter_array_1_24(202, 0) = CUShort(frmGenerator.udCTPri.Value * CDec(Parameter_array_1_24(202, 5)))
            Parameter_array_1_24(203, 0) = frmGenerator.cbOCAction.SelectedIndex
            Parameter_array_1_24(204, 0) = CUShort(frmGenerator.udOCTh.Value * CDec(Parameter_array_1_24(204, 5)))
            Parameter_array_1_24(205, 0) = CUShort(frmGenerator.udOCDelay.Value * CDec(Parameter_array_1_24(205, 5)))
            Parameter_array_1_24(206, 0) = CUShort(frmGenerator.udCTCalibFac.Value * CDec(Parameter_array_1_24(206, 5)))
            Parameter_array_1_24(207, 0) = frmGenerator.cbCTLocation.SelectedIndex
            Parameter_array_1_24(208, 0) = CUShort(frmGenerator.udGenRate.Value * CDec(Parameter_array_1_24(208, 5)))

            'Load-unbalance and overload
            Parameter_array_1_24(209, 0) = frmGenerator.cbOLAction.SelectedIndex
            Parameter_array_1_24(210, 0) = CUShort(frmGenerator.udLoadMonTh.Value * CDec(Parameter_array_1_24(210, 5)))
            Parameter_array_1_24(211, 0) = CUShort(frmGenerator.udOLDelay.Value * CDec(Parameter_array_1_24(211, 5)))
            Parameter_array_1_24(212, 0) = frmGenerator.cbLoadUnbalAction1.SelectedIndex
            Parameter_array_1_24(213, 0) = CUShort(frmGenerator.udLoadUnbalTh1.Value * CDec(Parameter_array_1_24(213, 5)))
            Parameter_array_1_24(214, 0) = CUShort(frmGenerator.udLoadUnbalDelay1.Value * CDec(Parameter_array_1_24(214, 5)))
            Parameter_array_1_24(215, 0) = CUShort(frmGenerator.chExtOLTripEn.CheckState)
            Parameter_array_1_24(216, 0) = CUShort(frmGenerator.udExtOLTripThresh.Value * CDec(Parameter_array_1_24(216, 5)))

            ' Mains configuration
            Parameter_array_1_24(217, 0) = CUShort(frmMains.chMainsMonEn.CheckState)
            ' Array rows 217 to 220 hold the mains enable flag, system type and phase-rotation
            ' settings. After them come triples of enable, trip and return for under-voltage,
            ' over-voltage, under-frequency and over-frequency.
            Parameter_array_1_24(218, 0) = frmMains.cbMainsSys11.SelectedIndex
            Parameter_array_1_24(219, 0) = CUShort(frmMains.cbMainsPhRevDetection.CheckState)
            Parameter_array_1_24(220, 0) = frmMains.cbMainsPhaseRotAct.SelectedIndex
            Parameter_array_1_24(221, 0) = CUShort(frmMains.chUVEnable.CheckState)
            Parameter_array_1_24(222, 0) = CUShort(frmMains.udUVTrip.Value * CDec(Parameter_array_1_24(223, 5)))
            Parameter_array_1_24(223, 0) = CUShort(frmMains.udUVReturn.Value * CDec(Parameter_array_1_24(222, 5)))
            Parameter_array_1_24(224, 0) = CUShort(frmMains.chOVEnable.CheckState)
            Parameter_array_1_24(225, 0) = CUShort(frmMains.udOVTrip.Value * CDec(Parameter_array_1_24(226, 5)))
            Parameter_array_1_24(226, 0) = CUShort(frmMains.udOVReturn.Value * CDec(Parameter_array_1_24(225, 5)))
            Parameter_array_1_24(227, 0) = CUShort(frmMains.chUFEnable.CheckState)
            Parameter_array_1_24(228, 0) = CUShort(frmMains.udUFTrip.Value * CDec(Parameter_array_1_24(229, 5)))
            Parameter_array_1_24(229, 0) = CUShort(frmMains.udUFReturn.Value * CDec(Parameter_array_1_24(228, 5)))
            Parameter_array_1_24(230, 0) = CUShort(frmMains.chOFEnable.CheckState)
            Parameter_array_1_24(231, 0) = CUShort(frmMains.udOFTrip.Value * CDec(Parameter_array_1_24(232, 5)))
            Parameter_array_1_24(232, 0) = CUShort(frmMains.udOFReturn.Value * CDec(Parameter_array_1_24(231, 5)))

            ' Engine parameters
            Parameter_array_1_24(233, 0) = CUShort(frmEngine.udStartAttempts.Value * CDec(Parameter_array_1_24(233, 5)))
            Parameter_array_1_24(234, 0) = CUShort(frmEngine.chDisOil.CheckState)
            Parameter_array_1_24(235, 0) = CUShort(frmEngine.udDisOilTh.Value * CDec(Parameter_array_1_24(235, 5)))
            Parameter_array_1_24(236, 0) = CUShort(frmEngine.chPresMonStartSwitch.CheckState)
            Parameter_array_1_24(237, 0) = CUShort(frmEngine.chPresMonStartSensor.CheckState)
            Parameter_array_1_24(238, 0) = CUShort(frmEngine.chDisOilSwitch.CheckState)
            Parameter_array_1_24(239, 0) = CUShort(frmEngine.udPresTranTime.Value * CDec(Parameter_array_1_24(239, 5)))
            Parameter_array_1_24(240, 0) = CUShort(frmEngine.udDisFreq.Value * CDec(Parameter_array_1_24(240, 5)))
            Parameter_array_1_24(241, 0) = CUShort(frmEngine.udDisSpeed.Value * CDec(Parameter_array_1_24(241, 5)))
            Parameter_array_1_24(242, 0) = CUShort(frmEngine.cbChrgAltVolten.CheckState)
            Parameter_array_1_24(243, 0) = CUShort(frmEngine.udChrgAltVoltThresh.Value * CDec(Parameter_array_1_24(243, 5)))
            ' The speed-source choice is stored as a list position, while the tooth count in row
            ' 245 is scaled like any other value.
            Parameter_array_1_24(244, 0) = frmEngine.cbEngineSpeed.SelectedIndex
            Parameter_array_1_24(245, 0) = CUShort(frmEngine.udTeeth.Value * CDec(Parameter_array_1_24(245, 5)))
            Parameter_array_1_24(246, 0) = CUShort(frmEngine.chUSShut.CheckState)
            Parameter_array_1_24(247, 0) = CUShort(frmEngine.udUSShutTh.Value * CDec(Parameter_array_1_24(247, 5)))
            Parameter_array_1_24(248, 0) = CUShort(frmEngine.udUSShutDelay.Value * CDec(Parameter_array_1_24(248, 5)))
            Parameter_array_1_24(249, 0) = CUShort(frmEngine.udOSShutTh.Value * CDec(Parameter_array_1_24(249, 5)))
            Parameter_array_1_24(250, 0) = CUShort(frmEngine.udOSShutDelay.Value * CDec(Parameter_array_1_24(250, 5)))
            Parameter_array_1_24(251, 0) = CUShort(frmEngine.udOvrSpdLmit2.Value * CDec(Parameter_array_1_24(251, 5)))
            Parameter_array_1_24(252, 0) = frmEngine.cbLowBatAction.SelectedIndex
            Parameter_array_1_24(253, 0) = CUShort(frmEngine.udLowBatTh.Value * CDec(Parameter_array_1_24(253, 5)))
            Parameter_array_1_24(254, 0) = CUShort(frmEngine.udLowBatDelay.Value * CDec(Parameter_array_1_24(254, 5)))
            Parameter_array_1_24(255, 0) = frmEngine.cbHighBatAction.SelectedIndex
            Parameter_array_1_24(256, 0) = CUShort(frmEngine.udHighBatTh.Value * CDec(Parameter_array_1_24(256, 5)))
            Parameter_array_1_24(257, 0) = CUShort(frmEngine.udHighBatDelay.Value * CDec(Parameter_array_1_24(257, 5)))
            Parameter_array_1_24(258, 0) = frmEngine.cbCAAction.SelectedIndex
            Parameter_array_1_24(259, 0) = CUShort(frmEngine.udCAFailTh.Value * CDec(Parameter_array_1_24(259, 5)))
            Parameter_array_1_24(260, 0) = CUShort(frmEngine.udCADelay.Value * CDec(Parameter_array_1_24(260, 5)))

            ' Array rows 261 to 263 hold the preheat time, a temperature enable flag and a scaled
            ' temperature.
            Parameter_array_1_24(261, 0) = CUShort(frmEngine.udPHTime.Value * CDec(Parameter_array_1_24(261, 5)))
            Parameter_array_1_24(262, 0) = CUShort(frmEngine.chPHTempEn.CheckState)
            Parameter_array_1_24(263, 0) = CUShort(frmEngine.udPHTemp.Value * CDec(Parameter_array_1_24(263, 5)))

            ' Maintanance Scheduler
            Parameter_array_1_24(264, 0) = frmMaintenance.cbMnanceAction.SelectedIndex
            ' The maintenance action is a list position and the service hours are scaled.
            Parameter_array_1_24(265, 0) = CUShort(frmMaintenance.udMnanceHrsValue.Value * CDec(Parameter_array_1_24(265, 5)))
            ' The due date is split into day, month and year, each scaled by its own column 5
            ' factor; with factors of 1 they are stored as plain numbers, and any year up to 9999
            ' fits in CUShort.
            Parameter_array_1_24(266, 0) = CUShort((frmMaintenance.dpMnanceSerDueDate.Value.Day) * Parameter_array_1_24(266, 5))
            Parameter_array_1_24(267, 0) = CUShort((frmMaintenance.dpMnanceSerDueDate.Value.Month) * Parameter_array_1_24(267, 5))
            Parameter_array_1_24(268, 0) = CUShort((frmMaintenance.dpMnanceSerDueDate.Value.Year) * Parameter_array_1_24(268, 5))

            'Governor configuration(parameters 269 - 295)
            Parameter_array_1_24(269, 0) = frmGovernor.cbGovActApp.SelectedIndex
            ' Array rows 269 to 295 hold the governor settings. Gains, dither and load factors are
            ' scaled so fractional values become whole numbers: a Kp of 1.25 with a factor of 100
            ' stores 125.
            Parameter_array_1_24(270, 0) = CUShort(frmGovernor.udActSpeed1.Value * CDec(Parameter_array_1_24(270, 5)))
            Parameter_array_1_24(271, 0) = frmGovernor.cbActDir1.SelectedIndex
            Parameter_array_1_24(272, 0) = CUShort(frmGovernor.udCrankBoost1.Value * CDec(Parameter_array_1_24(272, 5)))
            Parameter_array_1_24(273, 0) = CUShort(frmGovernor.udInitLowSpdDelay.Value * CDec(Parameter_array_1_24(273, 5)))
            Parameter_array_1_24(274, 0) = CUShort(frmGovernor.udInitLowSpd.Value * CDec(Parameter_array_1_24(274, 5)))
            Parameter_array_1_24(275, 0) = CUShort(frmGovernor.udPidTrigSpd.Value * CDec(Parameter_array_1_24(275, 5)))
            Parameter_array_1_24(276, 0) = CUShort(frmGovernor.udRampUpTime.Value * CDec(Parameter_array_1_24(276, 5)))
            Parameter_array_1_24(277, 0) = frmGovernor.cbSetSpeedSel1.SelectedIndex
            Parameter_array_1_24(278, 0) = CUShort(frmGovernor.udDroop1.Value * CDec(Parameter_array_1_24(278, 5)))
            Parameter_array_1_24(279, 0) = CUShort(frmGovernor.udGenSetSpeed.Value * CDec(Parameter_array_1_24(279, 5)))
            Parameter_array_1_24(280, 0) = CUShort(frmGovernor.udGenPIDKp.Value * CDec(Parameter_array_1_24(280, 5)))
            Parameter_array_1_24(281, 0) = CUShort(frmGovernor.udGenPIDKi.Value * CDec(Parameter_array_1_24(281, 5)))
            Parameter_array_1_24(282, 0) = CUShort(frmGovernor.udGenPIDKd.Value * CDec(Parameter_array_1_24(282, 5)))
            Parameter_array_1_24(283, 0) = CUShort(frmGovernor.udGenDither.Value * CDec(Parameter_array_1_24(283, 5)))
            Parameter_array_1_24(284, 0) = CUShort(frmGovernor.udGenGSTrigger.Value * CDec(Parameter_array_1_24(284, 5)))
            Parameter_array_1_24(285, 0) = CUShort(frmGovernor.udGenLoadFact.Value * CDec(Parameter_array_1_24(285, 5)))
            Parameter_array_1_24(286, 0) = CUShort(frmGovernor.udGenUnloadFact.Value * CDec(Parameter_array_1_24(286, 5)))
            Parameter_array_1_24(287, 0) = CUShort(frmGovernor.udEngSetSpeed.Value * CDec(Parameter_array_1_24(287, 5)))
            Parameter_array_1_24(288, 0) = CUShort(frmGovernor.udEngPIDKp.Value * CDec(Parameter_array_1_24(288, 5)))
            Parameter_array_1_24(289, 0) = CUShort(frmGovernor.udEngPIDKi.Value * CDec(Parameter_array_1_24(289, 5)))
            Parameter_array_1_24(290, 0) = CUShort(frmGovernor.udEngPIDKd.Value * CDec(Parameter_array_1_24(290, 5)))
            Parameter_array_1_24(291, 0) = CUShort(frmGovernor.udEngDither.Value * CDec(Parameter_array_1_24(291, 5)))
            Parameter_array_1_24(292, 0) = CUShort(frmGovernor.udEngGSTrigger.Value * CDec(Parameter_array_1_24(292, 5)))
            Parameter_array_1_24(293, 0) = CUShort(frmGovernor.udEngLoadFact.Value * CDec(Parameter_array_1_24(293, 5)))
            Parameter_array_1_24(294, 0) = CUShort(frmGovernor.udEngUnloadFact.Value * CDec(Parameter_array_1_24(294, 5)))
            Parameter_array_1_24(295, 0) = CUShort(frmGovernor.udRunSteps.Value * CDec(Parameter_array_1_24(295, 5)))

            For slotIndex = 0 To 8
                ' All nine slots are reset to 20 spaces first, so no text from an earlier call
                ' survives. Aux_Inputs_Strings needs at least nine elements or this line throws.
                Aux_Inputs_Strings(slotIndex) = "                    "
            Next

            ' For a 20-space slot, Length / 2 is 10 and 10 - 10 leaves temp at 0, so each name is
            ' placed at the start of its slot.
            temp = CInt(Aux_Inputs_Strings(0).ToString.Length / 2)
            temp = 10 - temp
            ' Removing exactly the name's length before inserting it keeps the slot 20 characters
            ' long: "FUEL" becomes "FUEL" followed by 16 spaces. A name longer than 20 characters
            ' makes Remove throw, and the method returns False.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(temp, DigitalInputs.tbDIAName.Text.Length) ' Remove as many characters as the new text has from the start index
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(temp, DigitalInputs.tbDIAName.Text) ' Insert the new text in the place of the old text

            ' Slots 0 to 4 take the names of inputs A to E from DigitalInputs, and each is padded
            ' the same way as slot 0.
            temp = CInt(Aux_Inputs_Strings(1).ToString.Length / 2)
            temp = 10 - temp
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(temp, DigitalInputs.tbDIBName.Text.Length) ' Remove as many characters as the new text has from the start index
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(temp, DigitalInputs.tbDIBName.Text) ' Insert the new text in the place of the old text

            temp = CInt(Aux_Inputs_Strings(2).ToString.Length / 2)
            temp = 10 - temp
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(temp, DigitalInputs.tbDICName.Text.Length) ' Remove as many characters as the new text has from the start index
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(temp, DigitalInputs.tbDICName.Text) ' Insert the new text in the place of the old text

            temp = CInt(Aux_Inputs_Strings(3).ToString.Length / 2)
            temp = 10 - temp
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(temp, DigitalInputs.tbDIDName.Text.Length) ' Remove as many characters as the new text has from the start index
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(temp, DigitalInputs.tbDIDName.Text) ' Insert the new text in the place of the old text

            temp = CInt(Aux_Inputs_Strings(4).ToString.Length / 2)
            temp = 10 - temp
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(temp, DigitalInputs.tbDIEName.Text.Length) ' Remove as many characters as the new text has from the start index
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(temp, DigitalInputs.tbDIEName.Text) ' Insert the new text in the place of the old text

            temp = CInt(Aux_Inputs_Strings(5).ToString.Length / 2)
            temp = 10 - temp
            ' Slots 5 to 7 take their names from InputSensorCalib and are left-aligned and padded
            ' the same way.
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(temp, InputSensorCalib.tbDIFName.Text.Length) ' Remove as many characters as the new text has from the start index
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(temp, InputSensorCalib.tbDIFName.Text) ' Insert the new text in the place of the old text

            temp = CInt(Aux_Inputs_Strings(6).ToString.Length / 2)
            temp = 10 - temp
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(temp, InputSensorCalib.tbEngTempDIName.Text.Length) ' Remove as many characters as the new text has from the start index
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(temp, InputSensorCalib.tbEngTempDIName.Text) ' Insert the new text in the place of the old text

            temp = CInt(Aux_Inputs_Strings(7).ToString.Length / 2)
            temp = 10 - temp
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(temp, InputSensorCalib.tbDIHName.Text.Length) ' Remove as many characters as the new text has from the start index
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(temp, InputSensorCalib.tbDIHName.Text) ' Insert the new text in the place of the old text

            temp = CInt(Aux_Inputs_Strings(8).ToString.Length / 2)
            temp = 10 - temp
            ' Slot 8 holds the profile ID from frmModule, padded like the input names.
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(temp, frmModule.tbProfileId.Text.Length) ' Remove as many characters as the new text has from the start index
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(temp, frmModule.tbProfileId.Text) ' Insert the new text in the place of the old text
            ' Reached only after every array row and all nine slots have been written.
            Return True

        Catch ex As Exception
            ' A missing selection, a parse error, a conversion overflow or a string-range error
            ' all end here. Rows written before the failure keep their new values, so False means
            ' the array may be partly updated.
            Return False
        End Try

    End Function
End Module
