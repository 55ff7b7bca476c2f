Imports System.Math
Imports System.IO.Ports
Partial Module M_GC_1141_R2


    ''' <summary>
    ''' Fills column 0 of Parameter_array_1_92 from column 3 of the first table in
    ''' frmMain.DataSet_string, copies column 0 into column 1 as the baseline, then builds nine
    ''' 20-character centred labels in Aux_Inputs_Strings. It returns True only if every step
    ''' finishes. Any exception anywhere gives the same corrupted-file warning and returns False.
    ''' The table needs at least 277 rows, up to row 276, and at least four columns.
    ''' </summary>
    Public Function ReadFromFile_1_92() As Boolean

        ' A single Try covers everything. A failure part-way leaves the column 0 entries written
        ' before it overwritten, while column 1 and Aux_Inputs_Strings keep their old contents.
        Try

            ' Index 0 is a fixed 1.0 and is not read from the table. Row 1 of the table is never
            ' read here.
            Parameter_array_1_92(0, 0) = 1.0
            ' Text values passed to GetIntegerFromString are not multiplied by the column 5
            ' factor. Only the direct numeric rows are scaled.
            Parameter_array_1_92(1, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(2)(3), 193)                          '= Pot type
            Parameter_array_1_92(2, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(3)(3), 151)                          '=Rated Power KVA
            Parameter_array_1_92(3, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(4)(3), 151)                          '=Rated Frequenzy Hz
            Parameter_array_1_92(4, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(5)(3), 151)                          '=Prime Power per G.U (Po) KW
            Parameter_array_1_92(5, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(6)(3), 151)                          '=Referred Net Power by D1 KW
            Parameter_array_1_92(6, 0) = Convert.ToUInt16(Convert.ToDouble((frmMain.DataSet_string.Tables(0).Rows(7)(3))) * Parameter_array_1_92(6, 5)) '=Rated Voltage V
            Parameter_array_1_92(7, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(8)(3), 151)                          '=Rated current per G.U (In) A
            Parameter_array_1_92(8, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(9)(3), 182)                          '=Exhaust Gas
            Parameter_array_1_92(9, 0) = Convert.ToUInt16(Convert.ToDouble((frmMain.DataSet_string.Tables(0).Rows(10)(3))) * Parameter_array_1_92(9, 5)) '=Mechanical Efficency
            Parameter_array_1_92(10, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(11)(3), 184)                         '=Synchronization Type
            Parameter_array_1_92(11, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(12)(3), 198)                         '=AVR Type
            Parameter_array_1_92(12, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(13)(3), 151)                         '=AVR Supply
            Parameter_array_1_92(13, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(14)(3), 200)                         '=Protection Type
            ' Index 13 must be assigned before this test, because row 15 is read two ways. When
            ' index 13 is 1 it is read as text, and otherwise as a scaled number. In the numeric
            ' case, non-numeric text in row 15 throws.
            If Parameter_array_1_92(13, 0) = 1 Then
                Parameter_array_1_92(14, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(15)(3), 199) '=Voltage Protection Level
            Else
                Parameter_array_1_92(14, 0) = Convert.ToUInt16(Convert.ToDouble((frmMain.DataSet_string.Tables(0).Rows(15)(3))) * Parameter_array_1_92(14, 5))  '=Voltage Protection Level
            End If
            Parameter_array_1_92(15, 0) = Convert.ToUInt16(Convert.ToDouble((frmMain.DataSet_string.Tables(0).Rows(16)(3))) * Parameter_array_1_92(15, 5)) '=Current Protection Level
            Parameter_array_1_92(16, 0) = Convert.ToUInt16(Convert.ToDouble((frmMain.DataSet_string.Tables(0).Rows(17)(3))) * Parameter_array_1_92(16, 5)) '=Power Protection Level
            Parameter_array_1_92(17, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(18)(3), 151)                         '=Transformer Primary Voltage
            Parameter_array_1_92(18, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(19)(3), 151)                         '=Transformer Secondary Voltage
            Parameter_array_1_92(19, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(20)(3), 200)                         '=Transformer Protection Type
            ' Same dependency as above: index 19 must be set before row 21 is interpreted.
            If Parameter_array_1_92(19, 0) = 1 Then
                Parameter_array_1_92(20, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(21)(3), 199) '=Utility TRafo Voltage Protection Level
            Else
                Parameter_array_1_92(20, 0) = Convert.ToUInt16(Convert.ToDouble((frmMain.DataSet_string.Tables(0).Rows(21)(3))) * Parameter_array_1_92(20, 5))  '=Utility TRafo Voltage Protection Level
            End If
            Parameter_array_1_92(21, 0) = Convert.ToUInt16(Convert.ToDouble((frmMain.DataSet_string.Tables(0).Rows(22)(3))) * Parameter_array_1_92(21, 5)) '=Utility TRafo Voltage Current Level
            Parameter_array_1_92(22, 0) = Convert.ToUInt16(Convert.ToDouble((frmMain.DataSet_string.Tables(0).Rows(23)(3))) * Parameter_array_1_92(22, 5)) '=Utility TRafo Voltage Power Level
            Parameter_array_1_92(23, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(24)(3), 151)                         '=BTB Primary Voltage
            Parameter_array_1_92(24, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(25)(3), 151)                         '=BTB Secondary Voltage
            Parameter_array_1_92(25, 0) = Convert.ToUInt16(Convert.ToDouble((frmMain.DataSet_string.Tables(0).Rows(26)(3))) * Parameter_array_1_92(25, 5)) '=BTB Rated Power KVA
            Parameter_array_1_92(26, 0) = Convert.ToUInt16(Convert.ToDouble((frmMain.DataSet_string.Tables(0).Rows(27)(3))) * Parameter_array_1_92(26, 5)) '=as
            ' Five blocks use an array stride of 5 and a table stride of 6, so indices 27-51 come
            ' from rows 28-57. Row 29 + 6*aa (29, 35, 41, 47, 53) is skipped here and read later
            ' as the text of labels 0-4.
            For aa As Integer = 0 To 4

                Parameter_array_1_92(27 + (aa * 5), 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(28 + (aa * 6))(3), 7)  '=Code
                Parameter_array_1_92(28 + (aa * 5), 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(30 + (aa * 6))(3), 166)  '=Voltage range
                Parameter_array_1_92(29 + (aa * 5), 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(31 + (aa * 6))(3), 157)  '=Voltage output ACCURACY %
                Parameter_array_1_92(30 + (aa * 5), 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(32 + (aa * 6))(3), 55)  '=Current output ACCURACY %
                ' The row value is multiplied by the factor first and converted to Double
                ' afterwards. Unlike the ToUInt16 rows, this index is not rounded or range-checked
                ' by Convert.ToUInt16.
                Parameter_array_1_92(31 + (aa * 5), 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(33 + (aa * 6))(3) * Parameter_array_1_92(31 + (aa * 5), 5))  '=REsponse time


            Next

            ' Assignments are grouped by function, not by index order. Index 117 is set here even
            ' though 52-116 follow, and reordering these blocks changes nothing as long as each
            ' index keeps its row.
            Parameter_array_1_92(117, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(125)(3), 72)  '=Overload Function
            ' Row 127 sits between the code and the range and is skipped. It is the text for label
            ' 5.
            Parameter_array_1_92(118, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(126)(3), 7)  '=Torque Control Code
            Parameter_array_1_92(119, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(128)(3), 166)  '=Torque Control Range
            Parameter_array_1_92(120, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(129)(3), 157)  '=Torque Control ACCURACY %
            Parameter_array_1_92(121, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(130)(3), 55)  '=Torque Control Ilimit
            ' This is a late-bound multiply of the cell by the factor, with no Convert.ToUInt16.
            ' It does not throw for negatives or values above 65535 as the converted rows do, but
            ' empty or non-numeric text still throws.
            Parameter_array_1_92(122, 0) = (frmMain.DataSet_string.Tables(0).Rows(131)(3) * Parameter_array_1_92(122, 5))  '=Torque Control Response time

            Parameter_array_1_92(52, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(58)(3), 70)  '=PF CONTROL
            ' Row 60 sits between the code and the range and is skipped. It is the text for label
            ' 6.
            Parameter_array_1_92(53, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(59)(3), 7)  '=PF CONTROL CODE
            Parameter_array_1_92(54, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(61)(3), 166)  '=PF CONTROL RANGE
            Parameter_array_1_92(55, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(62)(3), 157)  '=PF CONTROL ACCURACY
            Parameter_array_1_92(56, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(63)(3), 55) ' PF CONTROL Ilimit
            Parameter_array_1_92(57, 0) = (frmMain.DataSet_string.Tables(0).Rows(64)(3) * Parameter_array_1_92(57, 5))  '=PF CONTROL RESPONSE TIME

            Parameter_array_1_92(83, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(90)(3), 71)  '=VOLTAGE CONTROL
            ' Row 92 sits between the code and the range and is skipped. It is the text for label
            ' 7.
            Parameter_array_1_92(84, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(91)(3), 7)  '=VOLTAGE CONTROL CODE
            Parameter_array_1_92(85, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(93)(3), 166)  '=VOLTAGE CONTROL RANGE
            Parameter_array_1_92(86, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(94)(3), 157)  '=VOLTAGE CONTROL ACCURACY
            Parameter_array_1_92(87, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(95)(3), 55) ' VOLTAGE CONTROL Ilimit
            Parameter_array_1_92(88, 0) = (frmMain.DataSet_string.Tables(0).Rows(96)(3) * Parameter_array_1_92(88, 5))  '=VOLTAGE CONTROL RESPONSE TIME

            Parameter_array_1_92(58, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(65)(3), 151)  '=VAR Control Upper Response limit capactive
            Parameter_array_1_92(59, 0) = (frmMain.DataSet_string.Tables(0).Rows(66)(3) * Parameter_array_1_92(59, 5))  '=VAR Control Capacitive REsponse time
            Parameter_array_1_92(60, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(67)(3), 151)  '=VAR Control Upper Response limit inductive
            Parameter_array_1_92(61, 0) = (frmMain.DataSet_string.Tables(0).Rows(68)(3) * Parameter_array_1_92(61, 5))  '=VAR Control Inductive Response time
            Parameter_array_1_92(62, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(69)(3), 151)  '=VAR Control TURN OFF VALUE

            Parameter_array_1_92(89, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(97)(3), 151)  '=PF CONTROL Capacitive Upper Response limit
            Parameter_array_1_92(90, 0) = (frmMain.DataSet_string.Tables(0).Rows(98)(3) * Parameter_array_1_92(90, 5))  '=PF CONTROL Capacitive REsponse time
            Parameter_array_1_92(91, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(99)(3), 151)  '=PF CONTROL Inductive Upper Response limit
            Parameter_array_1_92(92, 0) = (frmMain.DataSet_string.Tables(0).Rows(100)(3) * Parameter_array_1_92(92, 5))  '=PF CONTROL Inductive Response time
            Parameter_array_1_92(93, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(101)(3), 151)  '=PF CONTROL Capacitive TURN OFF VALUE
            Parameter_array_1_92(94, 0) = (frmMain.DataSet_string.Tables(0).Rows(102)(3) * Parameter_array_1_92(94, 5))  '=PF CONTROL INductive TURN OFF VALUE

            Parameter_array_1_92(95, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(103)(3), 151)  '=VoltAge CONTROL Capacitive Upper Response limit
            Parameter_array_1_92(96, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(104)(3), 204)  '=VoltAge CONTROL INductive REsponse time


            Parameter_array_1_92(123, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(132)(3), 151)  '='=Torque Control Ovld Response limit ini
            Parameter_array_1_92(124, 0) = (frmMain.DataSet_string.Tables(0).Rows(133)(3) * Parameter_array_1_92(124, 5))  '='=Torque Control Ovld REsponse time ini
            Parameter_array_1_92(125, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(134)(3), 151)  '='=Torque Control Ovld Response limit load
            Parameter_array_1_92(126, 0) = (frmMain.DataSet_string.Tables(0).Rows(135)(3) * Parameter_array_1_92(126, 5))  '='=Torque Control Ovld REsponse time load
            Parameter_array_1_92(127, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(136)(3), 151)  '='=Torque Control Ovld TURN OFF VALUE
            ' Six pairs: indices 148-159 come from rows 157-168, so each index reads the row 9
            ' above it.
            For aa As Integer = 0 To 5

                Parameter_array_1_92(148 + (aa * 2), 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(157 + (aa * 2))(3), 93)  '=ACTIVATION BY DIGITAL
                Parameter_array_1_92(149 + (aa * 2), 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(158 + (aa * 2))(3), 167)  '=ACTIVATION STATUS
            Next
            ' Ten pairs for each of three ranges, each with its own row offset. Indices 128-147
            ' read rows 137-156 (+9), 63-82 read rows 70-89 (+7), and 97-116 read rows 105-124
            ' (+8). Index 117 is already set above and is not reached by 98 + 2*aa, whose last
            ' value is 116.
            For aa As Integer = 0 To 9


                Parameter_array_1_92(128 + (aa * 2), 0) = Convert.ToUInt16(Convert.ToDouble((frmMain.DataSet_string.Tables(0).Rows(137 + (aa * 2))(3))) * Parameter_array_1_92(128 + (aa * 2), 5)) '=Torque Control Rating load
                Parameter_array_1_92(129 + (aa * 2), 0) = Convert.ToUInt16(Convert.ToDouble((frmMain.DataSet_string.Tables(0).Rows(138 + (aa * 2))(3))) * Parameter_array_1_92(129 + (aa * 2), 5)) '=rating load
                Parameter_array_1_92(63 + (aa * 2), 0) = Convert.ToUInt16(Convert.ToDouble((frmMain.DataSet_string.Tables(0).Rows(70 + (aa * 2))(3))) * Parameter_array_1_92(63 + (aa * 2), 5)) '=exist
                Parameter_array_1_92(64 + (aa * 2), 0) = Convert.ToUInt16(Convert.ToDouble((frmMain.DataSet_string.Tables(0).Rows(71 + (aa * 2))(3))) * Parameter_array_1_92(64 + (aa * 2), 5)) '=exist
                Parameter_array_1_92(97 + (aa * 2), 0) = Convert.ToUInt16(Convert.ToDouble((frmMain.DataSet_string.Tables(0).Rows(105 + (aa * 2))(3))) * Parameter_array_1_92(97 + (aa * 2), 5)) '=exist
                Parameter_array_1_92(98 + (aa * 2), 0) = Convert.ToUInt16(Convert.ToDouble((frmMain.DataSet_string.Tables(0).Rows(106 + (aa * 2))(3))) * Parameter_array_1_92(98 + (aa * 2), 5)) '=exist
            Next
            ' The indices from 160 onward read the row 9 above them. Each line is written out
            ' separately, so changing the offset means editing every line.
            Parameter_array_1_92(160, 0) = (frmMain.DataSet_string.Tables(0).Rows(169)(3) * Parameter_array_1_92(160, 5))  '=RATING ACT DIG CMU 1
            Parameter_array_1_92(161, 0) = (frmMain.DataSet_string.Tables(0).Rows(170)(3) * Parameter_array_1_92(161, 5))  '=RATING ACT DIG CMU 2
            Parameter_array_1_92(162, 0) = (frmMain.DataSet_string.Tables(0).Rows(171)(3) * Parameter_array_1_92(162, 5))  '=RATING ACT DIG CMU 3
            Parameter_array_1_92(163, 0) = (frmMain.DataSet_string.Tables(0).Rows(172)(3) * Parameter_array_1_92(163, 5))  '=RATING ACT DIG CMU 4
            Parameter_array_1_92(164, 0) = (frmMain.DataSet_string.Tables(0).Rows(173)(3) * Parameter_array_1_92(164, 5))  '=RATING ACT DIG CMU 5
            Parameter_array_1_92(165, 0) = (frmMain.DataSet_string.Tables(0).Rows(174)(3) * Parameter_array_1_92(165, 5))  '=RATING ACT DIG CMU 6
            Parameter_array_1_92(166, 0) = (frmMain.DataSet_string.Tables(0).Rows(175)(3) * Parameter_array_1_92(166, 5))  '=RATING ACT DIG CMU 7
            Parameter_array_1_92(167, 0) = (frmMain.DataSet_string.Tables(0).Rows(176)(3) * Parameter_array_1_92(167, 5))  '=RATING ACT DIG CMU 8
            Parameter_array_1_92(168, 0) = (frmMain.DataSet_string.Tables(0).Rows(177)(3) * Parameter_array_1_92(168, 5))  '=RATING ACT DIG CMU 9
            Parameter_array_1_92(169, 0) = (frmMain.DataSet_string.Tables(0).Rows(178)(3) * Parameter_array_1_92(169, 5))  '=RATING ACT DIG CMU 10
            Parameter_array_1_92(170, 0) = (frmMain.DataSet_string.Tables(0).Rows(179)(3) * Parameter_array_1_92(170, 5))  '=RATING ACT DIG CMU 11
            Parameter_array_1_92(171, 0) = (frmMain.DataSet_string.Tables(0).Rows(180)(3) * Parameter_array_1_92(171, 5))  '=RATING ACT DIG CMU 12
            Parameter_array_1_92(172, 0) = (frmMain.DataSet_string.Tables(0).Rows(181)(3) * Parameter_array_1_92(172, 5))  '=RATING ACT DIG CMU 13
            Parameter_array_1_92(173, 0) = (frmMain.DataSet_string.Tables(0).Rows(182)(3) * Parameter_array_1_92(173, 5))  '=RATING ACT DIG CMU 14
            Parameter_array_1_92(174, 0) = (frmMain.DataSet_string.Tables(0).Rows(183)(3) * Parameter_array_1_92(174, 5))  '=RATING ACT DIG CMU 15
            Parameter_array_1_92(175, 0) = (frmMain.DataSet_string.Tables(0).Rows(184)(3) * Parameter_array_1_92(175, 5))  '=RATING ACT DIG CMU 16
            Parameter_array_1_92(176, 0) = (frmMain.DataSet_string.Tables(0).Rows(185)(3) * Parameter_array_1_92(176, 5))  '=RATING ACT DIG CMU 17

            Parameter_array_1_92(177, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(186)(3), 168)    '=CMU TYPE
            ' Half the cell value minus one, with no rounding here. "20" gives 9, and an odd value
            ' such as "7" gives 2.5 before whatever the array element type does with it.
            Parameter_array_1_92(178, 0) = ((frmMain.DataSet_string.Tables(0).Rows(187)(3) / 2) - 1)    ' num max cmu
            Parameter_array_1_92(179, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(188)(3), 194)    '=Speed Int mode
            Parameter_array_1_92(180, 0) = (frmMain.DataSet_string.Tables(0).Rows(189)(3) * Parameter_array_1_92(180, 5))     '=speed step setting
            Parameter_array_1_92(181, 0) = (frmMain.DataSet_string.Tables(0).Rows(190)(3) * Parameter_array_1_92(181, 5))      '=speed slewrate setting
            Parameter_array_1_92(182, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(191)(3), 151)      '= speedsetpt
            Parameter_array_1_92(183, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(192)(3), 157)   '= Speed Jog 1
            Parameter_array_1_92(184, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(193)(3), 151)    '=Jog speedsetpt
            Parameter_array_1_92(185, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(194)(3), 168)   '=CMU TYPE 2
            Parameter_array_1_92(186, 0) = (frmMain.DataSet_string.Tables(0).Rows(195)(3) * Parameter_array_1_92(186, 5))   '=G.U. kW setting
            Parameter_array_1_92(187, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(196)(3), 168)  '=CMU TYPE 3
            Parameter_array_1_92(188, 0) = (frmMain.DataSet_string.Tables(0).Rows(197)(3) * Parameter_array_1_92(188, 5))  '=NOMINAL POWER POINT
            Parameter_array_1_92(189, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(198)(3), 168)  '=CMU TYPE 4
            Parameter_array_1_92(190, 0) = (frmMain.DataSet_string.Tables(0).Rows(199)(3) * Parameter_array_1_92(190, 5))  '=MIN POWER SETTING
            Parameter_array_1_92(191, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(200)(3), 168)  '=CMU TYPE 5
            Parameter_array_1_92(192, 0) = (frmMain.DataSet_string.Tables(0).Rows(201)(3) * Parameter_array_1_92(192, 5))  '=ACTIVATION LEVEL
            Parameter_array_1_92(193, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(202)(3), 168)   '=CMU TYPE 6
            Parameter_array_1_92(194, 0) = (frmMain.DataSet_string.Tables(0).Rows(203)(3) * Parameter_array_1_92(194, 5))  '=INTEGRAL ISLAND BINARY OUT
            Parameter_array_1_92(195, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(204)(3), 168)    '=CMU TYPE 7
            Parameter_array_1_92(196, 0) = (frmMain.DataSet_string.Tables(0).Rows(205)(3) * Parameter_array_1_92(196, 5))  '=INTEGRAL ISLAND POWER SETTING
            Parameter_array_1_92(197, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(206)(3), 168)  '=CMU TYPE 8
            Parameter_array_1_92(198, 0) = (frmMain.DataSet_string.Tables(0).Rows(207)(3) * Parameter_array_1_92(198, 5))  '=Constant BB power P1
            Parameter_array_1_92(199, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(208)(3), 168)    '=CMU TYPE 9
            Parameter_array_1_92(200, 0) = (frmMain.DataSet_string.Tables(0).Rows(209)(3) * Parameter_array_1_92(200, 5))  '=Constant BB Change
            Parameter_array_1_92(201, 0) = (frmMain.DataSet_string.Tables(0).Rows(210)(3) * Parameter_array_1_92(201, 5))  '=constant bb slew rate
            Parameter_array_1_92(202, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(211)(3), 154)   '=RATING SLOPE for pow speed
            Parameter_array_1_92(203, 0) = (frmMain.DataSet_string.Tables(0).Rows(212)(3) * Parameter_array_1_92(203, 5))  '=sens line VOLTAGE  ref
            Parameter_array_1_92(204, 0) = (frmMain.DataSet_string.Tables(0).Rows(213)(3) * Parameter_array_1_92(204, 5))  '=sens line power ref
            Parameter_array_1_92(205, 0) = (frmMain.DataSet_string.Tables(0).Rows(214)(3) * Parameter_array_1_92(205, 5))  '=sens line power ref
            Parameter_array_1_92(206, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(215)(3), 169)    '=pow setpoint
            Parameter_array_1_92(207, 0) = (frmMain.DataSet_string.Tables(0).Rows(216)(3) * Parameter_array_1_92(207, 5))  '=grid lose constant power
            Parameter_array_1_92(208, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(217)(3), 154)  '=Pref
            Parameter_array_1_92(209, 0) = (frmMain.DataSet_string.Tables(0).Rows(218)(3) * Parameter_array_1_92(209, 5))  '=droop negative
            Parameter_array_1_92(210, 0) = (frmMain.DataSet_string.Tables(0).Rows(219)(3) * Parameter_array_1_92(210, 5))  '=pow station
            Parameter_array_1_92(211, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(220)(3), 157)  '=Vref
            Parameter_array_1_92(212, 0) = (frmMain.DataSet_string.Tables(0).Rows(221)(3) * Parameter_array_1_92(212, 5))  '=droop negative
            Parameter_array_1_92(213, 0) = (frmMain.DataSet_string.Tables(0).Rows(222)(3) * Parameter_array_1_92(213, 5))  '=voltage station
            Parameter_array_1_92(214, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(223)(3), 151)   '=qref
            Parameter_array_1_92(215, 0) = (frmMain.DataSet_string.Tables(0).Rows(224)(3) * Parameter_array_1_92(215, 5))  '=var positive
            Parameter_array_1_92(216, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(225)(3), 151)  '=var negative
            Parameter_array_1_92(217, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(226)(3), 194)    '=min chg parallel freq

            Parameter_array_1_92(218, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(227)(3), 151)    '=lower limit power chg con
            Parameter_array_1_92(219, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(228)(3), 157)    '= pref sharing band
            Parameter_array_1_92(220, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(229)(3), 151)    '= pref Sharing rate PIU up interna comp
            Parameter_array_1_92(221, 0) = (frmMain.DataSet_string.Tables(0).Rows(230)(3) * Parameter_array_1_92(221, 5))  '= d1 out cutoff low
            Parameter_array_1_92(222, 0) = (frmMain.DataSet_string.Tables(0).Rows(231)(3) * Parameter_array_1_92(222, 5))  '=  d1 out cutoff up
            Parameter_array_1_92(223, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(232)(3), 151)  '=  DG reconnect coeff kp
            Parameter_array_1_92(224, 0) = (frmMain.DataSet_string.Tables(0).Rows(233)(3) * Parameter_array_1_92(224, 5))  '=   DG reconnect coeff ki 
            Parameter_array_1_92(225, 0) = (frmMain.DataSet_string.Tables(0).Rows(234)(3) * Parameter_array_1_92(225, 5))  '=   DG disconnect coeff kp
            Parameter_array_1_92(226, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(235)(3), 151)   '=   U1 power factor
            Parameter_array_1_92(227, 0) = (frmMain.DataSet_string.Tables(0).Rows(236)(3) * Parameter_array_1_92(227, 5))  '= U1 power factor control speed
            Parameter_array_1_92(228, 0) = (frmMain.DataSet_string.Tables(0).Rows(237)(3) * Parameter_array_1_92(228, 5))  '=   U1 power factor cutoff active
            Parameter_array_1_92(229, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(238)(3), 151)  '=  U1 power factor value
            Parameter_array_1_92(230, 0) = (frmMain.DataSet_string.Tables(0).Rows(239)(3) * Parameter_array_1_92(230, 5))  '=  U1 power speed control
            Parameter_array_1_92(231, 0) = (frmMain.DataSet_string.Tables(0).Rows(240)(3) * Parameter_array_1_92(231, 5))  '=   U1 power cutoff active
            ' This is the only late-bound row stored without the column 5 factor.
            Parameter_array_1_92(232, 0) = (frmMain.DataSet_string.Tables(0).Rows(241)(3))   '=  min dela freq connections speed
            Parameter_array_1_92(233, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(242)(3), 151)  '=  oermission power export
            Parameter_array_1_92(234, 0) = (frmMain.DataSet_string.Tables(0).Rows(243)(3) * Parameter_array_1_92(234, 5))  '=   permission power speed control export
            Parameter_array_1_92(235, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(244)(3), 151)  '=  permission power import
            Parameter_array_1_92(236, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(245)(3), 151)  '=    permission speed control import
            Parameter_array_1_92(237, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(246)(3), 151)  '=   permission power import
            Parameter_array_1_92(238, 0) = (frmMain.DataSet_string.Tables(0).Rows(247)(3) * Parameter_array_1_92(238, 5))  ' = grid export power initial
            Parameter_array_1_92(239, 0) = (frmMain.DataSet_string.Tables(0).Rows(248)(3) * Parameter_array_1_92(239, 5))  '  = import variaton power
            Parameter_array_1_92(240, 0) = (frmMain.DataSet_string.Tables(0).Rows(249)(3) * Parameter_array_1_92(240, 5))  '   = margin from MCB std trip time
            Parameter_array_1_92(241, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(250)(3), 151)   '  = disabling function GBreaker I
            Parameter_array_1_92(242, 0) = (frmMain.DataSet_string.Tables(0).Rows(251)(3) * Parameter_array_1_92(242, 5))  '   = MCB transient time
            Parameter_array_1_92(243, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(252)(3), 175)   ' MCB CONTROL
            Parameter_array_1_92(244, 0) = (frmMain.DataSet_string.Tables(0).Rows(253)(3) * Parameter_array_1_92(244, 5))  '   mcb close bus de-energise
            Parameter_array_1_92(245, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(254)(3), 151)  '  smooth redistribution
            Parameter_array_1_92(246, 0) = (frmMain.DataSet_string.Tables(0).Rows(255)(3) * Parameter_array_1_92(246, 5))  '  redistribution line 1
            Parameter_array_1_92(247, 0) = (frmMain.DataSet_string.Tables(0).Rows(256)(3) * Parameter_array_1_92(247, 5))  '  redistribution line 2
            Parameter_array_1_92(248, 0) = (frmMain.DataSet_string.Tables(0).Rows(257)(3) * Parameter_array_1_92(248, 5))  '   ti int pow balance
            Parameter_array_1_92(249, 0) = (frmMain.DataSet_string.Tables(0).Rows(258)(3) * Parameter_array_1_92(249, 5))  '    tp int power balak
            Parameter_array_1_92(250, 0) = (frmMain.DataSet_string.Tables(0).Rows(259)(3) * Parameter_array_1_92(250, 5))  '   ti sat import
            Parameter_array_1_92(251, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(260)(3), 157)  '   = agemnet positive import
            Parameter_array_1_92(252, 0) = (frmMain.DataSet_string.Tables(0).Rows(261)(3) * Parameter_array_1_92(252, 5))  '    = agemnet negative import
            Parameter_array_1_92(253, 0) = (frmMain.DataSet_string.Tables(0).Rows(262)(3) * Parameter_array_1_92(253, 5))  '    = agemnet vb channel
            Parameter_array_1_92(254, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(263)(3), 157)   ' = hysteresis
            Parameter_array_1_92(255, 0) = (frmMain.DataSet_string.Tables(0).Rows(264)(3) * Parameter_array_1_92(255, 5))  ' =  grid export disabled offset
            Parameter_array_1_92(256, 0) = (frmMain.DataSet_string.Tables(0).Rows(265)(3) * Parameter_array_1_92(256, 5))  ' =    grid export disabled offset limit
            Parameter_array_1_92(257, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(266)(3), 153)   '  = power upper limit peaking
            Parameter_array_1_92(258, 0) = (frmMain.DataSet_string.Tables(0).Rows(267)(3) * Parameter_array_1_92(258, 5))  '   =  power lower peaking limitle
            Parameter_array_1_92(259, 0) = (frmMain.DataSet_string.Tables(0).Rows(268)(3) * Parameter_array_1_92(259, 5))  '  = hysteresis peaking priority
            Parameter_array_1_92(260, 0) = (frmMain.DataSet_string.Tables(0).Rows(269)(3) * Parameter_array_1_92(260, 5))  '  = peack priority speed offset
            Parameter_array_1_92(261, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(270)(3), 151)  '  regulation mode
            Parameter_array_1_92(262, 0) = (frmMain.DataSet_string.Tables(0).Rows(271)(3) * Parameter_array_1_92(262, 5))    '  governor response time
            Parameter_array_1_92(263, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(272)(3), 155)  '   regulation ref fres
            Parameter_array_1_92(264, 0) = (frmMain.DataSet_string.Tables(0).Rows(273)(3) * Parameter_array_1_92(264, 5))  '   speed positive linearlatory
            Parameter_array_1_92(265, 0) = (frmMain.DataSet_string.Tables(0).Rows(274)(3) * Parameter_array_1_92(265, 5))  '  speed negative
            Parameter_array_1_92(266, 0) = (frmMain.DataSet_string.Tables(0).Rows(275)(3) * Parameter_array_1_92(266, 5))  ' ' speed hysteresis
            Parameter_array_1_92(267, 0) = (frmMain.DataSet_string.Tables(0).Rows(276)(3) * Parameter_array_1_92(267, 5)) ' ' speed threeshold


            ' The baseline is taken only after every column 0 value is set, so it never holds a
            ' mix of old and new values. Indices 0-267 are assigned above. Indices 268-294 are
            ' not, so their baseline copies whatever column 0 already held. The array needs a
            ' first dimension of at least 295.
            For aa As Integer = 0 To 294
                Parameter_array_1_92(aa, 1) = Parameter_array_1_92(aa, 0)
            Next


            ' Each label is reset to 20 spaces before centring. Remove/Insert below keep the
            ' length at 20 only when starting from this template, and a leftover label would
            ' otherwise show through.
            For aa As Integer = 0 To 8
                Aux_Inputs_Strings(aa) = "                    "

            Next

            Dim labelText As String
            Dim location As Integer

            ' ToString on a DBNull cell gives an empty string, which leaves the label as 20
            ' blanks.
            labelText = frmMain.DataSet_string.Tables(0).Rows(29)(3).ToString()
            ' CInt rounds halves to even, so the start position is 10 minus about half the length.
            ' A length of 4 starts at 8 and fills 8-11. A length of 5 gives 2.5, which rounds to 2
            ' and starts at 8. A length of 7 gives 3.5, which rounds to 4 and starts at 6.
            location = CInt(labelText.Length / 2)
            location = 10 - location
            ' Removing exactly the text's length before inserting it keeps the label at 20
            ' characters. Texts up to 20 characters fit, since a length of 19 or 20 starts at 0. A
            ' length of 21 also starts at 0 but removes past the end and throws, which reports the
            ' file as corrupted.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString().Remove(location, labelText.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString().Insert(location, labelText)

            labelText = frmMain.DataSet_string.Tables(0).Rows(35)(3).ToString()
            location = CInt(labelText.Length / 2)
            location = 10 - location
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString().Remove(location, labelText.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString().Insert(location, labelText)

            labelText = frmMain.DataSet_string.Tables(0).Rows(41)(3).ToString()
            location = CInt(labelText.Length / 2)
            location = 10 - location
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString().Remove(location, labelText.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString().Insert(location, labelText)

            labelText = frmMain.DataSet_string.Tables(0).Rows(47)(3).ToString()
            location = CInt(labelText.Length / 2)
            location = 10 - location
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString().Remove(location, labelText.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString().Insert(location, labelText)

            labelText = frmMain.DataSet_string.Tables(0).Rows(53)(3).ToString()
            location = CInt(labelText.Length / 2)
            location = 10 - location
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString().Remove(location, labelText.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString().Insert(location, labelText)

            ' Label 5 comes from the row skipped in the torque control block, not from the
            ' five-block loop.
            labelText = frmMain.DataSet_string.Tables(0).Rows(127)(3).ToString()
            location = CInt(labelText.Length / 2)
            location = 10 - location
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString().Remove(location, labelText.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString().Insert(location, labelText)

            ' Label 6 comes from the row skipped in the PF control block.
            labelText = frmMain.DataSet_string.Tables(0).Rows(60)(3).ToString()
            location = CInt(labelText.Length / 2)
            location = 10 - location
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString().Remove(location, labelText.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString().Insert(location, labelText)

            ' Label 7 comes from the row skipped in the voltage control block.
            labelText = frmMain.DataSet_string.Tables(0).Rows(92)(3).ToString()
            location = CInt(labelText.Length / 2)
            location = 10 - location
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString().Remove(location, labelText.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString().Insert(location, labelText)

            ' Label 8 is taken from row 0, the only use of that row here.
            labelText = frmMain.DataSet_string.Tables(0).Rows(0)(3).ToString()
            location = CInt(labelText.Length / 2)
            location = 10 - location
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString().Remove(location, labelText.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString().Insert(location, labelText)


        Catch ex As Exception
            ' Every exception type gives this one message. That includes a missing table or row, a
            ' bad number, a value out of UInt16 range and an over-long label. The caller can only
            ' tell failure from the False result.
            MsgBox("The configuration file is corrupted.", MsgBoxStyle.Exclamation)
            Return False
        End Try

        ' This is reached only when every assignment, the baseline copy and all nine labels have
        ' completed.
        Return True
    End Function


End Module
