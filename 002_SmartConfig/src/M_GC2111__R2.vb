Option Explicit On
Partial Module M_GC2111__R2
    ' Source and event texts of this model: the same list as its sibling revision.
    Friend EventLogArray_GC2111_R2() As String = CType(M_GC2111__R5.EventLogArray_GC2111_R5.Clone(), String())

    ''' <summary>
    ''' Stands for a row and parameter index in this model's functions; their neighbouring rows give it.
    ''' </summary>
    Friend Const NumberOfAuxiliaryStings As Integer = 18
    ''' <summary>
    ''' Copies every setting from the configuration forms into column 0 of ParameterArray_GC2111_R2,
    ''' then rebuilds the 18 fixed-width entries of Aux_Inputs_Strings. Numeric entries are
    ''' multiplied by the scale factor already held in column 5 of the same row. For example, a
    ''' column-5 factor of 10 turns an entered 12.5 into 125. Check boxes store their CheckState: 0
    ''' unchecked, 1 checked, 2 indeterminate. Combo boxes store their SelectedIndex. The function
    ''' returns True only when every field and every name has been written.
    ''' </summary>
    Function FinaliseConfiguration_GC2111_R2() As Boolean
        ' Any exception ends the whole routine with False. Causes include a combo with no
        ' selection (SelectedIndex -1 cannot become UInt16, and a Nothing SelectedItem fails on
        ' ToString), a product outside 0-65535 for UInt16 targets, unparsable calibration text, or
        ' a name longer than 20 characters. Nothing is rolled back, so fields written before the
        ' failure keep their new values.
        Try
            'Field 0 - Config ID ---------------------------------------------------------
            ParameterArray_GC2111_R2(0, 0) = 1
            'Field 1 - Mode at power on -------------------------------------------------------
            ParameterArray_GC2111_R2(1, 0) = CType(frmModule.cbPowerOnMode.SelectedIndex, UInt16)
            'Field 2 - Power-on lamp test -------------------------------------------------------
            ParameterArray_GC2111_R2(2, 0) = CType((frmModule.chPowerOnLampTest.CheckState), UInt16)
            'Field 3 - Deep Sleep Enable -------------------------------------------------------
            ParameterArray_GC2111_R2(3, 0) = CType((frmModule.chDeepSleepEn.CheckState), UInt16)
            'Field 4 - Display Contrast -------------------------------------------------------
            ParameterArray_GC2111_R2(4, 0) = CType((frmModule.udContrast.Value), Int16)
            'Field 5 - Power Save Mode -------------------------------------------------------
            ParameterArray_GC2111_R2(5, 0) = CType((frmModule.chPowerSaveMode.CheckState), UInt16)
            'Field 6 - Communication Mode -------------------------------------------------------
            ParameterArray_GC2111_R2(6, 0) = CType((frmModule.cbCommMode.SelectedIndex), UInt16)
            'Field 7 - GC2111 Slave Address -------------------------------------------------------
            ParameterArray_GC2111_R2(7, 0) = CType((frmModule.udMBSlave.Value), Int16)
            'Field 8 - GC2111 Baudrate -------------------------------------------------------
            ParameterArray_GC2111_R2(8, 0) = CType((frmModule.cbMBBaudrate.SelectedIndex), UInt16)
            'Field 9 - GC2111 Paritybit -------------------------------------------------------
            ParameterArray_GC2111_R2(9, 0) = CType((frmModule.cbParityBit.SelectedIndex), UInt16)
            'Field 10 - DI BTS Enable -------------------------------------------------------
            ParameterArray_GC2111_R2(10, 0) = CType((frmModule.chBtsEn.CheckState), UInt16)
            'Field 11 - DI BTS Threshold -------------------------------------------------------
            ParameterArray_GC2111_R2(11, 0) = CType((frmModule.udBtsTh.Value * ParameterArray_GC2111_R2(11, 5)), UInt16)
            'Field 12 - DI BTS Delay Time -------------------------------------------------------
            ParameterArray_GC2111_R2(12, 0) = CType((frmModule.udBtsDelay.Value * ParameterArray_GC2111_R2(12, 5)), UInt16)
            'Field 13 - Test DG Duration -------------------------------------------------------
            ParameterArray_GC2111_R2(13, 0) = CType((frmModule.udBtsDGDuratn.Value * ParameterArray_GC2111_R2(13, 5)), UInt16)
            'Field 14 - Cyclic DG Mode -------------------------------------------------------
            ParameterArray_GC2111_R2(14, 0) = CType((frmModule.cbCyclicDGMode.CheckState), UInt16)
            'Field 15 - OFF Duration -------------------------------------------------------
            ParameterArray_GC2111_R2(15, 0) = CType((frmModule.udCyclicDGModeOff.Value * ParameterArray_GC2111_R2(15, 5)), Int16)
            'Field 16 - ON Duration -------------------------------------------------------
            ParameterArray_GC2111_R2(16, 0) = CType((frmModule.udCyclicDGModeOn.Value * ParameterArray_GC2111_R2(16, 5)), Int16)
            'Field 17 - Aux Input DIA Digital input source -------------------------------------------------------
            ParameterArray_GC2111_R2(17, 0) = GetIntegerFromString((DigitalInputs.cbDIASource.SelectedItem.ToString), 26)
            'Field 18 - Aux Input DIA Polarity -------------------------------------------------------
            ParameterArray_GC2111_R2(NumberOfAuxiliaryStings, 0) = CType((DigitalInputs.cbDIAPolarity.SelectedIndex), UInt16)
            'Field 19 - Aux Input DIA Action -------------------------------------------------------
            ParameterArray_GC2111_R2(19, 0) = CType((DigitalInputs.cbDIAAction.SelectedIndex), UInt16)
            'Field 20 - Aux Input DIA Activation -------------------------------------------------------
            ParameterArray_GC2111_R2(20, 0) = CType((DigitalInputs.cbDIAActiv.SelectedIndex), UInt16)
            'Field 21 - Aux Input DIA Delay -------------------------------------------------------
            ParameterArray_GC2111_R2(21, 0) = CType((DigitalInputs.udDIADelay.Value * ParameterArray_GC2111_R2(21, 5)), UInt16)
            'Field 22 - Aux Input DIB Digital input source -------------------------------------------------------
            ParameterArray_GC2111_R2(22, 0) = GetIntegerFromString((DigitalInputs.cbDIBSource.SelectedItem.ToString), 26)
            'Field 23 - Aux Input DIB Polarity -------------------------------------------------------
            ParameterArray_GC2111_R2(23, 0) = CType((DigitalInputs.cbDIBPolarity.SelectedIndex), UInt16)
            'Field 24 - Aux Input DIB Action -------------------------------------------------------
            ParameterArray_GC2111_R2(24, 0) = CType((DigitalInputs.cbDIBAction.SelectedIndex), UInt16)
            'Field 25 - Aux Input DIB Activation -------------------------------------------------------
            ParameterArray_GC2111_R2(25, 0) = CType((DigitalInputs.cbDIBActiv.SelectedIndex), UInt16)
            'Field 26 - Aux Input DIB Delay -------------------------------------------------------
            ParameterArray_GC2111_R2(26, 0) = CType((DigitalInputs.udDIBDelay.Value * ParameterArray_GC2111_R2(26, 5)), UInt16)
            'Field 27 - Aux Input DIC Digital input source -------------------------------------------------------
            ParameterArray_GC2111_R2(27, 0) = GetIntegerFromString((DigitalInputs.cbDICSource.SelectedItem.ToString), 26)
            'Field 28 - Aux Input DIC Polarity -------------------------------------------------------
            ParameterArray_GC2111_R2(28, 0) = CType((DigitalInputs.cbDICPolarity.SelectedIndex), UInt16)
            'Field 29 - Aux Input DIC Action -------------------------------------------------------
            ParameterArray_GC2111_R2(29, 0) = CType((DigitalInputs.cbDICAction.SelectedIndex), UInt16)
            'Field 30 - Aux Input DIC Activation -------------------------------------------------------
            ParameterArray_GC2111_R2(30, 0) = CType((DigitalInputs.cbDICActiv.SelectedIndex), UInt16)
            'Field 31 - Aux Input DIC Delay -------------------------------------------------------
            ParameterArray_GC2111_R2(31, 0) = CType((DigitalInputs.udDICDelay.Value * ParameterArray_GC2111_R2(31, 5)), UInt16)
            'Field 32 - Aux Input DID Digital input source -------------------------------------------------------
            ParameterArray_GC2111_R2(32, 0) = GetIntegerFromString((DigitalInputs.cbDIDSource.SelectedItem.ToString), 26)
            'Field 33 - Aux Input DID Polarity -------------------------------------------------------
            ParameterArray_GC2111_R2(33, 0) = CType((DigitalInputs.cbDIDPolarity.SelectedIndex), UInt16)
            'Field 34 - Aux Input DID Action -------------------------------------------------------
            ParameterArray_GC2111_R2(34, 0) = CType((DigitalInputs.cbDIDAction.SelectedIndex), UInt16)
            'Field 35 - Aux Input DID Activation -------------------------------------------------------
            ParameterArray_GC2111_R2(35, 0) = CType((DigitalInputs.cbDIDActiv.SelectedIndex), UInt16)
            'Field 36 - Aux Input DID Delay -------------------------------------------------------
            ParameterArray_GC2111_R2(36, 0) = CType((DigitalInputs.udDIDDelay.Value * ParameterArray_GC2111_R2(36, 5)), UInt16)
            'Field 37 - Aux Input DIE Digital input source -------------------------------------------------------
            ParameterArray_GC2111_R2(37, 0) = GetIntegerFromString((DigitalInputs.cbDIESource.SelectedItem.ToString), 26)
            'Field 38 - Aux Input DIE Polarity -------------------------------------------------------
            ParameterArray_GC2111_R2(38, 0) = CType((DigitalInputs.cbDIEPolarity.SelectedIndex), UInt16)
            'Field 39 - Aux Input DIE Action -------------------------------------------------------
            ParameterArray_GC2111_R2(39, 0) = CType((DigitalInputs.cbDIEAction.SelectedIndex), UInt16)
            'Field 40 - Aux Input DIE Activation -------------------------------------------------------
            ParameterArray_GC2111_R2(40, 0) = CType((DigitalInputs.cbDIEActiv.SelectedIndex), UInt16)
            'Field 41 - Aux Input DIE Delay -------------------------------------------------------
            ParameterArray_GC2111_R2(41, 0) = CType((DigitalInputs.udDIEDelay.Value * ParameterArray_GC2111_R2(41, 5)), UInt16)
            'Field 42 - Aux Input DI2F Digital input source -------------------------------------------------------
            ParameterArray_GC2111_R2(42, 0) = GetIntegerFromString((DigitalInputs.cbDI2FSource.SelectedItem.ToString), 26)
            'Field 43 - Aux Input DI2F Polarity -------------------------------------------------------
            ParameterArray_GC2111_R2(43, 0) = CType((DigitalInputs.cbDI2FPolarity.SelectedIndex), UInt16)
            'Field 44 - Aux Input DI2F Action -------------------------------------------------------
            ParameterArray_GC2111_R2(44, 0) = CType((DigitalInputs.cbDI2FAction.SelectedIndex), UInt16)
            'Field 45 - Aux Input DI2F Activation -------------------------------------------------------
            ParameterArray_GC2111_R2(45, 0) = CType((DigitalInputs.cbDI2FActiv.SelectedIndex), UInt16)
            'Field 46 - Aux Input DI2F Delay -------------------------------------------------------
            ParameterArray_GC2111_R2(46, 0) = CType((DigitalInputs.udDI2FDelay.Value * ParameterArray_GC2111_R2(46, 5)), UInt16)
            'Field 47 - Aux Input DI2G Digital input source -------------------------------------------------------
            ParameterArray_GC2111_R2(47, 0) = GetIntegerFromString((DigitalInputs.cbDI2GSource.SelectedItem.ToString), 26)
            'Field 48 - Aux Input DI2G Polarity -------------------------------------------------------
            ParameterArray_GC2111_R2(48, 0) = CType((DigitalInputs.cbDI2GPolarity.SelectedIndex), UInt16)
            'Field 49 - Aux Input DI2G Task -------------------------------------------------------
            ParameterArray_GC2111_R2(49, 0) = CType((DigitalInputs.cbDI2GAction.SelectedIndex), UInt16)
            'Field 50 - Aux Input DI2G Activation -------------------------------------------------------
            ParameterArray_GC2111_R2(50, 0) = CType((DigitalInputs.cbDI2GActiv.SelectedIndex), UInt16)
            'Field 51 - Aux Input DI2G Delay -------------------------------------------------------
            ParameterArray_GC2111_R2(51, 0) = CType((DigitalInputs.udDI2GDelay.Value * ParameterArray_GC2111_R2(51, 5)), UInt16)
            'Field 52 - Aux Input DI2H Digital input source -------------------------------------------------------
            ParameterArray_GC2111_R2(52, 0) = GetIntegerFromString((DigitalInputs.cbDI2HSource.SelectedItem.ToString), 26)
            'Field 53 - Aux Input DI2H Polarity -------------------------------------------------------
            ParameterArray_GC2111_R2(53, 0) = CType((DigitalInputs.cbDI2HPolarity.SelectedIndex), UInt16)
            'Field 54 - Aux Input DI2H Action -------------------------------------------------------
            ParameterArray_GC2111_R2(54, 0) = CType((DigitalInputs.cbDI2HAction.SelectedIndex), UInt16)
            'Field 55 - Aux Input DI2H Activation -------------------------------------------------------
            ParameterArray_GC2111_R2(55, 0) = CType((DigitalInputs.cbDI2HActiv.SelectedIndex), UInt16)
            'Field 56 - Aux Input DI2H Delay -------------------------------------------------------
            ParameterArray_GC2111_R2(56, 0) = CType((DigitalInputs.udDI2HDelay.Value * ParameterArray_GC2111_R2(56, 5)), UInt16)
            'Field 57 - Aux Input DI2I Digital input source -------------------------------------------------------
            ParameterArray_GC2111_R2(57, 0) = GetIntegerFromString((DigitalInputs.cbDI2ISource.SelectedItem.ToString), 26)
            'Field 58 - Aux Input DI2I Polarity -------------------------------------------------------
            ParameterArray_GC2111_R2(58, 0) = CType((DigitalInputs.cbDI2IPolarity.SelectedIndex), UInt16)
            'Field 59 - Aux Input DI2I Action -------------------------------------------------------
            ParameterArray_GC2111_R2(59, 0) = CType((DigitalInputs.cbDI2IAction.SelectedIndex), UInt16)
            'Field 60 - Aux Input DI2I Activation -------------------------------------------------------
            ParameterArray_GC2111_R2(60, 0) = CType((DigitalInputs.cbDI2IActiv.SelectedIndex), UInt16)
            'Field 61 - Aux Input DI2I Delay -------------------------------------------------------
            ParameterArray_GC2111_R2(61, 0) = CType((DigitalInputs.udDI2IDelay.Value * ParameterArray_GC2111_R2(61, 5)), UInt16)
            'Field 63 - LOP Analog Resistive Digital Input Source -------------------------------------------------------
            ParameterArray_GC2111_R2(63, 0) = GetIntegerFromString((InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString), 26)
            'Field 64 - LOP Analog Resistive Digital Input Polarity -------------------------------------------------------
            ParameterArray_GC2111_R2(64, 0) = CType((InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex), UInt16)
            'Field 65 - LOP Analog Resistive Digital Input Action -------------------------------------------------------
            ParameterArray_GC2111_R2(65, 0) = CType((InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex), UInt16)
            'Field 66 - LOP Analog Resistive Digital Input Activation -------------------------------------------------------
            ParameterArray_GC2111_R2(66, 0) = CType((InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex), UInt16)
            'Field 67 - LOP Analog Resistive Digital Input Delay -------------------------------------------------------
            ParameterArray_GC2111_R2(67, 0) = CType((InputSensorCalib.udLOPResistiveDIDelay.Value * ParameterArray_GC2111_R2(67, 5)), UInt16)
            'Field 94 - Battery Digital Input Source -------------------------------------------------------
            ParameterArray_GC2111_R2(94, 0) = GetIntegerFromString((InputSensorCalib.cbDIHSource.SelectedItem.ToString), 26)
            'Field 95 - Battery Digital Input Polarity -------------------------------------------------------
            ParameterArray_GC2111_R2(95, 0) = CType((InputSensorCalib.cbDIHPolarity.SelectedIndex), UInt16)
            'Field 96 - Battery Digital Input Action -------------------------------------------------------
            ParameterArray_GC2111_R2(96, 0) = CType((InputSensorCalib.cbDIHAction.SelectedIndex), UInt16)
            'Field 97 - Battery Digital Input Activation -------------------------------------------------------
            ParameterArray_GC2111_R2(97, 0) = CType((InputSensorCalib.cbDIHActiv.SelectedIndex), UInt16)
            'Field 98 - Battery Digital Input Delay -------------------------------------------------------
            ParameterArray_GC2111_R2(98, 0) = CType((InputSensorCalib.udDIHDelay.Value * ParameterArray_GC2111_R2(98, 5)), UInt16)
            'Field 129 - HWT Digital input source -------------------------------------------------------
            ParameterArray_GC2111_R2(129, 0) = GetIntegerFromString((InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString), 26)
            'Field 130 - HWT Digital input polarity -------------------------------------------------------
            ParameterArray_GC2111_R2(130, 0) = CType((InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex), UInt16)
            'Field 131 - HWT Digital input action -------------------------------------------------------
            ParameterArray_GC2111_R2(131, 0) = CType((InputSensorCalib.cbEngineTempDIAction.SelectedIndex), UInt16)
            'Field 132 - HWT Digital input activation -------------------------------------------------------
            ParameterArray_GC2111_R2(132, 0) = CType((InputSensorCalib.cbEngineTempDIActivation.SelectedIndex), UInt16)
            'Field 133 - HWT Digital input delay -------------------------------------------------------
            ParameterArray_GC2111_R2(133, 0) = CType((InputSensorCalib.udEngineTempDIDelay.Value * ParameterArray_GC2111_R2(133, 5)), UInt16)
            'Field 158 - Shelter Digital Input Source -------------------------------------------------------
            ParameterArray_GC2111_R2(158, 0) = GetIntegerFromString((InputSensorCalib.cbDIMSource.SelectedItem.ToString), 26)
            'Field 159 - Shelter Digital Input Polarity -------------------------------------------------------
            ParameterArray_GC2111_R2(159, 0) = CType((InputSensorCalib.cbDIMPolarity.SelectedIndex), UInt16)
            'Field 160 - Shelter Digital Input Action -------------------------------------------------------
            ParameterArray_GC2111_R2(160, 0) = CType((InputSensorCalib.cbDIMAction.SelectedIndex), UInt16)
            'Field 161 - Shelter Digital Input Activation -------------------------------------------------------
            ParameterArray_GC2111_R2(161, 0) = CType((InputSensorCalib.cbDIMActiv.SelectedIndex), UInt16)
            'Field 162 - Shelter Digital Input Delay -------------------------------------------------------
            ParameterArray_GC2111_R2(162, 0) = CType((InputSensorCalib.udDIMDelay.Value * ParameterArray_GC2111_R2(162, 5)), UInt16)
            'Field 189 - S2 Digital input source -------------------------------------------------------
            ParameterArray_GC2111_R2(189, 0) = GetIntegerFromString((InputSensorCalib.cbDINSource.SelectedItem.ToString), 26)
            'Field 190 - S2 Digital input polarity -------------------------------------------------------
            ParameterArray_GC2111_R2(190, 0) = CType((InputSensorCalib.cbDINPolarity.SelectedIndex), UInt16)
            'Field 191 - S2 Digital input action -------------------------------------------------------
            ParameterArray_GC2111_R2(191, 0) = CType((InputSensorCalib.cbDINAction.SelectedIndex), UInt16)
            'Field 192 - S2 Digital input activation -------------------------------------------------------
            ParameterArray_GC2111_R2(192, 0) = CType((InputSensorCalib.cbDINActiv.SelectedIndex), UInt16)
            'Field 193 - S2 Digital input delay -------------------------------------------------------
            ParameterArray_GC2111_R2(193, 0) = CType((InputSensorCalib.udDINDelay.Value * ParameterArray_GC2111_R2(193, 5)), UInt16)
            'Field 62 - LOP Analog Resistive Engine Source -------------------------------------------------------
            ParameterArray_GC2111_R2(62, 0) = CType((InputSensorCalib.cbAnalogLOPResSource.SelectedIndex), UInt16)
            'Field 68 - LOP Analog Resistive Type Shutdown Enable -------------------------------------------------------
            ParameterArray_GC2111_R2(68, 0) = CType((InputSensorCalib.chLOPShutDownEnable.CheckState), UInt16)
            'Field 69 - LOP Analog Resistive Type Shutdown Threshold -------------------------------------------------------
            ParameterArray_GC2111_R2(69, 0) = CType((InputSensorCalib.udLOPShutDownThreshold.Value * ParameterArray_GC2111_R2(69, 5)), UInt16)
            'Field 70 - LOP Analog Resistive Type Level Warning Enable -------------------------------------------------------
            ParameterArray_GC2111_R2(70, 0) = CType((InputSensorCalib.chLOPLevelWarningEnable.CheckState), UInt16)
            'Field 71 - LOP Analog Resistive Type Level Warning Threshold -------------------------------------------------------
            ParameterArray_GC2111_R2(71, 0) = CType((InputSensorCalib.udLOPWarningThreshold.Value * ParameterArray_GC2111_R2(71, 5)), UInt16)
            'Field 72 - LOP Analog Resistive Type Oil Alarm -------------------------------------------------------
            ParameterArray_GC2111_R2(72, 0) = CType((InputSensorCalib.chOilAlarm.CheckState), UInt16)
            'Field 93 - Battery Analog Engine Source -------------------------------------------------------
            ParameterArray_GC2111_R2(93, 0) = CType((InputSensorCalib.cbAnalogFLSSource.SelectedIndex), UInt16)
            'Field 99 - FLS Analog Resistive Type Shutdown Enable -------------------------------------------------------
            ParameterArray_GC2111_R2(99, 0) = CType((InputSensorCalib.chFlsShutdownEnable.CheckState), UInt16)
            'Field 100 - FLS Analog Resistive Type Shutdown Threshold -------------------------------------------------------
            ParameterArray_GC2111_R2(100, 0) = CType((InputSensorCalib.udFuelShutThresh.Value * ParameterArray_GC2111_R2(100, 5)), UInt16)
            'Field 101 - FLS Analog Resistive Type Level Warning Enable -------------------------------------------------------
            ParameterArray_GC2111_R2(101, 0) = CType((InputSensorCalib.chFlsWarningEnable.CheckState), UInt16)
            'Field 102 - FLS Analog Resistive Type Level Warning Threshold -------------------------------------------------------
            ParameterArray_GC2111_R2(102, 0) = CType((InputSensorCalib.udFuelNotThresh.Value * ParameterArray_GC2111_R2(102, 5)), UInt16)
            'Field 103 - FLS Analog Resistive Type FLS Capacity -------------------------------------------------------
            ParameterArray_GC2111_R2(103, 0) = CType((InputSensorCalib.udFuelCap.Value * ParameterArray_GC2111_R2(103, 5)), UInt16)
            'Field 104 - FLS Analog Resistive Type Fuel Theft Alarm -------------------------------------------------------
            ParameterArray_GC2111_R2(104, 0) = CType((InputSensorCalib.chFuelTheftAlarm.CheckState), UInt16)
            'Field 105 - FLS Analog Resistive Type Fuel Theft Threshold -------------------------------------------------------
            ParameterArray_GC2111_R2(105, 0) = CType((InputSensorCalib.udFuelTheftTh.Value * ParameterArray_GC2111_R2(105, 5)), UInt16)
            'Field 106 - FLS Analog Resistive Type Fuel Consumption in one hour -------------------------------------------------------
            ParameterArray_GC2111_R2(106, 0) = CType((InputSensorCalib.udFuelConsumptn.Value * ParameterArray_GC2111_R2(106, 5)), UInt16)
            'Field 107 -------------------------------------------------------
            ParameterArray_GC2111_R2(107, 0) = 1
            'Field 128 - HWT Engine source -------------------------------------------------------
            ParameterArray_GC2111_R2(128, 0) = CType((InputSensorCalib.cbAnalogHwtSource.SelectedIndex), UInt16)
            'Field 134 - HWT Task of alarm -------------------------------------------------------
            ParameterArray_GC2111_R2(134, 0) = CType((InputSensorCalib.cbTempAction.SelectedIndex), UInt16)
            'Field 135 - HWT Temperature threshold -------------------------------------------------------
            ParameterArray_GC2111_R2(135, 0) = CType((InputSensorCalib.udTempThres.Value * ParameterArray_GC2111_R2(135, 5)), UInt16)
            'Field 136 - HWT Circuit fault warning alarm -------------------------------------------------------
            ParameterArray_GC2111_R2(136, 0) = CType((InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState), UInt16)
            'Field 157 - Shelter Sensor Selection -------------------------------------------------------
            ParameterArray_GC2111_R2(157, 0) = CType((InputSensorCalib.cbS1SensorSelection.SelectedIndex), UInt16)
            'Field 163 - Shelter Temperature High Threshold -------------------------------------------------------
            ParameterArray_GC2111_R2(163, 0) = CType((InputSensorCalib.udS1ShelterHighThreshold.Value * ParameterArray_GC2111_R2(163, 5)), UInt16)
            'Field 164 - Shelter Temperature Low Threshold -------------------------------------------------------
            ParameterArray_GC2111_R2(164, 0) = CType((InputSensorCalib.udS1ShelterLowThreshold.Value * ParameterArray_GC2111_R2(164, 5)), UInt16)
            'Field 165 - Shelter Monitoring Delay -------------------------------------------------------
            ParameterArray_GC2111_R2(165, 0) = CType((InputSensorCalib.udS1ShelterMonitoringDelay.Value * ParameterArray_GC2111_R2(165, 5)), UInt16)
            'Field 166 - Shelter DG Run Duration -------------------------------------------------------
            ParameterArray_GC2111_R2(166, 0) = CType((InputSensorCalib.udS1ShelterDGRunDuration.Value * ParameterArray_GC2111_R2(166, 5)), UInt16)
            'Field 167 - Shelter Notification -------------------------------------------------------
            ParameterArray_GC2111_R2(167, 0) = CType((InputSensorCalib.chS1ShelterNotification.CheckState), UInt16)
            'Field 188 - S2 Sensor Selection -------------------------------------------------------
            ParameterArray_GC2111_R2(188, 0) = CType((InputSensorCalib.cbS2SensorSelection.SelectedIndex), UInt16)
            'Field 194 - S2 Task of alarm -------------------------------------------------------
            ParameterArray_GC2111_R2(194, 0) = CType((InputSensorCalib.cbS2Action.SelectedIndex), UInt16)
            'Field 195 - S2 Aux analog threshold -------------------------------------------------------
            ParameterArray_GC2111_R2(195, 0) = CType((InputSensorCalib.udS2Threshold.Value * ParameterArray_GC2111_R2(195, 5)), UInt16)
            'Field 196 - S2 Threshold trigger type -------------------------------------------------------
            ParameterArray_GC2111_R2(196, 0) = CType((InputSensorCalib.cbS2ThresholdType.SelectedIndex), UInt16)
            'Field 197 - S2 CKT Alarm -------------------------------------------------------
            ParameterArray_GC2111_R2(197, 0) = CType((InputSensorCalib.chS2CktAlarm.CheckState), UInt16)
            'Field 218 - Sensor Selection-------------------------------------------------------
            ParameterArray_GC2111_R2(218, 0) = CType((InputSensorCalib.cbLOPCurrSelectn.SelectedIndex), UInt16)
            'Field 219 - Source of the Signal------------------------------------------------------
            ParameterArray_GC2111_R2(219, 0) = GetIntegerFromString((InputSensorCalib.cbDIOSource.SelectedItem.ToString), 26)
            'Field 220 - Polarity------------------------------------------------------
            ParameterArray_GC2111_R2(220, 0) = CType((InputSensorCalib.cbDIOPolarity.SelectedIndex), UInt16)
            'Field 221 - Action Type------------------------------------------------------
            ParameterArray_GC2111_R2(221, 0) = CType((InputSensorCalib.cbDIOAction.SelectedIndex), UInt16)
            'Field 222 - Activation------------------------------------------------------
            ParameterArray_GC2111_R2(222, 0) = CType((InputSensorCalib.cbDIOActivation.SelectedIndex), UInt16)
            'Field 223 - Delay Timer------------------------------------------------------
            ParameterArray_GC2111_R2(223, 0) = CType((InputSensorCalib.udDIODelay.Value * ParameterArray_GC2111_R2(223, 5)), UInt16)
            'Field 224 - Digital Input Type Reset selection------------------------------------------------------
            ParameterArray_GC2111_R2(224, 0) = CType((InputSensorCalib.cbS4SensorSelection.SelectedIndex), UInt16)
            'Field 225 - Digital Input Type Reset Source------------------------------------------------------
            ParameterArray_GC2111_R2(225, 0) = GetIntegerFromString((InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString), 26)
            'Field 226 - Digital Input Type Reset Polarity------------------------------------------------------
            ParameterArray_GC2111_R2(226, 0) = CType((InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex), UInt16)
            'Field 227 - Digital Input Type Reset Action------------------------------------------------------
            ParameterArray_GC2111_R2(227, 0) = CType((InputSensorCalib.cbS4DigitalInputAction.SelectedIndex), UInt16)
            'Field 228 - Digital Input Type Reset Activation------------------------------------------------------
            ParameterArray_GC2111_R2(228, 0) = CType((InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex), UInt16)
            'Field 229 - Digital Input Type Reset Delay------------------------------------------------------
            ParameterArray_GC2111_R2(229, 0) = CType((InputSensorCalib.udS4DigitalInputDelay.Value * ParameterArray_GC2111_R2(229, 5)), UInt16)
            ' Loop counter for clearing the 18 name slots. Its type only has to cover 0 to 17.
            Dim IPAuxStr As UInt16
            ' Start column for each name inside its 20-character slot. Integer division is not
            ' used, so the Double from "/" is converted on assignment.
            Dim StartPosition As Integer
            'Sensor tables: LOP fields 73 - 92, FLS fields 108 - 127, HWT fields 137 - 156, Shelter fields 168 - 187, S2 fields 198 - 217 ----------
            For SensorPoint As Integer = 0 To 9
                ' Each sensor table stores ten x/y pairs interleaved. x sits at base + 2*point and
                ' y at the next field. For example, point 3 of the LOP table writes fields 79 and
                ' 80, and point 9 writes 91 and 92. Integer.Parse throws on empty or non-numeric
                ' text, which makes the function return False.
                ParameterArray_GC2111_R2(73 + 2 * SensorPoint, 0) = CType(Integer.Parse(InputSensorCalib.tbLOPx(SensorPoint).Text), UInt16)
                ' Every LOP y value is scaled by the column-5 factor of row 74, the first y field,
                ' not by its own row. Point 4 writes field 82 but still uses row 74's factor.
                ' Double.Parse follows the current culture, so the decimal separator typed must
                ' match the Windows regional setting.
                ParameterArray_GC2111_R2(74 + 2 * SensorPoint, 0) = CType(Double.Parse(InputSensorCalib.tbLOPy(SensorPoint).Text) * ParameterArray_GC2111_R2(74, 5), UInt16)
                ' FLS x values land on the even fields 108, 110, ... 126. The table ends at 127,
                ' just before field 128, the HWT engine source.
                ParameterArray_GC2111_R2(108 + 2 * SensorPoint, 0) = CType(Integer.Parse(InputSensorCalib.tbFLSx(SensorPoint).Text), UInt16)
                ' FLS y values go to the odd fields 109 to 127, and all ten use row 109's scale
                ' factor.
                ParameterArray_GC2111_R2(109 + 2 * SensorPoint, 0) = CType(Double.Parse(InputSensorCalib.tbFLSy(SensorPoint).Text) * ParameterArray_GC2111_R2(109, 5), UInt16)
                ' HWT x values occupy 137, 139, ... 155. The HWT pairs begin right after field
                ' 136, the circuit-fault setting.
                ParameterArray_GC2111_R2(137 + 2 * SensorPoint, 0) = CType(Integer.Parse(InputSensorCalib.tbETx(SensorPoint).Text), UInt16)
                ' Temperature y values get a fixed offset of 273 instead of a column-5 scale and
                ' are stored as Int16. An entry of -40 becomes 233. 25.5 becomes 298.5, which the
                ' conversion rounds to the even value 298.
                ParameterArray_GC2111_R2(138 + 2 * SensorPoint, 0) = CType(Double.Parse(InputSensorCalib.tbETy(SensorPoint).Text) + 273, Int16)
                ' Shelter x values occupy 168, 170, ... 186, between field 167 (notification) and
                ' field 188 (S2 sensor selection).
                ParameterArray_GC2111_R2(168 + 2 * SensorPoint, 0) = CType(Integer.Parse(InputSensorCalib.tbS1x(SensorPoint).Text), UInt16)
                ' Shelter y uses the same +273 offset and Int16 target as the HWT table. Values
                ' that end up below -32768 or above 32767 throw and return False.
                ParameterArray_GC2111_R2(169 + 2 * SensorPoint, 0) = CType(Double.Parse(InputSensorCalib.tbS1y(SensorPoint).Text) + 273, Int16)
                ' S2 x values occupy 198, 200, ... 216. The table stops before field 218, the LOP
                ' current sensor selection.
                ParameterArray_GC2111_R2(198 + 2 * SensorPoint, 0) = CType(Integer.Parse(InputSensorCalib.tbS2x(SensorPoint).Text), UInt16)
                ' S2 y values are scaled by row 199's factor and stored as Int16 rather than
                ' UInt16. A negative product is therefore kept instead of throwing, within -32768
                ' to 32767.
                ParameterArray_GC2111_R2(199 + 2 * SensorPoint, 0) = CType(Double.Parse(InputSensorCalib.tbS2y(SensorPoint).Text) * ParameterArray_GC2111_R2(199, 5), Int16)
            Next
            'Field 230 - DOA Source ------------------------------------------------------
            ParameterArray_GC2111_R2(230, 0) = GetIntegerFromString((frmOutputs.cbDOASource.SelectedItem.ToString), 122)
            'Field 231 - DOA Polarity ------------------------------------------------------
            ParameterArray_GC2111_R2(231, 0) = GetIntegerFromString((frmOutputs.cbDOAPol.SelectedItem.ToString), 167)
            'Field 232 - DOB Source ------------------------------------------------------
            ParameterArray_GC2111_R2(232, 0) = GetIntegerFromString((frmOutputs.cbDOBSource.SelectedItem.ToString), 122)
            'Field 233 - DOB Polarity ------------------------------------------------------
            ParameterArray_GC2111_R2(233, 0) = GetIntegerFromString((frmOutputs.cbDOBPol.SelectedItem.ToString), 167)
            'Field 234 - DOC Source ------------------------------------------------------
            ParameterArray_GC2111_R2(234, 0) = GetIntegerFromString((frmOutputs.cbDOCSource.SelectedItem.ToString), 122)
            'Field 235 - DOC Polarity ------------------------------------------------------
            ParameterArray_GC2111_R2(235, 0) = GetIntegerFromString((frmOutputs.cbDOCPol.SelectedItem.ToString), 167)
            'Field 236 - DOD Source ------------------------------------------------------
            ParameterArray_GC2111_R2(236, 0) = GetIntegerFromString((frmOutputs.cbDODSource.SelectedItem.ToString), 122)
            'Field 237 - DOD Polarity ------------------------------------------------------
            ParameterArray_GC2111_R2(237, 0) = GetIntegerFromString((frmOutputs.cbDODPol.SelectedItem.ToString), 167)
            'Field 238 - DOE Source ------------------------------------------------------
            ParameterArray_GC2111_R2(238, 0) = GetIntegerFromString((frmOutputs.cbDOESource.SelectedItem.ToString), 122)
            'Field 239 - DOE Polarity ------------------------------------------------------
            ParameterArray_GC2111_R2(239, 0) = GetIntegerFromString((frmOutputs.cbDOEPol.SelectedItem.ToString), 167)
            'Field 240 - DOF Source ------------------------------------------------------
            ParameterArray_GC2111_R2(240, 0) = GetIntegerFromString((frmOutputs.cbDOFSource.SelectedItem.ToString), 122)
            'Field 241 - DOF Polarity ------------------------------------------------------
            ParameterArray_GC2111_R2(241, 0) = GetIntegerFromString((frmOutputs.cbDOFPol.SelectedItem.ToString), 167)
            'Field 242 - DOG Source ------------------------------------------------------
            ParameterArray_GC2111_R2(242, 0) = GetIntegerFromString((frmOutputs.cbDOGSource.SelectedItem.ToString), 122)
            'Field 243 - DOG Polarity ------------------------------------------------------
            ParameterArray_GC2111_R2(243, 0) = GetIntegerFromString((frmOutputs.cbDOGPol.SelectedItem.ToString), 167)
            'Field 244 - DOPfcA Source ------------------------------------------------------
            ParameterArray_GC2111_R2(244, 0) = GetIntegerFromString((frmOutputs.cbDOPfcASource.SelectedItem.ToString), 122)
            'Field 245 - DOPfcA Polarity ------------------------------------------------------
            ParameterArray_GC2111_R2(245, 0) = GetIntegerFromString((frmOutputs.cbDOPfcAPol.SelectedItem.ToString), 167)
            'Field 246 - DOPfcB Source ------------------------------------------------------
            ParameterArray_GC2111_R2(246, 0) = GetIntegerFromString((frmOutputs.cbDOPfcBSource.SelectedItem.ToString), 122)
            'Field 247 - DOPfcB Polarity ------------------------------------------------------
            ParameterArray_GC2111_R2(247, 0) = GetIntegerFromString((frmOutputs.cbDOPfcBPol.SelectedItem.ToString), 167)
            'Field 248 - Crank Time -------------------------------------------------------
            ParameterArray_GC2111_R2(248, 0) = CType((frmTimers.udCrankTime.Value * ParameterArray_GC2111_R2(248, 5)), UInt16)
            'Field 249 - Crank Rest -------------------------------------------------------
            ParameterArray_GC2111_R2(249, 0) = CType((frmTimers.udCrankRest.Value * ParameterArray_GC2111_R2(249, 5)), UInt16)
            'Field 250 - Man Start Delay  -------------------------------------------------------
            ParameterArray_GC2111_R2(250, 0) = CType((frmTimers.udManStartDelay.Value * ParameterArray_GC2111_R2(250, 5)), UInt16)
            'Field 251 - Auto Start Delay-------------------------------------------------------
            ParameterArray_GC2111_R2(251, 0) = CType((frmTimers.udAutoStartDelay.Value * ParameterArray_GC2111_R2(251, 5)), UInt16)
            'Field 252 - MON on Time -------------------------------------------------------
            ParameterArray_GC2111_R2(252, 0) = CType((frmTimers.udMonOn.Value * ParameterArray_GC2111_R2(252, 5)), UInt16)
            'Field 253 - Mains Transfer Timeout -------------------------------------------------------
            ParameterArray_GC2111_R2(253, 0) = CType((frmTimers.udMainsTrans.Value * ParameterArray_GC2111_R2(253, 5)), UInt16)
            'Field 254 - Generator Transfer Timeout -------------------------------------------------------
            ParameterArray_GC2111_R2(254, 0) = CType((frmTimers.udGenTrans.Value * ParameterArray_GC2111_R2(254, 5)), UInt16)
            'Field 255 - Warm Up Delay -------------------------------------------------------
            ParameterArray_GC2111_R2(255, 0) = CType((frmTimers.udWarmUpDelay.Value * ParameterArray_GC2111_R2(255, 5)), UInt16)
            'Field 256 - Return Delay -------------------------------------------------------
            ParameterArray_GC2111_R2(256, 0) = CType((frmTimers.udReturnDelay.Value * ParameterArray_GC2111_R2(256, 5)), UInt16)
            'Field 257 - Cooling Timeout -------------------------------------------------------
            ParameterArray_GC2111_R2(257, 0) = CType((frmTimers.udCoolTime.Value * ParameterArray_GC2111_R2(257, 5)), UInt16)
            'Field 258 - Fail to Stop Timeout-------------------------------------------------------
            ParameterArray_GC2111_R2(258, 0) = CType((frmTimers.udFailStop.Value * ParameterArray_GC2111_R2(258, 5)), UInt16)
            'Field 259 - Stop Solenoid Timeout -------------------------------------------------------
            ParameterArray_GC2111_R2(259, 0) = CType((frmTimers.udStopSol.Value * ParameterArray_GC2111_R2(259, 5)), UInt16)
            'Field 260 - Transfer Time -------------------------------------------------------
            ParameterArray_GC2111_R2(260, 0) = CType((frmTimers.udTransTime.Value * ParameterArray_GC2111_R2(260, 5)), UInt16)
            'Field 261 - Power Save Timer -------------------------------------------------------
            ParameterArray_GC2111_R2(261, 0) = CType((frmTimers.udPowerSave.Value * ParameterArray_GC2111_R2(261, 5)), UInt16)
            'Field 262 - Page Display Timer -------------------------------------------------------
            ParameterArray_GC2111_R2(262, 0) = CType((frmTimers.udPageDisplay.Value * ParameterArray_GC2111_R2(262, 5)), UInt16)
            'Field 263 - Deep Sleepe Timer -------------------------------------------------------
            ParameterArray_GC2111_R2(263, 0) = CType((frmTimers.udDeepSleep.Value * ParameterArray_GC2111_R2(263, 5)), UInt16)
            'Field 264 - Audible Alarm Time  -------------------------------------------------------
            ParameterArray_GC2111_R2(264, 0) = CType((frmTimers.udAudAlarm.Value * ParameterArray_GC2111_R2(264, 5)), UInt16)
            'Field 265 - Test Mode Timer -------------------------------------------------------
            ParameterArray_GC2111_R2(265, 0) = CType((frmTimers.udTestMode.Value * ParameterArray_GC2111_R2(265, 5)), UInt16)
            'Field 266 - Alternator Fit -------------------------------------------------------
            If (frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False) Then
                ' Yes is written only when Yes is checked and No is not. If both or neither are
                ' checked, neither branch runs and field 266 keeps whatever it held before this
                ' call.
                ParameterArray_GC2111_R2(266, 0) = CType(1, UInt16)
            ElseIf (frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False) Then
                ' The mirror case: No is written only when No alone is checked.
                ParameterArray_GC2111_R2(266, 0) = CType(0, UInt16)
            End If
            'Field 267 - No of Poles -------------------------------------------------------
            ParameterArray_GC2111_R2(267, 0) = CType((frmGenerator.cbPoles.SelectedIndex), UInt16)
            'Field 268 - AC System -------------------------------------------------------
            ParameterArray_GC2111_R2(268, 0) = CType((frmGenerator.cbACSys.SelectedIndex), UInt16)
            'Field 269 - Load Voltage -------------------------------------------------------
            ParameterArray_GC2111_R2(269, 0) = CType((frmGenerator.udLoadVolt.Value * ParameterArray_GC2111_R2(269, 5)), UInt16)
            'Field 270 - Load Frequency -------------------------------------------------------
            ParameterArray_GC2111_R2(270, 0) = CType((frmGenerator.udLoadFreq.Value * ParameterArray_GC2111_R2(270, 5)), UInt16)
            'Field 271 - Phase Rotation Detection -------------------------------------------------------
            ParameterArray_GC2111_R2(271, 0) = CType((frmGenerator.chAltPhRevDetection.CheckState), UInt16)
            'Field 272 - Phase Rotation ACTION -------------------------------------------------------
            ParameterArray_GC2111_R2(272, 0) = CType((frmGenerator.cbDGPhaseRotAct.SelectedIndex), UInt16)
            'Field 273 - Auto Load Transfer -------------------------------------------------------
            ParameterArray_GC2111_R2(273, 0) = CType((frmGenerator.cbLMAutoLoadTfr.CheckState), UInt16)
            'Field 274 - Voltage & Frequency Unbalance Detection -------------------------------------------------------
            ParameterArray_GC2111_R2(274, 0) = CType((frmGenerator.chAltWaveDetection.CheckState), UInt16)
            'Field 275 - Under Voltage Shutdown -------------------------------------------------------
            ParameterArray_GC2111_R2(275, 0) = CType((frmGenerator.chUVShut.CheckState), UInt16)
            'Field 276 - Under Voltage Shutdown Threshold -------------------------------------------------------
            ParameterArray_GC2111_R2(276, 0) = CType((frmGenerator.udUVShutTh.Value * ParameterArray_GC2111_R2(276, 5)), UInt16)
            'Field 277 - Under Voltage Warning -------------------------------------------------------
            ParameterArray_GC2111_R2(277, 0) = CType((frmGenerator.chUVWar.CheckState), UInt16)
            'Field 278 - Under Voltage Warning Threshold -------------------------------------------------------
            ParameterArray_GC2111_R2(278, 0) = CType((frmGenerator.udUVWarTh.Value * ParameterArray_GC2111_R2(278, 5)), UInt16)
            'Field 279 - Over Voltage Shutdown -------------------------------------------------------
            ParameterArray_GC2111_R2(279, 0) = CType((frmGenerator.chOVShut.CheckState), UInt16)
            'Field 280 - Over Voltage Shutdown Threshold -------------------------------------------------------
            ParameterArray_GC2111_R2(280, 0) = CType((frmGenerator.udOVShutTh.Value * ParameterArray_GC2111_R2(280, 5)), UInt16)
            'Field 281 - Over Voltage Warning -------------------------------------------------------
            ParameterArray_GC2111_R2(281, 0) = CType((frmGenerator.chOVWar.CheckState), UInt16)
            'Field 282 - Over Voltage Warning Threshold -------------------------------------------------------
            ParameterArray_GC2111_R2(282, 0) = CType((frmGenerator.udOVWarTh.Value * ParameterArray_GC2111_R2(282, 5)), UInt16)
            'Field 283 - Under Frequency Shutdown -------------------------------------------------------
            ParameterArray_GC2111_R2(283, 0) = CType((frmGenerator.chUFShut.CheckState), UInt16)
            'Field 284 - Under Frequency Shutdown Threshold -------------------------------------------------------
            ParameterArray_GC2111_R2(284, 0) = CType((frmGenerator.udUFShutTh.Value * ParameterArray_GC2111_R2(284, 5)), UInt16)
            'Field 285 - Under Frequency Warning -------------------------------------------------------
            ParameterArray_GC2111_R2(285, 0) = CType((frmGenerator.chUFWar.CheckState), UInt16)
            'Field 286 - Under Frequency Warning Threshold -------------------------------------------------------
            ParameterArray_GC2111_R2(286, 0) = CType((frmGenerator.udUFWarTh.Value * ParameterArray_GC2111_R2(286, 5)), UInt16)
            'Field 287 - Over Frequency Shutdown -------------------------------------------------------
            ParameterArray_GC2111_R2(287, 0) = CType((frmGenerator.chOFShut.CheckState), UInt16)
            'Field 288 - Over Frequency Shutdown Threshold -------------------------------------------------------
            ParameterArray_GC2111_R2(288, 0) = CType((frmGenerator.udOFShutTh.Value * ParameterArray_GC2111_R2(288, 5)), UInt16)
            'Field 289 - Over Frequency Warning -------------------------------------------------------
            ParameterArray_GC2111_R2(289, 0) = CType((frmGenerator.chOFWar.CheckState), UInt16)
            'Field 290 - Over Frequency Warning Threshold -------------------------------------------------------
            ParameterArray_GC2111_R2(290, 0) = CType((frmGenerator.udOFWarTh.Value * ParameterArray_GC2111_R2(290, 5)), UInt16)
            'Field 291 - Current Transformer Primary -------------------------------------------------------
            ParameterArray_GC2111_R2(291, 0) = CType((frmGenerator.udCTPri.Value * ParameterArray_GC2111_R2(291, 5)), UInt16)
            'Field 292 - Overload Protection Action -------------------------------------------------------
            ParameterArray_GC2111_R2(292, 0) = CType((frmGenerator.cbOCAction.SelectedIndex), UInt16)
            'Field 293 - Overcurrent Threshold -------------------------------------------------------
            ParameterArray_GC2111_R2(293, 0) = CType((frmGenerator.udOCTh.Value * ParameterArray_GC2111_R2(293, 5)), UInt16)
            'Field 294 - Overcurrent Delay -------------------------------------------------------
            ParameterArray_GC2111_R2(294, 0) = CType((frmGenerator.udOCDelay.Value * ParameterArray_GC2111_R2(294, 5)), UInt16)
            'Field 295 - Current Transformer Location -------------------------------------------------------
            ParameterArray_GC2111_R2(295, 0) = CType((frmGenerator.cbCTLocation.SelectedIndex), UInt16)
            'Field 296 - Fan Current monitoring Enable -------------------------------------------------------
            ParameterArray_GC2111_R2(296, 0) = CType((frmGenerator.chFanCurrMonEnable.CheckState), UInt16)
            'Field 297 - Fan Current Monitoring CT Ratio -------------------------------------------------------
            ParameterArray_GC2111_R2(297, 0) = CType((frmGenerator.udFanCtRatio.Value * ParameterArray_GC2111_R2(297, 5)), UInt16)
            'Field 299 - Fan High Current Action -------------------------------------------------------
            ParameterArray_GC2111_R2(299, 0) = CType((frmGenerator.cbFanHighAction.SelectedIndex), UInt16)
            'Field 298 - Over Current Fan High Threshold -------------------------------------------------------
            ParameterArray_GC2111_R2(298, 0) = CType((frmGenerator.udFanHighThreshold.Value * ParameterArray_GC2111_R2(298, 5)), UInt16)
            'Field 301 - Fan Low Current Action -------------------------------------------------------
            ParameterArray_GC2111_R2(301, 0) = CType((frmGenerator.cbFanLowAction.SelectedIndex), UInt16)
            'Field 300 - Over Current Fan Low Threshold -------------------------------------------------------
            ParameterArray_GC2111_R2(300, 0) = CType((frmGenerator.udFanLowThreshold.Value * ParameterArray_GC2111_R2(300, 5)), UInt16)
            'Field 302 - Fan Current Delay -------------------------------------------------------
            ParameterArray_GC2111_R2(302, 0) = CType((frmGenerator.udFanCurrDelay.Value * ParameterArray_GC2111_R2(302, 5)), UInt16)
            'Field 303 - Gen Rate -------------------------------------------------------
            ParameterArray_GC2111_R2(303, 0) = CType((frmGenerator.udGenRate.Value * ParameterArray_GC2111_R2(303, 5)), UInt16)
            'Field 304 - OL Protection Action -------------------------------------------------------
            ParameterArray_GC2111_R2(304, 0) = CType((frmGenerator.cbOLAction.SelectedIndex), UInt16)
            'Field 305 - Load Monitoring Threshold -------------------------------------------------------
            ParameterArray_GC2111_R2(305, 0) = CType((frmGenerator.udLoadMonTh.Value * ParameterArray_GC2111_R2(305, 5)), UInt16)
            'Field 306 - Overload Protection Delay -------------------------------------------------------
            ParameterArray_GC2111_R2(306, 0) = CType((frmGenerator.udOLDelay.Value * ParameterArray_GC2111_R2(306, 5)), UInt16)
            'Field 307 - Load Unbalance Action 1 -------------------------------------------------------
            ParameterArray_GC2111_R2(307, 0) = CType((frmGenerator.cbLoadUnbalAction1.SelectedIndex), UInt16)
            'Field 308 - Load Unbalance Threshold 1 -------------------------------------------------------
            ParameterArray_GC2111_R2(308, 0) = CType((frmGenerator.udLoadUnbalTh1.Value * ParameterArray_GC2111_R2(308, 5)), UInt16)
            'Field 309 - Load Unbalance Delay 1 -------------------------------------------------------
            ParameterArray_GC2111_R2(309, 0) = CType((frmGenerator.udLoadUnbalDelay1.Value * ParameterArray_GC2111_R2(309, 5)), UInt16)
            'Field 310 - Mains Monitoring Enable -------------------------------------------------------
            ParameterArray_GC2111_R2(310, 0) = CType((frmMains.chMainsMonEn.CheckState), UInt16)
            'Field 311 - Main System -------------------------------------------------------
            ParameterArray_GC2111_R2(311, 0) = CType((frmMains.cbMainsSys11.SelectedIndex), UInt16)
            'Field 312 - Phase Rotation Detection -------------------------------------------------------
            ParameterArray_GC2111_R2(312, 0) = CType((frmMains.cbMainsPhRevDetection.CheckState), UInt16)
            'Field 313 - Phase Rotation Action -------------------------------------------------------
            ParameterArray_GC2111_R2(313, 0) = CType((frmMains.cbMainsPhaseRotAct.SelectedIndex), UInt16)
            'Field 314 - UV Protection Enable -------------------------------------------------------
            ParameterArray_GC2111_R2(314, 0) = CType((frmMains.chUVEnable.CheckState), UInt16)
            'Field 315 - UV Trip -------------------------------------------------------
            ParameterArray_GC2111_R2(315, 0) = CType((frmMains.udUVTrip.Value * ParameterArray_GC2111_R2(316, 5)), UInt16)
            'Field 316 - UV Return -------------------------------------------------------
            ParameterArray_GC2111_R2(316, 0) = CType((frmMains.udUVReturn.Value * ParameterArray_GC2111_R2(315, 5)), UInt16)
            'Field 317 - OV Protection Enable -------------------------------------------------------
            ParameterArray_GC2111_R2(317, 0) = CType((frmMains.chOVEnable.CheckState), UInt16)
            'Field 318 - OV Trip -------------------------------------------------------
            ParameterArray_GC2111_R2(318, 0) = CType((frmMains.udOVTrip.Value * ParameterArray_GC2111_R2(319, 5)), UInt16)
            'Field 319 - OV Return -------------------------------------------------------
            ParameterArray_GC2111_R2(319, 0) = CType((frmMains.udOVReturn.Value * ParameterArray_GC2111_R2(318, 5)), UInt16)
            'Field 320 - UF Protection Enable -------------------------------------------------------
            ParameterArray_GC2111_R2(320, 0) = CType((frmMains.chUFEnable.CheckState), UInt16)
            'Field 321 - UF Trip -------------------------------------------------------
            ParameterArray_GC2111_R2(321, 0) = CType((frmMains.udUFTrip.Value * ParameterArray_GC2111_R2(322, 5)), UInt16)
            'Field 322 - UF Return -------------------------------------------------------
            ParameterArray_GC2111_R2(322, 0) = CType((frmMains.udUFReturn.Value * ParameterArray_GC2111_R2(321, 5)), UInt16)
            'Field 323 - OF Protection Enable -------------------------------------------------------
            ParameterArray_GC2111_R2(323, 0) = CType((frmMains.chOFEnable.CheckState), UInt16)
            'Field 324 - OF Trip -------------------------------------------------------
            ParameterArray_GC2111_R2(324, 0) = CType((frmMains.udOFTrip.Value * ParameterArray_GC2111_R2(325, 5)), UInt16)
            'Field 325 - OF Return -------------------------------------------------------
            ParameterArray_GC2111_R2(325, 0) = CType((frmMains.udOFReturn.Value * ParameterArray_GC2111_R2(324, 5)), UInt16)
            'Field 326 - Start Attempt (Auto Start Attempt) -------------------------------------------------------
            ParameterArray_GC2111_R2(326, 0) = CType((frmEngine.udStartAttempts.Value * ParameterArray_GC2111_R2(326, 5)), UInt16)
            'Field 327 - Disable Screen Alarm after Achieving Oil Pressure Threshold -------------------------------------------------------
            ParameterArray_GC2111_R2(327, 0) = CType((frmEngine.chDisOil.CheckState), UInt16)
            'Field 328 - Disable Screen Oil Pressure Threshold -------------------------------------------------------
            ParameterArray_GC2111_R2(328, 0) = CType((frmEngine.udDisOilTh.Value * ParameterArray_GC2111_R2(328, 5)), UInt16)
            'Field 329 - Pressure Monitoring from Start Switch Close (chPresMonStartSwitch) -------------------------------------------------------
            ParameterArray_GC2111_R2(329, 0) = CType((frmEngine.chPresMonStartSwitch.CheckState), UInt16)
            'Field 330 - Pressure Monitoring from Crank Sensing -------------------------------------------------------
            ParameterArray_GC2111_R2(330, 0) = CType((frmEngine.chPresMonStartSensor.CheckState), UInt16)
            'Field 331 - Disable Screen Alarm after Achieving Oil Pressure from Switch -------------------------------------------------------
            ParameterArray_GC2111_R2(331, 0) = CType((frmEngine.chDisOilSwitch.CheckState), UInt16)
            'Field 332 - Pressure Monitoring from Start Switch Close (udPresTranTime) -------------------------------------------------------
            ParameterArray_GC2111_R2(332, 0) = CType((frmEngine.udPresTranTime.Value * ParameterArray_GC2111_R2(332, 5)), UInt16)
            'Field 333 - Disable Screen Freq Threshold -------------------------------------------------------
            ParameterArray_GC2111_R2(333, 0) = CType((frmEngine.udDisFreq.Value * ParameterArray_GC2111_R2(333, 5)), UInt16)
            'Field 334 - Disable Screen Speed Threshold -------------------------------------------------------
            ParameterArray_GC2111_R2(334, 0) = CType((frmEngine.udDisSpeed.Value * ParameterArray_GC2111_R2(334, 5)), UInt16)
            'Field 335 - Charge Alternator Voltage Alarm enable -------------------------------------------------------
            ParameterArray_GC2111_R2(335, 0) = CType((frmEngine.cbChrgAltVolten.CheckState), UInt16)
            'Field 336 - Charge Alternator Voltage Alarm Threshold -------------------------------------------------------
            ParameterArray_GC2111_R2(336, 0) = CType((frmEngine.udChrgAltVoltThresh.Value * ParameterArray_GC2111_R2(336, 5)), UInt16)
            'Field 337 - Source of Engine Speed (RPM) -------------------------------------------------------
            ParameterArray_GC2111_R2(337, 0) = CType((frmEngine.cbEngineSpeed.SelectedIndex), UInt16)
            'Field 338 - No of Teeth (on the Fly Wheel) -------------------------------------------------------
            ParameterArray_GC2111_R2(338, 0) = CType((frmEngine.udTeeth.Value * ParameterArray_GC2111_R2(338, 5)), UInt16)
            'Field 339 - Under Speed Shutdown -------------------------------------------------------
            ParameterArray_GC2111_R2(339, 0) = CType((frmEngine.chUSShut.CheckState), UInt16)
            'Field 340 - Under Speed Shutdown Threshold -------------------------------------------------------
            ParameterArray_GC2111_R2(340, 0) = CType((frmEngine.udUSShutTh.Value * ParameterArray_GC2111_R2(340, 5)), UInt16)
            'Field 341 - Under Speed Shutdown Delay -------------------------------------------------------
            ParameterArray_GC2111_R2(341, 0) = CType((frmEngine.udUSShutDelay.Value * ParameterArray_GC2111_R2(341, 5)), UInt16)
            'Field 342 - Over Speed Shutdown Action Threshold -------------------------------------------------------
            ParameterArray_GC2111_R2(342, 0) = CType((frmEngine.udOSShutTh.Value * ParameterArray_GC2111_R2(342, 5)), UInt16)
            'Field 343 - Over Speed Shutdown Action Delay -------------------------------------------------------
            ParameterArray_GC2111_R2(343, 0) = CType((frmEngine.udOSShutDelay.Value * ParameterArray_GC2111_R2(343, 5)), UInt16)
            'Field 344 - Over Speed Shutdown Critical Threshold -------------------------------------------------------
            ParameterArray_GC2111_R2(344, 0) = CType((frmEngine.udOvrSpdLmit2.Value * ParameterArray_GC2111_R2(344, 5)), UInt16)
            'Field 345 - Low Battery Voltage Action -------------------------------------------------------
            ParameterArray_GC2111_R2(345, 0) = CType((frmEngine.cbLowBatAction.SelectedIndex), UInt16)
            'Field 346 - Low Battery Voltage Threshold -------------------------------------------------------
            ParameterArray_GC2111_R2(346, 0) = CType((frmEngine.udLowBatTh.Value * ParameterArray_GC2111_R2(346, 5)), UInt16)
            'Field 347 - Low Battery Voltage Delay -------------------------------------------------------
            ParameterArray_GC2111_R2(347, 0) = CType((frmEngine.udLowBatDelay.Value * ParameterArray_GC2111_R2(347, 5)), UInt16)
            'Field 348 - High Battery Voltage Action -------------------------------------------------------
            ParameterArray_GC2111_R2(348, 0) = CType((frmEngine.cbHighBatAction.SelectedIndex), UInt16)
            'Field 349 - High Battery Voltage Threshold -------------------------------------------------------
            ParameterArray_GC2111_R2(349, 0) = CType((frmEngine.udHighBatTh.Value * ParameterArray_GC2111_R2(349, 5)), UInt16)
            'Field 350 - High Battery Voltage Delay -------------------------------------------------------
            ParameterArray_GC2111_R2(350, 0) = CType((frmEngine.udHighBatDelay.Value * ParameterArray_GC2111_R2(350, 5)), UInt16)
            'Field 351 - Crank Attempt Failure Action -------------------------------------------------------
            ParameterArray_GC2111_R2(351, 0) = CType((frmEngine.cbCAAction.SelectedIndex), UInt16)
            'Field 352 - Crank Attempt Failure Voltage Threshold (udCAFailTh) -------------------------------------------------------
            ParameterArray_GC2111_R2(352, 0) = CType((frmEngine.udCAFailTh.Value * ParameterArray_GC2111_R2(352, 5)), UInt16)
            'Field 353 - Crank Attempt Delay (Idling) -------------------------------------------------------
            ParameterArray_GC2111_R2(353, 0) = CType((frmEngine.udCADelay.Value * ParameterArray_GC2111_R2(353, 5)), UInt16)
            'Field 354 - Pre-Heat Time -------------------------------------------------------
            ParameterArray_GC2111_R2(354, 0) = CType((frmEngine.udPHTime.Value * ParameterArray_GC2111_R2(354, 5)), UInt16)
            'Field 355 - Pre-Heat Temperature Enable -------------------------------------------------------
            ParameterArray_GC2111_R2(355, 0) = CType((frmEngine.chPHTempEn.CheckState), UInt16)
            'Field 356 - Pre-Heat Temperature Threshold -------------------------------------------------------
            ParameterArray_GC2111_R2(356, 0) = CType((frmEngine.udPHTemp.Value * ParameterArray_GC2111_R2(356, 5)), UInt16)
            'Field 357 - Maintenance Action -------------------------------------------------------
            ParameterArray_GC2111_R2(357, 0) = CType((frmMaintenance.cbMnanceAction.SelectedIndex), UInt16)
            'Field 358 - Maintenance Hours Threshold -------------------------------------------------------
            ParameterArray_GC2111_R2(358, 0) = CType((frmMaintenance.udMnanceHrsValue.Value * ParameterArray_GC2111_R2(358, 5)), UInt16)
            'Field 359 - Maintenance Threshold Day -------------------------------------------------------
            ParameterArray_GC2111_R2(359, 0) = CType((frmMaintenance.dpMnanceSerDueDate.Value.Day * ParameterArray_GC2111_R2(359, 5)), UInt16)
            'Field 360 - Maintenance Threshold Month -------------------------------------------------------
            ParameterArray_GC2111_R2(360, 0) = CType((frmMaintenance.dpMnanceSerDueDate.Value.Month * ParameterArray_GC2111_R2(360, 5)), UInt16)
            'Field 361 - Maintenance Threshold Year -------------------------------------------------------
            ParameterArray_GC2111_R2(361, 0) = CType((frmMaintenance.dpMnanceSerDueDate.Value.Year * ParameterArray_GC2111_R2(361, 5)), UInt16)
            ' Update aux input strings Dig Input
            For IPAuxStr = 0 To 17
                ' Every slot is reset to exactly 20 spaces before names are placed. The placement
                ' below relies on this length, and any name from an earlier run is discarded.
                Aux_Inputs_Strings(IPAuxStr) = "                    "
            Next
            ' With a 20-space slot, 20 / 2 gives 10 and the next line gives 10 - 10 = 0. The name
            ' is therefore written from column 0, and every later slot repeats the same
            ' arithmetic.
            StartPosition = Aux_Inputs_Strings(0).ToString.Length / 2
            ' The start column depends only on the slot length, not on the name length. Changing
            ' the width set in the clearing loop changes this result for all 18 slots.
            StartPosition = 10 - StartPosition
            ' Removing as many spaces as the name is long, then inserting the name, keeps the slot
            ' at 20 characters. A 4-character name removes 4 spaces and adds 4 characters. A name
            ' longer than 20 makes Remove throw, and the function returns False.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(StartPosition, DigitalInputs.tbDIAName.Text.Length)
            ' An empty name removes nothing and inserts nothing, so the slot stays 20 spaces.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(StartPosition, DigitalInputs.tbDIAName.Text)
            ' Slot 1 takes the DIB name. Slot order follows the DigitalInputs fields DIA to DI2I
            ' for indexes 0 to 8.
            StartPosition = Aux_Inputs_Strings(1).ToString.Length / 2
            StartPosition = 10 - StartPosition
            ' The name length is read from the text box itself, so the number of spaces removed
            ' always matches what the next line inserts.
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(StartPosition, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(StartPosition, DigitalInputs.tbDIBName.Text)
            ' Slot 2 is the DIC name.
            StartPosition = Aux_Inputs_Strings(2).ToString.Length / 2
            StartPosition = 10 - StartPosition
            ' Remove must run before Insert. Inserting first would make the slot longer than 20
            ' and push the trailing spaces out of place.
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(StartPosition, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(StartPosition, DigitalInputs.tbDICName.Text)
            ' Slot 3 is the DID name.
            StartPosition = Aux_Inputs_Strings(3).ToString.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(StartPosition, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(StartPosition, DigitalInputs.tbDIDName.Text)
            ' Slot 4 is the DIE name.
            StartPosition = Aux_Inputs_Strings(4).ToString.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(StartPosition, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(StartPosition, DigitalInputs.tbDIEName.Text)
            ' Slot 5 is the DI2F name, the first of the inputs whose controls carry the "2"
            ' prefix.
            StartPosition = Aux_Inputs_Strings(5).ToString.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(StartPosition, DigitalInputs.tbDI2FName.Text.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(StartPosition, DigitalInputs.tbDI2FName.Text)
            ' Slot 6 is the DI2G name.
            StartPosition = Aux_Inputs_Strings(6).ToString.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(StartPosition, DigitalInputs.tbDI2GName.Text.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(StartPosition, DigitalInputs.tbDI2GName.Text)
            ' Slot 7 is the DI2H name.
            StartPosition = Aux_Inputs_Strings(7).ToString.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(StartPosition, DigitalInputs.tbDI2HName.Text.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(StartPosition, DigitalInputs.tbDI2HName.Text)
            ' Slot 8 is the DI2I name, the last one taken from the DigitalInputs form.
            StartPosition = Aux_Inputs_Strings(8).ToString.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(StartPosition, DigitalInputs.tbDI2IName.Text.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(StartPosition, DigitalInputs.tbDI2IName.Text)

            ' Slots 9 to 16 take their names from the InputSensorCalib form, starting here with
            ' tbDIFName. The slot index, not the field number, decides where each name lands, so
            ' reordering these blocks changes which name appears in which slot.
            StartPosition = Aux_Inputs_Strings(9).ToString.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(StartPosition, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(StartPosition, InputSensorCalib.tbDIFName.Text)
            ' Slot 10 is tbDIHName, the name paired with the battery digital-input fields 94 to
            ' 98.
            StartPosition = Aux_Inputs_Strings(10).ToString.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).ToString.Remove(StartPosition, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).ToString.Insert(StartPosition, InputSensorCalib.tbDIHName.Text)
            ' Slot 11 is the engine temperature digital-input name, paired with HWT fields 129 to
            ' 133.
            StartPosition = Aux_Inputs_Strings(11).ToString.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).ToString.Remove(StartPosition, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).ToString.Insert(StartPosition, InputSensorCalib.tbEngTempDIName.Text)
            ' Slot 12 is tbDIMName, paired with the shelter digital-input fields 158 to 162.
            StartPosition = Aux_Inputs_Strings(12).ToString.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).ToString.Remove(StartPosition, InputSensorCalib.tbDIMName.Text.Length)
            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).ToString.Insert(StartPosition, InputSensorCalib.tbDIMName.Text)
            ' Slot 13 is tbDINName, paired with the S2 digital-input fields 189 to 193.
            StartPosition = Aux_Inputs_Strings(13).ToString.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).ToString.Remove(StartPosition, InputSensorCalib.tbDINName.Text.Length)
            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).ToString.Insert(StartPosition, InputSensorCalib.tbDINName.Text)
            ' Slot 14 is tbDIOName, paired with fields 219 to 223.
            StartPosition = Aux_Inputs_Strings(14).ToString.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).ToString.Remove(StartPosition, InputSensorCalib.tbDIOName.Text.Length)
            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).ToString.Insert(StartPosition, InputSensorCalib.tbDIOName.Text)
            ' Slot 15 is the S4 digital-input name, paired with the reset-input fields 224 to 229.
            StartPosition = Aux_Inputs_Strings(15).ToString.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).ToString.Remove(StartPosition, InputSensorCalib.tbS4DigitalInputName.Text.Length)
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).ToString.Insert(StartPosition, InputSensorCalib.tbS4DigitalInputName.Text)
            ' Slot 16 is the S2 aux name. It comes after the S4 name even though the S2 fields
            ' come earlier in the table.
            StartPosition = Aux_Inputs_Strings(16).ToString.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).ToString.Remove(StartPosition, InputSensorCalib.tbS2AuxName.Text.Length)
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).ToString.Insert(StartPosition, InputSensorCalib.tbS2AuxName.Text)
            ' Slot 17 holds the profile ID from frmModule rather than an input name. The same
            ' 20-character limit applies, and a longer ID also makes the function return False.
            StartPosition = Aux_Inputs_Strings(17).ToString.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).ToString.Remove(StartPosition, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).ToString.Insert(StartPosition, frmModule.tbProfileId.Text)
            ' Reached only after all table fields and all 18 names have been written without an
            ' exception.
            Return True
        Catch ex As Exception
            ' The exception is not passed on, so the caller sees only False. The table and any
            ' name slots already rewritten keep their new contents.
            Return False
        End Try
    End Function

End Module
