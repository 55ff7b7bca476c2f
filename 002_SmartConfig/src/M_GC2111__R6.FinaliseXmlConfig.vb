' Copies the settings shown on the configuration forms into column 3 of the first table of
' frmMain.FileSavingDataSet, one fixed row per parameter, working tab by tab from the module
' settings to maintenance. Numeric entries are multiplied by a factor read from column 5 of
' ParameterArray_GC2111_R6 and then converted to 16-bit integers. Most list choices are stored as
' their selected index; some instead pass the selected item's text and a number to
' GetIntegerFromString and store its result. A loop writes ten-point calibration curves into
' interleaved x/y row pairs, so point s of the curve whose x starts at row 89 lands in rows 89 +
' 2s and 90 + 2s (point 3 gives rows 95 and 96). Eighteen labels are then padded to 20 characters
' in the shared Aux_Inputs_Strings array and copied into rows 423 to 440. The forms must be loaded
' with valid selections before the call, and any failure stops the copy and returns False.
Partial Module M_GC2111__R6

    ''' <summary>
    ''' This function finalise the export to PRIRIDOR Toolbox.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function FinaliseXmlConfig_GC2111_R6() As Boolean
        ' Every write targets a row by a hard-coded index, so the table's row order must match
        ' these indices exactly; one extra or missing row shifts every later value. Scaled values
        ' go through Convert.ToUInt16 or Convert.ToInt16, which round to the nearest whole number
        ' (halves to even) and throw OverflowException when out of range. An entry of 2.5 with a
        ' factor of 10 stores 25, but a product of 70000, or a SelectedIndex of -1 passed to
        ' Convert.ToUInt16, throws. A SelectedItem of Nothing, or non-numeric calibration text
        ' given to Integer.Parse or Double.Parse, also throws and jumps to the Catch.
        Try
            '********************    CONFIGURATION TAB   ********************
            'Set Service HMI Display to Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(0).Item(3) = 1
            'Power on mode
            frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3) = Convert.ToUInt16(frmModule.cbPowerOnMode.SelectedIndex)
            'Power on lamp test
            frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3) = Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)
            'Deep sleep enable
            frmMain.FileSavingDataSet.Tables(0).Rows(3).Item(3) = Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState)
            'Contrast
            frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3) = Convert.ToInt16(frmModule.udContrast.Value)
            'Power save mode
            frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3) = Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)
            'Communication mode
            frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3) = Convert.ToUInt16(frmModule.cbCommMode.SelectedIndex)
            'Modbus slave ID
            frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3) = Convert.ToUInt16(frmModule.udMBSlave.Value)
            'Modbus baud rate
            frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3) = Convert.ToUInt16(frmModule.cbMBBaudrate.SelectedIndex)
            'modbus parity bit
            frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3) = Convert.ToUInt16(frmModule.cbParityBit.SelectedIndex)
            'CAN - J1939 broadcast
            frmMain.FileSavingDataSet.Tables(0).Rows(10).Item(3) = Convert.ToUInt16(frmModule.chCANJ1939.CheckState)
            'Amber lamp action
            frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3) = frmModule.cbAmberAction.SelectedIndex
            'Amber lamp activation mode
            frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3) = frmModule.cbAmberActiv.SelectedIndex
            'Amber lamp delay
            frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3) = Convert.ToUInt16(frmModule.udAmberDelay.Value * ParameterArray_GC2111_R6(13, 5))
            'Red lamp action
            frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3) = frmModule.cbRedAction.SelectedIndex
            'Red lamp activation mode
            frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3) = frmModule.cbRedActiv.SelectedIndex
            'Red lamp delay
            frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3) = Convert.ToUInt16(frmModule.udRedDelay.Value * ParameterArray_GC2111_R6(16, 5))
            'Malfunction lamp action
            frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3) = frmModule.cbMalfunAction.SelectedIndex
            'Malfunction lamp activation mode
            frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3) = frmModule.cbMalfunActiv.SelectedIndex
            'Malfunction lamp delay
            frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3) = Convert.ToUInt16(frmModule.udMalfunDelay.Value * ParameterArray_GC2111_R6(19, 5))
            'Protection lamp action
            frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3) = frmModule.cbProAction.SelectedIndex
            'Protection lamp activation mode
            frmMain.FileSavingDataSet.Tables(0).Rows(21).Item(3) = frmModule.cbProActiv.SelectedIndex
            'Protection lamp delay
            frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3) = Convert.ToUInt16(frmModule.udProDelay.Value * ParameterArray_GC2111_R6(22, 5))
            'Battery temp sensor
            frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3) = Convert.ToUInt16(frmModule.chBtsEn.CheckState)
            'Battery temp threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3) = Convert.ToInt16(frmModule.udBtsTh.Value * ParameterArray_GC2111_R6(24, 5))
            'battery temp shutdown delay
            frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3) = Convert.ToInt16(frmModule.udBtsDelay.Value * ParameterArray_GC2111_R6(25, 5))
            'Max Generator Running time on BTS
            frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3) = Convert.ToInt16(frmModule.udBtsDGDuratn.Value * ParameterArray_GC2111_R6(26, 5))
            'Cyclic DG running mode
            frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3) = Convert.ToUInt16(frmModule.cbCyclicDGMode.CheckState)
            'Cyclic DG running mode OFF time
            frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3) = Convert.ToInt16(frmModule.udCyclicDGModeOff.Value * ParameterArray_GC2111_R6(28, 5))
            'Cyclic DG running mode ON time
            frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3) = Convert.ToInt16(frmModule.udCyclicDGModeOn.Value * ParameterArray_GC2111_R6(29, 5))
            'Night mode enable
            frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3) = Convert.ToUInt16(frmModule.chNightModeEnable.CheckState)
            'NIghtmode Start Time
            NightModeStartTime = frmModule.dpNIghtModeStartTime.Value.Hour * 100 + _
                                 frmModule.dpNIghtModeStartTime.Value.Minute

            ' NightModeStartTime packs the picker's time as hour × 100 + minute, so 22:30 becomes
            ' 2230 and 06:05 becomes 605. The largest possible value, 23:59, gives 2359, which
            ' fits easily in UInt16. The date part of the picker is ignored.
            frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3) = Convert.ToUInt16(NightModeStartTime)
            'NightMode Off Time
            frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3) = Convert.ToInt16(frmModule.udNIghtModeOffDuration.Value * ParameterArray_GC2111_R6(32, 5))

            '********************    DIGITAL INPUTS TAB   ********************
            'DIA source
            frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 29)
            'DIA polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3) = DigitalInputs.cbDIAPolarity.SelectedIndex
            'DIA action
            frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3) = DigitalInputs.cbDIAAction.SelectedIndex
            'DIA activation mode
            frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3) = DigitalInputs.cbDIAActiv.SelectedIndex
            'DIA delay
            frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * ParameterArray_GC2111_R6(37, 5))
            'DIB source
            frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 29)
            'DIB polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3) = DigitalInputs.cbDIBPolarity.SelectedIndex
            'DIB action
            frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3) = DigitalInputs.cbDIBAction.SelectedIndex
            'DIB activation mode
            frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3) = DigitalInputs.cbDIBActiv.SelectedIndex
            'DIB delay
            frmMain.FileSavingDataSet.Tables(0).Rows(42).Item(3) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * ParameterArray_GC2111_R6(42, 5))
            'DIC source
            frmMain.FileSavingDataSet.Tables(0).Rows(43).Item(3) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 29)
            'DIC polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(44).Item(3) = DigitalInputs.cbDICPolarity.SelectedIndex
            'DIC action
            frmMain.FileSavingDataSet.Tables(0).Rows(45).Item(3) = DigitalInputs.cbDICAction.SelectedIndex
            'DIC activation mode
            frmMain.FileSavingDataSet.Tables(0).Rows(46).Item(3) = DigitalInputs.cbDICActiv.SelectedIndex
            'DIC delay
            frmMain.FileSavingDataSet.Tables(0).Rows(47).Item(3) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * ParameterArray_GC2111_R6(47, 5))
            'DID source
            frmMain.FileSavingDataSet.Tables(0).Rows(48).Item(3) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 29)
            'DID polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(49).Item(3) = DigitalInputs.cbDIDPolarity.SelectedIndex
            'DID action
            frmMain.FileSavingDataSet.Tables(0).Rows(50).Item(3) = DigitalInputs.cbDIDAction.SelectedIndex
            'DID activation mode
            frmMain.FileSavingDataSet.Tables(0).Rows(51).Item(3) = DigitalInputs.cbDIDActiv.SelectedIndex
            'DID delay
            frmMain.FileSavingDataSet.Tables(0).Rows(52).Item(3) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * ParameterArray_GC2111_R6(52, 5))
            'DIE source
            frmMain.FileSavingDataSet.Tables(0).Rows(53).Item(3) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 29)
            'DIE polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(54).Item(3) = DigitalInputs.cbDIEPolarity.SelectedIndex
            'DIE action
            frmMain.FileSavingDataSet.Tables(0).Rows(55).Item(3) = DigitalInputs.cbDIEAction.SelectedIndex
            'DIE activation mode
            frmMain.FileSavingDataSet.Tables(0).Rows(56).Item(3) = DigitalInputs.cbDIEActiv.SelectedIndex
            'DIE delay
            frmMain.FileSavingDataSet.Tables(0).Rows(57).Item(3) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * ParameterArray_GC2111_R6(57, 5))
            'DI 2F source
            frmMain.FileSavingDataSet.Tables(0).Rows(58).Item(3) = GetIntegerFromString(DigitalInputs.cbDI2FSource.SelectedItem.ToString, 29)
            'DI 2F polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(59).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2FPolarity.SelectedIndex)
            'DI 2F action
            frmMain.FileSavingDataSet.Tables(0).Rows(60).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2FAction.SelectedIndex)
            'DI 2F activation mode
            frmMain.FileSavingDataSet.Tables(0).Rows(61).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2FActiv.SelectedIndex)
            'DI 2F delay
            frmMain.FileSavingDataSet.Tables(0).Rows(62).Item(3) = Convert.ToUInt16(DigitalInputs.udDI2FDelay.Value * ParameterArray_GC2111_R6(62, 5))
            'DI 2G source
            frmMain.FileSavingDataSet.Tables(0).Rows(63).Item(3) = GetIntegerFromString(DigitalInputs.cbDI2GSource.SelectedItem.ToString, 29)
            'DI 2G polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(64).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2GPolarity.SelectedIndex)
            'DI 2G action
            frmMain.FileSavingDataSet.Tables(0).Rows(65).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2GAction.SelectedIndex)
            'DI 2G activation mode
            frmMain.FileSavingDataSet.Tables(0).Rows(66).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2GActiv.SelectedIndex)
            'DI 2G delay
            frmMain.FileSavingDataSet.Tables(0).Rows(67).Item(3) = Convert.ToUInt16(DigitalInputs.udDI2GDelay.Value * ParameterArray_GC2111_R6(67, 5))
            'DI 2H source
            frmMain.FileSavingDataSet.Tables(0).Rows(68).Item(3) = GetIntegerFromString(DigitalInputs.cbDI2HSource.SelectedItem.ToString, 29)
            'DI 2H polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(69).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2HPolarity.SelectedIndex)
            'DI 2H action
            frmMain.FileSavingDataSet.Tables(0).Rows(70).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2HAction.SelectedIndex)
            'DI 2H activation mode
            frmMain.FileSavingDataSet.Tables(0).Rows(71).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2HActiv.SelectedIndex)
            'DI 2H delay
            frmMain.FileSavingDataSet.Tables(0).Rows(72).Item(3) = Convert.ToUInt16(DigitalInputs.udDI2HDelay.Value * ParameterArray_GC2111_R6(72, 5))
            'DI 2I source
            frmMain.FileSavingDataSet.Tables(0).Rows(73).Item(3) = GetIntegerFromString(DigitalInputs.cbDI2ISource.SelectedItem.ToString, 29)
            'DI 2I polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(74).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2IPolarity.SelectedIndex)
            'DI 2I action
            frmMain.FileSavingDataSet.Tables(0).Rows(75).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2IAction.SelectedIndex)
            'DI 2I activation mode
            frmMain.FileSavingDataSet.Tables(0).Rows(76).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2IActiv.SelectedIndex)
            'DI 2I delay
            frmMain.FileSavingDataSet.Tables(0).Rows(77).Item(3) = Convert.ToUInt16(DigitalInputs.udDI2IDelay.Value * ParameterArray_GC2111_R6(77, 5))


            '********************    INPUTS CALIBRATION TAB   ********************
            'LOP resistive source
            frmMain.FileSavingDataSet.Tables(0).Rows(78).Item(3) = Convert.ToUInt16(InputSensorCalib.cbAnalogLOPResSource.SelectedIndex)
            'LOP resistive DI source
            frmMain.FileSavingDataSet.Tables(0).Rows(79).Item(3) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 29)
            'LOP resistive DI polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(80).Item(3) = Convert.ToUInt16(InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex)
            'LOP resistive DI action
            frmMain.FileSavingDataSet.Tables(0).Rows(81).Item(3) = Convert.ToUInt16(InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex)
            'LOP resistive DI activation mode
            frmMain.FileSavingDataSet.Tables(0).Rows(82).Item(3) = Convert.ToUInt16(InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex)
            'LOP resistive DI delay
            frmMain.FileSavingDataSet.Tables(0).Rows(83).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * ParameterArray_GC2111_R6(83, 5))
            'LOP shutdown enable
            frmMain.FileSavingDataSet.Tables(0).Rows(84).Item(3) = Convert.ToUInt16(InputSensorCalib.chLOPShutDownEnable.CheckState)
            'LOP shutdown threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(85).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPShutDownThreshold.Value * ParameterArray_GC2111_R6(85, 5))
            'LOP warning enable
            frmMain.FileSavingDataSet.Tables(0).Rows(86).Item(3) = Convert.ToUInt16(InputSensorCalib.chLOPLevelWarningEnable.CheckState)
            'LOP warning threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(87).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPWarningThreshold.Value * ParameterArray_GC2111_R6(87, 5))
            'LOP circuit fault action
            frmMain.FileSavingDataSet.Tables(0).Rows(88).Item(3) = Convert.ToUInt16(InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex)
            'FLS Analog source
            frmMain.FileSavingDataSet.Tables(0).Rows(109).Item(3) = Convert.ToUInt16(InputSensorCalib.cbAnalogFLSSource.SelectedIndex)
            'FLS DI Source
            frmMain.FileSavingDataSet.Tables(0).Rows(110).Item(3) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 29)
            'FLS DI Polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(111).Item(3) = Convert.ToUInt16(InputSensorCalib.cbDIHPolarity.SelectedIndex)
            'FLS DI Action
            frmMain.FileSavingDataSet.Tables(0).Rows(112).Item(3) = Convert.ToUInt16(InputSensorCalib.cbDIHAction.SelectedIndex)
            'FLS DI Activation
            frmMain.FileSavingDataSet.Tables(0).Rows(113).Item(3) = Convert.ToUInt16(InputSensorCalib.cbDIHActiv.SelectedIndex)
            'FLS DI Delay
            frmMain.FileSavingDataSet.Tables(0).Rows(114).Item(3) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * ParameterArray_GC2111_R6(114, 5))
            'Fuel level shutdown Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(115).Item(3) = Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState)
            'Fuel level shutdown threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(116).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * ParameterArray_GC2111_R6(116, 5))
            'Fuel level warning Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(117).Item(3) = Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState)
            'Fuel level warning threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(118).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * ParameterArray_GC2111_R6(118, 5))
            'Fuel tank capacity
            frmMain.FileSavingDataSet.Tables(0).Rows(119).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * ParameterArray_GC2111_R6(119, 5))
            'Fuel theft alarm Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(120).Item(3) = Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState)
            'Fuel level theft threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(121).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * ParameterArray_GC2111_R6(121, 5))
            'Fuel consumption
            frmMain.FileSavingDataSet.Tables(0).Rows(122).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelConsumptn.Value * ParameterArray_GC2111_R6(122, 5))
            'Number of FLS Sensor tank levels
            frmMain.FileSavingDataSet.Tables(0).Rows(123).Item(3) = 1
            'HWT Analog source
            frmMain.FileSavingDataSet.Tables(0).Rows(144).Item(3) = Convert.ToUInt16(InputSensorCalib.cbAnalogHwtSource.SelectedIndex)
            'Engine Temp DI Source
            frmMain.FileSavingDataSet.Tables(0).Rows(145).Item(3) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 29)
            'Engine Temp DI Polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(146).Item(3) = Convert.ToUInt16(InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex)
            'Engine Temp DI Action
            frmMain.FileSavingDataSet.Tables(0).Rows(147).Item(3) = Convert.ToUInt16(InputSensorCalib.cbEngineTempDIAction.SelectedIndex)
            'Engine Temp DI Activation
            frmMain.FileSavingDataSet.Tables(0).Rows(148).Item(3) = Convert.ToUInt16(InputSensorCalib.cbEngineTempDIActivation.SelectedIndex)
            'Engine Temp DI Delay
            frmMain.FileSavingDataSet.Tables(0).Rows(149).Item(3) = Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * ParameterArray_GC2111_R6(149, 5))
            'Temperature Action
            frmMain.FileSavingDataSet.Tables(0).Rows(150).Item(3) = Convert.ToUInt16(InputSensorCalib.cbTempAction.SelectedIndex)
            'Temperature Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(151).Item(3) = Convert.ToUInt16(InputSensorCalib.udTempThres.Value * ParameterArray_GC2111_R6(151, 5))
            'chHwtCircuitFaultWarningAlarm
            frmMain.FileSavingDataSet.Tables(0).Rows(152).Item(3) = Convert.ToUInt16(InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState)
            'S1 Sensor selection
            frmMain.FileSavingDataSet.Tables(0).Rows(173).Item(3) = Convert.ToUInt16(InputSensorCalib.cbS1SensorSelection.SelectedIndex)
            'DIM Source
            frmMain.FileSavingDataSet.Tables(0).Rows(174).Item(3) = GetIntegerFromString(InputSensorCalib.cbDIMSource.SelectedItem.ToString, 29)
            'DIM Polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(175).Item(3) = Convert.ToUInt16(InputSensorCalib.cbDIMPolarity.SelectedIndex)
            'DIM Action
            frmMain.FileSavingDataSet.Tables(0).Rows(176).Item(3) = Convert.ToUInt16(InputSensorCalib.cbDIMAction.SelectedIndex)
            'DIM Activation
            frmMain.FileSavingDataSet.Tables(0).Rows(177).Item(3) = Convert.ToUInt16(InputSensorCalib.cbDIMActiv.SelectedIndex)
            'DIM Delay
            frmMain.FileSavingDataSet.Tables(0).Rows(178).Item(3) = Convert.ToUInt16(InputSensorCalib.udDIMDelay.Value * ParameterArray_GC2111_R6(178, 5))
            'S1 Shelter high threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(179).Item(3) = Convert.ToUInt16(InputSensorCalib.udS1ShelterHighThreshold.Value * ParameterArray_GC2111_R6(179, 5))
            'S1 Shelter low threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(180).Item(3) = Convert.ToUInt16(InputSensorCalib.udS1ShelterLowThreshold.Value * ParameterArray_GC2111_R6(180, 5))
            'S1 Shelter Monitoring Delay
            frmMain.FileSavingDataSet.Tables(0).Rows(181).Item(3) = Convert.ToUInt16(InputSensorCalib.udS1ShelterMonitoringDelay.Value * ParameterArray_GC2111_R6(181, 5))
            'S1 Shelter DG run duration
            frmMain.FileSavingDataSet.Tables(0).Rows(182).Item(3) = Convert.ToUInt16(InputSensorCalib.udS1ShelterDGRunDuration.Value * ParameterArray_GC2111_R6(182, 5))
            'S1 Shelter notification
            frmMain.FileSavingDataSet.Tables(0).Rows(183).Item(3) = Convert.ToUInt16(InputSensorCalib.chS1ShelterNotification.CheckState)
            'S2 Sensor selection
            frmMain.FileSavingDataSet.Tables(0).Rows(204).Item(3) = Convert.ToUInt16(InputSensorCalib.cbS2SensorSelection.SelectedIndex)
            'DIN Source
            frmMain.FileSavingDataSet.Tables(0).Rows(205).Item(3) = GetIntegerFromString(InputSensorCalib.cbDINSource.SelectedItem.ToString, 29)
            'DIN Polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(206).Item(3) = Convert.ToUInt16(InputSensorCalib.cbDINPolarity.SelectedIndex)
            'DIN Action
            frmMain.FileSavingDataSet.Tables(0).Rows(207).Item(3) = Convert.ToUInt16(InputSensorCalib.cbDINAction.SelectedIndex)
            'DIN Activation
            frmMain.FileSavingDataSet.Tables(0).Rows(208).Item(3) = Convert.ToUInt16(InputSensorCalib.cbDINActiv.SelectedIndex)
            'DIN Delay
            frmMain.FileSavingDataSet.Tables(0).Rows(209).Item(3) = Convert.ToUInt16(InputSensorCalib.udDINDelay.Value * ParameterArray_GC2111_R6(239, 5))
            'S2 Action
            frmMain.FileSavingDataSet.Tables(0).Rows(210).Item(3) = Convert.ToUInt16(InputSensorCalib.cbS2Action.SelectedIndex)
            'S2 Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(211).Item(3) = Convert.ToUInt16(InputSensorCalib.udS2Threshold.Value * ParameterArray_GC2111_R6(211, 5))
            'S2 Threshold type
            frmMain.FileSavingDataSet.Tables(0).Rows(212).Item(3) = Convert.ToUInt16(InputSensorCalib.cbS2ThresholdType.SelectedIndex)
            'S2 Circuit fault alarm
            frmMain.FileSavingDataSet.Tables(0).Rows(213).Item(3) = Convert.ToUInt16(InputSensorCalib.chS2CktAlarm.CheckState)
            'LOP CUR Sensor selection
            frmMain.FileSavingDataSet.Tables(0).Rows(234).Item(3) = Convert.ToUInt16(InputSensorCalib.cbLOPCurrSelectn.SelectedIndex)
            'LOP CUR DIO Module Source
            frmMain.FileSavingDataSet.Tables(0).Rows(235).Item(3) = GetIntegerFromString(InputSensorCalib.cbDIOSource.SelectedItem.ToString, 29)
            'LOP CUR DIO Polarity 
            frmMain.FileSavingDataSet.Tables(0).Rows(236).Item(3) = Convert.ToUInt16(InputSensorCalib.cbDIOPolarity.SelectedIndex)
            'LOP CUR DIO Action  
            frmMain.FileSavingDataSet.Tables(0).Rows(237).Item(3) = Convert.ToUInt16(InputSensorCalib.cbDIOAction.SelectedIndex)
            'LOP CUR DIO Activation Mode
            frmMain.FileSavingDataSet.Tables(0).Rows(238).Item(3) = Convert.ToUInt16(InputSensorCalib.cbDIOActivation.SelectedIndex)
            'LOP CUR DIO Delay
            frmMain.FileSavingDataSet.Tables(0).Rows(239).Item(3) = Convert.ToUInt16(InputSensorCalib.udDIODelay.Value * ParameterArray_GC2111_R6(239, 5))
            'LOP CUR Shutdown Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(240).Item(3) = Convert.ToUInt16(InputSensorCalib.chLOPCurShtEn.CheckState)
            'LOP CUR Shutdown Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(241).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPCurShtThresh.Value * ParameterArray_GC2111_R6(241, 5))
            'LOP CUR Warning Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(242).Item(3) = Convert.ToUInt16(InputSensorCalib.chLOPCurWarnEn.CheckState)
            'LOP CUR Warning Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(243).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPCurWarnThresh.Value * ParameterArray_GC2111_R6(243, 5))
            'S3 Circuit Fault Action
            frmMain.FileSavingDataSet.Tables(0).Rows(244).Item(3) = Convert.ToUInt16(InputSensorCalib.cbS3CircuitFaultAction.SelectedIndex)
            'S4 Sensor selection
            frmMain.FileSavingDataSet.Tables(0).Rows(265).Item(3) = Convert.ToUInt16(InputSensorCalib.cbS4SensorSelection.SelectedIndex)
            'S4 Digital Input Source
            frmMain.FileSavingDataSet.Tables(0).Rows(266).Item(3) = GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString, 29)
            'S4 Digital Input Polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(267).Item(3) = Convert.ToUInt16(InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex)
            'S4 Digital Input Action
            frmMain.FileSavingDataSet.Tables(0).Rows(268).Item(3) = Convert.ToUInt16(InputSensorCalib.cbS4DigitalInputAction.SelectedIndex)
            'S4 Digital Input Activation Mode
            frmMain.FileSavingDataSet.Tables(0).Rows(269).Item(3) = Convert.ToUInt16(InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex)
            'S4 Digital Input Delay
            frmMain.FileSavingDataSet.Tables(0).Rows(270).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4DigitalInputDelay.Value * ParameterArray_GC2111_R6(270, 5))
            'S4 Fuel Level Voltage Shutdown Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(271).Item(3) = Convert.ToUInt16(InputSensorCalib.chS4FuelVoltShut.CheckState)
            'S4 Fuel Level Voltage Shutdown Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(272).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4FuelVoltShutThre.Value * ParameterArray_GC2111_R6(272, 5))
            'S4 Fuel Level Voltage Notification
            frmMain.FileSavingDataSet.Tables(0).Rows(273).Item(3) = Convert.ToUInt16(InputSensorCalib.chS4FuelVoltNoti.CheckState)
            'S4 Fuel Level Voltage Notificaiton threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(274).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4FuelVoltNotiThre.Value * ParameterArray_GC2111_R6(274, 5))
            'S4 Fuel Level Voltage Warning
            frmMain.FileSavingDataSet.Tables(0).Rows(275).Item(3) = Convert.ToUInt16(InputSensorCalib.chS4FuelVoltWar.CheckState)
            'S4 Fuel Level Voltage Warning threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(276).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4FuelVoltWarThre.Value * ParameterArray_GC2111_R6(276, 5))
            'S4 Fuel Consumption
            frmMain.FileSavingDataSet.Tables(0).Rows(277).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4FuelVoltConsum.Value * ParameterArray_GC2111_R6(277, 5))
            'S4 Fuel Level sensor tank levels
            frmMain.FileSavingDataSet.Tables(0).Rows(278).Item(3) = 1
            'S4 Sensor low voltage 
            frmMain.FileSavingDataSet.Tables(0).Rows(279).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4_SenLowVolt.Value * ParameterArray_GC2111_R6(279, 5))
            'S4 Sensor high voltage 
            frmMain.FileSavingDataSet.Tables(0).Rows(280).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4_SenHighVolt.Value * ParameterArray_GC2111_R6(280, 5))
            'S4 tank type
            frmMain.FileSavingDataSet.Tables(0).Rows(281).Item(3) = Convert.ToUInt16(InputSensorCalib.chS4_TankTyp.CheckState)
            'S4 width
            frmMain.FileSavingDataSet.Tables(0).Rows(282).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4_TankWidth.Value * ParameterArray_GC2111_R6(282, 5))
            'S4 length 2
            frmMain.FileSavingDataSet.Tables(0).Rows(283).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4_TankLen1.Value * ParameterArray_GC2111_R6(283, 5))
            'S4 height 2
            frmMain.FileSavingDataSet.Tables(0).Rows(284).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4_TankHeight1.Value * ParameterArray_GC2111_R6(284, 5))
            'S4 length 1
            frmMain.FileSavingDataSet.Tables(0).Rows(285).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4_TankLen2.Value * ParameterArray_GC2111_R6(285, 5))
            'S4 height 1
            frmMain.FileSavingDataSet.Tables(0).Rows(286).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4_TankHeight2.Value * ParameterArray_GC2111_R6(286, 5))


            'This loop varie form 0 to 9.
            For s As Integer = 0 To 9
                'Exhaust temp x[n]
                frmMain.FileSavingDataSet.Tables(0).Rows(153 + 2 * s).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(s).Text))
                'Exhaust temp y[n]
                frmMain.FileSavingDataSet.Tables(0).Rows(154 + 2 * s).Item(3) = Convert.ToInt16((Double.Parse(InputSensorCalib.tbETy(s).Text)) + 273)

                'FLS x[n]
                frmMain.FileSavingDataSet.Tables(0).Rows(124 + 2 * s).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(s).Text))
                'FLS y[n]
                frmMain.FileSavingDataSet.Tables(0).Rows(125 + 2 * s).Item(3) = Convert.ToUInt16((Double.Parse(InputSensorCalib.tbFLSy(s).Text)) * ParameterArray_GC2111_R6(125, 5))

                'LOP x[n]
                frmMain.FileSavingDataSet.Tables(0).Rows(89 + 2 * s).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(s).Text))
                'LOP y[n]
                frmMain.FileSavingDataSet.Tables(0).Rows(90 + 2 * s).Item(3) = Convert.ToUInt16((Double.Parse(InputSensorCalib.tbLOPy(s).Text)) * ParameterArray_GC2111_R6(90, 5))

                'S1 x[n]
                frmMain.FileSavingDataSet.Tables(0).Rows(184 + 2 * s).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbS1x(s).Text))
                'S1 y[n]
                frmMain.FileSavingDataSet.Tables(0).Rows(185 + 2 * s).Item(3) = Convert.ToInt16((Double.Parse(InputSensorCalib.tbS1y(s).Text)) + 273)

                'S2 x[n]
                frmMain.FileSavingDataSet.Tables(0).Rows(214 + 2 * s).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbS2x(s).Text))
                'S2 y[n]
                frmMain.FileSavingDataSet.Tables(0).Rows(215 + 2 * s).Item(3) = Convert.ToUInt16((Double.Parse(InputSensorCalib.tbS2y(s).Text)) * ParameterArray_GC2111_R6(215, 5))

                'LOP CUR x[n]
                frmMain.FileSavingDataSet.Tables(0).Rows(245 + 2 * s).Item(3) = Convert.ToUInt16((Double.Parse(InputSensorCalib.tbLOPCurrx(s).Text)) * ParameterArray_GC2111_R6(245, 5))
                'LOP CUR y[n]
                frmMain.FileSavingDataSet.Tables(0).Rows(246 + 2 * s).Item(3) = Convert.ToUInt16((Double.Parse(InputSensorCalib.tbLOPCurry(s).Text)) * ParameterArray_GC2111_R6(246, 5))
            Next

            '********************    FIXED DIGITAL OUTPUTS TAB   ********************
            'Fixed DO A source
            frmMain.FileSavingDataSet.Tables(0).Rows(287).Item(3) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 125)
            'Fixed DO A polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(288).Item(3) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)
            'Fixed DO B source
            frmMain.FileSavingDataSet.Tables(0).Rows(289).Item(3) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 125)
            'Fixed DO B polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(290).Item(3) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)
            'Fixed DO C source
            frmMain.FileSavingDataSet.Tables(0).Rows(291).Item(3) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 125)
            'Fixed DO C polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(292).Item(3) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
            'Fixed DO D source
            frmMain.FileSavingDataSet.Tables(0).Rows(293).Item(3) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 125)
            'Fixed DO D polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(294).Item(3) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)
            'Fixed DO E source
            frmMain.FileSavingDataSet.Tables(0).Rows(295).Item(3) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 125)
            'Fixed DO E polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(296).Item(3) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)
            'Fixed DO F source
            frmMain.FileSavingDataSet.Tables(0).Rows(297).Item(3) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 125)
            'Fixed DO F polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(298).Item(3) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)
            'Fixed DO G source
            frmMain.FileSavingDataSet.Tables(0).Rows(299).Item(3) = GetIntegerFromString(frmOutputs.cbDOGSource.SelectedItem.ToString, 125)
            'Fixed DO G polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(300).Item(3) = GetIntegerFromString(frmOutputs.cbDOGPol.SelectedItem.ToString, 167)

            '********************    TIMERS TAB   ********************
            'Cranking time
            frmMain.FileSavingDataSet.Tables(0).Rows(301).Item(3) = Convert.ToUInt16(frmTimers.udCrankTime.Value * ParameterArray_GC2111_R6(301, 5))
            'Cranking Rest time
            frmMain.FileSavingDataSet.Tables(0).Rows(302).Item(3) = Convert.ToUInt16(frmTimers.udCrankRest.Value * ParameterArray_GC2111_R6(302, 5))
            'Manual start delay
            frmMain.FileSavingDataSet.Tables(0).Rows(303).Item(3) = Convert.ToUInt16(frmTimers.udManStartDelay.Value * ParameterArray_GC2111_R6(303, 5))
            'Auto start delay
            frmMain.FileSavingDataSet.Tables(0).Rows(304).Item(3) = Convert.ToUInt16(frmTimers.udAutoStartDelay.Value * ParameterArray_GC2111_R6(304, 5))
            'Mon on delay
            frmMain.FileSavingDataSet.Tables(0).Rows(305).Item(3) = Convert.ToUInt16(frmTimers.udMonOn.Value * ParameterArray_GC2111_R6(305, 5))
            'Mains Transiton delay
            frmMain.FileSavingDataSet.Tables(0).Rows(306).Item(3) = Convert.ToUInt16(frmTimers.udMainsTrans.Value * ParameterArray_GC2111_R6(306, 5))
            'Genset transition time
            frmMain.FileSavingDataSet.Tables(0).Rows(307).Item(3) = Convert.ToUInt16(frmTimers.udGenTrans.Value * ParameterArray_GC2111_R6(307, 5))
            'Warm up delay
            frmMain.FileSavingDataSet.Tables(0).Rows(308).Item(3) = Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * ParameterArray_GC2111_R6(308, 5))
            'Return delay
            frmMain.FileSavingDataSet.Tables(0).Rows(309).Item(3) = Convert.ToUInt16(frmTimers.udReturnDelay.Value * ParameterArray_GC2111_R6(309, 5))
            'Cooling off time
            frmMain.FileSavingDataSet.Tables(0).Rows(310).Item(3) = Convert.ToUInt16(frmTimers.udCoolTime.Value * ParameterArray_GC2111_R6(310, 5))
            'Failed stop delay
            frmMain.FileSavingDataSet.Tables(0).Rows(311).Item(3) = Convert.ToUInt16(frmTimers.udFailStop.Value * ParameterArray_GC2111_R6(311, 5))
            'Stop solenoid hold time
            frmMain.FileSavingDataSet.Tables(0).Rows(312).Item(3) = Convert.ToUInt16(frmTimers.udStopSol.Value * ParameterArray_GC2111_R6(312, 5))
            'ATS transition time
            frmMain.FileSavingDataSet.Tables(0).Rows(313).Item(3) = Convert.ToUInt16(frmTimers.udTransTime.Value * ParameterArray_GC2111_R6(313, 5))
            'Power save solution delay
            frmMain.FileSavingDataSet.Tables(0).Rows(314).Item(3) = Convert.ToUInt16(frmTimers.udPowerSave.Value * ParameterArray_GC2111_R6(314, 5))
            'Page display timeout
            frmMain.FileSavingDataSet.Tables(0).Rows(315).Item(3) = Convert.ToUInt16(frmTimers.udPageDisplay.Value * ParameterArray_GC2111_R6(315, 5))
            'Deep sleep timeout
            frmMain.FileSavingDataSet.Tables(0).Rows(316).Item(3) = Convert.ToUInt16(frmTimers.udDeepSleep.Value * ParameterArray_GC2111_R6(316, 5))
            'Audible alarm
            frmMain.FileSavingDataSet.Tables(0).Rows(317).Item(3) = Convert.ToUInt16(frmTimers.udAudAlarm.Value * ParameterArray_GC2111_R6(317, 5))

            'Key switch test mode
            frmMain.FileSavingDataSet.Tables(0).Rows(318).Item(3) = Convert.ToUInt16(frmTimers.udTestMode.Value * ParameterArray_GC2111_R6(318, 5))

            '********************    GENERATOR AC TAB   ********************
            'Alternator fitted
            If ((frmGenerator.rbAltFitYes.Checked = True) And (frmGenerator.rbAltFitNo.Checked = False)) Then
                ' Row 319 is set to 1 only when the Yes button is checked and the No button is
                ' not. The ElseIf branch handles the mirror case and writes 0.
                frmMain.FileSavingDataSet.Tables(0).Rows(319).Item(3) = 1
            ElseIf ((frmGenerator.rbAltFitNo.Checked = True) And (frmGenerator.rbAltFitYes.Checked = False)) Then
                ' When both buttons or neither are checked, neither branch runs, and row 319 keeps
                ' whatever value it held before this call.
                frmMain.FileSavingDataSet.Tables(0).Rows(319).Item(3) = 0
            End If
            'Alternator poles
            frmMain.FileSavingDataSet.Tables(0).Rows(320).Item(3) = Convert.ToUInt16(frmGenerator.cbPoles.SelectedIndex)
            'AC system
            frmMain.FileSavingDataSet.Tables(0).Rows(321).Item(3) = Convert.ToUInt16(frmGenerator.cbACSys.SelectedIndex)
            'Load voltage
            frmMain.FileSavingDataSet.Tables(0).Rows(322).Item(3) = Convert.ToUInt16(frmGenerator.udLoadVolt.Value * ParameterArray_GC2111_R6(322, 5))
            'Load frequency
            frmMain.FileSavingDataSet.Tables(0).Rows(323).Item(3) = Convert.ToUInt16(frmGenerator.udLoadFreq.Value * ParameterArray_GC2111_R6(323, 5))
            'Gen Phase rot. detect
            frmMain.FileSavingDataSet.Tables(0).Rows(324).Item(3) = Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState)
            'Gen Phase rot. action
            frmMain.FileSavingDataSet.Tables(0).Rows(325).Item(3) = Convert.ToUInt16(frmGenerator.cbDGPhaseRotAct.SelectedIndex)
            'LM Autoload transfer
            frmMain.FileSavingDataSet.Tables(0).Rows(326).Item(3) = Convert.ToUInt16(frmGenerator.cbLMAutoLoadTfr.CheckState)
            'Alt. waveform Detection
            frmMain.FileSavingDataSet.Tables(0).Rows(327).Item(3) = Convert.ToUInt16(frmGenerator.chAltWaveDetection.CheckState)
            'UV Shutdown Enable 
            frmMain.FileSavingDataSet.Tables(0).Rows(328).Item(3) = Convert.ToUInt16(frmGenerator.chUVShut.CheckState)
            'UV shutdown threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(329).Item(3) = Convert.ToUInt16(frmGenerator.udUVShutTh.Value * ParameterArray_GC2111_R6(329, 5))
            'UV warning Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(330).Item(3) = Convert.ToUInt16(frmGenerator.chUVWar.CheckState)
            'UV warning Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(331).Item(3) = Convert.ToUInt16(frmGenerator.udUVWarTh.Value * ParameterArray_GC2111_R6(331, 5))
            'OV Shutdown Enable 
            frmMain.FileSavingDataSet.Tables(0).Rows(332).Item(3) = Convert.ToUInt16(frmGenerator.chOVShut.CheckState)
            'OV Shutdown Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(333).Item(3) = Convert.ToUInt16(frmGenerator.udOVShutTh.Value * ParameterArray_GC2111_R6(333, 5))
            'OV warning Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(334).Item(3) = Convert.ToUInt16(frmGenerator.chOVWar.CheckState)
            'OV warning Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(335).Item(3) = Convert.ToUInt16(frmGenerator.udOVWarTh.Value * ParameterArray_GC2111_R6(335, 5))
            'UF Shutdown Enable 
            frmMain.FileSavingDataSet.Tables(0).Rows(336).Item(3) = Convert.ToUInt16(frmGenerator.chUFShut.CheckState)
            'UF Shutdown Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(337).Item(3) = Convert.ToUInt16(frmGenerator.udUFShutTh.Value * ParameterArray_GC2111_R6(337, 5))
            'UF warning Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(338).Item(3) = Convert.ToUInt16(frmGenerator.chUFWar.CheckState)
            'UF warning Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(339).Item(3) = Convert.ToUInt16(frmGenerator.udUFWarTh.Value * ParameterArray_GC2111_R6(339, 5))
            'OF Shutdown Enable 
            frmMain.FileSavingDataSet.Tables(0).Rows(340).Item(3) = Convert.ToUInt16(frmGenerator.chOFShut.CheckState)
            'OF Shutdown Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(341).Item(3) = Convert.ToUInt16(frmGenerator.udOFShutTh.Value * ParameterArray_GC2111_R6(341, 5))
            'OF warning Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(342).Item(3) = Convert.ToUInt16(frmGenerator.chOFWar.CheckState)
            'OF warning Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(343).Item(3) = Convert.ToUInt16(frmGenerator.udOFWarTh.Value * ParameterArray_GC2111_R6(343, 5))
            'CT Primary Rating
            frmMain.FileSavingDataSet.Tables(0).Rows(344).Item(3) = Convert.ToUInt16(frmGenerator.udCTPri.Value * ParameterArray_GC2111_R6(344, 5))
            'Generator OC Action
            frmMain.FileSavingDataSet.Tables(0).Rows(345).Item(3) = Convert.ToUInt16(frmGenerator.cbOCAction.SelectedIndex)
            'Gen OC Threshold 
            frmMain.FileSavingDataSet.Tables(0).Rows(346).Item(3) = Convert.ToUInt16(frmGenerator.udOCTh.Value * ParameterArray_GC2111_R6(346, 5))
            'OC Delay
            frmMain.FileSavingDataSet.Tables(0).Rows(347).Item(3) = Convert.ToUInt16(frmGenerator.udOCDelay.Value * ParameterArray_GC2111_R6(347, 5))
            'CT calibration factor
            frmMain.FileSavingDataSet.Tables(0).Rows(348).Item(3) = Convert.ToUInt16(frmGenerator.udCTCalibFac.Value * ParameterArray_GC2111_R6(348, 5))
            'CT Location
            frmMain.FileSavingDataSet.Tables(0).Rows(349).Item(3) = Convert.ToUInt16(frmGenerator.cbCTLocation.SelectedIndex)
            'Fan Current Monitoring Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(350).Item(3) = Convert.ToUInt16(frmGenerator.chFanCurrMonEnable.CheckState)
            'Gen Fan Ct ratio
            frmMain.FileSavingDataSet.Tables(0).Rows(351).Item(3) = Convert.ToUInt16(frmGenerator.udFanCtRatio.Value * ParameterArray_GC2111_R6(351, 5))
            'High fan Current threshold 2
            frmMain.FileSavingDataSet.Tables(0).Rows(353).Item(3) = Convert.ToUInt16(frmGenerator.cbFanHighAction.SelectedIndex)
            ' In this pair the action went to row 353 and the threshold goes to row 352, so the
            ' threshold row comes before its action row. Elsewhere the order is action then
            ' threshold, as with the overload action in row 359 and its threshold in row 360. The
            ' two writes are independent, so their order in the code does not affect the result.
            frmMain.FileSavingDataSet.Tables(0).Rows(352).Item(3) = Convert.ToUInt16(frmGenerator.udFanHighThreshold.Value * ParameterArray_GC2111_R6(352, 5))
            'Low fan Current threshold 1
            frmMain.FileSavingDataSet.Tables(0).Rows(355).Item(3) = Convert.ToUInt16(frmGenerator.cbFanLowAction.SelectedIndex)
            ' The low fan current pair follows the same layout: the action is in row 355 and the
            ' scaled threshold in row 354. The fan current delay then follows in row 356.
            frmMain.FileSavingDataSet.Tables(0).Rows(354).Item(3) = Convert.ToUInt16(frmGenerator.udFanLowThreshold.Value * ParameterArray_GC2111_R6(354, 5))
            'Fan Current delay
            frmMain.FileSavingDataSet.Tables(0).Rows(356).Item(3) = Convert.ToUInt16(frmGenerator.udFanCurrDelay.Value * ParameterArray_GC2111_R6(356, 5))
            'Generator rating
            frmMain.FileSavingDataSet.Tables(0).Rows(357).Item(3) = Convert.ToUInt16(frmGenerator.udGenRate.Value * ParameterArray_GC2111_R6(357, 5))
            'Full load current
            frmMain.FileSavingDataSet.Tables(0).Rows(358).Item(3) = Convert.ToUInt16(frmGenerator.udFullLoadCurr.Value * ParameterArray_GC2111_R6(358, 5))
            'OL Action1
            frmMain.FileSavingDataSet.Tables(0).Rows(359).Item(3) = Convert.ToUInt16(frmGenerator.cbOLAction1.SelectedIndex)
            'OL threshold 1
            frmMain.FileSavingDataSet.Tables(0).Rows(360).Item(3) = Convert.ToUInt16(frmGenerator.udLoadMonTh1.Value * ParameterArray_GC2111_R6(360, 5))
            'OL Delay 1
            frmMain.FileSavingDataSet.Tables(0).Rows(361).Item(3) = Convert.ToUInt16(frmGenerator.udOLDelay1.Value * ParameterArray_GC2111_R6(361, 5))
            'Load unbal Action11
            frmMain.FileSavingDataSet.Tables(0).Rows(362).Item(3) = Convert.ToUInt16(frmGenerator.cbLoadUnbalAction11.SelectedIndex)
            'Load unbal threshold 11
            frmMain.FileSavingDataSet.Tables(0).Rows(363).Item(3) = Convert.ToUInt16(frmGenerator.udLoadUnbalTh11.Value * ParameterArray_GC2111_R6(363, 5))
            'Load unbal Delay 11
            frmMain.FileSavingDataSet.Tables(0).Rows(364).Item(3) = Convert.ToUInt16(frmGenerator.udLoadUnbalDelay11.Value * ParameterArray_GC2111_R6(364, 5))
            'Unbal load activation threshold 11
            frmMain.FileSavingDataSet.Tables(0).Rows(365).Item(3) = Convert.ToUInt16(frmGenerator.udUnbalLoadActThresh11.Value * ParameterArray_GC2111_R6(365, 5))

            '********************    MAINS TAB   ********************
            'Mains monitoring enable
            frmMain.FileSavingDataSet.Tables(0).Rows(366).Item(3) = Convert.ToUInt16(frmMains.chMainsMonEn.CheckState)
            'Mains AC system
            frmMain.FileSavingDataSet.Tables(0).Rows(367).Item(3) = Convert.ToUInt16(frmMains.cbMainsSys11.SelectedIndex)
            'Mains phase rotation detection
            frmMain.FileSavingDataSet.Tables(0).Rows(368).Item(3) = Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState)
            'Mains phase rotation action
            frmMain.FileSavingDataSet.Tables(0).Rows(369).Item(3) = Convert.ToUInt16(frmMains.cbMainsPhaseRotAct.SelectedIndex)
            'Mains partial healthy detection
            frmMain.FileSavingDataSet.Tables(0).Rows(370).Item(3) = Convert.ToUInt16(frmMains.chMainsPartialHealthyDetect.CheckState)
            'UV protection enable
            frmMain.FileSavingDataSet.Tables(0).Rows(371).Item(3) = Convert.ToUInt16(frmMains.chUVEnable.CheckState)
            'UV trip
            frmMain.FileSavingDataSet.Tables(0).Rows(372).Item(3) = Convert.ToUInt16(frmMains.udUVTrip.Value * ParameterArray_GC2111_R6(373, 5))
            'UV return
            frmMain.FileSavingDataSet.Tables(0).Rows(373).Item(3) = Convert.ToUInt16(frmMains.udUVReturn.Value * ParameterArray_GC2111_R6(372, 5))
            'OV protection enable
            frmMain.FileSavingDataSet.Tables(0).Rows(374).Item(3) = Convert.ToUInt16(frmMains.chOVEnable.CheckState)
            'OV trip
            frmMain.FileSavingDataSet.Tables(0).Rows(375).Item(3) = Convert.ToUInt16(frmMains.udOVTrip.Value * ParameterArray_GC2111_R6(376, 5))
            'OV return
            frmMain.FileSavingDataSet.Tables(0).Rows(376).Item(3) = Convert.ToUInt16(frmMains.udOVReturn.Value * ParameterArray_GC2111_R6(375, 5))
            'UF protection enable
            frmMain.FileSavingDataSet.Tables(0).Rows(377).Item(3) = Convert.ToUInt16(frmMains.chUFEnable.CheckState)
            'UF trip
            frmMain.FileSavingDataSet.Tables(0).Rows(378).Item(3) = Convert.ToUInt16(frmMains.udUFTrip.Value * ParameterArray_GC2111_R6(379, 5))
            'UF return
            frmMain.FileSavingDataSet.Tables(0).Rows(379).Item(3) = Convert.ToUInt16(frmMains.udUFReturn.Value * ParameterArray_GC2111_R6(378, 5))
            'OF protection enable
            frmMain.FileSavingDataSet.Tables(0).Rows(380).Item(3) = Convert.ToUInt16(frmMains.chOFEnable.CheckState)
            'OF trip
            frmMain.FileSavingDataSet.Tables(0).Rows(381).Item(3) = Convert.ToUInt16(frmMains.udOFTrip.Value * ParameterArray_GC2111_R6(382, 5))
            'OF return
            frmMain.FileSavingDataSet.Tables(0).Rows(382).Item(3) = Convert.ToUInt16(frmMains.udOFReturn.Value * ParameterArray_GC2111_R6(381, 5))

            '********************    ENGINE TAB   ********************
            'Start attempts
            frmMain.FileSavingDataSet.Tables(0).Rows(383).Item(3) = Convert.ToUInt16(frmEngine.udStartAttempts.Value * ParameterArray_GC2111_R6(383, 5))
            'Disconnect at oil pressure
            frmMain.FileSavingDataSet.Tables(0).Rows(384).Item(3) = Convert.ToUInt16(frmEngine.chDisOil.CheckState)
            'Disconnect at oil pressure threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(385).Item(3) = Convert.ToUInt16(frmEngine.udDisOilTh.Value * ParameterArray_GC2111_R6(385, 5))
            'Pressure monitoring start switch
            frmMain.FileSavingDataSet.Tables(0).Rows(386).Item(3) = Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState)
            'Pressure monitoing start sensor
            frmMain.FileSavingDataSet.Tables(0).Rows(387).Item(3) = Convert.ToUInt16(frmEngine.chPresMonStartSensor.CheckState)
            'Disconnect at oil pressure switch
            frmMain.FileSavingDataSet.Tables(0).Rows(388).Item(3) = Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)
            'Pressure transit time
            frmMain.FileSavingDataSet.Tables(0).Rows(389).Item(3) = Convert.ToUInt16(frmEngine.udPresTranTime.Value * ParameterArray_GC2111_R6(389, 5))
            'Disconnect at genset frequency
            frmMain.FileSavingDataSet.Tables(0).Rows(390).Item(3) = Convert.ToUInt16(frmEngine.udDisFreq.Value * ParameterArray_GC2111_R6(390, 5))
            'Disconnect at speed
            frmMain.FileSavingDataSet.Tables(0).Rows(391).Item(3) = Convert.ToUInt16(frmEngine.udDisSpeed.Value * ParameterArray_GC2111_R6(391, 5))
            '---Charge Alter Volten
            frmMain.FileSavingDataSet.Tables(0).Rows(392).Item(3) = Convert.ToUInt16(frmEngine.cbChrgAltVolten.CheckState)
            '---Charge Alter Volten Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(393).Item(3) = Convert.ToUInt16(frmEngine.udChrgAltVoltThresh.Value * ParameterArray_GC2111_R6(393, 5))
            'Engine speed
            frmMain.FileSavingDataSet.Tables(0).Rows(394).Item(3) = Convert.ToUInt16(frmEngine.cbEngineSpeed.SelectedIndex)
            'Speed pick up number of teeth
            frmMain.FileSavingDataSet.Tables(0).Rows(395).Item(3) = Convert.ToUInt16(frmEngine.udTeeth.Value * ParameterArray_GC2111_R6(395, 5))
            'US Shutdown threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(396).Item(3) = Convert.ToUInt16(frmEngine.chUSShut.CheckState)
            ' Row 396 just above stores the under-speed shutdown check box state, and this row
            ' stores the scaled under-speed threshold. The under-speed delay follows in row 398.
            frmMain.FileSavingDataSet.Tables(0).Rows(397).Item(3) = Convert.ToUInt16(frmEngine.udUSShutTh.Value * ParameterArray_GC2111_R6(397, 5))
            'US Shutdown Delay
            frmMain.FileSavingDataSet.Tables(0).Rows(398).Item(3) = Convert.ToUInt16(frmEngine.udUSShutDelay.Value * ParameterArray_GC2111_R6(398, 5))
            'OS Shutdown threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(399).Item(3) = Convert.ToUInt16(frmEngine.udOSShutTh.Value * ParameterArray_GC2111_R6(399, 5))
            'OS Shutdown Delay
            frmMain.FileSavingDataSet.Tables(0).Rows(400).Item(3) = Convert.ToUInt16(frmEngine.udOSShutDelay.Value * ParameterArray_GC2111_R6(400, 5))
            'OS Limit Threshold 2
            frmMain.FileSavingDataSet.Tables(0).Rows(401).Item(3) = Convert.ToUInt16(frmEngine.udOvrSpdLmit2.Value * ParameterArray_GC2111_R6(401, 5))
            'Low battery action
            frmMain.FileSavingDataSet.Tables(0).Rows(402).Item(3) = Convert.ToUInt16(frmEngine.cbLowBatAction.SelectedIndex)
            'Low battery voltage threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(403).Item(3) = Convert.ToUInt16(frmEngine.udLowBatTh.Value * ParameterArray_GC2111_R6(403, 5))
            'Low battery delay
            frmMain.FileSavingDataSet.Tables(0).Rows(404).Item(3) = Convert.ToUInt16(frmEngine.udLowBatDelay.Value * ParameterArray_GC2111_R6(404, 5))
            'High voltage action
            frmMain.FileSavingDataSet.Tables(0).Rows(405).Item(3) = Convert.ToUInt16(frmEngine.cbHighBatAction.SelectedIndex)
            'High voltage threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(406).Item(3) = Convert.ToUInt16(frmEngine.udHighBatTh.Value * ParameterArray_GC2111_R6(406, 5))
            'High battery delay
            frmMain.FileSavingDataSet.Tables(0).Rows(407).Item(3) = Convert.ToUInt16(frmEngine.udHighBatDelay.Value * ParameterArray_GC2111_R6(407, 5))
            'Battery Charger failure monitoring
            frmMain.FileSavingDataSet.Tables(0).Rows(408).Item(3) = Convert.ToUInt16(frmEngine.cbBattCharg.CheckState)
            'Charger alternator action
            frmMain.FileSavingDataSet.Tables(0).Rows(409).Item(3) = Convert.ToUInt16(frmEngine.cbCAAction.SelectedIndex)
            'Charger alter fail threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(410).Item(3) = Convert.ToUInt16(frmEngine.udCAFailTh.Value * ParameterArray_GC2111_R6(410, 5))
            'Charger alter delay
            frmMain.FileSavingDataSet.Tables(0).Rows(411).Item(3) = Convert.ToUInt16(frmEngine.udCADelay.Value * ParameterArray_GC2111_R6(411, 5))
            'Charger alter fa
            frmMain.FileSavingDataSet.Tables(0).Rows(412).Item(3) = Convert.ToUInt16(frmEngine.chChargAlter.CheckState)
            'Preheating time
            frmMain.FileSavingDataSet.Tables(0).Rows(413).Item(3) = Convert.ToUInt16(frmEngine.udPHTime.Value * ParameterArray_GC2111_R6(413, 5))
            'PH Temper enable
            frmMain.FileSavingDataSet.Tables(0).Rows(414).Item(3) = Convert.ToUInt16(frmEngine.chPHTempEn.CheckState)
            'Preheating Temperature Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(415).Item(3) = Convert.ToUInt16(frmEngine.udPHTemp.Value * ParameterArray_GC2111_R6(415, 5))
            'Start based on Ambient temp
            frmMain.FileSavingDataSet.Tables(0).Rows(416).Item(3) = Convert.ToUInt16(frmEngine.chAmbienttemp.CheckState)
            '********************    Maintenance TAB   ********************
            'Maintenance Action
            frmMain.FileSavingDataSet.Tables(0).Rows(417).Item(3) = Convert.ToUInt16(frmMaintenance.cbMnanceAction.SelectedIndex)
            'Maintenance Hours Value
            frmMain.FileSavingDataSet.Tables(0).Rows(418).Item(3) = Convert.ToUInt16(frmMaintenance.udMnanceHrsValue.Value * ParameterArray_GC2111_R6(418, 5))
            'Service Due Date
            frmMain.FileSavingDataSet.Tables(0).Rows(419).Item(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Day * ParameterArray_GC2111_R6(419, 5))
            ' The service due date is split into three rows: day in 419, month in 420 and year in
            ' 421. Each part is multiplied by its own factor rather than packed into one number.
            ' With a factor of 1, the month stays in the range 1 to 12.
            frmMain.FileSavingDataSet.Tables(0).Rows(420).Item(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Month * ParameterArray_GC2111_R6(420, 5))
            ' The year fits in UInt16 when its factor is 1, because DateTime years stop at 9999. A
            ' factor of 10 would turn 9999 into 99990, which is above 65535 and throws
            ' OverflowException into the Catch.
            frmMain.FileSavingDataSet.Tables(0).Rows(421).Item(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Year * ParameterArray_GC2111_R6(421, 5))


            '********************    MODULE TAB AUXILIARY STRINGS   ********************
            'Reset "Aux_Inputs_Strings" matrix between rows 0 and 17
            For q As UInt16 = UInt16.Parse(0) To UInt16.Parse(17)
                ' Each of the 18 slots (0 through 17) is overwritten with a fixed run of 20
                ' spaces, wiping whatever a previous call left behind. The Remove/Insert pairs
                ' below depend on this exact length, both to compute the insert position and to
                ' keep every slot at 20 characters. If Aux_Inputs_Strings has fewer than 18
                ' elements, the indexing throws and the method returns False.
                Aux_Inputs_Strings(q) = "                    "
            Next


            ' center_loc holds the character position where each label is inserted into its padded
            ' slot. Each block below recomputes it from the slot it is about to edit.
            Dim center_loc As Integer

            ' Right after the reset, the slot's length is 20. VB's / operator divides as floating
            ' point, so the result is 10.0, which is stored as 10 in the Integer.
            center_loc = (Aux_Inputs_Strings(0).ToString.Length) / 2
            ' The result is 10 - 10 = 0, so the DIA name starts at the first character of slot 0.
            ' In effect the label is left-aligned and padded with trailing spaces rather than
            ' centred.
            center_loc = 10 - center_loc
            ' Exactly as many spaces are removed as the name has characters, so the string returns
            ' to 20 characters after the Insert. For the 4-character name PUMP, 4 spaces are
            ' removed, leaving 16, and the Insert restores 20. A name longer than 20 characters
            ' makes Remove throw ArgumentOutOfRangeException, which ends in the Catch.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(center_loc, DigitalInputs.tbDIAName.Text.Length)
            ' With an empty name, nothing is removed or inserted and the slot stays 20 spaces.
            ' Slot 0 is later copied into row 423 (421 + 0 + 2).
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(center_loc, DigitalInputs.tbDIAName.Text)

            ' Slot 1 was also reset to 20 spaces, so this gives 10 again. Each block recomputes
            ' center_loc from its own slot rather than trusting the value left by the previous
            ' block.
            center_loc = (Aux_Inputs_Strings(1).ToString.Length) / 2
            ' The position is again 0, so the DIB name occupies the front of slot 1.
            center_loc = 10 - center_loc
            ' A 6-character DIB name removes 6 of the 20 spaces, leaving 14 spaces waiting for
            ' those 6 characters.
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(center_loc, DigitalInputs.tbDIBName.Text.Length)
            ' After this Insert, slot 1 holds the DIB name followed by spaces up to 20 characters;
            ' the final loop stores it in row 424.
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(center_loc, DigitalInputs.tbDIBName.Text)

            ' Slot 2 still has its reset length of 20 here, so the half-length is 10.
            center_loc = (Aux_Inputs_Strings(2).ToString.Length) / 2
            ' The position works out to 0, the same as for the other slots.
            center_loc = 10 - center_loc
            ' A DIC name longer than the 20-character slot cannot be removed from it, and the
            ' resulting exception makes the whole function return False.
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(center_loc, DigitalInputs.tbDICName.Text.Length)
            ' Slot 2 holds the DIC label and ends up in row 425.
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(center_loc, DigitalInputs.tbDICName.Text)

            ' The DID label uses slot 3; the length is again 20, giving 10.
            center_loc = (Aux_Inputs_Strings(3).ToString.Length) / 2
            ' The position is 0, so the DID name begins at the start of the slot.
            center_loc = 10 - center_loc
            ' Removing the name's own length before inserting keeps slot 3 exactly 20 characters;
            ' inserting without the removal would lengthen it.
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(center_loc, DigitalInputs.tbDIDName.Text.Length)
            ' Slot 3 maps to row 426 through the 421 + (y + 2) offset in the final loop.
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(center_loc, DigitalInputs.tbDIDName.Text)

            ' Slot 4 is for the DIE label; half of its 20 characters is 10.
            center_loc = (Aux_Inputs_Strings(4).ToString.Length) / 2
            ' The position is 0, so the label sits at the left edge of the slot.
            center_loc = 10 - center_loc
            ' The number of spaces removed equals the DIE name's length, so an 8-character name
            ' leaves 12 spaces before the Insert.
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(center_loc, DigitalInputs.tbDIEName.Text.Length)
            ' Slot 4, with the DIE label, is written to row 427.
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(center_loc, DigitalInputs.tbDIEName.Text)

            ' Slot 5 carries the DI 2F name and starts as 20 spaces, so this gives 10.
            center_loc = (Aux_Inputs_Strings(5).ToString.Length) / 2
            ' The position is 0, the same as for every other slot.
            center_loc = 10 - center_loc
            ' This trims the slot by the DI 2F name's length; a blank text box trims nothing.
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(center_loc, DigitalInputs.tbDI2FName.Text.Length)
            ' Slot 5 goes to row 428 at the end of the method.
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(center_loc, DigitalInputs.tbDI2FName.Text)

            ' The DI 2G label uses slot 6, which is still 20 characters long here.
            center_loc = (Aux_Inputs_Strings(6).ToString.Length) / 2
            ' The result is 0, so the DI 2G name starts at the first position.
            center_loc = 10 - center_loc
            ' The removal keeps the fixed 20-character width once the DI 2G name is inserted.
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(center_loc, DigitalInputs.tbDI2GName.Text.Length)
            ' Slot 6 is stored in row 429.
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(center_loc, DigitalInputs.tbDI2GName.Text)

            ' Slot 7 is for the DI 2H label; 20 / 2 gives 10.
            center_loc = (Aux_Inputs_Strings(7).ToString.Length) / 2
            ' The position is 0, so the DI 2H name is placed at the front of the slot.
            center_loc = 10 - center_loc
            ' A DI 2H name of exactly 20 characters removes every space and fills the slot
            ' completely; one more character would throw.
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(center_loc, DigitalInputs.tbDI2HName.Text.Length)
            ' Slot 7 ends up in row 430.
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(center_loc, DigitalInputs.tbDI2HName.Text)

            ' Slot 8 holds the DI 2I name; its reset length is 20, so this yields 10.
            center_loc = (Aux_Inputs_Strings(8).ToString.Length) / 2
            ' The position is 0, so the DI 2I name begins at the start of the slot.
            center_loc = 10 - center_loc
            ' The DI 2I name's length decides how many leading spaces are dropped before
            ' insertion.
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(center_loc, DigitalInputs.tbDI2IName.Text.Length)
            ' Slot 8 is the last label taken from the DigitalInputs form and is copied to row 431.
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(center_loc, DigitalInputs.tbDI2IName.Text)

            'FUEL LEVEL DI FUNCTION STRING
            center_loc = (Aux_Inputs_Strings(9).ToString.Length) / 2
            ' From slot 9 onward the labels come from the InputSensorCalib form; slot 9's position
            ' is also 10 - 10 = 0.
            center_loc = 10 - center_loc
            ' The tbDIFName length is removed from the 20 spaces so that the insert below restores
            ' the fixed width.
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(center_loc, InputSensorCalib.tbDIFName.Text.Length)
            ' Slot 9 is written to row 432.
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(center_loc, InputSensorCalib.tbDIFName.Text)

            'H DI FUNCTION STRING
            center_loc = (Aux_Inputs_Strings(10).ToString.Length) / 2
            ' Slot 10 is built the same way, and the position is again 0.
            center_loc = 10 - center_loc
            ' The number of spaces removed matches the tbDIHName length; more than 20 characters
            ' throws and aborts the whole export.
            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).ToString.Remove(center_loc, InputSensorCalib.tbDIHName.Text.Length)
            ' Slot 10 lands in row 433.
            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).ToString.Insert(center_loc, InputSensorCalib.tbDIHName.Text)

            'OFU ENG TEMP DI STRING
            center_loc = (Aux_Inputs_Strings(11).ToString.Length) / 2
            ' Slot 11 holds the engine temperature DI label, and its insert position is 0.
            center_loc = 10 - center_loc
            ' Trimming by tbEngTempDIName's length keeps slot 11 at 20 characters after the
            ' insert.
            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).ToString.Remove(center_loc, InputSensorCalib.tbEngTempDIName.Text.Length)
            ' Slot 11 is copied to row 434.
            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).ToString.Insert(center_loc, InputSensorCalib.tbEngTempDIName.Text)

            'S1 DI FUNCTION STRING
            center_loc = (Aux_Inputs_Strings(12).ToString.Length) / 2
            ' Slot 12 takes the DIM label, and its position computes to 0.
            center_loc = 10 - center_loc
            ' The length of tbDIMName decides how much padding is cut; an empty box leaves the 20
            ' spaces untouched.
            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).ToString.Remove(center_loc, InputSensorCalib.tbDIMName.Text.Length)
            ' Slot 12 is stored in row 435.
            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).ToString.Insert(center_loc, InputSensorCalib.tbDIMName.Text)

            '--------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
            'S2 DI FUNCTION  (OIL PRESSURE AND S1 SENSOR INFUT)
            center_loc = (Aux_Inputs_Strings(13).ToString.Length) / 2
            ' Slot 13 is filled from tbDINName, again starting at position 0.
            center_loc = 10 - center_loc
            ' Removing tbDINName's length of spaces keeps this slot the same width as the others.
            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).ToString.Remove(center_loc, InputSensorCalib.tbDINName.Text.Length)
            ' Slot 13 is written to row 436.
            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).ToString.Insert(center_loc, InputSensorCalib.tbDINName.Text)
            '----------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------

            'LOP CUR DIO
            center_loc = (Aux_Inputs_Strings(14).ToString.Length) / 2
            ' Slot 14 receives the LOP current DIO label at position 0.
            center_loc = 10 - center_loc
            ' The spaces removed equal the tbDIOName length, limited to the slot's 20 characters.
            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).ToString.Remove(center_loc, InputSensorCalib.tbDIOName.Text.Length)
            ' Slot 14 is copied to row 437.
            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).ToString.Insert(center_loc, InputSensorCalib.tbDIOName.Text)

            'S4 DI
            center_loc = (Aux_Inputs_Strings(15).ToString.Length) / 2
            ' Slot 15 receives the S4 digital input name at position 0.
            center_loc = 10 - center_loc
            ' The cut is sized by tbS4DigitalInputName's length, so the slot returns to 20
            ' characters after the insert.
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).ToString.Remove(center_loc, InputSensorCalib.tbS4DigitalInputName.Text.Length)
            ' Slot 15 is stored in row 438.
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).ToString.Insert(center_loc, InputSensorCalib.tbS4DigitalInputName.Text)

            ' Slot 16, like the others, has length 20 after the reset, so the half-length is 10.
            center_loc = (Aux_Inputs_Strings(16).ToString.Length) / 2
            ' The position is 0, so the S2 auxiliary name is left-aligned.
            center_loc = 10 - center_loc
            ' The tbS2AuxName length decides how many spaces are removed before insertion.
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).ToString.Remove(center_loc, InputSensorCalib.tbS2AuxName.Text.Length)
            ' Slot 16 ends up in row 439.
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).ToString.Insert(center_loc, InputSensorCalib.tbS2AuxName.Text)

            'PROFILE NAME
            center_loc = (Aux_Inputs_Strings(17).ToString.Length) / 2
            ' Slot 17, the last slot, takes the profile identifier from frmModule rather than from
            ' a sensor form; its position is 0 as well.
            center_loc = 10 - center_loc
            ' A profile identifier longer than 20 characters cannot be removed from the padded
            ' slot, so it makes the export return False.
            Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).ToString.Remove(center_loc, frmModule.tbProfileId.Text.Length)
            ' Slot 17 is written to row 440, the last row this method fills.
            Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).ToString.Insert(center_loc, frmModule.tbProfileId.Text)

            'store string auxiliary data into dataset
            For y As UInt16 = UInt16.Parse(0) To UInt16.Parse(17)
                ' The offset y + 2 maps slot 0 to row 423 and slot 17 to row 440, so the labels
                ' follow the due-year row 421 with one row between. y is UInt16, but adding the
                ' Integer literal 2 produces Integer arithmetic, so the sum cannot overflow.
                ' Column 3 receives text here, whereas earlier rows receive numbers.
                frmMain.FileSavingDataSet.Tables(0).Rows(421 + (y + 2)).Item(3) = Aux_Inputs_Strings(y)
            Next
        Catch ex As Exception
            ' Any exception from the statements above ends here with no details kept: an empty
            ' selection, unparsable calibration text, an overflowing conversion or an over-long
            ' label. Rows written before the failing statement keep their new values and the rest
            ' keep their old ones. The dataset and Aux_Inputs_Strings can therefore be partly
            ' updated when False is returned.
            Return False
        End Try
        ' This is reached only after every parameter row and all 18 label rows have been written
        ' without an exception.
        Return True
    End Function
End Module
