' Fills the first table of the main form's dataset with a fixed default parameter set, one row per
' setting, each row holding four strings: top-level section, subsection, parameter name and
' default value. The section and subsection cells are filled only on the first row of each group
' and left blank on the rows after it, so grouping depends on row order. Rows up to the one named
' "Delimiter", whose value is "|END|", hold settings. The rows after it hold display text for the
' inputs, the sensor names and the profile name. The function returns True once every row has been
' appended, and False if any step throws.
Partial Module M_GC2100_R1

    ''' <summary>
    ''' Appends 454 rows, numbered 0 to 453, to a table that must already exist as Tables(0) with at
    ''' least four columns. It does not clear the table first, so calling it twice leaves two copies
    ''' of every row. The 'Row n' comments match the real row index only when the table starts
    ''' empty. Names such as "Source", "Polarity" or "R1" repeat under many subsections, so a row
    ''' can be identified only by its position or by the last non-blank subsection above it. Row 9
    ''' "Modbus Slave ID", for example, belongs to "RS485 Communication", which is named on row 8.
    ''' </summary>
    Public Function InitXmlDataTable_2_0() As Boolean
        ' A single Try covers the rename and every Rows.Add call, and nothing is undone if one of
        ' them throws. If the table has fewer than four columns, the first Rows.Add raises
        ' ArgumentException and no rows are added. If a column type or constraint rejects a value
        ' partway through, the rows added before that value stay in the table. The exception is
        ' caught and discarded, so the caller learns only that the call failed, not which row
        ' failed.
        Try
            ' Runs before any row is added, so a missing Tables(0), or another table in the
            ' dataset that already uses this name, fails here with the table still unchanged. The
            ' name becomes the row element name if the dataset is later written with
            ' DataSet.WriteXml. The calibration blocks that follow are stored as alternating pairs
            ' of rows, ten pairs to a block. For example, rows 87 to 106 hold R1 "10" / V1 "0"
            ' through R10 "96" / V10 "5", and rows 122 to 141 hold R1 "14" / L1 "0" through R10
            ' "184" / L10 "100". The S1 and S2 pairs are a single space " ", while the three Alarm
            ' Due rows are the empty string "", so the two kinds of value differ.
            frmMain.FileSavingDataSet.Tables(0).TableName = "Parameter_set_v2_0"

            'Row 0
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Module", "General", "Power On Mode", "Manual")

            'Row 1
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power On Lamp Test", "Enable")

            'Row 2
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Deep Sleep Mode", "Enable")

            'Row 3
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Histogram", "Enable")

            'Row 4
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto Clear Warnings", "Enable")

            'Row 5
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Language Support", "English")

            'Row 6
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Display", "Contrast", "50")

            'Row 7
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power Save Mode", "Enable")

            'Row 8
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "RS485 Communication", "Comm Mode", "None")

            'Row 9
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Modbus Slave ID", "26")

            'Row 10
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Modbus Baudrate", "9600")

            'Row 11
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Parity", "None")

            'Row 12
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "BTS", "Battery Mon", "Enable")

            'Row 13
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Batt Threshold", "2.0")

            'Row 14
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Batt Mon Delay", "2.0")

            'Row 15
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Batt Genset Run Time", "1")

            'Row 16
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Cyclic Mode", "Cyclic Mode", "Enable")

            'Row 17
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset Off Duration", "1")

            'Row 18
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset On Duration", "1")

            'Row 19
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Auto Exercise", "Event 1", "Enable")

            'Row 20
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Event Occurance", "Monthly")

            'Row 21
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Event Day", "Monday")

            'Row 22
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Start Time", "1200")

            'Row 23
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dg On Duration", "5")

            'Row 24
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Transfer", "Enable")

            'Row 25
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Auto Exercise", "Event 2", "Enable")

            'Row 26
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Event Occurance", "Monthly")

            'Row 27
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Event Day", "Monday")

            'Row 28
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Start Time", "1200")

            'Row 29
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dg On Duration", "5")

            'Row 30
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Transfer", "Enable")

            'Row 31
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(" Digital Inputs", "Digital Input A", "Source", "Not Used")

            'Row 32
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")

            'Row 33
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")

            'Row 34
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")

            'Row 35
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            'Row 36
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input B", "Source", "Not Used")

            'Row 37
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")

            'Row 38
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")

            'Row 39
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")

            'Row 40
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            'Row 41
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input C", "Source", "Not Used")

            'Row 42
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")

            'Row 43
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")

            'Row 44
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")

            'Row 45
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            'Row 46
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input D", "Source", "Not Used")

            'Row 47
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")

            'Row 48
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")

            'Row 49
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")

            'Row 50
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            'Row 51
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input E", "Source", "Not Used")

            'Row 52
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")

            'Row 53
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")

            'Row 54
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")

            'Row 55
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            'Row 56
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input F", "Source", "Not Used")

            'Row 57
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")

            'Row 58
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")

            'Row 59
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")

            'Row 60
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            'Row 61
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input G", "Source", "Not Used")

            'Row 62
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")

            'Row 63
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")

            'Row 64
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")

            'Row 65
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            'Row 66
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input H", "Source", "Not Used")

            'Row 67
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")

            'Row 68
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")

            'Row 69
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")

            'Row 70
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            'Row 71
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input I", "Source", "Not Used")

            'Row 72
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")

            'Row 73
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")

            'Row 74
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")

            'Row 75
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            'Row 76
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Analog Inputs", "LOP / DIG IN J", "Sensor Selection", "Not Used")

            'Row 77
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")

            'Row 78
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")

            'Row 79
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")

            'Row 80
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")

            'Row 81
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

            'Row 82
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Shutdown", "Enable")

            'Row 83
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Shutdown threshold (bar)", "10")

            'Row 84
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Warning", "Enable")

            'Row 85
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Warning threshold (bar)", "15")

            'Row 86
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Sensor Open Ckt Alarm", "None")

            'Row 87
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R1", "10")

            'Row 88
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V1", "0")

            'Row 89
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R2", "30")

            'Row 90
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V2", "1")

            'Row 91
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R3", "48")

            'Row 92
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V3", "2")

            'Row 93
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R4", "64")

            'Row 94
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V4", "3")

            'Row 95
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R5", "80")

            'Row 96
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V5", "4")

            'Row 97
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R6", "96")

            'Row 98
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V6", "5")

            'Row 99
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R7", "96")

            'Row 100
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V7", "5")

            'Row 101
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R8", "96")

            'Row 102
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V8", "5")

            'Row 103
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R9", "96")

            'Row 104
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V9", "5")

            'Row 105
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R10", "96")

            'Row 106
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V10", "5")

            'Row 107
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fuel Level / DIG IN K", "Sensor selection", "Fuel Level sensor")

            'Row 108
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")

            'Row 109
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")

            'Row 110
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")

            'Row 111
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")

            'Row 112
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            'Row 113
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")

            'Row 114
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Fuel Level Shutdown threshold (%)", "10")

            'Row 115
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Fuel Level Warning", "Enable")

            'Row 116
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Fuel Level Warning threshold (%)", "15")

            'Row 117
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Tank Capacity(Ltr)", "50")

            'Row 118
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")

            'Row 119
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50")

            'Row 120
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LFL Open Ckt Action", "None")

            'Row 121
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor Reference", "Enable")


            'Row 122
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R1", "14")

            'Row 123
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L1", "0")

            'Row 124
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R2", "22")

            'Row 125
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L2", "10")

            'Row 126
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R3", "37")

            'Row 127
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L3", "20")

            'Row 128
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R4", "74")

            'Row 129
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L4", "30")

            'Row 130
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R5", "110")

            'Row 131
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L5", "40")

            'Row 132
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R6", "139")

            'Row 133
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L6", "50")

            'Row 134
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R7", "159")

            'Row 135
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L7", "60")

            'Row 136
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R8", "171")

            'Row 137
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L8", "70")

            'Row 138
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R9", "174")

            'Row 139
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L9", "80")

            'Row 140
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R10", "184")

            'Row 141
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L10", "100")

            'Row 142
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine Temp / DIG IN L", "Sensor selection", "Engine temperature Sensor")

            'Row 143
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")

            'Row 144
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")

            'Row 145
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")

            'Row 146
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")

            'Row 147
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            'Row 148
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shutdown", "Enable")

            'Row 149
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shutdown Threshold", "110")

            'Row 150
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warning", "None")

            'Row 151
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warning Threshold", "25")

            'Row 152
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Open Ckt Alarm", "None")


            'Row 153
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R1", "35")

            'Row 154
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T1", "125")

            'Row 155
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R2", "50")

            'Row 156
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T2", "110")

            'Row 157
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R3", "70")

            'Row 158
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T3", "100")

            'Row 159
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R4", "93")

            'Row 160
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T4", "90")

            'Row 161
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R5", "120")

            'Row 162
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T5", "85")

            'Row 163
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R6", "220")

            'Row 164
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T6", "65")

            'Row 165
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R7", "458")

            'Row 166
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T7", "45")

            'Row 167
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R8", "700")

            'Row 168
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T8", "35")

            'Row 169
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R9", "850")

            'Row 170
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T9", "30")

            'Row 171
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R10", "1000")

            'Row 172
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T10", "25")

            'Row 173
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "S1 SENSOR / Dig IN M", "Sensor Selection", "Resistive")

            'Row 174
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")

            'Row 175
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")

            'Row 176
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")

            'Row 177
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")

            'Row 178
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

            'Row 179
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Threshold Type", "Less Than Threshold")

            'Row 180
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shutdown", "Enable")

            'Row 181
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shutdown Threshold", "10")

            'Row 182
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warning", "None")

            'Row 183
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warning Threshold", "20")

            'Row 184
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Open Ckt Alarm", "None")


            'Row 185
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shelt Temp Threhold", "110")

            'Row 186
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shelt Temp Hysteresis", "10")

            'Row 187
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shelt Temp Mon Delay", "Enable")

            'Row 188
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shelt Temp Run Duration", "Enable")

            'Row 189
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 R1", " ")

            'Row 190
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 V1", " ")

            'Row 191
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 R2", " ")

            'Row 192
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 V2", " ")

            'Row 193
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 R3", " ")

            'Row 194
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 V3", " ")

            'Row 195
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 R4", " ")

            'Row 196
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 V4", " ")

            'Row 197
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 R5", " ")

            'Row 198
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 V5", " ")

            'Row 199
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 R6", " ")

            'Row 200
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 V6", " ")

            'Row 201
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 R7", " ")

            'Row 202
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 V7", " ")

            'Row 203
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 R8", " ")

            'Row 204
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 V8", " ")

            'Row 205
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 R9", " ")

            'Row 206
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 V9", " ")

            'Row 207
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 R10", " ")

            'Row 208
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 V10", " ")


            'Row 209
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "S2 SENSOR / Dig IN N", "Sensor Selection", "Resistive")

            'Row 210
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")

            'Row 211
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")

            'Row 212
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")

            'Row 213
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")

            'Row 214
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

            'Row 215
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Threshold Type", "Less Than Threshold")

            'Row 216
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shutdown", "Enable")

            'Row 217
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shutdown Threshold", "10")

            'Row 218
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warning", "None")

            'Row 219
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warning Threshold", "20")

            'Row 220
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Open Ckt Alarm", "None")


            'Row 221
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 R1", " ")

            'Row 222
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 V1", " ")

            'Row 223
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 R2", " ")

            'Row 224
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 V2", " ")

            'Row 225
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 R3", " ")

            'Row 226
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 V3", " ")

            'Row 227
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 R4", " ")

            'Row 228
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 V4", " ")

            'Row 229
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 R5", " ")

            'Row 230
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 V5", " ")

            'Row 231
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 R6", " ")

            'Row 232
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 V6", " ")

            'Row 233
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 R7", " ")

            'Row 234
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 V7", " ")

            'Row 235
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 R8", " ")

            'Row 236
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 V8", " ")

            'Row 237
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 R9", " ")

            'Row 238
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 V9", " ")

            'Row 239
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 R10", " ")

            'Row 240
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 V10", " ")

            'Row 241
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "S3 SENSOR / Dig IN O", "Sensor Selection", "Not Used")

            'Row 242
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")

            'Row 243
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")

            'Row 244
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")

            'Row 245
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")

            'Row 246
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

            'Row 247
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Threshold Type", "Less Than Threshold")

            'Row 248
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shutdown", "Enable")

            'Row 249
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shutdown Threshold", "10")

            'Row 250
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warning", "None")

            'Row 251
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warning Threshold", "20")

            'Row 252
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Open Ckt Alarm", "None")


            'Row 253
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 I1", "10")

            'Row 254
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 V1", "0")

            'Row 255
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 I2", "30")

            'Row 256
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 V2", "1")

            'Row 257
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 I3", "48")

            'Row 258
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 V3", "2")

            'Row 259
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 I4", "64")

            'Row 260
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 V4", "3")

            'Row 261
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 I5", "80")

            'Row 262
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 V5", "4")

            'Row 263
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 I6", "96")

            'Row 264
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 V6", "5")

            'Row 265
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 I7", "96")

            'Row 266
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 V7", "5")

            'Row 267
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 I8", "96")

            'Row 268
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 V8", "5")

            'Row 269
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 I9", "96")

            'Row 270
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 V9", "5")

            'Row 271
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 I10", "96")

            'Row 272
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 V10", "5")


            'Row 273
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "S4 SENSOR / Dig IN P", "Sensor Selection", "Not Used")

            'Row 274
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")

            'Row 275
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")

            'Row 276
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")

            'Row 277
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")

            'Row 278
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

            'Row 279
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Threshold Type", "Less Than Threshold")

            'Row 280
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shutdown", "Enable")

            'Row 281
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shutdown Threshold", "10")

            'Row 282
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warning", "None")

            'Row 283
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warning Threshold", "20")

            'Row 284
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Open Ckt Alarm", "None")


            'Row 285
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 I1", "10")

            'Row 286
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 V1", "0")

            'Row 287
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 I2", "30")

            'Row 288
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 V2", "1")

            'Row 289
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 I3", "48")

            'Row 290
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 V3", "2")

            'Row 291
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 I4", "64")

            'Row 292
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 V4", "3")

            'Row 293
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 I5", "80")

            'Row 294
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 V5", "4")

            'Row 295
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 I6", "96")

            'Row 296
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 V6", "5")

            'Row 297
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 I7", "96")

            'Row 298
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 V7", "5")

            'Row 299
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 I8", "96")

            'Row 300
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 V8", "5")

            'Row 301
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 I9", "96")

            'Row 302
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 V9", "5")

            'Row 303
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 I10", "96")

            'Row 304
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 V10", "5")

            'Row 305
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Outputs", "Digital Output A", "Source", "Disable")

            'Row 306
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "De-energise")

            'Row 307
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output B", "Source", "Disable")

            'Row 308
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "De-energise")

            'Row 309
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output C", "Source", "Disable")

            'Row 310
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "De-energise")

            'Row 311
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output D", "Source", "Disable")

            'Row 312
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "De-energise")

            'Row 313
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output E", "Source", "Disable")

            'Row 314
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "De-energise")

            'Row 315
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output F", "Source", "Disable")

            'Row 316
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "De-energise")

            'Row 317
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output G", "Source", "Disable")

            'Row 318
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "De-energise")

            'Row 319
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Timers", "Cranking", "Crank Hold Time (sec)", "5")

            'Row 320
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Crank Rest Time (sec)", "5")

            'Row 321
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Manual Start Delay (sec)", "5")

            'Row 322
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto Start Delay (sec)", "5")

            'Row 323
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "General", "Safety Monotoring Delay (sec)", "10")

            'Row 324
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains Detect Delay (sec)", "2")

            'Row 325
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alternator Detect Delay (sec)", "3")

            'Row 326
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warm-up Delay (sec)", "5")

            'Row 327
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Return To Mains Delay (sec)", "5")

            'Row 328
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Cooling Time (sec)", "5")

            'Row 329
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Stop Action Time (sec)", "5")

            'Row 330
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Additional Stopping Time (sec)", "5")

            'Row 331
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Transfer Delay (sec)", "5")

            'Row 332
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power Save Mode Delay (sec)", "30")


            'Row 333
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Screen Changeover Time (sec)", "5")

            'Row 334
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Deep Sleep Time", "5")

            'Row 335
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Sounder Alarm Time (sec)", "60")

            'Row 336
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Test Mode Time (min)", "600")

            'Row 337
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto Config Mode Exit", "100")

            'Row 338
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Generator", "Alternator Config", "Alternator Present", "Yes")

            'Row 339
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Number of Poles", "4")

            'Row 340
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alt AC System", "1 Phase")

            'Row 341
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Min Healthy Voltage (volt)", "200")

            'Row 342
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Min Healthy Frequency (Hz)", "50")

            'Row 343
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")

            'Row 344
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")

            'Row 345
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto Load Transfer", "Disable")

            'Row 346
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Voltage Monitoring", "UV Shutdown Enable", "Yes")

            'Row 347
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UV Shutdown Threshold (volt)", "180")

            'Row 348
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UV Warning Enable", "No")

            'Row 349
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UV Warning Threshold (volt)", "180")

            'Row 350
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Shutdown Enable", "Yes")

            'Row 351
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Shutdown Threshold (volt)", "260")

            'Row 352
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Warning Enable", "No")

            'Row 353
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Warning Threshold(volt)", "260")

            'Row 354
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Frequency Monitoring", "UF Shutdown Enable", "Yes")

            'Row 355
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UF Shutdown Threshold (Hz)", "45")

            'Row 356
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UF Warning Enable", "No")

            'Row 357
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UF Warning Threshold (Hz)", "45")

            'Row 358
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Shutdown Enable", "Yes")

            'Row 359
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Shutdown Threshold (Hz)", "55")

            'Row 360
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Warning Enable", "No")

            'Row 361
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Warning Threshold (Hz)", "55")

            'Row 362
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Current monitoring", "CT Ratio", "200")

            'Row 363
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Action", "Shutdown")

            'Row 364
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Threshold (Amp)", "120")

            'Row 365
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Delay (sec)", "10")

            'Row 366
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "CT Location", "On Alt Output Cable")

            'Row 367
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Earth CT Ratio", "Earth CT Ratio", "40")

            'Row 368
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Leak Current Action", "Shutdown")

            'Row 369
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Leak Current Threshold", "30")

            'Row 370
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Leak Current Delay (sec)", "30")

            'Row 371
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Load Monitoring", "Generator Rating (kW)", "40")

            'Row 372
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-load Action", "Shutdown")

            'Row 373
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Monitoring Threshold (%)", "110")

            'Row 374
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-load Delay time (sec)", "30")

            'Row 375
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Action", "Shutdown")

            'Row 376
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Threshold (%)", "10")

            'Row 377
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Delay (sec)", "10")


            'Row 378
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Enable")

            'Row 379
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "10")

            'Row 380
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Mains", "Mains Config", "Mains Monitoring", "Disable")

            'Row 381
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains AC system", "3 Phase")

            'Row 382
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")

            'Row 383
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")

            'Row 384
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under-voltage Monitoring", "Monitoring Enable", "Enable")

            'Row 385
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-voltage Trip (Volt)", "150")

            'Row 386
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-voltage Return (Volt)", "180")

            'Row 387
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over-voltage Monitoring", "Monitoring Enable", "Enable")

            'Row 388
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-voltage Trip (Volt)", "280")

            'Row 389
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-voltage Return (Volt)", "250")

            'Row 390
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under-frequency Monitoring", "Monitoring Enable", "Enable")

            'Row 391
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-frequency Trip (Hz)", "20")

            'Row 392
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-frequency Return (Hz)", "30")

            'Row 393
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over-frequency Monitoring", "Monitoring Enable", "Enable")

            'Row 394
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-frequency Trip (Hz)", "65")

            'Row 395
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-frequency Return (Hz)", "60")

            'Row 396
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start Attempts", "3")

            'Row 397
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On LOP Sensor", "Enable")

            'Row 398
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect Pressure Threshold (bar)", "4")

            'Row 399
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mon Pres Switch Before Start", "Enable")

            'Row 400
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mon Pres Sensor Before Start", "Enable")

            'Row 401
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On LLOP Switch", "Enable")

            'Row 402
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LLOP Switch Transient Time (sec)", "4")

            'Row 403
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alternator Frequency (Hz)", "20")

            'Row 404
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Speed (RPM)", "600")

            'Row 405
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On Charging Alt Voltage", "Enable")

            'Row 406
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Charging Alt Voltage Threshold", "1")

            'Row 407
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")

            'Row 408
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "110")

            'Row 409
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Shutdown", "Enable")

            'Row 410
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Threshold (RPM)", "700")

            'Row 411
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Delay (sec)", "3")

            'Row 412
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-speed Threshold (RPM)", "1600")

            'Row 413
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-speed Delay (sec)", "3")

            'Row 414
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gross Over-speed Threshold (%)", "100")

            'Row 415
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery voltage action", "Warning")

            'Row 416
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")

            'Row 417
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")

            'Row 418
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Action", "Warning")

            'Row 419
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")

            'Row 420
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")

            'Row 421
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Charging Alt Monitoring", "Charging Alt Fail Action", "Shutdown")

            'Row 422
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Chrg Alt Fail Threshold (volt)", "10")

            'Row 423
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Chrg Alt Fail Delay (sec)", "30")

            'Row 424
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Preheat", "Preheat Timer (sec)", "0")

            'Row 425
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temperature Limit", "Disable")

            'Row 426
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temperature Limit (degC)", "60")

            'Row 427
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Maintenance", "Filter", "Alarm Action", "Notification")

            'Row 428
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Due At Engine Hours", "100")

            'Row 429
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Day", "")

            'Row 430
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Month", "")

            'Row 431
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Year", "")

            'Row 432
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Delimiter", "|END|")

            'Row 433''''''''''''''''Strings Start from here'''''''''''''''''''
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Strings", "General", "Dig IN A", "Auxiliary Input A")

            'Row 434
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN B", "Auxiliary Input B")

            'Row 435
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN C", "Auxiliary Input C")

            'Row 436
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN D", "Auxiliary Input D")

            'Row 437
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN E", "Auxiliary Input E")

            'Row 438
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN F", "Auxiliary Input F")

            'Row 439
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN G", "Auxiliary Input G")

            'Row 440
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN H", "Auxiliary Input H")

            'Row 441
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN I", "Auxiliary Input I")

            'Row 442
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN J", "Auxiliary Input J")

            'Row 443
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN K", "Auxiliary Input K")

            'Row 444
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN L", "Auxiliary Input L")

            'Row 445
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN M", "Auxiliary Input M")

            'Row 446
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN N", "Auxiliary Input N")

            'Row 447
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN O", "Auxiliary Input O")

            'Row 448
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN P", "Auxiliary Input P")

            'Row 449
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Sensor S1 Name", "S1 Sensor")

            'Row 450
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Sensor S2 Name", "S2 Sensor")

            'Row 451
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Sensor S3 Name", "S3 Sensor")

            'Row 452
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Sensor S4 Name", "S4 Sensor")

            'Row 453
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Profile Name", "Profile 1")
        Catch ex As Exception

            ' Reached for any exception raised inside the Try, whether in the rename or in any
            ' Rows.Add. Rows that were already appended stay in the table, so a False result can
            ' come with a partly filled table.
            Return False
        End Try

        ' Reached only when the rename and all 454 appends have succeeded, ending with the
        ' "Profile Name" row at index 453 if the table started empty. Any rows that were in the
        ' table before the call stay ahead of these.
        Return True
    End Function

End Module
