Option Explicit On
Partial Module M_GC1111_R2

    ''' <summary>
    ''' Copies every screen setting into column 3 of table 0 of the file data set, one setting per
    ''' row, so each row number is the fixed slot of that parameter in the saved file. Returns True
    ''' only when every step completes. Any exception stops the copy at that step and returns False.
    ''' Rows written before it keep their new values, and later rows keep whatever they held before.
    ''' </summary>
    Public Function FinaliseXmlConfig_GC1111R2() As Boolean
        Try

            ' Row 0 holds the file type and is always 1.
            frmMain.FileSavingDataSet.Tables(0).Rows(0).Item(3) = 1 ' File Type

            ' Module Menu

            frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3) = frmModule.cbPowerOnMode.SelectedIndex  ' Power On Mode
            ' CheckState converts to 0 when unchecked and 1 when checked; an indeterminate box
            ' gives 2. Every flag row read this way follows the same rule.
            frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3) = Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)  ' Power On Lamp Test
            ' Always 0; no control on the screens feeds this row.
            frmMain.FileSavingDataSet.Tables(0).Rows(3).Item(3) = 0   '*** Type of Screen Saver
            frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3) = Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState)  ' Deep Sleep Enable
            ' Contrast goes through Convert.ToInt16, so this row is signed, unlike the unsigned
            ' rows around it.
            frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3) = Convert.ToInt16(frmModule.udContrast.Value)  ' Contrast
            frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3) = Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState) ' Power Save Mode
            ' SelectedIndex is stored as it is, so the position of an item in its list is the
            ' stored code. When nothing is selected, -1 is written.
            frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3) = frmModule.cbCommMode.SelectedIndex   ' Communication Mode
            ' Val reads only the leading number of the text and gives 0 for text that does not
            ' start with one, so this row never fails the save.
            frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3) = Val(frmModule.udMBSlave.Text)  ' Modbus address
            frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3) = frmModule.cbMBBaudrate.SelectedIndex  ' Modbus Baudrate
            ' SelectedItem is Nothing when the list has no selection, so ToString throws and the
            ' save returns False. Every row read through GetIntegerFromString needs a selected
            ' item.
            frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 42)   ' Digital Input A Source
            ' Each digital input takes five consecutive rows: source, polarity, action, active-in
            ' and delay. Input A starts at row 34 and input E ends at row 58.
            frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3) = DigitalInputs.cbDIAPolarity.SelectedIndex  ' Digital Input A Polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3) = DigitalInputs.cbDIAAction.SelectedIndex  ' Digital Input A Action
            frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3) = DigitalInputs.cbDIAActiv.SelectedIndex  ' Digital Input A Active in
            ' Delays and thresholds are stored as whole counts: the screen value times the scale
            ' held in column 5 of the same parameter's entry. For example, 2.5 with a scale of 10
            ' gives 25. Convert.ToUInt16 rounds a Decimal to the nearest integer, with halves
            ' going to even. It throws for results below 0 or above 65535, which ends the save
            ' with False; the same holds for every scaled row below.
            frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * CDec(ParameterArray_GC1111_R2(38, 5)))  ' Digital Input A Delay
            frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 42)   ' Digital Input B Source
            frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3) = DigitalInputs.cbDIBPolarity.SelectedIndex  ' Digital Input B Polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3) = DigitalInputs.cbDIBAction.SelectedIndex  ' Digital Input B Action
            frmMain.FileSavingDataSet.Tables(0).Rows(42).Item(3) = DigitalInputs.cbDIBActiv.SelectedIndex  ' Digital Input B Active in
            frmMain.FileSavingDataSet.Tables(0).Rows(43).Item(3) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * CDec(ParameterArray_GC1111_R2(43, 5)))  ' Digital Input B Delay
            frmMain.FileSavingDataSet.Tables(0).Rows(44).Item(3) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 42)   ' Digital Input C Source
            frmMain.FileSavingDataSet.Tables(0).Rows(45).Item(3) = DigitalInputs.cbDICPolarity.SelectedIndex  ' Digital Input C Polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(46).Item(3) = DigitalInputs.cbDICAction.SelectedIndex  ' Digital Input C Action
            frmMain.FileSavingDataSet.Tables(0).Rows(47).Item(3) = DigitalInputs.cbDICActiv.SelectedIndex  ' Digital Input C Active in
            frmMain.FileSavingDataSet.Tables(0).Rows(48).Item(3) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * CDec(ParameterArray_GC1111_R2(48, 5)))  ' Digital Input C Delay
            frmMain.FileSavingDataSet.Tables(0).Rows(49).Item(3) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 42)  ' Digital Input D Source
            frmMain.FileSavingDataSet.Tables(0).Rows(50).Item(3) = DigitalInputs.cbDIDPolarity.SelectedIndex  ' Digital Input D Polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(51).Item(3) = DigitalInputs.cbDIDAction.SelectedIndex  ' Digital Input D Action
            frmMain.FileSavingDataSet.Tables(0).Rows(52).Item(3) = DigitalInputs.cbDIDActiv.SelectedIndex  ' Digital Input D Active in
            frmMain.FileSavingDataSet.Tables(0).Rows(53).Item(3) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * CDec(ParameterArray_GC1111_R2(53, 5)))  ' Digital Input D Delay
            frmMain.FileSavingDataSet.Tables(0).Rows(54).Item(3) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 42)   ' Digital Input E Source
            frmMain.FileSavingDataSet.Tables(0).Rows(55).Item(3) = DigitalInputs.cbDIEPolarity.SelectedIndex  ' Digital Input E Polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(56).Item(3) = DigitalInputs.cbDIEAction.SelectedIndex  ' Digital Input E Action
            frmMain.FileSavingDataSet.Tables(0).Rows(57).Item(3) = DigitalInputs.cbDIEActiv.SelectedIndex  ' Digital Input E Active in
            frmMain.FileSavingDataSet.Tables(0).Rows(58).Item(3) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * CDec(ParameterArray_GC1111_R2(58, 5)))   ' Digital Input E Delay
            ' Input Sensor Calibration Menu
            frmMain.FileSavingDataSet.Tables(0).Rows(59).Item(3) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex 'Analog LOP Resistive Source
            ' The sensor inputs use the same five-row group, starting at rows 59, 65, 71 and 77,
            ' each with the analog source selection in front.
            frmMain.FileSavingDataSet.Tables(0).Rows(60).Item(3) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 42) '  LOP Resistive digital input source
            frmMain.FileSavingDataSet.Tables(0).Rows(61).Item(3) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex  ' LOP Resistive digital input Polarity Selection
            frmMain.FileSavingDataSet.Tables(0).Rows(62).Item(3) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex  ' LOP Resistive digital input Action
            frmMain.FileSavingDataSet.Tables(0).Rows(63).Item(3) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex  ' LOP Resistive digital input Active in
            frmMain.FileSavingDataSet.Tables(0).Rows(64).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * CDec(ParameterArray_GC1111_R2(64, 5)))  'LOP Resistive digital input Active Delay
            frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3) = InputSensorCalib.cbLowAction.SelectedIndex  ' Low Oil Pressure Action
            frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3) = Convert.ToUInt16(InputSensorCalib.udLowThres.Value * CDec(ParameterArray_GC1111_R2(11, 5)))  ' Low Oil Pressure Shutdown Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3) = Convert.ToUInt16(InputSensorCalib.chOilAlarm.CheckState)  ' Low Oil Pressure Warning Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(65).Item(3) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex 'Analog Engine Temperature Source
            frmMain.FileSavingDataSet.Tables(0).Rows(66).Item(3) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 42) ' High water temp digital input source
            frmMain.FileSavingDataSet.Tables(0).Rows(67).Item(3) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex   ' High water temp digital input polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(68).Item(3) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex  ' High water temp digital input Action
            frmMain.FileSavingDataSet.Tables(0).Rows(69).Item(3) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex  ' High water temp digital input Active in
            frmMain.FileSavingDataSet.Tables(0).Rows(70).Item(3) = Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * CDec(ParameterArray_GC1111_R2(70, 5)))   ' High water temp digital input Active Delay
            frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3) = InputSensorCalib.cbTempAction.SelectedIndex  ' High Water Action
            frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3) = Convert.ToUInt16(InputSensorCalib.udTempThres.Value * CDec(ParameterArray_GC1111_R2(14, 5)))  ' High Water Shutdown Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3) = Convert.ToUInt16(InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState) ' High water Circuit Fault Warning Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(71).Item(3) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex 'Analog FLS Source
            frmMain.FileSavingDataSet.Tables(0).Rows(72).Item(3) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 42) ' FLS Digital input Source
            frmMain.FileSavingDataSet.Tables(0).Rows(73).Item(3) = InputSensorCalib.cbDIHPolarity.SelectedIndex ' FLS Digital input Polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(74).Item(3) = InputSensorCalib.cbDIHAction.SelectedIndex ' FLS Digital input Action
            frmMain.FileSavingDataSet.Tables(0).Rows(75).Item(3) = InputSensorCalib.cbDIHActiv.SelectedIndex  ' FLS Digital input Active in
            frmMain.FileSavingDataSet.Tables(0).Rows(76).Item(3) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * CDec(ParameterArray_GC1111_R2(76, 5)))  ' FLS Digital input Delay
            frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3) = Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState) ' Low Fuel Shutdown Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * CDec(ParameterArray_GC1111_R2(17, 5))) ' Low Fuel Shutdown Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3) = Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState) ' Low fuel Warning Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * CDec(ParameterArray_GC1111_R2(19, 5))) ' Low Fuel Notification Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * CDec(ParameterArray_GC1111_R2(20, 5)))  ' Tank Capacity
            frmMain.FileSavingDataSet.Tables(0).Rows(21).Item(3) = Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState) ' Fuel Fuel Theft Enable 
            frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * CDec(ParameterArray_GC1111_R2(22, 5))) ' Fuel Theft Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3) = Convert.ToUInt16(InputSensorCalib.udSenLowVolt.Value * CDec(ParameterArray_GC1111_R2(23, 5)))  ' Sensor Low Voltage
            frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3) = Convert.ToUInt16(InputSensorCalib.udSenHighVolt.Value * CDec(ParameterArray_GC1111_R2(24, 5))) ' Sensor High Voltage
            frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3) = Convert.ToUInt16(InputSensorCalib.chTankTyp.CheckState) ' Tank Type
            frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3) = Convert.ToUInt16(InputSensorCalib.udTankWidth.Value * CDec(ParameterArray_GC1111_R2(26, 5))) ' Tank 0 Width
            frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3) = Convert.ToUInt16(InputSensorCalib.udTankLen1.Value * CDec(ParameterArray_GC1111_R2(27, 5))) ' Tank 0 Length
            frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3) = Convert.ToUInt16(InputSensorCalib.udTankHeight1.Value * CDec(ParameterArray_GC1111_R2(28, 5))) ' Tank 0 Height
            frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3) = Convert.ToUInt16(InputSensorCalib.udTankLen2.Value * CDec(ParameterArray_GC1111_R2(29, 5))) ' Tank 1 Length
            frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3) = Convert.ToUInt16(InputSensorCalib.udTankHeight2.Value * CDec(ParameterArray_GC1111_R2(30, 5))) ' Tank 1 Height

            frmMain.FileSavingDataSet.Tables(0).Rows(77).Item(3) = InputSensorCalib.cbLOPCurrSelectn.SelectedIndex 'Analog LOP current type Selection
            frmMain.FileSavingDataSet.Tables(0).Rows(78).Item(3) = GetIntegerFromString(InputSensorCalib.cbDIOSource.SelectedItem.ToString, 42)   ' LOP Current Digital Input Source
            frmMain.FileSavingDataSet.Tables(0).Rows(79).Item(3) = InputSensorCalib.cbDIOPolarity.SelectedIndex  ' LOP Current Digital Input polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(80).Item(3) = InputSensorCalib.cbDIOAction.SelectedIndex  ' LOP Current Digital Input Action 
            frmMain.FileSavingDataSet.Tables(0).Rows(81).Item(3) = InputSensorCalib.cbDIOActivation.SelectedIndex  ' LOP Current Digital Input Active in
            frmMain.FileSavingDataSet.Tables(0).Rows(82).Item(3) = Convert.ToUInt16(InputSensorCalib.udDIODelay.Value * CDec(ParameterArray_GC1111_R2(82, 5)))  ' LOP Current Digital Input Delay

            frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3) = InputSensorCalib.cbS3LOPAction.SelectedIndex ' Low Oil Pressure Shutdown Action
            frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3) = Convert.ToUInt16(InputSensorCalib.udS3LOPThreshold.Value * CDec(ParameterArray_GC1111_R2(11, 5))) ' Low Oil Pressure Shutdown Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3) = Convert.ToUInt16(InputSensorCalib.chLOPCurCktAlarm.CheckState)  ' Low Oil Pressure Current Circuit Fault Warning Enable

            ' Each of the four sensor curves has 10 points stored as x,y pairs in consecutive
            ' rows. LOP resistive uses 83 to 102, engine temperature 103 to 122, fuel level 123 to
            ' 142 and LOP current 143 to 162. For example, point 3 of the engine temperature curve
            ' goes to rows 109 and 110.
            For pointcount As Integer = 0 To 9
                ' Integer.Parse throws on an empty or non-numeric box. Double.Parse on the
                ' following lines follows the current culture's decimal separator. Either failure
                ' ends the save with False.
                frmMain.FileSavingDataSet.Tables(0).Rows(83 + (2 * pointcount)).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(pointcount).Text))    'LOP Resistive profile RESISTANCE
                ' One scale, taken from the first pressure row, is applied to all 10 points of
                ' this curve, and the product is rounded to the nearest integer.
                frmMain.FileSavingDataSet.Tables(0).Rows(84 + (2 * pointcount)).Item(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(pointcount).Text) * ParameterArray_GC1111_R2(84, 5))    'LOP Resistive profile PRESSURE
                frmMain.FileSavingDataSet.Tables(0).Rows(103 + (2 * pointcount)).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(pointcount).Text))    'Engine Temperature profile RESISTANCE
                ' Temperatures go through Convert.ToInt16, so points below zero are kept as
                ' negative values within -32768 to 32767.
                frmMain.FileSavingDataSet.Tables(0).Rows(104 + (2 * pointcount)).Item(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbETy(pointcount).Text) * ParameterArray_GC1111_R2(104, 5))    'Engine Temperature profile TEMPERATURE
                frmMain.FileSavingDataSet.Tables(0).Rows(123 + (2 * pointcount)).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(pointcount).Text))     'FLS Profile Resistance
                frmMain.FileSavingDataSet.Tables(0).Rows(124 + (2 * pointcount)).Item(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(pointcount).Text) * ParameterArray_GC1111_R2(124, 5))     ' FLS Profile Fuel Level
                ' On the current curve both axes are scaled: x by the factor of row 143 and y by
                ' that of row 144.
                frmMain.FileSavingDataSet.Tables(0).Rows(143 + (2 * pointcount)).Item(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPCurrx(pointcount).Text) * ParameterArray_GC1111_R2(143, 5))   'LOP Current Profile for CURRENT
                frmMain.FileSavingDataSet.Tables(0).Rows(144 + (2 * pointcount)).Item(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPCurry(pointcount).Text) * ParameterArray_GC1111_R2(144, 5))   'LOP Current Profile for PRESSURE
            Next
            ' Outputs Menu
            frmMain.FileSavingDataSet.Tables(0).Rows(163).Item(3) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 137)   ' Digital Output A Source
            ' Each output takes two rows, source then polarity, so outputs A to F fill rows 163 to
            ' 174.
            frmMain.FileSavingDataSet.Tables(0).Rows(164).Item(3) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)   ' Digital Output A Polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(165).Item(3) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 137)   ' ' Digital Output B Source
            frmMain.FileSavingDataSet.Tables(0).Rows(166).Item(3) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)   ' Digital Output B Polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(167).Item(3) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 137)   ' ' Digital Output C Source
            frmMain.FileSavingDataSet.Tables(0).Rows(168).Item(3) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)   ' Digital Output C Polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(169).Item(3) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 137)   ' ' Digital Output D Source
            frmMain.FileSavingDataSet.Tables(0).Rows(170).Item(3) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)   ' Digital Output D Polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(171).Item(3) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 137)   ' ' Digital Output E Source
            frmMain.FileSavingDataSet.Tables(0).Rows(172).Item(3) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)   ' Digital Output E Polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(173).Item(3) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 137)   ' ' Digital Output F Source
            frmMain.FileSavingDataSet.Tables(0).Rows(174).Item(3) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)    ' Digital Output F Polarity

            ' Timers Menu
            frmMain.FileSavingDataSet.Tables(0).Rows(175).Item(3) = Convert.ToUInt16(frmTimers.udCrankTime.Value * CDec(ParameterArray_GC1111_R2(175, 5))) ' Crank Time
            frmMain.FileSavingDataSet.Tables(0).Rows(176).Item(3) = Convert.ToUInt16(frmTimers.udCrankRest.Value * CDec(ParameterArray_GC1111_R2(176, 5))) ' Crank Rest
            frmMain.FileSavingDataSet.Tables(0).Rows(177).Item(3) = Convert.ToUInt16(frmTimers.udMonOn.Value * CDec(ParameterArray_GC1111_R2(177, 5)))  ' Programmable Outputs Monitoring ON Delay
            frmMain.FileSavingDataSet.Tables(0).Rows(178).Item(3) = Convert.ToUInt16(frmTimers.udMainsTrans.Value * CDec(ParameterArray_GC1111_R2(178, 5))) ' Mains Transfer Delay
            frmMain.FileSavingDataSet.Tables(0).Rows(179).Item(3) = Convert.ToUInt16(frmTimers.udGenTrans.Value * CDec(ParameterArray_GC1111_R2(179, 5))) ' Generator Transfer Delay
            frmMain.FileSavingDataSet.Tables(0).Rows(180).Item(3) = Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * CDec(ParameterArray_GC1111_R2(180, 5))) ' Warm Up Delay
            frmMain.FileSavingDataSet.Tables(0).Rows(181).Item(3) = Convert.ToUInt16(frmTimers.udStartDelay.Value * CDec(ParameterArray_GC1111_R2(181, 5))) ' Start-Up Delay
            frmMain.FileSavingDataSet.Tables(0).Rows(182).Item(3) = Convert.ToUInt16(frmTimers.udReturnDelay.Value * CDec(ParameterArray_GC1111_R2(182, 5))) ' Return to Mains Delay
            frmMain.FileSavingDataSet.Tables(0).Rows(183).Item(3) = Convert.ToUInt16(frmTimers.udCoolTime.Value * CDec(ParameterArray_GC1111_R2(183, 5))) ' Cool Down Period
            frmMain.FileSavingDataSet.Tables(0).Rows(184).Item(3) = Convert.ToUInt16(frmTimers.udFailStop.Value * CDec(ParameterArray_GC1111_R2(184, 5))) ' Failed to Stop Delay
            frmMain.FileSavingDataSet.Tables(0).Rows(185).Item(3) = Convert.ToUInt16(frmTimers.udStopSol.Value * CDec(ParameterArray_GC1111_R2(185, 5))) ' Stop Solenoid Delay
            frmMain.FileSavingDataSet.Tables(0).Rows(186).Item(3) = Convert.ToUInt16(frmTimers.udTransTime.Value * CDec(ParameterArray_GC1111_R2(186, 5))) ' Failed to Transfer Delay
            frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3) = Convert.ToUInt16(frmTimers.udPowerSave.Value * CDec(ParameterArray_GC1111_R2(187, 5))) ' Power Save Mode Timer
            frmMain.FileSavingDataSet.Tables(0).Rows(188).Item(3) = Convert.ToUInt16(frmTimers.udPageDisplay.Value * CDec(ParameterArray_GC1111_R2(188, 5))) ' Page Display Timer
            frmMain.FileSavingDataSet.Tables(0).Rows(189).Item(3) = Convert.ToUInt16(frmTimers.udDeepSleep.Value * CDec(ParameterArray_GC1111_R2(189, 5))) ' Deep Sleep Mode Timer

            'Generator Menu
            If (frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False) Then
                ' Row 190 is written only when exactly one of the two buttons is checked;
                ' otherwise it keeps the value it already had.
                frmMain.FileSavingDataSet.Tables(0).Rows(190).Item(3) = 1
            ElseIf (frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False) Then
                frmMain.FileSavingDataSet.Tables(0).Rows(190).Item(3) = 0
            End If

            frmMain.FileSavingDataSet.Tables(0).Rows(191).Item(3) = frmGenerator.cbPoles.SelectedIndex ' Number of Poles
            frmMain.FileSavingDataSet.Tables(0).Rows(192).Item(3) = frmGenerator.cbACSys.SelectedIndex  'A/C System
            frmMain.FileSavingDataSet.Tables(0).Rows(193).Item(3) = Convert.ToUInt16(frmGenerator.udLoadVolt.Value * CDec(ParameterArray_GC1111_R2(193, 5))) ' Load Voltage 
            frmMain.FileSavingDataSet.Tables(0).Rows(194).Item(3) = Convert.ToUInt16(frmGenerator.udLoadFreq.Value * CDec(ParameterArray_GC1111_R2(194, 5))) ' Load Frequency
            frmMain.FileSavingDataSet.Tables(0).Rows(195).Item(3) = Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState) ' Alternator Phase Rotation Detection
            frmMain.FileSavingDataSet.Tables(0).Rows(196).Item(3) = frmGenerator.cbDGPhaseRotAct.SelectedIndex ' Digital Input Phase Rotation Action
            frmMain.FileSavingDataSet.Tables(0).Rows(197).Item(3) = Convert.ToUInt16(frmGenerator.chUVShut.CheckState)  ' Under Voltage Shutdown  Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(198).Item(3) = Convert.ToUInt16(frmGenerator.udUVShutTh.Value * CDec(ParameterArray_GC1111_R2(198, 5))) ' Under Voltage Shutdown Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(199).Item(3) = Convert.ToUInt16(frmGenerator.chUVWar.CheckState)  ' Under Voltage Warning Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(200).Item(3) = Convert.ToUInt16(frmGenerator.udUVWarTh.Value * CDec(ParameterArray_GC1111_R2(200, 5))) ' Under Voltage Warning Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(201).Item(3) = Convert.ToUInt16(frmGenerator.chOVShut.CheckState)  ' Over Voltage Shutdown  Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(202).Item(3) = Convert.ToUInt16(frmGenerator.udOVShutTh.Value * CDec(ParameterArray_GC1111_R2(202, 5))) ' Over Voltage Shutdown Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(203).Item(3) = Convert.ToUInt16(frmGenerator.chOVWar.CheckState)  ' Over Voltage Warning Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(204).Item(3) = Convert.ToUInt16(frmGenerator.udOVWarTh.Value * CDec(ParameterArray_GC1111_R2(204, 5))) ' Over Voltage Warning Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(205).Item(3) = Convert.ToUInt16(frmGenerator.chUFShut.CheckState)  ' Under Frequency (P.) Shutdown  Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(206).Item(3) = Convert.ToUInt16(frmGenerator.udUFShutTh.Value * CDec(ParameterArray_GC1111_R2(206, 5))) ' Under Frequency (P.) Shutdown Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(207).Item(3) = Convert.ToUInt16(frmGenerator.chUFWar.CheckState)  ' Under Frequency (P.) Warning Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(208).Item(3) = Convert.ToUInt16(frmGenerator.udUFWarTh.Value * CDec(ParameterArray_GC1111_R2(208, 5))) ' Under Frequency (P.) Warning Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(209).Item(3) = Convert.ToUInt16(frmGenerator.chOFShut.CheckState) ' Over Frequency (P.) Shutdown  Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(210).Item(3) = Convert.ToUInt16(frmGenerator.udOFShutTh.Value * CDec(ParameterArray_GC1111_R2(210, 5))) ' Over Frequency (P.) Shutdown Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(211).Item(3) = Convert.ToUInt16(frmGenerator.chOFWar.CheckState)  ' Over Frequency (P.) Warning Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(212).Item(3) = Convert.ToUInt16(frmGenerator.udOFWarTh.Value * CDec(ParameterArray_GC1111_R2(212, 5))) ' Over Frequency (P.) Warning Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(213).Item(3) = Convert.ToUInt16(frmGenerator.udCTPri.Value * CDec(ParameterArray_GC1111_R2(213, 5))) ' CT Primary
            frmMain.FileSavingDataSet.Tables(0).Rows(214).Item(3) = Convert.ToUInt16(frmGenerator.udFLRate.Value * CDec(ParameterArray_GC1111_R2(214, 5))) ' Full Load Rating
            ' Rows here are written out of numeric order. Each statement fills its own slot, so
            ' the order of these statements does not change the result.
            frmMain.FileSavingDataSet.Tables(0).Rows(217).Item(3) = frmGenerator.cbOCAction.SelectedIndex ' Overcurrent Action
            frmMain.FileSavingDataSet.Tables(0).Rows(215).Item(3) = Convert.ToUInt16(frmGenerator.udOCTh.Value * CDec(ParameterArray_GC1111_R2(215, 5))) ' Overcurrent Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(216).Item(3) = Convert.ToUInt16(frmGenerator.udOCDelay.Value * CDec(ParameterArray_GC1111_R2(216, 5))) ' Overcurrent Delay
            frmMain.FileSavingDataSet.Tables(0).Rows(218).Item(3) = frmGenerator.cbLoadUnbalAction.SelectedIndex ' Load Unbalance Action
            frmMain.FileSavingDataSet.Tables(0).Rows(219).Item(3) = Convert.ToUInt16(frmGenerator.udLoadUnbalTh.Value * CDec(ParameterArray_GC1111_R2(219, 5))) ' Load Unbalance Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(220).Item(3) = Convert.ToUInt16(frmGenerator.udLoadUnbalDelay.Value * CDec(ParameterArray_GC1111_R2(220, 5))) 'Load Unbalance Delay 
            frmMain.FileSavingDataSet.Tables(0).Rows(221).Item(3) = Convert.ToUInt16(frmGenerator.udGenRate.Value * CDec(ParameterArray_GC1111_R2(221, 5))) ' Generator Power Rating
            frmMain.FileSavingDataSet.Tables(0).Rows(224).Item(3) = frmGenerator.cbOLAction.SelectedIndex ' OverLoad Action
            frmMain.FileSavingDataSet.Tables(0).Rows(222).Item(3) = Convert.ToUInt16(frmGenerator.udLoadMonTh.Value * CDec(ParameterArray_GC1111_R2(222, 5))) ' OverLoad Treshold
            frmMain.FileSavingDataSet.Tables(0).Rows(223).Item(3) = Convert.ToUInt16(frmGenerator.udOLDelay.Value * CDec(ParameterArray_GC1111_R2(223, 5))) ' OverLoad Delay

            ' Mains Menu
            frmMain.FileSavingDataSet.Tables(0).Rows(226).Item(3) = Convert.ToUInt16(frmMains.chMainsMonEn.CheckState)  ' Mains Monitoring Enable
            ' Same as above: row 226 before 225 has no effect on the stored values.
            frmMain.FileSavingDataSet.Tables(0).Rows(225).Item(3) = frmMains.cbMainsSys11.SelectedIndex ' Mains Type
            frmMain.FileSavingDataSet.Tables(0).Rows(227).Item(3) = Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState) ' Mains Phase Rotation Detection
            frmMain.FileSavingDataSet.Tables(0).Rows(228).Item(3) = frmMains.cbMainsPhaseRotAct.SelectedIndex ' Digital Input Phase Rotation Action
            frmMain.FileSavingDataSet.Tables(0).Rows(229).Item(3) = Convert.ToUInt16(frmMains.chUVEnable.CheckState) ' Under Voltage Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(230).Item(3) = Convert.ToUInt16(frmMains.udUVTrip.Value * CDec(ParameterArray_GC1111_R2(231, 5))) ' Under Voltage Trip Value
            frmMain.FileSavingDataSet.Tables(0).Rows(231).Item(3) = Convert.ToUInt16(frmMains.udUVReturn.Value * CDec(ParameterArray_GC1111_R2(230, 5))) ' Under Voltage Return Value
            frmMain.FileSavingDataSet.Tables(0).Rows(232).Item(3) = Convert.ToUInt16(frmMains.chOVEnable.CheckState) ' Over Voltage Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(233).Item(3) = Convert.ToUInt16(frmMains.udOVTrip.Value * CDec(ParameterArray_GC1111_R2(234, 5))) ' Over Voltage Trip Value
            frmMain.FileSavingDataSet.Tables(0).Rows(234).Item(3) = Convert.ToUInt16(frmMains.udOVReturn.Value * CDec(ParameterArray_GC1111_R2(233, 5))) ' Over Voltage Return Value
            frmMain.FileSavingDataSet.Tables(0).Rows(235).Item(3) = Convert.ToUInt16(frmMains.chUFEnable.CheckState) ' Under Frequecy Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(236).Item(3) = Convert.ToUInt16(frmMains.udUFTrip.Value * CDec(ParameterArray_GC1111_R2(237, 5))) ' Under Frequency Trip Value
            frmMain.FileSavingDataSet.Tables(0).Rows(237).Item(3) = Convert.ToUInt16(frmMains.udUFReturn.Value * CDec(ParameterArray_GC1111_R2(236, 5))) ' Under Frequency Return Value
            frmMain.FileSavingDataSet.Tables(0).Rows(238).Item(3) = Convert.ToUInt16(frmMains.chOFEnable.CheckState) ' Over Frequecy Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(239).Item(3) = Convert.ToUInt16(frmMains.udOFTrip.Value * CDec(ParameterArray_GC1111_R2(240, 5))) ' Over Frequency Trip Value
            frmMain.FileSavingDataSet.Tables(0).Rows(240).Item(3) = Convert.ToUInt16(frmMains.udOFReturn.Value * CDec(ParameterArray_GC1111_R2(239, 5))) ' Over Frequency Return Value

            'Engine Menu
            frmMain.FileSavingDataSet.Tables(0).Rows(241).Item(3) = Convert.ToUInt16(frmEngine.udStartAttempts.Value * CDec(ParameterArray_GC1111_R2(241, 5))) ' Number of Start Attempts
            frmMain.FileSavingDataSet.Tables(0).Rows(242).Item(3) = Convert.ToUInt16(frmEngine.chDisOil.CheckState)  ' Priorotize the disable of  LOP
            frmMain.FileSavingDataSet.Tables(0).Rows(243).Item(3) = Convert.ToUInt16(frmEngine.udDisOilTh.Value * CDec(ParameterArray_GC1111_R2(243, 5))) ' Disable of LOP Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(244).Item(3) = Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState) ' Pressure Monitoring is the starting switch
            frmMain.FileSavingDataSet.Tables(0).Rows(245).Item(3) = Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState) ' Pressure Monitoring is the switch for disable Low Pressure
            frmMain.FileSavingDataSet.Tables(0).Rows(246).Item(3) = Convert.ToUInt16(frmEngine.udPresTranTime.Value * CDec(ParameterArray_GC1111_R2(246, 5))) ' Pressure Monitoring Transient Time
            frmMain.FileSavingDataSet.Tables(0).Rows(247).Item(3) = Convert.ToUInt16(frmEngine.udDisFreq.Value * CDec(ParameterArray_GC1111_R2(247, 5))) ' Set Frequency for Disable Low Oil Pressure
            frmMain.FileSavingDataSet.Tables(0).Rows(248).Item(3) = Convert.ToUInt16(frmEngine.udDisSpeed.Value * CDec(ParameterArray_GC1111_R2(248, 5))) ' Disable Speed of Engine
            frmMain.FileSavingDataSet.Tables(0).Rows(249).Item(3) = frmEngine.cbEngineSpeed.SelectedIndex ' Set Engine Speed Measurement
            frmMain.FileSavingDataSet.Tables(0).Rows(250).Item(3) = Convert.ToUInt16(frmEngine.udTeeth.Value * CDec(ParameterArray_GC1111_R2(250, 5))) ' Number of Teeth of Flywheel
            frmMain.FileSavingDataSet.Tables(0).Rows(251).Item(3) = Convert.ToUInt16(frmEngine.udWpointFreq.Value * CDec(ParameterArray_GC1111_R2(251, 5))) ' W-Point Overspeed Setpoint
            frmMain.FileSavingDataSet.Tables(0).Rows(252).Item(3) = Convert.ToUInt16(frmEngine.chUSShut.CheckState) ' Underspeed Enable Shutdown
            frmMain.FileSavingDataSet.Tables(0).Rows(253).Item(3) = Convert.ToUInt16(frmEngine.udUSShutTh.Value * CDec(ParameterArray_GC1111_R2(253, 5))) ' Under Speed Shutdown Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(254).Item(3) = Convert.ToUInt16(frmEngine.udUSShutDelay.Value * CDec(ParameterArray_GC1111_R2(254, 5))) ' Under Speed Shutdown Delay
            frmMain.FileSavingDataSet.Tables(0).Rows(255).Item(3) = Convert.ToUInt16(frmEngine.udOSShutTh.Value * CDec(ParameterArray_GC1111_R2(255, 5))) ' Over Speed Shutdown Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(256).Item(3) = Convert.ToUInt16(frmEngine.udOSShutDelay.Value * CDec(ParameterArray_GC1111_R2(256, 5))) ' Over Speed Shutdown Delay
            frmMain.FileSavingDataSet.Tables(0).Rows(257).Item(3) = frmEngine.cbLowBatAction.SelectedIndex ' Low Battery Action
            frmMain.FileSavingDataSet.Tables(0).Rows(258).Item(3) = Convert.ToUInt16(frmEngine.udLowBatTh.Value * CDec(ParameterArray_GC1111_R2(258, 5))) ' Low Battery Treshold
            frmMain.FileSavingDataSet.Tables(0).Rows(259).Item(3) = Convert.ToUInt16(frmEngine.udLowBatDelay.Value * CDec(ParameterArray_GC1111_R2(259, 5))) ' Low Battery Delay
            frmMain.FileSavingDataSet.Tables(0).Rows(260).Item(3) = frmEngine.cbHighBatAction.SelectedIndex ' High Battery Action
            frmMain.FileSavingDataSet.Tables(0).Rows(261).Item(3) = Convert.ToUInt16(frmEngine.udHighBatTh.Value * CDec(ParameterArray_GC1111_R2(261, 5))) ' High Battery Treshold
            frmMain.FileSavingDataSet.Tables(0).Rows(262).Item(3) = Convert.ToUInt16(frmEngine.udHighBatDelay.Value * CDec(ParameterArray_GC1111_R2(262, 5))) ' High Battery Deay
            frmMain.FileSavingDataSet.Tables(0).Rows(263).Item(3) = frmEngine.cbCAAction.SelectedIndex ' Charge Alternator Action
            frmMain.FileSavingDataSet.Tables(0).Rows(264).Item(3) = Convert.ToUInt16(frmEngine.udCAFailTh.Value * CDec(ParameterArray_GC1111_R2(264, 5))) ' Charge Alternator Fail Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(265).Item(3) = Convert.ToUInt16(frmEngine.udCADelay.Value * CDec(ParameterArray_GC1111_R2(265, 5))) ' Charge Alternator Delay
            frmMain.FileSavingDataSet.Tables(0).Rows(266).Item(3) = Convert.ToUInt16(frmEngine.udPHTime.Value * CDec(ParameterArray_GC1111_R2(266, 5))) ' High Temperature Prealarm Timer
            frmMain.FileSavingDataSet.Tables(0).Rows(267).Item(3) = Convert.ToUInt16(frmEngine.chPHTempEn.CheckState) ' High Temperatre Prealarm Tim er Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(268).Item(3) = Convert.ToUInt16(frmEngine.udPHTemp.Value * CDec(ParameterArray_GC1111_R2(268, 5))) ' High Temperature Pralarm Timer Temperature

            'Maintenance Menu
            frmMain.FileSavingDataSet.Tables(0).Rows(269).Item(3) = frmMaintenance.cbOilAction.SelectedIndex 'Oil Action
            frmMain.FileSavingDataSet.Tables(0).Rows(270).Item(3) = Convert.ToUInt16(frmMaintenance.udOilFilter.Value * CDec(ParameterArray_GC1111_R2(270, 5))) ' Maintenance Oil Filter
            frmMain.FileSavingDataSet.Tables(0).Rows(271).Item(3) = frmMaintenance.cbAirAction.SelectedIndex 'Air Action
            frmMain.FileSavingDataSet.Tables(0).Rows(272).Item(3) = Convert.ToUInt16(frmMaintenance.udAirFilter.Value * CDec(ParameterArray_GC1111_R2(272, 5))) ' Maintenance Air Filter
            frmMain.FileSavingDataSet.Tables(0).Rows(273).Item(3) = frmMaintenance.cbFuelAction.SelectedIndex 'Fuel Action
            frmMain.FileSavingDataSet.Tables(0).Rows(274).Item(3) = Convert.ToUInt16(frmMaintenance.udFuelFilter.Value * CDec(ParameterArray_GC1111_R2(274, 5))) ' Maintenance Fuel Filter

            Dim EngineSerNumString As String = StringPadding(frmModule.tbEngineSerNum.Text, 12)  ' Engine S/N
            For AsciiCount As Integer = 0 To 11
                ' Rows 275 to 286 hold one character code each of the 12-character serial number.
                ' ElementAt throws if the padded string is shorter than 12, and the save then
                ' returns False.
                frmMain.FileSavingDataSet.Tables(0).Rows(275 + AsciiCount).Item(3) = Asc(EngineSerNumString.ElementAt(AsciiCount))
            Next

            'Aux Inputs (Strings)
            ' Read current Names
            For StringCnt As Integer = 0 To 9
                ' Resetting every buffer to 20 spaces first means a shorter name never keeps
                ' characters left over from a longer earlier one.
                Aux_Inputs_Strings(StringCnt) = "                    "
            Next

            ' Digital Input A Name
            Dim RepStartCharPos As Integer = CInt(Aux_Inputs_Strings(0).ToString.Length / 2)
            RepStartCharPos = NumberOfAuxiliaryStings - RepStartCharPos
            ' Removing exactly as many spaces as the name has characters, then inserting the name,
            ' keeps the buffer at 20 characters. For example, a 6-character name placed at
            ' position 5 fills positions 5 to 10 and leaves spaces on both sides.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(RepStartCharPos, DigitalInputs.tbDIAName.Text.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(RepStartCharPos, DigitalInputs.tbDIAName.Text)
            ' Digital Input B Name
            RepStartCharPos = CInt(Aux_Inputs_Strings(1).ToString.Length / 2)
            RepStartCharPos = NumberOfAuxiliaryStings - RepStartCharPos
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(RepStartCharPos, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(RepStartCharPos, DigitalInputs.tbDIBName.Text)
            ' Digital Input C Name
            RepStartCharPos = CInt(Aux_Inputs_Strings(2).ToString.Length / 2)
            RepStartCharPos = NumberOfAuxiliaryStings - RepStartCharPos
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(RepStartCharPos, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(RepStartCharPos, DigitalInputs.tbDICName.Text)
            ' Digital Input D Name
            RepStartCharPos = CInt(Aux_Inputs_Strings(3).ToString.Length / 2)
            RepStartCharPos = NumberOfAuxiliaryStings - RepStartCharPos
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(RepStartCharPos, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(RepStartCharPos, DigitalInputs.tbDIDName.Text)
            ' Digital Input E Name
            RepStartCharPos = CInt(Aux_Inputs_Strings(4).ToString.Length / 2)
            RepStartCharPos = NumberOfAuxiliaryStings - RepStartCharPos
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(RepStartCharPos, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(RepStartCharPos, DigitalInputs.tbDIEName.Text)
            ' DIF Input Name
            RepStartCharPos = CInt(Aux_Inputs_Strings(5).ToString.Length / 2)
            RepStartCharPos = NumberOfAuxiliaryStings - RepStartCharPos
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(RepStartCharPos, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(RepStartCharPos, InputSensorCalib.tbDIFName.Text)
            ' Engine Temp Input Name
            RepStartCharPos = CInt(Aux_Inputs_Strings(6).ToString.Length / 2)
            RepStartCharPos = NumberOfAuxiliaryStings - RepStartCharPos
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(RepStartCharPos, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(RepStartCharPos, InputSensorCalib.tbEngTempDIName.Text)
            ' DIH Input Name
            RepStartCharPos = CInt(Aux_Inputs_Strings(7).ToString.Length / 2)
            RepStartCharPos = NumberOfAuxiliaryStings - RepStartCharPos
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(RepStartCharPos, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(RepStartCharPos, InputSensorCalib.tbDIHName.Text)
            ' DIO Input Name
            RepStartCharPos = CInt(Aux_Inputs_Strings(8).ToString.Length / 2)
            RepStartCharPos = NumberOfAuxiliaryStings - RepStartCharPos
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(RepStartCharPos, InputSensorCalib.tbDIOName.Text.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(RepStartCharPos, InputSensorCalib.tbDIOName.Text)
            ' Profile ID
            RepStartCharPos = CInt(Aux_Inputs_Strings(9).ToString.Length / 2)
            RepStartCharPos = NumberOfAuxiliaryStings - RepStartCharPos
            ' The profile ID uses the same 20-character buffer as the input names, so it is
            ' limited the same way.
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(RepStartCharPos, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(RepStartCharPos, frmModule.tbProfileId.Text)

            For StringCnt As Integer = 0 To 9
                ' Names go to rows 288 to 297 in this order: inputs A to E, DIF, engine
                ' temperature, DIH, DIO, then the profile ID.
                frmMain.FileSavingDataSet.Tables(0).Rows(286 + (StringCnt + 2)).Item(3) = Aux_Inputs_Strings(StringCnt)
            Next

        Catch ex As Exception
            ' The exception itself is dropped, so the caller only learns that the save failed, not
            ' which setting caused it.
            Return False
        End Try

        ' Reached only after the last name row has been written.
        Return True


    End Function

End Module
