' Copies the settings shown on the configuration forms into column 3 of the rows of the first
' table in frmMain.FileSavingDataSet, one fixed row index per setting, and reports True on success
' or False on any exception. Check boxes are stored as their CheckState number and most combo
' boxes as their SelectedIndex. Numeric fields are stored as the control value multiplied by the
' factor in column 5 of Parameter_array_GC1X_R1 for that row, then converted to UInt16 or Int16.
' Schedule times are packed as hours times 100 plus minutes, sensor calibration curves are written
' as interleaved x and y rows, and ten names are padded into blank strings in Aux_Inputs_Strings
' and stored last. The table must already hold rows up to index 340 and the forms must be filled
' before the call, because rows are written in place and a failure part way leaves the earlier
' rows already changed.
Partial Module M_GC1X_R1

    ''' <summary>
    ''' The Boolean result is the only failure signal the caller gets. It receives no exception
    ''' object, so it cannot tell a parse error in a calibration box from a missing row or from a
    ''' value that does not fit in 16 bits.
    ''' </summary>
    Public Function FinaliseXmlConfig_GC1X_R1() As Boolean
        ' Each conversion below can throw. Convert.ToUInt16 raises OverflowException for a rounded
        ' value below 0 or above 65535, and Convert.ToInt16 does the same outside -32768 to 32767.
        ' Integer.Parse and Double.Parse raise FormatException on empty or non-numeric text, and
        ' SelectedItem.ToString fails when a combo box has nothing selected. All of these end in
        ' the Catch at the bottom.
        Try
            ' Byte_cntr is only the counter of the loop that blanks Aux_Inputs_Strings, and i
            ' drives the ten-step calibration loops.
            Dim Byte_cntr As UInt16
            Dim i As Integer

            ' ************************************************************************************************

            Dim SchedStartTime1 As Integer
            Dim SchedDuration1 As Integer
            Dim SchedStartTime2 As Integer
            Dim SchedDuration2 As Integer

            ' The four schedule values are zeroed here, but each is assigned from its form
            ' controls before it is read, so these starting values never reach the table.
            SchedDuration1 = 0

            SchedStartTime1 = 0


            SchedDuration2 = 0

            SchedStartTime2 = 0

            ' The table is renamed after the product's file name before any row is written. When a
            ' DataSet is written out as XML, this table name becomes the element name of each of
            ' its rows.
            frmMain.FileSavingDataSet.Tables(0).TableName = frmMain.ProductProperties.FileName
            ' General Configuration
            frmMain.FileSavingDataSet.Tables(0).Rows(0).Item(3) = frmModule.cbPowerOnMode.SelectedIndex
            ' Convert.ToUInt16 on a CheckState gives 0 for Unchecked, 1 for Checked and 2 for
            ' Indeterminate, so a three-state box can store 2.
            frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3) = Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3) = Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(3).Item(3) = Convert.ToUInt16(frmModule.chHistogramEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3) = Convert.ToUInt16(frmModule.chAutoClearWarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3) = frmModule.cbLanguage.SelectedIndex
            ' Contrast is converted with Convert.ToInt16, so a negative up-down value is stored
            ' here instead of overflowing. Converting a Decimal rounds to the nearest integer, and
            ' halves go to the even neighbour, so 2.5 becomes 2 and 3.5 becomes 4.
            frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3) = Convert.ToInt16(frmModule.udContrast.Value)
            frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3) = Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)
            ' Communication
            frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3) = frmModule.cbCommMode.SelectedIndex
            ' Val reads the leading number of the slave address text, so "12abc" gives 12 and text
            ' that does not start with a digit gives 0. Unlike the Parse calls further down, this
            ' line does not throw on bad text.
            frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3) = Val(frmModule.udMBSlave.Text)
            frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings1X).Item(3) = frmModule.cbMBBaudrate.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3) = frmModule.cbParityBit.SelectedIndex
            'Shced start 1
            frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3) = Convert.ToUInt16(frmModule.cbSchedEnable1.CheckState)
            ' The occurrence index written here is read straight back on the next line to decide
            ' what row 14 means.
            frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3) = frmModule.cbShedOccur1.SelectedIndex
            ' When the stored occurrence index equals 1, row 14 holds the weekday combo index. For
            ' any other index, including -1 when nothing is chosen, row 14 holds the day-of-month
            ' number. The test compares the Object just placed in the cell with the integer 1.
            If (frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3) = 1) Then
                frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3) = frmModule.cbSchedulerWeekDay1.SelectedIndex
            Else
                frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3) = Convert.ToUInt16(frmModule.udSchedulerMonthDay1.Value)
            End If
            ' The start time is packed as hours times 100 plus minutes, so 14:30 becomes 1430 and
            ' 00:05 becomes 5. The largest possible value is 2359, which keeps the UInt16
            ' conversion two lines below in range.
            SchedStartTime1 = (frmModule.dtpSchedulerStartTime1.Value.Hour * 100) + frmModule.dtpSchedulerStartTime1.Value.Minute
            ' The duration uses the same packing from the hour and minute up-down controls, so 2
            ' hours 15 minutes becomes 215. The Decimal result is converted to Integer on
            ' assignment.
            SchedDuration1 = ((frmModule.udSchedDurationHrs1.Value * 100) + frmModule.udSchedDurationMins1.Value)
            frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3) = Convert.ToUInt16(SchedStartTime1)
            frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3) = Convert.ToUInt16(SchedDuration1)
            ' The load enable flag closes the first schedule's six-row block, rows 12 to 17.
            frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3) = Convert.ToUInt16(frmModule.chSchdLoadEn1.CheckState)
            'Shced start 2
            frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3) = Convert.ToUInt16(frmModule.cbSchedEnable2.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3) = frmModule.cbShedOccur2.SelectedIndex
            If (frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3) = 1) Then
                frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3) = frmModule.cbSchedulerWeekDay2.SelectedIndex
            Else
                frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3) = Convert.ToUInt16(frmModule.udSchedulerMonthDay2.Value)
            End If

            ' The packing matches the first schedule, so a start of 06:45 is stored as 645.
            SchedStartTime2 = (frmModule.dtpSchedulerStartTime2.Value.Hour * 100) + frmModule.dtpSchedulerStartTime2.Value.Minute
            SchedDuration2 = ((frmModule.udSchedDurationHrs2.Value * 100) + frmModule.udSchedDurationMins2.Value)

            frmMain.FileSavingDataSet.Tables(0).Rows(21).Item(3) = Convert.ToUInt16(SchedStartTime2)
            frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3) = Convert.ToUInt16(SchedDuration2)
            frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3) = Convert.ToUInt16(frmModule.chSchdLoadEn2.CheckState)
            ' Cyclic Mode
            frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3) = Convert.ToUInt16(frmModule.cbCyclicDGMode.CheckState)
            ' A scaled field stores the displayed value times the factor at the same row index in
            ' Parameter_array_GC1X_R1. With a factor of 10, for example, 2.5 would be stored as
            ' 25. Int16 here lets a negative product through, whereas the UInt16 lines would throw
            ' on it.
            frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3) = Convert.ToInt16(frmModule.udCyclicDGModeOff.Value * Parameter_array_GC1X_R1(25, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3) = Convert.ToInt16(frmModule.udCyclicDGModeOn.Value * Parameter_array_GC1X_R1(26, 5))
            ' Digital inputs
            frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3) = GetIntegerFromString((DigitalInputs.cbDIASource.SelectedItem.ToString), 14)
            ' Polarity, action and activation are stored as list positions, so these combo box
            ' items must stay in the order the saved values depend on.
            frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3) = DigitalInputs.cbDIAPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3) = DigitalInputs.cbDIAAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3) = DigitalInputs.cbDIAActiv.SelectedIndex
            ' Each delay is scaled by its own row's factor. A product that rounds above 65535 or
            ' below 0 overflows and aborts the save.
            frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * Parameter_array_GC1X_R1(31, 5))
            ' Inputs B to E repeat input A's five-row block, each starting five rows later: A at
            ' 27, B at 32, C at 37, D at 42 and E at 47.
            frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3) = GetIntegerFromString((DigitalInputs.cbDIBSource.SelectedItem.ToString), 14)
            frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3) = DigitalInputs.cbDIBPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3) = DigitalInputs.cbDIBAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3) = DigitalInputs.cbDIBActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * Parameter_array_GC1X_R1(36, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3) = GetIntegerFromString((DigitalInputs.cbDICSource.SelectedItem.ToString), 14)
            frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3) = DigitalInputs.cbDICPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3) = DigitalInputs.cbDICAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3) = DigitalInputs.cbDICActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * Parameter_array_GC1X_R1(41, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(42).Item(3) = GetIntegerFromString((DigitalInputs.cbDIDSource.SelectedItem.ToString), 14)
            frmMain.FileSavingDataSet.Tables(0).Rows(43).Item(3) = DigitalInputs.cbDIDPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(44).Item(3) = DigitalInputs.cbDIDAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(45).Item(3) = DigitalInputs.cbDIDActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(46).Item(3) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * Parameter_array_GC1X_R1(46, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(47).Item(3) = GetIntegerFromString((DigitalInputs.cbDIESource.SelectedItem.ToString), 14)
            frmMain.FileSavingDataSet.Tables(0).Rows(48).Item(3) = DigitalInputs.cbDIEPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(49).Item(3) = DigitalInputs.cbDIEAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(50).Item(3) = DigitalInputs.cbDIEActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(51).Item(3) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * Parameter_array_GC1X_R1(51, 5))
            'Engine Temperature & HW11  .
            frmMain.FileSavingDataSet.Tables(0).Rows(53).Item(3) = GetIntegerFromString((InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString), 14)
            frmMain.FileSavingDataSet.Tables(0).Rows(54).Item(3) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(55).Item(3) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(56).Item(3) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(57).Item(3) = Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_GC1X_R1(57, 5))

            ' Digital input H
            frmMain.FileSavingDataSet.Tables(0).Rows(84).Item(3) = GetIntegerFromString((InputSensorCalib.cbDIHSource.SelectedItem.ToString), 14)
            frmMain.FileSavingDataSet.Tables(0).Rows(85).Item(3) = InputSensorCalib.cbDIHPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(86).Item(3) = InputSensorCalib.cbDIHAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(87).Item(3) = InputSensorCalib.cbDIHActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(88).Item(3) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * Parameter_array_GC1X_R1(88, 5))

            ' LOP Resistive
            frmMain.FileSavingDataSet.Tables(0).Rows(119).Item(3) = GetIntegerFromString((InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString), 14)
            frmMain.FileSavingDataSet.Tables(0).Rows(120).Item(3) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(121).Item(3) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(122).Item(3) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(123).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_GC1X_R1(123, 5))

            ' Analog Inputs
            frmMain.FileSavingDataSet.Tables(0).Rows(52).Item(3) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(83).Item(3) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(118).Item(3) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex
            ' Engine Temperature ******************
            frmMain.FileSavingDataSet.Tables(0).Rows(58).Item(3) = Convert.ToUInt16(InputSensorCalib.chEngineTempShutdownEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(59).Item(3) = Convert.ToUInt16(InputSensorCalib.udEngineTempShutdownThreshold.Value * Parameter_array_GC1X_R1(59, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(60).Item(3) = Convert.ToUInt16(InputSensorCalib.chEngineTempWarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(61).Item(3) = Convert.ToUInt16(InputSensorCalib.udEngineTempWarningThreshold.Value * Parameter_array_GC1X_R1(61, 5))
            ' "Action if Temp . Ckt fault"
            frmMain.FileSavingDataSet.Tables(0).Rows(62).Item(3) = InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex

            ' FLS   ****************************************************************
            frmMain.FileSavingDataSet.Tables(0).Rows(89).Item(3) = Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState)
            ' The fuel shutdown and warning thresholds and the fuel capacity use the same
            ' scale-and-convert rule. A capacity whose scaled value passes 65535 makes the whole
            ' save fail.
            frmMain.FileSavingDataSet.Tables(0).Rows(90).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_GC1X_R1(90, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(91).Item(3) = Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(92).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_GC1X_R1(92, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(93).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * Parameter_array_GC1X_R1(93, 5))

            ' Rows 94 to 97 hold the theft alarm flag, its scaled threshold, and two list
            ' positions for the fuel action and the level reference.
            frmMain.FileSavingDataSet.Tables(0).Rows(94).Item(3) = Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(95).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_GC1X_R1(95, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(96).Item(3) = InputSensorCalib.cbFuelAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(97).Item(3) = InputSensorCalib.cbFlsReference.SelectedIndex

            ' LOP Resistive ****************************************************************
            frmMain.FileSavingDataSet.Tables(0).Rows(124).Item(3) = Convert.ToUInt16(InputSensorCalib.chLOPShutDownEnable.CheckState)
            ' LOP shutdown and warning repeat the engine temperature pattern at rows 124 to 127,
            ' with the circuit fault action index at row 128.
            frmMain.FileSavingDataSet.Tables(0).Rows(125).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPShutDownThreshold.Value * Parameter_array_GC1X_R1(125, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(126).Item(3) = Convert.ToUInt16(InputSensorCalib.chLOPLevelWarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(127).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPWarningThreshold.Value * Parameter_array_GC1X_R1(127, 5))
            ' "Action if LOP Res . Ckt fault"
            frmMain.FileSavingDataSet.Tables(0).Rows(128).Item(3) = InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex

            ' S4 sensor
            frmMain.FileSavingDataSet.Tables(0).Rows(149).Item(3) = InputSensorCalib.cbS4SensorSelection.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(150).Item(3) = GetIntegerFromString((InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString), 14)
            frmMain.FileSavingDataSet.Tables(0).Rows(151).Item(3) = InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(152).Item(3) = InputSensorCalib.cbS4DigitalInputAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(153).Item(3) = InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(154).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4DigitalInputDelay.Value * Parameter_array_GC1X_R1(154, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(155).Item(3) = Convert.ToUInt16(InputSensorCalib.chS4ShutdownEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(156).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4ShutdownThreshold.Value * Parameter_array_GC1X_R1(125, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(157).Item(3) = Convert.ToUInt16(InputSensorCalib.chS4WarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(158).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4WarningThreshold.Value * Parameter_array_GC1X_R1(127, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(159).Item(3) = InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex

            ' The S4 curve is chosen by comparing the selected item with exact label text, so
            ' renaming either item sends the save into the Else branch. In every branch ten points
            ' fill rows 160 to 179, with x at the even row 160 + 2i and y at the odd row after it.
            ' For example, point i = 3 lands in rows 166 and 167.
            If (InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor (4-20 mA LOP)") Then
                ' For the current-loop sensor, every x uses the factor of row 160 and every y uses
                ' the factor of row 161. Both are stored as Int16, so negative calibration values
                ' are kept.
                For i = 0 To 9
                    frmMain.FileSavingDataSet.Tables(0).Rows(160 + (i * 2)).Item(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4x(i).Text) * Parameter_array_GC1X_R1(160, 5))
                    frmMain.FileSavingDataSet.Tables(0).Rows(161 + (i * 2)).Item(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4y(i).Text) * Parameter_array_GC1X_R1(161, 5))
                Next
            ElseIf (InputSensorCalib.cbS4SensorSelection.SelectedItem = "LOP (0-5V) Sensor") Then
                For i = 0 To 9
                    ' For the voltage sensor, x is multiplied by a fixed 10 instead of a table
                    ' factor, so 2.5 in the text box becomes 25. It is converted to UInt16, so a
                    ' negative x makes the save fail.
                    frmMain.FileSavingDataSet.Tables(0).Rows(160 + (i * 2)).Item(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbS4x(i).Text) * 10)
                    ' y keeps the row 161 factor and the Int16 range, as in the current-loop
                    ' branch.
                    frmMain.FileSavingDataSet.Tables(0).Rows(161 + (i * 2)).Item(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4y(i).Text) * Parameter_array_GC1X_R1(161, 5))
                Next
            Else
                ' When neither sensor label is selected, all ten points are set to x = 40 and y =
                ' 100 and the S4 text boxes are ignored.
                For i = 0 To 9
                    frmMain.FileSavingDataSet.Tables(0).Rows(160 + (i * 2)).Item(3) = 40
                    frmMain.FileSavingDataSet.Tables(0).Rows(161 + (i * 2)).Item(3) = 100
                Next
            End If
            '*********************************************************************************
            '***********************************************************************************
            'Calibration LOP TABLE
            For i = 0 To 9
                ' x goes through Integer.Parse, so a decimal point or an empty box throws and the
                ' save returns False. y goes through Double.Parse, which follows the current
                ' culture's decimal separator, and is multiplied by the factor of the curve's
                ' first y row for all ten points.
                frmMain.FileSavingDataSet.Tables(0).Rows(129 + (i * 2)).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(i).Text))   'LOP X 
                frmMain.FileSavingDataSet.Tables(0).Rows(130 + (i * 2)).Item(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(i).Text) * Parameter_array_GC1X_R1(130, 5))    'LOP y                     
                ' Calibration Engine Temp
                frmMain.FileSavingDataSet.Tables(0).Rows(63 + (i * 2)).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(i).Text))   'ET X 
                ' Engine temperature y is the only curve y here stored as Int16. A negative
                ' temperature is therefore kept, where a negative LOP or fuel y would overflow
                ' UInt16.
                frmMain.FileSavingDataSet.Tables(0).Rows(64 + (i * 2)).Item(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbETy(i).Text) * Parameter_array_GC1X_R1(64, 5))    'ET y
                ' Calibration FLS
                frmMain.FileSavingDataSet.Tables(0).Rows(98 + (i * 2)).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(i).Text))   'FLS X 
                frmMain.FileSavingDataSet.Tables(0).Rows(99 + (i * 2)).Item(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(i).Text) * Parameter_array_GC1X_R1(99, 5))    'FLS y
            Next

            ' Digital output
            frmMain.FileSavingDataSet.Tables(0).Rows(180).Item(3) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 101)
            frmMain.FileSavingDataSet.Tables(0).Rows(181).Item(3) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(182).Item(3) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 101)
            frmMain.FileSavingDataSet.Tables(0).Rows(183).Item(3) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(184).Item(3) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 101)
            frmMain.FileSavingDataSet.Tables(0).Rows(185).Item(3) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(186).Item(3) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 101)
            frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(188).Item(3) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 101)
            frmMain.FileSavingDataSet.Tables(0).Rows(189).Item(3) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(190).Item(3) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 101)
            frmMain.FileSavingDataSet.Tables(0).Rows(191).Item(3) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)

            ' Timers
            frmMain.FileSavingDataSet.Tables(0).Rows(192).Item(3) = Convert.ToUInt16(frmTimers.udCrankTime.Value * Parameter_array_GC1X_R1(192, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(193).Item(3) = Convert.ToUInt16(frmTimers.udCrankRest.Value * Parameter_array_GC1X_R1(193, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(194).Item(3) = Convert.ToUInt16(frmTimers.udManStartDelay.Value * Parameter_array_GC1X_R1(194, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(195).Item(3) = Convert.ToUInt16(frmTimers.udAutoStartDelay.Value * Parameter_array_GC1X_R1(195, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(196).Item(3) = Convert.ToUInt16(frmTimers.udMonOn.Value * Parameter_array_GC1X_R1(196, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(197).Item(3) = Convert.ToUInt16(frmTimers.udMainsTrans.Value * Parameter_array_GC1X_R1(197, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(198).Item(3) = Convert.ToUInt16(frmTimers.udGenTrans.Value * Parameter_array_GC1X_R1(198, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(199).Item(3) = Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * Parameter_array_GC1X_R1(199, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(200).Item(3) = Convert.ToUInt16(frmTimers.udReturnDelay.Value * Parameter_array_GC1X_R1(200, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(201).Item(3) = Convert.ToUInt16(frmTimers.udCoolTime.Value * Parameter_array_GC1X_R1(201, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(202).Item(3) = Convert.ToUInt16(frmTimers.udFailStop.Value * Parameter_array_GC1X_R1(202, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(203).Item(3) = Convert.ToUInt16(frmTimers.udStopSol.Value * Parameter_array_GC1X_R1(203, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(204).Item(3) = Convert.ToUInt16(frmTimers.udTransTime.Value * Parameter_array_GC1X_R1(204, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(205).Item(3) = Convert.ToUInt16(frmTimers.udPowerSave.Value * Parameter_array_GC1X_R1(205, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(206).Item(3) = Convert.ToUInt16(frmTimers.udPageDisplay.Value * Parameter_array_GC1X_R1(206, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(207).Item(3) = Convert.ToUInt16(frmTimers.udDeepSleep.Value * Parameter_array_GC1X_R1(207, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(208).Item(3) = Convert.ToUInt16(frmTimers.udAudAlarm.Value * Parameter_array_GC1X_R1(208, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(209).Item(3) = Convert.ToUInt16(frmTimers.udTestMode.Value * Parameter_array_GC1X_R1(209, 5))
            ' Generator Protections
            If (frmGenerator.rbAltFitYes.Checked = True) And (frmGenerator.rbAltFitNo.Checked = False) Then
                frmMain.FileSavingDataSet.Tables(0).Rows(210).Item(3) = 1
            ElseIf (frmGenerator.rbAltFitNo.Checked = True) And (frmGenerator.rbAltFitYes.Checked = False) Then
                frmMain.FileSavingDataSet.Tables(0).Rows(210).Item(3) = 0
            End If
            ' The pole count and the AC system are stored as list positions, not as the numbers
            ' shown to the user.
            frmMain.FileSavingDataSet.Tables(0).Rows(211).Item(3) = frmGenerator.cbPoles.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(212).Item(3) = frmGenerator.cbACSys.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(213).Item(3) = Convert.ToUInt16(frmGenerator.udLoadVolt.Value * Parameter_array_GC1X_R1(213, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(214).Item(3) = Convert.ToUInt16(frmGenerator.udLoadFreq.Value * Parameter_array_GC1X_R1(214, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(215).Item(3) = Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(216).Item(3) = frmGenerator.cbDGPhaseRotAct.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(217).Item(3) = Convert.ToUInt16(frmGenerator.cbLMAutoLoadTfr.CheckState)

            ' From here the generator limits come in pairs of an enable flag and a scaled
            ' threshold: under and over voltage at rows 218 to 225, and under and over frequency
            ' at rows 226 to 233.
            frmMain.FileSavingDataSet.Tables(0).Rows(218).Item(3) = Convert.ToUInt16(frmGenerator.chUVShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(219).Item(3) = Convert.ToUInt16(frmGenerator.udUVShutTh.Value * Parameter_array_GC1X_R1(219, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(220).Item(3) = Convert.ToUInt16(frmGenerator.chUVWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(221).Item(3) = Convert.ToUInt16(frmGenerator.udUVWarTh.Value * Parameter_array_GC1X_R1(221, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(222).Item(3) = Convert.ToUInt16(frmGenerator.chOVShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(223).Item(3) = Convert.ToUInt16(frmGenerator.udOVShutTh.Value * Parameter_array_GC1X_R1(223, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(224).Item(3) = Convert.ToUInt16(frmGenerator.chOVWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(225).Item(3) = Convert.ToUInt16(frmGenerator.udOVWarTh.Value * Parameter_array_GC1X_R1(225, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(226).Item(3) = Convert.ToUInt16(frmGenerator.chUFShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(227).Item(3) = Convert.ToUInt16(frmGenerator.udUFShutTh.Value * Parameter_array_GC1X_R1(227, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(228).Item(3) = Convert.ToUInt16(frmGenerator.chUFWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(229).Item(3) = Convert.ToUInt16(frmGenerator.udUFWarTh.Value * Parameter_array_GC1X_R1(229, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(230).Item(3) = Convert.ToUInt16(frmGenerator.chOFShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(231).Item(3) = Convert.ToUInt16(frmGenerator.udOFShutTh.Value * Parameter_array_GC1X_R1(231, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(232).Item(3) = Convert.ToUInt16(frmGenerator.chOFWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(233).Item(3) = Convert.ToUInt16(frmGenerator.udOFWarTh.Value * Parameter_array_GC1X_R1(233, 5))

            ' The current transformer primary, over-current threshold, delay and calibration
            ' factor are each scaled by their own row's factor. The over-current action and the CT
            ' location are list positions.
            frmMain.FileSavingDataSet.Tables(0).Rows(234).Item(3) = Convert.ToUInt16(frmGenerator.udCTPri.Value * Parameter_array_GC1X_R1(234, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(235).Item(3) = frmGenerator.cbOCAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(236).Item(3) = Convert.ToUInt16(frmGenerator.udOCTh.Value * Parameter_array_GC1X_R1(236, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(237).Item(3) = Convert.ToUInt16(frmGenerator.udOCDelay.Value * Parameter_array_GC1X_R1(237, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(238).Item(3) = Convert.ToUInt16(frmGenerator.udCTCalibFac.Value * Parameter_array_GC1X_R1(238, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(239).Item(3) = frmGenerator.cbCTLocation.SelectedIndex

            ' Overload takes four rows: the generator rating, the action index, the scaled
            ' threshold and the scaled delay. Load unbalance at rows 244 to 246 repeats the
            ' action, threshold and delay pattern.
            frmMain.FileSavingDataSet.Tables(0).Rows(240).Item(3) = Convert.ToUInt16(frmGenerator.udGenRate.Value * Parameter_array_GC1X_R1(240, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(241).Item(3) = frmGenerator.cbOLAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(242).Item(3) = Convert.ToUInt16(frmGenerator.udLoadMonTh.Value * Parameter_array_GC1X_R1(242, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(243).Item(3) = Convert.ToUInt16(frmGenerator.udOLDelay.Value * Parameter_array_GC1X_R1(243, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(244).Item(3) = frmGenerator.cbLoadUnbalAction1.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(245).Item(3) = Convert.ToUInt16(frmGenerator.udLoadUnbalTh1.Value * Parameter_array_GC1X_R1(245, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(246).Item(3) = Convert.ToUInt16(frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_GC1X_R1(246, 5))

            ' The external overload trip stores its enable flag and then a threshold scaled by row
            ' 248's factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(247).Item(3) = Convert.ToUInt16(frmGenerator.chExtOLTripEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(248).Item(3) = Convert.ToUInt16(frmGenerator.udExtOLTripThresh.Value * Parameter_array_GC1X_R1(248, 5))

            'Mains
            frmMain.FileSavingDataSet.Tables(0).Rows(249).Item(3) = Convert.ToUInt16(frmMains.chMainsMonEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(250).Item(3) = frmMains.cbMainsSys11.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(251).Item(3) = Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(252).Item(3) = frmMains.cbMainsPhaseRotAct.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(253).Item(3) = Convert.ToUInt16(frmMains.chMainsPartialHealthyDetect.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(254).Item(3) = Convert.ToUInt16(frmMains.chUVEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(255).Item(3) = Convert.ToUInt16(frmMains.udUVTrip.Value * Parameter_array_GC1X_R1(256, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(256).Item(3) = Convert.ToUInt16(frmMains.udUVReturn.Value * Parameter_array_GC1X_R1(255, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(257).Item(3) = Convert.ToUInt16(frmMains.chOVEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(258).Item(3) = Convert.ToUInt16(frmMains.udOVTrip.Value * Parameter_array_GC1X_R1(259, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(259).Item(3) = Convert.ToUInt16(frmMains.udOVReturn.Value * Parameter_array_GC1X_R1(258, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(260).Item(3) = Convert.ToUInt16(frmMains.chUFEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(261).Item(3) = Convert.ToUInt16(frmMains.udUFTrip.Value * Parameter_array_GC1X_R1(262, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(262).Item(3) = Convert.ToUInt16(frmMains.udUFReturn.Value * Parameter_array_GC1X_R1(261, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(263).Item(3) = Convert.ToUInt16(frmMains.chOFEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(264).Item(3) = Convert.ToUInt16(frmMains.udOFTrip.Value * Parameter_array_GC1X_R1(265, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(265).Item(3) = Convert.ToUInt16(frmMains.udOFReturn.Value * Parameter_array_GC1X_R1(264, 5))

            ' Engine Protections
            frmMain.FileSavingDataSet.Tables(0).Rows(266).Item(3) = Convert.ToUInt16(frmEngine.udStartAttempts.Value * Parameter_array_GC1X_R1(266, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(267).Item(3) = Convert.ToUInt16(frmEngine.chDisOil.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(268).Item(3) = Convert.ToUInt16(frmEngine.udDisOilTh.Value * Parameter_array_GC1X_R1(268, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(269).Item(3) = Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(270).Item(3) = Convert.ToUInt16(frmEngine.chPresMonStartSensor.CheckState)

            frmMain.FileSavingDataSet.Tables(0).Rows(271).Item(3) = Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(272).Item(3) = Convert.ToUInt16(frmEngine.udPresTranTime.Value * Parameter_array_GC1X_R1(272, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(273).Item(3) = Convert.ToUInt16(frmEngine.udDisFreq.Value * Parameter_array_GC1X_R1(273, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(274).Item(3) = Convert.ToUInt16(frmEngine.udDisSpeed.Value * Parameter_array_GC1X_R1(274, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(275).Item(3) = Convert.ToUInt16(frmEngine.cbChrgAltVolten.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(276).Item(3) = Convert.ToUInt16(frmEngine.udChrgAltVoltThresh.Value * Parameter_array_GC1X_R1(276, 5))
            ' The engine speed selection is a list position, and the tooth count below is scaled
            ' like any other numeric setting.
            frmMain.FileSavingDataSet.Tables(0).Rows(277).Item(3) = frmEngine.cbEngineSpeed.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(278).Item(3) = Convert.ToUInt16(frmEngine.udTeeth.Value * Parameter_array_GC1X_R1(278, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(279).Item(3) = Convert.ToUInt16(frmEngine.chUSShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(280).Item(3) = Convert.ToUInt16(frmEngine.udUSShutTh.Value * Parameter_array_GC1X_R1(280, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(281).Item(3) = Convert.ToUInt16(frmEngine.udUSShutDelay.Value * Parameter_array_GC1X_R1(281, 5))

            ' Rows 282 to 284 store the over-speed threshold, its delay and a second limit, with
            ' no enable flag of their own.
            frmMain.FileSavingDataSet.Tables(0).Rows(282).Item(3) = Convert.ToUInt16(frmEngine.udOSShutTh.Value * Parameter_array_GC1X_R1(282, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(283).Item(3) = Convert.ToUInt16(frmEngine.udOSShutDelay.Value * Parameter_array_GC1X_R1(283, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(284).Item(3) = Convert.ToUInt16(frmEngine.udOvrSpdLmit2.Value * Parameter_array_GC1X_R1(284, 5))

            ' The low and high battery checks each take three rows: an action index, a scaled
            ' threshold and a scaled delay.
            frmMain.FileSavingDataSet.Tables(0).Rows(285).Item(3) = frmEngine.cbLowBatAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(286).Item(3) = Convert.ToUInt16(frmEngine.udLowBatTh.Value * Parameter_array_GC1X_R1(286, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(287).Item(3) = Convert.ToUInt16(frmEngine.udLowBatDelay.Value * Parameter_array_GC1X_R1(287, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(288).Item(3) = frmEngine.cbHighBatAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(289).Item(3) = Convert.ToUInt16(frmEngine.udHighBatTh.Value * Parameter_array_GC1X_R1(289, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(290).Item(3) = Convert.ToUInt16(frmEngine.udHighBatDelay.Value * Parameter_array_GC1X_R1(290, 5))

            ' The charge alternator check uses the same three-row pattern at rows 291 to 293.
            frmMain.FileSavingDataSet.Tables(0).Rows(291).Item(3) = frmEngine.cbCAAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(292).Item(3) = Convert.ToUInt16(frmEngine.udCAFailTh.Value * Parameter_array_GC1X_R1(292, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(293).Item(3) = Convert.ToUInt16(frmEngine.udCADelay.Value * Parameter_array_GC1X_R1(293, 5))

            ' Preheat stores a scaled time, an enable flag for the temperature condition and a
            ' scaled temperature, at rows 294 to 296.
            frmMain.FileSavingDataSet.Tables(0).Rows(294).Item(3) = Convert.ToUInt16(frmEngine.udPHTime.Value * Parameter_array_GC1X_R1(294, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(295).Item(3) = Convert.ToUInt16(frmEngine.chPHTempEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(296).Item(3) = Convert.ToUInt16(frmEngine.udPHTemp.Value * Parameter_array_GC1X_R1(296, 5))

            ' Maintenance
            frmMain.FileSavingDataSet.Tables(0).Rows(297).Item(3) = frmMaintenance.cbMnanceAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(298).Item(3) = Convert.ToUInt16(frmMaintenance.udMnanceHrsValue.Value * Parameter_array_GC1X_R1(298, 5))
            ' The service due date is split into day, month and year, and each part is multiplied
            ' by its own row's factor. With a factor of 1, a due date of 15 March gives 15 and 3.
            frmMain.FileSavingDataSet.Tables(0).Rows(299).Item(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Day * Parameter_array_GC1X_R1(299, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(300).Item(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Month * Parameter_array_GC1X_R1(300, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(301).Item(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Year * Parameter_array_GC1X_R1(301, 5))

            ' Governor settings

            frmMain.FileSavingDataSet.Tables(0).Rows(302).Item(3) = frmGovernor.cbGovActApp.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(303).Item(3) = Convert.ToUInt16(frmGovernor.udActSpeed1.Value * Parameter_array_GC1X_R1(303, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(304).Item(3) = frmGovernor.cbActDir1.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(305).Item(3) = Convert.ToUInt16(frmGovernor.udCrankBoost1.Value * Parameter_array_GC1X_R1(305, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(306).Item(3) = Convert.ToUInt16(frmGovernor.udInitLowSpdDelay.Value * Parameter_array_GC1X_R1(306, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(307).Item(3) = Convert.ToUInt16(frmGovernor.udInitLowSpd.Value * Parameter_array_GC1X_R1(307, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(308).Item(3) = Convert.ToUInt16(frmGovernor.udPidTrigSpd.Value * Parameter_array_GC1X_R1(308, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(309).Item(3) = Convert.ToUInt16(frmGovernor.udRampUpTime.Value * Parameter_array_GC1X_R1(309, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(310).Item(3) = Convert.ToUInt16(frmGovernor.udPIDOnTime.Value * Parameter_array_GC1X_R1(310, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(311).Item(3) = frmGovernor.cbSetSpeedSel1.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(312).Item(3) = Convert.ToUInt16(frmGovernor.udDroop1.Value * Parameter_array_GC1X_R1(312, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(313).Item(3) = Convert.ToUInt16(frmGovernor.udGenSetSpeed.Value * Parameter_array_GC1X_R1(313, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(314).Item(3) = Convert.ToUInt16(frmGovernor.udGenPIDKp.Value * Parameter_array_GC1X_R1(314, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(315).Item(3) = Convert.ToUInt16(frmGovernor.udGenPIDKi.Value * Parameter_array_GC1X_R1(315, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(316).Item(3) = Convert.ToUInt16(frmGovernor.udGenPIDKd.Value * Parameter_array_GC1X_R1(316, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(317).Item(3) = Convert.ToUInt16(frmGovernor.udGenDither.Value * Parameter_array_GC1X_R1(317, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(318).Item(3) = Convert.ToUInt16(frmGovernor.udGenGSTrigger.Value * Parameter_array_GC1X_R1(318, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(319).Item(3) = Convert.ToUInt16(frmGovernor.udGenLoadFact.Value * Parameter_array_GC1X_R1(319, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(320).Item(3) = Convert.ToUInt16(frmGovernor.udGenUnloadFact.Value * Parameter_array_GC1X_R1(320, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(321).Item(3) = Convert.ToUInt16(frmGovernor.udEngSetSpeed.Value * Parameter_array_GC1X_R1(321, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(322).Item(3) = Convert.ToUInt16(frmGovernor.udEngPIDKp.Value * Parameter_array_GC1X_R1(322, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(323).Item(3) = Convert.ToUInt16(frmGovernor.udEngPIDKi.Value * Parameter_array_GC1X_R1(323, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(324).Item(3) = Convert.ToUInt16(frmGovernor.udEngPIDKd.Value * Parameter_array_GC1X_R1(324, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(325).Item(3) = Convert.ToUInt16(frmGovernor.udEngDither.Value * Parameter_array_GC1X_R1(325, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(326).Item(3) = Convert.ToUInt16(frmGovernor.udEngGSTrigger.Value * Parameter_array_GC1X_R1(326, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(327).Item(3) = Convert.ToUInt16(frmGovernor.udEngLoadFact.Value * Parameter_array_GC1X_R1(327, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(328).Item(3) = Convert.ToUInt16(frmGovernor.udEngUnloadFact.Value * Parameter_array_GC1X_R1(328, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(329).Item(3) = Convert.ToUInt16(frmGovernor.udRunSteps.Value * Parameter_array_GC1X_R1(329, 5))

            ' Naming of user definable data  
            ' replace the string
            ' first initialize each row string

            For Byte_cntr = 0 To 9
                ' On each call, all ten name slots are reset to the same blank literal, so no text
                ' from an earlier save remains in the padding.
                Aux_Inputs_Strings(Byte_cntr) = "                    "
            Next

            ' The insert position is NumberOfAuxiliaryStings1X minus half the blank slot's length.
            ' In Visual Basic, Length / 2 is a Double, and it is converted to Integer on this
            ' assignment.
            Dim StringLengthDigitalIn1 As Integer = Aux_Inputs_Strings(0).ToString.Length / 2
            StringLengthDigitalIn1 = NumberOfAuxiliaryStings1X - StringLengthDigitalIn1
            ' Removing as many spaces as the name has characters, then inserting the name at the
            ' same place, keeps the slot at its fixed length. An empty name removes and inserts
            ' nothing, so the slot stays blank. A name that runs past the end of the slot makes
            ' Remove throw ArgumentOutOfRangeException, and the save returns False.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(StringLengthDigitalIn1, DigitalInputs.tbDIAName.Text.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(StringLengthDigitalIn1, DigitalInputs.tbDIAName.Text)

            ' Slots 1 to 4 take the names of inputs B to E. The position is recomputed for each
            ' slot, but every slot starts from the same blank literal, so it comes out the same
            ' each time.
            StringLengthDigitalIn1 = Aux_Inputs_Strings(1).ToString.Length / 2
            StringLengthDigitalIn1 = NumberOfAuxiliaryStings1X - StringLengthDigitalIn1
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(StringLengthDigitalIn1, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(StringLengthDigitalIn1, DigitalInputs.tbDIBName.Text)

            StringLengthDigitalIn1 = Aux_Inputs_Strings(2).ToString.Length / 2
            StringLengthDigitalIn1 = NumberOfAuxiliaryStings1X - StringLengthDigitalIn1
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(StringLengthDigitalIn1, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(StringLengthDigitalIn1, DigitalInputs.tbDICName.Text)
            StringLengthDigitalIn1 = Aux_Inputs_Strings(3).ToString.Length / 2
            StringLengthDigitalIn1 = NumberOfAuxiliaryStings1X - StringLengthDigitalIn1
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(StringLengthDigitalIn1, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(StringLengthDigitalIn1, DigitalInputs.tbDIDName.Text)

            StringLengthDigitalIn1 = Aux_Inputs_Strings(4).ToString.Length / 2
            StringLengthDigitalIn1 = NumberOfAuxiliaryStings1X - StringLengthDigitalIn1
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(StringLengthDigitalIn1, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(StringLengthDigitalIn1, DigitalInputs.tbDIEName.Text)

            StringLengthDigitalIn1 = Aux_Inputs_Strings(5).ToString.Length / 2
            StringLengthDigitalIn1 = NumberOfAuxiliaryStings1X - StringLengthDigitalIn1
            ' Slots 5 to 8 take their names from the sensor calibration form, with the same
            ' remove-then-insert padding as the first five slots.
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(StringLengthDigitalIn1, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(StringLengthDigitalIn1, InputSensorCalib.tbDIFName.Text)

            StringLengthDigitalIn1 = Aux_Inputs_Strings(6).ToString.Length / 2
            StringLengthDigitalIn1 = NumberOfAuxiliaryStings1X - StringLengthDigitalIn1
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(StringLengthDigitalIn1, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(StringLengthDigitalIn1, InputSensorCalib.tbEngTempDIName.Text)
            StringLengthDigitalIn1 = Aux_Inputs_Strings(7).ToString.Length / 2
            StringLengthDigitalIn1 = NumberOfAuxiliaryStings1X - StringLengthDigitalIn1
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(StringLengthDigitalIn1, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(StringLengthDigitalIn1, InputSensorCalib.tbDIHName.Text)
            StringLengthDigitalIn1 = Aux_Inputs_Strings(8).ToString.Length / 2
            StringLengthDigitalIn1 = NumberOfAuxiliaryStings1X - StringLengthDigitalIn1
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(StringLengthDigitalIn1, InputSensorCalib.tbS4DigitalInputName.Text.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(StringLengthDigitalIn1, InputSensorCalib.tbS4DigitalInputName.Text)
            StringLengthDigitalIn1 = Aux_Inputs_Strings(9).ToString.Length / 2
            StringLengthDigitalIn1 = NumberOfAuxiliaryStings1X - StringLengthDigitalIn1
            ' The profile id from the module form goes through the same padding as the input names
            ' and fills slot 9.
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(StringLengthDigitalIn1, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(StringLengthDigitalIn1, frmModule.tbProfileId.Text)
            ' The padded slots are stored in order at rows 331 to 340, slot 0 at 331. Row 340 is
            ' the highest index this function writes.
            frmMain.FileSavingDataSet.Tables(0).Rows(331).Item(3) = Aux_Inputs_Strings(0)
            frmMain.FileSavingDataSet.Tables(0).Rows(332).Item(3) = Aux_Inputs_Strings(1)
            frmMain.FileSavingDataSet.Tables(0).Rows(333).Item(3) = Aux_Inputs_Strings(2)
            frmMain.FileSavingDataSet.Tables(0).Rows(334).Item(3) = Aux_Inputs_Strings(3)
            frmMain.FileSavingDataSet.Tables(0).Rows(335).Item(3) = Aux_Inputs_Strings(4)
            frmMain.FileSavingDataSet.Tables(0).Rows(336).Item(3) = Aux_Inputs_Strings(5)
            frmMain.FileSavingDataSet.Tables(0).Rows(337).Item(3) = Aux_Inputs_Strings(6)
            frmMain.FileSavingDataSet.Tables(0).Rows(338).Item(3) = Aux_Inputs_Strings(7)
            frmMain.FileSavingDataSet.Tables(0).Rows(339).Item(3) = Aux_Inputs_Strings(8)
            frmMain.FileSavingDataSet.Tables(0).Rows(340).Item(3) = Aux_Inputs_Strings(9)
        Catch ex As Exception
            ' This Catch handles every exception. It turns the failure into False without undoing
            ' anything, so rows written before the failing line keep their new values and the rest
            ' keep their old ones.
            Return False
        End Try
        ' True is returned only when every statement in the Try block has run without throwing.
        Return True
    End Function

End Module
