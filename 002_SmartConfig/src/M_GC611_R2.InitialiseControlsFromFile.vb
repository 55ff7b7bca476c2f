' Copies a settings table and a list of name strings, which other routines have already loaded,
' into the controls of several configuration forms. Each numbered row of Parameter_array_GC611_R2
' feeds one control. Column 0 holds the stored value, and for scaled quantities column 5 holds the
' divisor that turns it into the number shown. Selection fields take column 0 directly as a list
' index or check state. Source and action fields go through GetStringFromInteger and are matched
' by item text. At the end, twelve character codes are rebuilt into the engine serial number, and
' the Aux_Inputs_Strings entries become input names and the profile id.
Partial Module M_GC611_R2

    ''' <summary>
    ''' Returns True only if every assignment below succeeds. It reads the module's arrays and
    ''' temp_string_engine, so those must already be populated before it is called. Each control on
    ''' the default form instances is overwritten with whatever the rows hold, with no range checks
    ''' of its own.
    ''' </summary>
    Public Function InitialiseControlsFromFile_GC611_R2() As Boolean

        ' Any exception stops the copy at the failing control. Controls set before it keep their
        ' new values and later ones keep their old values, so a False result can leave the forms
        ' half loaded.
        Try
            'Initialise controls with the corresponding values from the subroutines:GetParametersFromFile, GetCalibrationFromFile, GetTextStringsFromFile

            'Frame 1: Parameters
            '********************************************************************** 
            frmModule.cbPowerOnMode.SelectedIndex = Parameter_array_GC611_R2(0, 0)   ' Product Configuration         
            ' CheckState is assigned straight from the integer in column 0. Only 0, 1 and 2 map to
            ' Unchecked, Checked and Indeterminate, and any other value makes the setter throw,
            ' which ends the run in the Catch.
            frmModule.chPowerOnLampTest.CheckState = Parameter_array_GC611_R2(1, 0)  ' Power On Lamp Test
            frmModule.chDeepSleepEn.CheckState = Parameter_array_GC611_R2(2, 0)      ' DeepSLEEP enable
            frmModule.chAutoClearWarningEnable.CheckState = Parameter_array_GC611_R2(3, 0)     ' Warning Alarm Autoclear Enable

            ' The contrast is shown unscaled. A NumericUpDown throws when given a value outside
            ' its Minimum and Maximum, so a stored value out of the control's range also ends in
            ' the Catch.
            frmModule.udContrast.Value = Parameter_array_GC611_R2(4, 0)             ' CONTRAST
            frmModule.chPowerSaveMode.CheckState = Parameter_array_GC611_R2(5, 0)    ' PowerSave Mode

            'Frame 2:  Digital Input A,B,C,D,E 
            '********************************************************************** 
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(Parameter_array_GC611_R2(6, 0), 54)
            ' Each digital input uses five consecutive rows: source, polarity, action, activation
            ' and delay. Input A uses rows 6 to 10, B uses 11 to 15, and so on up to E at 26 to
            ' 30. Only the source goes through GetStringFromInteger with 54 and is chosen by item;
            ' the other three lists are chosen by position.
            DigitalInputs.cbDIAPolarity.SelectedIndex = Parameter_array_GC611_R2(7, 0)
            DigitalInputs.cbDIAAction.SelectedIndex = Parameter_array_GC611_R2(8, 0)
            DigitalInputs.cbDIAActiv.SelectedIndex = Parameter_array_GC611_R2(9, 0)
            ' The row for input A's delay comes from the value of NumberOfAuxiliaryStings rather
            ' than a literal, so that value decides which row feeds this control.
            DigitalInputs.udDIADelay.Value = Parameter_array_GC611_R2(NumberOfAuxiliaryStings, 0)

            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(Parameter_array_GC611_R2(11, 0), 54)
            DigitalInputs.cbDIBPolarity.SelectedIndex = Parameter_array_GC611_R2(12, 0)
            DigitalInputs.cbDIBAction.SelectedIndex = Parameter_array_GC611_R2(13, 0)
            DigitalInputs.cbDIBActiv.SelectedIndex = Parameter_array_GC611_R2(14, 0)
            DigitalInputs.udDIBDelay.Value = Parameter_array_GC611_R2(15, 0)

            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(Parameter_array_GC611_R2(16, 0), 54)
            DigitalInputs.cbDICPolarity.SelectedIndex = Parameter_array_GC611_R2(17, 0)
            DigitalInputs.cbDICAction.SelectedIndex = Parameter_array_GC611_R2(18, 0)
            DigitalInputs.cbDICActiv.SelectedIndex = Parameter_array_GC611_R2(19, 0)
            DigitalInputs.udDICDelay.Value = Parameter_array_GC611_R2(20, 0)

            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(Parameter_array_GC611_R2(21, 0), 54)
            DigitalInputs.cbDIDPolarity.SelectedIndex = Parameter_array_GC611_R2(22, 0)
            DigitalInputs.cbDIDAction.SelectedIndex = Parameter_array_GC611_R2(23, 0)
            DigitalInputs.cbDIDActiv.SelectedIndex = Parameter_array_GC611_R2(24, 0)
            DigitalInputs.udDIDDelay.Value = Parameter_array_GC611_R2(25, 0)

            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(Parameter_array_GC611_R2(26, 0), 54)
            DigitalInputs.cbDIEPolarity.SelectedIndex = Parameter_array_GC611_R2(27, 0)
            DigitalInputs.cbDIEAction.SelectedIndex = Parameter_array_GC611_R2(28, 0)
            DigitalInputs.cbDIEActiv.SelectedIndex = Parameter_array_GC611_R2(29, 0)
            DigitalInputs.udDIEDelay.Value = Parameter_array_GC611_R2(30, 0)

            'Frame 3:  Engine Temperature           ETx(ohms) = ETx(mV)                   ETy(celsius) = ETy(C) x 10 
            '********************************************************************** 
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = Parameter_array_GC611_R2(31, 0)   ' keep the eqvivalent value in library
            ' The engine temperature block spans rows 31 to 41. Row 31 picks the analog source,
            ' rows 32 to 36 follow the same five-row digital input pattern, and rows 37 to 41 hold
            ' the shutdown and warning settings and the circuit fault action.
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(Parameter_array_GC611_R2(32, 0), 54)
            InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex = Parameter_array_GC611_R2(33, 0)
            InputSensorCalib.cbEngineTempDIAction.SelectedIndex = Parameter_array_GC611_R2(34, 0)
            InputSensorCalib.cbEngineTempDIActivation.SelectedIndex = Parameter_array_GC611_R2(35, 0)
            InputSensorCalib.udEngineTempDIDelay.Value = Parameter_array_GC611_R2(36, 0)

            InputSensorCalib.chEngineTempShutdownEnable.CheckState = Parameter_array_GC611_R2(37, 0)    ' enable/disable status for engine temp shutdown
            ' The shown threshold is column 0 divided by column 5. For example, a stored 950 with
            ' a divisor of 10 displays as 95. A zero divisor gives a result that a NumericUpDown
            ' cannot take, so the run ends in the Catch.
            InputSensorCalib.udEngineTempShutdownThreshold.Value = Parameter_array_GC611_R2(38, 0) / Parameter_array_GC611_R2(38, 5)
            InputSensorCalib.chEngineTempWarningEnable.CheckState = Parameter_array_GC611_R2(39, 0)    ' enable/disable status for engine temp warning alarm
            InputSensorCalib.udEngineTempWarningThreshold.Value = Parameter_array_GC611_R2(40, 0) / Parameter_array_GC611_R2(40, 5)
            InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex = Parameter_array_GC611_R2(41, 0) ' GC611

            'Frame 15: FLS
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = Parameter_array_GC611_R2(62, 0)
            ' The fuel level block spans rows 62 to 76. Row 62 is the analog source, rows 63 to 67
            ' are the digital input settings, and rows 68 to 76 hold the thresholds, capacity,
            ' theft alarm, action and reference.
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(Parameter_array_GC611_R2(63, 0), 54)  'GC611
            InputSensorCalib.cbDIHPolarity.SelectedIndex = Parameter_array_GC611_R2(64, 0)
            InputSensorCalib.cbDIHAction.SelectedIndex = Parameter_array_GC611_R2(65, 0)
            InputSensorCalib.cbDIHActiv.SelectedIndex = Parameter_array_GC611_R2(66, 0)
            InputSensorCalib.udDIHDelay.Value = Parameter_array_GC611_R2(67, 0)

            InputSensorCalib.chFlsShutdownEnable.CheckState = Parameter_array_GC611_R2(68, 0)
            InputSensorCalib.udFuelShutThresh.Value = Parameter_array_GC611_R2(69, 0) / Parameter_array_GC611_R2(69, 5)
            InputSensorCalib.chFlsWarningEnable.CheckState = Parameter_array_GC611_R2(70, 0)
            InputSensorCalib.udFuelNotThresh.Value = Parameter_array_GC611_R2(71, 0) / Parameter_array_GC611_R2(71, 5)
            ' Capacity and theft threshold use the same column 0 divided by column 5 scaling as
            ' the thresholds around them.
            InputSensorCalib.udFuelCap.Value = Parameter_array_GC611_R2(72, 0) / Parameter_array_GC611_R2(72, 5)
            InputSensorCalib.chFuelTheftAlarm.CheckState = Parameter_array_GC611_R2(73, 0)
            InputSensorCalib.udFuelTheftTh.Value = Parameter_array_GC611_R2(74, 0) / Parameter_array_GC611_R2(74, 5)
            InputSensorCalib.cbFuelAction.SelectedIndex = Parameter_array_GC611_R2(75, 0)
            InputSensorCalib.cbFlsReference.SelectedIndex = Parameter_array_GC611_R2(76, 0)

            'Frame 16: LOP Resistive               
            '' Extra parameters for S3 calibration /LOP calibration
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = Parameter_array_GC611_R2(97, 0)
            ' The resistive oil pressure block spans rows 97 to 107, with the five digital input
            ' rows at 98 to 102.
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(Parameter_array_GC611_R2(98, 0), 54)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex = Parameter_array_GC611_R2(99, 0)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex = Parameter_array_GC611_R2(100, 0)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex = Parameter_array_GC611_R2(101, 0)
            InputSensorCalib.udLOPResistiveDIDelay.Value = Parameter_array_GC611_R2(102, 0)

            InputSensorCalib.chLOPShutDownEnable.CheckState = Parameter_array_GC611_R2(103, 0)
            InputSensorCalib.udLOPShutDownThreshold.Value = Parameter_array_GC611_R2(104, 0) / Parameter_array_GC611_R2(104, 5)
            InputSensorCalib.chLOPLevelWarningEnable.CheckState = Parameter_array_GC611_R2(105, 0)
            InputSensorCalib.udLOPWarningThreshold.Value = Parameter_array_GC611_R2(106, 0) / Parameter_array_GC611_R2(106, 5)
            InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex = Parameter_array_GC611_R2(107, 0) '   - GC611
            ' LOP Current Sensor 
            InputSensorCalib.cbLOPCurrSelectn.SelectedIndex = Parameter_array_GC611_R2(128, 0)
            ' The current-sensor oil pressure block spans rows 128 to 138. Row 128, set just
            ' above, also decides below whether the current calibration table is loaded from the
            ' rows or filled with fixed values.
            InputSensorCalib.cbDIOSource.SelectedItem = GetStringFromInteger(Parameter_array_GC611_R2(129, 0), 54)
            InputSensorCalib.cbDIOPolarity.SelectedIndex = Parameter_array_GC611_R2(130, 0)
            InputSensorCalib.cbDIOAction.SelectedIndex = Parameter_array_GC611_R2(131, 0)
            InputSensorCalib.cbDIOActivation.SelectedIndex = Parameter_array_GC611_R2(132, 0)
            InputSensorCalib.udDIODelay.Value = Parameter_array_GC611_R2(133, 0)

            InputSensorCalib.chLOPCurShtEn.CheckState = Parameter_array_GC611_R2(134, 0)
            InputSensorCalib.udLOPCurShtThresh.Value = Parameter_array_GC611_R2(135, 0) / Parameter_array_GC611_R2(135, 5)
            InputSensorCalib.chLOPCurWarnEn.CheckState = Parameter_array_GC611_R2(136, 0)
            InputSensorCalib.udLOPCurWarnThresh.Value = Parameter_array_GC611_R2(137, 0) / Parameter_array_GC611_R2(137, 5)
            InputSensorCalib.cbS3CircuitFaultAction.SelectedIndex = Parameter_array_GC611_R2(138, 0)   ' --> GC611

            ' Calibration tables of LOP Resistive Sensor, Engine Temp and FLS
            For i As Integer = 0 To 9
                ' Three ten-point tables are filled in one pass, each stored as interleaved x, y
                ' row pairs. Resistive oil pressure uses rows 108 to 127, engine temperature rows
                ' 42 to 61, and fuel level rows 77 to 96. For i = 3 that reads rows 114/115, 48/49
                ' and 83/84. The x values are shown raw.
                InputSensorCalib.tbLOPx(i).Text = Parameter_array_GC611_R2(108 + 2 * i, 0).ToString
                ' Only the y values are divided by their column 5 divisor before being turned into
                ' text.
                InputSensorCalib.tbLOPy(i).Text = (Parameter_array_GC611_R2(109 + 2 * i, 0) / Parameter_array_GC611_R2(109 + 2 * i, 5)).ToString
                InputSensorCalib.tbETx(i).Text = Parameter_array_GC611_R2(42 + 2 * i, 0).ToString
                InputSensorCalib.tbETy(i).Text = (Parameter_array_GC611_R2(43 + 2 * i, 0) / Parameter_array_GC611_R2(43 + 2 * i, 5)).ToString
                InputSensorCalib.tbFLSx(i).Text = Parameter_array_GC611_R2(77 + 2 * i, 0).ToString
                InputSensorCalib.tbFLSy(i).Text = (Parameter_array_GC611_R2(78 + 2 * i, 0) / Parameter_array_GC611_R2(78 + 2 * i, 5)).ToString
            Next i

            ' Calibration table of LOP Current Sensor 
            If InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "Lube Oil Pressure" Then
                ' This branch runs only when the item selected from row 128 has exactly the text
                ' "Lube Oil Pressure". Any other item, or no item at all, takes the Else branch.
                For i As Integer = 0 To 9
                    ' Here x is divided by a fixed 10 instead of by column 5. For example, a
                    ' stored 120 shows as "12", while y uses its own divisor. Rows 139 to 158 hold
                    ' the ten pairs.
                    InputSensorCalib.tbLOPCurrx(i).Text = CStr(Parameter_array_GC611_R2(139 + 2 * i, 0) / 10)
                    InputSensorCalib.tbLOPCurry(i).Text = (Parameter_array_GC611_R2(140 + 2 * i, 0) / Parameter_array_GC611_R2(140 + 2 * i, 5)).ToString
                Next i
            Else
                For i As Integer = 0 To 9
                    ' Without that selection, every point is shown as 4 and 40 and rows 139 to 158
                    ' are not read. Each integer is turned into its text form by the implicit
                    ' conversion.
                    InputSensorCalib.tbLOPCurrx(i).Text = 4
                    InputSensorCalib.tbLOPCurry(i).Text = 40
                Next i
            End If

            'Frame 7: Outputs
            '********************************************************************** 
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(Parameter_array_GC611_R2(159, 0), 117)     'DOA ->CRANK source
            ' Each digital output has a source row followed by a polarity row, for outputs A to F
            ' at rows 159 to 170. Sources go through GetStringFromInteger with 117, a different
            ' second argument from the inputs' 54.
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(Parameter_array_GC611_R2(161, 0), 117)     'DOB ->FUEL SOLENOID source
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(Parameter_array_GC611_R2(163, 0), 117)     'DOC ->AL6 source
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(Parameter_array_GC611_R2(165, 0), 117)     'DOD ->AL7 source
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(Parameter_array_GC611_R2(167, 0), 117)     'DOE ->AL8 source
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(Parameter_array_GC611_R2(169, 0), 117)     'DOF ->AL9 source

            ' Polarities are list positions taken from the even rows 160 to 170.
            frmOutputs.cbDOAPol.SelectedIndex = Parameter_array_GC611_R2(160, 0)                                     'DOA Polarity
            frmOutputs.cbDOBPol.SelectedIndex = Parameter_array_GC611_R2(162, 0)                                     'DOB Polarity
            frmOutputs.cbDOCPol.SelectedIndex = Parameter_array_GC611_R2(164, 0)                                     'DOC Polarity
            frmOutputs.cbDODPol.SelectedIndex = Parameter_array_GC611_R2(166, 0)                                     'DOD Polarity
            frmOutputs.cbDOEPol.SelectedIndex = Parameter_array_GC611_R2(168, 0)                                     'DOE Polarity
            frmOutputs.cbDOFPol.SelectedIndex = Parameter_array_GC611_R2(170, 0)                                     'DOF Polarity

            ' Frame 8:   Timers 
            '********************************************************************** 
            frmTimers.udCrankTime.Value = Parameter_array_GC611_R2(171, 0) / Parameter_array_GC611_R2(171, 5)                 ' (CrankTime_s*10) / 10    in function numericupdown ->  value = actual value / 10
            ' All timers, rows 171 to 186, are shown as column 0 divided by column 5, so each
            ' depends on a nonzero divisor.
            frmTimers.udCrankRest.Value = Parameter_array_GC611_R2(172, 0) / Parameter_array_GC611_R2(172, 5)                 ' (CrankRest_s*10) / 10    in function numericupdown ->  value = actual value / 10
            frmTimers.udManStartDelay.Value = Parameter_array_GC611_R2(173, 0) / Parameter_array_GC611_R2(173, 5)             ' Manual Start Delay (s*10) / 10       in function numericupdown ->  value = actual value / 10    
            frmTimers.udAutoStartDelay.Value = Parameter_array_GC611_R2(174, 0) / Parameter_array_GC611_R2(174, 5)           ' Auto Start Delay (s*10) / 10      in function numericupdown ->  value = actual value / 10    
            frmTimers.udMonOn.Value = Parameter_array_GC611_R2(175, 0) / Parameter_array_GC611_R2(175, 5)                     ' MonOn (s*10) / 10     in function numericupdown ->  value = actual value / 10
            frmTimers.udGenTrans.Value = Parameter_array_GC611_R2(176, 0) / Parameter_array_GC611_R2(176, 5)               ' Generator on (s*10) / 10    in function numericupdown ->  value = actual value / 10
            frmTimers.udWarmUpDelay.Value = Parameter_array_GC611_R2(177, 0) / Parameter_array_GC611_R2(177, 5)            ' Warm Up (s*10) / 10       in function numericupdown ->  value = actual value / 10
            frmTimers.udCoolTime.Value = Parameter_array_GC611_R2(178, 0) / Parameter_array_GC611_R2(178, 5)                  ' Cooling Time (s*10) / 10       in function numericupdown ->  value = actual value / 10    

            ' Row 180 feeds the stop solenoid time and row 179 the failed-to-stop time. The lines
            ' run out of row order, but each assignment is independent, so their order does not
            ' matter.
            frmTimers.udStopSol.Value = Parameter_array_GC611_R2(180, 0) / Parameter_array_GC611_R2(180, 5)                   'Stop Solenoid         
            frmTimers.udFailStop.Value = Parameter_array_GC611_R2(179, 0) / Parameter_array_GC611_R2(179, 5)                   ' Failed to stop 
            frmTimers.udTransTime.Value = Parameter_array_GC611_R2(181, 0) / Parameter_array_GC611_R2(181, 5)                  ' transition time
            frmTimers.udPowerSave.Value = Parameter_array_GC611_R2(182, 0) / Parameter_array_GC611_R2(182, 5)                  ' power save                                  
            frmTimers.udPageDisplay.Value = Parameter_array_GC611_R2(183, 0) / Parameter_array_GC611_R2(183, 5)               ' Page Display
            frmTimers.udDeepSleep.Value = Parameter_array_GC611_R2(184, 0) / Parameter_array_GC611_R2(184, 5)                  'Deep Sleep
            frmTimers.udAudAlarm.Value = Parameter_array_GC611_R2(185, 0) / Parameter_array_GC611_R2(185, 5)                    'Audible
            frmTimers.udTestMode.Value = Parameter_array_GC611_R2(186, 0) / Parameter_array_GC611_R2(186, 5)                   'Test Mode

            'GC611 - Index 5
            'tab 4: Alternator
            '********************************************************************** 
            frmGenerator.rbAltFitYes.Checked = Convert.ToBoolean(Parameter_array_GC611_R2(187, 0))   '     Alternator Fitted
            ' Row 187 sets the two radio buttons to opposite states. Convert.ToBoolean treats any
            ' nonzero value as True, so for example 2 selects Yes and 0 selects No.
            frmGenerator.rbAltFitNo.Checked = Not (Convert.ToBoolean(Parameter_array_GC611_R2(187, 0)))
            ' The generator block spans rows 187 to 216. Rows 188 and 189 are list positions, and
            ' the voltage and frequency that follow are scaled by column 5.
            frmGenerator.cbPoles.SelectedIndex = Parameter_array_GC611_R2(188, 0)                                                 ' Number of Poles      
            frmGenerator.cbACSys.SelectedIndex = Parameter_array_GC611_R2(189, 0)                                                 ' AC system
            frmGenerator.udLoadVolt.Value = Parameter_array_GC611_R2(190, 0) / Parameter_array_GC611_R2(190, 5) '   Load Voltage (VAC)*10
            frmGenerator.udLoadFreq.Value = Parameter_array_GC611_R2(191, 0) / Parameter_array_GC611_R2(191, 5) '   Load Freq(Hz)    *10

            frmGenerator.chUVShut.CheckState = Parameter_array_GC611_R2(192, 0)                                                   '   UV SHUT Enable
            frmGenerator.udUVShutTh.Value = Parameter_array_GC611_R2(193, 0) / Parameter_array_GC611_R2(193, 5)   ' UV shutdown Threshold
            ' The voltage protections are interleaved by row. Under-voltage shutdown and warning
            ' are at 192 to 195 and over-voltage at 196 to 199. Frequency follows the same layout
            ' at 200 to 207, even though the lines here are grouped by shutdown and warning.
            frmGenerator.chOVShut.CheckState = Parameter_array_GC611_R2(196, 0)                                                   '   OV SHUT Enable
            frmGenerator.udOVShutTh.Value = Parameter_array_GC611_R2(197, 0) / Parameter_array_GC611_R2(197, 5)   ' OV shutdown Threshold

            frmGenerator.chUVWar.CheckState = Parameter_array_GC611_R2(194, 0)                                                   '   UV Warning  Enable
            frmGenerator.udUVWarTh.Value = Parameter_array_GC611_R2(195, 0) / Parameter_array_GC611_R2(195, 5)     ' UV warning Threshold
            frmGenerator.chOVWar.CheckState = Parameter_array_GC611_R2(198, 0)                                                    '   OV Warning  Enable
            frmGenerator.udOVWarTh.Value = Parameter_array_GC611_R2(199, 0) / Parameter_array_GC611_R2(199, 5)    ' OV warning Threshold

            frmGenerator.chUFShut.CheckState = Parameter_array_GC611_R2(200, 0)                                                   '  UF shutdown Enable
            frmGenerator.udUFShutTh.Value = Parameter_array_GC611_R2(201, 0) / Parameter_array_GC611_R2(201, 5)   ' UF shutdown Threshold    
            frmGenerator.chOFShut.CheckState = Parameter_array_GC611_R2(204, 0)                                                   '  OF shutdown Enable
            frmGenerator.udOFShutTh.Value = Parameter_array_GC611_R2(205, 0) / Parameter_array_GC611_R2(205, 5)   ' OF shutdown Threshold


            frmGenerator.chUFWar.CheckState = Parameter_array_GC611_R2(202, 0)                                                    '  UF warning Enable
            frmGenerator.udUFWarTh.Value = Parameter_array_GC611_R2(203, 0) / Parameter_array_GC611_R2(203, 5)     ' UF warning Threshold
            frmGenerator.chOFWar.CheckState = Parameter_array_GC611_R2(206, 0)                                                    '  OF warning Enable
            frmGenerator.udOFWarTh.Value = Parameter_array_GC611_R2(207, 0) / Parameter_array_GC611_R2(207, 5)      ' OF warning Threshold

            frmGenerator.udCTPri.Value = Parameter_array_GC611_R2(208, 0) / Parameter_array_GC611_R2(208, 5)       ' CT_Primary Current A_primary (Params[16])*10 
            frmGenerator.udFLRate.Value = Parameter_array_GC611_R2(209, 0) / Parameter_array_GC611_R2(209, 5)      '   Full load Rate    (kW or kVAR) *10

            frmGenerator.udOCTh.Value = Parameter_array_GC611_R2(210, 0) / Parameter_array_GC611_R2(210, 5)        ' Tresholds for overload protection 
            frmGenerator.udOCDelay.Value = Parameter_array_GC611_R2(211, 0) / Parameter_array_GC611_R2(211, 5)     '   Delay in seconds (s* 10)
            ' Overload and load monitoring actions go through GetStringFromInteger with 157 and
            ' are chosen by item text, unlike the engine actions below, which are chosen by
            ' position.
            frmGenerator.cbOCAction.SelectedItem = GetStringFromInteger(Parameter_array_GC611_R2(212, 0), 157)                     '   action: combobox     


            frmGenerator.udGenRate.Value = (Parameter_array_GC611_R2(213, 0) / Parameter_array_GC611_R2(213, 5))  ' Nominal Generator Power kW/kVAr) *10
            frmGenerator.udLoadMonTh.Value = Parameter_array_GC611_R2(214, 0) / Parameter_array_GC611_R2(214, 5)       '   Tresholds for Open Loading monitornig: (%) *10 

            frmGenerator.udOLDelay.Value = Parameter_array_GC611_R2(215, 0) / Parameter_array_GC611_R2(215, 5)        '   Delay in seconds (s* 10)
            frmGenerator.cbOLAction.SelectedItem = GetStringFromInteger(Parameter_array_GC611_R2(216, 0), 157)                       ' combobox action

            'Frame 5: Engine

            frmEngine.udStartAttempts.Value = Parameter_array_GC611_R2(217, 0) / Parameter_array_GC611_R2(217, 5)                         'Start Attempts
            ' The engine block spans rows 217 to 240. Even the start attempt count is divided by
            ' its column 5 divisor.
            frmEngine.chDisOil.CheckState = Parameter_array_GC611_R2(218, 0)                                                            'Disable oil pressure
            frmEngine.udDisOilTh.Value = Parameter_array_GC611_R2(219, 0) / Parameter_array_GC611_R2(219, 5)  ' Disable oil threshold
            frmEngine.chPresMonStartSwitch.CheckState = Parameter_array_GC611_R2(220, 0)                                                'Pres Mon Start Switch
            frmEngine.chPresMonStartSensor.CheckState = Parameter_array_GC611_R2(221, 0)                                                'Pres Mon Start Sensor
            frmEngine.chDisOilSwitch.CheckState = Parameter_array_GC611_R2(222, 0)                                                      'Disable switched oil
            frmEngine.udPresTranTime.Value = Parameter_array_GC611_R2(223, 0) / Parameter_array_GC611_R2(223, 5)    ' Oil Press tran time
            frmEngine.udDisFreq.Value = Parameter_array_GC611_R2(224, 0) / Parameter_array_GC611_R2(224, 5)           ' disable frequency
            frmEngine.udDisSpeed.Value = Parameter_array_GC611_R2(225, 0) / Parameter_array_GC611_R2(225, 5)         ' disable speed (rpm*10) / 10
            frmEngine.cbEngineSpeed.SelectedIndex = Parameter_array_GC611_R2(226, 0)                                                 'Engine Speed  (GC611)

            frmEngine.chUSShut.CheckState = Parameter_array_GC611_R2(227, 0)   'Underspeed Shutdown enable
            frmEngine.udUSShutTh.Value = Parameter_array_GC611_R2(228, 0) / Parameter_array_GC611_R2(228, 5)             'Underspeed Shutdown threshold
            frmEngine.udUSShutDelay.Value = Parameter_array_GC611_R2(229, 0) / Parameter_array_GC611_R2(229, 5)       'Underspeed shutdown delay

            frmEngine.udOSShutTh.Value = Parameter_array_GC611_R2(230, 0) / Parameter_array_GC611_R2(230, 5)          'Overspeed shutdown threshold
            frmEngine.udOSShutDelay.Value = Parameter_array_GC611_R2(231, 0) / Parameter_array_GC611_R2(231, 5)         'Overspeed shutdown delay

            frmEngine.cbLowBatAction.SelectedIndex = Parameter_array_GC611_R2(232, 0)  ' Batt Voltage  LOW - combobox
            frmEngine.udLowBatTh.Value = Parameter_array_GC611_R2(233, 0) / Parameter_array_GC611_R2(233, 5)            ' Batt Volt  LOW Threshold
            frmEngine.udLowBatDelay.Value = Parameter_array_GC611_R2(234, 0) / Parameter_array_GC611_R2(234, 5)        ' Batt Volt  LOW Delay
            frmEngine.cbHighBatAction.SelectedIndex = Parameter_array_GC611_R2(235, 0)  ' Batt Voltage  HIGH - combobox
            frmEngine.udHighBatTh.Value = Parameter_array_GC611_R2(236, 0) / Parameter_array_GC611_R2(236, 5)         ' Batt Volt  HIGH Threshold
            frmEngine.udHighBatDelay.Value = Parameter_array_GC611_R2(237, 0) / Parameter_array_GC611_R2(237, 5)      ' Batt Volt  HIGH Delay
            ' Preheat time and preheat temperature, rows 238 and 240, are shown unscaled, unlike
            ' the scaled values around them.
            frmEngine.udPHTime.Value = Parameter_array_GC611_R2(238, 0)                                         'Preheat time
            frmEngine.chPHTempEn.CheckState = Parameter_array_GC611_R2(239, 0)                                                          'Preheat Temperature Enable - checkbox
            frmEngine.udPHTemp.Value = Parameter_array_GC611_R2(240, 0)                                         'Preheat temperature OK to crank
            ' Hours
            frmMaintenance.cbOilAction.SelectedIndex = Parameter_array_GC611_R2(241, 0)  ' Oil Filter Calibration - GC611  (combobox)
            ' The maintenance rows 241 to 246 are three pairs, each an action list position
            ' followed by a scaled interval.
            frmMaintenance.udOilFilter.Value = Parameter_array_GC611_R2(242, 0) / Parameter_array_GC611_R2(242, 5)      ' Oil Filter Calibration 
            frmMaintenance.cbAirAction.SelectedIndex = Parameter_array_GC611_R2(243, 0)  ' Air Filter Calibration - GC611  (combobox)
            frmMaintenance.udAirFilter.Value = Parameter_array_GC611_R2(244, 0) / Parameter_array_GC611_R2(244, 5)     ' Air Filter Calibration -GC611
            frmMaintenance.cbFuelAction.SelectedIndex = Parameter_array_GC611_R2(245, 0)  ' Fuel Filter Calibration - GC611  (combobox)
            frmMaintenance.udFuelFilter.Value = Parameter_array_GC611_R2(246, 0) / Parameter_array_GC611_R2(246, 5)  ' Fuel Filter Calibration -GC611 
            Dim temp_character As Char = Nothing
            For i As Integer = 0 To 11
                ' Rows 247 to 258 each hold one character code, which Convert.ToChar turns into a
                ' character; for example, 65 becomes 'A'. A value outside 0 to 65535 throws, which
                ' ends the run in the Catch.
                temp_character = Convert.ToChar(Parameter_array_GC611_R2(247 + i, 0))    ' Engine Serial Number (ASCII  code)

                ' Position i of temp_string_engine is replaced in place, so the string must
                ' already be at least 12 characters long or Remove throws. The rebuilt text stays
                ' in that shared variable after this function returns.
                temp_string_engine = temp_string_engine.Remove(i, 1) ' sterg caracterul care se afla pe pozitia "i"
                temp_string_engine = temp_string_engine.Insert(i, temp_character) ' inserez noul caracter pe pozitia "i"
            Next i

            ' '#' acts as a filler. Every '#' becomes a space and trailing spaces are trimmed, so
            ' for example "AB12########" shows as "AB12", while a '#' inside the text stays as a
            ' space.
            If temp_string_engine.Contains("#") Then
                frmModule.tbEngineSerNum.Text = temp_string_engine.Replace("#", " ").TrimEnd
            Else
                frmModule.tbEngineSerNum.Text = temp_string_engine.ToString.TrimEnd
            End If
            '**********************************************************************************
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings(0).ToString.TrimEnd
            ' Entries 0 to 8 of Aux_Inputs_Strings name the inputs in the same order as the blocks
            ' above. A Nothing entry makes ToString throw and ends the run in the Catch.
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings(1).ToString.TrimEnd
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings(2).ToString.TrimEnd
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings(3).ToString.TrimEnd
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings(4).ToString.TrimEnd
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings(5).ToString.TrimEnd
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings(6).ToString.TrimEnd
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings(7).ToString.TrimEnd
            InputSensorCalib.tbDIOName.Text = Aux_Inputs_Strings(8).ToString.TrimEnd

            ' Entry 9 is used as the profile id rather than an input name.
            frmModule.tbProfileId.Text = Aux_Inputs_Strings(9).ToString.TrimEnd

            ' This point is reached only after every control above has been assigned.
            Return True
        Catch ex As Exception
            ' The exception is discarded, so a caller learns only that loading stopped somewhere,
            ' not which row or control caused it.
            Return False
        End Try
    End Function


End Module
