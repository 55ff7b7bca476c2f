Partial Module M_GC1204__R1

    ''' <summary>
    ''' Adds one row per parameter in display order. A row is identified by its position, or by its
    ''' group together with its name, never by name alone. "General", "Fuel Level Sensor", "Source",
    ''' "Target Speed", "Engine Hours" and "Reserved Parameter" each occur more than once.
    ''' </summary>
    Public Function InitialiseDataTable_GC1204_R1() As Object
        ' Rows are appended to whatever the first table already holds. The table must therefore
        ' exist with four columns (tab, group, parameter, default) and should be empty. Rows.Add
        ' throws ArgumentException when given more values than there are columns, and a second
        ' call would list every parameter twice.
        frmMain.DataSet_string.Tables(0).TableName = frmMain.ProductProperties.FileName

        ' Only the first row of a tab or group fills in that cell; the rows that follow leave it
        ' empty. Inserting or removing a row shifts the position of every row after it.
        frmMain.DataSet_string.Tables(0).Rows.Add("Module", "General", "PowerOn Mode", "Stop")
        ' Empty tab and group cells place this row and the next two under Module and General, the
        ' group opened by the PowerOn Mode row above.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "PowerOn Lamp Test", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Communication Mode", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Enable", "Disable")
        ' Display opens a new group inside the Module tab. The tab cell stays empty because the
        ' tab name was written once, on the PowerOn Mode row.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Display", "Display Contrast (%)", "50")
        ' Power Save enable starts on. Its 30 second Power Save Mode Delay sits on the Timers tab
        ' under General, so anyone looking for both settings must check two tabs.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save enable", "Enable")
        ' Engine ID falls under the Display group because its group cell is empty. Unlike its
        ' neighbours, its default is free text rather than a choice or a number.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine ID", "ABXPW3505CD")
        ' Kept as text so the leading zeros survive.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Phone Numbers", "Server Number", "0000000000")
        ' Like Server Number, this default is ten zero characters kept as text. Owner Number on
        ' the next line repeats the same value.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Dealer Number", "0000000000")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Owner Number", "0000000000")
        ' The three MODBUS rows form the Communication group. All three defaults are digits held
        ' as strings, so 9600 is text here, not an integer.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Communication", "MODBUS Slave ID", "2")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Baudrate", "9600")
        ' Parity is given as the code "1" rather than a word such as the "Enable" or "Disable"
        ' used by most choice rows above.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Parity", "1")
        ' This action row opens the Pressure Monitoring group. The threshold and open circuit rows
        ' that follow share it through their empty group cells.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Pressure Monitoring", "Low Oil Pressure Action", "Shutdown")
        ' Given as the text "2.0". Like every default here, it is stored as a string, not a
        ' number.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Oil Pressure Threshold (bar)", "2.0")
        ' This default comes from the DISABLE_MODE constant rather than a literal, so changing
        ' that constant changes this default too.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Oil Pressure Open Circuit Alarm", DISABLE_MODE)
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Temperature Monitoring", "High Engine Temp Action", "Shutdown")
        ' The 110 deg C threshold equals the T2 point of the Engine Temp Sensor calibration rows,
        ' which pair it with R2 = 50. The two are independent strings, and editing one does not
        ' update the other.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Engine Temperature Threshold (deg C)", "110")
        ' The temperature open circuit alarm starts as "Enable", whereas the matching oil pressure
        ' alarm above takes DISABLE_MODE.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temperature Circuit Open Alarm", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Action", "None")
        ' With the 100 litre tank on the next line, 10 percent works out to 10 litres. Raising the
        ' capacity to 200 would make the same 10 percent equal 20 litres.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Fuel Level Action Threshold (%)", "10")
        ' Capacity is a whole number of litres held as text. The Fuel Level Sensor calibration
        ' rows further down use L values from 0 to 100 and do not refer to this capacity.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Tank Capacity(Litre)", "100")
        ' Fuel Theft Alarm starts as "Enable" even though the Low Fuel Level Action above starts
        ' as "None". The two are separate rows and neither value follows the other.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")


        '--------------------------------------------------INPUTS------------------------------------------------------------
        '                        Tab                      Group Name       Parameter Name        Default Value
        frmMain.DataSet_string.Tables(0).Rows.Add("Inputs", "Digital Input A", "Source", "Not Used")
        ' Each of the eight digital input groups, A to H, has these five rows in this order with
        ' identical defaults. Adding a sixth row to one group would shift every later group down
        ' by one position.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
        ' Every digital input starts with Source "Not Used", so this "Shutdown" action is stored
        ' alongside an input that begins unused.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
        ' The delay is the text "1", in seconds according to the unit in its name.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
        ' -------------------
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input B", "Source", "Not Used")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
        ' -------------------
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input C", "Source", "Not Used")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
        ' -------------------
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input D", "Source", "Not Used")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
        ' -----------------
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input E", "Source", "Not Used")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
        ' -----------------
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Lube Oil Pressure Sensor", "Sensor Selection", "Lube Oil Pressure Sensor")
        ' Digital Input F follows a single-row Lube Oil Pressure Sensor group, so inputs E and F
        ' are not adjacent by position. The same pattern puts a one-row sensor group before inputs
        ' G and H.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input F", "Source", "Not Used")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
        ' -----------------
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Temperature Sensor", "Sensor selection", "Engine temperature Sensor")
        ' The sensor row just above spells "Sensor selection" with a lower-case s, while the Lube
        ' Oil Pressure Sensor row spells "Sensor Selection". An exact, case-sensitive match on the
        ' name must follow each row's own spelling.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input G", "Source", "Not Used")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
        ' -----------------
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Level Sensor", "Sensor selection", "Fuel Level sensor")
        ' The single-row "Fuel Level Sensor" group above shares its name with the calibration
        ' group further down, though the two hold different parameters.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input H", "Source", "Not Used")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
        ' ----------CALIBRATION-----------------------
        frmMain.DataSet_string.Tables(0).Rows.Add("", "LOP Sensor", "R1", "10")
        ' The LOP Sensor group holds ten R and P pairs, each R row directly followed by its P row,
        ' for twenty rows in all. R rises from 10 to 96 as P rises from 0 to 5.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P1", "0")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R2", "30")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P2", "1")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R3", "48")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P3", "2")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R4", "64")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P4", "3")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R5", "80")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P5", "4")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R6", "96")
        ' From the sixth pair on, every pair repeats R = 96 with P = 5. Pairs seven to ten
        ' therefore add no new point, yet they still occupy eight rows between them.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P6", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R7", "96")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P7", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R8", "96")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P8", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R9", "96")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P9", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R10", "96")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P10", "5")
        '----------------------
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Temp Sensor", "R1", "35")
        ' This group also has ten pairs, each R row followed by a T row. Here R rises from 35 to
        ' 1000 while T falls from 125 to 25, so the two columns move in opposite directions.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T1", "125")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R2", "50")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T2", "110")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R3", "70")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T3", "100")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R4", "93")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T4", "90")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R5", "120")
        ' Between R5 = 120 and R6 = 220, T drops from 85 to 65. This is a wider R step than any of
        ' the four before it.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T5", "85")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R6", "220")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T6", "65")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R7", "458")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T7", "45")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R8", "700")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T8", "35")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R9", "850")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T9", "30")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R10", "1000")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T10", "25")
        '-----------------------
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Level Sensor", "R1", "14")
        ' This group again has ten pairs, each R row followed by an L row, with R rising from 14
        ' to 184. L climbs in steps of 10 from 0 to 80, then jumps by 20 to reach 100 in the last
        ' pair.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "L1", "0")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R2", "22")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "L2", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R3", "37")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "L3", "20")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R4", "74")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "L4", "30")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R5", "110")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "L5", "40")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R6", "139")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "L6", "50")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R7", "159")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "L7", "60")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R8", "171")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "L8", "70")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R9", "174")
        ' In the last step, L goes from 80 to 100 while R moves only from 174 to 184.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "L9", "80")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R10", "184")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "L10", "100")

        '-------------------------------------------------------------------------------------------------------------------------------
        '-------------------------------------------OUTPUTS-----------------------------------------------------------------------------
        '-------------------------------------------------------------------------------------------------------------------------------
        frmMain.DataSet_string.Tables(0).Rows.Add("Outputs", "Digital Output A", "Source", "Disable")
        ' Each of the six output groups, A to F, holds only Source and Polarity, two rows apiece,
        ' so the Outputs tab adds twelve rows.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High")
        ' ------
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output B", "Source", "Disable")
        ' On this tab "Source" defaults to "Disable", whereas the same parameter name on the
        ' Inputs tab defaults to "Not Used". The same name carries different default wording on
        ' each tab.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High")
        ' ------
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output C", "Source", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High")
        ' ------
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output D", "Source", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High")
        '-----
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output E", "Source", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High")
        '-----
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output F", "Source", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High")
        '-------------------------------------------------------------------------------------------------------------------------------
        '------------------------------------------TIMERS---------------------------------------------------------------------------------
        '-------------------------------------------------------------------------------------------------------------------------------

        frmMain.DataSet_string.Tables(0).Rows.Add("Timers", "Cranking", "Crank time(sec)", "5")
        ' Rest Time belongs to Cranking. Its tab cell stays empty, so it falls on the Timers tab
        ' named on the row above.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Rest Time (sec)", "5")

        ' This is the Timers tab's General group. The twelve rows that follow, across the blank
        ' lines, all stay in it because their group cells are empty.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "General", "Safety Monitoring Delay (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Detect Delay (sec)", "2")
        ' Mains Detect Delay above is 2 s and this Generator Transient Delay is 3 s. Apart from
        ' the power save and deep sleep rows, the General timers below all start at 5 s.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Generator Transient Delay (sec)", "3")

        ' A blank source line does not start a group; only a non-empty group cell does. This row
        ' is therefore still part of General.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warm-Up Delay (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank start delay (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Return To Mains Delay (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Cooling Time (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Stop solenoid hold delay (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Failed to Stop Delay (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Transfer Delay (sec)", "5")

        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode Delay (sec)", "30")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Screen Changeover Time (sec)", "5")
        ' Deep Sleep Mode Delay is 60 s, twice the 30 s power save delay two rows above, even
        ' though Deep Sleep Enable on the Module tab starts as "Disable".
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Mode Delay (sec)", "60")

        ' Engine Start is a separate group inside the Timers tab. Its four delays are whole
        ' seconds stored as text.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Start", "Idle Runtime(sec)", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Speed below idle delay(sec)", "2")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alt excitation pulse(sec)", "3")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alt excitation act delay(sec)", "5")
        '----------------------------------------------------------------------------------------------------------
        ' GENERATOR TAB
        '----------------------------------------------------------------------------------------------------------
        frmMain.DataSet_string.Tables(0).Rows.Add("Generator", "Alternator Configuration", "Alternator Fitted", "Yes")
        ' With 4 poles, speed in rpm is 120 x Hz / 4, so 50 Hz gives 1500 rpm, the governor target
        ' speed. Changing the pole count breaks every frequency and speed pairing below.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Number of Poles", "4")
        ' "1ph 2wire" has no space before "wire", unlike "3ph 4 wire" on the Mains tab. Any text
        ' comparison must use each spelling exactly as written.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "AC System", "1ph 2wire")
        ' The 200 V loading voltage lies between the 180 V under voltage and 260 V over voltage
        ' thresholds. The 50 Hz loading frequency lies between 45 Hz and 55 Hz.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Loading Voltage (volt)", "200")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Loading Frequency (Hz)", "50")
        ' Voltage Monitoring holds four enable and threshold pairs, a shutdown pair and a warning
        ' pair for each of UV and OV, making eight rows in all.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Voltage Monitoring", "UV Shutdown Enable", "Yes")
        ' Shutdown and warning thresholds start equal, with warnings disabled. The same holds for
        ' over voltage and for both frequency pairs.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Shutdown Threshold(volt)", "180")
        ' Warnings start as "No" while shutdowns start as "Yes". These enable rows use Yes and No,
        ' unlike the Enable and Disable used on most other tabs.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Warning Enable", "No")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Warning Threshold(volt)", "180")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Shutdown Enable", "Yes")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Shutdown Threshold(volt)", "260")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Warning Enable", "No")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Warning Threshold(volt)", "260")

        ' At 4 poles, the 45 Hz shutdown is 120 x 45 / 4 = 1350 rpm. That is above the 700 rpm
        ' under speed threshold on the Engine tab.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Frequency Monitoring", "UF Shutdown Enable", "Yes")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Shutdown Threshold(Hz)", "45")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Warning Enable", "No")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Warning Threshold (Hz)", "45")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Shutdown Enable", "Yes")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Shutdown Threshold(Hz)", "55")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Warning Enable", "No")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Warning Threshold(Hz)", "55")
        ' The group name "Current monitoring" has a lower-case m, unlike the other monitoring
        ' groups on this tab, so any match on the group name must keep that case.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Current monitoring", "CT Primary", "200")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Full Load Rating (Amp per phase)", "66")
        ' 120% of the 66 A full load rating is 79.2 A per phase, held for 10 s before the over
        ' current action.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Current Threshold (%)", "120")
        ' This 10 s over current delay is a third of the 30 s overload delay further down.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over current Delay Time (sec)", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Current Action", "Shutdown")
        ' CT Location is the code "0", a number held as text, like the MODBUS parity.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "CT Location", "0")
        ' Load Monitoring takes in both the overload rows and the unbalanced load rows, because no
        ' new group cell appears before the Mains tab.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Load Monitoring", "Generator Rating (KW)", "40")
        ' 110% of the 40 kW rating is 44 kW, held for 30 s before the overload action.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Monitoring Threshold (%)", "110")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Overload Delay Time (sec)", "30")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Overload Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Action", "Shutdown")
        ' Like the over current and overload settings, this threshold has its own delay row, here
        ' 10 s.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Threshold (%)", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Delay (sec)", "10")
        ''''------------MAINS-------------------------
        frmMain.DataSet_string.Tables(0).Rows.Add("Mains", "", "Mains Monitoring", "Disable")
        ' The Mains tab row above leaves its group cell empty. This row and the two after it
        ' therefore carry no group name and sit directly under the tab.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains AC system", "3ph 4 wire")
        ' Phase reversal starts as "Enable" while Mains Monitoring above starts as "Disable". The
        ' reversal action on the next row starts as "None".
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Phase Reversal", "Enable")
        ' The parameter name ends in a space; a lookup by name must include it.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Phase Reversal Action ", "None")
        ' Under and over voltage each get a one-row group. The mains trips at 150 V and 250 V are
        ' separate strings from the 180 V and 260 V thresholds on the Generator tab, so editing
        ' one set leaves the other unchanged.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Voltage Monitoring", "Under Voltage Trip (Volt)", "150")
        ' The group name "Over voltage Monitoring" has a lower-case v, unlike "Under Voltage
        ' Monitoring" on the row above.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Over voltage Monitoring", "Over Voltage Trip (Volt)", "250")

        '----------------------------------------------------------------------------------------------------------
        'CRANK DISCONNECTION
        '----------------------------------------------------------------------------------------------------------
        frmMain.DataSet_string.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start Attempts", "3")
        ' This row and every row down to Preheat stay on the Engine tab, because no tab cell is
        ' filled in again until Maintenance.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On Oil Pressure", "Enable")
        ' Set above the 2.0 bar low oil pressure threshold on the Module tab.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect Oil Pressure Threshold (bar)", "4")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Pressure Monitoring Before Start", "Enable")
        ' Both oil pressure disconnect options start as "Enable". The switch option has its own 4
        ' second time on the next line, a value separate from the 4 bar threshold above.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On Oil Pressure Switch", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Pressure Switch Time (sec)", "4")
        ' At 4 poles, 20 Hz is 120 x 20 / 4 = 600 rpm, matching the crank disconnect engine speed
        ' on the next line.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Disconnect Frequency (Hz)", "20")
        ' The 600 rpm disconnect speed sits below the 700 rpm under speed threshold in Speed
        ' Monitoring.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Disconnect Engine Speed (Speed)", "600")
        '----------------------------------------------------------------------------------------------------------
        ' SPEED MONOTIRING
        '----------------------------------------------------------------------------------------------------------
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
        ' At 1500 rpm, 110 teeth give 110 x 1500 / 60 = 2750 pulses per second.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Flywheel Teeth", "110")
        ' The 1500 rpm in this name matches the Target Speed of both PID groups. The default
        ' frequency is 0, while the speed source above is "Alternator frequency".
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "W-Point Frequency (Hz @1500 rpm)", "0")
        ' Only under speed has an enable row. Over speed has a threshold and a delay but no enable
        ' row of its own.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Speed Shutdown Enable", "Enable")
        ' At 4 poles, 700 rpm is about 23.3 Hz and 1600 rpm about 53.3 Hz. Over speed at 1600 rpm
        ' is therefore reached before over frequency at 55 Hz, which is 1650 rpm.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Speed Threshold (RPM)", "700")
        ' Both speed delays, under and over, start at 3 s.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Speed Delay (sec)", "3")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Speed Threshold (RPM)", "1600")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Speed Delay (sec)", "3")
        ' Idle Speed is "3" and carries no unit in its name, unlike the RPM thresholds above it.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Idle Speed", "3")
        '----------------------------------------------------------------------------------------------------------
        'BATTERY MON
        '----------------------------------------------------------------------------------------------------------
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery Voltage Action", "Warning")
        ' The 9 V low and 18 V high thresholds bound the battery window. Both actions start as
        ' "Warning", and both have 30 s delays.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Action", "Warning")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")
        '--------------------------------------------------------------------------------------------------------------
        'CHARGE AALTERNATOR
        '--------------------------------------------------------------------------------------------------------------
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Charging Alternator Monitoring", "Charging Alternator Fail Action", "Shutdown")
        ' The 10 V fail threshold lies between the 9 V low battery threshold and the 18 V high
        ' battery threshold above.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Charging Alternator Fail Threshold (volt)", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Charging Alternator Fail Delay (sec)", "30")
        ' These ten rows share one name and one value, yet each still takes a position. Dropping
        ' one moves every row below, from Preheat through the governor settings.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved Parameter", "20")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved Parameter", "20")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved Parameter", "20")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved Parameter", "20")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved Parameter", "20")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved Parameter", "20")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved Parameter", "20")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved Parameter", "20")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved Parameter", "20")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved Parameter", "20")
        ''''----------------------------''''''''''''''''''''''---------------
        'Preheat
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Preheat", "Preheat Timer (sec)", "0")
        ' Temperature Enable starts as "Disable", and the 60 deg C value below it belongs to the
        ' same Preheat group. The Preheat Timer above starts at 0 s.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Temperature Enable", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Temperature Value (deg C)", "60")
        '-----------------------------------------------------------------------------------------------------
        'maintenance
        frmMain.DataSet_string.Tables(0).Rows.Add("Maintenance", "Oil Filter", "Alarm Action", "Notification")
        ' Each maintenance item is its own group with an Alarm Action row followed by an Engine
        ' Hours row, so the tab holds three groups of two rows.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Hours", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Air Filter", "Alarm Action", "Notification")
        ' The oil filter starts at 10 engine hours, while the air and fuel filters both start at
        ' 101.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Hours", "101")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Filter", "Alarm Action", "Notification")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Hours", "101")
        '------------------------------------------------------------------------------------------------------------------------------------------------------------
        'electronic governor
        '------------------------------------------------------------------------------------------------------------------------------------------------------------
        frmMain.DataSet_string.Tables(0).Rows.Add("Electronic Governor", "General", "Actuator Speed", "4")
        ' These rows sit in the governor's General group, the third group of that name after the
        ' Module and Timers ones. Tab and group together tell the three apart.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Actuator Direction (towards stop)", "Clockwise")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Governing Mode", "PID isochronous")
        ' Cranking Steps starts at 50 and Actuator Speed at 4. Both are plain integers stored as
        ' text.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Cranking Steps", "50")
        ' Load Droop starts at 0, alongside the "PID isochronous" governing mode two rows above.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Droop", "0")

        ' The Generator and Engine PID groups carry identical parameter names and identical
        ' defaults, so only the group tells them apart.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Generator PID Parameters", "Target Speed", "1500")
        ' The Target Speed of 1500 on the row above equals 50 Hz at 4 poles. It lies between the
        ' 700 rpm under speed and 1600 rpm over speed thresholds on the Engine tab.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Proportional Gain", "25")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Integral Gain", "100")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Derivative Gain", "50")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Friction Setoff", "100")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gain Schedule Trigger (%)", "1")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Loading Factor", "100")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unloading Factor", "100")

        ' Each PID group has eight rows, so each row of the Engine group sits eight positions
        ' after the matching Generator row. For example, Engine Target Speed is eight rows below
        ' Generator Target Speed.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine PID Parameters", "Target Speed", "1500")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Proportional Gain", "25")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Integral Gain", "100")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Derivative Gain", "50")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Friction Setoff", "100")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gain Schedule Trigger (%)", "1")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Loading Factor", "100")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unloading Factor", "100")


        ' True is the only value returned, boxed as Object. A failure inside Rows.Add surfaces as
        ' an exception, not as False.
        Return True
    End Function
End Module
