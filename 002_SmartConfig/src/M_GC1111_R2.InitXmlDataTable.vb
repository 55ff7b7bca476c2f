' Fills the first table of the main form's file-saving data set with the default parameter set for
' the GC1111 (R2.0) and GC1112 (R1.0) devices. Each parameter is one row built from a four-cell
' object array: a category such as Inputs or Timers, a group within that category, the parameter
' label, and its default value as text. Category and group cells are filled where a new one starts
' and left empty on the rows that follow, so the tree structure exists only in the order the rows
' are added. The single function sets the table name for the device named in the product
' properties, appends every row, and returns True. Any exception makes it return False instead.
Partial Module M_GC1111_R2

#Region " Function - Savings Purpose"
    ''' <summary>
    ''' Appends rows and never clears the table, so it expects Tables(0) to start empty and to have
    ''' at least four columns that take the text values. A second call adds a second full copy of
    ''' the defaults after the first one. It returns True only after the last row is in and False on
    ''' any exception.
    ''' </summary>
    Function InitXmlDataTable_GC1111R2() As Boolean

        ' Every step sits inside this Try, including the lookup of Tables(0) itself. A data set
        ' with no table, a table with too few columns, or a value the table rejects therefore ends
        ' in False rather than an exception reaching the caller.
        Try

            ' Only these two exact device names change the table name. For any other name, the
            ' table keeps whatever name it already had and still receives all the rows below.
            If (frmMain.ProductProperties.DeviceName = "GC1111 (R2.0)") Then
                ' Setting the table name is the only step that depends on the device. The GC1112
                ' (R1.0) branch below gets a different name but exactly the same rows and
                ' defaults.
                frmMain.FileSavingDataSet.Tables(0).TableName = "ParameterSet_GC1111_R2"
            ElseIf (frmMain.ProductProperties.DeviceName = "GC1112 (R1.0)") Then
                frmMain.FileSavingDataSet.Tables(0).TableName = "ParameterSet_GC1112_R1"
            End If

            '=== General ================

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"Module", "General", "Language", "English"})
            ' Rows after the first in a group pass empty strings for category and group. Such a
            ' row belongs to the nearest non-empty category and group above it, so this row is
            ' Module / General / PowerOn Mode. Moving a row up or down can silently change the
            ' group it falls under.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "PowerOn Mode", "Stop"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "PowerOn Lamp Test", "Enable"})
            ' The label "Reserved" appears here and twice more under Generator / Alternator
            ' Configuration, each time with its own value. Labels alone do not identify a row; the
            ' group and the row's position do.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "Disable"})
            ' Deep Sleep starts disabled, but its Deep Sleep Mode Delay of 60 sec is still written
            ' further down under Timers. That timer value is part of the saved set whatever this
            ' switch holds.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Deep Sleep Enable", "Disable"})

            ' Contrast is a percentage but is stored as the text "50". Every value in this table
            ' is a string, whatever it measures, so any numeric use needs a conversion at the
            ' point where it is read.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Display", "Display Contrast (%)", "50"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Power Save enable", "Enable"})

            ' The communication mode defaults to None. The MODBUS slave ID of 2 and baud rate of
            ' 9600 are still written, so the saved set carries them whatever the mode.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Communication", "Communication Mode", "None"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "MODBUS Slave ID", "2"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "MODBUS Baudrate", "9600"})


            '=== Inputs ================


            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"Inputs", "Pressure Monitoring", "Low Oil Pressure Action", "Shutdown"})
            ' The oil pressure threshold here is 2.0 bar. The later LOP 4-20mA /0-5V Monitoring
            ' group reuses these same three labels with the unit (ohm) and the value "2", so only
            ' the group text tells the two sets apart.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Low Oil Pressure Threshold (bar)", "2.0"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Low Oil Pressure Open circuit alarm", ""})

            ' The temperature group mirrors the pressure group: an action (Shutdown), a threshold
            ' (110 deg C) and an open-circuit alarm switch (Enable).
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Temperature Monitoring", "High Engine Temp Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "High Engine Temperature Threshold (deg C)", "110"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Engine Temperature Circuit Open Alarm", "Enable"})

            ' The shutdown point of 10 % sits below the notification point of 15 %. With these
            ' defaults, a falling fuel level passes 15 before it reaches 10.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Low Fuel Level Shutdown threshold (%)", "10"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Low Fuel Level Notification", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Low Fuel Level Notification threshold (%)", "15"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Fuel Tank Capacity(Litre)", "100"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Fuel Theft Alarm", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Fuel Theft Threshold (%/Hr)", "50"})
            ' Sensor Low Voltage and Sensor High Voltage set a span of 0 to 5 and belong to Fuel
            ' Level Monitoring, because their group cell is empty.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Sensor Low Voltage", "0"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Sensor High Voltage", "5"})

            ' The tank geometry rows still fall under Fuel Level Monitoring: a width of 600, step
            ' 1 as 1000 by 200 and step 2 as 600 by 150. Each label is stored exactly as written
            ' here, the "Heigth" spelling included, so any lookup by label must use the same text.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Tank Type", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Tank Width", "600"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Tank Step 1 Length", "1000"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Tank Step 1 Heigth", "200"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Tank Step 2 Length", "600"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Tank Step 2 Heigth", "150"})

            ' The Inputs category cell is filled again here and on the next group, although the
            ' rows are already under Inputs. These rows repeat the Pressure Monitoring labels but
            ' carry their own threshold of 2.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"Inputs", "LOP 4-20mA /0-5V Monitoring", "Low Oil Pressure Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Low Oil Pressure Threshold (ohm)", "2"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Low Oil Pressure Open circuit alarm", ""})

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"Inputs", "Digital Input A", "Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay (Sec)", "1"})

            ' From input B onward, only the first row of each block names the group. The other
            ' four rows inherit it, so the five rows of one input have to stay together and in
            ' order.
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


            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Lube Oil Pressure/ Fuel Level Sensor", "Sensor Selection", "Lube Oil Pressure Sensor"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Input F", "Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay (Sec)", "1"})

            ' The group text "Engine Temperature Sensor" is used here for a single selection row.
            ' It is used again later for the ten-point table, so the same group name heads two
            ' separate blocks.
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


            ' Unlike the other three selection rows, which default to naming their own sensor, the
            ' LOP(0-5V/4-20mA) selection defaults to Not Used.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "LOP(0-5V/4-20mA)", "Sensor Selection", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Input I", "Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            ' This label is "Activation Delay(Sec)" with no space before the parenthesis, while
            ' inputs A to H use "Activation Delay (Sec)". The text is stored as written, so input
            ' I's row has a different label from the others.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay(Sec)", "1"})

            ' The table holds ten pairs, twenty rows in all, with each R label directly followed
            ' by its P value. The defaults rise from R1 10 / P1 0 to R6 96 / P6 5, and pairs 7 to
            ' 10 repeat 96 / 5, so the last five pairs are identical.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Lube Oil Pressure Sensor", "R1", "10"})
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
            ' R7 to R10 hold the same values as R6. Changing R6 does not carry over to them,
            ' because each pair is its own pair of rows.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R7", "96"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "P7", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R8", "96"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "P8", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R9", "96"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "P9", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R10", "96"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "P10", "5"})

            ' This table uses the same ten-pair layout with T labels. Here R rises from 35 to 1000
            ' while T falls from 125 to 25; for example, R4 93 pairs with T4 90 and R7 458 pairs
            ' with T7 45.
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

            ' This table uses the same ten-pair layout with L labels. R rises from 14 to 184 while
            ' L rises from 0 to 100 in steps of 10, except the last step, which goes from L9 80 to
            ' L10 100.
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


            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Custom Sensor4", "I1", "10"})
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


            '=== Outputs ================
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"Outputs", "Digital Output A", "Source", "Disable"})
            ' Digital outputs A to F each get two rows, Source Disable and Polarity Active High.
            ' That is twelve rows in the same order for every output.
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

            '=== Timers ================

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"Timers", "Cranking", "Crank Hold Time(sec)", "5"})
            ' Crank hold and crank rest both default to 5 sec. The General group that follows is
            ' still under Timers, because its category cell is empty.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Crank Rest Time (sec)", "5"})

            ' The group text "General" also appears under Module at the top of the table. Only the
            ' category in force above each group tells the two apart.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "General", "Safety Monitoring Delay (sec)", "10"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Mains Detect Delay (sec)", "2"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Alternator Detect Delay (sec)", "3"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Warm-Up Delay (sec)", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Crank Start Delay (sec)", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Return To Mains Delay (sec)", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Engine Cooling Time (sec)", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Stop solenoid hold delay (sec)", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Failed to Stop Delay (sec)", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Load Transfer Delay (sec)", "5"})
            ' Power Save Mode Delay is 30 sec, Screen Changeover Time is 5 sec and Deep Sleep Mode
            ' Delay is 60 sec. These sit alongside the Power Save and Deep Sleep switches stored
            ' under Module.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Power Save Mode Delay (sec)", "30"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Screen Changeover Time (sec)", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Deep Sleep Mode Delay (sec)", "60"})

            '=== Generator ==============

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"Generator", "Alternator Configuration", "Alternator fitted", "Yes"})
            ' The alternator defaults are 4 poles, a 1ph 2wire system, a loading voltage of 200
            ' volt and a loading frequency of 50 Hz. The two Reserved rows that follow carry
            ' different values, Disable and None.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Number of Poles", "4"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "AC System", "1ph 2wire"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Loading voltage (volt)", "200"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Loading Frequency (Hz)", "50"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "None"})

            ' Shutdown is enabled and the warning is disabled on both voltage limits, and each
            ' warning threshold equals its shutdown threshold: 180 volt under and 260 volt over.
            ' The 200 volt loading voltage lies between the two.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Voltage Monitoring", "UV Shutdown Enable", "Yes"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "UV Shutdown Threshold(volt)", "180"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "UV Warning Enable", "No"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "UV Warning Threshold(volt)", "180"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "OV Shutdown Enable", "Yes"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "OV Shutdown Threshold(volt)", "260"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "OV Warning Enable", "No"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "OV Warning Threshold(volt)", "260"})

            ' Frequency uses the same pattern: shutdown on, warning off, and matching thresholds
            ' of 45 Hz under and 55 Hz over. The 50 Hz loading frequency lies between them.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Frequency Monitoring", "UF Shutdown Enable", "Yes"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "UF Shutdown Threshold(Hz)", "45"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "UF Warning Enable", "No"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "UF Warning Threshold (Hz)", "45"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "OF Shutdown Enable", "Yes"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "OF Shutdown Threshold(Hz)", "55"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "OF Warning Enable", "No"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "OF Warning Threshold(Hz)", "55"})

            ' The defaults are a CT primary of 200 and a full load of 66 A per phase. Over current
            ' trips at 120 % after 10 sec and unbalanced load at 10 % after 10 sec, and both act
            ' as Shutdown.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Current monitoring", "CT Primary", "200"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Full Load Rating (Amp per phase)", "66"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over Current Threshold (%)", "120"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over Current Delay (sec)", "10"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over Current Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Unbalanced Load Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Unbalanced Load Threshold (%)", "10"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Unbalanced Load Delay (sec)", "10"})

            ' The generator rating is 40 KW, and overload is monitored at 110 % with a 30 sec
            ' delay before the Shutdown action.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Load Monitoring", "Generator Rating (KW)", "40"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Load Monitoring Threshold (%)", "110"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Overload Monitoring Delay (sec)", "30"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Overload Action", "Shutdown"})

            '=== Mains ==============
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"Mains", "Mains Monitoring", "Mains AC system", "3ph 4 wire"})
            ' The mains AC system defaults to 3ph 4 wire, which differs from the generator's 1ph
            ' 2wire. Overall Mains Monitoring is Disable, while each of the four limit groups
            ' below is set to Enable.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Mains Monitoring", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Mains Phase Reversal", "Enable"})
            ' The label ends with a trailing space, and that space is part of the stored text.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Mains Phase Reversal Action ", "None"})

            ' Each mains limit is a trip and return pair. Under voltage trips at 150 and returns
            ' at 180; over voltage trips at 280 and returns at 250. In both cases the return value
            ' lies 30 volt inside the trip value.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Under Voltage Monitoring", "Monitoring Enable", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Under Voltage Trip (Volt)", "150"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Under Voltage Return (Volt)", "180"})

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Over voltage Monitoring", "Monitoring Enable", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over Voltage Trip (Volt)", "280"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over Voltage Return (Volt)", "250"})

            'Under Frequency Monitoring
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Under Frequency Monitoring", "Monitoring Enable", "Enable"})
            ' Frequency follows the same rule. Under frequency trips at 20 Hz and returns at 30
            ' Hz, and over frequency trips at 65 Hz and returns at 60 Hz, so each return lies
            ' inside its trip value.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Under Frequency Trip (Hz)", "20"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Under Frequency Return (Hz)", "30"})

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Over Frequency Monitoring", "Monitoring Enable", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over Frequency Trip (Hz)", "65"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over Frequency Return (Hz)", "60"})


            '=== Engine ==============

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"Engine", "Crank Disconnect", "Start attempts", "3"})
            ' Crank disconnect allows 3 start attempts. Disconnect on oil pressure is enabled at 4
            ' bar, and the pressure switch has a 4 sec time.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Disconnect on oil pressure", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Disconnect oil pressure threshold (bar)", "4"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Pressure Monitoring before start", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Disconnect on oil pressure switch", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Pressure switch time (sec)", "4"})
            ' Crank disconnect is set at 20 Hz and at an engine speed of 600. That 600 lies below
            ' the 700 RPM under-speed threshold set a few rows later.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Crank Disconnect Frequency (Hz)", "20"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Crank Disconnect Engine Speed (Speed)", "600"})


            ' The speed source defaults to Alternator frequency. Flywheel Teeth (110) and W-Point
            ' Frequency (0) are still written, so all three source settings are in the saved set.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Flywheel Teeth", "110"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "W-Point Frequency (Hz @1500 rpm)", "0"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Under Speed Shutdown Enable", "Enable"})
            ' Under speed defaults to 700 RPM and over speed to 1600 RPM, each with a 3 sec delay.
            ' Only under speed has an enable row in this group.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Under Speed Threshold (RPM)", "700"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Under Speed Delay (sec)", "3"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over Speed Threshold (RPM)", "1600"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over Speed Delay (sec)", "3"})

            ' A low battery at 9 volt and a high battery at 18 volt both default to Warning after
            ' 30 sec.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Battery Monitoring", "Low Battery voltage action", "Warning"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Low Battery Voltage Threshold (volt)", "9"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Low Battery Voltage Delay (sec)", "30"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "High Battery voltage action", "Warning"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "High Battery Voltage Threshold (volt)", "18"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "High Battery Voltage Delay (sec)", "30"})

            ' Charging alternator failure is treated as Shutdown at 10 volt after 30 sec, a
            ' harsher action than the battery Warning rows above.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Charging Alternator Monitoring", "Charging Alternator fail Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Charging Alternator Fail threshold (volt)", "10"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Charging Alternator Fail delay (sec)", "30"})

            ' The preheat timer is 0 sec, and temperature-based preheat is Disable with a 60 deg C
            ' value still stored.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Preheat", "Preheat Timer (sec)", "0"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Temperature Enable", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Temperature Value (deg C)", "60"})

            '=== Maintenance ==============

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"Maintenance", "Oil filter", "Alarm Action", "Notification"})
            ' Oil, air and fuel filters each get the same two rows: Alarm Action Notification and
            ' Engine Hours 100.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Engine Hours", "100"})

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Air filter", "Alarm Action", "Notification"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Engine Hours", "100"})

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Fuel filter", "Alarm Action", "Notification"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Engine Hours", "100"})

            '=== Engine ID ==============

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"Engine ID", "Serial Number", "Char 1", "A"})
            ' The serial number is stored as twelve rows of one character each, all defaulting to
            ' "A". A Delimiter row with "|END|" closes the group.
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

            '=== Strings ================
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"Strings", "General", "Aux Input A", "Auxiliary Input A"})
            ' Nine Aux Input labels, A to I, match digital inputs A to I, and each defaults to
            ' "Auxiliary Input" followed by its letter.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Aux Input B", "Auxiliary Input B"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Aux Input C", "Auxiliary Input C"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Aux Input D", "Auxiliary Input D"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Aux Input E", "Auxiliary Input E"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Aux Input F", "Auxiliary Input F"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Aux Input G", "Auxiliary Input G"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Aux Input H", "Auxiliary Input H"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Aux Input I", "Auxiliary Input I"})
            ' Profile Name is the final row. Any row appended after it with empty category and
            ' group cells would fall under Strings / General.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Profile Name", "Profile 1"})


        Catch ex As Exception
            ' The rows added before the failing step stay in the table, because returning False
            ' does not remove them. After a failure the caller may hold a partly filled table.
            Return False
        End Try

        ' This line is reached only when every Rows.Add above has completed without an exception.
        Return True

    End Function


#End Region
End Module
