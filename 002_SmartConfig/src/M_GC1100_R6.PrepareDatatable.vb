' Copies the GC1100_R6 parameter array into column 3 of the first table of frmMain.DataSet_string,
' one table row per parameter, and then binds that table to the grid on frmFinalise. Each value
' cell is filled in one of four ways: as the text GetStringFromInteger returns for the raw value
' in column 0 and a second integer argument; as column 0 divided by column 5; as the raw value
' converted to Double; or, for ten fixed rows, as an auxiliary string from myDefinitions. The
' table is renamed first according to frmMain.ProductProperties.DeviceName. Two rows are read back
' after they are written, so that they can choose how the row after them is filled. The function
' returns True only when every step succeeds.
Partial Module M_GC1100_R6

    ''' <summary>
    ''' Returns True after every cell and the grid binding are set, and False as soon as any
    ''' statement in the Try throws, with no indication of which row failed. The table needs at
    ''' least 341 rows, because the highest row written is 340, and each row needs a fourth column.
    ''' The array needs at least 331 entries in its first dimension and at least six in its second,
    ''' because entry 330 and column 5 are read.
    ''' </summary>
    Function PrepareDatatable_GC1100_R6() As Boolean



        ' The Try covers the renaming, every cell write and the grid binding. If one statement
        ' throws, the cells written before it keep their new values, the cells after it keep their
        ' old ones, and the DataSource assignment is skipped, because the Catch only returns
        ' False.
        Try

            ' The device name must match this exact string for the SGC120 table name to be used;
            ' any other name, including an unexpected or empty one, gets the GC1100_R6 name. Only
            ' the table's name differs between the two devices: every row and cell below is filled
            ' the same way for both.
            If frmMain.ProductProperties.DeviceName = "SGC120 (R1.0)" Then
                frmMain.DataSet_string.Tables(0).TableName = "ParameterSet_SGC120_R1"
            Else
                frmMain.DataSet_string.Tables(0).TableName = "ParameterSet_GC1100_R6"
            End If

            ' Rows are addressed by position, so the row order of Tables(0) must follow the array
            ' layout. Each filled row r takes array entry r minus the number of auxiliary rows (0,
            ' 29, 35, 41, 47, 53, 60, 92, 128, 160) at or below r. For rows 1 to 28 that count is
            ' 1, so row 1 takes entry 0 and row 27 takes entry 26. Column 0 of the entry is the
            ' raw value handed to GetStringFromInteger, together with the second argument written
            ' on each line.
            frmMain.DataSet_string.Tables(0).Rows(1).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(0, 0), 193) 'System Type
            ' Several unrelated parameters in this block use the same second argument, 151. Their
            ' cells are filled the same way, differing only in the entry they read.
            frmMain.DataSet_string.Tables(0).Rows(2).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(1, 0), 151) 'Nom Voltage [VAC]
            frmMain.DataSet_string.Tables(0).Rows(3).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(2, 0), 151) 'Nom Frequency [Hz]
            frmMain.DataSet_string.Tables(0).Rows(4).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(3, 0), 151) 'Max Voltage [VAC]
            frmMain.DataSet_string.Tables(0).Rows(5).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(4, 0), 151) 'Min Voltage [VAC]
            frmMain.DataSet_string.Tables(0).Rows(6).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(5, 0), 149) 'CT Primary value
            frmMain.DataSet_string.Tables(0).Rows(7).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(6, 0) / Parameter_array_GC1100_R6(6, 5)) 'CT Secondary value
            frmMain.DataSet_string.Tables(0).Rows(8).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(7, 0), 151) 'Display Current
            ' Lookup rows and scaled rows are interleaved here, so neighbouring cells in column 3
            ' can hold text and numbers. The grid bound at the end shows each cell as it was
            ' stored.
            frmMain.DataSet_string.Tables(0).Rows(9).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(8, 0), 182) 'GB ctrl mode
            ' Scaled like the CT secondary row: for example, raw 900 with 10 in column 5 stores
            ' 90.0. The divisor comes from the entry itself, so two scaled rows can use different
            ' scales.
            frmMain.DataSet_string.Tables(0).Rows(10).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(9, 0) / Parameter_array_GC1100_R6(9, 5)) 'Min V sync ok [%]
            frmMain.DataSet_string.Tables(0).Rows(11).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(10, 0), 184) 'Sync GB ctrl mode
            frmMain.DataSet_string.Tables(0).Rows(12).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(11, 0), 198) 'PF controller
            frmMain.DataSet_string.Tables(0).Rows(13).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(12, 0), 151) 'Display cos phi
            ' Row 14 has to be written before the check below, because that check reads this cell
            ' back from the table, not from the array.
            frmMain.DataSet_string.Tables(0).Rows(14).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(13, 0), 200) 'Exercise running mode
            ' The text just stored in row 14 decides how row 15 is filled. Only when
            ' GetStringFromInteger returned exactly "Weekly" does entry 14 go through
            ' GetStringFromInteger with argument 199. Any other result stores the same entry as a
            ' plain number. For example, a raw 3 becomes 3.0 when row 14 holds any text other than
            ' "Weekly".
            If frmMain.DataSet_string.Tables(0).Rows(14).Item(3) = "Weekly" Then
                frmMain.DataSet_string.Tables(0).Rows(15).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(14, 0), 199) 'Exercise weekly day
            Else
                ' There is no division by column 5 on this branch: the raw value is stored
                ' unscaled, as a Double.
                frmMain.DataSet_string.Tables(0).Rows(15).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(14, 0)) 'Exercise interval
            End If
            ' Here the raw value is converted first and then divided by a fixed 100, not by column
            ' 5. So raw 1530 becomes 15.3 and raw 800 becomes 8.0, whatever column 5 holds for
            ' this entry.
            frmMain.DataSet_string.Tables(0).Rows(16).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(15, 0)) / 100 'Exercise run time
            ' Uses the same fixed scale of 100 as the run time row above it: raw 1245 is stored as
            ' 12.45.
            frmMain.DataSet_string.Tables(0).Rows(17).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(16, 0)) / 100 'Exercise start time
            ' This is a plain lookup row again: the raw value and argument 151 go to
            ' GetStringFromInteger, and nothing is scaled.
            frmMain.DataSet_string.Tables(0).Rows(18).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(17, 0), 151) 'Soft loading [sec]
            frmMain.DataSet_string.Tables(0).Rows(19).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(18, 0), 151) 'Soft unloading [sec]
            ' Row 20 must be filled before the check below reads it back, just as row 14 is for
            ' row 15.
            frmMain.DataSet_string.Tables(0).Rows(20).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(19, 0), 200) 'Time setup
            ' This repeats the read-back rule for rows 20 and 21. A row 20 text of exactly
            ' "Weekly" sends entry 20 through GetStringFromInteger with argument 199. Otherwise
            ' entry 20 is stored unscaled: raw 12 becomes 12.0.
            If frmMain.DataSet_string.Tables(0).Rows(20).Item(3) = "Weekly" Then
                frmMain.DataSet_string.Tables(0).Rows(21).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(20, 0), 199) 'Time weekly day
            Else
                frmMain.DataSet_string.Tables(0).Rows(21).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(20, 0)) 'Run time interval
            End If
            ' This uses the fixed divisor of 100 again: raw 230 is stored as 2.3, and raw 0 as
            ' 0.0.
            frmMain.DataSet_string.Tables(0).Rows(22).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(21, 0)) / 100 'Run time small
            frmMain.DataSet_string.Tables(0).Rows(23).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(22, 0)) / 100 'Start time interval
            ' Rows 24 and 25 return to lookups with argument 151. They are not scaled like the two
            ' rows above them, even though those rows have related names.
            frmMain.DataSet_string.Tables(0).Rows(24).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(23, 0), 151) 'Run time large
            frmMain.DataSet_string.Tables(0).Rows(25).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(24, 0), 151) 'Start time large
            ' Rows 26 and 27 use the per-entry divisor: raw 25 with 10 in column 5 stores 2.5.
            frmMain.DataSet_string.Tables(0).Rows(26).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(25, 0) / Parameter_array_GC1100_R6(25, 5)) 'P decrease per second [%]
            frmMain.DataSet_string.Tables(0).Rows(27).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(26, 0) / Parameter_array_GC1100_R6(26, 5)) 'Q decrease per second [%]

            ' The writes jump ahead to row 65. Seven auxiliary rows lie at or below row 65 (0, 29,
            ' 35, 41, 47, 53, 60), so row 65 takes entry 65 − 7 = 58. Rows 28 to 64 are filled
            ' further down. Each statement writes its own cell, so the order of these blocks does
            ' not change the result; only the two read-backs of rows 14 and 20 depend on order.
            frmMain.DataSet_string.Tables(0).Rows(65).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(58, 0), 151) 'AutoStop Time [sec]
            ' Scaled by this entry's column 5: raw 30 with 10 stores 3.0.
            frmMain.DataSet_string.Tables(0).Rows(66).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(59, 0) / Parameter_array_GC1100_R6(59, 5)) 'Deadtime stop [min]
            frmMain.DataSet_string.Tables(0).Rows(67).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(60, 0), 151) 'Delta frequency Increase
            frmMain.DataSet_string.Tables(0).Rows(68).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(61, 0) / Parameter_array_GC1100_R6(61, 5)) 'Deadtime delta freq [sec]
            ' Rows 69, 104, 137 and 169 all use argument 157, so they are filled the same way
            ' although they belong to different groups.
            frmMain.DataSet_string.Tables(0).Rows(69).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(62, 0), 157) 'With/Without vectorshifts
            ' Row 92 is now also below, which makes eight auxiliary rows, so row 97 takes entry 97
            ' − 8 = 89 and row 105 takes entry 97.
            frmMain.DataSet_string.Tables(0).Rows(97).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(89, 0), 151) 'Synch check window Freq [Hz]
            frmMain.DataSet_string.Tables(0).Rows(98).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(90, 0) / Parameter_array_GC1100_R6(90, 5)) 'Maximum freq difference [Hz]
            frmMain.DataSet_string.Tables(0).Rows(99).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(91, 0), 151) 'Synch check window volt [%]
            frmMain.DataSet_string.Tables(0).Rows(100).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(92, 0) / Parameter_array_GC1100_R6(92, 5)) 'Max voltage difference [%]
            ' Scaled: raw 100 with 10 in column 5 gives 10.0.
            frmMain.DataSet_string.Tables(0).Rows(101).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(93, 0) / Parameter_array_GC1100_R6(93, 5)) 'Max phase difference [deg]
            frmMain.DataSet_string.Tables(0).Rows(102).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(94, 0), 151) 'Synch check max slip [Hz/sec]
            frmMain.DataSet_string.Tables(0).Rows(103).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(95, 0) / Parameter_array_GC1100_R6(95, 5)) 'Synch check minimum slip [Hz/sec]
            frmMain.DataSet_string.Tables(0).Rows(104).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(96, 0), 157) 'Synch check rotating dir
            ' This row uses argument 204, which no other row passes. The cell holds whatever text
            ' GetStringFromInteger returns for that argument.
            frmMain.DataSet_string.Tables(0).Rows(105).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(97, 0), 204) 'Synch check mode
            ' Row 128 is also below now, which makes nine auxiliary rows, so row 133 takes entry
            ' 133 − 9 = 124.
            frmMain.DataSet_string.Tables(0).Rows(133).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(124, 0), 151) 'Dead bus window Freq [Hz]
            frmMain.DataSet_string.Tables(0).Rows(134).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(125, 0) / Parameter_array_GC1100_R6(125, 5)) 'Maximum freq difference [Hz]
            frmMain.DataSet_string.Tables(0).Rows(135).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(126, 0), 151) 'Dead bus window volt [%]
            frmMain.DataSet_string.Tables(0).Rows(136).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(127, 0) / Parameter_array_GC1100_R6(127, 5)) 'Max voltage difference [%]
            frmMain.DataSet_string.Tables(0).Rows(137).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(128, 0), 157) 'Dead bus rot dir
            ' Row 160 is the last auxiliary row. From row 161 upward the difference is 10, so row
            ' 165 takes entry 155.
            frmMain.DataSet_string.Tables(0).Rows(165).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(155, 0), 151) 'Sync freq offset [Hz]
            frmMain.DataSet_string.Tables(0).Rows(166).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(156, 0) / Parameter_array_GC1100_R6(156, 5)) 'Sync time setting [sec]
            frmMain.DataSet_string.Tables(0).Rows(167).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(157, 0), 151) 'Forward pwr thres
            frmMain.DataSet_string.Tables(0).Rows(168).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(158, 0) / Parameter_array_GC1100_R6(158, 5)) 'Generator deviation start
            frmMain.DataSet_string.Tables(0).Rows(169).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(159, 0), 157) 'Synch ok timer [sec]

            ' This group fills rows 28 to 64 as repeated blocks: Activate, then a gap row, then
            ' Mode, Load depend, Fail mode and Timeout. The gap rows (29, 35, 41, 47, 53) are
            ' skipped here and later receive auxiliary strings. Row 28 still takes entry 27,
            ' because only row 0 lies below it.
            frmMain.DataSet_string.Tables(0).Rows(28).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(27, 0), 14) 'Activate [nom/act power]
            ' Row 29 lies below now, so row 30 takes entry 30 − 2 = 28. Every row up to 34 uses
            ' this difference of 2.
            frmMain.DataSet_string.Tables(0).Rows(30).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(28, 0), 166) 'Mode
            frmMain.DataSet_string.Tables(0).Rows(31).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(29, 0), 157) 'Load depend
            frmMain.DataSet_string.Tables(0).Rows(32).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(30, 0), 55) 'Fail mode
            ' Each Timeout row is scaled by its own column 5: raw 50 with 10 gives 5.0 seconds.
            frmMain.DataSet_string.Tables(0).Rows(33).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(31, 0) / Parameter_array_GC1100_R6(31, 5)) 'Timeout [s]
            ' The second block starts at row 34 (entry 32). Row 35 is skipped, so row 36 takes
            ' entry 36 − 3 = 33.
            frmMain.DataSet_string.Tables(0).Rows(34).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(32, 0), 14) 'Activate [nom/act power]
            frmMain.DataSet_string.Tables(0).Rows(36).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(33, 0), 166) 'Mode
            frmMain.DataSet_string.Tables(0).Rows(37).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(34, 0), 157) 'Load depend
            frmMain.DataSet_string.Tables(0).Rows(38).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(35, 0), 55) 'Fail mode
            frmMain.DataSet_string.Tables(0).Rows(39).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(36, 0) / Parameter_array_GC1100_R6(36, 5)) 'Timeout [s]
            ' Third block: row 40 takes entry 37, row 41 is left for an auxiliary string, and row
            ' 42 takes entry 42 − 4 = 38.
            frmMain.DataSet_string.Tables(0).Rows(40).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(37, 0), 14) 'Activate [nom/act power]
            frmMain.DataSet_string.Tables(0).Rows(42).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(38, 0), 166) 'Mode
            frmMain.DataSet_string.Tables(0).Rows(43).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(39, 0), 157) 'Load depend
            frmMain.DataSet_string.Tables(0).Rows(44).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(40, 0), 55) 'Fail mode
            frmMain.DataSet_string.Tables(0).Rows(45).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(41, 0) / Parameter_array_GC1100_R6(41, 5)) 'Timeout [s]
            ' Fourth block: row 46 takes entry 42, row 47 is skipped, and row 48 takes entry 48 −
            ' 5 = 43.
            frmMain.DataSet_string.Tables(0).Rows(46).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(42, 0), 14) 'Activate [nom/act power]
            frmMain.DataSet_string.Tables(0).Rows(48).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(43, 0), 166) 'Mode
            frmMain.DataSet_string.Tables(0).Rows(49).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(44, 0), 157) 'Load depend
            frmMain.DataSet_string.Tables(0).Rows(50).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(45, 0), 55) 'Fail mode
            frmMain.DataSet_string.Tables(0).Rows(51).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(46, 0) / Parameter_array_GC1100_R6(46, 5)) 'Timeout [s]
            ' Fifth block: row 52 takes entry 47, row 53 is skipped, and row 54 takes entry 54 − 6
            ' = 48.
            frmMain.DataSet_string.Tables(0).Rows(52).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(47, 0), 14) 'Activate [nom/act power]
            frmMain.DataSet_string.Tables(0).Rows(54).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(48, 0), 166) 'Mode
            frmMain.DataSet_string.Tables(0).Rows(55).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(49, 0), 157) 'Load depend
            frmMain.DataSet_string.Tables(0).Rows(56).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(50, 0), 55) 'Fail mode
            frmMain.DataSet_string.Tables(0).Rows(57).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(51, 0) / Parameter_array_GC1100_R6(51, 5)) 'Timeout [s]
            ' Row 58 sits between blocks and uses argument 57. It takes entry 58 − 6 = 52.
            frmMain.DataSet_string.Tables(0).Rows(58).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(52, 0), 57) 'Choice
            ' Row 59 takes entry 53. Row 60 is skipped, so row 61 takes entry 61 − 7 = 54 and
            ' Timeout row 64 takes entry 57.
            frmMain.DataSet_string.Tables(0).Rows(59).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(53, 0), 14) 'Activate [nom/act power]
            frmMain.DataSet_string.Tables(0).Rows(61).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(54, 0), 166) 'Mode
            frmMain.DataSet_string.Tables(0).Rows(62).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(55, 0), 157) 'Load depend
            frmMain.DataSet_string.Tables(0).Rows(63).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(56, 0), 55) 'Fail mode
            frmMain.DataSet_string.Tables(0).Rows(64).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(57, 0) / Parameter_array_GC1100_R6(57, 5)) 'Timeout [s]

            ' The next block begins at row 90 (entry 83, difference 7) with a Choice using
            ' argument 58. Row 92 is skipped, so row 93 takes entry 93 − 8 = 85.
            frmMain.DataSet_string.Tables(0).Rows(90).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(83, 0), 58) 'Choice
            frmMain.DataSet_string.Tables(0).Rows(91).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(84, 0), 14) 'Activate [nom/act power]
            frmMain.DataSet_string.Tables(0).Rows(93).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(85, 0), 166) 'Mode
            frmMain.DataSet_string.Tables(0).Rows(94).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(86, 0), 157) 'Load depend
            frmMain.DataSet_string.Tables(0).Rows(95).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(87, 0), 55) 'Fail mode
            frmMain.DataSet_string.Tables(0).Rows(96).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(88, 0) / Parameter_array_GC1100_R6(88, 5)) 'Timeout [s]

            ' Row 158 takes entry 149 with argument 78. Row 160 is skipped, so row 161 takes entry
            ' 161 − 10 = 151 and Timeout row 164 takes entry 154.
            frmMain.DataSet_string.Tables(0).Rows(158).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(149, 0), 78) 'Sync con
            frmMain.DataSet_string.Tables(0).Rows(159).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(150, 0), 14) 'Activate [nom/act power]
            frmMain.DataSet_string.Tables(0).Rows(161).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(151, 0), 166) 'Mode
            frmMain.DataSet_string.Tables(0).Rows(162).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(152, 0), 157) 'Load depend
            frmMain.DataSet_string.Tables(0).Rows(163).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(153, 0), 55) 'Fail mode
            frmMain.DataSet_string.Tables(0).Rows(164).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(154, 0) / Parameter_array_GC1100_R6(154, 5)) 'Timeout [s]

            ' Row 126 takes entry 118 with argument 56. Row 128 is skipped, so row 129 takes entry
            ' 129 − 9 = 120, which closes the block at row 132, entry 123.
            frmMain.DataSet_string.Tables(0).Rows(126).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(118, 0), 56) 'Choice
            frmMain.DataSet_string.Tables(0).Rows(127).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(119, 0), 14) 'Activate [nom/act power]
            frmMain.DataSet_string.Tables(0).Rows(129).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(120, 0), 166) 'Mode
            frmMain.DataSet_string.Tables(0).Rows(130).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(121, 0), 157) 'Load depend
            frmMain.DataSet_string.Tables(0).Rows(131).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(122, 0), 55) 'Fail mode
            frmMain.DataSet_string.Tables(0).Rows(132).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(123, 0) / Parameter_array_GC1100_R6(123, 5)) 'Timeout [s]

            ' From here to the last row, every row r takes entry r − 10. Row 170 takes entry 160,
            ' and row 340 will take entry 330. This row is scaled, not looked up.
            frmMain.DataSet_string.Tables(0).Rows(170).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(160, 0) / Parameter_array_GC1100_R6(160, 5)) 'Install type

            'PROTECTIONS TAB
            frmMain.DataSet_string.Tables(0).Rows(171).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(161, 0) / Parameter_array_GC1100_R6(161, 5))
            ' Rows 171 to 189 (entries 161 to 179) are all filled the same way, as column 0
            ' divided by column 5. So raw 1100 with 10 in column 5 stores 110.0.
            frmMain.DataSet_string.Tables(0).Rows(172).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(162, 0) / Parameter_array_GC1100_R6(162, 5))
            frmMain.DataSet_string.Tables(0).Rows(173).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(163, 0) / Parameter_array_GC1100_R6(163, 5))
            frmMain.DataSet_string.Tables(0).Rows(174).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(164, 0) / Parameter_array_GC1100_R6(164, 5))
            frmMain.DataSet_string.Tables(0).Rows(175).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(165, 0) / Parameter_array_GC1100_R6(165, 5))
            frmMain.DataSet_string.Tables(0).Rows(176).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(166, 0) / Parameter_array_GC1100_R6(166, 5))
            frmMain.DataSet_string.Tables(0).Rows(177).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(167, 0) / Parameter_array_GC1100_R6(167, 5))
            frmMain.DataSet_string.Tables(0).Rows(178).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(168, 0) / Parameter_array_GC1100_R6(168, 5))
            frmMain.DataSet_string.Tables(0).Rows(179).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(169, 0) / Parameter_array_GC1100_R6(169, 5))
            frmMain.DataSet_string.Tables(0).Rows(180).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(170, 0) / Parameter_array_GC1100_R6(170, 5))
            frmMain.DataSet_string.Tables(0).Rows(181).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(171, 0) / Parameter_array_GC1100_R6(171, 5))
            frmMain.DataSet_string.Tables(0).Rows(182).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(172, 0) / Parameter_array_GC1100_R6(172, 5))
            frmMain.DataSet_string.Tables(0).Rows(183).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(173, 0) / Parameter_array_GC1100_R6(173, 5))
            frmMain.DataSet_string.Tables(0).Rows(184).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(174, 0) / Parameter_array_GC1100_R6(174, 5))
            frmMain.DataSet_string.Tables(0).Rows(185).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(175, 0) / Parameter_array_GC1100_R6(175, 5))
            frmMain.DataSet_string.Tables(0).Rows(186).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(176, 0) / Parameter_array_GC1100_R6(176, 5))
            frmMain.DataSet_string.Tables(0).Rows(187).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(177, 0) / Parameter_array_GC1100_R6(177, 5))
            frmMain.DataSet_string.Tables(0).Rows(188).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(178, 0) / Parameter_array_GC1100_R6(178, 5))
            frmMain.DataSet_string.Tables(0).Rows(189).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(179, 0) / Parameter_array_GC1100_R6(179, 5))

            ' Rows 70 to 89 (entries 63 to 82, difference 7) come in value/delay pairs, and every
            ' one is scaled by its own column 5. For example, raw 15 with 10 stores a 1.5 second
            ' delay.
            frmMain.DataSet_string.Tables(0).Rows(70).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(63, 0) / Parameter_array_GC1100_R6(63, 5)) 'Reverse power
            frmMain.DataSet_string.Tables(0).Rows(71).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(64, 0) / Parameter_array_GC1100_R6(64, 5)) 'Reverse power delay [sec]
            frmMain.DataSet_string.Tables(0).Rows(72).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(65, 0) / Parameter_array_GC1100_R6(65, 5)) 'Reverse VAR
            frmMain.DataSet_string.Tables(0).Rows(73).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(66, 0) / Parameter_array_GC1100_R6(66, 5)) 'Reverse VAR delay [sec]
            frmMain.DataSet_string.Tables(0).Rows(74).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(67, 0) / Parameter_array_GC1100_R6(67, 5)) 'Over power
            frmMain.DataSet_string.Tables(0).Rows(75).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(68, 0) / Parameter_array_GC1100_R6(68, 5)) 'Over power delay [sec]
            frmMain.DataSet_string.Tables(0).Rows(76).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(69, 0) / Parameter_array_GC1100_R6(69, 5)) 'Under power
            frmMain.DataSet_string.Tables(0).Rows(77).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(70, 0) / Parameter_array_GC1100_R6(70, 5)) 'Under power delay [sec]
            frmMain.DataSet_string.Tables(0).Rows(78).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(71, 0) / Parameter_array_GC1100_R6(71, 5)) 'Over VAR
            frmMain.DataSet_string.Tables(0).Rows(79).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(72, 0) / Parameter_array_GC1100_R6(72, 5)) 'Over VAR delay [sec]
            frmMain.DataSet_string.Tables(0).Rows(80).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(73, 0) / Parameter_array_GC1100_R6(73, 5)) 'Under VAR
            frmMain.DataSet_string.Tables(0).Rows(81).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(74, 0) / Parameter_array_GC1100_R6(74, 5)) 'Under VAR delay [sec]
            frmMain.DataSet_string.Tables(0).Rows(82).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(75, 0) / Parameter_array_GC1100_R6(75, 5)) 'Reverse cos phi
            frmMain.DataSet_string.Tables(0).Rows(83).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(76, 0) / Parameter_array_GC1100_R6(76, 5)) 'Reverse cos phi delay [sec]
            frmMain.DataSet_string.Tables(0).Rows(84).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(77, 0) / Parameter_array_GC1100_R6(77, 5)) 'Lagging cos phi
            frmMain.DataSet_string.Tables(0).Rows(85).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(78, 0) / Parameter_array_GC1100_R6(78, 5)) 'Lagging cos phi delay [sec]
            frmMain.DataSet_string.Tables(0).Rows(86).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(79, 0) / Parameter_array_GC1100_R6(79, 5)) 'Leading cos phi
            frmMain.DataSet_string.Tables(0).Rows(87).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(80, 0) / Parameter_array_GC1100_R6(80, 5)) 'Leading cos phi delay [sec]
            ' The current limit and its delay are the last pair of this block: raw 200 with 100 in
            ' column 5 gives 2.0.
            frmMain.DataSet_string.Tables(0).Rows(88).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(81, 0) / Parameter_array_GC1100_R6(81, 5)) 'Max current
            frmMain.DataSet_string.Tables(0).Rows(89).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(82, 0) / Parameter_array_GC1100_R6(82, 5)) 'Max current delay [sec]

            'LOW LOAD RESPONSE
            frmMain.DataSet_string.Tables(0).Rows(106).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(98, 0) / Parameter_array_GC1100_R6(98, 5))
            ' Rows 106 to 116 (entries 98 to 108, difference 8) are all scaled. Row 106 is filled
            ' the same way as the commented rows after it.
            frmMain.DataSet_string.Tables(0).Rows(107).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(99, 0) / Parameter_array_GC1100_R6(99, 5)) 'P [%]
            frmMain.DataSet_string.Tables(0).Rows(108).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(100, 0) / Parameter_array_GC1100_R6(100, 5)) 'delay [sec]
            frmMain.DataSet_string.Tables(0).Rows(109).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(101, 0) / Parameter_array_GC1100_R6(101, 5)) 'Q [%]
            frmMain.DataSet_string.Tables(0).Rows(110).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(102, 0) / Parameter_array_GC1100_R6(102, 5)) 'delay [sec]
            frmMain.DataSet_string.Tables(0).Rows(111).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(103, 0) / Parameter_array_GC1100_R6(103, 5)) 'cos phi
            frmMain.DataSet_string.Tables(0).Rows(112).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(104, 0) / Parameter_array_GC1100_R6(104, 5)) 'delay [sec]
            ' The quadrant row is scaled like the others, so a column 5 of 1 leaves a raw 2 as
            ' 2.0.
            frmMain.DataSet_string.Tables(0).Rows(113).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(105, 0) / Parameter_array_GC1100_R6(105, 5)) 'active quadrant
            frmMain.DataSet_string.Tables(0).Rows(114).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(106, 0) / Parameter_array_GC1100_R6(106, 5))
            frmMain.DataSet_string.Tables(0).Rows(115).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(107, 0) / Parameter_array_GC1100_R6(107, 5))
            frmMain.DataSet_string.Tables(0).Rows(116).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(108, 0) / Parameter_array_GC1100_R6(108, 5))

            'HIGH LOAD RESPONSE
            frmMain.DataSet_string.Tables(0).Rows(117).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(109, 0) / Parameter_array_GC1100_R6(109, 5)) 'P [%]
            ' Rows 117 to 125 (entries 109 to 117) use the same scaled pattern, still with
            ' difference 8 because row 128 lies above them.
            frmMain.DataSet_string.Tables(0).Rows(118).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(110, 0) / Parameter_array_GC1100_R6(110, 5)) 'delay P [sec]
            frmMain.DataSet_string.Tables(0).Rows(119).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(111, 0) / Parameter_array_GC1100_R6(111, 5)) 'Q [%]
            frmMain.DataSet_string.Tables(0).Rows(120).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(112, 0) / Parameter_array_GC1100_R6(112, 5)) 'delay Q [sec]
            frmMain.DataSet_string.Tables(0).Rows(121).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(113, 0) / Parameter_array_GC1100_R6(113, 5)) 'cos phi
            frmMain.DataSet_string.Tables(0).Rows(122).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(114, 0) / Parameter_array_GC1100_R6(114, 5)) 'delay cos phi
            frmMain.DataSet_string.Tables(0).Rows(123).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(115, 0) / Parameter_array_GC1100_R6(115, 5)) 'kVAR
            frmMain.DataSet_string.Tables(0).Rows(124).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(116, 0) / Parameter_array_GC1100_R6(116, 5)) 'delay kVAR
            ' Row 125 is the last scaled row before the Choice row of the block at row 126.
            frmMain.DataSet_string.Tables(0).Rows(125).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(117, 0) / Parameter_array_GC1100_R6(117, 5)) 'Active quadrant

            'GRAPH RESPONSE
            frmMain.DataSet_string.Tables(0).Rows(138).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(129, 0) / Parameter_array_GC1100_R6(129, 5))
            ' Rows 138 to 157 (entries 129 to 148, difference 9) are twenty consecutive scaled
            ' values. Row 138 and the rows after it are filled the same way.
            frmMain.DataSet_string.Tables(0).Rows(139).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(130, 0) / Parameter_array_GC1100_R6(130, 5))
            frmMain.DataSet_string.Tables(0).Rows(140).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(131, 0) / Parameter_array_GC1100_R6(131, 5))
            frmMain.DataSet_string.Tables(0).Rows(141).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(132, 0) / Parameter_array_GC1100_R6(132, 5))
            frmMain.DataSet_string.Tables(0).Rows(142).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(133, 0) / Parameter_array_GC1100_R6(133, 5))
            frmMain.DataSet_string.Tables(0).Rows(143).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(134, 0) / Parameter_array_GC1100_R6(134, 5))
            frmMain.DataSet_string.Tables(0).Rows(144).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(135, 0) / Parameter_array_GC1100_R6(135, 5))
            frmMain.DataSet_string.Tables(0).Rows(145).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(136, 0) / Parameter_array_GC1100_R6(136, 5))
            frmMain.DataSet_string.Tables(0).Rows(146).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(137, 0) / Parameter_array_GC1100_R6(137, 5))
            frmMain.DataSet_string.Tables(0).Rows(147).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(138, 0) / Parameter_array_GC1100_R6(138, 5))
            frmMain.DataSet_string.Tables(0).Rows(148).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(139, 0) / Parameter_array_GC1100_R6(139, 5))
            ' Scaled as before: raw 480 with 100 in column 5 gives 4.8.
            frmMain.DataSet_string.Tables(0).Rows(149).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(140, 0) / Parameter_array_GC1100_R6(140, 5))
            frmMain.DataSet_string.Tables(0).Rows(150).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(141, 0) / Parameter_array_GC1100_R6(141, 5))
            frmMain.DataSet_string.Tables(0).Rows(151).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(142, 0) / Parameter_array_GC1100_R6(142, 5))
            frmMain.DataSet_string.Tables(0).Rows(152).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(143, 0) / Parameter_array_GC1100_R6(143, 5))
            frmMain.DataSet_string.Tables(0).Rows(153).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(144, 0) / Parameter_array_GC1100_R6(144, 5))
            frmMain.DataSet_string.Tables(0).Rows(154).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(145, 0) / Parameter_array_GC1100_R6(145, 5))
            frmMain.DataSet_string.Tables(0).Rows(155).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(146, 0) / Parameter_array_GC1100_R6(146, 5))
            frmMain.DataSet_string.Tables(0).Rows(156).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(147, 0) / Parameter_array_GC1100_R6(147, 5))
            frmMain.DataSet_string.Tables(0).Rows(157).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(148, 0) / Parameter_array_GC1100_R6(148, 5))

            'VECTOR JUMP & ROCOF
            frmMain.DataSet_string.Tables(0).Rows(190).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(180, 0), 101)
            ' Rows 190 to 201 (entries 180 to 191) are all lookups, alternating in pairs: even
            ' rows pass 101 and odd rows pass 167.
            frmMain.DataSet_string.Tables(0).Rows(191).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(181, 0), 167) 'Vector jump
            frmMain.DataSet_string.Tables(0).Rows(192).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(182, 0), 101)
            frmMain.DataSet_string.Tables(0).Rows(193).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(183, 0), 167) 'RoCoF

            'VOLTAGE INCREASE
            frmMain.DataSet_string.Tables(0).Rows(194).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(184, 0), 101)
            ' The same 101/167 alternation continues here through row 201. So row 200 reads entry
            ' 190 with 101, and row 201 reads entry 191 with 167.
            frmMain.DataSet_string.Tables(0).Rows(195).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(185, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(196).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(186, 0), 101)
            frmMain.DataSet_string.Tables(0).Rows(197).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(187, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(198).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(188, 0), 101)
            frmMain.DataSet_string.Tables(0).Rows(199).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(189, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(200).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(190, 0), 101)
            frmMain.DataSet_string.Tables(0).Rows(201).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(191, 0), 167)

            'ANALOG INPUT
            frmMain.DataSet_string.Tables(0).Rows(202).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(192, 0) / Parameter_array_GC1100_R6(192, 5))
            ' Rows 202 to 219 (entries 192 to 209) are all scaled, including the unlabelled rows
            ' at both ends.
            frmMain.DataSet_string.Tables(0).Rows(203).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(193, 0) / Parameter_array_GC1100_R6(193, 5)) 'AI frequency measurment
            frmMain.DataSet_string.Tables(0).Rows(204).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(194, 0) / Parameter_array_GC1100_R6(194, 5)) 'Analog output offset
            frmMain.DataSet_string.Tables(0).Rows(205).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(195, 0) / Parameter_array_GC1100_R6(195, 5)) 'Analog output gain
            frmMain.DataSet_string.Tables(0).Rows(206).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(196, 0) / Parameter_array_GC1100_R6(196, 5)) 'ML Voltage
            frmMain.DataSet_string.Tables(0).Rows(207).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(197, 0) / Parameter_array_GC1100_R6(197, 5)) 'ML Frequency
            frmMain.DataSet_string.Tables(0).Rows(208).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(198, 0) / Parameter_array_GC1100_R6(198, 5)) 'ML Power
            ' Scaled: raw 1000 with 1000 in column 5 gives 1.0.
            frmMain.DataSet_string.Tables(0).Rows(209).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(199, 0) / Parameter_array_GC1100_R6(199, 5)) 'ML Current
            frmMain.DataSet_string.Tables(0).Rows(210).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(200, 0) / Parameter_array_GC1100_R6(200, 5)) 'ML Cos Phi
            frmMain.DataSet_string.Tables(0).Rows(211).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(201, 0) / Parameter_array_GC1100_R6(201, 5)) 'ML kVAR
            frmMain.DataSet_string.Tables(0).Rows(212).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(202, 0) / Parameter_array_GC1100_R6(202, 5)) 'ML AI1
            frmMain.DataSet_string.Tables(0).Rows(213).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(203, 0) / Parameter_array_GC1100_R6(203, 5)) 'ML AI2
            frmMain.DataSet_string.Tables(0).Rows(214).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(204, 0) / Parameter_array_GC1100_R6(204, 5)) 'ML AI3
            frmMain.DataSet_string.Tables(0).Rows(215).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(205, 0) / Parameter_array_GC1100_R6(205, 5)) 'off set
            frmMain.DataSet_string.Tables(0).Rows(216).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(206, 0) / Parameter_array_GC1100_R6(206, 5)) 'high value
            frmMain.DataSet_string.Tables(0).Rows(217).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(207, 0) / Parameter_array_GC1100_R6(207, 5))
            frmMain.DataSet_string.Tables(0).Rows(218).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(208, 0) / Parameter_array_GC1100_R6(208, 5))
            frmMain.DataSet_string.Tables(0).Rows(219).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(209, 0) / Parameter_array_GC1100_R6(209, 5))

            'DIGITAL INPUTS
            frmMain.DataSet_string.Tables(0).Rows(220).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(210, 0), 168) 'Terminal 210 input function
            ' In the digital input rows, most function rows pass argument 168 and most delay rows
            ' are scaled by column 5. Some rows break that pattern, so each row's method is set by
            ' its own line, not by its label.
            frmMain.DataSet_string.Tables(0).Rows(221).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(211, 0), 172) 'Terminal 210 input polarity
            frmMain.DataSet_string.Tables(0).Rows(222).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(212, 0), 194) 'Terminal 210 input Description
            frmMain.DataSet_string.Tables(0).Rows(223).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(213, 0) / Parameter_array_GC1100_R6(213, 5)) 'Terminal 210 input delay
            ' Only this row and the device name row store their value as text in column 3 of this
            ' table. The quotient is turned into a string, so raw 25 with 10 in column 5 becomes
            ' the text for 2.5. The decimal separator follows the current culture.
            frmMain.DataSet_string.Tables(0).Rows(224).Item(3) = Convert.ToString(Parameter_array_GC1100_R6(214, 0) / Parameter_array_GC1100_R6(214, 5)) 'Terminal 210 input Counter
            frmMain.DataSet_string.Tables(0).Rows(225).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(215, 0), 151) 'Terminal 210 input Reaction
            frmMain.DataSet_string.Tables(0).Rows(226).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(216, 0), 157) 'Terminal 210 input Site name
            frmMain.DataSet_string.Tables(0).Rows(227).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(217, 0), 151) 'Terminal 213 input function
            frmMain.DataSet_string.Tables(0).Rows(228).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(218, 0), 168) 'Terminal 213 input polarity
            ' Row 229 reads entry 219 and is scaled. Rows 230 to 243 alternate between lookups
            ' with argument 168 (function rows) and scaled delays.
            frmMain.DataSet_string.Tables(0).Rows(229).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(219, 0) / Parameter_array_GC1100_R6(219, 5)) 'Terminal 213 input delay
            frmMain.DataSet_string.Tables(0).Rows(230).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(220, 0), 168) 'Terminal 214 input function
            frmMain.DataSet_string.Tables(0).Rows(231).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(221, 0) / Parameter_array_GC1100_R6(221, 5)) 'Terminal 214 input delay
            frmMain.DataSet_string.Tables(0).Rows(232).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(222, 0), 168) 'Terminal 215 input function
            frmMain.DataSet_string.Tables(0).Rows(233).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(223, 0) / Parameter_array_GC1100_R6(223, 5)) 'Terminal 215 input delay
            frmMain.DataSet_string.Tables(0).Rows(234).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(224, 0), 168) 'Terminal 216 input function
            frmMain.DataSet_string.Tables(0).Rows(235).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(225, 0) / Parameter_array_GC1100_R6(225, 5)) 'Terminal 216 input delay
            frmMain.DataSet_string.Tables(0).Rows(236).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(226, 0), 168) 'Terminal 217 input function
            frmMain.DataSet_string.Tables(0).Rows(237).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(227, 0) / Parameter_array_GC1100_R6(227, 5)) 'Terminal 217 input delay
            frmMain.DataSet_string.Tables(0).Rows(238).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(228, 0), 168) 'Terminal 218 input function
            frmMain.DataSet_string.Tables(0).Rows(239).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(229, 0) / Parameter_array_GC1100_R6(229, 5)) 'Terminal 218 input delay
            frmMain.DataSet_string.Tables(0).Rows(240).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(230, 0), 168) 'Terminal 219 input function
            frmMain.DataSet_string.Tables(0).Rows(241).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(231, 0) / Parameter_array_GC1100_R6(231, 5)) 'Terminal 219 input delay
            frmMain.DataSet_string.Tables(0).Rows(242).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(232, 0), 168) 'Terminal 220 input function
            frmMain.DataSet_string.Tables(0).Rows(243).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(233, 0) / Parameter_array_GC1100_R6(233, 5)) 'Terminal 220 input delay
            ' Row 244 reads entry 234. Row 245, the next entry in sequence, is written a few
            ' statements later.
            frmMain.DataSet_string.Tables(0).Rows(244).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(234, 0) / Parameter_array_GC1100_R6(234, 5)) 'Terminal 59 input delay

            ' Rows 246 and 247 are written before row 245. Each statement writes a different row
            ' and nothing reads them back, so this order has no effect on the result.
            frmMain.DataSet_string.Tables(0).Rows(246).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(236, 0) / Parameter_array_GC1100_R6(236, 5)) 'Terminal 60 input function
            frmMain.DataSet_string.Tables(0).Rows(247).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(237, 0) / Parameter_array_GC1100_R6(237, 5)) 'Terminal 60 input delay
            frmMain.DataSet_string.Tables(0).Rows(245).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(235, 0), 157) 'Terminal 60 polarity

            ' Rows 248 to 253 are also written out of sequence: row 251 comes after 252 and 253.
            ' Every row still reads entry r − 10.
            frmMain.DataSet_string.Tables(0).Rows(248).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(238, 0) / Parameter_array_GC1100_R6(238, 5)) 'Terminal 201 input function
            frmMain.DataSet_string.Tables(0).Rows(249).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(239, 0), 169) 'Terminal 201 input polarity
            frmMain.DataSet_string.Tables(0).Rows(250).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(240, 0) / Parameter_array_GC1100_R6(240, 5)) 'Terminal 42 input function
            frmMain.DataSet_string.Tables(0).Rows(252).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(242, 0) / Parameter_array_GC1100_R6(242, 5)) 'Terminal 44 input function
            frmMain.DataSet_string.Tables(0).Rows(253).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(243, 0) / Parameter_array_GC1100_R6(243, 5)) 'Terminal 44 input delay
            frmMain.DataSet_string.Tables(0).Rows(251).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(241, 0), 157) 'Terminal 43 polarity
            ' Row 254 takes entry 244 with argument 157. Row 255 is its scaled delay.
            frmMain.DataSet_string.Tables(0).Rows(254).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(244, 0), 157) 'Terminal 70 polarity
            frmMain.DataSet_string.Tables(0).Rows(255).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(245, 0) / Parameter_array_GC1100_R6(245, 5)) 'Terminal 70 input delay
            frmMain.DataSet_string.Tables(0).Rows(256).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(246, 0) / Parameter_array_GC1100_R6(246, 5)) 'Terminal 6 input function
            ' Rows 257 to 264 mostly use argument 151. Row 260 uses 194 and row 262 uses 156, so
            ' these rows do not all return text of the same kind.
            frmMain.DataSet_string.Tables(0).Rows(257).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(247, 0), 151) 'Terminal 6 reaction
            frmMain.DataSet_string.Tables(0).Rows(258).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(248, 0) / Parameter_array_GC1100_R6(248, 5)) 'Terminal 1 input function
            frmMain.DataSet_string.Tables(0).Rows(259).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(249, 0), 151) 'Terminal 1 reaction
            frmMain.DataSet_string.Tables(0).Rows(260).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(250, 0), 194) 'Terminal 202 input function
            frmMain.DataSet_string.Tables(0).Rows(261).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(251, 0), 151) 'Terminal 203 reaction
            frmMain.DataSet_string.Tables(0).Rows(262).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(252, 0), 156) 'Terminal 2 input function
            frmMain.DataSet_string.Tables(0).Rows(263).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(253, 0), 151) 'Terminal 2 reaction
            frmMain.DataSet_string.Tables(0).Rows(264).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(254, 0), 151) 'Terminal 3 reaction

            'ANALOG OUTPUTS
            frmMain.DataSet_string.Tables(0).Rows(265).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(255, 0) / Parameter_array_GC1100_R6(255, 5))
            ' Analog output rows 265 to 274 (entries 255 to 264) mix scaled values with lookups
            ' that use argument 151.
            frmMain.DataSet_string.Tables(0).Rows(266).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(256, 0) / Parameter_array_GC1100_R6(256, 5)) 'Terminal 91 choice delay
            frmMain.DataSet_string.Tables(0).Rows(267).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(257, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(268).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(258, 0) / Parameter_array_GC1100_R6(258, 5)) 'Terminal 93 choice delay
            frmMain.DataSet_string.Tables(0).Rows(269).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(259, 0) / Parameter_array_GC1100_R6(259, 5))
            frmMain.DataSet_string.Tables(0).Rows(270).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(260, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(271).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(261, 0) / Parameter_array_GC1100_R6(261, 5)) 'Terminal 95 choice delay
            frmMain.DataSet_string.Tables(0).Rows(272).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(262, 0) / Parameter_array_GC1100_R6(262, 5))
            frmMain.DataSet_string.Tables(0).Rows(273).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(263, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(274).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(264, 0) / Parameter_array_GC1100_R6(264, 5))

            'COMMUNICATION
            frmMain.DataSet_string.Tables(0).Rows(275).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(265, 0) / Parameter_array_GC1100_R6(265, 5)) 'Genset No
            ' The raw value is stored as text with no scaling, because column 5 is not read for
            ' this entry.
            frmMain.DataSet_string.Tables(0).Rows(276).Item(3) = Convert.ToString(Parameter_array_GC1100_R6(266, 0)) 'Device name
            frmMain.DataSet_string.Tables(0).Rows(277).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(267, 0), 151)
            ' Scaled: raw 96 with 0.01 in column 5 would give 9600. The cell holds whatever the
            ' quotient is, with no rounding.
            frmMain.DataSet_string.Tables(0).Rows(278).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(268, 0) / Parameter_array_GC1100_R6(268, 5)) 'Baudrate
            frmMain.DataSet_string.Tables(0).Rows(279).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(269, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(280).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(270, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(281).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(271, 0), 151) 'IP address
            frmMain.DataSet_string.Tables(0).Rows(282).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(272, 0) / Parameter_array_GC1100_R6(272, 5)) 'Subnet mask
            frmMain.DataSet_string.Tables(0).Rows(283).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(273, 0) / Parameter_array_GC1100_R6(273, 5)) 'Gateway
            frmMain.DataSet_string.Tables(0).Rows(284).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(274, 0) / Parameter_array_GC1100_R6(274, 5))
            frmMain.DataSet_string.Tables(0).Rows(285).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(275, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(286).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(276, 0) / Parameter_array_GC1100_R6(276, 5))
            ' This row and the ones that use 165, 201, 202 and 171 each pass an argument that
            ' appears only once in this table.
            frmMain.DataSet_string.Tables(0).Rows(287).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(277, 0), 174)
            frmMain.DataSet_string.Tables(0).Rows(288).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(278, 0) / Parameter_array_GC1100_R6(278, 5)) 'Web port
            frmMain.DataSet_string.Tables(0).Rows(289).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(279, 0) / Parameter_array_GC1100_R6(279, 5))
            frmMain.DataSet_string.Tables(0).Rows(290).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(280, 0), 151) 'SNMP GLOBE
            frmMain.DataSet_string.Tables(0).Rows(291).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(281, 0) / Parameter_array_GC1100_R6(281, 5)) 'SNMP
            frmMain.DataSet_string.Tables(0).Rows(292).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(282, 0) / Parameter_array_GC1100_R6(282, 5)) 'Send on [pout-down-up]
            frmMain.DataSet_string.Tables(0).Rows(293).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(283, 0) / Parameter_array_GC1100_R6(283, 5)) 'Receive on [0/1-Enable-Disable]
            frmMain.DataSet_string.Tables(0).Rows(294).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(284, 0) / Parameter_array_GC1100_R6(284, 5)) 'GSM
            frmMain.DataSet_string.Tables(0).Rows(295).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(285, 0) / Parameter_array_GC1100_R6(285, 5)) 'Send cmd [0/1-Enable-Disable]
            frmMain.DataSet_string.Tables(0).Rows(296).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(286, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(297).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(287, 0) / Parameter_array_GC1100_R6(287, 5)) 'Send alarms [0/1-Enable-Disable]
            frmMain.DataSet_string.Tables(0).Rows(298).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(288, 0) / Parameter_array_GC1100_R6(288, 5)) 'nr of sms
            frmMain.DataSet_string.Tables(0).Rows(299).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(289, 0), 157)
            ' The label lists three choices, but the cell holds the scaled number, not a text
            ' choice: raw 1 with 1 in column 5 stores 1.0.
            frmMain.DataSet_string.Tables(0).Rows(300).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(290, 0) / Parameter_array_GC1100_R6(290, 5)) 'Load mismanagement[No command - Increase load - Decrease load]
            frmMain.DataSet_string.Tables(0).Rows(301).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(291, 0) / Parameter_array_GC1100_R6(291, 5)) 'Pull down timeout[sec]
            frmMain.DataSet_string.Tables(0).Rows(302).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(292, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(303).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(293, 0) / Parameter_array_GC1100_R6(293, 5)) 'Agrement Reconnect [Yes-No]
            frmMain.DataSet_string.Tables(0).Rows(304).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(294, 0) / Parameter_array_GC1100_R6(294, 5)) 'GSM Local
            frmMain.DataSet_string.Tables(0).Rows(305).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(295, 0) / Parameter_array_GC1100_R6(295, 5)) 'Number of retries
            frmMain.DataSet_string.Tables(0).Rows(306).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(296, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(307).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(297, 0) / Parameter_array_GC1100_R6(297, 5)) 'IP connection GSM [Yes-No]
            frmMain.DataSet_string.Tables(0).Rows(308).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(298, 0), 165)
            frmMain.DataSet_string.Tables(0).Rows(309).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(299, 0) / Parameter_array_GC1100_R6(299, 5)) 'PIN code
            frmMain.DataSet_string.Tables(0).Rows(310).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(300, 0) / Parameter_array_GC1100_R6(300, 5)) 'ALIVE Callback [Yes-No]
            frmMain.DataSet_string.Tables(0).Rows(311).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(301, 0) / Parameter_array_GC1100_R6(301, 5)) 'ALIVE Call time
            frmMain.DataSet_string.Tables(0).Rows(312).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(302, 0) / Parameter_array_GC1100_R6(302, 5)) 'CMR
            frmMain.DataSet_string.Tables(0).Rows(313).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(303, 0), 201)

            ' Stored unscaled, with no division by column 5: raw 30 becomes 30.0.
            frmMain.DataSet_string.Tables(0).Rows(314).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(304, 0)) 'Remote Taco Unload[sec]
            frmMain.DataSet_string.Tables(0).Rows(315).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(305, 0), 171)

            ' Rows 316 to 324, apart from the lookup at row 322, store their raw values as plain
            ' Doubles without reading column 5.
            frmMain.DataSet_string.Tables(0).Rows(316).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(306, 0)) 'PIN code
            frmMain.DataSet_string.Tables(0).Rows(317).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(307, 0)) 'Alive Callback
            frmMain.DataSet_string.Tables(0).Rows(318).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(308, 0)) 'Call Time
            frmMain.DataSet_string.Tables(0).Rows(319).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(309, 0)) 'Set the Voice Systems
            frmMain.DataSet_string.Tables(0).Rows(320).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(310, 0)) 'Incoming Call
            frmMain.DataSet_string.Tables(0).Rows(321).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(311, 0)) 'Voice warnings
            frmMain.DataSet_string.Tables(0).Rows(322).Item(3) = GetStringFromInteger(Parameter_array_GC1100_R6(312, 0), 202)
            frmMain.DataSet_string.Tables(0).Rows(323).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(313, 0)) 'Voice Setting
            frmMain.DataSet_string.Tables(0).Rows(324).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(314, 0)) 'Phone No
            frmMain.DataSet_string.Tables(0).Rows(325).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(315, 0) / Parameter_array_GC1100_R6(315, 5))
            ' From row 325 the scaled pattern resumes. Each row divides by its own column 5, apart
            ' from row 332, which stores the raw value.
            frmMain.DataSet_string.Tables(0).Rows(326).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(316, 0) / Parameter_array_GC1100_R6(316, 5)) 'TCP On
            frmMain.DataSet_string.Tables(0).Rows(327).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(317, 0) / Parameter_array_GC1100_R6(317, 5)) 'TCP600 On
            frmMain.DataSet_string.Tables(0).Rows(328).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(318, 0) / Parameter_array_GC1100_R6(318, 5)) 'Monitor On
            frmMain.DataSet_string.Tables(0).Rows(329).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(319, 0) / Parameter_array_GC1100_R6(319, 5)) 'Monitor OnSlave
            frmMain.DataSet_string.Tables(0).Rows(330).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(320, 0) / Parameter_array_GC1100_R6(320, 5)) '200_monitor_slave
            frmMain.DataSet_string.Tables(0).Rows(331).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(321, 0) / Parameter_array_GC1100_R6(321, 5)) 'Analog_Input_on
            ' Row 332 skips the divisor, unlike its scaled neighbours, so raw 7 is stored as 7.0
            ' whatever column 5 holds.
            frmMain.DataSet_string.Tables(0).Rows(332).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(322, 0))
            frmMain.DataSet_string.Tables(0).Rows(333).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(323, 0) / Parameter_array_GC1100_R6(323, 5)) 'USB_Intercon
            frmMain.DataSet_string.Tables(0).Rows(334).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(324, 0) / Parameter_array_GC1100_R6(324, 5)) 'ML mode ctrl
            frmMain.DataSet_string.Tables(0).Rows(335).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(325, 0) / Parameter_array_GC1100_R6(325, 5)) 'ML Q ctrl
            frmMain.DataSet_string.Tables(0).Rows(336).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(326, 0) / Parameter_array_GC1100_R6(326, 5)) 'ML PF ctrl
            frmMain.DataSet_string.Tables(0).Rows(337).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(327, 0) / Parameter_array_GC1100_R6(327, 5)) 'ML Aux ctrl
            frmMain.DataSet_string.Tables(0).Rows(338).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(328, 0) / Parameter_array_GC1100_R6(328, 5)) 'Master PF ctrl deadtime
            frmMain.DataSet_string.Tables(0).Rows(339).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(329, 0) / Parameter_array_GC1100_R6(329, 5)) 'DM ML Share Const
            ' Entry 330 is the highest index this function reads, and row 340 the highest row it
            ' writes.
            frmMain.DataSet_string.Tables(0).Rows(340).Item(3) = Convert.ToDouble(Parameter_array_GC1100_R6(330, 0)) 'DM ML Share min LOAD

            ' auxilary strings
            frmMain.DataSet_string.Tables(0).Rows(29).Item(3) = myDefinitions.Aux_Inputs_Strings32(0) 'Analog Output1
            ' The ten rows skipped above (29, 35, 41, 47, 53, 128, 60, 92, 160 and 0) get elements
            ' 0 to 9 of Aux_Inputs_Strings32, in that order. They are exactly the rows that make
            ' the row-to-entry difference step up by one. Array values never land in them, so the
            ' order of these statements relative to the array rows does not matter.
            frmMain.DataSet_string.Tables(0).Rows(35).Item(3) = myDefinitions.Aux_Inputs_Strings32(1) 'Analog Output 2
            frmMain.DataSet_string.Tables(0).Rows(41).Item(3) = myDefinitions.Aux_Inputs_Strings32(2) 'Analog Output 3
            frmMain.DataSet_string.Tables(0).Rows(47).Item(3) = myDefinitions.Aux_Inputs_Strings32(3) 'Analog Output 4
            frmMain.DataSet_string.Tables(0).Rows(53).Item(3) = myDefinitions.Aux_Inputs_Strings32(4) 'Analog Output 5
            ' Row 128 takes element 5 although it comes after rows 60 and 92, which take elements
            ' 6 and 7. Element order follows this list, not row order.
            frmMain.DataSet_string.Tables(0).Rows(128).Item(3) = myDefinitions.Aux_Inputs_Strings32(5) 'Analog Output 6

            frmMain.DataSet_string.Tables(0).Rows(60).Item(3) = myDefinitions.Aux_Inputs_Strings32(6) 'Cos Phi inductive
            frmMain.DataSet_string.Tables(0).Rows(92).Item(3) = myDefinitions.Aux_Inputs_Strings32(7) 'Cos Phi capacitive

            ' Row 160 is the last auxiliary row, the one after which the row-to-entry difference
            ' stays at 10 for rows 161 to 340.
            frmMain.DataSet_string.Tables(0).Rows(160).Item(3) = myDefinitions.Aux_Inputs_Strings32(8) 'Install Type
            ' Row 0 takes the last element, 9, even though it is the first row of the table.
            frmMain.DataSet_string.Tables(0).Rows(0).Item(3) = myDefinitions.Aux_Inputs_Strings32(9) 'Macro info

            'update datagridview with the new values
            frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)

        Catch ex As Exception
            ' Any exception inside the Try ends up here, such as a row or entry index beyond the
            ' table or array, or a failed conversion. The exception is discarded and the caller
            ' only sees False.
            Return False
        End Try
        ' Reached only after the whole Try has finished, including the DataSource assignment to
        ' frmFinalise's grid.
        Return True
    End Function

End Module
