Partial Module M_GC2111__R3

#Region "General function to load Configuration from the controller to the screens on the PC - GC2111_R3"

    ''' <summary>
    ''' Copies the controller parameters held in ParameterArray_GC2111_R3 and Aux_Inputs_Strings
    ''' onto the configuration screens. Returns True when every statement ran, and False at the
    ''' first value that cannot be placed.
    ''' </summary>
    Public Function InitialiseControlsFromFile_GC2111_R3() As Boolean
        ' Any exception from any statement below ends the load here, and the function returns
        ' False without keeping the exception. Nothing is rolled back. Controls set before the
        ' failing statement keep the controller's values, and the rest keep whatever they showed
        ' before, so a False result can leave the screens mixed.
        Try

            ' Both are used only for the maintenance due date near the end.
            Dim e As String
            Dim dFormat As System.Globalization.DateTimeFormatInfo

            ' LCD / Module
            frmModule.tbProfileId.Text = frmMain.DataSet_string.Tables(0).Rows(1).Item(3)
            ' The second argument repeats across settings of the same kind: 26 for every digital
            ' input source, 166 for every input polarity, 159 for every input action, 55 for every
            ' activation. A text that is not among the combo box's items does not throw, so such a
            ' mismatch does not make the function return False.
            frmModule.cbPowerOnMode.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(1, 0), 193)       'Module -  Power on Mode
            ' A CheckState is 0 for unchecked, 1 for checked and 2 for indeterminate. CType does
            ' not check the number, but the CheckBox setter does, so a stored value outside 0 to 2
            ' throws and the load returns False.
            frmModule.chPowerOnLampTest.CheckState = CType(ParameterArray_GC2111_R3(2, 0), CheckState)              'Module -  Power on - Lamp Test
            frmModule.chDeepSleepEn.CheckState = CType(ParameterArray_GC2111_R3(3, 0), CheckState)                  'Module -  Deep Sleep Enable
            ' Unscaled rows like this one go straight into Value, so the stored number itself must
            ' fit the control's range. A value outside it throws and ends the load.
            frmModule.udContrast.Value = ParameterArray_GC2111_R3(4, 0)                                             'Module -  LCD Contrast
            frmModule.chPowerSaveMode.CheckState = CType(ParameterArray_GC2111_R3(5, 0), CheckState)                'Module -  LCD Power Save Disable
            frmModule.cbCommMode.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(6, 0), 182)           'Module - Communication Mode - USB / RS232
            frmModule.udMBSlave.Text = ParameterArray_GC2111_R3(7, 0).ToString                                      'Module -  MB Slave
            frmModule.cbMBBaudrate.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(8, 0), 184)         'Module -  MB Baudrate
            frmModule.cbParityBit.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(9, 0), 198)          'Module -  Parity Bit
            frmModule.chBtsEn.CheckState = CType(ParameterArray_GC2111_R3(10, 0), CheckState)                       'Module -  BTS Enable
            ' Scaled settings keep the raw integer in column 0 and its divisor in column 5 of the
            ' same row. For example, a raw 125 with divisor 10 shows as 12.5. The quotient must
            ' lie within the control's Minimum and Maximum, or setting Value throws and the whole
            ' load returns False. A zero divisor gives no finite number and fails the same way.
            frmModule.udBtsTh.Value = ParameterArray_GC2111_R3(11, 0) / ParameterArray_GC2111_R3(11, 5)             'Module -  Battery Temp Compensation thershold
            frmModule.udBtsDelay.Value = ParameterArray_GC2111_R3(12, 0)                                            'Module -  BTS Delay
            frmModule.udBtsDGDuratn.Value = ParameterArray_GC2111_R3(13, 0)                                         'Module -  BTS Cooling Duration
            frmModule.cbCyclicDGMode.CheckState = CType(ParameterArray_GC2111_R3(14, 0), CheckState)                'Module -  Cyclic DG Mode
            frmModule.udCyclicDGModeOff.Value = ParameterArray_GC2111_R3(15, 0)                                     'Module -  Cyclic DG Mode Off Time
            frmModule.udCyclicDGModeOn.Value = ParameterArray_GC2111_R3(16, 0)                                      'Module -  Cyclic DG Mode On Time
            frmModule.chNightModeEnable.CheckState = CType(ParameterArray_GC2111_R3(17, 0), CheckState)             'Module -  Night Mode Enable
            NightModeStartTime = ParameterArray_GC2111_R3(NumberOfAuxiliaryStings, 0)                               'Module -  Night Mode Start Time
            ' The start time is packed as hours times 100 plus minutes, so 2130 splits into hour
            ' 21 and minute 30 using integer division and remainder.
            NightModeStartHour = NightModeStartTime \ 100
            NightModeStartMin = NightModeStartTime Mod 100
            ' Only the time of day carries the setting; the date part is today. AddHours and
            ' AddMinutes carry over instead of failing, so a minute part of 75 becomes one hour
            ' and 15 minutes, and an hour part of 24 or more lands on a later day.
            frmModule.dpNIghtModeStartTime.Value = Today.AddHours(NightModeStartHour).AddMinutes(NightModeStartMin) 'Module -  Night Mode Start Time
            frmModule.udNIghtModeOffDuration.Value = ParameterArray_GC2111_R3(19, 0)                                'Module -  Night Mode Off Duration

            ' DIGITAL INPUTS / Digital Input Configuration
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(20, 0), 26)       'Digital Inputs - Configure Digital Input A - Source
            DigitalInputs.cbDIAPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(21, 0), 166)   'Digital Inputs - Configure Digital Input A - Polarity
            DigitalInputs.cbDIAAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(22, 0), 159)     'Digital Inputs - Configure Digital Input A - Action
            DigitalInputs.cbDIAActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(23, 0), 55)       'Digital Inputs - Configure Digital Input A - Activation
            DigitalInputs.udDIADelay.Value = ParameterArray_GC2111_R3(24, 0)                                        'Digital Inputs - Configure Digital Input A - Delay
            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(25, 0), 26)      'Digital Inputs - Configure Digital Input B - Source    
            DigitalInputs.cbDIBPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(26, 0), 166)   'Digital Inputs - Configure Digital Input B - Polarity
            DigitalInputs.cbDIBAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(27, 0), 159)     'Digital Inputs - Configure Digital Input B - Action
            DigitalInputs.cbDIBActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(28, 0), 55)       'Digital Inputs - Configure Digital Input B - Activation
            DigitalInputs.udDIBDelay.Value = ParameterArray_GC2111_R3(29, 0)                                        'Digital Inputs - Configure Digital Input B - Delay
            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(30, 0), 26)      'Digital Inputs - Configure Digital Input C - Source    
            DigitalInputs.cbDICPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(31, 0), 166)   'Digital Inputs - Configure Digital Input C - Polarity
            DigitalInputs.cbDICAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(32, 0), 159)     'Digital Inputs - Configure Digital Input C - Action
            DigitalInputs.cbDICActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(33, 0), 55)       'Digital Inputs - Configure Digital Input C - Activation
            DigitalInputs.udDICDelay.Value = ParameterArray_GC2111_R3(34, 0)                                        'Digital Inputs - Configure Digital Input C - Delay
            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(35, 0), 26)      'Digital Inputs - Configure Digital Input D - Source    
            DigitalInputs.cbDIDPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(36, 0), 166)   'Digital Inputs - Configure Digital Input D - Polarity
            DigitalInputs.cbDIDAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(37, 0), 159)     'Digital Inputs - Configure Digital Input D - Action
            DigitalInputs.cbDIDActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(38, 0), 55)       'Digital Inputs - Configure Digital Input D - Activation
            DigitalInputs.udDIDDelay.Value = ParameterArray_GC2111_R3(39, 0)                                        'Digital Inputs - Configure Digital Input D - Delay
            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(40, 0), 26)      'Digital Inputs - Configure Digital Input E - Source    
            DigitalInputs.cbDIEPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(41, 0), 166)   'Digital Inputs - Configure Digital Input E - Polarity
            DigitalInputs.cbDIEAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(42, 0), 159)     'Digital Inputs - Configure Digital Input E - Action
            DigitalInputs.cbDIEActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(43, 0), 55)       'Digital Inputs - Configure Digital Input E - Activation
            DigitalInputs.udDIEDelay.Value = ParameterArray_GC2111_R3(44, 0)                                        'Digital Inputs - Configure Digital Input E - Delay
            DigitalInputs.cbDI2FSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(45, 0), 26)     'Digital Inputs - Configure Digital Input F - Source    
            DigitalInputs.cbDI2FPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(46, 0), 166)  'Digital Inputs - Configure Digital Input F - Polarity
            DigitalInputs.cbDI2FAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(47, 0), 159)    'Digital Inputs - Configure Digital Input F - Action
            DigitalInputs.cbDI2FActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(48, 0), 55)      'Digital Inputs - Configure Digital Input F - Activation
            DigitalInputs.udDI2FDelay.Value = ParameterArray_GC2111_R3(49, 0)                                       'Digital Inputs - Configure Digital Input F - Delay
            DigitalInputs.cbDI2GSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(50, 0), 26)     'Digital Inputs - Configure Digital Input G - Source    
            DigitalInputs.cbDI2GPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(51, 0), 166)  'Digital Inputs - Configure Digital Input G - Polarity
            DigitalInputs.cbDI2GAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(52, 0), 159)    'Digital Inputs - Configure Digital Input G - Action
            DigitalInputs.cbDI2GActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(53, 0), 55)      'Digital Inputs - Configure Digital Input G - Activation
            DigitalInputs.udDI2GDelay.Value = ParameterArray_GC2111_R3(54, 0)                                       'Digital Inputs - Configure Digital Input G - Delay
            DigitalInputs.cbDI2HSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(55, 0), 26)     'Digital Inputs - Configure Digital Input H - Source    
            DigitalInputs.cbDI2HPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(56, 0), 166)  'Digital Inputs - Configure Digital Input H - Polarity
            DigitalInputs.cbDI2HAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(57, 0), 159)    'Digital Inputs - Configure Digital Input H - Action
            DigitalInputs.cbDI2HActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(58, 0), 55)      'Digital Inputs - Configure Digital Input H - Activation
            DigitalInputs.udDI2HDelay.Value = ParameterArray_GC2111_R3(59, 0)                                       'Digital Inputs - Configure Digital Input H - Delay
            DigitalInputs.cbDI2ISource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(60, 0), 26)     'Digital Inputs - Configure Digital Input I - Source    
            DigitalInputs.cbDI2IPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(61, 0), 166)  'Digital Inputs - Configure Digital Input I - Polarity
            DigitalInputs.cbDI2IAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(62, 0), 159)    'Digital Inputs - Configure Digital Input I - Action
            DigitalInputs.cbDI2IActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(63, 0), 55)      'Digital Inputs - Configure Digital Input I - Activation
            DigitalInputs.udDI2IDelay.Value = ParameterArray_GC2111_R3(64, 0)                                       'Digital Inputs - Configure Digital Input I - Delay

            ' INPUT SENSOR CALIBRATION / Low Oil Pressure
            InputSensorCalib.cbAnalogLOPResSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(65, 0), 65)   'Input Sensor Calibration - Low Oil Pressure - Resistive Analog Input - Source
            ' The sensor blocks reuse the same five-row digital input layout as the inputs above,
            ' here rows 66 to 70, with the same lookup numbers.
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(66, 0), 26) 'Input Sensor Calibration - Low Oil Pressure - Resistive Digital Input - Source
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(67, 0), 166) 'Input Sensor Calibration - Low Oil Pressure - Resistive Digital Input - Polarity
            InputSensorCalib.cbLOPResistiveDIAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(68, 0), 159)   'Input Sensor Calibration - Low Oil Pressure - Resistive Digital Input - Action
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(69, 0), 55) 'Input Sensor Calibration - Low Oil Pressure - Resistive Digital Input - Activation
            InputSensorCalib.udLOPResistiveDIDelay.Value = ParameterArray_GC2111_R3(70, 0)                                          'Input Sensor Calibration - Low Oil Pressure - Resistive Digital Input - Delay
            InputSensorCalib.chLOPShutDownEnable.CheckState = CType(ParameterArray_GC2111_R3(71, 0), CheckState)                    'Input Sensor Calibration - Low Oil Pressure ShutDown - Enable
            InputSensorCalib.udLOPShutDownThreshold.Value = ParameterArray_GC2111_R3(72, 0) / ParameterArray_GC2111_R3(72, 5)      'Input Sensor Calibration - Low Oil Pressure ShutDown - Threshold
            InputSensorCalib.chLOPLevelWarningEnable.CheckState = CType(ParameterArray_GC2111_R3(73, 0), CheckState)                'Input Sensor Calibration - Low Oil Presssure Warning - Enable
            InputSensorCalib.udLOPWarningThreshold.Value = ParameterArray_GC2111_R3(74, 0) / ParameterArray_GC2111_R3(74, 5)        'Input Sensor Calibration - Low Oil Presssure Warning - Threshold
            InputSensorCalib.chOilAlarm.CheckState = CType(ParameterArray_GC2111_R3(75, 0), CheckState)                             'Input Sensor Calibration - Low Oil Presssure - Oil Change Required

            ' INPUT SENSOR CALIBRATION / Fuel Level Sensor
            InputSensorCalib.cbAnalogFLSSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(96, 0), 67)    'Input Sensor Calibration - Fuel Level Sensor - Analog Input - Source
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(97, 0), 26)          'Input Sensor Calibration - Fuel Level Sensor - Digital Input - Source
            InputSensorCalib.cbDIHPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(98, 0), 166)       'Input Sensor Calibration - Fuel Level Sensor - Digital Input - Polarity
            InputSensorCalib.cbDIHAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(99, 0), 159)         'Input Sensor Calibration - Fuel Level Sensor - Digital Input - Action
            InputSensorCalib.cbDIHActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(100, 0), 55)          'Input Sensor Calibration - Fuel Level Sensor - Digital Input - Activation
            InputSensorCalib.udDIHDelay.Value = ParameterArray_GC2111_R3(101, 0)                                           'Input Sensor Calibration - Fuel Level Sensor - Digital Input - Delay
            InputSensorCalib.chFlsShutdownEnable.CheckState = CType(ParameterArray_GC2111_R3(102, 0), CheckState)          'Input Sensor Calibration - Low Fuel - ShutDown - Enable
            InputSensorCalib.udFuelShutThresh.Value = ParameterArray_GC2111_R3(103, 0) / ParameterArray_GC2111_R3(103, 5)  'Input Sensor Calibration - Low Fuel - ShutDown - Threshold
            InputSensorCalib.chFlsWarningEnable.CheckState = CType(ParameterArray_GC2111_R3(104, 0), CheckState)           'Input Sensor Calibration - Low Fuel - Warning - Enable
            InputSensorCalib.udFuelNotThresh.Value = ParameterArray_GC2111_R3(105, 0) / ParameterArray_GC2111_R3(105, 5)  'Input Sensor Calibration - Low Fuel - Warning - Threshold
            InputSensorCalib.udFuelCap.Value = ParameterArray_GC2111_R3(106, 0) / ParameterArray_GC2111_R3(106, 5)         'Input Sensor Calibration - Fuel Level Sensor - Full Tank Capacity
            InputSensorCalib.chFuelTheftAlarm.CheckState = CType(ParameterArray_GC2111_R3(107, 0), CheckState)             'Input Sensor Calibration - Fuel Level Sensor - Fuel Theft Alarm
            InputSensorCalib.udFuelTheftTh.Value = ParameterArray_GC2111_R3(108, 0) / ParameterArray_GC2111_R3(108, 5)     'Input Sensor Calibration - Fuel Level Sensor - Fuel Theft Threashold
            InputSensorCalib.udFuelConsumptn.Value = ParameterArray_GC2111_R3(109, 0) / ParameterArray_GC2111_R3(109, 5)   'Input Sensor Calibration - Fuel Consumption at Nominal Load

            ' INPUT SENSOR CALIBRATION / Engine Temperature Alarm
            InputSensorCalib.cbAnalogHwtSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(131, 0), 68)       'Input Sensor Calibration - Engine Temperature Alarm - Analogue Input - Source
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(132, 0), 26)    'Input Sensor Calibration - Engine Temperature Alarm - Digital Input - Source
            InputSensorCalib.cbEngineTempDIPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(133, 0), 166) 'Input Sensor Calibration - Engine Temperature Alarm - Digital Input - Polarity
            InputSensorCalib.cbEngineTempDIAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(134, 0), 159)   'Input Sensor Calibration - Engine Temperature Alarm - Digital Input - Action
            InputSensorCalib.cbEngineTempDIActivation.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(135, 0), 55) 'Input Sensor Calibration - Engine Temperature Alarm - Digital Input - Activation
            InputSensorCalib.udEngineTempDIDelay.Value = ParameterArray_GC2111_R3(136, 0)                                      'Input Sensor Calibration - Engine Temperature Alarm - Digital Input - Delay
            InputSensorCalib.cbTempAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(137, 0), 153)           'Input Sensor Calibration - Engine Temperature Alarm - Action
            InputSensorCalib.udTempThres.Value = ParameterArray_GC2111_R3(138, 0) / ParameterArray_GC2111_R3(138, 5)           'Input Sensor Calibration - Engine Temperature Alarm - Threshold
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState = CType(ParameterArray_GC2111_R3(139, 0), CheckState)    'Input Sensor Calibration - Engine Temperature Alarm - Circuit Fault Alarm

            ' INPUT SENSOR CALIBRATION / Shelter Temperature Alarm - 1
            InputSensorCalib.cbS1SensorSelection.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(160, 0), 75)    'Input Sensor Calibration - Shelter Alarm 1 - Temperature Sensor Selection
            InputSensorCalib.cbDIMSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(161, 0), 26)            'Input Sensor Calibration - Shelter Alarm 1 - Digital Input - Source
            InputSensorCalib.cbDIMPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(162, 0), 166)         'Input Sensor Calibration - Shelter Alarm 1 - Digital Input - Polarity
            InputSensorCalib.cbDIMAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(163, 0), 159)           'Input Sensor Calibration - Shelter Alarm 1 - Digital Input - Action
            InputSensorCalib.cbDIMActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(164, 0), 55)            'Input Sensor Calibration - Shelter Alarm 1 - Digital Input - Activation
            InputSensorCalib.udDIMDelay.Value = ParameterArray_GC2111_R3(165, 0)                                            'Input Sensor Calibration - Shelter Alarm 1 - Digital Input - Delay   
            InputSensorCalib.udS1ShelterHighThreshold.Value = ParameterArray_GC2111_R3(166, 0) / ParameterArray_GC2111_R3(166, 5)  'Input Sensor Calibration - Shelter Alarm 1 - High Threshold
            InputSensorCalib.udS1ShelterLowThreshold.Value = ParameterArray_GC2111_R3(167, 0) / ParameterArray_GC2111_R3(167, 5)   'Input Sensor Calibration - Shelter Alarm 1 - Low Threshold
            InputSensorCalib.udS1ShelterMonitoringDelay.Value = ParameterArray_GC2111_R3(168, 0) / ParameterArray_GC2111_R3(168, 5)  'Input Sensor Calibration - Shelter Alarm 1 - Monitoring Delay
            InputSensorCalib.udS1ShelterDGRunDuration.Value = ParameterArray_GC2111_R3(169, 0) / ParameterArray_GC2111_R3(169, 5)   'Input Sensor Calibration - Shelter Alarm 1 - DG Run Duration
            InputSensorCalib.chS1ShelterNotification.CheckState = CType(ParameterArray_GC2111_R3(170, 0), CheckState)          'Input Sensor Calibration - Shelter Alarm 1 - Notification

            ' INPUT SENSOR CALIBRATION / Shelter Temperature Alarm - 2
            InputSensorCalib.cbS2SensorSelection.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(191, 0), 63)    'Input Sensor Calibration - Shelter Alarm 2 - Temperature Sensor Selection
            InputSensorCalib.cbDINSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(192, 0), 26)            'Input Sensor Calibration - Shelter Alarm 2 - Digital Input - Source
            InputSensorCalib.cbDINPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(193, 0), 166)         'Input Sensor Calibration - Shelter Alarm 2 - Digital Input - Polarity
            InputSensorCalib.cbDINAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(194, 0), 159)           'Input Sensor Calibration - Shelter Alarm 2 - Digital Input - Action
            InputSensorCalib.cbDINActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(195, 0), 55)            'Input Sensor Calibration - Shelter Alarm 2 - Digital Input - Activation
            InputSensorCalib.udDINDelay.Value = ParameterArray_GC2111_R3(196, 0)                                            'Input Sensor Calibration - Shelter Alarm 2 - Digital Input - Delay
            InputSensorCalib.cbS2Action.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(197, 0), 154)           'Input Sensor Calibration - Shelter Alarm 2 - Action
            InputSensorCalib.udS2Threshold.Value = ParameterArray_GC2111_R3(198, 0) / ParameterArray_GC2111_R3(198, 5)       'Input Sensor Calibration - Shelter Alarm 2 - Threshold
            InputSensorCalib.cbS2ThresholdType.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(199, 0), 203)    'Input Sensor Calibration - Shelter Alarm 2 - Threshold Type
            InputSensorCalib.chS2CktAlarm.CheckState = CType(ParameterArray_GC2111_R3(200, 0), CheckState)                    'Input Sensor Calibration - Shelter Alarm 2 - Circuit Alarm

            ' INPUT SENSOR CALIBRATION / LOP Shutdown or Warning
            InputSensorCalib.cbLOPCurrSelectn.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(221, 0), 64)      'Input Sensor Calibration - LOP Shutdown or Warning - Current Input Selection
            InputSensorCalib.cbDIOSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(222, 0), 26)           'Input Sensor Calibration - LOP Shutdown or Warning - Digital Input - Source
            InputSensorCalib.cbDIOPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(223, 0), 166)        'Input Sensor Calibration - LOP Shutdown or Warning - Digital Input - Polarity
            InputSensorCalib.cbDIOAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(224, 0), 159)          'Input Sensor Calibration - LOP Shutdown or Warning - Digital Input - Action
            InputSensorCalib.cbDIOActivation.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(225, 0), 55)      'Input Sensor Calibration - LOP Shutdown or Warning - Digital Input - Activation
            InputSensorCalib.udDIODelay.Value = ParameterArray_GC2111_R3(226, 0)                                            'Input Sensor Calibration - LOP Shutdown or Warning - Digital Input - Delay
            InputSensorCalib.chLOPCurShtEn.CheckState = CType(ParameterArray_GC2111_R3(227, 0), CheckState)                 'Input Sensor Calibration - LOP Shutdown or Warning - Current Shutdown Enable
            InputSensorCalib.udLOPCurShtThresh.Value = ParameterArray_GC2111_R3(228, 0) / ParameterArray_GC2111_R3(228, 5)  'Input Sensor Calibration - LOP Shutdown or Warning - Current Sensor Shutdown Threshold
            InputSensorCalib.chLOPCurWarnEn.CheckState = CType(ParameterArray_GC2111_R3(229, 0), CheckState)                        'Input Sensor Calibration - Low Oil Presssure Warning - Enable
            InputSensorCalib.udLOPCurWarnThresh.Value = ParameterArray_GC2111_R3(230, 0) / ParameterArray_GC2111_R3(230, 5)         'Input Sensor Calibration - Low Oil Presssure Warning - Threshold
            InputSensorCalib.chLOPCurCktAlarm.CheckState = CType(ParameterArray_GC2111_R3(231, 0), CheckState)                         'Input Sensor Calibration - LOP Shutdown or Warning - Current Circuit Alarm

            ' INTERNAL FUNCTION 
            InputSensorCalib.cbS4SensorSelection.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(252, 0), 74)          'Input Sensor Calibration - Internal Function - S4 Sensor Selection
            InputSensorCalib.cbS4DigitalInputSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(253, 0), 26)       'Input Sensor Calibration - Internal Function - Digital Input - Source
            InputSensorCalib.cbS4DigitalInputPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(254, 0), 166)    'Input Sensor Calibration - Internal Function - Digital Input - Polarity
            InputSensorCalib.cbS4DigitalInputAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(255, 0), 159)      'Input Sensor Calibration - Internal Function - Digital Input - Action
            InputSensorCalib.cbS4DigitalInputActivation.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(256, 0), 55)  'Input Sensor Calibration - Internal Function - Digital Input - Activation
            InputSensorCalib.udS4DigitalInputDelay.Value = ParameterArray_GC2111_R3(257, 0)                                        'Input Sensor Calibration - Internal Function - Digital Input - Delay

            ' INPUT SENSOR CALIBRATION / Conversion Tables
            For i As Integer = 0 To 9
                ' Each conversion table holds 10 points stored as interleaved X and Y rows, so
                ' point i sits at base + 2i and base + 2i + 1. The spans are: low oil pressure 76
                ' to 95, fuel level 111 to 130, engine temperature 140 to 159, shelter 1 171 to
                ' 190, shelter 2 201 to 220, and LOP current 232 to 251. Each span ends just
                ' before that sensor's next settings, so more than 10 points would run into rows
                ' such as 96 after the oil table. X values are shown as stored.
                InputSensorCalib.tbLOPx(i).Text = ParameterArray_GC2111_R3(76 + (2 * i), 0).ToString                                'Input Sensor Calibration - Low Oil Pressure - Conversion Table X
                ' Table cells are filled through Text, so no range check applies here. ToString
                ' uses the PC's current culture, which decides the decimal separator shown.
                InputSensorCalib.tbLOPy(i).Text = (ParameterArray_GC2111_R3(77 + (2 * i), 0) / ParameterArray_GC2111_R3(77 + (2 * i), 5)).ToString 'Input Sensor Calibration - Low Oil Pressure - Conversion Table Y
                InputSensorCalib.tbETx(i).Text = ParameterArray_GC2111_R3(140 + (2 * i), 0).ToString                                    'Input Sensor Calibration - Engine Temperature Alarm - Conversion Table X
                ' Temperature Y values are stored with an offset of 273 and no divisor, so a
                ' stored 353 shows as 80. The shelter 1 table uses the same offset.
                InputSensorCalib.tbETy(i).Text = (ParameterArray_GC2111_R3(141 + (2 * i), 0) - 273).ToString                            'Input Sensor Calibration - Engine Temperature Alarm - Conversion Table Y
                InputSensorCalib.tbFLSx(i).Text = ParameterArray_GC2111_R3(111 + (2 * i), 0).ToString                                     'Input Sensor Calibration - Fuel Level Sensor - Conversion Table X
                InputSensorCalib.tbFLSy(i).Text = (ParameterArray_GC2111_R3(112 + (2 * i), 0) / ParameterArray_GC2111_R3(112 + (2 * i), 5)).ToString 'Input Sensor Calibration - Fuel Level Sensor - Conversion Table Y
                InputSensorCalib.tbS1x(i).Text = ParameterArray_GC2111_R3(171 + (2 * i), 0).ToString                                      'Input Sensor Calibration - Shelter Alarm 1 - Conversion Table X
                InputSensorCalib.tbS1y(i).Text = (ParameterArray_GC2111_R3(172 + (2 * i), 0) - 273).ToString                              'Input Sensor Calibration - Shelter Alarm 1 - Conversion Table Y
                InputSensorCalib.tbS2x(i).Text = ParameterArray_GC2111_R3(201 + (2 * i), 0).ToString                                     'Input Sensor Calibration - Shelter Alarm 2 - Conversion Table X
                ' Unlike shelter 1, the shelter 2 Y values are scaled by their column 5 divisor
                ' rather than offset by 273.
                InputSensorCalib.tbS2y(i).Text = (ParameterArray_GC2111_R3(202 + (2 * i), 0) / ParameterArray_GC2111_R3(202 + (2 * i), 5)).ToString 'Input Sensor Calibration - Shelter Alarm 2 - Conversion Table Y
                InputSensorCalib.tbLOPCurrx(i).Text = ParameterArray_GC2111_R3(232 + (2 * i), 0).ToString                                           'Input Sensor Calibration - LOP Shutdown or Warning - Conversion Table X
                InputSensorCalib.tbLOPCurry(i).Text = (ParameterArray_GC2111_R3(233 + (2 * i), 0) / ParameterArray_GC2111_R3(233 + (2 * i), 5)).ToString 'Input Sensor Calibration - LOP Shutdown or Warning - Conversion Table Y
            Next i

            ' DIGITAL OUTPUTS
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(258, 0), 122)  'Outputs - Outputs  - Configurable Digital Output A - Function
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(260, 0), 122)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(262, 0), 122)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(264, 0), 122)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(266, 0), 122)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(268, 0), 122)
            frmOutputs.cbDOGSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(270, 0), 122)
            frmOutputs.cbDOPfcASource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(272, 0), 122)
            frmOutputs.cbDOPfcBSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(274, 0), 122)
            frmOutputs.cbDOAPol.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(259, 0), 167)       'Outputs  - Configurable Digital Output A Invert
            frmOutputs.cbDOBPol.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(261, 0), 167)       'Outputs  - Configurable Digital Output B Invert
            frmOutputs.cbDOCPol.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(263, 0), 167)       'Outputs  - Configurable Digital Output C Invert
            frmOutputs.cbDODPol.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(265, 0), 167)       'Outputs  - Configurable Digital Output D Invert
            frmOutputs.cbDOEPol.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(267, 0), 167)       'Outputs  - Configurable Digital Output E Invert
            frmOutputs.cbDOFPol.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(269, 0), 167)       'Outputs  - Configurable Digital Output F Invert
            frmOutputs.cbDOGPol.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(271, 0), 167)       'Outputs  - Configurable Digital Output G Invert
            frmOutputs.cbDOPfcAPol.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(273, 0), 167)    'Outputs  - Configurable Digital Output I Invert 
            frmOutputs.cbDOPfcBPol.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(275, 0), 167)    'Outputs  - Configurable Digital Output J Invert

            ' PROGRAMABLE TIMERS
            frmTimers.udCrankTime.Value = ParameterArray_GC2111_R3(276, 0) / ParameterArray_GC2111_R3(276, 5)   'Programmable Timers  - Crank Time
            frmTimers.udCrankRest.Value = ParameterArray_GC2111_R3(277, 0) / ParameterArray_GC2111_R3(277, 5)   'Programmable Timers  - Crank Rest
            frmTimers.udManStartDelay.Value = ParameterArray_GC2111_R3(278, 0) / ParameterArray_GC2111_R3(278, 5) 'Programmable Timers  - Manual Start Delay
            frmTimers.udAutoStartDelay.Value = ParameterArray_GC2111_R3(279, 0) / ParameterArray_GC2111_R3(279, 5)  'Programmable Timers  - Automatic Start Delay
            frmTimers.udMonOn.Value = ParameterArray_GC2111_R3(280, 0) / ParameterArray_GC2111_R3(280, 5)        'Programmable Timers  - Mon On
            frmTimers.udMainsTrans.Value = ParameterArray_GC2111_R3(281, 0) / ParameterArray_GC2111_R3(281, 5)    'Programmable Timers  - Mains Transition
            frmTimers.udGenTrans.Value = ParameterArray_GC2111_R3(282, 0) / ParameterArray_GC2111_R3(282, 5)   'Programmable Timers  - Gen Transition
            frmTimers.udWarmUpDelay.Value = ParameterArray_GC2111_R3(283, 0) / ParameterArray_GC2111_R3(283, 5)    'Programmable Timers  - Warm Up Delay
            frmTimers.udReturnDelay.Value = ParameterArray_GC2111_R3(284, 0) / ParameterArray_GC2111_R3(284, 5)  'Programmable Timers  - Return Delay
            frmTimers.udCoolTime.Value = ParameterArray_GC2111_R3(285, 0) / ParameterArray_GC2111_R3(285, 5)       'Programmable Timers  - Cool Time
            ' Rows 286 and 287 are not in screen order: fail to stop is row 286 and the stop
            ' solenoid time is row 287. Each statement reads its own row, so statement order only
            ' decides which controls are already set when a later one fails.
            frmTimers.udStopSol.Value = ParameterArray_GC2111_R3(287, 0) / ParameterArray_GC2111_R3(287, 5)          'Programmable Timers  - Stop Sol
            frmTimers.udFailStop.Value = ParameterArray_GC2111_R3(286, 0) / ParameterArray_GC2111_R3(286, 5)      'Programmable Timers  - Fail to Stop
            frmTimers.udTransTime.Value = ParameterArray_GC2111_R3(288, 0) / ParameterArray_GC2111_R3(288, 5)    'Programmable Timers  - Transition Time
            frmTimers.udPowerSave.Value = ParameterArray_GC2111_R3(289, 0) / ParameterArray_GC2111_R3(289, 5)   'Programmable Timers  - Display Power Save Delay
            frmTimers.udPageDisplay.Value = ParameterArray_GC2111_R3(290, 0) / ParameterArray_GC2111_R3(290, 5)    'Programmable Timers  - Display Page Duration
            frmTimers.udDeepSleep.Value = ParameterArray_GC2111_R3(291, 0) / ParameterArray_GC2111_R3(291, 5)   'Programmable Timers  - Display Deep Sleep Delay
            frmTimers.udAudAlarm.Value = ParameterArray_GC2111_R3(292, 0) / ParameterArray_GC2111_R3(292, 5)     'Programmable Timers  - Audible Alarm
            frmTimers.udTestMode.Value = ParameterArray_GC2111_R3(293, 0) / ParameterArray_GC2111_R3(293, 5)   'Programmable Timers  - Test Mode

            ' GENERAL SETUP
            frmGenerator.rbAltFitYes.Checked = CType(ParameterArray_GC2111_R3(294, 0), Boolean)           'General Setup  - Alternator Fitted
            frmGenerator.rbAltFitNo.Checked = Not CType(ParameterArray_GC2111_R3(294, 0), Boolean)        'General Setup  - Alternator Fitted    
            ' The stored value is used directly as the list position, so the items of cbPoles must
            ' stay in the controller's code order. A value beyond the last item, or below zero,
            ' throws and ends the load.
            frmGenerator.cbPoles.SelectedIndex = CType(ParameterArray_GC2111_R3(295, 0), Integer)           'General Setup  - Poles
            frmGenerator.cbACSys.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(296, 0), 194) 'General Setup  - Alternator AC System
            frmGenerator.udLoadVolt.Value = ParameterArray_GC2111_R3(297, 0) / ParameterArray_GC2111_R3(297, 5) 'General Setup  - Nominal Voltage
            frmGenerator.udLoadFreq.Value = ParameterArray_GC2111_R3(298, 0) / ParameterArray_GC2111_R3(298, 5)  'General Setup  - Nominal Frequency
            frmGenerator.chAltPhRevDetection.CheckState = CType(ParameterArray_GC2111_R3(299, 0), CheckState)  'General Setup  - Phase Rotation Detection
            ' Lookup 154 is shared by the generator phase rotation, overcurrent, overload and load
            ' unbalance actions. The mains phase rotation action uses 156, and the engine battery
            ' and charging alternator actions use 159.
            frmGenerator.cbDGPhaseRotAct.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(300, 0), 154) 'General Setup  - Phase Rotation Error
            frmGenerator.cbLMAutoLoadTfr.CheckState = CType(ParameterArray_GC2111_R3(301, 0), CheckState)  'General Setup  - Auto Load Transfer
            frmGenerator.chAltWaveDetection.CheckState = CType(ParameterArray_GC2111_R3(302, 0), CheckState)  'General Setup  - Detect Gen Waveform Errors

            ' GENERATOR PROTECTION
            frmGenerator.chUVShut.CheckState = CType(ParameterArray_GC2111_R3(303, 0), CheckState)    'Generator Protection  - Enable UV Shutdown
            frmGenerator.udUVShutTh.Value = ParameterArray_GC2111_R3(304, 0) / ParameterArray_GC2111_R3(304, 5) 'Generator Protection  - Enable UV Shutdown Threshold
            ' Voltage protection rows run as pairs of enable and threshold: under voltage shutdown
            ' 303/304, under voltage warning 305/306, over voltage shutdown 307/308, over voltage
            ' warning 309/310. Frequency follows the same pattern from 311 to 318. The statements
            ' visit these pairs out of row order.
            frmGenerator.chOVShut.CheckState = CType(ParameterArray_GC2111_R3(307, 0), CheckState)    'Generator Protection  - Enable OV Shutdown
            frmGenerator.udOVShutTh.Value = ParameterArray_GC2111_R3(308, 0) / ParameterArray_GC2111_R3(308, 5) 'Generator Protection  - Enable OV Shutdown Threshold
            frmGenerator.chUVWar.CheckState = CType(ParameterArray_GC2111_R3(305, 0), CheckState)    'Generator Protection  - Enable UV Warning
            frmGenerator.udUVWarTh.Value = ParameterArray_GC2111_R3(306, 0) / ParameterArray_GC2111_R3(306, 5) 'Generator Protection  - Enable UV Warning Threshold
            frmGenerator.chOVWar.CheckState = CType(ParameterArray_GC2111_R3(309, 0), CheckState)    'Generator Protection  - Enable OV Warning
            frmGenerator.udOVWarTh.Value = ParameterArray_GC2111_R3(310, 0) / ParameterArray_GC2111_R3(310, 5) 'Generator Protection  - Enable OV Warning Threshold
            frmGenerator.chUFShut.CheckState = CType(ParameterArray_GC2111_R3(311, 0), CheckState)    'Generator Protection  - Enable UF Shutdown 
            frmGenerator.udUFShutTh.Value = ParameterArray_GC2111_R3(312, 0) / ParameterArray_GC2111_R3(312, 5) 'Generator Protection  - Enable UF Shutdown Threshold
            frmGenerator.chOFShut.CheckState = CType(ParameterArray_GC2111_R3(315, 0), CheckState)    'Generator Protection  - Enable OF Shutdown
            frmGenerator.udOFShutTh.Value = ParameterArray_GC2111_R3(316, 0) / ParameterArray_GC2111_R3(316, 5) 'Generator Protection  - Enable OF Shutdown Threshold
            frmGenerator.chUFWar.CheckState = CType(ParameterArray_GC2111_R3(313, 0), CheckState)    'Generator Protection  - Enable UF Warning
            frmGenerator.udUFWarTh.Value = ParameterArray_GC2111_R3(314, 0) / ParameterArray_GC2111_R3(314, 5) 'Generator Protection  - Enable UF Warning Threshold
            frmGenerator.chOFWar.CheckState = CType(ParameterArray_GC2111_R3(317, 0), CheckState)    'Generator Protection  - Enable OF Warning
            frmGenerator.udOFWarTh.Value = ParameterArray_GC2111_R3(318, 0) / ParameterArray_GC2111_R3(318, 5) 'Generator Protection  - Enable OF Warning Threshold
            frmGenerator.udCTPri.Value = ParameterArray_GC2111_R3(319, 0) / ParameterArray_GC2111_R3(319, 5) 'Generator Protection  - CT - Primary Value
            frmGenerator.cbOCAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(320, 0), 154) 'Generator Protection  - Enable Overcurrent Protection
            frmGenerator.udOCTh.Value = ParameterArray_GC2111_R3(321, 0) / ParameterArray_GC2111_R3(321, 5) 'Generator Protection  - Enable Overcurrent Protection - Threshold
            frmGenerator.udOCDelay.Value = ParameterArray_GC2111_R3(322, 0) / ParameterArray_GC2111_R3(322, 5) 'Generator Protection  - Enable Overcurrent Protection - Delay
            frmGenerator.udCTCalibFac.Value = ParameterArray_GC2111_R3(323, 0) / ParameterArray_GC2111_R3(323, 5) 'Generator Protection  - CT Calibration Factor
            frmGenerator.cbCTLocation.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(324, 0), 169) 'Generator Protection  - CT Location
            frmGenerator.chFanCurrMonEnable.CheckState = CType(ParameterArray_GC2111_R3(325, 0), CheckState) 'Generator Protection  - Fan Current Monitoring
            frmGenerator.udFanCtRatio.Value = ParameterArray_GC2111_R3(326, 0) / ParameterArray_GC2111_R3(326, 5) 'Generator Protection  - Fan CT Ratio
            ' Fan thresholds come before their actions in the rows: high threshold 327 then action
            ' 328, low threshold 329 then action 330.
            frmGenerator.cbFanHighAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(328, 0), 159) 'Generator Protection  - Fan High Current Action
            frmGenerator.udFanHighThreshold.Value = ParameterArray_GC2111_R3(327, 0) / ParameterArray_GC2111_R3(327, 5) 'Generator Protection  - Fan High Threshold
            frmGenerator.cbFanLowAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(330, 0), 159) 'Generator Protection  - Fan Low Current Action
            frmGenerator.udFanLowThreshold.Value = ParameterArray_GC2111_R3(329, 0) / ParameterArray_GC2111_R3(329, 5) 'Generator Protection  - Fan Low Threshold
            frmGenerator.udFanCurrDelay.Value = ParameterArray_GC2111_R3(331, 0) / ParameterArray_GC2111_R3(331, 5) 'Generator Protection  - Fan Current Delay
            frmGenerator.udGenRate.Value = ParameterArray_GC2111_R3(332, 0) / ParameterArray_GC2111_R3(332, 5)  'Generator Protection  - Generator Rating
            frmGenerator.cbOLAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(333, 0), 154)  'Generator Protection  - Overload Action
            frmGenerator.udLoadMonTh.Value = ParameterArray_GC2111_R3(334, 0) / ParameterArray_GC2111_R3(334, 5)  'Generator Protection  - Load Monitoring Threshold
            frmGenerator.udOLDelay.Value = ParameterArray_GC2111_R3(335, 0) / ParameterArray_GC2111_R3(335, 5)       'Generator Protection  - Load Monitoring Delay
            frmGenerator.cbLoadUnbalAction1.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(336, 0), 154) 'Generator Protection  - Load Unbalance Action
            frmGenerator.udLoadUnbalTh1.Value = ParameterArray_GC2111_R3(337, 0) / ParameterArray_GC2111_R3(337, 5)    'Generator Protection  - Load Unbalance Threshold
            frmGenerator.udLoadUnbalDelay1.Value = ParameterArray_GC2111_R3(338, 0) / ParameterArray_GC2111_R3(338, 5) 'Generator Protection  - Load Unbalance Delay

            ' MAINS PROTECTION
            frmMains.chMainsMonEn.CheckState = CType(ParameterArray_GC2111_R3(339, 0), CheckState)                       'Mains Protection - Mains Monitor Enable
            ' The mains system uses the same lookup, 194, as the generator AC system.
            frmMains.cbMainsSys11.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(340, 0), 194)            'Mains Protection - Mains System
            frmMains.cbMainsPhRevDetection.CheckState = CType(ParameterArray_GC2111_R3(341, 0), CheckState)             'Mains Protection - Phase Rotation Detection
            frmMains.cbMainsPhaseRotAct.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(342, 0), 156)       'Mains Protection - Phase Rotation - Action
            ' Each mains trip uses three rows: enable, trip, return. Under voltage is 343 to 345,
            ' over voltage 346 to 348, under frequency 349 to 351, over frequency 352 to 354.
            frmMains.chUVEnable.CheckState = CType(ParameterArray_GC2111_R3(343, 0), CheckState)                         'Mains Protection - Under Voltage Trip - Enable
            frmMains.udUVTrip.Value = ParameterArray_GC2111_R3(344, 0) / ParameterArray_GC2111_R3(344, 5)                'Mains Protection - Under Voltage Trip - Trip
            frmMains.udUVReturn.Value = ParameterArray_GC2111_R3(345, 0) / ParameterArray_GC2111_R3(345, 5)              'Mains Protection - Under Voltage Trip - Return
            frmMains.chOVEnable.CheckState = CType(ParameterArray_GC2111_R3(346, 0), CheckState)                         'Mains Protection - Over Voltage Trip - Enable
            frmMains.udOVTrip.Value = ParameterArray_GC2111_R3(347, 0) / ParameterArray_GC2111_R3(347, 5)                'Mains Protection - Over Voltage Trip - Trip
            frmMains.udOVReturn.Value = ParameterArray_GC2111_R3(348, 0) / ParameterArray_GC2111_R3(348, 5)            'Mains Protection - Over Voltage Trip - Return
            frmMains.chUFEnable.CheckState = CType(ParameterArray_GC2111_R3(349, 0), CheckState)                         'Mains Protection - Under Frequency Trip - Enable
            frmMains.udUFTrip.Value = ParameterArray_GC2111_R3(350, 0) / ParameterArray_GC2111_R3(350, 5)                'Mains Protection - Under Frequency Trip - Trip
            frmMains.udUFReturn.Value = ParameterArray_GC2111_R3(351, 0) / ParameterArray_GC2111_R3(351, 5)              'Mains Protection - Under Frequency Trip - Return
            frmMains.chOFEnable.CheckState = CType(ParameterArray_GC2111_R3(352, 0), CheckState)                         'Mains Protection - Over Frequency Trip - Enable
            frmMains.udOFTrip.Value = ParameterArray_GC2111_R3(353, 0) / ParameterArray_GC2111_R3(353, 5)                'Mains Protection - Over Frequency Trip - Trip
            frmMains.udOFReturn.Value = ParameterArray_GC2111_R3(354, 0) / ParameterArray_GC2111_R3(354, 5)                 'Mains Protection - Over Frequency Trip - Return

            ' ENGINE CONFIGURATION
            frmEngine.udStartAttempts.Value = ParameterArray_GC2111_R3(355, 0) / ParameterArray_GC2111_R3(355, 5)        'Engine Configuration - Maximum Start Attempts
            frmEngine.chDisOil.CheckState = CType(ParameterArray_GC2111_R3(356, 0), CheckState)                          'Engine Configuration - Prelubrication in LOP
            frmEngine.udDisOilTh.Value = ParameterArray_GC2111_R3(357, 0) / ParameterArray_GC2111_R3(357, 5)             'Engine Configuration - Prelubrication in LOP Threshold
            frmEngine.chPresMonStartSwitch.CheckState = CType(ParameterArray_GC2111_R3(358, 0), CheckState)               'Engine Configuration - Lubrication Monitoring - IO Pressure Switch
            frmEngine.chPresMonStartSensor.CheckState = CType(ParameterArray_GC2111_R3(359, 0), CheckState)               'Engine Configuration - Lubrication Monitoring - LOP Sensor
            frmEngine.chDisOilSwitch.CheckState = CType(ParameterArray_GC2111_R3(360, 0), CheckState)                     'Engine Configuration - Lubrication Monitoring - On Load
            frmEngine.udPresTranTime.Value = ParameterArray_GC2111_R3(361, 0) / ParameterArray_GC2111_R3(361, 5)      'Engine Configuration - Lubrication Threshold
            frmEngine.udDisFreq.Value = ParameterArray_GC2111_R3(362, 0) / ParameterArray_GC2111_R3(362, 5)           'Engine Configuration - Disconnect Frequency
            frmEngine.udDisSpeed.Value = ParameterArray_GC2111_R3(363, 0) / ParameterArray_GC2111_R3(363, 5)         'Engine Configuration - Disconnect Speed
            frmEngine.cbChrgAltVolten.CheckState = CType(ParameterArray_GC2111_R3(364, 0), CheckState)                    'Engine Configuration - Charging Alternator Voltage - Enable
            frmEngine.udChrgAltVoltThresh.Value = ParameterArray_GC2111_R3(365, 0) / ParameterArray_GC2111_R3(365, 5)          'Engine Configuration - Charging Alternator Voltage - Threshold
            frmEngine.cbEngineSpeed.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(366, 0), 175)           'Engine Configuration - Engine Speed
            frmEngine.udTeeth.Value = ParameterArray_GC2111_R3(367, 0) / ParameterArray_GC2111_R3(367, 5)                'Engine Configuration - Flywheel Teeth 
            frmEngine.chUSShut.CheckState = CType(ParameterArray_GC2111_R3(368, 0), CheckState)   'Eingine Configuration - Under Speed - Enable
            frmEngine.udUSShutTh.Value = ParameterArray_GC2111_R3(369, 0) / ParameterArray_GC2111_R3(369, 5)    'Eingine Configuration - Under Speed - Alarm
            frmEngine.udUSShutDelay.Value = ParameterArray_GC2111_R3(370, 0) / ParameterArray_GC2111_R3(370, 5)    'Eingine Configuration - Under Speed - Delay
            frmEngine.udOSShutTh.Value = ParameterArray_GC2111_R3(371, 0) / ParameterArray_GC2111_R3(371, 5)    'Eingine Configuration - Over Speed - Warning
            frmEngine.udOSShutDelay.Value = ParameterArray_GC2111_R3(372, 0) / ParameterArray_GC2111_R3(372, 5)    'Eingine Configuration - Over Speed - Delay
            frmEngine.udOvrSpdLmit2.Value = ParameterArray_GC2111_R3(373, 0) / ParameterArray_GC2111_R3(373, 5)           'Engine Configuration - OverSpeed - Alarm
            frmEngine.cbLowBatAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(374, 0), 159)          'Engine Configuration - Low Battery Voltage - Action
            frmEngine.udLowBatTh.Value = ParameterArray_GC2111_R3(375, 0) / ParameterArray_GC2111_R3(375, 5)             'Engine Configuration - Low Battery Voltage - Threshold
            frmEngine.udLowBatDelay.Value = ParameterArray_GC2111_R3(376, 0) / ParameterArray_GC2111_R3(376, 5)          'Engine Configuration - Low Battery Voltage - Delay
            frmEngine.cbHighBatAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(377, 0), 159)         'Engine Configuration - High Battery Voltage - Action
            frmEngine.udHighBatTh.Value = ParameterArray_GC2111_R3(378, 0) / ParameterArray_GC2111_R3(378, 5)            'Engine Configuration - High Battery Voltage - Threshold
            frmEngine.udHighBatDelay.Value = ParameterArray_GC2111_R3(379, 0) / ParameterArray_GC2111_R3(379, 5)         'Engine Configuration - High Battery Voltage - Delay
            frmEngine.cbCAAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(380, 0), 159)      'Engine Configuration - Charging Alternator - Action 
            frmEngine.udCAFailTh.Value = ParameterArray_GC2111_R3(381, 0) / ParameterArray_GC2111_R3(381, 5)      'Engine Configuration - Charging Alternator - Threshold 
            frmEngine.udCADelay.Value = ParameterArray_GC2111_R3(382, 0) / ParameterArray_GC2111_R3(382, 5)      'Engine Configuration - Charging Alternator - Delay 
            frmEngine.udPHTime.Value = ParameterArray_GC2111_R3(383, 0)                                       'Engine Configuration - Preheat Timee
            frmEngine.chPHTempEn.CheckState = CType(ParameterArray_GC2111_R3(384, 0), CheckState)             'Engine Configuration - Preheat Temperature Enable
            ' The preheat temperature goes in as stored, without the 273 offset the temperature
            ' tables use.
            frmEngine.udPHTemp.Value = ParameterArray_GC2111_R3(385, 0)                                        'Engine Configuration - Preheat Temperature Threshold

            ' MAINTENANCE TIMERS AND COUNTERS
            dFormat = New System.Globalization.DateTimeFormatInfo()
            ' The date is rebuilt from three rows as day/month/year text: row 388 is the day, 389
            ' the month and 390 the year. This matches the dd/MM/yyyy pattern set here.
            dFormat.ShortDatePattern = "dd/MM/yyyy"
            dFormat.DateSeparator = "/"
            ' CStr gives the numbers without leading zeros, so day 5 becomes "5". The parse
            ' accepts single-digit day and month.
            e = CStr(ParameterArray_GC2111_R3(388, 0)) + "/" + CStr(ParameterArray_GC2111_R3(389, 0)) + "/" + CStr(ParameterArray_GC2111_R3(390, 0))
            frmMaintenance.cbMnanceAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R3(386, 0), 155)            'Maintenance Timers And Counters - Maintenance Timer - Type
            frmMaintenance.udMnanceHrsValue.Value = ParameterArray_GC2111_R3(387, 0) / ParameterArray_GC2111_R3(387, 5)         'Maintenance Timers And Counters - Maintenance Timer - Hours before Service
            ' A day or month that makes no real date, such as month 13 or day 0, makes
            ' Convert.ToDateTime throw. A date outside the picker's MinDate and MaxDate throws as
            ' well. Either way the load returns False here, with all settings above already on
            ' screen.
            frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(e, dFormat)    'Maintenance Timers And Counters - Maintenance timer - Maintenance Due Date

            ' Digital Inputs Names
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings(0).ToString.TrimEnd
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings(1).ToString.TrimEnd
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings(2).ToString.TrimEnd
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings(3).ToString.TrimEnd
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings(4).ToString.TrimEnd
            DigitalInputs.tbDI2FName.Text = Aux_Inputs_Strings(5).ToString.TrimEnd
            DigitalInputs.tbDI2GName.Text = Aux_Inputs_Strings(6).ToString.TrimEnd
            DigitalInputs.tbDI2HName.Text = Aux_Inputs_Strings(7).ToString.TrimEnd
            DigitalInputs.tbDI2IName.Text = Aux_Inputs_Strings(8).ToString.TrimEnd
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings(9).ToString.TrimEnd
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings(10).ToString.TrimEnd
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings(11).ToString.TrimEnd
            InputSensorCalib.tbDIMName.Text = Aux_Inputs_Strings(12).ToString.TrimEnd
            InputSensorCalib.tbDINName.Text = Aux_Inputs_Strings(13).ToString.TrimEnd
            InputSensorCalib.tbDIOName.Text = Aux_Inputs_Strings(14).ToString.TrimEnd
            InputSensorCalib.tbS4DigitalInputName.Text = Aux_Inputs_Strings(15).ToString.TrimEnd
            InputSensorCalib.tbS2AuxName.Text = Aux_Inputs_Strings(16).ToString.TrimEnd
            ' This replaces the profile ID taken from the data set at the start. Because it runs
            ' last, it takes effect only when every earlier step succeeded.
            frmModule.tbProfileId.Text = Aux_Inputs_Strings(17).ToString.TrimEnd

        Catch ex As Exception
            Return False
        End Try
        ' True means every statement above ran without an exception. It does not mean every combo
        ' box found a matching item.
        Return True

    End Function

#End Region

End Module
