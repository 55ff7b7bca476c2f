Partial Module M_GC1031__R2
    ''' <summary>
    ''' Copies the stored configuration onto the setup screens. For each parameter, column 0 of
    ''' Parameter_array_GC1031_R2 holds the stored value and column 5 holds its scale divisor.
    ''' Returns False as soon as any assignment throws and True only if every line ran. Nothing is
    ''' rolled back, so after a False the controls set before the failing line show file values and
    ''' the rest keep their previous contents.
    ''' </summary>
    Function InitialiseControlsFromFile_GC1031_R2() As Boolean
        Try

            ' Set controls values form the corresponding parameters in the Parameter array that was filled from the Register data.
            ' The parameters are arrage in the array in the folder as one wants to set them in the programming file.

            '*****************************
            ' Module properties
            '*****************************

            frmModule.cbPowerOnMode.SelectedIndex = Parameter_array_GC1031_R2(0, 0) ' Power On mode
            ' CheckState takes the raw number: 0 unchecked, 1 checked, 2 indeterminate. Any other
            ' value throws and ends loading with False.
            frmModule.chPowerOnLampTest.CheckState = Parameter_array_GC1031_R2(1, 0) ' Power On lamp test enabled 
            frmModule.chDeepSleepEn.CheckState = Parameter_array_GC1031_R2(2, 0) ' Deep Sleep Enable
            frmModule.chHistogramEn.CheckState = Parameter_array_GC1031_R2(3, 0) ' Voltage and Current histogram recording enable
            frmModule.chAutoClearWarningEnable.CheckState = Parameter_array_GC1031_R2(4, 0) ' Auto Clear Warning Enable
            ' SelectedIndex must be -1 or below the item count of the combo box. Any other value
            ' throws, so the order of items in each list must match the stored codes.
            frmModule.cbLanguage.SelectedIndex = Parameter_array_GC1031_R2(5, 0) ' Language
            frmModule.chbDaylight.CheckState = Parameter_array_GC1031_R2(6, 0) ' Daylight 
            ' Contrast is used as stored, with no column 5 divisor.
            frmModule.udContrast.Value = Parameter_array_GC1031_R2(7, 0) ' Display Contrast  
            frmModule.chPowerSaveMode.CheckState = Parameter_array_GC1031_R2(8, 0) ' Power Save Mode
            frmModule.cbCommMode.SelectedIndex = Parameter_array_GC1031_R2(9, 0) ' Communication Media
            frmModule.udMBSlave.Text = Parameter_array_GC1031_R2(NumberOfAuxiliaryStings1X, 0).ToString ' Modbus Slave Address
            frmModule.cbMBBaudrate.SelectedIndex = Parameter_array_GC1031_R2(11, 0) ' Modbus Baudrate
            frmModule.cbParityBit.SelectedIndex = Parameter_array_GC1031_R2(12, 0) ' Modbus Parity Bit

            frmModule.cbexOption.SelectedIndex = Parameter_array_GC1031_R2(13, 0) ' External Option
            frmModule.cbCycl.SelectedIndex = Parameter_array_GC1031_R2(14, 0) ' Cyclic Function
            frmModule.cbEvOcc.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R2(15, 0), 200) ' Event Occurrence
            ' This branch reads the index produced by the SelectedItem assignment just above, so
            ' the two lines must stay in this order. Index 0 shows the event day in the combo box,
            ' and any other index shows it in the numeric box. Both read parameter 16.
            If frmModule.cbEvOcc.SelectedIndex = 0 Then
                frmModule.cbEvDay.SelectedIndex = Parameter_array_GC1031_R2(16, 0) ' Event Day
            Else
                frmModule.ndEvDay.Value = Parameter_array_GC1031_R2(16, 0)
            End If
            Dim Hours As Integer = 0
            Dim Mins As Integer = 0

            Dim tm As New System.Globalization.DateTimeFormatInfo

            tm.TimeSeparator = ":"

            ' Start times are packed as HHMM in one integer. For example, 1730 gives 17 hours and
            ' 30 minutes, added to today's midnight.
            Dim tempDate As Integer = Parameter_array_GC1031_R2(17, 0)

            ' Integer division drops the minutes. The Mod on the next line keeps only them.
            Hours = tempDate \ 100
            Mins = tempDate Mod 100
            frmModule.dpStart.Value = Today.AddHours(Hours).AddMinutes(Mins)

            frmModule.chbECOcise.CheckState = Parameter_array_GC1031_R2(18, 0) ' ECOcise Feature
            frmModule.cb45minBO.SelectedIndex = Parameter_array_GC1031_R2(19, 0) ' Allow 45 minutes Backup

            frmModule.cbEvMon1.SelectedIndex = Parameter_array_GC1031_R2(20, 0) ' Event Month 1
            frmModule.ndEvDay1.Value = Parameter_array_GC1031_R2(21, 0) ' Event Day 1

            tm.TimeSeparator = ":"

            ' Same HHMM packing as the event start time above, for the first yearly event.
            tempDate = Parameter_array_GC1031_R2(22, 0)

            Hours = tempDate \ 100
            Mins = tempDate Mod 100
            frmModule.dpEvStart1.Value = Today.AddHours(Hours).AddMinutes(Mins)

            frmModule.cbEvMon2.SelectedIndex = Parameter_array_GC1031_R2(23, 0) ' Event Month 2
            frmModule.ndEvDay2.Value = Parameter_array_GC1031_R2(24, 0) ' Event Day 2

            tm.TimeSeparator = ":"

            ' Same HHMM packing, for the second yearly event.
            tempDate = Parameter_array_GC1031_R2(25, 0)

            Hours = tempDate \ 100
            Mins = tempDate Mod 100
            frmModule.dpEvStart2.Value = Today.AddHours(Hours).AddMinutes(Mins)

            '*****************************
            ' 5. Digital Inputs Menu
            '*****************************

            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R2(26, 0), 20) ' DIA source
            DigitalInputs.cbDIAPolarity.SelectedIndex = Parameter_array_GC1031_R2(27, 0) ' DIA Polarity
            DigitalInputs.cbDIAAction.SelectedIndex = Parameter_array_GC1031_R2(28, 0) ' DIA Action
            DigitalInputs.cbDIAActiv.SelectedIndex = Parameter_array_GC1031_R2(29, 0) ' DIA Activation
            DigitalInputs.udDIADelay.Value = Parameter_array_GC1031_R2(30, 0) ' DIA Delay
            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R2(31, 0), 20) ' DIB source
            DigitalInputs.cbDIBPolarity.SelectedIndex = Parameter_array_GC1031_R2(32, 0) ' DIB Polarity
            DigitalInputs.cbDIBAction.SelectedIndex = Parameter_array_GC1031_R2(33, 0) ' DIB Action
            DigitalInputs.cbDIBActiv.SelectedIndex = Parameter_array_GC1031_R2(34, 0) ' DIB Activation
            DigitalInputs.udDIBDelay.Value = Parameter_array_GC1031_R2(35, 0) ' DIB Delay
            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R2(36, 0), 20) ' DIC source
            DigitalInputs.cbDICPolarity.SelectedIndex = Parameter_array_GC1031_R2(37, 0) ' DIC Polarity
            DigitalInputs.cbDICAction.SelectedIndex = Parameter_array_GC1031_R2(38, 0) ' DIC Action
            DigitalInputs.cbDICActiv.SelectedIndex = Parameter_array_GC1031_R2(39, 0) ' DIC Activation
            DigitalInputs.udDICDelay.Value = Parameter_array_GC1031_R2(40, 0) ' DIC Delay
            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R2(41, 0), 20) ' DID source
            DigitalInputs.cbDIDPolarity.SelectedIndex = Parameter_array_GC1031_R2(42, 0) ' DID Polarity
            DigitalInputs.cbDIDAction.SelectedIndex = Parameter_array_GC1031_R2(43, 0) ' DID Action
            DigitalInputs.cbDIDActiv.SelectedIndex = Parameter_array_GC1031_R2(44, 0) ' DID Activation
            DigitalInputs.udDIDDelay.Value = Parameter_array_GC1031_R2(45, 0) ' DID Delay
            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R2(46, 0), 20) ' DIE source
            DigitalInputs.cbDIEPolarity.SelectedIndex = Parameter_array_GC1031_R2(47, 0) ' DIE Polarity
            DigitalInputs.cbDIEAction.SelectedIndex = Parameter_array_GC1031_R2(48, 0) ' DIE Action
            DigitalInputs.cbDIEActiv.SelectedIndex = Parameter_array_GC1031_R2(49, 0) ' DIE Activation
            DigitalInputs.udDIEDelay.Value = Parameter_array_GC1031_R2(50, 0) ' DIE Delay

            '*****************************
            ' 6. Input Sensors Menu
            '*****************************

            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = Parameter_array_GC1031_R2(113, 0) '  Analog LOP sensor (resistive sensor) source
            ' Each source index sits just before its sensor's block: 51 before ET (52..77), 78
            ' before FLS (79..112) and 113 before LOP (114..143). These lines are not in index
            ' order.
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = Parameter_array_GC1031_R2(51, 0) '  Analog High water temperature sensor (ET) source
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = Parameter_array_GC1031_R2(78, 0) '  Analog FLS sensor (Resistive sensor) source

            ' Engine Temp digital input 
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R2(52, 0), 20) '  ET digital input source
            InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex = Parameter_array_GC1031_R2(53, 0) '  ET digital input polarity
            InputSensorCalib.cbEngineTempDIAction.SelectedIndex = Parameter_array_GC1031_R2(54, 0) '  ET digital input Action
            InputSensorCalib.cbEngineTempDIActivation.SelectedIndex = Parameter_array_GC1031_R2(55, 0) '  ET digital input Activation
            InputSensorCalib.udEngineTempDIDelay.Value = Parameter_array_GC1031_R2(56, 0) '  ET digital input Device Delay

            ' Horn digital input 
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R2(79, 0), 20) '  Horn digital input source
            InputSensorCalib.cbDIHPolarity.SelectedIndex = Parameter_array_GC1031_R2(80, 0) '  Horn digital input polarity
            InputSensorCalib.cbDIHAction.SelectedIndex = Parameter_array_GC1031_R2(81, 0) '  Horn digital input Action
            InputSensorCalib.cbDIHActiv.SelectedIndex = Parameter_array_GC1031_R2(82, 0) '  Horn digital input Activation
            InputSensorCalib.udDIHDelay.Value = Parameter_array_GC1031_R2(83, 0) '  Horn digital input Device Delay

            ' S4 Sensor 
            InputSensorCalib.cbS4SensorSelection.SelectedIndex = Parameter_array_GC1031_R2(144, 0) '   S4 Sensor selection
            ' The S4 digital input uses the same five-parameter layout, at 145..149, after the
            ' sensor selection at 144.
            InputSensorCalib.cbS4DigitalInputSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R2(145, 0), 20) '  S4 Sensor digital input source
            InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex = Parameter_array_GC1031_R2(146, 0) '  S4 Sensor digital input polarity
            InputSensorCalib.cbS4DigitalInputAction.SelectedIndex = Parameter_array_GC1031_R2(147, 0) '  S4 Sensor digital input Action
            InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex = Parameter_array_GC1031_R2(148, 0) '  S4 Sensor digital input Activation
            InputSensorCalib.udS4DigitalInputDelay.Value = Parameter_array_GC1031_R2(149, 0) '  S4 Sensor digital input Device Delay

            ' LOP Resistive Input
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R2(114, 0), 20) '  Lop resistive digital input source
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex = Parameter_array_GC1031_R2(115, 0) '  Lop resistive digital input polarity
            InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex = Parameter_array_GC1031_R2(116, 0) '  Lop resistive digital input Action
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex = Parameter_array_GC1031_R2(117, 0) '  Lop resistive digital input Activation
            InputSensorCalib.udLOPResistiveDIDelay.Value = Parameter_array_GC1031_R2(118, 0) '  Lop resistive digital input Device Delay

            ' Fault Actions 
            InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex = Parameter_array_GC1031_R2(57, 0) ' Engine temperature circuit fault action
            InputSensorCalib.chFlsShutdownEnable.CheckState = Parameter_array_GC1031_R2(84, 0) ' Fuel Level Shutdown fault enable
            ' Scaled values are column 0 divided by column 5. For example, 250 with scale 10 shows
            ' as 25. NumericUpDown.Value throws if the result is outside the control's
            ' Minimum..Maximum, which ends loading with False.
            InputSensorCalib.udFuelShutThresh.Value = Parameter_array_GC1031_R2(85, 0) / Parameter_array_GC1031_R2(85, 5) ' Fuel Level Shutdown fault threshold
            InputSensorCalib.chFlsWarningEnable.CheckState = Parameter_array_GC1031_R2(86, 0) ' Fuel Level Low Warning enable
            InputSensorCalib.udFuelNotThresh.Value = Parameter_array_GC1031_R2(87, 0) / Parameter_array_GC1031_R2(87, 5) ' Fuel Level Low Warning Threshold
            InputSensorCalib.udFuelCap.Value = Parameter_array_GC1031_R2(88, 0) / Parameter_array_GC1031_R2(88, 5) ' Fuel tank Capacity
            InputSensorCalib.chFuelTheftAlarm.CheckState = Parameter_array_GC1031_R2(89, 0) ' Fuel Theft Alarm Enable
            InputSensorCalib.udFuelTheftTh.Value = Parameter_array_GC1031_R2(90, 0) / Parameter_array_GC1031_R2(90, 5) ' Fuel Theft Alarm Threshold
            InputSensorCalib.cbFuelAction.SelectedIndex = Parameter_array_GC1031_R2(91, 0) ' Fuel Level Action
            InputSensorCalib.cbFlsReference.SelectedIndex = Parameter_array_GC1031_R2(92, 0) ' Fuel Level reference

            ' LOP Resistive Input
            InputSensorCalib.chLOPShutDownEnable.CheckState = Parameter_array_GC1031_R2(119, 0) '  Lop resistive LOP shutdown enable
            InputSensorCalib.udLOPShutDownThreshold.Value = Parameter_array_GC1031_R2(120, 0) / Parameter_array_GC1031_R2(120, 5) ' '  Lop resistive LOP shutdown threshold
            InputSensorCalib.chLOPLevelWarningEnable.CheckState = Parameter_array_GC1031_R2(121, 0) '  Lop resistive LOP warning enable
            InputSensorCalib.udLOPWarningThreshold.Value = Parameter_array_GC1031_R2(122, 0) / Parameter_array_GC1031_R2(122, 5) ' '  Lop resistive LOP warning threshold
            InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex = Parameter_array_GC1031_R2(123, 0) ' '  Lop resistive circuit fault action

            ' S4 sensor
            InputSensorCalib.chS4ShutdownEnable.CheckState = Parameter_array_GC1031_R2(150, 0) ' S4 Sensor Shutdown Enabled
            InputSensorCalib.udS4ShutdownThreshold.Value = Parameter_array_GC1031_R2(151, 0) / Parameter_array_GC1031_R2(120, 5) ' '  S4 sensor shutdown threshold
            InputSensorCalib.chS4WarningEnable.CheckState = Parameter_array_GC1031_R2(152, 0) ' S4 Sensor Warning Enabled
            InputSensorCalib.udS4WarningThreshold.Value = Parameter_array_GC1031_R2(153, 0) / Parameter_array_GC1031_R2(122, 5) ' '  S4 sensor warning threshold
            InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex = Parameter_array_GC1031_R2(154, 0) ' S4 Sensor circuit fault action

            ' Load Tables Data of corresponding Sensors

            For index = 0 To 9

                ' Each sensor table has 10 points, stored as x,y pairs: x at base + 2*index, y at
                ' base + 2*index + 1. LOP uses 124..143, ET uses 58..77 and FLS uses 93..112, so a
                ' pair never overlaps the next block (144, 78 and 113).
                InputSensorCalib.tbLOPx(index).Text = Parameter_array_GC1031_R2(124 + 2 * index, 0).ToString() ' LOP resistive sensor resistive values
                ' Pressure and level y values are divided by their own column 5 scale, but the x
                ' resistance values are shown unscaled.
                InputSensorCalib.tbLOPy(index).Text = (Parameter_array_GC1031_R2(125 + 2 * index, 0) / Parameter_array_GC1031_R2(125 + 2 * index, 5)).ToString() ' LOP resistive sensor pressure values

                InputSensorCalib.tbETx(index).Text = Parameter_array_GC1031_R2(58 + 2 * index, 0).ToString() ' analog Et resistance values
                ' ET temperatures are stored in Kelvin and are not divided by column 5. For
                ' example, 363 shows as 90.
                InputSensorCalib.tbETy(index).Text = (Parameter_array_GC1031_R2(59 + 2 * index, 0) - 273).ToString() ' analog ET temperature value (converted from Kelvin to Celcius)

                InputSensorCalib.tbFLSx(index).Text = Parameter_array_GC1031_R2(93 + 2 * index, 0).ToString() ' FLS Resistance values
                InputSensorCalib.tbFLSy(index).Text = (Parameter_array_GC1031_R2(94 + 2 * index, 0) / Parameter_array_GC1031_R2(94 + 2 * index, 5)).ToString() ' FLS Level values

            Next

            ' This reads the selection made from index 144 above, so the S4 table must be filled
            ' after that line. The comparison is against the item text, so these strings must
            ' match the combo box items exactly. With no selection, neither test is true and the
            ' Else branch runs.
            If InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor (4-20 mA LOP)" Then
                For index = 0 To 9

                    ' S4 table pairs occupy 155..174, with x at 155 + 2*index and y at the next
                    ' index. Index 175 starts the outputs.
                    InputSensorCalib.tbS4x(index).Text = (Parameter_array_GC1031_R2(155 + 2 * index, 0) / Parameter_array_GC1031_R2(155 + 2 * index, 5)).ToString() ' S4 sensor LOP values
                    InputSensorCalib.tbS4y(index).Text = (Parameter_array_GC1031_R2(156 + 2 * index, 0) / Parameter_array_GC1031_R2(156 + 2 * index, 5)).ToString() ' S4 sensor current values

                Next
            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "0-5V Sensor" Then
                For index = 0 To 9

                    ' In this mode the x value uses a fixed divisor of 10 instead of column 5. For
                    ' example, a stored 25 shows as 2.5.
                    InputSensorCalib.tbS4x(index).Text = CStr(Parameter_array_GC1031_R2(155 + 2 * index, 0) / 10) ' S4 LOP values
                    InputSensorCalib.tbS4y(index).Text = (Parameter_array_GC1031_R2(156 + 2 * index, 0) / Parameter_array_GC1031_R2(156 + 2 * index, 5)).ToString() ' S4 sensor current values

                Next
            Else
                For index = 0 To 9

                    ' For any other S4 selection the table is not read from the array. Every row
                    ' gets the same fixed x and y entries.
                    InputSensorCalib.tbS4x(index).Text = "4" ' S4 LOP values
                    InputSensorCalib.tbS4y(index).Text = CStr(NumberOfAuxiliaryStings1X) ' S4 sensor current values

                Next
            End If
            '*****************************
            ' 7. Digital Outputs Menu
            '*****************************

            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R2(175, 0), 104) ' DOA source
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R2(177, 0), 104) ' DOB source
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R2(179, 0), 104) ' DOC source
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R2(181, 0), 104) ' DOD source
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R2(183, 0), 104) ' DOE source
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R2(185, 0), 104) ' DOF source
            frmOutputs.cbDOAPol.SelectedIndex = Parameter_array_GC1031_R2(176, 0) ' DOA Polarity
            frmOutputs.cbDOBPol.SelectedIndex = Parameter_array_GC1031_R2(178, 0) ' DOB Polarity
            frmOutputs.cbDOCPol.SelectedIndex = Parameter_array_GC1031_R2(180, 0) ' DOC Polarity
            frmOutputs.cbDODPol.SelectedIndex = Parameter_array_GC1031_R2(182, 0) ' DOD Polarity
            frmOutputs.cbDOEPol.SelectedIndex = Parameter_array_GC1031_R2(184, 0) ' DOE Polarity
            frmOutputs.cbDOFPol.SelectedIndex = Parameter_array_GC1031_R2(186, 0) ' DOF Polarity

            '*****************************
            ' 8. Timers Menu
            '*****************************

            frmTimers.udCrankTime.Value = Parameter_array_GC1031_R2(187, 0) / Parameter_array_GC1031_R2(187, 5) ' Crank time
            frmTimers.udCrankRest.Value = Parameter_array_GC1031_R2(188, 0) / Parameter_array_GC1031_R2(188, 5) ' Crank rest time
            frmTimers.udManStartDelay.Value = Parameter_array_GC1031_R2(189, 0) / Parameter_array_GC1031_R2(189, 5) ' Manual start delay
            frmTimers.udAutoStartDelay.Value = Parameter_array_GC1031_R2(190, 0) / Parameter_array_GC1031_R2(190, 5) ' Auto start delay
            frmTimers.udMonOn.Value = Parameter_array_GC1031_R2(191, 0) / Parameter_array_GC1031_R2(191, 5) ' Mon on
            frmTimers.udMainsTrans.Value = Parameter_array_GC1031_R2(192, 0) / Parameter_array_GC1031_R2(192, 5) ' Mains transient timer
            frmTimers.udGenTrans.Value = Parameter_array_GC1031_R2(193, 0) / Parameter_array_GC1031_R2(193, 5) ' Generator transient timer
            frmTimers.udWarmUpDelay.Value = Parameter_array_GC1031_R2(194, 0) / Parameter_array_GC1031_R2(194, 5) ' Warm up delay timer
            frmTimers.udReturnDelay.Value = Parameter_array_GC1031_R2(195, 0) / Parameter_array_GC1031_R2(195, 5) ' Return delay timer
            frmTimers.udCoolTime.Value = Parameter_array_GC1031_R2(196, 0) / Parameter_array_GC1031_R2(196, 5) ' Cooling timer
            ' The stop solenoid timer is at 198 and the failed-to-stop timer at 197, so the
            ' control order here does not follow the index order. Match controls by index when
            ' editing.
            frmTimers.udStopSol.Value = Parameter_array_GC1031_R2(198, 0) / Parameter_array_GC1031_R2(198, 5) ' Stop solenoid timer
            frmTimers.udFailStop.Value = Parameter_array_GC1031_R2(197, 0) / Parameter_array_GC1031_R2(197, 5) ' Failed to stop timer
            frmTimers.udTransTime.Value = Parameter_array_GC1031_R2(199, 0) / Parameter_array_GC1031_R2(199, 5) ' Transition time
            frmTimers.udPowerSave.Value = Parameter_array_GC1031_R2(200, 0) / Parameter_array_GC1031_R2(200, 5) ' Power Save timer
            frmTimers.udPageDisplay.Value = Parameter_array_GC1031_R2(201, 0) / Parameter_array_GC1031_R2(201, 5) ' Page Display timer
            frmTimers.udDeepSleep.Value = Parameter_array_GC1031_R2(202, 0) / Parameter_array_GC1031_R2(202, 5) ' Deep Sleep Timer
            frmTimers.udAudAlarm.Value = Parameter_array_GC1031_R2(203, 0) / Parameter_array_GC1031_R2(203, 5) ' Audile Alarm Duration
            frmTimers.udTestMode.Value = Parameter_array_GC1031_R2(204, 0) / Parameter_array_GC1031_R2(204, 5) ' Auto Test Mode Timer

            '*****************************
            ' 9. Generator Menu
            '*****************************

            frmGenerator.rbAltFitYes.Checked = Convert.ToBoolean(Parameter_array_GC1031_R2(205, 0)) ' Alternator fitted?
            ' Both radio buttons are set explicitly from the same value, so they stay opposite
            ' even if they are not grouped. Any nonzero value selects Yes.
            frmGenerator.rbAltFitNo.Checked = Not Convert.ToBoolean(Parameter_array_GC1031_R2(205, 0))
            frmGenerator.cbPoles.SelectedIndex = Parameter_array_GC1031_R2(206, 0) ' Number of poles
            frmGenerator.cbACSys.SelectedIndex = Parameter_array_GC1031_R2(207, 0) ' AC system type
            frmGenerator.udLoadVolt.Value = Parameter_array_GC1031_R2(208, 0) / Parameter_array_GC1031_R2(208, 5) ' Load Voltage registers
            frmGenerator.udLoadFreq.Value = Parameter_array_GC1031_R2(209, 0) / Parameter_array_GC1031_R2(209, 5) ' Load Frequency
            frmGenerator.chAltPhRevDetection.CheckState = Parameter_array_GC1031_R2(210, 0) ' Generator Phase reversal detection 
            frmGenerator.cbDGPhaseRotAct.SelectedIndex = Parameter_array_GC1031_R2(211, 0) ' Alt Phase rotation Action
            frmGenerator.cbLMAutoLoadTfr.CheckState = Parameter_array_GC1031_R2(212, 0) ' Auto load transfer
            frmGenerator.udNominalVoltage.Value = Parameter_array_GC1031_R2(213, 0) / Parameter_array_GC1031_R2(213, 5) ' Nominal Voltage 
            frmGenerator.udNominalFreq.Value = Parameter_array_GC1031_R2(214, 0) / Parameter_array_GC1031_R2(214, 5) ' Nominal Frequency

            '**********************************************
            ' Under and Over Voltage

            frmGenerator.chUVShut.CheckState = Parameter_array_GC1031_R2(215, 0) ' Under voltage shutdown alarm 
            ' Voltage alarms are stored as shutdown-under (215/216), warning-under (217/218),
            ' shutdown-over (219/220) and warning-over (221/222). The assignment order below
            ' groups them by shutdown and warning instead.
            frmGenerator.udUVShutTh.Value = Parameter_array_GC1031_R2(216, 0) / Parameter_array_GC1031_R2(216, 5) ' Under voltage shutdown Threshold
            frmGenerator.chOVShut.CheckState = Parameter_array_GC1031_R2(219, 0) ' Over voltage shutdown alarm 
            frmGenerator.udOVShutTh.Value = Parameter_array_GC1031_R2(220, 0) / Parameter_array_GC1031_R2(220, 5) ' Over voltage shutdown Threshold
            frmGenerator.chUVWar.CheckState = Parameter_array_GC1031_R2(217, 0) ' Under voltage warning alarm 
            frmGenerator.udUVWarTh.Value = Parameter_array_GC1031_R2(218, 0) / Parameter_array_GC1031_R2(218, 5) ' Under voltage warning Threshold
            frmGenerator.chOVWar.CheckState = Parameter_array_GC1031_R2(221, 0) ' Over voltage warning alarm 
            frmGenerator.udOVWarTh.Value = Parameter_array_GC1031_R2(222, 0) / Parameter_array_GC1031_R2(222, 5) ' Over voltage warning Threshold

            '**********************************************
            ' Under and Over Frequency

            frmGenerator.chUFShut.CheckState = Parameter_array_GC1031_R2(223, 0) ' Under Frequency shutdown alarm 
            frmGenerator.udUFShutTh.Value = Parameter_array_GC1031_R2(224, 0) / Parameter_array_GC1031_R2(224, 5) ' Under Frequency shutdown Threshold
            frmGenerator.chOFShut.CheckState = Parameter_array_GC1031_R2(227, 0) ' Over Frequency shutdown alarm 
            frmGenerator.udOFShutTh.Value = Parameter_array_GC1031_R2(228, 0) / Parameter_array_GC1031_R2(228, 5) ' Over Frequency shutdown Threshold
            frmGenerator.chUFWar.CheckState = Parameter_array_GC1031_R2(225, 0) ' Under Frequency warning alarm 
            frmGenerator.udUFWarTh.Value = Parameter_array_GC1031_R2(226, 0) / Parameter_array_GC1031_R2(226, 5) ' Under Frequency warning Threshold
            frmGenerator.chOFWar.CheckState = Parameter_array_GC1031_R2(229, 0) ' Over Frequency warning alarm 
            frmGenerator.udOFWarTh.Value = Parameter_array_GC1031_R2(230, 0) / Parameter_array_GC1031_R2(230, 5) ' Over Frequency warning Threshold

            '**********************************************
            frmGenerator.udCTPri.Value = Parameter_array_GC1031_R2(231, 0) / Parameter_array_GC1031_R2(231, 5) ' Gen CT Primary
            frmGenerator.cbOCAction.SelectedIndex = Parameter_array_GC1031_R2(232, 0) ' Over current action
            frmGenerator.udOCTh.Value = Parameter_array_GC1031_R2(233, 0) / Parameter_array_GC1031_R2(233, 5) ' Over current threshold
            frmGenerator.udOCDelay.Value = Parameter_array_GC1031_R2(234, 0) / Parameter_array_GC1031_R2(234, 5) ' Over current delay
            frmGenerator.cbCTLocation.SelectedIndex = Parameter_array_GC1031_R2(235, 0) ' Gen CT Location
            frmGenerator.udGenRate.Value = Parameter_array_GC1031_R2(236, 0) / Parameter_array_GC1031_R2(236, 5) ' Gen Rate
            frmGenerator.cbOLAction.SelectedIndex = Parameter_array_GC1031_R2(237, 0) ' Overload action
            frmGenerator.udLoadMonTh.Value = Parameter_array_GC1031_R2(238, 0) / Parameter_array_GC1031_R2(238, 5) ' load monitor level
            frmGenerator.udOLDelay.Value = Parameter_array_GC1031_R2(239, 0) / Parameter_array_GC1031_R2(239, 5) ' Over load delay
            frmGenerator.cbLoadUnbalAction1.SelectedIndex = Parameter_array_GC1031_R2(240, 0) ' load unbalance action
            frmGenerator.udLoadUnbalTh1.Value = Parameter_array_GC1031_R2(241, 0) / Parameter_array_GC1031_R2(241, 5) ' load unbalance threshold
            frmGenerator.udLoadUnbalDelay1.Value = Parameter_array_GC1031_R2(242, 0) / Parameter_array_GC1031_R2(242, 5) ' load unbalance delay
            frmGenerator.chExtOLTripEn.CheckState = Parameter_array_GC1031_R2(243, 0) ' External overload trip enable
            frmGenerator.udExtOLTripThresh.Value = Parameter_array_GC1031_R2(244, 0) / Parameter_array_GC1031_R2(244, 5) ' External overload trip threshold

            '*****************************
            ' 10. Mains
            '*****************************

            frmMains.chMainsMonEn.CheckState = Parameter_array_GC1031_R2(245, 0) ' Mains Monitor enable
            ' Mains parameters run consecutively from 245 to 260. Trip and return thresholds come
            ' in pairs, each scaled separately.
            frmMains.cbMainsSys11.SelectedIndex = Parameter_array_GC1031_R2(246, 0) ' Mains supply system
            frmMains.cbMainsPhRevDetection.CheckState = Parameter_array_GC1031_R2(247, 0) ' Mains Phase reversal detection 
            frmMains.cbMainsPhaseRotAct.SelectedIndex = Parameter_array_GC1031_R2(248, 0) ' Mains Phase rotation Action
            frmMains.chUVEnable.CheckState = Parameter_array_GC1031_R2(249, 0) ' Mains Under Voltage Enable
            frmMains.udUVTrip.Value = Parameter_array_GC1031_R2(250, 0) / Parameter_array_GC1031_R2(250, 5) ' Mains Under voltage Trip threshold
            frmMains.udUVReturn.Value = Parameter_array_GC1031_R2(251, 0) / Parameter_array_GC1031_R2(251, 5) ' Mains Under voltage Return threshold
            frmMains.chOVEnable.CheckState = Parameter_array_GC1031_R2(252, 0) ' Mains Over Voltage Enable
            frmMains.udOVTrip.Value = Parameter_array_GC1031_R2(253, 0) / Parameter_array_GC1031_R2(253, 5) ' Mains Over voltage Trip threshold
            frmMains.udOVReturn.Value = Parameter_array_GC1031_R2(254, 0) / Parameter_array_GC1031_R2(254, 5) ' Mains Over voltage Return threshold
            frmMains.chUFEnable.CheckState = Parameter_array_GC1031_R2(255, 0) ' Mains Under Frequency Enable
            frmMains.udUFTrip.Value = Parameter_array_GC1031_R2(256, 0) / Parameter_array_GC1031_R2(256, 5) ' Mains Under Frequency Trip threshold
            frmMains.udUFReturn.Value = Parameter_array_GC1031_R2(257, 0) / Parameter_array_GC1031_R2(257, 5) ' Mains Under Frequency Return threshold
            frmMains.chOFEnable.CheckState = Parameter_array_GC1031_R2(258, 0) ' Mains Over Frequency Enable
            frmMains.udOFTrip.Value = Parameter_array_GC1031_R2(259, 0) / Parameter_array_GC1031_R2(259, 5) ' Mains Over Frequency Trip threshold
            frmMains.udOFReturn.Value = Parameter_array_GC1031_R2(260, 0) / Parameter_array_GC1031_R2(260, 5) ' Mains Over Frequency Return threshold

            '*****************************
            ' 11. Engine Menu
            '*****************************

            frmEngine.udStartAttempts.Value = Parameter_array_GC1031_R2(261, 0) / Parameter_array_GC1031_R2(261, 5) ' Number of start attempts

            frmEngine.chDisOil.CheckState = Parameter_array_GC1031_R2(262, 0) ' Disable low oil pressure during cranking
            frmEngine.udDisOilTh.Value = Parameter_array_GC1031_R2(263, 0) / Parameter_array_GC1031_R2(263, 5) ' Disable oil pressure threshold
            frmEngine.chPresMonStartSwitch.CheckState = Parameter_array_GC1031_R2(264, 0) ' Boolean to represent a presence of a start switch
            frmEngine.chPresMonStartSensor.CheckState = Parameter_array_GC1031_R2(265, 0) ' Boolean to represent a presence of a start Sensor
            frmEngine.chDisOilSwitch.CheckState = Parameter_array_GC1031_R2(266, 0) ' Boolean to represent a presence of a start switch
            frmEngine.udPresTranTime.Value = Parameter_array_GC1031_R2(267, 0) / Parameter_array_GC1031_R2(267, 5) ' Parameter used for presence monitor either start sensor or start switch
            frmEngine.udDisFreq.Value = Parameter_array_GC1031_R2(268, 0) / Parameter_array_GC1031_R2(268, 5) ' Disable frequency and oil pressure during cranking
            frmEngine.udDisSpeed.Value = Parameter_array_GC1031_R2(269, 0) / Parameter_array_GC1031_R2(269, 5) ' Disable frequency threshold
            frmEngine.cbEngineSpeed.SelectedIndex = Parameter_array_GC1031_R2(270, 0) ' Speed Sensor
            frmEngine.udTeeth.Value = Parameter_array_GC1031_R2(271, 0) / Parameter_array_GC1031_R2(271, 5) ' Number of flywheel teeth

            frmEngine.chUSShut.CheckState = Parameter_array_GC1031_R2(272, 0) ' Under speed shutdown alarm
            frmEngine.udUSShutTh.Value = Parameter_array_GC1031_R2(273, 0) / Parameter_array_GC1031_R2(273, 5) ' Under speed shutdown alarm Threshold
            frmEngine.udUSShutDelay.Value = Parameter_array_GC1031_R2(274, 0) / Parameter_array_GC1031_R2(274, 5) ' Under speed shutdown alarm Delay
            frmEngine.udOSShutTh.Value = Parameter_array_GC1031_R2(275, 0) / Parameter_array_GC1031_R2(275, 5) ' Over speed shutdown alarm Threshold
            frmEngine.udOSShutDelay.Value = Parameter_array_GC1031_R2(276, 0) / Parameter_array_GC1031_R2(276, 5) ' Over speed shutdown alarm Delay
            frmEngine.udOvrSpdLmit2.Value = Parameter_array_GC1031_R2(277, 0) / Parameter_array_GC1031_R2(277, 5) ' Over speed limit2

            frmEngine.cbLowBatAction.SelectedIndex = Parameter_array_GC1031_R2(278, 0) ' Low battery action
            frmEngine.udLowBatTh.Value = Parameter_array_GC1031_R2(279, 0) / Parameter_array_GC1031_R2(279, 5) ' Low battery voltage threshold
            frmEngine.udLowBatDelay.Value = Parameter_array_GC1031_R2(280, 0) / Parameter_array_GC1031_R2(280, 5) ' Low battery delay
            frmEngine.cbHighBatAction.SelectedIndex = Parameter_array_GC1031_R2(281, 0) ' High battery action
            frmEngine.udHighBatTh.Value = Parameter_array_GC1031_R2(282, 0) / Parameter_array_GC1031_R2(282, 5) ' High battery voltage threshold
            frmEngine.udHighBatDelay.Value = Parameter_array_GC1031_R2(283, 0) / Parameter_array_GC1031_R2(283, 5) ' High battery delay

            ' The preheat time and temperature at 284 and 286 are used unscaled, unlike the
            ' neighbouring battery values.
            frmEngine.udPHTime.Value = Parameter_array_GC1031_R2(284, 0) ' PH time
            frmEngine.chPHTempEn.CheckState = Parameter_array_GC1031_R2(285, 0) ' PH temperature dependency enable
            frmEngine.udPHTemp.Value = Parameter_array_GC1031_R2(286, 0) ' PH Temperature threshold

            '*****************************
            ' 12. Maintenance Menu
            '*****************************

            Dim dp As New System.Globalization.DateTimeFormatInfo
            dp.ShortDatePattern = "dd/MM/yyyy"
            dp.DateSeparator = "/"


            ' Store the date in a variable
            Dim tstring As String = Parameter_array_GC1031_R2(289, 0) & "/" & Parameter_array_GC1031_R2(290, 0) & "/" & Parameter_array_GC1031_R2(291, 0)

            frmMaintenance.cbMnanceAction.SelectedIndex = Parameter_array_GC1031_R2(287, 0) ' Maintenance action
            frmMaintenance.udMnanceHrsValue.Value = Parameter_array_GC1031_R2(288, 0) / Parameter_array_GC1031_R2(288, 5) ' Server Due Hour
            ' The date string was built before the maintenance controls are set. The conversion
            ' itself happens here, after the action and hours, so a bad date leaves those two
            ' already updated.
            frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(tstring, dp)

            '*****************************
            ' 13. Governor Menu
            '*****************************

            frmGovernor.cbGovActApp.SelectedIndex = Parameter_array_GC1031_R2(292, 0) ' Actuator application
            frmGovernor.udActSpeed1.Value = Parameter_array_GC1031_R2(293, 0) / Parameter_array_GC1031_R2(293, 5) ' Actuator speed adjustment1
            frmGovernor.cbActDir1.SelectedIndex = Parameter_array_GC1031_R2(294, 0) ' Actuator direction
            ' Set speed selection is read from 301, ahead of 295..300 below. Control order and
            ' index order differ here.
            frmGovernor.cbSetSpeedSel1.SelectedIndex = Parameter_array_GC1031_R2(301, 0) ' Set speed selection

            ' Crank boost at 295 is a raw percentage with no column 5 divisor.
            frmGovernor.udCrankBoost1.Value = Parameter_array_GC1031_R2(295, 0) ' % increase in RAS and servo kp, kd and ki during cranking
            frmGovernor.udInitLowSpdDelay.Value = Parameter_array_GC1031_R2(296, 0) / Parameter_array_GC1031_R2(296, 5) ' low speed delay time
            frmGovernor.udInitLowSpd.Value = Parameter_array_GC1031_R2(297, 0) / Parameter_array_GC1031_R2(297, 5) ' Low speed
            frmGovernor.udPidTrigSpd.Value = Parameter_array_GC1031_R2(298, 0) / Parameter_array_GC1031_R2(298, 5) ' PID Trig speed
            frmGovernor.udRampUpTime.Value = Parameter_array_GC1031_R2(299, 0) / Parameter_array_GC1031_R2(299, 5) ' Ramp up time
            frmGovernor.udPIDOnTime.Value = Parameter_array_GC1031_R2(300, 0) / Parameter_array_GC1031_R2(300, 5) ' PID On Time

            ' Gen set speed is at 303 and droop at 302, and droop is used unscaled.
            frmGovernor.udGenSetSpeed.Value = Parameter_array_GC1031_R2(303, 0) / Parameter_array_GC1031_R2(303, 5) ' Gen set speed
            frmGovernor.udDroop1.Value = Parameter_array_GC1031_R2(302, 0) ' Droop setting (%)

            ' PID gains, dither, gain shed trigger, load factors and run steps occupy 304..311,
            ' each divided by its own column 5 scale.
            frmGovernor.udGenPIDKp.Value = Parameter_array_GC1031_R2(304, 0) / Parameter_array_GC1031_R2(304, 5) ' Gen PID Kp
            frmGovernor.udGenPIDKi.Value = Parameter_array_GC1031_R2(305, 0) / Parameter_array_GC1031_R2(305, 5) ' Gen PID Ki
            frmGovernor.udGenPIDKd.Value = Parameter_array_GC1031_R2(306, 0) / Parameter_array_GC1031_R2(306, 5) ' Gen PID Kd
            frmGovernor.udGenDither.Value = Parameter_array_GC1031_R2(307, 0) / Parameter_array_GC1031_R2(307, 5) ' Gen Dither
            frmGovernor.udGenGSTrigger.Value = Parameter_array_GC1031_R2(308, 0) / Parameter_array_GC1031_R2(308, 5) ' Gen Gain shed trigger
            frmGovernor.udGenLoadFact.Value = Parameter_array_GC1031_R2(309, 0) / Parameter_array_GC1031_R2(309, 5) ' Gen Load factor
            frmGovernor.udGenUnloadFact.Value = Parameter_array_GC1031_R2(310, 0) / Parameter_array_GC1031_R2(310, 5) ' Gen Unload factor
            frmGovernor.udRunSteps.Value = Parameter_array_GC1031_R2(311, 0) / Parameter_array_GC1031_R2(311, 5) ' Run steps

            '*********************************************************************************************
            ' Show Auxilary strings 

            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings(0).ToString.TrimEnd("") ' DIA Name
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings(1).ToString.TrimEnd("") ' DIB Name
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings(2).ToString.TrimEnd("") ' DIC Name
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings(3).ToString.TrimEnd("") ' DID Name
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings(4).ToString.TrimEnd("") ' DIE Name

            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings(5).ToString.TrimEnd("") ' DIF Name
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings(6).ToString.TrimEnd("") ' Engine temperature digital input name
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings(7).ToString.TrimEnd("") ' DIH input name
            InputSensorCalib.tbS4DigitalInputName.Text = Aux_Inputs_Strings(8).ToString.TrimEnd("") '  S4 Digital input name

            frmModule.tbProfileId.Text = Aux_Inputs_Strings(9).ToString.TrimEnd("") ' Profile Id

        Catch ex As Exception

            ' The exception is discarded, so the caller only learns that loading stopped, not
            ' which parameter caused it.
            Return False ' false to indicate that an exception has occured

        End Try

        Return True

    End Function
End Module
