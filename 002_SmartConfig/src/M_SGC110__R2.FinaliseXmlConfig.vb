#Region " Imports "

Imports System.IO
Imports System.Data.OleDb
Imports System.Xml
Imports System.Threading

#End Region ' Imports

Partial Module M_SGC110__R2

#Region " Finalise XML configuration file "

    ''' <summary>
    ''' Finalise XML configuration file
    ''' </summary>
    ''' <returns>Boolean value; success (true) or failure (false).</returns>
    ''' <remarks>Fill the "Parameters" table at appropriate records only!</remarks>
    Public Function FinaliseXmlConfig_SGC110_R2() As Boolean
        ' Each setting is written to column 3 of the row whose index matches the parameter number.
        ' Rows this function does not assign keep their previous contents. Values are read
        ' straight from the controls on the configuration forms.
        Try
            ' x only drives the 0 to 9 loops over the curve points.
            Dim x As UInt16                                         ' Generic counter

            ' HoursTmp first holds the packed scheduler 1 start time. It is reused further down as
            ' the insert offset for the name strings.
            Dim HoursTmp As Integer = 0
            Dim DurationTmp As Integer = 0

            Dim sHours As Integer = 0

            Dim sDuration As Integer = 0

            If (frmMain.ProductProperties.DeviceName = "SGC110 (R2.0)") Then
                ' The table is renamed only for this exact device name. For any other name it
                ' keeps its current name, but the rows below are filled either way.
                frmMain.FileSavingDataSet.Tables(0).TableName = "ParameterSet_SGC110_R2"
            End If

            ' System Control

            frmMain.FileSavingDataSet.Tables(0).Rows(0).Item(3) = frmModule.cbPowerOnMode.SelectedIndex                                  ' Parameter #0 : Power On Mode
            ' CheckState is stored by its enum value: Unchecked 0, Checked 1, Indeterminate 2. A
            ' three-state box left indeterminate therefore stores 2.
            frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3) = CType(frmModule.chPowerOnLampTest.CheckState, UInt16)        ' Parameter #1 : PowerOn Lamp Test Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3) = CType(frmModule.chDeepSleepEn.CheckState, UInt16)             ' Parameter #2 : Deep Sleep Mode Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(3).Item(3) = CType(frmModule.chHistogramEn.CheckState, UInt16)            ' Parameter #3 : Histogram Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3) = frmModule.cbLanguage.SelectedIndex                                    ' Parameter #4 : Language Selection
            ' Contrast is rounded into a signed Int16, unlike the UInt16 settings around it.
            frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3) = CType(frmModule.udContrast.Value, Int16)                              ' Parameter #5 : LCD Contrast
            frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3) = CType(frmModule.chPowerSaveMode.CheckState, UInt16)          ' Parameter #6 : Traction Power Save Mode
            frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3) = frmModule.cbCommMode.SelectedIndex                                    ' Parameter #7 : Comm Mode Selection

            ' Val reads the leading numeric part of the text and returns a Double. "12" gives 12,
            ' "12a" gives 12, and empty text gives 0. The result is stored without a range check.
            frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3) = Val(frmModule.udMBSlave.Text)                                         ' Parameter #8 : Slave ID
            frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3) = frmModule.cbMBBaudrate.SelectedIndex                                  ' Parameter #9 : Serial link baud rate
            frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3) = frmModule.cbParityBit.SelectedIndex             ' Parameter #10 : Parity bit

            ' ================================================================================================== 20100831
            ' Scheduler #1 and #2
            frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3) = CType(frmModule.cbSchedEnable1.CheckState, UInt16)          ' Parameter #11 : Scheduler 1 Enable
            ' The occurrence is stored as the raw combo index. The test below compares the stored
            ' value against 0 and 1, so the order of the combo items decides which frequency field
            ' is used.
            frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3) = frmModule.cbShedOccur1.SelectedIndex                                 ' Parameter #12 : Scheduler 1 Occurrence

            ' Row 12 has to be written before this test reads it back. Occurrence 0 stores 0 and
            ' occurrence 1 stores the weekday index. Every other index, including -1 when nothing
            ' is selected, stores the month-day number.
            If frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3) = 0 Then
                frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3) = 0
            ElseIf frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3) = 1 Then
                frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3) = frmModule.cbSchedulerWeekDay1.SelectedIndex
            Else
                frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3) = CType(frmModule.udSchedulerMonthDay1.Value, UInt16)
            End If
            ' Parameter #13 : Scheduler 1 Frequency
            HoursTmp = frmModule.dtpSchedulerStartTime1.Value.Hour * 100 + frmModule.dtpSchedulerStartTime1.Value.Minute             ' Parameter #14 : Scheduler 1 Start time
            ' Times are packed as hours * 100 + minutes. A start of 14:30 becomes 1430, and a
            ' duration of 2 h 15 min becomes 215.
            DurationTmp = CInt(frmModule.udSchedDurationHrs1.Value * 100 + frmModule.udSchedDurationMins1.Value)                   ' Parameter #15 : Scheduler 1 Duration
            ' CType to UInt16 throws OverflowException for results below 0 or above 65535, which
            ' makes the function return False.
            frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3) = CType(HoursTmp, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3) = CType(DurationTmp, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3) = CType(frmModule.chSchdLoadEn1.CheckState, UInt16)           ' Parameter #16 : Scheduler 1 Load control Enable

            frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3) = CType(frmModule.cbSchedEnable2.CheckState, UInt16)          ' Parameter #17 : Scheduler 2 Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3) = frmModule.cbShedOccur2.SelectedIndex                                 ' Parameter #18 : Scheduler 2 Occurrence

            ' Same rule as scheduler 1, keyed on row 18, which has to be written first.
            If frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3) = 0 Then
                frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3) = 0
            ElseIf frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3) = 1 Then
                frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3) = frmModule.cbSchedulerWeekDay2.SelectedIndex
            Else
                frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3) = CType(frmModule.udSchedulerMonthDay2.Value, UInt16)
            End If
            ' Parameter #19 : Scheduler 2 Frequency
            sHours = (frmModule.dtpSchedulerStartTime2.Value.Hour * 100) + frmModule.dtpSchedulerStartTime2.Value.Minute                ' Parameter #20 : Scheduler 2 Start time
            ' Same packing for scheduler 2: a start of 06:05 is stored as 605, and a duration of 1
            ' h 30 min as 130.
            sDuration = CInt(frmModule.udSchedDurationHrs2.Value * 100 + frmModule.udSchedDurationMins2.Value)                         ' Parameter #21 : Scheduler 2 Duration
            frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3) = CType(sHours, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(21).Item(3) = CType(sDuration, UInt16)
            ' ================================================================================================== 20100831
            frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3) = CType(frmModule.chSchdLoadEn2.CheckState, UInt16)           ' Parameter #22 : Scheduler 2 Load control Enable

            ' Digital Inputs

            frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 43) ' Parameter #23 : Digital Input Source A
            ' SelectedIndex is -1 when nothing is selected, and that -1 is stored as is. Index
            ' values follow the item order of each combo box, so reordering the items changes the
            ' stored codes.
            frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3) = DigitalInputs.cbDIAPolarity.SelectedIndex    ' Parameter #24 : Digital Input Polarity A
            frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3) = DigitalInputs.cbDIAAction.SelectedIndex      ' Parameter #25 : Digital Input Action A
            frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3) = DigitalInputs.cbDIAActiv.SelectedIndex       ' Parameter #26 : Digital Input Activation A
            ' The displayed value is multiplied by column 5 of this parameter's row in
            ' Parameter_array_SGC110_R2. With a multiplier of 10, 2.5 is stored as 25. CType
            ' rounds to the nearest whole number with halves to even, and throws OverflowException
            ' if the product is negative or above 65535. Every scaled UInt16 value below follows
            ' this pattern.
            frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3) = CType(DigitalInputs.udDIADelay.Value * Parameter_array_SGC110_R2(27, 5), UInt16)  ' Parameter #27 : Digital Input Activation Delay A

            ' SelectedItem.ToString throws NullReferenceException when the combo has no selection,
            ' so the function returns False. Every input source here passes the same 43 to
            ' GetIntegerFromString.
            frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 43) ' Parameter #28 : Digital Input Source B
            frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3) = DigitalInputs.cbDIBPolarity.SelectedIndex    ' Parameter #29 : Digital Input Polarity B
            frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3) = DigitalInputs.cbDIBAction.SelectedIndex      ' Parameter #30 : Digital Input Action B
            frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3) = DigitalInputs.cbDIBActiv.SelectedIndex       ' Parameter #31 : Digital Input Activation B
            frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3) = CType(DigitalInputs.udDIBDelay.Value * Parameter_array_SGC110_R2(32, 5), UInt16)  ' Parameter #32 : Digital Input Activation Delay B

            frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 43) ' Parameter #33 : Digital Input Source C
            frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3) = DigitalInputs.cbDICPolarity.SelectedIndex    ' Parameter #34 : Digital Input Polarity C
            frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3) = DigitalInputs.cbDICAction.SelectedIndex      ' Parameter #35 : Digital Input Action C
            frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3) = DigitalInputs.cbDICActiv.SelectedIndex       ' Parameter #36 : Digital Input Activation C
            frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3) = CType(DigitalInputs.udDICDelay.Value * Parameter_array_SGC110_R2(37, 5), UInt16)  ' Parameter #37 : Digital Input Activation Delay C

            frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 43) ' Parameter #38 : Digital Input Source D
            frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3) = DigitalInputs.cbDIDPolarity.SelectedIndex    ' Parameter #39 : Digital Input Polarity D
            frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3) = DigitalInputs.cbDIDAction.SelectedIndex      ' Parameter #40 : Digital Input Action D
            frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3) = DigitalInputs.cbDIDActiv.SelectedIndex       ' Parameter #41 : Digital Input Activation D
            frmMain.FileSavingDataSet.Tables(0).Rows(42).Item(3) = CType(DigitalInputs.udDIDDelay.Value * Parameter_array_SGC110_R2(42, 5), UInt16)  ' Parameter #42 : Digital Input Activation Delay D

            frmMain.FileSavingDataSet.Tables(0).Rows(43).Item(3) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 43) ' Parameter #43 : Digital Input Source E
            frmMain.FileSavingDataSet.Tables(0).Rows(44).Item(3) = DigitalInputs.cbDIEPolarity.SelectedIndex    ' Parameter #44 : Digital Input Polarity E
            frmMain.FileSavingDataSet.Tables(0).Rows(45).Item(3) = DigitalInputs.cbDIEAction.SelectedIndex      ' Parameter #45 : Digital Input Action E
            frmMain.FileSavingDataSet.Tables(0).Rows(46).Item(3) = DigitalInputs.cbDIEActiv.SelectedIndex       ' Parameter #46 : Digital Input Activation E
            frmMain.FileSavingDataSet.Tables(0).Rows(47).Item(3) = CType(DigitalInputs.udDIEDelay.Value * Parameter_array_SGC110_R2(47, 5), UInt16)  ' Parameter #47 : Digital Input Activation Delay E

            ' Sensor Calibs

            ' Analog Inputs
            frmMain.FileSavingDataSet.Tables(0).Rows(49).Item(3) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 43)  ' Parameter #49 : Digital Input Source F (Engine Temp)
            frmMain.FileSavingDataSet.Tables(0).Rows(50).Item(3) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex      ' Parameter #50 : Digital Input Polarity F (Engine Temp)
            frmMain.FileSavingDataSet.Tables(0).Rows(51).Item(3) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex        ' Parameter #51 : Digital Input Action F (Engine Temp)
            frmMain.FileSavingDataSet.Tables(0).Rows(52).Item(3) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex    ' Parameter #52 : Digital Input Activation F (Engine Temp)
            frmMain.FileSavingDataSet.Tables(0).Rows(53).Item(3) = CType(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_SGC110_R2(53, 5), UInt16)  ' Parameter #53 : Digital Input Activation Delay F (Engine Temp)

            frmMain.FileSavingDataSet.Tables(0).Rows(76).Item(3) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 43)  ' Parameter #76 : Digital Input Source H
            frmMain.FileSavingDataSet.Tables(0).Rows(77).Item(3) = InputSensorCalib.cbDIHPolarity.SelectedIndex      ' Parameter #77 : Digital Input Polarity H
            frmMain.FileSavingDataSet.Tables(0).Rows(78).Item(3) = InputSensorCalib.cbDIHAction.SelectedIndex        ' Parameter #78 : Digital Input Action H
            frmMain.FileSavingDataSet.Tables(0).Rows(79).Item(3) = InputSensorCalib.cbDIHActiv.SelectedIndex         ' Parameter #79 : Digital Input Activation H
            frmMain.FileSavingDataSet.Tables(0).Rows(80).Item(3) = CType(InputSensorCalib.udDIHDelay.Value * Parameter_array_SGC110_R2(80, 5), UInt16)  ' Parameter #80 : Digital Input Activation Delay H

            frmMain.FileSavingDataSet.Tables(0).Rows(111).Item(3) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 43)  ' Parameter #111 : Digital Input Source (LOP)
            frmMain.FileSavingDataSet.Tables(0).Rows(112).Item(3) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex      ' Parameter #112 : Digital Input Polarity (LOP)
            frmMain.FileSavingDataSet.Tables(0).Rows(113).Item(3) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex        ' Parameter #113 : Digital Input Action (LOP)
            frmMain.FileSavingDataSet.Tables(0).Rows(114).Item(3) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex    ' Parameter #114 : Digital Input Activation (LOP)
            frmMain.FileSavingDataSet.Tables(0).Rows(115).Item(3) = CType(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_SGC110_R2(115, 5), UInt16)  ' Parameter #115 : Digital Input Activation Delay (LOP)

            ' Rows 48, 75 and 110 are written after the input rows that follow them in the table.
            ' Each assignment targets its own cell, so this order has no effect on the result.
            frmMain.FileSavingDataSet.Tables(0).Rows(48).Item(3) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex          ' Parameter #48 : Analog Input Hardware Selection (Engine Temp)
            frmMain.FileSavingDataSet.Tables(0).Rows(75).Item(3) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex          ' Parameter #75 : Analog Input Hardware Selection (FLS)
            frmMain.FileSavingDataSet.Tables(0).Rows(110).Item(3) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex      ' Parameter #110 : Analog Input Hardware Selection (LOP)
            ' ---------------------------------------------------
            frmMain.FileSavingDataSet.Tables(0).Rows(54).Item(3) = InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex      ' Parameter #54 : Temperature Sensor Circuit Fault Action
            frmMain.FileSavingDataSet.Tables(0).Rows(81).Item(3) = CType(InputSensorCalib.chFlsShutdownEnable.CheckState, UInt16)   ' Parameter #81 : Fuel Level Sensor Shutdown Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(82).Item(3) = CType(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_SGC110_R2(82, 5), UInt16)  ' Parameter #82 : Maximum Fuel Shutdown Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(83).Item(3) = CType(InputSensorCalib.chFlsWarningEnable.CheckState, UInt16)  ' Parameter #83 : Fuel Low Warning Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(84).Item(3) = CType(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_SGC110_R2(84, 5), UInt16)  ' Parameter #84 : Fuel Low Warning Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(85).Item(3) = CType(InputSensorCalib.udFuelCap.Value * Parameter_array_SGC110_R2(85, 5), UInt16)  ' Parameter #85 : Fuel tank capacity
            frmMain.FileSavingDataSet.Tables(0).Rows(86).Item(3) = CType(InputSensorCalib.chFuelTheftAlarm.CheckState, UInt16)   ' Parameter #86 : Fuel theft alarm enable
            frmMain.FileSavingDataSet.Tables(0).Rows(87).Item(3) = CType(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_SGC110_R2(87, 5), UInt16)  ' Parameter #87 : Fuel theft alarm threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(88).Item(3) = InputSensorCalib.cbFuelAction.SelectedIndex                  ' Parameter #88 : Fuel theft alarm action
            frmMain.FileSavingDataSet.Tables(0).Rows(89).Item(3) = InputSensorCalib.cbFlsReference.SelectedIndex                ' Parameter #89 : Fuel level reference
            frmMain.FileSavingDataSet.Tables(0).Rows(116).Item(3) = InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex  ' Parameter #116 : Lube oil pressure circuit fault action
            '----------------------------------------------------------------------------------------------------------------------------------------------
            frmMain.FileSavingDataSet.Tables(0).Rows(137).Item(3) = InputSensorCalib.cbS4SensorSelection.SelectedIndex    ' Parameter #137 : Spare *(4) Sensor Selection

            ' The Spare *(4) digital-input settings are written for every sensor type, independent
            ' of the curve branch below.
            frmMain.FileSavingDataSet.Tables(0).Rows(138).Item(3) = _
                GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString, 43)   ' Parameter #138 : Spare *(4) Shutdown Enable Source
            frmMain.FileSavingDataSet.Tables(0).Rows(139).Item(3) = InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex      ' Parameter #139 : Spare *(4) Shutdown Enable Polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(140).Item(3) = InputSensorCalib.cbS4DigitalInputAction.SelectedIndex        ' Parameter #140 : Spare *(4) Shutdown Enable Action
            frmMain.FileSavingDataSet.Tables(0).Rows(141).Item(3) = InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex    ' Parameter #141 : Spare *(4) Shutdown Activation 
            frmMain.FileSavingDataSet.Tables(0).Rows(142).Item(3) = _
                CType(InputSensorCalib.udS4DigitalInputDelay.Value * Parameter_array_SGC110_R2(142, 5), UInt16)   ' Parameter #142 : Spare *(4) Shutdown Activation Delay

            frmMain.FileSavingDataSet.Tables(0).Rows(143).Item(3) = CType(InputSensorCalib.chS4ShutdownEnable.CheckState, UInt16)  ' Parameter #143 : Spare *(4) Shutdown Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(144).Item(3) = _
                CType(InputSensorCalib.udS4ShutdownThreshold.Value * Parameter_array_SGC110_R2(144, 5), UInt16) ' Parameter #144 : Spare *(4) Shutdown Threshold level

            frmMain.FileSavingDataSet.Tables(0).Rows(145).Item(3) = CType(InputSensorCalib.chS4WarningEnable.CheckState, UInt16)   ' Parameter #145 : Spare *(4) Low Warning Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(146).Item(3) = _
                CType(InputSensorCalib.udS4WarningThreshold.Value * Parameter_array_SGC110_R2(146, 5), UInt16)  ' Parameter #146 : Spare *(4) Low Warning Threshold

            frmMain.FileSavingDataSet.Tables(0).Rows(147).Item(3) = InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex  ' Parameter #147 : Spare *(4) Circuit Fault Action

            ' Spare *(4) Analogue (4-20 mA, 0-5V or VDO)
            If InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor (4-20 mA LOP)" Then
                For x = 0 To 9 Step 1
                    ' The ten curve points are interleaved in rows 148 to 167: x in the even row
                    ' and y in the next odd row. In this branch both values use the multipliers of
                    ' rows 148 and 149 and are stored as signed Int16, so negative points are
                    ' kept. Results outside -32768 to 32767 throw OverflowException, and empty or
                    ' non-numeric text throws FormatException; both end in a False result.
                    frmMain.FileSavingDataSet.Tables(0).Rows(148 + (2 * x)).Item(3) = CType((Double.Parse(InputSensorCalib.tbS4x(x).Text) * Parameter_array_SGC110_R2(148, 5)), Int16) ' Parameter #148 : Spare *(4) x Values
                    frmMain.FileSavingDataSet.Tables(0).Rows(149 + (2 * x)).Item(3) = CType((Double.Parse(InputSensorCalib.tbS4y(x).Text) * Parameter_array_SGC110_R2(149, 5)), Int16) ' Parameter #149 : Spare *(4) y Values
                Next
            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "0-5V Sensor" Then
                For x = 0 To 9 Step 1
                    ' For the 0-5V sensor, x is multiplied by a fixed 10 rather than the row 148
                    ' multiplier, so 2.5 is stored as 25. x is unsigned here, so a negative entry
                    ' throws OverflowException.
                    frmMain.FileSavingDataSet.Tables(0).Rows(148 + (2 * x)).Item(3) = CType((Double.Parse(InputSensorCalib.tbS4x(x).Text) * 10), UInt16) ' Parameter #148 : Spare *(4) x Values
                    frmMain.FileSavingDataSet.Tables(0).Rows(149 + (2 * x)).Item(3) = CType((Double.Parse(InputSensorCalib.tbS4y(x).Text) * Parameter_array_SGC110_R2(149, 5)), Int16) ' Parameter #149 : Spare *(4) y Values
                Next
            Else
                ' VDO 300 Ohms
                For x = 0 To 9 Step 1
                    ' The VDO curve ignores the text boxes and writes 40 to every x row and 100 to
                    ' every y row.
                    frmMain.FileSavingDataSet.Tables(0).Rows(148 + (2 * x)).Item(3) = 40  ' Parameter #148 : Spare *(4) x Values
                    frmMain.FileSavingDataSet.Tables(0).Rows(149 + (2 * x)).Item(3) = 100  ' Parameter #149 : Spare *(4) y Values
                Next
            End If

            ' ---------------------------------------------------
            For x = 0 To 9 Step 1
                ' Integer.Parse throws FormatException on empty or non-integer text such as "1.5",
                ' so the function returns False. The x values of the LOP, ET and FLS curves must
                ' be whole numbers from 0 to 65535.
                frmMain.FileSavingDataSet.Tables(0).Rows(117 + (2 * x)).Item(3) = CType(Integer.Parse(InputSensorCalib.tbLOPx(x).Text), UInt16) ' Parameter #117 and on : LOP x Values
                ' Commas in the LOP, ET and FLS y entries are turned into dots before parsing.
                ' frmMain.CommaConvDot is overwritten on each pass of the loop.
                frmMain.CommaConvDot = InputSensorCalib.tbLOPy(x).Text.Replace(",", ".")
                frmMain.FileSavingDataSet.Tables(0).Rows(118 + (2 * x)).Item(3) = CType((Double.Parse(frmMain.CommaConvDot, System.Globalization.CultureInfo.InvariantCulture) * Parameter_array_SGC110_R2(118, 5)), UInt16) ' Parameter #118 and on : LOP y Values

                ' Engine temperature points fill rows 55 to 74, with x in the odd row and y in the
                ' next even row. LOP points fill rows 117 to 136 with the same pairing.
                frmMain.FileSavingDataSet.Tables(0).Rows(55 + (2 * x)).Item(3) = CType(Integer.Parse(InputSensorCalib.tbETx(x).Text), UInt16)                        ' Parameter #55 and on : ET x Values
                ' 273 is added to each engine temperature y value before storing. For example, 25
                ' becomes 298 and -40 becomes 233. The sum is rounded into a signed Int16.
                frmMain.FileSavingDataSet.Tables(0).Rows(56 + (2 * x)).Item(3) = CType((Double.Parse(InputSensorCalib.tbETy(x).Text.Replace(",", "."), System.Globalization.CultureInfo.InvariantCulture) + 273), Int16)           ' Parameter #56 and on : ET y Values

                ' Fuel level points fill rows 90 to 109, with x in the even row and y in the next
                ' odd row. The y values are scaled by the row 91 multiplier.
                frmMain.FileSavingDataSet.Tables(0).Rows(90 + (2 * x)).Item(3) = CType(Integer.Parse(InputSensorCalib.tbFLSx(x).Text), UInt16)               ' Parameter #90 and on : FLS x Values
                frmMain.FileSavingDataSet.Tables(0).Rows(91 + (2 * x)).Item(3) = CType((Double.Parse(InputSensorCalib.tbFLSy(x).Text.Replace(",", "."), System.Globalization.CultureInfo.InvariantCulture) * Parameter_array_SGC110_R2(91, 5)), UInt16) ' Parameter #91 and on : FLS y Values
            Next

            ' Relays-Outputs Settings
            frmMain.FileSavingDataSet.Tables(0).Rows(168).Item(3) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 140)    ' Parameter #168 : Digital Output Source A
            ' Output polarities pass 167 to GetIntegerFromString, and output sources pass 140. As
            ' with the inputs, a combo with no selection throws NullReferenceException and the
            ' function returns False.
            frmMain.FileSavingDataSet.Tables(0).Rows(169).Item(3) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)       ' Parameter #169 : Digital Output Polarity A

            frmMain.FileSavingDataSet.Tables(0).Rows(170).Item(3) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 140)    ' Parameter #170 : Digital Output Source B
            frmMain.FileSavingDataSet.Tables(0).Rows(171).Item(3) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)       ' Parameter #171 : Digital Output Polarity B

            frmMain.FileSavingDataSet.Tables(0).Rows(172).Item(3) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 140)    ' Parameter #172 : Digital Output Source C
            frmMain.FileSavingDataSet.Tables(0).Rows(173).Item(3) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)       ' Parameter #173 : Digital Output Polarity C

            frmMain.FileSavingDataSet.Tables(0).Rows(174).Item(3) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 140)    ' Parameter #174 : Digital Output Source D
            frmMain.FileSavingDataSet.Tables(0).Rows(175).Item(3) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)       ' Parameter #175 : Digital Output Polarity D

            frmMain.FileSavingDataSet.Tables(0).Rows(176).Item(3) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 140)    ' Parameter #176 : Digital Output Source E
            frmMain.FileSavingDataSet.Tables(0).Rows(177).Item(3) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)       ' Parameter #177 : Digital Output Polarity E

            frmMain.FileSavingDataSet.Tables(0).Rows(178).Item(3) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 140)    ' Parameter #178 : Digital Output Source F
            frmMain.FileSavingDataSet.Tables(0).Rows(179).Item(3) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)       ' Parameter #179 : Digital Output Polarity F

            ' Timer Settings
            frmMain.FileSavingDataSet.Tables(0).Rows(180).Item(3) = CType(frmTimers.udCrankTime.Value * Parameter_array_SGC110_R2(180, 5), UInt16) ' Parameter #180 : Crank Time
            ' All timer values use the column 5 multiplier of their own row. A timer whose product
            ' exceeds 65535 makes the whole save fail.
            frmMain.FileSavingDataSet.Tables(0).Rows(181).Item(3) = CType(frmTimers.udCrankRest.Value * Parameter_array_SGC110_R2(181, 5), UInt16) ' Parameter #181 : Crank Rest Time
            frmMain.FileSavingDataSet.Tables(0).Rows(182).Item(3) = CType(frmTimers.udManStartDelay.Value * Parameter_array_SGC110_R2(182, 5), UInt16) ' Parameter #182 : Manual Start Delay
            frmMain.FileSavingDataSet.Tables(0).Rows(183).Item(3) = CType(frmTimers.udAutoStartDelay.Value * Parameter_array_SGC110_R2(183, 5), UInt16) ' Parameter #183 : Auto Start Delay
            frmMain.FileSavingDataSet.Tables(0).Rows(184).Item(3) = CType(frmTimers.udMonOn.Value * Parameter_array_SGC110_R2(184, 5), UInt16) ' Parameter #184 : Monitor On Time
            frmMain.FileSavingDataSet.Tables(0).Rows(185).Item(3) = CType(frmTimers.udMainsTrans.Value * Parameter_array_SGC110_R2(185, 5), UInt16) ' Parameter #185 : Mains Transfer Time
            frmMain.FileSavingDataSet.Tables(0).Rows(186).Item(3) = CType(frmTimers.udGenTrans.Value * Parameter_array_SGC110_R2(186, 5), UInt16) ' Parameter #186 : Generator Transfer Time
            frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3) = CType(frmTimers.udWarmUpDelay.Value * Parameter_array_SGC110_R2(187, 5), UInt16) ' Parameter #187 : Warn Up Time
            frmMain.FileSavingDataSet.Tables(0).Rows(188).Item(3) = CType(frmTimers.udReturnDelay.Value * Parameter_array_SGC110_R2(188, 5), UInt16) ' Parameter #188 : Return to Mains Delay
            frmMain.FileSavingDataSet.Tables(0).Rows(189).Item(3) = CType(frmTimers.udCoolTime.Value * Parameter_array_SGC110_R2(189, 5), UInt16) ' Parameter #189 : Cool Down Time
            frmMain.FileSavingDataSet.Tables(0).Rows(190).Item(3) = CType(frmTimers.udFailStop.Value * Parameter_array_SGC110_R2(190, 5), UInt16) ' Parameter #190 : Fail to Stop
            frmMain.FileSavingDataSet.Tables(0).Rows(191).Item(3) = CType(frmTimers.udStopSol.Value * Parameter_array_SGC110_R2(191, 5), UInt16) ' Parameter #191 : Stop Solenoid Hold
            frmMain.FileSavingDataSet.Tables(0).Rows(192).Item(3) = CType(frmTimers.udTransTime.Value * Parameter_array_SGC110_R2(192, 5), UInt16) ' Parameter #192 : Transition Time
            frmMain.FileSavingDataSet.Tables(0).Rows(193).Item(3) = CType(frmTimers.udPowerSave.Value * Parameter_array_SGC110_R2(193, 5), UInt16) ' Parameter #193 : Power Save Mode
            frmMain.FileSavingDataSet.Tables(0).Rows(194).Item(3) = CType(frmTimers.udPageDisplay.Value * Parameter_array_SGC110_R2(194, 5), UInt16) ' Parameter #194 : Pagedisplay Time
            frmMain.FileSavingDataSet.Tables(0).Rows(195).Item(3) = CType(frmTimers.udDeepSleep.Value * Parameter_array_SGC110_R2(195, 5), UInt16) ' Parameter #195 : Deep Sleep Time
            frmMain.FileSavingDataSet.Tables(0).Rows(196).Item(3) = CType(frmTimers.udAudAlarm.Value * Parameter_array_SGC110_R2(196, 5), UInt16) ' Parameter #196 : Audible Alarm Time
            frmMain.FileSavingDataSet.Tables(0).Rows(197).Item(3) = CType(frmTimers.udTestMode.Value * Parameter_array_SGC110_R2(197, 5), UInt16) ' Parameter #197 : Test Mode Run Time

            ' Generator Settings
            If (frmGenerator.rbAltFitYes.Checked And Not frmGenerator.rbAltFitNo.Checked) Then
                ' If both alternator radio buttons are checked, or neither is, row 198 keeps the
                ' value it already had.
                frmMain.FileSavingDataSet.Tables(0).Rows(198).Item(3) = 1                             ' Parameter #198 : Alternator Fitted
            ElseIf (frmGenerator.rbAltFitNo.Checked And Not frmGenerator.rbAltFitYes.Checked) Then
                frmMain.FileSavingDataSet.Tables(0).Rows(198).Item(3) = 0                             ' Parameter #198 : Alternator Fitted
            End If
            frmMain.FileSavingDataSet.Tables(0).Rows(199).Item(3) = frmGenerator.cbPoles.SelectedIndex ' Parameter #199 : No of Poles
            frmMain.FileSavingDataSet.Tables(0).Rows(200).Item(3) = frmGenerator.cbACSys.SelectedIndex ' Parameter #200 : AC system
            frmMain.FileSavingDataSet.Tables(0).Rows(201).Item(3) = CType(frmGenerator.udLoadVolt.Value * Parameter_array_SGC110_R2(201, 5), UInt16) ' Parameter #201 : Nominal Voltage
            frmMain.FileSavingDataSet.Tables(0).Rows(202).Item(3) = CType(frmGenerator.udLoadFreq.Value * Parameter_array_SGC110_R2(202, 5), UInt16) ' Parameter #202 : Nominal Frequency
            frmMain.FileSavingDataSet.Tables(0).Rows(203).Item(3) = CType(frmGenerator.chAltPhRevDetection.CheckState, UInt16)     ' Parameter #203 : Alternator Phase Revision Detection
            frmMain.FileSavingDataSet.Tables(0).Rows(204).Item(3) = frmGenerator.cbDGPhaseRotAct.SelectedIndex                              ' Parameter #204 : Generator Phase Revision Detection Action
            frmMain.FileSavingDataSet.Tables(0).Rows(205).Item(3) = CType(frmGenerator.cbLMAutoLoadTfr.CheckState, UInt16)         ' Parameter #205 : Automatic Load Transfer

            ' Protections' Enable Status
            frmMain.FileSavingDataSet.Tables(0).Rows(206).Item(3) = CType(frmGenerator.chUVShut.CheckState, UInt16)               ' Parameter #206 : Generator Undervoltage Shutdown Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(207).Item(3) = CType(frmGenerator.udUVShutTh.Value * Parameter_array_SGC110_R2(207, 5), UInt16) ' Parameter #207 : Generator Undervoltage Shutdown Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(208).Item(3) = CType(frmGenerator.chUVWar.CheckState, UInt16)               ' Parameter #208 : Generator Undervoltage Warning Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(209).Item(3) = CType(frmGenerator.udUVWarTh.Value * Parameter_array_SGC110_R2(209, 5), UInt16) ' Parameter #209 : Generator Undervoltage Warning Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(210).Item(3) = CType(frmGenerator.chOVShut.CheckState, UInt16)               ' Parameter #210 : Generator Overvoltage Shutdown Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(211).Item(3) = CType(frmGenerator.udOVShutTh.Value * Parameter_array_SGC110_R2(211, 5), UInt16) ' Parameter #211 : Generator Overvoltage Shutdown Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(212).Item(3) = CType(frmGenerator.chOVWar.CheckState, UInt16)               ' Parameter #212 : Generator Overvoltage Warning Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(213).Item(3) = CType(frmGenerator.udOVWarTh.Value * Parameter_array_SGC110_R2(213, 5), UInt16) ' Parameter #213 : Generator Overvoltage Warning Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(214).Item(3) = CType(frmGenerator.chUFShut.CheckState, UInt16)               ' Parameter #214 : Generator Underfrequency Shutdown Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(215).Item(3) = CType(frmGenerator.udUFShutTh.Value * Parameter_array_SGC110_R2(215, 5), UInt16) ' Parameter #215 : Generator Underfrequency Shutdown Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(216).Item(3) = CType(frmGenerator.chUFWar.CheckState, UInt16)               ' Parameter #216 : Generator Underfrequency Warning Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(217).Item(3) = CType(frmGenerator.udUFWarTh.Value * Parameter_array_SGC110_R2(217, 5), UInt16) ' Parameter #217 : Generator Underfrequency Warning Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(218).Item(3) = CType(frmGenerator.chOFShut.CheckState, UInt16)               ' Parameter #218 : Generator Overfrequency Shutdown Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(219).Item(3) = CType(frmGenerator.udOFShutTh.Value * Parameter_array_SGC110_R2(219, 5), UInt16) ' Parameter #219 : Generator Overfrequency Shutdown Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(220).Item(3) = CType(frmGenerator.chOFWar.CheckState, UInt16)               ' Parameter #220 : Generator Overfrequency Warning Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(221).Item(3) = CType(frmGenerator.udOFWarTh.Value * Parameter_array_SGC110_R2(221, 5), UInt16) ' Parameter #221 : Generator Overfrequency Warning Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(222).Item(3) = CType(frmGenerator.udCTPri.Value * Parameter_array_SGC110_R2(222, 5), UInt16)  ' Parameter #222 : CT Primary winding
            frmMain.FileSavingDataSet.Tables(0).Rows(223).Item(3) = frmGenerator.cbOCAction.SelectedIndex             ' Parameter #223 : Overcurrent Action
            frmMain.FileSavingDataSet.Tables(0).Rows(224).Item(3) = CType(frmGenerator.udOCTh.Value * Parameter_array_SGC110_R2(224, 5), UInt16)  ' Parameter #224 : Overcurrent threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(225).Item(3) = CType(frmGenerator.udOCDelay.Value * Parameter_array_SGC110_R2(225, 5), UInt16)  ' Parameter #225 : Overcurrent delay
            frmMain.FileSavingDataSet.Tables(0).Rows(226).Item(3) = CType(frmGenerator.udCTCalibFac.Value * Parameter_array_SGC110_R2(226, 5), UInt16)  ' Parameter #226 : CT calibration factor
            frmMain.FileSavingDataSet.Tables(0).Rows(227).Item(3) = frmGenerator.cbCTLocation.SelectedIndex           ' Parameter #227 : CT Location
            frmMain.FileSavingDataSet.Tables(0).Rows(228).Item(3) = CType(frmGenerator.udGenRate.Value * Parameter_array_SGC110_R2(228, 5), UInt16)          ' Parameter #228 : CT ratio
            ' Load phase unbalance
            frmMain.FileSavingDataSet.Tables(0).Rows(229).Item(3) = frmGenerator.cbOLAction.SelectedIndex             ' Parameter #229 : Overload action
            frmMain.FileSavingDataSet.Tables(0).Rows(230).Item(3) = CType(frmGenerator.udLoadMonTh.Value * Parameter_array_SGC110_R2(230, 5), UInt16)  ' Parameter #230 : Overload threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(231).Item(3) = CType(frmGenerator.udOLDelay.Value * Parameter_array_SGC110_R2(231, 5), UInt16)      ' Parameter #231 : Overload delay
            frmMain.FileSavingDataSet.Tables(0).Rows(232).Item(3) = frmGenerator.cbLoadUnbalAction1.SelectedIndex   ' Parameter #232 : Load unbalance action 1
            frmMain.FileSavingDataSet.Tables(0).Rows(233).Item(3) = CType(frmGenerator.udLoadUnbalTh1.Value * Parameter_array_SGC110_R2(233, 5), UInt16)        ' Parameter #233 : Load unbalance threshold 1
            frmMain.FileSavingDataSet.Tables(0).Rows(234).Item(3) = CType(frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_SGC110_R2(234, 5), UInt16)    ' Parameter #234 : Load unbalance delay 1

            ' Mains Settings
            ' Mains monitoring
            frmMain.FileSavingDataSet.Tables(0).Rows(235).Item(3) = CType(frmMains.chMainsMonEn.CheckState, UInt16)            ' Parameter #235 : Mains Monitoring Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(236).Item(3) = frmMains.cbMainsSys11.SelectedIndex               ' Parameter #236 : Mains Phase System
            frmMain.FileSavingDataSet.Tables(0).Rows(237).Item(3) = CType(frmMains.cbMainsPhRevDetection.CheckState, UInt16) ' Parameter #237 : Mains Phase Revision Detection Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(238).Item(3) = frmMains.cbMainsPhaseRotAct.SelectedIndex           ' Parameter #238 : Mains Phase Revision Detection Action
            frmMain.FileSavingDataSet.Tables(0).Rows(239).Item(3) = CType(frmMains.chMainsPartialHealthyDetect.CheckState, UInt16) ' Parameter #239 : Mains Partial Loss Detection
            frmMain.FileSavingDataSet.Tables(0).Rows(240).Item(3) = CType(frmMains.chUVEnable.CheckState, UInt16)            ' Parameter #240 : Mains Undervoltage Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(241).Item(3) = CType(frmMains.udUVTrip.Value * Parameter_array_SGC110_R2(242, 5), UInt16)  ' Parameter #241 : Mains Undervoltage Thr
            frmMain.FileSavingDataSet.Tables(0).Rows(242).Item(3) = CType(frmMains.udUVReturn.Value * Parameter_array_SGC110_R2(241, 5), UInt16)  ' Parameter #242 : Mains Undervoltage Return
            frmMain.FileSavingDataSet.Tables(0).Rows(243).Item(3) = CType(frmMains.chOVEnable.CheckState, UInt16)            ' Parameter #243 : Mains Overvoltage Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(244).Item(3) = CType(frmMains.udOVTrip.Value * Parameter_array_SGC110_R2(245, 5), UInt16)  ' Parameter #244 : Mains Overvoltage Thr
            frmMain.FileSavingDataSet.Tables(0).Rows(245).Item(3) = CType(frmMains.udOVReturn.Value * Parameter_array_SGC110_R2(244, 5), UInt16)  ' Parameter #245 : Mains Overvoltage Return
            frmMain.FileSavingDataSet.Tables(0).Rows(246).Item(3) = CType(frmMains.chUFEnable.CheckState, UInt16)            ' Parameter #246 : Mains Underfrequency Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(247).Item(3) = CType(frmMains.udUFTrip.Value * Parameter_array_SGC110_R2(248, 5), UInt16)      ' Parameter #247 : Mains Underfrequency Thr
            frmMain.FileSavingDataSet.Tables(0).Rows(248).Item(3) = CType(frmMains.udUFReturn.Value * Parameter_array_SGC110_R2(247, 5), UInt16)     ' Parameter #248 : Mains Underfrequency Return
            frmMain.FileSavingDataSet.Tables(0).Rows(249).Item(3) = CType(frmMains.chOFEnable.CheckState, UInt16)            ' Parameter #249 : Mains Overfrequency Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(250).Item(3) = CType(frmMains.udOFTrip.Value * Parameter_array_SGC110_R2(251, 5), UInt16)     ' Parameter #250 : Mains Overfrequency Thr
            frmMain.FileSavingDataSet.Tables(0).Rows(251).Item(3) = CType(frmMains.udOFReturn.Value * Parameter_array_SGC110_R2(250, 5), UInt16)    ' Parameter #251 : Mains Overfrequency Return

            ' Engine Settings
            ' ---------------
            ' M501 : Start failure
            frmMain.FileSavingDataSet.Tables(0).Rows(252).Item(3) = CType(frmEngine.udStartAttempts.Value * Parameter_array_SGC110_R2(252, 5), UInt16) ' Parameter # Engine Start Attempts
            ' M502 : low Oil pressure
            frmMain.FileSavingDataSet.Tables(0).Rows(253).Item(3) = CType(frmEngine.chDisOil.CheckState, UInt16)              ' Parameter # Disable oil pressure
            frmMain.FileSavingDataSet.Tables(0).Rows(254).Item(3) = CType(frmEngine.udDisOilTh.Value * Parameter_array_SGC110_R2(254, 5), UInt16) ' Parameter # Oil press disable threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(255).Item(3) = CType(frmEngine.chPresMonStartSwitch.CheckState, UInt16)   ' Parameter # Pressure monitoring start switch
            frmMain.FileSavingDataSet.Tables(0).Rows(256).Item(3) = CType(frmEngine.chPresMonStartSensor.CheckState, UInt16)  ' Parameter # Pressure monitoring start sensor
            frmMain.FileSavingDataSet.Tables(0).Rows(257).Item(3) = CType(frmEngine.chDisOilSwitch.CheckState, UInt16)        ' Parameter # Disable oil pressure switch
            frmMain.FileSavingDataSet.Tables(0).Rows(258).Item(3) = CType(frmEngine.udPresTranTime.Value * Parameter_array_SGC110_R2(258, 5), UInt16) ' Parameter # Pressure transient time
            ' M504 : Genset overfrequency
            frmMain.FileSavingDataSet.Tables(0).Rows(259).Item(3) = CType(frmEngine.udDisFreq.Value * Parameter_array_SGC110_R2(259, 5), UInt16)      ' Parameter # Engine Disable Frequency
            ' M505 : Overspeed
            frmMain.FileSavingDataSet.Tables(0).Rows(260).Item(3) = CType(frmEngine.udDisSpeed.Value * Parameter_array_SGC110_R2(260, 5), UInt16)    ' Parameter # Engine Disable Speed
            ' M506 : Charge Alternator failure
            frmMain.FileSavingDataSet.Tables(0).Rows(261).Item(3) = CType(frmEngine.cbChrgAltVolten.CheckState, UInt16)      ' Parameter # Enable charge alternator voltage
            frmMain.FileSavingDataSet.Tables(0).Rows(262).Item(3) = CType(frmEngine.udChrgAltVoltThresh.Value * Parameter_array_SGC110_R2(262, 5), UInt16) ' Parameter # Charge alternator voltage threshold
            ' M507 : Engine Loss of Speed Sensing
            frmMain.FileSavingDataSet.Tables(0).Rows(263).Item(3) = frmEngine.cbEngineSpeed.SelectedIndex               ' Parameter # Engine Activate
            frmMain.FileSavingDataSet.Tables(0).Rows(264).Item(3) = CType(frmEngine.udTeeth.Value * Parameter_array_SGC110_R2(264, 5), UInt16)     ' Parameter # Teeth Number
            frmMain.FileSavingDataSet.Tables(0).Rows(265).Item(3) = CType(frmEngine.udWpointFreq.Value * Parameter_array_SGC110_R2(265, 5), UInt16) ' Parameter # W term point frequncy
            frmMain.FileSavingDataSet.Tables(0).Rows(266).Item(3) = CType(frmEngine.chUSShut.CheckState, UInt16)            ' Parameter # Underspeed shutdown Enable 
            frmMain.FileSavingDataSet.Tables(0).Rows(267).Item(3) = CType(frmEngine.udUSShutTh.Value * Parameter_array_SGC110_R2(267, 5), UInt16)   ' Parameter # Underspeed shutdown Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(268).Item(3) = CType(frmEngine.udUSShutDelay.Value * Parameter_array_SGC110_R2(268, 5), UInt16) ' Parameter # Underspeed shutdown Delay
            frmMain.FileSavingDataSet.Tables(0).Rows(269).Item(3) = CType(frmEngine.udOSShutTh.Value * Parameter_array_SGC110_R2(269, 5), UInt16)   ' Parameter # Overspeed shutdown Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(270).Item(3) = CType(frmEngine.udOSShutDelay.Value * Parameter_array_SGC110_R2(270, 5), UInt16) ' Parameter # Overspeed shutdown Delay
            frmMain.FileSavingDataSet.Tables(0).Rows(271).Item(3) = CType(frmEngine.udOvrSpdLmit2.Value * Parameter_array_SGC110_R2(271, 5), UInt16)  ' Parameter # Overspeed limit 2 Threshold
            ' M508 : low Battery 
            frmMain.FileSavingDataSet.Tables(0).Rows(272).Item(3) = frmEngine.cbLowBatAction.SelectedIndex        ' Parameter # Low Battery Voltage action type
            frmMain.FileSavingDataSet.Tables(0).Rows(273).Item(3) = CType(frmEngine.udLowBatTh.Value * Parameter_array_SGC110_R2(273, 5), UInt16) ' Parameter # Low Battery voltage Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(274).Item(3) = CType(frmEngine.udLowBatDelay.Value * Parameter_array_SGC110_R2(274, 5), UInt16) ' Parameter # Low Battery voltage Delay
            ' M509 : High Battery
            frmMain.FileSavingDataSet.Tables(0).Rows(275).Item(3) = frmEngine.cbHighBatAction.SelectedIndex       ' Parameter # High Battery Voltage action type
            frmMain.FileSavingDataSet.Tables(0).Rows(276).Item(3) = CType(frmEngine.udHighBatTh.Value * Parameter_array_SGC110_R2(276, 5), UInt16)  ' Parameter # High Battery voltage Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(277).Item(3) = CType(frmEngine.udHighBatDelay.Value * Parameter_array_SGC110_R2(277, 5), UInt16) ' Parameter # High Battery voltage Delay
            ' M510 : Charge Alternator Fail
            frmMain.FileSavingDataSet.Tables(0).Rows(278).Item(3) = frmEngine.cbCAAction.SelectedIndex             ' Parameter # Charge Alternator Fail action type
            frmMain.FileSavingDataSet.Tables(0).Rows(279).Item(3) = CType(frmEngine.udCAFailTh.Value * Parameter_array_SGC110_R2(279, 5), UInt16)   ' Parameter # Charge Alternator Fail Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(280).Item(3) = CType(frmEngine.udCADelay.Value * Parameter_array_SGC110_R2(280, 5), UInt16)    ' Parameter # Charge Alternator Fail Delay
            ' M511 : Preheat
            frmMain.FileSavingDataSet.Tables(0).Rows(281).Item(3) = CType(frmEngine.udPHTime.Value * Parameter_array_SGC110_R2(281, 5), UInt16)      ' Parameter # Preheat start time
            frmMain.FileSavingDataSet.Tables(0).Rows(282).Item(3) = CType(frmEngine.chPHTempEn.CheckState, UInt16)      ' Parameter # 282
            frmMain.FileSavingDataSet.Tables(0).Rows(283).Item(3) = CType(frmEngine.udPHTemp.Value * Parameter_array_SGC110_R2(283, 5), UInt16)     ' Parameter # Preheat temperature
            ' ---------------------------------------------------------------------------------------
            ' M512 : Smart Switch
            ' ---------------------------------------------------------------------------------------
            frmMain.FileSavingDataSet.Tables(0).Rows(284).Item(3) = frmEngine.cbEngType.SelectedIndex                                        ' Parameter # 284 : Engine Type
            frmMain.FileSavingDataSet.Tables(0).Rows(285).Item(3) = CType(frmEngine.udEngSourceAddress.Value * Parameter_array_SGC110_R2(285, 5), UInt16)   ' Parameter # 285 : Engine Source Address
            frmMain.FileSavingDataSet.Tables(0).Rows(286).Item(3) = CType(frmEngine.udEngTargetSpeed.Value * Parameter_array_SGC110_R2(286, 5), UInt16)   ' Parameter # 286 : Engine Target Speed
            frmMain.FileSavingDataSet.Tables(0).Rows(287).Item(3) = CType(frmEngine.chEngOilPressFrmECU.CheckState, UInt16)         ' Parameter # 287 : ENG Oil pressure frm ECA
            frmMain.FileSavingDataSet.Tables(0).Rows(288).Item(3) = CType(frmEngine.chEngCoolTempFrmECU.CheckState, UInt16)         ' Parameter # 288 : ENG Coolant temperature frm ECA
            frmMain.FileSavingDataSet.Tables(0).Rows(289).Item(3) = CType(frmEngine.chEngSpeedFrmECU.CheckState, UInt16)            ' Parameter # 289 : ENG speed frm ECU
            frmMain.FileSavingDataSet.Tables(0).Rows(290).Item(3) = CType(frmEngine.chEngRunHrsFrmECU.CheckState, UInt16)           ' Parameter # 290 : ENG run hours frm ECU
            frmMain.FileSavingDataSet.Tables(0).Rows(291).Item(3) = CType(frmEngine.chEngBatVoltFrmECU.CheckState, UInt16)         ' Parameter # 291 : ENG Battery voltage frm ECU
            frmMain.FileSavingDataSet.Tables(0).Rows(292).Item(3) = CType(frmEngine.chEngPreheatCmdToECU.CheckState, UInt16)       ' Parameter # 292 : Preheat cmd to ECU
            frmMain.FileSavingDataSet.Tables(0).Rows(293).Item(3) = CType(frmEngine.chEngStrtCmdToECU.CheckState, UInt16)          ' Parameter # 293 : start cmd to ECU
            frmMain.FileSavingDataSet.Tables(0).Rows(294).Item(3) = CType(frmEngine.chEngStopCmdToECU.CheckState, UInt16)          ' Parameter # 294 : Stop cmd to ECU
            frmMain.FileSavingDataSet.Tables(0).Rows(295).Item(3) = frmEngine.cbEngCommAct.SelectedIndex              ' Parameter # 295
            frmMain.FileSavingDataSet.Tables(0).Rows(296).Item(3) = frmEngine.cbEngCommActiv.SelectedIndex           ' Parameter # 296
            frmMain.FileSavingDataSet.Tables(0).Rows(297).Item(3) = CType(frmEngine.udEngCommActivDelay.Value * Parameter_array_SGC110_R2(297, 5), UInt16)   ' Parameter # 297
            frmMain.FileSavingDataSet.Tables(0).Rows(298).Item(3) = frmEngine.cbEngAmberAction.SelectedIndex          ' Parameter # 298
            frmMain.FileSavingDataSet.Tables(0).Rows(299).Item(3) = frmEngine.cbEngAmberActiv.SelectedIndex           ' Parameter # 299
            frmMain.FileSavingDataSet.Tables(0).Rows(300).Item(3) = CType(frmEngine.udEngAmberActivDelay.Value * Parameter_array_SGC110_R2(300, 5), UInt16)    ' Parameter # 300
            frmMain.FileSavingDataSet.Tables(0).Rows(301).Item(3) = frmEngine.cbEngRedAction.SelectedIndex           ' Parameter # 301
            frmMain.FileSavingDataSet.Tables(0).Rows(302).Item(3) = frmEngine.cbEngRedActiv.SelectedIndex            ' Parameter # 302
            frmMain.FileSavingDataSet.Tables(0).Rows(303).Item(3) = CType(frmEngine.udEngRedActivDelay.Value * Parameter_array_SGC110_R2(303, 5), UInt16)      ' Parameter # 303
            frmMain.FileSavingDataSet.Tables(0).Rows(304).Item(3) = frmEngine.cbEngMalfunAction.SelectedIndex        ' Parameter # 304
            frmMain.FileSavingDataSet.Tables(0).Rows(305).Item(3) = frmEngine.cbEngMalfunActiv.SelectedIndex         ' Parameter # 305
            frmMain.FileSavingDataSet.Tables(0).Rows(306).Item(3) = CType(frmEngine.udEngMalfunActivDelay.Value * Parameter_array_SGC110_R2(306, 5), UInt16)  ' Parameter # 306
            frmMain.FileSavingDataSet.Tables(0).Rows(307).Item(3) = frmEngine.cbEngProAction.SelectedIndex           ' Parameter # 307
            frmMain.FileSavingDataSet.Tables(0).Rows(308).Item(3) = frmEngine.cbEngProActiv.SelectedIndex            ' Parameter # 308
            frmMain.FileSavingDataSet.Tables(0).Rows(309).Item(3) = CType(frmEngine.udEngProActivDelay.Value * Parameter_array_SGC110_R2(309, 5), UInt16)      ' Parameter # 309
            frmMain.FileSavingDataSet.Tables(0).Rows(310).Item(3) = CType(frmEngine.chEngLowLvlShut.CheckState, UInt16)          ' Parameter # 310 : low level Shutdown
            frmMain.FileSavingDataSet.Tables(0).Rows(311).Item(3) = CType(frmEngine.udEngLowLvlShutThresh.Value * Parameter_array_SGC110_R2(311, 5), UInt16) ' Parameter # 311 : low level shutdown threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(312).Item(3) = CType(frmEngine.chEngLowLvlWar.CheckState, UInt16)           ' Parameter # 312 : low level Warning
            frmMain.FileSavingDataSet.Tables(0).Rows(313).Item(3) = CType(frmEngine.udEngLowLvlWarThresh.Value * Parameter_array_SGC110_R2(313, 5), UInt16) ' Parameter # 313 : low level warning threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(314).Item(3) = CType(frmEngine.chEngHighLvlShut.CheckState, UInt16)         ' Parameter # 314 : High level Shutdown
            frmMain.FileSavingDataSet.Tables(0).Rows(315).Item(3) = CType(frmEngine.udEngHighLvlShutThresh.Value * Parameter_array_SGC110_R2(315, 5), UInt16) ' Parameter # 315 : High level shutdown threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(316).Item(3) = CType(frmEngine.chEngHighLvlWar.CheckState, UInt16)          ' Parameter # 316 : High level Warning
            frmMain.FileSavingDataSet.Tables(0).Rows(317).Item(3) = CType(frmEngine.udEngHighLvlWarThresh.Value * Parameter_array_SGC110_R2(317, 5), UInt16)    ' Parameter # 317 : High level warning threshold
            '--------------------------------------------------------------------------------------------------- 20100830
            ' Maintenance
            '--------------------------------------------------------------------------------------------------- 20100830
            frmMain.FileSavingDataSet.Tables(0).Rows(318).Item(3) = frmMaintenance.cbMnanceAction.SelectedIndex      ' Parameter #318
            frmMain.FileSavingDataSet.Tables(0).Rows(319).Item(3) = CType(frmMaintenance.udMnanceHrsValue.Value * Parameter_array_SGC110_R2(319, 5), UInt16)      ' Parameter #319
            ' The service due date is split into day, month and year, each in its own row and each
            ' passed through its own multiplier. Each product has to stay within 0 to 65535.
            frmMain.FileSavingDataSet.Tables(0).Rows(320).Item(3) = CType(frmMaintenance.dpMnanceSerDueDate.Value.Day * Parameter_array_SGC110_R2(320, 5), UInt16)       ' Parameter #320
            frmMain.FileSavingDataSet.Tables(0).Rows(321).Item(3) = CType(frmMaintenance.dpMnanceSerDueDate.Value.Month * Parameter_array_SGC110_R2(321, 5), UInt16)     ' Parameter #321
            frmMain.FileSavingDataSet.Tables(0).Rows(322).Item(3) = CType(frmMaintenance.dpMnanceSerDueDate.Value.Year * Parameter_array_SGC110_R2(322, 5), UInt16)      ' Parameter #322
            '--------------------------------------------------------------------------------------------------- 20100828
            ' Governor
            '--------------------------------------------------------------------------------------------------- 20100828
            frmMain.FileSavingDataSet.Tables(0).Rows(323).Item(3) = frmGovernor.cbGovActApp.SelectedIndex         ' Parameter #323
            ' Actuator - Speed Bias characteristics
            frmMain.FileSavingDataSet.Tables(0).Rows(324).Item(3) = CType(frmGovernor.udActSpeed1.Value * Parameter_array_SGC110_R2(324, 5), UInt16)         ' Parameter #324
            frmMain.FileSavingDataSet.Tables(0).Rows(325).Item(3) = frmGovernor.cbActDir1.SelectedIndex            ' Parameter #325
            frmMain.FileSavingDataSet.Tables(0).Rows(326).Item(3) = CType(frmGovernor.udCrankBoost1.Value * Parameter_array_SGC110_R2(326, 5), UInt16)       ' Parameter #326
            ' Initial Low Speed Control
            frmMain.FileSavingDataSet.Tables(0).Rows(327).Item(3) = CType(frmGovernor.udInitLowSpdDelay.Value * Parameter_array_SGC110_R2(327, 5), UInt16)    ' Parameter #327
            frmMain.FileSavingDataSet.Tables(0).Rows(328).Item(3) = CType(frmGovernor.udInitLowSpd.Value * Parameter_array_SGC110_R2(328, 5), UInt16)         ' Parameter #328
            frmMain.FileSavingDataSet.Tables(0).Rows(329).Item(3) = CType(frmGovernor.udPidTrigSpd.Value * Parameter_array_SGC110_R2(329, 5), UInt16)         ' Parameter #329
            frmMain.FileSavingDataSet.Tables(0).Rows(330).Item(3) = CType(frmGovernor.udRampUpTime.Value * Parameter_array_SGC110_R2(330, 5), UInt16)         ' Parameter #330
            frmMain.FileSavingDataSet.Tables(0).Rows(331).Item(3) = CType(frmGovernor.udPIDOnTime.Value * Parameter_array_SGC110_R2(331, 5), UInt16)         ' Parameter #331
            ' Speed Control
            frmMain.FileSavingDataSet.Tables(0).Rows(332).Item(3) = frmGovernor.cbSetSpeedSel1.SelectedIndex       ' Parameter #332
            frmMain.FileSavingDataSet.Tables(0).Rows(333).Item(3) = CType(frmGovernor.udDroop1.Value * Parameter_array_SGC110_R2(333, 5), UInt16)            ' Parameter #333
            frmMain.FileSavingDataSet.Tables(0).Rows(334).Item(3) = CType(frmGovernor.udGenSetSpeed.Value * Parameter_array_SGC110_R2(334, 5), UInt16)       ' Parameter #334
            'Stability PID constants
            frmMain.FileSavingDataSet.Tables(0).Rows(335).Item(3) = CType(frmGovernor.udGenPIDKp.Value * Parameter_array_SGC110_R2(335, 5), UInt16)         ' Parameter #335
            frmMain.FileSavingDataSet.Tables(0).Rows(336).Item(3) = CType(frmGovernor.udGenPIDKi.Value * Parameter_array_SGC110_R2(336, 5), UInt16)         ' Parameter #336
            frmMain.FileSavingDataSet.Tables(0).Rows(337).Item(3) = CType(frmGovernor.udGenPIDKd.Value * Parameter_array_SGC110_R2(337, 5), UInt16)         ' Parameter #337
            ' Additional Speed Control
            frmMain.FileSavingDataSet.Tables(0).Rows(338).Item(3) = CType(frmGovernor.udGenDither.Value * Parameter_array_SGC110_R2(338, 5), UInt16)         ' Parameter #338
            frmMain.FileSavingDataSet.Tables(0).Rows(339).Item(3) = CType(frmGovernor.udGenGSTrigger.Value * Parameter_array_SGC110_R2(339, 5), UInt16)       ' Parameter #339
            frmMain.FileSavingDataSet.Tables(0).Rows(340).Item(3) = CType(frmGovernor.udGenLoadFact.Value * Parameter_array_SGC110_R2(340, 5), UInt16)       ' Parameter #340
            frmMain.FileSavingDataSet.Tables(0).Rows(341).Item(3) = CType(frmGovernor.udGenUnloadFact.Value * Parameter_array_SGC110_R2(341, 5), UInt16)     ' Parameter #341
            frmMain.FileSavingDataSet.Tables(0).Rows(342).Item(3) = CType(frmGovernor.udRunSteps.Value * Parameter_array_SGC110_R2(342, 5), UInt16)                 ' Parameter #342

            ' Profile ID settings
            For x = 0 To 9 Step 1
                ' Each slot is reset to the 32-space literal on every call. Remove and Insert
                ' below then always start from a fixed-width blank, and no characters of an
                ' earlier, longer name survive.
                Aux_Inputs_Strings32(x) = "                                "
            Next x                                                                              ' Clear ProfileID String

            ' Length / 2 is floating-point division rounded into an Integer. For the 32-character
            ' blank this gives 16, so the insert offset is 16 - 16 = 0 and every name starts at
            ' the first character. The same two-line computation repeats for each of the ten
            ' slots.
            HoursTmp = (Aux_Inputs_Strings32(0).ToString.Length) / 2
            HoursTmp = 16 - HoursTmp
            ' Removing as many spaces as the name has characters and then inserting the name keeps
            ' the slot at 32 characters. For example, a 4-character name becomes the name followed
            ' by 28 spaces. A name longer than 32 characters makes Remove throw
            ' ArgumentOutOfRangeException, so the function returns False. An empty name leaves 32
            ' spaces.
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Remove(HoursTmp, DigitalInputs.tbDIAName.Text.Length)
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Insert(HoursTmp, DigitalInputs.tbDIAName.Text)                                       ' Digital input A

            HoursTmp = (Aux_Inputs_Strings32(1).ToString.Length) / 2
            HoursTmp = 16 - HoursTmp
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Remove(HoursTmp, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Insert(HoursTmp, DigitalInputs.tbDIBName.Text)                                       ' Digital input B

            HoursTmp = (Aux_Inputs_Strings32(2).ToString.Length) / 2
            HoursTmp = 16 - HoursTmp
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Remove(HoursTmp, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Insert(HoursTmp, DigitalInputs.tbDICName.Text)                                       ' Digital input C

            HoursTmp = (Aux_Inputs_Strings32(3).ToString.Length) / 2
            HoursTmp = 16 - HoursTmp
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Remove(HoursTmp, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Insert(HoursTmp, DigitalInputs.tbDIDName.Text)                                       ' Digital input D

            HoursTmp = (Aux_Inputs_Strings32(4).ToString.Length) / 2
            HoursTmp = 16 - HoursTmp
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Remove(HoursTmp, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Insert(HoursTmp, DigitalInputs.tbDIEName.Text)                                       ' Digital input E

            HoursTmp = (Aux_Inputs_Strings32(5).ToString.Length) / 2
            HoursTmp = 16 - HoursTmp
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Remove(HoursTmp, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Insert(HoursTmp, InputSensorCalib.tbDIFName.Text)                                     ' Digital input F

            HoursTmp = (Aux_Inputs_Strings32(6).ToString.Length) / 2
            HoursTmp = 16 - HoursTmp
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Remove(HoursTmp, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Insert(HoursTmp, InputSensorCalib.tbEngTempDIName.Text)                               ' Digital input (Engine Temp)

            HoursTmp = (Aux_Inputs_Strings32(7).ToString.Length) / 2
            HoursTmp = 16 - HoursTmp
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Remove(HoursTmp, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Insert(HoursTmp, InputSensorCalib.tbDIHName.Text)                                     ' Digital input H 

            HoursTmp = (Aux_Inputs_Strings32(8).ToString.Length) / 2
            HoursTmp = 16 - HoursTmp
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Remove(HoursTmp, InputSensorCalib.tbS4DigitalInputName.Text.Length)
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Insert(HoursTmp, InputSensorCalib.tbS4DigitalInputName.Text)                          ' Spare *(4)

            HoursTmp = (Aux_Inputs_Strings32(9).ToString.Length) / 2
            HoursTmp = 16 - HoursTmp
            ' The profile ID goes through the same packing into slot 9, with the same 32-character
            ' limit.
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Remove(HoursTmp, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Insert(HoursTmp, frmModule.tbProfileId.Text)                                          ' Profile ID

            ' The ten 32-character strings go to rows 344 to 353 in slot order. Row 343 is not
            ' written by this function.
            frmMain.FileSavingDataSet.Tables(0).Rows(344).Item(3) = Aux_Inputs_Strings32(0)                                                                 ' Parameter #344
            frmMain.FileSavingDataSet.Tables(0).Rows(345).Item(3) = Aux_Inputs_Strings32(1)                                                                 ' Parameter #345
            frmMain.FileSavingDataSet.Tables(0).Rows(346).Item(3) = Aux_Inputs_Strings32(2)                                                                 ' Parameter #346
            frmMain.FileSavingDataSet.Tables(0).Rows(347).Item(3) = Aux_Inputs_Strings32(3)                                                                 ' Parameter #347
            frmMain.FileSavingDataSet.Tables(0).Rows(348).Item(3) = Aux_Inputs_Strings32(4)                                                                 ' Parameter #348
            frmMain.FileSavingDataSet.Tables(0).Rows(349).Item(3) = Aux_Inputs_Strings32(5)                                                                 ' Parameter #349
            frmMain.FileSavingDataSet.Tables(0).Rows(350).Item(3) = Aux_Inputs_Strings32(6)                                                                 ' Parameter #350 (Engine Temp)
            frmMain.FileSavingDataSet.Tables(0).Rows(351).Item(3) = Aux_Inputs_Strings32(7)                                                                 ' Parameter #351
            frmMain.FileSavingDataSet.Tables(0).Rows(352).Item(3) = Aux_Inputs_Strings32(8)                                                                 ' Parameter #352
            frmMain.FileSavingDataSet.Tables(0).Rows(353).Item(3) = Aux_Inputs_Strings32(9)                                                                 ' Parameter #353

            ' -----------------------------------------------------
            Return True
        Catch ex As Exception
            ' Any exception in the body ends up here. Rows written before the failing line keep
            ' their new values, so the table can be partly updated when False is returned.
            Return False
        End Try
    End Function

#End Region ' Finalise XML configuration file

End Module
