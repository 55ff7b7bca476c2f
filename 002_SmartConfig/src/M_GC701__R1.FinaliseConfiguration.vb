' Copies the settings entered on frmModule, DigitalInputs, InputSensorCalib, frmOutputs,
' frmTimers, frmGenerator, frmMains, frmEngine, frmMaintenance and frmGovernor into column 0 of
' the shared Parameter_array_GC701_R1 table, one row per parameter, and then builds ten
' fixed-width name strings in Aux_Inputs_Strings. Most numeric fields are multiplied by a per-row
' factor read from column 5 of the same table, so those factors must already be loaded before
' FinaliseConfiguration_GC701_R1 runs. The function writes the shared table in place. It returns
' True when every assignment succeeds. Any exception stops it part way and returns False, and rows
' written before the failure keep their new values.
Imports SmartConfig.MyFunctions
Partial Module M_GC701__R1
#Region "FinaliseConfiguration_GC701_R1"

    ''' <summary>
    ''' Finalizes the configuration 
    ''' </summary>
    ''' <returns>boolean </returns>
    Public Function FinaliseConfiguration_GC701_R1() As Boolean
        ' One Try block covers every assignment below. A bad number in a text box, a combo box
        ' with nothing selected, or a scaled value too large for its target type ends the whole
        ' run at that point. Nothing is rolled back, so a caller that gets False may find some
        ' rows updated and Aux_Inputs_Strings not yet rebuilt.
        Try
#Region "      Variables defined for Scheduler:"
            ' Working variables for the two schedulers. StartTime and StartTime2 hold a packed
            ' hour-and-minute integer. runDuration and runDuration2 hold hours times 100 plus
            ' minutes. LoopCounter indexes Aux_Inputs_Strings near the end of the function.
            Dim StartTime As Integer = 0
            Dim runDuration As Integer = 0
            Dim LoopCounter As UInt16
            Dim StartTime2 As Integer = 0
            Dim runDuration2 As Integer = 0
#End Region

#Region "Auto start"
            ' Combo box choices are stored by position. SelectedIndex is the zero-based index of
            ' the chosen item and -1 when nothing is selected. This code passes that value on
            ' unchanged, so reordering the items in a combo box changes the numbers written to the
            ' table.
            Parameter_array_GC701_R1(0, 0) = frmModule.cbPowerOnMode.SelectedIndex                                                ' PARAM_AutoStart = 0 - Auto start
#End Region

#Region "Power-on lamp test"
            ' A CheckState converts to its enum value: 0 for Unchecked, 1 for Checked and 2 for
            ' Indeterminate. A three-state check box could therefore put 2 in this row and in
            ' every other row filled the same way.
            Parameter_array_GC701_R1(1, 0) = CType(frmModule.chPowerOnLampTest.CheckState, UInt16)                                ' PARAM_PowerOnLampENABLED = 1 - Power-on lamp test (Enable/Disable)
#End Region

#Region "Autosave (Deep sleep)"
            Parameter_array_GC701_R1(2, 0) = CType(frmModule.chDeepSleepEn.CheckState, UInt16)                                    ' PARAM_Deep_SleepENABLED = 2 - Autosave (Deep sleep) (Enable/Disable)
#End Region

#Region "Histogram logging"
            Parameter_array_GC701_R1(3, 0) = CType(frmModule.chHistogramEn.CheckState, UInt16)                                    ' PARAM_HistogramENABLED = 3 - Histogram logging (Enable/Disable)
#End Region

#Region "Autoclear warning"
            Parameter_array_GC701_R1(4, 0) = CType(frmModule.chAutoClearWarningEnable.CheckState, UInt16)                         ' PARAM_AutoClear_WarningENABLED = 4 - Autoclear warning (Enable/Disable)
#End Region

#Region "Language selection"
            Parameter_array_GC701_R1(5, 0) = frmModule.cbLanguage.SelectedIndex                                                   ' PARAM_LanguageSelect = 5 - Language selection
#End Region

#Region "LCD Contrast"
            ' Contrast is the only up-down value here that is converted to Int16 without a
            ' column-5 factor. CType rounds a fractional Decimal to the nearest even integer, so
            ' 2.5 becomes 2. It throws OverflowException for results outside -32768 to 32767.
            Parameter_array_GC701_R1(6, 0) = CType(frmModule.udContrast.Value, Int16)                                             ' PARAM_LCDContrast = 6 - LCD Contrast
#End Region

#Region "Enable power save mode"
            Parameter_array_GC701_R1(7, 0) = CType(frmModule.chPowerSaveMode.CheckState, UInt16)                                  ' PARAM_PowerSaveMode = 7 - Enable power save mode
#End Region

#Region "Communication mode"
            Parameter_array_GC701_R1(8, 0) = frmModule.cbCommMode.SelectedIndex                                                   ' PARAM_CommunicationMode = 8 - Communication mode
#End Region

#Region "Modbus slave id"
            ' Val reads only the leading numeric part of the text and gives 0 when the text starts
            ' with no digits. A blank slave id therefore stores 0 instead of raising an error. For
            ' example, "17" gives 17 and "5x" gives 5.
            Parameter_array_GC701_R1(9, 0) = CType(Val(frmModule.udMBSlave.Text), Int32)                                          ' PARAM_ModbusIDnumber = 9 - Modbus slave id
#End Region

#Region "Modbus baudrate"
            ' The row index here comes from the constant NumberOfAuxiliaryStings1X rather than a
            ' literal. The same constant later fixes the column where each auxiliary input name
            ' starts, so changing it moves both this baud-rate row and the name layout.
            Parameter_array_GC701_R1(NumberOfAuxiliaryStings1X, 0) = frmModule.cbMBBaudrate.SelectedIndex                                 ' PARAM_BaudRate = 10 - Modbus baudrate
#End Region

#Region "Parity"
            Parameter_array_GC701_R1(11, 0) = frmModule.cbParityBit.SelectedIndex                                                 ' PARAM_DATA_PARITY = 11 - Parity
#End Region

#Region "First config for scheduler "
#Region "First Scheduler Enable"
            Parameter_array_GC701_R1(12, 0) = CType(frmModule.cbSchedEnable1.CheckState, UInt16)                                 ' PARAM_Scheduler1Enabled = 12 - First Scheduler Enable
#End Region

#Region "First Scheduler Occurence"
            Parameter_array_GC701_R1(13, 0) = frmModule.cbShedOccur1.SelectedIndex                                                ' PARAM_Scheduler1RunDONOTRUN = 13 - First Scheduler Occurence
#End Region


#Region "First Scheduler day/week "
            ' Row 13 holds the occurrence index written just above, so it must be set before this
            ' test. When row 13 is 1, row 14 gets the weekday combo's index. Any other value
            ' stores the day-of-month number instead, so the meaning of row 14 depends on row 13.
            If Parameter_array_GC701_R1(13, 0) = 1 Then                                                                          ' PARAM_Scheduler1RunCYCLE = 14 - First Scheduler day/week
                Parameter_array_GC701_R1(14, 0) = frmModule.cbSchedulerWeekDay1.SelectedIndex                                    ' Weekly
            Else
                Parameter_array_GC701_R1(14, 0) = CType(frmModule.udSchedulerMonthDay1.Value, UInt16)                            ' Monthly
            End If
#End Region

#Region "First Scheduler start time "
            ' The start time is packed as hour times 100 plus minute, so 14:35 becomes 1435. Only
            ' the time part of the picker's DateTime is used, and the result is at most 2359.
            StartTime = frmModule.dtpSchedulerStartTime1.Value.Hour * 100 + frmModule.dtpSchedulerStartTime1.Value.Minute         ' PARAM_Scheduler1StartTime = 15 - First Scheduler start time
            '-----------------------------------------------------------------------
            runDuration = (frmModule.udSchedDurationHrs1.Value * 100) + frmModule.udSchedDurationMins1.Value
            ' The start time always fits UInt16. The duration computed just above is hours times
            ' 100 plus minutes, for example 2 hours and 30 minutes gives 230. Minutes are not
            ' carried into hours, and the UInt16 conversion throws only if the result passes
            ' 65535.
            Parameter_array_GC701_R1(15, 0) = CType(StartTime, UInt16)                                                         ' PARAM_Scheduler1Duration = 16 - First Scheduler duration
            Parameter_array_GC701_R1(16, 0) = CType(runDuration, UInt16)
            '-----------------------------------------------------------------------
#End Region

#Region "First Scheduler load enable"
            Parameter_array_GC701_R1(17, 0) = CType(frmModule.chSchdLoadEn1.CheckState, UInt16)                                  ' PARAM_Sch_Load1ENA = 17 - First Scheduler load enable
#End Region
#End Region
#Region "Scheduler2 enable"
            Parameter_array_GC701_R1(18, 0) = CType(frmModule.cbSchedEnable2.CheckState, UInt16)                                 ' PARAM_Scheduler2Enabled = 18 - Scheduler2 enable
#End Region
#Region "Scheduler2 occurrence"
            Parameter_array_GC701_R1(19, 0) = frmModule.cbShedOccur2.SelectedIndex                                                ' PARAM_Scheduler2RunDONOTRUN = 19 - Scheduler occurrence
#End Region
#Region "Scheduler2 day/week"
            ' The second scheduler uses the same weekly-or-monthly switch as the first, this time
            ' keyed on the occurrence index just written to row 19.
            If Parameter_array_GC701_R1(19, 0) = 1 Then
                Parameter_array_GC701_R1(20, 0) = frmModule.cbSchedulerWeekDay2.SelectedIndex                                     ' PARAM_Scheduler2RunCYCLE = 20 Scheduler2 day/week
            Else
                Parameter_array_GC701_R1(20, 0) = CType(frmModule.udSchedulerMonthDay2.Value, UInt16)
            End If
#End Region
#Region "Scheduler2 start time"
            ' The second scheduler packs its start time and duration the same way: 06:05 becomes
            ' 605, and 1 hour 15 minutes becomes 115.
            StartTime2 = frmModule.dtpSchedulerStartTime2.Value.Hour * 100 + frmModule.dtpSchedulerStartTime2.Value.Minute
            '-----------------------------------------------------------------------
            runDuration2 = (frmModule.udSchedDurationHrs2.Value * 100) + frmModule.udSchedDurationMins2.Value
            ' Row 21 receives the packed start time and row 22 the packed duration, which mirrors
            ' rows 15 and 16 for the first scheduler.
            Parameter_array_GC701_R1(21, 0) = CType(StartTime2, UInt16)                                                      ' PARAM_Scheduler2Duration = 21 - Scheduler2 duration
            Parameter_array_GC701_R1(22, 0) = CType(runDuration2, UInt16)
            '----------------------------------------------------------------------
#End Region
#Region "Scheduler2 load enable"
            Parameter_array_GC701_R1(23, 0) = CType(frmModule.chSchdLoadEn2.CheckState, UInt16)                                   ' PARAM_Sch_Load2ENA = 23 - Scheduler2 load enable
#End Region
#Region "Cyclic DG operation"
            Parameter_array_GC701_R1(24, 0) = CType(frmModule.cbCyclicDGMode.CheckState, UInt16)                                 ' PARAM_CyclicDGOpModeENABLED = 24 - Cyclic DG operation
#End Region
#Region "Cyclic DG mode off"
            ' The hour value is multiplied by this row's column-5 factor before the Int16
            ' conversion. With a factor of 10, 2.5 is stored as 25. A factor of 0 stores 0
            ' whatever the control shows.
            Parameter_array_GC701_R1(25, 0) = CType(frmModule.udCyclicDGModeOff.Value * Parameter_array_GC701_R1(25, 5), Int16) ' PARAM_CyclicDGOffHours = 25 - Cyclic DG mode off
#End Region
#Region "Cyclic DG mode on"
            Parameter_array_GC701_R1(26, 0) = CType(frmModule.udCyclicDGModeOn.Value * Parameter_array_GC701_R1(26, 5), Int16) ' PARAM_CyclicDGOnHours = 26 - Cyclic DG mode on
#End Region

#Region "Digital input A"
#Region "Source"
            ' SelectedItem is an Object and is Nothing when no item is chosen. In that case
            ' ToString throws, and the Catch turns the error into a False return. Otherwise the
            ' item's text and the number 34 go to GetIntegerFromString, and its result is what
            ' this row holds.
            Parameter_array_GC701_R1(27, 0) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString(), 34)               ' PARAM_DISource_A = 27 - Source (A)
#End Region
#Region "Polarity "
            ' Polarity, alarm action and activation are stored as plain combo indexes. Only the
            ' source goes through GetIntegerFromString.
            Parameter_array_GC701_R1(28, 0) = DigitalInputs.cbDIAPolarity.SelectedIndex                                                           ' PARAM_DIPolar_A = 28 - Polarity (A)
#End Region
#Region "Alarm action "
            Parameter_array_GC701_R1(29, 0) = DigitalInputs.cbDIAAction.SelectedIndex                                                           ' PARAM_DIIactio_A = 29 - Alarm action (A)
#End Region
#Region "Function Activation "
            Parameter_array_GC701_R1(30, 0) = DigitalInputs.cbDIAActiv.SelectedIndex                                                            ' PARAM_DIACTIVE_A = 30 - Function Activation (A)
#End Region
#Region "Delay "
            ' The delay is scaled by row 31's own factor, so 1.5 with a factor of 10 stores 15. A
            ' negative result, or one above 65535, makes the UInt16 conversion throw, and the
            ' function then returns False.
            Parameter_array_GC701_R1(31, 0) = CType(DigitalInputs.udDIADelay.Value * Parameter_array_GC701_R1(31, 5), UInt16)                                  ' PARAM_DIDelay_A = 31 - Delay (A)
#End Region
#End Region
#Region "Digital input B"
#Region "Source "
            ' Inputs B to E repeat input A's five-row layout of source, polarity, alarm action,
            ' activation and delay. They occupy rows 32 to 36, 37 to 41, 42 to 46 and 47 to 51.
            Parameter_array_GC701_R1(32, 0) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString(), 34)             ' PARAM_DISource_B = 32 - Source (B) 
#End Region
#Region "Polarity "
            Parameter_array_GC701_R1(33, 0) = DigitalInputs.cbDIBPolarity.SelectedIndex                                                         ' PARAM_DIPolar_B = 33 - Polarity (B)
#End Region
#Region "Alarm action "
            Parameter_array_GC701_R1(34, 0) = DigitalInputs.cbDIBAction.SelectedIndex                                                           ' PARAM_DIIactio_B = 34 - Alarm action (B)
#End Region
#Region "Function Activation "
            Parameter_array_GC701_R1(35, 0) = DigitalInputs.cbDIBActiv.SelectedIndex                                                            ' PARAM_DIACTIVE_B = 35 - Function Activation (B)
#End Region
#Region "Delay "
            Parameter_array_GC701_R1(36, 0) = CType(DigitalInputs.udDIBDelay.Value * Parameter_array_GC701_R1(36, 5), UInt16)                                  ' PARAM_DIDelay_B = 36 Delay (B)
#End Region
#End Region
#Region "Digital input C"
#Region "Source "
            Parameter_array_GC701_R1(37, 0) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString(), 34)             ' PARAM_DISource_C = 37 - Source (C) 
#End Region
#Region "Polarity "
            Parameter_array_GC701_R1(38, 0) = DigitalInputs.cbDICPolarity.SelectedIndex                                                         ' PARAM_DIPolar_C = 38 - Polarity (C)
#End Region
#Region "Alarm action "
            Parameter_array_GC701_R1(39, 0) = DigitalInputs.cbDICAction.SelectedIndex                                                           ' PARAM_DIIactio_C = 39 - Alarm action (C)
#End Region
#Region "Function Activation "
            Parameter_array_GC701_R1(40, 0) = DigitalInputs.cbDICActiv.SelectedIndex                                                            ' PARAM_DIACTIVE_C = 40 - Function Activation (C)
#End Region
#Region "Delay "
            Parameter_array_GC701_R1(41, 0) = CType(DigitalInputs.udDICDelay.Value * Parameter_array_GC701_R1(41, 5), UInt16)                                  ' PARAM_DIDelay_C = 41 - Delay (C) 
#End Region
#End Region
#Region "Digital input D"
#Region "Source "
            Parameter_array_GC701_R1(42, 0) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString(), 34)             ' PARAM_DISource_D = 42 - Source (D) 
#End Region
#Region "Polarity "
            Parameter_array_GC701_R1(43, 0) = DigitalInputs.cbDIDPolarity.SelectedIndex                                                         ' PARAM_DIPolar_D = 43 - Polarity (D)
#End Region
#Region "Alarm action "
            Parameter_array_GC701_R1(44, 0) = DigitalInputs.cbDIDAction.SelectedIndex                                                           ' PARAM_DIIactio_D = 44 - Alarm action (D)
#End Region
#Region "Function Activation "
            Parameter_array_GC701_R1(45, 0) = DigitalInputs.cbDIDActiv.SelectedIndex                                                            ' PARAM_DIACTIVE_D = 45 - Function Activation (D)
#End Region
#Region "Delay "
            Parameter_array_GC701_R1(46, 0) = CType(DigitalInputs.udDIDDelay.Value * Parameter_array_GC701_R1(46, 5), UInt16)                                  ' PARAM_DIDelay_D = 46 - Delay (D)
#End Region
#End Region
#Region "Digital input E"
#Region "Source "
            Parameter_array_GC701_R1(47, 0) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString(), 34)             ' PARAM_DISource_E = 47 - Source (E)
#End Region
#Region "Polarity "
            Parameter_array_GC701_R1(48, 0) = DigitalInputs.cbDIEPolarity.SelectedIndex                                                         ' PARAM_DIPolar_E = 48 - Polarity (E)
#End Region
#Region "Alarm action "
            Parameter_array_GC701_R1(49, 0) = DigitalInputs.cbDIEAction.SelectedIndex                                                           ' PARAM_DIIactio_E = 49 - Alarm action (E)
#End Region
#Region "Function Activation "
            Parameter_array_GC701_R1(50, 0) = DigitalInputs.cbDIEActiv.SelectedIndex                                                            ' PARAM_DIACTIVE_E = 50 - Function Activation (E) 
#End Region
#Region "Delay "
            Parameter_array_GC701_R1(51, 0) = CType(DigitalInputs.udDIEDelay.Value * Parameter_array_GC701_R1(51, 5), UInt16)                                  ' PARAM_DIDelay_E = 51 - Delay (E)
#End Region
#End Region
#Region "Input Sensor Calibration"

#Region "Input Sensor Digital Input"
            ''''' ENGINE TEMPERATURE '''''

#Region " Source  "
            ' The engine-temperature digital input uses the same five-row layout at rows 53 to 57.
            ' Row 52, which sits just before it, is filled later in the Source Index block.
            Parameter_array_GC701_R1(53, 0) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString(), 34)             ' PARAM_DISource_F = 53 - Engine Temp digital sens. source
#End Region
#Region " polarity"
            Parameter_array_GC701_R1(54, 0) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex                                                     ' PARAM_DIPolar_F = 54 - Engine Temp digital sens. polarity
#End Region
#Region "Action"
            Parameter_array_GC701_R1(55, 0) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex                                                       ' PARAM_DIIactio_F = 55 - Engine Temp digital sens. action
#End Region
#Region "Activation"
            Parameter_array_GC701_R1(56, 0) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex                                                   ' PARAM_DIACTIVE_F = 56 - Engine Temp digital sens. activation
#End Region
#Region "Delay"
            ' As with inputs A to E, only the delay in this block is scaled, using row 57's own
            ' factor.
            Parameter_array_GC701_R1(57, 0) = CType(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_GC701_R1(57, 5), UInt16)                              ' PARAM_DIDelay_F = 57 - Engine Temp digital sens. delay
#End Region

            ''''' DIH '''''

#Region " Source  "
            ' The DIH input takes rows 84 to 88. These follow the fuel sensor type at row 83,
            ' which is written further down, and the temperature calibration table, which ends at
            ' row 82.
            Parameter_array_GC701_R1(84, 0) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString(), 34)
#End Region
#Region " polarity"
            Parameter_array_GC701_R1(85, 0) = InputSensorCalib.cbDIHPolarity.SelectedIndex
#End Region
#Region "Action"
            Parameter_array_GC701_R1(86, 0) = InputSensorCalib.cbDIHAction.SelectedIndex
#End Region
#Region "Activation"
            Parameter_array_GC701_R1(87, 0) = InputSensorCalib.cbDIHActiv.SelectedIndex
#End Region
#Region "Delay"
            ' The DIH delay uses row 88's factor, so 2 with a factor of 10 stores 20.
            Parameter_array_GC701_R1(88, 0) = CType(InputSensorCalib.udDIHDelay.Value * Parameter_array_GC701_R1(88, 5), UInt16)
#End Region

            ''''' LOW OIL PRESSURE '''''

#Region " Source  "
            ' The LOP digital input uses rows 119 to 123. These follow the LOP transducer type at
            ' row 118 and the fuel calibration table, which ends at row 117.
            Parameter_array_GC701_R1(119, 0) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString(), 34)           ' PARAM_DISource_H = 119 - LOP digital sens. source
#End Region
#Region " polarity"
            Parameter_array_GC701_R1(120, 0) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex                                                   ' PARAM_DIPolar_H = 120 - LOP digital sens. polarity
#End Region
#Region "Action"
            Parameter_array_GC701_R1(121, 0) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex                                                     ' PARAM_DIIactio_H = 121 - LOP digital sens. action
#End Region
#Region "Activation"
            Parameter_array_GC701_R1(122, 0) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex                                                 ' PARAM_DIACTIVE_H = 122 - LOP digital sens. activation
#End Region
#Region "Delay"
            ' The LOP digital input delay is scaled by row 123's own factor.
            Parameter_array_GC701_R1(123, 0) = CType(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_GC701_R1(123, 5), UInt16)                             ' PARAM_DIDelay_H = 123 - LOP digital sens. delay
#End Region

#End Region
#Region "Source Index"
            ' The three analog sensor-type indexes fill rows 52, 83 and 118. Each sits just before
            ' the digital-input block for the same sensor, so the gaps left by the blocks above
            ' are filled here.
            Parameter_array_GC701_R1(52, 0) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex         ' PARAM_AnalogConfigTemp = 52 - Engine Temp Sensor Type 

            Parameter_array_GC701_R1(83, 0) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex         ' PARAM_AnalogConfigFLS = 83 - Fuel Sens Tank Config

            Parameter_array_GC701_R1(118, 0) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex      ' PARAM_AnalogConfigLOP = 118 - LOP Transducer Type
#End Region

#Region "Engine temperature enable"
            Parameter_array_GC701_R1(58, 0) = CType(InputSensorCalib.chEngineTempShutdownEnable.CheckState, UInt16)            ' PARAM_EngineTempShutMONENABLED = 58 - Engine temp Enable
#End Region
#Region "Engine temperature shutdown"
            ' The shutdown and warning thresholds for engine temperature each use their own row's
            ' factor (59 and 61). The enable rows 58 and 60 are stored as raw CheckState values.
            Parameter_array_GC701_R1(59, 0) = CType(InputSensorCalib.udEngineTempShutdownThreshold.Value * Parameter_array_GC701_R1(59, 5), UInt16)  ' PARAM_EngineTempShutTH = 59 - Engine temperature shutdown
#End Region
#Region "Engine temperature warning enable"
            Parameter_array_GC701_R1(60, 0) = CType(InputSensorCalib.chEngineTempWarningEnable.CheckState, UInt16)            ' PARAM_EngTempWarnMONENABLED = 60 - Engine temperature warning enable 
#End Region
#Region "Engine temperature warning"
            Parameter_array_GC701_R1(61, 0) = CType(InputSensorCalib.udEngineTempWarningThreshold.Value * Parameter_array_GC701_R1(61, 5), UInt16)  ' PARAM_EngTempWarnTH = 61 - Engine temperature warning 
#End Region
#Region "Engine temp circuit fault action"
            Parameter_array_GC701_R1(62, 0) = InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex                                                ' PARAM_EngineTempCircuitAct = 62 - Engine temp circuit fault action

#End Region

#Region "Input Sensor Analog Input"

#Region "Fuel level"
#Region "shut down enable"
            ' The fuel-level settings use rows 89 to 97. Enables and combo choices are stored raw.
            ' Thresholds, capacity and the theft threshold are each multiplied by their own row's
            ' factor.
            Parameter_array_GC701_R1(89, 0) = CType(InputSensorCalib.chFlsShutdownEnable.CheckState, UInt16)
#End Region
#Region "shut down threshold"
            Parameter_array_GC701_R1(90, 0) = CType(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_GC701_R1(90, 5), UInt16)
#End Region
#Region "Warning enable"
            Parameter_array_GC701_R1(91, 0) = CType(InputSensorCalib.chFlsWarningEnable.CheckState, UInt16)
#End Region
#Region "warning threshold"
            Parameter_array_GC701_R1(92, 0) = CType(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_GC701_R1(92, 5), UInt16)
#End Region
#Region "Fuel capacity"
            ' Fuel capacity times row 93's factor must stay within 0 to 65535. For example, 500
            ' with a factor of 10 stores 5000, and a factor of 200 would overflow and end the run.
            Parameter_array_GC701_R1(93, 0) = CType(InputSensorCalib.udFuelCap.Value * Parameter_array_GC701_R1(93, 5), UInt16)
#End Region
#Region "Fuel theft alarm"
            Parameter_array_GC701_R1(94, 0) = CType(InputSensorCalib.chFuelTheftAlarm.CheckState, UInt16)
#End Region
#Region "Fuel theft threshold"
            Parameter_array_GC701_R1(95, 0) = CType(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_GC701_R1(95, 5), UInt16)
#End Region
#Region "Fuel action"
            ' The fuel action and fuel reference are stored as combo indexes, like the other
            ' action selections.
            Parameter_array_GC701_R1(96, 0) = InputSensorCalib.cbFuelAction.SelectedIndex
#End Region
#Region "Fuel reference"
            Parameter_array_GC701_R1(97, 0) = InputSensorCalib.cbFlsReference.SelectedIndex
#End Region
#End Region
#Region "LOP"
#Region "shut down enable"
            Parameter_array_GC701_R1(124, 0) = CType(InputSensorCalib.chLOPShutDownEnable.CheckState, UInt16)                                             ' PARAM_LOPShutMONENABLED = 124 - LOP shut down enable
#End Region
#Region "ShutDownThreshold"
            ' The LOP shutdown threshold uses row 125's factor. The S4 shutdown threshold further
            ' down reuses this same factor.
            Parameter_array_GC701_R1(125, 0) = CType(InputSensorCalib.udLOPShutDownThreshold.Value * Parameter_array_GC701_R1(125, 5), UInt16)           ' PARAM_LOPShutTH = 125 - LOP ShutDownThreshold
#End Region
#Region "Warning enable"
            Parameter_array_GC701_R1(126, 0) = CType(InputSensorCalib.chLOPLevelWarningEnable.CheckState, UInt16)                                        ' PARAM_LOPWarnMONENABLED = 126 - LOP Level warning enable
#End Region
#Region "warning thd"
            ' The LOP warning threshold uses row 127's factor, which the S4 warning threshold
            ' reuses further down.
            Parameter_array_GC701_R1(127, 0) = CType(InputSensorCalib.udLOPWarningThreshold.Value * Parameter_array_GC701_R1(127, 5), UInt16)             ' PARAM_LOPWarnTH = 127 - LOP warning thd
#End Region
#Region "circuit fault action"
            Parameter_array_GC701_R1(128, 0) = InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex                                                 ' PARAM_LOPCircuitAct = 128 - LOP circuit fault action
#End Region
#End Region

#Region "Sensor mapping"
            ' Each pass writes one input/output pair for each of three ten-point calibration
            ' tables, stored as interleaved pairs. For i = 3, oil pressure goes to rows 135 and
            ' 136, temperature to rows 69 and 70, and fuel level to rows 104 and 105. Across i = 0
            ' to 9 the tables fill rows 129 to 148, 63 to 82 and 98 to 117.
            For i = 0 To 9
                ' Input points are parsed as whole numbers with Int32.Parse. Blank text, or text
                ' with a decimal part such as "2.5", throws FormatException, and the function
                ' returns False.
                Parameter_array_GC701_R1(129 + (2 * i), 0) = CType(Int32.Parse(InputSensorCalib.tbLOPx(i).Text), UInt16)                                    ' PARAM_AnalogSens_OilPressureCalibInSlot_1 = 129 - No.1 to No.10
                ' Output points are parsed with Double.Parse, which follows the current culture's
                ' decimal separator. All ten outputs are scaled by row 130's factor, not by each
                ' row's own factor. For example, "3.2" with a factor of 10 stores 32.
                Parameter_array_GC701_R1(130 + (2 * i), 0) = CType(Double.Parse(InputSensorCalib.tbLOPy(i).Text) * Parameter_array_GC701_R1(130, 5), UInt16)  ' PARAM_AnalogSens_OilPressureCalibOutSlot_1 = 130 - No.1 to No.10
                Parameter_array_GC701_R1(63 + (2 * i), 0) = CType(Int32.Parse(InputSensorCalib.tbETx(i).Text), UInt16)                                        ' PARAM_AnalogSens_TemperatureCalibInSlot_1 = 63 - No.1 to No.10 
                ' Temperature outputs are converted to Int16, so negative points are kept: "-20"
                ' with a factor of 1 stores -20. The oil and fuel outputs use UInt16, where a
                ' negative point throws.
                Parameter_array_GC701_R1(64 + (2 * i), 0) = CType(Double.Parse(InputSensorCalib.tbETy(i).Text) * Parameter_array_GC701_R1(64, 5), Int16)      ' PARAM_AnalogSens_TemperatureCalibOutSlot_1 = 64 - No.1 to No.10
                Parameter_array_GC701_R1((98 + (2 * i)), 0) = CType(Int32.Parse(InputSensorCalib.tbFLSx(i).Text), UInt16)                                      ' PARAM_AnalogSens_FuelLevelCalibInSlot_1 = 98 - No.1 to No.10
                ' Fuel-level outputs all share row 99's factor, in the same way that the
                ' temperature outputs share row 64's.
                Parameter_array_GC701_R1((99 + (2 * i)), 0) = CType(Double.Parse(InputSensorCalib.tbFLSy(i).Text) * Parameter_array_GC701_R1(99, 5), UInt16)    ' PARAM_AnalogSens_FuelLevelCalibOutSlot_1 = 99 - No.1 to No.10
            Next
#End Region


#End Region
#Region "Transducer config   "

#Region "Source Index"
            ' Row 149 gets the S4 sensor type as an index. The text of the same combo box's
            ' selected item also decides which calibration branch runs below.
            Parameter_array_GC701_R1(149, 0) = InputSensorCalib.cbS4SensorSelection.SelectedIndex                  ' PARAM_AnalogConfigOILPRES = 149 S4 sensor configuration
#End Region
#Region "   Source (Caution! Changing sensor type)"
            Parameter_array_GC701_R1(150, 0) = GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString(), 34)              ' PARAM_DISource_OILPRES = 150 S4 digital input name
#End Region
#Region " Polarity  "
            Parameter_array_GC701_R1(151, 0) = InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex              ' PARAM_DIPolar_OILPRES = 151 S4 digital input polarity
#End Region
#Region " Action    "
            Parameter_array_GC701_R1(152, 0) = InputSensorCalib.cbS4DigitalInputAction.SelectedIndex                ' PARAM_DIIactio_OILPRES = 152 S4 digital input action
#End Region
#Region " Activation"
            Parameter_array_GC701_R1(153, 0) = InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex           ' PARAM_DIACTIVE_OILPRES = 153 S4 digital input activation
#End Region
#Region " Delay     "
            ' The S4 digital-input delay is scaled by row 154's own factor, like the other
            ' digital-input delays.
            Parameter_array_GC701_R1(154, 0) = CType(InputSensorCalib.udS4DigitalInputDelay.Value * Parameter_array_GC701_R1(154, 5), UInt16)            ' PARAM_DIDelay_OILPRES = 154 S4 digital input delay
#End Region

#Region " Shutdown Monitoring"
#Region "Enable"
            Parameter_array_GC701_R1(155, 0) = CType(InputSensorCalib.chS4ShutdownEnable.CheckState, UInt16)                                              ' PARAM_OVPRESSURESHUTMONENABLED = 155 S4 shutdown Enable
#End Region
#Region "shutdown threshold"
            ' The S4 shutdown threshold is scaled with row 125's factor, which the LOP shutdown
            ' threshold also uses. The S4 warning threshold below uses row 127's factor. Changing
            ' either LOP factor therefore also changes how the S4 values are stored.
            Parameter_array_GC701_R1(156, 0) = CType(InputSensorCalib.udS4ShutdownThreshold.Value * Parameter_array_GC701_R1(125, 5), UInt16)           ' PARAM_OVPRESSURESHUTTH = 156 S4 shutdown threshold
#End Region
#End Region
#Region " Warning Monitoring"
#Region "Enable"
            Parameter_array_GC701_R1(157, 0) = CType(InputSensorCalib.chS4WarningEnable.CheckState, UInt16)                                              ' PARAM_OVPRESSUREWARNMONENABLED = 157 S4 warning Enable
#End Region
#Region "warning threshold"
            Parameter_array_GC701_R1(158, 0) = CType(InputSensorCalib.udS4WarningThreshold.Value * Parameter_array_GC701_R1(127, 5), UInt16)            ' PARAM_OVPRESSUREWARNTH = 158 S4 warning threshold
#End Region
#End Region
#Region "Circuit Fault Action"
            Parameter_array_GC701_R1(159, 0) = InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex                                                    ' PARAM_OVPRESSURECircuitAct = 159 - over pressure action
#End Region
            ' The branch is chosen by the exact text of the selected item, so renaming either item
            ' in the combo box sends it to Case Else. Both named branches parse the S4 tables into
            ' rows 160 to 179 as pairs, with x at 160+2i and y at 161+2i.
            Select Case InputSensorCalib.cbS4SensorSelection.SelectedItem
                Case "S4 Sensor (4-20 mA LOP)"
                    For i = 0 To 9
#Region "Sensor mapping"
                        ' In the 4-20 mA branch both columns become Int16. x is scaled by row
                        ' 160's factor and y by row 161's, so "12.5" with a factor of 10 stores
                        ' 125.
                        Parameter_array_GC701_R1(160 + (2 * i), 0) = CType(Double.Parse(InputSensorCalib.tbS4x(i).Text) * Parameter_array_GC701_R1(160, 5), Int16)  ' PARAM_AnalogSens_OilPressureAlternateCalibInSlot_1 = 160 - No.1 to No.10
                        Parameter_array_GC701_R1(161 + (2 * i), 0) = CType(Double.Parse(InputSensorCalib.tbS4y(i).Text) * Parameter_array_GC701_R1(161, 5), Int16)  ' PARAM_AnalogSens_OilPressureAlternateCalibOutSlot_1 = 161 - No.1 to No.10
#End Region
                    Next

                Case "LOP (0-5V) Sensor"
                    For i = 0 To 9
#Region "sensor mapping"
                        ' The 0-5 V branch differs only in converting x to UInt16. A negative x
                        ' throws here, while the 4-20 mA branch accepts it.
                        Parameter_array_GC701_R1(160 + (2 * i), 0) = CType(Double.Parse(InputSensorCalib.tbS4x(i).Text) * Parameter_array_GC701_R1(160, 5), UInt16)                         ' PARAM_AnalogSens_OilPressureAlternateCalibInSlot_1 = 160 - No.1 to No.10
                        Parameter_array_GC701_R1(161 + (2 * i), 0) = CType(Double.Parse(InputSensorCalib.tbS4y(i).Text) * Parameter_array_GC701_R1(161, 5), Int16)                          ' PARAM_AnalogSens_OilPressureAlternateCalibOutSlot_1 = 161 - No.1 to No.10
#End Region
                    Next
                Case Else
                    For i = 0 To 9
                        ' Any other sensor selection fills all ten pairs with 40 and 100 without
                        ' reading the text boxes. Their contents are ignored and cannot cause a
                        ' parse failure.
                        Parameter_array_GC701_R1(160 + (2 * i), 0) = 40
                        Parameter_array_GC701_R1(161 + (2 * i), 0) = 100
                    Next
            End Select
#End Region

#End Region

            ' Output setting
#Region "Output setting"
#Region "Output A source"
            ' Rows 180 to 191 alternate source and polarity for outputs A to F. Sources pass 114
            ' and polarities pass 167 to GetIntegerFromString along with the item text. The row
            ' written is the index in the code, not the number in the trailing comment.
            Parameter_array_GC701_R1(180, 0) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString(), 114)           ' PARAM_DOSource_A = 92 Output A source
#End Region
#Region "Output A Pol"
            Parameter_array_GC701_R1(181, 0) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString(), 167)             ' PARAM_DOPolar_A = 93 Output A Polarity
#End Region

#Region "Output B source"
            Parameter_array_GC701_R1(182, 0) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString(), 114)           ' PARAM_DOSource_B = 94 Output B source

#End Region
#Region "Output B Pol"
            Parameter_array_GC701_R1(183, 0) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString(), 167)             ' PARAM_DOPolar_B = 95 Output B Polarity
#End Region
#Region "Output C source"
            Parameter_array_GC701_R1(184, 0) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString(), 114)           ' PARAM_DOSource_C = 96 Output C source
#End Region
#Region "Output C Pol"
            Parameter_array_GC701_R1(185, 0) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString(), 167)             ' PARAM_DOPolar_C = 97 Output C polarity
#End Region
#Region "Output D source"
            Parameter_array_GC701_R1(186, 0) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString(), 114)           ' PARAM_DOSource_D = 98 Output D source
#End Region
#Region "Output D Pol"
            Parameter_array_GC701_R1(187, 0) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString(), 167)             ' PARAM_DOPolar_D = 99 Output D polarity
#End Region
#Region "Output E source"
            Parameter_array_GC701_R1(188, 0) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString(), 114)           ' PARAM_DOSource_E = 120 Output E source
#End Region
#Region "Output E Pol"
            Parameter_array_GC701_R1(189, 0) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString(), 167)             ' PARAM_DOPolar_E = 121 Output E polarity
#End Region
#Region "Output F source"
            Parameter_array_GC701_R1(190, 0) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString(), 114)           ' PARAM_DOSource_F = 114 Output F source
#End Region
#Region "Output F Pol"
            Parameter_array_GC701_R1(191, 0) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString(), 167)             ' PARAM_DOPolar_F = 115 Output F polarity
#End Region
#End Region

            ' Timers
#Region "Timers"
#Region "Crank time"
            ' The timers fill rows 192 to 209 in form order. Each up-down value is multiplied by
            ' its own row's factor, so a crank time of 5 with a factor of 10 stores 50.
            Parameter_array_GC701_R1(192, 0) = CType(frmTimers.udCrankTime.Value * Parameter_array_GC701_R1(192, 5), UInt16)     ' PARAM_CrankTime = 100 Crank time
#End Region
#Region "Crank rest"
            Parameter_array_GC701_R1(193, 0) = CType(frmTimers.udCrankRest.Value * Parameter_array_GC701_R1(193, 5), UInt16)     ' PARAM_CrankRest = 101 Crank rest
#End Region
#Region "manual start delay"
            Parameter_array_GC701_R1(194, 0) = CType(frmTimers.udManStartDelay.Value * Parameter_array_GC701_R1(194, 5), UInt16) ' PARAM_ManualStartupDelay = 102 Manual start delay
#End Region
#Region "Auto start delay"
            Parameter_array_GC701_R1(195, 0) = CType(frmTimers.udAutoStartDelay.Value * Parameter_array_GC701_R1(195, 5), UInt16) ' PARAM_AutoStart_Delay = 103 Auto start delay
#End Region
#Region "Mon on"
            Parameter_array_GC701_R1(196, 0) = CType(frmTimers.udMonOn.Value * Parameter_array_GC701_R1(196, 5), UInt16)          ' PARAM_MonitoringON = 104 Mon on
#End Region
#Region "Mains trans"
            Parameter_array_GC701_R1(197, 0) = CType(frmTimers.udMainsTrans.Value * Parameter_array_GC701_R1(197, 5), UInt16)    ' PARAM_MainsTransTile = 105 Mains trans
#End Region
#Region "Gen trans"
            Parameter_array_GC701_R1(198, 0) = CType(frmTimers.udGenTrans.Value * Parameter_array_GC701_R1(198, 5), UInt16)       ' PARAM_GenerTRASNTime = 106 Gen trans
#End Region
#Region "Warm up delay"
            Parameter_array_GC701_R1(199, 0) = CType(frmTimers.udWarmUpDelay.Value * Parameter_array_GC701_R1(199, 5), UInt16)    ' PARAM_WarmUpDelay = 107 Warm up delay
#End Region
#Region "Return delay"
            Parameter_array_GC701_R1(200, 0) = CType(frmTimers.udReturnDelay.Value * Parameter_array_GC701_R1(200, 5), UInt16)    ' PARAM_ReturnDELAY = 108 Return delay
#End Region
#Region "Cool time"
            Parameter_array_GC701_R1(201, 0) = CType(frmTimers.udCoolTime.Value * Parameter_array_GC701_R1(201, 5), UInt16)       ' PARAM_CoolTime = 109 Cool time
#End Region
#Region "Fail stop"
            Parameter_array_GC701_R1(202, 0) = CType(frmTimers.udFailStop.Value * Parameter_array_GC701_R1(202, 5), UInt16)       ' PARAM_FAILTOSTOPTIME = 110 - Fail stop
#End Region
#Region "Stop sol"
            Parameter_array_GC701_R1(203, 0) = CType(frmTimers.udStopSol.Value * Parameter_array_GC701_R1(203, 5), UInt16)         ' PARAM_FAILTOStopSolenoid = 111 Stop sol
#End Region
#Region "Trans time"
            Parameter_array_GC701_R1(204, 0) = CType(frmTimers.udTransTime.Value * Parameter_array_GC701_R1(204, 5), UInt16)       ' PARAM_TransNormalTime = 112 Trans time
#End Region
#Region "Power save"
            Parameter_array_GC701_R1(205, 0) = CType(frmTimers.udPowerSave.Value * Parameter_array_GC701_R1(205, 5), UInt16)       ' PARAM_PoserSaveModeTime = 113 Power save
#End Region
#Region "Page display"
            Parameter_array_GC701_R1(206, 0) = CType(frmTimers.udPageDisplay.Value * Parameter_array_GC701_R1(206, 5), UInt16)     ' PARAM_PageDisplayTime = 114 Page display
#End Region
#Region "Deep sleep"
            Parameter_array_GC701_R1(207, 0) = CType(frmTimers.udDeepSleep.Value * Parameter_array_GC701_R1(207, 5), UInt16)       ' PARAM_Deep_Sleepwake_up_Perio = 115 Deep sleep
#End Region
#Region "Aud alarm"
            Parameter_array_GC701_R1(208, 0) = CType(frmTimers.udAudAlarm.Value * Parameter_array_GC701_R1(208, 5), UInt16)        ' PARAM_AudibleAlarmDuration = 116 Aud alarm
#End Region
#Region "Test mode"
            Parameter_array_GC701_R1(209, 0) = CType(frmTimers.udTestMode.Value * Parameter_array_GC701_R1(209, 5), UInt16)        ' PARAM_TESTmodeRunTime = 117 Test mode
#End Region
#End Region

            ' Generator
#Region "Generator"
#Region "Alt fit"
            ' Row 210 is written only when exactly one of the two radio buttons is checked. If
            ' both or neither are checked, row 210 keeps whatever value it held before the call.
            If frmGenerator.rbAltFitYes.Checked And frmGenerator.rbAltFitNo.Checked = False Then
                Parameter_array_GC701_R1(210, 0) = CType(1, UInt16)                                                               ' PARAM_ALTERNATORFITTED = 118 - Alt fit
            ElseIf frmGenerator.rbAltFitNo.Checked And frmGenerator.rbAltFitYes.Checked = False Then
                Parameter_array_GC701_R1(210, 0) = CType(0, UInt16)
            End If
#End Region
#Region "Poles"
            ' The number of poles and the AC system are stored as combo indexes, not as the
            ' numbers shown in the lists.
            Parameter_array_GC701_R1(211, 0) = frmGenerator.cbPoles.SelectedIndex                                                 ' PARAM_NumberOfPOLES = 119 - Poles
#End Region
#Region "A.C system"
            Parameter_array_GC701_R1(212, 0) = frmGenerator.cbACSys.SelectedIndex                                                 ' PARAM_ACSYSTEM = 124 A.C system
#End Region
#Region "Load volt"
            ' Nominal voltage and frequency are each scaled by their own row's factor. For
            ' example, 230 with a factor of 10 stores 2300, which is well inside UInt16.
            Parameter_array_GC701_R1(213, 0) = CType(frmGenerator.udLoadVolt.Value * Parameter_array_GC701_R1(213, 5), UInt16)    ' PARAM_NominalVOLTS = 125 Load volt
#End Region
#Region "Load Freq"
            Parameter_array_GC701_R1(214, 0) = CType(frmGenerator.udLoadFreq.Value * Parameter_array_GC701_R1(214, 5), UInt16)    ' PARAM_NominalFREQUENCY = 126 Load Freq
#End Region
#Region "Alt ph rev detection"
            Parameter_array_GC701_R1(215, 0) = CType(frmGenerator.chAltPhRevDetection.CheckState, UInt16)                         ' PARAM_AlternatorRotationMonitor = 127 Alt ph rev detection
#End Region
#Region "DG ph rotation act"
            Parameter_array_GC701_R1(216, 0) = frmGenerator.cbDGPhaseRotAct.SelectedIndex                                         ' PARAM_GenPhaseRotationAct = 152 DG ph rotation act
#End Region
#Region "LM auto load TFR"
            Parameter_array_GC701_R1(217, 0) = CType(frmGenerator.cbLMAutoLoadTfr.CheckState, UInt16)                             ' PARAM_LOADSharing_AUTOLOAD_TRANSFER = 131 LM auto load TFR
#End Region
#Region "UV Shut MON"
            Parameter_array_GC701_R1(218, 0) = CType(frmGenerator.chUVShut.CheckState, UInt16)                                    ' PARAM_UVSHutmonENABLED = 128 UV Shut MON
#End Region
#Region "UV Shut TH"
            Parameter_array_GC701_R1(219, 0) = CType(frmGenerator.udUVShutTh.Value * Parameter_array_GC701_R1(219, 5), UInt16)    ' PARAM_UVSHutTH = 129 UV Shut TH
#End Region
#Region "UV War MON"
            Parameter_array_GC701_R1(220, 0) = CType(frmGenerator.chUVWar.CheckState, UInt16)                                     ' PARAM_UVwarnmonENABLED = 130 UV War MON
#End Region
#Region "UV War TH"
            ' The undervoltage warning threshold is scaled by row 219's factor, which the shutdown
            ' threshold also uses. The OV, UF and OF warnings below pair the same way: 225 with
            ' 223, 229 with 227 and 233 with 231. Each pair's factors move together.
            Parameter_array_GC701_R1(221, 0) = CType(frmGenerator.udUVWarTh.Value * Parameter_array_GC701_R1(219, 5), UInt16)     ' PARAM_UVwarnTH = 131 UV War TH
#End Region
#Region "OV Shut MON"
            Parameter_array_GC701_R1(222, 0) = CType(frmGenerator.chOVShut.CheckState, UInt16)                                    ' PARAM_OVSHutmonENABLED = 132 OV Shut MON
#End Region
#Region "OV Shut TH"
            Parameter_array_GC701_R1(223, 0) = CType(frmGenerator.udOVShutTh.Value * Parameter_array_GC701_R1(223, 5), UInt16)    ' PARAM_SVSHutTH = 133 OV Shut TH
#End Region
#Region "OV War MON"
            ' The OV warning enable and threshold (rows 224 and 225) follow the UV pattern, with
            ' an enable stored as CheckState and a threshold scaled by the shutdown row's factor.
            Parameter_array_GC701_R1(224, 0) = CType(frmGenerator.chOVWar.CheckState, UInt16)
#End Region
#Region "OV War TH"
            Parameter_array_GC701_R1(225, 0) = CType(frmGenerator.udOVWarTh.Value * Parameter_array_GC701_R1(223, 5), UInt16)
#End Region
#Region "UF Shut MON"
            Parameter_array_GC701_R1(226, 0) = CType(frmGenerator.chUFShut.CheckState, UInt16)                           ' PARAM_UFSHutmonENABLED = 134 UF Shut MON
#End Region
#Region "UF Shut TH"
            Parameter_array_GC701_R1(227, 0) = CType(frmGenerator.udUFShutTh.Value * Parameter_array_GC701_R1(227, 5), UInt16)   ' PARAM_UFSHutTH = 135 UF Shut TH
#End Region
#Region "UF War MON"
            Parameter_array_GC701_R1(228, 0) = CType(frmGenerator.chUFWar.CheckState, UInt16)                             ' PARAM_UFwarnmonENABLED = 136 UF War MON
#End Region
#Region "UF War TH"
            Parameter_array_GC701_R1(229, 0) = CType(frmGenerator.udUFWarTh.Value * Parameter_array_GC701_R1(227, 5), UInt16)    ' PARAM_UFwarnTH = 137 UF War TH
#End Region
#Region "OF Shut MON"
            Parameter_array_GC701_R1(230, 0) = CType(frmGenerator.chOFShut.CheckState, UInt16)
#End Region
#Region "OF Shut TH"
            Parameter_array_GC701_R1(231, 0) = CType(frmGenerator.udOFShutTh.Value * Parameter_array_GC701_R1(231, 5), UInt16)
#End Region
#Region "OF War MON"
            Parameter_array_GC701_R1(232, 0) = CType(frmGenerator.chOFWar.CheckState, UInt16)
#End Region
#Region "OF War TH"
            Parameter_array_GC701_R1(233, 0) = CType(frmGenerator.udOFWarTh.Value * Parameter_array_GC701_R1(231, 5), UInt16)
#End Region
#Region "CT pri"
            Parameter_array_GC701_R1(234, 0) = CType(frmGenerator.udCTPri.Value * Parameter_array_GC701_R1(234, 5), UInt16)     ' PARAM_CurrentTransFormerPRIMARY = 144 CT pri
#End Region
#Region "OC Shut act"
            ' Over-current, overload and load-unbalance actions are stored as combo indexes. Their
            ' thresholds and delays on the following rows are scaled by their own factors.
            Parameter_array_GC701_R1(235, 0) = frmGenerator.cbOCAction.SelectedIndex                                              ' PARAM_OCSHutModeACT = 145 OC Shut act
#End Region
#Region "OC th"
            Parameter_array_GC701_R1(236, 0) = CType(frmGenerator.udOCTh.Value * Parameter_array_GC701_R1(236, 5), UInt16)        ' PARAM_OverCurrentTripThreshold = 146 OC th
#End Region
#Region "OC D"
            Parameter_array_GC701_R1(237, 0) = CType(frmGenerator.udOCDelay.Value * Parameter_array_GC701_R1(237, 5), UInt16)     ' PARAM_TripOverCurrentDelay = 147 OC D
#End Region
#Region "CT's calib fac"
            ' The CT calibration factor is an up-down value times row 238's factor. A fractional
            ' setting keeps only as many decimals as that factor allows, so 1.25 with a factor of
            ' 10 rounds to 12.
            Parameter_array_GC701_R1(238, 0) = CType(frmGenerator.udCTCalibFac.Value * Parameter_array_GC701_R1(238, 5), UInt16)  ' PARAM_GenCTRATIO = 150 CT's calib fac
#End Region
#Region "CT's location"
            Parameter_array_GC701_R1(239, 0) = frmGenerator.cbCTLocation.SelectedIndex                                            ' PARAM_GenCTLocation = 232 CT's location
#End Region
#Region "Gen rate"
            Parameter_array_GC701_R1(240, 0) = CType(frmGenerator.udGenRate.Value * Parameter_array_GC701_R1(240, 5), UInt16)     ' PARAM_Gen_KWATT_HrsMETa_CalibrationFACTOR = 151 Gen rate
#End Region
#Region "OL act"
            Parameter_array_GC701_R1(241, 0) = frmGenerator.cbOLAction.SelectedIndex                                              ' PARAM_GenLoadMonitorACT = 154 OL act
#End Region
#Region "Load mon th"
            Parameter_array_GC701_R1(242, 0) = CType(frmGenerator.udLoadMonTh.Value * Parameter_array_GC701_R1(242, 5), UInt16)  ' PARAM_TripGenLoadTH = 155 Load mon th
#End Region
#Region "OL D"
            Parameter_array_GC701_R1(243, 0) = CType(frmGenerator.udOLDelay.Value * Parameter_array_GC701_R1(243, 5), UInt16)     ' PARAM_TripLoadDelay = 156 OL D
#End Region
#Region "Load unbal act"
            Parameter_array_GC701_R1(244, 0) = frmGenerator.cbLoadUnbalAction1.SelectedIndex                                      ' PARAM_LoadUNBALANCEShutMODEACT = 139 Load unbal act
#End Region
#Region "Load unbal th"
            Parameter_array_GC701_R1(245, 0) = CType(frmGenerator.udLoadUnbalTh1.Value * Parameter_array_GC701_R1(245, 5), UInt16) ' PARAM_LoadUNBALANCEShutTH = 140 Load unbal th
#End Region
#Region "Load unbal D"
            Parameter_array_GC701_R1(246, 0) = CType(frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_GC701_R1(246, 5), UInt16) 'PARAM_LoadUNBALANCEShutDELAY = 141 Load unbal D
#End Region
#Region "Ext OL trip En"
            ' Row 247 stores the external overload trip enable as a CheckState. Row 248 stores its
            ' threshold scaled by its own factor.
            Parameter_array_GC701_R1(247, 0) = CType(frmGenerator.chExtOLTripEn.CheckState, UInt16)                               ' PARAM_ExternalOLEnable = 180 Ext OL trip En
#End Region
#Region "Ext OL trip th"
            Parameter_array_GC701_R1(248, 0) = CType(frmGenerator.udExtOLTripThresh.Value * Parameter_array_GC701_R1(248, 5), UInt16) ' PARAM_GEnVoltAvgFailThresHold = 181 Ext OL trip th

#End Region

#End Region

            ' Mains
#Region "Mains"
#Region "Mains monitoring enable"
            ' The mains settings occupy rows 249 to 265: enables stored as CheckState, the system
            ' and rotation action stored as indexes, and trip/return thresholds stored in pairs.
            Parameter_array_GC701_R1(249, 0) = CType(frmMains.chMainsMonEn.CheckState, UInt16)                                    ' PARAM_MainsFittedEnable = 80 Mains monitoring enable
#End Region
#Region "Mains system"
            Parameter_array_GC701_R1(250, 0) = frmMains.cbMainsSys11.SelectedIndex                                                ' PARAM_MainsSystem = 176 Mains system
#End Region
#Region "Mains ph rev detection"
            Parameter_array_GC701_R1(251, 0) = CType(frmMains.cbMainsPhRevDetection.CheckState, UInt16)                           ' PARAM_MainsRotationMonitor = 226 Mains ph rev detection
#End Region
#Region "Mains ph rotation action"
            Parameter_array_GC701_R1(252, 0) = frmMains.cbMainsPhaseRotAct.SelectedIndex                                          ' PARAM_MainsPhaseRotationAct = 227 Mains ph rotation action
#End Region
#Region "Mains partial/healthy detect"
            Parameter_array_GC701_R1(253, 0) = CType(frmMains.chMainsPartialHealthyDetect.CheckState, UInt16)                     ' PARAM_MainsPartial_HealthyDetect = 228 Mains partial/healthy detect
#End Region
#Region "UV Enable"
            Parameter_array_GC701_R1(254, 0) = CType(frmMains.chUVEnable.CheckState, UInt16)                                      ' PARAM_MainsUVMonENABLED = 81 UV Enable
#End Region
#Region "Mains UV Trip"
            ' Each mains trip and return threshold is scaled by the other one's factor. Row 255
            ' uses row 256's factor and row 256 uses row 255's. The OV, UF and OF pairs below swap
            ' in the same way (258/259, 261/262, 264/265).
            Parameter_array_GC701_R1(255, 0) = CType(frmMains.udUVTrip.Value * Parameter_array_GC701_R1(256, 5), UInt16)          ' PARAM_MainsUVTH = 82 UV Trip
#End Region
#Region "Mains UV Return"
            Parameter_array_GC701_R1(256, 0) = CType(frmMains.udUVReturn.Value * Parameter_array_GC701_R1(255, 5), UInt16)        ' PARAM_MainsUVRETURN = 83 UV Return
#End Region
#Region "OV Enable"
            Parameter_array_GC701_R1(257, 0) = CType(frmMains.chOVEnable.CheckState, UInt16)                                      ' PARAM_MainsOVMonEnabled = 84 OV Enable
#End Region
#Region "Mains OV Trip"
            Parameter_array_GC701_R1(258, 0) = CType(frmMains.udOVTrip.Value * Parameter_array_GC701_R1(259, 5), UInt16)           ' PARAM_MainsOVTH = 86 OV Trip
#End Region
#Region "Mains OV Return"
            Parameter_array_GC701_R1(259, 0) = CType(frmMains.udOVReturn.Value * Parameter_array_GC701_R1(258, 5), UInt16)         ' PARAM_MainsOVRETURN = 87 OV Return
#End Region
#Region "UF Enable"
            Parameter_array_GC701_R1(260, 0) = CType(frmMains.chUFEnable.CheckState, UInt16)                                      'PARAM_MainsUFMonEnabled = 88 UF Enable
#End Region
#Region "Mains UF Trip"
            Parameter_array_GC701_R1(261, 0) = CType(frmMains.udUFTrip.Value * Parameter_array_GC701_R1(262, 5), UInt16)           ' PARAM_MainsUFTH = 90 UF Trip
#End Region
#Region "Main UF Return"
            Parameter_array_GC701_R1(262, 0) = CType(frmMains.udUFReturn.Value * Parameter_array_GC701_R1(261, 5), UInt16)         ' PARAM_MainsUFRETURN = 91 Main UF Return
#End Region
#Region "OF Enable"
            Parameter_array_GC701_R1(263, 0) = CType(frmMains.chOFEnable.CheckState, UInt16)                                      ' PARAM_MainsOFMonEnabled = 92 OF Enable
#End Region
#Region "Mains OF Trip"
            Parameter_array_GC701_R1(264, 0) = CType(frmMains.udOFTrip.Value * Parameter_array_GC701_R1(265, 5), UInt16)           ' PARAM_MainsOFTH = 94 OF Trip
#End Region
#Region "Mains OF Return"
            Parameter_array_GC701_R1(265, 0) = CType(frmMains.udOFReturn.Value * Parameter_array_GC701_R1(264, 5), UInt16)         ' PARAM_MainsOFRETURN = 95 Mains OF Return
#End Region
#End Region

            ' Engine
#Region "Engine"
#Region "Start Attempts:"
            ' The engine settings fill rows 266 to 297. Start attempts, like the other up-down
            ' values, is multiplied by its own row's factor before the UInt16 conversion.
            Parameter_array_GC701_R1(266, 0) = CType(frmEngine.udStartAttempts.Value * Parameter_array_GC701_R1(266, 5), UInt16)  ' PARAM_StartAttempts = 0 Start Attempts:
#End Region
#Region "Dis Oil"
            Parameter_array_GC701_R1(267, 0) = CType(frmEngine.chDisOil.CheckState, UInt16)                                        ' PARAM_OilPresCircuitFaultENABLED = 17 Dis Oil
#End Region
#Region "Dis Oil TH"
            Parameter_array_GC701_R1(268, 0) = CType(frmEngine.udDisOilTh.Value * Parameter_array_GC701_R1(268, 5), UInt16)        ' PARAM_OilPresCircuitFaultTH = 20 Dis Oil TH
#End Region
#Region "Pres Mon Start Switch"
            Parameter_array_GC701_R1(269, 0) = CType(frmEngine.chPresMonStartSwitch.CheckState, UInt16)                            ' PARAM_DigITALSTART_OilPresDecayMonENABLED = 239 Pres Mon Start Switch
#End Region
#Region "Pres MOn Start Sensor"
            Parameter_array_GC701_R1(270, 0) = CType(frmEngine.chPresMonStartSensor.CheckState, UInt16)                            ' PARAM_AnalogSTART_OilPresDecayMonENABLED = 238 Pres Mon Start Sensor
#End Region
#Region "Dis Oil Switch"
            Parameter_array_GC701_R1(271, 0) = CType(frmEngine.chDisOilSwitch.CheckState, UInt16)                                  ' PARAM_DigitalOilPresDecayMonENABLED = 38 Dis Oil Switch
#End Region
#Region "Pres Tran Time"
            ' The oil-pressure decay time, frequency and speed rows (272 to 274) are each scaled
            ' independently, so their factors can differ even though the three settings belong
            ' together.
            Parameter_array_GC701_R1(272, 0) = CType(frmEngine.udPresTranTime.Value * Parameter_array_GC701_R1(272, 5), UInt16)  ' PARAM_OilPresDECAYTime = 39 Pres Tran Time
#End Region
#Region "Dis Freq"
            Parameter_array_GC701_R1(273, 0) = CType(frmEngine.udDisFreq.Value * Parameter_array_GC701_R1(273, 5), UInt16)        ' PARAM_OilPresDECAYFrequency = 40 Dis Freq
#End Region
#Region "Dis Speed"
            Parameter_array_GC701_R1(274, 0) = CType(frmEngine.udDisSpeed.Value * Parameter_array_GC701_R1(274, 5), UInt16)        'PARAM_OilPresDECAYRPM = 41 Dis Speed
#End Region
#Region "Chrg Altern Volten"
            Parameter_array_GC701_R1(275, 0) = CType(frmEngine.cbChrgAltVolten.CheckState, UInt16)                                 ' PARAM_Start_CharageCircuitMonENABLED = 56 Chrg Altern Volten
#End Region
#Region "Chrg AltVoltThresh"
            Parameter_array_GC701_R1(276, 0) = CType(frmEngine.udChrgAltVoltThresh.Value * Parameter_array_GC701_R1(276, 5), UInt16)  ' PARAM_CharageVoltCircuitFaultTH = 57  Chrg Alt Volt
#End Region

#Region "Engine Speed:"
            '----------------------------------------------------------------------------
#Region "Engine Speed Select:"
            Parameter_array_GC701_R1(277, 0) = frmEngine.cbEngineSpeed.SelectedIndex                                              ' PARAM_SpeedSelect = 170
#End Region
#Region "Num of Gear Teeth on flywheel Ring:"
            ' The flywheel tooth count is also scaled by a factor. With a factor of 1, 118 teeth
            ' is stored as 118.
            Parameter_array_GC701_R1(278, 0) = CType(frmEngine.udTeeth.Value * Parameter_array_GC701_R1(278, 5), UInt16)          ' PARAM_NumberOfFLYWHEEL_GEARTEETH = 171
#End Region
#Region "Wpoint freq"
            Parameter_array_GC701_R1(279, 0) = CType(frmEngine.udWpointFreq.Value * Parameter_array_GC701_R1(279, 5), UInt16)      ' PARAM_WPOINTFrequency = 173
#End Region
#End Region

#Region "Over/Under engine speed:"
            '----------------------------------------------------------------------------
#Region "Under speed monitoring enable:"
            Parameter_array_GC701_R1(280, 0) = CType(frmEngine.chUSShut.CheckState, UInt16)                                       ' PARAM_UnderspeedShutoffMonenabled_Fig = 152
#End Region
#Region "Under speed setpoint:"
            ' Under-speed and over-speed thresholds and delays each use their own row's factor,
            ' and over-speed limit 2 uses row 285's.
            Parameter_array_GC701_R1(281, 0) = CType(frmEngine.udUSShutTh.Value * Parameter_array_GC701_R1(281, 5), UInt16)       ' PARAM_UnderspeedShutoff_TH_Fig = 153
#End Region
#Region "under speed shutdown delay"
            Parameter_array_GC701_R1(282, 0) = CType(frmEngine.udUSShutDelay.Value * Parameter_array_GC701_R1(282, 5), UInt16)    ' PARAM_UnderspeedShutOff_DELAY_fig = 161
#End Region
#Region "Over speed threshold:"
            Parameter_array_GC701_R1(283, 0) = CType(frmEngine.udOSShutTh.Value * Parameter_array_GC701_R1(283, 5), UInt16)       ' PARAM_OverSpeedShutOFFTH = 172
#End Region
#Region "over speed delay"
            Parameter_array_GC701_R1(284, 0) = CType(frmEngine.udOSShutDelay.Value * Parameter_array_GC701_R1(284, 5), UInt16)    ' PARAM_OverSpeedShutOff_DELAY_fig = 174
#End Region
#Region "Over speed limit2:"
            Parameter_array_GC701_R1(285, 0) = CType(frmEngine.udOvrSpdLmit2.Value * Parameter_array_GC701_R1(285, 5), UInt16)    ' PARAM_OverSpeed2 = 175
#End Region
#End Region

#Region "Over/Under battery voltage:"
            '----------------------------------------------------------------------------
#Region "Under battery action"
            Parameter_array_GC701_R1(286, 0) = frmEngine.cbLowBatAction.SelectedIndex                                              ' PARAM_LBAction = 142
#End Region
#Region "Under battery threshold:"
            ' Battery actions are stored as indexes. Thresholds and delays are scaled, so 10.5
            ' with a factor of 10 stores 105.
            Parameter_array_GC701_R1(287, 0) = CType(frmEngine.udLowBatTh.Value * Parameter_array_GC701_R1(287, 5), UInt16)        ' PARAM_LBTH = 143
#End Region
#Region "Over batter delay"
            Parameter_array_GC701_R1(288, 0) = CType(frmEngine.udLowBatDelay.Value * Parameter_array_GC701_R1(288, 5), UInt16)     ' PARAM_LBDelay = 144
#End Region
#Region "Over battery action"
            Parameter_array_GC701_R1(289, 0) = frmEngine.cbHighBatAction.SelectedIndex                                             ' PARAM_HBAction = 145
#End Region
#Region "Over battery threshold:"
            Parameter_array_GC701_R1(290, 0) = CType(frmEngine.udHighBatTh.Value * Parameter_array_GC701_R1(290, 5), UInt16)       ' PARAM_OvrBatTrip_THE = 146
#End Region
#Region "over battery delay"
            Parameter_array_GC701_R1(291, 0) = CType(frmEngine.udHighBatDelay.Value * Parameter_array_GC701_R1(291, 5), UInt16)    ' PARAM_OvrBatTrip_DELAY = 147
#End Region
#End Region

#Region "Stop A failure:"
            Parameter_array_GC701_R1(292, 0) = frmEngine.cbCAAction.SelectedIndex                                                  ' PARAM_CloseActuatorTrip_ACTION = 148 Stop A failure
#End Region
#Region "Stop A failure th"
            ' The stop actuator failure threshold and delay use rows 293 and 294 with their own
            ' factors. The action at row 292 is stored as an index.
            Parameter_array_GC701_R1(293, 0) = CType(frmEngine.udCAFailTh.Value * Parameter_array_GC701_R1(293, 5), UInt16)         ' PARAM_CloseActuatorShut_TH = 149 Stop A failure th
#End Region
#Region "Stop A failure delay"
            Parameter_array_GC701_R1(294, 0) = CType(frmEngine.udCADelay.Value * Parameter_array_GC701_R1(294, 5), UInt16)         ' PARAM_CloseActuatorShut_DELAY = 150 Stop A failure delay
#End Region

#Region "preheat time:"
            Parameter_array_GC701_R1(295, 0) = CType(frmEngine.udPHTime.Value * Parameter_array_GC701_R1(295, 5), UInt16)           ' PARAM_PreHeatTime = 177
#End Region
#Region "pre heat temp enable:"
            Parameter_array_GC701_R1(296, 0) = CType(frmEngine.chPHTempEn.CheckState, UInt16)                                       ' PARAM_PreheatMonENABLED = 178
#End Region
#Region "pre heat temp Value:"
            Parameter_array_GC701_R1(297, 0) = CType(frmEngine.udPHTemp.Value * Parameter_array_GC701_R1(297, 5), UInt16)           ' PARAM_PreheatTEMP_TH = 179
#End Region
#End Region

            ' Maintenance feature
#Region "Maintenance feature"
#Region "Maintenance action"
            Parameter_array_GC701_R1(298, 0) = frmMaintenance.cbMnanceAction.SelectedIndex                                                      'PARAM_MaintenanceCountDown_ACTION = 32
#End Region
#Region "Maintenance Hours value"
            Parameter_array_GC701_R1(299, 0) = CType(frmMaintenance.udMnanceHrsValue.Value * Parameter_array_GC701_R1(299, 5), UInt16)         'PARAM_MaintenanceCountDown_HRS = 33
#End Region
#Region "Maintenance service due date"
            ' The due date's day, month and year go into three separate rows, each multiplied by
            ' its own factor. With a factor of 1 the four-digit year fits UInt16, but a factor
            ' that pushes it past 65535 throws. The picker's time of day is not used.
            Parameter_array_GC701_R1(300, 0) = CType(frmMaintenance.dpMnanceSerDueDate.Value.Day * Parameter_array_GC701_R1(300, 5), UInt16)    'PARAM_MaintenanceIntervaluntil_Day = 34
            Parameter_array_GC701_R1(301, 0) = CType(frmMaintenance.dpMnanceSerDueDate.Value.Month * Parameter_array_GC701_R1(301, 5), UInt16)  ' PARAM_MaintenanceIntervaluntil_Month = 35
            Parameter_array_GC701_R1(302, 0) = CType(frmMaintenance.dpMnanceSerDueDate.Value.Year * Parameter_array_GC701_R1(302, 5), UInt16)   'PARAM_MaintenanceIntervaluntil_Year = 36
#End Region
#End Region

            ' Governor
#Region "Govenor"
#Region "Speed controller mode activate:"
            ' The governor settings fill rows 303 to 330. Mode, direction and set-speed selection
            ' are stored as indexes, and everything else is an up-down value times its own row's
            ' factor.
            Parameter_array_GC701_R1(303, 0) = frmGovernor.cbGovActApp.SelectedIndex
#End Region
#Region "Actuator speed-1:"
            Parameter_array_GC701_R1(304, 0) = CType(frmGovernor.udActSpeed1.Value * Parameter_array_GC701_R1(304, 5), UInt16)
#End Region
#Region "Actuator direction-1:"
            Parameter_array_GC701_R1(305, 0) = frmGovernor.cbActDir1.SelectedIndex
#End Region
#Region "Crank boost-1:"
            Parameter_array_GC701_R1(306, 0) = CType(frmGovernor.udCrankBoost1.Value * Parameter_array_GC701_R1(306, 5), UInt16)
#End Region
#Region "initial low speed delay:"
            Parameter_array_GC701_R1(307, 0) = CType(frmGovernor.udInitLowSpdDelay.Value * Parameter_array_GC701_R1(307, 5), UInt16)
#End Region
#Region "Initial low speed:"
            Parameter_array_GC701_R1(308, 0) = CType(frmGovernor.udInitLowSpd.Value * Parameter_array_GC701_R1(308, 5), UInt16)
#End Region
#Region "PID trigger speed:"
            Parameter_array_GC701_R1(309, 0) = CType(frmGovernor.udPidTrigSpd.Value * Parameter_array_GC701_R1(309, 5), UInt16)
#End Region
#Region "Ramp up time-1:"
            Parameter_array_GC701_R1(310, 0) = CType(frmGovernor.udRampUpTime.Value * Parameter_array_GC701_R1(310, 5), UInt16)
#End Region
#Region "PID on time:"
            Parameter_array_GC701_R1(311, 0) = CType(frmGovernor.udPIDOnTime.Value * Parameter_array_GC701_R1(311, 5), UInt16)
#End Region
#Region "Set speed selection-1:"
            Parameter_array_GC701_R1(312, 0) = frmGovernor.cbSetSpeedSel1.SelectedIndex
#End Region
#Region "Droop%:"
            Parameter_array_GC701_R1(313, 0) = CType(frmGovernor.udDroop1.Value * Parameter_array_GC701_R1(313, 5), UInt16)
#End Region
#Region "Generator set speed-1:"
            Parameter_array_GC701_R1(314, 0) = CType(frmGovernor.udGenSetSpeed.Value * Parameter_array_GC701_R1(314, 5), UInt16)
#End Region
#Region "PID 1 - Kp:"
            ' PID gains keep their precision only through the factor. 0.25 with a factor of 100
            ' stores 25, while with a factor of 1 it rounds to 0.
            Parameter_array_GC701_R1(315, 0) = CType(frmGovernor.udGenPIDKp.Value * Parameter_array_GC701_R1(315, 5), UInt16)
#End Region
#Region "PID 1 - Ki:"
            Parameter_array_GC701_R1(316, 0) = CType(frmGovernor.udGenPIDKi.Value * Parameter_array_GC701_R1(316, 5), UInt16)
#End Region
#Region "PID 1 - Kd:"
            Parameter_array_GC701_R1(317, 0) = CType(frmGovernor.udGenPIDKd.Value * Parameter_array_GC701_R1(317, 5), UInt16)
#End Region
#Region "Dither speed %-1:"
            Parameter_array_GC701_R1(318, 0) = CType(frmGovernor.udGenDither.Value * Parameter_array_GC701_R1(318, 5), UInt16)
#End Region
#Region "Gain schedule trigger freq:"
            Parameter_array_GC701_R1(319, 0) = CType(frmGovernor.udGenGSTrigger.Value * Parameter_array_GC701_R1(319, 5), UInt16)
#End Region
#Region "Load factor-1:"
            Parameter_array_GC701_R1(320, 0) = CType(frmGovernor.udGenLoadFact.Value * Parameter_array_GC701_R1(320, 5), UInt16)
#End Region
#Region "Unload factor-1:"
            Parameter_array_GC701_R1(321, 0) = CType(frmGovernor.udGenUnloadFact.Value * Parameter_array_GC701_R1(321, 5), UInt16)
#End Region
#Region "Engine set speed-2:"
            ' The engine-side set speed, PID gains, dither, trigger, and load and unload factors
            ' in rows 322 to 329 mirror the generator-side rows 314 to 321.
            Parameter_array_GC701_R1(322, 0) = CType(frmGovernor.udEngSetSpeed.Value * Parameter_array_GC701_R1(322, 5), UInt16)
#End Region
#Region "PID 2 - Kp:"
            Parameter_array_GC701_R1(323, 0) = CType(frmGovernor.udEngPIDKp.Value * Parameter_array_GC701_R1(323, 5), UInt16)
#End Region
#Region "PID 2 - Ki:"
            Parameter_array_GC701_R1(324, 0) = CType(frmGovernor.udEngPIDKi.Value * Parameter_array_GC701_R1(324, 5), UInt16)
#End Region
#Region "PID 2 - Kd:"
            Parameter_array_GC701_R1(325, 0) = CType(frmGovernor.udEngPIDKd.Value * Parameter_array_GC701_R1(325, 5), UInt16)
#End Region
#Region "Dither speed %-2:"
            Parameter_array_GC701_R1(326, 0) = CType(frmGovernor.udEngDither.Value * Parameter_array_GC701_R1(326, 5), UInt16)
#End Region
#Region "Gain schedule trigger freq:"
            Parameter_array_GC701_R1(327, 0) = CType(frmGovernor.udEngGSTrigger.Value * Parameter_array_GC701_R1(327, 5), UInt16)
#End Region
#Region "Load factor-2:"
            Parameter_array_GC701_R1(328, 0) = CType(frmGovernor.udEngLoadFact.Value * Parameter_array_GC701_R1(328, 5), UInt16)
#End Region
#Region "Unload factor-2:"
            Parameter_array_GC701_R1(329, 0) = CType(frmGovernor.udEngUnloadFact.Value * Parameter_array_GC701_R1(329, 5), UInt16)
#End Region
#Region "No. of soft start steps:"
            ' The soft-start step count is the last table row this function writes. Everything
            ' after this point works on Aux_Inputs_Strings.
            Parameter_array_GC701_R1(330, 0) = CType(frmGovernor.udRunSteps.Value * Parameter_array_GC701_R1(330, 5), UInt16)
#End Region
#End Region

#Region "Auxiliary Inputs Name:"
            ' Each of the ten name slots is reset to the same run of spaces before a name is
            ' placed in it, so names from an earlier call do not survive.
            For LoopCounter = 0 To 9
                Aux_Inputs_Strings(LoopCounter) = "                    "
            Next

            'Centralize the IO name

            Dim centerIdx As Integer
            ' The "/" operator divides as floating point, and the result is rounded back into the
            ' Integer. A 20-character blank therefore gives 10.
            centerIdx = (Aux_Inputs_Strings(0).ToString().Length / 2)
            ' The start column is NumberOfAuxiliaryStings1X minus half the blank's length. It does
            ' not depend on the name, so every name starts at the same column.
            centerIdx = NumberOfAuxiliaryStings1X - centerIdx
            ' Remove deletes as many spaces as the name has characters, and Insert puts the name
            ' at the same column, so the slot keeps its original length. An empty name leaves the
            ' slot blank. A name that runs past the end of the blank makes Remove throw
            ' ArgumentOutOfRangeException, and the function returns False.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(centerIdx, DigitalInputs.tbDIAName.Text.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(centerIdx, DigitalInputs.tbDIAName.Text)

            ' Slots 1 to 4 repeat the same three steps with the names of inputs B to E from
            ' DigitalInputs.
            centerIdx = (Aux_Inputs_Strings(1).ToString().Length / 2)
            centerIdx = NumberOfAuxiliaryStings1X - centerIdx
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(centerIdx, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(centerIdx, DigitalInputs.tbDIBName.Text)

            centerIdx = (Aux_Inputs_Strings(2).ToString().Length / 2)
            centerIdx = NumberOfAuxiliaryStings1X - centerIdx
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(centerIdx, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(centerIdx, DigitalInputs.tbDICName.Text)

            centerIdx = (Aux_Inputs_Strings(3).ToString().Length / 2)
            centerIdx = NumberOfAuxiliaryStings1X - centerIdx
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(centerIdx, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(centerIdx, DigitalInputs.tbDIDName.Text)

            centerIdx = (Aux_Inputs_Strings(4).ToString().Length / 2)
            centerIdx = NumberOfAuxiliaryStings1X - centerIdx
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(centerIdx, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(centerIdx, DigitalInputs.tbDIEName.Text)

            centerIdx = (Aux_Inputs_Strings(5).ToString().Length / 2)
            centerIdx = NumberOfAuxiliaryStings1X - centerIdx
            ' Slots 5 to 8 take their names from InputSensorCalib text boxes, in this order: DIF,
            ' engine temperature DI, DIH and the S4 digital input.
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(centerIdx, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(centerIdx, InputSensorCalib.tbDIFName.Text)

            centerIdx = (Aux_Inputs_Strings(6).ToString().Length / 2)
            centerIdx = NumberOfAuxiliaryStings1X - centerIdx
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(centerIdx, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(centerIdx, InputSensorCalib.tbEngTempDIName.Text)

            centerIdx = (Aux_Inputs_Strings(7).ToString().Length / 2)
            centerIdx = NumberOfAuxiliaryStings1X - centerIdx
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(centerIdx, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(centerIdx, InputSensorCalib.tbDIHName.Text)

            centerIdx = (Aux_Inputs_Strings(8).ToString().Length / 2)
            centerIdx = NumberOfAuxiliaryStings1X - centerIdx
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(centerIdx, InputSensorCalib.tbS4DigitalInputName.Text.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(centerIdx, InputSensorCalib.tbS4DigitalInputName.Text)

            centerIdx = (Aux_Inputs_Strings(9).ToString().Length / 2)
            centerIdx = NumberOfAuxiliaryStings1X - centerIdx
            ' Slot 9 holds the profile id text from frmModule rather than an input name. It is
            ' placed by the same column rule, and a text longer than the space after the start
            ' column throws.
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(centerIdx, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(centerIdx, frmModule.tbProfileId.Text)
#End Region

        Catch ex As Exception
            ' Every exception raised above ends up here and is discarded. The caller learns only
            ' that the run failed, not which field caused it.
            Return False
        End Try
        ' True is reached only when every table row and all ten name slots were written without an
        ' exception.
        Return True
    End Function
#End Region

End Module
