' Loads the edited parameter table into the device parameter array: each read row's text in column
' 3 is parsed as a Double, multiplied by that row's scale factor from column 5 of
' Parameter_array_2_4, and stored as a UInt16 in column 0. Column 0 is then copied into column 1
' for all 510 entries, and the ten auxiliary input strings are blanked.
Option Strict Off
Option Explicit On

Imports System
Imports Microsoft.VisualBasic
Imports System.Math
Imports System.IO.Ports
Imports Microsoft.Win32
Partial Public Class MyFunctions
    Friend Shared Function ReadFromFile_2_4() As Boolean
        'Read the values of the data table and convert them using the scale factors

        Dim t As Integer

        For t = 0 To 9
            ' Convert.ToUInt16 rounds to the nearest integer, ties to even, so 12.34 with scale 10
            ' gives 123 and 0.25 with scale 10 gives 2; results below 0 or above 65535 throw
            ' OverflowException.
            myDefinitions.Parameter_array_2_4(0 + t, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(0 + t).Item(3)) * myDefinitions.Parameter_array_2_4(0 + t, 5))
        Next

        ' Rows 10 to 39 are never read, so their column 0 values keep whatever they held before.
        myDefinitions.Parameter_array_2_4(40, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(40).Item(3)) * myDefinitions.Parameter_array_2_4(40, 5))

        For t = 0 To 4
            myDefinitions.Parameter_array_2_4(41 + t, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(41 + t).Item(3)) * myDefinitions.Parameter_array_2_4(41 + t, 5))
        Next

        For t = 0 To 4
            myDefinitions.Parameter_array_2_4(46 + t, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(46 + t).Item(3)) * myDefinitions.Parameter_array_2_4(46 + t, 5))
        Next

        For t = 0 To 4
            myDefinitions.Parameter_array_2_4(51 + t, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(51 + t).Item(3)) * myDefinitions.Parameter_array_2_4(51 + t, 5))
        Next

        For t = 0 To 4
            myDefinitions.Parameter_array_2_4(56 + t, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(56 + t).Item(3)) * myDefinitions.Parameter_array_2_4(56 + t, 5))
        Next

        For t = 0 To 25
            myDefinitions.Parameter_array_2_4(61 + t, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(61 + t).Item(3)) * myDefinitions.Parameter_array_2_4(61 + t, 5))
        Next

        For t = 0 To 28
            myDefinitions.Parameter_array_2_4(87 + t, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(87 + t).Item(3)) * myDefinitions.Parameter_array_2_4(87 + t, 5))
        Next

        For t = 0 To 28
            myDefinitions.Parameter_array_2_4(116 + t, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(116 + t).Item(3)) * myDefinitions.Parameter_array_2_4(116 + t, 5))
        Next

        ' Together the loops from row 41 read rows 41 to 484 contiguously; this last block ends at
        ' row 484.
        For t = 0 To 339
            myDefinitions.Parameter_array_2_4(145 + t, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(145 + t).Item(3)) * myDefinitions.Parameter_array_2_4(145 + t, 5))
        Next

        ' Copies up to index 509, so entries 10 to 39 and 485 to 509 get their old column 0
        ' values, not table data.
        For t = 0 To 509
            myDefinitions.Parameter_array_2_4(t, 1) = myDefinitions.Parameter_array_2_4(t, 0)
        Next

        For t = 0 To (9)
            ' Each string is twenty spaces.
            myDefinitions.Aux_Inputs_Strings(t) = "                    "
        Next
        ' The only return; any failed parse or conversion throws before this line.
        Return True
    End Function
End Class
