' Reads the configuration held in column 3 of the first table of frmMain.DataSet_string into
' column 0 of Parameter_array_1_2, then builds centred label texts in
' myDefinitions.Aux_Inputs_Strings. ReadFromFile_1_2 first replaces a few fixed wordings in that
' column, then addresses every row by a hard-coded number, so the table's row order is part of the
' format. Each cell becomes a number in one of three ways: through
' MyFunctions.GetIntegerFromString, by multiplying it with the factor already stored in column 5
' of the same array entry, or by splitting a 13-character digit string into single digits. After
' all reads, column 0 is copied to column 1, and any exception ends the call with a message box
' and False.
Partial Module M_GC1200_R1
    ''' <summary>
    ''' Returns True only when every row read, conversion and label placement succeeds; the first
    ''' exception of any kind jumps to the Catch, so a short table, an unparsable number and an
    ''' oversized label all give the same False result.
    ''' </summary>
    Friend Function ReadFromFile_1_2() As Boolean
        Try
            Dim tempString As String = "0000000000000"
            Dim labelText As String
            Dim startColumn As Integer
            ' Typed as Object so that s(3) and its Equals calls are bound at run time; a DBNull or
            ' non-string cell just fails each comparison and is left unchanged.
            Dim s As Object

            ' The renaming runs before any value is read, so the GetIntegerFromString lookups and
            ' the label centring below see the replacement wording, never the old one. The new
            ' text is written into the DataSet row itself and stays there after this call returns.
            For Each s In frmMain.DataSet_string.Tables(0).Rows
                ' Equals is an exact, case-sensitive comparison, so a cell with extra spaces or
                ' different capitalisation keeps its old wording.
                If (s(3).Equals("Energise to stop")) Then
                    s(3) = "Stop solenoid"
                End If

                ' Each test reads s(3) afresh, but none of the replacement texts matches a later
                ' test, so at most one replacement happens per row.
                If (s(3).Equals("ANLG_IN LOP")) Then
                    s(3) = "Lube Oil Pressure"
                End If

                If (s(3).Equals("ANLG_IN Eng_Temp")) Then
                    s(3) = "Engine Temperature Sensor"
                End If


                If (s(3).Equals("ANLG_IN Fuel_Level")) Then
                    s(3) = "Fuel Level Sensor"
                End If
            Next

            ' Entry 0 is always set to 1 and is not read from the table, so row 1 is never
            ' consulted; row 0 is used only as the text of the ninth label at the end.
            Parameter_array_1_2(0, 0) = 1

            '1
            Parameter_array_1_2(1, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(2)(3), 193)    'Language

            ' Row numbers follow one rule: row = entry + 1 + the number of non-parameter rows
            ' before it. Those rows are the three digit-string rows 12 to 14 and the label rows
            ' 28, 34, 40, 46, 52, 59, 89 and 123. For entries 1 to 10 none has been passed yet, so
            ' entry 2 reads row 3; inserting a row into the table shifts every later row number in
            ' this method.
            Parameter_array_1_2(2, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(3)(3), 151)    '-GEN-  GEN_U assym. 

            Parameter_array_1_2(3, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(4)(3), 151)    'fn
            Parameter_array_1_2(4, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(5)(3), 151)     'GEN-  GEN_U_set_point
            ' The cell text is parsed as Double in the current culture, multiplied by the factor
            ' in column 5 of the same entry, and Convert.ToUInt16 rounds to the nearest integer
            ' with ties to even. With a factor of 10, "2.5" gives 25 and "0.25" gives 2.5, stored
            ' as 2. A result below 0 or above 65535 raises OverflowException and the whole read
            ' fails. Column 5 must be filled before this runs; it is never written here.
            Parameter_array_1_2(5, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(6)(3)) * Parameter_array_1_2(5, 5))   'GEN-  GEN_U_delay_par
            Parameter_array_1_2(6, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(7)(3), 151)         '- GEN-  GEN_U_combination
            ' The second argument of GetIntegerFromString changes from row to row and is passed
            ' exactly as written, so a line copied for a new row needs that number checked as
            ' well.
            Parameter_array_1_2(7, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(8)(3), 182)         '-- GEN-  GEN_f_low_f_high

            Parameter_array_1_2(8, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(9)(3)) * Parameter_array_1_2(8, 5))   '-- GEN- GEN_f_low_delay_par
            Parameter_array_1_2(9, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(10)(3), 184)       '-- GEN-  GEN_df/dt
            Parameter_array_1_2(10, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(11)(3), 198)       '-- GEN-  GEN_vector_shift

            ' The offset rises from 1 to 4 here because rows 12, 13 and 14 hold the digit strings
            ' unpacked in part 4, so entry 11 reads row 15 and entry 22 reads row 26.
            Parameter_array_1_2(11, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(15)(3), 151)      '- GEN-  GEN_U>>_set_point
            Parameter_array_1_2(12, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(16)(3), 200)      '- GEN-  GEN_U>>_2_set_point
            ' Entry 12 must be assigned before this test: when it is 1, row 17 is read as a text
            ' choice through GetIntegerFromString; any other value makes row 17 a number scaled by
            ' column 5 of entry 13.
            If (Parameter_array_1_2(12, 0) = 1) Then
                Parameter_array_1_2(13, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(17)(3), 199)      '-- GEN-  GEN_U>>_2_hysteresis_par
            Else
                Parameter_array_1_2(13, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(17)(3)) * Parameter_array_1_2(13, 5))  '-- GEN-  GEN_U>>_2_hysteresis_par
            End If
            ' The start time and duration rows hold hhmm / 100 (12:30 shows as 12.3), so they are
            ' multiplied back by 100, not by column 5.
            Parameter_array_1_2(14, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(18)(3)) * 100)  '-- GEN-  GEN_U>>_delay_par
            Parameter_array_1_2(15, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(19)(3)) * 100)   '-- GEN-  GEN_U>>_hysteresis_par
            Parameter_array_1_2(16, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(20)(3), 151)     '- GEN-  GEN_U>>>_set_point
            Parameter_array_1_2(17, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(21)(3), 151)     '- GEN-  GEN_U>>>_set_pointt
            Parameter_array_1_2(18, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(22)(3), 200)     '-- GEN-  GEN_U>>_2_set_point
            ' Same dependency as entries 12 and 13: entry 18 decides whether row 23 is a text
            ' choice or a scaled number for entry 19, so these two assignments cannot swap order.
            If (Parameter_array_1_2(18, 0) = 1) Then  '-- GEN-  GEN_U>>>_2_hysteresis_par
                Parameter_array_1_2(19, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(23)(3), 199)          '-- GEN-  GEN_U>>_2_hysteresis_par
            Else
                Parameter_array_1_2(19, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(23)(3)) * Parameter_array_1_2(19, 5))
            End If
            ' Rows 24 and 25 follow the same hhmm / 100 rule as rows 18 and 19 and are restored
            ' with the fixed factor 100, independent of column 5.
            Parameter_array_1_2(20, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(24)(3)) * 100)    '-- GEN-  GEN_U>>_delay_par
            Parameter_array_1_2(21, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(25)(3)) * 100)   '-- GEN-  GEN_U>>_hysteresis_par 
            Parameter_array_1_2(22, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(26)(3), 151)  '- GEN-  GEN_U<_set_point
            '- alarm settings
            Dim RelayIndex As Integer
            ' Five relay blocks of six rows each fill five entries each; the second row of every
            ' block (28, 34, 40, 46, 52) is a label read later for Aux_Inputs_Strings 0 to 4 and
            ' is skipped here. For RelayIndex = 2, entries 33 to 37 read rows 39, 41, 42, 43 and
            ' 44 while row 40 is the label. The last block ends at entry 47 and row 56, which
            ' lines up with entry 48 at row 57 below.
            For RelayIndex = 0 To 4 '5 of each



                Parameter_array_1_2(23 + 5 * RelayIndex, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(27 + 6 * RelayIndex)(3), 3)       'relay
                ' The event row is two past the relay row because the block's label row sits
                ' between them.
                Parameter_array_1_2(24 + 5 * RelayIndex, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(29 + 6 * RelayIndex)(3), 166)      'event
                Parameter_array_1_2(25 + 5 * RelayIndex, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(30 + 6 * RelayIndex)(3), 157)      'causes
                Parameter_array_1_2(26 + 5 * RelayIndex, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(31 + 6 * RelayIndex)(3), 55)      'active 
                ' The cell and the factor are multiplied by late binding, which turns a string
                ' cell into a Double, and CDbl keeps the product as Double. Unlike the
                ' Convert.ToUInt16 lines, nothing at this point rounds the value or limits it to
                ' 0..65535.
                Parameter_array_1_2(27 + 5 * RelayIndex, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(32 + 6 * RelayIndex)(3)) * Parameter_array_1_2(27 + 5 * RelayIndex, 5))       'delay

            Next


            'back up
            Parameter_array_1_2(110, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(121)(3), 72)     '-- GEN-  GEN_U<<<_2_Protection 
            ' Together with entry 110 just above, entries 110 to 115 repeat the relay layout with
            ' a leading extra entry: they read rows 121, 122 and 124 to 127, skipping label row
            ' 123, which later becomes Aux_Inputs_Strings(5). The blocks here run out of index
            ' order but write separate entries, so their order does not matter.
            Parameter_array_1_2(111, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(122)(3), 3)
            Parameter_array_1_2(112, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(124)(3), 166)        'event
            Parameter_array_1_2(113, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(125)(3), 157)      'causes
            Parameter_array_1_2(114, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(126)(3), 55)      'active 
            Parameter_array_1_2(115, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(127)(3)) * Parameter_array_1_2(115, 5))       'delay
            ' Entries 48 to 53 read rows 57, 58 and 60 to 63; row 59 is the label later stored in
            ' Aux_Inputs_Strings(6), and the offset grows from 9 to 10 across it.
            Parameter_array_1_2(48, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(57)(3), 70)      '-- GEN-  GEN_U>>_1_Protection
            Parameter_array_1_2(49, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(58)(3), 3)
            Parameter_array_1_2(50, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(60)(3), 166)        'event
            Parameter_array_1_2(51, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(61)(3), 157)      'causes
            Parameter_array_1_2(52, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(62)(3), 55)      'active 
            Parameter_array_1_2(53, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(63)(3)) * Parameter_array_1_2(53, 5))       'delay
            ' Entries 77 to 82 read rows 87, 88 and 90 to 93; row 89 is the label for
            ' Aux_Inputs_Strings(7), raising the offset from 10 to 11.
            Parameter_array_1_2(77, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(87)(3), 71)        '-- GEN-  GEN_U>>>_1_Protection
            Parameter_array_1_2(78, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(88)(3), 3)
            Parameter_array_1_2(79, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(90)(3), 166)            'event
            Parameter_array_1_2(80, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(91)(3), 157)          'causes
            Parameter_array_1_2(81, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(92)(3), 55)      'active 
            Parameter_array_1_2(82, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(93)(3)) * Parameter_array_1_2(82, 5))       'delay
            ' Entries 54 to 56 come after label row 59, so they read with offset 10 (rows 64 to
            ' 66); entries 57 to 76 between them and entry 77 are filled by the second loop below.
            Parameter_array_1_2(54, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(64)(3), 157)      '-- GEN-  GEN_U<_Protection
            Parameter_array_1_2(55, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(65)(3)) * Parameter_array_1_2(55, 5))       'delay
            Parameter_array_1_2(56, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(66)(3), 151)        '-- GEN-  GEN_U<<_1_Protection
            ' Entries 83 to 89 use offset 11 (rows 94 to 100); entries 90 to 109 come from the
            ' loop below.
            Parameter_array_1_2(83, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(94)(3), 151)          '-- GEN-  GEN_U<<_1_set_pointt         
            Parameter_array_1_2(84, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(95)(3)) * Parameter_array_1_2(84, 5))       'delay
            Parameter_array_1_2(85, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(96)(3), 151)       '-- GEN-  GEN_U<<_1_set_point
            Parameter_array_1_2(86, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(97)(3)) * Parameter_array_1_2(86, 5))       'delay

            Parameter_array_1_2(87, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(98)(3), 151)      '-- GEN-  GEN_U<<_1_set_point

            Parameter_array_1_2(88, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(99)(3)) * Parameter_array_1_2(88, 5))       'delay
            Parameter_array_1_2(89, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(100)(3), 151)       '-- GEN-  GEN_U<<_1_set_pointt

            ' Entries 116 to 120 read rows 128 to 132 with offset 12, the offset that holds from
            ' label row 123 up to the last table entry, 285.
            Parameter_array_1_2(116, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(128)(3), 151)        '-- GEN-  GEN_U<<_1_set_point
            Parameter_array_1_2(117, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(129)(3)) * Parameter_array_1_2(117, 5))       'delay
            Parameter_array_1_2(118, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(130)(3), 151)        '-- GEN-  GEN_U<<_1_set_pointt
            Parameter_array_1_2(119, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(131)(3)) * Parameter_array_1_2(119, 5))       'delay
            Parameter_array_1_2(120, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(132)(3), 151)        '-- GEN-  GEN_U<<_1_set_point


            '2
            Dim u As Integer


            ' Fills entries 141 to 152 in pairs from rows 153 to 164; u = 0 gives entries 141 and
            ' 142 from rows 153 and 154.
            For u = 0 To 5
                Parameter_array_1_2(141 + 2 * u, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(153 + 2 * u)(3), 92)

                Parameter_array_1_2(142 + 2 * u, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(154 + 2 * u)(3), 167)
            Next
            ' One pass fills three pairs in separate ranges, all scaled through column 5 and
            ' range-checked by Convert.ToUInt16: entries 121..140 from rows 133..152, 57..76 from
            ' rows 67..86 and 90..109 from rows 101..120. For u = 3 it writes entries 127, 128,
            ' 63, 64, 96 and 97 from rows 139, 140, 73, 74, 107 and 108.
            For u = 0 To 9
                Parameter_array_1_2(121 + 2 * u, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(133 + 2 * u)(3)) * Parameter_array_1_2(121 + 2 * u, 5))

                Parameter_array_1_2(122 + 2 * u, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(134 + 2 * u)(3)) * Parameter_array_1_2(122 + 2 * u, 5))
                ' These two ranges rely on the offsets set by the label rows: 10 after row 59 for
                ' entries 57..76, and 11 after row 89 for entries 90..109.
                Parameter_array_1_2(57 + 2 * u, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(67 + 2 * u)(3)) * Parameter_array_1_2(57 + 2 * u, 5))
                Parameter_array_1_2(58 + 2 * u, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(68 + 2 * u)(3)) * Parameter_array_1_2(58 + 2 * u, 5))
                Parameter_array_1_2(90 + 2 * u, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(101 + 2 * u)(3)) * Parameter_array_1_2(90 + 2 * u, 5))
                Parameter_array_1_2(91 + 2 * u, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(102 + 2 * u)(3)) * Parameter_array_1_2(91 + 2 * u, 5))
            Next
            '3
            Parameter_array_1_2(153, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(165)(3)) * Parameter_array_1_2(153, 5))    '-- GEN-  GEN_I1>_set_point
            ' Entries 153 to 285 run in index order with a constant offset of 12, so entry 200
            ' reads row 212. Each entry takes its conversion (lookup, scaling or plain number)
            ' from its own line, not from its position.
            Parameter_array_1_2(154, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(166)(3)) * Parameter_array_1_2(154, 5))    ''-- GEN-  GEN_I2>_set_point
            Parameter_array_1_2(155, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(167)(3)) * Parameter_array_1_2(155, 5))    ''-- GEN-  GEN_I3>_set_point
            Parameter_array_1_2(156, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(168)(3)) * Parameter_array_1_2(156, 5))    ''-- GEN-  GEN_In>_set_point 1
            Parameter_array_1_2(157, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(169)(3)) * Parameter_array_1_2(157, 5))    ''-- GEN-  GEN_I1>>_set_point
            Parameter_array_1_2(158, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(170)(3)) * Parameter_array_1_2(158, 5))    ''--GEN-  GEN_I2>>_set_point
            Parameter_array_1_2(159, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(171)(3)) * Parameter_array_1_2(159, 5))    ''-- GEN-  GEN_I3>>_set_point
            Parameter_array_1_2(160, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(172)(3)) * Parameter_array_1_2(160, 5))    '- GEN-  GEN_In>>_set_point1
            Parameter_array_1_2(161, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(173)(3)) * Parameter_array_1_2(161, 5))   '-- GEN-  GEN_I1>>>_set_point
            Parameter_array_1_2(162, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(174)(3)) * Parameter_array_1_2(162, 5))   '-- GEN-  GEN_I2>>>_set_point
            Parameter_array_1_2(163, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(175)(3)) * Parameter_array_1_2(163, 5))   '-- GEN-  GEN_I3>>>_set_point
            Parameter_array_1_2(164, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(176)(3)) * Parameter_array_1_2(164, 5))    '--- GEN-  GEN_In>>>_set_point1

            Parameter_array_1_2(165, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(177)(3)) * Parameter_array_1_2(165, 5))   '-- GEN-  GEN_In<_set_point
            Parameter_array_1_2(166, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(178)(3)) * Parameter_array_1_2(166, 5))   '-- GEN-  GEN_In<<_set_point
            Parameter_array_1_2(167, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(179)(3)) * Parameter_array_1_2(167, 5))   '-- GEN-  GEN_In<<<_set_point
            Parameter_array_1_2(168, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(180)(3)) * Parameter_array_1_2(168, 5))   '- GEN-   GEN_asym_UI_I

            Parameter_array_1_2(169, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(181)(3), 168)    '- GEN-  GEN_I_freq_dep_protection
            ' No factor from column 5 here: the cell is halved and then reduced by one, so "6"
            ' gives 2 and "2" gives 0, while an odd value such as "5" yields 1.5 before it is
            ' stored.
            Parameter_array_1_2(170, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(182)(3)) / 2 - 1)
            Parameter_array_1_2(171, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(183)(3), 194)   '-- GEN-  GEN_1_f<_set_point

            Parameter_array_1_2(172, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(184)(3)) * Parameter_array_1_2(172, 5))   '-- GEN   GEN_1_delay_par
            Parameter_array_1_2(173, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(185)(3)) * Parameter_array_1_2(173, 5))   '-- GEN-   GEN_2_f<_set_point
            Parameter_array_1_2(174, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(186)(3), 151)   '-- GEN   GEN_2_delay_par
            Parameter_array_1_2(175, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(187)(3), 157)   '-- GEN-   GEN_3_f<_set_point
            Parameter_array_1_2(176, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(188)(3), 151)   '-- GEN   GEN_3_delay_par
            ' From entry 177 to 192 the kinds alternate in pairs: odd entries are looked up with
            ' code 168 and even entries are scaled by their column 5 factor.
            Parameter_array_1_2(177, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(189)(3), 168)   '- GEN-    GEN_In>_Protection_1
            Parameter_array_1_2(178, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(190)(3)) * Parameter_array_1_2(178, 5))   '- GEN   GEN_In>_delay_par1
            Parameter_array_1_2(179, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(191)(3), 168)   '-- GEN-    GEN_In>>_Protection_1
            Parameter_array_1_2(180, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(192)(3)) * Parameter_array_1_2(180, 5))    '-- GEN   GEN_In>>_delay_par1
            Parameter_array_1_2(181, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(193)(3), 168)   '-- GEN-   GEN_In>>>_Protection_
            Parameter_array_1_2(182, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(194)(3)) * Parameter_array_1_2(182, 5))   '-- GEN   GEN_In>>>_delay_par
            Parameter_array_1_2(183, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(195)(3), 168)  '-- GEN-   GEN_In<_Protection_1
            Parameter_array_1_2(184, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(196)(3)) * Parameter_array_1_2(184, 5))   '-- GEN   GEN_In<_delay_par1
            Parameter_array_1_2(185, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(197)(3), 168)   '-- GEN-   GEN_In<<_Protection_2
            Parameter_array_1_2(186, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(198)(3)) * Parameter_array_1_2(186, 5))    '-- GEN   GEN_In<<_delay_par2
            Parameter_array_1_2(187, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(199)(3), 168)   '-- GEN-   GEN_In<<<_2_Protection
            Parameter_array_1_2(188, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(200)(3)) * Parameter_array_1_2(188, 5))   '-- GEN   GEN_In<<<_delay_par2

            Parameter_array_1_2(189, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(201)(3), 168)   '- GEN-   GEN_I1>_Protection_1
            Parameter_array_1_2(190, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(202)(3)) * Parameter_array_1_2(190, 5))   '-- GEN   GEN_I1>_delay_par1
            Parameter_array_1_2(191, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(203)(3), 168)   '- GEN-   GEN_I2>_Protection_1
            Parameter_array_1_2(192, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(204)(3)) * Parameter_array_1_2(192, 5))   '-- GEN   GEN_I2>_delay_par1
            Parameter_array_1_2(193, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(205)(3)) * Parameter_array_1_2(193, 5))
            Parameter_array_1_2(194, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(206)(3), 154)
            Parameter_array_1_2(195, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(207)(3)) * Parameter_array_1_2(195, 5))
            Parameter_array_1_2(196, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(208)(3)) * Parameter_array_1_2(196, 5))

            Parameter_array_1_2(197, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(209)(3)) * Parameter_array_1_2(197, 5))
            Parameter_array_1_2(198, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(210)(3)) * Parameter_array_1_2(198, 5))

            Parameter_array_1_2(199, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(211)(3), 154)
            Parameter_array_1_2(200, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(212)(3)) * Parameter_array_1_2(200, 5))

            Parameter_array_1_2(201, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(213)(3)) * Parameter_array_1_2(201, 5))     '-- GEN-  GEN_I1>>>_delay_par
            Parameter_array_1_2(202, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(214)(3), 157)  '-- GEN-  GEN_I2>>>_Protection_
            Parameter_array_1_2(203, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(215)(3)) * Parameter_array_1_2(203, 5))   '-- GEN   GEN_I2>>>_delay_par

            Parameter_array_1_2(204, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(216)(3)) * Parameter_array_1_2(204, 5))    '-- GEN- GEN_I3>>>_Protection_
            Parameter_array_1_2(205, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(217)(3), 151)   '-- GEN   GEN_I3>>>_delay_par
            Parameter_array_1_2(206, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(218)(3)) * Parameter_array_1_2(206, 5))
            Parameter_array_1_2(207, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(219)(3), 151)
            Parameter_array_1_2(208, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(220)(3), 194)
            Parameter_array_1_2(209, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(221)(3), 151)
            Parameter_array_1_2(210, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(222)(3), 157)
            Parameter_array_1_2(211, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(223)(3), 151)   '-- GEN-  GEN_3_f<<_set_point
            Parameter_array_1_2(212, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(224)(3)) * Parameter_array_1_2(212, 5))     '-- GEN-  GEN_In>_set_point2                  

            Parameter_array_1_2(213, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(225)(3)) * Parameter_array_1_2(213, 5))   '-- GEN   GEN_In>_delay_par2
            Parameter_array_1_2(214, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(226)(3), 151)
            Parameter_array_1_2(215, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(227)(3)) * Parameter_array_1_2(215, 5))    '-- GEN-  GEN_In>>>_set_point2
            Parameter_array_1_2(216, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(228)(3)) * Parameter_array_1_2(216, 5))
            Parameter_array_1_2(217, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(229)(3), 151)
            Parameter_array_1_2(218, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(230)(3)) * Parameter_array_1_2(218, 5))
            Parameter_array_1_2(219, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(231)(3)) * Parameter_array_1_2(219, 5))   '-- GEN-  GEN_I1>_set_point2

            Parameter_array_1_2(220, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(232)(3), 151)   '-- GEN-  GEN_I2>_set_point2
            Parameter_array_1_2(221, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(233)(3)) * Parameter_array_1_2(221, 5))   '-- GEN-  GEN_I3>_set_point2
            Parameter_array_1_2(222, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(234)(3)) * Parameter_array_1_2(222, 5))
            ' Stored as a plain Double, parsed in the current culture, without any scaling factor.
            Parameter_array_1_2(223, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(235)(3))

            Parameter_array_1_2(224, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(236)(3), 151)
            Parameter_array_1_2(225, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(237)(3)) * Parameter_array_1_2(225, 5))
            Parameter_array_1_2(226, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(238)(3), 151)   '-- GEN-  GEN_I2>>>_set_point2
            Parameter_array_1_2(227, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(239)(3), 151)   '-- GEN-  GEN_I3>>>_set_point2
            Parameter_array_1_2(228, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(240)(3), 151)   '-- GEN-  GEN_In<_set_point1

            Parameter_array_1_2(229, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(241)(3)) * Parameter_array_1_2(229, 5))   '-- GEN-  GEN_In<<_set_point1
            Parameter_array_1_2(230, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(242)(3)) * Parameter_array_1_2(230, 5))   '-- GEN-  GEN_In<<<_set_point1
            Parameter_array_1_2(231, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(243)(3)) * Parameter_array_1_2(231, 5))   '-- GEN-  GEN_I1>_set_point2
            Parameter_array_1_2(232, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(244)(3), 151)   '-- GEN-  GEN_I2>_set_point2

            Parameter_array_1_2(233, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(245)(3)) * Parameter_array_1_2(233, 5))    '-- GEN-  GEN_I3>_set_point2
            Parameter_array_1_2(234, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(246)(3), 175)    '-- GEN-  GEN_df/dt1
            Parameter_array_1_2(235, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(247)(3)) * Parameter_array_1_2(235, 5))    '-- GEN-  GEN_d<
            Parameter_array_1_2(236, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(248)(3), 151)    '-- GEN-  GEN_df/dt1_2

            Parameter_array_1_2(237, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(249)(3)) * Parameter_array_1_2(237, 5))    '-- GEN-  GEN_d<
            Parameter_array_1_2(238, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(250)(3)) * Parameter_array_1_2(238, 5))    '-- GEN-  GEN_I1>_set_pointt
            Parameter_array_1_2(239, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(251)(3)) * Parameter_array_1_2(239, 5))    '-- GEN-  GEN_I2>_set_pointt
            Parameter_array_1_2(240, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(252)(3)) * Parameter_array_1_2(240, 5))    '-- GEN-  GEN_I3>_set_pointt
            Parameter_array_1_2(241, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(253)(3)) * Parameter_array_1_2(241, 5))    '-- GEN-  GEN_I1>>_set_pointt
            Parameter_array_1_2(242, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(254)(3), 157)    '-- GEN-   GEN_I2>>_set_point1
            Parameter_array_1_2(243, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(255)(3)) * Parameter_array_1_2(243, 5))    ''-- GEN-   GEN_I2>>_set_pointt1
            Parameter_array_1_2(244, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(256)(3)) * Parameter_array_1_2(244, 5))    ''-- GEN-   GEN_I3>>_set_point1
            Parameter_array_1_2(245, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(257)(3), 157)    ''-- GEN-   GEN_I3>>_set_pointt1
            Parameter_array_1_2(246, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(258)(3)) * Parameter_array_1_2(246, 5))    ''-- GEN-   GEN_I1>>>_set_point
            Parameter_array_1_2(247, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(259)(3)) * Parameter_array_1_2(247, 5))    ''-- GEN-   GEN_I1>>>_set_pointt
            Parameter_array_1_2(248, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(260)(3), 153)   ''-- GEN-   GEN_f>>_Protection
            Parameter_array_1_2(249, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(261)(3)) * Parameter_array_1_2(249, 5))    ''-- GEN-   GEN_f>>_pickup_set
            Parameter_array_1_2(250, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(262)(3)) * Parameter_array_1_2(250, 5))    ''-- GEN-   GEN_f>>_dropout_par


            Parameter_array_1_2(251, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(263)(3)) * Parameter_array_1_2(251, 5))    '-- GEN-   GEN_f>>_delay_par
            Parameter_array_1_2(252, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(264)(3), 151)    '-- GEN-   GEN_f<<_setpoint
            Parameter_array_1_2(253, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(265)(3)) * Parameter_array_1_2(253, 5))    '-- GEN-   GEN_f<<_delay_par
            Parameter_array_1_2(254, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(266)(3), 155)   '-- GEN-  GEN_P_Prot
            Parameter_array_1_2(255, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(267)(3)) * Parameter_array_1_2(255, 5))    '-- GEN-  GEN_P>_set_point1
            Parameter_array_1_2(256, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(268)(3)) * Parameter_array_1_2(256, 5))    '-- GEN-  GEN_P>_delay_par1
            Parameter_array_1_2(257, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(269)(3)) * Parameter_array_1_2(257, 5))   '-- GEN-  GEN_P>>_set_point1
            Parameter_array_1_2(258, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(270)(3)) * Parameter_array_1_2(258, 5))   '-- GEN-  GEN_P>>_delay_par1
            Parameter_array_1_2(259, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(271)(3), 201)  '-- GEN-  GEN_P>>>_Protection_
            Parameter_array_1_2(260, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(272)(3)) * Parameter_array_1_2(260, 5))   '-- GEN-  GEN_P>>>_pickup_par
            Parameter_array_1_2(261, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(273)(3), 171)   '-- GEN-  GEN_P>>>_leistung_richtung
            Parameter_array_1_2(262, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(274)(3))    '-- GEN-  GEN_P>>>_leistung_winkel 1

            Parameter_array_1_2(263, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(275)(3)) * Parameter_array_1_2(263, 5))   '-- GEN-  GEN_P>>>_delay_par

            Parameter_array_1_2(264, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(276)(3)) * Parameter_array_1_2(264, 5))   '-- GEN-  GEN_cosphi>_Prot

            Parameter_array_1_2(265, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(277)(3)) * Parameter_array_1_2(265, 5))   '-- GEN-   GEN_cosphi>_set_point
            Parameter_array_1_2(266, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(278)(3)) * Parameter_array_1_2(266, 5))   '-- GEN-   GEN_cosphi>_delay_par
            Parameter_array_1_2(267, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(279)(3), 202)   '-- GEN-  GEN_cosphi<all_prot
            Parameter_array_1_2(268, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(280)(3)) * Parameter_array_1_2(268, 5))    '- GEN-   GEN_cosphi<_set_point
            Parameter_array_1_2(269, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(281)(3)) * Parameter_array_1_2(269, 5))   '- GEN-   GEN_cosphi<_delay_par
            Parameter_array_1_2(270, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(282)(3)) * Parameter_array_1_2(270, 5))   '-- GEN-   GEN_P_protdir_set

            Parameter_array_1_2(271, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(283)(3)) * Parameter_array_1_2(271, 5))   '- GEN-  GEN_P_protdir_delay

            Parameter_array_1_2(272, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(284)(3)) * Parameter_array_1_2(272, 5))  '-- GEN-   GEN_P_protrev_set

            Parameter_array_1_2(273, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(285)(3)) * Parameter_array_1_2(273, 5))   '- GEN-  GEN_P_protrev_delay

            Parameter_array_1_2(274, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(286)(3)) * Parameter_array_1_2(274, 5))   '-- GEN-   GEN_Q>_dir_set

            Parameter_array_1_2(275, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(287)(3)) * Parameter_array_1_2(275, 5))   '- GEN-  GEN_Q>_dir_delay

            Parameter_array_1_2(276, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(288)(3)) * Parameter_array_1_2(276, 5))    '-- GEN-   GEN_Q>_rev_set

            Parameter_array_1_2(277, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(289)(3)) * Parameter_array_1_2(277, 5))    '- GEN-  GEN_Q>_rev_delay

            Parameter_array_1_2(278, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(290)(3)) * Parameter_array_1_2(278, 5))    '-- GEN-   GEN_S>_set_point1

            Parameter_array_1_2(279, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(291)(3)) * Parameter_array_1_2(279, 5))    '- GEN-  GEN_S>_delay_par1

            Parameter_array_1_2(280, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(292)(3)) * Parameter_array_1_2(280, 5))   '-- GEN-   GEN_S>>_set_point1

            Parameter_array_1_2(281, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(293)(3)) * Parameter_array_1_2(281, 5))   '- GEN-  GEN_S>>_delay_par1

            Parameter_array_1_2(282, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(294)(3)) * Parameter_array_1_2(282, 5))   '-- GEN-   GEN_Q>_set_point

            Parameter_array_1_2(283, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(295)(3)) * Parameter_array_1_2(283, 5))   '-- GEN-   GEN_Q>_delay_par

            Parameter_array_1_2(284, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(296)(3)) * Parameter_array_1_2(284, 5))  '-- GEN-   GEN_Q<_set_point
            Parameter_array_1_2(285, 0) = CDbl((frmMain.DataSet_string.Tables(0).Rows(297)(3)) * Parameter_array_1_2(285, 5))   '-- GEN-   GEN_Q<_delay_par


            '4
            Dim z As Integer

            ' Parts 4 to 6 unpack the digit-string rows 12 to 14 into 13 entries each: 286 to 298,
            ' 299 to 311 and 312 to 324. ToString turns a DBNull cell into an empty string, which
            ' then fails on the first character.
            tempString = frmMain.DataSet_string.Tables(0).Rows(12)(3).ToString
            For z = 0 To 12
                ' AscW minus 48 turns each character into its digit value, so "1010000000000"
                ' gives 1, 0, 1, 0 and then nine 0s. A non-digit character is not checked here (a
                ' space computes to -16), while a string shorter than 13 characters throws
                ' IndexOutOfRangeException and ends the read with False.
                Parameter_array_1_2(286 + z, 0) = AscW(tempString(z)) - 48
            Next

            '5
            tempString = frmMain.DataSet_string.Tables(0).Rows(13)(3).ToString
            For z = 0 To 12
                ' Same unpacking for row 13, into entries 299 to 311.
                Parameter_array_1_2(299 + z, 0) = AscW(tempString(z)) - 48
            Next
            '6
            tempString = frmMain.DataSet_string.Tables(0).Rows(14)(3).ToString
            For z = 0 To 12
                ' Row 14 fills entries 312 to 324, the last entry that the copy loop below covers.
                Parameter_array_1_2(312 + z, 0) = AscW(tempString(z)) - 48
            Next

            ' Copies every entry read above into column 1. The bound 324 is the last digit entry,
            ' so an entry added past it needs a higher bound. The copy runs only after all reads
            ' succeed, because an exception skips it.
            For z = 0 To 324


                Parameter_array_1_2(z, 1) = Parameter_array_1_2(z, 0)


            Next

            'implementation
            For z = 0 To 9
                ' Resets all ten labels to 20 blanks; only indices 0 to 8 get text below, so index
                ' 9 always stays blank.
                myDefinitions.Aux_Inputs_Strings(z) = "                    "
            Next

            ' Each label is centred on column 10 of the blank string: the start is 10 minus half
            ' the label's length.
            labelText = frmMain.DataSet_string.Tables(0).Rows(28)(3).ToString
            ' Assigning the Double quotient to an Integer rounds half to even, so length 7 gives
            ' 3.5 → 4 and start 6 (columns 6 to 12), while length 5 gives 2.5 → 2 and start 8
            ' (columns 8 to 12).
            startColumn = labelText.Length / 2
            startColumn = 10 - startColumn
            ' Removing then inserting the same length keeps the string at 20 characters. A label
            ' longer than 20 characters makes Remove run past the end (length 21 gives start 0 but
            ' needs 21 characters), which throws ArgumentOutOfRangeException and fails the whole
            ' read.
            myDefinitions.Aux_Inputs_Strings(0) = myDefinitions.Aux_Inputs_Strings(0).ToString.Remove(startColumn, labelText.Length)
            myDefinitions.Aux_Inputs_Strings(0) = myDefinitions.Aux_Inputs_Strings(0).ToString.Insert(startColumn, labelText)

            ' The relay labels sit six rows apart, at the second row of each relay block read in
            ' the alarm loop.
            labelText = frmMain.DataSet_string.Tables(0).Rows(34)(3).ToString
            startColumn = labelText.Length / 2
            startColumn = 10 - startColumn
            ' Each label repeats the same centring with its own row and index, and none depends on
            ' another, so they can be reordered freely.
            myDefinitions.Aux_Inputs_Strings(1) = myDefinitions.Aux_Inputs_Strings(1).ToString.Remove(startColumn, labelText.Length)
            myDefinitions.Aux_Inputs_Strings(1) = myDefinitions.Aux_Inputs_Strings(1).ToString.Insert(startColumn, labelText)

            labelText = frmMain.DataSet_string.Tables(0).Rows(40)(3).ToString
            startColumn = labelText.Length / 2
            startColumn = 10 - startColumn
            myDefinitions.Aux_Inputs_Strings(2) = myDefinitions.Aux_Inputs_Strings(2).ToString.Remove(startColumn, labelText.Length)
            myDefinitions.Aux_Inputs_Strings(2) = myDefinitions.Aux_Inputs_Strings(2).ToString.Insert(startColumn, labelText)

            labelText = frmMain.DataSet_string.Tables(0).Rows(46)(3).ToString
            startColumn = labelText.Length / 2
            startColumn = 10 - startColumn
            myDefinitions.Aux_Inputs_Strings(3) = myDefinitions.Aux_Inputs_Strings(3).ToString.Remove(startColumn, labelText.Length)
            myDefinitions.Aux_Inputs_Strings(3) = myDefinitions.Aux_Inputs_Strings(3).ToString.Insert(startColumn, labelText)

            labelText = frmMain.DataSet_string.Tables(0).Rows(52)(3).ToString
            startColumn = labelText.Length / 2
            startColumn = 10 - startColumn
            myDefinitions.Aux_Inputs_Strings(4) = myDefinitions.Aux_Inputs_Strings(4).ToString.Remove(startColumn, labelText.Length)
            myDefinitions.Aux_Inputs_Strings(4) = myDefinitions.Aux_Inputs_Strings(4).ToString.Insert(startColumn, labelText)


            ' The backup labels are not in row order: index 5 takes row 123, index 6 row 59 and
            ' index 7 row 89, matching the blocks starting at entries 110, 48 and 77.
            labelText = frmMain.DataSet_string.Tables(0).Rows(123)(3).ToString
            startColumn = labelText.Length / 2
            startColumn = 10 - startColumn
            myDefinitions.Aux_Inputs_Strings(5) = myDefinitions.Aux_Inputs_Strings(5).ToString.Remove(startColumn, labelText.Length)
            myDefinitions.Aux_Inputs_Strings(5) = myDefinitions.Aux_Inputs_Strings(5).ToString.Insert(startColumn, labelText)

            labelText = frmMain.DataSet_string.Tables(0).Rows(59)(3).ToString
            startColumn = labelText.Length / 2
            startColumn = 10 - startColumn
            myDefinitions.Aux_Inputs_Strings(6) = myDefinitions.Aux_Inputs_Strings(6).ToString.Remove(startColumn, labelText.Length)
            myDefinitions.Aux_Inputs_Strings(6) = myDefinitions.Aux_Inputs_Strings(6).ToString.Insert(startColumn, labelText)


            labelText = frmMain.DataSet_string.Tables(0).Rows(89)(3).ToString
            startColumn = labelText.Length / 2
            startColumn = 10 - startColumn
            myDefinitions.Aux_Inputs_Strings(7) = myDefinitions.Aux_Inputs_Strings(7).ToString.Remove(startColumn, labelText.Length)
            myDefinitions.Aux_Inputs_Strings(7) = myDefinitions.Aux_Inputs_Strings(7).ToString.Insert(startColumn, labelText)

            ' Row 0, which no parameter entry reads, becomes the text of index 8.
            labelText = frmMain.DataSet_string.Tables(0).Rows(0)(3).ToString
            startColumn = labelText.Length / 2
            startColumn = 10 - startColumn
            myDefinitions.Aux_Inputs_Strings(8) = myDefinitions.Aux_Inputs_Strings(8).ToString.Remove(startColumn, labelText.Length)
            myDefinitions.Aux_Inputs_Strings(8) = myDefinitions.Aux_Inputs_Strings(8).ToString.Insert(startColumn, labelText)


        Catch ex As Exception
            ' Any exception from the steps above lands here. Entries already written to column 0,
            ' renamed cells and labels built so far are not rolled back, and column 1 keeps its
            ' earlier content if the copy loop was not reached.
            MsgBox("The configuration file is corrupted.", vbExclamation)
            Return False
        End Try



        ' Reached only when the Try block finished without an exception.
        Return True
    End Function


End Module
