' Gathers the GC711-R1 settings entered on the module, digital input, sensor calibration, output,
' timer, generator, engine, maintenance and governor forms and writes them into column 0 of the
' shared Parameter_array_GC711_R1 table, then rebuilds the ten fixed-width texts in
' Aux_Inputs_Strings from the input names and the profile id. Numeric entries become stored
' integers by multiplying by the factor held in the same row's ScaleIndex column, so that column
' must hold the intended factors before FinaliseConfiguration_GC711_R1 runs. Selection lists are
' stored either as their index or by mapping their shown text through GetIntegerFromString. Any
' exception stops the work and yields False, and rows written before it keep their new values.
Imports SmartConfig.MyFunctions
Imports SmartConfig.myDefinitions
Imports SmartConfig.FileHandler
Imports SmartConfig.GC711_R1_Def.SystemParams
Imports SmartConfig.GC711_R1_Def.AnalogParams
Imports SmartConfig.GC711_R1_Def.DigitalParams
Imports SmartConfig.GC711_R1_Def.LogicParams

Partial Module M_GC711_R1
    ' Characters of the engine serial number are written into this text one by one.
    Dim temp_string_engine As String = "ABCDEFGHIJ12"
    ' Source and event texts of this model: the sources hold none, so each list carries only the
    ' entries the code names (first entry, "User Configured", the 1X entries named by index).
    Friend Event_descrition_GC711_R1() As String = {"No Alarm"}

    ''' <summary>
    ''' Stands for a row and parameter index in this model's functions; their neighbouring rows give it.
    ''' </summary>
    Friend Const NumberOfAuxiliaryStings As Integer = 10

#Region "GC711-R1 SFD Combined parameter Setup info"
    ''' <summary>
    ''' Returns True once every form value has been copied into Parameter_array_GC711_R1 and the
    ''' auxiliary name texts are rebuilt; on False the caller should treat the table as possibly
    ''' only partly updated, since rows are overwritten in place as the method goes and nothing
    ''' restores them.
    ''' </summary>
    Public Function FinaliseConfiguration_GC711_R1() As Boolean

        ' A single Try covers every step, so a parse failure, an empty selection, a value out of
        ' range for CUShort or CShort, or an index out of range all end in the same Catch, with no
        ' sign of which field caused it.
        Try
            'Defined in frmModule

            'SYS1
            Parameter_array_GC711_R1(IdxPowerOnState, 0) = frmModule.cbPowerOnMode.SelectedIndex
            ' CheckState converts to 0 for unchecked, 1 for checked and 2 for indeterminate, so
            ' each enable flag stored this way lands as one of those three numbers.
            Parameter_array_GC711_R1(IdxPowerOnLampTesEn, 0) = CUShort(frmModule.chPowerOnLampTest.CheckState)
            Parameter_array_GC711_R1(IdxStartStopLampTestEn, 0) = CUShort(frmModule.chDeepSleepEn.CheckState)
            Parameter_array_GC711_R1(IdxAutoWarningClrEn, 0) = CUShort(frmModule.chAutoClearWarningEnable.CheckState)
            ' CShort keeps the sign, unlike the CUShort used on most rows, so this row accepts
            ' -32768 to 32767; the contrast is stored as entered, with no scale factor applied.
            Parameter_array_GC711_R1(IdxDisplayContrast, 0) = CShort(frmModule.udContrast.Value)
            Parameter_array_GC711_R1(IdxLowPowerSleepMode, 0) = CUShort(frmModule.chPowerSaveMode.CheckState)
            'EngineSerialNr is 12 letters, integer index 0-11
            Dim SN As String = StringPadding(frmModule.tbEngineSerNum.Text, EngineSerialNum_No_of_Letters)
            ' Each character of the padded text gets its own row, starting at row 269, so the
            ' serial number fills rows 269 to 269 + EngineSerialNum_No_of_Letters - 1; with 12
            ' letters that is rows 269 to 280.
            For ii As Integer = 0 To EngineSerialNum_No_of_Letters - 1 ' is 12 letters, integer index 0-11
                ' Convert.ToInt16 on a Char gives its UTF-16 code, for example 'A' becomes 65.
                ' ElementAt throws if SN is shorter than EngineSerialNum_No_of_Letters, and a
                ' character code above 32767 overflows Int16; both end in False.
                Parameter_array_GC711_R1(269 + ii, 0) = Convert.ToInt16(SN.ElementAt(ii))
            Next

            'Defined in frmDigitalInputs
            'DI Source
            Parameter_array_GC711_R1(IdxDIAmode, 0) = CInt(GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, Digital_Input_1_2))
            ' Polarity, action and activation are stored as the raw SelectedIndex, so the stored
            ' number depends on the item order in each combo box, and an empty selection stores
            ' -1; the source row above instead maps the item text through Digital_Input_1_2.
            Parameter_array_GC711_R1(IdxDIApole, 0) = DigitalInputs.cbDIAPolarity.SelectedIndex
            Parameter_array_GC711_R1(IdxDIAfunc, 0) = DigitalInputs.cbDIAAction.SelectedIndex
            Parameter_array_GC711_R1(IdxDIAnc, 0) = DigitalInputs.cbDIAActiv.SelectedIndex
            ' The up-down value is multiplied by this row's own ScaleIndex factor and rounded by
            ' CUShort; a delay of 2.5 with a factor of 10 would store 25, while a negative result
            ' or one above 65535 throws OverflowException and the method returns False.
            Parameter_array_GC711_R1(IdxDIAdel, 0) = CUShort(DigitalInputs.udDIADelay.Value * Parameter_array_GC711_R1(IdxDIAdel, ScaleIndex))

            ' Same five-row pattern as input A: mode from the item text, then polarity, action,
            ' activation and scaled delay. SelectedItem is Nothing when the box has no selection,
            ' so ToString throws and the whole method returns False.
            Parameter_array_GC711_R1(IdxDIBmode, 0) = CInt(GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, Digital_Input_1_2))
            Parameter_array_GC711_R1(IdxDIBpole, 0) = DigitalInputs.cbDIBPolarity.SelectedIndex
            Parameter_array_GC711_R1(IdxDIBfunc, 0) = DigitalInputs.cbDIBAction.SelectedIndex
            Parameter_array_GC711_R1(IdxDIBnc, 0) = DigitalInputs.cbDIBActiv.SelectedIndex
            Parameter_array_GC711_R1(IdxDIBdel, 0) = CUShort(DigitalInputs.udDIBDelay.Value * Parameter_array_GC711_R1(IdxDIBdel, ScaleIndex))

            Parameter_array_GC711_R1(IdxDICmode, 0) = CInt(GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, Digital_Input_1_2))
            Parameter_array_GC711_R1(IdxDICpole, 0) = DigitalInputs.cbDICPolarity.SelectedIndex
            Parameter_array_GC711_R1(IdxDICfunc, 0) = DigitalInputs.cbDICAction.SelectedIndex
            Parameter_array_GC711_R1(IdxDICnc, 0) = DigitalInputs.cbDICActiv.SelectedIndex
            Parameter_array_GC711_R1(IdxDICdel, 0) = CUShort(DigitalInputs.udDICDelay.Value * Parameter_array_GC711_R1(IdxDICdel, ScaleIndex))

            Parameter_array_GC711_R1(IdxDIDmode, 0) = CInt(GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, Digital_Input_1_2))
            Parameter_array_GC711_R1(IdxDIDpole, 0) = DigitalInputs.cbDIDPolarity.SelectedIndex
            Parameter_array_GC711_R1(IdxDIDfunc, 0) = DigitalInputs.cbDIDAction.SelectedIndex
            Parameter_array_GC711_R1(IdxDIDnc, 0) = DigitalInputs.cbDIDActiv.SelectedIndex
            Parameter_array_GC711_R1(IdxDIDdel, 0) = CUShort(DigitalInputs.udDIDDelay.Value * Parameter_array_GC711_R1(IdxDIDdel, ScaleIndex))

            ' Input E is written to rows 26 to 30 by literal number instead of named indices, in
            ' the same mode, polarity, action, activation, delay order as inputs A to D; moving
            ' these rows means changing every literal here, including the scale lookup on the
            ' delay line.
            Parameter_array_GC711_R1(26, 0) = CInt(GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, Digital_Input_1_2))
            Parameter_array_GC711_R1(27, 0) = DigitalInputs.cbDIEPolarity.SelectedIndex
            Parameter_array_GC711_R1(28, 0) = DigitalInputs.cbDIEAction.SelectedIndex
            Parameter_array_GC711_R1(29, 0) = DigitalInputs.cbDIEActiv.SelectedIndex
            ' The delay's scale factor is read from column ScaleIndex of row 30, the same row that
            ' receives the scaled value in column 0.
            Parameter_array_GC711_R1(30, 0) = CUShort(DigitalInputs.udDIEDelay.Value * Parameter_array_GC711_R1(30, ScaleIndex))

            'Defined in frmInputSensorCalibration
            ' ET Source
            Parameter_array_GC711_R1(IdxAInEngTempSource, 0) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex
            '------------- DI mode, Polarity, Func,  nc,   delay
            Parameter_array_GC711_R1(IdxDIGTempMode, 0) = CInt(GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, Digital_Input_1_2))
            ' The engine temperature switch input uses the same digital input layout as A to E,
            ' with its mode mapped from the source text above and these three rows taken as list
            ' indices.
            Parameter_array_GC711_R1(IdxDIGTemppol, 0) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
            Parameter_array_GC711_R1(IdxDIGTempfunc, 0) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex
            Parameter_array_GC711_R1(IdxDIGTempnc, 0) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
            Parameter_array_GC711_R1(IdxDIGTempdel, 0) = CUShort(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_GC711_R1(IdxDIGTempdel, ScaleIndex))

            ' Shutdown and warning each take an enable flag from a checkbox and a threshold scaled
            ' by its own row's factor; the two thresholds are stored independently, with no
            ' ordering enforced between them.
            Parameter_array_GC711_R1(IdxETGenShutEn, 0) = CUShort(InputSensorCalib.chEngineTempShutdownEnable.CheckState)
            Parameter_array_GC711_R1(IdxETGenShutTr, 0) = CUShort(InputSensorCalib.udEngineTempShutdownThreshold.Value * Parameter_array_GC711_R1(IdxETGenShutTr, ScaleIndex))
            Parameter_array_GC711_R1(IdxETGenWarnEn, 0) = CUShort(InputSensorCalib.chEngineTempWarningEnable.CheckState)
            Parameter_array_GC711_R1(IdxETGenWarnTr, 0) = CUShort(InputSensorCalib.udEngineTempWarningThreshold.Value * Parameter_array_GC711_R1(IdxETGenWarnTr, ScaleIndex))
            ' The circuit fault action is a list index, so its stored value follows the item order
            ' of cbEngineTempCktFaultAction.
            Parameter_array_GC711_R1(IdxTempFailAct, 0) = InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex

            'Defined in frmInputSensorCalibration
            'Fuel source
            Parameter_array_GC711_R1(IdxFuelSource, 0) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex

            '------------- DI mode, Polarity, Func,  nc,   delay
            Parameter_array_GC711_R1(IdxDIFLSmode, 0) = CInt(GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, Digital_Input_1_2))
            ' The fuel level switch input takes its settings from the H input controls on the
            ' calibration form, in the usual mode, polarity, action, activation, delay layout.
            Parameter_array_GC711_R1(IdxDIFLSpol, 0) = InputSensorCalib.cbDIHPolarity.SelectedIndex
            Parameter_array_GC711_R1(IdxDIFLSfunc, 0) = InputSensorCalib.cbDIHAction.SelectedIndex
            Parameter_array_GC711_R1(IdxDIFLSnc, 0) = InputSensorCalib.cbDIHActiv.SelectedIndex
            Parameter_array_GC711_R1(IdxDIFLSdel, 0) = CUShort(InputSensorCalib.udDIHDelay.Value * Parameter_array_GC711_R1(IdxDIFLSdel, ScaleIndex))

            Parameter_array_GC711_R1(IdxFLSshutEn, 0) = CUShort(InputSensorCalib.chFlsShutdownEnable.CheckState)
            ' Fuel shutdown and warning thresholds are stored unsigned after scaling, so an entry
            ' that scales below zero throws and ends in False.
            Parameter_array_GC711_R1(IdxFLSshutTr, 0) = CUShort(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_GC711_R1(IdxFLSshutTr, ScaleIndex))

            Parameter_array_GC711_R1(IdxFLsWarnEn, 0) = CUShort(InputSensorCalib.chFlsWarningEnable.CheckState)
            Parameter_array_GC711_R1(IdxFLsWarnTr, 0) = CUShort(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_GC711_R1(IdxFLsWarnTr, ScaleIndex))
            ' The tank capacity is scaled like a threshold using the factor in
            ' IdxFuelDenominator's row; a fractional result is rounded to the nearest integer,
            ' with exact halves going to the even neighbour, so 12.5 stores 12.
            Parameter_array_GC711_R1(IdxFuelDenominator, 0) = CUShort(InputSensorCalib.udFuelCap.Value * Parameter_array_GC711_R1(IdxFuelDenominator, ScaleIndex))

            Parameter_array_GC711_R1(IdxFuelTheftEn, 0) = CUShort(InputSensorCalib.chFuelTheftAlarm.CheckState)
            Parameter_array_GC711_R1(IdxFuelTheftThresh, 0) = CUShort(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_GC711_R1(IdxFuelTheftThresh, ScaleIndex))
            ' Fuel reaction and fuel reference are list indices, so their stored values follow the
            ' item order of cbFuelAction and cbFlsReference.
            Parameter_array_GC711_R1(IdxFuelReaction, 0) = InputSensorCalib.cbFuelAction.SelectedIndex
            Parameter_array_GC711_R1(IdxFuelReference, 0) = InputSensorCalib.cbFlsReference.SelectedIndex

            ' The oil pressure source is stored as a list index; the resistive curve and the
            ' current curve rows below are written whatever this index is.
            Parameter_array_GC711_R1(IdxLOPInputSource, 0) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex

            '------------- DI mode, Polarity, Func,  nc,   delay
            Parameter_array_GC711_R1(IdxDILOPResMode, 0) = CInt(GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, Digital_Input_1_2))
            ' The resistive oil pressure switch input follows the same five-row digital input
            ' layout, its mode coming from the source text on the unnumbered line above.
            Parameter_array_GC711_R1(IdxDILOPResPol, 0) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
            Parameter_array_GC711_R1(IdxDILOPResFunc, 0) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
            Parameter_array_GC711_R1(IdxDILOPResnc, 0) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
            Parameter_array_GC711_R1(IdxDILOPResDel, 0) = CUShort(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_GC711_R1(IdxDILOPResDel, ScaleIndex))

            Parameter_array_GC711_R1(IdxLOPShdnEn, 0) = CUShort(InputSensorCalib.chLOPShutDownEnable.CheckState)
            Parameter_array_GC711_R1(IdxLOPShdnTr, 0) = CUShort(InputSensorCalib.udLOPShutDownThreshold.Value * Parameter_array_GC711_R1(IdxLOPShdnTr, ScaleIndex))

            Parameter_array_GC711_R1(IdxLOPWarnEn, 0) = CUShort(InputSensorCalib.chLOPLevelWarningEnable.CheckState)
            Parameter_array_GC711_R1(IdxLOPWarnTr, 0) = CUShort(InputSensorCalib.udLOPWarningThreshold.Value * Parameter_array_GC711_R1(IdxLOPWarnTr, ScaleIndex))

            ' The resistive circuit fault reaction is stored as the combo box index.
            Parameter_array_GC711_R1(IdxLOPResCktFaultCn, 0) = InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex

            'Defined in frmInputSensorCalibration
            Parameter_array_GC711_R1(IdxLOPCurrInputSource, 0) = InputSensorCalib.cbLOPCurrSelectn.SelectedIndex

            '------------- DI mode, Polarity, Func,  nc,   delay
            Parameter_array_GC711_R1(IdxDIOMode, 0) = CInt(GetIntegerFromString(InputSensorCalib.cbDIOSource.SelectedItem.ToString, Digital_Input_1_2))
            ' The O input controls feed the digital input rows that go with the current-type oil
            ' pressure input, in the usual five-row layout.
            Parameter_array_GC711_R1(IdxDIOPol, 0) = InputSensorCalib.cbDIOPolarity.SelectedIndex
            Parameter_array_GC711_R1(IdxDIOFunc, 0) = InputSensorCalib.cbDIOAction.SelectedIndex
            Parameter_array_GC711_R1(IdxDIONc, 0) = InputSensorCalib.cbDIOActivation.SelectedIndex
            Parameter_array_GC711_R1(IdxDIODel, 0) = CUShort(InputSensorCalib.udDIODelay.Value * Parameter_array_GC711_R1(IdxDIODel, ScaleIndex))

            Parameter_array_GC711_R1(IdxLOPCurrShdnEn, 0) = CUShort(InputSensorCalib.chLOPCurShtEn.CheckState)
            ' Current-input shutdown and warning thresholds are each scaled by their own row's
            ' factor and stored unsigned.
            Parameter_array_GC711_R1(IdxLOPCurrShdnTh, 0) = CUShort(InputSensorCalib.udLOPCurShtThresh.Value * Parameter_array_GC711_R1(IdxLOPCurrShdnTh, ScaleIndex))

            Parameter_array_GC711_R1(IdxLOPCurrWarnEn, 0) = CUShort(InputSensorCalib.chLOPCurWarnEn.CheckState)
            Parameter_array_GC711_R1(IdxLOPCurrWarnTh, 0) = CUShort(InputSensorCalib.udLOPCurWarnThresh.Value * Parameter_array_GC711_R1(IdxLOPCurrWarnTh, ScaleIndex))

            ' The S3 circuit fault action is stored as the index of the selected reaction.
            Parameter_array_GC711_R1(IdxS3CircFltRes, 0) = InputSensorCalib.cbS3CircuitFaultAction.SelectedIndex

            'Next 20 key point arrays()
            For Ii As Integer = 0 To 9
                'first lube oil pres input sensor Resistive
                Parameter_array_GC711_R1(IdxLOPRescirRx0 + Ii * 2, 0) = CUShort(Integer.Parse(InputSensorCalib.tbLOPx(Ii).Text))
                ' Each curve holds ten points stored as interleaved pairs, x at Rx0 + 2·Ii and y
                ' at Rx0 + 2·Ii + 1; point 3 uses rows Rx0 + 6 and Rx0 + 7. All ten y values use
                ' the scale factor of the first y row (Rx0 + 1), not their own rows. x values go
                ' through Integer.Parse, so text with a decimal point throws and the method
                ' returns False.
                Parameter_array_GC711_R1(IdxLOPRescirRx0 + Ii * 2 + 1, 0) = CUShort(Double.Parse(InputSensorCalib.tbLOPy(Ii).Text) * Parameter_array_GC711_R1(IdxLOPRescirRx0 + 1, ScaleIndex))

                'add engine temp after the LOP because of using the LOP function in the PC tool
                Parameter_array_GC711_R1(IdxEngTempRx0 + Ii * 2, 0) = CUShort(Integer.Parse(InputSensorCalib.tbETx(Ii).Text))
                ' Temperature y values go through CShort rather than CUShort, so negative
                ' temperatures are kept as signed values, within -32768 to 32767 after scaling.
                Parameter_array_GC711_R1(IdxEngTempRx0 + Ii * 2 + 1, 0) = CShort(Double.Parse(InputSensorCalib.tbETy(Ii).Text) * Parameter_array_GC711_R1(IdxEngTempRx0 + 1, ScaleIndex))

                'The fuel must come after the LOP as it uses the LOP function
                Parameter_array_GC711_R1(IdxFLSRx0 + Ii * 2, 0) = CUShort(Integer.Parse(InputSensorCalib.tbFLSx(Ii).Text))
                ' Fuel level y values are unsigned like the oil pressure ones, so a negative entry
                ' after scaling throws and ends in False.
                Parameter_array_GC711_R1(IdxFLSRx0 + Ii * 2 + 1, 0) = CUShort(Double.Parse(InputSensorCalib.tbFLSy(Ii).Text) * Parameter_array_GC711_R1(IdxFLSRx0 + 1, ScaleIndex))

            Next

            ' Only when the current input shows "0-5V Sensor" or "Lube Oil Pressure" are its ten
            ' curve points read from the form; any other selection writes a fixed curve instead.
            ' The test compares the shown item text, so renaming either list item changes which
            ' branch runs.
            If InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "0-5V Sensor" Or InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "Lube Oil Pressure" Then
                'Next 20 key point arrays()
                For Ii As Integer = 0 To 9
                    ' The x text is multiplied by 10 before rounding to keep one decimal digit, so
                    ' 2.4 stores 24, and 2.45 gives 24.5, which CUShort rounds to the even 24.
                    Parameter_array_GC711_R1(IdxLOPCurrRx0 + Ii * 2, 0) = CUShort((Double.Parse(InputSensorCalib.tbLOPCurrx(Ii).Text) * 10)) '1 decimal place
                    ' y uses CShort and the first y row's factor, as the other curves use their
                    ' first y row, so negative pressures are allowed here.
                    Parameter_array_GC711_R1(IdxLOPCurrRx0 + Ii * 2 + 1, 0) = CShort(Double.Parse(InputSensorCalib.tbLOPCurry(Ii).Text) * Parameter_array_GC711_R1(IdxLOPCurrRx0 + 1, ScaleIndex))
                Next
            Else
                'Next 20 key point arrays()
                For Ii As Integer = 0 To 9
                    ' Every point of the fallback curve gets the same raw x of 4 and y of 40,
                    ' written without any scale factor.
                    Parameter_array_GC711_R1(IdxLOPCurrRx0 + Ii * 2, 0) = 4
                    Parameter_array_GC711_R1(IdxLOPCurrRx0 + Ii * 2 + 1, 0) = 40
                Next
            End If

            'Defined in frmOutputs
            Parameter_array_GC711_R1(IdxFunOut1A, 0) = CInt(GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, Output_1_4_And_ECU))
            '  Next is Polarity
            Parameter_array_GC711_R1(IdxDOAoutPole, 0) = CInt(GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, Output_Polarity))

            'Defined in frmOutputs
            Parameter_array_GC711_R1(IdxFunOut1B, 0) = CInt(GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, Output_1_4_And_ECU))
            '  Next is Polarity
            Parameter_array_GC711_R1(IdxDOBoutPole, 0) = CInt(GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, Output_Polarity))

            'Defined in frmOutputs
            Parameter_array_GC711_R1(IdxFunOut1C, 0) = CInt(GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, Output_1_4_And_ECU))
            '  Next is Polarity
            Parameter_array_GC711_R1(IdxDOCoutPole, 0) = CInt(GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, Output_Polarity))

            'Defined in frmOutputs
            Parameter_array_GC711_R1(IdxFunOut1D, 0) = CInt(GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, Output_1_4_And_ECU))
            '  Next is Polarity
            Parameter_array_GC711_R1(IdxDODoutPole, 0) = CInt(GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, Output_Polarity))

            'Defined in frmOutputs
            Parameter_array_GC711_R1(IdxFunOut1E, 0) = CInt(GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, Output_1_4_And_ECU))
            '  Next is Polarity
            Parameter_array_GC711_R1(IdxDOEoutPole, 0) = CInt(GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, Output_Polarity))

            'Defined in frmOutputs
            Parameter_array_GC711_R1(IdxFunOut1F, 0) = CInt(GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, Output_1_4_And_ECU))
            '  Next is Polarity
            Parameter_array_GC711_R1(IdxDOFoutPole, 0) = CInt(GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, Output_Polarity))
            'Defined in frmTimers
            Parameter_array_GC711_R1(IdxCrankTime, 0) = CUShort(frmTimers.udCrankTime.Value * Parameter_array_GC711_R1(IdxCrankTime, ScaleIndex))
            ' Each timer, starting with the crank time above, is stored as its up-down value times
            ' the factor in that timer's own row, rounded by CUShort; a rest time of 5 with a
            ' factor of 10 would store 50.
            Parameter_array_GC711_R1(IdxRestTime, 0) = CUShort(frmTimers.udCrankRest.Value * Parameter_array_GC711_R1(IdxRestTime, ScaleIndex))
            Parameter_array_GC711_R1(IdxManStartDel, 0) = CUShort(frmTimers.udManStartDelay.Value * Parameter_array_GC711_R1(IdxManStartDel, ScaleIndex))
            Parameter_array_GC711_R1(IdxAutoStartDel, 0) = CUShort(frmTimers.udAutoStartDelay.Value * Parameter_array_GC711_R1(IdxAutoStartDel, ScaleIndex))
            Parameter_array_GC711_R1(IdxMinOnTime, 0) = CUShort(frmTimers.udMonOn.Value * Parameter_array_GC711_R1(IdxMinOnTime, ScaleIndex))
            Parameter_array_GC711_R1(IdxGenTransTime, 0) = CUShort(frmTimers.udGenTrans.Value * Parameter_array_GC711_R1(IdxGenTransTime, ScaleIndex))
            Parameter_array_GC711_R1(IdxCoolTime, 0) = CUShort(frmTimers.udCoolTime.Value * Parameter_array_GC711_R1(IdxCoolTime, ScaleIndex))
            Parameter_array_GC711_R1(IdxFailStopTimer, 0) = CUShort(frmTimers.udFailStop.Value * Parameter_array_GC711_R1(IdxFailStopTimer, ScaleIndex))
            Parameter_array_GC711_R1(IdxStopSolDelay, 0) = CUShort(frmTimers.udStopSol.Value * Parameter_array_GC711_R1(IdxStopSolDelay, ScaleIndex))
            Parameter_array_GC711_R1(IdxPowerSaveTimer, 0) = CUShort(frmTimers.udPowerSave.Value * Parameter_array_GC711_R1(IdxPowerSaveTimer, ScaleIndex))
            Parameter_array_GC711_R1(IdxMaxPageDisplay, 0) = CUShort(frmTimers.udPageDisplay.Value * Parameter_array_GC711_R1(IdxMaxPageDisplay, ScaleIndex))
            Parameter_array_GC711_R1(IdxDenySleepTimer, 0) = CUShort(frmTimers.udDeepSleep.Value * Parameter_array_GC711_R1(IdxDenySleepTimer, ScaleIndex))
            Parameter_array_GC711_R1(IdxAudibleAlarmTmr, 0) = CUShort(frmTimers.udAudAlarm.Value * Parameter_array_GC711_R1(IdxAudibleAlarmTmr, ScaleIndex))
            ' The test mode timer is the last timer written; any timer whose scaled value passes
            ' 65535 throws and the method returns False.
            Parameter_array_GC711_R1(IdxTestModeTmr, 0) = CUShort(frmTimers.udTestMode.Value * Parameter_array_GC711_R1(IdxTestModeTmr, ScaleIndex))

            'Defined in frmGeneratorRating
            If frmGenerator.rbAltFitYes.Checked And Not frmGenerator.rbAltFitNo.Checked Then
                ' Row 185 becomes 1 only when Yes is checked and No is not, and 0 in the mirror
                ' case; if both or neither are checked, the row keeps whatever value it already
                ' held.
                Parameter_array_GC711_R1(185, 0) = 1
            ElseIf frmGenerator.rbAltFitNo.Checked And Not frmGenerator.rbAltFitYes.Checked Then
                Parameter_array_GC711_R1(185, 0) = 0
            End If
            ' Pole count and AC system are stored as list indices, so their meaning follows the
            ' item order in cbPoles and cbACSys.
            Parameter_array_GC711_R1(IdxNoOfPoles, 0) = frmGenerator.cbPoles.SelectedIndex
            Parameter_array_GC711_R1(IdxACsystem, 0) = frmGenerator.cbACSys.SelectedIndex
            ' Nominal voltage and frequency are stored as integers after scaling, so the factor
            ' sets the finest step; with a factor of 10, 50.5 would store 505.
            Parameter_array_GC711_R1(IdxDGII, 0) = CUShort(frmGenerator.udLoadVolt.Value * Parameter_array_GC711_R1(IdxDGII, ScaleIndex))
            Parameter_array_GC711_R1(IdxDGIInom, 0) = CUShort(frmGenerator.udLoadFreq.Value * Parameter_array_GC711_R1(IdxDGIInom, ScaleIndex))

            Parameter_array_GC711_R1(IdxPhRotDetec, 0) = CUShort(frmGenerator.chAltPhRevDetection.CheckState)
            Parameter_array_GC711_R1(IdxPhRotAct, 0) = frmGenerator.cbDGPhaseRotAct.SelectedIndex
            Parameter_array_GC711_R1(IdxDGUVShutdn, 0) = CUShort(frmGenerator.chUVShut.CheckState)
            Parameter_array_GC711_R1(IdxDGUVShutdnThrshld, 0) = CUShort(frmGenerator.udUVShutTh.Value * Parameter_array_GC711_R1(IdxDGUVShutdnThrshld, ScaleIndex))
            Parameter_array_GC711_R1(IdxDGUVWarn, 0) = CUShort(frmGenerator.chUVWar.CheckState)
            ' The under-voltage warning threshold is scaled by the factor of the under-voltage
            ' shutdown row, so warning and shutdown share one scale; the over-voltage,
            ' under-frequency and over-frequency warnings below follow the same rule.
            Parameter_array_GC711_R1(IdxDGUVWarnThrshld, 0) = CUShort(frmGenerator.udUVWarTh.Value * Parameter_array_GC711_R1(IdxDGUVShutdnThrshld, ScaleIndex))

            Parameter_array_GC711_R1(IdxDGOVShutdn, 0) = CUShort(frmGenerator.chOVShut.CheckState)
            Parameter_array_GC711_R1(IdxDGOVShutdnThrshld, 0) = CUShort(frmGenerator.udOVShutTh.Value * Parameter_array_GC711_R1(IdxDGOVShutdnThrshld, ScaleIndex))
            Parameter_array_GC711_R1(IdxDGOVWarn, 0) = CUShort(frmGenerator.chOVWar.CheckState)
            ' As with under-voltage, this warning threshold takes the over-voltage shutdown row's
            ' scale factor rather than its own.
            Parameter_array_GC711_R1(IdxDGOVWarnThrshld, 0) = CUShort(frmGenerator.udOVWarTh.Value * Parameter_array_GC711_R1(IdxDGOVShutdnThrshld, ScaleIndex))

            Parameter_array_GC711_R1(IdxDGUFShutdn, 0) = CUShort(frmGenerator.chUFShut.CheckState)
            Parameter_array_GC711_R1(IdxDGUFShutdnThrshld, 0) = CUShort(frmGenerator.udUFShutTh.Value * Parameter_array_GC711_R1(IdxDGUFShutdnThrshld, ScaleIndex))
            Parameter_array_GC711_R1(IdxDGUFWarn, 0) = CUShort(frmGenerator.chUFWar.CheckState)
            Parameter_array_GC711_R1(IdxDGUFWarnThrshld, 0) = CUShort(frmGenerator.udUFWarTh.Value * Parameter_array_GC711_R1(IdxDGUFShutdnThrshld, ScaleIndex))

            Parameter_array_GC711_R1(IdxDGOFShutdn, 0) = CUShort(frmGenerator.chOFShut.CheckState)
            Parameter_array_GC711_R1(IdxDGOFShutdnThrshld, 0) = CUShort(frmGenerator.udOFShutTh.Value * Parameter_array_GC711_R1(IdxDGOFShutdnThrshld, ScaleIndex))
            Parameter_array_GC711_R1(IdxDGOFWarn, 0) = CUShort(frmGenerator.chOFWar.CheckState)
            Parameter_array_GC711_R1(IdxDGOFWarnThrshld, 0) = CUShort(frmGenerator.udOFWarTh.Value * Parameter_array_GC711_R1(IdxDGOFShutdnThrshld, ScaleIndex))

            'Defined in frmEngine
            Parameter_array_GC711_R1(IdxStartAttmpts, 0) = CUShort(frmEngine.udStartAttempts.Value * Parameter_array_GC711_R1(IdxStartAttmpts, ScaleIndex))
            ' Engine settings mix checkbox flags stored as CheckState numbers with up-down values
            ' scaled by their own rows, and the start attempt count is scaled like any other
            ' value.
            Parameter_array_GC711_R1(IdxDisOilPEn, 0) = CUShort(frmEngine.chDisOil.CheckState)
            Parameter_array_GC711_R1(IdxDisOilPrs, 0) = CUShort(frmEngine.udDisOilTh.Value * Parameter_array_GC711_R1(IdxDisOilPrs, ScaleIndex))
            Parameter_array_GC711_R1(IdxAutoStartFeature, 0) = CUShort(frmEngine.chPresMonStartSwitch.CheckState)
            Parameter_array_GC711_R1(IdxCrankPres, 0) = CUShort(frmEngine.chPresMonStartSensor.CheckState)
            Parameter_array_GC711_R1(IdxAutoStopFeature, 0) = CUShort(frmEngine.chDisOilSwitch.CheckState)
            Parameter_array_GC711_R1(IdxPresTranThold, 0) = CUShort(frmEngine.udPresTranTime.Value * Parameter_array_GC711_R1(IdxPresTranThold, ScaleIndex))
            ' Disconnect frequency and speed thresholds each use their own row's factor, so they
            ' can carry different resolutions.
            Parameter_array_GC711_R1(IdxDGFreq, 0) = CUShort(frmEngine.udDisFreq.Value * Parameter_array_GC711_R1(IdxDGFreq, ScaleIndex))
            Parameter_array_GC711_R1(IdxDGSpd, 0) = CUShort(frmEngine.udDisSpeed.Value * Parameter_array_GC711_R1(IdxDGSpd, ScaleIndex))
            Parameter_array_GC711_R1(IdxALTVolt, 0) = CUShort(frmEngine.cbChrgAltVolten.CheckState)
            Parameter_array_GC711_R1(IdxValALTVolt, 0) = CUShort(frmEngine.udChrgAltVoltThresh.Value * Parameter_array_GC711_R1(IdxValALTVolt, ScaleIndex))

            ' The speed source formula is the selected index of cbEngineSpeed, so its meaning
            ' follows that list's order.
            Parameter_array_GC711_R1(IdxGenFormula, 0) = frmEngine.cbEngineSpeed.SelectedIndex

            ' The tooth count is scaled like other values; with a factor of 1, a 120-tooth entry
            ' stores 120.
            Parameter_array_GC711_R1(IdxNumTeeth, 0) = CUShort(frmEngine.udTeeth.Value * Parameter_array_GC711_R1(IdxNumTeeth, ScaleIndex))
            Parameter_array_GC711_R1(IdxWInputFreq, 0) = CUShort(frmEngine.udWpointFreq.Value * Parameter_array_GC711_R1(IdxWInputFreq, ScaleIndex))
            Parameter_array_GC711_R1(IdxUSEn, 0) = CUShort(frmEngine.chUSShut.CheckState)
            Parameter_array_GC711_R1(IdxUSTh, 0) = CUShort(frmEngine.udUSShutTh.Value * Parameter_array_GC711_R1(IdxUSTh, ScaleIndex))
            Parameter_array_GC711_R1(IdxUSdeltime, 0) = CUShort(frmEngine.udUSShutDelay.Value * Parameter_array_GC711_R1(IdxUSdeltime, ScaleIndex))
            Parameter_array_GC711_R1(IdxOSTh, 0) = CUShort(frmEngine.udOSShutTh.Value * Parameter_array_GC711_R1(IdxOSTh, ScaleIndex))
            Parameter_array_GC711_R1(IdxOSdeltime, 0) = CUShort(frmEngine.udOSShutDelay.Value * Parameter_array_GC711_R1(IdxOSdeltime, ScaleIndex))
            Parameter_array_GC711_R1(IdxOVS_Low2, 0) = CUShort(frmEngine.udOvrSpdLmit2.Value * Parameter_array_GC711_R1(IdxOVS_Low2, ScaleIndex))
            ' Low and high battery each store an action index, a scaled threshold and a scaled
            ' delay, and the charging alternator group below pairs its action with a scaled
            ' threshold and delay the same way.
            Parameter_array_GC711_R1(IdxLowBatAct, 0) = frmEngine.cbLowBatAction.SelectedIndex
            Parameter_array_GC711_R1(IdxLowBatTh, 0) = CUShort(frmEngine.udLowBatTh.Value * Parameter_array_GC711_R1(IdxLowBatTh, ScaleIndex))
            Parameter_array_GC711_R1(IdxLowBatTime, 0) = CUShort(frmEngine.udLowBatDelay.Value * Parameter_array_GC711_R1(IdxLowBatTime, ScaleIndex))
            Parameter_array_GC711_R1(IdxHighBatAct, 0) = frmEngine.cbHighBatAction.SelectedIndex
            Parameter_array_GC711_R1(IdxHighBatTh, 0) = CUShort(frmEngine.udHighBatTh.Value * Parameter_array_GC711_R1(IdxHighBatTh, ScaleIndex))
            Parameter_array_GC711_R1(IdxHighBatTime, 0) = CUShort(frmEngine.udHighBatDelay.Value * Parameter_array_GC711_R1(IdxHighBatTime, ScaleIndex))
            Parameter_array_GC711_R1(IdxCAAct, 0) = frmEngine.cbCAAction.SelectedIndex
            Parameter_array_GC711_R1(IdxCAFailTh, 0) = CUShort(frmEngine.udCAFailTh.Value * Parameter_array_GC711_R1(IdxCAFailTh, ScaleIndex))
            Parameter_array_GC711_R1(IdxCADelay, 0) = CUShort(frmEngine.udCADelay.Value * Parameter_array_GC711_R1(IdxCADelay, ScaleIndex))
            Parameter_array_GC711_R1(IdxPHtimeTime, 0) = CUShort(frmEngine.udPHTime.Value * Parameter_array_GC711_R1(IdxPHtimeTime, ScaleIndex))
            Parameter_array_GC711_R1(IdxPreheatWTemp, 0) = CUShort(frmEngine.chPHTempEn.CheckState)
            ' The preheat temperature is stored unsigned, so an entry that scales below zero
            ' throws and ends in False.
            Parameter_array_GC711_R1(IdxPHTemp, 0) = CUShort(frmEngine.udPHTemp.Value * Parameter_array_GC711_R1(IdxPHTemp, ScaleIndex))

            'Defined in frmMaint
            Parameter_array_GC711_R1(IdxMainReaction, 0) = frmMaintenance.cbMnanceAction.SelectedIndex
            ' Maintenance hours are scaled by the row's factor, so the largest storable count is
            ' 65535 divided by that factor; a factor of 1 allows up to 65535 hours.
            Parameter_array_GC711_R1(IdxMainTh, 0) = CUShort(frmMaintenance.udMnanceHrsValue.Value * Parameter_array_GC711_R1(IdxMainTh, ScaleIndex))

            'Defined in Frmgovernor
            ' loaded to engine before gen
            Parameter_array_GC711_R1(IdxGovActApp, 0) = frmGovernor.cbGovActApp.SelectedIndex
            ' Speed bias is a scaled up-down value, while direction and the later set-speed
            ' selection store SelectedIndex straight from their combo boxes.
            Parameter_array_GC711_R1(IdxStartSpeedBias, 0) = CUShort(frmGovernor.udActSpeed1.Value * Parameter_array_GC711_R1(IdxStartSpeedBias, ScaleIndex))
            Parameter_array_GC711_R1(IdxStartSpeedDirection, 0) = frmGovernor.cbActDir1.SelectedIndex
            Parameter_array_GC711_R1(IdxPowerReduc, 0) = CUShort(frmGovernor.udCrankBoost1.Value * Parameter_array_GC711_R1(IdxPowerReduc, ScaleIndex))
            Parameter_array_GC711_R1(IdxInitialLowSpeedDelay, 0) = CUShort(frmGovernor.udInitLowSpdDelay.Value * Parameter_array_GC711_R1(IdxInitialLowSpeedDelay, ScaleIndex))
            Parameter_array_GC711_R1(IdxInitialLowSpeed, 0) = CUShort(frmGovernor.udInitLowSpd.Value * Parameter_array_GC711_R1(IdxInitialLowSpeed, ScaleIndex))
            Parameter_array_GC711_R1(IdxSpdSettleGov, 0) = CUShort(frmGovernor.udPidTrigSpd.Value * Parameter_array_GC711_R1(IdxSpdSettleGov, ScaleIndex))
            Parameter_array_GC711_R1(IdxRampUp, 0) = CUShort(frmGovernor.udRampUpTime.Value * Parameter_array_GC711_R1(IdxRampUp, ScaleIndex))
            Parameter_array_GC711_R1(IdxPidTurnOn, 0) = CUShort(frmGovernor.udPIDOnTime.Value * Parameter_array_GC711_R1(IdxPidTurnOn, ScaleIndex))
            Parameter_array_GC711_R1(IdxSetSpeedSelect, 0) = frmGovernor.cbSetSpeedSel1.SelectedIndex
            Parameter_array_GC711_R1(IdxSetSpeed, 0) = CUShort(frmGovernor.udGenSetSpeed.Value * Parameter_array_GC711_R1(IdxSetSpeed, ScaleIndex))
            ' PID gains are stored as integers after scaling, so the factor sets the smallest gain
            ' step; with a factor of 100, 0.25 stores 25 and 0.004 rounds to 0.
            Parameter_array_GC711_R1(IdxGovPGain, 0) = CUShort(frmGovernor.udGenPIDKp.Value * Parameter_array_GC711_R1(IdxGovPGain, ScaleIndex))
            Parameter_array_GC711_R1(IdxGovIGain, 0) = CUShort(frmGovernor.udGenPIDKi.Value * Parameter_array_GC711_R1(IdxGovIGain, ScaleIndex))
            Parameter_array_GC711_R1(IdxGovDGain, 0) = CUShort(frmGovernor.udGenPIDKd.Value * Parameter_array_GC711_R1(IdxGovDGain, ScaleIndex))
            Parameter_array_GC711_R1(IdxGovDither, 0) = CUShort(frmGovernor.udGenDither.Value * Parameter_array_GC711_R1(IdxGovDither, ScaleIndex))
            Parameter_array_GC711_R1(IdxGovSsTime, 0) = CUShort(frmGovernor.udGenGSTrigger.Value * Parameter_array_GC711_R1(IdxGovSsTime, ScaleIndex))
            Parameter_array_GC711_R1(IdxGovLoadFact, 0) = CUShort(frmGovernor.udGenLoadFact.Value * Parameter_array_GC711_R1(IdxGovLoadFact, ScaleIndex))
            Parameter_array_GC711_R1(IdxGovUnloadFact, 0) = CUShort(frmGovernor.udGenUnloadFact.Value * Parameter_array_GC711_R1(IdxGovUnloadFact, ScaleIndex))
            ' loaded to gen
            Parameter_array_GC711_R1(IdxEngSetSpeed, 0) = CUShort(frmGovernor.udEngSetSpeed.Value * Parameter_array_GC711_R1(IdxEngSetSpeed, ScaleIndex))
            ' The engine governor block repeats the gains, dither, settle time and load factors of
            ' the block above but writes them to the IdxEng rows, each scaled by its own row's
            ' factor.
            Parameter_array_GC711_R1(IdxEngGovPGain, 0) = CUShort(frmGovernor.udEngPIDKp.Value * Parameter_array_GC711_R1(IdxEngGovPGain, ScaleIndex))
            Parameter_array_GC711_R1(IdxEngGovIGain, 0) = CUShort(frmGovernor.udEngPIDKi.Value * Parameter_array_GC711_R1(IdxEngGovIGain, ScaleIndex))
            Parameter_array_GC711_R1(IdxEngGovDGain, 0) = CUShort(frmGovernor.udEngPIDKd.Value * Parameter_array_GC711_R1(IdxEngGovDGain, ScaleIndex))
            Parameter_array_GC711_R1(IdxEngGovDither, 0) = CUShort(frmGovernor.udEngDither.Value * Parameter_array_GC711_R1(IdxEngGovDither, ScaleIndex))
            Parameter_array_GC711_R1(IdxEngGovSsTime, 0) = CUShort(frmGovernor.udEngGSTrigger.Value * Parameter_array_GC711_R1(IdxEngGovSsTime, ScaleIndex))
            Parameter_array_GC711_R1(IdxEngGovLoadFact, 0) = CUShort(frmGovernor.udEngLoadFact.Value * Parameter_array_GC711_R1(IdxEngGovLoadFact, ScaleIndex))
            Parameter_array_GC711_R1(IdxEngGovUnloadFact, 0) = CUShort(frmGovernor.udEngUnloadFact.Value * Parameter_array_GC711_R1(IdxEngGovUnloadFact, ScaleIndex))

            ' Run steps are stored like the other governor values, scaled by their own row's
            ' factor.
            Parameter_array_GC711_R1(IdxRunSteps, 0) = CUShort(frmGovernor.udRunSteps.Value * Parameter_array_GC711_R1(IdxRunSteps, ScaleIndex))

            ' All ten name slots are first reset to the same blank text, so every entry starts at
            ' one fixed width before a name is placed into it; Aux_Inputs_Strings needs at least
            ' NumberOfAuxiliaryStings entries, or the loop throws and the method returns False.
            For l As UInt16 = 0 To NumberOfAuxiliaryStings - 1
                Aux_Inputs_Strings(l) = "                    "
            Next

            ' Position comes from the blank's length: half of it, rounded by CInt, subtracted from
            ' NumberOfAuxiliaryStings. For a 20-character blank, 20 / 2 = 10 and 10 - 10 = 0, so
            ' names start at the first character.
            Dim Position As Integer
            Position = CInt(Aux_Inputs_Strings(0).ToString.Length() / 2)
            Position = NumberOfAuxiliaryStings - Position
            ' Remove takes out as many blank characters as the name is long and Insert puts the
            ' name in their place, so the entry keeps the blank's width, with the name at Position
            ' followed by spaces; "PUMP" in a 20-character blank gives "PUMP" plus 16 spaces. A
            ' name longer than the blank after Position makes Remove throw, and the method returns
            ' False.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString().Remove(Position, DigitalInputs.tbDIAName.Text.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString().Insert(Position, DigitalInputs.tbDIAName.Text)

            Position = CInt(Aux_Inputs_Strings(1).ToString.Length() / 2)
            Position = NumberOfAuxiliaryStings - Position
            ' Slots 1 to 4 take the names of inputs B to E from the digital input form, each
            ' placed with the same Remove and Insert steps.
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString().Remove(Position, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString().Insert(Position, DigitalInputs.tbDIBName.Text)

            Position = CInt(Aux_Inputs_Strings(2).ToString.Length() / 2)
            Position = NumberOfAuxiliaryStings - Position
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString().Remove(Position, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString().Insert(Position, DigitalInputs.tbDICName.Text)

            Position = CInt(Aux_Inputs_Strings(3).ToString.Length() / 2)
            Position = NumberOfAuxiliaryStings - Position
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString().Remove(Position, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString().Insert(Position, DigitalInputs.tbDIDName.Text)

            Position = CInt(Aux_Inputs_Strings(4).ToString.Length() / 2)
            Position = NumberOfAuxiliaryStings - Position
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString().Remove(Position, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString().Insert(Position, DigitalInputs.tbDIEName.Text)

            Position = CInt(Aux_Inputs_Strings(5).ToString.Length() / 2)
            Position = NumberOfAuxiliaryStings - Position
            ' Slot 5 takes its name from the calibration form's F input.
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString().Remove(Position, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString().Insert(Position, InputSensorCalib.tbDIFName.Text)

            Position = CInt(Aux_Inputs_Strings(6).ToString.Length() / 2)
            Position = NumberOfAuxiliaryStings - Position
            ' Slot 6 holds the engine temperature switch input name, slot 7 the H input name and
            ' slot 8 the O input name.
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString().Remove(Position, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString().Insert(Position, InputSensorCalib.tbEngTempDIName.Text)

            Position = CInt(Aux_Inputs_Strings(7).ToString.Length() / 2)
            Position = NumberOfAuxiliaryStings - Position
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString().Remove(Position, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString().Insert(Position, InputSensorCalib.tbDIHName.Text)

            Position = CInt(Aux_Inputs_Strings(8).ToString.Length() / 2)
            Position = NumberOfAuxiliaryStings - Position
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString().Remove(Position, InputSensorCalib.tbDIOName.Text.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString().Insert(Position, InputSensorCalib.tbDIOName.Text)

            Position = CInt(Aux_Inputs_Strings(9).ToString.Length() / 2)
            Position = NumberOfAuxiliaryStings - Position
            ' The last slot carries the profile id from the module form instead of an input name,
            ' placed with the same Position rule.
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString().Remove(Position, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString().Insert(Position, frmModule.tbProfileId.Text)

            ' True is reached only after every row and all ten name slots have been written.
            Return True
        Catch ex As Exception
            ' The exception is dropped without being shown or logged, so the caller learns only
            ' that the step failed.
            Return False
        End Try

    End Function
#End Region

End Module
