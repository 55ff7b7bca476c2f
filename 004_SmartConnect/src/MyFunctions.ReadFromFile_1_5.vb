' Loads a parameter set from the first table of frmMain.DataSet_string into myDefinitions, using
' the value in column 3 of each row. Each numeric row is scaled by the factor already held in
' column 5 of Parameter_array_1_5 and stored as a 16-bit value in column 0. That value is then
' mirrored to column 1 as the reference copy. The engine ID row becomes twelve character codes,
' and six label rows are centered into fixed 20-character strings. The Boolean result tells the
' caller whether the whole load finished.
Imports System.IO
Imports System.IO.Ports
Imports System.Management

Imports System.Data.OleDb

Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.Drawing.Printing
Imports System.Net.Dns
Imports System.Net.Sockets

Partial Public Class MyFunctions
    '
    Friend Shared Function ReadFromFile_1_5() As Boolean
        Try
            Dim EngineId As String = "ABC123DE4567"
            
            Dim temp_String As String
            Dim start_index As Integer

            For aux = 0 To 5
                ' Each label slot starts as 20 spaces so the centering below overwrites a blank
                ' field of fixed width.
                myDefinitions.Aux_Inputs_Strings(aux) = "                    "
            Next

            ''   Put values into the Parameter array.
            '---------------------------------------

            '   Bus parameters.
            '   ---------------
            For aux = 0 To 6
                myDefinitions.Parameter_array_1_5(0 + aux, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(1 + aux).Item(3)) * myDefinitions.Parameter_array_1_5(0 + aux, 5))
            Next

            ' Row 8 holds the engine ID and row 10 a label, so the parameter rows skip them.
            ' Rows 16, 22, 28 and 34 are skipped the same way.
            myDefinitions.Parameter_array_1_5(7, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(9).Item(3)) * myDefinitions.Parameter_array_1_5(7, 5))
            ' Entry 7 came from row 9, so entries 8 to 12 resume at row 11, a fixed row offset of
            ' 3.
            For aux = 0 To 4
                myDefinitions.Parameter_array_1_5(8 + aux, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(11 + aux).Item(3)) * myDefinitions.Parameter_array_1_5(8 + aux, 5))
            Next

            '   Battery parameters.
            '   ------------------
            For aux = 0 To 4
                ' Each later block adds one more skipped row to its offset: entries 13 to 17 read
                ' rows 17 to 21 at offset 4, and the following blocks use offsets 5, 6 and 7.
                myDefinitions.Parameter_array_1_5(13 + aux, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(17 + aux).Item(3)) * myDefinitions.Parameter_array_1_5(13 + aux, 5))
            Next

            '   Alarm condition parameters.
            '   --------------------------
            For aux = 0 To 4
                myDefinitions.Parameter_array_1_5(18 + aux, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(23 + aux).Item(3)) * myDefinitions.Parameter_array_1_5(18 + aux, 5))
            Next

            '   Alarm setpoint parameters.
            '   -------------------------
            For aux = 0 To 4
                myDefinitions.Parameter_array_1_5(23 + aux, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(29 + aux).Item(3)) * myDefinitions.Parameter_array_1_5(23 + aux, 5))
            Next

            '   Outputs
            '   --------------------------
            For aux = 0 To 80
                ' Entries 28 to 108 read rows 35 to 115, so the table needs at least 116 rows or
                ' Rows throws.
                myDefinitions.Parameter_array_1_5(28 + aux, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(35 + aux).Item(3)) * myDefinitions.Parameter_array_1_5(28 + aux, 5))
            Next

            '   Copy new values to old, to show the original value in frmMain, in case of changes.
            For aux = 0 To 120
                ' This runs before the engine ID is stored, so column 1 of entries 109 to 120
                ' keeps its value from before this load.
                myDefinitions.Parameter_array_1_5(aux, 1) = myDefinitions.Parameter_array_1_5(aux, 0)
            Next


            '   Engine ID.
            '   ----------
            EngineId = frmMain.DataSet_string.Tables(0).Rows(8).Item(3).ToString

            For aux = 0 To 11
                ' Each entry holds the UTF-16 code of one character; an ID shorter than 12
                ' characters makes ElementAt throw and the load fail, and characters past the
                ' twelfth are ignored.
                myDefinitions.Parameter_array_1_5(109 + aux, 0) = AscW(EngineId.ElementAt(aux))
            Next

            ' Center the input strings.
            temp_String = frmMain.DataSet_string.Tables(0).Rows(10).Item(3).ToString
            ' Assigning the Double quotient to an Integer rounds ties to even: a 5-character label
            ' gives 2 and starts at 8, filling positions 8 to 12, while a 7-character label gives
            ' 4 and starts at 6.
            start_index = temp_String.Length / 2
            start_index = 10 - start_index
            ' Removing exactly as many spaces as the label is long keeps the string at 20
            ' characters after the insert; a 21-character label starts at 0 and asks Remove for 21
            ' characters, so it throws and the load fails.
            myDefinitions.Aux_Inputs_Strings(0) = myDefinitions.Aux_Inputs_Strings(0).ToString.Remove(start_index, temp_String.Length)
            myDefinitions.Aux_Inputs_Strings(0) = myDefinitions.Aux_Inputs_Strings(0).ToString.Insert(start_index, temp_String)

            ' Rows 16, 22, 28 and 34, skipped by the parameter blocks, fill label slots 1 to 4
            ' with the same centering.
            temp_String = frmMain.DataSet_string.Tables(0).Rows(16).Item(3).ToString
            start_index = temp_String.Length / 2
            start_index = 10 - start_index
            myDefinitions.Aux_Inputs_Strings(1) = myDefinitions.Aux_Inputs_Strings(1).ToString.Remove(start_index, temp_String.Length)
            myDefinitions.Aux_Inputs_Strings(1) = myDefinitions.Aux_Inputs_Strings(1).ToString.Insert(start_index, temp_String)

            temp_String = frmMain.DataSet_string.Tables(0).Rows(22).Item(3).ToString
            start_index = temp_String.Length / 2
            start_index = 10 - start_index
            myDefinitions.Aux_Inputs_Strings(2) = myDefinitions.Aux_Inputs_Strings(2).ToString.Remove(start_index, temp_String.Length)
            myDefinitions.Aux_Inputs_Strings(2) = myDefinitions.Aux_Inputs_Strings(2).ToString.Insert(start_index, temp_String)

            temp_String = frmMain.DataSet_string.Tables(0).Rows(28).Item(3).ToString
            start_index = temp_String.Length / 2
            start_index = 10 - start_index
            myDefinitions.Aux_Inputs_Strings(3) = myDefinitions.Aux_Inputs_Strings(3).ToString.Remove(start_index, temp_String.Length)
            myDefinitions.Aux_Inputs_Strings(3) = myDefinitions.Aux_Inputs_Strings(3).ToString.Insert(start_index, temp_String)

            temp_String = frmMain.DataSet_string.Tables(0).Rows(34).Item(3).ToString
            start_index = temp_String.Length / 2
            start_index = 10 - start_index
            myDefinitions.Aux_Inputs_Strings(4) = myDefinitions.Aux_Inputs_Strings(4).ToString.Remove(start_index, temp_String.Length)
            myDefinitions.Aux_Inputs_Strings(4) = myDefinitions.Aux_Inputs_Strings(4).ToString.Insert(start_index, temp_String)

            ' First row first column.
            temp_String = frmMain.DataSet_string.Tables(0).Rows(0).Item(3).ToString
            ' Row 0 goes into slot 5, after the block labels.
            start_index = temp_String.Length / 2
            start_index = 10 - start_index
            myDefinitions.Aux_Inputs_Strings(5) = myDefinitions.Aux_Inputs_Strings(5).ToString.Remove(start_index, temp_String.Length)
            myDefinitions.Aux_Inputs_Strings(5) = myDefinitions.Aux_Inputs_Strings(5).ToString.Insert(start_index, temp_String)

        Catch ex As Exception
            ' Any failure above lands here, and entries or labels written before it keep their new
            ' values.
            MsgBox("The configuration file is corrupted.", MsgBoxStyle.Exclamation)
            Return False
        End Try

        ' Reached only when every step ran without an exception.
        Return True
    End Function
    '
End Class
