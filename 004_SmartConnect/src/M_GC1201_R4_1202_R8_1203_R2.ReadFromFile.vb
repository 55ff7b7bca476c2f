' Copies the settings held in column 3 of the first table of frmMain.DataSet_string into column 0
' of Parameter_array_103, one table row per array index. Each cell is handled in one of three
' ways. Text choices go through GetIntegerFromString with a per-parameter number. Numeric values
' are multiplied by the factor already stored in column 5 of the same array index. A few are
' copied unchanged. Before any of this, three display texts in the table are rewritten in place,
' and the engine ID and three phone numbers become per-character values at indices 252 to 292.
' Column 0 is then mirrored into column 1, and any exception turns the whole call into a False
' result.
Imports System.IO.Ports
Imports System.Data.SqlClient


Partial Module M_GC1201_R4_1202_R8_1203_R2

#Region "Read from DataGridView and write it into X711_parameter_array for PMBus-GC1201_R4"

    ''' <summary>
    ''' Returns True only when every row is read and converted. Column 5 of Parameter_array_103 is
    ''' only read here, never written, so the scale factors must be loaded before the call. Rows 0
    ''' to 255 of table 0 must all exist. On an exception the function stops at the failing line, so
    ''' the indices written before it keep their new column 0 values and the rest keep their old
    ''' ones.
    ''' </summary>
    Public Function ReadFromFile_103() As Boolean

        Try

            ' Both placeholder values are replaced from rows 8 and 9 before they are used, so they
            ' never reach the array.
            Dim EngineId As String = "ABC123DE4567"
            Dim PhoneNumber As String = "0000000000"


            'Converted parameters from energise to stop
            For Each row In frmMain.DataSet_string.Tables(0).Rows
                If row(3).Equals("Energise to stop") Then
                    row(3) = "Stop solenoid"
                ElseIf row(3).Equals("Active Low") Then
                    row(3) = "De-energise"
                ElseIf row(3).Equals("Active High") Then
                    row(3) = "Energise"

                End If
            Next




            ' GetIntegerFromString gets the cell text plus a number that differs by parameter.
            ' Rows that share a number, such as the four fault status rows with 22, are converted
            ' with the same second argument. Up to index 7, array index and row index are equal.
            Parameter_array_103(0, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(0).Item(3), 21) 'Transducer Feedback fault'
            Parameter_array_103(1, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(1).Item(3), 33) 'Coil Supply Voltage Fault Method'
            Parameter_array_103(2, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(2).Item(3), 22) 'SW Fault 1 Status'
            Parameter_array_103(3, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(3).Item(3), 22) ' SW Fault 2 Status'
            Parameter_array_103(4, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(4).Item(3), 22) 'SW Fault 3 Status'
            Parameter_array_103(5, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(5).Item(3), 22)  'SW Fault 4 Status'
            ' The cell is parsed as Double and multiplied by the column 5 factor. Convert.ToUInt16
            ' rounds to the nearest whole number with halves going to the even one, so 0.25 times
            ' 10 gives 2.5 and stores 2. A product below 0 or above 65535 throws
            ' OverflowException, and the function returns False.
            Parameter_array_103(6, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(6).Item(3)) * Parameter_array_103(6, 5))
            Parameter_array_103(7, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(7).Item(3), 22)
            ' Rows 8 to 11 hold the engine ID and phone numbers and are skipped here. From this point
            ' parameter index i reads row i + 4, e.g. index 8 reads row 12 and index 251 reads row
            ' 255.
            Parameter_array_103(8, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(12).Item(3), 23)

            ' No explicit conversion is made here. The cell object is multiplied late-bound with
            ' the column 5 value, and the product is converted to the array's element type on
            ' assignment. A cell text that cannot be read as a number throws and ends the call
            ' with False.
            Parameter_array_103(9, 0) = ((frmMain.DataSet_string.Tables(0).Rows(13).Item(3)) * Parameter_array_103(9, 5))

            Parameter_array_103(10, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(14).Item(3), 22)
            Parameter_array_103(11, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(15).Item(3), 23)
            Parameter_array_103(12, 0) = ((frmMain.DataSet_string.Tables(0).Rows(16).Item(3)) * Parameter_array_103(12, 5))
            Parameter_array_103(13, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(17).Item(3), 22)
            Parameter_array_103(14, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(18).Item(3), 23)
            Parameter_array_103(15, 0) = ((frmMain.DataSet_string.Tables(0).Rows(19).Item(3)) * Parameter_array_103(15, 5))
            Parameter_array_103(16, 0) = ((frmMain.DataSet_string.Tables(0).Rows(20).Item(3)) * Parameter_array_103(16, 5))
            Parameter_array_103(17, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(21).Item(3), 22)
            Parameter_array_103(18, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(22).Item(3), 23)


            ' Fills five groups of five consecutive indices, 19 to 43, from rows 23 to 47. Each
            ' group uses the same sequence: 2, 29, 24, 6, then a scaled value. For example, k = 2
            ' writes indices 29 to 33 from rows 33 to 37, and index 33 is the scaled one.
            For k As Integer = 0 To 4
                Parameter_array_103(19 + 5 * k, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(23 + 5 * k).Item(3), 2)
                Parameter_array_103(20 + 5 * k, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(24 + 5 * k).Item(3), 29)
                Parameter_array_103(21 + 5 * k, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(25 + 5 * k).Item(3), 24)
                Parameter_array_103(22 + 5 * k, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(26 + 5 * k).Item(3), 6)
                Parameter_array_103(23 + 5 * k, 0) = (frmMain.DataSet_string.Tables(0).Rows(27 + 5 * k).Item(3) * Parameter_array_103(23 + 5 * k, 5))
            Next

            ' Indices 44 to 61 repeat the five-part sequence of the loop above three more times.
            ' Each repetition is preceded by one extra choice, converted with 7 at index 44, 8 at
            ' index 50 and 9 at index 56.
            Parameter_array_103(44, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(48).Item(3), 7)
            Parameter_array_103(45, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(49).Item(3), 2)
            Parameter_array_103(46, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(50).Item(3), 29)
            Parameter_array_103(47, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(51).Item(3), 24)
            Parameter_array_103(48, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(52).Item(3), 6)
            Parameter_array_103(49, 0) = (frmMain.DataSet_string.Tables(0).Rows(53).Item(3) * Parameter_array_103(49, 5))
            Parameter_array_103(50, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(54).Item(3), 8)
            Parameter_array_103(51, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(55).Item(3), 2)
            Parameter_array_103(52, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(56).Item(3), 29)
            Parameter_array_103(53, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(57).Item(3), 24)
            Parameter_array_103(54, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(58).Item(3), 6)
            Parameter_array_103(55, 0) = (frmMain.DataSet_string.Tables(0).Rows(59).Item(3) * Parameter_array_103(55, 5))
            Parameter_array_103(56, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(60).Item(3), 9)

            Parameter_array_103(57, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(61).Item(3), 2)
            Parameter_array_103(58, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(62).Item(3), 29)
            Parameter_array_103(59, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(63).Item(3), 24)
            Parameter_array_103(60, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(64).Item(3), 6)
            Parameter_array_103(61, 0) = (frmMain.DataSet_string.Tables(0).Rows(65).Item(3) * Parameter_array_103(61, 5))

            ' Writes indices 122 to 133 from rows 126 to 137, alternating conversion numbers 14
            ' and 30. For example, k = 5 gives index 132 from row 136 and index 133 from row 137.
            ' The loop runs before the one below, but the two fill separate index ranges, so their
            ' order does not matter.
            For k As Integer = 0 To 5
                Parameter_array_103(122 + k * 2, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(126 + k * 2).Item(3), 14)
                Parameter_array_103(123 + k * 2, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(127 + k * 2).Item(3), 30)
            Next


            ' Each pass fills one pair in each of three blocks of twenty: indices 62 to 81 from
            ' rows 66 to 85, 82 to 101 from rows 86 to 105, and 102 to 121 from rows 106 to 125.
            ' For example, k = 9 writes 80, 81, 100, 101, 120 and 121. Every value uses the same
            ' rounding and 0 to 65535 range check as index 6.
            For k As Integer = 0 To 9
                Parameter_array_103(62 + k * 2, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(66 + k * 2).Item(3)) * Parameter_array_103(62 + k * 2, 5))
                Parameter_array_103(63 + k * 2, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(67 + k * 2).Item(3)) * Parameter_array_103(63 + k * 2, 5))
                Parameter_array_103(82 + k * 2, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(86 + k * 2).Item(3)) * Parameter_array_103(82 + k * 2, 5))
                Parameter_array_103(83 + k * 2, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(87 + k * 2).Item(3)) * Parameter_array_103(83 + k * 2, 5))
                Parameter_array_103(102 + k * 2, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(106 + k * 2).Item(3)) * Parameter_array_103(102 + k * 2, 5))
                Parameter_array_103(103 + k * 2, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(107 + k * 2).Item(3)) * Parameter_array_103(103 + k * 2, 5))
            Next


            ' Indices 134 to 148 are all scaled numbers from rows 138 to 152, each multiplied by
            ' its own column 5 factor.
            Parameter_array_103(134, 0) = (frmMain.DataSet_string.Tables(0).Rows(138).Item(3) * Parameter_array_103(134, 5))
            Parameter_array_103(135, 0) = (frmMain.DataSet_string.Tables(0).Rows(139).Item(3) * Parameter_array_103(135, 5))
            Parameter_array_103(136, 0) = (frmMain.DataSet_string.Tables(0).Rows(140).Item(3) * Parameter_array_103(136, 5))
            Parameter_array_103(137, 0) = (frmMain.DataSet_string.Tables(0).Rows(141).Item(3) * Parameter_array_103(137, 5))
            Parameter_array_103(138, 0) = (frmMain.DataSet_string.Tables(0).Rows(142).Item(3) * Parameter_array_103(138, 5))
            Parameter_array_103(139, 0) = ((frmMain.DataSet_string.Tables(0).Rows(143).Item(3)) * Parameter_array_103(139, 5))
            Parameter_array_103(140, 0) = (frmMain.DataSet_string.Tables(0).Rows(144).Item(3) * Parameter_array_103(140, 5))
            Parameter_array_103(141, 0) = (frmMain.DataSet_string.Tables(0).Rows(145).Item(3) * Parameter_array_103(141, 5))
            Parameter_array_103(142, 0) = (frmMain.DataSet_string.Tables(0).Rows(146).Item(3) * Parameter_array_103(142, 5))
            Parameter_array_103(143, 0) = (frmMain.DataSet_string.Tables(0).Rows(147).Item(3) * Parameter_array_103(143, 5))
            Parameter_array_103(144, 0) = (frmMain.DataSet_string.Tables(0).Rows(148).Item(3) * Parameter_array_103(144, 5))
            Parameter_array_103(145, 0) = (frmMain.DataSet_string.Tables(0).Rows(149).Item(3) * Parameter_array_103(145, 5))
            Parameter_array_103(146, 0) = (frmMain.DataSet_string.Tables(0).Rows(150).Item(3) * Parameter_array_103(146, 5))
            Parameter_array_103(147, 0) = (frmMain.DataSet_string.Tables(0).Rows(151).Item(3) * Parameter_array_103(147, 5))
            Parameter_array_103(148, 0) = (frmMain.DataSet_string.Tables(0).Rows(152).Item(3) * Parameter_array_103(148, 5))
            Parameter_array_103(149, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(153).Item(3), 31)

            ' Unlike its neighbours, this value is not scaled but halved and then reduced by one.
            ' For example, a cell of 8 stores 3. An odd cell such as 7 gives 2.5 before the
            ' array's element type conversion is applied.
            Parameter_array_103(150, 0) = ((frmMain.DataSet_string.Tables(0).Rows(154).Item(3) / 2) - 1)
            Parameter_array_103(151, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(155).Item(3), 19)
            Parameter_array_103(152, 0) = (frmMain.DataSet_string.Tables(0).Rows(156).Item(3) * Parameter_array_103(152, 5))
            Parameter_array_103(153, 0) = (frmMain.DataSet_string.Tables(0).Rows(157).Item(3) * Parameter_array_103(153, 5))
            Parameter_array_103(154, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(158).Item(3), 34)
            Parameter_array_103(155, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(159).Item(3), 22)
            ' From here to index 171, even indices are choices converted with 31 and odd indices
            ' are scaled numbers. Each pair reads two consecutive rows, for example 160 from row
            ' 164 and 161 from row 165.
            Parameter_array_103(156, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(160).Item(3), 31)
            Parameter_array_103(157, 0) = (frmMain.DataSet_string.Tables(0).Rows(161).Item(3) * Parameter_array_103(157, 5))
            Parameter_array_103(158, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(162).Item(3), 31)
            Parameter_array_103(159, 0) = (frmMain.DataSet_string.Tables(0).Rows(163).Item(3) * Parameter_array_103(159, 5))
            Parameter_array_103(160, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(164).Item(3), 31)
            Parameter_array_103(161, 0) = (frmMain.DataSet_string.Tables(0).Rows(165).Item(3) * Parameter_array_103(161, 5))
            Parameter_array_103(162, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(166).Item(3), 31)
            Parameter_array_103(163, 0) = (frmMain.DataSet_string.Tables(0).Rows(167).Item(3) * Parameter_array_103(163, 5))
            Parameter_array_103(164, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(168).Item(3), 31)
            Parameter_array_103(165, 0) = (frmMain.DataSet_string.Tables(0).Rows(169).Item(3) * Parameter_array_103(165, 5))
            Parameter_array_103(166, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(170).Item(3), 31)
            Parameter_array_103(167, 0) = (frmMain.DataSet_string.Tables(0).Rows(171).Item(3) * Parameter_array_103(167, 5))
            Parameter_array_103(168, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(172).Item(3), 31)
            Parameter_array_103(169, 0) = (frmMain.DataSet_string.Tables(0).Rows(173).Item(3) * Parameter_array_103(169, 5))
            Parameter_array_103(170, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(174).Item(3), 31)
            Parameter_array_103(171, 0) = (frmMain.DataSet_string.Tables(0).Rows(175).Item(3) * Parameter_array_103(171, 5))
            Parameter_array_103(172, 0) = (frmMain.DataSet_string.Tables(0).Rows(176).Item(3) * Parameter_array_103(172, 5))
            Parameter_array_103(173, 0) = (frmMain.DataSet_string.Tables(0).Rows(177).Item(3) * Parameter_array_103(173, 5))
            Parameter_array_103(174, 0) = (frmMain.DataSet_string.Tables(0).Rows(178).Item(3) * Parameter_array_103(174, 5))
            Parameter_array_103(175, 0) = (frmMain.DataSet_string.Tables(0).Rows(179).Item(3) * Parameter_array_103(175, 5))
            ' Indices 176 and 177 use conversion numbers 24 and 32. They sit between two runs of
            ' scaled values, 172 to 175 and 178 to 180.
            Parameter_array_103(176, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(180).Item(3), 24)
            Parameter_array_103(177, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(181).Item(3), 32)
            Parameter_array_103(178, 0) = (frmMain.DataSet_string.Tables(0).Rows(182).Item(3) * Parameter_array_103(178, 5))
            Parameter_array_103(179, 0) = (frmMain.DataSet_string.Tables(0).Rows(183).Item(3) * Parameter_array_103(179, 5))
            Parameter_array_103(180, 0) = (frmMain.DataSet_string.Tables(0).Rows(184).Item(3) * Parameter_array_103(180, 5))
            Parameter_array_103(181, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(185).Item(3), 23)
            Parameter_array_103(182, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(186).Item(3), 22)
            ' Indices 186 and 187 are written before 183 to 185. Each line reads only its own row
            ' and its own column 5 factor, so this order does not change the result.
            Parameter_array_103(186, 0) = (frmMain.DataSet_string.Tables(0).Rows(190).Item(3) * Parameter_array_103(186, 5))
            Parameter_array_103(187, 0) = (frmMain.DataSet_string.Tables(0).Rows(191).Item(3) * Parameter_array_103(187, 5))

            Parameter_array_103(183, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(187).Item(3), 19)
            Parameter_array_103(184, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(188).Item(3), 22)
            Parameter_array_103(185, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(189).Item(3), 26)

            ' The cell is stored without any factor or conversion number. The same applies to
            ' indices 232, 235, 236 and 244 below.
            Parameter_array_103(188, 0) = (frmMain.DataSet_string.Tables(0).Rows(192).Item(3))
            Parameter_array_103(189, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(193).Item(3), 22)
            Parameter_array_103(190, 0) = (frmMain.DataSet_string.Tables(0).Rows(194).Item(3) * Parameter_array_103(190, 5))
            Parameter_array_103(191, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(195).Item(3), 22)
            Parameter_array_103(192, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(196).Item(3), 22)
            Parameter_array_103(193, 0) = (frmMain.DataSet_string.Tables(0).Rows(197).Item(3) * Parameter_array_103(193, 5))
            Parameter_array_103(194, 0) = (frmMain.DataSet_string.Tables(0).Rows(198).Item(3) * Parameter_array_103(194, 5))
            Parameter_array_103(195, 0) = (frmMain.DataSet_string.Tables(0).Rows(199).Item(3) * Parameter_array_103(195, 5))
            ' Conversion numbers 37, 36 and 41 appear only at a few indices in this range, while
            ' 22 and 23 recur for most of the other choices.
            Parameter_array_103(196, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(200).Item(3), 37)
            Parameter_array_103(197, 0) = (frmMain.DataSet_string.Tables(0).Rows(201).Item(3) * Parameter_array_103(197, 5))
            Parameter_array_103(198, 0) = (frmMain.DataSet_string.Tables(0).Rows(202).Item(3) * Parameter_array_103(198, 5))
            Parameter_array_103(199, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(203).Item(3), 22)
            Parameter_array_103(200, 0) = (frmMain.DataSet_string.Tables(0).Rows(204).Item(3) * Parameter_array_103(200, 5))
            Parameter_array_103(201, 0) = (frmMain.DataSet_string.Tables(0).Rows(205).Item(3) * Parameter_array_103(201, 5))
            Parameter_array_103(202, 0) = (frmMain.DataSet_string.Tables(0).Rows(206).Item(3) * Parameter_array_103(202, 5))
            Parameter_array_103(203, 0) = (frmMain.DataSet_string.Tables(0).Rows(207).Item(3) * Parameter_array_103(203, 5))
            Parameter_array_103(204, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(208).Item(3), 23)
            Parameter_array_103(205, 0) = (frmMain.DataSet_string.Tables(0).Rows(209).Item(3) * Parameter_array_103(205, 5))
            Parameter_array_103(206, 0) = (frmMain.DataSet_string.Tables(0).Rows(210).Item(3) * Parameter_array_103(206, 5))
            Parameter_array_103(207, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(211).Item(3), 23)
            Parameter_array_103(208, 0) = (frmMain.DataSet_string.Tables(0).Rows(212).Item(3) * Parameter_array_103(208, 5))
            Parameter_array_103(209, 0) = (frmMain.DataSet_string.Tables(0).Rows(213).Item(3) * Parameter_array_103(209, 5))
            Parameter_array_103(210, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(214).Item(3), 23)
            Parameter_array_103(211, 0) = (frmMain.DataSet_string.Tables(0).Rows(215).Item(3) * Parameter_array_103(211, 5))
            Parameter_array_103(212, 0) = (frmMain.DataSet_string.Tables(0).Rows(216).Item(3) * Parameter_array_103(212, 5))
            Parameter_array_103(213, 0) = (frmMain.DataSet_string.Tables(0).Rows(217).Item(3) * Parameter_array_103(213, 5))
            Parameter_array_103(214, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(218).Item(3), 36)
            Parameter_array_103(215, 0) = (frmMain.DataSet_string.Tables(0).Rows(219).Item(3) * Parameter_array_103(215, 5))
            Parameter_array_103(216, 0) = (frmMain.DataSet_string.Tables(0).Rows(220).Item(3) * Parameter_array_103(216, 5))
            Parameter_array_103(217, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(221).Item(3), 36)

            ' Indices 218 to 231 alternate between scaled values and choices. The choices use
            ' conversion numbers 36, 22 and 25, and the values are multiplied by their column 5
            ' factors.
            Parameter_array_103(218, 0) = ((frmMain.DataSet_string.Tables(0).Rows(222).Item(3) * Parameter_array_103(218, 5)))
            Parameter_array_103(219, 0) = ((frmMain.DataSet_string.Tables(0).Rows(223).Item(3)) * Parameter_array_103(219, 5))
            Parameter_array_103(220, 0) = ((frmMain.DataSet_string.Tables(0).Rows(224).Item(3)) * Parameter_array_103(220, 5))
            Parameter_array_103(221, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(225).Item(3), 36)
            Parameter_array_103(222, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(226).Item(3), 22)
            Parameter_array_103(223, 0) = ((frmMain.DataSet_string.Tables(0).Rows(227).Item(3)) * Parameter_array_103(223, 5))
            Parameter_array_103(224, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(228).Item(3), 22)
            Parameter_array_103(225, 0) = ((frmMain.DataSet_string.Tables(0).Rows(229).Item(3)) * Parameter_array_103(225, 5))
            Parameter_array_103(226, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(230).Item(3), 25)
            Parameter_array_103(227, 0) = ((frmMain.DataSet_string.Tables(0).Rows(231).Item(3)) * Parameter_array_103(227, 5))
            Parameter_array_103(228, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(232).Item(3), 25)

            Parameter_array_103(229, 0) = ((frmMain.DataSet_string.Tables(0).Rows(233).Item(3)) * Parameter_array_103(229, 5))
            Parameter_array_103(230, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(234).Item(3), 25)
            Parameter_array_103(231, 0) = ((frmMain.DataSet_string.Tables(0).Rows(235).Item(3)) * Parameter_array_103(231, 5))
            ' Index 233 uses conversion number 34, as index 154 does, while index 234 is the only
            ' one converted with 41.
            Parameter_array_103(232, 0) = ((frmMain.DataSet_string.Tables(0).Rows(236).Item(3)))
            Parameter_array_103(233, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(237).Item(3), 34)
            Parameter_array_103(234, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(238).Item(3), 41)
            Parameter_array_103(235, 0) = ((frmMain.DataSet_string.Tables(0).Rows(239).Item(3)))
            Parameter_array_103(236, 0) = ((frmMain.DataSet_string.Tables(0).Rows(240).Item(3)))
            ' Indices 237 to 251 are scaled numbers, except for index 244, which is copied raw.
            ' This block reads the last rows of the table, 241 to 255.
            Parameter_array_103(237, 0) = ((frmMain.DataSet_string.Tables(0).Rows(241).Item(3)) * Parameter_array_103(237, 5))
            Parameter_array_103(238, 0) = ((frmMain.DataSet_string.Tables(0).Rows(242).Item(3)) * Parameter_array_103(238, 5))
            Parameter_array_103(239, 0) = ((frmMain.DataSet_string.Tables(0).Rows(243).Item(3)) * Parameter_array_103(239, 5))
            Parameter_array_103(240, 0) = ((frmMain.DataSet_string.Tables(0).Rows(244).Item(3)) * Parameter_array_103(240, 5))
            Parameter_array_103(241, 0) = ((frmMain.DataSet_string.Tables(0).Rows(245).Item(3)) * Parameter_array_103(241, 5))
            Parameter_array_103(242, 0) = ((frmMain.DataSet_string.Tables(0).Rows(246).Item(3)) * Parameter_array_103(242, 5))
            Parameter_array_103(243, 0) = ((frmMain.DataSet_string.Tables(0).Rows(247).Item(3)) * Parameter_array_103(243, 5))



            Parameter_array_103(244, 0) = ((frmMain.DataSet_string.Tables(0).Rows(248).Item(3)))
            Parameter_array_103(245, 0) = ((frmMain.DataSet_string.Tables(0).Rows(249).Item(3)) * Parameter_array_103(245, 5))
            Parameter_array_103(246, 0) = ((frmMain.DataSet_string.Tables(0).Rows(250).Item(3)) * Parameter_array_103(246, 5))
            Parameter_array_103(247, 0) = ((frmMain.DataSet_string.Tables(0).Rows(251).Item(3)) * Parameter_array_103(247, 5))
            Parameter_array_103(248, 0) = ((frmMain.DataSet_string.Tables(0).Rows(252).Item(3)) * Parameter_array_103(248, 5))
            Parameter_array_103(249, 0) = ((frmMain.DataSet_string.Tables(0).Rows(253).Item(3)) * Parameter_array_103(249, 5))
            Parameter_array_103(250, 0) = ((frmMain.DataSet_string.Tables(0).Rows(254).Item(3)) * Parameter_array_103(250, 5))
            Parameter_array_103(251, 0) = ((frmMain.DataSet_string.Tables(0).Rows(255).Item(3)) * Parameter_array_103(251, 5))

            ' Row 8 holds the engine ID, one of the rows skipped by the numbered parameters above.
            ' ToString turns the cell into text before it is read character by character.
            EngineId = frmMain.DataSet_string.Tables(0).Rows(8).Item(3).ToString
            ' Exactly the first 11 characters of the engine ID go to indices 252 to 262 as
            ' character codes. A shorter text, including an empty cell, makes ElementAt throw and
            ' the function return False. Anything past the 11th character is dropped.
            For k As Integer = 0 To 10
                Parameter_array_103(252 + k, 0) = AscW(EngineId.ElementAt(k))

            Next

            ' Subtracting 48, the character code of "0", turns each digit character into its
            ' numeric value, so "7" stores 7. A non-digit character stores another value, for
            ' example "+" gives -5. A text shorter than 10 characters makes ElementAt throw, and
            ' the function returns False.
            PhoneNumber = frmMain.DataSet_string.Tables(0).Rows(9).Item(3).ToString

            For k As Integer = 0 To 9
                ' The first 10 characters of row 9 (server number) are turned into digit values,
                ' as are rows 10 and 11.
                Parameter_array_103(263 + k, 0) = AscW(PhoneNumber.ElementAt(k)) - 48
            Next


            ' Row 10 fills indices 273 to 282 with the same digit conversion. Only the first 10
            ' characters are used.
            PhoneNumber = frmMain.DataSet_string.Tables(0).Rows(10).Item(3).ToString

            For k As Integer = 0 To 9
                Parameter_array_103(273 + k, 0) = AscW(PhoneNumber.ElementAt(k)) - 48
            Next

            ' Row 11 fills indices 283 to 292, the last array index written in column 0.
            PhoneNumber = frmMain.DataSet_string.Tables(0).Rows(11).Item(3).ToString

            For k As Integer = 0 To 9
                Parameter_array_103(283 + k, 0) = AscW(PhoneNumber.ElementAt(k)) - 48
            Next


            ' Runs last, so column 1 receives the final column 0 value of each index 0 to 292, the
            ' full range written above. If an earlier line throws, this copy is skipped and column
            ' 1 keeps its previous contents.
            For k As Integer = 0 To 292
                Parameter_array_103(k, 1) = Parameter_array_103(k, 0)
            Next

        Catch ex As Exception

            ' Every failure ends here the same way and the exception message is discarded.
            ' Possible causes include a missing row, an unparsable number, an out-of-range UInt16
            ' value and a short ID or phone text.
            Return False
        End Try

        ' Reached only when every assignment and both mirroring steps have completed.
        Return True

    End Function
#End Region

End Module
