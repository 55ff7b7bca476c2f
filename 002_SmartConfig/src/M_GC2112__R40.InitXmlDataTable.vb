#Region "Option Statements"

Option Strict On
Option Explicit On

#End Region

#Region "Imports Statements"

Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms.VisualStyles.VisualStyleElement

#End Region

''' <summary>
''' Holds the default parameter set for the GC2112 and GC2111 at R40.0. It keeps no state of its own
''' and writes only into the main form's data set.
''' </summary>
Partial Module M_GC2112__R40

#Region "Functions/Subs"

#Region "ParameterSet_GC2112_R40"

    ''' <summary>
    ''' Appends the factory default parameter rows to the first table of the main form's file-saving
    ''' data set, and names that table after the connected model. Returns True when every row was
    ''' added and False when any step threw.
    ''' </summary>
    Public Function InitXmlDataTable_GC2112_R40() As Boolean

        ' Fills the first table of the main form's file-saving data set with a complete default
        ' parameter set for two controller models, one row per setting, in a fixed order. Control
        ' runs straight down the Try block. First the table is renamed from the device name held
        ' in ProductProperties. Then a long series of Rows.Add calls appends section, group, label
        ' and value text. The Boolean result reports whether that run finished. The data set and
        ' the device name both live on frmMain, so the table must already exist, with enough
        ' columns, before this is called.
        Try
            Dim DevName As String = frmMain.ProductProperties.DeviceName

            ' Only these two exact device name strings rename the table. Any other name, including
            ' a difference in case or spacing, leaves the table with the name it already had, and
            ' the rows below are still added.
            If frmMain.ProductProperties.DeviceName = "GC2112 (R40.0)" Then
                ' Renaming changes only the TableName property, and rows already in the table
                ' stay. If the data set has no tables, Tables(0) throws here before any row is
                ' added, and the Catch returns False with nothing appended.
                frmMain.FileSavingDataSet.Tables(0).TableName = "ParameterSet_GC2112_R40"
            ElseIf frmMain.ProductProperties.DeviceName = "GC2111 (R40.0)" Then
                ' Both model branches lead to exactly the same rows below. The two models differ
                ' only in the table name chosen here.
                frmMain.FileSavingDataSet.Tables(0).TableName = "ParameterSet_GC2111_R40"
            End If


            ' Each row carries four text values: section, group, parameter label and default
            ' value. A blank section or group means the row belongs to the nearest non-blank one
            ' above it. Rows therefore cannot be reordered, inserted or removed without moving
            ' them into another group. The table needs at least four columns, or Rows.Add throws
            ' and the method returns False. Rows are only appended and nothing clears the table
            ' first, so a second call on the same table adds a second copy of every row. Every
            ' value is passed as text, numbers included, such as "2.0" below.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Module", "General", "Active Profile", "1")
            ' Here the carry-forward rule applies. This row and the next have a blank section and
            ' a blank group, so both read as section Module, group General, like the Active
            ' Profile row above them.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power On Mode", "Manual")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power On Lamp Test", "Enable")
            ' This row keeps the Module section from the first row but starts the Display group,
            ' so only the group column changes here.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Display", "Display Contrast (%)", "50")

            ' A blank source line does not end a group. This row still has a blank group, so Power
            ' Save Mode falls under Display, not under General.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power Save Mode", "Enable")
            ' The four serial communication defaults are all text: mode None, slave ID "2", baud
            ' rate "9600" and parity None. The slave ID and the baud rate are not stored as
            ' numbers.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "RS485 Communication", "Comm Mode", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "MODBUS Slave ID", "2")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "MODBUS Baudrate", "9600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Parity Bit", "None")
            ' The BTS group holds four rows: the battery monitoring switch, two "2.0" values and
            ' the run duration "1". The two decimal values keep their point in the text, unlike
            ' the whole-number "1" that closes the group.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "BTS", "Battery Montoring", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Threshold", "2.0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Monitoring Delay", "2.0")
            ' The label Genset Run Duration appears again in the shelter sensor group with "10"
            ' instead of "1", so the label alone does not pick out a single row.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset Run Duration", "1")
            ' Here the label repeats the group name. The group and label columns both hold "Cyclic
            ' Mode", and the two timing rows that follow belong to the same group.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Cyclic Mode", "Cyclic Mode", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset Off Time", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset On Time", "1")
            ' Night Restriction Mode follows the same pattern as Cyclic Mode: a switch row
            ' defaulting to Enable, then two timing rows defaulting to "1".
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Night Restriction Mode", "Night Mode", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Start Time", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Off Duration", "1")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(" Digital Inputs", "Digital Input A", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            ' The delay label here has a space before the bracket, "Delay (Sec)". Inputs J, M, N,
            ' O and P use "Delay(Sec)" without the space, while K and L keep it. An exact label
            ' match must use the spelling each row actually has.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input B", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input C", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input D", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input E", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input F", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input G", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input H", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input I", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            ' Analog inputs J to P start with a Sensor Selection row ahead of the five rows the
            ' digital inputs use. That makes six common rows before any sensor-specific settings.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Analog Inputs", "LOP / DIG J", "Sensor Selection", "Not Used")
            ' Every row from here until the next non-blank group belongs to LOP / DIG J. That
            ' includes the LOP thresholds and the calibration points below.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")
            ' The warning threshold of 15 bar sits above the shutdown threshold of 10 bar.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Shutdown", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Shutdown threshold (bar)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Warning", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Warning threshold (bar)", "15")
            ' Input J's fault action defaults to "None", while the matching row on input O
            ' defaults to empty text, so the two inputs start with different values here.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Sensor Circuit Fault Action", "None")
            ' The calibration points follow as ten alternating pairs, each R row directly followed
            ' by its V row. Points 6 to 10 all repeat 96 and 5, the values of the last distinct
            ' point.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R1", "10")
            ' The V values step by exactly 1 from 0 to 5, while R climbs in steps of 20, then 18,
            ' then 16 three times. For example, R2 = 30 pairs with V2 = 1, and R5 = 80 pairs with
            ' V5 = 4.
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
            ' No separator row follows the last pair. The very next row names group Fuel Level /
            ' DIG K, and that alone ends input J's table.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V10", "5")

            ' This label is "Sensor selection" with a lower-case s, as on input L, while inputs J,
            ' M, N, O and P use "Sensor Selection". Unlike J, input K defaults to a named sensor
            ' type.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fuel Level / DIG K", "Sensor selection", "Fuel Level sensor")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            ' The monitoring settings for input K sit in their own group, Fuel Level Monitoring,
            ' after the six common rows. The fuel calibration points further down still belong to
            ' that group, since no later row on K names a new one.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")
            ' With the 100 litre tank below, 10% is 10 litres for shutdown and 15% is 15 litres
            ' for notification.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Fuel Level Shutdown threshold (%)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Fuel Level Notification", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Fuel Level Notification threshold (%)", "15")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Tank Capacity (Litre)", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
            ' With the 100 litre tank, a theft threshold of 50 %/Hr is 50 litres per hour. That is
            ' the same figure as the 50 Ltr/Hr consumption default on the next row.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Consumption (Ltr/Hr)", "50")
            ' The label Reserved appears three times in this table: here with Enable, under Timers
            ' with "60" and under Speed Monitoring with "110". None of them can be found by label
            ' alone.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Enable")
            ' Fuel points pair resistance with level, and both rise together. R1 = 14 pairs with
            ' L1 = 0, and R10 = 184 pairs with L10 = 100.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R1", "14")
            ' Level steps by 10 from 0 up to L9 = 80, then jumps by 20 to L10 = 100. The
            ' resistance steps are uneven; for example, R8 = 171 to R9 = 174 is a step of only 3.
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

            ' Input L defaults to the engine temperature sensor type. Like J and K, its group name
            ' carries both an analog function and a digital letter.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine Temp / DIG L", "Sensor selection", "Engine temperature Sensor")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            ' Temperature monitoring sits in a separate Temp Sensor group. Its threshold label
            ' names no unit, unlike the LOP and fuel thresholds.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Temp Sensor", "HWT Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "HWT threshold", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp Open Ckt Alarm", "Enable")
            ' These points run the other way from the fuel table. Resistance rises from 35 to 1000
            ' while T falls from 125 to 25, for example R1 = 35 with T1 = 125.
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
            ' Between points 5 and 6, resistance rises by 100, from 120 to 220, while temperature
            ' drops by 20, from 85 to 65. Between points 6 and 7 resistance rises by 238, from 220
            ' to 458, for the same drop of 20.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R6", "220")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T6", "65")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R7", "458")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T7", "45")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R8", "700")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T8", "35")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R9", "850")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T9", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R10", "1000")
            ' T10 = 25 at R10 = 1000 is the last temperature point. The next row starts input M,
            ' again with no separator row between them.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T10", "25")

            ' Input M writes its letter as "Dig M" rather than "DIG M", and it defaults to Not
            ' Used, like inputs J, O and P.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Shelter Temp Sensor / Dig M", "Sensor Selection", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")
            ' The high and low temperature thresholds both default to 10, and the monitoring delay
            ' below defaults to 1 second.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Shelter Sensor Monitoring", "High Temp Threshold", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Temp Threshold", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Monitoring Delay(Sec)", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset Run Duration", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 Sensor Open ckt alarm", "Enable")
            ' These twenty calibration rows default to a single space rather than to empty text. A
            ' check for empty text does not treat them as blank.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R1", " ")
            ' This table labels the second value of each pair Val, rather than V, L or T as in the
            ' earlier tables. The label prefix therefore differs between sensor tables even though
            ' each R row is still directly followed by its partner.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Val1", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R2", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Val2", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R3", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Val3", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R4", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Val4", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R5", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Val5", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R6", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Val6", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R7", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Val7", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R8", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Val8", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R9", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Val9", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R10", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Val10", " ")

            ' Input N is the only analog input that defaults to Resistive. J, M, O and P start as
            ' Not Used, and K and L start as their named sensor types.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "S2 SENSOR / Dig N", "Sensor Selection", "Resistive")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")
            ' The label Action appears twice on input N: once among the six common rows with
            ' Shutdown, and again here in the monitoring group with None. Only the group carried
            ' forward tells the two apart.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "S2 SENSOR MONITORING", "Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Threshold", "10")
            ' The threshold default of 10 names no unit in its label. It comes paired with the
            ' text "Less Than Threshold" as its type default.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Threshold Type", "Less Than Threshold")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 Sensor Open ckt alarm", "Enable")
            ' These use the same single-space placeholders as the shelter sensor table above.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R1", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Val1", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R2", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Val2", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R3", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Val3", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R4", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Val4", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R5", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Val5", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R6", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Val6", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R7", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Val7", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R8", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Val8", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R9", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Val9", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R10", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Val10", " ")


            ' Input O has no separate monitoring group, so the LOP rows that follow keep the group
            ' S3 SENSOR / Dig O. Its LOP thresholds repeat input J's 10 and 15 bar.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "S3 SENSOR / Dig O", "Sensor Selection", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Shutdown", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Shutdown threshold (bar)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Warning", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Warning threshold (bar)", "15")
            ' This fault action defaults to empty text. That is neither "None", as on input J, nor
            ' a single space, as in the calibration placeholders.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Sensor Circuit Fault Action", "")
            ' This table labels its points I1 to I10 instead of R. It uses the same ten pairs and
            ' values as the LOP table on input J.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I1", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V1", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I2", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V2", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I3", "48")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V3", "2")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I4", "64")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V4", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I5", "80")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V5", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I6", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V6", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I7", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V7", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I8", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V8", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I9", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V9", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I10", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V10", "5")


            ' Input P gets only the six common rows, with no monitoring or calibration rows after
            ' them.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "S4 SENSOR / Dig P", "Sensor Selection", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

            ' Outputs A to G each take two rows, Source then Polarity, and all start disabled.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Outputs", "Digital Output A", "Source", "Disable")
            ' Every output polarity defaults to De-energise. The Outputs section name appears only
            ' on output A's first row, and outputs B to G inherit it.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "De-energise")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output B", "Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "De-energise")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output C", "Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "De-energise")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output D", "Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "De-energise")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output E", "Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "De-energise")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output F", "Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "De-energise")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output G", "Source", "Disable")
            ' Output G is the last output. Outputs stop at G while inputs run to P, and no output
            ' gets a name row in the Strings section.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "De-energise")

            ' Timer values are whole seconds unless the label says minutes, as the test mode timer
            ' does.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Timers", "Cranking", "Crank Hold Time (sec)", "5")
            ' Every cranking delay in this group defaults to 5 seconds, as stored text.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Crank Rest Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Manual Start Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto Start Delay (sec)", "5")
            ' Group names repeat across sections: General appears under Module, Timers and
            ' Strings. A row's place therefore needs both the section and the group carried down
            ' from above.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "General", "Safety Monotoring Delay (sec)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains Detect Delay (sec)", "2")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alternator Detect Delay (sec)", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warm-up Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Return To Mains Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Cooling Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Stop Action Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Additional Stopping Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Transfer Delay (sec)", "5")
            ' Power Save Mode Delay defaults to 30 seconds, six times the 5 second screen
            ' changeover time on the next row.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power Save Mode Delay (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Screen Changeover Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "60")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Sounder Alarm Time (sec)", "60")
            ' 600 minutes is 10 hours.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Test Mode Timer (min)", "600")

            ' The Generator section opens with Alternator Present set to Yes. The shutdown limits
            ' that follow, under Voltage and Frequency Monitoring, are given in volts and hertz.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Generator", "Alternator Config", "Alternator Present", "Yes")
            ' Speed in RPM is 120 × frequency / poles. With 4 poles, the 50 Hz minimum healthy
            ' frequency corresponds to 120 × 50 / 4 = 1500 RPM.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Number of Poles", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "AC System", "1 Phase")
            ' The 200 V healthy level lies between the under-voltage shutdown at 180 V and the
            ' over-voltage shutdown at 260 V.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Min Healthy Voltage (volt)", "200")
            ' The 50 Hz healthy level lies between the under-frequency shutdown at 45 Hz and the
            ' over-frequency shutdown at 55 Hz.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Min Healthy Frequency (Hz)", "50")
            ' This label ends with a trailing space, "Phase Reversal Detection ". The Mains
            ' section repeats the same label with the same trailing space, so an exact label match
            ' must include it.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto-load Transfer", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alternator Wave Detection", "Disable")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Voltage Monitoring", "UV Shutdown Enable", "Yes")
            ' The 180 V under-voltage shutdown is 20 V below the 200 V minimum healthy voltage.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UV Shutdown Threshold (volt)", "180")
            ' Each warning threshold defaults to the same value as its shutdown threshold. The
            ' warnings start as "No" while the matching shutdowns start as "Yes".
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UV Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UV Warning Threshold (volt)", "180")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Shutdown Enable", "Yes")
            ' The 260 V over-voltage shutdown is 60 V above the 200 V minimum healthy voltage. The
            ' voltage limits are therefore not symmetric around the healthy level.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Shutdown Threshold (volt)", "260")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Warning Enable", "No")
            ' This label has no space before the bracket, "Threshold(volt)", unlike the three
            ' other voltage threshold labels in this group.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Warning Threshold(volt)", "260")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Frequency Monitoring", "UF Shutdown Enable", "Yes")
            ' The frequency limits are symmetric around 50 Hz, 5 Hz each way at 45 and 55. The
            ' voltage limits around 200 V are not: 20 V below against 60 V above.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UF Shutdown Threshold (Hz)", "45")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UF Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UF Warning Threshold (Hz)", "45")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Shutdown Threshold (Hz)", "55")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Warning Threshold (Hz)", "55")

            ' The current defaults are all text: a ratio of 200, a 120 A threshold with a 10
            ' second delay, and a correction factor of "0.1" with its decimal point kept.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Current monitoring", "CT Ratio", "200")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Threshold (Amp)", "120")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Delay (sec)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "CT Correction Factor", "0.1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "CT Location", "On Alt Output Cable")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fan Current Monitoring", "Monitoring Enable", "Disable")
            ' This row opens a new group, Fan CT Ratio. That leaves Monitoring Enable as the only
            ' row in Fan Current Monitoring, and the high and low fan current rows fall under Fan
            ' CT Ratio.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fan CT Ratio", "Earth CT Ratio", "40")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fan Current High Threshold", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fan Current High Action", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fan Current Low Threshold", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fan Current Low Action", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fan Current Delay (sec)", "30")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Load Monitoring", "Generator Rating (kW)", "40")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-load Action", "Shutdown")
            ' 110% of the 40 kW generator rating above is 44 kW.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Monitoring Threshold (%)", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-load Delay time (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Action", "Shutdown")
            ' The 60% activation threshold two rows down is 24 kW of the 40 kW generator rating.
            ' The 10% unbalance threshold is 4 kW of the same rating.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Threshold (%)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Delay (sec)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Activation Threshold (%)", "60")

            ' Mains Monitoring starts as Disable, while each of the four monitoring groups below
            ' starts as Enable. Each of these values is its own row and stored independently.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Mains", "Mains Config", "Mains Monitoring", "Disable")
            ' Mains defaults to 3 Phase while the generator defaults to 1 Phase. The two are
            ' separate rows and are set independently.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains AC system", "3 Phase")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "3Ph Calculation Enable For 1Ph", "Disable")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under-voltage Monitoring", "Monitoring Enable", "Enable")
            ' The return level is 30 V above the trip level, 180 against 150.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-voltage Trip (Volt)", "150")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-voltage Return (Volt)", "180")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over-voltage Monitoring", "Monitoring Enable", "Enable")
            ' The over-voltage return is 30 V below the trip, 250 against 280. That mirrors the 30
            ' V gap on the under-voltage side.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-voltage Trip (Volt)", "280")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-voltage Return (Volt)", "250")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under-frequency Monitoring", "Monitoring Enable", "Enable")
            ' The return level is 10 Hz above the trip level, 30 against 20.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-frequency Trip (Hz)", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-frequency Return (Hz)", "30")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over-frequency Monitoring", "Monitoring Enable", "Enable")
            ' The over-frequency return is 5 Hz below the trip, 60 against 65. That is half the 10
            ' Hz gap used on the under-frequency side.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-frequency Trip (Hz)", "65")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-frequency Return (Hz)", "60")

            ' The Engine section opens with 3 start attempts. Each crank disconnect source that
            ' follows has its own Enable row, and each starts as Enable.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start Attempts", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On LOP Sensor", "Enable")
            ' The disconnect pressure of 4 bar is below input J's LOP shutdown threshold of 10
            ' bar.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect Pressure Threshold (bar)", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mon Pres Switch Before Start", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mon Pres Sensor Before Start", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On LLOP Switch", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LLOP Switch Transient Time (sec)", "4")
            ' With the 4 poles set under Generator, 20 Hz is 120 × 20 / 4 = 600 RPM. That is the
            ' same figure as the Engine Speed row below.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alternator Frequency (Hz)", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Speed (Speed)", "600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On Charging Alt Voltage", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Charging Alt Voltage Threshold", "1")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Shutdown", "Enable")
            ' The 700 RPM under-speed threshold is 100 RPM above the 600 RPM crank disconnect
            ' speed set under Crank Disconnect.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Threshold (RPM)", "700")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Delay (sec)", "3")
            ' 1600 RPM is 100 RPM above the 1500 RPM that 50 Hz gives with 4 poles. The
            ' under-speed threshold of 700 RPM sits well below it.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-speed Threshold (RPM)", "1600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-speed Delay (sec)", "3")
            ' Gross over-speed is given as a percentage, 100, unlike the two RPM thresholds above
            ' it.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gross Over-speed Threshold (%)", "100")

            ' Both battery voltage actions default to Warning rather than Shutdown.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery voltage action", "Warning")
            ' The low battery threshold of 9 V and the high threshold of 18 V share the same 30
            ' second delay.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Action", "Warning")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Charging Alt Monitoring", "Charging Alt Fail Action", "Shutdown")
            ' The charging alternator fail threshold of 10 V lies between the 9 V low and 18 V
            ' high battery thresholds set above.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Chrg Alt Fail Threshold (volt)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Chrg Alt Fail Delay (sec)", "30")

            ' Preheat defaults to 0 seconds, and the two temperature switches below start as
            ' Disable. The 60 degC limit row still holds a value even though its switch starts
            ' off.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Preheat", "Preheat Timer (sec)", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temperature Limit", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temperature Limit (degC)", "60")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Ambient Temp", "Disable")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Maintenance", "Filter", "Alarm Action", "Notification")
            ' The filter alarm defaults to 100 engine hours, with Notification as its action.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Due At Engine Hours", "100")
            ' Day, month and year default to empty text, unlike the single-space placeholders used
            ' in the sensor calibration tables.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Day", "")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Month", "")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Year", "")
            ' The value is the literal text |END|. It sits after the maintenance rows and before
            ' the label strings, so a row placed after it lands on the other side of that marker.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Delimiter", "|END|")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Strings", "General", "Aux Input A", "Auxiliary Input A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input B", "Auxiliary Input B")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input C", "Auxiliary Input C")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input D", "Auxiliary Input D")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input E", "Auxiliary Input E")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input F", "Auxiliary Input F")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input G", "Auxiliary Input G")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input H", "Auxiliary Input H")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input I", "Auxiliary Input I")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input J", "Auxiliary Input J")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input K", "Auxiliary Input K")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input L", "Auxiliary Input L")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input M", "Auxiliary Input M")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input N", "Auxiliary Input N")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input O", "Auxiliary Input O")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input P", "Auxiliary Input P")
            ' Only S2 gets a name row here. The S3 and S4 sensor groups have no matching string
            ' row.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Sensor S2 Name", "S2 Sensor")
            ' Profile Name "Profile 1" matches the Active Profile value "1" set in the first row.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Profile Name", "Profile 1")

        Catch ex As Exception
            ' Any exception stops the fill at the failing row and yields False. Rows already
            ' appended stay in the table and nothing here removes them, so a False result can
            ' leave a partial parameter set behind.
            Return False
        End Try

        ' This is reached only when every row above was added without an exception.
        Return True
    End Function

#End Region

#End Region

End Module
