Option Strict Off
Option Explicit On
Partial Module M_GC1X_R1

#Region "Functions for GC1X_R1"
    ''' <summary>
    ''' Fills every settings screen from the first table of frmMain.FileSavingDataSet, where row n
    ''' holds parameter n in column 3. Returns True only if every assignment succeeds. Any exception
    ''' stops the fill at that point: screens already filled keep the new values, later ones keep
    ''' what they had, and the caller sees only False.
    ''' </summary>
    Function InitControlsFromXML_GC1X_R1() As Boolean

        ' Each value is column 3 of a fixed row index, and the screens are filled in screen order,
        ' not row order. The calibration screen takes rows 118 to 123 before 52 to 57, and the S4
        ' rows 149 to 159 before 58 to 62. A table with fewer rows than an index asks for makes
        ' the row indexer throw IndexOutOfRangeException. A DBNull cell throws
        ' InvalidCastException when it is converted to a number. Both are caught by the Catch at
        ' the end.
        Try

            '*********Module******************
            frmModule.cbPowerOnMode.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(0)(3)
            ' The cast maps 0 to Unchecked, 1 to Checked and 2 to Indeterminate. The cast does not
            ' reject other integers, but the CheckBox.CheckState setter throws on them.
            frmModule.chPowerOnLampTest.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(1)(3), System.Windows.Forms.CheckState)
            ' Rows 2, 3 and 4 use the same CheckState cast as row 1, so each must hold 0, 1 or 2
            ' for the load to go on past it.
            frmModule.chDeepSleepEn.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(2)(3), System.Windows.Forms.CheckState)
            frmModule.chHistogramEn.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(3)(3), System.Windows.Forms.CheckState)
            frmModule.chAutoClearWarningEnable.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(4)(3), System.Windows.Forms.CheckState)
            ' SelectedIndex accepts -1, which clears the selection, up to Items.Count - 1; any
            ' other number throws ArgumentOutOfRangeException. Under Option Strict Off the Object
            ' cell is converted to Integer implicitly, and a fractional value is rounded half to
            ' even first, so 2.5 selects item 2.
            frmModule.cbLanguage.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(5)(3)
            ' Element (n, 5) of Parameter_array_GC1X_R1 is the divisor that turns the stored
            ' integer for parameter n into the shown unit. For example, a stored 250 with divisor
            ' 10 shows as 25. Convert.ToUInt16 rounds half to even and throws OverflowException on
            ' a negative result.
            frmModule.udContrast.Value = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(6)(3)) / Parameter_array_GC1X_R1(6, 5))
            frmModule.chPowerSaveMode.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(7)(3), System.Windows.Forms.CheckState)
            ' The communication mode index is stored unscaled, like every SelectedIndex row in
            ' this function, so the stored number is the item position in the combo's list.
            frmModule.cbCommMode.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(8)(3)
            ' This spinner gets its number through Text instead of Value. The scaled result still
            ' goes through Convert.ToUInt16, so a negative result, or one above 65535, throws
            ' OverflowException and ends the load. For example, a stored 5 with a divisor of 1
            ' sets the text "5".
            frmModule.udMBSlave.Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(9)(3)) / Parameter_array_GC1X_R1(9, 5))
            frmModule.cbMBBaudrate.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings1X)(3)
            frmModule.cbParityBit.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(11)(3)
            ' Schedule 1 uses rows 12 to 17 and schedule 2 uses rows 18 to 23, in the same layout:
            ' enable, occurrence, day, packed start time, packed duration and load flag.
            frmModule.cbSchedEnable1.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(12)(3), System.Windows.Forms.CheckState)
            ' SelectedIndex has to be in place before the SelectedItem test that follows.
            frmModule.cbShedOccur1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(13)(3)
            ' Row 14 carries two meanings: a weekday index when the occurrence is Weekly, and a
            ' scaled day of month when it is Monthly. With Daily, or any other item, the row is
            ' not read and both controls keep their earlier values. The occurrence index must be
            ' set first because this reads SelectedItem.
            If frmModule.cbShedOccur1.SelectedItem <> "Daily" Then
                ' SelectedItem is an Object, so under Option Strict Off these tests are late-bound
                ' string comparisons. When SelectedIndex is -1, SelectedItem is Nothing, which is
                ' not equal to "Daily" and matches neither "Weekly" nor "Monthly", so row 14 is
                ' skipped.
                If frmModule.cbShedOccur1.SelectedItem = "Weekly" Then
                    ' The weekday is used as a list position with no divisor, so 0 selects the
                    ' first item in the weekday combo.
                    frmModule.cbSchedulerWeekDay1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(14)(3)
                ElseIf frmModule.cbShedOccur1.SelectedItem = "Monthly" Then
                    ' Convert.ToUInt32 rounds the scaled day half to even: a stored 155 with
                    ' divisor 10 gives 15.5 and then day 16. A zero divisor makes the quotient
                    ' infinite, and the conversion throws OverflowException. The result must also
                    ' lie within the spinner's Minimum and Maximum.
                    frmModule.udSchedulerMonthDay1.Value = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(14)(3)) / Parameter_array_GC1X_R1(14, 5))
                End If
            End If
            Dim timeval1 As UInteger
            Dim Hour1 As Integer
            Dim Min1 As Integer
            ' The start time is packed as HHMM in one number, so 1430 gives hour 14 and minute 30.
            ' Convert.ToUInt32 rounds a fractional value and throws OverflowException on a
            ' negative one.
            timeval1 = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(15)(3)))
            Hour1 = timeval1 \ 100
            Min1 = timeval1 Mod 100
            Dim dtm1 As New System.Globalization.DateTimeFormatInfo
            dtm1.TimeSeparator = ":"
            ' Only the time of day matters; the date part is today. Minutes of 60 or more carry
            ' into the next hour, so 1075 shows as 11:15 instead of failing.
            frmModule.dtpSchedulerStartTime1.Value = Today.AddHours(Hour1).AddMinutes(Min1)
            Dim SchedDuration1 As UInteger
            ' The duration uses the same HHMM packing: 230 gives 2 hours and 30 minutes.
            SchedDuration1 = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(16)(3)))
            ' Hours and minutes go into separate spinners, and each must lie within its control's
            ' range or the load stops.
            frmModule.udSchedDurationHrs1.Value = Convert.ToUInt16(SchedDuration1 \ 100)
            ' Unlike the start time, the duration does not carry minutes into hours. A stored 275
            ' puts 2 in the hours spinner and 75 in the minutes spinner, and the load only
            ' continues if that spinner's Maximum allows 75.
            frmModule.udSchedDurationMins1.Value = Convert.ToUInt16(SchedDuration1 Mod 100)
            ' The load-enable flag closes the six-row block of schedule 1; row 18 starts the block
            ' of schedule 2.
            frmModule.chSchdLoadEn1.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(17)(3), System.Windows.Forms.CheckState)

            frmModule.cbSchedEnable2.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(18)(3), System.Windows.Forms.CheckState)
            ' The occurrence index for schedule 2 has to be set before the test below reads its
            ' SelectedItem, just as for schedule 1.
            frmModule.cbShedOccur2.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(19)(3)
            ' Same shared-row rule for schedule 2, using row 20.
            If frmModule.cbShedOccur2.SelectedItem <> "Daily" Then
                If frmModule.cbShedOccur2.SelectedItem = "Weekly" Then
                    frmModule.cbSchedulerWeekDay2.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(20)(3)
                ElseIf frmModule.cbShedOccur2.SelectedItem = "Monthly" Then
                    ' Same scaling and rounding as the monthly day of schedule 1, but with the
                    ' divisor of row 20.
                    frmModule.udSchedulerMonthDay2.Value = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(20)(3)) / Parameter_array_GC1X_R1(20, 5))
                End If
            End If
            Dim timeval2 As UInteger
            Dim Hour2 As Integer
            Dim Min2 As Integer
            ' Same HHMM decoding as schedule 1, from row 21.
            timeval2 = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(21)(3)))
            Hour2 = timeval2 \ 100
            Min2 = timeval2 Mod 100
            ' Carrying can move the date as well: a stored 2590 gives hour 25 and minute 90, so
            ' the picker shows 02:30 on the day after today.
            frmModule.dtpSchedulerStartTime2.Value = Today.AddHours(Hour2).AddMinutes(Min2)
            Dim SchedDuration2 As UInteger
            SchedDuration2 = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(22)(3)))
            frmModule.udSchedDurationHrs2.Value = Convert.ToUInt16(SchedDuration2 \ 100)
            ' Same split as schedule 1: hundreds go to the hours spinner and the remainder goes to
            ' the minutes spinner, each checked against its own range.
            frmModule.udSchedDurationMins2.Value = Convert.ToUInt16(SchedDuration2 Mod 100)
            frmModule.chSchdLoadEn2.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(23)(3), System.Windows.Forms.CheckState)

            frmModule.cbCyclicDGMode.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(24)(3), System.Windows.Forms.CheckState)
            ' Off and on times each use their own row's divisor, and Convert.ToUInt16 rounds half
            ' to even. A stored 25 with divisor 10 gives 2.5, which becomes 2.
            frmModule.udCyclicDGModeOff.Value = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(25)(3)) / Parameter_array_GC1X_R1(25, 5))
            frmModule.udCyclicDGModeOn.Value = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(26)(3)) / Parameter_array_GC1X_R1(26, 5))
            'end of module form

            'Digital Inputs form
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(27)(3), 14)
            ' Each of inputs A to E is a five-row block: source, polarity, action, activation and
            ' delay. A uses rows 27 to 31, and each later input is the same block shifted by 5, so
            ' E uses rows 47 to 51.
            DigitalInputs.cbDIAPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(28)(3)
            DigitalInputs.cbDIAAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(29)(3)
            DigitalInputs.cbDIAActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(30)(3)
            ' Here the raw Object cell is divided before any conversion. With numeric operands
            ' VB's / gives a Double, so a stored 15 with divisor 10 gives 1.5. That Double is
            ' converted implicitly to the spinner's Decimal Value. A value outside Minimum to
            ' Maximum throws ArgumentOutOfRangeException, and a zero divisor throws either at the
            ' division or at the conversion.
            DigitalInputs.udDIADelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(31)(3) / Parameter_array_GC1X_R1(31, 5))
            ' When SelectedItem is set to text that is not among the combo's items, the setting is
            ' ignored and SelectedIndex keeps its current value. An unmatched source code
            ' therefore raises no error and leaves the earlier selection on screen.
            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(32)(3), 14)
            DigitalInputs.cbDIBPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(33)(3)
            DigitalInputs.cbDIBAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(34)(3)
            DigitalInputs.cbDIBActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(35)(3)
            DigitalInputs.udDIBDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(36)(3) / Parameter_array_GC1X_R1(36, 5))
            ' Input C repeats the pattern, with its source text built from row 37 by the same
            ' GetStringFromInteger call.
            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(37)(3), 14)
            DigitalInputs.cbDICPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(38)(3)
            DigitalInputs.cbDICAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(39)(3)
            DigitalInputs.cbDICActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(40)(3)
            DigitalInputs.udDICDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(41)(3) / Parameter_array_GC1X_R1(41, 5))
            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(42)(3), 14)
            DigitalInputs.cbDIDPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(43)(3)
            DigitalInputs.cbDIDAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(44)(3)
            DigitalInputs.cbDIDActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(45)(3)
            DigitalInputs.udDIDDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(46)(3) / Parameter_array_GC1X_R1(46, 5))
            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(47)(3), 14)
            DigitalInputs.cbDIEPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(48)(3)
            DigitalInputs.cbDIEAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(49)(3)
            DigitalInputs.cbDIEActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(50)(3)
            DigitalInputs.udDIEDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(51)(3) / Parameter_array_GC1X_R1(51, 5))
            'end of Digital Inputs Form

            'Inputs and sensor calibration form
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(118)(3)
            ' The LOP resistive group, rows 118 to 123, has the same shape as inputs A to E. The
            ' only difference is that row 118 chooses the analog sensor source by index before the
            ' five digital-input fields.
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(119)(3), 14)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(120)(3)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(121)(3)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(122)(3)
            ' The delay is scaled with the divisor of its own row, 123, and range-checked by the
            ' spinner like the delays of inputs A to E.
            InputSensorCalib.udLOPResistiveDIDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(123)(3) / Parameter_array_GC1X_R1(123, 5))

            ' The engine temperature group uses rows 52 to 57 in the same layout as the LOP group.
            ' It is read here, ahead of rows 118 to 123 in screen order, only because of where its
            ' controls sit.
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(52)(3)
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(53)(3), 14)
            InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(54)(3)
            InputSensorCalib.cbEngineTempDIAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(55)(3)
            InputSensorCalib.cbEngineTempDIActivation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(56)(3)
            InputSensorCalib.udEngineTempDIDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(57)(3) / Parameter_array_GC1X_R1(57, 5))

            ' The fuel level group uses rows 83 to 88 in the same six-field layout: analog source
            ' index, then source, polarity, action, activation and delay of its digital input.
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(83)(3)
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(84)(3), 14)
            InputSensorCalib.cbDIHPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(85)(3)
            InputSensorCalib.cbDIHAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(86)(3)
            InputSensorCalib.cbDIHActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(87)(3)
            InputSensorCalib.udDIHDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(88)(3) / Parameter_array_GC1X_R1(88, 5))

            ' The S4 group uses rows 149 to 159: sensor selection, the five digital-input fields,
            ' shutdown enable and threshold, warning enable and threshold, and the circuit-fault
            ' action.
            InputSensorCalib.cbS4SensorSelection.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(149)(3)
            InputSensorCalib.cbS4DigitalInputSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(150)(3), 14)
            InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(151)(3)
            InputSensorCalib.cbS4DigitalInputAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(152)(3)
            InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(153)(3)
            ' The S4 delay is taken unscaled, unlike the other input delays.
            InputSensorCalib.udS4DigitalInputDelay.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(154)(3))
            ' CDec in this group converts straight to Decimal. The spinner still rejects anything
            ' outside its Minimum and Maximum.
            InputSensorCalib.chS4ShutdownEnable.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(155)(3), System.Windows.Forms.CheckState)
            ' The S4 shutdown threshold is scaled with the divisor of row 125, the LOP shutdown
            ' threshold, so that one entry governs both values.
            InputSensorCalib.udS4ShutdownThreshold.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(156)(3) / Parameter_array_GC1X_R1(125, 5))
            InputSensorCalib.chS4WarningEnable.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(157)(3), System.Windows.Forms.CheckState)
            ' Likewise, the S4 warning threshold uses the divisor of row 127, the LOP warning
            ' threshold.
            InputSensorCalib.udS4WarningThreshold.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(158)(3) / Parameter_array_GC1X_R1(127, 5))
            ' The circuit-fault action is a list position and closes the S4 group at row 159. Row
            ' 160 begins the stored S4 curve, which is read further down.
            InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(159)(3)

            ' Engine temperature thresholds come from rows 58 to 62, read only after the S4 group.
            ' Each pairs an enable flag with a threshold, and row 62 ends the group with the
            ' circuit-fault action.
            InputSensorCalib.chEngineTempShutdownEnable.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(58)(3), System.Windows.Forms.CheckState)
            InputSensorCalib.udEngineTempShutdownThreshold.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(59)(3) / Parameter_array_GC1X_R1(59, 5))
            InputSensorCalib.chEngineTempWarningEnable.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(60)(3), System.Windows.Forms.CheckState)
            InputSensorCalib.udEngineTempWarningThreshold.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(61)(3) / Parameter_array_GC1X_R1(61, 5))
            InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(62)(3)

            ' Fuel settings use rows 89 to 97: shutdown enable and threshold, warning enable and
            ' threshold, capacity, theft alarm and threshold, action, and reference.
            InputSensorCalib.chFlsShutdownEnable.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(89)(3), System.Windows.Forms.CheckState)
            InputSensorCalib.udFuelShutThresh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(90)(3) / Parameter_array_GC1X_R1(90, 5))
            InputSensorCalib.chFlsWarningEnable.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(91)(3), System.Windows.Forms.CheckState)
            InputSensorCalib.udFuelNotThresh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(92)(3) / Parameter_array_GC1X_R1(92, 5))
            InputSensorCalib.udFuelCap.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(93)(3) / Parameter_array_GC1X_R1(93, 5))
            InputSensorCalib.chFuelTheftAlarm.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(94)(3), System.Windows.Forms.CheckState)
            InputSensorCalib.udFuelTheftTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(95)(3) / Parameter_array_GC1X_R1(95, 5))
            InputSensorCalib.cbFuelAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(96)(3)
            InputSensorCalib.cbFlsReference.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(97)(3)

            ' LOP thresholds use rows 124 to 128. The divisors of rows 125 and 127 are the ones
            ' the S4 thresholds above reuse.
            InputSensorCalib.chLOPShutDownEnable.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(124)(3), System.Windows.Forms.CheckState)
            InputSensorCalib.udLOPShutDownThreshold.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(125)(3) / Parameter_array_GC1X_R1(125, 5))
            InputSensorCalib.chLOPLevelWarningEnable.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(126)(3), System.Windows.Forms.CheckState)
            InputSensorCalib.udLOPWarningThreshold.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(127)(3) / Parameter_array_GC1X_R1(127, 5))
            InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(128)(3)

            ' Each calibration curve has ten points stored as interleaved x/y rows: LOP in rows
            ' 129 to 148, engine temperature in rows 63 to 82, fuel level in rows 98 to 117. For
            ' point 3 the LOP x is row 135 and its y is row 136.
            For iLOPIndex As Integer = 0 To 9

                ' x values are rounded to whole numbers without any scale; only y is divided.
                InputSensorCalib.tbLOPx(iLOPIndex).Text = CStr(Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(129 + 2 * iLOPIndex)(3))))
                ' y stays a Double, so CStr prints whatever fraction the division leaves, e.g. 123
                ' with divisor 10 shows as 12.3.
                InputSensorCalib.tbLOPy(iLOPIndex).Text = CStr(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(130 + 2 * iLOPIndex)(3)) / Parameter_array_GC1X_R1(130 + 2 * iLOPIndex, 5))

                ' The loop variable also indexes the engine temperature and fuel text boxes, so
                ' all three ten-point curves are filled in the same pass.
                InputSensorCalib.tbETx(iLOPIndex).Text = CStr(Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(63 + 2 * iLOPIndex)(3))))
                ' Each y is divided by the scale of its own row, 64 + 2 * i, so point 0 uses row
                ' 64 and point 9 uses row 82.
                InputSensorCalib.tbETy(iLOPIndex).Text = CStr(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(64 + 2 * iLOPIndex)(3)) / Parameter_array_GC1X_R1(64 + 2 * iLOPIndex, 5))

                ' Convert.ToUInt16 throws OverflowException on an x below 0 or above 65535, so one
                ' such point stops the whole load.
                InputSensorCalib.tbFLSx(iLOPIndex).Text = CStr(Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(98 + 2 * iLOPIndex)(3))))
                ' As with the other curves, only y is scaled, here by the divisor of row 99 + 2 *
                ' i.
                InputSensorCalib.tbFLSy(iLOPIndex).Text = CStr(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(99 + 2 * iLOPIndex)(3)) / Parameter_array_GC1X_R1(99 + 2 * iLOPIndex, 5))

            Next

            ' This test reads the selection set from row 149 above, so the S4 curve must be filled
            ' after that combo box. Only these two exact item texts lead to the stored points in
            ' rows 160 to 179 being read.
            If InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor (4-20 mA LOP)" Then
                ' Point i reads x from row 160 + 2 * i and y from row 161 + 2 * i, so point 9 uses
                ' rows 178 and 179.
                For i As Integer = 0 To 9
                    ' Both x and y are divided by their own row's scale. ToString follows the
                    ' current culture's decimal separator.
                    InputSensorCalib.tbS4x(i).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(160 + 2 * i)(3) / Parameter_array_GC1X_R1(160 + 2 * i, 5)).ToString
                    InputSensorCalib.tbS4y(i).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(161 + 2 * i)(3) / Parameter_array_GC1X_R1(161 + 2 * i, 5)).ToString
                Next i
            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "LOP (0-5V) Sensor" Then
                For i As Integer = 0 To 9
                    ' In this mode the x values are divided by NumberOfAuxiliaryStings1X instead
                    ' of a per-row scale, while y keeps its scale from Parameter_array_GC1X_R1.
                    InputSensorCalib.tbS4x(i).Text = CStr(frmMain.FileSavingDataSet.Tables(0).Rows(160 + 2 * i)(3) / NumberOfAuxiliaryStings1X)
                    ' The y values are computed the same way as in the 4-20 mA branch.
                    InputSensorCalib.tbS4y(i).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(161 + 2 * i)(3) / Parameter_array_GC1X_R1(161 + 2 * i, 5)).ToString
                Next i
            Else
                ' Every point of the S4 table gets the same fixed pair, 4 and
                ' NumberOfAuxiliaryStings1X, and rows 160 to 179 are not read.
                For i As Integer = 0 To 9
                    ' This branch also runs when no sensor is selected: SelectedIndex -1 makes
                    ' SelectedItem Nothing, which matches neither text.
                    InputSensorCalib.tbS4x(i).Text = "4"
                    InputSensorCalib.tbS4y(i).Text = CStr(NumberOfAuxiliaryStings1X)
                Next
            End If
            'end of Inputs and sensor calibration form

            'outputs
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(180)(3), 101)
            ' Output sources A to F are in the even rows 180 to 190, and each polarity is in the
            ' odd row just after, so output A uses rows 180 and 181. All six sources are set
            ' before any polarity.
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(182)(3), 101)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(184)(3), 101)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(186)(3), 101)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(188)(3), 101)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(190)(3), 101)
            ' Polarities go in as list positions, so a stored value outside -1 to Items.Count - 1
            ' throws and leaves the later outputs unset.
            frmOutputs.cbDOAPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(181)(3)
            frmOutputs.cbDOBPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(183)(3)
            frmOutputs.cbDOCPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(185)(3)
            frmOutputs.cbDODPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(187)(3)
            frmOutputs.cbDOEPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(189)(3)
            frmOutputs.cbDOFPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(191)(3)
            'end of outpus

            'Timers
            frmTimers.udCrankTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(192)(3) / Parameter_array_GC1X_R1(192, 5))
            ' Rows 192 to 209 fill the timer spinners one-to-one in row order, apart from the swap
            ' of rows 202 and 203. Each row is divided by its own divisor.
            frmTimers.udCrankRest.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(193)(3) / Parameter_array_GC1X_R1(193, 5))
            frmTimers.udManStartDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(194)(3) / Parameter_array_GC1X_R1(194, 5))
            frmTimers.udAutoStartDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(195)(3) / Parameter_array_GC1X_R1(195, 5))
            frmTimers.udMonOn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(196)(3) / Parameter_array_GC1X_R1(196, 5))
            frmTimers.udMainsTrans.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(197)(3) / Parameter_array_GC1X_R1(197, 5))
            frmTimers.udGenTrans.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(198)(3) / Parameter_array_GC1X_R1(198, 5))
            frmTimers.udWarmUpDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(199)(3) / Parameter_array_GC1X_R1(199, 5))
            frmTimers.udReturnDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(200)(3) / Parameter_array_GC1X_R1(200, 5))
            frmTimers.udCoolTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(201)(3) / Parameter_array_GC1X_R1(201, 5))
            ' Rows 202 and 203 are taken in the opposite order to the controls: the stop solenoid
            ' time comes from 203, the fail-to-stop time from 202.
            frmTimers.udStopSol.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(203)(3) / Parameter_array_GC1X_R1(203, 5))
            ' The fail-to-stop spinner therefore gets row 202 together with row 202's divisor, so
            ' the value and its scale always come from the same row.
            frmTimers.udFailStop.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(202)(3) / Parameter_array_GC1X_R1(202, 5))
            frmTimers.udTransTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(204)(3) / Parameter_array_GC1X_R1(204, 5))
            frmTimers.udPowerSave.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(205)(3) / Parameter_array_GC1X_R1(205, 5))
            frmTimers.udPageDisplay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(206)(3) / Parameter_array_GC1X_R1(206, 5))
            frmTimers.udDeepSleep.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(207)(3) / Parameter_array_GC1X_R1(207, 5))
            frmTimers.udAudAlarm.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(208)(3) / Parameter_array_GC1X_R1(208, 5))
            frmTimers.udTestMode.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(209)(3) / Parameter_array_GC1X_R1(209, 5))
            'End of Timers Form

            'Generators
            If (frmMain.FileSavingDataSet.Tables(0).Rows(210)(3) = 1) Then
                ' Only a stored value equal to 1 selects Yes; 0, 2 or any other number selects No.
                ' The test is a late-bound numeric comparison, so a cell holding 1.0 also counts
                ' as 1.
                frmGenerator.rbAltFitYes.Checked = True
                frmGenerator.rbAltFitNo.Checked = False
            Else
                ' Both buttons are set explicitly in each branch, so the pair ends up opposite
                ' whether or not the form groups them automatically.
                frmGenerator.rbAltFitYes.Checked = False
                frmGenerator.rbAltFitNo.Checked = True
            End If
            frmGenerator.cbPoles.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(211)(3)
            ' The AC system and pole count are list positions with no divisor; the voltage and
            ' frequency that follow are scaled.
            frmGenerator.cbACSys.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(212)(3)
            frmGenerator.udLoadVolt.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(213)(3) / Parameter_array_GC1X_R1(213, 5))
            frmGenerator.udLoadFreq.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(214)(3) / Parameter_array_GC1X_R1(214, 5))
            ' Without CType the Object is converted implicitly under Option Strict Off, with the
            ' same 0/1/2 mapping as the module flags.
            frmGenerator.chAltPhRevDetection.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(215)(3)
            frmGenerator.cbDGPhaseRotAct.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(216)(3)
            frmGenerator.cbLMAutoLoadTfr.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(217)(3)
            frmGenerator.chUVShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(218)(3)
            ' Each generator protection pairs an enable row with a threshold row: undervoltage
            ' shutdown 218/219 and warning 220/221, overvoltage 222 to 225, underfrequency 226 to
            ' 229, and overfrequency 230 to 233.
            frmGenerator.udUVShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(219)(3) / Parameter_array_GC1X_R1(219, 5))
            frmGenerator.chUVWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(220)(3)
            frmGenerator.udUVWarTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(221)(3) / Parameter_array_GC1X_R1(221, 5))
            frmGenerator.chOVShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(222)(3)
            frmGenerator.udOVShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(223)(3) / Parameter_array_GC1X_R1(223, 5))
            frmGenerator.chOVWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(224)(3)
            frmGenerator.udOVWarTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(225)(3) / Parameter_array_GC1X_R1(225, 5))
            frmGenerator.chUFShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(226)(3)
            frmGenerator.udUFShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(227)(3) / Parameter_array_GC1X_R1(227, 5))
            frmGenerator.chUFWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(228)(3)
            frmGenerator.udUFWarTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(229)(3) / Parameter_array_GC1X_R1(229, 5))
            frmGenerator.chOFShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(230)(3)
            frmGenerator.udOFShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(231)(3) / Parameter_array_GC1X_R1(231, 5))
            frmGenerator.chOFWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(232)(3)
            frmGenerator.udOFWarTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(233)(3) / Parameter_array_GC1X_R1(233, 5))
            frmGenerator.udCTPri.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(234)(3) / Parameter_array_GC1X_R1(234, 5))
            ' Overcurrent uses action, threshold and delay in rows 235 to 237. Overload (241 to
            ' 243) and load unbalance (244 to 246) use the same three-row shape.
            frmGenerator.cbOCAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(235)(3)
            frmGenerator.udOCTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(236)(3) / Parameter_array_GC1X_R1(236, 5))
            frmGenerator.udOCDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(237)(3) / Parameter_array_GC1X_R1(237, 5))
            frmGenerator.udCTCalibFac.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(238)(3) / Parameter_array_GC1X_R1(238, 5))
            frmGenerator.cbCTLocation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(239)(3)
            frmGenerator.udGenRate.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(240)(3) / Parameter_array_GC1X_R1(240, 5))
            frmGenerator.cbOLAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(241)(3)
            frmGenerator.udLoadMonTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(242)(3) / Parameter_array_GC1X_R1(242, 5))
            frmGenerator.udOLDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(243)(3) / Parameter_array_GC1X_R1(243, 5))
            frmGenerator.cbLoadUnbalAction1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(244)(3)
            frmGenerator.udLoadUnbalTh1.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(245)(3) / Parameter_array_GC1X_R1(245, 5))
            frmGenerator.udLoadUnbalDelay1.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(246)(3) / Parameter_array_GC1X_R1(246, 5))
            ' The external overload trip flag goes through the implicit CheckState conversion, and
            ' its threshold in row 248 is the last generator row.
            frmGenerator.chExtOLTripEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(247)(3)
            frmGenerator.udExtOLTripThresh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(248)(3) / Parameter_array_GC1X_R1(248, 5))
            'end of Generators

            'Mains
            frmMains.chMainsMonEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(249)(3)
            ' The mains screen starts with five general rows, 249 to 253: monitoring enable,
            ' system, rotation detection, rotation action and partial-healthy detection.
            frmMains.cbMainsSys11.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(250)(3)
            frmMains.cbMainsPhRevDetection.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(251)(3)
            frmMains.cbMainsPhaseRotAct.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(252)(3)
            frmMains.chMainsPartialHealthyDetect.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(253)(3)

            ' Each mains limit then uses three rows (enable, trip level and return level):
            ' undervoltage 254 to 256, overvoltage 257 to 259, underfrequency 260 to 262 and
            ' overfrequency 263 to 265.
            frmMains.chUVEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(254)(3)
            frmMains.udUVTrip.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(255)(3) / Parameter_array_GC1X_R1(255, 5))
            frmMains.udUVReturn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(256)(3) / Parameter_array_GC1X_R1(256, 5))
            frmMains.chOVEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(257)(3)
            frmMains.udOVTrip.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(258)(3) / Parameter_array_GC1X_R1(258, 5))
            frmMains.udOVReturn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(259)(3) / Parameter_array_GC1X_R1(259, 5))
            frmMains.chUFEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(260)(3)
            frmMains.udUFTrip.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(261)(3) / Parameter_array_GC1X_R1(261, 5))
            frmMains.udUFReturn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(262)(3) / Parameter_array_GC1X_R1(262, 5))
            frmMains.chOFEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(263)(3)
            frmMains.udOFTrip.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(264)(3) / Parameter_array_GC1X_R1(264, 5))
            frmMains.udOFReturn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(265)(3) / Parameter_array_GC1X_R1(265, 5))
            'end of Mains

            'Engine
            frmEngine.udStartAttempts.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(266)(3))
            ' Start attempts come from row 266 with no divisor. From here on, each engine
            ' threshold and delay uses its own row's divisor again.
            frmEngine.chDisOil.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(267)(3)
            frmEngine.udDisOilTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(268)(3) / Parameter_array_GC1X_R1(268, 5))
            frmEngine.chPresMonStartSwitch.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(269)(3)
            frmEngine.chPresMonStartSensor.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(270)(3)
            frmEngine.chDisOilSwitch.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(271)(3)
            frmEngine.udPresTranTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(272)(3) / Parameter_array_GC1X_R1(272, 5))
            frmEngine.udDisFreq.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(273)(3) / Parameter_array_GC1X_R1(273, 5))
            frmEngine.udDisSpeed.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(274)(3) / Parameter_array_GC1X_R1(274, 5))
            frmEngine.cbChrgAltVolten.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(275)(3)
            frmEngine.udChrgAltVoltThresh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(276)(3) / Parameter_array_GC1X_R1(276, 5))
            ' The speed source is a list position. The teeth count in row 278 is scaled like any
            ' other spinner value.
            frmEngine.cbEngineSpeed.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(277)(3)
            frmEngine.udTeeth.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(278)(3) / Parameter_array_GC1X_R1(278, 5))
            ' Under-speed has an enable, a threshold and a delay in rows 279 to 281. Over-speed
            ' has only a threshold and a delay in rows 282 and 283, with no enable row, and row
            ' 284 holds its second limit.
            frmEngine.chUSShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(279)(3)
            frmEngine.udUSShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(280)(3) / Parameter_array_GC1X_R1(280, 5))
            frmEngine.udUSShutDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(281)(3) / Parameter_array_GC1X_R1(281, 5))
            frmEngine.udOSShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(282)(3) / Parameter_array_GC1X_R1(282, 5))
            frmEngine.udOSShutDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(283)(3) / Parameter_array_GC1X_R1(283, 5))
            'Warning threshold
            frmEngine.udOvrSpdLmit2.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(284)(3) / Parameter_array_GC1X_R1(284, 5))
            ' Low battery (285 to 287), high battery (288 to 290) and charge alternator failure
            ' (291 to 293) each use action, threshold and delay in that order.
            frmEngine.cbLowBatAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(285)(3)
            frmEngine.udLowBatTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(286)(3) / Parameter_array_GC1X_R1(286, 5))
            frmEngine.udLowBatDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(287)(3) / Parameter_array_GC1X_R1(287, 5))
            frmEngine.cbHighBatAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(288)(3)
            frmEngine.udHighBatTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(289)(3) / Parameter_array_GC1X_R1(289, 5))
            frmEngine.udHighBatDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(290)(3) / Parameter_array_GC1X_R1(290, 5))
            frmEngine.cbCAAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(291)(3)
            frmEngine.udCAFailTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(292)(3) / Parameter_array_GC1X_R1(292, 5))
            frmEngine.udCADelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(293)(3) / Parameter_array_GC1X_R1(293, 5))
            ' Preheat time, enable and temperature fill rows 294 to 296, the last engine rows.
            frmEngine.udPHTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(294)(3) / Parameter_array_GC1X_R1(294, 5))
            frmEngine.chPHTempEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(295)(3)
            frmEngine.udPHTemp.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(296)(3) / Parameter_array_GC1X_R1(296, 5))
            'End of Engine

            'Start of Maintenance
            Dim dtmnan As New System.Globalization.DateTimeFormatInfo

            ' A new DateTimeFormatInfo is built instead of the current culture's, so the day-first
            ' order used below holds on any machine locale.
            dtmnan.ShortDatePattern = "dd/MM/yyyy"
            dtmnan.DateSeparator = "/"
            ' The service due date is stored as three scaled numbers for day, month and year in
            ' rows 299 to 301, then rebuilt as text. CStr of a whole Double has no decimals, so 5,
            ' 3 and 2025 give "5/3/2025".
            Dim mdValue As Double = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(299)(3) / Parameter_array_GC1X_R1(299, 5))
            ' Day, month and year are each divided by their own row's divisor before they are
            ' joined into text.
            Dim mmValue As Double = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(300)(3) / Parameter_array_GC1X_R1(300, 5))
            Dim yyValue As Double = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(301)(3) / Parameter_array_GC1X_R1(301, 5))
            Dim datestring As String = CStr(mdValue) & "/" & CStr(mmValue) & "/" & CStr(yyValue)
            ' Parsing uses the day-first pattern set above, so "5/3/2025" is read as 5 March. An
            ' impossible date, such as day 31 of month 2, throws FormatException and ends the
            ' load.
            frmMaintenance.dpMnanceSerDueDate.Value = (Convert.ToDateTime(datestring, dtmnan))
            ' Action and hours in rows 297 and 298 are read after the date in rows 299 to 301. A
            ' date that fails to parse therefore leaves both of them unchanged.
            frmMaintenance.cbMnanceAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(297)(3)
            frmMaintenance.udMnanceHrsValue.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(298)(3) / Parameter_array_GC1X_R1(298, 5))

            'Start of Governer
            frmGovernor.cbGovActApp.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(302)(3)
            ' Actuator application, speed and direction are rows 302 to 304, and all three are
            ' taken in row order.
            frmGovernor.udActSpeed1.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(303)(3) / Parameter_array_GC1X_R1(303, 5))
            frmGovernor.cbActDir1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(304)(3)
            ' Set-speed selection comes from row 311, ahead of rows 305 to 310, so the governor
            ' rows are not filled in row order.
            frmGovernor.cbSetSpeedSel1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(311)(3)
            ' Crank boost is read raw, without a scale divisor.
            frmGovernor.udCrankBoost1.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(305)(3))
            ' Rows 306 to 310 then follow in order: initial low-speed delay, initial low speed,
            ' PID trigger speed, ramp-up time and PID on-time.
            frmGovernor.udInitLowSpdDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(306)(3) / Parameter_array_GC1X_R1(306, 5))
            frmGovernor.udInitLowSpd.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(307)(3) / Parameter_array_GC1X_R1(307, 5))
            frmGovernor.udPidTrigSpd.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(308)(3) / Parameter_array_GC1X_R1(308, 5))
            frmGovernor.udRampUpTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(309)(3) / Parameter_array_GC1X_R1(309, 5))
            frmGovernor.udPIDOnTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(310)(3) / Parameter_array_GC1X_R1(310, 5))
            ' Row 312 comes next because row 311 was already taken for the set-speed selection.
            frmGovernor.udDroop1.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(312)(3) / Parameter_array_GC1X_R1(312, 5))
            ' The generator tuning set is rows 313 to 320 and the engine set is rows 321 to 328,
            ' in the same order: set speed, Kp, Ki, Kd, dither, trigger, load factor and unload
            ' factor.
            frmGovernor.udGenSetSpeed.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(313)(3) / Parameter_array_GC1X_R1(313, 5))
            frmGovernor.udGenPIDKp.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(314)(3) / Parameter_array_GC1X_R1(314, 5))
            frmGovernor.udGenPIDKi.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(315)(3) / Parameter_array_GC1X_R1(315, 5))
            frmGovernor.udGenPIDKd.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(316)(3) / Parameter_array_GC1X_R1(316, 5))
            frmGovernor.udGenDither.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(317)(3) / Parameter_array_GC1X_R1(317, 5))
            frmGovernor.udGenGSTrigger.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(318)(3) / Parameter_array_GC1X_R1(318, 5))
            frmGovernor.udGenLoadFact.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(319)(3) / Parameter_array_GC1X_R1(319, 5))
            frmGovernor.udGenUnloadFact.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(320)(3) / Parameter_array_GC1X_R1(320, 5))
            frmGovernor.udEngSetSpeed.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(321)(3) / Parameter_array_GC1X_R1(321, 5))
            frmGovernor.udEngPIDKp.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(322)(3) / Parameter_array_GC1X_R1(322, 5))
            frmGovernor.udEngPIDKi.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(323)(3) / Parameter_array_GC1X_R1(323, 5))
            frmGovernor.udEngPIDKd.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(324)(3) / Parameter_array_GC1X_R1(324, 5))
            frmGovernor.udEngDither.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(325)(3) / Parameter_array_GC1X_R1(325, 5))
            frmGovernor.udEngGSTrigger.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(326)(3) / Parameter_array_GC1X_R1(326, 5))
            frmGovernor.udEngLoadFact.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(327)(3) / Parameter_array_GC1X_R1(327, 5))
            frmGovernor.udEngUnloadFact.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(328)(3) / Parameter_array_GC1X_R1(328, 5))
            ' Run steps in row 329 is the last governor value. The user profile that follows
            ' starts at row 331.
            frmGovernor.udRunSteps.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(329)(3) / Parameter_array_GC1X_R1(329, 5))
            ''Start Of User profile
            For i As Integer = 0 To 9
                ' Every slot is reset to 20 spaces before a name is placed. Remove below needs
                ' that many characters to exist, and a longer name from an earlier load would
                ' otherwise leave characters behind.
                Aux_Inputs_Strings(i) = "                    "
            Next

            Dim Auxinp_str As String
            Dim paddval As Int32

            ' ToString turns the cell into text, and a DBNull cell gives an empty string instead
            ' of throwing. An empty name then removes and inserts nothing, so the slot stays all
            ' spaces.
            Auxinp_str = frmMain.FileSavingDataSet.Tables(0).Rows(331)(3).ToString
            ' The name is centred on column NumberOfAuxiliaryStings1X: its start is that column
            ' minus half its length. CInt rounds half to even, so a 5-character name gives 2 (2.5
            ' rounds down) and a 7-character name gives 4 (3.5 rounds up).
            paddval = CInt(Auxinp_str.Length / 2)
            paddval = NumberOfAuxiliaryStings1X - paddval
            ' Remove followed by Insert of the same length keeps the buffer at exactly 20
            ' characters. If paddval is negative, or paddval plus the name length passes 20,
            ' Remove throws and the whole load returns False. A name therefore has to fit around
            ' the centre column.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(paddval, Auxinp_str.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(paddval, Auxinp_str)


            ' Rows 332 to 340 repeat the same centring for slots 1 to 9. Each slot depends only on
            ' its own row, and a failure in one leaves the later slots as blank padding.
            Auxinp_str = frmMain.FileSavingDataSet.Tables(0).Rows(332)(3).ToString
            paddval = CInt(Auxinp_str.Length / 2)
            paddval = NumberOfAuxiliaryStings1X - paddval
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(paddval, Auxinp_str.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(paddval, Auxinp_str)

            Auxinp_str = frmMain.FileSavingDataSet.Tables(0).Rows(333)(3).ToString
            paddval = CInt(Auxinp_str.Length / 2)
            paddval = NumberOfAuxiliaryStings1X - paddval
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(paddval, Auxinp_str.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(paddval, Auxinp_str)

            Auxinp_str = frmMain.FileSavingDataSet.Tables(0).Rows(334)(3).ToString
            paddval = CInt(Auxinp_str.Length / 2)
            paddval = NumberOfAuxiliaryStings1X - paddval
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(paddval, Auxinp_str.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(paddval, Auxinp_str)

            Auxinp_str = frmMain.FileSavingDataSet.Tables(0).Rows(335)(3).ToString
            paddval = CInt(Auxinp_str.Length / 2)
            paddval = NumberOfAuxiliaryStings1X - paddval
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(paddval, Auxinp_str.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(paddval, Auxinp_str)

            Auxinp_str = frmMain.FileSavingDataSet.Tables(0).Rows(336)(3).ToString
            paddval = CInt(Auxinp_str.Length / 2)
            paddval = NumberOfAuxiliaryStings1X - paddval
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(paddval, Auxinp_str.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(paddval, Auxinp_str)

            Auxinp_str = frmMain.FileSavingDataSet.Tables(0).Rows(337)(3).ToString
            paddval = CInt(Auxinp_str.Length / 2)
            paddval = NumberOfAuxiliaryStings1X - paddval
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(paddval, Auxinp_str.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(paddval, Auxinp_str)

            Auxinp_str = frmMain.FileSavingDataSet.Tables(0).Rows(338)(3).ToString
            paddval = CInt(Auxinp_str.Length / 2)
            paddval = NumberOfAuxiliaryStings1X - paddval
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(paddval, Auxinp_str.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(paddval, Auxinp_str)

            Auxinp_str = frmMain.FileSavingDataSet.Tables(0).Rows(339)(3).ToString
            paddval = CInt(Auxinp_str.Length / 2)
            paddval = NumberOfAuxiliaryStings1X - paddval
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(paddval, Auxinp_str.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(paddval, Auxinp_str)

            Auxinp_str = frmMain.FileSavingDataSet.Tables(0).Rows(340)(3).ToString
            paddval = CInt(Auxinp_str.Length / 2)
            paddval = NumberOfAuxiliaryStings1X - paddval
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(paddval, Auxinp_str.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(paddval, Auxinp_str)

            ' TrimEnd strips only the trailing padding; the leading spaces that centred the name
            ' stay in the text box.
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings(0).ToString.TrimEnd
            ' A slot whose name was empty is still 20 spaces, and TrimEnd turns it into an empty
            ' text box.
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings(1).ToString.TrimEnd
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings(2).ToString.TrimEnd
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings(3).ToString.TrimEnd
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings(4).ToString.TrimEnd
            ' Slots 5 to 8, from rows 336 to 339, name the inputs on the calibration screen: input
            ' F, the engine temperature input, input H and the S4 input.
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings(5).ToString.TrimEnd
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings(6).ToString.TrimEnd
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings(7).ToString.TrimEnd
            InputSensorCalib.tbS4DigitalInputName.Text = Aux_Inputs_Strings(8).ToString.TrimEnd
            ' Slot 9, from row 340, goes to the profile ID rather than to an input name.
            frmModule.tbProfileId.Text = Aux_Inputs_Strings(9).ToString.TrimEnd
            'End Of User profile
            Return True
        Catch ex As Exception
            ' The exception is discarded; the caller gets no message or detail, only the False
            ' result.
            Return False
        End Try

    End Function

#End Region
End Module
