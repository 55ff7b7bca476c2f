Partial Module M_GC2X__R2





    ''' <summary>
    ''' Fills Tables(0) of frmMain.FileSavingDataSet with the default settings as rows of four
    ''' strings: section, group, setting name and value. Section and group are written only on the
    ''' first row of each block and left empty on the rows under it, so the order of the Rows.Add
    ''' calls carries the grouping. Setting names repeat across groups, for example Polarity,
    ''' Action, Start Time and R1 to R10, so a name alone does not pick out one row. PFCRelays,
    ''' MPUSupport and GoverningMode from ProductProperties choose between row sets. Every path then
    ''' adds the row named Delimiter with value |END|, followed by the Strings rows. Returns True
    ''' when every row was added and False on any exception.
    ''' </summary>
    Public Function InitXmlDataTable_GC2X_R2() As Boolean
        ' One Try covers the rename and every row. A single failing Add stops all the rows after
        ' it; it is never skipped while the rest go on.
        Try
            ' Tables(0) must already exist and have at least four columns. Every Rows.Add below
            ' passes four values, and DataRowCollection.Add throws when it gets more values than
            ' there are columns. Rows are only appended, so rows already in the table stay ahead
            ' of these, and a second call adds another full set after the first. Setting TableName
            ' to a name that another table in the same DataSet already uses also throws and ends
            ' in the Catch.
            frmMain.FileSavingDataSet.Tables(0).TableName = frmMain.ProductProperties.FileName


            ' Values are stored as text, numbers included; the contrast default is the string "50"
            ' and the Modbus slave ID is "26". This row opens the Module section and its General
            ' group, and the rows up to Contrast leave both columns empty.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Module", "General", "Power On Mode", "Manual")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power On Lamp Test", "Enable")

            ' This row only switches the mode; the time that goes with it is Deep Sleep Time,
            ' default 5, in the Timers General group.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Deep Sleep Mode", "Enable")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Histogram", "Enable")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto Clear Warnings", "Enable")


            ' This is the last row of the Module General group; the next row starts the Display
            ' group.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Language Support", "English")

            'Display                Power ON Contrast    50 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Display", "Contrast", "50")


            ' Power Save Mode falls under the Display group because the group column was last set
            ' on the Contrast row. Its delay is a separate row, Power Save Mode Delay (sec), under
            ' Timers with default 30.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power Save Mode", "Enable")

            'Comm Mode  None 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "RS485 Communication", "Comm Mode", "None")

            'Modbus Slave ID 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Modbus Slave ID", "26")

            'Modbus Baudrate  9600 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Modbus Baudrate", "9600")

            'Parity  None 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Parity", "None")


            'Battery Mon  Enable  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "BTS", "Battery Mon", "Enable")

            'Low Batt Threshold 2.0 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Batt Threshold", "2.0")

            'Low Batt Mon Delay 2.0 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Batt Mon Delay", "2.0")

            'Low Batt Genset Run Time  1
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Batt Genset Run Time", "1")
            'Cyclic Mode  Enable  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Cyclic Mode", "Cyclic Mode", "Enable")

            'Genset Off Duration 1 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset Off Duration", "1")

            'Genset On Duration 1 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset On Duration", "1")

            'Event 1  Enable  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Auto Exercise", "Event 1", "Enable")

            'Event Occurance  Monthly 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Event Occurance", "Monthly")

            'Event Day  Monday 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Event Day", "Monday")

            'Start Time 1200 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Start Time", "1200")

            'Dg On Duration 5 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dg On Duration", "5")

            'Load Transfer  Enable 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Transfer", "Enable")


            'Event 2  Enable  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Auto Exercise", "Event 2", "Enable")

            'Event Occurance  Monthly 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Event Occurance", "Monthly")

            'Event Day  Monday 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Event Day", "Monday")

            'Start Time 1200 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Start Time", "1200")

            'Dg On Duration 5 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dg On Duration", "5")

            'Load Transfer  Enable 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Transfer", "Enable")

            'Night Mode  Enable  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Night Restriction Mode", "Night Mode", "Enable")

            'Start Time 1 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Start Time", "1")

            'Off Duration 1 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Off Duration", "1")

            ' Digital Inputs  Digital Input A  Source  Not Used  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(" Digital Inputs", "Digital Input A", "Source", "Not Used")

            'Polarity  Close To Activate 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")

            'Action  Shutdown 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")

            'Activation  From Monitoring On  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")

            'Activation Delay (Sec)  1 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            'Digital Input B  Source  Not Used  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input B", "Source", "Not Used")

            'Polarity  Close To Activate 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")

            'Action  Shutdown 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")

            'Activation  From Monitoring On  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")

            'Activation Delay (Sec)  1 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            'Digital Input C  Source  Not Used  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input C", "Source", "Not Used")

            'Polarity  Close To Activate 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")

            'Action  Shutdown 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")

            'Activation  From Monitoring On  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")

            'Activation Delay (Sec)  1 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            'Digital Input D  Source  Not Used  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input D", "Source", "Not Used")

            'Polarity  Close To Activate 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")

            'Action  Shutdown 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")

            'Activation  From Monitoring On  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")

            'Activation Delay (Sec)  1 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            'Digital Input E  Source  Not Used  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input E", "Source", "Not Used")

            'Polarity  Close To Activate 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")

            'Action  Shutdown 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")

            'Activation  From Monitoring On  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")

            'Activation Delay (Sec)  1 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            'Digital Input F  Source  Not Used  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input F", "Source", "Not Used")

            'Polarity  Close To Activate 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")

            'Action  Shutdown 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")

            'Activation  From Monitoring On  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")

            'Activation Delay (Sec)  1 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            'Digital Input G  Source  Not Used  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input G", "Source", "Not Used")

            'Polarity  Close To Activate 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")

            'Action  Shutdown 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")

            'Activation  From Monitoring On  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")

            'Activation Delay (Sec)  1 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            'Digital Input H  Source  Not Used  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input H", "Source", "Not Used")

            'Polarity  Close To Activate 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")

            'Action  Shutdown 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")

            'Activation  From Monitoring On  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")

            'Activation Delay (Sec)  1 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            'Digital Input I  Source  Not Used  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input I", "Source", "Not Used")

            'Polarity  Close To Activate 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")

            'Action  Shutdown 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")

            'Activation  From Monitoring On  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")

            'Activation Delay (Sec)  1 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            'Analog Inputs  LOP / DIG IN J  Sensor Selection   Not Used 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Analog Inputs", "LOP / DIG IN J", "Sensor Selection", "Not Used")

            'Source  Not Used 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")

            'Polarity  Close To Activate 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")

            'Action  Shutdown 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")

            'Activation  From Monitoring On  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")

            'Activation Delay(Sec) 1 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

            'LOP Shutdown  Enable 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Shutdown", "Enable")

            'LOP Shutdown threshold (bar) 10 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Shutdown threshold (bar)", "10")

            'LOP Warning  Enable 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Warning", "Enable")

            'LOP Warning threshold (bar) 15 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Warning threshold (bar)", "15")

            'LOP Sensor Open Ckt Alarm  None 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Sensor Open Ckt Alarm", "None")

            'R1 10 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R1", "10")

            'V1 0 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V1", "0")

            'R2 30 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R2", "30")

            'V2 1 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V2", "1")

            'R3 48 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R3", "48")

            'V3 2 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V3", "2")

            'R4 64 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R4", "64")

            'V4 3 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V4", "3")

            'R5 80 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R5", "80")

            'V5 4 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V5", "4")

            'R6 96 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R6", "96")

            'V6 5 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V6", "5")

            'R7 96 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R7", "96")

            'V7 5 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V7", "5")

            'R8 96 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R8", "96")

            'V8 5 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V8", "5")

            'R9 96 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R9", "96")

            'V9 5 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V9", "5")

            'R10 96 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R10", "96")

            'V10 5 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V10", "5")

            'Fuel Level / DIG IN K  Sensor selection   Fuel Level sensor 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fuel Level / DIG IN K", "Sensor selection", "Fuel Level sensor")

            'Source  Not Used 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")

            'Polarity  Close To Activate 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")

            'Action  Shutdown 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")

            'Activation  From Monitoring On  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")

            'Activation Delay (Sec) 1 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            'Fuel Level Monitoring  Low Fuel Level Shutdown  Enable 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")

            'Low Fuel Level Shutdown threshold (%)  10 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Fuel Level Shutdown threshold (%)", "10")

            'Low Fuel Level Warning  Enable 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Fuel Level Warning", "Enable")

            'Low Fuel Level Warning threshold (%)  15 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Fuel Level Warning threshold (%)", "15")

            'Fuel Tank Capacity(Ltr)  50 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Tank Capacity(Ltr)", "50")

            'Fuel Theft Alarm  Enable 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")

            'Fuel Theft Threshold (%/Hr)   50 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50")

            'LFL Open Ckt Action  None 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LFL Open Ckt Action", "None")

            'Fuel Sensor Reference  Enable 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor Reference", "Enable")

            'R1 14 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R1", "14")

            'L1 0 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L1", "0")

            'R2 22 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R2", "22")

            'L2 10 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L2", "10")

            'R3 37 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R3", "37")

            'L3 20 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L3", "20")

            'R4 74 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R4", "74")

            'L4 30 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L4", "30")

            'R5 110 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R5", "110")

            'L5 40 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L5", "40")

            'R6 139 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R6", "139")

            'L6 50 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L6", "50")

            'R7 159 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R7", "159")

            'L7 60 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L7", "60")

            'R8 171 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R8", "171")

            'L8 70 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L8", "70")

            'R9 174 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R9", "174")

            'L9 80 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L9", "80")

            'R10 184 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R10", "184")

            'L10 100 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L10", "100")

            'Engine Temp / DIG IN L  Sensor selection   Engine temperature Sensor 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine Temp / DIG IN L", "Sensor selection", "Engine temperature Sensor")

            'Source  Not Used 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")

            'Polarity  Close To Activate 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")

            'Action  Shutdown 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")

            'Activation  From Monitoring On 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")

            'Activation Delay (Sec) 1 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            'Shutdown  Enable 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shutdown", "Enable")

            'Shutdown Threshold 110 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shutdown Threshold", "110")

            'Warning  None 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warning", "None")

            'Warning Threshold 25 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warning Threshold", "25")

            'Open Ckt Alarm  None 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Open Ckt Alarm", "None")

            'R1 35 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R1", "35")

            'T1 125 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T1", "125")

            'R2 50 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R2", "50")

            'T2 110 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T2", "110")

            'R3 70 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R3", "70")

            'T3 100 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T3", "100")

            'R4 93 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R4", "93")

            'T4 90 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T4", "90")

            'R5 120 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R5", "120")

            'T5 85 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T5", "85")

            'R6 220 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R6", "220")

            'T6 65 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T6", "65")

            'R7 458 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R7", "458")

            'T7 45 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T7", "45")

            'R8 700 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R8", "700")

            'T8 35 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T8", "35")

            'R9 850 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R9", "850")

            'T9 30 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T9", "30")

            'R10 1000 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R10", "1000")

            'T10 25 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T10", "25")

            'S1 SENSOR / Dig IN M  Sensor Selection   Resistive 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "S1 SENSOR / Dig IN M", "Sensor Selection", "Resistive")

            'Source  Not Used 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")

            'Polarity  Close To Activate 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")

            'Action  Shutdown 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")

            'If Resistive   
            'Activation  From Monitoring On 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")

            'Activation Delay(Sec) 1  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

            'Threshold Type  Less Than Threshold 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Threshold Type", "Less Than Threshold")

            'Shutdown  Enable  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shutdown", "Enable")

            'Shutdown Threshold  10 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shutdown Threshold", "10")

            'Warning  None  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warning", "None")

            'Warning Threshold  20
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warning Threshold", "20")

            'Open Ckt Alarm  None  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Open Ckt Alarm", "None")

            'Shelt Temp Threhold 110  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shelt Temp Threhold", "110")

            'Shelt Temp Hysteresis 10  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shelt Temp Hysteresis", "10")

            '  Shelt Temp Mon Delay  Enable   
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shelt Temp Mon Delay", "Enable")

            'Shelt Temp Run Duration  Enable 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shelt Temp Run Duration", "Enable")

            'S1 R1   
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 R1", " ")

            'S1 V1   
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 V1", " ")

            'S1 R2   
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 R2", " ")

            'S1 V2  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 V2", " ")

            'S1 R3   
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 R3", " ")

            'S1 V3  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 V3", " ")

            'S1 R4   
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 R4", " ")

            'S1 V4   
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 V4", " ")

            'S1 R5   
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 R5", " ")

            'S1 V5  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 V5", " ")

            'S1 R6   
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 R6", " ")

            'S1 V6  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 V6", " ")

            'S1 R7   
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 R7", " ")

            'S1 V7  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 V7", " ")

            'S1 R8   
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 R8", " ")

            'S1 V8  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 V8", " ")

            'S1 R9   
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 R9", " ")

            'S1 V9  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 V9", " ")

            'S1 R10   
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 R10", " ")

            'S1 V10  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 V10", " ")

            'S2 SENSOR / Dig IN N  Sensor Selection   Resistive 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "S2 SENSOR / Dig IN N", "Sensor Selection", "Resistive")

            'Source  Not Used 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")

            'Polarity  Close To Activate 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")

            'Action  Shutdown 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")

            'If Resistive     
            'Activation  From Monitoring On 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")

            'Activation Delay(Sec) 1  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

            'Threshold Type  Less Than Threshold 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Threshold Type", "Less Than Threshold")

            'Shutdown  Enable  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shutdown", "Enable")

            'Shutdown Threshold  10 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shutdown Threshold", "10")

            'Warning  None  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warning", "None")

            'Warning Threshold  20
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warning Threshold", "20")

            'Open Ckt Alarm  None  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Open Ckt Alarm", "None")

            'S2 R1   
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 R1", " ")

            'S2 V1  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 V1", " ")

            'S2 R2   
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 R2", " ")

            'S2 V2   
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 V2", " ")

            'S2 R3   
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 R3", " ")

            'S2 V3  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 V3", " ")

            'S2 R4   
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 R4", " ")

            'S2 V4   
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 V4", " ")

            'S2 R5   
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 R5", " ")

            'S2 V5  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 V5", " ")

            'S2 R6   
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 R6", " ")

            'S2 V6  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 V6", " ")

            'S2 R7   
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 R7", " ")

            'S2 V7  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 V7", " ")

            'S2 R8   
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 R8", " ")

            'S2 V8  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 V8", " ")

            'S2 R9   
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 R9", " ")

            'S2 V9  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 V9", " ")

            'S2 R10   
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 R10", " ")

            'S2 V10  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 V10", " ")

            'S3 SENSOR / Dig IN O  Sensor Selection   Not Used 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "S3 SENSOR / Dig IN O", "Sensor Selection", "Not Used")

            'Source  Not Used 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")

            'Polarity  Close To Activate 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")

            'Action  Shutdown 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")

            'If digital   
            'Activation  From Monitoring On 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")

            'Activation Delay(Sec) 1  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

            'Threshold Type  Less Than Threshold 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Threshold Type", "Less Than Threshold")

            'Shutdown  Enable  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shutdown", "Enable")

            'Shutdown Threshold  10 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shutdown Threshold", "10")

            'Warning  None  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warning", "None")

            'Warning Threshold  20
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warning Threshold", "20")

            'Open Ckt Alarm  None  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Open Ckt Alarm", "None")

            'S3 I1  10 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 I1", "10")

            'S3 V1  0 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 V1", "0")

            'S3 I2  30 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 I2", "30")

            'S3 V2  1 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 V2", "1")

            'S3 I3  48 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 I3", "48")

            'S3 V3  2 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 V3", "2")

            'S3 I4  64 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 I4", "64")

            'S3 V4  3 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 V4", "3")

            'S3 I5  80 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 I5", "80")

            'S3 V5  4 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 V5", "4")

            'S3 I6  96 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 I6", "96")

            'S3 V6  5 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 V6", "5")

            'S3 I7  96 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 I7", "96")

            'S3 V7  5 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 V7", "5")

            'S3 I8  96 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 I8", "96")

            'S3 V8  5 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 V8", "5")

            'S3 I9  96 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 I9", "96")

            'S3 V9  5 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 V9", "5")

            'S3 I10  96 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 I10", "96")

            'S3 V10  5 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 V10", "5")

            'S4 SENSOR / Dig IN P  Sensor Selection   Not Used 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "S4 SENSOR / Dig IN P", "Sensor Selection", "Not Used")

            'Source  Not Used 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")

            'Polarity  Close To Activate 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")

            'Action  Shutdown 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")

            'If digital   
            'Activation  From Monitoring On 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")

            'Activation Delay(Sec) 1  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

            'Threshold Type  Less Than Threshold 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Threshold Type", "Less Than Threshold")

            'Shutdown  Enable  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shutdown", "Enable")

            'Shutdown Threshold  10 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shutdown Threshold", "10")

            'Warning  None  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warning", "None")

            'Warning Threshold  20
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warning Threshold", "20")

            'Open Ckt Alarm  None  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Open Ckt Alarm", "None")

            'S4 I1  10 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 I1", "10")

            'S4 V1  0 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 V1", "0")

            'S4 I2  30 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 I2", "30")

            'S4 V2  1 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 V2", "1")

            'S4 I3  48 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 I3", "48")

            'S4 V3  2 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 V3", "2")

            'S4 I4  64 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 I4", "64")

            'S4 V4  3 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 V4", "3")

            'S4 I5  80 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 I5", "80")

            'S4 V5  4 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 V5", "4")

            'S4 I6  96 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 I6", "96")

            'S4 V6  5 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 V6", "5")

            'S4 I7  96 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 I7", "96")

            'S4 V7  5 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 V7", "5")

            'S4 I8  96 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 I8", "96")

            'S4 V8  5 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 V8", "5")

            'S4 I9  96 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 I9", "96")

            'S4 V9  5 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 V9", "5")

            'S4 I10  96 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 I10", "96")

            'S4 V10  5 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 V10", "5")

            'DIGITAL OUTPUT    
            'Digital Output A  Source  Disable 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Outputs", "Digital Output A", "Source", "Disable")

            'Polarity  De-energise  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "De-energise")

            'Digital Output B  Source  Disable 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output B", "Source", "Disable")

            'Polarity  De-energise  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "De-energise")

            'Digital Output C  Source  Disable 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output C", "Source", "Disable")

            'Polarity  De-energise  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "De-energise")

            'Digital Output D  Source  Disable 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output D", "Source", "Disable")

            'Polarity  De-energise  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "De-energise")

            'Digital Output E  Source  Disable 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output E", "Source", "Disable")

            'Polarity  De-energise  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "De-energise")

            'Digital Output F  Source  Disable 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output F", "Source", "Disable")

            'Polarity  De-energise  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "De-energise")

            'Digital Output G  Source  Disable 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output G", "Source", "Disable")

            'Polarity  De-energise  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "De-energise")

            ' Only a PFCRelays value of exactly 1 adds the two PFC output groups; 0 or any other
            ' value takes the Else branch. Both branches add four rows, so the Timers rows that
            ' follow sit at the same positions either way.
            If frmMain.ProductProperties.PFCRelays = 1 Then

                'Digital Output PFC A  Source  Disable 
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output PFC A", "Source", "Disable")

                'Polarity  De-energise  
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "De-energise")

                'Digital Output PFC B  Source  Disable 
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output PFC B", "Source", "Disable")

                'Polarity  De-energise  
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "De-energise")
            Else

                ' These four Reserved rows repeat the Disable / De-energise values of the Source
                ' and Polarity rows they take the place of. Section and group stay empty, so no
                ' Digital Output PFC group name appears when PFCRelays is not 1.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Disable")
                'Polarity  De-energise  
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "De-energise")
                'Digital Output PFC B  Source  Disable 
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Disable")
                'Polarity  De-energise  
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "De-energise")
            End If

            'TIMERS    
            'Cranking  Crank Hold Time (sec)  5
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Timers", "Cranking", "Crank Hold Time (sec)", "5")

            'Crank Rest Time (sec) 5 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Crank Rest Time (sec)", "5")

            'Manual Start Delay (sec)  5
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Manual Start Delay (sec)", "5")

            'Auto Start Delay (sec)  5 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto Start Delay (sec)", "5")

            ' -------------------------------------------------------------------------------------------
            'General  Safety Monotoring Delay (sec)   10 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "General", "Safety Monotoring Delay (sec)", "10")

            'Mains Detect Delay (sec)  2 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains Detect Delay (sec)", "2")

            'Alternator Detect Delay (sec)  3 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alternator Detect Delay (sec)", "3")

            'Warm-up Delay (sec)  5 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warm-up Delay (sec)", "5")

            'Return To Mains Delay (sec)  5 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Return To Mains Delay (sec)", "5")

            'Engine Cooling Time (sec)  5 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Cooling Time (sec)", "5")

            'Stop Action Time (sec)  5 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Stop Action Time (sec)", "5")

            'Additional Stopping Time (sec)  5 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Additional Stopping Time (sec)", "5")

            'Load Transfer Delay (sec)  5 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Transfer Delay (sec)", "5")

            'Power Save Mode Delay (sec)  30 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power Save Mode Delay (sec)", "30")

            'Screen Changeover Time (sec)  5 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Screen Changeover Time (sec)", "5")

            'Deep Sleep Time  5 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Deep Sleep Time", "5")

            'Sounder Alarm Time (sec)   60
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Sounder Alarm Time (sec)", "60")

            'Test Mode Time (min)   600
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Test Mode Time (min)", "600")

            'Auto Config Mode Exit   100
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto Config Mode Exit", "100")


            'GENERATOR
            'Alternator Config  Alternator Present  Yes 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Generator", "Alternator Config", "Alternator Present", "Yes")

            'Number of Poles  4 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Number of Poles", "4")

            'Alt AC System  1 Phase 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alt AC System", "1 Phase")

            'Min Healthy Voltage (volt)  200 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Min Healthy Voltage (volt)", "200")

            'Min Healthy Frequency (Hz)  50 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Min Healthy Frequency (Hz)", "50")

            'Phase Reversal Detection   Disable 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")

            'Phase Reversal Action  None 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")

            'Auto-load Transfer  Disable 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto-load Transfer", "Disable")

            'Alternator Wave Detection  Disable  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alternator Wave Detection", "Disable")

            'Voltage Monitoring  UV Shutdown Enable  Yes  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Voltage Monitoring", "UV Shutdown Enable", "Yes")

            'UV Shutdown Threshold (volt)  180 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UV Shutdown Threshold (volt)", "180")

            'UV Warning Enable  No 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UV Warning Enable", "No")

            'UV Warning Threshold (volt)  180 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UV Warning Threshold (volt)", "180")

            'OV Shutdown Enable  Yes  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Shutdown Enable", "Yes")

            'OV Shutdown Threshold (volt)  260 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Shutdown Threshold (volt)", "260")

            'OV Warning Enable  No 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Warning Enable", "No")

            'OV Warning Threshold(volt)  260 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Warning Threshold(volt)", "260")

            'Frequency Monitoring  UF Shutdown Enable  Yes  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Frequency Monitoring", "UF Shutdown Enable", "Yes")

            'UF Shutdown Threshold (Hz)  45 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UF Shutdown Threshold (Hz)", "45")

            'UF Warning Enable  No 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UF Warning Enable", "No")

            'UF Warning Threshold (Hz)  45 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UF Warning Threshold (Hz)", "45")

            'OF Shutdown Enable  Yes  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Shutdown Enable", "Yes")

            'OF Shutdown Threshold (Hz)  55 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Shutdown Threshold (Hz)", "55")

            'OF Warning Enable  No 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Warning Enable", "No")

            'OF Warning Threshold (Hz)  55 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Warning Threshold (Hz)", "55")

            'Current Monitoring  CT Ratio  200 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Current Monitoring", "CT Ratio", "200")

            'Over-current Action  Shutdown 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Action", "Shutdown")

            'Over-current Threshold (Amp)  120 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Threshold (Amp)", "120")

            'Over-current Delay (sec)  10 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Delay (sec)", "10")

            'CT Location  On Alt Output Cable 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "CT Location", "On Alt Output Cable")

            'Earth/Fan Monitoring  Monitoring  Earth  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Earth/Fan Monitoring", "Monitoring", "Earth")

            'CT Ratio  40 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "CT Ratio", "40")

            'High Current Action 110 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Current Action", "110")

            'High Current Threshold  30 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Current Threshold", "30")

            ' Current Delay (sec)  30 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Current Delay (sec)", "30")

            'Low Current Action  110 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Current Action", "110")

            'Low Current Threshold  30 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Current Threshold", "30")

            'Load Monitoring  Generator Rating (kW)  40 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Load Monitoring", "Generator Rating (kW)", "40")

            'Over-load Action  Shutdown 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-load Action", "Shutdown")

            'Load Monitoring Threshold (%)  110 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Monitoring Threshold (%)", "110")

            'Over-load Delay time (sec)  30 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-load Delay time (sec)", "30")

            'Unbalanced Load Action  Shutdown 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Action", "Shutdown")

            'Unbalanced Load Threshold (%)  10 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Threshold (%)", "10")

            'Unbalanced Load Delay (sec)  10 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Delay (sec)", "10")

            'Ext Overload Trip  Enable 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Ext Overload Trip", "Enable")

            'Ext Overload Trip Threshold  10 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Ext Overload Trip Threshold", "10")

            'MAINS    
            'Mains Config  Mains Monitoring  Disable  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Mains", "Mains Config", "Mains Monitoring", "Disable")

            'Mains AC system  3 Phase 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains AC system", "3 Phase")

            'Phase Reversal Detection   Disable 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")

            'Phase Reversal Action  None 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")

            'Partial Healthy Detection   Disable 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Partial Healthy Detection ", "Disable")

            'Under-voltage Monitoring  Monitoring Enable  Enable  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under-voltage Monitoring", "Monitoring Enable", "Enable")

            'Under-voltage Trip (Volt)  150 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-voltage Trip (Volt)", "150")

            'Under-voltage Return (Volt)  180 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-voltage Return (Volt)", "180")

            'Over-voltage Monitoring  Monitoring Enable  Enable  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over-voltage Monitoring", "Monitoring Enable", "Enable")

            'Over-voltage Trip (Volt)  280 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-voltage Trip (Volt)", "280")

            'Over-voltage Return (Volt)  250 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-voltage Return (Volt)", "250")

            'Under-frequency Monitoring  Monitoring Enable  Enable  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under-frequency Monitoring", "Monitoring Enable", "Enable")

            'Under-frequency Trip (Hz)  20 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-frequency Trip (Hz)", "20")

            'Under-frequency Return (Hz)  30 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-frequency Return (Hz)", "30")

            'Over-frequency Monitoring  Monitoring Enable  Enable  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over-frequency Monitoring", "Monitoring Enable", "Enable")

            'Over-frequency Trip (Hz)  65 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-frequency Trip (Hz)", "65")

            'Over-frequency Return (Hz)  60 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-frequency Return (Hz)", "60")

            'ENGINE    
            'Crank Disconnect  Start Attempts  3 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start Attempts", "3")

            'Disconnect On LOP Sensor  Enable  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On LOP Sensor", "Enable")

            'Disconnect Pressure Threshold (bar)  4 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect Pressure Threshold (bar)", "4")

            'Mon Pres Switch Before Start  Enable 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mon Pres Switch Before Start", "Enable")

            'Mon Pres Sensor Before Start  Enable 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mon Pres Sensor Before Start", "Enable")

            'Disconnect On LLOP Switch  Enable  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On LLOP Switch", "Enable")

            'LLOP Switch Transient Time (sec)  4 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LLOP Switch Transient Time (sec)", "4")

            'Alternator Frequency (Hz)  20 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alternator Frequency (Hz)", "20")

            'Engine Speed (RPM)  600 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Speed (RPM)", "600")

            'Disconnect On Charging Alt Voltage  Enable 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On Charging Alt Voltage", "Enable")

            'Charging Alt Voltage Threshold  1 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Charging Alt Voltage Threshold", "1")

            'Speed Monitoring  Engine Speed Sense Source   Alternator frequency 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")

            ' Only an MPUSupport value of exactly 1 names this row Flywheel Teeth. Otherwise the
            ' same position holds a Reserved row with the same value, 110. Each branch adds one
            ' row, so the Under-speed rows below keep their positions.
            If frmMain.ProductProperties.MPUSupport = 1 Then
                'Flywheel Teeth  110 
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Flywheel Teeth", "110")
            Else
                'Reserved
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "110")

            End If


            'Under-speed Shutdown  Enable 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Shutdown", "Enable")

            'Under-speed Threshold (RPM)  700 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Threshold (RPM)", "700")

            'Under-speed Delay (sec)  3 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Delay (sec)", "3")

            'Over-speed Threshold (RPM)  1600 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-speed Threshold (RPM)", "1600")

            'Over-speed Delay (sec)  3 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-speed Delay (sec)", "3")

            'Gross Over-speed Threshold (%)  100 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gross Over-speed Threshold (%)", "100")

            'Battery Monitoring  Low Battery voltage action  Warning  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery voltage action", "Warning")

            'Low Battery Voltage Threshold (volt)  9 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")

            'Low Battery Voltage Delay (sec)  30 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")

            'High Battery Voltage Action  Warning  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Action", "Warning")

            'High Battery Voltage Threshold (volt)  18 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")

            'High Battery Voltage Delay (sec)  30 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")

            'Charging Alt Monitoring  Charging Alt Fail Action  Shutdown 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Charging Alt Monitoring", "Charging Alt Fail Action", "Shutdown")

            'Chrg Alt Fail Threshold (volt)  10 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Chrg Alt Fail Threshold (volt)", "10")

            'Chrg Alt Fail Delay (sec)  30 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Chrg Alt Fail Delay (sec)", "30")

            'Preheat  Preheat Timer (sec)   0
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Preheat", "Preheat Timer (sec)", "0")

            'Engine Temperature Limit  Disable  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temperature Limit", "Disable")

            'Engine Temperature Limit (degC)  60 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temperature Limit (degC)", "60")

            'MAINTENANCE    


            'Filter  Alarm Action  Notification  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Maintenance", "Filter", "Alarm Action", "Notification")

            'Due At Engine Hours  100 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Due At Engine Hours", "100")

            'Alarm Due Day   
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Day", "")

            'Alarm Due Month   
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Month", "")

            'Alarm Due Year   
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Year", "")



            'ROTARY ACTUATOR
            If frmMain.ProductProperties.GoverningMode = 0 Then
                ' When GoverningMode is 0, Reserved rows are added in place of every row the Else
                ' branch adds. There is one row for each ID_CALIB_DATA_GC2X_R2 value from
                ' ID_EGOV_ACT_APPLICATION through 502, and both ends are included. The count
                ' therefore comes from the enum values alone, not from the number of rows in the
                ' Else branch. For example, a start value of 480 would give 502 − 480 + 1 = 23
                ' rows. If ID_EGOV_ACT_APPLICATION is above 502, the loop adds no rows at all. Any
                ' other GoverningMode, including 1, 3 or a negative number, takes the Else branch.
                For index As ID_CALIB_DATA_GC2X_R2 = ID_CALIB_DATA_GC2X_R2.ID_EGOV_ACT_APPLICATION To CType(502, ID_CALIB_DATA_GC2X_R2)
                    ' Every row from this loop has an empty section and group, the name Reserved
                    ' and the value 1600. The loop variable only counts and is never written into
                    ' a row.
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1600")
                Next
            Else
                'Actuator Application  PID 
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("Rotary Actuator", "General", "Actuator Application", "PID")

                '  Actuator Speed  4 
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Actuator Speed", "4")

                'Actuator Direction (towards stop)  Clockwise 
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Actuator Direction (towards stop)", "Clockwise")

                'Governing Mode   Variable 
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Governing Mode", "Variable")

                ' Econoseek
                If frmMain.ProductProperties.GoverningMode = 2 Then

                    'RPM Recovery  1500 
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Econoseek", "RPM Recovery", "1500")

                    'Low Voltage Recovery  300 
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Voltage Recovery", "300")

                    'Low Load Limit Entry  100 
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Load Limit Entry", "100")

                    'Low Load Limit Exit  100 
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Load Limit Exit", "100")

                    'Recovery Time  10 
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Recovery Time", "10")

                    'Voltage Low Saturation  300 
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Voltage Low Saturation", "300")

                    'RPM Stepup Rate  10 
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "RPM Stepup Rate", "10")

                    'RPM Stepdown Rate  10 
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "RPM Stepdown Rate", "10")

                    'RPM-load Table  RPM R1  1500  
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "RPM-load Table", "RPM R1", "1500 ")

                    'Load L1   10
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load L1", " 10")

                    'RPM R2  1500 
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "RPM R2", " 1500")

                    'L2   10
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load L2", "10 ")

                    'RPM R3  1500 
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "RPM R3", " 1500")

                    'L3   10
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load L3", "10 ")

                    'RPM R4  1500 
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "RPM R4", " 1500")


                    'L4   10
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load L4", "10 ")

                    'RPM R5   1500
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "RPM R5", "1500 ")

                    'L5   10
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load L5", " 10")

                    'RPM R6 1500 
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "RPM R6", "1500 ")

                    'L6   10
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load L6", "10 ")


                    'RPM R7   1500
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "RPM R7", "1500 ")

                    'L7   10
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load L7", "10 ")


                    'RPM R8  1500 
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "RPM R8", " 1500")

                    'L8  10  
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load L8", "10 ")

                    'RPM R9  1500 
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "RPM R9", " 1500")

                    'L9   10
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load L9", " 10")

                    'RPM R10  1450 
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "RPM R10", " 1450")

                    'L10  95   
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load L10", " 95")

                    '                      RPM R11  1500 
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "RPM R11", " 1500")

                    'L11  100
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load L11", " 100")

                Else
                    ' This branch runs for every GoverningMode except 0 and 2. It fills the
                    ' positions of the Econoseek and RPM-load Table rows with Reserved rows, one
                    ' for each ID_CALIB_DATA_GC2X_R2 value from ID_EGOV_RPM_RECOVERY through 477
                    ' inclusive. The Econoseek branch above adds 8 setting rows and 22 table rows,
                    ' 30 in all. The two branches add the same number of rows only when that enum
                    ' range spans exactly 30 values, so adding or removing a row on either side
                    ' changes the positions of every row after it.
                    For index As ID_CALIB_DATA_GC2X_R2 = ID_CALIB_DATA_GC2X_R2.ID_EGOV_RPM_RECOVERY To CType(477, ID_CALIB_DATA_GC2X_R2)
                        ' The Reserved rows here carry an empty value, unlike the 1600 used by the
                        ' GoverningMode 0 loop, so a Reserved row's value alone does not show
                        ' which branch wrote it.
                        frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "")
                    Next
                End If

                'Gen EGov Config Set Speed Selection Isoschronous 
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Gen EGov Config", "Set Speed Selection", "Isochronous")

                'Droop %  0 
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Droop %", "0")

                'Target Speed  1500     
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Target Speed", "1500")

                'Proportional Gain  25 
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Proportional Gain", "25")

                'Integral Gain  100 
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Integral Gain", "100")

                'Derivative Gain 50 
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Derivative Gain", "50")

                'Friction Setoff  100 
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Friction Setoff", "100")

                'Gain schedule trigger (%)  1 
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gain schedule trigger (%)", "1")

                'Loading Factor  100  
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Loading Factor", "100")

                '  Unloading Factor  100 
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unloading Factor", "100")

                'Engine Egov Config Engine Egov Configuration Target Speed 1500     
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine EGov Configuration", "Target Speed", "1500")

                'Proportional Gain  25 
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Proportional Gain", "25")

                'Integral Gain  100 
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Integral Gain", "100")

                'Derivative Gain 50 
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Derivative Gain", "50")

                'Friction Setoff  100 
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Friction Setoff", "100")

                'Gain schedule trigger (%)  1 
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gain schedule trigger (%)", "1")

                'Loading Factor  100  
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Loading Factor", "100")

                '  Unloading Factor  100 
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unloading Factor", "100")

                'Engine Start Strategy Cranking Steps 50 
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine Start Strategy", "Cranking Steps", "50")

                'Initial Low-speed Delay   Isochronous
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Initial Low-speed Delay", "Isochronous")

                'Initial Low-speed   Enable
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Initial Low-speed", "Enable")

                'Crank Sense Speed  1600 
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Crank Sense Speed", "1600")

                'Ramp Up Time  1600 
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Ramp Up Time", "1600")

                'PID On Time  1600 
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "PID On Time", "1600")

                'Start / Stop Device Config  Running Steps  100 
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Start / Stop Device Config", "Running Steps", "100")
            End If

            'Delimiter |END| 

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Delimiter", "|END|")

            'STRINGS    
            'General  Dig IN A  Auxiliary Input A  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Strings", "General", "Dig IN A", "Auxiliary Input A")

            'Dig IN B  Auxiliary Input B  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN B", "Auxiliary Input B")

            'Dig IN C  Auxiliary Input C  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN C", "Auxiliary Input C")

            'Dig IN D  Auxiliary Input D  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN D", "Auxiliary Input D")

            'Dig IN E  Auxiliary Input E  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN E", "Auxiliary Input E")

            'Dig IN F  Auxiliary Input F  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN F", "Auxiliary Input F")

            'Dig IN G  Auxiliary Input G  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN G", "Auxiliary Input G")

            'Dig IN H  Auxiliary Input H  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN H", "Auxiliary Input H")

            'Dig IN I  Auxiliary Input I  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN I", "Auxiliary Input I")

            'Dig IN J  Auxiliary Input J  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN J", "Auxiliary Input J")

            'Dig IN K  Auxiliary Input K  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN K", "Auxiliary Input K")

            'Dig IN L  Auxiliary Input L  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN L", "Auxiliary Input L")

            'Dig IN M  Auxiliary Input M  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN M", "Auxiliary Input M")

            'Dig IN N  Auxiliary Input N  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN N", "Auxiliary Input N")

            'Dig IN O  Auxiliary Input O  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN O", "Auxiliary Input O")

            'Dig IN P  Auxiliary Input P  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN P", "Auxiliary Input P")

            'Sensor S1 Name  S1 Sensor  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Sensor S1 Name", "S1 Sensor")

            'Sensor S2 Name  S2 Sensor  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Sensor S2 Name", "S2 Sensor")

            'Sensor S3 Name  S3 Sensor  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Sensor S3 Name", "S3 Sensor")

            'Sensor S4 Name  S4 Sensor  
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Sensor S4 Name", "S4 Sensor")

            'Profile Name  Profile 1 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Profile Name", "Profile 1")


            ' This line is reached only after every Rows.Add has run, so True means this call
            ' added its full set, including the Delimiter row and all Strings rows.
            Return True

        Catch ex As Exception
            ' Any exception ends the build here, whether it comes from the TableName setter or
            ' from one of the Rows.Add calls. Rows added before the failure stay in Tables(0), so
            ' a False result can leave a partly built table behind. The exception itself is
            ' dropped, and only False reaches the caller.
            Return False
        End Try
    End Function

End Module
