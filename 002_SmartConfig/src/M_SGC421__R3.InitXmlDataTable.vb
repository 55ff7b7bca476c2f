Imports System.IO.Ports
Imports System.IO.IsolatedStorage
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Configuration

Partial Module M_SGC421__R3

#Region "GENERAL"

#Region "SGC 421 R3 Data GRID"
    ''' <summary>
    ''' Appends the default parameter rows for this controller family to Tables(0) of
    ''' frmMain.FileSavingDataSet, in a fixed order: General, Digital Inputs, Analog Inputs,
    ''' Outputs, Timers, Generator, Mains, Engine, Maintenance, the optional rotary actuator block,
    ''' the Delimiter row, then Strings. Each row carries four values: module, group, parameter name
    ''' and default value. Tables(0) must exist and have at least four columns. The table is not
    ''' cleared first, so calling this twice on the same table adds every row a second time.
    ''' </summary>
    Public Function InitXmlDataTable_SGC421_R3() As Boolean

        ' One Try covers the whole fill, so the first failing statement stops it at that row.
        Try
            ' Only these four DeviceName strings rename the table. Any other name leaves TableName
            ' as it was. All the rows below are still added, and the function can still return
            ' True.
            If frmMain.ProductProperties.DeviceName = "SGC421 (R3.0)" Then
                ' Renaming comes before any row is added. Inside a DataSet, setting TableName
                ' throws a DuplicateNameException when another table in the same set already has
                ' that name. The Catch then returns False before a single parameter row is
                ' written.
                frmMain.FileSavingDataSet.Tables(0).TableName = "ParameterSet_SGC421_R3"
            ElseIf frmMain.ProductProperties.DeviceName = "SGC420 (R3.0)" Then
                ' The SGC420 name gets its own table name, but the rows appended below are the
                ' same set for every device name. Only the product flags PFCRelays, MPUSupport and
                ' GoverningMode change which rows are written.
                frmMain.FileSavingDataSet.Tables(0).TableName = "ParameterSet_SGC420_R3"
            ElseIf frmMain.ProductProperties.DeviceName = "SGC410 (R2.0)" Then
                ' The SGC410 (R2.0) string selects a table name ending in _R2. The row contents
                ' that follow still come from this same fill.
                frmMain.FileSavingDataSet.Tables(0).TableName = "ParameterSet_SGC410_R2"
            ElseIf frmMain.ProductProperties.DeviceName = "SGC410 (R3.0)" Then
                ' Each branch compares the whole DeviceName text. A name with extra spaces or
                ' another revision suffix matches none of them.
                frmMain.FileSavingDataSet.Tables(0).TableName = "ParameterSet_SGC410_R3"
            End If
            'Modul Col3     Col4    Col5    Col6    
            '1.GENERAL
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Module", "General", "Power On Mode", "Manual")
            ' A blank first value reads as the same module as the last non-blank first value above
            ' it. A blank second value reads the same way for the group. Rows have to stay in this
            ' order, because a row moved elsewhere picks up the module and group of whatever
            ' precedes it in its new place.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power On Lamp Test", "Disable")
            ' With a table that starts empty, counting rows from 1, the General module fills rows
            ' 1 to 34 and Digital Inputs begin at row 35. Adding or removing any row here shifts
            ' the position of every later row by one.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Deep Sleep Mode", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Histogram", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto-Clear Warning Alarm", "Disable")
            ' Language is stored as the display text English, not as a code. Every value in this
            ' function is passed to Rows.Add as a String, whatever the column's data type.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Language", "English")
            ' Display is a two-row group: Contrast with 50, then Power Save Mode.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Display", "Contrast", "50")
            ' A separate row whose name starts with the same words, Power Save Mode Delay (sec),
            ' is written later under Timers with the value 30.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power Save Mode", "Disable")
            ' The Communication group spans four rows: mode, slave ID, baud rate and parity.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Communication", "Communication Mode", "None")
            ' The slave ID 2, baud rate 9600 and parity None are stored even though Communication
            ' Mode defaults to None.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Modbus Slave ID", "2")
            ' Baud rate is kept as the decimal text 9600. If the target column is typed as a
            ' number, the DataTable converts the text when the row is added. A value it cannot
            ' convert raises an exception, and the fill ends in the Catch.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Modbus Baudrate", "9600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Parity", "None")
            ' Battery Monitoring is the only switch in the General module that defaults to Enable.
            ' Every other on/off setting in this module starts as Disable.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Site Battery Monitoring", "Battery Monitoring", "Enable")
            ' 60.0 is written with one decimal place, and the text goes into the row exactly as
            ' written, decimal point included.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Voltage Threshold", "60.0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Battery Monitoring Delay", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset Run Duration", "270")
            ' Cyclic Mode appears as both the group text and the parameter name. The two columns
            ' hold separate strings, so changing one leaves the other as it is.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Cyclic Mode", "Cyclic Mode", "Disable")
            ' Off time and on time share the default 15. The off time is written first.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset Off Time", "15")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset On Time", "15")
            ' Each exercise event takes six rows: enable, occurrence, day, start time, duration
            ' and load transfer. On an empty table Event 1 fills rows 20 to 25 and Event 2 rows 26
            ' to 31.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Auto Exercise", "Event 1 Auto Exercise", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Event 1 Event Occurance", "Daily")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Event 1 Event Day", "Runs Everyday")
            ' The exercise start times are four digits with no separator, 1200. Night Mode Start
            ' Time below is written with a colon instead.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Event 1 Start Time", "1200")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Event 1 Duration", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Event 1 Load Transfer", "Disable")
            ' The group text Auto Exercise is written again here rather than left blank. Event 2's
            ' first row therefore names its group explicitly, just as Event 1's does.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Auto Exercise", "Event 2 Auto Exercise", "Disable")
            ' Event 2 repeats Event 1's six rows with identical defaults; only the name prefix
            ' tells them apart.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Event 2 Event Occurance", "Daily")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Event 2 Event Day", "Runs Everyday")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Event 2 Start Time", "1200")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Event 2 Duration", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Event 2 Load Transfer", "Disable")
            ' Night Mode uses the same text for group and parameter, like Cyclic Mode. Its three
            ' rows close the General module at row 34 on an empty table.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Night Mode", "Night Mode", "Disable")
            ' Each row stores its own text, so the colon format 9:59 and the four-digit 1200
            ' format sit side by side in the same value column.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Night Mode Start Time", "9:59")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Night Mode Off Duration", "10")

            'Modul Col3     Col4    Col5    Col6    2.Digital Inputs
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(" Digital Inputs", "Digital Input A", "Digital Input A Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input A Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input A Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input A Activation", "From Monitoring On")
            ' The activation delay default is 1 for every input letter from A to P, including the
            ' letters written later under Analog Inputs.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input A Activation Delay (Sec)", "1")
            ' Each new letter starts with a non-blank group, here Digital Input B. Its other four
            ' rows leave the group column blank.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input B", "Digital Input B Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input B Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input B Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input B Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input B Activation Delay (Sec)", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input C", "Digital Input C Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input C Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input C Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input C Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input C Activation Delay (Sec)", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input D", "Digital Input D Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input D Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input D Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input D Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input D Activation Delay (Sec)", "1")
            ' Input E begins at row 55 on an empty table. That is row 35 plus four earlier letters
            ' of five rows each.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input E", "Digital Input E Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input E Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input E Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input E Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input E Activation Delay (Sec)", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input F", "Digital Input F Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input F Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input F Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input F Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input F Activation Delay (Sec)", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input G", "Digital Input G Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input G Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input G Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input G Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input G Activation Delay (Sec)", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input H", "Digital Input H Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input H Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input H Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input H Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input H Activation Delay (Sec)", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input I", "Digital Input I Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input I Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input I Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input I Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input I Activation Delay (Sec)", "1")
            ' A non-blank first value starts the Analog Inputs module here. Digital Input J below,
            ' and the later letters K to P, are therefore stored under Analog Inputs. Each sits
            ' beside the analog input or sensor it follows and keeps the same five-row shape as
            ' inputs A to I.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Analog Inputs", "Analog Input 1", "LOP Resistive Sensor Selection", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input J Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input J Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input J Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input J Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input J Activation Delay(Sec)", "1")
            ' Lube Oil Pressure opens the group that holds the circuit fault action and the twenty
            ' curve rows that follow.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Lube Oil Pressure", "LOP Circuit Fault Action", "None")
            ' Ten resistance/value pairs, R1 with Val1 up to R10 with Val10. The defaults give
            ' each pair equal numbers, 10 to 100 in steps of 10; for example R5 50 sits beside
            ' Val5 50.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive R1", "10")
            ' R and Val rows alternate with R first. Counting from the fault action row, point n
            ' sits at offsets 2n − 1 and 2n; for n = 3 those are offsets 5 and 6, R3 then Val3.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive Val1", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive R2", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive Val2", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive R3", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive Val3", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive R4", "40")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive Val4", "40")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive R5", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive Val5", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive R6", "60")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive Val6", "60")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive R7", "70")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive Val7", "70")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive R8", "80")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive Val8", "80")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive R9", "90")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive Val9", "90")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive R10", "100")
            ' Val10 closes the Analog Input 1 block of 27 rows: one selection row, five input J
            ' rows, one fault action row and twenty curve rows.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive Val10", "100")
            ' On an empty table Analog Input 2 starts at row 107, which is row 80 plus the 27 rows
            ' of Analog Input 1.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Analog Input 2", "Fuel Sensor Selection", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input K Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input K Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input K Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input K Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input K Activation Delay (Sec)", "1")
            ' Fuel Level Sensor holds nine setting rows ahead of its twenty-row curve. That gives
            ' Analog Input 2 its total of 1 + 5 + 9 + 20 = 35 rows.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fuel Level Sensor", "Low Fuel Level Shutdown", "Disable")
            ' The shutdown threshold of 10 is below the notification threshold of 12. On the
            ' default 100 L tank, that puts the notification at 12 L and the shutdown at 10 L.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Fuel Level Shutdown threshold (%)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Fuel Level Notification", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Fuel Level Notification threshold (%)", "12")
            ' Tank capacity is stored as text with no unit. Nothing in this function scales the
            ' percentage thresholds against it.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Tank Capacity(Ltr)", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
            ' On the default 100 L tank, 50 %/Hr corresponds to 50 L per hour.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Theft Alarm Threshold (%/Hr)", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Circuit Fault Action", "None")
            ' Engine Body is a text choice stored verbatim. It is the last fuel setting row before
            ' Fuel Sensor R1.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor Reference", "Engine Body")
            ' Resistance/level pairs, R1–L1 to R10–L10. The defaults keep L = R / 10: R1 100 gives
            ' L1 10, R5 500 gives L5 50, and R10 1000 gives L10 100.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor R1", "100")
            ' The fuel curve names its value rows L, where the LOP curve uses Val, but keeps the
            ' same alternating order with R first.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor L1", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor R2", "200")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor L2", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor R3", "300")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor L3", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor R4", "400")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor L4", "40")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor R5", "500")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor L5", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor R6", "600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor L6", "60")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor R7", "700")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor L7", "70")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor R8", "800")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor L8", "80")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor R9", "900")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor L9", "90")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor R10", "1000")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor L10", "100")
            ' On an empty table Analog Input 3 starts at row 142, which is row 107 plus the 35
            ' rows of Analog Input 2.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Analog Input 3", "Engine Temp Sensor Selection", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input L Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input L Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input L Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input L Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input L Activation Delay (Sec)", "1")
            ' The coolant circuit fault action row comes before the curve, as in the LOP layout.
            ' This input therefore also takes 1 + 5 + 1 + 20 = 27 rows.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine Coolant Temp Sensor", "Engine Coolant Temp Circuit Fault Action", "None")
            ' Resistance/temperature pairs, R1–T1 to R10–T10. Resistance rises 400 per point while
            ' temperature falls 10 per point, T = 95 − R / 40. For example, R1 400 gives 85, R5
            ' 2000 gives 45 and R10 4000 gives −5. The last value is negative, so whatever stores
            ' T10 has to accept a sign.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp R1", "400")
            ' Temperature rows use a T prefix. The three resistive curves so far are named R/Val
            ' for LOP, R/L for fuel and R/T here.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp T1", "85")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp R2", "800")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp T2", "75")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp R3", "1200")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp T3", "65")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp R4", "1600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp T4", "55")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp R5", "2000")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp T5", "45")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp R6", "2400")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp T6", "35")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp R7", "2800")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp T7", "25")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp R8", "3200")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp T8", "15")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp R9", "3600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp T9", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp R10", "4000")
            ' Among all the values written by this function, -5 is the only negative default.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp T10", "-5")
            ' On an empty table S1 Sensor starts at row 169, which is row 142 plus the 27 rows of
            ' Analog Input 3.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "S1 Sensor", "S1 Sensor Selection", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input M Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input M Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input M Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input M Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input M Activation Delay(Sec)", "1")
            ' The group name is repeated after the five Digital Input M rows, so the threshold
            ' rows that follow are labelled S1 Sensor again rather than sharing the row above.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "S1 Sensor", "S1 Sensor Threshold Type", "Less Than Threshold")
            ' S1 to S4 each have the same six threshold rows in this order: type, shutdown switch,
            ' shutdown threshold, warning switch, warning threshold and circuit fault action.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 Sensor Shutdown", "Disable")
            ' The threshold type defaults to Less Than Threshold, and shutdown at 20 is below the
            ' warning at 30. A falling reading therefore reaches the warning level first. S2, S3
            ' and S4 use the same 20/30 pair.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 Sensor Shutdown Threshold", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 Sensor Warning", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 Sensor Warning Threshold", "30")
            ' The circuit fault action closes the six threshold rows. The four shelter rows come
            ' next, then the S1 curve, so S1 totals 1 + 5 + 6 + 4 + 20 = 36 rows.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 Sensor Circuit Fault Action", "None")
            ' By the blank-column rule, the S1 curve rows below fall under the Shelter Temperature
            ' Sensor group, even though their names still start with S1 Sensor.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Shelter Temperature Sensor", "Shelt Temp Threhold", "60")
            ' Only S1 is followed by shelter temperature rows. S2, S3 and S4 go straight from
            ' their circuit fault action to their curves.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shelt Temp Hysteresis", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shelt Temp Monitoring Delay (sec)", "10")
            ' The delay name is marked (sec) and the run duration (min). Both are stored as plain
            ' numbers in the value column, and the unit lives only in the name.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shelt Temp Run Duration (min)", "60")
            ' S1 pairs each R with a V/T value. The defaults make both equal, from 100 to 1000 in
            ' steps of 100.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 Sensor R1", "100")
            ' S1's value rows are named V1/T1 up to V10/T10. Each slash-joined name is held as one
            ' string.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 Sensor V1/T1", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 Sensor R2", "200")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 Sensor V2/T2", "200")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 Sensor R3", "300")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 Sensor V3/T3", "300")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 Sensor R4", "400")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 Sensor V4/T4", "400")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 Sensor R5", "500")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 Sensor V5/T5", "500")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 Sensor R6", "600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 Sensor V6/T6", "600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 Sensor R7", "700")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 Sensor V7/T7", "700")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 Sensor R8", "800")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 Sensor V8/T8", "800")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 Sensor R9", "900")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 Sensor V9/T9", "900")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 Sensor R10", "1000")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 Sensor V10/T10", "1000")
            ' On an empty table S2 starts at row 205, which is row 169 plus S1's 36 rows. With no
            ' shelter rows, S2 takes 1 + 5 + 6 + 20 = 32 rows.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "S2 Sensor", "S2 Sensor Selection", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input N Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input N Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input N Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input N Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input N Activation Delay(Sec)", "1")
            ' As with S1, the group text S2 Sensor is written again here, after the five input N
            ' rows.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "S2 Sensor", "S2 Sensor Threshold Type", "Less Than Threshold")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 Sensor Shutdown", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 Sensor Shutdown Threshold", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 Sensor Warning", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 Sensor Warning Threshold", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 Sensor Circuit Fault Action", "None")
            ' S2 uses the same default pairs as S1, from 100 to 1000 in steps of 100, with Val in
            ' place of V/T.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 Sensor R1", "100")
            ' S2's value rows are named Val, as on the LOP curve, rather than S1's V/T form.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 Sensor Val1", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 Sensor R2", "200")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 Sensor Val2", "200")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 Sensor R3", "300")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 Sensor Val3", "300")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 Sensor R4", "400")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 Sensor Val4", "400")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 Sensor R5", "500")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 Sensor Val5", "500")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 Sensor R6", "600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 Sensor Val6", "600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 Sensor R7", "700")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 Sensor Val7", "700")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 Sensor R8", "800")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 Sensor Val8", "800")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 Sensor R9", "900")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 Sensor Val9", "900")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 Sensor R10", "1000")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 Sensor Val10", "1000")
            ' On an empty table S3 starts at row 237, which is row 205 plus S2's 32 rows.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "S3 Sensor", "S3 Sensor Selection", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input O Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input O Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input O Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input O Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input O Activation Delay(Sec)", "1")
            ' S3's threshold rows are grouped as "4-20mA / 0-5V Sensor". S1, S2 and S4 repeat
            ' their own sensor name at this point instead.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "4-20mA / 0-5V Sensor", "S3 Sensor Threshold Type", "Less Than Threshold")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 Sensor Shutdown", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 Sensor Shutdown Threshold", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 Sensor Warning", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 Sensor Warning Threshold", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 Sensor Circuit Fault Action", "None")
            ' Ten input/value points. Inputs run 4, 5, 6, then steps of 2 up to 20, while values
            ' rise by 10 from 0 to 90: 4 → 0, 6 → 20, 12 → 50, 20 → 90. The first two steps are 1
            ' wide and the rest 2 wide, so the default curve is steeper near the bottom.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 Sensor I1/V1", "4")
            ' Each S3 point pairs an I/V row with a Val row, input first, in the same alternating
            ' order as the resistive curves.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 Sensor Val1", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 Sensor I2/V2", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 Sensor Val2", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 Sensor I3/V3", "6")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 Sensor Val3", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 Sensor I4/V4", "8")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 Sensor Val4", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 Sensor I5/V5", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 Sensor Val5", "40")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 Sensor I6/V6", "12")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 Sensor Val6", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 Sensor I7/V7", "14")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 Sensor Val7", "60")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 Sensor I8/V8", "16")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 Sensor Val8", "70")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 Sensor I9/V9", "18")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 Sensor Val9", "80")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 Sensor I10/V10", "20")
            ' The highest default value on this curve is 90, at input 20, so the default curve
            ' stops short of 100.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 Sensor Val10", "90")
            ' On an empty table S4 starts at row 269, which is row 237 plus 32. Its 32 rows end
            ' the Analog Inputs module at row 300, giving that module 221 rows in all.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "S4 Sensor", "S4 Sensor Selection", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input P Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input P Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input P Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input P Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input P Activation Delay(Sec)", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "S4 Sensor", "S4 Sensor Threshold Type", "Less Than Threshold")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 Sensor Shutdown", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 Sensor Shutdown Threshold", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 Sensor Warning", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 Sensor Warning Threshold", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 Sensor Circuit Fault Action", "None")
            ' Same default curve as S3: 4 → 0, rising by 10 per point, up to 20 → 90.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 Sensor I1/V1", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 Sensor Val1", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 Sensor I2/V2", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 Sensor Val2", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 Sensor I3/V3", "6")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 Sensor Val3", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 Sensor I4/V4", "8")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 Sensor Val4", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 Sensor I5/V5", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 Sensor Val5", "40")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 Sensor I6/V6", "12")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 Sensor Val6", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 Sensor I7/V7", "14")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 Sensor Val7", "60")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 Sensor I8/V8", "16")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 Sensor Val8", "70")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 Sensor I9/V9", "18")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 Sensor Val9", "80")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 Sensor I10/V10", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 Sensor Val10", "90")

            'Modul    Col3           Col4                Col5                        Col6    
            '3. OUTPUTS
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Outputs", "Digital Output A", "Digital Output A Source", "Disable")
            ' Outputs A to G each take a Source row and a Polarity row, 7 × 2 = 14 rows. All
            ' default to Disable and De-energise.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Output A Polarity", "De-energise")
            ' On an empty table the Outputs module starts at row 301. Output B starts at row 303
            ' because output A before it takes two rows.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output B", "Digital Output B Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Output B Polarity", "De-energise")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output C", "Digital Output C Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Output C Polarity", "De-energise")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output D", "Digital Output D Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Output D Polarity", "De-energise")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output E", "Digital Output E Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Output E Polarity", "De-energise")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output F", "Digital Output F Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Output F Polarity", "De-energise")
            ' Output G, the seventh output, starts at row 313 and its polarity row is 314. The
            ' four conditional rows that follow therefore fill rows 315 to 318 whichever branch
            ' runs.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output G", "Digital Output G Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Output G Polarity", "De-energise")
            ' Only a value of exactly 1 adds the named rows; 0, 2 or any other value falls to the
            ' Else. Both sides add four rows, so the Timers section starts at the same row in
            ' either case.
            If (frmMain.ProductProperties.PFCRelays = 1) Then
                ' PFC A and PFC B use the same source and polarity pair as outputs A to G, with
                ' the same Disable and De-energise defaults.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output PFC A", "Digital Output PFC A Source", "Disable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Output PFC A Polarity", "De-energise")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output PFC B", "Digital Output PFC B Source", "Disable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Output PFC B Polarity", "De-energise")
            Else
                'Unused Parameter
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved1", "Reserved1")
                ' Reserved1 to Reserved4 stand in one for one for the four PFC A/B rows.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved2", "Reserved2")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved3", "Reserved3")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved4", "Reserved4")

            End If

            'Modul  Col2           Col3            Col4                                Col6    
            '4. TIMERS
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Timers", "Cranking", "Crank Hold Time (sec)", "5")
            ' Timers begin at row 319 on an empty table, right after the four conditional output
            ' rows. The Cranking group holds four rows, from crank hold time to auto start delay.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Crank Rest Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Manual Start Delay (sec)", "3")
            ' Manual and automatic start delays share the default of 3.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto Start Delay (sec)", "3")
            ' Start/Stop is the largest timer group, with nine rows from Safety Monitoring Delay
            ' to Load Transfer Delay.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Start/Stop", "Safety Monitoring Delay (sec)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains Detect Delay (sec)", "2")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alternator Detect Delay (sec)", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warm-Up Delay (sec)", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Return To Mains Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Cooling Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Stop Action Time (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Additional Stopping Time (sec)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Transfer Delay (sec)", "1")
            ' The text General here sits in the group column, not the module column. It labels a
            ' timer group, even though the same word names the first module.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "General", "Power Save Mode Delay (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Screen Changeover Time (sec)", "3")
            ' Deep Sleep Mode Delay and Auto Exit Config Mode carry no unit in their names. Every
            ' other timer row is marked (sec) or (min).
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Deep Sleep Mode Delay", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Sounder Alarm Time (sec)", "5")
            ' Test Mode Timer is the only timer whose name marks minutes, so its default of 3 is
            ' read against a different unit from the second-based rows around it.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Test Mode Timer (min)", "3")
            ' Auto Exit Config Mode is the 19th and last Timers row, row 337 on an empty table.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto Exit Config Mode", "10")

            'Modul      Col2                Col3                                    Col6    
            '5. GENERATOR
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Generator", "Alternator Configuration", "Alternator Present", "Yes")
            ' With 4 poles, 1500 RPM gives 50 Hz (f = poles × RPM / 120). The default frequency
            ' thresholds below sit around that value: 45 and 47 low, 52 and 55 high.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Number of Poles", "4")
            ' Generator begins at row 338 on an empty table with Alternator Present set to Yes,
            ' the only Yes default in this function. The AC system defaults to 3 Phase.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alternator AC System", "3 Phase")
            ' The minimum healthy voltage of 55 and frequency of 45 equal the under-voltage and
            ' under-frequency shutdown thresholds below.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Min Healthy Voltage (volt)", "55")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Min Healthy Frequency (Hz)", "45")
            ' Phase reversal detection defaults to Disable and its action to None. The two rows
            ' are written separately, so each can be changed on its own.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gen Phase Reversal Detection", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gen Phase Reversal Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto Load Transfer", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alternator Wave Detection", "Disable")
            ' All four voltage monitoring switches and all four frequency monitoring switches
            ' default to Enable, unlike most on/off settings in this function.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Voltage Monitoring", "Under Voltage Shutdown Enable", "Enable")
            ' Each voltage band keeps the warning inside the shutdown limit. The under-voltage
            ' warning at 90 is above its shutdown at 55. The over-voltage warning at 270 is below
            ' its shutdown at 280.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Voltage Shutdown Threshold (volt)", "55")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Voltage Warning Enable", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Voltage Warning Threshold (volt)", "90")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Voltage Shutdown Enable", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Voltage Shutdown Threshold (volt)", "280")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Voltage Warning Enable", "Enable")
            ' This name has no space before (volt). The other three voltage threshold names in
            ' this group have the space, and each name is stored exactly as written.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Voltage Warning Threshold(volt)", "270")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Frequency Monitoring", "Under Frequency Shutdown Enable", "Enable")
            ' Frequency follows the same pattern as voltage. The under-frequency warning at 47 is
            ' above its shutdown at 45. The over-frequency warning at 52 is below its shutdown at
            ' 55.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Frequency Shutdown Threshold (Hz)", "45")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Frequency Warning Enable", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Frequency Warning Threshold (Hz)", "47")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Frequency Shutdown Enable", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Frequency Shutdown Threshold (Hz)", "55")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Frequency Warning Enable", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Frequency Warning Threshold (Hz)", "52")
            ' Current monitoring is a five-row group. It starts with the CT ratio of 150 and ends
            ' with the CT location.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Current monitoring", "Current Monitoring CT Ratio", "150")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Current Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Current Threshold (Amp)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Current Delay (sec)", "1")
            ' The CT location is a text choice, stored as On Alt Output Cable.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Current Monitoring CT Location", "On Alt Output Cable")
            ' Inside Fan Current Monitoring, the first parameter is named Current Monitoring and
            ' defaults to Earth Current. The group text and the parameter text differ here.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fan Current Monitoring", "Current Monitoring", "Earth Current")
            ' The fan CT ratio, the current delay and the low current threshold all default to 0,
            ' while the high current threshold defaults to 1.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fan Monitoring CT Ratio", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Current Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Current Threshold", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Current Delay (sec)", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Current Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Current Threshold", "0")
            ' Load Monitoring has nine rows, from the 15 kW rating to the external overload trip
            ' threshold.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Load Monitoring", "Generator Rating (kW)", "15")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Load Action", "None")
            ' 90 % of the default 15 kW rating is 13.5 kW.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Load Threshold (%)", "90")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Load Nonitoring Delay(sec)", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Action", "None")
            ' Unbalanced load uses 5 % with a 1 second delay. Over load uses 90 % with the same 1
            ' second delay.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Threshold (%)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Delay (sec)", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Ext Overload Trip", "Enable")
            ' The external overload trip threshold of 10 closes the 46-row Generator module, which
            ' ends at row 383 on an empty table.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Ext Overload Trip Threshold", "10")

            'Modul   Col2                  Col3                                    Col6    
            '6. MAINS
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Mains", "Mains Configuration", "Mains Monitoring", "Enable")
            ' As on the generator side, the mains AC system defaults to 3 Phase.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains AC system", "3 Phase")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains Phase Reversal Detection", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains Phase Reversal Action", "None")
            ' This parameter name ends with a trailing space, and the space is stored as part of
            ' the name.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Partial Healthy Detection ", "Disable")
            ' Each of the four mains monitoring groups has three rows: an enable switch defaulting
            ' to Enable, a trip value and a return value. That makes 4 × 3 = 12 rows after the
            ' five configuration rows.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under-voltage Monitoring", "Under-Voltage Monitoring Enable", "Enable")
            ' In every default trip/return pair the return value lies on the healthy side of the
            ' trip. Under-voltage goes 55 → 57 and over-voltage 280 → 270. Under-frequency goes 45
            ' → 47 and over-frequency 55 → 52.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-voltage Trip (Volt)", "55")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-voltage Return (Volt)", "57")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over-voltage Monitoring", "Over-voltage Monitoring Enable", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-voltage Trip (Volt)", "280")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-voltage Return (Volt)", "270")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under-frequency Monitoring", "Under-frequency Monitoring Enable", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-frequency Trip (Hz)", "45")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-frequency Return (Hz)", "47")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over-frequency Monitoring", "Over-frequency Monitoring Enable", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-frequency Trip (Hz)", "55")
            ' Over-frequency Return ends the 17-row Mains module at row 400 on an empty table.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-frequency Return (Hz)", "52")

            'Module Col2                Col3                                    Col6 
            '7.ENGINE
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start Attempts", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On Oil Pressure Sensor", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Pressure Sensor Monitoring Threshold (bar)", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Monitor Pressure Switch Before Crank", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Monitor Pressure Sensor Before Crank", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On Oil Pressure Switch", "Disable")
            ' 1.5 is stored as text with its decimal point. Together with 60.0 in General, it is
            ' one of only two defaults in this function written with a decimal point.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LLOP Switch Transient Time (sec)", "1.5")
            ' At 4 poles, 20 Hz equals 600 RPM (4 × 600 / 120 = 20), so the frequency and speed
            ' crank-disconnect defaults describe the same point.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Crank Disconnect At Alternator Frequency (Hz)", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Crank Disconnect At Engine Speed (RPM)", "600")
            ' The threshold row below is written with 50 even though this switch defaults to
            ' Disable.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On Charging Alt Voltage", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Charging Alt Disconnect Voltage Threshold", "50")
            ' Counting the conditional row, Speed Monitoring has eight rows. Engine Speed Sense
            ' Source defaults to Alternator frequency.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
            ' Only MPUSupport = 1 adds the named row. The Else adds one placeholder with the same
            ' value 110. The row count and the stored value are the same either way; only the
            ' parameter name differs.
            If (frmMain.ProductProperties.MPUSupport = 1) Then
                ' This conditional row lands at row 413 on an empty table in both branches, so no
                ' later row moves when MPUSupport changes.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Flywheel Teeth/W-Point Frequency", "110")
            Else
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved5", "110")
            End If
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Shutdown", "Disable")
            ' Under-speed 1400 and over-speed 1600 RPM sit 100 RPM either side of 1500. That is
            ' the default Engine Requested Speed To ECU and, with 4 poles, 50 Hz.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Threshold (RPM)", "1400")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Delay (sec)", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-speed Threshold (RPM)", "1600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-speed Delay (sec)", "3")
            ' The gross over-speed threshold is a percentage, 120. The under-speed and over-speed
            ' thresholds above it are in RPM.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gross Over-speed Threshold (%)", "120")
            ' Battery Monitoring is a group name here inside Engine. General also has a parameter
            ' with those words, but it is a separate row with its own value.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery voltage action", "None")
            ' The low battery threshold of 8 and the high threshold of 15 bound the default range.
            ' The charging alternator fail threshold of 10 lies inside it.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "8")
            ' The low battery delay is 30 and the high battery delay is 10, though both actions
            ' default to None.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "15")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Charging Alternator Monitoring", "Charging Alternator Fail Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Charging Alternator Fail Threshold (volt)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Charging Alternator Fail Delay (sec)", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Preheat", "Preheat Timer (sec)", "10")
            ' Preheat has three rows. The coolant temperature condition defaults to Disable, with
            ' a threshold row written alongside it.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Coolant Temperature", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Coolant Temperature Threshold (degC)", "25")
            ' Engine Type defaults to None. All five measurements from the ECU and all three
            ' controls to it default to Disable.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine Control Unit", "Engine Type", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Measurements From ECU", "Lube Oil Pressure From ECU", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Coolant Temperature From ECU", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Speed From ECU", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Running Hours From ECU", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Battery Voltage From ECU", "Disable")
            ' Controls To ECU has four rows. Engine Requested Speed To ECU holds a number, while
            ' the other three hold Disable.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Controls To ECU", "Speed To ECU", "Disable")
            ' 1500 is also the RPM of points R1 to R9 in the Econoseek table.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Requested Speed To ECU", "1500")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Start/Stop To ECU", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Preheat To ECU", "Disable")
            ' SGC Source Address 3 and ECU Source Address 0 are both stored as text. The fifteen
            ' ECU lamp and fault rows after them leave the group column blank.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Communication Setup", "SGC Source Address", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "ECU Source Address", "0")
            ' Each ECU lamp or fault listed here has the same three rows: Action, Activation and
            ' Activation Delay. Their defaults are None, Never and 0.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "ECU Communication Failure Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "ECU Communication Failure Activation", "Never")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "ECU Communication Failure Activation Delay", "0")
            ' Amber follows Communication Failure in the same Action, Activation, Activation Delay
            ' order. Five items in total give 5 × 3 = 15 rows.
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
            ' ECU Protect Activation Delay is the last ECU row. It is the 58th row of Engine,
            ' which is row 458 on an empty table.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "ECU Protect Activation Delay", "0")

            ' The first value stays blank, so these Lube Oil Pressure and coolant temperature
            ' alarm rows still fall under the Engine module. Their group names repeat labels
            ' already used under Analog Inputs.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Lube Oil Pressure", "LOP Shutdown", "Disable")
            ' Shutdown at 20 is below the warning at 30, so a falling pressure reaches the warning
            ' level first.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Shutdown Threshold (bar)", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Warning", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Warning Threshold (bar)", "30")
            ' The words Engine Coolant Temperature are used as a group name here and as a Preheat
            ' parameter name above. Each sits in its own column, so the two never share a cell.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine Coolant Temperature", "Engine Coolant Temp Shutdown", "Disable")
            ' For coolant temperature the order is reversed: warning at 25 below shutdown at 27,
            ' so a rising temperature reaches the warning level first. The Preheat coolant
            ' threshold above is also 25.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Coolant Temp Shutdown Threshold", "27")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Coolant Temp Warning", "Disable")
            ' This warning threshold closes the 66-row Engine module, at row 466 on an empty
            ' table.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Coolant Temp Warning Threshold", "25")

            'Modul Col2                Col3                                    Col6 
            '8.MAINTENANCE
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Maintenance", "Filter", "Alarm Action", "Notification")
            ' Filter maintenance carries an engine-hour value of 250 and a due date. The date is
            ' stored as three separate text rows: day, month and year.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Due At Engine Hours", "250")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Day", "15")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Month", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Year", "2020")

            ' Added for rotary governing
            If frmMain.ProductProperties.GoverningMode = eGOVERNING.eGov_None Then
                ' The eGov_None branch writes Reserved6 to Reserved64, which is 59 rows of 0. The
                ' other branch also writes 59 rows: 4 actuator rows, 30 Econoseek or reserved rows
                ' and 25 governor rows. Either way rows 472 to 530 on an empty table are filled
                ' and the Delimiter stays at row 531.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved6", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved7", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved8", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved9", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved10", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved11", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved12", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved13", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved14", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved15", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved16", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved17", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved18", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved19", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved20", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved21", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved22", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved23", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved24", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved25", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved26", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved27", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved28", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved29", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved30", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved31", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved32", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved33", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved34", "0")
                ' The reserved names run without gaps and use each number once. Removing a row
                ' from this list would leave this branch one row short of the 59 written by the
                ' other branch.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved35", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved36", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved37", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved38", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved39", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved40", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved41", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved42", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved43", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved44", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved45", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved46", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved47", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved48", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved49", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved50", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved51", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved52", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved53", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved54", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved55", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved56", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved57", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved58", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved59", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved60", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved61", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved62", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved63", "0")
                ' Reserved64 is the last placeholder in this branch. The numbering continues at
                ' Reserved65 inside the non-Econoseek alternative below.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved64", "0")
            Else
                'Modul Col2                Col3                                    Col6 
                '9.ROTARY ACTUATOR
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("Rotary Actuator", "General", "Actuator Application", "As Start/Stop Device")
                ' Actuator Speed 4 and the anticlockwise stop direction are written for every
                ' governing mode other than eGov_None.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Actuator Speed", "4")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Actuator Direction (towards stop)", "Anti Clockwise")
                ' The text written here is Fixed Speed for every GoverningMode that is not
                ' eGov_None, including eGov_ECONOSEEK. The product setting only decides which rows
                ' follow.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Governing Mode", "Fixed Speed")


                ' Only eGov_ECONOSEEK takes this branch. Every other mode that is not eGov_None
                ' gets the reserved rows instead. Both sides add 30 rows: here 8 settings plus 11
                ' RPM/load pairs (22 rows), in the Else Reserved65 to Reserved94.
                If frmMain.ProductProperties.GoverningMode = eGOVERNING.eGov_ECONOSEEK Then
                    ' Econoseek opens with eight single-value rows. RPM Recovery 1500 equals the
                    ' RPM at ten of the eleven table points below.
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Econoseek", "RPM Recovery", "1500")
                    ' Low Voltage Recovery and Voltage Low Saturation both default to 300, and the
                    ' two load limits both default to 100.
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Voltage Recovery", "300")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Load Limit Entry", "100")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Load Limit Exit", "100")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Recovery Time", "10")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Voltage Low Saturation", "300")
                    ' The step-up and step-down rates share the default 10.
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "RPM Stepup Rate", "10")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "RPM Stepdown Rate", "10")
                    ' Eleven RPM/load pairs. R1 to R9 are 1500 at load 10. R10 drops to 1450 at
                    ' load 95, and R11 returns to 1500 at load 100.
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "RPM-load Table", "RPM R1", "1500 ")
                    ' Several values in this table carry a leading or trailing space, such as
                    ' "1500 " and " 10". The space is part of the text passed to Rows.Add, and a
                    ' string column keeps it as given.
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load L1", " 10")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "RPM R2", " 1500")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load L2", "10 ")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "RPM R3", " 1500")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load L3", "10 ")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "RPM R4", " 1500")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load L4", "10 ")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "RPM R5", "1500 ")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load L5", " 10")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "RPM R6", "1500 ")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load L6", "10 ")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "RPM R7", "1500 ")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load L7", "10 ")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "RPM R8", " 1500")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load L8", "10 ")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "RPM R9", " 1500")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load L9", " 10")
                    ' R10 is the only point below 1500, at 1450, and it is paired with load 95.
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "RPM R10", " 1450")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load L10", " 95")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "RPM R11", " 1500")
                    ' Load L11 is the 30th row of this branch: 8 settings, then 11 × 2 = 22 table
                    ' rows.
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load L11", " 100")
                Else
                    ' Reserved65 to Reserved94 are 30 zero-valued placeholders, one per row of the
                    ' Econoseek block above.
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved65", "0")
                    ' With these 30 rows, a non-Econoseek mode puts Set Speed Selection at the
                    ' same row as Econoseek does, row 506 on an empty table.
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved66", "0")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved67", "0")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved68", "0")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved69", "0")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved70", "0")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved71", "0")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved72", "0")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved73", "0")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved74", "0")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved75", "0")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved76", "0")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved77", "0")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved78", "0")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved79", "0")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved80", "0")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved81", "0")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved82", "0")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved83", "0")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved84", "0")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved85", "0")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved86", "0")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved87", "0")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved88", "0")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved89", "0")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved90", "0")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved91", "0")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved92", "0")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved93", "0")
                    ' Reserved94 ends the 30-row alternative. The two inner branches rejoin at the
                    ' governor rows below.
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved94", "0")

                End If

                ' These 25 rows follow in every governing mode that is not eGov_None. They are 10
                ' generator governor rows, 8 engine governor rows, 6 start-strategy rows and
                ' Running Steps.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Generator EGov Config", "Set Speed Selection", "Fixed Speed (0 % Droop)")
                ' A droop of 0 matches the Set Speed Selection text "Fixed Speed (0 % Droop)"
                ' above.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gen Droop %", "0")
                ' Both target speeds default to 500. All the gains, friction offsets,
                ' gain-schedule triggers and loading and unloading factors default to 0, for the
                ' generator and the engine alike.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gen EGov Target Speed", "500")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gen EGov Proportional Gain", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gen EGov Integral Gain", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gen EGov Derivative Gain", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gen EGov Friction Setoff", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gen EGov Gain schedule trigger (%)", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gen EGov Loading Factor", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gen EGov Unloading Factor", "0")
                ' The engine governor group has eight rows, the same as the generator group's ten
                ' minus Set Speed Selection and droop.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine EGov Configuration", "Engine EGov Target Speed", "500")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine EGov Proportional Gain", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine EGov Integral Gain", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine EGov Derivative Gain", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine EGov Friction Setoff", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine EGov Gain schedule trigger (%)", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine EGov Loading Factor", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine EGov Unloading Factor", "0")
                ' Engine Start Strategy has six rows. Cranking Steps 50 here and Running Steps 100
                ' in the next group are separate values.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine Start Strategy", "Cranking Steps", "50")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Initial Low Speed Delay", "2")
                ' Initial Low Speed is 1100 and PID Trigger Speed is 100. Ramp Up Time and PID On
                ' Time both default to 3.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Initial Low Speed", "1100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "PID Trigger Speed", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Ramp Up Time", "3")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "PID On Time", "3")
                ' Running Steps is the 25th governor row and the 59th row of this branch, row 530
                ' on an empty table.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Start / Stop Device Config", "Running Steps", "100")

            End If
            'Module Col2                Col3                                    Col6 
            '10.DELIMITER
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Delimiter", "|END|")

            '11.Strings

            'Module Col2                Col3                                    Col6 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Strings", "General", "Dig IN A", "Auxiliary Input A")
            ' The Delimiter row written just above is row 531 on an empty table. It leaves module
            ' and group blank and sits between the parameter rows and these label strings, which
            ' start at row 532.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN B", "Auxiliary Input B")
            ' Each Dig IN letter from A to P gets the default text Auxiliary Input plus the same
            ' letter. The sixteen rows cover the same letters as the digital input parameter rows.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN C", "Auxiliary Input C")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN D", "Auxiliary Input D")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN E", "Auxiliary Input E")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN F", "Auxiliary Input F")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN G", "Auxiliary Input G")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN H", "Auxiliary Input H")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN I", "Auxiliary Input I")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN J", "Auxiliary Input J")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN K", "Auxiliary Input K")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN L", "Auxiliary Input L")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN M", "Auxiliary Input M")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN N", "Auxiliary Input N")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN O", "Auxiliary Input O")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN P", "Auxiliary Input P")
            ' The default sensor names match the S1 to S4 group labels used above.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Sensor S1 Name", "S1 Sensor")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Sensor S2 Name", "S2 Sensor")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Sensor S3 Name", "S3 Sensor")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Sensor S4 Name", "S4 Sensor")
            ' Profile Name is the last row written.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Profile Name", "Profile 1")

            ' True means every row was appended. For the four known device names, it also means
            ' the table was renamed.
            Return True
        Catch ex As Exception
            ' Any exception ends here, for example when the data set has no table at index 0 or a
            ' row carries more values than the table has columns. The exception itself is dropped,
            ' so the caller only sees False. Rows added before the failure are not removed and
            ' stay in the table.
            Return False
        End Try

    End Function

#End Region




#End Region


#Region "DataGrid Monaro##"

#End Region


#Region "ECU##########"

#End Region


End Module
