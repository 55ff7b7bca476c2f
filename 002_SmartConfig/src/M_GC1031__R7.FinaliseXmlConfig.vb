Imports System.Data.OleDb
Imports System.Type
Imports SmartConfig.frmMain


Partial Module M_GC1031__R7


    ''' <summary>
    ''' Copies every setting from the configuration screens into column 3 of the first table of
    ''' FileSavingDataSet, scaled to the stored units. It returns True only when every row has been
    ''' written. On any exception it returns False, and the rows already written keep their new
    ''' values.
    ''' </summary>
    Public Function FinaliseXmlConfig_GC1031_R7() As Boolean

        ' Starts as False and becomes True only after the Try block has finished every write. The
        ' label at the end returns it on both paths.
        Dim succeeded As Boolean

        ' All control reads and row writes share this one Try, so the first exception stops every
        ' later write. Rows before that point keep their new values and rows after it keep the
        ' values they already had, which can leave the table half updated.
        Try

            ' Curve point index, 0 to 9, used by all four curve loops. The row for point i is the
            ' base row plus 2 * i.
            Dim i As Integer
            ' Slot index for resetting the label buffer before the names are written.
            Dim j As UInt16
            ' Hour parts of the three start times, each already multiplied by 100, so hour 9
            ' becomes 900.
            Dim hour_temp, hour_temp1, hour_temp2 As Integer
            ' Packed HHMM results for the three start times. The initial 0 is always replaced
            ' before the value is written.
            Dim min_temp As Integer = 0
            Dim min_temp1 As Integer = 0
            Dim min_temp2 As Integer = 0

            ' The table is renamed before any row is written. If the DataSet is written with
            ' WriteXml, the table name becomes the element name of every row.
            FileSavingDataSet.Tables(0).TableName = "ParameterSet_GC1031_R7"
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            '     Local Module Parameters
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            FileSavingDataSet.Tables(0).Rows(0).Item(3) = frmModule.cbPowerOnMode.SelectedIndex
            ' A CheckState converts to 0 when unchecked, 1 when checked and 2 when indeterminate.
            FileSavingDataSet.Tables(0).Rows(1).Item(3) = Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)
            ' Deep sleep, histogram and auto clear warning use the same CheckState-to-number rule
            ' as the lamp test row.
            FileSavingDataSet.Tables(0).Rows(2).Item(3) = Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState)
            FileSavingDataSet.Tables(0).Rows(3).Item(3) = Convert.ToUInt16(frmModule.chHistogramEn.CheckState)
            FileSavingDataSet.Tables(0).Rows(4).Item(3) = Convert.ToUInt16(frmModule.chAutoClearWarningEnable.CheckState)
            ' The list index itself is stored, so reordering the items in a list changes the code
            ' written for every choice. When nothing is selected, the index is -1 and is written
            ' as it is.
            FileSavingDataSet.Tables(0).Rows(5).Item(3) = frmModule.cbLanguage.SelectedIndex
            ' Contrast is the one value here converted to a signed 16-bit number, so it may be
            ' negative. A fractional value is rounded, and a value outside -32768 to 32767 throws
            ' OverflowException, which makes the function return False.
            FileSavingDataSet.Tables(0).Rows(6).Item(3) = Convert.ToInt16(frmModule.udContrast.Value)
            ' The power save mode check box gives 0, 1 or 2 in the same way as the other check
            ' boxes.
            FileSavingDataSet.Tables(0).Rows(7).Item(3) = Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)
            ' Communication mode is stored as a list index, so the order of the items in
            ' cbCommMode sets the codes.
            FileSavingDataSet.Tables(0).Rows(8).Item(3) = frmModule.cbCommMode.SelectedIndex
            ' Val reads the leading number and never throws: "12x" gives 12, and text with no
            ' leading number gives 0.
            FileSavingDataSet.Tables(0).Rows(9).Item(3) = Val(frmModule.udMBSlave.Text)
            ' The baud rate is stored as its position in the list, not as the rate itself.
            ' Inserting a rate in the middle of the list shifts the code of every rate after it.
            FileSavingDataSet.Tables(0).Rows(10).Item(3) = frmModule.cbMBBaudrate.SelectedIndex
            ' Parity is stored as a list index in the same way, and the same ordering rule
            ' applies.
            FileSavingDataSet.Tables(0).Rows(11).Item(3) = frmModule.cbParityBit.SelectedIndex
            ' cbExOption and cbCycl are also stored as raw indices. An empty selection writes -1.
            FileSavingDataSet.Tables(0).Rows(12).Item(3) = frmModule.cbExOption.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(13).Item(3) = frmModule.cbCycl.SelectedIndex
            ' When nothing is selected in cbEvOcc, SelectedItem is Nothing and the ToString call
            ' throws. The function then returns False.
            FileSavingDataSet.Tables(0).Rows(14).Item(3) = GetIntegerFromString(frmModule.cbEvOcc.SelectedItem.ToString, 200)
            ' Row 15 is filled from one of two controls. When the first occurrence entry is
            ' selected, the day comes from the cbEvDay list index. Otherwise it comes from the
            ' numeric ndEvDay control.
            If frmModule.cbEvOcc.SelectedIndex = 0 Then
                ' This branch is taken only for index 0. An empty cbEvOcc has already thrown while
                ' row 14 was written, so -1 never reaches this test.
                FileSavingDataSet.Tables(0).Rows(15).Item(3) = frmModule.cbEvDay.SelectedIndex
            Else
                ' The numeric day is converted to UInt16. A fractional value is rounded, and a
                ' negative value throws, which makes the function return False.
                FileSavingDataSet.Tables(0).Rows(15).Item(3) = Convert.ToUInt16(frmModule.ndEvDay.Value)
            End If
            ' The start time is packed as HHMM in one value: 14:35 gives 1400 + 35 = 1435. The
            ' largest value, 2359, fits in UInt16. The same packing is used for rows 21 and 24.
            hour_temp = frmModule.dpStart.Value.Hour * 100
            min_temp = hour_temp + frmModule.dpStart.Value.Minute
            ' Packed time for the first event, written to row 16. 00:00 is stored as 0.
            FileSavingDataSet.Tables(0).Rows(16).Item(3) = Convert.ToUInt16(min_temp)
            ' Row 17 is the check box that follows the first event's time.
            FileSavingDataSet.Tables(0).Rows(17).Item(3) = Convert.ToUInt16(frmModule.chbECOcise.CheckState)
            ' The 45-minute option is stored as a list index.
            FileSavingDataSet.Tables(0).Rows(18).Item(3) = frmModule.cb45minBO.SelectedIndex
            ' The second event uses three rows: month index (19), day number (20) and packed start
            ' time (21).
            FileSavingDataSet.Tables(0).Rows(19).Item(3) = frmModule.cbEvMon1.SelectedIndex
            ' The day number is converted directly. A value above 65535 or below 0 throws
            ' OverflowException.
            FileSavingDataSet.Tables(0).Rows(20).Item(3) = Convert.ToUInt16(frmModule.ndEvDay1.Value)
            hour_temp1 = frmModule.dpEvStart1.Value.Hour * 100
            min_temp1 = hour_temp1 + frmModule.dpEvStart1.Value.Minute
            ' 07:05 gives 700 + 5 = 705, so the minutes always fill the last two digits.
            FileSavingDataSet.Tables(0).Rows(21).Item(3) = Convert.ToUInt16(min_temp1)
            ' The third event repeats the second event's three-row layout in rows 22 to 24.
            FileSavingDataSet.Tables(0).Rows(22).Item(3) = frmModule.cbEvMon2.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(23).Item(3) = Convert.ToUInt16(frmModule.ndEvDay2.Value)
            hour_temp2 = frmModule.dpEvStart2.Value.Hour * 100
            min_temp2 = hour_temp2 + frmModule.dpEvStart2.Value.Minute
            ' Packed start time of the third event. The largest value, 23:59, gives 2359.
            FileSavingDataSet.Tables(0).Rows(24).Item(3) = Convert.ToUInt16(min_temp2)
            ' Each digital input takes five consecutive rows: source, polarity, action, activation
            ' and delay. Inputs A to E occupy rows 25 to 49.
            FileSavingDataSet.Tables(0).Rows(25).Item(3) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 25)
            ' Polarity, action and activation are list indices, so the list order in each combo
            ' box defines the stored codes.
            FileSavingDataSet.Tables(0).Rows(26).Item(3) = DigitalInputs.cbDIAPolarity.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(27).Item(3) = DigitalInputs.cbDIAAction.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(28).Item(3) = DigitalInputs.cbDIAActiv.SelectedIndex
            ' Values the user enters are multiplied by the per-row factor in column 5 of the
            ' parameter array, then converted to a device integer. For example, 2.5 with a factor
            ' of 10 is stored as 25. Convert rounds to the nearest integer, with exact halves
            ' going to the even number. A result below 0 or above 65535 throws OverflowException,
            ' and the function returns False.
            FileSavingDataSet.Tables(0).Rows(29).Item(3) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * Parameter_array_GC1031_R7(29, 5))
            ' Input B repeats input A's layout in rows 30 to 34. Its delay uses the factor of its
            ' own row, 34.
            FileSavingDataSet.Tables(0).Rows(30).Item(3) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 25)
            FileSavingDataSet.Tables(0).Rows(31).Item(3) = DigitalInputs.cbDIBPolarity.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(32).Item(3) = DigitalInputs.cbDIBAction.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(33).Item(3) = DigitalInputs.cbDIBActiv.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(34).Item(3) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * Parameter_array_GC1031_R7(34, 5))
            ' Input C uses rows 35 to 39.
            FileSavingDataSet.Tables(0).Rows(35).Item(3) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 25)
            FileSavingDataSet.Tables(0).Rows(36).Item(3) = DigitalInputs.cbDICPolarity.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(37).Item(3) = DigitalInputs.cbDICAction.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(38).Item(3) = DigitalInputs.cbDICActiv.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(39).Item(3) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * Parameter_array_GC1031_R7(39, 5))
            ' Input D uses rows 40 to 44.
            FileSavingDataSet.Tables(0).Rows(40).Item(3) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 25)
            FileSavingDataSet.Tables(0).Rows(41).Item(3) = DigitalInputs.cbDIDPolarity.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(42).Item(3) = DigitalInputs.cbDIDAction.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(43).Item(3) = DigitalInputs.cbDIDActiv.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(44).Item(3) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * Parameter_array_GC1031_R7(44, 5))
            ' Input E uses rows 45 to 49. Its delay factor comes from row 49.
            FileSavingDataSet.Tables(0).Rows(45).Item(3) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 25)
            FileSavingDataSet.Tables(0).Rows(46).Item(3) = DigitalInputs.cbDIEPolarity.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(47).Item(3) = DigitalInputs.cbDIEAction.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(48).Item(3) = DigitalInputs.cbDIEActiv.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(49).Item(3) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * Parameter_array_GC1031_R7(49, 5))
            ' The sensor-backed inputs use the same five-row layout, starting at rows 51, 78, 113
            ' and 144.
            FileSavingDataSet.Tables(0).Rows(51).Item(3) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 25)
            ' The engine temperature digital block fills rows 51 to 55, with its delay factor
            ' taken from row 55.
            FileSavingDataSet.Tables(0).Rows(52).Item(3) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(53).Item(3) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(54).Item(3) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(55).Item(3) = Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_GC1031_R7(55, 5))
            ' Input H fills rows 78 to 82, between the analog source row 77 and the fuel rows that
            ' start at 83.
            FileSavingDataSet.Tables(0).Rows(78).Item(3) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 25)
            FileSavingDataSet.Tables(0).Rows(79).Item(3) = InputSensorCalib.cbDIHPolarity.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(80).Item(3) = InputSensorCalib.cbDIHAction.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(81).Item(3) = InputSensorCalib.cbDIHActiv.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(82).Item(3) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * Parameter_array_GC1031_R7(82, 5))
            ' The LOP resistive digital block fills rows 113 to 117.
            FileSavingDataSet.Tables(0).Rows(113).Item(3) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 25)
            FileSavingDataSet.Tables(0).Rows(114).Item(3) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(115).Item(3) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(116).Item(3) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(117).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_GC1031_R7(117, 5))
            ' Each analog source selection sits in the row just before its five-row digital block:
            ' 50 before 51, 77 before 78 and 112 before 113. These rows are written after the
            ' blocks, but the order of writes does not change the stored values.
            FileSavingDataSet.Tables(0).Rows(50).Item(3) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(77).Item(3) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(112).Item(3) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex
            ' Row 56 sits between the engine temperature digital block (51 to 55) and its curve
            ' rows (57 to 76).
            FileSavingDataSet.Tables(0).Rows(56).Item(3) = InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex
            ' Fuel level settings fill rows 83 to 91. Each threshold is scaled by the factor of
            ' its own row.
            FileSavingDataSet.Tables(0).Rows(83).Item(3) = Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState)
            ' With a factor of 1, a threshold of 20 is stored as 20. A fractional value such as
            ' 20.5 is rounded to the even number, giving 20.
            FileSavingDataSet.Tables(0).Rows(84).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_GC1031_R7(84, 5))
            FileSavingDataSet.Tables(0).Rows(85).Item(3) = Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState)
            FileSavingDataSet.Tables(0).Rows(86).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_GC1031_R7(86, 5))
            ' The fuel capacity is scaled like the thresholds. A product above 65535 throws, so a
            ' large capacity combined with a large factor fails the whole save.
            FileSavingDataSet.Tables(0).Rows(87).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * Parameter_array_GC1031_R7(87, 5))
            FileSavingDataSet.Tables(0).Rows(88).Item(3) = Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState)
            ' The fuel theft threshold uses the factor from row 89.
            FileSavingDataSet.Tables(0).Rows(89).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_GC1031_R7(89, 5))
            ' The fuel action and the reference are stored as list indices in rows 90 and 91.
            ' These are the last rows before the fuel curve, which starts at row 92.
            FileSavingDataSet.Tables(0).Rows(90).Item(3) = InputSensorCalib.cbFuelAction.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(91).Item(3) = InputSensorCalib.cbFlsReference.SelectedIndex
            ' LOP limits fill rows 118 to 122, between the LOP digital block and the LOP curve at
            ' row 123.
            FileSavingDataSet.Tables(0).Rows(118).Item(3) = Convert.ToUInt16(InputSensorCalib.chLOPShutDownEnable.CheckState)
            FileSavingDataSet.Tables(0).Rows(119).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPShutDownThreshold.Value * Parameter_array_GC1031_R7(119, 5))
            FileSavingDataSet.Tables(0).Rows(120).Item(3) = Convert.ToUInt16(InputSensorCalib.chLOPLevelWarningEnable.CheckState)
            FileSavingDataSet.Tables(0).Rows(121).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPWarningThreshold.Value * Parameter_array_GC1031_R7(121, 5))
            ' Row 122 is written right before the LOP curve rows, 123 to 142.
            FileSavingDataSet.Tables(0).Rows(122).Item(3) = InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex
            ' Row 143 stores the S4 sensor choice as an index. The text of the same selection
            ' picks the curve branch further down.
            FileSavingDataSet.Tables(0).Rows(143).Item(3) = InputSensorCalib.cbS4SensorSelection.SelectedIndex
            ' The S4 digital block fills rows 144 to 148 and follows the same five-row rule as the
            ' other inputs.
            FileSavingDataSet.Tables(0).Rows(144).Item(3) = GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString, 25)
            FileSavingDataSet.Tables(0).Rows(145).Item(3) = InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(146).Item(3) = InputSensorCalib.cbS4DigitalInputAction.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(147).Item(3) = InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(148).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4DigitalInputDelay.Value * Parameter_array_GC1031_R7(148, 5))
            ' The S4 shutdown and warning enable flags go to rows 149 and 151.
            FileSavingDataSet.Tables(0).Rows(149).Item(3) = Convert.ToUInt16(InputSensorCalib.chS4ShutdownEnable.CheckState)
            ' The S4 shutdown threshold is scaled by the factor stored for row 119, not by a
            ' factor of its own. Changing row 119's factor therefore changes both the LOP and S4
            ' shutdown scaling.
            FileSavingDataSet.Tables(0).Rows(150).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4ShutdownThreshold.Value * Parameter_array_GC1031_R7(119, 5))
            FileSavingDataSet.Tables(0).Rows(151).Item(3) = Convert.ToUInt16(InputSensorCalib.chS4WarningEnable.CheckState)
            ' The S4 warning threshold likewise takes its factor from row 121.
            FileSavingDataSet.Tables(0).Rows(152).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4WarningThreshold.Value * Parameter_array_GC1031_R7(121, 5))
            ' Row 153 is the last S4 setting before the S4 curve rows start at 154.
            FileSavingDataSet.Tables(0).Rows(153).Item(3) = InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex
            ' The branch is chosen by comparing the exact display text of the selected item. If an
            ' item's text is changed in the list, that choice falls through to the Else branch.
            If InputSensorCalib.cbS4SensorSelection.SelectedItem = "LOP 4-20mA Sensor" Then
                ' Double.Parse reads the box text with the current culture's decimal separator. An
                ' empty box or non-numeric text throws FormatException, and the function returns
                ' False.
                For i = 0 To 9
                    ' Each curve point takes two adjacent rows: x at 154 + 2i and y at 155 + 2i.
                    ' Ten points fill rows 154 to 173, ending just before the first output row,
                    ' 174. Every x uses the scale from row 154 and every y uses the scale from row
                    ' 155. The y value goes through Int16 so that negative readings are kept.
                    FileSavingDataSet.Tables(0).Rows(CInt(154 + 1 * 2 * i)).Item(3) = Convert.ToUInt16(Double.Parse((InputSensorCalib.tbS4x(i)).Text) * Parameter_array_GC1031_R7(154, 5))
                    ' The Int16 conversion accepts -32768 to 32767. A scaled value outside that
                    ' range throws OverflowException.
                    FileSavingDataSet.Tables(0).Rows(CInt(155 + 1 * 2 * i)).Item(3) = Convert.ToInt16(Double.Parse((InputSensorCalib.tbS4y(i)).Text) * Parameter_array_GC1031_R7(155, 5))
                Next
            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "0-5V Sensor" Then
                ' This loop differs from the LOP 4-20mA branch only in how x is scaled. The y
                ' values use the same row 155 factor.
                For i = 0 To 9
                    ' In this branch the x values are scaled by a fixed 10 rather than by the
                    ' table factor, so 2.5 is stored as 25.
                    FileSavingDataSet.Tables(0).Rows(CInt(154 + 1 * 2 * i)).Item(3) = Convert.ToUInt16(Double.Parse((InputSensorCalib.tbS4x(i)).Text) * 10)
                    ' The y handling matches the other branch, so negative y values are kept here
                    ' too.
                    FileSavingDataSet.Tables(0).Rows(CInt(155 + 1 * 2 * i)).Item(3) = Convert.ToInt16(Double.Parse((InputSensorCalib.tbS4y(i)).Text) * Parameter_array_GC1031_R7(155, 5))
                Next
            Else
                ' This branch also runs when nothing is selected, because SelectedItem is then
                ' Nothing and neither text comparison matches.
                For i = 0 To 9
                    ' When neither sensor type is selected, all ten points are filled with fixed
                    ' values (x = 40, y = 100), so the curve rows are never left as they were.
                    FileSavingDataSet.Tables(0).Rows(CInt(154 + 1 * 2 * i)).Item(3) = 40
                    ' The fixed 40 and 100 are written as they are, with no scale factor applied.
                    FileSavingDataSet.Tables(0).Rows(CInt(155 + 1 * 2 * i)).Item(3) = 100
                Next
            End If
            ' The other three curves use the same two-rows-per-point layout. LOP uses rows 123 to
            ' 142, engine temperature uses 57 to 76 and FLS uses 92 to 111. Each block ends just
            ' before the next parameter row, so the count of ten points and these base rows must
            ' change together.
            For i = 0 To 9
                ' The x values are parsed as whole numbers. Text with a decimal point, or text
                ' that is not a number, throws FormatException. A negative number fails the UInt16
                ' conversion. Either way the function returns False.
                FileSavingDataSet.Tables(0).Rows(CInt(123 + 1 * 2 * i)).Item(3) = Convert.ToUInt16(Int32.Parse((InputSensorCalib.tbLOPx(i)).Text))
                ' LOP y values may be fractional before scaling, but the UInt16 conversion rejects
                ' any scaled result below 0.
                FileSavingDataSet.Tables(0).Rows(CInt(124 + 1 * 2 * i)).Item(3) = Convert.ToUInt16(Double.Parse((InputSensorCalib.tbLOPy(i)).Text) * Parameter_array_GC1031_R7(124, 5))
                ' Engine temperature x values use the same whole-number parse as the LOP x values.
                FileSavingDataSet.Tables(0).Rows(CInt(57 + 1 * 2 * i)).Item(3) = Convert.ToUInt16(Int32.Parse((InputSensorCalib.tbETx(i)).Text))
                ' Temperatures get a fixed offset of 273 and no scale factor, so 25 is stored as
                ' 298 and -20 as 253. Values below -273 become negative, which Int16 can still
                ' hold.
                FileSavingDataSet.Tables(0).Rows(CInt(58 + 1 * 2 * i)).Item(3) = Convert.ToInt16(Double.Parse((InputSensorCalib.tbETy(i)).Text) + 273.0)
                ' FLS x values are whole numbers in rows 92, 94 and so on, up to 110.
                FileSavingDataSet.Tables(0).Rows(CInt(92 + 1 * 2 * i)).Item(3) = Convert.ToUInt16(Int32.Parse((InputSensorCalib.tbFLSx(i)).Text))
                ' FLS y values are scaled by the factor from row 93 and fill the odd rows 93 to
                ' 111.
                FileSavingDataSet.Tables(0).Rows(CInt(93 + 1 * 2 * i)).Item(3) = Convert.ToUInt16(Double.Parse((InputSensorCalib.tbFLSy(i)).Text) * Parameter_array_GC1031_R7(93, 5))
            Next

            ' Each output takes two consecutive rows, source then polarity, so outputs A to F fill
            ' rows 174 to 185.
            FileSavingDataSet.Tables(0).Rows(174).Item(3) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 109)
            ' Every polarity list passes 167, while every source list on this screen passes 109.
            FileSavingDataSet.Tables(0).Rows(175).Item(3) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)
            ' Output B fills rows 176 and 177. From here on, each output adds 2 to the row.
            FileSavingDataSet.Tables(0).Rows(176).Item(3) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 109)
            FileSavingDataSet.Tables(0).Rows(177).Item(3) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)
            ' Output C fills rows 178 and 179.
            FileSavingDataSet.Tables(0).Rows(178).Item(3) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 109)
            FileSavingDataSet.Tables(0).Rows(179).Item(3) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
            ' Output D fills rows 180 and 181.
            FileSavingDataSet.Tables(0).Rows(180).Item(3) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 109)
            FileSavingDataSet.Tables(0).Rows(181).Item(3) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)
            ' Output E fills rows 182 and 183.
            FileSavingDataSet.Tables(0).Rows(182).Item(3) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 109)
            FileSavingDataSet.Tables(0).Rows(183).Item(3) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)
            ' Output F fills rows 184 and 185. An empty selection in any of these combo boxes
            ' throws on ToString, which makes the function return False.
            FileSavingDataSet.Tables(0).Rows(184).Item(3) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 109)
            FileSavingDataSet.Tables(0).Rows(185).Item(3) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)

            ' Timer values follow the same rule, each one using the factor from its own row. For
            ' example, a 5 with a factor of 10 is stored as 50.
            FileSavingDataSet.Tables(0).Rows(186).Item(3) = Convert.ToUInt16(frmTimers.udCrankTime.Value * Parameter_array_GC1031_R7(186, 5))
            FileSavingDataSet.Tables(0).Rows(187).Item(3) = Convert.ToUInt16(frmTimers.udCrankRest.Value * Parameter_array_GC1031_R7(187, 5))
            FileSavingDataSet.Tables(0).Rows(188).Item(3) = Convert.ToUInt16(frmTimers.udManStartDelay.Value * Parameter_array_GC1031_R7(188, 5))
            FileSavingDataSet.Tables(0).Rows(189).Item(3) = Convert.ToUInt16(frmTimers.udAutoStartDelay.Value * Parameter_array_GC1031_R7(189, 5))
            FileSavingDataSet.Tables(0).Rows(190).Item(3) = Convert.ToUInt16(frmTimers.udMonOn.Value * Parameter_array_GC1031_R7(190, 5))
            ' The mains and generator transfer times use the factors of rows 191 and 192.
            FileSavingDataSet.Tables(0).Rows(191).Item(3) = Convert.ToUInt16(frmTimers.udMainsTrans.Value * Parameter_array_GC1031_R7(191, 5))
            FileSavingDataSet.Tables(0).Rows(192).Item(3) = Convert.ToUInt16(frmTimers.udGenTrans.Value * Parameter_array_GC1031_R7(192, 5))
            FileSavingDataSet.Tables(0).Rows(193).Item(3) = Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * Parameter_array_GC1031_R7(193, 5))
            FileSavingDataSet.Tables(0).Rows(194).Item(3) = Convert.ToUInt16(frmTimers.udReturnDelay.Value * Parameter_array_GC1031_R7(194, 5))
            FileSavingDataSet.Tables(0).Rows(195).Item(3) = Convert.ToUInt16(frmTimers.udCoolTime.Value * Parameter_array_GC1031_R7(195, 5))
            ' Each timer throws OverflowException if its scaled value exceeds 65535. With a factor
            ' of 10, that means an entry above 6553.5.
            FileSavingDataSet.Tables(0).Rows(196).Item(3) = Convert.ToUInt16(frmTimers.udFailStop.Value * Parameter_array_GC1031_R7(196, 5))
            FileSavingDataSet.Tables(0).Rows(197).Item(3) = Convert.ToUInt16(frmTimers.udStopSol.Value * Parameter_array_GC1031_R7(197, 5))
            FileSavingDataSet.Tables(0).Rows(198).Item(3) = Convert.ToUInt16(frmTimers.udTransTime.Value * Parameter_array_GC1031_R7(198, 5))
            ' The power save timer in row 199 is separate from the power save check box in row 7.
            FileSavingDataSet.Tables(0).Rows(199).Item(3) = Convert.ToUInt16(frmTimers.udPowerSave.Value * Parameter_array_GC1031_R7(199, 5))
            FileSavingDataSet.Tables(0).Rows(200).Item(3) = Convert.ToUInt16(frmTimers.udPageDisplay.Value * Parameter_array_GC1031_R7(200, 5))
            FileSavingDataSet.Tables(0).Rows(201).Item(3) = Convert.ToUInt16(frmTimers.udDeepSleep.Value * Parameter_array_GC1031_R7(201, 5))
            FileSavingDataSet.Tables(0).Rows(202).Item(3) = Convert.ToUInt16(frmTimers.udAudAlarm.Value * Parameter_array_GC1031_R7(202, 5))
            ' Row 203 is the last timer, and the generator rows begin at 204.
            FileSavingDataSet.Tables(0).Rows(203).Item(3) = Convert.ToUInt16(frmTimers.udTestMode.Value * Parameter_array_GC1031_R7(203, 5))


            ' Row 204 is written only when exactly one of the two radio buttons is checked. If
            ' neither is checked, or both are, the row keeps whatever value it already had.
            If frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False Then
                ' The stored value is 1 for Yes. The ElseIf below stores 0 for No.
                FileSavingDataSet.Tables(0).Rows(204).Item(3) = 1
            ElseIf frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False Then
                ' Because both conditions check both buttons, a state with both buttons checked
                ' writes nothing.
                FileSavingDataSet.Tables(0).Rows(204).Item(3) = 0
            End If

            ' The pole count and AC system are stored as list indices.
            FileSavingDataSet.Tables(0).Rows(205).Item(3) = frmGenerator.cbPoles.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(206).Item(3) = frmGenerator.cbACSys.SelectedIndex
            ' The load voltage and frequency are scaled by the factors of rows 207 and 208.
            FileSavingDataSet.Tables(0).Rows(207).Item(3) = Convert.ToUInt16(frmGenerator.udLoadVolt.Value * Parameter_array_GC1031_R7(207, 5))
            FileSavingDataSet.Tables(0).Rows(208).Item(3) = Convert.ToUInt16(frmGenerator.udLoadFreq.Value * Parameter_array_GC1031_R7(208, 5))
            ' The phase reversal check box is followed by its action index in row 210.
            FileSavingDataSet.Tables(0).Rows(209).Item(3) = Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState)
            FileSavingDataSet.Tables(0).Rows(210).Item(3) = frmGenerator.cbDGPhaseRotAct.SelectedIndex
            ' cbLMAutoLoadTfr is converted through CheckState, so it is stored as 0, 1 or 2 like
            ' the check boxes.
            FileSavingDataSet.Tables(0).Rows(211).Item(3) = Convert.ToUInt16(frmGenerator.cbLMAutoLoadTfr.CheckState)
            FileSavingDataSet.Tables(0).Rows(212).Item(3) = Convert.ToUInt16(frmGenerator.udNominalVoltage.Value * Parameter_array_GC1031_R7(212, 5))
            FileSavingDataSet.Tables(0).Rows(213).Item(3) = Convert.ToUInt16(frmGenerator.udNominalFreq.Value * Parameter_array_GC1031_R7(213, 5))
            ' The generator limits from row 214 to row 229 alternate between an enable flag and a
            ' threshold: UV shutdown, UV warning, OV shutdown, OV warning, UF shutdown, UF
            ' warning, OF shutdown and OF warning.
            FileSavingDataSet.Tables(0).Rows(214).Item(3) = Convert.ToUInt16(frmGenerator.chUVShut.CheckState)
            FileSavingDataSet.Tables(0).Rows(215).Item(3) = Convert.ToUInt16(frmGenerator.udUVShutTh.Value * Parameter_array_GC1031_R7(215, 5))
            FileSavingDataSet.Tables(0).Rows(216).Item(3) = Convert.ToUInt16(frmGenerator.chUVWar.CheckState)
            ' Each threshold is scaled by the factor of its own row, here 217.
            FileSavingDataSet.Tables(0).Rows(217).Item(3) = Convert.ToUInt16(frmGenerator.udUVWarTh.Value * Parameter_array_GC1031_R7(217, 5))
            FileSavingDataSet.Tables(0).Rows(218).Item(3) = Convert.ToUInt16(frmGenerator.chOVShut.CheckState)
            FileSavingDataSet.Tables(0).Rows(219).Item(3) = Convert.ToUInt16(frmGenerator.udOVShutTh.Value * Parameter_array_GC1031_R7(219, 5))
            FileSavingDataSet.Tables(0).Rows(220).Item(3) = Convert.ToUInt16(frmGenerator.chOVWar.CheckState)
            FileSavingDataSet.Tables(0).Rows(221).Item(3) = Convert.ToUInt16(frmGenerator.udOVWarTh.Value * Parameter_array_GC1031_R7(221, 5))
            FileSavingDataSet.Tables(0).Rows(222).Item(3) = Convert.ToUInt16(frmGenerator.chUFShut.CheckState)
            ' The frequency thresholds are scaled the same way. A factor of 10 stores 47.5 as 475.
            FileSavingDataSet.Tables(0).Rows(223).Item(3) = Convert.ToUInt16(frmGenerator.udUFShutTh.Value * Parameter_array_GC1031_R7(223, 5))
            FileSavingDataSet.Tables(0).Rows(224).Item(3) = Convert.ToUInt16(frmGenerator.chUFWar.CheckState)
            FileSavingDataSet.Tables(0).Rows(225).Item(3) = Convert.ToUInt16(frmGenerator.udUFWarTh.Value * Parameter_array_GC1031_R7(225, 5))
            FileSavingDataSet.Tables(0).Rows(226).Item(3) = Convert.ToUInt16(frmGenerator.chOFShut.CheckState)
            FileSavingDataSet.Tables(0).Rows(227).Item(3) = Convert.ToUInt16(frmGenerator.udOFShutTh.Value * Parameter_array_GC1031_R7(227, 5))
            FileSavingDataSet.Tables(0).Rows(228).Item(3) = Convert.ToUInt16(frmGenerator.chOFWar.CheckState)
            FileSavingDataSet.Tables(0).Rows(229).Item(3) = Convert.ToUInt16(frmGenerator.udOFWarTh.Value * Parameter_array_GC1031_R7(229, 5))
            ' The CT primary is scaled by the factor of row 230. A large primary value combined
            ' with a factor above 1 can exceed 65535 and throw.
            FileSavingDataSet.Tables(0).Rows(230).Item(3) = Convert.ToUInt16(frmGenerator.udCTPri.Value * Parameter_array_GC1031_R7(230, 5))
            ' Overcurrent uses rows 231 to 233: action index, threshold and delay.
            FileSavingDataSet.Tables(0).Rows(231).Item(3) = frmGenerator.cbOCAction.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(232).Item(3) = Convert.ToUInt16(frmGenerator.udOCTh.Value * Parameter_array_GC1031_R7(232, 5))
            FileSavingDataSet.Tables(0).Rows(233).Item(3) = Convert.ToUInt16(frmGenerator.udOCDelay.Value * Parameter_array_GC1031_R7(233, 5))
            FileSavingDataSet.Tables(0).Rows(234).Item(3) = frmGenerator.cbCTLocation.SelectedIndex
            ' The generator rating in row 235 is followed by the overload action, threshold and
            ' delay in rows 236 to 238.
            FileSavingDataSet.Tables(0).Rows(235).Item(3) = Convert.ToUInt16(frmGenerator.udGenRate.Value * Parameter_array_GC1031_R7(235, 5))
            FileSavingDataSet.Tables(0).Rows(236).Item(3) = frmGenerator.cbOLAction.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(237).Item(3) = Convert.ToUInt16(frmGenerator.udLoadMonTh.Value * Parameter_array_GC1031_R7(237, 5))
            FileSavingDataSet.Tables(0).Rows(238).Item(3) = Convert.ToUInt16(frmGenerator.udOLDelay.Value * Parameter_array_GC1031_R7(238, 5))
            ' Load unbalance uses rows 239 to 241 in the same action, threshold, delay order.
            FileSavingDataSet.Tables(0).Rows(239).Item(3) = frmGenerator.cbLoadUnbalAction1.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(240).Item(3) = Convert.ToUInt16(frmGenerator.udLoadUnbalTh1.Value * Parameter_array_GC1031_R7(240, 5))
            FileSavingDataSet.Tables(0).Rows(241).Item(3) = Convert.ToUInt16(frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_GC1031_R7(241, 5))
            ' The external overload trip enable and threshold fill rows 242 and 243, which are the
            ' last generator rows.
            FileSavingDataSet.Tables(0).Rows(242).Item(3) = Convert.ToUInt16(frmGenerator.chExtOLTripEn.CheckState)
            FileSavingDataSet.Tables(0).Rows(243).Item(3) = Convert.ToUInt16(frmGenerator.udExtOLTripThresh.Value * Parameter_array_GC1031_R7(243, 5))
            ' The mains rows run from 244 to 259. Each of the four protections uses three rows,
            ' enable, trip and return: UV 248 to 250, OV 251 to 253, UF 254 to 256 and OF 257 to
            ' 259.
            FileSavingDataSet.Tables(0).Rows(244).Item(3) = Convert.ToUInt16(frmMains.chMainsMonEn.CheckState)
            ' The mains system type is an index into cbMainsSys11.
            FileSavingDataSet.Tables(0).Rows(245).Item(3) = frmMains.cbMainsSys11.SelectedIndex
            ' Phase reversal detection is converted from CheckState, and its action index follows
            ' in row 247.
            FileSavingDataSet.Tables(0).Rows(246).Item(3) = Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState)
            FileSavingDataSet.Tables(0).Rows(247).Item(3) = frmMains.cbMainsPhaseRotAct.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(248).Item(3) = Convert.ToUInt16(frmMains.chUVEnable.CheckState)
            FileSavingDataSet.Tables(0).Rows(249).Item(3) = Convert.ToUInt16(frmMains.udUVTrip.Value * Parameter_array_GC1031_R7(250, 5))
            FileSavingDataSet.Tables(0).Rows(250).Item(3) = Convert.ToUInt16(frmMains.udUVReturn.Value * Parameter_array_GC1031_R7(249, 5))
            FileSavingDataSet.Tables(0).Rows(251).Item(3) = Convert.ToUInt16(frmMains.chOVEnable.CheckState)
            FileSavingDataSet.Tables(0).Rows(252).Item(3) = Convert.ToUInt16(frmMains.udOVTrip.Value * Parameter_array_GC1031_R7(253, 5))
            FileSavingDataSet.Tables(0).Rows(253).Item(3) = Convert.ToUInt16(frmMains.udOVReturn.Value * Parameter_array_GC1031_R7(252, 5))
            FileSavingDataSet.Tables(0).Rows(254).Item(3) = Convert.ToUInt16(frmMains.chUFEnable.CheckState)
            FileSavingDataSet.Tables(0).Rows(255).Item(3) = Convert.ToUInt16(frmMains.udUFTrip.Value * Parameter_array_GC1031_R7(256, 5))
            FileSavingDataSet.Tables(0).Rows(256).Item(3) = Convert.ToUInt16(frmMains.udUFReturn.Value * Parameter_array_GC1031_R7(255, 5))
            FileSavingDataSet.Tables(0).Rows(257).Item(3) = Convert.ToUInt16(frmMains.chOFEnable.CheckState)
            FileSavingDataSet.Tables(0).Rows(258).Item(3) = Convert.ToUInt16(frmMains.udOFTrip.Value * Parameter_array_GC1031_R7(259, 5))
            FileSavingDataSet.Tables(0).Rows(259).Item(3) = Convert.ToUInt16(frmMains.udOFReturn.Value * Parameter_array_GC1031_R7(258, 5))
            ' The engine rows start here with the start attempt count, scaled by the factor of row
            ' 260.
            FileSavingDataSet.Tables(0).Rows(260).Item(3) = Convert.ToUInt16(frmEngine.udStartAttempts.Value * Parameter_array_GC1031_R7(260, 5))
            ' Oil pressure disconnect uses an enable flag in row 261 and a threshold in row 262.
            ' The switch and sensor check boxes fill rows 263 to 265.
            FileSavingDataSet.Tables(0).Rows(261).Item(3) = Convert.ToUInt16(frmEngine.chDisOil.CheckState)
            FileSavingDataSet.Tables(0).Rows(262).Item(3) = Convert.ToUInt16(frmEngine.udDisOilTh.Value * Parameter_array_GC1031_R7(262, 5))
            FileSavingDataSet.Tables(0).Rows(263).Item(3) = Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState)
            FileSavingDataSet.Tables(0).Rows(264).Item(3) = Convert.ToUInt16(frmEngine.chPresMonStartSensor.CheckState)
            FileSavingDataSet.Tables(0).Rows(265).Item(3) = Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)
            ' The pressure transition time and the disconnect frequency and speed in rows 266 to
            ' 268 each use their own row factor.
            FileSavingDataSet.Tables(0).Rows(266).Item(3) = Convert.ToUInt16(frmEngine.udPresTranTime.Value * Parameter_array_GC1031_R7(266, 5))
            FileSavingDataSet.Tables(0).Rows(267).Item(3) = Convert.ToUInt16(frmEngine.udDisFreq.Value * Parameter_array_GC1031_R7(267, 5))
            FileSavingDataSet.Tables(0).Rows(268).Item(3) = Convert.ToUInt16(frmEngine.udDisSpeed.Value * Parameter_array_GC1031_R7(268, 5))
            FileSavingDataSet.Tables(0).Rows(269).Item(3) = Convert.ToUInt16(frmEngine.udEngMinAlterVolt.Value * Parameter_array_GC1031_R7(269, 5))
            ' Engine speed is stored as a list index, and the tooth count follows in row 271.
            FileSavingDataSet.Tables(0).Rows(270).Item(3) = frmEngine.cbEngineSpeed.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(271).Item(3) = Convert.ToUInt16(frmEngine.udTeeth.Value * Parameter_array_GC1031_R7(271, 5))
            ' Underspeed has an enable flag, a threshold and a delay in rows 272 to 274. Overspeed
            ' in rows 275 to 277 has no enable row.
            FileSavingDataSet.Tables(0).Rows(272).Item(3) = Convert.ToUInt16(frmEngine.chUSShut.CheckState)
            FileSavingDataSet.Tables(0).Rows(273).Item(3) = Convert.ToUInt16(frmEngine.udUSShutTh.Value * Parameter_array_GC1031_R7(273, 5))
            FileSavingDataSet.Tables(0).Rows(274).Item(3) = Convert.ToUInt16(frmEngine.udUSShutDelay.Value * Parameter_array_GC1031_R7(274, 5))
            FileSavingDataSet.Tables(0).Rows(275).Item(3) = Convert.ToUInt16(frmEngine.udOSShutTh.Value * Parameter_array_GC1031_R7(275, 5))
            FileSavingDataSet.Tables(0).Rows(276).Item(3) = Convert.ToUInt16(frmEngine.udOSShutDelay.Value * Parameter_array_GC1031_R7(276, 5))
            FileSavingDataSet.Tables(0).Rows(277).Item(3) = Convert.ToUInt16(frmEngine.udOvrSpdLmit2.Value * Parameter_array_GC1031_R7(277, 5))
            ' Low battery uses action, threshold and delay in rows 278 to 280, and high battery
            ' repeats this in rows 281 to 283.
            FileSavingDataSet.Tables(0).Rows(278).Item(3) = frmEngine.cbLowBatAction.SelectedIndex
            ' With a factor of 10, a low battery threshold of 10.5 is stored as 105.
            FileSavingDataSet.Tables(0).Rows(279).Item(3) = Convert.ToUInt16(frmEngine.udLowBatTh.Value * Parameter_array_GC1031_R7(279, 5))
            FileSavingDataSet.Tables(0).Rows(280).Item(3) = Convert.ToUInt16(frmEngine.udLowBatDelay.Value * Parameter_array_GC1031_R7(280, 5))
            FileSavingDataSet.Tables(0).Rows(281).Item(3) = frmEngine.cbHighBatAction.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(282).Item(3) = Convert.ToUInt16(frmEngine.udHighBatTh.Value * Parameter_array_GC1031_R7(282, 5))
            FileSavingDataSet.Tables(0).Rows(283).Item(3) = Convert.ToUInt16(frmEngine.udHighBatDelay.Value * Parameter_array_GC1031_R7(283, 5))
            ' The maintenance action index and the hours value fill rows 284 and 285.
            FileSavingDataSet.Tables(0).Rows(284).Item(3) = frmMaintenance.cbMnanceAction.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(285).Item(3) = Convert.ToUInt16(frmMaintenance.udMnanceHrsValue.Value * Parameter_array_GC1031_R7(285, 5))
            ' The service due date is split across three rows (day, month and year), each
            ' multiplied by its own scale factor. A factor of 1 stores 15 March 2030 as 15, 3 and
            ' 2030.
            FileSavingDataSet.Tables(0).Rows(286).Item(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Day * Parameter_array_GC1031_R7(286, 5))
            ' Month is 1 to 12 before scaling, so only a very large factor can overflow it.
            FileSavingDataSet.Tables(0).Rows(287).Item(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Month * Parameter_array_GC1031_R7(287, 5))
            ' The year must stay at or below 65535 after scaling. A factor of 10 turns 2030 into
            ' 20300, but a factor of 40 gives 81200 and throws, which makes the function return
            ' False.
            FileSavingDataSet.Tables(0).Rows(288).Item(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Year * Parameter_array_GC1031_R7(288, 5))

            ' The governor settings fill rows 289 to 313. Every numeric field is scaled by the
            ' factor of its own row.
            FileSavingDataSet.Tables(0).Rows(289).Item(3) = frmGovernor.cbGovActApp.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(290).Item(3) = Convert.ToUInt16(frmGovernor.udActSpeed1.Value * Parameter_array_GC1031_R7(290, 5))
            FileSavingDataSet.Tables(0).Rows(291).Item(3) = frmGovernor.cbActDir1.SelectedIndex
            ' The crank boost and the initial low speed delay and speed in rows 292 to 294 follow
            ' the same scaling rule.
            FileSavingDataSet.Tables(0).Rows(292).Item(3) = Convert.ToUInt16(frmGovernor.udCrankBoost1.Value * Parameter_array_GC1031_R7(292, 5))
            FileSavingDataSet.Tables(0).Rows(293).Item(3) = Convert.ToUInt16(frmGovernor.udInitLowSpdDelay.Value * Parameter_array_GC1031_R7(293, 5))
            FileSavingDataSet.Tables(0).Rows(294).Item(3) = Convert.ToUInt16(frmGovernor.udInitLowSpd.Value * Parameter_array_GC1031_R7(294, 5))
            FileSavingDataSet.Tables(0).Rows(295).Item(3) = Convert.ToUInt16(frmGovernor.udPidTrigSpd.Value * Parameter_array_GC1031_R7(295, 5))
            FileSavingDataSet.Tables(0).Rows(296).Item(3) = Convert.ToUInt16(frmGovernor.udRampUpTime.Value * Parameter_array_GC1031_R7(296, 5))
            FileSavingDataSet.Tables(0).Rows(297).Item(3) = Convert.ToUInt16(frmGovernor.udPIDOnTime.Value * Parameter_array_GC1031_R7(297, 5))
            ' PID gains are stored as scaled whole numbers. A gain of 0.05 with a factor of 100
            ' becomes 5, while with a factor of 1 it rounds to 0, so the factor sets the smallest
            ' gain that survives.
            FileSavingDataSet.Tables(0).Rows(298).Item(3) = Convert.ToUInt16(frmGovernor.udkp.Value * Parameter_array_GC1031_R7(298, 5))
            FileSavingDataSet.Tables(0).Rows(299).Item(3) = Convert.ToUInt16(frmGovernor.udki.Value * Parameter_array_GC1031_R7(299, 5))
            FileSavingDataSet.Tables(0).Rows(300).Item(3) = Convert.ToUInt16(frmGovernor.udkd.Value * Parameter_array_GC1031_R7(300, 5))
            ' The cold switch enable flag is paired with its angle in row 302.
            FileSavingDataSet.Tables(0).Rows(301).Item(3) = Convert.ToUInt16(frmGovernor.chColdSwEn.CheckState)
            FileSavingDataSet.Tables(0).Rows(302).Item(3) = Convert.ToUInt16(frmGovernor.udColdSwAngle.Value * Parameter_array_GC1031_R7(302, 5))
            ' The set speed selection is an index. Droop and generator set speed follow in rows
            ' 304 and 305.
            FileSavingDataSet.Tables(0).Rows(303).Item(3) = frmGovernor.cbSetSpeedSel1.SelectedIndex
            FileSavingDataSet.Tables(0).Rows(304).Item(3) = Convert.ToUInt16(frmGovernor.udDroop1.Value * Parameter_array_GC1031_R7(304, 5))
            FileSavingDataSet.Tables(0).Rows(305).Item(3) = Convert.ToUInt16(frmGovernor.udGenSetSpeed.Value * Parameter_array_GC1031_R7(305, 5))
            ' The generator PID gains in rows 306 to 308 follow the same rounding rule as the
            ' other PID gains.
            FileSavingDataSet.Tables(0).Rows(306).Item(3) = Convert.ToUInt16(frmGovernor.udGenPIDKp.Value * Parameter_array_GC1031_R7(306, 5))
            FileSavingDataSet.Tables(0).Rows(307).Item(3) = Convert.ToUInt16(frmGovernor.udGenPIDKi.Value * Parameter_array_GC1031_R7(307, 5))
            FileSavingDataSet.Tables(0).Rows(308).Item(3) = Convert.ToUInt16(frmGovernor.udGenPIDKd.Value * Parameter_array_GC1031_R7(308, 5))
            FileSavingDataSet.Tables(0).Rows(309).Item(3) = Convert.ToUInt16(frmGovernor.udGenDither.Value * Parameter_array_GC1031_R7(309, 5))
            FileSavingDataSet.Tables(0).Rows(310).Item(3) = Convert.ToUInt16(frmGovernor.udGenGSTrigger.Value * Parameter_array_GC1031_R7(310, 5))
            FileSavingDataSet.Tables(0).Rows(311).Item(3) = Convert.ToUInt16(frmGovernor.udGenLoadFact.Value * Parameter_array_GC1031_R7(311, 5))
            FileSavingDataSet.Tables(0).Rows(312).Item(3) = Convert.ToUInt16(frmGovernor.udGenUnloadFact.Value * Parameter_array_GC1031_R7(312, 5))
            ' Row 313 is the last numeric parameter. The labels start at row 315.
            FileSavingDataSet.Tables(0).Rows(313).Item(3) = Convert.ToUInt16(frmGovernor.udRunSteps.Value * Parameter_array_GC1031_R7(313, 5))

            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            '      External Module(s) Parameters + Input Labeling
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

            For j = 0 To NumberOfAuxiliaryStings1X - 1
                ' Every slot is first reset to 32 blanks. This keeps a longer name from an earlier
                ' save from leaving characters behind, and it gives the Remove and Insert steps
                ' below the fixed length they depend on.
                Aux_Inputs_Strings32(j) = "                                "
            Next

            ' Each label slot is 32 characters long, so half its length is 16, and 16 - 16 gives
            ' 0. Every name is therefore written from column 0, left-aligned. If the slot length
            ' ever changes, this start column moves with it.
            Dim startColumn = CInt(Aux_Inputs_Strings32(0).ToString.Length / 2)
            startColumn = 16 - startColumn
            ' The number of blanks removed equals the name length, and the Insert puts back the
            ' same number of characters, so the slot stays exactly 32 characters. For example,
            ' "FUEL" becomes "FUEL" followed by 28 blanks. A name longer than 32 characters makes
            ' Remove throw ArgumentOutOfRangeException, and the whole function then returns False.
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Remove(startColumn, (DigitalInputs.tbDIAName.Text.Length))
            ' An empty name removes nothing and inserts nothing, so the slot stays as 32 blanks.
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Insert(startColumn, DigitalInputs.tbDIAName.Text)

            ' Slot 1 holds input B's name and is filled in exactly the same way as slot 0.
            startColumn = CInt(Aux_Inputs_Strings32(1).ToString.Length / 2)
            startColumn = 16 - startColumn
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Remove(startColumn, (DigitalInputs.tbDIBName.Text.Length))
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Insert(startColumn, DigitalInputs.tbDIBName.Text)

            ' Slot 2 holds input C's name.
            startColumn = CInt(Aux_Inputs_Strings32(2).ToString.Length / 2)
            startColumn = 16 - startColumn
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Remove(startColumn, (DigitalInputs.tbDICName.Text.Length))
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Insert(startColumn, DigitalInputs.tbDICName.Text)

            ' Slot 3 holds input D's name.
            startColumn = CInt(Aux_Inputs_Strings32(3).ToString.Length / 2)
            startColumn = 16 - startColumn
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Remove(startColumn, (DigitalInputs.tbDIDName.Text.Length))
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Insert(startColumn, DigitalInputs.tbDIDName.Text)

            ' Slot 4 holds input E, which is the last name taken from the DigitalInputs screen.
            startColumn = CInt(Aux_Inputs_Strings32(4).ToString.Length / 2)
            startColumn = 16 - startColumn
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Remove(startColumn, (DigitalInputs.tbDIEName.Text.Length))
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Insert(startColumn, DigitalInputs.tbDIEName.Text)

            ' Slots 5 to 8 take their names from the InputSensorCalib screen.
            startColumn = CInt(Aux_Inputs_Strings32(5).ToString.Length / 2)
            startColumn = 16 - startColumn
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Remove(startColumn, (InputSensorCalib.tbDIFName.Text.Length))
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Insert(startColumn, InputSensorCalib.tbDIFName.Text)

            startColumn = CInt(Aux_Inputs_Strings32(6).ToString.Length / 2)
            startColumn = 16 - startColumn
            ' The engine temperature input name goes into slot 6.
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Remove(startColumn, (InputSensorCalib.tbEngTempDIName.Text.Length))
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Insert(startColumn, InputSensorCalib.tbEngTempDIName.Text)

            startColumn = CInt(Aux_Inputs_Strings32(7).ToString.Length / 2)
            startColumn = 16 - startColumn
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Remove(startColumn, (InputSensorCalib.tbDIHName.Text.Length))
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Insert(startColumn, InputSensorCalib.tbDIHName.Text)

            startColumn = CInt(Aux_Inputs_Strings32(8).ToString.Length / 2)
            startColumn = 16 - startColumn
            ' The S4 digital input name goes into slot 8.
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Remove(startColumn, (InputSensorCalib.tbS4DigitalInputName.Text.Length))
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Insert(startColumn, InputSensorCalib.tbS4DigitalInputName.Text)

            startColumn = CInt(Aux_Inputs_Strings32(9).ToString.Length / 2)
            startColumn = 16 - startColumn
            ' The profile ID uses the last slot and the same 32-character rule. An ID longer than
            ' 32 characters makes Remove throw, and the function returns False.
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Remove(startColumn, (frmModule.tbProfileId.Text.Length))
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Insert(startColumn, frmModule.tbProfileId.Text)

            ' The ten padded labels go into rows 315 to 324, in the same order as the slots.
            FileSavingDataSet.Tables(0).Rows(315).Item(3) = Aux_Inputs_Strings32(0)
            FileSavingDataSet.Tables(0).Rows(316).Item(3) = Aux_Inputs_Strings32(1)
            FileSavingDataSet.Tables(0).Rows(317).Item(3) = Aux_Inputs_Strings32(2)
            FileSavingDataSet.Tables(0).Rows(318).Item(3) = Aux_Inputs_Strings32(3)
            FileSavingDataSet.Tables(0).Rows(319).Item(3) = Aux_Inputs_Strings32(4)
            FileSavingDataSet.Tables(0).Rows(320).Item(3) = Aux_Inputs_Strings32(5)
            FileSavingDataSet.Tables(0).Rows(321).Item(3) = Aux_Inputs_Strings32(6)
            FileSavingDataSet.Tables(0).Rows(322).Item(3) = Aux_Inputs_Strings32(7)
            FileSavingDataSet.Tables(0).Rows(323).Item(3) = Aux_Inputs_Strings32(8)
            ' Slot 9, the profile ID, is the last row written in this function.
            FileSavingDataSet.Tables(0).Rows(324).Item(3) = Aux_Inputs_Strings32(9)

        Catch ex As Exception
            ' The GoTo skips the assignment of True, so any failure above is reported as False.
            succeeded = False
            ' The GoTo jumps past the success assignment straight to the shared Return.
            GoTo end_FinalizeXmlConfig_GC1031_R7
        End Try

        ' This line is reached only when every statement in the Try block has completed.
        succeeded = True
end_FinalizeXmlConfig_GC1031_R7:
        ' Callers receive False on any failure and should not treat the table as fully updated in
        ' that case.
        Return succeeded

    End Function

End Module
