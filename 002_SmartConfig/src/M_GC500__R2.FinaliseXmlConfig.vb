' Copies the settings from the configuration forms into column 3 of the first table of
' frmMain.FileSavingDataSet, one fixed row per parameter, after naming that table from
' frmMain.ProductProperties.FileName. Each value is converted to a number on the way in. Combo
' boxes give their selected index and check boxes their CheckState. Up-down controls give their
' value multiplied by the factor in column 5 of Parameter_array_GC500_R2, and calibration text
' boxes are parsed. Input names are then padded into the shared Aux_Inputs_Strings array and
' stored as text in rows 332 to 341. The table must already hold at least 342 rows with a column 3
' before the call.
Partial Module M_GC500__R2

#Region "Write Xml File"

    ''' <summary>
    ''' Returns True only when every assignment below has run. Any exception is caught and turned
    ''' into False, whether it comes from a missing row, a conversion overflow, unparsable text or a
    ''' combo box with no selection. Rows are written one at a time, so a failure part way leaves
    ''' the earlier rows updated and the later ones holding their previous values. After a False
    ''' result the dataset is therefore a mix of old and new settings and should not be treated as
    ''' complete.
    ''' </summary>
    Public Function FinaliseXmlConfig_GC500_R2() As Boolean

        ' A single Try covers the whole body, so the first line that throws stops all later
        ' writes; no line is retried or skipped on its own.
        Try
            ' Packed duration of schedule 1 in hours*100 + minutes form. Schedule 2 uses
            ' SchedDuration, so the two durations never share a variable.
            Dim SchedDuration1 As Integer = 0
            ' Shared by both schedules. It is computed and written to row 15 for schedule 1 before
            ' being overwritten for schedule 2, so that write must stay ahead of the schedule 2
            ' calculation.
            Dim StartTime As Integer = 0		' Start Time for the schedule	
            ' Holds the packed duration of schedule 2, built the same way as SchedDuration1.
            Dim SchedDuration As Integer = 0		' Schedule Duration
            ' Loop counter for the ten Aux_Inputs_Strings entries reset near the end; the range 0
            ' to 9 fits easily in UInt16.
            Dim index As UInt16
            '--- Setting the table name of the expected set of values to be saved into xml file ---'
            frmMain.FileSavingDataSet.Tables(0).TableName = frmMain.ProductProperties.FileName

            '*********************************************************************************
            '                    Write Values into  DataSet
            '*********************************************************************************

            '*********************************************************************************
            '                             GC 100 module parameters
            '*********************************************************************************

            frmMain.FileSavingDataSet.Tables(0).Rows(0).Item(3) = frmModule.cbPowerOnMode.SelectedIndex() '' GC 110 function parameters
            ' CheckState converts to 0 for unchecked, 1 for checked and 2 for indeterminate, so
            ' each check-box row stores one of those numbers rather than a Boolean. The same
            ' pattern applies to every CheckState row below.
            frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3) = Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)      '' GC 10 function parameters
            frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3) = Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState())   '' GC 10 function parameters
            frmMain.FileSavingDataSet.Tables(0).Rows(3).Item(3) = Convert.ToUInt16(frmModule.chHistogramEn.CheckState()) ' ''GC 10 function parameters

            frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3) = Convert.ToUInt16(frmModule.chAutoClearWarningEnable.CheckState()) ' ''GC 10 function parameters

            ' SelectedIndex is stored as it is, so a combo box with nothing selected puts -1 into
            ' its row; every SelectedIndex row in this method behaves the same way.
            frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3) = frmModule.cbLanguage.SelectedIndex()	    						' ''GC 10 parameter

            ' Convert.ToInt16 rounds the Decimal value of the up-down control to the nearest
            ' integer. A value outside -32768 to 32767 throws and ends the save with False.
            frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3) = Convert.ToInt16(frmModule.udContrast.Value())	     '			    ''GC 10 parameter
            frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3) = Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState())	    ''GC 10 function parameters
            frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3) = frmModule.cbCommMode.SelectedIndex()					            ''GC 10 parameter

            ' Val reads only the leading numeric part of the text, so "12" and "12abc" both store
            ' 12 and empty text stores 0. Unlike the Parse calls used for the calibration tables,
            ' it does not throw on non-numeric text, and it stores a Double.
            frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3) = Val(frmModule.udMBSlave.Text())	    '' GC 10 parameter
            frmMain.FileSavingDataSet.Tables(0).Rows(10).Item(3) = frmModule.cbMBBaudrate.SelectedIndex() ''GC 10 Parameter
            frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3) = frmModule.cbParityBit.SelectedIndex()  ''GC 10 Parameter

            ' Schedule 1 fills rows 12 to 17 with enable, occurrence, day, start time, duration
            ' and load enable, in that order.
            frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3) = Convert.ToUInt16(frmModule.cbSchedEnable1.CheckState()) ''GC 10 function parameter
            ' The If that follows reads row 13 back to decide what row 14 holds, so this
            ' assignment must stay before it.
            frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3) = frmModule.cbShedOccur1.SelectedIndex()

            '  While taking the weekly or monthly parameters after concatenation you need to save the decimal value directly in the Rows.
            If frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3) = 1 Then
                ' Occurrence index 1 stores the selected weekday index in row 14. Any other index,
                ' including -1 for no selection, stores the month day instead. For example,
                ' occurrence 1 with the third weekday entry selected stores 2.
                frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3) = frmModule.cbSchedulerWeekDay1.SelectedIndex()
            Else
                ' Convert.ToUInt16 rounds the Decimal month day and throws an overflow if the
                ' value is negative.
                frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3) = Convert.ToUInt16(frmModule.udSchedulerMonthDay1.Value())
            End If


            ' Start time is packed as hours*100 + minutes, so 14:35 becomes 1435. The largest
            ' possible value, 2359 for 23:59, fits in the UInt16 stored in row 15.
            StartTime = (frmModule.dtpSchedulerStartTime1.Value.Hour() * 100) + (frmModule.dtpSchedulerStartTime1.Value.Minute())
            ' Duration uses the same packing, so 2 hours 30 minutes gives 230. The up-down values
            ' are Decimal, and Convert.ToInt32 rounds any fractional result to the nearest
            ' integer.
            SchedDuration1 = Convert.ToInt32((frmModule.udSchedDurationHrs1.Value * 100) + frmModule.udSchedDurationMins1.Value)

            ' Row 15 receives schedule 1's start time here, before StartTime is recomputed for
            ' schedule 2.
            frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3) = Convert.ToUInt16(StartTime)
            ' A packed duration above 65535 cannot be stored as UInt16, so the conversion would
            ' throw and end the save with False.
            frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3) = Convert.ToUInt16(SchedDuration1)
            ' Load enable closes the six-row schedule 1 block.
            frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3) = Convert.ToUInt16(frmModule.chSchdLoadEn1.CheckState())

            ' Schedule 2 repeats the schedule 1 layout six rows further on, in rows 18 to 23. Its
            ' weekday or month-day choice is keyed on row 19.
            frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3) = Convert.ToUInt16(frmModule.cbSchedEnable2.CheckState()) ''GC 10 function parameter
            frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3) = frmModule.cbShedOccur2.SelectedIndex()

            ' While taking the weekly or monthly parameters after concatenation you need to save the decimal value directly in the Rows.
            If frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3) = 1 Then
                ' The same rule as schedule 1 applies: occurrence index 1 stores the weekday
                ' index, and anything else stores the month day.
                frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3) = frmModule.cbSchedulerWeekDay2.SelectedIndex()
            Else
                frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3) = Convert.ToUInt16(frmModule.udSchedulerMonthDay2.Value())
            End If

            ' StartTime is overwritten here; schedule 1's value is already safe in row 15.
            StartTime = (frmModule.dtpSchedulerStartTime2.Value.Hour() * 100) + (frmModule.dtpSchedulerStartTime2.Value.Minute())
            SchedDuration = Convert.ToInt32((frmModule.udSchedDurationHrs2.Value * 100) + frmModule.udSchedDurationMins2.Value)

            ' Row 21 takes schedule 2's packed start time, using the same hours*100 + minutes
            ' form.
            frmMain.FileSavingDataSet.Tables(0).Rows(21).Item(3) = Convert.ToUInt16(StartTime)
            frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3) = Convert.ToUInt16(SchedDuration)
            frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3) = Convert.ToUInt16(frmModule.chSchdLoadEn2.CheckState())	

            ' The cyclic mode group holds the enable state in row 24 and the off and on times in
            ' rows 25 and 26.
            frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3) = Convert.ToUInt16(frmModule.cbCyclicDGMode.CheckState())	    ''GC 10 parameter	'' Coming from GC100 e2prom save part

            ' The value is scaled by the factor in column 5 of Parameter_array_GC500_R2 for the
            ' same row, then rounded by Convert.ToInt16 into the signed 16-bit range; a factor of
            ' 10 would turn 1.5 into 15. Most numeric rows below follow this row-matched factor
            ' pattern with Convert.ToUInt16 instead, which also rejects negative results.
            frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3) = Convert.ToInt16(frmModule.udCyclicDGModeOff.Value() * Parameter_array_GC500_R2(25, 5)) ' '' GC 10 parameter
            frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3) = Convert.ToInt16(frmModule.udCyclicDGModeOn.Value() * Parameter_array_GC500_R2(26, 5))	' '' GC 10 parameter

            '---Aux DIA---''  
            ''GC 10 parameter   
            frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString(), 15)                                              'GC Bit ID in decimal
            ' Aux input A occupies rows 27 to 31. They hold the source value from
            ' GetIntegerFromString on the selected item text, then the polarity, action and
            ' activation indexes, and finally the scaled delay. With no source item selected,
            ' SelectedItem is Nothing and ToString throws, so every source combo box needs a
            ' selection or the save returns False.
            frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3) = DigitalInputs.cbDIAPolarity.SelectedIndex()			  
            frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3) = DigitalInputs.cbDIAAction.SelectedIndex()			  
            frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3) = DigitalInputs.cbDIAActiv.SelectedIndex()	 
            ''GC 10 parameter   
            frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value() * Parameter_array_GC500_R2(31, 5))				

            ''GC 10 parameter
            '---Aux DIB---'				
            frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString(), 15)                                              'GC Bit ID in decimal

            ' Input B uses the same five-row layout as input A, shifted by five rows to 32 through
            ' 36.
            frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3) = DigitalInputs.cbDIBPolarity.SelectedIndex()		
            frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3) = DigitalInputs.cbDIBAction.SelectedIndex()			
            frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3) = DigitalInputs.cbDIBActiv.SelectedIndex()			    
            ' The delay is scaled by this row's own factor before the UInt16 conversion; a
            ' negative scaled delay would throw.
            frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value() * Parameter_array_GC500_R2(36, 5))				

            ''GC 10 parameter
            '---Aux DIC--- '	Source selection changed to index
            frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString(), 15)                                              'GC Bit ID in decimal

            ' Input C takes rows 37 to 41 with the same five fields.
            frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3) = DigitalInputs.cbDICPolarity.SelectedIndex()			
            frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3) = DigitalInputs.cbDICAction.SelectedIndex()				
            frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3) = DigitalInputs.cbDICActiv.SelectedIndex()				
            frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value() * Parameter_array_GC500_R2(41, 5))				

            ''GC 10 parameter
            '---Aux DID---'	Source selection changed to index
            frmMain.FileSavingDataSet.Tables(0).Rows(42).Item(3) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString(), 15)                                              'GC Bit ID in decimal

            ' Input D takes rows 42 to 46 with the same five fields.
            frmMain.FileSavingDataSet.Tables(0).Rows(43).Item(3) = DigitalInputs.cbDIDPolarity.SelectedIndex()	 
            frmMain.FileSavingDataSet.Tables(0).Rows(44).Item(3) = DigitalInputs.cbDIDAction.SelectedIndex()				
            frmMain.FileSavingDataSet.Tables(0).Rows(45).Item(3) = DigitalInputs.cbDIDActiv.SelectedIndex()				
            frmMain.FileSavingDataSet.Tables(0).Rows(46).Item(3) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value() * Parameter_array_GC500_R2(46, 5))				

            ''GC 10 parameter
            '---Aux DIE--' Source selection changed to index
            frmMain.FileSavingDataSet.Tables(0).Rows(47).Item(3) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString(), 15)                                              'GC Bit ID in decimal

            ' Input E takes rows 47 to 51. Row 52, between input E and the engine temperature
            ' input, is filled further down from the analog source combo box.
            frmMain.FileSavingDataSet.Tables(0).Rows(48).Item(3) = DigitalInputs.cbDIEPolarity.SelectedIndex()				
            frmMain.FileSavingDataSet.Tables(0).Rows(49).Item(3) = DigitalInputs.cbDIEAction.SelectedIndex()				
            frmMain.FileSavingDataSet.Tables(0).Rows(50).Item(3) = DigitalInputs.cbDIEActiv.SelectedIndex()				
            frmMain.FileSavingDataSet.Tables(0).Rows(51).Item(3) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value() * Parameter_array_GC500_R2(51, 5))			

            ' Digital Sensors Type Selection
            ''GC 10 parameter				
            frmMain.FileSavingDataSet.Tables(0).Rows(53).Item(3) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString(), 15)                                        'GC Bit ID in decimal

            ' The engine temperature digital input uses the same source, polarity, action,
            ' activation and delay layout in rows 53 to 57.
            frmMain.FileSavingDataSet.Tables(0).Rows(54).Item(3) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex()			
            frmMain.FileSavingDataSet.Tables(0).Rows(55).Item(3) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex()			
            frmMain.FileSavingDataSet.Tables(0).Rows(56).Item(3) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex()		
            frmMain.FileSavingDataSet.Tables(0).Rows(57).Item(3) = Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value() * Parameter_array_GC500_R2(57, 5))					

            ''GC 10 parameter				
            '				
            ' Source selection changed to index
            frmMain.FileSavingDataSet.Tables(0).Rows(84).Item(3) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString(), 15)                                           'GC Bit ID in decimal

            ' These five fields occupy rows 84 to 88. Row 83, just before them, holds the fuel
            ' analog source written further down.
            frmMain.FileSavingDataSet.Tables(0).Rows(85).Item(3) = InputSensorCalib.cbDIHPolarity.SelectedIndex()					
            frmMain.FileSavingDataSet.Tables(0).Rows(86).Item(3) = InputSensorCalib.cbDIHAction.SelectedIndex()					
            frmMain.FileSavingDataSet.Tables(0).Rows(87).Item(3) = InputSensorCalib.cbDIHActiv.SelectedIndex()					
            frmMain.FileSavingDataSet.Tables(0).Rows(88).Item(3) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value() * Parameter_array_GC500_R2(88, 5))					

            ''GC 10 parameter				
            'Resistivie Sensors Type Selection (LOP and DIL is one sensor)				
            frmMain.FileSavingDataSet.Tables(0).Rows(119).Item(3) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString(), 15)                               'GC Bit ID in decimal
            ' The low oil pressure digital input takes rows 119 to 123. Row 118, just before them,
            ' receives the analog LOP source below.
            frmMain.FileSavingDataSet.Tables(0).Rows(120).Item(3) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex()				
            frmMain.FileSavingDataSet.Tables(0).Rows(121).Item(3) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex()			
            frmMain.FileSavingDataSet.Tables(0).Rows(122).Item(3) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex()			
            frmMain.FileSavingDataSet.Tables(0).Rows(123).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value() * Parameter_array_GC500_R2(123, 5))					

            ' Analog Sensors Type Selection
            ''GC 10 parameter
            frmMain.FileSavingDataSet.Tables(0).Rows(52).Item(3) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex()				
            ''GC 10 parameter
            frmMain.FileSavingDataSet.Tables(0).Rows(83).Item(3) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex()
            ''GC 10 parameter
            frmMain.FileSavingDataSet.Tables(0).Rows(118).Item(3) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex()

            'engine temp modified
            '---Engine temperature Calib Sensor---''
            ''GC 10 parameter				
            frmMain.FileSavingDataSet.Tables(0).Rows(58).Item(3) = Convert.ToUInt16(InputSensorCalib.chEngineTempShutdownEnable.CheckState())								
            ' The engine temperature limits fill rows 58 to 62: shutdown enable and threshold,
            ' warning enable and threshold, then the circuit-fault action index. A threshold whose
            ' scaled value goes negative or past 65535 stops the save.
            frmMain.FileSavingDataSet.Tables(0).Rows(59).Item(3) = Convert.ToUInt16(InputSensorCalib.udEngineTempShutdownThreshold.Value() * Parameter_array_GC500_R2(59, 5))								
            frmMain.FileSavingDataSet.Tables(0).Rows(60).Item(3) = Convert.ToUInt16(InputSensorCalib.chEngineTempWarningEnable.CheckState())								
            frmMain.FileSavingDataSet.Tables(0).Rows(61).Item(3) = Convert.ToUInt16(InputSensorCalib.udEngineTempWarningThreshold.Value() * Parameter_array_GC500_R2(61, 5))								
            frmMain.FileSavingDataSet.Tables(0).Rows(62).Item(3) = InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex()					

            '---Fuel Sensor Calib---''
            ''GC 10 parameter				
            frmMain.FileSavingDataSet.Tables(0).Rows(89).Item(3) = Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState())								
            ' The fuel rows 89 to 97 mix check-box states, scaled thresholds, capacity and theft
            ' threshold, and two combo indexes. The fuel calibration table itself is written by
            ' the shared loop further down, starting at row 98.
            frmMain.FileSavingDataSet.Tables(0).Rows(90).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value() * Parameter_array_GC500_R2(90, 5))								
            frmMain.FileSavingDataSet.Tables(0).Rows(91).Item(3) = Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState())								
            frmMain.FileSavingDataSet.Tables(0).Rows(92).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value() * Parameter_array_GC500_R2(92, 5))								
            frmMain.FileSavingDataSet.Tables(0).Rows(93).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelCap.Value() * Parameter_array_GC500_R2(93, 5))								
            frmMain.FileSavingDataSet.Tables(0).Rows(94).Item(3) = Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState())								
            frmMain.FileSavingDataSet.Tables(0).Rows(95).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value() * Parameter_array_GC500_R2(95, 5))								
            frmMain.FileSavingDataSet.Tables(0).Rows(96).Item(3) = InputSensorCalib.cbFuelAction.SelectedIndex()				
            ' Row 97 is the last fuel setting row; rows 98 to 117 are left for the ten-point fuel
            ' table.
            frmMain.FileSavingDataSet.Tables(0).Rows(97).Item(3) = InputSensorCalib.cbFlsReference.SelectedIndex()		

            '---LOP DI Resistivie Sensor Calib ---
            frmMain.FileSavingDataSet.Tables(0).Rows(124).Item(3) = Convert.ToUInt16(InputSensorCalib.chLOPShutDownEnable.CheckState())
            ' The LOP resistive sensor limits fill rows 124 to 128, laid out like the engine
            ' temperature limits.
            frmMain.FileSavingDataSet.Tables(0).Rows(125).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPShutDownThreshold.Value() * Parameter_array_GC500_R2(125, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(126).Item(3) = Convert.ToUInt16(InputSensorCalib.chLOPLevelWarningEnable.CheckState())
            frmMain.FileSavingDataSet.Tables(0).Rows(127).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPWarningThreshold.Value() * Parameter_array_GC500_R2(127, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(128).Item(3) = InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex()

            '---S4 Sensor Calib Sensor---''
            ''GC 10 parameter				
            frmMain.FileSavingDataSet.Tables(0).Rows(149).Item(3) = InputSensorCalib.cbS4SensorSelection.SelectedIndex()					
            ' The S4 block uses row 149 for the sensor type index, rows 150 to 154 for its digital
            ' input fields and rows 155 to 159 for its limits. The ten calibration pairs that
            ' follow depend on which sensor type is selected.
            frmMain.FileSavingDataSet.Tables(0).Rows(150).Item(3) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString(), 15)          'GC Bit ID in decimal					
            frmMain.FileSavingDataSet.Tables(0).Rows(151).Item(3) = InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex()					
            frmMain.FileSavingDataSet.Tables(0).Rows(152).Item(3) = InputSensorCalib.cbS4DigitalInputAction.SelectedIndex()					
            frmMain.FileSavingDataSet.Tables(0).Rows(153).Item(3) = InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex()					
            frmMain.FileSavingDataSet.Tables(0).Rows(154).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4DigitalInputDelay.Value() * Parameter_array_GC500_R2(154, 5))					
            frmMain.FileSavingDataSet.Tables(0).Rows(155).Item(3) = Convert.ToUInt16(InputSensorCalib.chS4ShutdownEnable.CheckState())								
            frmMain.FileSavingDataSet.Tables(0).Rows(156).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4ShutdownThreshold.Value() * Parameter_array_GC500_R2(125, 5))								
            frmMain.FileSavingDataSet.Tables(0).Rows(157).Item(3) = Convert.ToUInt16(InputSensorCalib.chS4WarningEnable.CheckState())								
            frmMain.FileSavingDataSet.Tables(0).Rows(158).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4WarningThreshold.Value() * Parameter_array_GC500_R2(127, 5))								
            frmMain.FileSavingDataSet.Tables(0).Rows(159).Item(3) = InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex()					

            ' The selected item is compared against exact display strings. If the combo box text
            ' changes, no branch matches and the code falls through to the fixed-value branch.
            ' Each branch fills the same twenty rows, 160 to 179, as ten x/y pairs.
            If InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor (4-20 mA LOP)" Then 'GC 10 parameters
                ' Pair n goes to rows 160+2n for x and 161+2n for y, so loop index 3 writes rows
                ' 166 and 167 and index 9 writes rows 178 and 179. Double.Parse throws on empty or
                ' non-numeric text, which ends the save with False.
                For loop_index As Integer = 0 To 9
                    'Changed to convert mA to currentInput scale
                    frmMain.FileSavingDataSet.Tables(0).Rows(160 + (2 * loop_index)).Item(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4x(loop_index).Text()) * Parameter_array_GC500_R2(160, 5))					
                    ' The y value uses the row 161 factor with Convert.ToInt16, so a negative
                    ' scaled value is accepted as long as it stays within the signed 16-bit range.
                    frmMain.FileSavingDataSet.Tables(0).Rows(161 + (2 * loop_index)).Item(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4y(loop_index).Text()) * Parameter_array_GC500_R2(161, 5))					
                Next
            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "0-5V Sensor" Then 'GC 10 parameter

                ' The 0-5 V branch scales x by a fixed 10 instead of the row 160 factor, so 3.7
                ' typed in a box is stored as 37. The y value still uses the row 161 factor.
                For loop_index As Integer = 0 To 9
                    'Changed to convert V to currentInput scale
                    frmMain.FileSavingDataSet.Tables(0).Rows(160 + (2 * loop_index)).Item(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbS4x(loop_index).Text()) * 10)					
                    frmMain.FileSavingDataSet.Tables(0).Rows(161 + (2 * loop_index)).Item(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4y(loop_index).Text()) * Parameter_array_GC500_R2(161, 5))					
                Next
            Else
                'LOP Values should not send as 0 In case of DI. So send dummy value 4%
                'LOP Table Engg unit percentage.
                For loop_index As Integer = 0 To 9

                    ' When neither analog type is selected, every pair gets the constants x = 40
                    ' and y = 100. No text box is parsed here, so empty boxes cannot fail the save
                    ' in this branch.
                    frmMain.FileSavingDataSet.Tables(0).Rows(160 + (2 * loop_index)).Item(3) = 40					
                    frmMain.FileSavingDataSet.Tables(0).Rows(161 + (2 * loop_index)).Item(3) = 100					
                Next
            End If

            ''GC 10 parameters
            ' LOP TABLE (Low Oil Pressure Table), Temp Table and Fuel Table
            For loop_index As Integer = 0 To 9 'GC 10 parameter				
                ' One loop fills three ten-point tables at once, each as interleaved x/y pairs:
                ' LOP in rows 129 to 148, engine temperature in rows 63 to 82 and fuel in rows 98
                ' to 117. For loop index 2 it writes rows 133/134, 67/68 and 102/103. The x values
                ' use Integer.Parse, so text such as "12.5" throws and ends the save.
                frmMain.FileSavingDataSet.Tables(0).Rows(129 + (2 * loop_index)).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(loop_index).Text()))				
                ' The y values accept decimals through Double.Parse, then are scaled by the factor
                ' of the first y row (130) for all ten points.
                frmMain.FileSavingDataSet.Tables(0).Rows(130 + (2 * loop_index)).Item(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(loop_index).Text()) * Parameter_array_GC500_R2(130, 5))									
                ' Temp Table Engg unit degree Celcius.
                frmMain.FileSavingDataSet.Tables(0).Rows(63 + (2 * loop_index)).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(loop_index).Text()))				
                ' Temperature y values go through Convert.ToInt16, so unlike the LOP and fuel y
                ' values they may be negative after scaling.
                frmMain.FileSavingDataSet.Tables(0).Rows(64 + (2 * loop_index)).Item(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbETy(loop_index).Text()) * Parameter_array_GC500_R2(64, 5))				
                'Fuel %
                frmMain.FileSavingDataSet.Tables(0).Rows(98 + (2 * loop_index)).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(loop_index).Text()))					
                ' Fuel y values go through Convert.ToUInt16, so a negative scaled value throws and
                ' the save returns False.
                frmMain.FileSavingDataSet.Tables(0).Rows(99 + (2 * loop_index)).Item(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(loop_index).Text()) * Parameter_array_GC500_R2(99, 5))				
            Next


            'OutputA - S parameters
            frmMain.FileSavingDataSet.Tables(0).Rows(180).Item(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString(), 101)                                           'GC Bit ID in decimal		

            ' Digital outputs A to F take rows 180 to 191 as source/polarity pairs. Both values
            ' come from GetIntegerFromString on the selected item text, called with a different
            ' second argument for source and for polarity. Each output therefore needs a selected
            ' item in both combo boxes, or the save fails.
            frmMain.FileSavingDataSet.Tables(0).Rows(181).Item(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString(), 167)                                           'GC Bit ID in decimal					

            'OutputB - S parameters
            frmMain.FileSavingDataSet.Tables(0).Rows(182).Item(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString(), 101)                                           'GC Bit ID in decimal
            ' Output B uses rows 182 and 183 in the same source/polarity order.
            frmMain.FileSavingDataSet.Tables(0).Rows(183).Item(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString(), 167)                                           'GC Bit ID in decimal					

            'OutputC - S parameters
            frmMain.FileSavingDataSet.Tables(0).Rows(184).Item(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString(), 101)                                           'GC Bit ID in decimal					
            ' Output C uses rows 184 and 185.
            frmMain.FileSavingDataSet.Tables(0).Rows(185).Item(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString(), 167)                                           'GC Bit ID in decimal					

            'OutputD - S parameters
            frmMain.FileSavingDataSet.Tables(0).Rows(186).Item(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString(), 101)                                           'GC Bit ID in decimal
            ' Output D uses rows 186 and 187. The pairs advance two rows per output, so output F
            ' ends at row 191 just before the timer rows start at 192.
            frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString(), 167)                                           'GC Bit ID in decimal
            'OutputE - S parameters
            frmMain.FileSavingDataSet.Tables(0).Rows(188).Item(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString(), 101)                                           'GC Bit ID in decimal
            ' Output E uses rows 188 and 189.
            frmMain.FileSavingDataSet.Tables(0).Rows(189).Item(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString(), 167)                                           'GC Bit ID in decimal
            'OutputF - S parameters

            frmMain.FileSavingDataSet.Tables(0).Rows(190).Item(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString(), 101)                                           'GC Bit ID in decimal			
            ' Output F closes the output block at row 191.
            frmMain.FileSavingDataSet.Tables(0).Rows(191).Item(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString(), 167)                                           'GC Bit ID in decimal					
            '					
            ''GC 10 parameter				
            frmMain.FileSavingDataSet.Tables(0).Rows(192).Item(3) = Convert.ToUInt16(frmTimers.udCrankTime.Value() * Parameter_array_GC500_R2(192, 5))				
            ''GC 10 parameter				
            frmMain.FileSavingDataSet.Tables(0).Rows(193).Item(3) = Convert.ToUInt16(frmTimers.udCrankRest.Value() * Parameter_array_GC500_R2(193, 5))				
            ''GC 10 parameter				
            frmMain.FileSavingDataSet.Tables(0).Rows(194).Item(3) = Convert.ToUInt16(frmTimers.udManStartDelay.Value() * Parameter_array_GC500_R2(194, 5))				
            ''GC 10 parameter				
            frmMain.FileSavingDataSet.Tables(0).Rows(195).Item(3) = Convert.ToUInt16(frmTimers.udAutoStartDelay.Value() * Parameter_array_GC500_R2(195, 5))				
            ''GC 10 parameter				
            frmMain.FileSavingDataSet.Tables(0).Rows(196).Item(3) = Convert.ToUInt16(frmTimers.udMonOn.Value() * Parameter_array_GC500_R2(196, 5))				
            ''GC 10 parameter				
            frmMain.FileSavingDataSet.Tables(0).Rows(197).Item(3) = Convert.ToUInt16(frmTimers.udMainsTrans.Value() * Parameter_array_GC500_R2(197, 5))				
            ''GC 10 parameter				
            frmMain.FileSavingDataSet.Tables(0).Rows(198).Item(3) = Convert.ToUInt16(frmTimers.udGenTrans.Value() * Parameter_array_GC500_R2(198, 5))				
            ''GC 10 parameter				
            frmMain.FileSavingDataSet.Tables(0).Rows(199).Item(3) = Convert.ToUInt16(frmTimers.udWarmUpDelay.Value() * Parameter_array_GC500_R2(199, 5))				
            ''GC 10 parameter				
            frmMain.FileSavingDataSet.Tables(0).Rows(200).Item(3) = Convert.ToUInt16(frmTimers.udReturnDelay.Value() * Parameter_array_GC500_R2(200, 5))				
            ''GC 10 parameter				
            frmMain.FileSavingDataSet.Tables(0).Rows(201).Item(3) = Convert.ToUInt16(frmTimers.udCoolTime.Value() * Parameter_array_GC500_R2(201, 5))				
            ''GC 10 parameter				
            frmMain.FileSavingDataSet.Tables(0).Rows(202).Item(3) = Convert.ToUInt16(frmTimers.udFailStop.Value() * Parameter_array_GC500_R2(202, 5))				
            ''GC 10 parameter				
            frmMain.FileSavingDataSet.Tables(0).Rows(203).Item(3) = Convert.ToUInt16(frmTimers.udStopSol.Value() * Parameter_array_GC500_R2(203, 5))				
            ''GC 10 parameter				
            frmMain.FileSavingDataSet.Tables(0).Rows(204).Item(3) = Convert.ToUInt16(frmTimers.udTransTime.Value() * Parameter_array_GC500_R2(204, 5))				
            ''GC 10 parameter				
            frmMain.FileSavingDataSet.Tables(0).Rows(205).Item(3) = Convert.ToUInt16(frmTimers.udPowerSave.Value() * Parameter_array_GC500_R2(205, 5))				
            ''GC 10 parameter				
            frmMain.FileSavingDataSet.Tables(0).Rows(206).Item(3) = Convert.ToUInt16(frmTimers.udPageDisplay.Value() * Parameter_array_GC500_R2(206, 5))				
            ''GC 10 parameter				
            frmMain.FileSavingDataSet.Tables(0).Rows(207).Item(3) = Convert.ToUInt16(frmTimers.udDeepSleep.Value() * Parameter_array_GC500_R2(207, 5))				
            ''GC 10 parameter				
            frmMain.FileSavingDataSet.Tables(0).Rows(208).Item(3) = Convert.ToUInt16(frmTimers.udAudAlarm.Value() * Parameter_array_GC500_R2(208, 5))				
            ''GC 10 parameter				
            frmMain.FileSavingDataSet.Tables(0).Rows(209).Item(3) = Convert.ToUInt16(frmTimers.udTestMode.Value() * Parameter_array_GC500_R2(209, 5))				


            ' Row 210 is written only when exactly one of the two radio buttons is checked. If
            ' both or neither are checked, the row keeps whatever value it held before the call.
            If (frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False) Then
                'GC 10 parameter				
                frmMain.FileSavingDataSet.Tables(0).Rows(210).Item(3) = 1					
            ElseIf (frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False) Then
                'GC 10 parameter				
                frmMain.FileSavingDataSet.Tables(0).Rows(210).Item(3) = 0					
            End If
            'GC 10 parameter				
            frmMain.FileSavingDataSet.Tables(0).Rows(211).Item(3) = frmGenerator.cbPoles.SelectedIndex()					
            ''GC 10 parameter				
            frmMain.FileSavingDataSet.Tables(0).Rows(212).Item(3) = frmGenerator.cbACSys.SelectedIndex()	 				
            ''GC 10 parameter				
            frmMain.FileSavingDataSet.Tables(0).Rows(213).Item(3) = Convert.ToUInt16(frmGenerator.udLoadVolt.Value() * Parameter_array_GC500_R2(213, 5))				
            ''GC 10 parameter				
            frmMain.FileSavingDataSet.Tables(0).Rows(214).Item(3) = Convert.ToUInt16(frmGenerator.udLoadFreq.Value() * Parameter_array_GC500_R2(214, 5))				
            ''GC 10 parameter				
            frmMain.FileSavingDataSet.Tables(0).Rows(215).Item(3) = Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState())								
            ''GC 10 parameter				
            frmMain.FileSavingDataSet.Tables(0).Rows(216).Item(3) = frmGenerator.cbDGPhaseRotAct.SelectedIndex()				
            ''GC 10 function parameter				
            frmMain.FileSavingDataSet.Tables(0).Rows(217).Item(3) = Convert.ToUInt16(frmGenerator.cbLMAutoLoadTfr.CheckState())								

            ''GC 10 function parameter				
            frmMain.FileSavingDataSet.Tables(0).Rows(218).Item(3) = Convert.ToUInt16(frmGenerator.chUVShut.CheckState())

            ''GC 10 parameter 	
            frmMain.FileSavingDataSet.Tables(0).Rows(219).Item(3) = Convert.ToUInt16(frmGenerator.udUVShutTh.Value() * Parameter_array_GC500_R2(219, 5))				

            ''GC 10 function parameter	
            frmMain.FileSavingDataSet.Tables(0).Rows(220).Item(3) = Convert.ToUInt16(frmGenerator.chUVWar.CheckState())				

            ''GC 10 parameter	
            frmMain.FileSavingDataSet.Tables(0).Rows(221).Item(3) = Convert.ToUInt16(frmGenerator.udUVWarTh.Value() * Parameter_array_GC500_R2(221, 5))				

            ''GC 10 function parameter	
            frmMain.FileSavingDataSet.Tables(0).Rows(222).Item(3) = Convert.ToUInt16(frmGenerator.chOVShut.CheckState())				

            ''GC 10 parameter	
            frmMain.FileSavingDataSet.Tables(0).Rows(223).Item(3) = Convert.ToUInt16(frmGenerator.udOVShutTh.Value() * Parameter_array_GC500_R2(223, 5))				

            ''GC 10 function parameter	
            frmMain.FileSavingDataSet.Tables(0).Rows(224).Item(3) = Convert.ToUInt16(frmGenerator.chOVWar.CheckState())				

            ''GC 10 parameter	
            frmMain.FileSavingDataSet.Tables(0).Rows(225).Item(3) = Convert.ToUInt16(frmGenerator.udOVWarTh.Value() * Parameter_array_GC500_R2(225, 5))				

            ''GC 10 function parameter	
            frmMain.FileSavingDataSet.Tables(0).Rows(226).Item(3) = Convert.ToUInt16(frmGenerator.chUFShut.CheckState())				

            ''GC 10 parameter	
            frmMain.FileSavingDataSet.Tables(0).Rows(227).Item(3) = Convert.ToUInt16(frmGenerator.udUFShutTh.Value() * Parameter_array_GC500_R2(227, 5))				

            ''GC 10 function parameter	
            frmMain.FileSavingDataSet.Tables(0).Rows(228).Item(3) = Convert.ToUInt16(frmGenerator.chUFWar.CheckState())				

            ''GC 10 parameter	
            frmMain.FileSavingDataSet.Tables(0).Rows(229).Item(3) = Convert.ToUInt16(frmGenerator.udUFWarTh.Value() * Parameter_array_GC500_R2(229, 5))				

            ''GC 10 function parameter	
            frmMain.FileSavingDataSet.Tables(0).Rows(230).Item(3) = Convert.ToUInt16(frmGenerator.chOFShut.CheckState())				

            ''GC 10 parameter	
            frmMain.FileSavingDataSet.Tables(0).Rows(231).Item(3) = Convert.ToUInt16(frmGenerator.udOFShutTh.Value() * Parameter_array_GC500_R2(231, 5))				

            ''GC 10 function parameter	
            frmMain.FileSavingDataSet.Tables(0).Rows(232).Item(3) = Convert.ToUInt16(frmGenerator.chOFWar.CheckState())				

            ''GC 10 parameter	
            frmMain.FileSavingDataSet.Tables(0).Rows(233).Item(3) = Convert.ToUInt16(frmGenerator.udOFWarTh.Value() * Parameter_array_GC500_R2(233, 5))				

            ''GC 10 parameter				
            frmMain.FileSavingDataSet.Tables(0).Rows(234).Item(3) = Convert.ToUInt16(frmGenerator.udCTPri.Value() * Parameter_array_GC500_R2(234, 5))				
            ''GC 10 parameter				
            frmMain.FileSavingDataSet.Tables(0).Rows(235).Item(3) = frmGenerator.cbOCAction.SelectedIndex()				
            ''GC 10 parameter				
            frmMain.FileSavingDataSet.Tables(0).Rows(236).Item(3) = Convert.ToUInt16(frmGenerator.udOCTh.Value() * Parameter_array_GC500_R2(236, 5))				
            ''GC 10 parameter				
            frmMain.FileSavingDataSet.Tables(0).Rows(237).Item(3) = Convert.ToUInt16(frmGenerator.udOCDelay.Value() * Parameter_array_GC500_R2(237, 5))				
            ''GC 10 parameter				
            frmMain.FileSavingDataSet.Tables(0).Rows(238).Item(3) = Convert.ToUInt16(frmGenerator.udCTCalibFac.Value() * Parameter_array_GC500_R2(238, 5))				
            ''GC 10 parameter				
            frmMain.FileSavingDataSet.Tables(0).Rows(239).Item(3) = frmGenerator.cbCTLocation.SelectedIndex()				
            ''GC 10 parameter				
            frmMain.FileSavingDataSet.Tables(0).Rows(240).Item(3) = Convert.ToUInt16(frmGenerator.udGenRate.Value() * Parameter_array_GC500_R2(240, 5))				


            ''GC 10 parameter				
            frmMain.FileSavingDataSet.Tables(0).Rows(241).Item(3) = frmGenerator.cbOLAction.SelectedIndex()				
            ''GC 10 parameter				

            frmMain.FileSavingDataSet.Tables(0).Rows(242).Item(3) = Convert.ToUInt16(frmGenerator.udLoadMonTh.Value() * Parameter_array_GC500_R2(242, 5))				
            ''GC 10 parameter				
            frmMain.FileSavingDataSet.Tables(0).Rows(243).Item(3) = Convert.ToUInt16(frmGenerator.udOLDelay.Value() * Parameter_array_GC500_R2(243, 5))				
            'GC 10
            frmMain.FileSavingDataSet.Tables(0).Rows(244).Item(3) = frmGenerator.cbLoadUnbalAction1.SelectedIndex()				
            'GC 10
            frmMain.FileSavingDataSet.Tables(0).Rows(245).Item(3) = Convert.ToUInt16(frmGenerator.udLoadUnbalTh1.Value() * Parameter_array_GC500_R2(245, 5))				
            'GC 10
            frmMain.FileSavingDataSet.Tables(0).Rows(246).Item(3) = Convert.ToUInt16(frmGenerator.udLoadUnbalDelay1.Value() * Parameter_array_GC500_R2(246, 5))				
            ''GC 10 function parameter				
            frmMain.FileSavingDataSet.Tables(0).Rows(247).Item(3) = Convert.ToUInt16(frmGenerator.chExtOLTripEn.CheckState())								
            'GC 10
            frmMain.FileSavingDataSet.Tables(0).Rows(248).Item(3) = Convert.ToUInt16(frmGenerator.udExtOLTripThresh.Value() * Parameter_array_GC500_R2(248, 5))				
            ''GC 10 function parameter
            frmMain.FileSavingDataSet.Tables(0).Rows(249).Item(3) = Convert.ToUInt16(frmMains.chMainsMonEn.CheckState())				
            ''GC 10 parameter
            frmMain.FileSavingDataSet.Tables(0).Rows(250).Item(3) = frmMains.cbMainsSys11.SelectedIndex()				
            ''GC 10 function parameter
            frmMain.FileSavingDataSet.Tables(0).Rows(251).Item(3) = Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState())				
            ''GC 10 parameter
            frmMain.FileSavingDataSet.Tables(0).Rows(252).Item(3) = frmMains.cbMainsPhaseRotAct.SelectedIndex()				
            ''GC 10 function parameter
            frmMain.FileSavingDataSet.Tables(0).Rows(253).Item(3) = Convert.ToUInt16(frmMains.chMainsPartialHealthyDetect.CheckState())				
            ''GC 10 function parameter
            frmMain.FileSavingDataSet.Tables(0).Rows(254).Item(3) = Convert.ToUInt16(frmMains.chUVEnable.CheckState())				
            ''GC 10 parameter
            frmMain.FileSavingDataSet.Tables(0).Rows(255).Item(3) = Convert.ToUInt16(frmMains.udUVTrip.Value() * Parameter_array_GC500_R2(256, 5))				
            ''GC 10 parameter
            frmMain.FileSavingDataSet.Tables(0).Rows(256).Item(3) = Convert.ToUInt16(frmMains.udUVReturn.Value() * Parameter_array_GC500_R2(255, 5))				
            ''GC 10 function parameter
            frmMain.FileSavingDataSet.Tables(0).Rows(257).Item(3) = Convert.ToUInt16(frmMains.chOVEnable.CheckState())				

            ''GC 10 parameter
            frmMain.FileSavingDataSet.Tables(0).Rows(258).Item(3) = Convert.ToUInt16(frmMains.udOVTrip.Value() * Parameter_array_GC500_R2(259, 5))				
            ''GC 10 parameter
            frmMain.FileSavingDataSet.Tables(0).Rows(259).Item(3) = Convert.ToUInt16(frmMains.udOVReturn.Value() * Parameter_array_GC500_R2(258, 5))				
            ''GC 10 function parameter
            frmMain.FileSavingDataSet.Tables(0).Rows(260).Item(3) = Convert.ToUInt16(frmMains.chUFEnable.CheckState())				
            ''GC 10 parameter
            frmMain.FileSavingDataSet.Tables(0).Rows(261).Item(3) = Convert.ToUInt16(frmMains.udUFTrip.Value() * Parameter_array_GC500_R2(262, 5))				
            ''GC 10 parameter
            frmMain.FileSavingDataSet.Tables(0).Rows(262).Item(3) = Convert.ToUInt16(frmMains.udUFReturn.Value() * Parameter_array_GC500_R2(261, 5))				
            ''GC 10 function parameter
            frmMain.FileSavingDataSet.Tables(0).Rows(263).Item(3) = Convert.ToUInt16(frmMains.chOFEnable.CheckState())				
            ''GC 10 parameter
            frmMain.FileSavingDataSet.Tables(0).Rows(264).Item(3) = Convert.ToUInt16(frmMains.udOFTrip.Value() * Parameter_array_GC500_R2(265, 5))				
            ''GC 10 parameter
            frmMain.FileSavingDataSet.Tables(0).Rows(265).Item(3) = Convert.ToUInt16(frmMains.udOFReturn.Value() * Parameter_array_GC500_R2(264, 5))				
            'GC 10
            frmMain.FileSavingDataSet.Tables(0).Rows(266).Item(3) = Convert.ToUInt16(frmEngine.udStartAttempts.Value() * Parameter_array_GC500_R2(266, 5))				
            'GC 10 func parameter
            frmMain.FileSavingDataSet.Tables(0).Rows(267).Item(3) = Convert.ToUInt16(frmEngine.chDisOil.CheckState())				
            'GC 10
            frmMain.FileSavingDataSet.Tables(0).Rows(268).Item(3) = Convert.ToUInt16(frmEngine.udDisOilTh.Value() * Parameter_array_GC500_R2(268, 5))				
            'GC 10 Func Param
            frmMain.FileSavingDataSet.Tables(0).Rows(269).Item(3) = Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState())				

            ' Rows 269 to 271 are stored as three separate CheckState values and are not combined,
            ' so more than one can be saved as checked.
            frmMain.FileSavingDataSet.Tables(0).Rows(270).Item(3) = Convert.ToUInt16(frmEngine.chPresMonStartSensor.CheckState())				

            ' This is the last of the three flags, stored the same way as rows 269 and 270.
            frmMain.FileSavingDataSet.Tables(0).Rows(271).Item(3) = Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState())				

            ''GC 10 purchase parameter				
            frmMain.FileSavingDataSet.Tables(0).Rows(272).Item(3) = Convert.ToUInt16(frmEngine.udPresTranTime.Value() * Parameter_array_GC500_R2(272, 5))				
            ''GC 10 parameter
            frmMain.FileSavingDataSet.Tables(0).Rows(273).Item(3) = Convert.ToUInt16(frmEngine.udDisFreq.Value() * Parameter_array_GC500_R2(273, 5))				
            'GC 10 Parameter
            frmMain.FileSavingDataSet.Tables(0).Rows(274).Item(3) = Convert.ToUInt16(frmEngine.udDisSpeed.Value() * Parameter_array_GC500_R2(274, 5))				
            'GC 10 function parameter
            frmMain.FileSavingDataSet.Tables(0).Rows(275).Item(3) = Convert.ToUInt16(frmEngine.cbChrgAltVolten.CheckState())				
            ''GC 10 parameter
            frmMain.FileSavingDataSet.Tables(0).Rows(276).Item(3) = Convert.ToUInt16(frmEngine.udChrgAltVoltThresh.Value() * Parameter_array_GC500_R2(276, 5))				
            ''GC 10 parameter
            frmMain.FileSavingDataSet.Tables(0).Rows(277).Item(3) = frmEngine.cbEngineSpeed.SelectedIndex()				
            ''GC 10 parameter
            frmMain.FileSavingDataSet.Tables(0).Rows(278).Item(3) = Convert.ToUInt16(frmEngine.udTeeth.Value() * Parameter_array_GC500_R2(278, 5))				
            ''GC 10 parameter
            frmMain.FileSavingDataSet.Tables(0).Rows(279).Item(3) = Convert.ToUInt16(frmEngine.udWpointFreq.Value() * Parameter_array_GC500_R2(279, 5))				
            ''GC 10 function parameter
            frmMain.FileSavingDataSet.Tables(0).Rows(280).Item(3) = Convert.ToUInt16(frmEngine.chUSShut.CheckState())				
            ''GC 10 parameter
            frmMain.FileSavingDataSet.Tables(0).Rows(281).Item(3) = Convert.ToUInt16(frmEngine.udUSShutTh.Value() * Parameter_array_GC500_R2(281, 5))				
            ''GC 10 parameter
            frmMain.FileSavingDataSet.Tables(0).Rows(282).Item(3) = Convert.ToUInt16(frmEngine.udUSShutDelay.Value() * Parameter_array_GC500_R2(282, 5))				
            ''GC 10 parameter
            frmMain.FileSavingDataSet.Tables(0).Rows(283).Item(3) = Convert.ToUInt16(frmEngine.udOSShutTh.Value() * Parameter_array_GC500_R2(283, 5))				
            ''GC 10 parameter
            frmMain.FileSavingDataSet.Tables(0).Rows(284).Item(3) = Convert.ToUInt16(frmEngine.udOSShutDelay.Value() * Parameter_array_GC500_R2(284, 5))				
            ''GC 10 parameter
            frmMain.FileSavingDataSet.Tables(0).Rows(285).Item(3) = Convert.ToUInt16(frmEngine.udOvrSpdLmit2.Value() * Parameter_array_GC500_R2(285, 5))				
            ''GC 10 parameter
            frmMain.FileSavingDataSet.Tables(0).Rows(286).Item(3) = frmEngine.cbLowBatAction.SelectedIndex()				
            ''GC 10 parameter
            frmMain.FileSavingDataSet.Tables(0).Rows(287).Item(3) = Convert.ToUInt16(frmEngine.udLowBatTh.Value() * Parameter_array_GC500_R2(287, 5))				
            ''GC 10 parameter
            frmMain.FileSavingDataSet.Tables(0).Rows(288).Item(3) = Convert.ToUInt16(frmEngine.udLowBatDelay.Value() * Parameter_array_GC500_R2(288, 5))				
            ''GC 10 parameter
            frmMain.FileSavingDataSet.Tables(0).Rows(289).Item(3) = frmEngine.cbHighBatAction.SelectedIndex()				
            ''GC 10 parameter
            frmMain.FileSavingDataSet.Tables(0).Rows(290).Item(3) = Convert.ToUInt16(frmEngine.udHighBatTh.Value() * Parameter_array_GC500_R2(290, 5))				
            ''GC 10 parameter
            frmMain.FileSavingDataSet.Tables(0).Rows(291).Item(3) = Convert.ToUInt16(frmEngine.udHighBatDelay.Value() * Parameter_array_GC500_R2(291, 5))				
            ''GC 10 parameter
            frmMain.FileSavingDataSet.Tables(0).Rows(292).Item(3) = frmEngine.cbCAAction.SelectedIndex()				
            ''GC 10 parameter
            frmMain.FileSavingDataSet.Tables(0).Rows(293).Item(3) = Convert.ToUInt16(frmEngine.udCAFailTh.Value() * Parameter_array_GC500_R2(293, 5))				
            'GC 10
            frmMain.FileSavingDataSet.Tables(0).Rows(294).Item(3) = Convert.ToUInt16(frmEngine.udCADelay.Value() * Parameter_array_GC500_R2(294, 5))				
            ''GC 10 parameter
            frmMain.FileSavingDataSet.Tables(0).Rows(295).Item(3) = Convert.ToUInt16(frmEngine.udPHTime.Value() * Parameter_array_GC500_R2(295, 5))				
            ''GC 10 function parameter
            frmMain.FileSavingDataSet.Tables(0).Rows(296).Item(3) = Convert.ToUInt16(frmEngine.chPHTempEn.CheckState())				
            ''GC 10 parameter
            frmMain.FileSavingDataSet.Tables(0).Rows(297).Item(3) = Convert.ToUInt16(frmEngine.udPHTemp.Value() * Parameter_array_GC500_R2(297, 5))				
            'GC 10 parameter
            frmMain.FileSavingDataSet.Tables(0).Rows(298).Item(3) = frmMaintenance.cbMnanceAction.SelectedIndex()				
            'GC 10 parameters
            frmMain.FileSavingDataSet.Tables(0).Rows(299).Item(3) = Convert.ToUInt16(frmMaintenance.udMnanceHrsValue.Value() * Parameter_array_GC500_R2(299, 5))				
            ' The service due date is split into day, month and year in rows 300 to 302, and each
            ' part is multiplied by its own row's factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(300).Item(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Day() * Parameter_array_GC500_R2(300, 5)) 'GC 10 parameters
            frmMain.FileSavingDataSet.Tables(0).Rows(301).Item(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Month() * Parameter_array_GC500_R2(301, 5)) 'GC 10 parameters
            ' The scaled year must stay within the UInt16 range, or the conversion throws and the
            ' save returns False.
            frmMain.FileSavingDataSet.Tables(0).Rows(302).Item(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Year() * Parameter_array_GC500_R2(302, 5))				
            'GC 10 parameter				
            frmMain.FileSavingDataSet.Tables(0).Rows(303).Item(3) = frmGovernor.cbGovActApp.SelectedIndex()				
            'GC 10
            frmMain.FileSavingDataSet.Tables(0).Rows(304).Item(3) = Convert.ToUInt16(frmGovernor.udActSpeed1.Value() * Parameter_array_GC500_R2(304, 5))				
            'GC 10 parameter
            frmMain.FileSavingDataSet.Tables(0).Rows(305).Item(3) = frmGovernor.cbActDir1.SelectedIndex()				
            'GC 10 parameter
            frmMain.FileSavingDataSet.Tables(0).Rows(306).Item(3) = Convert.ToUInt16(frmGovernor.udCrankBoost1.Value() * Parameter_array_GC500_R2(306, 5))				
            'GC 10 parameter
            frmMain.FileSavingDataSet.Tables(0).Rows(307).Item(3) = Convert.ToUInt16(frmGovernor.udInitLowSpdDelay.Value() * Parameter_array_GC500_R2(307, 5))				
            'GC 10 parameter
            frmMain.FileSavingDataSet.Tables(0).Rows(308).Item(3) = Convert.ToUInt16(frmGovernor.udInitLowSpd.Value() * Parameter_array_GC500_R2(308, 5))				
            'GC 10 parameter
            frmMain.FileSavingDataSet.Tables(0).Rows(309).Item(3) = Convert.ToUInt16(frmGovernor.udPidTrigSpd.Value() * Parameter_array_GC500_R2(309, 5))				
            'GC 10 parameter
            frmMain.FileSavingDataSet.Tables(0).Rows(310).Item(3) = Convert.ToUInt16(frmGovernor.udRampUpTime.Value() * Parameter_array_GC500_R2(310, 5))				
            'GC 10 parameter
            frmMain.FileSavingDataSet.Tables(0).Rows(311).Item(3) = Convert.ToUInt16(frmGovernor.udPIDOnTime.Value() * Parameter_array_GC500_R2(311, 5))				
            'GC 10 parameter
            frmMain.FileSavingDataSet.Tables(0).Rows(312).Item(3) = frmGovernor.cbSetSpeedSel1.SelectedIndex()				
            'GC 10
            frmMain.FileSavingDataSet.Tables(0).Rows(313).Item(3) = Convert.ToUInt16(frmGovernor.udDroop1.Value() * Parameter_array_GC500_R2(313, 5))				
            'GC 10
            frmMain.FileSavingDataSet.Tables(0).Rows(314).Item(3) = Convert.ToUInt16(frmGovernor.udGenSetSpeed.Value() * Parameter_array_GC500_R2(314, 5))				
            'GC 10
            frmMain.FileSavingDataSet.Tables(0).Rows(315).Item(3) = Convert.ToUInt16(frmGovernor.udGenPIDKp.Value() * Parameter_array_GC500_R2(315, 5))				
            'GC 10
            frmMain.FileSavingDataSet.Tables(0).Rows(316).Item(3) = Convert.ToUInt16(frmGovernor.udGenPIDKi.Value() * Parameter_array_GC500_R2(316, 5))				
            'GC 10
            frmMain.FileSavingDataSet.Tables(0).Rows(317).Item(3) = Convert.ToUInt16(frmGovernor.udGenPIDKd.Value() * Parameter_array_GC500_R2(317, 5))
            'GC 10
            ' Changed to mA
            frmMain.FileSavingDataSet.Tables(0).Rows(318).Item(3) = Convert.ToUInt16(frmGovernor.udGenDither.Value() * Parameter_array_GC500_R2(318, 5))
            'GC 10
            frmMain.FileSavingDataSet.Tables(0).Rows(319).Item(3) = Convert.ToUInt16(frmGovernor.udGenGSTrigger.Value() * Parameter_array_GC500_R2(319, 5))				
            'GC 10
            frmMain.FileSavingDataSet.Tables(0).Rows(320).Item(3) = Convert.ToUInt16(frmGovernor.udGenLoadFact.Value() * Parameter_array_GC500_R2(320, 5))				
            'GC 10
            frmMain.FileSavingDataSet.Tables(0).Rows(321).Item(3) = Convert.ToUInt16(frmGovernor.udGenUnloadFact.Value() * Parameter_array_GC500_R2(321, 5))				
            'GC 10
            frmMain.FileSavingDataSet.Tables(0).Rows(322).Item(3) = Convert.ToUInt16(frmGovernor.udEngSetSpeed.Value() * Parameter_array_GC500_R2(322, 5))				
            'GC 10
            frmMain.FileSavingDataSet.Tables(0).Rows(323).Item(3) = Convert.ToUInt16(frmGovernor.udEngPIDKp.Value() * Parameter_array_GC500_R2(323, 5))				
            'GC 10
            frmMain.FileSavingDataSet.Tables(0).Rows(324).Item(3) = Convert.ToUInt16(frmGovernor.udEngPIDKi.Value() * Parameter_array_GC500_R2(324, 5))				
            'GC 10
            frmMain.FileSavingDataSet.Tables(0).Rows(325).Item(3) = Convert.ToUInt16(frmGovernor.udEngPIDKd.Value() * Parameter_array_GC500_R2(325, 5))				
            'GC 10
            ' Changed to mA
            frmMain.FileSavingDataSet.Tables(0).Rows(326).Item(3) = Convert.ToUInt16(frmGovernor.udEngDither.Value() * Parameter_array_GC500_R2(326, 5))				
            'GC 10
            frmMain.FileSavingDataSet.Tables(0).Rows(327).Item(3) = Convert.ToUInt16(frmGovernor.udEngGSTrigger.Value() * Parameter_array_GC500_R2(327, 5))				
            'GC 10
            frmMain.FileSavingDataSet.Tables(0).Rows(328).Item(3) = Convert.ToUInt16(frmGovernor.udEngLoadFact.Value() * Parameter_array_GC500_R2(328, 5))				
            'GC 10
            frmMain.FileSavingDataSet.Tables(0).Rows(329).Item(3) = Convert.ToUInt16(frmGovernor.udEngUnloadFact.Value() * Parameter_array_GC500_R2(329, 5))				

            ''GC 10 parameter				
            frmMain.FileSavingDataSet.Tables(0).Rows(330).Item(3) = Convert.ToUInt16(frmGovernor.udRunSteps.Value() * Parameter_array_GC500_R2(330, 5))

            'GC 100 Getting values from Aux Input Streams


            ' To display "AUX. DI A-F" in 1st Line
            For index = 0 To 9
                ' Each of the ten entries is reset to a 20-space string on every call. Names from
                ' an earlier save therefore never linger, and every entry starts at length 20,
                ' which the padding steps below rely on.
                Aux_Inputs_Strings(index) = "                    "
            Next
            ' Every entry has just been reset to 20 characters, so Length / 2 is 10 and 10 - 10 is
            ' 0. CenterIndex therefore always ends up 0, and each name is written at the start of
            ' its entry.
            Dim CenterIndex As Integer

            '#Firstline

            CenterIndex = (Aux_Inputs_Strings(0).ToString().Length() / 2)
            ' For input A named "FUEL", CenterIndex is 0. Remove(0, 4) leaves 16 spaces, and
            ' Insert(0, "FUEL") gives "FUEL" followed by 16 spaces, keeping the entry at 20
            ' characters.
            CenterIndex = 10 - CenterIndex
            ' Remove requires the name to be no longer than 20 characters. A longer name throws
            ' ArgumentOutOfRangeException, which ends the save with False. An empty name removes
            ' nothing and leaves 20 spaces.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString().Remove(CenterIndex, DigitalInputs.tbDIAName.Text.Length)
            ' Inserting exactly as many characters as were removed keeps the entry's length at 20
            ' for any accepted name.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString().Insert(CenterIndex, DigitalInputs.tbDIAName.Text)

            ' Entries 1 to 4 repeat the same remove-then-insert pattern for inputs B to E, each
            ' limited to 20 characters.
            CenterIndex = (Aux_Inputs_Strings(1).ToString().Length() / 2)
            CenterIndex = 10 - CenterIndex
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString().Remove(CenterIndex, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString().Insert(CenterIndex, DigitalInputs.tbDIBName.Text)

            CenterIndex = (Aux_Inputs_Strings(2).ToString().Length() / 2)
            CenterIndex = 10 - CenterIndex
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString().Remove(CenterIndex, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString().Insert(CenterIndex, DigitalInputs.tbDICName.Text)

            CenterIndex = (Aux_Inputs_Strings(3).ToString().Length() / 2)
            CenterIndex = 10 - CenterIndex
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString().Remove(CenterIndex, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString().Insert(CenterIndex, DigitalInputs.tbDIDName.Text)


            CenterIndex = (Aux_Inputs_Strings(4).ToString().Length() / 2)
            CenterIndex = 10 - CenterIndex
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString().Remove(CenterIndex, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString().Insert(CenterIndex, DigitalInputs.tbDIEName.Text)

            '#2ndline
            CenterIndex = (Aux_Inputs_Strings(5).ToString().Length() / 2)
            ' Entry 5 takes its name from the input sensor calibration page rather than the
            ' digital inputs page.
            CenterIndex = 10 - CenterIndex
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString().Remove(CenterIndex, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString().Insert(CenterIndex, InputSensorCalib.tbDIFName.Text)


            ' Changed the Reference of Aux_Inputs_Strings(6) to get the AUX C value (Engine Oil Temp) from Input sensor calib page
            CenterIndex = (Aux_Inputs_Strings(6).ToString().Length() / 2)
            ' Entry 6 holds the name of the engine temperature digital input, whose settings went
            ' to rows 53 to 57.
            CenterIndex = 10 - CenterIndex
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString().Remove(CenterIndex, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString().Insert(CenterIndex, InputSensorCalib.tbEngTempDIName.Text)

            ' Changed the Reference of Aux_Inputs_Strings(7) to get the AUX f (Engine Oil Pressure) from Input sensor calib page
            CenterIndex = (Aux_Inputs_Strings(7).ToString().Length() / 2)
            ' Entry 7 holds the name of the input whose settings went to rows 84 to 88.
            CenterIndex = 10 - CenterIndex
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString().Remove(CenterIndex, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString().Insert(CenterIndex, InputSensorCalib.tbDIHName.Text)
            ' Added S4 name in last line AUX 2C
            CenterIndex = (Aux_Inputs_Strings(8).ToString().Length() / 2)
            ' Entry 8 holds the S4 digital input name, under the same 20-character limit.
            CenterIndex = 10 - CenterIndex
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString().Remove(CenterIndex, InputSensorCalib.tbS4DigitalInputName.Text.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString().Insert(CenterIndex, InputSensorCalib.tbS4DigitalInputName.Text)
            ' PROFILE_ID
            CenterIndex = (Aux_Inputs_Strings(9).ToString().Length() / 2)
            ' Entry 9 passes the profile id text through the same padding, so it is also limited
            ' to 20 characters.
            CenterIndex = 10 - CenterIndex
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString().Remove(CenterIndex, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString().Insert(CenterIndex, frmModule.tbProfileId.Text)

            ' The ten padded strings go to rows 332 to 341 in entry order. These rows receive
            ' text, unlike every earlier row, which receives a number.
            frmMain.FileSavingDataSet.Tables(0).Rows(332).Item(3) = Aux_Inputs_Strings(0)   ' changing to gc110 structure				
            frmMain.FileSavingDataSet.Tables(0).Rows(333).Item(3) = Aux_Inputs_Strings(1)   ' changing to gc110 structure				
            frmMain.FileSavingDataSet.Tables(0).Rows(334).Item(3) = Aux_Inputs_Strings(2)	 ' changing to gc110 structure			
            frmMain.FileSavingDataSet.Tables(0).Rows(335).Item(3) = Aux_Inputs_Strings(3)	 ' changing to gc110 structure				
            frmMain.FileSavingDataSet.Tables(0).Rows(336).Item(3) = Aux_Inputs_Strings(4)	 ' changing to gc110 structure				
            frmMain.FileSavingDataSet.Tables(0).Rows(337).Item(3) = Aux_Inputs_Strings(5)	 ' changing to gc110 structure				
            frmMain.FileSavingDataSet.Tables(0).Rows(338).Item(3) = Aux_Inputs_Strings(6)	 ' changing to gc110 structure				
            frmMain.FileSavingDataSet.Tables(0).Rows(339).Item(3) = Aux_Inputs_Strings(7)	 ' changing to gc110 structure				
            ' Row 340 receives the S4 name built in entry 8.
            frmMain.FileSavingDataSet.Tables(0).Rows(340).Item(3) = Aux_Inputs_Strings(8)
            ' Row 341 receives the padded profile id from entry 9, the last row this method
            ' writes.
            frmMain.FileSavingDataSet.Tables(0).Rows(341).Item(3) = Aux_Inputs_Strings(9)

        Catch ex As Exception
            ' The exception itself is discarded, so the caller learns only that the save failed,
            ' not which row or control caused it.
            Return False
        End Try
        ' This line is reached only when no line in the Try block threw.
        Return True
    End Function


#End Region


End Module
