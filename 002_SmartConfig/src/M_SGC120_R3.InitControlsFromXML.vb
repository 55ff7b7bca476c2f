Imports System.Globalization

Partial Module M_SGC120_R3
    ''' <summary>
    ''' Fills every configuration screen from the saved parameter table. Row n of Tables(0) holds
    ''' parameter n, and column 3 holds its stored value. Scaled values are divided by column 5 of
    ''' the same parameter's entry in Parameter_Array_SGC120_R3, so the row index and the array
    ''' index must always match. Returns True only if every assignment succeeds.
    ''' </summary>
    Function InitControlsFromXML_SGC120_R3() As Boolean
        ' Nothing is rolled back. If any row is missing, out of range or not convertible, the
        ' controls written before that point keep their new values and the rest keep their old
        ' ones. The caller only sees False.
        Try

            ' read lines 
            ' -----------------------------------------------------------------------------------------
            '            MODULE Module
            ' ----------------------------------------------------------------------------------------
            frmModule.cbPowerOnMode.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(0).Item(3)        ' 0 Power On Mode
            ' A stored 0, 1 or 2 maps to Unchecked, Checked or Indeterminate. Any other number is
            ' rejected by the CheckState setter and ends the load.
            frmModule.chPowerOnLampTest.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3)       ' 1 Power On Lamp Test
            ' Every cell comes back as Object and is converted implicitly to the property's type.
            ' An empty (DBNull) cell, or text that is not a number, throws InvalidCastException.
            ' That lands in the Catch and turns the whole load into False.
            frmModule.chDeepSleepEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3)           ' 2 Deep Sleep Enable
            ' Row 3 uses the same 0, 1, 2 CheckState mapping as row 1.
            frmModule.chHistogramEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(3).Item(3)           ' 3 Histogram Enable
            ' A ComboBox accepts indices from -1 to Items.Count - 1. A -1 clears the selection,
            ' and anything outside that range throws ArgumentOutOfRangeException. So a stored
            ' index must fit the list as the form currently fills it.
            frmModule.cbLanguage.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3)               ' 4 Language
            ' CUShort rounds the scaled value to the nearest whole number, with halves going to
            ' even. A negative result throws OverflowException and ends the load.
            frmModule.udContrast.Value = CUShort(CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3)) / Parameter_Array_SGC120_R3(5, 5)) ' 5 LCD Contrast
            ' Row 6 is a CheckState like rows 1 to 3, so only 0, 1 or 2 is accepted.
            frmModule.chPowerSaveMode.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3)  ' 6 Power Save enable
            frmModule.cbCommMode.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3)    ' 7
            ' Unlike its neighbours, this writes Text rather than Value, so the number reaches the
            ' control as text. CUShort still throws on a negative or oversized quotient before the
            ' control is touched.
            frmModule.udMBSlave.Text = CUShort(CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3)) / Parameter_Array_SGC120_R3(8, 5))                         ' 8 Slave ID
            ' The baud rate on row 9 is a list index and is checked against the length of
            ' cbMBBaudrate's list.
            frmModule.cbMBBaudrate.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3)  ' 9
            frmModule.cbParityBit.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings1X).Item(3) ' 10

            ' Schedule #1
            frmModule.cbSchedEnable1.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3)
            ' The branch below reads the index back from the control, not from the row. A stored
            ' -1 clears the selection and fails both tests, so it falls into the monthly branch
            ' and row 13 is then read as a scaled day number.
            frmModule.cbShedOccur1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3)        ' 0=Daily, 1=Weekly, 2=Monthly
            ' Row 13 is shared by two settings. Weekly stores a weekday index there, and monthly
            ' stores a day number that is scaled. For daily the row is not read, and both controls
            ' keep whatever they held before.
            If frmModule.cbShedOccur1.SelectedIndex = 0 Then
                ' Only the note label changes here. The weekday list and the month-day box are
                ' left untouched and row 13 is never read, so a bad value in that row cannot fail
                ' the load for a daily schedule.
                frmModule.lblSchdDailyNote1.Text = "Runs Everyday"
            ElseIf frmModule.cbShedOccur1.SelectedIndex = 1 Then
                ' The weekday index must fit cbSchedulerWeekDay1's list. Otherwise the setter
                ' throws and the load stops here, before the start time and duration are read.
                frmModule.cbSchedulerWeekDay1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3)
            Else
                ' Dividing by the row-13 divisor turns the stored number into a day. CUInt then
                ' rounds halves to even, so a quotient of 14.5 becomes 14 and 15.5 becomes 16. The
                ' up-down box still throws if the result is outside its Minimum and Maximum.
                frmModule.udSchedulerMonthDay1.Value = CUInt(CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3)) / Parameter_Array_SGC120_R3(13, 5))
            End If
            ' v1 is unsigned, so CUInt rejects a negative stored start time with
            ' OverflowException. v and m receive the Integer hour and minute parts.
            Dim v1 As UInt32
            Dim v As Integer
            Dim m As Integer
            ' The start time is packed as hours * 100 + minutes. For example, 1430 gives 14 h and
            ' 30 min on today's date. Hours of 24 or more roll into a later day instead of
            ' failing.
            v1 = CUInt(CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3)))
            ' Integer division keeps only the hours. A stored 2530 gives 25 hours and 30 minutes,
            ' which AddHours turns into 01:30 on the next day.
            v = v1 \ 100
            ' Mod 100 leaves 0 to 99. Unlike the duration below, minutes above 59 do carry here,
            ' because AddMinutes adds them to the clock. A stored 1275 becomes 12:00 plus 75
            ' minutes, shown as 13:15.
            m = v1 Mod 100
            Dim timeFormet1 As New DateTimeFormatInfo With {.TimeSeparator = ":"}
            ' The result is today's midnight plus the offset, so the picker holds today's date
            ' with the stored time. A DateTimePicker throws if the value falls outside its MinDate
            ' and MaxDate.
            frmModule.dtpSchedulerStartTime1.Value = Today.AddHours(v).AddMinutes(m)        ' 14 Module Scheduler 1: Start time in 24h
            ' w is unsigned as well, so a negative stored duration throws in CUInt on the next
            ' step, before either duration box is touched.
            Dim w As UInt32
            ' The duration uses the same packing, so 230 is 2 h 30 min. Minutes above 59 are
            ' passed through as they are and are not carried into hours.
            w = CUInt(CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3)))
            ' The hours go in first. With w = 9930 this writes 99, which the hours box must allow,
            ' because a NumericUpDown throws when Value is outside its Minimum and Maximum.
            frmModule.udSchedDurationHrs1.Value = CUShort(w \ 100)
            ' The remainder can be anything from 0 to 99, so a stored 275 writes 75 here. The
            ' minutes box must accept that range, or the load ends at this assignment.
            frmModule.udSchedDurationMins1.Value = CUShort(w Mod 100)
            ' Row 16 closes schedule 1. Rows 11 to 16 hold enable, occurrence, day, start,
            ' duration and the load flag, in that order.
            frmModule.chSchdLoadEn1.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3)       ' 16


            ' Schedule #2
            frmModule.cbSchedEnable2.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3)
            ' Schedule 2 repeats schedule 1 six rows later. Rows 17 to 22 carry the same six
            ' fields in the same order. It uses the same daily, weekly and monthly branch, based
            ' on the index read back from cbShedOccur2.
            frmModule.cbShedOccur2.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3)        ' 0=Daily, 1=Weekly, 2=Monthly
            If frmModule.cbShedOccur2.SelectedIndex = 0 Then
                ' As for schedule 1, only the label changes and row 19 is not read.
                frmModule.lblSchdDailyNote2.Text = "Runs Everyday"
            ElseIf frmModule.cbShedOccur2.SelectedIndex = 1 Then
                ' Row 19 plays the part that row 13 plays for schedule 1. It is a weekday index
                ' when weekly, a scaled day when monthly, and unread when daily.
                frmModule.cbSchedulerWeekDay2.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3)
            Else
                frmModule.udSchedulerMonthDay2.Value = CUInt(CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3)) / Parameter_Array_SGC120_R3(19, 5))
            End If
            Dim v2 As UInt32
            Dim h As Integer
            Dim m2 As Integer
            ' Same HHMM packing as schedule 1, on rows 20 and 21.
            v2 = CUInt(CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3)))
            ' h and m2 receive the hours and minutes of v2 exactly as v and m do for schedule 1. A
            ' stored 700 gives 07:00 today.
            h = v2 \ 100
            m2 = v2 Mod 100
            ' Rows 20 and 21 are unsigned like rows 14 and 15, so a negative value throws in CUInt
            ' before the controls change.
            frmModule.dtpSchedulerStartTime2.Value = Today.AddHours(h).AddMinutes(m2)        ' 20 Module Scheduler 2: Start time in 24h
            Dim w2 As UInt32
            ' w2 splits like w: 145 gives 1 hour and 45 minutes, with the minutes not carried.
            w2 = CUInt(CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(21).Item(3)))
            frmModule.udSchedDurationHrs2.Value = CUShort(w2 \ 100)
            frmModule.udSchedDurationMins2.Value = CUShort(w2 Mod 100)
            frmModule.chSchdLoadEn2.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3)       ' 22

            '            MODULE DIGITAL INPUTS Module A-F (Inputs 1 to 6 by default)
            ' ----------------------------------------------------------------------------------------
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3), 46)      ' 23
            ' Polarity, action and activation are plain list indices. The source is the only field
            ' of each input that goes through GetStringFromInteger and SelectedItem instead of an
            ' index.
            DigitalInputs.cbDIAPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3)            ' 24
            DigitalInputs.cbDIAAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3)        ' 25
            ' Activation on row 26 is the fourth of input A's five rows. The delay that follows is
            ' the fifth.
            DigitalInputs.cbDIAActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3)
            ' Each input takes five consecutive rows: source, polarity, action, activation, delay.
            ' A starts at 23, B at 28, and so on up to E at 43.
            DigitalInputs.udDIADelay.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3) / Parameter_Array_SGC120_R3(27, 5))   ' 27
            ' Input B uses rows 28 to 32, five rows after input A. Each delay divides by the
            ' divisor of its own row, so row 32 pairs with Parameter_Array_SGC120_R3(32, 5).
            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3), 46)       ' 28
            DigitalInputs.cbDIBPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3)
            DigitalInputs.cbDIBAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3)
            DigitalInputs.cbDIBActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3)
            ' The quotient is a Double. A zero divisor makes it infinite, or NaN for 0/0, and CDec
            ' throws OverflowException on either, which ends the load.
            DigitalInputs.udDIBDelay.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3) / Parameter_Array_SGC120_R3(32, 5))
            ' Input C uses rows 33 to 37, with the same five-field layout.
            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3), 46)       ' 33
            DigitalInputs.cbDICPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3)
            DigitalInputs.cbDICAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3)
            DigitalInputs.cbDICActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3)
            DigitalInputs.udDICDelay.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3) / Parameter_Array_SGC120_R3(37, 5))
            ' Input D uses rows 38 to 42.
            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3), 46)
            DigitalInputs.cbDIDPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3)
            DigitalInputs.cbDIDAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3)
            DigitalInputs.cbDIDActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3)
            DigitalInputs.udDIDDelay.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(42).Item(3) / Parameter_Array_SGC120_R3(42, 5))
            ' Input E uses rows 43 to 47, the last of the five-row blocks. Row 48 starts the
            ' temperature block, which is read further down.
            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(43).Item(3), 46)
            DigitalInputs.cbDIEPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(44).Item(3)
            ' Action and activation follow the same index rule as the other inputs.
            DigitalInputs.cbDIEAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(45).Item(3)
            DigitalInputs.cbDIEActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(46).Item(3)
            DigitalInputs.udDIEDelay.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(47).Item(3) / Parameter_Array_SGC120_R3(47, 5))

            '            MODULE DIGITAL INPUTS ANALOG LOP
            ' ----------------------------------------------------------------------------------------

            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(110).Item(3)

            ' The LOP block sits on rows 110 to 116. The analog source is on 110, followed by the
            ' five digital-input fields on 111 to 115. Row 116, its circuit-fault action, is read
            ' further down, after the S4 fault action.
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(111).Item(3), 46)
            ' Polarity, action and activation on rows 112 to 114 are list indices checked against
            ' each list's length.
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(112).Item(3)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(113).Item(3)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(114).Item(3)
            ' This uses the same scaling as the input delays: the stored value over the row-115
            ' divisor, converted with CDec.
            InputSensorCalib.udLOPResistiveDIDelay.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(115).Item(3) / Parameter_Array_SGC120_R3(115, 5))

            '            MODULE DIGITAL INPUTS ANALOG 4-20mA (HWT / ET / Fuel) (Inputs 7-9 by default)
            ' ----------------------------------------------------------------------------------------
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(48).Item(3)
            ' The temperature block is read after the LOP block although its rows are lower. The
            ' order has no effect on the values, since each control names its own row. Rows 48 to
            ' 53 cover the source and the digital input, and row 54 is read after the FLS
            ' settings.
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(49).Item(3), 46)        ' 49
            InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(50).Item(3)
            InputSensorCalib.cbEngineTempDIAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(51).Item(3)
            InputSensorCalib.cbEngineTempDIActivation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(52).Item(3)
            InputSensorCalib.udEngineTempDIDelay.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(53).Item(3) / Parameter_Array_SGC120_R3(53, 5))

            '            MODULE DIGITAL INPUTS ANALOG 4-20mA (FLS) (Inputs 11-12 by default)
            ' ----------------------------------------------------------------------------------------
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(75).Item(3)
            ' The FLS block takes rows 75 to 80 here and continues at rows 81 to 89 below. Rows 90
            ' to 109 hold its calibration points.
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(76).Item(3), 46)        ' 76
            InputSensorCalib.cbDIHPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(77).Item(3)
            InputSensorCalib.cbDIHAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(78).Item(3)
            InputSensorCalib.cbDIHActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(79).Item(3)
            InputSensorCalib.udDIHDelay.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(80).Item(3) / Parameter_Array_SGC120_R3(80, 5))


            '            MODULE DIGITAL INPUTS SENSOR IS S4 (HWT, FLS, T) (Inputs 5-6 by default)
            ' ----------------------------------------------------------------------------------------
            InputSensorCalib.cbS4SensorSelection.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(137).Item(3)
            ' The S4 block spans rows 137 to 147. It holds the sensor choice, the five
            ' digital-input fields, and then the shutdown, warning and circuit-fault settings.
            InputSensorCalib.cbS4DigitalInputSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(138).Item(3), 46)
            InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(139).Item(3)
            InputSensorCalib.cbS4DigitalInputAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(140).Item(3)
            InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(141).Item(3)
            ' This delay goes in as stored, with no divisor. The Object is converted straight to
            ' Decimal and still has to fit the box's range.
            InputSensorCalib.udS4DigitalInputDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(142).Item(3)


            '            MODULE DIGITAL INPUTS FUEL 4-20mA (shutdown, warning, nothing, theft)
            ' ----------------------------------------------------------------------------------------

            ' S4 Shutdown
            InputSensorCalib.chS4ShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(143).Item(3)
            ' Each S4 threshold follows the enable flag read just above it and uses its own row's
            ' divisor.
            InputSensorCalib.udS4ShutdownThreshold.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(144).Item(3) / Parameter_Array_SGC120_R3(144, 5))

            ' S4 Warning
            InputSensorCalib.chS4WarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(145).Item(3)
            ' The warning threshold on row 146 is scaled by its own divisor, not by the shutdown
            ' row's divisor.
            InputSensorCalib.udS4WarningThreshold.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(146).Item(3) / Parameter_Array_SGC120_R3(146, 5))

            ' S4 Circuit Fault
            InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(147).Item(3)

            ' LOP Shutdown
            InputSensorCalib.cbLOPResCircuitFaultAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(116).Item(3), 157)

            '            MODULE DIGITAL INPUTS ANALOG 4-20mA CALIBRATION (HWT / FLS)
            InputSensorCalib.chFlsShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(81).Item(3)
            ' CDbl is used here and CDec elsewhere. The Double is converted to Decimal when it
            ' reaches Value, so both paths give the same number, and an infinite quotient still
            ' throws OverflowException.
            InputSensorCalib.udFuelShutThresh.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(82).Item(3) / Parameter_Array_SGC120_R3(82, 5))       ' 82
            InputSensorCalib.chFlsWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(83).Item(3)
            ' The warning threshold on row 84 pairs with the enable flag on row 83.
            InputSensorCalib.udFuelNotThresh.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(84).Item(3) / Parameter_Array_SGC120_R3(84, 5))
            ' Fuel capacity on row 85 sits between the two thresholds and the theft settings in
            ' the row order.
            InputSensorCalib.udFuelCap.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(85).Item(3) / Parameter_Array_SGC120_R3(85, 5))
            InputSensorCalib.chFuelTheftAlarm.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(86).Item(3)
            ' The theft threshold on row 87 follows its enable flag on row 86.
            InputSensorCalib.udFuelTheftTh.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(87).Item(3) / Parameter_Array_SGC120_R3(87, 5)) ' 87

            'FLS reference
            InputSensorCalib.cbFuelAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(88).Item(3)      ' 88
            ' Rows 88 and 89 end the FLS settings. The reference index must fit cbFlsReference's
            ' list.
            InputSensorCalib.cbFlsReference.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(89).Item(3)    ' 89

            ' This completes the temperature block with row 54. It passes the same second
            ' argument, 157, as the LOP circuit-fault call on row 116.
            InputSensorCalib.cbEngineTempCktFaultAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(54).Item(3), 157)     ' 54

            ' LOP/4-20mA calibration
            For i As Integer = 0 To 9
                ' x points are shown as whole numbers. CUShort rounds any fraction and throws on a
                ' negative value.
                InputSensorCalib.tbLOPx(i).Text = CUShort(CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(117 + 2 * i).Item(3)))
                ' Row pairs step by two. When i = 0 the loop reads rows 117 and 118, and when i =
                ' 9 it reads 135 and 136, so the ten LOP points end just before the S4 selection
                ' on row 137. The Double y is turned into text with the current culture, so a
                ' value like 2.5 shows with the local decimal separator.
                InputSensorCalib.tbLOPy(i).Text = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(118 + 2 * i).Item(3)) / Parameter_Array_SGC120_R3(118 + 2 * i, 5)

                ' Engine temperature points use x on rows 55, 57 … 73 and y on rows 56 … 74. They
                ' fill the rows between the fault action on 54 and the FLS source on 75.
                InputSensorCalib.tbETx(i).Text = CUShort(CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(55 + 2 * i).Item(3)))
                ' Engine temperature y is stored with a 273 offset and no divisor, so a stored 363
                ' is shown as 90.
                InputSensorCalib.tbETy(i).Text = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(56 + 2 * i).Item(3)) - 273

                ' FLS points use x on rows 90 … 108 and y on rows 91 … 109, ending just before the
                ' LOP source on row 110.
                InputSensorCalib.tbFLSx(i).Text = CUShort(CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(90 + 2 * i).Item(3)))
                ' y divides by the divisor of its own row, 91 + 2 * i, and not by the divisor of
                ' the x row.
                InputSensorCalib.tbFLSy(i).Text = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(91 + 2 * i).Item(3)) / Parameter_Array_SGC120_R3(91 + 2 * i, 5)
            Next

            '          S4 ( 4-20 )
            If (InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor (4-20 mA LOP)") Then
                ' The test compares the selected item with the string exactly as written. With
                ' nothing selected, SelectedItem is Nothing, which matches neither string, so the
                ' last branch runs. The points come from rows 148 to 167, and i = 9 reads rows 166
                ' and 167.
                For i As Integer = 0 To 9
                    ' In this mode x is shown exactly as stored, with no divisor.
                    InputSensorCalib.tbS4x(i).Text = frmMain.FileSavingDataSet.Tables(0).Rows(148 + 2 * i).Item(3).ToString
                    ' y is divided by its own row's divisor and converted with ToString, which
                    ' uses the current culture.
                    InputSensorCalib.tbS4y(i).Text = (CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(149 + 2 * i).Item(3)) / Parameter_Array_SGC120_R3(149 + 2 * i, 5)).ToString
                Next
            Else
                ' This is reached only when the first test fails. Any selection other than these
                ' two strings gets the fixed values in the innermost Else.
                If (InputSensorCalib.cbS4SensorSelection.SelectedItem = "LOP (0-5V) Sensor") Then

                    ' Unlike the other curves, x here is not passed through CUShort. It keeps its
                    ' fraction and is not rejected when negative.
                    For i As Integer = 0 To 9
                        ' In this mode x is divided by NumberOfAuxiliaryStings1X, while y uses the
                        ' usual per-row divisor.
                        InputSensorCalib.tbS4x(i).Text = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(148 + 2 * i).Item(3)) / NumberOfAuxiliaryStings1X
                        ' The y text is the Double quotient, written as current-culture text.
                        InputSensorCalib.tbS4y(i).Text = (CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(149 + 2 * i).Item(3)) / Parameter_Array_SGC120_R3(149 + 2 * i, 5)).ToString
                    Next
                Else
                    ' For any other sensor selection the saved S4 rows are ignored, and all 10
                    ' points get the same constant pair.
                    For i As Integer = 0 To 9
                        ' The Integer 4 becomes the text "4" through implicit conversion. Rows 148
                        ' to 167 are left unread in this branch.
                        InputSensorCalib.tbS4x(i).Text = 4
                        ' Every point gets NumberOfAuxiliaryStings1X as its y text, whatever was
                        ' saved.
                        InputSensorCalib.tbS4y(i).Text = NumberOfAuxiliaryStings1X
                    Next
                End If
            End If


            '            MODULE  DIGITAL OUPUTS A-F
            ' -----------------------------------------------------------------------------------------
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(168).Item(3), 143)
            ' Each output owns two adjacent rows: the source on an even row and the polarity on
            ' the next odd row. So A uses rows 168/169 and F uses 178/179. All six sources are set
            ' before any polarity.
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(170).Item(3), 143)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(172).Item(3), 143)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(174).Item(3), 143)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(176).Item(3), 143)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(178).Item(3), 143)

            ' Polarity indices come from the odd rows 169 to 179.
            frmOutputs.cbDOAPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(169).Item(3)
            frmOutputs.cbDOBPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(171).Item(3)
            frmOutputs.cbDOCPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(173).Item(3)
            frmOutputs.cbDODPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(175).Item(3)
            frmOutputs.cbDOEPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(177).Item(3)
            ' Output F's polarity on row 179 is the last output row, and the timers start at row
            ' 180.
            frmOutputs.cbDOFPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(179).Item(3)

            '-------------------------------------------

            '            MODULE TIMERS
            ' -----------------------------------------------------------------------------------------
            frmTimers.udCrankTime.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(180).Item(3) / Parameter_Array_SGC120_R3(180, 5))
            ' Timers run down rows 180 to 197, one per control. Each divides by its own row's
            ' divisor, apart from the swapped pair at rows 190 and 191.
            frmTimers.udCrankRest.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(181).Item(3) / Parameter_Array_SGC120_R3(181, 5))
            frmTimers.udManStartDelay.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(182).Item(3) / Parameter_Array_SGC120_R3(182, 5))
            frmTimers.udAutoStartDelay.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(183).Item(3) / Parameter_Array_SGC120_R3(183, 5))
            frmTimers.udMonOn.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(184).Item(3) / Parameter_Array_SGC120_R3(184, 5))
            frmTimers.udMainsTrans.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(185).Item(3) / Parameter_Array_SGC120_R3(185, 5))
            frmTimers.udGenTrans.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(186).Item(3) / Parameter_Array_SGC120_R3(186, 5))
            frmTimers.udWarmUpDelay.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3) / Parameter_Array_SGC120_R3(187, 5))
            frmTimers.udReturnDelay.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(188).Item(3) / Parameter_Array_SGC120_R3(188, 5))
            ' Cooling time on row 189 comes just before the crosswise pair.
            frmTimers.udCoolTime.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(189).Item(3) / Parameter_Array_SGC120_R3(189, 5))
            ' Rows 190 and 191 are read crosswise: 191 feeds udStopSol and 190 feeds udFailStop.
            frmTimers.udStopSol.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(191).Item(3) / Parameter_Array_SGC120_R3(191, 5))
            frmTimers.udFailStop.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(190).Item(3) / Parameter_Array_SGC120_R3(190, 5))
            frmTimers.udTransTime.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(192).Item(3) / Parameter_Array_SGC120_R3(192, 5))
            frmTimers.udPowerSave.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(193).Item(3) / Parameter_Array_SGC120_R3(193, 5))
            frmTimers.udPageDisplay.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(194).Item(3) / Parameter_Array_SGC120_R3(194, 5))
            frmTimers.udDeepSleep.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(195).Item(3) / Parameter_Array_SGC120_R3(195, 5))
            frmTimers.udAudAlarm.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(196).Item(3) / Parameter_Array_SGC120_R3(196, 5))
            ' Row 197 is the last timer, and the generator block starts at row 198.
            frmTimers.udTestMode.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(197).Item(3) / Parameter_Array_SGC120_R3(197, 5))

            ' ---------------------------------------------------------------------------------------
            '       MODULE GENERATOR
            ' ----------------------------------------------------------------------------------------
            If (frmMain.FileSavingDataSet.Tables(0).Rows(198).Item(3) = 1) Then                      ' 198
                ' Only a stored value equal to 1 selects Yes. A 0, a 2 or any other number selects
                ' No. Both buttons are set explicitly, so the outcome does not depend on whether
                ' they share a container.
                frmGenerator.rbAltFitYes.Checked = True
                frmGenerator.rbAltFitNo.Checked = False
            Else
                frmGenerator.rbAltFitYes.Checked = False
                ' The No branch covers every stored value other than 1.
                frmGenerator.rbAltFitNo.Checked = True
            End If

            ' Poles and AC system are plain indices on rows 199 and 200.
            frmGenerator.cbPoles.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(199).Item(3)         ' 199
            frmGenerator.cbACSys.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(200).Item(3)         ' 200

            ' Load voltage and load frequency use the divisors of rows 201 and 202.
            frmGenerator.udLoadVolt.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(201).Item(3) / Parameter_Array_SGC120_R3(201, 5))           ' 201
            frmGenerator.udLoadFreq.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(202).Item(3) / Parameter_Array_SGC120_R3(202, 5))      ' 202

            ' Phase reversal detection on row 203 is a CheckState, while the rotation action on
            ' row 204 is an index.
            frmGenerator.chAltPhRevDetection.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(203).Item(3)     ' 203

            frmGenerator.cbDGPhaseRotAct.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(204).Item(3)  ' 204
            frmGenerator.cbLMAutoLoadTfr.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(205).Item(3)     ' 205

            'Generator undervoltage
            frmGenerator.chUVShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(206).Item(3)            ' 206
            ' Each generator limit takes four rows: shutdown enable, shutdown threshold, warning
            ' enable and warning threshold. Undervoltage uses rows 206 to 209, overvoltage 210 to
            ' 213, underfrequency 214 to 217 and overfrequency 218 to 221.
            frmGenerator.udUVShutTh.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(207).Item(3) / Parameter_Array_SGC120_R3(207, 5))
            frmGenerator.chUVWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(208).Item(3)
            frmGenerator.udUVWarTh.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(209).Item(3) / Parameter_Array_SGC120_R3(209, 5))

            ' Generator Overvoltage
            frmGenerator.chOVShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(210).Item(3)             ' 210
            frmGenerator.udOVShutTh.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(211).Item(3) / Parameter_Array_SGC120_R3(211, 5))
            frmGenerator.chOVWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(212).Item(3)
            frmGenerator.udOVWarTh.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(213).Item(3) / Parameter_Array_SGC120_R3(213, 5))

            ' Generator Underfrequency
            frmGenerator.chUFShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(214).Item(3)            ' 214
            frmGenerator.udUFShutTh.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(215).Item(3) / Parameter_Array_SGC120_R3(215, 5))
            frmGenerator.chUFWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(216).Item(3)
            frmGenerator.udUFWarTh.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(217).Item(3) / Parameter_Array_SGC120_R3(217, 5))

            ' Generator Overfrequency
            frmGenerator.chOFShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(218).Item(3)             ' 218
            frmGenerator.udOFShutTh.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(219).Item(3) / Parameter_Array_SGC120_R3(219, 5))
            frmGenerator.chOFWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(220).Item(3)
            frmGenerator.udOFWarTh.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(221).Item(3) / Parameter_Array_SGC120_R3(221, 5))


            ' CT primary on row 222 is read before the overcurrent group, which follows on rows
            ' 223 to 225.
            frmGenerator.udCTPri.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(222).Item(3) / Parameter_Array_SGC120_R3(222, 5))        ' 222

            ' Generator Overcurrent 
            frmGenerator.cbOCAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(223).Item(3)        ' 223
            ' The overcurrent threshold and delay each use their own row's divisor.
            frmGenerator.udOCTh.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(224).Item(3) / Parameter_Array_SGC120_R3(224, 5))
            frmGenerator.udOCDelay.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(225).Item(3) / Parameter_Array_SGC120_R3(225, 5))

            ' The calibration factor and CT location sit on rows 226 and 227, between the
            ' overcurrent and overload groups.
            frmGenerator.udCTCalibFac.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(226).Item(3) / Parameter_Array_SGC120_R3(226, 5))        ' 226
            frmGenerator.cbCTLocation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(227).Item(3)    ' 227

            ' Generator Overload
            frmGenerator.udGenRate.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(228).Item(3) / Parameter_Array_SGC120_R3(228, 5))         ' 228
            ' Overload uses rows 228 to 231: rating, action, threshold and delay.
            frmGenerator.cbOLAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(229).Item(3)       ' 229
            frmGenerator.udLoadMonTh.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(230).Item(3) / Parameter_Array_SGC120_R3(230, 5))
            ' The overload delay on row 231 is scaled by its own divisor.
            frmGenerator.udOLDelay.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(231).Item(3) / Parameter_Array_SGC120_R3(231, 5))

            ' Generator Unbalance
            frmGenerator.cbLoadUnbalAction1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(232).Item(3)
            ' Unbalance ends the generator section on rows 232 to 234.
            frmGenerator.udLoadUnbalTh1.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(233).Item(3) / Parameter_Array_SGC120_R3(233, 5))
            frmGenerator.udLoadUnbalDelay1.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(234).Item(3) / Parameter_Array_SGC120_R3(234, 5))


            '            MODULE MAINS
            '---------------------------------------------------------------------------------------------
            frmMains.chMainsMonEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(235).Item(3)   ' 235
            ' Mains settings start at row 235. From row 240, each limit has three rows: enable,
            ' trip and return. Undervoltage uses rows 240 to 242, overvoltage 243 to 245,
            ' underfrequency 246 to 248 and overfrequency 249 to 251.
            frmMains.cbMainsSys11.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(236).Item(3)  ' 236
            frmMains.cbMainsPhRevDetection.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(237).Item(3) ' 237
            frmMains.cbMainsPhaseRotAct.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(238).Item(3) ' 238
            frmMains.chMainsPartialHealthyDetect.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(239).Item(3)  ' 239 Partial Voltage Healthy detection
            frmMains.chUVEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(240).Item(3)  ' 240
            ' Trip and return levels are scaled separately, each by its own row's divisor.
            frmMains.udUVTrip.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(241).Item(3) / Parameter_Array_SGC120_R3(241, 5))
            frmMains.udUVReturn.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(242).Item(3) / Parameter_Array_SGC120_R3(242, 5))
            frmMains.chOVEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(243).Item(3)
            frmMains.udOVTrip.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(244).Item(3) / Parameter_Array_SGC120_R3(244, 5))
            frmMains.udOVReturn.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(245).Item(3) / Parameter_Array_SGC120_R3(245, 5))
            frmMains.chUFEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(246).Item(3)
            frmMains.udUFTrip.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(247).Item(3) / Parameter_Array_SGC120_R3(247, 5))
            frmMains.udUFReturn.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(248).Item(3) / Parameter_Array_SGC120_R3(248, 5))
            frmMains.chOFEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(249).Item(3)
            frmMains.udOFTrip.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(250).Item(3) / Parameter_Array_SGC120_R3(250, 5))
            ' Overfrequency return on row 251 is the last mains row, and the engine section starts
            ' at row 252.
            frmMains.udOFReturn.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(251).Item(3) / Parameter_Array_SGC120_R3(251, 5))


            '            MODULE ENGINE
            '---------------------------------------------------------------------------------------------
            frmEngine.udStartAttempts.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(252).Item(3))
            ' Start attempts, just above, are taken as stored through CDbl with no divisor. The
            ' oil-pressure settings on rows 253 to 258 mix CheckStates with scaled thresholds and
            ' times.
            frmEngine.chDisOil.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(253).Item(3)
            frmEngine.udDisOilTh.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(254).Item(3) / Parameter_Array_SGC120_R3(254, 5))

            frmEngine.chPresMonStartSwitch.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(255).Item(3)
            frmEngine.chPresMonStartSensor.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(256).Item(3)
            frmEngine.chDisOilSwitch.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(257).Item(3)
            frmEngine.udPresTranTime.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(258).Item(3) / Parameter_Array_SGC120_R3(258, 5))
            frmEngine.udDisFreq.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(259).Item(3) / Parameter_Array_SGC120_R3(259, 5))
            ' Disconnect frequency and disconnect speed on rows 259 and 260 use their own
            ' divisors.
            frmEngine.udDisSpeed.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(260).Item(3) / Parameter_Array_SGC120_R3(260, 5))
            frmEngine.cbChrgAltVolten.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(261).Item(3)
            frmEngine.udChrgAltVoltThresh.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(262).Item(3) / Parameter_Array_SGC120_R3(262, 5))
            ' cbEngineSpeed gets row 263 here. The engine-type check further down may write the
            ' same row to it again.
            frmEngine.cbEngineSpeed.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(263).Item(3)
            ' Teeth and the related frequency use the divisors of rows 264 and 265.
            frmEngine.udTeeth.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(264).Item(3) / Parameter_Array_SGC120_R3(264, 5))
            frmEngine.udWpointFreq.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(265).Item(3) / Parameter_Array_SGC120_R3(265, 5))
            ' Underspeed and overspeed each have a threshold and a delay on rows 267 to 270. Only
            ' underspeed has an enable flag read here, on row 266.
            frmEngine.chUSShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(266).Item(3)
            frmEngine.udUSShutTh.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(267).Item(3) / Parameter_Array_SGC120_R3(267, 5))
            frmEngine.udUSShutDelay.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(268).Item(3) / Parameter_Array_SGC120_R3(268, 5))
            frmEngine.udOSShutTh.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(269).Item(3) / Parameter_Array_SGC120_R3(269, 5))
            frmEngine.udOSShutDelay.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(270).Item(3) / Parameter_Array_SGC120_R3(270, 5))
            frmEngine.udOvrSpdLmit2.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(271).Item(3) / Parameter_Array_SGC120_R3(271, 5))
            ' Low battery and high battery each take action, threshold and delay, on rows 272 to
            ' 274 and 275 to 277. The charge-alternator group on rows 278 to 280 has the same
            ' shape.
            frmEngine.cbLowBatAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(272).Item(3)
            frmEngine.udLowBatTh.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(273).Item(3) / Parameter_Array_SGC120_R3(273, 5))
            frmEngine.udLowBatDelay.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(274).Item(3) / Parameter_Array_SGC120_R3(274, 5))
            frmEngine.cbHighBatAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(275).Item(3)
            frmEngine.udHighBatTh.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(276).Item(3) / Parameter_Array_SGC120_R3(276, 5))
            frmEngine.udHighBatDelay.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(277).Item(3) / Parameter_Array_SGC120_R3(277, 5))
            frmEngine.cbCAAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(278).Item(3)
            frmEngine.udCAFailTh.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(279).Item(3) / Parameter_Array_SGC120_R3(279, 5))
            ' The charge-alternator delay on row 280 closes that group, and preheat follows on row
            ' 281.
            frmEngine.udCADelay.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(280).Item(3) / Parameter_Array_SGC120_R3(280, 5))

            '     PREHEATING
            frmEngine.udPHTime.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(281).Item(3) / Parameter_Array_SGC120_R3(281, 5))
            ' Preheat uses rows 281 to 283: time, temperature enable and temperature.
            frmEngine.chPHTempEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(282).Item(3)
            frmEngine.udPHTemp.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(283).Item(3) / Parameter_Array_SGC120_R3(283, 5))

            ' Properties
            frmEngine.cbEngNewEngType.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(284).Item(3), 211)
            ' Rows 285 to 287 must be loaded before the conditional blocks below, because those
            ' blocks test these check states.
            frmEngine.chEngNewLOP.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(285).Item(3)           ' 285
            frmEngine.chEngNewCoolTemp.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(286).Item(3)       ' 286
            frmEngine.chEngNewEngSpeed.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(287).Item(3)       ' 287

            ' These three blocks write saved values a second time, after the engine type and the
            ' flags from rows 285-287 are loaded. That makes the saved values the last ones set on
            ' these controls, so the blocks must stay after those assignments. They only run when
            ' the engine type is not index 0 and the matching flag is unchecked. And evaluates
            ' both sides, which is harmless here.
            If ((frmEngine.cbEngNewEngType.SelectedIndex <> 0) And (frmEngine.chEngNewEngSpeed.CheckState = 0)) Then
                ' This runs only for a non-zero engine type with the speed flag unchecked.
                ' Otherwise cbEngineSpeed keeps whatever it holds after the earlier steps.
                frmEngine.cbEngineSpeed.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(263).Item(3)
            End If
            If ((frmEngine.cbEngNewEngType.SelectedIndex <> 0) And (frmEngine.chEngNewLOP.CheckState = 0)) Then
                ' The S4 selection is written again here, but the S4 point texts were already
                ' filled from the earlier selection and are not redone.
                InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(110).Item(3)
                InputSensorCalib.cbS4SensorSelection.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(137).Item(3)
            End If
            If ((frmEngine.cbEngNewEngType.SelectedIndex <> 0) And (frmEngine.chEngNewCoolTemp.CheckState = 0)) Then
                ' Row 48 is written again, this time under the coolant-temperature flag.
                InputSensorCalib.cbAnalogHwtSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(48).Item(3)
            End If
            ' The remaining flags on rows 288 to 290 are not tested by any block here.
            frmEngine.chEngNewRunHrs.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(288).Item(3)         ' 288
            frmEngine.chEngNewBattVolt.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(289).Item(3)       ' 289
            frmEngine.chEngNewSpeed.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(290).Item(3)          ' 290


            '                Property Settings
            ' ----------------------------------------------------------------------------------------
            frmEngine.udEngNewEngReqSpeed.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(291).Item(3))
            ' The start/stop and preheat flags on rows 292 and 293 sit between the requested speed
            ' and the two addresses.
            frmEngine.chEngNewStartStop.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(292).Item(3)           ' "Start/Stop"
            frmEngine.chEngNewPreheat.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(293).Item(3)         ' "Preheat"

            ' Both addresses, and the requested speed above, go in as stored with no divisor. The
            ' Object is converted to Decimal and must fit each box's range.
            frmEngine.udEngNewEngSGCAddress.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(294).Item(3))
            frmEngine.udEngNewEngECUAddress.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(295).Item(3))

            ' Rows 296 to 310 form five triples of action, activation and delay: communication
            ' failure, amber, red, malfunction and protection. Every action passes 157 as the
            ' second argument. The activations pass 212 for the first triple and 55 for the rest.
            frmEngine.cbEngNewComFailAct.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(296).Item(3), 157)
            frmEngine.cbEngNewComFailActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(297).Item(3), 212)
            ' Delays in this group are taken as stored, with no divisor.
            frmEngine.udEngNewComFailActivDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(298).Item(3))
            frmEngine.cbEngNewAmberAct.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(299).Item(3), 157)
            frmEngine.cbEngNewAmberActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(300).Item(3), 55)
            ' The amber delay on row 301 is unscaled, like the other delays in this group.
            frmEngine.udEngNewAmberDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(301).Item(3))
            frmEngine.cbEngNewRedAct.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(302).Item(3), 157)
            frmEngine.cbEngNewRedActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(303).Item(3), 55)
            frmEngine.udEngNewRedDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(304).Item(3))
            frmEngine.cbEngNewMalfunAct.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(305).Item(3), 157)
            frmEngine.cbEngNewMalfunActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(306).Item(3), 55)
            frmEngine.udEngNewMalfunDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(307).Item(3))
            frmEngine.cbEngNewProtectAct.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(308).Item(3), 157)
            frmEngine.cbEngNewProtectActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(309).Item(3), 55)
            ' Row 310 closes the triples, and the level settings start at row 311.
            frmEngine.udEngNewProtectDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(310).Item(3))

            ' Engine Low/High Level
            frmEngine.chEngLowLvlShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(311).Item(3)
            ' Low level uses rows 311 to 314 as shutdown enable, shutdown threshold, warning
            ' enable and warning threshold. High level repeats that layout on rows 315 to 318.
            frmEngine.udEngLowLvlShutThresh.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(312).Item(3) / Parameter_Array_SGC120_R3(312, 5))
            frmEngine.chEngLowLvlWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(313).Item(3)
            frmEngine.udEngLowLvlWarThresh.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(314).Item(3) / Parameter_Array_SGC120_R3(314, 5))

            frmEngine.chEngHighLvlShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(315).Item(3)
            frmEngine.udEngHighLvlShutThresh.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(316).Item(3) / Parameter_Array_SGC120_R3(316, 5))
            frmEngine.chEngHighLvlWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(317).Item(3)
            ' Row 318 ends the engine section. Rows 319 to 323 belong to maintenance.
            frmEngine.udEngHighLvlWarThresh.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(318).Item(3) / Parameter_Array_SGC120_R3(318, 5))

            ' ---------------------------------------------------------------------------------------
            '               MODULE    MAINTENANCE
            ' ----------------------------------------------------------------------------------------

            Dim ToDaytimeFormat As New DateTimeFormatInfo
            ' A new DateTimeFormatInfo starts from the invariant culture. Changing its pattern
            ' here is what sets the day-first order, independent of the machine's own culture.
            ToDaytimeFormat.ShortDatePattern = "dd/MM/yyyy"
            ToDaytimeFormat.DateSeparator = "/"

            Dim vd As Double     ' Module maintenance next service due: day
            ' The date parts come scaled from rows 321 (day), 322 (month) and 323 (year). The
            ' action and hours on rows 319-320 are read after the date.
            vd = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(321).Item(3) / Parameter_Array_SGC120_R3(321, 5))
            Dim vm As Double     ' month
            vm = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(322).Item(3) / Parameter_Array_SGC120_R3(322, 5))
            Dim vdy As Double    ' year
            ' Each date part is divided by its own row's divisor before the parts are joined.
            vdy = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(323).Item(3) / Parameter_Array_SGC120_R3(323, 5))

            Dim stm As String        ' Convertim a formatul dorit
            ' The parts are joined with "/" and parsed day first. For example, day 5, month 3,
            ' year 2025 gives "5/3/2025", which is 5 March 2025. An impossible date such as 31/2
            ' throws and ends the load. The parts must be whole numbers, because a fraction would
            ' add a decimal separator to the text.
            stm = vd & "/" & vm & "/" & vdy
            ' The picker throws ArgumentOutOfRangeException if the parsed date falls outside its
            ' MinDate and MaxDate.
            frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(stm, ToDaytimeFormat)
            ' The action and hours come after the date, so a date that fails to parse leaves both
            ' of them unloaded.
            frmMaintenance.cbMnanceAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(319).Item(3)     ' 319
            ' Maintenance hours on row 320 use their own divisor.
            frmMaintenance.udMnanceHrsValue.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(320).Item(3) / Parameter_Array_SGC120_R3(320, 5))

            ' ---------------------------------------------------------------------------------------
            '               MODULE GOVERNOR
            ' ----------------------------------------------------------------------------------------

            frmGovernor.cbGovActApp.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(324).Item(3)       ' 324

            ' Governor settings run on rows 324 to 343. The actuator speed and direction come
            ' first, on rows 325 and 326.
            frmGovernor.udActSpeed1.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(325).Item(3) / Parameter_Array_SGC120_R3(325, 5))     ' 325
            frmGovernor.cbActDir1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(326).Item(3)         ' 326

            ' Row 333 is read here, before 327-332. Each control still maps to its own row.
            frmGovernor.cbSetSpeedSel1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(333).Item(3)      ' 333

            ' Crank boost is taken as stored, with no divisor.
            frmGovernor.udCrankBoost1.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(327).Item(3))       ' 327

            ' The initial low-speed delay and the initial low speed use the divisors of rows 328
            ' and 329.
            frmGovernor.udInitLowSpdDelay.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(328).Item(3) / Parameter_Array_SGC120_R3(328, 5))    ' 328
            frmGovernor.udInitLowSpd.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(329).Item(3) / Parameter_Array_SGC120_R3(329, 5))         ' 329

            ' The PID trigger speed, ramp-up time and PID-on time on rows 330 to 332 each divide
            ' by their own row's divisor.
            frmGovernor.udPidTrigSpd.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(330).Item(3) / Parameter_Array_SGC120_R3(330, 5))         ' 330

            frmGovernor.udRampUpTime.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(331).Item(3) / Parameter_Array_SGC120_R3(331, 5))         ' 331
            frmGovernor.udPIDOnTime.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(332).Item(3) / Parameter_Array_SGC120_R3(332, 5))         ' 332

            ' Droop on row 334 follows the set-speed selection, which was read ahead of its row
            ' order above.
            frmGovernor.udDroop1.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(334).Item(3) / Parameter_Array_SGC120_R3(334, 5))   ' 334
            '--------------------------------------

            frmGovernor.udGenSetSpeed.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(335).Item(3) / Parameter_Array_SGC120_R3(335, 5))    ' 335
            ' Set speed, the three PID gains and dither on rows 335 to 339 are each scaled by
            ' their own divisor.
            frmGovernor.udGenPIDKp.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(336).Item(3) / Parameter_Array_SGC120_R3(336, 5))        ' 336
            frmGovernor.udGenPIDKi.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(337).Item(3) / Parameter_Array_SGC120_R3(337, 5))        ' 337
            frmGovernor.udGenPIDKd.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(338).Item(3) / Parameter_Array_SGC120_R3(338, 5))        ' 338
            frmGovernor.udGenDither.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(339).Item(3) / Parameter_Array_SGC120_R3(339, 5))            ' 339

            ' Rows 340 to 342 hold the trigger and the load and unload factors.
            frmGovernor.udGenGSTrigger.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(340).Item(3) / Parameter_Array_SGC120_R3(340, 5))        ' Gen Towards Genset Trigger
            frmGovernor.udGenLoadFact.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(341).Item(3) / Parameter_Array_SGC120_R3(341, 5))         ' 341
            ' The unload factor is on row 342, and run steps on row 343 close the governor rows.
            ' Row 344 is not read.
            frmGovernor.udGenUnloadFact.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(342).Item(3) / Parameter_Array_SGC120_R3(342, 5))

            ' Run Steps '
            frmGovernor.udRunSteps.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(343).Item(3) / Parameter_Array_SGC120_R3(343, 5))
            ' ---------------------------------------------------------------------------------------
            '            PROFILE DESCRIPTION
            ' ----------------------------------------------------------------------------------------
            For i As Integer = 0 To 9
                ' Every slot is reset to 32 spaces on each load. Without this, characters of a
                ' longer name from an earlier load could survive around a shorter one.
                Aux_Inputs_Strings32(i) = "                                "
            Next

            ' t1 and StartPosition are reused for all ten rows from 345 to 354. Each slot index
            ' equals the row minus 345.
            Dim t1 As String
            Dim StartPosition As Integer

            ' ToString gives the raw stored text with no trimming. Spaces saved with the name
            ' count towards its length and affect its centring.
            t1 = frmMain.FileSavingDataSet.Tables(0).Rows(345).Item(3).ToString   '  345
            ' Length / 2 gives a Double, and assigning it to an Integer rounds halves to even. For
            ' "PUMP" (4 characters) the start is 16 - 2 = 14. For 5 characters, 2.5 rounds to 2
            ' and the start is 14. For 7 characters, 3.5 rounds to 4 and the start is 12.
            StartPosition = t1.Length / 2
            ' 16 is half of the 32-character slot, so subtracting half the text's length centres
            ' the text.
            StartPosition = 16 - StartPosition
            ' Remove and then Insert of the same length keeps the slot at exactly 32 characters.
            ' Text longer than 32 characters makes Remove run past the end, which throws and ends
            ' the load with False. An empty value leaves the slot blank.
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Remove(StartPosition, t1.Length)
            ' Insert puts the text back at the same start, restoring the 32-character length that
            ' Remove shortened.
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Insert(StartPosition, t1)

            ' Row 346 goes into slot 1, centred the same way.
            t1 = frmMain.FileSavingDataSet.Tables(0).Rows(346).Item(3).ToString  '  346
            StartPosition = t1.Length / 2
            StartPosition = 16 - StartPosition
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Remove(StartPosition, t1.Length)
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Insert(StartPosition, t1)

            ' Row 347 goes into slot 2.
            t1 = frmMain.FileSavingDataSet.Tables(0).Rows(347).Item(3).ToString   ' 347
            StartPosition = t1.Length / 2
            StartPosition = 16 - StartPosition
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Remove(StartPosition, t1.Length)
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Insert(StartPosition, t1)

            ' Row 348 goes into slot 3.
            t1 = frmMain.FileSavingDataSet.Tables(0).Rows(348).Item(3).ToString      ' 348
            StartPosition = t1.Length / 2
            StartPosition = 16 - StartPosition
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Remove(StartPosition, t1.Length)
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Insert(StartPosition, t1)

            ' Row 349 goes into slot 4, the last of the digital-input names.
            t1 = frmMain.FileSavingDataSet.Tables(0).Rows(349).Item(3).ToString   '  349
            StartPosition = t1.Length / 2
            StartPosition = 16 - StartPosition
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Remove(StartPosition, t1.Length)
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Insert(StartPosition, t1)

            ' Row 350 goes into slot 5.
            t1 = frmMain.FileSavingDataSet.Tables(0).Rows(350).Item(3).ToString  ' 350
            StartPosition = t1.Length / 2
            StartPosition = 16 - StartPosition
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Remove(StartPosition, t1.Length)
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Insert(StartPosition, t1)

            t1 = frmMain.FileSavingDataSet.Tables(0).Rows(351).Item(3).ToString  ' 351
            StartPosition = t1.Length / 2
            StartPosition = 16 - StartPosition
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Remove(StartPosition, t1.Length)
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Insert(StartPosition, t1)

            ' Row 352 goes into slot 7.
            t1 = frmMain.FileSavingDataSet.Tables(0).Rows(352).Item(3).ToString  ' 352
            StartPosition = t1.Length / 2
            StartPosition = 16 - StartPosition
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Remove(StartPosition, t1.Length)
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Insert(StartPosition, t1)

            t1 = frmMain.FileSavingDataSet.Tables(0).Rows(353).Item(3).ToString  ' 353
            StartPosition = t1.Length / 2
            StartPosition = 16 - StartPosition
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Remove(StartPosition, t1.Length)
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Insert(StartPosition, t1)

            ' Row 354 goes into slot 9, which becomes the profile id below.
            t1 = frmMain.FileSavingDataSet.Tables(0).Rows(354).Item(3).ToString  '  354
            StartPosition = t1.Length / 2
            StartPosition = 16 - StartPosition
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Remove(StartPosition, t1.Length)
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Insert(StartPosition, t1)


            ' updating the controls with values from array Aux_Inputs_Strings32


            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings32(0).ToString.TrimEnd()
            ' TrimEnd strips only the trailing pad. The leading spaces from the centring stay, so
            ' a 4-character name appears after 14 spaces.
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings32(1).ToString.TrimEnd()
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings32(2).ToString.TrimEnd()
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings32(3).ToString.TrimEnd()
            ' Slots 0 to 4, from rows 345 to 349, name inputs A to E.
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings32(4).ToString.TrimEnd()
            ' Slots 5 to 8 (rows 350-353) name inputs on the sensor screen, and slot 9 (row 354)
            ' is the profile id.
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings32(5).ToString.TrimEnd()
            ' The array itself keeps the padded 32-character form. Only the text boxes get the
            ' trimmed copies.
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings32(6).ToString.TrimEnd()
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings32(7).ToString.TrimEnd()
            InputSensorCalib.tbS4DigitalInputName.Text = Aux_Inputs_Strings32(8).ToString.TrimEnd()
            ' The profile id gets the same treatment, including its leading spaces.
            frmModule.tbProfileId.Text = Aux_Inputs_Strings32(9).ToString.TrimEnd()

            ' This is reached only if every assignment above succeeded.
            Return True
        Catch ex As Exception
            ' The exception is discarded without a message. Callers only learn that loading
            ' failed, not which row caused it.
            Return False
        End Try

    End Function
End Module
