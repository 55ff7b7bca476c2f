' Copies the settings shown on the configuration forms into column 0 of Parameter_array_GC1031_R1,
' and builds the ten label strings in Aux_Inputs_Strings. FinaliseConfiguration_GC1031_R1 walks
' the forms group by group: module, scheduler, digital inputs, sensors and their calibration
' tables, outputs, timers, generator, mains, engine, maintenance and governor. Each control is
' written to a fixed row. Most numeric entries are multiplied by the factor already held in column
' 5 of the array, so that column must be filled before this runs. Any exception stops the copy
' part way through and the function returns False, leaving the rows written so far changed.
Option Explicit On
Imports Microsoft.VisualBasic
Imports System.Math
Imports System.IO.File
Imports System.Reflection
Imports System
Imports System.Runtime.Serialization.Formatters.Binary

Partial Module M_GC1031__R1
#Region "FUNCTIONS FOR FINALIZING CONFIGURATION"
#Region "FINALIZE CONFIGURATION"
    ''' <summary>
    ''' Returns True only when every assignment below succeeds. An empty selection, text that will
    ''' not parse, a product outside the target 16-bit range or a label too long for its slot raises
    ''' an exception, which the Catch turns into False. Rows are overwritten in place, in the order
    ''' below, so a failure leaves earlier rows holding new values and later rows holding old ones.
    ''' </summary>
    Public Function FinaliseConfiguration_GC1031_R1() As Boolean
        'This takes values from forms and populates arrays for upload
        Try
            ' slotIndex serves only as the loop counter for clearing the label slots.
            Dim slotIndex As UInt16
            ' ConvertedTime first holds the packed start time of schedule 1. Near the end it is
            ' reused as the character offset for each label string.
            Dim ConvertedTime As Integer = 0
            Dim ConvertedTime2 As Integer = 0
            ' Durations are packed the same way as times, with hours times 100 plus minutes.
            Dim ConvertedDuration As Integer = 0
            Dim ConvertedDuration2 As Integer = 0
            'Module Parameters
            Parameter_array_GC1031_R1(0, 0) = frmModule.cbPowerOnMode.SelectedIndex                                   '# 0 Power On Mode
            ' Convert.ToUInt16 on a CheckState gives 0 for unchecked and 1 for checked, or 2 if a
            ' box is left indeterminate.
            Parameter_array_GC1031_R1(1, 0) = Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)                '# 1 Power On Lamp Test
            Parameter_array_GC1031_R1(2, 0) = Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState)                    '# 2 Deep Sleep Enable
            Parameter_array_GC1031_R1(3, 0) = Convert.ToUInt16(frmModule.chHistogramEn.CheckState)                    '# 3 Histogram Enable
            Parameter_array_GC1031_R1(4, 0) = Convert.ToUInt16(frmModule.chAutoClearWarningEnable.CheckState)         '# 4 Auto Clear Warning
            ' Combo settings are stored as their SelectedIndex, so the value sent depends on the
            ' order of items in each list. Reordering a list in the form changes what these rows
            ' mean.
            Parameter_array_GC1031_R1(5, 0) = frmModule.cbLanguage.SelectedIndex                                      '# 5 Language
            ' Contrast is stored signed and without a column 5 factor. Convert.ToInt16 rounds a
            ' fractional Decimal to the nearest whole number, with halves going to the even value.
            Parameter_array_GC1031_R1(6, 0) = Convert.ToInt16(frmModule.udContrast.Value)                             '# 6 Contrast
            Parameter_array_GC1031_R1(7, 0) = Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)                  '# 7 Power Save Mode En
            Parameter_array_GC1031_R1(8, 0) = frmModule.cbCommMode.SelectedIndex                                      '# 8 Com mode selection
            ' Val reads the leading number from the text and yields 0 when the text does not start
            ' with a number. An empty box therefore stores 0 instead of raising an exception.
            Parameter_array_GC1031_R1(9, 0) = Val(frmModule.udMBSlave.Text)                                           '# 9 Modbus slave address
            ' The row index here is the constant NumberOfAuxiliaryStings1X, which is also the
            ' centre point for the label strings at the end. Changing that constant moves this
            ' setting to a different row.
            Parameter_array_GC1031_R1(NumberOfAuxiliaryStings1X, 0) = frmModule.cbMBBaudrate.SelectedIndex                 '# 10 Modbus Baudrate
            Parameter_array_GC1031_R1(11, 0) = frmModule.cbParityBit.SelectedIndex                                    '# 11 Modbus Parity

            'Scheduler parameters
            Parameter_array_GC1031_R1(12, 0) = Convert.ToUInt16(frmModule.cbSchedEnable1.CheckState)
            ' The occurrence index written here decides, a few lines down, whether row 14 holds a
            ' weekday or a day of the month. Rows 13 and 14 must therefore be read as a pair.
            Parameter_array_GC1031_R1(13, 0) = frmModule.cbShedOccur1.SelectedIndex
            ' Occurrence index 1 stores the weekday list position in row 14. Every other index,
            ' including -1 for no selection, stores the month-day spinner value instead.
            If Parameter_array_GC1031_R1(13, 0) = 1 Then
                Parameter_array_GC1031_R1(14, 0) = frmModule.cbSchedulerWeekDay1.SelectedIndex                        '# 14 Scheduler start
            Else
                Parameter_array_GC1031_R1(14, 0) = Convert.ToUInt16(frmModule.udSchedulerMonthDay1.Value)
            End If

            ' Start time is packed as hour times 100 plus minute. For example, 14:30 becomes 1430
            ' and 07:05 becomes 705, so the largest value is 2359.
            ConvertedTime = frmModule.dtpSchedulerStartTime1.Value.Hour * 100 + frmModule.dtpSchedulerStartTime1.Value.Minute
            ' Duration is packed from two spinners the same way: 2 hours and 15 minutes gives 215.
            ' The Decimal result is converted to Integer when it is assigned.
            ConvertedDuration = ((frmModule.udSchedDurationHrs1.Value * 100) + frmModule.udSchedDurationMins1.Value)

            ' Convert.ToUInt16 throws on a negative value or one above 65535, which ends the call
            ' with False.
            Parameter_array_GC1031_R1(15, 0) = Convert.ToUInt16(ConvertedTime)
            Parameter_array_GC1031_R1(16, 0) = Convert.ToUInt16(ConvertedDuration)
            Parameter_array_GC1031_R1(17, 0) = Convert.ToUInt16(frmModule.chSchdLoadEn1.CheckState)
            ' Rows 18 to 23 repeat the layout of rows 12 to 17 for the second schedule.
            Parameter_array_GC1031_R1(18, 0) = Convert.ToUInt16(frmModule.cbSchedEnable2.CheckState)

            Parameter_array_GC1031_R1(19, 0) = frmModule.cbShedOccur2.SelectedIndex
            ' As for schedule 1, occurrence index 1 selects the weekday list. Any other index
            ' selects the month-day spinner for row 20.
            If Parameter_array_GC1031_R1(19, 0) = 1 Then
                Parameter_array_GC1031_R1(20, 0) = frmModule.cbSchedulerWeekDay2.SelectedIndex
            Else
                Parameter_array_GC1031_R1(20, 0) = Convert.ToUInt16(frmModule.udSchedulerMonthDay2.Value)
            End If
            ' Packed like schedule 1: 23:59 becomes 2359, and 2 hours 30 minutes becomes 230.
            ConvertedTime2 = frmModule.dtpSchedulerStartTime2.Value.Hour * 100 + frmModule.dtpSchedulerStartTime2.Value.Minute
            ConvertedDuration2 = ((frmModule.udSchedDurationHrs2.Value * 100) + frmModule.udSchedDurationMins2.Value)
            Parameter_array_GC1031_R1(21, 0) = Convert.ToUInt16(ConvertedTime2)
            Parameter_array_GC1031_R1(22, 0) = Convert.ToUInt16(ConvertedDuration2)
            Parameter_array_GC1031_R1(23, 0) = Convert.ToUInt16(frmModule.chSchdLoadEn2.CheckState)
            Parameter_array_GC1031_R1(24, 0) = Convert.ToUInt16(frmModule.cbCyclicDGMode.CheckState)
            ' Cyclic off and on times use their own column 5 factors but are stored signed. A
            ' product above 32767 makes Convert.ToInt16 throw, and the function returns False.
            Parameter_array_GC1031_R1(25, 0) = Convert.ToInt16(frmModule.udCyclicDGModeOff.Value * Parameter_array_GC1031_R1(25, 5))
            Parameter_array_GC1031_R1(26, 0) = Convert.ToInt16(frmModule.udCyclicDGModeOn.Value * Parameter_array_GC1031_R1(26, 5))
            'Digital Input A
            Parameter_array_GC1031_R1(27, 0) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 19)
            ' Each digital input occupies five consecutive rows: source, polarity, action,
            ' activation and delay. Input A uses rows 27 to 31. Its source comes from the selected
            ' item's text through GetIntegerFromString with 19 as the second argument, so an empty
            ' source selection throws a NullReferenceException there.
            Parameter_array_GC1031_R1(28, 0) = DigitalInputs.cbDIAPolarity.SelectedIndex
            Parameter_array_GC1031_R1(29, 0) = DigitalInputs.cbDIAAction.SelectedIndex
            Parameter_array_GC1031_R1(30, 0) = DigitalInputs.cbDIAActiv.SelectedIndex
            ' The delay is the spinner value times the factor in column 5 of the same row. With a
            ' factor of 10, 2.5 becomes 25, and 0.25 becomes 2.5, which rounds to 2 because halves
            ' go to the even value.
            Parameter_array_GC1031_R1(31, 0) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * Parameter_array_GC1031_R1(31, 5))
            'Digital Input B 
            Parameter_array_GC1031_R1(32, 0) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 19)
            ' Input B fills rows 32 to 36 in the same order as input A.
            Parameter_array_GC1031_R1(33, 0) = DigitalInputs.cbDIBPolarity.SelectedIndex
            Parameter_array_GC1031_R1(34, 0) = DigitalInputs.cbDIBAction.SelectedIndex
            Parameter_array_GC1031_R1(35, 0) = DigitalInputs.cbDIBActiv.SelectedIndex
            Parameter_array_GC1031_R1(36, 0) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * Parameter_array_GC1031_R1(36, 5))
            'Digital Input C 
            Parameter_array_GC1031_R1(37, 0) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 19)
            ' Input C fills rows 37 to 41.
            Parameter_array_GC1031_R1(38, 0) = DigitalInputs.cbDICPolarity.SelectedIndex
            Parameter_array_GC1031_R1(39, 0) = DigitalInputs.cbDICAction.SelectedIndex
            Parameter_array_GC1031_R1(40, 0) = DigitalInputs.cbDICActiv.SelectedIndex
            Parameter_array_GC1031_R1(41, 0) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * Parameter_array_GC1031_R1(41, 5))
            'Digital Input D
            Parameter_array_GC1031_R1(42, 0) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 19)
            ' Input D fills rows 42 to 46.
            Parameter_array_GC1031_R1(43, 0) = DigitalInputs.cbDIDPolarity.SelectedIndex
            Parameter_array_GC1031_R1(44, 0) = DigitalInputs.cbDIDAction.SelectedIndex
            Parameter_array_GC1031_R1(45, 0) = DigitalInputs.cbDIDActiv.SelectedIndex
            Parameter_array_GC1031_R1(46, 0) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * Parameter_array_GC1031_R1(46, 5))
            'Digital Input E
            Parameter_array_GC1031_R1(47, 0) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 19)
            ' Input E fills rows 47 to 51. Row 52 is skipped here and written later with the
            ' temperature sensor's source.
            Parameter_array_GC1031_R1(48, 0) = DigitalInputs.cbDIEPolarity.SelectedIndex
            Parameter_array_GC1031_R1(49, 0) = DigitalInputs.cbDIEAction.SelectedIndex
            Parameter_array_GC1031_R1(50, 0) = DigitalInputs.cbDIEActiv.SelectedIndex
            Parameter_array_GC1031_R1(51, 0) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * Parameter_array_GC1031_R1(51, 5))

            'Digital Input H
            Parameter_array_GC1031_R1(53, 0) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 19)
            ' The block under the H heading reads the engine temperature digital input controls on
            ' the sensor form and fills rows 53 to 57.
            Parameter_array_GC1031_R1(54, 0) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
            Parameter_array_GC1031_R1(55, 0) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex
            Parameter_array_GC1031_R1(56, 0) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
            ' The delay is scaled by row 57's own factor, the same way as the other input delays.
            Parameter_array_GC1031_R1(57, 0) = Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_GC1031_R1(57, 5))

            'Digital Input F
            Parameter_array_GC1031_R1(84, 0) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 19)
            ' The block under the F heading reads the DIH controls on the sensor form and fills
            ' rows 84 to 88. Row 83, just before it, receives the fuel sensor source further down.
            Parameter_array_GC1031_R1(85, 0) = InputSensorCalib.cbDIHPolarity.SelectedIndex
            Parameter_array_GC1031_R1(86, 0) = InputSensorCalib.cbDIHAction.SelectedIndex
            Parameter_array_GC1031_R1(87, 0) = InputSensorCalib.cbDIHActiv.SelectedIndex
            Parameter_array_GC1031_R1(88, 0) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * Parameter_array_GC1031_R1(88, 5))
            'Digital Input G
            Parameter_array_GC1031_R1(119, 0) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 19)
            ' The block under the G heading reads the resistive oil pressure digital input
            ' controls into rows 119 to 123. Row 118 receives that sensor's source.
            Parameter_array_GC1031_R1(120, 0) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
            Parameter_array_GC1031_R1(121, 0) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
            Parameter_array_GC1031_R1(122, 0) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
            Parameter_array_GC1031_R1(123, 0) = Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_GC1031_R1(123, 5))


            'Transmitted Values for analog inputs
            Parameter_array_GC1031_R1(52, 0) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex
            ' These three source selections fill the row just before each sensor's digital input
            ' block (rows 52, 83 and 118). They are stored as list positions, not through
            ' GetIntegerFromString.
            Parameter_array_GC1031_R1(83, 0) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex
            Parameter_array_GC1031_R1(118, 0) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex


            'Engine Temperature Sensing
            Parameter_array_GC1031_R1(58, 0) = Convert.ToUInt16(InputSensorCalib.chEngineTempShutdownEnable.CheckState)
            ' Engine temperature protection uses rows 58 to 62: shutdown enable and threshold,
            ' warning enable and threshold, then circuit fault action. Each threshold uses its own
            ' factor, and the calibration table follows in rows 63 to 82.
            Parameter_array_GC1031_R1(59, 0) = Convert.ToUInt16(InputSensorCalib.udEngineTempShutdownThreshold.Value * Parameter_array_GC1031_R1(59, 5))
            Parameter_array_GC1031_R1(60, 0) = Convert.ToUInt16(InputSensorCalib.chEngineTempWarningEnable.CheckState)
            Parameter_array_GC1031_R1(61, 0) = Convert.ToUInt16(InputSensorCalib.udEngineTempWarningThreshold.Value * Parameter_array_GC1031_R1(61, 5))
            Parameter_array_GC1031_R1(62, 0) = InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex

            'Fuel
            Parameter_array_GC1031_R1(89, 0) = Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState)
            ' Fuel settings fill rows 89 to 97. The level table follows in rows 98 to 117.
            Parameter_array_GC1031_R1(90, 0) = Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_GC1031_R1(90, 5))   '// Gauge Shutdown Thresh
            Parameter_array_GC1031_R1(91, 0) = Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState)
            Parameter_array_GC1031_R1(92, 0) = Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_GC1031_R1(92, 5))   '// Gauge Notification Thresh
            ' Fuel capacity is scaled by row 93's factor and stored unsigned, so a product above
            ' 65535 fails the whole call.
            Parameter_array_GC1031_R1(93, 0) = Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * Parameter_array_GC1031_R1(93, 5))          '// Fuel capacity
            Parameter_array_GC1031_R1(94, 0) = Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState)
            Parameter_array_GC1031_R1(95, 0) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_GC1031_R1(95, 5))       '// Fuel Theft Thresh
            Parameter_array_GC1031_R1(96, 0) = InputSensorCalib.cbFuelAction.SelectedIndex
            ' The reference is stored as a list position in row 97.
            Parameter_array_GC1031_R1(97, 0) = InputSensorCalib.cbFlsReference.SelectedIndex

            'Lubrication Oil Pressure
            Parameter_array_GC1031_R1(124, 0) = Convert.ToUInt16(InputSensorCalib.chLOPShutDownEnable.CheckState)
            ' Oil pressure protection fills rows 124 to 128, laid out like the engine temperature
            ' block. Its table follows in rows 129 to 148.
            Parameter_array_GC1031_R1(125, 0) = Convert.ToUInt16(InputSensorCalib.udLOPShutDownThreshold.Value * Parameter_array_GC1031_R1(125, 5))
            Parameter_array_GC1031_R1(126, 0) = Convert.ToUInt16(InputSensorCalib.chLOPLevelWarningEnable.CheckState)
            Parameter_array_GC1031_R1(127, 0) = Convert.ToUInt16(InputSensorCalib.udLOPWarningThreshold.Value * Parameter_array_GC1031_R1(127, 5))
            Parameter_array_GC1031_R1(128, 0) = InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex

            ' Each pass writes point RowNumber of three ten-point tables. Every table interleaves
            ' x and y, so point n goes to base + 2n and base + 2n + 1. For RowNumber 3, the oil
            ' pressure pair lands in rows 135 and 136, engine temperature in rows 69 and 70, and
            ' fuel in rows 104 and 105.
            For RowNumber As Integer = 0 To 9
                ' The x values must be whole numbers: Integer.Parse rejects text such as 1.5 or an
                ' empty box. That exception ends the function with False, leaving the tables
                ' partly written.
                Parameter_array_GC1031_R1(129 + 2 * RowNumber, 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(RowNumber).Text))          '// Volts
                ' Every oil pressure y value is scaled by the factor of row 130, the first y row,
                ' not by its own row's factor. Only row 130's column 5 therefore governs this
                ' table's scaling.
                Parameter_array_GC1031_R1(130 + 2 * RowNumber, 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(RowNumber).Text) * Parameter_array_GC1031_R1(130, 5))
                'Engine temperature
                Parameter_array_GC1031_R1(63 + 2 * RowNumber, 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(RowNumber).Text))          '// Volts
                ' Temperature y values are scaled by row 64's factor and stored signed. Negative
                ' temperatures are accepted as long as the product stays between -32768 and 32767.
                Parameter_array_GC1031_R1(64 + 2 * RowNumber, 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbETy(RowNumber).Text) * Parameter_array_GC1031_R1(64, 5))
                'Fuel Level Sensing
                Parameter_array_GC1031_R1(98 + 2 * RowNumber, 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(RowNumber).Text))          '// Volts
                ' Fuel y values use row 99's factor and are stored unsigned, so a negative entry
                ' throws.
                Parameter_array_GC1031_R1(99 + 2 * RowNumber, 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(RowNumber).Text) * Parameter_array_GC1031_R1(99, 5))

            Next
            ' \\ Aux sensor 4
            Parameter_array_GC1031_R1(149, 0) = InputSensorCalib.cbS4SensorSelection.SelectedIndex
            ' Auxiliary sensor 4 uses rows 149 to 179. Row 149 holds the sensor type, rows 150 to
            ' 154 a digital input block like the others, rows 155 to 159 its protection settings,
            ' and rows 160 to 179 a ten-point table.
            Parameter_array_GC1031_R1(150, 0) = GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString, 19)
            Parameter_array_GC1031_R1(151, 0) = InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex
            Parameter_array_GC1031_R1(152, 0) = InputSensorCalib.cbS4DigitalInputAction.SelectedIndex
            Parameter_array_GC1031_R1(153, 0) = InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex
            Parameter_array_GC1031_R1(154, 0) = Convert.ToUInt16(InputSensorCalib.udS4DigitalInputDelay.Value * Parameter_array_GC1031_R1(154, 5))

            Parameter_array_GC1031_R1(155, 0) = Convert.ToUInt16(InputSensorCalib.chS4ShutdownEnable.CheckState)
            ' The S4 shutdown and warning thresholds take the factors of oil pressure rows 125 and
            ' 127, not rows 156 and 158. Changing those oil pressure factors also rescales these
            ' two values.
            Parameter_array_GC1031_R1(156, 0) = Convert.ToUInt16(InputSensorCalib.udS4ShutdownThreshold.Value * Parameter_array_GC1031_R1(125, 5))
            Parameter_array_GC1031_R1(157, 0) = Convert.ToUInt16(InputSensorCalib.chS4WarningEnable.CheckState)
            Parameter_array_GC1031_R1(158, 0) = Convert.ToUInt16(InputSensorCalib.udS4WarningThreshold.Value * Parameter_array_GC1031_R1(127, 5))
            Parameter_array_GC1031_R1(159, 0) = InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex
            'if aux sensor 4 selection is 4-20mA
            If InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor (4-20 mA LOP)" Then
                ' The table encoding is chosen by the exact text of the selected sensor item. If a
                ' list entry is renamed in the form, that selection falls through to the default
                ' branch below.
                For RowNumber As Integer = 0 To 9
                    ' For the 4-20 mA sensor, both x and y are multiplied by row 161's factor and
                    ' stored signed, using the same row pairing as the other tables.
                    Parameter_array_GC1031_R1(160 + 2 * RowNumber, 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4x(RowNumber).Text) * Parameter_array_GC1031_R1(161, 5))
                    Parameter_array_GC1031_R1(161 + 2 * RowNumber, 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4y(RowNumber).Text) * Parameter_array_GC1031_R1(161, 5))
                Next
            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "0-5V Sensor" Then
                For RowNumber As Integer = 0 To 9
                    ' For the 0-5V sensor, x is multiplied by a fixed 10 instead of a column 5
                    ' factor, so 2.5 becomes 25. The y value still uses row 161's factor.
                    Parameter_array_GC1031_R1(160 + 2 * RowNumber, 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbS4x(RowNumber).Text) * 10)
                    Parameter_array_GC1031_R1(161 + 2 * RowNumber, 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4y(RowNumber).Text) * Parameter_array_GC1031_R1(161, 5))
                Next
            Else
                ' Any other selection, including no selection at all, writes the same fixed pair
                ' of constants into all ten points. The S4 table text boxes are ignored in that
                ' case.
                For RowNumber As Integer = 0 To 9
                    Parameter_array_GC1031_R1(160 + 2 * RowNumber, 0) = &H28
                    Parameter_array_GC1031_R1(161 + 2 * RowNumber, 0) = &H64
                Next
            End If
            'DO's
            Parameter_array_GC1031_R1(180, 0) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 103)
            ' Outputs A to F each take a row pair, source then polarity, in rows 180 to 191. Both
            ' values come from the selected item's text through GetIntegerFromString, with 103 for
            ' sources and 167 for polarities as the second argument. An empty selection throws.
            Parameter_array_GC1031_R1(181, 0) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)
            Parameter_array_GC1031_R1(182, 0) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 103)
            Parameter_array_GC1031_R1(183, 0) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)
            Parameter_array_GC1031_R1(184, 0) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 103)
            Parameter_array_GC1031_R1(185, 0) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
            Parameter_array_GC1031_R1(186, 0) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 103)
            Parameter_array_GC1031_R1(187, 0) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)
            Parameter_array_GC1031_R1(188, 0) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 103)
            Parameter_array_GC1031_R1(189, 0) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)
            Parameter_array_GC1031_R1(190, 0) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 103)
            Parameter_array_GC1031_R1(191, 0) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)

            'REF 12
            'Timers
            Parameter_array_GC1031_R1(192, 0) = Convert.ToUInt16(frmTimers.udCrankTime.Value * Parameter_array_GC1031_R1(192, 5))
            ' Timer rows 192 to 209 each multiply the spinner value by their own column 5 factor.
            ' A factor of 0 stores 0, and a product above 65535 fails the whole call.
            Parameter_array_GC1031_R1(193, 0) = Convert.ToUInt16(frmTimers.udCrankRest.Value * Parameter_array_GC1031_R1(193, 5))
            Parameter_array_GC1031_R1(194, 0) = Convert.ToUInt16(frmTimers.udManStartDelay.Value * Parameter_array_GC1031_R1(194, 5))
            Parameter_array_GC1031_R1(195, 0) = Convert.ToUInt16(frmTimers.udAutoStartDelay.Value * Parameter_array_GC1031_R1(195, 5))
            Parameter_array_GC1031_R1(196, 0) = Convert.ToUInt16(frmTimers.udMonOn.Value * Parameter_array_GC1031_R1(196, 5))
            Parameter_array_GC1031_R1(197, 0) = Convert.ToUInt16(frmTimers.udMainsTrans.Value * Parameter_array_GC1031_R1(197, 5))
            Parameter_array_GC1031_R1(198, 0) = Convert.ToUInt16(frmTimers.udGenTrans.Value * Parameter_array_GC1031_R1(198, 5))
            Parameter_array_GC1031_R1(199, 0) = Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * Parameter_array_GC1031_R1(199, 5))
            Parameter_array_GC1031_R1(200, 0) = Convert.ToUInt16(frmTimers.udReturnDelay.Value * Parameter_array_GC1031_R1(200, 5))
            Parameter_array_GC1031_R1(201, 0) = Convert.ToUInt16(frmTimers.udCoolTime.Value * Parameter_array_GC1031_R1(201, 5))
            Parameter_array_GC1031_R1(202, 0) = Convert.ToUInt16(frmTimers.udFailStop.Value * Parameter_array_GC1031_R1(202, 5))
            Parameter_array_GC1031_R1(203, 0) = Convert.ToUInt16(frmTimers.udStopSol.Value * Parameter_array_GC1031_R1(203, 5))
            Parameter_array_GC1031_R1(204, 0) = Convert.ToUInt16(frmTimers.udTransTime.Value * Parameter_array_GC1031_R1(204, 5))
            Parameter_array_GC1031_R1(205, 0) = Convert.ToUInt16(frmTimers.udPowerSave.Value * Parameter_array_GC1031_R1(205, 5))
            Parameter_array_GC1031_R1(206, 0) = Convert.ToUInt16(frmTimers.udPageDisplay.Value * Parameter_array_GC1031_R1(206, 5))
            Parameter_array_GC1031_R1(207, 0) = Convert.ToUInt16(frmTimers.udDeepSleep.Value * Parameter_array_GC1031_R1(207, 5))
            Parameter_array_GC1031_R1(208, 0) = Convert.ToUInt16(frmTimers.udAudAlarm.Value * Parameter_array_GC1031_R1(208, 5))
            ' Row 209 is the last timer row. Generator settings start at row 210.
            Parameter_array_GC1031_R1(209, 0) = Convert.ToUInt16(frmTimers.udTestMode.Value * Parameter_array_GC1031_R1(209, 5))

            'REF 13
            'Generator Parameters
            'Recently added 
            If frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False Then
                ' Row 210 is written only when exactly one of the two radio buttons is checked. If
                ' neither is checked, the row keeps whatever value it held before this call.
                Parameter_array_GC1031_R1(210, 0) = 1                                    '210 -> ALT Won't
            ElseIf frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False Then
                Parameter_array_GC1031_R1(210, 0) = 0
            End If
            ' Pole count and AC system are stored as list positions, so their meaning follows the
            ' item order in each list.
            Parameter_array_GC1031_R1(211, 0) = frmGenerator.cbPoles.SelectedIndex                                    '211 -> Alternator Poles
            Parameter_array_GC1031_R1(212, 0) = frmGenerator.cbACSys.SelectedIndex                                     '212 -> AC System setting
            Parameter_array_GC1031_R1(213, 0) = Convert.ToUInt16(frmGenerator.udLoadVolt.Value * Parameter_array_GC1031_R1(213, 5))      '213 -> Alternator Full Load Volts
            Parameter_array_GC1031_R1(214, 0) = Convert.ToUInt16(frmGenerator.udLoadFreq.Value * Parameter_array_GC1031_R1(214, 5))      '214 -> Alternator Full Load Freq
            Parameter_array_GC1031_R1(215, 0) = Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState)
            Parameter_array_GC1031_R1(216, 0) = frmGenerator.cbDGPhaseRotAct.SelectedIndex                             '216
            Parameter_array_GC1031_R1(217, 0) = Convert.ToUInt16(frmGenerator.cbLMAutoLoadTfr.CheckState)              '217

            ' Nominal voltage and frequency use their own factors in rows 218 and 219.
            Parameter_array_GC1031_R1(218, 0) = Convert.ToUInt16(frmGenerator.udNominalVoltage.Value * Parameter_array_GC1031_R1(218, 5)) '218 -> Nominal LG Volts
            Parameter_array_GC1031_R1(219, 0) = Convert.ToUInt16(frmGenerator.udNominalFreq.Value * Parameter_array_GC1031_R1(219, 5))    '219 -> Nominal LG Freq

            'Generator Protections
            Parameter_array_GC1031_R1(220, 0) = Convert.ToUInt16(frmGenerator.chUVShut.CheckState)
            ' Each voltage and frequency protection uses four rows: shutdown enable, shutdown
            ' threshold, warning enable and warning threshold. The warning threshold reuses the
            ' shutdown row's factor (row 221 serves rows 221 and 223), so both thresholds share
            ' one scale.
            Parameter_array_GC1031_R1(221, 0) = Convert.ToUInt16(frmGenerator.udUVShutTh.Value * Parameter_array_GC1031_R1(221, 5))           '221
            Parameter_array_GC1031_R1(222, 0) = Convert.ToUInt16(frmGenerator.chUVWar.CheckState)
            Parameter_array_GC1031_R1(223, 0) = Convert.ToUInt16(frmGenerator.udUVWarTh.Value * Parameter_array_GC1031_R1(221, 5))            '223

            ' Overvoltage uses rows 224 to 227, and row 225's factor scales both thresholds.
            Parameter_array_GC1031_R1(224, 0) = Convert.ToUInt16(frmGenerator.chOVShut.CheckState)
            Parameter_array_GC1031_R1(225, 0) = Convert.ToUInt16(frmGenerator.udOVShutTh.Value * Parameter_array_GC1031_R1(225, 5))           '225
            Parameter_array_GC1031_R1(226, 0) = Convert.ToUInt16(frmGenerator.chOVWar.CheckState)
            Parameter_array_GC1031_R1(227, 0) = Convert.ToUInt16(frmGenerator.udOVWarTh.Value * Parameter_array_GC1031_R1(225, 5))             '227

            ' Underfrequency uses rows 228 to 231, scaled by row 229's factor.
            Parameter_array_GC1031_R1(228, 0) = Convert.ToUInt16(frmGenerator.chUFShut.CheckState)
            Parameter_array_GC1031_R1(229, 0) = Convert.ToUInt16(frmGenerator.udUFShutTh.Value * Parameter_array_GC1031_R1(229, 5))             '229
            Parameter_array_GC1031_R1(230, 0) = Convert.ToUInt16(frmGenerator.chUFWar.CheckState)
            Parameter_array_GC1031_R1(231, 0) = Convert.ToUInt16(frmGenerator.udUFWarTh.Value * Parameter_array_GC1031_R1(229, 5))             '231

            ' Overfrequency uses rows 232 to 235, scaled by row 233's factor.
            Parameter_array_GC1031_R1(232, 0) = Convert.ToUInt16(frmGenerator.chOFShut.CheckState)
            Parameter_array_GC1031_R1(233, 0) = Convert.ToUInt16(frmGenerator.udOFShutTh.Value * Parameter_array_GC1031_R1(233, 5))             '233
            Parameter_array_GC1031_R1(234, 0) = Convert.ToUInt16(frmGenerator.chOFWar.CheckState)
            Parameter_array_GC1031_R1(235, 0) = Convert.ToUInt16(frmGenerator.udOFWarTh.Value * Parameter_array_GC1031_R1(233, 5))              '235

            ' Current transformer and overcurrent settings fill rows 236 to 240. The action and CT
            ' location are list positions.
            Parameter_array_GC1031_R1(236, 0) = Convert.ToUInt16(frmGenerator.udCTPri.Value * Parameter_array_GC1031_R1(236, 5))               '236 -> CT Primary
            Parameter_array_GC1031_R1(237, 0) = frmGenerator.cbOCAction.SelectedIndex                                         '237
            Parameter_array_GC1031_R1(238, 0) = Convert.ToUInt16(frmGenerator.udOCTh.Value * Parameter_array_GC1031_R1(238, 5))                 '238 -> OC Threshold
            Parameter_array_GC1031_R1(239, 0) = Convert.ToUInt16(frmGenerator.udOCDelay.Value * Parameter_array_GC1031_R1(239, 5))               '239 -> OC Fail Delay
            Parameter_array_GC1031_R1(240, 0) = frmGenerator.cbCTLocation.SelectedIndex                                        '240 -> CT location

            ' Generator rating and overload settings fill rows 241 to 244, and load unbalance
            ' fills rows 245 to 247.
            Parameter_array_GC1031_R1(241, 0) = Convert.ToUInt16(frmGenerator.udGenRate.Value * Parameter_array_GC1031_R1(241, 5))               '241
            Parameter_array_GC1031_R1(242, 0) = frmGenerator.cbOLAction.SelectedIndex                                          '242
            Parameter_array_GC1031_R1(243, 0) = Convert.ToUInt16(frmGenerator.udLoadMonTh.Value * Parameter_array_GC1031_R1(243, 5))             '243
            Parameter_array_GC1031_R1(244, 0) = Convert.ToUInt16(frmGenerator.udOLDelay.Value * Parameter_array_GC1031_R1(244, 5))                '244

            Parameter_array_GC1031_R1(245, 0) = frmGenerator.cbLoadUnbalAction1.SelectedIndex
            Parameter_array_GC1031_R1(246, 0) = Convert.ToUInt16(frmGenerator.udLoadUnbalTh1.Value * Parameter_array_GC1031_R1(246, 5))          '246
            Parameter_array_GC1031_R1(247, 0) = Convert.ToUInt16(frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_GC1031_R1(247, 5))       '247

            '// Other Generator Protection Parameters Currently not copied to EDU display

            Parameter_array_GC1031_R1(248, 0) = Convert.ToUInt16(frmGenerator.chExtOLTripEn.CheckState)                       '// Disable Trip 1 External OL Shutdown 0x94
            ' The external overload threshold uses row 249's own factor and is stored unsigned.
            Parameter_array_GC1031_R1(249, 0) = Convert.ToUInt16(frmGenerator.udExtOLTripThresh.Value * Parameter_array_GC1031_R1(249, 5))      '// External OL Shutdown Current Threshold


            'REF 14
            Parameter_array_GC1031_R1(250, 0) = Convert.ToUInt16(frmMains.chMainsMonEn.CheckState)                          '250
            ' Mains monitoring settings start at row 250. The AC system and phase rotation action
            ' are list positions.
            Parameter_array_GC1031_R1(251, 0) = frmMains.cbMainsSys11.SelectedIndex                                         '251 -> Mains AC System
            Parameter_array_GC1031_R1(252, 0) = Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState)                 '252
            Parameter_array_GC1031_R1(253, 0) = frmMains.cbMainsPhaseRotAct.SelectedIndex                                     '253

            Parameter_array_GC1031_R1(254, 0) = Convert.ToUInt16(frmMains.chUVEnable.CheckState)                        '254 Mains UV Enable
            ' The mains trip and return values swap factors: the trip in row 255 uses row 256's
            ' factor, and the return in row 256 uses row 255's. With equal factors this makes no
            ' difference; if they differ, each value takes the other's scale.
            Parameter_array_GC1031_R1(255, 0) = Convert.ToUInt16(frmMains.udUVTrip.Value * Parameter_array_GC1031_R1(256, 5))                 '255 Mains UV Shutdown
            Parameter_array_GC1031_R1(256, 0) = Convert.ToUInt16(frmMains.udUVReturn.Value * Parameter_array_GC1031_R1(255, 5))               '256 Mains UV Reset

            Parameter_array_GC1031_R1(257, 0) = Convert.ToUInt16(frmMains.chOVEnable.CheckState)                      '257 Mains OV Enable
            ' Overvoltage swaps factors the same way between rows 258 and 259.
            Parameter_array_GC1031_R1(258, 0) = Convert.ToUInt16(frmMains.udOVTrip.Value * Parameter_array_GC1031_R1(259, 5))           '258 Mains OV Shutdown
            Parameter_array_GC1031_R1(259, 0) = Convert.ToUInt16(frmMains.udOVReturn.Value * Parameter_array_GC1031_R1(258, 5))         '259

            Parameter_array_GC1031_R1(260, 0) = Convert.ToUInt16(frmMains.chUFEnable.CheckState)                       '260
            ' Underfrequency swaps factors between rows 261 and 262.
            Parameter_array_GC1031_R1(261, 0) = Convert.ToUInt16(frmMains.udUFTrip.Value * Parameter_array_GC1031_R1(262, 5))            '261
            Parameter_array_GC1031_R1(262, 0) = Convert.ToUInt16(frmMains.udUFReturn.Value * Parameter_array_GC1031_R1(261, 5))          '262

            Parameter_array_GC1031_R1(263, 0) = Convert.ToUInt16(frmMains.chOFEnable.CheckState)                    '263 Mains OF Enable
            ' Overfrequency swaps factors between rows 264 and 265.
            Parameter_array_GC1031_R1(264, 0) = Convert.ToUInt16(frmMains.udOFTrip.Value * Parameter_array_GC1031_R1(265, 5))         '264 Mains OF Shutdown
            Parameter_array_GC1031_R1(265, 0) = Convert.ToUInt16(frmMains.udOFReturn.Value * Parameter_array_GC1031_R1(264, 5))       '265

            'REF 15
            Parameter_array_GC1031_R1(266, 0) = Convert.ToUInt16(frmEngine.udStartAttempts.Value * Parameter_array_GC1031_R1(266, 5))         '266 -> Start Attempts

            ' Start attempts, in row 266, are scaled like a threshold, so a factor of 1 stores the
            ' count as shown. The engine block then runs to row 296.
            Parameter_array_GC1031_R1(267, 0) = Convert.ToUInt16(frmEngine.chDisOil.CheckState)
            Parameter_array_GC1031_R1(268, 0) = Convert.ToUInt16(frmEngine.udDisOilTh.Value * Parameter_array_GC1031_R1(268, 5))              '268 -> Disable Oil

            ' The three check boxes in rows 269 to 271 are stored independently, so any
            ' combination, including all on, can be sent.
            Parameter_array_GC1031_R1(269, 0) = Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState)                 '269
            Parameter_array_GC1031_R1(270, 0) = Convert.ToUInt16(frmEngine.chPresMonStartSensor.CheckState)                 '270
            Parameter_array_GC1031_R1(271, 0) = Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)                       '271

            Parameter_array_GC1031_R1(272, 0) = Convert.ToUInt16(frmEngine.udPresTranTime.Value * Parameter_array_GC1031_R1(272, 5))          '272
            Parameter_array_GC1031_R1(273, 0) = Convert.ToUInt16(frmEngine.udDisFreq.Value * Parameter_array_GC1031_R1(273, 5))               '273
            Parameter_array_GC1031_R1(274, 0) = Convert.ToUInt16(frmEngine.udDisSpeed.Value * Parameter_array_GC1031_R1(274, 5))              '274

            Parameter_array_GC1031_R1(275, 0) = Convert.ToUInt16(frmEngine.cbChrgAltVolten.CheckState)                     '275
            Parameter_array_GC1031_R1(276, 0) = Convert.ToUInt16(frmEngine.udChrgAltVoltThresh.Value * Parameter_array_GC1031_R1(276, 5))         '276
            ' Engine speed is a list position. Tooth count, on the next line, is scaled by row
            ' 278's factor.
            Parameter_array_GC1031_R1(277, 0) = frmEngine.cbEngineSpeed.SelectedIndex                                       '277 -> Engine Speed

            Parameter_array_GC1031_R1(278, 0) = Convert.ToUInt16(frmEngine.udTeeth.Value * Parameter_array_GC1031_R1(278, 5))                 '278 -> Engine Teeth Count

            Parameter_array_GC1031_R1(279, 0) = Convert.ToUInt16(frmEngine.chUSShut.CheckState)                             '279
            ' Underspeed uses rows 279 to 281. Overspeed, below, has thresholds and a delay in
            ' rows 282 to 284 but no enable box.
            Parameter_array_GC1031_R1(280, 0) = Convert.ToUInt16(frmEngine.udUSShutTh.Value * Parameter_array_GC1031_R1(280, 5))              '280
            Parameter_array_GC1031_R1(281, 0) = Convert.ToUInt16(frmEngine.udUSShutDelay.Value * Parameter_array_GC1031_R1(281, 5))          '281

            Parameter_array_GC1031_R1(282, 0) = Convert.ToUInt16(frmEngine.udOSShutTh.Value * Parameter_array_GC1031_R1(282, 5))             '282
            Parameter_array_GC1031_R1(283, 0) = Convert.ToUInt16(frmEngine.udOSShutDelay.Value * Parameter_array_GC1031_R1(283, 5))         '283
            Parameter_array_GC1031_R1(284, 0) = Convert.ToUInt16(frmEngine.udOvrSpdLmit2.Value * Parameter_array_GC1031_R1(284, 5))           '284

            ' Low battery takes an action index, then a threshold and delay, in rows 285 to 287.
            ' High battery repeats this in rows 288 to 290.
            Parameter_array_GC1031_R1(285, 0) = frmEngine.cbLowBatAction.SelectedIndex                                       '285

            Parameter_array_GC1031_R1(286, 0) = Convert.ToUInt16(frmEngine.udLowBatTh.Value * Parameter_array_GC1031_R1(286, 5))              '286
            Parameter_array_GC1031_R1(287, 0) = Convert.ToUInt16(frmEngine.udLowBatDelay.Value * Parameter_array_GC1031_R1(287, 5))           '287
            Parameter_array_GC1031_R1(288, 0) = frmEngine.cbHighBatAction.SelectedIndex                                      '288

            Parameter_array_GC1031_R1(289, 0) = Convert.ToUInt16(frmEngine.udHighBatTh.Value * Parameter_array_GC1031_R1(289, 5))             '289
            Parameter_array_GC1031_R1(290, 0) = Convert.ToUInt16(frmEngine.udHighBatDelay.Value * Parameter_array_GC1031_R1(290, 5))          '290

            ' The charge alternator failure action, threshold and delay fill rows 291 to 293.
            Parameter_array_GC1031_R1(291, 0) = frmEngine.cbCAAction.SelectedIndex                                          '291

            Parameter_array_GC1031_R1(292, 0) = Convert.ToUInt16(frmEngine.udCAFailTh.Value * Parameter_array_GC1031_R1(292, 5))              '292
            Parameter_array_GC1031_R1(293, 0) = Convert.ToUInt16(frmEngine.udCADelay.Value * Parameter_array_GC1031_R1(293, 5))               '293
            '// Preheat Options

            Parameter_array_GC1031_R1(294, 0) = Convert.ToUInt16(frmEngine.udPHTime.Value * Parameter_array_GC1031_R1(294, 5))               '// Preheat Time
            ' Preheat uses rows 294 to 296: time, temperature enable and temperature, each scaled
            ' by its own factor.
            Parameter_array_GC1031_R1(295, 0) = Convert.ToUInt16(frmEngine.chPHTempEn.CheckState)                       '// Preheat Temp Enable
            Parameter_array_GC1031_R1(296, 0) = Convert.ToUInt16(frmEngine.udPHTemp.Value * Parameter_array_GC1031_R1(296, 5))               '// Preheat temp

            'REF 16
            ' // Generator Maintenance Parameters
            Parameter_array_GC1031_R1(297, 0) = frmMaintenance.cbMnanceAction.SelectedIndex                              '// Maintenance Action
            ' Maintenance settings fill rows 297 to 301: an action index, a scaled hours value and
            ' the service due date.
            Parameter_array_GC1031_R1(298, 0) = Convert.ToUInt16(frmMaintenance.udMnanceHrsValue.Value * Parameter_array_GC1031_R1(298, 5))   '// Maintenance hours value
            ' The due date is split into day, month and year rows, each multiplied by its own
            ' factor. With factors of 1, day 15 and month 3 store 15 and 3, and a four-digit year
            ' fits within UInt16.
            Parameter_array_GC1031_R1(299, 0) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Day * Parameter_array_GC1031_R1(299, 5)) '// Service due date
            Parameter_array_GC1031_R1(300, 0) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Month * Parameter_array_GC1031_R1(300, 5)) '// Service due date
            Parameter_array_GC1031_R1(301, 0) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Year * Parameter_array_GC1031_R1(301, 5)) '// Service due date

            'REF 17
            'Governor parameters
            Parameter_array_GC1031_R1(302, 0) = frmGovernor.cbGovActApp.SelectedIndex               '// Governor Actuator Application

            ' Governor actuator settings fill rows 302 to 307. Direction is a list position and
            ' the rest are scaled spinner values.
            Parameter_array_GC1031_R1(303, 0) = Convert.ToUInt16(frmGovernor.udActSpeed1.Value * Parameter_array_GC1031_R1(303, 5))       '//  Actuator Speed
            Parameter_array_GC1031_R1(304, 0) = frmGovernor.cbActDir1.SelectedIndex                  '//  Actuator Direction
            Parameter_array_GC1031_R1(305, 0) = Convert.ToUInt16(frmGovernor.udCrankBoost1.Value * Parameter_array_GC1031_R1(305, 5))       '//  Crank Boost Fuel Index
            Parameter_array_GC1031_R1(306, 0) = Convert.ToUInt16(frmGovernor.udInitLowSpdDelay.Value * Parameter_array_GC1031_R1(306, 5))     '//  Initial Low Speed Delay
            Parameter_array_GC1031_R1(307, 0) = Convert.ToUInt16(frmGovernor.udInitLowSpd.Value * Parameter_array_GC1031_R1(307, 5))       '//  Initial low speed

            'REF 18
            Parameter_array_GC1031_R1(308, 0) = Convert.ToUInt16(frmGovernor.udPidTrigSpd.Value * Parameter_array_GC1031_R1(308, 5))       '// PID Trigger Speed
            ' PID start-up settings fill rows 308 to 312, with set speed selection stored as a
            ' list position.
            Parameter_array_GC1031_R1(309, 0) = Convert.ToUInt16(frmGovernor.udRampUpTime.Value * Parameter_array_GC1031_R1(309, 5))       '// Ramp up Time
            Parameter_array_GC1031_R1(310, 0) = Convert.ToUInt16(frmGovernor.udPIDOnTime.Value * Parameter_array_GC1031_R1(310, 5))        '// PID On Time
            Parameter_array_GC1031_R1(311, 0) = frmGovernor.cbSetSpeedSel1.SelectedIndex            '// Set Speed Selection
            Parameter_array_GC1031_R1(312, 0) = Convert.ToUInt16(frmGovernor.udDroop1.Value * Parameter_array_GC1031_R1(312, 5))        '// Droop %

            'REF 19
            Parameter_array_GC1031_R1(313, 0) = Convert.ToUInt16(frmGovernor.udGenSetSpeed.Value * Parameter_array_GC1031_R1(313, 5))  '// Generator Set Speed

            ' Generator PID gains and factors fill rows 314 to 320, and engine ones fill rows 322
            ' to 328. All are stored unsigned, so a fractional gain survives only through its
            ' factor: 0.35 with a factor of 100 stores 35.
            Parameter_array_GC1031_R1(314, 0) = Convert.ToUInt16(frmGovernor.udGenPIDKp.Value * Parameter_array_GC1031_R1(314, 5))       '// Generator PID Proportional Gain
            Parameter_array_GC1031_R1(315, 0) = Convert.ToUInt16(frmGovernor.udGenPIDKi.Value * Parameter_array_GC1031_R1(315, 5))       '// Generator PID integral gain
            Parameter_array_GC1031_R1(316, 0) = Convert.ToUInt16(frmGovernor.udGenPIDKd.Value * Parameter_array_GC1031_R1(316, 5))       '// Generator PID Derivative Gain
            Parameter_array_GC1031_R1(317, 0) = Convert.ToUInt16(frmGovernor.udGenDither.Value * Parameter_array_GC1031_R1(317, 5))      '// Generator Dither
            Parameter_array_GC1031_R1(318, 0) = Convert.ToUInt16(frmGovernor.udGenGSTrigger.Value * Parameter_array_GC1031_R1(318, 5))    '// Generator Gain Scheduling trigger
            Parameter_array_GC1031_R1(319, 0) = Convert.ToUInt16(frmGovernor.udGenLoadFact.Value * Parameter_array_GC1031_R1(319, 5))     '// Generator Load Factor
            Parameter_array_GC1031_R1(320, 0) = Convert.ToUInt16(frmGovernor.udGenUnloadFact.Value * Parameter_array_GC1031_R1(320, 5))  '// Generator Unload Factor

            Parameter_array_GC1031_R1(321, 0) = Convert.ToUInt16(frmGovernor.udEngSetSpeed.Value * Parameter_array_GC1031_R1(321, 5))       '// Engine Set Speed
            Parameter_array_GC1031_R1(322, 0) = Convert.ToUInt16(frmGovernor.udEngPIDKp.Value * Parameter_array_GC1031_R1(322, 5))         '// Engine PID Proportional Gain
            Parameter_array_GC1031_R1(323, 0) = Convert.ToUInt16(frmGovernor.udEngPIDKi.Value * Parameter_array_GC1031_R1(323, 5))         '// Engine PID integral gain
            Parameter_array_GC1031_R1(324, 0) = Convert.ToUInt16(frmGovernor.udEngPIDKd.Value * Parameter_array_GC1031_R1(324, 5))         '// Engine PID Derivative Gain
            Parameter_array_GC1031_R1(325, 0) = Convert.ToUInt16(frmGovernor.udEngDither.Value * Parameter_array_GC1031_R1(325, 5))        '// Engine Dither
            Parameter_array_GC1031_R1(326, 0) = Convert.ToUInt16(frmGovernor.udEngGSTrigger.Value * Parameter_array_GC1031_R1(326, 5))     '// Engine Gain Scheduling trigger
            Parameter_array_GC1031_R1(327, 0) = Convert.ToUInt16(frmGovernor.udEngLoadFact.Value * Parameter_array_GC1031_R1(327, 5))        '// Engine Load Factor
            Parameter_array_GC1031_R1(328, 0) = Convert.ToUInt16(frmGovernor.udEngUnloadFact.Value * Parameter_array_GC1031_R1(328, 5))      '// Engine Unload Factor

            'REF 19
            Parameter_array_GC1031_R1(329, 0) = Convert.ToUInt16(frmGovernor.udRunSteps.Value * Parameter_array_GC1031_R1(329, 5))          '//  Run Steps
            ' Run steps, in row 329, was the last numeric row. Each of the ten label slots is then
            ' reset to the same blank literal, so names from a previous call never carry over and
            ' every slot starts at the same length.
            For slotIndex = 0 To 9
                Aux_Inputs_Strings(slotIndex) = "                    "
            Next
            ' ConvertedTime is reused as a character offset. Half the blank slot's length, rounded
            ' by Math.Round with halves going to even, is subtracted from
            ' NumberOfAuxiliaryStings1X to give the position where the name starts.
            ConvertedTime = Math.Round(Aux_Inputs_Strings(0).ToString.Length / 2, 0) 'Padding the strings
            ConvertedTime = NumberOfAuxiliaryStings1X - ConvertedTime
            ' Remove deletes exactly as many spaces as the name has characters, then Insert puts
            ' the name in their place, so the slot keeps its original length. If the offset is
            ' negative, or the offset plus the name length passes the end of the slot, Remove
            ' throws and the function returns False.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(ConvertedTime, DigitalInputs.tbDIAName.Text.Length)
            ' If the slot were 20 spaces and the constant 12, the offset would be 12 - 10 = 2. A
            ' 4-letter name would then fill positions 2 to 5, with 2 spaces before it and 14
            ' after.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(ConvertedTime, DigitalInputs.tbDIAName.Text)

            ' Slots 1 to 4 repeat the same three steps for the names of inputs B to E on the
            ' digital input form.
            ConvertedTime = Math.Round(Aux_Inputs_Strings(1).ToString.Length / 2, 0) 'Padding the strings
            ConvertedTime = NumberOfAuxiliaryStings1X - ConvertedTime
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(ConvertedTime, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(ConvertedTime, DigitalInputs.tbDIBName.Text)

            ConvertedTime = Math.Round(Aux_Inputs_Strings(2).ToString.Length / 2, 0) 'Padding the strings
            ConvertedTime = NumberOfAuxiliaryStings1X - ConvertedTime
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(ConvertedTime, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(ConvertedTime, DigitalInputs.tbDICName.Text)

            ConvertedTime = Math.Round(Aux_Inputs_Strings(3).ToString.Length / 2, 0) 'Padding the strings
            ConvertedTime = NumberOfAuxiliaryStings1X - ConvertedTime
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(ConvertedTime, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(ConvertedTime, DigitalInputs.tbDIDName.Text)

            ConvertedTime = Math.Round(Aux_Inputs_Strings(4).ToString.Length / 2, 0) 'Padding the strings
            ConvertedTime = NumberOfAuxiliaryStings1X - ConvertedTime
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(ConvertedTime, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(ConvertedTime, DigitalInputs.tbDIEName.Text)

            ConvertedTime = Math.Round(Aux_Inputs_Strings(5).ToString.Length / 2, 0) 'Padding the strings
            ConvertedTime = NumberOfAuxiliaryStings1X - ConvertedTime
            ' Slot 5 takes its name from the tbDIFName box on the sensor form, not the digital
            ' input form.
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(ConvertedTime, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(ConvertedTime, InputSensorCalib.tbDIFName.Text)

            ConvertedTime = Math.Round(Aux_Inputs_Strings(6).ToString.Length / 2, 0) 'Padding the strings
            ConvertedTime = NumberOfAuxiliaryStings1X - ConvertedTime
            ' Slot 6 holds the engine temperature digital input name, and slot 7, next, the DIH
            ' name.
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(ConvertedTime, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(ConvertedTime, InputSensorCalib.tbEngTempDIName.Text)

            ConvertedTime = Math.Round(Aux_Inputs_Strings(7).ToString.Length / 2, 0) 'Padding the strings
            ConvertedTime = NumberOfAuxiliaryStings1X - ConvertedTime
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(ConvertedTime, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(ConvertedTime, InputSensorCalib.tbDIHName.Text)

            ConvertedTime = Math.Round(Aux_Inputs_Strings(8).ToString.Length / 2, 0) 'Padding the strings
            ConvertedTime = NumberOfAuxiliaryStings1X - ConvertedTime
            ' Slot 8 holds the auxiliary sensor 4 digital input name.
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(ConvertedTime, InputSensorCalib.tbS4DigitalInputName.Text.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(ConvertedTime, InputSensorCalib.tbS4DigitalInputName.Text)

            ConvertedTime = Math.Round(Aux_Inputs_Strings(9).ToString.Length / 2, 0) 'Padding the strings
            ConvertedTime = NumberOfAuxiliaryStings1X - ConvertedTime
            ' Slot 9 carries the profile identifier rather than an input name, with the same
            ' offset and the same length limit.
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(ConvertedTime, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(ConvertedTime, frmModule.tbProfileId.Text)


            ' Reached only after every row above and all ten label slots have been written.
            Return True
        Catch ex As Exception
            ' The exception itself is discarded. Callers see only False, with no indication of
            ' which control failed or which rows were already overwritten.
            Return False
        End Try
    End Function

#End Region
#End Region
End Module
