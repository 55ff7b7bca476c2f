' Copies a saved configuration into the controls of several forms (frmModule, DigitalInputs,
' InputSensorCalib, frmOutputs, frmTimers, frmGenerator, frmMains, frmEngine, frmMaintenance and
' frmGovernor). Every value is read from column 3 of a fixed row in the first table of
' frmMain.FileSavingDataSet. Most numeric values are divided by the entry in column 5 of
' Parameter_array_SGC120_R2 at the same row index before display. A few values are unpacked or
' reformatted first: hour-minute pairs, a date, curve points and padded input names. Some
' assignments must happen in order, because later branches read back controls set earlier. Any
' exception stops the walk and the function returns False.
Imports System.Data.SqlClient
Imports System
Imports System.Drawing.Printing

Imports System.Globalization
Imports System.Resources


Partial Module M_SGC120_R2

    ''' <summary>
    ''' Each row index below is bound to exactly one parameter, so the table must keep this exact
    ''' row layout. Assignments are not made in row order; only the row number links a control to
    ''' its value. The function returns True only when the last assignment has finished. The first
    ''' exception of any kind ends the walk at that point.
    ''' </summary>
    Public Function InitControlsFromXML_SGC120_R2() As Boolean

        ' Shared loop counter for the three calibration-curve loops, the S4 curve loops and the
        ' name-clearing loop, each of which runs from 0 to 9.
        Dim pointIndex As Integer

        'frmModule
        Try
            ' Each cell is an Object assigned straight to SelectedIndex, which relies on
            ' late-bound implicit conversion. If a cell cannot be converted, or the index is
            ' outside the combo's item range, an exception is thrown and control jumps to the
            ' Catch.
            frmModule.cbPowerOnMode.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(0)(3)
            ' An integer assigned to CheckState maps 0 to Unchecked, 1 to Checked and 2 to
            ' Indeterminate. Any other number throws InvalidEnumArgumentException and ends the
            ' load.
            frmModule.chPowerOnLampTest.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(1)(3)
            frmModule.chDeepSleepEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(2)(3)
            frmModule.chHistogramEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(3)(3)
            frmModule.cbLanguage.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(4)(3)
            ' The stored value is divided by its row's column-5 divisor. For example, a stored 40
            ' with a divisor of 2 shows as 20. Convert.ToUInt16 rounds the quotient to the nearest
            ' whole number and throws OverflowException for negative results or results above
            ' 65535. NumericUpDown also throws if the result falls outside its Minimum to Maximum
            ' range.
            frmModule.udContrast.Value = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(5)(3)) / Parameter_array_SGC120_R2(5, 5))
            frmModule.chPowerSaveMode.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(6)(3)

            frmModule.cbCommMode.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(7)(3)
            ' Uses the same scaling as the previous control, but the result passes through UInt16
            ' and then UInt32 and is written to Text as a string instead of to Value.
            frmModule.udMBSlave.Text = CType(Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(8)(3)) / Parameter_array_SGC120_R2(8, 5)), UInt32)
            frmModule.cbMBBaudrate.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(9)(3)
            ' The row index here comes from NumberOfAuxiliaryStings1X, not from a literal, so
            ' changing that value changes which row feeds this combo.
            frmModule.cbParityBit.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings1X)(3)

            ' The first schedule uses rows 11 to 16: enable, occurrence, day, start time, duration
            ' and load enable. The second schedule repeats this layout in rows 17 to 22.
            frmModule.cbSchedEnable1.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(11)(3)

            ' This must be set before the If below, because the branch reads this control's
            ' SelectedIndex back.
            frmModule.cbShedOccur1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(12)(3)

            ' Row 13 means different things depending on the occurrence. For 0 it is not read at
            ' all and only the note label changes. For 1 it is a weekday index. For any other
            ' value it is a scaled day of the month. Only the matching control is updated; the
            ' other keeps whatever it showed before.
            If frmModule.cbShedOccur1.SelectedIndex = 0 Then

                frmModule.lblSchdDailyNote1.Text = "Runs Everyday"

            ElseIf frmModule.cbShedOccur1.SelectedIndex = 1 Then

                frmModule.cbSchedulerWeekDay1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(13)(3)

            Else

                ' The month-day value is converted through Double and then UInt32, so a fractional
                ' quotient is rounded to the nearest whole number.
                frmModule.udSchedulerMonthDay1.Value = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(13)(3)) / Parameter_array_SGC120_R2(13, 5))

            End If

            ' Row 14 packs the start time as hours times 100 plus minutes. For example, 1430
            ' splits into 14 hours and 30 minutes.
            Dim Val As UInt32 = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(14)(3)))

            ' The backslash operator performs integer division, and Mod keeps the last two decimal
            ' digits. Both results are UInt32 values stored in Integer variables.
            Dim hours As Integer = Val \ 100
            Dim mins As Integer = Val Mod 100

            Dim dtFormat As New DateTimeFormatInfo()
            dtFormat.TimeSeparator = ":"

            ' The time is built from midnight today plus the hours and the minutes. A minutes part
            ' above 59 rolls over instead of failing: 1275 gives 12 h plus 75 min, which shows as
            ' 13:15.
            frmModule.dtpSchedulerStartTime1.Value = Today.AddHours(hours).AddMinutes(mins)

            Val = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(15)(3)))

            ' The duration uses the same packing. A stored 230 gives 2 hours and 30 minutes, each
            ' converted to UInt16 for its own up-down control.
            frmModule.udSchedDurationHrs1.Value = Convert.ToUInt16(Val \ 100)
            frmModule.udSchedDurationMins1.Value = Convert.ToUInt16(Val Mod 100)

            frmModule.chSchdLoadEn1.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(16)(3)

            ' The second schedule mirrors the first, using rows 17 to 22 and the controls ending
            ' in 2.
            frmModule.cbSchedEnable2.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(17)(3)

            frmModule.cbShedOccur2.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(18)(3)

            ' This follows the same rule as the first schedule: row 19 is read only when the
            ' occurrence is not 0, and its meaning depends on the occurrence.
            If frmModule.cbShedOccur2.SelectedIndex = 0 Then

                frmModule.lblSchdDailyNote2.Text = "Runs Everyday"

            ElseIf frmModule.cbShedOccur2.SelectedIndex = 1 Then

                frmModule.cbSchedulerWeekDay2.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(19)(3)

            Else

                frmModule.udSchedulerMonthDay2.Value = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(19)(3)) / Parameter_array_SGC120_R2(19, 5))

            End If

            ' Row 20 holds the second start time in the same hours-times-100 format as row 14.
            Val = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(20)(3)))

            hours = Val \ 100
            mins = Val Mod 100

            frmModule.dtpSchedulerStartTime2.Value = Today.AddHours(hours).AddMinutes(mins)

            ' Row 21 holds the second duration, packed like row 15.
            Val = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(21)(3)))

            frmModule.udSchedDurationHrs2.Value = Convert.ToUInt16(Val \ 100)
            frmModule.udSchedDurationMins2.Value = Convert.ToUInt16(Val Mod 100)

            frmModule.chSchdLoadEn2.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(22)(3)


            ' Digital inputs A to E each take five consecutive rows: source, polarity, action,
            ' activation and delay. Input A uses rows 23 to 27, and input E uses rows 43 to 47.
            ' The source is chosen by item text, not by position. The text comes from
            ' GetStringFromInteger, called with the cell value and 45, so the combo list must
            ' contain that exact string.
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(23)(3), 45)
            DigitalInputs.cbDIAPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(24)(3)
            DigitalInputs.cbDIAAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(25)(3)
            DigitalInputs.cbDIAActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(26)(3)
            DigitalInputs.udDIADelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(27)(3) / Parameter_array_SGC120_R2(27, 5))

            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(28)(3), 45)
            DigitalInputs.cbDIBPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(29)(3)
            DigitalInputs.cbDIBAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(30)(3)
            DigitalInputs.cbDIBActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(31)(3)
            DigitalInputs.udDIBDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(32)(3) / Parameter_array_SGC120_R2(32, 5))

            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(33)(3), 45)
            DigitalInputs.cbDICPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(34)(3)
            DigitalInputs.cbDICAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(35)(3)
            DigitalInputs.cbDICActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(36)(3)
            DigitalInputs.udDICDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(37)(3) / Parameter_array_SGC120_R2(37, 5))

            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(38)(3), 45)
            DigitalInputs.cbDIDPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(39)(3)
            DigitalInputs.cbDIDAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(40)(3)
            DigitalInputs.cbDIDActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(41)(3)
            DigitalInputs.udDIDDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(42)(3) / Parameter_array_SGC120_R2(42, 5))

            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(43)(3), 45)
            DigitalInputs.cbDIEPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(44)(3)
            DigitalInputs.cbDIEAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(45)(3)
            DigitalInputs.cbDIEActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(46)(3)
            DigitalInputs.udDIEDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(47)(3) / Parameter_array_SGC120_R2(47, 5))

            'LOP Resistive
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(110)(3)
            ' The resistive LOP block uses rows 110 to 116. Its circuit-fault action, row 116, is
            ' set further down, and its curve occupies rows 117 to 136.
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(111)(3), 45)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(112)(3)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(113)(3)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(114)(3)
            InputSensorCalib.udLOPResistiveDIDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(115)(3) / Parameter_array_SGC120_R2(115, 5))


            ' The engine temperature block uses rows 48 to 53. Its circuit-fault action, row 54,
            ' is set further down, and its curve occupies rows 55 to 74.
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(48)(3)
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(49)(3), 45)
            InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(50)(3)
            InputSensorCalib.cbEngineTempDIAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(51)(3)
            InputSensorCalib.cbEngineTempDIActivation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(52)(3)
            InputSensorCalib.udEngineTempDIDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(53)(3) / Parameter_array_SGC120_R2(53, 5))

            ' The FLS block uses rows 75 to 80 for the digital-input settings, rows 81 to 89 for
            ' thresholds, capacity, theft alarm, action and reference, and rows 90 to 109 for its
            ' curve.
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(75)(3)
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(76)(3), 45)
            InputSensorCalib.cbDIHPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(77)(3)
            InputSensorCalib.cbDIHAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(78)(3)
            InputSensorCalib.cbDIHActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(79)(3)
            InputSensorCalib.udDIHDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(80)(3) / Parameter_array_SGC120_R2(80, 5))

            ' The sensor selection must be assigned before the S4 curve branch further down,
            ' because that branch compares this combo's SelectedItem text.
            InputSensorCalib.cbS4SensorSelection.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(137)(3)
            InputSensorCalib.cbS4DigitalInputSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(138)(3), 45)
            InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(139)(3)
            InputSensorCalib.cbS4DigitalInputAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(140)(3)
            InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(141)(3)
            ' Unlike the other delays, this value is assigned raw with no column-5 divisor.
            InputSensorCalib.udS4DigitalInputDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(142)(3))
            InputSensorCalib.chS4ShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(143)(3)
            InputSensorCalib.udS4ShutdownThreshold.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(144)(3) / Parameter_array_SGC120_R2(144, 5))
            InputSensorCalib.chS4WarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(145)(3)
            InputSensorCalib.udS4WarningThreshold.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(146)(3) / Parameter_array_SGC120_R2(146, 5))
            InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(147)(3)


            ' The circuit-fault actions at rows 116 and 54 select by text from
            ' GetStringFromInteger with 157 as the second argument, not 45.
            InputSensorCalib.cbLOPResCircuitFaultAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(116)(3), 157)
            InputSensorCalib.chFlsShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(81)(3)
            InputSensorCalib.udFuelShutThresh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(82)(3) / Parameter_array_SGC120_R2(82, 5))
            InputSensorCalib.chFlsWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(83)(3)
            InputSensorCalib.udFuelNotThresh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(84)(3) / Parameter_array_SGC120_R2(84, 5))
            InputSensorCalib.udFuelCap.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(85)(3) / Parameter_array_SGC120_R2(85, 5))
            InputSensorCalib.chFuelTheftAlarm.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(86)(3)
            InputSensorCalib.udFuelTheftTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(87)(3) / Parameter_array_SGC120_R2(87, 5))
            InputSensorCalib.cbFuelAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(88)(3)
            InputSensorCalib.cbFlsReference.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(89)(3)

            ' This is row 54, the last setting of the engine temperature block, placed here rather
            ' than beside rows 48 to 53.
            InputSensorCalib.cbEngineTempCktFaultAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(54)(3), 157)

            ' Three ten-point curves are stored as x,y pairs in consecutive rows, with x at base +
            ' 2i and y at base + 2i + 1. For pointIndex 3 the loop reads LOP rows 123/124, ET rows
            ' 61/62 and FLS rows 96/97. Each tb array must hold at least ten text boxes.
            For pointIndex = 0 To 9

                ' X values are rounded through UInt16 and shown as whole numbers. Y values are
                ' divided by the divisor of their own row and keep any fraction.
                InputSensorCalib.tbLOPx(pointIndex).Text = CType((Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(117 + (2 * pointIndex))(3)))), UInt32)
                InputSensorCalib.tbLOPy(pointIndex).Text = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(118 + (2 * pointIndex))(3)) / Parameter_array_SGC120_R2(118 + (2 * pointIndex), 5))
                InputSensorCalib.tbETx(pointIndex).Text = CType((Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(55 + (2 * pointIndex))(3)))), UInt32)
                ' ET y values are not divided. Instead a fixed 273 is subtracted, so a stored 363
                ' shows as 90.
                InputSensorCalib.tbETy(pointIndex).Text = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(56 + (2 * pointIndex))(3)) - 273)
                InputSensorCalib.tbFLSx(pointIndex).Text = CType((Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(90 + (2 * pointIndex))(3)))), UInt32)
                InputSensorCalib.tbFLSy(pointIndex).Text = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(91 + (2 * pointIndex))(3)) / Parameter_array_SGC120_R2(91 + (2 * pointIndex), 5))


            Next


            ' The branch compares the selected item with literal strings, so it depends on the
            ' exact item text in the combo list. Rows 148 to 167 hold the ten S4 x,y pairs.
            If (InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor (4-20 mA LOP)") Then

                For pointIndex = 0 To 9

                    ' In this case x is shown exactly as stored, and y is scaled by its row's
                    ' divisor.
                    InputSensorCalib.tbS4x(pointIndex).Text = frmMain.FileSavingDataSet.Tables(0).Rows(148 + (2 * pointIndex))(3).ToString
                    InputSensorCalib.tbS4y(pointIndex).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(149 + (2 * pointIndex))(3) / Parameter_array_SGC120_R2(149 + (2 * pointIndex), 5)).ToString

                Next

            ElseIf (InputSensorCalib.cbS4SensorSelection.SelectedItem = "LOP (0-5V) Sensor") Then

                For pointIndex = 0 To 9

                    ' In this case x is divided by NumberOfAuxiliaryStings1X instead of being
                    ' shown raw. Y is scaled as in the branch above.
                    InputSensorCalib.tbS4x(pointIndex).Text = frmMain.FileSavingDataSet.Tables(0).Rows(148 + (2 * pointIndex))(3) / NumberOfAuxiliaryStings1X
                    InputSensorCalib.tbS4y(pointIndex).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(149 + (2 * pointIndex))(3) / Parameter_array_SGC120_R2(149 + (2 * pointIndex), 5)).ToString

                Next

            Else

                ' Any other selection ignores rows 148 to 167 completely. All ten points are
                ' filled with x = 4 and y = NumberOfAuxiliaryStings1X.
                For pointIndex = 0 To 9

                    InputSensorCalib.tbS4x(pointIndex).Text = 4
                    InputSensorCalib.tbS4y(pointIndex).Text = NumberOfAuxiliaryStings1X

                Next

            End If

            'OUTPUTS

            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(168)(3), 142)
            ' Output sources sit on the even rows 168 to 178, one for each output A to F. Each is
            ' chosen by text from GetStringFromInteger with 142 as the second argument.
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(170)(3), 142)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(172)(3), 142)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(174)(3), 142)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(176)(3), 142)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(178)(3), 142)

            ' Each output's polarity sits on the odd row just after its source, giving rows 169 to
            ' 179.
            frmOutputs.cbDOAPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(169)(3)
            frmOutputs.cbDOBPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(171)(3)
            frmOutputs.cbDOCPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(173)(3)
            frmOutputs.cbDODPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(175)(3)
            frmOutputs.cbDOEPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(177)(3)
            frmOutputs.cbDOFPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(179)(3)

            ' The timers occupy rows 180 to 197, each divided by its own row's divisor.
            frmTimers.udCrankTime.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(180)(3) / Parameter_array_SGC120_R2(180, 5))
            frmTimers.udCrankRest.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(181)(3) / Parameter_array_SGC120_R2(181, 5))
            frmTimers.udManStartDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(182)(3) / Parameter_array_SGC120_R2(182, 5))
            frmTimers.udAutoStartDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(183)(3) / Parameter_array_SGC120_R2(183, 5))

            frmTimers.udMonOn.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(184)(3) / Parameter_array_SGC120_R2(184, 5))
            frmTimers.udMainsTrans.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(185)(3) / Parameter_array_SGC120_R2(185, 5))
            frmTimers.udGenTrans.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(186)(3) / Parameter_array_SGC120_R2(186, 5))

            frmTimers.udWarmUpDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(187)(3) / Parameter_array_SGC120_R2(187, 5))
            frmTimers.udReturnDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(188)(3) / Parameter_array_SGC120_R2(188, 5))
            frmTimers.udCoolTime.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(189)(3) / Parameter_array_SGC120_R2(189, 5))
            ' The stop timer reads row 191 and the fail-to-stop timer reads row 190, so the row
            ' number, not the line order, decides which value each control gets.
            frmTimers.udStopSol.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(191)(3) / Parameter_array_SGC120_R2(191, 5))
            frmTimers.udFailStop.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(190)(3) / Parameter_array_SGC120_R2(190, 5))
            frmTimers.udTransTime.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(192)(3) / Parameter_array_SGC120_R2(192, 5))
            frmTimers.udPowerSave.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(193)(3) / Parameter_array_SGC120_R2(193, 5))
            frmTimers.udPageDisplay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(194)(3) / Parameter_array_SGC120_R2(194, 5))
            frmTimers.udDeepSleep.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(195)(3) / Parameter_array_SGC120_R2(195, 5))
            frmTimers.udAudAlarm.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(196)(3) / Parameter_array_SGC120_R2(196, 5))
            frmTimers.udTestMode.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(197)(3) / Parameter_array_SGC120_R2(197, 5))

            ' A row 198 value of exactly 1 selects Yes; any other value, including 0, selects No.
            ' Both radio buttons are set explicitly, so the result does not depend on their
            ' grouping.
            If (frmMain.FileSavingDataSet.Tables(0).Rows(198)(3) = 1) Then

                frmGenerator.rbAltFitYes.Checked = True
                frmGenerator.rbAltFitNo.Checked = False

            Else

                frmGenerator.rbAltFitYes.Checked = False
                frmGenerator.rbAltFitNo.Checked = True

            End If

            ' The generator settings occupy rows 199 to 234.
            frmGenerator.cbPoles.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(199)(3)
            frmGenerator.cbACSys.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(200)(3)

            ' Load voltage and frequency are scaled by their divisors, while the two CheckState
            ' rows that follow are taken as 0, 1 or 2.
            frmGenerator.udLoadVolt.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(201)(3) / Parameter_array_SGC120_R2(201, 5))
            frmGenerator.udLoadFreq.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(202)(3) / Parameter_array_SGC120_R2(202, 5))
            frmGenerator.chAltPhRevDetection.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(203)(3)
            frmGenerator.cbDGPhaseRotAct.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(204)(3)
            frmGenerator.cbLMAutoLoadTfr.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(205)(3)

            'Tab Generator Protection_Under/Over Voltage
            frmGenerator.chUVShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(206)(3)
            ' Each voltage and frequency limit is a pair: an enable row followed by a threshold
            ' row. Shutdown pairs come before warning pairs, and under-limits come before
            ' over-limits.
            frmGenerator.udUVShutTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(207)(3) / Parameter_array_SGC120_R2(207, 5))
            frmGenerator.chUVWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(208)(3)
            frmGenerator.udUVWarTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(209)(3) / Parameter_array_SGC120_R2(209, 5))

            frmGenerator.chOVShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(210)(3)
            frmGenerator.udOVShutTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(211)(3) / Parameter_array_SGC120_R2(211, 5))
            frmGenerator.chOVWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(212)(3)
            frmGenerator.udOVWarTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(213)(3) / Parameter_array_SGC120_R2(213, 5))

            'Tab Generator Protection_Under/Over Frequency
            frmGenerator.chUFShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(214)(3)
            frmGenerator.udUFShutTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(215)(3) / Parameter_array_SGC120_R2(215, 5))
            frmGenerator.chUFWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(216)(3)
            frmGenerator.udUFWarTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(217)(3) / Parameter_array_SGC120_R2(217, 5))

            frmGenerator.chOFShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(218)(3)
            frmGenerator.udOFShutTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(219)(3) / Parameter_array_SGC120_R2(219, 5))
            frmGenerator.chOFWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(220)(3)
            frmGenerator.udOFWarTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(221)(3) / Parameter_array_SGC120_R2(221, 5))

            ' Rows 222 to 227 hold the current settings: primary, action, threshold, delay,
            ' calibration factor and location. Only the action and location are indexes; the rest
            ' are scaled.
            frmGenerator.udCTPri.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(222)(3) / Parameter_array_SGC120_R2(222, 5))
            frmGenerator.cbOCAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(223)(3)
            frmGenerator.udOCTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(224)(3) / Parameter_array_SGC120_R2(224, 5))
            frmGenerator.udOCDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(225)(3) / Parameter_array_SGC120_R2(225, 5))
            frmGenerator.udCTCalibFac.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(226)(3) / Parameter_array_SGC120_R2(226, 5))

            frmGenerator.cbCTLocation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(227)(3)

            ' Rows 228 to 231 hold rating, overload action, threshold and delay. Rows 232 to 234
            ' hold the unbalance action, threshold and delay.
            frmGenerator.udGenRate.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(228)(3) / Parameter_array_SGC120_R2(228, 5))
            frmGenerator.cbOLAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(229)(3)
            frmGenerator.udLoadMonTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(230)(3) / Parameter_array_SGC120_R2(230, 5))
            frmGenerator.udOLDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(231)(3) / Parameter_array_SGC120_R2(231, 5))

            frmGenerator.cbLoadUnbalAction1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(232)(3)
            frmGenerator.udLoadUnbalTh1.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(233)(3) / Parameter_array_SGC120_R2(233, 5))
            frmGenerator.udLoadUnbalDelay1.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(234)(3) / Parameter_array_SGC120_R2(234, 5))

            ' The mains settings occupy rows 235 to 251.
            frmMains.chMainsMonEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(235)(3)
            frmMains.cbMainsSys11.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(236)(3)
            frmMains.cbMainsPhRevDetection.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(237)(3)
            frmMains.cbMainsPhaseRotAct.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(238)(3)

            frmMains.chMainsPartialHealthyDetect.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(239)(3)


            'Tab Mains Protection_Under/Over Voltage
            frmMains.chUVEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(240)(3)
            ' Each mains limit reads three consecutive rows: enable, trip level and return level,
            ' each level divided by its divisor.
            frmMains.udUVTrip.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(241)(3) / Parameter_array_SGC120_R2(241, 5))
            frmMains.udUVReturn.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(242)(3) / Parameter_array_SGC120_R2(242, 5))

            frmMains.chOVEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(243)(3)
            frmMains.udOVTrip.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(244)(3) / Parameter_array_SGC120_R2(244, 5))
            frmMains.udOVReturn.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(245)(3) / Parameter_array_SGC120_R2(245, 5))
            'Tab Mains Protection_Under/Over Frequency
            frmMains.chUFEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(246)(3)
            frmMains.udUFTrip.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(247)(3) / Parameter_array_SGC120_R2(247, 5))
            frmMains.udUFReturn.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(248)(3) / Parameter_array_SGC120_R2(248, 5))

            frmMains.chOFEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(249)(3)
            frmMains.udOFTrip.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(250)(3) / Parameter_array_SGC120_R2(250, 5))
            frmMains.udOFReturn.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(251)(3) / Parameter_array_SGC120_R2(251, 5))

            'tab Engine
            frmEngine.udStartAttempts.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(252)(3))
            ' The engine rows 252 to 283 start with the start-attempts count at row 252, which is
            ' assigned raw, followed by the disconnect thresholds.
            frmEngine.chDisOil.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(253)(3)
            frmEngine.udDisOilTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(254)(3) / Parameter_array_SGC120_R2(254, 5))

            frmEngine.chPresMonStartSwitch.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(255)(3)
            frmEngine.chPresMonStartSensor.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(256)(3)
            frmEngine.chDisOilSwitch.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(257)(3)
            frmEngine.udPresTranTime.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(258)(3) / Parameter_array_SGC120_R2(258, 5))

            frmEngine.udDisFreq.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(259)(3) / Parameter_array_SGC120_R2(259, 5))
            frmEngine.udDisSpeed.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(260)(3) / Parameter_array_SGC120_R2(260, 5))

            ' Rows 261 to 265 hold the charge-alternator settings, the speed source and the teeth
            ' and frequency values. The speed source is an index; the rest are scaled.
            frmEngine.cbChrgAltVolten.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(261)(3)
            frmEngine.udChrgAltVoltThresh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(262)(3) / Parameter_array_SGC120_R2(262, 5))
            frmEngine.cbEngineSpeed.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(263)(3)
            frmEngine.udTeeth.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(264)(3) / Parameter_array_SGC120_R2(264, 5))
            frmEngine.udWpointFreq.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(265)(3) / Parameter_array_SGC120_R2(265, 5))

            ' Rows 266 to 271 hold the speed limits, and rows 272 to 280 hold the battery and
            ' charge-alternator fault groups, each an action index followed by a threshold and a
            ' delay.
            frmEngine.chUSShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(266)(3)
            frmEngine.udUSShutTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(267)(3) / Parameter_array_SGC120_R2(267, 5))
            frmEngine.udUSShutDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(268)(3) / Parameter_array_SGC120_R2(268, 5))

            frmEngine.udOSShutTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(269)(3) / Parameter_array_SGC120_R2(269, 5))
            frmEngine.udOSShutDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(270)(3) / Parameter_array_SGC120_R2(270, 5))
            frmEngine.udOvrSpdLmit2.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(271)(3) / Parameter_array_SGC120_R2(271, 5))

            frmEngine.cbLowBatAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(272)(3)
            frmEngine.udLowBatTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(273)(3) / Parameter_array_SGC120_R2(273, 5))
            frmEngine.udLowBatDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(274)(3) / Parameter_array_SGC120_R2(274, 5))

            frmEngine.cbHighBatAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(275)(3)
            frmEngine.udHighBatTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(276)(3) / Parameter_array_SGC120_R2(276, 5))
            frmEngine.udHighBatDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(277)(3) / Parameter_array_SGC120_R2(277, 5))

            frmEngine.cbCAAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(278)(3)
            frmEngine.udCAFailTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(279)(3) / Parameter_array_SGC120_R2(279, 5))
            frmEngine.udCADelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(280)(3) / Parameter_array_SGC120_R2(280, 5))
            frmEngine.udPHTime.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(281)(3) / Parameter_array_SGC120_R2(281, 5))

            frmEngine.chPHTempEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(282)(3)

            frmEngine.udPHTemp.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(283)(3) / Parameter_array_SGC120_R2(283, 5))

            '------------CANBus Para-----------
            frmEngine.cbEngType.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(284)(3), 211)
            ' The CAN settings occupy rows 284 to 309. The engine type at row 284 is selected by
            ' text with 211 as the second argument, and the address and target speed are assigned
            ' raw.
            frmEngine.udEngSourceAddress.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(285)(3))
            frmEngine.udEngTargetSpeed.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(286)(3))
            frmEngine.chEngOilPressFrmECU.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(287)(3)
            frmEngine.chEngCoolTempFrmECU.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(288)(3)
            frmEngine.chEngSpeedFrmECU.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(289)(3)
            frmEngine.chEngRunHrsFrmECU.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(290)(3)
            frmEngine.chEngBatVoltFrmECU.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(291)(3)
            frmEngine.chEngPreheatCmdToECU.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(292)(3)
            frmEngine.chEngStrtCmdToECU.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(293)(3)
            frmEngine.chEngStopCmdToECU.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(294)(3)

            ' Five fault groups (comm, amber, red, malfunction and protection) each take three
            ' rows from 295 to 309. The action text uses argument 157, the activation text uses
            ' argument 55, and the delay is assigned raw.
            frmEngine.cbEngCommAct.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(295)(3), 157)
            frmEngine.cbEngCommActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(296)(3), 55)
            frmEngine.udEngCommActivDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(297)(3))

            frmEngine.cbEngAmberAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(298)(3), 157)
            frmEngine.cbEngAmberActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(299)(3), 55)
            frmEngine.udEngAmberActivDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(300)(3))

            frmEngine.cbEngRedAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(301)(3), 157)
            frmEngine.cbEngRedActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(302)(3), 55)
            frmEngine.udEngRedActivDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(303)(3))

            frmEngine.cbEngMalfunAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(304)(3), 157)
            frmEngine.cbEngMalfunActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(305)(3), 55)
            frmEngine.udEngMalfunActivDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(306)(3))

            frmEngine.cbEngProAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(307)(3), 157)
            frmEngine.cbEngProActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(308)(3), 55)
            frmEngine.udEngProActivDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(309)(3))

            ' Rows 310 to 317 hold low and high level thresholds, each an enable row followed by a
            ' scaled threshold row.
            frmEngine.chEngLowLvlShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(310)(3)
            frmEngine.udEngLowLvlShutThresh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(311)(3) / Parameter_array_SGC120_R2(311, 5))
            frmEngine.chEngLowLvlWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(312)(3)
            frmEngine.udEngLowLvlWarThresh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(313)(3) / Parameter_array_SGC120_R2(313, 5))

            frmEngine.chEngHighLvlShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(314)(3)
            frmEngine.udEngHighLvlShutThresh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(315)(3) / Parameter_array_SGC120_R2(315, 5))
            frmEngine.chEngHighLvlWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(316)(3)
            frmEngine.udEngHighLvlWarThresh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(317)(3) / Parameter_array_SGC120_R2(317, 5))

            ' The provider fixes the parse order as day, month, year with a slash separator, so
            ' the result does not depend on the machine's culture settings.
            Dim MyProvider As New System.Globalization.DateTimeFormatInfo
            MyProvider.ShortDatePattern = "dd/MM/yyyy"
            MyProvider.DateSeparator = "/"

            ' Rows 320, 321 and 322 hold the day, month and year. Each is divided by its divisor
            ' and kept as a Double.
            Dim day As Double = (frmMain.FileSavingDataSet.Tables(0).Rows(320)(3) / Parameter_array_SGC120_R2(320, 5))
            Dim month As Double = (frmMain.FileSavingDataSet.Tables(0).Rows(321)(3) / Parameter_array_SGC120_R2(321, 5))
            Dim year As Double = (frmMain.FileSavingDataSet.Tables(0).Rows(322)(3) / Parameter_array_SGC120_R2(322, 5))

            ' The three Doubles are joined with slashes. A whole number becomes plain digits, such
            ' as 7 and 9 giving "7/9/" followed by the year. A fractional quotient would put a
            ' decimal separator into the text and make the parse fail.
            Dim dueDateText As String = day & "/" & month & "/" & year

            ' Text that is not a valid date, such as day 31 in a 30-day month, throws
            ' FormatException. A date outside the picker's MinDate to MaxDate range also throws.
            ' Either way the load ends in the Catch.
            frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(dueDateText, MyProvider)

            ' The maintenance action and hours come from rows 318 and 319, which are read after
            ' the date rows.
            frmMaintenance.cbMnanceAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(318)(3)
            frmMaintenance.udMnanceHrsValue.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(319)(3) / Parameter_array_SGC120_R2(319, 5))

            'Tab Governor
            frmGovernor.cbGovActApp.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(323)(3)
            ' The governor rows run from 323 to 342. Row 332, the set-speed selection, sits
            ' between the timing rows and is read out of line order.
            frmGovernor.udActSpeed1.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(324)(3) / Parameter_array_SGC120_R2(324, 5))
            frmGovernor.cbActDir1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(325)(3)
            frmGovernor.cbSetSpeedSel1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(332)(3)
            ' The crank boost value is assigned raw, without a divisor.
            frmGovernor.udCrankBoost1.Value = frmMain.FileSavingDataSet.Tables(0).Rows(326)(3)
            frmGovernor.udInitLowSpdDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(327)(3) / Parameter_array_SGC120_R2(327, 5))
            frmGovernor.udInitLowSpd.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(328)(3) / Parameter_array_SGC120_R2(328, 5))
            frmGovernor.udPidTrigSpd.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(329)(3) / Parameter_array_SGC120_R2(329, 5))
            frmGovernor.udRampUpTime.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(330)(3) / Parameter_array_SGC120_R2(330, 5))
            frmGovernor.udPIDOnTime.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(331)(3) / Parameter_array_SGC120_R2(331, 5))
            frmGovernor.udDroop1.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(333)(3) / Parameter_array_SGC120_R2(333, 5))
            frmGovernor.udGenSetSpeed.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(334)(3) / Parameter_array_SGC120_R2(334, 5))

            ' Rows 335 to 342 hold the PID gains, dither, trigger, load and unload factors and run
            ' steps, each scaled.
            frmGovernor.udGenPIDKp.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(335)(3) / Parameter_array_SGC120_R2(335, 5))
            frmGovernor.udGenPIDKi.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(336)(3) / Parameter_array_SGC120_R2(336, 5))
            frmGovernor.udGenPIDKd.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(337)(3) / Parameter_array_SGC120_R2(337, 5))
            frmGovernor.udGenDither.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(338)(3) / Parameter_array_SGC120_R2(338, 5))
            frmGovernor.udGenGSTrigger.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(339)(3) / Parameter_array_SGC120_R2(339, 5))
            frmGovernor.udGenLoadFact.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(340)(3) / Parameter_array_SGC120_R2(340, 5))
            frmGovernor.udGenUnloadFact.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(341)(3) / Parameter_array_SGC120_R2(341, 5))
            frmGovernor.udRunSteps.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(342)(3) / Parameter_array_SGC120_R2(342, 5))

            ''''''''''''''''''''''''''''''''''
            'DIGITAL INPUTS SECTION
            ''''''''''''''''''''''''''''''''''
            Dim S As String
            Dim index As Integer

            'erase all previous strings
            For pointIndex = 0 To 9

                ' Each of the ten entries is reset to the blank template before its name is
                ' placed, so no text from an earlier call remains. Aux_Inputs_Strings32 is not
                ' declared here, so the padded names stay in it after the function returns.
                Aux_Inputs_Strings32(pointIndex) = "                                "

            Next

            ''INPUT A

            S = frmMain.FileSavingDataSet.Tables(0).Rows(344)(3).ToString
            ' Rows 344 to 353 hold the ten names in the order of array entries 0 to 9. S.Length /
            ' 2 gives a Double, which is stored in an Integer using banker's rounding. For
            ' example, length 6 gives 3 and an index of 13, length 5 gives 2.5, rounded to 2, and
            ' an index of 14, and length 7 gives 3.5, rounded to 4, and an index of 12.
            index = S.Length / 2
            index = 16 - index

            ' Remove followed by Insert, both using the name's length, keeps the string's total
            ' length unchanged while the name overwrites spaces centred on position 16. A long
            ' name makes the index negative (length 40 gives -4), so Remove throws and every later
            ' name is left unfilled.
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Remove(index, S.Length)
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Insert(index, S)


            'INPUT B
            S = frmMain.FileSavingDataSet.Tables(0).Rows(345)(3).ToString
            index = S.Length / 2
            index = 16 - index

            ' The centring for input B is the same as for A, using row 345 and entry 1.
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Remove(index, S.Length)
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Insert(index, S)

            'INPUT C
            S = frmMain.FileSavingDataSet.Tables(0).Rows(346)(3).ToString
            index = S.Length / 2
            index = 16 - index

            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Remove(index, S.Length)
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Insert(index, S)

            'INPUT D
            S = frmMain.FileSavingDataSet.Tables(0).Rows(347)(3).ToString
            index = S.Length / 2
            index = 16 - index

            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Remove(index, S.Length)
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Insert(index, S)

            'INPUT E
            S = frmMain.FileSavingDataSet.Tables(0).Rows(348)(3).ToString
            index = S.Length / 2
            index = 16 - index

            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Remove(index, S.Length)
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Insert(index, S)

            'INPUT F
            S = frmMain.FileSavingDataSet.Tables(0).Rows(349)(3).ToString
            index = S.Length / 2
            index = 16 - index

            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Remove(index, S.Length)
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Insert(index, S)

            'INPUT G
            S = frmMain.FileSavingDataSet.Tables(0).Rows(350)(3).ToString
            index = S.Length / 2
            index = 16 - index

            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Remove(index, S.Length)
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Insert(index, S)

            'INPUT H
            S = frmMain.FileSavingDataSet.Tables(0).Rows(351)(3).ToString
            index = S.Length / 2
            index = 16 - index

            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Remove(index, S.Length)
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Insert(index, S)

            'S4 DIGITAL INPUT
            S = frmMain.FileSavingDataSet.Tables(0).Rows(352)(3).ToString
            ' The S4 input name comes from row 352 and goes into entry 8.
            index = S.Length / 2
            index = 16 - index

            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Remove(index, S.Length)
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Insert(index, S)


            'PROFILE ID
            S = frmMain.FileSavingDataSet.Tables(0).Rows(353)(3).ToString
            ' The profile ID comes from row 353 and is centred into entry 9, just like the input
            ' names.
            index = S.Length / 2
            index = 16 - index


            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Remove(index, S.Length)
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Insert(index, S)

            ' TrimEnd removes only the trailing padding. The leading spaces from centring stay, so
            ' a six-character name appears after 13 spaces.
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings32(0).ToString.TrimEnd
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings32(1).ToString.TrimEnd
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings32(2).ToString.TrimEnd
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings32(3).ToString.TrimEnd
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings32(4).ToString.TrimEnd

            ' Entries 5, 6 and 7 go to InputSensorCalib rather than DigitalInputs, filling the F,
            ' engine-temperature and H name boxes.
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings32(5).ToString.TrimEnd
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings32(6).ToString.TrimEnd
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings32(7).ToString.TrimEnd

            InputSensorCalib.tbS4DigitalInputName.Text = Aux_Inputs_Strings32(8).ToString.TrimEnd
            ' Entry 9 fills the profile ID box on frmModule, not an input name.
            frmModule.tbProfileId.Text = Aux_Inputs_Strings32(9).ToString.TrimEnd


            ' This point is reached only when every assignment above has succeeded.
            Return True

        Catch unkException As Exception

            ' The exception is discarded. Controls assigned before the failure keep their new
            ' values, and the rest keep their old ones, so the caller sees only False.
            Return False

        End Try

    End Function

End Module
