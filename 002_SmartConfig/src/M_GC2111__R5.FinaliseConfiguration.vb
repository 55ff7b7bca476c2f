' Collects the settings shown on the configuration forms into two shared structures: the numeric
' table ParameterArray_GC2111_R5 and the 20-character name buffer Aux_Inputs_Strings. It reads
' frmModule, DigitalInputs, InputSensorCalib, frmOutputs, frmTimers, frmGenerator, frmMains,
' frmEngine and frmMaintenance in that tab order. Each value goes into column 0 of its row, and
' many numeric values are first multiplied by a factor read from column 5. Column 5 must therefore
' already hold those factors before the function is called; a 0 there stores 0 whatever the
' control shows. One Try/Catch turns any failure into a False result, and it does not undo the
' rows already written.
Partial Module M_GC2111__R5


    ''' <summary>
    ''' Returns True only when every control has been converted and stored, and False as soon as any
    ''' step throws. Nothing is rolled back: after a False, rows up to the failing line hold new
    ''' values and later rows keep their old ones. Column 0 is the only column written, and column 5
    ''' is only read, so reordering these assignments would not change any stored value.
    ''' </summary>
    Function FinaliseConfiguration_GC2111_R5() As Boolean
        ' Point number within each ten-point calibration table in the loop below, running 0 to 9;
        ' the table rows are derived from it as base + 2 * ByteIndex.
        Dim ByteIndex As Integer
        ' Index used only to blank the Aux_Inputs_Strings slots before the names are written into
        ' them.
        Dim AuxInputStringIndex As UInt16
        ' Character position where a name is written into its slot; as traced further down, it
        ' works out to 0 for a 20-space slot.
        Dim SpaceIndex As Integer
        ' Every conversion, parse, SelectedItem access and string edit below can throw, and all of
        ' them land in the single Catch at the end.
        Try
            '#####################################    Module Tab Starts Here  ###########################################
            ParameterArray_GC2111_R5(0, 0) = 1
            'Add Operating Mode
            ParameterArray_GC2111_R5(1, 0) = Convert.ToUInt16(frmModule.cbPowerOnMode.SelectedIndex)
            ' CheckState converts to 0 for Unchecked, 1 for Checked and 2 for Indeterminate, so
            ' each tick-box row in this function holds one of those three numbers.
            ParameterArray_GC2111_R5(2, 0) = Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)
            ParameterArray_GC2111_R5(3, 0) = Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState)
            ' Uses Convert.ToInt16, not ToUInt16, so this row takes a signed value from -32768 to
            ' 32767. The up-down Value is a Decimal, and the conversion rounds it to the nearest
            ' whole number, with halves going to the even neighbour.
            ParameterArray_GC2111_R5(4, 0) = Convert.ToInt16(frmModule.udContrast.Value)
            ParameterArray_GC2111_R5(5, 0) = Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)
            'Add Communication Settings            
            ParameterArray_GC2111_R5(6, 0) = Convert.ToUInt16(frmModule.cbCommMode.SelectedIndex)
            ' Stored unscaled, as a signed 16-bit value taken straight from the up-down control.
            ParameterArray_GC2111_R5(7, 0) = Convert.ToInt16(frmModule.udMBSlave.Value)
            ' SelectedIndex is -1 when no item is chosen. Convert.ToUInt16 rejects -1 with an
            ' OverflowException, so an empty combo box anywhere in this function makes it return
            ' False.
            ParameterArray_GC2111_R5(8, 0) = Convert.ToUInt16(frmModule.cbMBBaudrate.SelectedIndex)
            ParameterArray_GC2111_R5(9, 0) = Convert.ToUInt16(frmModule.cbParityBit.SelectedIndex)
            ' Another tick box, so the row holds 0, 1 or 2.
            ParameterArray_GC2111_R5(10, 0) = Convert.ToUInt16(frmModule.chCANJ1939.CheckState)
            'Add protections for this branch 
            ParameterArray_GC2111_R5(11, 0) = Convert.ToUInt16(frmModule.cbAmberAction.SelectedIndex)
            ' Each protection here uses three rows: action index, activation index and a scaled
            ' delay. The same layout repeats for the next three groups.
            ParameterArray_GC2111_R5(12, 0) = Convert.ToUInt16(frmModule.cbAmberActiv.SelectedIndex)
            ' Scaled pattern used throughout: the control value is multiplied by the factor in
            ' column 5 of the same row, then rounded to a whole number. For example, if column 5
            ' held 10, an entry of 2.5 would store 25. A product below 0 or above 65535 throws
            ' OverflowException, and the function returns False.
            ParameterArray_GC2111_R5(13, 0) = Convert.ToUInt16(frmModule.udAmberDelay.Value * ParameterArray_GC2111_R5(13, 5))
            ParameterArray_GC2111_R5(14, 0) = Convert.ToUInt16(frmModule.cbRedAction.SelectedIndex)
            ParameterArray_GC2111_R5(15, 0) = Convert.ToUInt16(frmModule.cbRedActiv.SelectedIndex)
            ' Same action, activation and scaled delay triplet as rows 11 to 13, shifted by three
            ' rows.
            ParameterArray_GC2111_R5(16, 0) = Convert.ToUInt16(frmModule.udRedDelay.Value * ParameterArray_GC2111_R5(16, 5))
            ParameterArray_GC2111_R5(17, 0) = Convert.ToUInt16(frmModule.cbMalfunAction.SelectedIndex)
            ParameterArray_GC2111_R5(18, 0) = Convert.ToUInt16(frmModule.cbMalfunActiv.SelectedIndex)
            ' Third triplet of the same shape, rows 17 to 19.
            ParameterArray_GC2111_R5(19, 0) = Convert.ToUInt16(frmModule.udMalfunDelay.Value * ParameterArray_GC2111_R5(19, 5))
            ParameterArray_GC2111_R5(20, 0) = Convert.ToUInt16(frmModule.cbProAction.SelectedIndex)
            ParameterArray_GC2111_R5(21, 0) = Convert.ToUInt16(frmModule.cbProActiv.SelectedIndex)
            ' Fourth and last triplet, rows 20 to 22.
            ParameterArray_GC2111_R5(22, 0) = Convert.ToUInt16(frmModule.udProDelay.Value * ParameterArray_GC2111_R5(22, 5))
            ' Start of a group of one enable flag (row 23) and three scaled values (rows 24 to
            ' 26).
            ParameterArray_GC2111_R5(23, 0) = Convert.ToUInt16(frmModule.chBtsEn.CheckState)
            ' Scaled by its own row's column-5 factor. The product must stay within 0 to 65535, or
            ' the function returns False.
            ParameterArray_GC2111_R5(24, 0) = Convert.ToUInt16(frmModule.udBtsTh.Value * ParameterArray_GC2111_R5(24, 5))
            ParameterArray_GC2111_R5(25, 0) = Convert.ToUInt16(frmModule.udBtsDelay.Value * ParameterArray_GC2111_R5(25, 5))
            ParameterArray_GC2111_R5(26, 0) = Convert.ToUInt16(frmModule.udBtsDGDuratn.Value * ParameterArray_GC2111_R5(26, 5))
            ' Read through CheckState, so the row stores 0, 1 or 2 rather than a list position.
            ParameterArray_GC2111_R5(27, 0) = Convert.ToUInt16(frmModule.cbCyclicDGMode.CheckState)
            ' Signed conversion after scaling, so the product must fit -32768 to 32767 rather than
            ' the unsigned range used by most rows.
            ParameterArray_GC2111_R5(28, 0) = Convert.ToInt16(frmModule.udCyclicDGModeOff.Value * ParameterArray_GC2111_R5(28, 5))
            ParameterArray_GC2111_R5(29, 0) = Convert.ToInt16(frmModule.udCyclicDGModeOn.Value * ParameterArray_GC2111_R5(29, 5))
            ' Packs the picked time of day as hour times 100 plus minutes, so 22:30 becomes 2230
            ' and midnight becomes 0. The largest possible result, 2359, fits the unsigned
            ' conversion two lines below. NightModeStartTime is not declared in this function, so
            ' it keeps this value after the function returns.
            NightModeStartTime = frmModule.dpNIghtModeStartTime.Value.Hour * 100 + frmModule.dpNIghtModeStartTime.Value.Minute
            ' Enable flag for the night settings, written before its start time; the order does
            ' not matter because neither line reads the other.
            ParameterArray_GC2111_R5(30, 0) = Convert.ToUInt16(frmModule.chNightModeEnable.CheckState)
            ' Stores the packed HHMM value computed above, unscaled.
            ParameterArray_GC2111_R5(31, 0) = Convert.ToUInt16(NightModeStartTime)
            ' Signed, scaled conversion like rows 28 and 29.
            ParameterArray_GC2111_R5(32, 0) = Convert.ToInt16(frmModule.udNIghtModeOffDuration.Value * ParameterArray_GC2111_R5(32, 5))
            'COM9
            ParameterArray_GC2111_R5(33, 0) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 28)
            ' Each auxiliary digital input uses five consecutive rows: source, polarity, action,
            ' activation and delay. The source row just above is derived from the selected item's
            ' text, passed to GetIntegerFromString together with 28, rather than from its index.
            ' With no selection, SelectedItem is Nothing, so calling ToString on it throws and the
            ' function returns False.
            ParameterArray_GC2111_R5(34, 0) = Convert.ToUInt16(DigitalInputs.cbDIAPolarity.SelectedIndex)
            ParameterArray_GC2111_R5(35, 0) = Convert.ToUInt16(DigitalInputs.cbDIAAction.SelectedIndex)
            ParameterArray_GC2111_R5(36, 0) = Convert.ToUInt16(DigitalInputs.cbDIAActiv.SelectedIndex)
            ' Delay for this input, scaled by its own column-5 factor like the protection delays
            ' above.
            ParameterArray_GC2111_R5(37, 0) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * ParameterArray_GC2111_R5(37, 5))
            'COM10
            ParameterArray_GC2111_R5(38, 0) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 28)
            ' Second input block, the same five-row layout shifted by 5 rows (38 to 42).
            ParameterArray_GC2111_R5(39, 0) = Convert.ToUInt16(DigitalInputs.cbDIBPolarity.SelectedIndex)
            ParameterArray_GC2111_R5(40, 0) = Convert.ToUInt16(DigitalInputs.cbDIBAction.SelectedIndex)
            ParameterArray_GC2111_R5(41, 0) = Convert.ToUInt16(DigitalInputs.cbDIBActiv.SelectedIndex)
            ParameterArray_GC2111_R5(42, 0) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * ParameterArray_GC2111_R5(42, 5))
            'COM11
            ParameterArray_GC2111_R5(43, 0) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 28)
            ' Third block, rows 43 to 47.
            ParameterArray_GC2111_R5(44, 0) = Convert.ToUInt16(DigitalInputs.cbDICPolarity.SelectedIndex)
            ParameterArray_GC2111_R5(45, 0) = Convert.ToUInt16(DigitalInputs.cbDICAction.SelectedIndex)
            ParameterArray_GC2111_R5(46, 0) = Convert.ToUInt16(DigitalInputs.cbDICActiv.SelectedIndex)
            ParameterArray_GC2111_R5(47, 0) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * ParameterArray_GC2111_R5(47, 5))
            'COM12
            ParameterArray_GC2111_R5(48, 0) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 28)
            ' Fourth block, rows 48 to 52.
            ParameterArray_GC2111_R5(49, 0) = Convert.ToUInt16(DigitalInputs.cbDIDPolarity.SelectedIndex)
            ParameterArray_GC2111_R5(50, 0) = Convert.ToUInt16(DigitalInputs.cbDIDAction.SelectedIndex)
            ParameterArray_GC2111_R5(51, 0) = Convert.ToUInt16(DigitalInputs.cbDIDActiv.SelectedIndex)
            ParameterArray_GC2111_R5(52, 0) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * ParameterArray_GC2111_R5(52, 5))
            'COM13
            ParameterArray_GC2111_R5(53, 0) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 28)
            ' Fifth block, rows 53 to 57.
            ParameterArray_GC2111_R5(54, 0) = Convert.ToUInt16(DigitalInputs.cbDIEPolarity.SelectedIndex)
            ParameterArray_GC2111_R5(55, 0) = Convert.ToUInt16(DigitalInputs.cbDIEAction.SelectedIndex)
            ParameterArray_GC2111_R5(56, 0) = Convert.ToUInt16(DigitalInputs.cbDIEActiv.SelectedIndex)
            ParameterArray_GC2111_R5(57, 0) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * ParameterArray_GC2111_R5(57, 5))
            'COM14
            ParameterArray_GC2111_R5(58, 0) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDI2FSource.SelectedItem.ToString, 28)
            ' Sixth block, rows 58 to 62.
            ParameterArray_GC2111_R5(59, 0) = Convert.ToUInt16(DigitalInputs.cbDI2FPolarity.SelectedIndex)
            ParameterArray_GC2111_R5(60, 0) = Convert.ToUInt16(DigitalInputs.cbDI2FAction.SelectedIndex)
            ParameterArray_GC2111_R5(61, 0) = Convert.ToUInt16(DigitalInputs.cbDI2FActiv.SelectedIndex)
            ParameterArray_GC2111_R5(62, 0) = Convert.ToUInt16(DigitalInputs.udDI2FDelay.Value * ParameterArray_GC2111_R5(62, 5))
            'COM15
            ParameterArray_GC2111_R5(63, 0) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDI2GSource.SelectedItem.ToString, 28)
            ' Seventh block, rows 63 to 67.
            ParameterArray_GC2111_R5(64, 0) = Convert.ToUInt16(DigitalInputs.cbDI2GPolarity.SelectedIndex)
            ParameterArray_GC2111_R5(65, 0) = Convert.ToUInt16(DigitalInputs.cbDI2GAction.SelectedIndex)
            ParameterArray_GC2111_R5(66, 0) = Convert.ToUInt16(DigitalInputs.cbDI2GActiv.SelectedIndex)
            ParameterArray_GC2111_R5(67, 0) = Convert.ToUInt16(DigitalInputs.udDI2GDelay.Value * ParameterArray_GC2111_R5(67, 5))
            'COM16
            ParameterArray_GC2111_R5(68, 0) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDI2HSource.SelectedItem.ToString, 28)
            ' Eighth block, rows 68 to 72.
            ParameterArray_GC2111_R5(69, 0) = Convert.ToUInt16(DigitalInputs.cbDI2HPolarity.SelectedIndex)
            ParameterArray_GC2111_R5(70, 0) = Convert.ToUInt16(DigitalInputs.cbDI2HAction.SelectedIndex)
            ParameterArray_GC2111_R5(71, 0) = Convert.ToUInt16(DigitalInputs.cbDI2HActiv.SelectedIndex)
            ParameterArray_GC2111_R5(72, 0) = Convert.ToUInt16(DigitalInputs.udDI2HDelay.Value * ParameterArray_GC2111_R5(72, 5))
            'COM17
            ParameterArray_GC2111_R5(73, 0) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDI2ISource.SelectedItem.ToString, 28)
            ' Ninth block, rows 73 to 77.
            ParameterArray_GC2111_R5(74, 0) = Convert.ToUInt16(DigitalInputs.cbDI2IPolarity.SelectedIndex)
            ParameterArray_GC2111_R5(75, 0) = Convert.ToUInt16(DigitalInputs.cbDI2IAction.SelectedIndex)
            ParameterArray_GC2111_R5(76, 0) = Convert.ToUInt16(DigitalInputs.cbDI2IActiv.SelectedIndex)
            ' The last DigitalInputs block ends at row 77. Row 78 is filled later, from the
            ' analogue LOP source selection, so the next block starts at 79.
            ParameterArray_GC2111_R5(77, 0) = Convert.ToUInt16(DigitalInputs.udDI2IDelay.Value * ParameterArray_GC2111_R5(77, 5))

            'COM18
            ParameterArray_GC2111_R5(79, 0) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 28)
            ' Blocks read from InputSensorCalib keep the same five-row layout but sit at scattered
            ' rows: 79, 110, 145, 174, 205, 235 and 266. Each starts one row after the sensor
            ' source row written further down (78, 109, 144, 173, 204, 234, 265).
            ParameterArray_GC2111_R5(80, 0) = Convert.ToUInt16(InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex)
            ParameterArray_GC2111_R5(81, 0) = Convert.ToUInt16(InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex)
            ParameterArray_GC2111_R5(82, 0) = Convert.ToUInt16(InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex)
            ' Row 83 closes this block. Rows 84 to 88 hold LOP settings, and rows 89 to 108 hold
            ' its calibration table, both written below.
            ParameterArray_GC2111_R5(83, 0) = Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * ParameterArray_GC2111_R5(83, 5))
            'COM19
            ParameterArray_GC2111_R5(110, 0) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 28)
            ' Second InputSensorCalib block, rows 110 to 114, placed right after the fuel-level
            ' table that ends at 108 and its source row 109.
            ParameterArray_GC2111_R5(111, 0) = Convert.ToUInt16(InputSensorCalib.cbDIHPolarity.SelectedIndex)
            ParameterArray_GC2111_R5(112, 0) = Convert.ToUInt16(InputSensorCalib.cbDIHAction.SelectedIndex)
            ParameterArray_GC2111_R5(113, 0) = Convert.ToUInt16(InputSensorCalib.cbDIHActiv.SelectedIndex)
            ParameterArray_GC2111_R5(114, 0) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * ParameterArray_GC2111_R5(114, 5))
            'COM20
            ParameterArray_GC2111_R5(145, 0) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 28)
            ' Third block, rows 145 to 149, right after the source row 144.
            ParameterArray_GC2111_R5(146, 0) = Convert.ToUInt16(InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex)
            ParameterArray_GC2111_R5(147, 0) = Convert.ToUInt16(InputSensorCalib.cbEngineTempDIAction.SelectedIndex)
            ParameterArray_GC2111_R5(148, 0) = Convert.ToUInt16(InputSensorCalib.cbEngineTempDIActivation.SelectedIndex)
            ParameterArray_GC2111_R5(149, 0) = Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * ParameterArray_GC2111_R5(149, 5))
            'COM21
            ParameterArray_GC2111_R5(174, 0) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbDIMSource.SelectedItem.ToString, 28)
            ' Fourth block, rows 174 to 178.
            ParameterArray_GC2111_R5(175, 0) = Convert.ToUInt16(InputSensorCalib.cbDIMPolarity.SelectedIndex)
            ParameterArray_GC2111_R5(176, 0) = Convert.ToUInt16(InputSensorCalib.cbDIMAction.SelectedIndex)
            ParameterArray_GC2111_R5(177, 0) = Convert.ToUInt16(InputSensorCalib.cbDIMActiv.SelectedIndex)
            ParameterArray_GC2111_R5(178, 0) = Convert.ToUInt16(InputSensorCalib.udDIMDelay.Value * ParameterArray_GC2111_R5(178, 5))
            'COM22
            ParameterArray_GC2111_R5(205, 0) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbDINSource.SelectedItem.ToString, 28)
            ' Fifth block, rows 205 to 209.
            ParameterArray_GC2111_R5(206, 0) = Convert.ToUInt16(InputSensorCalib.cbDINPolarity.SelectedIndex)
            ParameterArray_GC2111_R5(207, 0) = Convert.ToUInt16(InputSensorCalib.cbDINAction.SelectedIndex)
            ParameterArray_GC2111_R5(208, 0) = Convert.ToUInt16(InputSensorCalib.cbDINActiv.SelectedIndex)
            ParameterArray_GC2111_R5(209, 0) = Convert.ToUInt16(InputSensorCalib.udDINDelay.Value * ParameterArray_GC2111_R5(209, 5))
            'COM23
            ParameterArray_GC2111_R5(235, 0) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbDIOSource.SelectedItem.ToString, 28)
            ' Sixth block, rows 235 to 239.
            ParameterArray_GC2111_R5(236, 0) = Convert.ToUInt16(InputSensorCalib.cbDIOPolarity.SelectedIndex)
            ParameterArray_GC2111_R5(237, 0) = Convert.ToUInt16(InputSensorCalib.cbDIOAction.SelectedIndex)
            ParameterArray_GC2111_R5(238, 0) = Convert.ToUInt16(InputSensorCalib.cbDIOActivation.SelectedIndex)
            ParameterArray_GC2111_R5(239, 0) = Convert.ToUInt16(InputSensorCalib.udDIODelay.Value * ParameterArray_GC2111_R5(239, 5))
            'COM24
            ParameterArray_GC2111_R5(266, 0) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString, 28)
            ' Seventh block, rows 266 to 270, right after the S4 sensor selection in row 265.
            ParameterArray_GC2111_R5(267, 0) = Convert.ToUInt16(InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex)
            ParameterArray_GC2111_R5(268, 0) = Convert.ToUInt16(InputSensorCalib.cbS4DigitalInputAction.SelectedIndex)
            ParameterArray_GC2111_R5(269, 0) = Convert.ToUInt16(InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex)
            ParameterArray_GC2111_R5(270, 0) = Convert.ToUInt16(InputSensorCalib.udS4DigitalInputDelay.Value * ParameterArray_GC2111_R5(270, 5))

            ' Sensor settings start here. Some rows are written after their higher-numbered
            ' neighbours (78 after 79 to 83); no line reads another row's column 0, so the stored
            ' values are unaffected.
            ParameterArray_GC2111_R5(78, 0) = Convert.ToUInt16(InputSensorCalib.cbAnalogLOPResSource.SelectedIndex)
            ParameterArray_GC2111_R5(84, 0) = Convert.ToUInt16(InputSensorCalib.chLOPShutDownEnable.CheckState)
            ' The shutdown and warning thresholds are scaled by their own rows' factors. A
            ' threshold whose product passes 65535 returns False.
            ParameterArray_GC2111_R5(85, 0) = Convert.ToUInt16(InputSensorCalib.udLOPShutDownThreshold.Value * ParameterArray_GC2111_R5(85, 5))
            ParameterArray_GC2111_R5(86, 0) = Convert.ToUInt16(InputSensorCalib.chLOPLevelWarningEnable.CheckState)
            ParameterArray_GC2111_R5(87, 0) = Convert.ToUInt16(InputSensorCalib.udLOPWarningThreshold.Value * ParameterArray_GC2111_R5(87, 5))
            ' Action index for this sensor's circuit fault, stored as its list position.
            ParameterArray_GC2111_R5(88, 0) = Convert.ToUInt16(InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex)
            ' Fuel-level source selection. Rows 110 to 114 and 115 to 122 follow it, with the FLS
            ' calibration table at 124 to 143.
            ParameterArray_GC2111_R5(109, 0) = Convert.ToUInt16(InputSensorCalib.cbAnalogFLSSource.SelectedIndex)
            ParameterArray_GC2111_R5(115, 0) = Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState)
            ParameterArray_GC2111_R5(116, 0) = Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * ParameterArray_GC2111_R5(116, 5))
            ParameterArray_GC2111_R5(117, 0) = Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState)
            ParameterArray_GC2111_R5(118, 0) = Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * ParameterArray_GC2111_R5(118, 5))
            ' Capacity is scaled like any threshold, so its product must also fit 0 to 65535.
            ParameterArray_GC2111_R5(119, 0) = Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * ParameterArray_GC2111_R5(119, 5))
            ParameterArray_GC2111_R5(120, 0) = Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState)
            ParameterArray_GC2111_R5(121, 0) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * ParameterArray_GC2111_R5(121, 5))
            ParameterArray_GC2111_R5(122, 0) = Convert.ToUInt16(InputSensorCalib.udFuelConsumptn.Value * ParameterArray_GC2111_R5(122, 5))
            ' Row 123 is set to the constant 1, not read from a control; rows 0 and 278 are
            ' handled the same way.
            ParameterArray_GC2111_R5(123, 0) = 1
            ' HWT source selection. The digital block at 145 follows it, then rows 150 to 152,
            ' then the temperature table from 153.
            ParameterArray_GC2111_R5(144, 0) = Convert.ToUInt16(InputSensorCalib.cbAnalogHwtSource.SelectedIndex)
            ParameterArray_GC2111_R5(150, 0) = Convert.ToUInt16(InputSensorCalib.cbTempAction.SelectedIndex)
            ParameterArray_GC2111_R5(151, 0) = Convert.ToUInt16(InputSensorCalib.udTempThres.Value * ParameterArray_GC2111_R5(151, 5))
            ' Last HWT row before the temperature table, which occupies rows 153 to 172.
            ParameterArray_GC2111_R5(152, 0) = Convert.ToUInt16(InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState)

            ' S1 sensor selection. Its digital block (174 to 178), shelter settings (179 to 183)
            ' and table (184 to 203) follow.
            ParameterArray_GC2111_R5(173, 0) = Convert.ToUInt16(InputSensorCalib.cbS1SensorSelection.SelectedIndex)
            ParameterArray_GC2111_R5(179, 0) = Convert.ToUInt16(InputSensorCalib.udS1ShelterHighThreshold.Value * ParameterArray_GC2111_R5(179, 5))
            ParameterArray_GC2111_R5(180, 0) = Convert.ToUInt16(InputSensorCalib.udS1ShelterLowThreshold.Value * ParameterArray_GC2111_R5(180, 5))
            ParameterArray_GC2111_R5(181, 0) = Convert.ToUInt16(InputSensorCalib.udS1ShelterMonitoringDelay.Value * ParameterArray_GC2111_R5(181, 5))
            ' Scaled by its own row's factor; a run duration whose product passes 65535 makes the
            ' function return False.
            ParameterArray_GC2111_R5(182, 0) = Convert.ToUInt16(InputSensorCalib.udS1ShelterDGRunDuration.Value * ParameterArray_GC2111_R5(182, 5))
            ' Tick box, so 0, 1 or 2; it closes the S1 settings just before its table at 184.
            ParameterArray_GC2111_R5(183, 0) = Convert.ToUInt16(InputSensorCalib.chS1ShelterNotification.CheckState)

            ' S2 sensor selection. Its digital block (205 to 209), settings (210 to 213) and table
            ' (214 to 233) follow.
            ParameterArray_GC2111_R5(204, 0) = Convert.ToUInt16(InputSensorCalib.cbS2SensorSelection.SelectedIndex)
            ParameterArray_GC2111_R5(210, 0) = Convert.ToUInt16(InputSensorCalib.cbS2Action.SelectedIndex)
            ParameterArray_GC2111_R5(211, 0) = Convert.ToUInt16(InputSensorCalib.udS2Threshold.Value * ParameterArray_GC2111_R5(211, 5))
            ' The threshold type is a list position, not a scaled value.
            ParameterArray_GC2111_R5(212, 0) = Convert.ToUInt16(InputSensorCalib.cbS2ThresholdType.SelectedIndex)
            ParameterArray_GC2111_R5(213, 0) = Convert.ToUInt16(InputSensorCalib.chS2CktAlarm.CheckState)

            ' LOP current sensor selection. Its digital block (235 to 239), settings (240 to 244)
            ' and table (245 to 264) follow.
            ParameterArray_GC2111_R5(234, 0) = Convert.ToUInt16(InputSensorCalib.cbLOPCurrSelectn.SelectedIndex)
            ParameterArray_GC2111_R5(240, 0) = Convert.ToUInt16(InputSensorCalib.chLOPCurShtEn.CheckState)
            ParameterArray_GC2111_R5(241, 0) = Convert.ToUInt16(InputSensorCalib.udLOPCurShtThresh.Value * ParameterArray_GC2111_R5(241, 5))
            ParameterArray_GC2111_R5(242, 0) = Convert.ToUInt16(InputSensorCalib.chLOPCurWarnEn.CheckState)
            ParameterArray_GC2111_R5(243, 0) = Convert.ToUInt16(InputSensorCalib.udLOPCurWarnThresh.Value * ParameterArray_GC2111_R5(243, 5))
            ' Circuit fault action for this sensor, the row just before its calibration table.
            ParameterArray_GC2111_R5(244, 0) = Convert.ToUInt16(InputSensorCalib.cbS3CircuitFaultAction.SelectedIndex)

            ' S4 sensor selection. Its digital block (266 to 270) and settings (271 to 286)
            ' follow; it has no entry in the calibration loop.
            ParameterArray_GC2111_R5(265, 0) = Convert.ToUInt16(InputSensorCalib.cbS4SensorSelection.SelectedIndex)
            ParameterArray_GC2111_R5(271, 0) = Convert.ToUInt16(InputSensorCalib.chS4FuelVoltShut.CheckState)
            ParameterArray_GC2111_R5(272, 0) = Convert.ToUInt16(InputSensorCalib.udS4FuelVoltShutThre.Value * ParameterArray_GC2111_R5(272, 5))
            ParameterArray_GC2111_R5(273, 0) = Convert.ToUInt16(InputSensorCalib.chS4FuelVoltNoti.CheckState)
            ParameterArray_GC2111_R5(274, 0) = Convert.ToUInt16(InputSensorCalib.udS4FuelVoltNotiThre.Value * ParameterArray_GC2111_R5(274, 5))
            ParameterArray_GC2111_R5(275, 0) = Convert.ToUInt16(InputSensorCalib.chS4FuelVoltWar.CheckState)
            ParameterArray_GC2111_R5(276, 0) = Convert.ToUInt16(InputSensorCalib.udS4FuelVoltWarThre.Value * ParameterArray_GC2111_R5(276, 5))
            ' Consumption value, scaled by its own row's factor.
            ParameterArray_GC2111_R5(277, 0) = Convert.ToUInt16(InputSensorCalib.udS4FuelVoltConsum.Value * ParameterArray_GC2111_R5(277, 5))
            ' Fixed constant 1, like rows 0 and 123.
            ParameterArray_GC2111_R5(278, 0) = 1
            ' The low and high sensor voltages are each scaled by their own row's factor.
            ParameterArray_GC2111_R5(279, 0) = Convert.ToUInt16(InputSensorCalib.udS4_SenLowVolt.Value * ParameterArray_GC2111_R5(279, 5))
            ParameterArray_GC2111_R5(280, 0) = Convert.ToUInt16(InputSensorCalib.udS4_SenHighVolt.Value * ParameterArray_GC2111_R5(280, 5))
            ' Tick box, so this row holds 0, 1 or 2 rather than a list position.
            ParameterArray_GC2111_R5(281, 0) = Convert.ToUInt16(InputSensorCalib.chS4_TankTyp.CheckState)
            ' The tank dimensions each use their own row's scale. Any dimension whose product
            ' leaves 0 to 65535 returns False.
            ParameterArray_GC2111_R5(282, 0) = Convert.ToUInt16(InputSensorCalib.udS4_TankWidth.Value * ParameterArray_GC2111_R5(282, 5))
            ParameterArray_GC2111_R5(283, 0) = Convert.ToUInt16(InputSensorCalib.udS4_TankLen1.Value * ParameterArray_GC2111_R5(283, 5))
            ParameterArray_GC2111_R5(284, 0) = Convert.ToUInt16(InputSensorCalib.udS4_TankHeight1.Value * ParameterArray_GC2111_R5(284, 5))
            ParameterArray_GC2111_R5(285, 0) = Convert.ToUInt16(InputSensorCalib.udS4_TankLen2.Value * ParameterArray_GC2111_R5(285, 5))
            ParameterArray_GC2111_R5(286, 0) = Convert.ToUInt16(InputSensorCalib.udS4_TankHeight2.Value * ParameterArray_GC2111_R5(286, 5))
            ' Fills six ten-point calibration tables as interleaved pairs: point k goes to row
            ' base + 2k for x and base + 1 + 2k for y. The LOP table with base 89 therefore covers
            ' rows 89 to 108, ending one row before the FLS source row 109. Bases 124, 153, 184,
            ' 214 and 245 likewise end at 143, 172, 203, 233 and 264, each one row before the next
            ' sensor's source row.
            For ByteIndex = 0 To 9
                ' x points are parsed as whole numbers and stored unscaled. Empty, fractional or
                ' non-numeric text throws FormatException, and the function returns False. Each
                ' text-box array must have at least ten entries.
                ParameterArray_GC2111_R5(89 + (2 * ByteIndex), 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(ByteIndex).Text))        'Save datain raw format
                ' Every y point in this table uses the factor from row 90's column 5, the table's
                ' first y row, rather than its own row's factor. For example, with a factor of 10
                ' there, an entry of 3.2 stores 32 at any point.
                ParameterArray_GC2111_R5(90 + (2 * ByteIndex), 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(ByteIndex).Text) * ParameterArray_GC2111_R5(90, 5))

                ' Same unscaled x storage for the fuel-level table, rows 124, 126 and so on up to
                ' 142.
                ParameterArray_GC2111_R5(124 + (2 * ByteIndex), 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(ByteIndex).Text))        'Save datain raw format
                ' All fuel-level y points share the factor from row 125's column 5.
                ParameterArray_GC2111_R5(125 + (2 * ByteIndex), 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(ByteIndex).Text) * ParameterArray_GC2111_R5(125, 5))

                ' Engine-temperature x points, rows 153, 155 and so on up to 171.
                ParameterArray_GC2111_R5(153 + (2 * ByteIndex), 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(ByteIndex).Text))        'Save datain raw format
                ' Temperature y points are offset by 273 instead of scaled: an entry of -40 stores
                ' 233, and 120 stores 393. The signed conversion means entries from -33041 to
                ' 32494 stay in range.
                ParameterArray_GC2111_R5(154 + (2 * ByteIndex), 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbETy(ByteIndex).Text) + 273)

                ParameterArray_GC2111_R5(184 + (2 * ByteIndex), 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbS1x(ByteIndex).Text))        'Save datain raw format
                ' S1 y points use the same +273 offset as the engine-temperature table, with the
                ' same signed range.
                ParameterArray_GC2111_R5(185 + (2 * ByteIndex), 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS1y(ByteIndex).Text) + 273)

                ParameterArray_GC2111_R5(214 + (2 * ByteIndex), 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbS2x(ByteIndex).Text))        'Save datain raw format
                ' S2 y points use the shared factor from row 215's column 5 and a signed
                ' conversion, so negative products are kept.
                ParameterArray_GC2111_R5(215 + (2 * ByteIndex), 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS2y(ByteIndex).Text) * ParameterArray_GC2111_R5(215, 5))

                ' Unlike the other tables, LOP current x points are parsed as Double and scaled by
                ' row 245's factor, so a fractional x entry survives after scaling.
                ParameterArray_GC2111_R5(245 + (2 * ByteIndex), 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPCurrx(ByteIndex).Text) * ParameterArray_GC2111_R5(245, 5))
                ' Signed y points scaled by row 246's factor. This pair is the last one written
                ' per iteration and reaches row 264 when ByteIndex is 9.
                ParameterArray_GC2111_R5(246 + (2 * ByteIndex), 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbLOPCurry(ByteIndex).Text) * ParameterArray_GC2111_R5(246, 5))
            Next
            '#####################################       I/O Tab Starts Here      ###########################################
            ParameterArray_GC2111_R5(287, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 124)
            ' Output rows alternate source and polarity for seven outputs, rows 287 to 300. Both
            ' come from the selected item's text via GetIntegerFromString, with 124 for sources
            ' and 167 for polarities. An output with no selection throws on ToString and returns
            ' False.
            ParameterArray_GC2111_R5(288, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)
            ParameterArray_GC2111_R5(289, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 124)
            ParameterArray_GC2111_R5(290, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)
            ParameterArray_GC2111_R5(291, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 124)
            ParameterArray_GC2111_R5(292, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
            ParameterArray_GC2111_R5(293, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 124)
            ParameterArray_GC2111_R5(294, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)

            ' The last three outputs continue the same pairing at rows 295 to 300.
            ParameterArray_GC2111_R5(295, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 124)
            ParameterArray_GC2111_R5(296, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)
            ParameterArray_GC2111_R5(297, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 124)
            ParameterArray_GC2111_R5(298, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)
            ParameterArray_GC2111_R5(299, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOGSource.SelectedItem.ToString, 124)
            ParameterArray_GC2111_R5(300, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOGPol.SelectedItem.ToString, 167)
            '#########################################   Timer Tab Starts Here   ###########################################
            ParameterArray_GC2111_R5(301, 0) = Convert.ToUInt16(frmTimers.udCrankTime.Value * ParameterArray_GC2111_R5(301, 5))
            ' Timer rows 301 to 318 each scale their control by their own row's column-5 factor.
            ' Any timer whose scaled product exceeds 65535 makes the function return False.
            ParameterArray_GC2111_R5(302, 0) = Convert.ToUInt16(frmTimers.udCrankRest.Value * ParameterArray_GC2111_R5(302, 5))
            ParameterArray_GC2111_R5(303, 0) = Convert.ToUInt16(frmTimers.udManStartDelay.Value * ParameterArray_GC2111_R5(303, 5))
            ParameterArray_GC2111_R5(304, 0) = Convert.ToUInt16(frmTimers.udAutoStartDelay.Value * ParameterArray_GC2111_R5(304, 5))
            ParameterArray_GC2111_R5(305, 0) = Convert.ToUInt16(frmTimers.udMonOn.Value * ParameterArray_GC2111_R5(305, 5))
            ParameterArray_GC2111_R5(306, 0) = Convert.ToUInt16(frmTimers.udMainsTrans.Value * ParameterArray_GC2111_R5(306, 5))
            ParameterArray_GC2111_R5(307, 0) = Convert.ToUInt16(frmTimers.udGenTrans.Value * ParameterArray_GC2111_R5(307, 5))
            ' The warm-up, return and cool-down timers follow the same per-row scaling.
            ParameterArray_GC2111_R5(308, 0) = Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * ParameterArray_GC2111_R5(308, 5))
            ParameterArray_GC2111_R5(309, 0) = Convert.ToUInt16(frmTimers.udReturnDelay.Value * ParameterArray_GC2111_R5(309, 5))
            ParameterArray_GC2111_R5(310, 0) = Convert.ToUInt16(frmTimers.udCoolTime.Value * ParameterArray_GC2111_R5(310, 5))
            ParameterArray_GC2111_R5(311, 0) = Convert.ToUInt16(frmTimers.udFailStop.Value * ParameterArray_GC2111_R5(311, 5))
            ParameterArray_GC2111_R5(312, 0) = Convert.ToUInt16(frmTimers.udStopSol.Value * ParameterArray_GC2111_R5(312, 5))
            ParameterArray_GC2111_R5(313, 0) = Convert.ToUInt16(frmTimers.udTransTime.Value * ParameterArray_GC2111_R5(313, 5))
            ' The display and sleep timers are scaled the same way; their rows come right after
            ' the transfer timer at 313.
            ParameterArray_GC2111_R5(314, 0) = Convert.ToUInt16(frmTimers.udPowerSave.Value * ParameterArray_GC2111_R5(314, 5))
            ParameterArray_GC2111_R5(315, 0) = Convert.ToUInt16(frmTimers.udPageDisplay.Value * ParameterArray_GC2111_R5(315, 5))
            ParameterArray_GC2111_R5(316, 0) = Convert.ToUInt16(frmTimers.udDeepSleep.Value * ParameterArray_GC2111_R5(316, 5))
            ParameterArray_GC2111_R5(317, 0) = Convert.ToUInt16(frmTimers.udAudAlarm.Value * ParameterArray_GC2111_R5(317, 5))
            ParameterArray_GC2111_R5(318, 0) = Convert.ToUInt16(frmTimers.udTestMode.Value * ParameterArray_GC2111_R5(318, 5))
            '########################################    Generator Tab Starts Here    #########################################
            'COM58
            If frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False Then
                ' Stores 1 only when Yes is checked and No is not, and the ElseIf branch stores 0
                ' for the reverse. If both or neither are checked, no branch runs and row 319
                ' keeps its previous value.
                ParameterArray_GC2111_R5(319, 0) = 1
            ElseIf frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False Then
                ParameterArray_GC2111_R5(319, 0) = 0
            End If
            ' Pole count and AC system are stored as list positions, not as the numbers shown in
            ' the lists.
            ParameterArray_GC2111_R5(320, 0) = Convert.ToUInt16(frmGenerator.cbPoles.SelectedIndex)                      'COM65
            ParameterArray_GC2111_R5(321, 0) = Convert.ToUInt16(frmGenerator.cbACSys.SelectedIndex)                     'COM66
            ' Load voltage and frequency are scaled by their own rows' factors.
            ParameterArray_GC2111_R5(322, 0) = Convert.ToUInt16(frmGenerator.udLoadVolt.Value * ParameterArray_GC2111_R5(322, 5))                           'COM67
            ParameterArray_GC2111_R5(323, 0) = Convert.ToUInt16(frmGenerator.udLoadFreq.Value * ParameterArray_GC2111_R5(323, 5))                           'COM68
            ParameterArray_GC2111_R5(324, 0) = Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState)          'COM69
            ParameterArray_GC2111_R5(325, 0) = Convert.ToUInt16(frmGenerator.cbDGPhaseRotAct.SelectedIndex)   'COM70
            ' Read through CheckState despite being handled like the other tick boxes, so the row
            ' stores 0, 1 or 2.
            ParameterArray_GC2111_R5(326, 0) = Convert.ToUInt16(frmGenerator.cbLMAutoLoadTfr.CheckState)         'COM71
            ParameterArray_GC2111_R5(327, 0) = Convert.ToUInt16(frmGenerator.chAltWaveDetection.CheckState)       'COM93
            ' Rows 328 to 343 repeat one pattern four times: a shutdown tick box, its scaled
            ' threshold, a warning tick box and its scaled threshold, for under-voltage,
            ' over-voltage, under-frequency and over-frequency.
            ParameterArray_GC2111_R5(328, 0) = Convert.ToUInt16(frmGenerator.chUVShut.CheckState)                   'COM78
            ParameterArray_GC2111_R5(329, 0) = Convert.ToUInt16(frmGenerator.udUVShutTh.Value * ParameterArray_GC2111_R5(329, 5))                'COM79
            ParameterArray_GC2111_R5(330, 0) = Convert.ToUInt16(frmGenerator.chUVWar.CheckState)                        'COM80
            ParameterArray_GC2111_R5(331, 0) = Convert.ToUInt16(frmGenerator.udUVWarTh.Value * ParameterArray_GC2111_R5(331, 5))                        'COM81
            ParameterArray_GC2111_R5(332, 0) = Convert.ToUInt16(frmGenerator.chOVShut.CheckState)                           'COM82
            ParameterArray_GC2111_R5(333, 0) = Convert.ToUInt16(frmGenerator.udOVShutTh.Value * ParameterArray_GC2111_R5(333, 5))                  'COM83
            ParameterArray_GC2111_R5(334, 0) = Convert.ToUInt16(frmGenerator.chOVWar.CheckState)                        'COM84
            ParameterArray_GC2111_R5(335, 0) = Convert.ToUInt16(frmGenerator.udOVWarTh.Value * ParameterArray_GC2111_R5(335, 5))                           'COM85
            ParameterArray_GC2111_R5(336, 0) = Convert.ToUInt16(frmGenerator.chUFShut.CheckState)                           'COM86
            ParameterArray_GC2111_R5(337, 0) = Convert.ToUInt16(frmGenerator.udUFShutTh.Value * ParameterArray_GC2111_R5(337, 5))                  'Com87
            ParameterArray_GC2111_R5(338, 0) = Convert.ToUInt16(frmGenerator.chUFWar.CheckState)                        'COM88
            ParameterArray_GC2111_R5(339, 0) = Convert.ToUInt16(frmGenerator.udUFWarTh.Value * ParameterArray_GC2111_R5(339, 5))                           'COM89
            ParameterArray_GC2111_R5(340, 0) = Convert.ToUInt16(frmGenerator.chOFShut.CheckState)                           'COM90
            ParameterArray_GC2111_R5(341, 0) = Convert.ToUInt16(frmGenerator.udOFShutTh.Value * ParameterArray_GC2111_R5(341, 5))                  'COM91
            ParameterArray_GC2111_R5(342, 0) = Convert.ToUInt16(frmGenerator.chOFWar.CheckState)                        'COM78
            ParameterArray_GC2111_R5(343, 0) = Convert.ToUInt16(frmGenerator.udOFWarTh.Value * ParameterArray_GC2111_R5(343, 5))                           'COM79
            ' The CT primary value is scaled by its own row's factor; a primary rating whose
            ' product exceeds 65535 returns False.
            ParameterArray_GC2111_R5(344, 0) = Convert.ToUInt16(frmGenerator.udCTPri.Value * ParameterArray_GC2111_R5(344, 5))                           'COM94
            ' The over-current group is an action index (345), a scaled threshold (346) and a
            ' scaled delay (347).
            ParameterArray_GC2111_R5(345, 0) = Convert.ToUInt16(frmGenerator.cbOCAction.SelectedIndex)                  'COM92
            ParameterArray_GC2111_R5(346, 0) = Convert.ToUInt16(frmGenerator.udOCTh.Value * ParameterArray_GC2111_R5(346, 5))                                'COM95
            ParameterArray_GC2111_R5(347, 0) = Convert.ToUInt16(frmGenerator.udOCDelay.Value * ParameterArray_GC2111_R5(347, 5))
            ' The calibration factor is scaled like the thresholds, so fractional entries are kept
            ' only to the precision that row's factor allows.
            ParameterArray_GC2111_R5(348, 0) = Convert.ToUInt16(frmGenerator.udCTCalibFac.Value * ParameterArray_GC2111_R5(348, 5))
            ParameterArray_GC2111_R5(349, 0) = Convert.ToUInt16(frmGenerator.cbCTLocation.SelectedIndex)
            ParameterArray_GC2111_R5(350, 0) = Convert.ToUInt16(frmGenerator.chFanCurrMonEnable.CheckState)
            ParameterArray_GC2111_R5(351, 0) = Convert.ToUInt16(frmGenerator.udFanCtRatio.Value * ParameterArray_GC2111_R5(351, 5))
            ' Action rows 353 and 355 are written before their thresholds, 352 and 354. This has
            ' no effect on the result because each line reads only its own control and column 5.
            ParameterArray_GC2111_R5(353, 0) = Convert.ToUInt16(frmGenerator.cbFanHighAction.SelectedIndex)
            ParameterArray_GC2111_R5(352, 0) = Convert.ToUInt16(frmGenerator.udFanHighThreshold.Value * ParameterArray_GC2111_R5(352, 5))
            ParameterArray_GC2111_R5(355, 0) = Convert.ToUInt16(frmGenerator.cbFanLowAction.SelectedIndex)
            ParameterArray_GC2111_R5(354, 0) = Convert.ToUInt16(frmGenerator.udFanLowThreshold.Value * ParameterArray_GC2111_R5(354, 5))
            ParameterArray_GC2111_R5(356, 0) = Convert.ToUInt16(frmGenerator.udFanCurrDelay.Value * ParameterArray_GC2111_R5(356, 5))
            ' The generator rating and full-load current are each scaled by their own row's
            ' factor.
            ParameterArray_GC2111_R5(357, 0) = Convert.ToUInt16(frmGenerator.udGenRate.Value * ParameterArray_GC2111_R5(357, 5))                        'COM96
            ParameterArray_GC2111_R5(358, 0) = Convert.ToUInt16(frmGenerator.udFullLoadCurr.Value * ParameterArray_GC2111_R5(358, 5))
            ' The first overload group is an action index, a scaled threshold and a scaled delay,
            ' rows 359 to 361.
            ParameterArray_GC2111_R5(359, 0) = Convert.ToUInt16(frmGenerator.cbOLAction1.SelectedIndex)
            ParameterArray_GC2111_R5(360, 0) = Convert.ToUInt16(frmGenerator.udLoadMonTh1.Value * ParameterArray_GC2111_R5(360, 5))      'COM97
            ParameterArray_GC2111_R5(361, 0) = Convert.ToUInt16(frmGenerator.udOLDelay1.Value * ParameterArray_GC2111_R5(361, 5))
            ParameterArray_GC2111_R5(362, 0) = Convert.ToUInt16(frmGenerator.cbLoadUnbalAction11.SelectedIndex)
            ' The load-unbalance group uses rows 362 to 365: an action index followed by three
            ' scaled values.
            ParameterArray_GC2111_R5(363, 0) = Convert.ToUInt16(frmGenerator.udLoadUnbalTh11.Value * ParameterArray_GC2111_R5(363, 5))                                    'COM101
            ParameterArray_GC2111_R5(364, 0) = Convert.ToUInt16(frmGenerator.udLoadUnbalDelay11.Value * ParameterArray_GC2111_R5(364, 5))                                 'COM102
            ParameterArray_GC2111_R5(365, 0) = Convert.ToUInt16(frmGenerator.udUnbalLoadActThresh11.Value * ParameterArray_GC2111_R5(365, 5))            'COM103
            '********************************************** MAINS TAB **************************************************************
            ParameterArray_GC2111_R5(366, 0) = Convert.ToUInt16(frmMains.chMainsMonEn.CheckState)                                             'COM62
            ' Mains settings open with the enable tick box (366), the system list position (367)
            ' and the phase-reversal settings (368 to 369).
            ParameterArray_GC2111_R5(367, 0) = Convert.ToUInt16(frmMains.cbMainsSys11.SelectedIndex)              'COM63
            ' Read through CheckState, so the row stores 0, 1 or 2.
            ParameterArray_GC2111_R5(368, 0) = Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState)                             'COM64
            ParameterArray_GC2111_R5(369, 0) = Convert.ToUInt16(frmMains.cbMainsPhaseRotAct.SelectedIndex)      'COM104
            ParameterArray_GC2111_R5(370, 0) = Convert.ToUInt16(frmMains.chMainsPartialHealthyDetect.CheckState)                'COM105
            ' The under-voltage, over-voltage, under-frequency and over-frequency groups each take
            ' an enable row followed by a trip row and a return row.
            ParameterArray_GC2111_R5(371, 0) = Convert.ToUInt16(frmMains.chUVEnable.CheckState)                  'COM106
            ParameterArray_GC2111_R5(372, 0) = Convert.ToUInt16(frmMains.udUVTrip.Value * ParameterArray_GC2111_R5(373, 5))                     'COM107
            ParameterArray_GC2111_R5(373, 0) = Convert.ToUInt16(frmMains.udUVReturn.Value * ParameterArray_GC2111_R5(372, 5))                   'COM108
            ParameterArray_GC2111_R5(374, 0) = Convert.ToUInt16(frmMains.chOVEnable.CheckState)                  'COM109
            ParameterArray_GC2111_R5(375, 0) = Convert.ToUInt16(frmMains.udOVTrip.Value * ParameterArray_GC2111_R5(376, 5))                    'COM110
            ParameterArray_GC2111_R5(376, 0) = Convert.ToUInt16(frmMains.udOVReturn.Value * ParameterArray_GC2111_R5(375, 5))                  'COM111
            ParameterArray_GC2111_R5(377, 0) = Convert.ToUInt16(frmMains.chUFEnable.CheckState)                  'COM112
            ParameterArray_GC2111_R5(378, 0) = Convert.ToUInt16(frmMains.udUFTrip.Value * ParameterArray_GC2111_R5(379, 5))                    'COM113
            ParameterArray_GC2111_R5(379, 0) = Convert.ToUInt16(frmMains.udUFReturn.Value * ParameterArray_GC2111_R5(378, 5))                  'COM114
            ParameterArray_GC2111_R5(380, 0) = Convert.ToUInt16(frmMains.chOFEnable.CheckState)                  'COM115
            ParameterArray_GC2111_R5(381, 0) = Convert.ToUInt16(frmMains.udOFTrip.Value * ParameterArray_GC2111_R5(382, 5))                    'COM116
            ParameterArray_GC2111_R5(382, 0) = Convert.ToUInt16(frmMains.udOFReturn.Value * ParameterArray_GC2111_R5(381, 5))                  'COM117
            '********************************************* ENGINE TAB **************************************************************
            ParameterArray_GC2111_R5(383, 0) = Convert.ToUInt16(frmEngine.udStartAttempts.Value * ParameterArray_GC2111_R5(383, 5))                     'COM118
            ' Engine tab. Start attempts (383) and the tick boxes are stored as shown, apart from
            ' each scaled threshold and time.
            ParameterArray_GC2111_R5(384, 0) = Convert.ToUInt16(frmEngine.chDisOil.CheckState)            'COM120
            ParameterArray_GC2111_R5(385, 0) = Convert.ToUInt16(frmEngine.udDisOilTh.Value * ParameterArray_GC2111_R5(385, 5)) 'COM121
            ParameterArray_GC2111_R5(386, 0) = Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState)               'COM148
            ParameterArray_GC2111_R5(387, 0) = Convert.ToUInt16(frmEngine.chPresMonStartSensor.CheckState)               'COM149
            ParameterArray_GC2111_R5(388, 0) = Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)                 'COM150
            ParameterArray_GC2111_R5(389, 0) = Convert.ToUInt16(frmEngine.udPresTranTime.Value * ParameterArray_GC2111_R5(389, 5))  'COM151
            ' The disconnect frequency and speed are each scaled by their own row's factor.
            ParameterArray_GC2111_R5(390, 0) = Convert.ToUInt16(frmEngine.udDisFreq.Value * ParameterArray_GC2111_R5(390, 5))                                              'COM122
            ParameterArray_GC2111_R5(391, 0) = Convert.ToUInt16(frmEngine.udDisSpeed.Value * ParameterArray_GC2111_R5(391, 5))                     'COM123
            ParameterArray_GC2111_R5(392, 0) = Convert.ToUInt16(frmEngine.cbChrgAltVolten.CheckState)                   'COM124
            ParameterArray_GC2111_R5(393, 0) = Convert.ToUInt16(frmEngine.udChrgAltVoltThresh.Value * ParameterArray_GC2111_R5(393, 5))            'COM125
            ' Speed source list position, followed by the scaled tooth count in row 395.
            ParameterArray_GC2111_R5(394, 0) = Convert.ToUInt16(frmEngine.cbEngineSpeed.SelectedIndex)
            ParameterArray_GC2111_R5(395, 0) = Convert.ToUInt16(frmEngine.udTeeth.Value * ParameterArray_GC2111_R5(395, 5))
            ParameterArray_GC2111_R5(396, 0) = Convert.ToUInt16(frmEngine.chUSShut.CheckState)
            ' Under-speed threshold and delay, followed by the over-speed threshold, delay and
            ' second limit, rows 397 to 401, each with its own factor.
            ParameterArray_GC2111_R5(397, 0) = Convert.ToUInt16(frmEngine.udUSShutTh.Value * ParameterArray_GC2111_R5(397, 5)) 'COM129
            ParameterArray_GC2111_R5(398, 0) = Convert.ToUInt16(frmEngine.udUSShutDelay.Value * ParameterArray_GC2111_R5(398, 5)) 'COM130
            ParameterArray_GC2111_R5(399, 0) = Convert.ToUInt16(frmEngine.udOSShutTh.Value * ParameterArray_GC2111_R5(399, 5)) 'COM131
            ParameterArray_GC2111_R5(400, 0) = Convert.ToUInt16(frmEngine.udOSShutDelay.Value * ParameterArray_GC2111_R5(400, 5))  'COM132
            ParameterArray_GC2111_R5(401, 0) = Convert.ToUInt16(frmEngine.udOvrSpdLmit2.Value * ParameterArray_GC2111_R5(401, 5))                     'COM126
            ' The low-battery and high-battery groups each use an action index, a scaled threshold
            ' and a scaled delay, rows 402 to 407.
            ParameterArray_GC2111_R5(402, 0) = Convert.ToUInt16(frmEngine.cbLowBatAction.SelectedIndex)
            ParameterArray_GC2111_R5(403, 0) = Convert.ToUInt16(frmEngine.udLowBatTh.Value * ParameterArray_GC2111_R5(403, 5))
            ParameterArray_GC2111_R5(404, 0) = Convert.ToUInt16(frmEngine.udLowBatDelay.Value * ParameterArray_GC2111_R5(404, 5)) 'COM146
            ParameterArray_GC2111_R5(405, 0) = Convert.ToUInt16(frmEngine.cbHighBatAction.SelectedIndex)
            ParameterArray_GC2111_R5(406, 0) = Convert.ToUInt16(frmEngine.udHighBatTh.Value * ParameterArray_GC2111_R5(406, 5))
            ParameterArray_GC2111_R5(407, 0) = Convert.ToUInt16(frmEngine.udHighBatDelay.Value * ParameterArray_GC2111_R5(407, 5))
            ' Read through CheckState, so the row stores 0, 1 or 2.
            ParameterArray_GC2111_R5(408, 0) = Convert.ToUInt16(frmEngine.cbBattCharg.CheckState)
            ' The charging-alternator group is an action index, a scaled fail threshold and a
            ' scaled delay, rows 409 to 411.
            ParameterArray_GC2111_R5(409, 0) = Convert.ToUInt16(frmEngine.cbCAAction.SelectedIndex)
            ParameterArray_GC2111_R5(410, 0) = Convert.ToUInt16(frmEngine.udCAFailTh.Value * ParameterArray_GC2111_R5(410, 5))
            ParameterArray_GC2111_R5(411, 0) = Convert.ToUInt16(frmEngine.udCADelay.Value * ParameterArray_GC2111_R5(411, 5))      'COM169
            ParameterArray_GC2111_R5(412, 0) = Convert.ToUInt16(frmEngine.chChargAlter.CheckState)                             'COM177
            ' Preheat time, enable and scaled temperature, rows 413 to 415.
            ParameterArray_GC2111_R5(413, 0) = Convert.ToUInt16(frmEngine.udPHTime.Value * ParameterArray_GC2111_R5(413, 5))                             'COM133
            ParameterArray_GC2111_R5(414, 0) = Convert.ToUInt16(frmEngine.chPHTempEn.CheckState)                  'COM134
            ParameterArray_GC2111_R5(415, 0) = Convert.ToUInt16(frmEngine.udPHTemp.Value * ParameterArray_GC2111_R5(415, 5))            'COM135
            ParameterArray_GC2111_R5(416, 0) = Convert.ToUInt16(frmEngine.chAmbienttemp.CheckState)               'COM119
            '**********************************************MAINTENANCE TAB **************************************************************
            ParameterArray_GC2111_R5(417, 0) = Convert.ToUInt16(frmMaintenance.cbMnanceAction.SelectedIndex)                                      'COM73
            ' The maintenance action (417) and scaled hours (418) come before the due date.
            ParameterArray_GC2111_R5(418, 0) = Convert.ToUInt16(frmMaintenance.udMnanceHrsValue.Value * ParameterArray_GC2111_R5(418, 5))        'COM74
            ' The due date is split into day, month and year rows, each multiplied by its own
            ' factor. The year row stays under the 65535 limit only while its factor is small
            ' enough; otherwise OverflowException makes the function return False.
            ParameterArray_GC2111_R5(419, 0) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Day * ParameterArray_GC2111_R5(419, 5))            'COM75
            ParameterArray_GC2111_R5(420, 0) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Month * ParameterArray_GC2111_R5(420, 5))       'COM76
            ParameterArray_GC2111_R5(421, 0) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Year * ParameterArray_GC2111_R5(421, 5))            'COM77
            'COM300               Smart Connect, Aux inputs extension()


            For AuxInputStringIndex = 0 To NumberOfAuxiliaryStings - 1
                ' Resets every slot to exactly 20 spaces before the names are written, so a
                ' shorter name does not leave characters of an earlier, longer one behind. Slots 0
                ' to 17 are written below, so NumberOfAuxiliaryStings must be at least 18 for all
                ' of them to start from blanks.
                Aux_Inputs_Strings(AuxInputStringIndex) = "                    "                               '20 spaces
            Next
            ' With a 20-space slot, Length / 2 is exactly 10. The / operator divides as floating
            ' point and the result is stored back into an Integer, so the next line gives
            ' SpaceIndex = 10 - 10 = 0.
            SpaceIndex = Aux_Inputs_Strings(0).ToString.Length / 2                 ''Spaces b4 and after name to make it cenetered in display
            SpaceIndex = 10 - SpaceIndex                                                                    '10 is total numbers of spaces available
            ' Remove deletes as many spaces as the name has characters, starting at SpaceIndex 0,
            ' and Insert puts the name in their place. The slot stays 20 characters long with the
            ' name at the left, so a 6-character name is followed by 14 spaces. A name longer than
            ' 20 characters makes Remove throw ArgumentOutOfRangeException, and the function
            ' returns False.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(SpaceIndex, DigitalInputs.tbDIAName.Text.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(SpaceIndex, DigitalInputs.tbDIAName.Text)

            SpaceIndex = Aux_Inputs_Strings(1).ToString.Length / 2                 ''Spaces b4 and after name to make it cenetered in display
            SpaceIndex = 10 - SpaceIndex                                                                    '10 is total numbers of spaces available
            ' Slot 1 follows the same steps as slot 0, using the second digital input's name.
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(SpaceIndex, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(SpaceIndex, DigitalInputs.tbDIBName.Text)

            SpaceIndex = Aux_Inputs_Strings(2).ToString.Length / 2                 ''Spaces b4 and after name to make it cenetered in display
            SpaceIndex = 10 - SpaceIndex                                                                    '10 is total numbers of spaces available
            ' Slots 0 to 8 take their names from DigitalInputs text boxes; an empty name leaves
            ' the slot as 20 spaces.
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(SpaceIndex, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(SpaceIndex, DigitalInputs.tbDICName.Text)

            SpaceIndex = Aux_Inputs_Strings(3).ToString.Length / 2                 ''Spaces b4 and after name to make it cenetered in display
            SpaceIndex = 10 - SpaceIndex                                                                    '10 is total numbers of spaces available
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(SpaceIndex, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(SpaceIndex, DigitalInputs.tbDIDName.Text)

            SpaceIndex = Aux_Inputs_Strings(4).ToString.Length / 2                 ''Spaces b4 and after name to make it cenetered in display
            SpaceIndex = 10 - SpaceIndex                                                                    '10 is total numbers of spaces available
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(SpaceIndex, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(SpaceIndex, DigitalInputs.tbDIEName.Text)

            SpaceIndex = Aux_Inputs_Strings(5).ToString.Length / 2                 ''Spaces b4 and after name to make it cenetered in display
            SpaceIndex = 10 - SpaceIndex                                                                    '10 is total numbers of spaces available
            ' Each slot goes through the same Length, SpaceIndex, Remove and Insert steps, so each
            ' one always ends up 20 characters long.
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(SpaceIndex, DigitalInputs.tbDI2FName.Text.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(SpaceIndex, DigitalInputs.tbDI2FName.Text)

            SpaceIndex = Aux_Inputs_Strings(6).ToString.Length / 2                 ''Spaces b4 and after name to make it cenetered in display
            SpaceIndex = 10 - SpaceIndex                                                                    '10 is total numbers of spaces available
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(SpaceIndex, DigitalInputs.tbDI2GName.Text.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(SpaceIndex, DigitalInputs.tbDI2GName.Text)

            SpaceIndex = Aux_Inputs_Strings(7).ToString.Length / 2                 ''Spaces b4 and after name to make it cenetered in display
            SpaceIndex = 10 - SpaceIndex                                                                    '10 is total numbers of spaces available
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(SpaceIndex, DigitalInputs.tbDI2HName.Text.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(SpaceIndex, DigitalInputs.tbDI2HName.Text)

            SpaceIndex = Aux_Inputs_Strings(8).ToString.Length / 2                 ''Spaces b4 and after name to make it cenetered in display
            SpaceIndex = 10 - SpaceIndex                                                                    '10 is total numbers of spaces available
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(SpaceIndex, DigitalInputs.tbDI2IName.Text.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(SpaceIndex, DigitalInputs.tbDI2IName.Text)

            SpaceIndex = Aux_Inputs_Strings(9).ToString.Length / 2                 ''Spaces b4 and after name to make it cenetered in display
            SpaceIndex = 10 - SpaceIndex                                                                    '10 is total numbers of spaces available
            ' Slots 9 to 15 take their names from InputSensorCalib text boxes rather than
            ' DigitalInputs.
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(SpaceIndex, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(SpaceIndex, InputSensorCalib.tbDIFName.Text)

            SpaceIndex = Aux_Inputs_Strings(10).ToString.Length / 2                 ''Spaces b4 and after name to make it cenetered in display
            SpaceIndex = 10 - SpaceIndex                                                                    '10 is total numbers of spaces available
            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).ToString.Remove(SpaceIndex, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).ToString.Insert(SpaceIndex, InputSensorCalib.tbDIHName.Text)

            SpaceIndex = Aux_Inputs_Strings(11).ToString.Length / 2                 ''Spaces b4 and after name to make it cenetered in display
            SpaceIndex = 10 - SpaceIndex                                                                    '10 is total numbers of spaces available
            ' The name placed in slot 11 comes from the engine-temperature digital input's text
            ' box.
            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).ToString.Remove(SpaceIndex, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).ToString.Insert(SpaceIndex, InputSensorCalib.tbEngTempDIName.Text)

            SpaceIndex = Aux_Inputs_Strings(12).ToString.Length / 2                 ''Spaces b4 and after name to make it cenetered in display
            SpaceIndex = 10 - SpaceIndex                                                                    '10 is total numbers of spaces available
            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).ToString.Remove(SpaceIndex, InputSensorCalib.tbDIMName.Text.Length)
            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).ToString.Insert(SpaceIndex, InputSensorCalib.tbDIMName.Text)

            SpaceIndex = Aux_Inputs_Strings(13).ToString.Length / 2                 ''Spaces b4 and after name to make it cenetered in display
            SpaceIndex = 10 - SpaceIndex                                                                    '10 is total numbers of spaces available
            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).ToString.Remove(SpaceIndex, InputSensorCalib.tbDINName.Text.Length)
            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).ToString.Insert(SpaceIndex, InputSensorCalib.tbDINName.Text)

            SpaceIndex = Aux_Inputs_Strings(14).ToString.Length / 2                 ''Spaces b4 and after name to make it cenetered in display
            SpaceIndex = 10 - SpaceIndex                                                                    '10 is total numbers of spaces available
            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).ToString.Remove(SpaceIndex, InputSensorCalib.tbDIOName.Text.Length)
            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).ToString.Insert(SpaceIndex, InputSensorCalib.tbDIOName.Text)

            SpaceIndex = Aux_Inputs_Strings(15).ToString.Length / 2                 ''Spaces b4 and after name to make it cenetered in display
            SpaceIndex = 10 - SpaceIndex                                                                    '10 is total numbers of spaces available
            ' Slot 15 takes the S4 digital input's name, the last of the input names.
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).ToString.Remove(SpaceIndex, InputSensorCalib.tbS4DigitalInputName.Text.Length)
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).ToString.Insert(SpaceIndex, InputSensorCalib.tbS4DigitalInputName.Text)


            'S2 Auxiliary sensor name

            SpaceIndex = Aux_Inputs_Strings(16).ToString.Length / 2                'Spaces b4 and after name to make it cenetered in display
            SpaceIndex = 10 - SpaceIndex                                                                    '10 is total numbers of spaces available
            ' Slot 16 holds the S2 auxiliary sensor name and follows the same 20-character rule.
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).ToString.Remove(SpaceIndex, InputSensorCalib.tbS2AuxName.Text.Length)
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).ToString.Insert(SpaceIndex, InputSensorCalib.tbS2AuxName.Text)

            ' Save Profile ID in EEPROM start
            SpaceIndex = Aux_Inputs_Strings(17).ToString.Length / 2                 ''Spaces b4 and after name to make it cenetered in display
            SpaceIndex = 10 - SpaceIndex                                                                    '10 is total numbers of spaces available
            ' Slot 17 holds the profile ID text from frmModule, padded the same way. Like the
            ' names, it must be 20 characters or fewer, or the function returns False.
            Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).ToString.Remove(SpaceIndex, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).ToString.Insert(SpaceIndex, frmModule.tbProfileId.Text)


            ' Reached only when every conversion, parse and string edit above has succeeded.
            Return True
        Catch ex As Exception
            ' Any exception ends up here and is discarded, so the caller learns only that some
            ' field failed, not which one. Rows and slots written before the failure keep their
            ' new values.
            Return False
        End Try
    End Function
    
End Module
