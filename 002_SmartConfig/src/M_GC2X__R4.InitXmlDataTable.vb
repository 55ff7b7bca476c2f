Option Strict Off
Option Explicit On

Imports System

Partial Module M_GC2X__R4

    ''' <summary>
    ''' Fills the first table of frmMain.FileSavingDataSet with the default parameter set, one row
    ''' per setting. Each row is four strings: section, group, parameter name and default value. The
    ''' section and group columns are mostly filled only where a new section or group starts and
    ''' left empty on the rows that follow. Rows are appended and nothing is cleared first, so the
    ''' table is expected to be empty and to have at least four columns. Returns True once every row
    ''' has been added, and False if anything threw.
    ''' </summary>
    Public Function InitXmlDataTable_GC2X_R4() As Boolean

        ' Any exception ends in the Catch and the function returns False. That covers Tables(0)
        ' not existing, or a four-value row array being longer than the table's column count. Rows
        ' added before the failure stay in the table; nothing is removed.
        Try

            ' The device name must equal one of these strings, revision suffix included. Any other
            ' name, including another revision of these models, falls through to the GC2X_R4 table
            ' name. The device name is not consulted again below; the rows that follow depend only
            ' on PFCRelays, MPUSupport and GoverningMode.
            If (frmMain.ProductProperties.DeviceName = "SGC420 (R1.0)") Then
                ' Reached only on an exact match. If DeviceName is Nothing, the VB string =
                ' operator treats it as an empty string, so neither test matches and the Else name
                ' is used with no exception. Setting TableName to a name that another table in the
                ' same DataSet already has throws. That sends control to the Catch before any row
                ' is added.
                frmMain.FileSavingDataSet.Tables(0).TableName = "ParameterSet_SGC420_R1"
            ElseIf (frmMain.ProductProperties.DeviceName = "SGC421 (R1.0)") Then
                ' The rename comes before the first Rows.Add, so a failure here, or in either
                ' other branch, returns False with no new rows in the table. Rows.Add with an
                ' object array fills the columns in column order. Any column past the fourth keeps
                ' its default value. A value that cannot be converted to its column's type makes
                ' Add throw, which also ends in the Catch.
                frmMain.FileSavingDataSet.Tables(0).TableName = "ParameterSet_SGC421_R1"
            Else
                ' Fallback name used for every device name not matched above.
                frmMain.FileSavingDataSet.Tables(0).TableName = "ParameterSet_GC2X_R4"


            End If


            ' The first row names both the Module section and the General group; the rows after it
            ' leave those columns empty.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"Module", "General", "Power On Mode", "Manual"})


            ' An empty string in the first two columns stands for the last non-empty section and
            ' group above it, so these rows still belong to Module and General. All four switches
            ' here default to Disable. Read together with the first row, a fresh profile starts in
            ' Manual with the lamp test, deep sleep, load histogram and auto-clear features off.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Power On Lamp Test", "Disable"})
            ' Deep Sleep Mode is only the on/off switch. Its delay of 10 is a separate row further
            ' down, under Timers and the General group, so changing the mode here leaves that
            ' delay as it is.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Deep Sleep Mode", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Load Histogram", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Auto-Clear Warning Alarm", "Disable"})


            ' Language is the only Module/General row whose default is a word other than Manual,
            ' Enable or Disable. Like every value in this table, it is stored as text.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Language", "English"})


            ' Writing Display in the group column while leaving the section empty opens a new
            ' group inside Module. Contrast is stored as the text 50. Nothing in this method
            ' checks a range for this or any other numeric default.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Display", "Contrast", "50"})
            ' Power Save Mode is switched off here. Its delay of 30 seconds is a separate row
            ' under Timers, as with Deep Sleep Mode above.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Power Save Mode", "Disable"})

            'GC2X_R4 Req
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Communication", "Communication Mode", "None"})
            ' Slave ID 2, baud rate 9600 and parity None are written even though Communication
            ' Mode defaults to None. The serial settings therefore have values whether or not a
            ' mode is chosen.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Modbus Slave ID", "2"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Modbus Baudrate", "9600"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Parity", "None"})
            'GC2X_R4 Req

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Site Battery Monitoring", "Battery Monitoring", "Enable"})
            ' Battery Monitoring is the first setting in this method to default to Enable. The
            ' threshold 60.0 is one of only two decimal defaults here, the other being the LLOP
            ' transient time of 1.5. As a string it keeps its trailing .0 exactly as written.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Low Voltage Threshold", "60.0"})
            ' The delay is 20 and the run duration 270. Neither name carries a unit, so the units
            ' are defined outside this table.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Battery Monitoring Delay", "20"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Genset Run Duration", "270"})

            ' The group and its switch share the text Cyclic Mode, as Night Mode does below. The
            ' off time and the on time that follow are both 15, so the default cycle gives the two
            ' phases equal length.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Cyclic Mode", "Cyclic Mode", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Genset Off Time", "15"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Genset On Time", "15"})

            ' The row that carries the group text is each event's enable switch. The five rows
            ' after it hold that event's schedule and differ from Event 2's only by the Event 1
            ' prefix in the name.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Auto Exercise", "Event 1 Auto Exercise", "Disable"})
            ' Event 1 and Event 2 have identical defaults, and each block repeats the Auto
            ' Exercise group text on its first row. The start time is written as 1200 with no
            ' separator, while Night Mode Start Time below is written as 9:59.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Event 1 Event Occurance", "Daily"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Event 1 Event Day", "Runs Everyday"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Event 1 Start Time", "1200"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Event 1 Duration", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Event 1 Load Transfer", "Disable"})

            ' Because the group text is written again here rather than left empty, the table holds
            ' two Auto Exercise groups of six rows each, one for each event, instead of one
            ' twelve-row group.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Auto Exercise", "Event 2 Auto Exercise", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Event 2 Event Occurance", "Daily"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Event 2 Event Day", "Runs Everyday"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Event 2 Start Time", "1200"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Event 2 Duration", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Event 2 Load Transfer", "Disable"})

            ' Night Mode is off by default. Its start time uses the colon form and its off
            ' duration is 10, with no unit in the name.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Night Mode", "Night Mode", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Night Mode Start Time", "9:59"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Night Mode Off Duration", "10"})

            'GC2X_R4 Req
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {" Digital Inputs", "Digital Input A", "Digital Input A Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input A Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input A Action", "None"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input A Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input A Activation Delay (Sec)", "1"})

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Input B", "Digital Input B Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input B Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input B Action", "None"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input B Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input B Activation Delay (Sec)", "1"})

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Input C", "Digital Input C Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input C Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input C Action", "None"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input C Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input C Activation Delay (Sec)", "1"})

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Input D", "Digital Input D Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input D Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input D Action", "None"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input D Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input D Activation Delay (Sec)", "1"})

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Input E", "Digital Input E Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input E Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input E Action", "None"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input E Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input E Activation Delay (Sec)", "1"})

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Input F", "Digital Input F Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input F Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input F Action", "None"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input F Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input F Activation Delay (Sec)", "1"})

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Input G", "Digital Input G Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input G Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input G Action", "None"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input G Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input G Activation Delay (Sec)", "1"})

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Input H", "Digital Input H Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input H Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input H Action", "None"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input H Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input H Activation Delay (Sec)", "1"})

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Input I", "Digital Input I Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input I Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input I Action", "None"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input I Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input I Activation Delay (Sec)", "1"})
            'GC2X_R4 Req

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"Analog Inputs", "Analog Input 1", "LOP Resistive Sensor Selection", "Not Used"})
            ' The selection row for Analog Input 1 is followed by a full digital input slot, J.
            ' Analog Inputs 2 and 3 and sensors S1 to S4 follow the same pattern with K to P. That
            ' makes sixteen input slots in all, the same number as the Dig IN labels near the end.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input J Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input J Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input J Action", "None"})                    'GC2X_R4 Req
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input J Activation", "From Monitoring On"})            'GC2X_R4 Req
            ' This name reads Delay(Sec) with no space, while inputs A to I, K and L use Delay
            ' (Sec). The table holds the exact text, so any lookup by name has to use the spelling
            ' written here. Slots M to P also use the form without a space.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input J Activation Delay(Sec)", "1"})
            ' The group changes to Lube Oil Pressure while the section stays Analog Inputs. Four
            ' rows follow in a fixed order, shutdown switch, shutdown threshold, warning switch
            ' and warning threshold, and then the circuit fault action.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Lube Oil Pressure", "LOP Shutdown", "Disable"})          'GC2X_R4 Req
            ' The shutdown threshold of 20 is below the warning threshold of 30. Both alarms are
            ' disabled by default.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "LOP Shutdown Threshold (bar)", "20"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "LOP Warning", "Disable"})         'GC2X_R4 Req
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "LOP Warning Threshold (bar)", "30"})
            ' Circuit Fault Action defaults to None here. The fuel, engine temperature and S1 to
            ' S4 blocks use the same default for their own fault action rows.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "LOP Circuit Fault Action", "None"})

            ' Ten points where each value equals its resistance, 10 to 100 in steps of 10. R and
            ' Val rows alternate and stay paired in this order.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "LOP Resistive R1", "10"})
            ' Each Val row belongs to the R row just above it. Inserting or deleting a single row
            ' would put every later R and Val out of step.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "LOP Resistive Val1", "10"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "LOP Resistive R2", "20"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "LOP Resistive Val2", "20"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "LOP Resistive R3", "30"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "LOP Resistive Val3", "30"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "LOP Resistive R4", "40"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "LOP Resistive Val4", "40"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "LOP Resistive R5", "50"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "LOP Resistive Val5", "50"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "LOP Resistive R6", "60"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "LOP Resistive Val6", "60"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "LOP Resistive R7", "70"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "LOP Resistive Val7", "70"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "LOP Resistive R8", "80"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "LOP Resistive Val8", "80"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "LOP Resistive R9", "90"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "LOP Resistive Val9", "90"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "LOP Resistive R10", "100"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "LOP Resistive Val10", "100"})

            ' Analog Input 2 uses the same six-row opening as Analog Input 1, with slot K between
            ' the fuel sensor selection and the fuel settings.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Analog Input 2", "Fuel Sensor Selection", "Not Used"})            'GC2X_R4 Req
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input K Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input K Polarity", "Close To Activate"})         'GC2X_R4 Req
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input K Action", "None"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input K Activation", "From Monitoring On"})         'GC2X_R4 Req
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input K Activation Delay (Sec)", "1"})

            ' Only this row carries the Fuel Level Sensor group text. The eight fuel settings and
            ' the twenty curve rows after it inherit that group.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Fuel Level Sensor", "Low Fuel Level Shutdown", "Disable"})

            'GC2X_R4 Req
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Low Fuel Level Shutdown threshold (%)", "10"})         'GC2X_R4 Req
            ' Low fuel shutdown at 10 % sits below the notification at 12 %. Fuel Theft Alarm is
            ' the only fuel alarm enabled by default, at 50 %/Hr.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Low Fuel Level Notification", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Low Fuel Level Notification threshold (%)", "12"})
            ' Tank capacity is the only fuel row with a volume unit, Ltr. The shutdown,
            ' notification and theft thresholds around it are expressed in percent.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Fuel Tank Capacity(Ltr)", "100"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Fuel Theft Alarm", "Enable"}) 'GC2X_R4 Req
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Fuel Theft Alarm Threshold (%/Hr)", "50"}) 'GC2X_R4 Req
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Fuel Circuit Fault Action", "None"}) 'GC2X_R4 Req
            ' The sensor reference is a text choice, Engine Body, and not a number. It sits
            ' between the fault action and the curve, the same place the other analog blocks put
            ' their last setting.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Fuel Sensor Reference", "Engine Body"})
            ' Resistance 100 to 1000 pairs with level 10 to 100 in ten equal steps, so each
            ' default level is the resistance divided by 10. R5 = 500 gives L5 = 50.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Fuel Sensor R1", "100"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Fuel Sensor L1", "10"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Fuel Sensor R2", "200"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Fuel Sensor L2", "20"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Fuel Sensor R3", "300"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Fuel Sensor L3", "30"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Fuel Sensor R4", "400"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Fuel Sensor L4", "40"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Fuel Sensor R5", "500"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Fuel Sensor L5", "50"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Fuel Sensor R6", "600"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Fuel Sensor L6", "60"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Fuel Sensor R7", "700"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Fuel Sensor L7", "70"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Fuel Sensor R8", "800"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Fuel Sensor L8", "80"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Fuel Sensor R9", "900"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Fuel Sensor L9", "90"})
            ' R10 = 1000 with L10 = 100 is the top of the fuel curve. No default level here goes
            ' above 100, the same scale as the percentage thresholds above.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Fuel Sensor R10", "1000"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Fuel Sensor L10", "100"})

            ' Analog Input 3 repeats the six-row opening with slot L, then the engine temperature
            ' settings and curve.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Analog Input 3", "Engine Temp Sensor Selection", "Not Used"})            'GC2X_R4 Req
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input L Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input L Polarity", "Close To Activate"})         'GC2X_R4 Req
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input L Action", "None"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input L Activation", "From Monitoring On"})         'GC2X_R4 Req
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input L Activation Delay (Sec)", "1"})

            ' The temperature alarms keep the same order as Lube Oil Pressure: shutdown switch,
            ' threshold, warning switch, threshold. Here, though, the shutdown number is the
            ' higher one.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Engine Temperature Sensor", "Engine Temp Shutdown", "Disable"})
            ' Shutdown at 27 is above the warning at 25. Both are disabled by default.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Engine Temp Shutdown Threshold", "27"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Engine Temp Warning", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Engine Temp Warning Threshold", "25"})

            ' As in the oil and fuel blocks, the fault action row comes after the thresholds and
            ' before the curve points. Moving it would shift every curve row by one.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Engine Temp Circuit Fault Action", "None"})
            ' Along this curve resistance rises by 400 per point, from 400 to 4000, while
            ' temperature falls by 10, from 85 to -5. So it runs the opposite way to the other
            ' sensor curves. Point 5, for example, pairs 2000 with 45.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Engine Temp R1", "400"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Engine Temp T1", "85"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Engine Temp R2", "800"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Engine Temp T2", "75"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Engine Temp R3", "1200"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Engine Temp T3", "65"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Engine Temp R4", "1600"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Engine Temp T4", "55"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Engine Temp R5", "2000"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Engine Temp T5", "45"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Engine Temp R6", "2400"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Engine Temp T6", "35"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Engine Temp R7", "2800"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Engine Temp T7", "25"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Engine Temp R8", "3200"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Engine Temp T8", "15"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Engine Temp R9", "3600"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Engine Temp T9", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Engine Temp R10", "4000"})
            ' T10 is the only negative default in this method, held as the text -5 with its minus
            ' sign.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Engine Temp T10", "-5"})

            ' Sensors S1 to S4 each open with a selection row and then a digital input slot: M for
            ' S1, N for S2, O for S3 and P for S4.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "S1 Sensor", "S1 Sensor Selection", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input M Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input M Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input M Action", "None"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input M Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input M Activation Delay(Sec)", "1"})
            ' S1 restates its own group text here, after the slot M rows. S2 and S4 leave the
            ' group empty at this point, and S3 switches to the 4-20mA / 0-5V Sensor group
            ' instead.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "S1 Sensor", "S1 Sensor Threshold Type", "Less Than Threshold"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S1 Sensor Shutdown", "Disable"})
            ' S1 to S4 share these defaults. With the Less Than Threshold type, shutdown at 20
            ' lies below the warning at 30, so a falling reading passes the warning level first.
            ' Both alarms are disabled by default.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S1 Sensor Shutdown Threshold", "20"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S1 Sensor Warning", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S1 Sensor Warning Threshold", "30"})

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S1 Sensor Circuit Fault Action", "None"})

            ' The four shelter temperature rows sit inside the S1 block, between the S1 circuit
            ' fault action and the S1 curve points. The S1 curve rows after them carry no group
            ' text of their own.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Shelter Temperature Sensor", "Shelt Temp Threhold", "60"})          'GC2X_R4 Req
            ' Only the delay and the run duration carry units in their names, seconds and minutes.
            ' The threshold of 60 and the hysteresis of 5 carry none.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Shelt Temp Hysteresis", "5"})           'GC2X_R4 Req
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Shelt Temp Monitoring Delay (sec)", "10"})         'GC2X_R4 Req
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Shelt Temp Run Duration (min)", "60"})         'GC2X_R4 Req

            ' S1 pairs resistance 100 to 1000 with V/T values equal to it, ten points in steps of
            ' 100. S2 below uses the same numbers.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S1 Sensor R1", "100"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S1 Sensor V1/T1", "100"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S1 Sensor R2", "200"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S1 Sensor V2/T2", "200"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S1 Sensor R3", "300"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S1 Sensor V3/T3", "300"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S1 Sensor R4", "400"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S1 Sensor V4/T4", "400"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S1 Sensor R5", "500"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S1 Sensor V5/T5", "500"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S1 Sensor R6", "600"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S1 Sensor V6/T6", "600"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S1 Sensor R7", "700"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S1 Sensor V7/T7", "700"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S1 Sensor R8", "800"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S1 Sensor V8/T8", "800"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S1 Sensor R9", "900"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S1 Sensor V9/T9", "900"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S1 Sensor R10", "1000"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S1 Sensor V10/T10", "1000"})

            ' S2's block differs from S1's in three ways. It uses slot N instead of M, it does not
            ' repeat its group text before the threshold type, and its curve values are named Val1
            ' to Val10 rather than V1/T1 to V10/T10. Its numbers are the same as S1's.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "S2 Sensor", "S2 Sensor Selection", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input N Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input N Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input N Action", "None"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input N Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input N Activation Delay(Sec)", "1"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S2 Sensor Threshold Type", "Less Than Threshold"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S2 Sensor Shutdown", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S2 Sensor Shutdown Threshold", "20"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S2 Sensor Warning", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S2 Sensor Warning Threshold", "30"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S2 Sensor Circuit Fault Action", "None"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S2 Sensor R1", "100"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S2 Sensor Val1", "100"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S2 Sensor R2", "200"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S2 Sensor Val2", "200"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S2 Sensor R3", "300"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S2 Sensor Val3", "300"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S2 Sensor R4", "400"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S2 Sensor Val4", "400"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S2 Sensor R5", "500"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S2 Sensor Val5", "500"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S2 Sensor R6", "600"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S2 Sensor Val6", "600"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S2 Sensor R7", "700"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S2 Sensor Val7", "700"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S2 Sensor R8", "800"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S2 Sensor Val8", "800"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S2 Sensor R9", "900"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S2 Sensor Val9", "900"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S2 Sensor R10", "1000"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S2 Sensor Val10", "1000"})

            ' S3 keeps the same row order as S1 and S2 up to the fault action. Only its curve,
            ' further down, uses current or voltage points.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "S3 Sensor", "S3 Sensor Selection", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input O Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input O Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input O Action", "None"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input O Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input O Activation Delay(Sec)", "1"})
            ' This group text covers the threshold settings and all twenty curve rows after it, up
            ' to the row that opens the S4 Sensor group.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "4-20mA / 0-5V Sensor", "S3 Sensor Threshold Type", "Less Than Threshold"})    'GC2X_R4 Req
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S3 Sensor Shutdown", "Disable"})  'GC2X_R4 Req
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S3 Sensor Shutdown Threshold", "20"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S3 Sensor Warning", "Disable"})  'GC2X_R4 Req
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S3 Sensor Warning Threshold", "30"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S3 Sensor Circuit Fault Action", "None"})
            ' S3 and S4 use current or voltage points instead of resistance. 4 maps to 0, 5 to 10,
            ' 6 to 20, then every further step of 2 up to 20 maps to the next 10, ending at 90.
            ' The input steps are 1, 1 and then 2, while the output rises by 10 at every point.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S3 Sensor I1/V1", "4"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S3 Sensor Val1", "0"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S3 Sensor I2/V2", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S3 Sensor Val2", "10"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S3 Sensor I3/V3", "6"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S3 Sensor Val3", "20"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S3 Sensor I4/V4", "8"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S3 Sensor Val4", "30"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S3 Sensor I5/V5", "10"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S3 Sensor Val5", "40"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S3 Sensor I6/V6", "12"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S3 Sensor Val6", "50"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S3 Sensor I7/V7", "14"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S3 Sensor Val7", "60"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S3 Sensor I8/V8", "16"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S3 Sensor Val8", "70"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S3 Sensor I9/V9", "18"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S3 Sensor Val9", "80"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S3 Sensor I10/V10", "20"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S3 Sensor Val10", "90"})

            ' S4 matches S3 row for row, except that it keeps S4 Sensor as its group and uses slot
            ' P.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "S4 Sensor", "S4 Sensor Selection", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input P Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input P Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input P Action", "None"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input P Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Input P Activation Delay(Sec)", "1"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S4 Sensor Threshold Type", "Less Than Threshold"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S4 Sensor Shutdown", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S4 Sensor Shutdown Threshold", "20"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S4 Sensor Warning", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S4 Sensor Warning Threshold", "30"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S4 Sensor Circuit Fault Action", "None"})
            ' S4 repeats the S3 defaults point for point, from 4 at 0 to 20 at 90.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S4 Sensor I1/V1", "4"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S4 Sensor Val1", "0"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S4 Sensor I2/V2", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S4 Sensor Val2", "10"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S4 Sensor I3/V3", "6"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S4 Sensor Val3", "20"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S4 Sensor I4/V4", "8"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S4 Sensor Val4", "30"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S4 Sensor I5/V5", "10"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S4 Sensor Val5", "40"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S4 Sensor I6/V6", "12"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S4 Sensor Val6", "50"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S4 Sensor I7/V7", "14"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S4 Sensor Val7", "60"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S4 Sensor I8/V8", "16"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S4 Sensor Val8", "70"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S4 Sensor I9/V9", "18"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S4 Sensor Val9", "80"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S4 Sensor I10/V10", "20"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S4 Sensor Val10", "90"})

            ' Outputs A to G all default to a disabled source with de-energise polarity. The PFC
            ' outputs below, when present, use the same pair.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"Outputs", "Digital Output A", "Digital Output A Source", "Disable"})
            ' Each output is two rows, Source then Polarity, with the group text on the Source
            ' row, so seven outputs give fourteen rows. Counting from an empty table, output A's
            ' Source is row index 308 and output G's Polarity is index 321.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Output A Polarity", "De-energise"})

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Output B", "Digital Output B Source", "Disable"})          'GC2X_R4 Req
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Output B Polarity", "De-energise"})

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Output C", "Digital Output C Source", "Disable"})          'GC2X_R4 Req
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Output C Polarity", "De-energise"})

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Output D", "Digital Output D Source", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Output D Polarity", "De-energise"})

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Output E", "Digital Output E Source", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Output E Polarity", "De-energise"})

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Output F", "Digital Output F Source", "Disable"})          'GC2X_R4 Req
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Output F Polarity", "De-energise"})

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Output G", "Digital Output G Source", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Output G Polarity", "De-energise"})

            ' Only the value 1 adds the PFC output rows. Any other value, not just 0, takes the
            ' Reserved branch.
            If frmMain.ProductProperties.PFCRelays = 1 Then


                ' On an empty table these four rows take indices 322 to 325, the same indices the
                ' Reserved rows take in the other branch.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Output PFC A", "Digital Output PFC A Source", "Disable"})      'GC2X_R4 Req
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Output PFC A Polarity", "De-energise"})

                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Output PFC B", "Digital Output PFC B Source", "Disable"})      'GC2X_R4 Req
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digital Output PFC B Polarity", "De-energise"})
            Else
                ' Four Reserved rows replace the two PFC outputs, each of which has a source row
                ' and a polarity row. The Timers rows that follow therefore keep the same index
                ' whether or not PFCRelays is 1. Each placeholder uses its own name as its value.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved1", "Reserved1"})
                ' Reserved numbering starts at 1 here and continues through the method. Reserved5
                ' is the flywheel slot, and Reserved6 onward fill the governing area. Reusing a
                ' number would give two rows the same name.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved2", "Reserved2"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved3", "Reserved3"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved4", "Reserved4"})


            End If


            ' Timers opens a new section whichever PFC branch ran. On an empty table its first row
            ' is index 326.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"Timers", "Cranking", "Crank Hold Time (sec)", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Crank Rest Time (sec)", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Manual Start Delay (sec)", "3"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Auto Start Delay (sec)", "3"})

            ' Start/Stop holds the nine sequencing delays. Each name carries the unit sec and each
            ' default is a whole number.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Start/Stop", "Safety Monitoring Delay (sec)", "10"})          'GC2X_R4 Req
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Mains Detect Delay (sec)", "2"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Alternator Detect Delay (sec)", "3"})         'GC2X_R4 Req
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Warm-Up Delay (sec)", "3"})         'GC2X_R4 Req
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Return To Mains Delay (sec)", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Engine Cooling Time (sec)", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Stop Action Time (sec)", "30"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Additional Stopping Time (sec)", "10"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Load Transfer Delay (sec)", "1"})

            ' The group text General is used here again, under Timers, and later a third time
            ' under Rotary Actuator. General alone therefore does not identify a block; the
            ' section in force above it does.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "General", "Power Save Mode Delay (sec)", "30"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Screen Changeover Time (sec)", "3"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Deep Sleep Mode Delay", "10"})

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Sounder Alarm Time (sec)", "5"})         'GC2X_R4 Req

            ' Test Mode Timer is the one Timers row measured in minutes. Auto Exit Config Mode has
            ' no unit in its name.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Test Mode Timer (min)", "3"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Auto Exit Config Mode", "10"})         'GC2X_R4 Req


            ' Generator opens a new section. Every row down to Alternator Wave Detection inherits
            ' the Alternator Configuration group.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"Generator", "Alternator Configuration", "Alternator Present", "Yes"})          'GC2X_R4 Req
            ' The pole count links engine speed to alternator frequency as RPM = 120 × Hz / poles.
            ' At 4 poles, 50 Hz is 1500 RPM.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Number of Poles", "4"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Alternator AC System", "3 Phase"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Min Healthy Voltage (volt)", "55"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Min Healthy Frequency (Hz)", "45"})
            ' Phase reversal detection is off and its action is None. The Mains section later has
            ' the same pair with the same defaults, stored as separate rows.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Gen Phase Reversal Detection", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Gen Phase Reversal Action", "None"})


            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Auto Load Transfer", "Disable"})         'GC2X_R4 Req
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Alternator Wave Detection", "Disable"})         'GC2X_R4 Req
            ' The shutdown limits sit outside the warning limits. Under-voltage shutdown at 55 is
            ' below the warning at 90, and over-voltage warning at 270 is below the shutdown at
            ' 280. Min Healthy Voltage above is also 55.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Voltage Monitoring", "Under Voltage Shutdown Enable", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Under Voltage Shutdown Threshold (volt)", "55"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Under Voltage Warning Enable", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Under Voltage Warning Threshold (volt)", "90"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over Voltage Shutdown Enable", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over Voltage Shutdown Threshold (volt)", "280"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over Voltage Warning Enable", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over Voltage Warning Threshold(volt)", "270"})

            ' Frequency follows the same layout: shutdown 45 and warning 47 below, warning 52 and
            ' shutdown 55 above. Min Healthy Frequency above matches the 45 shutdown.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Frequency Monitoring", "Under Frequency Shutdown Enable", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Under Frequency Shutdown Threshold (Hz)", "45"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Under Frequency Warning Enable", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Under Frequency Warning Threshold (Hz)", "47"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over Frequency Shutdown Enable", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over Frequency Shutdown Threshold (Hz)", "55"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over Frequency Warning Enable", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over Frequency Warning Threshold (Hz)", "52"})

            ' The CT ratio is stored as the single number 150, not as a primary and secondary
            ' pair.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Current monitoring", "Current Monitoring CT Ratio", "150"})            'GC2X_R4 Req
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over Current Action", "None"})            'GC2X_R4 Req
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over Current Threshold (Amp)", "5"})          'GC2X_R4 Req
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over Current Delay (sec)", "1"})           'GC2X_R4 Req
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Current Monitoring CT Location", "On Alt Output Cable"})           'GC2X_R4 Req

            ' The parameter text Current Monitoring here is also the start of Current Monitoring
            ' CT Ratio and Current Monitoring CT Location above, so only the full text tells these
            ' rows apart.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Fan Current Monitoring", "Current Monitoring", "Earth Current"})           'GC2X_R4 Req
            ' The fan CT ratio, the current delay and the low current threshold all default to 0.
            ' The high current threshold is 1, and both actions are None.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Fan Monitoring CT Ratio", "0"})           'GC2X_R4 Req
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "High Current Action", "None"})            'GC2X_R4 Req
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "High Current Threshold", "1"})           'GC2X_R4 Req
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Current Delay (sec)", "0"})          'GC2X_R4 Req
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Low Current Action", "None"})          'GC2X_R4 Req
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Low Current Threshold", "0"})           'GC2X_R4 Req

            ' Load Monitoring holds the generator rating and three alarm sets. Overload and
            ' unbalanced load each have an action, a threshold and a delay, with both actions
            ' None. Ext Overload Trip is enabled with a threshold of 10.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Load Monitoring", "Generator Rating (kW)", "15"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over Load Action", "None"})         'GC2X_R4 Req
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over Load Threshold (%)", "90"})          'GC2X_R4 Req
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over Load Nonitoring Delay(sec)", "1"})         'GC2X_R4 Req
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Unbalanced Load Action", "None"})           'GC2X_R4 Req
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Unbalanced Load Threshold (%)", "5"})           'GC2X_R4 Req
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Unbalanced Load Delay (sec)", "1"})           'GC2X_R4 Req
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Ext Overload Trip", "Enable"})           'GC2X_R4 Req
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Ext Overload Trip Threshold", "10"})           'GC2X_R4 Req


            '----------------------------------------------------------------------------------------------------------------------------------------------------

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"Mains", "Mains Configuration", "Mains Monitoring", "Enable"})
            ' The mains AC system matches the generator's 3 Phase default. The two are separate
            ' rows, so changing one does not change the other.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Mains AC system", "3 Phase"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Mains Phase Reversal Detection", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Mains Phase Reversal Action", "None"})

            ' The parameter name ends in a space inside the quotes, and that space is part of the
            ' stored text.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Partial Healthy Detection ", "Disable"})          'GC2X_R4 Req
            ' Each mains limit has a trip and a return value, with the return on the inner side of
            ' the trip. Under-voltage returns at 57, 2 V above its trip at 55. Over-voltage
            ' returns at 270, 10 V below its trip at 280.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Under-voltage Monitoring", "Under-Voltage Monitoring Enable", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Under-voltage Trip (Volt)", "55"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Under-voltage Return (Volt)", "57"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Over-voltage Monitoring", "Over-voltage Monitoring Enable", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over-voltage Trip (Volt)", "280"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over-voltage Return (Volt)", "270"})
            ' Mains frequency uses the generator's numbers: trip 45 with return 47 below, and trip
            ' 55 with return 52 above.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Under-frequency Monitoring", "Under-frequency Monitoring Enable", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Under-frequency Trip (Hz)", "45"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Under-frequency Return (Hz)", "47"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Over-frequency Monitoring", "Over-frequency Monitoring Enable", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over-frequency Trip (Hz)", "55"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over-frequency Return (Hz)", "52"})

            '-----------------------------------------------------------------

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"Engine", "Crank Disconnect", "Start Attempts", "3"})

            ' Engine opens a new section with the Crank Disconnect group. The four oil-pressure
            ' disconnect and before-crank checks in this group all default to Disable.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Disconnect On Oil Pressure Sensor", "Disable"})

            ' This 4 bar threshold is its own row, separate from the LOP shutdown and warning
            ' thresholds of 20 and 30 bar under Analog Inputs. Changing one leaves the others as
            ' they are.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Pressure Sensor Monitoring Threshold (bar)", "4"})

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Monitor Pressure Switch Before Crank", "Disable"})

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Monitor Pressure Sensor Before Crank", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Disconnect On Oil Pressure Switch", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "LLOP Switch Transient Time (sec)", "1.5"})

            ' With 4 poles, as set under Alternator Configuration, both crank-disconnect
            ' thresholds describe the same speed: 120 × 20 Hz / 4 poles = 600 RPM. Changing the
            ' pole count or either threshold on its own means the two no longer agree.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Crank Disconnect At Alternator Frequency (Hz)", "20"})          'GC2X_R4 Req
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Crank Disconnect At Engine Speed (RPM)", "600"})         'GC2X_R4 Req
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Disconnect On Charging Alt Voltage", "Disable"})          'GC2X_R4 Req
            ' The charging alternator disconnect is off. Its threshold of 50 is independent of the
            ' Charging Alternator Fail Threshold of 10 volt further down.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Charging Alt Disconnect Voltage Threshold", "50"})         'GC2X_R4 Req


            ' By default, speed is sensed from alternator frequency. That is the same quantity in
            ' which the 20 Hz crank disconnect threshold above is given.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency"})          'GC2X_R4 Req

            ' As with PFCRelays, only the value 1 writes the flywheel teeth setting under its own
            ' name.
            If frmMain.ProductProperties.MPUSupport = 1 Then

                ' On an empty table this row is index 420 in both branches, because each branch
                ' adds exactly one row.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Flywheel Teeth/W-Point Frequency", "110"})
            Else

                ' Without MPU support the slot is still written, under a Reserved name, so both
                ' branches add exactly one row. This placeholder keeps the value 110 rather than
                ' the 0 used by the later Reserved rows.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved5", "110"})

            End If
            ' Under-speed shutdown is off, but its threshold and delay are still written, so they
            ' keep values while the alarm is disabled.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Under-speed Shutdown", "Disable"})           'GC2X_R4 Req
            ' At 4 poles the speed limits convert to frequency as Hz = RPM × 4 / 120. So 1400 RPM
            ' is about 46.7 Hz and 1600 RPM about 53.3 Hz, both inside the 45 to 55 Hz shutdown
            ' limits set for the generator.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Under-speed Threshold (RPM)", "1400"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Under-speed Delay (sec)", "3"})         'GC2X_R4 Req

            ' Over-speed has no enable row of its own in this group, unlike under-speed. Only its
            ' threshold and delay are written.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over-speed Threshold (RPM)", "1600"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over-speed Delay (sec)", "3"})
            ' Gross over-speed is given as a percentage, while the two thresholds above are in
            ' RPM.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Gross Over-speed Threshold (%)", "120"})          'GC2X_R4 Req

            ' The low and high battery checks each have action, threshold and delay rows, in that
            ' order, and both actions default to None. With 8 volt low and 15 volt high, the band
            ' between the two thresholds is 7 volt wide.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Battery Monitoring", "Low Battery voltage action", "None"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Low Battery Voltage Threshold (volt)", "8"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Low Battery Voltage Delay (sec)", "30"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "High Battery Voltage Action", "None"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "High Battery Voltage Threshold (volt)", "15"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "High Battery Voltage Delay (sec)", "10"})

            ' Charging alternator fail follows the same action, threshold and delay order, with 10
            ' volt and 20 seconds.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Charging Alternator Monitoring", "Charging Alternator Fail Action", "None"})          'GC2X_R4 Req
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Charging Alternator Fail Threshold (volt)", "10"})         'GC2X_R4 Req
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Charging Alternator Fail Delay (sec)", "20"})         'GC2X_R4 Req

            ' Preheat has its own Engine Temperature switch and a threshold of 25 degC. This is a
            ' separate row from the Engine Temp Warning Threshold under Analog Inputs, which also
            ' defaults to 25.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Preheat", "Preheat Timer (sec)", "10"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Engine Temperature", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Engine Temperature Threshold (degC)", "25"})
            ' Starts the Maintenance section directly after the Engine rows. The alarm due date is
            ' split over separate day, month and year rows.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"Maintenance", "Filter", "Alarm Action", "Notification"})
            ' Because the due date spans three rows, changing it means changing all three
            ' together. The engine-hours condition is a fourth, independent row.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Due At Engine Hours", "250"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Alarm Due Day", "15"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Alarm Due Month", "1"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Alarm Due Year", "2020"})


            '------------------------------------------------------------------------------------------------------------------------------------------

            If frmMain.ProductProperties.GoverningMode = GoverningMode_Enum.NoGoverning Then


                ' Both governing branches add the same number of rows. This branch adds 59
                ' Reserved rows, Reserved6 to Reserved64. The other branch adds 4 actuator rows,
                ' 30 Econoseek or Reserved65 to Reserved94 rows, 10 generator governor rows, 8
                ' engine governor rows, 6 start-strategy rows and 1 running-steps row, which is
                ' also 59. Whichever branch runs, the Delimiter row and every Strings row after it
                ' keep the same row index. Adding or removing a governing row on one side needs a
                ' matching Reserved row change on the other.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved6", "0"})
                ' Every placeholder in this run holds 0 and the names run without gaps. The
                ' highest number minus the lowest plus one, 64 - 6 + 1, therefore gives the 59
                ' rows this branch must add.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved7", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved8", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved9", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved10", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved11", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved12", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved13", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved14", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved15", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved16", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved17", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved18", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved19", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved20", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved21", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved22", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved23", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved24", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved25", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved26", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved27", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved28", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved29", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved30", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved31", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved32", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved33", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved34", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved35", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved36", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved37", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved38", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved39", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved40", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved41", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved42", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved43", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved44", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved45", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved46", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved47", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved48", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved49", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved50", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved51", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved52", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved53", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved54", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved55", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved56", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved57", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved58", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved59", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved60", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved61", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved62", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved63", "0"})
                ' On an empty table this last Reserved row is index 502, the same index Running
                ' Steps takes in the other branch.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved64", "0"})


            Else


                ' Reached for every governing mode other than NoGoverning. The Governing Mode row
                ' below always defaults to Fixed Speed here, whichever mode the product reports.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"Rotary Actuator", "General", "Actuator Application", "As Start/Stop Device"})
                ' The actuator rows open a new section, Rotary Actuator. Its first group is named
                ' General, the third use of that name after Module and Timers.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Actuator Speed", "4"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Actuator Direction (towards stop)", "Anti Clockwise"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Governing Mode", "Fixed Speed"})

                ' Only Econoseek adds its eight settings and the eleven-point RPM-load table.
                ' Every other mode that reaches this point gets 30 Reserved rows instead, but
                ' still gets the actuator, governor and start-strategy rows that follow.
                If frmMain.ProductProperties.GoverningMode = GoverningMode_Enum.Econoseek Then

                    ' RPM Recovery is 1500, the same speed used by most points in the table below.
                    ' The entry and exit load limits are both 100, and the step-up and step-down
                    ' rates are both 10.
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Econoseek", "RPM Recovery", "1500"})
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Low Voltage Recovery", "300"})
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Low Load Limit Entry", "100"})
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Low Load Limit Exit", "100"})
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Recovery Time", "10"})
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Voltage Low Saturation", "300"})
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "RPM Stepup Rate", "10"})
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "RPM Stepdown Rate", "10"})


                    ' Eleven RPM and load pairs, each RPM row followed by its load row. Points 1
                    ' to 9 are all 1500 RPM at 10. Point 10 drops to 1450 RPM at 95, and point 11
                    ' is 1500 RPM at 100.
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "RPM-load Table", "RPM R1", "1500 "})
                    ' Several values here carry a leading or trailing space, such as 1500 with a
                    ' space after it and 10 with one before. The spaces are stored as part of each
                    ' string, so an exact text comparison with 1500 or 10 does not match them.
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Load L1", " 10"})
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "RPM R2", " 1500"})
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Load L2", "10 "})
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "RPM R3", " 1500"})
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Load L3", "10 "})
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "RPM R4", " 1500"})
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Load L4", "10 "})
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "RPM R5", "1500 "})
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Load L5", " 10"})
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "RPM R6", "1500 "})
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Load L6", "10 "})
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "RPM R7", "1500 "})
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Load L7", "10 "})
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "RPM R8", " 1500"})
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Load L8", "10 "})
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "RPM R9", " 1500"})
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Load L9", " 10"})
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "RPM R10", " 1450"})
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Load L10", " 95"})
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "RPM R11", " 1500"})
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Load L11", " 100"})

                Else


                    ' These 30 Reserved rows take the place of the 8 Econoseek settings and the 22
                    ' RPM-load rows. They keep this inner branch the same length as the Econoseek
                    ' branch, so the rows from Generator EGov Config onward sit at the same index
                    ' in both cases.
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved65", "0"})
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved66", "0"})
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved67", "0"})
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved68", "0"})
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved69", "0"})
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved70", "0"})
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved71", "0"})
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved72", "0"})

                    ' The blank lines split the thirty placeholders into runs of 8, 8, 8 and 6.
                    ' The table keeps no trace of these runs; only the Reserved numbers give their
                    ' order.
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved73", "0"})
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved74", "0"})
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved75", "0"})
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved76", "0"})
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved77", "0"})
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved78", "0"})
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved79", "0"})
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved80", "0"})

                    frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved81", "0"})
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved82", "0"})
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved83", "0"})
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved84", "0"})
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved85", "0"})
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved86", "0"})
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved87", "0"})
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved88", "0"})

                    frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved89", "0"})
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved90", "0"})
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved91", "0"})
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved92", "0"})
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved93", "0"})
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved94", "0"})


                End If


                ' The generator and engine governor blocks default alike: target speed 500, and
                ' every gain, friction setoff, gain-schedule trigger and loading factor at 0. The
                ' generator block also has droop 0, matching its Fixed Speed (0 % Droop)
                ' selection.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Generator EGov Config", "Set Speed Selection", "Fixed Speed (0 % Droop)"})
                ' Target speed 500 is written in both governor blocks. It differs from the 1500
                ' RPM used by Econoseek, and nothing in this method ties the two together.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Gen Droop %", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Gen EGov Target Speed", "500"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Gen EGov Proportional Gain", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Gen EGov Integral Gain", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Gen EGov Derivative Gain", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Gen EGov Friction Setoff", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Gen EGov Gain schedule trigger (%)", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Gen EGov Loading Factor", "0"})

                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Gen EGov Unloading Factor", "0"})

                ' The engine block repeats the generator block's eight rows from target speed on.
                ' It has no Set Speed Selection row and no droop row, so it is two rows shorter.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Engine EGov Configuration", "Engine EGov Target Speed", "500"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Engine EGov Proportional Gain", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Engine EGov Integral Gain", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Engine EGov Derivative Gain", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Engine EGov Friction Setoff", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Engine EGov Gain schedule trigger (%)", "0"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Engine EGov Loading Factor", "0"})

                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Engine EGov Unloading Factor", "0"})

                ' Initial Low Speed 1100 lies below the 1400 RPM under-speed threshold set under
                ' Engine. Both are plain strings, and nothing here checks how they compare.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Engine Start Strategy", "Cranking Steps", "50"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Initial Low Speed Delay", "2"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Initial Low Speed", "1100"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "PID Trigger Speed", "100"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Ramp Up Time", "3"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "PID On Time", "3"})

                ' Running Steps is 100, against 50 Cranking Steps above. Counting from an empty
                ' table, this row is index 502. The Delimiter right after it is therefore index
                ' 503 on every path, and the method adds 525 rows in total.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Start / Stop Device Config", "Running Steps", "100"})

            End If


            ' Ends the parameter rows; the Strings section follows and is added for every device.
            ' The optional branches above add equal row counts (4 and 4, 1 and 1, 59 and 59), so
            ' this row has the same index whatever PFCRelays, MPUSupport and GoverningMode are.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Delimiter", "|END|"})

            'Strings Module

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"Strings", "General", "Dig IN A", "Auxiliary Input A"})
            ' One display label for each of the sixteen digital inputs A to P, in the same letter
            ' order as the input slots above. Each default is Auxiliary Input followed by the
            ' letter.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Dig IN B", "Auxiliary Input B"})
            ' The labels run through P without a break. Removing one would shift the sensor name
            ' rows that follow them.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Dig IN C", "Auxiliary Input C"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Dig IN D", "Auxiliary Input D"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Dig IN E", "Auxiliary Input E"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Dig IN F", "Auxiliary Input F"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Dig IN G", "Auxiliary Input G"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Dig IN H", "Auxiliary Input H"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Dig IN I", "Auxiliary Input I"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Dig IN J", "Auxiliary Input J"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Dig IN K", "Auxiliary Input K"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Dig IN L", "Auxiliary Input L"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Dig IN M", "Auxiliary Input M"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Dig IN N", "Auxiliary Input N"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Dig IN O", "Auxiliary Input O"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Dig IN P", "Auxiliary Input P"})


            ' Default names for sensors S1 to S4 and the profile. These are the last rows and come
            ' after the Delimiter.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Sensor S1 Name", "S1 Sensor"})
            ' The default names match the group text used for S1, S2 and S4 above. S3's block used
            ' the 4-20mA / 0-5V Sensor group, yet its default name is still S3 Sensor.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Sensor S2 Name", "S2 Sensor"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Sensor S3 Name", "S3 Sensor"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Sensor S4 Name", "S4 Sensor"})
            ' Profile Name is the final row. On an empty table it is index 524.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Profile Name", "Profile 1"})


        Catch ex As Exception

            ' The exception itself is not reported; the caller only sees False.
            Return False

        End Try

        ' Reached only when every Rows.Add above has succeeded.
        Return True

    End Function


End Module
