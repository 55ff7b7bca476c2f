' Copies a loaded configuration into the controls of the configuration screens. The configuration
' is held as one value per row in column 3 of the first table of frmMain.FileSavingDataSet. Row
' positions are fixed, so the row index alone decides which control a value reaches, and most
' numeric rows are divided by the matching entry in column 5 of Parameter_array_SGC421_R2 before
' they are shown. Packed values are decoded on the way: HHMM times, day/month/year date parts,
' ten- or eleven-point curves stored as x,y row pairs, and names centred in 32-character buffers.
' Some selections made early decide how later curve rows are read, so the order of steps matters.
' Any exception ends the work and yields False, and controls filled before it keep their new
' values.
Imports System.Data.SqlClient
Imports System.Math
Imports System.Globalization
Imports System.Runtime.InteropServices


Partial Module M_SGC421__R2

#Region "Init Functions"

    ''' <summary>
    ''' The dataset's first table must already hold every row up to index 550, because each access
    ''' uses a fixed row index and a shorter table throws on the first missing row. Returns True
    ''' only when every control was set. Otherwise the Catch returns False, and nothing is restored,
    ''' so the controls set before the failure keep the new values while later ones keep their old
    ''' values.
    ''' </summary>
    Public Function InitControlsFromXML_SGC421_R2() As Boolean
        ' One Try spans the whole load, so a single bad cell stops every later row from being
        ' applied, not only its own control. A bad cell can be a DBNull or non-numeric value under
        ' CInt, a number outside a NumericUpDown's Minimum and Maximum, a list index past a combo
        ' box's items, or a zero divisor.
        Try

            'fr config form
            frmModule.cbPowerOnMode.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(0).Item(3)), 193) 'ProfileR_PowerOnMode_5 
            ' CheckState takes the stored integer directly as a CheckState enum value: 0 clears
            ' the box, 1 checks it and 2 makes it indeterminate. Any other number is rejected by
            ' the control's setter, and the exception lands in the Catch.
            frmModule.chPowerOnLampTest.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3)) 'ProfileR_PowerOnLampTest_6 
            frmModule.chDeepSleepEn.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3)) 'ProfileR_DeepSleepMode_u8DeepSleepModeEn_7 
            frmModule.chHistogramEn.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(3).Item(3)) 'ProfileR_Histogram_u8HistogramEn_8 
            frmModule.chAutoClearWarningEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3)) 'ProfileR_AutoClear_u8AutoClearWarningEn_9 
            ' GetStringFromInteger receives the stored number and the list that names its values,
            ' and the string it returns becomes the selected item. Rows 0 to 11 feed frmModule one
            ' control per row. Row 6 is the exception among them: it goes straight into a
            ' NumericUpDown without any mapping.
            frmModule.cbLanguage.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3)), ProfileGCPanelLanguage) 'ProfileR_u6Language_10 
            ' Row 6 is assigned with neither scaling nor an explicit conversion, so the Object
            ' cell is converted to Decimal at run time. The value must already lie within
            ' udContrast's Minimum and Maximum.
            frmModule.udContrast.Value = frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3) 'ProfileR_Contrast_3 
            frmModule.chPowerSaveMode.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3)) 'ProfileR_PowerSave_u8PowerSaveEnable_12 
            frmModule.cbCommMode.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3)), ProfileCummType) 'ProfileR_CommMode_u6CommMode_13 
            ' This row is written through Text as the cell's string form, unlike the other numeric
            ' rows, which go through Value.
            frmModule.udMBSlave.Text = frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3).ToString() 'ProfileR_CommMode_Ut64ModbusNode
            frmModule.cbMBBaudrate.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(10).Item(3)), ProfileCBaudrate) 'ProfileR_CommMode_ModbusBaudrate_u8ModbusBaudrate_13
            frmModule.cbParityBit.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3)), Profile_SP_Enumeration) 'ProfileR_CommMode_ModbusParity_u8ModbusParity_13 
            ' The rows are not read in row order here. Both schedules, rows 19 to 30, come before
            ' the rows 12 to 18 group, which is handled further down. Each schedule takes six
            ' rows: enable, occurrence, day, start time, duration and load enable. So schedule 1
            ' uses rows 19 to 24 and schedule 2 uses rows 25 to 30.
            frmModule.cbSchedEnable1.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3) 'ProfileR_SchedulerEnable_1_u8SchedulerEnable_1_15
            ' The occurrence row is used directly as a list index, and a value past the end of the
            ' list throws. The index just set then picks the branch below: 0 is daily, 1 reads a
            ' week day, and any other index reads a month day.
            frmModule.cbShedOccur1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3) 'ProfileR_SchedulerOccursEnable_1_u8SchedulerOccursEnable_1_15
            If frmModule.cbShedOccur1.SelectedIndex = 0 Then
                ' The daily case reads no extra row. The note label is written only in this
                ' branch, so when the occurrence is not daily the label keeps whatever text it had
                ' before the call.
                frmModule.lblSchdDailyNote1.Text = "Runs Everyday"
                'nothinf for daily
            ElseIf frmModule.cbShedOccur1.SelectedIndex = 1 Then
                'week Day
                frmModule.cbSchedulerWeekDay1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3) 'ProfileR_SchedulerWeekDay_1_u8SchedulerWeekDay_1_15
            Else
                'Month Day
                frmModule.udSchedulerMonthDay1.Value = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3)) / Parameter_array_SGC421_R2(NumberOfAuxiliaryStings, 5)) 'ProfileR_SchedulerMonthDay_1_u8SchedulerMonthDay_1_15
            End If
            ' The start time is stored as one HHMM number. Integer division by 100 gives the hours
            ' and Mod 100 gives the minutes, so 1830 becomes 18 h 30 min and 905 becomes 9 h 5
            ' min. Converting through Double and then UInt32 rounds a fractional cell and throws
            ' on a negative one.
            Dim ll As UInt32 = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3))) 'ProfileR_SchedulerStartTime_1_u16SchedulerStartTime_1_15
            Dim schedTimeh1 As Integer = CInt(ll \ 100)
            Dim schedTimem1 As Integer = CInt(ll Mod 100)
            Dim dtfi As New System.Globalization.DateTimeFormatInfo
            dtfi.TimeSeparator = ":"
            'either way just display the start time in text box
            frmModule.dtpSchedulerStartTime1.Value = Today.AddHours(schedTimeh1).AddMinutes(schedTimem1)
            ' The duration uses the same HHMM packing: 230 splits into 2 for the hours box and 30
            ' for the minutes box. Each part passes through ToUInt16, which throws if the part
            ' exceeds 65535, and the NumericUpDown then applies its own range check.
            Dim ll2 As UInt32 = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3))) 'ProfileR_SchedulerDurationHrs_1_u16SchedulerDurationHrs_1_15
            frmModule.udSchedDurationHrs1.Value = CInt(Convert.ToUInt16(ll2 \ 100))
            frmModule.udSchedDurationMins1.Value = CInt(Convert.ToUInt16(ll2 Mod 100))
            ' This row is assigned from the raw cell without CInt, so it is converted at run time
            ' and must come out as 0, 1 or 2.
            frmModule.chSchdLoadEn1.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3) 'ProfileR_SchedulerLoadEnable_1_u8SchedulerLoadEnable_1_15

            ' The second schedule repeats the first block six rows later, on rows 25 to 30. Its
            ' week-day and month-day values share row 27. That row is read as a list index in one
            ' branch and divided by the row 27 divisor in the other, so which meaning applies
            ' depends on the occurrence index set from row 26.
            frmModule.cbSchedEnable2.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3) 'ProfileR_SchedulerEnable_2_u8SchedulerEnable_2_15
            frmModule.cbShedOccur2.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3) 'ProfileR_SchedulerOccursEnable_2_u8SchedulerOccursEnable_2_15
            If frmModule.cbShedOccur2.SelectedIndex = 0 Then
                frmModule.lblSchdDailyNote2.Text = "Runs Everyday"
                'nothinf for daily
            ElseIf frmModule.cbShedOccur2.SelectedIndex = 1 Then
                'week Day
                frmModule.cbSchedulerWeekDay2.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3) 'ProfileR_SchedulerWeekDay_2_u8SchedulerWeekDay_2_15
            Else
                'Month Day
                frmModule.udSchedulerMonthDay2.Value = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3)) / Parameter_array_SGC421_R2(27, 5)) 'ProfileR_SchedulerMonthDay_2_u8SchedulerMonthDay_2_15
            End If

            ' This is the same HHMM split as schedule 1, so a stored 645 gives 6 h 45 min. Today
            ' supplies the date part, and only hours and minutes come from the row. Because
            ' AddMinutes carries over, a minute part of 60 or more rolls into the next hour: 1075
            ' shows as 11:15.
            Dim ll22 As UInt32 = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3))) 'ProfileR_SchedulerStartTime_2_u16SchedulerStartTime_2_15
            Dim schedTimeh2 As Integer = CInt(ll22 \ 100)
            Dim schedTimem2 As Integer = CInt(ll22 Mod 100)

            'either way just display the start time in text box
            frmModule.dtpSchedulerStartTime2.Value = Today.AddHours(schedTimeh2).AddMinutes(schedTimem2)
            ' The duration is split into hours and minutes exactly as for schedule 1, with the
            ' same UInt16 limit on each part.
            Dim ll3 As UInt32 = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3))) 'ProfileR_SchedulerDurationHrs_2_u16SchedulerDurationHrs_2_15
            frmModule.udSchedDurationHrs2.Value = CInt(Convert.ToUInt16(ll3 \ 100))
            frmModule.udSchedDurationMins2.Value = CInt(Convert.ToUInt16(ll3 Mod 100))
            frmModule.chSchdLoadEn2.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3) 'ProfileR_SchedulerLoadEnable_2_u8SchedulerLoadEnable_2_15

            ' This group comes from rows 12 to 18, read after both schedules. Only the threshold
            ' in row 13 is divided by its divisor. The delay, on-duration and cyclic off and on
            ' rows are used unchanged, and rows 12 and 16 are check boxes.
            frmModule.chBtsEn.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3)) 'ProfileR_BTSEnable_15 
            ' Dividing the Object cell by the array entry uses late-bound arithmetic that yields a
            ' Double. With a divisor of 10, a stored 485 shows as 48.5. A zero divisor gives
            ' infinity or NaN, which CDec cannot convert, so the load would stop here.
            frmModule.udBtsTh.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3) / Parameter_array_SGC421_R2(13, 5)) 'ProfileR_BTSThreshold_15 
            frmModule.udBtsDelay.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3)) 'ProfileR_BTSDelay_15 
            frmModule.udBtsDGDuratn.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3)) 'ProfileR_BTSOnduration_15 
            frmModule.cbCyclicDGMode.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3)) 'ProfileR_BTSCyclicMode_15 
            frmModule.udCyclicDGModeOff.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3)) 'ProfileR_BTSCyclicModeOff_15 
            frmModule.udCyclicDGModeOn.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3)) 'ProfileR_BTSCyclicModeOn_15 
            frmModule.chNightModeEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3)) 'ProfileR_NightMode_u8NightModeEn_19
            ' NightModeStartTime, NightModeStartHour and NightModeStartMin are not declared in
            ' this function, so the decoded start time stays in them after the call. The same HHMM
            ' split applies: 2230 gives hour 22 and minute 30.
            NightModeStartTime = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3)) 'ProfileR_NightMode_u16NightModeStartTime_19
            NightModeStartHour = NightModeStartTime \ 100
            NightModeStartMin = NightModeStartTime Mod 100

            'either way just display the start time in text box
            frmModule.dpNIghtModeStartTime.Value = Today.AddHours(NightModeStartHour).AddMinutes(NightModeStartMin)
            ' The off duration in row 33 is used without scaling.
            frmModule.udNIghtModeOffDuration.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3)) 'ProfileR_NightMode_u16NightModeOffDuration_19

            'from digital inputs form
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3)), ProfileGCPanelNumeral_R2)
            ' Each digital input takes five consecutive rows: source, polarity, action, activation
            ' and delay. Input A uses rows 34 to 38, and each later input starts five rows further
            ' on, up to input 2I on rows 74 to 78. The delay row is used without scaling, and
            ' every source is named from ProfileGCPanelNumeral_R2.
            DigitalInputs.cbDIAPolarity.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3)), Profile_Polarity)
            DigitalInputs.cbDIAAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3)), Profile_Inputs_Actions)
            DigitalInputs.cbDIAActiv.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3)), Profile_Inputs_active)
            DigitalInputs.udDIADelay.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3))

            ' Input B reads rows 39 to 43 in the same five-row order.
            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3)), ProfileGCPanelNumeral_R2)
            DigitalInputs.cbDIBPolarity.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3)), Profile_Polarity)
            DigitalInputs.cbDIBAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3)), Profile_Inputs_Actions)
            DigitalInputs.cbDIBActiv.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(42).Item(3)), Profile_Inputs_active)
            DigitalInputs.udDIBDelay.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(43).Item(3))

            ' Input C reads rows 44 to 48.
            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(44).Item(3)), ProfileGCPanelNumeral_R2)
            DigitalInputs.cbDICPolarity.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(45).Item(3)), Profile_Polarity)
            DigitalInputs.cbDICAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(46).Item(3)), Profile_Inputs_Actions)
            DigitalInputs.cbDICActiv.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(47).Item(3)), Profile_Inputs_active)
            DigitalInputs.udDICDelay.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(48).Item(3))

            ' Input D reads rows 49 to 53.
            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(49).Item(3)), ProfileGCPanelNumeral_R2)
            DigitalInputs.cbDIDPolarity.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(50).Item(3)), Profile_Polarity)
            DigitalInputs.cbDIDAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(51).Item(3)), Profile_Inputs_Actions)
            DigitalInputs.cbDIDActiv.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(52).Item(3)), Profile_Inputs_active)
            DigitalInputs.udDIDDelay.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(53).Item(3))

            ' Input E reads rows 54 to 58.
            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(54).Item(3)), ProfileGCPanelNumeral_R2)
            DigitalInputs.cbDIEPolarity.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(55).Item(3)), Profile_Polarity)
            DigitalInputs.cbDIEAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(56).Item(3)), Profile_Inputs_Actions)
            DigitalInputs.cbDIEActiv.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(57).Item(3)), Profile_Inputs_active)
            DigitalInputs.udDIEDelay.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(58).Item(3))

            ' Input 2F reads rows 59 to 63.
            DigitalInputs.cbDI2FSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(59).Item(3)), ProfileGCPanelNumeral_R2)
            DigitalInputs.cbDI2FPolarity.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(60).Item(3)), Profile_Polarity)
            DigitalInputs.cbDI2FAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(61).Item(3)), Profile_Inputs_Actions)
            DigitalInputs.cbDI2FActiv.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(62).Item(3)), Profile_Inputs_active)
            DigitalInputs.udDI2FDelay.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(63).Item(3))

            ' Input 2G reads rows 64 to 68.
            DigitalInputs.cbDI2GSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(64).Item(3)), ProfileGCPanelNumeral_R2)
            DigitalInputs.cbDI2GPolarity.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(65).Item(3)), Profile_Polarity)
            DigitalInputs.cbDI2GAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(66).Item(3)), Profile_Inputs_Actions)
            DigitalInputs.cbDI2GActiv.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(67).Item(3)), Profile_Inputs_active)
            DigitalInputs.udDI2GDelay.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(68).Item(3))

            ' Input 2H reads rows 69 to 73.
            DigitalInputs.cbDI2HSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(69).Item(3)), ProfileGCPanelNumeral_R2)
            DigitalInputs.cbDI2HPolarity.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(70).Item(3)), Profile_Polarity)
            DigitalInputs.cbDI2HAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(71).Item(3)), Profile_Inputs_Actions)
            DigitalInputs.cbDI2HActiv.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(72).Item(3)), Profile_Inputs_active)
            DigitalInputs.udDI2HDelay.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(73).Item(3))

            ' Input 2I reads rows 74 to 78, the last block of this five-row layout.
            DigitalInputs.cbDI2ISource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(74).Item(3)), ProfileGCPanelNumeral_R2)
            DigitalInputs.cbDI2IPolarity.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(75).Item(3)), Profile_Polarity)
            DigitalInputs.cbDI2IAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(76).Item(3)), Profile_Inputs_Actions)
            DigitalInputs.cbDI2IActiv.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(77).Item(3)), Profile_Inputs_active)
            DigitalInputs.udDI2IDelay.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(78).Item(3))


            'from input sensor calibration
            InputSensorCalib.cbAnalogLOPResSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(79).Item(3)), Profile10_args_Sensor)
            ' This block starts at row 79 with the analog source. Rows 80 to 84 follow the same
            ' five-row digital input layout as above, and row 85 holds the circuit-fault action.
            ' Its curve occupies rows 86 to 105 and is read later, in the curve loop.
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(80).Item(3)), ProfileGCPanelNumeral_R2)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(81).Item(3)), Profile_Polarity)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(82).Item(3)), Profile_Inputs_Actions)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(83).Item(3)), Profile_Inputs_active)
            InputSensorCalib.udLOPResistiveDIDelay.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(84).Item(3))
            InputSensorCalib.cbLOPResCircuitFaultAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(85).Item(3)), Profile_Inputs_Actions)

            ' This block starts at row 106 with the source. Rows 107 to 111 are its digital input
            ' fields. Rows 112 to 116 hold the shutdown, warning and capacity values, rows 117 to
            ' 119 the theft settings, and row 120 the reference. Rows 121 to 140 hold its curve.
            InputSensorCalib.cbAnalogFLSSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(106).Item(3)), Profile11_args_Sensor)
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(107).Item(3)), ProfileGCPanelNumeral_R2)
            InputSensorCalib.cbDIHPolarity.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(108).Item(3)), Profile_Polarity)
            InputSensorCalib.cbDIHAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(109).Item(3)), Profile_Inputs_Actions)
            InputSensorCalib.cbDIHActiv.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(110).Item(3)), Profile_Inputs_active)
            ' Unlike the delays of the other digital inputs, this delay row is divided by its
            ' divisor.
            InputSensorCalib.udDIHDelay.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(111).Item(3) / Parameter_array_SGC421_R2(111, 5))

            'shutdown
            InputSensorCalib.chFlsShutdownEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(112).Item(3))
            ' Shutdown and warning each pair an enable row with a scaled threshold row: 112 with
            ' 113, and 114 with 115.
            InputSensorCalib.udFuelShutThresh.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(113).Item(3) / Parameter_array_SGC421_R2(113, 5))

            'Warning
            InputSensorCalib.chFlsWarningEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(114).Item(3))
            InputSensorCalib.udFuelNotThresh.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(115).Item(3) / Parameter_array_SGC421_R2(115, 5))

            ' The capacity is divided by its divisor, and CDec turns the Double result into the
            ' Decimal that Value needs.
            InputSensorCalib.udFuelCap.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(116).Item(3) / Parameter_array_SGC421_R2(116, 5))
            ' The theft enable is assigned from the raw cell without CInt, so it is converted at
            ' run time.
            InputSensorCalib.chFuelTheftAlarm.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(117).Item(3) ' ProfileR2_FuelConsum_u8FuelTheftEn_49
            InputSensorCalib.udFuelTheftTh.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(118).Item(3) / Parameter_array_SGC421_R2(118, 5)) 'ProfileR2_FuelConsum_u8FuelTheftThresh_49
            InputSensorCalib.cbFuelAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(119).Item(3)), Profile_Inputs_Actions)
            InputSensorCalib.cbFlsReference.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(120).Item(3)), ProfileFuelLvlSens)

            'hwt
            InputSensorCalib.cbAnalogHwtSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(141).Item(3)), Profile13_args_Sensor)
            ' This block has the same shape as the one at row 79. Row 141 is the source, rows 142
            ' to 146 the digital input, row 147 the circuit-fault action, and rows 148 to 167 the
            ' curve.
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(142).Item(3)), ProfileGCPanelNumeral_R2)
            InputSensorCalib.cbEngineTempDIPolarity.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(143).Item(3)), Profile_Polarity)
            InputSensorCalib.cbEngineTempDIAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(144).Item(3)), Profile_Inputs_Actions)
            InputSensorCalib.cbEngineTempDIActivation.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(145).Item(3)), Profile_Inputs_active)
            InputSensorCalib.udEngineTempDIDelay.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(146).Item(3))
            InputSensorCalib.cbEngineTempCktFaultAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(147).Item(3)), Profile_Inputs_Actions)
            'shut dow hwt
            InputSensorCalib.cbS1SensorSelection.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(168).Item(3)), Profile14_args_Sensor)
            ' This block starts at row 168 with the selection. Rows 169 to 173 are the digital
            ' input and row 174 is the threshold type. Rows 175 to 178 hold shutdown and warning,
            ' rows 180 to 183 the shelter settings, and rows 184 to 203 the curve. Row 179 is read
            ' later, because which control receives it depends on the selection made from row 168.
            InputSensorCalib.cbDIMSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(169).Item(3)), ProfileGCPanelNumeral_R2)
            InputSensorCalib.cbDIMPolarity.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(170).Item(3)), Profile_Polarity)
            InputSensorCalib.cbDIMAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(171).Item(3)), Profile_Inputs_Actions)
            InputSensorCalib.cbDIMActiv.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(172).Item(3)), Profile_Inputs_active)
            InputSensorCalib.udDIMDelay.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(173).Item(3))
            InputSensorCalib.cbS1AuxThresholdType.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(174).Item(3)), SHSA_Shutdown_w_alarm_enumeration)
            InputSensorCalib.chS1AuxShutdownEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(175).Item(3))
            ' These assignments skip CDec, so the late-bound Double result is converted implicitly
            ' to the Decimal Value. It must still fall inside the control's range.
            InputSensorCalib.udS1AuxShutdownThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(176).Item(3) / Parameter_array_SGC421_R2(176, 5)
            InputSensorCalib.chS1AuxWarningEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(177).Item(3))
            InputSensorCalib.udS1AuxWarningThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(178).Item(3) / Parameter_array_SGC421_R2(178, 5)
            ' The shelter thresholds, monitoring delay and run duration are loaded whatever sensor
            ' is selected, each divided by the divisor for its own row.
            InputSensorCalib.udS1ShelterHighThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(180).Item(3) / Parameter_array_SGC421_R2(180, 5)
            InputSensorCalib.udS1ShelterLowThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(181).Item(3) / Parameter_array_SGC421_R2(181, 5)
            InputSensorCalib.udS1ShelterMonitoringDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(182).Item(3) / Parameter_array_SGC421_R2(182, 5)
            InputSensorCalib.udS1ShelterDGRunDuration.Value = frmMain.FileSavingDataSet.Tables(0).Rows(183).Item(3) / Parameter_array_SGC421_R2(183, 5)
            ' This block starts at row 204 with the selection. Rows 205 to 209 are the digital
            ' input and row 210 is the threshold type. Rows 211 to 214 hold shutdown and warning,
            ' row 215 the circuit-fault action, and rows 216 to 235 the curve.
            InputSensorCalib.cbS2SensorSelection.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(204).Item(3)), shared_CommonSensor)
            InputSensorCalib.cbDINSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(205).Item(3)), ProfileGCPanelNumeral_R2)
            InputSensorCalib.cbDINPolarity.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(206).Item(3)), Profile_Polarity)
            InputSensorCalib.cbDINAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(207).Item(3)), Profile_Inputs_Actions)
            InputSensorCalib.cbDINActiv.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(208).Item(3)), Profile_Inputs_active)
            InputSensorCalib.udDINDelay.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(209).Item(3))
            InputSensorCalib.cbS2ThresholdType.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(210).Item(3)), SHSA_Shutdown_w_alarm_enumeration)
            InputSensorCalib.chS2ShutdownEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(211).Item(3))
            InputSensorCalib.udS2ShutdownThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(212).Item(3) / Parameter_array_SGC421_R2(212, 5)
            InputSensorCalib.chS2WarningEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(213).Item(3))
            InputSensorCalib.udS2WarningThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(214).Item(3) / Parameter_array_SGC421_R2(214, 5)
            InputSensorCalib.cbS2CircuitFaultAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(215).Item(3)), Profile_Inputs_Actions)
            'from low oil pressure----------------------------------
            InputSensorCalib.cbLOPCurrSelectn.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(236).Item(3)), SDOS_Sensor_enumeration)
            ' The block selected through cbLOPCurrSelectn starts at row 236. Rows 237 to 241 are
            ' the digital input and row 242 is the threshold type. Rows 243 to 246 hold shutdown
            ' and warning, row 247 the circuit-fault action, and rows 248 to 267 the curve.
            InputSensorCalib.cbDIOSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(237).Item(3)), ProfileGCPanelNumeral_R2)
            InputSensorCalib.cbDIOPolarity.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(238).Item(3)), Profile_Polarity)
            InputSensorCalib.cbDIOAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(239).Item(3)), Profile_Inputs_Actions)
            InputSensorCalib.cbDIOActivation.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(240).Item(3)), Profile_Inputs_active)
            InputSensorCalib.udDIODelay.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(241).Item(3))
            InputSensorCalib.cbS3ThresholdType.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(242).Item(3)), SHSA_Shutdown_w_alarm_enumeration)
            InputSensorCalib.chLOPCurShtEn.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(243).Item(3))
            InputSensorCalib.udLOPCurShtThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(244).Item(3) / Parameter_array_SGC421_R2(244, 5)
            InputSensorCalib.chLOPCurWarnEn.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(245).Item(3))
            InputSensorCalib.udLOPCurWarnThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(246).Item(3) / Parameter_array_SGC421_R2(246, 5)
            InputSensorCalib.cbS3CircuitFaultAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(247).Item(3)), Profile_Inputs_Actions)
            'S4
            InputSensorCalib.cbS4SensorSelection.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(268).Item(3)), SpeedBias_4adaptations)
            ' The S4 block starts at row 268 with the selection. Rows 269 to 273 are the digital
            ' input and row 274 is the threshold type. Rows 275 to 278 hold shutdown and warning,
            ' row 279 the circuit-fault action, and rows 280 to 299 the curve.
            InputSensorCalib.cbS4DigitalInputSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(269).Item(3)), ProfileGCPanelNumeral_R2)
            InputSensorCalib.cbS4DigitalInputPolarity.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(270).Item(3)), Profile_Polarity)
            InputSensorCalib.cbS4DigitalInputAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(271).Item(3)), Profile_Inputs_Actions)
            InputSensorCalib.cbS4DigitalInputActivation.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(272).Item(3)), Profile_Inputs_active)
            InputSensorCalib.udS4DigitalInputDelay.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(273).Item(3))
            InputSensorCalib.cbS4ThresholdType.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(274).Item(3)), SHSA_Shutdown_w_alarm_enumeration)
            InputSensorCalib.chS4ShutdownEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(275).Item(3))
            InputSensorCalib.udS4ShutdownThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(276).Item(3) / Parameter_array_SGC421_R2(276, 5)
            InputSensorCalib.chS4WarningEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(277).Item(3))
            Dim s4WarningValue = frmMain.FileSavingDataSet.Tables(0).Rows(278).Item(3) / Parameter_array_SGC421_R2(278, 5)
            InputSensorCalib.udS4WarningThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(278).Item(3) / Parameter_array_SGC421_R2(278, 5)
            InputSensorCalib.cbS4CircuitFaultAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(279).Item(3)), Profile_Inputs_Actions)

            ' Curves are stored as x,y pairs on consecutive rows: point i has x at base + 2i and y
            ' at base + 2i + 1. For example, point 3 of the first curve has x in row 92 and y in
            ' row 93. These four curves are read whatever sensor is selected. Their x values are
            ' shown raw and their y values are divided by the row divisor, except the tbETy curve,
            ' which is shifted instead.
            For i = 0 To 9
                ' tbLOPx and the other curve text box arrays are indexed 0 to 9 here, so each must
                ' hold at least ten boxes.
                InputSensorCalib.tbLOPx(i).Text = frmMain.FileSavingDataSet.Tables(0).Rows(86 + 2 * i).Item(3).ToString
                InputSensorCalib.tbLOPy(i).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(87 + 2 * i).Item(3) / Parameter_array_SGC421_R2(87 + 2 * i, 5)).ToString

                InputSensorCalib.tbETx(i).Text = frmMain.FileSavingDataSet.Tables(0).Rows(148 + 2 * i).Item(3).ToString
                ' These y values are shifted rather than scaled: 273 is subtracted, so a stored
                ' 358 is shown as 85.
                InputSensorCalib.tbETy(i).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(149 + 2 * i).Item(3) - 273).ToString

                InputSensorCalib.tbFLSx(i).Text = frmMain.FileSavingDataSet.Tables(0).Rows(121 + 2 * i).Item(3).ToString
                ' This curve occupies rows 121 to 140, just before the block that starts at row
                ' 141.
                InputSensorCalib.tbFLSy(i).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(122 + 2 * i).Item(3) / Parameter_array_SGC421_R2(122 + 2 * i, 5)).ToString
                InputSensorCalib.tbS2x(i).Text = frmMain.FileSavingDataSet.Tables(0).Rows(216 + 2 * i).Item(3).ToString
                InputSensorCalib.tbS2y(i).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(217 + 2 * i).Item(3) / Parameter_array_SGC421_R2(217 + 2 * i, 5)).ToString
            Next
            ' Row 179 and the S1 curve are read according to the selection made from row 168.
            ' SelectedItem is an Object, so the comparison is a late-bound string compare. When
            ' nothing is selected, neither string matches and the Else branch runs.
            If InputSensorCalib.cbS1SensorSelection.SelectedItem = "S1 Sensor" Then
                ' For the S1 Sensor selection, row 179 goes to cbS1AuxCircuitFaultAction. Each y
                ' value is divided by 10 instead of by the row's divisor, so 455 shows as 45.5,
                ' and the quotient reaches Text through an implicit conversion.
                InputSensorCalib.cbS1AuxCircuitFaultAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(179).Item(3)), Profile_Inputs_Actions)
                For i = 0 To 9

                    InputSensorCalib.tbS1x(i).Text = frmMain.FileSavingDataSet.Tables(0).Rows(184 + 2 * i).Item(3).ToString
                    InputSensorCalib.tbS1y(i).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(185 + 2 * i).Item(3) / 10)
                Next
            ElseIf InputSensorCalib.cbS1SensorSelection.SelectedItem = "Shelter Temperature Sensor" Then
                ' For the shelter sensor selection, the same row 179 feeds
                ' pS1ShelterCktFaultAction instead. The y values are shifted by 273 in the same
                ' way as the tbETy curve, so 358 shows as 85.
                InputSensorCalib.pS1ShelterCktFaultAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(179).Item(3)), Profile_Inputs_Actions)
                For i = 0 To 9
                    InputSensorCalib.tbS1x(i).Text = frmMain.FileSavingDataSet.Tables(0).Rows(184 + 2 * i).Item(3).ToString
                    InputSensorCalib.tbS1y(i).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(185 + 2 * i).Item(3) - 273)
                Next
            Else
                ' Any other selection still loads row 179 into the auxiliary control, but it
                ' leaves the S1 curve text boxes untouched, so they keep the values they held
                ' before the call.
                InputSensorCalib.cbS1AuxCircuitFaultAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(179).Item(3)), Profile_Inputs_Actions)
            End If
            ' The curve on rows 248 to 267 is read with x unscaled for the three listed
            ' selections. For 0-5V it is read with x divided by 10, so a stored 25 shows as 2.5.
            ' Both cases divide y by the row divisor. For any other selection these rows are
            ' skipped and the boxes keep their earlier text.
            If InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "S3 Sensor" Or InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "4-20mA Sensor" Or InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "Lube Oil Pressure" Then
                For i = 0 To 9
                    'x-range
                    InputSensorCalib.tbLOPCurrx(i).Text = frmMain.FileSavingDataSet.Tables(0).Rows(248 + 2 * i).Item(3).ToString
                    'y-range
                    InputSensorCalib.tbLOPCurry(i).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(249 + 2 * i).Item(3) / Parameter_array_SGC421_R2(249 + 2 * i, 5)).ToString
                Next
            ElseIf InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "0-5V Sensor" Then
                For i = 0 To 9
                    'x-range
                    InputSensorCalib.tbLOPCurrx(i).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(248 + 2 * i).Item(3) / 10)
                    'y-range
                    InputSensorCalib.tbLOPCurry(i).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(249 + 2 * i).Item(3) / Parameter_array_SGC421_R2(249 + 2 * i, 5)).ToString

                Next
            End If
            '-------S4
            If InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor" Or InputSensorCalib.cbS4SensorSelection.SelectedItem = "4-20mA Sensor" Then
                ' S4 uses the same scheme on rows 280 to 299. Only two selections read x unscaled
                ' here, and 0-5V again divides x by 10.
                For i = 0 To 9
                    'x-range
                    InputSensorCalib.tbS4x(i).Text = frmMain.FileSavingDataSet.Tables(0).Rows(280 + 2 * i).Item(3).ToString
                    'y-range
                    InputSensorCalib.tbS4y(i).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(281 + 2 * i).Item(3) / Parameter_array_SGC421_R2(281 + 2 * i, 5)).ToString
                Next
            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "0-5V Sensor" Then
                For i = 0 To 9
                    'x-range
                    InputSensorCalib.tbS4x(i).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(280 + 2 * i).Item(3) / 10)
                    'y-range
                    InputSensorCalib.tbS4y(i).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(281 + 2 * i).Item(3) / Parameter_array_SGC421_R2(281 + 2 * i, 5)).ToString

                Next
            End If


            'from output form
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(300).Item(3)), ProfileOutputFunctions)  'ProfileR4_Relay_u8OutputFunction_44 
            ' The outputs interleave two rows each, function then polarity. Output A uses rows 300
            ' and 301, output B rows 302 and 303, and so on up to PfcB on rows 316 and 317. All
            ' nine function rows are read first, and the polarity rows follow.
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(302).Item(3)), ProfileOutputFunctions) 'ProfileR4_Relay_u8OutputFunction_45 
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(304).Item(3)), ProfileOutputFunctions) 'ProfileR4_Relay_u8OutputFunction_46
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(306).Item(3)), ProfileOutputFunctions) 'ProfileR4_Relay_u8OutputFunction_47
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(308).Item(3)), ProfileOutputFunctions) 'ProfileR4_Relay_u8OutputFunction_48
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(310).Item(3)), ProfileOutputFunctions) 'ProfileR4_Relay_u8OutputFunction_49
            frmOutputs.cbDOGSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(312).Item(3)), ProfileOutputFunctions) ' ProfileR4_Relay_u8OutputFunction_50
            frmOutputs.cbDOPfcASource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(314).Item(3)), ProfileOutputFunctions) 'ProfileR4_Relay_u8OutputFunction_51
            frmOutputs.cbDOPfcBSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(316).Item(3)), ProfileOutputFunctions) 'ProfileR4_Relay_u8OutputFunction_52

            ' The polarity rows are the odd rows 301 to 317, each mapped through
            ' ProfileStringOutputPolarity.
            frmOutputs.cbDOAPol.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(301).Item(3)), ProfileStringOutputPolarity) 'ProfileR4_Relay_u8OutputFunction_53 
            frmOutputs.cbDOBPol.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(303).Item(3)), ProfileStringOutputPolarity) 'ProfileR4_Relay_u8OutputFunction_54
            frmOutputs.cbDOCPol.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(305).Item(3)), ProfileStringOutputPolarity) 'ProfileR4_Relay_u8OutputFunction_55
            frmOutputs.cbDODPol.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(307).Item(3)), ProfileStringOutputPolarity) 'ProfileR4_Relay_u8OutputFunction_56
            frmOutputs.cbDOEPol.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(309).Item(3)), ProfileStringOutputPolarity) 'ProfileR4_Relay_u8OutputFunction_57
            frmOutputs.cbDOFPol.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(311).Item(3)), ProfileStringOutputPolarity) 'ProfileR4_Relay_u8OutputFunction_58
            frmOutputs.cbDOGPol.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(313).Item(3)), ProfileStringOutputPolarity) ' ProfileR4_Relay_u8OutputFunction_59
            frmOutputs.cbDOPfcAPol.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(315).Item(3)), ProfileStringOutputPolarity) 'ProfileR4_Relay_u8OutputFunction_60
            frmOutputs.cbDOPfcBPol.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(317).Item(3)), ProfileStringOutputPolarity) 'ProfileR4_Relay_u8OutputFunction_61

            'timers
            frmTimers.udCrankTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(318).Item(3) / Parameter_array_SGC421_R2(318, 5) 'ProfileR3_Timers_u8CrankTime_19 
            ' Timer rows 318 to 336 are each divided by their own divisor without CDec, so the
            ' implicit Double-to-Decimal conversion and the control's range check both apply.
            frmTimers.udCrankRest.Value = frmMain.FileSavingDataSet.Tables(0).Rows(319).Item(3) / Parameter_array_SGC421_R2(319, 5) 'ProfileR3_Timers_u8CrankRest_19 
            frmTimers.udManStartDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(320).Item(3) / Parameter_array_SGC421_R2(320, 5) 'ProfileR3_Timers_u16SingleBTSStartDelay_19 
            frmTimers.udAutoStartDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(321).Item(3) / Parameter_array_SGC421_R2(321, 5) 'ProfileR3_Timers_u16MultipleBTSStartDelay_19 
            frmTimers.udMonOn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(322).Item(3) / Parameter_array_SGC421_R2(322, 5) 'ProfileR3_Timers_u8GCBBackCloseDelay_19 
            frmTimers.udMainsTrans.Value = frmMain.FileSavingDataSet.Tables(0).Rows(323).Item(3) / Parameter_array_SGC421_R2(323, 5) 'ProfileR3_Timers_u16MainsTransientDelay_19 
            frmTimers.udGenTrans.Value = frmMain.FileSavingDataSet.Tables(0).Rows(324).Item(3) / Parameter_array_SGC421_R2(324, 5) 'ProfileR3_Timers_u16GenTransientDelay_19 
            frmTimers.udWarmUpDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(325).Item(3) / Parameter_array_SGC421_R2(325, 5)  'ProfileR3_Timers_u8WarmUpDelay_19 
            frmTimers.udReturnDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(326).Item(3) / Parameter_array_SGC421_R2(326, 5) 'ProfileR3_Timers_u8CoolDownDelay_19 
            frmTimers.udCoolTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(327).Item(3) / Parameter_array_SGC421_R2(327, 5) 'ProfileR3_Timers_u8EngCoolTime_19 
            ' Rows 328 and 329 appear in the opposite order to the statements: udStopSol takes row
            ' 329 and udFailStop takes row 328. The row index, not the statement position, decides
            ' which field a value reaches.
            frmTimers.udStopSol.Value = frmMain.FileSavingDataSet.Tables(0).Rows(329).Item(3) / Parameter_array_SGC421_R2(329, 5) 'ProfileR3_Timers_u8EngStopSolDelay_19 
            frmTimers.udFailStop.Value = frmMain.FileSavingDataSet.Tables(0).Rows(328).Item(3) / Parameter_array_SGC421_R2(328, 5) 'ProfileR3_Timers_u16EngFailtoStopDelay_19
            frmTimers.udTransTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(330).Item(3) / Parameter_array_SGC421_R2(330, 5) 'ProfileR3_Timers_u8ManCBCloseDelay_19 
            ' Rows 331 to 336 feed the six numbered module timer boxes in order.
            frmTimers.ud1ModuleTimers.Value = frmMain.FileSavingDataSet.Tables(0).Rows(331).Item(3) / Parameter_array_SGC421_R2(331, 5) 'ProfileR3_Timers_u16GenLoadDelay1_19 
            frmTimers.ud2ModuleTimers.Value = frmMain.FileSavingDataSet.Tables(0).Rows(332).Item(3) / Parameter_array_SGC421_R2(332, 5) 'ProfileR3_Timers_u16GenLoadDelay2_19 
            frmTimers.ud3ModuleTimers.Value = frmMain.FileSavingDataSet.Tables(0).Rows(333).Item(3) / Parameter_array_SGC421_R2(333, 5) 'ProfileR3_Timers_u16GenLoadDelay3_19 
            frmTimers.ud4ModuleTimers.Value = frmMain.FileSavingDataSet.Tables(0).Rows(334).Item(3) / Parameter_array_SGC421_R2(334, 5) 'ProfileR3_Timers_u16GenLoadDelay4_19 
            frmTimers.ud5ModuleTimers.Value = frmMain.FileSavingDataSet.Tables(0).Rows(335).Item(3) / Parameter_array_SGC421_R2(335, 5) 'ProfileR3_Timers_u16GenLoadDelay5_19 
            frmTimers.ud6ModuleTimers.Value = frmMain.FileSavingDataSet.Tables(0).Rows(336).Item(3) / Parameter_array_SGC421_R2(336, 5) 'ProfileR3_Timers_u16GenLoadDelay6_19 
            'from generator
            frmGenerator.rbAltFitYes.Checked = Convert.ToBoolean(Convert.ToInt16(frmMain.FileSavingDataSet.Tables(0).Rows(337).Item(3)))
            ' Both radio buttons come from row 337. Any nonzero value checks Yes and clears No,
            ' and zero does the reverse, so exactly one ends up checked. A value outside the Int16
            ' range throws.
            frmGenerator.rbAltFitNo.Checked = Not Convert.ToBoolean(Convert.ToInt16(frmMain.FileSavingDataSet.Tables(0).Rows(337).Item(3)))
            frmGenerator.cbPoles.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(338).Item(3)), ProfileStringPowerFactor)
            frmGenerator.cbACSys.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(339).Item(3)), ProfileSystemSetup_enumeration)
            ' Load voltage and frequency are each divided by the divisor for their own row.
            frmGenerator.udLoadVolt.Value = frmMain.FileSavingDataSet.Tables(0).Rows(340).Item(3) / Parameter_array_SGC421_R2(340, 5)
            frmGenerator.udLoadFreq.Value = frmMain.FileSavingDataSet.Tables(0).Rows(341).Item(3) / Parameter_array_SGC421_R2(341, 5)
            frmGenerator.chAltPhRevDetection.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(342).Item(3))
            frmGenerator.cbDGPhaseRotAct.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(343).Item(3)), Profile_Inputs_Actions)
            frmGenerator.cbLMAutoLoadTfr.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(344).Item(3))
            frmGenerator.chAltWaveDetection.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(345).Item(3))
            'under volt
            frmGenerator.chUVShut.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(346).Item(3))
            ' Voltage protection spans rows 346 to 353 as enable and threshold pairs.
            ' Under-voltage shutdown uses 346 and 347, under-voltage warning 348 and 349,
            ' over-voltage shutdown 350 and 351, and over-voltage warning 352 and 353. The
            ' statements take both shutdowns first, so the rows are not read in order.
            frmGenerator.udUVShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(347).Item(3) / Parameter_array_SGC421_R2(347, 5)
            'over volt
            frmGenerator.chOVShut.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(350).Item(3))
            frmGenerator.udOVShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(351).Item(3) / Parameter_array_SGC421_R2(351, 5)
            'alarm
            frmGenerator.chUVWar.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(348).Item(3))
            frmGenerator.udUVWarTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(349).Item(3) / Parameter_array_SGC421_R2(349, 5)
            frmGenerator.chOVWar.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(352).Item(3))
            frmGenerator.udOVWarTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(353).Item(3) / Parameter_array_SGC421_R2(353, 5)
            'UF
            frmGenerator.chUFShut.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(354).Item(3))
            ' Frequency protection repeats that layout on rows 354 to 361: under-frequency
            ' shutdown, under-frequency warning, over-frequency shutdown, then over-frequency
            ' warning, again with the shutdowns read first.
            frmGenerator.udUFShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(355).Item(3) / Parameter_array_SGC421_R2(355, 5)
            'OF
            frmGenerator.chOFShut.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(358).Item(3))
            frmGenerator.udOFShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(359).Item(3) / Parameter_array_SGC421_R2(359, 5)
            'alarm
            frmGenerator.chUFWar.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(356).Item(3))
            frmGenerator.udUFWarTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(357).Item(3) / Parameter_array_SGC421_R2(357, 5)
            frmGenerator.chOFWar.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(360).Item(3))
            frmGenerator.udOFWarTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(361).Item(3) / Parameter_array_SGC421_R2(361, 5)
            'overrcurrent
            frmGenerator.udCTPri.Value = frmMain.FileSavingDataSet.Tables(0).Rows(362).Item(3) / Parameter_array_SGC421_R2(362, 5)
            ' The current settings run from row 362 to row 374. They are the CT primary, the
            ' over-current action, threshold and delay, and the CT location. Then come the
            ' fan/earth current input, its ratio, the high and low actions, thresholds and delay,
            ' and finally the generator rating.
            frmGenerator.cbOCAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(363).Item(3)), Profile_Inputs_Actions)
            frmGenerator.udOCTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(364).Item(3) / Parameter_array_SGC421_R2(364, 5)
            frmGenerator.udOCDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(365).Item(3) / Parameter_array_SGC421_R2(365, 5)
            frmGenerator.cbCTLocation.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(366).Item(3)), ProfileCtLocation)
            frmGenerator.cbFanEarthCurrentMonitoring.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(367).Item(3)), ProfileFanCurrentAnalogInput)
            frmGenerator.udFanCtRatio.Value = frmMain.FileSavingDataSet.Tables(0).Rows(368).Item(3) / Parameter_array_SGC421_R2(368, 5)
            frmGenerator.cbFanHighAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(369).Item(3)), Profile_Inputs_Actions)
            frmGenerator.udFanHighThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(370).Item(3) / Parameter_array_SGC421_R2(370, 5)
            frmGenerator.udFanCurrDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(371).Item(3) / Parameter_array_SGC421_R2(371, 5)
            frmGenerator.cbFanLowAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(372).Item(3)), Profile_Inputs_Actions)
            frmGenerator.udFanLowThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(373).Item(3) / Parameter_array_SGC421_R2(373, 5)
            frmGenerator.udGenRate.Value = frmMain.FileSavingDataSet.Tables(0).Rows(374).Item(3) / Parameter_array_SGC421_R2(374, 5)
            'overload
            frmGenerator.cbOLAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(375).Item(3)), Profile_Inputs_Actions)
            ' Overload and load unbalance each use an action row followed by a scaled threshold
            ' and a scaled delay, on rows 375 to 377 and 378 to 380. Rows 381 and 382 hold the
            ' external trip enable and its threshold.
            frmGenerator.udLoadMonTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(376).Item(3) / Parameter_array_SGC421_R2(376, 5)
            frmGenerator.udOLDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(377).Item(3) / Parameter_array_SGC421_R2(377, 5)
            frmGenerator.cbLoadUnbalAction1.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(378).Item(3)), Profile_Inputs_Actions)
            frmGenerator.udLoadUnbalTh1.Value = frmMain.FileSavingDataSet.Tables(0).Rows(379).Item(3) / Parameter_array_SGC421_R2(379, 5)
            frmGenerator.udLoadUnbalDelay1.Value = frmMain.FileSavingDataSet.Tables(0).Rows(380).Item(3) / Parameter_array_SGC421_R2(380, 5)
            frmGenerator.chExtOLTripEn.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(381).Item(3))
            frmGenerator.udExtOLTripThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(382).Item(3) / Parameter_array_SGC421_R2(382, 5)

            'frm mains
            frmMains.chMainsMonEn.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(383).Item(3))
            ' The mains settings occupy rows 383 to 399. The first five are monitoring enable,
            ' system type, phase reversal detection, its action and partial healthy detection.
            ' Four protection groups follow, each with an enable, a trip level and a return level.
            frmMains.cbMainsSys11.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(384).Item(3)), ProfileSystemSetup_enumeration)
            frmMains.cbMainsPhRevDetection.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(385).Item(3))
            frmMains.cbMainsPhaseRotAct.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(386).Item(3)), ProfileMainsFitsStrings)
            frmMains.chMainsPartialHealthyDetect.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(387).Item(3))
            'ub
            frmMains.chUVEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(388).Item(3))
            frmMains.udUVTrip.Value = frmMain.FileSavingDataSet.Tables(0).Rows(389).Item(3) / Parameter_array_SGC421_R2(389, 5)
            ' Trip and return are separate rows, so rows 389 and 390 are each divided by their own
            ' divisor.
            frmMains.udUVReturn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(390).Item(3) / Parameter_array_SGC421_R2(390, 5) 'prgmainsy 7.1
            'ov
            frmMains.chOVEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(391).Item(3))
            frmMains.udOVTrip.Value = frmMain.FileSavingDataSet.Tables(0).Rows(392).Item(3) / Parameter_array_SGC421_R2(392, 5)
            frmMains.udOVReturn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(393).Item(3) / Parameter_array_SGC421_R2(393, 5)
            'uf
            frmMains.chUFEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(394).Item(3))
            frmMains.udUFTrip.Value = frmMain.FileSavingDataSet.Tables(0).Rows(395).Item(3) / Parameter_array_SGC421_R2(395, 5)
            frmMains.udUFReturn.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(396).Item(3) / Parameter_array_SGC421_R2(396, 5))
            'of
            frmMains.chOFEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(397).Item(3))
            frmMains.udOFTrip.Value = frmMain.FileSavingDataSet.Tables(0).Rows(398).Item(3) / Parameter_array_SGC421_R2(398, 5)
            frmMains.udOFReturn.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(399).Item(3) / Parameter_array_SGC421_R2(399, 5))
            'from engine tab
            frmEngine.udStartAttempts.Value = frmMain.FileSavingDataSet.Tables(0).Rows(400).Item(3) / Parameter_array_SGC421_R2(400, 5)
            ' The engine settings start at row 400 with start attempts, which is also divided by a
            ' divisor. Rows 401 and 402 pair an enable with a scaled threshold.
            frmEngine.chDisOil.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(401).Item(3))
            frmEngine.udDisOilTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(402).Item(3) / Parameter_array_SGC421_R2(402, 5)
            'EngineTabPres_Start_Switch_Sensor
            frmEngine.chPresMonStartSwitch.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(403).Item(3))
            ' Rows 403 to 405 are three independent check boxes, each taking the stored 0, 1 or 2.
            frmEngine.chPresMonStartSensor.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(404).Item(3))
            frmEngine.chDisOilSwitch.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(405).Item(3))
            frmEngine.udPresTranTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(406).Item(3) / Parameter_array_SGC421_R2(406, 5)
            frmEngine.udDisFreq.Value = frmMain.FileSavingDataSet.Tables(0).Rows(407).Item(3) / Parameter_array_SGC421_R2(407, 5)
            frmEngine.udDisSpeed.Value = frmMain.FileSavingDataSet.Tables(0).Rows(408).Item(3) / Parameter_array_SGC421_R2(408, 5)
            frmEngine.cbChrgAltVolten.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(409).Item(3))
            frmEngine.udChrgAltVoltThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(410).Item(3) / Parameter_array_SGC421_R2(410, 5)
            ' The speed source is a list selection from row 411. It is followed by the scaled
            ' teeth count and the under- and over-speed settings on rows 412 to 418.
            frmEngine.cbEngineSpeed.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(411).Item(3)), ProfileChoice)
            frmEngine.udTeeth.Value = frmMain.FileSavingDataSet.Tables(0).Rows(412).Item(3) / Parameter_array_SGC421_R2(412, 5)
            frmEngine.chUSShut.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(413).Item(3))
            frmEngine.udUSShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(414).Item(3) / Parameter_array_SGC421_R2(414, 5)
            frmEngine.udUSShutDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(415).Item(3) / Parameter_array_SGC421_R2(415, 5)
            frmEngine.udOSShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(416).Item(3) / Parameter_array_SGC421_R2(416, 5)
            frmEngine.udOSShutDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(417).Item(3) / Parameter_array_SGC421_R2(417, 5)
            frmEngine.udOvrSpdLmit2.Value = frmMain.FileSavingDataSet.Tables(0).Rows(418).Item(3) / Parameter_array_SGC421_R2(418, 5)

            ' These checks use triplets of action, scaled threshold and scaled delay. Low battery
            ' uses rows 419 to 421, high battery rows 422 to 424, and the cbCA group rows 425 to
            ' 427.
            frmEngine.cbLowBatAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(419).Item(3)), Profile_Inputs_Actions)
            frmEngine.udLowBatTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(420).Item(3) / Parameter_array_SGC421_R2(420, 5)
            frmEngine.udLowBatDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(421).Item(3) / Parameter_array_SGC421_R2(421, 5)
            frmEngine.cbHighBatAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(422).Item(3)), Profile_Inputs_Actions)
            frmEngine.udHighBatTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(423).Item(3) / Parameter_array_SGC421_R2(423, 5)
            frmEngine.udHighBatDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(424).Item(3) / Parameter_array_SGC421_R2(424, 5)
            frmEngine.cbCAAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(425).Item(3)), Profile_Inputs_Actions)
            frmEngine.udCAFailTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(426).Item(3) / Parameter_array_SGC421_R2(426, 5)
            frmEngine.udCADelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(427).Item(3) / Parameter_array_SGC421_R2(427, 5)

            ' The time in row 428 and the temperature in row 430 are assigned unscaled, and row
            ' 429 enables the temperature.
            frmEngine.udPHTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(428).Item(3)
            frmEngine.chPHTempEn.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(429).Item(3))
            frmEngine.udPHTemp.Value = frmMain.FileSavingDataSet.Tables(0).Rows(430).Item(3)
            ' The J1939 settings occupy rows 431 to 441. Controller type, source address and
            ' target speed come first, with the address and speed used raw. Eight check boxes
            ' follow, one per row, each choosing a value taken from or a command sent to the ECU.
            frmEngine.cbEngType.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(431).Item(3)), Profile_J1939_ControllerStrings) 'ProfileR3_J1939_u8ControllerType_13
            frmEngine.udEngSourceAddress.Value = frmMain.FileSavingDataSet.Tables(0).Rows(432).Item(3) 'ProfileR3_J1939_u8ScSrcAddressDest_13
            frmEngine.udEngTargetSpeed.Value = frmMain.FileSavingDataSet.Tables(0).Rows(433).Item(3) 'ProfileR3_J1939_u16TargetSpeedSetting_13
            'off  
            'EngineTabFigure20J--------------------off-----LDC----------------------
            frmEngine.chEngOilPressFrmECU.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(434).Item(3)) 'ProfileR3_J1939_u8EngOilPressFrmECUEnable_13
            frmEngine.chEngCoolTempFrmECU.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(435).Item(3)) 'ProfileR3_J1939_u8EngCoolTempFrmECUEnable_13
            frmEngine.chEngSpeedFrmECU.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(436).Item(3)) 'ProfileR3_J1939_u8EngSpeedFrmECUEnable_13
            frmEngine.chEngRunHrsFrmECU.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(437).Item(3)) 'ProfileR3_J1939_u8EngRunHrsFrmECUEnable_13
            frmEngine.chEngBatVoltFrmECU.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(438).Item(3)) 'ProfileR3_J1939_u8EngBatVoltFrmECUEnable_13
            frmEngine.chEngPreheatCmdToECU.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(439).Item(3)) 'ProfileR3_J1939_u8EngPreheatCmdToECUEnable_13
            frmEngine.chEngStrtCmdToECU.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(440).Item(3)) 'ProfileR3_J1939_u8EngStrtCmdToECUEnable_13
            frmEngine.chEngStopCmdToECU.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(441).Item(3)) 'ProfileR3_J1939_u8EngStopCmdToECUEnable_13
            ' Five groups on rows 442 to 456 each take an action, an activation and an unscaled
            ' delay, in the order cbEngComm, cbEngAmber, cbEngRed, cbEngMalfun and cbEngPro.
            frmEngine.cbEngCommAct.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(442).Item(3)), Profile_Inputs_Actions) 'ProfileR3_CommFail_u8CommRedStatus_13
            frmEngine.cbEngCommActiv.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(443).Item(3)), Profile_Inputs_active) 'ProfileR3_CommFail_u16CommRedActivDly_13
            frmEngine.udEngCommActivDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(444).Item(3)
            frmEngine.cbEngAmberAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(445).Item(3)), Profile_Inputs_Actions) 'ProfileR3_CommFail_u8CommRedStatus_13
            frmEngine.cbEngAmberActiv.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(446).Item(3)), Profile_Inputs_active) 'ProfileR3_CommFail_u16CommRedActivDly_13
            frmEngine.udEngAmberActivDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(447).Item(3)
            frmEngine.cbEngRedAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(448).Item(3)), Profile_Inputs_Actions) 'ProfileR3_CommFail_u8CommRedStatus_13
            frmEngine.cbEngRedActiv.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(449).Item(3)), Profile_Inputs_active) 'ProfileR3_CommFail_u16CommRedActivDly_13
            frmEngine.udEngRedActivDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(450).Item(3)
            frmEngine.cbEngMalfunAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(451).Item(3)), Profile_Inputs_Actions)
            frmEngine.cbEngMalfunActiv.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(452).Item(3)), Profile_Inputs_active)
            frmEngine.udEngMalfunActivDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(453).Item(3)
            frmEngine.cbEngProAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(454).Item(3)), Profile_Inputs_Actions)
            frmEngine.cbEngProActiv.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(455).Item(3)), Profile_Inputs_active)
            frmEngine.udEngProActivDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(456).Item(3)
            ' The level checks on rows 457 to 464 pair an enable with a scaled threshold for low
            ' shutdown, low warning, high shutdown and high warning.
            frmEngine.chEngLowLvlShut.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(457).Item(3))
            frmEngine.udEngLowLvlShutThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(458).Item(3) / Parameter_array_SGC421_R2(458, 5)
            frmEngine.chEngLowLvlWar.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(459).Item(3))
            frmEngine.udEngLowLvlWarThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(460).Item(3) / Parameter_array_SGC421_R2(460, 5)
            frmEngine.chEngHighLvlShut.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(461).Item(3))
            frmEngine.udEngHighLvlShutThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(462).Item(3) / Parameter_array_SGC421_R2(462, 5)
            frmEngine.chEngHighLvlWar.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(463).Item(3))
            frmEngine.udEngHighLvlWarThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(464).Item(3) / Parameter_array_SGC421_R2(464, 5)
            'maintenance

            Dim dtfi2 As New System.Globalization.DateTimeFormatInfo
            ' This day-first short date pattern guides the parse of the due date built below. The
            ' day part is read first whatever the machine's regional date order is.
            dtfi2.ShortDatePattern = "dd/MM/yyyy"
            dtfi2.DateSeparator = "/"

            'maintenance--------off-------LDC--------------------

            Dim str3 As String = frmMain.FileSavingDataSet.Tables(0).Rows(467).Item(3) & "/" & frmMain.FileSavingDataSet.Tables(0).Rows(468).Item(3) & "/" & frmMain.FileSavingDataSet.Tables(0).Rows(469).Item(3)

            ' Maintenance uses row 465 for the action and row 466 for the scaled hours. Rows 467
            ' to 469 are joined as day, month and year with slashes before parsing.
            frmMaintenance.cbMnanceAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(465).Item(3)), Profile_Configurable_Control_Functions)
            frmMaintenance.udMnanceHrsValue.Value = frmMain.FileSavingDataSet.Tables(0).Rows(466).Item(3) / Parameter_array_SGC421_R2(466, 5)
            ' A day, month or year that the parser rejects, or an impossible combination such as
            ' day 31 in a 30-day month, throws FormatException and ends the load.
            frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(str3, dtfi2)

            'Governor
            frmGovernor.cbGovActApp.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(470).Item(3)
            ' Rows 470 and 472 are used as plain list indexes and must be valid for their combo
            ' boxes. Row 471 is a scaled speed, and row 473 is mapped through
            ' ProfilePMG_control_Eco_Control.
            frmGovernor.udActSpeed1.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(471).Item(3) / Parameter_array_SGC421_R2(471, 5))
            frmGovernor.cbActDir1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(472).Item(3)
            frmGovernor.cbGoverningModepGen1.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(473).Item(3)), ProfilePMG_control_Eco_Control)
            'Gov - Generator
            'eco
            frmGovernor.udEcoRPMRecovery.Value = frmMain.FileSavingDataSet.Tables(0).Rows(474).Item(3) / Parameter_array_SGC421_R2(474, 5)
            ' The eco settings on rows 474 to 481 are each divided by their own divisor.
            frmGovernor.udEcoLowVoltRec.Value = frmMain.FileSavingDataSet.Tables(0).Rows(475).Item(3) / Parameter_array_SGC421_R2(475, 5)
            frmGovernor.udEcoLowLoadEntry.Value = frmMain.FileSavingDataSet.Tables(0).Rows(476).Item(3) / Parameter_array_SGC421_R2(476, 5)
            frmGovernor.udEcoLowLoadExit.Value = frmMain.FileSavingDataSet.Tables(0).Rows(477).Item(3) / Parameter_array_SGC421_R2(477, 5)
            frmGovernor.udEcoRecovTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(478).Item(3) / Parameter_array_SGC421_R2(478, 5)
            frmGovernor.udEcoLowSatuVolt.Value = frmMain.FileSavingDataSet.Tables(0).Rows(479).Item(3) / Parameter_array_SGC421_R2(479, 5)
            frmGovernor.udEcoStepUpRate.Value = frmMain.FileSavingDataSet.Tables(0).Rows(480).Item(3) / Parameter_array_SGC421_R2(480, 5)
            frmGovernor.udEcoStepDownRate.Value = frmMain.FileSavingDataSet.Tables(0).Rows(481).Item(3) / Parameter_array_SGC421_R2(481, 5)

            'rpm load curve
            For i = 0 To 10
                ' This curve has eleven points, not ten. Point i takes x from row 482 + 2i and y
                ' from row 483 + 2i, covering rows 482 to 503, with the last point on rows 502 and
                ' 503. Neither coordinate is scaled.
                frmGovernor.tbRpmLoadx(i).Text = frmMain.FileSavingDataSet.Tables(0).Rows(482 + 2 * i).Item(3).ToString
                frmGovernor.tbRpmLoady(i).Text = frmMain.FileSavingDataSet.Tables(0).Rows(483 + 2 * i).Item(3)
            Next

            'pid simple
            frmGovernor.cbSetSpeedSel1.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(504).Item(3)), ProfilePMG_control_Elect_governor)
            ' The droop in row 505 is used unscaled. Rows 506 to 513 hold the udGen set speed, the
            ' three PID gains, dither, trigger, and the load and unload factors, each divided by
            ' its divisor.
            frmGovernor.udDroop1.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(505).Item(3))
            frmGovernor.udGenSetSpeed.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(506).Item(3) / Parameter_array_SGC421_R2(506, 5))
            frmGovernor.udGenPIDKp.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(507).Item(3) / Parameter_array_SGC421_R2(507, 5))
            frmGovernor.udGenPIDKi.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(508).Item(3) / Parameter_array_SGC421_R2(508, 5))
            frmGovernor.udGenPIDKd.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(509).Item(3) / Parameter_array_SGC421_R2(509, 5))
            frmGovernor.udGenDither.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(510).Item(3) / Parameter_array_SGC421_R2(510, 5))
            frmGovernor.udGenGSTrigger.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(511).Item(3) / Parameter_array_SGC421_R2(511, 5))
            frmGovernor.udGenLoadFact.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(512).Item(3) / Parameter_array_SGC421_R2(512, 5))
            frmGovernor.udGenUnloadFact.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(513).Item(3) / Parameter_array_SGC421_R2(513, 5))
            'engine
            frmGovernor.udEngSetSpeed.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(514).Item(3) / Parameter_array_SGC421_R2(514, 5)))
            frmGovernor.udEngPIDKp.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(515).Item(3) / Parameter_array_SGC421_R2(515, 5)))
            frmGovernor.udEngPIDKi.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(516).Item(3) / Parameter_array_SGC421_R2(516, 5)))
            frmGovernor.udEngPIDKd.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(517).Item(3) / Parameter_array_SGC421_R2(517, 5)))
            frmGovernor.udEngDither.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(518).Item(3) / Parameter_array_SGC421_R2(518, 5)))
            frmGovernor.udEngGSTrigger.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(519).Item(3) / Parameter_array_SGC421_R2(519, 5)))
            frmGovernor.udEngLoadFact.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(520).Item(3) / Parameter_array_SGC421_R2(520, 5)))
            frmGovernor.udEngUnloadFact.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(521).Item(3) / Parameter_array_SGC421_R2(521, 5)))

            frmGovernor.udRunSteps.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(528).Item(3) / Parameter_array_SGC421_R2(528, 5)))

            ' The crank boost in row 522 is unscaled, while rows 523 to 527 are each divided by
            ' their divisor.
            frmGovernor.udCrankBoost1.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(522).Item(3))
            frmGovernor.udInitLowSpdDelay.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(523).Item(3) / Parameter_array_SGC421_R2(523, 5))
            frmGovernor.udInitLowSpd.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(524).Item(3) / Parameter_array_SGC421_R2(524, 5))
            frmGovernor.udPidTrigSpd.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(525).Item(3) / Parameter_array_SGC421_R2(525, 5))
            frmGovernor.udRampUpTime.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(526).Item(3) / Parameter_array_SGC421_R2(526, 5))
            frmGovernor.udPIDOnTime.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(527).Item(3) / Parameter_array_SGC421_R2(527, 5)))

            frmGovernor.udRunSteps.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(528).Item(3) / Parameter_array_SGC421_R2(528, 5)))

            'Aux_Inputs_Strings32 
            'This code is applicable for LSB numbers only.
            ReDim Aux_Inputs_Strings32(21) 'function was being called when it was nothing
            ' ReDim without Preserve replaces the array with 22 empty slots, 0 to 21, so names
            ' from an earlier load are dropped. Slots 0 to 20 are then filled with 32 spaces each,
            ' and slot 21 stays Nothing.
            For i = 0 To 20
                Aux_Inputs_Strings32(i) = "                                "
            Next
            'if the text is odd then we will have to subtract 16 by the result of mod 2 of the string length. hence error
            Dim strn As String = frmMain.FileSavingDataSet.Tables(0).Rows(530).Item(3).ToString
            ' Each name is centred in its 32-space buffer. StartPosition is 16 minus half the
            ' length, and Remove followed by Insert swaps exactly Length spaces for the text, so
            ' the total stays at 32. A 6-character name starts at 13, leaving 13 spaces before it
            ' and 13 after.
            Dim StartPosition As Integer
            ' The / result is a Double stored into an Integer, so halves round to even. Length 5
            ' gives 2.5, which rounds to 2, so the name starts at 14. Length 7 gives 3.5, which
            ' rounds to 4, so it starts at 12.
            StartPosition = strn.Length / 2
            StartPosition = 16 - StartPosition
            ' A name longer than 32 characters makes Remove run past the buffer, which throws and
            ' returns False. For 33 characters, 16.5 rounds to 16, so the start is 0 and 33
            ' characters are removed from 32. An empty name removes and inserts nothing, leaving
            ' 32 spaces.
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Remove(StartPosition, strn.Length)
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Insert(StartPosition, strn)
            ' Rows 530 to 550 fill slots 0 to 20 in order, and every slot repeats the same
            ' centring steps.
            strn = frmMain.FileSavingDataSet.Tables(0).Rows(531).Item(3).ToString
            StartPosition = strn.Length / 2
            StartPosition = 16 - StartPosition
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Remove(StartPosition, strn.Length)
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Insert(StartPosition, strn)
            strn = frmMain.FileSavingDataSet.Tables(0).Rows(532).Item(3).ToString
            StartPosition = strn.Length / 2
            StartPosition = 16 - StartPosition
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Remove(StartPosition, strn.Length)
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Insert(StartPosition, strn)
            strn = frmMain.FileSavingDataSet.Tables(0).Rows(533).Item(3).ToString
            StartPosition = strn.Length / 2
            StartPosition = 16 - StartPosition
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Remove(StartPosition, strn.Length)
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Insert(StartPosition, strn)
            strn = frmMain.FileSavingDataSet.Tables(0).Rows(534).Item(3).ToString
            StartPosition = strn.Length / 2
            StartPosition = 16 - StartPosition
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Remove(StartPosition, strn.Length)
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Insert(StartPosition, strn)
            strn = frmMain.FileSavingDataSet.Tables(0).Rows(535).Item(3).ToString
            StartPosition = strn.Length / 2
            StartPosition = 16 - StartPosition
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Remove(StartPosition, strn.Length)
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Insert(StartPosition, strn)
            strn = frmMain.FileSavingDataSet.Tables(0).Rows(536).Item(3).ToString
            StartPosition = strn.Length / 2
            StartPosition = 16 - StartPosition
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Remove(StartPosition, strn.Length)
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Insert(StartPosition, strn)
            strn = frmMain.FileSavingDataSet.Tables(0).Rows(537).Item(3).ToString
            StartPosition = strn.Length / 2
            StartPosition = 16 - StartPosition
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Remove(StartPosition, strn.Length)
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Insert(StartPosition, strn)
            strn = frmMain.FileSavingDataSet.Tables(0).Rows(538).Item(3).ToString
            StartPosition = strn.Length / 2
            StartPosition = 16 - StartPosition
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Remove(StartPosition, strn.Length)
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Insert(StartPosition, strn)
            strn = frmMain.FileSavingDataSet.Tables(0).Rows(539).Item(3).ToString
            StartPosition = strn.Length / 2
            StartPosition = 16 - StartPosition
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Remove(StartPosition, strn.Length)
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Insert(StartPosition, strn)
            strn = frmMain.FileSavingDataSet.Tables(0).Rows(540).Item(3).ToString
            StartPosition = strn.Length / 2
            StartPosition = 16 - StartPosition
            Aux_Inputs_Strings32(10) = Aux_Inputs_Strings32(10).ToString.Remove(StartPosition, strn.Length)
            Aux_Inputs_Strings32(10) = Aux_Inputs_Strings32(10).ToString.Insert(StartPosition, strn)
            strn = frmMain.FileSavingDataSet.Tables(0).Rows(541).Item(3).ToString
            StartPosition = strn.Length / 2
            StartPosition = 16 - StartPosition
            Aux_Inputs_Strings32(11) = Aux_Inputs_Strings32(11).ToString.Remove(StartPosition, strn.Length)
            Aux_Inputs_Strings32(11) = Aux_Inputs_Strings32(11).ToString.Insert(StartPosition, strn)
            strn = frmMain.FileSavingDataSet.Tables(0).Rows(542).Item(3).ToString
            StartPosition = strn.Length / 2
            StartPosition = 16 - StartPosition
            Aux_Inputs_Strings32(12) = Aux_Inputs_Strings32(12).ToString.Remove(StartPosition, strn.Length)
            Aux_Inputs_Strings32(12) = Aux_Inputs_Strings32(12).ToString.Insert(StartPosition, strn)
            strn = frmMain.FileSavingDataSet.Tables(0).Rows(543).Item(3).ToString
            StartPosition = strn.Length / 2
            StartPosition = 16 - StartPosition
            Aux_Inputs_Strings32(13) = Aux_Inputs_Strings32(13).ToString.Remove(StartPosition, strn.Length)
            Aux_Inputs_Strings32(13) = Aux_Inputs_Strings32(13).ToString.Insert(StartPosition, strn)
            strn = frmMain.FileSavingDataSet.Tables(0).Rows(544).Item(3).ToString
            StartPosition = strn.Length / 2
            StartPosition = 16 - StartPosition
            Aux_Inputs_Strings32(14) = Aux_Inputs_Strings32(14).ToString.Remove(StartPosition, strn.Length)
            Aux_Inputs_Strings32(14) = Aux_Inputs_Strings32(14).ToString.Insert(StartPosition, strn)
            strn = frmMain.FileSavingDataSet.Tables(0).Rows(545).Item(3).ToString
            StartPosition = strn.Length / 2
            StartPosition = 16 - StartPosition
            Aux_Inputs_Strings32(15) = Aux_Inputs_Strings32(15).ToString.Remove(StartPosition, strn.Length)
            Aux_Inputs_Strings32(15) = Aux_Inputs_Strings32(15).ToString.Insert(StartPosition, strn)
            strn = frmMain.FileSavingDataSet.Tables(0).Rows(546).Item(3).ToString
            StartPosition = strn.Length / 2
            StartPosition = 16 - StartPosition
            Aux_Inputs_Strings32(16) = Aux_Inputs_Strings32(16).ToString.Remove(StartPosition, strn.Length)
            Aux_Inputs_Strings32(16) = Aux_Inputs_Strings32(16).ToString.Insert(StartPosition, strn)
            strn = frmMain.FileSavingDataSet.Tables(0).Rows(547).Item(3).ToString
            StartPosition = strn.Length / 2
            StartPosition = 16 - StartPosition
            Aux_Inputs_Strings32(17) = Aux_Inputs_Strings32(17).ToString.Remove(StartPosition, strn.Length)
            Aux_Inputs_Strings32(17) = Aux_Inputs_Strings32(17).ToString.Insert(StartPosition, strn)
            strn = frmMain.FileSavingDataSet.Tables(0).Rows(548).Item(3).ToString
            StartPosition = strn.Length / 2
            StartPosition = 16 - StartPosition
            Aux_Inputs_Strings32(18) = Aux_Inputs_Strings32(18).ToString.Remove(StartPosition, strn.Length)
            Aux_Inputs_Strings32(18) = Aux_Inputs_Strings32(18).ToString.Insert(StartPosition, strn)
            strn = frmMain.FileSavingDataSet.Tables(0).Rows(549).Item(3).ToString
            StartPosition = strn.Length / 2
            StartPosition = 16 - StartPosition

            Aux_Inputs_Strings32(19) = Aux_Inputs_Strings32(19).ToString.Remove(StartPosition, strn.Length)
            Aux_Inputs_Strings32(19) = Aux_Inputs_Strings32(19).ToString.Insert(StartPosition, strn)
            ' Row 550 goes to slot 20, which later fills the profile id box on frmModule rather
            ' than an input name.
            strn = frmMain.FileSavingDataSet.Tables(0).Rows(550).Item(3).ToString
            StartPosition = strn.Length / 2
            StartPosition = 16 - StartPosition
            Aux_Inputs_Strings32(20) = Aux_Inputs_Strings32(20).ToString.Remove(StartPosition, strn.Length)
            Aux_Inputs_Strings32(20) = Aux_Inputs_Strings32(20).ToString.Insert(StartPosition, strn)
            ' TrimEnd removes only the trailing padding, so the centring spaces before the name
            ' stay in the text box. A 4-character name appears after 14 spaces, and an empty row
            ' yields an empty string.
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings32(0).ToString.TrimEnd()
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings32(1).ToString.TrimEnd()
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings32(2).ToString.TrimEnd()
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings32(3).ToString.TrimEnd()
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings32(4).ToString.TrimEnd()
            DigitalInputs.tbDI2FName.Text = Aux_Inputs_Strings32(5).ToString.TrimEnd()
            DigitalInputs.tbDI2GName.Text = Aux_Inputs_Strings32(6).ToString.TrimEnd()
            DigitalInputs.tbDI2HName.Text = Aux_Inputs_Strings32(7).ToString.TrimEnd()
            DigitalInputs.tbDI2IName.Text = Aux_Inputs_Strings32(8).ToString.TrimEnd()
            ' Slots 9 to 15 give the digital input names on InputSensorCalib, and slots 16 to 19
            ' give its auxiliary alarm names.
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings32(9).ToString.TrimEnd()
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings32(10).ToString.TrimEnd()
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings32(11).ToString.TrimEnd()
            InputSensorCalib.tbDIMName.Text = Aux_Inputs_Strings32(12).ToString.TrimEnd()
            InputSensorCalib.tbDINName.Text = Aux_Inputs_Strings32(13).ToString.TrimEnd()
            InputSensorCalib.tbDIOName.Text = Aux_Inputs_Strings32(14).ToString.TrimEnd()
            InputSensorCalib.tbS4DigitalInputName.Text = Aux_Inputs_Strings32(15).ToString.TrimEnd()
            InputSensorCalib.tbS1AuxiliaryName.Text = Aux_Inputs_Strings32(16).ToString.TrimEnd()
            InputSensorCalib.tbS2AuxName.Text = Aux_Inputs_Strings32(17).ToString.TrimEnd()
            InputSensorCalib.tbS3AuxSensorAlarmName.Text = Aux_Inputs_Strings32(18).ToString.TrimEnd()

            InputSensorCalib.tbS4AuxSensorAlarmName.Text = Aux_Inputs_Strings32(19).ToString.TrimEnd()
            ' Slot 20 holds the profile id, centred and trimmed the same way as the names.
            frmModule.tbProfileId.Text = Aux_Inputs_Strings32(20).ToString.TrimEnd()

        Catch ex As Exception
            ' The exception itself is discarded, so the caller sees only False and has to treat
            ' the controls as partly loaded.
            Return False
        End Try


        ' Reached only when every row above was applied without an exception.
        Return True
    End Function
#End Region

End Module
