' Holds this controller model's configuration glue. SetProductFunctionNames records the names of
' this model's routines and arrays as text in frmMain.ProductProperties.
' FinaliseConfiguration_GC1204_R1 copies the settings entered on the module, sensor, input,
' output, timer, generator, mains, engine, maintenance and governor forms into column 0 of
' ParameterArray_GC1204_R1. For a numeric setting, column 5 of the same or a related row gives the
' multiplier applied before conversion to a 16-bit integer. The module-level lists give this
' model's input sources, output sources and event-log texts. Option Strict Off is what lets the
' implicit conversions from indexes, Val results and Object returns compile.
Option Strict Off
Option Explicit On
Partial Module M_GC1204__R1
    ' Default text of the open-circuit alarm rows.
    Friend Const DISABLE_MODE As String = "Disable"

    ''' <summary>
    ''' Stores this model's file and routine names in frmMain.ProductProperties, as M_GC1213_R1 does.
    ''' </summary>
    Private Function SetProductFunctionNames()
        ' The values are stored exactly as written, as plain text. Some entries end in "()" and
        ' others do not. FinalizeConfiguration holds the name of FinaliseConfiguration_GC1204_R1
        ' below, and EventLogArrayName holds the name of the EventLogArray_GC1204_R1 field below.
        frmMain.ProductProperties.FileName = "ParameterSet_GC1204_R1"
        frmMain.ProductProperties.FinalizeConfiguration = "FinaliseConfiguration_GC1204_R1"
        frmMain.ProductProperties.PrepareDatatable = "PrepareDataTable_GC1204_R1"
        frmMain.ProductProperties.InitializeDatatable = "InitialiseDataTable_GC1204_R1()"
        frmMain.ProductProperties.InitializeControlsFromFile = "InitialiseControlsFromFile_GC1204_R1()"
        frmMain.ProductProperties.FinalizeXMLConfiguration = "FinaliseXmlConfig_GC1204_R1()"
        frmMain.ProductProperties.InitializeXMLDatatable = "InitXmlDataTable_GC1204_R1()"
        frmMain.ProductProperties.InitializeControlsFromXMLFile = "InitControlsFromXML_GC1204_R1()"
        frmMain.ProductProperties.EventLogArrayName = "EventLogArray_GC1204_R1"
        frmMain.ProductProperties.ClassName = "GC1204_R1"
        ' The function has no As clause, so under Option Strict Off it returns Object, here a
        ' boxed True. No path returns anything else.
        Return True
    End Function

    ' Characters of the engine serial number are written into this text one by one.
    Dim tempEngineString As String = "ABCDEFGHIJ12"
    ' The ten digits of each phone number are written into these texts one by one.
    Dim tempPhone1String As String = "0000000000"
    ''' <summary>
    ''' It has the same ten-character starting text as tempPhone1String, one text per phone number.
    ''' This matches the ten characters that each phone loop in FinaliseConfiguration_GC1204_R1
    ''' reads.
    ''' </summary>
    Dim tempPhone2String As String = "0000000000"
    Dim tempPhone3String As String = "0000000000"
    ' Source and event texts of this model: the sources hold none, so each list carries only the
    ' entries the code names (first entry, "User Configured", the 1X entries named by index).
    Friend DigitalInputSources_GC1204_R1() As String = {"Not Used", "User Configured"}
    ''' <summary>
    ''' Its one entry is the same text as DISABLE_MODE.
    ''' </summary>
    Friend DigitalOutputSources_GC1204_R1() As String = {"Disable"}
    ''' <summary>
    ''' Its field name is the text that SetProductFunctionNames stores in EventLogArrayName.
    ''' </summary>
    Friend EventLogArray_GC1204_R1() As String = {"No Alarm"}

    ''' <summary>
    ''' Stands for a row and parameter index in this model's functions; their neighbouring rows give it.
    ''' </summary>
    Friend Const NumberOfAuxiliaryStings As Integer = 10
    ''' <summary>
    ''' Reads every setting control and writes it into column 0 of ParameterArray_GC1204_R1,
    ''' returning True once all writes are done. No assignment reads another row's column 0, only
    ''' column 5 multipliers and controls, so the write order inside a group has no effect on the
    ''' values. Rows 219 to 228 are left as they are. There is one Try around everything, so the
    ''' first exception stops the copy. Rows written before that point keep their new values,
    ''' nothing is rolled back, and the caller only sees False.
    ''' </summary>
    Public Function FinaliseConfiguration_GC1204_R1() As Boolean

        ' Any failure below lands in the single Catch, for example an empty SelectedItem,
        ' unparsable text, or a product outside the UInt16 range.
        Try
            ' Pre Crank Check
            ParameterArray_GC1204_R1(0, 0) = (frmModule.cbPowerOnMode.SelectedIndex)
            ' CheckState converts as Unchecked 0, Checked 1 and Indeterminate 2, so a tri-state
            ' box can store 2.
            ParameterArray_GC1204_R1(1, 0) = System.Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)
            ParameterArray_GC1204_R1(3, 0) = System.Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState)
            ' Contrast alone goes through ToInt16, so it accepts -32768 to 32767 rather than 0 to
            ' 65535. It is also not scaled by column 5.
            ParameterArray_GC1204_R1(4, 0) = System.Convert.ToInt16(frmModule.udContrast.Value)
            ParameterArray_GC1204_R1(5, 0) = System.Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)

            ' Comms Parameters
            ParameterArray_GC1204_R1(2, 0) = (frmModule.cbCommMode.SelectedIndex)

            ' Val takes the leading numeric part of the text and never throws. For example, "12"
            ' gives 12 and empty or non-numeric text gives 0, so a bad slave address is stored as
            ' 0 rather than failing.
            ParameterArray_GC1204_R1(6, 0) = Val((frmModule.udMBSlave.Text))
            ParameterArray_GC1204_R1(7, 0) = (frmModule.cbMBBaudrate.SelectedIndex)
            ParameterArray_GC1204_R1(8, 0) = (frmModule.cbParityBit.SelectedIndex)
            ' Input Sensor Calibration ( Low Oil Pressure)
            ParameterArray_GC1204_R1(9, 0) = GetIntegerFromString(InputSensorCalib.cbLowAction.SelectedItem.ToString(), 153)
            ' Scaled entries multiply the control's value by the row's column 5 factor and then
            ' round to a whole number, with ties going to the even number. For example, 2.5 times
            ' 10 gives 25, and 0.25 times 10 gives 2.5, which becomes 2. A negative result or one
            ' above 65535 raises OverflowException, so the method returns False.
            ParameterArray_GC1204_R1(10, 0) = System.Convert.ToUInt16(InputSensorCalib.udLowThres.Value * ParameterArray_GC1204_R1(10, 5))
            ParameterArray_GC1204_R1(11, 0) = System.Convert.ToUInt16(InputSensorCalib.chOilAlarm.CheckState)
            ' Input Sensor Calibration ( Engine Temperature)
            ParameterArray_GC1204_R1(12, 0) = GetIntegerFromString(InputSensorCalib.cbTempAction.SelectedItem.ToString(), 153)
            ParameterArray_GC1204_R1(13, 0) = System.Convert.ToUInt16(InputSensorCalib.udTempThres.Value * ParameterArray_GC1204_R1(13, 5))
            ParameterArray_GC1204_R1(14, 0) = System.Convert.ToUInt16(InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState)
            ' Input Sensor Calibration ( Low Fuel)
            ParameterArray_GC1204_R1(15, 0) = GetIntegerFromString(InputSensorCalib.cbFuelAction.SelectedItem.ToString(), 153)
            ' The shutdown threshold and the fuel capacity each use their own row's factor, 16 and
            ' 17.
            ParameterArray_GC1204_R1(16, 0) = System.Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * ParameterArray_GC1204_R1(16, 5))
            ParameterArray_GC1204_R1(17, 0) = System.Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * ParameterArray_GC1204_R1(17, 5))
            ParameterArray_GC1204_R1(18, 0) = System.Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState)
            ' Digital Inputs
            ParameterArray_GC1204_R1(19, 0) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString(), 37)
            ' Polarity, action and activation are stored as raw list positions. SelectedIndex is
            ' -1 when nothing is chosen. Source, by contrast, goes through GetIntegerFromString on
            ' the item's text.
            ParameterArray_GC1204_R1(20, 0) = (DigitalInputs.cbDIAPolarity.SelectedIndex)
            ParameterArray_GC1204_R1(21, 0) = (DigitalInputs.cbDIAAction.SelectedIndex)
            ParameterArray_GC1204_R1(22, 0) = (DigitalInputs.cbDIAActiv.SelectedIndex)
            ' Each digital input takes five consecutive rows: source, polarity, action, activation
            ' and delay. So input A uses rows 19 to 23, B uses 24 to 28, and so on to E at 39 to
            ' 43.
            ParameterArray_GC1204_R1(23, 0) = System.Convert.ToUInt16(DigitalInputs.udDIADelay.Value * ParameterArray_GC1204_R1(23, 5))
            ParameterArray_GC1204_R1(24, 0) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString(), 37)
            ParameterArray_GC1204_R1(25, 0) = (DigitalInputs.cbDIBPolarity.SelectedIndex)
            ParameterArray_GC1204_R1(26, 0) = (DigitalInputs.cbDIBAction.SelectedIndex)
            ParameterArray_GC1204_R1(27, 0) = (DigitalInputs.cbDIBActiv.SelectedIndex)
            ParameterArray_GC1204_R1(28, 0) = System.Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * ParameterArray_GC1204_R1(28, 5))
            ParameterArray_GC1204_R1(29, 0) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString(), 37)
            ParameterArray_GC1204_R1(30, 0) = (DigitalInputs.cbDICPolarity.SelectedIndex)
            ParameterArray_GC1204_R1(31, 0) = (DigitalInputs.cbDICAction.SelectedIndex)
            ParameterArray_GC1204_R1(32, 0) = (DigitalInputs.cbDICActiv.SelectedIndex)
            ParameterArray_GC1204_R1(33, 0) = System.Convert.ToUInt16(DigitalInputs.udDICDelay.Value * ParameterArray_GC1204_R1(33, 5))
            ParameterArray_GC1204_R1(34, 0) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString(), 37)
            ParameterArray_GC1204_R1(35, 0) = (DigitalInputs.cbDIDPolarity.SelectedIndex)
            ParameterArray_GC1204_R1(36, 0) = (DigitalInputs.cbDIDAction.SelectedIndex)
            ParameterArray_GC1204_R1(37, 0) = (DigitalInputs.cbDIDActiv.SelectedIndex)
            ParameterArray_GC1204_R1(38, 0) = System.Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * ParameterArray_GC1204_R1(38, 5))
            ParameterArray_GC1204_R1(39, 0) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString(), 37)
            ParameterArray_GC1204_R1(40, 0) = (DigitalInputs.cbDIEPolarity.SelectedIndex)
            ParameterArray_GC1204_R1(41, 0) = (DigitalInputs.cbDIEAction.SelectedIndex)
            ParameterArray_GC1204_R1(42, 0) = (DigitalInputs.cbDIEActiv.SelectedIndex)
            ParameterArray_GC1204_R1(43, 0) = System.Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * ParameterArray_GC1204_R1(43, 5))
            ' Row 44 stores only the analog sensor's source choice as an index. Rows 45 to 49 then
            ' repeat the five-row digital input layout for the same terminal.
            ParameterArray_GC1204_R1(44, 0) = (InputSensorCalib.cbAnalogLOPResSource.SelectedIndex)
            ' It uses the same second argument, 37, as the digital input sources above. The same
            ' holds for rows 51 and 57.
            ParameterArray_GC1204_R1(45, 0) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString(), 37)
            ParameterArray_GC1204_R1(46, 0) = (InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex)
            ParameterArray_GC1204_R1(47, 0) = (InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex)
            ParameterArray_GC1204_R1(48, 0) = (InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex)
            ParameterArray_GC1204_R1(49, 0) = System.Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * ParameterArray_GC1204_R1(49, 5))
            ParameterArray_GC1204_R1(50, 0) = (InputSensorCalib.cbAnalogHwtSource.SelectedIndex)
            ParameterArray_GC1204_R1(51, 0) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString(), 37)
            ParameterArray_GC1204_R1(52, 0) = (InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex)
            ParameterArray_GC1204_R1(53, 0) = (InputSensorCalib.cbEngineTempDIAction.SelectedIndex)
            ParameterArray_GC1204_R1(54, 0) = (InputSensorCalib.cbEngineTempDIActivation.SelectedIndex)
            ParameterArray_GC1204_R1(55, 0) = System.Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * ParameterArray_GC1204_R1(55, 5))

            ' The fuel level terminal follows the same pattern: source index in row 56, then the
            ' five input rows 57 to 61.
            ParameterArray_GC1204_R1(56, 0) = (InputSensorCalib.cbAnalogFLSSource.SelectedIndex)
            ParameterArray_GC1204_R1(57, 0) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString(), 37)
            ParameterArray_GC1204_R1(58, 0) = (InputSensorCalib.cbDIHPolarity.SelectedIndex)
            ParameterArray_GC1204_R1(59, 0) = (InputSensorCalib.cbDIHAction.SelectedIndex)
            ParameterArray_GC1204_R1(60, 0) = (InputSensorCalib.cbDIHActiv.SelectedIndex)
            ParameterArray_GC1204_R1(61, 0) = System.Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * ParameterArray_GC1204_R1(61, 5))

            ' Each of the three sensor curves has ten points, stored as interleaved x and y rows.
            ' The oil pressure curve uses rows 62 to 81, engine temperature 82 to 101 and fuel
            ' level 102 to 121. For example, point i = 3 writes rows 68 and 69, 88 and 89, and 108
            ' and 109.
            For i As Integer = 0 To 9 Step 1
                ' The x text must parse as a whole number. Text such as "1.5" or an empty box
                ' raises FormatException and ends the method with False. The x value is not
                ' scaled.
                ParameterArray_GC1204_R1(62 + 2 * i, 0) = System.Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(i).Text))
                ' Every y point of a curve is scaled by the first y row's factor, column 5 of row
                ' 63, 83 or 103, not by its own row's factor. Double.Parse reads the text using
                ' the current culture.
                ParameterArray_GC1204_R1(63 + 2 * i, 0) = System.Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(i).Text) * ParameterArray_GC1204_R1(63, 5))
                ParameterArray_GC1204_R1(82 + 2 * i, 0) = System.Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(i).Text))
                ParameterArray_GC1204_R1(83 + 2 * i, 0) = System.Convert.ToUInt16(Double.Parse(InputSensorCalib.tbETy(i).Text) * ParameterArray_GC1204_R1(83, 5))
                ParameterArray_GC1204_R1(102 + 2 * i, 0) = System.Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(i).Text))
                ParameterArray_GC1204_R1(103 + 2 * i, 0) = System.Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(i).Text) * ParameterArray_GC1204_R1(103, 5))
            Next

            ' Digital Outputs
            ParameterArray_GC1204_R1(122, 0) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString(), 131)
            ' Outputs A to F take row pairs 122 to 133. The source goes in the even row with
            ' argument 131, and the polarity goes in the odd row with argument 167.
            ParameterArray_GC1204_R1(123, 0) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString(), 167)
            ParameterArray_GC1204_R1(124, 0) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString(), 131)
            ParameterArray_GC1204_R1(125, 0) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString(), 167)

            ParameterArray_GC1204_R1(126, 0) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString(), 131)
            ParameterArray_GC1204_R1(127, 0) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString(), 167)

            ParameterArray_GC1204_R1(128, 0) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString(), 131)
            ParameterArray_GC1204_R1(129, 0) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString(), 167)

            ParameterArray_GC1204_R1(130, 0) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString(), 131)
            ParameterArray_GC1204_R1(131, 0) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString(), 167)

            ParameterArray_GC1204_R1(132, 0) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString(), 131)
            ParameterArray_GC1204_R1(133, 0) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString(), 167)


            ' __________________________________________
            ' Menu 7 - Timers

            ParameterArray_GC1204_R1(134, 0) = System.Convert.ToUInt16(frmTimers.udCrankTime.Value * ParameterArray_GC1204_R1(134, 5))
            ' Each timer, from row 134 to row 152, is scaled by its own row's factor.
            ParameterArray_GC1204_R1(135, 0) = System.Convert.ToUInt16(frmTimers.udCrankRest.Value * ParameterArray_GC1204_R1(135, 5))
            ParameterArray_GC1204_R1(136, 0) = System.Convert.ToUInt16(frmTimers.udMonOn.Value * ParameterArray_GC1204_R1(136, 5))
            ParameterArray_GC1204_R1(137, 0) = System.Convert.ToUInt16(frmTimers.udMainsTrans.Value * ParameterArray_GC1204_R1(137, 5))
            ParameterArray_GC1204_R1(138, 0) = System.Convert.ToUInt16(frmTimers.udGenTrans.Value * ParameterArray_GC1204_R1(138, 5))
            ParameterArray_GC1204_R1(139, 0) = System.Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * ParameterArray_GC1204_R1(139, 5))
            ParameterArray_GC1204_R1(140, 0) = System.Convert.ToUInt16(frmTimers.udAudAlarm.Value * ParameterArray_GC1204_R1(140, 5))
            ParameterArray_GC1204_R1(141, 0) = System.Convert.ToUInt16(frmTimers.udReturnDelay.Value * ParameterArray_GC1204_R1(141, 5))
            ParameterArray_GC1204_R1(142, 0) = System.Convert.ToUInt16(frmTimers.udCoolTime.Value * ParameterArray_GC1204_R1(142, 5))
            ParameterArray_GC1204_R1(143, 0) = System.Convert.ToUInt16(frmTimers.udFailStop.Value * ParameterArray_GC1204_R1(143, 5))
            ParameterArray_GC1204_R1(144, 0) = System.Convert.ToUInt16(frmTimers.udStopSol.Value * ParameterArray_GC1204_R1(144, 5))
            ParameterArray_GC1204_R1(145, 0) = System.Convert.ToUInt16(frmTimers.udTransTime.Value * ParameterArray_GC1204_R1(145, 5))
            ParameterArray_GC1204_R1(146, 0) = System.Convert.ToUInt16(frmTimers.udPowerSave.Value * ParameterArray_GC1204_R1(146, 5))
            ParameterArray_GC1204_R1(147, 0) = System.Convert.ToUInt16(frmTimers.udPageDisplay.Value * ParameterArray_GC1204_R1(147, 5))
            ParameterArray_GC1204_R1(148, 0) = System.Convert.ToUInt16(frmTimers.udDeepSleep.Value * ParameterArray_GC1204_R1(148, 5))
            ParameterArray_GC1204_R1(149, 0) = System.Convert.ToUInt16(frmTimers.ud1ModuleTimers.Value * ParameterArray_GC1204_R1(149, 5))
            ParameterArray_GC1204_R1(150, 0) = System.Convert.ToUInt16(frmTimers.ud2ModuleTimers.Value * ParameterArray_GC1204_R1(150, 5))
            ParameterArray_GC1204_R1(151, 0) = System.Convert.ToUInt16(frmTimers.ud3ModuleTimers.Value * ParameterArray_GC1204_R1(151, 5))
            ParameterArray_GC1204_R1(152, 0) = System.Convert.ToUInt16(frmTimers.ud4ModuleTimers.Value * ParameterArray_GC1204_R1(152, 5))
            ' __________________________________________
            ' Menu 8 - Generator
            If frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False Then
                ' Row 153 changes only when exactly one of the two radio buttons is checked. If
                ' both or neither are checked, the earlier value stays.
                ParameterArray_GC1204_R1(153, 0) = 1
            ElseIf frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False Then
                ParameterArray_GC1204_R1(153, 0) = 0
            End If
            ' The number of poles and the AC system are stored as list positions.
            ParameterArray_GC1204_R1(154, 0) = (frmGenerator.cbPoles.SelectedIndex)

            ParameterArray_GC1204_R1(155, 0) = (frmGenerator.cbACSys.SelectedIndex)
            ParameterArray_GC1204_R1(156, 0) = System.Convert.ToUInt16(frmGenerator.udLoadVolt.Value * ParameterArray_GC1204_R1(156, 5))
            ParameterArray_GC1204_R1(157, 0) = System.Convert.ToUInt16(frmGenerator.udLoadFreq.Value * ParameterArray_GC1204_R1(157, 5))
            ParameterArray_GC1204_R1(158, 0) = System.Convert.ToUInt16(frmGenerator.chUVShut.CheckState)
            ParameterArray_GC1204_R1(159, 0) = System.Convert.ToUInt16(frmGenerator.udUVShutTh.Value * ParameterArray_GC1204_R1(159, 5))
            ParameterArray_GC1204_R1(160, 0) = System.Convert.ToUInt16(frmGenerator.chUVWar.CheckState)
            ' The under-voltage warning uses the shutdown row's factor, row 159. The over-voltage,
            ' under-frequency and over-frequency warnings below likewise use rows 163, 167 and
            ' 171, so each warning and shutdown pair share one scale.
            ParameterArray_GC1204_R1(161, 0) = System.Convert.ToUInt16(frmGenerator.udUVWarTh.Value * ParameterArray_GC1204_R1(159, 5))
            ParameterArray_GC1204_R1(162, 0) = System.Convert.ToUInt16(frmGenerator.chOVShut.CheckState)
            ParameterArray_GC1204_R1(163, 0) = System.Convert.ToUInt16(frmGenerator.udOVShutTh.Value * ParameterArray_GC1204_R1(163, 5))
            ParameterArray_GC1204_R1(164, 0) = System.Convert.ToUInt16(frmGenerator.chOVWar.CheckState)
            ParameterArray_GC1204_R1(165, 0) = System.Convert.ToUInt16(frmGenerator.udOVWarTh.Value * ParameterArray_GC1204_R1(163, 5))
            ParameterArray_GC1204_R1(166, 0) = System.Convert.ToUInt16(frmGenerator.chUFShut.CheckState)
            ParameterArray_GC1204_R1(167, 0) = System.Convert.ToUInt16(frmGenerator.udUFShutTh.Value * ParameterArray_GC1204_R1(167, 5))
            ParameterArray_GC1204_R1(168, 0) = System.Convert.ToUInt16(frmGenerator.chUFWar.CheckState)
            ParameterArray_GC1204_R1(169, 0) = System.Convert.ToUInt16(frmGenerator.udUFWarTh.Value * ParameterArray_GC1204_R1(167, 5))
            ParameterArray_GC1204_R1(170, 0) = System.Convert.ToUInt16(frmGenerator.chOFShut.CheckState)
            ParameterArray_GC1204_R1(171, 0) = System.Convert.ToUInt16(frmGenerator.udOFShutTh.Value * ParameterArray_GC1204_R1(171, 5))
            ParameterArray_GC1204_R1(172, 0) = System.Convert.ToUInt16(frmGenerator.chOFWar.CheckState)
            ParameterArray_GC1204_R1(173, 0) = System.Convert.ToUInt16(frmGenerator.udOFWarTh.Value * ParameterArray_GC1204_R1(171, 5))
            ParameterArray_GC1204_R1(174, 0) = System.Convert.ToUInt16(frmGenerator.udCTPri.Value * ParameterArray_GC1204_R1(174, 5))
            ParameterArray_GC1204_R1(175, 0) = System.Convert.ToUInt16(frmGenerator.udFLRate.Value * ParameterArray_GC1204_R1(175, 5))
            ParameterArray_GC1204_R1(176, 0) = System.Convert.ToUInt16(frmGenerator.udOCTh.Value * ParameterArray_GC1204_R1(176, 5))
            ParameterArray_GC1204_R1(177, 0) = System.Convert.ToUInt16(frmGenerator.udOCDelay.Value * ParameterArray_GC1204_R1(177, 5))
            ' The overcurrent action uses argument 154. The overload and load unbalance actions
            ' use 153, the same as the sensor actions.
            ParameterArray_GC1204_R1(178, 0) = GetIntegerFromString(frmGenerator.cbOCAction.SelectedItem.ToString(), 154)

            ParameterArray_GC1204_R1(179, 0) = frmGenerator.cbCTLocation.SelectedIndex
            ' Rows 184 to 186 are written before rows 180 to 183. Since no row depends on
            ' another's column 0, this order has no effect on the results.
            ParameterArray_GC1204_R1(184, 0) = GetIntegerFromString(frmGenerator.cbLoadUnbalAction1.SelectedItem.ToString(), 153)
            ParameterArray_GC1204_R1(185, 0) = System.Convert.ToUInt16(frmGenerator.udLoadUnbalTh1.Value * ParameterArray_GC1204_R1(185, 5))
            ParameterArray_GC1204_R1(186, 0) = System.Convert.ToUInt16(frmGenerator.udLoadUnbalDelay1.Value * ParameterArray_GC1204_R1(186, 5))
            ' Generator rating, load monitor threshold and overload delay each use their own row's
            ' factor.
            ParameterArray_GC1204_R1(180, 0) = System.Convert.ToUInt16(frmGenerator.udGenRate.Value * ParameterArray_GC1204_R1(180, 5))
            ParameterArray_GC1204_R1(181, 0) = System.Convert.ToUInt16(frmGenerator.udLoadMonTh.Value * ParameterArray_GC1204_R1(181, 5))
            ParameterArray_GC1204_R1(182, 0) = System.Convert.ToUInt16(frmGenerator.udOLDelay.Value * ParameterArray_GC1204_R1(182, 5))
            ParameterArray_GC1204_R1(183, 0) = GetIntegerFromString(frmGenerator.cbOLAction.SelectedItem.ToString(), 153)
            ' __________________________________________
            ' Menu 9 - Mains
            ParameterArray_GC1204_R1(188, 0) = GetIntegerFromString(frmMains.cbMainsSys.SelectedItem.ToString(), 146)
            ' The mains system choice, row 188, is written just above this enable flag, row 187,
            ' and this does not affect either value.
            ParameterArray_GC1204_R1(187, 0) = System.Convert.ToUInt16(frmMains.chMainsEnable.CheckState)
            ParameterArray_GC1204_R1(189, 0) = System.Convert.ToUInt16(frmMains.chbPhaseRevDetect.CheckState)
            ParameterArray_GC1204_R1(190, 0) = GetIntegerFromString(frmMains.cbPhaseRevAction.SelectedItem.ToString(), 156)
            ParameterArray_GC1204_R1(191, 0) = System.Convert.ToUInt16(frmMains.udMainsLow.Value * ParameterArray_GC1204_R1(191, 5))
            ParameterArray_GC1204_R1(192, 0) = System.Convert.ToUInt16(frmMains.udMainsHigh.Value * ParameterArray_GC1204_R1(192, 5))
            ' The start attempts setting comes from frmEngine even though it sits in the Mains
            ' group. It is scaled like the other numeric rows.
            ParameterArray_GC1204_R1(193, 0) = System.Convert.ToUInt16(frmEngine.udStartAttempts.Value * ParameterArray_GC1204_R1(193, 5))
            ' __________________________________________
            ' Menu 10 - Engine
            ParameterArray_GC1204_R1(194, 0) = System.Convert.ToUInt16(frmEngine.chDisOil.CheckState)
            ' Rows 194 to 218 take engine settings in form order. Check boxes are stored as
            ' CheckState values and numeric boxes are scaled by their row's factor.
            ParameterArray_GC1204_R1(195, 0) = System.Convert.ToUInt16(frmEngine.udDisOilTh.Value * ParameterArray_GC1204_R1(195, 5))
            ParameterArray_GC1204_R1(196, 0) = System.Convert.ToUInt16(frmEngine.chPresMonStartSensor.CheckState)
            ParameterArray_GC1204_R1(197, 0) = System.Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)
            ParameterArray_GC1204_R1(198, 0) = System.Convert.ToUInt16(frmEngine.udPresTranTime.Value * ParameterArray_GC1204_R1(198, 5))
            ParameterArray_GC1204_R1(199, 0) = System.Convert.ToUInt16(frmEngine.udDisFreq.Value * ParameterArray_GC1204_R1(199, 5))
            ParameterArray_GC1204_R1(200, 0) = System.Convert.ToUInt16(frmEngine.udDisSpeed.Value * ParameterArray_GC1204_R1(200, 5))
            ' Engine speed source, low battery action, high battery action and charge alternator
            ' action are stored as list positions, not through GetIntegerFromString.
            ParameterArray_GC1204_R1(201, 0) = frmEngine.cbEngineSpeed.SelectedIndex
            ParameterArray_GC1204_R1(202, 0) = System.Convert.ToUInt16(frmEngine.udTeeth.Value * ParameterArray_GC1204_R1(202, 5))
            ParameterArray_GC1204_R1(203, 0) = System.Convert.ToUInt16(frmEngine.udWpointFreq.Value * ParameterArray_GC1204_R1(203, 5))
            ParameterArray_GC1204_R1(204, 0) = System.Convert.ToUInt16(frmEngine.chUSShut.CheckState)
            ParameterArray_GC1204_R1(205, 0) = System.Convert.ToUInt16(frmEngine.udUSShutTh.Value * ParameterArray_GC1204_R1(205, 5))
            ParameterArray_GC1204_R1(206, 0) = System.Convert.ToUInt16(frmEngine.udUSShutDelay.Value * ParameterArray_GC1204_R1(206, 5))
            ParameterArray_GC1204_R1(207, 0) = System.Convert.ToUInt16(frmEngine.udOSShutTh.Value * ParameterArray_GC1204_R1(207, 5))
            ParameterArray_GC1204_R1(208, 0) = System.Convert.ToUInt16(frmEngine.udOSShutDelay.Value * ParameterArray_GC1204_R1(208, 5))
            ParameterArray_GC1204_R1(209, 0) = System.Convert.ToUInt16(frmEngine.udHealthySpdThresh.Value * ParameterArray_GC1204_R1(209, 5))
            ' A low battery action with nothing selected stores -1, as any other SelectedIndex row
            ' does.
            ParameterArray_GC1204_R1(210, 0) = frmEngine.cbLowBatAction.SelectedIndex
            ParameterArray_GC1204_R1(211, 0) = System.Convert.ToUInt16(frmEngine.udLowBatTh.Value * ParameterArray_GC1204_R1(211, 5))
            ParameterArray_GC1204_R1(212, 0) = System.Convert.ToUInt16(frmEngine.udLowBatDelay.Value * ParameterArray_GC1204_R1(212, 5))
            ParameterArray_GC1204_R1(213, 0) = frmEngine.cbHighBatAction.SelectedIndex
            ParameterArray_GC1204_R1(214, 0) = System.Convert.ToUInt16(frmEngine.udHighBatTh.Value * ParameterArray_GC1204_R1(214, 5))
            ParameterArray_GC1204_R1(215, 0) = System.Convert.ToUInt16(frmEngine.udHighBatDelay.Value * ParameterArray_GC1204_R1(215, 5))
            ParameterArray_GC1204_R1(216, 0) = frmEngine.cbCAAction.SelectedIndex
            ParameterArray_GC1204_R1(217, 0) = System.Convert.ToUInt16(frmEngine.udCAFailTh.Value * ParameterArray_GC1204_R1(217, 5))
            ParameterArray_GC1204_R1(218, 0) = System.Convert.ToUInt16(frmEngine.udCADelay.Value * ParameterArray_GC1204_R1(218, 5))
            ' Preheat time, enable and temperature go to rows 229 to 231, which leaves the gap
            ' from 219 to 228 unwritten.
            ParameterArray_GC1204_R1(229, 0) = System.Convert.ToUInt16(frmEngine.udPHTime.Value * ParameterArray_GC1204_R1(229, 5))
            ParameterArray_GC1204_R1(230, 0) = System.Convert.ToUInt16(frmEngine.chPHTempEn.CheckState)
            ParameterArray_GC1204_R1(231, 0) = System.Convert.ToUInt16(frmEngine.udPHTemp.Value * ParameterArray_GC1204_R1(231, 5))
            ' __________________________________________
            ' Menu 11- Maintenance
            ParameterArray_GC1204_R1(233, 0) = System.Convert.ToUInt16(frmMaintenance.udOilFilter.Value * ParameterArray_GC1204_R1(233, 5))
            ' Each maintenance item stores its action in the even row (232, 234, 236) with
            ' argument 165. Its filter threshold goes in the following odd row, which is written
            ' first.
            ParameterArray_GC1204_R1(232, 0) = GetIntegerFromString(frmMaintenance.cbOilAction.SelectedItem.ToString(), 165)
            ParameterArray_GC1204_R1(235, 0) = System.Convert.ToUInt16(frmMaintenance.udAirFilter.Value * ParameterArray_GC1204_R1(235, 5))
            ParameterArray_GC1204_R1(234, 0) = GetIntegerFromString(frmMaintenance.cbAirAction.SelectedItem.ToString(), 165)
            ParameterArray_GC1204_R1(237, 0) = System.Convert.ToUInt16(frmMaintenance.udFuelFilter.Value * ParameterArray_GC1204_R1(237, 5))
            ParameterArray_GC1204_R1(236, 0) = GetIntegerFromString(frmMaintenance.cbFuelAction.SelectedItem.ToString(), 165)

            ' __________________________________________
            ' Menu 12- Governor
            ParameterArray_GC1204_R1(238, 0) = System.Convert.ToUInt16(frmGovernor.udActSpeed.Value * ParameterArray_GC1204_R1(238, 5))
            ' The actuator direction uses argument 171 and the governor mode uses 185. Every other
            ' governor row, up to 258, is a scaled numeric entry.
            ParameterArray_GC1204_R1(239, 0) = GetIntegerFromString(frmGovernor.cbActDir.SelectedItem.ToString(), 171)
            ParameterArray_GC1204_R1(240, 0) = GetIntegerFromString(frmGovernor.cbGovMode.SelectedItem.ToString(), 185)
            ParameterArray_GC1204_R1(241, 0) = System.Convert.ToUInt16(frmGovernor.udCrankBoost.Value * ParameterArray_GC1204_R1(241, 5))
            ParameterArray_GC1204_R1(242, 0) = System.Convert.ToUInt16(frmGovernor.udDroop.Value * ParameterArray_GC1204_R1(242, 5))
            ParameterArray_GC1204_R1(243, 0) = System.Convert.ToUInt16(frmGovernor.udGenSetSpeed.Value * ParameterArray_GC1204_R1(243, 5))
            ParameterArray_GC1204_R1(244, 0) = System.Convert.ToUInt16(frmGovernor.udGenPIDKp.Value * ParameterArray_GC1204_R1(244, 5))
            ParameterArray_GC1204_R1(245, 0) = System.Convert.ToUInt16(frmGovernor.udGenPIDKi.Value * ParameterArray_GC1204_R1(245, 5))
            ParameterArray_GC1204_R1(246, 0) = System.Convert.ToUInt16(frmGovernor.udGenPIDKd.Value * ParameterArray_GC1204_R1(246, 5))
            ParameterArray_GC1204_R1(247, 0) = System.Convert.ToUInt16(frmGovernor.udGenDither.Value * ParameterArray_GC1204_R1(247, 5))
            ParameterArray_GC1204_R1(248, 0) = System.Convert.ToUInt16(frmGovernor.udGenGSTrigger.Value * ParameterArray_GC1204_R1(248, 5))
            ParameterArray_GC1204_R1(249, 0) = System.Convert.ToUInt16(frmGovernor.udGenLoadFact.Value * ParameterArray_GC1204_R1(249, 5))
            ParameterArray_GC1204_R1(250, 0) = System.Convert.ToUInt16(frmGovernor.udGenUnloadFact.Value * ParameterArray_GC1204_R1(250, 5))
            ParameterArray_GC1204_R1(251, 0) = System.Convert.ToUInt16(frmGovernor.udEngSetSpeed.Value * ParameterArray_GC1204_R1(251, 5))
            ParameterArray_GC1204_R1(252, 0) = System.Convert.ToUInt16(frmGovernor.udEngPIDKp.Value * ParameterArray_GC1204_R1(252, 5))
            ParameterArray_GC1204_R1(253, 0) = System.Convert.ToUInt16(frmGovernor.udEngPIDKi.Value * ParameterArray_GC1204_R1(253, 5))
            ParameterArray_GC1204_R1(254, 0) = System.Convert.ToUInt16(frmGovernor.udEngPIDKd.Value * ParameterArray_GC1204_R1(254, 5))
            ParameterArray_GC1204_R1(255, 0) = System.Convert.ToUInt16(frmGovernor.udEngDither.Value * ParameterArray_GC1204_R1(255, 5))
            ParameterArray_GC1204_R1(256, 0) = System.Convert.ToUInt16(frmGovernor.udEngGSTrigger.Value * ParameterArray_GC1204_R1(256, 5))
            ParameterArray_GC1204_R1(257, 0) = System.Convert.ToUInt16(frmGovernor.udEngLoadFact.Value * ParameterArray_GC1204_R1(257, 5))
            ParameterArray_GC1204_R1(258, 0) = System.Convert.ToUInt16(frmGovernor.udEngUnloadFact.Value * ParameterArray_GC1204_R1(258, 5))
            ' __________________________________________
            ' Menu 13- Network
            Dim engineSerialNumber_string As String = StringPadding(frmModule.tbEngineSerNum.Text, 11)
            ' The loop reads 11 characters, so the text from StringPadding must be at least 11
            ' long. Otherwise ElementAt raises ArgumentOutOfRangeException and the method returns
            ' False.
            For i As Integer = 0 To 10
                ' Each character is stored as its UTF-16 code value, so 'A' gives 65 and '1' gives
                ' 49. The serial number fills rows 259 to 269.
                ParameterArray_GC1204_R1(259 + i, 0) = System.Convert.ToInt16(engineSerialNumber_string.ElementAt(i))
            Next
            For i As Integer = 0 To 9
                ' Val on a single character gives that digit's value, so '7' gives 7, and any
                ' other character gives 0. The server number fills rows 270 to 279, the dealer
                ' number 280 to 289 and the owner number 290 to 299. A text shorter than ten
                ' characters throws.
                ParameterArray_GC1204_R1(270 + i, 0) = Val(frmModule.mtServerPh.Text.ElementAt(i))
            Next
            For i As Integer = 0 To 9
                ParameterArray_GC1204_R1(280 + i, 0) = Val(frmModule.mtDealerPh.Text.ElementAt(i))
            Next
            For i As Integer = 0 To 9
                ParameterArray_GC1204_R1(290 + i, 0) = Val(frmModule.mtOwnerPh.Text.ElementAt(i))
            Next

            ' This is reached only after every row above has been written.
            Return True
        Catch ex As Exception
            ' The exception is discarded, and the caller gets False with the array partly updated.
            Return False
        End Try
    End Function

End Module
