' Copies the settings entered on the module, digital-input, sensor-calibration, output, timer,
' generator, mains, engine and maintenance forms into column 0 of ParameterArray_GC2111_R4, one
' row per parameter. Each numeric entry is scaled by the factor already held in column 5 of its
' own row, so column 5 must be filled before FinaliseConfiguration_GC2111_R4 runs. The function
' then builds eighteen fixed-width name strings in Aux_Inputs_Strings. Any exception stops the
' fill part-way and makes it return False. The night-mode start time goes through the module-level
' NightModeStartTime, and the event-text list is a cloned copy of the R5 list, so editing one list
' does not change the other.
Partial Module M_GC2111__R4
    Dim NightModeStartHour As Integer = 0
    Dim NightModeStartMin As Integer = 0
    ''' <summary>
    ''' Holds the most recent night-mode start time built by FinaliseConfiguration_GC2111_R4, as
    ''' hours times 100 plus minutes. Being module-level, the value stays after the call returns.
    ''' </summary>
    Dim NightModeStartTime As Integer = 0
    ' Source and event texts of this model: the same list as its sibling revision.
    Friend EventLogArray_GC2111_R4() As String = CType(M_GC2111__R5.EventLogArray_GC2111_R5.Clone(), String())

    ''' <summary>
    ''' Stands for a row and parameter index in this model's functions; their neighbouring rows give it.
    ''' </summary>
    Friend Const NumberOfAuxiliaryStings As Integer = 18
    ''' <summary>
    ''' Writes every form value into its row and column 0, then rebuilds the auxiliary name strings.
    ''' Returns True only if all steps finish. On False, the rows written before the failing step
    ''' already hold new values and the later rows keep their old ones. The array is not rolled
    ''' back, so callers should check the result before sending or saving it.
    ''' </summary>
    Public Function FinaliseConfiguration_GC2111_R4() As Boolean

        ' The single Try covers every conversion, parse and string edit below. Examples that reach
        ' the Catch: a combo box with nothing selected, a number that does not fit after scaling,
        ' bad text in a calibration box, or a name too long for its 20-character slot.
        Try

            ' Row 0 is always set to 1, whatever the forms hold.
            ParameterArray_GC2111_R4(0, 0) = 1

            ' SelectedIndex is -1 when nothing is selected, and CUShort(-1) raises an
            ' OverflowException. So an empty combo box here or in any later SelectedIndex row
            ' makes the whole function return False.
            ParameterArray_GC2111_R4(1, 0) = CUShort(frmModule.cbPowerOnMode.SelectedIndex)
            ' CheckState converts to 0 for unchecked, 1 for checked and 2 for indeterminate. All
            ' three values fit, so check boxes cannot make this function fail.
            ParameterArray_GC2111_R4(2, 0) = CUShort(frmModule.chPowerOnLampTest.CheckState)
            ParameterArray_GC2111_R4(3, 0) = CUShort(frmModule.chDeepSleepEn.CheckState)
            ' Uses CShort rather than CUShort, so a negative value converts without error. Only
            ' values outside -32768 to 32767 raise an overflow.
            ParameterArray_GC2111_R4(4, 0) = CShort(frmModule.udContrast.Value)
            ParameterArray_GC2111_R4(5, 0) = CUShort(frmModule.chPowerSaveMode.CheckState)
            '-------------------
            'Modbus Parameters
            '-------------------
            ParameterArray_GC2111_R4(6, 0) = CUShort(frmModule.cbCommMode.SelectedIndex) 'indexes entered in the program have zero base. 0,1,2
            ' The Modbus slave address is stored unscaled through CShort. The baud rate and parity
            ' below store the list position, not the rate or parity itself.
            ParameterArray_GC2111_R4(7, 0) = CShort(frmModule.udMBSlave.Value)
            ParameterArray_GC2111_R4(8, 0) = CUShort(frmModule.cbMBBaudrate.SelectedIndex)
            ParameterArray_GC2111_R4(9, 0) = CUShort(frmModule.cbParityBit.SelectedIndex)
            '----------------------
            ParameterArray_GC2111_R4(10, 0) = CUShort(frmModule.chBtsEn.CheckState)
            ' This is the scaling pattern used throughout: the decimal value from the control is
            ' multiplied by column 5 of the same row and converted. CUShort rounds half to even,
            ' so if column 5 held 10, an entry of 48.55 would give 485.5 and be stored as 486. A
            ' negative product or one above 65535 raises an OverflowException.
            ParameterArray_GC2111_R4(11, 0) = CUShort(frmModule.udBtsTh.Value * ParameterArray_GC2111_R4(11, 5))
            ParameterArray_GC2111_R4(12, 0) = CUShort(frmModule.udBtsDelay.Value * ParameterArray_GC2111_R4(12, 5))
            ParameterArray_GC2111_R4(13, 0) = CUShort(frmModule.udBtsDGDuratn.Value * ParameterArray_GC2111_R4(13, 5))
            '------------------------------
            'cyclic DG mode off/on
            '------------------------------
            ParameterArray_GC2111_R4(14, 0) = CUShort(frmModule.cbCyclicDGMode.CheckState)
            ' The cyclic off and on times are scaled like the others but converted with CShort.
            ' Their products must stay within -32768 to 32767.
            ParameterArray_GC2111_R4(15, 0) = CShort(frmModule.udCyclicDGModeOff.Value * ParameterArray_GC2111_R4(15, 5))
            ParameterArray_GC2111_R4(16, 0) = CShort(frmModule.udCyclicDGModeOn.Value * ParameterArray_GC2111_R4(16, 5))
            '------------------------------
            'Night Mode function
            '------------------------------
            NightModeStartTime = frmModule.dpNIghtModeStartTime.Value.Hour * 100 + frmModule.dpNIghtModeStartTime.Value.Minute
            ParameterArray_GC2111_R4(17, 0) = CUShort(frmModule.chNightModeEnable.CheckState)
            ' The row index is the constant NumberOfAuxiliaryStings, whose value 18 falls between
            ' rows 17 and 19. The start time was packed just above as hour times 100 plus minute,
            ' so 22:30 is stored as 2230 and 06:05 as 605. The largest value, 2359, fits easily.
            ParameterArray_GC2111_R4(NumberOfAuxiliaryStings, 0) = CUShort(NightModeStartTime)
            ' The night-mode off duration uses CShort, so its scaled value must fit a signed
            ' 16-bit range.
            ParameterArray_GC2111_R4(19, 0) = CShort(frmModule.udNIghtModeOffDuration.Value * ParameterArray_GC2111_R4(19, 5))

            ' Each digital input takes five consecutive rows: a source code found by
            ' GetIntegerFromString, then polarity, action and activation list positions, then a
            ' scaled delay. Inputs A to E and 2F to 2I fill rows 20 through 64 in steps of five.
            ' If nothing is selected in the source box, SelectedItem is Nothing, and calling
            ' ToString on it throws, which ends in False.
            ParameterArray_GC2111_R4(20, 0) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 27)
            ParameterArray_GC2111_R4(21, 0) = CUShort(DigitalInputs.cbDIAPolarity.SelectedIndex)
            ParameterArray_GC2111_R4(22, 0) = CUShort(DigitalInputs.cbDIAAction.SelectedIndex)
            ParameterArray_GC2111_R4(23, 0) = CUShort(DigitalInputs.cbDIAActiv.SelectedIndex)

            ' Scaled like the other delays; input A reads its factor from row 24, column 5.
            ParameterArray_GC2111_R4(24, 0) = CUShort(DigitalInputs.udDIADelay.Value * ParameterArray_GC2111_R4(24, 5))

            ParameterArray_GC2111_R4(25, 0) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 27)
            ParameterArray_GC2111_R4(26, 0) = CUShort(DigitalInputs.cbDIBPolarity.SelectedIndex)
            ParameterArray_GC2111_R4(27, 0) = CUShort(DigitalInputs.cbDIBAction.SelectedIndex)
            ParameterArray_GC2111_R4(28, 0) = CUShort(DigitalInputs.cbDIBActiv.SelectedIndex)

            ParameterArray_GC2111_R4(29, 0) = CUShort(DigitalInputs.udDIBDelay.Value * ParameterArray_GC2111_R4(29, 5))

            ParameterArray_GC2111_R4(30, 0) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 27)
            ParameterArray_GC2111_R4(31, 0) = CUShort(DigitalInputs.cbDICPolarity.SelectedIndex)
            ParameterArray_GC2111_R4(32, 0) = CUShort(DigitalInputs.cbDICAction.SelectedIndex)
            ParameterArray_GC2111_R4(33, 0) = CUShort(DigitalInputs.cbDICActiv.SelectedIndex)

            ParameterArray_GC2111_R4(34, 0) = CUShort(DigitalInputs.udDICDelay.Value * ParameterArray_GC2111_R4(34, 5))

            ParameterArray_GC2111_R4(35, 0) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 27)
            ParameterArray_GC2111_R4(36, 0) = CUShort(DigitalInputs.cbDIDPolarity.SelectedIndex)
            ParameterArray_GC2111_R4(37, 0) = CUShort(DigitalInputs.cbDIDAction.SelectedIndex)
            ParameterArray_GC2111_R4(38, 0) = CUShort(DigitalInputs.cbDIDActiv.SelectedIndex)

            ParameterArray_GC2111_R4(39, 0) = CUShort(DigitalInputs.udDIDDelay.Value * ParameterArray_GC2111_R4(39, 5))

            ParameterArray_GC2111_R4(40, 0) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 27)
            ParameterArray_GC2111_R4(41, 0) = CUShort(DigitalInputs.cbDIEPolarity.SelectedIndex)
            ParameterArray_GC2111_R4(42, 0) = CUShort(DigitalInputs.cbDIEAction.SelectedIndex)
            ParameterArray_GC2111_R4(43, 0) = CUShort(DigitalInputs.cbDIEActiv.SelectedIndex)

            ParameterArray_GC2111_R4(44, 0) = CUShort(DigitalInputs.udDIEDelay.Value * ParameterArray_GC2111_R4(44, 5))

            ' The second bank of inputs, 2F to 2I, continues the same five-row layout from row 45
            ' onward.
            ParameterArray_GC2111_R4(45, 0) = GetIntegerFromString(DigitalInputs.cbDI2FSource.SelectedItem.ToString, 27)
            ParameterArray_GC2111_R4(46, 0) = CUShort(DigitalInputs.cbDI2FPolarity.SelectedIndex)
            ParameterArray_GC2111_R4(47, 0) = CUShort(DigitalInputs.cbDI2FAction.SelectedIndex)
            ParameterArray_GC2111_R4(48, 0) = CUShort(DigitalInputs.cbDI2FActiv.SelectedIndex)

            ParameterArray_GC2111_R4(49, 0) = CUShort(DigitalInputs.udDI2FDelay.Value * ParameterArray_GC2111_R4(49, 5))

            ParameterArray_GC2111_R4(50, 0) = GetIntegerFromString(DigitalInputs.cbDI2GSource.SelectedItem.ToString, 27)
            ParameterArray_GC2111_R4(51, 0) = CUShort(DigitalInputs.cbDI2GPolarity.SelectedIndex)
            ParameterArray_GC2111_R4(52, 0) = CUShort(DigitalInputs.cbDI2GAction.SelectedIndex)
            ParameterArray_GC2111_R4(53, 0) = CUShort(DigitalInputs.cbDI2GActiv.SelectedIndex)

            ParameterArray_GC2111_R4(54, 0) = CUShort(DigitalInputs.udDI2GDelay.Value * ParameterArray_GC2111_R4(54, 5))

            ParameterArray_GC2111_R4(55, 0) = GetIntegerFromString(DigitalInputs.cbDI2HSource.SelectedItem.ToString, 27)
            ParameterArray_GC2111_R4(56, 0) = CUShort(DigitalInputs.cbDI2HPolarity.SelectedIndex)
            ParameterArray_GC2111_R4(57, 0) = CUShort(DigitalInputs.cbDI2HAction.SelectedIndex)
            ParameterArray_GC2111_R4(58, 0) = CUShort(DigitalInputs.cbDI2HActiv.SelectedIndex)

            ParameterArray_GC2111_R4(59, 0) = CUShort(DigitalInputs.udDI2HDelay.Value * ParameterArray_GC2111_R4(59, 5))

            ParameterArray_GC2111_R4(60, 0) = GetIntegerFromString(DigitalInputs.cbDI2ISource.SelectedItem.ToString, 27)
            ParameterArray_GC2111_R4(61, 0) = CUShort(DigitalInputs.cbDI2IPolarity.SelectedIndex)
            ParameterArray_GC2111_R4(62, 0) = CUShort(DigitalInputs.cbDI2IAction.SelectedIndex)
            ParameterArray_GC2111_R4(63, 0) = CUShort(DigitalInputs.cbDI2IActiv.SelectedIndex)

            ParameterArray_GC2111_R4(64, 0) = CUShort(DigitalInputs.udDI2IDelay.Value * ParameterArray_GC2111_R4(64, 5))

            '-----------------------------------------
            'LOP RESISTIVE SENSOR DIGITAL INPUT
            '-----------------------------------------
            ParameterArray_GC2111_R4(66, 0) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 27)
            ' The resistive oil-pressure input uses the same five-row layout at rows 66 to 70. Its
            ' analog source selection goes into row 65 further down.
            ParameterArray_GC2111_R4(67, 0) = CUShort(InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex)
            ParameterArray_GC2111_R4(68, 0) = CUShort(InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex)
            ParameterArray_GC2111_R4(69, 0) = CUShort(InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex)
            ParameterArray_GC2111_R4(70, 0) = CUShort(InputSensorCalib.udLOPResistiveDIDelay.Value * ParameterArray_GC2111_R4(70, 5))

            ' This input group fills rows 97 to 101. Rows 110 to 131 between it and the next group
            ' are taken by the constant row, the fuel-level calibration pairs and the temperature
            ' source selection written later.
            ParameterArray_GC2111_R4(97, 0) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 27)
            ParameterArray_GC2111_R4(98, 0) = CUShort(InputSensorCalib.cbDIHPolarity.SelectedIndex)
            ParameterArray_GC2111_R4(99, 0) = CUShort(InputSensorCalib.cbDIHAction.SelectedIndex)
            ParameterArray_GC2111_R4(100, 0) = CUShort(InputSensorCalib.cbDIHActiv.SelectedIndex)

            ParameterArray_GC2111_R4(101, 0) = CUShort(InputSensorCalib.udDIHDelay.Value * ParameterArray_GC2111_R4(101, 5))
            '-----------------------------------------
            ParameterArray_GC2111_R4(132, 0) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 27)
            ' The engine-temperature digital input fills rows 132 to 136.
            ParameterArray_GC2111_R4(133, 0) = CUShort(InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex)
            ParameterArray_GC2111_R4(134, 0) = CUShort(InputSensorCalib.cbEngineTempDIAction.SelectedIndex)
            ParameterArray_GC2111_R4(135, 0) = CUShort(InputSensorCalib.cbEngineTempDIActivation.SelectedIndex)

            ParameterArray_GC2111_R4(136, 0) = CUShort(InputSensorCalib.udEngineTempDIDelay.Value * ParameterArray_GC2111_R4(136, 5))

            ' Rows 161 to 165; row 160 holds the S1 sensor selection written below.
            ParameterArray_GC2111_R4(161, 0) = GetIntegerFromString(InputSensorCalib.cbDIMSource.SelectedItem.ToString, 27)
            ParameterArray_GC2111_R4(162, 0) = CUShort(InputSensorCalib.cbDIMPolarity.SelectedIndex)
            ParameterArray_GC2111_R4(163, 0) = CUShort(InputSensorCalib.cbDIMAction.SelectedIndex)
            ParameterArray_GC2111_R4(164, 0) = CUShort(InputSensorCalib.cbDIMActiv.SelectedIndex)

            ParameterArray_GC2111_R4(165, 0) = CUShort(InputSensorCalib.udDIMDelay.Value * ParameterArray_GC2111_R4(165, 5))

            ' Rows 192 to 196; row 191 holds the S2 sensor selection.
            ParameterArray_GC2111_R4(192, 0) = GetIntegerFromString(InputSensorCalib.cbDINSource.SelectedItem.ToString, 27)
            ParameterArray_GC2111_R4(193, 0) = CUShort(InputSensorCalib.cbDINPolarity.SelectedIndex)
            ParameterArray_GC2111_R4(194, 0) = CUShort(InputSensorCalib.cbDINAction.SelectedIndex)
            ParameterArray_GC2111_R4(195, 0) = CUShort(InputSensorCalib.cbDINActiv.SelectedIndex)

            ParameterArray_GC2111_R4(196, 0) = CUShort(InputSensorCalib.udDINDelay.Value * ParameterArray_GC2111_R4(196, 5))

            ' Rows 222 to 226; row 221 holds the oil-pressure current sensor selection.
            ParameterArray_GC2111_R4(222, 0) = GetIntegerFromString(InputSensorCalib.cbDIOSource.SelectedItem.ToString, 27)
            ParameterArray_GC2111_R4(223, 0) = CUShort(InputSensorCalib.cbDIOPolarity.SelectedIndex)
            ParameterArray_GC2111_R4(224, 0) = CUShort(InputSensorCalib.cbDIOAction.SelectedIndex)
            ParameterArray_GC2111_R4(225, 0) = CUShort(InputSensorCalib.cbDIOActivation.SelectedIndex)

            ParameterArray_GC2111_R4(226, 0) = CUShort(InputSensorCalib.udDIODelay.Value * ParameterArray_GC2111_R4(226, 5))

            ' Each analog sensor's source or selection is stored in the row just before its
            ' digital-input group: 65, 96, 131, 160, 191, 221 and 252. The shutdown and warning
            ' settings follow each group.
            ParameterArray_GC2111_R4(65, 0) = CUShort(InputSensorCalib.cbAnalogLOPResSource.SelectedIndex)
            ParameterArray_GC2111_R4(71, 0) = CUShort(InputSensorCalib.chLOPShutDownEnable.CheckState)
            ParameterArray_GC2111_R4(72, 0) = CUShort(InputSensorCalib.udLOPShutDownThreshold.Value * ParameterArray_GC2111_R4(72, 5))
            ParameterArray_GC2111_R4(73, 0) = CUShort(InputSensorCalib.chLOPLevelWarningEnable.CheckState)
            ParameterArray_GC2111_R4(74, 0) = CUShort(InputSensorCalib.udLOPWarningThreshold.Value * ParameterArray_GC2111_R4(74, 5))
            ParameterArray_GC2111_R4(75, 0) = CUShort(InputSensorCalib.chOilAlarm.CheckState)

            ParameterArray_GC2111_R4(96, 0) = CUShort(InputSensorCalib.cbAnalogFLSSource.SelectedIndex)
            ParameterArray_GC2111_R4(102, 0) = CUShort(InputSensorCalib.chFlsShutdownEnable.CheckState)
            ' The fuel shutdown, notification, capacity, theft and consumption values each use
            ' their own row's factor. For example, a capacity whose scaled product passes 65535
            ' ends the fill with False.
            ParameterArray_GC2111_R4(103, 0) = CUShort(InputSensorCalib.udFuelShutThresh.Value * ParameterArray_GC2111_R4(103, 5))
            ParameterArray_GC2111_R4(104, 0) = CUShort(InputSensorCalib.chFlsWarningEnable.CheckState)
            ParameterArray_GC2111_R4(105, 0) = CUShort(InputSensorCalib.udFuelNotThresh.Value * ParameterArray_GC2111_R4(105, 5))
            ParameterArray_GC2111_R4(106, 0) = CUShort(InputSensorCalib.udFuelCap.Value * ParameterArray_GC2111_R4(106, 5))
            ParameterArray_GC2111_R4(107, 0) = CUShort(InputSensorCalib.chFuelTheftAlarm.CheckState)
            ParameterArray_GC2111_R4(108, 0) = CUShort(InputSensorCalib.udFuelTheftTh.Value * ParameterArray_GC2111_R4(108, 5))
            ParameterArray_GC2111_R4(109, 0) = CUShort(InputSensorCalib.udFuelConsumptn.Value * ParameterArray_GC2111_R4(109, 5))
            ' Row 110 is always set to 1, whatever is on the forms.
            ParameterArray_GC2111_R4(110, 0) = 1

            ParameterArray_GC2111_R4(131, 0) = CUShort(InputSensorCalib.cbAnalogHwtSource.SelectedIndex)
            ' The temperature rows store only an action position, a scaled threshold and a
            ' circuit-fault flag. There is no separate enable box for this sensor in this block.
            ParameterArray_GC2111_R4(137, 0) = CUShort(InputSensorCalib.cbTempAction.SelectedIndex)
            ParameterArray_GC2111_R4(138, 0) = CUShort(InputSensorCalib.udTempThres.Value * ParameterArray_GC2111_R4(138, 5))
            ParameterArray_GC2111_R4(139, 0) = CUShort(InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState)

            ' The S1 block stores high and low thresholds, a monitoring delay and a DG run
            ' duration, each scaled by its own factor, followed by a notification flag.
            ParameterArray_GC2111_R4(160, 0) = CUShort(InputSensorCalib.cbS1SensorSelection.SelectedIndex)
            ParameterArray_GC2111_R4(166, 0) = CUShort(InputSensorCalib.udS1ShelterHighThreshold.Value * ParameterArray_GC2111_R4(166, 5))

            ParameterArray_GC2111_R4(167, 0) = CUShort(InputSensorCalib.udS1ShelterLowThreshold.Value * ParameterArray_GC2111_R4(167, 5))
            ParameterArray_GC2111_R4(168, 0) = CUShort(InputSensorCalib.udS1ShelterMonitoringDelay.Value * ParameterArray_GC2111_R4(168, 5))


            ParameterArray_GC2111_R4(169, 0) = CUShort(InputSensorCalib.udS1ShelterDGRunDuration.Value * ParameterArray_GC2111_R4(169, 5))
            ParameterArray_GC2111_R4(170, 0) = CUShort(InputSensorCalib.chS1ShelterNotification.CheckState)

            ParameterArray_GC2111_R4(191, 0) = CUShort(InputSensorCalib.cbS2SensorSelection.SelectedIndex)
            ParameterArray_GC2111_R4(197, 0) = CUShort(InputSensorCalib.cbS2Action.SelectedIndex)
            ' The S2 threshold is scaled. The threshold type that follows is a list position, so
            ' it must have a selection, like the action above it.
            ParameterArray_GC2111_R4(198, 0) = CUShort(InputSensorCalib.udS2Threshold.Value * ParameterArray_GC2111_R4(198, 5))
            ParameterArray_GC2111_R4(199, 0) = CUShort(InputSensorCalib.cbS2ThresholdType.SelectedIndex)
            ParameterArray_GC2111_R4(200, 0) = CUShort(InputSensorCalib.chS2CktAlarm.CheckState)

            ParameterArray_GC2111_R4(221, 0) = CUShort(InputSensorCalib.cbLOPCurrSelectn.SelectedIndex)
            ParameterArray_GC2111_R4(227, 0) = CUShort(InputSensorCalib.chLOPCurShtEn.CheckState)
            ' The oil-pressure current shutdown and warning thresholds use CUShort, so negative
            ' scaled values fail.
            ParameterArray_GC2111_R4(228, 0) = CUShort(InputSensorCalib.udLOPCurShtThresh.Value * ParameterArray_GC2111_R4(228, 5))
            ParameterArray_GC2111_R4(229, 0) = CUShort(InputSensorCalib.chLOPCurWarnEn.CheckState)
            ParameterArray_GC2111_R4(230, 0) = CUShort(InputSensorCalib.udLOPCurWarnThresh.Value * ParameterArray_GC2111_R4(230, 5))
            ParameterArray_GC2111_R4(231, 0) = CUShort(InputSensorCalib.chLOPCurCktAlarm.CheckState)

            ParameterArray_GC2111_R4(252, 0) = CUShort(InputSensorCalib.cbS4SensorSelection.SelectedIndex)

            ' The S4 digital input uses the same five-row layout at rows 253 to 257, just after
            ' the S4 selection in row 252.
            ParameterArray_GC2111_R4(253, 0) = GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString, 27)
            ParameterArray_GC2111_R4(254, 0) = CUShort(InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex)
            ParameterArray_GC2111_R4(255, 0) = CUShort(InputSensorCalib.cbS4DigitalInputAction.SelectedIndex)
            ParameterArray_GC2111_R4(256, 0) = CUShort(InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex)
            ParameterArray_GC2111_R4(257, 0) = CUShort(InputSensorCalib.udS4DigitalInputDelay.Value * ParameterArray_GC2111_R4(257, 5))

            '---------------------------------------------
            For index As Integer = 0 To 9
                ' Fills ten calibration points for six curves, each point as an x row and the y
                ' row after it. For index 3 the pressure curve uses rows 82 and 83, and the fuel
                ' curve uses rows 117 and 118. The x text must be a whole number in the current
                ' culture, so "1.5" or an empty box throws a FormatException and the function
                ' returns False.
                ParameterArray_GC2111_R4(76 + 2 * index, 0) = CUShort(Integer.Parse(InputSensorCalib.tbLOPx(index).Text))
                ' Every y value on this curve is scaled by the factor in row 77, column 5, the
                ' first y row, not by each point's own row.
                ParameterArray_GC2111_R4(77 + 2 * index, 0) = CUShort(Double.Parse(InputSensorCalib.tbLOPy(index).Text) * ParameterArray_GC2111_R4(77, 5))

                ParameterArray_GC2111_R4(111 + 2 * index, 0) = CUShort(Integer.Parse(InputSensorCalib.tbFLSx(index).Text))
                ' Fuel-level y values all use the row 112 factor, in the same way as the pressure
                ' curve.
                ParameterArray_GC2111_R4(112 + 2 * index, 0) = CUShort(Double.Parse(InputSensorCalib.tbFLSy(index).Text) * ParameterArray_GC2111_R4(112, 5))

                ParameterArray_GC2111_R4(140 + 2 * index, 0) = CUShort(Integer.Parse(InputSensorCalib.tbETx(index).Text))
                ' Temperature y values are offset by 273 instead of scaled. An entry of 25 stores
                ' 298, and -40 stores 233. CShort rounds the sum half to even, so 25.5 gives
                ' 298.5, which becomes 298.
                ParameterArray_GC2111_R4(141 + 2 * index, 0) = CShort(Double.Parse(InputSensorCalib.tbETy(index).Text) + 273)

                ParameterArray_GC2111_R4(171 + 2 * index, 0) = CUShort(Integer.Parse(InputSensorCalib.tbS1x(index).Text))
                ' S1 y values use the same +273 offset as the engine temperature curve.
                ParameterArray_GC2111_R4(172 + 2 * index, 0) = CShort(Double.Parse(InputSensorCalib.tbS1y(index).Text) + 273)

                ParameterArray_GC2111_R4(201 + 2 * index, 0) = CUShort(Integer.Parse(InputSensorCalib.tbS2x(index).Text))
                ' S2 y values share the row 202 factor, and CShort lets negative results through.
                ParameterArray_GC2111_R4(202 + 2 * index, 0) = CShort(Double.Parse(InputSensorCalib.tbS2y(index).Text) * ParameterArray_GC2111_R4(202, 5))

                ' The current-sensor curve is the only one whose x values are parsed as Double and
                ' scaled, all using the row 232 factor. A fractional entry such as 4.2 can
                ' therefore be kept if that factor is large enough. Its y values use the row 233
                ' factor and CShort.
                ParameterArray_GC2111_R4(232 + 2 * index, 0) = CUShort(Double.Parse(InputSensorCalib.tbLOPCurrx(index).Text) * ParameterArray_GC2111_R4(232, 5))
                ParameterArray_GC2111_R4(233 + 2 * index, 0) = CShort(Double.Parse(InputSensorCalib.tbLOPCurry(index).Text) * ParameterArray_GC2111_R4(233, 5))

            Next

            ' Each output takes two rows: a source code found by GetIntegerFromString with
            ' argument 123, then a polarity found with argument 167. Outputs A to G and the two
            ' Pfc outputs fill rows 258 to 275 in this alternating order.
            ParameterArray_GC2111_R4(258, 0) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 123)
            ParameterArray_GC2111_R4(259, 0) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)


            ParameterArray_GC2111_R4(260, 0) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 123)
            ParameterArray_GC2111_R4(261, 0) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)

            ParameterArray_GC2111_R4(262, 0) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 123)
            ParameterArray_GC2111_R4(263, 0) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)

            ParameterArray_GC2111_R4(264, 0) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 123)
            ParameterArray_GC2111_R4(265, 0) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)

            ParameterArray_GC2111_R4(266, 0) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 123)
            ParameterArray_GC2111_R4(267, 0) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)

            ParameterArray_GC2111_R4(268, 0) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 123)
            ParameterArray_GC2111_R4(269, 0) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)

            ParameterArray_GC2111_R4(270, 0) = GetIntegerFromString(frmOutputs.cbDOGSource.SelectedItem.ToString, 123)
            ParameterArray_GC2111_R4(271, 0) = GetIntegerFromString(frmOutputs.cbDOGPol.SelectedItem.ToString, 167)

            ParameterArray_GC2111_R4(272, 0) = GetIntegerFromString(frmOutputs.cbDOPfcASource.SelectedItem.ToString, 123)
            ParameterArray_GC2111_R4(273, 0) = GetIntegerFromString(frmOutputs.cbDOPfcAPol.SelectedItem.ToString, 167)

            ParameterArray_GC2111_R4(274, 0) = GetIntegerFromString(frmOutputs.cbDOPfcBSource.SelectedItem.ToString, 123)
            ParameterArray_GC2111_R4(275, 0) = GetIntegerFromString(frmOutputs.cbDOPfcBPol.SelectedItem.ToString, 167)

            ' Timer rows 276 to 293 each multiply the control value by their own row's factor. A
            ' long timer with a large factor can pass 65535 and make the function return False.
            ParameterArray_GC2111_R4(276, 0) = CUShort(frmTimers.udCrankTime.Value * ParameterArray_GC2111_R4(276, 5))
            ParameterArray_GC2111_R4(277, 0) = CUShort(frmTimers.udCrankRest.Value * ParameterArray_GC2111_R4(277, 5))
            ParameterArray_GC2111_R4(278, 0) = CUShort(frmTimers.udManStartDelay.Value * ParameterArray_GC2111_R4(278, 5))
            ParameterArray_GC2111_R4(279, 0) = CUShort(frmTimers.udAutoStartDelay.Value * ParameterArray_GC2111_R4(279, 5))
            ParameterArray_GC2111_R4(280, 0) = CUShort(frmTimers.udMonOn.Value * ParameterArray_GC2111_R4(280, 5))
            ParameterArray_GC2111_R4(281, 0) = CUShort(frmTimers.udMainsTrans.Value * ParameterArray_GC2111_R4(281, 5))
            ParameterArray_GC2111_R4(282, 0) = CUShort(frmTimers.udGenTrans.Value * ParameterArray_GC2111_R4(282, 5))
            ParameterArray_GC2111_R4(283, 0) = CUShort(frmTimers.udWarmUpDelay.Value * ParameterArray_GC2111_R4(283, 5))
            ParameterArray_GC2111_R4(284, 0) = CUShort(frmTimers.udReturnDelay.Value * ParameterArray_GC2111_R4(284, 5))
            ParameterArray_GC2111_R4(285, 0) = CUShort(frmTimers.udCoolTime.Value * ParameterArray_GC2111_R4(285, 5))
            ParameterArray_GC2111_R4(286, 0) = CUShort(frmTimers.udFailStop.Value * ParameterArray_GC2111_R4(286, 5))
            ParameterArray_GC2111_R4(287, 0) = CUShort(frmTimers.udStopSol.Value * ParameterArray_GC2111_R4(287, 5))
            ParameterArray_GC2111_R4(288, 0) = CUShort(frmTimers.udTransTime.Value * ParameterArray_GC2111_R4(288, 5))
            ParameterArray_GC2111_R4(289, 0) = CUShort(frmTimers.udPowerSave.Value * ParameterArray_GC2111_R4(289, 5))
            ParameterArray_GC2111_R4(290, 0) = CUShort(frmTimers.udPageDisplay.Value * ParameterArray_GC2111_R4(290, 5))
            ParameterArray_GC2111_R4(291, 0) = CUShort(frmTimers.udDeepSleep.Value * ParameterArray_GC2111_R4(291, 5))
            ParameterArray_GC2111_R4(292, 0) = CUShort(frmTimers.udAudAlarm.Value * ParameterArray_GC2111_R4(292, 5))
            ParameterArray_GC2111_R4(293, 0) = CUShort(frmTimers.udTestMode.Value * ParameterArray_GC2111_R4(293, 5))

            ' Row 294 is written only when exactly one of the two buttons is checked. If both or
            ' neither are checked, the row keeps whatever value it held before.
            If (frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False) Then
                ParameterArray_GC2111_R4(294, 0) = 1
            ElseIf (frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False) Then
                ParameterArray_GC2111_R4(294, 0) = 0
            End If

            ' The pole count and AC system are stored as list positions, not as the values shown
            ' in the lists.
            ParameterArray_GC2111_R4(295, 0) = CUShort(frmGenerator.cbPoles.SelectedIndex)
            ParameterArray_GC2111_R4(296, 0) = CUShort(frmGenerator.cbACSys.SelectedIndex)
            ' The nominal voltage and frequency use their own row factors. The threshold rows
            ' below pair an enable flag with a scaled threshold for under- and over-voltage and
            ' frequency.
            ParameterArray_GC2111_R4(297, 0) = CUShort(frmGenerator.udLoadVolt.Value * ParameterArray_GC2111_R4(297, 5))
            ParameterArray_GC2111_R4(298, 0) = CUShort(frmGenerator.udLoadFreq.Value * ParameterArray_GC2111_R4(298, 5))
            ParameterArray_GC2111_R4(299, 0) = CUShort(frmGenerator.chAltPhRevDetection.CheckState)
            ParameterArray_GC2111_R4(300, 0) = CUShort(frmGenerator.cbDGPhaseRotAct.SelectedIndex)
            ParameterArray_GC2111_R4(301, 0) = CUShort(frmGenerator.cbLMAutoLoadTfr.CheckState)
            ParameterArray_GC2111_R4(302, 0) = CUShort(frmGenerator.chAltWaveDetection.CheckState)
            ParameterArray_GC2111_R4(303, 0) = CUShort(frmGenerator.chUVShut.CheckState)
            ParameterArray_GC2111_R4(304, 0) = CUShort(frmGenerator.udUVShutTh.Value * ParameterArray_GC2111_R4(304, 5))
            ParameterArray_GC2111_R4(305, 0) = CUShort(frmGenerator.chUVWar.CheckState)
            ParameterArray_GC2111_R4(306, 0) = CUShort(frmGenerator.udUVWarTh.Value * ParameterArray_GC2111_R4(306, 5))
            ParameterArray_GC2111_R4(307, 0) = CUShort(frmGenerator.chOVShut.CheckState)
            ParameterArray_GC2111_R4(308, 0) = CUShort(frmGenerator.udOVShutTh.Value * ParameterArray_GC2111_R4(308, 5))
            ParameterArray_GC2111_R4(309, 0) = CUShort(frmGenerator.chOVWar.CheckState)
            ParameterArray_GC2111_R4(310, 0) = CUShort(frmGenerator.udOVWarTh.Value * ParameterArray_GC2111_R4(310, 5))
            ParameterArray_GC2111_R4(311, 0) = CUShort(frmGenerator.chUFShut.CheckState)
            ParameterArray_GC2111_R4(312, 0) = CUShort(frmGenerator.udUFShutTh.Value * ParameterArray_GC2111_R4(312, 5))
            ParameterArray_GC2111_R4(313, 0) = CUShort(frmGenerator.chUFWar.CheckState)
            ParameterArray_GC2111_R4(314, 0) = CUShort(frmGenerator.udUFWarTh.Value * ParameterArray_GC2111_R4(314, 5))

            ParameterArray_GC2111_R4(315, 0) = CUShort(frmGenerator.chOFShut.CheckState)
            ParameterArray_GC2111_R4(316, 0) = CUShort(frmGenerator.udOFShutTh.Value * ParameterArray_GC2111_R4(316, 5))

            ParameterArray_GC2111_R4(317, 0) = CUShort(frmGenerator.chOFWar.CheckState)
            ParameterArray_GC2111_R4(318, 0) = CUShort(frmGenerator.udOFWarTh.Value * ParameterArray_GC2111_R4(318, 5))

            ' The CT primary and calibration factor are scaled. The CT location is a list
            ' position, so it too needs a selection.
            ParameterArray_GC2111_R4(319, 0) = CUShort(frmGenerator.udCTPri.Value * ParameterArray_GC2111_R4(319, 5))
            ParameterArray_GC2111_R4(320, 0) = CUShort(frmGenerator.cbOCAction.SelectedIndex)
            ParameterArray_GC2111_R4(321, 0) = CUShort(frmGenerator.udOCTh.Value * ParameterArray_GC2111_R4(321, 5))
            ParameterArray_GC2111_R4(322, 0) = CUShort(frmGenerator.udOCDelay.Value * ParameterArray_GC2111_R4(322, 5))
            ParameterArray_GC2111_R4(323, 0) = CUShort(frmGenerator.udCTCalibFac.Value * ParameterArray_GC2111_R4(323, 5))
            ParameterArray_GC2111_R4(324, 0) = CUShort(frmGenerator.cbCTLocation.SelectedIndex)
            ParameterArray_GC2111_R4(325, 0) = CUShort(frmGenerator.chFanCurrMonEnable.CheckState)
            ParameterArray_GC2111_R4(326, 0) = CUShort(frmGenerator.udFanCtRatio.Value * ParameterArray_GC2111_R4(326, 5))
            ' The fan high and low pairs write the action row before the threshold row. Each line
            ' reads only its own row's factor, so swapping their order changes nothing.
            ParameterArray_GC2111_R4(328, 0) = CUShort(frmGenerator.cbFanHighAction.SelectedIndex)
            ParameterArray_GC2111_R4(327, 0) = CUShort(frmGenerator.udFanHighThreshold.Value * ParameterArray_GC2111_R4(327, 5))
            ParameterArray_GC2111_R4(330, 0) = CUShort(frmGenerator.cbFanLowAction.SelectedIndex)
            ParameterArray_GC2111_R4(329, 0) = CUShort(frmGenerator.udFanLowThreshold.Value * ParameterArray_GC2111_R4(329, 5))
            ParameterArray_GC2111_R4(331, 0) = CUShort(frmGenerator.udFanCurrDelay.Value * ParameterArray_GC2111_R4(331, 5))

            ParameterArray_GC2111_R4(332, 0) = CUShort(frmGenerator.udGenRate.Value * ParameterArray_GC2111_R4(332, 5))
            ParameterArray_GC2111_R4(333, 0) = CUShort(frmGenerator.cbOLAction.SelectedIndex)

            ParameterArray_GC2111_R4(334, 0) = CUShort(frmGenerator.udLoadMonTh.Value * ParameterArray_GC2111_R4(334, 5))
            ParameterArray_GC2111_R4(335, 0) = CUShort(frmGenerator.udOLDelay.Value * ParameterArray_GC2111_R4(335, 5))
            ' Load unbalance stores an action position, then a scaled threshold and delay.
            ParameterArray_GC2111_R4(336, 0) = CUShort(frmGenerator.cbLoadUnbalAction1.SelectedIndex)
            ParameterArray_GC2111_R4(337, 0) = CUShort(frmGenerator.udLoadUnbalTh1.Value * ParameterArray_GC2111_R4(337, 5))
            ParameterArray_GC2111_R4(338, 0) = CUShort(frmGenerator.udLoadUnbalDelay1.Value * ParameterArray_GC2111_R4(338, 5))


            ' The mains rows 339 to 354 hold a monitoring enable, system and phase-rotation
            ' settings, then enable, trip and return values for under- and over-voltage and
            ' frequency.
            ParameterArray_GC2111_R4(339, 0) = CUShort(frmMains.chMainsMonEn.CheckState)
            ParameterArray_GC2111_R4(340, 0) = CUShort(frmMains.cbMainsSys11.SelectedIndex)
            ParameterArray_GC2111_R4(341, 0) = CUShort(frmMains.cbMainsPhRevDetection.CheckState)
            ParameterArray_GC2111_R4(342, 0) = CUShort(frmMains.cbMainsPhaseRotAct.SelectedIndex)
            ParameterArray_GC2111_R4(343, 0) = CUShort(frmMains.chUVEnable.CheckState)
            ParameterArray_GC2111_R4(344, 0) = CUShort(frmMains.udUVTrip.Value * ParameterArray_GC2111_R4(345, 5))
            ParameterArray_GC2111_R4(345, 0) = CUShort(frmMains.udUVReturn.Value * ParameterArray_GC2111_R4(344, 5))
            ParameterArray_GC2111_R4(346, 0) = CUShort(frmMains.chOVEnable.CheckState)
            ParameterArray_GC2111_R4(347, 0) = CUShort(frmMains.udOVTrip.Value * ParameterArray_GC2111_R4(348, 5))
            ParameterArray_GC2111_R4(348, 0) = CUShort(frmMains.udOVReturn.Value * ParameterArray_GC2111_R4(347, 5))
            ParameterArray_GC2111_R4(349, 0) = CUShort(frmMains.chUFEnable.CheckState)
            ParameterArray_GC2111_R4(350, 0) = CUShort(frmMains.udUFTrip.Value * ParameterArray_GC2111_R4(351, 5))
            ParameterArray_GC2111_R4(351, 0) = CUShort(frmMains.udUFReturn.Value * ParameterArray_GC2111_R4(350, 5))
            ParameterArray_GC2111_R4(352, 0) = CUShort(frmMains.chOFEnable.CheckState)
            ParameterArray_GC2111_R4(353, 0) = CUShort(frmMains.udOFTrip.Value * ParameterArray_GC2111_R4(354, 5))
            ParameterArray_GC2111_R4(354, 0) = CUShort(frmMains.udOFReturn.Value * ParameterArray_GC2111_R4(353, 5))


            ' The number of start attempts is scaled like any other value, using row 355's factor.
            ParameterArray_GC2111_R4(355, 0) = CUShort(frmEngine.udStartAttempts.Value * ParameterArray_GC2111_R4(355, 5))

            ParameterArray_GC2111_R4(356, 0) = CUShort(frmEngine.chDisOil.CheckState)
            ParameterArray_GC2111_R4(357, 0) = CUShort(frmEngine.udDisOilTh.Value * ParameterArray_GC2111_R4(357, 5))


            ' The two pressure-monitoring check boxes are stored in separate rows, so both flags
            ' can be 1 at once.
            ParameterArray_GC2111_R4(358, 0) = CUShort(frmEngine.chPresMonStartSwitch.CheckState)
            ParameterArray_GC2111_R4(359, 0) = CUShort(frmEngine.chPresMonStartSensor.CheckState)

            ParameterArray_GC2111_R4(360, 0) = CUShort(frmEngine.chDisOilSwitch.CheckState)
            ParameterArray_GC2111_R4(361, 0) = CUShort(frmEngine.udPresTranTime.Value * ParameterArray_GC2111_R4(361, 5))
            ParameterArray_GC2111_R4(362, 0) = CUShort(frmEngine.udDisFreq.Value * ParameterArray_GC2111_R4(362, 5))
            ParameterArray_GC2111_R4(363, 0) = CUShort(frmEngine.udDisSpeed.Value * ParameterArray_GC2111_R4(363, 5))

            ParameterArray_GC2111_R4(364, 0) = CUShort(frmEngine.cbChrgAltVolten.CheckState)
            ParameterArray_GC2111_R4(365, 0) = CUShort(frmEngine.udChrgAltVoltThresh.Value * ParameterArray_GC2111_R4(365, 5))

            ParameterArray_GC2111_R4(366, 0) = CUShort(frmEngine.cbEngineSpeed.SelectedIndex)
            ' The second overspeed limit has its own row and factor, separate from the overspeed
            ' shutdown threshold in row 371.
            ParameterArray_GC2111_R4(367, 0) = CUShort(frmEngine.udTeeth.Value * ParameterArray_GC2111_R4(367, 5))

            ParameterArray_GC2111_R4(368, 0) = CUShort(frmEngine.chUSShut.CheckState)
            ParameterArray_GC2111_R4(369, 0) = CUShort(frmEngine.udUSShutTh.Value * ParameterArray_GC2111_R4(369, 5))
            ParameterArray_GC2111_R4(370, 0) = CUShort(frmEngine.udUSShutDelay.Value * ParameterArray_GC2111_R4(370, 5))
            ParameterArray_GC2111_R4(371, 0) = CUShort(frmEngine.udOSShutTh.Value * ParameterArray_GC2111_R4(371, 5))
            ParameterArray_GC2111_R4(372, 0) = CUShort(frmEngine.udOSShutDelay.Value * ParameterArray_GC2111_R4(372, 5))

            ParameterArray_GC2111_R4(373, 0) = CUShort(frmEngine.udOvrSpdLmit2.Value * ParameterArray_GC2111_R4(373, 5))


            ' The low and high battery groups each store an action position, then a scaled
            ' threshold and delay.
            ParameterArray_GC2111_R4(374, 0) = CUShort(frmEngine.cbLowBatAction.SelectedIndex)
            ParameterArray_GC2111_R4(375, 0) = CUShort(frmEngine.udLowBatTh.Value * ParameterArray_GC2111_R4(375, 5))
            ParameterArray_GC2111_R4(376, 0) = CUShort(frmEngine.udLowBatDelay.Value * ParameterArray_GC2111_R4(376, 5))

            ParameterArray_GC2111_R4(377, 0) = CUShort(frmEngine.cbHighBatAction.SelectedIndex)
            ParameterArray_GC2111_R4(378, 0) = CUShort(frmEngine.udHighBatTh.Value * ParameterArray_GC2111_R4(378, 5))
            ParameterArray_GC2111_R4(379, 0) = CUShort(frmEngine.udHighBatDelay.Value * ParameterArray_GC2111_R4(379, 5))


            ParameterArray_GC2111_R4(380, 0) = CUShort(frmEngine.cbCAAction.SelectedIndex)
            ParameterArray_GC2111_R4(381, 0) = CUShort(frmEngine.udCAFailTh.Value * ParameterArray_GC2111_R4(381, 5))
            ParameterArray_GC2111_R4(382, 0) = CUShort(frmEngine.udCADelay.Value * ParameterArray_GC2111_R4(382, 5))

            ' The preheat time and temperature are scaled separately, and the temperature enable
            ' flag sits between them.
            ParameterArray_GC2111_R4(383, 0) = CUShort(frmEngine.udPHTime.Value * ParameterArray_GC2111_R4(383, 5))
            ParameterArray_GC2111_R4(384, 0) = CUShort(frmEngine.chPHTempEn.CheckState)
            ParameterArray_GC2111_R4(385, 0) = CUShort(frmEngine.udPHTemp.Value * ParameterArray_GC2111_R4(385, 5))

            ParameterArray_GC2111_R4(386, 0) = CUShort(frmEngine.chAmbienttemp.CheckState)

            ' The maintenance action, hour limit and due date fill rows 387 to 391.
            ParameterArray_GC2111_R4(387, 0) = CUShort(frmMaintenance.cbMnanceAction.SelectedIndex)
            ParameterArray_GC2111_R4(388, 0) = CUShort(frmMaintenance.udMnanceHrsValue.Value * ParameterArray_GC2111_R4(388, 5))
            ' The due date is split into three rows. For 15 March 2030 with factors of 1, the rows
            ' hold 15, 3 and 2030. A year factor of 33 or more would push 2030 past 65535.
            ParameterArray_GC2111_R4(389, 0) = CUShort(frmMaintenance.dpMnanceSerDueDate.Value.Day * ParameterArray_GC2111_R4(389, 5))
            ParameterArray_GC2111_R4(390, 0) = CUShort(frmMaintenance.dpMnanceSerDueDate.Value.Month * ParameterArray_GC2111_R4(390, 5))
            ParameterArray_GC2111_R4(391, 0) = CUShort(frmMaintenance.dpMnanceSerDueDate.Value.Year * ParameterArray_GC2111_R4(391, 5))



            ' Every one of the eighteen name slots is reset to exactly 20 spaces, so the array
            ' must have at least 18 entries. Resetting first stops leftover characters from an
            ' earlier, longer name.
            For i As UShort = 0 To 17
                Aux_Inputs_Strings(i) = "                    "
            Next

            Dim StartPosition As Integer
            ' With a 20-character slot, the length over 2 is 10 and 10 minus 10 is 0, so every
            ' name starts at the first character.
            StartPosition = CInt((Aux_Inputs_Strings(0).ToString.Length) / 2)
            StartPosition = 10 - StartPosition
            ' Removes as many spaces as the name has characters, then inserts the name, so the
            ' slot stays 20 wide and is left-aligned. "FUEL LOW" gives those 8 characters plus 12
            ' spaces. A name over 20 characters makes Remove throw, and the function returns
            ' False.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(StartPosition, DigitalInputs.tbDIAName.Text.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(StartPosition, DigitalInputs.tbDIAName.Text)

            StartPosition = CInt((Aux_Inputs_Strings(1).ToString.Length) / 2)
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(StartPosition, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(StartPosition, DigitalInputs.tbDIBName.Text)

            StartPosition = CInt((Aux_Inputs_Strings(2).ToString.Length) / 2)
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(StartPosition, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(StartPosition, DigitalInputs.tbDICName.Text)

            StartPosition = CInt((Aux_Inputs_Strings(3).ToString.Length) / 2)
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(StartPosition, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(StartPosition, DigitalInputs.tbDIDName.Text)

            StartPosition = CInt((Aux_Inputs_Strings(4).ToString.Length) / 2)
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(StartPosition, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(StartPosition, DigitalInputs.tbDIEName.Text)

            StartPosition = CInt((Aux_Inputs_Strings(5).ToString.Length) / 2)
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(StartPosition, DigitalInputs.tbDI2FName.Text.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(StartPosition, DigitalInputs.tbDI2FName.Text)

            StartPosition = CInt((Aux_Inputs_Strings(6).ToString.Length) / 2)
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(StartPosition, DigitalInputs.tbDI2GName.Text.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(StartPosition, DigitalInputs.tbDI2GName.Text)

            StartPosition = CInt((Aux_Inputs_Strings(7).ToString.Length) / 2)
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(StartPosition, DigitalInputs.tbDI2HName.Text.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(StartPosition, DigitalInputs.tbDI2HName.Text)

            StartPosition = CInt((Aux_Inputs_Strings(8).ToString.Length) / 2)
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(StartPosition, DigitalInputs.tbDI2IName.Text.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(StartPosition, DigitalInputs.tbDI2IName.Text)

            StartPosition = CInt((Aux_Inputs_Strings(9).ToString.Length) / 2)
            StartPosition = 10 - StartPosition
            ' Slots 9 to 16 take their names from the sensor-calibration form, in the order of the
            ' groups above.
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(StartPosition, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(StartPosition, InputSensorCalib.tbDIFName.Text)

            StartPosition = CInt((Aux_Inputs_Strings(10).ToString.Length) / 2)
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).ToString.Remove(StartPosition, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).ToString.Insert(StartPosition, InputSensorCalib.tbDIHName.Text)

            StartPosition = CInt((Aux_Inputs_Strings(11).ToString.Length) / 2)
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).ToString.Remove(StartPosition, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).ToString.Insert(StartPosition, InputSensorCalib.tbEngTempDIName.Text)

            StartPosition = CInt((Aux_Inputs_Strings(12).ToString.Length) / 2)
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).ToString.Remove(StartPosition, InputSensorCalib.tbDIMName.Text.Length)
            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).ToString.Insert(StartPosition, InputSensorCalib.tbDIMName.Text)

            StartPosition = CInt((Aux_Inputs_Strings(13).ToString.Length) / 2)
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).ToString.Remove(StartPosition, InputSensorCalib.tbDINName.Text.Length)
            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).ToString.Insert(StartPosition, InputSensorCalib.tbDINName.Text)

            StartPosition = CInt((Aux_Inputs_Strings(14).ToString.Length) / 2)
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).ToString.Remove(StartPosition, InputSensorCalib.tbDIOName.Text.Length)
            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).ToString.Insert(StartPosition, InputSensorCalib.tbDIOName.Text)

            StartPosition = CInt((Aux_Inputs_Strings(15).ToString.Length) / 2)
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).ToString.Remove(StartPosition, InputSensorCalib.tbS4DigitalInputName.Text.Length)
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).ToString.Insert(StartPosition, InputSensorCalib.tbS4DigitalInputName.Text)

            StartPosition = CInt((Aux_Inputs_Strings(16).ToString.Length) / 2)
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).ToString.Remove(StartPosition, InputSensorCalib.tbS2AuxName.Text.Length)
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).ToString.Insert(StartPosition, InputSensorCalib.tbS2AuxName.Text)

            StartPosition = CInt((Aux_Inputs_Strings(17).ToString.Length) / 2)
            StartPosition = 10 - StartPosition
            ' The last slot, 17, holds the profile id from the module form, with the same
            ' 20-character limit as the input names.
            Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).ToString.Remove(StartPosition, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).ToString.Insert(StartPosition, frmModule.tbProfileId.Text)

        Catch Excep As Exception
            ' Any failure above ends up here, and the details of the exception are discarded. The
            ' caller sees only False and cannot tell which row was reached.
            Return False
        End Try

        ' Reached only when every row and all eighteen name slots have been written.
        Return True
    End Function
End Module
