' Fills the first table of the main form's file-saving data set with the default parameter set for
' the GC1111 (R1.0) controller, one row per setting, and reports success as a Boolean. Each row
' holds four text cells: a top-level group, a subgroup, a parameter label and its default value.
' The two group cells are left blank when a row continues the group named above it. The function
' renames the table only when the selected device is this model, then appends rows in a fixed
' order: module, inputs, sensor curves, outputs, timers, generator, mains, engine, maintenance,
' engine ID and strings. Any exception ends the work early and yields False, leaving whatever was
' already added in place.
Imports System.Data.OleDb

Imports ClassModule
Imports ClassModule.ClassGeneric.clsGeneric_Alarms
Imports System.Threading


Partial Module M_GC1111_R1


#Region "'GC1111 (R1.0)' Functions"

    ''' <summary>
    ''' Returns True once every row below has been appended and False if any step throws. Nothing
    ''' here clears the table first, so rows go after whatever it already holds, and a second call
    ''' on the same table appends a second full set. The target table needs at least four columns
    ''' that accept strings, because each Rows.Add passes four values and Rows.Add throws when given
    ''' more values than there are columns.
    ''' </summary>
    Public Function InitXmlDataTable_GC1111R1() As Boolean

        ' One handler covers the rename and every row, so a failure anywhere stops all remaining
        ' rows. Nothing is rolled back, and rows added before the failure stay in the table. If
        ' the data set has no tables, Tables(0) throws on first access and the function returns
        ' False with nothing added.
        Try


            ' The rename depends on an exact match of the device name string. For any other name
            ' the table keeps its current name, yet the same GC1111 rows are still appended below.
            If frmMain.ProductProperties.DeviceName = "GC1111 (R1.0)" Then
                ' Setting TableName throws if another table in the same data set already uses this
                ' name; the handler catches that and returns False before any row is added. When a
                ' DataSet is written out as XML, this name becomes the element name of each row.
                frmMain.FileSavingDataSet.Tables(0).TableName = "ParameterSet_GC1111_R1"
            End If

            ' The first row of a group names the top-level group and the subgroup, and the rows
            ' after it leave both cells blank. A row's group is therefore known only from the
            ' nearest named row above it, so inserting, removing or reordering rows moves settings
            ' between groups for anything that reads the table in sequence. All values, numbers
            ' included, are stored as text.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"Module", "General", "Language", "English"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "PowerOn Mode", "Stop"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "PowerOn Lamp Test", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Deep Sleep Enable", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Display", "Display Contrast (%)", "50"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Power Save enable", "Enable"})
            ' The MODBUS slave ID and baud rate rows carry defaults of 2 and 9600 even though the
            ' communication mode default is None. They are still needed to keep the row layout
            ' fixed.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Communication", "Communication Mode", "None"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "MODBUS Slave ID", "2"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "MODBUS Baudrate", "9600"})

            ' The top-level name Inputs is written again at the start of later input blocks. A
            ' non-blank top-level cell does not always begin a new group, and that cell is not
            ' unique across the table.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"Inputs", "Pressure Monitoring", "Low Oil Pressure Action", "Shutdown"})
            ' This default is written with a period as the decimal separator. A culture-sensitive
            ' numeric parse under a culture that uses a comma for decimals would not read it as
            ' two.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Low Oil Pressure Threshold (bar)", "2.0"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Low Oil Pressure Open circuit alarm", ""})

            ' The shutdown threshold default of 110 deg C equals T2 in the engine temperature
            ' curve further down, where that point pairs with a resistance of 50.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Temperature Monitoring", "High Engine Temp Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "High Engine Temperature Threshold (deg C)", "110"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Engine Temperature Circuit Open Alarm", "Enable"})

            ' Fuel level has separate shutdown and warning thresholds, both in percent, and the
            ' warning default of 15 is higher than the shutdown default of 10. Tank capacity is in
            ' litres and the theft threshold is a rate in percent per hour, as their labels state.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Low Fuel Level Shutdown threshold (%)", "10"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Low Fuel Level Warning", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Low Fuel Level Warning threshold (%)", "15"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Fuel Tank Capacity(Litre)", "100"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Fuel Theft Alarm", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Fuel Theft Threshold (%/Hr)", "50"})

            ' This block repeats the labels Low Oil Pressure Action and Low Oil Pressure Open
            ' circuit alarm used under Pressure Monitoring, so a label alone does not identify a
            ' setting. Group, subgroup and label together, or row position, are needed. Its
            ' threshold is labelled in ohm and defaults to 2, written without the decimal point
            ' used above.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"Inputs", "LOP 4-20mA Current Monitoring", "Low Oil Pressure Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Low Oil Pressure Threshold (ohm)", "2"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Low Oil Pressure Open circuit alarm", ""})

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"Inputs", "Digital Input A", "Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay (Sec)", "1"})

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Input B", "Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay (Sec)", "1"})

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Input C", "Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay (Sec)", "1"})

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Input D", "Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay (Sec)", "1"})

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Input E", "Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay (Sec)", "1"})

            ' Single sensor selection rows sit between the digital input blocks: this one after
            ' input E, the engine temperature selection after F, the fuel level selection after G
            ' and the LOP(4-20mA) selection after H. Each opens its own subgroup, and the next
            ' input block opens another, so moving one shifts the positions of the input rows
            ' around it.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Lube Oil Pressure Sensor", "Sensor Selection", "Lube Oil Pressure Sensor"})

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Input F", "Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay (Sec)", "1"})

            ' This label spells selection with a lowercase s, unlike the lube oil selection row.
            ' Label text is stored exactly as written, so a lookup by exact label must match each
            ' spelling.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Engine Temperature Sensor", "Sensor selection", "Engine temperature Sensor"})

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Input G", "Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay (Sec)", "1"})


            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Fuel Level Sensor", "Sensor selection", "Fuel Level sensor"})

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Input H", "Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay (Sec)", "1"})

            ' This selection defaults to Not Used, while the other three sensor selections default
            ' to the name of their own sensor.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "LOP(4-20mA)", "Sensor Selection", "Not Used"})

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Input I", "Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            ' Input I's delay label has no space before (Sec), unlike inputs A to H, so an
            ' exact-text lookup written for the other inputs' spelling would not find this row.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay(Sec)", "1"})

            ' Each sensor curve follows as ten points written in alternating rows, an R row and
            ' then its P row, so R1 pairs with P1, R2 with P2 and so on, and each curve takes 20
            ' rows. This subgroup name was already used by the one-row selection above, so a
            ' subgroup name alone does not pick out one block.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Lube Oil Pressure Sensor", "R1", "10"})
            ' The first six points rise together, from R 10 with P 0 up to R 96 with P 5, in steps
            ' of one in P.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "P1", "0"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R2", "30"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "P2", "1"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R3", "48"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "P3", "2"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R4", "64"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "P4", "3"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R5", "80"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "P5", "4"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R6", "96"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "P6", "5"})
            ' Points 7 to 10 repeat the sixth point, R 96 and P 5, so the defaults define only six
            ' distinct points. The repeated rows are still needed to keep the ten-pair layout.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R7", "96"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "P7", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R8", "96"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "P8", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R9", "96"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "P9", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R10", "96"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "P10", "5"})

            ' In this curve R rises while T falls: R 35 pairs with T 125 and R 1000 pairs with T
            ' 25. The points are ordered by ascending R, not by ascending T.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Engine Temperature Sensor", "R1", "35"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "T1", "125"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R2", "50"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "T2", "110"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R3", "70"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "T3", "100"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R4", "93"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "T4", "90"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R5", "120"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "T5", "85"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R6", "220"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "T6", "65"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R7", "458"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "T7", "45"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R8", "700"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "T8", "35"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R9", "850"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "T9", "30"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R10", "1000"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "T10", "25"})

            ' The fuel level curve rises in both columns, from R 14 at L 0 to R 184 at L 100. L
            ' steps by 10 up to L9 at 80, then by 20 to L10 at 100.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Fuel Level Sensor", "R1", "14"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "L1", "0"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R2", "22"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "L2", "10"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R3", "37"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "L3", "20"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R4", "74"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "L4", "30"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R5", "110"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "L5", "40"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R6", "139"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "L6", "50"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R7", "159"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "L7", "60"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R8", "171"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "L8", "70"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R9", "174"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "L9", "80"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R10", "184"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "L10", "100"})

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "LOP(4-20mA)", "I1", "10"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "P1", "0"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "I2", "30"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "P2", "1"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "I3", "48"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "P3", "2"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "I4", "64"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "P4", "3"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "I5", "80"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "P5", "4"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "I6", "96"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "P6", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "I7", "96"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "P7", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "I8", "96"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "P8", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "I9", "96"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "P9", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "I10", "96"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "P10", "5"})

            ' All five rows in this block share the label Reserved, so only their position within
            ' the block tells the values apart, and they must keep this order.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Reserved", "Reserved", "Custom Alarm"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "Activate Above Threshold"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "None"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "10"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "20"})


            ' Digital outputs A to F each take two rows, Source then Polarity, defaulting to
            ' Disable and Active High, for 12 rows in all.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"Outputs", "Digital Output A", "Source", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Active High"})

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Output B", "Source", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Active High"})

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Output C", "Source", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Active High"})

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Output D", "Source", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Active High"})

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Output E", "Source", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Active High"})

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Output F", "Source", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Active High"})

            ' Timer values are in seconds according to their labels, stored as whole numbers in
            ' text.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"Timers", "Cranking", "Crank Hold Time(sec)", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Crank Rest Time (sec)", "5"})

            ' The subgroup name General is also used under Module and under Strings, so the
            ' top-level group has to be known to tell these timers apart from those settings.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "General", "Safety Monitoring Delay (sec)", "10"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Mains Detect Delay (sec)", "2"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Alternator Detect Delay (sec)", "3"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Warm-Up Delay (sec)", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Crank Start Delay (sec)", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Return To Mains Delay (sec)", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Engine Cooling Time (sec)", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Stop hold delay (sec)", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Stop Fail Alarm Delay (sec)", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Load Transfer Delay (sec)", "5"})
            ' The power save delay of 30 s and the deep sleep delay of 60 s match by name the
            ' Power Save enable and Deep Sleep Enable rows near the top, whose defaults are Enable
            ' and Disable.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Power Save Mode Delay (sec)", "30"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Screen Changeover Time (sec)", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Deep Sleep Mode Delay (sec)", "60"})


            ' The alternator block ends with two rows both labelled Reserved, which only their
            ' position distinguishes.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"Generator", "Alternator Configuration", "Alternator fitted", "Yes"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Number of Poles", "4"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "AC System", "1ph 2wire"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Loading voltage (volt)", "200"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Loading Frequency (Hz)", "50"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "None"})

            ' Each voltage limit has a shutdown pair and a warning pair of enable and threshold
            ' rows. The defaults give shutdown and warning the same thresholds, 180 V under and
            ' 260 V over, with only shutdown enabled. The 200 V loading voltage lies between them.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Voltage Monitoring", "UV Shutdown Enable", "Yes"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "UV Shutdown Threshold(volt)", "180"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "UV Warning Enable", "No"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "UV Warning Threshold(volt)", "180"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "OV Shutdown Enable", "Yes"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "OV Shutdown Threshold(volt)", "260"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "OV Warning Enable", "No"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "OV Warning Threshold(volt)", "260"})

            ' Frequency limits follow the same shutdown and warning layout, with 45 Hz under and
            ' 55 Hz over on both, around the 50 Hz loading frequency.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Frequency Monitoring", "UF Shutdown Enable", "Yes"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "UF Shutdown Threshold(Hz)", "45"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "UF Warning Enable", "No"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "UF Warning Threshold (Hz)", "45"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "OF Shutdown Enable", "Yes"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "OF Shutdown Threshold(Hz)", "55"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "OF Warning Enable", "No"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "OF Warning Threshold(Hz)", "55"})

            ' Current monitoring mixes units as its labels show: amps for the CT primary and full
            ' load rating, percent for the over current and unbalanced load thresholds, and
            ' seconds for the delays.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Current monitoring", "CT Primary", "200"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Full Load Rating (Amp per phase)", "66"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over Current Threshold (%)", "120"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over current delay time (sec)", "10"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over Current Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Unbalanced Load Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Unbalanced Load Threshold (%)", "10"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Unbalanced Load Delay (sec)", "10"})

            ' Load monitoring pairs a 40 kW rating with a threshold in percent (110) and a 30 s
            ' overload delay, ending with the action row.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Load Monitoring", "Generator Rating (KW)", "40"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Load Monitoring Threshold (%)", "110"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Overload Delay time (sec)", "30"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Overload Action", "Shutdown"})


            ' Mains settings start here. The Mains Phase Reversal Action label ends with a space
            ' inside the string, and that space is part of the stored label.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"Mains", "Mains Monitoring", "Mains AC system", "3ph 4 wire"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Mains Monitoring", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Mains Phase Reversal", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Mains Phase Reversal Action ", "None"})


            ' Each mains limit has a trip value and a return value. The under limits return above
            ' their trip (150 V trip, 180 V return; 20 Hz trip, 30 Hz return), and the over limits
            ' return below it (280 V trip, 250 V return; 65 Hz trip, 60 Hz return). That gives a
            ' 30 V band on both voltage limits and a 10 Hz band on both frequency limits. All four
            ' subgroups reuse the label Monitoring Enable.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Under Voltage Monitoring", "Monitoring Enable", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Under Voltage Trip (Volt)", "150"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Under Voltage Return (Volt)", "180"})

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Over voltage Monitoring", "Monitoring Enable", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over Voltage Trip (Volt)", "280"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over Voltage Return (Volt)", "250"})

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Under Frequency Monitoring", "Monitoring Enable", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Under Frequency Trip (Hz)", "20"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Under Frequency Return (Hz)", "30"})

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Over Frequency Monitoring", "Monitoring Enable", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over Frequency Trip (Hz)", "65"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over Frequency Return (Hz)", "60"})

            ' The 4 bar disconnect oil pressure default is higher than the 2.0 bar low oil
            ' pressure threshold under Inputs. The 600 disconnect speed default is lower than the
            ' 700 RPM under speed threshold in the next block.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"Engine", "Crank Disconnect", "Start attempts", "3"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Disconnect on oil pressure", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Disconnect oil pressure threshold (bar)", "4"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Pressure Monitoring before start", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Disconnect on oil pressure switch", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Pressure switch time (sec)", "4"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Crank Disconnect Frequency (Hz)", "20"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Crank Disconnect Engine Speed (Speed)", "600"})


            ' Under and over speed thresholds default to 700 and 1600 RPM, each with a 3 s delay.
            ' The W-point frequency row defaults to 0, and the flywheel teeth row defaults to 110.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Flywheel Teeth", "110"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "W-Point Frequency (Hz @1500 rpm)", "0"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Under Speed Shutdown Enable", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Under Speed Threshold (RPM)", "700"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Under Speed Delay (sec)", "3"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over Speed Threshold (RPM)", "1600"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over Speed Delay (sec)", "3"})

            ' The battery thresholds span 9 V to 18 V, both with Warning action and a 30 s delay.
            ' The charging alternator fail threshold that follows defaults to 10 V.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Battery Monitoring", "Low Battery voltage action", "Warning"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Low Battery Voltage Threshold (volt)", "9"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Low Battery Voltage Delay (sec)", "30"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "High Battery voltage action", "Warning"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "High Battery Voltage Threshold (volt)", "18"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "High Battery Voltage Delay (sec)", "30"})

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Charging Alternator Monitoring", "Charging Alternator fail Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Charging Alternator Fail threshold (volt)", "10"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Charging Alternator Fail delay (sec)", "30"})

            ' The preheat timer defaults to 0 s, and the temperature condition is disabled while
            ' still holding 60 deg C as its value.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Preheat", "Preheat Timer (sec)", "0"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Temperature Enable", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Temperature Value (deg C)", "60"})

            ' The three filter blocks share the labels Alarm Action and Engine Hours, so only the
            ' subgroup identifies each one. All three default to Notification at 100 engine hours.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"Maintenance", "Oil filter", "Alarm Action", "Notification"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Engine Hours", "100"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Air filter", "Alarm Action", "Notification"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Engine Hours", "100"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Fuel filter", "Alarm Action", "Notification"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Engine Hours", "100"})




            ' Engine ID holds twelve single-character rows, Char 1 to Char 12, each defaulting to
            ' A, followed by one Delimiter row with its own text value.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"Engine ID", "Serial Number", "Char 1", "A"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Char 2", "A"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Char 3", "A"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Char 4", "A"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Char 5", "A"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Char 6", "A"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Char 7", "A"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Char 8", "A"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Char 9", "A"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Char 10", "A"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Char 11", "A"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Char 12", "A"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Delimiter", "|END|"})


            ' Strings hold display names for auxiliary inputs A to I, the same nine letters as the
            ' digital inputs above. Each defaults to the words Auxiliary Input followed by its
            ' letter.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"Strings", "General", "Aux Input A", "Auxiliary Input A"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Aux Input B", "Auxiliary Input B"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Aux Input C", "Auxiliary Input C"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Aux Input D", "Auxiliary Input D"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Aux Input E", "Auxiliary Input E"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Aux Input F", "Auxiliary Input F"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Aux Input G", "Auxiliary Input G"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Aux Input H", "Auxiliary Input H"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Aux Input I", "Auxiliary Input I"})

            ' Profile Name is the last row. Because its group cells are blank, it falls under
            ' Strings and General with the auxiliary input names.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Profile Name", "Profile 1"})
        Catch ex As Exception
            ' The exception is discarded, so callers learn only that the call failed, not which
            ' row failed or why. They may be left with a partly filled table, and with a renamed
            ' one if the failure came after the rename.
            Return False
        End Try

        ' Reached only when every Rows.Add has succeeded, so the table now ends with the full
        ' default set in the order above.
        Return True
    End Function


#End Region

End Module
