' Converts the rows of the first table in frmMain.DataSet_string into numeric entries of
' Parameter_array_1_01. Column 3 text is relabelled, rows 1 to 254 are scaled into parameters, and
' rows 0, 11, 12 and 13 are packed character by character from index 254 upward. Any thrown error
' shows a message and returns False.
Imports Microsoft.VisualBasic
Imports System.IO
Imports System
Imports System.IO.Ports
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.Drawing.Printing
Imports System.Management

Partial Public Class MyFunctions

    Friend Shared Function ReadFromFile_1_01() As Boolean

        Try

            Dim SerialNumber As String = "ABC123DE4567"
            Dim PhoneNumber As String = "0000000000"

            For Each row As Object In frmMain.DataSet_string.Tables(0).Rows
                ' These labels are rewritten in the table itself, before any values are read.
                If row(3).Equals("Energise to stop") Then
                    row(3) = "Stop solenoid"
                ElseIf row(3).Equals("Active Low") Then
                    row(3) = "De-energise"
                ElseIf row(3).Equals("Active High") Then
                    row(3) = "Energise"
                End If
            Next

            For p As Integer = 0 To 253
                ' Each value is parsed as a Double, multiplied by the factor in column 5 of
                ' Parameter_array_1_5, then rounded to UInt16. A result outside the UInt16 range
                ' throws, so the function returns False.
                myDefinitions.Parameter_array_1_01(0 + p, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(1 + p).Item(3)) * myDefinitions.Parameter_array_1_5(0 + p, 5))
            Next

            For P As Integer = 0 To 294 'Make the factory parameter array the same as the users.
                myDefinitions.Parameter_array_1_01(P, 1) = myDefinitions.Parameter_array_1_01(P, 0)
            Next

            SerialNumber = frmMain.DataSet_string.Tables(0).Rows(0).Item(3).ToString

            For p As Integer = 0 To 11
                ' Each of the first 12 characters is stored as its UTF-16 code. A shorter serial
                ' number throws.
                myDefinitions.Parameter_array_1_01(0 + 254 + p, 0) = AscW(SerialNumber.ElementAt(p))
            Next

            PhoneNumber = frmMain.DataSet_string.Tables(0).Rows(11).Item(3).ToString

            For p As Integer = 0 To 9
                myDefinitions.Parameter_array_1_01(0 + 254 + 11 + p, 0) = AscW(PhoneNumber.ElementAt(p))
            Next

            PhoneNumber = frmMain.DataSet_string.Tables(0).Rows(12).Item(3).ToString
            For p As Integer = 0 To 9
                ' Subtracting 48 turns a digit character into its value, so '7' (code 55) is
                ' stored as 7.
                myDefinitions.Parameter_array_1_01(0 + 254 + 21 + p, 0) = AscW(PhoneNumber.ElementAt(p)) - 48
            Next

            PhoneNumber = frmMain.DataSet_string.Tables(0).Rows(13).Item(3).ToString
            For p As Integer = 0 To 9
                myDefinitions.Parameter_array_1_01(0 + 254 + 31 + p, 0) = AscW(PhoneNumber.ElementAt(p)) - 48
            Next

            ReadFromFile_1_01 = True
        Catch ex As Exception
            ' This message covers parse, overflow and short-string errors alike.
            MsgBox("The configuration file is corrupted.", MsgBoxStyle.Exclamation)
            ReadFromFile_1_01 = False
        End Try
    End Function


End Class
