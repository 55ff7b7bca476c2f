Partial Module M_SGC110__R3
    ''' <summary>
    ''' Fills column 3 of the first table in frmMain.DataSet_string from Parameter_array_SGC110_R3
    ''' and then binds that table to the grid on frmFinalise. It returns True only when every write
    ''' and the binding succeed, and False on any exception. No other column of the table is
    ''' written. The table must already hold at least 354 rows, because the highest row written is
    ''' 353. The array needs a first dimension reaching index 343 and a second dimension reaching
    ''' index 5. Column 0 of each array row holds the raw value and column 5 holds its divisor.
    ''' </summary>
    Function PrepareDatatable_SGC110_R3() As Boolean
        ' Everything from here up to the grid binding runs as one guarded block. Each line looks
        ' up frmMain.DataSet_string.Tables(0) again, so every write lands on whichever table is at
        ' index 0 when that line runs. Nothing in column 3 is cleared first. The method overwrites
        ' the cells it names and leaves any other cell as it was, which matters when the same
        ' table is filled again on a later call.
        Try
            ' Near the start, row n takes array index n minus 1, so row 1 reads index 0. Row 0 is
            ' written last, from Aux_Inputs_Strings32(9). The second argument to
            ' GetStringFromInteger is passed as the decoding choice, and settings of the same kind
            ' reuse the same number.
            frmMain.DataSet_string.Tables(0).Rows(1).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(0, 0), 193)
            ' Rows 2, 3 and 4 share the decoding choice 151, the number this method passes most
            ' often for single decoded settings. Changing the number on one of these lines changes
            ' only the text for that one cell. The raw value in column 0 of the array is read the
            ' same way whatever number is passed.
            frmMain.DataSet_string.Tables(0).Rows(2).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(1, 0), 151)   'GT_MEC_31118EC4_Temp_MinLimit1
            ' Rows 2 and 3 read indices 1 and 2, keeping the offset of one. Inserting a row in
            ' this early run would mean moving every later literal row number up to row 24 along
            ' with it, because nothing here computes the row from the index.
            frmMain.DataSet_string.Tables(0).Rows(3).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(2, 0), 151)   'GT_MEC_31118EC4_Temp_MaxLimit1
            frmMain.DataSet_string.Tables(0).Rows(4).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(3, 0), 151)    'GT_MEC_31118EC4_Temp_MinLimit2
            ' Row 5 is decoded with 149, which no other line in the method passes. Its text
            ' therefore does not follow the choice used for rows 2 to 4, even though it sits in
            ' the same run of rows.
            frmMain.DataSet_string.Tables(0).Rows(5).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(4, 0), 149)    'GT_MEC_31118EC4_Temp_MaxLimit2
            ' Scaled rows divide the raw value in column 0 by the divisor held in column 5 of the
            ' same array row. In VB the / operator gives a fractional result, so a raw 25 over a
            ' divisor of 10 shows as 2.5. Every line written in this form depends on column 5
            ' being filled for that parameter.
            frmMain.DataSet_string.Tables(0).Rows(6).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(5, 0) / Parameter_array_SGC110_R3(5, 5)) 'GT_MEC_31118EC4_Hyst
            ' Row 7 reads index 6 and goes back to decoded text after the scaled row 6. In this
            ' early run the form changes from row to row, so the kind of value a row holds has to
            ' be read from its own line rather than inferred from its neighbours.
            frmMain.DataSet_string.Tables(0).Rows(7).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(6, 0), 151)    'GT_MEC_31118EC4_Temp_Instant
            ' Rows 8 and 9 form a pair. Row 8 is a code decoded with 182, and row 9 is the scaled
            ' value from the very next array index. The same code-then-number layout appears again
            ' in the debounce rows of each aux block and in rows 216 to 231.
            frmMain.DataSet_string.Tables(0).Rows(8).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(7, 0), 182)    'Bk_carb_control_level(0,2)
            ' The divisor comes from the same array row as the raw value, index 8 in both places.
            ' If the two indices on such a line were edited apart, the row would show one
            ' parameter divided by another parameter's scale. With matching indices, a raw 40 over
            ' its own divisor of 10 shows as 4.
            frmMain.DataSet_string.Tables(0).Rows(9).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(8, 0) / Parameter_array_SGC110_R3(8, 5))  'Bk_carb_control_level(0,3)
            ' The row index here is the current value of NumberOfAuxiliaryStings rather than a
            ' literal. If that value changes, so does the cell this line writes.
            frmMain.DataSet_string.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(9, 0), 184)  'GT_MEC_24459333_Src
            ' The array index here is also NumberOfAuxiliaryStings. The parameter read by this
            ' line therefore moves with that value, while the row stays at 11.
            frmMain.DataSet_string.Tables(0).Rows(11).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(NumberOfAuxiliaryStings, 0), 198)    'GT_MEC_24459333_Processing_DayTypes
            ' Rows 12 to 16 read array indices 11 to 15 and form one group: a value decoded with
            ' 151, a setting decoded with 200, a cell whose content depends on that setting, and
            ' two values divided by a fixed 100. Rows 18 to 22 repeat this shape for indices 17 to
            ' 21, so a change to the shape of one group has a counterpart to check in the other.
            frmMain.DataSet_string.Tables(0).Rows(12).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(11, 0), 151)    'GT_MEC_24459333_Filt1
            ' Row 13 is one of only two cells decoded with 200, and row 19 is the other. Both are
            ' the cells compared with "Daily" further down, so whatever text GetStringFromInteger
            ' returns for 200 decides which branch runs for rows 14 and 20.
            frmMain.DataSet_string.Tables(0).Rows(13).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(12, 0), 200)    'GT_MEC_24459333_Filt1_Set

            ' Row 13, as written here, is the text that the test on the next line reads.
            frmMain.DataSet_string.Tables(0).Rows(12).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(11, 0), 151)    'GT_MEC_24459333_Filt1
            frmMain.DataSet_string.Tables(0).Rows(13).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(12, 0), 200)    'GT_MEC_24459333_Filt1_Set
            ' The cell is read back through DataRow.Item, which returns an Object, and is compared
            ' with a fixed string. Only a value that compares equal to "Daily" takes this branch.
            ' Any other decoded text, including one that differs only in spacing, sends the raw
            ' limit into row 14 instead.
            If frmMain.DataSet_string.Tables(0).Rows(13).Item(3) = "Daily" Then   'GT_MEC_24459333_Filt1_Set
                ' On this branch array index 13 is never read, so its raw value has no effect on
                ' the table, and row 14 holds fixed text instead of a number. Anything that later
                ' reads row 14 as a number has to allow for this text.
                frmMain.DataSet_string.Tables(0).Rows(14).Item(3) = "Runs Everyday"
            Else
                ' When row 13 is not "Daily", the raw value is shown as it stands. Neither the
                ' column 5 divisor nor the division by 100 on the next rows is applied, so a raw 3
                ' shows as 3.
                frmMain.DataSet_string.Tables(0).Rows(14).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(13, 0))  'GT_MEC_24459333_Filt1_Limit
            End If
            ' Rows 15 and 16 convert first and then divide by the literal 100, so a raw 250 shows
            ' as 2.5 and a raw 5 as 0.05. Column 5 of the array is not read for these two rows, so
            ' changing the stored divisor for index 14 or 15 has no effect here.
            frmMain.DataSet_string.Tables(0).Rows(15).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(14, 0)) / 100  'GT_MEC_24459333_Filt1_Run
            ' Row 16 applies the same fixed 100 as row 15, so a raw 1000 at index 15 shows as 10.
            frmMain.DataSet_string.Tables(0).Rows(16).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(15, 0)) / 100  'GT_MEC_24459333_Filt1_Min
            ' Row 17 reads index 16 and is decoded with 151 like row 12. Unlike the first group,
            ' it is followed by a second 151 row before the setting row, so the second group is
            ' one row longer than the first.
            frmMain.DataSet_string.Tables(0).Rows(17).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(16, 0), 151)    'GT_MEC_24459333_Filt2")

            ' From here, rows 18 to 22 line up with rows 12 to 16 shifted by six rows and six
            ' array indices: 151, then 200, then the setting-dependent cell, then two values over
            ' 100.
            frmMain.DataSet_string.Tables(0).Rows(18).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(17, 0), 151)    'GT_MEC_24459333_Filt2")
            ' Row 19 must be written before the test on the next line reads it. If the two lines
            ' were swapped, the test would see whatever row 19 held before this call, which may be
            ' text left from an earlier run of the method.
            frmMain.DataSet_string.Tables(0).Rows(19).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(18, 0), 200)    'GT_MEC_24459333_Filt2")
            If frmMain.DataSet_string.Tables(0).Rows(19).Item(3) = "Daily" Then 'GT_MEC_24459333_Filt2")
                ' As with row 14, this branch leaves array index 19 unread and puts fixed text
                ' into row 20 instead of a number.
                frmMain.DataSet_string.Tables(0).Rows(20).Item(3) = "Runs Everyday"
            Else
                ' When row 19 is not "Daily", the raw value from index 19 is stored as it stands,
                ' with no column 5 divisor and no division by 100, so a raw 7 shows as 7.
                frmMain.DataSet_string.Tables(0).Rows(20).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(19, 0))    'GT_MEC_24459333_Filt2")
            End If
            ' Rows 21 and 22 use the fixed 100 like rows 15 and 16, so a raw 1500 at index 20
            ' shows as 15. Column 5 for indices 20 and 21 is not consulted.
            frmMain.DataSet_string.Tables(0).Rows(21).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(20, 0)) / 100  'GT_MEC_24459333_Filt2")
            frmMain.DataSet_string.Tables(0).Rows(22).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(21, 0)) / 100   'GT_MEC_24459333_Filt2")
            ' Row 23 reads index 22. Row 24 keeps that offset of one, and the first reserved text
            ' row, 25, is what breaks it.
            frmMain.DataSet_string.Tables(0).Rows(23).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(22, 0), 151)   'Batt_low_SOC_level

            ' From here the offset between row and array index is no longer one. Row 61 takes
            ' index 54, row 89 index 81, row 125 index 116, and row 153 index 143. Each mapping is
            ' written out by hand, so adding or moving a row means checking both numbers.
            frmMain.DataSet_string.Tables(0).Rows(61).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(54, 0), 157)  'GT_MEC_24459333_Processing_Reset
            ' Rows 89 to 95 alternate between codes decoded with 151 and values scaled from the
            ' following index: row 89 then row 90, row 91 then rows 92 and 93, row 94 then row 95.
            ' Row 89 takes index 81, carrying on directly from the aux block that ends at row 88
            ' with index 80.
            frmMain.DataSet_string.Tables(0).Rows(89).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(81, 0), 151)   'GT_MEC_24459333_Filt4 
            frmMain.DataSet_string.Tables(0).Rows(90).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(82, 0) / Parameter_array_SGC110_R3(82, 5)) 'GT_MEC_24459333_Filt4 
            frmMain.DataSet_string.Tables(0).Rows(91).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(83, 0), 151)     'GT_MEC_24459333_Filt5
            frmMain.DataSet_string.Tables(0).Rows(92).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(84, 0) / Parameter_array_SGC110_R3(84, 5))   'GT_MEC_24459333_Filt5
            ' Row 93 is a second scaled value after row 92, so the code on row 91 is followed by
            ' two numbers rather than one. This is the only place in rows 89 to 95 where two
            ' scaled rows sit together.
            frmMain.DataSet_string.Tables(0).Rows(93).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(85, 0) / Parameter_array_SGC110_R3(85, 5))   'GT_MEC_24459333_Filt5
            frmMain.DataSet_string.Tables(0).Rows(94).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(86, 0), 151)  'GT_MEC_24459333_Filt6
            frmMain.DataSet_string.Tables(0).Rows(95).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(87, 0) / Parameter_array_SGC110_R3(87, 5))  'GT_MEC_24459333_Filt6

            ' Row 96 uses 157, the decoding choice also passed for rows 61, 125 and 157, for the
            ' second setting row of each aux block and for many rows from 214 on. Row 97 uses 204,
            ' which appears nowhere else. Rows 85 to 97 already use the same offset of eight that
            ' rows 98 to 117 keep.
            frmMain.DataSet_string.Tables(0).Rows(96).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(88, 0), 157)  'GT_MEC_24459333_Filt_Clr
            frmMain.DataSet_string.Tables(0).Rows(97).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(89, 0), 204) 'GT_MEC_24459333_Filt_Mode 

            ' Row 125 takes index 116, the same offset of nine that the aux block starting at row
            ' 119 sets up at row 121 and that rows 126 to 145 keep. It is written here, away from
            ' its neighbours, but the literal row number, not its place in the file, fixes which
            ' cell it fills.
            frmMain.DataSet_string.Tables(0).Rows(125).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(116, 0), 157)    'GT_MEC_31118EC4_Temp_Reset
            ' Rows 153 to 157 take indices 143 to 147. The offset of ten begins at row 149, after
            ' reserved row 148, and then holds through row 353. Row 153 follows directly from row
            ' 152, index 142, the scaled debounce row of the aux block written further down.
            frmMain.DataSet_string.Tables(0).Rows(153).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(143, 0), 151)    'GT_MEC_31118EC4_Temp_Filt4
            frmMain.DataSet_string.Tables(0).Rows(154).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(144, 0) / Parameter_array_SGC110_R3(144, 5))  'GT_MEC_31118EC4_Temp_Filt4
            frmMain.DataSet_string.Tables(0).Rows(155).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(145, 0), 151)   'GT_MEC_31118EC4_Temp_Filt5
            frmMain.DataSet_string.Tables(0).Rows(156).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(146, 0) / Parameter_array_SGC110_R3(146, 5))  'GT_MEC_31118EC4_Temp_Filt5
            ' Row 157 ends this short group with 157 as its decoding choice. The next row, 158,
            ' starts the run of twenty rows that are all scaled.
            frmMain.DataSet_string.Tables(0).Rows(157).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(147, 0), 157)  'GT_MEC_31118EC4_Temp_Filt_Clr

            ' Each aux input block leaves one row free for its text from Aux_Inputs_Strings32. The
            ' offset between row and index therefore grows by one per block: row 24 takes index
            ' 23, but row 26 takes index 24.
            frmMain.DataSet_string.Tables(0).Rows(24).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(23, 0), 44)     'Aux_inputs1
            ' All nine aux blocks in this method decode their rows with the same numbers in the
            ' same order: 44 for the first row, then 166 and 157 for the two rows after the
            ' reserved text row, then 55 for the debounce code. Only the fifth block adds a
            ' further row after its debounce pair.
            frmMain.DataSet_string.Tables(0).Rows(26).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(24, 0), 166)     'GT_MEC_43227003_src
            ' Row 27 reads index 25. Inside a block the rows after the reserved one follow each
            ' other without gaps, so the offset stays at two until the next reserved row, 31.
            frmMain.DataSet_string.Tables(0).Rows(27).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(25, 0), 157)     'GT_MEC_43227003_Switch_bhv 
            ' Within each aux block, the debounce setting takes two rows. The first is a code
            ' decoded with 55, and the next row is the scaled value from the following array
            ' index.
            frmMain.DataSet_string.Tables(0).Rows(28).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(26, 0), 55)     'GT_MEC_43227003_Debounce  
            ' Row 29 divides index 27's raw value by its own column 5 entry, so a raw 500 over a
            ' divisor of 1000 shows as 0.5. It closes the first block, and the next line starts
            ' the second block at row 30.
            frmMain.DataSet_string.Tables(0).Rows(29).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(27, 0) / Parameter_array_SGC110_R3(27, 5))  'GT_MEC_43227003_Debounce  
            ' Row 30 takes index 28. The second block's reserved row is 31, so its next setting,
            ' row 32, takes index 29 and the offset becomes three.
            frmMain.DataSet_string.Tables(0).Rows(30).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(28, 0), 44)    'Aux_inputs2
            frmMain.DataSet_string.Tables(0).Rows(32).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(29, 0), 166)     'GT_MEC_55c69E49_src
            frmMain.DataSet_string.Tables(0).Rows(33).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(30, 0), 157)     'GT_MEC_55c69E49_Switch_bhv 
            frmMain.DataSet_string.Tables(0).Rows(34).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(31, 0), 55)     'GT_MEC_55c69E49_Debounce   
            frmMain.DataSet_string.Tables(0).Rows(35).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(32, 0) / Parameter_array_SGC110_R3(32, 5))     'GT_MEC_55c69E49_Debounce   
            ' Row 36 starts the third block with index 33. The first five blocks are evenly
            ' spaced: their first rows are 24, 30, 36, 42 and 48, six apart, and their first
            ' indices are 23, 28, 33, 38 and 43, only five apart, because the reserved row has no
            ' array entry.
            frmMain.DataSet_string.Tables(0).Rows(36).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(33, 0), 44)   'Aux_inputs3

            ' Row 38 takes index 34, so from here the offset is four, one more than in the second
            ' block.
            frmMain.DataSet_string.Tables(0).Rows(38).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(34, 0), 166)    'GT_MEC_299f1D95_src
            frmMain.DataSet_string.Tables(0).Rows(39).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(35, 0), 157)   'GT_MEC_299f1D95_Switch_bhv 
            frmMain.DataSet_string.Tables(0).Rows(40).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(36, 0), 55)     'GT_MEC_299f1D95_Debounce
            frmMain.DataSet_string.Tables(0).Rows(41).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(37, 0) / Parameter_array_SGC110_R3(37, 5))   'GT_MEC_299f1D95_Debounce
            ' Row 42 begins the fourth block with index 38, and its reserved text row is 43.
            frmMain.DataSet_string.Tables(0).Rows(42).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(38, 0), 44)   'Aux_inputs4 
            ' Row 44 takes index 39, which raises the offset to five for the rest of this block.
            frmMain.DataSet_string.Tables(0).Rows(44).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(39, 0), 166)   'GT_MEC_8FE3ADAC_src
            frmMain.DataSet_string.Tables(0).Rows(45).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(40, 0), 157)   'GT_MEC_8FE3ADAC_Switch_bhv 
            frmMain.DataSet_string.Tables(0).Rows(46).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(41, 0), 55)       'GT_MEC_8FE3ADAC_Debounce
            frmMain.DataSet_string.Tables(0).Rows(47).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(42, 0) / Parameter_array_SGC110_R3(42, 5))  'GT_MEC_8FE3ADAC_Debounce
            ' Row 48 begins the fifth block with index 43. Its reserved row, 49, receives
            ' Aux_Inputs_Strings32(4) at the end of the method.
            frmMain.DataSet_string.Tables(0).Rows(48).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(43, 0), 44)       'Aux_inputs5

            ' Row 50 takes index 44 and sets the offset to six, which rows 51 to 55 keep.
            frmMain.DataSet_string.Tables(0).Rows(50).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(44, 0), 166)    'GT_MEC_Aaa82b4a_src 
            frmMain.DataSet_string.Tables(0).Rows(51).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(45, 0), 157)     'GT_MEC_Aaa82b4a_Switch_bhv
            frmMain.DataSet_string.Tables(0).Rows(52).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(46, 0), 55)      'GT_MEC_Aaa82b4a_Debounce
            frmMain.DataSet_string.Tables(0).Rows(53).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(47, 0) / Parameter_array_SGC110_R3(47, 5))    'GT_MEC_Aaa82b4a_Debounce
            ' Only this aux block writes a fifth setting, row 54 decoded with 88. The next block
            ' therefore starts one row later than the pattern of the earlier blocks.
            frmMain.DataSet_string.Tables(0).Rows(54).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(48, 0), 88)     'GT_MEC_Aaa82b4a_Src_Pol
            ' Row 55 takes index 49, straight after index 48, so the extra setting in the fifth
            ' block uses one more array index as well as one more row. The sixth block's reserved
            ' text row is 56.
            frmMain.DataSet_string.Tables(0).Rows(55).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(49, 0), 44)    'Aux_inputs6

            ' Row 57 takes index 50. That offset of seven then holds through row 82, across the
            ' separate rows 61 to 81 that are written elsewhere in the file.
            frmMain.DataSet_string.Tables(0).Rows(57).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(50, 0), 166)    'GT_MEC_Aeae305f_src  
            frmMain.DataSet_string.Tables(0).Rows(58).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(51, 0), 157)    'GT_MEC_Aeae305f_Switch_bhv  
            frmMain.DataSet_string.Tables(0).Rows(59).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(52, 0), 55)     'GT_MEC_Aeae305f_Debounce
            ' The sixth block ends at row 60 with index 53. Row 61, written earlier in the file
            ' with index 54, follows on at once, so the two places join with no gap in either rows
            ' or indices.
            frmMain.DataSet_string.Tables(0).Rows(60).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(53, 0) / Parameter_array_SGC110_R3(53, 5))  'GT_MEC_Aeae305f_Debounce
            ' Row 84 is left for Aux_Inputs_Strings32(7), so row 85 takes array index 77.
            frmMain.DataSet_string.Tables(0).Rows(82).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(75, 0), 58)   'GT_MEC_24459333_Filt3
            ' Row 83, index 76, begins the seventh block. The first six blocks sit together
            ' between rows 24 and 60, but this block and the two after it are spread through the
            ' table. Each of them comes right after a single row decoded with a number of its own:
            ' 58, 56 or 78.
            frmMain.DataSet_string.Tables(0).Rows(83).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(76, 0), 44)   'Aux_inputs7
            frmMain.DataSet_string.Tables(0).Rows(85).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(77, 0), 166)   'GT_MEC_51fD3363_src  
            frmMain.DataSet_string.Tables(0).Rows(86).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(78, 0), 157)   'GT_MEC_51fD3363_Switch_bhv  
            frmMain.DataSet_string.Tables(0).Rows(87).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(79, 0), 55)   'GT_MEC_51fD3363_Debounce 
            ' The seventh block ends at row 88 with index 80, and row 89 with index 81, written
            ' earlier in the file, carries on from it.
            frmMain.DataSet_string.Tables(0).Rows(88).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(80, 0) / Parameter_array_SGC110_R3(80, 5))   'GT_MEC_51fD3363_Debounce 

            ' Row 148 is left for Aux_Inputs_Strings32(8), so row 149 takes array index 139.
            frmMain.DataSet_string.Tables(0).Rows(146).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(137, 0), 78)     'GT_MEC_31118EC4_Temp_Load 
            ' Row 147, index 138, begins the block that sits latest in the table, between row 146
            ' and row 153.
            frmMain.DataSet_string.Tables(0).Rows(147).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(138, 0), 44)    'Aux_inputs11
            frmMain.DataSet_string.Tables(0).Rows(149).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(139, 0), 166)   'GT_MEC_Ad266a4d_src  
            frmMain.DataSet_string.Tables(0).Rows(150).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(140, 0), 157)   'GT_MEC_Ad266a4d_Switch_bhv  
            frmMain.DataSet_string.Tables(0).Rows(151).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(141, 0), 55)    'GT_MEC_Ad266a4d_Debounce 
            ' This block ends at row 152 with index 142. Rows from 153 on, written earlier, take
            ' indices from 143 on, so the offset of ten set by this block's reserved row carries
            ' on to the end of the table.
            frmMain.DataSet_string.Tables(0).Rows(152).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(142, 0) / Parameter_array_SGC110_R3(142, 5))   'GT_MEC_Ad266a4d_Debounce 

            ' Row 120 is left for Aux_Inputs_Strings32(5), so row 121 takes array index 112.
            frmMain.DataSet_string.Tables(0).Rows(118).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(110, 0), 56)     'GT_MEC_24459333_Processing_Load
            ' Row 119, index 111, starts the eighth block in table order, and its four settings
            ' follow at rows 121 to 124.
            frmMain.DataSet_string.Tables(0).Rows(119).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(111, 0), 44)   'Aux_inputs8
            frmMain.DataSet_string.Tables(0).Rows(121).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(112, 0), 166)    'GT_MEC_C6c3545c_src  
            frmMain.DataSet_string.Tables(0).Rows(122).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(113, 0), 157)    'GT_MEC_C6c3545c_Switch_bhv  
            frmMain.DataSet_string.Tables(0).Rows(123).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(114, 0), 55)     'GT_MEC_C6c3545c_Debounce 
            ' The eighth block ends at row 124 with index 115. Row 125, index 116, written
            ' earlier, continues with the same offset of nine.
            frmMain.DataSet_string.Tables(0).Rows(124).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(115, 0) / Parameter_array_SGC110_R3(115, 5))    'GT_MEC_C6c3545c_Debounce  

            ' Rows 158 to 177 take array indices 148 to 167, a fixed offset of ten. All of these
            ' rows are scaled by column 5.
            frmMain.DataSet_string.Tables(0).Rows(158).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(148, 0) / Parameter_array_SGC110_R3(148, 5))   'GT_MEC_Plc_first_cycle_filter
            ' Each row from 158 to 177 reads its own divisor from column 5, so the same raw value
            ' can show differently on two rows. A raw 50 shows as 5 with a divisor of 10 and as
            ' 0.5 with a divisor of 100.
            frmMain.DataSet_string.Tables(0).Rows(159).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(149, 0) / Parameter_array_SGC110_R3(149, 5))   'GT_MEC_Plc_first_cycle_filter
            frmMain.DataSet_string.Tables(0).Rows(160).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(150, 0) / Parameter_array_SGC110_R3(150, 5))   'GT_MEC_Plc_first_cycle_filter
            frmMain.DataSet_string.Tables(0).Rows(161).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(151, 0) / Parameter_array_SGC110_R3(151, 5))   'GT_MEC_Plc_first_cycle_filter
            frmMain.DataSet_string.Tables(0).Rows(162).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(152, 0) / Parameter_array_SGC110_R3(152, 5))   'GT_MEC_Plc_first_cycle_filter
            frmMain.DataSet_string.Tables(0).Rows(163).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(153, 0) / Parameter_array_SGC110_R3(153, 5))   'GT_MEC_Plc_first_cycle_filter
            frmMain.DataSet_string.Tables(0).Rows(164).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(154, 0) / Parameter_array_SGC110_R3(154, 5))   'GT_MEC_Plc_first_cycle_filter
            frmMain.DataSet_string.Tables(0).Rows(165).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(155, 0) / Parameter_array_SGC110_R3(155, 5))   'GT_MEC_Plc_first_cycle_filter
            frmMain.DataSet_string.Tables(0).Rows(166).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(156, 0) / Parameter_array_SGC110_R3(156, 5))   'GT_MEC_Plc_first_cycle_filter
            frmMain.DataSet_string.Tables(0).Rows(167).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(157, 0) / Parameter_array_SGC110_R3(157, 5))   'GT_MEC_Plc_first_cycle_filter
            ' Row 168 reads index 158. A raw value of 0 here shows as 0 for any non-zero divisor.
            frmMain.DataSet_string.Tables(0).Rows(168).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(158, 0) / Parameter_array_SGC110_R3(158, 5))   'GT_MEC_Plc_first_cycle_filter
            frmMain.DataSet_string.Tables(0).Rows(169).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(159, 0) / Parameter_array_SGC110_R3(159, 5))   'GT_MEC_Plc_first_cycle_filter
            frmMain.DataSet_string.Tables(0).Rows(170).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(160, 0) / Parameter_array_SGC110_R3(160, 5))   'GT_MEC_Plc_first_cycle_filter
            frmMain.DataSet_string.Tables(0).Rows(171).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(161, 0) / Parameter_array_SGC110_R3(161, 5))   'GT_MEC_Plc_first_cycle_filter
            frmMain.DataSet_string.Tables(0).Rows(172).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(162, 0) / Parameter_array_SGC110_R3(162, 5))   'GT_MEC_Plc_first_cycle_filter
            frmMain.DataSet_string.Tables(0).Rows(173).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(163, 0) / Parameter_array_SGC110_R3(163, 5))   'GT_MEC_Plc_first_cycle_filter
            frmMain.DataSet_string.Tables(0).Rows(174).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(164, 0) / Parameter_array_SGC110_R3(164, 5))   'GT_MEC_Plc_first_cycle_filter
            frmMain.DataSet_string.Tables(0).Rows(175).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(165, 0) / Parameter_array_SGC110_R3(165, 5))   'GT_MEC_Plc_first_cycle_filter
            frmMain.DataSet_string.Tables(0).Rows(176).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(166, 0) / Parameter_array_SGC110_R3(166, 5))   'GT_MEC_Plc_first_cycle_filter
            ' Row 177, index 167, is the last row of this run. Row 178 keeps the same offset of
            ' ten but switches to decoded text.
            frmMain.DataSet_string.Tables(0).Rows(177).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(167, 0) / Parameter_array_SGC110_R3(167, 5))   'GT_MEC_Plc_first_cycle_filter
            ' Rows 62 to 81 alternate between two forms. Even rows divide the raw value by column
            ' 5. Odd rows subtract 273 from the raw value and use no divisor, so a raw 353 shows
            ' as 80. A temperature row therefore needs a raw value in whole kelvin, because no
            ' scale is applied to it.
            frmMain.DataSet_string.Tables(0).Rows(62).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(55, 0) / Parameter_array_SGC110_R3(55, 5))  'GT_MEC_24459333_Processing_Hyst
            ' Odd rows subtract before converting, so the subtraction is done on the array element
            ' itself and the result is then stored as a number. A raw 263 gives -10, so values
            ' below zero appear as negative numbers in the grid.
            frmMain.DataSet_string.Tables(0).Rows(63).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(56, 0) - 273)   'GT_MEC_24459333_Processing_Hyst
            ' From row 62 to 81 the form follows row parity: even rows are scaled and odd rows are
            ' offset by 273. Inserting or removing one line in this run would flip the form of
            ' every later line unless each conversion were edited as well.
            frmMain.DataSet_string.Tables(0).Rows(64).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(57, 0) / Parameter_array_SGC110_R3(57, 5))   'GT_MEC_24459333_HW3_Startup 
            frmMain.DataSet_string.Tables(0).Rows(65).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(58, 0) - 273)     'GT_MEC_24459333_Processing_Nom_Value
            frmMain.DataSet_string.Tables(0).Rows(66).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(59, 0) / Parameter_array_SGC110_R3(59, 5))   'GT_MEC_24459333_HW3_Stop
            frmMain.DataSet_string.Tables(0).Rows(67).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(60, 0) - 273)    'GT_MEC_24459333_HW1_Startup
            frmMain.DataSet_string.Tables(0).Rows(68).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(61, 0) / Parameter_array_SGC110_R3(61, 5))     'GT_MEC_24459333_HW1_Startup
            frmMain.DataSet_string.Tables(0).Rows(69).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(62, 0) - 273)    'GT_MEC_24459333_Fixed_Stop
            ' Row 70 is an even row, so it is divided by column 5 of index 63. Row 69, just above,
            ' reads index 62 with the 273 offset. The two neighbours use different conversions
            ' although their lines look much alike.
            frmMain.DataSet_string.Tables(0).Rows(70).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(63, 0) / Parameter_array_SGC110_R3(63, 5))  'GT_MEC_24459333_Fixed_Stop
            frmMain.DataSet_string.Tables(0).Rows(71).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(64, 0) - 273)     'GT_MEC_24459333_HW2_Startup
            frmMain.DataSet_string.Tables(0).Rows(72).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(65, 0) / Parameter_array_SGC110_R3(65, 5))    'GT_MEC_24459333_HW2_Startup
            frmMain.DataSet_string.Tables(0).Rows(73).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(66, 0) - 273)    'GT_MEC_24459333_HW2_Stop 
            frmMain.DataSet_string.Tables(0).Rows(74).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(67, 0) / Parameter_array_SGC110_R3(67, 5))  'GT_MEC_24459333_HW2_Stop 
            frmMain.DataSet_string.Tables(0).Rows(75).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(68, 0) - 273)    'GT_MEC_24459333_HW3_Startup 
            frmMain.DataSet_string.Tables(0).Rows(76).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(69, 0) / Parameter_array_SGC110_R3(69, 5))  'GT_MEC_24459333_HW3_Startup 
            frmMain.DataSet_string.Tables(0).Rows(77).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(70, 0) - 273)     'GT_MEC_24459333_HW3_Stop
            frmMain.DataSet_string.Tables(0).Rows(78).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(71, 0) / Parameter_array_SGC110_R3(71, 5))   'GT_MEC_24459333_HW3_Stop
            frmMain.DataSet_string.Tables(0).Rows(79).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(72, 0) - 273)   'GT_MEC_24459333_HW4_Startup
            frmMain.DataSet_string.Tables(0).Rows(80).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(73, 0) / Parameter_array_SGC110_R3(73, 5))  'GT_MEC_24459333_HW4_Startup 
            ' Row 81, index 74, is the last row offset by 273. Row 82 after it keeps the same
            ' offset of seven between row and index.
            frmMain.DataSet_string.Tables(0).Rows(81).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(74, 0) - 273)   'GT_MEC_24459333_HW4_Stop
            ' Rows 98 to 117 take array indices 90 to 109, an offset of eight. All of them are
            ' scaled by column 5.
            frmMain.DataSet_string.Tables(0).Rows(98).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(90, 0) / Parameter_array_SGC110_R3(90, 5))  'GT_MEC_24459333_Procesing_critc_hyst
            frmMain.DataSet_string.Tables(0).Rows(99).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(91, 0) / Parameter_array_SGC110_R3(91, 5))  'GT_MEC_24459333_Processing_critic_hyst
            ' Row 100 reads index 92, so a raw 300 with a divisor of 10 at that index shows as 30.
            frmMain.DataSet_string.Tables(0).Rows(100).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(92, 0) / Parameter_array_SGC110_R3(92, 5))  'GT_MEC_24459333_Final_Startup_2 
            frmMain.DataSet_string.Tables(0).Rows(101).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(93, 0) / Parameter_array_SGC110_R3(93, 5))   'GT_MEC_24459333_HW1_Critic_Stop
            frmMain.DataSet_string.Tables(0).Rows(102).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(94, 0) / Parameter_array_SGC110_R3(94, 5))   'GT_MEC_24459333_HW2_Critic_Startup 
            frmMain.DataSet_string.Tables(0).Rows(103).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(95, 0) / Parameter_array_SGC110_R3(95, 5))   'GT_MEC_24459333_HW2_Critic_Stop 
            frmMain.DataSet_string.Tables(0).Rows(104).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(96, 0) / Parameter_array_SGC110_R3(96, 5))   'GT_MEC_24459333_HW3_Critic_Startup 
            frmMain.DataSet_string.Tables(0).Rows(105).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(97, 0) / Parameter_array_SGC110_R3(97, 5))   'GT_MEC_24459333_HW3_Critic_Stop
            frmMain.DataSet_string.Tables(0).Rows(106).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(98, 0) / Parameter_array_SGC110_R3(98, 5))      'GT_MEC_24459333_Spare1_Critic_Startup
            ' Subtracting eight from any row between 98 and 117 gives the index it shows, so row
            ' 107 reads index 99.
            frmMain.DataSet_string.Tables(0).Rows(107).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(99, 0) / Parameter_array_SGC110_R3(99, 5))      'GT_MEC_24459333_Spare1_Critic_Stop 
            frmMain.DataSet_string.Tables(0).Rows(108).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(100, 0) / Parameter_array_SGC110_R3(100, 5))   'GT_MEC_24459333_Spare1_Critic_Startup
            frmMain.DataSet_string.Tables(0).Rows(109).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(101, 0) / Parameter_array_SGC110_R3(101, 5))     'GT_MEC_24459333_Spare1_Critic_Stop
            frmMain.DataSet_string.Tables(0).Rows(110).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(102, 0) / Parameter_array_SGC110_R3(102, 5))      'GT_MEC_24459333_Spare1_Critic_Stop
            frmMain.DataSet_string.Tables(0).Rows(111).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(103, 0) / Parameter_array_SGC110_R3(103, 5))   'GT_MEC_24459333_Spare1_Critic_Startup
            frmMain.DataSet_string.Tables(0).Rows(112).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(104, 0) / Parameter_array_SGC110_R3(104, 5))   'GT_MEC_24459333_Spare1_Critic_Stop
            frmMain.DataSet_string.Tables(0).Rows(113).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(105, 0) / Parameter_array_SGC110_R3(105, 5))     'GT_MEC_24459333_Spare1_Critic_Stop
            ' Row 114 reads index 106. The offset of eight ends with row 117, index 109, and row
            ' 118, written further down the file, keeps it.
            frmMain.DataSet_string.Tables(0).Rows(114).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(106, 0) / Parameter_array_SGC110_R3(106, 5))   'GT_MEC_24459333_HW3_Critic_Stop
            frmMain.DataSet_string.Tables(0).Rows(115).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(107, 0) / Parameter_array_SGC110_R3(107, 5))   'GT_MEC_24459333_HW3_Critic_Stop
            frmMain.DataSet_string.Tables(0).Rows(116).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(108, 0) / Parameter_array_SGC110_R3(108, 5))   'GT_MEC_24459333_HW3_Critic_Stop
            frmMain.DataSet_string.Tables(0).Rows(117).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(109, 0) / Parameter_array_SGC110_R3(109, 5))  'GT_MEC_24459333_HW3_Critic_Stop
            ' Rows 126 to 145 take array indices 117 to 136, an offset of nine. All of them are
            ' scaled by column 5.
            frmMain.DataSet_string.Tables(0).Rows(126).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(117, 0) / Parameter_array_SGC110_R3(117, 5))  'GT_MEC_24459333_HW3_Startup_Hyst
            ' Row 127 reads index 118. With the offset of nine used here, subtracting nine from a
            ' row gives its index, so row 140 reads index 131.
            frmMain.DataSet_string.Tables(0).Rows(127).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(118, 0) / Parameter_array_SGC110_R3(118, 5))   'GT_MEC_24459333_HW3_Final_Startup
            frmMain.DataSet_string.Tables(0).Rows(128).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(119, 0) / Parameter_array_SGC110_R3(119, 5))   'GT_MEC_24459333_HW3_Processing_Hyst
            frmMain.DataSet_string.Tables(0).Rows(129).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(120, 0) / Parameter_array_SGC110_R3(120, 5))   'GT_MEC_24459333_HW2_Startup_Hyst
            frmMain.DataSet_string.Tables(0).Rows(130).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(121, 0) / Parameter_array_SGC110_R3(121, 5))  'GT_MEC_24459333_HW2_Final_Stop
            frmMain.DataSet_string.Tables(0).Rows(131).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(122, 0) / Parameter_array_SGC110_R3(122, 5))   'GT_MEC_24459333_HW2_Processing_Hyst
            frmMain.DataSet_string.Tables(0).Rows(132).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(123, 0) / Parameter_array_SGC110_R3(123, 5))   'GT_MEC_24459333_HW1_Startup_Hyst
            frmMain.DataSet_string.Tables(0).Rows(133).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(124, 0) / Parameter_array_SGC110_R3(124, 5))     'GT_MEC_24459333_HW1_Final_Stop
            frmMain.DataSet_string.Tables(0).Rows(134).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(125, 0) / Parameter_array_SGC110_R3(125, 5))  'GT_MEC_24459333_HW1_Processing_Hyst
            frmMain.DataSet_string.Tables(0).Rows(135).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(126, 0) / Parameter_array_SGC110_R3(126, 5))    'GT_MEC_24459333_Dyn_TimeFilt_Min
            ' Rows 135 to 145 read indices 126 to 136. For example, a raw 250 at index 130 with a
            ' divisor of 100 shows as 2.5 on row 139.
            frmMain.DataSet_string.Tables(0).Rows(136).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(127, 0) / Parameter_array_SGC110_R3(127, 5))    'GT_MEC_24459333_Dyn_TimeFilt_Min
            frmMain.DataSet_string.Tables(0).Rows(137).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(128, 0) / Parameter_array_SGC110_R3(128, 5))   'GT_MEC_24459333_Dyn_TimeFilt_Min
            frmMain.DataSet_string.Tables(0).Rows(138).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(129, 0) / Parameter_array_SGC110_R3(129, 5))    'GT_MEC_24459333_Dyn_TimeFilt_Min
            frmMain.DataSet_string.Tables(0).Rows(139).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(130, 0) / Parameter_array_SGC110_R3(130, 5))    'GT_MEC_24459333_Dyn_TimeFilt_Min
            frmMain.DataSet_string.Tables(0).Rows(140).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(131, 0) / Parameter_array_SGC110_R3(131, 5))    'GT_MEC_24459333_Dyn_TimeFilt_Min
            frmMain.DataSet_string.Tables(0).Rows(141).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(132, 0) / Parameter_array_SGC110_R3(132, 5))     'GT_MEC_24459333_Dyn_TimeFilt_Val
            frmMain.DataSet_string.Tables(0).Rows(142).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(133, 0) / Parameter_array_SGC110_R3(133, 5))     'GT_MEC_24459333_Dyn_TimeFilt_Val
            frmMain.DataSet_string.Tables(0).Rows(143).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(134, 0) / Parameter_array_SGC110_R3(134, 5))      'GT_MEC_24459333_Dyn_TimeFilt_Val
            frmMain.DataSet_string.Tables(0).Rows(144).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(135, 0) / Parameter_array_SGC110_R3(135, 5))      'GT_MEC_24459333_Dyn_TimeFilt_Val
            ' Row 145, index 136, ends the run of twenty scaled rows. Row 146 with index 137,
            ' placed earlier in the file, continues the offset.
            frmMain.DataSet_string.Tables(0).Rows(145).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(136, 0) / Parameter_array_SGC110_R3(136, 5))       'GT_MEC_24459333_Dyn_TimeFilt_Val

            ' Rows 178 to 189 take array indices 168 to 179. They come in pairs, decoded first
            ' with 141 and then with 167.
            frmMain.DataSet_string.Tables(0).Rows(178).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(168, 0), 141)   'GT_MEC_24459333_H3_Filter
            ' Within rows 178 to 189, even rows use 141 and odd rows use 167, giving six pairs.
            ' The pairing rests only on row order. Nothing links a 167 row to the 141 row before
            ' it except that the two are written side by side.
            frmMain.DataSet_string.Tables(0).Rows(179).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(169, 0), 167)   'GT_MEC_24459333_H3_in_delay
            frmMain.DataSet_string.Tables(0).Rows(180).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(170, 0), 141)   'GT_MEC_24459333_H3_Filter
            frmMain.DataSet_string.Tables(0).Rows(181).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(171, 0), 167)   'GT_MEC_24459333_H3_in_delay

            ' Row 182, index 172, starts the third pair. The offset of ten holds throughout, so
            ' row 189 reads index 179.
            frmMain.DataSet_string.Tables(0).Rows(182).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(172, 0), 141)   'GT_MEC_24459333_H2_Filter
            frmMain.DataSet_string.Tables(0).Rows(183).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(173, 0), 167)   'GT_MEC_24459333_H2_in_delay

            frmMain.DataSet_string.Tables(0).Rows(184).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(174, 0), 141)   'GT_MEC_24459333_H2_Filter
            frmMain.DataSet_string.Tables(0).Rows(185).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(175, 0), 167)   'GT_MEC_24459333_H2_in_delay

            frmMain.DataSet_string.Tables(0).Rows(186).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(176, 0), 141)  'GT_MEC_24459333_H1_Filter
            frmMain.DataSet_string.Tables(0).Rows(187).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(177, 0), 167)  'GT_MEC_24459333_H1_in_delay

            frmMain.DataSet_string.Tables(0).Rows(188).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(178, 0), 141)  'GT_MEC_24459333_H1_Filter
            frmMain.DataSet_string.Tables(0).Rows(189).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(179, 0), 167)   'GT_MEC_24459333_H1_in_delay

            ' Rows 190 to 207 take array indices 180 to 197, and each is scaled by its own column
            ' 5 divisor.
            frmMain.DataSet_string.Tables(0).Rows(190).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(180, 0) / Parameter_array_SGC110_R3(180, 5))   'GT_MEC_24459333_Dynamic_Limit_20%
            ' Rows 190 to 207 are scaled values again. A raw 800 at index 181 with a divisor of 10
            ' shows as 80 on row 191.
            frmMain.DataSet_string.Tables(0).Rows(191).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(181, 0) / Parameter_array_SGC110_R3(181, 5))   'GT_MEC_24459333_Dynamic_Limit_20% 
            frmMain.DataSet_string.Tables(0).Rows(192).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(182, 0) / Parameter_array_SGC110_R3(182, 5))   'GT_MEC_24459333_Dynamic_Limit_20% 
            frmMain.DataSet_string.Tables(0).Rows(193).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(183, 0) / Parameter_array_SGC110_R3(183, 5))   'GT_MEC_24459333_Dynamic_Limit_20% 
            frmMain.DataSet_string.Tables(0).Rows(194).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(184, 0) / Parameter_array_SGC110_R3(184, 5))    'GT_MEC_24459333_Dynamic_Limit_20% 
            frmMain.DataSet_string.Tables(0).Rows(195).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(185, 0) / Parameter_array_SGC110_R3(185, 5))    'GT_MEC_24459333_Dynamic_Limit_40% 
            frmMain.DataSet_string.Tables(0).Rows(196).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(186, 0) / Parameter_array_SGC110_R3(186, 5))    'GT_MEC_24459333_Dynamic_Limit_40%
            frmMain.DataSet_string.Tables(0).Rows(197).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(187, 0) / Parameter_array_SGC110_R3(187, 5))    'GT_MEC_24459333_Dynamic_Limit_40%
            frmMain.DataSet_string.Tables(0).Rows(198).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(188, 0) / Parameter_array_SGC110_R3(188, 5))    'GT_MEC_24459333_Dynamic_Limit_40%
            frmMain.DataSet_string.Tables(0).Rows(199).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(189, 0) / Parameter_array_SGC110_R3(189, 5))    'GT_MEC_24459333_Dynamic_Limit_40%
            frmMain.DataSet_string.Tables(0).Rows(200).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(190, 0) / Parameter_array_SGC110_R3(190, 5))    'GT_MEC_24459333_Dynamic_Limit_60%
            frmMain.DataSet_string.Tables(0).Rows(201).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(191, 0) / Parameter_array_SGC110_R3(191, 5))    'GT_MEC_24459333_Dynamic_Limit_60%
            frmMain.DataSet_string.Tables(0).Rows(202).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(192, 0) / Parameter_array_SGC110_R3(192, 5))    'GT_MEC_24459333_Dynamic_Limit_60%
            frmMain.DataSet_string.Tables(0).Rows(203).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(193, 0) / Parameter_array_SGC110_R3(193, 5))    'GT_MEC_24459333_Dynamic_Limit_60%
            frmMain.DataSet_string.Tables(0).Rows(204).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(194, 0) / Parameter_array_SGC110_R3(194, 5))    'GT_MEC_24459333_Dynamic_Limit_60%
            frmMain.DataSet_string.Tables(0).Rows(205).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(195, 0) / Parameter_array_SGC110_R3(195, 5))    'GT_MEC_24459333_Dynamic_Limit_60%
            frmMain.DataSet_string.Tables(0).Rows(206).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(196, 0) / Parameter_array_SGC110_R3(196, 5))    'GT_MEC_24459333_Dynamic_Limit_80%
            ' Row 207, index 197, ends the scaled run. The rows after it switch to decoded text
            ' with 168, 172 and 194.
            frmMain.DataSet_string.Tables(0).Rows(207).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(197, 0) / Parameter_array_SGC110_R3(197, 5))    'GT_MEC_24459333_Dynamic_Limit_80%


            ' From here to the last parameter row, each row takes its array index plus ten. For
            ' example, row 208 takes index 198, and row 353 takes index 343.
            frmMain.DataSet_string.Tables(0).Rows(208).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(198, 0), 168)  'GT_MEC_24459333_Processing_DieselProt
            ' Row 209 uses 172 and row 210 uses 194. 172 appears only here, while 194 is passed
            ' again for row 246.
            frmMain.DataSet_string.Tables(0).Rows(209).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(199, 0), 172)  'GT_MEC_24459333_Processing_DieselProt_Tracking 
            frmMain.DataSet_string.Tables(0).Rows(210).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(200, 0), 194)  'GT_MEC_24459333_Processing_DieselProt_Tracking_Range  
            ' Row 211 hands the cell a Double, while row 212 right after it hands over the same
            ' kind of quotient as a String. The two cells are filled from values of different
            ' types, even though both divide by column 5.
            frmMain.DataSet_string.Tables(0).Rows(211).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(201, 0) / Parameter_array_SGC110_R3(201, 5))   'GT_MEC_24459333_Processing_DieselProt_Stop_Retl_Limit 
            ' Convert.ToString stores text rather than a number. The quotient is formatted by the
            ' current culture, so a raw 125 over a divisor of 10 becomes the string "12.5" where
            ' the decimal separator is a point.
            frmMain.DataSet_string.Tables(0).Rows(212).Item(3) = Convert.ToString(Parameter_array_SGC110_R3(202, 0) / Parameter_array_SGC110_R3(202, 5))  'GT_MEC_24459333_Processing_DieselProt_Stop_Retl_Filt
            ' Rows 213 to 215 are decoded text, with a 157 row between two rows that use 151.
            frmMain.DataSet_string.Tables(0).Rows(213).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(203, 0), 151)  'GT_MEC_24459333_Processing_DieselProt_Trip_Min 
            frmMain.DataSet_string.Tables(0).Rows(214).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(204, 0), 157)  ' GT_MEC_24459333_Processing_DieselProt_Trip_Reset 
            frmMain.DataSet_string.Tables(0).Rows(215).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(205, 0), 151)  'GT_MEC_24459333_Processing_DieselProt_Trip_Max  
            ' Rows 216 to 231 form eight pairs, each a code decoded with 168 followed by a scaled
            ' value from the next index. Row 216 with index 206 and row 217 with index 207 are the
            ' first pair.
            frmMain.DataSet_string.Tables(0).Rows(216).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(206, 0), 168)  'GT_MEC_24459333_Processing_DieselProt_Second_Statorvolt  
            frmMain.DataSet_string.Tables(0).Rows(217).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(207, 0) / Parameter_array_SGC110_R3(207, 5))  'GT_MEC_24459333_Processing_DieselProt_Second_Statorvolt
            ' Row 218 reads index 208 with 168, and row 219 scales index 209, repeating the layout
            ' of rows 216 and 217.
            frmMain.DataSet_string.Tables(0).Rows(218).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(208, 0), 168)  'GT_MEC_24459333_Processing_DieselProt_Second_Statorvolt
            frmMain.DataSet_string.Tables(0).Rows(219).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(209, 0) / Parameter_array_SGC110_R3(209, 5))  'GT_MEC_24459333_Processing_DieselProt_Second_Statorvolt 
            frmMain.DataSet_string.Tables(0).Rows(220).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(210, 0), 168)  'GT_MEC_24459333_Processing_DieselProt_Second_Statorvolt  
            frmMain.DataSet_string.Tables(0).Rows(221).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(211, 0) / Parameter_array_SGC110_R3(211, 5))  'GT_MEC_24459333_Processing_DieselProt_Second_Statorvolt 
            frmMain.DataSet_string.Tables(0).Rows(222).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(212, 0), 168)   'GT_MEC_24459333_Processing_DieselProt_Second_Statorvolt
            frmMain.DataSet_string.Tables(0).Rows(223).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(213, 0) / Parameter_array_SGC110_R3(213, 5))   'GT_MEC_24459333_Processing_DieselProt_Second_Statorvolt
            frmMain.DataSet_string.Tables(0).Rows(224).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(214, 0), 168)   'GT_MEC_24459333_Processing_DieselProt_Second_Statorvolt
            frmMain.DataSet_string.Tables(0).Rows(225).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(215, 0) / Parameter_array_SGC110_R3(215, 5))   'GT_MEC_24459333_Processing_DieselProt_Second_Statorvolt
            frmMain.DataSet_string.Tables(0).Rows(226).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(216, 0), 168)   'GT_MEC_24459333_Processing_DieselProt_Second_Statorvolt
            frmMain.DataSet_string.Tables(0).Rows(227).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(217, 0) / Parameter_array_SGC110_R3(217, 5))    'GT_MEC_24459333_Processing_DieselProt_Second_Statorvolt
            frmMain.DataSet_string.Tables(0).Rows(228).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(218, 0), 168)     'GT_MEC_24459333_Processing_DieselProt_Second_Statorvolt
            frmMain.DataSet_string.Tables(0).Rows(229).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(219, 0) / Parameter_array_SGC110_R3(219, 5))     'GT_MEC_24459333_Processing_DieselProt_Second_Statorvolt
            frmMain.DataSet_string.Tables(0).Rows(230).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(220, 0), 168)     'GT_MEC_24459333_Processing_DieselProt_Second_Statorvolt
            ' Row 231, index 221, is the last scaled value of the eight pairs. Row 232 after it is
            ' scaled too but has no 168 row before it, so two scaled rows sit together here.
            frmMain.DataSet_string.Tables(0).Rows(231).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(221, 0) / Parameter_array_SGC110_R3(221, 5))     'GT_MEC_24459333_Processing_DieselProt_Second_Statorvolt
            frmMain.DataSet_string.Tables(0).Rows(232).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(222, 0) / Parameter_array_SGC110_R3(222, 5))      'GT_MEC_24459333_Processing_DieselProt_Alarm_Limit
            ' Row 233 is written after rows 234 and 235, and row 239 after rows 240 and 241. Apart
            ' from the two "Daily" tests, no line here reads another row, so the order of these
            ' writes does not change the result.
            frmMain.DataSet_string.Tables(0).Rows(234).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(224, 0) / Parameter_array_SGC110_R3(224, 5))    'GT_MEC_24459333_Processing_DieselProt_Alrm_Filt
            frmMain.DataSet_string.Tables(0).Rows(235).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(225, 0) / Parameter_array_SGC110_R3(225, 5))    'GT_MEC_24459333_Processing_DieselProt_Alrm_Filt
            ' Row 233 reads index 223, the index between those of rows 232 and 234. Placing its
            ' line after rows 234 and 235 does not change which parameter it shows.
            frmMain.DataSet_string.Tables(0).Rows(233).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(223, 0), 157)   'GT_MEC_24459333_Processing_DieselProt_Alarm_Set
            frmMain.DataSet_string.Tables(0).Rows(236).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(226, 0) / Parameter_array_SGC110_R3(226, 5))   'GT_MEC_24459333_Processing_DieselProt_Nom_Volt
            ' Row 237 is decoded with 169, which appears nowhere else in the method, and row 238
            ' after it is a scaled value from index 228.
            frmMain.DataSet_string.Tables(0).Rows(237).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(227, 0), 169)     'GT_MEC_24459333_Processing_DieselProt_Trip_Limit
            frmMain.DataSet_string.Tables(0).Rows(238).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(228, 0) / Parameter_array_SGC110_R3(228, 5))     'GT_MEC_24459333_Processing_DieselProt_Trip_Set
            frmMain.DataSet_string.Tables(0).Rows(240).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(230, 0) / Parameter_array_SGC110_R3(230, 5))    'GT_MEC_24459333_Processing_DieselProt_Trip_Filt
            frmMain.DataSet_string.Tables(0).Rows(241).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(231, 0) / Parameter_array_SGC110_R3(231, 5))     'GT_MEC_24459333_Processing_DieselProt_Trip_Retl_Filt
            ' Row 239 reads index 229 and is decoded with 157, like row 233. Both rows are written
            ' after the two scaled rows that follow them in the table.
            frmMain.DataSet_string.Tables(0).Rows(239).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(229, 0), 157)    'GT_MEC_24459333_Processing_DieselProt_Trip_Set
            frmMain.DataSet_string.Tables(0).Rows(242).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(232, 0), 157)    'GT_MEC_24459333_Processing_DieselProt_Trip_Clr
            frmMain.DataSet_string.Tables(0).Rows(243).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(233, 0) / Parameter_array_SGC110_R3(233, 5))     'GT_MEC_24459333_Processing_DieselProt_Trip_4sec_Filt
            frmMain.DataSet_string.Tables(0).Rows(244).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(234, 0) / Parameter_array_SGC110_R3(234, 5))  'GT_MEC_24459333_Processing_DieselProt_Trip_4sec_Retl_Filt
            ' Rows 245 and 247 are decoded with 151, and row 246 between them uses 194, the same
            ' choice as row 210.
            frmMain.DataSet_string.Tables(0).Rows(245).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(235, 0), 151)   'GT_MEC_24459333_Processing_DieselProt_5min_Min
            frmMain.DataSet_string.Tables(0).Rows(246).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(236, 0), 194)    'GT_MEC_24459333_Processing_Diesel_GenComp_Active
            frmMain.DataSet_string.Tables(0).Rows(247).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(237, 0), 151)     'GT_MEC_24459333_Processing_DieselProt_5min_Max
            ' Row 248 uses 156, which is passed only here, and rows 249 and 250 go back to 151.
            frmMain.DataSet_string.Tables(0).Rows(248).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(238, 0), 156)  'GT_MEC_24459333_Processing_DieselProt_Alrm_Neg_Sequence
            frmMain.DataSet_string.Tables(0).Rows(249).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(239, 0), 151)   'GT_MEC_24459333_Processing_DieselProt_Alarm_Low
            frmMain.DataSet_string.Tables(0).Rows(250).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(240, 0), 151)    'GT_MEC_24459333_Processing_DieselProt_Alarm_High 
            frmMain.DataSet_string.Tables(0).Rows(251).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(241, 0) / Parameter_array_SGC110_R3(241, 5))  'GT_MEC_24459333_Processing_DieselProt_Trip_negative_sequence
            frmMain.DataSet_string.Tables(0).Rows(252).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(242, 0) / Parameter_array_SGC110_R3(242, 5))  'GT_MEC_24459333_Processing_DieselProt_Trip_negative_current 
            ' From row 253 the layout repeats one decoded 151 row followed by two scaled rows: 253
            ' with 254 and 255, 256 with 257 and 258, and 259 with 260 and 261.
            frmMain.DataSet_string.Tables(0).Rows(253).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(243, 0), 151)     'GT_MEC_24459333_Processing_DieselProt_Trip_Set
            frmMain.DataSet_string.Tables(0).Rows(254).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(244, 0) / Parameter_array_SGC110_R3(244, 5))     'GT_MEC_24459333_Processing_DieselProt_Trip_Retl_Filt
            frmMain.DataSet_string.Tables(0).Rows(255).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(245, 0) / Parameter_array_SGC110_R3(245, 5))     'GT_MEC_24459333_Processing_DieselProt_Trip_Filt
            frmMain.DataSet_string.Tables(0).Rows(256).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(246, 0), 151)     'GT_MEC_24459333_Processing_DieselProt_Trip_Set
            frmMain.DataSet_string.Tables(0).Rows(257).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(247, 0) / Parameter_array_SGC110_R3(247, 5))     'GT_MEC_24459333_Processing_DieselProt_Trip_Retl_Filt
            frmMain.DataSet_string.Tables(0).Rows(258).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(248, 0) / Parameter_array_SGC110_R3(248, 5))     'GT_MEC_24459333_Processing_DieselProt_Trip_Filt
            frmMain.DataSet_string.Tables(0).Rows(259).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(249, 0), 151)     'GT_MEC_24459333_Processing_DieselProt_Trip_Set
            ' Row 260 scales index 250, so a raw 35 with a divisor of 10 shows as 3.5.
            frmMain.DataSet_string.Tables(0).Rows(260).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(250, 0) / Parameter_array_SGC110_R3(250, 5))     'GT_MEC_24459333_Processing_DieselProt_Trip_Retl_Filt
            frmMain.DataSet_string.Tables(0).Rows(261).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(251, 0) / Parameter_array_SGC110_R3(251, 5))     'GT_MEC_24459333_Processing_DieselProt_Trip_Filt
            ' The raw value is stored as text with no divisor, so a raw 40 shows as "40" whatever
            ' column 5 holds.
            frmMain.DataSet_string.Tables(0).Rows(262).Item(3) = Convert.ToString(Parameter_array_SGC110_R3(252, 0))   'GT_MEC_24459333_Processing_DieselProt_NextLim
            ' After the text-only row 262, row 263 takes up the decoded-then-scaled layout again.
            ' Rows 265 to 267 are then three decoded 151 rows in a row, with no scaled value
            ' between them.
            frmMain.DataSet_string.Tables(0).Rows(263).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(253, 0), 151)   'GT_MEC_24459333_Processing_DieselProt_Trip_Set
            frmMain.DataSet_string.Tables(0).Rows(264).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(254, 0) / Parameter_array_SGC110_R3(254, 5))    'GT_MEC_24459333_Processing_DieselProt_Trip_Retl_Filt
            frmMain.DataSet_string.Tables(0).Rows(265).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(255, 0), 151)     'GT_MEC_24459333_Processing_DieselProt_Trip_Set
            frmMain.DataSet_string.Tables(0).Rows(266).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(256, 0), 151)    'GT_MEC_24459333_Processing_DieselProt_Trip_Set
            frmMain.DataSet_string.Tables(0).Rows(267).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(257, 0), 151)    'GT_MEC_24459333_Processing_DieselProt_Trip_Set
            frmMain.DataSet_string.Tables(0).Rows(268).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(258, 0) / Parameter_array_SGC110_R3(258, 5))     'GT_MEC_24459333_Processing_DieselProt_Trip_Retl_Filt
            frmMain.DataSet_string.Tables(0).Rows(269).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(259, 0) / Parameter_array_SGC110_R3(259, 5))     'GT_MEC_24459333_Processing_DieselProt_Trip_Filt  
            frmMain.DataSet_string.Tables(0).Rows(270).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(260, 0) / Parameter_array_SGC110_R3(260, 5))    'GT_MEC_24459333_Processing_DieselProt_CheckPMS
            frmMain.DataSet_string.Tables(0).Rows(271).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(261, 0), 151)     'GT_MEC_24459333_Processing_DieselProt_Set
            frmMain.DataSet_string.Tables(0).Rows(272).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(262, 0) / Parameter_array_SGC110_R3(262, 5))     'GT_MEC_24459333_Processing_DieselProt_Retl_Set
            ' Row 273 is decoded with 175, which is passed only here, and sits between scaled rows
            ' 272 and 274.
            frmMain.DataSet_string.Tables(0).Rows(273).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(263, 0), 175)     'GT_MEC_24459333_Processing_DieselProt_Retl_Filt
            frmMain.DataSet_string.Tables(0).Rows(274).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(264, 0) / Parameter_array_SGC110_R3(264, 5))     'GT_MEC_24459333_Processing_DieselProt_Trip_Filt
            frmMain.DataSet_string.Tables(0).Rows(275).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(265, 0) / Parameter_array_SGC110_R3(265, 5))     'GT_MEC_24459333_Processing_DieselProt_Trip_Retl_Set  
            frmMain.DataSet_string.Tables(0).Rows(276).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(266, 0), 151)    'GT_MEC_24459333_Processing_DieselProt_Trip_Set
            frmMain.DataSet_string.Tables(0).Rows(277).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(267, 0) / Parameter_array_SGC110_R3(267, 5))     'GT_MEC_24459333_Processing_DieselProt_Trip_Retl_Filt
            ' Rows 277 to 281 are five scaled rows with no decoded row between them, reading
            ' indices 267 to 271.
            frmMain.DataSet_string.Tables(0).Rows(278).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(268, 0) / Parameter_array_SGC110_R3(268, 5))     'GT_MEC_24459333_Processing_DieselProt_Trip_Filt
            frmMain.DataSet_string.Tables(0).Rows(279).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(269, 0) / Parameter_array_SGC110_R3(269, 5))     'GT_MEC_24459333_Processing_DieselProt_Trip_Set
            frmMain.DataSet_string.Tables(0).Rows(280).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(270, 0) / Parameter_array_SGC110_R3(270, 5))     'GT_MEC_24459333_Processing_DieselProt_Trip_Retl_Filt
            frmMain.DataSet_string.Tables(0).Rows(281).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(271, 0) / Parameter_array_SGC110_R3(271, 5))     'GT_MEC_24459333_Processing_DieselProt_Trip_Filt
            ' Rows 282 to 290 are three groups, each one row decoded with 157 followed by two
            ' scaled rows: 282 with 283 and 284, 285 with 286 and 287, and 288 with 289 and 290.
            frmMain.DataSet_string.Tables(0).Rows(282).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(272, 0), 157)     'GT_MEC_24459333_Processing_DieselProt_Trip_Clr
            frmMain.DataSet_string.Tables(0).Rows(283).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(273, 0) / Parameter_array_SGC110_R3(273, 5))      'GT_MEC_24459333_Processing_DieselProt_Trip_Filt
            frmMain.DataSet_string.Tables(0).Rows(284).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(274, 0) / Parameter_array_SGC110_R3(274, 5))     'GT_MEC_24459333_Processing_DieselProt_Trip_Retl_Filt
            frmMain.DataSet_string.Tables(0).Rows(285).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(275, 0), 157)     'GT_MEC_24459333_Processing_DieselProt_Trip_Clr
            frmMain.DataSet_string.Tables(0).Rows(286).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(276, 0) / Parameter_array_SGC110_R3(276, 5))    'GT_MEC_24459333_Processing_DieselProt_Trip_Filt
            frmMain.DataSet_string.Tables(0).Rows(287).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(277, 0) / Parameter_array_SGC110_R3(277, 5))    'GT_MEC_24459333_Processing_DieselProt_Trip_Retl_Filt
            frmMain.DataSet_string.Tables(0).Rows(288).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(278, 0), 157)    'GT_MEC_24459333_Processing_DieselProt_Trip_Clr
            frmMain.DataSet_string.Tables(0).Rows(289).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(279, 0) / Parameter_array_SGC110_R3(279, 5))   'GT_MEC_24459333_Processing_DieselProt_Trip_Filt
            frmMain.DataSet_string.Tables(0).Rows(290).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(280, 0) / Parameter_array_SGC110_R3(280, 5))    'GT_MEC_24459333_Processing_DieselProt_Trip_Retl_Filt
            ' Row 291 scales index 281. The decoded 151 row and the scaled row after it, rows 292
            ' and 293, form the next pair.
            frmMain.DataSet_string.Tables(0).Rows(291).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(281, 0) / Parameter_array_SGC110_R3(281, 5))   'GT_MEC_24459333_Processing_DieselProt_5min_Min
            frmMain.DataSet_string.Tables(0).Rows(292).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(282, 0), 151)   'GT_MEC_24459333_Processing_DieselProt_Alarm_Set
            frmMain.DataSet_string.Tables(0).Rows(293).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(283, 0) / Parameter_array_SGC110_R3(283, 5))   'GT_MEC_24459333_Processing_DieselProt_Alrm_Retl_Filt 
            ' Row 294 uses 211, which is passed only here, and rows 295 to 300 after it are six
            ' decoded 151 rows in a row.
            frmMain.DataSet_string.Tables(0).Rows(294).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(284, 0), 211)   'GT_MEC_24459333_Processing_DieselProt_Trip_Extern
            frmMain.DataSet_string.Tables(0).Rows(295).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(285, 0), 151)   'GT_MEC_24459333_Processing_DieselProt_Trip_Delay_Set
            frmMain.DataSet_string.Tables(0).Rows(296).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(286, 0), 151)   'GT_MEC_24459333_Processing_DieselProt_Trip_Delay_Set
            frmMain.DataSet_string.Tables(0).Rows(297).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(287, 0), 151)  'GT_MEC_24459333_Processing_DieselProt_Trip_Delay_Set
            frmMain.DataSet_string.Tables(0).Rows(298).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(288, 0), 151)  'GT_MEC_24459333_Processing_DieselProt_Trip_Delay_Set
            frmMain.DataSet_string.Tables(0).Rows(299).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(289, 0), 151)  'GT_MEC_24459333_Processing_DieselProt_Trip_Delay_Set
            frmMain.DataSet_string.Tables(0).Rows(300).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(290, 0), 151)  'GT_MEC_24459333_Processing_DieselProt_Trip_Delay_Batt_Tr
            frmMain.DataSet_string.Tables(0).Rows(301).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(291, 0) / Parameter_array_SGC110_R3(291, 5))      'GT_MEC_24459333_Processing_DieselProt_Trip_Delay_Retl
            frmMain.DataSet_string.Tables(0).Rows(302).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(292, 0), 151)    'GT_MEC_24459333_Processing_DieselProt_Trip_Delay_Set
            frmMain.DataSet_string.Tables(0).Rows(303).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(293, 0), 151)   'GT_MEC_24459333_Processing_DieselProt_Trip_delay_Batt_reset
            frmMain.DataSet_string.Tables(0).Rows(304).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(294, 0) / Parameter_array_SGC110_R3(294, 5))     'GT_MEC_24459333_Processing_DieselProt_Trip_Delay_Retl
            ' Row 305 scales index 295. Between row 301 and row 308, rows 304 and 305 are the only
            ' two scaled rows that sit next to each other.
            frmMain.DataSet_string.Tables(0).Rows(305).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(295, 0) / Parameter_array_SGC110_R3(295, 5))     'GT_MEC_24459333_Processing_DieselProt_Trip_Delay
            frmMain.DataSet_string.Tables(0).Rows(306).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(296, 0), 157)     'GT_MEC_24459333_Processing_DieselProt_Trip_Clr
            ' Row 307 is decoded with 212, which no other line passes. Row 306 before it uses 157.
            frmMain.DataSet_string.Tables(0).Rows(307).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(297, 0), 212)     'GT_MEC_24459333_Processing_DieselProt_Cbk_Mode
            frmMain.DataSet_string.Tables(0).Rows(308).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(298, 0) / Parameter_array_SGC110_R3(298, 5))     'GT_MEC_24459333_Processing_DieselProt_Trip_delay
            ' Rows 309 to 320 are four groups, each a 157 row, a debounce code decoded with 55 and
            ' its scaled value: 309 to 311, 312 to 314, 315 to 317 and 318 to 320. The
            ' 55-then-scaled pair is the same layout used inside each aux block.
            frmMain.DataSet_string.Tables(0).Rows(309).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(299, 0), 157)   'GT_MEC_24459333_Processing_DieselProt_Trip_reset 
            frmMain.DataSet_string.Tables(0).Rows(310).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(300, 0), 55)  'GT_MEC_24459333_Processing_DieselProt_Trip_Debounce 
            frmMain.DataSet_string.Tables(0).Rows(311).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(301, 0) / Parameter_array_SGC110_R3(301, 5))     'GT_MEC_24459333_Processing_DieselProt_Trip_Debounce
            frmMain.DataSet_string.Tables(0).Rows(312).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(302, 0), 157)    'GT_MEC_24459333_Processing_DieselProt_Trip_reset
            frmMain.DataSet_string.Tables(0).Rows(313).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(303, 0), 55)   'GT_MEC_24459333_Processing_DieselProt_Trip_Debounce 
            frmMain.DataSet_string.Tables(0).Rows(314).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(304, 0) / Parameter_array_SGC110_R3(304, 5))    'GT_MEC_24459333_Processing_DieselProt_Trip_Debounce
            frmMain.DataSet_string.Tables(0).Rows(315).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(305, 0), 157)   'GT_MEC_24459333_Processing_DieselProt_Trip_reset
            frmMain.DataSet_string.Tables(0).Rows(316).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(306, 0), 55)  'GT_MEC_24459333_Processing_DieselProt_Trip_Debounce 
            frmMain.DataSet_string.Tables(0).Rows(317).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(307, 0) / Parameter_array_SGC110_R3(307, 5))      'GT_MEC_24459333_Processing_DieselProt_Trip_Debounce
            frmMain.DataSet_string.Tables(0).Rows(318).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(308, 0), 157)   'GT_MEC_24459333_Processing_DieselProt_Trip_reset
            frmMain.DataSet_string.Tables(0).Rows(319).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(309, 0), 55)  'GT_MEC_24459333_Processing_DieselProt_Trip_Debounce 
            frmMain.DataSet_string.Tables(0).Rows(320).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(310, 0) / Parameter_array_SGC110_R3(310, 5))     'GT_MEC_24459333_Processing_DieselProt_Trip_Debounce
            ' Rows 321 to 328 are four pairs of a 151 row and a scaled row, such as row 321 with
            ' index 311 and row 322 with index 312.
            frmMain.DataSet_string.Tables(0).Rows(321).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(311, 0), 151)     'GT_MEC_24459333_Processing_DieselProt_Alrm_Set
            frmMain.DataSet_string.Tables(0).Rows(322).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(312, 0) / Parameter_array_SGC110_R3(312, 5))      'GT_MEC_24459333_Processing_DieselProt_Alrm_Retl_Filt
            frmMain.DataSet_string.Tables(0).Rows(323).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(313, 0), 151)     'GT_MEC_24459333_Processing_DieselProt_Alarm_Set
            ' Row 324 scales index 314. Its decoded partner is row 323 with index 313.
            frmMain.DataSet_string.Tables(0).Rows(324).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(314, 0) / Parameter_array_SGC110_R3(314, 5))     'GT_MEC_24459333_Processing_DieselProt_Alrm_Retl_Filt
            frmMain.DataSet_string.Tables(0).Rows(325).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(315, 0), 151)     'GT_MEC_24459333_Processing_DieselProt_Alrm_Set
            frmMain.DataSet_string.Tables(0).Rows(326).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(316, 0) / Parameter_array_SGC110_R3(316, 5))     'GT_MEC_24459333_Processing_DieselProt_Alrm_Retl_Filt
            frmMain.DataSet_string.Tables(0).Rows(327).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(317, 0), 151)    'GT_MEC_24459333_Processing_DieselProt_Alarm_Set
            frmMain.DataSet_string.Tables(0).Rows(328).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(318, 0) / Parameter_array_SGC110_R3(318, 5))     'GT_MEC_24459333_Processing_DieselProt_Alrm_Retl_Filt
            ' Row 329 is decoded with 165, and rows 330 to 333 after it are scaled values from
            ' indices 320 to 323.
            frmMain.DataSet_string.Tables(0).Rows(329).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(319, 0), 165)     'GT_MEC_24459333_Processing_DieselProt_Src
            frmMain.DataSet_string.Tables(0).Rows(330).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(320, 0) / Parameter_array_SGC110_R3(320, 5))     'GT_MEC_24459333_Processing_DieselProt_Trip_Min
            frmMain.DataSet_string.Tables(0).Rows(331).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(321, 0) / Parameter_array_SGC110_R3(321, 5))     'GT_MEC_24459333_Processing_DieselProt_Trip_Max
            frmMain.DataSet_string.Tables(0).Rows(332).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(322, 0) / Parameter_array_SGC110_R3(322, 5))     'GT_MEC_24459333_Processing_DieselProt_Trip_Retl_Filt
            frmMain.DataSet_string.Tables(0).Rows(333).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(323, 0) / Parameter_array_SGC110_R3(323, 5))     'GT_MEC_24459333_Processing_DieselProt_Trip_Filt
            ' Row 334 is decoded with 201, which appears only here.
            frmMain.DataSet_string.Tables(0).Rows(334).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(324, 0), 201)     'GT_MEC_24459333_Processing_MainFail_F503_Enable
            ' Rows 335 and 337 to 342 show the raw value unscaled. Column 5 is not used for them,
            ' so a raw 120 shows as 120.
            frmMain.DataSet_string.Tables(0).Rows(335).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(325, 0))   'GT_MEC_24459333_Processing_MainFail_F503_Critic_Startups
            ' Row 336 is the only decoded row among rows 335 to 342, and it uses 171, which no
            ' other line passes.
            frmMain.DataSet_string.Tables(0).Rows(336).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(326, 0), 171)    'GT_MEC_24459333_Processing_MainFail_F503_Critic_Stops
            frmMain.DataSet_string.Tables(0).Rows(337).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(327, 0))     'GT_MEC_24459333_Processing_MainFail_F503_Critic_Stops
            frmMain.DataSet_string.Tables(0).Rows(338).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(328, 0))    'GT_MEC_24459333_Processing_MainFail_F503_Filt
            frmMain.DataSet_string.Tables(0).Rows(339).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(329, 0))      'GT_MEC_24459333_Processing_MainFail_F503_HW3_Startup
            ' Row 340 reads index 330 with no scale, so a raw 15 shows as 15 even if column 5 for
            ' index 330 holds 10.
            frmMain.DataSet_string.Tables(0).Rows(340).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(330, 0))    'GT_MEC_24459333_Processing_MainFail_F503_Filt
            frmMain.DataSet_string.Tables(0).Rows(341).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(331, 0))     'GT_MEC_24459333_Processing_MainFail_F503_Critic_Limit
            frmMain.DataSet_string.Tables(0).Rows(342).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(332, 0))     'GT_MEC_24459333_Processing_MainFail_F503_Critic_Filt
            ' Row 343 is decoded with 202, which is also used only here, and sits between the
            ' unscaled rows 342 and 344.
            frmMain.DataSet_string.Tables(0).Rows(343).Item(3) = GetStringFromInteger(Parameter_array_SGC110_R3(333, 0), 202)    'GT_MEC_24459333_Processing_MainFail_ITP_Critic_Startups
            ' Rows 344 and 345 are also raw and unscaled. Rows 346 to 352 divide by column 5
            ' again.
            frmMain.DataSet_string.Tables(0).Rows(344).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(334, 0))   'GT_MEC_24459333_Processing_MainFail_ITP_Critic_Stops
            frmMain.DataSet_string.Tables(0).Rows(345).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(335, 0))  'GT_MEC_24459333_Processing_MainFail_ITP_Filt
            ' Row 346 reads index 336 and brings back the column 5 divisor. A raw 45 with a
            ' divisor of 10 shows as 4.5.
            frmMain.DataSet_string.Tables(0).Rows(346).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(336, 0) / Parameter_array_SGC110_R3(336, 5))    'GT_MEC_24459333_Processing_MainFail_ITP_HW3_Startup
            frmMain.DataSet_string.Tables(0).Rows(347).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(337, 0) / Parameter_array_SGC110_R3(337, 5))    'GT_MEC_24459333_Processing_MainFail_ITP_Filt
            frmMain.DataSet_string.Tables(0).Rows(348).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(338, 0) / Parameter_array_SGC110_R3(338, 5))    'GT_MEC_24459333_Processing_MainFail_ITP_Critic_Filt
            frmMain.DataSet_string.Tables(0).Rows(349).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(339, 0) / Parameter_array_SGC110_R3(339, 5))    'GT_MEC_24459333_Processing_MainFail_ITP_Critic_Limit
            ' Row 350 reads index 340, so a raw 200 with a divisor of 100 shows as 2.
            frmMain.DataSet_string.Tables(0).Rows(350).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(340, 0) / Parameter_array_SGC110_R3(340, 5))   'GT_MEC_24459333_Processing_MainFail_ITP_Critic_Filt
            frmMain.DataSet_string.Tables(0).Rows(351).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(341, 0) / Parameter_array_SGC110_R3(341, 5))   'GT_MEC_24459333_Processing_MainFail_ITP_Critic_Limit
            frmMain.DataSet_string.Tables(0).Rows(352).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(342, 0) / Parameter_array_SGC110_R3(342, 5))   'GT_MEC_24459333_Processing_MainFail_ITP_Critic_Filt
            ' Row 353 shows its raw value unscaled. This is the highest row and array index the
            ' method touches, and it sets the minimum sizes given above.
            frmMain.DataSet_string.Tables(0).Rows(353).Item(3) = Convert.ToDouble(Parameter_array_SGC110_R3(343, 0))  'GT_MEC_24459333_Processing_MainFail_ITP2G_Enable


            ' Rows 25, 31, 37, 43, 49, 56, 84, 120, 148 and 0 are left unwritten above and are
            ' filled only here. Aux_Inputs_Strings32 must therefore hold at least ten entries. The
            ' entry order does not follow row order: entry 5 goes to row 120 and entry 6 to row
            ' 56. These reserved rows are why row numbers and array indices drift further apart
            ' after each aux input block above.
            frmMain.DataSet_string.Tables(0).Rows(25).Item(3) = Aux_Inputs_Strings32(0)
            ' Entries 0 to 4 go to rows 25, 31, 37, 43 and 49, six rows apart. These are the
            ' reserved rows of the first five aux blocks in table order.
            frmMain.DataSet_string.Tables(0).Rows(31).Item(3) = Aux_Inputs_Strings32(1)
            frmMain.DataSet_string.Tables(0).Rows(37).Item(3) = Aux_Inputs_Strings32(2)
            frmMain.DataSet_string.Tables(0).Rows(43).Item(3) = Aux_Inputs_Strings32(3)
            ' Row 49 is the fifth block's reserved row. It comes before the extra setting at row
            ' 54, which no other block has.
            frmMain.DataSet_string.Tables(0).Rows(49).Item(3) = Aux_Inputs_Strings32(4)
            frmMain.DataSet_string.Tables(0).Rows(120).Item(3) = Aux_Inputs_Strings32(5)
            frmMain.DataSet_string.Tables(0).Rows(56).Item(3) = Aux_Inputs_Strings32(6)
            ' Row 84 is the reserved row of the block that starts at row 83.
            frmMain.DataSet_string.Tables(0).Rows(84).Item(3) = Aux_Inputs_Strings32(7)
            ' Row 148 is the reserved row of the block that starts at row 147, and it is the last
            ' aux text row in table order.
            frmMain.DataSet_string.Tables(0).Rows(148).Item(3) = Aux_Inputs_Strings32(8)
            ' Row 0 has no aux block before it. It is the only row below 25 filled from
            ' Aux_Inputs_Strings32, and entry 9 is the highest index this method reads from that
            ' array.
            frmMain.DataSet_string.Tables(0).Rows(0).Item(3) = Aux_Inputs_Strings32(9)


            ' The grid is bound only after every row has been filled. If an earlier line throws,
            ' this assignment never runs and the grid keeps whatever DataSource it had before.
            frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)


        Catch ex As Exception
            ' Any exception raised inside the Try ends here. That covers a row index past the end
            ' of Tables(0), an array index out of range, a missing Aux_Inputs_Strings32 entry and
            ' a failed conversion alike. Rows written before the failing line keep their new
            ' values, so a False result can leave the table partly updated. The exception itself
            ' is not kept, so the caller cannot tell which line failed.
            Return False
        End Try

        ' This is reached only when every line in the Try has completed and the grid has been
        ' bound.
        Return True
    End Function

End Module
