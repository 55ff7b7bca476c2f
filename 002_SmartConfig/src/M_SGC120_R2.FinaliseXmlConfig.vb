' Copies the settings shown on the configuration forms into column 3 of the first table of
' frmMain.FileSavingDataSet, one row per device parameter, ready to be saved as the SGC120 R2 XML
' file. Controls are read in place from the other forms. Numeric entries are multiplied by the
' per-row factor in column 5 of Parameter_array_SGC120_R2 and converted to 16-bit integers, while
' check boxes and combo boxes give their state or index. The rows must already exist, because
' items are only overwritten and no row is added. Any exception returns False at once and leaves
' earlier rows changed; otherwise the result is True.
Partial Module M_SGC120_R2

    '******************************************************************************
    'Function: FinaliseXmlConfig_SGC120_R2
    '
    'Description: This function assigns the parameters to the XML structure
    '
    '******************************************************************************
    Public Function FinaliseXmlConfig_SGC120_R2() As Boolean
        ' Every assignment below sits inside this one Try. A single bad control value stops the
        ' rest of the work, and the Catch turns it into a False result.
        Try
            ' Loop counter for the label block near the end. It only runs from 0 to 9, so UInt16
            ' is wide enough.
            Dim ind As UInt16
            ' Offset used when placing each input name into its 32-character label buffer. It is
            ' recomputed for every label.
            Dim StartPosition As Integer

            ' The schedule start times and durations are first built as plain integers in these
            ' locals. They are converted to UInt16 only when they are written to the table.
            Dim SchedulerDuration1 As Integer = 0
            Dim SchedulerStartTime1 As Integer = 0
            Dim SchedulerDuration2 As Integer = 0
            Dim SchedulerStartTime2 As Integer = 0

            ' Assign the corresponding name to the table 
            If frmMain.ProductProperties.DeviceName = "SGC120 (R2.0)" Then
                ' The rename happens only when DeviceName matches this exact text, spacing and
                ' brackets included. For any other device the table keeps whatever name it already
                ' had.
                frmMain.FileSavingDataSet.Tables(0).TableName = "ParameterSet_SGC120_R2"
            End If

            ' ##########################################################
            ' ############### Content for SGC120R2.XML File ###############
            ' ##########################################################


            'BROAD INPUT
            'Power on mode 0
            'Power on lamp test 1
            'Deep sleep enable 2
            'Histogram enable 3
            'LanguageSel index 4
            'Front panelb Contrast setting 5
            'Power saving mode enable 6
            'Backlight mode 7
            'Modbus slave address  8
            'Modbus baudrate 9
            'Modbus party bit 10
            'Schedule Enable 11
            'Schedule Recurrence  12
            'Scheduler weekday 13
            'Scheduler start time 14
            'schedul  Duration 15
            'Load schedul enable 16
            'Gernerator exercise enable 17
            'Exercise reccurence 18
            'Scheduler day of the month to run 19
            'Exercise Start Time 20
            'Exercise Duration 21
            'Load exercise Enable 22
            frmMain.FileSavingDataSet.Tables(0).Rows(0).Item(3) = frmModule.cbPowerOnMode.SelectedIndex
            ' Rows 0 to 22 follow the index list above. Check boxes are stored through
            ' Convert.ToUInt16 of their CheckState, which gives 0 for Unchecked, 1 for Checked and
            ' 2 for Indeterminate.
            frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3) = Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3) = Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(3).Item(3) = Convert.ToUInt16(frmModule.chHistogramEn.CheckState)
            ' A SelectedIndex value is stored as is. If nothing is selected in the combo box, the
            ' row receives -1.
            frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3) = frmModule.cbLanguage.SelectedIndex
            ' Unlike most rows, contrast is stored as a signed Int16. Convert rounds the Decimal
            ' value of the up-down control to the nearest integer.
            frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3) = Convert.ToInt16(frmModule.udContrast.Value)
            frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3) = Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3) = frmModule.cbCommMode.SelectedIndex
            ' Val reads the leading numeric part of the text and returns a Double; it does not
            ' throw. Text such as "12ab" gives 12, and text with no leading digits gives 0.
            frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3) = Val(frmModule.udMBSlave.Text)
            frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3) = frmModule.cbMBBaudrate.SelectedIndex
            ' This row is chosen by NumberOfAuxiliaryStings1X instead of a literal. The parity
            ' index therefore lands in whatever row that value names at run time.
            frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings1X).Item(3) = frmModule.cbParityBit.SelectedIndex
            ' cbSchedEnable1 is read through CheckState in the same way as the check boxes, so its
            ' stored value is 0, 1 or 2.
            frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3) = Convert.ToUInt16(frmModule.cbSchedEnable1.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3) = frmModule.cbShedOccur1.SelectedIndex
            ' Row 13 depends on the recurrence index just written to row 12. Index 0 forces 0,
            ' index 1 stores the weekday index, and any other index, including -1 when nothing is
            ' selected, stores the month-day value.
            If frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3) = 0 Then
                frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3) = 0
            ElseIf frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3) = 1 Then
                frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3) = frmModule.cbSchedulerWeekDay1.SelectedIndex
            Else
                frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3) = Convert.ToUInt16(frmModule.udSchedulerMonthDay1.Value)
            End If

            ' The start time is packed as hour times 100 plus minute. For example, 14:35 becomes
            ' 1435 and 00:05 becomes 5, so the largest possible value is 2359.
            SchedulerStartTime1 = frmModule.dtpSchedulerStartTime1.Value.Hour * 100 + frmModule.dtpSchedulerStartTime1.Value.Minute
            ' The duration uses the same packing: 2 hours 30 minutes becomes 230. If the packed
            ' value is outside 0 to 65535, the UInt16 conversion on the next lines throws and the
            ' function returns False.
            SchedulerDuration1 = Convert.ToInt32(frmModule.udSchedDurationHrs1.Value * 100 + frmModule.udSchedDurationMins1.Value)

            ' The start time can never be out of UInt16 range, because the hour is at most 23 and
            ' the minute at most 59.
            frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3) = Convert.ToUInt16(SchedulerStartTime1)
            frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3) = Convert.ToUInt16(SchedulerDuration1)
            frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3) = Convert.ToUInt16(frmModule.chSchdLoadEn1.CheckState)
            ' Rows 17 to 22 repeat the layout of rows 11 to 16 for the second schedule, using the
            ' controls whose names end in 2.
            frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3) = Convert.ToUInt16(frmModule.cbSchedEnable2.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3) = frmModule.cbShedOccur2.SelectedIndex
            ' This uses the same three-way choice as the first schedule, this time keyed on row 18
            ' and writing row 19.
            If frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3) = 0 Then
                frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3) = 0
            ElseIf frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3) = 1 Then
                frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3) = frmModule.cbSchedulerWeekDay2.SelectedIndex
            Else
                frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3) = Convert.ToUInt16(frmModule.udSchedulerMonthDay2.Value)
            End If

            ' Packed the same way as the first schedule: 06:00 gives 600.
            SchedulerStartTime2 = frmModule.dtpSchedulerStartTime2.Value.Hour * 100 + frmModule.dtpSchedulerStartTime2.Value.Minute
            ' The second duration is packed the same way: 1 hour 15 minutes gives 115.
            SchedulerDuration2 = Convert.ToInt32(frmModule.udSchedDurationHrs2.Value * 100 + frmModule.udSchedDurationMins2.Value)

            frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3) = Convert.ToUInt16(SchedulerStartTime2)
            frmMain.FileSavingDataSet.Tables(0).Rows(21).Item(3) = Convert.ToUInt16(SchedulerDuration2)
            frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3) = Convert.ToUInt16(frmModule.chSchdLoadEn2.CheckState)


            'DIGITAL INPUTS
            'Digital Input A Source
            'Digital Input A Polarity
            'Digital Input A Action
            'Digital Input A Activation
            'Digital Input A Delay
            'Digital Input B Source
            'Digital Input B Polarity
            'Digital Input B Action
            'Digital Input B Activation
            'Digital Input B Delay
            'Digital Input C Source
            'Digital Input C Polarity
            'Digital Input C Action
            'Digital Input C Activation
            'Digital Input C Delay
            'Digital Input D Source
            'Digital Input D Polarity
            'Digital Input D Action
            'Digital Input D Activation
            'Digital Input D Delay
            'Digital Input E Source
            'Digital Input E Polarity
            'Digital Input E Action
            'Digital Input E Activation
            'Digital Input E Delay
            frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 45)
            ' Input A occupies rows 23 to 27. The source row comes from GetIntegerFromString on
            ' the selected item text with 45 as the second argument. Polarity, action and
            ' activation store combo indices, and the delay is scaled.
            frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3) = DigitalInputs.cbDIAPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3) = DigitalInputs.cbDIAAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3) = DigitalInputs.cbDIAActiv.SelectedIndex
            ' Each delay is multiplied by the factor stored for its own row before conversion. For
            ' example, 2.5 with a factor of 10 is stored as 25. A negative or too-large product
            ' throws an OverflowException and returns False.
            frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * Parameter_array_SGC120_R2(27, 5))

            ' Input B uses rows 28 to 32 in the same order as input A. If no source item is
            ' selected, SelectedItem is Nothing, ToString throws, and the function returns False.
            frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 45)
            frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3) = DigitalInputs.cbDIBPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3) = DigitalInputs.cbDIBAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3) = DigitalInputs.cbDIBActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * Parameter_array_SGC120_R2(32, 5))

            ' Input C occupies rows 33 to 37, in the same order and with the same scaling as
            ' inputs A and B.
            frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 45)
            frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3) = DigitalInputs.cbDICPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3) = DigitalInputs.cbDICAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3) = DigitalInputs.cbDICActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * Parameter_array_SGC120_R2(37, 5))

            ' Input D occupies rows 38 to 42.
            frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 45)
            frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3) = DigitalInputs.cbDIDPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3) = DigitalInputs.cbDIDAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3) = DigitalInputs.cbDIDActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(42).Item(3) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * Parameter_array_SGC120_R2(42, 5))

            ' Input E occupies rows 43 to 47. It is the last input taken from the DigitalInputs
            ' form; the next groups come from InputSensorCalib.
            frmMain.FileSavingDataSet.Tables(0).Rows(43).Item(3) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 45)
            frmMain.FileSavingDataSet.Tables(0).Rows(44).Item(3) = DigitalInputs.cbDIEPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(45).Item(3) = DigitalInputs.cbDIEAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(46).Item(3) = DigitalInputs.cbDIEActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(47).Item(3) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * Parameter_array_SGC120_R2(47, 5))

            ' The engine-temperature digital input uses rows 49 to 53 with the same five-field
            ' layout. Row 48, which sits between them, is written later with the analog source
            ' index.
            frmMain.FileSavingDataSet.Tables(0).Rows(49).Item(3) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 45)
            frmMain.FileSavingDataSet.Tables(0).Rows(50).Item(3) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(51).Item(3) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(52).Item(3) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(53).Item(3) = Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_SGC120_R2(53, 5))
            ' The input read through the DIH controls uses rows 76 to 80, with the same source,
            ' polarity, action, activation and delay order.
            frmMain.FileSavingDataSet.Tables(0).Rows(76).Item(3) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 45)
            frmMain.FileSavingDataSet.Tables(0).Rows(77).Item(3) = InputSensorCalib.cbDIHPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(78).Item(3) = InputSensorCalib.cbDIHAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(79).Item(3) = InputSensorCalib.cbDIHActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(80).Item(3) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * Parameter_array_SGC120_R2(80, 5))

            'LOPRESISTIVEDIGITALINPUT_SOURCE 111
            'LOPRESISTIVEDIGITALINPUT_POLARITY 112
            'LOPRESISTIVEDIGITALINPUT_ACTION 113
            'LOPRESISTIVEDIGITALINPUT_ACTIVATION 114
            'LOPRESISTIVEDIGITALINPUT_DELAY 115

            frmMain.FileSavingDataSet.Tables(0).Rows(111).Item(3) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 45)
            ' These are the LOP resistive digital-input rows 111 to 115 listed above. The source
            ' on row 111 uses the same GetIntegerFromString call with 45.
            frmMain.FileSavingDataSet.Tables(0).Rows(112).Item(3) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(113).Item(3) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(114).Item(3) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
            ' The delay is scaled by the factor for row 115, so it follows the same rounding and
            ' overflow rules as the other input delays.
            frmMain.FileSavingDataSet.Tables(0).Rows(115).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_SGC120_R2(115, 5))


            ' The analog source indices sit in rows 48, 75, 110 and 116, next to the digital-input
            ' groups they belong to. Only the row number matters, so the order in which these
            ' statements are written does not change the result.
            frmMain.FileSavingDataSet.Tables(0).Rows(48).Item(3) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(75).Item(3) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(110).Item(3) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(116).Item(3) = InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex
            'FUEL LOW SIGNAL
            'Fuel low Signal Shutdown Threshold Enable 81
            'Fuel low Signal Shutdown Threshold 82
            'Fuel low Signal Warning Threshold Enable 83
            'Fuel low Signal Warning Threshold 84
            'Fuel tank ratio 85
            'Fuel theft alarm  86
            'Fuel theft alarm threshold 87
            'Fuel low signal action 88
            'Fuel level sensor reference 89
            frmMain.FileSavingDataSet.Tables(0).Rows(81).Item(3) = Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState)
            ' Each threshold is multiplied by the factor for its own row. A fractional result is
            ' rounded to the nearest integer by Convert.ToUInt16.
            frmMain.FileSavingDataSet.Tables(0).Rows(82).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_SGC120_R2(82, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(83).Item(3) = Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(84).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_SGC120_R2(84, 5))
            ' Fuel tank ratio, on row 85, is scaled by the factor stored for that row.
            frmMain.FileSavingDataSet.Tables(0).Rows(85).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * Parameter_array_SGC120_R2(85, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(86).Item(3) = Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(87).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_SGC120_R2(87, 5))
            ' Rows 88 and 89 store the action and reference as plain combo indices, with no
            ' scaling.
            frmMain.FileSavingDataSet.Tables(0).Rows(88).Item(3) = InputSensorCalib.cbFuelAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(89).Item(3) = InputSensorCalib.cbFlsReference.SelectedIndex

            'TEMPERATURE
            'AI Engine temperature cct fault action 54
            frmMain.FileSavingDataSet.Tables(0).Rows(54).Item(3) = InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex
            '----------------------------S4 MOVED ENGINE TEMP----------------------------
            'S4 selection
            'S4 source
            'S4 polarity
            'S4 action
            'S4 activation
            'S4 digital input delay
            'S4 prot shutdown enable
            'S4 shutdown threshold
            'S4 protection warning enable
            'S4 warning threshold
            'S4 circuit fault action

            '#####################################################################
            frmMain.FileSavingDataSet.Tables(0).Rows(137).Item(3) = InputSensorCalib.cbS4SensorSelection.SelectedIndex
            ' The S4 group fills rows 137 to 147 in the order of the list above. The sensor
            ' selection on row 137 is an index, and the digital-input source reuses
            ' GetIntegerFromString with 45.
            frmMain.FileSavingDataSet.Tables(0).Rows(138).Item(3) = GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString, 45)
            frmMain.FileSavingDataSet.Tables(0).Rows(139).Item(3) = InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(140).Item(3) = InputSensorCalib.cbS4DigitalInputAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(141).Item(3) = InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex
            ' The delay and the two thresholds on rows 144 and 146 each use the factor for their
            ' own row. Rows 143 and 145 store check states.
            frmMain.FileSavingDataSet.Tables(0).Rows(142).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4DigitalInputDelay.Value * Parameter_array_SGC120_R2(142, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(143).Item(3) = Convert.ToUInt16(InputSensorCalib.chS4ShutdownEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(144).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4ShutdownThreshold.Value * Parameter_array_SGC120_R2(144, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(145).Item(3) = Convert.ToUInt16(InputSensorCalib.chS4WarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(146).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4WarningThreshold.Value * Parameter_array_SGC120_R2(146, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(147).Item(3) = InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex

            ' The curve format is chosen by comparing the selected item with fixed display texts,
            ' so renaming an item in the combo box changes which branch runs. When nothing is
            ' selected, neither text matches and the default curve below is written.
            If InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor (4-20 mA LOP)" Then
                ' Ten points are stored as pairs: point idx puts x in row 148 + 2*idx and y in row
                ' 149 + 2*idx. Index 0 uses rows 148 and 149, and index 9 uses rows 166 and 167.
                For idx As Integer = 0 To 9
                    ' In this mode x must be whole-number text. Integer.Parse throws on text such
                    ' as "4.5" or an empty box, and the function then returns False.
                    frmMain.FileSavingDataSet.Tables(0).Rows(148 + 2 * idx).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbS4x(idx).Text))
                    ' Commas are turned into dots so that both decimal styles parse under the
                    ' invariant culture: "1,5" becomes "1.5". CommaConvDot is a field on frmMain
                    ' used only as scratch space here.
                    frmMain.CommaConvDot = InputSensorCalib.tbS4y(idx).Text.Replace(",", ".")
                    ' All ten y values use the factor for row 149, not the factor for each point's
                    ' own row. Int16 keeps the sign, so negative y values are allowed within the
                    ' Int16 range.
                    frmMain.FileSavingDataSet.Tables(0).Rows(149 + 2 * idx).Item(3) = Convert.ToInt16((Double.Parse(frmMain.CommaConvDot, System.Globalization.CultureInfo.InvariantCulture)) * Parameter_array_SGC120_R2(149, 5))
                Next
            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "LOP (0-5V) Sensor" Then
                For idx As Integer = 0 To 9
                    ' In the 0 to 5 V mode, x is a decimal multiplied by 10. For example, "2.5" is
                    ' stored as 25. Double.Parse uses the current culture here, without the comma
                    ' replacement.
                    frmMain.FileSavingDataSet.Tables(0).Rows(148 + 2 * idx).Item(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbS4x(idx).Text) * 10)
                    ' The y values are parsed with the current culture and scaled by the factor
                    ' for row 149, as in the mA branch.
                    frmMain.FileSavingDataSet.Tables(0).Rows(149 + 2 * idx).Item(3) = Convert.ToInt16((Double.Parse(InputSensorCalib.tbS4y(idx).Text)) * Parameter_array_SGC120_R2(149, 5))
                Next
            Else
                For idx As Integer = 0 To 9
                    ' For any other selection, every point is set to x = 4 and y = 100. The stored
                    ' curve is then flat, and its rows still hold valid numbers.
                    frmMain.FileSavingDataSet.Tables(0).Rows(148 + 2 * idx).Item(3) = 4 'In A0 Value 4mA
                    frmMain.FileSavingDataSet.Tables(0).Rows(149 + 2 * idx).Item(3) = 100
                Next
            End If


            ' #############################################################
            ' ########## LOP, ENGINE TEMP AND FUEL LEVEL CURVES ###########
            ' #############################################################

            For idx As Integer = 0 To 9

                ' The LOP curve fills rows 117 to 136 as x,y pairs at 117 + 2*idx and 118 + 2*idx.
                ' Integer.Parse needs whole-number x text.
                frmMain.FileSavingDataSet.Tables(0).Rows(117 + 2 * idx).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(idx).Text))
                frmMain.CommaConvDot = InputSensorCalib.tbLOPy(idx).Text.Replace(",", ".")
                ' Every LOP y value uses the factor for row 118. The comma-to-dot step lets "2,5"
                ' and "2.5" parse the same way.
                frmMain.FileSavingDataSet.Tables(0).Rows(118 + 2 * idx).Item(3) = Convert.ToUInt16((Double.Parse(frmMain.CommaConvDot, System.Globalization.CultureInfo.InvariantCulture)) * Parameter_array_SGC120_R2(118, 5))

                ' The engine-temperature curve fills rows 55 to 74 as pairs at 55 + 2*idx and 56 +
                ' 2*idx, in the same loop.
                frmMain.FileSavingDataSet.Tables(0).Rows(55 + 2 * idx).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(idx).Text))
                ' Each y is offset by 273 before it is stored as a signed Int16. For example, 90
                ' becomes 363 and -40 becomes 233. This value is parsed with the current culture
                ' and is not scaled.
                frmMain.FileSavingDataSet.Tables(0).Rows(56 + 2 * idx).Item(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbETy(idx).Text) + 273)

                ' The fuel-level curve fills rows 90 to 109 as pairs at 90 + 2*idx and 91 + 2*idx.
                frmMain.FileSavingDataSet.Tables(0).Rows(90 + 2 * idx).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(idx).Text))
                ' Every fuel y value uses the factor for row 91. A negative product cannot fit in
                ' UInt16, so it throws and the function returns False.
                frmMain.FileSavingDataSet.Tables(0).Rows(91 + 2 * idx).Item(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(idx).Text) * Parameter_array_SGC120_R2(91, 5))

            Next


            'DIGITAL OUTPUTS
            'Digital Output A Source 168
            'Digital output A polarity 169
            'Digital output B Source 170
            'Digital output B polarity 171
            'Digital output C Source 172
            'Digital output C polarity 173
            'Digital output D Source 174
            'Digital output D polarity 175
            'Digital output E Source 176
            'Digital output E polarity 177
            'Digital output F Source 178
            'Digital output F polarity 179
            '----------------------------------------
            ' #############################################################
            ' ######################## TIMERS #############################
            ' #############################################################
            'Crank time 180
            'Crank rest time 181
            'manual start delay 182
            'auto start delay 183
            'Monitor on delay 184
            'MCB Open / Close delay 185
            'Transfer time 186
            'Warm_up delay 187
            'Return delay 188
            'Cooldown time 189
            'Fail to stop time 190
            'Stop solenoid hold time 191
            'transition t1 action(42) 192
            'Power save 193
            'Pagedisplay 194
            'Deep Sleep (40) 195
            'aud alarm timer (41) 196
            'test mode timer (203) 197
            '--------------------------------------------------------------------
            frmMain.FileSavingDataSet.Tables(0).Rows(168).Item(3) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 142)
            ' The output rows alternate between source (even rows 168 to 178) and polarity (odd
            ' rows 169 to 179) for outputs A to F. Sources pass 142 and polarities pass 167 as the
            ' second GetIntegerFromString argument, and both use the selected item text instead of
            ' its index.
            frmMain.FileSavingDataSet.Tables(0).Rows(169).Item(3) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(170).Item(3) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 142)
            frmMain.FileSavingDataSet.Tables(0).Rows(171).Item(3) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(172).Item(3) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 142)
            frmMain.FileSavingDataSet.Tables(0).Rows(173).Item(3) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(174).Item(3) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 142)
            frmMain.FileSavingDataSet.Tables(0).Rows(175).Item(3) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(176).Item(3) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 142)
            frmMain.FileSavingDataSet.Tables(0).Rows(177).Item(3) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(178).Item(3) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 142)
            frmMain.FileSavingDataSet.Tables(0).Rows(179).Item(3) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)

            ' #############################################################
            ' ################# GENERATOR AND MAINS Timers TAB ################
            ' #############################################################

            frmMain.FileSavingDataSet.Tables(0).Rows(180).Item(3) = Convert.ToUInt16(frmTimers.udCrankTime.Value * Parameter_array_SGC120_R2(180, 5))
            ' The timer rows 180 to 197 each scale their up-down value by the factor for the same
            ' row. For example, a crank rest of 5 with a factor of 1 is stored as 5, and with a
            ' factor of 10 as 50.
            frmMain.FileSavingDataSet.Tables(0).Rows(181).Item(3) = Convert.ToUInt16(frmTimers.udCrankRest.Value * Parameter_array_SGC120_R2(181, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(182).Item(3) = Convert.ToUInt16(frmTimers.udManStartDelay.Value * Parameter_array_SGC120_R2(182, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(183).Item(3) = Convert.ToUInt16(frmTimers.udAutoStartDelay.Value * Parameter_array_SGC120_R2(183, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(184).Item(3) = Convert.ToUInt16(frmTimers.udMonOn.Value * Parameter_array_SGC120_R2(184, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(185).Item(3) = Convert.ToUInt16(frmTimers.udMainsTrans.Value * Parameter_array_SGC120_R2(185, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(186).Item(3) = Convert.ToUInt16(frmTimers.udGenTrans.Value * Parameter_array_SGC120_R2(186, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3) = Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * Parameter_array_SGC120_R2(187, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(188).Item(3) = Convert.ToUInt16(frmTimers.udReturnDelay.Value * Parameter_array_SGC120_R2(188, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(189).Item(3) = Convert.ToUInt16(frmTimers.udCoolTime.Value * Parameter_array_SGC120_R2(189, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(190).Item(3) = Convert.ToUInt16(frmTimers.udFailStop.Value * Parameter_array_SGC120_R2(190, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(191).Item(3) = Convert.ToUInt16(frmTimers.udStopSol.Value * Parameter_array_SGC120_R2(191, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(192).Item(3) = Convert.ToUInt16(frmTimers.udTransTime.Value * Parameter_array_SGC120_R2(192, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(193).Item(3) = Convert.ToUInt16(frmTimers.udPowerSave.Value * Parameter_array_SGC120_R2(193, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(194).Item(3) = Convert.ToUInt16(frmTimers.udPageDisplay.Value * Parameter_array_SGC120_R2(194, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(195).Item(3) = Convert.ToUInt16(frmTimers.udDeepSleep.Value * Parameter_array_SGC120_R2(195, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(196).Item(3) = Convert.ToUInt16(frmTimers.udAudAlarm.Value * Parameter_array_SGC120_R2(196, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(197).Item(3) = Convert.ToUInt16(frmTimers.udTestMode.Value * Parameter_array_SGC120_R2(197, 5))
            '--------------------------------------------------------------------

            ' #############################################################
            ' ############### GENERATOR Generator TAB ################
            ' #############################################################

            If frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False Then
                ' Row 198 is written only when exactly one of the two radio buttons is checked. If
                ' both or neither are checked, the row keeps whatever value it held before this
                ' call.
                frmMain.FileSavingDataSet.Tables(0).Rows(198).Item(3) = 1
            ElseIf frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False Then
                frmMain.FileSavingDataSet.Tables(0).Rows(198).Item(3) = 0
            End If
            ' The pole count and AC system are stored as combo indices, not as the numbers shown
            ' in the lists.
            frmMain.FileSavingDataSet.Tables(0).Rows(199).Item(3) = frmGenerator.cbPoles.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(200).Item(3) = frmGenerator.cbACSys.SelectedIndex
            ' The voltage and frequency rows are multiplied by their own row factors before the
            ' UInt16 conversion.
            frmMain.FileSavingDataSet.Tables(0).Rows(201).Item(3) = Convert.ToUInt16(frmGenerator.udLoadVolt.Value * Parameter_array_SGC120_R2(201, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(202).Item(3) = Convert.ToUInt16(frmGenerator.udLoadFreq.Value * Parameter_array_SGC120_R2(202, 5))
            ' The phase-reversal and auto-load-transfer flags on rows 203 and 205 store check
            ' states. Row 204 stores the action index between them.
            frmMain.FileSavingDataSet.Tables(0).Rows(203).Item(3) = Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(204).Item(3) = frmGenerator.cbDGPhaseRotAct.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(205).Item(3) = Convert.ToUInt16(frmGenerator.cbLMAutoLoadTfr.CheckState)
            ' The under-voltage, over-voltage, under-frequency and over-frequency protections each
            ' take an enable/threshold pair on rows 206 to 221. Enables are check states, and
            ' thresholds are scaled by the factor for their own row.
            frmMain.FileSavingDataSet.Tables(0).Rows(206).Item(3) = Convert.ToUInt16(frmGenerator.chUVShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(207).Item(3) = Convert.ToUInt16(frmGenerator.udUVShutTh.Value * Parameter_array_SGC120_R2(207, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(208).Item(3) = Convert.ToUInt16(frmGenerator.chUVWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(209).Item(3) = Convert.ToUInt16(frmGenerator.udUVWarTh.Value * Parameter_array_SGC120_R2(209, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(210).Item(3) = Convert.ToUInt16(frmGenerator.chOVShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(211).Item(3) = Convert.ToUInt16(frmGenerator.udOVShutTh.Value * Parameter_array_SGC120_R2(211, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(212).Item(3) = Convert.ToUInt16(frmGenerator.chOVWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(213).Item(3) = Convert.ToUInt16(frmGenerator.udOVWarTh.Value * Parameter_array_SGC120_R2(213, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(214).Item(3) = Convert.ToUInt16(frmGenerator.chUFShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(215).Item(3) = Convert.ToUInt16(frmGenerator.udUFShutTh.Value * Parameter_array_SGC120_R2(215, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(216).Item(3) = Convert.ToUInt16(frmGenerator.chUFWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(217).Item(3) = Convert.ToUInt16(frmGenerator.udUFWarTh.Value * Parameter_array_SGC120_R2(217, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(218).Item(3) = Convert.ToUInt16(frmGenerator.chOFShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(219).Item(3) = Convert.ToUInt16(frmGenerator.udOFShutTh.Value * Parameter_array_SGC120_R2(219, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(220).Item(3) = Convert.ToUInt16(frmGenerator.chOFWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(221).Item(3) = Convert.ToUInt16(frmGenerator.udOFWarTh.Value * Parameter_array_SGC120_R2(221, 5))
            ' The CT and overcurrent settings on rows 222 to 227 mix scaled numbers with combo
            ' indices for the action and the CT location.
            frmMain.FileSavingDataSet.Tables(0).Rows(222).Item(3) = Convert.ToUInt16(frmGenerator.udCTPri.Value * Parameter_array_SGC120_R2(222, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(223).Item(3) = frmGenerator.cbOCAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(224).Item(3) = Convert.ToUInt16(frmGenerator.udOCTh.Value * Parameter_array_SGC120_R2(224, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(225).Item(3) = Convert.ToUInt16(frmGenerator.udOCDelay.Value * Parameter_array_SGC120_R2(225, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(226).Item(3) = Convert.ToUInt16(frmGenerator.udCTCalibFac.Value * Parameter_array_SGC120_R2(226, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(227).Item(3) = frmGenerator.cbCTLocation.SelectedIndex
            ' The generator rating, overload and load-unbalance settings on rows 228 to 234 follow
            ' the same pattern: scaled thresholds and delays alongside action indices.
            frmMain.FileSavingDataSet.Tables(0).Rows(228).Item(3) = Convert.ToUInt16(frmGenerator.udGenRate.Value * Parameter_array_SGC120_R2(228, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(229).Item(3) = frmGenerator.cbOLAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(230).Item(3) = Convert.ToUInt16(frmGenerator.udLoadMonTh.Value * Parameter_array_SGC120_R2(230, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(231).Item(3) = Convert.ToUInt16(frmGenerator.udOLDelay.Value * Parameter_array_SGC120_R2(231, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(232).Item(3) = frmGenerator.cbLoadUnbalAction1.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(233).Item(3) = Convert.ToUInt16(frmGenerator.udLoadUnbalTh1.Value * Parameter_array_SGC120_R2(233, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(234).Item(3) = Convert.ToUInt16(frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_SGC120_R2(234, 5))

            ' #############################################################
            ' #############################################################
            ' ############### MAINS TAB              #######################
            ' #############################################################
            '----------------------------------------
            'MainsPage
            'MainsSys11
            'AltPhRevDetection
            'PhaseRotAct 
            '------------------------------------------------
            frmMain.FileSavingDataSet.Tables(0).Rows(235).Item(3) = Convert.ToUInt16(frmMains.chMainsMonEn.CheckState)
            ' The mains configuration rows 235 to 239 hold monitoring, system type, phase-reversal
            ' detection, rotation action and partial-healthy detection, in that order.
            frmMain.FileSavingDataSet.Tables(0).Rows(236).Item(3) = frmMains.cbMainsSys11.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(237).Item(3) = Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(238).Item(3) = frmMains.cbMainsPhaseRotAct.SelectedIndex
            ' Row 239 is a check state, so it stores 0, 1 or 2 like the other check-box rows.
            frmMain.FileSavingDataSet.Tables(0).Rows(239).Item(3) = Convert.ToUInt16(frmMains.chMainsPartialHealthyDetect.CheckState)
            '----------------------------------------

            frmMain.FileSavingDataSet.Tables(0).Rows(240).Item(3) = Convert.ToUInt16(frmMains.chUVEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(241).Item(3) = Convert.ToUInt16(frmMains.udUVTrip.Value * Parameter_array_SGC120_R2(242, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(242).Item(3) = Convert.ToUInt16(frmMains.udUVReturn.Value * Parameter_array_SGC120_R2(241, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(243).Item(3) = Convert.ToUInt16(frmMains.chOVEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(244).Item(3) = Convert.ToUInt16(frmMains.udOVTrip.Value * Parameter_array_SGC120_R2(245, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(245).Item(3) = Convert.ToUInt16(frmMains.udOVReturn.Value * Parameter_array_SGC120_R2(244, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(246).Item(3) = Convert.ToUInt16(frmMains.chUFEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(247).Item(3) = Convert.ToUInt16(frmMains.udUFTrip.Value * Parameter_array_SGC120_R2(248, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(248).Item(3) = Convert.ToUInt16(frmMains.udUFReturn.Value * Parameter_array_SGC120_R2(247, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(249).Item(3) = Convert.ToUInt16(frmMains.chOFEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(250).Item(3) = Convert.ToUInt16(frmMains.udOFTrip.Value * Parameter_array_SGC120_R2(251, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(251).Item(3) = Convert.ToUInt16(frmMains.udOFReturn.Value * Parameter_array_SGC120_R2(250, 5))


            ' #############################################################
            ' #############################################################
            ' ################ ENGINE TAB ################
            ' #############################################################

            frmMain.FileSavingDataSet.Tables(0).Rows(252).Item(3) = Convert.ToUInt16(frmEngine.udStartAttempts.Value * Parameter_array_SGC120_R2(252, 5))
            ' The engine tab fills rows 252 to 317. The start-attempt count is scaled like every
            ' other numeric row, so a factor other than 1 changes the stored count.
            frmMain.FileSavingDataSet.Tables(0).Rows(253).Item(3) = Convert.ToUInt16(frmEngine.chDisOil.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(254).Item(3) = Convert.ToUInt16(frmEngine.udDisOilTh.Value * Parameter_array_SGC120_R2(254, 5))
            ' Rows 255 to 257 are three separate check states with no threshold attached.
            frmMain.FileSavingDataSet.Tables(0).Rows(255).Item(3) = Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(256).Item(3) = Convert.ToUInt16(frmEngine.chPresMonStartSensor.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(257).Item(3) = Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(258).Item(3) = Convert.ToUInt16(frmEngine.udPresTranTime.Value * Parameter_array_SGC120_R2(258, 5))
            ' The disconnect frequency and speed on rows 259 and 260 each take the factor for
            ' their own row.
            frmMain.FileSavingDataSet.Tables(0).Rows(259).Item(3) = Convert.ToUInt16(frmEngine.udDisFreq.Value * Parameter_array_SGC120_R2(259, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(260).Item(3) = Convert.ToUInt16(frmEngine.udDisSpeed.Value * Parameter_array_SGC120_R2(260, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(261).Item(3) = Convert.ToUInt16(frmEngine.cbChrgAltVolten.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(262).Item(3) = Convert.ToUInt16(frmEngine.udChrgAltVoltThresh.Value * Parameter_array_SGC120_R2(262, 5))
            ' The engine speed source on row 263 is a combo index. The tooth count and frequency
            ' on rows 264 and 265 are scaled numbers.
            frmMain.FileSavingDataSet.Tables(0).Rows(263).Item(3) = frmEngine.cbEngineSpeed.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(264).Item(3) = Convert.ToUInt16(frmEngine.udTeeth.Value * Parameter_array_SGC120_R2(264, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(265).Item(3) = Convert.ToUInt16(frmEngine.udWpointFreq.Value * Parameter_array_SGC120_R2(265, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(266).Item(3) = Convert.ToUInt16(frmEngine.chUSShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(267).Item(3) = Convert.ToUInt16(frmEngine.udUSShutTh.Value * Parameter_array_SGC120_R2(267, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(268).Item(3) = Convert.ToUInt16(frmEngine.udUSShutDelay.Value * Parameter_array_SGC120_R2(268, 5))
            ' The over-speed rows 269 to 271 have no enable row before them, unlike the
            ' under-speed group on rows 266 to 268.
            frmMain.FileSavingDataSet.Tables(0).Rows(269).Item(3) = Convert.ToUInt16(frmEngine.udOSShutTh.Value * Parameter_array_SGC120_R2(269, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(270).Item(3) = Convert.ToUInt16(frmEngine.udOSShutDelay.Value * Parameter_array_SGC120_R2(270, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(271).Item(3) = Convert.ToUInt16(frmEngine.udOvrSpdLmit2.Value * Parameter_array_SGC120_R2(271, 5))
            ' The low-battery, high-battery and charge-alternator groups on rows 272 to 280 are
            ' each stored as action index, scaled threshold and scaled delay.
            frmMain.FileSavingDataSet.Tables(0).Rows(272).Item(3) = frmEngine.cbLowBatAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(273).Item(3) = Convert.ToUInt16(frmEngine.udLowBatTh.Value * Parameter_array_SGC120_R2(273, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(274).Item(3) = Convert.ToUInt16(frmEngine.udLowBatDelay.Value * Parameter_array_SGC120_R2(274, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(275).Item(3) = frmEngine.cbHighBatAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(276).Item(3) = Convert.ToUInt16(frmEngine.udHighBatTh.Value * Parameter_array_SGC120_R2(276, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(277).Item(3) = Convert.ToUInt16(frmEngine.udHighBatDelay.Value * Parameter_array_SGC120_R2(277, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(278).Item(3) = frmEngine.cbCAAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(279).Item(3) = Convert.ToUInt16(frmEngine.udCAFailTh.Value * Parameter_array_SGC120_R2(279, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(280).Item(3) = Convert.ToUInt16(frmEngine.udCADelay.Value * Parameter_array_SGC120_R2(280, 5))
            ' The preheat time, temperature enable and temperature are on rows 281 to 283.
            frmMain.FileSavingDataSet.Tables(0).Rows(281).Item(3) = Convert.ToUInt16(frmEngine.udPHTime.Value * Parameter_array_SGC120_R2(281, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(282).Item(3) = Convert.ToUInt16(frmEngine.chPHTempEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(283).Item(3) = Convert.ToUInt16(frmEngine.udPHTemp.Value * Parameter_array_SGC120_R2(283, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(284).Item(3) = frmEngine.cbEngType.SelectedIndex
            ' The engine type, source address and target speed are on rows 284 to 286. The address
            ' goes through the same row-factor scaling as the other numeric rows.
            frmMain.FileSavingDataSet.Tables(0).Rows(285).Item(3) = Convert.ToUInt16(frmEngine.udEngSourceAddress.Value * Parameter_array_SGC120_R2(285, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(286).Item(3) = Convert.ToUInt16(frmEngine.udEngTargetSpeed.Value * Parameter_array_SGC120_R2(286, 5))
            ' Rows 287 to 294 are eight independent check states for values read from, or commands
            ' sent to, the ECU, each stored as 0, 1 or 2.
            frmMain.FileSavingDataSet.Tables(0).Rows(287).Item(3) = Convert.ToUInt16(frmEngine.chEngOilPressFrmECU.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(288).Item(3) = Convert.ToUInt16(frmEngine.chEngCoolTempFrmECU.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(289).Item(3) = Convert.ToUInt16(frmEngine.chEngSpeedFrmECU.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(290).Item(3) = Convert.ToUInt16(frmEngine.chEngRunHrsFrmECU.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(291).Item(3) = Convert.ToUInt16(frmEngine.chEngBatVoltFrmECU.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(292).Item(3) = Convert.ToUInt16(frmEngine.chEngPreheatCmdToECU.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(293).Item(3) = Convert.ToUInt16(frmEngine.chEngStrtCmdToECU.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(294).Item(3) = Convert.ToUInt16(frmEngine.chEngStopCmdToECU.CheckState)
            ' Rows 295 to 309 hold five action/activation/delay triples: communication, amber,
            ' red, malfunction and protection. Only the delay in each triple is scaled.
            frmMain.FileSavingDataSet.Tables(0).Rows(295).Item(3) = frmEngine.cbEngCommAct.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(296).Item(3) = frmEngine.cbEngCommActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(297).Item(3) = Convert.ToUInt16(frmEngine.udEngCommActivDelay.Value * Parameter_array_SGC120_R2(297, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(298).Item(3) = frmEngine.cbEngAmberAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(299).Item(3) = frmEngine.cbEngAmberActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(300).Item(3) = Convert.ToUInt16(frmEngine.udEngAmberActivDelay.Value * Parameter_array_SGC120_R2(300, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(301).Item(3) = frmEngine.cbEngRedAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(302).Item(3) = frmEngine.cbEngRedActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(303).Item(3) = Convert.ToUInt16(frmEngine.udEngRedActivDelay.Value * Parameter_array_SGC120_R2(303, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(304).Item(3) = frmEngine.cbEngMalfunAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(305).Item(3) = frmEngine.cbEngMalfunActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(306).Item(3) = Convert.ToUInt16(frmEngine.udEngMalfunActivDelay.Value * Parameter_array_SGC120_R2(306, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(307).Item(3) = frmEngine.cbEngProAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(308).Item(3) = frmEngine.cbEngProActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(309).Item(3) = Convert.ToUInt16(frmEngine.udEngProActivDelay.Value * Parameter_array_SGC120_R2(309, 5))
            ' The low- and high-level shutdown and warning settings on rows 310 to 317 are stored
            ' as check-state and scaled-threshold pairs.
            frmMain.FileSavingDataSet.Tables(0).Rows(310).Item(3) = Convert.ToUInt16(frmEngine.chEngLowLvlShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(311).Item(3) = Convert.ToUInt16(frmEngine.udEngLowLvlShutThresh.Value * Parameter_array_SGC120_R2(311, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(312).Item(3) = Convert.ToUInt16(frmEngine.chEngLowLvlWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(313).Item(3) = Convert.ToUInt16(frmEngine.udEngLowLvlWarThresh.Value * Parameter_array_SGC120_R2(313, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(314).Item(3) = Convert.ToUInt16(frmEngine.chEngHighLvlShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(315).Item(3) = Convert.ToUInt16(frmEngine.udEngHighLvlShutThresh.Value * Parameter_array_SGC120_R2(315, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(316).Item(3) = Convert.ToUInt16(frmEngine.chEngHighLvlWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(317).Item(3) = Convert.ToUInt16(frmEngine.udEngHighLvlWarThresh.Value * Parameter_array_SGC120_R2(317, 5))


            ' #############################################################
            ' #############################################################
            ' ################ MAINTENANCE TAB ################
            ' #############################################################
            frmMain.FileSavingDataSet.Tables(0).Rows(318).Item(3) = frmMaintenance.cbMnanceAction.SelectedIndex
            ' The maintenance action is an index. The hours value is scaled by the factor for row
            ' 319.
            frmMain.FileSavingDataSet.Tables(0).Rows(319).Item(3) = Convert.ToUInt16(frmMaintenance.udMnanceHrsValue.Value * Parameter_array_SGC120_R2(319, 5))

            ' The due date is split across three rows: the day goes to row 320, the month to row
            ' 321 and the year to row 322. Each part is multiplied by its own row factor and
            ' converted separately.
            frmMain.FileSavingDataSet.Tables(0).Rows(320).Item(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Day * Parameter_array_SGC120_R2(320, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(321).Item(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Month * Parameter_array_SGC120_R2(321, 5))

            ' The full year number is multiplied by the factor for row 322. If the product exceeds
            ' 65535, the conversion throws and the function returns False.
            frmMain.FileSavingDataSet.Tables(0).Rows(322).Item(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Year * Parameter_array_SGC120_R2(322, 5))

            '----------------------------------------

            ' #############################################################
            ' ############### GENERATOR GOVERNOR TAB ################
            ' #############################################################

            frmMain.FileSavingDataSet.Tables(0).Rows(323).Item(3) = frmGovernor.cbGovActApp.SelectedIndex
            ' The governor tab fills rows 323 to 342. The actuator application, direction and
            ' set-speed selection are indices, and every other value is scaled by its own row
            ' factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(324).Item(3) = Convert.ToUInt16(frmGovernor.udActSpeed1.Value * Parameter_array_SGC120_R2(324, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(325).Item(3) = frmGovernor.cbActDir1.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(326).Item(3) = Convert.ToUInt16(frmGovernor.udCrankBoost1.Value * Parameter_array_SGC120_R2(326, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(327).Item(3) = Convert.ToUInt16(frmGovernor.udInitLowSpdDelay.Value * Parameter_array_SGC120_R2(327, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(328).Item(3) = Convert.ToUInt16(frmGovernor.udInitLowSpd.Value * Parameter_array_SGC120_R2(328, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(329).Item(3) = Convert.ToUInt16(frmGovernor.udPidTrigSpd.Value * Parameter_array_SGC120_R2(329, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(330).Item(3) = Convert.ToUInt16(frmGovernor.udRampUpTime.Value * Parameter_array_SGC120_R2(330, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(331).Item(3) = Convert.ToUInt16(frmGovernor.udPIDOnTime.Value * Parameter_array_SGC120_R2(331, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(332).Item(3) = frmGovernor.cbSetSpeedSel1.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(333).Item(3) = Convert.ToUInt16(frmGovernor.udDroop1.Value * Parameter_array_SGC120_R2(333, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(334).Item(3) = Convert.ToUInt16(frmGovernor.udGenSetSpeed.Value * Parameter_array_SGC120_R2(334, 5))
            ' The PID gains, dither and trigger values are stored as unsigned integers after
            ' scaling. A gain whose scaled value is negative or above 65535 makes the whole call
            ' return False.
            frmMain.FileSavingDataSet.Tables(0).Rows(335).Item(3) = Convert.ToUInt16(frmGovernor.udGenPIDKp.Value * Parameter_array_SGC120_R2(335, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(336).Item(3) = Convert.ToUInt16(frmGovernor.udGenPIDKi.Value * Parameter_array_SGC120_R2(336, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(337).Item(3) = Convert.ToUInt16(frmGovernor.udGenPIDKd.Value * Parameter_array_SGC120_R2(337, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(338).Item(3) = Convert.ToUInt16(frmGovernor.udGenDither.Value * Parameter_array_SGC120_R2(338, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(339).Item(3) = Convert.ToUInt16(frmGovernor.udGenGSTrigger.Value * Parameter_array_SGC120_R2(339, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(340).Item(3) = Convert.ToUInt16(frmGovernor.udGenLoadFact.Value * Parameter_array_SGC120_R2(340, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(341).Item(3) = Convert.ToUInt16(frmGovernor.udGenUnloadFact.Value * Parameter_array_SGC120_R2(341, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(342).Item(3) = Convert.ToUInt16(frmGovernor.udRunSteps.Value * Parameter_array_SGC120_R2(342, 5))

            ' ### INPUTS LABELS ###
            For ind = 0 To 9
                ' Each of the ten label buffers is reset to 32 spaces on every call, so a shorter
                ' name never keeps characters from a previous, longer one.
                Aux_Inputs_Strings32(ind) = "                                "
            Next
            ' Digital inputs
            StartPosition = Aux_Inputs_Strings32(0).ToString.Length / 2
            ' The buffer was just reset to 32 spaces, so the line above gives 32 / 2 = 16, and
            ' this line gives 16 - 16 = 0. Every name is therefore placed at position 0 of its
            ' buffer.
            StartPosition = 16 - StartPosition
            ' Remove drops as many spaces as the name has characters, and Insert puts the name in
            ' their place, keeping the length at 32. For example, "FUEL" becomes "FUEL" followed
            ' by 28 spaces. An empty name leaves 32 spaces. A name longer than 32 characters makes
            ' Remove throw, and the function returns False.
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Remove(StartPosition, DigitalInputs.tbDIAName.Text.Length)
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Insert(StartPosition, DigitalInputs.tbDIAName.Text)

            StartPosition = Aux_Inputs_Strings32(1).ToString.Length / 2
            StartPosition = 16 - StartPosition
            ' Input B's name goes into slot 1 with the same Remove-then-Insert steps, so it also
            ' ends up 32 characters long.
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Remove(StartPosition, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Insert(StartPosition, DigitalInputs.tbDIBName.Text)

            StartPosition = Aux_Inputs_Strings32(2).ToString.Length / 2
            StartPosition = 16 - StartPosition
            ' Input C's name goes into slot 2.
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Remove(StartPosition, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Insert(StartPosition, DigitalInputs.tbDICName.Text)

            StartPosition = Aux_Inputs_Strings32(3).ToString.Length / 2
            StartPosition = 16 - StartPosition
            ' Input D's name goes into slot 3.
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Remove(StartPosition, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Insert(StartPosition, DigitalInputs.tbDIDName.Text)

            StartPosition = Aux_Inputs_Strings32(4).ToString.Length / 2
            StartPosition = 16 - StartPosition
            ' Input E's name goes into slot 4. It is the last name taken from the DigitalInputs
            ' form.
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Remove(StartPosition, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Insert(StartPosition, DigitalInputs.tbDIEName.Text)

            ' Digital inputs
            StartPosition = Aux_Inputs_Strings32(5).ToString.Length / 2
            StartPosition = 16 - StartPosition
            ' Slots 5 to 8 take their names from InputSensorCalib text boxes, starting with
            ' tbDIFName.
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Remove(StartPosition, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Insert(StartPosition, InputSensorCalib.tbDIFName.Text)

            StartPosition = Aux_Inputs_Strings32(6).ToString.Length / 2
            StartPosition = 16 - StartPosition
            ' The engine-temperature digital-input name goes into slot 6.
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Remove(StartPosition, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Insert(StartPosition, InputSensorCalib.tbEngTempDIName.Text)

            StartPosition = Aux_Inputs_Strings32(7).ToString.Length / 2
            StartPosition = 16 - StartPosition
            ' The DIH input name goes into slot 7.
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Remove(StartPosition, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Insert(StartPosition, InputSensorCalib.tbDIHName.Text)

            StartPosition = Aux_Inputs_Strings32(8).ToString.Length / 2
            StartPosition = 16 - StartPosition
            ' The S4 digital-input name goes into slot 8.
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Remove(StartPosition, InputSensorCalib.tbS4DigitalInputName.Text.Length)
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Insert(StartPosition, InputSensorCalib.tbS4DigitalInputName.Text)

            StartPosition = Aux_Inputs_Strings32(9).ToString.Length / 2
            StartPosition = 16 - StartPosition
            ' Slot 9 holds the profile id from frmModule rather than an input name. It is padded
            ' to 32 characters in the same way.
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Remove(StartPosition, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Insert(StartPosition, frmModule.tbProfileId.Text)

            ' The ten padded strings are copied to rows 344 to 353 in slot order.
            ' Aux_Inputs_Strings32 keeps the same values after the function returns.
            frmMain.FileSavingDataSet.Tables(0).Rows(344).Item(3) = Aux_Inputs_Strings32(0)
            frmMain.FileSavingDataSet.Tables(0).Rows(345).Item(3) = Aux_Inputs_Strings32(1)
            frmMain.FileSavingDataSet.Tables(0).Rows(346).Item(3) = Aux_Inputs_Strings32(2)
            frmMain.FileSavingDataSet.Tables(0).Rows(347).Item(3) = Aux_Inputs_Strings32(3)
            frmMain.FileSavingDataSet.Tables(0).Rows(348).Item(3) = Aux_Inputs_Strings32(4)
            frmMain.FileSavingDataSet.Tables(0).Rows(349).Item(3) = Aux_Inputs_Strings32(5)
            frmMain.FileSavingDataSet.Tables(0).Rows(350).Item(3) = Aux_Inputs_Strings32(6)
            frmMain.FileSavingDataSet.Tables(0).Rows(351).Item(3) = Aux_Inputs_Strings32(7)
            frmMain.FileSavingDataSet.Tables(0).Rows(352).Item(3) = Aux_Inputs_Strings32(8)
            frmMain.FileSavingDataSet.Tables(0).Rows(353).Item(3) = Aux_Inputs_Strings32(9)


            ' This point is reached only if every row above was written without an exception.
            Return True
        Catch ex As Exception
            ' The exception is discarded, so the caller sees only False. Rows written before the
            ' failing statement keep their new values, and later rows keep their old ones.
            Return False
        End Try
    End Function

End Module
