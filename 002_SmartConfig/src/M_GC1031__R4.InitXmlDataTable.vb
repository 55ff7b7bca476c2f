' Fills the first table of the main form's file-saving data set with a default row for every
' configuration setting of this product, in a fixed order so that each setting sits at a known row
' index. Each Rows.Add call passes four strings: a section name, a group name, a setting label and
' a default value. The section and group cells are left empty on rows that continue the section or
' group opened above. Five ProductProperties flags (RS485Support, RTC, MainsSensing, CTLoad and
' GoverningMode) mostly choose between descriptive labels and Reserved labels for optional
' features. A delimiter row separates the setting rows from a closing block of text strings, and
' the result is True when every row was added and False when any step threw.
Option Explicit On
Imports System.Management
Imports System.IO.Ports
Imports System.Data.DataTableExtensions
Imports System.Reflection

''' <summary>
''' The module keeps no fields of its own. Its one function reads product flags from
''' frmMain.ProductProperties and writes into frmMain.FileSavingDataSet, so both must exist on the
''' main form before it runs or the call ends in False.
''' </summary>
Module M_GC1031__R4
    ''' <summary>
    ''' Purpose: Initialize data table for saving the configuration data
    ''' </summary>
    ''' <returns>Returns true when data add to the data table succesfully and reurns false if occure any error or exception</returns>
    ''' <remarks></remarks>
    Public Function InitXmlDataTable_GC1031_R4() As Boolean
        ' Everything that can fail sits inside this Try. Tables(0) throws when the data set has no
        ' table, and Rows.Add throws when the table has fewer than four columns because it rejects
        ' more values than columns. Reading a flag throws when ProductProperties is Nothing. Each
        ' of these ends in the Catch below.
        Try
            ' The table is renamed before any row is added. Table names within one DataSet must be
            ' unique, so if another table in the set already has this file name, the assignment
            ' throws and the function returns False before any row has been added.
            frmMain.FileSavingDataSet.Tables(0).TableName = frmMain.ProductProperties.FileName
            '========================================
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power On Mode", "Stop")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power On Lamp Test", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Deep Sleep Mode", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Histogram", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto-clear Warning Alarm", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Language", "English")
            ' Display Contrast is the only row of the opening block that names a group, and the
            ' next row returns to a blank group cell. Its value 50 is passed as text, like every
            ' number in this function.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Display", "Display Contrast (%)", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power Save Mode", "Enable")
            ' Both branches add four rows with the same group name Communication and the same
            ' values None, 2, 9600 and None; only the labels become Reserved when RS485Support is
            ' zero. Because the count matches, the Auto Exercise rows that follow always begin at
            ' index 12, and an edit to one branch needs the same row count in the other.
            If frmMain.ProductProperties.RS485Support.Equals(0) Then
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Communication", "Reserved", "None")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "2")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "9600")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "None")
            Else
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Communication", "Communication Mode", "None")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "MODBUS Slave ID", "2")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "MODBUS Baudrate", "9600")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Parity Bit", "None")
            End If
            ' Each RTC branch adds twelve rows with matching values: a five-row Auto Exercise
            ' group at indexes 12 to 16, then a second Auto Exercise group of seven rows from
            ' index 17. The equal count keeps the Inputs section at index 24 whatever RTC holds.
            ' When RTC is zero, all twelve labels read Reserved.
            If frmMain.ProductProperties.RTC.Equals(0) Then
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Auto Exercise", "Reserved", "Disable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "20 min run")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Weekly")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1200")
                '========================================================================
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Auto Exercise", "Reserved", "Disable")

                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "January")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1200")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "January")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1200")
            Else
                ' In this branch the first group holds the exercise option, cycle, occurrence, day
                ' and start time. The second group, opened by the 45 min Burn Off row at index 17,
                ' then lists two events of month, day and start time beginning at indexes 18 and
                ' 21.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Auto Exercise", "Exercise Option", "Disable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Standard Cycle", "20 min run")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Occurance", "Weekly")
                ' Event Day's 1 and Start Time's 1200 are passed as strings. A column typed other
                ' than String has to convert them, and a value it cannot convert throws, which the
                ' Catch turns into False.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Event Day", "1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Start Time", "1200")

                '========================================================================
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Auto Exercise", "45 min Burn Off", "Disable")

                ' Event 2 repeats Event 1's month, day and start-time layout and defaults three
                ' rows further on, so both events start out identical.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Event 1 Month", "January")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Event 1 Day", "1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Event 1 Start Time", "1200")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Event 2 Month", "January")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Event 2 Day", "1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Event 2 Start Time", "1200")
            End If
            '========================================
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Inputs", "Digital Input A", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            '========================================
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input B", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            '========================================
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input C", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            '========================================
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input D", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            '========================================
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input E", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            '========================================
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Analog Input 1", "Sensor selection", "Engine temperature Sensor")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp Circuit Open Alarm", "Enable")
            ' In the default pairs, R grows from 35 to 1000 while T falls from 125 to 25, so the
            ' pairs are listed in ascending R order.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R1", "35")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T1", "125")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R2", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T2", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R3", "70")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T3", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R4", "93")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T4", "90")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R5", "120")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T5", "85")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R6", "220")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T6", "65")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R7", "458")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T7", "45")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R8", "700")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T8", "35")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R9", "850")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T9", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R10", "1000")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T10", "25")
            '========================================
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Analog Input 2 ", "Sensor selection", "Fuel Level sensor")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            '=====================================================================
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LFL Shutdown threshold (%)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LFL Notification", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LFL Notification threshold (%)", "15")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Tank Capacity(Ltr)", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Lvl Open Circuit Alarm", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor Reference", "Engine Body")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R1", "14")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L1", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R2", "22")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L2", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R3", "37")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L3", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R4", "74")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L4", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R5", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L5", "40")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R6", "139")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L6", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R7", "159")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L7", "60")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R8", "171")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L8", "70")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R9", "174")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L9", "80")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R10", "184")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L10", "100")
            '========================================
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Analog Input 3", "Sensor Selection", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            '=====================================================================
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "LOP Sensor", "LOP Shutdown", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Shutdown threshold (bar)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Warning", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Warning threshold (bar)", "15")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Open circuit alarm", "")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R1", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V1", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R2", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V2", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R3", "48")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V3", "2")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R4", "64")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V4", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R5", "80")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V5", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R6", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V6", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R7", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V7", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R8", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V8", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R9", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V9", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R10", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V10", "5")
            '========================================
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Analog Input 4", "Sensor Selection", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")
            '=====================================================================
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shutdown", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shutdown Threshold", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warning", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warning Threshold", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Open Ckt Alarm Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I1", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "O1", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I2", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "O2", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I3", "48")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "O3", "2")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I4", "64")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "O4", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I5", "80")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "O5", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I6", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "O6", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I7", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "O7", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I8", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "O8", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I9", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "O9", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I10", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "O10", "5")
            '========================================
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Outputs", "Digital Output A", "Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Active High")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output B", "Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Active High")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output C", "Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Active High")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output D", "Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Active High")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output E", "Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Active High")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output F", "Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Active High")
            '========================================
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Timers", "Cranking", "Crank Hold Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Crank Rest Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Manual Start Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto Start Delay (sec)", "5")
            '========================================
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "General", "Safety Monitoring Delay (sec)", "10")
            ' MainsSensing is read twice inside the General group, and each time both branches add
            ' one row with the same value, so the neighbouring rows keep their indexes. With the
            ' flag at zero the rows at 190 and 193 read Reserved; otherwise they carry the mains
            ' detect and return-to-mains labels.
            If frmMain.ProductProperties.MainsSensing.Equals(0) Then
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "2")
            Else
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains Detect Delay (sec)", "2")
            End If

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alternator Detect Delay (sec)", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warm-Up Delay (sec)", "5")
            If frmMain.ProductProperties.MainsSensing.Equals(0) Then
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "5")
            Else
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Return To Mains Delay (sec)", "5")
            End If
            ' The nine rows from here to Auto Exit Time depend on no flag and end the Timers
            ' section at index 202.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Cooling Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Stop Action Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Additional Stopping Time(sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Transfer Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power Save Mode Delay (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Screen Changeover Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Deep Sleep Mode Delay (sec)", "60")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Sounder Alarm Time (sec)", "60")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto Exit Time (sec)", "60")

            '========================================
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Generator", "Alternator Config", "Alternator Present", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Number of Poles", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "AC System", "1 Phase")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Min Healthy Voltage (volt)", "200")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Min Healthy Frequency (Hz)", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto Load Transfer", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset Nominal Voltage (volt)", "230")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset Nominal Frequency (Hz)", "50")
            '==============================================================================
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Voltage Monitoring", "UV Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UV Shutdown Threshold (volt)", "180")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UV Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UV Warning Threshold (volt)", "180")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Shutdown Threshold (volt)", "260")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Warning Threshold (volt)", "260")
            '=====================================================================================================
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Frequency Monitoring", "UF Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UF Shutdown Threshold (Hz)", "45")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UF Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UF Warning Threshold (Hz)", "45")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Shutdown Threshold(Hz)", "55")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Warning Threshold (Hz)", "55")
            '===========================================================================================
            If frmMain.ProductProperties.CTLoad.Equals(0) Then
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Current monitoring", "Reserved", "200")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Shutdown")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "120")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "10")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "On Alt Output Cable")
                '===============================================================================
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Load Monitoring", "Reserved", "40")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Shutdown")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "110")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "30")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Shutdown")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "10")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "10")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "10")
            Else
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Current monitoring", "CT Ratio", "200")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Action", "Shutdown")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Threshold (Amp)", "120")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Delay (sec)", "10")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "CT Location", "On Alt Output Cable")
                '===============================================================================
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Load Monitoring", "Generator Rating (kW)", "40")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-load Action", "Shutdown")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-load Threshold (%)", "110")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-load Delay time (sec)", "30")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Action", "Shutdown")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Threshold (%)", "10")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Delay (sec)", "10")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Extended Over-load Trip", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Ext Over-load Trip Threshold (%)", "10")
            End If
            '==============================================================================
            If frmMain.ProductProperties.MainsSensing.Equals(0) Then
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("Mains", "Mains Config", "Reserved", "Disable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "3 Phase")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Disable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "None")
                '==============================================================================
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under Voltage Monitoring", "Reserved", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "150")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "180")
                '==============================================================================
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over voltage Monitoring", "Reserved", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "250")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "280")
                '==============================================================================
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under Frequency Monitoring", "Reserved", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "20")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "30")
                '==============================================================================
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over Frequency Monitoring", "Reserved", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "60")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "65")
                '==============================================================================
            Else
                ' Like the Reserved branch, this one writes the Mains section name and all five
                ' group names, so the section and its groups appear whatever MainsSensing holds.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("Mains", "Mains Config", "Mains Monitoring", "Disable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains AC system", "3 Phase")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")
                '==============================================================================
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under Voltage Monitoring", "Monitoring Enable", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Voltage Trip (Volt)", "150")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Voltage Return (Volt)", "180")
                '==============================================================================
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over voltage Monitoring", "Monitoring Enable", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Voltage Trip (Volt)", "280")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Voltage Return (Volt)", "250")
                '==============================================================================
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under Frequency Monitoring", "Monitoring Enable", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Frequency Trip (Hz)", "20")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Frequency Return (Hz)", "30")
                '==============================================================================
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over Frequency Monitoring", "Monitoring Enable", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Frequency Trip (Hz)", "65")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Frequency Return (Hz)", "60")
            End If
            '==============================================================================
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start Attempts", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On LOP Sensor", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect Pressure Threshold (bar)", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mon Pres Switch Before Start", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mon Pres Sensor Before Start", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On LLOP Switch", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LLOP Switch Transient Time (sec)", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alternator Frequency (Hz)", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Speed (RPM)", "600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Flywheel Teeth", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Shutdown", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Threshold (RPM)", "700")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Delay (sec)", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-speed Threshold (RPM)", "1600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-speed Delay (sec)", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gross Over-speed Threshold (%)", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery voltage action", "Warning")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Action", "Warning")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")
            '==============================================================================
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Maintenance", "Filter", "Alarm Action", "Notification")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Due At Engine Hours", "100")
            ' Both RTC branches add three rows whose values are empty strings, so the count stays
            ' fixed and the Rotary Actuator section always begins at index 287.
            If frmMain.ProductProperties.RTC.Equals(0) Then
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "")
            Else
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Day", "")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Month", "")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Year", "")
            End If
            '=================================================================================================
            '=================================================================================================
            If frmMain.ProductProperties.GoverningMode.Equals(0) Then
                ' In this branch every setting label reads Reserved, but the Rotary Actuator
                ' section name and each group name are still written.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("Rotary Actuator", "General", "Reserved", "PID")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "4")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Clockwise")

                '========================================================================
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine Start Strategy", "Reserved", "50")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Isochronous")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1600")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1600")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "60")

                '==============================================================================
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Gen EGov Config", "Reserved", "Isochronous")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1500")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "25")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "50")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")

                '==============================================================================
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine EGov Configuration", "Reserved", "1500")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "25")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "50")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")

                '==============================================================================
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Start / Stop Device Config", "Reserved", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dummy1", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dummy2", "0")
            Else
                ' The labelled branch lists the same values in the same order as the zero branch
                ' for General, Engine Start Strategy, Gen EGov Config and Start / Stop Device
                ' Config. The only difference is that it lacks the Engine EGov Configuration
                ' group.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("Rotary Actuator", "General", "Actuator Application", "PID")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Actuator Speed", "4")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Actuator Direction (towards stop)", "Clockwise")
                '==============================================================================
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine Start Strategy", "Cranking Steps", "50")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Initial Low-speed Delay", "Isochronous")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Initial Low-speed", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Crank Sense Speed", "1600")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Ramp Up Time", "1600")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "PID On time", "60")

                '==============================================================================
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Gen EGov Config", "Set Speed Selection", "Isochronous")
                ' CTLoad is tested again here, nested inside GoverningMode. Either branch adds one
                ' row valued 0, so Target Speed and the seven gain and factor rows after it keep
                ' their places within Gen EGov Config.
                If frmMain.ProductProperties.CTLoad.Equals(0) Then
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "0")
                Else
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Droop %", "0")
                End If
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Target Speed", "1500")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Proportional Gain", "25")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Integral Gain", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Derivative Gain", "50")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Friction Setoff", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gain schedule trigger (%)", "1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Loading Factor", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unloading Factor", "100")

                '==============================================================================
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Start / Stop Device Config", "Running Steps", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dummy1", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dummy2", "0")
            End If

            '===============================================================================================
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Delimiter", "|END|")
            '==============================================================================================
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Strings", "General", "Aux Input A", "Auxiliary Input A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input B", "Auxiliary Input B")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input C", "Auxiliary Input C")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input D", "Auxiliary Input D")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input E", "Auxiliary Input E")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input F", "Auxiliary Input F")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input G", "Auxiliary Input G")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input H", "Auxiliary Input H")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input I", "Auxiliary Input I")

            ' Profile Name is the final row, at index 327 when GoverningMode is zero and 319
            ' otherwise. Its first two cells are empty, so it stays in the Strings section's
            ' General group.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Profile Name", "Profile 1")
        Catch ex As Exception
            ' The exception is dropped without logging or rethrow, so the caller learns only that
            ' something failed. Rows added before the failure are not removed, so after False the
            ' table may hold a partial set under the new table name.
            Return False
        End Try
        ' This line is reached only when every Add succeeded; the table then holds the full
        ' default set after any rows it had before the call.
        Return True
    End Function

End Module
