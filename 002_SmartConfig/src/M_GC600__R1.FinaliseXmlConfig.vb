' Copies every setting from the configuration forms into column 3 of the first table of
' frmMain.FileSavingDataSet, at fixed row positions, and names that table after the device being
' configured. Check boxes are stored as their CheckState number and drop-downs as their
' SelectedIndex. Source lists pass through GetIntegerFromString, and scaled numbers are multiplied
' by the factor in column 5 of Parameter_array_GC600_R1 and then cast to UInt16 or Int16. Four
' ten-point sensor tables are filled in one loop. Ten names are then placed into blank space
' strings and stored in rows 332 to 341. Any exception stops the copy part-way and the function
' returns False, and rows written before the failure keep their new values.
Imports SmartConfig.myEnums
Imports System.IO
Imports System.Math

Partial Module M_GC600__R1


#Region "FINALISE EXPORTING PARAMETERS FOR XML FILE CREATION"
    '-----------------------------------------------------------------------------------
    '       Create Table for NEW Parameters for the XML file
    '-----------------------------------------------------------------------------------

    Public Function FinaliseXmlConfig_GC600_R1() As Boolean

        ' Loop counter for blanking the ten name slots near the end; it only runs from 0 to 9, so
        ' UInt16 is ample.
        Dim j As UInt16
        ' Scratch values for the two scheduler blocks. startHr holds the hour times 100, startW
        ' holds the complete HHMM number, and durationHr holds the packed hours-and-minutes
        ' duration. Schedule 2 reuses and overwrites all three after schedule 1 has been stored.
        Dim startHr, startW, durationHr, durationW As Integer
        startHr = 0
        startW = 0
        durationHr = 0
        durationW = 0

        ' Every control read and conversion below sits inside this Try. An empty drop-down, where
        ' SelectedItem is Nothing and .ToString throws, raises an exception. So does a text box
        ' that Integer.Parse or Double.Parse cannot read, or a scaled value outside the UInt16 or
        ' Int16 range. The Catch turns any of these into a False result.
        Try

            'Change Table Name (same as XML node name) according to product we are configuring
            If frmMain.ProductProperties.DeviceName = "SGC110 (R1.0)" Then
                ' When a DataSet is serialised to XML, the table name becomes the element name for
                ' each row. The exact SGC110 device string therefore gets its own node name, and
                ' any other device string falls through to the GC600 name.
                frmMain.FileSavingDataSet.Tables(0).TableName = "ParameterSet_SGC110_R1"
            Else
                frmMain.FileSavingDataSet.Tables(0).TableName = "ParameterSet_GC600_R1"
            End If

            '----------------------------------------------------------------------------------------
            '   MODULE #1:
            '-----------------------------------------------------------------------------------
            frmMain.FileSavingDataSet.Tables(0).Rows(0).Item(3) = frmModule.cbPowerOnMode.SelectedIndex
            ' Row 0, just above, takes the power-on mode index. From here on each parameter has a
            ' fixed row index, so these numbers must stay in step with however the table's rows
            ' were created. CheckState converts to 0 for Unchecked, 1 for Checked and 2 for
            ' Indeterminate, so a three-state box could store 2.
            frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3) = CType(frmModule.chPowerOnLampTest.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3) = CType(frmModule.chDeepSleepEn.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(3).Item(3) = CType(frmModule.chHistogramEn.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3) = CType(frmModule.chAutoClearWarningEnable.CheckState, UInt16)
            ' SelectedIndex is stored as it is, so a drop-down with nothing selected stores -1
            ' rather than raising an error.
            frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3) = frmModule.cbLanguage.SelectedIndex
            ' Contrast is the only Module value cast to the signed Int16. NumericUpDown.Value is a
            ' Decimal, and CType rounds it to the nearest whole number, halves to even, before
            ' checking the range.
            frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3) = CType(frmModule.udContrast.Value, Int16)
            frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3) = CType(frmModule.chPowerSaveMode.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3) = frmModule.cbCommMode.SelectedIndex
            ' Val reads the leading numeric part of the text instead of the control's Value.
            ' Val("12abc") gives 12 and text with no leading digits gives 0, so this row never
            ' throws on odd text.
            frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3) = Val(frmModule.udMBSlave.Text)
            frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3) = frmModule.cbMBBaudrate.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3) = frmModule.cbParityBit.SelectedIndex
            ' Each schedule spans six rows in this order: enable, occurrence, day, start, duration
            ' and load enable. Schedule 1 uses rows 12 to 17 and schedule 2 uses rows 18 to 23.
            frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3) = CType(frmModule.cbSchedEnable1.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3) = frmModule.cbShedOccur1.SelectedIndex
            ' The test reads back the occurrence index just stored in row 13. When it is 1, row 14
            ' takes the weekday drop-down index; any other index, including -1, takes the
            ' month-day number. The same row therefore carries a different kind of value depending
            ' on the occurrence.
            If (frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3) = 1) Then
                frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3) = frmModule.cbSchedulerWeekDay1.SelectedIndex     'Weekday
            Else
                frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3) = CType(frmModule.udSchedulerMonthDay1.Value, UInt16)
            End If
            ' The start time is packed as hours times 100 plus minutes, so 14:35 gives 1400 + 35 =
            ' 1435. The largest possible value, 2359, fits easily in UInt16.
            startHr = (frmModule.dtpSchedulerStartTime1.Value.Hour * 100)
            startW = startHr + (frmModule.dtpSchedulerStartTime1.Value.Minute)
            ' Duration uses the same packing from two up-down controls: 2 hours and 30 minutes
            ' give 200 + 30 = 230. Anything from 655 hours 36 minutes upward exceeds 65535 and
            ' makes the UInt16 cast below fail.
            durationHr = (frmModule.udSchedDurationHrs1.Value * 100) + frmModule.udSchedDurationMins1.Value
            ' CType to UInt16 throws OverflowException for negative values or values above 65535,
            ' and that ends the function with False.
            frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3) = CType(startW, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3) = CType(durationHr, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3) = CType(frmModule.chSchdLoadEn1.CheckState, UInt16)
            ' Schedule 2 repeats the schedule 1 steps. Rows 15 and 16 already hold schedule 1's
            ' start and duration, so startHr, startW and durationHr can be overwritten safely.
            frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3) = CType(frmModule.cbSchedEnable2.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3) = frmModule.cbShedOccur2.SelectedIndex
            ' The same rule as row 13 applies: occurrence index 1 puts the weekday index into row
            ' 20, and anything else puts in the month day.
            If (frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3) = 1) Then
                frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3) = frmModule.cbSchedulerWeekDay2.SelectedIndex     'Weekday
            Else
                frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3) = CType(frmModule.udSchedulerMonthDay2.Value, UInt16)
            End If
            ' The same HHMM packing as schedule 1 applies; for example 06:05 gives 600 + 5 = 605.
            startHr = (frmModule.dtpSchedulerStartTime2.Value.Hour * 100)
            startW = startHr + (frmModule.dtpSchedulerStartTime2.Value.Minute)
            durationHr = (frmModule.udSchedDurationHrs2.Value * 100) + frmModule.udSchedDurationMins2.Value
            frmMain.FileSavingDataSet.Tables(0).Rows(21).Item(3) = CType(startW, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3) = CType(durationHr, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3) = CType(frmModule.chSchdLoadEn2.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3) = CType(frmModule.cbCyclicDGMode.CheckState, UInt16)
            ' The shown value is multiplied by the factor in column 5 of Parameter_array_GC600_R1
            ' for the same row number, then cast. For example, 1.5 with a factor of 10 gives 15.
            ' Rows 25 and 26 use Int16, so negative results are kept but anything outside -32768
            ' to 32767 fails.
            frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3) = CType(frmModule.udCyclicDGModeOff.Value * Parameter_array_GC600_R1(25, 5), Int16)
            frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3) = CType(frmModule.udCyclicDGModeOn.Value * Parameter_array_GC600_R1(26, 5), Int16)

            '--------------------------------------------------------------------------------------
            '   Digital Inputs
            '--------------------------------------------------------------------------------------
            frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 17)   'Source
            ' Each digital input uses five consecutive rows. The first, just above, is the source
            ' from GetIntegerFromString with argument 17. It is followed by the polarity, action
            ' and activation indexes, then the scaled delay. Input A takes rows 27 to 31 and input
            ' E ends at row 51.
            frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3) = DigitalInputs.cbDIAPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3) = DigitalInputs.cbDIAAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3) = DigitalInputs.cbDIAActiv.SelectedIndex
            ' The delay is scaled by its own row's factor before the UInt16 cast. A delay of 2.5
            ' with a factor of 10 is stored as 25, and a result below 0 or above 65535 fails the
            ' save.
            frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3) = CType(DigitalInputs.udDIADelay.Value * Parameter_array_GC600_R1(31, 5), UInt16)

            ' Input B repeats input A's five-row layout five rows further on, at rows 32 to 36. A
            ' change to that layout therefore has to move all five inputs together.
            frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 17)   'Source
            frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3) = DigitalInputs.cbDIBPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3) = DigitalInputs.cbDIBAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3) = DigitalInputs.cbDIBActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3) = CType(DigitalInputs.udDIBDelay.Value * Parameter_array_GC600_R1(36, 5), UInt16)

            ' Input C takes rows 37 to 41. As with every source row, an unselected source
            ' drop-down throws at SelectedItem.ToString.
            frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 17)   'Source
            frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3) = DigitalInputs.cbDICPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3) = DigitalInputs.cbDICAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3) = DigitalInputs.cbDICActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3) = CType(DigitalInputs.udDICDelay.Value * Parameter_array_GC600_R1(41, 5), UInt16)

            ' Input D takes rows 42 to 46, with the delay scaled by the factor of row 46.
            frmMain.FileSavingDataSet.Tables(0).Rows(42).Item(3) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 17)   'Source
            frmMain.FileSavingDataSet.Tables(0).Rows(43).Item(3) = DigitalInputs.cbDIDPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(44).Item(3) = DigitalInputs.cbDIDAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(45).Item(3) = DigitalInputs.cbDIDActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(46).Item(3) = CType(DigitalInputs.udDIDDelay.Value * Parameter_array_GC600_R1(46, 5), UInt16)

            ' Input E, rows 47 to 51, is the last one on DigitalInputs. Row 52 follows it and is
            ' filled later with the engine-temperature analog source index.
            frmMain.FileSavingDataSet.Tables(0).Rows(47).Item(3) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 17)   'Source
            frmMain.FileSavingDataSet.Tables(0).Rows(48).Item(3) = DigitalInputs.cbDIEPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(49).Item(3) = DigitalInputs.cbDIEAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(50).Item(3) = DigitalInputs.cbDIEActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(51).Item(3) = CType(DigitalInputs.udDIEDelay.Value * Parameter_array_GC600_R1(51, 5), UInt16)

            '--------------------------------------------------------------------------------------
            '   Sensor Inputs
            '--------------------------------------------------------------------------------------
            'Digital inputs that need pu only
            frmMain.FileSavingDataSet.Tables(0).Rows(53).Item(3) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 17)
            ' The engine-temperature digital input keeps the same five-row layout at rows 53 to 57
            ' but reads from InputSensorCalib. Its source row, 53, just above, uses
            ' GetIntegerFromString with 17 like the others.
            frmMain.FileSavingDataSet.Tables(0).Rows(54).Item(3) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(55).Item(3) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(56).Item(3) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(57).Item(3) = CType(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_GC600_R1(57, 5), UInt16)

            '--------------------------------------------------------------------------------------
            '   Contact inputs
            '--------------------------------------------------------------------------------------
            'Digital inputs that need pu only
            frmMain.FileSavingDataSet.Tables(0).Rows(84).Item(3) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 17)
            ' The H input uses the five-row layout at rows 84 to 88. Row 83, just before it,
            ' receives the fuel-level analog source index further down.
            frmMain.FileSavingDataSet.Tables(0).Rows(85).Item(3) = InputSensorCalib.cbDIHPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(86).Item(3) = InputSensorCalib.cbDIHAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(87).Item(3) = InputSensorCalib.cbDIHActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(88).Item(3) = CType(InputSensorCalib.udDIHDelay.Value * Parameter_array_GC600_R1(88, 5), UInt16)

            '--------------------------------------------------------------------------------------
            'Digital inputs that need pu only
            frmMain.FileSavingDataSet.Tables(0).Rows(119).Item(3) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 17)
            ' The LOP resistive digital input occupies rows 119 to 123. Row 118, just before it,
            ' receives the LOP analog source index below.
            frmMain.FileSavingDataSet.Tables(0).Rows(120).Item(3) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(121).Item(3) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(122).Item(3) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(123).Item(3) = CType(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_GC600_R1(123, 5), UInt16)

            '---------------------------------------------------------------------------
            'Change Analog Source Strings to Integer for XML

            frmMain.FileSavingDataSet.Tables(0).Rows(52).Item(3) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex       'AnalogIP_Exp_task4.u8AnalogIP2_Hwt   //HWT source        uint8_t  0x3311
            ' The three analog source rows, 52, 83 and 118, each sit just before the digital-input
            ' block of the same sensor. They are stored as plain drop-down indexes rather than
            ' through GetIntegerFromString. Each row is written only once, so filling them after
            ' their neighbouring blocks causes no conflict.
            frmMain.FileSavingDataSet.Tables(0).Rows(83).Item(3) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex       'AnalogIP_Exp_task4.u8AnalogIP3_Fls   //FLS source        uint8_t  0x3312
            frmMain.FileSavingDataSet.Tables(0).Rows(118).Item(3) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex         'AnalogIP_Exp_task4.u8AnalogIP4_Lop   //Ref table LOP   uint8_t  0x3313

            '0x3314  uint16_t   EngineTemperatureShutdownEnable
            '0x3315  uint16_t   EngineTemperatureShutdownThreshold    uint16_t
            '0x3316  uint16_t   EngineTemperatureWarningEnable    uint16_t
            '0x3317  uint16_t   EngineTemperatureWarningThreshold     uint16_t
            '0x3318  uint8_t     EngineTempCktFaultAction     uint8_t  

            frmMain.FileSavingDataSet.Tables(0).Rows(58).Item(3) = CType(InputSensorCalib.chEngineTempShutdownEnable.CheckState, UInt16)           'change eng temp shut down to boolean
            ' Engine-temperature protection uses rows 58 to 62 in this order: shutdown enable,
            ' scaled shutdown threshold, warning enable, scaled warning threshold, then the
            ' circuit-fault action index.
            frmMain.FileSavingDataSet.Tables(0).Rows(59).Item(3) = CType(InputSensorCalib.udEngineTempShutdownThreshold.Value * Parameter_array_GC600_R1(59, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(60).Item(3) = CType(InputSensorCalib.chEngineTempWarningEnable.CheckState, UInt16)         'change eng temp warning to boolean 
            frmMain.FileSavingDataSet.Tables(0).Rows(61).Item(3) = CType(InputSensorCalib.udEngineTempWarningThreshold.Value * Parameter_array_GC600_R1(61, 5), UInt16)
            ' The circuit-fault action is stored as its drop-down index with no scaling.
            frmMain.FileSavingDataSet.Tables(0).Rows(62).Item(3) = InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex


            '0x3319  uint16_t   FuelLevelShutdownEnable
            '0x331A  uint16_t   FuelLevelShutdownThreshold  
            '0x331B  uint16_t   FuelLevelWarningEnable  
            '0x331C  uint16_t   FuelLevelWarningThreshold     uint16_t
            '0x331D  uint16_t   FuelLevelCapacity     uint16_t     '0x331E  uint16_t   FuelTheftEnable  
            '0x331F  uint16_t   FuelTheftThreshold 
            '0x3320  uint16_t   FuelCktFaultAction    uint8_t 

            frmMain.FileSavingDataSet.Tables(0).Rows(89).Item(3) = CType(InputSensorCalib.chFlsShutdownEnable.CheckState, UInt16)                   'Changed from uintt8_t to boolieican
            ' The fuel-level block spans rows 89 to 97. It holds the shutdown enable and
            ' threshold, the warning enable and threshold, the capacity, the theft enable and
            ' threshold, then the action and reference indexes. Every scaled value here is cast to
            ' UInt16, so a negative entry ends the save with False.
            frmMain.FileSavingDataSet.Tables(0).Rows(90).Item(3) = CType(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_GC600_R1(90, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(91).Item(3) = CType(InputSensorCalib.chFlsWarningEnable.CheckState, UInt16)                  'Changed from uintt8_t to boolieican
            frmMain.FileSavingDataSet.Tables(0).Rows(92).Item(3) = CType(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_GC600_R1(92, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(93).Item(3) = CType(InputSensorCalib.udFuelCap.Value * Parameter_array_GC600_R1(93, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(94).Item(3) = CType(InputSensorCalib.chFuelTheftAlarm.CheckState, UInt16)                         'changed to bool from DigEna defined in myFun.
            frmMain.FileSavingDataSet.Tables(0).Rows(95).Item(3) = CType(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_GC600_R1(95, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(96).Item(3) = InputSensorCalib.cbFuelAction.SelectedIndex
            ' The reference index is the last fuel row before the ten-point fuel table, which
            ' starts at row 98.
            frmMain.FileSavingDataSet.Tables(0).Rows(97).Item(3) = InputSensorCalib.cbFlsReference.SelectedIndex


            '0x3322  uint16_t   LOPShutDownEnable 
            '0x3323  uint16_t   LOPShutDownThreshold   
            '0x3324  uint16_t   LOPLevelWarningEnable 
            '0x3325  uint16_t   LOPWarningThreshold   
            '0x3326  uint8_t     LOPResCircuitFaultAction

            'uint16_t   LOPShutDownEnable LOPShutDownThreshol LOPLevelWarningEnable LOPWarningThreshold
            frmMain.FileSavingDataSet.Tables(0).Rows(124).Item(3) = CType(InputSensorCalib.chLOPShutDownEnable.CheckState, UInt16)
            ' LOP protection on rows 124 to 128 follows the same enable, threshold, enable,
            ' threshold and fault-action order as the engine-temperature block.
            frmMain.FileSavingDataSet.Tables(0).Rows(125).Item(3) = CType(InputSensorCalib.udLOPShutDownThreshold.Value * Parameter_array_GC600_R1(125, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(126).Item(3) = CType(InputSensorCalib.chLOPLevelWarningEnable.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(127).Item(3) = CType(InputSensorCalib.udLOPWarningThreshold.Value * Parameter_array_GC600_R1(127, 5), UInt16)

            ' Row 128 closes the LOP protection group, and the LOP calibration table follows from
            ' row 129.
            frmMain.FileSavingDataSet.Tables(0).Rows(128).Item(3) = InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex

            '--------------------------------------------------------------------------------------

            'Analog
            frmMain.FileSavingDataSet.Tables(0).Rows(149).Item(3) = InputSensorCalib.cbS4SensorSelection.SelectedIndex                '0x3327
            ' The S4 block starts with the sensor selection index on row 149. Rows 150 to 154 hold
            ' the usual five digital-input values, with the source converted by
            ' GetIntegerFromString with 17.
            frmMain.FileSavingDataSet.Tables(0).Rows(150).Item(3) = GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString, 17)        '0x3328
            frmMain.FileSavingDataSet.Tables(0).Rows(151).Item(3) = InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex         '0x3329  uint8_t     S4DigPolarity    uint8_t    
            frmMain.FileSavingDataSet.Tables(0).Rows(152).Item(3) = InputSensorCalib.cbS4DigitalInputAction.SelectedIndex           '0x332A  uint8_t     S4DigAction uint8_t    
            frmMain.FileSavingDataSet.Tables(0).Rows(153).Item(3) = InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex       '0x332B  uint8_t     S4DigActivn   uint8_t   
            ' The S4 delay is scaled by the factor of its own row, 154, before the UInt16 cast.
            frmMain.FileSavingDataSet.Tables(0).Rows(154).Item(3) = CType(InputSensorCalib.udS4DigitalInputDelay.Value * Parameter_array_GC600_R1(154, 5), UInt16)     '0x3330  uint16_t    S4DigDelay      uint16_t

            ' S4 protection rows 155 to 159 keep the same order as LOP rows 124 to 128: enable,
            ' threshold, enable, threshold, fault action.
            frmMain.FileSavingDataSet.Tables(0).Rows(155).Item(3) = CType(InputSensorCalib.chS4ShutdownEnable.CheckState, UInt16)    '0x3331  uint16_t    S4OSdeEn   uint16_t
            frmMain.FileSavingDataSet.Tables(0).Rows(156).Item(3) = CType(InputSensorCalib.udS4ShutdownThreshold.Value * Parameter_array_GC600_R1(125, 5), UInt16)                      '0x3332  uint16_t    S4OSdeThr  uint16_t    
            frmMain.FileSavingDataSet.Tables(0).Rows(157).Item(3) = CType(InputSensorCalib.chS4WarningEnable.CheckState, UInt16)    '0x3333  uint16_t    S4WarnEn    uint16_t  
            frmMain.FileSavingDataSet.Tables(0).Rows(158).Item(3) = CType(InputSensorCalib.udS4WarningThreshold.Value * Parameter_array_GC600_R1(127, 5), UInt16)                      '0x3334  uint16_t    S4WarnThr    uint16_t  
            ' The S4 fault action is stored as a drop-down index, ending the S4 settings before
            ' its calibration table at row 160.
            frmMain.FileSavingDataSet.Tables(0).Rows(159).Item(3) = InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex           '0x3335   uint8_t    S4SourceFault  uint8_t 

            ' One loop fills four ten-point tables, interleaving x and y for each point. Point ii
            ' goes to the table's base row plus 2*ii and the row after it. The tables are LOP at
            ' 129 to 148, engine temperature at 63 to 82, fuel level at 98 to 117 and S4 at 160 to
            ' 179. For ii = 9, the LOP x lands on row 147 and the y on row 148. An empty or
            ' non-numeric box makes Parse throw and the function return False. Double.Parse
            ' follows the current culture's decimal separator.
            For ii = 0 To 9
                ' LOP x values are parsed as whole numbers and stored unscaled. The y values are
                ' parsed as Double and all ten share the factor of the first y row, 130.
                frmMain.FileSavingDataSet.Tables(0).Rows(129 + (2 * ii)).Item(3) = CType(Integer.Parse(InputSensorCalib.tbLOPx(ii).Text), UInt16)
                frmMain.FileSavingDataSet.Tables(0).Rows(130 + (2 * ii)).Item(3) = CType(Double.Parse(InputSensorCalib.tbLOPy(ii).Text) * Parameter_array_GC600_R1(130, 5), UInt16)

                'Saving ET table
                frmMain.FileSavingDataSet.Tables(0).Rows(63 + (2 * ii)).Item(3) = CType(Integer.Parse(InputSensorCalib.tbETx(ii).Text), UInt16)
                ' Engine-temperature y values get 273 added instead of a multiplier and are cast
                ' to signed Int16. An entry of 90 becomes 363 and -40 becomes 233, and fractional
                ' entries are rounded by the cast.
                frmMain.FileSavingDataSet.Tables(0).Rows(64 + (2 * ii)).Item(3) = CType(Double.Parse(InputSensorCalib.tbETy(ii).Text) + 273, Int16)

                'Saving FLS Table
                frmMain.FileSavingDataSet.Tables(0).Rows(98 + (ii * 2)).Item(3) = CType(Integer.Parse(InputSensorCalib.tbFLSx(ii).Text), UInt16)
                ' All ten fuel y values use the factor of row 99, the table's first y row, and
                ' must end up within 0 to 65535.
                frmMain.FileSavingDataSet.Tables(0).Rows(99 + (ii * 2)).Item(3) = CType(Double.Parse(InputSensorCalib.tbFLSy(ii).Text) * Parameter_array_GC600_R1(99, 5), UInt16)

                'Save S4 sensor table
                frmMain.FileSavingDataSet.Tables(0).Rows(160 + (ii * 2)).Item(3) = CType(Double.Parse(InputSensorCalib.tbS4x(ii).Text) * Parameter_array_GC600_R1(160, 5), Int16)
                frmMain.FileSavingDataSet.Tables(0).Rows(161 + (ii * 2)).Item(3) = CType(Double.Parse(InputSensorCalib.tbS4y(ii).Text) * Parameter_array_GC600_R1(161, 5), Int16)
            Next ii

            '--------------------------------------------------------------------------------------
            '   Digital Outputs
            '--------------------------------------------------------------------------------------

            frmMain.FileSavingDataSet.Tables(0).Rows(180).Item(3) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 120)   'Source
            ' Outputs A to F each take a source row then a polarity row, covering rows 180 to 191.
            ' Both values come from GetIntegerFromString on the selected item's text, with 120 for
            ' sources and 167 for polarities. This line is output A's polarity. If any of the
            ' twelve drop-downs has nothing selected, the save ends with False.
            frmMain.FileSavingDataSet.Tables(0).Rows(181).Item(3) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)   'Source
            frmMain.FileSavingDataSet.Tables(0).Rows(182).Item(3) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 120)   'Source
            frmMain.FileSavingDataSet.Tables(0).Rows(183).Item(3) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)   'Source
            frmMain.FileSavingDataSet.Tables(0).Rows(184).Item(3) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 120)   'Source
            frmMain.FileSavingDataSet.Tables(0).Rows(185).Item(3) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)   'Source
            frmMain.FileSavingDataSet.Tables(0).Rows(186).Item(3) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 120)   'Source
            frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)   'Source
            frmMain.FileSavingDataSet.Tables(0).Rows(188).Item(3) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 120)   'Source
            frmMain.FileSavingDataSet.Tables(0).Rows(189).Item(3) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)   'Source
            frmMain.FileSavingDataSet.Tables(0).Rows(190).Item(3) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 120)   'Source
            frmMain.FileSavingDataSet.Tables(0).Rows(191).Item(3) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)   'Source

            '--------------------------------------------------------------------------------------
            '   Forms: TIMERS
            '--------------------------------------------------------------------------------------

            frmMain.FileSavingDataSet.Tables(0).Rows(192).Item(3) = CType(frmTimers.udCrankTime.Value * Parameter_array_GC600_R1(192, 5), UInt16)
            ' Timer rows 192 to 209 each take an up-down value times its own row factor, cast to
            ' UInt16. For example, 5 with a factor of 1 stays 5, and 0.5 with a factor of 10
            ' becomes 5.
            frmMain.FileSavingDataSet.Tables(0).Rows(193).Item(3) = CType(frmTimers.udCrankRest.Value * Parameter_array_GC600_R1(193, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(194).Item(3) = CType(frmTimers.udManStartDelay.Value * Parameter_array_GC600_R1(194, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(195).Item(3) = CType(frmTimers.udAutoStartDelay.Value * Parameter_array_GC600_R1(195, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(196).Item(3) = CType(frmTimers.udMonOn.Value * Parameter_array_GC600_R1(196, 5), UInt16)

            ' Rows 197 to 204 continue the same scaling rule, one timer per row with no gaps.
            frmMain.FileSavingDataSet.Tables(0).Rows(197).Item(3) = CType(frmTimers.udMainsTrans.Value * Parameter_array_GC600_R1(197, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(198).Item(3) = CType(frmTimers.udGenTrans.Value * Parameter_array_GC600_R1(198, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(199).Item(3) = CType(frmTimers.udWarmUpDelay.Value * Parameter_array_GC600_R1(199, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(200).Item(3) = CType(frmTimers.udReturnDelay.Value * Parameter_array_GC600_R1(200, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(201).Item(3) = CType(frmTimers.udCoolTime.Value * Parameter_array_GC600_R1(201, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(202).Item(3) = CType(frmTimers.udFailStop.Value * Parameter_array_GC600_R1(202, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(203).Item(3) = CType(frmTimers.udStopSol.Value * Parameter_array_GC600_R1(203, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(204).Item(3) = CType(frmTimers.udTransTime.Value * Parameter_array_GC600_R1(204, 5), UInt16)

            ' Rows 205 to 209 are the last timer rows before the generator block starts at row
            ' 210.
            frmMain.FileSavingDataSet.Tables(0).Rows(205).Item(3) = CType(frmTimers.udPowerSave.Value * Parameter_array_GC600_R1(205, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(206).Item(3) = CType(frmTimers.udPageDisplay.Value * Parameter_array_GC600_R1(206, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(207).Item(3) = CType(frmTimers.udDeepSleep.Value * Parameter_array_GC600_R1(207, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(208).Item(3) = CType(frmTimers.udAudAlarm.Value * Parameter_array_GC600_R1(208, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(209).Item(3) = CType(frmTimers.udTestMode.Value * Parameter_array_GC600_R1(209, 5), UInt16)

            '--------------------------------------------------------------------------------------
            '   Forms: GENERATOR
            '--------------------------------------------------------------------------------------
            If (frmGenerator.rbAltFitYes.Checked = True) And (frmGenerator.rbAltFitNo.Checked = False) Then
                ' Row 210 is written only when exactly one of the two radio buttons is checked. If
                ' neither is checked, the row keeps whatever value it held before this call.
                frmMain.FileSavingDataSet.Tables(0).Rows(210).Item(3) = 1
            ElseIf (frmGenerator.rbAltFitNo.Checked = True) And (frmGenerator.rbAltFitYes.Checked = False) Then
                frmMain.FileSavingDataSet.Tables(0).Rows(210).Item(3) = 0
            End If

            ' Poles and AC system are stored as drop-down indexes, not as the values shown in the
            ' lists.
            frmMain.FileSavingDataSet.Tables(0).Rows(211).Item(3) = frmGenerator.cbPoles.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(212).Item(3) = frmGenerator.cbACSys.SelectedIndex
            ' Load voltage and frequency are scaled by their own row factors; for example, 50 with
            ' a factor of 10 is stored as 500.
            frmMain.FileSavingDataSet.Tables(0).Rows(213).Item(3) = CType(frmGenerator.udLoadVolt.Value * Parameter_array_GC600_R1(213, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(214).Item(3) = CType(frmGenerator.udLoadFreq.Value * Parameter_array_GC600_R1(214, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(215).Item(3) = CType(frmGenerator.chAltPhRevDetection.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(216).Item(3) = frmGenerator.cbDGPhaseRotAct.SelectedIndex

            ' Row 217 stores this control's CheckState number, the same way as the check boxes
            ' above.
            frmMain.FileSavingDataSet.Tables(0).Rows(217).Item(3) = CType(frmGenerator.cbLMAutoLoadTfr.CheckState, UInt16)
            '   PROTECTIONS
            frmMain.FileSavingDataSet.Tables(0).Rows(218).Item(3) = CType(frmGenerator.chUVShut.CheckState, UInt16)
            ' Rows 218 to 233 come in pairs of an enable CheckState followed by a scaled
            ' threshold. They cover the UV, OV, UF and OF groups, each with a shutdown pair and a
            ' warning pair.
            frmMain.FileSavingDataSet.Tables(0).Rows(219).Item(3) = CType(frmGenerator.udUVShutTh.Value * Parameter_array_GC600_R1(219, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(220).Item(3) = CType(frmGenerator.chUVWar.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(221).Item(3) = CType(frmGenerator.udUVWarTh.Value * Parameter_array_GC600_R1(221, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(222).Item(3) = CType(frmGenerator.chOVShut.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(223).Item(3) = CType(frmGenerator.udOVShutTh.Value * Parameter_array_GC600_R1(223, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(224).Item(3) = CType(frmGenerator.chOVWar.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(225).Item(3) = CType(frmGenerator.udOVWarTh.Value * Parameter_array_GC600_R1(225, 5), UInt16)

            frmMain.FileSavingDataSet.Tables(0).Rows(226).Item(3) = CType(frmGenerator.chUFShut.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(227).Item(3) = CType(frmGenerator.udUFShutTh.Value * Parameter_array_GC600_R1(227, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(228).Item(3) = CType(frmGenerator.chUFWar.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(229).Item(3) = CType(frmGenerator.udUFWarTh.Value * Parameter_array_GC600_R1(229, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(230).Item(3) = CType(frmGenerator.chOFShut.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(231).Item(3) = CType(frmGenerator.udOFShutTh.Value * Parameter_array_GC600_R1(231, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(232).Item(3) = CType(frmGenerator.chOFWar.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(233).Item(3) = CType(frmGenerator.udOFWarTh.Value * Parameter_array_GC600_R1(233, 5), UInt16)

            ' Rows 234 to 240 mix scaled values with two drop-down indexes, the OC action on row
            ' 235 and the CT location on row 239.
            frmMain.FileSavingDataSet.Tables(0).Rows(234).Item(3) = CType(frmGenerator.udCTPri.Value * Parameter_array_GC600_R1(234, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(235).Item(3) = frmGenerator.cbOCAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(236).Item(3) = CType(frmGenerator.udOCTh.Value * Parameter_array_GC600_R1(236, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(237).Item(3) = CType(frmGenerator.udOCDelay.Value * Parameter_array_GC600_R1(237, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(238).Item(3) = CType(frmGenerator.udCTCalibFac.Value * Parameter_array_GC600_R1(238, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(239).Item(3) = frmGenerator.cbCTLocation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(240).Item(3) = CType(frmGenerator.udGenRate.Value * Parameter_array_GC600_R1(240, 5), UInt16)

            ' Row 241 starts an action-index, threshold, delay triple. The same triple is repeated
            ' for load unbalance on rows 244 to 246.
            frmMain.FileSavingDataSet.Tables(0).Rows(241).Item(3) = frmGenerator.cbOLAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(242).Item(3) = CType(frmGenerator.udLoadMonTh.Value * Parameter_array_GC600_R1(242, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(243).Item(3) = CType(frmGenerator.udOLDelay.Value * Parameter_array_GC600_R1(243, 5), UInt16)

            frmMain.FileSavingDataSet.Tables(0).Rows(244).Item(3) = frmGenerator.cbLoadUnbalAction1.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(245).Item(3) = CType(frmGenerator.udLoadUnbalTh1.Value * Parameter_array_GC600_R1(245, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(246).Item(3) = CType(frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_GC600_R1(246, 5), UInt16)
            ' Rows 247 and 248 are the last generator rows: an enable as CheckState and a scaled
            ' threshold.
            frmMain.FileSavingDataSet.Tables(0).Rows(247).Item(3) = CType(frmGenerator.chExtOLTripEn.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(248).Item(3) = CType(frmGenerator.udExtOLTripThresh.Value * Parameter_array_GC600_R1(248, 5), UInt16)

            '--------------------------------------------------------------------------------------
            '   Forms: MAINS PROTECTIONS
            '--------------------------------------------------------------------------------------
            frmMain.FileSavingDataSet.Tables(0).Rows(249).Item(3) = CType(frmMains.chMainsMonEn.CheckState, UInt16)
            ' The mains block starts with the monitoring enable on row 249, the system index on
            ' row 250, and the phase-reversal enable and action on rows 251 and 252.
            frmMain.FileSavingDataSet.Tables(0).Rows(250).Item(3) = frmMains.cbMainsSys11.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(251).Item(3) = CType(frmMains.cbMainsPhRevDetection.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(252).Item(3) = frmMains.cbMainsPhaseRotAct.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(253).Item(3) = CType(frmMains.chMainsPartialHealthyDetect.CheckState, UInt16)

            ' Each mains group (UV, OV, UF, OF) takes three rows: an enable CheckState, then trip
            ' and return values that are scaled and cast to UInt16. Together they run from row 254
            ' to row 265.
            frmMain.FileSavingDataSet.Tables(0).Rows(254).Item(3) = CType(frmMains.chUVEnable.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(255).Item(3) = CType(frmMains.udUVTrip.Value * Parameter_array_GC600_R1(256, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(256).Item(3) = CType(frmMains.udUVReturn.Value * Parameter_array_GC600_R1(255, 5), UInt16)    'Dep var de la 255: VTrip
            frmMain.FileSavingDataSet.Tables(0).Rows(257).Item(3) = CType(frmMains.chOVEnable.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(258).Item(3) = CType(frmMains.udOVTrip.Value * Parameter_array_GC600_R1(259, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(259).Item(3) = CType(frmMains.udOVReturn.Value * Parameter_array_GC600_R1(258, 5), UInt16)

            ' The UF and OF groups on rows 260 to 265 keep the same three-row layout as UV and OV.
            frmMain.FileSavingDataSet.Tables(0).Rows(260).Item(3) = CType(frmMains.chUFEnable.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(261).Item(3) = CType(frmMains.udUFTrip.Value * Parameter_array_GC600_R1(262, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(262).Item(3) = CType(frmMains.udUFReturn.Value * Parameter_array_GC600_R1(261, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(263).Item(3) = CType(frmMains.chOFEnable.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(264).Item(3) = CType(frmMains.udOFTrip.Value * Parameter_array_GC600_R1(265, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(265).Item(3) = CType(frmMains.udOFReturn.Value * Parameter_array_GC600_R1(264, 5), UInt16)

            '--------------------------------------------------------------------------------------
            '   Forms: ENGINE
            '--------------------------------------------------------------------------------------

            frmMain.FileSavingDataSet.Tables(0).Rows(266).Item(3) = CType(frmEngine.udStartAttempts.Value * Parameter_array_GC600_R1(266, 5), UInt16)
            ' The engine block runs from row 266 to row 297. Start attempts is a count, but it
            ' still passes through its row factor like the other scaled values.
            frmMain.FileSavingDataSet.Tables(0).Rows(267).Item(3) = CType(frmEngine.chDisOil.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(268).Item(3) = CType(frmEngine.udDisOilTh.Value * Parameter_array_GC600_R1(268, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(269).Item(3) = CType(frmEngine.chPresMonStartSwitch.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(270).Item(3) = CType(frmEngine.chPresMonStartSensor.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(271).Item(3) = CType(frmEngine.chDisOilSwitch.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(272).Item(3) = CType(frmEngine.udPresTranTime.Value * Parameter_array_GC600_R1(272, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(273).Item(3) = CType(frmEngine.udDisFreq.Value * Parameter_array_GC600_R1(273, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(274).Item(3) = CType(frmEngine.udDisSpeed.Value * Parameter_array_GC600_R1(274, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(275).Item(3) = CType(frmEngine.cbChrgAltVolten.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(276).Item(3) = CType(frmEngine.udChrgAltVoltThresh.Value * Parameter_array_GC600_R1(276, 5), UInt16)
            ' The engine speed choice is stored as the list index rather than the shown text.
            frmMain.FileSavingDataSet.Tables(0).Rows(277).Item(3) = frmEngine.cbEngineSpeed.SelectedIndex    'Save drop down item index
            frmMain.FileSavingDataSet.Tables(0).Rows(278).Item(3) = CType(frmEngine.udTeeth.Value * Parameter_array_GC600_R1(278, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(279).Item(3) = CType(frmEngine.udWpointFreq.Value * Parameter_array_GC600_R1(279, 5), UInt16)

            ' Row 280 is the only enable in this speed group. The thresholds, delays and the
            ' second overspeed limit on rows 281 to 285 are all scaled.
            frmMain.FileSavingDataSet.Tables(0).Rows(280).Item(3) = CType(frmEngine.chUSShut.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(281).Item(3) = CType(frmEngine.udUSShutTh.Value * Parameter_array_GC600_R1(281, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(282).Item(3) = CType(frmEngine.udUSShutDelay.Value * Parameter_array_GC600_R1(282, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(283).Item(3) = CType(frmEngine.udOSShutTh.Value * Parameter_array_GC600_R1(283, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(284).Item(3) = CType(frmEngine.udOSShutDelay.Value * Parameter_array_GC600_R1(284, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(285).Item(3) = CType(frmEngine.udOvrSpdLmit2.Value * Parameter_array_GC600_R1(285, 5), UInt16)
            ' Low battery, high battery and CA each store an action index, threshold and delay, on
            ' rows 286 to 288, 289 to 291 and 292 to 294.
            frmMain.FileSavingDataSet.Tables(0).Rows(286).Item(3) = frmEngine.cbLowBatAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(287).Item(3) = CType(frmEngine.udLowBatTh.Value * Parameter_array_GC600_R1(287, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(288).Item(3) = CType(frmEngine.udLowBatDelay.Value * Parameter_array_GC600_R1(288, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(289).Item(3) = frmEngine.cbHighBatAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(290).Item(3) = CType(frmEngine.udHighBatTh.Value * Parameter_array_GC600_R1(290, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(291).Item(3) = CType(frmEngine.udHighBatDelay.Value * Parameter_array_GC600_R1(291, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(292).Item(3) = frmEngine.cbCAAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(293).Item(3) = CType(frmEngine.udCAFailTh.Value * Parameter_array_GC600_R1(293, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(294).Item(3) = CType(frmEngine.udCADelay.Value * Parameter_array_GC600_R1(294, 5), UInt16)

            frmMain.FileSavingDataSet.Tables(0).Rows(295).Item(3) = CType(frmEngine.udPHTime.Value * Parameter_array_GC600_R1(295, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(296).Item(3) = CType(frmEngine.chPHTempEn.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(297).Item(3) = CType(frmEngine.udPHTemp.Value * Parameter_array_GC600_R1(297, 5), UInt16)
            ' Rows 298 to 302 come from frmMaintenance even though they follow the engine rows.
            frmMain.FileSavingDataSet.Tables(0).Rows(298).Item(3) = frmMaintenance.cbMnanceAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(299).Item(3) = CType(frmMaintenance.udMnanceHrsValue.Value * Parameter_array_GC600_R1(299, 5), UInt16)
            ' The service due date is split into day, month and year on rows 300 to 302, each
            ' multiplied by its row factor and cast to UInt16. With a factor of 1, a day of 15
            ' stays 15. The year times its factor must stay within 0 to 65535 or the save fails.
            frmMain.FileSavingDataSet.Tables(0).Rows(300).Item(3) = CType(frmMaintenance.dpMnanceSerDueDate.Value.Day * Parameter_array_GC600_R1(300, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(301).Item(3) = CType(frmMaintenance.dpMnanceSerDueDate.Value.Month * Parameter_array_GC600_R1(301, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(302).Item(3) = CType(frmMaintenance.dpMnanceSerDueDate.Value.Year * Parameter_array_GC600_R1(302, 5), UInt16)

            '--------------------------------------------------------------------------------------
            '   Forms: GOVERNOR
            '--------------------------------------------------------------------------------------
            frmMain.FileSavingDataSet.Tables(0).Rows(303).Item(3) = frmGovernor.cbGovActApp.SelectedIndex       'Save drop down item index (related to selected bullet)
            ' Governor rows 303 to 330 store drop-down indexes for the application, direction and
            ' set-speed selection. Every other value is scaled by its own row factor and cast to
            ' UInt16, so a negative gain or speed fails the save.
            frmMain.FileSavingDataSet.Tables(0).Rows(304).Item(3) = CType(frmGovernor.udActSpeed1.Value * Parameter_array_GC600_R1(304, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(305).Item(3) = frmGovernor.cbActDir1.SelectedIndex           'Save drop down item index (related to selected bullet)
            frmMain.FileSavingDataSet.Tables(0).Rows(306).Item(3) = CType(frmGovernor.udCrankBoost1.Value * Parameter_array_GC600_R1(306, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(307).Item(3) = CType(frmGovernor.udInitLowSpdDelay.Value * Parameter_array_GC600_R1(307, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(308).Item(3) = CType(frmGovernor.udInitLowSpd.Value * Parameter_array_GC600_R1(308, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(309).Item(3) = CType(frmGovernor.udPidTrigSpd.Value * Parameter_array_GC600_R1(309, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(310).Item(3) = CType(frmGovernor.udRampUpTime.Value * Parameter_array_GC600_R1(310, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(311).Item(3) = CType(frmGovernor.udPIDOnTime.Value * Parameter_array_GC600_R1(311, 5), UInt16)
            ' Two parallel sets follow, Gen on rows 314 to 321 and Eng on rows 322 to 329. Both
            ' use the order set speed, Kp, Ki, Kd, dither, GS trigger, load factor, unload factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(312).Item(3) = frmGovernor.cbSetSpeedSel1.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(313).Item(3) = CType(frmGovernor.udDroop1.Value * Parameter_array_GC600_R1(313, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(314).Item(3) = CType(frmGovernor.udGenSetSpeed.Value * Parameter_array_GC600_R1(314, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(315).Item(3) = CType(frmGovernor.udGenPIDKp.Value * Parameter_array_GC600_R1(315, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(316).Item(3) = CType(frmGovernor.udGenPIDKi.Value * Parameter_array_GC600_R1(316, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(317).Item(3) = CType(frmGovernor.udGenPIDKd.Value * Parameter_array_GC600_R1(317, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(318).Item(3) = CType(frmGovernor.udGenDither.Value * Parameter_array_GC600_R1(318, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(319).Item(3) = CType(frmGovernor.udGenGSTrigger.Value * Parameter_array_GC600_R1(319, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(320).Item(3) = CType(frmGovernor.udGenLoadFact.Value * Parameter_array_GC600_R1(320, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(321).Item(3) = CType(frmGovernor.udGenUnloadFact.Value * Parameter_array_GC600_R1(321, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(322).Item(3) = CType(frmGovernor.udEngSetSpeed.Value * Parameter_array_GC600_R1(322, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(323).Item(3) = CType(frmGovernor.udEngPIDKp.Value * Parameter_array_GC600_R1(323, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(324).Item(3) = CType(frmGovernor.udEngPIDKi.Value * Parameter_array_GC600_R1(324, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(325).Item(3) = CType(frmGovernor.udEngPIDKd.Value * Parameter_array_GC600_R1(325, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(326).Item(3) = CType(frmGovernor.udEngDither.Value * Parameter_array_GC600_R1(326, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(327).Item(3) = CType(frmGovernor.udEngGSTrigger.Value * Parameter_array_GC600_R1(327, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(328).Item(3) = CType(frmGovernor.udEngLoadFact.Value * Parameter_array_GC600_R1(328, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(329).Item(3) = CType(frmGovernor.udEngUnloadFact.Value * Parameter_array_GC600_R1(329, 5), UInt16)
            ' Row 330 ends the governor block; the next rows written are the name slots from row
            ' 332.
            frmMain.FileSavingDataSet.Tables(0).Rows(330).Item(3) = CType(frmGovernor.udRunSteps.Value * Parameter_array_GC600_R1(330, 5), UInt16)


            'INITIALISE Module text boxes  32 CHARACTERS available, center the string
            For j = 0 To 9
                ' Each of the ten shared slots is reset to the same space string before a name is
                ' placed in it, so text from an earlier call cannot remain. The slots keep the
                ' padded names after this function returns.
                Aux_Inputs_Strings32(j) = "                                "
            Next j
            Dim txtDisplacement, txtLength As Integer

            ' The displacement is 16 minus half the slot length. The / operator gives a Double,
            ' which is rounded into the Integer, halves to even. A 32-character slot gives 32 / 2
            ' = 16 and a displacement of 0, so the name starts at the first character.
            txtLength = (Aux_Inputs_Strings32(0).ToString.Length)
            txtDisplacement = txtLength / 2
            txtDisplacement = 16 - txtDisplacement
            ' Remove deletes as many characters as the name has, starting at the displacement, and
            ' Insert puts the name into that gap, so the slot keeps its original length. If the
            ' name is longer than the slot minus the displacement, Remove throws
            ' ArgumentOutOfRangeException and the save returns False. An empty name leaves the
            ' slot as all spaces.
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Remove(txtDisplacement, (DigitalInputs.tbDIAName.Text.Length))
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Insert(txtDisplacement, DigitalInputs.tbDIAName.Text)

            txtLength = (Aux_Inputs_Strings32(1).ToString.Length)
            txtDisplacement = txtLength / 2
            txtDisplacement = 16 - txtDisplacement
            ' Slot 1 takes input B's name using the same remove-then-insert steps, so the same
            ' length limit applies.
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Remove(txtDisplacement, (DigitalInputs.tbDIBName.Text.Length))
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Insert(txtDisplacement, DigitalInputs.tbDIBName.Text)

            txtLength = (Aux_Inputs_Strings32(2).ToString.Length)
            txtDisplacement = txtLength / 2
            txtDisplacement = 16 - txtDisplacement
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Remove(txtDisplacement, (DigitalInputs.tbDICName.Text.Length))
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Insert(txtDisplacement, DigitalInputs.tbDICName.Text)

            txtLength = (Aux_Inputs_Strings32(3).ToString.Length)
            txtDisplacement = txtLength / 2
            txtDisplacement = 16 - txtDisplacement
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Remove(txtDisplacement, (DigitalInputs.tbDIDName.Text.Length))
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Insert(txtDisplacement, DigitalInputs.tbDIDName.Text)

            txtLength = (Aux_Inputs_Strings32(4).ToString.Length)
            txtDisplacement = txtLength / 2
            txtDisplacement = 16 - txtDisplacement
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Remove(txtDisplacement, (DigitalInputs.tbDIEName.Text.Length))
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Insert(txtDisplacement, DigitalInputs.tbDIEName.Text)

            txtLength = (Aux_Inputs_Strings32(5).ToString.Length)
            txtDisplacement = txtLength / 2
            txtDisplacement = 16 - txtDisplacement
            ' Slots 5 to 8 take their names from InputSensorCalib rather than DigitalInputs. Slot
            ' 5 uses the F input's name box.
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Remove(txtDisplacement, (InputSensorCalib.tbDIFName.Text.Length))
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Insert(txtDisplacement, InputSensorCalib.tbDIFName.Text)

            txtLength = (Aux_Inputs_Strings32(6).ToString.Length)
            txtDisplacement = txtLength / 2
            txtDisplacement = 16 - txtDisplacement
            ' Slot 6 holds the engine-temperature digital input name.
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Remove(txtDisplacement, (InputSensorCalib.tbEngTempDIName.Text.Length))
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Insert(txtDisplacement, InputSensorCalib.tbEngTempDIName.Text)

            txtLength = (Aux_Inputs_Strings32(7).ToString.Length)
            txtDisplacement = txtLength / 2
            txtDisplacement = 16 - txtDisplacement
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Remove(txtDisplacement, (InputSensorCalib.tbDIHName.Text.Length))
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Insert(txtDisplacement, InputSensorCalib.tbDIHName.Text)

            txtLength = (Aux_Inputs_Strings32(8).ToString.Length)
            txtDisplacement = txtLength / 2
            txtDisplacement = 16 - txtDisplacement
            ' Slot 8 holds the S4 digital input name, placed the same way.
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Remove(txtDisplacement, (InputSensorCalib.tbS4DigitalInputName.Text.Length))
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Insert(txtDisplacement, InputSensorCalib.tbS4DigitalInputName.Text)
            txtLength = (Aux_Inputs_Strings32(9).ToString.Length)
            txtDisplacement = txtLength / 2
            txtDisplacement = 16 - txtDisplacement
            ' Slot 9 holds the profile identifier from frmModule, padded like the input names and
            ' subject to the same length limit.
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Remove(txtDisplacement, (frmModule.tbProfileId.Text.Length))
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Insert(txtDisplacement, frmModule.tbProfileId.Text)


            ' The ten padded strings are stored in rows 332 to 341 in slot order, after all slots
            ' have been built. A failure while padding any slot therefore leaves all ten rows
            ' unchanged.
            frmMain.FileSavingDataSet.Tables(0).Rows(332).Item(3) = Aux_Inputs_Strings32(0)
            frmMain.FileSavingDataSet.Tables(0).Rows(333).Item(3) = Aux_Inputs_Strings32(1)
            frmMain.FileSavingDataSet.Tables(0).Rows(334).Item(3) = Aux_Inputs_Strings32(2)
            frmMain.FileSavingDataSet.Tables(0).Rows(335).Item(3) = Aux_Inputs_Strings32(3)
            frmMain.FileSavingDataSet.Tables(0).Rows(336).Item(3) = Aux_Inputs_Strings32(4)
            frmMain.FileSavingDataSet.Tables(0).Rows(337).Item(3) = Aux_Inputs_Strings32(5)
            frmMain.FileSavingDataSet.Tables(0).Rows(338).Item(3) = Aux_Inputs_Strings32(6)
            frmMain.FileSavingDataSet.Tables(0).Rows(339).Item(3) = Aux_Inputs_Strings32(7)
            frmMain.FileSavingDataSet.Tables(0).Rows(340).Item(3) = Aux_Inputs_Strings32(8)
            frmMain.FileSavingDataSet.Tables(0).Rows(341).Item(3) = Aux_Inputs_Strings32(9)

            ' True is returned only after every row above has been written without an exception.
            Return True

        Catch ex As Exception
            ' Any exception gives False without saying which step failed. Rows already written
            ' keep their new values and the table name stays changed.
            Return False

        End Try

    End Function

#End Region


End Module
