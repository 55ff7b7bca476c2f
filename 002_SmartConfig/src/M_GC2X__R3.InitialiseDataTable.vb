' Fills the first table of the main form's string data set with the default configuration rows for
' one product, read from the main form's product properties. The function names the table after
' the product file name and then appends, in a fixed order, rows of four text values: section,
' group, parameter name and default value. Only the first row of a section or group carries its
' heading text; following rows leave those columns empty. Four product properties choose between
' named rows and Reserved placeholder rows, and the whole routine reports success or failure as a
' Boolean instead of throwing.
Partial Module M_GC2X__R3

#Region " Initialize Data Tables "

    ''' <summary>
    ''' Builds the default parameter list by appending rows to frmMain.DataSet_string.Tables(0) and
    ''' returns True once the last row is in, or False if anything throws. Nothing here clears the
    ''' table first, so rows it already holds stay ahead of these defaults, and a second call
    ''' appends a second full set. Sections are added in this order: general settings,
    ''' communication, battery, cyclic mode, two auto-exercise events, night mode, digital inputs A
    ''' to I, analog inputs J to P, outputs, timers, generator, mains, engine, maintenance, and then
    ''' the governing block.
    ''' </summary>
    Public Function InitialiseDataTable_GC2X_R3() As Boolean

        ' The Try covers every step, including the first access to frmMain, the indexer Tables(0)
        ' and each Rows.Add. A data set with no tables makes Tables(0) throw. A table with fewer
        ' than four columns makes Rows.Add reject the four-value arrays. In both cases control
        ' jumps straight to the Catch, and the caller only sees False.
        Try
            ' Reads the product file name inside the Try. If the product properties cannot be read
            ' at this point, the exception is turned into a False result before the table is
            ' renamed or any row is added.
            Dim finfo As String = frmMain.ProductProperties.FileName
            ' Names the table after the product file name. A DataSet requires table names to be
            ' unique, so if another table in DataSet_string already has this name, the assignment
            ' throws and the function returns False with no rows added. Renaming the table does
            ' not touch rows it already holds.
            frmMain.DataSet_string.Tables(0).TableName = frmMain.ProductProperties.FileName
            'Root Node items
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"Module", "General", "Profile Name", "Profile 1"})

            'Power On Mode 
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Power On Mode", "Manual"})

            'Power On Lamp Test 
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Power On Lamp Test", "Enable"})

            'Deep Sleep Mode 
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Deep Sleep Mode", "Enable"})

            'Load Histogram 
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Load Histogram", "Enable"})

            'Auto Clear Warnings
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Auto Clear Warnings", "Enable"})

            'Language support
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Language Support", "English"})

            'Display
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Display", "Contrast", "50"})

            'Power Save Mode
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Power Save Mode", "Enable"})

            '---------------------------------------------------

            'COMMUNICATION CONFIG

            'Comm Mode
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Communication", "Comm Mode", "None"})

            'SLAVE ID
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Modbus Slave ID", "26"})

            'BAUD RATE
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Modbus Baudrate", "9600"})

            'PARITY
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Parity", "None"})

            '---------------------------------------------------

            'Battery Monitoring---------------------------
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "BTS", "Battery Mon", "Enable"})
            ' The battery group heading "BTS" sits on the previous row only, so this row and the
            ' next two leave the section and group columns empty and belong to that group by
            ' position. The threshold is stored as the literal text "2.0", decimal point included,
            ' because every value in the table is a string.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Low Batt Threshold", "2.0"})
            ' Like the threshold above, the delay default is kept as the text "2.0". Any
            ' conversion to a number happens wherever the table is read, not here.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Low Batt Mon Delay", "2.0"})
            ' The run-time default is the whole-number text "1", unlike the two "2.0" values
            ' before it. This row closes the battery group; the next row opens the Cyclic Mode
            ' group with its own heading.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Low Batt Genset Run Time", "1"})

            '---------------------------------------------------

            'Cyclic Mode 
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Cyclic Mode", "Cyclic Mode", "Enable"})
            'Genset off duration 
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Genset Off Duration", "1"})
            'Genset on duration 
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Genset On Duration", "1"})

            '---------------------------------------------------

            'Auto Exercise  
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Auto Exercise", "Event 1", "Enable"})

            'Auto exercise Event Occurance 
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Event Occurance", "Monthly"})

            'Auto exercise Event Day 
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Event Day", "Monday"})

            'Event Time
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Start Time", "1200"})

            'Dg on Duration 
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Dg On Duration", "5"})

            'Load transfer
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Load Transfer", "Enable"})

            '---------------------------------------------

            'Auto Exercise 2
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Auto Exercise", "Event 2", "Enable"})

            'Auto exercise Event Occurance 
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Event Occurance", "Monthly"})

            'Auto exercise Event Day 
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Event Day", "Monday"})

            'Event Time
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Start Time", "1200"})

            'Dg on Duration 
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Dg On Duration", "5"})

            'Load transfer
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Load Transfer", "Enable"})

            '------------------------------------

            'Night Mode
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Night Restriction Mode", "Night Mode", "Enable"})

            'Start time
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Start Time", "1"})

            'Off Duration
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Off Duration", "1"})

            '-----------------------------------

            ' Digital Inputs A

            'Source
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {" Digital Inputs", "Digital Input A", "Source", "Not Used"})

            'Name
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Name", "Auxiliary Input A"})

            'Polarity
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})

            'Action
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})

            'Activation
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})

            'Activation Delay (Sec)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay (Sec)", "1"})


            ' Digital Inputs B

            'Source
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Digital Input B", "Source", "Not Used"})

            'Name
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Name", "Auxiliary Input B"})

            'Polarity
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})

            'Action
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})

            'Activation
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})

            'Activation Delay (Sec)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay (Sec)", "1"})

            ' Digital Inputs C

            'Source
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Digital Input C", "Source", "Not Used"})

            'Name
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Name", "Auxiliary Input C"})

            'Polarity
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})

            'Action
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})

            'Activation
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})

            'Activation Delay (Sec)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay (Sec)", "1"})


            ' Digital Inputs D

            'Source
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Digital Input D", "Source", "Not Used"})

            'Name
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Name", "Auxiliary Input D"})

            'Polarity
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})

            'Action
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})

            'Activation
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})

            'Activation Delay (Sec)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay (Sec)", "1"})


            ' Digital Inputs E

            'Source
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Digital Input E", "Source", "Not Used"})

            'Name
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Name", "Auxiliary Input E"})

            'Polarity
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})

            'Action
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})

            'Activation
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})

            'Activation Delay (Sec)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay (Sec)", "1"})


            ' Digital Inputs F

            'Source
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Digital Input F", "Source", "Not Used"})

            'Name
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Name", "Auxiliary Input F"})

            'Polarity
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})

            'Action
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})

            'Activation
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})

            'Activation Delay (Sec)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay (Sec)", "1"})

            ' Digital Inputs G

            'Source
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Digital Input G", "Source", "Not Used"})

            'Name
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Name", "Auxiliary Input G"})

            'Polarity
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})

            'Action
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})

            'Activation
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})

            'Activation Delay (Sec)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay (Sec)", "1"})

            ' Digital Inputs H

            'Source
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Digital Input H", "Source", "Not Used"})

            'Name
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Name", "Auxiliary Input H"})

            'Polarity
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})

            'Action
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})

            'Activation
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})

            'Activation Delay (Sec)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay (Sec)", "1"})

            ' Digital Inputs I

            'Source
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Digital Input I", "Source", "Not Used"})

            'Name
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Name", "Auxiliary Input I"})

            'Polarity
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})

            'Action
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})

            'Activation
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})

            'Activation Delay (Sec)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay (Sec)", "1"})

            '-----------------------------------------------------------------

            'Inputs

            'LOP / DIG IN J

            'Sensor Selection 
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"Analog Inputs", "LOP / DIG IN J", "Sensor Selection", "Not Used"})

            'Source
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Source", "Not Used"})

            'Name
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Name", "Auxiliary Input J"})

            'Polarity
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})

            'Action
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})

            'Activation
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})

            'Activation Delay(Sec)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay(Sec)", "1"})

            'LOP Shutdown 
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "LOP Shutdown", "Enable"})

            'LOP Shutdown threshold
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "LOP Shutdown threshold (bar)", "10"})

            'LOP Warning
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "LOP Warning", "Enable"})

            'LOP Warning threshold
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "LOP Warning threshold (bar)", "15"})

            'LOP Open Ckt Alarm Action
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "LOP Open Ckt Alarm Action", "None"})

            'R1
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R1", "10"})

            'V1
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "V1", "0"})

            'R2
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R2", "30"})

            'V2
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "V2", "1"})

            'R3
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R3", "48"})

            'V3
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "V3", "2"})

            'R4
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R4", "64"})

            'V4
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "V4", "3"})

            'R5
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R5", "80"})

            'V5
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "V5", "4"})

            'R6
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R6", "96"})

            'V6
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "V6", "5"})

            'R7
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R7", "96"})

            'V7
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "V7", "5"})

            'R8
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R8", "96"})

            'V8
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "V8", "5"})

            'R9
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R9", "96"})

            'V9
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "V9", "5"})

            'R10
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R10", "96"})

            'V10
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "V10", "5"})

            'Fuel Level / D IN K

            'Sensor selection 
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Fuel Level / DIG IN K", "Sensor selection", "Fuel Level sensor"})

            'Source
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Source", "Not Used"})

            'Name
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Name", "Auxiliary  Input K"})

            'Polarity
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})

            'Action
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})

            'Activation
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})

            'Activation Delay (Sec)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay (Sec)", "1"})

            'Fuel Level Monitoring
            'Low Fuel Level Shutdown 
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable"})

            'Low Fuel Level Shutdown threshold
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Low Fuel Level Shutdown threshold (%)", "10"})

            'Low Fuel Level warning
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Low Fuel Level Warning", "Enable"})

            'Low Fuel Level Warning threshold
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Low Fuel Level Warning threshold (%)", "15"})

            'Fuel Tank Capacity(Ltr)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Fuel Tank Capacity(Ltr)", "50"})

            'Fuel Theft Alarm
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Fuel Theft Alarm", "Enable"})

            'Fuel Theft Threshold (%/Hr)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Fuel Theft Threshold (%/Hr)", "50"})

            'LFL Open Ckt Action
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "LFL Open Ckt Action", "None"})

            'Fuel sensor reference 
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Fuel Sensor Reference", "Enable"})

            'R1
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R1", "14"})

            'L1
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "L1", "0"})

            'R2
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R2", "22"})

            'L2
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "L2", "10"})

            'R3
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R3", "37"})

            'L3
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "L3", "20"})

            'R4
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R4", "74"})

            'L4
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "L4", "30"})

            'R5
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R5", "110"})

            'L5
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "L5", "40"})

            'R6
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R6", "139"})

            'L6
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "L6", "50"})

            'R7
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R7", "159"})

            'L7
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "L7", "60"})

            'R8
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R8", "171"})

            'L8
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "L8", "70"})

            'R9
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R9", "174"})

            'L9
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "L9", "80"})

            'R10
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R10", "184"})

            'L10
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "L10", "100"})


            'Engine temperature / Dig L

            'Sensor selection 
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Engine Temp / DIG IN L", "Sensor selection", "Engine temperature Sensor"})

            'Source
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Source", "Not Used"})

            'Name
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Name", "Auxiliary  Input L"})

            'Polarity
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})

            'Action
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})

            'Activation
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})

            'Activation Delay (Sec)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay (Sec)", "1"})

            'Engine temperature_Sensor
            'Shutdown 
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Shutdown", "Enable"})

            'Shutdown Threshold
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Shutdown Threshold", "110"})

            'Warning 
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Warning", "None"})

            'Warning Threshold
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Warning Threshold", "25"})

            'Open Ckt Alarm Action
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Open Ckt Alarm Action", "None"})

            'R1
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R1", "35"})

            'T1
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "T1", "125"})

            'R2
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R2", "50"})

            'T2
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "T2", "110"})

            'R3
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R3", "70"})

            'T3
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "T3", "100"})

            'R4
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R4", "93"})

            'T4
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "T4", "90"})

            'R5
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R5", "120"})

            'T5
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "T5", "85"})

            'R6
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R6", "220"})

            'T6
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "T6", "65"})

            'R7
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R7", "458"})

            'T7
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "T7", "45"})

            'R8
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R8", "700"})

            'T8
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "T8", "35"})

            'R9
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R9", "850"})

            'T9
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "T9", "30"})

            'R10
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R10", "1000"})

            'T10
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "T10", "25"})

            'S1/2 SENSOR
            'Dig M

            'Sensor Selection 
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "S1 SENSOR / Dig IN M", "Sensor Selection", "Resistive"})

            'Source
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Source", "Not Used"})

            'Name
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Name", "Auxiliary  Input M"})

            'Polarity
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})

            'Action
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})

            'Activation
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})

            'Activation Delay(Sec)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay(Sec)", "1"})

            'Threshold Type
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Threshold Type", "Less Than Threshold"})

            'Shutdown 
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Shutdown", "Enable"})

            'Shutdown Threshold
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Shutdown Threshold", "10"})

            'Warning 
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Warning", "None"})

            'Warning Threshold
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Warning Threshold", "20"})

            'Open Ckt Alarm Action
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Open Ckt Alarm Action", "None"})

            'Shelt Temp Threhold
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Shelt Temp Threhold", "110"})

            'Shelt Temp Hysteresis
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Shelt Temp Hysteresis", "10"})

            'Shelt Temp Mon Delay
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Shelt Temp Mon Delay", "Enable"})

            'Shelt Temp Run Duration
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Shelt Temp Run Duration", "Enable"})

            'Sensor NAME 
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Sensor Name", "S1 Sensor"})

            'S1R1
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S1 R1", " "})

            'S1V1
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S1 V1", " "})

            'S1R2
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S1 R2", " "})

            'S1V2
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S1 V2", " "})

            'S1R3
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S1 R3", " "})

            'S1V3
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S1 V3", " "})

            'S1R4
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S1 R4", " "})

            'S1V4
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S1 V4", " "})

            'S1R5
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S1 R5", " "})

            'S1V5
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S1 V5", " "})

            'S1R6
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S1 R6", " "})

            'S1V6
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S1 V6", " "})

            'S1R7
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S1 R7", " "})

            'S1V7
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S1 V7", " "})

            'S1R8
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S1 R8", " "})

            'S1V8
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S1 V8", " "})

            'S1R9
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S1 R9", " "})

            'S1V9
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S1 V9", " "})

            'S1R10
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S1 R10", " "})

            'S1V10
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S1 V10", " "})

            ''''''''''''''''''''''''''

            'Dig N

            'Sensor Selection 
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "S2 SENSOR / Dig IN N", "Sensor Selection", "Resistive"})

            'Source
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Source", "Not Used"})

            'Name
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Name", "Auxiliary  Input N"})

            'Polarity
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})

            'Action
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})

            'Activation
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})

            'Activation Delay(Sec)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay(Sec)", "1"})

            'Threshold Type
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Threshold Type", "Less Than Threshold"})

            'Shutdown 
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Shutdown", "Enable"})

            'Shutdown Threshold
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Shutdown Threshold", "10"})

            'Warning 
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Warning", "None"})

            'Warning Threshold
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Warning Threshold", "20"})

            'Open Ckt Alarm Action
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Open Ckt Alarm Action", "None"})

            'Sensor NAME 
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Sensor Name", "S2 Sensor"})

            'S2R1
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S2 R1", " "})

            'S2V1
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S2 V1", " "})

            'S2R2
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S2 R2", " "})

            'S2V2
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S2 V2", " "})

            'S2R3
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S2 R3", " "})

            'S2V3
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S2 V3", " "})

            'S2R4
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S2 R4", " "})

            'S2V4
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S2 V4", " "})

            'S2R5
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S2 R5", " "})

            'S2V5
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S2 V5", " "})

            'S2R6
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S2 R6", " "})

            'S2V6
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S2 V6", " "})

            'S2R7
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S2 R7", " "})

            'S2V7
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S2 V7", " "})

            'S2R8
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S2 R8", " "})

            'S2V8
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S2 V8", " "})

            'S2R9
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S2 R9", " "})

            'S2V9
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S2 V9", " "})

            'S2R10
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S2 R10", " "})

            'S2V10
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S2 V10", " "})
            '-----------------------------

            'Dig O
            'Sensor Selection 
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "S3 SENSOR / Dig IN O", "Sensor Selection", "Not Used"})

            'Source
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Source", "Not Used"})

            'Name
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Name", "Auxiliary  Input O"})

            'Polarity
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})

            'Action
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})

            'Activation
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})

            'Activation Delay(Sec)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay(Sec)", "1"})

            'Threshold Type
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Threshold Type", "Less Than Threshold"})

            'Shutdown 
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Shutdown", "Enable"})

            'Shutdown Threshold
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Shutdown Threshold", "10"})

            'Warning 
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Warning", "None"})

            'Warning Threshold
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Warning Threshold", "20"})

            'Open Ckt Alarm Action
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Open Ckt Alarm Action", "None"})

            'SENSOR NAME
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Sensor Name", "S3 Sensor"})

            'S3R1
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S3 I1", "10"})

            'S3V1
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S3 V1", "0"})

            'S3R2
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S3 I2", "30"})

            'S3V2
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S3 V2", "1"})

            'S3R3
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S3 I3", "48"})

            'S3V3
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S3 V3", "2"})

            'S3R4
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S3 I4", "64"})

            'S3V4
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S3 V4", "3"})

            'S3R5
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S3 I5", "80"})

            'S3V5
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S3 V5", "4"})

            'S3R6
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S3 I6", "96"})

            'S3V6
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S3 V6", "5"})

            'S3R7
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S3 I7", "96"})

            'S3V7
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S3 V7", "5"})

            'S3R8
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S3 I8", "96"})

            'S3V8
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S3 V8", "5"})

            'S3R9
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S3 I9", "96"})

            'S3V9
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S3 V9", "5"})

            'S3R10
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S3 I10", "96"})

            'S3V10
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S3 V10", "5"})

            'Dig p
            '------------------------------
            'Sensor Selection 
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "S4 SENSOR / Dig IN P", "Sensor Selection", "Not Used"})

            'Source
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Source", "Not Used"})

            'Name
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Name", "Auxiliary  Input P"})

            'Polarity
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})

            'Action
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})

            'Activation
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})

            'Activation Delay(Sec)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay(Sec)", "1"})

            'Threshold Type
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Threshold Type", "Less Than Threshold"})

            'Shutdown 
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Shutdown", "Enable"})

            'Shutdown Threshold
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Shutdown Threshold", "10"})

            'Warning 
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Warning", "None"})

            'Warning Threshold
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Warning Threshold", "20"})

            'Open Ckt Alarm 
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Open Ckt Alarm", "None"})

            'SENSOR NAME
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Sensor Name", "S4 Sensor"})

            'S4R1
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S4 I1", "10"})

            'S4V1
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S4 V1", "0"})

            'S4R2
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S4 I2", "30"})

            'S4V2
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S4 V2", "1"})

            'S4R3
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S4 I3", "48"})

            'S4V3
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S4 V3", "2"})

            'S4R4
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S4 I4", "64"})

            'S4V4
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S4 V4", "3"})

            'S4R5
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S4 I5", "80"})

            'S4V5
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S4 V5", "4"})

            'S4R6
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S4 I6", "96"})

            'S4V6
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S4 V6", "5"})

            'S4R7
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S4 I7", "96"})

            'S4V7
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S4 V7", "5"})

            'S4R8
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S4 I8", "96"})

            'S4V8
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S4 V8", "5"})

            'S4R9
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S4 I9", "96"})

            'S4V9
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S4 V9", "5"})

            'S4R10
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S4 I10", "96"})

            'S4V10
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "S4 V10", "5"})

            '---------------------------------------------------

            'OUTPUT

            'OUT 1       
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"Outputs", "Digital Output A", "Source", "Disable"})

            'Polarity
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "De-energise"})


            'OUT 2
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Digital Output B", "Source", "Disable"})

            'Polarity
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "De-energise"})


            'OUT 3
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Digital Output C", "Source", "Disable"})

            'Polarity
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "De-energise"})


            'OUT 4
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Digital Output D", "Source", "Disable"})

            'Polarity
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "De-energise"})


            'OUT 5
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Digital Output E", "Source", "Disable"})

            'Polarity
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "De-energise"})


            'OUT 6
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Digital Output F", "Source", "Disable"})

            'Polarity
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "De-energise"})


            'OUT 7
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Digital Output G", "Source", "Disable"})

            'Polarity
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "De-energise"})

            ' Only a PFCRelays value of exactly 1 names the two extra outputs. Any other value,
            ' including 0, takes the Else branch. Both branches append four rows with the same
            ' values in the same order (Disable, De-energise, Disable, De-energise), so every row
            ' added later lands at the same position whichever branch runs. In the Else branch the
            ' group column is empty, so the Reserved rows sit under the preceding Digital Output G
            ' heading.
            If frmMain.ProductProperties.PFCRelays = 1 Then
                'OUT 8
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Digital Output PFC A", "Source", "Disable"})

                'Polarity
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "De-energise"})


                'OUT 9
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Digital Output PFC B", "Source", "Disable"})

                'Polarity
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "De-energise"})

            Else

                'OUT 8
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "Disable"})

                'Polarity
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "De-energise"})

                'OUT 9
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "Disable"})

                'Polarity
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "De-energise"})
            End If


            'Timer

            'Cranking
            'Crank Hold Time (sec)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"Timers", "Cranking", "Crank Hold Time (sec)", "5"})

            'Crank Rest Time (sec)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Crank Rest Time (sec)", "5"})

            'Manual Start Delay (sec)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Manual Start Delay (sec)", "5"})

            'Auto Start Delay (sec)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Auto Start Delay (sec)", "5"})

            'General
            'Safety Monitoring Delay (sec)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "General", "Safety Monotoring Delay (sec)", "10"})

            'Mains Detect Delay (sec)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Mains Detect Delay (sec)", "2"})

            'Alternator Detect Delay (sec)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Alternator Detect Delay (sec)", "3"})

            'Warm-up Delay (sec)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Warm-up Delay (sec)", "5"})

            'Return To Mains Delay (sec)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Return To Mains Delay (sec)", "5"})

            'Engine Cooling Timer (sec)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Engine Cooling Time (sec)", "5"})

            'Stop Action Timer (sec)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Stop Action Time (sec)", "5"})

            'Additional Stopping Timer (sec)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Additional Stopping Time (sec)", "5"})

            'Load Transfer Delay (sec)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Load Transfer Delay (sec)", "5"})

            'Power Save Mode delay (sec)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Power Save Mode Delay (sec)", "30"})

            'Screen Change Over Timer (sec)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Screen Changeover Time (sec)", "5"})

            'Deep Sleep Timer(Minutes)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Deep Sleep Time", "5"})

            'Sounder Alarm Timer (sec)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Sounder Alarm Time (sec)", "60"})

            'Test Mode Time (min)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Test Mode Time (min)", "600"})

            'Auto Config Mode Exit (sec)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Auto Config Mode Exit", "100"})

            'Generator
            'Alternator config
            'Alternator Present
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"Generator", "Alternator Config", "Alternator Present", "Yes"})

            'Number of poles
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Number of Poles", "4"})

            'Alt AC System
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Alt AC System", "1 Phase"})

            'Min healthy voltage detection (volt)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Min Healthy Voltage (volt)", "200"})

            'Min healthy frequency (Hz)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Min Healthy Frequency (Hz)", "50"})


            'Phase Reversal Detection 
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Phase Reversal Detection ", "Disable"})

            'Phase Reversal Action
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Phase Reversal Action", "None"})

            'Auto-load Transfer
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Auto-load Transfer", "Disable"})

            'Alternator Wave Detection
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Alternator Wave Detection", "Disable"})

            'Voltage monitoring
            'UV Shutdown Enable
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Voltage Monitoring", "UV Shutdown Enable", "Yes"})

            'UV Shutdown Threshold (volt)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "UV Shutdown Threshold (volt)", "180"})

            'UV Warning Enable
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "UV Warning Enable", "No"})

            'UV Warning Threshold (volt)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "UV Warning Threshold (volt)", "180"})

            'OV Shutdown Enable
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "OV Shutdown Enable", "Yes"})

            'OV Shutdown Threshold (volt)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "OV Shutdown Threshold (volt)", "260"})

            'OV Warning Enable
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "OV Warning Enable", "No"})

            'OV Warning Threshold(volt)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "OV Warning Threshold(volt)", "260"})

            'Frequency Monitoring 

            'UF Shutdown Enable
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Frequency Monitoring", "UF Shutdown Enable", "Yes"})

            'UF Shutdown Threshold (Hz)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "UF Shutdown Threshold (Hz)", "45"})

            'UF Warning Enable
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "UF Warning Enable", "No"})

            'UF Warning Threshold (Hz)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "UF Warning Threshold (Hz)", "45"})

            'OF Shutdown Enable
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "OF Shutdown Enable", "Yes"})

            'OF Shutdown Threshold (Hz)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "OF Shutdown Threshold (Hz)", "55"})

            'OF Warning Enable
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "OF Warning Enable", "No"})

            'OF Warning Threshold (Hz)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "OF Warning Threshold (Hz)", "55"})

            'Current monitoring 

            'CT Ratio
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Current monitoring", "CT Ratio", "200"})

            'Over-current Action
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Over-current Action", "Shutdown"})

            'Over-current Threshold (Amp)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Over-current Threshold (Amp)", "120"})

            'Over-current Delay (sec)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Over-current Delay (sec)", "10"})

            'CT Location
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "CT Location", "On Alt Output Cable"})

            'Earth/Fan monitoring 
            'Monitoring
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Earth/Fan Monitoring", "Monitoring", "Earth"})

            'Fan CT Ratio
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "CT Ratio", "40"})

            'High Current Action 
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "High Current Action", "110"})

            'High Current Threshold 
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "High Current Threshold", "30"})

            'Current Delay (sec)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Current Delay (sec)", "30"})


            'Earth_Fault Monitoring
            'Earth Fault Action 
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Low Current Action", "110"})

            'Earth Fault Threshold 
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Low Current Threshold", "30"})

            'Load Monitoring

            'Active Load
            'rated power of Genset (kW)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Load Monitoring", "Generator Rating (kW)", "40"})

            'Over-load Action
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Over-load Action", "Shutdown"})

            'Over-load Threshold (%)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Load Monitoring Threshold (%)", "110"})

            'Over-load Delay time (sec)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Over-load Delay time (sec)", "30"})

            'Unbalanced Load Action
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Unbalanced Load Action", "Shutdown"})

            'Unbalanced Load Threshold (%)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Unbalanced Load Threshold (%)", "10"})

            'Unbalanced Load Delay (sec)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Unbalanced Load Delay (sec)", "10"})

            'Ext Overload Trip
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Ext Overload Trip", "Enable"})

            'Ext Overload Trip Threshold
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Ext Overload Trip Threshold", "10"})


            'Mains

            '   Mains Config

            'Mains Monitoring
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"Mains", "Mains Config", "Mains Monitoring", "Disable"})

            'Mains AC system
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Mains AC system", "3 Phase"})

            'Phase Reversal Detection 
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Phase Reversal Detection ", "Disable"})

            'Phase Reversal Action
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Phase Reversal Action", "None"})

            'Partial Healthy Detection 
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Partial Healthy Detection ", "Disable"})


            ' Under-voltage monitoring

            'Monitoring Enable
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Under-voltage Monitoring", "Monitoring Enable", "Enable"})

            'Under-voltage Trip (Volt)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Under-voltage Trip (Volt)", "150"})

            'Under-voltage Return (Volt)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Under-voltage Return (Volt)", "180"})


            'Over-voltage monitoring
            'Monitoring Enable
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Over-voltage Monitoring", "Monitoring Enable", "Enable"})

            'Over-voltage Trip (Volt)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Over-voltage Trip (Volt)", "280"})

            'Over-voltage Return (Volt)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Over-voltage Return (Volt)", "250"})


            'Under-frequency monitoring
            'Monitoring Enable
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Under-frequency Monitoring", "Monitoring Enable", "Enable"})

            'Under-frequency Trip 
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Under-frequency Trip (Hz)", "20"})

            'Under-frequency Return (Hz)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Under-frequency Return (Hz)", "30"})

            'Frequency monitoring
            'Monitoring Enable
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Over-frequency Monitoring", "Monitoring Enable", "Enable"})

            'Over-frequency Trip (Hz)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Over-frequency Trip (Hz)", "65"})

            'Frequency Return (Hz)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Over-frequency Return (Hz)", "60"})


            'ENGINE

            'Crank Disconnect 
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"Engine", "Crank Disconnect", "Start Attempts", "3"})

            'Disconnect On LOP Sensor
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Disconnect On LOP Sensor", "Enable"})

            'Disconnect Pressure Threshold (bar)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Disconnect Pressure Threshold (bar)", "4"})

            'Mon Pres Switch Before Start
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Mon Pres Switch Before Start", "Enable"})

            'Mon Pres Sensor Before Start
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Mon Pres Sensor Before Start", "Enable"})

            'Crank Disconnect_D
            'Disconnect On LLOP Switch
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Disconnect On LLOP Switch", "Enable"})

            'LLOP Switch Transient Time (sec)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "LLOP Switch Transient Time (sec)", "4"})

            'Crank Disconnect_A
            'Alternator Frequency (Hz)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Alternator Frequency (Hz)", "20"})

            'Crank Disconnect_B
            'Engine Speed (RPM)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Engine Speed (RPM)", "600"})

            'Crank Disconnect_C
            'Disconnect On Charging Alt Voltage
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Disconnect On Charging Alt Voltage", "Enable"})

            'Charging Alt Voltage Threshold
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Charging Alt Voltage Threshold", "1"})

            'Speed Monitoring 

            'Engine Speed Sense Source
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency"})

            'Flywheel Teeth
            If frmMain.ProductProperties.MPUSupport = 1 Then
                ' An MPUSupport value of exactly 1 gives this row the name Flywheel Teeth. Either
                ' way one row with the value "110" is added here, so the under-speed and
                ' over-speed rows that follow keep their positions.
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Flywheel Teeth", "110"})
            Else
                ' Used for any MPUSupport value other than 1. The row is named Reserved but keeps
                ' the same default "110", so the stored value and the row count match the named
                ' case.
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "110"})
            End If

            'Under-speed Shutdown
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Under-speed Shutdown", "Enable"})

            'Under-speed Threshold (RPM)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Under-speed Threshold (RPM)", "700"})

            'Under-speed Delay (sec)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Under-speed Delay (sec)", "3"})

            'Over-speed Threshold (RPM)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Over-speed Threshold (RPM)", "1600"})

            'Over-speed Delay (sec)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Over-speed Delay (sec)", "3"})

            'Gross Over-speed Threshold (%)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Gross Over-speed Threshold (%)", "100"})

            'Battery Monitoring

            'Low Battery voltage action
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Battery Monitoring", "Low Battery voltage action", "Warning"})

            'Low Battery Voltage Threshold (volt)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Low Battery Voltage Threshold (volt)", "9"})

            'Low Battery Voltage Delay (sec)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Low Battery Voltage Delay (sec)", "30"})

            'High Battery Voltage Action
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "High Battery Voltage Action", "Warning"})

            'High Battery Voltage Threshold (volt)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "High Battery Voltage Threshold (volt)", "18"})

            'High Battery Voltage Delay (sec)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "High Battery Voltage Delay (sec)", "30"})

            'Charging Alt Monitoring

            'Charging Alt Fail Action 
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Charging Alt Monitoring", "Charging Alt Fail Action", "Shutdown"})

            'Chrg Alt Fail Threshold (volt)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Chrg Alt Fail Threshold (volt)", "10"})

            'Chrg Alt Fail Delay (sec)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Chrg Alt Fail Delay (sec)", "30"})

            'Preheat

            'Preheat Timer (sec)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Preheat", "Preheat Timer (sec)", "0"})

            'Engine Temperature Limit
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Engine Temperature Limit", "Disable"})

            'Engine Temperature Limit (degC)
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Engine Temperature Limit (degC)", "60"})

            'Maintenance

            'Filter

            'Alarm Action
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"Maintenance", "Filter", "Alarm Action", "Notification"})

            'Due At Engine Hours
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Due At Engine Hours", "100"})

            'Alarm Due Day
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Alarm Due Day", ""})

            'Alarm Due Month
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Alarm Due Month", ""})

            'Alarm Due Year
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Alarm Due Year", ""})

            '----------------------Rotary governing Actuator Control Structure initialization--------------------------------------

            If frmMain.ProductProperties.GoverningMode = 0 Then

                'ENGINE SPEED CONTROLLER
                For i As ID_CALIB_DATA_GC2X_R3 = ID_CALIB_DATA_GC2X_R3.ID_EGOV_ACT_APPLICATION To CType(502, ID_CALIB_DATA_GC2X_R3)
                    ' With GoverningMode 0, the rotary actuator section is replaced by one
                    ' Reserved row per enum value from ID_EGOV_ACT_APPLICATION through 502
                    ' inclusive. The placeholder count therefore follows the numbering of
                    ' ID_CALIB_DATA_GC2X_R3; for example, a start value of 500 would give three
                    ' rows (500, 501, 502). The loop variable is not used in the body, so every
                    ' placeholder is identical, with the value "1600". If the enum start is above
                    ' 502, the loop adds nothing.
                    frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "1600"})
                Next i

            Else


                'Rotary Actuator initial config
                'Application
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"Rotary Actuator", "General", "Actuator Application", "PID"})

                'General
                'Actuator Speed
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Actuator Speed", "4"})

                'Actuator Direction (towards stop)
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Actuator Direction (towards stop)", "Clockwise"})

                'Governing Mode
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Governing Mode", "Variable"})

                ' Only a GoverningMode of exactly 2 adds the Econoseek rows: eight settings
                ' followed by eleven RPM and load pairs, stored as alternating rows, 30 rows in
                ' all. Any other non-zero mode, for example 1, takes the Else branch and adds
                ' placeholders instead. The four general actuator rows above and the EGov rows
                ' after this If are added for every non-zero mode. Several table values carry a
                ' leading or trailing space, such as " 1500" and "10 ", and are stored exactly as
                ' written.
                If frmMain.ProductProperties.GoverningMode = 2 Then
                    ' Econoseek specific
                    'RPM Recovery
                    frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Econoseek", "RPM Recovery", "1500"})

                    'Low Voltage Recovery
                    frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Low Voltage Recovery", "300"})

                    'Low Load Limit Entry
                    frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Low Load Limit Entry", "100"})

                    'Low Load Limit Exit
                    frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Low Load Limit Exit", "100"})

                    'Recovery Time
                    frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Recovery Time", "10"})

                    'Voltage Low Saturation
                    frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Voltage Low Saturation", "300"})

                    'RPM Stepup Rate
                    frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "RPM Stepup Rate", "10"})

                    'RPM Stepdown Rate
                    frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "RPM Stepdown Rate", "10"})

                    'RPM-Load Table
                    'RPM R1
                    frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "RPM-load Table", "RPM R1", "1500 "})

                    'Load L1
                    frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Load L1", " 10"})

                    'RPM R2
                    frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "RPM R2", " 1500"})

                    'Load L2
                    frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Load L2", "10 "})

                    'RPM R3
                    frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "RPM R3", " 1500"})

                    'Load L3
                    frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Load L3", "10 "})

                    'RPM R4
                    frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "RPM R4", " 1500"})

                    'Load L4
                    frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Load L4", "10 "})

                    'RPM R5
                    frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "RPM R5", "1500 "})

                    'Load L5
                    frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Load L5", " 10"})

                    'RPM R6
                    frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "RPM R6", "1500 "})

                    'Load L6
                    frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Load L6", "10 "})

                    'RPM R7
                    frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "RPM R7", "1500 "})

                    'Load L7
                    frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Load L7", "10 "})

                    'RPM R8
                    frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "RPM R8", " 1500"})

                    'Load L8
                    frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Load L8", "10 "})

                    'RPM R9
                    frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "RPM R9", " 1500"})

                    'Load L9
                    frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Load L9", " 10"})

                    'RPM R10
                    frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "RPM R10", " 1450"})

                    'Load L10
                    frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Load L10", " 95"})

                    'RPM R11
                    frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "RPM R11", " 1500"})

                    'Load L11
                    frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Load L11", " 100"})


                Else
                    'Econoseek specific (Not used)
                    For i As ID_CALIB_DATA_GC2X_R3 = ID_CALIB_DATA_GC2X_R3.ID_EGOV_RPM_RECOVERY To CType(477, ID_CALIB_DATA_GC2X_R3)
                        ' Adds one Reserved row per enum value from ID_EGOV_RPM_RECOVERY through
                        ' 477 inclusive, so the count follows the enum numbering rather than the
                        ' 30 Econoseek rows listed above. Unlike the GoverningMode 0 placeholders,
                        ' each of these rows holds an empty value, not "1600".
                        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", ""})
                    Next i
                End If


                'Gen EGov Config 
                'When Rotary Actuator is manually selected, Gen EGov Config initialized
                'Set Speed Selection 
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Gen EGov Config", "Set Speed Selection", "Isochronous"})

                'Droop %
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Droop %", "0"})

                'Target Speed 
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Target Speed", "1500"})

                'Proportional Gain
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Proportional Gain", "25"})

                'Integral Gain
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Integral Gain", "100"})

                'Derivative Gain
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Derivative Gain", "50"})

                'Friction Setoff
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Friction Setoff", "100"})

                'Gain schedule trigger (%)
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Gain schedule trigger (%)", "1"})

                'Loading Factor
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Loading Factor", "100"})

                'Unloading Factor
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Unloading Factor", "100"})


                ' Engine EGov Configuration 

                'Target Speed
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Engine EGov Configuration", "Target Speed", "1500"})

                'Proportional Gain
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Proportional Gain", "25"})

                'Integral Gain
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Integral Gain", "100"})

                'Derivative Gain
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Derivative Gain", "50"})

                'Friction Setoff
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Friction Setoff", "100"})

                'Gain schedule trigger (%)
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Gain schedule trigger (%)", "1"})

                'Loading Factor
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Loading Factor", "100"})

                'Unloading Factor
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Unloading Factor", "100"})


                'Engine Start Strategy

                'Cranking Steps
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Engine Start Strategy", "Cranking Steps", "50"})

                'Initial Low-speed Delay
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Initial Low-speed Delay", "Isochronous"})

                'Initial Low-speed
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Initial Low-speed", "Enable"})

                'Crank Sense Speed
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Crank Sense Speed", "1600"})

                'Ramp Up Time
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Ramp Up Time", "1600"})

                'PID On Time
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "PID On Time", "1600"})

                'Start / Stop Device Config

                'Running Steps 
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Start / Stop Device Config", "Running Steps", "100"})
            End If 'GovernorType 0

            ' Reached only after every row, for whichever PFCRelays, MPUSupport and GoverningMode
            ' values were read, has been appended without an exception.
            Return True

        Catch
            ' The bare Catch handles every exception type the same way: it shows no message and
            ' keeps no error detail. Rows added before the failure are not removed, because each
            ' Rows.Add has already put its row into the table. After a False result the table can
            ' therefore hold a partial list, ending just before the step that threw.
            Return False
        End Try


    End Function

#End Region ' " Initialize Data Tables "

End Module
