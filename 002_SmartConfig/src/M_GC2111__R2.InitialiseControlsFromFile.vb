Imports System.Data.SqlClient
Imports System.Array
Imports System.Reflection

Partial Module M_GC2111__R2

    ''' <summary>
    ''' Copies the parameter table and aux input names into the setup screens. Any exception stops
    ''' the fill and returns False. Controls written before the failing line keep their new values
    ''' and the rest keep what they showed before, so a False result can leave the screens half
    ''' updated. True means every line below ran.
    ''' </summary>
    Function InitialiseControlsFromFile_GC2111_R2() As Boolean

        Try

            ' show Profile ID
            frmModule.tbProfileId.Text = frmMain.DataSet_string.Tables(0).Rows(1).Item(3)

            ' Write values in control boxes of frmModule
            frmModule.cbPowerOnMode.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(1, 0), 193) ' Power on mode Disable
            ' The stored integer is cast straight to CheckState, where 0 is unchecked, 1 is
            ' checked and 2 is indeterminate. Any other value makes the setter throw and the
            ' function return False. The same holds for every CheckState line below.
            frmModule.chPowerOnLampTest.CheckState = ParameterArray_GC2111_R2(2, 0) ' Power on lamp test
            frmModule.chDeepSleepEn.CheckState = ParameterArray_GC2111_R2(3, 0) ' Deep sleep enable
            frmModule.udContrast.Value = ParameterArray_GC2111_R2(4, 0) ' Contrast
            frmModule.chPowerSaveMode.CheckState = ParameterArray_GC2111_R2(5, 0) ' Power save mode enable
            frmModule.cbCommMode.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(6, 0), 182) ' Communication port mode
            ' This is written through Text rather than Value, so an out-of-range slave ID does not
            ' throw here the way a Value assignment would.
            frmModule.udMBSlave.Text = (ParameterArray_GC2111_R2(7, 0)).ToString 'Modbus slave ID
            frmModule.cbMBBaudrate.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(8, 0), 184) ' Modbus baudrate 
            frmModule.cbParityBit.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(9, 0), 198) 'Parity bit 
            frmModule.chBtsEn.CheckState = ParameterArray_GC2111_R2(10, 0) ' Batt Low Volt Alm enable
            ' Scaled parameters are shown as column 0 divided by column 5 of the same row. For
            ' example, a stored 245 with 10 in column 5 shows as 24.5. A result outside the spin
            ' box's Minimum/Maximum makes the assignment throw. A zero in column 5 cannot give a
            ' valid Decimal either. Both end the fill with False, and the same applies to every
            ' divided line below.
            frmModule.udBtsTh.Value = ParameterArray_GC2111_R2(11, 0) / ParameterArray_GC2111_R2(11, 5) 'Batt Low Volt Alm threshold
            frmModule.udBtsDelay.Value = ParameterArray_GC2111_R2(12, 0) ' Batt Low Volt Alm time delay
            frmModule.udBtsDGDuratn.Value = ParameterArray_GC2111_R2(13, 0) ' Batt Low Volt DG duration
            frmModule.cbCyclicDGMode.CheckState = ParameterArray_GC2111_R2(14, 0) ' Cyclic DG mode enable
            frmModule.udCyclicDGModeOff.Value = ParameterArray_GC2111_R2(15, 0) ' Cyclic DG mode OFF time
            frmModule.udCyclicDGModeOn.Value = ParameterArray_GC2111_R2(16, 0) ' Cyclic DG mode ON time
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(17, 0), 26) 'choose source from the list box
            DigitalInputs.cbDIAPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(NumberOfAuxiliaryStings, 0), 166) 'choose polarity
            DigitalInputs.cbDIAAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(19, 0), 159) ' choose action from list
            DigitalInputs.cbDIAActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(20, 0), 55)
            DigitalInputs.udDIADelay.Value = ParameterArray_GC2111_R2(21, 0)
            ' Each auxiliary digital input uses five consecutive rows: source, polarity, action,
            ' activation and delay. DIB is 22 to 26, and so on up to DI2I at 57 to 61. The second
            ' argument of GetStringFromInteger is the same for every field of one kind: 26 for
            ' sources, 166 for polarities, 159 for actions and 55 for activations. Delays are
            ' shown as stored.
            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(22, 0), 26) 'source DIB
            DigitalInputs.cbDIBPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(23, 0), 166) 'polarity DIB
            DigitalInputs.cbDIBAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(24, 0), 159) ' action DIB
            DigitalInputs.cbDIBActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(25, 0), 55) ' activation DIB
            DigitalInputs.udDIBDelay.Value = ParameterArray_GC2111_R2(26, 0) ' Delay DIB
            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(27, 0), 26) ' source DIC
            DigitalInputs.cbDICPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(28, 0), 166) ' polarity DIC
            DigitalInputs.cbDICAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(29, 0), 159) ' action DIC
            DigitalInputs.cbDICActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(30, 0), 55) ' activation DIC
            DigitalInputs.udDICDelay.Value = ParameterArray_GC2111_R2(31, 0) ' Delay DIC
            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(32, 0), 26) ' source DID
            DigitalInputs.cbDIDPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(33, 0), 166) ' polarity DID
            DigitalInputs.cbDIDAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(34, 0), 159) ' action DID
            DigitalInputs.cbDIDActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(35, 0), 55) 'activation DID
            DigitalInputs.udDIDDelay.Value = ParameterArray_GC2111_R2(36, 0) ' Delay DID
            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(37, 0), 26) 'source DIE
            DigitalInputs.cbDIEPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(38, 0), 166) ' polarity DIE
            DigitalInputs.cbDIEAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(39, 0), 159) ' action DIE
            DigitalInputs.cbDIEActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(40, 0), 55) 'Activation DIE 
            DigitalInputs.udDIEDelay.Value = ParameterArray_GC2111_R2(41, 0) 'Delay DIE
            DigitalInputs.cbDI2FSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(42, 0), 26) 'Source DI2F 
            DigitalInputs.cbDI2FPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(43, 0), 166) 'Polarity DI2F 
            DigitalInputs.cbDI2FAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(44, 0), 159) 'Action DI2F 
            DigitalInputs.cbDI2FActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(45, 0), 55) 'Activation DI2F
            DigitalInputs.udDI2FDelay.Value = ParameterArray_GC2111_R2(46, 0) 'Delay2F 
            DigitalInputs.cbDI2GSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(47, 0), 26) 'Source DI2G
            DigitalInputs.cbDI2GPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(48, 0), 166) 'Polarity DI2G 
            DigitalInputs.cbDI2GAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(49, 0), 159) 'Action DI2G 
            DigitalInputs.cbDI2GActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(50, 0), 55) 'Activation DI2G
            DigitalInputs.udDI2GDelay.Value = ParameterArray_GC2111_R2(51, 0) 'Delay2G 
            DigitalInputs.cbDI2HSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(52, 0), 26) 'Source DI2H
            DigitalInputs.cbDI2HPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(53, 0), 166) 'Polarity DI2H 
            DigitalInputs.cbDI2HAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(54, 0), 159) 'Action DI2H 
            DigitalInputs.cbDI2HActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(55, 0), 55) 'Activation DI2H
            DigitalInputs.udDI2HDelay.Value = ParameterArray_GC2111_R2(56, 0) 'Delay DI2H  
            DigitalInputs.cbDI2ISource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(57, 0), 26) 'Source DI2I
            DigitalInputs.cbDI2IPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(58, 0), 166) 'Polarity DI2I 
            DigitalInputs.cbDI2IAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(59, 0), 159) 'Action DI2I 
            DigitalInputs.cbDI2IActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(60, 0), 55) 'Activation DI2I
            DigitalInputs.udDI2IDelay.Value = ParameterArray_GC2111_R2(61, 0) 'Delay DI2I

            ' Each sensor block starts with a sensor selection row, then five digital input rows
            ' in the same order as the auxiliary inputs. The gaps between blocks hold the
            ' calibration tables filled in the loop below: 73 to 92 after LOP, 108 to 127 after
            ' FLS, 137 to 156 after ET, 168 to 187 after S1 and 198 to 217 after S2.
            InputSensorCalib.cbAnalogLOPResSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(62, 0), 65) 'Analog LOP resistive sensor source selection
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(63, 0), 26) 'LOP resistive sensor DI source
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(64, 0), 166) 'LOP res sensor DI polarity
            InputSensorCalib.cbLOPResistiveDIAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(65, 0), 159) 'LOP resistive sensor DI action
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(66, 0), 55) 'LOP resistive sensor DI activation
            InputSensorCalib.udLOPResistiveDIDelay.Value = ParameterArray_GC2111_R2(67, 0) 'LOP resistive sensor DI delay
            InputSensorCalib.chLOPShutDownEnable.CheckState = ParameterArray_GC2111_R2(68, 0) 'LOP Shutdown alarm enable selection
            InputSensorCalib.udLOPShutDownThreshold.Value = ParameterArray_GC2111_R2(69, 0) / ParameterArray_GC2111_R2(69, 5) 'LOP shutdown threshold
            InputSensorCalib.chLOPLevelWarningEnable.CheckState = ParameterArray_GC2111_R2(70, 0) 'LOP Warning/Level Alarm selection
            InputSensorCalib.udLOPWarningThreshold.Value = ParameterArray_GC2111_R2(71, 0) / ParameterArray_GC2111_R2(71, 5) 'LOP Warning/Level Alarm threshold
            InputSensorCalib.chOilAlarm.CheckState = ParameterArray_GC2111_R2(72, 0) 'Oil Sensor Alarm selection

            ' The FLS block starts at row 93, right after the LOP calibration table ends at 92.
            ' Capacity, theft and consumption at 103 to 106 are scaled like the thresholds.
            InputSensorCalib.cbAnalogFLSSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(93, 0), 67) 'Analog FLS sensor source selection
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(94, 0), 26) 'DIH source selection
            InputSensorCalib.cbDIHPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(95, 0), 166) 'DIH polarity selection
            InputSensorCalib.cbDIHAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(96, 0), 159) 'DIH action selection
            InputSensorCalib.cbDIHActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(97, 0), 55) 'DIH activation selection
            InputSensorCalib.udDIHDelay.Value = ParameterArray_GC2111_R2(98, 0) 'DIH delay selection
            InputSensorCalib.chFlsShutdownEnable.CheckState = ParameterArray_GC2111_R2(99, 0) 'FLS Shutdown Alarm enable selection
            InputSensorCalib.udFuelShutThresh.Value = ParameterArray_GC2111_R2(100, 0) / ParameterArray_GC2111_R2(100, 5) 'FLS Shutdown alarm threshold
            InputSensorCalib.chFlsWarningEnable.CheckState = ParameterArray_GC2111_R2(101, 0) 'FLS Warning alarm enable selection
            InputSensorCalib.udFuelNotThresh.Value = ParameterArray_GC2111_R2(102, 0) / ParameterArray_GC2111_R2(102, 5) 'FLS warning alarm threshold
            InputSensorCalib.udFuelCap.Value = ParameterArray_GC2111_R2(103, 0) / ParameterArray_GC2111_R2(103, 5) 'FLS container capacity
            InputSensorCalib.chFuelTheftAlarm.CheckState = ParameterArray_GC2111_R2(104, 0) 'Fuel theft Alarm enable selection
            InputSensorCalib.udFuelTheftTh.Value = ParameterArray_GC2111_R2(105, 0) / ParameterArray_GC2111_R2(105, 5) 'FLS Theft alarm threshold
            InputSensorCalib.udFuelConsumptn.Value = ParameterArray_GC2111_R2(106, 0) / ParameterArray_GC2111_R2(106, 5) 'Fuel consumption rate >>nn<<TSL flat

            ' The ET block starts at row 128, right after the FLS table ends at 127. Its threshold
            ' at 135 is scaled by column 5, unlike the ET calibration y values.
            InputSensorCalib.cbAnalogHwtSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(128, 0), 68) 'Analog ET sensor source selection
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(129, 0), 26) 'ET sensor DI Source 
            InputSensorCalib.cbEngineTempDIPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(130, 0), 166) 'ET sensor DI Polarity 
            InputSensorCalib.cbEngineTempDIAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(131, 0), 159) 'ET sensor DI Action 
            InputSensorCalib.cbEngineTempDIActivation.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(132, 0), 55) 'ET sensor DI Activation 
            InputSensorCalib.udEngineTempDIDelay.Value = ParameterArray_GC2111_R2(133, 0) 'ET sensor DI Delay 
            InputSensorCalib.cbTempAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(134, 0), 153) 'Temp. shut down action NN
            InputSensorCalib.udTempThres.Value = ParameterArray_GC2111_R2(135, 0) / ParameterArray_GC2111_R2(135, 5) ' global ET sensor thresh.
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState = ParameterArray_GC2111_R2(136, 0) 'Temp alarm circuit fault warning

            ' The S1 block starts at row 157, right after the ET table ends at 156. Its monitoring
            ' delay and DG run duration at 165 and 166 are divided by column 5 like the
            ' thresholds.
            InputSensorCalib.cbS1SensorSelection.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(157, 0), 75) 'Analog S1 sensor selection >>nn<<
            InputSensorCalib.cbDIMSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(158, 0), 26) 'S1 ShelterMonitoring Digital Input ('M') Source selection >>nn<<
            InputSensorCalib.cbDIMPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(159, 0), 166) 'S1 ShelterMonitoring Digital Input ('M') polarity
            InputSensorCalib.cbDIMAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(160, 0), 159) 'S1 ShelterMonitoring Digital Input ('M') action  
            InputSensorCalib.cbDIMActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(161, 0), 55) 'S1 ShelterMonitoring Digital Input ('M') activation       
            InputSensorCalib.udDIMDelay.Value = ParameterArray_GC2111_R2(162, 0) 'S1 ShelterMonitoring Digital Input ('M') delay            
            InputSensorCalib.udS1ShelterHighThreshold.Value = ParameterArray_GC2111_R2(163, 0) / ParameterArray_GC2111_R2(163, 5) 'S1overtemp threshold 
            InputSensorCalib.udS1ShelterLowThreshold.Value = ParameterArray_GC2111_R2(164, 0) / ParameterArray_GC2111_R2(164, 5) 'S1-Low temp Threshold: 
            InputSensorCalib.udS1ShelterMonitoringDelay.Value = ParameterArray_GC2111_R2(165, 0) / ParameterArray_GC2111_R2(165, 5) 'S1 over temp Monitoring delay >>nn<<TSL
            InputSensorCalib.udS1ShelterDGRunDuration.Value = ParameterArray_GC2111_R2(166, 0) / ParameterArray_GC2111_R2(166, 5) 'S1 DG run duration
            InputSensorCalib.chS1ShelterNotification.CheckState = ParameterArray_GC2111_R2(167, 0) ' S1 shelter notification

            ' The S2 block starts at row 188, right after the S1 table ends at 187. The S2 action
            ' uses list 154, unlike the input actions, which use 159.
            InputSensorCalib.cbS2SensorSelection.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(188, 0), 63) 'Analog S2 sensor selection
            InputSensorCalib.cbDINSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(189, 0), 26) 'S2 Door open Digital Input ('N') source selection
            InputSensorCalib.cbDINPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(190, 0), 166) 'S2 Door open Digital Input ('N') polarity
            InputSensorCalib.cbDINAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(191, 0), 159) 'S2 Door open Digital Input ('N') action
            InputSensorCalib.cbDINActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(192, 0), 55) 'S2 Door open Digital Input ('N') activation 
            InputSensorCalib.udDINDelay.Value = ParameterArray_GC2111_R2(193, 0) 'S2 Door open Digital Input ('N') delay 
            InputSensorCalib.cbS2Action.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(194, 0), 154) 'S2 alarm action
            InputSensorCalib.udS2Threshold.Value = ParameterArray_GC2111_R2(195, 0) / ParameterArray_GC2111_R2(195, 5) 'S2 alarm threshold
            InputSensorCalib.cbS2ThresholdType.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(196, 0), 203) 'S2 Volt-free alarm type >>nn<<
            InputSensorCalib.chS2CktAlarm.CheckState = ParameterArray_GC2111_R2(197, 0) ' S2 circuit alarm checkbox

            ' Rows 218 to 229 follow the S2 table and have no calibration points in the loop
            ' below.
            InputSensorCalib.cbLOPCurrSelectn.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(218, 0), 73) 'LOP Current sensor selection
            InputSensorCalib.cbDIOSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(219, 0), 26) 'SI side samp. DI source
            InputSensorCalib.cbDIOPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(220, 0), 166) 'SI side samp. DI polarity
            InputSensorCalib.cbDIOAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(221, 0), 159) 'SI side samp. DI action
            InputSensorCalib.cbDIOActivation.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(222, 0), 55) 'SI side samp. DI activation
            InputSensorCalib.udDIODelay.Value = ParameterArray_GC2111_R2(223, 0) 'SI side samp. DI delay

            InputSensorCalib.cbS4SensorSelection.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(224, 0), 74) 'Analog S4 sensor selection
            InputSensorCalib.cbS4DigitalInputSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(225, 0), 26) 'S4analog sensor DI source
            InputSensorCalib.cbS4DigitalInputPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(226, 0), 166) 'S4 analog sensor DI polarity
            InputSensorCalib.cbS4DigitalInputAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(227, 0), 159) 'S4 analog sensor DI action
            InputSensorCalib.cbS4DigitalInputActivation.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(228, 0), 55) 'S4 analog sensor DI activation
            InputSensorCalib.udS4DigitalInputDelay.Value = ParameterArray_GC2111_R2(229, 0) 'S4 analog sensor DI delay

            ' show LOP,FLS, ET, S1, S2 calibration X and Y values
            For i As Integer = 0 To 9
                ' Each sensor has ten calibration points, stored as interleaved row pairs. Point i
                ' has x at base + 2*i and y at base + 2*i + 1, so LOP point 9 reads rows 91 and
                ' 92. Every tb..x and tb..y control array must hold at least ten text boxes. The x
                ' values are shown as stored, without a column 5 divisor.
                InputSensorCalib.tbLOPx(i).Text = ParameterArray_GC2111_R2(73 + 2 * i, 0).ToString
                InputSensorCalib.tbLOPy(i).Text = (ParameterArray_GC2111_R2(74 + 2 * i, 0) / ParameterArray_GC2111_R2(74 + 2 * i, 5)).ToString

                InputSensorCalib.tbETx(i).Text = ParameterArray_GC2111_R2(137 + 2 * i, 0).ToString
                ' ET and S1 y values are shown as the stored integer minus 273, with no column 5
                ' divisor. For example, a stored 358 shows as 85.
                InputSensorCalib.tbETy(i).Text = (ParameterArray_GC2111_R2(138 + 2 * i, 0) - 273).ToString
                InputSensorCalib.tbFLSx(i).Text = ParameterArray_GC2111_R2(108 + 2 * i, 0).ToString
                InputSensorCalib.tbFLSy(i).Text = (ParameterArray_GC2111_R2(109 + 2 * i, 0) / ParameterArray_GC2111_R2(109 + 2 * i, 5)).ToString
                InputSensorCalib.tbS1x(i).Text = ParameterArray_GC2111_R2(168 + 2 * i, 0).ToString
                InputSensorCalib.tbS1y(i).Text = (ParameterArray_GC2111_R2(169 + 2 * i, 0) - 273).ToString
                InputSensorCalib.tbS2x(i).Text = ParameterArray_GC2111_R2(198 + 2 * i, 0).ToString
                InputSensorCalib.tbS2y(i).Text = (ParameterArray_GC2111_R2(199 + 2 * i, 0) / ParameterArray_GC2111_R2(199 + 2 * i, 5)).ToString
            Next


            '---------------------Outputs---------------------------------
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(230, 0), 122) 'choose source DOA
            ' Each output uses two adjacent rows: source at the even row and polarity at the next
            ' odd row, from DOA at 230 and 231 to DO PFC B at 246 and 247. Output polarities use
            ' list 167, not the 166 used for input polarities.
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(232, 0), 122) 'choose source DOB
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(234, 0), 122) 'choose source DOC
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(236, 0), 122) 'choose source DOD
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(238, 0), 122) 'choose source DOE
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(240, 0), 122) 'choose source DOF
            frmOutputs.cbDOGSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(242, 0), 122) 'choose source DOG
            frmOutputs.cbDOPfcASource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(244, 0), 122) 'choose source DO PFC A
            frmOutputs.cbDOPfcBSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(246, 0), 122) 'choose source DO PFC B
            frmOutputs.cbDOAPol.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(231, 0), 167) 'Polarity DOA
            frmOutputs.cbDOBPol.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(233, 0), 167) 'Polarity DOB
            frmOutputs.cbDOCPol.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(235, 0), 167) 'Polarity DOC
            frmOutputs.cbDODPol.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(237, 0), 167) 'Polarity DOD
            frmOutputs.cbDOEPol.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(239, 0), 167) 'Polarity DOE
            frmOutputs.cbDOFPol.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(241, 0), 167) 'Polarity DOF
            frmOutputs.cbDOGPol.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(243, 0), 167) 'Polarity DOG
            frmOutputs.cbDOPfcAPol.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(245, 0), 167) 'Polarity DO PFC A
            frmOutputs.cbDOPfcBPol.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(247, 0), 167) 'Polarity DO PFC B

            '----------------------------Timers---------------------------
            frmTimers.udCrankTime.Value = ParameterArray_GC2111_R2(248, 0) / ParameterArray_GC2111_R2(248, 5) 'Crank time
            frmTimers.udCrankRest.Value = ParameterArray_GC2111_R2(249, 0) / ParameterArray_GC2111_R2(249, 5) 'Crank rest time
            frmTimers.udManStartDelay.Value = ParameterArray_GC2111_R2(250, 0) / ParameterArray_GC2111_R2(250, 5) 'Manual start delay
            frmTimers.udAutoStartDelay.Value = ParameterArray_GC2111_R2(251, 0) / ParameterArray_GC2111_R2(251, 5) 'Aut start delay
            frmTimers.udMonOn.Value = ParameterArray_GC2111_R2(252, 0) / ParameterArray_GC2111_R2(252, 5) 'Mon on delay
            frmTimers.udMainsTrans.Value = ParameterArray_GC2111_R2(253, 0) / ParameterArray_GC2111_R2(253, 5) 'Main trans. del. to G
            frmTimers.udGenTrans.Value = ParameterArray_GC2111_R2(254, 0) / ParameterArray_GC2111_R2(254, 5) 'Gen trans. del. to M
            frmTimers.udWarmUpDelay.Value = ParameterArray_GC2111_R2(255, 0) / ParameterArray_GC2111_R2(255, 5) 'Warm up delay
            frmTimers.udReturnDelay.Value = ParameterArray_GC2111_R2(256, 0) / ParameterArray_GC2111_R2(256, 5) 'Return delay
            frmTimers.udCoolTime.Value = ParameterArray_GC2111_R2(257, 0) / ParameterArray_GC2111_R2(257, 5) 'Cooling time
            ' Row 259 is read before row 258, so the screen order here is not the row order. Keep
            ' each row number with its control when moving lines.
            frmTimers.udStopSol.Value = ParameterArray_GC2111_R2(259, 0) / ParameterArray_GC2111_R2(259, 5) 'Stop sol. close time
            frmTimers.udFailStop.Value = ParameterArray_GC2111_R2(258, 0) / ParameterArray_GC2111_R2(258, 5) 'Fail to stop timer
            frmTimers.udTransTime.Value = ParameterArray_GC2111_R2(260, 0) / ParameterArray_GC2111_R2(260, 5) 'Transducers on time
            frmTimers.udPowerSave.Value = ParameterArray_GC2111_R2(261, 0) / ParameterArray_GC2111_R2(261, 5) 'Power save time
            frmTimers.udPageDisplay.Value = ParameterArray_GC2111_R2(262, 0) / ParameterArray_GC2111_R2(262, 5) 'Page display history
            frmTimers.udDeepSleep.Value = ParameterArray_GC2111_R2(263, 0) / ParameterArray_GC2111_R2(263, 5) 'Deep sleep mode
            frmTimers.udAudAlarm.Value = ParameterArray_GC2111_R2(264, 0) / ParameterArray_GC2111_R2(264, 5) 'Audio alarm
            frmTimers.udTestMode.Value = ParameterArray_GC2111_R2(265, 0) / ParameterArray_GC2111_R2(265, 5) 'Test mode

            '----------------                     Generator                ----------------------------------
            frmGenerator.rbAltFitYes.Checked = Convert.ToBoolean(ParameterArray_GC2111_R2(266, 0)) 'Alternator fitted  'bug in S2 = LM 
            ' Both radio buttons are set from row 266, so they always agree whatever grouping the
            ' form uses. Any nonzero value counts as fitted.
            frmGenerator.rbAltFitNo.Checked = Not (Convert.ToBoolean(ParameterArray_GC2111_R2(266, 0)))
            ' Row 267 is used directly as the list position, not mapped through a string list. It
            ' must be -1 or a valid index into cbPoles' items, otherwise the assignment throws.
            frmGenerator.cbPoles.SelectedIndex = ParameterArray_GC2111_R2(267, 0) 'Number of poles
            frmGenerator.cbACSys.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(268, 0), 194) 'System
            frmGenerator.udLoadVolt.Value = ParameterArray_GC2111_R2(269, 0) / ParameterArray_GC2111_R2(269, 5) 'Load voltage
            frmGenerator.udLoadFreq.Value = ParameterArray_GC2111_R2(270, 0) / ParameterArray_GC2111_R2(270, 5) 'And rated nominal frequency
            frmGenerator.chAltPhRevDetection.CheckState = ParameterArray_GC2111_R2(271, 0) 'Phase rotation fault
            frmGenerator.cbDGPhaseRotAct.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(272, 0), 154) 'Phase rotation action
            frmGenerator.cbLMAutoLoadTfr.CheckState = ParameterArray_GC2111_R2(273, 0) 'Auto-transfer on healthy gong  'bug in S2 = LM 
            frmGenerator.chAltWaveDetection.CheckState = ParameterArray_GC2111_R2(274, 0) 'Voltage wave form detection
            ' The limit rows are undervolt shutdown 275 and 276, undervolt warning 277 and 278,
            ' overvolt shutdown 279 and 280, and overvolt warning 281 and 282. Frequency follows
            ' the same pattern at 283 to 290. The lines below take them in a different order from
            ' the rows.
            frmGenerator.chUVShut.CheckState = ParameterArray_GC2111_R2(275, 0) 'Undervolt Shutdown
            frmGenerator.udUVShutTh.Value = ParameterArray_GC2111_R2(276, 0) / ParameterArray_GC2111_R2(276, 5) 'Shutdown threshold
            frmGenerator.chOVShut.CheckState = ParameterArray_GC2111_R2(279, 0) 'Overvolt Shutdown
            frmGenerator.udOVShutTh.Value = ParameterArray_GC2111_R2(280, 0) / ParameterArray_GC2111_R2(280, 5) 'Shutdown threshold
            frmGenerator.chUVWar.CheckState = ParameterArray_GC2111_R2(277, 0) 'Undervolt Warning
            frmGenerator.udUVWarTh.Value = ParameterArray_GC2111_R2(278, 0) / ParameterArray_GC2111_R2(278, 5) 'Warning threshold
            frmGenerator.chOVWar.CheckState = ParameterArray_GC2111_R2(281, 0) 'Overvolt Warning
            frmGenerator.udOVWarTh.Value = ParameterArray_GC2111_R2(282, 0) / ParameterArray_GC2111_R2(282, 5) 'Warning threshold
            frmGenerator.chUFShut.CheckState = ParameterArray_GC2111_R2(283, 0) 'Underfreq Shutdown
            frmGenerator.udUFShutTh.Value = ParameterArray_GC2111_R2(284, 0) / ParameterArray_GC2111_R2(284, 5) 'Shutdown threshold
            frmGenerator.chOFShut.CheckState = ParameterArray_GC2111_R2(287, 0) 'Overfreq Shutdown
            frmGenerator.udOFShutTh.Value = ParameterArray_GC2111_R2(288, 0) / ParameterArray_GC2111_R2(288, 5) 'Shutdown threshold
            frmGenerator.chUFWar.CheckState = ParameterArray_GC2111_R2(285, 0) 'Underfreq Warning
            frmGenerator.udUFWarTh.Value = ParameterArray_GC2111_R2(286, 0) / ParameterArray_GC2111_R2(286, 5) 'Warning threshold
            frmGenerator.chOFWar.CheckState = ParameterArray_GC2111_R2(289, 0) 'Overfreq Warning
            frmGenerator.udOFWarTh.Value = ParameterArray_GC2111_R2(290, 0) / ParameterArray_GC2111_R2(290, 5) 'Warning threshold
            frmGenerator.udCTPri.Value = ParameterArray_GC2111_R2(291, 0) / ParameterArray_GC2111_R2(291, 5) 'CT primary
            ' Generator alarm actions here use list 154, while the fan actions below use list 159.
            frmGenerator.cbOCAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(292, 0), 154) 'Alarm action item
            frmGenerator.udOCTh.Value = ParameterArray_GC2111_R2(293, 0) / ParameterArray_GC2111_R2(293, 5) 'Default overcurrent threshold
            frmGenerator.udOCDelay.Value = ParameterArray_GC2111_R2(294, 0) / ParameterArray_GC2111_R2(294, 5) 'Delay for get overcurrent
            frmGenerator.cbCTLocation.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(295, 0), 169) ' Alarm action item for CT location fault
            frmGenerator.chFanCurrMonEnable.CheckState = ParameterArray_GC2111_R2(296, 0) 'Fan current monitoring
            frmGenerator.udFanCtRatio.Value = ParameterArray_GC2111_R2(297, 0) / ParameterArray_GC2111_R2(297, 5) 'CT ratio
            ' The fan rows put the threshold before the action: high current at 298 then 299, low
            ' current at 300 then 301.
            frmGenerator.cbFanHighAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(299, 0), 159) 'Action for fan high current alarm
            frmGenerator.udFanHighThreshold.Value = ParameterArray_GC2111_R2(298, 0) / ParameterArray_GC2111_R2(298, 5) 'default threshold value for fan current
            frmGenerator.cbFanLowAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(301, 0), 159) 'Action for fan low current alarm
            frmGenerator.udFanLowThreshold.Value = ParameterArray_GC2111_R2(300, 0) / ParameterArray_GC2111_R2(300, 5) 'default threshold value for fan current
            frmGenerator.udFanCurrDelay.Value = ParameterArray_GC2111_R2(302, 0) / ParameterArray_GC2111_R2(302, 5) 'Delay for fan currents up
            frmGenerator.udGenRate.Value = ParameterArray_GC2111_R2(303, 0) / ParameterArray_GC2111_R2(303, 5) 'Generator active power rate
            frmGenerator.cbOLAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(304, 0), 154) 'Alarm action item for overload
            frmGenerator.udLoadMonTh.Value = ParameterArray_GC2111_R2(305, 0) / ParameterArray_GC2111_R2(305, 5) 'default overload threshold
            frmGenerator.udOLDelay.Value = ParameterArray_GC2111_R2(306, 0) / ParameterArray_GC2111_R2(306, 5) 'Delay for get overload threshold
            frmGenerator.cbLoadUnbalAction1.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(307, 0), 154) 'Load unbalance alarm action
            frmGenerator.udLoadUnbalTh1.Value = ParameterArray_GC2111_R2(308, 0) / ParameterArray_GC2111_R2(308, 5) 'Load unbalance threshold
            frmGenerator.udLoadUnbalDelay1.Value = ParameterArray_GC2111_R2(309, 0) / ParameterArray_GC2111_R2(309, 5) 'Load unbalance delay

            '----------------                     Mains                    ----------------------------------
            frmMains.chMainsMonEn.CheckState = ParameterArray_GC2111_R2(310, 0) ' Enable mains monitoring
            frmMains.cbMainsSys11.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(311, 0), 194) ' Mains system
            frmMains.cbMainsPhRevDetection.CheckState = ParameterArray_GC2111_R2(312, 0) ' Phase rotation fault Mains side
            ' The mains phase rotation action uses list 156, while the generator's uses 154. The
            ' mains system shares list 194 with the generator system.
            frmMains.cbMainsPhaseRotAct.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(313, 0), 156) ' Phase rotation action mains side
            ' Each mains limit is an enable row followed by a trip row and a return row:
            ' undervoltage 314 to 316, overvoltage 317 to 319, underfrequency 320 to 322 and
            ' overfrequency 323 to 325.
            frmMains.chUVEnable.CheckState = ParameterArray_GC2111_R2(314, 0)
            frmMains.udUVTrip.Value = ParameterArray_GC2111_R2(315, 0) / ParameterArray_GC2111_R2(315, 5)
            frmMains.udUVReturn.Value = ParameterArray_GC2111_R2(316, 0) / ParameterArray_GC2111_R2(316, 5)
            frmMains.chOVEnable.CheckState = ParameterArray_GC2111_R2(317, 0)
            frmMains.udOVTrip.Value = ParameterArray_GC2111_R2(318, 0) / ParameterArray_GC2111_R2(318, 5)
            frmMains.udOVReturn.Value = ParameterArray_GC2111_R2(319, 0) / ParameterArray_GC2111_R2(319, 5)
            frmMains.chUFEnable.CheckState = ParameterArray_GC2111_R2(320, 0)
            frmMains.udUFTrip.Value = ParameterArray_GC2111_R2(321, 0) / ParameterArray_GC2111_R2(321, 5)
            frmMains.udUFReturn.Value = ParameterArray_GC2111_R2(322, 0) / ParameterArray_GC2111_R2(322, 5)
            frmMains.chOFEnable.CheckState = ParameterArray_GC2111_R2(323, 0)
            frmMains.udOFTrip.Value = ParameterArray_GC2111_R2(324, 0) / ParameterArray_GC2111_R2(324, 5)
            frmMains.udOFReturn.Value = ParameterArray_GC2111_R2(325, 0) / ParameterArray_GC2111_R2(325, 5)

            '----------------            Engine                    ----------------------------------    '
            frmEngine.udStartAttempts.Value = ParameterArray_GC2111_R2(326, 0) / ParameterArray_GC2111_R2(326, 5) 'default start attempts      
            frmEngine.chDisOil.CheckState = ParameterArray_GC2111_R2(327, 0) ' default engine disable oil
            frmEngine.udDisOilTh.Value = ParameterArray_GC2111_R2(328, 0) / ParameterArray_GC2111_R2(328, 5) 'default engine disable oil threshold
            frmEngine.chPresMonStartSwitch.CheckState = ParameterArray_GC2111_R2(329, 0) 'default enable
            frmEngine.chPresMonStartSensor.CheckState = ParameterArray_GC2111_R2(330, 0) 'pres mon start sensor
            frmEngine.chDisOilSwitch.CheckState = ParameterArray_GC2111_R2(331, 0)
            frmEngine.udPresTranTime.Value = ParameterArray_GC2111_R2(332, 0) / ParameterArray_GC2111_R2(332, 5) 'pressure transducers on time
            frmEngine.udDisFreq.Value = ParameterArray_GC2111_R2(333, 0) / ParameterArray_GC2111_R2(333, 5) ' frequency the engine is considered available
            frmEngine.udDisSpeed.Value = ParameterArray_GC2111_R2(334, 0) / ParameterArray_GC2111_R2(334, 5) 'frequency engine max speed
            frmEngine.cbChrgAltVolten.CheckState = ParameterArray_GC2111_R2(335, 0)
            frmEngine.udChrgAltVoltThresh.Value = ParameterArray_GC2111_R2(336, 0) / ParameterArray_GC2111_R2(336, 5)
            frmEngine.cbEngineSpeed.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(337, 0), 175) 'engine speed from frequency 
            frmEngine.udTeeth.Value = ParameterArray_GC2111_R2(338, 0) / ParameterArray_GC2111_R2(338, 5) 'default number of teeth in the flywheel
            frmEngine.chUSShut.CheckState = ParameterArray_GC2111_R2(339, 0) 'Underspeed shut down
            frmEngine.udUSShutTh.Value = ParameterArray_GC2111_R2(340, 0) / ParameterArray_GC2111_R2(340, 5) 'Underspeed shut down threshold
            frmEngine.udUSShutDelay.Value = ParameterArray_GC2111_R2(341, 0) / ParameterArray_GC2111_R2(341, 5) 'Underspeed shut down delay
            frmEngine.udOSShutTh.Value = ParameterArray_GC2111_R2(342, 0) / ParameterArray_GC2111_R2(342, 5) 'Overspeed to shut down threshold
            frmEngine.udOSShutDelay.Value = ParameterArray_GC2111_R2(343, 0) / ParameterArray_GC2111_R2(343, 5) 'Overspeed to shut down delay
            frmEngine.udOvrSpdLmit2.Value = ParameterArray_GC2111_R2(344, 0) / ParameterArray_GC2111_R2(344, 5) 'Overspeed 2% limit in fault measurement
            frmEngine.cbLowBatAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(345, 0), 159) 'Low Battery alarm action
            frmEngine.udLowBatTh.Value = ParameterArray_GC2111_R2(346, 0) / ParameterArray_GC2111_R2(346, 5) 'Low Battery threshold
            frmEngine.udLowBatDelay.Value = ParameterArray_GC2111_R2(347, 0) / ParameterArray_GC2111_R2(347, 5) 'Low Battery delay
            frmEngine.cbHighBatAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(348, 0), 159) ' high battery alarm action
            frmEngine.udHighBatTh.Value = ParameterArray_GC2111_R2(349, 0) / ParameterArray_GC2111_R2(349, 5) 'high battery threshold
            frmEngine.udHighBatDelay.Value = ParameterArray_GC2111_R2(350, 0) / ParameterArray_GC2111_R2(350, 5) 'high battery delay
            frmEngine.cbCAAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(351, 0), 159) 'charger alt. fail alarm action
            frmEngine.udCAFailTh.Value = ParameterArray_GC2111_R2(352, 0) / ParameterArray_GC2111_R2(352, 5) 'charger fail alarm threshold
            frmEngine.udCADelay.Value = ParameterArray_GC2111_R2(353, 0) / ParameterArray_GC2111_R2(353, 5) 'charger fail alarm delay
            ' Rows 354 to 356 are shown as stored, without a column 5 divisor, unlike the engine
            ' values above them.
            frmEngine.udPHTime.Value = ParameterArray_GC2111_R2(354, 0) 'preheat time >>nn<<TSL flat
            frmEngine.chPHTempEn.CheckState = ParameterArray_GC2111_R2(355, 0) ' preheat Temp enable >>nn<<TSL flat
            frmEngine.udPHTemp.Value = ParameterArray_GC2111_R2(356, 0) 'preheat temp >>nn<<TSL flat

            '----------------            Maintenance Alarm         ----------------------------------    '  
            Dim Date_Str As String
            Dim dtiDateFormat As Globalization.DateTimeFormatInfo

            ' A freshly created DateTimeFormatInfo is not tied to the machine's culture, so the
            ' pattern and separator set here decide how the string below is parsed.
            dtiDateFormat = New Globalization.DateTimeFormatInfo
            dtiDateFormat.ShortDatePattern = "dd/MM/yyyy"
            dtiDateFormat.DateSeparator = "/" 'sufficient when locale is de

            ' Rows 359, 360 and 361 are joined in that order with "/" to match the day/month/year
            ' pattern above. For example, 7 and 4 in the first two rows give day 7 and month 4.
            Date_Str = ParameterArray_GC2111_R2(359, 0) & "/" & ParameterArray_GC2111_R2(360, 0) & "/" & ParameterArray_GC2111_R2(361, 0)

            frmMaintenance.cbMnanceAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R2(357, 0), 155)
            frmMaintenance.udMnanceHrsValue.Value = ParameterArray_GC2111_R2(358, 0) / ParameterArray_GC2111_R2(358, 5)
            ' A day or month that does not exist makes Convert.ToDateTime throw. A date outside
            ' the picker's MinDate/MaxDate makes the assignment throw. Either one ends the fill
            ' with False, and this happens before the aux names are shown.
            frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(Date_Str, dtiDateFormat)

            '----------------     Show Aux. Inputs. Strings     ----------------------------------    '
            DigitalInputs.tbDIAName.Text = myDefinitions.Aux_Inputs_Strings(0).ToString.TrimEnd
            DigitalInputs.tbDIBName.Text = myDefinitions.Aux_Inputs_Strings(1).ToString.TrimEnd
            DigitalInputs.tbDICName.Text = myDefinitions.Aux_Inputs_Strings(2).ToString.TrimEnd
            DigitalInputs.tbDIDName.Text = myDefinitions.Aux_Inputs_Strings(3).ToString.TrimEnd
            DigitalInputs.tbDIEName.Text = myDefinitions.Aux_Inputs_Strings(4).ToString.TrimEnd
            DigitalInputs.tbDI2FName.Text = myDefinitions.Aux_Inputs_Strings(5).ToString.TrimEnd
            DigitalInputs.tbDI2GName.Text = myDefinitions.Aux_Inputs_Strings(6).ToString.TrimEnd
            DigitalInputs.tbDI2HName.Text = myDefinitions.Aux_Inputs_Strings(7).ToString.TrimEnd
            DigitalInputs.tbDI2IName.Text = myDefinitions.Aux_Inputs_Strings(8).ToString.TrimEnd
            'next page  
            InputSensorCalib.tbDIFName.Text = myDefinitions.Aux_Inputs_Strings(9).ToString.TrimEnd
            ' Names 9 to 16 belong to the sensor calibration page, not the inputs page, in the
            ' order shown here.
            InputSensorCalib.tbDIHName.Text = myDefinitions.Aux_Inputs_Strings(10).ToString.TrimEnd
            InputSensorCalib.tbEngTempDIName.Text = myDefinitions.Aux_Inputs_Strings(11).ToString.TrimEnd
            InputSensorCalib.tbDIMName.Text = myDefinitions.Aux_Inputs_Strings(12).ToString.TrimEnd
            InputSensorCalib.tbDINName.Text = myDefinitions.Aux_Inputs_Strings(13).ToString.TrimEnd
            InputSensorCalib.tbDIOName.Text = myDefinitions.Aux_Inputs_Strings(14).ToString.TrimEnd
            InputSensorCalib.tbS4DigitalInputName.Text = myDefinitions.Aux_Inputs_Strings(15).ToString.TrimEnd
            InputSensorCalib.tbS2AuxName.Text = myDefinitions.Aux_Inputs_Strings(16).ToString.TrimEnd
            'next page
            frmModule.tbProfileId.Text = myDefinitions.Aux_Inputs_Strings(17).ToString.TrimEnd

        Catch ex As Exception
            ' The exception is dropped here, so a caller only learns that some value could not be
            ' shown, not which one. Causes from the lines above include a number outside a spin
            ' box's Minimum/Maximum, a CheckState code other than 0, 1 or 2, a zero divisor in
            ' column 5, a date that cannot be parsed or is outside the picker's range, and a
            ' missing aux name.
            Return False
        End Try

        Return True
    End Function

End Module
