Partial Module M_SGC421__R2

#Region "INI File Data Table."

    '''----------------------------------------------------------------------------------------------------------------
    '''   Description: Initializes XML data table structure.
    '''       Remarks: None.
    '''    Parameters: None.
    '''       Returns: None.
    '''----------------------------------------------------------------------------------------------------------------
    Public Function InitXmlDataTable_SGC421_R2() As Boolean

        ' Appends the default rows for the SGC421, SGC420 and SGC410 devices to the first table of
        ' frmMain.FileSavingDataSet. Returns True when every row was added and False if any step
        ' throws. Each Rows.Add passes four values, which fill the table's columns by position, so
        ' the table needs at least four columns. The first cell names a section and the second a
        ' group, and both are left empty on rows that continue the block above.
        Try

            ' The comparison is against the whole device string, revision suffix included. A name
            ' matching none of the three leaves the table with the name it already had, and the
            ' rows below are still added.
            If frmMain.ProductProperties.DeviceName = "SGC421 (R2.0)" Then

                ' The table name is picked from DeviceName alone, and nothing further down reads
                ' DeviceName again. The rows appended afterwards are therefore the same for all
                ' three devices. They vary only with PFCRelays, MPUSupport and GoverningMode. If
                ' another table in the same DataSet already has this name, setting TableName
                ' throws, and the Catch returns False before any row is added.
                frmMain.FileSavingDataSet.Tables.Item(0).TableName = "ParameterSet_SGC421_R2"

            ElseIf frmMain.ProductProperties.DeviceName = "SGC420 (R2.0)" Then

                ' Only the R2.0 revision of the SGC420 matches here. An SGC420 string with a
                ' different suffix passes all three tests and keeps whatever name the table had,
                ' yet it still receives every row below.
                frmMain.FileSavingDataSet.Tables.Item(0).TableName = "ParameterSet_SGC420_R2"

            ElseIf frmMain.ProductProperties.DeviceName = "SGC410 (R1.0)" Then

                ' This is the only branch that matches an R1.0 revision, and its table name ends
                ' in _R1 to match. The SGC410 still gets the same row layout as the other two
                ' devices, including the reserved rows, the delimiter and the label rows.
                frmMain.FileSavingDataSet.Tables.Item(0).TableName = "ParameterSet_SGC410_R1"

            End If

            ' Nothing clears the table before this point, so calling this on a table that already
            ' holds rows appends a second full set after them.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"Module", "General", "Power On Mode", "Manual"})
            ' Rows.Add takes a ParamArray of Object, and the String array built by the braces is
            ' accepted as that array. Each of the four strings goes into the column at the same
            ' index. An array longer than the table's column count makes Add throw
            ' ArgumentException, which ends in the Catch. A table with more than four columns
            ' leaves its extra columns at their defaults.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Power On Lamp Test", "Disable"})
            ' Continuation rows here and throughout carry empty strings, not Nothing, in the first
            ' two cells. A reader that tests those cells for emptiness sees an empty string on
            ' every row except the first row of a section or group.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Deep Sleep Mode", "Disable"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Load Histogram", "Disable"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Auto-Clear Warning Alarm", "Disable"})
            ' Every value passed in this method is a string literal, the numeric settings below
            ' included, such as Contrast 50 or Modbus Baudrate 9600. No number is computed,
            ' formatted or range-checked here.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Language", "English"})

            ' Display starts a new group while the section stays Module: the first cell is empty
            ' and the second is filled. Every later group inside a section follows that pattern.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "Display", "Contrast", "50"})
            ' The matching delay is a separate row, Power Save Mode Delay (sec) = 30, in the
            ' General group of the Timers section much further down.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Power Save Mode", "Disable"})

            ' Communication Mode defaults to None, while the three rows that follow still carry
            ' values: slave ID 2, 9600 baud and no parity. The slave settings are therefore
            ' present in the table whatever the mode value is.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "Communication", "Communication Mode", "None"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Modbus Slave ID", "2"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Modbus Baudrate", "9600"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Parity", "None"})

            ' Battery Monitoring is the only setting in the Module section whose default is
            ' Enable. Every other on/off row in Module defaults to Disable, and Power On Mode
            ' defaults to Manual.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "Site Battery Monitoring", "Battery Monitoring", "Enable"})
            ' The threshold is written as 60.0 with a decimal point, while the neighbouring delay
            ' and duration rows are plain integers. The text is stored exactly as written, decimal
            ' part included.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Low Voltage Threshold", "60.0"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Battery Monitoring Delay", "20"})
            ' Genset Run Duration is 270 and its name carries no unit, unlike the Timers rows
            ' further down that state (sec) or (min).
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Genset Run Duration", "270"})

            ' The group cell and the parameter cell both read Cyclic Mode. The group text comes
            ' from the second cell and the parameter name from the third, so they stay in separate
            ' columns.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "Cyclic Mode", "Cyclic Mode", "Disable"})
            ' Off time and on time are both 15, and neither name states a unit.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Genset Off Time", "15"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Genset On Time", "15"})

            ' Each auto exercise event takes six rows in the same order: enable, occurrence, day,
            ' start time, duration and load transfer. Event 1 and Event 2 therefore line up row
            ' for row, with only the event number in the names changed.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "Auto Exercise", "Event 1 Auto Exercise", "Disable"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Event 1 Event Occurance", "Daily"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Event 1 Event Day", "Runs Everyday"})
            ' The start time is the four-digit text 1200 with no separator. Night Mode Start Time
            ' further down is written 9:59 with a colon. Each keeps its own format in the table.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Event 1 Start Time", "1200"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Event 1 Duration", "5"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Event 1 Load Transfer", "Disable"})

            ' Event 2 writes the group text Auto Exercise again instead of leaving the second cell
            ' empty. The same group label therefore appears on two rows within the Module section.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "Auto Exercise", "Event 2 Auto Exercise", "Disable"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Event 2 Event Occurance", "Daily"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Event 2 Event Day", "Runs Everyday"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Event 2 Start Time", "1200"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Event 2 Duration", "5"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Event 2 Load Transfer", "Disable"})

            ' Night Mode is the last group in the Module section, and the Digital Inputs section
            ' begins directly after its three rows.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "Night Mode", "Night Mode", "Disable"})
            ' The start time 9:59 is stored with its colon, and the off duration 10 that follows
            ' states no unit.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Night Mode Start Time", "9:59"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Night Mode Off Duration", "10"})

            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({" Digital Inputs", "Digital Input A", "Digital Input A Source", "Not Used"})
            ' Every digital input block keeps the order Source, Polarity, Action, Activation,
            ' Activation Delay. The defaults are the same for every letter: Not Used, Close To
            ' Activate, None, From Monitoring On and 1.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input A Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input A Action", "None"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input A Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input A Activation Delay (Sec)", "1"})

            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "Digital Input B", "Digital Input B Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input B Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input B Action", "None"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input B Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input B Activation Delay (Sec)", "1"})

            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "Digital Input C", "Digital Input C Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input C Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input C Action", "None"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input C Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input C Activation Delay (Sec)", "1"})

            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "Digital Input D", "Digital Input D Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input D Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input D Action", "None"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input D Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input D Activation Delay (Sec)", "1"})

            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "Digital Input E", "Digital Input E Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input E Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input E Action", "None"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input E Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input E Activation Delay (Sec)", "1"})

            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "Digital Input F", "Digital Input F Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input F Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input F Action", "None"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input F Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input F Activation Delay (Sec)", "1"})

            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "Digital Input G", "Digital Input G Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input G Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input G Action", "None"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input G Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input G Activation Delay (Sec)", "1"})

            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "Digital Input H", "Digital Input H Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input H Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input H Action", "None"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input H Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input H Activation Delay (Sec)", "1"})

            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "Digital Input I", "Digital Input I Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input I Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input I Action", "None"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input I Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input I Activation Delay (Sec)", "1"})

            ' Each analog input or sensor group starts with its sensor selection row, followed by
            ' a complete five-row digital input block. That block is J here, then K, L, M, N, O
            ' and P under Analog Input 2, Analog Input 3 and S1 to S4.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"Analog Inputs", "Analog Input 1", "LOP Resistive Sensor Selection", "Not Used"})
            ' This block has no group cell of its own, so by the continuation rule it sits under
            ' Analog Input 1 from the row above. The same holds for K, L, M, N, O and P after
            ' their own selection rows.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input J Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input J Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input J Action", "None"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input J Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input J Activation Delay(Sec)", "1"})

            ' Lube Oil Pressure is used as a group name twice: here under Analog Inputs for the
            ' resistive sensor, and again under Engine for the LOP shutdown and warning rows. A
            ' group name alone therefore does not identify one block.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "Lube Oil Pressure", "LOP Circuit Fault Action", "None"})
            ' Calibration points come in pairs, each resistance row directly followed by its value
            ' row, with ten pairs in ascending order. The defaults map each R to an equal value,
            ' for example R3 = 30 gives Val3 = 30.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "LOP Resistive R1", "10"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "LOP Resistive Val1", "10"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "LOP Resistive R2", "20"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "LOP Resistive Val2", "20"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "LOP Resistive R3", "30"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "LOP Resistive Val3", "30"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "LOP Resistive R4", "40"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "LOP Resistive Val4", "40"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "LOP Resistive R5", "50"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "LOP Resistive Val5", "50"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "LOP Resistive R6", "60"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "LOP Resistive Val6", "60"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "LOP Resistive R7", "70"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "LOP Resistive Val7", "70"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "LOP Resistive R8", "80"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "LOP Resistive Val8", "80"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "LOP Resistive R9", "90"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "LOP Resistive Val9", "90"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "LOP Resistive R10", "100"})
            ' R10 = 100 closes the LOP table. The ten points run from 10 to 100 in steps of 10,
            ' and the table takes twenty rows after the circuit fault row.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "LOP Resistive Val10", "100"})

            ' Analog Input 2 keeps the shape of Analog Input 1. It has a selection row, the
            ' digital input K block, and then a sensor group, here fuel level, with its own fault
            ' action and a ten-pair table.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "Analog Input 2", "Fuel Sensor Selection", "Not Used"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input K Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input K Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input K Action", "None"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input K Activation", "From Monitoring On"})
            ' The K block writes Activation Delay (Sec) with a space, like A to I, unlike the J
            ' block just above.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input K Activation Delay (Sec)", "1"})

            ' Shutdown at 10 % is below notification at 12 %, so the notification threshold is the
            ' higher of the two.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "Fuel Level Sensor", "Low Fuel Level Shutdown", "Disable"})
            ' Both low-fuel rows are given in percent, as their names state, and both their enable
            ' rows default to Disable.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Low Fuel Level Shutdown threshold (%)", "10"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Low Fuel Level Notification", "Disable"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Low Fuel Level Notification threshold (%)", "12"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Fuel Tank Capacity(Ltr)", "100"})
            ' Fuel Theft Alarm defaults to Enable with a threshold of 50 in %/Hr, while both
            ' low-level alarms above default to Disable.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Fuel Theft Alarm", "Enable"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Fuel Theft Alarm Threshold (%/Hr)", "50"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Fuel Circuit Fault Action", "None"})
            ' Fuel Sensor Reference takes a text value, Engine Body. It sits between the circuit
            ' fault action and the calibration pairs.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Fuel Sensor Reference", "Engine Body"})
            ' These are ten resistance/level pairs, and the defaults follow level = R / 10. For
            ' example R4 = 400 gives L4 = 40, and R10 = 1000 gives L10 = 100.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Fuel Sensor R1", "100"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Fuel Sensor L1", "10"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Fuel Sensor R2", "200"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Fuel Sensor L2", "20"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Fuel Sensor R3", "300"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Fuel Sensor L3", "30"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Fuel Sensor R4", "400"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Fuel Sensor L4", "40"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Fuel Sensor R5", "500"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Fuel Sensor L5", "50"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Fuel Sensor R6", "600"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Fuel Sensor L6", "60"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Fuel Sensor R7", "700"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Fuel Sensor L7", "70"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Fuel Sensor R8", "800"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Fuel Sensor L8", "80"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Fuel Sensor R9", "900"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Fuel Sensor L9", "90"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Fuel Sensor R10", "1000"})
            ' L10 = 100 is the top level, so the ten levels run from 10 to 100 in steps of 10
            ' while the resistances run from 100 to 1000.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Fuel Sensor L10", "100"})

            ' Analog Input 3 repeats the pattern again, with digital input L and then the coolant
            ' temperature group and its table.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "Analog Input 3", "Engine Temp Sensor Selection", "Not Used"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input L Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input L Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input L Action", "None"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input L Activation", "From Monitoring On"})
            ' The L block uses the spaced form Activation Delay (Sec), as K does.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input L Activation Delay (Sec)", "1"})

            ' The group text says Engine Coolant Temp Sensor, while the selection row above and
            ' the calibration rows below use the Engine Temp prefix.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "Engine Coolant Temp Sensor", "Engine Coolant Temp Circuit Fault Action", "None"})
            ' Resistance rises as the temperature value falls. Each step adds 400 to R and takes
            ' 10 from T, running from R1 = 400 at 85 down to R10 = 4000 at -5. The value is stored
            ' as text, so the minus sign is part of the string.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Engine Temp R1", "400"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Engine Temp T1", "85"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Engine Temp R2", "800"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Engine Temp T2", "75"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Engine Temp R3", "1200"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Engine Temp T3", "65"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Engine Temp R4", "1600"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Engine Temp T4", "55"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Engine Temp R5", "2000"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Engine Temp T5", "45"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Engine Temp R6", "2400"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Engine Temp T6", "35"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Engine Temp R7", "2800"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Engine Temp T7", "25"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Engine Temp R8", "3200"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Engine Temp T8", "15"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Engine Temp R9", "3600"})
            ' T9 = 5 is the last positive temperature. The step of 10 then takes T10 below zero.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Engine Temp T9", "5"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Engine Temp R10", "4000"})
            ' This is the only negative default among the numeric rows of the table.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Engine Temp T10", "-5"})

            ' S1 starts with the same selection row and five-row digital input block as the analog
            ' inputs, with M as its letter. Its group cell reads S1 Sensor instead of an Analog
            ' Input number.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "S1 Sensor", "S1 Sensor Selection", "Not Used"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input M Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input M Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input M Action", "None"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input M Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input M Activation Delay(Sec)", "1"})
            ' After the digital input block, the S1 Sensor group text is written again, so the
            ' threshold rows carry their own group cell. S2 and S4 do the same, while S3 uses a
            ' different group text at this position.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "S1 Sensor", "S1 Sensor Threshold Type", "Less Than Threshold"})
            ' With "Less Than Threshold", the defaults put the shutdown threshold at 20, below the
            ' warning at 30. S2, S3 and S4 use the same pair.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S1 Sensor Shutdown", "Disable"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S1 Sensor Shutdown Threshold", "20"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S1 Sensor Warning", "Disable"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S1 Sensor Warning Threshold", "30"})
            ' The circuit fault action defaults to None for S1, as it does for S2, S3, S4 and the
            ' analog input sensors.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S1 Sensor Circuit Fault Action", "None"})

            ' Shelter Temperature Sensor starts a new group between the S1 threshold rows and the
            ' S1 calibration rows. The calibration rows below leave the group cell empty, so by
            ' the continuation rule they fall under this group rather than under S1 Sensor.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "Shelter Temperature Sensor", "Shelt Temp Threhold", "60"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Shelt Temp Hysteresis", "5"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Shelt Temp Monitoring Delay (sec)", "10"})
            ' The monitoring delay is in seconds and the run duration in minutes, as their names
            ' state, so 10 and 60 are in different units.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Shelt Temp Run Duration (min)", "60"})

            ' These are ten R and V/T pairs, each default value equal to its resistance, for
            ' example R7 = 700 and V7/T7 = 700.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S1 Sensor R1", "100"})
            ' S1 labels its value rows V1/T1 to V10/T10, while S2 uses Val1 to Val10 with the same
            ' numbers. Code that finds these rows by name has to use each sensor's own label.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S1 Sensor V1/T1", "100"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S1 Sensor R2", "200"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S1 Sensor V2/T2", "200"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S1 Sensor R3", "300"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S1 Sensor V3/T3", "300"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S1 Sensor R4", "400"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S1 Sensor V4/T4", "400"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S1 Sensor R5", "500"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S1 Sensor V5/T5", "500"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S1 Sensor R6", "600"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S1 Sensor V6/T6", "600"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S1 Sensor R7", "700"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S1 Sensor V7/T7", "700"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S1 Sensor R8", "800"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S1 Sensor V8/T8", "800"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S1 Sensor R9", "900"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S1 Sensor V9/T9", "900"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S1 Sensor R10", "1000"})
            ' The S1 points run to 1000, ten times the top of the LOP table, although both tables
            ' set each value equal to its resistance.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S1 Sensor V10/T10", "1000"})

            ' S2 repeats the S1 layout with digital input N. It has a selection row, the five-row
            ' block, the threshold rows under its own group text, and then a ten-pair table.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "S2 Sensor", "S2 Sensor Selection", "Not Used"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input N Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input N Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input N Action", "None"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input N Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input N Activation Delay(Sec)", "1"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "S2 Sensor", "S2 Sensor Threshold Type", "Less Than Threshold"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S2 Sensor Shutdown", "Disable"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S2 Sensor Shutdown Threshold", "20"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S2 Sensor Warning", "Disable"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S2 Sensor Warning Threshold", "30"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S2 Sensor Circuit Fault Action", "None"})

            ' S2 uses S1's numbers exactly, each R paired with an equal value from 100 to 1000.
            ' Only the value rows are named Val instead of V/T.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S2 Sensor R1", "100"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S2 Sensor Val1", "100"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S2 Sensor R2", "200"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S2 Sensor Val2", "200"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S2 Sensor R3", "300"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S2 Sensor Val3", "300"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S2 Sensor R4", "400"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S2 Sensor Val4", "400"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S2 Sensor R5", "500"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S2 Sensor Val5", "500"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S2 Sensor R6", "600"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S2 Sensor Val6", "600"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S2 Sensor R7", "700"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S2 Sensor Val7", "700"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S2 Sensor R8", "800"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S2 Sensor Val8", "800"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S2 Sensor R9", "900"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S2 Sensor Val9", "900"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S2 Sensor R10", "1000"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S2 Sensor Val10", "1000"})

            ' S3 has the same opening as S1 and S2, with digital input O, but its table after the
            ' threshold rows uses input points instead of resistances.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "S3 Sensor", "S3 Sensor Selection", "Not Used"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input O Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input O Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input O Action", "None"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input O Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input O Activation Delay(Sec)", "1"})
            ' The threshold rows of S3 carry the group text 4-20mA / 0-5V Sensor instead of S3
            ' Sensor, while the parameter names still start with S3.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "4-20mA / 0-5V Sensor", "S3 Sensor Threshold Type", "Less Than Threshold"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S3 Sensor Shutdown", "Disable"})
            ' The S3 shutdown and warning defaults are 20 and 30, the same pair as S1, S2 and S4.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S3 Sensor Shutdown Threshold", "20"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S3 Sensor Warning", "Disable"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S3 Sensor Warning Threshold", "30"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S3 Sensor Circuit Fault Action", "None"})

            ' The input axis is not evenly spaced: it goes 4, 5, 6, then steps of 2 up to 20. The
            ' values rise by 10, from 0 to 90. Each input row is followed by its value row, and S4
            ' repeats the same ten pairs.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S3 Sensor I1/V1", "4"})
            ' Val1 is 0 at the lowest input of 4, so the S3 table starts from zero. In the
            ' resistive tables above, the first value equals the first point instead.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S3 Sensor Val1", "0"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S3 Sensor I2/V2", "5"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S3 Sensor Val2", "10"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S3 Sensor I3/V3", "6"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S3 Sensor Val3", "20"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S3 Sensor I4/V4", "8"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S3 Sensor Val4", "30"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S3 Sensor I5/V5", "10"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S3 Sensor Val5", "40"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S3 Sensor I6/V6", "12"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S3 Sensor Val6", "50"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S3 Sensor I7/V7", "14"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S3 Sensor Val7", "60"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S3 Sensor I8/V8", "16"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S3 Sensor Val8", "70"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S3 Sensor I9/V9", "18"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S3 Sensor Val9", "80"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S3 Sensor I10/V10", "20"})
            ' The last pair maps the top input of 20 to 90, so the values stop at 90 rather than
            ' 100.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S3 Sensor Val10", "90"})

            ' S4 closes the sensor groups with digital input P. The Outputs section follows after
            ' its calibration pairs.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "S4 Sensor", "S4 Sensor Selection", "Not Used"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input P Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input P Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input P Action", "None"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input P Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Input P Activation Delay(Sec)", "1"})
            ' S4 writes S4 Sensor here, not the 4-20mA / 0-5V text used for S3, although its
            ' calibration rows below copy S3's input axis and values.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "S4 Sensor", "S4 Sensor Threshold Type", "Less Than Threshold"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S4 Sensor Shutdown", "Disable"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S4 Sensor Shutdown Threshold", "20"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S4 Sensor Warning", "Disable"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S4 Sensor Warning Threshold", "30"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S4 Sensor Circuit Fault Action", "None"})

            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S4 Sensor I1/V1", "4"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S4 Sensor Val1", "0"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S4 Sensor I2/V2", "5"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S4 Sensor Val2", "10"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S4 Sensor I3/V3", "6"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S4 Sensor Val3", "20"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S4 Sensor I4/V4", "8"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S4 Sensor Val4", "30"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S4 Sensor I5/V5", "10"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S4 Sensor Val5", "40"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S4 Sensor I6/V6", "12"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S4 Sensor Val6", "50"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S4 Sensor I7/V7", "14"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S4 Sensor Val7", "60"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S4 Sensor I8/V8", "16"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S4 Sensor Val8", "70"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S4 Sensor I9/V9", "18"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S4 Sensor Val9", "80"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S4 Sensor I10/V10", "20"})
            ' This last S4 pair ends the Analog Inputs section. The next row opens Outputs with a
            ' filled first cell.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "S4 Sensor Val10", "90"})


            ' There are seven outputs, A to G, each taking two rows: Source, then Polarity. The
            ' optional PFC outputs that follow use the same two-row form.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"Outputs", "Digital Output A", "Digital Output A Source", "Disable"})
            ' Every output defaults to Source Disable and Polarity De-energise. The polarity row
            ' leaves its group cell empty, so it belongs to the output named on the row above.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Output A Polarity", "De-energise"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "Digital Output B", "Digital Output B Source", "Disable"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Output B Polarity", "De-energise"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "Digital Output C", "Digital Output C Source", "Disable"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Output C Polarity", "De-energise"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "Digital Output D", "Digital Output D Source", "Disable"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Output D Polarity", "De-energise"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "Digital Output E", "Digital Output E Source", "Disable"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Output E Polarity", "De-energise"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "Digital Output F", "Digital Output F Source", "Disable"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Output F Polarity", "De-energise"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "Digital Output G", "Digital Output G Source", "Disable"})
            ' G is the last fixed output. The four rows that follow depend on PFCRelays and come
            ' before the Timers section.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Output G Polarity", "De-energise"})

            ' Only the value 1 adds the PFC rows, and any other value takes the Else. Both
            ' branches add four rows, so the Timers rows keep their position either way.
            If (frmMain.ProductProperties.PFCRelays = 1) Then 'PFC Relays available in V44 and onwards.

                ' The PFC outputs use the same Disable and De-energise defaults and the same
                ' group-then-continuation layout as outputs A to G.
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "Digital Output PFC A", "Digital Output PFC A Source", "Disable"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Output PFC A Polarity", "De-energise"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "Digital Output PFC B", "Digital Output PFC B Source", "Disable"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Digital Output PFC B Polarity", "De-energise"})

            Else

                ' There is one placeholder for each PFC row above (Source and Polarity for outputs
                ' A and B), which keeps this block at four rows.
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved1", "Reserved1"})
                ' Unlike Reserved6 onwards, whose value is 0, these four rows carry their own name
                ' as their value, for example Reserved2 = Reserved2.
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved2", "Reserved2"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved3", "Reserved3"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved4", "Reserved4"})

            End If

            ' Timers starts a new section. Its first group covers cranking, with hold and rest
            ' times of 5 seconds and start delays of 3 seconds for both manual and auto start.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"Timers", "Cranking", "Crank Hold Time (sec)", "5"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Crank Rest Time (sec)", "5"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Manual Start Delay (sec)", "3"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Auto Start Delay (sec)", "3"})

            ' The Start/Stop group has nine timer rows, all named in seconds. The largest default
            ' is Stop Action Time at 30 and the smallest is Load Transfer Delay at 1.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "Start/Stop", "Safety Monitoring Delay (sec)", "10"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Mains Detect Delay (sec)", "2"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Alternator Detect Delay (sec)", "3"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Warm-Up Delay (sec)", "3"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Return To Mains Delay (sec)", "5"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Engine Cooling Time (sec)", "5"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Stop Action Time (sec)", "30"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Additional Stopping Time (sec)", "10"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Load Transfer Delay (sec)", "1"})

            ' General appears as a group name here, under Module and under Strings. Only the
            ' section cell, filled on the first row of each section, tells these groups apart.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "General", "Power Save Mode Delay (sec)", "30"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Screen Changeover Time (sec)", "3"})
            ' Deep Sleep Mode Delay and Auto Exit Config Mode state no unit in their names, while
            ' the other rows in this group name seconds or minutes.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Deep Sleep Mode Delay", "10"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Sounder Alarm Time (sec)", "5"})
            ' Test Mode Timer is in minutes. It is the only minute-based row in the Timers
            ' section.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Test Mode Timer (min)", "3"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Auto Exit Config Mode", "10"})


            ' The Generator section starts with the alternator group: a 3 phase, 4 pole machine,
            ' present by default, with minimum healthy limits of 55 volts and 45 Hz.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"Generator", "Alternator Configuration", "Alternator Present", "Yes"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Number of Poles", "4"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Alternator AC System", "3 Phase"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Min Healthy Voltage (volt)", "55"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Min Healthy Frequency (Hz)", "45"})
            ' Phase reversal detection defaults to Disable, and its action row that follows
            ' defaults to None.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Gen Phase Reversal Detection", "Disable"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Gen Phase Reversal Action", "None"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Auto Load Transfer", "Disable"})
            ' Auto Load Transfer and Alternator Wave Detection both default to Disable, which
            ' closes the alternator group.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Alternator Wave Detection", "Disable"})

            ' The warning thresholds sit inside the shutdown thresholds. Under-voltage shutdown is
            ' 55, below the warning at 90, and over-voltage warning is 270, below the shutdown at
            ' 280. Min Healthy Voltage above uses the same 55 as the under-voltage shutdown.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "Voltage Monitoring", "Under Voltage Shutdown Enable", "Enable"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Under Voltage Shutdown Threshold (volt)", "55"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Under Voltage Warning Enable", "Enable"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Under Voltage Warning Threshold (volt)", "90"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Over Voltage Shutdown Enable", "Enable"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Over Voltage Shutdown Threshold (volt)", "280"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Over Voltage Warning Enable", "Enable"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Over Voltage Warning Threshold(volt)", "270"})

            ' Frequency uses the same nesting: shutdown at 45 is below the warning at 47, and
            ' warning at 52 is below the shutdown at 55. The 45 also matches Min Healthy
            ' Frequency.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "Frequency Monitoring", "Under Frequency Shutdown Enable", "Enable"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Under Frequency Shutdown Threshold (Hz)", "45"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Under Frequency Warning Enable", "Enable"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Under Frequency Warning Threshold (Hz)", "47"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Over Frequency Shutdown Enable", "Enable"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Over Frequency Shutdown Threshold (Hz)", "55"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Over Frequency Warning Enable", "Enable"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Over Frequency Warning Threshold (Hz)", "52"})

            ' The CT ratio is 150 and the over current threshold is 5 A with a 1 second delay. The
            ' action defaults to None while the threshold and delay still carry values.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "Current monitoring", "Current Monitoring CT Ratio", "150"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Over Current Action", "None"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Over Current Threshold (Amp)", "5"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Over Current Delay (sec)", "1"})
            ' The CT location is stored as the text On Alt Output Cable and ends the current
            ' monitoring group.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Current Monitoring CT Location", "On Alt Output Cable"})

            ' Current Monitoring here takes the text Earth Current. The fan CT ratio, current
            ' delay and low current threshold all default to 0, while the high current threshold
            ' is 1.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "Fan Current Monitoring", "Current Monitoring", "Earth Current"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Fan Monitoring CT Ratio", "0"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "High Current Action", "None"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "High Current Threshold", "1"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Current Delay (sec)", "0"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Low Current Action", "None"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Low Current Threshold", "0"})

            ' Generator Rating is 15 in kW. The over load threshold is given in percent, 90, with
            ' a 1 second delay, and its action defaults to None.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "Load Monitoring", "Generator Rating (kW)", "15"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Over Load Action", "None"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Over Load Threshold (%)", "90"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Over Load Nonitoring Delay(sec)", "1"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Unbalanced Load Action", "None"})
            ' The unbalanced load threshold is 5 percent with a 1 second delay, and its action
            ' above also defaults to None.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Unbalanced Load Threshold (%)", "5"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Unbalanced Load Delay (sec)", "1"})
            ' Ext Overload Trip defaults to Enable, with a threshold of 10 that states no unit.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Ext Overload Trip", "Enable"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Ext Overload Trip Threshold", "10"})

            ''new  end


            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"Mains", "Mains Configuration", "Mains Monitoring", "Enable"})
            ' The mains AC system defaults to 3 Phase, the same as the alternator AC system in the
            ' Generator section.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Mains AC system", "3 Phase"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Mains Phase Reversal Detection", "Disable"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Mains Phase Reversal Action", "None"})
            ' The parameter text ends with a space and is stored with it, so a name match on this
            ' row has to include the trailing space.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Partial Healthy Detection ", "Disable"})

            ' Each Return value lies on the normal side of its Trip value: under-voltage trips at
            ' 55 and returns at 57, and over-voltage trips at 280 and returns at 270. The
            ' frequency rows below follow the same pattern with 45/47 and 55/52.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "Under-voltage Monitoring", "Under-Voltage Monitoring Enable", "Enable"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Under-voltage Trip (Volt)", "55"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Under-voltage Return (Volt)", "57"})

            ' Each mains monitoring block is three rows: enable, trip and return. The group text
            ' names the direction, such as Over-voltage Monitoring here.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "Over-voltage Monitoring", "Over-voltage Monitoring Enable", "Enable"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Over-voltage Trip (Volt)", "280"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Over-voltage Return (Volt)", "270"})

            ' The under-frequency trip of 45 Hz equals the generator's under frequency shutdown
            ' threshold and its Min Healthy Frequency.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "Under-frequency Monitoring", "Under-frequency Monitoring Enable", "Enable"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Under-frequency Trip (Hz)", "45"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Under-frequency Return (Hz)", "47"})

            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "Over-frequency Monitoring", "Over-frequency Monitoring Enable", "Enable"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Over-frequency Trip (Hz)", "55"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Over-frequency Return (Hz)", "52"})

            ' The Engine section starts with crank disconnect, allowing 3 start attempts. Each oil
            ' pressure and charging alternator condition below has its own enable row, while the
            ' alternator frequency and engine speed thresholds have none in this group.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"Engine", "Crank Disconnect", "Start Attempts", "3"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Disconnect On Oil Pressure Sensor", "Disable"})
            ' The pressure sensor threshold is 4 bar. Its enable row just above defaults to
            ' Disable.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Pressure Sensor Monitoring Threshold (bar)", "4"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Monitor Pressure Switch Before Crank", "Disable"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Monitor Pressure Sensor Before Crank", "Disable"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Disconnect On Oil Pressure Switch", "Disable"})
            ' The transient time is written as 1.5 with a decimal point and stored as that text.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "LLOP Switch Transient Time (sec)", "1.5"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Crank Disconnect At Alternator Frequency (Hz)", "20"})
            ' Crank disconnect is set at 20 Hz alternator frequency and 600 RPM engine speed. Both
            ' are plain thresholds with no enable row.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Crank Disconnect At Engine Speed (RPM)", "600"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Disconnect On Charging Alt Voltage", "Disable"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Charging Alt Disconnect Voltage Threshold", "50"})

            ' The speed source defaults to the text Alternator frequency. The row right after it
            ' depends on MPUSupport.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency"})

            ' Both branches add a single row with the same value "110". Changing MPUSupport only
            ' changes the parameter name written, never the row count or the value.
            If (frmMain.ProductProperties.MPUSupport = 1) Then

                ' With MPUSupport equal to 1, the 110 is stored under its own parameter name.
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Flywheel Teeth/W-Point Frequency", "110"})

            Else

                ' Reserved5 is the only Reserved row whose value is a number other than 0.
                ' Reserved1 to Reserved4 hold their own names, and Reserved6 onwards hold 0.
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved5", "110"})

            End If

            ' Under-speed shutdown defaults to Disable, while its threshold and delay rows below
            ' still carry values.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Under-speed Shutdown", "Disable"})
            ' Under-speed at 1400 RPM and over-speed at 1600 RPM bracket the running range. Gross
            ' over-speed below is written as a percentage, 120, not as RPM.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Under-speed Threshold (RPM)", "1400"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Under-speed Delay (sec)", "3"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Over-speed Threshold (RPM)", "1600"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Over-speed Delay (sec)", "3"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Gross Over-speed Threshold (%)", "120"})


            ' This Battery Monitoring group sits in the Engine section and is separate from the
            ' Site Battery Monitoring group in Module. Low battery is 8 volts over 30 seconds, and
            ' high battery is 15 volts over 10 seconds, both with action None.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "Battery Monitoring", "Low Battery voltage action", "None"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Low Battery Voltage Threshold (volt)", "8"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Low Battery Voltage Delay (sec)", "30"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "High Battery Voltage Action", "None"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "High Battery Voltage Threshold (volt)", "15"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "High Battery Voltage Delay (sec)", "10"})

            ' A charging alternator fail is set at 10 volts with a 20 second delay, and its action
            ' defaults to None.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "Charging Alternator Monitoring", "Charging Alternator Fail Action", "None"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Charging Alternator Fail Threshold (volt)", "10"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Charging Alternator Fail Delay (sec)", "20"})

            ' The preheat timer is 10 seconds and is the only row that fills the Preheat group
            ' cell.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "Preheat", "Preheat Timer (sec)", "10"})

            ' This row leaves the group cell empty, so it continues the Preheat group. It is
            ' separate from the Engine Coolant Temperature group further down, which holds the
            ' shutdown and warning rows.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Engine Coolant Temperature", "Disable"})
            ' The 25 degC threshold equals the Engine Coolant Temp Warning Threshold default later
            ' in this section.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Engine Coolant Temperature Threshold (degC)", "25"})


            ''new  start

            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "Engine Control Unit", "Engine Type", "None"})
            ' Source Address is 1. The Target Speed of 500 that follows equals both EGov target
            ' speed defaults in the governing block.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Source Address", "1"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Target Speed", "500"})
            ' Every From ECU row and every command To ECU row in this group defaults to Disable.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Lube Oil Pressure From ECU", "Disable"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Coolant Temperature From ECU", "Disable"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Engine Speed From ECU", "Disable"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Engine Run Hours From ECU", "Disable"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Battery Voltage From ECU", "Disable"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Preheat Command To ECU", "Disable"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Start Command To ECU", "Disable"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Stop Command To ECU", "Disable"})
            ' Five ECU alarm kinds share one three-row form: action, activation and activation
            ' delay. They are communication failure, amber, red, malfunction and protect, and each
            ' defaults to None, Never and 0.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Communication Failure Action", "None"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Communication Failure Activation", "Never"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Communication Failure Activation Delay", "0"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "ECU Amber Action", "None"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "ECU Amber Activation", "Never"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "ECU Amber Activation Delay", "0"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "ECU Red Action", "None"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "ECU Red Activation", "Never"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "ECU Red Activation Delay", "0"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "ECU Malfunction Action", "None"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "ECU Malfunction Activation", "Never"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "ECU Malfunction Activation Delay", "0"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "ECU Protect Action", "None"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "ECU Protect Activation", "Never"})
            ' ECU Protect Activation Delay is the last Engine Control Unit row, and the LOP group
            ' follows.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "ECU Protect Activation Delay", "0"})

            ' The LOP shutdown at 20 lies below the warning at 30. The coolant temperature rows
            ' reverse this, with shutdown at 27 above the warning at 25.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "Lube Oil Pressure", "LOP Shutdown", "Disable"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "LOP Shutdown Threshold (bar)", "20"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "LOP Warning", "Disable"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "LOP Warning Threshold (bar)", "30"})

            ' The group text Engine Coolant Temperature is the same as the parameter name on the
            ' continuation row of the Preheat group above. Here it names a group, and there it
            ' names a parameter.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "Engine Coolant Temperature", "Engine Coolant Temp Shutdown", "Disable"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Engine Coolant Temp Shutdown Threshold", "27"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Engine Coolant Temp Warning", "Disable"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Engine Coolant Temp Warning Threshold", "25"})

            ''new  end

            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"Maintenance", "Filter", "Alarm Action", "Notification"})
            ' The filter alarm is due at 250 engine hours with the action Notification. The due
            ' date that follows is split into three separate numeric rows for day, month and year.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Due At Engine Hours", "250"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Alarm Due Day", "15"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Alarm Due Month", "1"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Alarm Due Year", "2020"})


            ' Both branches of this If add exactly 59 rows. Here that is Reserved6 to Reserved64.
            ' In the Else it is 4 actuator rows, 30 Econoseek or reserved rows, 10 generator EGov
            ' rows, 8 engine EGov rows, 6 start strategy rows and 1 running steps row. A row added
            ' to or removed from one branch must be matched in the other, or the Delimiter and
            ' every label row after it move to a different position depending on the device.
            If (frmMain.ProductProperties.GoverningMode = 0) Then
                ' Every row in this branch has empty section and group cells and the value 0, so
                ' it only holds the positions that the actuator and governing rows take in the
                ' Else.
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved6", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved7", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved8", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved9", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved10", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved11", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved12", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved13", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved14", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved15", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved16", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved17", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved18", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved19", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved20", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved21", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved22", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved23", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved24", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved25", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved26", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved27", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved28", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved29", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved30", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved31", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved32", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved33", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved34", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved35", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved36", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved37", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved38", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved39", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved40", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved41", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved42", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved43", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved44", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved45", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved46", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved47", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved48", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved49", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved50", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved51", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved52", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved53", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved54", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved55", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved56", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved57", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved58", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved59", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved60", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved61", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved62", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved63", "0"})
                ' Reserved64 is the last of the 59 rows in this branch. Reserved65 to Reserved94
                ' in the nested Else continue the same numbering.
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved64", "0"})



            Else


                ' This branch runs for every GoverningMode other than 0, not only 1 and 2. A value
                ' of 2 adds the Econoseek rows, and any other nonzero value adds Reserved65 to
                ' Reserved94 in their place.
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"Rotary Actuator", "General", "Actuator Application", "As Start/Stop Device"})
                ' The actuator speed is 4, and the direction toward stop is stored as the text
                ' Anti Clockwise.
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Actuator Speed", "4"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Actuator Direction (towards stop)", "Anti Clockwise"})
                ' The Governing Mode row always holds the text Fixed Speed, whatever nonzero
                ' GoverningMode value selected this branch.
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Governing Mode", "Fixed Speed"})

                ' Econoseek adds 8 setting rows plus 11 RPM/load pairs (22 rows), 30 in all,
                ' matching the 30 rows Reserved65 to Reserved94 in the Else.
                If (frmMain.ProductProperties.GoverningMode = 2) Then

                    ' Econoseek settings default to RPM recovery 1500, both voltage rows 300, both
                    ' load limit rows 100, recovery time 10 and both RPM step rates 10.
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "Econoseek", "RPM Recovery", "1500"})
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Low Voltage Recovery", "300"})
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Low Load Limit Entry", "100"})
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Low Load Limit Exit", "100"})
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Recovery Time", "10"})
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Voltage Low Saturation", "300"})
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "RPM Stepup Rate", "10"}) 'init
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "RPM Stepdown Rate", "10"})   'init
                    ' There are eleven RPM/load pairs (22 rows), one more than the ten-point
                    ' sensor tables. Each RPM row is followed by its load row.
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "RPM-load Table", "RPM R1", "1500 "})   'init
                    ' Several RPM and load values carry a leading or trailing space, such as " 10"
                    ' here and "1500 " above. They are stored exactly so, and a numeric parse on
                    ' the reading side sees those spaces.
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Load L1", " 10"})   'init
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "RPM R2", " 1500"})   'init
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Load L2", "10 "})   'init
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "RPM R3", " 1500"})   'init
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Load L3", "10 "})   'init
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "RPM R4", " 1500"})   'init
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Load L4", "10 "})   'init
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "RPM R5", "1500 "})   'init
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Load L5", " 10"})   'init
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "RPM R6", "1500 "})   'init
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Load L6", "10 "})   'init
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "RPM R7", "1500 "})   'init
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Load L7", "10 "})   'init
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "RPM R8", " 1500"})   'init
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Load L8", "10 "})   'init
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "RPM R9", " 1500"})   'init
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Load L9", " 10"})   'init
                    ' R10 = 1450 with L10 = 95 is the only pair that differs from 1500 and 10
                    ' among the first ten. R11 = 1500 with L11 = 100 closes the table.
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "RPM R10", " 1450"})   'init
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Load L10", " 95"})   'init
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "RPM R11", " 1500"})   'init
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Load L11", " 100"})   'init
                Else

                    ' There is one placeholder for each Econoseek and RPM-load row, so the
                    ' generator EGov rows below start at the same position whatever the
                    ' GoverningMode.
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved65", "0"})
                    ' Like Reserved6 to Reserved64, these rows have empty section and group cells
                    ' and the value 0.
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved66", "0"})
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved67", "0"})
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved68", "0"})
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved69", "0"})
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved70", "0"})
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved71", "0"})
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved72", "0"})
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved73", "0"})
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved74", "0"})
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved75", "0"})
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved76", "0"})
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved77", "0"})
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved78", "0"})
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved79", "0"})
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved80", "0"})
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved81", "0"})
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved82", "0"})
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved83", "0"})
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved84", "0"})
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved85", "0"})
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved86", "0"})
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved87", "0"})
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved88", "0"})
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved89", "0"})
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved90", "0"})
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved91", "0"})
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved92", "0"})
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved93", "0"})
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Reserved94", "0"})

                End If

                ' These rows are added for every nonzero GoverningMode, after the Econoseek or
                ' reserved block. The gains, droop and factors all default to 0, and the target
                ' speed defaults to 500, as it does for the engine EGov rows below.
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "Generator EGov Config", "Set Speed Selection", "Fixed Speed (0 % Droop)"})
                ' The selection text above reads Fixed Speed (0 % Droop), and Gen Droop % defaults
                ' to 0, the same figure.
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Gen Droop %", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Gen EGov Target Speed", "500"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Gen EGov Proportional Gain", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Gen EGov Integral Gain", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Gen EGov Derivative Gain", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Gen EGov Friction Setoff", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Gen EGov Gain schedule trigger (%)", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Gen EGov Loading Factor", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Gen EGov Unloading Factor", "0"})

                ' The engine EGov group has eight rows: the target speed of 500 and seven tuning
                ' rows that all default to 0. The generator group above has the same rows plus set
                ' speed and droop.
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "Engine EGov Configuration", "Engine EGov Target Speed", "500"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Engine EGov Proportional Gain", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Engine EGov Integral Gain", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Engine EGov Derivative Gain", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Engine EGov Friction Setoff", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Engine EGov Gain schedule trigger (%)", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Engine EGov Loading Factor", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Engine EGov Unloading Factor", "0"})

                ' The engine start strategy defaults to 50 cranking steps, an initial low speed of
                ' 1100 with a delay of 2, a PID trigger speed of 100, and ramp up and PID on times
                ' of 3.
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "Engine Start Strategy", "Cranking Steps", "50"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Initial Low Speed Delay", "2"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Initial Low Speed", "1100"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "PID Trigger Speed", "100"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Ramp Up Time", "3"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "PID On Time", "3"})

                ' Running Steps 100 is the only row of the start/stop device group and the last
                ' row of the nonzero GoverningMode branch.
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "Start / Stop Device Config", "Running Steps", "100"})

            End If

            ' This row marks the end of the parameter rows, with the label rows following it. New
            ' parameter rows belong above this line, and a row added inside a feature If needs a
            ' matching row in its other branch.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Delimiter", "|END|"})

            ' The label rows follow the delimiter: 16 digital input names A to P, then four sensor
            ' names. Profile Name is the last row added to the table.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"Strings", "General", "Dig IN A", "Auxiliary Input A"})
            ' Each Dig IN row maps a letter to a default display name, Auxiliary Input followed by
            ' the same letter. The letters A to P match the digital input blocks above, including
            ' J to P nested under the analog inputs and sensors.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Dig IN B", "Auxiliary Input B"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Dig IN C", "Auxiliary Input C"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Dig IN D", "Auxiliary Input D"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Dig IN E", "Auxiliary Input E"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Dig IN F", "Auxiliary Input F"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Dig IN G", "Auxiliary Input G"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Dig IN H", "Auxiliary Input H"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Dig IN I", "Auxiliary Input I"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Dig IN J", "Auxiliary Input J"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Dig IN K", "Auxiliary Input K"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Dig IN L", "Auxiliary Input L"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Dig IN M", "Auxiliary Input M"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Dig IN N", "Auxiliary Input N"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Dig IN O", "Auxiliary Input O"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Dig IN P", "Auxiliary Input P"})
            ' Sensor names default to S1 Sensor to S4 Sensor. This is the same text as the group
            ' cells of S1, S2 and S4 above, while S3's threshold group uses the 4-20mA / 0-5V
            ' text.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Sensor S1 Name", "S1 Sensor"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Sensor S2 Name", "S2 Sensor"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Sensor S3 Name", "S3 Sensor"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Sensor S4 Name", "S4 Sensor"})

            ' Profile Name defaults to Profile 1, and only this row follows the sixteen input
            ' names and four sensor names.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add({"", "", "Profile Name", "Profile 1"})

        Catch ex As Exception
            ' When this runs, every row added before the failure stays in the table and the table
            ' name may already be changed, because nothing is removed here. It also catches the
            ' case where there is no table at index 0 or no ProductProperties object.
            Return False
        End Try

        ' True means only that every step above ran without an exception. It does not show that
        ' DeviceName matched one of the three names, because an unmatched name still reaches this
        ' line.
        Return True

    End Function

#End Region

#Region "Load firmware version."

#End Region

End Module
