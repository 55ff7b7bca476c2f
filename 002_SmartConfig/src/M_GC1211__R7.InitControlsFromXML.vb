Partial Module M_GC1211__R7

    ''' <summary>
    ''' Copies the saved parameter table, frmMain.FileSavingDataSet.Tables(0) with each value in
    ''' column 3, into the setup forms. Rows are addressed by fixed number, so inserting or removing
    ''' a row in the table shifts every value after it, and the matching ParameterArray_GC1211_R7
    ''' rows must shift with it. Returns True only when every assignment finishes.
    ''' </summary>
    Function InitControlsFromXML_GC1211R7() As Boolean
        ' Starts as False so that any path that does not reach the end reports failure.
        Dim ret As Boolean = False
        ' Any assignment below can throw: a row number past the end of the table, a cell that does
        ' not convert, a NumericUpDown value outside its Minimum to Maximum, or a combo index out
        ' of range. Each of these jumps to the Catch. A scaled value is the stored number divided
        ' by column 5 of the ParameterArray_GC1211_R7 row with the same number, so a stored 125
        ' with a divisor of 10 shows as 12.5. A divisor of 0 gives infinity, which cannot become a
        ' Decimal and throws.
        Try
            'MODULE
            frmModule.cbPowerOnMode.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3)                         '0014_UserInterfaceOptions.PowerOnMode

            ' CheckState takes the stored number as the enumeration value: 0 is Unchecked, 1 is
            ' Checked and 2 is Indeterminate. Any other number makes the setter throw and the load
            ' return False. The same holds for every CheckState assignment below.
            frmModule.chPowerOnLampTest.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3)                        '0015_UserInterfaceOptions.PowerOnLampTestEn

            ' Row 3 is not read by this method; the module options go from row 2 to row 4. Row 0
            ' is not read either.
            frmModule.chDeepSleepEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3)                            '0016_UserInterfaceOptions.DeepSleepEn

            '0017_UserInterfaceOptions.Contrast
            frmModule.udContrast.Value = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3)) / _
                                     ParameterArray_GC1211_R7(5, 5))

            frmModule.chPowerSaveMode.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3)                          '0018_UserInterfaceOptions.PowerSaveModeEn

            ' SelectedIndex takes the stored number as a position in the combo's item list, so the
            ' item order on the form must match the stored encoding. A value of -1 clears the
            ' selection, and a number at or past the item count throws and ends the load. The same
            ' holds for every SelectedIndex assignment below.
            frmModule.cbCommMode.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3)                            '0028_J1939.CommMode


            '0031_ModBus.Modbus Slave ID
            frmModule.udMBSlave.Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3)) / _
                                      ParameterArray_GC1211_R7(8, 5))

            ' The baud rate is stored as an item position, not as a rate, so reordering the
            ' combo's items changes which rate a file selects.
            frmModule.cbMBBaudrate.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3)                          '0032_ModBus.Modbus Baudrate


            'AUX INPUTS
            '0846_AnalogAuxIn.Method of Selection for AN2 input 
            InputSensorCalib.cbLowAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(10).Item(3)

            '0847_AnalogAuxIn.AN2 Low Oil pres, Engine T monitoringThreshold	
            InputSensorCalib.udLowThres.Value = frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3) / _
                                                ParameterArray_GC1211_R7(11, 5)

            '0848_AnalogAuxIn.AN2 Low Oil Pressure Alarm
            InputSensorCalib.chOilAlarm.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3)

            '0849_AnalogAuxIn.Method of Selection for AN3 input 
            InputSensorCalib.cbTempAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3)

            '0850_AnalogAuxIn.AN3 High Engine Temperature Alarm-Threshold	
            InputSensorCalib.udTempThres.Value = frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3) / _
                                                ParameterArray_GC1211_R7(14, 5)

            '0851_AnalogAuxIn.AN2 Coolant Temp. Hard Failure Detection
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3)

            ' The file's value for cbAnalogLOPResSource (row 59) is applied here first, so this
            ' test follows the file's source selection; it is applied again further down. When
            ' "Fuel Level" is selected, rows 16 to 22 go to the AN3 fuel controls; otherwise they
            ' go to the fuel sender controls. The set that is not chosen keeps its previous values.
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(59).Item(3)
            If InputSensorCalib.cbAnalogLOPResSource.SelectedItem.ToString.ToLower.Equals("Fuel Level".ToLower) Then
                '0852_AnalogAuxIn.AN2 Low Fuel Level Alarm
                InputSensorCalib.chLFLAn3ShDn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3)

                '0853_AnalogAuxIn.AN3 LowFuelLvl Shutdown Threshold
                InputSensorCalib.udLFLAn3ShThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3) / _
                                                    ParameterArray_GC1211_R7(17, 5)

                '0854_AnalogAuxIn.AN3 Low FuelLvl LogicNOT notification	
                InputSensorCalib.ChAn3LoFlLvlNotEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3)

                '0855_AnalogAuxIn.AN3 LowFuelLvl Notif Threshold
                InputSensorCalib.UdAn3NotiThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3) / _
                                                    ParameterArray_GC1211_R7(19, 5)

                '0856_AnalogAuxIn.  AN3 fuel tank size in Liters
                InputSensorCalib.UdAn3FlTankCap.Value = frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3) / _
                                                    ParameterArray_GC1211_R7(20, 5)

                '0857_AnalogAuxIn.Fuel theft detection enable bit for AN3 input	
                InputSensorCalib.ChAn3FlTheftWarnEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(21).Item(3)

                '0858_AnalogAuxIn.AN3 Fuel theft threshold	
                InputSensorCalib.UdAn3FlThrftThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3) / _
                                                    ParameterArray_GC1211_R7(22, 5)

            Else
                '0852_AnalogAuxIn.AN2 Low Fuel Level Alarm
                InputSensorCalib.chFlsShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3)

                '0853_AnalogAuxIn.AN3 LowFuelLvl Shutdown Threshold
                InputSensorCalib.udFuelShutThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3) / _
                                                    ParameterArray_GC1211_R7(17, 5)

                '0854_AnalogAuxIn.AN3 Low FuelLvl LogicNOT notification	
                InputSensorCalib.chFlsWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3)

                '0855_AnalogAuxIn.AN3 LowFuelLvl Notif Threshold
                InputSensorCalib.udFuelNotThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3) / _
                                                    ParameterArray_GC1211_R7(19, 5)

                '0856_AnalogAuxIn.  AN3 fuel tank size in Liters
                InputSensorCalib.udFuelCap.Value = frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3) / _
                                                    ParameterArray_GC1211_R7(20, 5)

                '0857_AnalogAuxIn.Fuel theft detection enable bit for AN3 input	
                InputSensorCalib.chFuelTheftAlarm.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(21).Item(3)

                '0858_AnalogAuxIn.AN3 Fuel theft threshold	
                InputSensorCalib.udFuelTheftTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3) / _
                                                    ParameterArray_GC1211_R7(22, 5)
            End If


            '0859_AnalogAuxIn.AN4 Analog input low voltage threshold	
            InputSensorCalib.udSenLowVolt.Value = frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3) / _
                                                ParameterArray_GC1211_R7(23, 5)

            '0860_AnalogAuxIn.  AN4 Analog input high voltage threshold
            InputSensorCalib.udSenHighVolt.Value = frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3) / _
                                                ParameterArray_GC1211_R7(24, 5)

            '0861_AnalogAuxIn.   Tank Type
            InputSensorCalib.chTankTyp.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3)

            '0862_AnalogAuxIn.Tank Width
            InputSensorCalib.udTankWidth.Value = frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3) / _
                                                ParameterArray_GC1211_R7(26, 5)

            '0863_AnalogAuxIn. Tank Length Part 1	
            InputSensorCalib.udTankLen1.Value = frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3) / _
                                                ParameterArray_GC1211_R7(27, 5)

            '0864_AnalogAuxIn.Max Tank Height Part 1	
            InputSensorCalib.udTankHeight1.Value = frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3) / _
                                                ParameterArray_GC1211_R7(28, 5)

            '0865_AnalogAuxIn.  Tank Length Part 2	
            InputSensorCalib.udTankLen2.Value = frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3) / _
                                                ParameterArray_GC1211_R7(29, 5)

            '0866_AnalogAuxIn. Max Tank Height Part 2	
            InputSensorCalib.udTankHeight2.Value = frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3) / _
                                                ParameterArray_GC1211_R7(30, 5)

            '0867_AnalogAuxIn.  Method of Selection for Engine Control AUX. Input S3
            InputSensorCalib.cbS3LOPAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3)

            '0868_AnalogAuxIn.  Low Oil Pres Shutdown Threshold
            InputSensorCalib.udS3LOPThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3) / _
                                                ParameterArray_GC1211_R7(32, 5)

            '0869_AnalogAuxIn. Low Oil Pressure Current Based Circuit Fault Warning Alarm Enable
            InputSensorCalib.chLOPCurCktAlarm.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3)


            '0870_DigitalAuxIn. DIA SA0 Aux-in source
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3), 39)

            '0871_DigitalAuxIn. DIA SA0 Polarity
            DigitalInputs.cbDIAPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3)

            '0872_DigitalAuxIn. DIA SA0 Action
            DigitalInputs.cbDIAAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3)

            '0873_DigitalAuxIn. DIA SA0 Activation Mode
            DigitalInputs.cbDIAActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3)

            '0874_DigitalAuxIn. DIA SA0 Delay
            DigitalInputs.udDIADelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3) / _
                                              ParameterArray_GC1211_R7(38, 5)


            '0875_DigitalAuxIn. DIB SA1 Aux-in source
            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3), 39)

            '0876_DigitalAuxIn. DIB SA1 Polarity
            DigitalInputs.cbDIBPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3)

            '0877_DigitalAuxIn. DIB SA1 Action
            DigitalInputs.cbDIBAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3)

            '0878_DigitalAuxIn. DIB SA1 Activation Mode
            DigitalInputs.cbDIBActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(42).Item(3)

            '0879_DigitalAuxIn. DIB SA1 Delay
            DigitalInputs.udDIBDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(43).Item(3) / _
                                              ParameterArray_GC1211_R7(43, 5)


            '0880_DigitalAuxIn. DIC SA2 Aux-in source
            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(44).Item(3), 39)

            '0881_DigitalAuxIn. DIC SA2 Polarity
            DigitalInputs.cbDICPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(45).Item(3)

            '0882_DigitalAuxIn. DIC SA2 Action
            DigitalInputs.cbDICAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(46).Item(3)

            '0883_DigitalAuxIn. DIC SA2 Activation Mode
            DigitalInputs.cbDICActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(47).Item(3)

            '0884_DigitalAuxIn. DIC SA2 Delay
            DigitalInputs.udDICDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(48).Item(3) / _
                                              ParameterArray_GC1211_R7(48, 5)


            '0885_DigitalAuxIn. DID SA3 Aux-in source
            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(49).Item(3), 39)

            '0886_DigitalAuxIn. DID SA3 Polarity
            DigitalInputs.cbDIDPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(50).Item(3)

            '0887_DigitalAuxIn. DID SA3 Action
            DigitalInputs.cbDIDAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(51).Item(3)

            '0888_DigitalAuxIn. DID SA3 Activation Mode
            DigitalInputs.cbDIDActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(52).Item(3)

            '0889_DigitalAuxIn. DID SA3 Delay
            DigitalInputs.udDIDDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(53).Item(3) / _
                                              ParameterArray_GC1211_R7(53, 5)

            '0890_DigitalAuxIn. DIE SA4 Aux-in source
            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(54).Item(3), 39)

            '0891_DigitalAuxIn. DIE SA4 Polarity
            DigitalInputs.cbDIEPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(55).Item(3)

            '0892_DigitalAuxIn. DIE SA4 Action
            DigitalInputs.cbDIEAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(56).Item(3)

            '0893_DigitalAuxIn. DIE SA4 Activation Mode
            DigitalInputs.cbDIEActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(57).Item(3)

            '0894_DigitalAuxIn. DIE SA4 Delay
            DigitalInputs.udDIEDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(58).Item(3) / _
                                             ParameterArray_GC1211_R7(58, 5)

            'SENSOR CALIBRATION
            '0261_S0_ResistiveConfig.Analog Low Oil Pres, Engine Temp Source Sel	
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(59).Item(3)

            '0262_S0_ResistiveConfig.Resistive Low Oil pres, Engine temp DI Source	
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(60).Item(3), 39)

            '0263_S0_ResistiveConfig.LOwOilPres,EngineTemp Resis DI Polarity 
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(61).Item(3)

            '0264_S0_ResistiveConfig.LowOilPres,EngineTemp Resi Action
            InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(62).Item(3)

            '0265_S0_ResistiveConfig.LOwOilPres,EngineTemp Resis DI Activ	
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(63).Item(3)

            '0266_S0_ResistiveConfig.Resistive LOwOilPres/EngineTemp Delay
            InputSensorCalib.udLOPResistiveDIDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(64).Item(3) / _
                                                                ParameterArray_GC1211_R7(64, 5)

            '0267_S0_ResistiveConfig.Analog Coolant Temp Source Sel
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(65).Item(3)

            '0268_S0_ResistiveConfig.Hwt Resistive DI Source
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(66).Item(3), 39)

            '0269_S0_ResistiveConfig.Hwt Resistive DI Polarity
            InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(67).Item(3)

            '0270_S0_ResistiveConfig.HighCoolTemp Resistive  DI Action
            InputSensorCalib.cbEngineTempDIAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(68).Item(3)

            '0271_S0_ResistiveConfig.Hwt Resistive Digital Activation
            InputSensorCalib.cbEngineTempDIActivation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(69).Item(3)

            '0272_S0_ResistiveConfig.Hwt Resistive DI Delay
            InputSensorCalib.udEngineTempDIDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(70).Item(3) / _
                                                        ParameterArray_GC1211_R7(70, 5)

            '0273_S0_ResistiveConfig.Analog Coolant Temp Source Sel	
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(71).Item(3)

            '0274_S0_ResistiveConfig.Hwt Resistive DI Source
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(72).Item(3), 39)

            '0275.S0_ResistiveConfig.Hwt Resistive DI Polarity
            InputSensorCalib.cbDIHPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(73).Item(3)

            '0276.S0_ResistiveConfig.HighCoolTemp Resistive  DI Action
            InputSensorCalib.cbDIHAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(74).Item(3)

            '0277.S0_ResistiveConfig.Hwt Resistive Digital Activation
            InputSensorCalib.cbDIHActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(75).Item(3)

            '0278.S0_ResistiveConfig.Hwt Resistive DI Delay
            InputSensorCalib.udDIHDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(76).Item(3) / _
                                                        ParameterArray_GC1211_R7(76, 5)

            '1043_S0_ResCalib.  	LOPCurr signal selection
            InputSensorCalib.cbLOPCurrSelectn.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(77).Item(3), 81)

            '1044_S0_ResCalib.  	DIO Source
            InputSensorCalib.cbDIOSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(78).Item(3), 39)

            '1045_S0_ResCalib.  	DIO polarity
            InputSensorCalib.cbDIOPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(79).Item(3), 166)

            '1046_S0_ResCalib.  	DIO Action
            InputSensorCalib.cbDIOAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(80).Item(3), 157)

            '1047_S0_ResCalib.  	DIO Activation Mode
            InputSensorCalib.cbDIOActivation.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(81).Item(3), 55)

            '1048.S0_ResCalib.  	DIO Delay
            InputSensorCalib.udDIODelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(82).Item(3)

            ' Each curve has ten points, j from 0 to 9, and each point uses two consecutive rows:
            ' x at base + 2 * j and y at base + 2 * j + 1. The bases are 83 for LOP, 103 for ET,
            ' 123 for FLS and 143 for the current-based LOP curve. So j = 9 reads rows 101/102,
            ' 121/122, 141/142 and 161/162, and the outputs start at row 163. Each of the arrays
            ' tbLOPx, tbLOPy, tbETx, tbETy, tbFLSx, tbFLSy, tbLOPCurrx and tbLOPCurry must hold at
            ' least ten text boxes.
            Dim j As Integer = 0
            ' The x values pass through Convert.ToUInt16, which rounds halves to the even
            ' neighbour (2.5 gives 2, 3.5 gives 4). It throws for values below 0 or above 65535,
            ' which ends the load. The y values and both columns of the current-based curve are
            ' divided by their row's scale and shown with any fraction kept.
            Do
                ' This test runs after row 59 has been applied, so here it follows the file's
                ' source selection. With "Fuel Level" the LOP curve is filled from rows 123 to
                ' 142, the same rows that feed the FLS curve below; otherwise it is filled from
                ' rows 83 to 102. Both sides are lowercased, so the case of the combo item does
                ' not matter.
                If InputSensorCalib.cbAnalogLOPResSource.SelectedItem.ToString.ToLower.Equals("Fuel Level".ToLower) Then
                    '1049.S0_ResCalib.LOPx
                    InputSensorCalib.tbLOPx(j).Text = System.Convert.ToUInt16(System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(123 + 2 * j).Item(3)))
                    '1050.S0_ResCalib.LOPy
                    InputSensorCalib.tbLOPy(j).Text = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(124 + 2 * j).Item(3)) / ParameterArray_GC1211_R7(124 + 2 * j, 5)
                Else
                    '1021.S0_ResCalib.LOPx
                    InputSensorCalib.tbLOPx(j).Text = System.Convert.ToUInt16(System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(83 + 2 * j).Item(3)))
                    '1022.S0_ResCalib.LOPy
                    InputSensorCalib.tbLOPy(j).Text = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(84 + 2 * j).Item(3)) / ParameterArray_GC1211_R7(84 + 2 * j, 5)
                End If


                '1077.S0_ResCalib.ETx
                InputSensorCalib.tbETx(j).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(103 + 2 * j).Item(3)))
                '1078.S0_ResCalib.ETy
                InputSensorCalib.tbETy(j).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(104 + 2 * j).Item(3)) / ParameterArray_GC1211_R7(104 + 2 * j, 5)

                '1105.S0_ResCalib.FLSx
                InputSensorCalib.tbFLSx(j).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(123 + 2 * j).Item(3)))
                '1106.S0_ResCalib.FLSy
                InputSensorCalib.tbFLSy(j).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(124 + 2 * j).Item(3)) / ParameterArray_GC1211_R7(124 + 2 * j, 5)

                '1125.S0_ResCalib.LOPCurrx
                InputSensorCalib.tbLOPCurrx(j).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(143 + 2 * j).Item(3) / ParameterArray_GC1211_R7(143 + 2 * j, 5)).ToString

                '1126.S0_ResCalib.LOPCurry
                InputSensorCalib.tbLOPCurry(j).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(144 + 2 * j).Item(3) / ParameterArray_GC1211_R7(144 + 2 * j, 5)).ToString

                ' The row offsets above assume exactly ten points per curve; a different count
                ' would shift every block that follows.
                j = j + 1
            Loop While j <= 9


            'Outputs
            'DO Source
            '1147.S0_DigOutA.DOA aux out source	
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(163).Item(3), 134)

            '1148.S0_DigOutB.DOB aux out source	
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(165).Item(3), 134)

            '1149.S0_DigOutC.DOC aux out source	
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(167).Item(3), 134)

            '1150.S0_DigOutD.DOD auxiliary out source	
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(169).Item(3), 134)

            '1151.S0_DigOutE.DOE auxiliary out source	
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(171).Item(3), 134)

            '1152.S0_DigOutF.DOF auxiliary out source	
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(173).Item(3), 134)


            '1147.S0_DigOutA.DOA aux out Polarit	
            frmOutputs.cbDOAPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(164).Item(3)

            '1148.S0_DigOutB.DOB aux out Polarit	
            frmOutputs.cbDOBPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(166).Item(3)

            '1149.S0_DigOutC.DOC aux out Polarit
            frmOutputs.cbDOCPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(168).Item(3)

            '1150.S0_DigOutD.DOD auxiliary out Polarit	
            frmOutputs.cbDODPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(170).Item(3)

            '1151.S0_DigOutE.DOE auxiliary out Polarit	
            frmOutputs.cbDOEPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(172).Item(3)

            '1152.S0_DigOutF.DOF auxiliary out Polarit	
            frmOutputs.cbDOFPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(174).Item(3)

            'Timers
            '1311.S0_Timers.Crank time	
            frmTimers.udCrankTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(175).Item(3) / _
                                                ParameterArray_GC1211_R7(175, 5)

            '1312.S0_Timers.Crank Rest time	
            frmTimers.udCrankRest.Value = frmMain.FileSavingDataSet.Tables(0).Rows(176).Item(3) / _
                                                ParameterArray_GC1211_R7(176, 5)

            '1313.S0_Timers.    	Start Delay
            frmTimers.udStartDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(177).Item(3) / _
                                                ParameterArray_GC1211_R7(177, 5)

            '1314.S0_Timers.    	Monitoring On delay
            frmTimers.udMonOn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(178).Item(3) / _
                                                ParameterArray_GC1211_R7(178, 5)

            '1315.S0_Timers.Mains breaker transition time in ATS applications. In Non-ATS, this is the MCB
            frmTimers.udMainsTrans.Value = frmMain.FileSavingDataSet.Tables(0).Rows(179).Item(3) / _
                                                ParameterArray_GC1211_R7(179, 5)

            '1316.S0_Timers.Generator breaker transition time in ATS applications. Not used in Non-ATS	
            frmTimers.udGenTrans.Value = frmMain.FileSavingDataSet.Tables(0).Rows(180).Item(3) / _
                                                ParameterArray_GC1211_R7(180, 5)

            '1317.S0_Timers.Warm Up Delay
            frmTimers.udWarmUpDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(181).Item(3) / _
                                                ParameterArray_GC1211_R7(181, 5)

            '1318.S0_Timers.Return delay time	
            frmTimers.udReturnDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(182).Item(3) / _
                                                ParameterArray_GC1211_R7(182, 5)

            '1319.S0_Timers.Cooling Time	
            frmTimers.udCoolTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(183).Item(3) / _
                                                ParameterArray_GC1211_R7(183, 5)

            '1320.S0_Timers.Fail to Stop Timer.	
            frmTimers.udFailStop.Value = frmMain.FileSavingDataSet.Tables(0).Rows(184).Item(3) / _
                                                ParameterArray_GC1211_R7(184, 5)

            '1321.S0_Timers.Stop Solenoid Timer.	
            frmTimers.udStopSol.Value = frmMain.FileSavingDataSet.Tables(0).Rows(185).Item(3) / _
                                                ParameterArray_GC1211_R7(185, 5)

            '1322.S0_Timers.Transient time in Genset controller pre-connect synchronization before the close of gen breaker	
            frmTimers.udTransTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(186).Item(3) / _
                                                ParameterArray_GC1211_R7(186, 5)

            '1323.S0_Timers.Power Save Mode timer	
            frmTimers.udPowerSave.Value = frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3) / _
                                                ParameterArray_GC1211_R7(187, 5)

            '1324.S0_Timers.Display  cycling time	
            frmTimers.udPageDisplay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(188).Item(3) / _
                                                ParameterArray_GC1211_R7(188, 5)

            '1325.S0_Timers.Deep Sleep timer
            frmTimers.udDeepSleep.Value = frmMain.FileSavingDataSet.Tables(0).Rows(189).Item(3) / _
                                                ParameterArray_GC1211_R7(189, 5)

            'GENERATOR
            '1326.S0_Gen_config.Alternator Fitted	
            If frmMain.FileSavingDataSet.Tables(0).Rows(190).Item(3) = 1 Then
                ' Only a stored value of exactly 1 selects Yes; 0, 2 or any other number selects
                ' No. Both radio buttons are written in each branch, so the result does not depend
                ' on how the pair is grouped on the form.
                frmGenerator.rbAltFitYes.Checked = True
                frmGenerator.rbAltFitNo.Checked = False
            Else
                frmGenerator.rbAltFitYes.Checked = False
                frmGenerator.rbAltFitNo.Checked = True
            End If

            '1328.S0_Gen_config.Number of Poles	
            frmGenerator.cbPoles.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(191).Item(3)

            '1329.S0_Gen_config.Gen winding system	
            frmGenerator.cbACSys.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(192).Item(3)

            '1334.S0_Gen_config.  	Gen Load Voltage
            frmGenerator.udLoadVolt.Value = frmMain.FileSavingDataSet.Tables(0).Rows(193).Item(3) / _
                                                ParameterArray_GC1211_R7(193, 5)

            '1336.S0_Gen_config.  	Gen Load Frequency
            frmGenerator.udLoadFreq.Value = frmMain.FileSavingDataSet.Tables(0).Rows(194).Item(3) / _
                                         ParameterArray_GC1211_R7(194, 5)

            '1338.S0_Gen_config.  Gen Phase rotation	
            frmGenerator.chAltPhRevDetection.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(195).Item(3)

            '1339.S0_Gen_config.Generator PhRev Action	
            frmGenerator.cbDGPhaseRotAct.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(196).Item(3)

            '1283.S0_GenProt.Alt. under volt trip enable
            frmGenerator.chUVShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(197).Item(3)

            '1284.S0_GenProt.    	Under-voltage trip-Threshold
            frmGenerator.udUVShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(198).Item(3) / _
                                            ParameterArray_GC1211_R7(198, 5)

            '1285.S0_GenProt.  Under-voltage Warning Enable
            frmGenerator.chUVWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(199).Item(3)

            '1286.S0_GenProt.Under-Voltage Warning Threshold
            frmGenerator.udUVWarTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(200).Item(3) / _
                                            ParameterArray_GC1211_R7(200, 5)

            '1287.S0_GenProt.Over voltage trip Enable
            frmGenerator.chOVShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(201).Item(3)

            '1288.S0_GenProt.Over-voltage  trip Threshold  	
            frmGenerator.udOVShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(202).Item(3) / _
                                            ParameterArray_GC1211_R7(202, 5)

            '1289.S0_GenProt.Over-Voltage Warning Enable	
            frmGenerator.chOVWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(203).Item(3)

            '1290.S0_GenProt.Over-Voltage Warning Threshold	
            frmGenerator.udOVWarTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(204).Item(3) / _
                                            ParameterArray_GC1211_R7(204, 5)

            '1293.S0_GenProt.Under frequency trip Enable	
            frmGenerator.chUFShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(205).Item(3)

            '1294.S0_GenProt.Under frequency trip Threshold	
            frmGenerator.udUFShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(206).Item(3) / _
                                            ParameterArray_GC1211_R7(206, 5)

            '1295.S0_GenProt.Under frequency warning Enable
            frmGenerator.chUFWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(207).Item(3)

            '1296.S0_GenProt.Under freq Warning Threshold
            frmGenerator.udUFWarTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(208).Item(3) / _
                                            ParameterArray_GC1211_R7(208, 5)

            '1297.S0_GenProt.Over frequency trip Enable
            frmGenerator.chOFShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(209).Item(3)

            '1298.S0_GenProt.Over frequency trip Threshold	
            frmGenerator.udOFShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(210).Item(3) / _
                                            ParameterArray_GC1211_R7(210, 5)

            '1299.S0_GenProt.Over Frequency Warning Enable	
            frmGenerator.chOFWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(211).Item(3)

            '1300.S0_GenProt.Over freq Warning Threshold
            frmGenerator.udOFWarTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(212).Item(3) / _
                                           ParameterArray_GC1211_R7(212, 5)

            '1303.S0_GenProt.  CT Primary Current (for Digital CTc)		
            frmGenerator.udCTPri.Value = frmMain.FileSavingDataSet.Tables(0).Rows(213).Item(3) / _
                                          ParameterArray_GC1211_R7(213, 5)

            '1304.S0_GenProt.Frequency/Load Rate Setting	
            frmGenerator.udFLRate.Value = frmMain.FileSavingDataSet.Tables(0).Rows(214).Item(3) / _
                                          ParameterArray_GC1211_R7(214, 5)

            '1307.S0_GenProt.  Over-current Action
            frmGenerator.cbOCAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(217).Item(3)

            '1305.S0_GenProt.  Over-current Trip Threshold	
            frmGenerator.udOCTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(215).Item(3) / _
                                          ParameterArray_GC1211_R7(215, 5)

            '1306.S0_GenProt. Over-current Delay	
            frmGenerator.udOCDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(216).Item(3) / _
                                          ParameterArray_GC1211_R7(216, 5)

            '1308.S0_GenProt.Gen Load Unbalanced Action
            frmGenerator.cbLoadUnbalAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(218).Item(3)

            '1309.S0_GenProt.Gen Load Unbalanced Threshold	
            frmGenerator.udLoadUnbalTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(219).Item(3) / _
                                          ParameterArray_GC1211_R7(219, 5)

            '1310.S0_GenProt.Gen Load Unbalanced Delay	
            frmGenerator.udLoadUnbalDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(220).Item(3) / _
                                          ParameterArray_GC1211_R7(220, 5)

            '1807.S0_GenBaseQ.Gen Base Load Lead Rate	
            frmGenerator.udGenRate.Value = frmMain.FileSavingDataSet.Tables(0).Rows(221).Item(3) / _
                                          ParameterArray_GC1211_R7(221, 5)

            '1922.S0_MainsBaseQ.Mains Base Load Rate
            frmGenerator.cbOLAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(224).Item(3)

            '1921.S0_MainsBaseQ.Mains Active Power Export to Ramp-Up Threshold
            frmGenerator.udLoadMonTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(222).Item(3) / _
                                          ParameterArray_GC1211_R7(222, 5)

            '1813.S0_GenBaseQ.Gen Base Load Lag Rate
            frmGenerator.udOLDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(223).Item(3) / _
                                          ParameterArray_GC1211_R7(223, 5)

            'MAINS
            frmMains.chMainsMonEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(226).Item(3)

            '1325.S0_Gen_config.Number of PHasesMains	
            frmMains.cbMainsSys11.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(225).Item(3)

            '1340.S0_Gen_config.  Mains phase rotation
            frmMains.cbMainsPhRevDetection.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(227).Item(3)

            '1341.S0_Gen_config.Mains PhRev Action
            frmMains.cbMainsPhaseRotAct.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(228).Item(3)

            '1342.S0_MainsProt.Mains under-voltage trip Enable	
            frmMains.chUVEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(229).Item(3)

            '1343.S0_MainsProt.Mains under-voltage trip Threshold	
            frmMains.udUVTrip.Value = frmMain.FileSavingDataSet.Tables(0).Rows(230).Item(3) / _
                                                        ParameterArray_GC1211_R7(230, 5)

            '1344.S0_MainsProt.Mains under-voltage trip Return Threshold
            frmMains.udUVReturn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(231).Item(3) / _
                                                        ParameterArray_GC1211_R7(231, 5)

            '1345.S0_MainsProt.Mains over-voltage trip Enable 	
            frmMains.chOVEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(232).Item(3)

            '1346.S0_MainsProt.Mains over-voltage trip Threshold	
            frmMains.udOVTrip.Value = frmMain.FileSavingDataSet.Tables(0).Rows(233).Item(3) / _
                                                        ParameterArray_GC1211_R7(233, 5)

            '1347.S0_MainsProt.Mains over-voltage trip Return Threshold
            frmMains.udOVReturn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(234).Item(3) / _
                                                        ParameterArray_GC1211_R7(234, 5)

            '1348.S0_MainsProt.Mains under-frequency trip Enable	
            frmMains.chUFEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(235).Item(3)

            '1349.S0_MainsProt.Mains under-frequency trip Threshold
            frmMains.udUFTrip.Value = frmMain.FileSavingDataSet.Tables(0).Rows(236).Item(3) / _
                                                        ParameterArray_GC1211_R7(236, 5)

            '1350.S0_MainsProt.Mains under-frequency trip Return Threshold
            frmMains.udUFReturn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(237).Item(3) / _
                                                        ParameterArray_GC1211_R7(237, 5)

            '1351.S0_MainsProt.Mains over-frequency trip Enable	
            frmMains.chOFEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(238).Item(3)

            '1352.S0_MainsProt.Mains over-frequency trip Threshold
            frmMains.udOFTrip.Value = frmMain.FileSavingDataSet.Tables(0).Rows(239).Item(3) / _
                                                        ParameterArray_GC1211_R7(239, 5)

            '1353.S0_MainsProt.Mains over-frequency trip Return Threshold
            frmMains.udOFReturn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(240).Item(3) / _
                                                        ParameterArray_GC1211_R7(240, 5)

            'ENGINE
            '1039.S0_EngCrank.  	Start Attempts
            frmEngine.udStartAttempts.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(241).Item(3))

            '1052.S0_EngStart.Disable	Oil Pressure
            frmEngine.chDisOil.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(242).Item(3)

            '1053.S0_EngStart.Disable Oil Press Threshold
            frmEngine.udDisOilTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(243).Item(3) / _
                                         ParameterArray_GC1211_R7(243, 5)

            '1056.S0_EngSpeed.Preset monitoring Start switch	Yes
            frmEngine.chPresMonStartSwitch.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(244).Item(3)

            '1058.S0_EngSpeed.Disable Oil Pressure by Oil pressure switch input 	Yes
            frmEngine.chDisOilSwitch.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(245).Item(3)

            '1066.S0_EngSpeed.Preset Monitoring start Pressure Switch time delay
            frmEngine.udPresTranTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(246).Item(3) / _
                                         ParameterArray_GC1211_R7(246, 5)

            '1064.S0_EngSpeed.Disable Oil Pressure by Frequency  	
            frmEngine.udDisFreq.Value = frmMain.FileSavingDataSet.Tables(0).Rows(247).Item(3) / _
                                         ParameterArray_GC1211_R7(247, 5)

            '1065.S0_EngSpeed.Disable Oil Pres by engine speed threshold	
            frmEngine.udDisSpeed.Value = frmMain.FileSavingDataSet.Tables(0).Rows(248).Item(3) / _
                                         ParameterArray_GC1211_R7(248, 5)

            '1059.S0_EngSpeed.Engine speed measurement  	
            frmEngine.cbEngineSpeed.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(249).Item(3)

            '1061.S0_EngSpeed.Flywheel Number of Teeth	
            frmEngine.udTeeth.Value = frmMain.FileSavingDataSet.Tables(0).Rows(250).Item(3) / _
                                         ParameterArray_GC1211_R7(250, 5)

            '1062.S0_EngSpeed.W terminal Digital frequency 	
            frmEngine.udWpointFreq.Value = frmMain.FileSavingDataSet.Tables(0).Rows(251).Item(3) / _
                                         ParameterArray_GC1211_R7(251, 5)

            '1210.S0_EngProt.Under-speed  Shutdown Enable	
            frmEngine.chUSShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(252).Item(3)

            '1211.S0_EngProt.Under-speed shutdown theshold	
            frmEngine.udUSShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(253).Item(3) / _
                                         ParameterArray_GC1211_R7(253, 5)

            '1212.S0_EngProt.Under-speed shutdown delay
            frmEngine.udUSShutDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(254).Item(3) / _
                                         ParameterArray_GC1211_R7(254, 5)

            '1213.S0_EngProt.Over-speed shutdown theshold	
            frmEngine.udOSShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(255).Item(3) / _
                                         ParameterArray_GC1211_R7(255, 5)

            '1214.S0_EngProt.Over-speed Shutdown Delay  	
            frmEngine.udOSShutDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(256).Item(3) / _
                                         ParameterArray_GC1211_R7(256, 5)

            '1225.S0_EngProt.  Battery Low Volt Action
            frmEngine.cbLowBatAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(257).Item(3)

            '1226.S0_EngProt.    	Battery Low Volt Threshold
            frmEngine.udLowBatTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(258).Item(3) / _
                                         ParameterArray_GC1211_R7(258, 5)

            '1227.S0_EngProt.Battery Low volt Delay	
            frmEngine.udLowBatDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(259).Item(3) / _
                                         ParameterArray_GC1211_R7(259, 5)

            '1228.S0_EngProt.  Battery High Volt Action
            frmEngine.cbHighBatAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(260).Item(3)

            '1229.S0_EngProt.Battery High Volt Threshold	
            frmEngine.udHighBatTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(261).Item(3) / _
                                         ParameterArray_GC1211_R7(261, 5)

            '1230.S0_EngProt.Battery High Volt Delay	
            frmEngine.udHighBatDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(262).Item(3) / _
                                         ParameterArray_GC1211_R7(262, 5)

            '1231.S0_EngProt.  CAN Fail Action
            frmEngine.cbCAAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(263).Item(3)

            '1232.S0_EngProt.    	CAN Fail Threshold
            frmEngine.udCAFailTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(264).Item(3) / _
                                         ParameterArray_GC1211_R7(264, 5)

            '1233.S0_EngProt.CAN Fail Delay	
            frmEngine.udCADelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(265).Item(3) / _
                                         ParameterArray_GC1211_R7(265, 5)

            '1075.S0_PreHeat.  	Preheat time
            frmEngine.udPHTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(266).Item(3) / _
                                         ParameterArray_GC1211_R7(266, 5)

            '1073.S0_PreHeat.Preheat by temperature	
            frmEngine.chPHTempEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(267).Item(3)

            '1074.S0_PreHeat.Preheat temperature threshold	
            frmEngine.udPHTemp.Value = frmMain.FileSavingDataSet.Tables(0).Rows(268).Item(3) / _
                                         ParameterArray_GC1211_R7(268, 5)


            'MAINTENANCE
            '1333.S0_Maint.High Oil Pressure Action
            frmMaintenance.cbOilAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(269).Item(3)

            '1334.S0_Maint.Oil filter max change interval	
            frmMaintenance.udOilFilter.Value = frmMain.FileSavingDataSet.Tables(0).Rows(270).Item(3) / _
                                         ParameterArray_GC1211_R7(270, 5)

            '1335.S0_Maint.Air filter change action
            frmMaintenance.cbAirAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(271).Item(3)

            '1336.S0_Maint.Air filter max change interval	
            frmMaintenance.udAirFilter.Value = frmMain.FileSavingDataSet.Tables(0).Rows(272).Item(3) / _
                                         ParameterArray_GC1211_R7(272, 5)

            '1337.S0_Maint.Fuel filter change action
            frmMaintenance.cbFuelAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(273).Item(3)

            '1338.S0_Maint.  	Fuel filter max change interval
            frmMaintenance.udFuelFilter.Value = frmMain.FileSavingDataSet.Tables(0).Rows(274).Item(3) / _
                                         ParameterArray_GC1211_R7(274, 5)

            'GOVERNOR
            '1340.S0_Gov_Act.Actual Engine Speed	
            frmGovernor.udActSpeed.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(275).Item(3))

            '1341.S0_Gov_Act.Actuator control direction	
            frmGovernor.cbActDir.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(276).Item(3)

            '1342.S0_Gov_Act.Gov Control Mode
            frmGovernor.cbGovMode.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(277).Item(3)


            '1343.S0_Gov_Act.  	Parallel-MW Low Trip Point
            frmGovernor.udParaLow.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(278).Item(3))

            '1344.S0_Gov_Act.    	Parallel-MW High Trip Point	
            frmGovernor.udParaHigh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(279).Item(3))

            '1346.S0_Gov_Act.GenSet Crank	
            frmGovernor.udCrankBoost.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(280).Item(3))

            '1347.S0_Gov_Act.  Generator Droop-Base loaded Mode	
            frmGovernor.udDroop.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(281).Item(3))

            '1348.S0_Gov_Actuator.Genset Generator Set Speed Setting	
            frmGovernor.udGenSetSpeed.Value = frmMain.FileSavingDataSet.Tables(0).Rows(282).Item(3) / _
                                               ParameterArray_GC1211_R7(282, 5)

            '1349.S0_Gov_Actuator.Genset Proportional Gain Kp	
            frmGovernor.udGenPIDKp.Value = frmMain.FileSavingDataSet.Tables(0).Rows(283).Item(3) / _
                                               ParameterArray_GC1211_R7(283, 5)

            '1350.S0_Gov_Actuator.Genset integral Gain Ki	
            frmGovernor.udGenPIDKi.Value = frmMain.FileSavingDataSet.Tables(0).Rows(284).Item(3) / _
                                               ParameterArray_GC1211_R7(284, 5)

            '1351.S0_Gov_Actuator.Genset Derivative Gain Kd	
            frmGovernor.udGenPIDKd.Value = frmMain.FileSavingDataSet.Tables(0).Rows(285).Item(3) / _
                                               ParameterArray_GC1211_R7(285, 5)

            '1352.S0_Gov_Actuator.Genset Dither	
            frmGovernor.udGenDither.Value = frmMain.FileSavingDataSet.Tables(0).Rows(286).Item(3) / _
                                               ParameterArray_GC1211_R7(286, 5)

            '1353.S0_Gov_Actuator.Engset Gain Scheduling trigger	
            frmGovernor.udGenGSTrigger.Value = frmMain.FileSavingDataSet.Tables(0).Rows(287).Item(3) / _
                                               ParameterArray_GC1211_R7(287, 5)

            '1354.S0_Gov_Actuator.    	Genset Gain Scheduling Factor  	
            frmGovernor.udGenLoadFact.Value = frmMain.FileSavingDataSet.Tables(0).Rows(288).Item(3) / _
                                               ParameterArray_GC1211_R7(288, 5)

            '1355.S0_Gov_Actuator.    	Genset Gain Scheduling Factor
            frmGovernor.udGenUnloadFact.Value = frmMain.FileSavingDataSet.Tables(0).Rows(289).Item(3) / _
                                               ParameterArray_GC1211_R7(289, 5)

            '1360.S0_Gov_Actuator    	Engset Speed Setting
            frmGovernor.udEngSetSpeed.Value = frmMain.FileSavingDataSet.Tables(0).Rows(290).Item(3) / _
                                               ParameterArray_GC1211_R7(290, 5)

            '1361.S0_Gov_Actuator.    	Engset Proportional Gain Kp
            frmGovernor.udEngPIDKp.Value = frmMain.FileSavingDataSet.Tables(0).Rows(291).Item(3) / _
                                               ParameterArray_GC1211_R7(291, 5)

            '1362.S0_Gov_Actuator.    	Engset Integral Gain Ki
            frmGovernor.udEngPIDKi.Value = frmMain.FileSavingDataSet.Tables(0).Rows(292).Item(3) / _
                                               ParameterArray_GC1211_R7(292, 5)

            '1363.S0_Gov_Actuator.    	Engset Derivative Gain Kd
            frmGovernor.udEngPIDKd.Value = frmMain.FileSavingDataSet.Tables(0).Rows(293).Item(3) / _
                                               ParameterArray_GC1211_R7(293, 5)

            '1364.S0_Gov_Actuator.Engset Dither
            frmGovernor.udEngDither.Value = frmMain.FileSavingDataSet.Tables(0).Rows(294).Item(3) / _
                                               ParameterArray_GC1211_R7(294, 5)

            '1365.S0_Gov_Actuator.Engset Gain Scheduling trigger	
            frmGovernor.udEngGSTrigger.Value = frmMain.FileSavingDataSet.Tables(0).Rows(295).Item(3) / _
                                               ParameterArray_GC1211_R7(295, 5)

            '1366.S0_Gov_Actuator.Engset Gain Scheduling Factor (Gain)
            frmGovernor.udEngLoadFact.Value = frmMain.FileSavingDataSet.Tables(0).Rows(296).Item(3) / _
                                               ParameterArray_GC1211_R7(296, 5)

            '1367.S0_Gov_Actuator.    	Engset Gain Scheduling Factor (Loss)
            frmGovernor.udEngUnloadFact.Value = frmMain.FileSavingDataSet.Tables(0).Rows(297).Item(3) / _
                                               ParameterArray_GC1211_R7(297, 5)

            ' Working values for the serial number loop; tempchar is assigned from Chr before each
            ' use.
            Dim tempchar As Char = Nothing
            Dim charIndex As Integer = 0

            Do
                ' Rows 304 to 315 each hold one character code of the 12-character engine serial
                ' number, with charIndex 0 reading row 304. Chr throws for a code outside its
                ' accepted range, ending the load. Codes 128 to 255 map through the current ANSI
                ' code page.
                tempchar = Chr(frmMain.FileSavingDataSet.Tables(0).Rows(304 + charIndex).Item(3))
                ' Each pass overwrites one position of tempEngineString with Remove and Insert, so
                ' its length never changes. The string must already be at least 12 characters long
                ' or Remove throws. Characters after position 11 are left as they were.
                tempEngineString = tempEngineString.Remove(charIndex, 1)
                tempEngineString = tempEngineString.Insert(charIndex, tempchar)
                ' The loop stops after position 11, giving twelve characters in all.
                charIndex = charIndex + 1
            Loop While (charIndex <= 11)
            ' Each "#" becomes a space, so trailing "#" characters are removed by TrimEnd and
            ' inner ones show as blanks.
            If tempEngineString.Contains("#") Then
                frmModule.tbEngineSerNum.Text = tempEngineString.Replace("#", " ").ToString.TrimEnd
            Else
                ' Without any "#", only trailing spaces are trimmed.
                frmModule.tbEngineSerNum.Text = tempEngineString.ToString.TrimEnd
            End If

            ' Every slot is reset to 20 spaces first, so names from an earlier load cannot remain
            ' and the centring below always works on a fixed width. Aux_Inputs_Strings must hold
            ' at least ten entries, indexes 0 to 9.
            Dim k As Integer = 0
            Do
                Aux_Inputs_Strings(k) = "                    "
                ' Slots 0 to 8 receive input names; slot 9 receives the profile ID.
                k = k + 1
            Loop While k <= 9 'Name of Aux Inputs and profile ID

            ' Working values for the name loop; each is overwritten on every pass before it is
            ' used.
            Dim tempString As String = String.Empty
            Dim startColumn As Integer = 0
            Dim I As Integer = 0
            Do
                ' Aux input names and the profile ID come from rows 317 to 326, with I = 0 reading
                ' row 317. ToString turns a DBNull cell into an empty string, which leaves that
                ' slot as 20 spaces and shows an empty name.
                tempString = frmMain.FileSavingDataSet.Tables(0).Rows(315 + I + 2).Item(3).ToString
                ' Assigning a Double to an Integer rounds halves to the even neighbour, so a
                ' length of 5 gives 2 and a length of 7 gives 4.
                startColumn = tempString.Length / 2

                ' The name is placed around the middle of the 20-character slot, starting at 10
                ' minus half its length. "PUMP" has length 4, starts at 8 and fills positions 8 to
                ' 11. A 20-character name starts at 0 and fills the whole slot.
                startColumn = 10 - startColumn
                ' Remove takes out as many spaces as the name is long, so the slot stays exactly
                ' 20 characters. A name of 21 or more characters makes Remove or Insert go past
                ' the slot and throw, and the load returns False.
                Aux_Inputs_Strings(I) = Aux_Inputs_Strings(I).ToString.Remove(startColumn, tempString.Length)
                ' The leading spaces from the centring stay in the slot. Only TrimEnd is applied
                ' when the names are shown, so "PUMP" appears as eight spaces followed by PUMP.
                Aux_Inputs_Strings(I) = Aux_Inputs_Strings(I).ToString.Insert(startColumn, tempString)
                I = I + 1
            Loop While I <= 9

            '0525.S0_DigIn_A.Name of Selected Digital input: DIA
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings(0).ToString.TrimEnd

            '0526.S0_DigIn_B.Name of Selected Digital input: DIB
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings(1).ToString.TrimEnd
            '0527.	S0_DigIn_C.Name of Selected Digital input: DIC
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings(2).ToString.TrimEnd

            '0528.	S0_DigIn_D.digital inputs  sensor	
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings(3).ToString.TrimEnd

            '0529.	S0_DigIn_E.digital inputs  sensor	
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings(4).ToString.TrimEnd

            '0530.	S0_DigIn_F.digital inputs  sensor	
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings(5).ToString.TrimEnd

            '0531.	S0_DigIn_H.digital inputs  sensor	
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings(6).ToString.TrimEnd

            '0532.	S0_DigIn_H.digital inputs  sensor	
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings(7).ToString.TrimEnd

            '0533.	S0_DigIn_O.digital inputs  sensor	
            InputSensorCalib.tbDIOName.Text = Aux_Inputs_Strings(8).ToString.TrimEnd
            ' The profile ID occupies slot 9, read from row 326, and is trimmed the same way as
            ' the input names, so leading padding remains.
            frmModule.tbProfileId.Text = Aux_Inputs_Strings(9).ToString.TrimEnd
            ' Reached only after the profile ID, the last value, has been set.
            ret = True
        Catch ex As Exception
            ' The exception is dropped without a message. Controls filled before the failing step
            ' keep their new values and later ones keep their old values, so a False result can
            ' leave the forms partly loaded.
            ret = False
        End Try
        Return ret
    End Function

End Module
