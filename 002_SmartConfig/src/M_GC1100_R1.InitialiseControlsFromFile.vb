' Fills the configuration editor's forms from a parameter set already held in memory. Numeric
' settings come from Parameter_array_1_8, and text settings come from table 0 of
' frmMain.DataSet_string and from Aux_Inputs_Strings. Each numeric parameter is read from column 0
' of its row. Scaled ones are divided by the value in column 5 of the same row before being shown.
' Coded ones become display text through GetStringFromInteger, which gets a second argument shared
' by every control of the same kind. Both sources must be filled before the call; the function
' returns True when every assignment succeeds and False at the first exception.
Partial Module M_GC1100_R1

#Region "----- Initialise Controls From File ----- R1.1 / R1.2 / R1.3 "
    ''' <summary>
    ''' Walks the forms in a fixed order, writing each control from its parameter row. Several
    ''' controls are written twice: the profile id and every input name are first taken from the
    ''' string table and then replaced from Aux_Inputs_Strings. The later write wins, so moving
    ''' blocks changes which source is shown.
    ''' </summary>
    Public Function InitialiseControlsFromFile_1_8() As Boolean

        ' One Try covers the whole body. A failing conversion, an out-of-range control value or a
        ' missing row or item jumps straight to the Catch, so the forms can be left partly
        ' refreshed.
        Try
            ' Column 3 of string table 0 holds the text value, and row 0 is the profile id. This
            ' text is replaced near the end by Aux_Inputs_Strings(8).
            frmModule.tbProfileId.Text = frmMain.DataSet_string.Tables(0).Rows(0).Item(3)
            '---------------------------------------------------------------
            ' MODULE TAB AND ENGINE TAB
            '-------------------------------
            'Power ON mode
            frmModule.cbPowerOnMode.SelectedItem = GetStringFromInteger(Parameter_array_1_8(1, 0), &HC1)

            'Lamp Test
            frmModule.chPowerOnLampTest.CheckState = Parameter_array_1_8(2, 0)

            'Deep sleep enable
            frmModule.chDeepSleepEn.CheckState = Parameter_array_1_8(3, 0)

            'Histogram enable
            frmModule.chHistogramEn.CheckState = Parameter_array_1_8(4, 0)

            'Display contrast
            frmModule.udContrast.Value = Parameter_array_1_8(5, 0)

            'Power save mode
            frmModule.chPowerSaveMode.CheckState = Parameter_array_1_8(6, 0)

            ' GetStringFromInteger turns the stored code into text, which is then selected in the
            ' combo box. If that text is not among the box's items, the previous selection stays.
            frmModule.cbCommMode.SelectedItem = GetStringFromInteger(Parameter_array_1_8(7, 0), &HB6)            'MODBUS communications mode with DATAVIEW
            ' The slave address is written through Text rather than Value, so the integer is shown
            ' as its plain string form.
            frmModule.udMBSlave.Text = Parameter_array_1_8(8, 0).ToString                                       'MODBUS slave address when in Generator mode
            frmModule.cbMBBaudrate.SelectedItem = GetStringFromInteger(Parameter_array_1_8(9, 0), &HB8)         'MODBUS baudrate (57600 is only available in Server mode)
            frmModule.cbParityBit.SelectedItem = GetStringFromInteger(Parameter_array_1_8(10, 0), &HC6)         'MODBUS parity bit selection

            '---------------------------------------------------------------
            '---------------------------------------------------------------
            'SCHEDULER TAB
            '-------------------------------
            'Scheduler enable X1
            frmModule.cbSchedEnable1.CheckState = Parameter_array_1_8(11, 0)

            'Scheduler occurence X1
            frmModule.cbShedOccur1.SelectedItem = GetStringFromInteger(Parameter_array_1_8(12, 0), &HC8)

            'Scheduler weekday / Scheduler monthday X1
            If frmModule.cbShedOccur1.SelectedItem = "Weekly" Then
                ' Runs only when the occurrence just selected above reads "Weekly", so the
                ' occurrence must be set first. Field 13 then holds a weekday code and is turned
                ' into text with its own code argument.
                frmModule.cbSchedulerWeekDay1.SelectedItem = GetStringFromInteger(Parameter_array_1_8(13, 0), &HC7)
            Else
                ' For any other occurrence, the same field 13 is a day of the month and is passed
                ' to the numeric control unchanged.
                frmModule.udSchedulerMonthDay1.Value = Parameter_array_1_8(13, 0)
            End If

            'Scheduler start time hour & minutes X1
            Dim shour1 As Integer = 0
            Dim sminutes1 As Integer = 0
            Dim sDateTimeFormat1 As New System.Globalization.DateTimeFormatInfo
            sDateTimeFormat1.TimeSeparator = ":"
            ' The start time is packed as hours*100 + minutes. For example, 1430 gives 1430 \ 100
            ' = 14 hours and 1430 Mod 100 = 30 minutes.
            Dim schedstarttime1 As Integer = Parameter_array_1_8(14, 0)
            shour1 = schedstarttime1 \ 100
            sminutes1 = schedstarttime1 Mod 100
            ' Built from Today at midnight plus the two offsets, so only the time part of the
            ' picker carries meaning. A minutes part of 60 or more rolls into the next hour
            ' instead of failing.
            frmModule.dtpSchedulerStartTime1.Value = Today.AddHours(shour1).AddMinutes(sminutes1)

            'Scheduler start duration X1
            Dim sDuration1 As Integer = 0
            ' The duration uses the same hours*100 + minutes packing. For example, 230 shows 2 in
            ' the hours control and 30 in the minutes control.
            sDuration1 = Parameter_array_1_8(15, 0)
            frmModule.udSchedDurationHrs1.Value = sDuration1 \ 100
            frmModule.udSchedDurationMins1.Value = sDuration1 Mod 100

            'Scheduler load enable X1
            frmModule.chSchdLoadEn1.CheckState = Parameter_array_1_8(16, 0)

            'Scheduler enable X2
            frmModule.cbSchedEnable2.CheckState = Parameter_array_1_8(17, 0)

            'Scheduler occurence X2
            frmModule.cbShedOccur2.SelectedItem = GetStringFromInteger(Parameter_array_1_8(18, 0), &HC8)

            'Scheduler weekday / Scheduler monthday X2
            If frmModule.cbShedOccur2.SelectedItem = "Weekly" Then
                ' Schedule 2 repeats schedule 1's layout on fields 17 to 22: enable, occurrence,
                ' weekday or month day, start time, duration and load enable.
                frmModule.cbSchedulerWeekDay2.SelectedItem = GetStringFromInteger(Parameter_array_1_8(19, 0), &HC7)
            Else
                frmModule.udSchedulerMonthDay2.Value = Parameter_array_1_8(19, 0)
            End If

            'Scheduler start time hour & minutes X2
            Dim shour2 As Integer = 0
            Dim sminutes2 As Integer = 0
            Dim sDateTimeFormat2 As New System.Globalization.DateTimeFormatInfo
            sDateTimeFormat2.TimeSeparator = ":"
            ' Same hours*100 + minutes decoding as schedule 1, applied to field 20.
            Dim schedstarttime2 As Integer = Parameter_array_1_8(20, 0)
            shour2 = schedstarttime2 \ 100
            sminutes2 = schedstarttime2 Mod 100
            frmModule.dtpSchedulerStartTime2.Value = Today.AddHours(shour2).AddMinutes(sminutes2)

            'Scheduler start duration X2
            sDuration1 = Parameter_array_1_8(21, 0)
            ' sDuration1 is reused here and now holds schedule 2's duration from field 21, split
            ' the same way into hours and minutes.
            frmModule.udSchedDurationHrs2.Value = sDuration1 \ 100
            frmModule.udSchedDurationMins2.Value = sDuration1 Mod 100

            'Scheduler load enable X2
            frmModule.chSchdLoadEn2.CheckState = Parameter_array_1_8(22, 0)

            '---------------------------------------------------------------
            '---------------------------------------------------------------
            ' CALL MANAGER
            '-------------------------------
            frmModule.mtServerPhInt.Text = frmMain.DataSet_string.Tables(0).Rows(12).Item(3)
            ' The three phone numbers are consecutive rows 12, 13 and 14 of the string table,
            ' always in column 3.
            frmModule.mtDealerPhInt.Text = frmMain.DataSet_string.Tables(0).Rows(13).Item(3)
            frmModule.mtOwnerPhInt.Text = frmMain.DataSet_string.Tables(0).Rows(14).Item(3)

            '---------------------------------------------------------------
            'DIGITAL INPUT TAB - DI-A
            '-------------------------------
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(Parameter_array_1_8(23, 0), &H7)
            ' Each digital input takes five consecutive parameter fields: source, polarity,
            ' action, activation and delay. Input A uses 23-27, B uses 28-32, and so on up to E at
            ' 43-47. Its name sits in every sixth string row: 28, 34, 40, 46 and 52.
            DigitalInputs.tbDIAName.Text = frmMain.DataSet_string.Tables(0).Rows(28).Item(3)
            ' Every input block passes the same code arguments: &H7 for source, &HA6 for polarity,
            ' &H9D for action and &H37 for activation.
            DigitalInputs.cbDIAPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_8(24, 0), &HA6)
            DigitalInputs.cbDIAAction.SelectedItem = GetStringFromInteger(Parameter_array_1_8(25, 0), &H9D)
            DigitalInputs.cbDIAActiv.SelectedItem = GetStringFromInteger(Parameter_array_1_8(26, 0), &H37)
            ' The delay is passed raw, without the column 5 divisor used for scaled values.
            DigitalInputs.udDIADelay.Value = Parameter_array_1_8(27, 0)

            'DIGITAL INPUT TAB - DI-B
            '-------------------------------
            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(Parameter_array_1_8(28, 0), &H7)
            DigitalInputs.tbDIBName.Text = frmMain.DataSet_string.Tables(0).Rows(34).Item(3)
            DigitalInputs.cbDIBPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_8(29, 0), &HA6)
            DigitalInputs.cbDIBAction.SelectedItem = GetStringFromInteger(Parameter_array_1_8(30, 0), &H9D)
            DigitalInputs.cbDIBActiv.SelectedItem = GetStringFromInteger(Parameter_array_1_8(31, 0), &H37)
            DigitalInputs.udDIBDelay.Value = Parameter_array_1_8(32, 0)

            'DIGITAL INPUT TAB - DI-C
            '-------------------------------
            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(Parameter_array_1_8(33, 0), &H7)
            DigitalInputs.tbDICName.Text = frmMain.DataSet_string.Tables(0).Rows(40).Item(3)
            DigitalInputs.cbDICPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_8(34, 0), &HA6)
            DigitalInputs.cbDICAction.SelectedItem = GetStringFromInteger(Parameter_array_1_8(35, 0), &H9D)
            DigitalInputs.cbDICActiv.SelectedItem = GetStringFromInteger(Parameter_array_1_8(36, 0), &H37)
            DigitalInputs.udDICDelay.Value = Parameter_array_1_8(37, 0)

            'DIGITAL INPUT TAB - DI-D
            '-------------------------------
            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(Parameter_array_1_8(38, 0), &H7)
            DigitalInputs.tbDIDName.Text = frmMain.DataSet_string.Tables(0).Rows(46).Item(3)
            DigitalInputs.cbDIDPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_8(39, 0), &HA6)
            DigitalInputs.cbDIDAction.SelectedItem = GetStringFromInteger(Parameter_array_1_8(40, 0), &H9D)
            DigitalInputs.cbDIDActiv.SelectedItem = GetStringFromInteger(Parameter_array_1_8(41, 0), &H37)
            DigitalInputs.udDIDDelay.Value = Parameter_array_1_8(42, 0)

            'DIGITAL INPUT TAB - DI-E
            '-------------------------------
            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(Parameter_array_1_8(43, 0), &H7)
            DigitalInputs.tbDIEName.Text = frmMain.DataSet_string.Tables(0).Rows(52).Item(3)
            DigitalInputs.cbDIEPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_8(44, 0), &HA6)
            DigitalInputs.cbDIEAction.SelectedItem = GetStringFromInteger(Parameter_array_1_8(45, 0), &H9D)
            DigitalInputs.cbDIEActiv.SelectedItem = GetStringFromInteger(Parameter_array_1_8(46, 0), &H37)
            DigitalInputs.udDIEDelay.Value = Parameter_array_1_8(47, 0)

            '---------------------------------------------------------------------------
            ' INPUT SENSOR CALIB TAB
            '-------------------------------
            'Analog LOP Resistive source
            InputSensorCalib.cbAnalogLOPResSource.SelectedItem = GetStringFromInteger(Parameter_array_1_8(110, 0), &H38)

            'Analog Hwt source
            InputSensorCalib.cbAnalogHwtSource.SelectedItem = GetStringFromInteger(Parameter_array_1_8(48, 0), &H39)

            'Analog FLS source
            InputSensorCalib.cbAnalogFLSSource.SelectedItem = GetStringFromInteger(Parameter_array_1_8(77, 0), &H3A)

            ' The engine-temperature, DIH and LOP-resistive inputs use the same five-field layout
            ' and code arguments as inputs A to E. Their fields are not contiguous with them: they
            ' sit at 49-53, 78-82 and 111-115.
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(Parameter_array_1_8(49, 0), &H7)
            ' This name is overwritten later by Aux_Inputs_Strings(6).
            InputSensorCalib.tbEngTempDIName.Text = frmMain.DataSet_string.Tables(0).Rows(59).Item(3)
            InputSensorCalib.cbEngineTempDIPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_8(50, 0), &HA6)
            InputSensorCalib.cbEngineTempDIAction.SelectedItem = GetStringFromInteger(Parameter_array_1_8(51, 0), &H9D)
            InputSensorCalib.cbEngineTempDIActivation.SelectedItem = GetStringFromInteger(Parameter_array_1_8(52, 0), &H37)
            InputSensorCalib.udEngineTempDIDelay.Value = Parameter_array_1_8(53, 0)

            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(Parameter_array_1_8(78, 0), &H7)
            ' This name is overwritten later by Aux_Inputs_Strings(7).
            InputSensorCalib.tbDIHName.Text = frmMain.DataSet_string.Tables(0).Rows(89).Item(3)
            InputSensorCalib.cbDIHPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_8(79, 0), &HA6)
            InputSensorCalib.cbDIHAction.SelectedItem = GetStringFromInteger(Parameter_array_1_8(80, 0), &H9D)
            InputSensorCalib.cbDIHActiv.SelectedItem = GetStringFromInteger(Parameter_array_1_8(81, 0), &H37)
            InputSensorCalib.udDIHDelay.Value = Parameter_array_1_8(82, 0)

            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(Parameter_array_1_8(111, 0), &H7)
            ' The LOP-resistive input's name goes into tbDIFName from string row 123 and is
            ' replaced later by Aux_Inputs_Strings(5).
            InputSensorCalib.tbDIFName.Text = frmMain.DataSet_string.Tables(0).Rows(123).Item(3)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_8(112, 0), &HA6)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedItem = GetStringFromInteger(Parameter_array_1_8(113, 0), &H9D)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedItem = GetStringFromInteger(Parameter_array_1_8(114, 0), &H37)
            InputSensorCalib.udLOPResistiveDIDelay.Value = Parameter_array_1_8(115, 0)

            'High Engine temperature threshold
            InputSensorCalib.cbTempAction.SelectedItem = GetStringFromInteger(Parameter_array_1_8(54, 0), &H9D)
            ' Scaled values are stored as an integer in column 0 with a divisor in column 5. For
            ' example, raw 950 with divisor 10 shows 95. A zero divisor, or a quotient outside the
            ' control's Minimum and Maximum, makes the assignment throw and ends the load with
            ' False.
            InputSensorCalib.udTempThres.Value = Parameter_array_1_8(55, 0) / Parameter_array_1_8(55, 5)

            'Hwt Circuit fault warning alarm
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState = Parameter_array_1_8(56, 0)

            'Fuel level shut enable 
            InputSensorCalib.chFlsShutdownEnable.CheckState = Parameter_array_1_8(83, 0)
            ' The fuel shutdown, warning and theft settings each pair an enable flag with the
            ' threshold in the next field: 83/84, 85/86 and 87/88.
            InputSensorCalib.udFuelShutThresh.Value = Parameter_array_1_8(84, 0) / Parameter_array_1_8(84, 5)
            InputSensorCalib.chFlsWarningEnable.CheckState = Parameter_array_1_8(85, 0)
            InputSensorCalib.udFuelNotThresh.Value = Parameter_array_1_8(86, 0) / Parameter_array_1_8(86, 5)
            ' CheckState receives the raw integer, so 0 shows Unchecked, 1 Checked and 2
            ' Indeterminate. Any other value does not name a CheckState member.
            InputSensorCalib.chFuelTheftAlarm.CheckState = Parameter_array_1_8(87, 0)
            InputSensorCalib.udFuelTheftTh.Value = Parameter_array_1_8(88, 0) / Parameter_array_1_8(88, 5)
            InputSensorCalib.chFuelCktOpenAlarm.CheckState = Parameter_array_1_8(89, 0)

            'LOP Resistive shutdown enable 
            InputSensorCalib.chLOPShutDownEnable.CheckState = Parameter_array_1_8(116, 0)
            ' LOP shutdown and warning follow the same flag-then-threshold pairing, on fields
            ' 116/117 and 118/119.
            InputSensorCalib.udLOPShutDownThreshold.Value = Parameter_array_1_8(117, 0) / Parameter_array_1_8(117, 5)
            InputSensorCalib.chLOPLevelWarningEnable.CheckState = Parameter_array_1_8(118, 0)
            InputSensorCalib.udLOPWarningThreshold.Value = Parameter_array_1_8(119, 0) / Parameter_array_1_8(119, 5)
            InputSensorCalib.chOilAlarm.CheckState = Parameter_array_1_8(120, 0)

            'LOP / Engine temp / FLS
            For x = 0 To 9
                ' Each curve has ten calibration points stored as interleaved x/y pairs: point x
                ' reads base + 2x for its x value and base + 2x + 1 for its y value. For x = 9,
                ' the LOP curve uses 139/140, engine temperature 75/76 and fuel level 108/109.
                ' Only the y values are scaled by column 5.
                InputSensorCalib.tbLOPx(x).Text = Parameter_array_1_8(121 + 2 * x, 0).ToString
                ' The division runs before ToString, so the text box shows the scaled quotient
                ' formatted with the current culture's decimal separator.
                InputSensorCalib.tbLOPy(x).Text = (Parameter_array_1_8(122 + 2 * x, 0) / Parameter_array_1_8(122 + 2 * x, 5)).ToString
                InputSensorCalib.tbETx(x).Text = Parameter_array_1_8(57 + 2 * x, 0).ToString
                InputSensorCalib.tbETy(x).Text = (Parameter_array_1_8(58 + 2 * x, 0) / Parameter_array_1_8(58 + 2 * x, 5)).ToString
                InputSensorCalib.tbFLSx(x).Text = Parameter_array_1_8(90 + 2 * x, 0).ToString
                InputSensorCalib.tbFLSy(x).Text = (Parameter_array_1_8(91 + 2 * x, 0) / Parameter_array_1_8(91 + 2 * x, 5)).ToString
            Next

            '---------------------------------------------------------------------------
            ' OUTPUT TAB
            '-------------------------------
            'Output source X
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(Parameter_array_1_8(141, 0), &H5C)
            ' Outputs are stored as source/polarity pairs: A uses 141/142, B uses 143/144, and so
            ' on through F at 151/152. Sources therefore take the odd fields and polarities the
            ' even ones.
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(Parameter_array_1_8(143, 0), &H5C)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(Parameter_array_1_8(145, 0), &H5C)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(Parameter_array_1_8(147, 0), &H5C)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(Parameter_array_1_8(149, 0), &H5C)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(Parameter_array_1_8(151, 0), &H5C)

            'Output polarity X
            frmOutputs.cbDOAPol.SelectedItem = GetStringFromInteger(Parameter_array_1_8(142, 0), &HA7)
            frmOutputs.cbDOBPol.SelectedItem = GetStringFromInteger(Parameter_array_1_8(144, 0), &HA7)
            frmOutputs.cbDOCPol.SelectedItem = GetStringFromInteger(Parameter_array_1_8(146, 0), &HA7)
            frmOutputs.cbDODPol.SelectedItem = GetStringFromInteger(Parameter_array_1_8(148, 0), &HA7)
            frmOutputs.cbDOEPol.SelectedItem = GetStringFromInteger(Parameter_array_1_8(150, 0), &HA7)
            frmOutputs.cbDOFPol.SelectedItem = GetStringFromInteger(Parameter_array_1_8(152, 0), &HA7)

            '-----------------------------------------------------------------
            ' TIMERS TAB
            '-------------------------------
            frmTimers.udCrankTime.Value = Parameter_array_1_8(153, 0) / Parameter_array_1_8(153, 5)
            frmTimers.udCrankRest.Value = Parameter_array_1_8(154, 0) / Parameter_array_1_8(154, 5)
            frmTimers.udStartDelay.Value = Parameter_array_1_8(155, 0) / Parameter_array_1_8(155, 5)
            frmTimers.udMonOn.Value = Parameter_array_1_8(156, 0) / Parameter_array_1_8(156, 5)
            frmTimers.udMainsTrans.Value = Parameter_array_1_8(157, 0) / Parameter_array_1_8(157, 5)
            frmTimers.udGenTrans.Value = Parameter_array_1_8(158, 0) / Parameter_array_1_8(158, 5)
            frmTimers.udWarmUpDelay.Value = Parameter_array_1_8(159, 0) / Parameter_array_1_8(159, 5)
            frmTimers.udReturnDelay.Value = Parameter_array_1_8(160, 0) / Parameter_array_1_8(160, 5)
            frmTimers.udCoolTime.Value = Parameter_array_1_8(161, 0) / Parameter_array_1_8(161, 5)
            ' Field 163 feeds udStopSol and field 162 feeds udFailStop, so these two are read out
            ' of field order.
            frmTimers.udStopSol.Value = Parameter_array_1_8(163, 0) / Parameter_array_1_8(163, 5)
            frmTimers.udFailStop.Value = Parameter_array_1_8(162, 0) / Parameter_array_1_8(162, 5)
            frmTimers.udTransTime.Value = Parameter_array_1_8(164, 0) / Parameter_array_1_8(164, 5)
            frmTimers.udPowerSave.Value = Parameter_array_1_8(165, 0) / Parameter_array_1_8(165, 5)
            frmTimers.udPageDisplay.Value = Parameter_array_1_8(166, 0) / Parameter_array_1_8(166, 5)
            frmTimers.udDeepSleep.Value = Parameter_array_1_8(167, 0) / Parameter_array_1_8(167, 5)
            frmTimers.udAudAlarm.Value = Parameter_array_1_8(168, 0) / Parameter_array_1_8(168, 5)

            '-------------------------------------------------------------------------
            ' GENERATOR TAB
            '-------------------------------------------------------------------------
            'Alternator Fitted
            frmGenerator.rbAltFitYes.Checked = Convert.ToBoolean(Parameter_array_1_8(169, 0))
            ' Both radio buttons come from field 169. Any non-zero value checks Yes and unchecks
            ' No, and zero does the opposite. The pole count that follows is stored as an index: 0
            ' gives (0 + 1) * 2 = "2" and 2 gives "6".
            frmGenerator.rbAltFitNo.Checked = Not Convert.ToBoolean(Parameter_array_1_8(169, 0))

            'Number of poles
            frmGenerator.cbPoles.SelectedItem = Convert.ToString((Parameter_array_1_8(170, 0) + 1) * 2)

            'AC system
            frmGenerator.cbACSys.SelectedItem = GetStringFromInteger(Parameter_array_1_8(171, 0), &HC2)

            'Load voltage
            frmGenerator.udLoadVolt.Value = Parameter_array_1_8(172, 0) / Parameter_array_1_8(172, 5)

            'Load frequency
            frmGenerator.udLoadFreq.Value = Parameter_array_1_8(173, 0) / Parameter_array_1_8(173, 5)

            'Alternator voltage phase detection enable
            frmGenerator.chAltPhRevDetection.CheckState = Parameter_array_1_8(174, 0)

            'Alternator voltage phase reversal action
            frmGenerator.cbDGPhaseRotAct.SelectedItem = GetStringFromInteger(Parameter_array_1_8(175, 0), &H9D)

            'Auto Load Transfer
            frmGenerator.cbLMAutoLoadTfr.CheckState = Parameter_array_1_8(176, 0)

            'Under voltage shutdown
            frmGenerator.chUVShut.CheckState = Parameter_array_1_8(177, 0)
            ' The voltage limits are stored as UV shutdown 177/178, UV warning 179/180, OV
            ' shutdown 181/182 and OV warning 183/184. The code groups them by shutdown and
            ' warning, so the field numbers jump.
            frmGenerator.udUVShutTh.Value = Parameter_array_1_8(178, 0) / Parameter_array_1_8(178, 5)
            frmGenerator.chOVShut.CheckState = Parameter_array_1_8(181, 0)
            frmGenerator.udOVShutTh.Value = Parameter_array_1_8(182, 0) / Parameter_array_1_8(182, 5)

            'Under voltage warning
            frmGenerator.chUVWar.CheckState = Parameter_array_1_8(179, 0)
            frmGenerator.udUVWarTh.Value = Parameter_array_1_8(180, 0) / Parameter_array_1_8(180, 5)
            frmGenerator.chOVWar.CheckState = Parameter_array_1_8(183, 0)
            frmGenerator.udOVWarTh.Value = Parameter_array_1_8(184, 0) / Parameter_array_1_8(184, 5)

            'Under frequency shutdown
            frmGenerator.chUFShut.CheckState = Parameter_array_1_8(185, 0)
            ' The frequency limits repeat that same layout on fields 185 to 192.
            frmGenerator.udUFShutTh.Value = Parameter_array_1_8(186, 0) / Parameter_array_1_8(186, 5)
            frmGenerator.chOFShut.CheckState = Parameter_array_1_8(189, 0)
            frmGenerator.udOFShutTh.Value = Parameter_array_1_8(190, 0) / Parameter_array_1_8(190, 5)

            'Under frequency warning
            frmGenerator.chUFWar.CheckState = Parameter_array_1_8(187, 0)
            frmGenerator.udUFWarTh.Value = Parameter_array_1_8(188, 0) / Parameter_array_1_8(188, 5)
            frmGenerator.chOFWar.CheckState = Parameter_array_1_8(191, 0)
            frmGenerator.udOFWarTh.Value = Parameter_array_1_8(192, 0) / Parameter_array_1_8(192, 5)

            'Overcurrent primary current rating
            frmGenerator.udCTPri.Value = Parameter_array_1_8(193, 0) / Parameter_array_1_8(193, 5)

            'Overcurrent action
            frmGenerator.cbOCAction.SelectedItem = GetStringFromInteger(Parameter_array_1_8(194, 0), &H9A)

            'Overcurrent threshold
            frmGenerator.udOCTh.Value = Parameter_array_1_8(195, 0) / Parameter_array_1_8(195, 5)

            'Over current delay
            frmGenerator.udOCDelay.Value = Parameter_array_1_8(196, 0) / Parameter_array_1_8(196, 5)

            'CT calib factor
            frmGenerator.udCTCalibFac.Value = Parameter_array_1_8(197, 0) / Parameter_array_1_8(197, 5)

            'Generator rated current
            frmGenerator.udGenRate.Value = Parameter_array_1_8(198, 0) / Parameter_array_1_8(198, 5)

            'Overload action
            frmGenerator.cbOLAction.SelectedItem = GetStringFromInteger(Parameter_array_1_8(199, 0), &H9A)
            'Overload threshold
            frmGenerator.udLoadMonTh.Value = Parameter_array_1_8(200, 0) / Parameter_array_1_8(200, 5)
            'Overload delay
            frmGenerator.udOLDelay.Value = Parameter_array_1_8(201, 0) / Parameter_array_1_8(201, 5)

            'Load unbalance action
            frmGenerator.cbLoadUnbalAction1.SelectedItem = GetStringFromInteger(Parameter_array_1_8(202, 0), &H9D)
            'Load unbalance threshold
            frmGenerator.udLoadUnbalTh1.Value = Parameter_array_1_8(203, 0) / Parameter_array_1_8(203, 5)
            'Load unbalance delay
            frmGenerator.udLoadUnbalDelay1.Value = Parameter_array_1_8(204, 0) / Parameter_array_1_8(204, 5)

            'External Overload trip enable
            frmGenerator.chExtOLTripEn.CheckState = Parameter_array_1_8(205, 0)
            'External Overload trip threshold
            frmGenerator.udExtOLTripThresh.Value = Parameter_array_1_8(206, 0) / Parameter_array_1_8(206, 5)


            '-------------------------------------------------------------------------
            ' MAINS TAB
            '-------------------------------------------------------------------------
            frmMains.chMainsMonEn.CheckState = Parameter_array_1_8(207, 0)

            'AC system
            frmMains.cbMainsSys11.SelectedItem = GetStringFromInteger(Parameter_array_1_8(208, 0), &HC2)

            'Mains voltage phase detection enable
            frmMains.cbMainsPhRevDetection.CheckState = Parameter_array_1_8(209, 0)

            'Mains voltage phase reversal action
            frmMains.cbMainsPhaseRotAct.SelectedItem = GetStringFromInteger(Parameter_array_1_8(210, 0), &H9C)

            'Under voltage
            frmMains.chUVEnable.CheckState = Parameter_array_1_8(211, 0)
            ' Each mains limit is an enable flag followed by trip and return values. Under voltage
            ' uses 211-213, over voltage 214-216, under frequency 217-219 and over frequency
            ' 220-222.
            frmMains.udUVTrip.Value = Parameter_array_1_8(212, 0) / Parameter_array_1_8(212, 5)
            frmMains.udUVReturn.Value = Parameter_array_1_8(213, 0) / Parameter_array_1_8(213, 5)

            'Over voltage
            frmMains.chOVEnable.CheckState = Parameter_array_1_8(214, 0)
            frmMains.udOVTrip.Value = Parameter_array_1_8(215, 0) / Parameter_array_1_8(215, 5)
            frmMains.udOVReturn.Value = Parameter_array_1_8(216, 0) / Parameter_array_1_8(216, 5)

            'Under frequency
            frmMains.chUFEnable.CheckState = Parameter_array_1_8(217, 0)
            frmMains.udUFTrip.Value = Parameter_array_1_8(218, 0) / Parameter_array_1_8(218, 5)
            frmMains.udUFReturn.Value = Parameter_array_1_8(219, 0) / Parameter_array_1_8(219, 5)

            'Over frequency
            frmMains.chOFEnable.CheckState = Parameter_array_1_8(220, 0)
            frmMains.udOFTrip.Value = Parameter_array_1_8(221, 0) / Parameter_array_1_8(221, 5)
            frmMains.udOFReturn.Value = Parameter_array_1_8(222, 0) / Parameter_array_1_8(222, 5)

            '-------------------------------------------------------------------------
            ' ENGINE TAB
            '-------------------------------------------------------------------------
            frmEngine.udStartAttempts.Value = Parameter_array_1_8(223, 0) / Parameter_array_1_8(223, 5)

            'Disconnect low oil pressure
            frmEngine.chDisOil.CheckState = Parameter_array_1_8(224, 0)
            frmEngine.udDisOilTh.Value = Parameter_array_1_8(225, 0) / Parameter_array_1_8(225, 5)

            'Enable lube oil pressure monitoring after
            frmEngine.chPresMonStartSwitch.CheckState = Parameter_array_1_8(226, 0)
            ' These are two separate fields, 226 and 227, so both checkboxes or neither can end up
            ' checked.
            frmEngine.chPresMonStartSensor.CheckState = Parameter_array_1_8(227, 0)

            'Enable low oil disconnect after
            frmEngine.chDisOilSwitch.CheckState = Parameter_array_1_8(228, 0)


            'Crank tranfer time
            frmEngine.udPresTranTime.Value = Parameter_array_1_8(229, 0) / Parameter_array_1_8(229, 5)

            'Disconnect frequency
            frmEngine.udDisFreq.Value = Parameter_array_1_8(230, 0) / Parameter_array_1_8(230, 5)

            'Disconnect speed
            frmEngine.udDisSpeed.Value = Parameter_array_1_8(231, 0) / Parameter_array_1_8(231, 5)

            'Charge alternator 
            frmEngine.cbChrgAltVolten.CheckState = Parameter_array_1_8(232, 0)
            frmEngine.udChrgAltVoltThresh.Value = Parameter_array_1_8(233, 0) / Parameter_array_1_8(233, 5)
            frmEngine.cbEngineSpeed.SelectedItem = GetStringFromInteger(Parameter_array_1_8(234, 0), &HAF)
            frmEngine.udTeeth.Value = Parameter_array_1_8(235, 0) / Parameter_array_1_8(235, 5)

            'Under speed
            frmEngine.chUSShut.CheckState = Parameter_array_1_8(236, 0)
            frmEngine.udUSShutTh.Value = Parameter_array_1_8(237, 0) / Parameter_array_1_8(237, 5)
            frmEngine.udUSShutDelay.Value = Parameter_array_1_8(238, 0) / Parameter_array_1_8(238, 5)

            'Over speed
            frmEngine.udOSShutTh.Value = Parameter_array_1_8(239, 0) / Parameter_array_1_8(239, 5)
            frmEngine.udOSShutDelay.Value = Parameter_array_1_8(240, 0) / Parameter_array_1_8(240, 5)

            'Overspeed
            frmEngine.udOvrSpdLmit2.Value = Parameter_array_1_8(241, 0) / Parameter_array_1_8(241, 5)

            'Battery voltage low
            frmEngine.cbLowBatAction.SelectedItem = GetStringFromInteger(Parameter_array_1_8(242, 0), &H9D)
            frmEngine.udLowBatTh.Value = Parameter_array_1_8(243, 0) / Parameter_array_1_8(243, 5)
            frmEngine.udLowBatDelay.Value = Parameter_array_1_8(244, 0) / Parameter_array_1_8(244, 5)

            'Batter voltage high
            frmEngine.cbHighBatAction.SelectedItem = GetStringFromInteger(Parameter_array_1_8(245, 0), &H9D)
            frmEngine.udHighBatTh.Value = Parameter_array_1_8(246, 0) / Parameter_array_1_8(246, 5)
            frmEngine.udHighBatDelay.Value = Parameter_array_1_8(247, 0) / Parameter_array_1_8(247, 5)

            'Calibration factor
            frmEngine.cbCAAction.SelectedItem = GetStringFromInteger(Parameter_array_1_8(248, 0), &H99)
            frmEngine.udCAFailTh.Value = Parameter_array_1_8(249, 0) / Parameter_array_1_8(249, 5)
            frmEngine.udCADelay.Value = Parameter_array_1_8(250, 0) / Parameter_array_1_8(250, 5)
            'Preheat time
            frmEngine.udPHTime.Value = Parameter_array_1_8(251, 0)
            'Preheat temp
            frmEngine.chPHTempEn.CheckState = Parameter_array_1_8(252, 0)
            ' Preheat time and temperature, fields 251 and 253, are shown raw without the column 5
            ' divisor.
            frmEngine.udPHTemp.Value = Parameter_array_1_8(253, 0)

            'Maintenance reset
            Dim DefaultDateFormat As New Globalization.DateTimeFormatInfo
            ' A fixed day/month/year pattern on the format provider makes parsing independent of
            ' the machine's regional date order.
            DefaultDateFormat.ShortDatePattern = "dd/MM/yyyy"
            DefaultDateFormat.DateSeparator = "/"
            ' The due date is stored as three fields, day 256, month 257 and year 258, joined with
            ' "/" to fit the pattern above. An impossible combination makes Convert.ToDateTime
            ' throw, and the function returns False.
            Dim dateofnextservicedue As String = CStr(Parameter_array_1_8(256, 0)) & "/" & CStr(Parameter_array_1_8(257, 0)) & "/" & CStr(Parameter_array_1_8(258, 0))
            frmMaintenance.cbMnanceAction.SelectedItem = GetStringFromInteger(Parameter_array_1_8(254, 0), &H9B)
            frmMaintenance.udMnanceHrsValue.Value = Parameter_array_1_8(255, 0) / Parameter_array_1_8(255, 5)
            frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(dateofnextservicedue, DefaultDateFormat)

            '-------------------------------------------------------------------------
            'GOVERNOR TAB
            '-------------------------------------------------------------------------
            frmGovernor.cbGovActApp.SelectedItem = GetStringFromInteger(Parameter_array_1_8(259, 0), &HC9)
            frmGovernor.udActSpeed1.Value = Parameter_array_1_8(260, 0) / Parameter_array_1_8(260, 5)
            frmGovernor.cbActDir1.SelectedItem = GetStringFromInteger(Parameter_array_1_8(261, 0), &HAB)
            frmGovernor.cbSetSpeedSel.SelectedItem = GetStringFromInteger(Parameter_array_1_8(267, 0), &HCA)
            'Governor
            frmGovernor.udCrankBoost1.Value = Parameter_array_1_8(262, 0)
            frmGovernor.udInitLowSpdDelay.Value = Parameter_array_1_8(263, 0) / Parameter_array_1_8(263, 5)
            frmGovernor.udInitLowSpd.Value = Parameter_array_1_8(264, 0) / Parameter_array_1_8(264, 5)
            frmGovernor.udPidTrigSpd.Value = Parameter_array_1_8(265, 0) / Parameter_array_1_8(265, 5)
            frmGovernor.udRampUpTime.Value = Parameter_array_1_8(266, 0) / Parameter_array_1_8(266, 5)

            frmGovernor.udGenSetSpeed.Value = Parameter_array_1_8(269, 0) / Parameter_array_1_8(269, 5)
            ' Droop, field 268, is shown raw, as is crank boost at 262. The neighbouring governor
            ' values are divided by their column 5 divisor.
            frmGovernor.udDroop1.Value = Parameter_array_1_8(268, 0)
            ' The generator set (269-276) and the engine set (277-284) have eight members in the
            ' same order. Each starts with a set speed and continues with Kp, Ki, Kd, dither,
            ' trigger, load factor and unload factor.
            frmGovernor.udGenPIDKp.Value = Parameter_array_1_8(270, 0) / Parameter_array_1_8(270, 5)
            frmGovernor.udGenPIDKi.Value = Parameter_array_1_8(271, 0) / Parameter_array_1_8(271, 5)
            frmGovernor.udGenPIDKd.Value = Parameter_array_1_8(272, 0) / Parameter_array_1_8(272, 5)
            frmGovernor.udGenDither.Value = Parameter_array_1_8(273, 0) / Parameter_array_1_8(273, 5)
            frmGovernor.udGenGSTrigger.Value = Parameter_array_1_8(274, 0) / Parameter_array_1_8(274, 5)
            frmGovernor.udGenLoadFact.Value = Parameter_array_1_8(275, 0) / Parameter_array_1_8(275, 5)
            frmGovernor.udGenUnloadFact.Value = Parameter_array_1_8(276, 0) / Parameter_array_1_8(276, 5)
            frmGovernor.udEngSetSpeed.Value = Parameter_array_1_8(277, 0) / Parameter_array_1_8(277, 5)
            frmGovernor.udEngPIDKp.Value = Parameter_array_1_8(278, 0) / Parameter_array_1_8(278, 5)
            frmGovernor.udEngPIDKi.Value = Parameter_array_1_8(279, 0) / Parameter_array_1_8(279, 5)
            frmGovernor.udEngPIDKd.Value = Parameter_array_1_8(280, 0) / Parameter_array_1_8(280, 5)
            frmGovernor.udEngDither.Value = Parameter_array_1_8(281, 0) / Parameter_array_1_8(281, 5)
            frmGovernor.udEngGSTrigger.Value = Parameter_array_1_8(282, 0) / Parameter_array_1_8(282, 5)
            frmGovernor.udEngLoadFact.Value = Parameter_array_1_8(283, 0) / Parameter_array_1_8(283, 5)
            frmGovernor.udEngUnloadFact.Value = Parameter_array_1_8(284, 0) / Parameter_array_1_8(284, 5)

            frmGovernor.udRunSteps.Value = Parameter_array_1_8(285, 0) / Parameter_array_1_8(285, 5)


            '---------------------------------------------------------------------------
            'NO FACTORY SETTING
            '---------------------------------------------------------------------------
            ''Interface name digital input A
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings(0).ToString.TrimEnd

            ''Interface name digital input B
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings(1).ToString.TrimEnd

            ''Interface name digital input C
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings(2).ToString.TrimEnd

            ''Interface name digital input D
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings(3).ToString.TrimEnd

            ''Interface name digital input E
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings(4).ToString.TrimEnd


            'Interface name digital input F
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings(5).ToString.TrimEnd

            'Interface name digital input EngineTemp
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings(6).ToString.TrimEnd

            'Interface name digital input DIH
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings(7).ToString.TrimEnd

            ''Interface name digital input Profile ID
            frmModule.tbProfileId.Text = Aux_Inputs_Strings(8).ToString.TrimEnd

        Catch ex As Exception
            ' Every exception from the body ends here. The exception itself is dropped and the
            ' caller only sees False, while controls written before the failure keep their new
            ' values.
            Return False
        End Try
        ' Reached only when every assignment above succeeded, including the final block. That
        ' block replaces the string-table names of inputs A to E, the input F, engine-temperature
        ' and DIH names, and the profile id with trimmed Aux_Inputs_Strings entries 0 to 8.
        Return True
    End Function
#End Region

End Module
