' Copies the settings shown on this generator controller model's configuration forms into column 0
' of ParameterArray_GC1203_R3, and registers the model's file, routine and array names with
' frmMain. SetProductFunctionNames records those names as plain strings, so they must match the
' members they name, such as FinaliseConfiguration_GC1203_R3 and EventLogArray_GC1203_R3 below.
' FinaliseConfiguration_GC1203_R3 reads each form page in a fixed order and writes one array row
' per setting. Many rows are scaled by the factor held in column 5 of the array, so column 5 must
' be filled before it runs. The method reports failure only through its Boolean result.
Partial Module M_GC1203__R3
    ''' <summary>
    ''' Stores this model's file and routine names in frmMain.ProductProperties, as M_GC1213_R1 does.
    ''' </summary>
    Private Function SetProductFunctionNames()
        ' The routine names are stored as strings rather than delegates, so renaming a routine in
        ' this module without changing its string here breaks the link silently.
        frmMain.ProductProperties.FileName = "ParameterSet_GC1203_R3"
        frmMain.ProductProperties.FinalizeConfiguration = "FinaliseConfiguration_GC1203_R3"
        frmMain.ProductProperties.PrepareDatatable = "PrepareDataTable_GC1203_R3"
        ' Four of these names end in "()" and the others do not; the strings are stored exactly as
        ' written, so a change must keep that form.
        frmMain.ProductProperties.InitializeDatatable = "InitialiseDataTable_GC1203_R3()"
        frmMain.ProductProperties.InitializeControlsFromFile = "InitialiseControlsFromFile_GC1203_R3()"
        frmMain.ProductProperties.FinalizeXMLConfiguration = "FinaliseXmlConfig_GC1203_R3()"
        frmMain.ProductProperties.InitializeXMLDatatable = "InitXmlDataTable_GC1203_R3()"
        frmMain.ProductProperties.InitializeControlsFromXMLFile = "InitControlsFromXML_GC1203_R3()"
        ' Names the EventLogArray_GC1203_R3 field declared below; the array itself is not passed.
        frmMain.ProductProperties.EventLogArrayName = "EventLogArray_GC1203_R3"
        frmMain.ProductProperties.ClassName = "GC1203_R3"
        ' The function has no As clause, so its True comes back typed as Object.
        Return True
    End Function

    ' Characters of the engine serial number are written into this text one by one.
    Dim tempEngineString As String = "ABCDEFGHIJ12"
    ' The ten digits of each phone number are written into these texts one by one.
    Dim tempPhone1String As String = "0000000000"
    Dim tempPhone2String As String = "0000000000"
    Dim tempPhone3String As String = "0000000000"
    ' Source and event texts of this model: the sources hold none, so each list carries only the
    ' entries the code names (first entry, "User Configured", the 1X entries named by index).
    Friend DigitalInputSources_GC1203_R3() As String = {"Not Used", "User Configured"}
    Friend DigitalOutputSources_GC1203_R3() As String = {"Disable"}
    Friend EventLogArray_GC1203_R3() As String = {"No Alarm"}

    ''' <summary>
    ''' Stands for a row and parameter index in this model's functions; their neighbouring rows give it.
    ''' </summary>
    Friend Const NumberOfAuxiliaryStings As Integer = 10
    ''' <summary>
    ''' Any exception is caught and turned into False, for example from an empty combo box, a scaled
    ''' value out of range or a text that is too short. Rows written before the failing line keep
    ''' their new values and later rows keep their old ones, so the array can be partly updated when
    ''' False is returned.
    ''' </summary>
    Public Function FinaliseConfiguration_GC1203_R3() As Boolean
        Try

            '**Page 0 of configuration**
            ParameterArray_GC1203_R3(0, 0) = frmModule.cbPowerOnMode.SelectedIndex
            ' CUShort on a CheckState gives 0 for Unchecked, 1 for Checked and 2 for
            ' Indeterminate; every check-box row below follows the same rule.
            ParameterArray_GC1203_R3(1, 0) = CUShort(frmModule.chPowerOnLampTest.CheckState)
            ParameterArray_GC1203_R3(3, 0) = CUShort(frmModule.chDeepSleepEn.CheckState)
            ' CShort is used here instead of the CUShort used elsewhere, so a negative contrast
            ' converts instead of throwing.
            ParameterArray_GC1203_R3(4, 0) = CShort(frmModule.udContrast.Value)
            ParameterArray_GC1203_R3(5, 0) = CUShort(frmModule.chPowerSaveMode.CheckState)
            ' Row 2 is written after rows 3 to 5; the order does not matter because none of these
            ' lines reads another row's column 0.
            ParameterArray_GC1203_R3(2, 0) = frmModule.cbCommMode.SelectedIndex
            ' Val reads the leading number of the text and gives 0 when the text does not start
            ' with one; CInt then rounds, so "12.6" stores 13.
            ParameterArray_GC1203_R3(6, 0) = CInt(Val(frmModule.udMBSlave.Text))
            ParameterArray_GC1203_R3(7, 0) = frmModule.cbMBBaudrate.SelectedIndex
            ParameterArray_GC1203_R3(8, 0) = frmModule.cbParityBit.SelectedIndex
            '**Page 1 of configuration**
            ParameterArray_GC1203_R3(9, 0) = GetIntegerFromString(InputSensorCalib.cbLowAction.SelectedItem.ToString, 153)
            ' Pattern for every scaled row: the control value is multiplied by the factor in
            ' column 5 of the row and converted with CUShort. That rounds to a whole number, with
            ' halves going to even, and throws OverflowException below 0 or above 65535. For
            ' example, 1.5 with a factor of 10 stores 15. The row here is NumberOfAuxiliaryStings,
            ' which is 10.
            ParameterArray_GC1203_R3(NumberOfAuxiliaryStings, 0) = CUShort(InputSensorCalib.udLowThres.Value * CDec(ParameterArray_GC1203_R3(NumberOfAuxiliaryStings, 5)))
            ParameterArray_GC1203_R3(11, 0) = CUShort(InputSensorCalib.chOilAlarm.CheckState)

            ParameterArray_GC1203_R3(12, 0) = GetIntegerFromString(InputSensorCalib.cbTempAction.SelectedItem.ToString, 153)
            ParameterArray_GC1203_R3(13, 0) = CUShort(InputSensorCalib.udTempThres.Value * CDec(ParameterArray_GC1203_R3(13, 5)))
            ParameterArray_GC1203_R3(14, 0) = CUShort(InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState)

            ParameterArray_GC1203_R3(15, 0) = GetIntegerFromString(InputSensorCalib.cbFuelAction.SelectedItem.ToString, 153)
            ParameterArray_GC1203_R3(16, 0) = CUShort(InputSensorCalib.udFuelShutThresh.Value * CDec(ParameterArray_GC1203_R3(16, 5)))
            ParameterArray_GC1203_R3(17, 0) = CUShort(InputSensorCalib.udFuelCap.Value * CDec(ParameterArray_GC1203_R3(17, 5)))
            ParameterArray_GC1203_R3(18, 0) = CUShort(InputSensorCalib.chFuelTheftAlarm.CheckState)
            '**Page 2 of configuration**
            ParameterArray_GC1203_R3(19, 0) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 36)
            ' Each digital input takes five rows: source, polarity, action, activation and delay.
            ' Input A uses rows 19 to 23, and inputs B to E repeat the layout in steps of five,
            ' ending at row 43.
            ParameterArray_GC1203_R3(20, 0) = DigitalInputs.cbDIAPolarity.SelectedIndex
            ParameterArray_GC1203_R3(21, 0) = DigitalInputs.cbDIAAction.SelectedIndex
            ParameterArray_GC1203_R3(22, 0) = DigitalInputs.cbDIAActiv.SelectedIndex
            ParameterArray_GC1203_R3(23, 0) = CUShort(DigitalInputs.udDIADelay.Value * CDec(ParameterArray_GC1203_R3(23, 5)))
            ParameterArray_GC1203_R3(24, 0) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 36)
            ParameterArray_GC1203_R3(25, 0) = DigitalInputs.cbDIBPolarity.SelectedIndex
            ParameterArray_GC1203_R3(26, 0) = DigitalInputs.cbDIBAction.SelectedIndex
            ParameterArray_GC1203_R3(27, 0) = DigitalInputs.cbDIBActiv.SelectedIndex
            ParameterArray_GC1203_R3(28, 0) = CUShort(DigitalInputs.udDIBDelay.Value * CDec(ParameterArray_GC1203_R3(28, 5)))

            ParameterArray_GC1203_R3(29, 0) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 36)
            ParameterArray_GC1203_R3(30, 0) = DigitalInputs.cbDICPolarity.SelectedIndex
            ParameterArray_GC1203_R3(31, 0) = DigitalInputs.cbDICAction.SelectedIndex
            ParameterArray_GC1203_R3(32, 0) = DigitalInputs.cbDICActiv.SelectedIndex
            ParameterArray_GC1203_R3(33, 0) = CUShort(DigitalInputs.udDICDelay.Value * CDec(ParameterArray_GC1203_R3(33, 5)))
            ParameterArray_GC1203_R3(34, 0) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 36)
            ParameterArray_GC1203_R3(35, 0) = DigitalInputs.cbDIDPolarity.SelectedIndex
            ParameterArray_GC1203_R3(36, 0) = DigitalInputs.cbDIDAction.SelectedIndex
            ParameterArray_GC1203_R3(37, 0) = DigitalInputs.cbDIDActiv.SelectedIndex
            ParameterArray_GC1203_R3(38, 0) = CUShort(DigitalInputs.udDIDDelay.Value * CDec(ParameterArray_GC1203_R3(38, 5)))

            ParameterArray_GC1203_R3(39, 0) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 36)
            ParameterArray_GC1203_R3(40, 0) = DigitalInputs.cbDIEPolarity.SelectedIndex
            ParameterArray_GC1203_R3(41, 0) = DigitalInputs.cbDIEAction.SelectedIndex
            ParameterArray_GC1203_R3(42, 0) = DigitalInputs.cbDIEActiv.SelectedIndex
            ParameterArray_GC1203_R3(43, 0) = CUShort(DigitalInputs.udDIEDelay.Value * CDec(ParameterArray_GC1203_R3(43, 5)))

            ' Each of the three analog inputs takes six rows, starting at rows 44, 50 and 56. The
            ' first row stores the analog source index and the other five follow the digital input
            ' layout of rows 19 to 23.
            ParameterArray_GC1203_R3(44, 0) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex
            ParameterArray_GC1203_R3(45, 0) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 36)
            ParameterArray_GC1203_R3(46, 0) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
            ParameterArray_GC1203_R3(47, 0) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
            ParameterArray_GC1203_R3(48, 0) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
            ParameterArray_GC1203_R3(49, 0) = CUShort(InputSensorCalib.udLOPResistiveDIDelay.Value * CDec(ParameterArray_GC1203_R3(49, 5)))

            ParameterArray_GC1203_R3(50, 0) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex
            ParameterArray_GC1203_R3(51, 0) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 36)
            ParameterArray_GC1203_R3(52, 0) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
            ParameterArray_GC1203_R3(53, 0) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex
            ParameterArray_GC1203_R3(54, 0) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
            ParameterArray_GC1203_R3(55, 0) = CUShort(InputSensorCalib.udEngineTempDIDelay.Value * CDec(ParameterArray_GC1203_R3(55, 5)))

            ParameterArray_GC1203_R3(56, 0) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex
            ParameterArray_GC1203_R3(57, 0) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 36)
            ParameterArray_GC1203_R3(58, 0) = InputSensorCalib.cbDIHPolarity.SelectedIndex
            ParameterArray_GC1203_R3(59, 0) = InputSensorCalib.cbDIHAction.SelectedIndex
            ParameterArray_GC1203_R3(60, 0) = InputSensorCalib.cbDIHActiv.SelectedIndex
            ParameterArray_GC1203_R3(61, 0) = CUShort(InputSensorCalib.udDIHDelay.Value * CDec(ParameterArray_GC1203_R3(61, 5)))
            '**Page 3 of configuration**
            For i = 0 To 9
                ' Page 3 stores three ten-point curves as interleaved x/y pairs: LOP in rows 62 to
                ' 81, ET in 82 to 101 and FLS in 102 to 121. For i = 3, the LOP pair lands in rows
                ' 68 and 69. Integer.Parse throws on empty or non-numeric text, which ends the
                ' method with False.
                ParameterArray_GC1203_R3(62 + 2 * i, 0) = CUShort(Integer.Parse(InputSensorCalib.tbLOPx(i).Text))
                ' All ten y values of a curve use the factor in column 5 of row 63, the curve's
                ' first y row. Double.Parse follows the current culture's decimal separator.
                ParameterArray_GC1203_R3(63 + 2 * i, 0) = CUShort(Double.Parse(InputSensorCalib.tbLOPy(i).Text) * ParameterArray_GC1203_R3(63, 5))

                ParameterArray_GC1203_R3(82 + 2 * i, 0) = CUShort(Integer.Parse(InputSensorCalib.tbETx(i).Text))
                ' Same pairing as LOP, with the factor taken from row 83.
                ParameterArray_GC1203_R3(83 + 2 * i, 0) = CUShort(Double.Parse(InputSensorCalib.tbETy(i).Text) * ParameterArray_GC1203_R3(83, 5))

                ParameterArray_GC1203_R3(102 + 2 * i, 0) = CUShort(Integer.Parse(InputSensorCalib.tbFLSx(i).Text))
                ' Same pairing again, with the factor taken from row 103.
                ParameterArray_GC1203_R3(103 + 2 * i, 0) = CUShort(Double.Parse(InputSensorCalib.tbFLSy(i).Text) * ParameterArray_GC1203_R3(103, 5))
            Next
            '**Page 4 of configuration**
            ParameterArray_GC1203_R3(122, 0) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 130)
            ' Outputs A to F take rows 122 to 133 as source/polarity pairs. Sources are decoded
            ' with 130 and polarities with 167.
            ParameterArray_GC1203_R3(123, 0) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)
            ParameterArray_GC1203_R3(124, 0) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 130)
            ParameterArray_GC1203_R3(125, 0) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)
            ParameterArray_GC1203_R3(126, 0) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 130)
            ParameterArray_GC1203_R3(127, 0) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
            ParameterArray_GC1203_R3(128, 0) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 130)
            ParameterArray_GC1203_R3(129, 0) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)
            ParameterArray_GC1203_R3(130, 0) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 130)
            ParameterArray_GC1203_R3(131, 0) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)
            ParameterArray_GC1203_R3(132, 0) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 130)
            ParameterArray_GC1203_R3(133, 0) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)

            ' Timer rows 134 to 152 each take their factor from column 5 of their own row.
            ParameterArray_GC1203_R3(134, 0) = CUShort(frmTimers.udCrankTime.Value * CDec(ParameterArray_GC1203_R3(134, 5)))
            ParameterArray_GC1203_R3(135, 0) = CUShort(frmTimers.udCrankRest.Value * CDec(ParameterArray_GC1203_R3(135, 5)))
            ParameterArray_GC1203_R3(136, 0) = CUShort(frmTimers.udMonOn.Value * CDec(ParameterArray_GC1203_R3(136, 5)))
            ParameterArray_GC1203_R3(137, 0) = CUShort(frmTimers.udMainsTrans.Value * CDec(ParameterArray_GC1203_R3(137, 5)))
            ParameterArray_GC1203_R3(138, 0) = CUShort(frmTimers.udGenTrans.Value * CDec(ParameterArray_GC1203_R3(138, 5)))
            ParameterArray_GC1203_R3(139, 0) = CUShort(frmTimers.udWarmUpDelay.Value * CDec(ParameterArray_GC1203_R3(139, 5)))
            ParameterArray_GC1203_R3(140, 0) = CUShort(frmTimers.udAudAlarm.Value * CDec(ParameterArray_GC1203_R3(140, 5)))
            ParameterArray_GC1203_R3(141, 0) = CUShort(frmTimers.udReturnDelay.Value * CDec(ParameterArray_GC1203_R3(141, 5)))
            ParameterArray_GC1203_R3(142, 0) = CUShort(frmTimers.udCoolTime.Value * CDec(ParameterArray_GC1203_R3(142, 5)))
            ParameterArray_GC1203_R3(143, 0) = CUShort(frmTimers.udFailStop.Value * CDec(ParameterArray_GC1203_R3(143, 5)))
            ParameterArray_GC1203_R3(144, 0) = CUShort(frmTimers.udStopSol.Value * CDec(ParameterArray_GC1203_R3(144, 5)))
            ParameterArray_GC1203_R3(145, 0) = CUShort(frmTimers.udTransTime.Value * CDec(ParameterArray_GC1203_R3(145, 5)))
            ParameterArray_GC1203_R3(146, 0) = CUShort(frmTimers.udPowerSave.Value * CDec(ParameterArray_GC1203_R3(146, 5)))
            ParameterArray_GC1203_R3(147, 0) = CUShort(frmTimers.udPageDisplay.Value * CDec(ParameterArray_GC1203_R3(147, 5)))
            ParameterArray_GC1203_R3(148, 0) = CUShort(frmTimers.udDeepSleep.Value * CDec(ParameterArray_GC1203_R3(148, 5)))
            ParameterArray_GC1203_R3(149, 0) = CUShort(frmTimers.ud1ModuleTimers.Value * CDec(ParameterArray_GC1203_R3(149, 5)))
            ParameterArray_GC1203_R3(150, 0) = CUShort(frmTimers.ud2ModuleTimers.Value * CDec(ParameterArray_GC1203_R3(150, 5)))
            ParameterArray_GC1203_R3(151, 0) = CUShort(frmTimers.ud3ModuleTimers.Value * CDec(ParameterArray_GC1203_R3(151, 5)))
            ParameterArray_GC1203_R3(152, 0) = CUShort(frmTimers.ud4ModuleTimers.Value * CDec(ParameterArray_GC1203_R3(152, 5)))
            'Generator
            If frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False Then
                ParameterArray_GC1203_R3(153, 0) = 1
            ElseIf frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False Then
                ParameterArray_GC1203_R3(153, 0) = 0
            End If
            ParameterArray_GC1203_R3(154, 0) = frmGenerator.cbPoles.SelectedIndex

            ParameterArray_GC1203_R3(155, 0) = frmGenerator.cbACSys.SelectedIndex
            ' Rows 154 and 155 store list positions, while nominal voltage and frequency are
            ' scaled like the timers.
            ParameterArray_GC1203_R3(156, 0) = CUShort(frmGenerator.udLoadVolt.Value * CDec(ParameterArray_GC1203_R3(156, 5)))
            ParameterArray_GC1203_R3(157, 0) = CUShort(frmGenerator.udLoadFreq.Value * CDec(ParameterArray_GC1203_R3(157, 5)))

            ' Each limit uses a pair of rows: an enable flag from the check box, then the scaled
            ' threshold.
            ParameterArray_GC1203_R3(158, 0) = CUShort(frmGenerator.chUVShut.CheckState)
            ParameterArray_GC1203_R3(159, 0) = CUShort(frmGenerator.udUVShutTh.Value * CDec(ParameterArray_GC1203_R3(159, 5)))
            ParameterArray_GC1203_R3(160, 0) = CUShort(frmGenerator.chUVWar.CheckState)
            ParameterArray_GC1203_R3(161, 0) = CUShort(frmGenerator.udUVWarTh.Value * CDec(ParameterArray_GC1203_R3(159, 5)))

            ParameterArray_GC1203_R3(162, 0) = CUShort(frmGenerator.chOVShut.CheckState)
            ParameterArray_GC1203_R3(163, 0) = CUShort(frmGenerator.udOVShutTh.Value * CDec(ParameterArray_GC1203_R3(163, 5)))
            ParameterArray_GC1203_R3(164, 0) = CUShort(frmGenerator.chOVWar.CheckState)
            ParameterArray_GC1203_R3(165, 0) = CUShort(frmGenerator.udOVWarTh.Value * CDec(ParameterArray_GC1203_R3(163, 5)))

            ParameterArray_GC1203_R3(166, 0) = CUShort(frmGenerator.chUFShut.CheckState)
            ParameterArray_GC1203_R3(167, 0) = CUShort(frmGenerator.udUFShutTh.Value * CDec(ParameterArray_GC1203_R3(167, 5)))
            ParameterArray_GC1203_R3(168, 0) = CUShort(frmGenerator.chUFWar.CheckState)
            ParameterArray_GC1203_R3(169, 0) = CUShort(frmGenerator.udUFWarTh.Value * CDec(ParameterArray_GC1203_R3(167, 5)))

            ParameterArray_GC1203_R3(170, 0) = CUShort(frmGenerator.chOFShut.CheckState)
            ParameterArray_GC1203_R3(171, 0) = CUShort(frmGenerator.udOFShutTh.Value * CDec(ParameterArray_GC1203_R3(171, 5)))
            ParameterArray_GC1203_R3(172, 0) = CUShort(frmGenerator.chOFWar.CheckState)
            ParameterArray_GC1203_R3(173, 0) = CUShort(frmGenerator.udOFWarTh.Value * CDec(ParameterArray_GC1203_R3(171, 5)))

            ParameterArray_GC1203_R3(174, 0) = CUShort(frmGenerator.udCTPri.Value * CDec(ParameterArray_GC1203_R3(174, 5)))
            ParameterArray_GC1203_R3(175, 0) = CUShort(frmGenerator.udFLRate.Value * CDec(ParameterArray_GC1203_R3(175, 5)))

            ParameterArray_GC1203_R3(176, 0) = CUShort(frmGenerator.udOCTh.Value * CDec(ParameterArray_GC1203_R3(176, 5)))
            ParameterArray_GC1203_R3(177, 0) = CUShort(frmGenerator.udOCDelay.Value * CDec(ParameterArray_GC1203_R3(177, 5)))
            ' The over-current action is decoded with 154, unlike the 153 used for the other
            ' actions on this page.
            ParameterArray_GC1203_R3(178, 0) = GetIntegerFromString(frmGenerator.cbOCAction.SelectedItem.ToString, 154)
            ParameterArray_GC1203_R3(179, 0) = frmGenerator.cbCTLocation.SelectedIndex

            ' Rows 184 to 186 are written before rows 180 to 183; each line sets only its own row,
            ' so the order does not change the result.
            ParameterArray_GC1203_R3(184, 0) = GetIntegerFromString(frmGenerator.cbLoadUnbalAction1.SelectedItem.ToString, 153)
            ParameterArray_GC1203_R3(185, 0) = CUShort(frmGenerator.udLoadUnbalTh1.Value * CDec(ParameterArray_GC1203_R3(185, 5)))
            ParameterArray_GC1203_R3(186, 0) = CUShort(frmGenerator.udLoadUnbalDelay1.Value * CDec(ParameterArray_GC1203_R3(186, 5)))

            ParameterArray_GC1203_R3(180, 0) = CUShort(frmGenerator.udGenRate.Value * CDec(ParameterArray_GC1203_R3(180, 5)))
            ParameterArray_GC1203_R3(181, 0) = CUShort(frmGenerator.udLoadMonTh.Value * CDec(ParameterArray_GC1203_R3(181, 5)))
            ParameterArray_GC1203_R3(182, 0) = CUShort(frmGenerator.udOLDelay.Value * CDec(ParameterArray_GC1203_R3(182, 5)))
            ParameterArray_GC1203_R3(183, 0) = GetIntegerFromString(frmGenerator.cbOLAction.SelectedItem.ToString, 153)

            'Mains
            ParameterArray_GC1203_R3(188, 0) = GetIntegerFromString(frmMains.cbMainsSys.SelectedItem.ToString, 146)
            ParameterArray_GC1203_R3(187, 0) = CUShort(frmMains.chMainsEnable.CheckState)
            ParameterArray_GC1203_R3(189, 0) = CUShort(frmMains.chbPhaseRevDetect.CheckState)
            ParameterArray_GC1203_R3(190, 0) = GetIntegerFromString(frmMains.cbPhaseRevAction.SelectedItem.ToString, 156)

            ParameterArray_GC1203_R3(191, 0) = CUShort(frmMains.udMainsLow.Value * CDec(ParameterArray_GC1203_R3(191, 5)))
            ParameterArray_GC1203_R3(192, 0) = CUShort(frmMains.udMainsHigh.Value * CDec(ParameterArray_GC1203_R3(192, 5)))

            'Engine
            ParameterArray_GC1203_R3(193, 0) = CUShort(frmEngine.udStartAttempts.Value * CDec(ParameterArray_GC1203_R3(193, 5)))

            ' Disconnect by oil pressure combines a flag in row 194, a scaled threshold in row 195
            ' and two more flags in rows 196 and 197.
            ParameterArray_GC1203_R3(194, 0) = CUShort(frmEngine.chDisOil.CheckState)
            ParameterArray_GC1203_R3(195, 0) = CUShort(frmEngine.udDisOilTh.Value * CDec(ParameterArray_GC1203_R3(195, 5)))
            ParameterArray_GC1203_R3(196, 0) = CUShort(frmEngine.chPresMonStartSensor.CheckState)
            ParameterArray_GC1203_R3(197, 0) = CUShort(frmEngine.chDisOilSwitch.CheckState)

            ParameterArray_GC1203_R3(198, 0) = CUShort(frmEngine.udPresTranTime.Value * CDec(ParameterArray_GC1203_R3(198, 5)))
            ParameterArray_GC1203_R3(199, 0) = CUShort(frmEngine.udDisFreq.Value * CDec(ParameterArray_GC1203_R3(199, 5)))
            ParameterArray_GC1203_R3(200, 0) = CUShort(frmEngine.udDisSpeed.Value * CDec(ParameterArray_GC1203_R3(200, 5)))
            ' Engine speed source is stored as a list position, not a scaled value.
            ParameterArray_GC1203_R3(201, 0) = frmEngine.cbEngineSpeed.SelectedIndex

            ParameterArray_GC1203_R3(202, 0) = CUShort(frmEngine.udTeeth.Value * CDec(ParameterArray_GC1203_R3(202, 5)))
            ParameterArray_GC1203_R3(203, 0) = CUShort(frmEngine.udWpointFreq.Value * CDec(ParameterArray_GC1203_R3(203, 5)))
            ParameterArray_GC1203_R3(204, 0) = CUShort(frmEngine.chUSShut.CheckState)
            ParameterArray_GC1203_R3(205, 0) = CUShort(frmEngine.udUSShutTh.Value * CDec(ParameterArray_GC1203_R3(205, 5)))
            ParameterArray_GC1203_R3(206, 0) = CUShort(frmEngine.udUSShutDelay.Value * CDec(ParameterArray_GC1203_R3(206, 5)))

            ParameterArray_GC1203_R3(207, 0) = CUShort(frmEngine.udOSShutTh.Value * CDec(ParameterArray_GC1203_R3(207, 5)))
            ParameterArray_GC1203_R3(208, 0) = CUShort(frmEngine.udOSShutDelay.Value * CDec(ParameterArray_GC1203_R3(208, 5)))

            ParameterArray_GC1203_R3(209, 0) = CUShort(frmEngine.udHealthySpdThresh.Value * CDec(ParameterArray_GC1203_R3(209, 5)))

            ' The low-battery, high-battery and charge-alternator actions are stored by
            ' SelectedIndex rather than through GetIntegerFromString, so they hold list positions.
            ParameterArray_GC1203_R3(210, 0) = frmEngine.cbLowBatAction.SelectedIndex
            ParameterArray_GC1203_R3(211, 0) = CUShort(frmEngine.udLowBatTh.Value * CDec(ParameterArray_GC1203_R3(211, 5)))
            ParameterArray_GC1203_R3(212, 0) = CUShort(frmEngine.udLowBatDelay.Value * CDec(ParameterArray_GC1203_R3(212, 5)))

            ParameterArray_GC1203_R3(213, 0) = frmEngine.cbHighBatAction.SelectedIndex
            ParameterArray_GC1203_R3(214, 0) = CUShort(frmEngine.udHighBatTh.Value * CDec(ParameterArray_GC1203_R3(214, 5)))
            ParameterArray_GC1203_R3(215, 0) = CUShort(frmEngine.udHighBatDelay.Value * CDec(ParameterArray_GC1203_R3(215, 5)))

            ParameterArray_GC1203_R3(216, 0) = frmEngine.cbCAAction.SelectedIndex
            ParameterArray_GC1203_R3(217, 0) = CUShort(frmEngine.udCAFailTh.Value * CDec(ParameterArray_GC1203_R3(217, 5)))
            ParameterArray_GC1203_R3(218, 0) = CUShort(frmEngine.udCADelay.Value * CDec(ParameterArray_GC1203_R3(218, 5)))

            ' This method writes no rows between 218 and 229, so those rows keep the values they
            ' already held.
            ParameterArray_GC1203_R3(229, 0) = CUShort(frmEngine.udPHTime.Value * CDec(ParameterArray_GC1203_R3(229, 5)))
            ParameterArray_GC1203_R3(230, 0) = CUShort(frmEngine.chPHTempEn.CheckState)
            ParameterArray_GC1203_R3(231, 0) = CUShort(frmEngine.udPHTemp.Value * CDec(ParameterArray_GC1203_R3(231, 5)))
            'Maintenance
            ParameterArray_GC1203_R3(233, 0) = CUShort(frmMaintenance.udOilFilter.Value * CDec(ParameterArray_GC1203_R3(233, 5)))
            ParameterArray_GC1203_R3(232, 0) = GetIntegerFromString(frmMaintenance.cbOilAction.SelectedItem.ToString, 165)

            ParameterArray_GC1203_R3(235, 0) = CUShort(frmMaintenance.udAirFilter.Value * CDec(ParameterArray_GC1203_R3(235, 5)))
            ParameterArray_GC1203_R3(234, 0) = GetIntegerFromString(frmMaintenance.cbAirAction.SelectedItem.ToString, 165)

            ParameterArray_GC1203_R3(237, 0) = CUShort(frmMaintenance.udFuelFilter.Value * CDec(ParameterArray_GC1203_R3(237, 5)))
            ParameterArray_GC1203_R3(236, 0) = GetIntegerFromString(frmMaintenance.cbFuelAction.SelectedItem.ToString, 165)

            'Governor

            ParameterArray_GC1203_R3(238, 0) = CUShort(frmGovernor.udActSpeed.Value * CDec(ParameterArray_GC1203_R3(238, 5)))
            ' Actuator direction is decoded with 171, and governor mode on the next line with 185.
            ParameterArray_GC1203_R3(239, 0) = GetIntegerFromString(frmGovernor.cbActDir.SelectedItem.ToString, 171)

            ParameterArray_GC1203_R3(240, 0) = GetIntegerFromString(frmGovernor.cbGovMode.SelectedItem.ToString, 185)
            ParameterArray_GC1203_R3(241, 0) = CUShort(frmGovernor.udCrankBoost.Value * CDec(ParameterArray_GC1203_R3(241, 5)))
            ParameterArray_GC1203_R3(242, 0) = CUShort(frmGovernor.udDroop.Value * CDec(ParameterArray_GC1203_R3(242, 5)))

            ParameterArray_GC1203_R3(243, 0) = CUShort(frmGovernor.udGenSetSpeed.Value * CDec(ParameterArray_GC1203_R3(243, 5)))
            ' PID gains are stored scaled like any other row; with a factor of 100, a Kp of 0.25
            ' stores 25.
            ParameterArray_GC1203_R3(244, 0) = CUShort(frmGovernor.udGenPIDKp.Value * CDec(ParameterArray_GC1203_R3(244, 5)))
            ParameterArray_GC1203_R3(245, 0) = CUShort(frmGovernor.udGenPIDKi.Value * CDec(ParameterArray_GC1203_R3(245, 5)))
            ParameterArray_GC1203_R3(246, 0) = CUShort(frmGovernor.udGenPIDKd.Value * CDec(ParameterArray_GC1203_R3(246, 5)))
            ParameterArray_GC1203_R3(247, 0) = CUShort(frmGovernor.udGenDither.Value * CDec(ParameterArray_GC1203_R3(247, 5)))
            ParameterArray_GC1203_R3(248, 0) = CUShort(frmGovernor.udGenGSTrigger.Value * CDec(ParameterArray_GC1203_R3(248, 5)))
            ParameterArray_GC1203_R3(249, 0) = CUShort(frmGovernor.udGenLoadFact.Value * CDec(ParameterArray_GC1203_R3(249, 5)))
            ParameterArray_GC1203_R3(250, 0) = CUShort(frmGovernor.udGenUnloadFact.Value * CDec(ParameterArray_GC1203_R3(250, 5)))

            ' The engine governor block, rows 251 to 258, mirrors the generator block in rows 243
            ' to 250 field for field.
            ParameterArray_GC1203_R3(251, 0) = CUShort(frmGovernor.udEngSetSpeed.Value * CDec(ParameterArray_GC1203_R3(251, 5)))
            ParameterArray_GC1203_R3(252, 0) = CUShort(frmGovernor.udEngPIDKp.Value * CDec(ParameterArray_GC1203_R3(252, 5)))
            ParameterArray_GC1203_R3(253, 0) = CUShort(frmGovernor.udEngPIDKi.Value * CDec(ParameterArray_GC1203_R3(253, 5)))
            ParameterArray_GC1203_R3(254, 0) = CUShort(frmGovernor.udEngPIDKd.Value * CDec(ParameterArray_GC1203_R3(254, 5)))
            ParameterArray_GC1203_R3(255, 0) = CUShort(frmGovernor.udEngDither.Value * CDec(ParameterArray_GC1203_R3(255, 5)))
            ParameterArray_GC1203_R3(256, 0) = CUShort(frmGovernor.udEngGSTrigger.Value * CDec(ParameterArray_GC1203_R3(256, 5)))
            ParameterArray_GC1203_R3(257, 0) = CUShort(frmGovernor.udEngLoadFact.Value * CDec(ParameterArray_GC1203_R3(257, 5)))
            ParameterArray_GC1203_R3(258, 0) = CUShort(frmGovernor.udEngUnloadFact.Value * CDec(ParameterArray_GC1203_R3(258, 5)))

            '**Page 0 of configuration**
            Dim item As String
            ' The serial text is padded to 11 characters. The loop below runs i from 0 to
            ' NumberOfAuxiliaryStings, which is 10, giving 11 passes that write rows 259 to 269.
            ' If the result holds fewer than 11 characters, ElementAt throws
            ' ArgumentOutOfRangeException and the method returns False. Characters after the
            ' eleventh are not read.
            item = StringPadding(frmModule.tbEngineSerNum.Text, 11)
            'VB cheat sheet "Enumerable.ElementAt" retrieve a particular element from an array
            For i = 0 To NumberOfAuxiliaryStings
                ' Convert.ToInt16 on a Char stores its character code, so "A" stores 65 and "7"
                ' stores 55.
                ParameterArray_GC1203_R3(259 + i, 0) = Convert.ToInt16(System.Linq.Enumerable.ElementAt(item, i))
            Next
            For i = 0 To 9
                ' Val on a single character gives that digit's value, so "7" stores 7, while a
                ' space or other non-digit stores 0. The text must hold at least ten characters or
                ' ElementAt throws. This number goes to rows 270 to 279.
                ParameterArray_GC1203_R3(270 + i, 0) = Val(System.Linq.Enumerable.ElementAt(frmModule.mtServerPh.Text, i))
            Next

            For i = 0 To 9
                ' Second number, rows 280 to 289, with the same digit and length rules.
                ParameterArray_GC1203_R3(280 + i, 0) = Val(System.Linq.Enumerable.ElementAt(frmModule.mtDealerPh.Text, i))
            Next

            For i = 0 To 9
                ' Third number, rows 290 to 299, the last rows this method writes.
                ParameterArray_GC1203_R3(290 + i, 0) = Val(System.Linq.Enumerable.ElementAt(frmModule.mtOwnerPh.Text, i))
            Next

        Catch ex As Exception
            ' No message is shown and the exception is dropped; the caller learns of the failure
            ' only through this False.
            Return False
        End Try
        ' True is returned only when every assignment above ran without an exception.
        Return True
    End Function
End Module
