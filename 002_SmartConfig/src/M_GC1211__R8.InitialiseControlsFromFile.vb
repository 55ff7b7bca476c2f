' Copies a configuration held in the two-dimensional parameter array into the controls of the
' configuration screens, taking one parameter number per setting. Column 0 of each parameter row
' holds the stored value and column 5 a divisor. Scaled settings show value ÷ divisor, while
' flags, list positions and some delays are copied as they are. Enumerated settings become list
' text through GetStringFromInteger, whose second argument selects the list; the same argument
' recurs for every control of the same kind. The oil pressure source combo is set first, and the
' sensor section later chooses its target controls from it, so that order must be kept.
Imports System.IO
Imports System.Threading
Partial Module M_GC1211__R8
    ''' <summary>
    ''' Returns True only when every assignment below runs without an exception. The parameter array
    ''' and the item list of every combo box must already be filled, because SelectedIndex and
    ''' SelectedItem are matched against existing items. Any change-event handlers on these forms
    ''' run during the assignments, in the order written here. Because a single Try wraps the whole
    ''' body, the first rejected value stops the load.
    ''' </summary>
    Public Function InitialiseControlsFromFile_GC1211R8() As Boolean
        ' This function intilaises the screen controls from the array after parameters are imported from a 
        ' file. This is done by populating the array from the file data. 
        ' All defaults are already populated from the default file before parameters are imported.
        Try
            '_______________________ Main: Label ID= CS_MODULE_SETTINGS____________________________
            'Power On Mode = Parameter 1
            frmModule.cbPowerOnMode.SelectedIndex = ParameterArray_GC1211_R8(1, 0)

            'Power On Lamp Test = Parameter 2
            frmModule.chPowerOnLampTest.CheckState = ParameterArray_GC1211_R8(2, 0)

            'Deep Sleep = Parameter 4
            frmModule.chDeepSleepEn.CheckState = ParameterArray_GC1211_R8(4, 0)

            'Contrast = Parameter 5
            frmModule.udContrast.Value = ParameterArray_GC1211_R8(5, 0)

            'Power Save Mode = Parameter 6
            frmModule.chPowerSaveMode.CheckState = ParameterArray_GC1211_R8(6, 0)

            'Engine Serial  Number
            frmModule.mtEngNo.Mask = "AAAAAAAAAAAA"
            ' '#' marks unfilled positions in the 12-position alphanumeric mask. The engine serial
            ' rebuilt near the end of this function turns the same character into spaces.
            frmModule.mtEngNo.PromptChar = "#"
            ' Unlike every other setting here, this text comes from row 6, column 3 of the first
            ' table in frmMain's DataSet_string, not from the parameter array. If that table or
            ' row is missing, an exception ends the load with False.
            frmModule.mtEngNo.Text = frmMain.DataSet_string.Tables(0).Rows(6).Item(3)


            'Communication
            frmModule.cbCommMode.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(7, 0), 182) 'Communication Mode = Parameter 7
            ' The Modbus address is written through Text as the number's string form, unlike the
            ' other ud controls, which are set through Value.
            frmModule.udMBSlave.Text = ParameterArray_GC1211_R8(8, 0).ToString 'Modbus Address = Parameter 8
            ' The mode and baud rate are both stored as numbers and shown as list text. Their
            ' lists are chosen by the selectors 182 and 184.
            frmModule.cbMBBaudrate.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(9, 0), 184) 'Modbus Baudrate = Parameter 9

            '_______________________ Aux_Input: Label ID= CS_79____________________________
            'Aux Input A 
            'DI Source
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(36, 0), 40)
            'DI Polarity
            DigitalInputs.cbDIAPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(37, 0), 166)
            'DI Action
            DigitalInputs.cbDIAAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(38, 0), 157)
            'DI Activation
            DigitalInputs.cbDIAActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(39, 0), 55)
            'DI Delay
            DigitalInputs.udDIADelay.Value = ParameterArray_GC1211_R8(40, 0)

            'Aux Input B 
            'DI Source
            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(41, 0), 40)
            'DI Polarity
            DigitalInputs.cbDIBPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(42, 0), 166)
            'DI Action
            DigitalInputs.cbDIBAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(43, 0), 157)
            'DI Activation
            DigitalInputs.cbDIBActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(44, 0), 55)
            'DI Delay
            DigitalInputs.udDIBDelay.Value = ParameterArray_GC1211_R8(45, 0)

            'Aux Input C
            'DI Source
            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(46, 0), 40)
            'DI Polarity
            DigitalInputs.cbDICPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(47, 0), 166)
            'DI Action
            DigitalInputs.cbDICAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(48, 0), 157)
            'DI Activation
            DigitalInputs.cbDICActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(49, 0), 55)
            'DI Delay
            DigitalInputs.udDICDelay.Value = ParameterArray_GC1211_R8(50, 0)

            'Aux input D. 
            'DI Source
            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(51, 0), 40)
            'DI Polarity
            DigitalInputs.cbDIDPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(52, 0), 166)
            'DI Action
            DigitalInputs.cbDIDAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(53, 0), 157)
            'DI Activation
            DigitalInputs.cbDIDActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(54, 0), 55)
            'DI Delay
            DigitalInputs.udDIDDelay.Value = ParameterArray_GC1211_R8(55, 0)

            'Aux input E
            'DI Source
            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(56, 0), 40)
            'DI Polarity
            DigitalInputs.cbDIEPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(57, 0), 166)
            'DI Action
            DigitalInputs.cbDIEAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(58, 0), 157)
            'DI Activation
            DigitalInputs.cbDIEActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(59, 0), 55)
            'DI Delay
            DigitalInputs.udDIEDelay.Value = ParameterArray_GC1211_R8(60, 0)

            '_______________________ Analogue Sensor Setup: Label ID= CS_SENSOR____________________________
            ' 'Oil Pressure Resistive Sensor
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = ParameterArray_GC1211_R8(61, 0)
            ' Each analogue source is stored as a raw list position, so the item order of these
            ' combo boxes must match the numbering used in the parameter file. A value below -1 or
            ' past the last item throws.
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = ParameterArray_GC1211_R8(67, 0)
            ' The fuel level source at 73 follows the same rule. It does not decide the redirect
            ' below; only the oil pressure combo set two lines up does.
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = ParameterArray_GC1211_R8(73, 0)

            ' This counter is shared by the four ten-point calibration tables filled in the loop.
            Dim pointIndex As Integer = 0


            ' The current-type oil pressure selection is also copied as a raw list index.
            InputSensorCalib.cbLOPCurrSelectn.SelectedIndex = ParameterArray_GC1211_R8(79, 0)

            ' Each table has ten points stored as x,y pairs in consecutive parameters, so point i
            ' sits at base + 2i and base + 2i + 1. The bases are 85 (resistive oil pressure), 105
            ' (engine temperature), 125 (fuel level) and 145 (current oil pressure), and each
            ' block spans 20 parameters. For example, point 3 of the engine temperature table
            ' reads x from 111 and y from 112.
            For pointIndex = 0 To 9
                ' The oil pressure grid is redirected when its source combo shows "Fuel Level",
                ' compared without regard to case. If -1 was stored at parameter 61, SelectedItem
                ' is Nothing and ToString throws, which ends the load with False. The selection
                ' cannot change inside the loop, so every pass takes the same branch.
                If InputSensorCalib.cbAnalogLOPResSource.SelectedItem.ToString.ToLower.Equals(
                    "Fuel Level".ToLower) Then
                    ' In fuel-level mode the oil pressure grid reads the 125 block, the same one
                    ' used by the fuel grid, so both grids show identical points.
                    InputSensorCalib.tbLOPx(pointIndex).Text = ParameterArray_GC1211_R8(125 + 2 * pointIndex, 0).ToString
                    ' Only y is scaled, by the column 5 divisor of its own row: a stored 4500 with
                    ' a divisor of 100 shows 45. ToString formats the result with the current
                    ' culture's decimal separator.
                    InputSensorCalib.tbLOPy(pointIndex).Text = (ParameterArray_GC1211_R8(126 + 2 * pointIndex, 0) / ParameterArray_GC1211_R8(126 + 2 * pointIndex, 5)).ToString
                Else
                    ' Otherwise the resistive oil pressure points come from the 85 block, with x
                    ' copied raw and y scaled the same way.
                    InputSensorCalib.tbLOPx(pointIndex).Text = ParameterArray_GC1211_R8(85 + 2 * pointIndex, 0).ToString
                    InputSensorCalib.tbLOPy(pointIndex).Text = (ParameterArray_GC1211_R8(86 + 2 * pointIndex, 0) / ParameterArray_GC1211_R8(86 + 2 * pointIndex, 5)).ToString
                End If

                'Engine Temp                
                InputSensorCalib.tbETx(pointIndex).Text = ParameterArray_GC1211_R8(105 + 2 * pointIndex, 0).ToString
                ' Engine temperature y values use the divisor of parameters 106, 108 … 124.
                InputSensorCalib.tbETy(pointIndex).Text = (ParameterArray_GC1211_R8(106 + 2 * pointIndex, 0) / ParameterArray_GC1211_R8(106 + 2 * pointIndex, 5)).ToString

                'FLS
                InputSensorCalib.tbFLSx(pointIndex).Text = ParameterArray_GC1211_R8(125 + 2 * pointIndex, 0).ToString
                ' Fuel level y values use the divisor of parameters 126, 128 … 144.
                InputSensorCalib.tbFLSy(pointIndex).Text = (ParameterArray_GC1211_R8(126 + 2 * pointIndex, 0) / ParameterArray_GC1211_R8(126 + 2 * pointIndex, 5)).ToString

                ' Unlike the three tables above, the current-type table scales both x and y, each
                ' by the column 5 divisor of its own parameter.
                InputSensorCalib.tbLOPCurrx(pointIndex).Text = (ParameterArray_GC1211_R8(145 + 2 * pointIndex, 0) / ParameterArray_GC1211_R8(145 + 2 * pointIndex, 5)).ToString
                ' With pointIndex = 9 this reads parameter 164, the last row of the 145 block.
                InputSensorCalib.tbLOPCurry(pointIndex).Text = (ParameterArray_GC1211_R8(146 + 2 * pointIndex, 0) / ParameterArray_GC1211_R8(146 + 2 * pointIndex, 5)).ToString
            Next

            'Oil Pressure - SENSOR SELECTION
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(62, 0), 40)
            ' Parameters 62-66 use the same five-slot layout as each aux input in 36-60: source,
            ' polarity, action, activation, delay. They also use the same list selectors 40, 166,
            ' 157 and 55. The delay is copied unscaled.
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(63, 0), 166)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(64, 0), 157)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(65, 0), 55)
            InputSensorCalib.udLOPResistiveDIDelay.Value = ParameterArray_GC1211_R8(66, 0)
            'Engine Temp - SENSOR SELECTION
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(68, 0), 40)
            ' Engine temperature input settings occupy 68-72 in that same order and use the same
            ' selectors.
            InputSensorCalib.cbEngineTempDIPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(69, 0), 166)
            InputSensorCalib.cbEngineTempDIAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(70, 0), 157)
            InputSensorCalib.cbEngineTempDIActivation.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(71, 0), 55)
            InputSensorCalib.udEngineTempDIDelay.Value = ParameterArray_GC1211_R8(72, 0)
            'High DI H Function - SENSOR SELECTION
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(74, 0), 40)
            ' The DIH input settings occupy 74-78 in the same order.
            InputSensorCalib.cbDIHPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(75, 0), 166)
            InputSensorCalib.cbDIHAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(76, 0), 157)
            InputSensorCalib.cbDIHActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(77, 0), 55)
            InputSensorCalib.udDIHDelay.Value = ParameterArray_GC1211_R8(78, 0)
            'High DI O Function - SENSOR SELECTION
            InputSensorCalib.cbDIOSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(80, 0), 40)
            ' Here polarity, action and activation are stored as list positions and set by
            ' SelectedIndex rather than through GetStringFromInteger. These combos' item order
            ' must therefore match the stored numbers directly, and a value past the last item
            ' throws.
            InputSensorCalib.cbDIOPolarity.SelectedIndex = ParameterArray_GC1211_R8(81, 0)
            InputSensorCalib.cbDIOAction.SelectedIndex = ParameterArray_GC1211_R8(82, 0)
            InputSensorCalib.cbDIOActivation.SelectedIndex = ParameterArray_GC1211_R8(83, 0)
            InputSensorCalib.udDIODelay.Value = ParameterArray_GC1211_R8(84, 0)

            'Low Oil Pressure Sensor Low Warning Threshold
            InputSensorCalib.cbLowAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(10, 0), 153)
            ' The threshold is parameter 11 divided by its column 5 divisor, so 15 with a divisor
            ' of 10 gives 1.5. A zero divisor, or a quotient outside the control's Minimum to
            ' Maximum range, raises an exception that ends the load with False.
            InputSensorCalib.udLowThres.Value = ParameterArray_GC1211_R8(11, 0) / ParameterArray_GC1211_R8(11, 5)
            ' CheckState takes the number directly: 0 is unchecked, 1 checked and 2 indeterminate.
            ' Any other value raises an exception.
            InputSensorCalib.chOilAlarm.CheckState = ParameterArray_GC1211_R8(12, 0)

            'Engine High Temperature Warning (Analog)
            InputSensorCalib.cbTempAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(13, 0), 153)
            ' Parameters 13-15 repeat the action, threshold and check pattern of 10-12 with the
            ' same list selector 153.
            InputSensorCalib.udTempThres.Value = ParameterArray_GC1211_R8(14, 0) / ParameterArray_GC1211_R8(14, 5)

            ' Parameter 15 is a raw check state like 12.
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState = ParameterArray_GC1211_R8(15, 0)

            'Fuel Level Sensor Low Level Protect Shutdown Threshold
            If InputSensorCalib.cbAnalogLOPResSource.SelectedItem.ToString.ToLower.Equals(
                    "Fuel Level".ToLower) Then

                ' Parameters 16-24 are the same nine values in both branches; only the destination
                ' controls differ. When the oil pressure source shows Fuel Level they go to these
                ' An3 controls. Whichever control set is not chosen keeps the values it had before
                ' this call.
                InputSensorCalib.chLFLAn3ShDn.CheckState = ParameterArray_GC1211_R8(16, 0)
                ' Thresholds 17 and 19 are scaled by their own divisors, while 16 and 18 are raw
                ' check states.
                InputSensorCalib.udLFLAn3ShThresh.Value = ParameterArray_GC1211_R8(17, 0) / ParameterArray_GC1211_R8(17, 5)
                InputSensorCalib.ChAn3LoFlLvlNotEn.CheckState = ParameterArray_GC1211_R8(18, 0)
                InputSensorCalib.UdAn3NotiThresh.Value = ParameterArray_GC1211_R8(19, 0) / ParameterArray_GC1211_R8(19, 5)

                ' Parameters 20-22 hold tank capacity, the theft warning check and the theft
                ' threshold, in that order.
                InputSensorCalib.UdAn3FlTankCap.Value = ParameterArray_GC1211_R8(20, 0) / ParameterArray_GC1211_R8(20, 5)
                InputSensorCalib.ChAn3FlTheftWarnEn.CheckState = ParameterArray_GC1211_R8(21, 0)
                InputSensorCalib.UdAn3FlThrftThresh.Value = ParameterArray_GC1211_R8(22, 0) / ParameterArray_GC1211_R8(22, 5)

                ' Pump start and stop at 23 and 24 end the block.
                InputSensorCalib.udLOPFUELpumpstr.Value = ParameterArray_GC1211_R8(23, 0) / ParameterArray_GC1211_R8(23, 5)
                InputSensorCalib.udLOPFUELpumpstop.Value = ParameterArray_GC1211_R8(24, 0) / ParameterArray_GC1211_R8(24, 5)
            Else
                ' The dedicated fuel-level controls receive parameters 16-24 in the same order
                ' when the oil pressure channel is not set to Fuel Level.
                InputSensorCalib.chFlsShutdownEnable.CheckState = ParameterArray_GC1211_R8(16, 0)
                InputSensorCalib.udFuelShutThresh.Value = ParameterArray_GC1211_R8(17, 0) / ParameterArray_GC1211_R8(17, 5)
                InputSensorCalib.chFlsWarningEnable.CheckState = ParameterArray_GC1211_R8(18, 0)
                InputSensorCalib.udFuelNotThresh.Value = ParameterArray_GC1211_R8(19, 0) / ParameterArray_GC1211_R8(19, 5)

                ' Capacity and theft settings come from 20-22 here as well.
                InputSensorCalib.udFuelCap.Value = ParameterArray_GC1211_R8(20, 0) / ParameterArray_GC1211_R8(20, 5)
                InputSensorCalib.chFuelTheftAlarm.CheckState = ParameterArray_GC1211_R8(21, 0)
                InputSensorCalib.udFuelTheftTh.Value = ParameterArray_GC1211_R8(22, 0) / ParameterArray_GC1211_R8(22, 5)

                ' Pump start and stop thresholds come from 23 and 24.
                InputSensorCalib.udPumpStrThresh.Value = ParameterArray_GC1211_R8(23, 0) / ParameterArray_GC1211_R8(23, 5)
                InputSensorCalib.udPumpStopThresh.Value = ParameterArray_GC1211_R8(24, 0) / ParameterArray_GC1211_R8(24, 5)
            End If


            'CalibSelected
            'Low Voltage Threshold
            InputSensorCalib.udSenLowVolt.Value = ParameterArray_GC1211_R8(25, 0) / ParameterArray_GC1211_R8(25, 5)
            'High Voltage Threshold
            InputSensorCalib.udSenHighVolt.Value = ParameterArray_GC1211_R8(26, 0) / ParameterArray_GC1211_R8(26, 5)

            ' The tank type is a raw check state and is not scaled.
            InputSensorCalib.chTankTyp.CheckState = ParameterArray_GC1211_R8(27, 0)

            ' The tank dimensions 28-32 each have their own divisor. A width comes first, followed
            ' by two length and height pairs.
            InputSensorCalib.udTankWidth.Value = ParameterArray_GC1211_R8(28, 0) / ParameterArray_GC1211_R8(28, 5)
            ' The first length and height pair is parameters 29 and 30; the second is 31 and 32.
            InputSensorCalib.udTankLen1.Value = ParameterArray_GC1211_R8(29, 0) / ParameterArray_GC1211_R8(29, 5)
            InputSensorCalib.udTankHeight1.Value = ParameterArray_GC1211_R8(30, 0) / ParameterArray_GC1211_R8(30, 5)
            InputSensorCalib.udTankLen2.Value = ParameterArray_GC1211_R8(31, 0) / ParameterArray_GC1211_R8(31, 5)
            InputSensorCalib.udTankHeight2.Value = ParameterArray_GC1211_R8(32, 0) / ParameterArray_GC1211_R8(32, 5)

            ' Parameters 33-35 follow the action, threshold and check pattern of 10-12, with
            ' selector 153, for the current-type oil pressure input.
            InputSensorCalib.cbS3LOPAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(33, 0), 153)
            InputSensorCalib.udS3LOPThreshold.Value = ParameterArray_GC1211_R8(34, 0) / ParameterArray_GC1211_R8(34, 5)
            InputSensorCalib.chLOPCurCktAlarm.CheckState = ParameterArray_GC1211_R8(35, 0)
            '_______________________ Digital Outputs: Label ID= CS_DIGYTAL____________________________
            'Source                
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(165, 0), 135)
            ' Outputs A-F interleave source and polarity. Output k (A = 0) has its source at 165 +
            ' 2k and its polarity at 166 + 2k, so output C uses 169 and 170.
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(167, 0), 135)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(169, 0), 135)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(171, 0), 135)
            ' Every source uses list selector 135.
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(173, 0), 135)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(175, 0), 135)

            'Polarity         
            frmOutputs.cbDOAPol.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(166, 0), 167)
            ' Polarities are the even parameters 166-176 of the same interleaved pairs, all using
            ' selector 167.
            frmOutputs.cbDOBPol.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(168, 0), 167)
            frmOutputs.cbDOCPol.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(170, 0), 167)
            frmOutputs.cbDODPol.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(172, 0), 167)
            frmOutputs.cbDOEPol.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(174, 0), 167)
            frmOutputs.cbDOFPol.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(176, 0), 167)

            '_______________________ Timers: Label ID= CS_TIMER____________________________
            'Start - Cranking Time
            frmTimers.udCrankTime.Value = ParameterArray_GC1211_R8(177, 0) / ParameterArray_GC1211_R8(177, 5)
            'Start - Crank Rest Time
            frmTimers.udCrankRest.Value = ParameterArray_GC1211_R8(178, 0) / ParameterArray_GC1211_R8(178, 5)
            'Start - Start Delay
            frmTimers.udStartDelay.Value = ParameterArray_GC1211_R8(179, 0) / ParameterArray_GC1211_R8(179, 5)
            'Start - Monitor ON Mode
            frmTimers.udMonOn.Value = ParameterArray_GC1211_R8(180, 0) / ParameterArray_GC1211_R8(180, 5)
            'Start - Mains Transient Time 
            frmTimers.udMainsTrans.Value = ParameterArray_GC1211_R8(181, 0) / ParameterArray_GC1211_R8(181, 5)
            'Start - Gen Transient Time 
            frmTimers.udGenTrans.Value = ParameterArray_GC1211_R8(182, 0) / ParameterArray_GC1211_R8(182, 5)

            'Start - Warm up Delay
            frmTimers.udWarmUpDelay.Value = ParameterArray_GC1211_R8(183, 0) / ParameterArray_GC1211_R8(183, 5)
            'Stop - Return Delay 
            frmTimers.udReturnDelay.Value = ParameterArray_GC1211_R8(184, 0) / ParameterArray_GC1211_R8(184, 5)
            'Stop - Cool Time
            frmTimers.udCoolTime.Value = ParameterArray_GC1211_R8(185, 0) / ParameterArray_GC1211_R8(185, 5)
            'Stop - Fail to Stop Delay
            frmTimers.udFailStop.Value = ParameterArray_GC1211_R8(186, 0) / ParameterArray_GC1211_R8(186, 5)
            'Stop - Stop Sol Hold Time
            frmTimers.udStopSol.Value = ParameterArray_GC1211_R8(187, 0) / ParameterArray_GC1211_R8(187, 5)

            'Pulse A/B Setup - Pulse Transistion Time
            frmTimers.udTransTime.Value = ParameterArray_GC1211_R8(188, 0) / ParameterArray_GC1211_R8(188, 5)
            'Pulse Latch Setup - Power Save Time
            frmTimers.udPowerSave.Value = ParameterArray_GC1211_R8(189, 0) / ParameterArray_GC1211_R8(189, 5)
            'Pulse Latch Setup - Page Display Time
            frmTimers.udPageDisplay.Value = ParameterArray_GC1211_R8(190, 0) / ParameterArray_GC1211_R8(190, 5)
            'Pulse Latch Setup - Deep Sleep Time
            frmTimers.udDeepSleep.Value = ParameterArray_GC1211_R8(191, 0) / ParameterArray_GC1211_R8(191, 5)

            '_______________________ Generator: Label ID= CS_Generator____________________________
            'AC Fit 
            frmGenerator.rbAltFitYes.Checked = Convert.ToBoolean(ParameterArray_GC1211_R8(192, 0))
            ' Both radio buttons are set from parameter 192. A nonzero value checks Yes and
            ' unchecks No, zero does the reverse, so the pair always ends up opposite.
            frmGenerator.rbAltFitNo.Checked = Not Convert.ToBoolean(ParameterArray_GC1211_R8(192, 0))
            'Poles
            frmGenerator.cbPoles.SelectedItem = Convert.ToString((ParameterArray_GC1211_R8(193, 0) + 1) * 2)
            'AC System
            frmGenerator.cbACSys.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(194, 0), 146)
            'Nominal System Frequency
            frmGenerator.udLoadFreq.Value = ParameterArray_GC1211_R8(196, 0) / ParameterArray_GC1211_R8(196, 5)
            'Load Dump Voltage
            frmGenerator.udLoadVolt.Value = ParameterArray_GC1211_R8(195, 0) / ParameterArray_GC1211_R8(195, 5)

            'Phase Rotation Detection
            frmGenerator.chAltPhRevDetection.CheckState = ParameterArray_GC1211_R8(197, 0)
            'Phase Rotation Action
            frmGenerator.cbDGPhaseRotAct.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(198, 0), 153)
            'CT Primary
            frmGenerator.udCTPri.Value = ParameterArray_GC1211_R8(215, 0) / ParameterArray_GC1211_R8(215, 5)

            'Over Current Full Load Rating
            frmGenerator.udFLRate.Value = ParameterArray_GC1211_R8(216, 0) / ParameterArray_GC1211_R8(216, 5)
            'Over Current Trip Threshold
            frmGenerator.udOCTh.Value = ParameterArray_GC1211_R8(217, 0) / ParameterArray_GC1211_R8(217, 5)
            'Over Current Trip Delay
            frmGenerator.udOCDelay.Value = ParameterArray_GC1211_R8(218, 0) / ParameterArray_GC1211_R8(218, 5)

            'Over Current Action
            frmGenerator.cbOCAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(219, 0), 154)

            'Generator Rated Power
            frmGenerator.udGenRate.Value = ParameterArray_GC1211_R8(224, 0) / ParameterArray_GC1211_R8(224, 5)
            'Load Max Power
            frmGenerator.udLoadMonTh.Value = ParameterArray_GC1211_R8(225, 0) / ParameterArray_GC1211_R8(225, 5)
            'Overload Shutdown Delay
            frmGenerator.udOLDelay.Value = ParameterArray_GC1211_R8(226, 0) / ParameterArray_GC1211_R8(226, 5)
            'Action
            frmGenerator.cbOLAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(227, 0), 153)

            'Load Under Voltage 
            frmGenerator.chUVShut.CheckState = ParameterArray_GC1211_R8(199, 0)
            'Undervoltage Shut Threshold
            frmGenerator.udUVShutTh.Value = ParameterArray_GC1211_R8(200, 0) / ParameterArray_GC1211_R8(200, 5)

            'Load Over Voltage 
            frmGenerator.chOVShut.CheckState = ParameterArray_GC1211_R8(203, 0)
            'Overvoltage Shut Threshold
            frmGenerator.udOVShutTh.Value = ParameterArray_GC1211_R8(204, 0) / ParameterArray_GC1211_R8(204, 5)


            'Load Under Voltage Warn
            frmGenerator.chUVWar.CheckState = ParameterArray_GC1211_R8(201, 0)
            'Undervoltage Warn Threshold
            frmGenerator.udUVWarTh.Value = ParameterArray_GC1211_R8(202, 0) / ParameterArray_GC1211_R8(202, 5)

            'Load Over Voltage Warn
            frmGenerator.chOVWar.CheckState = ParameterArray_GC1211_R8(205, 0)
            'Overvoltage Warn Threshold
            frmGenerator.udOVWarTh.Value = ParameterArray_GC1211_R8(206, 0) / ParameterArray_GC1211_R8(206, 5)

            'Load Under Frequency
            frmGenerator.chUFShut.CheckState = ParameterArray_GC1211_R8(207, 0)
            'Underfrequency Shut Threshold
            frmGenerator.udUFShutTh.Value = ParameterArray_GC1211_R8(208, 0) / ParameterArray_GC1211_R8(208, 5)

            'Load Over Frequency
            frmGenerator.chOFShut.CheckState = ParameterArray_GC1211_R8(211, 0)
            'Overfrequency Shut Threshold 
            frmGenerator.udOFShutTh.Value = ParameterArray_GC1211_R8(212, 0) / ParameterArray_GC1211_R8(212, 5)

            'Load Under Frequency Warn
            frmGenerator.chUFWar.CheckState = ParameterArray_GC1211_R8(209, 0)
            'Underfrequency Warn Threshold
            frmGenerator.udUFWarTh.Value = ParameterArray_GC1211_R8(210, 0) / ParameterArray_GC1211_R8(210, 5)

            'Load Over Frequency Warn
            frmGenerator.chOFWar.CheckState = ParameterArray_GC1211_R8(213, 0)

            'Overfrequency Warn Threshold
            frmGenerator.udOFWarTh.Value = ParameterArray_GC1211_R8(214, 0) / ParameterArray_GC1211_R8(214, 5)

            'Load Unbalance Action
            frmGenerator.cbLoadUnbalAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(220, 0), 154)
            'Load Unbalance Threshold
            frmGenerator.udLoadUnbalTh.Value = ParameterArray_GC1211_R8(221, 0) / ParameterArray_GC1211_R8(221, 5)
            'Load Unbalance Delay
            frmGenerator.udLoadUnbalDelay.Value = ParameterArray_GC1211_R8(222, 0) / ParameterArray_GC1211_R8(222, 5)
            'Load Unbalance Activation Threshold
            frmGenerator.udLoadUnbalActThresh.Value = ParameterArray_GC1211_R8(223, 0) / ParameterArray_GC1211_R8(223, 5)

            '_______________________ Mains: Label ID= CS_11____________________________
            'Mains System
            frmMains.cbMainsSys11.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(228, 0), 146)
            'Mains Monitoring Enable 
            frmMains.chMainsMonEn.CheckState = ParameterArray_GC1211_R8(229, 0)
            'Phase Rotation Detection
            frmMains.cbMainsPhRevDetection.CheckState = ParameterArray_GC1211_R8(230, 0)
            'Phase Rotation Action
            frmMains.cbMainsPhaseRotAct.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(231, 0), 156)
            'Mains Under Voltage Enable 
            frmMains.chUVEnable.CheckState = ParameterArray_GC1211_R8(232, 0)
            'Mains UV Trip
            frmMains.udUVTrip.Value = ParameterArray_GC1211_R8(233, 0) / ParameterArray_GC1211_R8(233, 5)
            'Mains UV Return
            frmMains.udUVReturn.Value = ParameterArray_GC1211_R8(234, 0) / ParameterArray_GC1211_R8(234, 5)
            'Mains Over Voltage Enable
            frmMains.chOVEnable.CheckState = ParameterArray_GC1211_R8(235, 0)
            'Mains OV Trip
            frmMains.udOVTrip.Value = ParameterArray_GC1211_R8(236, 0) / ParameterArray_GC1211_R8(236, 5)
            'Mains OV Return
            frmMains.udOVReturn.Value = ParameterArray_GC1211_R8(237, 0) / ParameterArray_GC1211_R8(237, 5)

            'Mains Under Freq Enable
            frmMains.chUFEnable.CheckState = ParameterArray_GC1211_R8(238, 0)
            'Mains UF Trip
            frmMains.udUFTrip.Value = ParameterArray_GC1211_R8(239, 0) / ParameterArray_GC1211_R8(239, 5)
            'Mains UF Return
            frmMains.udUFReturn.Value = ParameterArray_GC1211_R8(240, 0) / ParameterArray_GC1211_R8(240, 5)

            'Mains Over Freq Enable
            frmMains.chOFEnable.CheckState = ParameterArray_GC1211_R8(241, 0)
            'Mains OF Trip
            frmMains.udOFTrip.Value = ParameterArray_GC1211_R8(242, 0) / ParameterArray_GC1211_R8(242, 5)
            'Mains OF Return
            frmMains.udOFReturn.Value = ParameterArray_GC1211_R8(243, 0) / ParameterArray_GC1211_R8(243, 5)

            '_______________________ Engine: Label ID= CS_ENGINE____________________________
            'Start - Start Attempts
            frmEngine.udStartAttempts.Value = ParameterArray_GC1211_R8(244, 0) / ParameterArray_GC1211_R8(244, 5)
            'Start - Cranking Disconnect Enable
            frmEngine.chDisOil.CheckState = ParameterArray_GC1211_R8(245, 0)
            'Start - Cranking Disconnect Threshold
            frmEngine.udDisOilTh.Value = ParameterArray_GC1211_R8(246, 0) / ParameterArray_GC1211_R8(246, 5)

            'Stop - Monitor Pressure at Start Switch
            frmEngine.chPresMonStartSwitch.CheckState = ParameterArray_GC1211_R8(247, 0)
            'Start - Cranking Disconnect Switch
            frmEngine.chDisOilSwitch.CheckState = ParameterArray_GC1211_R8(248, 0)

            'Stop - Pressure Transition Time
            frmEngine.udPresTranTime.Value = ParameterArray_GC1211_R8(249, 0) / ParameterArray_GC1211_R8(249, 5)
            'Stop -Disconnect Frequency
            frmEngine.udDisFreq.Value = ParameterArray_GC1211_R8(250, 0) / ParameterArray_GC1211_R8(250, 5)
            'Stop - Disconnect Speed
            frmEngine.udDisSpeed.Value = ParameterArray_GC1211_R8(251, 0) / ParameterArray_GC1211_R8(251, 5)

            'Waveform - Engine Speed
            frmEngine.cbEngineSpeed.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(252, 0), 174)
            ' The teeth count has a divisor like the other scaled settings, so a divisor of 1
            ' keeps the stored count unchanged.
            frmEngine.udTeeth.Value = ParameterArray_GC1211_R8(253, 0) / ParameterArray_GC1211_R8(253, 5)

            ' Parameter 254 is scaled by its own divisor as well.
            frmEngine.udWpointFreq.Value = ParameterArray_GC1211_R8(254, 0) / ParameterArray_GC1211_R8(254, 5)

            'Under Speed - Under Speed Shutdown
            frmEngine.chUSShut.CheckState = ParameterArray_GC1211_R8(255, 0)
            'Under Speed - Under Speed Shutdown Threshold
            frmEngine.udUSShutTh.Value = ParameterArray_GC1211_R8(256, 0) / ParameterArray_GC1211_R8(256, 5)
            'Under Speed - Under Speed Shutdown Delay
            frmEngine.udUSShutDelay.Value = ParameterArray_GC1211_R8(257, 0) / ParameterArray_GC1211_R8(257, 5)

            'Over Speed - Over Speed Shutdown Threshold
            frmEngine.udOSShutTh.Value = ParameterArray_GC1211_R8(258, 0) / ParameterArray_GC1211_R8(258, 5)
            'Over Speed - Over Speed Shutdown Delay
            frmEngine.udOSShutDelay.Value = ParameterArray_GC1211_R8(259, 0) / ParameterArray_GC1211_R8(259, 5)

            'Low Battery Voltage Shutdown Threshold   
            frmEngine.cbLowBatAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(260, 0), 153)
            ' The low battery threshold at 261 and the delay at 262 are each scaled by their own
            ' divisor. The action sits one parameter earlier, at 260.
            frmEngine.udLowBatTh.Value = ParameterArray_GC1211_R8(261, 0) / ParameterArray_GC1211_R8(261, 5)
            ' A delay outside the control's range throws here just as a threshold would.
            frmEngine.udLowBatDelay.Value = ParameterArray_GC1211_R8(262, 0) / ParameterArray_GC1211_R8(262, 5)

            'High Battery Voltage Shutdown Threshold
            frmEngine.cbHighBatAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(263, 0), 153)
            ' The high battery group at 263-265 repeats the low battery layout: action, then
            ' threshold, then delay.
            frmEngine.udHighBatTh.Value = ParameterArray_GC1211_R8(264, 0) / ParameterArray_GC1211_R8(264, 5)
            'High Battery Voltge Shutdown Delay
            frmEngine.udHighBatDelay.Value = ParameterArray_GC1211_R8(265, 0) / ParameterArray_GC1211_R8(265, 5)

            'Charge Alternate Fail Threshold
            frmEngine.cbCAAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(266, 0), 153)
            ' The charge alternator group at 266-268 uses the same layout and list selector 153.
            frmEngine.udCAFailTh.Value = ParameterArray_GC1211_R8(267, 0) / ParameterArray_GC1211_R8(267, 5)
            'Charge Alternate Fail Delay Shutdown Delay
            frmEngine.udCADelay.Value = ParameterArray_GC1211_R8(268, 0) / ParameterArray_GC1211_R8(268, 5)

            'Pre-Heat
            frmEngine.udPHTime.Value = ParameterArray_GC1211_R8(269, 0)
            'Pre-Heat temp enable
            frmEngine.chPHTempEn.CheckState = ParameterArray_GC1211_R8(270, 0)
            ' Pre-heat time (269) and temperature (271) are copied without a divisor, so the
            ' stored numbers must already be in the controls' units and range.
            frmEngine.udPHTemp.Value = ParameterArray_GC1211_R8(271, 0)

            '_______________________ Engine Protections (ATS3): Label ID= CS_ENGINENEW____________________________
            'Engine Type 
            frmEngine.cbEngNewEngType.SelectedIndex = ParameterArray_GC1211_R8(272, 0)
            'Enable LOP Pre-Alarm
            frmEngine.chEngNewLOP.CheckState = ParameterArray_GC1211_R8(274, 0)
            'Enable Cool Temp. Pre-Alarm
            frmEngine.chEngNewCoolTemp.CheckState = ParameterArray_GC1211_R8(275, 0)
            'Enable Eng. Speed Switch Action
            frmEngine.chEngNewEngSpeed.CheckState = ParameterArray_GC1211_R8(273, 0)
            'Enable Run Hours
            frmEngine.chEngNewRunHrs.CheckState = ParameterArray_GC1211_R8(276, 0)

            'Comms Green 
            frmEngine.cbEngNewComFailAct.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(277, 0), 157)
            ' Each of the five groups in 277-291 is an action, activation and delay triple using
            ' selectors 157 and 55, as with the aux inputs but without source or polarity. The
            ' delay is copied raw.
            frmEngine.cbEngNewComFailActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(278, 0), 55)
            frmEngine.udEngNewComFailActivDelay.Value = ParameterArray_GC1211_R8(279, 0)

            'Communication Failure Configurable: Action 
            frmEngine.cbEngNewAmberAct.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(280, 0), 157)
            ' The second triple occupies 280-282.
            frmEngine.cbEngNewAmberActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(281, 0), 55)
            frmEngine.udEngNewAmberDelay.Value = ParameterArray_GC1211_R8(282, 0)

            'Comms Red: Action 
            frmEngine.cbEngNewRedAct.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(283, 0), 157)
            ' The third triple occupies 283-285.
            frmEngine.cbEngNewRedActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(284, 0), 55)
            frmEngine.udEngNewRedDelay.Value = ParameterArray_GC1211_R8(285, 0)

            'Function Not Programmed: Action 
            frmEngine.cbEngNewMalfunAct.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(286, 0), 157)
            ' The fourth triple occupies 286-288.
            frmEngine.cbEngNewMalfunActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(287, 0), 55)
            frmEngine.udEngNewMalfunDelay.Value = ParameterArray_GC1211_R8(288, 0)

            'Engine Protect 
            frmEngine.cbEngNewProtectAct.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(289, 0), 157)
            ' The fifth triple occupies 289-291; parameter 291 is the last one in this run.
            frmEngine.cbEngNewProtectActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(290, 0), 55)
            frmEngine.udEngNewProtectDelay.Value = ParameterArray_GC1211_R8(291, 0)

            'Low Oil Pressure Engine Shutdown 
            frmEngine.cbLOPAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(292, 0), 153)
            ' The oil pressure shutdown threshold at 293 is scaled, and its action at 292 uses
            ' selector 153.
            frmEngine.udEngLowLvlShutThresh.Value = ParameterArray_GC1211_R8(293, 0) / ParameterArray_GC1211_R8(293, 5)

            'Engine High Temp Pre-Alarm Shutdown 
            frmEngine.cbCoolTempAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(294, 0), 153)
            ' The high temperature threshold at 295 is scaled in the same way, and its action sits
            ' at 294.
            frmEngine.udEngHighLvlShutThresh.Value = ParameterArray_GC1211_R8(295, 0) / ParameterArray_GC1211_R8(295, 5)


            '_______________________ Maintenance (ATS3): Label ID= CS_MAINTENANCE____________________________
            frmMaintenance.trAirFilter.Value = ParameterArray_GC1211_R8(299, 0) / ParameterArray_GC1211_R8(299, 5)
            ' The fuel filter interval is parameter 301; the air filter interval above is 299.
            frmMaintenance.trFuelFilter.Value = ParameterArray_GC1211_R8(301, 0) / ParameterArray_GC1211_R8(301, 5)
            ' The oil filter interval is parameter 297, so the parameters are not read in the
            ' order the filters appear.
            frmMaintenance.trOilFilter.Value = ParameterArray_GC1211_R8(297, 0) / ParameterArray_GC1211_R8(297, 5)

            ' The up-down controls receive the same quotients without rounding, so they can differ
            ' from the track bars by a fraction.
            frmMaintenance.udAirFilter.Value = ParameterArray_GC1211_R8(299, 0) / ParameterArray_GC1211_R8(299, 5)
            frmMaintenance.udFuelFilter.Value = ParameterArray_GC1211_R8(301, 0) / ParameterArray_GC1211_R8(301, 5)
            frmMaintenance.udOilFilter.Value = ParameterArray_GC1211_R8(297, 0) / ParameterArray_GC1211_R8(297, 5)

            ' Each action sits one parameter before its interval: oil 296/297, air 298/299 and
            ' fuel 300/301. All three use list selector 155.
            frmMaintenance.cbAirAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(298, 0), 155)
            frmMaintenance.cbFuelAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(300, 0), 155)
            frmMaintenance.cbOilAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(296, 0), 155)
            '_______________________ SPEED GOVERNOR: Label ID= CS_GOVERNOR____________________________
            'Engine General
            frmGovernor.udActSpeed.Value = ParameterArray_GC1211_R8(302, 0) / ParameterArray_GC1211_R8(302, 5)
            ' Direction and governor mode are shown as list text chosen by selectors 171 and 185.
            frmGovernor.cbActDir.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(303, 0), 171)
            frmGovernor.cbGovMode.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R8(304, 0), 185)
            ' Parameters 305-308 are copied with no divisor, unlike the governor settings around
            ' them.
            frmGovernor.udParaLow.Value = ParameterArray_GC1211_R8(305, 0)
            frmGovernor.udParaHigh.Value = ParameterArray_GC1211_R8(306, 0)
            frmGovernor.udCrankBoost.Value = ParameterArray_GC1211_R8(307, 0)
            ' Droop is the last raw value; parameters 309-324 that follow are all scaled.
            frmGovernor.udDroop.Value = ParameterArray_GC1211_R8(308, 0)
            'Generator - Speed
            frmGovernor.udGenSetSpeed.Value = ParameterArray_GC1211_R8(309, 0) / ParameterArray_GC1211_R8(309, 5)
            'Generator - Speed Control
            frmGovernor.udGenPIDKp.Value = ParameterArray_GC1211_R8(310, 0) / ParameterArray_GC1211_R8(310, 5)
            'Generator - Integral
            frmGovernor.udGenPIDKi.Value = ParameterArray_GC1211_R8(311, 0) / ParameterArray_GC1211_R8(311, 5)
            'Generator - Derivative
            frmGovernor.udGenPIDKd.Value = ParameterArray_GC1211_R8(312, 0) / ParameterArray_GC1211_R8(312, 5)
            'Generator - Dither
            frmGovernor.udGenDither.Value = ParameterArray_GC1211_R8(313, 0) / ParameterArray_GC1211_R8(313, 5)
            'Generator - Gain Shift Trigger
            frmGovernor.udGenGSTrigger.Value = ParameterArray_GC1211_R8(314, 0) / ParameterArray_GC1211_R8(314, 5)
            'Generator - Load Gain Factor
            frmGovernor.udGenLoadFact.Value = ParameterArray_GC1211_R8(315, 0) / ParameterArray_GC1211_R8(315, 5)
            'Generator - UnLoad Gain Factor
            frmGovernor.udGenUnloadFact.Value = ParameterArray_GC1211_R8(316, 0) / ParameterArray_GC1211_R8(316, 5)
            'Engine - Speed
            frmGovernor.udEngSetSpeed.Value = ParameterArray_GC1211_R8(317, 0) / ParameterArray_GC1211_R8(317, 5)
            'Engine - Speed Control
            frmGovernor.udEngPIDKp.Value = ParameterArray_GC1211_R8(318, 0) / ParameterArray_GC1211_R8(318, 5)
            'Engine - Integral
            frmGovernor.udEngPIDKi.Value = ParameterArray_GC1211_R8(319, 0) / ParameterArray_GC1211_R8(319, 5)
            'Engine - Derivative
            frmGovernor.udEngPIDKd.Value = ParameterArray_GC1211_R8(320, 0) / ParameterArray_GC1211_R8(320, 5)
            'Engine - Dither
            frmGovernor.udEngDither.Value = ParameterArray_GC1211_R8(321, 0) / ParameterArray_GC1211_R8(321, 5)
            'Engine - Gain Shift Trigger
            frmGovernor.udEngGSTrigger.Value = ParameterArray_GC1211_R8(322, 0) / ParameterArray_GC1211_R8(322, 5)
            'Engine - Load Gain Factor
            frmGovernor.udEngLoadFact.Value = ParameterArray_GC1211_R8(323, 0) / ParameterArray_GC1211_R8(323, 5)
            'Engine - UnLoad Gain Factor
            frmGovernor.udEngUnloadFact.Value = ParameterArray_GC1211_R8(324, 0) / ParameterArray_GC1211_R8(324, 5)

            '_______________________ Last Line / Park Buffer Strings: Label ID= CS_xxx____________________________
            ' These points are used for some Edits and do not appear on the 
            ' display since they have been replace by Edit boxes like the 
            ' Engine Serial Number.
            Dim tempEngineChar As Char = Nothing
            ' This loop rebuilds a 12-character engine serial from parameters 331-342, one
            ' character code per parameter: index A of the string takes parameter 331 + A.
            ' Convert.ToChar turns each stored number into the character with that code.
            ' tempEngineString must already hold at least 12 characters, or Remove throws and the
            ' load returns False. Characters beyond index 11 are left as they were.
            For A As Integer = 0 To 11
                tempEngineChar = Convert.ToChar(ParameterArray_GC1211_R8(331 + A, 0))
                ' Remove followed by Insert replaces exactly one character at index A, so the
                ' string's length stays the same.
                tempEngineString = tempEngineString.Remove(A, 1)
                tempEngineString = tempEngineString.Insert(A, tempEngineChar)
            Next

            ' Positions still holding the '#' prompt character become spaces before the trailing
            ' trim. The result goes to tbEngineSerNum, which is a different control from the
            ' masked mtEngNo filled earlier.
            If tempEngineString.Contains("#") Then
                frmModule.tbEngineSerNum.Text = tempEngineString.Replace("#", " ").ToString.TrimEnd("")
            Else
                ' With no '#' present, the string is only trimmed.
                frmModule.tbEngineSerNum.Text = tempEngineString.ToString.TrimEnd("")
            End If

            ' The names come from Aux_Inputs_Strings rather than the parameter array. Entries 0-4
            ' go to aux inputs A-E, 5-8 to the four inputs on the sensor screen, and 9 to the
            ' profile id. With fewer than ten entries an index throws after everything above has
            ' been applied.
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings(0)
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings(1)
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings(2)
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings(3)
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings(4)
            ' From entry 5 onward the targets move from DigitalInputs to InputSensorCalib.
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings(5)
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings(6)
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings(7)
            InputSensorCalib.tbDIOName.Text = Aux_Inputs_Strings(8)
            ' The last entry is the profile id, which goes to the module screen.
            frmModule.tbProfileId.Text = Aux_Inputs_Strings(9)
        Catch
            ' The bare Catch discards the exception, so the caller learns only that something
            ' failed. Controls set before the failing line keep their new values and those after
            ' it keep their old ones, leaving the screens partly loaded.
            Return False
        End Try
        ' This line is reached only when every assignment above succeeded.
        Return True
    End Function


End Module
