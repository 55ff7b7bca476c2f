' Copies a configuration table that has already been loaded into the editor forms of the SGC110 R2
' module, so the user can view and edit the loaded values. Each setting is in column 3 of a fixed
' row of the first table of frmMain.FileSavingDataSet. For scaled settings, the same row number
' selects a divisor in column 5 of Parameter_array_SGC110_R2, which turns the stored integer back
' into the value shown on screen. Some settings need decoding: packed hour-minute numbers, a date
' spread over three rows, ten-point sensor curves, and input names centred in 32-character buffers
' in Aux_Inputs_Strings32. A few steps read controls that earlier lines have just set, so the
' order of the sections matters. The function returns True only when every assignment succeeds;
' the first exception ends it with False.
Imports SmartConfig.mbTCP
Imports System.Threading
Imports System.IO.Ports
Imports System.Math
Imports System.Globalization
Partial Module M_SGC110__R2
    'Function to initialise controls from XML Data 
    Public Function InitControlsFromXML_SGC110_R2() As Boolean
        ' The whole load is one Try block. The first conversion, range or parse error jumps to the
        ' Catch and skips every assignment after it. Controls set before that point keep their new
        ' values, so a False result can leave the forms partly loaded.
        Try
            'Initialise cbs
            frmModule.cbPowerOnMode.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(0).Item(3)
            ' Cells are assigned straight to typed properties, which relies on Visual Basic's
            ' implicit conversion of the stored Object. CheckState accepts 0 (Unchecked), 1
            ' (Checked) and 2 (Indeterminate). Any other number throws, and the function returns
            ' False.
            frmModule.chPowerOnLampTest.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3)
            frmModule.chDeepSleepEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3)
            frmModule.chHistogramEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(3).Item(3)
            frmModule.cbLanguage.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3)
            ' Scaled read: the cell is converted to Double and divided by the row's divisor.
            ' Convert.ToUInt16 then rounds to the nearest whole number, with halves going to the
            ' even number. For example, a stored 55 with a divisor of 10 gives 5.5, which rounds
            ' to 6. A negative result or one above 65535 throws.
            frmModule.udContrast.Value = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3)) / Parameter_array_SGC110_R2(5, 5))
            frmModule.chPowerSaveMode.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3)
            frmModule.cbCommMode.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3)
            ' The slave address goes into the Text of the up-down control rather than its Value,
            ' so the rounded UInt16 is converted to its string form.
            frmModule.udMBSlave.Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3)) / Parameter_array_SGC110_R2(8, 5))
            ' An index outside the combo's item range throws ArgumentOutOfRangeException. This
            ' means the stored code must match the position of an item in the list the form
            ' already holds.
            frmModule.cbMBBaudrate.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3)
            frmModule.cbParityBit.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(10).Item(3)
            'Digitals Schedular
            frmModule.cbSchedEnable1.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3)
            ' The occurrence index must be set before the If below, because the branch reads it
            ' back from the combo rather than from the table.
            frmModule.cbShedOccur1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3)

            ' Index 0 needs no extra data and only sets the note. Index 1 reads row 13 as a
            ' weekday index. Any other index reads the same row 13 as a day of the month, scaled
            ' by that row's divisor. Row 13 therefore has two meanings, and which one applies
            ' depends on row 12.
            If frmModule.cbShedOccur1.SelectedIndex = 0 Then
                frmModule.lblSchdDailyNote1.Text = "Runs Everyday"
            ElseIf frmModule.cbShedOccur1.SelectedIndex = 1 Then
                ' With a weekly schedule, row 13 is used unscaled as a combo index, unlike the
                ' monthly branch below.
                frmModule.cbSchedulerWeekDay1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3)
            Else
                frmModule.udSchedulerMonthDay1.Value = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3)) / Parameter_array_SGC110_R2(13, 5))
            End If
            ' The start time is packed as hours times 100 plus minutes. For example, 1730 splits
            ' into 1730 \ 100 = 17 hours and 1730 Mod 100 = 30 minutes.
            Dim Schd_StartTime_1 = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3)))
            Dim Sch_sTimeHour_1 = Schd_StartTime_1 \ 100
            Dim Sch_sTimeMin_1 = Schd_StartTime_1 Mod 100
            Dim myTimeSchd As New DateTimeFormatInfo
            myTimeSchd.TimeSeparator = ":"
            ' The time is built by adding hours and minutes to midnight today, so only the time
            ' part of the picker carries data. Minutes of 60 or more are not rejected: they carry
            ' into the next hour through AddMinutes.
            frmModule.dtpSchedulerStartTime1.Value = Today.AddHours(Sch_sTimeHour_1).AddMinutes(Sch_sTimeMin_1)
            ' The duration uses the same hours-times-100 packing. For example, 230 gives 2 hours
            ' and 30 minutes. Each part is converted to UInt16 for its up-down control, whose
            ' range must allow the value.
            Dim Schd_dur_1 = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3)))
            frmModule.udSchedDurationHrs1.Value = Convert.ToUInt16(Schd_dur_1 \ 100)
            frmModule.udSchedDurationMins1.Value = Convert.ToUInt16(Schd_dur_1 Mod 100)

            frmModule.chSchdLoadEn1.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3)
            ' The second schedule repeats the first one's layout six rows later: enable in row 17,
            ' occurrence in row 18, weekday or month day in row 19, start time in row 20, duration
            ' in row 21 and load enable in row 22.
            frmModule.cbSchedEnable2.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3)
            frmModule.cbShedOccur2.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3)
            If frmModule.cbShedOccur2.SelectedIndex = 0 Then
                frmModule.lblSchdDailyNote2.Text = "Runs Everyday"
            ElseIf frmModule.cbShedOccur2.SelectedIndex = 1 Then
                frmModule.cbSchedulerWeekDay2.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3)
            Else
                frmModule.udSchedulerMonthDay2.Value = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3)) / Parameter_array_SGC110_R2(19, 5))
            End If
            Dim Schd_StartTime_2 = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3)))
            Dim Sch_sTimeHour_2 = Schd_StartTime_2 \ 100
            Dim Sch_sTimeMin_2 = Schd_StartTime_2 Mod 100
            frmModule.dtpSchedulerStartTime2.Value = Today.AddHours(Sch_sTimeHour_2).AddMinutes(Sch_sTimeMin_2)
            Dim Schd_dur_2 = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(21).Item(3)))
            frmModule.udSchedDurationHrs2.Value = Convert.ToUInt16(Schd_dur_2 \ 100)
            frmModule.udSchedDurationMins2.Value = Convert.ToUInt16(Schd_dur_2 Mod 100)
            frmModule.chSchdLoadEn2.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3)

            'Digital Input A
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3), 43)
            ' Digital input A uses rows 23 to 27: source, polarity, action, activation and delay.
            ' The source is chosen by item text, using the string GetStringFromInteger returns for
            ' the stored code. The other three combos are chosen by index.
            DigitalInputs.cbDIAPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3)
            DigitalInputs.cbDIAAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3)
            DigitalInputs.cbDIAActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3)
            ' The delay is the stored count divided by the row's divisor. The result must fall
            ' inside the up-down control's Minimum and Maximum, or the assignment throws.
            DigitalInputs.udDIADelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3) / (Parameter_array_SGC110_R2(27, 5))
            'Digital Input B
            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3), 43)
            ' Input B uses the same five-row layout as input A, starting at row 28.
            DigitalInputs.cbDIBPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3)
            DigitalInputs.cbDIBAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3)
            DigitalInputs.cbDIBActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3)
            DigitalInputs.udDIBDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3) / (Parameter_array_SGC110_R2(32, 5))

            'Digital Input C
            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3), 43)
            ' Input C uses the same five-row layout, starting at row 33.
            DigitalInputs.cbDICPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3)
            DigitalInputs.cbDICAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3)
            DigitalInputs.cbDICActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3)
            DigitalInputs.udDICDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3) / (Parameter_array_SGC110_R2(37, 5))
            'Digital Input D
            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3), 43)
            ' Input D uses rows 38 to 42, and input E below uses rows 43 to 47, both in the same
            ' layout.
            DigitalInputs.cbDIDPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3)
            DigitalInputs.cbDIDAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3)
            DigitalInputs.cbDIDActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3)
            DigitalInputs.udDIDDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(42).Item(3) / (Parameter_array_SGC110_R2(42, 5))
            'Digital Input E
            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(43).Item(3), 43)
            DigitalInputs.cbDIEPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(44).Item(3)
            DigitalInputs.cbDIEAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(45).Item(3)
            DigitalInputs.cbDIEActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(46).Item(3)
            DigitalInputs.udDIEDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(47).Item(3) / (Parameter_array_SGC110_R2(47, 5))
            'Sensor Calibration Analog LOP 
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(110).Item(3) 'AnalogLOPResSource
            ' The LOP resistive block reads rows 110 to 115, before the engine temperature rows 48
            ' to 53. Each assignment stands alone, so the order of the code here does not follow
            ' the order of the rows.
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(111).Item(3), 43)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(112).Item(3)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(113).Item(3)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(114).Item(3)
            InputSensorCalib.udLOPResistiveDIDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(115).Item(3) / (Parameter_array_SGC110_R2(115, 5))
            'Sensor Calibration Analog Engine Temp
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(48).Item(3) 'AnalogHwtSource
            ' Engine temperature uses the same source, polarity, action, activation and delay
            ' pattern in rows 49 to 53. The analog source selector is in row 48.
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(49).Item(3), 43)
            InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(50).Item(3)
            InputSensorCalib.cbEngineTempDIAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(51).Item(3)
            InputSensorCalib.cbEngineTempDIActivation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(52).Item(3)
            InputSensorCalib.udEngineTempDIDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(53).Item(3) / Parameter_array_SGC110_R2(53, 5)
            'FSensorCalibration
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(75).Item(3)
            ' The fuel level block follows the same pattern in rows 75 to 80, with the analog
            ' source selector in row 75.
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(76).Item(3), 43)
            InputSensorCalib.cbDIHPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(77).Item(3)
            InputSensorCalib.cbDIHAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(78).Item(3)
            InputSensorCalib.cbDIHActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(79).Item(3)
            InputSensorCalib.udDIHDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(80).Item(3) / Parameter_array_SGC110_R2(80, 5)

            'S4 Sensor
            InputSensorCalib.cbS4SensorSelection.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(137)(3)
            ' The S4 sensor selection from row 137 is set first because the curve section further
            ' down branches on its item text. Rows 138 to 147 hold the S4 digital settings,
            ' thresholds and fault action.
            InputSensorCalib.cbS4DigitalInputSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(138).Item(3), 43)
            InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(139)(3)
            InputSensorCalib.cbS4DigitalInputAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(140)(3)
            InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(141)(3)
            ' This delay is taken as stored, with no divisor applied, unlike the other input
            ' delays in this function.
            InputSensorCalib.udS4DigitalInputDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(142)(3)
            InputSensorCalib.chS4ShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(143)(3)
            ' The S4 shutdown and warning thresholds, in rows 144 and 146, are each divided by
            ' their own row's divisor.
            InputSensorCalib.udS4ShutdownThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(144)(3) / Parameter_array_SGC110_R2(144, 5)
            InputSensorCalib.chS4WarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(145)(3)
            InputSensorCalib.udS4WarningThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(146)(3) / Parameter_array_SGC110_R2(146, 5)
            InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(147)(3)
            'ETS Sensor
            InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(54).Item(3) 'EngineTempCktFaultAction
            'FSensorCalibration
            InputSensorCalib.chFlsShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(81).Item(3) 'FlsShutdownEnable
            ' Fuel settings take rows 81 to 89. The thresholds, capacity and theft threshold are
            ' scaled, while the enables, action and reference are used as stored.
            InputSensorCalib.udFuelShutThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(82).Item(3) / Parameter_array_SGC110_R2(82, 5)
            InputSensorCalib.chFlsWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(83).Item(3) 'FlsWarningEnable
            InputSensorCalib.udFuelNotThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(84).Item(3) / Parameter_array_SGC110_R2(84, 5)
            InputSensorCalib.udFuelCap.Value = frmMain.FileSavingDataSet.Tables(0).Rows(85).Item(3) / (Parameter_array_SGC110_R2(85, 5))
            InputSensorCalib.chFuelTheftAlarm.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(86).Item(3)
            InputSensorCalib.udFuelTheftTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(87).Item(3) / (Parameter_array_SGC110_R2(87, 5))
            InputSensorCalib.cbFuelAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(88).Item(3)
            InputSensorCalib.cbFlsReference.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(89).Item(3)
            'Sensor Calibration Analog LOP Res
            Dim cnt As Integer
            ' The LOP circuit fault action is in row 116. The three ten-point curves then follow,
            ' with each point stored as an x row followed by its y row.
            InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(116).Item(3)
            ' One loop fills three curves at once. For point n, the LOP curve uses rows 117+2n and
            ' 118+2n, the engine temperature curve uses 55+2n and 56+2n, and the fuel curve uses
            ' 90+2n and 91+2n. At n = 9 these reach rows 136, 74 and 109.
            For cnt = 0 To 9 Step 1
                ' The x values are shown as whole numbers with no divisor. Convert.ToUInt16 rounds
                ' a fraction and throws on a negative value. The y values are divided by their
                ' row's divisor.
                InputSensorCalib.tbLOPx(cnt).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(117 + (2 * cnt)).Item(3)))
                InputSensorCalib.tbLOPy(cnt).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(118 + (2 * cnt)).Item(3)) / (Parameter_array_SGC110_R2(118 + (2 * cnt), 5))
                'ETS Sensor
                InputSensorCalib.tbETx(cnt).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(55 + (2 * cnt)).Item(3))) 'ETS_CurveX1
                ' Engine temperature y values are not divided by a divisor; a fixed 273 is
                ' subtracted instead. For example, a stored 373 is shown as 100, and a stored 0 is
                ' shown as -273.
                InputSensorCalib.tbETy(cnt).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(56 + (2 * cnt)).Item(3)) - 273
                'FSensorCalibration
                InputSensorCalib.tbFLSx(cnt).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(90 + (2 * cnt)).Item(3)))
                ' Fuel curve y values are scaled by the divisor of their own row, in the same way
                ' as the LOP curve.
                InputSensorCalib.tbFLSy(cnt).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(91 + (2 * cnt)).Item(3)) / (Parameter_array_SGC110_R2(91 + (2 * cnt), 5))
            Next

            'S4 Sensor 
            If (InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor (4-20 mA LOP)") Then
                ' The S4 curve in rows 148 to 167 is read according to the selection set from row
                ' 137. A 4-20 mA selection divides both x and y by their row divisors.
                For i = 0 To 9 Step 1
                    ' Point i uses row 148+2i for x and row 149+2i for y, so the ten points end at
                    ' rows 166 and 167.
                    InputSensorCalib.tbS4x(i).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(148 + 2 * i).Item(3) / Parameter_array_SGC110_R2(148 + 2 * i, 5)).ToString()
                    InputSensorCalib.tbS4y(i).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(149 + 2 * i).Item(3) / Parameter_array_SGC110_R2(149 + 2 * i, 5)).ToString()
                Next
            ElseIf (InputSensorCalib.cbS4SensorSelection.SelectedItem = "0-5V Sensor") Then
                For i = 0 To 9 Step 1
                    ' For the 0-5V selection, x is divided by NumberOfAuxiliaryStings rather than
                    ' by the row divisor, while y still uses the row divisor.
                    InputSensorCalib.tbS4x(i).Text = frmMain.FileSavingDataSet.Tables(0).Rows(148 + 2 * i).Item(3) / NumberOfAuxiliaryStings
                    InputSensorCalib.tbS4y(i).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(149 + 2 * i).Item(3) / Parameter_array_SGC110_R2(149 + 2 * i, 5)).ToString()
                Next
            Else
                For i = 0 To 9 Step 1
                    ' For any other selection, the stored curve is ignored. Every point gets x = 4
                    ' and y = NumberOfAuxiliaryStings.
                    InputSensorCalib.tbS4x(i).Text = 4
                    InputSensorCalib.tbS4y(i).Text = NumberOfAuxiliaryStings
                Next
            End If

            ' Digital output rows alternate between source and polarity: A uses rows 168 and 169,
            ' B uses 170 and 171, and so on up to F at 178 and 179. Sources are chosen by text
            ' through GetStringFromInteger, with 140 as the second argument.
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(168).Item(3), 140)
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(170).Item(3), 140)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(172).Item(3), 140)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(174).Item(3), 140)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(176).Item(3), 140)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(178).Item(3), 140)
            ' Output polarities are the odd rows 169 to 179 and are used as combo indices.
            frmOutputs.cbDOAPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(169).Item(3)
            frmOutputs.cbDOBPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(171).Item(3)
            frmOutputs.cbDOCPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(173).Item(3)
            frmOutputs.cbDODPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(175).Item(3)
            frmOutputs.cbDOEPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(177).Item(3)
            frmOutputs.cbDOFPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(179).Item(3)

            'Timer Properties
            frmTimers.udCrankTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(180).Item(3) / Parameter_array_SGC110_R2(180, 5)
            ' Timers take rows 180 to 197, each divided by its own row divisor before it reaches
            ' the up-down control.
            frmTimers.udCrankRest.Value = frmMain.FileSavingDataSet.Tables(0).Rows(181).Item(3) / Parameter_array_SGC110_R2(181, 5)
            frmTimers.udManStartDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(182).Item(3) / Parameter_array_SGC110_R2(182, 5)
            frmTimers.udAutoStartDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(183).Item(3) / Parameter_array_SGC110_R2(183, 5)
            frmTimers.udMonOn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(184).Item(3) / Parameter_array_SGC110_R2(184, 5)
            frmTimers.udMainsTrans.Value = frmMain.FileSavingDataSet.Tables(0).Rows(185).Item(3) / Parameter_array_SGC110_R2(185, 5)
            frmTimers.udGenTrans.Value = frmMain.FileSavingDataSet.Tables(0).Rows(186).Item(3) / Parameter_array_SGC110_R2(186, 5)
            frmTimers.udWarmUpDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3) / Parameter_array_SGC110_R2(187, 5)
            frmTimers.udReturnDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(188).Item(3) / Parameter_array_SGC110_R2(188, 5)
            frmTimers.udCoolTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(189).Item(3) / Parameter_array_SGC110_R2(189, 5)
            ' Here udStopSol takes row 191 and udFailStop takes row 190. The lines do not follow
            ' row order at this point, so the row numbers must be kept if these lines are moved.
            frmTimers.udStopSol.Value = frmMain.FileSavingDataSet.Tables(0).Rows(191).Item(3) / Parameter_array_SGC110_R2(191, 5)
            frmTimers.udFailStop.Value = frmMain.FileSavingDataSet.Tables(0).Rows(190).Item(3) / Parameter_array_SGC110_R2(190, 5)
            frmTimers.udTransTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(192).Item(3) / Parameter_array_SGC110_R2(192, 5)
            frmTimers.udPowerSave.Value = frmMain.FileSavingDataSet.Tables(0).Rows(193).Item(3) / Parameter_array_SGC110_R2(193, 5)
            frmTimers.udPageDisplay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(194).Item(3) / Parameter_array_SGC110_R2(194, 5)
            frmTimers.udDeepSleep.Value = frmMain.FileSavingDataSet.Tables(0).Rows(195).Item(3) / Parameter_array_SGC110_R2(195, 5)
            frmTimers.udAudAlarm.Value = frmMain.FileSavingDataSet.Tables(0).Rows(196).Item(3) / Parameter_array_SGC110_R2(196, 5)
            frmTimers.udTestMode.Value = frmMain.FileSavingDataSet.Tables(0).Rows(197).Item(3) / Parameter_array_SGC110_R2(197, 5)
            'Generator Data
            If frmMain.FileSavingDataSet.Tables(0).Rows(198).Item(3) = 1 Then
                ' Only a stored value of exactly 1 selects Yes; 0 or any other value selects No.
                ' Both radio buttons are set explicitly, so neither is left over from an earlier
                ' load.
                frmGenerator.rbAltFitYes.Checked = True
                frmGenerator.rbAltFitNo.Checked = False
            Else
                frmGenerator.rbAltFitYes.Checked = False
                frmGenerator.rbAltFitNo.Checked = True
            End If
            ' Generator settings take rows 199 to 234. Each shutdown or warning enable is followed
            ' by its threshold row, which is scaled by its own divisor.
            frmGenerator.cbPoles.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(199).Item(3)
            frmGenerator.cbACSys.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(200).Item(3)
            ' The rated voltage and frequency are divided by their row divisors. The results must
            ' lie within the ranges of the up-down controls.
            frmGenerator.udLoadVolt.Value = frmMain.FileSavingDataSet.Tables(0).Rows(201).Item(3) / Parameter_array_SGC110_R2(201, 5)
            frmGenerator.udLoadFreq.Value = frmMain.FileSavingDataSet.Tables(0).Rows(202).Item(3) / Parameter_array_SGC110_R2(202, 5)
            frmGenerator.chAltPhRevDetection.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(203).Item(3)
            frmGenerator.cbDGPhaseRotAct.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(204).Item(3)
            frmGenerator.cbLMAutoLoadTfr.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(205).Item(3)
            frmGenerator.chUVShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(206).Item(3)
            frmGenerator.udUVShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(207).Item(3) / Parameter_array_SGC110_R2(207, 5)
            frmGenerator.chUVWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(208).Item(3)
            frmGenerator.udUVWarTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(209).Item(3) / Parameter_array_SGC110_R2(209, 5)
            frmGenerator.chOVShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(210).Item(3)
            frmGenerator.udOVShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(211).Item(3) / Parameter_array_SGC110_R2(211, 5)
            frmGenerator.chOVWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(212).Item(3)
            frmGenerator.udOVWarTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(213).Item(3) / Parameter_array_SGC110_R2(213, 5)
            frmGenerator.chUFShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(214).Item(3)
            frmGenerator.udUFShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(215).Item(3) / Parameter_array_SGC110_R2(215, 5)
            frmGenerator.chUFWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(216).Item(3)
            frmGenerator.udUFWarTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(217).Item(3) / Parameter_array_SGC110_R2(217, 5)
            frmGenerator.chOFShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(218).Item(3)
            frmGenerator.udOFShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(219).Item(3) / Parameter_array_SGC110_R2(219, 5)
            frmGenerator.chOFWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(220).Item(3)
            frmGenerator.udOFWarTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(221).Item(3) / Parameter_array_SGC110_R2(221, 5)
            frmGenerator.udCTPri.Value = frmMain.FileSavingDataSet.Tables(0).Rows(222).Item(3) / Parameter_array_SGC110_R2(222, 5)
            frmGenerator.cbOCAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(223).Item(3)
            frmGenerator.udOCTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(224).Item(3) / Parameter_array_SGC110_R2(224, 5)
            frmGenerator.udOCDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(225).Item(3) / Parameter_array_SGC110_R2(225, 5)
            frmGenerator.udCTCalibFac.Value = frmMain.FileSavingDataSet.Tables(0).Rows(226).Item(3) / Parameter_array_SGC110_R2(226, 5)
            frmGenerator.cbCTLocation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(227).Item(3)
            frmGenerator.udGenRate.Value = frmMain.FileSavingDataSet.Tables(0).Rows(228).Item(3) / Parameter_array_SGC110_R2(228, 5)
            frmGenerator.cbOLAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(229).Item(3)
            frmGenerator.udLoadMonTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(230).Item(3) / Parameter_array_SGC110_R2(230, 5)
            frmGenerator.udOLDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(231).Item(3) / Parameter_array_SGC110_R2(231, 5)
            frmGenerator.cbLoadUnbalAction1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(232).Item(3)
            frmGenerator.udLoadUnbalTh1.Value = frmMain.FileSavingDataSet.Tables(0).Rows(233).Item(3) / Parameter_array_SGC110_R2(233, 5)
            frmGenerator.udLoadUnbalDelay1.Value = frmMain.FileSavingDataSet.Tables(0).Rows(234).Item(3) / Parameter_array_SGC110_R2(234, 5)

            'Mains Datas
            frmMains.chMainsMonEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(235).Item(3)
            ' Mains settings take rows 235 to 251. Each undervoltage, overvoltage, underfrequency
            ' and overfrequency check has an enable row followed by a trip row and a return row.
            frmMains.cbMainsSys11.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(236).Item(3)
            frmMains.cbMainsPhRevDetection.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(237).Item(3)
            frmMains.cbMainsPhaseRotAct.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(238).Item(3)
            frmMains.chMainsPartialHealthyDetect.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(239).Item(3)
            frmMains.chUVEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(240).Item(3)
            frmMains.udUVTrip.Value = frmMain.FileSavingDataSet.Tables(0).Rows(241).Item(3) / Parameter_array_SGC110_R2(241, 5)
            frmMains.udUVReturn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(242).Item(3) / Parameter_array_SGC110_R2(242, 5)
            frmMains.chOVEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(243).Item(3)
            frmMains.udOVTrip.Value = frmMain.FileSavingDataSet.Tables(0).Rows(244).Item(3) / Parameter_array_SGC110_R2(244, 5)
            frmMains.udOVReturn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(245).Item(3) / Parameter_array_SGC110_R2(245, 5)
            frmMains.chUFEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(246).Item(3)
            frmMains.udUFTrip.Value = frmMain.FileSavingDataSet.Tables(0).Rows(247).Item(3) / Parameter_array_SGC110_R2(247, 5)
            frmMains.udUFReturn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(248).Item(3) / Parameter_array_SGC110_R2(248, 5)
            frmMains.chOFEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(249).Item(3)
            frmMains.udOFTrip.Value = frmMain.FileSavingDataSet.Tables(0).Rows(250).Item(3) / Parameter_array_SGC110_R2(250, 5)
            frmMains.udOFReturn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(251).Item(3) / Parameter_array_SGC110_R2(251, 5)
            'Engine Datas
            frmEngine.udStartAttempts.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(252).Item(3))
            ' Engine settings start at row 252. The start attempt count above is converted to
            ' Double and used without a divisor.
            frmEngine.chDisOil.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(253).Item(3)
            frmEngine.udDisOilTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(254).Item(3) / Parameter_array_SGC110_R2(254, 5)
            frmEngine.chPresMonStartSwitch.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(255).Item(3)
            frmEngine.chPresMonStartSensor.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(256).Item(3)
            frmEngine.chDisOilSwitch.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(257).Item(3)
            frmEngine.udPresTranTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(258).Item(3) / Parameter_array_SGC110_R2(258, 5)
            frmEngine.udDisFreq.Value = frmMain.FileSavingDataSet.Tables(0).Rows(259).Item(3) / Parameter_array_SGC110_R2(259, 5)
            frmEngine.udDisSpeed.Value = frmMain.FileSavingDataSet.Tables(0).Rows(260).Item(3) / Parameter_array_SGC110_R2(260, 5)
            frmEngine.cbChrgAltVolten.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(261).Item(3)
            frmEngine.udChrgAltVoltThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(262).Item(3) / Parameter_array_SGC110_R2(262, 5)
            frmEngine.cbEngineSpeed.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(263).Item(3)
            frmEngine.udTeeth.Value = frmMain.FileSavingDataSet.Tables(0).Rows(264).Item(3) / Parameter_array_SGC110_R2(264, 5)
            frmEngine.udWpointFreq.Value = frmMain.FileSavingDataSet.Tables(0).Rows(265).Item(3) / Parameter_array_SGC110_R2(265, 5)
            frmEngine.chUSShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(266).Item(3)
            frmEngine.udUSShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(267).Item(3) / Parameter_array_SGC110_R2(267, 5)
            frmEngine.udUSShutDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(268).Item(3) / Parameter_array_SGC110_R2(268, 5)
            frmEngine.udOSShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(269).Item(3) / Parameter_array_SGC110_R2(269, 5)
            frmEngine.udOSShutDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(270).Item(3) / Parameter_array_SGC110_R2(270, 5)
            frmEngine.udOvrSpdLmit2.Value = frmMain.FileSavingDataSet.Tables(0).Rows(271).Item(3) / Parameter_array_SGC110_R2(271, 5)
            frmEngine.cbLowBatAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(272).Item(3)
            frmEngine.udLowBatTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(273).Item(3) / Parameter_array_SGC110_R2(273, 5)
            frmEngine.udLowBatDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(274).Item(3) / Parameter_array_SGC110_R2(274, 5)
            frmEngine.cbHighBatAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(275).Item(3)
            frmEngine.udHighBatTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(276).Item(3) / Parameter_array_SGC110_R2(276, 5)
            frmEngine.udHighBatDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(277).Item(3) / Parameter_array_SGC110_R2(277, 5)
            frmEngine.cbCAAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(278).Item(3)
            frmEngine.udCAFailTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(279).Item(3) / Parameter_array_SGC110_R2(279, 5)
            frmEngine.udCADelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(280).Item(3) / Parameter_array_SGC110_R2(280, 5)
            frmEngine.udPHTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(281).Item(3) / Parameter_array_SGC110_R2(281, 5)
            frmEngine.chPHTempEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(282).Item(3)
            frmEngine.udPHTemp.Value = frmMain.FileSavingDataSet.Tables(0).Rows(283).Item(3) / Parameter_array_SGC110_R2(283, 5)

            ' The engine type is chosen by text through GetStringFromInteger with 211 as the
            ' second argument.
            frmEngine.cbEngType.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(284).Item(3), 211)

            ' The source address and target speed in rows 285 and 286 are assigned as stored, with
            ' no divisor.
            frmEngine.udEngSourceAddress.Value = frmMain.FileSavingDataSet.Tables(0).Rows(285).Item(3)
            frmEngine.udEngTargetSpeed.Value = frmMain.FileSavingDataSet.Tables(0).Rows(286).Item(3)


            ' Rows 287 to 294 are check states, in the order the lines list them, covering which
            ' values are read from the ECU and which commands are sent to it.
            frmEngine.chEngOilPressFrmECU.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(287).Item(3)
            frmEngine.chEngCoolTempFrmECU.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(288).Item(3)
            frmEngine.chEngSpeedFrmECU.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(289).Item(3)
            frmEngine.chEngRunHrsFrmECU.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(290).Item(3)
            frmEngine.chEngBatVoltFrmECU.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(291).Item(3)
            frmEngine.chEngPreheatCmdToECU.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(292).Item(3)
            frmEngine.chEngStrtCmdToECU.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(293).Item(3)
            frmEngine.chEngStopCmdToECU.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(294).Item(3)

            ' Rows 295 to 309 form five groups of three: an action chosen by text (argument 157),
            ' an activation chosen by text (argument 55), and an unscaled delay.
            frmEngine.cbEngCommAct.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(295).Item(3), 157)
            frmEngine.cbEngCommActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(296).Item(3), 55)
            frmEngine.udEngCommActivDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(297).Item(3)
            frmEngine.cbEngAmberAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(298).Item(3), 157)
            frmEngine.cbEngAmberActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(299).Item(3), 55)
            frmEngine.udEngAmberActivDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(300).Item(3)
            frmEngine.cbEngRedAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(301).Item(3), 157)
            frmEngine.cbEngRedActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(302).Item(3), 55)
            frmEngine.udEngRedActivDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(303).Item(3)
            frmEngine.cbEngMalfunAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(304).Item(3), 157)
            frmEngine.cbEngMalfunActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(305).Item(3), 55)
            frmEngine.udEngMalfunActivDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(306).Item(3)
            frmEngine.cbEngProAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(307).Item(3), 157)
            frmEngine.cbEngProActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(308).Item(3), 55)
            frmEngine.udEngProActivDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(309).Item(3)

            frmEngine.chEngLowLvlShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(310).Item(3)
            ' The low-level and high-level checks in rows 310 to 317 each pair an enable check
            ' state with a threshold scaled by its row divisor.
            frmEngine.udEngLowLvlShutThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(311).Item(3) / Parameter_array_SGC110_R2(311, 5)
            frmEngine.chEngLowLvlWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(312).Item(3)
            frmEngine.udEngLowLvlWarThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(313).Item(3) / Parameter_array_SGC110_R2(313, 5)
            frmEngine.chEngHighLvlShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(314).Item(3)
            frmEngine.udEngHighLvlShutThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(315).Item(3) / Parameter_array_SGC110_R2(315, 5)
            frmEngine.chEngHighLvlWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(316).Item(3)
            frmEngine.udEngHighLvlWarThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(317).Item(3) / Parameter_array_SGC110_R2(317, 5)
            'Maintenance
            Dim myFormatdate As New DateTimeFormatInfo
            ' The parse below uses day-first order with slash separators, so the text is built as
            ' day, month, year to match.
            myFormatdate.ShortDatePattern = "dd/MM/yyyy"
            myFormatdate.DateSeparator = "/"
            Dim myDatmonth, myDatdate, myDatyear As Double
            ' Day, month and year come from rows 320, 321 and 322, each divided by its divisor. A
            ' quotient with a fraction is concatenated with its decimal part and will not parse as
            ' a date.
            myDatdate = frmMain.FileSavingDataSet.Tables(0).Rows(320).Item(3) / Parameter_array_SGC110_R2(320, 5)
            myDatmonth = frmMain.FileSavingDataSet.Tables(0).Rows(321).Item(3) / Parameter_array_SGC110_R2(321, 5)
            myDatyear = frmMain.FileSavingDataSet.Tables(0).Rows(322).Item(3) / Parameter_array_SGC110_R2(322, 5)
            ' The Double parts are concatenated as text, so a day of 5 is written as "5".
            ' Day-first parsing still accepts a single digit.
            Dim mystring As String = myDatdate & "/" & myDatmonth & "/" & myDatyear
            ' An invalid combination, such as a month of 13 or a day of 0, throws FormatException
            ' here. In that case the maintenance action and hours below are not loaded, and the
            ' function returns False.
            frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(mystring, myFormatdate)
            ' Rows 318 and 319 come before the date rows in the table but are loaded after the
            ' date.
            frmMaintenance.cbMnanceAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(318).Item(3)
            frmMaintenance.udMnanceHrsValue.Value = frmMain.FileSavingDataSet.Tables(0).Rows(319).Item(3) / Parameter_array_SGC110_R2(319, 5)
            'Governor Datas
            frmGovernor.cbGovActApp.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(323).Item(3)
            ' Governor settings take rows 323 to 342. Most are divided by their row divisor.
            frmGovernor.udActSpeed1.Value = frmMain.FileSavingDataSet.Tables(0).Rows(324).Item(3) / Parameter_array_SGC110_R2(324, 5)
            frmGovernor.cbActDir1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(325).Item(3)
            ' The set-speed selection comes from row 332 and is loaded between rows 325 and 326.
            frmGovernor.cbSetSpeedSel1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(332).Item(3)
            ' Crank boost in row 326 is converted to Double and used with no divisor.
            frmGovernor.udCrankBoost1.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(326).Item(3))
            frmGovernor.udInitLowSpdDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(327).Item(3) / Parameter_array_SGC110_R2(327, 5)
            frmGovernor.udInitLowSpd.Value = frmMain.FileSavingDataSet.Tables(0).Rows(328).Item(3) / Parameter_array_SGC110_R2(328, 5)
            frmGovernor.udPidTrigSpd.Value = frmMain.FileSavingDataSet.Tables(0).Rows(329).Item(3) / Parameter_array_SGC110_R2(329, 5)
            frmGovernor.udRampUpTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(330).Item(3) / Parameter_array_SGC110_R2(330, 5)
            frmGovernor.udPIDOnTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(331).Item(3) / Parameter_array_SGC110_R2(331, 5)
            frmGovernor.udDroop1.Value = frmMain.FileSavingDataSet.Tables(0).Rows(333).Item(3) / Parameter_array_SGC110_R2(333, 5)
            frmGovernor.udGenSetSpeed.Value = frmMain.FileSavingDataSet.Tables(0).Rows(334).Item(3) / Parameter_array_SGC110_R2(334, 5)
            frmGovernor.udGenPIDKp.Value = frmMain.FileSavingDataSet.Tables(0).Rows(335).Item(3) / Parameter_array_SGC110_R2(335, 5)
            frmGovernor.udGenPIDKi.Value = frmMain.FileSavingDataSet.Tables(0).Rows(336).Item(3) / Parameter_array_SGC110_R2(336, 5)
            frmGovernor.udGenPIDKd.Value = frmMain.FileSavingDataSet.Tables(0).Rows(337).Item(3) / Parameter_array_SGC110_R2(337, 5)
            frmGovernor.udGenDither.Value = frmMain.FileSavingDataSet.Tables(0).Rows(338).Item(3) / Parameter_array_SGC110_R2(338, 5)
            frmGovernor.udGenGSTrigger.Value = frmMain.FileSavingDataSet.Tables(0).Rows(339).Item(3) / Parameter_array_SGC110_R2(339, 5)
            frmGovernor.udGenLoadFact.Value = frmMain.FileSavingDataSet.Tables(0).Rows(340).Item(3) / Parameter_array_SGC110_R2(340, 5)
            frmGovernor.udGenUnloadFact.Value = frmMain.FileSavingDataSet.Tables(0).Rows(341).Item(3) / Parameter_array_SGC110_R2(341, 5)
            frmGovernor.udRunSteps.Value = frmMain.FileSavingDataSet.Tables(0).Rows(342).Item(3) / Parameter_array_SGC110_R2(342, 5)
            'Names
            Dim myArrayid As Integer
            ' Each of the ten name buffers is reset to 32 spaces first. This way the centring
            ' below starts from a buffer of known length, and no characters remain from an earlier
            ' load.
            For myArrayid = 0 To 9 Step 1
                Aux_Inputs_Strings32(myArrayid) = "                                "
            Next

            Dim My_Str As String
            Dim StartPosition As Integer
            ' Rows 344 to 353 hold ten names. Each name is centred in its 32-space buffer by
            ' starting it at 16 minus half its length.
            My_Str = frmMain.FileSavingDataSet.Tables(0).Rows(344).Item(3).ToString
            ' Math.Round rounds halves to the even number. A 5-character name gives 2.5, which
            ' rounds to 2, so it starts at position 14. A 7-character name gives 3.5, which rounds
            ' to 4, so it starts at 12.
            StartPosition = Math.Round(My_Str.Length / 2)
            StartPosition = 16 - StartPosition
            ' The name's own length of spaces is removed and then the name is inserted, so the
            ' buffer stays 32 characters long. An empty name leaves 32 spaces. A name longer than
            ' 32 characters makes Remove throw, and the function returns False.
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Remove(StartPosition, My_Str.Length)
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Insert(StartPosition, My_Str)
            My_Str = frmMain.FileSavingDataSet.Tables(0).Rows(345).Item(3).ToString
            ' The same centring is applied to the second name in row 345, and to each of the
            ' following rows in turn.
            StartPosition = Math.Round(My_Str.Length / 2)
            StartPosition = 16 - StartPosition
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Remove(StartPosition, My_Str.Length)
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Insert(StartPosition, My_Str)

            My_Str = frmMain.FileSavingDataSet.Tables(0).Rows(346).Item(3).ToString
            StartPosition = Math.Round(My_Str.Length / 2)
            StartPosition = 16 - StartPosition
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Remove(StartPosition, My_Str.Length)
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Insert(StartPosition, My_Str)

            My_Str = frmMain.FileSavingDataSet.Tables(0).Rows(347).Item(3).ToString
            StartPosition = Math.Round(My_Str.Length / 2)
            StartPosition = 16 - StartPosition
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Remove(StartPosition, My_Str.Length)
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Insert(StartPosition, My_Str)

            My_Str = frmMain.FileSavingDataSet.Tables(0).Rows(348).Item(3).ToString
            StartPosition = Math.Round(My_Str.Length / 2)
            StartPosition = 16 - StartPosition
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Remove(StartPosition, My_Str.Length)
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Insert(StartPosition, My_Str)

            My_Str = frmMain.FileSavingDataSet.Tables(0).Rows(349).Item(3).ToString
            StartPosition = Math.Round(My_Str.Length / 2)
            StartPosition = 16 - StartPosition
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Remove(StartPosition, My_Str.Length)
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Insert(StartPosition, My_Str)

            My_Str = frmMain.FileSavingDataSet.Tables(0).Rows(350).Item(3).ToString
            StartPosition = Math.Round(My_Str.Length / 2)
            StartPosition = 16 - StartPosition
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Remove(StartPosition, My_Str.Length)
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Insert(StartPosition, My_Str)

            My_Str = frmMain.FileSavingDataSet.Tables(0).Rows(351).Item(3).ToString
            StartPosition = Math.Round(My_Str.Length / 2)
            StartPosition = 16 - StartPosition
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Remove(StartPosition, My_Str.Length)
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Insert(StartPosition, My_Str)

            My_Str = frmMain.FileSavingDataSet.Tables(0).Rows(352).Item(3).ToString
            StartPosition = Math.Round(My_Str.Length / 2)
            StartPosition = 16 - StartPosition
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Remove(StartPosition, My_Str.Length)
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Insert(StartPosition, My_Str)

            My_Str = frmMain.FileSavingDataSet.Tables(0).Rows(353).Item(3).ToString
            StartPosition = Math.Round(My_Str.Length / 2)
            StartPosition = 16 - StartPosition
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Remove(StartPosition, My_Str.Length)
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Insert(StartPosition, My_Str)

            ' TrimEnd removes only the trailing padding, so the text boxes receive each name with
            ' its leading centring spaces. The buffers keep the full 32-character forms after the
            ' function returns.
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings32(0).ToString.TrimEnd()
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings32(1).ToString.TrimEnd()
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings32(2).ToString.TrimEnd()
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings32(3).ToString.TrimEnd()
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings32(4).ToString.TrimEnd()
            ' Buffers 5 to 8 fill the name boxes on InputSensorCalib: the DIF, engine temperature,
            ' DIH and S4 digital input names.
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings32(5).ToString.TrimEnd()
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings32(6).ToString.TrimEnd()
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings32(7).ToString.TrimEnd()
            InputSensorCalib.tbS4DigitalInputName.Text = Aux_Inputs_Strings32(8).ToString.TrimEnd()
            ' The tenth buffer, from row 353, is the profile id on frmModule, not an input name.
            frmModule.tbProfileId.Text = Aux_Inputs_Strings32(9).ToString.TrimEnd()

            ' This point is reached only if every assignment above succeeded.
            Return True
        Catch ex As Exception
            ' The exception is discarded. Callers learn of the failure only through this False
            ' result, not which row or control caused it.
            Return False
        End Try
    End Function
End Module
