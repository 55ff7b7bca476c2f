Imports SmartConfig.M_GC1211_R6
Imports System.IO

Partial Module M_GC1211_R6
#Region "Save data to xml file"
    ''' <summary>
    ''' Copies every screen value into column 3 of the first table of FileSavingDataSet, one setting
    ''' per row at a fixed row index. The row index is the only link between a setting and its place
    ''' in the file, so moving a row breaks files written before. Each numeric control value is
    ''' multiplied by the scale factor held in column 5 of the same row of ParameterArray_GC1211_R6
    ''' and rounded to a whole number. Returns True only when every assignment succeeds.
    ''' </summary>
    Function FinaliseXmlConfig_GC1211R6() As Boolean

        ' Any exception ends the method: an empty combo box (SelectedItem is Nothing), a text box
        ' that does not parse, a scaled value out of range, or a missing row. Rows written before
        ' the failure keep their new values, so the table may be partly updated when False is
        ' returned. Where a combo box's SelectedIndex is stored directly, an empty selection
        ' stores -1 rather than failing.
        Try
            'Module type
            frmMain.FileSavingDataSet.Tables(0).Rows(0).Item(3) = 1
            'Power-on mode
            frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3) = frmModule.cbPowerOnMode.SelectedIndex
            'Power-on Lamp test
            frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3) = CType(frmModule.chPowerOnLampTest.CheckState, UInt16)
            'Factory settings reset
            frmMain.FileSavingDataSet.Tables(0).Rows(3).Item(3) = 0
            'Deep sleep enable
            frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3) = CType(frmModule.chDeepSleepEn.CheckState, UInt16)
            'Display contrast
            frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3) = CType(frmModule.udContrast.Value, Int16)
            'Power Save mode
            frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3) = CType(frmModule.chPowerSaveMode.CheckState, UInt16)
            'Communication mode
            frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3) = frmModule.cbCommMode.SelectedIndex
            'MB slave node ID
            frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3) = Val(frmModule.udMBSlave.Text)
            'MB baud rate
            frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3) = frmModule.cbMBBaudrate.SelectedIndex
            'Low oil pressure pre-alarm action
            frmMain.FileSavingDataSet.Tables(0).Rows(10).Item(3) = InputSensorCalib.cbLowAction.SelectedIndex
            'Low oil pressure pre-alarm threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3) = CType(InputSensorCalib.udLowThres.Value * CDec(ParameterArray_GC1211_R6(11, 5)), UInt16)
            'Oil alarm
            frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3) = CType(InputSensorCalib.chOilAlarm.CheckState, UInt16)
            'ET pre-alarm action
            frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3) = InputSensorCalib.cbTempAction.SelectedIndex
            'ET pre-alarm threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3) = CType(InputSensorCalib.udTempThres.Value * CDec(ParameterArray_GC1211_R6(14, 5)), UInt16)
            'HT circuit fault warning alarm
            frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3) = CType(InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState, UInt16)
            'FLS shutdown enable
            frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3) = CType(InputSensorCalib.chFlsShutdownEnable.CheckState, UInt16)
            'FLS shutdown enable threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3) = CType(InputSensorCalib.udFuelShutThresh.Value * CDec(ParameterArray_GC1211_R6(17, 5)), UInt16)
            'FLS warning enable
            frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3) = CType(InputSensorCalib.chFlsWarningEnable.CheckState, UInt16)
            'FLS warning enable threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3) = CType(InputSensorCalib.udFuelNotThresh.Value * CDec(ParameterArray_GC1211_R6(19, 5)), UInt16)
            'FLS tank volume
            frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3) = CType(InputSensorCalib.udFuelCap.Value * CDec(ParameterArray_GC1211_R6(20, 5)), UInt16)
            'FLS theft alarm enable
            frmMain.FileSavingDataSet.Tables(0).Rows(21).Item(3) = CType(InputSensorCalib.chFuelTheftAlarm.CheckState, UInt16)
            'FLS theft threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3) = CType(InputSensorCalib.udFuelTheftTh.Value * CDec(ParameterArray_GC1211_R6(22, 5)), UInt16)
            'LOP Circuit disconnection action
            frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3) = InputSensorCalib.cbS3LOPAction.SelectedIndex
            'LOP Circuit disconnection threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3) = CType(InputSensorCalib.udS3LOPThreshold.Value * CDec(ParameterArray_GC1211_R6(11, 5)), UInt16)
            'LOP Circuit disconnection enabled
            frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3) = CType(InputSensorCalib.chLOPCurCktAlarm.CheckState, UInt16)
            'Digital input A source
            frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, GC1211_R6StringArray.PDINasources)
            'Digital input A polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3) = DigitalInputs.cbDIAPolarity.SelectedIndex
            'Digital input A action
            frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3) = DigitalInputs.cbDIAAction.SelectedIndex
            'Digital input A activation
            frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3) = DigitalInputs.cbDIAActiv.SelectedIndex
            'Digital input A delay
            frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3) = CType(DigitalInputs.udDIADelay.Value * CDec(ParameterArray_GC1211_R6(30, 5)), UInt16)
            'Digital input B source
            frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, GC1211_R6StringArray.PDINasources)
            'Digital input B polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3) = DigitalInputs.cbDIBPolarity.SelectedIndex
            'Digital input B action
            frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3) = DigitalInputs.cbDIBAction.SelectedIndex
            'Digital input B activation
            frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3) = DigitalInputs.cbDIBActiv.SelectedIndex
            'Digital input B delay
            frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3) = CType(DigitalInputs.udDIBDelay.Value * CDec(ParameterArray_GC1211_R6(35, 5)), UInt16)
            'Digital input C source
            frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, GC1211_R6StringArray.PDINasources)
            'Digital input C polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3) = DigitalInputs.cbDICPolarity.SelectedIndex
            'Digital input C action
            frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3) = DigitalInputs.cbDICAction.SelectedIndex
            'Digital input C activation
            frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3) = DigitalInputs.cbDICActiv.SelectedIndex
            'Digital input C delay
            frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3) = CType(DigitalInputs.udDICDelay.Value * CDec(ParameterArray_GC1211_R6(40, 5)), UInt16)
            'Digital input D source
            frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, GC1211_R6StringArray.PDINasources)
            'Digital input D polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(42).Item(3) = DigitalInputs.cbDIDPolarity.SelectedIndex
            'Digital input D action
            frmMain.FileSavingDataSet.Tables(0).Rows(43).Item(3) = DigitalInputs.cbDIDAction.SelectedIndex
            'Digital input D activation
            frmMain.FileSavingDataSet.Tables(0).Rows(44).Item(3) = DigitalInputs.cbDIDActiv.SelectedIndex
            'Digital input D delay
            frmMain.FileSavingDataSet.Tables(0).Rows(45).Item(3) = CType(DigitalInputs.udDIDDelay.Value * CDec(ParameterArray_GC1211_R6(45, 5)), UInt16)
            'Digital input E source
            frmMain.FileSavingDataSet.Tables(0).Rows(46).Item(3) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, GC1211_R6StringArray.PDINasources)
            'Digital input E polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(47).Item(3) = DigitalInputs.cbDIEPolarity.SelectedIndex
            'Digital input E action
            frmMain.FileSavingDataSet.Tables(0).Rows(48).Item(3) = DigitalInputs.cbDIEAction.SelectedIndex
            'Digital input E activation
            frmMain.FileSavingDataSet.Tables(0).Rows(49).Item(3) = DigitalInputs.cbDIEActiv.SelectedIndex
            'Digital input E delay
            frmMain.FileSavingDataSet.Tables(0).Rows(50).Item(3) = CType(DigitalInputs.udDIEDelay.Value * CDec(ParameterArray_GC1211_R6(50, 5)), UInt16)
            'Analogue LOP resistive input source
            frmMain.FileSavingDataSet.Tables(0).Rows(51).Item(3) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex
            'LOP Resistive DI source
            frmMain.FileSavingDataSet.Tables(0).Rows(52).Item(3) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, GC1211_R6StringArray.PDINasources)
            'LOP Resistive DI Polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(53).Item(3) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
            'LOP Resistive DI Action
            frmMain.FileSavingDataSet.Tables(0).Rows(54).Item(3) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
            'LOP Resistive DI Activation
            frmMain.FileSavingDataSet.Tables(0).Rows(55).Item(3) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
            'LOP Resistive DI delay
            frmMain.FileSavingDataSet.Tables(0).Rows(56).Item(3) = CType(InputSensorCalib.udLOPResistiveDIDelay.Value * CDec(ParameterArray_GC1211_R6(56, 5)), UInt16)
            'Analogue hwt input source
            frmMain.FileSavingDataSet.Tables(0).Rows(57).Item(3) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex
            'Engine temp DI source
            frmMain.FileSavingDataSet.Tables(0).Rows(58).Item(3) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, GC1211_R6StringArray.PDINasources)
            'Engine temp DI polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(59).Item(3) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
            'Engine temp DI action
            frmMain.FileSavingDataSet.Tables(0).Rows(60).Item(3) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex
            'Engine temp DI activation
            frmMain.FileSavingDataSet.Tables(0).Rows(61).Item(3) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
            'Engine temp DI delay
            frmMain.FileSavingDataSet.Tables(0).Rows(62).Item(3) = CType(InputSensorCalib.udEngineTempDIDelay.Value * CDec(ParameterArray_GC1211_R6(62, 5)), UInt16)
            'Analogue fuel leve source
            frmMain.FileSavingDataSet.Tables(0).Rows(63).Item(3) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex
            'DIH source
            frmMain.FileSavingDataSet.Tables(0).Rows(64).Item(3) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, GC1211_R6StringArray.PDINasources)
            'DIH polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(65).Item(3) = InputSensorCalib.cbDIHPolarity.SelectedIndex
            'DIH action
            frmMain.FileSavingDataSet.Tables(0).Rows(66).Item(3) = InputSensorCalib.cbDIHAction.SelectedIndex
            'DIH activation
            frmMain.FileSavingDataSet.Tables(0).Rows(67).Item(3) = InputSensorCalib.cbDIHActiv.SelectedIndex
            'DIH delay
            frmMain.FileSavingDataSet.Tables(0).Rows(68).Item(3) = CType(InputSensorCalib.udDIHDelay.Value * CDec(ParameterArray_GC1211_R6(68, 5)), UInt16)
            'LOP Curr Selectn
            frmMain.FileSavingDataSet.Tables(0).Rows(69).Item(3) = InputSensorCalib.cbLOPCurrSelectn.SelectedIndex
            'DIO source
            frmMain.FileSavingDataSet.Tables(0).Rows(70).Item(3) = GetIntegerFromString(InputSensorCalib.cbDIOSource.SelectedItem.ToString, GC1211_R6StringArray.PDINasources)
            'Polarity DIO
            frmMain.FileSavingDataSet.Tables(0).Rows(71).Item(3) = InputSensorCalib.cbDIOPolarity.SelectedIndex
            'Action DIO
            frmMain.FileSavingDataSet.Tables(0).Rows(72).Item(3) = InputSensorCalib.cbDIOAction.SelectedIndex
            'Activation DIO
            frmMain.FileSavingDataSet.Tables(0).Rows(73).Item(3) = InputSensorCalib.cbDIOActivation.SelectedIndex
            'Delay DIO
            frmMain.FileSavingDataSet.Tables(0).Rows(74).Item(3) = CType(InputSensorCalib.udDIODelay.Value * CDec(ParameterArray_GC1211_R6(74, 5)), UInt16)
            'LOP x points 1-10
            'LOP y points 1-10
            'ET x points 1-10
            'ET y points 1-10
            'FLS x points 1-10
            'FLS y points 1-10
            'LOP current values
            'LOP current points 1-10
            For z As Integer = 0 To 9
                ' Each curve is stored as ten interleaved x/y pairs. LOP takes rows 75 to 94, ET
                ' rows 95 to 114, FLS rows 115 to 134 and LOP current rows 135 to 154, so row 155
                ' below comes straight after. The x texts go through Integer.Parse, so a blank
                ' box, a decimal point or a non-numeric entry throws and the whole save returns
                ' False.
                frmMain.FileSavingDataSet.Tables(0).Rows(75 + 2 * z).Item(3) = CType(Integer.Parse(InputSensorCalib.tbLOPx(z).Text), UInt16)
                ' Every y point is scaled by the single factor in row 76, not a factor per point.
                ' With a factor of 10, the text "2.5" is stored as 25. The conversion to UInt16
                ' rounds to the nearest whole number, and a negative result or one above 65535
                ' throws OverflowException, which makes the save fail.
                frmMain.FileSavingDataSet.Tables(0).Rows(76 + 2 * z).Item(3) = CType(Double.Parse(InputSensorCalib.tbLOPy(z).Text) * ParameterArray_GC1211_R6(76, 5), UInt16)
                frmMain.FileSavingDataSet.Tables(0).Rows(95 + 2 * z).Item(3) = CType(Integer.Parse(InputSensorCalib.tbETx(z).Text), UInt16)
                ' ET y points are the only curve values converted to Int16, so they may be
                ' negative. The scaled result must stay within -32768 to 32767.
                frmMain.FileSavingDataSet.Tables(0).Rows(96 + 2 * z).Item(3) = CType(Double.Parse(InputSensorCalib.tbETy(z).Text) * ParameterArray_GC1211_R6(96, 5), Int16)
                frmMain.FileSavingDataSet.Tables(0).Rows(115 + 2 * z).Item(3) = CType(Integer.Parse(InputSensorCalib.tbFLSx(z).Text), UInt16)
                frmMain.FileSavingDataSet.Tables(0).Rows(116 + 2 * z).Item(3) = CType(Double.Parse(InputSensorCalib.tbFLSy(z).Text) * ParameterArray_GC1211_R6(116, 5), UInt16)
                ' Unlike the other x columns, the LOP current x values are parsed as Double and
                ' scaled by the factor in row 135, so they may hold fractions in the text box.
                frmMain.FileSavingDataSet.Tables(0).Rows(135 + 2 * z).Item(3) = CType(Double.Parse(InputSensorCalib.tbLOPCurrx(z).Text) * ParameterArray_GC1211_R6(135, 5), UInt16)
                frmMain.FileSavingDataSet.Tables(0).Rows(136 + 2 * z).Item(3) = CType(Double.Parse(InputSensorCalib.tbLOPCurry(z).Text) * ParameterArray_GC1211_R6(136, 5), UInt16)
            Next
            'S4 digital input source
            frmMain.FileSavingDataSet.Tables(0).Rows(155).Item(3) = GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString, GC1211_R6StringArray.PDINasources)
            'S4 digital input polarity 
            frmMain.FileSavingDataSet.Tables(0).Rows(156).Item(3) = InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex
            'S4 digital input action
            frmMain.FileSavingDataSet.Tables(0).Rows(157).Item(3) = InputSensorCalib.cbS4DigitalInputAction.SelectedIndex
            'S4 digital input delay
            frmMain.FileSavingDataSet.Tables(0).Rows(158).Item(3) = CType(InputSensorCalib.udS4DigitalInputDelay.Value * CDec(ParameterArray_GC1211_R6(158, 5)), UInt16)
            'S4 digital input Level - not applicable here
            frmMain.FileSavingDataSet.Tables(0).Rows(159).Item(3) = CType(InputSensorCalib.udS4DigitalInputDelay.Value * CDec(ParameterArray_GC1211_R6(159, 5)), UInt16)

            'DO A source
            frmMain.FileSavingDataSet.Tables(0).Rows(160).Item(3) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, GC1211_R6StringArray.POUTs)
            'DO A polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(161).Item(3) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, GC1211_R6StringArray.PolarityStates)
            'DO B source
            frmMain.FileSavingDataSet.Tables(0).Rows(162).Item(3) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, GC1211_R6StringArray.POUTs)
            'DO B polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(163).Item(3) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, GC1211_R6StringArray.PolarityStates)
            'DO C source
            frmMain.FileSavingDataSet.Tables(0).Rows(164).Item(3) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, GC1211_R6StringArray.POUTs)
            'DO C polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(165).Item(3) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, GC1211_R6StringArray.PolarityStates)
            'DO D source
            frmMain.FileSavingDataSet.Tables(0).Rows(166).Item(3) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, GC1211_R6StringArray.POUTs)
            'DO D polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(167).Item(3) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, GC1211_R6StringArray.PolarityStates)
            'DO E source
            frmMain.FileSavingDataSet.Tables(0).Rows(168).Item(3) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, GC1211_R6StringArray.POUTs)
            'DO E polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(169).Item(3) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, GC1211_R6StringArray.PolarityStates)
            'DO F source
            frmMain.FileSavingDataSet.Tables(0).Rows(170).Item(3) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, GC1211_R6StringArray.POUTs)
            'DO F polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(171).Item(3) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, GC1211_R6StringArray.PolarityStates)

            'Crank time
            frmMain.FileSavingDataSet.Tables(0).Rows(172).Item(3) = CType(frmTimers.udCrankTime.Value * CDec(ParameterArray_GC1211_R6(172, 5)), UInt16)
            'Crank rest time
            frmMain.FileSavingDataSet.Tables(0).Rows(173).Item(3) = CType(frmTimers.udCrankRest.Value * CDec(ParameterArray_GC1211_R6(173, 5)), UInt16)
            'Monitoring on time
            frmMain.FileSavingDataSet.Tables(0).Rows(174).Item(3) = CType(frmTimers.udMonOn.Value * CDec(ParameterArray_GC1211_R6(174, 5)), UInt16)
            'Mains transfer time
            frmMain.FileSavingDataSet.Tables(0).Rows(175).Item(3) = CType(frmTimers.udMainsTrans.Value * CDec(ParameterArray_GC1211_R6(175, 5)), UInt16)
            'Generator transfer time
            frmMain.FileSavingDataSet.Tables(0).Rows(176).Item(3) = CType(frmTimers.udGenTrans.Value * CDec(ParameterArray_GC1211_R6(176, 5)), UInt16)
            'Warm up time
            frmMain.FileSavingDataSet.Tables(0).Rows(177).Item(3) = CType(frmTimers.udWarmUpDelay.Value * CDec(ParameterArray_GC1211_R6(177, 5)), UInt16)
            'Start delay
            frmMain.FileSavingDataSet.Tables(0).Rows(178).Item(3) = CType(frmTimers.udStartDelay.Value * CDec(ParameterArray_GC1211_R6(178, 5)), UInt16)
            'Return time
            frmMain.FileSavingDataSet.Tables(0).Rows(179).Item(3) = CType(frmTimers.udReturnDelay.Value * CDec(ParameterArray_GC1211_R6(179, 5)), UInt16)
            'Cooling time
            frmMain.FileSavingDataSet.Tables(0).Rows(180).Item(3) = CType(frmTimers.udCoolTime.Value * CDec(ParameterArray_GC1211_R6(180, 5)), UInt16)
            'Failstop time
            frmMain.FileSavingDataSet.Tables(0).Rows(181).Item(3) = CType(frmTimers.udFailStop.Value * CDec(ParameterArray_GC1211_R6(181, 5)), UInt16)
            'Stop solenoid time
            frmMain.FileSavingDataSet.Tables(0).Rows(182).Item(3) = CType(frmTimers.udStopSol.Value * CDec(ParameterArray_GC1211_R6(182, 5)), UInt16)
            'Transient timer 
            frmMain.FileSavingDataSet.Tables(0).Rows(183).Item(3) = CType(frmTimers.udTransTime.Value * CDec(ParameterArray_GC1211_R6(183, 5)), UInt16)
            'Power save time
            frmMain.FileSavingDataSet.Tables(0).Rows(184).Item(3) = CType(frmTimers.udPowerSave.Value * CDec(ParameterArray_GC1211_R6(184, 5)), UInt16)
            'Page display time
            frmMain.FileSavingDataSet.Tables(0).Rows(185).Item(3) = CType(frmTimers.udPageDisplay.Value * CDec(ParameterArray_GC1211_R6(185, 5)), UInt16)
            'Deep Sleep time
            frmMain.FileSavingDataSet.Tables(0).Rows(186).Item(3) = CType(frmTimers.udDeepSleep.Value * CDec(ParameterArray_GC1211_R6(186, 5)), UInt16)

            'alternator fit genset
            If frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False Then
                ' Row 187 is written only when exactly one of the two radio buttons is checked. If
                ' both or neither are checked, the row keeps whatever value it held before this
                ' call.
                frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3) = 1
            ElseIf frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False Then
                frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3) = 0
            End If
            'Poles
            frmMain.FileSavingDataSet.Tables(0).Rows(188).Item(3) = frmGenerator.cbPoles.SelectedIndex
            'AC System
            frmMain.FileSavingDataSet.Tables(0).Rows(189).Item(3) = frmGenerator.cbACSys.SelectedIndex
            'Load volt
            frmMain.FileSavingDataSet.Tables(0).Rows(190).Item(3) = CType(frmGenerator.udLoadVolt.Value * CDec(ParameterArray_GC1211_R6(190, 5)), UInt16)
            'Load freq
            frmMain.FileSavingDataSet.Tables(0).Rows(191).Item(3) = CType(frmGenerator.udLoadFreq.Value * CDec(ParameterArray_GC1211_R6(191, 5)), UInt16)
            'Alternator phase rotation detect
            frmMain.FileSavingDataSet.Tables(0).Rows(192).Item(3) = CType(frmGenerator.chAltPhRevDetection.CheckState, UInt16)
            'Phase rotation action
            frmMain.FileSavingDataSet.Tables(0).Rows(193).Item(3) = frmGenerator.cbDGPhaseRotAct.SelectedIndex
            'UV shutdown enable
            frmMain.FileSavingDataSet.Tables(0).Rows(194).Item(3) = CType(frmGenerator.chUVShut.CheckState, UInt16)
            'UV shutdown theshold
            frmMain.FileSavingDataSet.Tables(0).Rows(195).Item(3) = CType(frmGenerator.udUVShutTh.Value * CDec(ParameterArray_GC1211_R6(195, 5)), UInt16)
            'UV warning enable 
            frmMain.FileSavingDataSet.Tables(0).Rows(196).Item(3) = CType(frmGenerator.chUVWar.CheckState, UInt16)
            'UV warning theshold
            frmMain.FileSavingDataSet.Tables(0).Rows(197).Item(3) = CType(frmGenerator.udUVWarTh.Value * CDec(ParameterArray_GC1211_R6(197, 5)), UInt16)
            'OV shutdown enable
            frmMain.FileSavingDataSet.Tables(0).Rows(198).Item(3) = CType(frmGenerator.chOVShut.CheckState, UInt16)
            'OV shutdown theshold
            frmMain.FileSavingDataSet.Tables(0).Rows(199).Item(3) = CType(frmGenerator.udOVShutTh.Value * CDec(ParameterArray_GC1211_R6(199, 5)), UInt16)
            'OV warning enable 
            frmMain.FileSavingDataSet.Tables(0).Rows(200).Item(3) = CType(frmGenerator.chOVWar.CheckState, UInt16)
            'OV warning theshold
            frmMain.FileSavingDataSet.Tables(0).Rows(201).Item(3) = CType(frmGenerator.udOVWarTh.Value * CDec(ParameterArray_GC1211_R6(201, 5)), UInt16)
            'UF shutdown enable
            frmMain.FileSavingDataSet.Tables(0).Rows(202).Item(3) = CType(frmGenerator.chUFShut.CheckState, UInt16)
            'UF shutdown theshold
            frmMain.FileSavingDataSet.Tables(0).Rows(203).Item(3) = CType(frmGenerator.udUFShutTh.Value * CDec(ParameterArray_GC1211_R6(203, 5)), UInt16)
            'UF warning enable 
            frmMain.FileSavingDataSet.Tables(0).Rows(204).Item(3) = CType(frmGenerator.chUFWar.CheckState, UInt16)
            'UF warning theshold
            frmMain.FileSavingDataSet.Tables(0).Rows(205).Item(3) = CType(frmGenerator.udUFWarTh.Value * CDec(ParameterArray_GC1211_R6(205, 5)), UInt16)
            'OF shutdown enable
            frmMain.FileSavingDataSet.Tables(0).Rows(206).Item(3) = CType(frmGenerator.chOFShut.CheckState, UInt16)
            'OF shutdown theshold
            frmMain.FileSavingDataSet.Tables(0).Rows(207).Item(3) = CType(frmGenerator.udOFShutTh.Value * CDec(ParameterArray_GC1211_R6(207, 5)), UInt16)
            'OF warning enable 
            frmMain.FileSavingDataSet.Tables(0).Rows(208).Item(3) = CType(frmGenerator.chOFWar.CheckState, UInt16)
            'OF warning theshold
            frmMain.FileSavingDataSet.Tables(0).Rows(209).Item(3) = CType(frmGenerator.udOFWarTh.Value * CDec(ParameterArray_GC1211_R6(209, 5)), UInt16)
            'CT primary
            frmMain.FileSavingDataSet.Tables(0).Rows(210).Item(3) = CType(frmGenerator.udCTPri.Value * CDec(ParameterArray_GC1211_R6(210, 5)), UInt16)
            'Full Load Rate
            frmMain.FileSavingDataSet.Tables(0).Rows(211).Item(3) = CType(frmGenerator.udFLRate.Value * CDec(ParameterArray_GC1211_R6(211, 5)), UInt16)
            'OC action
            frmMain.FileSavingDataSet.Tables(0).Rows(214).Item(3) = frmGenerator.cbOCAction.SelectedIndex
            'OC threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(212).Item(3) = CType(frmGenerator.udOCTh.Value * CDec(ParameterArray_GC1211_R6(212, 5)), UInt16)
            'OC delay
            frmMain.FileSavingDataSet.Tables(0).Rows(213).Item(3) = CType(frmGenerator.udOCDelay.Value * CDec(ParameterArray_GC1211_R6(213, 5)), UInt16)
            'Load unbal action
            frmMain.FileSavingDataSet.Tables(0).Rows(215).Item(3) = frmGenerator.cbLoadUnbalAction.SelectedIndex
            'Load unbal. threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(216).Item(3) = CType(frmGenerator.udLoadUnbalTh.Value * CDec(ParameterArray_GC1211_R6(216, 5)), UInt16)
            'Load unbal. delay
            frmMain.FileSavingDataSet.Tables(0).Rows(217).Item(3) = CType(frmGenerator.udLoadUnbalDelay.Value * CDec(ParameterArray_GC1211_R6(217, 5)), UInt16)
            'Generator rated
            frmMain.FileSavingDataSet.Tables(0).Rows(218).Item(3) = CType(frmGenerator.udGenRate.Value * CDec(ParameterArray_GC1211_R6(218, 5)), UInt16)
            'Overload action 
            frmMain.FileSavingDataSet.Tables(0).Rows(221).Item(3) = frmGenerator.cbOLAction.SelectedIndex
            'Overload mon. theshold
            frmMain.FileSavingDataSet.Tables(0).Rows(219).Item(3) = CType(frmGenerator.udLoadMonTh.Value * CDec(ParameterArray_GC1211_R6(219, 5)), UInt16)
            'Overload delay
            frmMain.FileSavingDataSet.Tables(0).Rows(220).Item(3) = CType(frmGenerator.udOLDelay.Value * CDec(ParameterArray_GC1211_R6(220, 5)), UInt16)

            'Mains monitoring enable
            frmMain.FileSavingDataSet.Tables(0).Rows(223).Item(3) = CType(frmMains.chMainsMonEn.CheckState, UInt16)
            'Mains voltage system
            frmMain.FileSavingDataSet.Tables(0).Rows(222).Item(3) = frmMains.cbMainsSys11.SelectedIndex
            'Mains phase rotation detect
            frmMain.FileSavingDataSet.Tables(0).Rows(224).Item(3) = CType(frmMains.cbMainsPhRevDetection.CheckState, UInt16)
            'Mains phase rotation action  
            frmMain.FileSavingDataSet.Tables(0).Rows(225).Item(3) = frmMains.cbMainsPhaseRotAct.SelectedIndex
            'Mains UV enable
            frmMain.FileSavingDataSet.Tables(0).Rows(226).Item(3) = CType(frmMains.chUVEnable.CheckState, UInt16)
            'Mains UV trip 
            frmMain.FileSavingDataSet.Tables(0).Rows(227).Item(3) = CType(frmMains.udUVTrip.Value * CDec(ParameterArray_GC1211_R6(228, 5)), UInt16)
            'Mains UV return
            frmMain.FileSavingDataSet.Tables(0).Rows(228).Item(3) = CType(frmMains.udUVReturn.Value * CDec(ParameterArray_GC1211_R6(227, 5)), UInt16)
            'Mains OV enable
            frmMain.FileSavingDataSet.Tables(0).Rows(229).Item(3) = CType(frmMains.chOVEnable.CheckState, UInt16)
            'Mains OV trip 
            frmMain.FileSavingDataSet.Tables(0).Rows(230).Item(3) = CType(frmMains.udOVTrip.Value * CDec(ParameterArray_GC1211_R6(231, 5)), UInt16)
            'Mains OV return
            frmMain.FileSavingDataSet.Tables(0).Rows(231).Item(3) = CType(frmMains.udOVReturn.Value * CDec(ParameterArray_GC1211_R6(230, 5)), UInt16)
            'Mains UF enable
            frmMain.FileSavingDataSet.Tables(0).Rows(232).Item(3) = CType(frmMains.chUFEnable.CheckState, UInt16)
            'Mains UF trip 
            frmMain.FileSavingDataSet.Tables(0).Rows(233).Item(3) = CType(frmMains.udUFTrip.Value * CDec(ParameterArray_GC1211_R6(234, 5)), UInt16)
            'Mains UF return
            frmMain.FileSavingDataSet.Tables(0).Rows(234).Item(3) = CType(frmMains.udUFReturn.Value * CDec(ParameterArray_GC1211_R6(233, 5)), UInt16)
            'Mains OF enable
            frmMain.FileSavingDataSet.Tables(0).Rows(235).Item(3) = CType(frmMains.chOFEnable.CheckState, UInt16)
            'Mains OF trip 
            frmMain.FileSavingDataSet.Tables(0).Rows(236).Item(3) = CType(frmMains.udOFTrip.Value * CDec(ParameterArray_GC1211_R6(237, 5)), UInt16)
            'Mains OF return
            frmMain.FileSavingDataSet.Tables(0).Rows(237).Item(3) = CType(frmMains.udOFReturn.Value * CDec(ParameterArray_GC1211_R6(236, 5)), UInt16)

            'Start attempts
            frmMain.FileSavingDataSet.Tables(0).Rows(238).Item(3) = CType(frmEngine.udStartAttempts.Value * CDec(ParameterArray_GC1211_R6(238, 5)), UInt16)
            'Disable at oil enable
            frmMain.FileSavingDataSet.Tables(0).Rows(239).Item(3) = CType(frmEngine.chDisOil.CheckState, UInt16)
            'Disable at oil threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(240).Item(3) = CType(frmEngine.udDisOilTh.Value * CDec(ParameterArray_GC1211_R6(240, 5)), UInt16)
            'Pressure monitoring start 
            frmMain.FileSavingDataSet.Tables(0).Rows(241).Item(3) = CType(frmEngine.chPresMonStartSwitch.CheckState, UInt16)
            'Disable at oil switch 
            frmMain.FileSavingDataSet.Tables(0).Rows(242).Item(3) = CType(frmEngine.chDisOilSwitch.CheckState, UInt16)
            'Pressure transient time 
            frmMain.FileSavingDataSet.Tables(0).Rows(243).Item(3) = CType(frmEngine.udPresTranTime.Value * CDec(ParameterArray_GC1211_R6(243, 5)), UInt16)
            'Disable at frequence 
            frmMain.FileSavingDataSet.Tables(0).Rows(244).Item(3) = CType(frmEngine.udDisFreq.Value * CDec(ParameterArray_GC1211_R6(244, 5)), UInt16)
            'Disable at speed 
            frmMain.FileSavingDataSet.Tables(0).Rows(245).Item(3) = CType(frmEngine.udDisSpeed.Value * CDec(ParameterArray_GC1211_R6(245, 5)), UInt16)
            'Engine speed 
            frmMain.FileSavingDataSet.Tables(0).Rows(246).Item(3) = frmEngine.cbEngineSpeed.SelectedIndex
            'Number of teeth 
            frmMain.FileSavingDataSet.Tables(0).Rows(247).Item(3) = CType(frmEngine.udTeeth.Value * CDec(ParameterArray_GC1211_R6(247, 5)), UInt16)
            'Speed sensing threshold 
            frmMain.FileSavingDataSet.Tables(0).Rows(248).Item(3) = CType(frmEngine.udWpointFreq.Value * CDec(ParameterArray_GC1211_R6(248, 5)), UInt16)
            'Underspeed shutdown enable 
            frmMain.FileSavingDataSet.Tables(0).Rows(249).Item(3) = CType(frmEngine.chUSShut.CheckState, UInt16)
            'Underspeed shutdown threshold 
            frmMain.FileSavingDataSet.Tables(0).Rows(250).Item(3) = CType(frmEngine.udUSShutTh.Value * CDec(ParameterArray_GC1211_R6(250, 5)), UInt16)
            'Underspeed shutdown delay 
            frmMain.FileSavingDataSet.Tables(0).Rows(251).Item(3) = CType(frmEngine.udUSShutDelay.Value * CDec(ParameterArray_GC1211_R6(251, 5)), UInt16)
            'Overspeed shutdown threshold 
            frmMain.FileSavingDataSet.Tables(0).Rows(252).Item(3) = CType(frmEngine.udOSShutTh.Value * CDec(ParameterArray_GC1211_R6(252, 5)), UInt16)
            'Overspeed shutdown delay 
            frmMain.FileSavingDataSet.Tables(0).Rows(253).Item(3) = CType(frmEngine.udOSShutDelay.Value * CDec(ParameterArray_GC1211_R6(253, 5)), UInt16)
            'Low batt voltage action  
            frmMain.FileSavingDataSet.Tables(0).Rows(254).Item(3) = frmEngine.cbLowBatAction.SelectedIndex
            'Low batt voltage threshold   
            frmMain.FileSavingDataSet.Tables(0).Rows(255).Item(3) = CType(frmEngine.udLowBatTh.Value * CDec(ParameterArray_GC1211_R6(255, 5)), UInt16)
            'Low batt voltage delay 
            frmMain.FileSavingDataSet.Tables(0).Rows(256).Item(3) = CType(frmEngine.udLowBatDelay.Value * CDec(ParameterArray_GC1211_R6(256, 5)), UInt16)
            'High batt voltage action   
            frmMain.FileSavingDataSet.Tables(0).Rows(257).Item(3) = frmEngine.cbHighBatAction.SelectedIndex
            'High batt voltage threshold 
            frmMain.FileSavingDataSet.Tables(0).Rows(258).Item(3) = CType(frmEngine.udHighBatTh.Value * CDec(ParameterArray_GC1211_R6(258, 5)), UInt16)
            'High batt voltage delay 
            frmMain.FileSavingDataSet.Tables(0).Rows(259).Item(3) = CType(frmEngine.udHighBatDelay.Value * CDec(ParameterArray_GC1211_R6(259, 5)), UInt16)
            'Charge alt fail action 
            frmMain.FileSavingDataSet.Tables(0).Rows(260).Item(3) = frmEngine.cbCAAction.SelectedIndex
            'Charge alt. failure threshold 
            frmMain.FileSavingDataSet.Tables(0).Rows(261).Item(3) = CType(frmEngine.udCAFailTh.Value * CDec(ParameterArray_GC1211_R6(261, 5)), UInt16)
            'Charge alt. failure delay 
            frmMain.FileSavingDataSet.Tables(0).Rows(262).Item(3) = CType(frmEngine.udCADelay.Value * CDec(ParameterArray_GC1211_R6(262, 5)), UInt16)
            'Preheat time 
            frmMain.FileSavingDataSet.Tables(0).Rows(263).Item(3) = CType(frmEngine.udPHTime.Value * CDec(ParameterArray_GC1211_R6(263, 5)), UInt16)
            'Preheat temp enable 
            frmMain.FileSavingDataSet.Tables(0).Rows(264).Item(3) = CType(frmEngine.chPHTempEn.CheckState, UInt16)
            'Preheat temp threshold 
            frmMain.FileSavingDataSet.Tables(0).Rows(265).Item(3) = CType(frmEngine.udPHTemp.Value * CDec(ParameterArray_GC1211_R6(265, 5)), UInt16)

            'Oil filter maintenance alarm 
            frmMain.FileSavingDataSet.Tables(0).Rows(266).Item(3) = frmMaintenance.cbOilAction.SelectedIndex
            'Oil filter maintenance alarm 
            frmMain.FileSavingDataSet.Tables(0).Rows(267).Item(3) = CType(frmMaintenance.udOilFilter.Value * CDec(ParameterArray_GC1211_R6(267, 5)), UInt16)
            'Air filter maintenance alarm 
            frmMain.FileSavingDataSet.Tables(0).Rows(268).Item(3) = frmMaintenance.cbAirAction.SelectedIndex
            'Air filter maintenance alarm 
            frmMain.FileSavingDataSet.Tables(0).Rows(269).Item(3) = CType(frmMaintenance.udAirFilter.Value * CDec(ParameterArray_GC1211_R6(269, 5)), UInt16)
            'Fuel filter maintenance alarm 
            frmMain.FileSavingDataSet.Tables(0).Rows(270).Item(3) = frmMaintenance.cbFuelAction.SelectedIndex
            'Fuel filter maintenance alarm 
            frmMain.FileSavingDataSet.Tables(0).Rows(271).Item(3) = CType(frmMaintenance.udFuelFilter.Value * CDec(ParameterArray_GC1211_R6(271, 5)), UInt16)

            'Actuator speed setting 
            frmMain.FileSavingDataSet.Tables(0).Rows(272).Item(3) = CType(frmGovernor.udActSpeed.Value * CDec(ParameterArray_GC1211_R6(272, 5)), UInt16)
            'Actuator direction
            frmMain.FileSavingDataSet.Tables(0).Rows(273).Item(3) = frmGovernor.cbActDir.SelectedIndex
            'Governor mode
            frmMain.FileSavingDataSet.Tables(0).Rows(274).Item(3) = GetIntegerFromString(frmGovernor.cbGovMode.SelectedItem.ToString, GC1211_R6StringArray.GovernorMode)
            'Parallel Low 
            frmMain.FileSavingDataSet.Tables(0).Rows(275).Item(3) = CType(frmGovernor.udParaLow.Value * CDec(ParameterArray_GC1211_R6(275, 5)), UInt16)
            'Parallel High
            frmMain.FileSavingDataSet.Tables(0).Rows(276).Item(3) = CType(frmGovernor.udParaHigh.Value * CDec(ParameterArray_GC1211_R6(276, 5)), UInt16)
            'Crank  boost
            frmMain.FileSavingDataSet.Tables(0).Rows(277).Item(3) = CType(frmGovernor.udCrankBoost.Value * CDec(ParameterArray_GC1211_R6(277, 5)), UInt16)
            'Droop
            frmMain.FileSavingDataSet.Tables(0).Rows(278).Item(3) = CType(frmGovernor.udDroop.Value * CDec(ParameterArray_GC1211_R6(278, 5)), UInt16)
            'Generator set speed 
            frmMain.FileSavingDataSet.Tables(0).Rows(279).Item(3) = CType(frmGovernor.udGenSetSpeed.Value * CDec(ParameterArray_GC1211_R6(279, 5)), UInt16)
            'Generator PID Kp 
            frmMain.FileSavingDataSet.Tables(0).Rows(280).Item(3) = CType(frmGovernor.udGenPIDKp.Value * CDec(ParameterArray_GC1211_R6(280, 5)), UInt16)
            'Generator PID Ki
            frmMain.FileSavingDataSet.Tables(0).Rows(281).Item(3) = CType(frmGovernor.udGenPIDKi.Value * CDec(ParameterArray_GC1211_R6(281, 5)), UInt16)
            'Generator PID Kd  
            frmMain.FileSavingDataSet.Tables(0).Rows(282).Item(3) = CType(frmGovernor.udGenPIDKd.Value * CDec(ParameterArray_GC1211_R6(282, 5)), UInt16)
            'Generator dither 
            frmMain.FileSavingDataSet.Tables(0).Rows(283).Item(3) = CType(frmGovernor.udGenDither.Value * CDec(ParameterArray_GC1211_R6(283, 5)), UInt16)
            'Generator GS trigger 
            frmMain.FileSavingDataSet.Tables(0).Rows(284).Item(3) = CType(frmGovernor.udGenGSTrigger.Value * CDec(ParameterArray_GC1211_R6(284, 5)), UInt16)
            'Generator load factor
            frmMain.FileSavingDataSet.Tables(0).Rows(285).Item(3) = CType(frmGovernor.udGenLoadFact.Value * CDec(ParameterArray_GC1211_R6(285, 5)), UInt16)
            'Generator unload factor
            frmMain.FileSavingDataSet.Tables(0).Rows(286).Item(3) = CType(frmGovernor.udGenUnloadFact.Value * CDec(ParameterArray_GC1211_R6(286, 5)), UInt16)
            'Engine set speed 
            frmMain.FileSavingDataSet.Tables(0).Rows(287).Item(3) = CType(frmGovernor.udEngSetSpeed.Value * CDec(ParameterArray_GC1211_R6(287, 5)), UInt16)
            'Engine PID Kp 
            frmMain.FileSavingDataSet.Tables(0).Rows(288).Item(3) = CType(frmGovernor.udEngPIDKp.Value * CDec(ParameterArray_GC1211_R6(288, 5)), UInt16)
            'Engine PID Ki
            frmMain.FileSavingDataSet.Tables(0).Rows(289).Item(3) = CType(frmGovernor.udEngPIDKi.Value * CDec(ParameterArray_GC1211_R6(289, 5)), UInt16)
            'Engine PID Kd  
            frmMain.FileSavingDataSet.Tables(0).Rows(290).Item(3) = CType(frmGovernor.udEngPIDKd.Value * CDec(ParameterArray_GC1211_R6(290, 5)), UInt16)
            'Engine dither 
            frmMain.FileSavingDataSet.Tables(0).Rows(291).Item(3) = CType(frmGovernor.udEngDither.Value * CDec(ParameterArray_GC1211_R6(291, 5)), UInt16)
            'Engine GS trigger 
            frmMain.FileSavingDataSet.Tables(0).Rows(292).Item(3) = CType(frmGovernor.udEngGSTrigger.Value * CDec(ParameterArray_GC1211_R6(292, 5)), UInt16)
            'Engine load factor 
            frmMain.FileSavingDataSet.Tables(0).Rows(293).Item(3) = CType(frmGovernor.udEngLoadFact.Value * CDec(ParameterArray_GC1211_R6(293, 5)), UInt16)
            'Engine unload factor 
            frmMain.FileSavingDataSet.Tables(0).Rows(294).Item(3) = CType(frmGovernor.udEngUnloadFact.Value * CDec(ParameterArray_GC1211_R6(294, 5)), UInt16)

            'This will take the Engine Serial number and will make it a string fixed size of 12 characters
            Dim engineSerialNumber As String
            ' The engine serial number takes a fixed 12 rows, 301 to 312. ElementAt needs the
            ' padded string to hold at least 12 characters, otherwise it throws and the save
            ' returns False.
            engineSerialNumber = StringPadding(frmModule.tbEngineSerNum.Text, 12)
            For z As Byte = 0 To 12 - 1
                ' Asc stores the numeric character code here, while the phone numbers below store
                ' the Char itself. A reader of the file has to treat these two row ranges
                ' differently.
                frmMain.FileSavingDataSet.Tables(0).Rows(301 + z).Item(3) = Asc(engineSerialNumber.ElementAt(z))
            Next

            'This will take the Servers phone number and will make it a string fixed size of 10 characters
            Dim serverPhone As String
            ' The three phone blocks start at 313, 323 and 333, which assumes
            ' NumberOfAuxiliaryStings is 10. Any other value makes the blocks overlap or leave
            ' gaps, and the owner block would no longer end at row 342.
            serverPhone = StringPadding(frmModule.mtServerPh.Text, NumberOfAuxiliaryStings)
            For z As Byte = 0 To NumberOfAuxiliaryStings - 1
                ' The Char itself is stored, not its code as with the serial number.
                frmMain.FileSavingDataSet.Tables(0).Rows(313 + z).Item(3) = serverPhone.ElementAt(z)
            Next

            'This will take the Dealer Phone Number and will make it a string fixed size of 10 characters
            Dim dealerPhone As String
            dealerPhone = StringPadding(frmModule.mtDealerPh.Text, NumberOfAuxiliaryStings)
            For z As Byte = 0 To NumberOfAuxiliaryStings - 1
                frmMain.FileSavingDataSet.Tables(0).Rows(323 + z).Item(3) = dealerPhone.ElementAt(z)
            Next

            'This will take the Owner Phone Number and will make it a string fixed size of 10 characters
            Dim ownerPhone As String
            ownerPhone = StringPadding(frmModule.mtOwnerPh.Text, NumberOfAuxiliaryStings)
            For z As Byte = 0 To NumberOfAuxiliaryStings - 1
                frmMain.FileSavingDataSet.Tables(0).Rows(333 + z).Item(3) = ownerPhone.ElementAt(z)
            Next

            'Input terminal names
            For z As UInt16 = 0 To 9
                ' Every slot is reset to 20 spaces on each call, so a shorter name from this save
                ' does not leave characters of an earlier, longer name behind.
                Aux_Inputs_Strings(z) = "                    "
            Next

            ' Indexxx is the column in the 20-character slot where the name starts. The slot width
            ' is divided with /, which gives a Double, so CType rounds it back to a whole number
            ' (20 / 2 = 10).
            Dim Indexxx As Int32

            'Digital input A Name
            'First - build the name string
            Indexxx = CType(Aux_Inputs_Strings(0).ToString.Length / 2, Int32)
            ' The start column is NumberOfAuxiliaryStings minus half the slot width. If
            ' NumberOfAuxiliaryStings is 10, the start is 10 - 10 = 0 and the name is written from
            ' the first column. If that constant changes, every name moves, and a larger value
            ' leaves less room before Remove runs past the end.
            Indexxx = NumberOfAuxiliaryStings - Indexxx
            'Second - write the name in the big string
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(Indexxx, DigitalInputs.tbDIAName.Text.Length)
            ' Remove deletes as many spaces as the name has characters, and Insert then puts the
            ' name in their place, so the slot stays 20 characters wide. Doing Insert first would
            ' push the padding right and make the slot longer. A name longer than the space from
            ' Indexxx to the end makes Remove throw ArgumentOutOfRangeException, so the save
            ' returns False. An empty name removes and inserts nothing, which leaves 20 spaces.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(Indexxx, DigitalInputs.tbDIAName.Text)

            'Digital input B Name
            'First - build the name string
            Indexxx = CType(Aux_Inputs_Strings(1).ToString.Length / 2, Int32)
            Indexxx = NumberOfAuxiliaryStings - Indexxx
            'Second - write the name in the big string
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(Indexxx, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(Indexxx, DigitalInputs.tbDIBName.Text)

            'Digital input C Name
            'First - build the name string
            Indexxx = CType(Aux_Inputs_Strings(2).ToString.Length / 2, Int32)
            Indexxx = NumberOfAuxiliaryStings - Indexxx
            'Second - write the name in the big string
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(Indexxx, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(Indexxx, DigitalInputs.tbDICName.Text)

            'Digital input D Name
            'First - build the name string
            Indexxx = CType(Aux_Inputs_Strings(3).ToString.Length / 2, Int32)
            Indexxx = NumberOfAuxiliaryStings - Indexxx
            'Second - write the name in the big string
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(Indexxx, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(Indexxx, DigitalInputs.tbDIDName.Text)

            'Digital input E Name
            'First - build the name string
            Indexxx = CType(Aux_Inputs_Strings(4).ToString.Length / 2, Int32)
            Indexxx = NumberOfAuxiliaryStings - Indexxx
            'Second - write the name in the big string
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(Indexxx, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(Indexxx, DigitalInputs.tbDIEName.Text)

            'Digital input F Name
            'First - build the name string
            Indexxx = CType(Aux_Inputs_Strings(5).ToString.Length / 2, Int32)
            Indexxx = NumberOfAuxiliaryStings - Indexxx
            'Second - write the name in the big string
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(Indexxx, InputSensorCalib.tbDIFName.Text.Length)
            ' Slot 5 takes the input F name from the InputSensorCalib screen, not from
            ' DigitalInputs like slots 0 to 4.
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(Indexxx, InputSensorCalib.tbDIFName.Text)

            'Digital input ET Name
            'First - build the name string
            Indexxx = CType(Aux_Inputs_Strings(6).ToString.Length / 2, Int32)
            Indexxx = NumberOfAuxiliaryStings - Indexxx
            'Second - write the name in the big string
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(Indexxx, InputSensorCalib.tbEngTempDIName.Text.Length)
            ' Slot 6 holds the engine temperature input name, which ends up in row 350.
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(Indexxx, InputSensorCalib.tbEngTempDIName.Text)

            'Digital input H Name
            'First - build the name string
            Indexxx = CType(Aux_Inputs_Strings(7).ToString.Length / 2, Int32)
            Indexxx = NumberOfAuxiliaryStings - Indexxx
            'Second - write the name in the big string
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(Indexxx, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(Indexxx, InputSensorCalib.tbDIHName.Text)

            'Digital input O Name
            'First - build the name string
            Indexxx = CType(Aux_Inputs_Strings(8).ToString.Length / 2, Int32)
            Indexxx = NumberOfAuxiliaryStings - Indexxx
            'Second - write the name in the big string
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(Indexxx, InputSensorCalib.tbDIOName.Text.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(Indexxx, InputSensorCalib.tbDIOName.Text)

            'Profile Id Name
            'First - build the name string
            Indexxx = CType(Aux_Inputs_Strings(9).ToString.Length / 2, Int32)
            Indexxx = NumberOfAuxiliaryStings - Indexxx
            'Second - write the name in the big string
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(Indexxx, frmModule.tbProfileId.Text.Length)
            ' The profile id shares the layout and width rules of the input names and lands in the
            ' last name row, 353.
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(Indexxx, frmModule.tbProfileId.Text)

            'now start to put the strings into the xml file
            For z As UInt16 = 0 To 9
                ' The ten name slots go to rows 344 to 353 (342 + 0 + 2 up to 342 + 9 + 2). Each
                ' row holds the whole 20-character string, not one character per row.
                frmMain.FileSavingDataSet.Tables(0).Rows(342 + (z + 2)).Item(3) = Aux_Inputs_Strings(z)
            Next

        Catch
            ' The exception itself is discarded. Callers only learn that the save failed, not
            ' which setting caused it.
            Return False
        End Try

        ' Reached only when every row above was written without an exception.
        Return True
    End Function
#End Region


End Module
