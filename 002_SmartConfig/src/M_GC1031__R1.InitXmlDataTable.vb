' Fills the first table of the main form's FileSavingDataSet with a default configuration, one row
' per setting, with values in the column order Group, Item, Name, Value. The single function
' appends rows in a fixed sequence. It reads only five flags on frmMain.ProductProperties
' (RS485Support, RTC, MainsSensing, CTLoad and GoverningMode), and each flag chooses between real
' setting names and rows named Reserved. Each flag-dependent choice adds the same number of rows
' on both sides, so every later row keeps its position whatever the product flags are. A delimiter
' row separates the settings from a closing block of label strings and a profile name. The
' function returns True only when every row is added and False when anything in between throws.
Option Strict Off
Option Explicit On

Imports System.Reflection

Partial Module M_GC1031__R1

    ''' <summary>
    ''' Renames and then appends to Tables(0), but never clears it, so it expects an empty table; a
    ''' second call on the same table adds a second full set after the first. Each Rows.Add call
    ''' passes four strings to DataRowCollection.Add, which fills columns in order, so the table
    ''' needs at least four columns in the order Group, Item, Name, Value, or the call throws.
    ''' Numbers are passed as text like every other value, so a typed column would have to convert
    ''' them. The result is set on the normal path after End Try and in the Catch block.
    ''' </summary>
    Function InitXmlDataTable_GC1031_R1() As Boolean

        '---------------------------------------------------------------------------------------------------------
        ' Purpose : Init Datatable with DM data
        ' Infos   : {Group, Item, Name, Value}
        '---------------------------------------------------------------------------------------------------------

        Try

            ' The table takes its name from the product's file name before any row is added, so a
            ' failure here, such as a missing table at index 0, returns False with the table still
            ' empty. A DataSet also refuses a name that another of its tables already uses, and
            ' that exception lands in the same Catch.
            frmMain.FileSavingDataSet.Tables(0).TableName = frmMain.ProductProperties.FileName

            'Mode Selection
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power On Mode", "Stop")
            ' Only the first row of a run fills Group or Item, and the later rows leave those
            ' cells empty. Row order is therefore the only thing that places a setting under its
            ' heading. Inserting, removing or reordering a Rows.Add call moves every setting after
            ' it to a different position and can put it under a different heading. These opening
            ' mode rows have neither a Group nor an Item.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power On Lamp Test", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Deep Sleep Mode", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Histogram", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto-clear Warning Alarm", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Language", "English")

            ' Display starts a new Item with just two rows. Power Save Mode belongs to it only
            ' because it follows directly with an empty Item. Its Enable default pairs with the
            ' Power Save Mode Delay row under Timers, which defaults to 30 seconds.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Display", "Display Contrast (%)", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power Save Mode", "Enable")

            'Com
            If frmMain.ProductProperties.RS485Support.Equals(0) Then
                ' When RS485Support equals 0, the four communication rows are written with the
                ' Name Reserved. Their Item and values (None, 2, 9600, None) match the named
                ' branch exactly, so only the Name column depends on the flag. The same pattern
                ' repeats below for RTC, MainsSensing, CTLoad and GoverningMode. Any row added to
                ' one side of such a branch needs a counterpart on the other side, or every later
                ' row shifts for one kind of product.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Communication", "Reserved", "None")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "2")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "9600")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "None")
            Else
                ' This branch runs for any RS485Support value for which Equals(0) returns False.
                ' It names the four rows that the other branch writes as Reserved, using the same
                ' defaults.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Communication", "Communication Mode", "None")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "MODBUS Slave ID", "2")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "MODBUS Baudrate", "9600")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Parity Bit", "None")
            End If

            'Auto-Ex
            If (frmMain.ProductProperties.RTC.Equals(0)) Then
                ' When RTC equals 0, all fifteen rows here are named Reserved. They form two
                ' six-row Auto Exercise runs and one three-row Cyclic Mode run, which is the same
                ' shape, Item labels and values as the named branch. The count of 15 therefore
                ' holds for every RTC value.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Auto Exercise", "Reserved", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Monthly")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Monday")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1200")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "5")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Auto Exercise", "Reserved", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Monthly")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Monday")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1200")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "5")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Cyclic Mode", "Reserved", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1")
            Else
                ' Event 1 and Event 2 each open an Auto Exercise Item with the same six defaults:
                ' Enable, Monthly, Monday, 1200, 5 and Enable. The Item label is written again on
                ' the second event's first row. That repeated label, not a different Name, marks
                ' where the second run begins, because both runs reuse the names Occurance,
                ' Starting Day, Start Time, Duration and Load Enable.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Auto Exercise", "Event 1", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Occurance", "Monthly")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Starting Day", "Monday")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Start Time", "1200")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Duration", "5")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Enable", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Auto Exercise", "Event 2", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Occurance", "Monthly")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Starting Day", "Monday")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Start Time", "1200")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Duration", "5")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Enable", "Enable")
                ' Cyclic Mode uses its own label as both Item and Name on its first row. Its two
                ' following timer rows each default to 1.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Cyclic Mode", "Cyclic Mode", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset Off Time", "1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset On Time", "1")
            End If

            'Input A
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Inputs", "Digital Input A", "Source", "Not Used")
            ' The Group Inputs appears only on the first row of Digital Input A. Inputs B to E and
            ' all four analog inputs follow with an empty Group and belong to Inputs by position.
            ' Each digital input A to E gets the same five rows in the same order: Source,
            ' Polarity, Action, Activation and Activation Delay (Sec). Their defaults are Not
            ' Used, Close To Activate, Shutdown, From Monitoring On and 1.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")


            'Input B
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input B", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")


            'Input C
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input C", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")


            'InputD
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input D", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")



            'InputE
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input E", "Source", "Not Used")
            ' Input E is the last digital input. From the next row on, the Items are analog
            ' inputs, still under the Inputs Group.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")


            'Analog Input 1
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Analog Input 1", "Sensor selection", "Engine temperature Sensor")
            ' An analog input adds one Sensor selection row ahead of the same five rows that each
            ' digital input has, giving six rows per analog input. Analog Input 1 selects Engine
            ' temperature Sensor, and its Source still defaults to Not Used.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            '--- HWT ---
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "HWT Sensor", "HWT Shutdown", "Enable")
            ' The HWT rows form a separate Item after Analog Input 1. The default shutdown
            ' threshold of 30 is above the warning threshold of 25, and both are enabled.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "HWT Shutdown threshold (Deg C)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "HWT Warning", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "HWT Warning threshold (Deg C)", "25")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp Circuit Open Alarm", "Enable")

            ' Ten numbered R and T pairs follow, each stored as two rows with the R row first and
            ' then the T row with the same index. The Name's number is the only link between the
            ' two halves of a pair. Along the defaults, R rises from 35 to 1000 while T falls from
            ' 125 to 25. For example, pair 4 is R4=93 with T4=90, and pair 5 is R5=120 with T5=85.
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


            'Analog Input 2
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Analog Input 2 ", "Sensor selection", "Fuel Level sensor")
            ' The Item text "Analog Input 2 " is stored exactly as written, trailing space
            ' included, so editing it changes the stored label. It repeats the six-row analog
            ' block with Fuel Level sensor selected.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")


            '--- LFL ---
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")
            ' The default Low Fuel Level shutdown threshold of 10% is below the notification
            ' threshold of 15%, and both are enabled.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LFL Shutdown threshold (%)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LFL Notification", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LFL Notification threshold (%)", "15")

            ' The tank capacity of 50 and the fuel theft threshold of 50 %/Hr on the rows below
            ' are independent values; nothing here derives one from the other.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Tank Capacity(Ltr)", "50")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Lvl Open Circuit Alarm", "Enable")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor Reference", "Engine Body")

            ' Ten R and L pairs follow, stored R first and then L, and both sides rise. R goes 14,
            ' 22, 37, 74, 110, 139, 159, 171, 174, 184. L goes 0, 10, 20 and so on up to 80 at
            ' pair 9, then jumps to 100 at pair 10 (R9=174 with L9=80, and R10=184 with L10=100).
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

            'Analog Input 3
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Analog Input 3", "Sensor Selection", "Not Used")
            ' Analog Input 3 defaults to Not Used for both its sensor selection and its source.
            ' The LOP rows after it open their own Item, as HWT and Fuel Level Monitoring do for
            ' inputs 1 and 2.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")


            'LOP
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "LOP Sensor", "LOP Shutdown", "Enable")
            ' The default LOP shutdown threshold of 10 bar is below the warning threshold of 15
            ' bar, and both are enabled.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Shutdown threshold (bar)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Warning", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Warning threshold (bar)", "15")
            ' This open-circuit row is added with an empty Value. The HWT and fuel open-circuit
            ' rows above default to Enable instead.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Open circuit alarm", "")

            ' Ten R and V pairs follow. The first six step R through 10, 30, 48, 64, 80 and 96
            ' with V from 0 to 5. Pairs 7 to 10 repeat pair 6 (R=96, V=5), so the table still has
            ' ten pairs, and the last five of them are equal.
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

            'Analog Input 4
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Analog Input 4", "Sensor Selection", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")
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

            'Output A
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Outputs", "Digital Output A", "Source", "Disable")
            ' The Group Outputs appears only on Output A's first row. Outputs A to F each get two
            ' rows, Source defaulting to Disable and Polarity to Active High, so there are six
            ' outputs against the five digital inputs A to E.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Active High")

            'Output B
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output B", "Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Active High")

            'Output C
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output C", "Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Active High")

            'Output D
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output D", "Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Active High")

            'Output E
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output E", "Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Active High")

            'Output F
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output F", "Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Active High")

            'Timer
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Timers", "Cranking", "Crank Hold Time (sec)", "5")
            ' The Group Timers starts on the Cranking Item. All four cranking timers (hold, rest,
            ' manual start delay and auto start delay) default to 5 seconds.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Crank Rest Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Manual Start Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto Start Delay (sec)", "5")

            'Time
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "General", "Safety Monitoring Delay (sec)", "10")
            ' MainsSensing equal to 0 is treated as Single AC Mode, and the mains detect row stays
            ' in place as Reserved with the same value, 2. With the second check below, which also
            ' adds exactly one row on each side, the General Item always holds fourteen rows.
            If (frmMain.ProductProperties.MainsSensing.Equals(0)) Then 'Single AC Mode
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "2")
            Else
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains Detect Delay (sec)", "2")
            End If

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alternator Detect Delay (sec)", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warm-Up Delay (sec)", "5")

            ' This is the second MainsSensing check in the General Item. Both sides add one row
            ' with value 5, so the engine cooling and later timers keep their positions.
            If (frmMain.ProductProperties.MainsSensing.Equals(0)) Then 'Single AC Mode
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "5")
            Else
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Return To Mains Delay (sec)", "5")
            End If


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Cooling Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Stop Action Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Additional Stopping Time(sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Transfer Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power Save Mode Delay (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Screen Changeover Time (sec)", "5")
            ' The Deep Sleep Mode Delay of 60 is stored even though the Deep Sleep Mode row at the
            ' top defaults to Disable. No row here depends on another row's value.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Deep Sleep Mode Delay (sec)", "60")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Sounder Alarm Time (sec)", "60")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto Exit Time (sec)", "60")


            'Alternator
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Generator", "Alternator Config", "Alternator Present", "Yes")
            ' The Group Generator starts on Alternator Config. Number of Poles (4), AC System (1
            ' Phase) and the nominal values below are independent text values, and nothing in this
            ' function computes one from another.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Number of Poles", "4")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "AC System", "1 Phase")

            ' The minimum healthy values of 200 volt and 50 Hz sit next to the nominal values of
            ' 230 volt and 50 Hz further down.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Min Healthy Voltage (volt)", "200")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Min Healthy Frequency (Hz)", "50")

            ' The Name "Phase Reversal Detection " includes a trailing space, and the same text
            ' appears again under Mains Config. The two rows are told apart only by the Item run
            ' they fall in.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto Load Transfer", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset Nominal Voltage (volt)", "230")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset Nominal Frequency (Hz)", "50")


            '--- UV Shutdown ---
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Voltage Monitoring", "UV Shutdown Enable", "Yes")
            ' The default voltage window is UV 180 volt and OV 260 volt around the 230 volt
            ' nominal, with 230 lying between them. The shutdowns default to Yes. The warnings
            ' default to No but carry the same thresholds, 180 and 260.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UV Shutdown Threshold (volt)", "180")

            '--- UV Warning ---
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UV Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UV Warning Threshold (volt)", "180")

            '--- OV Shutdown ---
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Shutdown Threshold (volt)", "260")

            '---OV Warning ---
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Warning Threshold (volt)", "260")

            '--- UF Shutdown ---
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Frequency Monitoring", "UF Shutdown Enable", "Yes")
            ' The default frequency window is UF 45 Hz and OF 55 Hz around the 50 Hz nominal, with
            ' 50 lying between them. The shutdowns are on, and the warnings are off with
            ' thresholds equal to the shutdown ones.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UF Shutdown Threshold (Hz)", "45")

            '--- UF Warning ---
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UF Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UF Warning Threshold (Hz)", "45")

            '--- OF Shutdown ---
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Shutdown Threshold(Hz)", "55")

            '--- OF Warning ---
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Warning Threshold (Hz)", "55")

            ' CTLoad equal to 0 writes all fourteen current and load rows as Reserved, five under
            ' Current monitoring and nine under Load Monitoring. Their values match the named
            ' branch row for row, and the trailing comments record which field each reserved row
            ' stands for. Any other CTLoad value names them.
            If (frmMain.ProductProperties.CTLoad.Equals(0)) Then
                '--- Current Monitoring ---
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Current monitoring", "Reserved", "200") 'CT Ratio
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Shutdown") 'oc action
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "120") 'oc threshold 
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "10") 'oc delay
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "On Alt Output Cable") 'CT Location

                '--- Load Monitoring ---
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Load Monitoring", "Reserved", "40") 'Rating
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Shutdown") 'oL Action
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "110") 'OL Threshold 
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "30") 'OL Delay
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Shutdown") 'Unbalance load Action
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "10") ' Unbalance load Threshold
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "10") ' Unbalance load Delay
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Enable") 'Ext OL Trip?
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "10") 'Ext OL Trip Threshold
            Else
                '--- Current Monitoring ---
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Current monitoring", "CT Ratio", "200")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Action", "Shutdown")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Threshold (Amp)", "120")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Delay (sec)", "10")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "CT Location", "On Alt Output Cable")

                '--- Load Monitoring ---
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Load Monitoring", "Generator Rating (kW)", "40")
                ' The over-load, unbalanced-load and extended over-load rows each store an action
                ' or enable, followed by a percentage threshold and a delay, all as text.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-load Action", "Shutdown")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-load Threshold (%)", "110")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-load Delay time (sec)", "30")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Action", "Shutdown")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Threshold (%)", "10")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Delay (sec)", "10")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Extended Over-load Trip", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Ext Over-load Trip Threshold (%)", "10")
            End If
 
            ' The Group Mains is set on the first row of both branches, and each side adds sixteen
            ' rows. The under-voltage and under-frequency values match across the two sides (150
            ' and 180; 20 and 30). For over voltage the reserved side lists 250 then 280, while
            ' the named side lists 280 then 250. For over frequency it is 60 then 65 against 65
            ' then 60.
            If (frmMain.ProductProperties.MainsSensing.Equals(0)) Then 'Single AC Mode
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("Mains", "Mains Config", "Reserved", "Disable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "3 Phase")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Disable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "None")

                '--- Under Voltage --- 
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under Voltage Monitoring", "Reserved", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "150")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "180")
                '--- Over Voltage --- 
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over voltage Monitoring", "Reserved", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "250")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "280")

                '--- Under Frequency --- 
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under Frequency Monitoring", "Reserved", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "20")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "30")
                '--- Over Frequency --- 
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over Frequency Monitoring", "Reserved", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "60")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "65")
            Else
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("Mains", "Mains Config", "Mains Monitoring", "Disable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains AC system", "3 Phase")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")

                '--- Under Voltage --- 
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under Voltage Monitoring", "Monitoring Enable", "Enable")
                ' The under-voltage trip of 150 volt is below its return of 180, and the
                ' under-frequency trip of 20 Hz is below its return of 30. For the over checks the
                ' trip is the larger number: 280 against 250 volt, and 65 against 60 Hz.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Voltage Trip (Volt)", "150")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Voltage Return (Volt)", "180")
                '--- Over Voltage --- 
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over voltage Monitoring", "Monitoring Enable", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Voltage Trip (Volt)", "280")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Voltage Return (Volt)", "250")

                '--- Under Frequency --- 
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under Frequency Monitoring", "Monitoring Enable", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Frequency Trip (Hz)", "20")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Frequency Return (Hz)", "30")
                '--- Over Frequency --- 
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over Frequency Monitoring", "Monitoring Enable", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Frequency Trip (Hz)", "65")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Frequency Return (Hz)", "60")
            End If

            '***************************************************
            'Engine
            '***************************************************
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start Attempts", "3")
            ' The Group Engine opens on Crank Disconnect with three start attempts. The disconnect
            ' sources follow as an Enable row paired with its threshold: pressure at 4 bar, LLOP
            ' switch with a 4 second transient time, alternator frequency at 20 Hz and engine
            ' speed at 600 RPM, and charging alternator voltage at 1.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On LOP Sensor", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect Pressure Threshold (bar)", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mon Pres Switch Before Start", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mon Pres Sensor Before Start", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On LLOP Switch", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LLOP Switch Transient Time (sec)", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alternator Frequency (Hz)", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Speed (RPM)", "600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On Charging Alt Voltage", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Charging Alt Voltage Threshold", "1")

            '***************************************************
            'Engine - Speed Monitoring
            '***************************************************
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
            ' The speed source defaults to Alternator frequency. Flywheel Teeth (110) is still
            ' written unconditionally, since no flag or value here decides whether the row
            ' appears.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Flywheel Teeth", "110")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Shutdown", "Enable")
            ' The under-speed threshold of 700 RPM and the over-speed threshold of 1600 RPM
            ' bracket the 1500 Target Speed defaults under Rotary Actuator, and both use a 3
            ' second delay. Gross over-speed is stored as a percentage, 100.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Threshold (RPM)", "700")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Delay (sec)", "3")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-speed Threshold (RPM)", "1600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-speed Delay (sec)", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gross Over-speed Threshold (%)", "100")

            '***************************************************
            'Engine - Battery Monitoring
            '***************************************************
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery voltage action", "Warning")
            ' Both battery checks default to Warning after 30 seconds, low at 9 volt and high at
            ' 18 volt.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Action", "Warning")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")

            '***************************************************
            'Engine - Charging Alt Monitoring 
            '***************************************************
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Charging Alt Monitoring", "Charging Alt Fail Action", "Shutdown")
            ' A charging alternator failure defaults to Shutdown at 10 volt after 30 seconds.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Chrg Alt Fail Threshold (volt)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Chrg Alt Fail Delay (sec)", "30")

            '***************************************************
            'Engine - Preheat
            '***************************************************
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Preheat", "Preheat Timer (sec)", "0")

            '--- Engine Preheat Limit ---
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temperature Limit", "Disable")
            ' The preheat temperature limit is stored as Disable with 60 degC. The preheat timer
            ' row above it defaults to 0 seconds.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temperature Limit (degC)", "60")

            '***************************************************
            'Maintenance - Filter
            '***************************************************
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Maintenance", "Filter", "Alarm Action", "Notification")
            ' The Group Maintenance starts on Filter, with a Notification action due at 100 engine
            ' hours.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Due At Engine Hours", "100")

            ' RTC decides only the names of the three due-date rows. Both branches leave the Value
            ' empty, so the row count stays three either way.
            If (frmMain.ProductProperties.RTC.Equals(0)) Then
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "")
            Else
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Day", "")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Month", "")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Year", "")
            End If


            ' GoverningMode equal to 0 writes all 28 actuator rows as Reserved. Any other value
            ' names them. Both sides use the Group Rotary Actuator, the same Item runs (3, 6, 10,
            ' 8 and 1 rows) and the same values row for row.
            If (frmMain.ProductProperties.GoverningMode.Equals(0)) Then
                '*****************************************************************************************
                '--- EGOV / STEPPER ---
                '*****************************************************************************************
                '***************************************************
                'EGOV General 
                '***************************************************
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("Rotary Actuator", "General", "Reserved", "PID")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "4")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Clockwise")

                '***************************************************
                'EGOV Engine Start Strategy
                '***************************************************
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine Start Strategy", "Reserved", "50")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Isochronous")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1600")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1600")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "60")

                '***************************************************
                'EGOV Gen EGOV Configuration
                '***************************************************
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Gen EGov Config", "Reserved", "Isochronous")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "0")

                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1500")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "25") 'Prop Gain
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100") 'Integral Gain
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "50") 'Deriv Gain
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100") 'Frict
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1") 'Gain Schedule
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")

                '***************************************************
                'EGOV Engine EGOV Config
                '***************************************************
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine EGov Configuration", "Reserved", "1500")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "25") 'Prop Gain
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100") 'Integral Gain
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "50") 'Deriv Gain
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")

                '***************************************************
                'Start / Stop Device Config 
                '***************************************************
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Start / Stop Device Config", "Reserved", "100")
            Else
                '*****************************************************************************************
                '--- ACTUATOR ---
                '*****************************************************************************************
                '***************************************************
                'EGOV General 
                '***************************************************
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("Rotary Actuator", "General", "Actuator Application", "PID")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Actuator Speed", "4")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Actuator Direction (towards stop)", "Clockwise")

                '***************************************************
                'EGOV Engine Start Strategy
                '***************************************************
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine Start Strategy", "Cranking Steps", "50")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Initial Low-speed Delay", "Isochronous")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Initial Low-speed", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Crank Sense Speed", "1600")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Ramp Up Time", "1600")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "PID On time", "60")

                '***************************************************
                'EGOV Gen EGOV Configuration
                '***************************************************
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Gen EGov Config", "Set Speed Selection", "Isochronous")
                ' Inside the named actuator branch, CTLoad also decides whether the droop row is
                ' named Reserved (CTLoad equal to 0) or Droop %. The value is 0 either way, and
                ' this is the only flag check nested inside another.
                If (frmMain.ProductProperties.CTLoad.Equals(0)) Then
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "0")
                Else
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Droop %", "0")
                End If

                ' The Gen and Engine EGov runs share identical defaults: target speed 1500, gains
                ' of 25, 100 and 50, friction setoff 100, gain schedule trigger 1, and loading and
                ' unloading factors of 100.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Target Speed", "1500")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Proportional Gain", "25")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Integral Gain", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Derivative Gain", "50")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Friction Setoff", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gain schedule trigger (%)", "1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Loading Factor", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unloading Factor", "100")

                '***************************************************
                'EGOV Engine EGOV Config
                '***************************************************
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine EGov Configuration", "Target Speed", "1500")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Proportional Gain", "25")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Integral Gain", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Derivative Gain", "50")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Friction Setoff", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gain schedule trigger (%)", "1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Loading Factor", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unloading Factor", "100")

                '***************************************************
                'Start / Stop Device Config 
                '***************************************************
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Start / Stop Device Config", "Running Steps", "100")
            End If

            '***************************************************
            'Delimiter 
            '***************************************************
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Delimiter", "|END|")

            '***************************************************
            'Strings 
            '***************************************************
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Strings", "General", "Aux Input A", "Auxiliary Input A")
            ' The rows after the |END| delimiter row form the Strings Group: nine Aux Input
            ' labels, A to I, each defaulting to its own Auxiliary Input text. These labels are
            ' not tied to the five digital inputs A to E above by anything in this function.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input B", "Auxiliary Input B")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input C", "Auxiliary Input C")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input D", "Auxiliary Input D")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input E", "Auxiliary Input E")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input F", "Auxiliary Input F")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input G", "Auxiliary Input G")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input H", "Auxiliary Input H")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input I", "Auxiliary Input I")
            'Profile Name 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Profile Name", "Profile 1")

        Catch ex As Exception
            ' Any exception in the Try block lands here, for example a missing table or property,
            ' fewer than four columns, or a value a typed column cannot convert. Rows added before
            ' the failure stay in the table because nothing removes them, so a False result can
            ' leave a partly filled table with a shifted layout.
            InitXmlDataTable_GC1031_R1 = False
            Exit Function
        End Try

        ' This line is reached only after every Rows.Add call has succeeded.
        InitXmlDataTable_GC1031_R1 = True

    End Function

End Module
