' Fills the first table of the main form's string data set with the default parameter set and
' renames that table to Parameter_set_v1_1. Each row holds four text cells in order: a page label,
' a group label, the parameter name and its default value, numbers included. A page or group label
' is written only on the first row of its page or group, and the rows after it leave that cell
' empty. Rows are appended in a fixed order, page by page, so each parameter's row index depends
' on every row added before it. Nothing is cleared first, so calling it on a table that already
' holds rows appends a second copy after them.
Imports System.IO.Ports
Imports System.Management
Imports System.Threading

Partial Public Class MyFunctions

#Region "Version 1.1 Functions"
    ''' <summary>
    ''' Always returns True; the only way a problem shows is an exception from the data objects, for
    ''' instance when the data set has no table at index 0 or the table has fewer than four columns
    ''' for Rows.Add to fill.
    ''' </summary>
    Friend Shared Function InitialiseDataTable_1_1() As Boolean

        ' The rename comes before any row is added and replaces whatever name the table at index 0
        ' had. If another table in the same data set already uses this name, setting TableName
        ' throws a DuplicateNameException and no rows are added.
        frmMain.DataSet_string.Tables(0).TableName = "Parameter_set_v1_1"
        ''General Page

        frmMain.DataSet_string.Tables(0).Rows.Add("Module", "General", "Language", "English")
        ' From the second row of a group on, the page and group cells are empty strings. A row
        ' therefore belongs to a group only by its position below the last row that named one.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Start Mode", "Stop")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Lamp Test Enable", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Extended Event Log Enable", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Enable", "Disable")
        ' The contrast default is a percentage kept as the text 50. Like every value here, it
        ' reaches the table as a string, not as a number.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Display", "Display Contrast (%)", "50")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save enable", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "IDs", "Profile ID", "Profile ID")
        ' 12 characters: the set keeps the engine ID in 12 slots (270 to 281).
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine ID", "ABXPW3505CD0")
        ' Phone numbers default to ten zero characters. Because they are kept as text, the leading
        ' zeros survive, which a numeric value would lose.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Phone Numbers", "Server Number", "0000000000")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Dealer Number", "0000000000")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Owner Number", "0000000000")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Communication", "Communication Mode", "None")
        ' The MODBUS slave ID (2) and baud rate (9600) get defaults even though the communication
        ' mode above defaults to None, so these rows are present whatever mode is chosen.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Slave ID", "2")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Baudrate", "9600")

        '2)Input Page
        frmMain.DataSet_string.Tables(0).Rows.Add("Inputs", "Pressure Monitoring", "Low Oil Pressure Action", "Shutdown")
        ' Fractional defaults such as 2.0 bar are written with a dot as the decimal separator. Any
        ' code that turns them back into numbers must parse them with a dot-based culture, or the
        ' value is misread.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Oil Pressure Threshold (bar)", "2.0")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Oil Pressure Open circuit alarm", "Disable")

        ' Each monitoring group opens with its action row and follows it with its threshold and
        ' alarm rows. The temperature threshold of 110 is in degC, as the name cell says.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Temperature Monitoring", "High Engine Temperature Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Engine Temperature Threshold (degC)", "110")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temperature Circuit Open Alarm", "Enable")

        frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")
        ' The low fuel shutdown threshold is 10 and the warning threshold below is 15. On a
        ' falling level the warning value is therefore reached before the shutdown value.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Fuel Level Shutdown threshold (%)", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Fuel Level Warning", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Fuel Level Warning threshold (%)", "15")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Tank Capacity(Litre)", "100")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Radiator Level Monitoring", "Low Radiator Level action", "Shutdown")

        ' Digital inputs A to H each take the same six rows in the same order: source, name,
        ' polarity, action, activation and activation delay. Only the letter in the group label
        ' and in the default name changes from block to block.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input A", "Source", "Not used")
        ' Default names keep two spaces between words. The text is stored exactly as written, so
        ' anything that compares against it must use the same spacing.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary  Input  A")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close to Activate")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input B", "Source", "Not used")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary  Input  B")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close to Activate")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input C", "Source", "Not used")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary  Input  C")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close to Activate")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input D", "Source", "Not used")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary  Input  D")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close to Activate")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input E", "Source", "Not used")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary  Input  E")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close to Activate")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

        ' This sensor selection row sits between digital inputs E and F, and the engine
        ' temperature and fuel level selections likewise sit before G and H. Sensor rows are
        ' interleaved with the input blocks, so moving one shifts the index of every row after it.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Lube Oil Pressure Sensor", "Sensor Selection", "ANLG_IN LOP")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input F", "Source", "Not used")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary  Input  F")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close to Activate")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

        frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Temperature Sensor", "Sensor selection", "ANLG_IN Eng_Temp")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input G", "Source", "Not used")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary  Input  G")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close to Activate")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

        frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Level Sensor", "Sensor selection", "ANLG_IN Fuel_Level")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input H", "Source", "Not used")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary  Input  H")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close to Activate")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

        ' This group label was already used for the sensor selection row above, so the label alone
        ' does not single out one block. Calibration points follow as ten pairs, each a resistance
        ' Rn followed by the value it maps to.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Lube Oil Pressure Sensor", "R1", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P1", "0")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R2", "30")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P2", "1")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R3", "48")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P3", "2")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R4", "64")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P4", "3")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R5", "80")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P5", "4")
        ' Pairs 6 to 10 all hold R 96 with P 5, so the last five pairs repeat one point. Across
        ' all ten pairs the resistance never decreases.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R6", "96")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P6", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R7", "96")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P7", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R8", "96")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P8", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R9", "96")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P9", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R10", "96")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P10", "5")

        ' For the temperature sensor the resistance rises from 35 to 1000 while the temperature
        ' falls from 125 to 25. Its pairs therefore run the opposite way to the pressure and fuel
        ' tables, where both columns rise together.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Temperature Sensor", "R1", "35")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T1", "125")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R2", "50")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T2", "110")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R3", "70")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T3", "100")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R4", "93")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T4", "90")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R5", "120")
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

        ' Fuel level pairs rise together, resistance from 14 to 184 for levels 0 to 100. The
        ' levels step by 10 up to 80, then jump straight to 100 in the last pair.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Level Sensor", "R1", "14")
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
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "L9", "80")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R10", "184")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "L10", "100")

        ' All six placeholder rows have the name Reserved, and their values are a mix of labels, a
        ' mode word, numbers and NA. They still take up positions in the table, so removing them
        ' would move every later row.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Reserved", "Reserved", "Custom Alarm")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Activate Above Threshold")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "None")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "20")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "NA")

        '3.Outputs Page
        frmMain.DataSet_string.Tables(0).Rows.Add("Outputs", "Digital Output A", "Source", "Disable")
        ' Digital outputs A to F each take two rows, source and polarity. Each defaults to Disable
        ' and Energise.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Energise")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output B", "Source", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Energise")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output C", "Source", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Energise")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output D", "Source", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Energise")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output E", "Source", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Energise")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output F", "Source", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Energise")

        '4.Timers Page
        frmMain.DataSet_string.Tables(0).Rows.Add("Timers", "Cranking", "Crank time(sec)", "5")
        ' Every timer value is a whole number of seconds kept as text. The power save delay is 30
        ' and the deep sleep delay is 60, the two largest defaults on this page.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Rest Time (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "General", "Monitoring On Delay (sec)", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Transient Delay (sec)", "2")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Generator Transient Delay (sec)", "3")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Start Delay (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Return Delay (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Cooling Time (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Stop solenoid hold delay (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Failed to Stop Delay(sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Transfer Time (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode delay (sec)", "30")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Page Timer (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Delay (sec)", "60")

        '5)Generator Page
        frmMain.DataSet_string.Tables(0).Rows.Add("Generator", "Alternator Configuration", "Alternator fitted", "Yes")
        ' With 4 poles at the 50 Hz loading frequency, the synchronous speed is 120 × 50 / 4 =
        ' 1500 rpm. This is the speed named in the W-Point frequency label on the engine page.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Number of Poles", "4")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "AC System", "1 Ph 2 Wire")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Loading voltage (volt)", "200")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Loading Frequency (Hz)", "50")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "DG phase Sequence", "Clockwise")
        ' The name cell here ends with a trailing space, and so does the mains phase rotation row
        ' further down. That space is part of the stored text.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "DG phase rotation action ", "None")

        ' Voltage and frequency monitoring use Yes and No for their enable rows where other pages
        ' use Enable and Disable. Each warning threshold defaults to the same value as its
        ' shutdown threshold (180/180, 260/260, 45/45, 55/55), with the warnings switched off.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Voltage Monitoring", "UV Shutdown Enable", "Yes")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Shutdown Threshold(volt)", "180")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Warning Enable", "No")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Warning Threshold(volt)", "180")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Shutdown Enable", "Yes")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Shutdown Threshold(volt)", "260")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Warning Enable", "No")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Warning Threshold(volt)", "260")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Frequency Monitoring", "UF Shutdown Enable", "Yes")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Shutdown Threshold(Hz)", "45")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Warning Enable", "No")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Warning Threshold (Hz)", "45")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Shutdown Enable", "Yes")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Shutdown Threshold(Hz)", "55")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Warning Enable", "No")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Warning Threshold(Hz)", "55")

        ' The CT primary (200) and the full load rating (66 A per phase) are separate rows. The
        ' over current and unbalanced load thresholds are given in percent, each with its own
        ' delay row.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Current monitoring", "CT Primary", "200")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Full Load Rating (Amp per phase)", "66")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Current Threshold (%)", "120")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over current delay time (sec)", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Current Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Threshold (%)", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Delay (sec)", "10")

        ' The load defaults are a 40 kW rating, a 110 percent threshold and a 30 second delay
        ' before the Shutdown action.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Load Monitoring", "Generator Rating (KW)", "40")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Monitoring Threshold (%)", "110")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Overload Delay time (sec)", "30")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Overload Action", "Shutdown")

        '' Mains Page
        frmMain.DataSet_string.Tables(0).Rows.Add("Mains", "Under Voltage Monitoring", "Monitoring Enable", "Enable")
        ' Each trip value has its return value on the inner side of the band. Under voltage trips
        ' at 150 and returns at 180, and over voltage trips at 280 and returns at 250. The
        ' frequency pairs follow the same pattern: 20 then 30 for under frequency, 65 then 60 for
        ' over frequency.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Trip (Volt)", "150")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Return (Volt)", "180")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Over voltage Monitoring", "Monitoring Enable", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Trip (Volt)", "280")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Return (Volt)", "250")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Frequency Monitoring", "Monitoring Enable", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Trip (Hz)", "20")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Return (Hz)", "30")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Over Frequency Monitoring", "Monitoring Enable", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Trip (Hz)", "65")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Return (Hz)", "60")

        ' These three rows carry an empty group cell and follow the over frequency block, so by
        ' position they fall under that group. The mains system defaults to 3 Ph 4 Wire, while the
        ' generator system above defaults to 1 Ph 2 Wire.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains AC system", "3 Ph 4 Wire")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains phase Sequence", "Clockwise")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains phase rotation action ", "None")

        '6)Engine Page
        frmMain.DataSet_string.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start attempts", "3")
        ' Crank disconnect rows follow the start attempts row. The oil pressure threshold (4 bar)
        ' and the switch time (1.5 s) sit beside their enable rows.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect on oil pressure", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect oil pressure threshold (bar)", "4")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Pressure Monitoring before start", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect on oil pressure switch", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Pressure switch time (sec)", "1.5")
        ' At 20 Hz a 4-pole alternator turns 120 × 20 / 4 = 600 rpm. That equals the crank
        ' disconnect engine speed default in the next row.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Disconnect Frequency (Hz)", "20")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Disconnect Engine Speed (Speed)", "600")

        ' Speed defaults place under speed at 700 rpm and over speed at 1600 rpm, on either side
        ' of the 1500 rpm that 4 poles give at 50 Hz. Each limit has a 3 second delay.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Flywheel Teeth", "110")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "W-Point Frequency (Hz @1500 rpm)", "0")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Speed Shutdown Enable", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Speed Threshold (RPM)", "700")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Speed Delay (sec)", "3")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Speed Threshold (RPM)", "1600")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Speed Delay (sec)", "3")

        '6)Engine Page
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery voltage action", "Warning")
        ' Battery monitoring brackets the supply with a 9 volt low threshold and an 18 volt high
        ' threshold. Both use the Warning action and a 30 second delay.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery voltage action", "Warning")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")

        ' The charging alternator fail threshold is 10 volts with a 30 second delay. Unlike the
        ' battery limits, its action defaults to Shutdown.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Charging Alternator Monitoring", "Charging Alternator fail Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Charging Alternator Fail threshold (volt)", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Charging Alternator Fail delay (sec)", "30")

        ' Preheat runs for 2 seconds by default. The temperature condition is disabled, but its 60
        ' degC value is still stored.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Preheat", "Preheat Timer (sec)", "2")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Temperature Enable", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Temperature Value (degC)", "60")

        '8)Maintenance Reset Page
        frmMain.DataSet_string.Tables(0).Rows.Add("Maintenance", "Oil filter", "Alarm Action", "Notification")
        ' The oil, air and fuel filters each take two rows: an alarm action of Notification and an
        ' interval of 100 engine hours.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Hours", "100")

        frmMain.DataSet_string.Tables(0).Rows.Add("", "Air filter", "Alarm Action", "Notification")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Hours", "100")

        frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel filter", "Alarm Action", "Notification")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Hours", "100")
        ''Reserved Parameter Page
        frmMain.DataSet_string.Tables(0).Rows.Add("Reserved Parameters", "Reserved A", "Reserved", "4")
        ' Reserved A holds seven rows whose values mix numbers and words. They keep their places
        ' in the sequence even though every name cell reads Reserved.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Clockwise")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "PID isochronous")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1400")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1600")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "50")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "0")

        frmMain.DataSet_string.Tables(0).Rows.Add("", "Reserved Parameters B", "Reserved", "1500")
        ' From here on the name cell is Reserved followed by a space. As stored text, that differs
        ' from the plain Reserved in the group's first row.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved ", "25")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved ", "100")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved ", "50")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved ", "100")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved ", "1")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved ", "100")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved ", "100")

        ' Reserved C repeats Reserved B row for row, with the same eight values in the same order.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Reserved Parameters C", "Reserved", "1500")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved ", "25")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved ", "100")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved ", "50")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved ", "100")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved ", "1")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved ", "100")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved ", "100")


        ' Reserved D closes the table with six rows. It is the last block appended before the
        ' function returns.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Reserved Parameters D", "Reserved", "180")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "50")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "90")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
        ' The result is True whatever was added. A failure would already have surfaced as an
        ' exception from one of the calls above.
        Return True

    End Function

#End Region

End Class
