Partial Module M_GC2111__R6
    ''' <summary>
    ''' Copies one saved configuration from ParameterArray_GC2111_R6 and Aux_Inputs_Strings into the
    ''' controls of every settings page. Column 0 of a row holds the stored value and column 5 holds
    ''' the divisor used for display. Returns True only when every assignment below completes. On
    ''' the first exception it stops and returns False, and the controls filled before that point
    ''' keep their new values.
    ''' </summary>
    Public Function InitialiseControlsFromFile_GC2111_R6() As Boolean

        ' Any failed assignment ends the whole load. Causes include a NumericUpDown value outside
        ' its Minimum..Maximum, a zero divisor in column 5, an invalid CheckState or index, a
        ' missing label string, or a date that cannot be parsed.
        Try

            'Module page

            'Module [0, 0]
            frmModule.cbPowerOnMode.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(1, 0), 193)
            ' The stored integer converts to a CheckState: 0 is unchecked, 1 is checked and 2 is
            ' indeterminate. Any other value throws and ends the load.
            frmModule.chPowerOnLampTest.CheckState = ParameterArray_GC2111_R6(2, 0)
            ' The deep sleep enable uses the same 0/1/2 CheckState mapping as the lamp test above.
            frmModule.chDeepSleepEn.CheckState = ParameterArray_GC2111_R6(3, 0)
            ' Assigning Value outside the control's Minimum..Maximum throws
            ' ArgumentOutOfRangeException, which makes the load return False.
            frmModule.udContrast.Value = ParameterArray_GC2111_R6(4, 0)

            ' Power save mode is a single CheckState row with no divisor.
            frmModule.chPowerSaveMode.CheckState = ParameterArray_GC2111_R6(5, 0)

            ' The second argument of GetStringFromInteger picks the string list the stored code is
            ' looked up in. The same list number is reused for fields of the same kind: 159 for
            ' actions, 55 for activation, 29 for input source, 166 for input polarity, and 153/154
            ' for fault actions.
            frmModule.cbCommMode.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(6, 0), 182)
            ' The slave address is written to Text rather than Value. Because of that, an
            ' out-of-range address does not throw here the way an assignment to Value does.
            frmModule.udMBSlave.Text = ParameterArray_GC2111_R6(7, 0).ToString
            ' The baud rate code is looked up in list 184, and the comm mode code above in list
            ' 182.
            frmModule.cbMBBaudrate.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(8, 0), 184)
            ' The parity code is looked up in list 198.
            frmModule.cbParityBit.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(9, 0), 198)
            frmModule.chCANJ1939.CheckState = ParameterArray_GC2111_R6(10, 0)

            'Module [1, 0]
            frmModule.cbAmberAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(11, 0), 159)

            ' Activation codes for all four lamp and fault groups come from list 55.
            frmModule.cbAmberActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(12, 0), 55)
            ' Delays in this block are shown raw, with no column 5 divisor.
            frmModule.udAmberDelay.Value = ParameterArray_GC2111_R6(13, 0)

            frmModule.cbRedAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(14, 0), 159)
            frmModule.cbRedActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(15, 0), 55)
            frmModule.udRedDelay.Value = ParameterArray_GC2111_R6(16, 0)

            frmModule.cbMalfunAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(17, 0), 159)
            frmModule.cbMalfunActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(NumberOfAuxiliaryStings, 0), 55)
            frmModule.udMalfunDelay.Value = ParameterArray_GC2111_R6(19, 0)

            frmModule.cbProAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(20, 0), 159)
            frmModule.cbProActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(21, 0), 55)
            frmModule.udProDelay.Value = ParameterArray_GC2111_R6(22, 0)

            'Module [1, 4]
            frmModule.chBtsEn.CheckState = ParameterArray_GC2111_R6(23, 0)
            ' Scaled values are value / divisor. A stored 4850 with a divisor of 100 shows as 48.5
            ' in the control. The result must still lie within the control's Minimum..Maximum.
            frmModule.udBtsTh.Value = ParameterArray_GC2111_R6(24, 0) / ParameterArray_GC2111_R6(24, 5)
            frmModule.udBtsDelay.Value = ParameterArray_GC2111_R6(25, 0)
            frmModule.udBtsDGDuratn.Value = ParameterArray_GC2111_R6(26, 0)


            'Module [2, 0]
            frmModule.cbCyclicDGMode.CheckState = ParameterArray_GC2111_R6(27, 0)
            ' The cyclic off and on durations are shown raw.
            frmModule.udCyclicDGModeOff.Value = ParameterArray_GC2111_R6(28, 0)
            frmModule.udCyclicDGModeOn.Value = ParameterArray_GC2111_R6(29, 0)

            'Module [2,3]
            frmModule.chNightModeEnable.CheckState = ParameterArray_GC2111_R6(30, 0)

            'Module[2,3,4]
            NightModeStartTime = ParameterArray_GC2111_R6(31, 0)
            ' The start time is packed as hours*100 + minutes. For example, 2230 \ 100 = 22 and
            ' 2230 Mod 100 = 30, which gives 22:30. The integer division "\" is needed here; "/"
            ' would give 22.3 hours.
            NightModeStartHour = NightModeStartTime \ 100
            NightModeStartMin = NightModeStartTime Mod 100
            ' Only the time of day matters, so today's date serves as the base. Minutes above 59
            ' carry into the next hour through AddMinutes: 1075 becomes 10 h plus 75 min, which is
            ' 11:15.
            frmModule.dpNIghtModeStartTime.Value = Today.AddHours(NightModeStartHour).AddMinutes(NightModeStartMin)

            'Module [3, 8]
            frmModule.udNIghtModeOffDuration.Value = ParameterArray_GC2111_R6(32, 0)


            'Digital Inputs page

            'Digital Inputs [0, 0]
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(33, 0), 29)
            ' Each digital input takes five consecutive rows: source, polarity, action, activation
            ' and delay. Input A starts at row 33, and each following input starts 5 rows later.
            DigitalInputs.cbDIAPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(34, 0), 166)
            DigitalInputs.cbDIAAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(35, 0), 159)
            DigitalInputs.cbDIAActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(36, 0), 55)
            DigitalInputs.udDIADelay.Value = ParameterArray_GC2111_R6(37, 0)

            'Digital Inputs [0, 4]
            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(38, 0), 29)
            DigitalInputs.cbDIBPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(39, 0), 166)
            DigitalInputs.cbDIBAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(40, 0), 159)
            DigitalInputs.cbDIBActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(41, 0), 55)
            DigitalInputs.udDIBDelay.Value = ParameterArray_GC2111_R6(42, 0)

            'Digital Inputs [0, 8]
            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(43, 0), 29)
            DigitalInputs.cbDICPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(44, 0), 166)
            DigitalInputs.cbDICAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(45, 0), 159)
            DigitalInputs.cbDICActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(46, 0), 55)
            DigitalInputs.udDICDelay.Value = ParameterArray_GC2111_R6(47, 0)

            'Digital Inputs [1, 0]
            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(48, 0), 29)
            DigitalInputs.cbDIDPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(49, 0), 166)
            DigitalInputs.cbDIDAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(50, 0), 159)
            DigitalInputs.cbDIDActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(51, 0), 55)
            DigitalInputs.udDIDDelay.Value = ParameterArray_GC2111_R6(52, 0)

            'Digital Inputs [1, 4]
            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(53, 0), 29)
            DigitalInputs.cbDIEPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(54, 0), 166)
            DigitalInputs.cbDIEAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(55, 0), 159)
            DigitalInputs.cbDIEActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(56, 0), 55)
            DigitalInputs.udDIEDelay.Value = ParameterArray_GC2111_R6(57, 0)

            'Digital Inputs [1, 8]
            DigitalInputs.cbDI2FSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(58, 0), 29)
            DigitalInputs.cbDI2FPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(59, 0), 166)
            DigitalInputs.cbDI2FAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(60, 0), 159)
            DigitalInputs.cbDI2FActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(61, 0), 55)
            DigitalInputs.udDI2FDelay.Value = ParameterArray_GC2111_R6(62, 0)

            'Digital Inputs [2, 0]
            DigitalInputs.cbDI2GSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(63, 0), 29)
            DigitalInputs.cbDI2GPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(64, 0), 166)
            DigitalInputs.cbDI2GAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(65, 0), 159)
            DigitalInputs.cbDI2GActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(66, 0), 55)
            DigitalInputs.udDI2GDelay.Value = ParameterArray_GC2111_R6(67, 0)

            'Digital Inputs [2, 4]
            DigitalInputs.cbDI2HSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(68, 0), 29)
            DigitalInputs.cbDI2HPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(69, 0), 166)
            DigitalInputs.cbDI2HAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(70, 0), 159)
            DigitalInputs.cbDI2HActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(71, 0), 55)
            DigitalInputs.udDI2HDelay.Value = ParameterArray_GC2111_R6(72, 0)

            'Digital Inputs [2, 8]
            DigitalInputs.cbDI2ISource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(73, 0), 29)
            DigitalInputs.cbDI2IPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(74, 0), 166)
            DigitalInputs.cbDI2IAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(75, 0), 159)
            DigitalInputs.cbDI2IActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(76, 0), 55)
            DigitalInputs.udDI2IDelay.Value = ParameterArray_GC2111_R6(77, 0)

            'Inputs and sensors calibration page

            'Inputs and sensors calibration [0, 0]
            InputSensorCalib.cbAnalogLOPResSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(78, 0), 66)
            ' The resistive LOP input follows the same five-row
            ' source/polarity/action/activation/delay layout as the digital inputs, here in rows
            ' 79-83.
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(79, 0), 29)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(80, 0), 166)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(81, 0), 159)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(82, 0), 55)
            InputSensorCalib.udLOPResistiveDIDelay.Value = ParameterArray_GC2111_R6(83, 0)

            'Inputs and sensors calibration [0, 4]
            InputSensorCalib.chLOPShutDownEnable.CheckState = ParameterArray_GC2111_R6(84, 0)
            'Nota : This parameter Min/Max was x100 in FW .
            InputSensorCalib.udLOPShutDownThreshold.Value = ParameterArray_GC2111_R6(85, 0) / ParameterArray_GC2111_R6(85, 5)

            'Inputs and sensors calibration [0, 8];  [0,9]
            InputSensorCalib.chLOPLevelWarningEnable.CheckState = ParameterArray_GC2111_R6(86, 0)
            'Nota : This parameter Min/Max was x100 in FW .
            InputSensorCalib.udLOPWarningThreshold.Value = ParameterArray_GC2111_R6(87, 0) / ParameterArray_GC2111_R6(87, 5)

            ' Circuit fault actions here are looked up in list 153, not in the general action list
            ' 159.
            InputSensorCalib.cbLOPResCircuitFaultAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(88, 0), 153)

            'Inputs and sensors calibration [3, 8]
            InputSensorCalib.cbAnalogFLSSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(109, 0), 67)

            'Inputs and sensors calibration[4, 0]
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(110, 0), 29)
            InputSensorCalib.cbDIHPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(111, 0), 166)
            InputSensorCalib.cbDIHAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(112, 0), 159)
            InputSensorCalib.cbDIHActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(113, 0), 55)
            InputSensorCalib.udDIHDelay.Value = ParameterArray_GC2111_R6(114, 0)
            'Inputs and sensors calibration[4, 4]
            InputSensorCalib.chFlsShutdownEnable.CheckState = ParameterArray_GC2111_R6(115, 0)
            'Nota : This parameter Min/Max was x100 in FW .
            InputSensorCalib.udFuelShutThresh.Value = ParameterArray_GC2111_R6(116, 0) / ParameterArray_GC2111_R6(116, 5)
            InputSensorCalib.chFlsWarningEnable.CheckState = ParameterArray_GC2111_R6(117, 0)
            'Nota : This parameter Min/Max was x100 in FW .
            InputSensorCalib.udFuelNotThresh.Value = ParameterArray_GC2111_R6(118, 0) / ParameterArray_GC2111_R6(118, 5)
            'Nota : This parameter Min/Max was x100 in FW .
            InputSensorCalib.udFuelCap.Value = ParameterArray_GC2111_R6(119, 0) / ParameterArray_GC2111_R6(119, 5)
            InputSensorCalib.chFuelTheftAlarm.CheckState = ParameterArray_GC2111_R6(120, 0)
            'Nota : This parameter Min/Max was x100 in FW .
            InputSensorCalib.udFuelTheftTh.Value = ParameterArray_GC2111_R6(121, 0) / ParameterArray_GC2111_R6(121, 5)
            'Nota : This parameter Min/Max was x100 in FW .
            InputSensorCalib.udFuelConsumptn.Value = ParameterArray_GC2111_R6(122, 0) / ParameterArray_GC2111_R6(122, 5)

            'Inputs and sensors calibration[9, 0]
            InputSensorCalib.cbAnalogHwtSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(144, 0), 69)
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(145, 0), 29)
            InputSensorCalib.cbEngineTempDIPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(146, 0), 166)
            InputSensorCalib.cbEngineTempDIAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(147, 0), 159)
            InputSensorCalib.cbEngineTempDIActivation.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(148, 0), 55)
            InputSensorCalib.udEngineTempDIDelay.Value = ParameterArray_GC2111_R6(149, 0)
            'Inputs and sensors calibration[9, 4]
            InputSensorCalib.cbTempAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(150, 0), 153)
            'Parameter Min and Max multiplied x 10 of HWT Temperature adjustment in FW
            InputSensorCalib.udTempThres.Value = ParameterArray_GC2111_R6(151, 0) / ParameterArray_GC2111_R6(151, 5)

            'Inputs and sensors calibration[9, 8]; [9, 9]
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState = ParameterArray_GC2111_R6(152, 0)

            'Inputs and sensors calibration[12, 0]
            InputSensorCalib.cbS1SensorSelection.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(173, 0), 75)
            InputSensorCalib.cbDIMSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(174, 0), 29)
            InputSensorCalib.cbDIMPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(175, 0), 166)
            InputSensorCalib.cbDIMAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(176, 0), 159)
            InputSensorCalib.cbDIMActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(177, 0), 55)
            InputSensorCalib.udDIMDelay.Value = ParameterArray_GC2111_R6(178, 0)
            'Inputs and sensors calibration[12, 4]
            'Nota : This parameter Min/Max was x100 in FW .
            InputSensorCalib.udS1ShelterHighThreshold.Value = ParameterArray_GC2111_R6(179, 0) / ParameterArray_GC2111_R6(179, 5)
            'Nota : This parameter Min/Max was x100 in FW .
            InputSensorCalib.udS1ShelterLowThreshold.Value = ParameterArray_GC2111_R6(180, 0) / ParameterArray_GC2111_R6(180, 5)
            'Nota : This parameter Min/Max was x10 in FW .
            InputSensorCalib.udS1ShelterMonitoringDelay.Value = ParameterArray_GC2111_R6(181, 0) / ParameterArray_GC2111_R6(181, 5)
            'Nota : This parameter Min/Max was x10 in FW .
            InputSensorCalib.udS1ShelterDGRunDuration.Value = ParameterArray_GC2111_R6(182, 0) / ParameterArray_GC2111_R6(182, 5)

            InputSensorCalib.chS1ShelterNotification.CheckState = ParameterArray_GC2111_R6(183, 0)

            'Inputs and sensors calibration[13, 0]
            InputSensorCalib.cbS2SensorSelection.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(204, 0), 63)
            InputSensorCalib.cbDINSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(205, 0), 29)
            InputSensorCalib.cbDINPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(206, 0), 166)
            InputSensorCalib.cbDINAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(207, 0), 159)
            InputSensorCalib.cbDINActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(208, 0), 55)
            InputSensorCalib.udDINDelay.Value = ParameterArray_GC2111_R6(209, 0)
            'Inputs and sensors calibration[13, 4]
            InputSensorCalib.cbS2Action.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(210, 0), 154)
            'Nota : This parameter Min/Max was not x100 in FW .
            'The relation threshold/100 isusefull and fine to get the unit value
            InputSensorCalib.udS2Threshold.Value = ParameterArray_GC2111_R6(211, 0) / ParameterArray_GC2111_R6(211, 5)

            ' The threshold type code comes from its own list, 203.
            InputSensorCalib.cbS2ThresholdType.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(212, 0), 203)
            'Inputs and sensors calibration[13, 8]; [13, 9]
            InputSensorCalib.chS2CktAlarm.CheckState = ParameterArray_GC2111_R6(213, 0)

            'Inputs and sensors calibration[16, 0]
            InputSensorCalib.cbLOPCurrSelectn.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(234, 0), 83)
            InputSensorCalib.cbDIOSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(235, 0), 29)
            InputSensorCalib.cbDIOPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(236, 0), 166)
            InputSensorCalib.cbDIOAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(237, 0), 159)
            InputSensorCalib.cbDIOActivation.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(238, 0), 55)
            InputSensorCalib.udDIODelay.Value = ParameterArray_GC2111_R6(239, 0)
            'Inputs and sensors calibration[16, 4]
            InputSensorCalib.chLOPCurShtEn.CheckState = ParameterArray_GC2111_R6(240, 0)
            'The following field  have decimal part for analog input sensors. Therefore:
            'choosed solution For good display on GUI value /values are divided by 100 in display and UploadMin and UploadMax are multiplied by a factor 100.
            InputSensorCalib.udLOPCurShtThresh.Value = ParameterArray_GC2111_R6(241, 0) / ParameterArray_GC2111_R6(241, 5)
            'Inputs and sensors calibration[16, 8]; [16, 9]
            InputSensorCalib.chLOPCurWarnEn.CheckState = ParameterArray_GC2111_R6(242, 0)
            'The following field  have decimal part for analog input sensors. Therefore:
            'choosed solution For good display on GUI value /values are divided by 100 in display and UploadMin and UploadMax are multiplied by a factor 100.
            InputSensorCalib.udLOPCurWarnThresh.Value = ParameterArray_GC2111_R6(243, 0) / ParameterArray_GC2111_R6(243, 5)

            ' This step depends on cbLOPCurrSelectn, which is set a few lines above, so it must
            ' stay after that line. When the 4-20mA sensor is selected, the fault action code is
            ' looked up in list 161; otherwise it uses list 153. The match ignores case. If no
            ' item was selected, SelectedItem is Nothing, the call throws, and the load returns
            ' False.
            If InputSensorCalib.cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("LOP 4-20mA Sensor".ToLower) Then
                InputSensorCalib.cbS3CircuitFaultAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(244, 0), 161)

            Else
                InputSensorCalib.cbS3CircuitFaultAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(244, 0), 153)
            End If

            'Inputs and sensors calibration[17,0]
            InputSensorCalib.cbS4SensorSelection.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(265, 0), 82)
            InputSensorCalib.cbS4DigitalInputSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(266, 0), 29)
            InputSensorCalib.cbS4DigitalInputPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(267, 0), 166)
            InputSensorCalib.cbS4DigitalInputAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(268, 0), 159)
            InputSensorCalib.cbS4DigitalInputActivation.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(269, 0), 55)
            InputSensorCalib.udS4DigitalInputDelay.Value = ParameterArray_GC2111_R6(270, 0)

            'Inputs and sensors calibration[17,4]
            InputSensorCalib.chS4FuelVoltShut.CheckState = ParameterArray_GC2111_R6(271, 0)
            ' The S4 thresholds are scaled by their own column 5 divisors, just like the other
            ' analog thresholds.
            InputSensorCalib.udS4FuelVoltShutThre.Value = ParameterArray_GC2111_R6(272, 0) / ParameterArray_GC2111_R6(272, 5)
            InputSensorCalib.chS4FuelVoltNoti.CheckState = ParameterArray_GC2111_R6(273, 0)
            InputSensorCalib.udS4FuelVoltNotiThre.Value = ParameterArray_GC2111_R6(274, 0) / ParameterArray_GC2111_R6(274, 5)
            InputSensorCalib.chS4FuelVoltWar.CheckState = ParameterArray_GC2111_R6(275, 0)
            InputSensorCalib.udS4FuelVoltWarThre.Value = ParameterArray_GC2111_R6(276, 0) / ParameterArray_GC2111_R6(276, 5)
            'Nota : This parameter Min/Max was x100 in FW .
            InputSensorCalib.udS4FuelVoltConsum.Value = ParameterArray_GC2111_R6(277, 0) / ParameterArray_GC2111_R6(277, 5)

            'Inputs and sensors calibration[18,0]
            'In this area below, S4_Sensor_Low_Voltage, S4_Sensor_High_Voltage, S4_Tank_Type, S4_Tank_Width, S4_Tank_Length, S4_Tank_Height and S4_Tank_Length2
            'and S4_Tank_Height2 , since these parameter have decimal part but are not multiplied by 100 following Analog Calibration sensor format.
            'Therefore:
            'choosed solution For good display on GUI value /values are divided by 100 in display and UploadMin and UploadMax are multiplied by a factor 100.

            InputSensorCalib.udS4_SenLowVolt.Value = ParameterArray_GC2111_R6(279, 0) / ParameterArray_GC2111_R6(279, 5)
            ' The voltage limits and tank dimensions below are each divided by their column 5
            ' divisor before display.
            InputSensorCalib.udS4_SenHighVolt.Value = ParameterArray_GC2111_R6(280, 0) / ParameterArray_GC2111_R6(280, 5)
            'S4 Tank type and dimension data
            InputSensorCalib.chS4_TankTyp.CheckState = ParameterArray_GC2111_R6(281, 0)

            ' The tank type at row 281 is a check box, so it is not scaled. Only the dimensions in
            ' rows 282-286 are divided.
            InputSensorCalib.udS4_TankWidth.Value = ParameterArray_GC2111_R6(282, 0) / ParameterArray_GC2111_R6(282, 5)
            InputSensorCalib.udS4_TankLen1.Value = ParameterArray_GC2111_R6(283, 0) / ParameterArray_GC2111_R6(283, 5)
            InputSensorCalib.udS4_TankHeight1.Value = ParameterArray_GC2111_R6(284, 0) / ParameterArray_GC2111_R6(284, 5)
            InputSensorCalib.udS4_TankLen2.Value = ParameterArray_GC2111_R6(285, 0) / ParameterArray_GC2111_R6(285, 5)
            InputSensorCalib.udS4_TankHeight2.Value = ParameterArray_GC2111_R6(286, 0) / ParameterArray_GC2111_R6(286, 5)

            '10 couples x,y are sent to GENConfig
            Dim i As Integer
            ' The six calibration curves each have ten (x, y) points stored in consecutive rows, x
            ' first and then y. Point i sits at base + 2*i and base + 2*i + 1. For example, LOP
            ' point 3 is in rows 95 and 96. The curves use rows 89-108 (LOP), 124-143 (FLS),
            ' 153-172 (ET), 184-203 (S1), 214-233 (S2) and 245-264 (LOP current). These blocks
            ' fill the gaps between the single-value rows read above, so moving a base value
            ' shifts every point of that curve.
            For i = 0 To 9
                'i represents index starting from 0 to N-1.
                InputSensorCalib.tbLOPx(i).Text = ParameterArray_GC2111_R6(89 + (i * 2), 0).ToString

                'Parameter Min and Max multiplied x 100 of LOP Resistive Setup table  in FW

                InputSensorCalib.tbLOPy(i).Text = (ParameterArray_GC2111_R6(90 + (i * 2), 0) / ParameterArray_GC2111_R6(90 + (i * 2), 5)).ToString

                ' Curve x values are shown raw. The .ToString of a divided y value uses the
                ' current culture, so a comma culture shows 0.5 as "0,5" in the text box.
                InputSensorCalib.tbETx(i).Text = ParameterArray_GC2111_R6(153 + (i * 2), 0).ToString
                'Parameter Min and Max multiplied x 100 of ET  table  in FW
                InputSensorCalib.tbETy(i).Text = ((ParameterArray_GC2111_R6(154 + (i * 2), 0) - 273)).ToString

                InputSensorCalib.tbFLSx(i).Text = ParameterArray_GC2111_R6(124 + (i * 2), 0).ToString

                InputSensorCalib.tbFLSy(i).Text = (ParameterArray_GC2111_R6(125 + (i * 2), 0) / ParameterArray_GC2111_R6(125 + (i * 2), 5)).ToString

                InputSensorCalib.tbS1x(i).Text = ParameterArray_GC2111_R6(184 + (i * 2), 0).ToString

                'Parameter Min and Max (S1 Temp curve Setup) multiplied x 100 of Temperature table  in FW
                InputSensorCalib.tbS1y(i).Text = ((ParameterArray_GC2111_R6(185 + (i * 2), 0) - 273)).ToString

                InputSensorCalib.tbS2x(i).Text = ParameterArray_GC2111_R6(214 + (i * 2), 0).ToString
                InputSensorCalib.tbS2y(i).Text = (ParameterArray_GC2111_R6(215 + (i * 2), 0) / ParameterArray_GC2111_R6(215 + (i * 2), 5)).ToString
                ' Unlike the other curves, both x and y of the LOP current curve are divided by
                ' their column 5 divisor.
                InputSensorCalib.tbLOPCurrx(i).Text = (ParameterArray_GC2111_R6(245 + (i * 2), 0) / ParameterArray_GC2111_R6(245 + (i * 2), 5)).ToString
                InputSensorCalib.tbLOPCurry(i).Text = (ParameterArray_GC2111_R6(246 + (i * 2), 0) / ParameterArray_GC2111_R6(246 + (i * 2), 5)).ToString
            Next

            'Outputs page

            'Outputs [0, 0] ; [8, 4]
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(287, 0), 125)
            ' Each output takes two consecutive rows, source then polarity. Output A uses rows 287
            ' and 288, and output G uses rows 299 and 300. Output polarity is looked up in list
            ' 167, not in list 166, which the inputs use.
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(289, 0), 125)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(291, 0), 125)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(293, 0), 125)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(295, 0), 125)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(297, 0), 125)
            frmOutputs.cbDOGSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(299, 0), 125)

            frmOutputs.cbDOAPol.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(288, 0), 167)
            frmOutputs.cbDOBPol.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(290, 0), 167)
            frmOutputs.cbDOCPol.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(292, 0), 167)
            frmOutputs.cbDODPol.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(294, 0), 167)
            frmOutputs.cbDOEPol.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(296, 0), 167)
            frmOutputs.cbDOFPol.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(298, 0), 167)
            frmOutputs.cbDOGPol.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(300, 0), 167)

            'Timers page

            'Timers [0, 0],[0, 4],[0, 8]
            frmTimers.udCrankTime.Value = ParameterArray_GC2111_R6(301, 0) / ParameterArray_GC2111_R6(301, 5)
            frmTimers.udCrankRest.Value = ParameterArray_GC2111_R6(302, 0) / ParameterArray_GC2111_R6(302, 5)
            frmTimers.udManStartDelay.Value = ParameterArray_GC2111_R6(303, 0) / ParameterArray_GC2111_R6(303, 5)

            'Timers [1, 0],[1, 4],[1, 8]
            frmTimers.udAutoStartDelay.Value = ParameterArray_GC2111_R6(304, 0) / ParameterArray_GC2111_R6(304, 5)
            frmTimers.udMonOn.Value = ParameterArray_GC2111_R6(305, 0) / ParameterArray_GC2111_R6(305, 5)
            frmTimers.udMainsTrans.Value = ParameterArray_GC2111_R6(306, 0) / ParameterArray_GC2111_R6(306, 5)

            'Timers [2, 0],[2, 4],[2, 8]
            frmTimers.udGenTrans.Value = ParameterArray_GC2111_R6(307, 0) / ParameterArray_GC2111_R6(307, 5)
            frmTimers.udWarmUpDelay.Value = ParameterArray_GC2111_R6(308, 0) / ParameterArray_GC2111_R6(308, 5)
            frmTimers.udReturnDelay.Value = ParameterArray_GC2111_R6(309, 0) / ParameterArray_GC2111_R6(309, 5)
            frmTimers.udCoolTime.Value = ParameterArray_GC2111_R6(310, 0) / ParameterArray_GC2111_R6(310, 5)
            ' udStopSol reads row 312 and udFailStop reads row 311, so these two lines are out of
            ' row order. Keep each control paired with its own row if the lines are moved.
            frmTimers.udStopSol.Value = ParameterArray_GC2111_R6(312, 0) / ParameterArray_GC2111_R6(312, 5)
            frmTimers.udFailStop.Value = ParameterArray_GC2111_R6(311, 0) / ParameterArray_GC2111_R6(311, 5)

            'Timers [3, 0],[3, 4],[3, 8]
            frmTimers.udTransTime.Value = ParameterArray_GC2111_R6(313, 0) / ParameterArray_GC2111_R6(313, 5)
            frmTimers.udPowerSave.Value = ParameterArray_GC2111_R6(314, 0) / ParameterArray_GC2111_R6(314, 5)
            frmTimers.udPageDisplay.Value = ParameterArray_GC2111_R6(315, 0) / ParameterArray_GC2111_R6(315, 5)


            'Timers [4, 0],[4, 4],[4, 8]
            frmTimers.udDeepSleep.Value = ParameterArray_GC2111_R6(316, 0) / ParameterArray_GC2111_R6(316, 5)
            frmTimers.udAudAlarm.Value = ParameterArray_GC2111_R6(317, 0) / ParameterArray_GC2111_R6(317, 5)
            frmTimers.udTestMode.Value = ParameterArray_GC2111_R6(318, 0) / ParameterArray_GC2111_R6(318, 5)
            'Generator page

            'Generator[0, 0]
            frmGenerator.rbAltFitYes.Checked = Convert.ToBoolean(ParameterArray_GC2111_R6(319, 0))
            frmGenerator.rbAltFitNo.Checked = Not Convert.ToBoolean(ParameterArray_GC2111_R6(319, 0))

            'Generator[0, 1]
            frmGenerator.cbPoles.SelectedIndex = ParameterArray_GC2111_R6(320, 0)

            'Generator[0, 8]
            frmGenerator.cbACSys.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(321, 0), 194)

            'Generator[1, 0]
            frmGenerator.udLoadVolt.Value = ParameterArray_GC2111_R6(322, 0) / ParameterArray_GC2111_R6(322, 5)
            ' The load frequency is scaled by the row 323 divisor.
            frmGenerator.udLoadFreq.Value = ParameterArray_GC2111_R6(323, 0) / ParameterArray_GC2111_R6(323, 5)
            frmGenerator.chAltPhRevDetection.CheckState = ParameterArray_GC2111_R6(324, 0)
            frmGenerator.cbDGPhaseRotAct.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(325, 0), 154)

            'Generator[1, 8]
            frmGenerator.cbLMAutoLoadTfr.CheckState = ParameterArray_GC2111_R6(326, 0)

            'Generator[2, 0]
            frmGenerator.chAltWaveDetection.CheckState = ParameterArray_GC2111_R6(327, 0)

            'Generator[2, 1]
            frmGenerator.chUVShut.CheckState = ParameterArray_GC2111_R6(328, 0)
            frmGenerator.udUVShutTh.Value = ParameterArray_GC2111_R6(329, 0) / ParameterArray_GC2111_R6(329, 5)

            ' Rows for this block are read in page order, not row order. Undervoltage shutdown
            ' uses 328-329, undervoltage warning 330-331, overvoltage shutdown 332-333 and
            ' overvoltage warning 334-335. Frequency follows the same pattern in rows 336-343.
            frmGenerator.chOVShut.CheckState = ParameterArray_GC2111_R6(332, 0)
            frmGenerator.udOVShutTh.Value = ParameterArray_GC2111_R6(333, 0) / ParameterArray_GC2111_R6(333, 5)

            'Generator[2, 4]
            frmGenerator.chUVWar.CheckState = ParameterArray_GC2111_R6(330, 0)
            frmGenerator.udUVWarTh.Value = ParameterArray_GC2111_R6(331, 0) / ParameterArray_GC2111_R6(331, 5)

            frmGenerator.chOVWar.CheckState = ParameterArray_GC2111_R6(334, 0)
            frmGenerator.udOVWarTh.Value = ParameterArray_GC2111_R6(335, 0) / ParameterArray_GC2111_R6(335, 5)
            'Generator[3, 0]
            frmGenerator.chUFShut.CheckState = ParameterArray_GC2111_R6(336, 0)
            frmGenerator.udUFShutTh.Value = ParameterArray_GC2111_R6(337, 0) / ParameterArray_GC2111_R6(337, 5)

            'Generator[3, 4]
            frmGenerator.chOFShut.CheckState = ParameterArray_GC2111_R6(340, 0)
            frmGenerator.udOFShutTh.Value = ParameterArray_GC2111_R6(341, 0) / ParameterArray_GC2111_R6(341, 5)

            'Generator[3, 8]
            frmGenerator.chUFWar.CheckState = ParameterArray_GC2111_R6(338, 0)
            frmGenerator.udUFWarTh.Value = ParameterArray_GC2111_R6(339, 0) / ParameterArray_GC2111_R6(339, 5)

            'Generator[3, 9]
            frmGenerator.chOFWar.CheckState = ParameterArray_GC2111_R6(342, 0)
            frmGenerator.udOFWarTh.Value = ParameterArray_GC2111_R6(343, 0) / ParameterArray_GC2111_R6(343, 5)

            'Generator[4, 0]
            frmGenerator.udCTPri.Value = ParameterArray_GC2111_R6(344, 0) / ParameterArray_GC2111_R6(344, 5)

            'Generator[4, 4]
            frmGenerator.cbOCAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(345, 0), 154)
            'Gen config apply factor on threshold before upload
            frmGenerator.udOCTh.Value = ParameterArray_GC2111_R6(346, 0) / ParameterArray_GC2111_R6(346, 5)

            'Generator[4, 8] and Generator[4, 9]
            frmGenerator.udOCDelay.Value = ParameterArray_GC2111_R6(347, 0) / ParameterArray_GC2111_R6(347, 5)
            'Generator page  A
            frmGenerator.udCTCalibFac.Value = ParameterArray_GC2111_R6(348, 0) / ParameterArray_GC2111_R6(348, 5)

            ' The CT location code is looked up in list 169.
            frmGenerator.cbCTLocation.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(349, 0), 169)

            frmGenerator.chFanCurrMonEnable.CheckState = ParameterArray_GC2111_R6(350, 0)
            frmGenerator.udFanCtRatio.Value = ParameterArray_GC2111_R6(351, 0) / ParameterArray_GC2111_R6(351, 5)
            ' In the fan rows, each threshold comes before its action. High uses threshold 352 and
            ' action 353; low uses threshold 354 and action 355.
            frmGenerator.cbFanHighAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(353, 0), 159)

            frmGenerator.udFanHighThreshold.Value = ParameterArray_GC2111_R6(352, 0) / ParameterArray_GC2111_R6(352, 5)
            frmGenerator.cbFanLowAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(355, 0), 159)
            'Applying correction factor and correcting unit before uploading to GENConfig
            frmGenerator.udFanLowThreshold.Value = ParameterArray_GC2111_R6(354, 0) / ParameterArray_GC2111_R6(354, 5)

            frmGenerator.udFanCurrDelay.Value = ParameterArray_GC2111_R6(356, 0) / ParameterArray_GC2111_R6(356, 5)

            frmGenerator.udGenRate.Value = ParameterArray_GC2111_R6(357, 0) / ParameterArray_GC2111_R6(357, 5)

            frmGenerator.udFullLoadCurr.Value = ParameterArray_GC2111_R6(358, 0) / ParameterArray_GC2111_R6(358, 5)

            'Paramerter Min and Max multiplied by factor 100
            frmGenerator.cbOLAction1.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(359, 0), 154)
            frmGenerator.udLoadMonTh1.Value = ParameterArray_GC2111_R6(360, 0) / ParameterArray_GC2111_R6(360, 5)

            'Paramerter Min and Max multiplied by factor 10
            frmGenerator.udOLDelay1.Value = ParameterArray_GC2111_R6(361, 0) / ParameterArray_GC2111_R6(361, 5)

            'Gen GUI : Load Unbalance
            'Paramerter Action
            frmGenerator.cbLoadUnbalAction11.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(362, 0), 154)
            'Parameter Min and Max multiplied x 100 in FW
            frmGenerator.udLoadUnbalTh11.Value = ParameterArray_GC2111_R6(363, 0) / ParameterArray_GC2111_R6(363, 5)
            'Paramerter Min and Max multiplied x 10 fFW
            frmGenerator.udLoadUnbalDelay11.Value = ParameterArray_GC2111_R6(364, 0) / ParameterArray_GC2111_R6(364, 5)
            'Parameter Min and Max multiplied x 100 in FW
            frmGenerator.udUnbalLoadActThresh11.Value = ParameterArray_GC2111_R6(365, 0) / ParameterArray_GC2111_R6(365, 5)

            'Mains page

            'Mains[0, 0]
            frmMains.chMainsMonEn.CheckState = ParameterArray_GC2111_R6(366, 0)

            'Mains[0, 1]
            frmMains.cbMainsSys11.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(367, 0), 194)

            'Mains[0, 8]
            frmMains.cbMainsPhRevDetection.CheckState = ParameterArray_GC2111_R6(368, 0)
            ' Mains phase rotation action codes come from list 156, while generator actions use
            ' list 154.
            frmMains.cbMainsPhaseRotAct.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(369, 0), 156)

            'Mains[1, 0]
            frmMains.chMainsPartialHealthyDetect.CheckState = ParameterArray_GC2111_R6(370, 0)

            'Mains[1, 8]
            frmMains.chUVEnable.CheckState = ParameterArray_GC2111_R6(371, 0)
            'Paramerter Min and Max multiplied x 100
            frmMains.udUVTrip.Value = ParameterArray_GC2111_R6(372, 0) / ParameterArray_GC2111_R6(372, 5)
            frmMains.udUVReturn.Value = ParameterArray_GC2111_R6(373, 0) / ParameterArray_GC2111_R6(373, 5)

            'Mains[2, 0]
            frmMains.chOVEnable.CheckState = ParameterArray_GC2111_R6(374, 0)
            'Paramerter Min and Max multiplied x 100 in FW
            frmMains.udOVTrip.Value = ParameterArray_GC2111_R6(375, 0) / ParameterArray_GC2111_R6(375, 5)
            frmMains.udOVReturn.Value = ParameterArray_GC2111_R6(376, 0) / ParameterArray_GC2111_R6(376, 5)

            'Mains[2, 8]
            frmMains.chUFEnable.CheckState = ParameterArray_GC2111_R6(377, 0)
            'Paramerter Min and Max multiplied x 100 in FW
            frmMains.udUFTrip.Value = ParameterArray_GC2111_R6(378, 0) / ParameterArray_GC2111_R6(378, 5)
            frmMains.udUFReturn.Value = ParameterArray_GC2111_R6(379, 0) / ParameterArray_GC2111_R6(379, 5)

            'Mains[3, 0]
            frmMains.chOFEnable.CheckState = ParameterArray_GC2111_R6(380, 0)
            'Paramerter Min and Max multiplied x 100 in FW
            frmMains.udOFTrip.Value = ParameterArray_GC2111_R6(381, 0) / ParameterArray_GC2111_R6(381, 5)
            frmMains.udOFReturn.Value = ParameterArray_GC2111_R6(382, 0) / ParameterArray_GC2111_R6(382, 5)

            'Engine page
            'Paramerter Min and Max multiplied x 10 in FW
            'Engine [0, 0]
            frmEngine.udStartAttempts.Value = ParameterArray_GC2111_R6(383, 0) / ParameterArray_GC2111_R6(383, 5)

            'Engine [0, 1]
            frmEngine.chDisOil.CheckState = ParameterArray_GC2111_R6(384, 0)
            ' The disconnect oil threshold is scaled by the row 385 divisor.
            frmEngine.udDisOilTh.Value = ParameterArray_GC2111_R6(385, 0) / ParameterArray_GC2111_R6(385, 5)

            'Engine [0, 8]
            frmEngine.chPresMonStartSwitch.CheckState = ParameterArray_GC2111_R6(386, 0)
            frmEngine.chPresMonStartSensor.CheckState = ParameterArray_GC2111_R6(387, 0)

            'Engine [1, 0]
            frmEngine.chDisOilSwitch.CheckState = ParameterArray_GC2111_R6(388, 0)
            'Paramerter Min and Max multiplied x 10 in FW
            frmEngine.udPresTranTime.Value = ParameterArray_GC2111_R6(389, 0) / ParameterArray_GC2111_R6(389, 5)
            frmEngine.udDisFreq.Value = ParameterArray_GC2111_R6(390, 0) / ParameterArray_GC2111_R6(390, 5)
            frmEngine.udDisSpeed.Value = ParameterArray_GC2111_R6(391, 0) / ParameterArray_GC2111_R6(391, 5)

            'Engine [1, 8]
            frmEngine.cbChrgAltVolten.CheckState = ParameterArray_GC2111_R6(392, 0)
            'Paramerter Min and Max multiplied x 10 in FW
            frmEngine.udChrgAltVoltThresh.Value = ParameterArray_GC2111_R6(393, 0) / ParameterArray_GC2111_R6(393, 5)
            ' The engine speed source code is looked up in list 176.
            frmEngine.cbEngineSpeed.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(394, 0), 176)

            'Engine [2, 0]
            'Paramerter Min and Max multiplied by 10 in FW
            frmEngine.udTeeth.Value = ParameterArray_GC2111_R6(395, 0) / ParameterArray_GC2111_R6(395, 5)

            'Engine [2, 4]
            frmEngine.chUSShut.CheckState = ParameterArray_GC2111_R6(396, 0)
            frmEngine.udUSShutTh.Value = ParameterArray_GC2111_R6(397, 0) / ParameterArray_GC2111_R6(397, 5)
            'Paramerter Min and Max multiplied by 10 in FW

            frmEngine.udUSShutDelay.Value = ParameterArray_GC2111_R6(398, 0) / ParameterArray_GC2111_R6(398, 5)

            'Engine [2, 8]
            frmEngine.udOSShutTh.Value = ParameterArray_GC2111_R6(399, 0) / ParameterArray_GC2111_R6(399, 5)
            'Paramerter Min and Max multiplied by 10 in FW
            frmEngine.udOSShutDelay.Value = ParameterArray_GC2111_R6(400, 0) / ParameterArray_GC2111_R6(400, 5)

            'Engine [3, 0]
            'Paramerter Min and Max multiplied by 10 in FW
            frmEngine.udOvrSpdLmit2.Value = ParameterArray_GC2111_R6(401, 0) / ParameterArray_GC2111_R6(401, 5)

            'Engine [3, 8]
            frmEngine.cbLowBatAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(402, 0), 159)
            'Paramerter Min  Max possibly not multiplied by 10 in FW
            frmEngine.udLowBatTh.Value = ParameterArray_GC2111_R6(403, 0) / ParameterArray_GC2111_R6(403, 5)

            'Paramerter Min  Max multiplied by 10 in FW
            frmEngine.udLowBatDelay.Value = ParameterArray_GC2111_R6(404, 0) / ParameterArray_GC2111_R6(404, 5)

            'Engine [4, 0]
            frmEngine.cbHighBatAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(405, 0), 159)

            'Paramerter Min  Max possibly not multiplied by 10 in FW
            frmEngine.udHighBatTh.Value = ParameterArray_GC2111_R6(406, 0) / ParameterArray_GC2111_R6(406, 5)
            'Paramerter Min and Max multiplied by 10 in FW
            frmEngine.udHighBatDelay.Value = ParameterArray_GC2111_R6(407, 0) / ParameterArray_GC2111_R6(407, 5)

            frmEngine.cbBattCharg.CheckState = ParameterArray_GC2111_R6(408, 0)

            'Engine [4, 8]
            frmEngine.cbCAAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(409, 0), 159)
            'Paramerter Min and Max multiplied by 10 in FW
            frmEngine.udCAFailTh.Value = ParameterArray_GC2111_R6(410, 0) / ParameterArray_GC2111_R6(410, 5)
            frmEngine.udCADelay.Value = ParameterArray_GC2111_R6(411, 0) / ParameterArray_GC2111_R6(411, 5)

            'Engine [4, 9]
            frmEngine.chChargAlter.CheckState = ParameterArray_GC2111_R6(412, 0)

            'Engine [5, 0]
            frmEngine.udPHTime.Value = ParameterArray_GC2111_R6(413, 0)
            frmEngine.chPHTempEn.CheckState = ParameterArray_GC2111_R6(414, 0)
            frmEngine.udPHTemp.Value = ParameterArray_GC2111_R6(415, 0)

            frmEngine.chAmbienttemp.CheckState = ParameterArray_GC2111_R6(416, 0)

            'Maintenance page

            'Maintenance[0, 0]
            'When is type DI the value range from 0 to 1, hence it can be converted to boolean
            'if it need to convert to checkstate, add a modification here


            'expected dd/mm/yyyy format
            'retrieve the "/" char between date components
            'repeat for the other components while they are available from the configuration file this last step is required
            'to obtain a correct date management.
            'Currently Datepicker control have set to "dd/MM/yyyy" 

            Dim myDateFormatProvider As System.Globalization.DateTimeFormatInfo = New System.Globalization.DateTimeFormatInfo()
            ' A fixed day/month/year pattern with a "/" separator keeps parsing independent of the
            ' machine's regional settings.
            myDateFormatProvider.ShortDatePattern = "dd/MM/yyyy"
            myDateFormatProvider.DateSeparator = "/"

            '- in remainder of the code they are addressed (Mday/Mmonth/Myear) value. So they are recombined to obtain string required by the
            '- DateTime funtion - DateTime.Parse of others.
            Dim DateSER As String = CStr(ParameterArray_GC2111_R6(419, 0)) & "/" & CStr(ParameterArray_GC2111_R6(420, 0)) & "/" & CStr(ParameterArray_GC2111_R6(421, 0))

            ' The maintenance action is looked up in list 155. It is assigned before the date is
            ' parsed, so it stays set even if parsing fails.
            frmMaintenance.cbMnanceAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R6(417, 0), 155)
            ' Maintenance hours are scaled by the row 418 divisor.
            frmMaintenance.udMnanceHrsValue.Value = ParameterArray_GC2111_R6(418, 0) / ParameterArray_GC2111_R6(418, 5)

            ' The date string is built from day (row 419), month (row 420) and year (row 421), in
            ' that order, joined with "/". Single digits are accepted, so day 5 and month 3 parse
            ' as the 5th of March. A day or month outside the calendar makes Convert.ToDateTime
            ' throw. The action and hours above are already set when that happens.
            frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(DateSER, myDateFormatProvider)

            'Digital Inputs page

            'We use DI label when filling boxes of the digital input tab
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings(0).ToString.TrimEnd()
            ' Label strings are loaded only after every parameter row above has loaded. Each one
            ' has trailing whitespace trimmed. A Nothing entry makes .ToString throw, which skips
            ' every label that follows.
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings(1).ToString.TrimEnd()
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings(2).ToString.TrimEnd()
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings(3).ToString.TrimEnd()
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings(4).ToString.TrimEnd()
            DigitalInputs.tbDI2FName.Text = Aux_Inputs_Strings(5).ToString.TrimEnd()
            DigitalInputs.tbDI2GName.Text = Aux_Inputs_Strings(6).ToString.TrimEnd()
            DigitalInputs.tbDI2HName.Text = Aux_Inputs_Strings(7).ToString.TrimEnd()
            DigitalInputs.tbDI2IName.Text = Aux_Inputs_Strings(8).ToString.TrimEnd()

            'Inputs and sensors calibration page
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings(9).ToString.TrimEnd()
            ' Indices 9-16 go to the calibration page labels, in the same order as the lines here.
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings(10).ToString.TrimEnd()
            ' Index 11 names the engine temperature digital input.
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings(11).ToString.TrimEnd()
            InputSensorCalib.tbDIMName.Text = Aux_Inputs_Strings(12).ToString.TrimEnd()
            InputSensorCalib.tbDINName.Text = Aux_Inputs_Strings(13).ToString.TrimEnd()
            InputSensorCalib.tbDIOName.Text = Aux_Inputs_Strings(14).ToString.TrimEnd()
            ' Index 15 names the S4 digital input and index 16 the S2 auxiliary input.
            InputSensorCalib.tbS4DigitalInputName.Text = Aux_Inputs_Strings(15).ToString.TrimEnd()
            InputSensorCalib.tbS2AuxName.Text = Aux_Inputs_Strings(16).ToString.TrimEnd()

            'Module page ; with profile name
            frmModule.tbProfileId.Text = Aux_Inputs_Strings(17).ToString.TrimEnd()

        Catch ex As Exception
            ' The exception is discarded, so the caller receives only False and no message.
            Return False
        End Try

        ' This line is reached only when every step above has completed without an exception.
        Return True
    End Function

End Module
