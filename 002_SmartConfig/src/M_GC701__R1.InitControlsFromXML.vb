' Copies one saved GC701 R1 parameter set from the first table of frmMain.FileSavingDataSet into
' the controls of the module, input, sensor, output, timer, generator, mains, engine, maintenance
' and governor forms. Parameter number N is always read from row N - 304, column 3. Most numeric
' values are divided by column 5 of Parameter_array_GC701_R1 at the same row offset before they
' are shown, while combo indexes and check states take the stored integer unchanged.
' Aux_Inputs_Strings is the only shared state written outside the forms: it is rebuilt as
' fixed-width, centred names that are then copied into the name text boxes. Some loads read back a
' selection made earlier in the same call, so statement order matters, and any exception ends the
' load with False while leaving already-filled controls changed.
Option Explicit On

Imports System.Math
Partial Module M_GC701__R1
    ''' <summary>
    ''' Returns True only when every read, conversion and control assignment succeeds. The caller
    ''' must already have filled table 0 of FileSavingDataSet with rows up to index 341 (parameter
    ''' 645), because that is the highest row read here. The return value is the caller's only
    ''' signal of failure.
    ''' </summary>
    Public Function InitControlsFromXML_GC701_R1() As Boolean
        ' One Try covers the whole body. A missing row, a value that will not convert, a
        ' NumericUpDown value outside Minimum/Maximum, or a SelectedIndex beyond the item count
        ' all throw and jump straight to the Catch. The remaining parameters are then skipped.
        Try

            '############ Module configuration (304-315) ################
            frmModule.cbPowerOnMode.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(304 - 304)(3)
            ' Check states come from the stored integer through the CheckState enum, so 0 gives
            ' Unchecked, 1 gives Checked and 2 gives Indeterminate. Any other number is outside
            ' the enum and the control rejects it.
            frmModule.chPowerOnLampTest.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(305 - 304)(3) 'Power on lamp test
            ' Same pattern as the line above: a stored 0 or 1 clears or sets the box, with no
            ' scaling applied.
            frmModule.chDeepSleepEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(306 - 304)(3) ' Deep sleep mode'
            frmModule.chHistogramEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(307 - 304)(3) ' Histogram'
            ' The enable flags for parameters 305 to 308 sit in consecutive rows 1 to 4 of the
            ' table.
            frmModule.chAutoClearWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(308 - 304)(3) ' Auto clear warning enable'
            ' The language is stored as a zero-based list position, so the order of the combo's
            ' items must match the stored numbering.
            frmModule.cbLanguage.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(309 - 304)(3) ' Language
            ' The raw value is divided by its scale and then rounded by Convert.ToUInt16, which
            ' rounds halves to even. For example, a stored 45 with divisor 10 gives 4.5, which
            ' becomes 4, and a stored 55 gives 5.5, which becomes 6. A zero divisor gives Infinity
            ' and a negative result gives a value that is out of range for UInt16; both throw
            ' OverflowException.
            frmModule.udContrast.Value = System.Convert.ToUInt16(System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(310 - 304)(3)) / Parameter_array_GC701_R1(310 - 304, 5))   ' Contrast
            ' The power-save flag is taken directly as a CheckState.
            frmModule.chPowerSaveMode.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(311 - 304)(3) ' Power Save mode
            ' The communication mode is a plain list index from row 8.
            frmModule.cbCommMode.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(312 - 304)(3)   ' Modbus mode
            ' The slave address is scaled and rounded like the contrast value, but it is written
            ' to Text rather than Value. The control therefore parses the number as text instead
            ' of taking it as a Decimal.
            frmModule.udMBSlave.Text = System.Convert.ToUInt16(System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(313 - 304)(3)) / Parameter_array_GC701_R1(313 - 304, 5))  'Modbus slave address
            ' The row here is picked by the constant NumberOfAuxiliaryStings1X, not by a 304-based
            ' parameter number. That same constant also sets the centring column for the auxiliary
            ' names further down, so changing it moves both.
            frmModule.cbMBBaudrate.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings1X)(3) 'Modbus baudrate
            ' Parity is stored as a zero-based index into cbParityBit's items.
            frmModule.cbParityBit.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(315 - 304)(3) 'Parity bit
            '############ Module Scheduler (316-321) ################
            frmModule.cbSchedEnable1.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(316 - 304)(3)       ' Scheduler Enable 1'
            ' This index must be set before the If below, because the branch reads the chosen
            ' item's text back from the combo.
            frmModule.cbShedOccur1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(317 - 304)(3)    ' Scheduler Occurence 1'
            ' The branch compares the item text with literal strings. For "Daily", row 318 is not
            ' read at all. If the item text matches none of the three words, neither day control
            ' is touched and it keeps whatever it showed before.
            If frmModule.cbShedOccur1.SelectedItem <> "Daily" Then
                If frmModule.cbShedOccur1.SelectedItem = "Weekly" Then
                    ' In weekly mode, row 318 holds a weekday list index and is used unscaled.
                    frmModule.cbSchedulerWeekDay1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(318 - 304)(3)
                ElseIf frmModule.cbShedOccur1.SelectedItem = "Monthly" Then
                    ' In monthly mode, the same row 318 is read as a day of the month and scaled
                    ' by its divisor. One stored value thus means different things depending on
                    ' the occurrence chosen above.
                    frmModule.udSchedulerMonthDay1.Value = System.Convert.ToUInt32(System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(318 - 304)(3)) / Parameter_array_GC701_R1(318 - 304, 5))
                End If
            End If
            ' The start time is packed as hours × 100 + minutes. For example, a stored 1430 means
            ' 14:30. The value is converted to UInt32, so a negative stored number throws.
            Dim SchedulerStartTimeHoursMinutes As UInt32 = System.Convert.ToUInt32(System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(319 - 304)(3)))
            ' Integer division splits off the hours: 1430 \ 100 = 14, and 1430 Mod 100 = 30 on the
            ' next line.
            Dim StartTimeHours As Integer = CType(SchedulerStartTimeHoursMinutes \ 100, Integer)
            Dim StartTimeMinutes As Integer = CType(SchedulerStartTimeHoursMinutes Mod 100, Integer)
            Dim format As New System.Globalization.DateTimeFormatInfo()
            format.TimeSeparator = ":"
            ' The picker value is built from midnight today plus the decoded time, so only its
            ' time part carries the parameter. A minutes part above 59 carries into the hour: a
            ' stored 1075 gives 10 h + 75 min, which is 11:15.
            frmModule.dtpSchedulerStartTime1.Value = Today.AddHours(StartTimeHours).AddMinutes(StartTimeMinutes)
            ' The duration uses the same hours × 100 + minutes packing. For example, a stored 230
            ' fills 2 hours and 30 minutes into the two up-down controls.
            Dim SchedulerDurationHoursMinutes As UInt32 = System.Convert.ToUInt32(System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(320 - 304)(3)))
            frmModule.udSchedDurationHrs1.Value = System.Convert.ToUInt16(SchedulerDurationHoursMinutes \ 100)
            frmModule.udSchedDurationMins1.Value = System.Convert.ToUInt16(SchedulerDurationHoursMinutes Mod 100)
            ' The load-enable flag closes the first scheduler's block of six rows (316 to 321).
            frmModule.chSchdLoadEn1.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(321 - 304)(3) 'Scheduler load enable 1
            '############ Module Scheduler (322-330) ################
            frmModule.cbSchedEnable2.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(322 - 304)(3)      ' Scheduler Enable 2'
            ' The second scheduler repeats the first scheduler's layout six rows later (322 to
            ' 327). The same rule applies: this index must be set before its occurrence text is
            ' tested below.
            frmModule.cbShedOccur2.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(323 - 304)(3)   ' Scheduler Occurence 2'
            ' As for scheduler 1, "Daily" skips row 324, and unmatched item text leaves both day
            ' controls unchanged.
            If frmModule.cbShedOccur2.SelectedItem <> "Daily" Then
                If frmModule.cbShedOccur2.SelectedItem = "Weekly" Then
                    ' In weekly mode, row 324 is an unscaled weekday index.
                    frmModule.cbSchedulerWeekDay2.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(324 - 304)(3)
                ElseIf frmModule.cbShedOccur2.SelectedItem = "Monthly" Then
                    ' In monthly mode, the same row 324 is read as a scaled day of the month.
                    frmModule.udSchedulerMonthDay2.Value = System.Convert.ToUInt32(System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(324 - 304)(3)) / Parameter_array_GC701_R1(324 - 304, 5))
                End If
            End If
            ' The start time uses the same hours × 100 + minutes decoding as scheduler 1, e.g. a
            ' stored 0805 gives 8 and 5, shown as 08:05 today.
            Dim SchedulerStartTime2HoursMinutes As UInt32 = System.Convert.ToUInt32(System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(325 - 304)(3)))
            Dim StartTime2Hours As Integer = CType(SchedulerStartTime2HoursMinutes \ 100, Integer)
            Dim StartTime2Minutes As Integer = CType(SchedulerStartTime2HoursMinutes Mod 100, Integer)
            ' The extra parentheses change nothing; the time is built exactly as for the first
            ' scheduler.
            frmModule.dtpSchedulerStartTime2.Value = (Today.AddHours(StartTime2Hours).AddMinutes(StartTime2Minutes))
            ' The duration splits like scheduler 1: a stored 145 gives 1 hour and 45 minutes.
            Dim SchedulerDurationHours2Minutes2 As UInt32 = System.Convert.ToUInt32(System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(326 - 304)(3)))
            frmModule.udSchedDurationHrs2.Value = System.Convert.ToUInt16(SchedulerDurationHours2Minutes2 \ 100)
            frmModule.udSchedDurationMins2.Value = System.Convert.ToUInt16(SchedulerDurationHours2Minutes2 Mod 100)
            ' The second scheduler's load enable is stored at row 23.
            frmModule.chSchdLoadEn2.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(327 - 304)(3) 'Scheduler load enable 2
            ' The cyclic DG mode flag is followed by its off and on times in the next two rows.
            frmModule.cbCyclicDGMode.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(328 - 304)(3) 'Cyclic DG Mode Enable
            ' The off time is scaled and then rounded half-to-even to UInt16. A result below zero
            ' or above 65535 throws OverflowException.
            frmModule.udCyclicDGModeOff.Value = System.Convert.ToUInt16(System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(329 - 304)(3)) / Parameter_array_GC701_R1(329 - 304, 5))
            ' The on time is scaled and converted exactly like the off time above it.
            frmModule.udCyclicDGModeOn.Value = System.Convert.ToUInt16(System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(330 - 304)(3)) / Parameter_array_GC701_R1(330 - 304, 5))
            '############ Digital Inputs (331-355) ################
            SmartConfig.DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(331 - 304)(3), Index.DigiInSources)  'Source DI A
            ' Each digital input uses five consecutive rows: source, polarity, action, activation
            ' and delay. The source is set by item text through GetStringFromInteger, while the
            ' next three fields are plain list indexes.
            SmartConfig.DigitalInputs.cbDIAPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(332 - 304)(3)
            ' The action is a zero-based index into cbDIAAction's list.
            SmartConfig.DigitalInputs.cbDIAAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(333 - 304)(3)
            ' The activation is a zero-based index into cbDIAActiv's list.
            SmartConfig.DigitalInputs.cbDIAActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(334 - 304)(3)
            ' The delay is divided by its scale, and the resulting Double is converted to the
            ' Decimal Value. A divisor of 0 gives Infinity and throws OverflowException; a result
            ' outside the control's range throws ArgumentOutOfRangeException.
            SmartConfig.DigitalInputs.udDIADelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(335 - 304)(3) / Parameter_array_GC701_R1(335 - 304, 5))

            ' DI B starts five rows after DI A (336 = 331 + 5). DI C, D and E follow at 341, 346
            ' and 351.
            SmartConfig.DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(336 - 304)(3), Index.DigiInSources) 'Source DI B
            SmartConfig.DigitalInputs.cbDIBPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(337 - 304)(3)
            SmartConfig.DigitalInputs.cbDIBAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(338 - 304)(3)
            SmartConfig.DigitalInputs.cbDIBActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(339 - 304)(3)
            ' The DI B delay is scaled like DI A's.
            SmartConfig.DigitalInputs.udDIBDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(340 - 304)(3) / Parameter_array_GC701_R1(340 - 304, 5))

            ' DI C uses rows 341 to 345 in the same order.
            SmartConfig.DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(341 - 304)(3), Index.DigiInSources) 'Source DI C
            SmartConfig.DigitalInputs.cbDICPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(342 - 304)(3)
            SmartConfig.DigitalInputs.cbDICAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(343 - 304)(3)
            SmartConfig.DigitalInputs.cbDICActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(344 - 304)(3)
            ' The DI C delay is scaled by the divisor at its own offset.
            SmartConfig.DigitalInputs.udDICDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(345 - 304)(3) / Parameter_array_GC701_R1(345 - 304, 5))

            ' DI D uses rows 346 to 350 in the same order.
            SmartConfig.DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(346 - 304)(3), Index.DigiInSources) 'Source DI D
            SmartConfig.DigitalInputs.cbDIDPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(347 - 304)(3)
            SmartConfig.DigitalInputs.cbDIDAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(348 - 304)(3)
            SmartConfig.DigitalInputs.cbDIDActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(349 - 304)(3)
            ' The DI D delay is scaled the same way.
            SmartConfig.DigitalInputs.udDIDDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(350 - 304)(3) / Parameter_array_GC701_R1(350 - 304, 5))

            ' DI E uses rows 351 to 355, the last block of the digital-input section.
            SmartConfig.DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(351 - 304)(3), Index.DigiInSources) 'Source DI E
            SmartConfig.DigitalInputs.cbDIEPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(352 - 304)(3)
            SmartConfig.DigitalInputs.cbDIEAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(353 - 304)(3)
            SmartConfig.DigitalInputs.cbDIEActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(354 - 304)(3)
            ' The DI E delay is scaled the same way.
            SmartConfig.DigitalInputs.udDIEDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(355 - 304)(3) / Parameter_array_GC701_R1(355 - 304, 5))
            '############ Analog Inputs (356-483) ################
            ' ----- LOP Sensor--------
            SmartConfig.InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(422 - 304)(3)
            ' When the LOP input is used as a digital input, its source, polarity, action,
            ' activation and delay follow the same layout as DI A to E.
            SmartConfig.InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(423 - 304)(3), Index.DigiInSources)
            SmartConfig.InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(424 - 304)(3)
            SmartConfig.InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(425 - 304)(3)
            SmartConfig.InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(426 - 304)(3)
            ' The LOP digital-input delay is scaled by the divisor at its own offset.
            SmartConfig.InputSensorCalib.udLOPResistiveDIDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(427 - 304)(3) / Parameter_array_GC701_R1(427 - 304, 5))
            ' ----- ENG TEMP Sensor--------
            SmartConfig.InputSensorCalib.cbAnalogHwtSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(356 - 304)(3)


            ' The engine temperature digital-input fields use the standard five-field layout.
            SmartConfig.InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(357 - 304)(3), Index.DigiInSources)
            SmartConfig.InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(358 - 304)(3)
            SmartConfig.InputSensorCalib.cbEngineTempDIAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(359 - 304)(3)
            SmartConfig.InputSensorCalib.cbEngineTempDIActivation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(360 - 304)(3)
            ' The engine temperature digital-input delay is scaled by its own divisor.
            SmartConfig.InputSensorCalib.udEngineTempDIDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(361 - 304)(3) / Parameter_array_GC701_R1(361 - 304, 5))
            ' ----- FLS Sensor--------
            SmartConfig.InputSensorCalib.cbAnalogFLSSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(387 - 304)(3)

            ' The FLS-as-digital-input source is chosen by item text, like the other input
            ' sources.
            SmartConfig.InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(388 - 304)(3), Index.DigiInSources)
            SmartConfig.InputSensorCalib.cbDIHPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(389 - 304)(3)
            SmartConfig.InputSensorCalib.cbDIHAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(390 - 304)(3)
            SmartConfig.InputSensorCalib.cbDIHActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(391 - 304)(3)
            ' The FLS digital-input delay is scaled by its own divisor.
            SmartConfig.InputSensorCalib.udDIHDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(392 - 304)(3) / Parameter_array_GC701_R1(392 - 304, 5))
            ' ----- S4 Sensor--------
            SmartConfig.InputSensorCalib.cbS4SensorSelection.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(453 - 304)(3)
            ' The S4 digital-input fields use the same five-field layout at rows 150 to 154.
            SmartConfig.InputSensorCalib.cbS4DigitalInputSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(454 - 304)(3), Index.DigiInSources)
            SmartConfig.InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(455 - 304)(3)
            SmartConfig.InputSensorCalib.cbS4DigitalInputAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(456 - 304)(3)
            SmartConfig.InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(457 - 304)(3)
            ' Unlike the other digital-input delays, this one is copied raw, with no divisor
            ' applied.
            SmartConfig.InputSensorCalib.udS4DigitalInputDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(458 - 304)(3))
            ' The S4 shutdown and warning settings each take two rows: an enable flag, then a
            ' threshold.
            SmartConfig.InputSensorCalib.chS4ShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(459 - 304)(3)
            ' This threshold is divided by the scale held at the offset of parameter 429 (the LOP
            ' shutdown threshold), not at the offset of its own parameter 460.
            SmartConfig.InputSensorCalib.udS4ShutdownThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(460 - 304)(3) / Parameter_array_GC701_R1(429 - 304, 5)
            SmartConfig.InputSensorCalib.chS4WarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(461 - 304)(3)
            ' Likewise, this warning threshold is divided by the scale stored for parameter 431,
            ' not for 462.
            SmartConfig.InputSensorCalib.udS4WarningThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(462 - 304)(3) / Parameter_array_GC701_R1(431 - 304, 5)
            ' The S4 circuit-fault action closes the S4 block at row 159.
            SmartConfig.InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(463 - 304)(3)

            ' The engine temperature protection rows 58 to 62 hold shutdown enable, shutdown
            ' threshold, warning enable, warning threshold and circuit-fault action.
            SmartConfig.InputSensorCalib.chEngineTempShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(362 - 304)(3)
            ' The shutdown threshold is scaled by the divisor at its own offset.
            SmartConfig.InputSensorCalib.udEngineTempShutdownThreshold.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(363 - 304)(3) / Parameter_array_GC701_R1(363 - 304, 5))
            SmartConfig.InputSensorCalib.chEngineTempWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(364 - 304)(3)
            ' The warning threshold is scaled the same way as the shutdown threshold.
            SmartConfig.InputSensorCalib.udEngineTempWarningThreshold.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(365 - 304)(3) / Parameter_array_GC701_R1(365 - 304, 5))
            SmartConfig.InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(366 - 304)(3)


            ' The fuel-level protection rows 89 to 97 run from the shutdown pair through the
            ' warning pair, capacity, theft alarm pair, action and reference.
            SmartConfig.InputSensorCalib.chFlsShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(393 - 304)(3)
            ' The fuel shutdown threshold is scaled by its own divisor.
            SmartConfig.InputSensorCalib.udFuelShutThresh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(394 - 304)(3) / Parameter_array_GC701_R1(394 - 304, 5))
            SmartConfig.InputSensorCalib.chFlsWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(395 - 304)(3)
            SmartConfig.InputSensorCalib.udFuelNotThresh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(396 - 304)(3) / Parameter_array_GC701_R1(396 - 304, 5))
            ' The tank capacity is scaled like the thresholds before it is shown.
            SmartConfig.InputSensorCalib.udFuelCap.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(397 - 304)(3) / Parameter_array_GC701_R1(397 - 304, 5))
            SmartConfig.InputSensorCalib.chFuelTheftAlarm.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(398 - 304)(3)
            ' The theft threshold is scaled like the other fuel values.
            SmartConfig.InputSensorCalib.udFuelTheftTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(399 - 304)(3) / Parameter_array_GC701_R1(399 - 304, 5))
            SmartConfig.InputSensorCalib.cbFuelAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(400 - 304)(3)
            ' The FLS reference is a list index at row 97, the last row before the LOP
            ' digital-input block.
            SmartConfig.InputSensorCalib.cbFlsReference.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(401 - 304)(3)
            ' The LOP protection rows 124 to 128 use the same five-field pattern as the engine
            ' temperature protection.
            SmartConfig.InputSensorCalib.chLOPShutDownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(428 - 304)(3)
            ' The LOP shutdown threshold is scaled by the divisor at its own offset.
            SmartConfig.InputSensorCalib.udLOPShutDownThreshold.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(429 - 304)(3) / Parameter_array_GC701_R1(429 - 304, 5))
            SmartConfig.InputSensorCalib.chLOPLevelWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(430 - 304)(3)
            SmartConfig.InputSensorCalib.udLOPWarningThreshold.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(431 - 304)(3) / Parameter_array_GC701_R1(431 - 304, 5))
            ' The LOP circuit-fault action is a list index at row 128.
            SmartConfig.InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(432 - 304)(3)
            ' ----- LOP, ET and FLS Sensor Tables --------
            Dim pointIndex As Int32   'graduation point
            ' Each curve stores ten (x, y) pairs, interleaved x then y. Point i uses rows base +
            ' 2i and base + 2i + 1. For LOP at i = 3, that is parameters 439 and 440. The last LOP
            ' point ends at 452, ET at 386 and FLS at 421.
            For pointIndex = 0 To 9
                ' The x values are shown unscaled, rounded half-to-even to UInt16. A negative
                ' stored value throws OverflowException.
                SmartConfig.InputSensorCalib.tbLOPx(pointIndex).Text = System.Convert.ToUInt16(System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(433 - 304 + 2 * pointIndex)(3)))  'LOP x  graduation point ()
                ' The y values are divided by their own scale and written to Text. The implicit
                ' Double-to-String conversion therefore uses the current culture's decimal
                ' separator.
                SmartConfig.InputSensorCalib.tbLOPy(pointIndex).Text = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(434 - 304 + 2 * pointIndex)(3)) / Parameter_array_GC701_R1(434 - 304 + 2 * pointIndex, 5)  'LOP y  graduation point  (%)
                ' The engine temperature curve starts at parameter 367, with x and y handled
                ' exactly like the LOP pairs.
                SmartConfig.InputSensorCalib.tbETx(pointIndex).Text = System.Convert.ToUInt16(System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(367 - 304 + 2 * pointIndex)(3))) ' ET x  graduation point
                SmartConfig.InputSensorCalib.tbETy(pointIndex).Text = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(368 - 304 + 2 * pointIndex)(3)) / Parameter_array_GC701_R1(368 - 304 + 2 * pointIndex, 5) 'ET y  graduation point
                ' The fuel-level curve starts at parameter 402.
                SmartConfig.InputSensorCalib.tbFLSx(pointIndex).Text = System.Convert.ToUInt16(System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(402 - 304 + 2 * pointIndex)(3)))    'FL x  graduation point
                SmartConfig.InputSensorCalib.tbFLSy(pointIndex).Text = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(403 - 304 + 2 * pointIndex)(3)) / Parameter_array_GC701_R1(403 - 304 + 2 * pointIndex, 5)    'FL y  graduation point
            Next
            Dim x As Int32
            ' This branch depends on the S4 item text set earlier in the method, so the branch
            ' must stay after that assignment.
            If SmartConfig.InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor (4-20 mA LOP)" Then
                For x = 0 To 9
                    ' In the 4-20 mA case, both coordinates of the pair at parameters 464 + 2x and
                    ' 465 + 2x are divided by their own scales. The last pair is 482 and 483.
                    SmartConfig.InputSensorCalib.tbS4x(x).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(464 - 304 + 2 * x)(3) / Parameter_array_GC701_R1(464 - 304 + 2 * x, 5)).ToString ' S4 x  graduation point
                    SmartConfig.InputSensorCalib.tbS4y(x).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(465 - 304 + 2 * x)(3) / Parameter_array_GC701_R1(465 - 304 + 2 * x, 5)).ToString ' S4 y  graduation point
                Next
            ElseIf SmartConfig.InputSensorCalib.cbS4SensorSelection.SelectedItem = "0-5V Sensor" Then
                For x = 0 To 9
                    ' For the 0-5V sensor, x is divided by NumberOfAuxiliaryStings1X rather than
                    ' by the Parameter_array_GC701_R1 scale, while y is scaled as usual.
                    SmartConfig.InputSensorCalib.tbS4x(x).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(464 - 304 + 2 * x)(3) / NumberOfAuxiliaryStings1X) ' S4 x  graduation point
                    SmartConfig.InputSensorCalib.tbS4y(x).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(465 - 304 + 2 * x)(3) / Parameter_array_GC701_R1(465 - 304 + 2 * x, 5)).ToString ' S4 y  graduation point
                Next
            Else
                ' For any other selection, rows 160 to 179 are not read. Every x box gets the
                ' fixed text "4" and every y box gets the value of NumberOfAuxiliaryStings1X.
                For x = 0 To 9
                    SmartConfig.InputSensorCalib.tbS4x(x).Text = (4) ' S4 x  graduation point
                    SmartConfig.InputSensorCalib.tbS4y(x).Text = (NumberOfAuxiliaryStings1X) ' S4 y  graduation point
                Next
            End If
            '############ Digital Outputs (484-495) ################
            SmartConfig.frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(484 - 304)(3), Index.DigiOutSources) ' Select DO A source
            ' The DO sources are selected by item text looked up in the output-source list, not by
            ' position.
            SmartConfig.frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(486 - 304)(3), Index.DigiOutSources) ' Select DO B source
            SmartConfig.frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(488 - 304)(3), Index.DigiOutSources) ' Select DO C source
            SmartConfig.frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(490 - 304)(3), Index.DigiOutSources) ' Select DO D source
            SmartConfig.frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(492 - 304)(3), Index.DigiOutSources) ' Select DO E source
            SmartConfig.frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(494 - 304)(3), Index.DigiOutSources) ' Select DO F source
            ' The polarities are read after all six sources. Each is a plain list index taken from
            ' the odd row of its pair.
            SmartConfig.frmOutputs.cbDOAPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(485 - 304)(3) ' DO A Polarity
            SmartConfig.frmOutputs.cbDOBPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(487 - 304)(3) ' DO B Polarity
            SmartConfig.frmOutputs.cbDOCPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(489 - 304)(3) ' DO C Polarity
            SmartConfig.frmOutputs.cbDODPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(491 - 304)(3) ' DO D Polarity
            SmartConfig.frmOutputs.cbDOEPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(493 - 304)(3) ' DO E Polarity
            SmartConfig.frmOutputs.cbDOFPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(495 - 304)(3) ' DO F Polarity

            '############ Timers (496-513) ################
            SmartConfig.frmTimers.udCrankTime.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(496 - 304)(3) / Parameter_array_GC701_R1(496 - 304, 5))
            SmartConfig.frmTimers.udCrankRest.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(497 - 304)(3) / Parameter_array_GC701_R1(497 - 304, 5))
            SmartConfig.frmTimers.udManStartDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(498 - 304)(3) / Parameter_array_GC701_R1(498 - 304, 5))
            SmartConfig.frmTimers.udAutoStartDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(499 - 304)(3) / Parameter_array_GC701_R1(499 - 304, 5))
            SmartConfig.frmTimers.udMonOn.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(500 - 304)(3) / Parameter_array_GC701_R1(500 - 304, 5))
            SmartConfig.frmTimers.udMainsTrans.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(501 - 304)(3) / Parameter_array_GC701_R1(501 - 304, 5))
            SmartConfig.frmTimers.udGenTrans.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(502 - 304)(3) / Parameter_array_GC701_R1(502 - 304, 5))
            ' The warm-up, return and cooling delays are scaled the same way.
            SmartConfig.frmTimers.udWarmUpDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(503 - 304)(3) / Parameter_array_GC701_R1(503 - 304, 5))
            SmartConfig.frmTimers.udReturnDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(504 - 304)(3) / Parameter_array_GC701_R1(504 - 304, 5))
            SmartConfig.frmTimers.udCoolTime.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(505 - 304)(3) / Parameter_array_GC701_R1(505 - 304, 5))
            ' The listing order does not follow row order here: udStopSol reads row 507 and
            ' udFailStop reads row 506. Keep each control paired with its row when editing.
            SmartConfig.frmTimers.udStopSol.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(507 - 304)(3) / Parameter_array_GC701_R1(507 - 304, 5))
            SmartConfig.frmTimers.udFailStop.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(506 - 304)(3) / Parameter_array_GC701_R1(506 - 304, 5))
            ' The transfer time is the last of the engine-cycle timers.
            SmartConfig.frmTimers.udTransTime.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(508 - 304)(3) / Parameter_array_GC701_R1(508 - 304, 5))
            ' The power-save, page-display, deep-sleep, audible-alarm and test-mode timers occupy
            ' rows 509 to 513.
            SmartConfig.frmTimers.udPowerSave.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(509 - 304)(3) / Parameter_array_GC701_R1(509 - 304, 5))
            SmartConfig.frmTimers.udPageDisplay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(510 - 304)(3) / Parameter_array_GC701_R1(510 - 304, 5))
            SmartConfig.frmTimers.udDeepSleep.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(511 - 304)(3) / Parameter_array_GC701_R1(511 - 304, 5))
            SmartConfig.frmTimers.udAudAlarm.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(512 - 304)(3) / Parameter_array_GC701_R1(512 - 304, 5))
            SmartConfig.frmTimers.udTestMode.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(513 - 304)(3) / Parameter_array_GC701_R1(513 - 304, 5))

            '---------------------------- GENERATOR (514-552)-------------------------------
            If frmMain.FileSavingDataSet.Tables(0).Rows(514 - 304)(3) = 1 Then 'Generator
                ' Only a stored value of exactly 1 selects Yes; 0 or any other number selects No.
                ' Both buttons are set explicitly, with 1 and 0 converting to True and False.
                SmartConfig.frmGenerator.rbAltFitYes.Checked = 1
                SmartConfig.frmGenerator.rbAltFitNo.Checked = 0
            Else
                SmartConfig.frmGenerator.rbAltFitYes.Checked = 0
                SmartConfig.frmGenerator.rbAltFitNo.Checked = 1
            End If
            ' The pole count is a list index, so the stored number is a position in cbPoles, not
            ' the number of poles itself.
            SmartConfig.frmGenerator.cbPoles.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(515 - 304)(3)  'Poles

            ' The AC system type is also a list index.
            SmartConfig.frmGenerator.cbACSys.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(516 - 304)(3)  'AC System
            ' The rated load voltage and frequency are each scaled by their own divisor.
            SmartConfig.frmGenerator.udLoadVolt.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(517 - 304)(3) / Parameter_array_GC701_R1(517 - 304, 5))
            'MOD-GC-901-106
            SmartConfig.frmGenerator.udLoadFreq.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(518 - 304)(3) / Parameter_array_GC701_R1(518 - 304, 5)) 'MOD-GC-901-366
            ' The phase-reversal detection flag precedes the action index at row 216.
            SmartConfig.frmGenerator.chAltPhRevDetection.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(519 - 304)(3) ' Alt Ph rev detect
            SmartConfig.frmGenerator.cbDGPhaseRotAct.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(520 - 304)(3) ' DG Phase rot act
            ' The auto load-transfer flag is a plain CheckState.
            SmartConfig.frmGenerator.cbLMAutoLoadTfr.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(521 - 304)(3)
            ' Under- and over-voltage, then under- and over-frequency, each have a shutdown pair
            ' and a warning pair. Every pair is an enable flag followed by a scaled threshold,
            ' over rows 218 to 233. For example, the OF warning uses 536 and 537.
            SmartConfig.frmGenerator.chUVShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(522 - 304)(3) ' GEN UV Shutdown enable
            SmartConfig.frmGenerator.udUVShutTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(523 - 304)(3) / Parameter_array_GC701_R1(523 - 304, 5)) ' GEN UV Shutdown threshold
            SmartConfig.frmGenerator.chUVWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(524 - 304)(3) ' GEN UV war enable
            SmartConfig.frmGenerator.udUVWarTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(525 - 304)(3) / Parameter_array_GC701_R1(525 - 304, 5)) ' GEN UV war threshold
            SmartConfig.frmGenerator.chOVShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(526 - 304)(3) ' GEN OV Shutdown enable
            SmartConfig.frmGenerator.udOVShutTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(527 - 304)(3) / Parameter_array_GC701_R1(527 - 304, 5)) ' GEN OV Shutdown threshold
            SmartConfig.frmGenerator.chOVWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(528 - 304)(3) ' GEN OV war enable
            SmartConfig.frmGenerator.udOVWarTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(529 - 304)(3) / Parameter_array_GC701_R1(529 - 304, 5)) ' GEN OV warning threshold
            ' The frequency protections repeat the voltage layout from parameter 530.
            SmartConfig.frmGenerator.chUFShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(530 - 304)(3) ' Gen UF shutdown enable
            SmartConfig.frmGenerator.udUFShutTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(531 - 304)(3) / Parameter_array_GC701_R1(531 - 304, 5)) ' Gen UF shutdown threshold
            SmartConfig.frmGenerator.chUFWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(532 - 304)(3)   'Gen UF warning enable
            SmartConfig.frmGenerator.udUFWarTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(533 - 304)(3) / Parameter_array_GC701_R1(533 - 304, 5)) 'Gen UF warning threshold
            SmartConfig.frmGenerator.chOFShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(534 - 304)(3)  ' Gen OF shutdown enable
            SmartConfig.frmGenerator.udOFShutTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(535 - 304)(3) / Parameter_array_GC701_R1(535 - 304, 5)) ' Gen OF shutdown threshold
            SmartConfig.frmGenerator.chOFWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(536 - 304)(3) 'Gen OF warning enable
            SmartConfig.frmGenerator.udOFWarTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(537 - 304)(3) / Parameter_array_GC701_R1(537 - 304, 5))  'Gen OF warning threshold

            ' The current settings run through CT primary, overcurrent action, threshold and
            ' delay, CT calibration factor, CT location and rated current, over rows 234 to 240.
            SmartConfig.frmGenerator.udCTPri.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(538 - 304)(3) / Parameter_array_GC701_R1(538 - 304, 5))     ' CT primary current
            SmartConfig.frmGenerator.cbOCAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(539 - 304)(3) ' OC Action
            ' The overcurrent threshold and delay are scaled by their own divisors.
            SmartConfig.frmGenerator.udOCTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(540 - 304)(3) / Parameter_array_GC701_R1(540 - 304, 5))    ' Overcurrent threshold
            SmartConfig.frmGenerator.udOCDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(541 - 304)(3) / Parameter_array_GC701_R1(541 - 304, 5))     'Overcurrent delay
            ' MOD-GC-1100-87
            SmartConfig.frmGenerator.udCTCalibFac.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(542 - 304)(3) / Parameter_array_GC701_R1(542 - 304, 5))
            ' The CT location is a list index; the values around it are scaled numbers.
            SmartConfig.frmGenerator.cbCTLocation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(543 - 304)(3)   '  CT Location
            SmartConfig.frmGenerator.udGenRate.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(544 - 304)(3) / Parameter_array_GC701_R1(544 - 304, 5)) 'Gen Rated Current

            ' Overload and load unbalance each use an action index followed by a scaled threshold
            ' and a scaled delay.
            SmartConfig.frmGenerator.cbOLAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(545 - 304)(3)    ' Overload action
            SmartConfig.frmGenerator.udLoadMonTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(546 - 304)(3) / Parameter_array_GC701_R1(546 - 304, 5))  'Overload threshold
            SmartConfig.frmGenerator.udOLDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(547 - 304)(3) / Parameter_array_GC701_R1(547 - 304, 5))     ' Overload delay
            ' The load-unbalance triplet sits at rows 244 to 246.
            SmartConfig.frmGenerator.cbLoadUnbalAction1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(548 - 304)(3)  ' Load Unbalance Action
            SmartConfig.frmGenerator.udLoadUnbalTh1.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(549 - 304)(3) / Parameter_array_GC701_R1(549 - 304, 5))
            SmartConfig.frmGenerator.udLoadUnbalDelay1.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(550 - 304)(3) / Parameter_array_GC701_R1(550 - 304, 5))
            ' The external overload trip is an enable flag followed by a scaled threshold.
            SmartConfig.frmGenerator.chExtOLTripEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(551 - 304)(3)  'Ext OL trip
            SmartConfig.frmGenerator.udExtOLTripThresh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(552 - 304)(3) / Parameter_array_GC701_R1(552 - 304, 5))   'Ext OL trip
            '---------------------------- Mains (553-569)-------------------------------
            SmartConfig.frmMains.chMainsMonEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(553 - 304)(3) 'Monitor mains
            SmartConfig.frmMains.cbMainsSys11.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(554 - 304)(3) 'Mains system
            SmartConfig.frmMains.cbMainsPhRevDetection.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(555 - 304)(3)
            SmartConfig.frmMains.cbMainsPhaseRotAct.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(556 - 304)(3)
            SmartConfig.frmMains.chMainsPartialHealthyDetect.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(557 - 304)(3) 'Mains partial healthy detection
            ' Each mains protection uses three rows: an enable flag, a scaled trip level and a
            ' scaled return level. For example, under-frequency uses 564, 565 and 566.
            SmartConfig.frmMains.chUVEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(558 - 304)(3) 'Mains UV en
            SmartConfig.frmMains.udUVTrip.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(559 - 304)(3) / Parameter_array_GC701_R1(559 - 304, 5))  'UV trip
            SmartConfig.frmMains.udUVReturn.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(560 - 304)(3) / Parameter_array_GC701_R1(560 - 304, 5))   'UV return
            ' Over-voltage repeats the three-row pattern from 561 to 563.
            SmartConfig.frmMains.chOVEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(561 - 304)(3)     'Mains OV enable
            SmartConfig.frmMains.udOVTrip.Value = frmMain.FileSavingDataSet.Tables(0).Rows(562 - 304)(3) / Parameter_array_GC701_R1(562 - 304, 5)     'OV trip
            SmartConfig.frmMains.udOVReturn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(563 - 304)(3) / Parameter_array_GC701_R1(563 - 304, 5)     'OV return
            ' Under-frequency uses 564 to 566.
            SmartConfig.frmMains.chUFEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(564 - 304)(3) 'mains UF enable
            SmartConfig.frmMains.udUFTrip.Value = frmMain.FileSavingDataSet.Tables(0).Rows(565 - 304)(3) / Parameter_array_GC701_R1(565 - 304, 5)     'UF trip
            SmartConfig.frmMains.udUFReturn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(566 - 304)(3) / Parameter_array_GC701_R1(566 - 304, 5)    'UF return
            ' Over-frequency uses 567 to 569.
            SmartConfig.frmMains.chOFEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(567 - 304)(3)  'mains OF enable
            SmartConfig.frmMains.udOFTrip.Value = frmMain.FileSavingDataSet.Tables(0).Rows(568 - 304)(3) / Parameter_array_GC701_R1(568 - 304, 5)    'OF trip
            SmartConfig.frmMains.udOFReturn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(569 - 304)(3) / Parameter_array_GC701_R1(569 - 304, 5)    'OF return
            '---------------------------- Engine (570-601)-------------------------------
            SmartConfig.frmEngine.udStartAttempts.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(570 - 304)(3))  'Start attempts
            ' The oil-pressure disconnect flag comes with a scaled threshold, followed by three
            ' more plain flags at rows 269 to 271.
            SmartConfig.frmEngine.chDisOil.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(571 - 304)(3)     'DisOil
            SmartConfig.frmEngine.udDisOilTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(572 - 304)(3) / Parameter_array_GC701_R1(572 - 304, 5))    'DisOilTH
            SmartConfig.frmEngine.chPresMonStartSwitch.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(573 - 304)(3)
            SmartConfig.frmEngine.chPresMonStartSensor.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(574 - 304)(3)
            SmartConfig.frmEngine.chDisOilSwitch.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(575 - 304)(3)
            ' The pressure transition time is scaled by its own divisor.
            SmartConfig.frmEngine.udPresTranTime.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(576 - 304)(3) / Parameter_array_GC701_R1(576 - 304, 5))   ' Pressure trans time
            ' The crank-disconnect frequency and speed are each scaled by their own divisors.
            SmartConfig.frmEngine.udDisFreq.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(577 - 304)(3) / Parameter_array_GC701_R1(577 - 304, 5))    'Disconnection frequency.

            SmartConfig.frmEngine.udDisSpeed.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(578 - 304)(3) / Parameter_array_GC701_R1(578 - 304, 5))    'Disconnection speed.
            ' The charge-alternator voltage check is an enable flag followed by a scaled
            ' threshold.
            SmartConfig.frmEngine.cbChrgAltVolten.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(579 - 304)(3) 'ChrgAltVolten field
            SmartConfig.frmEngine.udChrgAltVoltThresh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(580 - 304)(3) / Parameter_array_GC701_R1(580 - 304, 5)) 'ChrgAltVoltThresh
            ' The engine speed source is a list index. It is followed by the scaled ring-teeth
            ' count and the W-point frequency.
            SmartConfig.frmEngine.cbEngineSpeed.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(581 - 304)(3) 'EngSpeed Source
            SmartConfig.frmEngine.udTeeth.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(582 - 304)(3) / Parameter_array_GC701_R1(582 - 304, 5))  ' Number of ring teeth
            SmartConfig.frmEngine.udWpointFreq.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(583 - 304)(3) / Parameter_array_GC701_R1(583 - 304, 5))
            ' The under-speed shutdown is stored as an enable flag plus a scaled threshold and
            ' delay. The overspeed rows 587 to 589 contain only scaled values.
            SmartConfig.frmEngine.chUSShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(584 - 304)(3) 'US Shutdown
            SmartConfig.frmEngine.udUSShutTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(585 - 304)(3) / Parameter_array_GC701_R1(585 - 304, 5)) 'US ShutdownTH
            SmartConfig.frmEngine.udUSShutDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(586 - 304)(3) / Parameter_array_GC701_R1(586 - 304, 5)) 'US ShutDelay
            ' The overspeed threshold, delay and second limit are each scaled by their own
            ' divisors.
            SmartConfig.frmEngine.udOSShutTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(587 - 304)(3) / Parameter_array_GC701_R1(587 - 304, 5)) 'OS ShutTH
            SmartConfig.frmEngine.udOSShutDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(588 - 304)(3) / Parameter_array_GC701_R1(588 - 304, 5)) 'OS ShutDelay
            SmartConfig.frmEngine.udOvrSpdLmit2.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(589 - 304)(3) / Parameter_array_GC701_R1(589 - 304, 5)) 'Overspeed limit 2

            ' Low battery, high battery and the charge-alternator failure each use an action index
            ' followed by a scaled threshold and a scaled delay. These triplets start at 590, 593
            ' and 596.
            SmartConfig.frmEngine.cbLowBatAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(590 - 304)(3)  'Low bat action
            SmartConfig.frmEngine.udLowBatTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(591 - 304)(3) / Parameter_array_GC701_R1(591 - 304, 5))
            SmartConfig.frmEngine.udLowBatDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(592 - 304)(3) / Parameter_array_GC701_R1(592 - 304, 5))
            ' The high-battery triplet occupies rows 289 to 291.
            SmartConfig.frmEngine.cbHighBatAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(593 - 304)(3) 'High bat action
            SmartConfig.frmEngine.udHighBatTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(594 - 304)(3) / Parameter_array_GC701_R1(594 - 304, 5))
            SmartConfig.frmEngine.udHighBatDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(595 - 304)(3) / Parameter_array_GC701_R1(595 - 304, 5))
            ' The charge-alternator triplet occupies rows 292 to 294.
            SmartConfig.frmEngine.cbCAAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(596 - 304)(3)
            SmartConfig.frmEngine.udCAFailTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(597 - 304)(3) / Parameter_array_GC701_R1(597 - 304, 5)
            SmartConfig.frmEngine.udCADelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(598 - 304)(3) / Parameter_array_GC701_R1(598 - 304, 5)
            ' The preheat time, preheat temperature enable and preheat temperature occupy rows 295
            ' to 297 and close the engine section.
            SmartConfig.frmEngine.udPHTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(599 - 304)(3) / Parameter_array_GC701_R1(599 - 304, 5)
            SmartConfig.frmEngine.chPHTempEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(600 - 304)(3)
            SmartConfig.frmEngine.udPHTemp.Value = frmMain.FileSavingDataSet.Tables(0).Rows(601 - 304)(3) / Parameter_array_GC701_R1(601 - 304, 5)
            '############ Maintenance Module Initialization (602 - 606) ################
            Dim tmp_fmt2 As New System.Globalization.DateTimeFormatInfo()
            ' The maintenance date is parsed with a day-first pattern, so the string built below
            ' is read as day, then month, then year.
            tmp_fmt2.ShortDatePattern = "dd/MM/yyyy"
            tmp_fmt2.DateSeparator = "/"
            Dim Maintenance_due_Date As String
            ' The day, month and year come from rows 300 to 302 as scaled Doubles. If a scale
            ' leaves a fraction, such as 5.5, the date string will not parse.
            Dim Date_day As Double = frmMain.FileSavingDataSet.Tables(0).Rows(604 - 304)(3) / Parameter_array_GC701_R1(604 - 304, 5)
            Dim Date_month As Double = frmMain.FileSavingDataSet.Tables(0).Rows(605 - 304)(3) / Parameter_array_GC701_R1(605 - 304, 5)
            Dim Date_year As Double = frmMain.FileSavingDataSet.Tables(0).Rows(606 - 304)(3) / Parameter_array_GC701_R1(606 - 304, 5)
            ' The concatenation uses each Double's default text. For example, day 5 and month 3
            ' produce "5/3/" followed by the year, which the day-first format reads as the fifth
            ' of March.
            Maintenance_due_Date = Date_day & "/" & Date_month & "/" & Date_year
            ' An impossible date, such as day 31 with month 2, makes ToDateTime throw. Because the
            ' maintenance action and hours are assigned after this line, they are then left
            ' unloaded as well.
            SmartConfig.frmMaintenance.dpMnanceSerDueDate.Value = System.Convert.ToDateTime(Maintenance_due_Date, tmp_fmt2)
            ' The maintenance action is a list index from row 298. Row 299 gives the service-hours
            ' value, scaled on the next line.
            SmartConfig.frmMaintenance.cbMnanceAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(602 - 304)(3)
            SmartConfig.frmMaintenance.udMnanceHrsValue.Value = frmMain.FileSavingDataSet.Tables(0).Rows(603 - 304)(3) / Parameter_array_GC701_R1(603 - 304, 5)

            '############ Governor Configuration (607 - 634) ################
            SmartConfig.frmGovernor.cbGovActApp.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(607 - 304)(3) 'Actuator application
            SmartConfig.frmGovernor.udActSpeed1.Value = frmMain.FileSavingDataSet.Tables(0).Rows(608 - 304)(3) / Parameter_array_GC701_R1(608 - 304, 5) 'Actuator speed
            SmartConfig.frmGovernor.cbActDir1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(609 - 304)(3) 'Actuator Direction
            ' The set-speed selection is read from row 312 ahead of rows 306 to 311. As elsewhere,
            ' each control keeps its own row regardless of line order.
            SmartConfig.frmGovernor.cbSetSpeedSel1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(616 - 304)(3) 'Generator set speed selection 1
            ' The crank boost is copied as the raw stored number, with no divisor.
            SmartConfig.frmGovernor.udCrankBoost1.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(610 - 304)(3))  'Crank boost
            ' The low-speed tolerance delay and tolerance, PID trigger speed, ramp-up time and PID
            ' on time are each scaled by their own divisor.
            SmartConfig.frmGovernor.udInitLowSpdDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(611 - 304)(3) / Parameter_array_GC701_R1(611 - 304, 5))  'Initial low speed tolerance delay
            SmartConfig.frmGovernor.udInitLowSpd.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(612 - 304)(3) / Parameter_array_GC701_R1(612 - 304, 5))      'Initial low speed tolerance
            SmartConfig.frmGovernor.udPidTrigSpd.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(613 - 304)(3) / Parameter_array_GC701_R1(613 - 304, 5))       'PID trigger speed
            SmartConfig.frmGovernor.udRampUpTime.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(614 - 304)(3) / Parameter_array_GC701_R1(614 - 304, 5))      'Ramp up time
            SmartConfig.frmGovernor.udPIDOnTime.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(615 - 304)(3) / Parameter_array_GC701_R1(615 - 304, 5))       'PID on time
            ' The droop percentage is scaled by the divisor at row offset 313.
            SmartConfig.frmGovernor.udDroop1.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(617 - 304)(3) / Parameter_array_GC701_R1(617 - 304, 5))     ' gen set up droop (%)
            ' The generator control settings at 618 to 625 are set speed, PID gains, dither, speed
            ' band, and load and unload factors. The engine settings at 626 to 633 repeat the same
            ' order eight rows later.
            SmartConfig.frmGovernor.udGenSetSpeed.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(618 - 304)(3) / Parameter_array_GC701_R1(618 - 304, 5))   'Setpoint speed (rev/s)
            ' The three generator PID gains are each divided by their own scale, so a gain stored
            ' as 125 with divisor 100 shows as 1.25.
            SmartConfig.frmGovernor.udGenPIDKp.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(619 - 304)(3) / Parameter_array_GC701_R1(619 - 304, 5))       ' Gen Kp
            SmartConfig.frmGovernor.udGenPIDKi.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(620 - 304)(3) / Parameter_array_GC701_R1(620 - 304, 5))       ' Gen Ki
            SmartConfig.frmGovernor.udGenPIDKd.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(621 - 304)(3) / Parameter_array_GC701_R1(621 - 304, 5))       ' Gen Kd
            SmartConfig.frmGovernor.udGenDither.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(622 - 304)(3) / Parameter_array_GC701_R1(622 - 304, 5))      ' Gen dither
            SmartConfig.frmGovernor.udGenGSTrigger.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(623 - 304)(3) / Parameter_array_GC701_R1(623 - 304, 5))   ' Gen speed band
            SmartConfig.frmGovernor.udGenLoadFact.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(624 - 304)(3) / Parameter_array_GC701_R1(624 - 304, 5))    ' percentage of discrete step to be performed as first step for defined generator loading ramp
            SmartConfig.frmGovernor.udGenUnloadFact.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(625 - 304)(3) / Parameter_array_GC701_R1(625 - 304, 5))  ' percentage of discrete step to be performed as first step for defined generator unloading ramp
            ' The engine settings start here, eight rows after the generator's matching field.
            SmartConfig.frmGovernor.udEngSetSpeed.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(626 - 304)(3) / Parameter_array_GC701_R1(626 - 304, 5))   'Setpoint speed (rev/s)
            ' The engine PID gains mirror the generator gains, eight rows later.
            SmartConfig.frmGovernor.udEngPIDKp.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(627 - 304)(3) / Parameter_array_GC701_R1(627 - 304, 5))       ' Eng Kp
            SmartConfig.frmGovernor.udEngPIDKi.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(628 - 304)(3) / Parameter_array_GC701_R1(628 - 304, 5))       ' Eng Ki
            SmartConfig.frmGovernor.udEngPIDKd.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(629 - 304)(3) / Parameter_array_GC701_R1(629 - 304, 5))       ' Eng Kd
            SmartConfig.frmGovernor.udEngDither.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(630 - 304)(3) / Parameter_array_GC701_R1(630 - 304, 5))      ' Eng dither
            SmartConfig.frmGovernor.udEngGSTrigger.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(631 - 304)(3) / Parameter_array_GC701_R1(631 - 304, 5))   ' Eng speed band
            SmartConfig.frmGovernor.udEngLoadFact.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(632 - 304)(3) / Parameter_array_GC701_R1(632 - 304, 5))    'percentage of discrete steps to be performed as first step for defined engine speed ramp
            SmartConfig.frmGovernor.udEngUnloadFact.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(633 - 304)(3) / Parameter_array_GC701_R1(633 - 304, 5)) 'percentage of discrete step to be performed as first step for defined engine unloading ramp
            ' The ramp step count is scaled like the other governor numbers and ends the governor
            ' section at row 330.
            SmartConfig.frmGovernor.udRunSteps.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(634 - 304)(3) / Parameter_array_GC701_R1(634 - 304, 5)) '# of ramp steps


            '########Initialize auxiliary inputs names.##############
            Dim InAuxInstance As Int32
            ' All ten name buffers are reset to exactly 20 spaces on every call. The Remove/Insert
            ' pair below then always works in a fixed-width field, and names from an earlier load
            ' cannot remain.
            For InAuxInstance = 0 To 9
                Aux_Inputs_Strings(InAuxInstance) = "                    "   ' 20 spaces to initialize the table
            Next

            ' PrintString holds one stored name at a time. StringCenter becomes the column where
            ' that name starts inside its 20-character buffer.
            Dim PrintString As String
            Dim StringCenter As Int32
            '*****************Auxiliary Inputs A****************************
            PrintString = frmMain.FileSavingDataSet.Tables(0).Rows(636 - 304)(3).ToString
            ' The / operator yields a Double, and assigning it to Int32 rounds halves to even. A
            ' length of 5 gives 2, a length of 6 gives 3, and a length of 7 gives 4.
            StringCenter = (PrintString.Length) / 2
            ' Subtracting half the length centres the name on the column
            ' NumberOfAuxiliaryStings1X. For example, a 6-character name starts three columns
            ' before that column.
            StringCenter = NumberOfAuxiliaryStings1X - StringCenter
            ' Exactly as many spaces are removed as the name has characters, so the Insert that
            ' follows restores a total length of 20. A start below 0, or a name running past
            ' column 20, makes Remove throw. The load then ends with False, before any name text
            ' box is filled.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(StringCenter, PrintString.Length)
            ' Inserting at the same position places the name between the remaining left and right
            ' padding. An empty name removes and inserts nothing, leaving the buffer blank.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(StringCenter, PrintString)
            '*****************Auxiliary Inputs B****************************
            PrintString = frmMain.FileSavingDataSet.Tables(0).Rows(637 - 304)(3).ToString
            StringCenter = (PrintString.Length) / 2
            StringCenter = NumberOfAuxiliaryStings1X - StringCenter
            ' Each later block first removes exactly its own name's length from the blank buffer,
            ' just as for name A.
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(StringCenter, PrintString.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(StringCenter, PrintString)
            '*****************Auxiliary Inputs C****************************
            PrintString = frmMain.FileSavingDataSet.Tables(0).Rows(638 - 304)(3).ToString
            StringCenter = (PrintString.Length) / 2
            StringCenter = NumberOfAuxiliaryStings1X - StringCenter
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(StringCenter, PrintString.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(StringCenter, PrintString)
            '*****************Auxiliary Inputs D****************************
            PrintString = frmMain.FileSavingDataSet.Tables(0).Rows(639 - 304)(3).ToString
            StringCenter = (PrintString.Length) / 2
            StringCenter = NumberOfAuxiliaryStings1X - StringCenter
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(StringCenter, PrintString.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(StringCenter, PrintString)
            '*****************Auxiliary Inputs E****************************
            PrintString = frmMain.FileSavingDataSet.Tables(0).Rows(640 - 304)(3).ToString
            StringCenter = (PrintString.Length) / 2
            StringCenter = NumberOfAuxiliaryStings1X - StringCenter
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(StringCenter, PrintString.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(StringCenter, PrintString)
            '*****************Auxiliary Inputs F****************************
            PrintString = frmMain.FileSavingDataSet.Tables(0).Rows(641 - 304)(3).ToString
            StringCenter = (PrintString.Length) / 2
            StringCenter = NumberOfAuxiliaryStings1X - StringCenter
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(StringCenter, PrintString.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(StringCenter, PrintString)
            '*****************Auxiliary Inputs G****************************
            PrintString = frmMain.FileSavingDataSet.Tables(0).Rows(642 - 304)(3).ToString
            StringCenter = (PrintString.Length) / 2
            StringCenter = NumberOfAuxiliaryStings1X - StringCenter
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(StringCenter, PrintString.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(StringCenter, PrintString)
            '*****************Auxiliary Inputs H****************************
            PrintString = frmMain.FileSavingDataSet.Tables(0).Rows(643 - 304)(3).ToString
            StringCenter = (PrintString.Length) / 2
            StringCenter = NumberOfAuxiliaryStings1X - StringCenter
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(StringCenter, PrintString.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(StringCenter, PrintString)
            '*****************Auxiliary Inputs I****************************
            PrintString = frmMain.FileSavingDataSet.Tables(0).Rows(644 - 304)(3).ToString
            StringCenter = (PrintString.Length) / 2
            StringCenter = NumberOfAuxiliaryStings1X - StringCenter
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(StringCenter, PrintString.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(StringCenter, PrintString)
            '*****************Profile ID****************************
            PrintString = frmMain.FileSavingDataSet.Tables(0).Rows(645 - 304)(3).ToString
            StringCenter = (PrintString.Length) / 2
            StringCenter = NumberOfAuxiliaryStings1X - StringCenter
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(StringCenter, PrintString.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(StringCenter, PrintString)

            ' TrimEnd strips only the right padding. The left padding from centring stays, so each
            ' text box shows its name preceded by the leading spaces.
            SmartConfig.DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings(0).ToString.TrimEnd
            SmartConfig.DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings(1).ToString.TrimEnd
            SmartConfig.DigitalInputs.tbDICName.Text = Aux_Inputs_Strings(2).ToString.TrimEnd
            SmartConfig.DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings(3).ToString.TrimEnd
            SmartConfig.DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings(4).ToString.TrimEnd
            SmartConfig.InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings(5).ToString.TrimEnd
            SmartConfig.InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings(6).ToString.TrimEnd
            SmartConfig.InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings(7).ToString.TrimEnd
            SmartConfig.InputSensorCalib.tbS4DigitalInputName.Text = Aux_Inputs_Strings(8).ToString.TrimEnd
            ' Entry 9 fills the profile ID box on the module form, which completes the load before
            ' True is returned.
            SmartConfig.frmModule.tbProfileId.Text = Aux_Inputs_Strings(9).ToString.TrimEnd
            '#######################################################
            '#######################################################


            Return True
        Catch ex As Exception
            ' The exception is dropped and only False reaches the caller. Any controls assigned
            ' before the failing statement keep their new values, so the forms may hold a mix of
            ' new and earlier settings.
            Return False
        End Try
    End Function

End Module
