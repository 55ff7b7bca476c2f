Imports System.Windows.Forms
Imports System.Xml.XPath
Imports System.Math
Imports System.Array
Imports System.Runtime.InteropServices
Imports System.Threading

Imports System.Management
Imports System.Data.SqlClient
Imports System.Security.Cryptography

Imports Microsoft.VisualBasic.FileIO

Imports SmartConfig.ModbusSerialOverTCP
Imports SEDEMAC.SerialWin32
Imports SEDEMAC.CRC
Imports SEDEMAC.MyFunctions
Imports SEDEMAC.Definitions
Imports SEDEMAC.Rs232
Imports SEDEMAC.Modbus
Imports SEDEMAC.MACFunctions
Imports SEDEMAC.FieldLogger
Imports SEDEMAC.FlashMagicARM

Partial Module M_GC1200_R6

    ''' <summary>
    ''' Copies every controller parameter into column 3 of the first table of
    ''' frmMain.DataSet_string, then binds that table to the grid on frmFinalise. Columns 0 to 2 are
    ''' never written here. Returns True only when every write and the binding finished; any
    ''' exception returns False.
    ''' </summary>
    Function PrepareDataTable_GC1200_R6() As Boolean

        ' Everything runs in one Try, so a failure at any row stops the rest. Cells already
        ' written keep their new values, later cells keep their old ones, and the grid is not
        ' rebound. The table needs at least 341 rows, because index 340 is written, and at least 4
        ' columns. The array's first index must reach 330 and its second index must reach 5.
        Try

            ' Only this exact device name gets the SGC121 table name. Any other value, including
            ' an empty one, gets the GC1200_R6 name. All rows below are filled the same way for
            ' both names, so the table name is the only difference.
            If frmMain.ProductProperties.DeviceName = "SGC121 (R1.0)" Then
                frmMain.DataSet_string.Tables(0).TableName = "ParameterSet_SGC121_R1"
            Else
                frmMain.DataSet_string.Tables(0).TableName = "ParameterSet_GC1200_R6"
            End If

            ''''''''''''''''''''''''''''''
            '' CURRENT SETTINGS TAB
            frmMain.DataSet_string.Tables(0).Rows(1).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(0, 0), 193) ' "Event log 1"
            ' Mapping rule: parameter index i goes to row i + 1 + the number of text rows before
            ' it. The text rows are 0, 29, 35, 41, 47, 53, 60, 92, 128 and 160, all filled from
            ' Aux_Inputs_Strings32 at the end. So indexes 0 to 26 land in rows 1 to 27, index 58
            ' lands in row 65, and from index 151 on the offset is 10 (index 330 lands in row
            ' 340). Adding a parameter or a text row shifts every later pair.
            frmMain.DataSet_string.Tables(0).Rows(2).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(1, 0), 151) ' "Long Genset 1"
            frmMain.DataSet_string.Tables(0).Rows(3).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(2, 0), 151) '"Long Mains 1"
            frmMain.DataSet_string.Tables(0).Rows(4).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(3, 0), 151) ' "Long Bus 1"
            frmMain.DataSet_string.Tables(0).Rows(5).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(4, 0), 151) ' "Long Load 1"
            frmMain.DataSet_string.Tables(0).Rows(6).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(5, 0), 149) '"Measuring Mains Genset (88)"
            ' A scaled value is the raw value in column 0 divided by that parameter's own divisor
            ' in column 5. For example, raw 125 with divisor 10 shows 12.5. If the array holds
            ' integer types, VB's "/" gives a Double, so a zero divisor puts Infinity or NaN in
            ' the cell instead of throwing.
            frmMain.DataSet_string.Tables(0).Rows(7).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(6, 0) / Parameter_array_GC1200_R6(6, 5)) ' "Vector Shift (54)"
            frmMain.DataSet_string.Tables(0).Rows(8).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(7, 0), 151) '"Long Genset 2"
            frmMain.DataSet_string.Tables(0).Rows(9).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(8, 0), 182) '"Power Up Behaviour"
            frmMain.DataSet_string.Tables(0).Rows(10).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(9, 0) / Parameter_array_GC1200_R6(9, 5)) ' "Handabow Response (109)"
            frmMain.DataSet_string.Tables(0).Rows(11).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(10, 0), 184) '  "Beep Inverse Volatege"
            frmMain.DataSet_string.Tables(0).Rows(12).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(11, 0), 198) '  "Platform Function 1 (200.0)"

            ' Backlight
            frmMain.DataSet_string.Tables(0).Rows(13).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(12, 0), 151) ' "Backlight Timeout"
            ' This row must be written before the check below, which reads back the text stored
            ' here.
            frmMain.DataSet_string.Tables(0).Rows(14).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(13, 0), 200) ' "Backlight Brightness"
            ' If row 14 decoded to "Weekly", the sleep timeout is decoded to text as well. Any
            ' other result shows it as a plain number.
            If frmMain.DataSet_string.Tables(0).Rows(14).Item(3) = "Weekly" Then ' Word is from the "Startup and timeout" range, so special treatment is needed
                frmMain.DataSet_string.Tables(0).Rows(15).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(14, 0), 199) ' "Backlight Sleep Timeout"
            Else
                ' No column 5 divisor is applied here, so raw 30 shows 30.
                frmMain.DataSet_string.Tables(0).Rows(15).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(14, 0)) ' "Backlight Sleep Timeout"
            End If

            ' This divides by a fixed 100 instead of the column 5 divisor, so raw 7550 shows 75.5.
            ' Converting to Double before dividing keeps the fraction.
            frmMain.DataSet_string.Tables(0).Rows(16).Item(3) = (Convert.ToDouble(Parameter_array_GC1200_R6(15, 0)) / 100) ' "Backlight on (%)"
            frmMain.DataSet_string.Tables(0).Rows(17).Item(3) = (Convert.ToDouble(Parameter_array_GC1200_R6(16, 0)) / 100) ' "Backlight off (%)"

            ' Display Settings
            frmMain.DataSet_string.Tables(0).Rows(18).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(17, 0), 151) ' "Main Prg Timer"
            frmMain.DataSet_string.Tables(0).Rows(19).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(18, 0), 151) ' "Alarm List Prg Timer"
            ' Row 20 must be filled before the check below reads it back.
            frmMain.DataSet_string.Tables(0).Rows(20).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(19, 0), 200) ' "Display mode"
            ' Same rule as rows 14 and 15: a "Weekly" display mode makes row 21 text, and any
            ' other value leaves row 21 a raw, unscaled number.
            If frmMain.DataSet_string.Tables(0).Rows(20).Item(3) = "Weekly" Then ' Word is from the "Startup and timeout" range, so special treatment is needed
                frmMain.DataSet_string.Tables(0).Rows(21).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(20, 0), 199) ' "Display mode sleep timeout"
            Else
                frmMain.DataSet_string.Tables(0).Rows(21).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(20, 0)) ' "Display mode sleep timeout"
            End If
            ' This uses the same fixed divisor of 100 as rows 16 and 17, so raw 2500 shows 25.
            frmMain.DataSet_string.Tables(0).Rows(22).Item(3) = (Convert.ToDouble(Parameter_array_GC1200_R6(21, 0)) / 100) ' "Favorite Screen Brightness On (%)"
            frmMain.DataSet_string.Tables(0).Rows(23).Item(3) = (Convert.ToDouble(Parameter_array_GC1200_R6(22, 0)) / 100) ' "Favorite Screen Brightness Off (%)"

            frmMain.DataSet_string.Tables(0).Rows(24).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(23, 0), 151) ' "Startup Screen Timeout"
            frmMain.DataSet_string.Tables(0).Rows(25).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(24, 0), 151) '"3DV Rotational Hold Timeout"
            frmMain.DataSet_string.Tables(0).Rows(26).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(25, 0) / Parameter_array_GC1200_R6(25, 5)) ' "3DV Rotational Hold Increment"
            frmMain.DataSet_string.Tables(0).Rows(27).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(26, 0) / Parameter_array_GC1200_R6(26, 5)) ' "3DV Rotational Hold Decrement"

            ''''''''''''''''''''''''''''''
            '' PARAMETER SETTINGS TAB
            ' PI controller
            frmMain.DataSet_string.Tables(0).Rows(65).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(58, 0), 151) ' "Integration Time (I-part)"
            ' The PI controller rows alternate between list-decoded values and scaled gains. Keep
            ' each index with its own conversion when reordering.
            frmMain.DataSet_string.Tables(0).Rows(66).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(59, 0) / Parameter_array_GC1200_R6(59, 5)) ' "Proportional Gain (P-part)"
            frmMain.DataSet_string.Tables(0).Rows(67).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(60, 0), 151) ' "Integration Time (I-part)"
            frmMain.DataSet_string.Tables(0).Rows(68).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(61, 0) / Parameter_array_GC1200_R6(61, 5)) ' "Proportional Gain (P-part)"
            frmMain.DataSet_string.Tables(0).Rows(69).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(62, 0), 157) ' "Time-alarm Relay Number"


            ' Analogue Loads
            frmMain.DataSet_string.Tables(0).Rows(97).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(89, 0), 151) ' "Setpoint 1 (L1)"
            frmMain.DataSet_string.Tables(0).Rows(98).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(90, 0) / Parameter_array_GC1200_R6(90, 5)) ' "Nom Power Angle"
            frmMain.DataSet_string.Tables(0).Rows(99).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(91, 0), 151) ' "Setpoint 2 (L2)"
            frmMain.DataSet_string.Tables(0).Rows(100).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(92, 0) / Parameter_array_GC1200_R6(92, 5)) ' "Dead Band (L1..L2)"
            frmMain.DataSet_string.Tables(0).Rows(101).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(93, 0) / Parameter_array_GC1200_R6(93, 5)) ' "Allowed Error"
            frmMain.DataSet_string.Tables(0).Rows(102).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(94, 0), 151) ' "Low Failure Setpoint"
            frmMain.DataSet_string.Tables(0).Rows(103).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(95, 0) / Parameter_array_GC1200_R6(95, 5)) ' "Analogue Signal"
            frmMain.DataSet_string.Tables(0).Rows(104).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(96, 0), 157) ' "Relay Number"
            frmMain.DataSet_string.Tables(0).Rows(105).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(97, 0), 204) ' "Signal Type"

            ' Param. Spreader Load
            frmMain.DataSet_string.Tables(0).Rows(133).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(124, 0), 151) ' "Ramp-on (Setpoint 1) (K11)"
            ' The spreader load block (rows 133 to 137) and the PTO block (rows 165 to 169) use
            ' the same five-row layout and the same decoding per position.
            frmMain.DataSet_string.Tables(0).Rows(134).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(125, 0) / Parameter_array_GC1200_R6(125, 5)) ' "Ramp-off Diff (Setpoint 2) (K12)"
            frmMain.DataSet_string.Tables(0).Rows(135).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(126, 0), 151) ' "Start-delay (Setpoint 1) (K13)"
            frmMain.DataSet_string.Tables(0).Rows(136).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(127, 0) / Parameter_array_GC1200_R6(127, 5)) ' "Stop-delay Diff (Setpoint 2) (K14)"
            frmMain.DataSet_string.Tables(0).Rows(137).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(128, 0), 157) ' "Relay Number (K)"
            ' Param. PTO, Power TakeOff
            frmMain.DataSet_string.Tables(0).Rows(165).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(155, 0), 151) ' "Ramp-on (Setpoint 1) (K11)"
            frmMain.DataSet_string.Tables(0).Rows(166).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(156, 0) / Parameter_array_GC1200_R6(156, 5)) ' "Ramp-off Diff (Setpoint 2) (K12)"
            frmMain.DataSet_string.Tables(0).Rows(167).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(157, 0), 151) ' "Start-delay (Setpoint 1) (K13)"
            frmMain.DataSet_string.Tables(0).Rows(168).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(158, 0) / Parameter_array_GC1200_R6(158, 5)) ' "Stop-delay Diff (Setpoint 2) (K14)"
            frmMain.DataSet_string.Tables(0).Rows(169).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(159, 0), 157) ' "Relay Number (K)"

            ' Digital Loads

            frmMain.DataSet_string.Tables(0).Rows(28).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(27, 0), 14) ' Function
            ' Each digital input block skips one row (29, 35, 41, 47, 53). The skipped row is a
            ' text row filled from Aux_Inputs_Strings32 at the end, so anything written to it here
            ' would be overwritten.
            frmMain.DataSet_string.Tables(0).Rows(30).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(28, 0), 166) ' Low Function Active
            frmMain.DataSet_string.Tables(0).Rows(31).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(29, 0), 157) '"Relay Number"
            frmMain.DataSet_string.Tables(0).Rows(32).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(30, 0), 55) ' "Digital Input Config"
            frmMain.DataSet_string.Tables(0).Rows(33).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(31, 0) / Parameter_array_GC1200_R6(31, 5)) ' "Digital Input Time"
            frmMain.DataSet_string.Tables(0).Rows(34).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(32, 0), 14) ' Function
            frmMain.DataSet_string.Tables(0).Rows(36).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(33, 0), 166) ' Low Function Active
            frmMain.DataSet_string.Tables(0).Rows(37).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(34, 0), 157) '"Relay Number"
            frmMain.DataSet_string.Tables(0).Rows(38).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(35, 0), 55) ' "Digital Input Config"
            frmMain.DataSet_string.Tables(0).Rows(39).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(36, 0) / Parameter_array_GC1200_R6(36, 5)) ' "Digital Input Time"
            frmMain.DataSet_string.Tables(0).Rows(40).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(37, 0), 14) ' Function
            frmMain.DataSet_string.Tables(0).Rows(42).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(38, 0), 166) ' Low Function Active
            frmMain.DataSet_string.Tables(0).Rows(43).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(39, 0), 157) '"Relay Number"
            frmMain.DataSet_string.Tables(0).Rows(44).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(40, 0), 55) ' "Digital Input Config"
            frmMain.DataSet_string.Tables(0).Rows(45).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(41, 0) / Parameter_array_GC1200_R6(41, 5)) ' "Digital Input Time"
            frmMain.DataSet_string.Tables(0).Rows(46).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(42, 0), 14) ' Function
            frmMain.DataSet_string.Tables(0).Rows(48).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(43, 0), 166) ' Low Function Active
            frmMain.DataSet_string.Tables(0).Rows(49).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(44, 0), 157) '"Relay Number"
            frmMain.DataSet_string.Tables(0).Rows(50).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(45, 0), 55) ' "Digital Input Config"
            frmMain.DataSet_string.Tables(0).Rows(51).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(46, 0) / Parameter_array_GC1200_R6(46, 5)) ' "Digital Input Time"
            frmMain.DataSet_string.Tables(0).Rows(52).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(47, 0), 14) ' Function
            frmMain.DataSet_string.Tables(0).Rows(54).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(48, 0), 166) ' Low Function Active
            frmMain.DataSet_string.Tables(0).Rows(55).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(49, 0), 157) '"Relay Number"
            frmMain.DataSet_string.Tables(0).Rows(56).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(50, 0), 55) ' "Digital Input Config"
            frmMain.DataSet_string.Tables(0).Rows(57).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(51, 0) / Parameter_array_GC1200_R6(51, 5)) ' "Digital Input Time"
            ' From this block on, a type row comes before the number row. Rows 90, 158 and 126
            ' below repeat this pattern, each with a different second argument. Keep each type row
            ' paired with its own argument when moving rows.
            frmMain.DataSet_string.Tables(0).Rows(58).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(52, 0), 57) ' Digital Input type
            frmMain.DataSet_string.Tables(0).Rows(59).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(53, 0), 14) ' Digital Input Number
            frmMain.DataSet_string.Tables(0).Rows(61).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(54, 0), 166) ' Low Function Active
            frmMain.DataSet_string.Tables(0).Rows(62).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(55, 0), 157) '"Relay Number"
            frmMain.DataSet_string.Tables(0).Rows(63).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(56, 0), 55) ' "Digital Input Config"
            frmMain.DataSet_string.Tables(0).Rows(64).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(57, 0) / Parameter_array_GC1200_R6(57, 5)) ' "Digital Input Time"
            ' Rows from here are written out of sequence (90, 158, 126, then 170). None of these
            ' writes reads another cell, so only the row and index pairs matter, not their order.
            frmMain.DataSet_string.Tables(0).Rows(90).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(83, 0), 58) ' Digital Input type
            frmMain.DataSet_string.Tables(0).Rows(91).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(84, 0), 14) ' Digital Input Number
            frmMain.DataSet_string.Tables(0).Rows(93).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(85, 0), 166) ' Low Function Active
            frmMain.DataSet_string.Tables(0).Rows(94).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(86, 0), 157) '"Relay Number"
            frmMain.DataSet_string.Tables(0).Rows(95).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(87, 0), 55) ' "Digital Input Config"
            frmMain.DataSet_string.Tables(0).Rows(96).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(88, 0) / Parameter_array_GC1200_R6(88, 5)) ' "Digital Input Time"
            frmMain.DataSet_string.Tables(0).Rows(158).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(149, 0), 78) ' Digital Input type
            frmMain.DataSet_string.Tables(0).Rows(159).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(150, 0), 14) ' Digital Input Number
            frmMain.DataSet_string.Tables(0).Rows(161).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(151, 0), 166) ' Low Function Active
            frmMain.DataSet_string.Tables(0).Rows(162).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(152, 0), 157) '"Relay Number"
            frmMain.DataSet_string.Tables(0).Rows(163).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(153, 0), 55) ' "Digital Input Config"
            frmMain.DataSet_string.Tables(0).Rows(164).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(154, 0) / Parameter_array_GC1200_R6(154, 5)) ' "Digital Input Time"
            frmMain.DataSet_string.Tables(0).Rows(126).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(118, 0), 56) ' Digital Input type
            frmMain.DataSet_string.Tables(0).Rows(127).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(119, 0), 14) ' Digital Input Number
            frmMain.DataSet_string.Tables(0).Rows(129).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(120, 0), 166) ' Low Function Active
            frmMain.DataSet_string.Tables(0).Rows(130).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(121, 0), 157) '"Relay Number"
            frmMain.DataSet_string.Tables(0).Rows(131).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(122, 0), 55) ' "Digital Input Config"
            frmMain.DataSet_string.Tables(0).Rows(132).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(123, 0) / Parameter_array_GC1200_R6(123, 5)) ' "Digital Input Time"
            ' The power readings, counters and saved totals down to row 189 are each divided by
            ' their own column 5 divisor. None uses a fixed scale.
            frmMain.DataSet_string.Tables(0).Rows(170).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(160, 0) / Parameter_array_GC1200_R6(160, 5)) ' "Standby Power"
            frmMain.DataSet_string.Tables(0).Rows(171).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(161, 0) / Parameter_array_GC1200_R6(161, 5)) ' "Current Power"
            frmMain.DataSet_string.Tables(0).Rows(172).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(162, 0) / Parameter_array_GC1200_R6(162, 5)) ' "Hours Of Operation"
            frmMain.DataSet_string.Tables(0).Rows(173).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(163, 0) / Parameter_array_GC1200_R6(163, 5)) ' "SavedFuel"
            frmMain.DataSet_string.Tables(0).Rows(174).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(164, 0) / Parameter_array_GC1200_R6(164, 5)) ' "SavedCost"
            frmMain.DataSet_string.Tables(0).Rows(175).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(165, 0) / Parameter_array_GC1200_R6(165, 5)) ' "SavedHandabow"
            frmMain.DataSet_string.Tables(0).Rows(176).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(166, 0) / Parameter_array_GC1200_R6(166, 5)) ' "SavedCO2"
            frmMain.DataSet_string.Tables(0).Rows(177).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(167, 0) / Parameter_array_GC1200_R6(167, 5)) ' "Saved_Hours_Of_Operation"
            frmMain.DataSet_string.Tables(0).Rows(178).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(168, 0) / Parameter_array_GC1200_R6(168, 5)) ' "Saved_OQP"
            frmMain.DataSet_string.Tables(0).Rows(179).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(169, 0) / Parameter_array_GC1200_R6(169, 5)) ' "Saved_CO2"
            frmMain.DataSet_string.Tables(0).Rows(180).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(170, 0) / Parameter_array_GC1200_R6(170, 5)) ' "SavedFuel_TotalSaving"
            frmMain.DataSet_string.Tables(0).Rows(181).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(171, 0) / Parameter_array_GC1200_R6(171, 5)) ' "SavedHandabow_TotalSaving"
            frmMain.DataSet_string.Tables(0).Rows(182).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(172, 0) / Parameter_array_GC1200_R6(172, 5)) ' "SavedCost_TotalSaving"
            frmMain.DataSet_string.Tables(0).Rows(183).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(173, 0) / Parameter_array_GC1200_R6(173, 5)) ' "SavedCO2_TotalSaving"
            frmMain.DataSet_string.Tables(0).Rows(184).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(174, 0) / Parameter_array_GC1200_R6(174, 5)) ' "SavedFuel_TimeElapsed"
            frmMain.DataSet_string.Tables(0).Rows(185).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(175, 0) / Parameter_array_GC1200_R6(175, 5)) ' "SavedHandabow_TimeElapsed"
            frmMain.DataSet_string.Tables(0).Rows(186).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(176, 0) / Parameter_array_GC1200_R6(176, 5)) ' "SavedCost_TimeElapsed"
            frmMain.DataSet_string.Tables(0).Rows(187).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(177, 0) / Parameter_array_GC1200_R6(177, 5)) ' "SavedCO2_TimeElapsed"
            frmMain.DataSet_string.Tables(0).Rows(188).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(178, 0) / Parameter_array_GC1200_R6(178, 5)) ' "Saved_Hours_Of_Operation_TimeElapsed"
            frmMain.DataSet_string.Tables(0).Rows(189).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(179, 0) / Parameter_array_GC1200_R6(179, 5)) ' "Saved_CO2_TimeElapsed"
            ' Rows 70 to 89 alternate: even rows hold a scaled coefficient and odd rows hold a
            ' temperature. Keep that pairing when changing either.
            frmMain.DataSet_string.Tables(0).Rows(70).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(63, 0) / Parameter_array_GC1200_R6(63, 5)) ' "Moving Average Coefficient C3"
            ' The stored value is converted to Celsius by subtracting 273, with no divisor. For
            ' example, raw 353 shows 80, and raw values below 273 give negative temperatures.
            ' Subtracting 273 rather than 273.15 keeps whole raw values whole.
            frmMain.DataSet_string.Tables(0).Rows(71).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(64, 0) - 273) '"Temperature Alarm Setpoint"
            frmMain.DataSet_string.Tables(0).Rows(72).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(65, 0) / Parameter_array_GC1200_R6(65, 5)) ' "Moving Average Coefficient C3"
            frmMain.DataSet_string.Tables(0).Rows(73).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(66, 0) - 273) '"Temperature Alarm Setpoint"
            frmMain.DataSet_string.Tables(0).Rows(74).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(67, 0) / Parameter_array_GC1200_R6(67, 5)) ' "Moving Average Coefficient C3"
            frmMain.DataSet_string.Tables(0).Rows(75).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(68, 0) - 273) '"Temperature Alarm Setpoint"
            frmMain.DataSet_string.Tables(0).Rows(76).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(69, 0) / Parameter_array_GC1200_R6(69, 5)) ' "Moving Average Coefficient C3"
            frmMain.DataSet_string.Tables(0).Rows(77).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(70, 0) - 273) '"Temperature Alarm Setpoint"
            frmMain.DataSet_string.Tables(0).Rows(78).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(71, 0) / Parameter_array_GC1200_R6(71, 5)) ' "Moving Average Coefficient C3"
            frmMain.DataSet_string.Tables(0).Rows(79).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(72, 0) - 273) '"Temperature Alarm Setpoint"
            frmMain.DataSet_string.Tables(0).Rows(80).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(73, 0) / Parameter_array_GC1200_R6(73, 5)) ' "Moving Average Coefficient C3"
            frmMain.DataSet_string.Tables(0).Rows(81).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(74, 0) - 273) '"Temperature Alarm Setpoint"
            frmMain.DataSet_string.Tables(0).Rows(82).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(75, 0) / Parameter_array_GC1200_R6(75, 5)) ' "Moving Average Coefficient C3"
            frmMain.DataSet_string.Tables(0).Rows(83).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(76, 0) - 273) '"Temperature Alarm Setpoint"
            frmMain.DataSet_string.Tables(0).Rows(84).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(77, 0) / Parameter_array_GC1200_R6(77, 5)) ' "Moving Average Coefficient C3"
            frmMain.DataSet_string.Tables(0).Rows(85).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(78, 0) - 273) '"Temperature Alarm Setpoint"
            frmMain.DataSet_string.Tables(0).Rows(86).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(79, 0) / Parameter_array_GC1200_R6(79, 5)) ' "Moving Average Coefficient C3"
            frmMain.DataSet_string.Tables(0).Rows(87).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(80, 0) - 273) '"Temperature Alarm Setpoint"
            frmMain.DataSet_string.Tables(0).Rows(88).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(81, 0) / Parameter_array_GC1200_R6(81, 5)) ' "Moving Average Coefficient C3"
            frmMain.DataSet_string.Tables(0).Rows(89).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(82, 0) - 273) '"Temperature Alarm Setpoint"

            ' Analog Inputs
            frmMain.DataSet_string.Tables(0).Rows(106).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(98, 0) / Parameter_array_GC1200_R6(98, 5)) ' "AI 1 Zero Voltage"
            ' There are two sets of ten zero/max pairs: indexes 98 to 117 go to rows 106 to 125,
            ' and indexes 129 to 148 go to rows 138 to 157. The rows in between belong to other
            ' blocks.
            frmMain.DataSet_string.Tables(0).Rows(107).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(99, 0) / Parameter_array_GC1200_R6(99, 5)) ' "AI 1 Max. Voltage"
            frmMain.DataSet_string.Tables(0).Rows(108).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(100, 0) / Parameter_array_GC1200_R6(100, 5)) ' "AI 2 Zero Voltage"
            frmMain.DataSet_string.Tables(0).Rows(109).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(101, 0) / Parameter_array_GC1200_R6(101, 5)) ' "AI 2 Max. Voltage"
            frmMain.DataSet_string.Tables(0).Rows(110).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(102, 0) / Parameter_array_GC1200_R6(102, 5)) ' "AI 3 Zero Voltage"
            frmMain.DataSet_string.Tables(0).Rows(111).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(103, 0) / Parameter_array_GC1200_R6(103, 5)) ' "AI 3 Max. Voltage"
            frmMain.DataSet_string.Tables(0).Rows(112).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(104, 0) / Parameter_array_GC1200_R6(104, 5)) ' "AI 4 Zero Voltage"
            frmMain.DataSet_string.Tables(0).Rows(113).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(105, 0) / Parameter_array_GC1200_R6(105, 5)) ' "AI 4 Max. Voltage"
            frmMain.DataSet_string.Tables(0).Rows(114).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(106, 0) / Parameter_array_GC1200_R6(106, 5)) ' "AI 5 Zero Voltage"
            frmMain.DataSet_string.Tables(0).Rows(115).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(107, 0) / Parameter_array_GC1200_R6(107, 5)) ' "AI 5 Max. Voltage"
            frmMain.DataSet_string.Tables(0).Rows(116).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(108, 0) / Parameter_array_GC1200_R6(108, 5)) ' "AI 6 Zero Voltage"
            frmMain.DataSet_string.Tables(0).Rows(117).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(109, 0) / Parameter_array_GC1200_R6(109, 5)) ' "AI 6 Max. Voltage"
            frmMain.DataSet_string.Tables(0).Rows(118).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(110, 0) / Parameter_array_GC1200_R6(110, 5)) ' "AI 7 Zero Voltage"
            frmMain.DataSet_string.Tables(0).Rows(119).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(111, 0) / Parameter_array_GC1200_R6(111, 5)) ' "AI 7 Max. Voltage"
            frmMain.DataSet_string.Tables(0).Rows(120).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(112, 0) / Parameter_array_GC1200_R6(112, 5)) ' "AI 8 Zero Voltage"
            frmMain.DataSet_string.Tables(0).Rows(121).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(113, 0) / Parameter_array_GC1200_R6(113, 5)) ' "AI 8 Max. Voltage"
            frmMain.DataSet_string.Tables(0).Rows(122).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(114, 0) / Parameter_array_GC1200_R6(114, 5)) ' "AI 9 Zero Voltage"
            frmMain.DataSet_string.Tables(0).Rows(123).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(115, 0) / Parameter_array_GC1200_R6(115, 5)) ' "AI 9 Max. Voltage"
            frmMain.DataSet_string.Tables(0).Rows(124).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(116, 0) / Parameter_array_GC1200_R6(116, 5)) ' "AI 10 Zero Voltage"
            frmMain.DataSet_string.Tables(0).Rows(125).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(117, 0) / Parameter_array_GC1200_R6(117, 5)) ' "AI 10 Max. Voltage"
            frmMain.DataSet_string.Tables(0).Rows(138).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(129, 0) / Parameter_array_GC1200_R6(129, 5)) ' "AI 1 Zero Voltage"
            frmMain.DataSet_string.Tables(0).Rows(139).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(130, 0) / Parameter_array_GC1200_R6(130, 5)) ' "AI 1 Max. Voltage"
            frmMain.DataSet_string.Tables(0).Rows(140).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(131, 0) / Parameter_array_GC1200_R6(131, 5)) ' "AI 2 Zero Voltage"
            frmMain.DataSet_string.Tables(0).Rows(141).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(132, 0) / Parameter_array_GC1200_R6(132, 5)) ' "AI 2 Max. Voltage"
            frmMain.DataSet_string.Tables(0).Rows(142).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(133, 0) / Parameter_array_GC1200_R6(133, 5)) ' "AI 3 Zero Voltage"
            frmMain.DataSet_string.Tables(0).Rows(143).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(134, 0) / Parameter_array_GC1200_R6(134, 5)) ' "AI 3 Max. Voltage"
            frmMain.DataSet_string.Tables(0).Rows(144).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(135, 0) / Parameter_array_GC1200_R6(135, 5)) ' "AI 4 Zero Voltage"
            frmMain.DataSet_string.Tables(0).Rows(145).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(136, 0) / Parameter_array_GC1200_R6(136, 5)) ' "AI 4 Max. Voltage"
            frmMain.DataSet_string.Tables(0).Rows(146).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(137, 0) / Parameter_array_GC1200_R6(137, 5)) ' "AI 5 Zero Voltage"
            frmMain.DataSet_string.Tables(0).Rows(147).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(138, 0) / Parameter_array_GC1200_R6(138, 5)) ' "AI 5 Max. Voltage"
            frmMain.DataSet_string.Tables(0).Rows(148).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(139, 0) / Parameter_array_GC1200_R6(139, 5)) ' "AI 6 Zero Voltage"
            frmMain.DataSet_string.Tables(0).Rows(149).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(140, 0) / Parameter_array_GC1200_R6(140, 5)) ' "AI 6 Max. Voltage"
            frmMain.DataSet_string.Tables(0).Rows(150).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(141, 0) / Parameter_array_GC1200_R6(141, 5)) ' "AI 7 Zero Voltage"
            frmMain.DataSet_string.Tables(0).Rows(151).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(142, 0) / Parameter_array_GC1200_R6(142, 5)) ' "AI 7 Max. Voltage"
            frmMain.DataSet_string.Tables(0).Rows(152).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(143, 0) / Parameter_array_GC1200_R6(143, 5)) ' "AI 8 Zero Voltage"
            frmMain.DataSet_string.Tables(0).Rows(153).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(144, 0) / Parameter_array_GC1200_R6(144, 5)) ' "AI 8 Max. Voltage"
            frmMain.DataSet_string.Tables(0).Rows(154).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(145, 0) / Parameter_array_GC1200_R6(145, 5)) ' "AI 9 Zero Voltage"
            frmMain.DataSet_string.Tables(0).Rows(155).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(146, 0) / Parameter_array_GC1200_R6(146, 5)) ' "AI 9 Max. Voltage"
            frmMain.DataSet_string.Tables(0).Rows(156).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(147, 0) / Parameter_array_GC1200_R6(147, 5)) ' "AI 10 Zero Voltage"
            frmMain.DataSet_string.Tables(0).Rows(157).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(148, 0) / Parameter_array_GC1200_R6(148, 5)) ' "AI 10 Max. Voltage"

            ' GCB Settings
            frmMain.DataSet_string.Tables(0).Rows(190).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(180, 0), 102) '"GCB Pulse/Latched (C0)"
            ' In the breaker block, even rows from 190 to 200 are decoded with one list argument
            ' and the odd rows with another. The parameter indexes run strictly in step with the
            ' rows.
            frmMain.DataSet_string.Tables(0).Rows(191).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(181, 0), 167) '"GCB ON Relay (GRC0)"
            frmMain.DataSet_string.Tables(0).Rows(192).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(182, 0), 102) '"GCB Pulse/Latched (C0)"
            frmMain.DataSet_string.Tables(0).Rows(193).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(183, 0), 167) '"GCB OFF Relay (GRC0)"
            frmMain.DataSet_string.Tables(0).Rows(194).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(184, 0), 102) '"GCB Pulse/Latched (C0)"
            frmMain.DataSet_string.Tables(0).Rows(195).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(185, 0), 167) '"MCB ON Relay (GRC0)"
            frmMain.DataSet_string.Tables(0).Rows(196).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(186, 0), 102) '"GCB Pulse/Latched (C0)"
            frmMain.DataSet_string.Tables(0).Rows(197).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(187, 0), 167) '"GCB OFF Relay (GRC0)"
            frmMain.DataSet_string.Tables(0).Rows(198).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(188, 0), 102) '"GCB Pulse/Latched (C0)"
            frmMain.DataSet_string.Tables(0).Rows(199).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(189, 0), 167) '"GCB ON Relay (GRC0)"
            frmMain.DataSet_string.Tables(0).Rows(200).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(190, 0), 102) '"GCB Pulse/Latched (C0)"
            frmMain.DataSet_string.Tables(0).Rows(201).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(191, 0), 167) '"GCB OFF Relay (GRC0)"

            ' The delays and synchronization times in rows 202 to 219 are all scaled by their own
            ' column 5 divisor.
            frmMain.DataSet_string.Tables(0).Rows(202).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(192, 0) / Parameter_array_GC1200_R6(192, 5)) ' "GCB On Delay (GRC1)"
            frmMain.DataSet_string.Tables(0).Rows(203).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(193, 0) / Parameter_array_GC1200_R6(193, 5)) ' "GCB Off Delay (GRC2)"
            frmMain.DataSet_string.Tables(0).Rows(204).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(194, 0) / Parameter_array_GC1200_R6(194, 5)) ' "GCB On Delay (GRC1)"
            frmMain.DataSet_string.Tables(0).Rows(205).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(195, 0) / Parameter_array_GC1200_R6(195, 5)) ' "GCB Off Delay (GRC2)"
            frmMain.DataSet_string.Tables(0).Rows(206).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(196, 0) / Parameter_array_GC1200_R6(196, 5)) ' "GCB On Delay (GRC1)"
            frmMain.DataSet_string.Tables(0).Rows(207).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(197, 0) / Parameter_array_GC1200_R6(197, 5)) ' "MCB Off Delay (GRC2)"
            frmMain.DataSet_string.Tables(0).Rows(208).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(198, 0) / Parameter_array_GC1200_R6(198, 5)) ' "GCB On Delay (GRC1)"
            frmMain.DataSet_string.Tables(0).Rows(209).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(199, 0) / Parameter_array_GC1200_R6(199, 5)) ' "GCB Off Delay (GRC2)"

            frmMain.DataSet_string.Tables(0).Rows(210).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(200, 0) / Parameter_array_GC1200_R6(200, 5)) ' "GCB Synchronization Time (GRC1)"
            frmMain.DataSet_string.Tables(0).Rows(211).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(201, 0) / Parameter_array_GC1200_R6(201, 5)) ' "GCB Synchronization Time (GRC1)"
            frmMain.DataSet_string.Tables(0).Rows(212).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(202, 0) / Parameter_array_GC1200_R6(202, 5)) ' "GCB Synchronization Time (GRC1)"
            frmMain.DataSet_string.Tables(0).Rows(213).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(203, 0) / Parameter_array_GC1200_R6(203, 5)) ' "GCB Synchronization Time (GRC1)"
            frmMain.DataSet_string.Tables(0).Rows(214).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(204, 0) / Parameter_array_GC1200_R6(204, 5)) ' "GCB Synchronization Time (GRC1)"
            frmMain.DataSet_string.Tables(0).Rows(215).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(205, 0) / Parameter_array_GC1200_R6(205, 5)) ' "GCB Synchronization Time (GRC1)"
            frmMain.DataSet_string.Tables(0).Rows(216).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(206, 0) / Parameter_array_GC1200_R6(206, 5)) ' "GCB Synchronization Time (GRC1)"
            frmMain.DataSet_string.Tables(0).Rows(217).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(207, 0) / Parameter_array_GC1200_R6(207, 5)) ' "GCB Synchronization Time (GRC1)"
            frmMain.DataSet_string.Tables(0).Rows(218).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(208, 0) / Parameter_array_GC1200_R6(208, 5)) ' "GCB Synchronization Time (GRC1)"
            frmMain.DataSet_string.Tables(0).Rows(219).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(209, 0) / Parameter_array_GC1200_R6(209, 5)) ' "GCB Synchronization Time (GRC1)"

            ' Setpoints loss of mains time out
            frmMain.DataSet_string.Tables(0).Rows(220).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(210, 0), 168) ' "Loss of Mains Alarm Setpoint"
            frmMain.DataSet_string.Tables(0).Rows(221).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(211, 0), 172) '"Loss of Mains Error (GRG6)"

            ' Dual application 
            frmMain.DataSet_string.Tables(0).Rows(222).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(212, 0), 194) ' "Digital Output 7 Set Command (200.25)"
            frmMain.DataSet_string.Tables(0).Rows(223).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(213, 0) / Parameter_array_GC1200_R6(213, 5)) ' "Loss of Mains Alarm Setpoint"
            ' Unlike its neighbours, this cell gets the quotient as a String, formatted with the
            ' current culture. So 12.5 can appear as "12,5" on systems that use a comma for
            ' decimals.
            frmMain.DataSet_string.Tables(0).Rows(224).Item(3) = Convert.ToString(Parameter_array_GC1200_R6(214, 0) / Parameter_array_GC1200_R6(214, 5)) ' "Signal (G8)"
            frmMain.DataSet_string.Tables(0).Rows(225).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(215, 0), 151) ' "-Long Momentary Return-"
            frmMain.DataSet_string.Tables(0).Rows(226).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(216, 0), 157) '"Relay Number"
            frmMain.DataSet_string.Tables(0).Rows(227).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(217, 0), 151) ' "-Long Momentary Return-"
            frmMain.DataSet_string.Tables(0).Rows(228).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(218, 0), 168) ' "Loss of Mains Alarm Setpoint"
            frmMain.DataSet_string.Tables(0).Rows(229).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(219, 0) / Parameter_array_GC1200_R6(219, 5)) ' "Loss of Mains Alarm Time"
            ' Min Volatage
            frmMain.DataSet_string.Tables(0).Rows(230).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(220, 0), 168) ' "Loss of Mains Alarm Setpoint"
            frmMain.DataSet_string.Tables(0).Rows(231).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(221, 0) / Parameter_array_GC1200_R6(221, 5)) ' "Loss of Mains Alarm Time"
            ' Max Volatage
            frmMain.DataSet_string.Tables(0).Rows(232).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(222, 0), 168) ' "Loss of Mains Alarm Setpoint"
            frmMain.DataSet_string.Tables(0).Rows(233).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(223, 0) / Parameter_array_GC1200_R6(223, 5)) ' "Loss of Mains Alarm Time"
            ' Min frequency
            frmMain.DataSet_string.Tables(0).Rows(234).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(224, 0), 168) ' "Loss of Mains Alarm Setpoint"
            frmMain.DataSet_string.Tables(0).Rows(235).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(225, 0) / Parameter_array_GC1200_R6(225, 5)) ' "Loss of Mains Alarm Time"
            ' Max frequency
            frmMain.DataSet_string.Tables(0).Rows(236).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(226, 0), 168) ' "Loss of Mains Alarm Setpoint"
            frmMain.DataSet_string.Tables(0).Rows(237).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(227, 0) / Parameter_array_GC1200_R6(227, 5)) ' "Loss of Mains Alarm Time"
            ' Vector Shift
            frmMain.DataSet_string.Tables(0).Rows(238).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(228, 0), 168) ' "Loss of Mains Alarm Setpoint"
            frmMain.DataSet_string.Tables(0).Rows(239).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(229, 0) / Parameter_array_GC1200_R6(229, 5)) ' "Loss of Mains Alarm Time"
            ' df/dt
            frmMain.DataSet_string.Tables(0).Rows(240).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(230, 0), 168) ' "Loss of Mains Alarm Setpoint"
            frmMain.DataSet_string.Tables(0).Rows(241).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(231, 0) / Parameter_array_GC1200_R6(231, 5)) ' "Loss of Mains Alarm Time"
            ' P-Imp
            frmMain.DataSet_string.Tables(0).Rows(242).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(232, 0), 168) ' "Loss of Mains Alarm Setpoint"
            frmMain.DataSet_string.Tables(0).Rows(243).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(233, 0) / Parameter_array_GC1200_R6(233, 5)) ' "Loss of Mains Alarm Time"
            ' Q-Imp
            frmMain.DataSet_string.Tables(0).Rows(244).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(234, 0) / Parameter_array_GC1200_R6(234, 5)) ' "Fixed Error Level (G14)"
            ' Setpoint 2 Sample

            frmMain.DataSet_string.Tables(0).Rows(246).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(236, 0) / Parameter_array_GC1200_R6(236, 5)) ' "Setpoint 2 Sample (G8.4.14.10)"
            frmMain.DataSet_string.Tables(0).Rows(247).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(237, 0) / Parameter_array_GC1200_R6(237, 5)) ' "Setpoint 2 Sample (G8.4.14.10)"

            ' Row 245 is written after rows 246 and 247. This order has no effect because none of
            ' these cells is read back.
            frmMain.DataSet_string.Tables(0).Rows(245).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(235, 0), 157) '"Relay Number"

            ' Setpoint State Timer
            frmMain.DataSet_string.Tables(0).Rows(248).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(238, 0) / Parameter_array_GC1200_R6(238, 5)) ' "Setpoint Timer (G8.4.14.14)"
            frmMain.DataSet_string.Tables(0).Rows(249).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(239, 0), 169) ' Timer Option(G8.4.14.15)"
            frmMain.DataSet_string.Tables(0).Rows(250).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(240, 0) / Parameter_array_GC1200_R6(240, 5)) ' "Low Setpoint (G8.4.14.16)"
            frmMain.DataSet_string.Tables(0).Rows(252).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(242, 0) / Parameter_array_GC1200_R6(242, 5)) ' "Setpoint 2 Sample (G8.4.14.10)"
            frmMain.DataSet_string.Tables(0).Rows(253).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(243, 0) / Parameter_array_GC1200_R6(243, 5)) ' "Setpoint 2 Sample (G8.4.14.10)"

            ' Rows 251 and 254 are filled after rows 252 and 253. As above, the order does not
            ' matter because nothing here is read back.
            frmMain.DataSet_string.Tables(0).Rows(251).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(241, 0), 157) '"Relay Number"

            frmMain.DataSet_string.Tables(0).Rows(254).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(244, 0), 157) '"Relay Number"

            ' Gas Stop
            frmMain.DataSet_string.Tables(0).Rows(255).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(245, 0) / Parameter_array_GC1200_R6(245, 5)) ' Setpoint (G8.4.24.13)
            frmMain.DataSet_string.Tables(0).Rows(256).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(246, 0) / Parameter_array_GC1200_R6(246, 5)) ' Gas stop time (G8.4.24.14)
            frmMain.DataSet_string.Tables(0).Rows(257).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(247, 0), 151) '"-Long Momentary Return-"
            frmMain.DataSet_string.Tables(0).Rows(258).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(248, 0) / Parameter_array_GC1200_R6(248, 5)) ' "Warming time out (G?)"
            frmMain.DataSet_string.Tables(0).Rows(259).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(249, 0), 151) '"-Long Momentary Return-"
            frmMain.DataSet_string.Tables(0).Rows(260).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(250, 0), 194) ' Digital Output 7 Set Command (200.25)
            ' MB-Stop
            frmMain.DataSet_string.Tables(0).Rows(261).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(251, 0), 151) '-Long Momentary Return-
            frmMain.DataSet_string.Tables(0).Rows(262).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(252, 0), 156) ' Relay On (150.12.2)
            frmMain.DataSet_string.Tables(0).Rows(263).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(253, 0), 151) '-Long Momentary Return-
            frmMain.DataSet_string.Tables(0).Rows(264).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(254, 0), 151) '-Long Momentary Return-
            frmMain.DataSet_string.Tables(0).Rows(265).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(255, 0) / Parameter_array_GC1200_R6(255, 5)) ' Minimum Current
            frmMain.DataSet_string.Tables(0).Rows(266).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(256, 0) / Parameter_array_GC1200_R6(256, 5)) ' Do safety sequence time (G7.4.1.25)
            frmMain.DataSet_string.Tables(0).Rows(267).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(257, 0), 151) '-Long Momentary Return-
            frmMain.DataSet_string.Tables(0).Rows(268).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(258, 0) / Parameter_array_GC1200_R6(258, 5)) ' "Warming time out (G?)"
            frmMain.DataSet_string.Tables(0).Rows(269).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(259, 0) / Parameter_array_GC1200_R6(259, 5)) ' Gas stop time (G8.4.24.14)
            frmMain.DataSet_string.Tables(0).Rows(270).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(260, 0), 151) '-Long Momentary Return-
            ' Cooling down time
            frmMain.DataSet_string.Tables(0).Rows(271).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(261, 0) / Parameter_array_GC1200_R6(261, 5)) ' Warming time out (G?)
            frmMain.DataSet_string.Tables(0).Rows(272).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(262, 0) / Parameter_array_GC1200_R6(262, 5)) ' Gas stop time (G8.4.24.14)
            frmMain.DataSet_string.Tables(0).Rows(273).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(263, 0), 151) '-Long Momentary Return-
            ' Cool saver
            frmMain.DataSet_string.Tables(0).Rows(274).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(264, 0) / Parameter_array_GC1200_R6(264, 5)) ' Warming time out (G?)
            frmMain.DataSet_string.Tables(0).Rows(275).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(265, 0) / Parameter_array_GC1200_R6(265, 5)) ' Gas stop time (G8.4.24.14)
            ' This stores the raw value as text. No divisor is applied, and no list decoding is
            ' used.
            frmMain.DataSet_string.Tables(0).Rows(276).Item(3) = Convert.ToString(Parameter_array_GC1200_R6(266, 0)) ' Cool saver
            frmMain.DataSet_string.Tables(0).Rows(277).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(267, 0), 151) '-Long Momentary Return-
            frmMain.DataSet_string.Tables(0).Rows(278).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(268, 0) / Parameter_array_GC1200_R6(268, 5)) ' Min Temperature
            frmMain.DataSet_string.Tables(0).Rows(279).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(269, 0), 151) '-Long Momentary Return-

            ' Exhaust temp load avg.
            frmMain.DataSet_string.Tables(0).Rows(280).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(270, 0), 151) '-Long Momentary Return-
            frmMain.DataSet_string.Tables(0).Rows(281).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(271, 0), 151) '-Long Momentary Return-
            frmMain.DataSet_string.Tables(0).Rows(282).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(272, 0) / Parameter_array_GC1200_R6(272, 5)) ' Min Temperature
            frmMain.DataSet_string.Tables(0).Rows(283).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(273, 0) / Parameter_array_GC1200_R6(273, 5)) ' Gas stop time (G8.4.24.14)
            frmMain.DataSet_string.Tables(0).Rows(284).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(274, 0) / Parameter_array_GC1200_R6(274, 5)) ' Do safety sequence time (G7.4.1.25)
            frmMain.DataSet_string.Tables(0).Rows(285).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(275, 0), 151) '-Long Momentary Return-
            frmMain.DataSet_string.Tables(0).Rows(286).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(276, 0) / Parameter_array_GC1200_R6(276, 5)) ' nominal load
            frmMain.DataSet_string.Tables(0).Rows(287).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(277, 0), 174) ' setpoint sample
            frmMain.DataSet_string.Tables(0).Rows(288).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(278, 0) / Parameter_array_GC1200_R6(278, 5)) ' full load factor
            frmMain.DataSet_string.Tables(0).Rows(289).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(279, 0) / Parameter_array_GC1200_R6(279, 5)) ' full load factor
            frmMain.DataSet_string.Tables(0).Rows(290).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(280, 0), 151) '-Long Momentary Return-
            frmMain.DataSet_string.Tables(0).Rows(291).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(281, 0) / Parameter_array_GC1200_R6(281, 5)) ' "Fixed Error Level (G14)
            frmMain.DataSet_string.Tables(0).Rows(292).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(282, 0) / Parameter_array_GC1200_R6(282, 5)) ' stopping load factor
            frmMain.DataSet_string.Tables(0).Rows(293).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(283, 0) / Parameter_array_GC1200_R6(283, 5)) ' stopping load factor
            frmMain.DataSet_string.Tables(0).Rows(294).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(284, 0) / Parameter_array_GC1200_R6(284, 5)) ' "Fixed Error Level (G14)
            frmMain.DataSet_string.Tables(0).Rows(295).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(285, 0) / Parameter_array_GC1200_R6(285, 5)) ' Long Momentary Return
            ' Set 2 sample
            frmMain.DataSet_string.Tables(0).Rows(296).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(286, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(297).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(287, 0) / Parameter_array_GC1200_R6(287, 5)) ' Full power delay
            frmMain.DataSet_string.Tables(0).Rows(298).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(288, 0) / Parameter_array_GC1200_R6(288, 5)) ' Min exhaust temp
            frmMain.DataSet_string.Tables(0).Rows(299).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(289, 0), 157) ' Relay on 150.12.2
            ' Set 1 sample
            frmMain.DataSet_string.Tables(0).Rows(300).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(290, 0) / Parameter_array_GC1200_R6(290, 5))
            frmMain.DataSet_string.Tables(0).Rows(301).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(291, 0) / Parameter_array_GC1200_R6(291, 5)) ' Min exhaust temp
            frmMain.DataSet_string.Tables(0).Rows(302).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(292, 0), 157) ' Relay on 150.12.2

            ' Machine Load measurement
            frmMain.DataSet_string.Tables(0).Rows(303).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(293, 0) / Parameter_array_GC1200_R6(293, 5)) ' Frequency delta
            frmMain.DataSet_string.Tables(0).Rows(304).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(294, 0) / Parameter_array_GC1200_R6(294, 5)) ' Speed delta
            frmMain.DataSet_string.Tables(0).Rows(305).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(295, 0) / Parameter_array_GC1200_R6(295, 5)) ' Frequency at no load_
            frmMain.DataSet_string.Tables(0).Rows(306).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(296, 0), 151) ' Fast Momentary Return
            frmMain.DataSet_string.Tables(0).Rows(307).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(297, 0) / Parameter_array_GC1200_R6(297, 5)) ' Speed at no load
            frmMain.DataSet_string.Tables(0).Rows(308).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(298, 0), 165) ' Vector shift delta
            frmMain.DataSet_string.Tables(0).Rows(309).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(299, 0) / Parameter_array_GC1200_R6(299, 5)) ' Power at no load
            frmMain.DataSet_string.Tables(0).Rows(310).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(300, 0) / Parameter_array_GC1200_R6(300, 5)) ' Power at full load
            frmMain.DataSet_string.Tables(0).Rows(311).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(301, 0) / Parameter_array_GC1200_R6(301, 5)) ' Minimum machine load
            frmMain.DataSet_string.Tables(0).Rows(312).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(302, 0) / Parameter_array_GC1200_R6(302, 5)) '  Maximum machine load
            frmMain.DataSet_string.Tables(0).Rows(313).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(303, 0), 201) ' Display setpoint 1 & 2
            ' This is a raw value without a divisor, unlike the scaled rows around it.
            frmMain.DataSet_string.Tables(0).Rows(314).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(304, 0)) ' Setpoint 1 (L1)
            frmMain.DataSet_string.Tables(0).Rows(315).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(305, 0), 171) '"Param. CAN Ext. Anl. Out"
            ' Rows 316 to 321, 323, 324, 332 and 340 take raw values with no column 5 divisor.
            ' Rows 325 to 331 and 333 to 339 in between are scaled.
            frmMain.DataSet_string.Tables(0).Rows(316).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(306, 0)) '"Analog Out 1"
            frmMain.DataSet_string.Tables(0).Rows(317).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(307, 0)) '"Analog Out 1"
            frmMain.DataSet_string.Tables(0).Rows(318).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(308, 0)) '"Analog Out 1"
            frmMain.DataSet_string.Tables(0).Rows(319).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(309, 0)) '"Analog Out 1"
            frmMain.DataSet_string.Tables(0).Rows(320).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(310, 0)) '"Analog Out 1"
            frmMain.DataSet_string.Tables(0).Rows(321).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(311, 0)) '"Analog Out 1"
            frmMain.DataSet_string.Tables(0).Rows(322).Item(3) = GetStringFromInteger(Parameter_array_GC1200_R6(312, 0), 202) ' 6 Delta CAN
            frmMain.DataSet_string.Tables(0).Rows(323).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(313, 0)) '"Analog Out 1"
            frmMain.DataSet_string.Tables(0).Rows(324).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(314, 0)) '"Analog Out 1"
            frmMain.DataSet_string.Tables(0).Rows(325).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(315, 0) / Parameter_array_GC1200_R6(315, 5)) ' Power at no load
            frmMain.DataSet_string.Tables(0).Rows(326).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(316, 0) / Parameter_array_GC1200_R6(316, 5)) ' Power at no load
            frmMain.DataSet_string.Tables(0).Rows(327).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(317, 0) / Parameter_array_GC1200_R6(317, 5)) ' Power at no load
            frmMain.DataSet_string.Tables(0).Rows(328).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(318, 0) / Parameter_array_GC1200_R6(318, 5)) ' Power at no load
            frmMain.DataSet_string.Tables(0).Rows(329).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(319, 0) / Parameter_array_GC1200_R6(319, 5)) ' Power at no load
            frmMain.DataSet_string.Tables(0).Rows(330).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(320, 0) / Parameter_array_GC1200_R6(320, 5)) ' Power at no load
            frmMain.DataSet_string.Tables(0).Rows(331).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(321, 0) / Parameter_array_GC1200_R6(321, 5)) ' Power at no load
            frmMain.DataSet_string.Tables(0).Rows(332).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(322, 0)) '"Analog Out 1"
            frmMain.DataSet_string.Tables(0).Rows(333).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(323, 0) / Parameter_array_GC1200_R6(323, 5)) ' Power at no load
            frmMain.DataSet_string.Tables(0).Rows(334).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(324, 0) / Parameter_array_GC1200_R6(324, 5)) ' Power at no load
            frmMain.DataSet_string.Tables(0).Rows(335).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(325, 0) / Parameter_array_GC1200_R6(325, 5)) ' Power at no load
            frmMain.DataSet_string.Tables(0).Rows(336).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(326, 0) / Parameter_array_GC1200_R6(326, 5)) ' Power at no load
            frmMain.DataSet_string.Tables(0).Rows(337).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(327, 0) / Parameter_array_GC1200_R6(327, 5)) ' Power at no load
            frmMain.DataSet_string.Tables(0).Rows(338).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(328, 0) / Parameter_array_GC1200_R6(328, 5)) ' Power at no load
            frmMain.DataSet_string.Tables(0).Rows(339).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(329, 0) / Parameter_array_GC1200_R6(329, 5)) ' Power at no load
            ' This is the highest parameter index read, so the array must reach index 330.
            frmMain.DataSet_string.Tables(0).Rows(340).Item(3) = Convert.ToDouble(Parameter_array_GC1200_R6(330, 0)) ' 6 Delta CAN
            '' END PARAMETER SETTINGS TAB


            frmMain.DataSet_string.Tables(0).Rows(29).Item(3) = Aux_Inputs_Strings32(0) ' SUPVR232~ Inputs
            ' Entries 0 to 4 fill the skipped rows of the first five digital input blocks. Entries
            ' 5 to 8 do not follow row order: 5 goes to row 128, 6 to row 60, 7 to row 92, and 8
            ' to row 160. These writes come after all parameter rows. The array must hold at least
            ' 10 entries.
            frmMain.DataSet_string.Tables(0).Rows(35).Item(3) = Aux_Inputs_Strings32(1) ' SUPVR232~ Inputs
            frmMain.DataSet_string.Tables(0).Rows(41).Item(3) = Aux_Inputs_Strings32(2) ' SUPVR232~ Inputs
            frmMain.DataSet_string.Tables(0).Rows(47).Item(3) = Aux_Inputs_Strings32(3) ' SUPVR232~ Inputs
            frmMain.DataSet_string.Tables(0).Rows(53).Item(3) = Aux_Inputs_Strings32(4) ' SUPVR232~ Inputs 
            frmMain.DataSet_string.Tables(0).Rows(128).Item(3) = Aux_Inputs_Strings32(5) ' SUPVR232~ Inputs
            frmMain.DataSet_string.Tables(0).Rows(60).Item(3) = Aux_Inputs_Strings32(6) ' SUPVR232~ Inputs
            frmMain.DataSet_string.Tables(0).Rows(92).Item(3) = Aux_Inputs_Strings32(7) ' SUPVR232~ Inputs
            frmMain.DataSet_string.Tables(0).Rows(160).Item(3) = Aux_Inputs_Strings32(8) ' SUPVR232~ Inputs 

            ' Entry 9 fills row 0, the only row above the first parameter row.
            frmMain.DataSet_string.Tables(0).Rows(0).Item(3) = Aux_Inputs_Strings32(9)

            ' Binding comes last, so the grid receives the table only after every cell is set. If
            ' anything above throws, this line is skipped and the grid keeps its previous source.
            frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)

        Catch ex As Exception
            ' The exception is discarded, so callers only see False, not which row or index
            ' failed.
            Return False
        End Try

        ' This is reached only when no exception occurred in any of the writes or the binding.
        Return True

    End Function

End Module
