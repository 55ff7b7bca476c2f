' Copies a saved configuration from the first table of frmMain.FileSavingDataSet onto the controls
' of the module, digital input, sensor calibration, output, timer, generator, mains, engine,
' maintenance and governor forms. Each setting lives in a fixed row of that table with its value
' in column 3, so row position is the only link between a stored value and its control. Scaled
' numbers are divided by column 5 of the matching Parameter_array_GC1031_R2 row before display,
' and packed times and dates are unpacked on the way. Auxiliary labels are first centred into
' myDefinitions.Aux_Inputs_Strings and then copied into text boxes, and the function reports the
' outcome as a Boolean.
Option Strict Off
Option Explicit On
Imports System.Xml
Imports System.Management
Partial Module M_GC1031__R2

#Region "Xml Read/Write Helper Methods"

#Region "Read From Xml"

        ''' <summary>
        ''' Returns True once every control has been filled and False if any step throws; nothing is
        ''' rolled back, so on False the forms keep whatever was assigned before the failing row.
        ''' The function relies on Option Strict Off: each cell is an Object converted at run time
        ''' into an Integer SelectedIndex, a CheckState, a Decimal Value or a String, so a cell of
        ''' the wrong kind shows up only as a run-time exception. Row numbers are not in statement
        ''' order, so find a setting by its row index, not by where it appears in the code.
        ''' </summary>
        Public Function InitControlsFromXML_GC1031_R2() As Boolean
            ' One Try covers the whole load: a missing row, a DBNull cell, an index beyond a combo
            ' box's item count or a number outside a NumericUpDown's Minimum to Maximum range all
            ' throw and stop the load at that statement.
            Try

                'Module
                frmModule.cbPowerOnMode.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(0).Item(3)
                ' Check boxes take the raw cell as a CheckState, so a stored 0 clears the box, 1
                ' checks it and 2 makes it indeterminate; other numbers are rejected by the
                ' control and end the load through the Catch.
                frmModule.chPowerOnLampTest.CheckState = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(1).Item(3)
                frmModule.chDeepSleepEn.CheckState = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(2).Item(3)
                frmModule.chHistogramEn.CheckState = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(3).Item(3)
                frmModule.chAutoClearWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(4).Item(3)
                ' Combo boxes receive the cell directly as SelectedIndex, so the stored number is
                ' a zero-based position in the control's item list and a saved file keeps its
                ' meaning only while that item order stays the same.
                frmModule.cbLanguage.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(5).Item(3)
                frmModule.chbDaylight.CheckState = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(6).Item(3)
                ' udContrast is stored scaled: the cell is divided by column 5 of parameter row 7
                ' and turned into a whole number by Convert.ToUInt16, which rounds half to even;
                ' with a divisor of 10 a stored 125 gives 12.5, which becomes 12. A negative
                ' quotient or one above 65535 throws OverflowException.
                frmModule.udContrast.Value = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(7).Item(3)) / Parameter_array_GC1031_R2(7, 5))
                frmModule.chPowerSaveMode.CheckState = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(8).Item(3)
                frmModule.cbCommMode.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(9).Item(3)
                ' udMBSlave is filled through Text rather than Value, and both its row and its
                ' divisor are indexed by NumberOfAuxiliaryStings1X as it stands; the quotient is
                ' rounded to a whole UInt16 before being turned into a string.
                frmModule.udMBSlave.Text = CStr(Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(NumberOfAuxiliaryStings1X).Item(3)) / Parameter_array_GC1031_R2(NumberOfAuxiliaryStings1X, 5)))
                ' cbMBBaudrate and cbParityBit store list positions, not the values their items
                ' display, so inserting or reordering items changes what an existing saved file
                ' selects.
                frmModule.cbMBBaudrate.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(11).Item(3)
                frmModule.cbParityBit.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(12).Item(3)

                'Timers
                frmModule.cbexOption.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(13).Item(3)
                frmModule.cbCycl.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(14).Item(3)
                ' cbEvOcc is matched by item rather than by index:
                ' MyFunctions.GetStringFromInteger turns the cell, with 200 as its second
                ' argument, into a value that must equal one of the combo's items for the
                ' selection to take. This assignment must stay before the If below, which reads
                ' the resulting SelectedIndex.
                frmModule.cbEvOcc.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(15).Item(3), 200)
                ' Row 16 serves two controls: when cbEvOcc sits at its first item the cell is a
                ' position in cbEvDay, otherwise it is a number for ndEvDay. Only one of the two
                ' is written, so the other keeps its previous content.
                If frmModule.cbEvOcc.SelectedIndex = 0 Then
                    ' Here the cell is read as a zero-based position in cbEvDay's item list.
                    frmModule.cbEvDay.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(16).Item(3)
                Else
                    ' Here the same cell is a plain count assigned to ndEvDay.Value, so it must
                    ' lie inside that control's range.
                    frmModule.ndEvDay.Value = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(16).Item(3)
                End If

                ' hours and minutes are reused for all three packed start times in this section.
                Dim hours = 0
                Dim minutes = 0
                Dim timeFormatProvider As New System.Globalization.DateTimeFormatInfo With {.TimeSeparator = ":"}
                Dim strDate As String


                ' Start times are stored as one integer in HHMM form; integer division by 100
                ' gives the hours and the remainder gives the minutes, so 1730 yields 17 and 30.
                Dim HrsMinData = CInt(frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(17).Item(3))
                hours = HrsMinData \ 100
                minutes = HrsMinData Mod 100
                ' The time is built by adding hours and minutes to today's midnight, so only the
                ' time of day matters. Minutes above 59 roll into the next hour instead of
                ' failing: 1275 gives 12 hours plus 75 minutes, shown as 13:15, and 2400 or more
                ' lands on the following day.
                frmModule.dpStart.Value = Today.AddHours(hours).AddMinutes(minutes)
                frmModule.chbECOcise.CheckState = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(18).Item(3)

                frmModule.cb45minBO.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(19).Item(3)

                ' Each of the two events uses three rows: a combo position (rows 20 and 23), a day
                ' number (rows 21 and 24) and an HHMM start time (rows 22 and 25).
                frmModule.cbEvMon1.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(20).Item(3)
                ' ndEvDay1 takes row 21 unscaled, unlike most numeric fields, which are divided by
                ' their parameter scale.
                frmModule.ndEvDay1.Value = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(21).Item(3)

                timeFormatProvider.TimeSeparator = ":"
                ' Row 22 is unpacked with the same HHMM rule; a stored 905 gives 9 hours and 5
                ' minutes.
                HrsMinData = CInt(frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(22).Item(3))
                hours = HrsMinData \ 100
                minutes = HrsMinData Mod 100
                ' The same midnight-plus-offset rule as dpStart applies, including the roll-over
                ' of minutes above 59.
                frmModule.dpEvStart1.Value = Today.AddHours(hours).AddMinutes(minutes)

                frmModule.cbEvMon2.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(23).Item(3)
                ' ndEvDay2 is also unscaled, matching ndEvDay1.
                frmModule.ndEvDay2.Value = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(24).Item(3)
                timeFormatProvider.TimeSeparator = ":"
                HrsMinData = CInt(frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(25).Item(3))
                hours = HrsMinData \ 100
                minutes = HrsMinData Mod 100
                ' The same HHMM unpacking applies for row 25; a stored 0 gives midnight.
                frmModule.dpEvStart2.Value = Today.AddHours(hours).AddMinutes(minutes)

                'Inputs
                'DIA
                DigitalInputs.cbDIASource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(26).Item(3), 20)
                ' Each digital input block uses five consecutive rows in the order source,
                ' polarity, action, activation, delay. DIA starts at row 26, and each later block
                ' on this form starts five rows on (31, 36, 41, 46). Sources are matched by item
                ' through GetStringFromInteger with 20 as its second argument, and the rest are
                ' list positions.
                DigitalInputs.cbDIAPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(27).Item(3)
                DigitalInputs.cbDIAAction.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(28).Item(3)
                DigitalInputs.cbDIAActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(29).Item(3)
                ' The delay is divided by column 5 of its own parameter row, and VB's / keeps the
                ' fraction, so a stored 15 with a divisor of 10 shows as 1.5. The quotient must
                ' fall within the control's Minimum and Maximum, or the load ends.
                DigitalInputs.udDIADelay.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(30).Item(3)) / (Parameter_array_GC1031_R2(30, 5))
                'DIB
                DigitalInputs.cbDIBSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(31).Item(3), 20)
                ' DIB repeats the DIA layout five rows further on, at rows 31 to 35.
                DigitalInputs.cbDIBPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(32).Item(3)
                DigitalInputs.cbDIBAction.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(33).Item(3)
                DigitalInputs.cbDIBActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(34).Item(3)
                DigitalInputs.udDIBDelay.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(35).Item(3)) / (Parameter_array_GC1031_R2(35, 5))
                'DIC
                DigitalInputs.cbDICSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(36).Item(3), 20)
                ' DIC uses rows 36 to 40 in the same order.
                DigitalInputs.cbDICPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(37).Item(3)
                DigitalInputs.cbDICAction.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(38).Item(3)
                DigitalInputs.cbDICActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(39).Item(3)
                DigitalInputs.udDICDelay.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(40).Item(3)) / (Parameter_array_GC1031_R2(40, 5))
                'DID
                DigitalInputs.cbDIDSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(41).Item(3), 20)
                ' DID uses rows 41 to 45 in the same order.
                DigitalInputs.cbDIDPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(42).Item(3)
                DigitalInputs.cbDIDAction.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(43).Item(3)
                DigitalInputs.cbDIDActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(44).Item(3)
                DigitalInputs.udDIDDelay.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(45).Item(3)) / (Parameter_array_GC1031_R2(45, 5))
                'DIE
                DigitalInputs.cbDIESource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(46).Item(3), 20)
                ' DIE uses rows 46 to 50, the last block on the DigitalInputs form.
                DigitalInputs.cbDIEPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(47).Item(3)
                DigitalInputs.cbDIEAction.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(48).Item(3)
                DigitalInputs.cbDIEActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(49).Item(3)
                DigitalInputs.udDIEDelay.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(50).Item(3)) / (Parameter_array_GC1031_R2(50, 5))
                'DIF
                InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(113).Item(3)
                ' The cbLOPResistive block is not next to the other digital inputs in the table.
                ' Its analog source selector is row 113, and its digital input settings follow in
                ' rows 114 to 118 in the usual source, polarity, action, activation, delay order.
                InputSensorCalib.cbLOPResistiveDISource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(114).Item(3), 20)
                InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(115).Item(3)
                InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(116).Item(3)
                InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(117).Item(3)
                InputSensorCalib.udLOPResistiveDIDelay.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(118).Item(3)) / (Parameter_array_GC1031_R2(118, 5))
                'Eng Temp
                InputSensorCalib.cbAnalogHwtSource.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(51).Item(3)
                ' The engine temperature block sits at rows 51 to 56, straight after DIE: the
                ' analog source selector at 51, then the five digital input settings at 52 to 56.
                InputSensorCalib.cbEngineTempDISource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(52).Item(3), 20)
                InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(53).Item(3)
                InputSensorCalib.cbEngineTempDIAction.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(54).Item(3)
                InputSensorCalib.cbEngineTempDIActivation.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(55).Item(3)
                InputSensorCalib.udEngineTempDIDelay.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(56).Item(3)) / (Parameter_array_GC1031_R2(56, 5))
                'DIH
                InputSensorCalib.cbAnalogFLSSource.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(78).Item(3)
                ' The DIH block takes rows 78 to 83: an analog source selector followed by the
                ' five digital input settings.
                InputSensorCalib.cbDIHSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(79).Item(3), 20)
                InputSensorCalib.cbDIHPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(80).Item(3)
                InputSensorCalib.cbDIHAction.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(81).Item(3)
                InputSensorCalib.cbDIHActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(82).Item(3)
                InputSensorCalib.udDIHDelay.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(83).Item(3)) / (Parameter_array_GC1031_R2(83, 5))
                'S4 Sensor
                InputSensorCalib.cbS4SensorSelection.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(144).Item(3)
                ' The S4 block begins with the sensor selection at row 144, with its digital input
                ' settings at rows 145 to 149. Unlike the other input delays,
                ' udS4DigitalInputDelay takes row 149 unscaled.
                InputSensorCalib.cbS4DigitalInputSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(145).Item(3), 20)
                InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(146).Item(3)
                InputSensorCalib.cbS4DigitalInputAction.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(147).Item(3)
                InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(148).Item(3)
                InputSensorCalib.udS4DigitalInputDelay.Value = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(149).Item(3)
                ' S4 shutdown enable, shutdown threshold, warning enable and warning threshold
                ' occupy rows 150 to 153, and cbS4CircuitFaultAction takes row 154.
                InputSensorCalib.chS4ShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(150).Item(3)
                InputSensorCalib.udS4ShutdownThreshold.Value = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(151).Item(3) / Parameter_array_GC1031_R2(120, 5)
                InputSensorCalib.chS4WarningEnable.CheckState = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(152).Item(3)
                InputSensorCalib.udS4WarningThreshold.Value = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(153).Item(3) / Parameter_array_GC1031_R2(122, 5)
                InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(154).Item(3)
                ' The engine temperature circuit action comes from row 57, between that block's
                ' delay (row 56) and its calibration table (rows 58 onward).
                InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(57).Item(3)
                ' Fuel level settings occupy rows 84 to 92: shutdown enable and threshold, warning
                ' enable and threshold, capacity, theft alarm enable and threshold, action and
                ' reference. Each numeric value is divided by column 5 of its own row.
                InputSensorCalib.chFlsShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(84).Item(3)
                InputSensorCalib.udFuelShutThresh.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(85).Item(3)) / (Parameter_array_GC1031_R2(85, 5))
                InputSensorCalib.chFlsWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(86).Item(3)
                InputSensorCalib.udFuelNotThresh.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(87).Item(3)) / (Parameter_array_GC1031_R2(87, 5))
                InputSensorCalib.udFuelCap.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(88).Item(3)) / (Parameter_array_GC1031_R2(88, 5))
                InputSensorCalib.chFuelTheftAlarm.CheckState = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(89).Item(3)
                InputSensorCalib.udFuelTheftTh.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(90).Item(3)) / (Parameter_array_GC1031_R2(90, 5))
                InputSensorCalib.cbFuelAction.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(91).Item(3)
                InputSensorCalib.cbFlsReference.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(92).Item(3)
                ' The cbLOPResistive shutdown and warning pairs take rows 119 to 122, and its
                ' circuit action takes row 123.
                InputSensorCalib.chLOPShutDownEnable.CheckState = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(119).Item(3)
                InputSensorCalib.udLOPShutDownThreshold.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(120).Item(3)) / (Parameter_array_GC1031_R2(120, 5))
                InputSensorCalib.chLOPLevelWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(121).Item(3)
                InputSensorCalib.udLOPWarningThreshold.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(122).Item(3)) / (Parameter_array_GC1031_R2(122, 5))
                InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(123).Item(3)
                ' Three ten-point calibration tables are read in one loop, each stored as
                ' interleaved x,y pairs, with pair i at rows base+2i and base+2i+1. For i = 3 the
                ' LOP table reads rows 130 and 131, the engine temperature table rows 64 and 65,
                ' and the fuel level table rows 99 and 100. In total the tables span rows 124 to
                ' 143, 58 to 77 and 93 to 112.
                For i = 0 To 9
                    ' x values are rounded to a whole UInt16 before display, half to even, so 2.5
                    ' gives 2; a negative or oversized cell throws OverflowException.
                    InputSensorCalib.tbLOPx(i).Text = CStr(Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(124 + 2 * i).Item(3))))
                    ' y values keep their fraction: the cell is divided by column 5 of its own
                    ' row, and the resulting Double becomes text implicitly in the current
                    ' culture's number format.
                    InputSensorCalib.tbLOPy(i).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(125 + 2 * i).Item(3)) / Parameter_array_GC1031_R2(125 + 2 * i, 5)
                    InputSensorCalib.tbETx(i).Text = CStr(Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(58 + 2 * i).Item(3))))
                    InputSensorCalib.tbETy(i).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(59 + 2 * i).Item(3) - 273)
                    InputSensorCalib.tbFLSx(i).Text = CStr(Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(93 + 2 * i).Item(3))))
                    ' Fuel level y values are scaled the same way as the LOP y values.
                    InputSensorCalib.tbFLSy(i).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(94 + 2 * i).Item(3)) / Parameter_array_GC1031_R2(94 + 2 * i, 5)
                Next
                'tbS4y is processed according to the sensor selected
                If InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor (4-20 mA LOP)" Then
                    For i = 0 To 9
                        ' For this selection the x cell is shown as stored, and y is divided by
                        ' column 5 of its own row.
                        InputSensorCalib.tbS4x(i).Text = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(155 + 2 * i).Item(3).ToString
                        InputSensorCalib.tbS4y(i).Text = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(156 + 2 * i).Item(3) / Parameter_array_GC1031_R2(156 + 2 * i, 5)).ToString
                    Next
                ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "0-5V Sensor" Then
                    For i = 0 To 9
                        ' For this selection the x cell is divided by NumberOfAuxiliaryStings1X
                        ' before display, while y is scaled as in the branch above.
                        InputSensorCalib.tbS4x(i).Text = CStr(frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(155 + 2 * i).Item(3) / NumberOfAuxiliaryStings1X)
                        InputSensorCalib.tbS4y(i).Text = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(156 + 2 * i).Item(3) / Parameter_array_GC1031_R2(156 + 2 * i, 5)).ToString
                    Next
                Else
                    ' With no recognised selection the stored S4 pairs are ignored, and every
                    ' point gets the same fixed pair: "4" for x and NumberOfAuxiliaryStings1X as
                    ' text for y.
                    For i = 0 To 9
                        InputSensorCalib.tbS4x(i).Text = "4"
                        InputSensorCalib.tbS4y(i).Text = CStr(NumberOfAuxiliaryStings1X)
                    Next
                End If
                'Outputs
                'DOA
                frmOutputs.cbDOASource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(175).Item(3), 104)
                ' Output sources sit at the odd rows 175 to 185 and their polarities at the even
                ' rows 176 to 186, one pair per output A to F. Sources are matched by item through
                ' GetStringFromInteger with 104 as its second argument.
                frmOutputs.cbDOBSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(177).Item(3), 104)
                frmOutputs.cbDOCSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(179).Item(3), 104)
                frmOutputs.cbDODSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(181).Item(3), 104)
                frmOutputs.cbDOESource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(183).Item(3), 104)
                frmOutputs.cbDOFSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(185).Item(3), 104)
                ' Polarities are plain list positions, read in output order A to F from the even
                ' rows.
                frmOutputs.cbDOAPol.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(176).Item(3)
                frmOutputs.cbDOBPol.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(178).Item(3)
                frmOutputs.cbDOCPol.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(180).Item(3)
                frmOutputs.cbDODPol.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(182).Item(3)
                frmOutputs.cbDOEPol.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(184).Item(3)
                frmOutputs.cbDOFPol.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(186).Item(3)
                'Timers
                frmTimers.udCrankTime.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(187).Item(3)) / (Parameter_array_GC1031_R2(187, 5))
                ' Timer values in rows 187 to 204 are each divided by column 5 of their own row.
                ' udFailStop reads row 197 and udStopSol reads row 198, so the statement order
                ' here does not follow row order.
                frmTimers.udCrankRest.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(188).Item(3)) / (Parameter_array_GC1031_R2(188, 5))
                frmTimers.udManStartDelay.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(189).Item(3)) / (Parameter_array_GC1031_R2(189, 5))
                frmTimers.udAutoStartDelay.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(190).Item(3)) / (Parameter_array_GC1031_R2(190, 5))
                frmTimers.udMonOn.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(191).Item(3)) / (Parameter_array_GC1031_R2(191, 5))
                frmTimers.udMainsTrans.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(192).Item(3)) / (Parameter_array_GC1031_R2(192, 5))
                frmTimers.udGenTrans.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(193).Item(3)) / (Parameter_array_GC1031_R2(193, 5))
                frmTimers.udWarmUpDelay.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(194).Item(3)) / (Parameter_array_GC1031_R2(194, 5))
                frmTimers.udReturnDelay.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(195).Item(3)) / (Parameter_array_GC1031_R2(195, 5))
                frmTimers.udCoolTime.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(196).Item(3)) / (Parameter_array_GC1031_R2(196, 5))
                frmTimers.udStopSol.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(198).Item(3)) / (Parameter_array_GC1031_R2(198, 5))
                frmTimers.udFailStop.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(197).Item(3)) / (Parameter_array_GC1031_R2(197, 5))
                frmTimers.udTransTime.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(199).Item(3)) / (Parameter_array_GC1031_R2(199, 5))
                frmTimers.udPowerSave.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(200).Item(3)) / (Parameter_array_GC1031_R2(200, 5))
                frmTimers.udPageDisplay.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(201).Item(3)) / (Parameter_array_GC1031_R2(201, 5))
                frmTimers.udDeepSleep.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(202).Item(3)) / (Parameter_array_GC1031_R2(202, 5))
                frmTimers.udAudAlarm.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(203).Item(3)) / (Parameter_array_GC1031_R2(203, 5))
                frmTimers.udTestMode.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(204).Item(3)) / (Parameter_array_GC1031_R2(204, 5))
                'Generator
                If frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(205).Item(3) = 1 Then
                    ' Row 205 is read as a flag: exactly 1 selects rbAltFitYes, and any other
                    ' value, 0 included, selects rbAltFitNo. Both buttons are set explicitly, so
                    ' the pair is consistent whatever state it had before.
                    frmGenerator.rbAltFitYes.Checked = True
                    frmGenerator.rbAltFitNo.Checked = False
                Else
                    frmGenerator.rbAltFitYes.Checked = False
                    frmGenerator.rbAltFitNo.Checked = True
                End If
                ' cbPoles and cbACSys are list positions from rows 206 and 207; the rated load
                ' voltage and frequency that follow are scaled.
                frmGenerator.cbPoles.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(206).Item(3)
                frmGenerator.cbACSys.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(207).Item(3)
                frmGenerator.udLoadVolt.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(208).Item(3)) / (Parameter_array_GC1031_R2(208, 5))
                frmGenerator.udLoadFreq.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(209).Item(3)) / (Parameter_array_GC1031_R2(209, 5))
                frmGenerator.chAltPhRevDetection.CheckState = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(210).Item(3)
                frmGenerator.cbDGPhaseRotAct.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(211).Item(3)
                frmGenerator.cbLMAutoLoadTfr.CheckState = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(212).Item(3)

                ' Generator protection settings run from row 213 to 236. Each enable flag is
                ' followed directly by its threshold row, and every threshold is divided by column
                ' 5 of its own parameter row; for example, a stored 2300 with a divisor of 10
                ' shows as 230.
                frmGenerator.udNominalVoltage.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(213).Item(3)) / (Parameter_array_GC1031_R2(213, 5))
                frmGenerator.udNominalFreq.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(214).Item(3)) / (Parameter_array_GC1031_R2(214, 5))
                frmGenerator.chUVShut.CheckState = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(215).Item(3)
                frmGenerator.udUVShutTh.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(216).Item(3)) / (Parameter_array_GC1031_R2(216, 5))
                frmGenerator.chUVWar.CheckState = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(217).Item(3)
                frmGenerator.udUVWarTh.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(218).Item(3)) / (Parameter_array_GC1031_R2(218, 5))
                frmGenerator.chOVShut.CheckState = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(219).Item(3)
                frmGenerator.udOVShutTh.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(220).Item(3)) / (Parameter_array_GC1031_R2(220, 5))
                frmGenerator.chOVWar.CheckState = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(221).Item(3)
                frmGenerator.udOVWarTh.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(222).Item(3)) / (Parameter_array_GC1031_R2(222, 5))
                frmGenerator.chUFShut.CheckState = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(223).Item(3)
                frmGenerator.udUFShutTh.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(224).Item(3)) / (Parameter_array_GC1031_R2(224, 5))
                frmGenerator.chUFWar.CheckState = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(225).Item(3)
                frmGenerator.udUFWarTh.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(226).Item(3)) / (Parameter_array_GC1031_R2(226, 5))
                frmGenerator.chOFShut.CheckState = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(227).Item(3)
                frmGenerator.udOFShutTh.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(228).Item(3)) / (Parameter_array_GC1031_R2(228, 5))
                frmGenerator.chOFWar.CheckState = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(229).Item(3)
                frmGenerator.udOFWarTh.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(230).Item(3)) / (Parameter_array_GC1031_R2(230, 5))
                ' udCTPri and the current settings after it (rows 231 to 236) mix scaled numbers
                ' with cbOCAction and cbCTLocation, which are list positions.
                frmGenerator.udCTPri.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(231).Item(3)) / (Parameter_array_GC1031_R2(231, 5))
                frmGenerator.cbOCAction.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(232).Item(3)
                frmGenerator.udOCTh.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(233).Item(3)) / (Parameter_array_GC1031_R2(233, 5))
                frmGenerator.udOCDelay.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(234).Item(3)) / (Parameter_array_GC1031_R2(234, 5))
                frmGenerator.cbCTLocation.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(235).Item(3)
                frmGenerator.udGenRate.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(236).Item(3)) / (Parameter_array_GC1031_R2(236, 5))
                'Gen Load
                frmGenerator.cbOLAction.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(237).Item(3)
                ' Load monitoring uses rows 237 to 239, unbalance uses rows 240 to 242 and the
                ' external overload trip uses rows 243 and 244; in each group the action or enable
                ' comes first and the scaled values follow.
                frmGenerator.udLoadMonTh.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(238).Item(3)) / (Parameter_array_GC1031_R2(238, 5))
                frmGenerator.udOLDelay.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(239).Item(3)) / (Parameter_array_GC1031_R2(239, 5))

                'Gen Load Unbalance
                'Gen Unbalance 1
                frmGenerator.cbLoadUnbalAction1.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(240).Item(3)
                frmGenerator.udLoadUnbalTh1.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(241).Item(3)) / (Parameter_array_GC1031_R2(241, 5))
                frmGenerator.udLoadUnbalDelay1.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(242).Item(3)) / (Parameter_array_GC1031_R2(242, 5))
                'Externam OverLoad Trip
                frmGenerator.chExtOLTripEn.CheckState = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(243).Item(3)
                frmGenerator.udExtOLTripThresh.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(244).Item(3)) / (Parameter_array_GC1031_R2(244, 5))

                'Mains
                frmMains.chMainsMonEn.CheckState = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(245).Item(3)
                ' Mains settings run from row 245 to 260. Each of the four voltage and frequency
                ' checks uses three rows in the order enable, trip level and return level.
                frmMains.cbMainsSys11.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(246).Item(3)
                frmMains.cbMainsPhRevDetection.CheckState = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(247).Item(3)
                frmMains.cbMainsPhaseRotAct.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(248).Item(3)

                frmMains.chUVEnable.CheckState = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(249).Item(3)
                frmMains.udUVTrip.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(250).Item(3)) / (Parameter_array_GC1031_R2(250, 5))
                frmMains.udUVReturn.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(251).Item(3)) / (Parameter_array_GC1031_R2(251, 5))
                frmMains.chOVEnable.CheckState = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(252).Item(3)
                frmMains.udOVTrip.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(253).Item(3)) / (Parameter_array_GC1031_R2(253, 5))
                frmMains.udOVReturn.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(254).Item(3)) / (Parameter_array_GC1031_R2(254, 5))
                frmMains.chUFEnable.CheckState = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(255).Item(3)
                frmMains.udUFTrip.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(256).Item(3)) / (Parameter_array_GC1031_R2(256, 5))
                frmMains.udUFReturn.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(257).Item(3)) / (Parameter_array_GC1031_R2(257, 5))
                frmMains.chOFEnable.CheckState = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(258).Item(3)
                frmMains.udOFTrip.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(259).Item(3)) / (Parameter_array_GC1031_R2(259, 5))
                frmMains.udOFReturn.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(260).Item(3)) / (Parameter_array_GC1031_R2(260, 5))


                'Engine
                frmEngine.udStartAttempts.Value = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(261).Item(3)
                ' udStartAttempts above takes row 261 unscaled. Rows 264 to 266 are three
                ' independent check states that follow udDisOilTh.
                frmEngine.chDisOil.CheckState = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(262).Item(3)
                frmEngine.udDisOilTh.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(263).Item(3)) / (Parameter_array_GC1031_R2(263, 5))
                frmEngine.chPresMonStartSwitch.CheckState = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(264).Item(3)
                frmEngine.chPresMonStartSensor.CheckState = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(265).Item(3)
                frmEngine.chDisOilSwitch.CheckState = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(266).Item(3)

                ' Rows 267 to 269 are scaled numbers, and cbEngineSpeed at row 270 is a list
                ' position.
                frmEngine.udPresTranTime.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(267).Item(3)) / (Parameter_array_GC1031_R2(267, 5))
                frmEngine.udDisFreq.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(268).Item(3)) / (Parameter_array_GC1031_R2(268, 5))
                frmEngine.udDisSpeed.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(269).Item(3)) / (Parameter_array_GC1031_R2(269, 5))
                frmEngine.cbEngineSpeed.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(270).Item(3)
                frmEngine.udTeeth.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(271).Item(3)) / (Parameter_array_GC1031_R2(271, 5))
                frmEngine.chUSShut.CheckState = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(272).Item(3)
                ' Under-speed uses rows 272 to 274 (enable, threshold, delay); over-speed uses
                ' rows 275 to 277 with no enable flag read here.
                frmEngine.udUSShutTh.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(273).Item(3)) / (Parameter_array_GC1031_R2(273, 5))
                frmEngine.udUSShutDelay.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(274).Item(3)) / (Parameter_array_GC1031_R2(274, 5))

                frmEngine.udOSShutTh.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(275).Item(3)) / (Parameter_array_GC1031_R2(275, 5))
                frmEngine.udOSShutDelay.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(276).Item(3)) / (Parameter_array_GC1031_R2(276, 5))
                frmEngine.udOvrSpdLmit2.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(277).Item(3)) / (Parameter_array_GC1031_R2(277, 5))
                ' Low and high battery checks each take three rows, action then threshold then
                ' delay: rows 278 to 280 and 281 to 283.
                frmEngine.cbLowBatAction.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(278).Item(3)
                frmEngine.udLowBatTh.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(279).Item(3)) / (Parameter_array_GC1031_R2(279, 5))
                frmEngine.udLowBatDelay.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(280).Item(3)) / (Parameter_array_GC1031_R2(280, 5))
                frmEngine.cbHighBatAction.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(281).Item(3)
                frmEngine.udHighBatTh.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(282).Item(3)) / (Parameter_array_GC1031_R2(282, 5))
                frmEngine.udHighBatDelay.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(283).Item(3)) / (Parameter_array_GC1031_R2(283, 5))
                ' udPHTime, chPHTempEn and udPHTemp take rows 284 to 286, the last engine rows.
                frmEngine.udPHTime.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(284).Item(3)) / (Parameter_array_GC1031_R2(284, 5))
                frmEngine.chPHTempEn.CheckState = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(285).Item(3)
                frmEngine.udPHTemp.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(286).Item(3)) / (Parameter_array_GC1031_R2(286, 5))

                'Maintenance
                Dim myLongDateNewFormat As New System.Globalization.DateTimeFormatInfo
                ' The service due date is stored as three separate scaled cells, day, month and
                ' year, in rows 289 to 291.
                Dim serviceDay As Double, serviceMonth As Double, serviceYear As Double
                ' The dd/MM/yyyy pattern makes Convert.ToDateTime read the joined string day
                ' first, so parts of 5 and 3 give the 5th day of the third month, not the 3rd day
                ' of the fifth.
                myLongDateNewFormat.ShortDatePattern = "dd/MM/yyyy"
                myLongDateNewFormat.DateSeparator = "/"
                serviceDay = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(289).Item(3)) / (Parameter_array_GC1031_R2(289, 5))
                ' Each division yields a Double, and whole values such as 5 print without a
                ' decimal point when joined below.
                serviceMonth = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(290).Item(3)) / (Parameter_array_GC1031_R2(290, 5))
                serviceYear = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(291).Item(3)) / (Parameter_array_GC1031_R2(291, 5))

                ' The parts are joined with "/" in their default string form. A day or month out
                ' of range, such as 31 for a 30-day month or 0, makes the parse throw and ends the
                ' load through the Catch.
                strDate = serviceDay & "/" & serviceMonth & "/" & serviceYear
                frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(strDate, myLongDateNewFormat)
                ' Maintenance action and hours come from rows 287 and 288, which come before the
                ' date rows in the table.
                frmMaintenance.cbMnanceAction.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(287).Item(3)
                ' udMnanceHrsValue is divided by column 5 of row 288.
                frmMaintenance.udMnanceHrsValue.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(288).Item(3)) / (Parameter_array_GC1031_R2(288, 5))
                'Governor
                'Activate and Application
                frmGovernor.cbGovActApp.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(292).Item(3)
                ' Governor activation uses rows 292 to 295, plus cbSetSpeedSel1 at row 301, which
                ' is read out of row order. udCrankBoost1 takes row 295 without scaling.
                frmGovernor.udActSpeed1.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(293).Item(3)) / (Parameter_array_GC1031_R2(293, 5))
                frmGovernor.cbActDir1.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(294).Item(3)
                frmGovernor.cbSetSpeedSel1.SelectedIndex = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(301).Item(3)
                frmGovernor.udCrankBoost1.Value = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(295).Item(3)
                'Stater
                frmGovernor.udInitLowSpdDelay.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(296).Item(3)) / (Parameter_array_GC1031_R2(296, 5))
                frmGovernor.udInitLowSpd.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(297).Item(3)) / (Parameter_array_GC1031_R2(297, 5))
                frmGovernor.udPidTrigSpd.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(298).Item(3)) / (Parameter_array_GC1031_R2(298, 5))
                frmGovernor.udRampUpTime.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(299).Item(3)) / (Parameter_array_GC1031_R2(299, 5))
                frmGovernor.udPIDOnTime.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(300).Item(3)) / (Parameter_array_GC1031_R2(300, 5))
                'Regulation
                frmGovernor.udDroop1.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(302).Item(3)) / (Parameter_array_GC1031_R2(302, 5))
                frmGovernor.udGenSetSpeed.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(303).Item(3)) / (Parameter_array_GC1031_R2(303, 5))
                'PID Settings
                frmGovernor.udGenPIDKp.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(304).Item(3)) / (Parameter_array_GC1031_R2(304, 5))
                ' The PID gains are read from three consecutive rows, 304 to 306.
                frmGovernor.udGenPIDKi.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(305).Item(3)) / (Parameter_array_GC1031_R2(305, 5))
                frmGovernor.udGenPIDKd.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(306).Item(3)) / (Parameter_array_GC1031_R2(306, 5))
                'Dither Compensation
                frmGovernor.udGenDither.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(307).Item(3)) / (Parameter_array_GC1031_R2(307, 5))
                frmGovernor.udGenGSTrigger.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(308).Item(3)) / (Parameter_array_GC1031_R2(308, 5))
                'Velocity
                frmGovernor.udGenLoadFact.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(309).Item(3)) / (Parameter_array_GC1031_R2(309, 5))
                frmGovernor.udGenUnloadFact.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(310).Item(3)) / (Parameter_array_GC1031_R2(310, 5))
                'Run Steps
                frmGovernor.udRunSteps.Value = (frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(311).Item(3)) / (Parameter_array_GC1031_R2(311, 5))

                ' Each label slot is reset to the same run of spaces first, so every label is laid
                ' into a fresh fixed-width field and no text from an earlier load remains.
                For j As Integer = 0 To 9
                    myDefinitions.Aux_Inputs_Strings(j) = "                    "
                Next

                ' tmpInputLabelLen holds the current label's length, and iPreviousLength holds
                ' where that label starts inside the padded field.
                Dim tmpInputLabelLen As Integer
                Dim iPreviousLength As Integer
                'Read aux input names
                tmpInputLabelLen = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(313).Item(3).ToString.Length
                ' The start position centres the label on the column given by
                ' NumberOfAuxiliaryStings1X, by subtracting half the label's length as rounded by
                ' CInt, which rounds .5 to the even number. A 4-character label starts 2 before
                ' that column, and a 5-character label also starts 2 before it, because 2.5 rounds
                ' to 2.
                iPreviousLength = NumberOfAuxiliaryStings1X - CInt(tmpInputLabelLen / 2)
                'Remove some space that is not the original text
                myDefinitions.Aux_Inputs_Strings(0) = myDefinitions.Aux_Inputs_Strings(0).ToString.Remove(iPreviousLength, tmpInputLabelLen)
                'Center the text
                myDefinitions.Aux_Inputs_Strings(0) = myDefinitions.Aux_Inputs_Strings(0).ToString.Insert(iPreviousLength, frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(313).Item(3).ToString)

                'Read aux input names
                tmpInputLabelLen = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(314).Item(3).ToString.Length
                ' Remove and then Insert at the same position swap exactly as many spaces as the
                ' label has characters, so the field keeps its width. If the start is below zero
                ' or the label runs past the end of the padded field, Remove throws
                ' ArgumentOutOfRangeException and the load returns False, with the earlier slots
                ' already filled.
                iPreviousLength = NumberOfAuxiliaryStings1X - CInt(tmpInputLabelLen / 2)
                'Remove some space that is not the original text
                myDefinitions.Aux_Inputs_Strings(1) = myDefinitions.Aux_Inputs_Strings(1).ToString.Remove(iPreviousLength, tmpInputLabelLen)
                'Center the text
                myDefinitions.Aux_Inputs_Strings(1) = myDefinitions.Aux_Inputs_Strings(1).ToString.Insert(iPreviousLength, frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(314).Item(3).ToString)

                'Read aux input names
                tmpInputLabelLen = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(315).Item(3).ToString.Length
                ' Rows 313 to 322 feed slots 0 to 9 in order; here slot 2 is filled from row 315.
                iPreviousLength = NumberOfAuxiliaryStings1X - CInt(tmpInputLabelLen / 2)
                'Remove some space that is not the original text
                myDefinitions.Aux_Inputs_Strings(2) = myDefinitions.Aux_Inputs_Strings(2).ToString.Remove(iPreviousLength, tmpInputLabelLen)
                'Center the text
                myDefinitions.Aux_Inputs_Strings(2) = myDefinitions.Aux_Inputs_Strings(2).ToString.Insert(iPreviousLength, frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(315).Item(3).ToString)

                'Read aux input names
                tmpInputLabelLen = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(316).Item(3).ToString.Length
                ' Slot 3 is filled from row 316 and later shown in tbDIDName.
                iPreviousLength = NumberOfAuxiliaryStings1X - CInt(tmpInputLabelLen / 2)
                'Remove some space that is not the original text
                myDefinitions.Aux_Inputs_Strings(3) = myDefinitions.Aux_Inputs_Strings(3).ToString.Remove(iPreviousLength, tmpInputLabelLen)
                'Center the text
                myDefinitions.Aux_Inputs_Strings(3) = myDefinitions.Aux_Inputs_Strings(3).ToString.Insert(iPreviousLength, frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(316).Item(3).ToString)

                'Read aux input names
                tmpInputLabelLen = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(317).Item(3).ToString.Length
                ' Slot 4 is filled from row 317 and later shown in tbDIEName.
                iPreviousLength = NumberOfAuxiliaryStings1X - CInt(tmpInputLabelLen / 2)
                'Remove some space that is not the original text
                myDefinitions.Aux_Inputs_Strings(4) = myDefinitions.Aux_Inputs_Strings(4).ToString.Remove(iPreviousLength, tmpInputLabelLen)
                'Center the text
                myDefinitions.Aux_Inputs_Strings(4) = myDefinitions.Aux_Inputs_Strings(4).ToString.Insert(iPreviousLength, frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(317).Item(3).ToString)

                'Read aux input names
                tmpInputLabelLen = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(318).Item(3).ToString.Length
                ' Slot 5 is filled from row 318 and goes to tbDIFName on the sensor calibration
                ' form, not to a DigitalInputs box.
                iPreviousLength = NumberOfAuxiliaryStings1X - CInt(tmpInputLabelLen / 2)
                'Remove some space that is not the original text
                myDefinitions.Aux_Inputs_Strings(5) = myDefinitions.Aux_Inputs_Strings(5).ToString.Remove(iPreviousLength, tmpInputLabelLen)
                'Center the text
                myDefinitions.Aux_Inputs_Strings(5) = myDefinitions.Aux_Inputs_Strings(5).ToString.Insert(iPreviousLength, frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(318).Item(3).ToString)

                'Read aux input names
                tmpInputLabelLen = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(319).Item(3).ToString.Length
                ' Slot 6 is filled from row 319 and goes to tbEngTempDIName.
                iPreviousLength = NumberOfAuxiliaryStings1X - CInt(tmpInputLabelLen / 2)
                'Remove some space that is not the original text
                myDefinitions.Aux_Inputs_Strings(6) = myDefinitions.Aux_Inputs_Strings(6).ToString.Remove(iPreviousLength, tmpInputLabelLen)
                'Center the text
                myDefinitions.Aux_Inputs_Strings(6) = myDefinitions.Aux_Inputs_Strings(6).ToString.Insert(iPreviousLength, frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(319).Item(3).ToString)

                'Read aux input names
                tmpInputLabelLen = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(320).Item(3).ToString.Length
                ' Slot 7 is filled from row 320 and goes to tbDIHName.
                iPreviousLength = NumberOfAuxiliaryStings1X - CInt(tmpInputLabelLen / 2)
                'Remove some space that is not the original text
                myDefinitions.Aux_Inputs_Strings(7) = myDefinitions.Aux_Inputs_Strings(7).ToString.Remove(iPreviousLength, tmpInputLabelLen)
                'Center the text
                myDefinitions.Aux_Inputs_Strings(7) = myDefinitions.Aux_Inputs_Strings(7).ToString.Insert(iPreviousLength, frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(320).Item(3).ToString)

                'Read aux input names
                tmpInputLabelLen = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(321).Item(3).ToString.Length
                ' Slot 8 is filled from row 321 and goes to tbS4DigitalInputName.
                iPreviousLength = NumberOfAuxiliaryStings1X - CInt(tmpInputLabelLen / 2)
                'Remove some space that is not the original text
                myDefinitions.Aux_Inputs_Strings(8) = myDefinitions.Aux_Inputs_Strings(8).ToString.Remove(iPreviousLength, tmpInputLabelLen)
                'Center the text
                myDefinitions.Aux_Inputs_Strings(8) = myDefinitions.Aux_Inputs_Strings(8).ToString.Insert(iPreviousLength, frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(321).Item(3).ToString)

                'Read aux input names
                tmpInputLabelLen = frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(322).Item(3).ToString.Length
                ' Slot 9, filled from row 322, is centred the same way but ends up in
                ' frmModule.tbProfileId rather than an input name box.
                iPreviousLength = NumberOfAuxiliaryStings1X - CInt(tmpInputLabelLen / 2)
                'Remove some space that is not the original text
                myDefinitions.Aux_Inputs_Strings(9) = myDefinitions.Aux_Inputs_Strings(9).ToString.Remove(iPreviousLength, tmpInputLabelLen)
                'Center the text
                myDefinitions.Aux_Inputs_Strings(9) = myDefinitions.Aux_Inputs_Strings(9).ToString.Insert(iPreviousLength, frmMain.FileSavingDataSet.Tables.Item(0).Rows.Item(322).Item(3).ToString)

                ' The text boxes get the padded slots with only trailing spaces removed, so the
                ' leading spaces that centred a label stay in the text, while an empty label
                ' leaves an all-space slot that trims to an empty box.
                DigitalInputs.tbDIAName.Text = myDefinitions.Aux_Inputs_Strings(0).ToString.TrimEnd()
                DigitalInputs.tbDIBName.Text = myDefinitions.Aux_Inputs_Strings(1).ToString.TrimEnd()
                DigitalInputs.tbDICName.Text = myDefinitions.Aux_Inputs_Strings(2).ToString.TrimEnd()
                DigitalInputs.tbDIDName.Text = myDefinitions.Aux_Inputs_Strings(3).ToString.TrimEnd()
                DigitalInputs.tbDIEName.Text = myDefinitions.Aux_Inputs_Strings(4).ToString.TrimEnd()
                InputSensorCalib.tbDIFName.Text = myDefinitions.Aux_Inputs_Strings(5).ToString.TrimEnd()
                InputSensorCalib.tbEngTempDIName.Text = myDefinitions.Aux_Inputs_Strings(6).ToString.TrimEnd()
                InputSensorCalib.tbDIHName.Text = myDefinitions.Aux_Inputs_Strings(7).ToString.TrimEnd()
                InputSensorCalib.tbS4DigitalInputName.Text = myDefinitions.Aux_Inputs_Strings(8).ToString.TrimEnd()
                frmModule.tbProfileId.Text = myDefinitions.Aux_Inputs_Strings(9).ToString.TrimEnd()

                ' True is reached only after every statement above has run without an exception.
                Return True

            Catch ex As Exception
                ' Any exception is swallowed and reported only as False; the exception object is
                ' discarded, so the caller cannot tell which row or control failed.
                Return False
            End Try
        End Function
#End Region

#End Region

  End Module
