Partial Module M_SGC110__R3

    ''' <summary>
    ''' Copies every setting from the configuration screens into column 0 of
    ''' Parameter_array_SGC110_R3 and builds the ten 32-character name strings in
    ''' Aux_Inputs_Strings32. Returns True only if every step runs without an exception. Any
    ''' exception stops collection part-way and returns False. Rows written before the failure keep
    ''' their new values, and later rows keep whatever they held before.
    ''' </summary>
    Public Function FinaliseConfiguration_SGC110_R3() As Boolean

        ' This function is used to collect the relevant information from the Connect to complete the final
        'setup of the device.

        ' The final configuration is stored in a temporary buffer called parameter_array.  This areay is used
        'to drive the data download to the module
        Dim StartPosition As Integer
        Dim i As UInt16 'general purpose counter

        Dim ScheduledTimeSetup As Integer = 0 'used to align the time, hours and minutes to correct bit positions
        Dim DurationSetup As Integer = 0 'used to align the time, hours and minutes to correct bit positions

        Dim ScheduledTimeSetup2 As Integer = 0 'used to align the time, hours and minutes to correct bit positions
        Dim DurationSetup2 As Integer = 0 'used to align the time, hours and minutes to correct bit positions

        Try

            ' A combo box with nothing selected has SelectedIndex -1, and that -1 is stored as it
            ' is. Every SelectedIndex row in this function is stored the same way.
            Parameter_array_SGC110_R3(0, 0) = frmModule.cbPowerOnMode.SelectedIndex
            ' Convert.ToUInt16 on a CheckState gives 0 for Unchecked, 1 for Checked and 2 for
            ' Indeterminate. Every check box row in this function is stored this way.
            Parameter_array_SGC110_R3(1, 0) = Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)

            Parameter_array_SGC110_R3(2, 0) = Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState)
            Parameter_array_SGC110_R3(3, 0) = Convert.ToUInt16(frmModule.chHistogramEn.CheckState)

            Parameter_array_SGC110_R3(4, 0) = frmModule.cbLanguage.SelectedIndex 'Parameter_array(4,0) is language
            Parameter_array_SGC110_R3(5, 0) = Convert.ToInt16(frmModule.udContrast.Value) 'Parameter_Array(5,0) is Contrast

            Parameter_array_SGC110_R3(6, 0) = Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)

            Parameter_array_SGC110_R3(7, 0) = frmModule.cbCommMode.SelectedIndex
            ' Val does not throw on text that is not a number. It returns 0 for text without
            ' leading digits, so a blank slave address is stored as 0 and does not fail the
            ' collection.
            Parameter_array_SGC110_R3(8, 0) = Val(frmModule.udMBSlave.Text)
            Parameter_array_SGC110_R3(9, 0) = frmModule.cbMBBaudrate.SelectedIndex
            Parameter_array_SGC110_R3(NumberOfAuxiliaryStings, 0) = frmModule.cbParityBit.SelectedIndex

            'populate scheduler 1
            Parameter_array_SGC110_R3(11, 0) = Convert.ToUInt16(frmModule.cbSchedEnable1.CheckState)
            ' The occurrence index selects the meaning of row 13. Index 0 stores 0, index 1 stores
            ' the weekday index, and any other index stores the day of the month from the numeric
            ' control.
            Parameter_array_SGC110_R3(12, 0) = frmModule.cbShedOccur1.SelectedIndex

            ' get the day or month data from the relevant controls
            If (Parameter_array_SGC110_R3(12, 0) = 0) Then
                'this is a daily scheduler so set day or month nr to 0
                Parameter_array_SGC110_R3(13, 0) = 0
            ElseIf (Parameter_array_SGC110_R3(12, 0) = 1) Then
                'this is a weekly scheduler so set day of week in day/mont field
                Parameter_array_SGC110_R3(13, 0) = frmModule.cbSchedulerWeekDay1.SelectedIndex
            Else
                'this is a monthly scheduler so set the day nr of month in the day/month field
                Parameter_array_SGC110_R3(13, 0) = Convert.ToUInt16(frmModule.udSchedulerMonthDay1.Value)
            End If

            'collect and setup time
            ScheduledTimeSetup = (frmModule.dtpSchedulerStartTime1.Value.Hour * 100) + frmModule.dtpSchedulerStartTime1.Value.Minute
            'collect and setup duration
            DurationSetup = Convert.ToInt32(frmModule.udSchedDurationHrs1.Value * 100 + frmModule.udSchedDurationMins1.Value)

            ' Start time is packed as hours*100+minutes, so 14:30 is stored as 1430. Duration is
            ' packed the same way, so 2 h 45 min is stored as 245. The largest start time is 2359,
            ' which fits in UInt16. The duration fits only while hours*100+minutes stays at or
            ' below 65535.
            Parameter_array_SGC110_R3(14, 0) = Convert.ToUInt16(ScheduledTimeSetup)
            Parameter_array_SGC110_R3(15, 0) = Convert.ToUInt16(DurationSetup)

            Parameter_array_SGC110_R3(16, 0) = Convert.ToUInt16(frmModule.chSchdLoadEn1.CheckState)

            'populate scheduler 2
            Parameter_array_SGC110_R3(17, 0) = Convert.ToUInt16(frmModule.cbSchedEnable2.CheckState)
            ' Scheduler 2 uses rows 17 to 22 in the same order and with the same packing as
            ' scheduler 1 in rows 11 to 16.
            Parameter_array_SGC110_R3(18, 0) = frmModule.cbShedOccur2.SelectedIndex


            ' get the day or month data from the relevant controls
            If (Parameter_array_SGC110_R3(18, 0) = 0) Then
                'this is a daily scheduler so set day or month nr to 0
                Parameter_array_SGC110_R3(19, 0) = 0
            ElseIf (Parameter_array_SGC110_R3(18, 0) = 1) Then
                'this is a weekly scheduler so set day of week in day/mont field
                Parameter_array_SGC110_R3(19, 0) = frmModule.cbSchedulerWeekDay2.SelectedIndex
            Else
                'this is a monthly scheduler so set the day nr of month in the day/month field
                Parameter_array_SGC110_R3(19, 0) = Convert.ToUInt16(frmModule.udSchedulerMonthDay2.Value)
            End If

            'collect and setup time
            ScheduledTimeSetup2 = (frmModule.dtpSchedulerStartTime2.Value.Hour * 100) + frmModule.dtpSchedulerStartTime2.Value.Minute
            'collect and setup duration
            DurationSetup2 = Convert.ToInt32(frmModule.udSchedDurationHrs2.Value * 100 + frmModule.udSchedDurationMins2.Value)

            Parameter_array_SGC110_R3(20, 0) = Convert.ToUInt16(ScheduledTimeSetup2)
            Parameter_array_SGC110_R3(21, 0) = Convert.ToUInt16(DurationSetup2)

            Parameter_array_SGC110_R3(22, 0) = Convert.ToUInt16(frmModule.chSchdLoadEn2.CheckState)

            'DIGITAL INPUTS
            'DIGITAL INPUT A
            Parameter_array_SGC110_R3(23, 0) = GetIntegerFromString(DigitalInputs.cbDIASource.SelecteDItem.ToString, 44)
            ' Together with the source row just above, each digital input takes five consecutive
            ' rows: source, polarity, action, activation and delay. Input A starts at row 23, B at
            ' 28, C at 33, D at 38 and E at 43. If no source item is selected, SelecteDItem is
            ' Nothing and .ToString throws, so the function returns False.
            Parameter_array_SGC110_R3(24, 0) = DigitalInputs.cbDIAPolarity.SelectedIndex
            Parameter_array_SGC110_R3(25, 0) = DigitalInputs.cbDIAAction.SelectedIndex
            Parameter_array_SGC110_R3(26, 0) = DigitalInputs.cbDIAActiv.SelectedIndex
            ' Column 5 of the same row holds the scale applied before storing. For example, 2.5 s
            ' with a factor of 10 is stored as 25. Convert.ToUInt16 rounds a Decimal to the
            ' nearest integer, with ties going to even. A negative result or one above 65535
            ' throws OverflowException and the function returns False. Every "Value * (row, 5)"
            ' line below follows this rule.
            Parameter_array_SGC110_R3(27, 0) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * Parameter_array_SGC110_R3(27, 5))
            'DIGITAL INPUT B
            Parameter_array_SGC110_R3(28, 0) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelecteDItem.ToString, 44)
            Parameter_array_SGC110_R3(29, 0) = DigitalInputs.cbDIBPolarity.SelectedIndex
            Parameter_array_SGC110_R3(30, 0) = DigitalInputs.cbDIBAction.SelectedIndex
            Parameter_array_SGC110_R3(31, 0) = DigitalInputs.cbDIBActiv.SelectedIndex
            Parameter_array_SGC110_R3(32, 0) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * Parameter_array_SGC110_R3(32, 5))
            'DIGITAL INPUT C
            Parameter_array_SGC110_R3(33, 0) = GetIntegerFromString(DigitalInputs.cbDICSource.SelecteDItem.ToString, 44)
            Parameter_array_SGC110_R3(34, 0) = DigitalInputs.cbDICPolarity.SelectedIndex
            Parameter_array_SGC110_R3(35, 0) = DigitalInputs.cbDICAction.SelectedIndex
            Parameter_array_SGC110_R3(36, 0) = DigitalInputs.cbDICActiv.SelectedIndex
            Parameter_array_SGC110_R3(37, 0) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * Parameter_array_SGC110_R3(37, 5))
            'DIGITAL INPUT D
            Parameter_array_SGC110_R3(38, 0) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelecteDItem.ToString, 44)
            Parameter_array_SGC110_R3(39, 0) = DigitalInputs.cbDIDPolarity.SelectedIndex
            Parameter_array_SGC110_R3(40, 0) = DigitalInputs.cbDIDAction.SelectedIndex
            Parameter_array_SGC110_R3(41, 0) = DigitalInputs.cbDIDActiv.SelectedIndex
            Parameter_array_SGC110_R3(42, 0) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * Parameter_array_SGC110_R3(42, 5))
            'DIGITAL INPUT E
            Parameter_array_SGC110_R3(43, 0) = GetIntegerFromString(DigitalInputs.cbDIESource.SelecteDItem.ToString, 44)
            Parameter_array_SGC110_R3(44, 0) = DigitalInputs.cbDIEPolarity.SelectedIndex
            Parameter_array_SGC110_R3(45, 0) = DigitalInputs.cbDIEAction.SelectedIndex
            Parameter_array_SGC110_R3(46, 0) = DigitalInputs.cbDIEActiv.SelectedIndex
            Parameter_array_SGC110_R3(47, 0) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * Parameter_array_SGC110_R3(47, 5))

            'DIGITAL INPUT F --> Hardwired to ENGINE TEMPERATURE SENSOR
            Parameter_array_SGC110_R3(49, 0) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelecteDItem.ToString, 44) '(SENSOR_1_MODE) Engine temp
            ' The engine temperature digital input uses rows 49 to 53. Row 48, which sits just
            ' before this block, is written in the analog section further down, so the rows are
            ' not filled in index order.
            Parameter_array_SGC110_R3(50, 0) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
            Parameter_array_SGC110_R3(51, 0) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex
            Parameter_array_SGC110_R3(52, 0) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
            Parameter_array_SGC110_R3(53, 0) = Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_SGC110_R3(53, 5))

            'NEW DIGITAL INPUT H 
            Parameter_array_SGC110_R3(76, 0) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelecteDItem.ToString, 44) '(SENSOR_H_MODE) Digital input SRC
            Parameter_array_SGC110_R3(77, 0) = InputSensorCalib.cbDIHPolarity.SelectedIndex
            Parameter_array_SGC110_R3(78, 0) = InputSensorCalib.cbDIHAction.SelectedIndex
            Parameter_array_SGC110_R3(79, 0) = InputSensorCalib.cbDIHActiv.SelectedIndex
            ' Input H uses rows 76 to 80, directly after the FLS mode row 75. The LOP resistive
            ' digital input below uses rows 111 to 115, directly after row 110.
            Parameter_array_SGC110_R3(80, 0) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * Parameter_array_SGC110_R3(80, 5))


            'NEW DIGITAL INPUT LOP Resistive

            Parameter_array_SGC110_R3(111, 0) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelecteDItem.ToString, 44) '(SENSOR_L_MODE) Digital input SRC
            ' The second argument to GetIntegerFromString differs by list. Input sources pass 44,
            ' output sources pass 141, and output polarities pass 167.
            Parameter_array_SGC110_R3(112, 0) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
            Parameter_array_SGC110_R3(113, 0) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
            Parameter_array_SGC110_R3(114, 0) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
            Parameter_array_SGC110_R3(115, 0) = Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_SGC110_R3(115, 5))

            'ANALOG INPUTS
            'ANALOG INPUT F
            Parameter_array_SGC110_R3(48, 0) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex '(SENSOR_1_AN_HIGH)

            'ANALOG INPUT G (FLS)
            '(SENSOR_2_MODE) FLS
            Parameter_array_SGC110_R3(75, 0) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex

            'NEW ANALOG INPUT L (LOP_RESISTIVE)
            Parameter_array_SGC110_R3(110, 0) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex '(SENSOR_L_MODE) LOP resistive??

            'Engine Circuit Fault Action
            Parameter_array_SGC110_R3(54, 0) = InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex

            ' The FLS shutdown, warning, tank capacity and fuel theft settings take rows 81 to 89.
            ' The calibration table at row 90 follows directly after them.
            Parameter_array_SGC110_R3(81, 0) = Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState) '(SENSOR_2_AN_HIGH) FLS Shutdown Enable
            Parameter_array_SGC110_R3(82, 0) = Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_SGC110_R3(82, 5))
            Parameter_array_SGC110_R3(83, 0) = Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState) '(SENSOR_2_AN_HIGH) FLS Warning Enable
            Parameter_array_SGC110_R3(84, 0) = Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_SGC110_R3(84, 5))
            Parameter_array_SGC110_R3(85, 0) = Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * Parameter_array_SGC110_R3(85, 5)) '(SENSOR_2_AN_HIGH) Fuel Tank Capacity
            Parameter_array_SGC110_R3(86, 0) = Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState) '(SENSOR_2_AN_HIGH) Fuel Theft Enable
            Parameter_array_SGC110_R3(87, 0) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_SGC110_R3(87, 5)) '(SENSOR_2_AN_HIGH) Fuel Theft Threshold

            Parameter_array_SGC110_R3(88, 0) = InputSensorCalib.cbFuelAction.SelectedIndex 'Fuel Theft Action
            Parameter_array_SGC110_R3(89, 0) = InputSensorCalib.cbFlsReference.SelectedIndex

            Parameter_array_SGC110_R3(116, 0) = InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex

            Dim CalibPointCount As Integer
            For CalibPointCount = 0 To 9
                ' All three tables hold ten X/Y pairs at consecutive rows. LOP resistive uses rows
                ' 117 to 136, engine temperature uses 55 to 74, and FLS uses 90 to 109. Each table
                ' ends just before the next block of rows. X is read with Integer.Parse, so empty
                ' text or a value with a decimal part such as "12.5" throws and the function
                ' returns False. A negative X fails the UInt16 conversion.
                Parameter_array_SGC110_R3(117 + 2 * CalibPointCount, 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(CalibPointCount).Text)) '(SENSOR_L_X1_LOW) LOP RESISTIVE SENSOR CALIB POINT X
                ' All ten LOP Y points use the single scale held in row 118, not the row of each
                ' point.
                Parameter_array_SGC110_R3(118 + 2 * CalibPointCount, 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(CalibPointCount).Text) * Parameter_array_SGC110_R3(118, 5)) '(SENSOR_L_Y1_LOW) LOP RESISTIVE SENSOR CALIB POINT Y

                Parameter_array_SGC110_R3(55 + 2 * CalibPointCount, 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(CalibPointCount).Text)) '(SENSOR_1_X1_LOW) CALIBRATION POINTS X
                ' Engine temperature Y is stored signed, with no column 5 scale and with 273
                ' added. An entry of 90 is stored as 363 and -40 as 233. Double.Parse reads the
                ' text using the current culture's decimal separator.
                Parameter_array_SGC110_R3(56 + 2 * CalibPointCount, 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbETy(CalibPointCount).Text) + 273) '(SENSOR_1_Y1_LOW) CALIBRATION POINT Y

                Parameter_array_SGC110_R3(90 + 2 * CalibPointCount, 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(CalibPointCount).Text)) '(SENSOR_2_X1_LOW) CALIBRATION POINTS X
                ' All ten FLS Y points use the single scale held in row 91.
                Parameter_array_SGC110_R3(91 + 2 * CalibPointCount, 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(CalibPointCount).Text) * Parameter_array_SGC110_R3(91, 5)) '(SENSOR_2_Y1_LOW) CALIBRATION POINT Y
            Next

            ' The S4 settings take rows 137 to 147. The S4 calibration pairs follow at rows 148 to
            ' 167.
            Parameter_array_SGC110_R3(137, 0) = InputSensorCalib.cbS4SensorSelection.SelectedIndex 'S4 Sensor selection
            Parameter_array_SGC110_R3(138, 0) = GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelecteDItem.ToString, 44) '(S4_DI_SRC) Digital input SRC
            Parameter_array_SGC110_R3(139, 0) = InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex 'S4 DIP Sensor DI Polarity
            Parameter_array_SGC110_R3(140, 0) = InputSensorCalib.cbS4DigitalInputAction.SelectedIndex 'S4 DIP Sensor DI Actions
            Parameter_array_SGC110_R3(141, 0) = InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex 'S4 DIP Sensor DI Activation
            Parameter_array_SGC110_R3(142, 0) = Convert.ToUInt16(InputSensorCalib.udS4DigitalInputDelay.Value * Parameter_array_SGC110_R3(142, 5)) 'S4 DIP Sensor DI Delay
            Parameter_array_SGC110_R3(143, 0) = Convert.ToUInt16(InputSensorCalib.chS4ShutdownEnable.CheckState) 'S4 DIP Sensor DI High Shutdown Enable
            Parameter_array_SGC110_R3(144, 0) = Convert.ToUInt16(InputSensorCalib.udS4ShutdownThreshold.Value * Parameter_array_SGC110_R3(144, 5)) 'S4 DIP Sensor DI High Shutdown Threshold
            Parameter_array_SGC110_R3(145, 0) = Convert.ToUInt16(InputSensorCalib.chS4WarningEnable.CheckState) 'S4 DIP Sensor DI High Warning Enable
            Parameter_array_SGC110_R3(146, 0) = Convert.ToUInt16(InputSensorCalib.udS4WarningThreshold.Value * Parameter_array_SGC110_R3(146, 5)) 'S4 DIP Sensor DI High Warning Threshold
            Parameter_array_SGC110_R3(147, 0) = InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex 'S4 DIP Sensor DI Fail Action

            'S4 Sensor type
            If InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor (4-20 mA LOP)" Then
                'use information from the calibration tables 
                For CalibPointCount = 0 To 9
                    ' In this branch both X and Y are converted to signed Int16, with a range of
                    ' -32768 to 32767. X uses the scale in row 148 and Y uses the scale in row
                    ' 149.
                    Parameter_array_SGC110_R3(148 + 2 * CalibPointCount, 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4x(CalibPointCount).Text) * Parameter_array_SGC110_R3(148, 5)) 'S4 Calibration Pont image for CALIBRATION POINTS X
                    Parameter_array_SGC110_R3(149 + 2 * CalibPointCount, 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4y(CalibPointCount).Text) * Parameter_array_SGC110_R3(149, 5)) 'S4 Calibration Pont Res for CALIBRATION POINT Y
                Next

            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "LOP (0-5V) Sensor" Then 'In case of LOP (5V) S4 sensor
                For CalibPointCount = 0 To 9
                    ' In this branch X is converted to unsigned, so a negative scaled X throws. Y
                    ' is still converted signed.
                    Parameter_array_SGC110_R3(148 + 2 * CalibPointCount, 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbS4x(CalibPointCount).Text) * Parameter_array_SGC110_R3(148, 5)) 'S4 Calibration Pont image for CALIBRATION POINTS X
                    Parameter_array_SGC110_R3(149 + 2 * CalibPointCount, 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4y(CalibPointCount).Text) * Parameter_array_SGC110_R3(149, 5)) 'S4 Calibration Pont Res for CALIBRATION POINT Y
                Next

            Else 'all other options use fixed values
                For CalibPointCount = 0 To 9
                    ' The fixed values are written as they are, without any column 5 scaling.
                    Parameter_array_SGC110_R3(148 + 2 * CalibPointCount, 0) = 40 ' This should be continously 40 since only one point is stored for the 4-20 mA
                    Parameter_array_SGC110_R3(149 + 2 * CalibPointCount, 0) = 100
                Next
            End If

            'frm OUTPUTS
            Parameter_array_SGC110_R3(168, 0) = GetIntegerFromString(frmOutputs.cbDOASource.SelecteDItem.ToString, 141) 'Relay A
            ' The six relays each take a source row followed by a polarity row, from row 168 for
            ' relay A to row 179 for relay F.
            Parameter_array_SGC110_R3(169, 0) = GetIntegerFromString(frmOutputs.cbDOAPol.SelecteDItem.ToString, 167) 'Relay A polarity
            Parameter_array_SGC110_R3(170, 0) = GetIntegerFromString(frmOutputs.cbDOBSource.SelecteDItem.ToString, 141) 'Relay B
            Parameter_array_SGC110_R3(171, 0) = GetIntegerFromString(frmOutputs.cbDOBPol.SelecteDItem.ToString, 167) 'Relay B polarity
            Parameter_array_SGC110_R3(172, 0) = GetIntegerFromString(frmOutputs.cbDOCSource.SelecteDItem.ToString, 141) 'Relay C
            Parameter_array_SGC110_R3(173, 0) = GetIntegerFromString(frmOutputs.cbDOCPol.SelecteDItem.ToString, 167) 'Relay C polarity
            Parameter_array_SGC110_R3(174, 0) = GetIntegerFromString(frmOutputs.cbDODSource.SelecteDItem.ToString, 141) 'Relay D
            Parameter_array_SGC110_R3(175, 0) = GetIntegerFromString(frmOutputs.cbDODPol.SelecteDItem.ToString, 167) 'Relay D polarity
            Parameter_array_SGC110_R3(176, 0) = GetIntegerFromString(frmOutputs.cbDOESource.SelecteDItem.ToString, 141) 'Relay E
            Parameter_array_SGC110_R3(177, 0) = GetIntegerFromString(frmOutputs.cbDOEPol.SelecteDItem.ToString, 167) 'Relay E polarity
            Parameter_array_SGC110_R3(178, 0) = GetIntegerFromString(frmOutputs.cbDOFSource.SelecteDItem.ToString, 141) 'Relay F
            Parameter_array_SGC110_R3(179, 0) = GetIntegerFromString(frmOutputs.cbDOFPol.SelecteDItem.ToString, 167) 'Relay F polarity

            'TIMERS
            Parameter_array_SGC110_R3(180, 0) = Convert.ToUInt16(frmTimers.udCrankTime.Value * Parameter_array_SGC110_R3(180, 5))
            Parameter_array_SGC110_R3(181, 0) = Convert.ToUInt16(frmTimers.udCrankRest.Value * Parameter_array_SGC110_R3(181, 5))
            Parameter_array_SGC110_R3(182, 0) = Convert.ToUInt16(frmTimers.udManStartDelay.Value * Parameter_array_SGC110_R3(182, 5))
            Parameter_array_SGC110_R3(183, 0) = Convert.ToUInt16(frmTimers.udAutoStartDelay.Value * Parameter_array_SGC110_R3(183, 5))
            Parameter_array_SGC110_R3(184, 0) = Convert.ToUInt16(frmTimers.udMonOn.Value * Parameter_array_SGC110_R3(184, 5))
            Parameter_array_SGC110_R3(185, 0) = Convert.ToUInt16(frmTimers.udMainsTrans.Value * Parameter_array_SGC110_R3(185, 5))
            Parameter_array_SGC110_R3(186, 0) = Convert.ToUInt16(frmTimers.udGenTrans.Value * Parameter_array_SGC110_R3(186, 5))
            Parameter_array_SGC110_R3(187, 0) = Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * Parameter_array_SGC110_R3(187, 5))
            Parameter_array_SGC110_R3(188, 0) = Convert.ToUInt16(frmTimers.udReturnDelay.Value * Parameter_array_SGC110_R3(188, 5))
            Parameter_array_SGC110_R3(189, 0) = Convert.ToUInt16(frmTimers.udCoolTime.Value * Parameter_array_SGC110_R3(189, 5))
            Parameter_array_SGC110_R3(190, 0) = Convert.ToUInt16(frmTimers.udFailStop.Value * Parameter_array_SGC110_R3(190, 5))
            Parameter_array_SGC110_R3(191, 0) = Convert.ToUInt16(frmTimers.udStopSol.Value * Parameter_array_SGC110_R3(191, 5))
            Parameter_array_SGC110_R3(192, 0) = Convert.ToUInt16(frmTimers.udTransTime.Value * Parameter_array_SGC110_R3(192, 5))
            Parameter_array_SGC110_R3(193, 0) = Convert.ToUInt16(frmTimers.udPowerSave.Value * Parameter_array_SGC110_R3(193, 5))
            Parameter_array_SGC110_R3(194, 0) = Convert.ToUInt16(frmTimers.udPageDisplay.Value * Parameter_array_SGC110_R3(194, 5))
            Parameter_array_SGC110_R3(195, 0) = Convert.ToUInt16(frmTimers.udDeepSleep.Value * Parameter_array_SGC110_R3(195, 5))
            Parameter_array_SGC110_R3(196, 0) = Convert.ToUInt16(frmTimers.udAudAlarm.Value * Parameter_array_SGC110_R3(196, 5))
            Parameter_array_SGC110_R3(197, 0) = Convert.ToUInt16(frmTimers.udTestMode.Value * Parameter_array_SGC110_R3(197, 5))

            'generator configuration
            'populate alternator fitted
            If (frmGenerator.rbAltFitYes.Checked = True) And (frmGenerator.rbAltFitNo.Checked = False) Then
                Parameter_array_SGC110_R3(198, 0) = 1
            ElseIf (frmGenerator.rbAltFitNo.Checked = True) And (frmGenerator.rbAltFitYes.Checked = False) Then
                Parameter_array_SGC110_R3(198, 0) = 0
            End If

            'populate alternator pole
            Parameter_array_SGC110_R3(199, 0) = frmGenerator.cbPoles.SelectedIndex
            Parameter_array_SGC110_R3(200, 0) = frmGenerator.cbACSys.SelectedIndex
            Parameter_array_SGC110_R3(201, 0) = Convert.ToUInt16(frmGenerator.udLoadVolt.Value * Parameter_array_SGC110_R3(201, 5))
            Parameter_array_SGC110_R3(202, 0) = Convert.ToUInt16(frmGenerator.udLoadFreq.Value * Parameter_array_SGC110_R3(202, 5))
            Parameter_array_SGC110_R3(203, 0) = Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState)
            Parameter_array_SGC110_R3(204, 0) = frmGenerator.cbDGPhaseRotAct.SelectedIndex

            'populate reverse power fault
            Parameter_array_SGC110_R3(205, 0) = Convert.ToUInt16(frmGenerator.cbLMAutoLoadTfr.CheckState)

            'POPULATE GEN PROTECTIONS TAB
            'GENERATOR UNDER VOLTAGE SHUTDOWN
            Parameter_array_SGC110_R3(206, 0) = Convert.ToUInt16(frmGenerator.chUVShut.CheckState) '{K22}
            Parameter_array_SGC110_R3(207, 0) = Convert.ToUInt16(frmGenerator.udUVShutTh.Value * Parameter_array_SGC110_R3(207, 5))

            'GENERATOR UNDER VOLTAGE WARNING
            Parameter_array_SGC110_R3(208, 0) = Convert.ToUInt16(frmGenerator.chUVWar.CheckState) '{K23}
            ' The warning threshold uses the scale of the shutdown row, 207, not its own row. The
            ' same sharing applies to the over-voltage warning (211), under-frequency warning
            ' (215) and over-frequency warning (219).
            Parameter_array_SGC110_R3(209, 0) = Convert.ToUInt16(frmGenerator.udUVWarTh.Value * Parameter_array_SGC110_R3(207, 5))

            'GENERATOR OVER VOLTAGE SHUTDOWN
            Parameter_array_SGC110_R3(210, 0) = Convert.ToUInt16(frmGenerator.chOVShut.CheckState) '{K22}
            Parameter_array_SGC110_R3(211, 0) = Convert.ToUInt16(frmGenerator.udOVShutTh.Value * Parameter_array_SGC110_R3(211, 5))

            'GENERATOR OVER VOLTAGE WARNING
            Parameter_array_SGC110_R3(212, 0) = Convert.ToUInt16(frmGenerator.chOVWar.CheckState) '{K23}
            Parameter_array_SGC110_R3(213, 0) = Convert.ToUInt16(frmGenerator.udOVWarTh.Value * Parameter_array_SGC110_R3(211, 5))

            'GENERATOR UNDER FREQUENCY SHUTDOWN
            Parameter_array_SGC110_R3(214, 0) = Convert.ToUInt16(frmGenerator.chUFShut.CheckState) '{K22}
            Parameter_array_SGC110_R3(215, 0) = Convert.ToUInt16(frmGenerator.udUFShutTh.Value * Parameter_array_SGC110_R3(215, 5))

            'GENERATOR UNDER FREQUENCY  WARNING
            Parameter_array_SGC110_R3(216, 0) = Convert.ToUInt16(frmGenerator.chUFWar.CheckState) '{K23}
            Parameter_array_SGC110_R3(217, 0) = Convert.ToUInt16(frmGenerator.udUFWarTh.Value * Parameter_array_SGC110_R3(215, 5))

            'GENERATOR OVER FREQUENCY SPEED SHUTDOWN
            Parameter_array_SGC110_R3(218, 0) = Convert.ToUInt16(frmGenerator.chOFShut.CheckState) '{K22}
            Parameter_array_SGC110_R3(219, 0) = Convert.ToUInt16(frmGenerator.udOFShutTh.Value * Parameter_array_SGC110_R3(219, 5))

            'GENERATOR OVER FREQUENCY SPEED  WARNING
            Parameter_array_SGC110_R3(220, 0) = Convert.ToUInt16(frmGenerator.chOFWar.CheckState)
            Parameter_array_SGC110_R3(221, 0) = Convert.ToUInt16(frmGenerator.udOFWarTh.Value * Parameter_array_SGC110_R3(219, 5))

            'GENERATOR OVER CURRENT
            Parameter_array_SGC110_R3(222, 0) = Convert.ToUInt16(frmGenerator.udCTPri.Value * Parameter_array_SGC110_R3(222, 5))
            Parameter_array_SGC110_R3(223, 0) = frmGenerator.cbOCAction.SelectedIndex
            Parameter_array_SGC110_R3(224, 0) = Convert.ToUInt16(frmGenerator.udOCTh.Value * Parameter_array_SGC110_R3(224, 5))
            Parameter_array_SGC110_R3(225, 0) = Convert.ToUInt16(frmGenerator.udOCDelay.Value * Parameter_array_SGC110_R3(225, 5))
            Parameter_array_SGC110_R3(226, 0) = Convert.ToUInt16(frmGenerator.udCTCalibFac.Value * Parameter_array_SGC110_R3(226, 5))
            Parameter_array_SGC110_R3(227, 0) = frmGenerator.cbCTLocation.SelectedIndex

            'GENERATOR OVER LOAD
            Parameter_array_SGC110_R3(228, 0) = Convert.ToUInt16(frmGenerator.udGenRate.Value * Parameter_array_SGC110_R3(228, 5)) 'gen rating

            Parameter_array_SGC110_R3(229, 0) = frmGenerator.cbOLAction.SelectedIndex
            Parameter_array_SGC110_R3(230, 0) = Convert.ToUInt16(frmGenerator.udLoadMonTh.Value * Parameter_array_SGC110_R3(230, 5)) 'load mon thr
            Parameter_array_SGC110_R3(231, 0) = Convert.ToUInt16(frmGenerator.udOLDelay.Value * Parameter_array_SGC110_R3(231, 5)) 'load mon dly

            'GENERATOR LOAD UNBALANCE 1 **
            Parameter_array_SGC110_R3(232, 0) = frmGenerator.cbLoadUnbalAction1.SelectedIndex 'load unbalance action
            Parameter_array_SGC110_R3(233, 0) = Convert.ToUInt16(frmGenerator.udLoadUnbalTh1.Value * Parameter_array_SGC110_R3(233, 5)) 'load unbalance thr
            Parameter_array_SGC110_R3(234, 0) = Convert.ToUInt16(frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_SGC110_R3(234, 5)) 'load unbalance dly

            'populate mains sensor table
            Parameter_array_SGC110_R3(235, 0) = Convert.ToUInt16(frmMains.chMainsMonEn.CheckState)
            ' The mains rows start at 235. The voltage and frequency limits that follow take rows
            ' 240 to 251, each as an enable row followed by two threshold rows.
            Parameter_array_SGC110_R3(236, 0) = frmMains.cbMainsSys11.SelectedIndex 'gen voltage
            Parameter_array_SGC110_R3(237, 0) = Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState) 'disable phase revrsal ??
            Parameter_array_SGC110_R3(238, 0) = frmMains.cbMainsPhaseRotAct.SelectedIndex 'enable phase reversal??
            Parameter_array_SGC110_R3(239, 0) = Convert.ToUInt16(frmMains.chMainsPartialHealthyDetect.CheckState) 'enable partially mains healthy detection

            'MAINS UNDER VOLTAGE
            Parameter_array_SGC110_R3(240, 0) = Convert.ToUInt16(frmMains.chUVEnable.CheckState)
            Parameter_array_SGC110_R3(241, 0) = Convert.ToUInt16(frmMains.udUVTrip.Value * Parameter_array_SGC110_R3(242, 5)) 'MAINS undervoltage trip
            Parameter_array_SGC110_R3(242, 0) = Convert.ToUInt16(frmMains.udUVReturn.Value * Parameter_array_SGC110_R3(241, 5)) 'MAINS undervoltage return

            'MAINS OVER VOLTAGE
            Parameter_array_SGC110_R3(243, 0) = Convert.ToUInt16(frmMains.chOVEnable.CheckState)
            Parameter_array_SGC110_R3(244, 0) = Convert.ToUInt16(frmMains.udOVTrip.Value * Parameter_array_SGC110_R3(245, 5)) 'MAINS overvoltage trip
            Parameter_array_SGC110_R3(245, 0) = Convert.ToUInt16(frmMains.udOVReturn.Value * Parameter_array_SGC110_R3(244, 5)) 'MAINS overvoltage return

            'MAINS UNDER FREQUENCY
            Parameter_array_SGC110_R3(246, 0) = Convert.ToUInt16(frmMains.chUFEnable.CheckState)
            Parameter_array_SGC110_R3(247, 0) = Convert.ToUInt16(frmMains.udUFTrip.Value * Parameter_array_SGC110_R3(248, 5)) 'MAINS underfrequency trip
            Parameter_array_SGC110_R3(248, 0) = Convert.ToUInt16(frmMains.udUFReturn.Value * Parameter_array_SGC110_R3(247, 5)) 'MAINS underfrequency return

            'MAINS OVER FREQUENCY
            Parameter_array_SGC110_R3(249, 0) = Convert.ToUInt16(frmMains.chOFEnable.CheckState)
            Parameter_array_SGC110_R3(250, 0) = Convert.ToUInt16(frmMains.udOFTrip.Value * Parameter_array_SGC110_R3(251, 5)) 'MAINS overfrequency trip
            Parameter_array_SGC110_R3(251, 0) = Convert.ToUInt16(frmMains.udOFReturn.Value * Parameter_array_SGC110_R3(250, 5)) 'MAINS overfrequency return

            'populate engine level failures
            Parameter_array_SGC110_R3(252, 0) = Convert.ToUInt16(frmEngine.udStartAttempts.Value * Parameter_array_SGC110_R3(252, 5))
            Parameter_array_SGC110_R3(253, 0) = Convert.ToUInt16(frmEngine.chDisOil.CheckState)
            Parameter_array_SGC110_R3(254, 0) = Convert.ToUInt16(frmEngine.udDisOilTh.Value * Parameter_array_SGC110_R3(254, 5)) '(oil pressure threshold)
            Parameter_array_SGC110_R3(255, 0) = Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState)
            Parameter_array_SGC110_R3(256, 0) = Convert.ToUInt16(frmEngine.chPresMonStartSensor.CheckState)
            Parameter_array_SGC110_R3(257, 0) = Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)
            Parameter_array_SGC110_R3(258, 0) = Convert.ToUInt16(frmEngine.udPresTranTime.Value * Parameter_array_SGC110_R3(258, 5))
            Parameter_array_SGC110_R3(259, 0) = Convert.ToUInt16(frmEngine.udDisFreq.Value * Parameter_array_SGC110_R3(259, 5))
            Parameter_array_SGC110_R3(260, 0) = Convert.ToUInt16(frmEngine.udDisSpeed.Value * Parameter_array_SGC110_R3(260, 5))
            Parameter_array_SGC110_R3(261, 0) = Convert.ToUInt16(frmEngine.cbChrgAltVolten.CheckState)
            Parameter_array_SGC110_R3(262, 0) = Convert.ToUInt16(frmEngine.udChrgAltVoltThresh.Value * Parameter_array_SGC110_R3(262, 5)) ' engine threshold
            Parameter_array_SGC110_R3(263, 0) = frmEngine.cbEngineSpeed.SelectedIndex
            ' The teeth count is scaled by row 264, column 5 before storing, so a factor other
            ' than 1 changes the stored count.
            Parameter_array_SGC110_R3(264, 0) = Convert.ToUInt16(frmEngine.udTeeth.Value * Parameter_array_SGC110_R3(264, 5))
            Parameter_array_SGC110_R3(265, 0) = Convert.ToUInt16(frmEngine.udWpointFreq.Value * Parameter_array_SGC110_R3(265, 5))

            'populate engine under speed shutdown
            Parameter_array_SGC110_R3(266, 0) = Convert.ToUInt16(frmEngine.chUSShut.CheckState)
            Parameter_array_SGC110_R3(267, 0) = Convert.ToUInt16(frmEngine.udUSShutTh.Value * Parameter_array_SGC110_R3(267, 5)) 'engine
            Parameter_array_SGC110_R3(268, 0) = Convert.ToUInt16(frmEngine.udUSShutDelay.Value * Parameter_array_SGC110_R3(268, 5)) 'engine 'obsolete

            'populate engine over speed shutdown
            Parameter_array_SGC110_R3(269, 0) = Convert.ToUInt16(frmEngine.udOSShutTh.Value * Parameter_array_SGC110_R3(269, 5)) 'engine
            Parameter_array_SGC110_R3(270, 0) = Convert.ToUInt16(frmEngine.udOSShutDelay.Value * Parameter_array_SGC110_R3(270, 5)) 'engine
            Parameter_array_SGC110_R3(271, 0) = Convert.ToUInt16(frmEngine.udOvrSpdLmit2.Value * Parameter_array_SGC110_R3(271, 5)) ' engine

            'populate engine Low Batt Volt Shutdown
            Parameter_array_SGC110_R3(272, 0) = frmEngine.cbLowBatAction.SelectedIndex
            Parameter_array_SGC110_R3(273, 0) = Convert.ToUInt16(frmEngine.udLowBatTh.Value * Parameter_array_SGC110_R3(273, 5)) ' engine LOW VOLTAGE
            Parameter_array_SGC110_R3(274, 0) = Convert.ToUInt16(frmEngine.udLowBatDelay.Value * Parameter_array_SGC110_R3(274, 5)) ' engine LOW VOLTAGE DELAY

            'populate engine batt overvoltage shutdown 
            Parameter_array_SGC110_R3(275, 0) = frmEngine.cbHighBatAction.SelectedIndex
            Parameter_array_SGC110_R3(276, 0) = Convert.ToUInt16(frmEngine.udHighBatTh.Value * Parameter_array_SGC110_R3(276, 5)) ' engine
            Parameter_array_SGC110_R3(277, 0) = Convert.ToUInt16(frmEngine.udHighBatDelay.Value * Parameter_array_SGC110_R3(277, 5)) 'Engine-Batt Over Volt Delay

            'populate engine
            Parameter_array_SGC110_R3(278, 0) = frmEngine.cbCAAction.SelectedIndex
            Parameter_array_SGC110_R3(279, 0) = Convert.ToUInt16(frmEngine.udCAFailTh.Value * Parameter_array_SGC110_R3(279, 5)) 'charge alternator failure
            Parameter_array_SGC110_R3(280, 0) = Convert.ToUInt16(frmEngine.udCADelay.Value * Parameter_array_SGC110_R3(280, 5)) 'charge alternator failure

            'populate preheat
            Parameter_array_SGC110_R3(281, 0) = Convert.ToUInt16(frmEngine.udPHTime.Value * Parameter_array_SGC110_R3(281, 5))
            Parameter_array_SGC110_R3(282, 0) = Convert.ToUInt16(frmEngine.chPHTempEn.CheckState)
            Parameter_array_SGC110_R3(283, 0) = Convert.ToUInt16(frmEngine.udPHTemp.Value * Parameter_array_SGC110_R3(283, 5))

            'Engine comms 
            Parameter_array_SGC110_R3(284, 0) = frmEngine.cbEngNewEngType.SelectedIndex 'Engine comms type
            ' Engine comms settings take rows 284 to 310. Each condition group stores action and
            ' activation as list indexes and the delay as a scaled value.
            Parameter_array_SGC110_R3(285, 0) = Convert.ToUInt16(frmEngine.chEngNewLOP.CheckState) 'LOP Comms enable
            Parameter_array_SGC110_R3(286, 0) = Convert.ToUInt16(frmEngine.chEngNewCoolTemp.CheckState) 'Cool temp Comms Enable
            Parameter_array_SGC110_R3(287, 0) = Convert.ToUInt16(frmEngine.chEngNewEngSpeed.CheckState) 'Engine Speed Comms Enable
            Parameter_array_SGC110_R3(288, 0) = Convert.ToUInt16(frmEngine.chEngNewRunHrs.CheckState) 'Total run hrs
            Parameter_array_SGC110_R3(289, 0) = Convert.ToUInt16(frmEngine.chEngNewBattVolt.CheckState) 'battery Volt Comms Enable 
            Parameter_array_SGC110_R3(290, 0) = Convert.ToUInt16(frmEngine.chEngNewSpeed.CheckState) 'Actual engine speed Comm Enable 
            Parameter_array_SGC110_R3(291, 0) = Convert.ToUInt16(frmEngine.udEngNewEngReqSpeed.Value * Parameter_array_SGC110_R3(291, 5)) 'Engine Requested speed
            Parameter_array_SGC110_R3(292, 0) = Convert.ToUInt16(frmEngine.chEngNewStartStop.CheckState) 'Engine Start-Stop Enable      
            Parameter_array_SGC110_R3(293, 0) = Convert.ToUInt16(frmEngine.chEngNewPreheat.CheckState) 'Engine Preheat Enable      

            ' The two bus addresses are also multiplied by their column 5 factors. The product
            ' must stay between 0 and 65535.
            Parameter_array_SGC110_R3(294, 0) = Convert.ToUInt16(frmEngine.udEngNewEngSGCAddress.Value * Parameter_array_SGC110_R3(294, 5)) ' engine 

            Parameter_array_SGC110_R3(295, 0) = Convert.ToUInt16(frmEngine.udEngNewEngECUAddress.Value * Parameter_array_SGC110_R3(295, 5)) ' engine  

            Parameter_array_SGC110_R3(296, 0) = frmEngine.cbEngNewComFailAct.SelectedIndex 'Engine COMM failure action
            Parameter_array_SGC110_R3(297, 0) = frmEngine.cbEngNewComFailActiv.SelectedIndex 'Engine COMM failure activ
            Parameter_array_SGC110_R3(298, 0) = Convert.ToUInt16(frmEngine.udEngNewComFailActivDelay.Value * Parameter_array_SGC110_R3(298, 5)) 'Engine COMM failure delay
            Parameter_array_SGC110_R3(299, 0) = frmEngine.cbEngNewAmberAct.SelectedIndex 'Engine amber conditions action
            Parameter_array_SGC110_R3(300, 0) = frmEngine.cbEngNewAmberActiv.SelectedIndex 'Engine amber conditions activ
            Parameter_array_SGC110_R3(301, 0) = Convert.ToUInt16(frmEngine.udEngNewAmberDelay.Value * Parameter_array_SGC110_R3(301, 5)) 'Engine amber delay
            Parameter_array_SGC110_R3(302, 0) = frmEngine.cbEngNewRedAct.SelectedIndex 'Engine red conditions action
            Parameter_array_SGC110_R3(303, 0) = frmEngine.cbEngNewRedActiv.SelectedIndex 'Engine red conditions activ
            Parameter_array_SGC110_R3(304, 0) = Convert.ToUInt16(frmEngine.udEngNewRedDelay.Value * Parameter_array_SGC110_R3(304, 5)) 'Engine red delay
            Parameter_array_SGC110_R3(305, 0) = frmEngine.cbEngNewMalfunAct.SelectedIndex 'Engine malfunction action
            Parameter_array_SGC110_R3(306, 0) = frmEngine.cbEngNewMalfunActiv.SelectedIndex 'Engine malfunction activ
            Parameter_array_SGC110_R3(307, 0) = Convert.ToUInt16(frmEngine.udEngNewMalfunDelay.Value * Parameter_array_SGC110_R3(307, 5)) 'Engine malfunction delay
            Parameter_array_SGC110_R3(308, 0) = frmEngine.cbEngNewProtectAct.SelectedIndex 'Engine protect flag action
            Parameter_array_SGC110_R3(309, 0) = frmEngine.cbEngNewProtectActiv.SelectedIndex 'Engine protect flag activ
            Parameter_array_SGC110_R3(310, 0) = Convert.ToUInt16(frmEngine.udEngNewProtectDelay.Value * Parameter_array_SGC110_R3(310, 5)) 'Engine protect flag delay

            ' Low and high level settings take rows 311 to 318, each as an enable row followed by
            ' a scaled threshold row.
            Parameter_array_SGC110_R3(311, 0) = Convert.ToUInt16(frmEngine.chEngLowLvlShut.CheckState) 'Engine level shutdown enable
            Parameter_array_SGC110_R3(312, 0) = Convert.ToUInt16(frmEngine.udEngLowLvlShutThresh.Value * Parameter_array_SGC110_R3(312, 5)) 'Engine level shutdown threshold
            Parameter_array_SGC110_R3(313, 0) = Convert.ToUInt16(frmEngine.chEngLowLvlWar.CheckState) 'Engine level warning enable
            Parameter_array_SGC110_R3(314, 0) = Convert.ToUInt16(frmEngine.udEngLowLvlWarThresh.Value * Parameter_array_SGC110_R3(314, 5)) 'Engine level warning threshold

            Parameter_array_SGC110_R3(315, 0) = Convert.ToUInt16(frmEngine.chEngHighLvlShut.CheckState) 'Engine level shutdown enable
            Parameter_array_SGC110_R3(316, 0) = Convert.ToUInt16(frmEngine.udEngHighLvlShutThresh.Value * Parameter_array_SGC110_R3(316, 5)) 'Engine level shutdown threshold
            Parameter_array_SGC110_R3(317, 0) = Convert.ToUInt16(frmEngine.chEngHighLvlWar.CheckState) 'Engine level warning enable
            Parameter_array_SGC110_R3(318, 0) = Convert.ToUInt16(frmEngine.udEngHighLvlWarThresh.Value * Parameter_array_SGC110_R3(318, 5)) 'Engine level warning threshold

            'populate maintenance
            Parameter_array_SGC110_R3(319, 0) = frmMaintenance.cbMnanceAction.SelectedIndex
            Parameter_array_SGC110_R3(320, 0) = Convert.ToUInt16(frmMaintenance.udMnanceHrsValue.Value * Parameter_array_SGC110_R3(320, 5))

            ' The service due date is stored as three rows: day, month and year. Each is
            ' multiplied by its own factor. With a factor of 1, a year such as 2030 is stored as
            ' 2030. A factor that pushes the year above 65535 throws and the function returns
            ' False.
            Parameter_array_SGC110_R3(321, 0) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Day * Parameter_array_SGC110_R3(321, 5))
            Parameter_array_SGC110_R3(322, 0) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Month * Parameter_array_SGC110_R3(322, 5))
            Parameter_array_SGC110_R3(323, 0) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Year * Parameter_array_SGC110_R3(323, 5))

            'populate ANGOV1_APP
            Parameter_array_SGC110_R3(324, 0) = frmGovernor.cbGovActApp.SelectedIndex
            ' Governor settings take rows 324 to 343, ending with the run steps at 343.
            Parameter_array_SGC110_R3(325, 0) = Convert.ToUInt16(frmGovernor.udActSpeed1.Value * Parameter_array_SGC110_R3(325, 5))
            Parameter_array_SGC110_R3(326, 0) = frmGovernor.cbActDir1.SelectedIndex

            Parameter_array_SGC110_R3(327, 0) = Convert.ToUInt16(frmGovernor.udCrankBoost1.Value * Parameter_array_SGC110_R3(327, 5))

            Parameter_array_SGC110_R3(328, 0) = Convert.ToUInt16(frmGovernor.udInitLowSpdDelay.Value * Parameter_array_SGC110_R3(328, 5))
            Parameter_array_SGC110_R3(329, 0) = Convert.ToUInt16(frmGovernor.udInitLowSpd.Value * Parameter_array_SGC110_R3(329, 5))
            Parameter_array_SGC110_R3(330, 0) = Convert.ToUInt16(frmGovernor.udPidTrigSpd.Value * Parameter_array_SGC110_R3(330, 5))
            Parameter_array_SGC110_R3(331, 0) = Convert.ToUInt16(frmGovernor.udRampUpTime.Value * Parameter_array_SGC110_R3(331, 5))
            Parameter_array_SGC110_R3(332, 0) = Convert.ToUInt16(frmGovernor.udPIDOnTime.Value * Parameter_array_SGC110_R3(332, 5))
            Parameter_array_SGC110_R3(333, 0) = frmGovernor.cbSetSpeedSel1.SelectedIndex
            Parameter_array_SGC110_R3(334, 0) = Convert.ToUInt16(frmGovernor.udDroop1.Value * Parameter_array_SGC110_R3(334, 5))
            Parameter_array_SGC110_R3(335, 0) = Convert.ToUInt16(frmGovernor.udGenSetSpeed.Value * Parameter_array_SGC110_R3(335, 5))
            Parameter_array_SGC110_R3(336, 0) = Convert.ToUInt16(frmGovernor.udGenPIDKp.Value * Parameter_array_SGC110_R3(336, 5))
            Parameter_array_SGC110_R3(337, 0) = Convert.ToUInt16(frmGovernor.udGenPIDKi.Value * Parameter_array_SGC110_R3(337, 5))
            Parameter_array_SGC110_R3(338, 0) = Convert.ToUInt16(frmGovernor.udGenPIDKd.Value * Parameter_array_SGC110_R3(338, 5))
            Parameter_array_SGC110_R3(339, 0) = Convert.ToUInt16(frmGovernor.udGenDither.Value * Parameter_array_SGC110_R3(339, 5))
            Parameter_array_SGC110_R3(340, 0) = Convert.ToUInt16(frmGovernor.udGenGSTrigger.Value * Parameter_array_SGC110_R3(340, 5))
            Parameter_array_SGC110_R3(341, 0) = Convert.ToUInt16(frmGovernor.udGenLoadFact.Value * Parameter_array_SGC110_R3(341, 5))
            Parameter_array_SGC110_R3(342, 0) = Convert.ToUInt16(frmGovernor.udGenUnloadFact.Value * Parameter_array_SGC110_R3(342, 5))
            Parameter_array_SGC110_R3(343, 0) = Convert.ToUInt16(frmGovernor.udRunSteps.Value * Parameter_array_SGC110_R3(343, 5))

            'clean the contents of the Aux_Inputs_Strings
            For i = 0 To 9
                ' Each entry is reset to exactly 32 spaces. The positioning below depends on this
                ' width.
                Aux_Inputs_Strings32(i) = "                                "
            Next

            'DIGITAL INPUT A NAME
            ' compute the center position in the string
            StartPosition = Aux_Inputs_Strings32(0).ToString.Length / 2
            ' position the center_position
            StartPosition = 16 - StartPosition
            'remove any previous strings , just in case
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Remove(StartPosition, DigitalInputs.tbDIAName.Text.Length)
            ' At this point every string is 32 spaces long, so StartPosition works out to 16 - 16 = 0
            ' and the name starts at the first character. Remove then Insert swaps the same number
            ' of spaces for the name, so the result stays 32 characters long. A name longer than
            ' 32 characters makes Remove throw, and the function returns False. An empty name
            ' leaves the 32 spaces unchanged.
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Insert(StartPosition, DigitalInputs.tbDIAName.Text)

            'DIGITAL INPUT B NAME
            StartPosition = Aux_Inputs_Strings32(1).ToString.Length / 2
            ' position the center_position
            StartPosition = 16 - StartPosition
            'remove any previous strings , just in case
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Remove(StartPosition, DigitalInputs.tbDIBName.Text.Length)
            ' Entries 1 to 9 repeat the same steps as entry 0. Only the source text box changes.
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Insert(StartPosition, DigitalInputs.tbDIBName.Text)

            'DIGITAL INPUT C NAME
            StartPosition = Aux_Inputs_Strings32(2).ToString.Length / 2
            ' position the center_position
            StartPosition = 16 - StartPosition
            'remove any previous strings , just in case
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Remove(StartPosition, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Insert(StartPosition, DigitalInputs.tbDICName.Text)

            'DIGITAL INPUT D NAME
            StartPosition = Aux_Inputs_Strings32(3).ToString.Length / 2
            ' position the center_position
            StartPosition = 16 - StartPosition
            'remove any previous strings , just in case
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Remove(StartPosition, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Insert(StartPosition, DigitalInputs.tbDIDName.Text)

            'DIGITAL INPUT E NAME
            StartPosition = Aux_Inputs_Strings32(4).ToString.Length / 2
            ' position the center_position
            StartPosition = 16 - StartPosition
            'remove any previous strings , just in case
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Remove(StartPosition, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Insert(StartPosition, DigitalInputs.tbDIEName.Text)

            'DIGITAL INPUT F NAME
            StartPosition = Aux_Inputs_Strings32(5).ToString.Length / 2
            ' position the center_position
            StartPosition = 16 - StartPosition
            'remove any previous strings , just in case
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Remove(StartPosition, InputSensorCalib.tbDIFName.Text.Length)
            ' Entry 5 takes its name from the F text box on the sensor calibration screen, and
            ' entry 6 from the engine temperature text box. The two are kept as separate strings.
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Insert(StartPosition, InputSensorCalib.tbDIFName.Text)

            'ENGINE TEMPERATURE DIGITAL INPUT NAME
            StartPosition = Aux_Inputs_Strings32(6).ToString.Length / 2
            ' position the center_position
            StartPosition = 16 - StartPosition
            'remove any previous strings , just in case
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Remove(StartPosition, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Insert(StartPosition, InputSensorCalib.tbEngTempDIName.Text)

            'NEW DIGITAL INPUT H NAME
            StartPosition = Aux_Inputs_Strings32(7).ToString.Length / 2
            ' position the center_position
            StartPosition = 16 - StartPosition
            'remove any previous strings , just in case
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Remove(StartPosition, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Insert(StartPosition, InputSensorCalib.tbDIHName.Text)

            'S4 DIGITAL INPUT NAME
            StartPosition = Aux_Inputs_Strings32(8).ToString.Length / 2
            ' position the center_position
            StartPosition = 16 - StartPosition
            'remove any previous strings , just in case
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Remove(StartPosition, InputSensorCalib.tbS4DigitalInputName.Text.Length)
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Insert(StartPosition, InputSensorCalib.tbS4DigitalInputName.Text)

            'Profile ID Name 
            StartPosition = Aux_Inputs_Strings32(9).ToString.Length / 2
            ' position the center_position
            StartPosition = 16 - StartPosition
            'remove any previous strings , just in case
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Remove(StartPosition, frmModule.tbProfileId.Text.Length)
            ' The profile identifier occupies the last entry, 9. Like the input names, it must be
            ' 32 characters or shorter.
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Insert(StartPosition, frmModule.tbProfileId.Text)

        Catch ex As Exception
            ' Any exception from parsing, conversion, a missing selection or an over-long name
            ' ends up here, so the caller sees only False and no detail of which field failed.
            Return False
        End Try

        ' This point is reached only after every row and all ten name strings have been written.
        Return True
    End Function

End Module
