' Copies the configuration controls of the settings forms into column 3 of the first table of
' frmMain.FileSavingDataSet, one fixed row index per parameter, and returns True, or False as soon
' as any step throws. Numeric up-down values are multiplied by the row's factor in column 5 of
' Parameter_array_GC611_R2 and converted to 16-bit integers. Check boxes are stored as their
' CheckState number, and combo boxes as their SelectedIndex or through GetIntegerFromString. Three
' ten-point curves, the engine serial number and ten 20-character name strings follow, the names
' first being built in the shared Aux_Inputs_Strings array. The table must already hold every row
' addressed, up to 269, before this is called.
Partial Module M_GC611_R2
    '*****************************************************************************************
    '   Name: FinaliseXmlConfig_GC611R2
    '   Date: dd aug 2015
    '
    '   Description: Saves the configuration controls values
    '*****************************************************************************************
    Public Function FinaliseXmlConfig_GC611_R2() As Boolean

        ' Loop index for the three ten-point curve tables that are written together in one loop
        ' further down.
        Dim k As Integer
        ' Any exception inside the block, such as a missing row, an empty combo selection, a text
        ' that does not parse or an out-of-range conversion, ends the save with False. Rows
        ' assigned before the failing line keep their new values, so the table can be left partly
        ' updated.
        Try
            ' The first table is renamed before any value is written; every row index below
            ' addresses this same table, so its rows must already exist in the fixed order this
            ' method assumes.
            frmMain.FileSavingDataSet.Tables(0).TableName = "Parameter_set_GC611_R2"
            ' SelectedIndex is stored unchanged, so a combo box with nothing selected stores -1
            ' rather than failing.
            frmMain.FileSavingDataSet.Tables(0).Rows(0)(3) = frmModule.cbPowerOnMode.SelectedIndex
            ' CheckState converts to 0 for unchecked, 1 for checked and 2 for indeterminate; the
            ' same encoding is used for every check box saved below.
            frmMain.FileSavingDataSet.Tables(0).Rows(1)(3) = CUShort(frmModule.chPowerOnLampTest.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(2)(3) = CUShort(frmModule.chDeepSleepEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(3)(3) = CUShort(frmModule.chAutoClearWarningEnable.CheckState)
            ' Converted with CShort rather than CUShort, so this row can hold a negative value;
            ' CShort throws outside -32768 to 32767, which lands in the Catch.
            frmMain.FileSavingDataSet.Tables(0).Rows(4)(3) = CShort(frmModule.udContrast.Value)
            frmMain.FileSavingDataSet.Tables(0).Rows(5)(3) = CUShort(frmModule.chPowerSaveMode.CheckState)
            '***************************************************************************
            'Digital Input
            '***************************************************************************
            frmMain.FileSavingDataSet.Tables(0).Rows(6)(3) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 54)
            ' Polarity, action and activation are stored as plain list positions, so the order of
            ' items in these combo boxes must match the encoding the saved file expects.
            frmMain.FileSavingDataSet.Tables(0).Rows(7)(3) = DigitalInputs.cbDIAPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(8)(3) = DigitalInputs.cbDIAAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(9)(3) = DigitalInputs.cbDIAActiv.SelectedIndex
            ' Both the row and the scale factor are indexed by NumberOfAuxiliaryStings here, while
            ' the delay rows of inputs B to E use literals 15, 20, 25 and 30. With a factor of 10,
            ' a delay of 2.5 stores 25; CUShort rounds halves to the nearest even number, so 0.25
            ' times 10 stores 2, and a negative or over-65535 product throws.
            frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings)(3) = CUShort(DigitalInputs.udDIADelay.Value * Parameter_array_GC611_R2(NumberOfAuxiliaryStings, 5))

            ' Source combos pass the selected item's text, not its index, to GetIntegerFromString
            ' with 54 as the second argument; a SelectedItem of Nothing makes ToString throw and
            ' the save returns False.
            frmMain.FileSavingDataSet.Tables(0).Rows(11)(3) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 54)
            frmMain.FileSavingDataSet.Tables(0).Rows(12)(3) = DigitalInputs.cbDIBPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(13)(3) = DigitalInputs.cbDIBAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(14)(3) = DigitalInputs.cbDIBActiv.SelectedIndex
            ' Input B repeats input A's five-row layout shifted by five rows: source, polarity,
            ' action, activation, scaled delay.
            frmMain.FileSavingDataSet.Tables(0).Rows(15)(3) = CUShort(DigitalInputs.udDIBDelay.Value * Parameter_array_GC611_R2(15, 5))

            ' Input C occupies rows 16 to 20 in the same layout.
            frmMain.FileSavingDataSet.Tables(0).Rows(16)(3) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 54)
            frmMain.FileSavingDataSet.Tables(0).Rows(17)(3) = DigitalInputs.cbDICPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(18)(3) = DigitalInputs.cbDICAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(19)(3) = DigitalInputs.cbDICActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(20)(3) = CUShort(DigitalInputs.udDICDelay.Value * Parameter_array_GC611_R2(20, 5))

            ' Input D occupies rows 21 to 25.
            frmMain.FileSavingDataSet.Tables(0).Rows(21)(3) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 54)
            frmMain.FileSavingDataSet.Tables(0).Rows(22)(3) = DigitalInputs.cbDIDPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(23)(3) = DigitalInputs.cbDIDAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(24)(3) = DigitalInputs.cbDIDActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(25)(3) = CUShort(DigitalInputs.udDIDDelay.Value * Parameter_array_GC611_R2(25, 5))

            ' Input E occupies rows 26 to 30, ending the plain digital-input block.
            frmMain.FileSavingDataSet.Tables(0).Rows(26)(3) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 54)
            frmMain.FileSavingDataSet.Tables(0).Rows(27)(3) = DigitalInputs.cbDIEPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(28)(3) = DigitalInputs.cbDIEAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(29)(3) = DigitalInputs.cbDIEActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(30)(3) = CUShort(DigitalInputs.udDIEDelay.Value * Parameter_array_GC611_R2(30, 5))
            '**************************************************************************
            'EngTemp Input              Engine Analog temp Sensor Tab
            '**************************************************************************
            frmMain.FileSavingDataSet.Tables(0).Rows(31)(3) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex

            ' The engine temperature sensor's digital-input settings reuse the five-row layout, at
            ' rows 32 to 36.
            frmMain.FileSavingDataSet.Tables(0).Rows(32)(3) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 54)
            frmMain.FileSavingDataSet.Tables(0).Rows(33)(3) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(34)(3) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(35)(3) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(36)(3) = CUShort(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_GC611_R2(36, 5))

            ' Enable flag and scaled threshold come in pairs: shutdown at rows 37 and 38, warning
            ' at rows 39 and 40.
            frmMain.FileSavingDataSet.Tables(0).Rows(37)(3) = CUShort(InputSensorCalib.chEngineTempShutdownEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(38)(3) = CUShort(InputSensorCalib.udEngineTempShutdownThreshold.Value * Parameter_array_GC611_R2(38, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(39)(3) = CUShort(InputSensorCalib.chEngineTempWarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(40)(3) = CUShort(InputSensorCalib.udEngineTempWarningThreshold.Value * Parameter_array_GC611_R2(40, 5))

            ' Rows 42 to 61, between this action and the fuel block, hold the engine temperature
            ' curve, filled inside the k loop below.
            frmMain.FileSavingDataSet.Tables(0).Rows(41)(3) = InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex

            '**************************************************************************************************************************
            'Fuel Level Sensor (FLS) Input    Fuel Analog Temp Sensor Tab              Fuel level Input tab
            '**************************************************************************************************************************
            frmMain.FileSavingDataSet.Tables(0).Rows(62)(3) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex

            ' Fuel level digital-input settings occupy rows 63 to 67 in the same five-row layout.
            frmMain.FileSavingDataSet.Tables(0).Rows(63)(3) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 54)
            frmMain.FileSavingDataSet.Tables(0).Rows(64)(3) = InputSensorCalib.cbDIHPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(65)(3) = InputSensorCalib.cbDIHAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(66)(3) = InputSensorCalib.cbDIHActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(67)(3) = CUShort(InputSensorCalib.udDIHDelay.Value * Parameter_array_GC611_R2(67, 5))

            ' Shutdown and warning pairs for fuel level follow at rows 68 to 71.
            frmMain.FileSavingDataSet.Tables(0).Rows(68)(3) = CUShort(InputSensorCalib.chFlsShutdownEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(69)(3) = CUShort(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_GC611_R2(69, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(70)(3) = CUShort(InputSensorCalib.chFlsWarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(71)(3) = CUShort(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_GC611_R2(71, 5))

            ' Capacity and theft threshold each use their own row's factor from column 5.
            frmMain.FileSavingDataSet.Tables(0).Rows(72)(3) = CUShort(InputSensorCalib.udFuelCap.Value * Parameter_array_GC611_R2(72, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(73)(3) = CUShort(InputSensorCalib.chFuelTheftAlarm.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(74)(3) = CUShort(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_GC611_R2(74, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(75)(3) = InputSensorCalib.cbFuelAction.SelectedIndex
            ' Rows 77 to 96 after this hold the fuel level curve, written in the k loop below.
            frmMain.FileSavingDataSet.Tables(0).Rows(76)(3) = InputSensorCalib.cbFlsReference.SelectedIndex

            '**************************************************************************************************************************
            'Lube Oil Pressure (LOP) Analog Curve  Tab LOP-Analog Curve
            '**************************************************************************************************************************

            frmMain.FileSavingDataSet.Tables(0).Rows(97)(3) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex

            ' The resistive LOP digital-input block occupies rows 98 to 102.
            frmMain.FileSavingDataSet.Tables(0).Rows(98)(3) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 54)
            frmMain.FileSavingDataSet.Tables(0).Rows(99)(3) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(100)(3) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(101)(3) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(102)(3) = CUShort(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_GC611_R2(102, 5))

            ' Shutdown and warning pairs for resistive LOP occupy rows 103 to 106.
            frmMain.FileSavingDataSet.Tables(0).Rows(103)(3) = CUShort(InputSensorCalib.chLOPShutDownEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(104)(3) = CUShort(InputSensorCalib.udLOPShutDownThreshold.Value * Parameter_array_GC611_R2(104, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(105)(3) = CUShort(InputSensorCalib.chLOPLevelWarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(106)(3) = CUShort(InputSensorCalib.udLOPWarningThreshold.Value * Parameter_array_GC611_R2(106, 5))

            ' Rows 108 to 127 hold the resistive LOP curve from the k loop; the current-sensor
            ' block resumes at row 128.
            frmMain.FileSavingDataSet.Tables(0).Rows(107)(3) = InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex
            ' Besides being stored, this selection decides below whether current-curve rows 139 to
            ' 158 come from the text boxes or from fixed values.
            frmMain.FileSavingDataSet.Tables(0).Rows(128)(3) = InputSensorCalib.cbLOPCurrSelectn.SelectedIndex
            ' Digital input O occupies rows 129 to 133 in the five-row layout.
            frmMain.FileSavingDataSet.Tables(0).Rows(129)(3) = GetIntegerFromString(InputSensorCalib.cbDIOSource.SelectedItem.ToString, 54)
            frmMain.FileSavingDataSet.Tables(0).Rows(130)(3) = InputSensorCalib.cbDIOPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(131)(3) = InputSensorCalib.cbDIOAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(132)(3) = InputSensorCalib.cbDIOActivation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(133)(3) = CUShort(InputSensorCalib.udDIODelay.Value * Parameter_array_GC611_R2(133, 5))

            ' Shutdown and warning pairs for the current sensor occupy rows 134 to 137.
            frmMain.FileSavingDataSet.Tables(0).Rows(134)(3) = CUShort(InputSensorCalib.chLOPCurShtEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(135)(3) = CUShort(InputSensorCalib.udLOPCurShtThresh.Value * Parameter_array_GC611_R2(135, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(136)(3) = CUShort(InputSensorCalib.chLOPCurWarnEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(137)(3) = CUShort(InputSensorCalib.udLOPCurWarnThresh.Value * Parameter_array_GC611_R2(137, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(138)(3) = InputSensorCalib.cbS3CircuitFaultAction.SelectedIndex


            ' Index for the ten-point current curve; point s uses row 139 + 2s for x and 140 + 2s
            ' for y, so s = 0 writes rows 139 and 140 and s = 9 writes rows 157 and 158.
            Dim s As Integer
            ' Compares the selected item's text with this exact string; any other selection takes
            ' the Else branch.
            If InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "Lube Oil Pressure" Then
                For s = 0 To 9
                    ' X values are parsed as Double and multiplied by a fixed 10 rather than a
                    ' table factor, so text 4.5 stores 45. Double.Parse follows the current
                    ' culture, and a text that fails to parse throws and the save returns False.
                    frmMain.FileSavingDataSet.Tables(0).Rows(139 + 2 * s)(3) = CUShort(Double.Parse(InputSensorCalib.tbLOPCurrx(s).Text) * 10)
                    ' Each of the ten y points is scaled by the factor of row 140, not by its own
                    ' row's factor, and CShort allows negative values.
                    frmMain.FileSavingDataSet.Tables(0).Rows(140 + 2 * s)(3) = CShort(Double.Parse(InputSensorCalib.tbLOPCurry(s).Text) * Parameter_array_GC611_R2(140, 5))
                Next
            Else
                For s = 0 To 9
                    ' When the selection does not match, every x row gets 4 and every y row gets
                    ' 40, whatever the text boxes hold.
                    frmMain.FileSavingDataSet.Tables(0).Rows(139 + 2 * s)(3) = 4
                    frmMain.FileSavingDataSet.Tables(0).Rows(140 + 2 * s)(3) = 40
                Next
            End If
            ' One pass writes one point of three curves at once: k = 0 writes rows 108/109, 42/43
            ' and 77/78, and k = 9 writes rows 126/127, 60/61 and 95/96.
            For k = 0 To 9
                ' X values go through Integer.Parse, so a decimal text such as 1.5 throws and the
                ' save returns False.
                frmMain.FileSavingDataSet.Tables(0).Rows(108 + 2 * k)(3) = CUShort(Integer.Parse(InputSensorCalib.tbLOPx(k).Text))
                ' The factor of row 109 scales all ten LOP y values.
                frmMain.FileSavingDataSet.Tables(0).Rows(109 + 2 * k)(3) = CUShort(Double.Parse(InputSensorCalib.tbLOPy(k).Text) * Parameter_array_GC611_R2(109, 5))
                frmMain.FileSavingDataSet.Tables(0).Rows(42 + 2 * k)(3) = CUShort(Integer.Parse(InputSensorCalib.tbETx(k).Text))
                ' Engine temperature y values use CShort and the factor of row 43, so they may be
                ' negative.
                frmMain.FileSavingDataSet.Tables(0).Rows(43 + 2 * k)(3) = CShort(Double.Parse(InputSensorCalib.tbETy(k).Text) * Parameter_array_GC611_R2(43, 5))
                frmMain.FileSavingDataSet.Tables(0).Rows(77 + 2 * k)(3) = CUShort(Integer.Parse(InputSensorCalib.tbFLSx(k).Text))
                ' The factor of row 78 scales all ten fuel level y values.
                frmMain.FileSavingDataSet.Tables(0).Rows(78 + 2 * k)(3) = CUShort(Double.Parse(InputSensorCalib.tbFLSy(k).Text) * Parameter_array_GC611_R2(78, 5))

            Next

            '**************************************************************************************************************************
            '*Digital Outputs
            '**************************************************************************************************************************
            frmMain.FileSavingDataSet.Tables(0).Rows(159)(3) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 117)
            ' Polarity uses GetIntegerFromString with 167 and sources use 117; outputs A to F
            ' alternate source and polarity across rows 159 to 170.
            frmMain.FileSavingDataSet.Tables(0).Rows(160)(3) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(161)(3) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 117)
            frmMain.FileSavingDataSet.Tables(0).Rows(162)(3) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(163)(3) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 117)
            frmMain.FileSavingDataSet.Tables(0).Rows(164)(3) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(165)(3) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 117)
            frmMain.FileSavingDataSet.Tables(0).Rows(166)(3) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(167)(3) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 117)
            frmMain.FileSavingDataSet.Tables(0).Rows(168)(3) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)

            ' Output F closes the output block at rows 169 and 170.
            frmMain.FileSavingDataSet.Tables(0).Rows(169)(3) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 117)
            frmMain.FileSavingDataSet.Tables(0).Rows(170)(3) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)


            '*****************************************************************************
            'Timers
            '****************************************************************************
            frmMain.FileSavingDataSet.Tables(0).Rows(171)(3) = CUShort(frmTimers.udCrankTime.Value() * Parameter_array_GC611_R2(171, 5))
            ' Timer rows 171 to 186 all store the control value times the same row's factor,
            ' converted by CUShort with the same rounding and overflow rules as the delays.
            frmMain.FileSavingDataSet.Tables(0).Rows(172)(3) = CUShort(frmTimers.udCrankRest.Value() * Parameter_array_GC611_R2(172, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(173)(3) = CUShort(frmTimers.udManStartDelay.Value() * Parameter_array_GC611_R2(173, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(174)(3) = CUShort(frmTimers.udAutoStartDelay.Value() * Parameter_array_GC611_R2(174, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(175)(3) = CUShort(frmTimers.udMonOn.Value() * Parameter_array_GC611_R2(175, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(176)(3) = CUShort(frmTimers.udGenTrans.Value() * Parameter_array_GC611_R2(176, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(177)(3) = CUShort(frmTimers.udWarmUpDelay.Value() * Parameter_array_GC611_R2(177, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(178)(3) = CUShort(frmTimers.udCoolTime.Value() * Parameter_array_GC611_R2(178, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(179)(3) = CUShort(frmTimers.udFailStop.Value() * Parameter_array_GC611_R2(179, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(180)(3) = CUShort(frmTimers.udStopSol.Value() * Parameter_array_GC611_R2(180, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(181)(3) = CUShort(frmTimers.udTransTime.Value() * Parameter_array_GC611_R2(181, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(182)(3) = CUShort(frmTimers.udPowerSave.Value() * Parameter_array_GC611_R2(182, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(183)(3) = CUShort(frmTimers.udPageDisplay.Value() * Parameter_array_GC611_R2(183, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(184)(3) = CUShort(frmTimers.udDeepSleep.Value() * Parameter_array_GC611_R2(184, 5))
            ' Last timer row; the generator block starts at row 187.
            frmMain.FileSavingDataSet.Tables(0).Rows(185)(3) = CUShort(frmTimers.udAudAlarm.Value() * Parameter_array_GC611_R2(185, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(186)(3) = CUShort(frmTimers.udTestMode.Value() * Parameter_array_GC611_R2(186, 5))

            '**************************************************************************************************************************
            '*Generator Current Setting And Object Settings
            '**************************************************************************************************************************
            'alternate frequency parameter is initialised through radiobuttons
            If frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False Then
                ' Row 187 is set only when exactly one of the two radio buttons is checked; if
                ' both or neither are, the row keeps whatever it held before.
                frmMain.FileSavingDataSet.Tables(0).Rows(187)(3) = 1
            ElseIf frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False Then
                frmMain.FileSavingDataSet.Tables(0).Rows(187)(3) = 0
            End If
            ' Poles and AC system are stored as list positions.
            frmMain.FileSavingDataSet.Tables(0).Rows(188)(3) = frmGenerator.cbPoles.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(189)(3) = frmGenerator.cbACSys.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(190)(3) = CUShort(frmGenerator.udLoadVolt.Value * Parameter_array_GC611_R2(190, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(191)(3) = CUShort(frmGenerator.udLoadFreq.Value * Parameter_array_GC611_R2(191, 5))

            ' Under-voltage, over-voltage, under-frequency and over-frequency each take four rows
            ' (shutdown enable, shutdown threshold, warning enable, warning threshold), covering
            ' rows 192 to 207.
            frmMain.FileSavingDataSet.Tables(0).Rows(192)(3) = CUShort(frmGenerator.chUVShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(193)(3) = CUShort(frmGenerator.udUVShutTh.Value * Parameter_array_GC611_R2(193, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(194)(3) = CUShort(frmGenerator.chUVWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(195)(3) = CUShort(frmGenerator.udUVWarTh.Value * Parameter_array_GC611_R2(195, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(196)(3) = CUShort(frmGenerator.chOVShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(197)(3) = CUShort(frmGenerator.udOVShutTh.Value * Parameter_array_GC611_R2(197, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(198)(3) = CUShort(frmGenerator.chOVWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(199)(3) = CUShort(frmGenerator.udOVWarTh.Value * Parameter_array_GC611_R2(199, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(200)(3) = CUShort(frmGenerator.chUFShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(201)(3) = CUShort(frmGenerator.udUFShutTh.Value * Parameter_array_GC611_R2(201, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(202)(3) = CUShort(frmGenerator.chUFWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(203)(3) = CUShort(frmGenerator.udUFWarTh.Value * Parameter_array_GC611_R2(203, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(204)(3) = CUShort(frmGenerator.chOFShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(205)(3) = CUShort(frmGenerator.udOFShutTh.Value * Parameter_array_GC611_R2(205, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(206)(3) = CUShort(frmGenerator.chOFWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(207)(3) = CUShort(frmGenerator.udOFWarTh.Value * Parameter_array_GC611_R2(207, 5))

            ' CT primary and full-load rating are scaled by their own rows' factors.
            frmMain.FileSavingDataSet.Tables(0).Rows(208)(3) = CUShort(frmGenerator.udCTPri.Value * Parameter_array_GC611_R2(208, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(209)(3) = CUShort(frmGenerator.udFLRate.Value * Parameter_array_GC611_R2(209, 5))

            ' The action row 212 is written before threshold row 210 and delay row 211; the order
            ' does not matter because each statement targets a different row.
            frmMain.FileSavingDataSet.Tables(0).Rows(212)(3) = frmGenerator.cbOCAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(210)(3) = CUShort(frmGenerator.udOCTh.Value * Parameter_array_GC611_R2(210, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(211)(3) = CUShort(frmGenerator.udOCDelay.Value * Parameter_array_GC611_R2(211, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(213)(3) = CUShort(frmGenerator.udGenRate.Value * Parameter_array_GC611_R2(213, 5))
            ' Overload follows the same pattern: action at row 216, threshold at 214, delay at
            ' 215.
            frmMain.FileSavingDataSet.Tables(0).Rows(216)(3) = frmGenerator.cbOLAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(214)(3) = CUShort(frmGenerator.udLoadMonTh.Value * Parameter_array_GC611_R2(214, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(215)(3) = CUShort(frmGenerator.udOLDelay.Value * Parameter_array_GC611_R2(215, 5))

            '**************************************************************************************************************************
            'Engine
            '**************************************************************************************************************************

            frmMain.FileSavingDataSet.Tables(0).Rows(217)(3) = CUShort(frmEngine.udStartAttempts.Value() * Parameter_array_GC611_R2(217, 5))
            ' Engine settings run from row 217 to row 240, mixing scaled values, check-box states
            ' and list positions.
            frmMain.FileSavingDataSet.Tables(0).Rows(218)(3) = CUShort(frmEngine.chDisOil.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(219)(3) = CUShort(frmEngine.udDisOilTh.Value * Parameter_array_GC611_R2(219, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(220)(3) = CUShort(frmEngine.chPresMonStartSwitch.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(221)(3) = CUShort(frmEngine.chPresMonStartSensor.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(222)(3) = CUShort(frmEngine.chDisOilSwitch.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(223)(3) = CUShort(frmEngine.udPresTranTime.Value * Parameter_array_GC611_R2(223, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(224)(3) = CUShort(frmEngine.udDisFreq.Value * Parameter_array_GC611_R2(224, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(225)(3) = CUShort(frmEngine.udDisSpeed.Value * Parameter_array_GC611_R2(225, 5))
            ' Engine speed selection is stored as a list position.
            frmMain.FileSavingDataSet.Tables(0).Rows(226)(3) = frmEngine.cbEngineSpeed.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(227)(3) = CUShort(frmEngine.chUSShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(228)(3) = CUShort(frmEngine.udUSShutTh.Value * Parameter_array_GC611_R2(228, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(229)(3) = CUShort(frmEngine.udUSShutDelay.Value * Parameter_array_GC611_R2(229, 5))
            ' Over-speed saves only threshold and delay; no enable check box is read for it.
            frmMain.FileSavingDataSet.Tables(0).Rows(230)(3) = CUShort(frmEngine.udOSShutTh.Value * Parameter_array_GC611_R2(230, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(231)(3) = CUShort(frmEngine.udOSShutDelay.Value * Parameter_array_GC611_R2(231, 5))

            ' Low and high battery each take three rows: action index, scaled threshold, scaled
            ' delay.
            frmMain.FileSavingDataSet.Tables(0).Rows(232)(3) = frmEngine.cbLowBatAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(233)(3) = CUShort(frmEngine.udLowBatTh.Value * Parameter_array_GC611_R2(233, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(234)(3) = CUShort(frmEngine.udLowBatDelay.Value * Parameter_array_GC611_R2(234, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(235)(3) = frmEngine.cbHighBatAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(236)(3) = CUShort(frmEngine.udHighBatTh.Value * Parameter_array_GC611_R2(236, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(237)(3) = CUShort(frmEngine.udHighBatDelay.Value * Parameter_array_GC611_R2(237, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(238)(3) = CUShort(frmEngine.udPHTime.Value * Parameter_array_GC611_R2(238, 5))
            ' The preheat temperature enable flag at row 239 sits between the preheat time and
            ' temperature rows.
            frmMain.FileSavingDataSet.Tables(0).Rows(239)(3) = CUShort(frmEngine.chPHTempEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(240)(3) = CUShort(frmEngine.udPHTemp.Value * Parameter_array_GC611_R2(240, 5))
            '************************************************************************************
            'Maintenance
            '************************************************************************************
            frmMain.FileSavingDataSet.Tables(0).Rows(241)(3) = frmMaintenance.cbOilAction.SelectedIndex
            ' Oil, air and fuel filters each store an action index followed by a scaled interval,
            ' covering rows 241 to 246.
            frmMain.FileSavingDataSet.Tables(0).Rows(242)(3) = CUShort(frmMaintenance.udOilFilter.Value * Parameter_array_GC611_R2(242, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(243)(3) = frmMaintenance.cbAirAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(244)(3) = CUShort(frmMaintenance.udAirFilter.Value * Parameter_array_GC611_R2(244, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(245)(3) = frmMaintenance.cbFuelAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(246)(3) = CUShort(frmMaintenance.udFuelFilter.Value * Parameter_array_GC611_R2(246, 5))
            '************************************************************************************************
            'EngineSerialNumber
            Dim EngSerNumString_GC611 As String = StringPadding(frmModule.tbEngineSerNum.Text, 12)
            ' The loop below reads 12 characters from the result of StringPadding called with
            ' length 12.
            Dim j As Integer
            ' One character per row from 247 to 258, each stored as its character code from Asc; a
            ' string shorter than 12 makes ElementAt throw and the save returns False.
            For j = 0 To 11
                frmMain.FileSavingDataSet.Tables(0).Rows(247 + j)(3) = Asc(EngSerNumString_GC611.ElementAt(j))
            Next
            '**************************************************************************************************************************
            'Auxilliary input names
            '**************************************************************************************************************************
            Dim tempval As Integer
            ' The UShort counter both indexes Aux_Inputs_Strings and selects the target rows at
            ' the end.
            Dim counter As UShort
            ' Each of the ten entries of the shared Aux_Inputs_Strings array is reset to 20 spaces
            ' first, so names from an earlier save never carry over.
            For counter = 0 To 9
                Aux_Inputs_Strings(counter) = "                    " '20 bytes 
            Next
            '                            1                                   0         '
            '43210987654321098765432109876543210Byte number                     '
            '                        Byte   1               0   DIA
            '                        Byte   3               2   DIB 
            '                        Byte   5               4   DIC 
            '                        Byte   7               6   DID 
            '                        Byte   9               8   DIE 
            '                        Byte  11              10   DIF 
            '                        Byte  13              12   ETDI 
            '                        Byte  15              14   DIH 
            '                        Byte  17              16   DIO 
            '                        Byte  19              18   Profile Name 

            tempval = CInt(Aux_Inputs_Strings(0).ToString.Length / 2)
            ' tempval first holds half of the 20-character length, that is 10; this line turns it
            ' into the start position NumberOfAuxiliaryStings minus 10, which must lie within the
            ' string or Remove throws.
            tempval = NumberOfAuxiliaryStings - tempval
            ' Remove deletes exactly as many spaces as the name has characters, and Insert puts
            ' the name in their place, so the entry stays 20 long; a 5-character name at start 0
            ' gives the name followed by 15 spaces. A name longer than the room after the start
            ' makes Remove throw and the save returns False.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(tempval, DigitalInputs.tbDIAName.Text.Length)
            ' Insert must follow Remove; inserting without removing would push the entry past 20
            ' characters.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(tempval, DigitalInputs.tbDIAName.Text)


            ' The same remove-then-insert is repeated for inputs B to O; each block differs only
            ' in the array index and the text box read.
            tempval = CInt(Aux_Inputs_Strings(1).ToString.Length / 2)
            tempval = NumberOfAuxiliaryStings - tempval
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(tempval, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(tempval, DigitalInputs.tbDIBName.Text)

            tempval = CInt(Aux_Inputs_Strings(2).ToString.Length / 2)
            tempval = NumberOfAuxiliaryStings - tempval
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(tempval, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(tempval, DigitalInputs.tbDICName.Text)

            tempval = CInt(Aux_Inputs_Strings(3).ToString.Length / 2)
            tempval = NumberOfAuxiliaryStings - tempval
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(tempval, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(tempval, DigitalInputs.tbDIDName.Text)

            tempval = CInt(Aux_Inputs_Strings(4).ToString.Length / 2)
            tempval = NumberOfAuxiliaryStings - tempval
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(tempval, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(tempval, DigitalInputs.tbDIEName.Text)

            tempval = CInt(Aux_Inputs_Strings(5).ToString.Length / 2)
            tempval = NumberOfAuxiliaryStings - tempval
            ' Entry 5 takes its name from InputSensorCalib rather than DigitalInputs, as do
            ' entries 6 to 8.
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(tempval, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(tempval, InputSensorCalib.tbDIFName.Text)

            tempval = CInt(Aux_Inputs_Strings(6).ToString.Length / 2)
            tempval = NumberOfAuxiliaryStings - tempval
            ' Entry 6 holds the name of the engine temperature digital input.
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(tempval, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(tempval, InputSensorCalib.tbEngTempDIName.Text)

            tempval = CInt(Aux_Inputs_Strings(7).ToString.Length / 2)
            tempval = NumberOfAuxiliaryStings - tempval
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(tempval, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(tempval, InputSensorCalib.tbDIHName.Text)

            tempval = CInt(Aux_Inputs_Strings(8).ToString.Length / 2)
            tempval = NumberOfAuxiliaryStings - tempval
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(tempval, InputSensorCalib.tbDIOName.Text.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(tempval, InputSensorCalib.tbDIOName.Text)

            tempval = CInt(Aux_Inputs_Strings(9).ToString.Length / 2)
            tempval = NumberOfAuxiliaryStings - tempval
            ' The last entry holds the profile id from frmModule instead of an input name.
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(tempval, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(tempval, frmModule.tbProfileId.Text)
            ' Row 258 + (counter + 2) puts entry 0 in row 260 and entry 9 in row 269; row 259,
            ' between the serial number and the names, is not written here.
            For counter = 0 To 9
                ' Whole 20-character strings are stored one per row, unlike the serial number,
                ' which is spread as one character code per row.
                frmMain.FileSavingDataSet.Tables(0).Rows(258 + (counter + 2))(3) = Aux_Inputs_Strings(counter)
            Next

        Catch ex As Exception
            ' The exception itself is discarded; the caller sees only False.
            Return False
        End Try

        ' Reached only when every assignment above completed without throwing.
        Return True
    End Function

End Module
