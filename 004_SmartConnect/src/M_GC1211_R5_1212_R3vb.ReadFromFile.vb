' Copies a configuration held as text in the first table of frmMain.DataSet_string into the
' module's parameter array and the ten auxiliary input labels. ReadFromFile_GC1212_GC1211 reads
' column 3 of fixed row positions and writes each value to column 0 of a parameter. Each cell is
' converted either through MyFunctions.GetIntegerFromString or by multiplying it by column 5 of
' the target parameter, and the text fields are stored one character per parameter. Only after
' every parameter is written is column 0 copied into column 1 for indexes 0 to 313, and then the
' labels are rebuilt from further rows. The table has to be loaded, and column 5 of the array
' filled, before the call. Any failure shows one message and returns False, leaving in place
' whatever was written up to that point.
Partial Module M_GC1211_R5_1212_R3vb

#Region "Files"

#Region "Read"

#Region "ReadFromFile_GC1212_GC1211"

    ''' <summary>
    ''' Fills column 0 of the parameter array from column 3 of the first table, copies it into
    ''' column 1, then builds the ten auxiliary input labels. The result is True when the read
    ''' completes and False after the corruption warning.
    ''' </summary>
    Public Function ReadFromFile_GC1212_GC1211() As Boolean
        ' Every read below sits inside this one Try, so a missing row, a cell that cannot be
        ' converted or a value outside the UInt16 range all end in the same message and a False
        ' result. Nothing written before the failure is undone, so the array, the renamed text and
        ' the labels can be left partly updated.
        Try
            ' EngineId receives the engine ID and myString3 is reused for each of the digit
            ' fields and each label, so each use overwrites the one before.
            Dim EngineId As String
            Dim myString3_1212_1211 As String
            ' Left offset of a label inside its 20-character field, recomputed for each of the ten
            ' labels.
            Dim start_index As Integer
            'write to the configuration array the comments
            EngineId = "ABC123DE4567"
            ' Both starting values are overwritten before they are read: the engine ID at the
            ' SENDERID step and this one at the SERIALNUMBER step. Neither ever reaches the array.
            myString3_1212_1211 = "0000000000"

            ' The rename runs over every row and changes the DataSet itself, so it happens before
            ' any read. It stays in the table after this function returns, whether the read
            ' succeeds or fails.
            For Each dataRow As Object In frmMain.DataSet_string.Tables(0).Rows
                ' Equals compares the cell as an object, so only a cell holding exactly this text,
                ' with the same case, matches; a DBNull cell is left alone.
                If dataRow(3).Equals("Energise to stop") Then dataRow(3) = ("Stop solenoid")
            Next
            ' MAIN CONF
            ParameterArray_GC1211_R5_GC1212_R3(0 + 0, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(0)(3), 0 + 3 * 7)
            ParameterArray_GC1211_R5_GC1212_R3(1 + 0, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(1)(3), 5 + 4 * 7)
            ParameterArray_GC1211_R5_GC1212_R3(2 + 0, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(2)(3), 1 + 3 * 7)
            ParameterArray_GC1211_R5_GC1212_R3(3 + 0, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(3)(3), 1 + 3 * 7)
            ParameterArray_GC1211_R5_GC1212_R3(4 + 0, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(4)(3), 1 + 3 * 7)
            ' Numeric cells not passed to GetIntegerFromString are multiplied by column 5 of the
            ' same parameter. Here the text is parsed to Double first, and Convert.ToUInt16 rounds
            ' the product with halves going to even, so 12.5 gives 12 and 13.5 gives 14. It throws
            ' for a negative product or one above 65535.
            ParameterArray_GC1211_R5_GC1212_R3(5 + 0, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(5)(3)) * ParameterArray_GC1211_R5_GC1212_R3(5, 5))
            ParameterArray_GC1211_R5_GC1212_R3(6 + 0, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(6)(3), 1 + 3 * 7)
            ' From here the row index runs five ahead of the parameter index, with rows 12 to 28
            ' filling parameters 7 to 23.
            ParameterArray_GC1211_R5_GC1212_R3(7 + 0, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(12)(3), 4 + 5 * 7)
            ParameterArray_GC1211_R5_GC1212_R3(8 + 0, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(13)(3)) * ParameterArray_GC1211_R5_GC1212_R3(8, 5))
            ParameterArray_GC1211_R5_GC1212_R3(9 + 0, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(14)(3), 5 + 5 * 7)
            ParameterArray_GC1211_R5_GC1212_R3(10 + 0, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(15)(3), 2 + 3 * 7)
            ' Unlike the UInt16 reads, the cell is multiplied by the column 5 value through late
            ' binding and the product is converted to Double without rounding. A cell of 1.5 with
            ' a factor of 10 gives 15, and a cell of 0.25 gives 2.5.
            ParameterArray_GC1211_R5_GC1212_R3(11 + 0, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(16)(3) * ParameterArray_GC1211_R5_GC1212_R3(11, 5))
            ParameterArray_GC1211_R5_GC1212_R3(12 + 0, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(17)(3), 1 + 3 * 7)
            ParameterArray_GC1211_R5_GC1212_R3(13 + 0, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(18)(3), 2 + 3 * 7)
            ParameterArray_GC1211_R5_GC1212_R3(14 + 0, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(19)(3) * ParameterArray_GC1211_R5_GC1212_R3(14, 5))
            ParameterArray_GC1211_R5_GC1212_R3(15 + 0, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(20)(3), 1 + 3 * 7)
            ParameterArray_GC1211_R5_GC1212_R3(16 + 0, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(21)(3), 1 + 3 * 7)
            ParameterArray_GC1211_R5_GC1212_R3(17 + 0, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(22)(3) * ParameterArray_GC1211_R5_GC1212_R3(17, 5))
            ParameterArray_GC1211_R5_GC1212_R3(18 + 0, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(23)(3), 1 + 3 * 7)
            ParameterArray_GC1211_R5_GC1212_R3(19 + 0, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(24)(3) * ParameterArray_GC1211_R5_GC1212_R3(19, 5))
            ParameterArray_GC1211_R5_GC1212_R3(20 + 0, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(25)(3) * ParameterArray_GC1211_R5_GC1212_R3(20, 5))
            ParameterArray_GC1211_R5_GC1212_R3(21 + 0, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(26)(3), 1 + 3 * 7)
            ParameterArray_GC1211_R5_GC1212_R3(22 + 0, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(27)(3) * ParameterArray_GC1211_R5_GC1212_R3(22, 5))
            ParameterArray_GC1211_R5_GC1212_R3(23 + 0, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(28)(3), 2 + 3 * 7)
            ' Five blocks each take six rows and write five parameters: block i reads rows 29+6i
            ' and 31+6i to 34+6i into parameters 24+5i to 28+5i. The row 30+6i left out of each
            ' block is the text of aux labels 0 to 4. For i = 4 the block reads rows 53 and 55 to
            ' 58 into parameters 44 to 48, so the loop ends just before parameter 49.
            For Fileindex_1212_1211 = 0 To 4 Step 1 'PHASES

                ParameterArray_GC1211_R5_GC1212_R3(24 + 5 * Fileindex_1212_1211, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(29 + 6 * Fileindex_1212_1211)(3), 2)
                ParameterArray_GC1211_R5_GC1212_R3(25 + 5 * Fileindex_1212_1211, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(31 + 6 * Fileindex_1212_1211)(3), 1 + 4 * 7)
                ParameterArray_GC1211_R5_GC1212_R3(26 + 5 * Fileindex_1212_1211, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(32 + 6 * Fileindex_1212_1211)(3), 3 + 3 * 7)
                ParameterArray_GC1211_R5_GC1212_R3(27 + 5 * Fileindex_1212_1211, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(33 + 6 * Fileindex_1212_1211)(3), 6)
                ' The factor is taken from column 5 of the parameter being written, so each block
                ' uses its own factor.
                ParameterArray_GC1211_R5_GC1212_R3(28 + 5 * Fileindex_1212_1211, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(34 + 6 * Fileindex_1212_1211)(3) * ParameterArray_GC1211_R5_GC1212_R3(28 + 5 * Fileindex_1212_1211, 5))
            Next
            'FAULT
            ParameterArray_GC1211_R5_GC1212_R3(49, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(59)(3), 0 + 1 * 7)
            ParameterArray_GC1211_R5_GC1212_R3(50, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(60)(3), 2)
            ParameterArray_GC1211_R5_GC1212_R3(51, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(62)(3), 1 + 4 * 7)
            ParameterArray_GC1211_R5_GC1212_R3(52, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(63)(3), 3 + 3 * 7)
            ParameterArray_GC1211_R5_GC1212_R3(53, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(64)(3), 6)
            ParameterArray_GC1211_R5_GC1212_R3(54, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(65)(3) * ParameterArray_GC1211_R5_GC1212_R3(54, 5))
            ParameterArray_GC1211_R5_GC1212_R3(55, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(66)(3), 1 + 1 * 7)
            ParameterArray_GC1211_R5_GC1212_R3(56, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(67)(3), 2)
            ParameterArray_GC1211_R5_GC1212_R3(57, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(69)(3), 1 + 4 * 7)
            ParameterArray_GC1211_R5_GC1212_R3(58, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(70)(3), 3 + 3 * 7)
            ParameterArray_GC1211_R5_GC1212_R3(59, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(71)(3), 6)
            ParameterArray_GC1211_R5_GC1212_R3(60, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(72)(3) * ParameterArray_GC1211_R5_GC1212_R3(60, 5))
            ' Third block; row 75, skipped between its second and third reads, becomes aux label
            ' 7.
            ParameterArray_GC1211_R5_GC1212_R3(61, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(73)(3), 2 + 1 * 7)
            ParameterArray_GC1211_R5_GC1212_R3(62, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(74)(3), 2)
            ParameterArray_GC1211_R5_GC1212_R3(63, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(76)(3), 1 + 4 * 7)
            ParameterArray_GC1211_R5_GC1212_R3(64, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(77)(3), 3 + 3 * 7)
            ParameterArray_GC1211_R5_GC1212_R3(65, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(78)(3), 6)
            ParameterArray_GC1211_R5_GC1212_R3(66, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(79)(3) * ParameterArray_GC1211_R5_GC1212_R3(66, 5))
            ' Ten passes write three runs of twenty parameters, each pass filling two neighbours
            ' in every run. Parameters 67 to 86 come from rows 80 to 99, 87 to 106 from rows 100
            ' to 119, and 107 to 126 from rows 120 to 139. For i = 3 the pass writes parameters
            ' 73, 74, 93, 94, 113 and 114 from rows 86, 87, 106, 107, 126 and 127. This function
            ' never touches parameters 127 to 131 or rows 140 to 144.
            For Fileindex_1212_1211 = 0 To 9 Step 1 'FAULT POLICY
                ' All sixty values are parsed, scaled and rounded to UInt16, so any one negative
                ' or oversized product aborts the whole read.
                ParameterArray_GC1211_R5_GC1212_R3(67 + 2 * Fileindex_1212_1211, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(80 + 2 * Fileindex_1212_1211)(3)) * ParameterArray_GC1211_R5_GC1212_R3(67 + 2 * Fileindex_1212_1211, 5))
                ParameterArray_GC1211_R5_GC1212_R3(68 + 2 * Fileindex_1212_1211, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(81 + 2 * Fileindex_1212_1211)(3)) * ParameterArray_GC1211_R5_GC1212_R3(68 + 2 * Fileindex_1212_1211, 5))
                ParameterArray_GC1211_R5_GC1212_R3(87 + 2 * Fileindex_1212_1211, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(100 + 2 * Fileindex_1212_1211)(3)) * ParameterArray_GC1211_R5_GC1212_R3(87 + 2 * Fileindex_1212_1211, 5))
                ParameterArray_GC1211_R5_GC1212_R3(88 + 2 * Fileindex_1212_1211, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(101 + 2 * Fileindex_1212_1211)(3)) * ParameterArray_GC1211_R5_GC1212_R3(88 + 2 * Fileindex_1212_1211, 5))
                ParameterArray_GC1211_R5_GC1212_R3(107 + 2 * Fileindex_1212_1211, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(120 + 2 * Fileindex_1212_1211)(3)) * ParameterArray_GC1211_R5_GC1212_R3(107 + 2 * Fileindex_1212_1211, 5))
                ParameterArray_GC1211_R5_GC1212_R3(108 + 2 * Fileindex_1212_1211, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(121 + 2 * Fileindex_1212_1211)(3)) * ParameterArray_GC1211_R5_GC1212_R3(108 + 2 * Fileindex_1212_1211, 5))
            Next
            ' Six passes fill parameters 132 to 143 from rows 146 to 157, with the row index
            ' fourteen ahead. Row 145, just before this range, is read only as aux label 9.
            For Fileindex_1212_1211 = 0 To 5 Step 1 'units
                ParameterArray_GC1211_R5_GC1212_R3(132 + 2 * Fileindex_1212_1211, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(146 + 2 * Fileindex_1212_1211)(3), 1 + 2 * 7)
                ParameterArray_GC1211_R5_GC1212_R3(133 + 2 * Fileindex_1212_1211, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(147 + 2 * Fileindex_1212_1211)(3), 2 + 4 * 7)
            Next
            ' Rows 158 to 195 map to parameters 144 to 181, keeping the offset of fourteen.
            ParameterArray_GC1211_R5_GC1212_R3(144, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(158)(3) * ParameterArray_GC1211_R5_GC1212_R3(144, 5))
            ParameterArray_GC1211_R5_GC1212_R3(145, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(159)(3) * ParameterArray_GC1211_R5_GC1212_R3(145, 5))
            ParameterArray_GC1211_R5_GC1212_R3(146, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(160)(3) * ParameterArray_GC1211_R5_GC1212_R3(146, 5))
            ParameterArray_GC1211_R5_GC1212_R3(147, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(161)(3) * ParameterArray_GC1211_R5_GC1212_R3(147, 5))
            ParameterArray_GC1211_R5_GC1212_R3(148, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(162)(3) * ParameterArray_GC1211_R5_GC1212_R3(148, 5))
            ParameterArray_GC1211_R5_GC1212_R3(149, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(163)(3) * ParameterArray_GC1211_R5_GC1212_R3(149, 5))
            ParameterArray_GC1211_R5_GC1212_R3(150, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(164)(3) * ParameterArray_GC1211_R5_GC1212_R3(150, 5))
            ParameterArray_GC1211_R5_GC1212_R3(151, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(165)(3) * ParameterArray_GC1211_R5_GC1212_R3(151, 5))
            ParameterArray_GC1211_R5_GC1212_R3(152, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(166)(3) * ParameterArray_GC1211_R5_GC1212_R3(152, 5))
            ParameterArray_GC1211_R5_GC1212_R3(153, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(167)(3) * ParameterArray_GC1211_R5_GC1212_R3(153, 5))
            ParameterArray_GC1211_R5_GC1212_R3(154, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(168)(3) * ParameterArray_GC1211_R5_GC1212_R3(154, 5))
            ParameterArray_GC1211_R5_GC1212_R3(155, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(169)(3) * ParameterArray_GC1211_R5_GC1212_R3(155, 5))
            ParameterArray_GC1211_R5_GC1212_R3(156, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(170)(3) * ParameterArray_GC1211_R5_GC1212_R3(156, 5))
            ParameterArray_GC1211_R5_GC1212_R3(157, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(171)(3) * ParameterArray_GC1211_R5_GC1212_R3(157, 5))
            ParameterArray_GC1211_R5_GC1212_R3(158, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(172)(3) * ParameterArray_GC1211_R5_GC1212_R3(158, 5))
            ParameterArray_GC1211_R5_GC1212_R3(159, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(173)(3), 3 + 4 * 7)
            ' Parameter 160 gets no column 5 factor: the cell is halved and then one is
            ' subtracted, so a cell of 10 stores 4 and a cell of 3 stores 0.5.
            ParameterArray_GC1211_R5_GC1212_R3(160, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(174)(3) / 2 - 1)
            ParameterArray_GC1211_R5_GC1212_R3(161, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(175)(3), 5 + 2 * 7)
            ParameterArray_GC1211_R5_GC1212_R3(162, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(176)(3) * ParameterArray_GC1211_R5_GC1212_R3(162, 5))
            ParameterArray_GC1211_R5_GC1212_R3(163, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(177)(3) * ParameterArray_GC1211_R5_GC1212_R3(163, 5))
            ParameterArray_GC1211_R5_GC1212_R3(164, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(178)(3), 6 + 4 * 7)
            ParameterArray_GC1211_R5_GC1212_R3(165, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(179)(3), 2 + 3 * 7)
            ' Parameters 166 to 181 alternate: each even index comes from GetIntegerFromString,
            ' and the following odd index is a scaled number from the next row.
            ParameterArray_GC1211_R5_GC1212_R3(166, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(180)(3), 3 + 4 * 7)
            ParameterArray_GC1211_R5_GC1212_R3(167, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(181)(3) * ParameterArray_GC1211_R5_GC1212_R3(167, 5))
            ParameterArray_GC1211_R5_GC1212_R3(168, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(182)(3), 3 + 4 * 7)
            ParameterArray_GC1211_R5_GC1212_R3(169, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(183)(3) * ParameterArray_GC1211_R5_GC1212_R3(169, 5))
            ParameterArray_GC1211_R5_GC1212_R3(170, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(184)(3), 3 + 4 * 7)
            ParameterArray_GC1211_R5_GC1212_R3(171, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(185)(3) * ParameterArray_GC1211_R5_GC1212_R3(171, 5))
            ParameterArray_GC1211_R5_GC1212_R3(172, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(186)(3), 3 + 4 * 7)
            ParameterArray_GC1211_R5_GC1212_R3(173, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(187)(3) * ParameterArray_GC1211_R5_GC1212_R3(173, 5))
            ParameterArray_GC1211_R5_GC1212_R3(174, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(188)(3), 3 + 4 * 7)
            ParameterArray_GC1211_R5_GC1212_R3(175, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(189)(3) * ParameterArray_GC1211_R5_GC1212_R3(175, 5))
            ParameterArray_GC1211_R5_GC1212_R3(176, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(190)(3), 3 + 4 * 7)
            ParameterArray_GC1211_R5_GC1212_R3(177, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(191)(3) * ParameterArray_GC1211_R5_GC1212_R3(177, 5))
            ParameterArray_GC1211_R5_GC1212_R3(178, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(192)(3), 3 + 4 * 7)
            ParameterArray_GC1211_R5_GC1212_R3(179, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(193)(3) * ParameterArray_GC1211_R5_GC1212_R3(179, 5))
            ParameterArray_GC1211_R5_GC1212_R3(180, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(194)(3), 3 + 4 * 7)
            ParameterArray_GC1211_R5_GC1212_R3(181, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(195)(3) * ParameterArray_GC1211_R5_GC1212_R3(181, 5))

            ' Row 196 goes to parameter 313, outside the running sequence, and the rows after it
            ' resume at parameter 182. From row 197 the row index is therefore fifteen ahead, with
            ' rows 197 to 285 filling parameters 182 to 270. Parameter 313 is also the last index
            ' copied into column 1 below.
            ParameterArray_GC1211_R5_GC1212_R3(313, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(196)(3) * ParameterArray_GC1211_R5_GC1212_R3(313, 5))
            ParameterArray_GC1211_R5_GC1212_R3(182, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(197)(3) * ParameterArray_GC1211_R5_GC1212_R3(182, 5))
            ParameterArray_GC1211_R5_GC1212_R3(183, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(198)(3) * ParameterArray_GC1211_R5_GC1212_R3(183, 5))
            ParameterArray_GC1211_R5_GC1212_R3(184, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(199)(3) * ParameterArray_GC1211_R5_GC1212_R3(184, 5))
            ParameterArray_GC1211_R5_GC1212_R3(185, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(200)(3), 3 + 3 * 7)
            ParameterArray_GC1211_R5_GC1212_R3(186, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(201)(3), 3 + 3 * 7)
            ParameterArray_GC1211_R5_GC1212_R3(187, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(202)(3) * ParameterArray_GC1211_R5_GC1212_R3(187, 5))
            ParameterArray_GC1211_R5_GC1212_R3(188, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(203)(3) * ParameterArray_GC1211_R5_GC1212_R3(188, 5))
            ParameterArray_GC1211_R5_GC1212_R3(189, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(204)(3) * ParameterArray_GC1211_R5_GC1212_R3(189, 5))
            ParameterArray_GC1211_R5_GC1212_R3(190, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(205)(3) * ParameterArray_GC1211_R5_GC1212_R3(190, 5))
            ParameterArray_GC1211_R5_GC1212_R3(191, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(206)(3) * ParameterArray_GC1211_R5_GC1212_R3(191, 5))
            ' Parameters 192 to 196 are five consecutive GetIntegerFromString reads from rows 207
            ' to 211, each with its own second argument.
            ParameterArray_GC1211_R5_GC1212_R3(192, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(207)(3), 2 + 3 * 7)
            ParameterArray_GC1211_R5_GC1212_R3(193, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(208)(3), 5 + 2 * 7)
            ParameterArray_GC1211_R5_GC1212_R3(194, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(209)(3), 1 + 3 * 7)
            ParameterArray_GC1211_R5_GC1212_R3(195, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(210)(3), 5 + 3 * 7)
            ParameterArray_GC1211_R5_GC1212_R3(196, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(211)(3), 1 + 3 * 7)
            ParameterArray_GC1211_R5_GC1212_R3(197, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(212)(3) * ParameterArray_GC1211_R5_GC1212_R3(197, 5))
            ParameterArray_GC1211_R5_GC1212_R3(198, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(213)(3) * ParameterArray_GC1211_R5_GC1212_R3(198, 5))
            ParameterArray_GC1211_R5_GC1212_R3(199, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(214)(3), 1 + 3 * 7)
            ParameterArray_GC1211_R5_GC1212_R3(200, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(215)(3) * ParameterArray_GC1211_R5_GC1212_R3(200, 5))
            ParameterArray_GC1211_R5_GC1212_R3(201, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(216)(3) * ParameterArray_GC1211_R5_GC1212_R3(201, 5))
            ParameterArray_GC1211_R5_GC1212_R3(202, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(217)(3), 1 + 3 * 7)
            ParameterArray_GC1211_R5_GC1212_R3(203, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(218)(3) * ParameterArray_GC1211_R5_GC1212_R3(203, 5))
            ParameterArray_GC1211_R5_GC1212_R3(204, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(219)(3) * ParameterArray_GC1211_R5_GC1212_R3(204, 5))
            ParameterArray_GC1211_R5_GC1212_R3(205, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(220)(3), 1 + 3 * 7)
            ParameterArray_GC1211_R5_GC1212_R3(206, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(221)(3) * ParameterArray_GC1211_R5_GC1212_R3(206, 5))
            ParameterArray_GC1211_R5_GC1212_R3(207, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(222)(3) * ParameterArray_GC1211_R5_GC1212_R3(207, 5))
            ' This read and the others without a column 5 factor (parameters 242, 245 to 249 and
            ' 257) store the cell's own value converted to Double.
            ParameterArray_GC1211_R5_GC1212_R3(208, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(223)(3))
            ParameterArray_GC1211_R5_GC1212_R3(209, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(224)(3), 1 + 3 * 7)
            ParameterArray_GC1211_R5_GC1212_R3(210, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(225)(3) * ParameterArray_GC1211_R5_GC1212_R3(210, 5))
            ParameterArray_GC1211_R5_GC1212_R3(211, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(226)(3), 1 + 3 * 7)
            ParameterArray_GC1211_R5_GC1212_R3(212, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(227)(3), 1 + 3 * 7)
            ParameterArray_GC1211_R5_GC1212_R3(213, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(228)(3) * ParameterArray_GC1211_R5_GC1212_R3(213, 5))
            ParameterArray_GC1211_R5_GC1212_R3(214, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(229)(3) * ParameterArray_GC1211_R5_GC1212_R3(214, 5))
            ParameterArray_GC1211_R5_GC1212_R3(215, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(230)(3) * ParameterArray_GC1211_R5_GC1212_R3(215, 5))
            ParameterArray_GC1211_R5_GC1212_R3(216, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(231)(3), 2 + 5 * 7)
            ParameterArray_GC1211_R5_GC1212_R3(217, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(232)(3) * ParameterArray_GC1211_R5_GC1212_R3(217, 5))
            ParameterArray_GC1211_R5_GC1212_R3(218, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(233)(3) * ParameterArray_GC1211_R5_GC1212_R3(218, 5))
            ParameterArray_GC1211_R5_GC1212_R3(219, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(234)(3), 1 + 3 * 7)
            ParameterArray_GC1211_R5_GC1212_R3(220, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(235)(3) * ParameterArray_GC1211_R5_GC1212_R3(220, 5))
            ParameterArray_GC1211_R5_GC1212_R3(221, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(236)(3) * ParameterArray_GC1211_R5_GC1212_R3(221, 5))
            ParameterArray_GC1211_R5_GC1212_R3(222, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(237)(3) * ParameterArray_GC1211_R5_GC1212_R3(222, 5))
            ParameterArray_GC1211_R5_GC1212_R3(223, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(238)(3) * ParameterArray_GC1211_R5_GC1212_R3(223, 5))
            ParameterArray_GC1211_R5_GC1212_R3(224, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(239)(3), 2 + 3 * 7)
            ParameterArray_GC1211_R5_GC1212_R3(225, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(240)(3) * ParameterArray_GC1211_R5_GC1212_R3(225, 5))
            ParameterArray_GC1211_R5_GC1212_R3(226, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(241)(3) * ParameterArray_GC1211_R5_GC1212_R3(226, 5))
            ParameterArray_GC1211_R5_GC1212_R3(227, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(242)(3), 2 + 3 * 7)
            ParameterArray_GC1211_R5_GC1212_R3(228, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(243)(3) * ParameterArray_GC1211_R5_GC1212_R3(228, 5))
            ParameterArray_GC1211_R5_GC1212_R3(229, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(244)(3) * ParameterArray_GC1211_R5_GC1212_R3(229, 5))
            ParameterArray_GC1211_R5_GC1212_R3(230, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(245)(3), 2 + 3 * 7)
            ParameterArray_GC1211_R5_GC1212_R3(231, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(246)(3) * ParameterArray_GC1211_R5_GC1212_R3(231, 5))
            ParameterArray_GC1211_R5_GC1212_R3(232, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(247)(3) * ParameterArray_GC1211_R5_GC1212_R3(232, 5))
            ParameterArray_GC1211_R5_GC1212_R3(233, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(248)(3) * ParameterArray_GC1211_R5_GC1212_R3(233, 5))
            ParameterArray_GC1211_R5_GC1212_R3(234, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(249)(3), 1 + 3 * 7)
            ParameterArray_GC1211_R5_GC1212_R3(235, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(250)(3) * ParameterArray_GC1211_R5_GC1212_R3(235, 5))
            ParameterArray_GC1211_R5_GC1212_R3(236, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(251)(3), 4 + 3 * 7)
            ParameterArray_GC1211_R5_GC1212_R3(237, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(252)(3) * ParameterArray_GC1211_R5_GC1212_R3(237, 5))
            ParameterArray_GC1211_R5_GC1212_R3(238, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(253)(3), 4 + 3 * 7)
            ParameterArray_GC1211_R5_GC1212_R3(239, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(254)(3) * ParameterArray_GC1211_R5_GC1212_R3(239, 5))
            ParameterArray_GC1211_R5_GC1212_R3(240, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(255)(3), 4 + 3 * 7)
            ParameterArray_GC1211_R5_GC1212_R3(241, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(256)(3) * ParameterArray_GC1211_R5_GC1212_R3(241, 5))
            ParameterArray_GC1211_R5_GC1212_R3(242, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(257)(3))
            ParameterArray_GC1211_R5_GC1212_R3(243, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(258)(3), 6 + 4 * 7)
            ParameterArray_GC1211_R5_GC1212_R3(244, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(259)(3), 6 + 5 * 7)
            ParameterArray_GC1211_R5_GC1212_R3(245, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(260)(3))
            ParameterArray_GC1211_R5_GC1212_R3(246, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(261)(3))
            ParameterArray_GC1211_R5_GC1212_R3(247, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(262)(3))
            ParameterArray_GC1211_R5_GC1212_R3(248, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(263)(3))
            ParameterArray_GC1211_R5_GC1212_R3(249, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(264)(3))
            ParameterArray_GC1211_R5_GC1212_R3(250, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(265)(3) * ParameterArray_GC1211_R5_GC1212_R3(250, 5))
            ParameterArray_GC1211_R5_GC1212_R3(251, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(266)(3) * ParameterArray_GC1211_R5_GC1212_R3(251, 5))
            ParameterArray_GC1211_R5_GC1212_R3(252, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(267)(3) * ParameterArray_GC1211_R5_GC1212_R3(252, 5))
            ParameterArray_GC1211_R5_GC1212_R3(253, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(268)(3) * ParameterArray_GC1211_R5_GC1212_R3(253, 5))
            ParameterArray_GC1211_R5_GC1212_R3(254, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(269)(3) * ParameterArray_GC1211_R5_GC1212_R3(254, 5))
            ParameterArray_GC1211_R5_GC1212_R3(255, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(270)(3) * ParameterArray_GC1211_R5_GC1212_R3(255, 5))
            ParameterArray_GC1211_R5_GC1212_R3(256, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(271)(3) * ParameterArray_GC1211_R5_GC1212_R3(256, 5))
            ParameterArray_GC1211_R5_GC1212_R3(257, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(272)(3))
            ParameterArray_GC1211_R5_GC1212_R3(258, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(273)(3) * ParameterArray_GC1211_R5_GC1212_R3(258, 5))
            ParameterArray_GC1211_R5_GC1212_R3(259, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(274)(3) * ParameterArray_GC1211_R5_GC1212_R3(259, 5))
            ParameterArray_GC1211_R5_GC1212_R3(260, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(275)(3) * ParameterArray_GC1211_R5_GC1212_R3(260, 5))
            ParameterArray_GC1211_R5_GC1212_R3(261, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(276)(3) * ParameterArray_GC1211_R5_GC1212_R3(261, 5))
            ParameterArray_GC1211_R5_GC1212_R3(262, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(277)(3) * ParameterArray_GC1211_R5_GC1212_R3(262, 5))
            ParameterArray_GC1211_R5_GC1212_R3(263, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(278)(3) * ParameterArray_GC1211_R5_GC1212_R3(263, 5))
            ParameterArray_GC1211_R5_GC1212_R3(264, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(279)(3) * ParameterArray_GC1211_R5_GC1212_R3(264, 5))
            ' Parameters 265 to 270 round the late-bound product straight to UInt16. They use the
            ' same halves-to-even rounding and fail the same way for a result outside 0 to 65535.
            ParameterArray_GC1211_R5_GC1212_R3(265, 0) = Convert.ToUInt16(frmMain.DataSet_string.Tables(0).Rows(280)(3) * ParameterArray_GC1211_R5_GC1212_R3(265, 5))
            ParameterArray_GC1211_R5_GC1212_R3(266, 0) = Convert.ToUInt16(frmMain.DataSet_string.Tables(0).Rows(281)(3) * ParameterArray_GC1211_R5_GC1212_R3(266, 5))
            ParameterArray_GC1211_R5_GC1212_R3(267, 0) = Convert.ToUInt16(frmMain.DataSet_string.Tables(0).Rows(282)(3) * ParameterArray_GC1211_R5_GC1212_R3(267, 5))
            ParameterArray_GC1211_R5_GC1212_R3(268, 0) = Convert.ToUInt16(frmMain.DataSet_string.Tables(0).Rows(283)(3) * ParameterArray_GC1211_R5_GC1212_R3(268, 5))
            ParameterArray_GC1211_R5_GC1212_R3(269, 0) = Convert.ToUInt16(frmMain.DataSet_string.Tables(0).Rows(284)(3) * ParameterArray_GC1211_R5_GC1212_R3(269, 5)) 'CONVERT
            ParameterArray_GC1211_R5_GC1212_R3(270, 0) = Convert.ToUInt16(frmMain.DataSet_string.Tables(0).Rows(285)(3) * ParameterArray_GC1211_R5_GC1212_R3(270, 5))
            'SENDERID
            EngineId = frmMain.DataSet_string.Tables(0).Rows(8)(3).ToString
            ' The first 12 characters of the engine ID are stored as their UTF-16 codes in
            ' parameters 271 to 282. A shorter text makes ElementAt throw, and characters past the
            ' twelfth are ignored.
            For Fileindex_1212_1211 = 0 To 11 Step 1
                ' Character i of the ID lands in parameter 271 + i, so the twelfth character, i =
                ' 11, is stored in parameter 282.
                ParameterArray_GC1211_R5_GC1212_R3(271 + Fileindex_1212_1211, 0) = AscW(EngineId.ElementAt(Fileindex_1212_1211))

            Next

            'SERIALNUMBER
            myString3_1212_1211 = frmMain.DataSet_string.Tables(0).Rows(9)(3).ToString
            ' The serial number fills parameters 283 to 292 (275 + 8 is 283, directly after the
            ' engine ID in 271 to 282). Fewer than ten characters make ElementAt throw and end the
            ' read as corrupted, and extra characters are ignored.
            For Fileindex_1212_1211 = 0 To 9 Step 1
                ' Subtracting &H30, the code of the character 0, turns a digit character into its
                ' value: the character 7 has code 55 and stores 7. Other characters are not
                ' rejected, so A (code 65) stores 17 and a space stores -16.
                ParameterArray_GC1211_R5_GC1212_R3(275 + 8 + Fileindex_1212_1211, 0) = AscW(myString3_1212_1211.ElementAt(Fileindex_1212_1211)) - &H30
            Next

            'PRODUCTIONDATE
            myString3_1212_1211 = frmMain.DataSet_string.Tables(0).Rows(10)(3).ToString
            For Fileindex_1212_1211 = 0 To 9 Step 1
                ' The production date fills parameters 293 to 302, ten after the serial number,
                ' with the same ten-character requirement and digit conversion. A separator is
                ' stored rather than rejected; a dash, code 45, stores -3.
                ParameterArray_GC1211_R5_GC1212_R3(275 + 8 + 10 + Fileindex_1212_1211, 0) = AscW(myString3_1212_1211.ElementAt(Fileindex_1212_1211)) - &H30
            Next

            'MODELNUMBER
            myString3_1212_1211 = frmMain.DataSet_string.Tables(0).Rows(11)(3).ToString
            For Fileindex_1212_1211 = 0 To 9 Step 1
                ' The model number fills parameters 303 to 312, ending just before parameter 313,
                ' which is written from row 196.
                ParameterArray_GC1211_R5_GC1212_R3(275 + 8 + 20 + Fileindex_1212_1211, 0) = AscW(myString3_1212_1211.ElementAt(Fileindex_1212_1211)) - &H30
            Next

            'assignment to check the sum 

            For Fileindex_1212_1211 = 0 To 313
                ' Column 1 receives a copy of column 0 for every index 0 to 313, taken only after
                ' all the writes above, so after a successful read the two columns match
                ' everywhere. An entry this function never writes, such as 127 to 131, is copied
                ' with whatever it held before. If any read above fails, control jumps to the
                ' Catch and column 1 keeps its old contents.
                ParameterArray_GC1211_R5_GC1212_R3(Fileindex_1212_1211, 1) = ParameterArray_GC1211_R5_GC1212_R3(Fileindex_1212_1211, 0)
            Next

            'AUX INPUT
            For Fileindex_1212_1211 = 0 To 9 Step 1
                ' Each label is reset to twenty spaces first, so no text from an earlier read
                ' survives and the centring below always works on a 20-character string.
                Aux_Inputs_Strings(Fileindex_1212_1211) = "                    "
            Next
            myString3_1212_1211 = frmMain.DataSet_string.Tables(0).Rows(30)(3).ToString
            ' The centring offset is ten minus half the text length, with CInt rounding halves to
            ' even. A 6-character text gives 10 - 3 = 7, so Remove(7, 6) leaves 14 spaces and
            ' Insert puts the text between seven spaces on each side. A 5-character text gives
            ' CInt(2.5) = 2 and a start of 8, leaving eight spaces before the text and seven
            ' after. Either way the field stays 20 characters long.
            start_index = CInt(myString3_1212_1211.Length / 2)
            start_index = 20 \ 2 - start_index
            ' Text of up to 20 characters fits. At 21 characters CInt(10.5) is 10, the start is 0,
            ' and Remove asks for 21 characters of a 20-character string, which throws and reports
            ' the file as corrupted; longer text fails the same way. An empty text removes and
            ' inserts nothing, so the label stays all spaces.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(start_index, myString3_1212_1211.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(start_index, myString3_1212_1211)

            ' Aux label 1 comes from row 36, the row skipped in the second phase block; labels 2
            ' to 4 use rows 42, 48 and 54 the same way.
            myString3_1212_1211 = frmMain.DataSet_string.Tables(0).Rows(36)(3).ToString
            start_index = CInt(myString3_1212_1211.Length / 2)
            start_index = 20 \ 2 - start_index
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(start_index, myString3_1212_1211.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(start_index, myString3_1212_1211)

            myString3_1212_1211 = frmMain.DataSet_string.Tables(0).Rows(42)(3).ToString
            start_index = CInt(myString3_1212_1211.Length / 2)
            start_index = 20 \ 2 - start_index
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(start_index, myString3_1212_1211.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(start_index, myString3_1212_1211)

            myString3_1212_1211 = frmMain.DataSet_string.Tables(0).Rows(48)(3).ToString
            start_index = CInt(myString3_1212_1211.Length / 2)
            start_index = 20 \ 2 - start_index
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(start_index, myString3_1212_1211.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(start_index, myString3_1212_1211)

            myString3_1212_1211 = frmMain.DataSet_string.Tables(0).Rows(54)(3).ToString
            start_index = CInt(myString3_1212_1211.Length / 2)
            start_index = 20 \ 2 - start_index
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(start_index, myString3_1212_1211.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(start_index, myString3_1212_1211)

            ' Labels 5 to 7 come from rows 61, 68 and 75, the rows skipped inside the three fault
            ' blocks.
            myString3_1212_1211 = frmMain.DataSet_string.Tables(0).Rows(61)(3).ToString
            start_index = CInt(myString3_1212_1211.Length / 2)
            start_index = 20 \ 2 - start_index
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(start_index, myString3_1212_1211.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(start_index, myString3_1212_1211)

            myString3_1212_1211 = frmMain.DataSet_string.Tables(0).Rows(68)(3).ToString
            start_index = CInt(myString3_1212_1211.Length / 2)
            start_index = 20 \ 2 - start_index
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(start_index, myString3_1212_1211.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(start_index, myString3_1212_1211)

            myString3_1212_1211 = frmMain.DataSet_string.Tables(0).Rows(75)(3).ToString
            start_index = CInt(myString3_1212_1211.Length / 2)
            start_index = 20 \ 2 - start_index
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(start_index, myString3_1212_1211.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(start_index, myString3_1212_1211)

            ' Label 8 is read from row 7, one of the rows left out of the main configuration reads
            ' at the top.
            myString3_1212_1211 = frmMain.DataSet_string.Tables(0).Rows(7)(3).ToString
            start_index = CInt(myString3_1212_1211.Length / 2)
            start_index = 20 \ 2 - start_index
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(start_index, myString3_1212_1211.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(start_index, myString3_1212_1211)

            ' Label 9 is read from row 145, the row just before the units block.
            myString3_1212_1211 = frmMain.DataSet_string.Tables(0).Rows(145)(3).ToString
            start_index = CInt(myString3_1212_1211.Length / 2)
            start_index = 20 \ 2 - start_index
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(start_index, myString3_1212_1211.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(start_index, myString3_1212_1211)

        Catch ex As Exception
            ' The same message covers every failure in the Try, so it does not say which row or
            ' conversion went wrong, and the exception itself is discarded.
            MsgBox("The configuration file is corrupted.", MsgBoxStyle.Exclamation)
            Return False
        End Try
        ' Reached only when every row, conversion and label has succeeded.
        Return True
    End Function

#End Region

#End Region

#End Region

End Module
