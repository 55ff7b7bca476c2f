' Copies a stored configuration onto the controls of the configuration forms. The values come from
' the module-level Parameter_array_GC2X_R1 table and the Aux_Inputs_Strings list, and the forms
' cover module, digital inputs, sensor calibration, outputs, timers, generator, mains, engine,
' maintenance and governor. Column 0 of each row holds the stored value. Where the code divides,
' column 5 of the same row holds the divisor that gives the displayed value. Rows sit at fixed
' positions, and combos whose text steers a later branch are set before that branch reads them.
' Option Strict Off lets the table's numbers go straight into SelectedIndex, CheckState, Value and
' Text by implicit conversion.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic
Imports System.Math
Imports System.Globalization

Partial Module M_GC2X__R1


    ''' <summary>
    ''' Returns True only when every assignment in the Try block completes. The first exception ends
    ''' the fill and returns False. Controls assigned before the failing line keep their new values,
    ''' so a False result can leave the forms partly updated.
    ''' </summary>
    Function InitialiseControlsFromFile_GC2X_R1() As Boolean


        ' Assignments that can throw here include a SelectedIndex beyond a combo's item count and
        ' a Value outside a NumericUpDown's Minimum–Maximum range. A zero divisor in column 5
        ' whose result cannot be stored in Value also throws, and so does a date string that
        ' cannot be parsed.
        Try
            With frmModule
                ' Index-based combos treat the stored number as the zero-based position of an
                ' item, so reordering a combo's Items changes which setting is shown. CheckState
                ' takes the number directly: 0 is unchecked, 1 checked and 2 indeterminate.
                .cbPowerOnMode.SelectedIndex = Parameter_array_GC2X_R1(0, 0)
                .chPowerOnLampTest.CheckState = Parameter_array_GC2X_R1(1, 0)
                .chDeepSleepEn.CheckState = Parameter_array_GC2X_R1(2, 0)
                .chHistogramEn.CheckState = Parameter_array_GC2X_R1(3, 0)
                .chAutoClearWarningEnable.CheckState = Parameter_array_GC2X_R1(4, 0)
                .cbLanguage.SelectedIndex = Parameter_array_GC2X_R1(5, 0)
                ' Contrast is written unscaled, unlike the values later in the method that are
                ' divided by their column-5 entry.
                .udContrast.Value = Parameter_array_GC2X_R1(6, 0)
                .chPowerSaveMode.CheckState = Parameter_array_GC2X_R1(7, 0)
                .cbCommMode.SelectedIndex = Parameter_array_GC2X_R1(8, 0)
                ' The slave address goes in through Text as the raw stored number converted to a
                ' string, with no divisor applied.
                .udMBSlave.Text = Parameter_array_GC2X_R1(9, 0).ToString
                .cbMBBaudrate.SelectedIndex = Parameter_array_GC2X_R1(10, 0)
                .cbParityBit.SelectedIndex = Parameter_array_GC2X_R1(11, 0)
                ' Scheduler 2 uses rows 25–30 in this order: enable, occurrence, day, start time,
                ' duration, load enable. Scheduler 1 reads its matching fields from rows 19, 20,
                ' 22, 23 and 24, plus the day row named on the Weekly branch.
                .cbSchedEnable1.CheckState = Parameter_array_GC2X_R1(19, 0) 'Scheduler1
                .cbShedOccur1.SelectedIndex = Parameter_array_GC2X_R1(20, 0) 'Scheduler1
                ' The occurrence index must be set on the line above before this test runs. The
                ' text of the selected item decides whether the stored day is a weekday position
                ' or a day of the month. Any item other than "Weekly" sends the value to the
                ' month-day spinner, and that spinner's range bounds the accepted day.
                If .cbShedOccur1.SelectedItem = "Weekly" Then
                    .cbSchedulerWeekDay1.SelectedIndex = Parameter_array_GC2X_R1(NumberOfAuxiliaryStings, 0) 'scheduler1
                Else
                    .udSchedulerMonthDay1.Value = Parameter_array_GC2X_R1(NumberOfAuxiliaryStings, 0)
                End If

                'scheduler start time is 4 bytes for that need to process
                Dim ShdHours1 As Integer = 0
                Dim ShdMins1 As Integer = 0
                Dim fmt1 As New DateTimeFormatInfo
                fmt1.TimeSeparator = ":"
                ' Start time is packed as hours*100 + minutes, so 1430 splits by integer division
                ' and Mod into 14 and 30. Adding these to Today, which is midnight of the current
                ' date, gives a picker whose date is today and whose time is 14:30. A minutes part
                ' of 60 or more is still added and rolls into the next hour.
                Dim shdtime1 As Integer = Parameter_array_GC2X_R1(22, 0)
                ShdHours1 = shdtime1 \ 100
                ShdMins1 = shdtime1 Mod 100
                .dtpSchedulerStartTime1.Value = Today.AddHours(ShdHours1).AddMinutes(ShdMins1)


                'scheduler duration hour
                Dim Shddur1 As Integer = 0
                ' Duration uses the same hours*100 + minutes packing: 230 shows 2 hours and 30
                ' minutes. Each part is checked separately against its own spinner's range.
                Shddur1 = Parameter_array_GC2X_R1(23, 0)
                .udSchedDurationHrs1.Value = Shddur1 \ 100
                .udSchedDurationMins1.Value = Shddur1 Mod 100

                .chSchdLoadEn1.CheckState = Parameter_array_GC2X_R1(24, 0) 'Scheduler1

                .cbSchedEnable2.CheckState = Parameter_array_GC2X_R1(25, 0) 'Scheduler2
                .cbShedOccur2.SelectedIndex = Parameter_array_GC2X_R1(26, 0) 'Scheduler2

                ' As with scheduler 1, the occurrence index set just above decides whether row 27
                ' feeds the weekday combo or the month-day spinner.
                If .cbShedOccur2.SelectedItem = "Weekly" Then
                    .cbSchedulerWeekDay2.SelectedIndex = Parameter_array_GC2X_R1(27, 0) 'scheduler2
                Else
                    .udSchedulerMonthDay2.Value = Parameter_array_GC2X_R1(27, 0)
                End If

                'scheduler start time is 4 bytes for that need to process
                Dim ShdHours2 As Integer = 0
                Dim ShdMins2 As Integer = 0
                Dim fmt2 As New DateTimeFormatInfo
                fmt2.TimeSeparator = ":"
                ' Unpacked the same way as scheduler 1: a stored 930 gives 9 hours and 30 minutes
                ' on today's date.
                Dim shdtime2 As Integer = Parameter_array_GC2X_R1(28, 0)
                ShdHours2 = shdtime2 \ 100
                ShdMins2 = shdtime2 Mod 100
                .dtpSchedulerStartTime2.Value = Today.AddHours(ShdHours2).AddMinutes(ShdMins2)

                'scheduler duration hour
                Shddur1 = Parameter_array_GC2X_R1(29, 0)
                .udSchedDurationHrs2.Value = Shddur1 \ 100
                .udSchedDurationMins2.Value = Shddur1 Mod 100

                .chSchdLoadEn2.CheckState = Parameter_array_GC2X_R1(30, 0) 'Scheduler2

                ' Rows 12–18 sit before the scheduler rows in the table even though they are
                ' assigned after them here.
                .chBtsEn.CheckState = Parameter_array_GC2X_R1(12, 0) 'BtsHihDghsIdleEn
                ' Scaled value: column 0 divided by column 5 of the same row. VB's / always yields
                ' a floating result, so 125 with divisor 10 shows 12.5, not 12. The spinner's
                ' DecimalPlaces then governs how many digits appear.
                .udBtsTh.Value = Parameter_array_GC2X_R1(13, 0) / Parameter_array_GC2X_R1(13, 5)
                ' The delay, duration and cyclic on/off times in rows 14–18 are written without a
                ' divisor.
                .udBtsDelay.Value = Parameter_array_GC2X_R1(14, 0)
                .udBtsDGDuratn.Value = Parameter_array_GC2X_R1(15, 0)
                .cbCyclicDGMode.CheckState = Parameter_array_GC2X_R1(16, 0)
                .udCyclicDGModeOff.Value = Parameter_array_GC2X_R1(17, 0)
                .udCyclicDGModeOn.Value = Parameter_array_GC2X_R1(18, 0)
            End With

            ' Nine digital inputs take five consecutive rows each, from 31 to 75: source,
            ' polarity, action, activation, delay. Input n (0-based) therefore starts at row 31 +
            ' 5n; the fourth input starts at 46. Combos here are selected by the item text that
            ' MyFunctions.GetStringFromInteger returns for the stored number and a list
            ' identifier, so they match on wording, not list position.
            With DigitalInputs
                .cbDIASource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC2X_R1(31, 0), 11) ' 11 = Source
                .cbDIAPolarity.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC2X_R1(32, 0), 166) '166 = Polarity
                .cbDIAAction.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC2X_R1(33, 0), 157) '157 = Action
                .cbDIAActiv.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC2X_R1(34, 0), 55) '55 = Activation
                ' Delays are written without division, so the stored number is the displayed
                ' value.
                .udDIADelay.Value = Parameter_array_GC2X_R1(35, 0)
                .cbDIBSource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC2X_R1(36, 0), 11)
                .cbDIBPolarity.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC2X_R1(37, 0), 166)
                .cbDIBAction.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC2X_R1(38, 0), 157)
                .cbDIBActiv.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC2X_R1(39, 0), 55)
                .udDIBDelay.Value = Parameter_array_GC2X_R1(40, 0)
                .cbDICSource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC2X_R1(41, 0), 11)
                .cbDICPolarity.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC2X_R1(42, 0), 166)
                .cbDICAction.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC2X_R1(43, 0), 157)
                .cbDICActiv.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC2X_R1(44, 0), 55)
                .udDICDelay.Value = Parameter_array_GC2X_R1(45, 0)
                .cbDIDSource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC2X_R1(46, 0), 11)
                .cbDIDPolarity.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC2X_R1(47, 0), 166)
                .cbDIDAction.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC2X_R1(48, 0), 157)
                .cbDIDActiv.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC2X_R1(49, 0), 55)
                .udDIDDelay.Value = Parameter_array_GC2X_R1(50, 0)
                .cbDIESource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC2X_R1(51, 0), 11)
                .cbDIEPolarity.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC2X_R1(52, 0), 166)
                .cbDIEAction.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC2X_R1(53, 0), 157)
                .cbDIEActiv.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC2X_R1(54, 0), 55)
                .udDIEDelay.Value = Parameter_array_GC2X_R1(55, 0)
                .cbDI2FSource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC2X_R1(56, 0), 11)
                .cbDI2FPolarity.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC2X_R1(57, 0), 166)
                .cbDI2FAction.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC2X_R1(58, 0), 157)
                .cbDI2FActiv.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC2X_R1(59, 0), 55)
                .udDI2FDelay.Value = Parameter_array_GC2X_R1(60, 0)
                .cbDI2GSource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC2X_R1(61, 0), 11)
                .cbDI2GPolarity.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC2X_R1(62, 0), 166)
                .cbDI2GAction.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC2X_R1(63, 0), 157)
                .cbDI2GActiv.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC2X_R1(64, 0), 55)
                .udDI2GDelay.Value = Parameter_array_GC2X_R1(65, 0)
                .cbDI2HSource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC2X_R1(66, 0), 11)
                .cbDI2HPolarity.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC2X_R1(67, 0), 166)
                .cbDI2HAction.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC2X_R1(68, 0), 157)
                .cbDI2HActiv.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC2X_R1(69, 0), 55)
                .udDI2HDelay.Value = Parameter_array_GC2X_R1(70, 0)
                .cbDI2ISource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC2X_R1(71, 0), 11)
                .cbDI2IPolarity.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC2X_R1(72, 0), 166)
                .cbDI2IAction.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC2X_R1(73, 0), 157)
                .cbDI2IActiv.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC2X_R1(74, 0), 55)
                .udDI2IDelay.Value = Parameter_array_GC2X_R1(75, 0)


            End With

            With InputSensorCalib

                ' Each sensor block follows one pattern. It has a source selector, a digital-input
                ' group (source, polarity, action, activation, delay), shutdown and warning
                ' enables with scaled thresholds, and a circuit-fault action. Only the
                ' digital-input source uses the text lookup; polarity, action and activation here
                ' take the stored number as a list position. The blocks start at rows 76, 107,
                ' 142, 173, 209, 241 and 273.
                .cbAnalogLOPResSource.SelectedIndex = Parameter_array_GC2X_R1(76, 0)
                .cbLOPResistiveDISource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC2X_R1(77, 0), 11)
                .cbLOPResistiveDIPolarity.SelectedIndex = Parameter_array_GC2X_R1(78, 0)
                .cbLOPResistiveDIAction.SelectedIndex = Parameter_array_GC2X_R1(79, 0)
                .cbLOPResistiveDIActivation.SelectedIndex = Parameter_array_GC2X_R1(80, 0)
                .udLOPResistiveDIDelay.Value = Parameter_array_GC2X_R1(81, 0)
                .chLOPShutDownEnable.CheckState = Parameter_array_GC2X_R1(82, 0)
                .udLOPShutDownThreshold.Value = Parameter_array_GC2X_R1(83, 0) / Parameter_array_GC2X_R1(83, 5)
                .chLOPLevelWarningEnable.CheckState = Parameter_array_GC2X_R1(84, 0)
                .udLOPWarningThreshold.Value = Parameter_array_GC2X_R1(85, 0) / Parameter_array_GC2X_R1(85, 5)
                .cbLOPResCircuitFaultAction.SelectedIndex = Parameter_array_GC2X_R1(86, 0)
                ' The fuel block starts at 107 because rows 87–106 hold the lube-oil curve, which
                ' the loop further down fills.
                .cbAnalogFLSSource.SelectedIndex = Parameter_array_GC2X_R1(107, 0)
                .cbDIHSource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC2X_R1(108, 0), 11)
                .cbDIHPolarity.SelectedIndex = Parameter_array_GC2X_R1(109, 0)
                .cbDIHAction.SelectedIndex = Parameter_array_GC2X_R1(110, 0)
                .cbDIHActiv.SelectedIndex = Parameter_array_GC2X_R1(111, 0)
                .udDIHDelay.Value = Parameter_array_GC2X_R1(112, 0)
                .chFlsShutdownEnable.CheckState = Parameter_array_GC2X_R1(113, 0)
                .udFuelShutThresh.Value = Parameter_array_GC2X_R1(114, 0) / Parameter_array_GC2X_R1(114, 5)
                .chFlsWarningEnable.CheckState = Parameter_array_GC2X_R1(115, 0)
                .udFuelNotThresh.Value = Parameter_array_GC2X_R1(116, 0) / Parameter_array_GC2X_R1(116, 5)
                ' Fuel capacity and theft threshold are scaled by their column-5 divisor just like
                ' the shutdown and warning thresholds.
                .udFuelCap.Value = Parameter_array_GC2X_R1(117, 0) / Parameter_array_GC2X_R1(117, 5)
                .chFuelTheftAlarm.CheckState = Parameter_array_GC2X_R1(118, 0)
                .udFuelTheftTh.Value = Parameter_array_GC2X_R1(119, 0) / Parameter_array_GC2X_R1(119, 5)
                .cbFuelAction.SelectedIndex = Parameter_array_GC2X_R1(120, 0)
                .cbFlsReference.SelectedIndex = Parameter_array_GC2X_R1(121, 0)

                ' Engine temperature block; its curve occupies rows 153–172 and is filled in the
                ' loop below.
                .cbAnalogHwtSource.SelectedIndex = Parameter_array_GC2X_R1(142, 0)
                .cbEngineTempDISource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC2X_R1(143, 0), 11)
                .cbEngineTempDIPolarity.SelectedIndex = Parameter_array_GC2X_R1(144, 0)
                .cbEngineTempDIAction.SelectedIndex = Parameter_array_GC2X_R1(145, 0)
                .cbEngineTempDIActivation.SelectedIndex = Parameter_array_GC2X_R1(146, 0)
                .udEngineTempDIDelay.Value = Parameter_array_GC2X_R1(147, 0)
                .chEngineTempShutdownEnable.CheckState = Parameter_array_GC2X_R1(148, 0)
                .udEngineTempShutdownThreshold.Value = Parameter_array_GC2X_R1(149, 0) / Parameter_array_GC2X_R1(149, 5)
                .chEngineTempWarningEnable.CheckState = Parameter_array_GC2X_R1(150, 0)
                .udEngineTempWarningThreshold.Value = Parameter_array_GC2X_R1(151, 0) / Parameter_array_GC2X_R1(151, 5)
                .cbEngineTempCktFaultAction.SelectedIndex = Parameter_array_GC2X_R1(152, 0)

                ' The S1 selection is set here and read later to decide how rows 184 and 189–208
                ' are shown, so it must stay ahead of that branch. Row 184 is not read here; the
                ' branch below sends it to one of two fault-action combos.
                .cbS1SensorSelection.SelectedIndex = Parameter_array_GC2X_R1(173, 0)
                .cbDIMSource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC2X_R1(174, 0), 11)
                .cbDIMPolarity.SelectedIndex = Parameter_array_GC2X_R1(175, 0)
                .cbDIMAction.SelectedIndex = Parameter_array_GC2X_R1(176, 0)
                .cbDIMActiv.SelectedIndex = Parameter_array_GC2X_R1(177, 0)
                .udDIMDelay.Value = Parameter_array_GC2X_R1(178, 0)
                .cbS1AuxThresholdType.SelectedIndex = Parameter_array_GC2X_R1(179, 0)
                .chS1AuxShutdownEnable.CheckState = Parameter_array_GC2X_R1(180, 0)
                .udS1AuxShutdownThreshold.Value = Parameter_array_GC2X_R1(181, 0) / Parameter_array_GC2X_R1(181, 5)
                .chS1AuxWarningEnable.CheckState = Parameter_array_GC2X_R1(182, 0)
                .udS1AuxWarningThreshold.Value = Parameter_array_GC2X_R1(183, 0) / Parameter_array_GC2X_R1(183, 5)
                ' Shelter thresholds, monitoring delay and run duration in rows 185–188 are shown
                ' unscaled.
                .udS1ShelterHighThreshold.Value = Parameter_array_GC2X_R1(185, 0)
                .udS1ShelterLowThreshold.Value = Parameter_array_GC2X_R1(186, 0)
                .udS1ShelterMonitoringDelay.Value = Parameter_array_GC2X_R1(187, 0)
                .udS1ShelterDGRunDuration.Value = Parameter_array_GC2X_R1(188, 0)

                ' S2 block covers rows 209–220; its curve in rows 221–240 is filled by the loop
                ' below.
                .cbS2SensorSelection.SelectedIndex = Parameter_array_GC2X_R1(209, 0)
                .cbDINSource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC2X_R1(210, 0), 11)
                .cbDINPolarity.SelectedIndex = Parameter_array_GC2X_R1(211, 0)
                .cbDINAction.SelectedIndex = Parameter_array_GC2X_R1(212, 0)
                .cbDINActiv.SelectedIndex = Parameter_array_GC2X_R1(213, 0)
                .udDINDelay.Value = Parameter_array_GC2X_R1(214, 0)
                .cbS2ThresholdType.SelectedIndex = Parameter_array_GC2X_R1(215, 0)
                .chS2ShutdownEnable.CheckState = Parameter_array_GC2X_R1(216, 0)
                .udS2ShutdownThreshold.Value = Parameter_array_GC2X_R1(217, 0) / Parameter_array_GC2X_R1(217, 5)
                .chS2WarningEnable.CheckState = Parameter_array_GC2X_R1(218, 0)
                .udS2WarningThreshold.Value = Parameter_array_GC2X_R1(219, 0) / Parameter_array_GC2X_R1(219, 5)
                .cbS2CircuitFaultAction.SelectedIndex = Parameter_array_GC2X_R1(220, 0)

                Dim S2ShutdownScale As Integer = 0
                S2ShutdownScale = Parameter_array_GC2X_R1(217, 5)

                ' The LOP current selection is set here and read later by the branch that fills
                ' the curve in rows 253–272, so this line must come first.
                .cbLOPCurrSelectn.SelectedIndex = Parameter_array_GC2X_R1(241, 0)
                .cbDIOSource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC2X_R1(242, 0), 11)
                .cbDIOPolarity.SelectedIndex = Parameter_array_GC2X_R1(243, 0)
                .cbDIOAction.SelectedIndex = Parameter_array_GC2X_R1(244, 0)
                .cbDIOActivation.SelectedIndex = Parameter_array_GC2X_R1(245, 0)
                .udDIODelay.Value = Parameter_array_GC2X_R1(246, 0)
                .cbS3ThresholdType.SelectedIndex = Parameter_array_GC2X_R1(247, 0)
                .chLOPCurShtEn.CheckState = Parameter_array_GC2X_R1(248, 0)
                .udLOPCurShtThresh.Value = Parameter_array_GC2X_R1(249, 0) / Parameter_array_GC2X_R1(249, 5)
                .chLOPCurWarnEn.CheckState = Parameter_array_GC2X_R1(250, 0)
                .udLOPCurWarnThresh.Value = Parameter_array_GC2X_R1(251, 0) / Parameter_array_GC2X_R1(251, 5)
                .cbS3CircuitFaultAction.SelectedIndex = Parameter_array_GC2X_R1(252, 0)

                ' S4 block covers rows 273–284; its curve in rows 285–304 depends on the selection
                ' made here.
                .cbS4SensorSelection.SelectedIndex = Parameter_array_GC2X_R1(273, 0)
                .cbS4DigitalInputSource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC2X_R1(274, 0), 11)
                .cbS4DigitalInputPolarity.SelectedIndex = Parameter_array_GC2X_R1(275, 0)
                .cbS4DigitalInputAction.SelectedIndex = Parameter_array_GC2X_R1(276, 0)
                .cbS4DigitalInputActivation.SelectedIndex = Parameter_array_GC2X_R1(277, 0)
                .udS4DigitalInputDelay.Value = Parameter_array_GC2X_R1(278, 0)
                .cbS4ThresholdType.SelectedIndex = Parameter_array_GC2X_R1(279, 0)
                .chS4ShutdownEnable.CheckState = Parameter_array_GC2X_R1(280, 0)
                .udS4ShutdownThreshold.Value = Parameter_array_GC2X_R1(281, 0) / Parameter_array_GC2X_R1(281, 5)
                .chS4WarningEnable.CheckState = Parameter_array_GC2X_R1(282, 0)
                .udS4WarningThreshold.Value = Parameter_array_GC2X_R1(283, 0) / Parameter_array_GC2X_R1(283, 5)
                .cbS4CircuitFaultAction.SelectedIndex = Parameter_array_GC2X_R1(284, 0)


                '****Curve based sensor******

                For ctr As Integer = 0 To 9
                    ' Curves are stored as ten interleaved x/y pairs: point ctr has x at base +
                    ' 2*ctr and y on the next row. For the lube-oil curve, point 0 uses rows 87/88
                    ' and point 9 uses rows 105/106. x is shown raw, and y is divided by its own
                    ' row's column-5 divisor.
                    .tbLOPx(ctr).Text = Parameter_array_GC2X_R1((87 + (2 * ctr)), 0).ToString
                    .tbLOPy(ctr).Text = (Parameter_array_GC2X_R1((88 + (2 * ctr)), 0) / Parameter_array_GC2X_R1((88 + (2 * ctr)), 5)).ToString
                    .tbETx(ctr).Text = Parameter_array_GC2X_R1((153 + (2 * ctr)), 0).ToString
                    ' Engine temperature y values use a fixed offset of 273 instead of a divisor.
                    ' A stored 373 displays as 100, and any stored value below 273 displays as
                    ' negative.
                    .tbETy(ctr).Text = (Parameter_array_GC2X_R1((154 + (2 * ctr)), 0) - 273).ToString
                    .tbFLSx(ctr).Text = Parameter_array_GC2X_R1((122 + (2 * ctr)), 0).ToString
                    .tbFLSy(ctr).Text = (Parameter_array_GC2X_R1((123 + (2 * ctr)), 0) / Parameter_array_GC2X_R1((123 + (2 * ctr)), 5)).ToString
                    .tbS2x(ctr).Text = Parameter_array_GC2X_R1((221 + (2 * ctr)), 0).ToString
                    .tbS2y(ctr).Text = (Parameter_array_GC2X_R1((222 + (2 * ctr)), 0) / Parameter_array_GC2X_R1((222 + (2 * ctr)), 5)).ToString


                Next ctr

                ' The text of the S1 selection chosen earlier picks the layout. "S1 Sensor" sends
                ' row 184 to the auxiliary fault-action combo and shows y divided by a fixed 10,
                ' so a stored 255 shows 25.5.
                If .cbS1SensorSelection.SelectedItem = "S1 Sensor" Then

                    .cbS1AuxCircuitFaultAction.SelectedIndex = Parameter_array_GC2X_R1(184, 0)

                    For ctr As Integer = 0 To 9
                        .tbS1x(ctr).Text = Parameter_array_GC2X_R1((189 + (2 * ctr)), 0).ToString
                        ' Text receives a number here. With Option Strict Off it is converted to a
                        ' string using the current culture, so the decimal separator follows the
                        ' machine's regional settings, as .ToString does elsewhere.
                        .tbS1y(ctr).Text = Parameter_array_GC2X_R1((190 + (2 * ctr)), 0) / 10

                    Next ctr

                ' "Shelter Temperature Sensor" sends row 184 to the shelter fault-action combo and
                ' shows y offset by 273, as the engine temperature curve does.
                ElseIf .cbS1SensorSelection.SelectedItem = "Shelter Temperature Sensor" Then

                    .pS1ShelterCktFaultAction.SelectedIndex = Parameter_array_GC2X_R1(184, 0)

                    For ctr As Integer = 0 To 9
                        .tbS1x(ctr).Text = Parameter_array_GC2X_R1((189 + (2 * ctr)), 0).ToString
                        .tbS1y(ctr).Text = Parameter_array_GC2X_R1((190 + (2 * ctr)), 0) - 273

                    Next ctr

                Else

                    ' Any other selection still loads row 184 into the auxiliary combo but does
                    ' not read rows 189–208; every curve point is shown as 0.
                    .cbS1AuxCircuitFaultAction.SelectedIndex = Parameter_array_GC2X_R1(184, 0)

                    For ctr As Integer = 0 To 9
                        .tbS1x(ctr).Text = 0
                        .tbS1y(ctr).Text = 0

                    Next ctr

                End If


                ' "S3 Sensor" and "Lube Oil Pressure" share one layout: raw x and scaled y from
                ' rows 253–272.
                If (.cbLOPCurrSelectn.SelectedItem = "S3 Sensor" Or .cbLOPCurrSelectn.SelectedItem = "Lube Oil Pressure") Then
                    For ctr As Integer = 0 To 9
                        .tbLOPCurrx(ctr).Text = Parameter_array_GC2X_R1((253 + (2 * ctr)), 0).ToString
                        .tbLOPCurry(ctr).Text = (Parameter_array_GC2X_R1((254 + (2 * ctr)), 0) / Parameter_array_GC2X_R1((254 + (2 * ctr)), 5)).ToString

                    Next ctr

                ' "0-5V Sensor" divides x by a fixed 10, so a stored 45 shows 4.5; y keeps its
                ' row's column-5 divisor.
                ElseIf .cbLOPCurrSelectn.SelectedItem = "0-5V Sensor" Then

                    For ctr As Integer = 0 To 9
                        .tbLOPCurrx(ctr).Text = Parameter_array_GC2X_R1((253 + (2 * ctr)), 0) / 10
                        .tbLOPCurry(ctr).Text = (Parameter_array_GC2X_R1((254 + (2 * ctr)), 0) / Parameter_array_GC2X_R1((254 + (2 * ctr)), 5)).ToString

                    Next ctr

                Else

                    ' For any other selection the stored curve is not read, and every point shows
                    ' x as 4 and y as 40 whatever the table holds.
                    For ctr As Integer = 0 To 9
                        .tbLOPCurrx(ctr).Text = 4
                        .tbLOPCurry(ctr).Text = 40

                    Next ctr

                End If


                ' The S4 curve in rows 285–304 follows the same three-way rule as the LOP current
                ' curve. "S4 Sensor" shows raw x, "0-5V Sensor" shows x divided by 10, and any
                ' other selection shows fixed 4 and 40.
                If (.cbS4SensorSelection.SelectedItem = "S4 Sensor") Then
                    For ctr As Integer = 0 To 9
                        .tbS4x(ctr).Text = Parameter_array_GC2X_R1((285 + (2 * ctr)), 0).ToString
                        .tbS4y(ctr).Text = (Parameter_array_GC2X_R1((286 + (2 * ctr)), 0) / Parameter_array_GC2X_R1((286 + (2 * ctr)), 5)).ToString

                    Next ctr

                ElseIf .cbS4SensorSelection.SelectedItem = "0-5V Sensor" Then

                    For ctr As Integer = 0 To 9
                        .tbS4x(ctr).Text = Parameter_array_GC2X_R1((285 + (2 * ctr)), 0) / 10
                        .tbS4y(ctr).Text = (Parameter_array_GC2X_R1((286 + (2 * ctr)), 0) / Parameter_array_GC2X_R1((286 + (2 * ctr)), 5)).ToString

                    Next ctr


                Else

                    For ctr As Integer = 0 To 9
                        .tbS4x(ctr).Text = 4
                        .tbS4y(ctr).Text = 40

                    Next ctr

                End If


            End With


            'Outputs 
            With frmOutputs

                ' Nine outputs take two rows each, from 305 to 322: source on the odd row and
                ' polarity on the even row after it. Output n (0-based) reads its source from 305
                ' + 2n and its polarity from 306 + 2n. Sources are matched by text through the
                ' lookup with list identifier 100; polarities are list positions.
                .cbDOASource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC2X_R1(305, 0), 100)
                .cbDOBSource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC2X_R1(307, 0), 100)
                .cbDOCSource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC2X_R1(309, 0), 100)
                .cbDODSource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC2X_R1(311, 0), 100)
                .cbDOESource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC2X_R1(313, 0), 100)
                .cbDOFSource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC2X_R1(315, 0), 100)
                .cbDOGSource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC2X_R1(317, 0), 100)
                .cbDOPfcASource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC2X_R1(319, 0), 100)
                .cbDOPfcBSource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC2X_R1(321, 0), 100)

                .cbDOAPol.SelectedIndex = Parameter_array_GC2X_R1(306, 0)
                .cbDOBPol.SelectedIndex = Parameter_array_GC2X_R1(308, 0)
                .cbDOCPol.SelectedIndex = Parameter_array_GC2X_R1(310, 0)
                .cbDODPol.SelectedIndex = Parameter_array_GC2X_R1(312, 0)
                .cbDOEPol.SelectedIndex = Parameter_array_GC2X_R1(314, 0)
                .cbDOFPol.SelectedIndex = Parameter_array_GC2X_R1(316, 0)
                .cbDOGPol.SelectedIndex = Parameter_array_GC2X_R1(318, 0)
                .cbDOPfcAPol.SelectedIndex = Parameter_array_GC2X_R1(320, 0)
                .cbDOPfcBPol.SelectedIndex = Parameter_array_GC2X_R1(322, 0)

            End With

            ' Every timer in rows 323–341 is divided by its own column-5 divisor; a stored 50 with
            ' divisor 10 shows 5.
            With frmTimers
                .udCrankTime.Value = Parameter_array_GC2X_R1(323, 0) / Parameter_array_GC2X_R1(323, 5)
                .udCrankRest.Value = Parameter_array_GC2X_R1(324, 0) / Parameter_array_GC2X_R1(324, 5)
                .udManStartDelay.Value = Parameter_array_GC2X_R1(325, 0) / Parameter_array_GC2X_R1(325, 5)
                .udAutoStartDelay.Value = Parameter_array_GC2X_R1(326, 0) / Parameter_array_GC2X_R1(326, 5)
                .udMonOn.Value = Parameter_array_GC2X_R1(327, 0) / Parameter_array_GC2X_R1(327, 5)
                .udMainsTrans.Value = Parameter_array_GC2X_R1(328, 0) / Parameter_array_GC2X_R1(328, 5)
                .udGenTrans.Value = Parameter_array_GC2X_R1(329, 0) / Parameter_array_GC2X_R1(329, 5)
                .udWarmUpDelay.Value = Parameter_array_GC2X_R1(330, 0) / Parameter_array_GC2X_R1(330, 5)
                .udReturnDelay.Value = Parameter_array_GC2X_R1(331, 0) / Parameter_array_GC2X_R1(331, 5)
                .udCoolTime.Value = Parameter_array_GC2X_R1(332, 0) / Parameter_array_GC2X_R1(332, 5)
                ' Stop-solenoid time reads row 334 and fail-to-stop reads row 333, so these two
                ' lines run opposite to their row order.
                .udStopSol.Value = Parameter_array_GC2X_R1(334, 0) / Parameter_array_GC2X_R1(334, 5)
                .udFailStop.Value = Parameter_array_GC2X_R1(333, 0) / Parameter_array_GC2X_R1(333, 5)

                .udTransTime.Value = Parameter_array_GC2X_R1(335, 0) / Parameter_array_GC2X_R1(335, 5)
                ' The six module timers occupy consecutive rows 336–341.
                .ud1ModuleTimers.Value = Parameter_array_GC2X_R1(336, 0) / Parameter_array_GC2X_R1(336, 5)
                .ud2ModuleTimers.Value = Parameter_array_GC2X_R1(337, 0) / Parameter_array_GC2X_R1(337, 5)
                .ud3ModuleTimers.Value = Parameter_array_GC2X_R1(338, 0) / Parameter_array_GC2X_R1(338, 5)
                .ud4ModuleTimers.Value = Parameter_array_GC2X_R1(339, 0) / Parameter_array_GC2X_R1(339, 5)
                .ud5ModuleTimers.Value = Parameter_array_GC2X_R1(340, 0) / Parameter_array_GC2X_R1(340, 5)
                .ud6ModuleTimers.Value = Parameter_array_GC2X_R1(341, 0) / Parameter_array_GC2X_R1(341, 5)

            End With

            With frmGenerator
                ' Any non-zero stored value makes Convert.ToBoolean return True. The two radio
                ' buttons are set to opposite states, so exactly one ends up checked.
                .rbAltFitYes.Checked = Convert.ToBoolean(Parameter_array_GC2X_R1(342, 0))
                .rbAltFitNo.Checked = Not (Convert.ToBoolean(Parameter_array_GC2X_R1(342, 0)))
                .cbPoles.SelectedIndex = Parameter_array_GC2X_R1(343, 0)
                .cbACSys.SelectedIndex = Parameter_array_GC2X_R1(344, 0)
                .udLoadVolt.Value = Parameter_array_GC2X_R1(345, 0) / Parameter_array_GC2X_R1(345, 5)
                .udLoadFreq.Value = Parameter_array_GC2X_R1(346, 0) / Parameter_array_GC2X_R1(346, 5)
                .chAltPhRevDetection.CheckState = Parameter_array_GC2X_R1(347, 0)
                .cbDGPhaseRotAct.SelectedIndex = Parameter_array_GC2X_R1(348, 0)
                .cbLMAutoLoadTfr.CheckState = Parameter_array_GC2X_R1(349, 0)

                ' Voltage and frequency protections are stored as enable/threshold pairs in the
                ' order under-shutdown, under-warning, over-shutdown, over-warning (voltage
                ' 350–357, frequency 358–365). Because the code sets both shutdowns before the
                ' warnings, the rows are not read in sequence.
                .chUVShut.CheckState = Parameter_array_GC2X_R1(350, 0)
                .udUVShutTh.Value = Parameter_array_GC2X_R1(351, 0) / Parameter_array_GC2X_R1(351, 5)
                .chOVShut.CheckState = Parameter_array_GC2X_R1(354, 0)
                .udOVShutTh.Value = Parameter_array_GC2X_R1(355, 0) / Parameter_array_GC2X_R1(355, 5)
                .chUVWar.CheckState = Parameter_array_GC2X_R1(352, 0)
                .udUVWarTh.Value = Parameter_array_GC2X_R1(353, 0) / Parameter_array_GC2X_R1(353, 5)
                .chOVWar.CheckState = Parameter_array_GC2X_R1(356, 0)
                .udOVWarTh.Value = Parameter_array_GC2X_R1(357, 0) / Parameter_array_GC2X_R1(357, 5)

                .chUFShut.CheckState = Parameter_array_GC2X_R1(358, 0)
                .udUFShutTh.Value = Parameter_array_GC2X_R1(359, 0) / Parameter_array_GC2X_R1(359, 5)
                .chOFShut.CheckState = Parameter_array_GC2X_R1(362, 0)
                .udOFShutTh.Value = Parameter_array_GC2X_R1(363, 0) / Parameter_array_GC2X_R1(363, 5)
                .chUFWar.CheckState = Parameter_array_GC2X_R1(360, 0)
                .udUFWarTh.Value = Parameter_array_GC2X_R1(361, 0) / Parameter_array_GC2X_R1(361, 5)
                .chOFWar.CheckState = Parameter_array_GC2X_R1(364, 0)
                .udOFWarTh.Value = Parameter_array_GC2X_R1(365, 0) / Parameter_array_GC2X_R1(365, 5)

                ' Current, earth-fault and load settings in rows 366–383 use list positions for
                ' action and location combos and column-5 scaling for thresholds, ratios and
                ' delays.
                .udCTPri.Value = Parameter_array_GC2X_R1(366, 0) / Parameter_array_GC2X_R1(366, 5)
                .cbOCAction.SelectedIndex = Parameter_array_GC2X_R1(367, 0)
                .udOCTh.Value = Parameter_array_GC2X_R1(368, 0) / Parameter_array_GC2X_R1(368, 5)
                .udOCDelay.Value = Parameter_array_GC2X_R1(369, 0) / Parameter_array_GC2X_R1(369, 5)
                .cbCTLocation.SelectedIndex = Parameter_array_GC2X_R1(370, 0)
                .udEarthRatio.Value = Parameter_array_GC2X_R1(371, 0) / Parameter_array_GC2X_R1(371, 5)
                .cbECMCurrActn.SelectedIndex = Parameter_array_GC2X_R1(372, 0)
                .udECMCurrThresh.Value = Parameter_array_GC2X_R1(373, 0) / Parameter_array_GC2X_R1(373, 5)
                .udECMCurrDelay.Value = Parameter_array_GC2X_R1(374, 0) / Parameter_array_GC2X_R1(374, 5)

                .udGenRate.Value = Parameter_array_GC2X_R1(375, 0) / Parameter_array_GC2X_R1(375, 5)
                .cbOLAction.SelectedIndex = Parameter_array_GC2X_R1(376, 0)
                .udLoadMonTh.Value = Parameter_array_GC2X_R1(377, 0) / Parameter_array_GC2X_R1(377, 5)
                .udOLDelay.Value = Parameter_array_GC2X_R1(378, 0) / Parameter_array_GC2X_R1(378, 5)
                .cbLoadUnbalAction1.SelectedIndex = Parameter_array_GC2X_R1(379, 0)
                .udLoadUnbalTh1.Value = Parameter_array_GC2X_R1(380, 0) / Parameter_array_GC2X_R1(380, 5)
                .udLoadUnbalDelay1.Value = Parameter_array_GC2X_R1(381, 0) / Parameter_array_GC2X_R1(381, 5)
                .chExtOLTripEn.CheckState = Parameter_array_GC2X_R1(382, 0)
                .udExtOLTripThresh.Value = Parameter_array_GC2X_R1(383, 0) / Parameter_array_GC2X_R1(383, 5)

            End With

            With frmMains
                ' Mains rows 384–399 hold monitoring enable, system type and phase rotation first,
                ' then four enable/trip/return triples.
                .chMainsMonEn.CheckState = Parameter_array_GC2X_R1(384, 0)
                .cbMainsSys11.SelectedIndex = Parameter_array_GC2X_R1(385, 0)
                .cbMainsPhRevDetection.CheckState = Parameter_array_GC2X_R1(386, 0)
                .cbMainsPhaseRotAct.SelectedIndex = Parameter_array_GC2X_R1(387, 0)

                .chUVEnable.CheckState = Parameter_array_GC2X_R1(388, 0)
                .udUVTrip.Value = Parameter_array_GC2X_R1(389, 0) / Parameter_array_GC2X_R1(389, 5)
                .udUVReturn.Value = Parameter_array_GC2X_R1(390, 0) / Parameter_array_GC2X_R1(390, 5)
                .chOVEnable.CheckState = Parameter_array_GC2X_R1(391, 0)
                .udOVTrip.Value = Parameter_array_GC2X_R1(392, 0) / Parameter_array_GC2X_R1(392, 5)
                .udOVReturn.Value = Parameter_array_GC2X_R1(393, 0) / Parameter_array_GC2X_R1(393, 5)
                .chUFEnable.CheckState = Parameter_array_GC2X_R1(394, 0)
                .udUFTrip.Value = Parameter_array_GC2X_R1(395, 0) / Parameter_array_GC2X_R1(395, 5)
                .udUFReturn.Value = Parameter_array_GC2X_R1(396, 0) / Parameter_array_GC2X_R1(396, 5)
                .chOFEnable.CheckState = Parameter_array_GC2X_R1(397, 0)
                .udOFTrip.Value = Parameter_array_GC2X_R1(398, 0) / Parameter_array_GC2X_R1(398, 5)
                .udOFReturn.Value = Parameter_array_GC2X_R1(399, 0) / Parameter_array_GC2X_R1(399, 5)

            End With

            With frmEngine
                ' Engine rows run from 400 to 430. Most numeric settings, including start attempts
                ' and tooth count, go through their column-5 divisor.
                .udStartAttempts.Value = Parameter_array_GC2X_R1(400, 0) / Parameter_array_GC2X_R1(400, 5)
                .chDisOil.CheckState = Parameter_array_GC2X_R1(401, 0)
                .udDisOilTh.Value = Parameter_array_GC2X_R1(402, 0) / Parameter_array_GC2X_R1(402, 5)
                .chPresMonStartSwitch.CheckState = Parameter_array_GC2X_R1(403, 0)
                .chPresMonStartSensor.CheckState = Parameter_array_GC2X_R1(404, 0)
                .chDisOilSwitch.CheckState = Parameter_array_GC2X_R1(405, 0)
                .udPresTranTime.Value = Parameter_array_GC2X_R1(406, 0) / Parameter_array_GC2X_R1(406, 5)
                .udDisFreq.Value = Parameter_array_GC2X_R1(407, 0) / Parameter_array_GC2X_R1(407, 5)
                .udDisSpeed.Value = Parameter_array_GC2X_R1(408, 0) / Parameter_array_GC2X_R1(408, 5)

                .cbChrgAltVolten.CheckState = Parameter_array_GC2X_R1(409, 0) 'Charge alternator voltage
                .udChrgAltVoltThresh.Value = Parameter_array_GC2X_R1(410, 0) / Parameter_array_GC2X_R1(410, 5)
                .cbEngineSpeed.SelectedIndex = Parameter_array_GC2X_R1(411, 0)
                .udTeeth.Value = Parameter_array_GC2X_R1(412, 0) / Parameter_array_GC2X_R1(412, 5)
                .chUSShut.CheckState = Parameter_array_GC2X_R1(413, 0)
                .udUSShutTh.Value = Parameter_array_GC2X_R1(414, 0) / Parameter_array_GC2X_R1(414, 5)
                .udUSShutDelay.Value = Parameter_array_GC2X_R1(415, 0) / Parameter_array_GC2X_R1(415, 5)
                .udOSShutTh.Value = Parameter_array_GC2X_R1(416, 0) / Parameter_array_GC2X_R1(416, 5)
                .udOSShutDelay.Value = Parameter_array_GC2X_R1(417, 0) / Parameter_array_GC2X_R1(417, 5)
                .udOvrSpdLmit2.Value = Parameter_array_GC2X_R1(418, 0) / Parameter_array_GC2X_R1(418, 5)

                .cbLowBatAction.SelectedIndex = Parameter_array_GC2X_R1(419, 0)
                .udLowBatTh.Value = Parameter_array_GC2X_R1(420, 0) / Parameter_array_GC2X_R1(420, 5)
                .udLowBatDelay.Value = Parameter_array_GC2X_R1(421, 0) / Parameter_array_GC2X_R1(421, 5)
                .cbHighBatAction.SelectedIndex = Parameter_array_GC2X_R1(422, 0)
                .udHighBatTh.Value = Parameter_array_GC2X_R1(423, 0) / Parameter_array_GC2X_R1(423, 5)
                .udHighBatDelay.Value = Parameter_array_GC2X_R1(424, 0) / Parameter_array_GC2X_R1(424, 5)
                .cbCAAction.SelectedIndex = Parameter_array_GC2X_R1(425, 0)
                .udCAFailTh.Value = Parameter_array_GC2X_R1(426, 0) / Parameter_array_GC2X_R1(426, 5)
                .udCADelay.Value = Parameter_array_GC2X_R1(427, 0) / Parameter_array_GC2X_R1(427, 5)
                ' Preheat time and temperature are written unscaled.
                .udPHTime.Value = Parameter_array_GC2X_R1(428, 0)
                .chPHTempEn.CheckState = Parameter_array_GC2X_R1(429, 0)
                .udPHTemp.Value = Parameter_array_GC2X_R1(430, 0)

            End With

            With frmMaintenance

                ' A DateTimeFormatInfo with a day/month/year short date pattern is passed as the
                ' format provider. The three stored parts are therefore read in that order
                ' whatever the machine's own culture is.
                Dim fmat As New DateTimeFormatInfo
                fmat.ShortDatePattern = "dd/MM/yyyy"
                fmat.DateSeparator = "/"

                ' The date is rebuilt from three rows, day 433, month 434 and year 435, joined
                ' with "/". An impossible combination such as day 31 in a 30-day month makes
                ' Convert.ToDateTime throw, which ends the whole fill with False.
                Dim datestr As String = Parameter_array_GC2X_R1(433, 0) & "/" & Parameter_array_GC2X_R1(434, 0) & "/" & Parameter_array_GC2X_R1(435, 0)

                .cbMnanceAction.SelectedIndex = Parameter_array_GC2X_R1(431, 0)
                .udMnanceHrsValue.Value = Parameter_array_GC2X_R1(432, 0) / Parameter_array_GC2X_R1(432, 5)
                ' The parsed date must also lie within the picker's MinDate–MaxDate range, or this
                ' assignment throws.
                .dpMnanceSerDueDate.Value = Convert.ToDateTime(datestr, fmat)
            End With

            ' Governor settings occupy rows 436–493.
            With frmGovernor


                .cbGovActApp.SelectedIndex = Parameter_array_GC2X_R1(436, 0)
                .udActSpeed1.Value = Parameter_array_GC2X_R1(437, 0) / Parameter_array_GC2X_R1(437, 5)
                .cbActDir1.SelectedIndex = Parameter_array_GC2X_R1(438, 0)
                .cbGoverningModepGen1.SelectedIndex = Parameter_array_GC2X_R1(439, 0)

                ' This spinner and the generator set speed further down both read row 472, so they
                ' show the same value after loading.
                .udEcoSetSpeed.Value = Parameter_array_GC2X_R1(472, 0) / Parameter_array_GC2X_R1(472, 5)
                .udEcoRPMRecovery.Value = Parameter_array_GC2X_R1(440, 0) / Parameter_array_GC2X_R1(440, 5)
                .udEcoLowVoltRec.Value = Parameter_array_GC2X_R1(441, 0) / Parameter_array_GC2X_R1(441, 5)
                .udEcoLowLoadEntry.Value = Parameter_array_GC2X_R1(442, 0) / Parameter_array_GC2X_R1(442, 5)
                .udEcoLowLoadExit.Value = Parameter_array_GC2X_R1(443, 0) / Parameter_array_GC2X_R1(443, 5)
                .udEcoRecovTime.Value = Parameter_array_GC2X_R1(444, 0) / Parameter_array_GC2X_R1(444, 5)
                .udEcoLowSatuVolt.Value = Parameter_array_GC2X_R1(445, 0) / Parameter_array_GC2X_R1(445, 5)
                .udEcoStepUpRate.Value = Parameter_array_GC2X_R1(446, 0) / Parameter_array_GC2X_R1(446, 5)
                .udEcoStepDownRate.Value = Parameter_array_GC2X_R1(447, 0) / Parameter_array_GC2X_R1(447, 5)

                ' The RPM/load curve has eleven points where the sensor curves have ten. For ctr
                ' 0–10, x comes from row 448 + 2*ctr and y from the next row, covering rows
                ' 448–469 so the next field is at 470. y is shown raw through implicit text
                ' conversion.
                For ctr As Integer = 0 To 10
                    .tbRpmLoadx(ctr).Text = Parameter_array_GC2X_R1((448 + (2 * ctr)), 0).ToString
                    .tbRpmLoady(ctr).Text = Parameter_array_GC2X_R1((449 + (2 * ctr)), 0)
                Next ctr

                ' The set-speed source is matched by text through the lookup with identifier 202;
                ' droop is shown unscaled.
                .cbSetSpeedSel1.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC2X_R1(470, 0), 202)
                .udDroop1.Value = Parameter_array_GC2X_R1(471, 0)

                .udGenSetSpeed.Value = Parameter_array_GC2X_R1(472, 0) / Parameter_array_GC2X_R1(472, 5)
                .udGenPIDKp.Value = Parameter_array_GC2X_R1(473, 0) / Parameter_array_GC2X_R1(473, 5)
                .udGenPIDKi.Value = Parameter_array_GC2X_R1(474, 0) / Parameter_array_GC2X_R1(474, 5)
                .udGenPIDKd.Value = Parameter_array_GC2X_R1(475, 0) / Parameter_array_GC2X_R1(475, 5)
                .udGenDither.Value = Parameter_array_GC2X_R1(476, 0) / Parameter_array_GC2X_R1(476, 5)
                .udGenGSTrigger.Value = Parameter_array_GC2X_R1(477, 0) / Parameter_array_GC2X_R1(477, 5)
                .udGenLoadFact.Value = Parameter_array_GC2X_R1(478, 0) / Parameter_array_GC2X_R1(478, 5)
                .udGenUnloadFact.Value = Parameter_array_GC2X_R1(479, 0) / Parameter_array_GC2X_R1(479, 5)

                ' Engine PID rows 480–487 mirror the generator PID rows 472–479 field for field.
                .udEngSetSpeed.Value = Parameter_array_GC2X_R1(480, 0) / Parameter_array_GC2X_R1(480, 5)
                .udEngPIDKp.Value = Parameter_array_GC2X_R1(481, 0) / Parameter_array_GC2X_R1(481, 5)
                .udEngPIDKi.Value = Parameter_array_GC2X_R1(482, 0) / Parameter_array_GC2X_R1(482, 5)
                .udEngPIDKd.Value = Parameter_array_GC2X_R1(483, 0) / Parameter_array_GC2X_R1(483, 5)
                .udEngDither.Value = Parameter_array_GC2X_R1(484, 0) / Parameter_array_GC2X_R1(484, 5)
                .udEngGSTrigger.Value = Parameter_array_GC2X_R1(485, 0) / Parameter_array_GC2X_R1(485, 5)
                .udEngLoadFact.Value = Parameter_array_GC2X_R1(486, 0) / Parameter_array_GC2X_R1(486, 5)
                .udEngUnloadFact.Value = Parameter_array_GC2X_R1(487, 0) / Parameter_array_GC2X_R1(487, 5)

                ' Crank boost is unscaled; the remaining speed and ramp settings use their row
                ' divisors.
                .udCrankBoost1.Value = Parameter_array_GC2X_R1(488, 0)
                .udInitLowSpdDelay.Value = Parameter_array_GC2X_R1(489, 0) / Parameter_array_GC2X_R1(489, 5)
                .udInitLowSpd.Value = Parameter_array_GC2X_R1(490, 0) / Parameter_array_GC2X_R1(490, 5)
                .udPidTrigSpd.Value = Parameter_array_GC2X_R1(491, 0) / Parameter_array_GC2X_R1(491, 5)
                .udRampUpTime.Value = Parameter_array_GC2X_R1(492, 0) / Parameter_array_GC2X_R1(492, 5)
                .udRunSteps.Value = Parameter_array_GC2X_R1(493, 0) / Parameter_array_GC2X_R1(493, 5)
            End With

            With DigitalInputs
                .tbDIAName.Text = Aux_Inputs_Strings(0).ToString.TrimEnd
                .tbDIBName.Text = Aux_Inputs_Strings(1).ToString.TrimEnd
                .tbDICName.Text = Aux_Inputs_Strings(2).ToString.TrimEnd
                .tbDIDName.Text = Aux_Inputs_Strings(3).ToString.TrimEnd
                .tbDIEName.Text = Aux_Inputs_Strings(4).ToString.TrimEnd
                .tbDI2FName.Text = Aux_Inputs_Strings(5).ToString.TrimEnd
                .tbDI2GName.Text = Aux_Inputs_Strings(6).ToString.TrimEnd
                .tbDI2HName.Text = Aux_Inputs_Strings(7).ToString.TrimEnd
                .tbDI2IName.Text = Aux_Inputs_Strings(8).ToString.TrimEnd

            End With

            With InputSensorCalib
                ' Entries 9–19 name the sensor inputs and sensor alarms on the calibration form.
                .tbDIFName.Text = Aux_Inputs_Strings(9).ToString.TrimEnd
                .tbDIHName.Text = Aux_Inputs_Strings(10).ToString.TrimEnd
                .tbEngTempDIName.Text = Aux_Inputs_Strings(11).ToString.TrimEnd
                .tbDIMName.Text = Aux_Inputs_Strings(12).ToString.TrimEnd
                .tbDINName.Text = Aux_Inputs_Strings(13).ToString.TrimEnd
                .tbDIOName.Text = Aux_Inputs_Strings(14).ToString.TrimEnd
                .tbS4DigitalInputName.Text = Aux_Inputs_Strings(15).ToString.TrimEnd
                .tbS1AuxiliaryName.Text = Aux_Inputs_Strings(16).ToString.TrimEnd
                .tbS2AuxName.Text = Aux_Inputs_Strings(17).ToString.TrimEnd
                .tbS3AuxSensorAlarmName.Text = Aux_Inputs_Strings(18).ToString.TrimEnd
                .tbS4AuxSensorAlarmName.Text = Aux_Inputs_Strings(19).ToString.TrimEnd
            End With

            With frmModule

                ' Entry 20 is the profile identifier, trimmed the same way. A list with fewer than
                ' 21 entries throws here, after every other control has already been filled.
                .tbProfileId.Text = Aux_Inputs_Strings(20).ToString.TrimEnd

            End With

        Catch ex As Exception
            ' The exception object is discarded, so callers learn only that loading failed, not at
            ' which control. Exit Function skips the True assignment below.
            InitialiseControlsFromFile_GC2X_R1 = False
            Exit Function
        End Try
        ' Reached only when no statement in the Try block threw.
        InitialiseControlsFromFile_GC2X_R1 = True

    End Function

End Module
