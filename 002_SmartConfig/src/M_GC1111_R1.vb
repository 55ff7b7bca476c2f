' Collects the settings entered on the controls of frmModule, InputSensorCalib, DigitalInputs,
' frmOutputs, frmTimers, frmGenerator, frmMains, frmEngine and frmMaintenance, and writes them
' into column 0 of ParameterArray_GC1111_R1, one value per row. Numeric fields are first
' multiplied by the factor already held in column 5 of a row and then converted to an integer
' type. Check boxes, list positions and values looked up from item text are stored unscaled. After
' the parameters, the engine serial number is stored as one character code per row, and ten
' fixed-width name strings are built in Aux_Inputs_Strings. The column-5 factors and the form
' controls must be filled before FinaliseConfiguration_GC1111R1 runs, and its Boolean result shows
' whether every step completed.
Partial Module M_GC1111_R1
    ' Characters of the engine serial number are written into this text one by one.
    Dim tempEngineString As String = "ABCDEFGHIJ12"
    ' Source and event texts of this model: the sources hold none, so each list carries only the
    ' entries the code names (first entry, "User Configured", the 1X entries named by index).
    Friend DigitalInputSources_GC1111R1() As String = {"Not Used", "User Configured"}
    Friend DigitalOutputSources_GC1111R1() As String = {"Disable"}
    Friend EventLogArray_GC1111R1() As String = {"No Alarm"}

    ''' <summary>
    ''' Stands for a row and parameter index in this model's functions; their neighbouring rows give it.
    ''' </summary>
    Friend Const NumberOfAuxiliaryStings As Integer = 10
    ''' <summary>
    ''' Reads the controls in a fixed order and writes the parameter rows, then fills
    ''' Aux_Inputs_Strings. Any exception jumps to the Catch and returns False. Examples are a combo
    ''' box with no selection (SelectedItem is Nothing, so ToString throws), text that Int32.Parse
    ''' or Double.Parse rejects, or a scaled value outside the target integer range. Rows written
    ''' before the failing line keep their new values, so a False result can leave the array partly
    ''' updated.
    ''' </summary>
    Public Function FinaliseConfiguration_GC1111R1() As Boolean
        ' Loop counter shared by the calibration-table loop, the serial-number loop and the
        ' name-clearing loop; each loop resets it at its start.
        Dim iCount As Integer
        Try
        ' Fixed at 1, whatever the forms show.
        ParameterArray_GC1111_R1(0, 0) = 1 ' application type

        ' List positions are stored as the zero-based SelectedIndex, so reordering the combo box
        ' items changes the stored codes.
        ParameterArray_GC1111_R1(1, 0) = frmModule.cbPowerOnMode.SelectedIndex ' Power on mode
        ' CheckState converts to 0 for Unchecked, 1 for Checked and 2 for Indeterminate.
        ParameterArray_GC1111_R1(2, 0) = CType(frmModule.chPowerOnLampTest.CheckState, UInt16) ' Lamp test on power up
        ' Written as 0 every time; no control feeds this row.
        ParameterArray_GC1111_R1(3, 0) = 0 ' Manual start mode if power on mode is MANUAL
        ParameterArray_GC1111_R1(4, 0) = CType(frmModule.chDeepSleepEn.CheckState, UInt16) ' Enable LCD deep sleep
        ' Contrast is stored without a column-5 factor, only rounded to Int16.
        ParameterArray_GC1111_R1(5, 0) = CType(frmModule.udContrast.Value, Int16) ' LCD contrast
        ParameterArray_GC1111_R1(6, 0) = CType(frmModule.chPowerSaveMode.CheckState, UInt16)
        ParameterArray_GC1111_R1(7, 0) = frmModule.cbCommMode.SelectedIndex

        ' Val reads the leading number of the text and gives 0 when there is none, so "12x" stores
        ' 12 and an empty box stores 0 instead of failing.
        ParameterArray_GC1111_R1(8, 0) = CType(Val(frmModule.udMBSlave.Text), Integer)
        ParameterArray_GC1111_R1(9, 0) = frmModule.cbMBBaudrate.SelectedIndex

        ' The selected item's text, not its index, goes to GetIntegerFromString along with a
        ' second argument. Each group of similar lists below passes the same second argument as
        ' its siblings.
        ParameterArray_GC1111_R1(10, 0) = GetIntegerFromString(InputSensorCalib.cbLowAction.SelectedItem.ToString, 153)
        ' Scaled rows follow one pattern: the control value times a column-5 factor, converted by
        ' CType. CType rounds to the nearest integer, with halves going to even, and throws
        ' OverflowException outside 0 to 65535 for UInt16. For example, a value of 2.5 with a
        ' factor of 10 stores 25, while with a factor of 1 it stores 2.
        ParameterArray_GC1111_R1(11, 0) = CType(InputSensorCalib.udLowThres.Value * ParameterArray_GC1111_R1(11, 5), UInt16)
        ParameterArray_GC1111_R1(12, 0) = CType(InputSensorCalib.chOilAlarm.CheckState, UInt16)

        ParameterArray_GC1111_R1(13, 0) = GetIntegerFromString(InputSensorCalib.cbTempAction.SelectedItem.ToString, 153)
        ParameterArray_GC1111_R1(14, 0) = CType(InputSensorCalib.udTempThres.Value * ParameterArray_GC1111_R1(14, 5), UInt16)
        ParameterArray_GC1111_R1(15, 0) = CType(InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState, UInt16)

        ParameterArray_GC1111_R1(16, 0) = CType(InputSensorCalib.chFlsShutdownEnable.CheckState, UInt16)
        ParameterArray_GC1111_R1(17, 0) = CType(InputSensorCalib.udFuelShutThresh.Value * ParameterArray_GC1111_R1(17, 5), UInt16)
        ParameterArray_GC1111_R1(18, 0) = CType(InputSensorCalib.chFlsWarningEnable.CheckState, UInt16)
        ' The warning threshold is scaled by row 17's column-5 factor, the same one as the
        ' shutdown threshold on row 17, not by row 19's own.
        ParameterArray_GC1111_R1(19, 0) = CType(InputSensorCalib.udFuelNotThresh.Value * ParameterArray_GC1111_R1(17, 5), UInt16)

        ParameterArray_GC1111_R1(20, 0) = CType(InputSensorCalib.udFuelCap.Value * ParameterArray_GC1111_R1(20, 5), UInt16)
        ParameterArray_GC1111_R1(21, 0) = CType(InputSensorCalib.chFuelTheftAlarm.CheckState, UInt16)
        ParameterArray_GC1111_R1(22, 0) = CType(InputSensorCalib.udFuelTheftTh.Value * ParameterArray_GC1111_R1(22, 5), UInt16)

        ParameterArray_GC1111_R1(23, 0) = GetIntegerFromString(InputSensorCalib.cbS3LOPAction.SelectedItem.ToString, 153)
        ParameterArray_GC1111_R1(24, 0) = CType(InputSensorCalib.udS3LOPThreshold.Value * ParameterArray_GC1111_R1(24, 5), UInt16)
        ParameterArray_GC1111_R1(25, 0) = CType(InputSensorCalib.chLOPCurCktAlarm.CheckState, UInt16)

        ' Each DigitalInputs channel takes five consecutive rows: source from item text, then
        ' polarity, action and activation as list positions, then a scaled delay. Channel A uses
        ' rows 26 to 30, and channel E uses rows 46 to 50.
        ParameterArray_GC1111_R1(26, 0) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 41)
        ParameterArray_GC1111_R1(27, 0) = DigitalInputs.cbDIAPolarity.SelectedIndex
        ParameterArray_GC1111_R1(28, 0) = DigitalInputs.cbDIAAction.SelectedIndex
        ParameterArray_GC1111_R1(29, 0) = DigitalInputs.cbDIAActiv.SelectedIndex
        ParameterArray_GC1111_R1(30, 0) = CType(DigitalInputs.udDIADelay.Value * ParameterArray_GC1111_R1(30, 5), UInt16)

        ParameterArray_GC1111_R1(31, 0) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 41)
        ParameterArray_GC1111_R1(32, 0) = DigitalInputs.cbDIBPolarity.SelectedIndex
        ParameterArray_GC1111_R1(33, 0) = DigitalInputs.cbDIBAction.SelectedIndex
        ParameterArray_GC1111_R1(34, 0) = DigitalInputs.cbDIBActiv.SelectedIndex
        ParameterArray_GC1111_R1(35, 0) = CType(DigitalInputs.udDIBDelay.Value * ParameterArray_GC1111_R1(35, 5), UInt16)

        ParameterArray_GC1111_R1(36, 0) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 41)
        ParameterArray_GC1111_R1(37, 0) = DigitalInputs.cbDICPolarity.SelectedIndex
        ParameterArray_GC1111_R1(38, 0) = DigitalInputs.cbDICAction.SelectedIndex
        ParameterArray_GC1111_R1(39, 0) = DigitalInputs.cbDICActiv.SelectedIndex
        ParameterArray_GC1111_R1(40, 0) = CType(DigitalInputs.udDICDelay.Value * ParameterArray_GC1111_R1(40, 5), UInt16)

        ParameterArray_GC1111_R1(41, 0) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 41)
        ParameterArray_GC1111_R1(42, 0) = DigitalInputs.cbDIDPolarity.SelectedIndex
        ParameterArray_GC1111_R1(43, 0) = DigitalInputs.cbDIDAction.SelectedIndex
        ParameterArray_GC1111_R1(44, 0) = DigitalInputs.cbDIDActiv.SelectedIndex
        ParameterArray_GC1111_R1(45, 0) = CType(DigitalInputs.udDIDDelay.Value * ParameterArray_GC1111_R1(45, 5), UInt16)

        ParameterArray_GC1111_R1(46, 0) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 41)
        ParameterArray_GC1111_R1(47, 0) = DigitalInputs.cbDIEPolarity.SelectedIndex
        ParameterArray_GC1111_R1(48, 0) = DigitalInputs.cbDIEAction.SelectedIndex
        ParameterArray_GC1111_R1(49, 0) = DigitalInputs.cbDIEActiv.SelectedIndex
        ParameterArray_GC1111_R1(50, 0) = CType(DigitalInputs.udDIEDelay.Value * ParameterArray_GC1111_R1(50, 5), UInt16)

        ParameterArray_GC1111_R1(51, 0) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex
        ParameterArray_GC1111_R1(52, 0) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 41)
        ParameterArray_GC1111_R1(53, 0) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
        ParameterArray_GC1111_R1(54, 0) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
        ParameterArray_GC1111_R1(55, 0) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
        ParameterArray_GC1111_R1(56, 0) = CType(InputSensorCalib.udLOPResistiveDIDelay.Value * ParameterArray_GC1111_R1(56, 5), UInt16)

        ParameterArray_GC1111_R1(57, 0) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex
        ParameterArray_GC1111_R1(58, 0) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 41)
        ParameterArray_GC1111_R1(59, 0) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
        ParameterArray_GC1111_R1(60, 0) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex
        ParameterArray_GC1111_R1(61, 0) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
        ParameterArray_GC1111_R1(62, 0) = CType(InputSensorCalib.udEngineTempDIDelay.Value * ParameterArray_GC1111_R1(62, 5), UInt16)

        ParameterArray_GC1111_R1(63, 0) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex
        ParameterArray_GC1111_R1(64, 0) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 41)
        ParameterArray_GC1111_R1(65, 0) = InputSensorCalib.cbDIHPolarity.SelectedIndex
        ParameterArray_GC1111_R1(66, 0) = InputSensorCalib.cbDIHAction.SelectedIndex
        ParameterArray_GC1111_R1(67, 0) = InputSensorCalib.cbDIHActiv.SelectedIndex
        ParameterArray_GC1111_R1(68, 0) = CType(InputSensorCalib.udDIHDelay.Value * ParameterArray_GC1111_R1(68, 5), UInt16)

        ParameterArray_GC1111_R1(69, 0) = InputSensorCalib.cbLOPCurrSelectn.SelectedIndex
        ParameterArray_GC1111_R1(70, 0) = GetIntegerFromString(InputSensorCalib.cbDIOSource.SelectedItem.ToString, 41)
        ParameterArray_GC1111_R1(71, 0) = InputSensorCalib.cbDIOPolarity.SelectedIndex
        ParameterArray_GC1111_R1(72, 0) = InputSensorCalib.cbDIOAction.SelectedIndex
        ParameterArray_GC1111_R1(73, 0) = InputSensorCalib.cbDIOActivation.SelectedIndex
        ParameterArray_GC1111_R1(74, 0) = CType(InputSensorCalib.udDIODelay.Value * ParameterArray_GC1111_R1(74, 5), UInt16)

        ' Four ten-point tables are written as interleaved x,y pairs: LOP in rows 75 to 94, ET in
        ' rows 95 to 114, FLS in rows 115 to 134 and LOPCurr in rows 135 to 154. For iCount = 3
        ' the LOP pair lands in rows 81 and 82.
        For iCount = 0 To 9
            ' Int32.Parse rejects empty or non-integer text with a FormatException, and a negative
            ' number fails the UInt16 conversion; either case returns False through the Catch.
            ParameterArray_GC1111_R1((75 + iCount * 2), 0) = CType(Int32.Parse(InputSensorCalib.tbLOPx(iCount).Text), UInt16)
            ' Every y value in a table is scaled by the factor of that table's first y row (76,
            ' 96, 116 or 136), not by the row being written.
            ParameterArray_GC1111_R1((76 + iCount * 2), 0) = CType(Double.Parse(InputSensorCalib.tbLOPy(iCount).Text) * ParameterArray_GC1111_R1(76, 5), UInt16)

            ParameterArray_GC1111_R1((95 + iCount * 2), 0) = CType(Int32.Parse(InputSensorCalib.tbETx(iCount).Text), UInt16)
            ParameterArray_GC1111_R1((96 + iCount * 2), 0) = CType(Double.Parse(InputSensorCalib.tbETy(iCount).Text) * ParameterArray_GC1111_R1(96, 5), UInt16)

            ParameterArray_GC1111_R1((115 + iCount * 2), 0) = CType(Int32.Parse(InputSensorCalib.tbFLSx(iCount).Text), UInt16)
            ParameterArray_GC1111_R1((116 + iCount * 2), 0) = CType(Double.Parse(InputSensorCalib.tbFLSy(iCount).Text) * ParameterArray_GC1111_R1(116, 5), UInt16)

            ' Unlike the other x columns, the LOPCurr x values are parsed as Double and scaled by
            ' row 135's factor.
            ParameterArray_GC1111_R1((135 + iCount * 2), 0) = CType(Double.Parse(InputSensorCalib.tbLOPCurrx(iCount).Text) * ParameterArray_GC1111_R1(135, 5), UInt16)
            ' The LOPCurr y values are converted to Int16, so they may be negative, within -32768
            ' to 32767.
            ParameterArray_GC1111_R1((136 + iCount * 2), 0) = CType(Double.Parse(InputSensorCalib.tbLOPCurry(iCount).Text) * ParameterArray_GC1111_R1(136, 5), Int16)
        Next

        ' Each output from A to F uses two rows, source then polarity, and both are looked up from
        ' the selected item text. Output A is rows 160 and 161, and output F is rows 170 and 171.
        ParameterArray_GC1111_R1((160), 0) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 136) ' Output A             
        ParameterArray_GC1111_R1((161), 0) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)
        ParameterArray_GC1111_R1((162), 0) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 136) ' Output B   
        ParameterArray_GC1111_R1((163), 0) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)
        ParameterArray_GC1111_R1((164), 0) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 136) ' Output C   
        ParameterArray_GC1111_R1((165), 0) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
        ParameterArray_GC1111_R1((166), 0) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 136) ' Output D   
        ParameterArray_GC1111_R1((167), 0) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)
        ParameterArray_GC1111_R1((168), 0) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 136) ' Output E   
        ParameterArray_GC1111_R1((169), 0) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)
        ParameterArray_GC1111_R1((170), 0) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 136) ' Output F    
        ParameterArray_GC1111_R1((171), 0) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)

        ' Timer rows 172 to 186 each scale their own control by their own column-5 factor.
        ParameterArray_GC1111_R1(172, 0) = CType(frmTimers.udCrankTime.Value * ParameterArray_GC1111_R1(172, 5), UInt16) ' Crank time
        ParameterArray_GC1111_R1(173, 0) = CType(frmTimers.udCrankRest.Value * ParameterArray_GC1111_R1(173, 5), UInt16) ' Crank rest
        ParameterArray_GC1111_R1(174, 0) = CType(frmTimers.udMonOn.Value * ParameterArray_GC1111_R1(174, 5), UInt16) ' Mon on
        ParameterArray_GC1111_R1(175, 0) = CType(frmTimers.udMainsTrans.Value * ParameterArray_GC1111_R1(175, 5), UInt16)
        ParameterArray_GC1111_R1(176, 0) = CType(frmTimers.udGenTrans.Value * ParameterArray_GC1111_R1(176, 5), UInt16)
        ParameterArray_GC1111_R1(177, 0) = CType(frmTimers.udWarmUpDelay.Value * ParameterArray_GC1111_R1(177, 5), UInt16)
        ParameterArray_GC1111_R1(178, 0) = CType(frmTimers.udStartDelay.Value * ParameterArray_GC1111_R1(178, 5), UInt16)
        ParameterArray_GC1111_R1(179, 0) = CType(frmTimers.udReturnDelay.Value * ParameterArray_GC1111_R1(179, 5), UInt16)
        ParameterArray_GC1111_R1(180, 0) = CType(frmTimers.udCoolTime.Value * ParameterArray_GC1111_R1(180, 5), UInt16)
        ParameterArray_GC1111_R1(181, 0) = CType(frmTimers.udFailStop.Value * ParameterArray_GC1111_R1(181, 5), UInt16)
        ParameterArray_GC1111_R1(182, 0) = CType(frmTimers.udStopSol.Value * ParameterArray_GC1111_R1(182, 5), UInt16)
        ParameterArray_GC1111_R1(183, 0) = CType(frmTimers.udTransTime.Value * ParameterArray_GC1111_R1(183, 5), UInt16)
        ParameterArray_GC1111_R1(184, 0) = CType(frmTimers.udPowerSave.Value * ParameterArray_GC1111_R1(184, 5), UInt16)
        ParameterArray_GC1111_R1(185, 0) = CType(frmTimers.udPageDisplay.Value * ParameterArray_GC1111_R1(185, 5), UInt16)
        ParameterArray_GC1111_R1(186, 0) = CType(frmTimers.udDeepSleep.Value * ParameterArray_GC1111_R1(186, 5), UInt16)

        ' Row 187 is set only when exactly one of the two radio buttons is checked. If both or
        ' neither are checked, the row keeps whatever value it already held.
        If ((frmGenerator.rbAltFitYes.Checked = True) And (frmGenerator.rbAltFitNo.Checked = False)) Then
            ParameterArray_GC1111_R1(187, 0) = 1
        ElseIf ((frmGenerator.rbAltFitNo.Checked = True) And (frmGenerator.rbAltFitYes.Checked = False)) Then
            ParameterArray_GC1111_R1(187, 0) = 0
        End If

        ParameterArray_GC1111_R1(188, 0) = frmGenerator.cbPoles.SelectedIndex ' Number of poles
        ParameterArray_GC1111_R1(189, 0) = frmGenerator.cbACSys.SelectedIndex ' AC
        ParameterArray_GC1111_R1(190, 0) = CType(frmGenerator.udLoadVolt.Value * ParameterArray_GC1111_R1(190, 5), UInt16)
        ParameterArray_GC1111_R1(191, 0) = CType(frmGenerator.udLoadFreq.Value * ParameterArray_GC1111_R1(191, 5), UInt16) ' System frequency
        ParameterArray_GC1111_R1(192, 0) = CType(frmGenerator.chAltPhRevDetection.CheckState, UInt16) ' Phase rotation detection enable
        ParameterArray_GC1111_R1(193, 0) = GetIntegerFromString(frmGenerator.cbDGPhaseRotAct.SelectedItem.ToString, 153) ' Phase rotation detection action
        ParameterArray_GC1111_R1(194, 0) = CType(frmGenerator.chUVShut.CheckState, UInt16)
        ParameterArray_GC1111_R1(195, 0) = CType(frmGenerator.udUVShutTh.Value * ParameterArray_GC1111_R1(195, 5), UInt16)
        ParameterArray_GC1111_R1(196, 0) = CType(frmGenerator.chUVWar.CheckState, UInt16)
        ' The under-voltage warning uses row 195's factor, the same as the shutdown threshold. The
        ' over-voltage, under-frequency and over-frequency warnings below likewise reuse their
        ' shutdown row's factor (199, 203, 207).
        ParameterArray_GC1111_R1(197, 0) = CType(frmGenerator.udUVWarTh.Value * ParameterArray_GC1111_R1(195, 5), UInt16)
        ParameterArray_GC1111_R1(198, 0) = CType(frmGenerator.chOVShut.CheckState, UInt16)
        ParameterArray_GC1111_R1(199, 0) = CType(frmGenerator.udOVShutTh.Value * ParameterArray_GC1111_R1(199, 5), UInt16)
        ParameterArray_GC1111_R1(200, 0) = CType(frmGenerator.chOVWar.CheckState, UInt16)
        ParameterArray_GC1111_R1(201, 0) = CType(frmGenerator.udOVWarTh.Value * ParameterArray_GC1111_R1(199, 5), UInt16)
        ParameterArray_GC1111_R1(202, 0) = CType(frmGenerator.chUFShut.CheckState, UInt16)
        ParameterArray_GC1111_R1(203, 0) = CType(frmGenerator.udUFShutTh.Value * ParameterArray_GC1111_R1(203, 5), UInt16)
        ParameterArray_GC1111_R1(204, 0) = CType(frmGenerator.chUFWar.CheckState, UInt16)
        ParameterArray_GC1111_R1(205, 0) = CType(frmGenerator.udUFWarTh.Value * ParameterArray_GC1111_R1(203, 5), UInt16)
        ParameterArray_GC1111_R1(206, 0) = CType(frmGenerator.chOFShut.CheckState, UInt16)
        ParameterArray_GC1111_R1(207, 0) = CType(frmGenerator.udOFShutTh.Value * ParameterArray_GC1111_R1(207, 5), UInt16)
        ParameterArray_GC1111_R1(208, 0) = CType(frmGenerator.chOFWar.CheckState, UInt16)
        ParameterArray_GC1111_R1(209, 0) = CType(frmGenerator.udOFWarTh.Value * ParameterArray_GC1111_R1(207, 5), UInt16)
        ParameterArray_GC1111_R1(210, 0) = CType(frmGenerator.udCTPri.Value * ParameterArray_GC1111_R1(210, 5), UInt16)

        ParameterArray_GC1111_R1(211, 0) = CType(frmGenerator.udFLRate.Value * ParameterArray_GC1111_R1(211, 5), UInt16)
        ParameterArray_GC1111_R1(212, 0) = CType(frmGenerator.udOCTh.Value * ParameterArray_GC1111_R1(212, 5), UInt16)
        ParameterArray_GC1111_R1(213, 0) = CType(frmGenerator.udOCDelay.Value * ParameterArray_GC1111_R1(213, 5), UInt16)
        ' Overcurrent and load-unbalance actions share one second argument, which differs from the
        ' one passed for phase-rotation and overload actions.
        ParameterArray_GC1111_R1(214, 0) = GetIntegerFromString(frmGenerator.cbOCAction.SelectedItem.ToString, 154)
        ParameterArray_GC1111_R1(215, 0) = GetIntegerFromString(frmGenerator.cbLoadUnbalAction.SelectedItem.ToString, 154)
        ParameterArray_GC1111_R1(216, 0) = CType(frmGenerator.udLoadUnbalTh.Value * ParameterArray_GC1111_R1(216, 5), UInt16)
        ParameterArray_GC1111_R1(217, 0) = CType(frmGenerator.udLoadUnbalDelay.Value * ParameterArray_GC1111_R1(217, 5), UInt16)

        ParameterArray_GC1111_R1(218, 0) = CType(frmGenerator.udGenRate.Value * ParameterArray_GC1111_R1(218, 5), UInt16)
        ParameterArray_GC1111_R1(219, 0) = CType(frmGenerator.udLoadMonTh.Value * ParameterArray_GC1111_R1(219, 5), UInt16)
        ParameterArray_GC1111_R1(220, 0) = CType(frmGenerator.udOLDelay.Value * ParameterArray_GC1111_R1(220, 5), UInt16)
        ParameterArray_GC1111_R1(221, 0) = GetIntegerFromString(frmGenerator.cbOLAction.SelectedItem.ToString, 153)

        ' Mains rows 222 to 237 hold a system code from item text, a phase-rotation action from
        ' item text, enable flags from CheckState, and trip and return threshold pairs.
        ParameterArray_GC1111_R1(222, 0) = GetIntegerFromString(frmMains.cbMainsSys11.SelectedItem.ToString, 146)
        ParameterArray_GC1111_R1(223, 0) = CType(frmMains.chMainsMonEn.CheckState, UInt16)
        ParameterArray_GC1111_R1(224, 0) = CType(frmMains.cbMainsPhRevDetection.CheckState, UInt16)
        ParameterArray_GC1111_R1(225, 0) = GetIntegerFromString(frmMains.cbMainsPhaseRotAct.SelectedItem.ToString, 156)
        ParameterArray_GC1111_R1(226, 0) = CType(frmMains.chUVEnable.CheckState, UInt16)

        ' Each trip and return row is scaled by its partner row's column-5 factor: 227 with 228's,
        ' 228 with 227's, and so on through 237. When the two factors of a pair are equal, this
        ' gives the same result as scaling by the row's own factor.
        ParameterArray_GC1111_R1(227, 0) = CType(frmMains.udUVTrip.Value * ParameterArray_GC1111_R1(228, 5), UInt16)
        ParameterArray_GC1111_R1(228, 0) = CType(frmMains.udUVReturn.Value * ParameterArray_GC1111_R1(227, 5), UInt16)

        ParameterArray_GC1111_R1(229, 0) = CType(frmMains.chOVEnable.CheckState, UInt16)

        ParameterArray_GC1111_R1(230, 0) = CType(frmMains.udOVTrip.Value * ParameterArray_GC1111_R1(231, 5), UInt16)
        ParameterArray_GC1111_R1(231, 0) = CType(frmMains.udOVReturn.Value * ParameterArray_GC1111_R1(230, 5), UInt16)

        ParameterArray_GC1111_R1(232, 0) = CType(frmMains.chUFEnable.CheckState, UInt16)

        ParameterArray_GC1111_R1(233, 0) = CType(frmMains.udUFTrip.Value * ParameterArray_GC1111_R1(234, 5), UInt16)
        ParameterArray_GC1111_R1(234, 0) = CType(frmMains.udUFReturn.Value * ParameterArray_GC1111_R1(233, 5), UInt16)

        ParameterArray_GC1111_R1(235, 0) = CType(frmMains.chOFEnable.CheckState, UInt16)

        ParameterArray_GC1111_R1(236, 0) = CType(frmMains.udOFTrip.Value * ParameterArray_GC1111_R1(237, 5), UInt16)
        ParameterArray_GC1111_R1(237, 0) = CType(frmMains.udOFReturn.Value * ParameterArray_GC1111_R1(236, 5), UInt16)

        ' Engine rows 238 to 265 mix scaled values, CheckState flags, and plain SelectedIndex
        ' actions for rows 254, 257 and 260.
        ParameterArray_GC1111_R1(238, 0) = CType(frmEngine.udStartAttempts.Value * ParameterArray_GC1111_R1(238, 5), UInt16)

        ParameterArray_GC1111_R1(239, 0) = CType(frmEngine.chDisOil.CheckState, UInt16)
        ParameterArray_GC1111_R1(240, 0) = CType(frmEngine.udDisOilTh.Value * ParameterArray_GC1111_R1(240, 5), UInt16)

        ParameterArray_GC1111_R1(241, 0) = CType(frmEngine.chPresMonStartSwitch.CheckState, UInt16)
        ParameterArray_GC1111_R1(242, 0) = CType(frmEngine.chDisOilSwitch.CheckState, UInt16)
        ParameterArray_GC1111_R1(243, 0) = CType(frmEngine.udPresTranTime.Value * ParameterArray_GC1111_R1(243, 5), UInt16)
        ParameterArray_GC1111_R1(244, 0) = CType(frmEngine.udDisFreq.Value * ParameterArray_GC1111_R1(244, 5), UInt16)
        ParameterArray_GC1111_R1(245, 0) = CType(frmEngine.udDisSpeed.Value * ParameterArray_GC1111_R1(245, 5), UInt16)

        ' The engine speed choice is stored as a list position, while rows 247 and 248 scale their
        ' values by their own factors.
        ParameterArray_GC1111_R1(246, 0) = frmEngine.cbEngineSpeed.SelectedIndex
        ParameterArray_GC1111_R1(247, 0) = CType(frmEngine.udTeeth.Value * ParameterArray_GC1111_R1(247, 5), UInt16)
        ParameterArray_GC1111_R1(248, 0) = CType(frmEngine.udWpointFreq.Value * ParameterArray_GC1111_R1(248, 5), UInt16)

        ParameterArray_GC1111_R1(249, 0) = CType(frmEngine.chUSShut.CheckState, UInt16)
        ParameterArray_GC1111_R1(250, 0) = CType(frmEngine.udUSShutTh.Value * ParameterArray_GC1111_R1(250, 5), UInt16)
        ParameterArray_GC1111_R1(251, 0) = CType(frmEngine.udUSShutDelay.Value * ParameterArray_GC1111_R1(251, 5), UInt16)

        ParameterArray_GC1111_R1(252, 0) = CType(frmEngine.udOSShutTh.Value * ParameterArray_GC1111_R1(252, 5), UInt16)
        ParameterArray_GC1111_R1(253, 0) = CType(frmEngine.udOSShutDelay.Value * ParameterArray_GC1111_R1(253, 5), UInt16)
        ' SelectedIndex() with parentheses reads the same property as SelectedIndex. These action
        ' rows store list positions, not values looked up from item text.
        ParameterArray_GC1111_R1(254, 0) = frmEngine.cbLowBatAction.SelectedIndex()

        ParameterArray_GC1111_R1(255, 0) = CType(frmEngine.udLowBatTh.Value * ParameterArray_GC1111_R1(255, 5), UInt16)
        ParameterArray_GC1111_R1(256, 0) = CType(frmEngine.udLowBatDelay.Value * ParameterArray_GC1111_R1(256, 5), UInt16)
        ParameterArray_GC1111_R1(257, 0) = frmEngine.cbHighBatAction.SelectedIndex()

        ParameterArray_GC1111_R1(258, 0) = CType(frmEngine.udHighBatTh.Value * ParameterArray_GC1111_R1(258, 5), UInt16)
        ParameterArray_GC1111_R1(259, 0) = CType(frmEngine.udHighBatDelay.Value * ParameterArray_GC1111_R1(259, 5), UInt16)
        ParameterArray_GC1111_R1(260, 0) = frmEngine.cbCAAction.SelectedIndex()

        ParameterArray_GC1111_R1(261, 0) = CType(frmEngine.udCAFailTh.Value * ParameterArray_GC1111_R1(261, 5), UInt16)
        ParameterArray_GC1111_R1(262, 0) = CType(frmEngine.udCADelay.Value * ParameterArray_GC1111_R1(262, 5), UInt16)

        ParameterArray_GC1111_R1(263, 0) = CType(frmEngine.udPHTime.Value * ParameterArray_GC1111_R1(263, 5), UInt16)
        ParameterArray_GC1111_R1(264, 0) = CType(frmEngine.chPHTempEn.CheckState, UInt16)
        ParameterArray_GC1111_R1(265, 0) = CType(frmEngine.udPHTemp.Value * ParameterArray_GC1111_R1(265, 5), UInt16)

        ' Maintenance rows come in pairs, with the action on the even row and the scaled value on
        ' the odd row (266/267, 268/269, 270/271). Writing the odd row first makes no difference,
        ' because no row here reads another row's column 0.
        ParameterArray_GC1111_R1(267, 0) = CType(frmMaintenance.udOilFilter.Value * ParameterArray_GC1111_R1(267, 5), UInt16)
        ParameterArray_GC1111_R1(266, 0) = GetIntegerFromString(frmMaintenance.cbOilAction.SelectedItem.ToString, 155)
        ParameterArray_GC1111_R1(269, 0) = CType(frmMaintenance.udAirFilter.Value * ParameterArray_GC1111_R1(269, 5), UInt16)
        ParameterArray_GC1111_R1(268, 0) = GetIntegerFromString(frmMaintenance.cbAirAction.SelectedItem.ToString, 155)
        ParameterArray_GC1111_R1(271, 0) = CType(frmMaintenance.udFuelFilter.Value * ParameterArray_GC1111_R1(271, 5), UInt16)
        ParameterArray_GC1111_R1(270, 0) = GetIntegerFromString(frmMaintenance.cbFuelAction.SelectedItem.ToString, 155)

        Dim tempString As String
        ' StringPadding is asked for 12 characters, and the loop then reads exactly characters 0
        ' to 11. A result shorter than 12 makes ElementAt throw, and the method returns False.
        tempString = StringPadding(frmModule.tbEngineSerNum.Text, 12)
        For iCount = 0 To 11
            ' Each character is stored as its UTF-16 code in rows 272 to 283, so "A" becomes 65
            ' and "7" becomes 55. A character code above 32767 overflows Int16.
            ParameterArray_GC1111_R1(272 + iCount, 0) = Convert.ToInt16(tempString.ElementAt(iCount))
        Next

        For iCount = 0 To 9
            ' Every name slot is reset to 20 spaces before a name is placed in it, so text from an
            ' earlier call never survives.
            Aux_Inputs_Strings(iCount) = "                    "
        Next
        Dim NewStringIndex As Integer

        ' With a 20-character slot, Length / 2 gives 10, and subtracting NumberOfAuxiliaryStings
        ' (10) leaves 0, so each name starts at index 0. The / operator yields a Double, which is
        ' converted back to Integer on assignment.
        NewStringIndex = Aux_Inputs_Strings(0).ToString.Length / 2
        NewStringIndex = NumberOfAuxiliaryStings - NewStringIndex
        ' Remove takes out as many spaces as the name is long, and Insert puts the name in their
        ' place, so the slot stays 20 characters. For example, "PUMP" gives "PUMP" followed by 16
        ' spaces. A name longer than 20 characters makes Remove throw, and the method returns
        ' False.
        Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(NewStringIndex, DigitalInputs.tbDIAName.Text.Length)
        Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(NewStringIndex, DigitalInputs.tbDIAName.Text)

        NewStringIndex = Aux_Inputs_Strings(1).ToString.Length / 2
        NewStringIndex = NumberOfAuxiliaryStings - NewStringIndex
        Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(NewStringIndex, DigitalInputs.tbDIBName.Text.Length)
        Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(NewStringIndex, DigitalInputs.tbDIBName.Text)

        NewStringIndex = Aux_Inputs_Strings(2).ToString.Length / 2
        NewStringIndex = NumberOfAuxiliaryStings - NewStringIndex
        Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(NewStringIndex, DigitalInputs.tbDICName.Text.Length)
        Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(NewStringIndex, DigitalInputs.tbDICName.Text)

        NewStringIndex = Aux_Inputs_Strings(3).ToString.Length / 2
        NewStringIndex = NumberOfAuxiliaryStings - NewStringIndex
        Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(NewStringIndex, DigitalInputs.tbDIDName.Text.Length)
        Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(NewStringIndex, DigitalInputs.tbDIDName.Text)

        NewStringIndex = Aux_Inputs_Strings(4).ToString.Length / 2
        NewStringIndex = NumberOfAuxiliaryStings - NewStringIndex
        Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(NewStringIndex, DigitalInputs.tbDIEName.Text.Length)
        Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(NewStringIndex, DigitalInputs.tbDIEName.Text)

        NewStringIndex = Aux_Inputs_Strings(5).ToString.Length / 2
        NewStringIndex = NumberOfAuxiliaryStings - NewStringIndex
        ' Slots 5 to 8 take their names from InputSensorCalib instead of DigitalInputs, and slot 6
        ' reads tbEngTempDIName.
        Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(NewStringIndex, InputSensorCalib.tbDIFName.Text.Length)
        Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(NewStringIndex, InputSensorCalib.tbDIFName.Text)

        NewStringIndex = Aux_Inputs_Strings(6).ToString.Length / 2
        NewStringIndex = NumberOfAuxiliaryStings - NewStringIndex
        Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(NewStringIndex, InputSensorCalib.tbEngTempDIName.Text.Length)
        Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(NewStringIndex, InputSensorCalib.tbEngTempDIName.Text)

        NewStringIndex = Aux_Inputs_Strings(7).ToString.Length / 2
        NewStringIndex = NumberOfAuxiliaryStings - NewStringIndex
        Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(NewStringIndex, InputSensorCalib.tbDIHName.Text.Length)
        Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(NewStringIndex, InputSensorCalib.tbDIHName.Text)

        NewStringIndex = Aux_Inputs_Strings(8).ToString.Length / 2
        NewStringIndex = NumberOfAuxiliaryStings - NewStringIndex
        Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(NewStringIndex, InputSensorCalib.tbDIOName.Text.Length)
        Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(NewStringIndex, InputSensorCalib.tbDIOName.Text)

        NewStringIndex = Aux_Inputs_Strings(9).ToString.Length / 2
        NewStringIndex = NumberOfAuxiliaryStings - NewStringIndex
        ' The last slot holds the profile id text from frmModule, placed the same way as the input
        ' names.
        Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(NewStringIndex, frmModule.tbProfileId.Text.Length)
        Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(NewStringIndex, frmModule.tbProfileId.Text)

        Catch ex As Exception
            ' Assigning to the function name sets the return value, and Exit Function skips the
            ' True assignment below.
            FinaliseConfiguration_GC1111R1 = False
            Exit Function
        End Try

        ' Reached only when every assignment above finished without an exception.
        FinaliseConfiguration_GC1111R1 = True

    End Function

End Module
