' Gathers every setting of this model from the open configuration forms into column 0 of
' ParameterArray_GC1111_R2, and builds the ten name texts in Aux_Inputs_Strings.
' FinaliseConfiguration_GC1111R2 reads frmModule, DigitalInputs, InputSensorCalib, frmOutputs,
' frmTimers, frmGenerator, frmMains, frmEngine and frmMaintenance in that order. List choices are
' stored either as selected indexes or through MyFunctions.GetIntegerFromString, check boxes as
' their CheckState number, and numeric entries multiplied by the factor held in column 5 of a row.
' Column 5 must therefore be filled before the call, and every combo box whose SelectedItem is
' read must have a selection. Any exception ends the work and returns False, leaving the rows
' already written in place.
Partial Module M_GC1111_R2
    ' Characters of the engine serial number are written into this text one by one.
    Dim tempEngineString As String = "ABCDEFGHIJ12"
    ' Source and event texts of this model: the sources hold none, so each list carries only the
    ' entries the code names (first entry, "User Configured", the 1X entries named by index).
    Friend DigitalInputSources_GC1111R2() As String = {"Not Used", "User Configured"}
    Friend DigitalOutputSources_GC1111R2() As String = {"Disable"}
    Friend EventLogArray_GC1111R2() As String = {"No Alarm"}

    ''' <summary>
    ''' Stands for a row and parameter index in this model's functions; their neighbouring rows give it.
    ''' </summary>
    Friend Const NumberOfAuxiliaryStings As Integer = 10

    ''' <summary>
    ''' Returns True only when every row and every name text has been written. Any conversion, parse
    ''' or missing-selection error is caught and gives False, and the assignments made before the
    ''' failure are not undone. Apart from the scaling, the method does no range checking of its
    ''' own, so limits come from the controls and from the UInt16/Int16 conversions.
    ''' </summary>
    Public Function FinaliseConfiguration_GC1111R2() As Boolean
        Try

            ' Row 0 is set to the constant 1 on every call, whatever the forms hold.
            ParameterArray_GC1111_R2(0, 0) = 1

            ' A SelectedIndex is stored as it stands, so the code is the item's position in the
            ' list and reordering the items changes what is stored. With nothing selected the row
            ' gets -1.
            ParameterArray_GC1111_R2(1, 0) = frmModule.cbPowerOnMode.SelectedIndex
            ' Converting CheckState gives 0 for Unchecked, 1 for Checked and 2 for Indeterminate.
            ' Every check-box row below follows this rule.
            ParameterArray_GC1111_R2(2, 0) = Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)
            ' Row 3 is always written as 0 and takes nothing from the forms.
            ParameterArray_GC1111_R2(3, 0) = 0
            ParameterArray_GC1111_R2(4, 0) = Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState)
            ' Contrast is the one module value converted with ToInt16, so it is signed. A Decimal
            ' is rounded to the nearest whole number, with ties going to even. A value outside
            ' -32768..32767 throws and makes the method return False.
            ParameterArray_GC1111_R2(5, 0) = Convert.ToInt16(frmModule.udContrast.Value)
            ParameterArray_GC1111_R2(6, 0) = Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)
            ParameterArray_GC1111_R2(7, 0) = frmModule.cbCommMode.SelectedIndex
            ' Val reads only the leading number of the text, so "12x" gives 12 and "abc" gives 0.
            ' This row never fails on bad text, unlike the Integer.Parse rows further down.
            ParameterArray_GC1111_R2(8, 0) = CInt(Val(frmModule.udMBSlave.Text))
            ParameterArray_GC1111_R2(9, 0) = frmModule.cbMBBaudrate.SelectedIndex

            ' Digital inputs A to E take five rows each, from 34 to 58: source, polarity, action,
            ' activation and scaled delay. Every source list here is converted with the argument
            ' 42. If no item is selected, SelectedItem is Nothing and ToString throws, which ends
            ' the method with False.
            ParameterArray_GC1111_R2(34, 0) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 42)
            ParameterArray_GC1111_R2(35, 0) = DigitalInputs.cbDIAPolarity.SelectedIndex
            ParameterArray_GC1111_R2(36, 0) = DigitalInputs.cbDIAAction.SelectedIndex
            ParameterArray_GC1111_R2(37, 0) = DigitalInputs.cbDIAActiv.SelectedIndex
            ' The delay is the control value times the row's column-5 factor, converted to UInt16.
            ' For example, a factor of 10 and a delay of 2.5 give 25. A negative result, or one
            ' above 65535, throws OverflowException.
            ParameterArray_GC1111_R2(38, 0) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * ParameterArray_GC1111_R2(38, 5))

            ParameterArray_GC1111_R2(39, 0) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 42)
            ParameterArray_GC1111_R2(40, 0) = DigitalInputs.cbDIBPolarity.SelectedIndex
            ParameterArray_GC1111_R2(41, 0) = DigitalInputs.cbDIBAction.SelectedIndex
            ParameterArray_GC1111_R2(42, 0) = DigitalInputs.cbDIBActiv.SelectedIndex
            ParameterArray_GC1111_R2(43, 0) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * ParameterArray_GC1111_R2(43, 5))

            ParameterArray_GC1111_R2(44, 0) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 42)
            ParameterArray_GC1111_R2(45, 0) = DigitalInputs.cbDICPolarity.SelectedIndex
            ParameterArray_GC1111_R2(46, 0) = DigitalInputs.cbDICAction.SelectedIndex
            ParameterArray_GC1111_R2(47, 0) = DigitalInputs.cbDICActiv.SelectedIndex
            ParameterArray_GC1111_R2(48, 0) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * ParameterArray_GC1111_R2(48, 5))

            ParameterArray_GC1111_R2(49, 0) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 42)
            ParameterArray_GC1111_R2(50, 0) = DigitalInputs.cbDIDPolarity.SelectedIndex
            ParameterArray_GC1111_R2(51, 0) = DigitalInputs.cbDIDAction.SelectedIndex
            ParameterArray_GC1111_R2(52, 0) = DigitalInputs.cbDIDActiv.SelectedIndex
            ParameterArray_GC1111_R2(53, 0) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * ParameterArray_GC1111_R2(53, 5))

            ParameterArray_GC1111_R2(54, 0) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 42)
            ParameterArray_GC1111_R2(55, 0) = DigitalInputs.cbDIEPolarity.SelectedIndex
            ParameterArray_GC1111_R2(56, 0) = DigitalInputs.cbDIEAction.SelectedIndex
            ParameterArray_GC1111_R2(57, 0) = DigitalInputs.cbDIEActiv.SelectedIndex
            ParameterArray_GC1111_R2(58, 0) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * ParameterArray_GC1111_R2(58, 5))

            'Low Oil Pressure
            ParameterArray_GC1111_R2(59, 0) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex
            ' These rows follow the same five-row digital-input layout, here rows 60 to 64, after
            ' the source selector in row 59. The alarm settings for this sensor go to rows 10, 11
            ' and 12.
            ParameterArray_GC1111_R2(60, 0) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 42)
            ParameterArray_GC1111_R2(61, 0) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
            ParameterArray_GC1111_R2(62, 0) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
            ParameterArray_GC1111_R2(63, 0) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
            ParameterArray_GC1111_R2(64, 0) = Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * ParameterArray_GC1111_R2(64, 5))
            ' NumberOfAuxiliaryStings is 10, so this writes row 10, the row between the
            ' communication rows 9 and 11. Action lists of this kind are converted with the
            ' argument 153.
            ParameterArray_GC1111_R2(NumberOfAuxiliaryStings, 0) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbLowAction.SelectedItem.ToString, 153)
            ParameterArray_GC1111_R2(11, 0) = Convert.ToUInt16(InputSensorCalib.udLowThres.Value * ParameterArray_GC1111_R2(11, 5))
            ParameterArray_GC1111_R2(12, 0) = Convert.ToUInt16(InputSensorCalib.chOilAlarm.CheckState)

            'Engine temperature
            ParameterArray_GC1111_R2(65, 0) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex
            ' Engine temperature uses rows 65 to 70 in the same layout, and its action, threshold
            ' and fault flag go to rows 13 to 15.
            ParameterArray_GC1111_R2(66, 0) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 42)
            ParameterArray_GC1111_R2(67, 0) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
            ParameterArray_GC1111_R2(68, 0) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex
            ParameterArray_GC1111_R2(69, 0) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
            ParameterArray_GC1111_R2(70, 0) = Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * ParameterArray_GC1111_R2(70, 5))
            ParameterArray_GC1111_R2(13, 0) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbTempAction.SelectedItem.ToString, 153)
            ParameterArray_GC1111_R2(14, 0) = Convert.ToUInt16(InputSensorCalib.udTempThres.Value * ParameterArray_GC1111_R2(14, 5))
            ParameterArray_GC1111_R2(15, 0) = Convert.ToUInt16(InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState)

            'Fuel Level Sensor
            ParameterArray_GC1111_R2(71, 0) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex
            ' The fuel sensor's digital-input rows are 71 to 76. Its level, capacity, theft and
            ' voltage settings occupy rows 16 to 25.
            ParameterArray_GC1111_R2(72, 0) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 42)
            ParameterArray_GC1111_R2(73, 0) = InputSensorCalib.cbDIHPolarity.SelectedIndex
            ParameterArray_GC1111_R2(74, 0) = InputSensorCalib.cbDIHAction.SelectedIndex
            ParameterArray_GC1111_R2(75, 0) = InputSensorCalib.cbDIHActiv.SelectedIndex
            ParameterArray_GC1111_R2(76, 0) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * ParameterArray_GC1111_R2(76, 5))
            ParameterArray_GC1111_R2(16, 0) = Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState)
            ParameterArray_GC1111_R2(17, 0) = Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * ParameterArray_GC1111_R2(17, 5))
            ParameterArray_GC1111_R2(18, 0) = Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState)
            ' The warning threshold in row 19 is multiplied by row 17's column-5 factor, the same
            ' factor the shutdown threshold uses. Row 19's own factor is not read here.
            ParameterArray_GC1111_R2(19, 0) = Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * ParameterArray_GC1111_R2(17, 5))
            ParameterArray_GC1111_R2(20, 0) = Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * ParameterArray_GC1111_R2(20, 5))
            ParameterArray_GC1111_R2(21, 0) = Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState)
            ParameterArray_GC1111_R2(22, 0) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * ParameterArray_GC1111_R2(22, 5))
            ParameterArray_GC1111_R2(23, 0) = Convert.ToUInt16(InputSensorCalib.udSenLowVolt.Value * ParameterArray_GC1111_R2(23, 5))
            ParameterArray_GC1111_R2(24, 0) = Convert.ToUInt16(InputSensorCalib.udSenHighVolt.Value * ParameterArray_GC1111_R2(24, 5))
            ParameterArray_GC1111_R2(25, 0) = Convert.ToUInt16(InputSensorCalib.chTankTyp.CheckState)

            ' Rows 26 to 30 hold the tank width and the two length and height pairs. Each one is
            ' scaled by its own row's factor.
            ParameterArray_GC1111_R2(26, 0) = Convert.ToUInt16(InputSensorCalib.udTankWidth.Value * ParameterArray_GC1111_R2(26, 5))
            ParameterArray_GC1111_R2(27, 0) = Convert.ToUInt16(InputSensorCalib.udTankLen1.Value * ParameterArray_GC1111_R2(27, 5))
            ParameterArray_GC1111_R2(28, 0) = Convert.ToUInt16(InputSensorCalib.udTankHeight1.Value * ParameterArray_GC1111_R2(28, 5))
            ParameterArray_GC1111_R2(29, 0) = Convert.ToUInt16(InputSensorCalib.udTankLen2.Value * ParameterArray_GC1111_R2(29, 5))
            ParameterArray_GC1111_R2(30, 0) = Convert.ToUInt16(InputSensorCalib.udTankHeight2.Value * ParameterArray_GC1111_R2(30, 5))

            'LOP current
            ParameterArray_GC1111_R2(77, 0) = InputSensorCalib.cbLOPCurrSelectn.SelectedIndex
            ' The LOP-current input uses rows 77 to 82 for its digital-input fields and rows 31 to
            ' 33 for its action, threshold and fault flag.
            ParameterArray_GC1111_R2(78, 0) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbDIOSource.SelectedItem.ToString, 42)
            ParameterArray_GC1111_R2(79, 0) = InputSensorCalib.cbDIOPolarity.SelectedIndex
            ParameterArray_GC1111_R2(80, 0) = InputSensorCalib.cbDIOAction.SelectedIndex
            ParameterArray_GC1111_R2(81, 0) = InputSensorCalib.cbDIOActivation.SelectedIndex
            ParameterArray_GC1111_R2(82, 0) = Convert.ToUInt16(InputSensorCalib.udDIODelay.Value * ParameterArray_GC1111_R2(82, 5))
            ParameterArray_GC1111_R2(31, 0) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbS3LOPAction.SelectedItem.ToString, 153)
            ParameterArray_GC1111_R2(32, 0) = Convert.ToUInt16(InputSensorCalib.udS3LOPThreshold.Value * ParameterArray_GC1111_R2(32, 5))
            ParameterArray_GC1111_R2(33, 0) = Convert.ToUInt16(InputSensorCalib.chLOPCurCktAlarm.CheckState)

            ' Temp is a UInt16 that this loop uses and that the serial-number and name loops below
            ' reuse.
            Dim Temp As UInt16
            ' Four ten-point curves are stored as interleaved x,y pairs: rows 83 to 102, 103 to
            ' 122, 123 to 142 and 143 to 162. For example, Temp = 3 writes rows 89/90, 109/110,
            ' 129/130 and 149/150.
            For Temp = 0 To 9
                ' The x values of the first three curves go through Integer.Parse without scaling.
                ' Text such as "1.5" or an empty box throws FormatException, and the method
                ' returns False.
                ParameterArray_GC1111_R2(83 + 2 * Temp, 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(Temp).Text))
                ' Every y point of a curve uses the factor of that curve's first y row (84, 104 or
                ' 124), not its own row's factor.
                ParameterArray_GC1111_R2(84 + 2 * Temp, 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(Temp).Text) * ParameterArray_GC1111_R2(84, 5))
                ParameterArray_GC1111_R2(103 + 2 * Temp, 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(Temp).Text))
                ParameterArray_GC1111_R2(104 + 2 * Temp, 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbETy(Temp).Text) * ParameterArray_GC1111_R2(104, 5))
                ParameterArray_GC1111_R2(123 + 2 * Temp, 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(Temp).Text))
                ParameterArray_GC1111_R2(124 + 2 * Temp, 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(Temp).Text) * ParameterArray_GC1111_R2(124, 5))
                ' Only the last curve scales its x values, using row 143's factor. Its y values go
                ' through ToInt16, so negative points are kept instead of raising an overflow.
                ParameterArray_GC1111_R2(143 + 2 * Temp, 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPCurrx(Temp).Text) * ParameterArray_GC1111_R2(143, 5))
                ParameterArray_GC1111_R2(144 + 2 * Temp, 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbLOPCurry(Temp).Text) * ParameterArray_GC1111_R2(144, 5))
            Next

            'Digital Outputs
            ParameterArray_GC1111_R2(163, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 137)
            ParameterArray_GC1111_R2(164, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)
            ParameterArray_GC1111_R2(165, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 137)
            ParameterArray_GC1111_R2(166, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)
            ParameterArray_GC1111_R2(167, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 137)
            ParameterArray_GC1111_R2(168, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
            ParameterArray_GC1111_R2(169, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 137)
            ParameterArray_GC1111_R2(170, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)
            ParameterArray_GC1111_R2(171, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 137)
            ParameterArray_GC1111_R2(172, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)
            ParameterArray_GC1111_R2(173, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 137)
            ParameterArray_GC1111_R2(174, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)

            'Timers
            ParameterArray_GC1111_R2(175, 0) = Convert.ToUInt16(frmTimers.udCrankTime.Value * ParameterArray_GC1111_R2(175, 5))
            ParameterArray_GC1111_R2(176, 0) = Convert.ToUInt16(frmTimers.udCrankRest.Value * ParameterArray_GC1111_R2(176, 5))
            ParameterArray_GC1111_R2(177, 0) = Convert.ToUInt16(frmTimers.udMonOn.Value * ParameterArray_GC1111_R2(177, 5))
            ParameterArray_GC1111_R2(178, 0) = Convert.ToUInt16(frmTimers.udMainsTrans.Value * ParameterArray_GC1111_R2(178, 5))
            ParameterArray_GC1111_R2(179, 0) = Convert.ToUInt16(frmTimers.udGenTrans.Value * ParameterArray_GC1111_R2(179, 5))
            ParameterArray_GC1111_R2(180, 0) = Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * ParameterArray_GC1111_R2(180, 5))
            ParameterArray_GC1111_R2(181, 0) = Convert.ToUInt16(frmTimers.udStartDelay.Value * ParameterArray_GC1111_R2(181, 5))
            ParameterArray_GC1111_R2(182, 0) = Convert.ToUInt16(frmTimers.udReturnDelay.Value * ParameterArray_GC1111_R2(182, 5))
            ParameterArray_GC1111_R2(183, 0) = Convert.ToUInt16(frmTimers.udCoolTime.Value * ParameterArray_GC1111_R2(183, 5))
            ParameterArray_GC1111_R2(184, 0) = Convert.ToUInt16(frmTimers.udFailStop.Value * ParameterArray_GC1111_R2(184, 5))
            ParameterArray_GC1111_R2(185, 0) = Convert.ToUInt16(frmTimers.udStopSol.Value * ParameterArray_GC1111_R2(185, 5))
            ParameterArray_GC1111_R2(186, 0) = Convert.ToUInt16(frmTimers.udTransTime.Value * ParameterArray_GC1111_R2(186, 5))
            ParameterArray_GC1111_R2(187, 0) = Convert.ToUInt16(frmTimers.udPowerSave.Value * ParameterArray_GC1111_R2(187, 5))
            ParameterArray_GC1111_R2(188, 0) = Convert.ToUInt16(frmTimers.udPageDisplay.Value * ParameterArray_GC1111_R2(188, 5))
            ParameterArray_GC1111_R2(189, 0) = Convert.ToUInt16(frmTimers.udDeepSleep.Value * ParameterArray_GC1111_R2(189, 5))
            'Generator
            If frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False Then
                ParameterArray_GC1111_R2(190, 0) = 1
            ElseIf frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False Then
                ParameterArray_GC1111_R2(190, 0) = 0
            End If

            ' Poles and AC system are stored as list positions, not converted through
            ' GetIntegerFromString.
            ParameterArray_GC1111_R2(191, 0) = frmGenerator.cbPoles.SelectedIndex
            ParameterArray_GC1111_R2(192, 0) = frmGenerator.cbACSys.SelectedIndex
            ParameterArray_GC1111_R2(193, 0) = Convert.ToUInt16(frmGenerator.udLoadVolt.Value * ParameterArray_GC1111_R2(193, 5))
            ParameterArray_GC1111_R2(194, 0) = Convert.ToUInt16(frmGenerator.udLoadFreq.Value * ParameterArray_GC1111_R2(194, 5))
            ParameterArray_GC1111_R2(195, 0) = Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState)
            ParameterArray_GC1111_R2(196, 0) = MyFunctions.GetIntegerFromString(frmGenerator.cbDGPhaseRotAct.SelectedItem.ToString, 153)
            ParameterArray_GC1111_R2(197, 0) = Convert.ToUInt16(frmGenerator.chUVShut.CheckState)
            ParameterArray_GC1111_R2(198, 0) = Convert.ToUInt16(frmGenerator.udUVShutTh.Value * ParameterArray_GC1111_R2(198, 5))

            ParameterArray_GC1111_R2(199, 0) = Convert.ToUInt16(frmGenerator.chUVWar.CheckState)
            ' Each generator warning threshold (rows 200, 204, 208 and 212) is multiplied by the
            ' factor of the shutdown row just before its flag (198, 202, 206 and 210).
            ParameterArray_GC1111_R2(200, 0) = Convert.ToUInt16(frmGenerator.udUVWarTh.Value * ParameterArray_GC1111_R2(198, 5))

            ParameterArray_GC1111_R2(201, 0) = Convert.ToUInt16(frmGenerator.chOVShut.CheckState)
            ParameterArray_GC1111_R2(202, 0) = Convert.ToUInt16(frmGenerator.udOVShutTh.Value * ParameterArray_GC1111_R2(202, 5))

            ParameterArray_GC1111_R2(203, 0) = Convert.ToUInt16(frmGenerator.chOVWar.CheckState)
            ParameterArray_GC1111_R2(204, 0) = Convert.ToUInt16(frmGenerator.udOVWarTh.Value * ParameterArray_GC1111_R2(202, 5))

            ParameterArray_GC1111_R2(205, 0) = Convert.ToUInt16(frmGenerator.chUFShut.CheckState)
            ParameterArray_GC1111_R2(206, 0) = Convert.ToUInt16(frmGenerator.udUFShutTh.Value * ParameterArray_GC1111_R2(206, 5))

            ParameterArray_GC1111_R2(207, 0) = Convert.ToUInt16(frmGenerator.chUFWar.CheckState)
            ParameterArray_GC1111_R2(208, 0) = Convert.ToUInt16(frmGenerator.udUFWarTh.Value * ParameterArray_GC1111_R2(206, 5))

            ParameterArray_GC1111_R2(209, 0) = Convert.ToUInt16(frmGenerator.chOFShut.CheckState)
            ParameterArray_GC1111_R2(210, 0) = Convert.ToUInt16(frmGenerator.udOFShutTh.Value * ParameterArray_GC1111_R2(210, 5))

            ParameterArray_GC1111_R2(211, 0) = Convert.ToUInt16(frmGenerator.chOFWar.CheckState)
            ParameterArray_GC1111_R2(212, 0) = Convert.ToUInt16(frmGenerator.udOFWarTh.Value * ParameterArray_GC1111_R2(210, 5))

            ParameterArray_GC1111_R2(213, 0) = Convert.ToUInt16(frmGenerator.udCTPri.Value * ParameterArray_GC1111_R2(213, 5))
            ParameterArray_GC1111_R2(214, 0) = Convert.ToUInt16(frmGenerator.udFLRate.Value * ParameterArray_GC1111_R2(214, 5))
            ParameterArray_GC1111_R2(215, 0) = Convert.ToUInt16(frmGenerator.udOCTh.Value * ParameterArray_GC1111_R2(215, 5))
            ParameterArray_GC1111_R2(216, 0) = Convert.ToUInt16(frmGenerator.udOCDelay.Value * ParameterArray_GC1111_R2(216, 5))
            ' The overcurrent and unbalance actions are converted with 154, while the
            ' phase-rotation and overload actions use 153.
            ParameterArray_GC1111_R2(217, 0) = MyFunctions.GetIntegerFromString(frmGenerator.cbOCAction.SelectedItem.ToString, 154)

            ParameterArray_GC1111_R2(218, 0) = MyFunctions.GetIntegerFromString(frmGenerator.cbLoadUnbalAction.SelectedItem.ToString, 154)
            ParameterArray_GC1111_R2(219, 0) = Convert.ToUInt16(frmGenerator.udLoadUnbalTh.Value * ParameterArray_GC1111_R2(219, 5))
            ParameterArray_GC1111_R2(220, 0) = Convert.ToUInt16(frmGenerator.udLoadUnbalDelay.Value * ParameterArray_GC1111_R2(220, 5))
            ParameterArray_GC1111_R2(221, 0) = Convert.ToUInt16(frmGenerator.udGenRate.Value * ParameterArray_GC1111_R2(221, 5))
            ParameterArray_GC1111_R2(222, 0) = Convert.ToUInt16(frmGenerator.udLoadMonTh.Value * ParameterArray_GC1111_R2(222, 5))
            ParameterArray_GC1111_R2(223, 0) = Convert.ToUInt16(frmGenerator.udOLDelay.Value * ParameterArray_GC1111_R2(223, 5))
            ParameterArray_GC1111_R2(224, 0) = MyFunctions.GetIntegerFromString(frmGenerator.cbOLAction.SelectedItem.ToString, 153)
            'Mains
            ParameterArray_GC1111_R2(225, 0) = MyFunctions.GetIntegerFromString(frmMains.cbMainsSys11.SelectedItem.ToString, 146)
            ParameterArray_GC1111_R2(226, 0) = Convert.ToUInt16(frmMains.chMainsMonEn.CheckState)
            ParameterArray_GC1111_R2(227, 0) = Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState)
            ParameterArray_GC1111_R2(228, 0) = MyFunctions.GetIntegerFromString(frmMains.cbMainsPhaseRotAct.SelectedItem.ToString, 156)
            ParameterArray_GC1111_R2(229, 0) = Convert.ToUInt16(frmMains.chUVEnable.CheckState)
            ' In each mains trip/return pair, the trip value uses the return row's column-5 factor
            ' and the return value uses the trip row's factor. The pairs are 230/231, 233/234,
            ' 236/237 and 239/240, so changing either factor affects the other row.
            ParameterArray_GC1111_R2(230, 0) = Convert.ToUInt16(frmMains.udUVTrip.Value * ParameterArray_GC1111_R2(231, 5))
            ParameterArray_GC1111_R2(231, 0) = Convert.ToUInt16(frmMains.udUVReturn.Value * ParameterArray_GC1111_R2(230, 5))
            ParameterArray_GC1111_R2(232, 0) = Convert.ToUInt16(frmMains.chOVEnable.CheckState)
            ParameterArray_GC1111_R2(233, 0) = Convert.ToUInt16(frmMains.udOVTrip.Value * ParameterArray_GC1111_R2(234, 5))
            ParameterArray_GC1111_R2(234, 0) = Convert.ToUInt16(frmMains.udOVReturn.Value * ParameterArray_GC1111_R2(233, 5))
            ParameterArray_GC1111_R2(235, 0) = Convert.ToUInt16(frmMains.chUFEnable.CheckState)
            ParameterArray_GC1111_R2(236, 0) = Convert.ToUInt16(frmMains.udUFTrip.Value * ParameterArray_GC1111_R2(237, 5))
            ParameterArray_GC1111_R2(237, 0) = Convert.ToUInt16(frmMains.udUFReturn.Value * ParameterArray_GC1111_R2(236, 5))
            ParameterArray_GC1111_R2(238, 0) = Convert.ToUInt16(frmMains.chOFEnable.CheckState)
            ParameterArray_GC1111_R2(239, 0) = Convert.ToUInt16(frmMains.udOFTrip.Value * ParameterArray_GC1111_R2(240, 5))
            ParameterArray_GC1111_R2(240, 0) = Convert.ToUInt16(frmMains.udOFReturn.Value * ParameterArray_GC1111_R2(239, 5))
            'Engine
            ParameterArray_GC1111_R2(241, 0) = Convert.ToUInt16(frmEngine.udStartAttempts.Value * ParameterArray_GC1111_R2(241, 5))
            ParameterArray_GC1111_R2(242, 0) = Convert.ToUInt16(frmEngine.chDisOil.CheckState)
            ParameterArray_GC1111_R2(243, 0) = Convert.ToUInt16(frmEngine.udDisOilTh.Value * ParameterArray_GC1111_R2(243, 5))
            ParameterArray_GC1111_R2(244, 0) = Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState)
            ParameterArray_GC1111_R2(245, 0) = Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)
            ParameterArray_GC1111_R2(246, 0) = Convert.ToUInt16(frmEngine.udPresTranTime.Value * ParameterArray_GC1111_R2(246, 5))
            ParameterArray_GC1111_R2(247, 0) = Convert.ToUInt16(frmEngine.udDisFreq.Value * ParameterArray_GC1111_R2(247, 5))
            ParameterArray_GC1111_R2(248, 0) = Convert.ToUInt16(frmEngine.udDisSpeed.Value * ParameterArray_GC1111_R2(248, 5))
            ParameterArray_GC1111_R2(249, 0) = frmEngine.cbEngineSpeed.SelectedIndex
            ParameterArray_GC1111_R2(250, 0) = Convert.ToUInt16(frmEngine.udTeeth.Value * ParameterArray_GC1111_R2(250, 5))
            ParameterArray_GC1111_R2(251, 0) = Convert.ToUInt16(frmEngine.udWpointFreq.Value * ParameterArray_GC1111_R2(251, 5))
            ParameterArray_GC1111_R2(252, 0) = Convert.ToUInt16(frmEngine.chUSShut.CheckState)
            ParameterArray_GC1111_R2(253, 0) = Convert.ToUInt16(frmEngine.udUSShutTh.Value * ParameterArray_GC1111_R2(253, 5))
            ParameterArray_GC1111_R2(254, 0) = Convert.ToUInt16(frmEngine.udUSShutDelay.Value * ParameterArray_GC1111_R2(254, 5))
            ParameterArray_GC1111_R2(255, 0) = Convert.ToUInt16(frmEngine.udOSShutTh.Value * ParameterArray_GC1111_R2(255, 5))
            ParameterArray_GC1111_R2(256, 0) = Convert.ToUInt16(frmEngine.udOSShutDelay.Value * ParameterArray_GC1111_R2(256, 5))
            ' The battery and charging-alternator actions (rows 257, 260 and 263) store
            ' SelectedIndex directly, unlike the other action lists, which go through
            ' GetIntegerFromString.
            ParameterArray_GC1111_R2(257, 0) = frmEngine.cbLowBatAction.SelectedIndex
            ParameterArray_GC1111_R2(258, 0) = Convert.ToUInt16(frmEngine.udLowBatTh.Value * ParameterArray_GC1111_R2(258, 5))
            ParameterArray_GC1111_R2(259, 0) = Convert.ToUInt16(frmEngine.udLowBatDelay.Value * ParameterArray_GC1111_R2(259, 5))
            ParameterArray_GC1111_R2(260, 0) = frmEngine.cbHighBatAction.SelectedIndex
            ParameterArray_GC1111_R2(261, 0) = Convert.ToUInt16(frmEngine.udHighBatTh.Value * ParameterArray_GC1111_R2(261, 5))
            ParameterArray_GC1111_R2(262, 0) = Convert.ToUInt16(frmEngine.udHighBatDelay.Value * ParameterArray_GC1111_R2(262, 5))
            ParameterArray_GC1111_R2(263, 0) = frmEngine.cbCAAction.SelectedIndex
            ParameterArray_GC1111_R2(264, 0) = Convert.ToUInt16(frmEngine.udCAFailTh.Value * ParameterArray_GC1111_R2(264, 5))
            ParameterArray_GC1111_R2(265, 0) = Convert.ToUInt16(frmEngine.udCADelay.Value * ParameterArray_GC1111_R2(265, 5))
            ParameterArray_GC1111_R2(266, 0) = Convert.ToUInt16(frmEngine.udPHTime.Value * ParameterArray_GC1111_R2(266, 5))
            ParameterArray_GC1111_R2(267, 0) = Convert.ToUInt16(frmEngine.chPHTempEn.CheckState)
            ParameterArray_GC1111_R2(268, 0) = Convert.ToUInt16(frmEngine.udPHTemp.Value * ParameterArray_GC1111_R2(268, 5))

            'Maintenance
            ParameterArray_GC1111_R2(270, 0) = Convert.ToUInt16(frmMaintenance.udOilFilter.Value * ParameterArray_GC1111_R2(270, 5))
            ParameterArray_GC1111_R2(269, 0) = MyFunctions.GetIntegerFromString(frmMaintenance.cbOilAction.SelectedItem.ToString, 155)
            ParameterArray_GC1111_R2(272, 0) = Convert.ToUInt16(frmMaintenance.udAirFilter.Value * ParameterArray_GC1111_R2(272, 5))
            ParameterArray_GC1111_R2(271, 0) = MyFunctions.GetIntegerFromString(frmMaintenance.cbAirAction.SelectedItem.ToString, 155)
            ParameterArray_GC1111_R2(274, 0) = Convert.ToUInt16(frmMaintenance.udFuelFilter.Value * ParameterArray_GC1111_R2(274, 5))
            ParameterArray_GC1111_R2(273, 0) = MyFunctions.GetIntegerFromString(frmMaintenance.cbFuelAction.SelectedItem.ToString, 155)
            ' The serial number is padded to 12 characters by MyFunctions.StringPadding. If the
            ' result were shorter than 12, ElementAt would throw and the method would return
            ' False.
            Dim IDStr As String = MyFunctions.StringPadding(frmModule.tbEngineSerNum.Text, 12)

            For Temp = 0 To 11
                ' Converting a Char gives its UTF-16 code, so 'A' is stored as 65. Rows 275 to 286
                ' hold one character each.
                ParameterArray_GC1111_R2(275 + Temp, 0) = Convert.ToInt16(IDStr.ElementAt(Temp))
            Next

            ' All ten name texts are reset to 20 spaces on each call, so a shorter new name never
            ' leaves characters from an earlier one.
            For Temp = 0 To 9
                Aux_Inputs_Strings(Temp) = "                    "
            Next

            ' DI A
            Dim idxAux As Integer
            ' With a 20-character blank, 20 / 2 gives 10, and 10 minus NumberOfAuxiliaryStings
            ' (10) gives 0. Every name therefore starts at position 0, so the name is
            ' left-aligned, not centred.
            idxAux = Aux_Inputs_Strings(0).ToString.Length / 2
            idxAux = NumberOfAuxiliaryStings - idxAux
            ' Removing as many spaces as the name has characters, then inserting the name, keeps
            ' the text at 20 characters. For example, "PUMP" leaves 16 trailing spaces. A name
            ' longer than 20 makes Remove throw, and the method returns False.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(idxAux, DigitalInputs.tbDIAName.Text.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(idxAux, DigitalInputs.tbDIAName.Text)

            ' DI B
            idxAux = Aux_Inputs_Strings(1).ToString.Length / 2
            idxAux = NumberOfAuxiliaryStings - idxAux
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(idxAux, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(idxAux, DigitalInputs.tbDIBName.Text)

            ' DI C
            idxAux = Aux_Inputs_Strings(2).ToString.Length / 2
            idxAux = NumberOfAuxiliaryStings - idxAux
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(idxAux, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(idxAux, DigitalInputs.tbDICName.Text)

            ' DI D
            idxAux = Aux_Inputs_Strings(3).ToString.Length / 2
            idxAux = NumberOfAuxiliaryStings - idxAux
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(idxAux, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(idxAux, DigitalInputs.tbDIDName.Text)

            idxAux = Aux_Inputs_Strings(4).ToString.Length / 2
            idxAux = NumberOfAuxiliaryStings - idxAux
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(idxAux, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(idxAux, DigitalInputs.tbDIEName.Text)

            ' DI F
            idxAux = Aux_Inputs_Strings(5).ToString.Length / 2
            idxAux = NumberOfAuxiliaryStings - idxAux
            ' Slots 5 to 8 take their names from InputSensorCalib controls, not from
            ' DigitalInputs, in the order DIF, engine temperature, fuel sensor and LOP current.
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(idxAux, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(idxAux, InputSensorCalib.tbDIFName.Text)

            'Engine Temp DI
            idxAux = Aux_Inputs_Strings(6).ToString.Length / 2
            idxAux = NumberOfAuxiliaryStings - idxAux
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(idxAux, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(idxAux, InputSensorCalib.tbEngTempDIName.Text)

            'FLS DI
            idxAux = Aux_Inputs_Strings(7).ToString.Length / 2
            idxAux = NumberOfAuxiliaryStings - idxAux
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(idxAux, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(idxAux, InputSensorCalib.tbDIHName.Text)

            'LOP current DI
            idxAux = Aux_Inputs_Strings(8).ToString.Length / 2
            idxAux = NumberOfAuxiliaryStings - idxAux
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(idxAux, InputSensorCalib.tbDIOName.Text.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(idxAux, InputSensorCalib.tbDIOName.Text)

            ' Profile ID
            idxAux = Aux_Inputs_Strings(9).ToString.Length / 2
            idxAux = NumberOfAuxiliaryStings - idxAux
            ' Slot 9 holds the profile ID, padded the same way as the input names.
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(idxAux, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(idxAux, frmModule.tbProfileId.Text)

            ' Reached only after every row and all ten name texts have been written.
            Return True
        Catch ex As Exception
            ' Any exception from the conversions, parses, missing selections or string edits ends
            ' up here.
            Return False
        End Try
    End Function

End Module
