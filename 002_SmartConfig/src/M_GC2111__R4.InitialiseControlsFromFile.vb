Imports System.Globalization

Partial Module M_GC2111__R4

    ''' <summary>
    ''' Copies the loaded parameter table into the configuration screens. Column 0 of each row holds
    ''' the stored integer. Wherever a control shows a scaled value, column 5 of the same row holds
    ''' its divisor. Any exception stops the copy at that line and the function returns False.
    ''' Controls set before that point keep their new values, so a failed load leaves the screens
    ''' partly updated.
    ''' </summary>
    Public Function InitialiseControlsFromFile_GC2111_R4() As Boolean
        Try

            ' This profile id is replaced at the end of the load by Aux_Inputs_Strings(17). The
            ' start-up value stays on screen only if an exception stops the load before that last
            ' line.
            frmModule.tbProfileId.Text = frmMain.DataSet_string.Tables(0).Rows(1).Item(3) 'This is read from start up file
            ''Number of configurablereadable items in struct DataType_Parameters
            'OBC@100#>
            'RB2#103, 104, 105, 106, 114, 120, 121, 127, 150, 151, 156, 157, 192, 193#>

            frmModule.cbPowerOnMode.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(1, 0), 193) 'Module Configuration Tab
            ' CheckState takes the stored integer directly: 0 is unchecked, 1 checked and 2
            ' indeterminate. Any other value throws, which ends the load with False.
            frmModule.chPowerOnLampTest.CheckState = ParameterArray_GC2111_R4(2, 0) 'Module Configuration Tab
            frmModule.chDeepSleepEn.CheckState = ParameterArray_GC2111_R4(3, 0) 'Module Configuration Tab
            ' Set as stored, with no column 5 divisor. The value must already lie within the
            ' control's range or the load fails here.
            frmModule.udContrast.Value = ParameterArray_GC2111_R4(4, 0) 'Module Configuration Tab
            frmModule.chPowerSaveMode.CheckState = ParameterArray_GC2111_R4(5, 0) 'Module Configuration Tab

            frmModule.cbCommMode.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(6, 0), 182) 'Module Configuration Tab
            ' Unlike the other up-down controls, this one is set through Text. An out-of-range
            ' number is therefore handled by the control's own text parsing instead of ending the
            ' load as a Value assignment would.
            frmModule.udMBSlave.Text = ParameterArray_GC2111_R4(7, 0).ToString 'Module Configuration Tab
            frmModule.cbMBBaudrate.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(8, 0), 184) 'Module Configuration Tab
            frmModule.cbParityBit.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(9, 0), 198)  'Module Configuration Tab

            frmModule.chBtsEn.CheckState = ParameterArray_GC2111_R4(10, 0) 'Appears not used
            ' Scaled controls show column 0 divided by column 5, so a stored 2345 with divisor 100
            ' sets 23.45. A divisor of 0 throws and the whole load returns False, as does a result
            ' outside the control's Minimum to Maximum.
            frmModule.udBtsTh.Value = ParameterArray_GC2111_R4(11, 0) / ParameterArray_GC2111_R4(11, 5) 'Appears not used
            frmModule.udBtsDelay.Value = ParameterArray_GC2111_R4(12, 0) 'Appears not used
            frmModule.udBtsDGDuratn.Value = ParameterArray_GC2111_R4(13, 0) 'Appears not used
            frmModule.cbCyclicDGMode.CheckState = ParameterArray_GC2111_R4(14, 0) 'Appears not used
            frmModule.udCyclicDGModeOff.Value = ParameterArray_GC2111_R4(15, 0) 'Appears not used
            frmModule.udCyclicDGModeOn.Value = ParameterArray_GC2111_R4(16, 0) 'Appears not used
            frmModule.chNightModeEnable.CheckState = ParameterArray_GC2111_R4(17, 0) 'Appears not used
            ' The start time is read from the row indexed by NumberOfAuxiliaryStings, not from a
            ' literal index like its neighbours. It is packed as hour times 100 plus minute: 2230
            ' gives hour 22 and minute 30 through the integer division and Mod below.
            NightModeStartTime = ParameterArray_GC2111_R4(NumberOfAuxiliaryStings, 0)
            NightModeStartHour = NightModeStartTime \ 100
            NightModeStartMin = NightModeStartTime Mod 100
            ' Only the time of day matters; today's date is just a base. AddHours and AddMinutes
            ' carry over instead of failing, so a minute part of 75 moves into the next hour and
            ' an hour of 24 or more moves into the next day.
            frmModule.dpNIghtModeStartTime.Value = Date.Today.AddHours(NightModeStartHour).AddMinutes(NightModeStartMin) 'Appears not used  
            frmModule.udNIghtModeOffDuration.Value = ParameterArray_GC2111_R4(19, 0)

            ' Both are used only for the maintenance date further down.
            Dim m As DateTimeFormatInfo
            Dim strDate As String

            '*** Digital Input
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(20, 0), 27)
            ' Each digital input takes five consecutive rows in the order source, polarity,
            ' action, activation and delay. Input A uses rows 20-24 and the last input uses 60-64.
            ' Each field kind always passes the same second argument to GetStringFromInteger, and
            ' the delay is set without a divisor.
            DigitalInputs.cbDIAPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(21, 0), 166)
            DigitalInputs.cbDIAAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(22, 0), 159)
            DigitalInputs.cbDIAActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(23, 0), 55)
            DigitalInputs.udDIADelay.Value = ParameterArray_GC2111_R4(24, 0)

            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(25, 0), 27)
            DigitalInputs.cbDIBPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(26, 0), 166)
            DigitalInputs.cbDIBAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(27, 0), 159)
            DigitalInputs.cbDIBActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(28, 0), 55)
            DigitalInputs.udDIBDelay.Value = ParameterArray_GC2111_R4(29, 0)

            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(30, 0), 27)
            DigitalInputs.cbDICPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(31, 0), 166)
            DigitalInputs.cbDICAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(32, 0), 159)
            DigitalInputs.cbDICActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(33, 0), 55)
            DigitalInputs.udDICDelay.Value = ParameterArray_GC2111_R4(34, 0)

            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(35, 0), 27)
            DigitalInputs.cbDIDPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(36, 0), 166)
            DigitalInputs.cbDIDAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(37, 0), 159)
            DigitalInputs.cbDIDActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(38, 0), 55)
            DigitalInputs.udDIDDelay.Value = ParameterArray_GC2111_R4(39, 0)

            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(40, 0), 27)
            DigitalInputs.cbDIEPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(41, 0), 166)
            DigitalInputs.cbDIEAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(42, 0), 159)
            DigitalInputs.cbDIEActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(43, 0), 55)
            DigitalInputs.udDIEDelay.Value = ParameterArray_GC2111_R4(44, 0)

            DigitalInputs.cbDI2FSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(45, 0), 27)
            DigitalInputs.cbDI2FPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(46, 0), 166)
            DigitalInputs.cbDI2FAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(47, 0), 159)
            DigitalInputs.cbDI2FActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(48, 0), 55)
            DigitalInputs.udDI2FDelay.Value = ParameterArray_GC2111_R4(49, 0)

            DigitalInputs.cbDI2GSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(50, 0), 27)
            DigitalInputs.cbDI2GPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(51, 0), 166)
            DigitalInputs.cbDI2GAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(52, 0), 159)
            DigitalInputs.cbDI2GActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(53, 0), 55)
            DigitalInputs.udDI2GDelay.Value = ParameterArray_GC2111_R4(54, 0)

            DigitalInputs.cbDI2HSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(55, 0), 27)
            DigitalInputs.cbDI2HPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(56, 0), 166)
            DigitalInputs.cbDI2HAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(57, 0), 159)
            DigitalInputs.cbDI2HActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(58, 0), 55)
            DigitalInputs.udDI2HDelay.Value = ParameterArray_GC2111_R4(59, 0)

            DigitalInputs.cbDI2ISource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(60, 0), 27)
            DigitalInputs.cbDI2IPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(61, 0), 166)
            DigitalInputs.cbDI2IAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(62, 0), 159)
            DigitalInputs.cbDI2IActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(63, 0), 55)
            DigitalInputs.udDI2IDelay.Value = ParameterArray_GC2111_R4(64, 0)


            '*** Sensor inputs 6.1

            'LOP Inputs
            InputSensorCalib.cbAnalogLOPResSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(65, 0), 65) 'Analog Input LOP Sensor Selection
            ' The digital-input fields of each sensor use the same five-row order and the same
            ' second arguments as the plain digital inputs.
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(66, 0), 27) 'Digital Input LOP Sensor Selection
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(67, 0), 166) 'Digital Input LOP Sensor Selection
            InputSensorCalib.cbLOPResistiveDIAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(68, 0), 159) 'Digital Input LOP Sensor Selection
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(69, 0), 55) 'Digital Input LOP Sensor Selection
            InputSensorCalib.udLOPResistiveDIDelay.Value = ParameterArray_GC2111_R4(70, 0) 'Digital Input LOP Sensor Selection
            InputSensorCalib.chLOPShutDownEnable.CheckState = ParameterArray_GC2111_R4(71, 0) ' Analog Input LOP Alarm Shutdown/Warning
            InputSensorCalib.udLOPShutDownThreshold.Value = ParameterArray_GC2111_R4(72, 0) / ParameterArray_GC2111_R4(72, 5)
            InputSensorCalib.chLOPLevelWarningEnable.CheckState = ParameterArray_GC2111_R4(73, 0) ' Analog Input LOP Alarm Shutdown/Warning
            InputSensorCalib.udLOPWarningThreshold.Value = ParameterArray_GC2111_R4(74, 0) / ParameterArray_GC2111_R4(74, 5)
            InputSensorCalib.chOilAlarm.CheckState = ParameterArray_GC2111_R4(75, 0) 'Analog Input LOP Alarm Shutdown/Warning


            ' This block starts at row 96, directly after the LOP curve rows 76-95.
            InputSensorCalib.cbAnalogFLSSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(96, 0), 67) 'Analog Input Fuel Level Sensor Selection
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(97, 0), 27) 'Digital Input Fuel Level Sensor Selection
            InputSensorCalib.cbDIHPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(98, 0), 166) 'Digital Input Fuel Level Sensor Selection
            InputSensorCalib.cbDIHAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(99, 0), 159) 'Digital Input Fuel Level Sensor Selection
            InputSensorCalib.cbDIHActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(100, 0), 55) 'Digital Input Fuel Level Sensor Selection
            InputSensorCalib.udDIHDelay.Value = ParameterArray_GC2111_R4(101, 0) 'Digital Input Fuel Level Sensor Selection
            InputSensorCalib.chFlsShutdownEnable.CheckState = ParameterArray_GC2111_R4(102, 0) 'Analog Input Fuel FLS Shutdown/Warning
            InputSensorCalib.udFuelShutThresh.Value = ParameterArray_GC2111_R4(103, 0) / ParameterArray_GC2111_R4(103, 5) 'Analog Input Fuel FLS Shutdown/Warning
            InputSensorCalib.chFlsWarningEnable.CheckState = ParameterArray_GC2111_R4(104, 0) 'Analog Input Fuel FLS Shutdown/Warning
            InputSensorCalib.udFuelNotThresh.Value = ParameterArray_GC2111_R4(105, 0) / ParameterArray_GC2111_R4(105, 5) 'Analog Input Fuel FLS Shutdown/Warning
            InputSensorCalib.udFuelCap.Value = ParameterArray_GC2111_R4(106, 0) / ParameterArray_GC2111_R4(106, 5) 'Analog Input Fuel Theft
            InputSensorCalib.chFuelTheftAlarm.CheckState = ParameterArray_GC2111_R4(107, 0) 'Analog Input Fuel Theft
            InputSensorCalib.udFuelTheftTh.Value = ParameterArray_GC2111_R4(108, 0) / ParameterArray_GC2111_R4(108, 5) 'Analog Input Fuel Theft
            InputSensorCalib.udFuelConsumptn.Value = ParameterArray_GC2111_R4(109, 0) / ParameterArray_GC2111_R4(109, 5) 'Analog Input Fuel Theft


            ' This block starts at row 131, directly after the fuel curve rows 111-130.
            InputSensorCalib.cbAnalogHwtSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(131, 0), 68) 'Analog Input Engine Temperature Sensor Selection
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(132, 0), 27) 'Digital Input Engine Temperature Sensor Selection
            InputSensorCalib.cbEngineTempDIPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(133, 0), 166) 'Digital Input Engine Temperature Sensor Selection
            InputSensorCalib.cbEngineTempDIAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(134, 0), 159) 'Digital Input Engine Temperature Sensor Selection
            InputSensorCalib.cbEngineTempDIActivation.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(135, 0), 55) 'Digital Input Engine Temperature Sensor Selection
            InputSensorCalib.udEngineTempDIDelay.Value = ParameterArray_GC2111_R4(136, 0) 'Digital Input Engine Temperature Sensor Selection
            InputSensorCalib.cbTempAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(137, 0), 153) 'Analog Input Engine Temperature Sensor Alarm Shutdown/Warning
            InputSensorCalib.udTempThres.Value = ParameterArray_GC2111_R4(138, 0) / ParameterArray_GC2111_R4(138, 5) 'Analog Input Engine Temperature Sensor Alarm Shutdown/Warning
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState = ParameterArray_GC2111_R4(139, 0) 'Analog Input Engine Temperature Sensor Circuit Alarm

            '*** Shelter Sensors and Alarms 6.5

            'S1 Analog and Digital Sensors Configurations
            InputSensorCalib.cbS1SensorSelection.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(160, 0), 75) 'S1 sensor Selection
            InputSensorCalib.cbDIMSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(161, 0), 27) 'Digital Sensor S1 Sensor Selection
            InputSensorCalib.cbDIMPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(162, 0), 166) 'Digital Sensor S1 Sensor Selection
            InputSensorCalib.cbDIMAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(163, 0), 159) 'Digital Sensor S1 Sensor Selection
            InputSensorCalib.cbDIMActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(164, 0), 55) 'Digital Sensor S1 Sensor Selection
            InputSensorCalib.udDIMDelay.Value = ParameterArray_GC2111_R4(165, 0) 'Digital Sensor S1 Sensor Selection

            'S1 Shelter Thresholds
            InputSensorCalib.udS1ShelterHighThreshold.Value = ParameterArray_GC2111_R4(166, 0) / ParameterArray_GC2111_R4(166, 5) 'S1 Shelter High Alarm 
            InputSensorCalib.udS1ShelterLowThreshold.Value = ParameterArray_GC2111_R4(167, 0) / ParameterArray_GC2111_R4(167, 5) 'S1 Shelter Low Alarm Threshold
            InputSensorCalib.udS1ShelterMonitoringDelay.Value = ParameterArray_GC2111_R4(168, 0) / ParameterArray_GC2111_R4(168, 5) 'S1 Shelter Monitoring Delay
            InputSensorCalib.udS1ShelterDGRunDuration.Value = ParameterArray_GC2111_R4(169, 0) / ParameterArray_GC2111_R4(169, 5) 'S1 Shelter DG Run Duration
            InputSensorCalib.chS1ShelterNotification.CheckState = ParameterArray_GC2111_R4(170, 0) 'S1 Shelter Notification Enable

            'S2 Analog and Digital Sensors Configurations
            InputSensorCalib.cbS2SensorSelection.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(191, 0), 63) 'S2 sensor Selection
            InputSensorCalib.cbDINSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(192, 0), 27) 'Digital Sensor S2 Sensor Selection
            InputSensorCalib.cbDINPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(193, 0), 166) 'Digital Sensor S2 Sensor Selection
            InputSensorCalib.cbDINAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(194, 0), 159) 'Digital Sensor S2 Sensor Selection
            InputSensorCalib.cbDINActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(195, 0), 55) 'Digital Sensor S2 Sensor Selection
            InputSensorCalib.udDINDelay.Value = ParameterArray_GC2111_R4(196, 0) 'Digital Sensor S2 Sensor Selection

            'S2 Threshold
            InputSensorCalib.cbS2Action.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(197, 0), 154) 'S2 Action
            InputSensorCalib.udS2Threshold.Value = ParameterArray_GC2111_R4(198, 0) / ParameterArray_GC2111_R4(198, 5) 'S2 Shutdown Warning Threshold
            InputSensorCalib.cbS2ThresholdType.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(199, 0), 203) 'S2 Threshold Type
            InputSensorCalib.chS2CktAlarm.CheckState = ParameterArray_GC2111_R4(200, 0) 'S2 Circuit Alarm

            'LOP Current Sensor Configurations  
            InputSensorCalib.cbLOPCurrSelectn.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(221, 0), 64) 'LOP Current Sensor Selection
            InputSensorCalib.cbDIOSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(222, 0), 27) 'LOP Current Sensor Selection
            InputSensorCalib.cbDIOPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(223, 0), 166) 'LOP Current Sensor Selection
            InputSensorCalib.cbDIOAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(224, 0), 159) 'LOP Current Sensor Selection
            InputSensorCalib.cbDIOActivation.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(225, 0), 55) 'LOP Current Sensor Selection
            InputSensorCalib.udDIODelay.Value = ParameterArray_GC2111_R4(226, 0) 'LOP Current Sensor Selection

            'LOP Current Thresholds
            InputSensorCalib.chLOPCurShtEn.CheckState = ParameterArray_GC2111_R4(227, 0) 'LOP Current Shutdown Alarm Enable
            InputSensorCalib.udLOPCurShtThresh.Value = ParameterArray_GC2111_R4(228, 0) / ParameterArray_GC2111_R4(228, 5) 'LOP Current Shutdown Alarm Threshold
            InputSensorCalib.chLOPCurWarnEn.CheckState = ParameterArray_GC2111_R4(229, 0) 'LOP Current Warning Alarm Enable
            InputSensorCalib.udLOPCurWarnThresh.Value = ParameterArray_GC2111_R4(230, 0) / ParameterArray_GC2111_R4(230, 5) 'LOP Current Warning Alarm Threshold
            InputSensorCalib.chLOPCurCktAlarm.CheckState = ParameterArray_GC2111_R4(231, 0) 'LOP Circuit Alarm

            'S4 Auxiliary Analog Sensor and Digital Inputs Selections and Configuration
            InputSensorCalib.cbS4SensorSelection.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(252, 0), 74) 'S4 sensor Selection
            InputSensorCalib.cbS4DigitalInputSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(253, 0), 27) 'S4 Digital Input Selection
            InputSensorCalib.cbS4DigitalInputPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(254, 0), 166) 'S4 Digital Input Polarity
            InputSensorCalib.cbS4DigitalInputAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(255, 0), 159) 'S4 Digital Input Action
            InputSensorCalib.cbS4DigitalInputActivation.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(256, 0), 55) 'S4 Digital Input Activation
            InputSensorCalib.udS4DigitalInputDelay.Value = ParameterArray_GC2111_R4(257, 0) 'S4 Digital Input Delay

            ' Each curve has ten points stored as pairs of consecutive rows, x at base + 2*i and y
            ' at base + 2*i + 1. The curves therefore occupy rows 76-95, 140-159, 111-130,
            ' 171-190, 201-220 and 232-251. Every text box array needs at least ten elements.
            ' Points are filled across all six curves in turn, so an exception midway leaves every
            ' curve partly filled.
            For i = 0 To 9
                ' x values are shown exactly as stored, with no divisor.
                InputSensorCalib.tbLOPx(i).Text = ParameterArray_GC2111_R4(76 + i * 2, 0).ToString
                ' The quotient is formatted with the current culture, so the decimal separator
                ' follows the machine's regional settings. A stored 125 with divisor 10 shows as
                ' 12.5 or 12,5.
                InputSensorCalib.tbLOPy(i).Text = (ParameterArray_GC2111_R4(77 + i * 2, 0) / ParameterArray_GC2111_R4(77 + i * 2, 5)).ToString
                InputSensorCalib.tbETx(i).Text = ParameterArray_GC2111_R4(140 + i * 2, 0).ToString
                ' Temperature y values are stored with an offset of 273 and are not divided by
                ' column 5. A stored 298 shows as 25.
                InputSensorCalib.tbETy(i).Text = (ParameterArray_GC2111_R4(141 + i * 2, 0) - 273).ToString
                InputSensorCalib.tbFLSx(i).Text = ParameterArray_GC2111_R4(111 + i * 2, 0).ToString
                InputSensorCalib.tbFLSy(i).Text = (ParameterArray_GC2111_R4(112 + i * 2, 0) / ParameterArray_GC2111_R4(112 + i * 2, 5)).ToString
                InputSensorCalib.tbS1x(i).Text = ParameterArray_GC2111_R4(171 + i * 2, 0).ToString
                ' Uses the same offset of 273 as the engine temperature curve, again without the
                ' column 5 divisor.
                InputSensorCalib.tbS1y(i).Text = (ParameterArray_GC2111_R4(172 + i * 2, 0) - 273).ToString
                InputSensorCalib.tbS2x(i).Text = ParameterArray_GC2111_R4(201 + i * 2, 0).ToString
                InputSensorCalib.tbS2y(i).Text = (ParameterArray_GC2111_R4(202 + i * 2, 0) / ParameterArray_GC2111_R4(202 + i * 2, 5)).ToString
                InputSensorCalib.tbLOPCurrx(i).Text = ParameterArray_GC2111_R4(232 + i * 2, 0).ToString
                InputSensorCalib.tbLOPCurry(i).Text = (ParameterArray_GC2111_R4(233 + i * 2, 0) / ParameterArray_GC2111_R4(233 + i * 2, 5)).ToString
            Next

            'Aux Output Source Tab
            'RB2#106, 107, 108, 110, 114, 115, 117, 118, 119, 120, 122, 124, 126, 128, 130,131, 146, 147, 148, 150, 154, 155, 157, 158, 159#>

            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(258, 0), 123)
            ' Each output takes two rows, the source at the even row and its polarity at the
            ' following odd row. This gives rows 258 to 275 for the nine outputs.
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(260, 0), 123)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(262, 0), 123)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(264, 0), 123)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(266, 0), 123)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(268, 0), 123)
            frmOutputs.cbDOGSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(270, 0), 123)
            frmOutputs.cbDOPfcASource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(272, 0), 123)
            frmOutputs.cbDOPfcBSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(274, 0), 123)

            frmOutputs.cbDOAPol.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(259, 0), 167) ' Aux Output polarity tab
            frmOutputs.cbDOBPol.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(261, 0), 167) ' Aux Output polarity tab
            frmOutputs.cbDOCPol.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(263, 0), 167) ' Aux Output polarity tab
            frmOutputs.cbDODPol.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(265, 0), 167) ' Aux Output polarity tab
            frmOutputs.cbDOEPol.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(267, 0), 167) ' Aux Output polarity tab
            frmOutputs.cbDOFPol.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(269, 0), 167) ' Aux Output polarity tab
            frmOutputs.cbDOGPol.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(271, 0), 167) ' Aux Output polarity tab
            frmOutputs.cbDOPfcAPol.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(273, 0), 167) ' Aux Output polarity tab
            frmOutputs.cbDOPfcBPol.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(275, 0), 167) ' Aux Output polarity tab

            'Timers Tab
            'RB2#129, 130, 131, 132, 133, 134, 135, 136, 137, 139, 141, 143, 147, 149, 152, 155, 159, 162, 164, 166, 168, 186, 188, 189#>

            frmTimers.udCrankTime.Value = ParameterArray_GC2111_R4(276, 0) / ParameterArray_GC2111_R4(276, 5) 'Timers tab
            frmTimers.udCrankRest.Value = ParameterArray_GC2111_R4(277, 0) / ParameterArray_GC2111_R4(277, 5) 'Timers tab
            frmTimers.udManStartDelay.Value = ParameterArray_GC2111_R4(278, 0) / ParameterArray_GC2111_R4(278, 5) 'Timers tab
            frmTimers.udAutoStartDelay.Value = ParameterArray_GC2111_R4(279, 0) / ParameterArray_GC2111_R4(279, 5) 'Timers tab
            frmTimers.udMonOn.Value = ParameterArray_GC2111_R4(280, 0) / ParameterArray_GC2111_R4(280, 5) 'Timers tab
            frmTimers.udMainsTrans.Value = ParameterArray_GC2111_R4(281, 0) / ParameterArray_GC2111_R4(281, 5) 'Timers tab
            frmTimers.udGenTrans.Value = ParameterArray_GC2111_R4(282, 0) / ParameterArray_GC2111_R4(282, 5) 'Timers tab
            frmTimers.udWarmUpDelay.Value = ParameterArray_GC2111_R4(283, 0) / ParameterArray_GC2111_R4(283, 5) 'Timers tab
            frmTimers.udReturnDelay.Value = ParameterArray_GC2111_R4(284, 0) / ParameterArray_GC2111_R4(284, 5) 'Timers tab
            frmTimers.udCoolTime.Value = ParameterArray_GC2111_R4(285, 0) / ParameterArray_GC2111_R4(285, 5) 'Timers tab
            ' Rows 286 and 287 are read in the opposite order to the screen. What must match the
            ' stored layout is the row-to-control pairing, not the order of these lines.
            frmTimers.udStopSol.Value = ParameterArray_GC2111_R4(287, 0) / ParameterArray_GC2111_R4(287, 5) 'Timers tab
            frmTimers.udFailStop.Value = ParameterArray_GC2111_R4(286, 0) / ParameterArray_GC2111_R4(286, 5) 'Timers tab
            frmTimers.udTransTime.Value = ParameterArray_GC2111_R4(288, 0) / ParameterArray_GC2111_R4(288, 5) 'Timers tab
            frmTimers.udPowerSave.Value = ParameterArray_GC2111_R4(289, 0) / ParameterArray_GC2111_R4(289, 5) 'Timers tab
            frmTimers.udPageDisplay.Value = ParameterArray_GC2111_R4(290, 0) / ParameterArray_GC2111_R4(290, 5) 'Timers tab
            frmTimers.udDeepSleep.Value = ParameterArray_GC2111_R4(291, 0) / ParameterArray_GC2111_R4(291, 5) 'Timers tab
            frmTimers.udAudAlarm.Value = ParameterArray_GC2111_R4(292, 0) / ParameterArray_GC2111_R4(292, 5) 'Timers tab
            frmTimers.udTestMode.Value = ParameterArray_GC2111_R4(293, 0) / ParameterArray_GC2111_R4(293, 5) 'Timers tab

            'Generator Tab 
            'RB2#160, 161, 166, 168, 170, 172, 173, 174, 175, 176, 178, 180, 185, 186, 187, 188, 189, 190, 191, 197, 198,  199, 200, 201, 202,  203, 204, 205, 206, 207, 208, 210, 211, 213, 216, 228, 231 #>

            frmGenerator.rbAltFitYes.Checked = Convert.ToBoolean(ParameterArray_GC2111_R4(294, 0)) 'Generator Tab
            frmGenerator.rbAltFitNo.Checked = Not Convert.ToBoolean(ParameterArray_GC2111_R4(294, 0)) 'Generator Tab
            ' The stored value is used as a zero-based item index, not looked up by string like
            ' the other combo boxes. A value outside the item range throws and the load returns
            ' False.
            frmGenerator.cbPoles.SelectedIndex = ParameterArray_GC2111_R4(295, 0) 'generator Tab
            frmGenerator.cbACSys.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(296, 0), 194) 'Generator Tab
            frmGenerator.udLoadVolt.Value = ParameterArray_GC2111_R4(297, 0) / ParameterArray_GC2111_R4(297, 5) 'generator Tab
            frmGenerator.udLoadFreq.Value = ParameterArray_GC2111_R4(298, 0) / ParameterArray_GC2111_R4(298, 5) 'generator Tab
            frmGenerator.chAltPhRevDetection.CheckState = ParameterArray_GC2111_R4(299, 0) 'generator Tab
            frmGenerator.cbDGPhaseRotAct.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(300, 0), 154) 'generator Tab

            'BTB Panel
            frmGenerator.cbLMAutoLoadTfr.CheckState = ParameterArray_GC2111_R4(301, 0)

            frmGenerator.chAltWaveDetection.CheckState = ParameterArray_GC2111_R4(302, 0) 'generator Tab

            frmGenerator.chUVShut.CheckState = ParameterArray_GC2111_R4(303, 0) 'generator Tab
            frmGenerator.udUVShutTh.Value = ParameterArray_GC2111_R4(304, 0) / ParameterArray_GC2111_R4(304, 5) 'generator Tab
            ' Shutdown and warning pairs are interleaved in storage: UV shutdown at 303-304, UV
            ' warning at 305-306, OV shutdown at 307-308 and OV warning at 309-310. The frequency
            ' limits at 311-318 follow the same pattern.
            frmGenerator.chOVShut.CheckState = ParameterArray_GC2111_R4(307, 0) 'generator Tab
            frmGenerator.udOVShutTh.Value = ParameterArray_GC2111_R4(308, 0) / ParameterArray_GC2111_R4(308, 5) 'generator Tab
            frmGenerator.chUVWar.CheckState = ParameterArray_GC2111_R4(305, 0) 'generator Tab
            frmGenerator.udUVWarTh.Value = ParameterArray_GC2111_R4(306, 0) / ParameterArray_GC2111_R4(306, 5) 'generator Tab
            frmGenerator.chOVWar.CheckState = ParameterArray_GC2111_R4(309, 0) 'generator Tab
            frmGenerator.udOVWarTh.Value = ParameterArray_GC2111_R4(310, 0) / ParameterArray_GC2111_R4(310, 5) 'generator Tab
            frmGenerator.chUFShut.CheckState = ParameterArray_GC2111_R4(311, 0) 'generator Tab
            frmGenerator.udUFShutTh.Value = ParameterArray_GC2111_R4(312, 0) / ParameterArray_GC2111_R4(312, 5) 'generator Tab
            frmGenerator.chOFShut.CheckState = ParameterArray_GC2111_R4(315, 0) 'generator Tab
            frmGenerator.udOFShutTh.Value = ParameterArray_GC2111_R4(316, 0) / ParameterArray_GC2111_R4(316, 5) 'generator Tab
            frmGenerator.chUFWar.CheckState = ParameterArray_GC2111_R4(313, 0) 'generator Tab
            frmGenerator.udUFWarTh.Value = ParameterArray_GC2111_R4(314, 0) / ParameterArray_GC2111_R4(314, 5) 'generator Tab
            frmGenerator.chOFWar.CheckState = ParameterArray_GC2111_R4(317, 0) 'generator Tab
            frmGenerator.udOFWarTh.Value = ParameterArray_GC2111_R4(318, 0) / ParameterArray_GC2111_R4(318, 5) 'generator Tab
            frmGenerator.udCTPri.Value = ParameterArray_GC2111_R4(319, 0) / ParameterArray_GC2111_R4(319, 5) 'generator Tab
            frmGenerator.cbOCAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(320, 0), 154) 'generator Tab
            frmGenerator.udOCTh.Value = ParameterArray_GC2111_R4(321, 0) / ParameterArray_GC2111_R4(321, 5) 'generator Tab
            frmGenerator.udOCDelay.Value = ParameterArray_GC2111_R4(322, 0) / ParameterArray_GC2111_R4(322, 5) 'generator Tab
            frmGenerator.udCTCalibFac.Value = ParameterArray_GC2111_R4(323, 0) / ParameterArray_GC2111_R4(323, 5) 'generator Tab
            frmGenerator.cbCTLocation.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(324, 0), 169) 'generator Tab

            frmGenerator.chFanCurrMonEnable.CheckState = ParameterArray_GC2111_R4(325, 0) 'generator Tab
            frmGenerator.udFanCtRatio.Value = ParameterArray_GC2111_R4(326, 0) / ParameterArray_GC2111_R4(326, 5) 'generator Tab
            ' The high action is at row 328, after its threshold at 327. The low pair likewise
            ' sits at 330 after 329.
            frmGenerator.cbFanHighAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(328, 0), 159) 'generator Tab
            frmGenerator.udFanHighThreshold.Value = ParameterArray_GC2111_R4(327, 0) / ParameterArray_GC2111_R4(327, 5) 'generator Tab
            frmGenerator.cbFanLowAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(330, 0), 159) 'generator Tab
            frmGenerator.udFanLowThreshold.Value = ParameterArray_GC2111_R4(329, 0) / ParameterArray_GC2111_R4(329, 5) 'generator Tab
            frmGenerator.udFanCurrDelay.Value = ParameterArray_GC2111_R4(331, 0) / ParameterArray_GC2111_R4(331, 5) 'generator Tab
            frmGenerator.udGenRate.Value = ParameterArray_GC2111_R4(332, 0) / ParameterArray_GC2111_R4(332, 5) 'generator Tab
            frmGenerator.cbOLAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(333, 0), 154) 'generator Tab
            frmGenerator.udLoadMonTh.Value = ParameterArray_GC2111_R4(334, 0) / ParameterArray_GC2111_R4(334, 5) 'generator Tab
            frmGenerator.udOLDelay.Value = ParameterArray_GC2111_R4(335, 0) / ParameterArray_GC2111_R4(335, 5) 'generator Tab
            frmGenerator.cbLoadUnbalAction1.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(336, 0), 154) 'generator Tab
            frmGenerator.udLoadUnbalTh1.Value = ParameterArray_GC2111_R4(337, 0) / ParameterArray_GC2111_R4(337, 5) 'generator Tab
            frmGenerator.udLoadUnbalDelay1.Value = ParameterArray_GC2111_R4(338, 0) / ParameterArray_GC2111_R4(338, 5) 'generator Tab


            'Mains Tab
            'RB2#193, 194, 195, 196, 197, 198, 199, 200, 201, 202, 203, 204, 205, 206, 207, 208, 209, 210, 211, 212, 213#>

            frmMains.chMainsMonEn.CheckState = ParameterArray_GC2111_R4(339, 0) 'Mains Tab
            frmMains.cbMainsSys11.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(340, 0), 194) 'Mains Tab
            frmMains.cbMainsPhRevDetection.CheckState = ParameterArray_GC2111_R4(341, 0) 'Mains Tab
            frmMains.cbMainsPhaseRotAct.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(342, 0), 156) 'Mains Tab
            frmMains.chUVEnable.CheckState = ParameterArray_GC2111_R4(343, 0) 'Mains Tab
            frmMains.udUVTrip.Value = ParameterArray_GC2111_R4(344, 0) / ParameterArray_GC2111_R4(344, 5) 'Mains Tab
            frmMains.udUVReturn.Value = ParameterArray_GC2111_R4(345, 0) / ParameterArray_GC2111_R4(345, 5) 'Mains Tab
            frmMains.chOVEnable.CheckState = ParameterArray_GC2111_R4(346, 0) 'Mains Tab
            frmMains.udOVTrip.Value = ParameterArray_GC2111_R4(347, 0) / ParameterArray_GC2111_R4(347, 5) 'Mains Tab
            frmMains.udOVReturn.Value = ParameterArray_GC2111_R4(348, 0) / ParameterArray_GC2111_R4(348, 5) 'Mains Tab
            frmMains.chUFEnable.CheckState = ParameterArray_GC2111_R4(349, 0) 'Mains Tab
            frmMains.udUFTrip.Value = ParameterArray_GC2111_R4(350, 0) / ParameterArray_GC2111_R4(350, 5) 'Mains Tab
            frmMains.udUFReturn.Value = ParameterArray_GC2111_R4(351, 0) / ParameterArray_GC2111_R4(351, 5) 'Mains Tab
            frmMains.chOFEnable.CheckState = ParameterArray_GC2111_R4(352, 0) 'Mains Tab
            frmMains.udOFTrip.Value = ParameterArray_GC2111_R4(353, 0) / ParameterArray_GC2111_R4(353, 5) 'Mains Tab
            frmMains.udOFReturn.Value = ParameterArray_GC2111_R4(354, 0) / ParameterArray_GC2111_R4(354, 5) 'Mains Tab

            'Engine Tab
            'RB2#215, 216, 224, 225, 228, 231, 233, 235, 236, 237, 239, 240, 241, 242, 243, 247, 248, 250, 251, 253, 254, 255, 256, 257, 258, 259, 260, 261, 262, 263, 264, 265, 266, 267, 268, 269, 270, 272, 274#>

            frmEngine.udStartAttempts.Value = ParameterArray_GC2111_R4(355, 0) / ParameterArray_GC2111_R4(355, 5) 'Engine START TAB
            frmEngine.chDisOil.CheckState = ParameterArray_GC2111_R4(356, 0) 'Engine START TAB
            frmEngine.udDisOilTh.Value = ParameterArray_GC2111_R4(357, 0) / ParameterArray_GC2111_R4(357, 5) 'Engine START TAB
            frmEngine.chPresMonStartSwitch.CheckState = ParameterArray_GC2111_R4(358, 0) 'Engine START TAB
            frmEngine.chPresMonStartSensor.CheckState = ParameterArray_GC2111_R4(359, 0) 'Engine START TAB
            frmEngine.chDisOilSwitch.CheckState = ParameterArray_GC2111_R4(360, 0) 'Engine START TAB
            frmEngine.udPresTranTime.Value = ParameterArray_GC2111_R4(361, 0) / ParameterArray_GC2111_R4(361, 5) 'Engine START TAB
            frmEngine.udDisFreq.Value = ParameterArray_GC2111_R4(362, 0) / ParameterArray_GC2111_R4(362, 5) 'Engine START TAB
            frmEngine.udDisSpeed.Value = ParameterArray_GC2111_R4(363, 0) / ParameterArray_GC2111_R4(363, 5) 'Engine START TAB
            frmEngine.cbChrgAltVolten.CheckState = ParameterArray_GC2111_R4(364, 0) 'Engine START TAB
            frmEngine.udChrgAltVoltThresh.Value = ParameterArray_GC2111_R4(365, 0) / ParameterArray_GC2111_R4(365, 5) 'Engine START TAB
            'EngineSpeedType
            'EngR/RefVoltCharAlm 
            frmEngine.cbEngineSpeed.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(366, 0), 175) 'Engine START TAB
            frmEngine.udTeeth.Value = ParameterArray_GC2111_R4(367, 0) / ParameterArray_GC2111_R4(367, 5) 'Engine START TAB
            frmEngine.chUSShut.CheckState = ParameterArray_GC2111_R4(368, 0) 'Engine START TAB
            frmEngine.udUSShutTh.Value = ParameterArray_GC2111_R4(369, 0) / ParameterArray_GC2111_R4(369, 5) 'Engine START TAB
            frmEngine.udUSShutDelay.Value = ParameterArray_GC2111_R4(370, 0) / ParameterArray_GC2111_R4(370, 5) 'Engine START TAB
            frmEngine.udOSShutTh.Value = ParameterArray_GC2111_R4(371, 0) / ParameterArray_GC2111_R4(371, 5) 'Engine START TAB
            frmEngine.udOSShutDelay.Value = ParameterArray_GC2111_R4(372, 0) / ParameterArray_GC2111_R4(372, 5) 'Engine START TAB
            frmEngine.udOvrSpdLmit2.Value = ParameterArray_GC2111_R4(373, 0) / ParameterArray_GC2111_R4(373, 5) 'Engine START TAB
            frmEngine.cbLowBatAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(374, 0), 159) 'Engine START TAB
            frmEngine.udLowBatTh.Value = ParameterArray_GC2111_R4(375, 0) / ParameterArray_GC2111_R4(375, 5) 'Engine START TAB
            frmEngine.udLowBatDelay.Value = ParameterArray_GC2111_R4(376, 0) / ParameterArray_GC2111_R4(376, 5) 'Engine START TAB
            frmEngine.cbHighBatAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(377, 0), 159) 'Engine START TAB
            frmEngine.udHighBatTh.Value = ParameterArray_GC2111_R4(378, 0) / ParameterArray_GC2111_R4(378, 5) 'Engine START TAB
            frmEngine.udHighBatDelay.Value = ParameterArray_GC2111_R4(379, 0) / ParameterArray_GC2111_R4(379, 5) 'Engine START TAB
            frmEngine.cbCAAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(380, 0), 159) 'Engine START TAB
            frmEngine.udCAFailTh.Value = ParameterArray_GC2111_R4(381, 0) / ParameterArray_GC2111_R4(381, 5) 'Engine START TAB
            frmEngine.udCADelay.Value = ParameterArray_GC2111_R4(382, 0) / ParameterArray_GC2111_R4(382, 5) 'Engine START TAB
            ' udPHTime and udPHTemp are taken as stored, without the column 5 divisor used by the
            ' rest of this tab.
            frmEngine.udPHTime.Value = ParameterArray_GC2111_R4(383, 0) 'Engine START TAB
            frmEngine.chPHTempEn.CheckState = ParameterArray_GC2111_R4(384, 0) 'Engine START TAB
            frmEngine.udPHTemp.Value = ParameterArray_GC2111_R4(385, 0) 'Engine START TAB
            frmEngine.chAmbienttemp.CheckState = ParameterArray_GC2111_R4(386, 0) 'Engine START TAB

            'Maintenance Tab
            'RB2#281, 282, 283#>

            'Gen Maintenance
            m = New DateTimeFormatInfo
            m.ShortDatePattern = "dd/MM/yyyy"
            m.DateSeparator = "/"
            ' Rows 389, 390 and 391 are joined as day/month/year to match the dd/MM/yyyy pattern
            ' above. Single-digit parts such as 9/3 still parse. A month above 12, or a day that
            ' doesn't exist in that month, makes the conversion below throw and the load returns
            ' False.
            strDate = ParameterArray_GC2111_R4(389, 0) & "/" & ParameterArray_GC2111_R4(390, 0) & "/" & ParameterArray_GC2111_R4(391, 0) 'NOTE: Dates are assumed to have come from the module in dd/mm/yy format : Dodgy assumption!

            frmMaintenance.cbMnanceAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R4(387, 0), 155)
            frmMaintenance.udMnanceHrsValue.Value = ParameterArray_GC2111_R4(388, 0) / ParameterArray_GC2111_R4(388, 5)

            ' This also throws if the parsed date lies outside the picker's MinDate to MaxDate.
            frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(strDate, m)

            'RB2 AUX INPUTS STRING (818-833)
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings(0).ToString.TrimEnd() 'See list of strings at #<
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings(1).ToString.TrimEnd() 'See list of strings at #<
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings(2).ToString.TrimEnd() 'See list of strings at #<
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings(3).ToString.TrimEnd() 'See list of strings at #<
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings(4).ToString.TrimEnd() 'See list of strings at #<
            DigitalInputs.tbDI2FName.Text = Aux_Inputs_Strings(5).ToString.TrimEnd() 'See list of strings at #<
            DigitalInputs.tbDI2GName.Text = Aux_Inputs_Strings(6).ToString.TrimEnd() 'See list of strings at #<
            DigitalInputs.tbDI2HName.Text = Aux_Inputs_Strings(7).ToString.TrimEnd() 'See list of strings at #<
            DigitalInputs.tbDI2IName.Text = Aux_Inputs_Strings(8).ToString.TrimEnd() 'See list of strings at #<

            ' Indexes 9 to 16 go to the sensor screen's input names in a fixed order, and that
            ' order must match how the strings were stored.
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings(9).ToString.TrimEnd() 'See list of strings at #<

            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings(10).ToString.TrimEnd() 'See list of strings at #<

            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings(11).ToString.TrimEnd() 'See list of strings at #<
            InputSensorCalib.tbDIMName.Text = Aux_Inputs_Strings(12).ToString.TrimEnd() 'See list of strings at #<
            InputSensorCalib.tbDINName.Text = Aux_Inputs_Strings(13).ToString.TrimEnd() 'See list of strings at #<
            InputSensorCalib.tbDIOName.Text = Aux_Inputs_Strings(14).ToString.TrimEnd() 'See list of strings at #<

            InputSensorCalib.tbS4DigitalInputName.Text = Aux_Inputs_Strings(15).ToString.TrimEnd() 'See list of strings at #<
            InputSensorCalib.tbS2AuxName.Text = Aux_Inputs_Strings(16).ToString.TrimEnd() 'Pick up S2 Aux name
            ' Overwrites the profile id set at the top of the load, so Aux_Inputs_Strings must
            ' hold at least 18 entries for the load to report success.
            frmModule.tbProfileId.Text = Aux_Inputs_Strings(17).ToString.TrimEnd()
        Catch
            Return False
        End Try
        Return True
    End Function

End Module
