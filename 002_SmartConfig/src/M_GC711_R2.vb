' Copies the settings shown on this model's configuration forms into column 0 of
' Parameter_array_GC711_R2, and rebuilds the ten label texts in Aux_Inputs_Strings.
' FinaliseConfiguration_GC711_R2 reads the form controls tab by tab and writes one row per
' setting. Combo indexes and check states go in raw, while numeric entries are multiplied by the
' factor kept in column 5 of a row. Ten-point calibration tables fill pairs of consecutive rows.
' The column-5 factors must already hold their values before the function runs, since every scaled
' entry reads them. Any exception stops the copy with a False result, and rows written before the
' failure keep their new values.
Partial Module M_GC711_R2
    ' Characters of the engine serial number are written into this text one by one.
    Dim temp_string_engine As String = "ABCDEFGHIJ12"
    ' Source and event texts of this model: the sources hold none, so each list carries only the
    ' entries the code names (first entry, "User Configured", the 1X entries named by index).
    Friend Event_descrition_GC711_R2() As String = {"No Alarm"}

    ''' <summary>
    ''' Stands for a row and parameter index in this model's functions; their neighbouring rows give it.
    ''' </summary>
    Friend Const NumberOfAuxiliaryStings As Integer = 10

    ''' <summary>
    ''' Returns True once every row and label is written, and False on the first exception. There is
    ''' no rollback, so after a failure column 0 may hold a mix of new and earlier values. Scaled
    ''' entries follow one pattern: the control value times a column-5 factor, rounded by
    ''' Convert.ToUInt16 to the nearest integer with ties to even. A result below 0 or above 65535
    ''' raises OverflowException. For example, a delay of 2.5 with a factor of 10 stores 25, while
    ''' 700 with a factor of 100 would overflow and end the function.
    ''' </summary>
    Public Function FinaliseConfiguration_GC711_R2() As Boolean
        ' The single Try covers every step below, so all of these land in the Catch: a combo with
        ' no selection (ToString on a Nothing SelectedItem), unparsable table text, and
        ' out-of-range conversions.
        Try
            ' Loop counter for resetting the ten label strings.
            Dim idx As UInt16
            ' Holds the character offset at which each label name is inserted.
            Dim tmp As Integer

            'General tab
            Parameter_array_GC711_R2(0, 0) = frmModule.cbPowerOnMode.SelectedIndex
            ' A CheckState converts to its enum value: 0 for unchecked, 1 for checked, and 2 for
            ' the indeterminate state of a three-state box.
            Parameter_array_GC711_R2(1, 0) = System.Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)
            Parameter_array_GC711_R2(2, 0) = System.Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState)
            Parameter_array_GC711_R2(3, 0) = System.Convert.ToUInt16(frmModule.chAutoClearWarningEnable.CheckState)
            ' Contrast is stored without a column-5 factor and through the signed conversion,
            ' unlike the scaled rows that follow.
            Parameter_array_GC711_R2(4, 0) = System.Convert.ToInt16(frmModule.udContrast.Value)
            Parameter_array_GC711_R2(5, 0) = System.Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)

            'EngineNO
            Dim temporary_string As String

            ' StringPadding receives the serial text and the length 12. The loop below reads
            ' exactly 12 characters, so if the returned text is shorter, ElementAt throws and the
            ' function returns False.
            temporary_string = StringPadding(frmModule.tbEngineSerNum.Text, 12)

            For i = 0 To 11
                ' Each character is stored as its UTF-16 code, one per row from 273 to 284. For
                ' example, a serial starting with 'A' puts 65 in row 273. A code above 32767 would
                ' overflow ToInt16.
                Parameter_array_GC711_R2(273 + i, 0) = System.Convert.ToInt16(temporary_string.ElementAt(i))
            Next

            'Digital inputs tab
            'DIA
            Parameter_array_GC711_R2(6, 0) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 53)
            ' Combo indexes are stored unscaled, in the order the list shows its items, so
            ' reordering a combo's items changes the stored codes.
            Parameter_array_GC711_R2(7, 0) = DigitalInputs.cbDIAPolarity.SelectedIndex
            Parameter_array_GC711_R2(8, 0) = DigitalInputs.cbDIAAction.SelectedIndex
            Parameter_array_GC711_R2(9, 0) = DigitalInputs.cbDIAActiv.SelectedIndex
            ' Each digital input takes five rows: source, polarity, action, activation and delay.
            ' DIA starts at row 6, so its delay sits in row 10, the value of
            ' NumberOfAuxiliaryStings used here as the index. The delay is scaled by that row's
            ' own column-5 factor.
            Parameter_array_GC711_R2(NumberOfAuxiliaryStings, 0) = System.Convert.ToUInt16(DigitalInputs.udDIADelay.Value * Parameter_array_GC711_R2(NumberOfAuxiliaryStings, 5))

            'DIB
            Parameter_array_GC711_R2(11, 0) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 53)
            Parameter_array_GC711_R2(12, 0) = DigitalInputs.cbDIBPolarity.SelectedIndex
            Parameter_array_GC711_R2(13, 0) = DigitalInputs.cbDIBAction.SelectedIndex
            Parameter_array_GC711_R2(14, 0) = DigitalInputs.cbDIBActiv.SelectedIndex
            ' Same five-row layout as DIA, shifted by 5 per input: DIB occupies rows 11 to 15, DIC
            ' 16 to 20, DID 21 to 25 and DIE 26 to 30.
            Parameter_array_GC711_R2(15, 0) = System.Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * Parameter_array_GC711_R2(15, 5))

            'DIC
            Parameter_array_GC711_R2(16, 0) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 53)
            Parameter_array_GC711_R2(17, 0) = DigitalInputs.cbDICPolarity.SelectedIndex
            Parameter_array_GC711_R2(18, 0) = DigitalInputs.cbDICAction.SelectedIndex
            Parameter_array_GC711_R2(19, 0) = DigitalInputs.cbDICActiv.SelectedIndex
            Parameter_array_GC711_R2(20, 0) = System.Convert.ToUInt16(DigitalInputs.udDICDelay.Value * Parameter_array_GC711_R2(20, 5))

            'DID
            Parameter_array_GC711_R2(21, 0) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 53)
            Parameter_array_GC711_R2(22, 0) = DigitalInputs.cbDIDPolarity.SelectedIndex
            Parameter_array_GC711_R2(23, 0) = DigitalInputs.cbDIDAction.SelectedIndex
            Parameter_array_GC711_R2(24, 0) = DigitalInputs.cbDIDActiv.SelectedIndex
            Parameter_array_GC711_R2(25, 0) = System.Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * Parameter_array_GC711_R2(25, 5))

            'DIE
            Parameter_array_GC711_R2(26, 0) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 53)
            Parameter_array_GC711_R2(27, 0) = DigitalInputs.cbDIEPolarity.SelectedIndex
            Parameter_array_GC711_R2(28, 0) = DigitalInputs.cbDIEAction.SelectedIndex
            Parameter_array_GC711_R2(29, 0) = DigitalInputs.cbDIEActiv.SelectedIndex
            Parameter_array_GC711_R2(30, 0) = System.Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * Parameter_array_GC711_R2(30, 5))

            'Analog inputs
            'High Water Temperature

            Parameter_array_GC711_R2(31, 0) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex
            ' The engine-temperature block extends the five digital-input rows with shutdown and
            ' warning enables and thresholds, filling rows 31 to 41. Its ten-point curve fills
            ' rows 42 to 61 in the loop further down.
            Parameter_array_GC711_R2(32, 0) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 53)
            Parameter_array_GC711_R2(33, 0) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
            Parameter_array_GC711_R2(34, 0) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex
            Parameter_array_GC711_R2(35, 0) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
            Parameter_array_GC711_R2(36, 0) = System.Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_GC711_R2(36, 5))
            ' Enable flags and thresholds alternate, shutdown first and then warning, and each
            ' threshold uses its own row's factor.
            Parameter_array_GC711_R2(37, 0) = System.Convert.ToUInt16(InputSensorCalib.chEngineTempShutdownEnable.CheckState)
            Parameter_array_GC711_R2(38, 0) = System.Convert.ToUInt16(InputSensorCalib.udEngineTempShutdownThreshold.Value * Parameter_array_GC711_R2(38, 5))
            Parameter_array_GC711_R2(39, 0) = System.Convert.ToUInt16(InputSensorCalib.chEngineTempWarningEnable.CheckState)
            Parameter_array_GC711_R2(40, 0) = System.Convert.ToUInt16(InputSensorCalib.udEngineTempWarningThreshold.Value * Parameter_array_GC711_R2(40, 5))
            Parameter_array_GC711_R2(41, 0) = InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex

            'FLS

            Parameter_array_GC711_R2(62, 0) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex
            ' The fuel-level block reuses the same layout from row 62 and adds capacity, theft
            ' alarm, theft threshold, action and reference in rows 72 to 76. Its curve fills rows
            ' 77 to 96.
            Parameter_array_GC711_R2(63, 0) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 53)
            Parameter_array_GC711_R2(64, 0) = InputSensorCalib.cbDIHPolarity.SelectedIndex
            Parameter_array_GC711_R2(65, 0) = InputSensorCalib.cbDIHAction.SelectedIndex
            Parameter_array_GC711_R2(66, 0) = InputSensorCalib.cbDIHActiv.SelectedIndex
            Parameter_array_GC711_R2(67, 0) = System.Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * Parameter_array_GC711_R2(67, 5))
            Parameter_array_GC711_R2(68, 0) = System.Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState)
            Parameter_array_GC711_R2(69, 0) = System.Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_GC711_R2(69, 5))
            Parameter_array_GC711_R2(70, 0) = System.Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState)
            Parameter_array_GC711_R2(71, 0) = System.Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_GC711_R2(71, 5))
            ' Tank capacity is scaled like the thresholds, so a large capacity with a large factor
            ' can exceed 65535 and make the function return False.
            Parameter_array_GC711_R2(72, 0) = System.Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * Parameter_array_GC711_R2(72, 5))
            Parameter_array_GC711_R2(73, 0) = System.Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState)
            Parameter_array_GC711_R2(74, 0) = System.Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_GC711_R2(74, 5))
            Parameter_array_GC711_R2(75, 0) = InputSensorCalib.cbFuelAction.SelectedIndex
            Parameter_array_GC711_R2(76, 0) = InputSensorCalib.cbFlsReference.SelectedIndex

            'LOP     
            Parameter_array_GC711_R2(97, 0) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex
            ' The lube-oil-pressure block fills rows 97 to 107, and its curve fills rows 108 to
            ' 127.
            Parameter_array_GC711_R2(98, 0) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 53)
            Parameter_array_GC711_R2(99, 0) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
            Parameter_array_GC711_R2(100, 0) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
            Parameter_array_GC711_R2(101, 0) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
            Parameter_array_GC711_R2(102, 0) = System.Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_GC711_R2(102, 5))
            Parameter_array_GC711_R2(103, 0) = System.Convert.ToUInt16(InputSensorCalib.chLOPShutDownEnable.CheckState)
            Parameter_array_GC711_R2(104, 0) = System.Convert.ToUInt16(InputSensorCalib.udLOPShutDownThreshold.Value * Parameter_array_GC711_R2(104, 5))
            Parameter_array_GC711_R2(105, 0) = System.Convert.ToUInt16(InputSensorCalib.chLOPLevelWarningEnable.CheckState)
            Parameter_array_GC711_R2(106, 0) = System.Convert.ToUInt16(InputSensorCalib.udLOPWarningThreshold.Value * Parameter_array_GC711_R2(106, 5))
            Parameter_array_GC711_R2(107, 0) = InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex

            ''Analog inputs S3
            Parameter_array_GC711_R2(128, 0) = InputSensorCalib.cbLOPCurrSelectn.SelectedIndex
            ' The S3 block fills rows 128 to 138. Its own ten-point table in rows 139 to 158 is
            ' filled by the branch after the loop.
            Parameter_array_GC711_R2(129, 0) = GetIntegerFromString(InputSensorCalib.cbDIOSource.SelectedItem.ToString, 53)
            Parameter_array_GC711_R2(130, 0) = InputSensorCalib.cbDIOPolarity.SelectedIndex
            Parameter_array_GC711_R2(131, 0) = InputSensorCalib.cbDIOAction.SelectedIndex
            Parameter_array_GC711_R2(132, 0) = InputSensorCalib.cbDIOActivation.SelectedIndex
            Parameter_array_GC711_R2(133, 0) = System.Convert.ToUInt16(InputSensorCalib.udDIODelay.Value * Parameter_array_GC711_R2(133, 5))
            Parameter_array_GC711_R2(134, 0) = System.Convert.ToUInt16(InputSensorCalib.chLOPCurShtEn.CheckState)
            Parameter_array_GC711_R2(135, 0) = System.Convert.ToUInt16(InputSensorCalib.udLOPCurShtThresh.Value * Parameter_array_GC711_R2(135, 5))
            Parameter_array_GC711_R2(136, 0) = System.Convert.ToUInt16(InputSensorCalib.chLOPCurWarnEn.CheckState)
            Parameter_array_GC711_R2(137, 0) = System.Convert.ToUInt16(InputSensorCalib.udLOPCurWarnThresh.Value * Parameter_array_GC711_R2(137, 5))
            Parameter_array_GC711_R2(138, 0) = InputSensorCalib.cbS3CircuitFaultAction.SelectedIndex

            ' Fills three calibration tables in one pass: point i goes to the x row base + 2i and
            ' the y row base + 2i + 1. For i = 3, the LOP pair lands in rows 114 and 115, the
            ' temperature pair in 48 and 49, and the fuel pair in 83 and 84.
            For i = 0 To 9
                ' The x value is parsed as a whole number and stored unscaled. Text with a decimal
                ' point raises a FormatException, a negative number overflows ToUInt16, and either
                ' makes the function return False.
                Parameter_array_GC711_R2(108 + 2 * i, 0) = System.Convert.ToUInt16(Int32.Parse(InputSensorCalib.tbLOPx(i).Text))
                ' Every y point of this table is scaled by the factor of its first y row, 109, not
                ' by the column 5 of the row being written.
                Parameter_array_GC711_R2(109 + 2 * i, 0) = System.Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(i).Text) * Parameter_array_GC711_R2(109, 5))

                Parameter_array_GC711_R2(42 + 2 * i, 0) = System.Convert.ToUInt16(Int32.Parse(InputSensorCalib.tbETx(i).Text))
                ' Temperature y values use the signed ToInt16, so results from -32768 to 32767 are
                ' accepted here, while the other two tables reject negatives.
                Parameter_array_GC711_R2(43 + 2 * i, 0) = System.Convert.ToInt16(Double.Parse(InputSensorCalib.tbETy(i).Text) * Parameter_array_GC711_R2(43, 5))

                Parameter_array_GC711_R2(77 + 2 * i, 0) = System.Convert.ToUInt16(Int32.Parse(InputSensorCalib.tbFLSx(i).Text))
                ' Fuel y values are scaled by row 78's factor for all ten points.
                Parameter_array_GC711_R2(78 + 2 * i, 0) = System.Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(i).Text) * Parameter_array_GC711_R2(78, 5))
            Next

            'LOP 0-5 V sensor
            If ((InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "0-5V Sensor") Or (InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "Lube Oil Pressure")) Then
                ' Only these two selections take the table from the form. The test compares the
                ' selected item's text, so renaming either list entry sends that selection to the
                ' fixed-value branch.
                For i = 0 To 9
                    ' x values here are scaled by a fixed 10 rather than a column-5 factor. So 2.5
                    ' typed in the box is stored as 25, and 0.25 gives 2.5, which rounds to 2
                    ' under ties to even.
                    Parameter_array_GC711_R2(139 + 2 * i, 0) = System.Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPCurrx(i).Text) * 10)
                    ' y values use row 140's factor for every point and go through the signed
                    ' conversion.
                    Parameter_array_GC711_R2(140 + 2 * i, 0) = System.Convert.ToInt16(Double.Parse(InputSensorCalib.tbLOPCurry(i).Text) * Parameter_array_GC711_R2(140, 5))
                Next
            Else
                ' Any other selection overwrites all ten points with the constant pair 4 and 40,
                ' so whatever these rows held before is replaced.
                For i = 0 To 9
                    Parameter_array_GC711_R2(139 + 2 * i, 0) = 4
                    Parameter_array_GC711_R2(140 + 2 * i, 0) = 40
                Next
            End If

            'Digital outputs
            Parameter_array_GC711_R2(159, 0) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 116)
            ' Outputs take two rows each, source then polarity, from row 159 to 170.
            ' GetIntegerFromString receives the item text plus 116 for all six sources and 167 for
            ' all six polarities.
            Parameter_array_GC711_R2(160, 0) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)
            Parameter_array_GC711_R2(161, 0) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 116)
            Parameter_array_GC711_R2(162, 0) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)
            Parameter_array_GC711_R2(163, 0) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 116)
            Parameter_array_GC711_R2(164, 0) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
            Parameter_array_GC711_R2(165, 0) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 116)
            Parameter_array_GC711_R2(166, 0) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)
            Parameter_array_GC711_R2(167, 0) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 116)
            Parameter_array_GC711_R2(168, 0) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)
            Parameter_array_GC711_R2(169, 0) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 116)
            Parameter_array_GC711_R2(170, 0) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)


            'Timers
            Parameter_array_GC711_R2(171, 0) = System.Convert.ToUInt16(frmTimers.udCrankTime.Value * Parameter_array_GC711_R2(171, 5))
            Parameter_array_GC711_R2(172, 0) = System.Convert.ToUInt16(frmTimers.udCrankRest.Value * Parameter_array_GC711_R2(172, 5))
            Parameter_array_GC711_R2(173, 0) = System.Convert.ToUInt16(frmTimers.udManStartDelay.Value * Parameter_array_GC711_R2(173, 5))
            Parameter_array_GC711_R2(174, 0) = System.Convert.ToUInt16(frmTimers.udAutoStartDelay.Value * Parameter_array_GC711_R2(174, 5))
            Parameter_array_GC711_R2(175, 0) = System.Convert.ToUInt16(frmTimers.udMonOn.Value * Parameter_array_GC711_R2(175, 5))
            Parameter_array_GC711_R2(176, 0) = System.Convert.ToUInt16(frmTimers.udGenTrans.Value * Parameter_array_GC711_R2(176, 5))
            Parameter_array_GC711_R2(177, 0) = System.Convert.ToUInt16(frmTimers.udCoolTime.Value * Parameter_array_GC711_R2(177, 5))
            Parameter_array_GC711_R2(178, 0) = System.Convert.ToUInt16(frmTimers.udFailStop.Value * Parameter_array_GC711_R2(178, 5))
            Parameter_array_GC711_R2(179, 0) = System.Convert.ToUInt16(frmTimers.udStopSol.Value * Parameter_array_GC711_R2(179, 5))
            Parameter_array_GC711_R2(180, 0) = System.Convert.ToUInt16(frmTimers.udPowerSave.Value * Parameter_array_GC711_R2(180, 5))
            Parameter_array_GC711_R2(181, 0) = System.Convert.ToUInt16(frmTimers.udPageDisplay.Value * Parameter_array_GC711_R2(181, 5))
            Parameter_array_GC711_R2(182, 0) = System.Convert.ToUInt16(frmTimers.udDeepSleep.Value * Parameter_array_GC711_R2(182, 5))
            Parameter_array_GC711_R2(183, 0) = System.Convert.ToUInt16(frmTimers.udAudAlarm.Value * Parameter_array_GC711_R2(183, 5))
            Parameter_array_GC711_R2(184, 0) = System.Convert.ToUInt16(frmTimers.udTestMode.Value * Parameter_array_GC711_R2(184, 5))

            'Generator
            'Frequency range
            If (frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False) Then
                ' Row 185 is set only when exactly one of the two buttons is checked. If both or
                ' neither are checked, the row keeps the value it had before this call.
                Parameter_array_GC711_R2(185, 0) = 1
            ElseIf (frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False) Then
                Parameter_array_GC711_R2(185, 0) = 0
            End If
            ' Pole count and AC system are stored as list positions, not as the numbers the lists
            ' display.
            Parameter_array_GC711_R2(186, 0) = frmGenerator.cbPoles.SelectedIndex
            Parameter_array_GC711_R2(187, 0) = frmGenerator.cbACSys.SelectedIndex
            ' This warning threshold is scaled by row 193's factor, the one its shutdown threshold
            ' uses, rather than by row 195's own column 5. The overvoltage, underfrequency and
            ' overfrequency warnings below do the same with rows 197, 201 and 205.
            Parameter_array_GC711_R2(188, 0) = System.Convert.ToUInt16(frmGenerator.udLoadVolt.Value * Parameter_array_GC711_R2(188, 5))
            Parameter_array_GC711_R2(189, 0) = System.Convert.ToUInt16(frmGenerator.udLoadFreq.Value * Parameter_array_GC711_R2(189, 5))
            Parameter_array_GC711_R2(190, 0) = System.Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState)
            Parameter_array_GC711_R2(191, 0) = frmGenerator.cbDGPhaseRotAct.SelectedIndex

            'Undervoltage
            Parameter_array_GC711_R2(192, 0) = System.Convert.ToUInt16(frmGenerator.chUVShut.CheckState)
            Parameter_array_GC711_R2(193, 0) = System.Convert.ToUInt16(frmGenerator.udUVShutTh.Value * Parameter_array_GC711_R2(193, 5))
            Parameter_array_GC711_R2(194, 0) = System.Convert.ToUInt16(frmGenerator.chUVWar.CheckState)
            Parameter_array_GC711_R2(195, 0) = System.Convert.ToUInt16(frmGenerator.udUVWarTh.Value * Parameter_array_GC711_R2(193, 5))

            'Overvoltage
            Parameter_array_GC711_R2(196, 0) = System.Convert.ToUInt16(frmGenerator.chOVShut.CheckState)
            Parameter_array_GC711_R2(197, 0) = System.Convert.ToUInt16(frmGenerator.udOVShutTh.Value * Parameter_array_GC711_R2(197, 5))
            Parameter_array_GC711_R2(198, 0) = System.Convert.ToUInt16(frmGenerator.chOVWar.CheckState)
            Parameter_array_GC711_R2(199, 0) = System.Convert.ToUInt16(frmGenerator.udOVWarTh.Value * Parameter_array_GC711_R2(197, 5))

            'Underfrequency
            Parameter_array_GC711_R2(200, 0) = System.Convert.ToUInt16(frmGenerator.chUFShut.CheckState)
            Parameter_array_GC711_R2(201, 0) = System.Convert.ToUInt16(frmGenerator.udUFShutTh.Value * Parameter_array_GC711_R2(201, 5))
            Parameter_array_GC711_R2(202, 0) = System.Convert.ToUInt16(frmGenerator.chUFWar.CheckState)
            Parameter_array_GC711_R2(203, 0) = System.Convert.ToUInt16(frmGenerator.udUFWarTh.Value * Parameter_array_GC711_R2(201, 5))

            'Overfrequency
            Parameter_array_GC711_R2(204, 0) = System.Convert.ToUInt16(frmGenerator.chOFShut.CheckState)
            Parameter_array_GC711_R2(205, 0) = System.Convert.ToUInt16(frmGenerator.udOFShutTh.Value * Parameter_array_GC711_R2(205, 5))
            Parameter_array_GC711_R2(206, 0) = System.Convert.ToUInt16(frmGenerator.chOFWar.CheckState)
            Parameter_array_GC711_R2(207, 0) = System.Convert.ToUInt16(frmGenerator.udOFWarTh.Value * Parameter_array_GC711_R2(205, 5))

            'Engine Tab
            'Start attempts
            Parameter_array_GC711_R2(208, 0) = System.Convert.ToUInt16(frmEngine.udStartAttempts.Value * Parameter_array_GC711_R2(208, 5))

            ''Speed detection
            Parameter_array_GC711_R2(209, 0) = System.Convert.ToUInt16(frmEngine.chDisOil.CheckState)
            ' Each detection threshold is scaled by its own row's factor, so a threshold typed
            ' with decimals is kept only to the precision that factor allows.
            Parameter_array_GC711_R2(210, 0) = System.Convert.ToUInt16(frmEngine.udDisOilTh.Value * Parameter_array_GC711_R2(210, 5))

            ''Pressure detection
            Parameter_array_GC711_R2(211, 0) = System.Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState)
            Parameter_array_GC711_R2(212, 0) = System.Convert.ToUInt16(frmEngine.chPresMonStartSensor.CheckState)
            Parameter_array_GC711_R2(213, 0) = System.Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)
            Parameter_array_GC711_R2(214, 0) = System.Convert.ToUInt16(frmEngine.udPresTranTime.Value * Parameter_array_GC711_R2(214, 5))

            ''Frequency detection
            Parameter_array_GC711_R2(215, 0) = System.Convert.ToUInt16(frmEngine.udDisFreq.Value * Parameter_array_GC711_R2(215, 5))

            'RPM Detection
            Parameter_array_GC711_R2(216, 0) = System.Convert.ToUInt16(frmEngine.udDisSpeed.Value * Parameter_array_GC711_R2(216, 5))

            'Charge alternator voltage
            Parameter_array_GC711_R2(217, 0) = System.Convert.ToUInt16(frmEngine.cbChrgAltVolten.CheckState)
            Parameter_array_GC711_R2(218, 0) = System.Convert.ToUInt16(frmEngine.udChrgAltVoltThresh.Value * Parameter_array_GC711_R2(218, 5))

            ''Engine speed
            Parameter_array_GC711_R2(219, 0) = frmEngine.cbEngineSpeed.SelectedIndex
            ' The teeth count and the following frequency value pass through the scaled pattern
            ' too, so they are stored as typed only when their factor is 1.
            Parameter_array_GC711_R2(220, 0) = System.Convert.ToUInt16(frmEngine.udTeeth.Value * Parameter_array_GC711_R2(220, 5))
            Parameter_array_GC711_R2(221, 0) = System.Convert.ToUInt16(frmEngine.udWpointFreq.Value * Parameter_array_GC711_R2(221, 5))

            ''Overspeed
            Parameter_array_GC711_R2(222, 0) = System.Convert.ToUInt16(frmEngine.chUSShut.CheckState)
            Parameter_array_GC711_R2(223, 0) = System.Convert.ToUInt16(frmEngine.udUSShutTh.Value * Parameter_array_GC711_R2(223, 5))
            Parameter_array_GC711_R2(224, 0) = System.Convert.ToUInt16(frmEngine.udUSShutDelay.Value * Parameter_array_GC711_R2(224, 5))

            Parameter_array_GC711_R2(225, 0) = System.Convert.ToUInt16(frmEngine.udOSShutTh.Value * Parameter_array_GC711_R2(225, 5))
            Parameter_array_GC711_R2(226, 0) = System.Convert.ToUInt16(frmEngine.udOSShutDelay.Value * Parameter_array_GC711_R2(226, 5))

            ' Row 227 is scaled like the other speed values and has no enable or delay row beside
            ' it.
            Parameter_array_GC711_R2(227, 0) = System.Convert.ToUInt16(frmEngine.udOvrSpdLmit2.Value * Parameter_array_GC711_R2(227, 5))

            ''Battery
            Parameter_array_GC711_R2(228, 0) = frmEngine.cbLowBatAction.SelectedIndex
            ' The battery and charge-air blocks each store a combo index followed by a scaled
            ' threshold and a scaled delay, three rows per block from row 228 to 236.
            Parameter_array_GC711_R2(229, 0) = System.Convert.ToUInt16(frmEngine.udLowBatTh.Value * Parameter_array_GC711_R2(229, 5))
            Parameter_array_GC711_R2(230, 0) = System.Convert.ToUInt16(frmEngine.udLowBatDelay.Value * Parameter_array_GC711_R2(230, 5))

            Parameter_array_GC711_R2(231, 0) = frmEngine.cbHighBatAction.SelectedIndex
            Parameter_array_GC711_R2(232, 0) = System.Convert.ToUInt16(frmEngine.udHighBatTh.Value * Parameter_array_GC711_R2(232, 5))
            Parameter_array_GC711_R2(233, 0) = System.Convert.ToUInt16(frmEngine.udHighBatDelay.Value * Parameter_array_GC711_R2(233, 5))

            'Charge air
            Parameter_array_GC711_R2(234, 0) = frmEngine.cbCAAction.SelectedIndex
            Parameter_array_GC711_R2(235, 0) = System.Convert.ToUInt16(frmEngine.udCAFailTh.Value * Parameter_array_GC711_R2(235, 5))
            Parameter_array_GC711_R2(236, 0) = System.Convert.ToUInt16(frmEngine.udCADelay.Value * Parameter_array_GC711_R2(236, 5))

            'Preheating
            Parameter_array_GC711_R2(237, 0) = System.Convert.ToUInt16(frmEngine.udPHTime.Value * Parameter_array_GC711_R2(237, 5))
            Parameter_array_GC711_R2(238, 0) = System.Convert.ToUInt16(frmEngine.chPHTempEn.CheckState)
            Parameter_array_GC711_R2(239, 0) = System.Convert.ToUInt16(frmEngine.udPHTemp.Value * Parameter_array_GC711_R2(239, 5))

            'Maintenance tab
            Parameter_array_GC711_R2(240, 0) = frmMaintenance.cbOilAction.SelectedIndex
            ' Maintenance rows alternate an action index and a scaled filter interval, from row
            ' 240 to 245.
            Parameter_array_GC711_R2(241, 0) = System.Convert.ToUInt16(frmMaintenance.udOilFilter.Value * Parameter_array_GC711_R2(241, 5))
            Parameter_array_GC711_R2(242, 0) = frmMaintenance.cbAirAction.SelectedIndex
            Parameter_array_GC711_R2(243, 0) = System.Convert.ToUInt16(frmMaintenance.udAirFilter.Value * Parameter_array_GC711_R2(243, 5))
            Parameter_array_GC711_R2(244, 0) = frmMaintenance.cbFuelAction.SelectedIndex
            Parameter_array_GC711_R2(245, 0) = System.Convert.ToUInt16(frmMaintenance.udFuelFilter.Value * Parameter_array_GC711_R2(245, 5))

            'Governor tab
            Parameter_array_GC711_R2(246, 0) = frmGovernor.cbGovActApp.SelectedIndex
            ' Governor rows 246 to 255 mix combo indexes, stored raw, with scaled speeds, boosts
            ' and times.
            Parameter_array_GC711_R2(247, 0) = System.Convert.ToUInt16(frmGovernor.udActSpeed1.Value * Parameter_array_GC711_R2(247, 5))
            Parameter_array_GC711_R2(248, 0) = frmGovernor.cbActDir1.SelectedIndex
            Parameter_array_GC711_R2(249, 0) = System.Convert.ToUInt16(frmGovernor.udCrankBoost1.Value * Parameter_array_GC711_R2(249, 5))
            Parameter_array_GC711_R2(250, 0) = System.Convert.ToUInt16(frmGovernor.udInitLowSpdDelay.Value * Parameter_array_GC711_R2(250, 5))
            Parameter_array_GC711_R2(251, 0) = System.Convert.ToUInt16(frmGovernor.udInitLowSpd.Value * Parameter_array_GC711_R2(251, 5))
            Parameter_array_GC711_R2(252, 0) = System.Convert.ToUInt16(frmGovernor.udPidTrigSpd.Value * Parameter_array_GC711_R2(252, 5))
            Parameter_array_GC711_R2(253, 0) = System.Convert.ToUInt16(frmGovernor.udRampUpTime.Value * Parameter_array_GC711_R2(253, 5))
            Parameter_array_GC711_R2(254, 0) = System.Convert.ToUInt16(frmGovernor.udPIDOnTime.Value * Parameter_array_GC711_R2(254, 5))
            Parameter_array_GC711_R2(255, 0) = frmGovernor.cbSetSpeedSel1.SelectedIndex

            ' The two parameter sets, rows 256 to 263 and 264 to 271, hold the same eight fields
            ' in the same order. One set is read from the Gen controls and the other from the Eng
            ' controls. A gain of 0.35 with a factor of 100 would store 35.
            Parameter_array_GC711_R2(256, 0) = System.Convert.ToUInt16(frmGovernor.udGenSetSpeed.Value * Parameter_array_GC711_R2(256, 5))
            Parameter_array_GC711_R2(257, 0) = System.Convert.ToUInt16(frmGovernor.udGenPIDKp.Value * Parameter_array_GC711_R2(257, 5))
            Parameter_array_GC711_R2(258, 0) = System.Convert.ToUInt16(frmGovernor.udGenPIDKi.Value * Parameter_array_GC711_R2(258, 5))
            Parameter_array_GC711_R2(259, 0) = System.Convert.ToUInt16(frmGovernor.udGenPIDKd.Value * Parameter_array_GC711_R2(259, 5))
            Parameter_array_GC711_R2(260, 0) = System.Convert.ToUInt16(frmGovernor.udGenDither.Value * Parameter_array_GC711_R2(260, 5))
            Parameter_array_GC711_R2(261, 0) = System.Convert.ToUInt16(frmGovernor.udGenGSTrigger.Value * Parameter_array_GC711_R2(261, 5))
            Parameter_array_GC711_R2(262, 0) = System.Convert.ToUInt16(frmGovernor.udGenLoadFact.Value * Parameter_array_GC711_R2(262, 5))
            Parameter_array_GC711_R2(263, 0) = System.Convert.ToUInt16(frmGovernor.udGenUnloadFact.Value * Parameter_array_GC711_R2(263, 5))
            Parameter_array_GC711_R2(264, 0) = System.Convert.ToUInt16(frmGovernor.udEngSetSpeed.Value * Parameter_array_GC711_R2(264, 5))
            Parameter_array_GC711_R2(265, 0) = System.Convert.ToUInt16(frmGovernor.udEngPIDKp.Value * Parameter_array_GC711_R2(265, 5))
            Parameter_array_GC711_R2(266, 0) = System.Convert.ToUInt16(frmGovernor.udEngPIDKi.Value * Parameter_array_GC711_R2(266, 5))
            Parameter_array_GC711_R2(267, 0) = System.Convert.ToUInt16(frmGovernor.udEngPIDKd.Value * Parameter_array_GC711_R2(267, 5))
            Parameter_array_GC711_R2(268, 0) = System.Convert.ToUInt16(frmGovernor.udEngDither.Value * Parameter_array_GC711_R2(268, 5))
            Parameter_array_GC711_R2(269, 0) = System.Convert.ToUInt16(frmGovernor.udEngGSTrigger.Value * Parameter_array_GC711_R2(269, 5))
            Parameter_array_GC711_R2(270, 0) = System.Convert.ToUInt16(frmGovernor.udEngLoadFact.Value * Parameter_array_GC711_R2(270, 5))
            Parameter_array_GC711_R2(271, 0) = System.Convert.ToUInt16(frmGovernor.udEngUnloadFact.Value * Parameter_array_GC711_R2(271, 5))

            'mondata
            Parameter_array_GC711_R2(272, 0) = System.Convert.ToUInt16(frmGovernor.udRunSteps.Value * Parameter_array_GC711_R2(272, 5))

            ' All ten label strings are reset to the blank fill first. This way names from a
            ' previous call do not survive, and each Remove below works on a known length.
            For idx = 0 To 9
                Aux_Inputs_Strings(idx) = "                    "
            Next

            'Update the Start strings
            tmp = (Aux_Inputs_Strings(0).ToString.Length / 2)
            ' The offset is NumberOfAuxiliaryStings minus half the fill length. With a
            ' 20-character fill that is 10 - 10 = 0, so each name starts at the first character.
            ' The Integer assignment rounds the half length, so an odd length of 21 gives 10.5,
            ' stored as 10.
            tmp = NumberOfAuxiliaryStings - tmp

            ' Removing as many blanks as the name has characters, then inserting the name, keeps
            ' the label at its fill length. For example, a 6-letter name replaces 6 of 20 spaces
            ' and the label stays 20 long. A name longer than the space after the offset makes
            ' Remove throw, and the function returns False.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(tmp, DigitalInputs.tbDIAName.Text.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(tmp, DigitalInputs.tbDIAName.Text)

            ' The same remove-then-insert step repeats for every slot. Slots 0 to 4 take the five
            ' digital-input names, slots 5 to 8 take names from the sensor form, and slot 9 takes
            ' the profile id.
            tmp = (Aux_Inputs_Strings(1).ToString.Length / 2)
            tmp = NumberOfAuxiliaryStings - tmp

            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(tmp, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(tmp, DigitalInputs.tbDIBName.Text)

            tmp = (Aux_Inputs_Strings(2).ToString.Length / 2)
            tmp = NumberOfAuxiliaryStings - tmp

            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(tmp, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(tmp, DigitalInputs.tbDICName.Text)

            tmp = (Aux_Inputs_Strings(3).ToString.Length / 2)
            tmp = NumberOfAuxiliaryStings - tmp

            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(tmp, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(tmp, DigitalInputs.tbDIDName.Text)

            tmp = (Aux_Inputs_Strings(4).ToString.Length / 2)
            tmp = NumberOfAuxiliaryStings - tmp

            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(tmp, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(tmp, DigitalInputs.tbDIEName.Text)

            tmp = (Aux_Inputs_Strings(5).ToString.Length / 2)
            tmp = NumberOfAuxiliaryStings - tmp

            ' Slot 5 reads its name from the sensor form, although the rows above were filled from
            ' the digital-input form.
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(tmp, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(tmp, InputSensorCalib.tbDIFName.Text)

            tmp = (Aux_Inputs_Strings(6).ToString.Length / 2)
            tmp = NumberOfAuxiliaryStings - tmp

            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(tmp, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(tmp, InputSensorCalib.tbEngTempDIName.Text)

            tmp = (Aux_Inputs_Strings(7).ToString.Length / 2)
            tmp = NumberOfAuxiliaryStings - tmp

            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(tmp, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(tmp, InputSensorCalib.tbDIHName.Text)

            tmp = (Aux_Inputs_Strings(8).ToString.Length / 2)
            tmp = NumberOfAuxiliaryStings - tmp

            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(tmp, InputSensorCalib.tbDIOName.Text.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(tmp, InputSensorCalib.tbDIOName.Text)

            tmp = (Aux_Inputs_Strings(9).ToString.Length / 2)
            tmp = NumberOfAuxiliaryStings - tmp

            ' The last slot holds the profile id text rather than an input name, and is bound by
            ' the same length limit.
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(tmp, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(tmp, frmModule.tbProfileId.Text)

        Catch ex As Exception
            ' The caller only sees False; the exception and the control that caused it are not
            ' passed on.
            Return False
        End Try

        ' Reached only when every row and all ten labels were written.
        Return True
    End Function

End Module
