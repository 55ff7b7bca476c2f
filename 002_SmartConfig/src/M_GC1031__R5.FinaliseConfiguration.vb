' Copies the settings shown across several configuration forms into column 0 of the shared
' two-dimensional Parameter_array_GC1031_R5, and rebuilds the ten padded name strings in
' Aux_Inputs_Strings. Each row index stands for one setting, and the rows are filled in groups per
' form: module, schedule, digital inputs, sensors, outputs, timers, generator, mains, engine,
' maintenance and governor. Most numeric values are multiplied by a factor that is read from
' column 5 of the array, so column 5 must already be populated before this runs. The function
' returns True once every row and string is written, and False if any read, parse or conversion
' throws; rows written before the failure keep their new values.
Partial Module M_GC1031__R5

    ''' <summary>
    ''' The result is only a success flag with no reason given. Callers should treat False as
    ''' meaning that column 0 may be partly updated, not as meaning it is unchanged.
    ''' </summary>
    Function FinaliseConfiguration_GC1031_R5() As Boolean

        Try

            Dim i, cnt As Integer

            Dim EventStartHour, EventStartMin, EventDay As Integer

            Dim Event1StartHour, Event1StartMin, Event1Day As Integer
            Dim Event2StartHour, Event2StartMin, Event2Day As Integer


            ' saving part  

            Parameter_array_GC1031_R5(0, 0) = frmModule.cbPowerOnMode.SelectedIndex
            ' A CheckState converts to its enum value: 0 when unchecked, 1 when checked and 2 when
            ' indeterminate. Every check box row below is stored the same way.
            Parameter_array_GC1031_R5(1, 0) = Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)
            Parameter_array_GC1031_R5(2, 0) = Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState)
            Parameter_array_GC1031_R5(3, 0) = Convert.ToUInt16(frmModule.chHistogramEn.CheckState)
            Parameter_array_GC1031_R5(4, 0) = Convert.ToUInt16(frmModule.chAutoClearWarningEnable.CheckState)
            Parameter_array_GC1031_R5(5, 0) = frmModule.cbLanguage.SelectedIndex
            ' Contrast is stored through a signed 16-bit conversion, unlike the unsigned
            ' conversions used for most other numeric rows. A Decimal outside the Int16 range
            ' throws, which makes the function return False.
            Parameter_array_GC1031_R5(6, 0) = Convert.ToInt16(frmModule.udContrast.Value)
            Parameter_array_GC1031_R5(7, 0) = Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)

            Parameter_array_GC1031_R5(8, 0) = frmModule.cbCommMode.SelectedIndex
            ' Val reads only the leading numeric part of the text and gives 0 for text that is not
            ' numeric, so this row cannot throw. That differs from the Int32.Parse calls further
            ' down, which do throw.
            Parameter_array_GC1031_R5(9, 0) = Val(frmModule.udMBSlave.Text)

            Parameter_array_GC1031_R5(NumberOfAuxiliaryStings1X, 0) = frmModule.cbMBBaudrate.SelectedIndex
            Parameter_array_GC1031_R5(11, 0) = frmModule.cbParityBit.SelectedIndex
            Parameter_array_GC1031_R5(12, 0) = frmModule.cbexOption.SelectedIndex


            Parameter_array_GC1031_R5(13, 0) = frmModule.cbCycl.SelectedIndex

            ' The occurrence value is taken from the text of the selected item through
            ' GetIntegerFromString, not from its index. If nothing is selected, SelectedItem is
            ' Nothing, the ToString call throws, and the function returns False.
            Parameter_array_GC1031_R5(14, 0) = GetIntegerFromString(frmModule.cbEvOcc.SelectedItem.ToString, 200)
            ' When the first occurrence entry is chosen, the day comes from the cbEvDay list
            ' index. For any other entry, it comes from the numeric ndEvDay control.
            If frmModule.cbEvOcc.SelectedIndex = 0 Then
                Parameter_array_GC1031_R5(15, 0) = frmModule.cbEvDay.SelectedIndex
            Else
                Parameter_array_GC1031_R5(15, 0) = Convert.ToUInt16(frmModule.ndEvDay.Value)
            End If

            ' The start time is packed as hour times 100 plus minutes. For example, 14:30 gives
            ' 1400 + 30 = 1430, and 00:05 gives 5. The two later event times in rows 20 and 23 use
            ' the same packing.
            EventStartHour = frmModule.dpStart.Value.Hour * 100
            EventStartMin = frmModule.dpStart.Value.Minute

            EventDay = EventStartHour + EventStartMin
            Parameter_array_GC1031_R5(16, 0) = Convert.ToUInt16(EventDay)

            Parameter_array_GC1031_R5(17, 0) = frmModule.cb45minBO.SelectedIndex

            Parameter_array_GC1031_R5(18, 0) = frmModule.cbEvMon1.SelectedIndex
            Parameter_array_GC1031_R5(19, 0) = Convert.ToUInt16(frmModule.ndEvDay1.Value)

            Event1StartHour = frmModule.dpEvStart1.Value.Hour * 100
            Event1StartMin = frmModule.dpEvStart1.Value.Minute
            Event1Day = Event1StartHour + Event1StartMin
            Parameter_array_GC1031_R5(20, 0) = Convert.ToUInt16(Event1Day)

            Parameter_array_GC1031_R5(21, 0) = frmModule.cbEvMon2.SelectedIndex
            Parameter_array_GC1031_R5(22, 0) = Convert.ToUInt16(frmModule.ndEvDay2.Value)

            Event2StartHour = frmModule.dpEvStart2.Value.Hour * 100
            Event2StartMin = frmModule.dpEvStart2.Value.Minute
            Event2Day = Event2StartHour + Event2StartMin
            Parameter_array_GC1031_R5(23, 0) = Convert.ToUInt16(Event2Day)

            Parameter_array_GC1031_R5(24, 0) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 23)
            Parameter_array_GC1031_R5(25, 0) = DigitalInputs.cbDIAPolarity.SelectedIndex
            Parameter_array_GC1031_R5(26, 0) = DigitalInputs.cbDIAAction.SelectedIndex
            Parameter_array_GC1031_R5(27, 0) = DigitalInputs.cbDIAActiv.SelectedIndex
            ' Each delay is multiplied by the factor held in column 5 of its own row before the
            ' unsigned conversion. With a factor of 10, a delay of 2.5 is stored as 25.
            ' Convert.ToUInt16 rounds a Decimal to the nearest whole number and throws on negative
            ' or too-large results.
            Parameter_array_GC1031_R5(28, 0) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * Parameter_array_GC1031_R5(28, 5))

            Parameter_array_GC1031_R5(29, 0) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 23)
            Parameter_array_GC1031_R5(30, 0) = DigitalInputs.cbDIBPolarity.SelectedIndex
            Parameter_array_GC1031_R5(31, 0) = DigitalInputs.cbDIBAction.SelectedIndex
            Parameter_array_GC1031_R5(32, 0) = DigitalInputs.cbDIBActiv.SelectedIndex
            Parameter_array_GC1031_R5(33, 0) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * Parameter_array_GC1031_R5(33, 5))

            Parameter_array_GC1031_R5(34, 0) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 23)
            Parameter_array_GC1031_R5(35, 0) = DigitalInputs.cbDICPolarity.SelectedIndex
            Parameter_array_GC1031_R5(36, 0) = DigitalInputs.cbDICAction.SelectedIndex
            Parameter_array_GC1031_R5(37, 0) = DigitalInputs.cbDICActiv.SelectedIndex
            Parameter_array_GC1031_R5(38, 0) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * Parameter_array_GC1031_R5(38, 5))

            Parameter_array_GC1031_R5(39, 0) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 23)
            Parameter_array_GC1031_R5(40, 0) = DigitalInputs.cbDIDPolarity.SelectedIndex
            Parameter_array_GC1031_R5(41, 0) = DigitalInputs.cbDIDAction.SelectedIndex
            Parameter_array_GC1031_R5(42, 0) = DigitalInputs.cbDIDActiv.SelectedIndex
            Parameter_array_GC1031_R5(43, 0) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * Parameter_array_GC1031_R5(43, 5))

            Parameter_array_GC1031_R5(44, 0) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 23)
            Parameter_array_GC1031_R5(45, 0) = DigitalInputs.cbDIEPolarity.SelectedIndex
            Parameter_array_GC1031_R5(46, 0) = DigitalInputs.cbDIEAction.SelectedIndex
            Parameter_array_GC1031_R5(47, 0) = DigitalInputs.cbDIEActiv.SelectedIndex
            Parameter_array_GC1031_R5(48, 0) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * Parameter_array_GC1031_R5(48, 5))

            ' Rows 50 to 54 follow the same five-row layout as the digital inputs A to E: source,
            ' polarity, action, activation and scaled delay. They hold the digital-input settings
            ' of the engine temperature sensor.
            Parameter_array_GC1031_R5(50, 0) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 23)
            Parameter_array_GC1031_R5(51, 0) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
            Parameter_array_GC1031_R5(52, 0) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex
            Parameter_array_GC1031_R5(53, 0) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
            Parameter_array_GC1031_R5(54, 0) = Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_GC1031_R5(54, 5))

            ' Rows 77 to 81 and, further down, rows 112 to 116 repeat the five-row digital-input
            ' layout for two more sensor inputs.
            Parameter_array_GC1031_R5(77, 0) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 23)
            Parameter_array_GC1031_R5(78, 0) = InputSensorCalib.cbDIHPolarity.SelectedIndex
            Parameter_array_GC1031_R5(79, 0) = InputSensorCalib.cbDIHAction.SelectedIndex
            Parameter_array_GC1031_R5(80, 0) = InputSensorCalib.cbDIHActiv.SelectedIndex
            Parameter_array_GC1031_R5(81, 0) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * Parameter_array_GC1031_R5(81, 5))

            Parameter_array_GC1031_R5(112, 0) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 23)
            Parameter_array_GC1031_R5(113, 0) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
            Parameter_array_GC1031_R5(114, 0) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
            Parameter_array_GC1031_R5(115, 0) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
            Parameter_array_GC1031_R5(116, 0) = Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_GC1031_R5(116, 5))

            ' The source selectors sit in the row just before each sensor's digital-input block:
            ' 49, 76 and 111. Each sensor's settings and calibration table then follow in the rows
            ' after it.
            Parameter_array_GC1031_R5(49, 0) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex
            Parameter_array_GC1031_R5(76, 0) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex
            Parameter_array_GC1031_R5(111, 0) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex
            Parameter_array_GC1031_R5(55, 0) = InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex
            Parameter_array_GC1031_R5(82, 0) = Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState)
            ' Each threshold is scaled by the column 5 factor of its own row. Capacity and theft
            ' threshold are handled the same way.
            Parameter_array_GC1031_R5(83, 0) = Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_GC1031_R5(83, 5))
            Parameter_array_GC1031_R5(84, 0) = Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState)
            Parameter_array_GC1031_R5(85, 0) = Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_GC1031_R5(85, 5))

            Parameter_array_GC1031_R5(86, 0) = Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * Parameter_array_GC1031_R5(86, 5))
            Parameter_array_GC1031_R5(87, 0) = Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState)
            Parameter_array_GC1031_R5(88, 0) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_GC1031_R5(88, 5))
            Parameter_array_GC1031_R5(89, 0) = InputSensorCalib.cbFuelAction.SelectedIndex

            Parameter_array_GC1031_R5(90, 0) = InputSensorCalib.cbFlsReference.SelectedIndex


            Parameter_array_GC1031_R5(117, 0) = Convert.ToUInt16(InputSensorCalib.chLOPShutDownEnable.CheckState)
            ' The LOP shutdown and warning thresholds, rows 118 and 120, each use their own row's
            ' factor. Those same two factors are used again for the S4 thresholds below.
            Parameter_array_GC1031_R5(118, 0) = Convert.ToUInt16(InputSensorCalib.udLOPShutDownThreshold.Value * Parameter_array_GC1031_R5(118, 5))
            Parameter_array_GC1031_R5(119, 0) = Convert.ToUInt16(InputSensorCalib.chLOPLevelWarningEnable.CheckState)
            Parameter_array_GC1031_R5(120, 0) = Convert.ToUInt16(InputSensorCalib.udLOPWarningThreshold.Value * Parameter_array_GC1031_R5(120, 5))
            Parameter_array_GC1031_R5(121, 0) = InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex

            ' Three ten-point calibration tables are filled in the same pass, each stored as
            ' interleaved x,y pairs. At i = 3, the LOP pair goes to rows 128 and 129, the engine
            ' temperature pair to rows 62 and 63, and the fuel level pair to rows 97 and 98. The
            ' last pass, i = 9, ends at rows 141, 75 and 110.
            For i = 0 To 9
                ' Int32.Parse throws on empty or non-numeric text, and Convert.ToUInt16 throws on
                ' negative values. Either case makes the function return False and leaves the
                ' tables only partly written.
                Parameter_array_GC1031_R5(122 + 2 * i, 0) = Convert.ToUInt16(Int32.Parse(InputSensorCalib.tbLOPx(i).Text))
                ' All ten y values in this table are multiplied by the factor stored in row 123,
                ' the first y row, rather than by each row's own column 5.
                Parameter_array_GC1031_R5(123 + 2 * i, 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(i).Text) * Parameter_array_GC1031_R5(123, 5))
                Parameter_array_GC1031_R5(56 + 2 * i, 0) = Convert.ToUInt16(Int32.Parse(InputSensorCalib.tbETx(i).Text))
                ' Engine temperature y values get a fixed offset of 273 and a signed conversion.
                ' An entry of -20 becomes 253 and an entry of 100 becomes 373. Double.Parse throws
                ' on text it cannot read.
                Parameter_array_GC1031_R5(57 + 2 * i, 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbETy(i).Text) + 273)
                Parameter_array_GC1031_R5(91 + 2 * i, 0) = Convert.ToUInt16(Int32.Parse(InputSensorCalib.tbFLSx(i).Text))
                ' The fuel level y values all share the factor from row 92, in the same way the
                ' LOP table shares row 123.
                Parameter_array_GC1031_R5(92 + 2 * i, 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(i).Text) * Parameter_array_GC1031_R5(92, 5))
            Next

            ' Rows 142 to 172 hold the S4 input: sensor type, a five-row digital-input block,
            ' thresholds, fault action and a ten-point table.
            Parameter_array_GC1031_R5(142, 0) = InputSensorCalib.cbS4SensorSelection.SelectedIndex
            Parameter_array_GC1031_R5(143, 0) = GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString, 23)
            Parameter_array_GC1031_R5(144, 0) = InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex
            Parameter_array_GC1031_R5(145, 0) = InputSensorCalib.cbS4DigitalInputAction.SelectedIndex
            Parameter_array_GC1031_R5(146, 0) = InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex
            Parameter_array_GC1031_R5(147, 0) = Convert.ToUInt16(InputSensorCalib.udS4DigitalInputDelay.Value * Parameter_array_GC1031_R5(147, 5))

            Parameter_array_GC1031_R5(148, 0) = Convert.ToUInt16(InputSensorCalib.chS4ShutdownEnable.CheckState)
            Parameter_array_GC1031_R5(149, 0) = Convert.ToUInt16(InputSensorCalib.udS4ShutdownThreshold.Value * Parameter_array_GC1031_R5(118, 5))
            Parameter_array_GC1031_R5(150, 0) = Convert.ToUInt16(InputSensorCalib.chS4WarningEnable.CheckState)
            Parameter_array_GC1031_R5(151, 0) = Convert.ToUInt16(InputSensorCalib.udS4WarningThreshold.Value * Parameter_array_GC1031_R5(120, 5))
            Parameter_array_GC1031_R5(152, 0) = InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex

            ' The encoding of the S4 table depends on the exact display text of the selected
            ' sensor type. If the list text changes, neither branch matches, and the constant
            ' filler in the last branch is written instead.
            If InputSensorCalib.cbS4SensorSelection.SelectedItem = "LOP 4-20mA Sensor" Then

                For i = 0 To 9
                    ' For this sensor type, both columns of the table are scaled by the factors in
                    ' rows 153 and 154 and stored signed. Negative entries therefore survive as
                    ' long as they fit in Int16.
                    Parameter_array_GC1031_R5(153 + 2 * i, 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4x(i).Text) * Parameter_array_GC1031_R5(153, 5))
                    Parameter_array_GC1031_R5(154 + 2 * i, 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4y(i).Text) * Parameter_array_GC1031_R5(154, 5))
                Next

            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "0-5V Sensor" Then

                For i = 0 To 9
                    ' Here the x values are multiplied by a fixed 10 instead of a column 5 factor.
                    ' An entry of 2.5 becomes 25, and a negative entry throws because of the
                    ' unsigned conversion.
                    Parameter_array_GC1031_R5(153 + 2 * i, 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbS4x(i).Text) * 10)
                    Parameter_array_GC1031_R5(154 + 2 * i, 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4y(i).Text) * Parameter_array_GC1031_R5(154, 5))
                Next
            Else

                ' For any other sensor type, the user's table is ignored. Every one of the ten
                ' pairs is set to the same constant values, so all rows from 153 to 172 still
                ' receive defined values.
                For i = 0 To 9
                    Parameter_array_GC1031_R5(153 + 2 * i, 0) = 40
                    Parameter_array_GC1031_R5(154 + 2 * i, 0) = 100
                Next
            End If

            ' Rows 173 to 184 alternate between source and polarity for the six outputs A to F.
            ' Each value is read from the text of the selected item through GetIntegerFromString,
            ' so an empty selection throws and the function returns False.
            Parameter_array_GC1031_R5(173, 0) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 107)
            Parameter_array_GC1031_R5(174, 0) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)
            Parameter_array_GC1031_R5(175, 0) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 107)
            Parameter_array_GC1031_R5(176, 0) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)
            Parameter_array_GC1031_R5(177, 0) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 107)
            Parameter_array_GC1031_R5(178, 0) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
            Parameter_array_GC1031_R5(179, 0) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 107)
            Parameter_array_GC1031_R5(180, 0) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)
            Parameter_array_GC1031_R5(181, 0) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 107)
            Parameter_array_GC1031_R5(182, 0) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)
            Parameter_array_GC1031_R5(183, 0) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 107)
            Parameter_array_GC1031_R5(184, 0) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)


            ' Rows 185 to 202 are timer values. Each one is multiplied by the column 5 factor of
            ' its own row and stored as unsigned 16-bit.
            Parameter_array_GC1031_R5(185, 0) = Convert.ToUInt16(frmTimers.udCrankTime.Value * Parameter_array_GC1031_R5(185, 5))
            Parameter_array_GC1031_R5(186, 0) = Convert.ToUInt16(frmTimers.udCrankRest.Value * Parameter_array_GC1031_R5(186, 5))
            Parameter_array_GC1031_R5(187, 0) = Convert.ToUInt16(frmTimers.udManStartDelay.Value * Parameter_array_GC1031_R5(187, 5))
            Parameter_array_GC1031_R5(188, 0) = Convert.ToUInt16(frmTimers.udAutoStartDelay.Value * Parameter_array_GC1031_R5(188, 5))
            Parameter_array_GC1031_R5(189, 0) = Convert.ToUInt16(frmTimers.udMonOn.Value * Parameter_array_GC1031_R5(189, 5))
            Parameter_array_GC1031_R5(190, 0) = Convert.ToUInt16(frmTimers.udMainsTrans.Value * Parameter_array_GC1031_R5(190, 5))
            Parameter_array_GC1031_R5(191, 0) = Convert.ToUInt16(frmTimers.udGenTrans.Value * Parameter_array_GC1031_R5(191, 5))
            Parameter_array_GC1031_R5(192, 0) = Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * Parameter_array_GC1031_R5(192, 5))
            Parameter_array_GC1031_R5(193, 0) = Convert.ToUInt16(frmTimers.udReturnDelay.Value * Parameter_array_GC1031_R5(193, 5))
            Parameter_array_GC1031_R5(194, 0) = Convert.ToUInt16(frmTimers.udCoolTime.Value * Parameter_array_GC1031_R5(194, 5))
            Parameter_array_GC1031_R5(195, 0) = Convert.ToUInt16(frmTimers.udFailStop.Value * Parameter_array_GC1031_R5(195, 5))
            Parameter_array_GC1031_R5(196, 0) = Convert.ToUInt16(frmTimers.udStopSol.Value * Parameter_array_GC1031_R5(196, 5))
            Parameter_array_GC1031_R5(197, 0) = Convert.ToUInt16(frmTimers.udTransTime.Value * Parameter_array_GC1031_R5(197, 5))
            Parameter_array_GC1031_R5(198, 0) = Convert.ToUInt16(frmTimers.udPowerSave.Value * Parameter_array_GC1031_R5(198, 5))
            Parameter_array_GC1031_R5(199, 0) = Convert.ToUInt16(frmTimers.udPageDisplay.Value * Parameter_array_GC1031_R5(199, 5))
            Parameter_array_GC1031_R5(200, 0) = Convert.ToUInt16(frmTimers.udDeepSleep.Value * Parameter_array_GC1031_R5(200, 5))
            Parameter_array_GC1031_R5(201, 0) = Convert.ToUInt16(frmTimers.udAudAlarm.Value * Parameter_array_GC1031_R5(201, 5))
            Parameter_array_GC1031_R5(202, 0) = Convert.ToUInt16(frmTimers.udTestMode.Value * Parameter_array_GC1031_R5(202, 5))

            ' Row 203 is written only when exactly one of the two radio buttons is checked. If
            ' neither is checked, the row keeps whatever value it held before this call.
            If frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False Then
                Parameter_array_GC1031_R5(203, 0) = 1
            ElseIf frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False Then
                Parameter_array_GC1031_R5(203, 0) = 0
            End If
            Parameter_array_GC1031_R5(204, 0) = frmGenerator.cbPoles.SelectedIndex
            Parameter_array_GC1031_R5(205, 0) = frmGenerator.cbACSys.SelectedIndex
            Parameter_array_GC1031_R5(206, 0) = Convert.ToUInt16(frmGenerator.udLoadVolt.Value * Parameter_array_GC1031_R5(206, 5))
            Parameter_array_GC1031_R5(207, 0) = Convert.ToUInt16(frmGenerator.udLoadFreq.Value * Parameter_array_GC1031_R5(207, 5))
            Parameter_array_GC1031_R5(208, 0) = Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState)
            Parameter_array_GC1031_R5(209, 0) = frmGenerator.cbDGPhaseRotAct.SelectedIndex

            Parameter_array_GC1031_R5(210, 0) = Convert.ToUInt16(frmGenerator.cbLMAutoLoadTfr.CheckState)

            ' Rows 211 to 228 come in groups of four: a shutdown enable, a shutdown threshold, a
            ' warning enable and a warning threshold. The warning threshold reuses the shutdown
            ' row's factor, so both thresholds in a group are stored in the same units.
            Parameter_array_GC1031_R5(211, 0) = Convert.ToUInt16(frmGenerator.udNominalVoltage.Value * Parameter_array_GC1031_R5(211, 5))
            Parameter_array_GC1031_R5(212, 0) = Convert.ToUInt16(frmGenerator.udNominalFreq.Value * Parameter_array_GC1031_R5(212, 5))
            Parameter_array_GC1031_R5(213, 0) = Convert.ToUInt16(frmGenerator.chUVShut.CheckState)
            Parameter_array_GC1031_R5(214, 0) = Convert.ToUInt16(frmGenerator.udUVShutTh.Value * Parameter_array_GC1031_R5(214, 5))
            Parameter_array_GC1031_R5(215, 0) = Convert.ToUInt16(frmGenerator.chUVWar.CheckState)
            Parameter_array_GC1031_R5(216, 0) = Convert.ToUInt16(frmGenerator.udUVWarTh.Value * Parameter_array_GC1031_R5(214, 5))

            Parameter_array_GC1031_R5(217, 0) = Convert.ToUInt16(frmGenerator.chOVShut.CheckState)
            Parameter_array_GC1031_R5(218, 0) = Convert.ToUInt16(frmGenerator.udOVShutTh.Value * Parameter_array_GC1031_R5(218, 5))
            Parameter_array_GC1031_R5(219, 0) = Convert.ToUInt16(frmGenerator.chOVWar.CheckState)
            Parameter_array_GC1031_R5(220, 0) = Convert.ToUInt16(frmGenerator.udOVWarTh.Value * Parameter_array_GC1031_R5(218, 5))

            Parameter_array_GC1031_R5(221, 0) = Convert.ToUInt16(frmGenerator.chUFShut.CheckState)
            Parameter_array_GC1031_R5(222, 0) = Convert.ToUInt16(frmGenerator.udUFShutTh.Value * Parameter_array_GC1031_R5(222, 5))
            Parameter_array_GC1031_R5(223, 0) = Convert.ToUInt16(frmGenerator.chUFWar.CheckState)
            Parameter_array_GC1031_R5(224, 0) = Convert.ToUInt16(frmGenerator.udUFWarTh.Value * Parameter_array_GC1031_R5(222, 5))

            Parameter_array_GC1031_R5(225, 0) = Convert.ToUInt16(frmGenerator.chOFShut.CheckState)
            Parameter_array_GC1031_R5(226, 0) = Convert.ToUInt16(frmGenerator.udOFShutTh.Value * Parameter_array_GC1031_R5(226, 5))
            Parameter_array_GC1031_R5(227, 0) = Convert.ToUInt16(frmGenerator.chOFWar.CheckState)
            Parameter_array_GC1031_R5(228, 0) = Convert.ToUInt16(frmGenerator.udOFWarTh.Value * Parameter_array_GC1031_R5(226, 5))

            ' Rows 229 to 242 hold the current and load protection settings. Action rows store
            ' list indexes, and threshold and delay rows are scaled by their own factors.
            Parameter_array_GC1031_R5(229, 0) = Convert.ToUInt16(frmGenerator.udCTPri.Value * Parameter_array_GC1031_R5(229, 5))
            Parameter_array_GC1031_R5(230, 0) = frmGenerator.cbOCAction.SelectedIndex
            Parameter_array_GC1031_R5(231, 0) = Convert.ToUInt16(frmGenerator.udOCTh.Value * Parameter_array_GC1031_R5(231, 5))
            Parameter_array_GC1031_R5(232, 0) = Convert.ToUInt16(frmGenerator.udOCDelay.Value * Parameter_array_GC1031_R5(232, 5))
            Parameter_array_GC1031_R5(233, 0) = frmGenerator.cbCTLocation.SelectedIndex
            Parameter_array_GC1031_R5(234, 0) = Convert.ToUInt16(frmGenerator.udGenRate.Value * Parameter_array_GC1031_R5(234, 5))
            Parameter_array_GC1031_R5(235, 0) = frmGenerator.cbOLAction.SelectedIndex
            Parameter_array_GC1031_R5(236, 0) = Convert.ToUInt16(frmGenerator.udLoadMonTh.Value * Parameter_array_GC1031_R5(236, 5))
            Parameter_array_GC1031_R5(237, 0) = Convert.ToUInt16(frmGenerator.udOLDelay.Value * Parameter_array_GC1031_R5(237, 5))
            Parameter_array_GC1031_R5(238, 0) = frmGenerator.cbLoadUnbalAction1.SelectedIndex
            Parameter_array_GC1031_R5(239, 0) = Convert.ToUInt16(frmGenerator.udLoadUnbalTh1.Value * Parameter_array_GC1031_R5(239, 5))
            Parameter_array_GC1031_R5(240, 0) = Convert.ToUInt16(frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_GC1031_R5(240, 5))
            Parameter_array_GC1031_R5(241, 0) = Convert.ToUInt16(frmGenerator.chExtOLTripEn.CheckState)
            Parameter_array_GC1031_R5(242, 0) = Convert.ToUInt16(frmGenerator.udExtOLTripThresh.Value * Parameter_array_GC1031_R5(242, 5))

            ' Rows 243 to 258 hold the mains monitoring settings. There are four trip/return
            ' pairs, each with its own enable row before it.
            Parameter_array_GC1031_R5(243, 0) = Convert.ToUInt16(frmMains.chMainsMonEn.CheckState)
            Parameter_array_GC1031_R5(244, 0) = frmMains.cbMainsSys11.SelectedIndex
            Parameter_array_GC1031_R5(245, 0) = Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState)
            Parameter_array_GC1031_R5(246, 0) = frmMains.cbMainsPhaseRotAct.SelectedIndex
            Parameter_array_GC1031_R5(247, 0) = Convert.ToUInt16(frmMains.chUVEnable.CheckState)
            Parameter_array_GC1031_R5(248, 0) = Convert.ToUInt16(frmMains.udUVTrip.Value * Parameter_array_GC1031_R5(249, 5))
            Parameter_array_GC1031_R5(249, 0) = Convert.ToUInt16(frmMains.udUVReturn.Value * Parameter_array_GC1031_R5(248, 5))
            Parameter_array_GC1031_R5(250, 0) = Convert.ToUInt16(frmMains.chOVEnable.CheckState)
            Parameter_array_GC1031_R5(251, 0) = Convert.ToUInt16(frmMains.udOVTrip.Value * Parameter_array_GC1031_R5(252, 5))
            Parameter_array_GC1031_R5(252, 0) = Convert.ToUInt16(frmMains.udOVReturn.Value * Parameter_array_GC1031_R5(251, 5))
            Parameter_array_GC1031_R5(253, 0) = Convert.ToUInt16(frmMains.chUFEnable.CheckState)
            Parameter_array_GC1031_R5(254, 0) = Convert.ToUInt16(frmMains.udUFTrip.Value * Parameter_array_GC1031_R5(255, 5))
            Parameter_array_GC1031_R5(255, 0) = Convert.ToUInt16(frmMains.udUFReturn.Value * Parameter_array_GC1031_R5(254, 5))
            Parameter_array_GC1031_R5(256, 0) = Convert.ToUInt16(frmMains.chOFEnable.CheckState)
            Parameter_array_GC1031_R5(257, 0) = Convert.ToUInt16(frmMains.udOFTrip.Value * Parameter_array_GC1031_R5(258, 5))
            Parameter_array_GC1031_R5(258, 0) = Convert.ToUInt16(frmMains.udOFReturn.Value * Parameter_array_GC1031_R5(257, 5))

            ' The number of start attempts is also passed through the row's column 5 factor, just
            ' like the true measurements.
            Parameter_array_GC1031_R5(259, 0) = Convert.ToUInt16(frmEngine.udStartAttempts.Value * Parameter_array_GC1031_R5(259, 5))
            Parameter_array_GC1031_R5(260, 0) = Convert.ToUInt16(frmEngine.chDisOil.CheckState)
            Parameter_array_GC1031_R5(261, 0) = Convert.ToUInt16(frmEngine.udDisOilTh.Value * Parameter_array_GC1031_R5(261, 5))
            Parameter_array_GC1031_R5(262, 0) = Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState)
            Parameter_array_GC1031_R5(263, 0) = Convert.ToUInt16(frmEngine.chPresMonStartSensor.CheckState)
            Parameter_array_GC1031_R5(264, 0) = Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)
            Parameter_array_GC1031_R5(265, 0) = Convert.ToUInt16(frmEngine.udPresTranTime.Value * Parameter_array_GC1031_R5(265, 5))
            Parameter_array_GC1031_R5(266, 0) = Convert.ToUInt16(frmEngine.udDisFreq.Value * Parameter_array_GC1031_R5(266, 5))
            Parameter_array_GC1031_R5(267, 0) = Convert.ToUInt16(frmEngine.udDisSpeed.Value * Parameter_array_GC1031_R5(267, 5))
            Parameter_array_GC1031_R5(268, 0) = frmEngine.cbEngineSpeed.SelectedIndex
            Parameter_array_GC1031_R5(269, 0) = Convert.ToUInt16(frmEngine.udTeeth.Value * Parameter_array_GC1031_R5(269, 5))
            Parameter_array_GC1031_R5(270, 0) = Convert.ToUInt16(frmEngine.chUSShut.CheckState)
            Parameter_array_GC1031_R5(271, 0) = Convert.ToUInt16(frmEngine.udUSShutTh.Value * Parameter_array_GC1031_R5(271, 5))
            Parameter_array_GC1031_R5(272, 0) = Convert.ToUInt16(frmEngine.udUSShutDelay.Value * Parameter_array_GC1031_R5(272, 5))
            Parameter_array_GC1031_R5(273, 0) = Convert.ToUInt16(frmEngine.udOSShutTh.Value * Parameter_array_GC1031_R5(273, 5))
            Parameter_array_GC1031_R5(274, 0) = Convert.ToUInt16(frmEngine.udOSShutDelay.Value * Parameter_array_GC1031_R5(274, 5))
            Parameter_array_GC1031_R5(275, 0) = Convert.ToUInt16(frmEngine.udOvrSpdLmit2.Value * Parameter_array_GC1031_R5(275, 5))
            Parameter_array_GC1031_R5(276, 0) = frmEngine.cbLowBatAction.SelectedIndex
            Parameter_array_GC1031_R5(277, 0) = Convert.ToUInt16(frmEngine.udLowBatTh.Value * Parameter_array_GC1031_R5(277, 5))
            Parameter_array_GC1031_R5(278, 0) = Convert.ToUInt16(frmEngine.udLowBatDelay.Value * Parameter_array_GC1031_R5(278, 5))
            Parameter_array_GC1031_R5(279, 0) = frmEngine.cbHighBatAction.SelectedIndex
            Parameter_array_GC1031_R5(280, 0) = Convert.ToUInt16(frmEngine.udHighBatTh.Value * Parameter_array_GC1031_R5(280, 5))
            Parameter_array_GC1031_R5(281, 0) = Convert.ToUInt16(frmEngine.udHighBatDelay.Value * Parameter_array_GC1031_R5(281, 5))

            Parameter_array_GC1031_R5(282, 0) = frmMaintenance.cbMnanceAction.SelectedIndex
            Parameter_array_GC1031_R5(283, 0) = Convert.ToUInt16(frmMaintenance.udMnanceHrsValue.Value * Parameter_array_GC1031_R5(283, 5))

            ' The due date is split into three rows, holding the day, month and year. Each part is
            ' multiplied by its own row's factor. A year times any factor above 1 can exceed the
            ' UInt16 range, and the conversion would then throw.
            Parameter_array_GC1031_R5(284, 0) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Day * Parameter_array_GC1031_R5(284, 5))
            Parameter_array_GC1031_R5(285, 0) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Month * Parameter_array_GC1031_R5(285, 5))
            Parameter_array_GC1031_R5(286, 0) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Year * Parameter_array_GC1031_R5(286, 5))

            ' Rows 287 to 314 hold the governor settings. Gains, speeds and times are scaled by
            ' their own factors, and the selectors store list indexes.
            Parameter_array_GC1031_R5(287, 0) = frmGovernor.cbGovActApp.SelectedIndex

            Parameter_array_GC1031_R5(288, 0) = Convert.ToUInt16(frmGovernor.udActSpeed1.Value * Parameter_array_GC1031_R5(288, 5))
            Parameter_array_GC1031_R5(289, 0) = frmGovernor.cbActDir1.SelectedIndex
            Parameter_array_GC1031_R5(290, 0) = Convert.ToUInt16(frmGovernor.udCrankBoost1.Value * Parameter_array_GC1031_R5(290, 5))
            Parameter_array_GC1031_R5(291, 0) = Convert.ToUInt16(frmGovernor.udInitLowSpdDelay.Value * Parameter_array_GC1031_R5(291, 5))
            Parameter_array_GC1031_R5(292, 0) = Convert.ToUInt16(frmGovernor.udInitLowSpd.Value * Parameter_array_GC1031_R5(292, 5))
            Parameter_array_GC1031_R5(293, 0) = Convert.ToUInt16(frmGovernor.udPidTrigSpd.Value * Parameter_array_GC1031_R5(293, 5))
            Parameter_array_GC1031_R5(294, 0) = Convert.ToUInt16(frmGovernor.udRampUpTime.Value * Parameter_array_GC1031_R5(294, 5))
            Parameter_array_GC1031_R5(295, 0) = Convert.ToUInt16(frmGovernor.udPIDOnTime.Value * Parameter_array_GC1031_R5(295, 5))
            Parameter_array_GC1031_R5(296, 0) = Convert.ToUInt16(frmGovernor.chNoLoadPIDGain.CheckState)
            Parameter_array_GC1031_R5(297, 0) = Convert.ToUInt16(frmGovernor.udkp.Value * Parameter_array_GC1031_R5(297, 5))
            Parameter_array_GC1031_R5(298, 0) = Convert.ToUInt16(frmGovernor.udki.Value * Parameter_array_GC1031_R5(298, 5))
            Parameter_array_GC1031_R5(299, 0) = Convert.ToUInt16(frmGovernor.udkd.Value * Parameter_array_GC1031_R5(299, 5))
            Parameter_array_GC1031_R5(300, 0) = Convert.ToUInt16(frmGovernor.udCurrHTh.Value * Parameter_array_GC1031_R5(300, 5))
            Parameter_array_GC1031_R5(301, 0) = Convert.ToUInt16(frmGovernor.udCurrLTh.Value * Parameter_array_GC1031_R5(301, 5))
            Parameter_array_GC1031_R5(302, 0) = Convert.ToUInt16(frmGovernor.chColdSwEn.CheckState)
            Parameter_array_GC1031_R5(303, 0) = Convert.ToUInt16(frmGovernor.udColdSwAngle.Value * Parameter_array_GC1031_R5(303, 5))
            Parameter_array_GC1031_R5(304, 0) = frmGovernor.cbSetSpeedSel1.SelectedIndex
            Parameter_array_GC1031_R5(305, 0) = Convert.ToUInt16(frmGovernor.udDroop1.Value * Parameter_array_GC1031_R5(305, 5))
            Parameter_array_GC1031_R5(306, 0) = Convert.ToUInt16(frmGovernor.udGenSetSpeed.Value * Parameter_array_GC1031_R5(306, 5))
            Parameter_array_GC1031_R5(307, 0) = Convert.ToUInt16(frmGovernor.udGenPIDKp.Value * Parameter_array_GC1031_R5(307, 5))

            Parameter_array_GC1031_R5(308, 0) = Convert.ToUInt16(frmGovernor.udGenPIDKi.Value * Parameter_array_GC1031_R5(308, 5))
            Parameter_array_GC1031_R5(309, 0) = Convert.ToUInt16(frmGovernor.udGenPIDKd.Value * Parameter_array_GC1031_R5(309, 5))
            Parameter_array_GC1031_R5(310, 0) = Convert.ToUInt16(frmGovernor.udGenDither.Value * Parameter_array_GC1031_R5(310, 5))
            Parameter_array_GC1031_R5(311, 0) = Convert.ToUInt16(frmGovernor.udGenGSTrigger.Value * Parameter_array_GC1031_R5(311, 5))
            Parameter_array_GC1031_R5(312, 0) = Convert.ToUInt16(frmGovernor.udGenLoadFact.Value * Parameter_array_GC1031_R5(312, 5))
            Parameter_array_GC1031_R5(313, 0) = Convert.ToUInt16(frmGovernor.udGenUnloadFact.Value * Parameter_array_GC1031_R5(313, 5))

            Parameter_array_GC1031_R5(314, 0) = Convert.ToUInt16(frmGovernor.udRunSteps.Value * Parameter_array_GC1031_R5(314, 5))

            ' Each of the ten name strings is reset to the same run of spaces. This gives each one
            ' a fixed length before a name is written into it.
            For i = 0 To 9 Step 1

                Aux_Inputs_Strings(i) = "                    "
            Next

            ' The VB "/" operator returns a Double, and assigning it to an Integer rounds it. For
            ' an even length, the result is exactly half the length.
            cnt = Aux_Inputs_Strings(0).ToString.Length / 2

            ' The write position is NumberOfAuxiliaryStings1X minus half the padded length. The
            ' same position is used for all ten strings, because they share one length.
            cnt = NumberOfAuxiliaryStings1X - cnt

            ' Remove deletes as many spaces as the name has characters, and Insert then puts the
            ' name in their place, so the total length does not change. A name that runs past the
            ' end of the padding, or a negative position, makes Remove throw, and the function
            ' returns False.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(cnt, DigitalInputs.tbDIAName.Text.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(cnt, DigitalInputs.tbDIAName.Text)

            cnt = Aux_Inputs_Strings(1).ToString.Length / 2
            cnt = NumberOfAuxiliaryStings1X - cnt
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(cnt, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(cnt, DigitalInputs.tbDIBName.Text)


            cnt = Aux_Inputs_Strings(2).ToString.Length / 2
            cnt = NumberOfAuxiliaryStings1X - cnt
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(cnt, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(cnt, DigitalInputs.tbDICName.Text)

            cnt = Aux_Inputs_Strings(3).ToString.Length / 2
            cnt = NumberOfAuxiliaryStings1X - cnt
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(cnt, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(cnt, DigitalInputs.tbDIDName.Text)

            cnt = Aux_Inputs_Strings(4).ToString.Length / 2
            cnt = NumberOfAuxiliaryStings1X - cnt
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(cnt, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(cnt, DigitalInputs.tbDIEName.Text)

            cnt = Aux_Inputs_Strings(5).ToString.Length / 2
            cnt = NumberOfAuxiliaryStings1X - cnt
            ' Strings 5 to 8 take their names from the sensor form rather than from the
            ' digital-input form.
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(cnt, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(cnt, InputSensorCalib.tbDIFName.Text)

            cnt = Aux_Inputs_Strings(6).ToString.Length / 2
            cnt = NumberOfAuxiliaryStings1X - cnt
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(cnt, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(cnt, InputSensorCalib.tbEngTempDIName.Text)

            cnt = Aux_Inputs_Strings(7).ToString.Length / 2
            cnt = NumberOfAuxiliaryStings1X - cnt
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(cnt, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(cnt, InputSensorCalib.tbDIHName.Text)

            cnt = Aux_Inputs_Strings(8).ToString.Length / 2
            cnt = NumberOfAuxiliaryStings1X - cnt
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(cnt, InputSensorCalib.tbS4DigitalInputName.Text.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(cnt, InputSensorCalib.tbS4DigitalInputName.Text)

            cnt = Aux_Inputs_Strings(9).ToString.Length / 2
            cnt = NumberOfAuxiliaryStings1X - cnt
            ' The last slot holds the profile id text from the module form, placed with the same
            ' remove-then-insert step as the input names.
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(cnt, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(cnt, frmModule.tbProfileId.Text)


            ' True is returned only after every row and all ten strings have been written.
            Return True

        Catch ex As Exception
            ' Any exception ends the save at the point where it was thrown. Rows and strings
            ' already written stay changed, and the rest keep their earlier values.
            Return False

        End Try

    End Function


End Module
