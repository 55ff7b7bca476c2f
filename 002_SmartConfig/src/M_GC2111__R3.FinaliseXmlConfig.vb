Imports SmartConfig.myDefinitions
Imports SmartConfig.frmMain
Imports SmartConfig.MyFunctions
Partial Module M_GC2111__R3

    ''' <summary>
    ''' Copies every value from the configuration screens into the FileSavingDataSet parameter
    ''' table, scaling each one into the device unit of its row. Returns True only when every row
    ''' and every auxiliary name has been written. Because it reads control values directly from the
    ''' forms, those forms must already hold the settings to be saved when it is called.
    ''' </summary>
    Public Function FinaliseXmlConfig_GC2111_R3() As Boolean
        Try

            ' GC2111 R3.0 or standard
            If frmMain.ProductProperties.DeviceName = "GC2111 (R3.0)" Then
                ' Only these two device names rename the table. For any other DeviceName the
                ' existing table name is left as it is, and the rows are still filled in below.
                frmMain.FileSavingDataSet.Tables(0).TableName = "ParameterSet_GC2111_R3" ' Connect the table name to the SQL database structure
            ElseIf frmMain.ProductProperties.DeviceName = "GC2112 (R3.0)" Then
                frmMain.FileSavingDataSet.Tables(0).TableName = "ParameterSet_GC2112_R3" ' Connect the table name to the SQL database structure
            End If

            ' GENERAL DEVICE PARAMETERS---------------------------
            frmMain.FileSavingDataSet.Tables(0).Rows(0).Item(3) = 1 'Serial Number.
            ' CType to UInt16 throws OverflowException when SelectedIndex is -1, meaning nothing
            ' is selected, so every combo box converted this way must have a selection or the save
            ' fails.
            frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3) = CType(frmModule.cbPowerOnMode.SelectedIndex, UInt16) 'Power On Mode.
            ' CheckState converts as Unchecked = 0, Checked = 1 and Indeterminate = 2, so a
            ' three-state box can store 2.
            frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3) = CType(frmModule.chPowerOnLampTest.CheckState, UInt16) 'Power On Lamp Test.
            frmMain.FileSavingDataSet.Tables(0).Rows(3).Item(3) = CType(frmModule.chDeepSleepEn.CheckState, UInt16) 'Deep Sleep/Configuration Mode Enable.
            ' Short keeps the contrast signed. A value outside the Short range throws, which ends
            ' the save with False.
            frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3) = CType(frmModule.udContrast.Value, Short) 'Display Contrast.
            frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3) = CType(frmModule.chPowerSaveMode.CheckState, UInt16) 'Power Save Mode Enable.
            frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3) = CType(frmModule.cbCommMode.SelectedIndex, UInt16) 'Communication Mode.
            frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3) = CType(frmModule.udMBSlave.Value, UInt16) 'Modbus Slave Address.
            frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3) = CType(frmModule.cbMBBaudrate.SelectedIndex, UInt16) 'Modbus Baudrate.
            frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3) = CType(frmModule.cbParityBit.SelectedIndex, UInt16) 'Modbus Parity Bit.
            frmMain.FileSavingDataSet.Tables(0).Rows(10).Item(3) = CType(frmModule.chBtsEn.CheckState, UInt16) 'Global Battery Temperature sensor enable.
            ' Scaled values multiply the control value by column 5 of ParameterArray_GC2111_R3 for
            ' the row. CType then rounds to the nearest integer, with ties going to even; for
            ' example, 12.5 with a factor of 10 stores 125. These rows use Short so that negative
            ' results fit, within -32768..32767.
            frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3) = CType((frmModule.udBtsTh.Value * ParameterArray_GC2111_R3(11, 5)), Short) 'Battery Temperature Threshold For activating Block Heater
            frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3) = CType((frmModule.udBtsDelay.Value * ParameterArray_GC2111_R3(12, 5)), Short) 'Battery Temperature Activation Delay.
            frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3) = CType((frmModule.udBtsDGDuratn.Value * ParameterArray_GC2111_R3(13, 5)), Short) 'Block Heater Operation Duration.
            frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3) = CType(frmModule.cbCyclicDGMode.CheckState, UInt16) 'Block Heater Cyclic Mode.
            frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3) = CType((frmModule.udCyclicDGModeOff.Value * ParameterArray_GC2111_R3(15, 5)), Short) 'Block Heater Cyclic Mode Off Time.
            frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3) = CType((frmModule.udCyclicDGModeOn.Value * ParameterArray_GC2111_R3(16, 5)), Short) 'Block Heater Cyclic Mode On Time.
            frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3) = CType(frmModule.chNightModeEnable.CheckState, UInt16) 'Night Mode Enable Status
            ' The start time is packed as hour * 100 + minute. For example, 21:30 is stored as
            ' 2130 and 00:05 as 5, so the largest possible value is 2359, which fits in UInt16.
            NightModeStartTime = (frmModule.dpNIghtModeStartTime.Value.Hour * 100) _
                         + (frmModule.dpNIghtModeStartTime.Value.Minute)
            frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3) = CType(NightModeStartTime, UInt16) 'Night Mode Start Time as "hhmm"
            frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3) = CType((frmModule.udNIghtModeOffDuration.Value * ParameterArray_GC2111_R3(19, 5)), Short) 'Night Mode Off Duration.
            ' DIGITAL INPUT A---------------------------------------------
            frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 26) 'Digital input A Source (Configurable Input 03) is in selectable list no 26, & value is the list#
            frmMain.FileSavingDataSet.Tables(0).Rows(21).Item(3) = DigitalInputs.cbDIAPolarity.SelectedIndex 'Digital input A Polarity.
            frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3) = DigitalInputs.cbDIAAction.SelectedIndex 'Digital input A Action.
            frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3) = DigitalInputs.cbDIAActiv.SelectedIndex 'Digital input A Activation.
            frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3) = CType((DigitalInputs.udDIADelay.Value * ParameterArray_GC2111_R3(31, 5)), UInt16) 'Digital input A delay.
            ' DIGITAL INPUT B---------------------------------------------
            frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 26) 'Digital input B Source Input (Configurable Input 04)
            frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3) = DigitalInputs.cbDIBPolarity.SelectedIndex 'Digital input B Polarity.
            frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3) = DigitalInputs.cbDIBAction.SelectedIndex 'Digital input B Action.
            frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3) = DigitalInputs.cbDIBActiv.SelectedIndex 'Digital input B Activation.
            frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3) = CType((DigitalInputs.udDIBDelay.Value * ParameterArray_GC2111_R3(36, 5)), UInt16) 'Digital input B delay.
            ' DIGITAL INPUT C---------------------------------------------
            frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 26) 'Digital input C Source Input (Configurable Input 05)
            frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3) = DigitalInputs.cbDICPolarity.SelectedIndex 'Digital input C Polarity.
            frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3) = DigitalInputs.cbDICAction.SelectedIndex 'Digital input C Action.
            frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3) = DigitalInputs.cbDICActiv.SelectedIndex 'Digital input C Activation.
            frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3) = CType((DigitalInputs.udDICDelay.Value * ParameterArray_GC2111_R3(41, 5)), UInt16) 'Digital input C delay.
            ' DIGITAL INPUT D---------------------------------------------
            frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 26) 'Digital input D Source Input (Configurable Input 06)
            frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3) = DigitalInputs.cbDIDPolarity.SelectedIndex 'Digital input D Polarity.
            frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3) = DigitalInputs.cbDIDAction.SelectedIndex 'Digital input D Action.
            frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3) = DigitalInputs.cbDIDActiv.SelectedIndex 'Digital input D Activation.
            frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3) = CType((DigitalInputs.udDIDDelay.Value * ParameterArray_GC2111_R3(46, 5)), UInt16) 'Digital input D delay
            ' DIGITAL INPUT E---------------------------------------------
            frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 26) 'Digital input E Source Input (Configurable Input 07)
            frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3) = DigitalInputs.cbDIEPolarity.SelectedIndex 'Digital input E Polarity.
            frmMain.FileSavingDataSet.Tables(0).Rows(42).Item(3) = DigitalInputs.cbDIEAction.SelectedIndex 'Digital input E Action.
            frmMain.FileSavingDataSet.Tables(0).Rows(43).Item(3) = DigitalInputs.cbDIEActiv.SelectedIndex 'Digital input E Activation.
            frmMain.FileSavingDataSet.Tables(0).Rows(44).Item(3) = CType((DigitalInputs.udDIEDelay.Value * ParameterArray_GC2111_R3(51, 5)), UInt16) 'Digital input E delay.
            ' DIGITAL INPUT 2F---------------------------------------------
            frmMain.FileSavingDataSet.Tables(0).Rows(45).Item(3) = GetIntegerFromString(DigitalInputs.cbDI2FSource.SelectedItem.ToString, 26) 'Digital input 2F Source Input (Configurable Input 08)
            ' From DI 2F onward the indices go through CType to UInt16, so an empty selection (-1)
            ' raises OverflowException here.
            frmMain.FileSavingDataSet.Tables(0).Rows(46).Item(3) = CType(DigitalInputs.cbDI2FPolarity.SelectedIndex, UInt16) 'Digital input 2F Polarity.
            frmMain.FileSavingDataSet.Tables(0).Rows(47).Item(3) = CType(DigitalInputs.cbDI2FAction.SelectedIndex, UInt16) 'Digital input 2F Action.
            frmMain.FileSavingDataSet.Tables(0).Rows(48).Item(3) = CType(DigitalInputs.cbDI2FActiv.SelectedIndex, UInt16) 'Digital input 2F Activation.
            frmMain.FileSavingDataSet.Tables(0).Rows(49).Item(3) = CType((DigitalInputs.udDI2FDelay.Value * ParameterArray_GC2111_R3(49, 5)), UInt16) 'Digital input 2F delay.
            ' DIGITAL INPUT 2G---------------------------------------------
            frmMain.FileSavingDataSet.Tables(0).Rows(50).Item(3) = GetIntegerFromString(DigitalInputs.cbDI2GSource.SelectedItem.ToString, 26) 'DI2G Source Input is not configurable
            frmMain.FileSavingDataSet.Tables(0).Rows(51).Item(3) = CType(DigitalInputs.cbDI2GPolarity.SelectedIndex, UInt16) 'Digital input 2G Polarity.
            frmMain.FileSavingDataSet.Tables(0).Rows(52).Item(3) = CType(DigitalInputs.cbDI2GAction.SelectedIndex, UInt16) 'Digital input 2G Action.
            frmMain.FileSavingDataSet.Tables(0).Rows(53).Item(3) = CType(DigitalInputs.cbDI2GActiv.SelectedIndex, UInt16) 'Digital input 2G Activation.
            frmMain.FileSavingDataSet.Tables(0).Rows(54).Item(3) = CType((DigitalInputs.udDI2GDelay.Value * ParameterArray_GC2111_R3(54, 5)), UInt16) 'Digital input 2G delay.
            ' DIGITAL INPUT 2H---------------------------------------------
            frmMain.FileSavingDataSet.Tables(0).Rows(55).Item(3) = GetIntegerFromString(DigitalInputs.cbDI2HSource.SelectedItem.ToString, 26) 'DI2H Source Input is not configurable
            frmMain.FileSavingDataSet.Tables(0).Rows(56).Item(3) = CType(DigitalInputs.cbDI2HPolarity.SelectedIndex, UInt16) 'Digital input 2H Polarity.
            frmMain.FileSavingDataSet.Tables(0).Rows(57).Item(3) = CType(DigitalInputs.cbDI2HAction.SelectedIndex, UInt16) 'Digital input 2H Action.
            frmMain.FileSavingDataSet.Tables(0).Rows(58).Item(3) = CType(DigitalInputs.cbDI2HActiv.SelectedIndex, UInt16) 'Digital input 2H Activation.
            frmMain.FileSavingDataSet.Tables(0).Rows(59).Item(3) = CType((DigitalInputs.udDI2HDelay.Value * ParameterArray_GC2111_R3(59, 5)), UInt16) 'Digital input 2H delay.
            ' DIGITAL INPUT 2I---------------------------------------------
            frmMain.FileSavingDataSet.Tables(0).Rows(60).Item(3) = GetIntegerFromString(DigitalInputs.cbDI2ISource.SelectedItem.ToString, 26) 'DI2I Source Input is not configurable
            frmMain.FileSavingDataSet.Tables(0).Rows(61).Item(3) = CType(DigitalInputs.cbDI2IPolarity.SelectedIndex, UInt16) 'Digital input 2I Polarity.
            frmMain.FileSavingDataSet.Tables(0).Rows(62).Item(3) = CType(DigitalInputs.cbDI2IAction.SelectedIndex, UInt16) 'Digital input 2I Action.
            frmMain.FileSavingDataSet.Tables(0).Rows(63).Item(3) = CType(DigitalInputs.cbDI2IActiv.SelectedIndex, UInt16) 'Digital input 2I Activation.
            frmMain.FileSavingDataSet.Tables(0).Rows(64).Item(3) = CType((DigitalInputs.udDI2IDelay.Value * ParameterArray_GC2111_R3(64, 5)), UInt16) 'Digital input 2I delay.
            ' LOW OIL PRESSURE-------------------------------------
            frmMain.FileSavingDataSet.Tables(0).Rows(65).Item(3) = CType(InputSensorCalib.cbAnalogLOPResSource.SelectedIndex, UInt16) 'LOP Sensor Input is configurable (Configurable Input 09)
            frmMain.FileSavingDataSet.Tables(0).Rows(66).Item(3) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 26) 'LOP (Configurable Input 10)
            frmMain.FileSavingDataSet.Tables(0).Rows(67).Item(3) = CType(InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(68).Item(3) = CType(InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(69).Item(3) = CType(InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(70).Item(3) = CType((InputSensorCalib.udLOPResistiveDIDelay.Value * ParameterArray_GC2111_R3(70, 5)), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(71).Item(3) = CType(InputSensorCalib.chLOPShutDownEnable.CheckState, UInt16) ' 72 - LOP Shutdown Enable.
            frmMain.FileSavingDataSet.Tables(0).Rows(72).Item(3) = CType((InputSensorCalib.udLOPShutDownThreshold.Value * ParameterArray_GC2111_R3(72, 5)), UInt16) ' 73 - LOP Shutdown Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(73).Item(3) = CType(InputSensorCalib.chLOPLevelWarningEnable.CheckState, UInt16) ' 74 - LOP Warning Enable.
            frmMain.FileSavingDataSet.Tables(0).Rows(74).Item(3) = CType((InputSensorCalib.udLOPWarningThreshold.Value * ParameterArray_GC2111_R3(74, 5)), UInt16) ' 75 - LOP Warning Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(75).Item(3) = CType(InputSensorCalib.chOilAlarm.CheckState, UInt16) ' 76 - LOP Alarm Enable from PC
            ' FUEL LEVEL SENSOR FLS-------------------------------------
            frmMain.FileSavingDataSet.Tables(0).Rows(96).Item(3) = CType(InputSensorCalib.cbAnalogFLSSource.SelectedIndex, UInt16) 'Fuel Level Sensor Input is configurable
            frmMain.FileSavingDataSet.Tables(0).Rows(97).Item(3) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 26) 'FLS Digital Input Source (Configurable Input 11)
            frmMain.FileSavingDataSet.Tables(0).Rows(98).Item(3) = CType(InputSensorCalib.cbDIHPolarity.SelectedIndex, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(99).Item(3) = CType(InputSensorCalib.cbDIHAction.SelectedIndex, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(100).Item(3) = CType(InputSensorCalib.cbDIHActiv.SelectedIndex, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(101).Item(3) = CType((InputSensorCalib.udDIHDelay.Value * ParameterArray_GC2111_R3(101, 5)), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(102).Item(3) = CType(InputSensorCalib.chFlsShutdownEnable.CheckState, UInt16) 'FLS Shutdown Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(103).Item(3) = CType((InputSensorCalib.udFuelShutThresh.Value * ParameterArray_GC2111_R3(103, 5)), UInt16) 'FLS Emergency Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(104).Item(3) = CType(InputSensorCalib.chFlsWarningEnable.CheckState, UInt16) 'FLS Warning Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(105).Item(3) = CType((InputSensorCalib.udFuelNotThresh.Value * ParameterArray_GC2111_R3(105, 5)), UInt16) 'FLS Warning Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(106).Item(3) = CType((InputSensorCalib.udFuelCap.Value * ParameterArray_GC2111_R3(106, 5)), UInt16) 'FLS Fuel Tank Capacity
            frmMain.FileSavingDataSet.Tables(0).Rows(107).Item(3) = CType(InputSensorCalib.chFuelTheftAlarm.CheckState, UInt16) 'FLS Fuel Theft Alarm
            frmMain.FileSavingDataSet.Tables(0).Rows(108).Item(3) = CType((InputSensorCalib.udFuelTheftTh.Value * ParameterArray_GC2111_R3(108, 5)), UInt16) 'FLS Fuel Theft Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(109).Item(3) = CType((InputSensorCalib.udFuelConsumptn.Value * ParameterArray_GC2111_R3(109, 5)), UInt16) 'FLS Fuel Consumption 100-4000, Step 100, Multiply by 1000
            ' Row 110 is always written as 1, independent of any control.
            frmMain.FileSavingDataSet.Tables(0).Rows(110).Item(3) = 1 ' FLS Fuel Consumption Enable - no using
            ' ENGINE HEAT WATER TEMPERATURE sensor-------------------------------------
            frmMain.FileSavingDataSet.Tables(0).Rows(131).Item(3) = CType(InputSensorCalib.cbAnalogHwtSource.SelectedIndex, UInt16) 'Engine Temp Sensor Input is configurable
            frmMain.FileSavingDataSet.Tables(0).Rows(132).Item(3) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 26) 'Engine Temp Analog Digital Input Source (Configurable Input 12)
            frmMain.FileSavingDataSet.Tables(0).Rows(133).Item(3) = CType(InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(134).Item(3) = CType(InputSensorCalib.cbEngineTempDIAction.SelectedIndex, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(135).Item(3) = CType(InputSensorCalib.cbEngineTempDIActivation.SelectedIndex, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(136).Item(3) = CType((InputSensorCalib.udEngineTempDIDelay.Value * ParameterArray_GC2111_R3(136, 5)), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(137).Item(3) = CType(InputSensorCalib.cbTempAction.SelectedIndex, UInt16) 'Engine Temp Emergency Action
            frmMain.FileSavingDataSet.Tables(0).Rows(138).Item(3) = CType((InputSensorCalib.udTempThres.Value * ParameterArray_GC2111_R3(138, 5)), UInt16) 'Engine Temp Emergency Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(139).Item(3) = CType(InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState, UInt16) 'Engine Temp Warning Alarm ON
            ' SHELTER 1 CONFIGURATION---------------------------------------------------------------------------------------
            frmMain.FileSavingDataSet.Tables(0).Rows(160).Item(3) = CType(InputSensorCalib.cbS1SensorSelection.SelectedIndex, UInt16) ' S1 Sensor type is configurable
            frmMain.FileSavingDataSet.Tables(0).Rows(161).Item(3) = GetIntegerFromString(InputSensorCalib.cbDIMSource.SelectedItem.ToString, 26) 'DI M  Digital Input Source (Configurable Input 13)
            frmMain.FileSavingDataSet.Tables(0).Rows(162).Item(3) = CType(InputSensorCalib.cbDIMPolarity.SelectedIndex, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(163).Item(3) = CType(InputSensorCalib.cbDIMAction.SelectedIndex, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(164).Item(3) = CType(InputSensorCalib.cbDIMActiv.SelectedIndex, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(165).Item(3) = CType((InputSensorCalib.udDIMDelay.Value * ParameterArray_GC2111_R3(165, 5)), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(166).Item(3) = CType((InputSensorCalib.udS1ShelterHighThreshold.Value * ParameterArray_GC2111_R3(166, 5)), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(167).Item(3) = CType((InputSensorCalib.udS1ShelterLowThreshold.Value * ParameterArray_GC2111_R3(167, 5)), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(168).Item(3) = CType((InputSensorCalib.udS1ShelterMonitoringDelay.Value * ParameterArray_GC2111_R3(168, 5)), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(169).Item(3) = CType((InputSensorCalib.udS1ShelterDGRunDuration.Value * ParameterArray_GC2111_R3(169, 5)), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(170).Item(3) = CType(InputSensorCalib.chS1ShelterNotification.CheckState, UInt16) 'S1 Shelter Warning Alarm
            ' SHELTER 2 CONFIGURATION---------------------------------------------------------------------------------------
            frmMain.FileSavingDataSet.Tables(0).Rows(191).Item(3) = CType(InputSensorCalib.cbS2SensorSelection.SelectedIndex, UInt16) ' S2 Sensor type
            frmMain.FileSavingDataSet.Tables(0).Rows(192).Item(3) = GetIntegerFromString(InputSensorCalib.cbDINSource.SelectedItem.ToString, 26) 'DI N  Digital Input Source (Configurable Input 14)
            frmMain.FileSavingDataSet.Tables(0).Rows(193).Item(3) = CType(InputSensorCalib.cbDINPolarity.SelectedIndex, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(194).Item(3) = CType(InputSensorCalib.cbDINAction.SelectedIndex, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(195).Item(3) = CType(InputSensorCalib.cbDINActiv.SelectedIndex, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(196).Item(3) = CType((InputSensorCalib.udDINDelay.Value * ParameterArray_GC2111_R3(226, 5)), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(197).Item(3) = CType(InputSensorCalib.cbS2Action.SelectedIndex, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(198).Item(3) = CType((InputSensorCalib.udS2Threshold.Value * ParameterArray_GC2111_R3(198, 5)), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(199).Item(3) = CType(InputSensorCalib.cbS2ThresholdType.SelectedIndex, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(200).Item(3) = CType(InputSensorCalib.chS2CktAlarm.CheckState, UInt16)
            ' DIGITAL INPUT O - LOP CURRENT------------------------------------------
            frmMain.FileSavingDataSet.Tables(0).Rows(221).Item(3) = CType(InputSensorCalib.cbLOPCurrSelectn.SelectedIndex, UInt16) ' LOP Current Sensor is configurable
            frmMain.FileSavingDataSet.Tables(0).Rows(222).Item(3) = GetIntegerFromString(InputSensorCalib.cbDIOSource.SelectedItem.ToString, 26) ' DIO  Digital Input Source (Configurable Input 15)
            frmMain.FileSavingDataSet.Tables(0).Rows(223).Item(3) = CType(InputSensorCalib.cbDIOPolarity.SelectedIndex, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(224).Item(3) = CType(InputSensorCalib.cbDIOAction.SelectedIndex, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(225).Item(3) = CType(InputSensorCalib.cbDIOActivation.SelectedIndex, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(226).Item(3) = CType((InputSensorCalib.udDIODelay.Value * ParameterArray_GC2111_R3(226, 5)), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(227).Item(3) = CType(InputSensorCalib.chLOPCurShtEn.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(228).Item(3) = CType((InputSensorCalib.udLOPCurShtThresh.Value * ParameterArray_GC2111_R3(228, 5)), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(229).Item(3) = CType(InputSensorCalib.chLOPCurWarnEn.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(230).Item(3) = CType((InputSensorCalib.udLOPCurWarnThresh.Value * ParameterArray_GC2111_R3(230, 5)), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(231).Item(3) = CType(InputSensorCalib.chLOPCurCktAlarm.CheckState, UInt16)
            ' SHELTER 4 CONFIGURATION-----------------------------------------------------------------------------------
            frmMain.FileSavingDataSet.Tables(0).Rows(252).Item(3) = CType(InputSensorCalib.cbS4SensorSelection.SelectedIndex, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(253).Item(3) = GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString, 26)
            frmMain.FileSavingDataSet.Tables(0).Rows(254).Item(3) = CType(InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(255).Item(3) = CType(InputSensorCalib.cbS4DigitalInputAction.SelectedIndex, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(256).Item(3) = CType(InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(257).Item(3) = CType((InputSensorCalib.udS4DigitalInputDelay.Value * ParameterArray_GC2111_R3(257, 5)), UInt16)
            ' XY table sensors transformation for ENGINE TEMPERATURE sensors
            For IndexSensorXYTable As Integer = 0 To 9
                ' ENGINE HEAT WATER TEMPERATURE sensor transformation
                frmMain.FileSavingDataSet.Tables(0).Rows(140 + IndexSensorXYTable * 2).Item(3) = CType(Integer.Parse(InputSensorCalib.tbETx(IndexSensorXYTable).Text), UInt16) 'parameter 140 Resistivity
                ' Temperatures are stored with 273 added and converted to Short. For example, an
                ' entry of -40 is stored as 233 and 25.6 becomes 299 after rounding. Text that is
                ' empty or not numeric makes Parse throw, which ends the save with False.
                frmMain.FileSavingDataSet.Tables(0).Rows(141 + IndexSensorXYTable * 2).Item(3) = CType(Double.Parse(InputSensorCalib.tbETy(IndexSensorXYTable).Text) + 273, Short) 'parameter 141 Temperature
                ' X and Y for FUEL Level Sensors         sensors transformation
                frmMain.FileSavingDataSet.Tables(0).Rows(111 + IndexSensorXYTable * 2).Item(3) = CType(Integer.Parse(InputSensorCalib.tbFLSx(IndexSensorXYTable).Text), UInt16)
                ' All ten FLS Y points are scaled by the factor of row 112 only, so the points
                ' never use their own rows' factors. The X values are taken as whole numbers with
                ' Integer.Parse, and decimal text fails to parse.
                frmMain.FileSavingDataSet.Tables(0).Rows(112 + IndexSensorXYTable * 2).Item(3) = CType((Double.Parse(InputSensorCalib.tbFLSy(IndexSensorXYTable).Text)) * ParameterArray_GC2111_R3(112, 5), UInt16)
                ' X and Y for LOW OIL PRESSURE Sensors     sensors transformation
                frmMain.FileSavingDataSet.Tables(0).Rows(76 + IndexSensorXYTable * 2).Item(3) = CType(Integer.Parse(InputSensorCalib.tbLOPx(IndexSensorXYTable).Text), UInt16)
                ' All ten LOP Y points use the factor of row 77. Double.Parse follows the current
                ' culture, so the decimal separator typed in the grid must match the Windows
                ' regional setting.
                frmMain.FileSavingDataSet.Tables(0).Rows(77 + IndexSensorXYTable * 2).Item(3) = CType((Double.Parse(InputSensorCalib.tbLOPy(IndexSensorXYTable).Text)) * ParameterArray_GC2111_R3(77, 5), UInt16)
                ' X and Y for S1 SHELTER TEMPERATURE SENSOR transformation
                frmMain.FileSavingDataSet.Tables(0).Rows(171 + IndexSensorXYTable * 2).Item(3) = CType(Integer.Parse(InputSensorCalib.tbS1x(IndexSensorXYTable).Text), UInt16) 'parameter 171 Resistivity
                ' Same +273 storage as the engine temperature table above; for example, an entry
                ' of 0 is stored as 273.
                frmMain.FileSavingDataSet.Tables(0).Rows(172 + IndexSensorXYTable * 2).Item(3) = CType(Double.Parse(InputSensorCalib.tbS1y(IndexSensorXYTable).Text) + 273, Short) 'parameter 172 Temperature
                ' X and Y for S2 SHELTER TEMPERATURE SENSOR transformation
                frmMain.FileSavingDataSet.Tables(0).Rows(201 + IndexSensorXYTable * 2).Item(3) = CType(Integer.Parse(InputSensorCalib.tbS2x(IndexSensorXYTable).Text), UInt16) 'parameter 201 / Resistivity
                ' Unlike S1, the S2 Y values get no +273 offset and are scaled by the row 202
                ' factor instead. A negative result cannot be converted to UInt16 and raises
                ' OverflowException.
                frmMain.FileSavingDataSet.Tables(0).Rows(202 + IndexSensorXYTable * 2).Item(3) = CType((Double.Parse(InputSensorCalib.tbS2y(IndexSensorXYTable).Text) * ParameterArray_GC2111_R3(202, 5)), UInt16) '/ Temperature
                ' x and y values for LOP CURRENT CALIBRATION TABLE SENSOR SENSORS transformation
                frmMain.FileSavingDataSet.Tables(0).Rows(232 + IndexSensorXYTable * 2).Item(3) = CType((Double.Parse(InputSensorCalib.tbLOPCurrx(IndexSensorXYTable).Text) * ParameterArray_GC2111_R3(232, 5)), UInt16)
                frmMain.FileSavingDataSet.Tables(0).Rows(233 + IndexSensorXYTable * 2).Item(3) = CType((Double.Parse(InputSensorCalib.tbLOPCurry(IndexSensorXYTable).Text) * ParameterArray_GC2111_R3(233, 5)), UInt16)
            Next
            '-----------------------------------------------------------------------------------
            'DIGITAL OUTPUTS
            frmMain.FileSavingDataSet.Tables(0).Rows(258).Item(3) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 122) ' DOA Source
            frmMain.FileSavingDataSet.Tables(0).Rows(259).Item(3) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167) ' DOA Polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(260).Item(3) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 122) ' DOB Source
            frmMain.FileSavingDataSet.Tables(0).Rows(261).Item(3) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167) ' DOB Polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(262).Item(3) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 122) ' DOC Source
            frmMain.FileSavingDataSet.Tables(0).Rows(263).Item(3) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167) ' DOC Polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(264).Item(3) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 122) ' DOD Source
            frmMain.FileSavingDataSet.Tables(0).Rows(265).Item(3) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167) ' DOD Polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(266).Item(3) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 122) ' DOE Source
            frmMain.FileSavingDataSet.Tables(0).Rows(267).Item(3) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167) ' DOE Polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(268).Item(3) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 122) ' DOF Source
            frmMain.FileSavingDataSet.Tables(0).Rows(269).Item(3) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167) ' DOF Polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(270).Item(3) = GetIntegerFromString(frmOutputs.cbDOGSource.SelectedItem.ToString, 122) ' DOG Source
            frmMain.FileSavingDataSet.Tables(0).Rows(271).Item(3) = GetIntegerFromString(frmOutputs.cbDOGPol.SelectedItem.ToString, 167) ' DOG Polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(272).Item(3) = GetIntegerFromString(frmOutputs.cbDOPfcASource.SelectedItem.ToString, 122) ' DO-PFC-A Source
            frmMain.FileSavingDataSet.Tables(0).Rows(273).Item(3) = GetIntegerFromString(frmOutputs.cbDOPfcAPol.SelectedItem.ToString, 167) ' DO-PFC-A Polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(274).Item(3) = GetIntegerFromString(frmOutputs.cbDOPfcBSource.SelectedItem.ToString, 122) ' DO-PFC-B Source
            frmMain.FileSavingDataSet.Tables(0).Rows(275).Item(3) = GetIntegerFromString(frmOutputs.cbDOPfcBPol.SelectedItem.ToString, 167) ' DO-PFC-B Polarity
            ' -----------------------------------------------------------------------------------
            '  TIMERS PARAMETERS SET
            frmMain.FileSavingDataSet.Tables(0).Rows(276).Item(3) = CType((frmTimers.udCrankTime.Value * ParameterArray_GC2111_R3(276, 5)), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(277).Item(3) = CType((frmTimers.udCrankRest.Value * ParameterArray_GC2111_R3(277, 5)), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(278).Item(3) = CType((frmTimers.udManStartDelay.Value * ParameterArray_GC2111_R3(278, 5)), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(279).Item(3) = CType((frmTimers.udAutoStartDelay.Value * ParameterArray_GC2111_R3(279, 5)), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(280).Item(3) = CType((frmTimers.udMonOn.Value * ParameterArray_GC2111_R3(280, 5)), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(281).Item(3) = CType((frmTimers.udMainsTrans.Value * ParameterArray_GC2111_R3(281, 5)), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(282).Item(3) = CType((frmTimers.udGenTrans.Value * ParameterArray_GC2111_R3(282, 5)), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(283).Item(3) = CType((frmTimers.udWarmUpDelay.Value * ParameterArray_GC2111_R3(283, 5)), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(284).Item(3) = CType((frmTimers.udReturnDelay.Value * ParameterArray_GC2111_R3(284, 5)), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(285).Item(3) = CType((frmTimers.udCoolTime.Value * ParameterArray_GC2111_R3(285, 5)), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(286).Item(3) = CType((frmTimers.udFailStop.Value * ParameterArray_GC2111_R3(286, 5)), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(287).Item(3) = CType((frmTimers.udStopSol.Value * ParameterArray_GC2111_R3(287, 5)), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(288).Item(3) = CType((frmTimers.udTransTime.Value * ParameterArray_GC2111_R3(288, 5)), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(289).Item(3) = CType((frmTimers.udPowerSave.Value * ParameterArray_GC2111_R3(289, 5)), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(290).Item(3) = CType((frmTimers.udPageDisplay.Value * ParameterArray_GC2111_R3(290, 5)), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(291).Item(3) = CType((frmTimers.udDeepSleep.Value * ParameterArray_GC2111_R3(291, 5)), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(292).Item(3) = CType((frmTimers.udAudAlarm.Value * ParameterArray_GC2111_R3(292, 5)), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(293).Item(3) = CType((frmTimers.udTestMode.Value * ParameterArray_GC2111_R3(293, 5)), UInt16)
            ' -----------------------------------------------------------------------------------
            'Generator
            If frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False Then ' Fitted Yes selected
                frmMain.FileSavingDataSet.Tables(0).Rows(294).Item(3) = 1
            ElseIf frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False Then ' Fitted No selected
                frmMain.FileSavingDataSet.Tables(0).Rows(294).Item(3) = 0
            End If
            ' Poles and AC system store the list index, so the order of the items in these combo
            ' boxes is part of the file format.
            frmMain.FileSavingDataSet.Tables(0).Rows(295).Item(3) = CType(frmGenerator.cbPoles.SelectedIndex, UInt16) ' Poles
            frmMain.FileSavingDataSet.Tables(0).Rows(296).Item(3) = CType(frmGenerator.cbACSys.SelectedIndex, UInt16) 'AC System
            frmMain.FileSavingDataSet.Tables(0).Rows(297).Item(3) = CType((frmGenerator.udLoadVolt.Value * ParameterArray_GC2111_R3(297, 5)), UInt16) 'Nominal Voltage
            frmMain.FileSavingDataSet.Tables(0).Rows(298).Item(3) = CType((frmGenerator.udLoadFreq.Value * ParameterArray_GC2111_R3(298, 5)), UInt16) 'Nominal Frequency
            frmMain.FileSavingDataSet.Tables(0).Rows(299).Item(3) = CType(frmGenerator.chAltPhRevDetection.CheckState, UInt16) 'Phase rotation detection enable
            frmMain.FileSavingDataSet.Tables(0).Rows(300).Item(3) = CType(frmGenerator.cbDGPhaseRotAct.SelectedIndex, UInt16) 'Phase rotation action
            frmMain.FileSavingDataSet.Tables(0).Rows(301).Item(3) = CType(frmGenerator.cbLMAutoLoadTfr.CheckState, UInt16) '0 Last Mile Auto Load Transfer
            frmMain.FileSavingDataSet.Tables(0).Rows(302).Item(3) = CType(frmGenerator.chAltWaveDetection.CheckState, UInt16) '3x5HZ Wave Form Detection Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(303).Item(3) = CType(frmGenerator.chUVShut.CheckState, UInt16) '5 - Under voltage shutdown enable
            frmMain.FileSavingDataSet.Tables(0).Rows(304).Item(3) = CType((frmGenerator.udUVShutTh.Value * ParameterArray_GC2111_R3(304, 5)), UInt16) '6 - Under voltage shutdown threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(305).Item(3) = CType(frmGenerator.chUVWar.CheckState, UInt16) '7 - Under voltage warning enable
            frmMain.FileSavingDataSet.Tables(0).Rows(306).Item(3) = CType((frmGenerator.udUVWarTh.Value * ParameterArray_GC2111_R3(306, 5)), UInt16) '8 - Under voltage warning threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(307).Item(3) = CType(frmGenerator.chOVShut.CheckState, UInt16) ' Over voltage shutdown enable
            frmMain.FileSavingDataSet.Tables(0).Rows(308).Item(3) = CType((frmGenerator.udOVShutTh.Value * ParameterArray_GC2111_R3(308, 5)), UInt16) 'Over voltage shutdown threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(309).Item(3) = CType(frmGenerator.chOVWar.CheckState, UInt16) '11 - Over voltage warning enable
            frmMain.FileSavingDataSet.Tables(0).Rows(310).Item(3) = CType((frmGenerator.udOVWarTh.Value * ParameterArray_GC2111_R3(310, 5)), UInt16) '12 - Over voltage warning threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(311).Item(3) = CType(frmGenerator.chUFShut.CheckState, UInt16) '13 - Under frequency shutdown enable
            frmMain.FileSavingDataSet.Tables(0).Rows(312).Item(3) = CType((frmGenerator.udUFShutTh.Value * ParameterArray_GC2111_R3(312, 5)), UInt16) '14 - Under frequency shutdown threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(313).Item(3) = CType(frmGenerator.chUFWar.CheckState, UInt16) '15 - Under frequency warning enable
            frmMain.FileSavingDataSet.Tables(0).Rows(314).Item(3) = CType((frmGenerator.udUFWarTh.Value * ParameterArray_GC2111_R3(314, 5)), UInt16) '16 - Under frequency warning threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(315).Item(3) = CType(frmGenerator.chOFShut.CheckState, UInt16) 'Over frequency shutdown enable
            frmMain.FileSavingDataSet.Tables(0).Rows(316).Item(3) = CType((frmGenerator.udOFShutTh.Value * ParameterArray_GC2111_R3(316, 5)), UInt16) '18 - Over frequency shutdown threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(317).Item(3) = CType(frmGenerator.chOFWar.CheckState, UInt16) 'Over frequency warning enable
            frmMain.FileSavingDataSet.Tables(0).Rows(318).Item(3) = CType((frmGenerator.udOFWarTh.Value * ParameterArray_GC2111_R3(318, 5)), UInt16) '20 - Over frequency warning threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(319).Item(3) = CType((frmGenerator.udCTPri.Value * ParameterArray_GC2111_R3(319, 5)), UInt16) '21 - Current transformer ratio
            frmMain.FileSavingDataSet.Tables(0).Rows(320).Item(3) = CType(frmGenerator.cbOCAction.SelectedIndex, UInt16) 'Over current action
            frmMain.FileSavingDataSet.Tables(0).Rows(321).Item(3) = CType((frmGenerator.udOCTh.Value * ParameterArray_GC2111_R3(321, 5)), UInt16) '22 - Over current threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(322).Item(3) = CType((frmGenerator.udOCDelay.Value * ParameterArray_GC2111_R3(322, 5)), UInt16) 'Over current delay
            frmMain.FileSavingDataSet.Tables(0).Rows(323).Item(3) = CType((frmGenerator.udCTCalibFac.Value * ParameterArray_GC2111_R3(323, 5)), UInt16) '23 - Current calibration factor
            frmMain.FileSavingDataSet.Tables(0).Rows(324).Item(3) = CType(frmGenerator.cbCTLocation.SelectedIndex, UInt16) '24 - Original shifting type
            frmMain.FileSavingDataSet.Tables(0).Rows(325).Item(3) = CType(frmGenerator.chFanCurrMonEnable.CheckState, UInt16) 'Fan current monitoring enable
            frmMain.FileSavingDataSet.Tables(0).Rows(326).Item(3) = CType((frmGenerator.udFanCtRatio.Value * ParameterArray_GC2111_R3(326, 5)), UInt16) 'Fan CT Ratio (digits)
            ' Rows 328 and 327 are written in this order only for layout reasons. Each write
            ' targets its own row, so the order of these four statements has no effect on the
            ' result.
            frmMain.FileSavingDataSet.Tables(0).Rows(328).Item(3) = CType(frmGenerator.cbFanHighAction.SelectedIndex, UInt16) 'Fan High Current Action
            frmMain.FileSavingDataSet.Tables(0).Rows(327).Item(3) = CType((frmGenerator.udFanHighThreshold.Value * ParameterArray_GC2111_R3(327, 5)), UInt16) 'Fan High Current Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(330).Item(3) = CType(frmGenerator.cbFanLowAction.SelectedIndex, UInt16) 'Fan Low Current Action
            frmMain.FileSavingDataSet.Tables(0).Rows(329).Item(3) = CType((frmGenerator.udFanLowThreshold.Value * ParameterArray_GC2111_R3(329, 5)), UInt16) 'Fan Low Current Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(331).Item(3) = CType((frmGenerator.udFanCurrDelay.Value * ParameterArray_GC2111_R3(331, 5)), UInt16) 'Fan Current Alarm Delay
            frmMain.FileSavingDataSet.Tables(0).Rows(332).Item(3) = CType((frmGenerator.udGenRate.Value * ParameterArray_GC2111_R3(332, 5)), UInt16)        ' Rated current RMS
            frmMain.FileSavingDataSet.Tables(0).Rows(333).Item(3) = CType(frmGenerator.cbOLAction.SelectedIndex, UInt16) 'Overload action
            frmMain.FileSavingDataSet.Tables(0).Rows(334).Item(3) = CType((frmGenerator.udLoadMonTh.Value * ParameterArray_GC2111_R3(334, 5)), UInt16) 'Overload monitoring  Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(335).Item(3) = CType((frmGenerator.udOLDelay.Value * ParameterArray_GC2111_R3(335, 5)), UInt16) 'Overload monitoring time delay
            frmMain.FileSavingDataSet.Tables(0).Rows(336).Item(3) = CType(frmGenerator.cbLoadUnbalAction1.SelectedIndex, UInt16) 'Load unbalance action1
            frmMain.FileSavingDataSet.Tables(0).Rows(337).Item(3) = CType((frmGenerator.udLoadUnbalTh1.Value * ParameterArray_GC2111_R3(337, 5)), UInt16) 'Load unbalance threshold1
            frmMain.FileSavingDataSet.Tables(0).Rows(338).Item(3) = CType((frmGenerator.udLoadUnbalDelay1.Value * ParameterArray_GC2111_R3(338, 5)), UInt16) 'Load unbalance delay1

            ' Set Mains Parameters --------------------------------------------------------------
            frmMain.FileSavingDataSet.Tables(0).Rows(339).Item(3) = CType(frmMains.chMainsMonEn.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(340).Item(3) = CType(frmMains.cbMainsSys11.SelectedIndex, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(341).Item(3) = CType(frmMains.cbMainsPhRevDetection.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(342).Item(3) = CType(frmMains.cbMainsPhaseRotAct.SelectedIndex, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(343).Item(3) = CType(frmMains.chUVEnable.CheckState, UInt16) 'Under voltage protection
            frmMain.FileSavingDataSet.Tables(0).Rows(344).Item(3) = CType((frmMains.udUVTrip.Value * ParameterArray_GC2111_R3(345, 5)), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(345).Item(3) = CType((frmMains.udUVReturn.Value * ParameterArray_GC2111_R3(344, 5)), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(346).Item(3) = CType(frmMains.chOVEnable.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(347).Item(3) = CType((frmMains.udOVTrip.Value * ParameterArray_GC2111_R3(348, 5)), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(348).Item(3) = CType((frmMains.udOVReturn.Value * ParameterArray_GC2111_R3(347, 5)), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(349).Item(3) = CType(frmMains.chUFEnable.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(350).Item(3) = CType((frmMains.udUFTrip.Value * ParameterArray_GC2111_R3(351, 5)), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(351).Item(3) = CType((frmMains.udUFReturn.Value * ParameterArray_GC2111_R3(350, 5)), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(352).Item(3) = CType(frmMains.chOFEnable.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(353).Item(3) = CType((frmMains.udOFTrip.Value * ParameterArray_GC2111_R3(354, 5)), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(354).Item(3) = CType((frmMains.udOFReturn.Value * ParameterArray_GC2111_R3(353, 5)), UInt16)

            '-----------------------------------------------------------------------------------
            'ENGINE
            '-----------------------------------------------------------------------------------
            frmMain.FileSavingDataSet.Tables(0).Rows(355).Item(3) = CType((frmEngine.udStartAttempts.Value * ParameterArray_GC2111_R3(355, 5)), UInt16) 'Start attempts - PRE 100-500 step 1 digit
            frmMain.FileSavingDataSet.Tables(0).Rows(356).Item(3) = CType(frmEngine.chDisOil.CheckState, UInt16) 'D+
            frmMain.FileSavingDataSet.Tables(0).Rows(357).Item(3) = CType((frmEngine.udDisOilTh.Value * ParameterArray_GC2111_R3(357, 5)), UInt16) 'D+ Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(358).Item(3) = CType(frmEngine.chPresMonStartSwitch.CheckState, UInt16) 'Pressure monitoring of start switch
            frmMain.FileSavingDataSet.Tables(0).Rows(359).Item(3) = CType(frmEngine.chPresMonStartSensor.CheckState, UInt16) 'Pressure monitoring of start sensor
            frmMain.FileSavingDataSet.Tables(0).Rows(360).Item(3) = CType(frmEngine.chDisOilSwitch.CheckState, UInt16) 'Disconnect when use oil switch
            frmMain.FileSavingDataSet.Tables(0).Rows(361).Item(3) = CType((frmEngine.udPresTranTime.Value * ParameterArray_GC2111_R3(361, 5)), UInt16) 'Pressure transition time
            frmMain.FileSavingDataSet.Tables(0).Rows(362).Item(3) = CType((frmEngine.udDisFreq.Value * ParameterArray_GC2111_R3(362, 5)), UInt16) 'Disconnect when use frequency
            frmMain.FileSavingDataSet.Tables(0).Rows(363).Item(3) = CType((frmEngine.udDisSpeed.Value * ParameterArray_GC2111_R3(363, 5)), UInt16) 'Disconnect when use speed
            frmMain.FileSavingDataSet.Tables(0).Rows(364).Item(3) = CType(frmEngine.cbChrgAltVolten.CheckState, UInt16) ' Charging alternator voltage
            frmMain.FileSavingDataSet.Tables(0).Rows(365).Item(3) = CType((frmEngine.udChrgAltVoltThresh.Value * ParameterArray_GC2111_R3(365, 5)), UInt16) 'Charging alternator voltage threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(366).Item(3) = CType(frmEngine.cbEngineSpeed.SelectedIndex, UInt16) ' Engine Speed -1200, Step 1 RPM,
            frmMain.FileSavingDataSet.Tables(0).Rows(367).Item(3) = CType((frmEngine.udTeeth.Value * ParameterArray_GC2111_R3(367, 5)), UInt16) 'Teeth 2-386,  Step 50
            frmMain.FileSavingDataSet.Tables(0).Rows(368).Item(3) = CType(frmEngine.chUSShut.CheckState, UInt16) 'Under speed shutdown enable
            frmMain.FileSavingDataSet.Tables(0).Rows(369).Item(3) = CType((frmEngine.udUSShutTh.Value * ParameterArray_GC2111_R3(369, 5)), UInt16) 'Under speed shutdown threshold as a percentage of rated speed eg 90%
            frmMain.FileSavingDataSet.Tables(0).Rows(370).Item(3) = CType((frmEngine.udUSShutDelay.Value * ParameterArray_GC2111_R3(370, 5)), UInt16) 'Under speed shutdown delay
            frmMain.FileSavingDataSet.Tables(0).Rows(371).Item(3) = CType((frmEngine.udOSShutTh.Value * ParameterArray_GC2111_R3(371, 5)), UInt16) 'Over speed shutdown threshold as a percentage of rated speed eg 90%
            frmMain.FileSavingDataSet.Tables(0).Rows(372).Item(3) = CType((frmEngine.udOSShutDelay.Value * ParameterArray_GC2111_R3(372, 5)), UInt16) 'Over speed shutdown delay
            frmMain.FileSavingDataSet.Tables(0).Rows(373).Item(3) = CType((frmEngine.udOvrSpdLmit2.Value * ParameterArray_GC2111_R3(373, 5)), UInt16) 'Over speed value 2 - 0 - 4000 rpm, Step 50 rpm
            frmMain.FileSavingDataSet.Tables(0).Rows(374).Item(3) = CType(frmEngine.cbLowBatAction.SelectedIndex, UInt16) 'Low battery action
            frmMain.FileSavingDataSet.Tables(0).Rows(375).Item(3) = CType((frmEngine.udLowBatTh.Value * ParameterArray_GC2111_R3(375, 5)), UInt16)  'Low battery threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(376).Item(3) = CType((frmEngine.udLowBatDelay.Value * ParameterArray_GC2111_R3(376, 5)), UInt16)  'Low battery delay
            frmMain.FileSavingDataSet.Tables(0).Rows(377).Item(3) = CType(frmEngine.cbHighBatAction.SelectedIndex, UInt16)  'High battery action
            frmMain.FileSavingDataSet.Tables(0).Rows(378).Item(3) = CType((frmEngine.udHighBatTh.Value * ParameterArray_GC2111_R3(378, 5)), UInt16)  'High battery threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(379).Item(3) = CType((frmEngine.udHighBatDelay.Value * ParameterArray_GC2111_R3(379, 5)), UInt16)  'High battery delay
            frmMain.FileSavingDataSet.Tables(0).Rows(380).Item(3) = CType(frmEngine.cbCAAction.SelectedIndex, UInt16)  'Charging alternator action
            frmMain.FileSavingDataSet.Tables(0).Rows(381).Item(3) = CType((frmEngine.udCAFailTh.Value * ParameterArray_GC2111_R3(381, 5)), UInt16)  'Charging alternator failure threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(382).Item(3) = CType((frmEngine.udCADelay.Value * ParameterArray_GC2111_R3(382, 5)), UInt16)  'Charging alternator delay
            frmMain.FileSavingDataSet.Tables(0).Rows(383).Item(3) = CType((frmEngine.udPHTime.Value * ParameterArray_GC2111_R3(383, 5)), UInt16)  'Preheat time
            frmMain.FileSavingDataSet.Tables(0).Rows(384).Item(3) = CType(frmEngine.chPHTempEn.CheckState, UInt16)  'Preheat temperature enable
            frmMain.FileSavingDataSet.Tables(0).Rows(385).Item(3) = CType((frmEngine.udPHTemp.Value * ParameterArray_GC2111_R3(385, 5)), UInt16)  'Preheat temperature value

            '-----------------------------------------------------------------------------------
            ' MAINTENANCE
            frmMain.FileSavingDataSet.Tables(0).Rows(386).Item(3) = CType(frmMaintenance.cbMnanceAction.SelectedIndex, UInt16) ' Maintenance action
            frmMain.FileSavingDataSet.Tables(0).Rows(387).Item(3) = CType((frmMaintenance.udMnanceHrsValue.Value * ParameterArray_GC2111_R3(387, 5)), UInt16) 'Maintenance Hours value
            ' The service due date is split across three rows as Day, Month and Year, each
            ' multiplied by its own factor. For example, day 15 with a factor of 1 stores 15.
            frmMain.FileSavingDataSet.Tables(0).Rows(388).Item(3) = CType(frmMaintenance.dpMnanceSerDueDate.Value.Day * ParameterArray_GC2111_R3(388, 5), UInt16) 'Maintenance-Service due date(Day): hidden value
            frmMain.FileSavingDataSet.Tables(0).Rows(389).Item(3) = CType(frmMaintenance.dpMnanceSerDueDate.Value.Month * ParameterArray_GC2111_R3(389, 5), UInt16)  'Service Due Date, M Hidden
            frmMain.FileSavingDataSet.Tables(0).Rows(390).Item(3) = CType(frmMaintenance.dpMnanceSerDueDate.Value.Year * ParameterArray_GC2111_R3(390, 5), UInt16)  'Service Due Date, Y Hidden
            '-----------------------------------------------------------------------------------
            ' Insert empty strings into the AUX main strings array
            For Index As UInt16 = 0 To 17
                ' Every call resets all 18 slots to 20 spaces, so names from an earlier save never
                ' carry over. The arithmetic below relies on this length of 20. Aux_Inputs_Strings
                ' must hold at least 18 entries.
                Aux_Inputs_Strings(Index) = "                    " '20 spaces
            Next
            '-----------------------------------------------------------------------------------
            Dim AuxStringStartPoistion As Integer
            '-----------------------------------------------------------------------------------
            ' DIGITAL INPUT A ---------------------------------------------
            AuxStringStartPoistion = System.Math.Round(Aux_Inputs_Strings(0).ToString.Length / 2) ' Get the position of the empty string
            ' The centring arithmetic always yields a start of 0 here, because every slot was just
            ' reset to 20 spaces: Round(20 / 2) = 10 and 10 - 10 = 0. The name therefore lands at
            ' the left edge of the slot, and this holds for all 18 names below.
            AuxStringStartPoistion = 10 - AuxStringStartPoistion ' 'Get the position of the empty string
            ' Remove drops as many leading spaces as the name has characters, and Insert puts the
            ' name in their place, so the slot stays exactly 20 characters long. For example,
            ' "FUEL" becomes "FUEL" followed by 16 spaces, and an empty name leaves 20 spaces. A
            ' name longer than 20 characters makes Remove throw ArgumentOutOfRangeException, and
            ' the whole function then returns False.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(AuxStringStartPoistion, DigitalInputs.tbDIAName.Text.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(AuxStringStartPoistion, DigitalInputs.tbDIAName.Text)
            ' DIGITAL INPUT B ---------------------------------------------
            AuxStringStartPoistion = System.Math.Round(Aux_Inputs_Strings(1).ToString.Length / 2) ' Get the position of the empty string
            AuxStringStartPoistion = 10 - AuxStringStartPoistion ' 'Get the position of the empty string
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(AuxStringStartPoistion, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(AuxStringStartPoistion, DigitalInputs.tbDIBName.Text)
            ' DIGITAL INPUT C ---------------------------------------------
            AuxStringStartPoistion = System.Math.Round(Aux_Inputs_Strings(2).ToString.Length / 2) ' Get the position of the empty string
            AuxStringStartPoistion = 10 - AuxStringStartPoistion ' 'Get the position of the empty string
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(AuxStringStartPoistion, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(AuxStringStartPoistion, DigitalInputs.tbDICName.Text)
            ' DIGITAL INPUT D ---------------------------------------------
            AuxStringStartPoistion = System.Math.Round(Aux_Inputs_Strings(3).ToString.Length / 2) ' Get the position of the empty string
            AuxStringStartPoistion = 10 - AuxStringStartPoistion ' 'Get the position of the empty string
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(AuxStringStartPoistion, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(AuxStringStartPoistion, DigitalInputs.tbDIDName.Text)
            ' DIGITAL INPUT E ---------------------------------------------
            AuxStringStartPoistion = System.Math.Round(Aux_Inputs_Strings(4).ToString.Length / 2) ' Get the position of the empty string
            AuxStringStartPoistion = 10 - AuxStringStartPoistion ' 'Get the position of the empty string
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(AuxStringStartPoistion, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(AuxStringStartPoistion, DigitalInputs.tbDIEName.Text)
            ' DIGITAL INPUT 2F ---------------------------------------------
            AuxStringStartPoistion = System.Math.Round(Aux_Inputs_Strings(5).ToString.Length / 2) ' Get the position of the empty string
            AuxStringStartPoistion = 10 - AuxStringStartPoistion ' 'Get the position of the empty string
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(AuxStringStartPoistion, DigitalInputs.tbDI2FName.Text.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(AuxStringStartPoistion, DigitalInputs.tbDI2FName.Text)
            ' DIGITAL INPUT 2G ---------------------------------------------
            AuxStringStartPoistion = System.Math.Round(Aux_Inputs_Strings(6).ToString.Length / 2) ' Get the position of the empty string
            AuxStringStartPoistion = 10 - AuxStringStartPoistion ' 'Get the position of the empty string
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(AuxStringStartPoistion, DigitalInputs.tbDI2GName.Text.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(AuxStringStartPoistion, DigitalInputs.tbDI2GName.Text)
            ' DIGITAL INPUT 2H ---------------------------------------------
            AuxStringStartPoistion = System.Math.Round(Aux_Inputs_Strings(7).ToString.Length / 2) ' Get the position of the empty string
            AuxStringStartPoistion = 10 - AuxStringStartPoistion ' 'Get the position of the empty string
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(AuxStringStartPoistion, DigitalInputs.tbDI2HName.Text.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(AuxStringStartPoistion, DigitalInputs.tbDI2HName.Text)
            ' DIGITAL INPUT 2I ---------------------------------------------
            AuxStringStartPoistion = System.Math.Round(Aux_Inputs_Strings(8).ToString.Length / 2) ' Get the position of the empty string
            AuxStringStartPoistion = 10 - AuxStringStartPoistion ' 'Get the position of the empty string
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(AuxStringStartPoistion, DigitalInputs.tbDI2IName.Text.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(AuxStringStartPoistion, DigitalInputs.tbDI2IName.Text)
            ' FUEL LEVEL SENSOR---------------------------------------------
            AuxStringStartPoistion = System.Math.Round(Aux_Inputs_Strings(9).ToString.Length / 2) ' Get the position of the empty string
            AuxStringStartPoistion = 10 - AuxStringStartPoistion ' 'Get the position of the empty string
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(AuxStringStartPoistion, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(AuxStringStartPoistion, InputSensorCalib.tbDIFName.Text)
            ' HWT circuit------------------------------------------------
            AuxStringStartPoistion = System.Math.Round(Aux_Inputs_Strings(10).ToString.Length / 2) ' Get the position of the empty string
            AuxStringStartPoistion = 10 - AuxStringStartPoistion ' 'Get the position of the empty string
            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).ToString.Remove(AuxStringStartPoistion, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).ToString.Insert(AuxStringStartPoistion, InputSensorCalib.tbDIHName.Text)
            ' FUEL ENGINE TEMPERATURE---------------------------------------------
            AuxStringStartPoistion = System.Math.Round(Aux_Inputs_Strings(11).ToString.Length / 2) ' Get the position of the empty string
            AuxStringStartPoistion = 10 - AuxStringStartPoistion ' 'Get the position of the empty string
            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).ToString.Remove(AuxStringStartPoistion, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).ToString.Insert(AuxStringStartPoistion, InputSensorCalib.tbEngTempDIName.Text)
            ' Shelter S1------------------------------------------------
            AuxStringStartPoistion = System.Math.Round(Aux_Inputs_Strings(12).ToString.Length / 2) ' Get the position of the empty string
            AuxStringStartPoistion = 10 - AuxStringStartPoistion ' 'Get the position of the empty string
            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).ToString.Remove(AuxStringStartPoistion, InputSensorCalib.tbDIMName.Text.Length)
            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).ToString.Insert(AuxStringStartPoistion, InputSensorCalib.tbDIMName.Text)
            ' Shelter S2------------------------------------------------
            AuxStringStartPoistion = System.Math.Round(Aux_Inputs_Strings(13).ToString.Length / 2) ' Get the position of the empty string
            AuxStringStartPoistion = 10 - AuxStringStartPoistion ' 'Get the position of the empty string
            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).ToString.Remove(AuxStringStartPoistion, InputSensorCalib.tbDINName.Text.Length)
            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).ToString.Insert(AuxStringStartPoistion, InputSensorCalib.tbDINName.Text)
            ' LOP CUrrent------------------------------------------------
            AuxStringStartPoistion = System.Math.Round(Aux_Inputs_Strings(14).ToString.Length / 2) ' Get the position of the empty string
            AuxStringStartPoistion = 10 - AuxStringStartPoistion ' 'Get the position of the empty string
            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).ToString.Remove(AuxStringStartPoistion, InputSensorCalib.tbDIOName.Text.Length)
            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).ToString.Insert(AuxStringStartPoistion, InputSensorCalib.tbDIOName.Text)
            ' DIGITAL INPUT 4 ---------------------------------------------
            AuxStringStartPoistion = System.Math.Round(Aux_Inputs_Strings(15).ToString.Length / 2) ' Get the position of the empty string
            AuxStringStartPoistion = 10 - AuxStringStartPoistion ' 'Get the position of the empty string
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).ToString.Remove(AuxStringStartPoistion, InputSensorCalib.tbS4DigitalInputName.Text.Length)
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).ToString.Insert(AuxStringStartPoistion, InputSensorCalib.tbS4DigitalInputName.Text)
            ' S2 - Aux---------------------------------------------
            AuxStringStartPoistion = System.Math.Round(Aux_Inputs_Strings(16).ToString.Length / 2) ' Get the position of the empty string
            AuxStringStartPoistion = 10 - AuxStringStartPoistion ' 'Get the position of the empty string
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).ToString.Remove(AuxStringStartPoistion, InputSensorCalib.tbS2AuxName.Text.Length)
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).ToString.Insert(AuxStringStartPoistion, InputSensorCalib.tbS2AuxName.Text)
            '-----------------------------------------------------------------------------------------------------------------
            ' PROFILE ID
            AuxStringStartPoistion = System.Math.Round(Aux_Inputs_Strings(17).ToString.Length / 2) ' Get the position of the empty string
            AuxStringStartPoistion = 10 - AuxStringStartPoistion ' 'Get the position of the empty string
            Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).ToString.Remove(AuxStringStartPoistion, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).ToString.Insert(AuxStringStartPoistion, frmModule.tbProfileId.Text)
            '-----------------------------------------------------------------------------------------------------------------
            ' Send auxillary input names to struct
            For Index As UInt16 = 0 To 17
                ' Aux_Inputs_Strings(0) to (17) go to rows 392 to 409; for example, Index 0 gives
                ' 390 + 2 = 392 and Index 17 gives 409. The slot order set above (DI A first,
                ' Profile ID last) is therefore the row order in the saved file.
                frmMain.FileSavingDataSet.Tables(0).Rows(390 + (Index + 2)).Item(3) = Aux_Inputs_Strings(Index)
            Next

        Catch ex As Exception
            ' Any exception returns False without a message and without undoing anything. Rows
            ' written before the failing statement keep their new values, so after a False result
            ' the table mixes new settings with whatever it held before.
            Return False
        End Try
        ' Reached only when no statement above threw, so True means every row listed in this
        ' function was written.
        Return True
    End Function
End Module
