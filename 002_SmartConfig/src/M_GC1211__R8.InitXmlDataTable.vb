Partial Module M_GC1211__R8

#Region "GC1211 (R8.0)"

    ''' <summary>
    ''' Function to initialize XML data table for GC1211 R8.0
    ''' </summary>
    ''' <returns>boolean value (true : if tbale initialized successfully , false: if table initialization failed)</returns>
    ''' <remarks></remarks>
    Public Function InitXmlDataTable_GC1211R8() As Boolean

        ' Nothing here clears the table, so each call appends the whole default set after any rows
        ' already present. Any exception from the inserts, such as a missing first table or a
        ' table with fewer than four columns, ends the run with False. Rows added before that
        ' point stay in the table, so a False result can leave a partial set behind.
        Try

            ' Only this exact device name renames the table. For any other name the table keeps
            ' its existing name but still receives every row below.
            If (frmMain.ProductProperties.DeviceName = "GC1211 (R8.0)") Then
                'Data table for GC1211 R8.0
                frmMain.FileSavingDataSet.Tables(0).TableName = "ParameterSet_GC1211_R8"
            End If

            'Insert general parameters
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Module", "General", "Language", "English")

            ' Only the first row of each module and group names it; later rows leave those cells
            ' blank. The group a row falls under is therefore set by its position, and inserting,
            ' removing or moving a row changes which group it and the rows after it sit in.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power On Mode", "Stop")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power On Lamp Test", "Enable")
            ' This Reserved row holds its place in the sequence; removing it shifts the index of
            ' every later row.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Deep Sleep Mode", "Disable")

            ' A blank first cell with a non-blank second cell opens a new group inside the current
            ' module, so Display still belongs to Module. The contrast is a percentage held as the
            ' text "50", so it has to be converted before it can be used in any arithmetic.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Display", "Display Contrast (%)", "50")
            ' Power Save Mode starts enabled. Its timing is a separate row, Power Save Mode Delay
            ' (sec), under Timers, General, set to 30. The two rows are linked only by their
            ' names, so renaming either one does not update the other.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power Save Mode", "Enable")

            ' Communication Mode starts as "None", but the slave ID and baud rate rows below are
            ' still added with "2" and "9600". Nothing in this method checks them against the
            ' mode, so all three rows are always present, in this order.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Communication", "Communication Mode", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "MODBUS Slave ID", "2")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "MODBUS Baudrate", "9600")

            'Input Parameters 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Inputs", "Pressure Monitoring", "Low Oil Pressure Action", "Shutdown")
            ' Values are stored as strings even when numeric. The decimal point in "2.0" is
            ' literal text and does not depend on culture settings.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Oil Pressure Threshold (bar)", "2.0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Oil Pressure Open circuit alarm", "")

            ' Temperature Monitoring opens a new group in the Inputs module. Its 110 deg C
            ' shutdown threshold equals T2 of the Engine Temperature Sensor curve further down,
            ' where it pairs with R 50.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Temperature Monitoring", "High Engine Temp Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Engine Temperature Threshold (deg C)", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temperature Circuit Open Alarm", "Enable")

            ' Fuel Level Monitoring is the longest group in the Inputs module, with seventeen rows
            ' from Low Fuel Level Shutdown to Tank Step 2 Heigth (mm). Only this first row names
            ' the group, so all seventeen rows depend on no row with a non-blank group cell being
            ' inserted among them.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")
            ' The notification threshold (15 %) sits above the shutdown threshold (10 %), so a
            ' falling level crosses the notification value first.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Fuel Level Shutdown threshold (%)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Fuel Level Notification", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Fuel Level Notification threshold (%)", "15")
            ' Taken as a share of this 100 litre capacity, the theft threshold of 50 %/Hr two rows
            ' down is 50 litres per hour. Changing the capacity therefore changes that figure in
            ' litres even though the percentage row is left as it is.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Tank Capacity(Litre)", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50")
            ' The pump start threshold of 0 % lies below the pump stop threshold of 50 %, leaving
            ' a 50 point band between them. Editing one row without the other can close or reverse
            ' that band.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Pump Start Threshold (%)", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Pump Stop Threshold (%)", "50")
            ' The sensor voltage limits are stored as the texts "0" and "500". This method applies
            ' no scaling to them.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Sensor Vtg Lower Limit (Volt)", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Sensor Vtg Higher Limit (Volt)", "500")
            ' Tank Type holds "Enable", and the five tank dimension rows after it are added
            ' whatever this value is.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Tank Type", "Enable")
            ' The width row is shared by both steps, as its name says, so the stepped tank is
            ' described by five rows: one width, then a length and a height for each step. Step 1
            ' is 1000 by 200 mm and step 2 is 600 by 150 mm.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Tank Width (mm) - For Both Steps", "600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Tank Step 1 Length (mm)", "1000")
            ' Names are spelled as written here, "Heigth" included, so exact-text matches depend
            ' on that spelling.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Tank Step 1 Heigth (mm)", "200")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Tank Step 2 Length (mm)", "600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Tank Step 2 Heigth (mm)", "150")

            ' The first column repeats "Inputs" here and on the next group although the module has
            ' not changed. A non-blank module cell does not by itself mark a new module.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Inputs", "LOP 4-20mA /0-5V Monitoring", "Low Oil Pressure Action", "Shutdown")
            ' This group reuses the names Low Oil Pressure Action and Low Oil Pressure Open
            ' circuit alarm from Pressure Monitoring. Only the threshold name differs, with
            ' "(ohm)" in place of "(bar)", so a search by parameter name alone meets two rows for
            ' each of the reused names.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Oil Pressure Threshold (ohm)", "2")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Oil Pressure Open circuit alarm", "")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Inputs", "Digital Input A", "Digital Input A Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input A Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input A Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input A Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input A Activation Delay (Sec)", "1")

            ' Input B opens a new group with a blank module cell, so it stays in Inputs. Read in
            ' order, the rows give the blocks A, B, C, D and E back to back before the first
            ' sensor selection row breaks the run.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input B", "Digital Input B Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input B Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input B Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input B Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input B Activation Delay (Sec)", "1")

            ' Input C repeats the defaults of A and B. Nothing here shares values between the
            ' blocks, so changing a default for every input means editing each of the nine blocks
            ' on its own.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input C", "Digital Input C Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input C Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input C Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input C Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input C Activation Delay (Sec)", "1")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input D", "Digital Input D Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input D Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input D Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input D Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input D Activation Delay (Sec)", "1")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input E", "Digital Input E Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input E Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input E Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input E Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input E Activation Delay (Sec)", "1")

            ' This sensor selection row sits between the Digital Input E and F blocks. The next
            ' three selection rows follow F, G and H in the same way. "Engine Temperature Sensor"
            ' and "Fuel Level Sensor" are used again later as curve group names, so the group name
            ' alone does not identify these rows.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Lube Oil Pressure/ Fuel Level Sensor", "Sensor Selection", "Lube Oil Pressure Sensor")

            ' Input F starts with a non-blank group cell, which ends the one-row Lube Oil
            ' Pressure/ Fuel Level Sensor group just before it.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input F", "Digital Input F Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input F Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input F Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input F Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input F Activation Delay (Sec)", "1")

            ' This selection row writes "Sensor selection" with a lower-case s, unlike the "Sensor
            ' Selection" rows before F and after H. Its value also has a lower-case t in
            ' "temperature". A case-sensitive comparison has to use the text exactly as written
            ' here.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine Temperature Sensor", "Sensor selection", "Engine temperature Sensor")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input G", "Digital Input G Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input G Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input G Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input G Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input G Activation Delay (Sec)", "1")

            ' Like the Engine Temperature Sensor row, this row uses "Sensor selection" with a
            ' lower-case s, and its value ends in "sensor" in lower case, so the same exact-text
            ' rule applies.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fuel Level Sensor", "Sensor selection", "Fuel Level sensor")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input H", "Digital Input H Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input H Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input H Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input H Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input H Activation Delay (Sec)", "1")

            ' The group name "LOP(0-5V/4-20mA)" is a different string from "LOP 4-20mA /0-5V
            ' Monitoring" used earlier in Inputs, so the two groups do not match by name. Its
            ' selection starts as Not Used.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "LOP(0-5V/4-20mA)", "Sensor Selection", "Not Used")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input I", "Digital Input I Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input I Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input I Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input I Activation", "From Monitoring On")
            ' This name has no space before "(Sec)", unlike inputs A to H. Exact-text lookups must
            ' use it as written.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input I Activation Delay(Sec)", "1")

            ' Each R row is followed by its P row, giving ten pairs in a fixed order. Pairs 7 to
            ' 10 repeat pair 6 (96, 5), so the last five points are identical.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Lube Oil Pressure Sensor", "R1", "10")
            ' P1 of 0 pairs with R1 of 10. Across the first six pairs, each step of 1 in P spans R
            ' gaps of 20, 18, 16, 16 and 16, so equal steps in P do not come from equal steps in
            ' R.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "P1", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R2", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "P2", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R3", "48")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "P3", "2")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R4", "64")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "P4", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R5", "80")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "P5", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R6", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "P6", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R7", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "P7", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R8", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "P8", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R9", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "P9", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R10", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "P10", "5")

            ' In this curve R rises from 35 to 1000 while T falls from 125 to 25, the opposite
            ' direction to the other curves. For example, R 93 pairs with T 90 and R 120 with T
            ' 85.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine Temperature Sensor", "Engine Temp R1", "35")
            ' T1 of 125 pairs with R1 of 35. The R gaps grow along the curve: the step from 35 to
            ' 50 covers 15 degrees, while the step from 220 to 458 covers only 20 degrees.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp T1", "125")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp R2", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp T2", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp R3", "70")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp T3", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp R4", "93")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp T4", "90")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp R5", "120")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp T5", "85")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp R6", "220")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp T6", "65")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp R7", "458")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp T7", "45")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp R8", "700")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp T8", "35")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp R9", "850")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp T9", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp R10", "1000")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp T10", "25")

            ' These ten pairs lie on one straight line, L = (R - 10) / 1.7. For example, R 61
            ' gives (61 - 10) / 1.7 = 30, R 146 gives 80, and R 180 gives 100.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fuel Level Sensor", "Fuel Level R1", "10")
            ' From R1 to R9 the R value rises by 17 for each 10 % step in L, giving 10, 27, 44 and
            ' so on up to 146 at 80 %. The last pair skips 90 %, going from 146 straight to 180 at
            ' 100 %, a rise of 34 that keeps the same slope.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Level L1", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Level R2", "27")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Level L2", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Level R3", "44")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Level L3", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Level R4", "61")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Level L4", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Level R5", "78")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Level L5", "40")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Level R6", "95")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Level L6", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Level R7", "112")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Level L7", "60")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Level R8", "129")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Level L8", "70")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Level R9", "146")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Level L9", "80")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Level R10", "180")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Level L10", "100")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Custom Sensor4", "I1", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "P1", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I2", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "P2", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I3", "48")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "P3", "2")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I4", "64")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "P4", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I5", "80")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "P5", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I6", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "P6", "5")
            ' As in the lube oil curve, pairs 7 to 10 repeat pair 6, so the last five points of
            ' this table are all I 96 with P 5.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I7", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "P7", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I8", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "P8", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I9", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "P9", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I10", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "P10", "5")

            'Output Parameters 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Outputs", "Digital Output A", "Digital Output A Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Output A Polarity", "Active High")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output B", "Digital Output B Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Output B Polarity", "Active High")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output C", "Digital Output C Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Output C Polarity", "Active High")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output D", "Digital Output D Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Output D Polarity", "Active High")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output E", "Digital Output E Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Output E Polarity", "Active High")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output F", "Digital Output F Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Output F Polarity", "Active High")

            'Timer Parameters 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Timers", "Cranking", "Crank Hold Time(sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Crank Rest Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Crank Start Delay (sec)", "5")

            ' Timers, General reuses the group name "General" that the Module block uses, and
            ' Electronic Governor and Strings use it again. A group name is unique only together
            ' with its module, and the module comes by position from the last row whose first cell
            ' is not blank.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "General", "Safety Monitoring Delay (sec)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains Detect Delay (sec)", "2")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alternator Detect Delay (sec)", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warm-Up Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Return To Mains Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Cooling Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Stop solenoid hold delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Failed to Stop Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Transfer Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power Save Mode Delay (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Screen Changeover Time (sec)", "5")
            ' The Deep Sleep Mode Delay of 60 seconds pairs by name with the Deep Sleep Mode row
            ' in Module, General, which starts as Disable. The delay is added whatever that mode
            ' value is.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Deep Sleep Mode Delay (sec)", "60")

            'Generator Parameters 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Generator", "Alternator Present", "Alternator fitted", "Yes")
            ' With 4 poles, 50 Hz corresponds to 120 x 50 / 4 = 1500 rpm. That matches the Target
            ' Speed rows of both PID blocks and the 1500 rpm reference in the W-Point name.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Number of Poles", "4")
            ' AC System is "1ph 2wire" with no space before "wire", while the Mains module writes
            ' "3ph 4 wire" with a space. The two spellings are not interchangeable in exact-text
            ' matching.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "AC System", "1ph 2wire")
            ' The 200 V loading voltage lies between the 180 V under-voltage and 260 V
            ' over-voltage shutdown thresholds below. It is 20 V above the first and 60 V below
            ' the second.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Loading voltage (volt)", "200")
            ' The 50 Hz loading frequency sits 5 Hz inside each of the 45 Hz and 55 Hz frequency
            ' shutdown thresholds below.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Loading Frequency (Hz)", "50")
            ' Both rows are named Reserved in the same group and differ only in value, so only
            ' their position tells them apart. The same holds for the repeated Monitoring Enable,
            ' Alarm Action, Engine Hours and Target Speed names, which differ only by group.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Disable")
            ' The second Reserved row has the value "None". Reserved appears twice in this group
            ' and once in Module, General, and blank cells repeat in the first two columns on most
            ' rows. A primary key or unique constraint on any of those columns would therefore
            ' make one of these adds throw and end the method with False.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "None")

            'Generator Voltage monitoring
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Voltage Monitoring", "UV Shutdown Enable", "Yes")
            ' The 180 V under-voltage threshold is 90 % of the 200 V loading voltage, and the 260
            ' V over-voltage threshold below is 130 % of it.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UV Shutdown Threshold(volt)", "180")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UV Warning Enable", "No")
            ' The warning thresholds start equal to the shutdown thresholds (180 V here, 260 V for
            ' over voltage), with the warnings off.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UV Warning Threshold(volt)", "180")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Shutdown Threshold(volt)", "260")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Warning Threshold(volt)", "260")

            'Generator Frequency monitoring
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Frequency Monitoring", "UF Shutdown Enable", "Yes")
            ' With 4 poles, 45 Hz is 1350 rpm and the 55 Hz over-frequency limit below is 1650
            ' rpm.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UF Shutdown Threshold(Hz)", "45")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UF Warning Enable", "No")
            ' This name has a space before "(Hz)", unlike the other three threshold names in this
            ' group, so exact-text lookups must keep it as written.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UF Warning Threshold (Hz)", "45")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Shutdown Threshold(Hz)", "55")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Warning Threshold(Hz)", "55")

            'Generator Current monitoring
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Current monitoring", "CT Primary", "200")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Full Load Rating (Amp per phase)", "66")
            ' Taken as a share of the full load rating above, 120 % of 66 A is 79.2 A. Changing
            ' the rating therefore moves that current even when this row is left unchanged.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Current Threshold (%)", "120")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Current Delay (sec)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Current Action", "Shutdown")
            ' Unbalanced Load starts with its action row, then threshold 10 %, delay 10 seconds
            ' and activation threshold 0 %. This differs from the over-current rows, where the
            ' action comes after the threshold and the delay, so the two sets do not share a row
            ' order.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Threshold (%)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Delay (sec)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Activation Threshold (%)", "0")

            'Generator load Monitoring
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Load Monitoring", "Generator Rating (KW)", "40")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Monitoring Threshold (%)", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Overload Monitoring Delay (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Overload Action", "Shutdown")

            'Mains Parameters 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Mains", "Mains Monitoring", "Mains AC system", "3ph 4 wire")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains Monitoring", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains Phase Reversal", "Enable")
            ' This parameter name ends with a space, so any exact-text comparison against it has
            ' to include that space.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains Phase Reversal Action ", "None")

            'Mains Under voltage Monitoring 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under Voltage Monitoring", "Monitoring Enable", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Voltage Trip (Volt)", "150")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Voltage Return (Volt)", "180")

            'Mains Over voltage Monitoring 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over voltage Monitoring", "Monitoring Enable", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Voltage Trip (Volt)", "280")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Voltage Return (Volt)", "250")

            'Mains Under Frequency Monitoring 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under Frequency Monitoring", "Monitoring Enable", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Frequency Trip (Hz)", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Frequency Return (Hz)", "30")

            'Mains Over Frequency Monitoring 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over Frequency Monitoring", "Monitoring Enable", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Frequency Trip (Hz)", "65")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Frequency Return (Hz)", "60")

            'Engine Parameters
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start attempts", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect on oil pressure", "Enable")
            ' The 4 bar disconnect threshold is twice the 2.0 bar low oil pressure threshold in
            ' Inputs, Pressure Monitoring.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect oil pressure threshold (bar)", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Pressure Monitoring before start", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect on oil pressure switch", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Pressure switch time (sec)", "4")
            ' With 4 poles, 20 Hz corresponds to 120 x 20 / 4 = 600 rpm, the value in the row
            ' below. Changing the pole count, this frequency or that speed on its own breaks the
            ' match.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Crank Disconnect Frequency (Hz)", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Crank Disconnect Engine Speed (Speed)", "600")

            'Speed Monitoring Parameters
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Flywheel Teeth", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "W-Point Frequency (Hz @1500 rpm)", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Speed Shutdown Enable", "Enable")
            ' The Under Speed Threshold of 700 rpm is 100 rpm above the 600 rpm crank disconnect
            ' speed and 800 rpm below the 1500 rpm target speed in the PID blocks.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Speed Threshold (RPM)", "700")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Speed Delay (sec)", "3")
            ' With 4 poles, the 1600 rpm over-speed threshold corresponds to 1600 x 4 / 120 = 53.3
            ' Hz, below the 55 Hz over-frequency shutdown threshold in Generator.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Speed Threshold (RPM)", "1600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Speed Delay (sec)", "3")

            'Battery Monitoring Parameters 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery voltage action", "Warning")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery voltage action", "Warning")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")

            'Charging alternator Monitoring Parameters 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Charging Alternator Monitoring", "Charging Alternator fail Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Charging Alternator Fail threshold (volt)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Charging Alternator Fail delay (sec)", "30")

            'Preheat Parameters 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Preheat", "Preheat Timer (sec)", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Temperature Enable", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Temperature Value (deg C)", "60")


            'J1939
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine Control Unit", "J1939 Communication", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Speed From ECU", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Lube Oil Pressure From ECU", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Coolant Temperature From ECU", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Running Hours From ECU", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "ECU Communication Failure Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "ECU Communication Failure Activation", "Never")
            ' The ECU activation delay names carry no unit, unlike the digital input delay names,
            ' which end in "(Sec)".
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "ECU Communication Failure Activation Delay", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "ECU Amber Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "ECU Amber Activation", "Never")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "ECU Amber Activation Delay", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "ECU Red Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "ECU Red Activation", "Never")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "ECU Red Activation Delay", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "ECU Malfunction Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "ECU Malfunction Activation", "Never")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "ECU Malfunction Activation Delay", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "ECU Protect Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "ECU Protect Activation", "Never")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "ECU Protect Activation Delay", "0")

            'Lube Oil Pressure Parameters 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Lube Oil Pressure", "Low LOP Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low LOP Threshold", "0")

            'Engine Temperature Parameters
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine Coolant Temperature", "High Temp Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Temp Threshold", "10")

            'Maintenance Paramete
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Maintenance", "Oil filter", "Alarm Action", "Notification")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Hours", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Air filter", "Alarm Action", "Notification")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Hours", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fuel filter", "Alarm Action", "Notification")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Hours", "100")

            'Electronic Governor Parameters
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Electronic Governor", "General", "Actuator Speed", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Actuator Direction (towards stop)", "Clockwise")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Governing Mode", "PID isochronous")
            ' The 1500 rpm target speed lies midway between the 1400 rpm and 1600 rpm set here.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "RPM for 0 volt", "1400")
            ' The 1600 rpm given for 5 volt equals the Over Speed Threshold in Engine, Speed
            ' Monitoring.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "RPM for 5 volt", "1600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Cranking Steps", "50")
            ' Load Droop of 0 goes with the PID isochronous governing mode set three rows above.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Droop", "0")

            'Generator PID Parameters 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Generator PID Parameters", "Target Speed", "1500")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Proportional Gain", "25")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Integral Gain", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Derivative Gain", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Friction Setoff", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gain schedule trigger (%)", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Loading Factor", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unloading Factor", "100")

            'Engine PID Parameters 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine PID Parameters", "Target Speed", "1500")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Proportional Gain", "25")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Integral Gain", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Derivative Gain", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Friction Setoff", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gain schedule trigger (%)", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Loading Factor", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unloading Factor", "100")

            ' Reserved parameters 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Reserved Parameters", "Parameter 1", "180")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Parameter 2", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Parameter 3", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Parameter 4", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Parameter 5", "90")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Parameter 6", "100")

            'Serial Number Parameters 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Engine ID", "Serial Number", "Char 1", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Char 2", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Char 3", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Char 4", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Char 5", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Char 6", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Char 7", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Char 8", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Char 9", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Char 10", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Char 11", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Char 12", "A")
            ' The Delimiter row comes right after Char 12 and stores "|END|" as an ordinary value.
            ' The table gives it no special handling.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Delimiter", "|END|")

            'Strings 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Strings", "General", "Aux Input A", "Auxiliary Input A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input B", "Auxiliary Input B")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input C", "Auxiliary Input C")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input D", "Auxiliary Input D")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input E", "Auxiliary Input E")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input F", "Auxiliary Input F")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input G", "Auxiliary Input G")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input H", "Auxiliary Input H")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input I", "Auxiliary Input I")
            ' Profile Name is the last row added. Nothing is cleared before the inserts, so a
            ' second successful call places another Module, General, Language row right after this
            ' one.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Profile Name", "Profile 1")

        Catch ex As Exception
            ' The exception detail is discarded, so the caller sees only False.
            Return False
        End Try
        ' This line is reached only when every insert succeeded. True does not mean the table was
        ' renamed, since that depends on the device name check.
        Return True

    End Function


#End Region


End Module
