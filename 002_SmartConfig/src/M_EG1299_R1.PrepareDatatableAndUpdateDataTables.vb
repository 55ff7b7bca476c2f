Partial Module M_EG1299_R1

    ''' <summary>
    ''' Fills column 3 of table 0 from Parameter_array_1_5 for review. The array must hold at least
    ''' 125 rows and 6 columns, and the table at least 120 rows with 4 columns.
    ''' </summary>
    Friend Function PrepareDatatable_1_5() As Boolean
        Dim letter As Char
        'prepare table
        Dim Serial_number As String = "ABC123DE4567"

        'Prepare table


        frmMain.DataSet_string.Tables(0).TableName = "EG 1299"

        'PROTECTIONS
        frmMain.DataSet_string.Tables(0).Rows(1)(3) = GetStringFromInteger(Parameter_array_1_5(0, 0), 151) '"ENABLED" '"Over Load Alarm"
        frmMain.DataSet_string.Tables(0).Rows(2)(3) = GetStringFromInteger(Parameter_array_1_5(1, 0), 151) '"ENABLED" '"Under voltage"
        ' A scaled value is column 0 divided by the divisor in column 5. Both are Integers, so
        ' VB's "/" gives a Double, e.g. 6 / 10 = 0.6. A divisor of 0 does not throw: the cell
        ' shows Infinity, or NaN when the value is also 0.
        frmMain.DataSet_string.Tables(0).Rows(3)(3) = Parameter_array_1_5(2, 0) / Parameter_array_1_5(2, 5) '"0.6" '"Under voltage trip level [sec]"
        frmMain.DataSet_string.Tables(0).Rows(4)(3) = GetStringFromInteger(Parameter_array_1_5(3, 0), 151) '"ENABLED" '"Over voltage"
        frmMain.DataSet_string.Tables(0).Rows(5)(3) = Parameter_array_1_5(4, 0) / Parameter_array_1_5(4, 5) '"1.5" '"Over voltage trip level [sec]"

        'GENERATOR PROTECTIONS 1
        frmMain.DataSet_string.Tables(0).Rows(6)(3) = GetStringFromInteger(Parameter_array_1_5(5, 0), 184) '"DISABLED" '"Phase seq alarm"
        frmMain.DataSet_string.Tables(0).Rows(7)(3) = GetStringFromInteger(Parameter_array_1_5(6, 0), 198) '"NO" '"Failure to close alarm"
        ' The twelve characters of the serial number are stored as character codes in rows 113 to
        ' 124 of the parameter array. The seeded string is only a template, and its length must be
        ' at least twelve because every position from 0 to 11 is removed and replaced. A shorter
        ' template makes Remove throw.
        For i = 0 To 11
            ' Convert.ToChar throws an OverflowException for a code below 0 or above 65535.
            ' Nothing here catches it, so one bad stored code aborts the whole table fill. A code
            ' of 0 puts a NUL character into the shown serial.
            letter = Convert.ToChar(Parameter_array_1_5(113 + i, 0))
            Serial_number = Serial_number.Remove(i, 1)
            Serial_number = Serial_number.Insert(i, letter)
        Next

        frmMain.DataSet_string.Tables(0).Rows(8)(3) = Serial_number
        ' Row 8 holds the serial number, so from this parameter on the row number is two above the
        ' array index.
        frmMain.DataSet_string.Tables(0).Rows(9)(3) = GetStringFromInteger(Parameter_array_1_5(7, 0), 5) '"DISABLED" '"GB2Sync"

        'LOAD CONTROL
        frmMain.DataSet_string.Tables(0).Rows(11)(3) = GetStringFromInteger(Parameter_array_1_5(8, 0), 166) '"False" '"Freq + Active Power"
        frmMain.DataSet_string.Tables(0).Rows(12)(3) = GetStringFromInteger(Parameter_array_1_5(9, 0), 153) '"False" '/47.45
        frmMain.DataSet_string.Tables(0).Rows(13)(3) = GetStringFromInteger(Parameter_array_1_5(10, 0), 55) '"False" '"Nominal frequency"
        frmMain.DataSet_string.Tables(0).Rows(14)(3) = Parameter_array_1_5(11, 0) / Parameter_array_1_5(11, 5) '"0.04" '"Frequency proportional band [%]"
        frmMain.DataSet_string.Tables(0).Rows(15)(3) = GetStringFromInteger(Parameter_array_1_5(12, 0), 5) '"False" '"Battery switch on set [V]"

        'VOLTAGE/REACTIVE POWER CONT
        frmMain.DataSet_string.Tables(0).Rows(17)(3) = GetStringFromInteger(Parameter_array_1_5(13, 0), 166) '"False" '"Freq + Active Power"
        frmMain.DataSet_string.Tables(0).Rows(18)(3) = GetStringFromInteger(Parameter_array_1_5(14, 0), 153) '"False" '/47.45
        frmMain.DataSet_string.Tables(0).Rows(19)(3) = GetStringFromInteger(Parameter_array_1_5(15, 0), 55) '"False" '"Nominal frequency"
        frmMain.DataSet_string.Tables(0).Rows(20)(3) = Parameter_array_1_5(16, 0) / Parameter_array_1_5(16, 5) '"0.04" '"Frequency proportional band [%]"
        frmMain.DataSet_string.Tables(0).Rows(21)(3) = GetStringFromInteger(Parameter_array_1_5(17, 0), 5) '"False" '"Failure to close alarm"

        'MAINS PROTECTION
        frmMain.DataSet_string.Tables(0).Rows(23)(3) = GetStringFromInteger(Parameter_array_1_5(18, 0), 166) '"False" '"Freq + Active Power"
        frmMain.DataSet_string.Tables(0).Rows(24)(3) = GetStringFromInteger(Parameter_array_1_5(19, 0), 153) '"False" '/47.45
        frmMain.DataSet_string.Tables(0).Rows(25)(3) = GetStringFromInteger(Parameter_array_1_5(20, 0), 55) '"False" '"Nominal frequency"
        frmMain.DataSet_string.Tables(0).Rows(26)(3) = Parameter_array_1_5(21, 0) / Parameter_array_1_5(21, 5) '"0.04" '"Frequency proportional band [%]"
        frmMain.DataSet_string.Tables(0).Rows(27)(3) = GetStringFromInteger(Parameter_array_1_5(22, 0), 5) '"False" '"Failure to close alarm"

        'Speed governor control
        frmMain.DataSet_string.Tables(0).Rows(29)(3) = GetStringFromInteger(Parameter_array_1_5(23, 0), 166) '"False" '"Freq + Active Power"
        frmMain.DataSet_string.Tables(0).Rows(30)(3) = GetStringFromInteger(Parameter_array_1_5(24, 0), 153) '"False" '/47.45
        frmMain.DataSet_string.Tables(0).Rows(31)(3) = GetStringFromInteger(Parameter_array_1_5(25, 0), 55) '"False" '"Nominal frequency"
        frmMain.DataSet_string.Tables(0).Rows(32)(3) = Parameter_array_1_5(26, 0) / Parameter_array_1_5(26, 5) '"0.04" '"Frequency proportional band [%]"
        frmMain.DataSet_string.Tables(0).Rows(33)(3) = GetStringFromInteger(Parameter_array_1_5(27, 0), 5) '"False" '"Failure to close alarm"

        'GC Configuration
        frmMain.DataSet_string.Tables(0).Rows(35)(3) = GetStringFromInteger(Parameter_array_1_5(28, 0), 166) '"False" '"Freq + Active Power"
        frmMain.DataSet_string.Tables(0).Rows(36)(3) = GetStringFromInteger(Parameter_array_1_5(29, 0), 153) '"False" '/47.45
        frmMain.DataSet_string.Tables(0).Rows(37)(3) = GetStringFromInteger(Parameter_array_1_5(30, 0), 55) '"False" '"Nominal frequency"
        frmMain.DataSet_string.Tables(0).Rows(38)(3) = Parameter_array_1_5(31, 0) / Parameter_array_1_5(31, 5) ' "0.04" '"Frequency proportional band [%]"
        frmMain.DataSet_string.Tables(0).Rows(39)(3) = GetStringFromInteger(Parameter_array_1_5(32, 0), 96) ' "50" '"Minimum position of load control at Pn [%]"
        frmMain.DataSet_string.Tables(0).Rows(40)(3) = GetStringFromInteger(Parameter_array_1_5(33, 0), 167)  '"Pulse" '"Position output at freq under"
        frmMain.DataSet_string.Tables(0).Rows(41)(3) = GetStringFromInteger(Parameter_array_1_5(34, 0), 96)  '"50" '"Minimum position of load control at Pn [%]"
        frmMain.DataSet_string.Tables(0).Rows(42)(3) = GetStringFromInteger(Parameter_array_1_5(35, 0), 167)  '"Pulse" '"Position output at freq under"
        frmMain.DataSet_string.Tables(0).Rows(43)(3) = GetStringFromInteger(Parameter_array_1_5(36, 0), 96)   '"50" '"Minimum position of load control at Pn [%]"
        frmMain.DataSet_string.Tables(0).Rows(44)(3) = GetStringFromInteger(Parameter_array_1_5(37, 0), 167)   '"Pulse" '"Position output at freq under"
        frmMain.DataSet_string.Tables(0).Rows(45)(3) = GetStringFromInteger(Parameter_array_1_5(38, 0), 96)   '"50" '"Minimum position of load control at Pn [%]"
        frmMain.DataSet_string.Tables(0).Rows(46)(3) = GetStringFromInteger(Parameter_array_1_5(39, 0), 167)   '"Pulse" '"Position output at freq under"
        frmMain.DataSet_string.Tables(0).Rows(47)(3) = GetStringFromInteger(Parameter_array_1_5(40, 0), 96)     '"50" '"Minimum position of load control at Pn [%]"
        frmMain.DataSet_string.Tables(0).Rows(48)(3) = GetStringFromInteger(Parameter_array_1_5(41, 0), 167)    '"Pulse" '"Position output at freq under"
        frmMain.DataSet_string.Tables(0).Rows(49)(3) = GetStringFromInteger(Parameter_array_1_5(42, 0), 96)    '"50" '"Minimum position of load control at Pn [%]"
        frmMain.DataSet_string.Tables(0).Rows(50)(3) = GetStringFromInteger(Parameter_array_1_5(43, 0), 167)    '"Pulse" '"Position output at freq under"
        frmMain.DataSet_string.Tables(0).Rows(51)(3) = Parameter_array_1_5(44, 0) / Parameter_array_1_5(44, 5)  '"10" '"Activation time [sec]"
        frmMain.DataSet_string.Tables(0).Rows(52)(3) = Parameter_array_1_5(45, 0) / Parameter_array_1_5(45, 5)  '"10" '"Deactivation time [sec]"
        frmMain.DataSet_string.Tables(0).Rows(53)(3) = Parameter_array_1_5(46, 0) / Parameter_array_1_5(46, 5) '"1" '"Operating time [sec]"
        frmMain.DataSet_string.Tables(0).Rows(54)(3) = Parameter_array_1_5(47, 0) / Parameter_array_1_5(47, 5) '"1" '"Operating time [sec]"
        frmMain.DataSet_string.Tables(0).Rows(55)(3) = Parameter_array_1_5(48, 0) / Parameter_array_1_5(48, 5)  '"1" '"Operating time [sec]"
        frmMain.DataSet_string.Tables(0).Rows(56)(3) = Parameter_array_1_5(49, 0) / Parameter_array_1_5(49, 5) '"1" '"Operating time [sec]"

        ' The shown value is (stored + 1) * 2, e.g. a stored 24 shows as "50". It is converted to
        ' text here, unlike the scaled rows.
        frmMain.DataSet_string.Tables(0).Rows(57)(3) = Convert.ToString((Parameter_array_1_5(50, 0) + 1) * 2)  '"Pulse lenght [%]"
        frmMain.DataSet_string.Tables(0).Rows(58)(3) = GetStringFromInteger(Parameter_array_1_5(51, 0), 194) ' "DISABLED" '"Hz Def Band"
        frmMain.DataSet_string.Tables(0).Rows(59)(3) = Parameter_array_1_5(52, 0) / Parameter_array_1_5(52, 5) '"0.1" '"Hz Def Band [Hz]"
        frmMain.DataSet_string.Tables(0).Rows(60)(3) = Parameter_array_1_5(53, 0) / Parameter_array_1_5(53, 5) '"0.1" '"Hz Def Band [Hz]"

        'Mains Decoupling
        frmMain.DataSet_string.Tables(0).Rows(61)(3) = (Parameter_array_1_5(54, 0) / 10) '"1" '"Trip Delay[sec]"
        frmMain.DataSet_string.Tables(0).Rows(62)(3) = GetStringFromInteger(Parameter_array_1_5(55, 0), 175)   '$ "Pulse" '"Spd Gov Pos Output"
        frmMain.DataSet_string.Tables(0).Rows(63)(3) = Parameter_array_1_5(56, 0) / Parameter_array_1_5(56, 5)   '"10" '"Activation time [sec]"
        frmMain.DataSet_string.Tables(0).Rows(64)(3) = GetStringFromInteger(Parameter_array_1_5(57, 0), 153)  '"False" '/47.45
        frmMain.DataSet_string.Tables(0).Rows(65)(3) = Parameter_array_1_5(58, 0) / Parameter_array_1_5(58, 5)    '"10" '"Activation time [sec]"
        frmMain.DataSet_string.Tables(0).Rows(66)(3) = Parameter_array_1_5(59, 0) / Parameter_array_1_5(59, 5)  '"5" '"Deactivation time [sec]"
        frmMain.DataSet_string.Tables(0).Rows(67)(3) = GetStringFromInteger(Parameter_array_1_5(60, 0), 153)   '"False" '/47.45
        frmMain.DataSet_string.Tables(0).Rows(68)(3) = Parameter_array_1_5(61, 0) / Parameter_array_1_5(61, 5)    '"10" '"Activation time [sec]"
        frmMain.DataSet_string.Tables(0).Rows(69)(3) = Parameter_array_1_5(62, 0) / Parameter_array_1_5(62, 5)  '"5" '"Deactivation time [sec]"
        ' Shown unscaled, because column 5 is not applied to this value.
        frmMain.DataSet_string.Tables(0).Rows(70)(3) = Convert.ToDouble(Parameter_array_1_5(63, 0))

        'ENGINE CONTROL
        frmMain.DataSet_string.Tables(0).Rows(71)(3) = GetStringFromInteger(Parameter_array_1_5(64, 0), 171)  '"Pulse" '"Speed gov out pulse limit"
        frmMain.DataSet_string.Tables(0).Rows(72)(3) = GetStringFromInteger(Parameter_array_1_5(65, 0), 188)  '"Pulse" '"AVR output pulse limit"
        frmMain.DataSet_string.Tables(0).Rows(73)(3) = GetStringFromInteger(Parameter_array_1_5(66, 0), 202)  '"No_Frequency" '"Stop mode"
        ''BLOCK MODE DISABLED BECAUSE IMPROVED HERE   '"No frequency" '"Start method"
        frmMain.DataSet_string.Tables(0).Rows(74)(3) = Convert.ToDouble(Parameter_array_1_5(67, 0))  '"0"  '"Nomial Frequency[Hz]"
        frmMain.DataSet_string.Tables(0).Rows(75)(3) = Convert.ToDouble(Parameter_array_1_5(68, 0)) '"0"  '"Nominal speed [rpm]"
        frmMain.DataSet_string.Tables(0).Rows(76)(3) = GetStringFromInteger(Parameter_array_1_5(69, 0), 151)   '$ "ENABLED" '"Alarm Over Speed"
        frmMain.DataSet_string.Tables(0).Rows(77)(3) = Parameter_array_1_5(70, 0) / Parameter_array_1_5(70, 5)   '"5" '"Prepare delay"
        frmMain.DataSet_string.Tables(0).Rows(78)(3) = Parameter_array_1_5(71, 0) / Parameter_array_1_5(71, 5)    '"15" '"AVR delay"
        frmMain.DataSet_string.Tables(0).Rows(79)(3) = Parameter_array_1_5(72, 0) / Parameter_array_1_5(72, 5)   '"1" '"Starter 1 release delay"
        frmMain.DataSet_string.Tables(0).Rows(80)(3) = Parameter_array_1_5(73, 0) / Parameter_array_1_5(73, 5)   '"2" '"Starter 2 release delay"
        frmMain.DataSet_string.Tables(0).Rows(81)(3) = Parameter_array_1_5(74, 0) / Parameter_array_1_5(74, 5)  '"1" '"Starter 1 attempt time"
        frmMain.DataSet_string.Tables(0).Rows(82)(3) = Parameter_array_1_5(75, 0) / Parameter_array_1_5(75, 5)  '"2" '"Starter 2 attempt time"
        frmMain.DataSet_string.Tables(0).Rows(83)(3) = Parameter_array_1_5(76, 0) / Parameter_array_1_5(76, 5) '"5" '"Starter attempt break time"
        frmMain.DataSet_string.Tables(0).Rows(84)(3) = Parameter_array_1_5(77, 0) / Parameter_array_1_5(77, 5)  '"5" '"Starter attempt break time"
        frmMain.DataSet_string.Tables(0).Rows(85)(3) = Parameter_array_1_5(78, 0) / Parameter_array_1_5(78, 5)  '"3" '"Number of start attempts"
        frmMain.DataSet_string.Tables(0).Rows(86)(3) = Parameter_array_1_5(79, 0) / Parameter_array_1_5(79, 5)  '"40" '"Stabilization time"
        frmMain.DataSet_string.Tables(0).Rows(87)(3) = Parameter_array_1_5(80, 0) / Parameter_array_1_5(80, 5) ' "15" '"Overcranking time"
        frmMain.DataSet_string.Tables(0).Rows(88)(3) = Parameter_array_1_5(81, 0) / Parameter_array_1_5(81, 5) '"10" '"Cooling down time"
        frmMain.DataSet_string.Tables(0).Rows(89)(3) = Parameter_array_1_5(82, 0) / Parameter_array_1_5(82, 5) '"5" '"Stop solenoid time"

        frmMain.DataSet_string.Tables(0).Rows(90)(3) = Parameter_array_1_5(83, 0) / Parameter_array_1_5(83, 5)  '"15" '"Stop failure time"
        frmMain.DataSet_string.Tables(0).Rows(91)(3) = Parameter_array_1_5(84, 0) / Parameter_array_1_5(84, 5)  '"2" '"Cool down at GB Open separate Time"
        frmMain.DataSet_string.Tables(0).Rows(92)(3) = Parameter_array_1_5(85, 0) / Parameter_array_1_5(85, 5)  '"0" '"Preglow time"
        frmMain.DataSet_string.Tables(0).Rows(93)(3) = Parameter_array_1_5(86, 0) / Parameter_array_1_5(86, 5)  '"15" '"Preglow time"


        frmMain.DataSet_string.Tables(0).Rows(94)(3) = Parameter_array_1_5(87, 0) / Parameter_array_1_5(87, 5) '"10" '" Ramp Up Time[sec]"
        frmMain.DataSet_string.Tables(0).Rows(95)(3) = Parameter_array_1_5(88, 0) / Parameter_array_1_5(88, 5) '"05" '" Over Ramp Time[sec]"
        frmMain.DataSet_string.Tables(0).Rows(96)(3) = Parameter_array_1_5(89, 0) / Parameter_array_1_5(89, 5) '"1" '" Over Speed Trip Imp [sec]"
        frmMain.DataSet_string.Tables(0).Rows(97)(3) = Parameter_array_1_5(90, 0) / Parameter_array_1_5(90, 5) '"50" '"Select Source for Generator volts[%,Vn]"
        frmMain.DataSet_string.Tables(0).Rows(98)(3) = Parameter_array_1_5(91, 0) / Parameter_array_1_5(91, 5) '"15" '"AVR Rampup [sec]"
        frmMain.DataSet_string.Tables(0).Rows(99)(3) = Parameter_array_1_5(92, 0) / Parameter_array_1_5(92, 5) '"0" '"GB Pro Source [% Vn]"
        frmMain.DataSet_string.Tables(0).Rows(100)(3) = Parameter_array_1_5(93, 0) / Parameter_array_1_5(93, 5) '"0" '"Mains CB Pro Source[% Vn]"
        frmMain.DataSet_string.Tables(0).Rows(101)(3) = Parameter_array_1_5(94, 0) / Parameter_array_1_5(94, 5) '"1" '"Select Source for Generator Power [% Pn]"
        frmMain.DataSet_string.Tables(0).Rows(102)(3) = Parameter_array_1_5(95, 0) / Parameter_array_1_5(95, 5) '"2" '"Generator power Pulse Size [% Pn]"
        frmMain.DataSet_string.Tables(0).Rows(103)(3) = Parameter_array_1_5(96, 0) / Parameter_array_1_5(96, 5) '"3" '"Dynamic notch time out delay[sec]"
        frmMain.DataSet_string.Tables(0).Rows(104)(3) = Parameter_array_1_5(97, 0) / Parameter_array_1_5(97, 5) '"2" '"Mains and Gen Active Power Min Pulse"
        frmMain.DataSet_string.Tables(0).Rows(105)(3) = Parameter_array_1_5(98, 0) / Parameter_array_1_5(98, 5) '"5" '"Mains and Gen Reactive Power Min Pulse"
        frmMain.DataSet_string.Tables(0).Rows(106)(3) = Parameter_array_1_5(99, 0) / Parameter_array_1_5(99, 5) '"5" '"Mains and Gen Reactive Power Min Pulse"
        frmMain.DataSet_string.Tables(0).Rows(107)(3) = Parameter_array_1_5(100, 0) / Parameter_array_1_5(100, 5) '"2" '"Mains and Gen Reactive Power Min Pulse"
        frmMain.DataSet_string.Tables(0).Rows(108)(3) = Parameter_array_1_5(101, 0) / Parameter_array_1_5(101, 5) '"2" '"Mains and Gen Reactive Power Min Pulse"
        frmMain.DataSet_string.Tables(0).Rows(109)(3) = Parameter_array_1_5(102, 0) / Parameter_array_1_5(102, 5) '"10" '"Mains and Gen Reactive Power Max Pulse"

        frmMain.DataSet_string.Tables(0).Rows(110)(3) = Parameter_array_1_5(103, 0) / Parameter_array_1_5(103, 5) '"10" '"Mains and Gen Reactive Power Max Pulse"

        frmMain.DataSet_string.Tables(0).Rows(111)(3) = Parameter_array_1_5(104, 0) / Parameter_array_1_5(104, 5) '"8" '"AVR startup amplitude ager end[% of chargen RMS l-l]"
        frmMain.DataSet_string.Tables(0).Rows(112)(3) = Parameter_array_1_5(105, 0) / Parameter_array_1_5(105, 5) '"8" '"AVR startup amplitude ager end[% of chargen RMS l-l]"
        frmMain.DataSet_string.Tables(0).Rows(113)(3) = Parameter_array_1_5(106, 0) / Parameter_array_1_5(106, 5) '"8" '"AVR startup amplitude ager end[% of chargen RMS l-l]"
        frmMain.DataSet_string.Tables(0).Rows(114)(3) = Parameter_array_1_5(107, 0) / Parameter_array_1_5(107, 5) '"8" '"AVR startup amplitude ager end[% of chargen RMS l-l]"
        frmMain.DataSet_string.Tables(0).Rows(115)(3) = Parameter_array_1_5(108, 0) / Parameter_array_1_5(108, 5) '"8" '"AVR startup amplitude ager end[% of chargen RMS l-l]"
        ' These four rows show raw Integer values without division, so no fraction can appear in
        ' them.
        frmMain.DataSet_string.Tables(0).Rows(116)(3) = Convert.ToDouble(Parameter_array_1_5(109, 0)) '"0.25" '"AVR startup amplitude ager end[% of chargen RMS l-l]"
        frmMain.DataSet_string.Tables(0).Rows(117)(3) = Convert.ToDouble(Parameter_array_1_5(110, 0))  '"0.25" '"AVR startup amplitude ager end[% of chargen RMS l-l]"
        frmMain.DataSet_string.Tables(0).Rows(118)(3) = Convert.ToDouble(Parameter_array_1_5(111, 0))  '"0.5" '"Mains and Gen Reactive Power Max Pulse"
        frmMain.DataSet_string.Tables(0).Rows(119)(3) = Convert.ToDouble(Parameter_array_1_5(112, 0))  '"0.5" '"Mains and Gen Reactive Power Max Pulse"

        ' The auxiliary labels are written last, into rows 0, 10, 16, 22, 28 and 34, which none of
        ' the parameter writes above touch. Aux_Inputs_Strings needs at least six entries.
        frmMain.DataSet_string.Tables(0).Rows(10)(3) = Aux_Inputs_Strings(0)
        frmMain.DataSet_string.Tables(0).Rows(16)(3) = Aux_Inputs_Strings(1)
        frmMain.DataSet_string.Tables(0).Rows(22)(3) = Aux_Inputs_Strings(2)
        frmMain.DataSet_string.Tables(0).Rows(28)(3) = Aux_Inputs_Strings(3)
        frmMain.DataSet_string.Tables(0).Rows(34)(3) = Aux_Inputs_Strings(4)
        frmMain.DataSet_string.Tables(0).Rows(0)(3) = Aux_Inputs_Strings(5)

        ' The grid is bound to this same DataTable object, so later changes to its cells, such as
        ' those from UpdateDataTablesForVals15, show in the grid.
        frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)
        ' There is no Try block, so any exception propagates to the caller, and True is the only
        ' value this function returns.
        PrepareDatatable_1_5 = True
    End Function

    ''' <summary>
    ''' Rewrites column 3 of table 0 from the current parameter values, returning False instead of
    ''' throwing when anything fails.
    ''' </summary>
    Friend Function UpdateDataTablesForVals15() As Boolean
        Try
            ' The auxiliary labels go in rows 0, 10, 16, 22, 28 and 34, and none of the loops
            ' below write those rows, so writing them first does not get them overwritten.
            ' Aux_Inputs_Strings needs at least six entries.
            frmMain.DataSet_string.Tables(0).Rows(10)(3) = Aux_Inputs_Strings(0)
            frmMain.DataSet_string.Tables(0).Rows(16)(3) = Aux_Inputs_Strings(1)
            frmMain.DataSet_string.Tables(0).Rows(22)(3) = Aux_Inputs_Strings(2)
            frmMain.DataSet_string.Tables(0).Rows(28)(3) = Aux_Inputs_Strings(3)
            frmMain.DataSet_string.Tables(0).Rows(34)(3) = Aux_Inputs_Strings(4)
            frmMain.DataSet_string.Tables(0).Rows(0)(3) = Aux_Inputs_Strings(5)
            'PROTECTIONS
            For i = 0 To 6
                ' Every row in this method is written as the plain quotient. Rows that
                ' PrepareDatatable_1_5 shows as GetStringFromInteger text, the pulse length row
                ' and the fixed-divisor trip delay row therefore get the quotient here instead.
                ' Row 8, the serial number, is never written and keeps its earlier value.
                frmMain.DataSet_string.Tables(0).Rows(1 + i)(3) = Parameter_array_1_5(0 + i, 0) / Parameter_array_1_5(0 + i, 5)
            Next i

            'GENERATOR PROTECTIONS 1

            frmMain.DataSet_string.Tables(0).Rows(9)(3) = Parameter_array_1_5(7, 0) / Parameter_array_1_5(7, 5)
            'LOAD CONTROL+ VOLTAGE / REACTIVE POWER CONTROL
            For i = 0 To 4
                ' Each section skips one row that holds an auxiliary label, so the row offset
                ' grows by one per section. Indices 8 to 12 go to rows 11 to 15, 13 to 17 go to
                ' rows 17 to 21, and so on.
                frmMain.DataSet_string.Tables(0).Rows(11 + i)(3) = Parameter_array_1_5(8 + i, 0) / Parameter_array_1_5(8 + i, 5)
            Next
            For i = 0 To 4
                frmMain.DataSet_string.Tables(0).Rows(17 + i)(3) = Parameter_array_1_5(13 + i, 0) / Parameter_array_1_5(13 + i, 5)
            Next

            'MAINS PROTECTION + SPEED GOVERNOR CONTROL
            For i = 0 To 4
                frmMain.DataSet_string.Tables(0).Rows(23 + i)(3) = Parameter_array_1_5(18 + i, 0) / Parameter_array_1_5(18 + i, 5)
            Next
            For i = 0 To 4
                frmMain.DataSet_string.Tables(0).Rows(29 + i)(3) = Parameter_array_1_5(23 + i, 0) / Parameter_array_1_5(23 + i, 5)
            Next

            'GC Config

            For i = 0 To 84
                ' Indices 28 to 112 map to rows 35 to 119, so this one pass covers everything from
                ' the GC configuration to the end of the table. Here the array needs at least 113
                ' rows and 6 columns, and the table at least 120 rows; otherwise the exception is
                ' caught below.
                frmMain.DataSet_string.Tables(0).Rows(35 + i)(3) = Parameter_array_1_5(28 + i, 0) / Parameter_array_1_5(28 + i, 5)
            Next


        Catch ex As Exception
            ' Any failure lands here, such as an array or table smaller than the indices used.
            ' Rows written before the failure keep their new values, so the table can be left
            ' partly updated when False is returned.
            MsgBox("Some files are corrupted. Please reinstall the software.")
            Return False
        End Try
        Return True
    End Function

End Module
