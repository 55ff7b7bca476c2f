' Gathers the settings entered on the configuration forms (frmModule, DigitalInputs,
' InputSensorCalib, frmOutputs, frmTimers, frmGenerator, frmMains, frmEngine and frmMaintenance)
' into column 0 of Parameter_array_2_3, one row per setting, and fills the fixed-width name
' strings in Aux_Inputs_Strings. FinaliseConfiguration_2_3 reads every control in one pass.
' Choices become indexes, check states, or values taken from item text through
' GetIntegerFromString. Numeric entries are multiplied by the factor in column 5 of their own row
' before being narrowed to 16 bits, so column 5 must already be filled when the function runs.
' Analog sensor curves are read from ten-point text-box arrays into interleaved X/Y rows. The
' function returns True after the whole pass and False at the first exception, keeping the writes
' made before it; the module also holds a one-entry event text list and the count of 18 auxiliary
' strings.
Partial Module M_GC2112__R1
    ' Source and event texts of this model: the sources hold none, so each list carries only the
    ' entries the code names (first entry, "User Configured", the 1X entries named by index).
    Friend Event_descrition_2_3() As String = {"No Alarm"}

    ''' <summary>
    ''' Stands for a row and parameter index in this model's functions; their neighbouring rows give it.
    ''' </summary>
    Friend Const NumberOfAuxiliaryStings As Integer = 18

    ''' <summary>
    ''' Walks the form controls in a fixed order and writes each value into column 0 of its row,
    ''' reading column 5 of the same row as a scale factor where one applies. The result is True
    ''' only if every step completes. The first exception stops the walk, so a caller that gets
    ''' False cannot assume any particular row was written.
    ''' </summary>
    Function FinaliseConfiguration_2_3() As Boolean
        Try
            ' Row 0 is set to 1 on every call, whatever the forms show, so it carries no user
            ' choice.
            Parameter_array_2_3(0, 0) = 1
            ' Drop-down choices are stored as their zero-based SelectedIndex. With nothing
            ' selected the index is -1, the UInt16 conversion throws, and the function returns
            ' False.
            Parameter_array_2_3(1, 0) = CType(frmModule.cbPowerOnMode.SelectedIndex, UInt16)
            ' Check boxes store their CheckState value: 0 when unchecked, 1 when checked, and 2 if
            ' a three-state box is left indeterminate.
            Parameter_array_2_3(2, 0) = CType(frmModule.chPowerOnLampTest.CheckState, UInt16)
            ' Contrast is narrowed to Int16 rather than UInt16, so a negative spinner value is
            ' kept instead of making the conversion fail; row 6 and rows 14 and 15 are handled the
            ' same way.
            Parameter_array_2_3(3, 0) = CType(frmModule.udContrast.Value, Int16)
            Parameter_array_2_3(4, 0) = CType(frmModule.chPowerSaveMode.CheckState, UInt16)
            Parameter_array_2_3(5, 0) = CType(frmModule.cbCommMode.SelectedIndex, UInt16)
            ' The slave address is stored as typed, with no scale factor applied.
            Parameter_array_2_3(6, 0) = CType(frmModule.udMBSlave.Value, Int16)
            Parameter_array_2_3(7, 0) = CType(frmModule.cbMBBaudrate.SelectedIndex, UInt16)
            Parameter_array_2_3(8, 0) = CType(frmModule.cbParityBit.SelectedIndex, UInt16)

            ' Rows 9 to 15 form one group: an enable flag, three scaled values, the cyclic mode
            ' flag, and two scaled durations.
            Parameter_array_2_3(9, 0) = CType(frmModule.chBtsEn.CheckState, UInt16)
            ' Scaled rows multiply the spinner value by the same row's column 5 factor, then CType
            ' rounds to a whole number, halves going to the even neighbour, and narrows the
            ' result. For example, a factor of 10 turns 48.25 into 482.5, which is stored as 482.
            ' With default overflow checking, a result outside 0 to 65535 throws and the function
            ' returns False.
            Parameter_array_2_3(10, 0) = CType(frmModule.udBtsTh.Value * Parameter_array_2_3(10, 5), UInt16)
            Parameter_array_2_3(11, 0) = CType(frmModule.udBtsDelay.Value * Parameter_array_2_3(11, 5), UInt16)
            Parameter_array_2_3(12, 0) = CType(frmModule.udBtsDGDuratn.Value * Parameter_array_2_3(12, 5), UInt16)
            Parameter_array_2_3(13, 0) = CType(frmModule.cbCyclicDGMode.CheckState, UInt16)
            ' Both cyclic durations are scaled by their own row's factor and kept as Int16, so
            ' their range is -32768 to 32767 rather than 0 to 65535.
            Parameter_array_2_3(14, 0) = CType(frmModule.udCyclicDGModeOff.Value * Parameter_array_2_3(14, 5), Int16)
            Parameter_array_2_3(15, 0) = CType(frmModule.udCyclicDGModeOn.Value * Parameter_array_2_3(15, 5), Int16)

            ' Each digital input occupies five consecutive rows: source, polarity, action,
            ' activation and delay. DIA uses rows 16 to 20, and each following input starts five
            ' rows later. The source comes from the selected item's text through
            ' GetIntegerFromString with 10 as its second argument, not from the index. With
            ' nothing selected, SelectedItem is Nothing, ToString throws, and the function returns
            ' False.
            Parameter_array_2_3(16, 0) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 10)
            Parameter_array_2_3(17, 0) = CType(DigitalInputs.cbDIAPolarity.SelectedIndex, UInt16)
            Parameter_array_2_3(18, 0) = CType(DigitalInputs.cbDIAAction.SelectedIndex, UInt16)
            Parameter_array_2_3(19, 0) = CType(DigitalInputs.cbDIAActiv.SelectedIndex, UInt16)
            ' The delay is scaled by row 20's own factor, as each block's delay row is scaled by
            ' its own.
            Parameter_array_2_3(20, 0) = CType(DigitalInputs.udDIADelay.Value * Parameter_array_2_3(20, 5), UInt16)

            ' DIB fills rows 21 to 25, five rows after DIA, keeping the block pattern.
            Parameter_array_2_3(21, 0) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 10)
            Parameter_array_2_3(22, 0) = CType(DigitalInputs.cbDIBPolarity.SelectedIndex, UInt16)
            Parameter_array_2_3(23, 0) = CType(DigitalInputs.cbDIBAction.SelectedIndex, UInt16)
            Parameter_array_2_3(24, 0) = CType(DigitalInputs.cbDIBActiv.SelectedIndex, UInt16)
            Parameter_array_2_3(25, 0) = CType(DigitalInputs.udDIBDelay.Value * Parameter_array_2_3(25, 5), UInt16)

            ' DIC fills rows 26 to 30.
            Parameter_array_2_3(26, 0) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 10)
            Parameter_array_2_3(27, 0) = CType(DigitalInputs.cbDICPolarity.SelectedIndex, UInt16)
            Parameter_array_2_3(28, 0) = CType(DigitalInputs.cbDICAction.SelectedIndex, UInt16)
            Parameter_array_2_3(29, 0) = CType(DigitalInputs.cbDICActiv.SelectedIndex, UInt16)
            Parameter_array_2_3(30, 0) = CType(DigitalInputs.udDICDelay.Value * Parameter_array_2_3(30, 5), UInt16)

            ' DID fills rows 31 to 35.
            Parameter_array_2_3(31, 0) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 10)
            Parameter_array_2_3(32, 0) = CType(DigitalInputs.cbDIDPolarity.SelectedIndex, UInt16)
            Parameter_array_2_3(33, 0) = CType(DigitalInputs.cbDIDAction.SelectedIndex, UInt16)
            Parameter_array_2_3(34, 0) = CType(DigitalInputs.cbDIDActiv.SelectedIndex, UInt16)
            Parameter_array_2_3(35, 0) = CType(DigitalInputs.udDIDDelay.Value * Parameter_array_2_3(35, 5), UInt16)

            ' DIE fills rows 36 to 40.
            Parameter_array_2_3(36, 0) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 10)
            Parameter_array_2_3(37, 0) = CType(DigitalInputs.cbDIEPolarity.SelectedIndex, UInt16)
            Parameter_array_2_3(38, 0) = CType(DigitalInputs.cbDIEAction.SelectedIndex, UInt16)
            Parameter_array_2_3(39, 0) = CType(DigitalInputs.cbDIEActiv.SelectedIndex, UInt16)
            Parameter_array_2_3(40, 0) = CType(DigitalInputs.udDIEDelay.Value * Parameter_array_2_3(40, 5), UInt16)

            ' DI2F through DI2I fill rows 41 to 60. These are the last blocks read from
            ' DigitalInputs; the blocks after them come from InputSensorCalib.
            Parameter_array_2_3(41, 0) = GetIntegerFromString(DigitalInputs.cbDI2FSource.SelectedItem.ToString, 10)
            Parameter_array_2_3(42, 0) = CType(DigitalInputs.cbDI2FPolarity.SelectedIndex, UInt16)
            Parameter_array_2_3(43, 0) = CType(DigitalInputs.cbDI2FAction.SelectedIndex, UInt16)
            Parameter_array_2_3(44, 0) = CType(DigitalInputs.cbDI2FActiv.SelectedIndex, UInt16)
            Parameter_array_2_3(45, 0) = CType(DigitalInputs.udDI2FDelay.Value * Parameter_array_2_3(45, 5), UInt16)

            Parameter_array_2_3(46, 0) = GetIntegerFromString(DigitalInputs.cbDI2GSource.SelectedItem.ToString, 10)
            Parameter_array_2_3(47, 0) = CType(DigitalInputs.cbDI2GPolarity.SelectedIndex, UInt16)
            Parameter_array_2_3(48, 0) = CType(DigitalInputs.cbDI2GAction.SelectedIndex, UInt16)
            Parameter_array_2_3(49, 0) = CType(DigitalInputs.cbDI2GActiv.SelectedIndex, UInt16)
            Parameter_array_2_3(50, 0) = CType(DigitalInputs.udDI2GDelay.Value * Parameter_array_2_3(50, 5), UInt16)

            Parameter_array_2_3(51, 0) = GetIntegerFromString(DigitalInputs.cbDI2HSource.SelectedItem.ToString, 10)
            Parameter_array_2_3(52, 0) = CType(DigitalInputs.cbDI2HPolarity.SelectedIndex, UInt16)
            Parameter_array_2_3(53, 0) = CType(DigitalInputs.cbDI2HAction.SelectedIndex, UInt16)
            Parameter_array_2_3(54, 0) = CType(DigitalInputs.cbDI2HActiv.SelectedIndex, UInt16)
            Parameter_array_2_3(55, 0) = CType(DigitalInputs.udDI2HDelay.Value * Parameter_array_2_3(55, 5), UInt16)

            Parameter_array_2_3(56, 0) = GetIntegerFromString(DigitalInputs.cbDI2ISource.SelectedItem.ToString, 10)
            Parameter_array_2_3(57, 0) = CType(DigitalInputs.cbDI2IPolarity.SelectedIndex, UInt16)
            Parameter_array_2_3(58, 0) = CType(DigitalInputs.cbDI2IAction.SelectedIndex, UInt16)
            Parameter_array_2_3(59, 0) = CType(DigitalInputs.cbDI2IActiv.SelectedIndex, UInt16)
            Parameter_array_2_3(60, 0) = CType(DigitalInputs.udDI2IDelay.Value * Parameter_array_2_3(60, 5), UInt16)

            'LOP Resistive
            Parameter_array_2_3(62, 0) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString(), 10)
            ' The resistive LOP digital block fills rows 62 to 66. Row 61 just before it is the
            ' LOP analog source, which is written further down with the other LOP settings.
            Parameter_array_2_3(63, 0) = CType(InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex, UInt16)
            Parameter_array_2_3(64, 0) = CType(InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex, UInt16)
            Parameter_array_2_3(65, 0) = CType(InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex, UInt16)
            ' As in the other blocks, the delay is scaled by its own row's factor, here row 66.
            Parameter_array_2_3(66, 0) = CType(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_2_3(66, 5), UInt16)

            ' The DIH block fills rows 93 to 97, right after the fuel source row 92. Each analog
            ' sensor group follows one layout: a source row, a five-row digital block, its own
            ' settings, then a 20-row curve.
            Parameter_array_2_3(93, 0) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString(), 10)
            Parameter_array_2_3(94, 0) = CType(InputSensorCalib.cbDIHPolarity.SelectedIndex, UInt16)
            Parameter_array_2_3(95, 0) = CType(InputSensorCalib.cbDIHAction.SelectedIndex, UInt16)
            Parameter_array_2_3(96, 0) = CType(InputSensorCalib.cbDIHActiv.SelectedIndex, UInt16)
            Parameter_array_2_3(97, 0) = CType(InputSensorCalib.udDIHDelay.Value * Parameter_array_2_3(97, 5), UInt16)

            'Engine Temp.
            Parameter_array_2_3(128, 0) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString(), 10)
            ' The engine temperature digital block fills rows 128 to 132, after the heater source
            ' row 127.
            Parameter_array_2_3(129, 0) = CType(InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex, UInt16)
            Parameter_array_2_3(130, 0) = CType(InputSensorCalib.cbEngineTempDIAction.SelectedIndex, UInt16)
            Parameter_array_2_3(131, 0) = CType(InputSensorCalib.cbEngineTempDIActivation.SelectedIndex, UInt16)
            Parameter_array_2_3(132, 0) = CType(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_2_3(132, 5), UInt16)

            ' The DIM block fills rows 157 to 161, after the S1 selection row 156.
            Parameter_array_2_3(157, 0) = GetIntegerFromString(InputSensorCalib.cbDIMSource.SelectedItem.ToString(), 10)
            Parameter_array_2_3(158, 0) = CType(InputSensorCalib.cbDIMPolarity.SelectedIndex, UInt16)
            Parameter_array_2_3(159, 0) = CType(InputSensorCalib.cbDIMAction.SelectedIndex, UInt16)
            Parameter_array_2_3(160, 0) = CType(InputSensorCalib.cbDIMActiv.SelectedIndex, UInt16)
            Parameter_array_2_3(161, 0) = CType(InputSensorCalib.udDIMDelay.Value * Parameter_array_2_3(161, 5), UInt16)

            ' The DIN block fills rows 188 to 192, after the S2 selection row 187.
            Parameter_array_2_3(188, 0) = GetIntegerFromString(InputSensorCalib.cbDINSource.SelectedItem.ToString(), 10)
            Parameter_array_2_3(189, 0) = CType(InputSensorCalib.cbDINPolarity.SelectedIndex, UInt16)
            Parameter_array_2_3(190, 0) = CType(InputSensorCalib.cbDINAction.SelectedIndex, UInt16)
            Parameter_array_2_3(191, 0) = CType(InputSensorCalib.cbDINActiv.SelectedIndex, UInt16)
            Parameter_array_2_3(192, 0) = CType(InputSensorCalib.udDINDelay.Value * Parameter_array_2_3(192, 5), UInt16)
            'LOP
            Parameter_array_2_3(61, 0) = CType(InputSensorCalib.cbAnalogLOPResSource.SelectedIndex, UInt16)
            ' The LOP settings fill rows 67 to 71, and row 61 is written just above them. These
            ' writes run out of index order, but each row here is written only once, so the order
            ' does not change the result.
            Parameter_array_2_3(67, 0) = CType(InputSensorCalib.chLOPShutDownEnable.CheckState, UInt16)
            ' Both LOP thresholds, rows 68 and 70, are scaled by their own row's factor; the rows
            ' between them hold enable flags stored as CheckState.
            Parameter_array_2_3(68, 0) = CType(InputSensorCalib.udLOPShutDownThreshold.Value * Parameter_array_2_3(68, 5), UInt16)
            Parameter_array_2_3(69, 0) = CType(InputSensorCalib.chLOPLevelWarningEnable.CheckState, UInt16)
            Parameter_array_2_3(70, 0) = CType(InputSensorCalib.udLOPWarningThreshold.Value * Parameter_array_2_3(70, 5), UInt16)
            Parameter_array_2_3(71, 0) = CType(InputSensorCalib.chOilAlarm.CheckState, UInt16)
            'Fuel
            Parameter_array_2_3(92, 0) = CType(InputSensorCalib.cbAnalogFLSSource.SelectedIndex, UInt16)
            ' The fuel settings fill rows 98 to 105, between the DIH block and the fixed row 106.
            Parameter_array_2_3(98, 0) = CType(InputSensorCalib.chFlsShutdownEnable.CheckState, UInt16)
            Parameter_array_2_3(99, 0) = CType(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_2_3(99, 5), UInt16)
            Parameter_array_2_3(100, 0) = CType(InputSensorCalib.chFlsWarningEnable.CheckState, UInt16)
            Parameter_array_2_3(101, 0) = CType(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_2_3(101, 5), UInt16)
            ' Fuel capacity is scaled like the thresholds, so a factor of 1 stores it as typed,
            ' rounded to a whole number.
            Parameter_array_2_3(102, 0) = CType(InputSensorCalib.udFuelCap.Value * Parameter_array_2_3(102, 5), UInt16)
            Parameter_array_2_3(103, 0) = CType(InputSensorCalib.chFuelTheftAlarm.CheckState, UInt16)
            Parameter_array_2_3(104, 0) = CType(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_2_3(104, 5), UInt16)
            Parameter_array_2_3(105, 0) = CType(InputSensorCalib.udFuelConsumptn.Value * Parameter_array_2_3(105, 5), UInt16)
            'hidden parameter
            Parameter_array_2_3(106, 0) = CType(1, UInt16)

            'Heater
            Parameter_array_2_3(127, 0) = CType(InputSensorCalib.cbAnalogHwtSource.SelectedIndex, UInt16)
            ' The heater settings fill rows 133 to 135: an action index, a scaled threshold and a
            ' fault-alarm flag.
            Parameter_array_2_3(133, 0) = CType(InputSensorCalib.cbTempAction.SelectedIndex, UInt16)
            Parameter_array_2_3(134, 0) = CType(InputSensorCalib.udTempThres.Value * Parameter_array_2_3(134, 5), UInt16)
            Parameter_array_2_3(135, 0) = CType(InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState, UInt16)

            'S1
            Parameter_array_2_3(156, 0) = CType(InputSensorCalib.cbS1SensorSelection.SelectedIndex, UInt16)
            ' The S1 rows 162 to 166 hold two scaled thresholds, two scaled time values and a
            ' notification flag.
            Parameter_array_2_3(162, 0) = CType(InputSensorCalib.udS1ShelterHighThreshold.Value * Parameter_array_2_3(162, 5), UInt16)
            Parameter_array_2_3(163, 0) = CType(InputSensorCalib.udS1ShelterLowThreshold.Value * Parameter_array_2_3(163, 5), UInt16)
            Parameter_array_2_3(164, 0) = CType(InputSensorCalib.udS1ShelterMonitoringDelay.Value * Parameter_array_2_3(164, 5), UInt16)
            Parameter_array_2_3(165, 0) = CType(InputSensorCalib.udS1ShelterDGRunDuration.Value * Parameter_array_2_3(165, 5), UInt16)
            Parameter_array_2_3(166, 0) = CType(InputSensorCalib.chS1ShelterNotification.CheckState, UInt16)

            'S2
            Parameter_array_2_3(187, 0) = CType(InputSensorCalib.cbS2SensorSelection.SelectedIndex, UInt16)
            ' The S2 rows 193 to 196 hold an action index, a scaled threshold, a threshold type
            ' index and a circuit-alarm flag.
            Parameter_array_2_3(193, 0) = CType(InputSensorCalib.cbS2Action.SelectedIndex, UInt16)
            Parameter_array_2_3(194, 0) = CType(InputSensorCalib.udS2Threshold.Value * Parameter_array_2_3(194, 5), UInt16)
            Parameter_array_2_3(195, 0) = CType(InputSensorCalib.cbS2ThresholdType.SelectedIndex, UInt16)
            Parameter_array_2_3(196, 0) = CType(InputSensorCalib.chS2CktAlarm.CheckState, UInt16)

            'S3
            Parameter_array_2_3(217, 0) = CType(InputSensorCalib.cbLOPCurrSelectn.SelectedIndex, UInt16)
            ' Row 217 holds the LOP current selection index. The DIO digital block then fills rows
            ' 218 to 222 with the usual five fields.
            Parameter_array_2_3(218, 0) = GetIntegerFromString(InputSensorCalib.cbDIOSource.SelectedItem.ToString(), 10)
            Parameter_array_2_3(219, 0) = CType(InputSensorCalib.cbDIOPolarity.SelectedIndex, UInt16)
            Parameter_array_2_3(220, 0) = CType(InputSensorCalib.cbDIOAction.SelectedIndex, UInt16)
            Parameter_array_2_3(221, 0) = CType(InputSensorCalib.cbDIOActivation.SelectedIndex, UInt16)
            Parameter_array_2_3(222, 0) = CType(InputSensorCalib.udDIODelay.Value * Parameter_array_2_3(222, 5), UInt16)

            'S4
            'Analog
            Parameter_array_2_3(223, 0) = CType(InputSensorCalib.cbS4SensorSelection.SelectedIndex, UInt16)
            'Digital
            Parameter_array_2_3(224, 0) = GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString(), 10)
            ' Row 223 above holds the S4 analog selection, and the S4 digital block fills rows 224
            ' to 228.
            Parameter_array_2_3(225, 0) = CType(InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex, UInt16)
            Parameter_array_2_3(226, 0) = CType(InputSensorCalib.cbS4DigitalInputAction.SelectedIndex, UInt16)
            Parameter_array_2_3(227, 0) = CType(InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex, UInt16)
            Parameter_array_2_3(228, 0) = CType(InputSensorCalib.udS4DigitalInputDelay.Value * Parameter_array_2_3(228, 5), UInt16)
            ' counter starts at 0, and Do...Loop While tests only at the end, so the body runs for
            ' counter values 0 through 9: ten points per curve.
            Dim counter As Integer = 0
            Do
                ' Point k of each curve is stored as an X/Y pair at base+2k and base+2k+1. The
                ' bases are LOP 72, FLS 107, engine temperature 136, S1 167 and S2 197, and each
                ' curve ends 19 rows later. For example, counter 3 writes LOP X to row 78 and LOP
                ' Y to row 79. X text is parsed as Int32 in the current culture, so a blank box or
                ' a decimal point throws FormatException and the function returns False.
                Parameter_array_2_3(72 + 2 * counter, 0) = CType(Int32.Parse(InputSensorCalib.tbLOPx(counter).Text), UInt16)  'LOP X
                ' All ten LOP Y points are scaled by row 73's factor, the first Y row, not by
                ' their own row's factor. With a factor of 10, an entry of 2.5 is stored as 25.
                Parameter_array_2_3(73 + 2 * counter, 0) = CType(Double.Parse(InputSensorCalib.tbLOPy(counter).Text) * Parameter_array_2_3(73, 5), UInt16)  'LOP Y
                Parameter_array_2_3(107 + 2 * counter, 0) = CType(Int32.Parse(InputSensorCalib.tbFLSx(counter).Text), UInt16)  'FLS X
                ' FLS Y points are scaled the same way, using row 108's factor for every point.
                Parameter_array_2_3(108 + 2 * counter, 0) = CType(Double.Parse(InputSensorCalib.tbFLSy(counter).Text) * Parameter_array_2_3(108, 5), UInt16)  'FLS Y
                Parameter_array_2_3(136 + 2 * counter, 0) = CType(Int32.Parse(InputSensorCalib.tbETx(counter).Text), UInt16)  'WAT X
                ' Engine temperature Y points are not scaled. Instead, 273 is added and the sum is
                ' narrowed to Int16, so 25 is stored as 298 and -40 as 233.
                Parameter_array_2_3(137 + 2 * counter, 0) = CType(Double.Parse(InputSensorCalib.tbETy(counter).Text) + 273, Int16)  'WAT Y
                Parameter_array_2_3(167 + 2 * counter, 0) = CType(Int32.Parse(InputSensorCalib.tbS1x(counter).Text), UInt16)  'S1 X
                ' S1 Y points use the same 273 offset and Int16 narrowing as the engine
                ' temperature curve.
                Parameter_array_2_3(168 + 2 * counter, 0) = CType(Double.Parse(InputSensorCalib.tbS1y(counter).Text) + 273, Int16)  'S1 Y
                Parameter_array_2_3(197 + 2 * counter, 0) = CType(Int32.Parse(InputSensorCalib.tbS2x(counter).Text), UInt16)  'S2 X
                ' S2 Y points are scaled by row 198's factor and kept as Int16, so a negative
                ' scaled value is stored rather than failing.
                Parameter_array_2_3(198 + 2 * counter, 0) = CType(Double.Parse(InputSensorCalib.tbS2y(counter).Text) * Parameter_array_2_3(198, 5), Int16)  'S2 Y
                ' Advancing counter moves all five curves forward by one X/Y pair, that is, two
                ' rows each.
                counter += 1
            Loop While (counter < 10)

            'group 3
            Parameter_array_2_3(229, 0) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 99)
            ' Each output takes a source row and the polarity row right after it, from DOA at rows
            ' 229 and 230 to PfcB at rows 245 and 246. Both values come from the selected item's
            ' text through GetIntegerFromString, passing 99 for sources and 167 for polarities.
            Parameter_array_2_3(230, 0) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)

            ' DOB uses rows 231 and 232, following the same source-then-polarity pattern.
            Parameter_array_2_3(231, 0) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 99)
            Parameter_array_2_3(232, 0) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)

            Parameter_array_2_3(233, 0) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 99)
            Parameter_array_2_3(234, 0) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)

            ' DOD uses rows 235 and 236.
            Parameter_array_2_3(235, 0) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 99)
            Parameter_array_2_3(236, 0) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)

            Parameter_array_2_3(237, 0) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 99)
            Parameter_array_2_3(238, 0) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)

            Parameter_array_2_3(239, 0) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 99)
            Parameter_array_2_3(240, 0) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)

            ' DOG uses rows 241 and 242.
            Parameter_array_2_3(241, 0) = GetIntegerFromString(frmOutputs.cbDOGSource.SelectedItem.ToString, 99)
            Parameter_array_2_3(242, 0) = GetIntegerFromString(frmOutputs.cbDOGPol.SelectedItem.ToString, 167)

            ' The two Pfc outputs follow DOG at rows 243 to 246, ending the output block just
            ' before the timer rows start at 247.
            Parameter_array_2_3(243, 0) = GetIntegerFromString(frmOutputs.cbDOPfcASource.SelectedItem.ToString, 99)
            Parameter_array_2_3(244, 0) = GetIntegerFromString(frmOutputs.cbDOPfcAPol.SelectedItem.ToString, 167)

            Parameter_array_2_3(245, 0) = GetIntegerFromString(frmOutputs.cbDOPfcBSource.SelectedItem.ToString, 99)
            Parameter_array_2_3(246, 0) = GetIntegerFromString(frmOutputs.cbDOPfcBPol.SelectedItem.ToString, 167)

            'ATS Max timers - ID: 1502,1503,1504,1505,1506
            'SDID 86 - Group 4
            Parameter_array_2_3(247, 0) = CType(frmTimers.udCrankTime.Value * Parameter_array_2_3(247, 5), UInt16)
            'SDID 87
            Parameter_array_2_3(248, 0) = CType(frmTimers.udCrankRest.Value * Parameter_array_2_3(248, 5), UInt16)
            'SDID 88
            Parameter_array_2_3(249, 0) = CType(frmTimers.udManStartDelay.Value * Parameter_array_2_3(249, 5), UInt16)
            'SDID 89
            Parameter_array_2_3(250, 0) = CType(frmTimers.udAutoStartDelay.Value * Parameter_array_2_3(250, 5), UInt16)
            'SDID 90
            Parameter_array_2_3(251, 0) = CType(frmTimers.udMonOn.Value * Parameter_array_2_3(251, 5), UInt16)
            'SDID 91
            Parameter_array_2_3(252, 0) = CType(frmTimers.udMainsTrans.Value * Parameter_array_2_3(252, 5), UInt16)
            'SDID 92
            Parameter_array_2_3(253, 0) = CType(frmTimers.udGenTrans.Value * Parameter_array_2_3(253, 5), UInt16)
            'SDID 93
            Parameter_array_2_3(254, 0) = CType(frmTimers.udWarmUpDelay.Value * Parameter_array_2_3(254, 5), UInt16)
            'SDID 94
            Parameter_array_2_3(255, 0) = CType(frmTimers.udReturnDelay.Value * Parameter_array_2_3(255, 5), UInt16)
            'SDID 95
            Parameter_array_2_3(256, 0) = CType(frmTimers.udCoolTime.Value * Parameter_array_2_3(256, 5), UInt16)
            'SDID 96
            Parameter_array_2_3(257, 0) = CType(frmTimers.udFailStop.Value * Parameter_array_2_3(257, 5), UInt16)
            'SDID 97
            Parameter_array_2_3(258, 0) = CType(frmTimers.udStopSol.Value * Parameter_array_2_3(258, 5), UInt16)
            'SDID 98
            Parameter_array_2_3(259, 0) = CType(frmTimers.udTransTime.Value * Parameter_array_2_3(259, 5), UInt16)
            'SDID 99
            Parameter_array_2_3(260, 0) = CType(frmTimers.udPowerSave.Value * Parameter_array_2_3(260, 5), UInt16)
            'SDID 100
            Parameter_array_2_3(261, 0) = CType(frmTimers.udPageDisplay.Value * Parameter_array_2_3(261, 5), UInt16)
            'SDID 101
            Parameter_array_2_3(262, 0) = CType(frmTimers.udDeepSleep.Value * Parameter_array_2_3(262, 5), UInt16)
            'SDID 102
            Parameter_array_2_3(263, 0) = CType(frmTimers.udAudAlarm.Value * Parameter_array_2_3(263, 5), UInt16)
            'SDID 103
            Parameter_array_2_3(264, 0) = CType(frmTimers.udTestMode.Value * Parameter_array_2_3(264, 5), UInt16)

            'SDID 104
            'Group 5
            'Alt fit
            If frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False Then
                ' Row 265 is set only when exactly one of the two radio buttons is checked. If
                ' neither is checked, no branch runs and the row keeps whatever value it held
                ' before the call.
                Parameter_array_2_3(265, 0) = CType(1, UInt16)
            ElseIf frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False Then
                ' The No branch stores 0 under the same exclusive check.
                Parameter_array_2_3(265, 0) = CType(0, UInt16)
            End If
            'AC Polarity - ID: 1619
            Parameter_array_2_3(266, 0) = CType(frmGenerator.cbPoles.SelectedIndex, UInt16)
            'AC system - ID: 1700
            Parameter_array_2_3(267, 0) = CType(frmGenerator.cbACSys.SelectedIndex, UInt16)
            'Load voltage - ID: 1711
            Parameter_array_2_3(268, 0) = CType(frmGenerator.udLoadVolt.Value * Parameter_array_2_3(268, 5), UInt16)
            'Load frequency - ID: 1703
            Parameter_array_2_3(269, 0) = CType(frmGenerator.udLoadFreq.Value * Parameter_array_2_3(269, 5), UInt16)
            'Phase Rotation Detection
            Parameter_array_2_3(270, 0) = CType(frmGenerator.chAltPhRevDetection.CheckState, UInt16)
            'Phase Rotation Action
            Parameter_array_2_3(271, 0) = CType(frmGenerator.cbDGPhaseRotAct.SelectedIndex, UInt16)
            'UV Alarm - ID: 1796
            Parameter_array_2_3(272, 0) = CType(frmGenerator.chUVShut.CheckState, UInt16)
            'OV Alarm - ID: 1751
            Parameter_array_2_3(273, 0) = CType(frmGenerator.cbLMAutoLoadTfr.CheckState, UInt16)
            'UV Alarm (Shutdown) Enable - ID: 1796
            Parameter_array_2_3(274, 0) = CType(frmGenerator.chUVShut.CheckState, UInt16)
            'UV Alarm (Shutdown)- ID: 1797
            Parameter_array_2_3(275, 0) = CType(frmGenerator.udUVShutTh.Value * Parameter_array_2_3(275, 5), UInt16)
            'UV Alarm (Warning) Enable - ID: 1798
            Parameter_array_2_3(276, 0) = CType(frmGenerator.chUVWar.CheckState, UInt16)
            'UV Alarm (Warning) - ID: 1799
            Parameter_array_2_3(277, 0) = CType(frmGenerator.udUVWarTh.Value * Parameter_array_2_3(277, 5), UInt16)
            'OV Alarm (Shutdown) Enable - ID: 1751
            Parameter_array_2_3(278, 0) = CType(frmGenerator.chOVShut.CheckState, UInt16)
            'OV Alarm (Shutdown)- ID: 1752
            Parameter_array_2_3(279, 0) = CType(frmGenerator.udOVShutTh.Value * Parameter_array_2_3(279, 5), UInt16)
            'OV Alarm (Warning) Enable - ID: 1753
            Parameter_array_2_3(280, 0) = CType(frmGenerator.chOVWar.CheckState, UInt16)
            'OV Alarm (Warning)- ID: 1754
            Parameter_array_2_3(281, 0) = CType(frmGenerator.udOVWarTh.Value * Parameter_array_2_3(281, 5), UInt16)
            'UF Alarm (Shutdown) Enable - ID: 1787
            Parameter_array_2_3(282, 0) = CType(frmGenerator.chUFShut.CheckState, UInt16)
            'UF Alarm (Shutdown)- ID: 1788
            Parameter_array_2_3(283, 0) = CType(frmGenerator.udUFShutTh.Value * Parameter_array_2_3(283, 5), UInt16)
            'UF Alarm (Warning) Enable - ID: 1789
            Parameter_array_2_3(284, 0) = CType(frmGenerator.chUFWar.CheckState, UInt16)
            'UF Alarm (Warning)- ID: 1790
            Parameter_array_2_3(285, 0) = CType(frmGenerator.udUFWarTh.Value * Parameter_array_2_3(285, 5), UInt16)
            'OF Alarm (Shutdown) Enable - ID: 1791
            Parameter_array_2_3(286, 0) = CType(frmGenerator.chOFShut.CheckState, UInt16)
            'OF Alarm (Shutdown)- ID: 1792
            Parameter_array_2_3(287, 0) = CType(frmGenerator.udOFShutTh.Value * Parameter_array_2_3(287, 5), UInt16)
            'OF Alarm (Warning) Enable - ID: 1793
            Parameter_array_2_3(288, 0) = CType(frmGenerator.chOFWar.CheckState, UInt16)
            'OF Alarm (Warning)- ID: 1794
            Parameter_array_2_3(289, 0) = CType(frmGenerator.udOFWarTh.Value * Parameter_array_2_3(289, 5), UInt16)
            'CT Primary - ID: 1652
            Parameter_array_2_3(290, 0) = CType(frmGenerator.udCTPri.Value * Parameter_array_2_3(290, 5), UInt16)
            'Overcurrent Alarm - ID: 1744
            Parameter_array_2_3(291, 0) = CType(frmGenerator.cbOCAction.SelectedIndex, UInt16) 'Selection
            'Overcurrent - ID: 1743
            Parameter_array_2_3(292, 0) = CType(frmGenerator.udOCTh.Value * Parameter_array_2_3(292, 5), UInt16) 'Threshold
            'Overcurrent Delay - ID: 1745
            Parameter_array_2_3(293, 0) = CType(frmGenerator.udOCDelay.Value * Parameter_array_2_3(293, 5), UInt16) 'Delay
            'Earth fault alarm
            Parameter_array_2_3(294, 0) = CType(frmGenerator.cbCTLocation.SelectedIndex, UInt16)
            ' The earth ratio in row 295 is scaled by its own factor. The index written to row 294
            ' just above comes from the CT location drop-down.
            Parameter_array_2_3(295, 0) = CType(frmGenerator.udEarthRatio.Value * Parameter_array_2_3(295, 5), UInt16)
            'ECM warning: curr option
            Parameter_array_2_3(296, 0) = CType(frmGenerator.cbECMCurrActn.SelectedIndex, UInt16)
            'Threshold (%FLA/Sec)
            Parameter_array_2_3(297, 0) = CType(frmGenerator.udECMCurrThresh.Value * Parameter_array_2_3(297, 5), UInt16)
            'Delay
            Parameter_array_2_3(298, 0) = CType(frmGenerator.udECMCurrDelay.Value * Parameter_array_2_3(298, 5), UInt16)
            'Generator Rated
            Parameter_array_2_3(299, 0) = CType(frmGenerator.udGenRate.Value * Parameter_array_2_3(299, 5), UInt16)
            'OL warning: curr option
            Parameter_array_2_3(300, 0) = CType(frmGenerator.cbOLAction.SelectedIndex, UInt16)
            'Monitoring Threshold
            Parameter_array_2_3(301, 0) = CType(frmGenerator.udLoadMonTh.Value * Parameter_array_2_3(301, 5), UInt16)
            'Delay
            Parameter_array_2_3(302, 0) = CType(frmGenerator.udOLDelay.Value * Parameter_array_2_3(302, 5), UInt16)
            'Load Unbalance option
            Parameter_array_2_3(303, 0) = CType(frmGenerator.cbLoadUnbalAction1.SelectedIndex, UInt16)
            'Threshold (%FLA)
            Parameter_array_2_3(304, 0) = CType(frmGenerator.udLoadUnbalTh1.Value * Parameter_array_2_3(304, 5), UInt16)
            'Delay
            Parameter_array_2_3(305, 0) = CType(frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_2_3(305, 5), UInt16)
            'SDID 127
            'Group 6
            'Mains Monitoring Enable - ID: 1699
            Parameter_array_2_3(306, 0) = CType(frmMains.chMainsMonEn.CheckState, UInt16)
            'Mains system - ID: 1700
            Parameter_array_2_3(307, 0) = CType(frmMains.cbMainsSys11.SelectedIndex, UInt16)

            'Phase Rotation Detection
            Parameter_array_2_3(308, 0) = CType(frmMains.cbMainsPhRevDetection.CheckState, UInt16)
            'Phase Rotation Action
            Parameter_array_2_3(309, 0) = CType(frmMains.cbMainsPhaseRotAct.SelectedIndex, UInt16)
            'UV alarm enable - ID: 1795
            Parameter_array_2_3(310, 0) = CType(frmMains.chUVEnable.CheckState, UInt16)
            'UV trip voltage - ID: 1871
            'Mapping error - wrong parameter indexes. FIXED 7.0.0.2
            Parameter_array_2_3(311, 0) = CType(frmMains.udUVTrip.Value * Parameter_array_2_3(312, 5), UInt16)
            'UV return voltage - ID: 1870
            Parameter_array_2_3(312, 0) = CType(frmMains.udUVReturn.Value * Parameter_array_2_3(311, 5), UInt16)

            'OV alarm enable - ID: 1750
            Parameter_array_2_3(313, 0) = CType(frmMains.chOVEnable.CheckState, UInt16)
            'OV trip voltage - ID: 1873
            'Mapping error - wrong parameter index. FIXED 7.0.0.2
            Parameter_array_2_3(314, 0) = CType(frmMains.udOVTrip.Value * Parameter_array_2_3(315, 5), UInt16)
            'OV return voltage - ID: 1872
            Parameter_array_2_3(315, 0) = CType(frmMains.udOVReturn.Value * Parameter_array_2_3(314, 5), UInt16)

            'UF alarm enable - ID: 1786
            Parameter_array_2_3(316, 0) = CType(frmMains.chUFEnable.CheckState, UInt16)
            'UF trip frequency - ID: 1871
            'Mapping error - wrong parameter index. FIXED 7.0.0.2
            Parameter_array_2_3(317, 0) = CType(frmMains.udUFTrip.Value * Parameter_array_2_3(318, 5), UInt16)
            'UF return frequency - ID: 1870
            Parameter_array_2_3(318, 0) = CType(frmMains.udUFReturn.Value * Parameter_array_2_3(317, 5), UInt16)

            'OF alarm enable - ID: 1790
            Parameter_array_2_3(319, 0) = CType(frmMains.chOFEnable.CheckState, UInt16)
            'OF trip frequency - ID: 1873
            'Mapping error - wrong parameter index. FIXED 7.0.0.2
            Parameter_array_2_3(320, 0) = CType(frmMains.udOFTrip.Value * Parameter_array_2_3(321, 5), UInt16)
            'OF return frequency - ID: 1872
            Parameter_array_2_3(321, 0) = CType(frmMains.udOFReturn.Value * Parameter_array_2_3(320, 5), UInt16)

            'Max number of crank attempts - ID: 1845
            'SDID 128
            'Group 7
            Parameter_array_2_3(322, 0) = CType(frmEngine.udStartAttempts.Value * Parameter_array_2_3(322, 5), UInt16)

            'Disable engine start on low oil pressure - ID: 9086
            Parameter_array_2_3(323, 0) = CType(frmEngine.chDisOil.CheckState, UInt16)
            'Desired oil pressure - ID: 2666
            Parameter_array_2_3(324, 0) = CType(frmEngine.udDisOilTh.Value * Parameter_array_2_3(324, 5), UInt16)
            'Prestart enable (pressure switch) - ID: 1654
            Parameter_array_2_3(325, 0) = CType(frmEngine.chPresMonStartSwitch.CheckState, UInt16)
            'Prestart enable (pressure pickup) - ID: 1655
            Parameter_array_2_3(326, 0) = CType(frmEngine.chPresMonStartSensor.CheckState, UInt16)
            'Disable crank during oil pressure - ID: 1836
            Parameter_array_2_3(327, 0) = CType(frmEngine.chDisOilSwitch.CheckState, UInt16)
            'Pressure transfer time - ID: 2904
            Parameter_array_2_3(328, 0) = CType(frmEngine.udPresTranTime.Value * Parameter_array_2_3(328, 5), UInt16)
            'Fixed disconnection point - rpm - ID: 1839
            Parameter_array_2_3(329, 0) = CType(frmEngine.udDisFreq.Value * Parameter_array_2_3(329, 5), UInt16)
            'Disconnection speed - ID: 2015
            Parameter_array_2_3(330, 0) = CType(frmEngine.udDisSpeed.Value * Parameter_array_2_3(330, 5), UInt16)
            'Charge altenator enable - ID: 6971
            Parameter_array_2_3(331, 0) = CType(frmEngine.cbChrgAltVolten.CheckState, UInt16)
            'Charge altenator threshold - ID: 1840
            Parameter_array_2_3(332, 0) = CType(frmEngine.udChrgAltVoltThresh.Value * Parameter_array_2_3(332, 5), UInt16)
            'Get engine speed from - ID: 1659
            Parameter_array_2_3(333, 0) = CType(frmEngine.cbEngineSpeed.SelectedIndex, UInt16)
            'Number of teeth: ID: 1841
            Parameter_array_2_3(334, 0) = CType(frmEngine.udTeeth.Value * Parameter_array_2_3(334, 5), UInt16)
            'Underspeed enable - ID: 1765
            Parameter_array_2_3(335, 0) = CType(frmEngine.chUSShut.CheckState, UInt16)
            'Underspeed warning - ID: 1854
            Parameter_array_2_3(336, 0) = CType(frmEngine.udUSShutTh.Value * Parameter_array_2_3(336, 5), UInt16)
            'Underspeed delay - ID: 1766
            Parameter_array_2_3(337, 0) = CType(frmEngine.udUSShutDelay.Value * Parameter_array_2_3(337, 5), UInt16)
            'Overspeed warning - ID: 1855 
            Parameter_array_2_3(338, 0) = CType(frmEngine.udOSShutTh.Value * Parameter_array_2_3(338, 5), UInt16)
            'Overspeed delay - ID: 1852
            Parameter_array_2_3(339, 0) = CType(frmEngine.udOSShutDelay.Value * Parameter_array_2_3(339, 5), UInt16)
            'Overspeed shutdown - ID: 1851
            Parameter_array_2_3(340, 0) = CType(frmEngine.udOvrSpdLmit2.Value * Parameter_array_2_3(340, 5), UInt16)
            'Low battery voltage - ID: 6045
            Parameter_array_2_3(341, 0) = CType(frmEngine.cbLowBatAction.SelectedIndex, UInt16)
            'Threshold - ID: 1773
            Parameter_array_2_3(342, 0) = CType(frmEngine.udLowBatTh.Value * Parameter_array_2_3(342, 5), UInt16)
            'Delay - ID: 1774
            Parameter_array_2_3(343, 0) = CType(frmEngine.udLowBatDelay.Value * Parameter_array_2_3(343, 5), UInt16)
            'High battery voltage - ID: 6062
            Parameter_array_2_3(344, 0) = CType(frmEngine.cbHighBatAction.SelectedIndex, UInt16)
            'Threshold - ID: 1769
            Parameter_array_2_3(345, 0) = CType(frmEngine.udHighBatTh.Value * Parameter_array_2_3(345, 5), UInt16)
            'Delay - ID: 1770
            Parameter_array_2_3(346, 0) = CType(frmEngine.udHighBatDelay.Value * Parameter_array_2_3(346, 5), UInt16)
            'Charge altenator failure - ID: 8880
            Parameter_array_2_3(347, 0) = CType(frmEngine.cbCAAction.SelectedIndex, UInt16)
            'Threshold - ID: 1775
            Parameter_array_2_3(348, 0) = CType(frmEngine.udCAFailTh.Value * Parameter_array_2_3(348, 5), UInt16)
            'Delay - ID: 1776
            Parameter_array_2_3(349, 0) = CType(frmEngine.udCADelay.Value * Parameter_array_2_3(349, 5), UInt16)
            'Periodic heating time - ID: 1955
            Parameter_array_2_3(350, 0) = CType(frmEngine.udPHTime.Value * Parameter_array_2_3(350, 5), UInt16)
            'Periodic heating temp enable - ID: 6039
            Parameter_array_2_3(351, 0) = CType(frmEngine.chPHTempEn.CheckState, UInt16)
            'Periodic heating temp threshold - ID: 2005
            Parameter_array_2_3(352, 0) = CType(frmEngine.udPHTemp.Value * Parameter_array_2_3(352, 5), UInt16)
            'Maintenance - close - ID: 2897
            Parameter_array_2_3(353, 0) = CType(frmMaintenance.cbMnanceAction.SelectedIndex, UInt16)
            'Maintenance - hours - ID: 2899
            Parameter_array_2_3(354, 0) = CType(frmMaintenance.udMnanceHrsValue.Value * Parameter_array_2_3(354, 5), UInt16)
            'Maintenance - days - ID: 3334
            Parameter_array_2_3(355, 0) = CType(frmMaintenance.dpMnanceSerDueDate.Value.Day * Parameter_array_2_3(355, 5), UInt16)
            'Maintenance - Months - ID: 3335
            Parameter_array_2_3(356, 0) = CType(frmMaintenance.dpMnanceSerDueDate.Value.Month * Parameter_array_2_3(356, 5), UInt16)
            'Maintenance - Years - ID: 3336
            Parameter_array_2_3(357, 0) = CType(frmMaintenance.dpMnanceSerDueDate.Value.Year * Parameter_array_2_3(357, 5), UInt16)

            ' Resets all 18 name entries, 0 through 11+6, to 20 spaces each. This stops names from
            ' an earlier call leaking into this one and gives every string the same starting
            ' width. Aux_Inputs_Strings must hold at least 18 entries, or the loop throws and the
            ' function returns False.
            For kk As UInt16 = 0 To 11 + 6
                Aux_Inputs_Strings(kk) = "                    "
            Next


            ' temp_ is an Integer, so the floating-point result of Length / 2 is converted back to
            ' a whole number when assigned.
            Dim temp_ As Integer
            ' Each string was just reset to 20 spaces, so this gives 10.
            temp_ = (Aux_Inputs_Strings(0).ToString.Length / 2)
            ' Subtracting from 10 leaves an offset of 0, so every name is placed at the start of
            ' its field.
            temp_ = 10 - temp_
            ' Removing as many spaces as the name has characters before inserting it keeps the
            ' string at 20 characters; "PUMP" becomes "PUMP" followed by 16 spaces. An empty name
            ' removes and inserts nothing, leaving 20 spaces. A name longer than 20 characters
            ' makes Remove throw, and the function returns False.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(temp_, DigitalInputs.tbDIAName.Text.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(temp_, DigitalInputs.tbDIAName.Text)

            temp_ = (Aux_Inputs_Strings(1).ToString.Length / 2)
            temp_ = 10 - temp_
            ' Entries 0 to 8 take the DigitalInputs names in the same order as the digital blocks,
            ' DIA through DI2I. Each entry repeats the same offset, remove and insert steps.
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(temp_, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(temp_, DigitalInputs.tbDIBName.Text)

            temp_ = (Aux_Inputs_Strings(2).ToString.Length / 2)
            temp_ = 10 - temp_
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(temp_, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(temp_, DigitalInputs.tbDICName.Text)

            temp_ = (Aux_Inputs_Strings(3).ToString.Length / 2)
            temp_ = 10 - temp_
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(temp_, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(temp_, DigitalInputs.tbDIDName.Text)

            temp_ = (Aux_Inputs_Strings(4).ToString.Length / 2)
            temp_ = 10 - temp_
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(temp_, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(temp_, DigitalInputs.tbDIEName.Text)

            temp_ = (Aux_Inputs_Strings(5).ToString.Length / 2)
            temp_ = 10 - temp_
            ' Entries 5 to 8 hold the DI2F to DI2I names.
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(temp_, DigitalInputs.tbDI2FName.Text.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(temp_, DigitalInputs.tbDI2FName.Text)

            temp_ = (Aux_Inputs_Strings(6).ToString.Length / 2)
            temp_ = 10 - temp_
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(temp_, DigitalInputs.tbDI2GName.Text.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(temp_, DigitalInputs.tbDI2GName.Text)

            temp_ = (Aux_Inputs_Strings(7).ToString.Length / 2)
            temp_ = 10 - temp_
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(temp_, DigitalInputs.tbDI2HName.Text.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(temp_, DigitalInputs.tbDI2HName.Text)

            temp_ = (Aux_Inputs_Strings(8).ToString.Length / 2)
            temp_ = 10 - temp_
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(temp_, DigitalInputs.tbDI2IName.Text.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(temp_, DigitalInputs.tbDI2IName.Text)

            temp_ = (Aux_Inputs_Strings(9).ToString.Length / 2)
            temp_ = 10 - temp_
            ' Entries 9 to 16 take names from InputSensorCalib in this order: tbDIFName, DIH,
            ' engine temperature, DIM, DIN, DIO, S4 digital and S2 aux.
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(temp_, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(temp_, InputSensorCalib.tbDIFName.Text)

            temp_ = (Aux_Inputs_Strings(10).ToString.Length / 2)
            temp_ = 10 - temp_
            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).ToString.Remove(temp_, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).ToString.Insert(temp_, InputSensorCalib.tbDIHName.Text)

            temp_ = (Aux_Inputs_Strings(11).ToString.Length / 2)
            temp_ = 10 - temp_
            ' The engine temperature digital input name fills entry 11 with the same 20-character
            ' fit.
            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).ToString.Remove(temp_, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).ToString.Insert(temp_, InputSensorCalib.tbEngTempDIName.Text)

            temp_ = (Aux_Inputs_Strings(12).ToString.Length / 2)
            temp_ = 10 - temp_
            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).ToString.Remove(temp_, InputSensorCalib.tbDIMName.Text.Length)
            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).ToString.Insert(temp_, InputSensorCalib.tbDIMName.Text)

            temp_ = (Aux_Inputs_Strings(13).ToString.Length / 2)
            temp_ = 10 - temp_
            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).ToString.Remove(temp_, InputSensorCalib.tbDINName.Text.Length)
            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).ToString.Insert(temp_, InputSensorCalib.tbDINName.Text)

            temp_ = (Aux_Inputs_Strings(14).ToString.Length / 2)
            temp_ = 10 - temp_
            ' The DIO name fills entry 14.
            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).ToString.Remove(temp_, InputSensorCalib.tbDIOName.Text.Length)
            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).ToString.Insert(temp_, InputSensorCalib.tbDIOName.Text)

            temp_ = (Aux_Inputs_Strings(15).ToString.Length / 2)
            temp_ = 10 - temp_
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).ToString.Remove(temp_, InputSensorCalib.tbS4DigitalInputName.Text.Length)
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).ToString.Insert(temp_, InputSensorCalib.tbS4DigitalInputName.Text)

            temp_ = (Aux_Inputs_Strings(16).ToString.Length / 2)
            temp_ = 10 - temp_
            ' The S2 aux name fills entry 16, the last of the input names.
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).ToString.Remove(temp_, InputSensorCalib.tbS2AuxName.Text.Length)
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).ToString.Insert(temp_, InputSensorCalib.tbS2AuxName.Text)

            temp_ = (Aux_Inputs_Strings(17).ToString.Length / 2)
            temp_ = 10 - temp_
            ' Entry 17 holds the profile ID text from frmModule rather than an input name, fitted
            ' into the same 20-character field and limited to 20 characters the same way.
            Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).ToString.Remove(temp_, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).ToString.Insert(temp_, frmModule.tbProfileId.Text)

        Catch ex As Exception
            ' Any exception ends the pass here and the exception itself is discarded. Rows and
            ' strings written before the failing step keep their new values and later ones keep
            ' their old values, so a False result can leave Parameter_array_2_3 and
            ' Aux_Inputs_Strings partly updated.
            Return False
        End Try
        ' True is reached only after every row has been written and all 18 strings have been
        ' fitted.
        Return True
    End Function

End Module
