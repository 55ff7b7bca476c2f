Imports System
Imports System.IO.Ports
Imports System.Threading
Imports System.Management
Imports Microsoft.Win32
Imports Microsoft.VisualBasic
Partial Module M_GC600__R1

	''' ----------------------------------------------------------------------------------
	''' <summary>
	''' This function is to initialise the default data table contents
	''' </summary>
	''' <return> true/false </return>
	''' <remarks></remarks>
	''' ----------------------------------------------------------------------------------
	Public Function InitXmlDataTable_GC600_R1() As Boolean

		' Tables(0) must already exist with at least four columns, or the first Add throws and the
		' function returns False. Rows are only appended and never cleared, so any rows already in
		' the table stay ahead of these. Calling the function twice writes the whole set twice.
		Try
			' Only this exact device name gets the SGC110 table name; any other name, including an
			' empty one, gets the GC600 name. The rows written below are the same for both.
			If (frmMain.ProductProperties.DeviceName = "SGC110 (R1.0)") Then
				' Renaming can throw if another table in the DataSet already has this name. That
				' exception lands in the Catch before any row is added.
				frmMain.FileSavingDataSet.Tables(0).TableName = "ParameterSet_SGC110_R1"
			Else
				' Both names go to the same table object, so the rows below land in Tables(0)
				' whichever arm runs. Each feature branch writes equal row counts, so a table that
				' starts empty ends with 342 rows for any mix of product flags. The settings rows
				' take zero-based positions 0 to 330, the delimiter takes 331 and the Strings rows
				' take 332 to 341.
				frmMain.FileSavingDataSet.Tables(0).TableName = "ParameterSet_GC600_R1"
			End If
			'General
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power On Mode", "Stop")
			' Each Add passes four strings that fill the first four columns in order: group
			' heading, subgroup heading, parameter name and default value. A heading is written
			' only on the first row of its group or subgroup and is empty after that. A reader
			' rebuilding the tree must therefore carry the last non-empty heading forward.
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power On Lamp Test", "Enable")
			' Deep Sleep Mode defaults to Disable, yet its 60 second delay is still written later
			' under Timers. Every default in this function is stored as text, even where the
			' switch it belongs to is off.
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Deep Sleep Mode", "Disable")
			' The first 27 rows, covering General, Communication and Auto Exercise, leave the
			' first column empty. The first group heading in that column is Inputs, at zero-based
			' row 27 of a table that starts empty.
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Histogram", "Enable")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto-clear Warning Alarm", "Enable")
			' Language is stored as the label text English, not as an index. Every enumerated
			' setting here is written as its label in the same way, so a reader has to map text
			' back to a choice.
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Language", "English")
			' Display is the first subgroup heading in the second column. The seven rows before it
			' have no subgroup, and the contrast percentage is the text "50".
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Display", "Display Contrast (%)", "50")
			' Power Save Mode sets no heading of its own, so by the carry-forward rule it reads as
			' part of the Display subgroup. Its delay, 30 seconds, is written later under Timers.
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power Save Mode", "Enable")

			'Communication
			If (frmMain.ProductProperties.RS485Support.Equals(0)) Then
				' Without RS-485 support the same four rows are still written, with the same
				' values, under Reserved names. Every feature branch in this function follows this
				' rule: both arms add the same number of rows with the same values, and only the
				' parameter name differs. Any reader that walks the rows by position therefore
				' sees one layout whatever the device supports. A row added to one arm needs a
				' matching row in the other.
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Communication", "Reserved1", "None")
				' The Reserved values copy the named rows one for one: None, 2, 9600 and None. A
				' file saved without RS-485 support therefore holds the same text at each of these
				' positions.
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved2", "2")
				' The baud rate is the decimal text "9600", not a number. A reader must parse it,
				' as it must every numeric default in this function.
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved3", "9600")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved4", "None")
			Else
				' With RS-485 support, zero-based rows 8 to 11 of a table that starts empty hold
				' the communication settings. Communication Mode defaults to None, even though a
				' slave ID, baud rate and parity are filled in.
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Communication", "Communication Mode", "None")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "MODBUS Slave ID", "2")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "MODBUS Baudrate", "9600")
				' Parity None ends the Communication block. The next block starts at zero-based
				' row 12 on every product.
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Parity Bit", "None")
			End If

			'Auto Exercise
			If (frmMain.ProductProperties.RTC.Equals(0)) Then
				' Without an RTC, rows 12 to 26 keep their positions under Reserved5 to
				' Reserved19. Each schedule block carries the same Enable, Monthly, Monday, 1200,
				' 5, Enable pattern as the named arm.
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Auto Exercise", "Reserved5", "Enable")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved6", "Monthly")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved7", "Monday")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved8", "1200")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved9", "5")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved10", "Enable")

				' The second block repeats the Auto Exercise heading instead of leaving it empty.
				' A reader that groups rows by heading text therefore sees two Auto Exercise
				' groups, one per schedule.
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Auto Exercise", "Reserved11", "Enable")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved12", "Monthly")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved13", "Monday")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved14", "1200")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved15", "5")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved16", "Enable")

				' Cyclic Mode opens a new subgroup inside the same RTC branch, so the three cyclic
				' rows also take Reserved names when there is no RTC.
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Cyclic Mode", "Reserved17", "Enable")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved18", "1")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved19", "1")
			Else
				' Both schedules get the same defaults: enabled, monthly, Monday, start 1200, on
				' duration 5 and load transfer enabled. Only the number in each name tells them
				' apart.
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Auto Exercise", "Exercise 1 Enable", "Enable")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Exercise 1 Occurrence", "Monthly")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Exercise 1 Start Day", "Monday")
				' The start time is the four-digit text "1200" with no separator.
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Exercise 1 Start Time", "1200")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Exercise 1 On Duration", "5")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Exercise 1 Load Transfer Enable", "Enable")

				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Auto Exercise", "Exercise 2 Enable", "Enable")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Exercise 2 Occurrence", "Monthly")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Exercise 2 Start Day", "Monday")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Exercise 2 Start Time", "1200")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Exercise 2 On Duration", "5")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Exercise 2 Load Transfer Enable", "Enable")

				' Here the subgroup heading and the parameter name are both Cyclic Mode. The
				' off-time and on-time rows that follow each default to 1.
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Cyclic Mode", "Cyclic Mode", "Enable")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset Off Time", "1")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset On Time", "1")

			End If

			' All digital inputs default to Not Used. Their action, polarity and delay rows are
			' still written so each input block has the same five rows.
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("Inputs", "Digital Input A", "Digital Input A Source", "Not Used")
			' Every digital input block repeats the same four defaults after Source: Close To
			' Activate, Shutdown, From Monitoring On and a 1 second delay.
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input A Polarity", "Close To Activate")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input A Action", "Shutdown")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input A Activation", "From Monitoring On")
			' The delay is the text "1". The unit, seconds, appears only in the parameter name,
			' not in the value.
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input A Activation Delay (Sec)", "1")

			' Inputs A to E fill zero-based rows 27 to 51 of a table that starts empty, at five
			' rows each. B begins at 32, C at 37, D at 42 and E at 47.
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input B", "Digital Input B Source", "Not Used")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input B Polarity", "Close To Activate")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input B Action", "Shutdown")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input B Activation", "From Monitoring On")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input B Activation Delay (Sec)", "1")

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

			' Each analog input block carries its own set of digital-input rows: input 1 has G,
			' input 2 has H, input 3 has F and input 4 has I. This is why the letters are out of
			' alphabetical order here and in the Strings group.
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Analog Input 1", "Engine Temp Sensor Selection", "Engine temperature Sensor")
			' The G rows leave the subgroup column empty, so they fall under the Analog Input 1
			' heading. Inputs A to E each get a Digital Input heading of their own instead.
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input G Source", "Not Used")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input G Polarity", "Close To Activate")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input G Action", "Shutdown")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input G Activation", "From Monitoring On")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input G Activation Delay (Sec)", "1")
			' The warning threshold (25) sits below the shutdown threshold (30), so as temperature
			' rises the warning is reached first.
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "HWT Sensor", "HWT Shutdown", "Enable")
			' With the table starting empty, Analog Input 1 begins at zero-based row 52 and spans
			' 31 rows: the selection row, five G rows, five HWT rows and twenty curve rows.
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "HWT Shutdown threshold (Deg C)", "30")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "HWT Warning", "Enable")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "HWT Warning threshold (Deg C)", "25")
			' The open-circuit alarm row closes the HWT Sensor subgroup. The curve rows that
			' follow set no heading, so they also read as part of HWT Sensor.
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp Circuit Open Alarm", "Enable")

			' These are ten resistance/temperature pairs in which R rises while T falls, for
			' example R1 35 → T1 125, R4 93 → T4 90, R10 1000 → T10 25. Each Rn and Tn pair is
			' written as two consecutive rows, so the order within a pair matters.
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp R1", "35")
			' Every Rn row comes before its Tn row. T1 125 at R1 35 is the highest temperature in
			' the curve and T10 25 at R10 1000 is the lowest.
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
			' Between R6 220 and R7 458 the resistance rises by 238 while the temperature drops by
			' 20, from 65 to 45. It is the largest resistance step in this curve.
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp T6", "65")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp R7", "458")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp T7", "45")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp R8", "700")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp T8", "35")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp R9", "850")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp T9", "30")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp R10", "1000")
			' The last point, 25 degrees, equals the HWT warning threshold, and the shutdown
			' threshold of 30 equals T9 at R9 850.
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp T10", "25")

			' The heading text "Analog Input 2 " ends with a space, unlike the other three analog
			' headings, so an exact text match on it must include that space. This block starts at
			' zero-based row 83 and spans 35 rows.
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Analog Input 2 ", "Fuel Sensor Selection", "Fuel Level sensor")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input H Source", "Not Used")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input H Polarity", "Close To Activate")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input H Action", "Shutdown")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input H Activation", "From Monitoring On")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input H Activation Delay (Sec)", "1")
			' The shutdown level (10 %) sits below the notification level (15 %), so as fuel falls
			' the notification is reached first.
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")
			' The fuel thresholds use the same 0 to 100 percent scale as the L values of the curve
			' below. The 10 percent shutdown level falls exactly on L2, at R2 22.
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LFL Shutdown threshold (%)", "10")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LFL Notification", "Enable")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LFL Notification threshold (%)", "15")
			' Tank capacity is 50 litres and the theft threshold is 50 percent per hour. The two
			' rows share the value 50 but are separate settings.
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Tank Capacity(Ltr)", "50")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Lvl Open Circuit Alarm", "Enable")
			' Fuel Sensor Reference is the ninth and last Fuel Level Monitoring row, so the twenty
			' curve rows begin right after it.
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor Reference", "Engine Body")

			' These are ten resistance/level pairs in which both rise, from R1 14 → L1 0 up to R10
			' 184 → L10 100. The level steps by 10 up to L9 80 and then jumps to 100.
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor R1", "14")
			' Each Fuel Sensor Rn row comes before its Ln row, as in the engine temperature curve.
			' The blank source line after point 3 does not change the order.
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor L1", "0")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor R2", "22")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor L2", "10")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor R3", "37")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor L3", "20")

			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor R4", "74")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor L4", "30")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor R5", "110")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor L5", "40")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor R6", "139")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor L6", "50")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor R7", "159")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor L7", "60")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor R8", "171")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor L8", "70")
			' R9 174 is only 3 above R8 171, while the level climbs by 10. It is the smallest
			' resistance step in this curve.
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor R9", "174")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor L9", "80")
			' The last pair reaches 100 percent, the top of the scale the fuel thresholds use.
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor R10", "184")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor L10", "100")

			' Analog inputs 1 and 2 default to a named sensor. This input's selection defaults to
			' Not Used instead, as does analog input 4. The block starts at zero-based row 118.
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Analog Input 3", "LOP Resistive Sensor Selection", "Not Used")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input F Source", "Not Used")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input F Polarity", "Close To Activate")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input F Action", "Shutdown")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input F Activation", "From Monitoring On")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input F Activation Delay (Sec)", "1")
			' The LOP shutdown threshold, 10 bar, is below the warning threshold, 15 bar. As
			' pressure falls, the warning is therefore reached first, the same order as the fuel
			' level rows.
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "LOP Sensor", "LOP Shutdown", "Enable")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Shutdown threshold (bar)", "10")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Warning", "Enable")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Warning threshold (bar)", "15")
			' This alarm row is written with an empty value, not Enable or Disable. The only other
			' empty-valued rows are the three maintenance due-date rows.
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Open circuit alarm", "")

			' These are ten resistance/pressure pairs. The first six rise, R1 10 → V1 0 through R6
			' 96 → V6 5, and points 7 to 10 repeat 96 and 5.
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive R1", "10")
			' Each R row comes before its V row. V rises by 1 per point. R rises by 20, then 18,
			' then 16 for each step from R3 on: 48, 64, 80, 96.
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive V1", "0")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive R2", "30")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive V2", "1")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive R3", "48")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive V3", "2")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive R4", "64")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive V4", "3")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive R5", "80")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive V5", "4")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive R6", "96")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive V6", "5")
			' R6 to R10 all hold the pair 96 and 5, so five of the ten points share one value
			' pair.
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive R7", "96")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive V7", "5")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive R8", "96")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive V8", "5")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive R9", "96")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive V9", "5")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive R10", "96")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive V10", "5")

			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Analog Input 4", "LOP Current Sensor Selection", "Not Used")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input I Source", "Not Used")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input I Polarity", "Close To Activate")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input I Action", "Shutdown")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input I Activation", "From Monitoring On")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input I Activation Delay (Sec)", "1")
			' Shutdown is enabled at threshold 10. The warning action defaults to None, even
			' though its threshold, 20, is filled in.
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shutdown", "Enable")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shutdown Threshold", "10")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warning", "None")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warning Threshold", "20")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Open Ckt Alarm Action", "None")

			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor I1", "10")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor O1", "0")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor I2", "30")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor O2", "1")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor I3", "48")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor O3", "2")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor I4", "64")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor O4", "3")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor I5", "80")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor O5", "4")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor I6", "96")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor O6", "5")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor I7", "96")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor O7", "5")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor I8", "96")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor O8", "5")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor I9", "96")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor O9", "5")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor I10", "96")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor O10", "5")

			' Every output defaults to Disable with Active High polarity, two rows per output from
			' A to F.
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("Outputs", "Digital Output A", "Output A Source", "Disable")
			' Outputs take zero-based rows 180 to 191 of a table that starts empty. Each Source
			' row carries its output's subgroup heading and each Polarity row leaves the heading
			' empty.
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Output A Polarity", "Active High")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output B", "Output B Source", "Disable")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Output B Polarity", "Active High")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output C", "Output C Source", "Disable")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Output C Polarity", "Active High")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output D", "Output D Source", "Disable")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Output D Polarity", "Active High")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output E", "Output E Source", "Disable")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Output E Polarity", "Active High")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output F", "Output F Source", "Disable")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Output F Polarity", "Active High")

			' Group headings in the first column appear only here and at Inputs, Outputs,
			' Generator, Mains, Engine, Maintenance, Rotary Actuator and Strings. Every other row
			' leaves that column empty.
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("Timers", "Cranking", "Crank Hold Time (sec)", "5")
			' All four cranking timers default to 5 seconds: hold, rest, manual start delay and
			' auto start delay.
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Crank Rest Time (sec)", "5")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Manual Start Delay (sec)", "5")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto Start Delay (sec)", "5")
			' General opens a second Timers subgroup. Every timer row from here to Auto Exit Time
			' falls under it, because none of those rows sets a new heading.
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "General", "Safety Monitoring Delay (sec)", "10")
			' The two MainsSensing checks in this timer list each add one row in place. This keeps
			' Alternator Detect Delay and the timers after it at the same position with or without
			' mains sensing.
			If (frmMain.ProductProperties.MainsSensing.Equals(0)) Then
				' Reserved20 keeps the 2 second value of Mains Detect Delay.
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved20", "2")
			Else
				' With mains sensing, this delay is 2 seconds, one second shorter than the
				' alternator detect delay that follows.
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains Detect Delay (sec)", "2")
			End If
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alternator Detect Delay (sec)", "3")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warm-Up Delay (sec)", "5")
			If (frmMain.ProductProperties.MainsSensing.Equals(0)) Then
				' Reserved21 keeps the 5 second value of Return To Mains Delay.
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved21", "5")
			Else
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Return To Mains Delay (sec)", "5")
			End If
			' The timers from here on are written whatever the product flags. Each value is a
			' count of seconds written as text.
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Cooling Time (sec)", "5")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Stop Action Time (sec)", "5")
			' This name has no space before "(sec)", unlike its neighbours, so a lookup by name
			' must use it exactly as written.
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Additional Stopping Time(sec)", "5")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Transfer Delay (sec)", "5")
			' The Power Save Mode delay is 30 seconds and the Deep Sleep Mode delay is 60, twice
			' as long.
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power Save Mode Delay (sec)", "30")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Screen Changeover Time (sec)", "5")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Deep Sleep Mode Delay (sec)", "60")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Sounder Alarm Time (sec)", "60")
			' Auto Exit Time closes the Timers group at zero-based row 209 of a table that starts
			' empty. The 18 timer rows keep that count with or without mains sensing.
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto Exit Time (sec)", "60")

			frmMain.FileSavingDataSet.Tables(0).Rows.Add("Generator", "Alternator Config", "Alternator Present", "Yes")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Number of Poles", "4")
			' The genset AC system defaults to 1 Phase, while the mains config later defaults to 3
			' Phase.
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset AC System", "1 Phase")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Min Healthy Voltage (volt)", "200")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Min Healthy Frequency (Hz)", "50")
			' Phase reversal detection is off with action None, and auto load transfer is also
			' Disable, so all three rows start inactive.
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset Phase Reversal Detection", "Disable")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset Phase Reversal Action", "None")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto Load Transfer", "Disable")

			' The 180 V shutdown sits below the 200 V minimum healthy voltage, and the 260 V
			' over-voltage shutdown sits above it. The warning rows are off by default and reuse
			' the shutdown thresholds.
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Voltage Monitoring", "Under Voltage Shutdown Enable", "Yes")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Voltage Shutdown Threshold (volt)", "180")
			' The enable rows in this group and the next are written as Yes or No, while most
			' switches elsewhere use Enable or Disable. A reader must accept both pairs.
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Voltage Warning Enable", "No")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Voltage Warning Threshold (volt)", "180")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Voltage Shutdown Enable", "Yes")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Voltage Shutdown Threshold (volt)", "260")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Voltage Warning Enable", "No")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Voltage Warning Threshold (volt)", "260")

			' The 45 and 55 Hz limits are 50 Hz ± 5, centred on the minimum healthy frequency set
			' under Alternator Config.
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Frequency Monitoring", "Under Frequency Shutdown Enable", "Yes")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Frequency Shutdown Threshold (Hz)", "45")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Frequency Warning Enable", "No")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Frequency Warning Threshold (Hz)", "45")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Frequency Shutdown Enable", "Yes")
			' This name has no space before "(Hz)", unlike the other frequency thresholds, so an
			' exact name match must leave it out.
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Frequency Shutdown Threshold(Hz)", "55")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Frequency Warning Enable", "No")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Frequency Warning Threshold (Hz)", "55")

			' Both arms write 15 rows: 6 under Current monitoring and 9 under Load Monitoring. The
			' values match one for one.
			If (frmMain.ProductProperties.CTLoad.Equals(0)) Then
				' Reserved22 to Reserved36 keep the CT and load defaults in order: 200, Shutdown,
				' 120, 10, 0.1, On Alt Output Cable, then 40, Shutdown, 110, 30, Shutdown, 10, 10,
				' Enable, 10.
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Current monitoring", "Reserved22", "200")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved23", "Shutdown")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved24", "120")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved25", "10")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved26", "0.1")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved27", "On Alt Output Cable")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Load Monitoring", "Reserved28", "40")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved29", "Shutdown")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved30", "110")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved31", "30")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved32", "Shutdown")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved33", "10")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved34", "10")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved35", "Enable")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved36", "10")
			Else
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Current monitoring", "CT Ratio", "200")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Action", "Shutdown")
				' The over-current threshold is 120 A with a 10 second delay, set against a CT
				' ratio of 200.
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Threshold (Amp)", "120")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Delay (sec)", "10")
				' 0.1 is the only fractional default this function writes. A reader that parses
				' every value as an integer fails on this row, and on Reserved26 in the other arm.
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "CT Correction Factor", "0.1")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "CT Location", "On Alt Output Cable")
				' An over-load threshold of 110 percent of the 40 kW rating works out to 44 kW. It
				' acts after a 30 second delay.
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Load Monitoring", "Generator Rating (kW)", "40")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-load Action", "Shutdown")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-load Threshold (%)", "110")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-load Delay time (sec)", "30")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Action", "Shutdown")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Threshold (%)", "10")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Delay (sec)", "10")
				' Extended over-load trip is enabled with a 10 percent threshold.
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Extended Over-load Trip", "Enable")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Ext Over-load Trip Threshold (%)", "10")
			End If

			' Both arms write 17 rows, and each arm supplies the Mains group heading in its first
			' row. The heading must stay on the first row of whichever arm runs.
			If (frmMain.ProductProperties.MainsSensing.Equals(0)) Then
				' Mains takes zero-based rows 249 to 265 of a table that starts empty, whichever
				' arm runs.
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("Mains", "Mains Config", "Reserved37", "Disable")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved38", "3 Phase")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved39", "Disable")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved40", "None")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved41", "Disable")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under Voltage Monitoring", "Reserved42", "Enable")
				' Reserved43 and Reserved44 keep the under-voltage trip and return values, 150 and
				' 180, in the same order as the named arm.
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved43", "150")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved44", "180")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over voltage Monitoring", "Reserved45", "Enable")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved46", "250")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved47", "280")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under Frequency Monitoring", "Reserved48", "Enable")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved49", "20")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved50", "30")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over Frequency Monitoring", "Reserved51", "Enable")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved52", "60")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved53", "65")
			Else
				' Mains monitoring defaults to Disable, yet every trip and return value under it
				' is filled in and each sub-monitor defaults to Enable.
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("Mains", "Mains Config", "Mains Monitoring", "Disable")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains AC system", "3 Phase")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains Phase Reversal Detection", "Disable")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains Phase Reversal Action", "None")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Partial Healthy Phase", "Disable")
				' The return value sits above the trip value, 150 → 180 V, which leaves a 30 V
				' band between them. Under frequency uses the same pattern with a 10 Hz band, 20 →
				' 30 Hz.
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under Voltage Monitoring", "Under Voltage Monitoring Enable", "Enable")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Voltage Trip (Volt)", "150")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Voltage Return (Volt)", "180")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over voltage Monitoring", "Over Voltage Monitoring Enable", "Enable")
				' Over voltage reverses the order: the trip, 280, sits above the return, 250, a 30
				' V band like the under-voltage one. Over frequency does the same with 65 and 60,
				' a 5 Hz band.
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Voltage Trip (Volt)", "280")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Voltage Return (Volt)", "250")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under Frequency Monitoring", "Under Frequency Monitoring Enable", "Enable")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Frequency Trip (Hz)", "20")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Frequency Return (Hz)", "30")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over Frequency Monitoring", "Over Frequency Monitoring Enable", "Enable")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Frequency Trip (Hz)", "65")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Frequency Return (Hz)", "60")
			End If


			'Engine
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start Attempts", "3")
			' Crank disconnect starts at zero-based row 266 of a table that starts empty, after a
			' default of three start attempts.
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On LOP Sensor", "Enable")
			' The 4 bar disconnect pressure matches point 5 of the LOP resistive curve, R5 80 → V5
			' 4, so it lies inside that curve's range.
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect Pressure Threshold (bar)", "4")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mon Pres Switch Before Start", "Enable")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mon Pres Sensor Before Start", "Enable")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On LLOP Switch", "Enable")
			' The LLOP switch transient time is 4 seconds, the same number as the pressure
			' threshold two rows above.
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LLOP Switch Transient Time (sec)", "4")
			' With the 4 poles set under Generator, 20 Hz corresponds to 120 × 20 / 4 = 600 RPM.
			' That matches the engine speed row below, so the two crank-disconnect points describe
			' the same speed.
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alternator Frequency (Hz)", "20")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Speed (RPM)", "600")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On Charging Alt Voltage", "Enable")
			' The charging alternator voltage threshold is written as 1, and its name gives no
			' unit.
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Charging Alt Voltage Threshold", "1")

			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
			' Flywheel Teeth and W-point Frequency both default to 110, while the speed source
			' stays Alternator frequency.
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Flywheel Teeth", "110")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "W-point Frequency", "110")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Shutdown", "Enable")
			' With 4 poles and the alternator as the speed source, 700 RPM is about 23.3 Hz and
			' the 1600 RPM over-speed limit is about 53.3 Hz. Both lie below the 55 Hz
			' over-frequency shutdown.
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Threshold (RPM)", "700")
			' The under-speed and over-speed delays are both 3 seconds.
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Delay (sec)", "3")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-speed Threshold (RPM)", "1600")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-speed Delay (sec)", "3")
			' Gross over-speed is a percentage, 100, not an RPM value like the thresholds above
			' it.
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gross Over-speed Threshold (%)", "100")


			' Both battery actions default to Warning, with a 9 V low threshold, an 18 V high
			' threshold and the same 30 second delay.
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery voltage action", "Warning")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Action", "Warning")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")

			' A charging alternator failure defaults to Shutdown at 10 V after 30 seconds, so it
			' has the same delay as the battery rows.
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Charging Alt Monitoring", "Charging Alt Fail Action", "Shutdown")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Chrg Alt Fail Threshold (volt)", "10")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Chrg Alt Fail Delay (sec)", "30")

			' The preheat time is 0 seconds and the temperature limit is Disable, while the 60
			' degree limit value is still filled in.
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Preheat", "Preheat Timer (sec)", "0")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temperature Limit", "Disable")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temperature Limit (degC)", "60")


			'Maintenance
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("Maintenance", "Filter", "Alarm Action", "Notification")
			' Filter maintenance is due at 100 engine hours, and its alarm action is only a
			' Notification.
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Due At Engine Hours", "100")
			' The three due-date rows are written with or without an RTC, so the Rotary Actuator
			' rows start at the same position either way.
			If (frmMain.ProductProperties.RTC.Equals(0)) Then
				' The Reserved due-date rows carry the same empty values as the named ones, so
				' both arms store identical text in these three positions.
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved54", "")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved55", "")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved56", "")
			Else
				' Day, month and year are written empty, unlike Due At Engine Hours, which gets
				' 100.
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Day", "")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Month", "")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Year", "")
			End If

			' Both arms write 28 rows. The Reserved arm carries the Gen Droop value as Reserved67,
			' so position stays aligned with the other arm whichever CTLoad path that arm takes.
			If (frmMain.ProductProperties.GoverningMode.Equals(0)) Then
				' Rotary Actuator spans zero-based rows 303 to 330 of a table that starts empty,
				' right before the delimiter at 331.
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("Rotary Actuator", "General", "Reserved57", "PID")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved58", "4")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved59", "Clockwise")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine Start Strategy", "Reserved60", "50")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved61", "Isochronous")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved62", "Enable")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved63", "1600")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved64", "1600")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved65", "60")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Gen EGov Config", "Reserved66", "Isochronous")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved67", "0")
				' Reserved68 to Reserved75 keep 1500, 25, 100, 50, 100, 1, 100, 100, the Gen
				' values of the other arm. Reserved76 to Reserved83 repeat them for the Engine
				' rows.
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved68", "1500")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved69", "25")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved70", "100")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved71", "50")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved72", "100")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved73", "1")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved74", "100")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved75", "100")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine EGov Configuration", "Reserved76", "1500")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved77", "25")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved78", "100")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved79", "50")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved80", "100")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved81", "1")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved82", "100")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved83", "100")
				' Reserved84 ends the arm under the Start / Stop Device Config heading, as Running
				' Steps does in the other arm, so that heading sits at the same position.
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Start / Stop Device Config", "Reserved84", "100")
			Else
				' In this arm the actuator defaults to application PID, speed 4 and direction
				' Clockwise towards stop.
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("Rotary Actuator", "General", "Actuator Application", "PID")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Actuator Speed", "4")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Actuator Direction (towards stop)", "Clockwise")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine Start Strategy", "Cranking Steps", "50")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Initial Low-speed Delay", "Isochronous")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Initial Low-speed", "Enable")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Crank Sense Speed", "1600")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Ramp Up Time", "1600")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "PID On time", "60")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Gen EGov Config", "Gen Set Speed Selection", "Isochronous")
				' This CTLoad check sits inside the governing branch and adds one row either way,
				' so the 28-row count holds.
				If (frmMain.ProductProperties.CTLoad.Equals(0)) Then
					' Placeholder names are numbered in one sequence across the function, 1 to 85,
					' so no two rows share a name. Reserved85 appears only when governing is
					' supported and CTLoad is zero.
					frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved85", "0")
				Else
					' Gen Droop % defaults to 0, the same value that Reserved85 and Reserved67
					' hold.
					frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gen Droop %", "0")
				End If

				' With 4 poles and the 50 Hz minimum healthy frequency, 120 × 50 / 4 = 1500 RPM.
				' The engine target speed below uses the same 1500.
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gen Target Speed", "1500")
				' The Gen gains, 25, 100 and 50, and the rest of the Gen rows are repeated with
				' identical values in the Engine block below.
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gen Proportional Gain", "25")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gen Integral Gain", "100")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gen Derivative Gain", "50")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gen Friction Setoff", "100")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gen Gain schedule trigger (%)", "1")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gen Loading Factor", "100")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gen Unloading Factor", "100")

				' The Engine rows mirror the Gen rows one for one, including the 1500 target
				' speed. They are separate rows, so changing a Gen default leaves its Engine twin
				' unchanged.
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine EGov Configuration", "Engine Target Speed", "1500")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Proportional Gain", "25")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Integral Gain", "100")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Derivative Gain", "50")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Friction Setoff", "100")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Gain schedule trigger (%)", "1")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Loading Factor", "100")
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Unloading Factor", "100")

				' Running Steps is the last settings row, and the delimiter is added straight
				' after it.
				frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Start / Stop Device Config", "Running Steps", "100")
			End If


			' This marker row ends the settings rows; the Strings group follows it. Setting rows
			' belong above this line and label rows below it.
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Delimiter", "|END|")
			'strings
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("Strings", "General", "Aux Input A", "Auxiliary Input A")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input B", "Auxiliary Input B")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input C", "Auxiliary Input C")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input D", "Auxiliary Input D")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input E", "Auxiliary Input E")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input F", "Auxiliary Input F")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input G", "Auxiliary Input G")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input H", "Auxiliary Input H")
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input I", "Auxiliary Input I")
			' Profile Name is the last row added, at zero-based row 341 of a table that starts
			' empty. Only after it does control leave the Try and reach Return True.
			frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Profile Name", "Profile 1")

		Catch ex As Exception
			' The exception is discarded, so the caller only sees False. Rows added before the
			' failure stay in the table.
			Return False
		End Try
		' True is reached only after every row, including the Strings group, has been added.
		Return True

	End Function

End Module
