' Copies a device parameter set held in Parameter_array_2_299999 into the first table of
' frmMain.DataSet_string, then shows that table in the grid on frmFinalise. Every write fills
' column 3 of one existing row. Numeric rows take column 0 of an array row divided by column 5 of
' the same array row. Coded rows pass column 0 to GetStringFromInteger with a second argument
' fixed per row. A few rows take a constant, a fixed offset, plain text, or an entry of
' myDefinitions.Aux_Inputs_Strings. The array and the table's rows must exist before the call,
' since no rows are added, and any exception ends the run with False, keeping the cells already
' written.
Option Explicit On
Option Strict On

Partial Module M_GC2111_R99999

    ''' <summary>
    ''' Returns True only after every cell is written and the grid is bound, and False as soon as
    ''' any step throws. The mapping is positional. Array row p, for p from 1 to 375, lands in the
    ''' p-th table row that is neither row 0 nor one of the eighteen rows filled from
    ''' Aux_Inputs_Strings. For example, rows 0, 1 and 18 lie below row 19, so row 19 reads array
    ''' row 19 - 3 + 1 = 17. Array row 0 is never read.
    ''' </summary>
    Public Function PrepareDatatable_2_299999() As Boolean

        ' One Try covers the whole body, so every one of these failures ends in the same False
        ' result: a row index past 393, an array index past the array's bounds, an Aux index past
        ' 17, or an exception inside GetStringFromInteger.
        Try
            ' The rename happens first and is not undone on failure, so even a False return leaves
            ' the table named "v2_299999". A DataSet rejects a table name already used by another
            ' of its tables, and that exception would also end the run with False.
            frmMain.DataSet_string.Tables(0).TableName = "v2_299999"

            ' Row 0 gets the constant 1 as a Double whatever the array holds. Row 1 is filled at
            ' the end from Aux_Inputs_Strings(17), so the first array-driven row is table row 2,
            ' reading array row 1.
            frmMain.DataSet_string.Tables(0).Rows(0).Item(3) = Convert.ToDouble(1)

            ' 'Must be changed to 3 when we have frequency withing the limits (44,5Hz<fn<46,5 => 50Hz | 54,5Hz<fn<55,5 => 60Hz)

            ' 'Must be changed to 3 when we have frequency withing the limits (44Hz<fn<45,5Hz => 44Hz | 45,5Hz<fn<46,5 => 46Hz | 54Hz<fn<54,75 => 54Hz | 54,75Hz<fn<55,25Hz => 55Hz | 55,25Hz<fn<56Hz => 56Hz)

            ' '--------- BOOLEANS ------------
            frmMain.DataSet_string.Tables(0).Rows(2).Item(3) = GetStringFromInteger(Parameter_array_2_299999(1, 0), 193)
            ' Coded rows pass only column 0 of their array row; column 5 plays no part in them.
            ' The second argument is a literal tied to the table row and repeats wherever rows
            ' share it, as 151 does here and in many rows below. Changing one literal affects only
            ' that row's text.
            frmMain.DataSet_string.Tables(0).Rows(3).Item(3) = GetStringFromInteger(Parameter_array_2_299999(2, 0), 151)

            '---------PROGRAM PARAMETERS (7xxx)---------------
            'Mains parameters
            '--------- Rated voltage (V)
            frmMain.DataSet_string.Tables(0).Rows(4).Item(3) = Convert.ToDouble(Parameter_array_2_299999(3, 0) / Parameter_array_2_299999(3, 5))
            'Must be changed to high when we connect to a generator
            'Must be changed to high when we connect to a generator
            '--------- CT location
            frmMain.DataSet_string.Tables(0).Rows(5).Item(3) = GetStringFromInteger(Parameter_array_2_299999(4, 0), 151)

            'Busbar nr. of pulses (0=none)
            frmMain.DataSet_string.Tables(0).Rows(6).Item(3) = GetStringFromInteger(Parameter_array_2_299999(5, 0), 182)
            '--------- Nominal power (kW)
            frmMain.DataSet_string.Tables(0).Rows(7).Item(3) = Convert.ToDouble(Parameter_array_2_299999(6, 0) / Parameter_array_2_299999(6, 5))
            '--------- kWh pulse value X (hidden if 8680 = OFF)
            frmMain.DataSet_string.Tables(0).Rows(8).Item(3) = GetStringFromInteger(Parameter_array_2_299999(7, 0), 184)

            '--------- kWh pulse value X (hidden if 8680 = OFF)
            frmMain.DataSet_string.Tables(0).Rows(9).Item(3) = GetStringFromInteger(Parameter_array_2_299999(8, 0), 198)
            '------------ Rated Active energy  (kWh)
            frmMain.DataSet_string.Tables(0).Rows(10).Item(3) = GetStringFromInteger(Parameter_array_2_299999(9, 0), 151)
            'Nominal current
            '--------- Nominal current (A)
            frmMain.DataSet_string.Tables(0).Rows(11).Item(3) = Convert.ToDouble(Parameter_array_2_299999(10, 0) / Parameter_array_2_299999(10, 5))

            '--------- Breaker pos feedback
            frmMain.DataSet_string.Tables(0).Rows(12).Item(3) = Convert.ToDouble(Parameter_array_2_299999(11, 0) / Parameter_array_2_299999(11, 5))

            '--------- Short circuit detection time (s)
            frmMain.DataSet_string.Tables(0).Rows(13).Item(3) = Convert.ToDouble(Parameter_array_2_299999(12, 0) / Parameter_array_2_299999(12, 5))
            '--------- Short circuit detection (kWh) (hidden if 8270=OFF) pulse value (kWh/pulse) 
            frmMain.DataSet_string.Tables(0).Rows(14).Item(3) = GetStringFromInteger(Parameter_array_2_299999(13, 0), 151)

            '--------- Short circuit detection (kvarh) (hidden if 8270=OFF) pulse value (kvarh/pulse)
            frmMain.DataSet_string.Tables(0).Rows(15).Item(3) = Convert.ToDouble(Parameter_array_2_299999(14, 0) / Parameter_array_2_299999(14, 5))
            '--------- Short circuit detection (kWh) (hidden if 8270=OFF) pulse value (kWh/pulse) 
            frmMain.DataSet_string.Tables(0).Rows(16).Item(3) = Convert.ToDouble(Parameter_array_2_299999(15, 0) / Parameter_array_2_299999(15, 5))

            '--------- Short circuit detection (kvarh) (hidden if 8270=OFF) pulse value (kvarh/pulse)
            frmMain.DataSet_string.Tables(0).Rows(17).Item(3) = GetStringFromInteger(Parameter_array_2_299999(16, 0), 52)
            '--------- Production days
            '--------- Production hours

            '--------- kw trip (kWh) (hidden if 8030 = OFF)
            frmMain.DataSet_string.Tables(0).Rows(19).Item(3) = GetStringFromInteger(Parameter_array_2_299999(17, 0), 166)
            '--------- trip delay 9tr0)
            frmMain.DataSet_string.Tables(0).Rows(20).Item(3) = GetStringFromInteger(Parameter_array_2_299999(18, 0), 159)
            '--------- delayed trip (for Booster only) 
            frmMain.DataSet_string.Tables(0).Rows(21).Item(3) = GetStringFromInteger(Parameter_array_2_299999(19, 0), 55)
            '--------- control behavior
            '--------- start limit
            frmMain.DataSet_string.Tables(0).Rows(22).Item(3) = Convert.ToDouble(Parameter_array_2_299999(20, 0) / Parameter_array_2_299999(20, 5))

            ' Row 23 reads array row 21 because three rows below it (0, 1 and 18) take no array
            ' value. Aux rows sit at 18, 24, 30 and so on up to 66, then at 73. After each one the
            ' array index falls one further behind the row index.
            frmMain.DataSet_string.Tables(0).Rows(23).Item(3) = GetStringFromInteger(Parameter_array_2_299999(21, 0), 52)
            '--------- kw trip (kW) (hidden if 8030 = OFF)
            frmMain.DataSet_string.Tables(0).Rows(25).Item(3) = GetStringFromInteger(Parameter_array_2_299999(22, 0), 166)
            '--------- trip delay (9kw3) (hidden if 8030 = OFF)
            frmMain.DataSet_string.Tables(0).Rows(26).Item(3) = GetStringFromInteger(Parameter_array_2_299999(23, 0), 159)
            '--------- delayed trip (for Booster only) 
            frmMain.DataSet_string.Tables(0).Rows(27).Item(3) = GetStringFromInteger(Parameter_array_2_299999(24, 0), 55)
            '--------- control behavior
            '--------- start limit
            frmMain.DataSet_string.Tables(0).Rows(28).Item(3) = Convert.ToDouble(Parameter_array_2_299999(25, 0) / Parameter_array_2_299999(25, 5))

            ' This ends the second block of the same shape. From row 19 onward, each block is five
            ' array rows and six table rows wide, the sixth being the Aux row that follows. Inside
            ' a block the second arguments run 166, 159 and 55, then a quotient, then 52.
            frmMain.DataSet_string.Tables(0).Rows(29).Item(3) = GetStringFromInteger(Parameter_array_2_299999(26, 0), 52)
            '--------- kw trip (kW) (hidden if 8050 = OFF)
            frmMain.DataSet_string.Tables(0).Rows(31).Item(3) = GetStringFromInteger(Parameter_array_2_299999(27, 0), 166)
            '--------- trip delay (9kw3) (hidden if 8050 = OFF)
            frmMain.DataSet_string.Tables(0).Rows(32).Item(3) = GetStringFromInteger(Parameter_array_2_299999(28, 0), 159)
            '--------- delayed trip (for Booster only) 
            frmMain.DataSet_string.Tables(0).Rows(33).Item(3) = GetStringFromInteger(Parameter_array_2_299999(29, 0), 55)
            '--------- control behavior
            '--------- start limit
            frmMain.DataSet_string.Tables(0).Rows(34).Item(3) = Convert.ToDouble(Parameter_array_2_299999(30, 0) / Parameter_array_2_299999(30, 5))

            ' Row 35 reads array row 31. Five rows below it are not array-driven (0, 1, 18, 24 and
            ' 30), and 35 - 5 + 1 = 31. The same count gives every later index in this function.
            frmMain.DataSet_string.Tables(0).Rows(35).Item(3) = GetStringFromInteger(Parameter_array_2_299999(31, 0), 52)
            '--------- kw trip (kW) (hidden if 8060 = OFF)
            frmMain.DataSet_string.Tables(0).Rows(37).Item(3) = GetStringFromInteger(Parameter_array_2_299999(32, 0), 166)
            '--------- trip delay (9kw3) (hidden if 8060 = OFF)
            frmMain.DataSet_string.Tables(0).Rows(38).Item(3) = GetStringFromInteger(Parameter_array_2_299999(33, 0), 159)
            '--------- delayed trip (for Booster only) 
            frmMain.DataSet_string.Tables(0).Rows(39).Item(3) = GetStringFromInteger(Parameter_array_2_299999(34, 0), 55)
            '--------- control behavior
            '--------- start limit
            frmMain.DataSet_string.Tables(0).Rows(40).Item(3) = Convert.ToDouble(Parameter_array_2_299999(35, 0) / Parameter_array_2_299999(35, 5))

            ' The "hidden if ... = OFF" notes around these rows describe only how the value is
            ' meant to be shown. The writes here carry no condition: every row is filled on every
            ' call, whatever the array holds.
            frmMain.DataSet_string.Tables(0).Rows(41).Item(3) = GetStringFromInteger(Parameter_array_2_299999(36, 0), 52)
            '--------- kw trip (kW) (hidden if 8070 = OFF)
            frmMain.DataSet_string.Tables(0).Rows(43).Item(3) = GetStringFromInteger(Parameter_array_2_299999(37, 0), 166)
            '--------- trip delay (9kw3) (hidden if 8070 = OFF)
            frmMain.DataSet_string.Tables(0).Rows(44).Item(3) = GetStringFromInteger(Parameter_array_2_299999(38, 0), 159)
            '--------- delayed trip (for Booster only) 
            frmMain.DataSet_string.Tables(0).Rows(45).Item(3) = GetStringFromInteger(Parameter_array_2_299999(39, 0), 55)
            '--------- control behavior
            '--------- start limit
            frmMain.DataSet_string.Tables(0).Rows(46).Item(3) = Convert.ToDouble(Parameter_array_2_299999(40, 0) / Parameter_array_2_299999(40, 5))

            ' Row 47 reads array row 41, six behind, matching the six non-array rows below 47
            ' after allowing for the unused array row 0. A wrong literal index here would silently
            ' copy a neighbouring parameter rather than fail, as long as it stays within the
            ' bounds.
            frmMain.DataSet_string.Tables(0).Rows(47).Item(3) = GetStringFromInteger(Parameter_array_2_299999(41, 0), 52)
            '--------- kw trip (kW) (hidden if 8090 = OFF)
            frmMain.DataSet_string.Tables(0).Rows(49).Item(3) = GetStringFromInteger(Parameter_array_2_299999(42, 0), 166)
            '--------- trip delay (9kw3) (hidden if 8090 = OFF)
            frmMain.DataSet_string.Tables(0).Rows(50).Item(3) = GetStringFromInteger(Parameter_array_2_299999(43, 0), 159)
            '--------- delayed trip (for Booster only) 
            frmMain.DataSet_string.Tables(0).Rows(51).Item(3) = GetStringFromInteger(Parameter_array_2_299999(44, 0), 55)
            '--------- control behavior
            '--------- start limit
            frmMain.DataSet_string.Tables(0).Rows(52).Item(3) = Convert.ToDouble(Parameter_array_2_299999(45, 0) / Parameter_array_2_299999(45, 5))

            ' Because rows and array entries are matched by position, inserting one table row or
            ' one array entry shifts every later index in this function by one. Each literal from
            ' that point down would need the same change, or the values land one row off.
            frmMain.DataSet_string.Tables(0).Rows(53).Item(3) = GetStringFromInteger(Parameter_array_2_299999(46, 0), 52)
            '--------- kw trip (kW) (hidden if 8100 = OFF)
            frmMain.DataSet_string.Tables(0).Rows(55).Item(3) = GetStringFromInteger(Parameter_array_2_299999(47, 0), 166)
            '--------- trip delay (9kw3) (hidden if 8100 = OFF)
            frmMain.DataSet_string.Tables(0).Rows(56).Item(3) = GetStringFromInteger(Parameter_array_2_299999(48, 0), 159)
            '--------- delayed trip (for Booster only) 
            frmMain.DataSet_string.Tables(0).Rows(57).Item(3) = GetStringFromInteger(Parameter_array_2_299999(49, 0), 55)
            '--------- control behavior
            '--------- start limit
            frmMain.DataSet_string.Tables(0).Rows(58).Item(3) = Convert.ToDouble(Parameter_array_2_299999(50, 0) / Parameter_array_2_299999(50, 5))

            ' Row 59 closes the seventh block. The blocks before it differ only in their indices,
            ' so a change to one block's second arguments usually needs repeating in each sibling
            ' block to keep the table consistent.
            frmMain.DataSet_string.Tables(0).Rows(59).Item(3) = GetStringFromInteger(Parameter_array_2_299999(51, 0), 52)
            '--------- kw trip (kW) (hidden if 8120 = OFF)
            frmMain.DataSet_string.Tables(0).Rows(61).Item(3) = GetStringFromInteger(Parameter_array_2_299999(52, 0), 166)
            '--------- trip delay (9kw3) (hidden if 8120 = OFF)
            frmMain.DataSet_string.Tables(0).Rows(62).Item(3) = GetStringFromInteger(Parameter_array_2_299999(53, 0), 159)
            '--------- delayed trip (for Booster only) 
            frmMain.DataSet_string.Tables(0).Rows(63).Item(3) = GetStringFromInteger(Parameter_array_2_299999(54, 0), 55)
            '--------- control behavior
            '--------- start limit
            frmMain.DataSet_string.Tables(0).Rows(64).Item(3) = Convert.ToDouble(Parameter_array_2_299999(55, 0) / Parameter_array_2_299999(55, 5))

            ' Row 65 is the last row of the repeating blocks. The next stretch, up to Aux row 73,
            ' is one row longer and opens with a coded row of its own.
            frmMain.DataSet_string.Tables(0).Rows(65).Item(3) = GetStringFromInteger(Parameter_array_2_299999(56, 0), 52)
            '--------- kw trip (kW) (hidden if 8130 = OFF)
            frmMain.DataSet_string.Tables(0).Rows(67).Item(3) = GetStringFromInteger(Parameter_array_2_299999(57, 0), 166)
            '--------- trip delay (9kw3) (hidden if 8130 = OFF)
            frmMain.DataSet_string.Tables(0).Rows(68).Item(3) = GetStringFromInteger(Parameter_array_2_299999(58, 0), 159)
            '--------- delayed trip (for Booster only) 
            frmMain.DataSet_string.Tables(0).Rows(69).Item(3) = GetStringFromInteger(Parameter_array_2_299999(59, 0), 55)
            '--------- control behavior
            '--------- start limit
            frmMain.DataSet_string.Tables(0).Rows(70).Item(3) = Convert.ToDouble(Parameter_array_2_299999(60, 0) / Parameter_array_2_299999(60, 5))

            ' Row 71 opens the longer stretch with second argument 65. After it come a 52 row, Aux
            ' row 73, then 166, 159 and 55, and the quotient in row 77. Sections starting at rows
            ' 103, 139, 169, 201 and 233 reuse this opening, each with its own first literal.
            frmMain.DataSet_string.Tables(0).Rows(71).Item(3) = GetStringFromInteger(Parameter_array_2_299999(61, 0), 65)
            '--------- kw trip (kW) (hidden if 8140 = OFF)
            frmMain.DataSet_string.Tables(0).Rows(72).Item(3) = GetStringFromInteger(Parameter_array_2_299999(62, 0), 52)
            '--------- trip delay (9kw3) (hidden if 8140 = OFF)
            frmMain.DataSet_string.Tables(0).Rows(74).Item(3) = GetStringFromInteger(Parameter_array_2_299999(63, 0), 166)
            '--------- delayed trip (for Booster only) 
            frmMain.DataSet_string.Tables(0).Rows(75).Item(3) = GetStringFromInteger(Parameter_array_2_299999(64, 0), 159)
            '--------- control behavior
            '--------- start limit
            frmMain.DataSet_string.Tables(0).Rows(76).Item(3) = GetStringFromInteger(Parameter_array_2_299999(65, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(77).Item(3) = Convert.ToDouble(Parameter_array_2_299999(66, 0) / Parameter_array_2_299999(66, 5))
            '--------- kw trip (kW) (hidden if 8260 = OFF)
            frmMain.DataSet_string.Tables(0).Rows(78).Item(3) = GetStringFromInteger(Parameter_array_2_299999(67, 0), 151)
            '--------- trip delay (9kw3) (hidden if 8260 = OFF)
            frmMain.DataSet_string.Tables(0).Rows(79).Item(3) = Convert.ToDouble(Parameter_array_2_299999(68, 0) / Parameter_array_2_299999(68, 5))
            '--------- delayed trip (for Booster only) 
            frmMain.DataSet_string.Tables(0).Rows(80).Item(3) = GetStringFromInteger(Parameter_array_2_299999(69, 0), 151)
            '--------- control behavior
            '--------- start limit
            frmMain.DataSet_string.Tables(0).Rows(81).Item(3) = Convert.ToDouble(Parameter_array_2_299999(70, 0) / Parameter_array_2_299999(70, 5))
            '--------- kw trip (kW) (hidden if 8280 = OFF)
            frmMain.DataSet_string.Tables(0).Rows(82).Item(3) = GetStringFromInteger(Parameter_array_2_299999(71, 0), 151)
            '--------- trip delay (9kw3) (hidden if 8280 = OFF)

            '-------GROUP 8480, 8481, 8482, 8483, 8484, 8485------
            frmMain.DataSet_string.Tables(0).Rows(103).Item(3) = GetStringFromInteger(Parameter_array_2_299999(92, 0), 67)
            '--------- kw trip (kW) (hidden if 8480 = OFF)
            frmMain.DataSet_string.Tables(0).Rows(104).Item(3) = GetStringFromInteger(Parameter_array_2_299999(93, 0), 52)
            '--------- trip delay (9kw3) (hidden if 8480 = OFF)
            frmMain.DataSet_string.Tables(0).Rows(106).Item(3) = GetStringFromInteger(Parameter_array_2_299999(94, 0), 166)
            '--------- delayed trip (for Booster only) 
            frmMain.DataSet_string.Tables(0).Rows(107).Item(3) = GetStringFromInteger(Parameter_array_2_299999(95, 0), 159)
            '--------- control behavior
            '--------- start limit
            frmMain.DataSet_string.Tables(0).Rows(108).Item(3) = GetStringFromInteger(Parameter_array_2_299999(96, 0), 55)

            ' Row 109 reads array row 97. Thirteen rows below it are not array-driven (0, 1, the
            ' nine Aux rows 18 to 66, 73 and 105), and 109 - 13 + 1 = 97.
            frmMain.DataSet_string.Tables(0).Rows(109).Item(3) = Convert.ToDouble(Parameter_array_2_299999(97, 0) / Parameter_array_2_299999(97, 5))
            '--------- kw trip (kW) (hidden if 8490 = OFF)
            frmMain.DataSet_string.Tables(0).Rows(110).Item(3) = GetStringFromInteger(Parameter_array_2_299999(98, 0), 151)
            '--------- trip delay (9kw3) (hidden if 8490 = OFF)
            frmMain.DataSet_string.Tables(0).Rows(111).Item(3) = Convert.ToDouble(Parameter_array_2_299999(99, 0) / Parameter_array_2_299999(99, 5))
            '--------- delayed trip (for Booster only) 
            frmMain.DataSet_string.Tables(0).Rows(112).Item(3) = GetStringFromInteger(Parameter_array_2_299999(100, 0), 151)
            '--------- control behavior
            '--------- start limit
            frmMain.DataSet_string.Tables(0).Rows(113).Item(3) = Convert.ToDouble(Parameter_array_2_299999(101, 0) / Parameter_array_2_299999(101, 5))
            '--------- kw trip (kW) (hidden if 8500 = OFF)
            frmMain.DataSet_string.Tables(0).Rows(114).Item(3) = Convert.ToDouble(Parameter_array_2_299999(102, 0) / Parameter_array_2_299999(102, 5))
            '--------- trip delay (9kw3) (hidden if 8500 = OFF)
            frmMain.DataSet_string.Tables(0).Rows(115).Item(3) = GetStringFromInteger(Parameter_array_2_299999(103, 0), 151)
            '--------- delayed trip (for Booster only) 
            frmMain.DataSet_string.Tables(0).Rows(116).Item(3) = Convert.ToDouble(Parameter_array_2_299999(104, 0) / Parameter_array_2_299999(104, 5))
            '--------- control behavior
            '--------- start limit
            frmMain.DataSet_string.Tables(0).Rows(117).Item(3) = Convert.ToDouble(Parameter_array_2_299999(105, 0) / Parameter_array_2_299999(105, 5))
            ' The write jumps from row 118 to row 139. Rows 119 to 138 are filled further down
            ' from array rows 107 to 126. No Aux row lies in that gap, so the row index and the
            ' array index both jump by 21 (118 to 139, 106 to 127).
            frmMain.DataSet_string.Tables(0).Rows(118).Item(3) = GetStringFromInteger(Parameter_array_2_299999(106, 0), 151)

            '-------GROUP 8625,6, 8  ------
            '--------- Time dependent VI type
            '--------- kw trip (kW) (hidden if 8560 = OFF)
            frmMain.DataSet_string.Tables(0).Rows(139).Item(3) = GetStringFromInteger(Parameter_array_2_299999(127, 0), 68)
            '--------- trip delay (9kw3) (hidden if 8560 = OFF)
            frmMain.DataSet_string.Tables(0).Rows(140).Item(3) = GetStringFromInteger(Parameter_array_2_299999(128, 0), 52)
            '--------- delayed trip (for Booster only) 
            frmMain.DataSet_string.Tables(0).Rows(142).Item(3) = GetStringFromInteger(Parameter_array_2_299999(129, 0), 166)
            '--------- control behavior
            '--------- start limit
            frmMain.DataSet_string.Tables(0).Rows(143).Item(3) = GetStringFromInteger(Parameter_array_2_299999(130, 0), 159)
            '--------- Time multiplier K
            frmMain.DataSet_string.Tables(0).Rows(144).Item(3) = GetStringFromInteger(Parameter_array_2_299999(131, 0), 55)
            ' Row 145 is the quotient in this section's 166, 159, 55, quotient run, the same shape
            ' as rows 74 to 77 and 106 to 109. Only the following rows differ: 153, another
            ' quotient, and 151.
            frmMain.DataSet_string.Tables(0).Rows(145).Item(3) = Convert.ToDouble(Parameter_array_2_299999(132, 0) / Parameter_array_2_299999(132, 5))
            '--------- kw trip (kW) (hidden if 8560 = OFF)
            frmMain.DataSet_string.Tables(0).Rows(146).Item(3) = GetStringFromInteger(Parameter_array_2_299999(133, 0), 153)
            '--------- trip delay (9kw3) (hidden if 8560 = OFF)
            frmMain.DataSet_string.Tables(0).Rows(147).Item(3) = Convert.ToDouble(Parameter_array_2_299999(134, 0) / Parameter_array_2_299999(134, 5))
            ' Row 148 reads array row 135. Rows 149 to 168, filled from array rows 136 to 155 by
            ' the offset writes further down, sit between this section and the one opening at row
            ' 169.
            frmMain.DataSet_string.Tables(0).Rows(148).Item(3) = GetStringFromInteger(Parameter_array_2_299999(135, 0), 151)

            '--------- delayed trip (for Booster only) 
            '--------- control behavior
            '--------- start limit
            frmMain.DataSet_string.Tables(0).Rows(169).Item(3) = GetStringFromInteger(Parameter_array_2_299999(156, 0), 62)
            '--------- kw trip (kW) (hidden if 8560 = OFF)
            frmMain.DataSet_string.Tables(0).Rows(170).Item(3) = GetStringFromInteger(Parameter_array_2_299999(157, 0), 52)
            '--------- trip delay (9kw3) (hidden if 8560 = OFF)
            frmMain.DataSet_string.Tables(0).Rows(172).Item(3) = GetStringFromInteger(Parameter_array_2_299999(158, 0), 166)
            '--------- delayed trip (for Booster only) 
            frmMain.DataSet_string.Tables(0).Rows(173).Item(3) = GetStringFromInteger(Parameter_array_2_299999(159, 0), 159)
            '--------- control behavior
            '--------- start limit
            frmMain.DataSet_string.Tables(0).Rows(174).Item(3) = GetStringFromInteger(Parameter_array_2_299999(160, 0), 55)
            ' Row 175 reads array row 161. Its section has the same shape as the one at row 201:
            ' quotient, 154, quotient, 203 and 151 after the 55 row, then an Aux row at 180 or
            ' 212.
            frmMain.DataSet_string.Tables(0).Rows(175).Item(3) = Convert.ToDouble(Parameter_array_2_299999(161, 0) / Parameter_array_2_299999(161, 5))
            '--------- kw trip (kW) (hidden if 8560 = OFF)
            frmMain.DataSet_string.Tables(0).Rows(176).Item(3) = GetStringFromInteger(Parameter_array_2_299999(162, 0), 154)
            '--------- trip delay (9kw3) (hidden if 8560 = OFF)
            frmMain.DataSet_string.Tables(0).Rows(177).Item(3) = Convert.ToDouble(Parameter_array_2_299999(163, 0) / Parameter_array_2_299999(163, 5))
            '--------- delayed trip (for Booster only) 
            frmMain.DataSet_string.Tables(0).Rows(178).Item(3) = GetStringFromInteger(Parameter_array_2_299999(164, 0), 203)
            '--------- control behavior
            '--------- start limit
            frmMain.DataSet_string.Tables(0).Rows(179).Item(3) = GetStringFromInteger(Parameter_array_2_299999(165, 0), 151)

            '-------GROUP 9112,3, 4 ------
            '--------- Time dependent VI type
            '--------- kw trip (kW) (hidden if 8560 = OFF)
            frmMain.DataSet_string.Tables(0).Rows(201).Item(3) = GetStringFromInteger(Parameter_array_2_299999(186, 0), 63)
            '--------- trip delay (9kw3) (hidden if 8560 = OFF)
            frmMain.DataSet_string.Tables(0).Rows(202).Item(3) = GetStringFromInteger(Parameter_array_2_299999(187, 0), 52)
            '--------- delayed trip (for Booster only) 
            frmMain.DataSet_string.Tables(0).Rows(204).Item(3) = GetStringFromInteger(Parameter_array_2_299999(188, 0), 166)
            '--------- control behavior
            '--------- start limit
            frmMain.DataSet_string.Tables(0).Rows(205).Item(3) = GetStringFromInteger(Parameter_array_2_299999(189, 0), 159)
            '--------- Time multiplier K
            frmMain.DataSet_string.Tables(0).Rows(206).Item(3) = GetStringFromInteger(Parameter_array_2_299999(190, 0), 55)
            ' Row 207 reads array row 191. It matches row 175 in its sibling section, with both
            ' indices shifted by 32 and 30. The two extra rows on the table side are Aux rows 180
            ' and 203.
            frmMain.DataSet_string.Tables(0).Rows(207).Item(3) = Convert.ToDouble(Parameter_array_2_299999(191, 0) / Parameter_array_2_299999(191, 5))
            '--------- kw trip (kW) (hidden if 8560 = OFF)
            frmMain.DataSet_string.Tables(0).Rows(208).Item(3) = GetStringFromInteger(Parameter_array_2_299999(192, 0), 154)
            '--------- trip delay (9kw3) (hidden if 8560 = OFF)
            frmMain.DataSet_string.Tables(0).Rows(209).Item(3) = Convert.ToDouble(Parameter_array_2_299999(193, 0) / Parameter_array_2_299999(193, 5))
            '--------- delayed trip (for Booster only) 
            frmMain.DataSet_string.Tables(0).Rows(210).Item(3) = GetStringFromInteger(Parameter_array_2_299999(194, 0), 203)
            '--------- control behavior
            '--------- start limit
            frmMain.DataSet_string.Tables(0).Rows(211).Item(3) = GetStringFromInteger(Parameter_array_2_299999(195, 0), 151)

            '-------GROUP 9152,3, 4 ------
            '--------- Time dependent VI type
            '--------- kw trip (kW) (hidden if 8560 = OFF)
            frmMain.DataSet_string.Tables(0).Rows(233).Item(3) = GetStringFromInteger(Parameter_array_2_299999(216, 0), 64)
            '--------- trip delay (9kw3) (hidden if 8560 = OFF)
            frmMain.DataSet_string.Tables(0).Rows(240).Item(3) = GetStringFromInteger(Parameter_array_2_299999(222, 0), 151)
            ' Rows 240 to 244 are written before rows 234 to 239. Each statement writes a distinct
            ' cell and only reads the array, so the order of these writes does not change the
            ' final table.
            frmMain.DataSet_string.Tables(0).Rows(241).Item(3) = Convert.ToDouble(Parameter_array_2_299999(223, 0) / Parameter_array_2_299999(223, 5))
            ' Rows 240 to 244 alternate a 151 coded row with a quotient row, three coded and two
            ' numeric. Each reads the array row 18 below its table row.
            frmMain.DataSet_string.Tables(0).Rows(242).Item(3) = GetStringFromInteger(Parameter_array_2_299999(224, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(243).Item(3) = Convert.ToDouble(Parameter_array_2_299999(225, 0) / Parameter_array_2_299999(225, 5))
            ' Row 244 reads array row 226. The rows written next, 234 to 239, read lower array
            ' rows, 217 to 221, because they lie lower in the table. Aux row 235 among them takes
            ' no array entry.
            frmMain.DataSet_string.Tables(0).Rows(244).Item(3) = GetStringFromInteger(Parameter_array_2_299999(226, 0), 151)
            '--------- delayed trip (for Booster only) 
            '--------- control behavior
            '--------- start limit
            frmMain.DataSet_string.Tables(0).Rows(234).Item(3) = GetStringFromInteger(Parameter_array_2_299999(217, 0), 52)
            '--------- kw trip (kW) (hidden if 8560 = OFF)
            frmMain.DataSet_string.Tables(0).Rows(236).Item(3) = GetStringFromInteger(Parameter_array_2_299999(218, 0), 166)
            '--------- trip delay (9kw3) (hidden if 8560 = OFF)
            frmMain.DataSet_string.Tables(0).Rows(237).Item(3) = GetStringFromInteger(Parameter_array_2_299999(219, 0), 159)
            '--------- delayed trip (for Booster only) 
            frmMain.DataSet_string.Tables(0).Rows(238).Item(3) = GetStringFromInteger(Parameter_array_2_299999(220, 0), 55)
            '--------- control behavior
            '--------- start limit
            frmMain.DataSet_string.Tables(0).Rows(239).Item(3) = Convert.ToDouble(Parameter_array_2_299999(221, 0) / Parameter_array_2_299999(221, 5))

            '--------- VT Rated ***Primary (V)        '--------- VT Rated ***Secondary (V)
            frmMain.DataSet_string.Tables(0).Rows(149).Item(3) = Convert.ToDouble(Parameter_array_2_299999(136, 0) / Parameter_array_2_299999(136, 5))
            '--------- Mains high voltage limit (%Un)
            frmMain.DataSet_string.Tables(0).Rows(150).Item(3) = Convert.ToDouble(Parameter_array_2_299999(137, 0) - 273)
            '--------- Mains low voltage limit (%Un)
            frmMain.DataSet_string.Tables(0).Rows(151).Item(3) = Convert.ToDouble(Parameter_array_2_299999(138, 0) / Parameter_array_2_299999(138, 5))
            '--------- Mains low voltage limit(%Un)
            frmMain.DataSet_string.Tables(0).Rows(152).Item(3) = Convert.ToDouble(Parameter_array_2_299999(139, 0) - 273)
            '--------- Mains low voltage limit (%Un)
            frmMain.DataSet_string.Tables(0).Rows(153).Item(3) = Convert.ToDouble(Parameter_array_2_299999(140, 0) / Parameter_array_2_299999(140, 5))
            '--------- Mains low voltage limit(%Un)
            frmMain.DataSet_string.Tables(0).Rows(154).Item(3) = Convert.ToDouble(Parameter_array_2_299999(141, 0) - 273)
            '--------- Mains low voltage limit (%Un)
            frmMain.DataSet_string.Tables(0).Rows(155).Item(3) = Convert.ToDouble(Parameter_array_2_299999(142, 0) / Parameter_array_2_299999(142, 5))
            '--------- Mains low voltage limit(%Un)
            frmMain.DataSet_string.Tables(0).Rows(156).Item(3) = Convert.ToDouble(Parameter_array_2_299999(143, 0) - 273)
            '--------- Mains low voltage limit (%Un)
            frmMain.DataSet_string.Tables(0).Rows(157).Item(3) = Convert.ToDouble(Parameter_array_2_299999(144, 0) / Parameter_array_2_299999(144, 5))
            '--------- Mains low voltage limit(%Un)
            frmMain.DataSet_string.Tables(0).Rows(158).Item(3) = Convert.ToDouble(Parameter_array_2_299999(145, 0) - 273)
            '--------- Mains low voltage limit (%Un)
            frmMain.DataSet_string.Tables(0).Rows(159).Item(3) = Convert.ToDouble(Parameter_array_2_299999(146, 0) / Parameter_array_2_299999(146, 5))
            '--------- Mains low voltage limit(%Un)
            frmMain.DataSet_string.Tables(0).Rows(160).Item(3) = Convert.ToDouble(Parameter_array_2_299999(147, 0) - 273)
            '--------- Mains low voltage limit (%Un)
            frmMain.DataSet_string.Tables(0).Rows(161).Item(3) = Convert.ToDouble(Parameter_array_2_299999(148, 0) / Parameter_array_2_299999(148, 5))
            '--------- Mains low voltage limit(%Un)
            frmMain.DataSet_string.Tables(0).Rows(162).Item(3) = Convert.ToDouble(Parameter_array_2_299999(149, 0) - 273)
            '--------- Mains low voltage limit (%Un)
            frmMain.DataSet_string.Tables(0).Rows(163).Item(3) = Convert.ToDouble(Parameter_array_2_299999(150, 0) / Parameter_array_2_299999(150, 5))
            '--------- Mains low voltage limit(%Un)
            frmMain.DataSet_string.Tables(0).Rows(164).Item(3) = Convert.ToDouble(Parameter_array_2_299999(151, 0) - 273)
            '--------- Mains low voltage limit (%Un)
            frmMain.DataSet_string.Tables(0).Rows(165).Item(3) = Convert.ToDouble(Parameter_array_2_299999(152, 0) / Parameter_array_2_299999(152, 5))
            '--------- Mains low voltage limit(%Un)
            frmMain.DataSet_string.Tables(0).Rows(166).Item(3) = Convert.ToDouble(Parameter_array_2_299999(153, 0) - 273)
            '--------- Mains low voltage limit (%Un)
            frmMain.DataSet_string.Tables(0).Rows(167).Item(3) = Convert.ToDouble(Parameter_array_2_299999(154, 0) / Parameter_array_2_299999(154, 5))
            '--------- Mains low voltage limit(%Un)
            frmMain.DataSet_string.Tables(0).Rows(168).Item(3) = Convert.ToDouble(Parameter_array_2_299999(155, 0) - 273)


            '--------- VT Rated ***Secondary (V)
            frmMain.DataSet_string.Tables(0).Rows(119).Item(3) = Convert.ToDouble(Parameter_array_2_299999(107, 0) / Parameter_array_2_299999(107, 5))
            ' Rows 119 to 138 are twenty consecutive quotient rows. No Aux row lies inside the
            ' run, so row r reads array row r - 12 throughout; for example, row 130 reads array
            ' row 118.
            frmMain.DataSet_string.Tables(0).Rows(120).Item(3) = Convert.ToDouble(Parameter_array_2_299999(108, 0) / Parameter_array_2_299999(108, 5))
            frmMain.DataSet_string.Tables(0).Rows(121).Item(3) = Convert.ToDouble(Parameter_array_2_299999(109, 0) / Parameter_array_2_299999(109, 5))
            frmMain.DataSet_string.Tables(0).Rows(122).Item(3) = Convert.ToDouble(Parameter_array_2_299999(110, 0) / Parameter_array_2_299999(110, 5))
            frmMain.DataSet_string.Tables(0).Rows(123).Item(3) = Convert.ToDouble(Parameter_array_2_299999(111, 0) / Parameter_array_2_299999(111, 5))
            frmMain.DataSet_string.Tables(0).Rows(124).Item(3) = Convert.ToDouble(Parameter_array_2_299999(112, 0) / Parameter_array_2_299999(112, 5))
            frmMain.DataSet_string.Tables(0).Rows(125).Item(3) = Convert.ToDouble(Parameter_array_2_299999(113, 0) / Parameter_array_2_299999(113, 5))
            frmMain.DataSet_string.Tables(0).Rows(126).Item(3) = Convert.ToDouble(Parameter_array_2_299999(114, 0) / Parameter_array_2_299999(114, 5))
            frmMain.DataSet_string.Tables(0).Rows(127).Item(3) = Convert.ToDouble(Parameter_array_2_299999(115, 0) / Parameter_array_2_299999(115, 5))
            frmMain.DataSet_string.Tables(0).Rows(128).Item(3) = Convert.ToDouble(Parameter_array_2_299999(116, 0) / Parameter_array_2_299999(116, 5))
            ' Each row here needs its own non-zero column 5. A single zero divisor gives that one
            ' cell an undefined value, or throws if the element type is Decimal, which ends the
            ' whole run with False.
            frmMain.DataSet_string.Tables(0).Rows(129).Item(3) = Convert.ToDouble(Parameter_array_2_299999(117, 0) / Parameter_array_2_299999(117, 5))
            frmMain.DataSet_string.Tables(0).Rows(130).Item(3) = Convert.ToDouble(Parameter_array_2_299999(118, 0) / Parameter_array_2_299999(118, 5))
            frmMain.DataSet_string.Tables(0).Rows(131).Item(3) = Convert.ToDouble(Parameter_array_2_299999(119, 0) / Parameter_array_2_299999(119, 5))
            frmMain.DataSet_string.Tables(0).Rows(132).Item(3) = Convert.ToDouble(Parameter_array_2_299999(120, 0) / Parameter_array_2_299999(120, 5))
            frmMain.DataSet_string.Tables(0).Rows(133).Item(3) = Convert.ToDouble(Parameter_array_2_299999(121, 0) / Parameter_array_2_299999(121, 5))
            frmMain.DataSet_string.Tables(0).Rows(134).Item(3) = Convert.ToDouble(Parameter_array_2_299999(122, 0) / Parameter_array_2_299999(122, 5))
            frmMain.DataSet_string.Tables(0).Rows(135).Item(3) = Convert.ToDouble(Parameter_array_2_299999(123, 0) / Parameter_array_2_299999(123, 5))
            frmMain.DataSet_string.Tables(0).Rows(136).Item(3) = Convert.ToDouble(Parameter_array_2_299999(124, 0) / Parameter_array_2_299999(124, 5))
            frmMain.DataSet_string.Tables(0).Rows(137).Item(3) = Convert.ToDouble(Parameter_array_2_299999(125, 0) / Parameter_array_2_299999(125, 5))
            ' Row 138 reads array row 126. The next array row, 127, was already written into row
            ' 139, so this run and the section above meet without a gap.
            frmMain.DataSet_string.Tables(0).Rows(138).Item(3) = Convert.ToDouble(Parameter_array_2_299999(126, 0) / Parameter_array_2_299999(126, 5))


            '-------GROUP 8441, 2, 3, 4, 5, 6------
            frmMain.DataSet_string.Tables(0).Rows(83).Item(3) = Convert.ToDouble(Parameter_array_2_299999(72, 0) / Parameter_array_2_299999(72, 5))
            ' Rows 83 to 102 form another unbroken run of quotient rows. Twelve non-array rows lie
            ' below it, so row r reads array row r - 11; for example, row 90 reads array row 79.
            frmMain.DataSet_string.Tables(0).Rows(84).Item(3) = Convert.ToDouble(Parameter_array_2_299999(73, 0) / Parameter_array_2_299999(73, 5))
            frmMain.DataSet_string.Tables(0).Rows(85).Item(3) = Convert.ToDouble(Parameter_array_2_299999(74, 0) / Parameter_array_2_299999(74, 5))
            frmMain.DataSet_string.Tables(0).Rows(86).Item(3) = Convert.ToDouble(Parameter_array_2_299999(75, 0) / Parameter_array_2_299999(75, 5))
            frmMain.DataSet_string.Tables(0).Rows(87).Item(3) = Convert.ToDouble(Parameter_array_2_299999(76, 0) / Parameter_array_2_299999(76, 5))
            frmMain.DataSet_string.Tables(0).Rows(88).Item(3) = Convert.ToDouble(Parameter_array_2_299999(77, 0) / Parameter_array_2_299999(77, 5))
            frmMain.DataSet_string.Tables(0).Rows(89).Item(3) = Convert.ToDouble(Parameter_array_2_299999(78, 0) / Parameter_array_2_299999(78, 5))
            frmMain.DataSet_string.Tables(0).Rows(90).Item(3) = Convert.ToDouble(Parameter_array_2_299999(79, 0) / Parameter_array_2_299999(79, 5))
            frmMain.DataSet_string.Tables(0).Rows(91).Item(3) = Convert.ToDouble(Parameter_array_2_299999(80, 0) / Parameter_array_2_299999(80, 5))
            ' These rows sit between the section opening at row 71 and the one at row 103. They
            ' carry only numeric values, which is why each uses the column-5 divisor and none
            ' calls GetStringFromInteger.
            frmMain.DataSet_string.Tables(0).Rows(92).Item(3) = Convert.ToDouble(Parameter_array_2_299999(81, 0) / Parameter_array_2_299999(81, 5))
            frmMain.DataSet_string.Tables(0).Rows(93).Item(3) = Convert.ToDouble(Parameter_array_2_299999(82, 0) / Parameter_array_2_299999(82, 5))
            frmMain.DataSet_string.Tables(0).Rows(94).Item(3) = Convert.ToDouble(Parameter_array_2_299999(83, 0) / Parameter_array_2_299999(83, 5))
            frmMain.DataSet_string.Tables(0).Rows(95).Item(3) = Convert.ToDouble(Parameter_array_2_299999(84, 0) / Parameter_array_2_299999(84, 5))
            frmMain.DataSet_string.Tables(0).Rows(96).Item(3) = Convert.ToDouble(Parameter_array_2_299999(85, 0) / Parameter_array_2_299999(85, 5))
            frmMain.DataSet_string.Tables(0).Rows(97).Item(3) = Convert.ToDouble(Parameter_array_2_299999(86, 0) / Parameter_array_2_299999(86, 5))
            frmMain.DataSet_string.Tables(0).Rows(98).Item(3) = Convert.ToDouble(Parameter_array_2_299999(87, 0) / Parameter_array_2_299999(87, 5))
            frmMain.DataSet_string.Tables(0).Rows(99).Item(3) = Convert.ToDouble(Parameter_array_2_299999(88, 0) / Parameter_array_2_299999(88, 5))
            frmMain.DataSet_string.Tables(0).Rows(100).Item(3) = Convert.ToDouble(Parameter_array_2_299999(89, 0) / Parameter_array_2_299999(89, 5))
            frmMain.DataSet_string.Tables(0).Rows(101).Item(3) = Convert.ToDouble(Parameter_array_2_299999(90, 0) / Parameter_array_2_299999(90, 5))
            ' Row 102 reads array row 91. Array row 92 feeds row 103, written further up, so every
            ' array index from 72 to 106 is used exactly once.
            frmMain.DataSet_string.Tables(0).Rows(102).Item(3) = Convert.ToDouble(Parameter_array_2_299999(91, 0) / Parameter_array_2_299999(91, 5))
            '-------GROUP 8465, 6 ------
            frmMain.DataSet_string.Tables(0).Rows(181).Item(3) = Convert.ToDouble(Parameter_array_2_299999(166, 0) / Parameter_array_2_299999(166, 5))
            ' Rows 181 to 200 are quotient rows read from array rows 166 to 185. Aux rows 171 and
            ' 180 now lie below them, so the distance grows to 15: row r reads array row r - 15.
            frmMain.DataSet_string.Tables(0).Rows(182).Item(3) = Convert.ToDouble(Parameter_array_2_299999(167, 0) / Parameter_array_2_299999(167, 5))
            frmMain.DataSet_string.Tables(0).Rows(183).Item(3) = Convert.ToDouble(Parameter_array_2_299999(168, 0) / Parameter_array_2_299999(168, 5))
            frmMain.DataSet_string.Tables(0).Rows(184).Item(3) = Convert.ToDouble(Parameter_array_2_299999(169, 0) / Parameter_array_2_299999(169, 5))
            frmMain.DataSet_string.Tables(0).Rows(185).Item(3) = Convert.ToDouble(Parameter_array_2_299999(170, 0) / Parameter_array_2_299999(170, 5))
            frmMain.DataSet_string.Tables(0).Rows(186).Item(3) = Convert.ToDouble(Parameter_array_2_299999(171, 0) / Parameter_array_2_299999(171, 5))
            frmMain.DataSet_string.Tables(0).Rows(187).Item(3) = Convert.ToDouble(Parameter_array_2_299999(172, 0) / Parameter_array_2_299999(172, 5))
            frmMain.DataSet_string.Tables(0).Rows(188).Item(3) = Convert.ToDouble(Parameter_array_2_299999(173, 0) / Parameter_array_2_299999(173, 5))
            frmMain.DataSet_string.Tables(0).Rows(189).Item(3) = Convert.ToDouble(Parameter_array_2_299999(174, 0) / Parameter_array_2_299999(174, 5))
            frmMain.DataSet_string.Tables(0).Rows(190).Item(3) = Convert.ToDouble(Parameter_array_2_299999(175, 0) / Parameter_array_2_299999(175, 5))
            ' Row 191 reads array row 176, confirming the fixed distance of 15 across the run. No
            ' Aux row interrupts it between 181 and 200.
            frmMain.DataSet_string.Tables(0).Rows(191).Item(3) = Convert.ToDouble(Parameter_array_2_299999(176, 0) / Parameter_array_2_299999(176, 5))
            frmMain.DataSet_string.Tables(0).Rows(192).Item(3) = Convert.ToDouble(Parameter_array_2_299999(177, 0) / Parameter_array_2_299999(177, 5))
            frmMain.DataSet_string.Tables(0).Rows(193).Item(3) = Convert.ToDouble(Parameter_array_2_299999(178, 0) / Parameter_array_2_299999(178, 5))
            frmMain.DataSet_string.Tables(0).Rows(194).Item(3) = Convert.ToDouble(Parameter_array_2_299999(179, 0) / Parameter_array_2_299999(179, 5))
            frmMain.DataSet_string.Tables(0).Rows(195).Item(3) = Convert.ToDouble(Parameter_array_2_299999(180, 0) / Parameter_array_2_299999(180, 5))
            frmMain.DataSet_string.Tables(0).Rows(196).Item(3) = Convert.ToDouble(Parameter_array_2_299999(181, 0) / Parameter_array_2_299999(181, 5))
            frmMain.DataSet_string.Tables(0).Rows(197).Item(3) = Convert.ToDouble(Parameter_array_2_299999(182, 0) / Parameter_array_2_299999(182, 5))
            frmMain.DataSet_string.Tables(0).Rows(198).Item(3) = Convert.ToDouble(Parameter_array_2_299999(183, 0) / Parameter_array_2_299999(183, 5))
            frmMain.DataSet_string.Tables(0).Rows(199).Item(3) = Convert.ToDouble(Parameter_array_2_299999(184, 0) / Parameter_array_2_299999(184, 5))
            ' Row 200 reads array row 185, and array row 186 feeds row 201 above. Aux row 180 sits
            ' just before this run and has already taken its place in the count.
            frmMain.DataSet_string.Tables(0).Rows(200).Item(3) = Convert.ToDouble(Parameter_array_2_299999(185, 0) / Parameter_array_2_299999(185, 5))

            '---GROUP 8561 ----
            frmMain.DataSet_string.Tables(0).Rows(213).Item(3) = Convert.ToDouble(Parameter_array_2_299999(196, 0) / Parameter_array_2_299999(196, 5))
            ' Rows 213 to 232 read array rows 196 to 215. Aux rows 203 and 212 raise the distance
            ' to 17, so row r reads array row r - 17.
            frmMain.DataSet_string.Tables(0).Rows(214).Item(3) = Convert.ToDouble(Parameter_array_2_299999(197, 0) / Parameter_array_2_299999(197, 5))
            frmMain.DataSet_string.Tables(0).Rows(215).Item(3) = Convert.ToDouble(Parameter_array_2_299999(198, 0) / Parameter_array_2_299999(198, 5))
            frmMain.DataSet_string.Tables(0).Rows(216).Item(3) = Convert.ToDouble(Parameter_array_2_299999(199, 0) / Parameter_array_2_299999(199, 5))
            frmMain.DataSet_string.Tables(0).Rows(217).Item(3) = Convert.ToDouble(Parameter_array_2_299999(200, 0) / Parameter_array_2_299999(200, 5))
            frmMain.DataSet_string.Tables(0).Rows(218).Item(3) = Convert.ToDouble(Parameter_array_2_299999(201, 0) / Parameter_array_2_299999(201, 5))
            frmMain.DataSet_string.Tables(0).Rows(219).Item(3) = Convert.ToDouble(Parameter_array_2_299999(202, 0) / Parameter_array_2_299999(202, 5))
            frmMain.DataSet_string.Tables(0).Rows(220).Item(3) = Convert.ToDouble(Parameter_array_2_299999(203, 0) / Parameter_array_2_299999(203, 5))
            frmMain.DataSet_string.Tables(0).Rows(221).Item(3) = Convert.ToDouble(Parameter_array_2_299999(204, 0) / Parameter_array_2_299999(204, 5))
            frmMain.DataSet_string.Tables(0).Rows(222).Item(3) = Convert.ToDouble(Parameter_array_2_299999(205, 0) / Parameter_array_2_299999(205, 5))
            ' Row 223 reads array row 206. Like the other long runs, this block can be moved
            ' within the function without changing the result, because no statement reads a cell
            ' another one writes.
            frmMain.DataSet_string.Tables(0).Rows(223).Item(3) = Convert.ToDouble(Parameter_array_2_299999(206, 0) / Parameter_array_2_299999(206, 5))
            frmMain.DataSet_string.Tables(0).Rows(224).Item(3) = Convert.ToDouble(Parameter_array_2_299999(207, 0) / Parameter_array_2_299999(207, 5))
            frmMain.DataSet_string.Tables(0).Rows(225).Item(3) = Convert.ToDouble(Parameter_array_2_299999(208, 0) / Parameter_array_2_299999(208, 5))
            frmMain.DataSet_string.Tables(0).Rows(226).Item(3) = Convert.ToDouble(Parameter_array_2_299999(209, 0) / Parameter_array_2_299999(209, 5))
            frmMain.DataSet_string.Tables(0).Rows(227).Item(3) = Convert.ToDouble(Parameter_array_2_299999(210, 0) / Parameter_array_2_299999(210, 5))
            frmMain.DataSet_string.Tables(0).Rows(228).Item(3) = Convert.ToDouble(Parameter_array_2_299999(211, 0) / Parameter_array_2_299999(211, 5))
            frmMain.DataSet_string.Tables(0).Rows(229).Item(3) = Convert.ToDouble(Parameter_array_2_299999(212, 0) / Parameter_array_2_299999(212, 5))
            frmMain.DataSet_string.Tables(0).Rows(230).Item(3) = Convert.ToDouble(Parameter_array_2_299999(213, 0) / Parameter_array_2_299999(213, 5))
            frmMain.DataSet_string.Tables(0).Rows(231).Item(3) = Convert.ToDouble(Parameter_array_2_299999(214, 0) / Parameter_array_2_299999(214, 5))
            ' Row 232 reads array row 215. The next array row, 216, was written into row 233
            ' further up, where the final section opens.
            frmMain.DataSet_string.Tables(0).Rows(232).Item(3) = Convert.ToDouble(Parameter_array_2_299999(215, 0) / Parameter_array_2_299999(215, 5))

            '----GROUPS 8926, 8927, 8928, 8929, 8930, 8931, 8932, 8933, 8934, 8935, 8936, 8937, 8938, 8939, 8940, 8941, 8942------
            frmMain.DataSet_string.Tables(0).Rows(245).Item(3) = Convert.ToDouble(Parameter_array_2_299999(227, 0) / Parameter_array_2_299999(227, 5))
            ' From row 245 to the end, all eighteen Aux rows lie below, so the distance stays
            ' fixed at 18: row r reads array row r - 18 for every remaining write.
            frmMain.DataSet_string.Tables(0).Rows(246).Item(3) = Convert.ToDouble(Parameter_array_2_299999(228, 0) / Parameter_array_2_299999(228, 5))
            frmMain.DataSet_string.Tables(0).Rows(247).Item(3) = Convert.ToDouble(Parameter_array_2_299999(229, 0) / Parameter_array_2_299999(229, 5))
            frmMain.DataSet_string.Tables(0).Rows(248).Item(3) = Convert.ToDouble(Parameter_array_2_299999(230, 0) / Parameter_array_2_299999(230, 5))
            frmMain.DataSet_string.Tables(0).Rows(249).Item(3) = Convert.ToDouble(Parameter_array_2_299999(231, 0) / Parameter_array_2_299999(231, 5))
            frmMain.DataSet_string.Tables(0).Rows(250).Item(3) = Convert.ToDouble(Parameter_array_2_299999(232, 0) / Parameter_array_2_299999(232, 5))
            frmMain.DataSet_string.Tables(0).Rows(251).Item(3) = Convert.ToDouble(Parameter_array_2_299999(233, 0) / Parameter_array_2_299999(233, 5))
            frmMain.DataSet_string.Tables(0).Rows(252).Item(3) = Convert.ToDouble(Parameter_array_2_299999(234, 0) / Parameter_array_2_299999(234, 5))
            frmMain.DataSet_string.Tables(0).Rows(253).Item(3) = Convert.ToDouble(Parameter_array_2_299999(235, 0) / Parameter_array_2_299999(235, 5))
            frmMain.DataSet_string.Tables(0).Rows(254).Item(3) = Convert.ToDouble(Parameter_array_2_299999(236, 0) / Parameter_array_2_299999(236, 5))
            ' Row 255 reads array row 237. These twenty quotient rows, 245 to 264, have the same
            ' layout as the runs above, one value per row with no coded entries.
            frmMain.DataSet_string.Tables(0).Rows(255).Item(3) = Convert.ToDouble(Parameter_array_2_299999(237, 0) / Parameter_array_2_299999(237, 5))
            frmMain.DataSet_string.Tables(0).Rows(256).Item(3) = Convert.ToDouble(Parameter_array_2_299999(238, 0) / Parameter_array_2_299999(238, 5))
            frmMain.DataSet_string.Tables(0).Rows(257).Item(3) = Convert.ToDouble(Parameter_array_2_299999(239, 0) / Parameter_array_2_299999(239, 5))
            frmMain.DataSet_string.Tables(0).Rows(258).Item(3) = Convert.ToDouble(Parameter_array_2_299999(240, 0) / Parameter_array_2_299999(240, 5))
            frmMain.DataSet_string.Tables(0).Rows(259).Item(3) = Convert.ToDouble(Parameter_array_2_299999(241, 0) / Parameter_array_2_299999(241, 5))
            frmMain.DataSet_string.Tables(0).Rows(260).Item(3) = Convert.ToDouble(Parameter_array_2_299999(242, 0) / Parameter_array_2_299999(242, 5))
            frmMain.DataSet_string.Tables(0).Rows(261).Item(3) = Convert.ToDouble(Parameter_array_2_299999(243, 0) / Parameter_array_2_299999(243, 5))
            frmMain.DataSet_string.Tables(0).Rows(262).Item(3) = Convert.ToDouble(Parameter_array_2_299999(244, 0) / Parameter_array_2_299999(244, 5))
            frmMain.DataSet_string.Tables(0).Rows(263).Item(3) = Convert.ToDouble(Parameter_array_2_299999(245, 0) / Parameter_array_2_299999(245, 5))
            frmMain.DataSet_string.Tables(0).Rows(264).Item(3) = Convert.ToDouble(Parameter_array_2_299999(246, 0) / Parameter_array_2_299999(246, 5))
            ' Rows 265 to 282 are nine pairs of coded rows, alternating second argument 112 with
            ' 167. A row's parity picks its literal: even rows take 167 and odd rows take 112.
            frmMain.DataSet_string.Tables(0).Rows(265).Item(3) = GetStringFromInteger(Parameter_array_2_299999(247, 0), 112)
            frmMain.DataSet_string.Tables(0).Rows(266).Item(3) = GetStringFromInteger(Parameter_array_2_299999(248, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(267).Item(3) = GetStringFromInteger(Parameter_array_2_299999(249, 0), 112)
            frmMain.DataSet_string.Tables(0).Rows(268).Item(3) = GetStringFromInteger(Parameter_array_2_299999(250, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(269).Item(3) = GetStringFromInteger(Parameter_array_2_299999(251, 0), 112)
            frmMain.DataSet_string.Tables(0).Rows(270).Item(3) = GetStringFromInteger(Parameter_array_2_299999(252, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(271).Item(3) = GetStringFromInteger(Parameter_array_2_299999(253, 0), 112)
            frmMain.DataSet_string.Tables(0).Rows(272).Item(3) = GetStringFromInteger(Parameter_array_2_299999(254, 0), 167)
            ' Row 273 reads array row 255 with 112, keeping the alternation. Swapping the two
            ' literals in any pair would change that row's text without any error.
            frmMain.DataSet_string.Tables(0).Rows(273).Item(3) = GetStringFromInteger(Parameter_array_2_299999(255, 0), 112)
            frmMain.DataSet_string.Tables(0).Rows(274).Item(3) = GetStringFromInteger(Parameter_array_2_299999(256, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(275).Item(3) = GetStringFromInteger(Parameter_array_2_299999(257, 0), 112)
            frmMain.DataSet_string.Tables(0).Rows(276).Item(3) = GetStringFromInteger(Parameter_array_2_299999(258, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(277).Item(3) = GetStringFromInteger(Parameter_array_2_299999(259, 0), 112)
            frmMain.DataSet_string.Tables(0).Rows(278).Item(3) = GetStringFromInteger(Parameter_array_2_299999(260, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(279).Item(3) = GetStringFromInteger(Parameter_array_2_299999(261, 0), 112)
            frmMain.DataSet_string.Tables(0).Rows(280).Item(3) = GetStringFromInteger(Parameter_array_2_299999(262, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(281).Item(3) = GetStringFromInteger(Parameter_array_2_299999(263, 0), 112)
            ' Row 282 ends the alternating pairs with 167. Array row 264 is the last one passed to
            ' GetStringFromInteger before the next quotient run.
            frmMain.DataSet_string.Tables(0).Rows(282).Item(3) = GetStringFromInteger(Parameter_array_2_299999(264, 0), 167)
            ' Rows 283 to 300 are eighteen quotient rows, array rows 265 to 282. Each divides by
            ' its own column 5, so rows showing the same unit can still use different divisors.
            frmMain.DataSet_string.Tables(0).Rows(283).Item(3) = Convert.ToDouble(Parameter_array_2_299999(265, 0) / Parameter_array_2_299999(265, 5))
            frmMain.DataSet_string.Tables(0).Rows(284).Item(3) = Convert.ToDouble(Parameter_array_2_299999(266, 0) / Parameter_array_2_299999(266, 5))
            frmMain.DataSet_string.Tables(0).Rows(285).Item(3) = Convert.ToDouble(Parameter_array_2_299999(267, 0) / Parameter_array_2_299999(267, 5))
            frmMain.DataSet_string.Tables(0).Rows(286).Item(3) = Convert.ToDouble(Parameter_array_2_299999(268, 0) / Parameter_array_2_299999(268, 5))
            frmMain.DataSet_string.Tables(0).Rows(287).Item(3) = Convert.ToDouble(Parameter_array_2_299999(269, 0) / Parameter_array_2_299999(269, 5))
            frmMain.DataSet_string.Tables(0).Rows(288).Item(3) = Convert.ToDouble(Parameter_array_2_299999(270, 0) / Parameter_array_2_299999(270, 5))
            frmMain.DataSet_string.Tables(0).Rows(289).Item(3) = Convert.ToDouble(Parameter_array_2_299999(271, 0) / Parameter_array_2_299999(271, 5))
            frmMain.DataSet_string.Tables(0).Rows(290).Item(3) = Convert.ToDouble(Parameter_array_2_299999(272, 0) / Parameter_array_2_299999(272, 5))
            frmMain.DataSet_string.Tables(0).Rows(291).Item(3) = Convert.ToDouble(Parameter_array_2_299999(273, 0) / Parameter_array_2_299999(273, 5))
            ' Row 292 reads array row 274. The distance of 18 holds here as everywhere after row
            ' 245.
            frmMain.DataSet_string.Tables(0).Rows(292).Item(3) = Convert.ToDouble(Parameter_array_2_299999(274, 0) / Parameter_array_2_299999(274, 5))
            frmMain.DataSet_string.Tables(0).Rows(293).Item(3) = Convert.ToDouble(Parameter_array_2_299999(275, 0) / Parameter_array_2_299999(275, 5))
            frmMain.DataSet_string.Tables(0).Rows(294).Item(3) = Convert.ToDouble(Parameter_array_2_299999(276, 0) / Parameter_array_2_299999(276, 5))
            frmMain.DataSet_string.Tables(0).Rows(295).Item(3) = Convert.ToDouble(Parameter_array_2_299999(277, 0) / Parameter_array_2_299999(277, 5))
            frmMain.DataSet_string.Tables(0).Rows(296).Item(3) = Convert.ToDouble(Parameter_array_2_299999(278, 0) / Parameter_array_2_299999(278, 5))
            frmMain.DataSet_string.Tables(0).Rows(297).Item(3) = Convert.ToDouble(Parameter_array_2_299999(279, 0) / Parameter_array_2_299999(279, 5))
            frmMain.DataSet_string.Tables(0).Rows(298).Item(3) = Convert.ToDouble(Parameter_array_2_299999(280, 0) / Parameter_array_2_299999(280, 5))
            frmMain.DataSet_string.Tables(0).Rows(299).Item(3) = Convert.ToDouble(Parameter_array_2_299999(281, 0) / Parameter_array_2_299999(281, 5))
            ' Row 300 reads array row 282 and ends this quotient run. The rows after it mix coded,
            ' numeric and plain-text writes.
            frmMain.DataSet_string.Tables(0).Rows(300).Item(3) = Convert.ToDouble(Parameter_array_2_299999(282, 0) / Parameter_array_2_299999(282, 5))
            ' Row 301 uses second argument 168, which also marks the coded half of each pair in
            ' rows 310 to 325.
            frmMain.DataSet_string.Tables(0).Rows(301).Item(3) = GetStringFromInteger(Parameter_array_2_299999(283, 0), 168)
            ' Row 302 stores text, not a Double. The array value is incremented and then doubled;
            ' for example, a raw 3 becomes "8" and a raw 0 becomes "2". Column 5 is not read for
            ' this row.
            frmMain.DataSet_string.Tables(0).Rows(302).Item(3) = Convert.ToString((Parameter_array_2_299999(284, 0) + 1) * 2)
            ' Row 303 uses 194, a literal that appears again only at row 343.
            frmMain.DataSet_string.Tables(0).Rows(303).Item(3) = GetStringFromInteger(Parameter_array_2_299999(285, 0), 194)
            frmMain.DataSet_string.Tables(0).Rows(304).Item(3) = Convert.ToDouble(Parameter_array_2_299999(286, 0) / Parameter_array_2_299999(286, 5))
            ' Row 305 stores the quotient as text rather than as a Double, unlike its neighbours.
            ' Convert.ToString formats with the current culture, so 125 over 100 can appear as
            ' "1.25" or as "1,25" depending on regional settings.
            frmMain.DataSet_string.Tables(0).Rows(305).Item(3) = Convert.ToString(Parameter_array_2_299999(287, 0) / Parameter_array_2_299999(287, 5))
            ' Row 306 reads array row 288. The coded rows 306 to 308 alternate 151, 154 and 151
            ' with no quotient between them.
            frmMain.DataSet_string.Tables(0).Rows(306).Item(3) = GetStringFromInteger(Parameter_array_2_299999(288, 0), 151)


            ' Row 307 uses 154, a literal also used at rows 176, 208, 327, 336 and 339.
            frmMain.DataSet_string.Tables(0).Rows(307).Item(3) = GetStringFromInteger(Parameter_array_2_299999(289, 0), 154)


            ' Row 308 reads array row 290. The row after it opens the run that its notes tie to
            ' the order of breakers. That tie lies only in which array row feeds which table row;
            ' nothing here reorders rows.
            frmMain.DataSet_string.Tables(0).Rows(308).Item(3) = GetStringFromInteger(Parameter_array_2_299999(290, 0), 151)

            '------------------Notice that the order of the breakers automatically defines the group.

            ' '-------GROUP 8 ------
            frmMain.DataSet_string.Tables(0).Rows(309).Item(3) = GetStringFromInteger(Parameter_array_2_299999(291, 0), 151)
            ' Rows 310 to 325 are eight pairs of a 168 coded row followed by a quotient row. The
            ' coded row sits on the even table row and the numeric row on the odd one, both
            ' reading consecutive array rows.
            frmMain.DataSet_string.Tables(0).Rows(310).Item(3) = GetStringFromInteger(Parameter_array_2_299999(292, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(311).Item(3) = Convert.ToDouble(Parameter_array_2_299999(293, 0) / Parameter_array_2_299999(293, 5))
            frmMain.DataSet_string.Tables(0).Rows(312).Item(3) = GetStringFromInteger(Parameter_array_2_299999(294, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(313).Item(3) = Convert.ToDouble(Parameter_array_2_299999(295, 0) / Parameter_array_2_299999(295, 5))
            frmMain.DataSet_string.Tables(0).Rows(314).Item(3) = GetStringFromInteger(Parameter_array_2_299999(296, 0), 168)
            ' Row 315 reads array row 297, the numeric half of its pair. Its divisor is
            ' independent of the divisor in the pairs around it.
            frmMain.DataSet_string.Tables(0).Rows(315).Item(3) = Convert.ToDouble(Parameter_array_2_299999(297, 0) / Parameter_array_2_299999(297, 5))
            frmMain.DataSet_string.Tables(0).Rows(316).Item(3) = GetStringFromInteger(Parameter_array_2_299999(298, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(317).Item(3) = Convert.ToDouble(Parameter_array_2_299999(299, 0) / Parameter_array_2_299999(299, 5))
            frmMain.DataSet_string.Tables(0).Rows(318).Item(3) = GetStringFromInteger(Parameter_array_2_299999(300, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(319).Item(3) = Convert.ToDouble(Parameter_array_2_299999(301, 0) / Parameter_array_2_299999(301, 5))
            ' Row 320 reads array row 302 with 168. If the pairs are extended, the table rows and
            ' the array rows must both grow by two per pair to keep the alternation in step.
            frmMain.DataSet_string.Tables(0).Rows(320).Item(3) = GetStringFromInteger(Parameter_array_2_299999(302, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(321).Item(3) = Convert.ToDouble(Parameter_array_2_299999(303, 0) / Parameter_array_2_299999(303, 5))
            frmMain.DataSet_string.Tables(0).Rows(322).Item(3) = GetStringFromInteger(Parameter_array_2_299999(304, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(323).Item(3) = Convert.ToDouble(Parameter_array_2_299999(305, 0) / Parameter_array_2_299999(305, 5))
            frmMain.DataSet_string.Tables(0).Rows(324).Item(3) = GetStringFromInteger(Parameter_array_2_299999(306, 0), 168)
            ' Row 325 ends the pairs with a quotient from array row 307. The two quotient rows
            ' that follow break the even-odd pattern.
            frmMain.DataSet_string.Tables(0).Rows(325).Item(3) = Convert.ToDouble(Parameter_array_2_299999(307, 0) / Parameter_array_2_299999(307, 5))
            ' Row 326 is a quotient with no coded partner, so from here the parity of a row no
            ' longer tells whether it is coded or numeric.
            frmMain.DataSet_string.Tables(0).Rows(326).Item(3) = Convert.ToDouble(Parameter_array_2_299999(308, 0) / Parameter_array_2_299999(308, 5))
            ' Row 327 uses 154. Each 154 row in this stretch, 327, 336 and 339, is followed by two
            ' quotient rows read from the next two array rows.
            frmMain.DataSet_string.Tables(0).Rows(327).Item(3) = GetStringFromInteger(Parameter_array_2_299999(309, 0), 154)
            frmMain.DataSet_string.Tables(0).Rows(328).Item(3) = Convert.ToDouble(Parameter_array_2_299999(310, 0) / Parameter_array_2_299999(310, 5))
            frmMain.DataSet_string.Tables(0).Rows(329).Item(3) = Convert.ToDouble(Parameter_array_2_299999(311, 0) / Parameter_array_2_299999(311, 5))
            ' Row 330 uses 169. No other write in this function passes that literal.
            frmMain.DataSet_string.Tables(0).Rows(330).Item(3) = GetStringFromInteger(Parameter_array_2_299999(312, 0), 169)

            ' Row 331 reads array row 313. The distance of 18 still applies, so any
            ' row-to-parameter lookup in this stretch is a subtraction.
            frmMain.DataSet_string.Tables(0).Rows(331).Item(3) = Convert.ToDouble(Parameter_array_2_299999(313, 0) / Parameter_array_2_299999(313, 5))
            ' Row 332 uses 153, shared only with row 146. Three quotient rows follow it, reading
            ' array rows 315 to 317.
            frmMain.DataSet_string.Tables(0).Rows(332).Item(3) = GetStringFromInteger(Parameter_array_2_299999(314, 0), 153)
            frmMain.DataSet_string.Tables(0).Rows(333).Item(3) = Convert.ToDouble(Parameter_array_2_299999(315, 0) / Parameter_array_2_299999(315, 5))
            frmMain.DataSet_string.Tables(0).Rows(334).Item(3) = Convert.ToDouble(Parameter_array_2_299999(316, 0) / Parameter_array_2_299999(316, 5))
            frmMain.DataSet_string.Tables(0).Rows(335).Item(3) = Convert.ToDouble(Parameter_array_2_299999(317, 0) / Parameter_array_2_299999(317, 5))
            ' Row 336 opens a 154-plus-two-quotients group, array rows 318 to 320. The same shape
            ' repeats at row 339.
            frmMain.DataSet_string.Tables(0).Rows(336).Item(3) = GetStringFromInteger(Parameter_array_2_299999(318, 0), 154)
            frmMain.DataSet_string.Tables(0).Rows(337).Item(3) = Convert.ToDouble(Parameter_array_2_299999(319, 0) / Parameter_array_2_299999(319, 5))
            frmMain.DataSet_string.Tables(0).Rows(338).Item(3) = Convert.ToDouble(Parameter_array_2_299999(320, 0) / Parameter_array_2_299999(320, 5))
            frmMain.DataSet_string.Tables(0).Rows(339).Item(3) = GetStringFromInteger(Parameter_array_2_299999(321, 0), 154)
            frmMain.DataSet_string.Tables(0).Rows(340).Item(3) = Convert.ToDouble(Parameter_array_2_299999(322, 0) / Parameter_array_2_299999(322, 5))
            frmMain.DataSet_string.Tables(0).Rows(341).Item(3) = Convert.ToDouble(Parameter_array_2_299999(323, 0) / Parameter_array_2_299999(323, 5))
            ' Rows 342 to 346 are five coded rows in a row, with literals 151, 194, 151, 156 and
            ' 151. Row 345 is the only write with 156.
            frmMain.DataSet_string.Tables(0).Rows(342).Item(3) = GetStringFromInteger(Parameter_array_2_299999(324, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(343).Item(3) = GetStringFromInteger(Parameter_array_2_299999(325, 0), 194)
            frmMain.DataSet_string.Tables(0).Rows(344).Item(3) = GetStringFromInteger(Parameter_array_2_299999(326, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(345).Item(3) = GetStringFromInteger(Parameter_array_2_299999(327, 0), 156)

            ' From row 346, a 151 coded row is followed by two quotient rows three times: rows
            ' 346, 349 and 352. Each group reads three consecutive array rows.
            frmMain.DataSet_string.Tables(0).Rows(346).Item(3) = GetStringFromInteger(Parameter_array_2_299999(328, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(347).Item(3) = Convert.ToDouble(Parameter_array_2_299999(329, 0) / Parameter_array_2_299999(329, 5))
            frmMain.DataSet_string.Tables(0).Rows(348).Item(3) = Convert.ToDouble(Parameter_array_2_299999(330, 0) / Parameter_array_2_299999(330, 5))
            frmMain.DataSet_string.Tables(0).Rows(349).Item(3) = GetStringFromInteger(Parameter_array_2_299999(331, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(350).Item(3) = Convert.ToDouble(Parameter_array_2_299999(332, 0) / Parameter_array_2_299999(332, 5))
            frmMain.DataSet_string.Tables(0).Rows(351).Item(3) = Convert.ToDouble(Parameter_array_2_299999(333, 0) / Parameter_array_2_299999(333, 5))
            ' Row 352 opens the third 151-plus-two-quotients group, at array row 334. Row 355
            ' below repeats the pattern once more.
            frmMain.DataSet_string.Tables(0).Rows(352).Item(3) = GetStringFromInteger(Parameter_array_2_299999(334, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(353).Item(3) = Convert.ToDouble(Parameter_array_2_299999(335, 0) / Parameter_array_2_299999(335, 5))
            frmMain.DataSet_string.Tables(0).Rows(354).Item(3) = Convert.ToDouble(Parameter_array_2_299999(336, 0) / Parameter_array_2_299999(336, 5))
            frmMain.DataSet_string.Tables(0).Rows(355).Item(3) = GetStringFromInteger(Parameter_array_2_299999(337, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(356).Item(3) = Convert.ToDouble(Parameter_array_2_299999(338, 0) / Parameter_array_2_299999(338, 5))
            frmMain.DataSet_string.Tables(0).Rows(357).Item(3) = Convert.ToDouble(Parameter_array_2_299999(339, 0) / Parameter_array_2_299999(339, 5))
            ' Row 358 stores column 0 as text with no divisor. For example, a raw 12 becomes "12",
            ' whatever column 5 holds.
            frmMain.DataSet_string.Tables(0).Rows(358).Item(3) = Convert.ToString(Parameter_array_2_299999(340, 0))
            ' Row 359 reads array row 341. Coded rows 361 to 363 follow straight after the next
            ' quotient, all with 151.
            frmMain.DataSet_string.Tables(0).Rows(359).Item(3) = GetStringFromInteger(Parameter_array_2_299999(341, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(360).Item(3) = Convert.ToDouble(Parameter_array_2_299999(342, 0) / Parameter_array_2_299999(342, 5))
            frmMain.DataSet_string.Tables(0).Rows(361).Item(3) = GetStringFromInteger(Parameter_array_2_299999(343, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(362).Item(3) = GetStringFromInteger(Parameter_array_2_299999(344, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(363).Item(3) = GetStringFromInteger(Parameter_array_2_299999(345, 0), 151)
            ' Rows 364 to 366 are three quotient rows from array rows 346 to 348. Each uses its
            ' own divisor, and a zero in any one of them affects only that cell or the whole run,
            ' as described above.
            frmMain.DataSet_string.Tables(0).Rows(364).Item(3) = Convert.ToDouble(Parameter_array_2_299999(346, 0) / Parameter_array_2_299999(346, 5))
            frmMain.DataSet_string.Tables(0).Rows(365).Item(3) = Convert.ToDouble(Parameter_array_2_299999(347, 0) / Parameter_array_2_299999(347, 5))
            frmMain.DataSet_string.Tables(0).Rows(366).Item(3) = Convert.ToDouble(Parameter_array_2_299999(348, 0) / Parameter_array_2_299999(348, 5))
            frmMain.DataSet_string.Tables(0).Rows(367).Item(3) = GetStringFromInteger(Parameter_array_2_299999(349, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(368).Item(3) = Convert.ToDouble(Parameter_array_2_299999(350, 0) / Parameter_array_2_299999(350, 5))
            ' Row 369 uses 175, which no other write in this function passes.
            frmMain.DataSet_string.Tables(0).Rows(369).Item(3) = GetStringFromInteger(Parameter_array_2_299999(351, 0), 175)

            ' Row 370 reads array row 352. Rows 372 to 376 below are five quotient rows from array
            ' rows 354 to 358.
            frmMain.DataSet_string.Tables(0).Rows(370).Item(3) = Convert.ToDouble(Parameter_array_2_299999(352, 0) / Parameter_array_2_299999(352, 5))
            frmMain.DataSet_string.Tables(0).Rows(371).Item(3) = GetStringFromInteger(Parameter_array_2_299999(353, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(372).Item(3) = Convert.ToDouble(Parameter_array_2_299999(354, 0) / Parameter_array_2_299999(354, 5))
            frmMain.DataSet_string.Tables(0).Rows(373).Item(3) = Convert.ToDouble(Parameter_array_2_299999(355, 0) / Parameter_array_2_299999(355, 5))
            frmMain.DataSet_string.Tables(0).Rows(374).Item(3) = Convert.ToDouble(Parameter_array_2_299999(356, 0) / Parameter_array_2_299999(356, 5))
            frmMain.DataSet_string.Tables(0).Rows(375).Item(3) = Convert.ToDouble(Parameter_array_2_299999(357, 0) / Parameter_array_2_299999(357, 5))
            frmMain.DataSet_string.Tables(0).Rows(376).Item(3) = Convert.ToDouble(Parameter_array_2_299999(358, 0) / Parameter_array_2_299999(358, 5))
            ' Row 377 uses 159, the same literal as the trip-delay rows in the early blocks.
            ' Quotient rows sit around it.
            frmMain.DataSet_string.Tables(0).Rows(377).Item(3) = GetStringFromInteger(Parameter_array_2_299999(359, 0), 159)

            ' Rows 378 to 381 place a 159 coded row between quotient rows, reading array rows 360
            ' to 363.
            frmMain.DataSet_string.Tables(0).Rows(378).Item(3) = Convert.ToDouble(Parameter_array_2_299999(360, 0) / Parameter_array_2_299999(360, 5))
            frmMain.DataSet_string.Tables(0).Rows(379).Item(3) = Convert.ToDouble(Parameter_array_2_299999(361, 0) / Parameter_array_2_299999(361, 5))
            frmMain.DataSet_string.Tables(0).Rows(380).Item(3) = GetStringFromInteger(Parameter_array_2_299999(362, 0), 159)
            ' Row 381 reads array row 363. The group from row 382 holds one more 159 coded row, at
            ' 383.
            frmMain.DataSet_string.Tables(0).Rows(381).Item(3) = Convert.ToDouble(Parameter_array_2_299999(363, 0) / Parameter_array_2_299999(363, 5))

            ' Row 382 reads array row 364. The rows up to 386 mix a single coded row with four
            ' quotients.
            frmMain.DataSet_string.Tables(0).Rows(382).Item(3) = Convert.ToDouble(Parameter_array_2_299999(364, 0) / Parameter_array_2_299999(364, 5))
            frmMain.DataSet_string.Tables(0).Rows(383).Item(3) = GetStringFromInteger(Parameter_array_2_299999(365, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(384).Item(3) = Convert.ToDouble(Parameter_array_2_299999(366, 0) / Parameter_array_2_299999(366, 5))
            frmMain.DataSet_string.Tables(0).Rows(385).Item(3) = Convert.ToDouble(Parameter_array_2_299999(367, 0) / Parameter_array_2_299999(367, 5))
            ' Row 386 reads array row 368. The array rows from 369 feed the final group, which
            ' starts with another 151 coded row.
            frmMain.DataSet_string.Tables(0).Rows(386).Item(3) = Convert.ToDouble(Parameter_array_2_299999(368, 0) / Parameter_array_2_299999(368, 5))

            ' Row 387 reads array row 369. The last seven writes are a 151 coded row, a quotient,
            ' a 155 coded row and four quotients.
            frmMain.DataSet_string.Tables(0).Rows(387).Item(3) = GetStringFromInteger(Parameter_array_2_299999(369, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(388).Item(3) = Convert.ToDouble(Parameter_array_2_299999(370, 0) / Parameter_array_2_299999(370, 5))
            ' Row 389 uses 155, the only write with that literal.
            frmMain.DataSet_string.Tables(0).Rows(389).Item(3) = GetStringFromInteger(Parameter_array_2_299999(371, 0), 155)
            frmMain.DataSet_string.Tables(0).Rows(390).Item(3) = Convert.ToDouble(Parameter_array_2_299999(372, 0) / Parameter_array_2_299999(372, 5))
            frmMain.DataSet_string.Tables(0).Rows(391).Item(3) = Convert.ToDouble(Parameter_array_2_299999(373, 0) / Parameter_array_2_299999(373, 5))
            frmMain.DataSet_string.Tables(0).Rows(392).Item(3) = Convert.ToDouble(Parameter_array_2_299999(374, 0) / Parameter_array_2_299999(374, 5))
            ' This is the last array-driven write. Row 393 reads array row 375, so the array needs
            ' at least 376 rows and six columns, and the table needs at least 394 rows with at
            ' least four columns.
            frmMain.DataSet_string.Tables(0).Rows(393).Item(3) = Convert.ToDouble(Parameter_array_2_299999(375, 0) / Parameter_array_2_299999(375, 5))


            '--------strings G910
            frmMain.DataSet_string.Tables(0).Rows(18).Item(3) = myDefinitions.Aux_Inputs_Strings(0)
            ' Aux rows fill the gaps left in the array-driven sequence. Row 24 sits between rows
            ' 23 and 25, which read consecutive array rows 21 and 22.
            frmMain.DataSet_string.Tables(0).Rows(24).Item(3) = myDefinitions.Aux_Inputs_Strings(1)
            frmMain.DataSet_string.Tables(0).Rows(30).Item(3) = myDefinitions.Aux_Inputs_Strings(2)
            ' Rows 36, 42, 48, 54 and 60 continue the spacing of six rows set by rows 18 and 24.
            frmMain.DataSet_string.Tables(0).Rows(36).Item(3) = myDefinitions.Aux_Inputs_Strings(3)
            frmMain.DataSet_string.Tables(0).Rows(42).Item(3) = myDefinitions.Aux_Inputs_Strings(4)
            frmMain.DataSet_string.Tables(0).Rows(48).Item(3) = myDefinitions.Aux_Inputs_Strings(5)
            frmMain.DataSet_string.Tables(0).Rows(54).Item(3) = myDefinitions.Aux_Inputs_Strings(6)
            frmMain.DataSet_string.Tables(0).Rows(60).Item(3) = myDefinitions.Aux_Inputs_Strings(7)
            ' Row 66 closes the six-row spacing. Row 73 follows after seven rows, matching the
            ' longer section that opens at row 71.
            frmMain.DataSet_string.Tables(0).Rows(66).Item(3) = myDefinitions.Aux_Inputs_Strings(8)
            ' Row 73 takes entry 9. This is the last Aux row in the opening part of the table,
            ' which ends at row 102.
            frmMain.DataSet_string.Tables(0).Rows(73).Item(3) = myDefinitions.Aux_Inputs_Strings(9)
            'strings of  'SC' Functions
            frmMain.DataSet_string.Tables(0).Rows(105).Item(3) = myDefinitions.Aux_Inputs_Strings(10)
            ' Entries 10 to 16 fill the rows right after the opening 52 row of each later section.
            ' They are not in row order: entries 15 and 16 go to rows 180 and 212, after entry 14
            ' at row 235.
            frmMain.DataSet_string.Tables(0).Rows(141).Item(3) = myDefinitions.Aux_Inputs_Strings(11)
            frmMain.DataSet_string.Tables(0).Rows(171).Item(3) = myDefinitions.Aux_Inputs_Strings(12)
            frmMain.DataSet_string.Tables(0).Rows(203).Item(3) = myDefinitions.Aux_Inputs_Strings(13)
            frmMain.DataSet_string.Tables(0).Rows(235).Item(3) = myDefinitions.Aux_Inputs_Strings(14)
            ' Entries 15 and 16 fill the rows closing the sections at rows 169 and 201. Those are
            ' the only two sections that end with an Aux row.
            frmMain.DataSet_string.Tables(0).Rows(180).Item(3) = myDefinitions.Aux_Inputs_Strings(15)
            frmMain.DataSet_string.Tables(0).Rows(212).Item(3) = myDefinitions.Aux_Inputs_Strings(16)
            ' Row 1 takes the last entry, 17. Aux_Inputs_Strings must hold at least eighteen
            ' entries, or this write throws and the function returns False after every other cell
            ' has been filled.
            frmMain.DataSet_string.Tables(0).Rows(1).Item(3) = myDefinitions.Aux_Inputs_Strings(17)

            ' The grid is bound only after every cell is written, so it receives a fully filled
            ' table. A failure before this point leaves the grid unbound by this call.
            frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)

        Catch ex As Exception
            ' Every exception from the body lands here, and the exception object is not used. The
            ' caller learns only that some step failed, not which row, and the cells and table
            ' name written before the failure stay changed.
            Return False
        End Try
        ' Reached only when every write and the binding succeed. The returned True is the caller's
        ' only sign that the table and grid hold the new values.
        Return True
    End Function

End Module
