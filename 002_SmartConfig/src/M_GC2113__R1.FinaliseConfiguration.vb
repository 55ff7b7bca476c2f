' Copies every setting shown on the configuration forms into column 0 of the shared
' ParameterArray_GC2113_R1 table, and builds fixed-width name strings in Aux_Inputs_Strings.
' FinaliseConfiguration_GC2113_R1 reads the forms page by page: module, digital inputs, sensor
' calibration, outputs, timers, generator, mains, engine with maintenance, and finally the
' strings. Each numeric field is multiplied by the scale factor already held in column 5 of its
' own row, so column 5 must be filled before this runs. Combo boxes give their selected index, or
' for sources and output polarities an integer that GetIntegerFromString derives from the item
' text. Check boxes give their CheckState. The function returns True when every step succeeds and
' False as soon as any conversion, parse or string operation throws, leaving rows already written
' with their new values.
Partial Module M_GC2113__R1

#Region "FinaliseConfiguration"
    ''' <summary>
    ''' Returns True only when control reaches the end of the Try block. The single Catch turns any
    ''' exception into False without logging or undoing anything, so after a False result the table
    ''' and the strings hold a mix of values from this call and from earlier ones.
    ''' </summary>
    Public Function FinaliseConfiguration_GC2113_R1() As Boolean
        Try

            '---------------------------------------MAIN PAGE------------------------------------------------------------------------
            ParameterArray_GC2113_R1(0, 0) = 1 'Unit Type Identification
            ' Combo boxes stored by SelectedIndex record a position in the list, so reordering the
            ' items on a form changes the stored code. An empty selection gives -1, which
            ' Convert.ToUInt16 rejects with an OverflowException; that ends the function with
            ' False.
            ParameterArray_GC2113_R1(1, 0) = Convert.ToUInt16(frmModule.cbPowerOnMode.SelectedIndex)
            ' CheckState converts through its enum value: an unchecked box stores 0, a checked box
            ' 1 and an indeterminate three-state box 2.
            ParameterArray_GC2113_R1(2, 0) = Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)
            ParameterArray_GC2113_R1(3, 0) = Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState)
            ' Contrast is converted with ToInt16 rather than ToUInt16, so the up-down value may be
            ' negative but must stay between -32768 and 32767. A fractional value is rounded to
            ' the nearest whole number, with exact halves going to the even neighbour.
            ParameterArray_GC2113_R1(4, 0) = Convert.ToInt16(frmModule.udContrast.Value)
            ParameterArray_GC2113_R1(5, 0) = Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)
            ParameterArray_GC2113_R1(6, 0) = Convert.ToUInt16(frmModule.cbCommMode.SelectedIndex)
            ' The slave address is stored as entered, with no column 5 factor, and uses the signed
            ' 16-bit range like the contrast row.
            ParameterArray_GC2113_R1(7, 0) = Convert.ToInt16(frmModule.udMBSlave.Value)
            ParameterArray_GC2113_R1(8, 0) = Convert.ToUInt16(frmModule.cbMBBaudrate.SelectedIndex)
            ParameterArray_GC2113_R1(9, 0) = Convert.ToUInt16(frmModule.cbParityBit.SelectedIndex)
            ' Each flag, index and scaled value has its own row, so the stored meaning of a row
            ' depends only on its index, not on the order of these statements.
            ParameterArray_GC2113_R1(10, 0) = Convert.ToUInt16(frmModule.chCANJ1939.CheckState)
            ParameterArray_GC2113_R1(11, 0) = Convert.ToUInt16(frmModule.cbAmberAction.SelectedIndex)
            ParameterArray_GC2113_R1(12, 0) = Convert.ToUInt16(frmModule.cbAmberActiv.SelectedIndex)
            ' The delay is multiplied by the factor in column 5 of the same row before conversion.
            ' This turns the displayed unit into the integer unit kept in column 0: with 10 in
            ' (13, 5), an entry of 2.5 stores 25. A product above 65535 or below 0 throws, and the
            ' function returns False.
            ParameterArray_GC2113_R1(13, 0) = Convert.ToUInt16(frmModule.udAmberDelay.Value * ParameterArray_GC2113_R1(13, 5))
            ParameterArray_GC2113_R1(14, 0) = Convert.ToUInt16(frmModule.cbRedAction.SelectedIndex)
            ParameterArray_GC2113_R1(15, 0) = Convert.ToUInt16(frmModule.cbRedActiv.SelectedIndex)
            ' Same pattern as the amber delay. Red, malfunction and protection each use three rows
            ' in the order action, activation, delay: 14 to 16, 17 to 19 and 20 to 22.
            ParameterArray_GC2113_R1(16, 0) = Convert.ToUInt16(frmModule.udRedDelay.Value * ParameterArray_GC2113_R1(16, 5))
            ParameterArray_GC2113_R1(17, 0) = Convert.ToUInt16(frmModule.cbMalfunAction.SelectedIndex)
            ParameterArray_GC2113_R1(18, 0) = Convert.ToUInt16(frmModule.cbMalfunActiv.SelectedIndex)
            ParameterArray_GC2113_R1(19, 0) = Convert.ToUInt16(frmModule.udMalfunDelay.Value * ParameterArray_GC2113_R1(19, 5))
            ParameterArray_GC2113_R1(20, 0) = Convert.ToUInt16(frmModule.cbProAction.SelectedIndex)
            ParameterArray_GC2113_R1(21, 0) = Convert.ToUInt16(frmModule.cbProActiv.SelectedIndex)
            ParameterArray_GC2113_R1(22, 0) = Convert.ToUInt16(frmModule.udProDelay.Value * ParameterArray_GC2113_R1(22, 5))
            ParameterArray_GC2113_R1(23, 0) = Convert.ToUInt16(frmModule.chBtsEn.CheckState)
            ' The threshold and the two durations that follow are written whether or not the
            ' enable box in row 23 is checked, so disabled features still carry their last
            ' displayed values.
            ParameterArray_GC2113_R1(24, 0) = Convert.ToUInt16(frmModule.udBtsTh.Value * ParameterArray_GC2113_R1(24, 5))
            ParameterArray_GC2113_R1(25, 0) = Convert.ToUInt16(frmModule.udBtsDelay.Value * ParameterArray_GC2113_R1(25, 5))
            ParameterArray_GC2113_R1(26, 0) = Convert.ToUInt16(frmModule.udBtsDGDuratn.Value * ParameterArray_GC2113_R1(26, 5))
            ' CheckState is read here, so this row stores 0, 1 or 2 like the other check boxes.
            ParameterArray_GC2113_R1(27, 0) = Convert.ToUInt16(frmModule.cbCyclicDGMode.CheckState)
            ' The cyclic off and on durations use ToInt16, so their scaled values must stay within
            ' -32768 to 32767, about half the positive range of the UInt16 rows.
            ParameterArray_GC2113_R1(28, 0) = Convert.ToInt16(frmModule.udCyclicDGModeOff.Value * ParameterArray_GC2113_R1(28, 5))
            ParameterArray_GC2113_R1(29, 0) = Convert.ToInt16(frmModule.udCyclicDGModeOn.Value * ParameterArray_GC2113_R1(29, 5))
            ' The picker's time of day is packed as hours times 100 plus minutes: 22:30 gives 2230
            ' and midnight gives 0. The result never exceeds 2359, so it fits row 31. The date
            ' part of the picker is ignored.
            NightModeStartTime = (frmModule.dpNIghtModeStartTime.Value.Hour * 100) + (frmModule.dpNIghtModeStartTime.Value.Minute)
            ParameterArray_GC2113_R1(30, 0) = Convert.ToUInt16(frmModule.chNightModeEnable.CheckState)
            ParameterArray_GC2113_R1(31, 0) = Convert.ToUInt16(NightModeStartTime)
            ' The off duration is also stored signed, scaled by the factor in row 32's column 5.
            ParameterArray_GC2113_R1(32, 0) = Convert.ToInt16(frmModule.udNIghtModeOffDuration.Value * ParameterArray_GC2113_R1(32, 5))

            '------------------------------------DIGITAL INPUT------------------------------------------------------------------------------
            ParameterArray_GC2113_R1(33, 0) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 30)
            ' Each digital input uses five consecutive rows in the order source, polarity, action,
            ' activation, delay. Input A fills rows 33 to 37, and each later input starts five
            ' rows on, up to rows 73 to 77 for the ninth. Polarity, action and activation are
            ' stored as list positions.
            ParameterArray_GC2113_R1(34, 0) = Convert.ToUInt16(DigitalInputs.cbDIAPolarity.SelectedIndex)
            ParameterArray_GC2113_R1(35, 0) = Convert.ToUInt16(DigitalInputs.cbDIAAction.SelectedIndex)
            ParameterArray_GC2113_R1(36, 0) = Convert.ToUInt16(DigitalInputs.cbDIAActiv.SelectedIndex)
            ' Only the delay of each input is scaled, by the factor in its own row's column 5.
            ParameterArray_GC2113_R1(37, 0) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * ParameterArray_GC2113_R1(37, 5))
            ' Sources are passed to GetIntegerFromString as item text together with 30, and its
            ' result is stored directly with no column 5 factor. If no item is selected,
            ' SelectedItem is Nothing, so calling ToString on it throws and the function returns
            ' False.
            ParameterArray_GC2113_R1(38, 0) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 30)
            ParameterArray_GC2113_R1(39, 0) = Convert.ToUInt16(DigitalInputs.cbDIBPolarity.SelectedIndex)
            ParameterArray_GC2113_R1(40, 0) = Convert.ToUInt16(DigitalInputs.cbDIBAction.SelectedIndex)
            ParameterArray_GC2113_R1(41, 0) = Convert.ToUInt16(DigitalInputs.cbDIBActiv.SelectedIndex)
            ParameterArray_GC2113_R1(42, 0) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * ParameterArray_GC2113_R1(42, 5))
            ' Inputs C to E follow the same five-row layout as A and B: rows 43 to 47, 48 to 52
            ' and 53 to 57.
            ParameterArray_GC2113_R1(43, 0) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 30)
            ParameterArray_GC2113_R1(44, 0) = Convert.ToUInt16(DigitalInputs.cbDICPolarity.SelectedIndex)
            ParameterArray_GC2113_R1(45, 0) = Convert.ToUInt16(DigitalInputs.cbDICAction.SelectedIndex)
            ParameterArray_GC2113_R1(46, 0) = Convert.ToUInt16(DigitalInputs.cbDICActiv.SelectedIndex)
            ParameterArray_GC2113_R1(47, 0) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * ParameterArray_GC2113_R1(47, 5))
            ParameterArray_GC2113_R1(48, 0) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 30)
            ParameterArray_GC2113_R1(49, 0) = Convert.ToUInt16(DigitalInputs.cbDIDPolarity.SelectedIndex)
            ParameterArray_GC2113_R1(50, 0) = Convert.ToUInt16(DigitalInputs.cbDIDAction.SelectedIndex)
            ParameterArray_GC2113_R1(51, 0) = Convert.ToUInt16(DigitalInputs.cbDIDActiv.SelectedIndex)
            ParameterArray_GC2113_R1(52, 0) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * ParameterArray_GC2113_R1(52, 5))
            ParameterArray_GC2113_R1(53, 0) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 30)
            ParameterArray_GC2113_R1(54, 0) = Convert.ToUInt16(DigitalInputs.cbDIEPolarity.SelectedIndex)
            ParameterArray_GC2113_R1(55, 0) = Convert.ToUInt16(DigitalInputs.cbDIEAction.SelectedIndex)
            ParameterArray_GC2113_R1(56, 0) = Convert.ToUInt16(DigitalInputs.cbDIEActiv.SelectedIndex)
            ParameterArray_GC2113_R1(57, 0) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * ParameterArray_GC2113_R1(57, 5))
            ' The remaining four inputs, read from the controls named with the 2F to 2I prefixes,
            ' continue the layout at rows 58, 63, 68 and 73 without any gap after row 57.
            ParameterArray_GC2113_R1(58, 0) = GetIntegerFromString(DigitalInputs.cbDI2FSource.SelectedItem.ToString, 30)
            ParameterArray_GC2113_R1(59, 0) = Convert.ToUInt16(DigitalInputs.cbDI2FPolarity.SelectedIndex)
            ParameterArray_GC2113_R1(60, 0) = Convert.ToUInt16(DigitalInputs.cbDI2FAction.SelectedIndex)
            ParameterArray_GC2113_R1(61, 0) = Convert.ToUInt16(DigitalInputs.cbDI2FActiv.SelectedIndex)
            ParameterArray_GC2113_R1(62, 0) = Convert.ToUInt16(DigitalInputs.udDI2FDelay.Value * ParameterArray_GC2113_R1(62, 5))
            ParameterArray_GC2113_R1(63, 0) = GetIntegerFromString(DigitalInputs.cbDI2GSource.SelectedItem.ToString, 30)
            ParameterArray_GC2113_R1(64, 0) = Convert.ToUInt16(DigitalInputs.cbDI2GPolarity.SelectedIndex)
            ParameterArray_GC2113_R1(65, 0) = Convert.ToUInt16(DigitalInputs.cbDI2GAction.SelectedIndex)
            ParameterArray_GC2113_R1(66, 0) = Convert.ToUInt16(DigitalInputs.cbDI2GActiv.SelectedIndex)
            ParameterArray_GC2113_R1(67, 0) = Convert.ToUInt16(DigitalInputs.udDI2GDelay.Value * ParameterArray_GC2113_R1(67, 5))
            ParameterArray_GC2113_R1(68, 0) = GetIntegerFromString(DigitalInputs.cbDI2HSource.SelectedItem.ToString, 30)
            ParameterArray_GC2113_R1(69, 0) = Convert.ToUInt16(DigitalInputs.cbDI2HPolarity.SelectedIndex)
            ParameterArray_GC2113_R1(70, 0) = Convert.ToUInt16(DigitalInputs.cbDI2HAction.SelectedIndex)
            ParameterArray_GC2113_R1(71, 0) = Convert.ToUInt16(DigitalInputs.cbDI2HActiv.SelectedIndex)
            ParameterArray_GC2113_R1(72, 0) = Convert.ToUInt16(DigitalInputs.udDI2HDelay.Value * ParameterArray_GC2113_R1(72, 5))
            ParameterArray_GC2113_R1(73, 0) = GetIntegerFromString(DigitalInputs.cbDI2ISource.SelectedItem.ToString, 30)
            ParameterArray_GC2113_R1(74, 0) = Convert.ToUInt16(DigitalInputs.cbDI2IPolarity.SelectedIndex)
            ParameterArray_GC2113_R1(75, 0) = Convert.ToUInt16(DigitalInputs.cbDI2IAction.SelectedIndex)
            ParameterArray_GC2113_R1(76, 0) = Convert.ToUInt16(DigitalInputs.cbDI2IActiv.SelectedIndex)
            ParameterArray_GC2113_R1(77, 0) = Convert.ToUInt16(DigitalInputs.udDI2IDelay.Value * ParameterArray_GC2113_R1(77, 5))

            '---------------------------------------SENSOR CALIBRATION------------------------------------------------------------------------
            'Resistive Low Oil Pressure
            ParameterArray_GC2113_R1(79, 0) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 30)
            ' Each sensor's switch-style settings occupy five rows (source, polarity, action,
            ' activation, delay) inside that sensor's own row range: 79–83, 110–114, 145–149,
            ' 174–178, 205–209, 235–239 and 266–270. The analog settings for the same sensors are
            ' written further down into the neighbouring rows, so the order of these groups in the
            ' code does not change the result.
            ParameterArray_GC2113_R1(80, 0) = Convert.ToUInt16(InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex)
            ParameterArray_GC2113_R1(81, 0) = Convert.ToUInt16(InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex)
            ParameterArray_GC2113_R1(82, 0) = Convert.ToUInt16(InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex)
            ' Scaled by the factor in row 83, as for the digital input delays.
            ParameterArray_GC2113_R1(83, 0) = Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * ParameterArray_GC2113_R1(83, 5))
            'High Engine Temperature
            ParameterArray_GC2113_R1(110, 0) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 30)
            ' The source again goes through GetIntegerFromString with 30, so every source row in
            ' this document except the outputs uses the same second argument.
            ParameterArray_GC2113_R1(111, 0) = Convert.ToUInt16(InputSensorCalib.cbDIHPolarity.SelectedIndex)
            ParameterArray_GC2113_R1(112, 0) = Convert.ToUInt16(InputSensorCalib.cbDIHAction.SelectedIndex)
            ParameterArray_GC2113_R1(113, 0) = Convert.ToUInt16(InputSensorCalib.cbDIHActiv.SelectedIndex)
            ParameterArray_GC2113_R1(114, 0) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * ParameterArray_GC2113_R1(114, 5))
            'Engine Temperature
            ParameterArray_GC2113_R1(145, 0) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 30)
            ParameterArray_GC2113_R1(146, 0) = Convert.ToUInt16(InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex)
            ParameterArray_GC2113_R1(147, 0) = Convert.ToUInt16(InputSensorCalib.cbEngineTempDIAction.SelectedIndex)
            ParameterArray_GC2113_R1(148, 0) = Convert.ToUInt16(InputSensorCalib.cbEngineTempDIActivation.SelectedIndex)
            ' Row 149 completes the five-row group for this sensor. Rows 144 and 150 to 152 around
            ' it are filled later in the analog part.
            ParameterArray_GC2113_R1(149, 0) = Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * ParameterArray_GC2113_R1(149, 5))
            'Analog Media Switch 2
            ParameterArray_GC2113_R1(174, 0) = GetIntegerFromString(InputSensorCalib.cbDIMSource.SelectedItem.ToString, 30)
            ParameterArray_GC2113_R1(175, 0) = Convert.ToUInt16(InputSensorCalib.cbDIMPolarity.SelectedIndex)
            ParameterArray_GC2113_R1(176, 0) = Convert.ToUInt16(InputSensorCalib.cbDIMAction.SelectedIndex)
            ParameterArray_GC2113_R1(177, 0) = Convert.ToUInt16(InputSensorCalib.cbDIMActiv.SelectedIndex)
            ' This group sits between row 173 and the sensor 1 threshold rows 179 to 183 written
            ' below.
            ParameterArray_GC2113_R1(178, 0) = Convert.ToUInt16(InputSensorCalib.udDIMDelay.Value * ParameterArray_GC2113_R1(178, 5))
            'Analog Media Switch 3
            ParameterArray_GC2113_R1(205, 0) = GetIntegerFromString(InputSensorCalib.cbDINSource.SelectedItem.ToString, 30)
            ParameterArray_GC2113_R1(206, 0) = Convert.ToUInt16(InputSensorCalib.cbDINPolarity.SelectedIndex)
            ParameterArray_GC2113_R1(207, 0) = Convert.ToUInt16(InputSensorCalib.cbDINAction.SelectedIndex)
            ParameterArray_GC2113_R1(208, 0) = Convert.ToUInt16(InputSensorCalib.cbDINActiv.SelectedIndex)
            ' Rows 205 to 209 lie between the sensor 2 selection in row 204 and its action and
            ' threshold rows 210 to 213.
            ParameterArray_GC2113_R1(209, 0) = Convert.ToUInt16(InputSensorCalib.udDINDelay.Value * ParameterArray_GC2113_R1(209, 5))
            'Analog Media Switch 4
            ParameterArray_GC2113_R1(235, 0) = GetIntegerFromString(InputSensorCalib.cbDIOSource.SelectedItem.ToString, 30)
            ParameterArray_GC2113_R1(236, 0) = Convert.ToUInt16(InputSensorCalib.cbDIOPolarity.SelectedIndex)
            ParameterArray_GC2113_R1(237, 0) = Convert.ToUInt16(InputSensorCalib.cbDIOAction.SelectedIndex)
            ParameterArray_GC2113_R1(238, 0) = Convert.ToUInt16(InputSensorCalib.cbDIOActivation.SelectedIndex)
            ' Rows 235 to 239 lie between row 234 and rows 240 to 244 of the current low oil
            ' pressure block.
            ParameterArray_GC2113_R1(239, 0) = Convert.ToUInt16(InputSensorCalib.udDIODelay.Value * ParameterArray_GC2113_R1(239, 5))
            ' These rows belong to the same range as the Analogue Sensor 4 rows 265 and 271 to 286
            ' written below.
            ParameterArray_GC2113_R1(266, 0) = GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString, 30)
            ParameterArray_GC2113_R1(267, 0) = Convert.ToUInt16(InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex)
            ParameterArray_GC2113_R1(268, 0) = Convert.ToUInt16(InputSensorCalib.cbS4DigitalInputAction.SelectedIndex)
            ParameterArray_GC2113_R1(269, 0) = Convert.ToUInt16(InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex)
            ParameterArray_GC2113_R1(270, 0) = Convert.ToUInt16(InputSensorCalib.udS4DigitalInputDelay.Value * ParameterArray_GC2113_R1(270, 5))
            'RESISTIVE LOW OIL PRESSURE
            ParameterArray_GC2113_R1(78, 0) = Convert.ToUInt16(InputSensorCalib.cbAnalogLOPResSource.SelectedIndex)
            ' Row 78 (line above) and rows 84 to 88 surround the five rows 79 to 83 written
            ' earlier. This sensor's calibration points fill rows 89 to 108 in the loop further
            ' down.
            ParameterArray_GC2113_R1(84, 0) = Convert.ToUInt16(InputSensorCalib.chLOPShutDownEnable.CheckState)
            ParameterArray_GC2113_R1(85, 0) = Convert.ToUInt16(InputSensorCalib.udLOPShutDownThreshold.Value * ParameterArray_GC2113_R1(85, 5))
            ParameterArray_GC2113_R1(86, 0) = Convert.ToUInt16(InputSensorCalib.chLOPLevelWarningEnable.CheckState)
            ' Shutdown and warning thresholds are both scaled by their own rows' factors. No check
            ' here enforces any ordering between them.
            ParameterArray_GC2113_R1(87, 0) = Convert.ToUInt16(InputSensorCalib.udLOPWarningThreshold.Value * ParameterArray_GC2113_R1(87, 5))
            ParameterArray_GC2113_R1(88, 0) = Convert.ToUInt16(InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex)
            'Fuel LEVEL
            ParameterArray_GC2113_R1(109, 0) = Convert.ToUInt16(InputSensorCalib.cbAnalogFLSSource.SelectedIndex)
            ' The fuel block spans row 109, rows 115 to 123 and curve rows 124 to 143, with the
            ' switch rows 110 to 114 in between.
            ParameterArray_GC2113_R1(115, 0) = Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState)
            ParameterArray_GC2113_R1(116, 0) = Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * ParameterArray_GC2113_R1(116, 5))
            ParameterArray_GC2113_R1(117, 0) = Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState)
            ParameterArray_GC2113_R1(118, 0) = Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * ParameterArray_GC2113_R1(118, 5))
            ' Tank capacity, theft threshold and consumption are each scaled by their own row's
            ' column 5 factor before conversion.
            ParameterArray_GC2113_R1(119, 0) = Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * ParameterArray_GC2113_R1(119, 5))
            ParameterArray_GC2113_R1(120, 0) = Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState)
            ParameterArray_GC2113_R1(121, 0) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * ParameterArray_GC2113_R1(121, 5))
            ParameterArray_GC2113_R1(122, 0) = Convert.ToUInt16(InputSensorCalib.udFuelConsumptn.Value * ParameterArray_GC2113_R1(122, 5))
            ' Row 123 is set to 1 regardless of any control, as is row 278 for sensor 4 below.
            ParameterArray_GC2113_R1(123, 0) = 1
            'Engine Temperature
            ParameterArray_GC2113_R1(144, 0) = Convert.ToUInt16(InputSensorCalib.cbAnalogHwtSource.SelectedIndex)
            ' Engine temperature uses row 144 and rows 150 to 152 here, the switch rows 145 to 149
            ' above, and curve rows 153 to 172.
            ParameterArray_GC2113_R1(150, 0) = Convert.ToUInt16(InputSensorCalib.cbTempAction.SelectedIndex)
            ParameterArray_GC2113_R1(151, 0) = Convert.ToUInt16(InputSensorCalib.udTempThres.Value * ParameterArray_GC2113_R1(151, 5))
            ParameterArray_GC2113_R1(152, 0) = Convert.ToUInt16(InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState)
            ' The sensor 1 selection is in row 173 and its thresholds and timing in rows 179 to
            ' 183, on either side of its switch rows 174 to 178. Its curve points fill rows 184 to
            ' 203.
            ParameterArray_GC2113_R1(173, 0) = Convert.ToUInt16(InputSensorCalib.cbS1SensorSelection.SelectedIndex)
            ParameterArray_GC2113_R1(179, 0) = Convert.ToUInt16(InputSensorCalib.udS1ShelterHighThreshold.Value * ParameterArray_GC2113_R1(179, 5))
            ' High and low thresholds are scaled independently. Nothing here checks that the low
            ' value is below the high one.
            ParameterArray_GC2113_R1(180, 0) = Convert.ToUInt16(InputSensorCalib.udS1ShelterLowThreshold.Value * ParameterArray_GC2113_R1(180, 5))
            ParameterArray_GC2113_R1(181, 0) = Convert.ToUInt16(InputSensorCalib.udS1ShelterMonitoringDelay.Value * ParameterArray_GC2113_R1(181, 5))
            ParameterArray_GC2113_R1(182, 0) = Convert.ToUInt16(InputSensorCalib.udS1ShelterDGRunDuration.Value * ParameterArray_GC2113_R1(182, 5))
            ParameterArray_GC2113_R1(183, 0) = Convert.ToUInt16(InputSensorCalib.chS1ShelterNotification.CheckState)
            ' Sensor 2 follows the same arrangement: selection in row 204, switch rows 205 to 209,
            ' settings in 210 to 213 and curve points in 214 to 233.
            ParameterArray_GC2113_R1(204, 0) = Convert.ToUInt16(InputSensorCalib.cbS2SensorSelection.SelectedIndex)
            ParameterArray_GC2113_R1(210, 0) = Convert.ToUInt16(InputSensorCalib.cbS2Action.SelectedIndex)
            ParameterArray_GC2113_R1(211, 0) = Convert.ToUInt16(InputSensorCalib.udS2Threshold.Value * ParameterArray_GC2113_R1(211, 5))
            ParameterArray_GC2113_R1(212, 0) = Convert.ToUInt16(InputSensorCalib.cbS2ThresholdType.SelectedIndex)
            ParameterArray_GC2113_R1(213, 0) = Convert.ToUInt16(InputSensorCalib.chS2CktAlarm.CheckState)

            'Current Low Oil Pressure Parameters
            ParameterArray_GC2113_R1(234, 0) = Convert.ToUInt16(InputSensorCalib.cbLOPCurrSelectn.SelectedIndex)
            ParameterArray_GC2113_R1(240, 0) = Convert.ToUInt16(InputSensorCalib.chLOPCurShtEn.CheckState)
            ' The current-based oil pressure block uses rows 234 and 240 to 244, with its curve in
            ' 245 to 264.
            ParameterArray_GC2113_R1(241, 0) = Convert.ToUInt16(InputSensorCalib.udLOPCurShtThresh.Value * ParameterArray_GC2113_R1(241, 5))
            ParameterArray_GC2113_R1(242, 0) = Convert.ToUInt16(InputSensorCalib.chLOPCurWarnEn.CheckState)
            ParameterArray_GC2113_R1(243, 0) = Convert.ToUInt16(InputSensorCalib.udLOPCurWarnThresh.Value * ParameterArray_GC2113_R1(243, 5))
            ParameterArray_GC2113_R1(244, 0) = Convert.ToUInt16(InputSensorCalib.cbS3CircuitFaultAction.SelectedIndex)
            'Analogue Sensor 4
            ParameterArray_GC2113_R1(265, 0) = Convert.ToUInt16(InputSensorCalib.cbS4SensorSelection.SelectedIndex)
            ' Sensor 4 settings run from row 271 to 286 after the selection in row 265. The
            ' voltage thresholds, sensor voltage limits and tank dimensions are each scaled by
            ' their own row's factor.
            ParameterArray_GC2113_R1(271, 0) = Convert.ToUInt16(InputSensorCalib.chS4FuelVoltShut.CheckState)
            ParameterArray_GC2113_R1(272, 0) = Convert.ToUInt16(InputSensorCalib.udS4FuelVoltShutThre.Value * ParameterArray_GC2113_R1(272, 5))
            ParameterArray_GC2113_R1(273, 0) = Convert.ToUInt16(InputSensorCalib.chS4FuelVoltNoti.CheckState)
            ParameterArray_GC2113_R1(274, 0) = Convert.ToUInt16(InputSensorCalib.udS4FuelVoltNotiThre.Value * ParameterArray_GC2113_R1(274, 5))
            ParameterArray_GC2113_R1(275, 0) = Convert.ToUInt16(InputSensorCalib.chS4FuelVoltWar.CheckState)
            ParameterArray_GC2113_R1(276, 0) = Convert.ToUInt16(InputSensorCalib.udS4FuelVoltWarThre.Value * ParameterArray_GC2113_R1(276, 5))
            ParameterArray_GC2113_R1(277, 0) = Convert.ToUInt16(InputSensorCalib.udS4FuelVoltConsum.Value * ParameterArray_GC2113_R1(277, 5))
            ParameterArray_GC2113_R1(278, 0) = 1
            ' The low and high sensor voltages go through the same scale-then-round conversion, so
            ' values that differ by less than one step of the factor can store the same integer.
            ParameterArray_GC2113_R1(279, 0) = Convert.ToUInt16(InputSensorCalib.udS4_SenLowVolt.Value * ParameterArray_GC2113_R1(279, 5))
            ParameterArray_GC2113_R1(280, 0) = Convert.ToUInt16(InputSensorCalib.udS4_SenHighVolt.Value * ParameterArray_GC2113_R1(280, 5))
            ' The tank type is taken from a check box, so it stores 0, 1 or 2. The two length and
            ' height pairs that follow are written regardless of that choice.
            ParameterArray_GC2113_R1(281, 0) = Convert.ToUInt16(InputSensorCalib.chS4_TankTyp.CheckState)
            ParameterArray_GC2113_R1(282, 0) = Convert.ToUInt16(InputSensorCalib.udS4_TankWidth.Value * ParameterArray_GC2113_R1(282, 5))
            ParameterArray_GC2113_R1(283, 0) = Convert.ToUInt16(InputSensorCalib.udS4_TankLen1.Value * ParameterArray_GC2113_R1(283, 5))
            ParameterArray_GC2113_R1(284, 0) = Convert.ToUInt16(InputSensorCalib.udS4_TankHeight1.Value * ParameterArray_GC2113_R1(284, 5))
            ParameterArray_GC2113_R1(285, 0) = Convert.ToUInt16(InputSensorCalib.udS4_TankLen2.Value * ParameterArray_GC2113_R1(285, 5))
            ParameterArray_GC2113_R1(286, 0) = Convert.ToUInt16(InputSensorCalib.udS4_TankHeight2.Value * ParameterArray_GC2113_R1(286, 5))
            'Analog sensor 1/2/3/4 properties
            For pointIndex As Integer = 0 To 10 - 1 'the parameter array is organised as [x][y] => [x]=x_parameter|[x+1]=y_parameter|[x+2]=x_parameter2|....
                ' X values are parsed with Int32.Parse and stored unscaled. Text with a decimal
                ' point, an empty box or a negative number fails the parse or the UInt16
                ' conversion, and the function returns False. Parsing follows the current culture.
                ParameterArray_GC2113_R1(89 + (2 * pointIndex), 0) = Convert.ToUInt16(Int32.Parse(InputSensorCalib.tbLOPx(pointIndex).Text))
                ' Every y value of a curve is scaled by the factor in column 5 of the curve's
                ' first y row (90 here), not by its own row's factor. With 10 in (90, 5), a y text
                ' of 2.5 stores 25.
                ParameterArray_GC2113_R1(90 + (2 * pointIndex), 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(pointIndex).Text) * ParameterArray_GC2113_R1(90, 5))
                'fuel values
                ParameterArray_GC2113_R1(124 + (2 * pointIndex), 0) = Convert.ToUInt16(Int32.Parse(InputSensorCalib.tbFLSx(pointIndex).Text))
                ' Same rule for the fuel curve: all ten y rows use the factor of row 125.
                ParameterArray_GC2113_R1(125 + (2 * pointIndex), 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(pointIndex).Text) * ParameterArray_GC2113_R1(125, 5))
                'Engine temp values
                ParameterArray_GC2113_R1(153 + (2 * pointIndex), 0) = Convert.ToUInt16(Int32.Parse(InputSensorCalib.tbETx(pointIndex).Text))
                ' Engine temperature y values are not scaled. 273 is added and the sum is
                ' converted with ToInt16, so an entry of 25 stores 298 and -40 stores 233.
                ' Fractions are rounded after the addition.
                ParameterArray_GC2113_R1(154 + (2 * pointIndex), 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbETy(pointIndex).Text) + 273)
                'sensor 1 values
                ParameterArray_GC2113_R1(184 + (2 * pointIndex), 0) = Convert.ToUInt16(Int32.Parse(InputSensorCalib.tbS1x(pointIndex).Text))
                ' Sensor 1 y values use the same offset of 273 and signed conversion as the engine
                ' temperature curve.
                ParameterArray_GC2113_R1(185 + (2 * pointIndex), 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS1y(pointIndex).Text) + 273)
                'sensor 2 values
                ParameterArray_GC2113_R1(214 + (2 * pointIndex), 0) = Convert.ToUInt16(Int32.Parse(InputSensorCalib.tbS2x(pointIndex).Text))
                ' Sensor 2 y values are scaled by the factor of row 215 and stored signed, so
                ' negative calibration values are accepted down to -32768 after scaling.
                ParameterArray_GC2113_R1(215 + (2 * pointIndex), 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS2y(pointIndex).Text) * ParameterArray_GC2113_R1(215, 5))
                'Current Low Oil Pressure X Values
                ParameterArray_GC2113_R1(245 + 2 * pointIndex, 0) = Convert.ToUInt16((Double.Parse(InputSensorCalib.tbLOPCurrx(pointIndex).Text)) * ParameterArray_GC2113_R1(245, 5))
                ' In this curve the x value is also parsed as Double and scaled, by the factor in
                ' row 245, and stored as UInt16. The y value is scaled by row 246's factor and
                ' stored as Int16, so it may be negative.
                ParameterArray_GC2113_R1(246 + 2 * pointIndex, 0) = Convert.ToInt16((Double.Parse(InputSensorCalib.tbLOPCurry(pointIndex).Text)) * ParameterArray_GC2113_R1(246, 5))
            Next

            '----------------------------------------------OUTPUTS PAGE------------------------------------------------------------------
            ParameterArray_GC2113_R1(287, 0) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 126)
            ' Output sources pass 126 and polarities pass 167 to GetIntegerFromString. Each of the
            ' seven outputs uses a source row followed by a polarity row, from 287/288 to 299/300.
            ' None of these rows is scaled.
            ParameterArray_GC2113_R1(288, 0) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)
            ParameterArray_GC2113_R1(289, 0) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 126)
            ParameterArray_GC2113_R1(290, 0) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)
            ParameterArray_GC2113_R1(291, 0) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 126)
            ParameterArray_GC2113_R1(292, 0) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
            ParameterArray_GC2113_R1(293, 0) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 126)
            ParameterArray_GC2113_R1(294, 0) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)
            ParameterArray_GC2113_R1(295, 0) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 126)
            ParameterArray_GC2113_R1(296, 0) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)
            ParameterArray_GC2113_R1(297, 0) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 126)
            ParameterArray_GC2113_R1(298, 0) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)
            ParameterArray_GC2113_R1(299, 0) = GetIntegerFromString(frmOutputs.cbDOGSource.SelectedItem.ToString, 126)
            ParameterArray_GC2113_R1(300, 0) = GetIntegerFromString(frmOutputs.cbDOGPol.SelectedItem.ToString, 167)
            '---------------------------------------TIMERS PAGE------------------------------------------------------------------------
            ParameterArray_GC2113_R1(301, 0) = Convert.ToUInt16(frmTimers.udCrankTime.Value * ParameterArray_GC2113_R1(301, 5))
            ' Timer rows 301 to 318 all follow the scaling rule. With 1 in (302, 5) a rest time of
            ' 10 stores 10, whereas with a factor of 1000 any entry above 65.535 overflows and
            ' returns False.
            ParameterArray_GC2113_R1(302, 0) = Convert.ToUInt16(frmTimers.udCrankRest.Value * ParameterArray_GC2113_R1(302, 5))
            ParameterArray_GC2113_R1(303, 0) = Convert.ToUInt16(frmTimers.udManStartDelay.Value * ParameterArray_GC2113_R1(303, 5))
            ParameterArray_GC2113_R1(304, 0) = Convert.ToUInt16(frmTimers.udAutoStartDelay.Value * ParameterArray_GC2113_R1(304, 5))
            ParameterArray_GC2113_R1(305, 0) = Convert.ToUInt16(frmTimers.udMonOn.Value * ParameterArray_GC2113_R1(305, 5))
            ParameterArray_GC2113_R1(306, 0) = Convert.ToUInt16(frmTimers.udMainsTrans.Value * ParameterArray_GC2113_R1(306, 5))
            ParameterArray_GC2113_R1(307, 0) = Convert.ToUInt16(frmTimers.udGenTrans.Value * ParameterArray_GC2113_R1(307, 5))
            ParameterArray_GC2113_R1(308, 0) = Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * ParameterArray_GC2113_R1(308, 5))
            ParameterArray_GC2113_R1(309, 0) = Convert.ToUInt16(frmTimers.udReturnDelay.Value * ParameterArray_GC2113_R1(309, 5))
            ParameterArray_GC2113_R1(310, 0) = Convert.ToUInt16(frmTimers.udCoolTime.Value * ParameterArray_GC2113_R1(310, 5))
            ParameterArray_GC2113_R1(311, 0) = Convert.ToUInt16(frmTimers.udFailStop.Value * ParameterArray_GC2113_R1(311, 5))
            ParameterArray_GC2113_R1(312, 0) = Convert.ToUInt16(frmTimers.udStopSol.Value * ParameterArray_GC2113_R1(312, 5))
            ParameterArray_GC2113_R1(313, 0) = Convert.ToUInt16(frmTimers.udTransTime.Value * ParameterArray_GC2113_R1(313, 5))
            ' The power save, page display, deep sleep, audible alarm and test mode times continue
            ' the same row-by-row scaling, with no cross-check between them.
            ParameterArray_GC2113_R1(314, 0) = Convert.ToUInt16(frmTimers.udPowerSave.Value * ParameterArray_GC2113_R1(314, 5))
            ParameterArray_GC2113_R1(315, 0) = Convert.ToUInt16(frmTimers.udPageDisplay.Value * ParameterArray_GC2113_R1(315, 5))
            ParameterArray_GC2113_R1(316, 0) = Convert.ToUInt16(frmTimers.udDeepSleep.Value * ParameterArray_GC2113_R1(316, 5))
            ParameterArray_GC2113_R1(317, 0) = Convert.ToUInt16(frmTimers.udAudAlarm.Value * ParameterArray_GC2113_R1(317, 5))
            ParameterArray_GC2113_R1(318, 0) = Convert.ToUInt16(frmTimers.udTestMode.Value * ParameterArray_GC2113_R1(318, 5))
            '----------------------------------------------GENERATOR PAGE--------------------------------------------------------------
            If frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False Then
                ' Row 319 is set only when exactly one of the two radio buttons is checked. If
                ' both or neither are checked, neither branch runs and the row keeps whatever
                ' value it held before this call.
                ParameterArray_GC2113_R1(319, 0) = 1
            ElseIf frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False Then
                ParameterArray_GC2113_R1(319, 0) = 0
            End If

            ' Pole count and AC system are stored as list positions, so the item order on the
            ' generator form defines the codes.
            ParameterArray_GC2113_R1(320, 0) = Convert.ToUInt16(frmGenerator.cbPoles.SelectedIndex)
            ParameterArray_GC2113_R1(321, 0) = Convert.ToUInt16(frmGenerator.cbACSys.SelectedIndex)
            ' Nominal voltage and frequency are scaled by their own rows. The under and over
            ' thresholds below are scaled separately and are not compared with these nominal
            ' values here.
            ParameterArray_GC2113_R1(322, 0) = Convert.ToUInt16(frmGenerator.udLoadVolt.Value * ParameterArray_GC2113_R1(322, 5))
            ParameterArray_GC2113_R1(323, 0) = Convert.ToUInt16(frmGenerator.udLoadFreq.Value * ParameterArray_GC2113_R1(323, 5))
            ParameterArray_GC2113_R1(324, 0) = Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState)
            ParameterArray_GC2113_R1(325, 0) = Convert.ToUInt16(frmGenerator.cbDGPhaseRotAct.SelectedIndex)
            ParameterArray_GC2113_R1(326, 0) = Convert.ToUInt16(frmGenerator.cbLMAutoLoadTfr.CheckState)
            ParameterArray_GC2113_R1(327, 0) = Convert.ToUInt16(frmGenerator.chAltWaveDetection.CheckState)
            ParameterArray_GC2113_R1(328, 0) = Convert.ToUInt16(frmGenerator.chUVShut.CheckState)
            ' Each protection uses an enable row followed by a threshold row, repeated for under
            ' and over voltage and frequency in rows 328 to 343, once for shutdown and once for
            ' warning.
            ParameterArray_GC2113_R1(329, 0) = Convert.ToUInt16(frmGenerator.udUVShutTh.Value * ParameterArray_GC2113_R1(329, 5))
            ParameterArray_GC2113_R1(330, 0) = Convert.ToUInt16(frmGenerator.chUVWar.CheckState)
            ParameterArray_GC2113_R1(331, 0) = Convert.ToUInt16(frmGenerator.udUVWarTh.Value * ParameterArray_GC2113_R1(331, 5))
            ParameterArray_GC2113_R1(332, 0) = Convert.ToUInt16(frmGenerator.chOVShut.CheckState)
            ParameterArray_GC2113_R1(333, 0) = Convert.ToUInt16(frmGenerator.udOVShutTh.Value * ParameterArray_GC2113_R1(333, 5))
            ParameterArray_GC2113_R1(334, 0) = Convert.ToUInt16(frmGenerator.chOVWar.CheckState)
            ParameterArray_GC2113_R1(335, 0) = Convert.ToUInt16(frmGenerator.udOVWarTh.Value * ParameterArray_GC2113_R1(335, 5))
            ParameterArray_GC2113_R1(336, 0) = Convert.ToUInt16(frmGenerator.chUFShut.CheckState)
            ParameterArray_GC2113_R1(337, 0) = Convert.ToUInt16(frmGenerator.udUFShutTh.Value * ParameterArray_GC2113_R1(337, 5))
            ParameterArray_GC2113_R1(338, 0) = Convert.ToUInt16(frmGenerator.chUFWar.CheckState)
            ParameterArray_GC2113_R1(339, 0) = Convert.ToUInt16(frmGenerator.udUFWarTh.Value * ParameterArray_GC2113_R1(339, 5))
            ParameterArray_GC2113_R1(340, 0) = Convert.ToUInt16(frmGenerator.chOFShut.CheckState)
            ParameterArray_GC2113_R1(341, 0) = Convert.ToUInt16(frmGenerator.udOFShutTh.Value * ParameterArray_GC2113_R1(341, 5))
            ParameterArray_GC2113_R1(342, 0) = Convert.ToUInt16(frmGenerator.chOFWar.CheckState)
            ParameterArray_GC2113_R1(343, 0) = Convert.ToUInt16(frmGenerator.udOFWarTh.Value * ParameterArray_GC2113_R1(343, 5))
            ' The CT primary, over-current threshold, delay and calibration factor are each
            ' multiplied by their own row's column 5 factor.
            ParameterArray_GC2113_R1(344, 0) = Convert.ToUInt16(frmGenerator.udCTPri.Value * ParameterArray_GC2113_R1(344, 5))
            ParameterArray_GC2113_R1(345, 0) = Convert.ToUInt16(frmGenerator.cbOCAction.SelectedIndex)
            ParameterArray_GC2113_R1(346, 0) = Convert.ToUInt16(frmGenerator.udOCTh.Value * ParameterArray_GC2113_R1(346, 5))
            ParameterArray_GC2113_R1(347, 0) = Convert.ToUInt16(frmGenerator.udOCDelay.Value * ParameterArray_GC2113_R1(347, 5))
            ParameterArray_GC2113_R1(348, 0) = Convert.ToUInt16(frmGenerator.udCTCalibFac.Value * ParameterArray_GC2113_R1(348, 5))
            ParameterArray_GC2113_R1(349, 0) = Convert.ToUInt16(frmGenerator.cbCTLocation.SelectedIndex)
            ParameterArray_GC2113_R1(350, 0) = Convert.ToUInt16(frmGenerator.udGrossOverCurrent.Value * ParameterArray_GC2113_R1(350, 5))
            ' The fan current enable flag in row 351 does not gate the writes that follow: the
            ' ratio, thresholds and delay are stored either way.
            ParameterArray_GC2113_R1(351, 0) = Convert.ToUInt16(frmGenerator.chFanCurrMonEnable.CheckState)
            ParameterArray_GC2113_R1(352, 0) = Convert.ToUInt16(frmGenerator.udFanCtRatio.Value * ParameterArray_GC2113_R1(352, 5))

            'Fan Current High Threshold
            ParameterArray_GC2113_R1(354, 0) = Convert.ToUInt16(frmGenerator.cbFanHighAction.SelectedIndex)
            ' The fan high and low groups write the action row before the threshold row (354 then
            ' 353, 356 then 355). Each value is independent, so this order has no effect on the
            ' result.
            ParameterArray_GC2113_R1(353, 0) = Convert.ToUInt16(frmGenerator.udFanHighThreshold.Value * ParameterArray_GC2113_R1(353, 5))
            'Fan Current Low Threshold
            ParameterArray_GC2113_R1(356, 0) = Convert.ToUInt16(frmGenerator.cbFanLowAction.SelectedIndex)
            ParameterArray_GC2113_R1(355, 0) = Convert.ToUInt16(frmGenerator.udFanLowThreshold.Value * ParameterArray_GC2113_R1(355, 5))

            ParameterArray_GC2113_R1(357, 0) = Convert.ToUInt16(frmGenerator.udFanCurrDelay.Value * ParameterArray_GC2113_R1(357, 5))
            ParameterArray_GC2113_R1(358, 0) = Convert.ToUInt16(frmGenerator.udGenRate.Value * ParameterArray_GC2113_R1(358, 5))
            ' Rating and full-load current are scaled like the other measured values, and the
            ' overload and unbalance settings that follow fill rows 360 to 366.
            ParameterArray_GC2113_R1(359, 0) = Convert.ToUInt16(frmGenerator.udFullLoadCurr.Value * ParameterArray_GC2113_R1(359, 5))
            ParameterArray_GC2113_R1(360, 0) = Convert.ToUInt16(frmGenerator.cbOLAction1.SelectedIndex)
            ParameterArray_GC2113_R1(361, 0) = Convert.ToUInt16(frmGenerator.udLoadMonTh1.Value * ParameterArray_GC2113_R1(361, 5))
            ParameterArray_GC2113_R1(362, 0) = Convert.ToUInt16(frmGenerator.udOLDelay1.Value * ParameterArray_GC2113_R1(362, 5))
            ParameterArray_GC2113_R1(363, 0) = Convert.ToUInt16(frmGenerator.cbLoadUnbalAction11.SelectedIndex)
            ParameterArray_GC2113_R1(364, 0) = Convert.ToUInt16(frmGenerator.udLoadUnbalTh11.Value * ParameterArray_GC2113_R1(364, 5))
            ParameterArray_GC2113_R1(365, 0) = Convert.ToUInt16(frmGenerator.udLoadUnbalDelay11.Value * ParameterArray_GC2113_R1(365, 5))
            ParameterArray_GC2113_R1(366, 0) = Convert.ToUInt16(frmGenerator.udUnbalLoadActThresh11.Value * ParameterArray_GC2113_R1(366, 5))
            ' The idle-run mode, threshold, delay and action occupy rows 367 to 370. Mode and
            ' action are list positions, while threshold and delay are scaled.
            ParameterArray_GC2113_R1(367, 0) = Convert.ToUInt16(frmGenerator.cbDGIdleRun.SelectedIndex)
            ParameterArray_GC2113_R1(368, 0) = Convert.ToUInt16(frmGenerator.udDGIdleRunThresh.Value * ParameterArray_GC2113_R1(368, 5))
            ParameterArray_GC2113_R1(369, 0) = Convert.ToUInt16(frmGenerator.udDGIdleRunDelay.Value * ParameterArray_GC2113_R1(369, 5))
            ParameterArray_GC2113_R1(370, 0) = Convert.ToUInt16(frmGenerator.cbDGIdleRunAction.SelectedIndex)
            ' Row 371 is the last generator row, and the mains rows start right after at 372.
            ParameterArray_GC2113_R1(371, 0) = Convert.ToUInt16(frmGenerator.udGrossOverLoadUpDn.Value * ParameterArray_GC2113_R1(371, 5))

            '--------------------------------------------MAINS MONITORING PAGE---------------------------------------------------------------------------------
            ParameterArray_GC2113_R1(372, 0) = Convert.ToUInt16(frmMains.chMainsMonEn.CheckState)
            ' Each numbered mains row depends only on its own control, so the mains page can be
            ' read even when the monitoring enable in row 372 is unchecked.
            ParameterArray_GC2113_R1(373, 0) = Convert.ToUInt16(frmMains.cbMainsSys11.SelectedIndex)
            ' CheckState is read here, so this row holds 0, 1 or 2 like the check boxes.
            ParameterArray_GC2113_R1(374, 0) = Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState)
            ParameterArray_GC2113_R1(375, 0) = Convert.ToUInt16(frmMains.cbMainsPhaseRotAct.SelectedIndex)

            ParameterArray_GC2113_R1(376, 0) = Convert.ToUInt16(frmMains.chMainsPartialHealthyDetect.CheckState)
            ' Each mains limit is a group of three rows: an enable flag followed by a trip and a
            ' return threshold. Examples are rows 377 to 379 for under-voltage and rows 386 to 388
            ' for over-frequency.
            ParameterArray_GC2113_R1(377, 0) = Convert.ToUInt16(frmMains.chUVEnable.CheckState)
            ParameterArray_GC2113_R1(378, 0) = Convert.ToUInt16(frmMains.udUVTrip.Value * ParameterArray_GC2113_R1(379, 5))
            ParameterArray_GC2113_R1(379, 0) = Convert.ToUInt16(frmMains.udUVReturn.Value * ParameterArray_GC2113_R1(378, 5))
            ParameterArray_GC2113_R1(380, 0) = Convert.ToUInt16(frmMains.chOVEnable.CheckState)
            ParameterArray_GC2113_R1(381, 0) = Convert.ToUInt16(frmMains.udOVTrip.Value * ParameterArray_GC2113_R1(382, 5))
            ParameterArray_GC2113_R1(382, 0) = Convert.ToUInt16(frmMains.udOVReturn.Value * ParameterArray_GC2113_R1(381, 5))
            ParameterArray_GC2113_R1(383, 0) = Convert.ToUInt16(frmMains.chUFEnable.CheckState)
            ParameterArray_GC2113_R1(384, 0) = Convert.ToUInt16(frmMains.udUFTrip.Value * ParameterArray_GC2113_R1(385, 5))
            ParameterArray_GC2113_R1(385, 0) = Convert.ToUInt16(frmMains.udUFReturn.Value * ParameterArray_GC2113_R1(384, 5))
            ParameterArray_GC2113_R1(386, 0) = Convert.ToUInt16(frmMains.chOFEnable.CheckState)
            ParameterArray_GC2113_R1(387, 0) = Convert.ToUInt16(frmMains.udOFTrip.Value * ParameterArray_GC2113_R1(388, 5))
            ParameterArray_GC2113_R1(388, 0) = Convert.ToUInt16(frmMains.udOFReturn.Value * ParameterArray_GC2113_R1(387, 5))
            '-------------------------------------------------ENGINE PAGE--------------------------------------------------------------------------------------
            ParameterArray_GC2113_R1(389, 0) = Convert.ToUInt16(frmEngine.udStartAttempts.Value * ParameterArray_GC2113_R1(389, 5))
            ' Row 389 (line above) scales the number of start attempts by its factor as well, so
            ' that factor must turn the count into the stored unit.
            ParameterArray_GC2113_R1(390, 0) = Convert.ToUInt16(frmEngine.chDisOil.CheckState)
            ParameterArray_GC2113_R1(391, 0) = Convert.ToUInt16(frmEngine.udDisOilTh.Value * ParameterArray_GC2113_R1(391, 5))
            ' The two start-monitoring flags come from separate check boxes, so both can be set at
            ' the same time.
            ParameterArray_GC2113_R1(392, 0) = Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState)
            ParameterArray_GC2113_R1(393, 0) = Convert.ToUInt16(frmEngine.chPresMonStartSensor.CheckState)
            ParameterArray_GC2113_R1(394, 0) = Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)
            ParameterArray_GC2113_R1(395, 0) = Convert.ToUInt16(frmEngine.udPresTranTime.Value * ParameterArray_GC2113_R1(395, 5))
            ' The disconnect frequency and speed are scaled by their own rows, as is the tooth
            ' count in row 401 below.
            ParameterArray_GC2113_R1(396, 0) = Convert.ToUInt16(frmEngine.udDisFreq.Value * ParameterArray_GC2113_R1(396, 5))
            ParameterArray_GC2113_R1(397, 0) = Convert.ToUInt16(frmEngine.udDisSpeed.Value * ParameterArray_GC2113_R1(397, 5))
            ParameterArray_GC2113_R1(398, 0) = Convert.ToUInt16(frmEngine.cbChrgAltVolten.CheckState)
            ParameterArray_GC2113_R1(399, 0) = Convert.ToUInt16(frmEngine.udChrgAltVoltThresh.Value * ParameterArray_GC2113_R1(399, 5))
            ParameterArray_GC2113_R1(400, 0) = Convert.ToUInt16(frmEngine.cbEngineSpeed.SelectedIndex)
            ParameterArray_GC2113_R1(401, 0) = Convert.ToUInt16(frmEngine.udTeeth.Value * ParameterArray_GC2113_R1(401, 5))
            ParameterArray_GC2113_R1(402, 0) = Convert.ToUInt16(frmEngine.chUSShut.CheckState)
            ' Shutdown thresholds and delays are stored in matching pairs: under-speed in 403/404
            ' and over-speed in 405/406, with a second over-speed limit in row 407.
            ParameterArray_GC2113_R1(403, 0) = Convert.ToUInt16(frmEngine.udUSShutTh.Value * ParameterArray_GC2113_R1(403, 5))
            ParameterArray_GC2113_R1(404, 0) = Convert.ToUInt16(frmEngine.udUSShutDelay.Value * ParameterArray_GC2113_R1(404, 5))
            ParameterArray_GC2113_R1(405, 0) = Convert.ToUInt16(frmEngine.udOSShutTh.Value * ParameterArray_GC2113_R1(405, 5))
            ParameterArray_GC2113_R1(406, 0) = Convert.ToUInt16(frmEngine.udOSShutDelay.Value * ParameterArray_GC2113_R1(406, 5))
            ParameterArray_GC2113_R1(407, 0) = Convert.ToUInt16(frmEngine.udOvrSpdLmit2.Value * ParameterArray_GC2113_R1(407, 5))
            ParameterArray_GC2113_R1(408, 0) = Convert.ToUInt16(frmEngine.cbLowBatAction.SelectedIndex)
            ' Low and high battery each use three rows in the order action, threshold, delay: 408
            ' to 410 and 411 to 413.
            ParameterArray_GC2113_R1(409, 0) = Convert.ToUInt16(frmEngine.udLowBatTh.Value * ParameterArray_GC2113_R1(409, 5))
            ParameterArray_GC2113_R1(410, 0) = Convert.ToUInt16(frmEngine.udLowBatDelay.Value * ParameterArray_GC2113_R1(410, 5))
            ParameterArray_GC2113_R1(411, 0) = Convert.ToUInt16(frmEngine.cbHighBatAction.SelectedIndex)
            ParameterArray_GC2113_R1(412, 0) = Convert.ToUInt16(frmEngine.udHighBatTh.Value * ParameterArray_GC2113_R1(412, 5))
            ParameterArray_GC2113_R1(413, 0) = Convert.ToUInt16(frmEngine.udHighBatDelay.Value * ParameterArray_GC2113_R1(413, 5))
            ParameterArray_GC2113_R1(414, 0) = Convert.ToUInt16(frmEngine.cbBattCharg.CheckState)
            ParameterArray_GC2113_R1(415, 0) = Convert.ToUInt16(frmEngine.cbCAAction.SelectedIndex)
            ' The charge alternator failure rows 415 to 417 follow the same action, threshold,
            ' delay layout as the battery rows.
            ParameterArray_GC2113_R1(416, 0) = Convert.ToUInt16(frmEngine.udCAFailTh.Value * ParameterArray_GC2113_R1(416, 5))
            ParameterArray_GC2113_R1(417, 0) = Convert.ToUInt16(frmEngine.udCADelay.Value * ParameterArray_GC2113_R1(417, 5))
            ParameterArray_GC2113_R1(418, 0) = Convert.ToUInt16(frmEngine.chChargAlter.CheckState)
            ParameterArray_GC2113_R1(419, 0) = Convert.ToUInt16(frmEngine.udPHTime.Value * ParameterArray_GC2113_R1(419, 5))
            ParameterArray_GC2113_R1(420, 0) = Convert.ToUInt16(frmEngine.chPHTempEn.CheckState)
            ' The preheat temperature is scaled by its row's factor, unlike the calibration
            ' temperatures above, which add 273 instead.
            ParameterArray_GC2113_R1(421, 0) = Convert.ToUInt16(frmEngine.udPHTemp.Value * ParameterArray_GC2113_R1(421, 5))
            ParameterArray_GC2113_R1(422, 0) = Convert.ToUInt16(frmEngine.chAmbienttemp.CheckState)
            ParameterArray_GC2113_R1(423, 0) = Convert.ToUInt16(frmMaintenance.cbMnanceAction.SelectedIndex) 'is found in the maintenance page but related to engine
            ' The maintenance hours value is scaled like the other numeric rows.
            ParameterArray_GC2113_R1(424, 0) = Convert.ToUInt16(frmMaintenance.udMnanceHrsValue.Value * ParameterArray_GC2113_R1(424, 5))
            ' The service due date is split into day, month and year, and each part is multiplied
            ' by its own row's factor. Each product must stay within 0 to 65535, which matters
            ' most for the year row. The time part of the picker is ignored.
            ParameterArray_GC2113_R1(425, 0) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Day * ParameterArray_GC2113_R1(425, 5))
            ParameterArray_GC2113_R1(426, 0) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Month * ParameterArray_GC2113_R1(426, 5))
            ParameterArray_GC2113_R1(427, 0) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Year * ParameterArray_GC2113_R1(427, 5))

            '------------------------------------------Strings-------------------------------------------------------------------------------------
            Dim i As UInt16
            ' indexString is recomputed for each slot before it is used.
            Dim indexString As Integer
            ' All 18 slots, 0 to 17, are reset on every call, so a name from an earlier call never
            ' survives in the padding. The array must have at least 18 elements.
            For i = 0 To 17
                Aux_Inputs_Strings(i) = "                    " 'when initialising the string (20 spaces)
            Next

            ' The half-length is taken from the freshly blanked 20-character string, not from the
            ' name. Math.Round gives 10 and the next line gives 0, so every name is written from
            ' the first position and padded on the right.
            indexString = Math.Round(Aux_Inputs_Strings(0).ToString.Length / 2, 0)
            indexString = 10 - indexString
            ' Removing exactly the name's length before inserting keeps each slot at 20
            ' characters: PUMP becomes PUMP followed by 16 spaces. A name longer than 20
            ' characters makes Remove throw ArgumentOutOfRangeException and the function returns
            ' False. An empty name leaves 20 spaces.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(indexString, DigitalInputs.tbDIAName.Text.Length) 'remove as many chars as the name has from the index string
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(indexString, DigitalInputs.tbDIAName.Text) 'insert vs start writing from the index string

            indexString = Math.Round(Aux_Inputs_Strings(1).ToString.Length / 2, 0)
            indexString = 10 - indexString
            ' Slots 0 to 8 take the nine digital input names from the DigitalInputs form, in the
            ' same order as their rows 33 to 77.
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(indexString, DigitalInputs.tbDIBName.Text.Length) 'remove as many chars as the name has from the index string
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(indexString, DigitalInputs.tbDIBName.Text) 'insert vs start writing from the index string

            indexString = Math.Round(Aux_Inputs_Strings(2).ToString.Length / 2, 0)
            indexString = 10 - indexString
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(indexString, DigitalInputs.tbDICName.Text.Length) 'remove as many chars as the name has from the index string
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(indexString, DigitalInputs.tbDICName.Text) 'insert vs start writing from the index string

            indexString = Math.Round(Aux_Inputs_Strings(3).ToString.Length / 2, 0)
            indexString = 10 - indexString
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(indexString, DigitalInputs.tbDIDName.Text.Length) 'remove as many chars as the name has from the index string
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(indexString, DigitalInputs.tbDIDName.Text) 'insert vs start writing from the index string

            indexString = Math.Round(Aux_Inputs_Strings(4).ToString.Length / 2, 0)
            indexString = 10 - indexString
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(indexString, DigitalInputs.tbDIEName.Text.Length) 'remove as many chars as the name has from the index string
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(indexString, DigitalInputs.tbDIEName.Text) 'insert vs start writing from the index string

            indexString = Math.Round(Aux_Inputs_Strings(5).ToString.Length / 2, 0)
            indexString = 10 - indexString
            ' The 2F to 2I names fill slots 5 to 8, matching inputs whose rows start at 58, 63, 68
            ' and 73.
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(indexString, DigitalInputs.tbDI2FName.Text.Length) 'remove as many chars as the name has from the index string
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(indexString, DigitalInputs.tbDI2FName.Text) 'insert vs start writing from the index string

            indexString = Math.Round(Aux_Inputs_Strings(6).ToString.Length / 2, 0)
            indexString = 10 - indexString
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(indexString, DigitalInputs.tbDI2GName.Text.Length) 'remove as many chars as the name has from the index string
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(indexString, DigitalInputs.tbDI2GName.Text) 'insert vs start writing from the index string

            indexString = Math.Round(Aux_Inputs_Strings(7).ToString.Length / 2, 0)
            indexString = 10 - indexString
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(indexString, DigitalInputs.tbDI2HName.Text.Length) 'remove as many chars as the name has from the index string
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(indexString, DigitalInputs.tbDI2HName.Text) 'insert vs start writing from the index string

            indexString = Math.Round(Aux_Inputs_Strings(8).ToString.Length / 2, 0)
            indexString = 10 - indexString
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(indexString, DigitalInputs.tbDI2IName.Text.Length) 'remove as many chars as the name has from the index string
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(indexString, DigitalInputs.tbDI2IName.Text) 'insert vs start writing from the index string

            indexString = Math.Round(Aux_Inputs_Strings(9).ToString.Length / 2, 0)
            indexString = 10 - indexString
            ' Slots 9 to 16 take name boxes from InputSensorCalib. Which name lands in which slot
            ' is set only by the order of these statements.
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(indexString, InputSensorCalib.tbDIFName.Text.Length) 'remove as many chars as the name has from the index string
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(indexString, InputSensorCalib.tbDIFName.Text) 'insert vs start writing from the index string

            indexString = Math.Round(Aux_Inputs_Strings(10).ToString.Length / 2, 0)
            indexString = 10 - indexString
            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).ToString.Remove(indexString, InputSensorCalib.tbDIHName.Text.Length) 'remove as many chars as the name has from the index string
            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).ToString.Insert(indexString, InputSensorCalib.tbDIHName.Text) 'insert vs start writing from the index string

            indexString = Math.Round(Aux_Inputs_Strings(11).ToString.Length / 2, 0)
            indexString = 10 - indexString
            ' Slot 11 takes the engine temperature switch name, corresponding to rows 145 to 149.
            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).ToString.Remove(indexString, InputSensorCalib.tbEngTempDIName.Text.Length) 'remove as many chars as the name has from the index string
            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).ToString.Insert(indexString, InputSensorCalib.tbEngTempDIName.Text) 'insert vs start writing from the index string

            indexString = Math.Round(Aux_Inputs_Strings(12).ToString.Length / 2, 0)
            indexString = 10 - indexString
            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).ToString.Remove(indexString, InputSensorCalib.tbDIMName.Text.Length) 'remove as many chars as the name has from the index string
            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).ToString.Insert(indexString, InputSensorCalib.tbDIMName.Text) 'insert vs start writing from the index string

            indexString = Math.Round(Aux_Inputs_Strings(13).ToString.Length / 2, 0)
            indexString = 10 - indexString
            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).ToString.Remove(indexString, InputSensorCalib.tbDINName.Text.Length) 'remove as many chars as the name has from the index string
            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).ToString.Insert(indexString, InputSensorCalib.tbDINName.Text) 'insert vs start writing from the index string

            indexString = Math.Round(Aux_Inputs_Strings(14).ToString.Length / 2, 0)
            indexString = 10 - indexString
            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).ToString.Remove(indexString, InputSensorCalib.tbDIOName.Text.Length) 'remove as many chars as the name has from the index string
            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).ToString.Insert(indexString, InputSensorCalib.tbDIOName.Text) 'insert vs start writing from the index string

            indexString = Math.Round(Aux_Inputs_Strings(15).ToString.Length / 2, 0)
            indexString = 10 - indexString
            ' Slot 15 takes the sensor 4 digital input name, matching rows 266 to 270.
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).ToString.Remove(indexString, InputSensorCalib.tbS4DigitalInputName.Text.Length) 'remove as many chars as the name has from the index string
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).ToString.Insert(indexString, InputSensorCalib.tbS4DigitalInputName.Text) 'insert vs start writing from the index string

            indexString = Math.Round(Aux_Inputs_Strings(16).ToString.Length / 2, 0)
            indexString = 10 - indexString
            ' Slot 16 takes the sensor 2 auxiliary name.
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).ToString.Remove(indexString, InputSensorCalib.tbS2AuxName.Text.Length) 'remove as many chars as the name has from the index string
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).ToString.Insert(indexString, InputSensorCalib.tbS2AuxName.Text) 'insert vs start writing from the index string

            '-------------------------------Strings--------------------------------------
            indexString = Math.Round(Aux_Inputs_Strings(17).ToString.Length / 2, 0)
            ' Slot 17 holds the profile identifier from the module page under the same
            ' 20-character rule, so a profile id longer than 20 characters also ends the function
            ' with False.
            indexString = 10 - indexString
            Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).ToString.Remove(indexString, frmModule.tbProfileId.Text.Length) 'remove as many chars as the name has from the index string
            Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).ToString.Insert(indexString, frmModule.tbProfileId.Text) 'insert vs start writing from the index string


        Catch ex As Exception
            ' Every failure path lands here: parse errors, overflow from Convert, Nothing
            ' selections and over-long names all return False, with no sign of which field caused
            ' it.
            Return False
        End Try
        ' Reached only when every write above has succeeded.
        Return True
    End Function

#End Region

End Module
