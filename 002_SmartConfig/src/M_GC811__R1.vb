' Copies the settings entered on the module, input, sensor, output, timer, generator, mains,
' engine, maintenance and governor forms into column 0 of ParameterArrayGC811_R1, one array row
' per setting. Check boxes store their CheckState value. Combo boxes store either their
' SelectedIndex or a value GetIntegerFromString derives from the selected text. Most numeric
' fields are multiplied by the scale held in column 5 of a row and then rounded to a 16-bit
' integer, so column 5 must already be filled when this runs. After the parameters, the ten
' 20-character entries of Aux_Inputs_Strings are rebuilt from the input names and the profile id.
' The first exception stops the copy and yields False; rows written before it keep their new
' values.
Imports SmartConfig.myDefinitions

Partial Module M_GC811__R1
    ' Characters of the engine serial number are written into this text one by one.
    Dim temp_string_engine As String = "ABCDEFGHIJ12"
    ' Source and event texts of this model: the sources hold none, so each list carries only the
    ' entries the code names (first entry, "User Configured", the 1X entries named by index).
    Friend EventLogArray_GC811_R1() As String = {"No Alarm"}

    ''' <summary>
    ''' Stands for a row and parameter index in this model's functions; their neighbouring rows give it.
    ''' </summary>
    Friend Const NumberOfAuxiliaryStings As Integer = 10

    ''' <summary>
    ''' Returns True only when every row and name entry has been written. Any conversion, parse or
    ''' string step that throws returns False straight away. Nothing is rolled back, so after False
    ''' the rows before the failing step hold new values and the rest hold whatever they held
    ''' before.
    ''' </summary>
    Function FinaliseConfiguration_GC811_R1() As Boolean
        Try
            ' SelectedIndex is stored as it is, so a combo box with nothing selected writes -1
            ' instead of throwing; the same holds for every SelectedIndex row below.
            ParameterArrayGC811_R1(0, 0) = frmModule.cbPowerOnMode.SelectedIndex
            ' CheckState converts through its enum value: Unchecked gives 0, Checked 1 and
            ' Indeterminate 2, so a three-state box can store 2 in any of these enable rows.
            ParameterArrayGC811_R1(1, 0) = Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)
            ParameterArrayGC811_R1(2, 0) = Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState)
            ParameterArrayGC811_R1(3, 0) = Convert.ToUInt16(frmModule.chAutoClearWarningEnable.CheckState)
            'Engine Serial Number
            Dim EngNum As String = StringPadding(frmModule.tbEngineSerNum.Text, 12)
            ' Each of the 12 padded characters goes to its own row, 314 to 325, as its UTF-16
            ' code, so "A" is stored as 65. If StringPadding returns fewer than 12 characters,
            ' ElementAt throws and the function returns False.
            For i As Integer = 0 To 11
                ParameterArrayGC811_R1(314 + i, 0) = Convert.ToInt16(EngNum.ElementAt(i))
            Next
            ' Contrast is stored unscaled and through the signed Convert.ToInt16, unlike the
            ' numeric rows that are multiplied by their column 5 scale.
            ParameterArrayGC811_R1(4, 0) = Convert.ToInt16(frmModule.udContrast.Value)
            ParameterArrayGC811_R1(5, 0) = Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)
            ' Communication mode, baud rate and parity store list positions, so reordering the
            ' items in these combo boxes changes the codes that are stored.
            ParameterArrayGC811_R1(6, 0) = frmModule.cbCommMode.SelectedIndex
            ' Val reads the leading number of the text and returns 0 for text that does not start
            ' with one, so a bad slave address is stored as 0 rather than raising an exception.
            ParameterArrayGC811_R1(7, 0) = Val(frmModule.udMBSlave.Text)
            ParameterArrayGC811_R1(8, 0) = frmModule.cbMBBaudrate.SelectedIndex
            ParameterArrayGC811_R1(9, 0) = frmModule.cbParityBit.SelectedIndex
            'DIGITAL INPUT A
            ParameterArrayGC811_R1(NumberOfAuxiliaryStings, 0) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 32)
            ' Inputs A to E each take five consecutive rows: source, polarity, action, activation
            ' and delay. A starts at row 10, which is the value of NumberOfAuxiliaryStings, then B
            ' at 15 and so on up to E at 30. Each source passes the selected text to
            ' GetIntegerFromString. If no item is selected, SelectedItem is Nothing, ToString
            ' throws and the function returns False.
            ParameterArrayGC811_R1(11, 0) = DigitalInputs.cbDIAPolarity.SelectedIndex
            ParameterArrayGC811_R1(12, 0) = DigitalInputs.cbDIAAction.SelectedIndex
            ParameterArrayGC811_R1(13, 0) = DigitalInputs.cbDIAActiv.SelectedIndex
            ' A delay is the control value times the scale in column 5 of the same row.
            ' Convert.ToUInt16 rounds to the nearest integer, with halves going to the even one.
            ' With a scale of 10, 2.5 becomes 25 and 0.25 becomes 2. A zero scale stores 0. A
            ' negative product, or one above 65535, raises OverflowException and returns False.
            ParameterArrayGC811_R1(14, 0) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * ParameterArrayGC811_R1(14, 5))
            'DIGITAL INPUT B
            ParameterArrayGC811_R1(15, 0) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 32)
            ParameterArrayGC811_R1(16, 0) = DigitalInputs.cbDIBPolarity.SelectedIndex
            ParameterArrayGC811_R1(17, 0) = DigitalInputs.cbDIBAction.SelectedIndex
            ParameterArrayGC811_R1(18, 0) = DigitalInputs.cbDIBActiv.SelectedIndex
            ParameterArrayGC811_R1(19, 0) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * ParameterArrayGC811_R1(19, 5))
            'DIGITAL INPUT C
            ParameterArrayGC811_R1(20, 0) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 32)
            ParameterArrayGC811_R1(21, 0) = DigitalInputs.cbDICPolarity.SelectedIndex
            ParameterArrayGC811_R1(22, 0) = DigitalInputs.cbDICAction.SelectedIndex
            ParameterArrayGC811_R1(23, 0) = DigitalInputs.cbDICActiv.SelectedIndex
            ParameterArrayGC811_R1(24, 0) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * ParameterArrayGC811_R1(24, 5))
            'DIGITAL INPUT D
            ParameterArrayGC811_R1(25, 0) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 32)
            ParameterArrayGC811_R1(26, 0) = DigitalInputs.cbDIDPolarity.SelectedIndex
            ParameterArrayGC811_R1(27, 0) = DigitalInputs.cbDIDAction.SelectedIndex
            ParameterArrayGC811_R1(28, 0) = DigitalInputs.cbDIDActiv.SelectedIndex
            ParameterArrayGC811_R1(29, 0) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * ParameterArrayGC811_R1(29, 5))
            'DIGITAL INPUT E
            ParameterArrayGC811_R1(30, 0) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 32)
            ParameterArrayGC811_R1(31, 0) = DigitalInputs.cbDIEPolarity.SelectedIndex
            ParameterArrayGC811_R1(32, 0) = DigitalInputs.cbDIEAction.SelectedIndex
            ParameterArrayGC811_R1(33, 0) = DigitalInputs.cbDIEActiv.SelectedIndex
            ParameterArrayGC811_R1(34, 0) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * ParameterArrayGC811_R1(34, 5))
            'LOP
            ParameterArrayGC811_R1(35, 0) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex 'input sensor or resistive source
            ' Low oil pressure fills rows 35 to 65. Row 35 holds the sensor source. Rows 36 to 40
            ' hold a digital input block laid out like inputs A to E. Rows 41 to 44 hold the
            ' shutdown and warning enable/threshold pairs and row 45 the fault action. The curve
            ' at 46 to 65 is filled in the loop further down.
            ParameterArrayGC811_R1(36, 0) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 32)
            ParameterArrayGC811_R1(37, 0) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
            ParameterArrayGC811_R1(38, 0) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
            ParameterArrayGC811_R1(39, 0) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
            ParameterArrayGC811_R1(40, 0) = Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * ParameterArrayGC811_R1(40, 5))
            ParameterArrayGC811_R1(41, 0) = Convert.ToUInt16(InputSensorCalib.chLOPShutDownEnable.CheckState)
            ' Each threshold here is scaled by its own row's column 5. Rows 42 and 44 also supply
            ' the scales for the S4 thresholds at 139 and 141.
            ParameterArrayGC811_R1(42, 0) = Convert.ToUInt16(InputSensorCalib.udLOPShutDownThreshold.Value * ParameterArrayGC811_R1(42, 5))
            ParameterArrayGC811_R1(43, 0) = Convert.ToUInt16(InputSensorCalib.chLOPLevelWarningEnable.CheckState)
            ParameterArrayGC811_R1(44, 0) = Convert.ToUInt16(InputSensorCalib.udLOPWarningThreshold.Value * ParameterArrayGC811_R1(44, 5))
            ParameterArrayGC811_R1(45, 0) = InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex
            'Engine Temp
            ParameterArrayGC811_R1(66, 0) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex
            ' Engine temperature repeats the oil pressure layout 31 rows later: source at 66,
            ' digital input at 67 to 71, limits at 72 to 75, fault action at 76 and curve at 77 to
            ' 96.
            ParameterArrayGC811_R1(67, 0) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 32)
            ParameterArrayGC811_R1(68, 0) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
            ParameterArrayGC811_R1(69, 0) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex
            ParameterArrayGC811_R1(70, 0) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
            ParameterArrayGC811_R1(71, 0) = Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * ParameterArrayGC811_R1(71, 5))
            ParameterArrayGC811_R1(72, 0) = Convert.ToUInt16(InputSensorCalib.chEngineTempShutdownEnable.CheckState)
            ParameterArrayGC811_R1(73, 0) = Convert.ToUInt16(InputSensorCalib.udEngineTempShutdownThreshold.Value * ParameterArrayGC811_R1(73, 5))
            ParameterArrayGC811_R1(74, 0) = Convert.ToUInt16(InputSensorCalib.chEngineTempWarningEnable.CheckState)
            ParameterArrayGC811_R1(75, 0) = Convert.ToUInt16(InputSensorCalib.udEngineTempWarningThreshold.Value * ParameterArrayGC811_R1(75, 5))
            ParameterArrayGC811_R1(76, 0) = InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex
            'FLS
            ParameterArrayGC811_R1(97, 0) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex
            ' Fuel level starts at row 97 with the same digital input and limit layout. It then
            ' adds capacity (107), theft alarm enable and threshold (108, 109), action (110) and
            ' reference (111), so its curve starts at 112.
            ParameterArrayGC811_R1(98, 0) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 32)
            ParameterArrayGC811_R1(99, 0) = InputSensorCalib.cbDIHPolarity.SelectedIndex
            ParameterArrayGC811_R1(100, 0) = InputSensorCalib.cbDIHAction.SelectedIndex
            ParameterArrayGC811_R1(101, 0) = InputSensorCalib.cbDIHActiv.SelectedIndex
            ParameterArrayGC811_R1(102, 0) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * ParameterArrayGC811_R1(102, 5))
            ParameterArrayGC811_R1(103, 0) = Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState)
            ParameterArrayGC811_R1(104, 0) = Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * ParameterArrayGC811_R1(104, 5))
            ParameterArrayGC811_R1(105, 0) = Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState)
            ParameterArrayGC811_R1(106, 0) = Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * ParameterArrayGC811_R1(106, 5))
            ' Capacity and theft threshold are scaled like the other limits, each by its own row's
            ' column 5.
            ParameterArrayGC811_R1(107, 0) = Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * ParameterArrayGC811_R1(107, 5))
            ParameterArrayGC811_R1(108, 0) = Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState)
            ParameterArrayGC811_R1(109, 0) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * ParameterArrayGC811_R1(109, 5))
            ParameterArrayGC811_R1(110, 0) = InputSensorCalib.cbFuelAction.SelectedIndex
            ParameterArrayGC811_R1(111, 0) = InputSensorCalib.cbFlsReference.SelectedIndex
            'S4
            ParameterArrayGC811_R1(132, 0) = InputSensorCalib.cbS4SensorSelection.SelectedIndex
            ' S4 starts at 132 with the oil pressure layout: source, digital input 133 to 137,
            ' limits 138 to 141 and fault action 142.
            ParameterArrayGC811_R1(133, 0) = GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString, 32)
            ParameterArrayGC811_R1(134, 0) = InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex
            ParameterArrayGC811_R1(135, 0) = InputSensorCalib.cbS4DigitalInputAction.SelectedIndex
            ParameterArrayGC811_R1(136, 0) = InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex
            ParameterArrayGC811_R1(137, 0) = Convert.ToUInt16(InputSensorCalib.udS4DigitalInputDelay.Value * ParameterArrayGC811_R1(137, 5))
            ParameterArrayGC811_R1(138, 0) = Convert.ToUInt16(InputSensorCalib.chS4ShutdownEnable.CheckState)
            ' The S4 shutdown and warning thresholds are scaled by rows 42 and 44, not 139 and
            ' 141. Changing either of those scales therefore changes both the oil pressure value
            ' and the S4 value stored from the same control input.
            ParameterArrayGC811_R1(139, 0) = Convert.ToUInt16(InputSensorCalib.udS4ShutdownThreshold.Value * ParameterArrayGC811_R1(42, 5))
            ParameterArrayGC811_R1(140, 0) = Convert.ToUInt16(InputSensorCalib.chS4WarningEnable.CheckState)
            ParameterArrayGC811_R1(141, 0) = Convert.ToUInt16(InputSensorCalib.udS4WarningThreshold.Value * ParameterArrayGC811_R1(44, 5))
            ParameterArrayGC811_R1(142, 0) = InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex
            'Curves
            For i As Integer = 0 To 9
                'LOP Curves
                ParameterArrayGC811_R1(46 + 2 * i, 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(i).Text))
                ' Each curve has 10 points stored as interleaved x/y pairs, point i landing at
                ' base + 2i and base + 2i + 1; for i = 3 the oil pressure pair goes to rows 52 and
                ' 53. Integer.Parse needs whole-number x text, so "1.5" or an empty box throws and
                ' returns False. Y text goes through Double.Parse in the current culture, and
                ' every point is scaled by the first y row's column 5.
                ParameterArrayGC811_R1(47 + 2 * i, 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(i).Text) * ParameterArrayGC811_R1(47, 5))
                'ET_SENSOR_CURVE
                ParameterArrayGC811_R1(77 + 2 * i, 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(i).Text))
                ' Engine temperature y values use Convert.ToInt16, so they may be negative down to
                ' -32768, unlike the unsigned oil pressure and fuel level y values.
                ParameterArrayGC811_R1(78 + 2 * i, 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbETy(i).Text) * ParameterArrayGC811_R1(78, 5))
                'FLS SENSOR CURVE
                ParameterArrayGC811_R1(112 + 2 * i, 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(i).Text))
                ' Fuel level pairs use rows 112 to 131. The last point, i = 9, lands on 130 and
                ' 131, just before S4 starts at 132.
                ParameterArrayGC811_R1(113 + 2 * i, 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(i).Text) * ParameterArrayGC811_R1(113, 5))
                'S4 SENSOR CURVE
                ParameterArrayGC811_R1(143 + 2 * i, 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbS4x(i).Text) * ParameterArrayGC811_R1(143, 5))
                ' S4 reverses the scaling. X is parsed as a Double and scaled by row 143's column
                ' 5, while y is left unscaled and has 273 added before the signed conversion, so
                ' 25 is stored as 298 and -40 as 233. Its pairs run from 143 to 162.
                ParameterArrayGC811_R1(144 + 2 * i, 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4y(i).Text) + 273)
            Next

            'DIGITAL OUTPUT A
            ParameterArrayGC811_R1(163, 0) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, &H80)
            ' Outputs A to F take two rows each, from 163 to 174: a source and then a polarity.
            ' Both come from GetIntegerFromString on the selected text, with a different second
            ' argument for source and polarity, so an empty selection on any of them returns
            ' False.
            ParameterArrayGC811_R1(164, 0) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, &HA7)
            'DIGITAL OUTPUT B
            ParameterArrayGC811_R1(165, 0) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, &H80)
            ParameterArrayGC811_R1(166, 0) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, &HA7)
            'DIGITAL OUTPUT C
            ParameterArrayGC811_R1(167, 0) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, &H80)
            ParameterArrayGC811_R1(168, 0) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, &HA7)
            'DIGITAL OUTPUT D
            ParameterArrayGC811_R1(169, 0) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, &H80)
            ParameterArrayGC811_R1(170, 0) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, &HA7)
            'DIGITAL OUTPUT E
            ParameterArrayGC811_R1(171, 0) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, &H80)
            ParameterArrayGC811_R1(172, 0) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, &HA7)
            'DIGITAL OUTPUT F
            ParameterArrayGC811_R1(173, 0) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, &H80)
            ParameterArrayGC811_R1(174, 0) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, &HA7)
            'frmTimers
            ParameterArrayGC811_R1(175, 0) = Convert.ToUInt16(frmTimers.udCrankTime.Value * ParameterArrayGC811_R1(175, 5))
            ParameterArrayGC811_R1(176, 0) = Convert.ToUInt16(frmTimers.udCrankRest.Value * ParameterArrayGC811_R1(176, 5))
            ParameterArrayGC811_R1(177, 0) = Convert.ToUInt16(frmTimers.udManStartDelay.Value * ParameterArrayGC811_R1(177, 5))
            ParameterArrayGC811_R1(178, 0) = Convert.ToUInt16(frmTimers.udAutoStartDelay.Value * ParameterArrayGC811_R1(178, 5))
            ParameterArrayGC811_R1(179, 0) = Convert.ToUInt16(frmTimers.udMonOn.Value * ParameterArrayGC811_R1(179, 5))
            ParameterArrayGC811_R1(180, 0) = Convert.ToUInt16(frmTimers.udMainsTrans.Value * ParameterArrayGC811_R1(180, 5))
            ParameterArrayGC811_R1(181, 0) = Convert.ToUInt16(frmTimers.udGenTrans.Value * ParameterArrayGC811_R1(181, 5))
            ParameterArrayGC811_R1(182, 0) = Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * ParameterArrayGC811_R1(182, 5))
            ParameterArrayGC811_R1(183, 0) = Convert.ToUInt16(frmTimers.udReturnDelay.Value * ParameterArrayGC811_R1(183, 5))
            ParameterArrayGC811_R1(184, 0) = Convert.ToUInt16(frmTimers.udCoolTime.Value * ParameterArrayGC811_R1(184, 5))
            ParameterArrayGC811_R1(185, 0) = Convert.ToUInt16(frmTimers.udFailStop.Value * ParameterArrayGC811_R1(185, 5))
            ParameterArrayGC811_R1(186, 0) = Convert.ToUInt16(frmTimers.udStopSol.Value * ParameterArrayGC811_R1(186, 5))
            ParameterArrayGC811_R1(187, 0) = Convert.ToUInt16(frmTimers.udTransTime.Value * ParameterArrayGC811_R1(187, 5))
            ' The six module timers fill rows 188 to 193 in the order 1 to 6.
            ParameterArrayGC811_R1(188, 0) = Convert.ToUInt16(frmTimers.ud1ModuleTimers.Value * ParameterArrayGC811_R1(188, 5))
            ParameterArrayGC811_R1(189, 0) = Convert.ToUInt16(frmTimers.ud2ModuleTimers.Value * ParameterArrayGC811_R1(189, 5))
            ParameterArrayGC811_R1(190, 0) = Convert.ToUInt16(frmTimers.ud3ModuleTimers.Value * ParameterArrayGC811_R1(190, 5))
            ParameterArrayGC811_R1(191, 0) = Convert.ToUInt16(frmTimers.ud4ModuleTimers.Value * ParameterArrayGC811_R1(191, 5))
            ParameterArrayGC811_R1(192, 0) = Convert.ToUInt16(frmTimers.ud5ModuleTimers.Value * ParameterArrayGC811_R1(192, 5))
            ParameterArrayGC811_R1(193, 0) = Convert.ToUInt16(frmTimers.ud6ModuleTimers.Value * ParameterArrayGC811_R1(193, 5))
            'Generator 
            If frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False Then
                ' These 1 and 0 are written only when exactly one of the Yes and No buttons is
                ' checked. If neither or both are checked, no branch runs and row 194 keeps the
                ' value it held before this call.
                ParameterArrayGC811_R1(194, 0) = 1
            ElseIf frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False Then
                ParameterArrayGC811_R1(194, 0) = 0
            End If
            ' Poles and AC system are list positions, so the order of items in those combo boxes
            ' defines the stored codes.
            ParameterArrayGC811_R1(195, 0) = frmGenerator.cbPoles.SelectedIndex
            ParameterArrayGC811_R1(196, 0) = frmGenerator.cbACSys.SelectedIndex
            ParameterArrayGC811_R1(197, 0) = Convert.ToUInt16(frmGenerator.udLoadVolt.Value * ParameterArrayGC811_R1(197, 5))
            ParameterArrayGC811_R1(198, 0) = Convert.ToUInt16(frmGenerator.udLoadFreq.Value * ParameterArrayGC811_R1(198, 5))
            ParameterArrayGC811_R1(199, 0) = Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState)
            ParameterArrayGC811_R1(200, 0) = frmGenerator.cbDGPhaseRotAct.SelectedIndex
            ' Although its name begins with cb, this control is read through CheckState like the
            ' check boxes and stores 0, 1 or 2.
            ParameterArrayGC811_R1(201, 0) = Convert.ToUInt16(frmGenerator.cbLMAutoLoadTfr.CheckState)
            ParameterArrayGC811_R1(202, 0) = Convert.ToUInt16(frmGenerator.chUVShut.CheckState)
            ParameterArrayGC811_R1(203, 0) = Convert.ToUInt16(frmGenerator.udUVShutTh.Value * ParameterArrayGC811_R1(203, 5))
            ParameterArrayGC811_R1(204, 0) = Convert.ToUInt16(frmGenerator.chUVWar.CheckState)
            ' The under-voltage warning reuses the shutdown row 203's scale. The over-voltage,
            ' under-frequency and over-frequency warnings at 209, 213 and 217 likewise use the
            ' scales of shutdown rows 207, 211 and 215.
            ParameterArrayGC811_R1(205, 0) = Convert.ToUInt16(frmGenerator.udUVWarTh.Value * ParameterArrayGC811_R1(203, 5))
            ParameterArrayGC811_R1(206, 0) = Convert.ToUInt16(frmGenerator.chOVShut.CheckState)
            ParameterArrayGC811_R1(207, 0) = Convert.ToUInt16(frmGenerator.udOVShutTh.Value * ParameterArrayGC811_R1(207, 5))
            ParameterArrayGC811_R1(208, 0) = Convert.ToUInt16(frmGenerator.chOVWar.CheckState)
            ParameterArrayGC811_R1(209, 0) = Convert.ToUInt16(frmGenerator.udOVWarTh.Value * ParameterArrayGC811_R1(207, 5))
            ParameterArrayGC811_R1(210, 0) = Convert.ToUInt16(frmGenerator.chUFShut.CheckState)
            ParameterArrayGC811_R1(211, 0) = Convert.ToUInt16(frmGenerator.udUFShutTh.Value * ParameterArrayGC811_R1(211, 5))
            ParameterArrayGC811_R1(212, 0) = Convert.ToUInt16(frmGenerator.chUFWar.CheckState)
            ParameterArrayGC811_R1(213, 0) = Convert.ToUInt16(frmGenerator.udUFWarTh.Value * ParameterArrayGC811_R1(211, 5))
            ParameterArrayGC811_R1(214, 0) = Convert.ToUInt16(frmGenerator.chOFShut.CheckState)
            ParameterArrayGC811_R1(215, 0) = Convert.ToUInt16(frmGenerator.udOFShutTh.Value * ParameterArrayGC811_R1(215, 5))
            ParameterArrayGC811_R1(216, 0) = Convert.ToUInt16(frmGenerator.chOFWar.CheckState)
            ParameterArrayGC811_R1(217, 0) = Convert.ToUInt16(frmGenerator.udOFWarTh.Value * ParameterArrayGC811_R1(215, 5))
            ParameterArrayGC811_R1(218, 0) = Convert.ToUInt16(frmGenerator.udCTPri.Value * ParameterArrayGC811_R1(218, 5))
            ' Over-current fills rows 219 to 221 as action, threshold and delay. Row 222 holds the
            ' CT location, and rows 223 to 226 hold the rating followed by the overload action,
            ' threshold and delay.
            ParameterArrayGC811_R1(219, 0) = frmGenerator.cbOCAction.SelectedIndex
            ParameterArrayGC811_R1(220, 0) = Convert.ToUInt16(frmGenerator.udOCTh.Value * ParameterArrayGC811_R1(220, 5))
            ParameterArrayGC811_R1(221, 0) = Convert.ToUInt16(frmGenerator.udOCDelay.Value * ParameterArrayGC811_R1(221, 5))
            ParameterArrayGC811_R1(222, 0) = frmGenerator.cbCTLocation.SelectedIndex
            ParameterArrayGC811_R1(223, 0) = Convert.ToUInt16(frmGenerator.udGenRate.Value * ParameterArrayGC811_R1(223, 5))
            ParameterArrayGC811_R1(224, 0) = frmGenerator.cbOLAction.SelectedIndex
            ParameterArrayGC811_R1(225, 0) = Convert.ToUInt16(frmGenerator.udLoadMonTh.Value * ParameterArrayGC811_R1(225, 5))
            ParameterArrayGC811_R1(226, 0) = Convert.ToUInt16(frmGenerator.udOLDelay.Value * ParameterArrayGC811_R1(226, 5))
            'LOAD_UNBAL_ACT_1
            ParameterArrayGC811_R1(227, 0) = frmGenerator.cbLoadUnbalAction1.SelectedIndex
            ' Load unbalance fills rows 227 to 229 as action, threshold and delay. The external
            ' overload trip enable and threshold follow at 230 and 231.
            ParameterArrayGC811_R1(228, 0) = Convert.ToUInt16(frmGenerator.udLoadUnbalTh1.Value * ParameterArrayGC811_R1(228, 5))
            ParameterArrayGC811_R1(229, 0) = Convert.ToUInt16(frmGenerator.udLoadUnbalDelay1.Value * ParameterArrayGC811_R1(229, 5))
            ParameterArrayGC811_R1(230, 0) = Convert.ToUInt16(frmGenerator.chExtOLTripEn.CheckState)
            ParameterArrayGC811_R1(231, 0) = Convert.ToUInt16(frmGenerator.udExtOLTripThresh.Value * ParameterArrayGC811_R1(231, 5))

            'Mains
            ParameterArrayGC811_R1(232, 0) = Convert.ToUInt16(frmMains.chMainsMonEn.CheckState)
            ' Mains fills rows 232 to 247: monitoring enable, system, phase reversal detection and
            ' action, then four enable/trip/return triples for under-voltage, over-voltage,
            ' under-frequency and over-frequency.
            ParameterArrayGC811_R1(233, 0) = frmMains.cbMainsSys11.SelectedIndex
            ParameterArrayGC811_R1(234, 0) = Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState)
            ParameterArrayGC811_R1(235, 0) = frmMains.cbMainsPhaseRotAct.SelectedIndex
            ParameterArrayGC811_R1(236, 0) = Convert.ToUInt16(frmMains.chUVEnable.CheckState)
            ' Each trip row takes its scale from the return row after it, and each return row from
            ' the trip row before it. So row 237 is scaled by row 238's column 5 and row 238 by
            ' row 237's, and the same crossing applies to 240/241, 243/244 and 246/247.
            ParameterArrayGC811_R1(237, 0) = Convert.ToUInt16(frmMains.udUVTrip.Value * ParameterArrayGC811_R1(238, 5))
            ParameterArrayGC811_R1(238, 0) = Convert.ToUInt16(frmMains.udUVReturn.Value * ParameterArrayGC811_R1(237, 5))
            ParameterArrayGC811_R1(239, 0) = Convert.ToUInt16(frmMains.chOVEnable.CheckState)
            ParameterArrayGC811_R1(240, 0) = Convert.ToUInt16(frmMains.udOVTrip.Value * ParameterArrayGC811_R1(241, 5))
            ParameterArrayGC811_R1(241, 0) = Convert.ToUInt16(frmMains.udOVReturn.Value * ParameterArrayGC811_R1(240, 5))
            ParameterArrayGC811_R1(242, 0) = Convert.ToUInt16(frmMains.chUFEnable.CheckState)
            ParameterArrayGC811_R1(243, 0) = Convert.ToUInt16(frmMains.udUFTrip.Value * ParameterArrayGC811_R1(244, 5))
            ParameterArrayGC811_R1(244, 0) = Convert.ToUInt16(frmMains.udUFReturn.Value * ParameterArrayGC811_R1(243, 5))
            ParameterArrayGC811_R1(245, 0) = Convert.ToUInt16(frmMains.chOFEnable.CheckState)
            ParameterArrayGC811_R1(246, 0) = Convert.ToUInt16(frmMains.udOFTrip.Value * ParameterArrayGC811_R1(247, 5))
            ParameterArrayGC811_R1(247, 0) = Convert.ToUInt16(frmMains.udOFReturn.Value * ParameterArrayGC811_R1(246, 5))
            '13.Engine
            ParameterArrayGC811_R1(248, 0) = Convert.ToUInt16(frmEngine.udStartAttempts.Value * ParameterArrayGC811_R1(248, 5))
            ParameterArrayGC811_R1(249, 0) = Convert.ToUInt16(frmEngine.chDisOil.CheckState)
            ParameterArrayGC811_R1(250, 0) = Convert.ToUInt16(frmEngine.udDisOilTh.Value * ParameterArrayGC811_R1(250, 5))
            ParameterArrayGC811_R1(251, 0) = Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState)
            ParameterArrayGC811_R1(252, 0) = Convert.ToUInt16(frmEngine.chPresMonStartSensor.CheckState)
            ParameterArrayGC811_R1(253, 0) = Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)
            ParameterArrayGC811_R1(254, 0) = Convert.ToUInt16(frmEngine.udPresTranTime.Value * ParameterArrayGC811_R1(254, 5))
            ParameterArrayGC811_R1(255, 0) = Convert.ToUInt16(frmEngine.udDisFreq.Value * ParameterArrayGC811_R1(255, 5))
            ParameterArrayGC811_R1(256, 0) = Convert.ToUInt16(frmEngine.udDisSpeed.Value * ParameterArrayGC811_R1(256, 5))
            ParameterArrayGC811_R1(257, 0) = Convert.ToUInt16(frmEngine.cbChrgAltVolten.CheckState)
            ParameterArrayGC811_R1(258, 0) = Convert.ToUInt16(frmEngine.udChrgAltVoltThresh.Value * ParameterArrayGC811_R1(258, 5))
            ParameterArrayGC811_R1(259, 0) = frmEngine.cbEngineSpeed.SelectedIndex
            ParameterArrayGC811_R1(260, 0) = Convert.ToUInt16(frmEngine.udTeeth.Value * ParameterArrayGC811_R1(260, 5))
            ParameterArrayGC811_R1(261, 0) = Convert.ToUInt16(frmEngine.udWpointFreq.Value * ParameterArrayGC811_R1(261, 5))
            ' Under-speed has an enable row at 262 followed by threshold and delay. Over-speed at
            ' 265 and 266 and the second over-speed limit at 267 are stored without an enable row
            ' of their own.
            ParameterArrayGC811_R1(262, 0) = Convert.ToUInt16(frmEngine.chUSShut.CheckState)
            ParameterArrayGC811_R1(263, 0) = Convert.ToUInt16(frmEngine.udUSShutTh.Value * ParameterArrayGC811_R1(263, 5))
            ParameterArrayGC811_R1(264, 0) = Convert.ToUInt16(frmEngine.udUSShutDelay.Value * ParameterArrayGC811_R1(264, 5))
            ParameterArrayGC811_R1(265, 0) = Convert.ToUInt16(frmEngine.udOSShutTh.Value * ParameterArrayGC811_R1(265, 5))
            ParameterArrayGC811_R1(266, 0) = Convert.ToUInt16(frmEngine.udOSShutDelay.Value * ParameterArrayGC811_R1(266, 5))
            ParameterArrayGC811_R1(267, 0) = Convert.ToUInt16(frmEngine.udOvrSpdLmit2.Value * ParameterArrayGC811_R1(267, 5))
            ' Low battery, high battery and charge alternator each take action, threshold and
            ' delay in three consecutive rows: 268 to 270, 271 to 273 and 274 to 276.
            ParameterArrayGC811_R1(268, 0) = frmEngine.cbLowBatAction.SelectedIndex
            ParameterArrayGC811_R1(269, 0) = Convert.ToUInt16(frmEngine.udLowBatTh.Value * ParameterArrayGC811_R1(269, 5))
            ParameterArrayGC811_R1(270, 0) = Convert.ToUInt16(frmEngine.udLowBatDelay.Value * ParameterArrayGC811_R1(270, 5))
            ParameterArrayGC811_R1(271, 0) = frmEngine.cbHighBatAction.SelectedIndex
            ParameterArrayGC811_R1(272, 0) = Convert.ToUInt16(frmEngine.udHighBatTh.Value * ParameterArrayGC811_R1(272, 5))
            ParameterArrayGC811_R1(273, 0) = Convert.ToUInt16(frmEngine.udHighBatDelay.Value * ParameterArrayGC811_R1(273, 5))
            ParameterArrayGC811_R1(274, 0) = frmEngine.cbCAAction.SelectedIndex
            ParameterArrayGC811_R1(275, 0) = Convert.ToUInt16(frmEngine.udCAFailTh.Value * ParameterArrayGC811_R1(275, 5))
            ParameterArrayGC811_R1(276, 0) = Convert.ToUInt16(frmEngine.udCADelay.Value * ParameterArrayGC811_R1(276, 5))
            ' Preheat time at 277, temperature enable at 278 and temperature at 279 close the
            ' engine block before maintenance starts at 280.
            ParameterArrayGC811_R1(277, 0) = Convert.ToUInt16(frmEngine.udPHTime.Value * ParameterArrayGC811_R1(277, 5))
            ParameterArrayGC811_R1(278, 0) = Convert.ToUInt16(frmEngine.chPHTempEn.CheckState)
            ParameterArrayGC811_R1(279, 0) = Convert.ToUInt16(frmEngine.udPHTemp.Value * ParameterArrayGC811_R1(279, 5))
            '14.Maintenance
            ParameterArrayGC811_R1(281, 0) = Convert.ToUInt16(frmMaintenance.udOilFilter.Value * ParameterArrayGC811_R1(281, 5))
            ' Each maintenance item pairs an action row with the interval row after it: 280/281,
            ' 282/283 and 284/285. The interval is written first, but the order doesn't matter
            ' because each assignment touches only its own row. An action combo box with nothing
            ' selected makes ToString throw and returns False.
            ParameterArrayGC811_R1(280, 0) = GetIntegerFromString(frmMaintenance.cbOilAction.SelectedItem.ToString, &H9B)
            ParameterArrayGC811_R1(283, 0) = Convert.ToUInt16(frmMaintenance.udAirFilter.Value * ParameterArrayGC811_R1(283, 5))
            ParameterArrayGC811_R1(282, 0) = GetIntegerFromString(frmMaintenance.cbAirAction.SelectedItem.ToString, &H9B)
            ParameterArrayGC811_R1(285, 0) = Convert.ToUInt16(frmMaintenance.udFuelFilter.Value * ParameterArrayGC811_R1(285, 5))
            ParameterArrayGC811_R1(284, 0) = GetIntegerFromString(frmMaintenance.cbFuelAction.SelectedItem.ToString, &H9B)
            '15.Governor
            ParameterArrayGC811_R1(286, 0) = frmGovernor.cbGovActApp.SelectedIndex
            ' Governor fills rows 286 to 313: general settings at 286 to 296, the generator group
            ' at 297 to 304, the engine-dependent group at 305 to 312 and the run steps at 313.
            ParameterArrayGC811_R1(287, 0) = Convert.ToUInt16(frmGovernor.udActSpeed1.Value * ParameterArrayGC811_R1(287, 5))
            ParameterArrayGC811_R1(288, 0) = frmGovernor.cbActDir1.SelectedIndex
            ParameterArrayGC811_R1(289, 0) = Convert.ToUInt16(frmGovernor.udCrankBoost1.Value * ParameterArrayGC811_R1(289, 5))
            ParameterArrayGC811_R1(290, 0) = Convert.ToUInt16(frmGovernor.udInitLowSpdDelay.Value * ParameterArrayGC811_R1(290, 5))
            ParameterArrayGC811_R1(291, 0) = Convert.ToUInt16(frmGovernor.udInitLowSpd.Value * ParameterArrayGC811_R1(291, 5))
            ParameterArrayGC811_R1(292, 0) = Convert.ToUInt16(frmGovernor.udPidTrigSpd.Value * ParameterArrayGC811_R1(292, 5))
            ParameterArrayGC811_R1(293, 0) = Convert.ToUInt16(frmGovernor.udRampUpTime.Value * ParameterArrayGC811_R1(293, 5))
            ParameterArrayGC811_R1(294, 0) = Convert.ToUInt16(frmGovernor.udPIDOnTime.Value * ParameterArrayGC811_R1(294, 5))
            ParameterArrayGC811_R1(295, 0) = frmGovernor.cbSetSpeedSel1.SelectedIndex
            ParameterArrayGC811_R1(296, 0) = Convert.ToUInt16(frmGovernor.udDroop1.Value * ParameterArrayGC811_R1(296, 5))
            'Parameters for governor group 1 : Generator
            ParameterArrayGC811_R1(297, 0) = Convert.ToUInt16(frmGovernor.udGenSetSpeed.Value * ParameterArrayGC811_R1(297, 5))
            ' PID gains are scaled like any other numeric row, so a gain of 0.35 with a scale of
            ' 100 is stored as 35. With a scale of 1 the same gain would round to 0.
            ParameterArrayGC811_R1(298, 0) = Convert.ToUInt16(frmGovernor.udGenPIDKp.Value * ParameterArrayGC811_R1(298, 5))
            ParameterArrayGC811_R1(299, 0) = Convert.ToUInt16(frmGovernor.udGenPIDKi.Value * ParameterArrayGC811_R1(299, 5))
            ParameterArrayGC811_R1(300, 0) = Convert.ToUInt16(frmGovernor.udGenPIDKd.Value * ParameterArrayGC811_R1(300, 5))
            ParameterArrayGC811_R1(301, 0) = Convert.ToUInt16(frmGovernor.udGenDither.Value * ParameterArrayGC811_R1(301, 5))
            ParameterArrayGC811_R1(302, 0) = Convert.ToUInt16(frmGovernor.udGenGSTrigger.Value * ParameterArrayGC811_R1(302, 5))
            ParameterArrayGC811_R1(303, 0) = Convert.ToUInt16(frmGovernor.udGenLoadFact.Value * ParameterArrayGC811_R1(303, 5))
            ParameterArrayGC811_R1(304, 0) = Convert.ToUInt16(frmGovernor.udGenUnloadFact.Value * ParameterArrayGC811_R1(304, 5))
            'Paramerers for Eng Dep Spd 1 
            ParameterArrayGC811_R1(305, 0) = Convert.ToUInt16(frmGovernor.udEngSetSpeed.Value * ParameterArrayGC811_R1(305, 5))
            ' The engine-dependent group mirrors the generator group row for row, eight rows
            ' later: set speed, three PID gains, dither, trigger, load factor and unload factor.
            ParameterArrayGC811_R1(306, 0) = Convert.ToUInt16(frmGovernor.udEngPIDKp.Value * ParameterArrayGC811_R1(306, 5))
            ParameterArrayGC811_R1(307, 0) = Convert.ToUInt16(frmGovernor.udEngPIDKi.Value * ParameterArrayGC811_R1(307, 5))
            ParameterArrayGC811_R1(308, 0) = Convert.ToUInt16(frmGovernor.udEngPIDKd.Value * ParameterArrayGC811_R1(308, 5))
            ParameterArrayGC811_R1(309, 0) = Convert.ToUInt16(frmGovernor.udEngDither.Value * ParameterArrayGC811_R1(309, 5))
            ParameterArrayGC811_R1(310, 0) = Convert.ToUInt16(frmGovernor.udEngGSTrigger.Value * ParameterArrayGC811_R1(310, 5))
            ParameterArrayGC811_R1(311, 0) = Convert.ToUInt16(frmGovernor.udEngLoadFact.Value * ParameterArrayGC811_R1(311, 5))
            ParameterArrayGC811_R1(312, 0) = Convert.ToUInt16(frmGovernor.udEngUnloadFact.Value * ParameterArrayGC811_R1(312, 5))
            '200HZ Loop
            ParameterArrayGC811_R1(313, 0) = Convert.ToUInt16(frmGovernor.udRunSteps.Value * ParameterArrayGC811_R1(313, 5))

            ' Each of the ten name entries is reset to 20 spaces, which fixes its length before a
            ' name is written into it.
            For i As UInt16 = 0 To 9
                Aux_Inputs_Strings(i) = "                    "
            Next
            ' Ins is the start position for each name. For a 20-space entry, Math.Round(20 / 2) is
            ' 10 and NumberOfAuxiliaryStings minus 10 is 0, so each name is written from the first
            ' character.
            Dim Ins As Integer

            'Digital Inputs
            Ins = Math.Round(Aux_Inputs_Strings(0).ToString.Length / 2)
            ' NumberOfAuxiliaryStings also indexes input A's source row earlier in this function,
            ' so changing it moves that row as well as this start position.
            Ins = NumberOfAuxiliaryStings - Ins
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(Ins, DigitalInputs.tbDIAName.Text.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(Ins, DigitalInputs.tbDIAName.Text)
            Ins = Math.Round(Aux_Inputs_Strings(1).ToString.Length / 2)
            Ins = NumberOfAuxiliaryStings - Ins
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(Ins, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(Ins, DigitalInputs.tbDIBName.Text)
            Ins = Math.Round(Aux_Inputs_Strings(2).ToString.Length / 2)
            Ins = NumberOfAuxiliaryStings - Ins
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(Ins, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(Ins, DigitalInputs.tbDICName.Text)
            Ins = Math.Round(Aux_Inputs_Strings(3).ToString.Length / 2)
            Ins = NumberOfAuxiliaryStings - Ins
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(Ins, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(Ins, DigitalInputs.tbDIDName.Text)
            Ins = Math.Round(Aux_Inputs_Strings(4).ToString.Length / 2)
            Ins = NumberOfAuxiliaryStings - Ins
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(Ins, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(Ins, DigitalInputs.tbDIEName.Text)
            Ins = Math.Round(Aux_Inputs_Strings(5).ToString.Length / 2)
            Ins = NumberOfAuxiliaryStings - Ins
            ' Entries 0 to 4 hold the names of inputs A to E from the DigitalInputs form. Entry 5
            ' takes tbDIFName from InputSensorCalib instead.
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(Ins, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(Ins, InputSensorCalib.tbDIFName.Text)
            'Input Sensors
            Ins = Math.Round(Aux_Inputs_Strings(6).ToString.Length / 2)
            Ins = NumberOfAuxiliaryStings - Ins
            ' Entries 6 to 8 take the names of the digital inputs whose settings sit under engine
            ' temperature, fuel level and S4.
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(Ins, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(Ins, InputSensorCalib.tbEngTempDIName.Text)
            Ins = Math.Round(Aux_Inputs_Strings(7).ToString.Length / 2)
            Ins = NumberOfAuxiliaryStings - Ins
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(Ins, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(Ins, InputSensorCalib.tbDIHName.Text)
            Ins = Math.Round(Aux_Inputs_Strings(8).ToString.Length / 2)
            Ins = NumberOfAuxiliaryStings - Ins
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(Ins, InputSensorCalib.tbS4DigitalInputName.Text.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(Ins, InputSensorCalib.tbS4DigitalInputName.Text)
            ' Profile Id
            Ins = Math.Round(Aux_Inputs_Strings(9).ToString.Length / 2)
            Ins = NumberOfAuxiliaryStings - Ins
            ' Entry 9 holds the profile id, with the same 20-character limit, so a longer id also
            ' returns False.
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(Ins, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(Ins, frmModule.tbProfileId.Text)


        Catch ex As Exception

            ' Every exception from any step above lands here. It is neither logged nor rethrown,
            ' so the caller sees only False and cannot tell which field failed.
            Return False

        End Try
        ' Reached only after all rows and all ten name entries have been written.
        Return True
    End Function

End Module
