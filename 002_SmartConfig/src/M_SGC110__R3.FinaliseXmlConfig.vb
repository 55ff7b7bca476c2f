' Copies the current SGC110 (R3.0) settings from the open configuration forms into the first table
' of frmMain.FileSavingDataSet. Each parameter has a fixed row, and its value goes in column 3.
' FinaliseXmlConfig_SGC110_R3 reads the forms one screen at a time: module, digital inputs, sensor
' calibration, outputs, timers, generator, mains, engine, maintenance, governor, and finally the
' name labels. Along the way it turns check states, list selections, scaled numbers and text into
' the values it stores. Most numeric rows are multiplied by column 5 of the same row in
' Parameter_array_SGC110_R3, so the table rows and that array must keep the same row order. The
' function returns True once every row is written and False if any step throws.
Partial Module M_SGC110__R3

#Region " Finalise Config Cod E"

    ''' <summary>
    ''' Needs table 0 to hold at least 355 rows with a fourth column, Parameter_array_SGC110_R3 to
    ''' be filled, and every referenced form control to exist. The row indexes are hard-coded, so a
    ''' shorter table throws and the function returns False. Rows written before the throw keep
    ''' their new values, because nothing is rolled back. The function is also the only place these
    ''' rows are refreshed from the forms, so it has to run after the user's edits and before the
    ''' dataset is used.
    ''' </summary>
    Function FinaliseXmlConfig_SGC110_R3() As Boolean
        Try
            ' Loop counter for the ten label strings near the end; UShort suffices because it only
            ' runs 0 to 9.
            Dim i_genCodeB1 As UShort
            ' Scratch values for the schedule time packing; tempInt is also reused later for the
            ' label insert position.
            Dim tempInt, tempIntB As Integer
            ' Despite its name this is an Integer, holding the packed start time of the second
            ' schedule.
            Dim temp16 As Integer

            ''''''''''''''''''''''''''''''''''''''''''''Code to populate New Parameter Set data '''''''''''''''''''''''''''''''''''''''''
            tempInt = 0 : tempIntB = 0 : temp16 = 0

            ' The comparison is an exact, case-sensitive string match, so any other device name
            ' leaves the table name as it was; the row writes that follow happen either way.
            If frmMain.ProductProperties.DeviceName = "SGC110 (R3.0)" Then
                frmMain.FileSavingDataSet.Tables(0).TableName = "ParameterSet_SGC110_R3"
            End If
            ''''''''''''''''''''''''''''''' Code for General Parameters  '''''''''''''''''''''''''''''''''''''''
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

            '''''''''basic static settings package'''''''''''''''
            frmMain.FileSavingDataSet.Tables(0).Rows(0).Item(3) = frmModule.cbPowerOnMode.SelectedIndex
            ' CheckState converts to 0 for unchecked, 1 for checked and 2 for indeterminate, so a
            ' two-state checkbox yields 0 or 1 in the row.
            frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3) = CUShort(frmModule.chPowerOnLampTest.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3) = CUShort(frmModule.chDeepSleepEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(3).Item(3) = CUShort(frmModule.chHistogramEn.CheckState)
            ' SelectedIndex is stored as is, so an empty selection writes -1 into the row.
            frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3) = frmModule.cbLanguage.SelectedIndex
            ' Contrast is stored signed with CShort; converting a Decimal rounds half to even, so
            ' 2.5 would become 2 and 3.5 would become 4.
            frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3) = CShort(frmModule.udContrast.Value)
            ' Same CheckState-to-number rule as the other check boxes: 0 off, 1 on.
            frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3) = CUShort(frmModule.chPowerSaveMode.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3) = frmModule.cbCommMode.SelectedIndex
            ' Val reads the leading numeric part of the text and yields 0 when there is none, so
            ' "12abc" stores 12 and "" stores 0 as a Double.
            frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3) = Val(frmModule.udMBSlave.Text)
            frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3) = frmModule.cbMBBaudrate.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3) = frmModule.cbParityBit.SelectedIndex

            '''''''''basic AMF schedule settings'''''''''''''''''''''
            frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3) = CUShort(frmModule.cbSchedEnable1.CheckState)
            ' The occurrence index is written first and then read back from the row to choose
            ' which day value to store in the next row.
            frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3) = frmModule.cbShedOccur1.SelectedIndex
            ' Occurrence 0 needs no day, so the day row is forced to 0.
            If frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3) = 0 Then
                frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3) = 0
            ElseIf frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3) = 1 Then
                ' Occurrence 1 stores the weekday list index.
                frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3) = frmModule.cbSchedulerWeekDay1.SelectedIndex
            Else
                ' Any other index, including -1 when nothing is selected, stores the numeric
                ' day-of-month value.
                frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3) = CUShort(frmModule.udSchedulerMonthDay1.Value)  '' for month
            End If
            ' Start times are packed as hours times 100 plus minutes; this step builds the hour
            ' part.
            tempInt = frmModule.dtpSchedulerStartTime1.Value.Hour * 100
            ' A start of 14:35 gives 1400 + 35 = 1435; the largest possible value, 2359, fits in
            ' the UShort written below.
            tempIntB = tempInt + frmModule.dtpSchedulerStartTime1.Value.Minute
            ' Duration is packed the same way, hours times 100 plus minutes; 2 hours 30 minutes
            ' gives 230. CInt rounds half to even if the spin boxes allow fractions.
            tempInt = CInt((frmModule.udSchedDurationHrs1.Value * 100) + (frmModule.udSchedDurationMins1.Value))
            ' CUShort throws OverflowException for negative or over-65535 values, which ends the
            ' whole function with False.
            frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3) = CUShort(tempIntB)
            frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3) = CUShort(tempInt)
            frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3) = CUShort(frmModule.chSchdLoadEn1.CheckState)

            ' The second schedule repeats the first schedule's six-row layout six rows later, in
            ' rows 17 to 22.
            frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3) = CUShort(frmModule.cbSchedEnable2.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3) = frmModule.cbShedOccur2.SelectedIndex
            ' The same occurrence rule as schedule 1: 0 clears the day, 1 stores the weekday
            ' index, and anything else stores the month day.
            If frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3) = 0 Then
                frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3) = 0
            ElseIf frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3) = 1 Then
                frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3) = frmModule.cbSchedulerWeekDay2.SelectedIndex
            Else
                frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3) = CUShort(frmModule.udSchedulerMonthDay2.Value)  '' for month
            End If
            tempInt = frmModule.dtpSchedulerStartTime2.Value.Hour * 100
            ' The second start time is packed into temp16 rather than tempIntB, using the same
            ' hours-times-100 rule.
            temp16 = tempInt + frmModule.dtpSchedulerStartTime2.Value.Minute
            ' The second duration uses the same hours times 100 plus minutes packing, e.g. 1 h 5
            ' min gives 105.
            tempInt = CInt((frmModule.udSchedDurationHrs2.Value * 100) + (frmModule.udSchedDurationMins2.Value))
            frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3) = CUShort(temp16)
            frmMain.FileSavingDataSet.Tables(0).Rows(21).Item(3) = CUShort(tempInt)
            frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3) = CUShort(frmModule.chSchdLoadEn2.CheckState)

            ''''''''''''''''''''' Digital Input Settings  '''''''''''''''''''''''''''''''''
            '''''''Config Discrete input A'''    
            frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString(), 44)
            ' For each configurable input, polarity, action and activation are stored as raw list
            ' indexes. The matching source row just above is converted from the item text through
            ' GetIntegerFromString with 44.
            frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3) = DigitalInputs.cbDIAPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3) = DigitalInputs.cbDIAAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3) = DigitalInputs.cbDIAActiv.SelectedIndex
            ' Delays are scaled by the row's own factor before the unsigned conversion. With a
            ' factor of 10, a 2.5 second entry would be stored as 25. A negative or too-large
            ' product throws, and the function returns False.
            frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3) = CUShort(DigitalInputs.udDIADelay.Value * Parameter_array_SGC110_R3(27, 5))

            '''''''Config Discrete input B'''    
            frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString(), 44)
            ' Input B uses rows 28 to 32, five rows after input A, in the same source, polarity,
            ' action, activation, delay order.
            frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3) = DigitalInputs.cbDIBPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3) = DigitalInputs.cbDIBAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3) = DigitalInputs.cbDIBActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3) = CUShort(DigitalInputs.udDIBDelay.Value * Parameter_array_SGC110_R3(32, 5))

            ''''''' Configure discreete input C ''''''
            frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString(), 44)
            ' Input C occupies rows 33 to 37 in the same five-field order.
            frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3) = DigitalInputs.cbDICPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3) = DigitalInputs.cbDICAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3) = DigitalInputs.cbDICActiv.SelectedIndex
            ' As with the other inputs, the factor is read from the same row index that receives
            ' the value.
            frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3) = CUShort(DigitalInputs.udDICDelay.Value * Parameter_array_SGC110_R3(37, 5))

            '''''''Config Discrete input D'''    
            frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString(), 44)
            ' Input D occupies rows 38 to 42.
            frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3) = DigitalInputs.cbDIDPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3) = DigitalInputs.cbDIDAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3) = DigitalInputs.cbDIDActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(42).Item(3) = CUShort(DigitalInputs.udDIDDelay.Value * Parameter_array_SGC110_R3(42, 5))

            ' The source row uses SelectedItem.ToString rather than the index. If nothing is
            ' selected, SelectedItem is Nothing, the call throws NullReferenceException, and the
            ' function returns False.
            frmMain.FileSavingDataSet.Tables(0).Rows(43).Item(3) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString(), 44)
            frmMain.FileSavingDataSet.Tables(0).Rows(44).Item(3) = DigitalInputs.cbDIEPolarity.SelectedIndex
            ' Input E fills rows 43 to 47, the last of the five-row input blocks on the digital
            ' inputs screen.
            frmMain.FileSavingDataSet.Tables(0).Rows(45).Item(3) = DigitalInputs.cbDIEAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(46).Item(3) = DigitalInputs.cbDIEActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(47).Item(3) = CUShort(DigitalInputs.udDIEDelay.Value * Parameter_array_SGC110_R3(47, 5))

            ''''''''''''''''''''''  Code for input Signal calibration screen '''''''''''''''''''''''''''''

            ''''''''''''''Configure digital input F''''''''
            frmMain.FileSavingDataSet.Tables(0).Rows(49).Item(3) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 44)
            ' The sensor calibration screen's first digital block fills rows 49 to 53. Row 48,
            ' just before it, is written further down with the matching analogue source.
            frmMain.FileSavingDataSet.Tables(0).Rows(50).Item(3) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(51).Item(3) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(52).Item(3) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
            ' The delay scaling uses row 53's factor, matching the row being written.
            frmMain.FileSavingDataSet.Tables(0).Rows(53).Item(3) = CUShort(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_SGC110_R3(53, 5))

            ''''''''''Configure digital input H''''''''''''
            frmMain.FileSavingDataSet.Tables(0).Rows(76).Item(3) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 44)
            ' This block fills rows 76 to 80, with the analogue source row 75 set separately
            ' below.
            frmMain.FileSavingDataSet.Tables(0).Rows(77).Item(3) = InputSensorCalib.cbDIHPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(78).Item(3) = InputSensorCalib.cbDIHAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(79).Item(3) = InputSensorCalib.cbDIHActiv.SelectedIndex
            ' Same delay scaling rule as the other inputs, using row 80's factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(80).Item(3) = CUShort(InputSensorCalib.udDIHDelay.Value * Parameter_array_SGC110_R3(80, 5))

            '''''' Configure digital input L ''''''''''''           
            frmMain.FileSavingDataSet.Tables(0).Rows(111).Item(3) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 44)
            ' This block fills rows 111 to 115, with row 110 for its analogue source and row 116
            ' for its circuit fault action.
            frmMain.FileSavingDataSet.Tables(0).Rows(112).Item(3) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(113).Item(3) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(114).Item(3) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(115).Item(3) = CUShort(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_SGC110_R3(115, 5))

            'analogue sensor inputs source selection           
            frmMain.FileSavingDataSet.Tables(0).Rows(48).Item(3) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex
            ' Each analogue source row sits directly before the digital block of the same sensor:
            ' rows 48, 75 and 110. They are written here only because the form groups them
            ' together; the write order does not matter because each row is distinct.
            frmMain.FileSavingDataSet.Tables(0).Rows(75).Item(3) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(110).Item(3) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex

            'protection alarms
            frmMain.FileSavingDataSet.Tables(0).Rows(54).Item(3) = InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex
            ' Fuel protections alternate an enable flag (0/1) and a scaled threshold, for shutdown
            ' in rows 81 and 82 and for warning in rows 83 and 84.
            frmMain.FileSavingDataSet.Tables(0).Rows(81).Item(3) = CUShort(InputSensorCalib.chFlsShutdownEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(82).Item(3) = CUShort(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_SGC110_R3(82, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(83).Item(3) = CUShort(InputSensorCalib.chFlsWarningEnable.CheckState)
            ' A threshold of 20 with a factor of 1 stores 20; a factor of 10 would store 200.
            frmMain.FileSavingDataSet.Tables(0).Rows(84).Item(3) = CUShort(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_SGC110_R3(84, 5))
            ' Capacity is scaled like the thresholds, so the factor in row 85 must keep the
            ' product within 0 to 65535.
            frmMain.FileSavingDataSet.Tables(0).Rows(85).Item(3) = CUShort(InputSensorCalib.udFuelCap.Value * Parameter_array_SGC110_R3(85, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(86).Item(3) = CUShort(InputSensorCalib.chFuelTheftAlarm.CheckState)
            ' Theft threshold uses row 87's factor; its enable flag is the row just before.
            frmMain.FileSavingDataSet.Tables(0).Rows(87).Item(3) = CUShort(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_SGC110_R3(87, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(88).Item(3) = InputSensorCalib.cbFuelAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(89).Item(3) = InputSensorCalib.cbFlsReference.SelectedIndex
            ' Circuit fault action for the sensor whose digital block ends at row 115, stored as a
            ' list index.
            frmMain.FileSavingDataSet.Tables(0).Rows(116).Item(3) = InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex

            'S4 Sensor section         
            frmMain.FileSavingDataSet.Tables(0).Rows(137).Item(3) = InputSensorCalib.cbS4SensorSelection.SelectedIndex
            ' As with the other digital sources, the item text goes through GetIntegerFromString
            ' with 44, and an empty selection makes the function return False.
            frmMain.FileSavingDataSet.Tables(0).Rows(138).Item(3) = GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString, 44)
            frmMain.FileSavingDataSet.Tables(0).Rows(139).Item(3) = InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(140).Item(3) = InputSensorCalib.cbS4DigitalInputAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(141).Item(3) = InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex
            ' The S4 block follows the same source, polarity, action, activation, delay layout in
            ' rows 138 to 142, then adds enable and threshold pairs.
            frmMain.FileSavingDataSet.Tables(0).Rows(142).Item(3) = CUShort(InputSensorCalib.udS4DigitalInputDelay.Value * Parameter_array_SGC110_R3(142, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(143).Item(3) = CUShort(InputSensorCalib.chS4ShutdownEnable.CheckState)
            ' Shutdown threshold is scaled by row 144's factor; the warning pair in rows 145 and
            ' 146 follows the same rule.
            frmMain.FileSavingDataSet.Tables(0).Rows(144).Item(3) = CUShort(InputSensorCalib.udS4ShutdownThreshold.Value * Parameter_array_SGC110_R3(144, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(145).Item(3) = CUShort(InputSensorCalib.chS4WarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(146).Item(3) = CUShort(InputSensorCalib.udS4WarningThreshold.Value * Parameter_array_SGC110_R3(146, 5))
            ' Circuit fault action for S4 is stored as a list index, like the other action rows.
            frmMain.FileSavingDataSet.Tables(0).Rows(147).Item(3) = InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex

            'S4 Sensor Values array           
            If InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor (4-20 mA LOP)" Then
                ' The S4 curve has ten points stored as interleaved x/y rows: point n goes to rows
                ' 148 + 2n and 149 + 2n, so n = 9 uses rows 166 and 167. Which branch fills them
                ' depends on the exact text of the selected sensor type.
                For n As Integer = 0 To 9
                    ' Both coordinates are signed (CShort) and scaled by the factors of rows 148
                    ' and 149 for every point. Double.Parse uses the current culture and throws on
                    ' blank or non-numeric text, which returns False.
                    frmMain.FileSavingDataSet.Tables(0).Rows(148 + (2 * n)).Item(3) = CShort(Double.Parse(InputSensorCalib.tbS4x(n).Text) * Parameter_array_SGC110_R3(148, 5))
                    frmMain.FileSavingDataSet.Tables(0).Rows(149 + (2 * n)).Item(3) = CShort(Double.Parse(InputSensorCalib.tbS4y(n).Text) * Parameter_array_SGC110_R3(149, 5))
                Next
            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "0-5V Sensor" Then
                For n As Integer = 0 To 9
                    ' For this sensor type x is scaled by a fixed 10 instead of the table factor,
                    ' so 2.5 becomes 25. It uses CUShort, so a negative x throws, while y keeps
                    ' the signed conversion with row 149's factor.
                    frmMain.FileSavingDataSet.Tables(0).Rows(148 + (2 * n)).Item(3) = CUShort(Double.Parse(InputSensorCalib.tbS4x(n).Text) * 10)
                    frmMain.FileSavingDataSet.Tables(0).Rows(149 + (2 * n)).Item(3) = CShort(Double.Parse(InputSensorCalib.tbS4y(n).Text) * Parameter_array_SGC110_R3(149, 5))
                Next
            Else
                For n As Integer = 0 To 9
                    ' With any other selection, all ten points are overwritten with the constant
                    ' pair 40 and 100, discarding the grid contents.
                    frmMain.FileSavingDataSet.Tables(0).Rows(148 + (2 * n)).Item(3) = 40
                    frmMain.FileSavingDataSet.Tables(0).Rows(149 + (2 * n)).Item(3) = 100
                Next
            End If

            'LOP Sensor Array
            For n As Integer = 0 To 9
                ' One loop fills three ten-point curves with the same interleaving. Here x goes to
                ' rows 117 + 2n and y to rows 118 + 2n. Integer.Parse accepts only whole numbers,
                ' so "1.5" or an empty cell throws and the function returns False.
                frmMain.FileSavingDataSet.Tables(0).Rows(117 + (2 * n)).Item(3) = CUShort(Integer.Parse(InputSensorCalib.tbLOPx(n).Text))
                ' Every y value uses row 118's factor, regardless of point index.
                frmMain.FileSavingDataSet.Tables(0).Rows(118 + (2 * n)).Item(3) = CUShort(Double.Parse(InputSensorCalib.tbLOPy(n).Text) * Parameter_array_SGC110_R3(118, 5))

                'Analogue Engine Temp Array
                frmMain.FileSavingDataSet.Tables(0).Rows(55 + (2 * n)).Item(3) = CUShort(Integer.Parse(InputSensorCalib.tbETx(n).Text))
                ' y is offset by 273 before the signed conversion, so 85 is stored as 358 and -20
                ' as 253. Fractional results are rounded half to even.
                frmMain.FileSavingDataSet.Tables(0).Rows(56 + (2 * n)).Item(3) = CShort((Double.Parse(InputSensorCalib.tbETy(n).Text)) + 273)

                'Fuel Level Array
                frmMain.FileSavingDataSet.Tables(0).Rows(90 + (2 * n)).Item(3) = CUShort(Integer.Parse(InputSensorCalib.tbFLSx(n).Text))
                ' y is scaled by row 91's factor for all points and must not be negative, or
                ' CUShort throws.
                frmMain.FileSavingDataSet.Tables(0).Rows(91 + (2 * n)).Item(3) = CUShort(Double.Parse(InputSensorCalib.tbFLSy(n).Text) * Parameter_array_SGC110_R3(91, 5))
            Next

            '''''''''''''''''''''Code for Discrete Outputs Screen'''''''''''''''''''''''''''

            'These code implement the configuration strings in the Digital outputs screen
            frmMain.FileSavingDataSet.Tables(0).Rows(168).Item(3) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString(), 141)
            ' Outputs are stored as pairs, source then polarity, in rows 168 to 179. Each value
            ' comes from the item text through GetIntegerFromString, with 141 for sources and 167
            ' for polarities. An empty selection in any of these lists makes the function return
            ' False.
            frmMain.FileSavingDataSet.Tables(0).Rows(169).Item(3) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString(), 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(170).Item(3) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString(), 141)
            frmMain.FileSavingDataSet.Tables(0).Rows(171).Item(3) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString(), 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(172).Item(3) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString(), 141)
            frmMain.FileSavingDataSet.Tables(0).Rows(173).Item(3) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString(), 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(174).Item(3) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString(), 141)
            frmMain.FileSavingDataSet.Tables(0).Rows(175).Item(3) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString(), 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(176).Item(3) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString(), 141)
            frmMain.FileSavingDataSet.Tables(0).Rows(177).Item(3) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString(), 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(178).Item(3) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString(), 141)
            frmMain.FileSavingDataSet.Tables(0).Rows(179).Item(3) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString(), 167)

            '''''''''''''''''''''''Code for timer Settings screen'''

            'crank timers
            frmMain.FileSavingDataSet.Tables(0).Rows(180).Item(3) = CUShort(frmTimers.udCrankTime.Value * Parameter_array_SGC110_R3(180, 5))
            ' Every timer row is its spin box value times the factor in column 5 of the same row,
            ' converted to UShort. For example, a factor of 1 keeps seconds as entered.
            frmMain.FileSavingDataSet.Tables(0).Rows(181).Item(3) = CUShort(frmTimers.udCrankRest.Value * Parameter_array_SGC110_R3(181, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(182).Item(3) = CUShort(frmTimers.udManStartDelay.Value * Parameter_array_SGC110_R3(182, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(183).Item(3) = CUShort(frmTimers.udAutoStartDelay.Value * Parameter_array_SGC110_R3(183, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(184).Item(3) = CUShort(frmTimers.udMonOn.Value * Parameter_array_SGC110_R3(184, 5))
            ' A product above 65535 throws OverflowException rather than wrapping, so the factor
            ' and the spin box maximum together bound each timer.
            frmMain.FileSavingDataSet.Tables(0).Rows(185).Item(3) = CUShort(frmTimers.udMainsTrans.Value * Parameter_array_SGC110_R3(185, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(186).Item(3) = CUShort(frmTimers.udGenTrans.Value * Parameter_array_SGC110_R3(186, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3) = CUShort(frmTimers.udWarmUpDelay.Value * Parameter_array_SGC110_R3(187, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(188).Item(3) = CUShort(frmTimers.udReturnDelay.Value * Parameter_array_SGC110_R3(188, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(189).Item(3) = CUShort(frmTimers.udCoolTime.Value * Parameter_array_SGC110_R3(189, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(190).Item(3) = CUShort(frmTimers.udFailStop.Value * Parameter_array_SGC110_R3(190, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(191).Item(3) = CUShort(frmTimers.udStopSol.Value * Parameter_array_SGC110_R3(191, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(192).Item(3) = CUShort(frmTimers.udTransTime.Value * Parameter_array_SGC110_R3(192, 5))
            ' Rounding after scaling is half to even, so 0.5 with a factor of 1 stores 0.
            frmMain.FileSavingDataSet.Tables(0).Rows(193).Item(3) = CUShort(frmTimers.udPowerSave.Value * Parameter_array_SGC110_R3(193, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(194).Item(3) = CUShort(frmTimers.udPageDisplay.Value * Parameter_array_SGC110_R3(194, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(195).Item(3) = CUShort(frmTimers.udDeepSleep.Value * Parameter_array_SGC110_R3(195, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(196).Item(3) = CUShort(frmTimers.udAudAlarm.Value * Parameter_array_SGC110_R3(196, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(197).Item(3) = CUShort(frmTimers.udTestMode.Value * Parameter_array_SGC110_R3(197, 5))

            '''''''''''''''''''''''''''Code to save the generator settinggs'''''''''''''''''''''''''''''''''''''''''''''''
            ''''''''''''''''' Generator basic settings'''''''''''''''''

            'alternator phase fitted radio buttons
            If frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False Then
                ' Row 198 becomes 1 or 0 only when exactly one of the two radio buttons is
                ' checked. If both or neither are checked, the row keeps whatever value it already
                ' held.
                frmMain.FileSavingDataSet.Tables(0).Rows(198).Item(3) = 1
            ElseIf frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False Then
                frmMain.FileSavingDataSet.Tables(0).Rows(198).Item(3) = 0
            End If

            ' Poles and AC system are stored as list indexes, so changing the order of list items
            ' changes the saved values.
            frmMain.FileSavingDataSet.Tables(0).Rows(199).Item(3) = frmGenerator.cbPoles.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(200).Item(3) = frmGenerator.cbACSys.SelectedIndex
            ' Rated voltage and frequency are scaled by the factors of rows 201 and 202.
            frmMain.FileSavingDataSet.Tables(0).Rows(201).Item(3) = CUShort(frmGenerator.udLoadVolt.Value * Parameter_array_SGC110_R3(201, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(202).Item(3) = CUShort(frmGenerator.udLoadFreq.Value * Parameter_array_SGC110_R3(202, 5))
            ' Phase reversal detection is a 0/1 flag, and the action on detection in row 204 is a
            ' list index.
            frmMain.FileSavingDataSet.Tables(0).Rows(203).Item(3) = CUShort(frmGenerator.chAltPhRevDetection.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(204).Item(3) = frmGenerator.cbDGPhaseRotAct.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(205).Item(3) = CUShort(frmGenerator.cbLMAutoLoadTfr.CheckState)

            '''''''''''''''''''''''Alternator Protection Parameter Array'''''''''''''''''''''''''''''''''
            frmMain.FileSavingDataSet.Tables(0).Rows(206).Item(3) = CUShort(frmGenerator.chUVShut.CheckState)
            ' Alternator protections alternate an enable flag and a scaled threshold. Under
            ' voltage uses rows 206 to 209, over voltage 210 to 213, under frequency 214 to 217
            ' and over frequency 218 to 221.
            frmMain.FileSavingDataSet.Tables(0).Rows(207).Item(3) = CUShort(frmGenerator.udUVShutTh.Value * Parameter_array_SGC110_R3(207, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(208).Item(3) = CUShort(frmGenerator.chUVWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(209).Item(3) = CUShort(frmGenerator.udUVWarTh.Value * Parameter_array_SGC110_R3(209, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(210).Item(3) = CUShort(frmGenerator.chOVShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(211).Item(3) = CUShort(frmGenerator.udOVShutTh.Value * Parameter_array_SGC110_R3(211, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(212).Item(3) = CUShort(frmGenerator.chOVWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(213).Item(3) = CUShort(frmGenerator.udOVWarTh.Value * Parameter_array_SGC110_R3(213, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(214).Item(3) = CUShort(frmGenerator.chUFShut.CheckState)
            ' Frequency thresholds use their own row factors, so a fractional setting such as 47.5
            ' needs a factor of at least 10 to survive the unsigned conversion.
            frmMain.FileSavingDataSet.Tables(0).Rows(215).Item(3) = CUShort(frmGenerator.udUFShutTh.Value * Parameter_array_SGC110_R3(215, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(216).Item(3) = CUShort(frmGenerator.chUFWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(217).Item(3) = CUShort(frmGenerator.udUFWarTh.Value * Parameter_array_SGC110_R3(217, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(218).Item(3) = CUShort(frmGenerator.chOFShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(219).Item(3) = CUShort(frmGenerator.udOFShutTh.Value * Parameter_array_SGC110_R3(219, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(220).Item(3) = CUShort(frmGenerator.chOFWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(221).Item(3) = CUShort(frmGenerator.udOFWarTh.Value * Parameter_array_SGC110_R3(221, 5))
            ' CT primary and the over current settings in rows 222 to 226 are scaled
            ' independently, and the action in row 223 is a list index.
            frmMain.FileSavingDataSet.Tables(0).Rows(222).Item(3) = CUShort(frmGenerator.udCTPri.Value * Parameter_array_SGC110_R3(222, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(223).Item(3) = frmGenerator.cbOCAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(224).Item(3) = CUShort(frmGenerator.udOCTh.Value * Parameter_array_SGC110_R3(224, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(225).Item(3) = CUShort(frmGenerator.udOCDelay.Value * Parameter_array_SGC110_R3(225, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(226).Item(3) = CUShort(frmGenerator.udCTCalibFac.Value * Parameter_array_SGC110_R3(226, 5))
            ' CT location is a list index, stored between the scaled calibration factor and
            ' generator rating.
            frmMain.FileSavingDataSet.Tables(0).Rows(227).Item(3) = frmGenerator.cbCTLocation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(228).Item(3) = CUShort(frmGenerator.udGenRate.Value * Parameter_array_SGC110_R3(228, 5))
            ' Overload uses an action index in row 229 followed by a scaled threshold and delay;
            ' load unbalance in rows 232 to 234 repeats the same three-field pattern.
            frmMain.FileSavingDataSet.Tables(0).Rows(229).Item(3) = frmGenerator.cbOLAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(230).Item(3) = CUShort(frmGenerator.udLoadMonTh.Value * Parameter_array_SGC110_R3(230, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(231).Item(3) = CUShort(frmGenerator.udOLDelay.Value * Parameter_array_SGC110_R3(231, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(232).Item(3) = frmGenerator.cbLoadUnbalAction1.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(233).Item(3) = CUShort(frmGenerator.udLoadUnbalTh1.Value * Parameter_array_SGC110_R3(233, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(234).Item(3) = CUShort(frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_SGC110_R3(234, 5))

            '''''''''''''''''''''''Mains Settings Code'''''''''''''''''''''''''''''''''' 
            frmMain.FileSavingDataSet.Tables(0).Rows(235).Item(3) = CUShort(frmMains.chMainsMonEn.CheckState)
            ' The mains system type is a list index, placed after the monitoring enable flag in
            ' row 235.
            frmMain.FileSavingDataSet.Tables(0).Rows(236).Item(3) = frmMains.cbMainsSys11.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(237).Item(3) = CUShort(frmMains.cbMainsPhRevDetection.CheckState)
            ' Phase rotation action and partial healthy detection follow in rows 238 and 239, as
            ' an index and a 0/1 flag.
            frmMain.FileSavingDataSet.Tables(0).Rows(238).Item(3) = frmMains.cbMainsPhaseRotAct.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(239).Item(3) = CUShort(frmMains.chMainsPartialHealthyDetect.CheckState)
            ' Mains voltage and frequency limits come in groups of enable flag, trip value and
            ' return value, in rows 240 to 251.
            frmMain.FileSavingDataSet.Tables(0).Rows(240).Item(3) = CUShort(frmMains.chUVEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(241).Item(3) = CUShort(frmMains.udUVTrip.Value * Parameter_array_SGC110_R3(242, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(242).Item(3) = CUShort(frmMains.udUVReturn.Value * Parameter_array_SGC110_R3(241, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(243).Item(3) = CUShort(frmMains.chOVEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(244).Item(3) = CUShort(frmMains.udOVTrip.Value * Parameter_array_SGC110_R3(245, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(245).Item(3) = CUShort(frmMains.udOVReturn.Value * Parameter_array_SGC110_R3(244, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(246).Item(3) = CUShort(frmMains.chUFEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(247).Item(3) = CUShort(frmMains.udUFTrip.Value * Parameter_array_SGC110_R3(248, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(248).Item(3) = CUShort(frmMains.udUFReturn.Value * Parameter_array_SGC110_R3(247, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(249).Item(3) = CUShort(frmMains.chOFEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(250).Item(3) = CUShort(frmMains.udOFTrip.Value * Parameter_array_SGC110_R3(251, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(251).Item(3) = CUShort(frmMains.udOFReturn.Value * Parameter_array_SGC110_R3(250, 5))

            '''''''''' Code for engine parameters screen'''''''''''''''''''''''''''''''''''''''
            'Actions on Failure code starts here
            frmMain.FileSavingDataSet.Tables(0).Rows(252).Item(3) = CUShort(frmEngine.udStartAttempts.Value * Parameter_array_SGC110_R3(252, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(253).Item(3) = CUShort(frmEngine.chDisOil.CheckState)
            ' Oil pressure and speed disconnect settings in rows 253 to 260 mix 0/1 enable flags
            ' with scaled thresholds, each scaled by its own row's factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(254).Item(3) = CUShort(frmEngine.udDisOilTh.Value * Parameter_array_SGC110_R3(254, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(255).Item(3) = CUShort(frmEngine.chPresMonStartSwitch.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(256).Item(3) = CUShort(frmEngine.chPresMonStartSensor.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(257).Item(3) = CUShort(frmEngine.chDisOilSwitch.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(258).Item(3) = CUShort(frmEngine.udPresTranTime.Value * Parameter_array_SGC110_R3(258, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(259).Item(3) = CUShort(frmEngine.udDisFreq.Value * Parameter_array_SGC110_R3(259, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(260).Item(3) = CUShort(frmEngine.udDisSpeed.Value * Parameter_array_SGC110_R3(260, 5))
            ' The charge alternator voltage enable is read from a check box's CheckState, stored
            ' as 0 or 1.
            frmMain.FileSavingDataSet.Tables(0).Rows(261).Item(3) = CUShort(frmEngine.cbChrgAltVolten.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(262).Item(3) = CUShort(frmEngine.udChrgAltVoltThresh.Value * Parameter_array_SGC110_R3(262, 5))
            ' Engine speed source is a list index; teeth count and the following frequency are
            ' scaled by rows 264 and 265.
            frmMain.FileSavingDataSet.Tables(0).Rows(263).Item(3) = frmEngine.cbEngineSpeed.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(264).Item(3) = CUShort(frmEngine.udTeeth.Value * Parameter_array_SGC110_R3(264, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(265).Item(3) = CUShort(frmEngine.udWpointFreq.Value * Parameter_array_SGC110_R3(265, 5))

            '''''''''''''''''''''''''''''''''Underspeed and Overspeed code start here''''''''''''''''''''''''''''''''''''
            frmMain.FileSavingDataSet.Tables(0).Rows(266).Item(3) = CUShort(frmEngine.chUSShut.CheckState)
            ' Underspeed is an enable flag plus a scaled threshold and delay in rows 266 to 268.
            ' Overspeed in rows 269 to 271 has no enable row and stores two thresholds and one
            ' delay.
            frmMain.FileSavingDataSet.Tables(0).Rows(267).Item(3) = CUShort(frmEngine.udUSShutTh.Value * Parameter_array_SGC110_R3(267, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(268).Item(3) = CUShort(frmEngine.udUSShutDelay.Value * Parameter_array_SGC110_R3(268, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(269).Item(3) = CUShort(frmEngine.udOSShutTh.Value * Parameter_array_SGC110_R3(269, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(270).Item(3) = CUShort(frmEngine.udOSShutDelay.Value * Parameter_array_SGC110_R3(270, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(271).Item(3) = CUShort(frmEngine.udOvrSpdLmit2.Value * Parameter_array_SGC110_R3(271, 5))
            '''''''''''''''''''''''''''''''''Low and High Battery Voltage code start here''''''''''''''''''''''''''''''''''''
            frmMain.FileSavingDataSet.Tables(0).Rows(272).Item(3) = frmEngine.cbLowBatAction.SelectedIndex
            ' Battery voltage checks use an action index then a scaled threshold and delay, for
            ' low battery in rows 272 to 274 and high battery in rows 275 to 277.
            frmMain.FileSavingDataSet.Tables(0).Rows(273).Item(3) = CUShort(frmEngine.udLowBatTh.Value * Parameter_array_SGC110_R3(273, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(274).Item(3) = CUShort(frmEngine.udLowBatDelay.Value * Parameter_array_SGC110_R3(274, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(275).Item(3) = frmEngine.cbHighBatAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(276).Item(3) = CUShort(frmEngine.udHighBatTh.Value * Parameter_array_SGC110_R3(276, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(277).Item(3) = CUShort(frmEngine.udHighBatDelay.Value * Parameter_array_SGC110_R3(277, 5))
            '''''''''''''''''''''''''''''''''Charge Alternator Voltage code start here''''''''''''''''''''''''''''''''''''''
            frmMain.FileSavingDataSet.Tables(0).Rows(278).Item(3) = frmEngine.cbCAAction.SelectedIndex
            ' Charge alternator failure uses the same action, threshold, delay layout in rows 278
            ' to 280.
            frmMain.FileSavingDataSet.Tables(0).Rows(279).Item(3) = CUShort(frmEngine.udCAFailTh.Value * Parameter_array_SGC110_R3(279, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(280).Item(3) = CUShort(frmEngine.udCADelay.Value * Parameter_array_SGC110_R3(280, 5))
            '''''''''''''''''''''''''''''''''Oil Pressure Code starts here'''''''''''''''''''''''''''''''''''''''''''''
            frmMain.FileSavingDataSet.Tables(0).Rows(281).Item(3) = CUShort(frmEngine.udPHTime.Value * Parameter_array_SGC110_R3(281, 5))
            ' The row 281 time is scaled, row 282 is a 0/1 enable, and row 283 is the scaled
            ' temperature that goes with it.
            frmMain.FileSavingDataSet.Tables(0).Rows(282).Item(3) = CUShort(frmEngine.chPHTempEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(283).Item(3) = CUShort(frmEngine.udPHTemp.Value * Parameter_array_SGC110_R3(283, 5))
            ''''''''''''''''''''''''''''''''Engine type code '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            frmMain.FileSavingDataSet.Tables(0).Rows(284).Item(3) = frmEngine.cbEngNewEngType.SelectedIndex
            ' Engine type is a list index, followed by a run of 0/1 flags in rows 285 to 290 taken
            ' from the check boxes.
            frmMain.FileSavingDataSet.Tables(0).Rows(285).Item(3) = CUShort(frmEngine.chEngNewLOP.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(286).Item(3) = CUShort(frmEngine.chEngNewCoolTemp.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(287).Item(3) = CUShort(frmEngine.chEngNewEngSpeed.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(288).Item(3) = CUShort(frmEngine.chEngNewRunHrs.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(289).Item(3) = CUShort(frmEngine.chEngNewBattVolt.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(290).Item(3) = CUShort(frmEngine.chEngNewSpeed.CheckState)
            ' The requested speed and the two addresses in rows 294 and 295 are scaled by their
            ' rows' factors, so an address multiplied by anything other than 1 changes the stored
            ' number.
            frmMain.FileSavingDataSet.Tables(0).Rows(291).Item(3) = CUShort(frmEngine.udEngNewEngReqSpeed.Value * Parameter_array_SGC110_R3(291, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(292).Item(3) = CUShort(frmEngine.chEngNewStartStop.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(293).Item(3) = CUShort(frmEngine.chEngNewPreheat.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(294).Item(3) = CUShort(frmEngine.udEngNewEngSGCAddress.Value * Parameter_array_SGC110_R3(294, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(295).Item(3) = CUShort(frmEngine.udEngNewEngECUAddress.Value * Parameter_array_SGC110_R3(295, 5))
            ' Communication failure is stored as action index, activation index and scaled delay
            ' in rows 296 to 298.
            frmMain.FileSavingDataSet.Tables(0).Rows(296).Item(3) = frmEngine.cbEngNewComFailAct.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(297).Item(3) = frmEngine.cbEngNewComFailActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(298).Item(3) = CUShort(frmEngine.udEngNewComFailActivDelay.Value * Parameter_array_SGC110_R3(298, 5))

            'Warning lamps code            
            frmMain.FileSavingDataSet.Tables(0).Rows(299).Item(3) = frmEngine.cbEngNewAmberAct.SelectedIndex
            ' Each of the four lamp groups uses three rows (action index, activation index, scaled
            ' delay): rows 299 to 301, 302 to 304, 305 to 307 and 308 to 310.
            frmMain.FileSavingDataSet.Tables(0).Rows(300).Item(3) = frmEngine.cbEngNewAmberActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(301).Item(3) = CUShort(frmEngine.udEngNewAmberDelay.Value * Parameter_array_SGC110_R3(301, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(302).Item(3) = frmEngine.cbEngNewRedAct.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(303).Item(3) = frmEngine.cbEngNewRedActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(304).Item(3) = CUShort(frmEngine.udEngNewRedDelay.Value * Parameter_array_SGC110_R3(304, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(305).Item(3) = frmEngine.cbEngNewMalfunAct.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(306).Item(3) = frmEngine.cbEngNewMalfunActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(307).Item(3) = CUShort(frmEngine.udEngNewMalfunDelay.Value * Parameter_array_SGC110_R3(307, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(308).Item(3) = frmEngine.cbEngNewProtectAct.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(309).Item(3) = frmEngine.cbEngNewProtectActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(310).Item(3) = CUShort(frmEngine.udEngNewProtectDelay.Value * Parameter_array_SGC110_R3(310, 5))

            'fuel level settings code starts here
            frmMain.FileSavingDataSet.Tables(0).Rows(311).Item(3) = CUShort(frmEngine.chEngLowLvlShut.CheckState)
            ' Level limits repeat the enable flag and scaled threshold pattern four times, across
            ' rows 311 to 318.
            frmMain.FileSavingDataSet.Tables(0).Rows(312).Item(3) = CUShort(frmEngine.udEngLowLvlShutThresh.Value * Parameter_array_SGC110_R3(312, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(313).Item(3) = CUShort(frmEngine.chEngLowLvlWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(314).Item(3) = CUShort(frmEngine.udEngLowLvlWarThresh.Value * Parameter_array_SGC110_R3(314, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(315).Item(3) = CUShort(frmEngine.chEngHighLvlShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(316).Item(3) = CUShort(frmEngine.udEngHighLvlShutThresh.Value * Parameter_array_SGC110_R3(316, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(317).Item(3) = CUShort(frmEngine.chEngHighLvlWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(318).Item(3) = CUShort(frmEngine.udEngHighLvlWarThresh.Value * Parameter_array_SGC110_R3(318, 5))

            ''''''''''''''''''''''''Maintainance Parameters''''''''''''''''''''''''''''''''''''''''''''''''''''''
            frmMain.FileSavingDataSet.Tables(0).Rows(319).Item(3) = frmMaintenance.cbMnanceAction.SelectedIndex
            ' Maintenance hours are scaled by row 320's factor, after the action index in row 319.
            frmMain.FileSavingDataSet.Tables(0).Rows(320).Item(3) = CUShort(frmMaintenance.udMnanceHrsValue.Value * Parameter_array_SGC110_R3(320, 5))
            ' The due date is split into day, month and year in rows 321 to 323, each multiplied
            ' by its own factor. The year must stay within 65535 after scaling, or the conversion
            ' throws.
            frmMain.FileSavingDataSet.Tables(0).Rows(321).Item(3) = CUShort(frmMaintenance.dpMnanceSerDueDate.Value.Day * Parameter_array_SGC110_R3(321, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(322).Item(3) = CUShort(frmMaintenance.dpMnanceSerDueDate.Value.Month * Parameter_array_SGC110_R3(322, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(323).Item(3) = CUShort(frmMaintenance.dpMnanceSerDueDate.Value.Year * Parameter_array_SGC110_R3(323, 5))

            '''''''''''''''''''''''''''Governor Settings only Code'''''''''''''''''''''''''''''''''''''''''''''''''''
            frmMain.FileSavingDataSet.Tables(0).Rows(324).Item(3) = frmGovernor.cbGovActApp.SelectedIndex
            ' Governor settings mix list indexes (rows 324, 326 and 333) with scaled values, each
            ' using the factor of the row it writes.
            frmMain.FileSavingDataSet.Tables(0).Rows(325).Item(3) = CUShort(frmGovernor.udActSpeed1.Value * Parameter_array_SGC110_R3(325, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(326).Item(3) = frmGovernor.cbActDir1.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(327).Item(3) = CUShort(frmGovernor.udCrankBoost1.Value * Parameter_array_SGC110_R3(327, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(328).Item(3) = CUShort(frmGovernor.udInitLowSpdDelay.Value * Parameter_array_SGC110_R3(328, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(329).Item(3) = CUShort(frmGovernor.udInitLowSpd.Value * Parameter_array_SGC110_R3(329, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(330).Item(3) = CUShort(frmGovernor.udPidTrigSpd.Value * Parameter_array_SGC110_R3(330, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(331).Item(3) = CUShort(frmGovernor.udRampUpTime.Value * Parameter_array_SGC110_R3(331, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(332).Item(3) = CUShort(frmGovernor.udPIDOnTime.Value * Parameter_array_SGC110_R3(332, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(333).Item(3) = frmGovernor.cbSetSpeedSel1.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(334).Item(3) = CUShort(frmGovernor.udDroop1.Value * Parameter_array_SGC110_R3(334, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(335).Item(3) = CUShort(frmGovernor.udGenSetSpeed.Value * Parameter_array_SGC110_R3(335, 5))
            ' Gains are converted to UShort after scaling, so the fractions survive only through
            ' the factor. A gain of 0.35 with a factor of 100 stores 35, but with a factor of 1 it
            ' stores 0.
            frmMain.FileSavingDataSet.Tables(0).Rows(336).Item(3) = CUShort(frmGovernor.udGenPIDKp.Value * Parameter_array_SGC110_R3(336, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(337).Item(3) = CUShort(frmGovernor.udGenPIDKi.Value * Parameter_array_SGC110_R3(337, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(338).Item(3) = CUShort(frmGovernor.udGenPIDKd.Value * Parameter_array_SGC110_R3(338, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(339).Item(3) = CUShort(frmGovernor.udGenDither.Value * Parameter_array_SGC110_R3(339, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(340).Item(3) = CUShort(frmGovernor.udGenGSTrigger.Value * Parameter_array_SGC110_R3(340, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(341).Item(3) = CUShort(frmGovernor.udGenLoadFact.Value * Parameter_array_SGC110_R3(341, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(342).Item(3) = CUShort(frmGovernor.udGenUnloadFact.Value * Parameter_array_SGC110_R3(342, 5))
            ' This is the last scaled numeric row before the label rows, which start at 345.
            frmMain.FileSavingDataSet.Tables(0).Rows(343).Item(3) = CUShort(frmGovernor.udRunSteps.Value * Parameter_array_SGC110_R3(343, 5))


            '''''''''''''''''''''''''''''''''''aux input labels code starts here''''''''''''''''''''
            For i_genCodeB1 = 0 To 9
                ' Every run resets all ten label buffers to 32 spaces, so text from an earlier run
                ' cannot remain in a buffer.
                Aux_Inputs_Strings32(i_genCodeB1) = "                                "
            Next
            'configurable binary input A label
            tempInt = Math.Round(Aux_Inputs_Strings32(0).ToString.Length / 2)
            tempInt = 16 - tempInt
            ' The buffer loses as many leading spaces as the name has characters, so the name fits
            ' without growing the string. A name longer than 32 characters makes Remove throw
            ' ArgumentOutOfRangeException, and the function returns False.
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Remove(tempInt, DigitalInputs.tbDIAName.Text.Length)
            ' A four-letter name such as "FUEL" produces "FUEL" followed by 28 spaces, a fixed
            ' 32-character value with the name at the start.
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Insert(tempInt, DigitalInputs.tbDIAName.Text)

            'configurable binary input B label
            tempInt = Math.Round(Aux_Inputs_Strings32(1).ToString.Length / 2)
            tempInt = 16 - tempInt
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Remove(tempInt, DigitalInputs.tbDIBName.Text.Length)
            ' Each label repeats the same remove-then-insert padding, so each stored label stays
            ' 32 characters for any name of up to 32 characters.
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Insert(tempInt, DigitalInputs.tbDIBName.Text)

            'configurable binary input C label
            tempInt = Math.Round(Aux_Inputs_Strings32(2).ToString.Length / 2)
            tempInt = 16 - tempInt
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Remove(tempInt, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Insert(tempInt, DigitalInputs.tbDICName.Text)

            'configurable binary input D label
            tempInt = Math.Round(Aux_Inputs_Strings32(3).ToString.Length / 2)
            tempInt = 16 - tempInt
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Remove(tempInt, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Insert(tempInt, DigitalInputs.tbDIDName.Text)

            'configurable binary input E label
            tempInt = Math.Round(Aux_Inputs_Strings32(4).ToString.Length / 2)
            tempInt = 16 - tempInt
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Remove(tempInt, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Insert(tempInt, DigitalInputs.tbDIEName.Text)

            'configurable binary input F label
            tempInt = Math.Round(Aux_Inputs_Strings32(5).ToString.Length / 2)
            tempInt = 16 - tempInt
            ' Buffer 5 takes its text from tbDIFName on the sensor calibration screen.
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Remove(tempInt, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Insert(tempInt, InputSensorCalib.tbDIFName.Text)

            'configurable binary input H label
            tempInt = Math.Round(Aux_Inputs_Strings32(6).ToString.Length / 2)
            tempInt = 16 - tempInt
            ' Buffer 6 takes its text from tbEngTempDIName, not from a control named after the
            ' letter in the comment above.
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Remove(tempInt, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Insert(tempInt, InputSensorCalib.tbEngTempDIName.Text)

            'configurable binary input K label
            tempInt = Math.Round(Aux_Inputs_Strings32(7).ToString.Length / 2)
            tempInt = 16 - tempInt
            ' Buffer 7 takes its text from tbDIHName.
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Remove(tempInt, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Insert(tempInt, InputSensorCalib.tbDIHName.Text)

            'S4 sensor digital input name
            tempInt = Math.Round(Aux_Inputs_Strings32(8).ToString.Length / 2)
            tempInt = 16 - tempInt
            ' The S4 input name is padded into buffer 8, the same way as the other labels.
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Remove(tempInt, InputSensorCalib.tbS4DigitalInputName.Text.Length)
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Insert(tempInt, InputSensorCalib.tbS4DigitalInputName.Text)

            'Profile label
            tempInt = Math.Round(Aux_Inputs_Strings32(9).ToString.Length / 2)
            tempInt = 16 - tempInt
            ' The profile id is padded into buffer 9, so it is also limited to 32 characters.
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Remove(tempInt, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Insert(tempInt, frmModule.tbProfileId.Text)


            ' The ten padded strings go to rows 345 to 354 in array order. The nine input labels
            ' come first and the profile id last.
            frmMain.FileSavingDataSet.Tables(0).Rows(345).Item(3) = Aux_Inputs_Strings32(0)
            frmMain.FileSavingDataSet.Tables(0).Rows(346).Item(3) = Aux_Inputs_Strings32(1)
            frmMain.FileSavingDataSet.Tables(0).Rows(347).Item(3) = Aux_Inputs_Strings32(2)
            frmMain.FileSavingDataSet.Tables(0).Rows(348).Item(3) = Aux_Inputs_Strings32(3)
            frmMain.FileSavingDataSet.Tables(0).Rows(349).Item(3) = Aux_Inputs_Strings32(4)
            frmMain.FileSavingDataSet.Tables(0).Rows(350).Item(3) = Aux_Inputs_Strings32(5)
            frmMain.FileSavingDataSet.Tables(0).Rows(351).Item(3) = Aux_Inputs_Strings32(6)
            frmMain.FileSavingDataSet.Tables(0).Rows(352).Item(3) = Aux_Inputs_Strings32(7)
            frmMain.FileSavingDataSet.Tables(0).Rows(353).Item(3) = Aux_Inputs_Strings32(8)
            frmMain.FileSavingDataSet.Tables(0).Rows(354).Item(3) = Aux_Inputs_Strings32(9)


            ' True is returned only after every row above has been written without an exception.
            Return True
        Catch ex As Exception
            ' Any exception from a conversion, a parse, an empty selection or a row index ends
            ' here with False. No message is shown, and rows written before the exception keep
            ' their new values.
            Return False
        End Try
    End Function

#End Region

End Module
