' Fills column 3 of the first table in frmMain.DataSet_string from the module-level
' Parameter_array_GC1031_R2, then binds that table to frmFinalise.DataGridView1. Each parameter
' row supplies a raw value in column 0, and scaled parameters also supply a divisor in column 5.
' Each cell gets one of four forms: a label from GetStringFromInteger chosen by a
' CommissioningScreens selector, a scaled or offset number, a raw number, or an entry of
' Aux_Inputs_Strings. A parameter index p lands in table row p plus an offset. The offset is one
' plus the number of rows below that are reserved for Aux_Inputs_Strings, so it climbs from 1 to
' 10 down the table. Only two steps depend on order: row 16 must be written before it is read
' back, and the grid binding comes last. The table needs at least 322 rows, and any exception
' leaves the cells written so far in place and returns False.
Partial Module M_GC1031__R2

    ''' <summary>
    ''' Returns True only when every assignment and the grid binding have run. Any failure returns
    ''' False, and the caller gets no indication of which cell or parameter caused it.
    ''' </summary>
    Public Function PrepareDatatable_GC1031_R2() As Boolean

        Try

            ' Renaming the table is the first step inside the Try, so it has already happened even
            ' when a later assignment fails and the function returns False.
            frmMain.DataSet_string.Tables(0).TableName = frmMain.ProductProperties.FileName

#Region "      GC1031 REL2.XML"

#Region "Plant Settings"

            ' The row = parameter + 1 rule starts here: parameter 0 goes to row 1, because row 0
            ' is filled at the end from Aux_Inputs_Strings(9). Column 3 is the only column this
            ' function writes; the other columns keep whatever the table already held.
            frmMain.DataSet_string.Tables(0).Rows(1).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(0, 0), CommissioningScreens.CurrentTransformerRatio)       'Primary CT
            ' Label rows pass only the raw code in column 0, together with a CommissioningScreens
            ' selector, and store the text that comes back. Rows 2 to 5 all use the Switch
            ' selector, so one raw code shows the same label in each of them.
            frmMain.DataSet_string.Tables(0).Rows(2).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(1, 0), CommissioningScreens.Switch)                     'signal on CB closed
            frmMain.DataSet_string.Tables(0).Rows(3).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(2, 0), CommissioningScreens.Switch)                     'signal on CB open
            frmMain.DataSet_string.Tables(0).Rows(4).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(3, 0), CommissioningScreens.Switch)                     'signal on CB close
            frmMain.DataSet_string.Tables(0).Rows(5).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(4, 0), CommissioningScreens.Switch)                     'signal on CB trip
            ' The selector alone decides which label set decodes the raw code. Swapping OpenAlarm
            ' for Switch here would turn the same stored number into different text.
            frmMain.DataSet_string.Tables(0).Rows(6).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(5, 0), CommissioningScreens.OpenAlarm)                  'open alarm
            frmMain.DataSet_string.Tables(0).Rows(7).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(6, 0), CommissioningScreens.Switch)                     'Reverse Active Power Alarm
            ' Scaled form: the raw value in column 0 is divided by the divisor kept in column 5 of
            ' the same parameter row. For example, 250 with a divisor of 10 stores 25. VB's /
            ' operator never truncates, so 7 with a divisor of 2 gives 3.5, not 3.
            frmMain.DataSet_string.Tables(0).Rows(8).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(7, 0) / Parameter_array_GC1031_R2(7, 5))                  'Alarm level in % av maximum reverse power
            ' Parameter 8 goes to row 9, still at offset 1, because no auxiliary row has been
            ' passed yet.
            frmMain.DataSet_string.Tables(0).Rows(9).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(8, 0), CommissioningScreens.Switch)                     'Limit Mode Measurement
            ' Both the row index here and the parameter index on the next line come from
            ' NumberOfAuxiliaryStings1X rather than literals. Changing that value moves the target
            ' row of this assignment and the source parameter of the next one together.
            frmMain.DataSet_string.Tables(0).Rows(NumberOfAuxiliaryStings1X).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(9, 0), CommissioningScreens.NumberOfUnits)       'Limit Mode Number of Units
            ' The raw value and the divisor are both read from the parameter row named by
            ' NumberOfAuxiliaryStings1X, so that row's column 5 must hold the divisor meant for
            ' this level.
            frmMain.DataSet_string.Tables(0).Rows(11).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(NumberOfAuxiliaryStings1X, 0) / Parameter_array_GC1031_R2(NumberOfAuxiliaryStings1X, 5))                 'Alarm level in kVAr
            ' Parameter 11 to row 12 returns to the literal numbering at offset 1.
            frmMain.DataSet_string.Tables(0).Rows(12).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(11, 0), CommissioningScreens.PeakShavingSetpointMode)     'Peak Shaving Setpoint Mode
            frmMain.DataSet_string.Tables(0).Rows(13).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(12, 0), CommissioningScreens.MeasurementUnit)           'Peak Shaving Measurement
            frmMain.DataSet_string.Tables(0).Rows(14).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(13, 0), CommissioningScreens.PeakShavingLoadCutoffMode)  'Peak Shaving Load Cutoff Mode
            frmMain.DataSet_string.Tables(0).Rows(15).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(14, 0), CommissioningScreens.LoadSharingParameterGroup)  'Load Sharing Parameter Group
            ' This cell is read back straight after being written, so this assignment has to stay
            ' above the If. Otherwise the test would see whatever row 16 held before.
            frmMain.DataSet_string.Tables(0).Rows(16).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(15, 0), CommissioningScreens.PeakShavingHourCounterMode) 'Peak Shaving Hour Counter Mode
            ' The test compares the label text just stored, not the raw code. Only the exact
            ' string "Weekly" from GetStringFromInteger selects the weekday decoding of parameter
            ' 16; every other label sends it down the numeric branch.
            If frmMain.DataSet_string.Tables(0).Rows(16).Item(3) = "Weekly" Then
                ' In weekly mode, parameter 16's raw code is shown as a day label through its own
                ' selector.
                frmMain.DataSet_string.Tables(0).Rows(17).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(16, 0), CommissioningScreens.PeakShavingHourCounterModeHow_Day) 'Peak Shaving Hour Counter Mode - day of the week
            Else
                ' In every other mode the raw value is stored unscaled, with no column-5 divisor,
                ' so a raw 15 shows as 15.
                frmMain.DataSet_string.Tables(0).Rows(17).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(16, 0))                                                                   'Peak Shaving Hour Counter Mode - Monthly or Quarterly day of the month
            End If
            ' Here the division comes after the conversion, and the divisor is a fixed 100, not
            ' column 5. A raw 1550 becomes 15.5.
            frmMain.DataSet_string.Tables(0).Rows(18).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(17, 0)) / 100
            frmMain.DataSet_string.Tables(0).Rows(19).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(18, 0), CommissioningScreens.Switch)                     'Change Timeout to higher ramp rate
            frmMain.DataSet_string.Tables(0).Rows(20).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(19, 0), CommissioningScreens.Switch)                     'ArrowManualSteering on
            ' Rows 21 to 23 form a group of a label, a raw value and a value divided by 100
            ' (parameters 20 to 22). Rows 24 to 26 repeat the same pattern from parameters 23 to
            ' 25, with a different label selector for the first row.
            frmMain.DataSet_string.Tables(0).Rows(21).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(20, 0), CommissioningScreens.RampRateScreens)         'Ramp rate preset
            ' Stored raw with no divisor, unlike the row after it.
            frmMain.DataSet_string.Tables(0).Rows(22).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(21, 0))                                                                   'setpoint for ramp rate change
            ' As with row 18, the fixed /100 is applied after conversion, so 7500 becomes 75.
            frmMain.DataSet_string.Tables(0).Rows(23).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(22, 0)) / 100                                                            'power %
            ' The LoadSharingProfileGroupCopyScreens selector chooses the label set used for this
            ' copy-target row.
            frmMain.DataSet_string.Tables(0).Rows(24).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(23, 0), CommissioningScreens.LoadSharingProfileGroupCopyScreens)  'copy Load Sharing to
            frmMain.DataSet_string.Tables(0).Rows(25).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(24, 0))                                                                   'setpoint for ramp rate change
            ' Like row 23, this uses the fixed divisor of 100 and ignores column 5.
            frmMain.DataSet_string.Tables(0).Rows(26).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(25, 0)) / 100                                                            'power %
            ' Parameter 57 lands in row 64, an offset of 7. By this row, auxiliary rows 0, 28, 34,
            ' 40, 46, 52 and 59 all lie below it. It sits in this region although its row comes
            ' after the VF block; since each assignment writes a separate cell, moving it does not
            ' change the result.
            frmMain.DataSet_string.Tables(0).Rows(64).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(57, 0), CommissioningScreens.OnOff)

#End Region

#Region "ATS Configuration"

            ' ATS rows use offset 8 (parameter 84 to row 92), because auxiliary row 87 from the
            ' first voltage stage now also lies below.
            frmMain.DataSet_string.Tables(0).Rows(92).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(84, 0), CommissioningScreens.Switch)  'ATS
            ' Uses the same column-0 over column-5 scaling; for example, a raw 5 with a divisor of
            ' 10 stores 0.5.
            frmMain.DataSet_string.Tables(0).Rows(93).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(85, 0) / Parameter_array_GC1031_R2(85, 5))                 'IGNORE LOW LEVEL RETURN Hz
            ' Switch-decoded label; the neighbouring scaled rows depend on their own divisors, not
            ' on this setting.
            frmMain.DataSet_string.Tables(0).Rows(94).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(86, 0), CommissioningScreens.Switch)  'closing grid with max ] of target slip
            frmMain.DataSet_string.Tables(0).Rows(95).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(87, 0) / Parameter_array_GC1031_R2(87, 5))                  'closing grid within [...]
            ' This parameter row must carry its divisor in column 5 like the others, or the stored
            ' number comes out in raw units.
            frmMain.DataSet_string.Tables(0).Rows(96).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(88, 0) / Parameter_array_GC1031_R2(88, 5))                 'Max time to wait for synchrnonisation to attempt MCB close
            frmMain.DataSet_string.Tables(0).Rows(97).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(89, 0), CommissioningScreens.Switch)   'Force to the position of the ..
            ' The scaled row paired with the force-position label above it.
            frmMain.DataSet_string.Tables(0).Rows(98).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(90, 0) / Parameter_array_GC1031_R2(90, 5))                 'Force after .. s
            ' OnOff selector: a different label set from Switch, even where the raw codes
            ' coincide.
            frmMain.DataSet_string.Tables(0).Rows(99).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(91, 0), CommissioningScreens.OnOff) 'at start up Apply Mains Failure state
            ' OnOffNone is a third selector, distinct from both OnOff and Switch.
            frmMain.DataSet_string.Tables(0).Rows(100).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(92, 0), CommissioningScreens.OnOffNone)           'Remain in MB close after reto input open

#End Region

#Region "Backsync"

            ' Backsync rows use offset 9 (parameter 119 to row 128), since auxiliary row 123 of
            ' the vector-shift stage lies below.
            frmMain.DataSet_string.Tables(0).Rows(128).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(119, 0), CommissioningScreens.Switch)  'Backsync
            ' Scaled by this parameter row's column-5 divisor.
            frmMain.DataSet_string.Tables(0).Rows(129).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(120, 0) / Parameter_array_GC1031_R2(120, 5))                 'Maximum +/- [Hz] of nominal frequency
            ' Switch label.
            frmMain.DataSet_string.Tables(0).Rows(130).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(121, 0), CommissioningScreens.Switch)  'Request assitance from mains controller
            ' Scaled value from parameter 122's own divisor.
            frmMain.DataSet_string.Tables(0).Rows(131).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(122, 0) / Parameter_array_GC1031_R2(122, 5))                 'Maximum primary voltage difference [% of nominal]
            ' OnOff label closing the first backsync group.
            frmMain.DataSet_string.Tables(0).Rows(132).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(123, 0), CommissioningScreens.OnOff)    'ALARM FOR MCB CLOSE TIMEOUT
            ' Rows 160 to 164 repeat the converter sequence of rows 128 to 132 (Switch, scaled,
            ' Switch, scaled, OnOff), drawn from parameters 150 to 154. The offset is now 10
            ' because auxiliary row 155 also lies below.
            frmMain.DataSet_string.Tables(0).Rows(160).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(150, 0), CommissioningScreens.Switch)  'ATS
            ' Scaled by the divisor in parameter 151's column 5.
            frmMain.DataSet_string.Tables(0).Rows(161).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(151, 0) / Parameter_array_GC1031_R2(151, 5))                 'Maximum +/- [Hz] of nominal frequency
            frmMain.DataSet_string.Tables(0).Rows(162).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(152, 0), CommissioningScreens.Switch)  'Request assitance from mains controller
            ' Scaled from parameter 153.
            frmMain.DataSet_string.Tables(0).Rows(163).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(153, 0) / Parameter_array_GC1031_R2(153, 5))                 'Maximum primary voltage difference [% of nominal]
            ' OnOff label ending the second group; the offset stays at 10 from here to the last
            ' row written.
            frmMain.DataSet_string.Tables(0).Rows(164).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(154, 0), CommissioningScreens.OnOff)    'ALARM FOR MCB CLOSE TIMEOUT

#End Region

#Region "Primary  protection"

#Region "Voltage/frequency (VF)"
            ' The VF block holds five stages laid out as an enable label, a skipped row, a
            ' Trip_Mode label, an OnOff alarm label, a ProtToUse label and a scaled level. Row 28
            ' is skipped here and filled later from Aux_Inputs_Strings(0), which is why parameter
            ' 27 goes to row 29.
            frmMain.DataSet_string.Tables(0).Rows(27).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(26, 0), CommissioningScreens.VF)              'Enable / Disable 15 protection
            ' Parameter 27 to row 29 shows the offset rising to 2 once auxiliary row 28 is passed.
            frmMain.DataSet_string.Tables(0).Rows(29).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(27, 0), CommissioningScreens.Trip_Mode)        'Enable / Disable 15 protection
            ' OnOff label for the stage's alarm flag.
            frmMain.DataSet_string.Tables(0).Rows(30).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(28, 0), CommissioningScreens.OnOff)            'VF Tripped alarm
            ' ProtToUse label.
            frmMain.DataSet_string.Tables(0).Rows(31).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(29, 0), CommissioningScreens.ProtToUse)
            ' The scaled level ends the first stage.
            frmMain.DataSet_string.Tables(0).Rows(32).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(30, 0) / Parameter_array_GC1031_R2(30, 5))        'Underfrequency %
            ' The second stage starts at row 33, and row 34 is left for Aux_Inputs_Strings(1).
            ' From here the offset is 3, so parameter 32 goes to row 35.
            frmMain.DataSet_string.Tables(0).Rows(33).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(31, 0), CommissioningScreens.VF)
            frmMain.DataSet_string.Tables(0).Rows(35).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(32, 0), CommissioningScreens.Trip_Mode)
            frmMain.DataSet_string.Tables(0).Rows(36).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(33, 0), CommissioningScreens.OnOff)            'VF Tripped alarm
            frmMain.DataSet_string.Tables(0).Rows(37).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(34, 0), CommissioningScreens.ProtToUse)
            frmMain.DataSet_string.Tables(0).Rows(38).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(35, 0) / Parameter_array_GC1031_R2(35, 5))        'Overfrequency %
            ' Third stage: row 40 is skipped for Aux_Inputs_Strings(2), and parameter 37 lands in
            ' row 41 at offset 4.
            frmMain.DataSet_string.Tables(0).Rows(39).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(36, 0), CommissioningScreens.VF)
            frmMain.DataSet_string.Tables(0).Rows(41).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(37, 0), CommissioningScreens.Trip_Mode)
            frmMain.DataSet_string.Tables(0).Rows(42).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(38, 0), CommissioningScreens.OnOff)            'VF Tripped alarm
            frmMain.DataSet_string.Tables(0).Rows(43).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(39, 0), CommissioningScreens.ProtToUse)
            frmMain.DataSet_string.Tables(0).Rows(44).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(40, 0) / Parameter_array_GC1031_R2(40, 5))
            ' Fourth stage: row 46 is skipped for Aux_Inputs_Strings(3), and parameter 42 lands in
            ' row 47 at offset 5.
            frmMain.DataSet_string.Tables(0).Rows(45).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(41, 0), CommissioningScreens.VF)
            frmMain.DataSet_string.Tables(0).Rows(47).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(42, 0), CommissioningScreens.Trip_Mode)
            frmMain.DataSet_string.Tables(0).Rows(48).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(43, 0), CommissioningScreens.OnOff)            'VF Tripped alarm
            frmMain.DataSet_string.Tables(0).Rows(49).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(44, 0), CommissioningScreens.ProtToUse)
            frmMain.DataSet_string.Tables(0).Rows(50).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(45, 0) / Parameter_array_GC1031_R2(45, 5))
            ' Fifth stage: row 52 is skipped for Aux_Inputs_Strings(4), and parameter 47 lands in
            ' row 53 at offset 6.
            frmMain.DataSet_string.Tables(0).Rows(51).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(46, 0), CommissioningScreens.VF)
            frmMain.DataSet_string.Tables(0).Rows(53).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(47, 0), CommissioningScreens.Trip_Mode)
            frmMain.DataSet_string.Tables(0).Rows(54).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(48, 0), CommissioningScreens.OnOff)            'VF Tripped alarm
            frmMain.DataSet_string.Tables(0).Rows(55).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(49, 0), CommissioningScreens.ProtToUse)
            frmMain.DataSet_string.Tables(0).Rows(56).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(50, 0) / Parameter_array_GC1031_R2(50, 5))
            ' This stage has an extra VF_TripDelay row at 57 before its enable label, so its
            ' skipped row is 59 (Aux_Inputs_Strings(6)), not 58. Parameters 51 to 56 fill rows 57,
            ' 58 and 60 to 63.
            frmMain.DataSet_string.Tables(0).Rows(57).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(51, 0), CommissioningScreens.VF_TripDelay)
            frmMain.DataSet_string.Tables(0).Rows(58).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(52, 0), CommissioningScreens.VF)
            ' Parameter 53 to row 60 puts the offset at 7, the value the later plant and
            ' shutdown-override rows rely on.
            frmMain.DataSet_string.Tables(0).Rows(60).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(53, 0), CommissioningScreens.Trip_Mode)
            frmMain.DataSet_string.Tables(0).Rows(61).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(54, 0), CommissioningScreens.OnOff)            'VF Tripped alarm
            frmMain.DataSet_string.Tables(0).Rows(62).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(55, 0), CommissioningScreens.ProtToUse)
            ' Scaled level closing the last VF stage.
            frmMain.DataSet_string.Tables(0).Rows(63).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(56, 0) / Parameter_array_GC1031_R2(56, 5))
#End Region

#Region "Voltage "

            ' The first voltage stage opens with a UV label at row 85, then follows the stage
            ' layout, with row 87 left for Aux_Inputs_Strings(7).
            frmMain.DataSet_string.Tables(0).Rows(85).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(78, 0), CommissioningScreens.UV)
            frmMain.DataSet_string.Tables(0).Rows(86).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(79, 0), CommissioningScreens.VF)              'Enable / Disable
            ' Parameter 80 to row 88 raises the offset to 8 once row 87 is passed.
            frmMain.DataSet_string.Tables(0).Rows(88).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(80, 0), CommissioningScreens.Trip_Mode)        'Enable / Disable
            frmMain.DataSet_string.Tables(0).Rows(89).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(81, 0), CommissioningScreens.OnOff)            'VF Tripped alarm
            frmMain.DataSet_string.Tables(0).Rows(90).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(82, 0), CommissioningScreens.ProtToUse)
            ' Scaled by parameter 83's divisor; this is the last row before the ATS block at 92.
            frmMain.DataSet_string.Tables(0).Rows(91).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(83, 0) / Parameter_array_GC1031_R2(83, 5))        'Undervoltage level %
            ' The second voltage stage uses the UV_NOMINAL selector for its leading row. Row 155
            ' is skipped for Aux_Inputs_Strings(8), so parameter 146 lands in row 156.
            frmMain.DataSet_string.Tables(0).Rows(153).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(144, 0), CommissioningScreens.UV_NOMINAL)
            frmMain.DataSet_string.Tables(0).Rows(154).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(145, 0), CommissioningScreens.VF)              'Enable / Disable
            ' Offset 10 from here, as row 155 has been passed.
            frmMain.DataSet_string.Tables(0).Rows(156).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(146, 0), CommissioningScreens.Trip_Mode)        'Enable / Disable
            frmMain.DataSet_string.Tables(0).Rows(157).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(147, 0), CommissioningScreens.OnOff)            'VF Tripped alarm
            frmMain.DataSet_string.Tables(0).Rows(158).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(148, 0), CommissioningScreens.ProtToUse)
            ' Scaled level ending the stage; the rows after it, 160 to 164, are the second
            ' backsync group.
            frmMain.DataSet_string.Tables(0).Rows(159).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(149, 0) / Parameter_array_GC1031_R2(149, 5))        'Undervoltage level %

#End Region

#Region "Vector Shift (VS)"

            ' The vector-shift stage starts with a VCS_VS label at row 121. It then follows the
            ' same layout, with row 123 filled from Aux_Inputs_Strings(5); that is why index 5
            ' maps to row 123 while index 6 maps to row 59.
            frmMain.DataSet_string.Tables(0).Rows(121).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(113, 0), CommissioningScreens.VCS_VS)
            frmMain.DataSet_string.Tables(0).Rows(122).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(114, 0), CommissioningScreens.VF)             'Enable / Disable
            ' Parameter 115 to row 124 is the point where the offset reaches 9.
            frmMain.DataSet_string.Tables(0).Rows(124).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(115, 0), CommissioningScreens.Trip_Mode)       'Enable / Disable
            frmMain.DataSet_string.Tables(0).Rows(125).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(116, 0), CommissioningScreens.OnOff)           'VF Tripped alarm
            frmMain.DataSet_string.Tables(0).Rows(126).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(117, 0), CommissioningScreens.ProtToUse)
            ' Scaled by parameter 118's divisor before backsync begins at row 128.
            frmMain.DataSet_string.Tables(0).Rows(127).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(118, 0) / Parameter_array_GC1031_R2(118, 5))       'Vector Shift %

#End Region

#End Region

#Region "LOADSHARINGPROTPROFILE       GT 3x4"

            'SCREEN 1

            frmMain.DataSet_string.Tables(0).Rows(165).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(155, 0) / Parameter_array_GC1031_R2(155, 5))                       'Active Power Max
            ' Rows 165 to 184 are all scaled values from parameters 155 to 174 at offset 10. Each
            ' row depends on its own column-5 divisor; for example, 9500 with a divisor of 100
            ' stores 95.
            frmMain.DataSet_string.Tables(0).Rows(166).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(156, 0) / Parameter_array_GC1031_R2(156, 5))                       'Reactive Power Max
            frmMain.DataSet_string.Tables(0).Rows(167).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(157, 0) / Parameter_array_GC1031_R2(157, 5))                       'Voltage L-L max
            frmMain.DataSet_string.Tables(0).Rows(168).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(158, 0) / Parameter_array_GC1031_R2(158, 5))                       'Voltage L-N max
            frmMain.DataSet_string.Tables(0).Rows(169).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(159, 0) / Parameter_array_GC1031_R2(159, 5))                       'Current max
            frmMain.DataSet_string.Tables(0).Rows(170).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(160, 0) / Parameter_array_GC1031_R2(160, 5))                       'Power Factor Max
            ' Scaled like its neighbours; this group has no label rows.
            frmMain.DataSet_string.Tables(0).Rows(171).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(161, 0) / Parameter_array_GC1031_R2(161, 5))                       'Frequency max in Hz
            frmMain.DataSet_string.Tables(0).Rows(172).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(162, 0) / Parameter_array_GC1031_R2(162, 5))                       'Unbalance %
            frmMain.DataSet_string.Tables(0).Rows(173).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(163, 0) / Parameter_array_GC1031_R2(163, 5))                       'DG Active Power Max
            frmMain.DataSet_string.Tables(0).Rows(174).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(164, 0) / Parameter_array_GC1031_R2(164, 5))                       'DG Reactive Power Max
            frmMain.DataSet_string.Tables(0).Rows(175).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(165, 0) / Parameter_array_GC1031_R2(165, 5))                       'Utility Active Power Max
            frmMain.DataSet_string.Tables(0).Rows(176).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(166, 0) / Parameter_array_GC1031_R2(166, 5))                       'Utility Reactive Power Max
            ' The minimum limits start here and continue in the same scaled form to row 184.
            frmMain.DataSet_string.Tables(0).Rows(177).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(167, 0) / Parameter_array_GC1031_R2(167, 5))                       'Active Power Min
            frmMain.DataSet_string.Tables(0).Rows(178).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(168, 0) / Parameter_array_GC1031_R2(168, 5))                       'Reactive Power Min
            frmMain.DataSet_string.Tables(0).Rows(179).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(169, 0) / Parameter_array_GC1031_R2(169, 5))                       'Voltage L-L min
            frmMain.DataSet_string.Tables(0).Rows(180).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(170, 0) / Parameter_array_GC1031_R2(170, 5))                       'Voltage L-N min
            frmMain.DataSet_string.Tables(0).Rows(181).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(171, 0) / Parameter_array_GC1031_R2(171, 5))                       'min current
            frmMain.DataSet_string.Tables(0).Rows(182).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(172, 0) / Parameter_array_GC1031_R2(172, 5))                       'Power Factor min
            frmMain.DataSet_string.Tables(0).Rows(183).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(173, 0) / Parameter_array_GC1031_R2(173, 5))                       'Frequency min in Hz
            ' The last load-sharing row; the MIRNet block continues at 185 with the same offset.
            frmMain.DataSet_string.Tables(0).Rows(184).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(174, 0) / Parameter_array_GC1031_R2(174, 5))                       'DG Active Power min

#End Region

#Region "SHUTDOWNOVERRIDE"

            ' Shutdown-override rows 65 to 84 alternate between two forms. Even parameters 58 to
            ' 76 are divided by their column-5 divisor. Odd parameters 59 to 77 have 273
            ' subtracted and use no divisor. All of them sit at offset 7.
            frmMain.DataSet_string.Tables(0).Rows(65).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(58, 0) / Parameter_array_GC1031_R2(58, 5))

            frmMain.DataSet_string.Tables(0).Rows(66).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(59, 0) - 273)
            ' Scaled form again; the pairing of each scaled row with the following offset row
            ' holds through row 84.
            frmMain.DataSet_string.Tables(0).Rows(67).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(60, 0) / Parameter_array_GC1031_R2(60, 5))
            frmMain.DataSet_string.Tables(0).Rows(68).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(61, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(69).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(62, 0) / Parameter_array_GC1031_R2(62, 5))
            frmMain.DataSet_string.Tables(0).Rows(70).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(63, 0) - 273)

            ' Same pair pattern: parameter 64 is scaled and parameter 65 is offset by 273.
            frmMain.DataSet_string.Tables(0).Rows(71).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(64, 0) / Parameter_array_GC1031_R2(64, 5))
            frmMain.DataSet_string.Tables(0).Rows(72).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(65, 0) - 273)

            frmMain.DataSet_string.Tables(0).Rows(73).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(66, 0) / Parameter_array_GC1031_R2(66, 5))
            frmMain.DataSet_string.Tables(0).Rows(74).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(67, 0) - 273)
            ' Parameter 68 is divided by its own divisor; the next row subtracts 273 from
            ' parameter 69.
            frmMain.DataSet_string.Tables(0).Rows(75).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(68, 0) / Parameter_array_GC1031_R2(68, 5))
            frmMain.DataSet_string.Tables(0).Rows(76).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(69, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(77).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(70, 0) / Parameter_array_GC1031_R2(70, 5))
            frmMain.DataSet_string.Tables(0).Rows(78).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(71, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(79).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(72, 0) / Parameter_array_GC1031_R2(72, 5))
            frmMain.DataSet_string.Tables(0).Rows(80).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(73, 0) - 273)

            ' The last pair of the block: parameter 74 is scaled and parameter 75 is offset.
            frmMain.DataSet_string.Tables(0).Rows(81).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(74, 0) / Parameter_array_GC1031_R2(74, 5))
            frmMain.DataSet_string.Tables(0).Rows(82).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(75, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(83).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(76, 0) / Parameter_array_GC1031_R2(76, 5))
            ' The offset row ending the block. Row 85, next in sequence, is the UV label written
            ' earlier.
            frmMain.DataSet_string.Tables(0).Rows(84).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(77, 0) - 273)


#End Region

#Region "TWO INPUT SHUTDOWN"

            ' The first two-input shutdown run maps parameters 93 to 112 onto rows 101 to 120. All
            ' of them are scaled, at offset 8.
            frmMain.DataSet_string.Tables(0).Rows(101).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(93, 0) / Parameter_array_GC1031_R2(93, 5))
            frmMain.DataSet_string.Tables(0).Rows(102).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(94, 0) / Parameter_array_GC1031_R2(94, 5))
            frmMain.DataSet_string.Tables(0).Rows(103).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(95, 0) / Parameter_array_GC1031_R2(95, 5))
            frmMain.DataSet_string.Tables(0).Rows(104).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(96, 0) / Parameter_array_GC1031_R2(96, 5))
            frmMain.DataSet_string.Tables(0).Rows(105).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(97, 0) / Parameter_array_GC1031_R2(97, 5))
            ' Each row reads its own divisor, so two neighbouring rows can use different scales.
            frmMain.DataSet_string.Tables(0).Rows(106).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(98, 0) / Parameter_array_GC1031_R2(98, 5))
            frmMain.DataSet_string.Tables(0).Rows(107).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(99, 0) / Parameter_array_GC1031_R2(99, 5))
            frmMain.DataSet_string.Tables(0).Rows(108).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(100, 0) / Parameter_array_GC1031_R2(100, 5))
            frmMain.DataSet_string.Tables(0).Rows(109).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(101, 0) / Parameter_array_GC1031_R2(101, 5))
            frmMain.DataSet_string.Tables(0).Rows(110).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(102, 0) / Parameter_array_GC1031_R2(102, 5))
            ' The run continues unchanged; changing any one divisor affects only its own row.
            frmMain.DataSet_string.Tables(0).Rows(111).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(103, 0) / Parameter_array_GC1031_R2(103, 5))
            frmMain.DataSet_string.Tables(0).Rows(112).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(104, 0) / Parameter_array_GC1031_R2(104, 5))
            frmMain.DataSet_string.Tables(0).Rows(113).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(105, 0) / Parameter_array_GC1031_R2(105, 5))
            frmMain.DataSet_string.Tables(0).Rows(114).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(106, 0) / Parameter_array_GC1031_R2(106, 5))
            frmMain.DataSet_string.Tables(0).Rows(115).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(107, 0) / Parameter_array_GC1031_R2(107, 5))
            frmMain.DataSet_string.Tables(0).Rows(116).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(108, 0) / Parameter_array_GC1031_R2(108, 5))
            frmMain.DataSet_string.Tables(0).Rows(117).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(109, 0) / Parameter_array_GC1031_R2(109, 5))
            frmMain.DataSet_string.Tables(0).Rows(118).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(110, 0) / Parameter_array_GC1031_R2(110, 5))
            frmMain.DataSet_string.Tables(0).Rows(119).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(111, 0) / Parameter_array_GC1031_R2(111, 5))
            ' The last row of the first run; the vector-shift stage follows at 121.
            frmMain.DataSet_string.Tables(0).Rows(120).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(112, 0) / Parameter_array_GC1031_R2(112, 5))

            ' The second run maps parameters 124 to 143 onto rows 133 to 152 at offset 9. It sits
            ' between the first backsync group (128 to 132) and the second voltage stage (153).
            frmMain.DataSet_string.Tables(0).Rows(133).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(124, 0) / Parameter_array_GC1031_R2(124, 5))
            frmMain.DataSet_string.Tables(0).Rows(134).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(125, 0) / Parameter_array_GC1031_R2(125, 5))
            frmMain.DataSet_string.Tables(0).Rows(135).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(126, 0) / Parameter_array_GC1031_R2(126, 5))
            frmMain.DataSet_string.Tables(0).Rows(136).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(127, 0) / Parameter_array_GC1031_R2(127, 5))
            frmMain.DataSet_string.Tables(0).Rows(137).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(128, 0) / Parameter_array_GC1031_R2(128, 5))
            frmMain.DataSet_string.Tables(0).Rows(138).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(129, 0) / Parameter_array_GC1031_R2(129, 5))
            frmMain.DataSet_string.Tables(0).Rows(139).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(130, 0) / Parameter_array_GC1031_R2(130, 5))
            frmMain.DataSet_string.Tables(0).Rows(140).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(131, 0) / Parameter_array_GC1031_R2(131, 5))
            frmMain.DataSet_string.Tables(0).Rows(141).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(132, 0) / Parameter_array_GC1031_R2(132, 5))
            ' Same scaled form as the rest of the run.
            frmMain.DataSet_string.Tables(0).Rows(142).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(133, 0) / Parameter_array_GC1031_R2(133, 5))
            frmMain.DataSet_string.Tables(0).Rows(143).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(134, 0) / Parameter_array_GC1031_R2(134, 5))
            frmMain.DataSet_string.Tables(0).Rows(144).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(135, 0) / Parameter_array_GC1031_R2(135, 5))
            frmMain.DataSet_string.Tables(0).Rows(145).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(136, 0) / Parameter_array_GC1031_R2(136, 5))
            frmMain.DataSet_string.Tables(0).Rows(146).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(137, 0) / Parameter_array_GC1031_R2(137, 5))
            frmMain.DataSet_string.Tables(0).Rows(147).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(138, 0) / Parameter_array_GC1031_R2(138, 5))
            frmMain.DataSet_string.Tables(0).Rows(148).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(139, 0) / Parameter_array_GC1031_R2(139, 5))
            frmMain.DataSet_string.Tables(0).Rows(149).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(140, 0) / Parameter_array_GC1031_R2(140, 5))
            frmMain.DataSet_string.Tables(0).Rows(150).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(141, 0) / Parameter_array_GC1031_R2(141, 5))
            frmMain.DataSet_string.Tables(0).Rows(151).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(142, 0) / Parameter_array_GC1031_R2(142, 5))
            ' Closes the second run; row 153 is the UV_NOMINAL label.
            frmMain.DataSet_string.Tables(0).Rows(152).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(143, 0) / Parameter_array_GC1031_R2(143, 5))

#End Region

#Region "MIRNet"

            ' MIRNet starts with six pairs on rows 185 to 196, alternating a LegacyAddress label
            ' and a PLCRegisterMapScreens label, from parameters 175 to 186. The offset stays at
            ' 10 through the last row.
            frmMain.DataSet_string.Tables(0).Rows(185).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(175, 0), CommissioningScreens.LegacyAddress)          'MIRNet. Modbus address
            frmMain.DataSet_string.Tables(0).Rows(186).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(176, 0), CommissioningScreens.PLCRegisterMapScreens)   'MIRNet. PLC register map location
            ' The second address and register-map pair; the alternation continues up to row 196.
            frmMain.DataSet_string.Tables(0).Rows(187).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(177, 0), CommissioningScreens.LegacyAddress)          'MIRNet. Modbus address
            frmMain.DataSet_string.Tables(0).Rows(188).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(178, 0), CommissioningScreens.PLCRegisterMapScreens)   'MIRNet. PLC register map location
            frmMain.DataSet_string.Tables(0).Rows(189).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(179, 0), CommissioningScreens.LegacyAddress)          'MIRNet. Modbus address
            frmMain.DataSet_string.Tables(0).Rows(190).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(180, 0), CommissioningScreens.PLCRegisterMapScreens)   'MIRNet. PLC register map location
            frmMain.DataSet_string.Tables(0).Rows(191).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(181, 0), CommissioningScreens.LegacyAddress)          'MIRNet. Modbus address
            frmMain.DataSet_string.Tables(0).Rows(192).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(182, 0), CommissioningScreens.PLCRegisterMapScreens)   'MIRNet. PLC register map location
            frmMain.DataSet_string.Tables(0).Rows(193).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(183, 0), CommissioningScreens.LegacyAddress)          'MIRNet. Modbus address
            frmMain.DataSet_string.Tables(0).Rows(194).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(184, 0), CommissioningScreens.PLCRegisterMapScreens)   'MIRNet. PLC register map location
            frmMain.DataSet_string.Tables(0).Rows(195).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(185, 0), CommissioningScreens.LegacyAddress)          'MIRNet. Modbus address
            frmMain.DataSet_string.Tables(0).Rows(196).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(186, 0), CommissioningScreens.PLCRegisterMapScreens)   'MIRNet. PLC register map location
            ' Rows 197 to 214 are nine pairs of scaled values from parameters 187 to 204, each
            ' using its own divisor.
            frmMain.DataSet_string.Tables(0).Rows(197).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(187, 0) / Parameter_array_GC1031_R2(187, 5))             'MIRNet. Regulating MIRNet analog input min (% of control range)
            frmMain.DataSet_string.Tables(0).Rows(198).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(188, 0) / Parameter_array_GC1031_R2(188, 5))             'MIRNet. Regulating MIRNet analog input high scale (% of control range)
            frmMain.DataSet_string.Tables(0).Rows(199).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(189, 0) / Parameter_array_GC1031_R2(189, 5))             'MIRNet. Regulating MIRNet analog input min (% of control range)
            frmMain.DataSet_string.Tables(0).Rows(200).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(190, 0) / Parameter_array_GC1031_R2(190, 5))             'MIRNet. Regulating MIRNet analog input high scale (% of control range)
            frmMain.DataSet_string.Tables(0).Rows(201).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(191, 0) / Parameter_array_GC1031_R2(191, 5))             'MIRNet. Regulating MIRNet analog input min (% of control range)
            frmMain.DataSet_string.Tables(0).Rows(202).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(192, 0) / Parameter_array_GC1031_R2(192, 5))             'MIRNet. Regulating MIRNet analog input high scale (% of control range)
            ' Still a scaled pair; with a divisor of 10, a raw 455 stores 45.5.
            frmMain.DataSet_string.Tables(0).Rows(203).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(193, 0) / Parameter_array_GC1031_R2(193, 5))             'MIRNet. Regulating MIRNet analog input min (% of control range)
            frmMain.DataSet_string.Tables(0).Rows(204).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(194, 0) / Parameter_array_GC1031_R2(194, 5))             'MIRNet. Regulating MIRNet analog input high scale (% of control range)
            frmMain.DataSet_string.Tables(0).Rows(205).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(195, 0) / Parameter_array_GC1031_R2(195, 5))             'MIRNet. Regulating MIRNet analog input min (% of control range)
            frmMain.DataSet_string.Tables(0).Rows(206).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(196, 0) / Parameter_array_GC1031_R2(196, 5))             'MIRNet. Regulating MIRNet analog input high scale (% of control range)
            frmMain.DataSet_string.Tables(0).Rows(207).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(197, 0) / Parameter_array_GC1031_R2(197, 5))             'MIRNet. Regulating MIRNet analog input min (% of control range)
            frmMain.DataSet_string.Tables(0).Rows(208).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(198, 0) / Parameter_array_GC1031_R2(198, 5))             'MIRNet. Regulating MIRNet analog input high scale (% of control range)
            frmMain.DataSet_string.Tables(0).Rows(209).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(199, 0) / Parameter_array_GC1031_R2(199, 5))             'MIRNet. Regulating MIRNet analog input min (% of control range)
            frmMain.DataSet_string.Tables(0).Rows(210).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(200, 0) / Parameter_array_GC1031_R2(200, 5))             'MIRNet. Regulating MIRNet analog input high scale (% of control range)
            frmMain.DataSet_string.Tables(0).Rows(211).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(201, 0) / Parameter_array_GC1031_R2(201, 5))             'MIRNet. Regulating MIRNet analog input min (% of control range)
            frmMain.DataSet_string.Tables(0).Rows(212).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(202, 0) / Parameter_array_GC1031_R2(202, 5))             'MIRNet. Regulating MIRNet analog input high scale (% of control range)
            frmMain.DataSet_string.Tables(0).Rows(213).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(203, 0) / Parameter_array_GC1031_R2(203, 5))             'MIRNet. Regulating MIRNet analog input min (% of control range)
            frmMain.DataSet_string.Tables(0).Rows(214).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(204, 0) / Parameter_array_GC1031_R2(204, 5))             'MIRNet. Regulating MIRNet analog input high scale (% of control range)
            ' Three label rows follow, using the MIRNET, MIRNET_Function and MIRNET_Regulation
            ' selectors.
            frmMain.DataSet_string.Tables(0).Rows(215).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(205, 0), CommissioningScreens.MIRNET)                  'MIRNet. mode 
            frmMain.DataSet_string.Tables(0).Rows(216).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(206, 0), CommissioningScreens.MIRNET_Function)         'MIRNet. Number of Units 
            frmMain.DataSet_string.Tables(0).Rows(217).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(207, 0), CommissioningScreens.MIRNET_Regulation)       'MIRNet. Regulation                         
            ' Scaled by parameter 208's divisor.
            frmMain.DataSet_string.Tables(0).Rows(218).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(208, 0) / Parameter_array_GC1031_R2(208, 5))             'MIRNet. Measurement High scale (% of control range)
            ' Convert.ToString stores the text of the quotient rather than a Double, formatted
            ' with the current culture. For example, 125 over 10 stores "12.5", or "12,5" under a
            ' comma-decimal culture.
            frmMain.DataSet_string.Tables(0).Rows(219).Item(3) = Convert.ToString(Parameter_array_GC1031_R2(209, 0) / Parameter_array_GC1031_R2(209, 5))             'MIRNet. Measurement Offset                       
            ' Three labels using the Switch, OnOff and Switch selectors in turn.
            frmMain.DataSet_string.Tables(0).Rows(220).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(210, 0), CommissioningScreens.Switch)                    'MIRNet. setpoint ratio mode
            frmMain.DataSet_string.Tables(0).Rows(221).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(211, 0), CommissioningScreens.OnOff)                     'MIRNet. setpoint ratio GROUP
            frmMain.DataSet_string.Tables(0).Rows(222).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(212, 0), CommissioningScreens.Switch)                    'MIRNet. setpoint ratio with feedback             
            ' Scaled value ahead of a text-stored offset, the same pairing as rows 218 and 219.
            frmMain.DataSet_string.Tables(0).Rows(223).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(213, 0) / Parameter_array_GC1031_R2(213, 5))             'MIRNet. Setpoint High scale (% of control range)
            ' Stored as text, like row 219; the culture-dependent formatting applies here too.
            frmMain.DataSet_string.Tables(0).Rows(224).Item(3) = Convert.ToString(Parameter_array_GC1031_R2(214, 0) / Parameter_array_GC1031_R2(214, 5))             'MIRNet. Setpoint Offset                    
            ' Rows 225 to 240 are eight pairs of a MIRNET label and a scaled value, from
            ' parameters 215 to 230.
            frmMain.DataSet_string.Tables(0).Rows(225).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(215, 0), CommissioningScreens.MIRNET)                  'MIRNet. mode 
            frmMain.DataSet_string.Tables(0).Rows(226).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(216, 0) / Parameter_array_GC1031_R2(216, 5))             'MIRNet. Measurement High scale (% of control range)
            frmMain.DataSet_string.Tables(0).Rows(227).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(217, 0), CommissioningScreens.MIRNET)                  'MIRNet. mode 
            frmMain.DataSet_string.Tables(0).Rows(228).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(218, 0) / Parameter_array_GC1031_R2(218, 5))             'MIRNet. Measurement High scale (% of control range)
            frmMain.DataSet_string.Tables(0).Rows(229).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(219, 0), CommissioningScreens.MIRNET)                  'MIRNet. mode 
            frmMain.DataSet_string.Tables(0).Rows(230).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(220, 0) / Parameter_array_GC1031_R2(220, 5))             'MIRNet. Measurement High scale (% of control range)
            frmMain.DataSet_string.Tables(0).Rows(231).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(221, 0), CommissioningScreens.MIRNET)                  'MIRNet. mode 
            frmMain.DataSet_string.Tables(0).Rows(232).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(222, 0) / Parameter_array_GC1031_R2(222, 5))             'MIRNet. Measurement High scale (% of control range)
            frmMain.DataSet_string.Tables(0).Rows(233).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(223, 0), CommissioningScreens.MIRNET)                  'MIRNet. mode 
            ' Part of the same repeating label-and-value pairs.
            frmMain.DataSet_string.Tables(0).Rows(234).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(224, 0) / Parameter_array_GC1031_R2(224, 5))             'MIRNet. Measurement High scale (% of control range)
            frmMain.DataSet_string.Tables(0).Rows(235).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(225, 0), CommissioningScreens.MIRNET)                  'MIRNet. mode 
            frmMain.DataSet_string.Tables(0).Rows(236).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(226, 0) / Parameter_array_GC1031_R2(226, 5))             'MIRNet. Measurement High scale (% of control range)
            frmMain.DataSet_string.Tables(0).Rows(237).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(227, 0), CommissioningScreens.MIRNET)                  'MIRNet. mode 
            frmMain.DataSet_string.Tables(0).Rows(238).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(228, 0) / Parameter_array_GC1031_R2(228, 5))             'MIRNet. Measurement High scale (% of control range)
            frmMain.DataSet_string.Tables(0).Rows(239).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(229, 0), CommissioningScreens.MIRNET)                  'MIRNet. mode 
            frmMain.DataSet_string.Tables(0).Rows(240).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(230, 0) / Parameter_array_GC1031_R2(230, 5))             'MIRNet. Measurement High scale (% of control range)
            ' Scaled by parameter 231's divisor.
            frmMain.DataSet_string.Tables(0).Rows(241).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(231, 0) / Parameter_array_GC1031_R2(231, 5))             'Mains Setpoint High Scale (Hz/V)
            ' These rows are written out of order: 241, 243, 244, then 242. Each assignment
            ' targets a different cell, so the order has no effect on the final table.
            frmMain.DataSet_string.Tables(0).Rows(243).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(233, 0) / Parameter_array_GC1031_R2(233, 5))             'Mains Measurement High Scale (Hz/V)
            frmMain.DataSet_string.Tables(0).Rows(244).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(234, 0) / Parameter_array_GC1031_R2(234, 5))             'Mains Measurement Offset (Hz/V)
            ' Parameter 232 to row 242 keeps the offset at 10 despite the reordering.
            frmMain.DataSet_string.Tables(0).Rows(242).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(232, 0), CommissioningScreens.OnOff)                   'MIRNet. mode 
            ' ENUM_Binary_State is a further selector, separate from OnOff.
            frmMain.DataSet_string.Tables(0).Rows(245).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(235, 0), CommissioningScreens.ENUM_Binary_State)      'Exercise selection
            ' Scaled; rows 248 and 249 are written before row 247, which is harmless for the same
            ' reason as the earlier reordering.
            frmMain.DataSet_string.Tables(0).Rows(246).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(236, 0) / Parameter_array_GC1031_R2(236, 5))             'MIRNet. Mains power high scale (kW)
            frmMain.DataSet_string.Tables(0).Rows(248).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(238, 0) / Parameter_array_GC1031_R2(238, 5))             'MIRNet. HIGH SCALE MAINS POWER kVAr/ kVA
            frmMain.DataSet_string.Tables(0).Rows(249).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(239, 0) / Parameter_array_GC1031_R2(239, 5))             'MIRNet. LOW  SCALE MAINS POWER kVAr/ kVA
            ' Parameter 237 to row 247, a label filled after its neighbours.
            frmMain.DataSet_string.Tables(0).Rows(247).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(237, 0), CommissioningScreens.OnOff)                   'MIRNet. mode 
            ' OnOff label, followed by a scaled value at row 251.
            frmMain.DataSet_string.Tables(0).Rows(250).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(240, 0), CommissioningScreens.OnOff)                   'MIRNet. mode 
            frmMain.DataSet_string.Tables(0).Rows(251).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(241, 0) / Parameter_array_GC1031_R2(241, 5))             'MIRNet. Measurement High scale (% of control range)
            ' Scaled by parameter 242's divisor.
            frmMain.DataSet_string.Tables(0).Rows(252).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(242, 0) / Parameter_array_GC1031_R2(242, 5))             'GCB Minimum close time 
            ' Switch label, alternating with scaled values through row 270.
            frmMain.DataSet_string.Tables(0).Rows(253).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(243, 0), CommissioningScreens.Switch)                  'MIRNet. Mains setpoint High Scale (Hz/v)
            frmMain.DataSet_string.Tables(0).Rows(254).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(244, 0) / Parameter_array_GC1031_R2(244, 5))             'Mains setpoint Offset                  
            frmMain.DataSet_string.Tables(0).Rows(255).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(245, 0), CommissioningScreens.Switch)                  'MIRNet. Mains measurement High scar
            ' This reuses the MIRNET_Regulation selector that also decoded row 217.
            frmMain.DataSet_string.Tables(0).Rows(256).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(246, 0), CommissioningScreens.MIRNET_Regulation)      'MIRNet. PLC register map
            frmMain.DataSet_string.Tables(0).Rows(257).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(247, 0), CommissioningScreens.Switch)                  'MIRNet. Mains measurement BUS MAINS     
            ' The GCB_DELAY selector is used only here.
            frmMain.DataSet_string.Tables(0).Rows(258).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(248, 0), CommissioningScreens.GCB_DELAY)               'MIRNet. GCB Delay 
            frmMain.DataSet_string.Tables(0).Rows(259).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(249, 0), CommissioningScreens.Switch)                  'MIRNet. Mains Setpoint Hz/V
            ' Rows 260 and 261 are consecutive scaled values, each with its own divisor.
            frmMain.DataSet_string.Tables(0).Rows(260).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(250, 0) / Parameter_array_GC1031_R2(250, 5))             'MIRNet. Mains power factor setpoint
            frmMain.DataSet_string.Tables(0).Rows(261).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(251, 0) / Parameter_array_GC1031_R2(251, 5))             'MIRNet. Mains power factor setpoint
            frmMain.DataSet_string.Tables(0).Rows(262).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(252, 0), CommissioningScreens.Switch)                  'MIRNet. Mains power factor measurement
            frmMain.DataSet_string.Tables(0).Rows(263).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(253, 0) / Parameter_array_GC1031_R2(253, 5))             'MIRNet. Mains setpoint offset
            ' Scaled value from parameter 254.
            frmMain.DataSet_string.Tables(0).Rows(264).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(254, 0) / Parameter_array_GC1031_R2(254, 5))             'MIRNet. mains frequency measurement low scal
            frmMain.DataSet_string.Tables(0).Rows(265).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(255, 0), CommissioningScreens.Switch)                 'MIRNet. Bus measurement                
            frmMain.DataSet_string.Tables(0).Rows(266).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(256, 0) / Parameter_array_GC1031_R2(256, 5))             'MIRNet. mains voltage high scal      
            frmMain.DataSet_string.Tables(0).Rows(267).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(257, 0) / Parameter_array_GC1031_R2(257, 5))             'MIRNet. mains frequency measurement  
            ' Switch label between two groups of scaled rows.
            frmMain.DataSet_string.Tables(0).Rows(268).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(258, 0), CommissioningScreens.Switch)                 'MIRNet. mains frequency measurement BUS
            frmMain.DataSet_string.Tables(0).Rows(269).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(259, 0) / Parameter_array_GC1031_R2(259, 5))             'MIRNet. mains frequency high scal    
            frmMain.DataSet_string.Tables(0).Rows(270).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(260, 0) / Parameter_array_GC1031_R2(260, 5))             'MIRNet. mains frequency offs         
            ' Stored as the text of the raw value, with no division, unlike the scaled rows around
            ' it.
            frmMain.DataSet_string.Tables(0).Rows(271).Item(3) = Convert.ToString(Parameter_array_GC1031_R2(261, 0))                                               'MIRNet. Low Production Offload set      
            frmMain.DataSet_string.Tables(0).Rows(272).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(262, 0), CommissioningScreens.Switch)             'MIRNet. Low Production Offload           
            ' Scaled by parameter 263's divisor.
            frmMain.DataSet_string.Tables(0).Rows(273).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(263, 0) / Parameter_array_GC1031_R2(263, 5))         'MIRNet. Generator power                  
            ' Rows 274 to 276 are three Switch labels in a row.
            frmMain.DataSet_string.Tables(0).Rows(274).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(264, 0), CommissioningScreens.Switch)             'MIRNet. Generator PF                     
            frmMain.DataSet_string.Tables(0).Rows(275).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(265, 0), CommissioningScreens.Switch)             'MIRNet. Request run state                
            frmMain.DataSet_string.Tables(0).Rows(276).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(266, 0), CommissioningScreens.Switch)             'MIRNet. GCB measurement                  
            ' Three scaled rows from parameters 267 to 269.
            frmMain.DataSet_string.Tables(0).Rows(277).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(267, 0) / Parameter_array_GC1031_R2(267, 5))             'MIRNet. kW Setpoint                      
            frmMain.DataSet_string.Tables(0).Rows(278).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(268, 0) / Parameter_array_GC1031_R2(268, 5))             'MIRNet. Power setpoint                   
            frmMain.DataSet_string.Tables(0).Rows(279).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(269, 0) / Parameter_array_GC1031_R2(269, 5))             'MIRNet. Reactive power                   
            ' The MIRNET_Location2 selector is used only for this row.
            frmMain.DataSet_string.Tables(0).Rows(280).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(270, 0), CommissioningScreens.MIRNET_Location2)       'MIRNet. Reactive power                   
            frmMain.DataSet_string.Tables(0).Rows(281).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(271, 0) / Parameter_array_GC1031_R2(271, 5))             'MIRNet. Reactive power                   
            frmMain.DataSet_string.Tables(0).Rows(282).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(272, 0), CommissioningScreens.Switch)             'MIRNet. Import export regulator          
            ' Scaled rows from parameters 273 to 277, with the import/export label just above
            ' them.
            frmMain.DataSet_string.Tables(0).Rows(283).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(273, 0) / Parameter_array_GC1031_R2(273, 5))             'MIRNet. Generator power export           
            frmMain.DataSet_string.Tables(0).Rows(284).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(274, 0) / Parameter_array_GC1031_R2(274, 5))             'MIRNet. Generator power import           
            frmMain.DataSet_string.Tables(0).Rows(285).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(275, 0) / Parameter_array_GC1031_R2(275, 5))             'MIRNet. Secondary voltage                
            frmMain.DataSet_string.Tables(0).Rows(286).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(276, 0) / Parameter_array_GC1031_R2(276, 5))             'MIRNet. Voltage USE PRIMARY              
            frmMain.DataSet_string.Tables(0).Rows(287).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(277, 0) / Parameter_array_GC1031_R2(277, 5))             'MIRNet. Voltage USE PRIMARY              
            ' Rows 288 to 294 form two groups, each an OnOff label followed by scaled values.
            frmMain.DataSet_string.Tables(0).Rows(288).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(278, 0), CommissioningScreens.OnOff)                 'MIRNet. Remote Control call back GCB    
            frmMain.DataSet_string.Tables(0).Rows(289).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(279, 0) / Parameter_array_GC1031_R2(279, 5))             'MIRNet. Remote control setpoint (FOR GCB)
            frmMain.DataSet_string.Tables(0).Rows(290).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(280, 0) / Parameter_array_GC1031_R2(280, 5))             'MIRNet. Remote control setpoint (FOR GCB)
            frmMain.DataSet_string.Tables(0).Rows(291).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(281, 0), CommissioningScreens.OnOff)                 'MIRNet. Remote Control call back GCB    
            frmMain.DataSet_string.Tables(0).Rows(292).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(282, 0) / Parameter_array_GC1031_R2(282, 5))             'MIRNet. Remote control setpoint (FOR GCB)
            frmMain.DataSet_string.Tables(0).Rows(293).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(283, 0) / Parameter_array_GC1031_R2(283, 5))             'MIRNet. Remote control setpoint (FOR GCB)
            frmMain.DataSet_string.Tables(0).Rows(294).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(284, 0) / Parameter_array_GC1031_R2(284, 5))             'MIRNet. Remote control setpoint (FOR GCB)
            ' Switch label, then a scaled value at row 296.
            frmMain.DataSet_string.Tables(0).Rows(295).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(285, 0), CommissioningScreens.Switch)              'MIRNet. Market Request = Base Load       
            frmMain.DataSet_string.Tables(0).Rows(296).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(286, 0) / Parameter_array_GC1031_R2(286, 5))             'MIRNet. Rated power                      
            ' The PowerCT selector is used only for this row.
            frmMain.DataSet_string.Tables(0).Rows(297).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(287, 0), CommissioningScreens.PowerCT)               'MIRNet. Product power credit variable    
            frmMain.DataSet_string.Tables(0).Rows(298).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(288, 0) / Parameter_array_GC1031_R2(288, 5))             'MIRNet. Market request = peak shaving    
            ' Scaled rows from parameters 289 to 291.
            frmMain.DataSet_string.Tables(0).Rows(299).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(289, 0) / Parameter_array_GC1031_R2(289, 5))             'MIRNet. T Set 0 % MIRNET request         
            frmMain.DataSet_string.Tables(0).Rows(300).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(290, 0) / Parameter_array_GC1031_R2(290, 5))             'MIRNet. T Set 100 % MIRNET request       
            frmMain.DataSet_string.Tables(0).Rows(301).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(291, 0) / Parameter_array_GC1031_R2(291, 5))             'MIRNet. Communication loos timeout (s)   
            ' The MIRNET_COMMS selector is used only for this row.
            frmMain.DataSet_string.Tables(0).Rows(302).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(292, 0), CommissioningScreens.MIRNET_COMMS)         'MIRNet. Communication loss action       
            ' From here, rows 303, 305 to 310, 312 and 313 store the raw value as a Double without
            ' a divisor. A parameter given a column-5 scale would still show unscaled in these
            ' rows.
            frmMain.DataSet_string.Tables(0).Rows(303).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(293, 0))                                              'MIRNet. Communication loss compensating
            ' The TieLineFlowMax selector decodes this flag.
            frmMain.DataSet_string.Tables(0).Rows(304).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(294, 0), CommissioningScreens.TieLineFlowMax)     'MIRNet. Tie line flow max enabled       
            frmMain.DataSet_string.Tables(0).Rows(305).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(295, 0))                                              'MIRNet. Tie line flow max set point kW  
            frmMain.DataSet_string.Tables(0).Rows(306).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(296, 0))                                              'MIRNet. Tie line flow max measured by % 
            frmMain.DataSet_string.Tables(0).Rows(307).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(297, 0))                                              'MIRNet. Tie line flow max signal failure
            frmMain.DataSet_string.Tables(0).Rows(308).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(298, 0))                                              'MIRNet. Bus priority load M1              
            frmMain.DataSet_string.Tables(0).Rows(309).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(299, 0))                                              'MIRNet. Bus priority load M2              
            frmMain.DataSet_string.Tables(0).Rows(310).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(300, 0))                                              'MIRNet. Bus priority load M2              
            ' The MIRNet_DualMaster selector sits between runs of raw values.
            frmMain.DataSet_string.Tables(0).Rows(311).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R2(301, 0), CommissioningScreens.MIRNet_DualMaster)     'MIRNet. Bus priority mater1                
            frmMain.DataSet_string.Tables(0).Rows(312).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(302, 0))                                              'MIRNet. Bus priority load M2              
            frmMain.DataSet_string.Tables(0).Rows(313).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(303, 0))                                              'MIRNet. Bus priority Slave               
            ' Scaling by column-5 divisors resumes for rows 314 to 320.
            frmMain.DataSet_string.Tables(0).Rows(314).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(304, 0) / Parameter_array_GC1031_R2(304, 5))             'MIRNet. Setback power, kW                
            frmMain.DataSet_string.Tables(0).Rows(315).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(305, 0) / Parameter_array_GC1031_R2(305, 5))             'MIRNet. Setup at 0% control signal      
            frmMain.DataSet_string.Tables(0).Rows(316).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(306, 0) / Parameter_array_GC1031_R2(306, 5))             'MIRNet. MIRNET Base load override       
            frmMain.DataSet_string.Tables(0).Rows(317).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(307, 0) / Parameter_array_GC1031_R2(307, 5))             'MIRNET ramp loading rate - mica refresh 
            frmMain.DataSet_string.Tables(0).Rows(318).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(308, 0) / Parameter_array_GC1031_R2(308, 5))             'MIRNET SOC                              
            frmMain.DataSet_string.Tables(0).Rows(319).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(309, 0) / Parameter_array_GC1031_R2(309, 5))             'Actual setpoint signal                  
            frmMain.DataSet_string.Tables(0).Rows(320).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(310, 0) / Parameter_array_GC1031_R2(310, 5))             'Actual GCB reactive load                
            ' Parameter 311 to row 321 is the highest row written, so the table must hold at least
            ' 322 rows or this throws and the function returns False.
            frmMain.DataSet_string.Tables(0).Rows(321).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R2(311, 0))                                              'Automamtic Sync Control PF
#End Region

            ' The auxiliary strings fill exactly the rows that every section above skipped. No
            ' parameter assignment touches these rows, so writing them last does not overwrite
            ' anything. Aux_Inputs_Strings needs at least ten entries; otherwise the failure comes
            ' after all parameter rows are already written.
            frmMain.DataSet_string.Tables(0).Rows(28).Item(3) = Aux_Inputs_Strings(0)
            frmMain.DataSet_string.Tables(0).Rows(34).Item(3) = Aux_Inputs_Strings(1)
            frmMain.DataSet_string.Tables(0).Rows(40).Item(3) = Aux_Inputs_Strings(2)
            frmMain.DataSet_string.Tables(0).Rows(46).Item(3) = Aux_Inputs_Strings(3)
            frmMain.DataSet_string.Tables(0).Rows(52).Item(3) = Aux_Inputs_Strings(4)
            ' Index 5 goes to row 123, the vector-shift stage, so the index order here does not
            ' follow row order.
            frmMain.DataSet_string.Tables(0).Rows(123).Item(3) = Aux_Inputs_Strings(5)
            ' Index 6 goes to row 59, the skipped row after the VF_TripDelay stage.
            frmMain.DataSet_string.Tables(0).Rows(59).Item(3) = Aux_Inputs_Strings(6)
            frmMain.DataSet_string.Tables(0).Rows(87).Item(3) = Aux_Inputs_Strings(7)
            ' Index 8 goes to row 155 in the second voltage stage, the last skipped row, which
            ' raises the offset to 10.
            frmMain.DataSet_string.Tables(0).Rows(155).Item(3) = Aux_Inputs_Strings(8)
            ' Row 0 takes Aux_Inputs_Strings(9). Reserving this row is what shifts parameter 0 to
            ' row 1 at the start of the table.
            frmMain.DataSet_string.Tables(0).Rows(0).Item(3) = Aux_Inputs_Strings(9)

#End Region

            ' The binding is the last step in the Try, so the grid only receives the table once
            ' every cell assignment has succeeded. The grid displays the table object itself, so
            ' later changes to it show up there.
            frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)

        Catch MyErr As Exception
            ' Any exception ends here, whether an index out of range, a null reference or a failed
            ' conversion. The exception is not examined, and cells written before it, along with
            ' the new table name, are not rolled back.
            Return False
        End Try

        ' Reached only when the whole Try block has completed, including the grid binding.
        Return True

    End Function

End Module
