#Region "IMPORTS"
Imports System.IO
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System
Imports System.Drawing.Printing
Imports System.Management
Imports System.Runtime.InteropServices
Imports System.Configuration
Imports System.Xml
Imports SmartConfig.LanguageClass
#End Region

Partial Module M_SGC120_R3
    ''' <summary>
    ''' Copies every editor page into column 3 of the first table of FileSavingDataSet, one row per
    ''' parameter. It returns False on the first exception and True only when every row was written.
    ''' Rows written before a failure keep their new values; nothing is rolled back.
    ''' </summary>
    Public Function FinaliseXmlConfig_SGC120_R3() As Boolean
        Try
            Dim i As UInt16
            ' These hold the packed start times and durations for the two schedules, computed
            ' where each schedule is written.
            Dim SchedStartTime1 As Int32 = 0
            Dim SchedDuration2 As Int32 = 0
            Dim SchedDuration1 As Int32 = 0
            Dim SchedStartTime2 As Int32 = 0

            ' The table name is set only for this device name; for any other device the table
            ' keeps its existing name.
            If frmMain.ProductProperties.DeviceName = ("SGC120 (R3.0)") Then frmMain.FileSavingDataSet.Tables(0).TableName = ("ParameterSet_SGC120_R3")

            ' Combo box values are stored as their list index, so reordering the items changes
            ' what a saved file means. With no selection, the index is -1 and -1 is stored.
            frmMain.FileSavingDataSet.Tables(0).Rows(0)(3) = (frmModule.cbPowerOnMode.SelectedIndex)
            ' CheckState converts to 0 for unchecked, 1 for checked and 2 for indeterminate. Every
            ' enable flag in this function is stored that way.
            frmMain.FileSavingDataSet.Tables(0).Rows(1)(3) = Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(2)(3) = Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(3)(3) = Convert.ToUInt16(frmModule.chHistogramEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(4)(3) = (frmModule.cbLanguage.SelectedIndex)
            ' Contrast is the only module setting stored as a signed Int16.
            frmMain.FileSavingDataSet.Tables(0).Rows(5)(3) = Convert.ToInt16(frmModule.udContrast.Value)
            frmMain.FileSavingDataSet.Tables(0).Rows(6)(3) = Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)


            frmMain.FileSavingDataSet.Tables(0).Rows(7)(3) = (frmModule.cbCommMode.SelectedIndex) ' Selected communication mode.
            ' Val reads the leading numeric part of the text and gives 0 when there is none, so an
            ' empty slave box stores 0 instead of failing. The stored value is a Double, unlike
            ' the integer rows around it.
            frmMain.FileSavingDataSet.Tables(0).Rows(8)(3) = Val(frmModule.udMBSlave.Text) ' Selected Modbus slave.
            frmMain.FileSavingDataSet.Tables(0).Rows(9)(3) = frmModule.cbMBBaudrate.SelectedIndex ' Selected Modbus baudrate
            frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings1X)(3) = (frmModule.cbParityBit.SelectedIndex) ' Selected Parity bit
            frmMain.FileSavingDataSet.Tables(0).Rows(11)(3) = Convert.ToUInt16(frmModule.cbSchedEnable1.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(12)(3) = (frmModule.cbShedOccur1.SelectedIndex)

            ' Row 12 is read back right after being written. Occurrence index 0 stores 0 as the
            ' day, index 1 stores the weekday index, and any other index stores the day of the
            ' month. The meaning of row 13 therefore depends on row 12.
            If frmMain.FileSavingDataSet.Tables(0).Rows(12)(3) = 0 Then
                frmMain.FileSavingDataSet.Tables(0).Rows(13)(3) = 0

            ElseIf frmMain.FileSavingDataSet.Tables(0).Rows(12)(3) = 1 Then
                frmMain.FileSavingDataSet.Tables(0).Rows(13)(3) = (frmModule.cbSchedulerWeekDay1.SelectedIndex)

            Else
                frmMain.FileSavingDataSet.Tables(0).Rows(13)(3) = Convert.ToUInt16(frmModule.udSchedulerMonthDay1.Value)

            End If
            Dim m As Int32
            ' Start time is packed as hour * 100 + minute, so 14:35 is stored as 1435. The largest
            ' possible value, 2359, fits in UInt16.
            SchedStartTime1 = ((frmModule.dtpSchedulerStartTime1.Value.Hour) * 100) + (frmModule.dtpSchedulerStartTime1.Value.Minute)
            ' Duration uses the same packing, so 2 hours 30 minutes becomes 230. The sum is a
            ' Decimal assigned to an Int32, so any fraction is rounded on assignment. A result
            ' above 65535 makes the conversion below throw.
            SchedDuration1 = frmModule.udSchedDurationHrs1.Value * 100 + frmModule.udSchedDurationMins1.Value
            frmMain.FileSavingDataSet.Tables(0).Rows(14)(3) = Convert.ToUInt16(SchedStartTime1)
            frmMain.FileSavingDataSet.Tables(0).Rows(15)(3) = Convert.ToUInt16(SchedDuration1)
            frmMain.FileSavingDataSet.Tables(0).Rows(16)(3) = Convert.ToUInt16(frmModule.chSchdLoadEn1.CheckState)

            frmMain.FileSavingDataSet.Tables(0).Rows(17)(3) = Convert.ToUInt16(frmModule.cbSchedEnable2.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(18)(3) = (frmModule.cbShedOccur2.SelectedIndex)

            ' Same rule as schedule 1: the day in row 19 depends on the occurrence just stored in
            ' row 18.
            If frmMain.FileSavingDataSet.Tables(0).Rows(18)(3) = 0 Then
                frmMain.FileSavingDataSet.Tables(0).Rows(19)(3) = 0

            ElseIf frmMain.FileSavingDataSet.Tables(0).Rows(18)(3) = 1 Then
                frmMain.FileSavingDataSet.Tables(0).Rows(19)(3) = (frmModule.cbSchedulerWeekDay2.SelectedIndex)

            Else
                frmMain.FileSavingDataSet.Tables(0).Rows(19)(3) = Convert.ToUInt16(frmModule.udSchedulerMonthDay2.Value)

            End If


            ' Same packing as schedule 1: 06:05 becomes 605, and 1 hour 15 minutes becomes 115.
            SchedStartTime2 = ((frmModule.dtpSchedulerStartTime2.Value.Hour) * 100) + (frmModule.dtpSchedulerStartTime2.Value.Minute)
            SchedDuration2 = frmModule.udSchedDurationHrs2.Value * 100 + frmModule.udSchedDurationMins2.Value
            frmMain.FileSavingDataSet.Tables(0).Rows(20)(3) = Convert.ToUInt16(SchedStartTime2)
            frmMain.FileSavingDataSet.Tables(0).Rows(21)(3) = Convert.ToUInt16(SchedDuration2)
            frmMain.FileSavingDataSet.Tables(0).Rows(22)(3) = Convert.ToUInt16(frmModule.chSchdLoadEn2.CheckState)

            ' SelectedItem must not be Nothing. Calling ToString on an empty selection throws and
            ' the save returns False, and the same holds for every GetIntegerFromString call
            ' below.
            frmMain.FileSavingDataSet.Tables(0).Rows(23)(3) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString(), 46)
            frmMain.FileSavingDataSet.Tables(0).Rows(24)(3) = (DigitalInputs.cbDIAPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(25)(3) = (DigitalInputs.cbDIAAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(26)(3) = (DigitalInputs.cbDIAActiv.SelectedIndex)
            ' The stored value is the control value times the factor in column 5 of
            ' Parameter_array_SGC120_R3 for the same row. With a factor of 10, a delay of 2.5
            ' becomes 25. Convert.ToUInt16 rounds to the nearest whole number, with halves going
            ' to the even one. It throws if the result is negative or above 65535.
            frmMain.FileSavingDataSet.Tables(0).Rows(27)(3) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * Parameter_array_SGC120_R3(27, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(28)(3) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString(), 46)
            frmMain.FileSavingDataSet.Tables(0).Rows(29)(3) = (DigitalInputs.cbDIBPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(30)(3) = (DigitalInputs.cbDIBAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(31)(3) = (DigitalInputs.cbDIBActiv.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(32)(3) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * Parameter_array_SGC120_R3(32, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(33)(3) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString(), 46)
            frmMain.FileSavingDataSet.Tables(0).Rows(34)(3) = (DigitalInputs.cbDICPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(35)(3) = (DigitalInputs.cbDICAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(36)(3) = (DigitalInputs.cbDICActiv.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(37)(3) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * Parameter_array_SGC120_R3(37, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(38)(3) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString(), 46)
            frmMain.FileSavingDataSet.Tables(0).Rows(39)(3) = (DigitalInputs.cbDIDPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(40)(3) = (DigitalInputs.cbDIDAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(41)(3) = (DigitalInputs.cbDIDActiv.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(42)(3) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * Parameter_array_SGC120_R3(42, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(43)(3) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString(), 46)
            frmMain.FileSavingDataSet.Tables(0).Rows(44)(3) = (DigitalInputs.cbDIEPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(45)(3) = (DigitalInputs.cbDIEAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(46)(3) = (DigitalInputs.cbDIEActiv.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(47)(3) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * Parameter_array_SGC120_R3(47, 5))

            ' Row 48, between the DI E block and this block, is written further down with the
            ' analog source selection.
            frmMain.FileSavingDataSet.Tables(0).Rows(49)(3) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString(), 46) 'Engine Temperature DI source
            frmMain.FileSavingDataSet.Tables(0).Rows(50)(3) = (InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex) 'Engine Temperature DI Polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(51)(3) = (InputSensorCalib.cbEngineTempDIAction.SelectedIndex) 'Engine Temperature DI Action
            frmMain.FileSavingDataSet.Tables(0).Rows(52)(3) = (InputSensorCalib.cbEngineTempDIActivation.SelectedIndex) 'Engine Temperature DI Activation
            frmMain.FileSavingDataSet.Tables(0).Rows(53)(3) = Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_SGC120_R3(53, 5)) 'Engine Temperature DI Delay

            frmMain.FileSavingDataSet.Tables(0).Rows(76)(3) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString(), 46) 'DI H source
            frmMain.FileSavingDataSet.Tables(0).Rows(77)(3) = (InputSensorCalib.cbDIHPolarity.SelectedIndex) 'DI H Polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(78)(3) = (InputSensorCalib.cbDIHAction.SelectedIndex) 'DI H Action
            frmMain.FileSavingDataSet.Tables(0).Rows(79)(3) = (InputSensorCalib.cbDIHActiv.SelectedIndex) ' DI H Activation
            frmMain.FileSavingDataSet.Tables(0).Rows(80)(3) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * Parameter_array_SGC120_R3(80, 5)) ' DI H Delay

            'Resistive Lop (0-10 KOhm) Digital input source
            frmMain.FileSavingDataSet.Tables(0).Rows(111)(3) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString(), 46) ' Res.Lop (0-10 KOhm) Dig input: Source setting 
            frmMain.FileSavingDataSet.Tables(0).Rows(112)(3) = (InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex) ' Res.Lop (0-10 KOhm) Dig input: Polarity setting
            frmMain.FileSavingDataSet.Tables(0).Rows(113)(3) = (InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex) ' Res.Lop (0-10 KOhm) Dig input: Action setting
            frmMain.FileSavingDataSet.Tables(0).Rows(114)(3) = (InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex) ' Res.Lop (0-10 KOhm) Dig input: Activation setting
            frmMain.FileSavingDataSet.Tables(0).Rows(115)(3) = Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_SGC120_R3(115, 5)) ' Res.Lop (0-10 KOhm) Dig input: Delay

            'Analog Input Sources
            frmMain.FileSavingDataSet.Tables(0).Rows(48)(3) = (InputSensorCalib.cbAnalogHwtSource.SelectedIndex) ' Analog HWT source selection
            frmMain.FileSavingDataSet.Tables(0).Rows(75)(3) = (InputSensorCalib.cbAnalogFLSSource.SelectedIndex) ' Analog Fuel Level source selection
            frmMain.FileSavingDataSet.Tables(0).Rows(110)(3) = (InputSensorCalib.cbAnalogLOPResSource.SelectedIndex) ' Analog Lop(0-10 KOhm) Source selection
            frmMain.FileSavingDataSet.Tables(0).Rows(116)(3) = (InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex) ' Lop (0-10 KOhm) circuit fault action

            'Fuel Shutdown
            frmMain.FileSavingDataSet.Tables(0).Rows(81)(3) = Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState) 'Low Fuel Shutdown enable
            frmMain.FileSavingDataSet.Tables(0).Rows(82)(3) = Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_SGC120_R3(82, 5)) 'Low fuel shutdown threshold

            'Fuel Warning
            frmMain.FileSavingDataSet.Tables(0).Rows(83)(3) = Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState) 'Low Fuel warning enable
            frmMain.FileSavingDataSet.Tables(0).Rows(84)(3) = Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_SGC120_R3(84, 5)) 'Low fuel warning threshold

            'Fuel Level Settings
            frmMain.FileSavingDataSet.Tables(0).Rows(85)(3) = Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * Parameter_array_SGC120_R3(85, 5)) 'Fuel Capacity setting

            'Fuel Theft
            frmMain.FileSavingDataSet.Tables(0).Rows(86)(3) = Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState) 'Fuel Theft Alarm
            frmMain.FileSavingDataSet.Tables(0).Rows(87)(3) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_SGC120_R3(87, 5)) 'Fuel Theft threshold setting
            frmMain.FileSavingDataSet.Tables(0).Rows(88)(3) = (InputSensorCalib.cbFuelAction.SelectedIndex) 'Fuel Theft Action selection
            frmMain.FileSavingDataSet.Tables(0).Rows(89)(3) = (InputSensorCalib.cbFlsReference.SelectedIndex) 'Fuel Level reference selection for Historgram

            'Eng Temp
            frmMain.FileSavingDataSet.Tables(0).Rows(54)(3) = InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex 'Engine Temperature Circuit fault action selection

            'S4 config parameters
            ' S4 Sensor Selection
            frmMain.FileSavingDataSet.Tables(0).Rows(137)(3) = (InputSensorCalib.cbS4SensorSelection.SelectedIndex) 'S4 Sensor Selection
            ' S4 Digital Input page value
            frmMain.FileSavingDataSet.Tables(0).Rows(138)(3) = GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString(), 46) 'S4 Digital Input source setting
            frmMain.FileSavingDataSet.Tables(0).Rows(139)(3) = (InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex) 'S4 DI Input polarity setting
            frmMain.FileSavingDataSet.Tables(0).Rows(140)(3) = (InputSensorCalib.cbS4DigitalInputAction.SelectedIndex) 'S4 DI Input Action setting
            frmMain.FileSavingDataSet.Tables(0).Rows(141)(3) = (InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex) 'S4 DI Input Activation setting
            frmMain.FileSavingDataSet.Tables(0).Rows(142)(3) = Convert.ToUInt16(InputSensorCalib.udS4DigitalInputDelay.Value * Parameter_array_SGC120_R3(142, 5)) ' S4 DI Input delay setting
            ' S4 Analog Input Page Value
            frmMain.FileSavingDataSet.Tables(0).Rows(143)(3) = Convert.ToUInt16(InputSensorCalib.chS4ShutdownEnable.CheckState) 'S4 Shutdown Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(144)(3) = Convert.ToUInt16(InputSensorCalib.udS4ShutdownThreshold.Value * Parameter_array_SGC120_R3(144, 5)) ' S4 Shutdown Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(145)(3) = Convert.ToUInt16(InputSensorCalib.chS4WarningEnable.CheckState) 'S4 Warning Enable
            frmMain.FileSavingDataSet.Tables(0).Rows(146)(3) = Convert.ToUInt16(InputSensorCalib.udS4WarningThreshold.Value * Parameter_array_SGC120_R3(146, 5)) ' S4 Warning Threshold
            ' S4 Sensor out of measuring range action
            frmMain.FileSavingDataSet.Tables(0).Rows(147)(3) = (InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex) 'S4 Circuit fault action setting

            'S4 Sensor characteristic response calibration values
            If InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor (4-20 mA LOP)" Then
                ' The branch is chosen by the exact display text of the selected sensor, so
                ' renaming a combo box item sends it to the default branch. Points are interleaved
                ' x/y in rows 148 to 167, with k = 9 giving rows 166 and 167. All ten y values use
                ' the factor from row 149.
                For k As Int32 = 0 To 9
                    ' Int32.Parse accepts whole numbers only, so text such as "2.5" throws and the
                    ' save fails.
                    frmMain.FileSavingDataSet.Tables(0).Rows(148 + (2 * k))(3) = Convert.ToUInt16(Int32.Parse(InputSensorCalib.tbS4x(k).Text)) 'S4x- Calibration values 100% to 10% in steps of 10 (in ohms)
                    ' Int16 holds -32768 to 32767; a scaled y outside that range throws.
                    frmMain.FileSavingDataSet.Tables(0).Rows(149 + (2 * k))(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4y(k).Text) * Parameter_array_SGC120_R3(149, 5)) 'S4y - Calibration values 100% to 10% in steps of 10 (in mA)
                Next k
            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "LOP (0-5V) Sensor" Then
                For k As Int32 = 0 To 9
                    ' Volts are stored in tenths, so 2.5 V becomes 25. Unlike the 4-20 mA branch,
                    ' x may have decimals here.
                    frmMain.FileSavingDataSet.Tables(0).Rows(148 + (2 * k))(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbS4x(k).Text) * 10) 'S4x- Calibration values 100% to 10% in steps of 10 (in volts)
                    frmMain.FileSavingDataSet.Tables(0).Rows(149 + (2 * k))(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4y(k).Text) * Parameter_array_SGC120_R3(149, 5)) 'S4y - Calibration values 100% to 10% in steps of 10 (in %KPa)
                Next k
            Else
                ' For any other sensor choice, every calibration pair is set to 4 and 100 whatever
                ' the text boxes hold.
                For k As Int32 = 0 To 9
                    frmMain.FileSavingDataSet.Tables(0).Rows(148 + (2 * k))(3) = 4 'S4x- Calibration values 100% to 10% in steps of 10 (in volts)
                    frmMain.FileSavingDataSet.Tables(0).Rows(149 + (2 * k))(3) = 100 'S4y - Calibration values 100% to 10% in steps of 10 (in %KPa)
                Next k
            End If


            ' Three tables of ten interleaved x/y pairs are written here: LOP in rows 117 to 136,
            ' engine temperature in rows 55 to 74, and fuel level in rows 90 to 109. Each block
            ' sits right against neighbouring rows, so changing the point count would overwrite
            ' other parameters.
            For k As Int32 = 0 To 9
                frmMain.FileSavingDataSet.Tables(0).Rows(117 + (2 * k))(3) = Convert.ToUInt16(Int32.Parse(InputSensorCalib.tbLOPx(k).Text)) 'LOPx- Calibration values 100% to 10% in steps of 10 (in ohms)
                ' All ten LOP y values use the factor from row 118, not the factor of their own
                ' rows.
                frmMain.FileSavingDataSet.Tables(0).Rows(118 + (2 * k))(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(k).Text) * Parameter_array_SGC120_R3(118, 5)) 'LOPy - Calibration values 100% to 10% in steps of 10 (in %LOP)

                'Hwt calibration values - Range -40 deg to 160 deg in the step size of 20's deg
                frmMain.FileSavingDataSet.Tables(0).Rows(55 + (2 * k))(3) = Convert.ToUInt16(Int32.Parse(InputSensorCalib.tbETx(k).Text)) 'ETx - calibration points from -40deg to 160 deg in 20 deg steps
                ' The temperature is stored offset by 273, so -40 becomes 233 and 160 becomes 433.
                ' This table is stored as signed Int16, unlike the LOP and fuel level tables.
                frmMain.FileSavingDataSet.Tables(0).Rows(56 + (2 * k))(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbETy(k).Text) + 273) 'ETy - calibration points from -40deg to 160 deg in 20 deg steps

                'Fuel Level Calibration values - Range 0% to 100% in step size of 10% 
                frmMain.FileSavingDataSet.Tables(0).Rows(90 + (2 * k))(3) = Convert.ToUInt16(Int32.Parse(InputSensorCalib.tbFLSx(k).Text)) ' FLS RESISTANCE VALUES
                ' All ten fuel level y values use the factor from row 91.
                frmMain.FileSavingDataSet.Tables(0).Rows(91 + (2 * k))(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(k).Text) * Parameter_array_SGC120_R3(91, 5)) ' FLS PERCENTAGE

            Next k

            'Page Digital Outputs
            frmMain.FileSavingDataSet.Tables(0).Rows(168)(3) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString(), 143)
            frmMain.FileSavingDataSet.Tables(0).Rows(169)(3) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString(), 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(170)(3) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString(), 143)
            frmMain.FileSavingDataSet.Tables(0).Rows(171)(3) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString(), 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(172)(3) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString(), 143)
            frmMain.FileSavingDataSet.Tables(0).Rows(173)(3) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString(), 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(174)(3) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString(), 143)
            frmMain.FileSavingDataSet.Tables(0).Rows(175)(3) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString(), 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(176)(3) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString(), 143)
            frmMain.FileSavingDataSet.Tables(0).Rows(177)(3) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString(), 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(178)(3) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString(), 143)
            frmMain.FileSavingDataSet.Tables(0).Rows(179)(3) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString(), 167)


            'Page Timers
            frmMain.FileSavingDataSet.Tables(0).Rows((180))(3) = Convert.ToUInt16(frmTimers.udCrankTime.Value * Parameter_array_SGC120_R3(180, 5))
            ' Every timer is stored as the control value times its own row's factor, and a result
            ' above 65535 throws and fails the save.
            frmMain.FileSavingDataSet.Tables(0).Rows((181))(3) = Convert.ToUInt16(frmTimers.udCrankRest.Value * Parameter_array_SGC120_R3(181, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows((182))(3) = Convert.ToUInt16(frmTimers.udManStartDelay.Value * Parameter_array_SGC120_R3(182, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows((183))(3) = Convert.ToUInt16(frmTimers.udAutoStartDelay.Value * Parameter_array_SGC120_R3(183, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows((184))(3) = Convert.ToUInt16(frmTimers.udMonOn.Value * Parameter_array_SGC120_R3(184, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows((185))(3) = Convert.ToUInt16(frmTimers.udMainsTrans.Value * Parameter_array_SGC120_R3(185, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows((186))(3) = Convert.ToUInt16(frmTimers.udGenTrans.Value * Parameter_array_SGC120_R3(186, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows((187))(3) = Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * Parameter_array_SGC120_R3(187, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows((188))(3) = Convert.ToUInt16(frmTimers.udReturnDelay.Value * Parameter_array_SGC120_R3(188, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows((189))(3) = Convert.ToUInt16(frmTimers.udCoolTime.Value * Parameter_array_SGC120_R3(189, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows((190))(3) = Convert.ToUInt16(frmTimers.udFailStop.Value * Parameter_array_SGC120_R3(190, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows((191))(3) = Convert.ToUInt16(frmTimers.udStopSol.Value * Parameter_array_SGC120_R3(191, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows((192))(3) = Convert.ToUInt16(frmTimers.udTransTime.Value * Parameter_array_SGC120_R3(192, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows((193))(3) = Convert.ToUInt16(frmTimers.udPowerSave.Value * Parameter_array_SGC120_R3(193, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows((194))(3) = Convert.ToUInt16(frmTimers.udPageDisplay.Value * Parameter_array_SGC120_R3(194, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows((195))(3) = Convert.ToUInt16(frmTimers.udDeepSleep.Value * Parameter_array_SGC120_R3(195, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows((196))(3) = Convert.ToUInt16(frmTimers.udAudAlarm.Value * Parameter_array_SGC120_R3(196, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows((197))(3) = Convert.ToUInt16(frmTimers.udTestMode.Value * Parameter_array_SGC120_R3(197, 5))


            'Page Generator
            If frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False Then
                frmMain.FileSavingDataSet.Tables(0).Rows(198)(3) = 1
            ElseIf frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False Then
                frmMain.FileSavingDataSet.Tables(0).Rows(198)(3) = 0
            End If
            ' The selected index is stored, not the pole count.
            frmMain.FileSavingDataSet.Tables(0).Rows(199)(3) = (frmGenerator.cbPoles.SelectedIndex) 'NoOfGenAltPoles (VABs  - 2,4,6,8)
            frmMain.FileSavingDataSet.Tables(0).Rows(200)(3) = (frmGenerator.cbACSys.SelectedIndex)

            frmMain.FileSavingDataSet.Tables(0).Rows((201))(3) = Convert.ToUInt16(frmGenerator.udLoadVolt.Value * Parameter_array_SGC120_R3(201, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows((202))(3) = Convert.ToUInt16(frmGenerator.udLoadFreq.Value * Parameter_array_SGC120_R3(202, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(203)(3) = Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState)

            frmMain.FileSavingDataSet.Tables(0).Rows(204)(3) = (frmGenerator.cbDGPhaseRotAct.SelectedIndex)

            ' This control is read through CheckState, so it stores 0, 1 or 2 like the other
            ' enable flags.
            frmMain.FileSavingDataSet.Tables(0).Rows(205)(3) = Convert.ToUInt16(frmGenerator.cbLMAutoLoadTfr.CheckState) 'Load mgmt Auto Load transfer enable

            frmMain.FileSavingDataSet.Tables(0).Rows(206)(3) = Convert.ToUInt16(frmGenerator.chUVShut.CheckState) 'UV Shutdown
            frmMain.FileSavingDataSet.Tables(0).Rows(207)(3) = Convert.ToUInt16(frmGenerator.udUVShutTh.Value * Parameter_array_SGC120_R3(207, 5)) ' UV Shutdown Threshold

            'Undervoltage warning
            frmMain.FileSavingDataSet.Tables(0).Rows(208)(3) = Convert.ToUInt16(frmGenerator.chUVWar.CheckState) 'UV Warning enable/disable
            frmMain.FileSavingDataSet.Tables(0).Rows(209)(3) = Convert.ToUInt16(frmGenerator.udUVWarTh.Value * Parameter_array_SGC120_R3(209, 5)) 'UV Warning Threshold
            'Overvoltage shutdown
            frmMain.FileSavingDataSet.Tables(0).Rows(210)(3) = Convert.ToUInt16(frmGenerator.chOVShut.CheckState) 'OV Shutdown enable/Disable
            frmMain.FileSavingDataSet.Tables(0).Rows(211)(3) = Convert.ToUInt16(frmGenerator.udOVShutTh.Value * Parameter_array_SGC120_R3(211, 5)) ' OV Shutdown Threshold
            'Overvoltage warning
            frmMain.FileSavingDataSet.Tables(0).Rows(212)(3) = Convert.ToUInt16(frmGenerator.chOVWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(213)(3) = Convert.ToUInt16(frmGenerator.udOVWarTh.Value * Parameter_array_SGC120_R3(213, 5))
            ' Under frequency shutdown
            frmMain.FileSavingDataSet.Tables(0).Rows(214)(3) = Convert.ToUInt16(frmGenerator.chUFShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(215)(3) = Convert.ToUInt16(frmGenerator.udUFShutTh.Value * Parameter_array_SGC120_R3(215, 5))

            'Underfrequency warning
            frmMain.FileSavingDataSet.Tables(0).Rows(216)(3) = Convert.ToUInt16(frmGenerator.chUFWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(217)(3) = Convert.ToUInt16(frmGenerator.udUFWarTh.Value * Parameter_array_SGC120_R3(217, 5))
            'Overfrequency shutdown
            frmMain.FileSavingDataSet.Tables(0).Rows(218)(3) = Convert.ToUInt16(frmGenerator.chOFShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(219)(3) = Convert.ToUInt16(frmGenerator.udOFShutTh.Value * Parameter_array_SGC120_R3(219, 5))

            'Overfrequency warning
            frmMain.FileSavingDataSet.Tables(0).Rows(220)(3) = Convert.ToUInt16(frmGenerator.chOFWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(221)(3) = Convert.ToUInt16(frmGenerator.udOFWarTh.Value * Parameter_array_SGC120_R3(221, 5))
            'Over Current Shutdown
            frmMain.FileSavingDataSet.Tables(0).Rows(222)(3) = Convert.ToUInt16(frmGenerator.udCTPri.Value * Parameter_array_SGC120_R3(222, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(223)(3) = (frmGenerator.cbOCAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(224)(3) = Convert.ToUInt16(frmGenerator.udOCTh.Value * Parameter_array_SGC120_R3(224, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(225)(3) = Convert.ToUInt16(frmGenerator.udOCDelay.Value * Parameter_array_SGC120_R3(225, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(226)(3) = Convert.ToUInt16(frmGenerator.udCTCalibFac.Value * Parameter_array_SGC120_R3(226, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(227)(3) = (frmGenerator.cbCTLocation.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(228)(3) = Convert.ToUInt16(frmGenerator.udGenRate.Value * Parameter_array_SGC120_R3(228, 5))
            'Over load shutdown
            frmMain.FileSavingDataSet.Tables(0).Rows(229)(3) = (frmGenerator.cbOLAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(230)(3) = Convert.ToUInt16(frmGenerator.udLoadMonTh.Value * Parameter_array_SGC120_R3(230, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(231)(3) = Convert.ToUInt16(frmGenerator.udOLDelay.Value * Parameter_array_SGC120_R3(231, 5))
            'Load Mgmt Load unbalance Shutdown 
            frmMain.FileSavingDataSet.Tables(0).Rows(232)(3) = (frmGenerator.cbLoadUnbalAction1.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(233)(3) = Convert.ToUInt16(frmGenerator.udLoadUnbalTh1.Value * Parameter_array_SGC120_R3(233, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(234)(3) = Convert.ToUInt16(frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_SGC120_R3(234, 5))

            'Mains Monitoring 
            frmMain.FileSavingDataSet.Tables(0).Rows(235)(3) = Convert.ToUInt16(frmMains.chMainsMonEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(236)(3) = (frmMains.cbMainsSys11.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(237)(3) = Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(238)(3) = (frmMains.cbMainsPhaseRotAct.SelectedIndex)
            'Mains partial healthy detection
            frmMain.FileSavingDataSet.Tables(0).Rows(239)(3) = Convert.ToUInt16(frmMains.chMainsPartialHealthyDetect.CheckState) 'PHD mode
            'Undervoltage shutdown
            frmMain.FileSavingDataSet.Tables(0).Rows(240)(3) = Convert.ToUInt16(frmMains.chUVEnable.CheckState) 'Mains Monitoring: UV enable/Disable
            frmMain.FileSavingDataSet.Tables(0).Rows(241)(3) = Convert.ToUInt16(frmMains.udUVTrip.Value * Parameter_array_SGC120_R3(242, 5)) 'Mains monitoring: UV trip threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(242)(3) = Convert.ToUInt16(frmMains.udUVReturn.Value * Parameter_array_SGC120_R3(241, 5)) 'Mains monitoring: UV return threshold
            'Overvoltage shutdown
            frmMain.FileSavingDataSet.Tables(0).Rows(243)(3) = Convert.ToUInt16(frmMains.chOVEnable.CheckState) 'Mains Monitoring: OV enable/Disable
            frmMain.FileSavingDataSet.Tables(0).Rows(244)(3) = Convert.ToUInt16(frmMains.udOVTrip.Value * Parameter_array_SGC120_R3(245, 5)) 'Mains monitoring: OV trip threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(245)(3) = Convert.ToUInt16(frmMains.udOVReturn.Value * Parameter_array_SGC120_R3(244, 5)) 'Mains monitoring: OV return threshold
            'Under frequency shutdown 
            frmMain.FileSavingDataSet.Tables(0).Rows(246)(3) = Convert.ToUInt16(frmMains.chUFEnable.CheckState) 'Mains monitoring: UF enable/Disable
            frmMain.FileSavingDataSet.Tables(0).Rows(247)(3) = Convert.ToUInt16(frmMains.udUFTrip.Value * Parameter_array_SGC120_R3(248, 5)) 'Mains monitoring: UF trip threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(248)(3) = Convert.ToUInt16(frmMains.udUFReturn.Value * Parameter_array_SGC120_R3(247, 5)) 'Mains monitoring: UF return threshold
            'Over frequency shutdown
            frmMain.FileSavingDataSet.Tables(0).Rows(249)(3) = Convert.ToUInt16(frmMains.chOFEnable.CheckState) 'Mains monitoring: OF enable/Disable
            frmMain.FileSavingDataSet.Tables(0).Rows(250)(3) = Convert.ToUInt16(frmMains.udOFTrip.Value * Parameter_array_SGC120_R3(251, 5)) 'Mains monitoring: OF trip threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(251)(3) = Convert.ToUInt16(frmMains.udOFReturn.Value * Parameter_array_SGC120_R3(250, 5)) 'Mains monitoring: OF return threshold

            'Page Engine
            frmMain.FileSavingDataSet.Tables(0).Rows(252)(3) = Convert.ToUInt16(frmEngine.udStartAttempts.Value * Parameter_array_SGC120_R3(252, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(253)(3) = Convert.ToUInt16(frmEngine.chDisOil.CheckState) 'Disable oil pressure check
            frmMain.FileSavingDataSet.Tables(0).Rows(254)(3) = Convert.ToUInt16(frmEngine.udDisOilTh.Value * Parameter_array_SGC120_R3(254, 5)) 'Disable oil pressure check threshold 
            frmMain.FileSavingDataSet.Tables(0).Rows(255)(3) = Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState) 'pressure monitoring after start switch
            frmMain.FileSavingDataSet.Tables(0).Rows(256)(3) = Convert.ToUInt16(frmEngine.chPresMonStartSensor.CheckState) 'pressure monitoring after start sensor

            frmMain.FileSavingDataSet.Tables(0).Rows(257)(3) = Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState) 'Oil pressure check start/stop switch disabled at end of startup
            frmMain.FileSavingDataSet.Tables(0).Rows(258)(3) = Convert.ToUInt16(frmEngine.udPresTranTime.Value * Parameter_array_SGC120_R3(258, 5)) 'pressure transmitter conversion time

            'Disable Charge Alternator failure  after the engine starts
            frmMain.FileSavingDataSet.Tables(0).Rows(259)(3) = Convert.ToUInt16(frmEngine.udDisFreq.Value * Parameter_array_SGC120_R3(259, 5)) 'DisFrq 
            frmMain.FileSavingDataSet.Tables(0).Rows(260)(3) = Convert.ToUInt16(frmEngine.udDisSpeed.Value * Parameter_array_SGC120_R3(260, 5)) 'DisSpeed

            'Charge Alternator Voltage threshold enable check
            frmMain.FileSavingDataSet.Tables(0).Rows(261)(3) = Convert.ToUInt16(frmEngine.cbChrgAltVolten.CheckState) ' Charge Alternator voltage threshold: enable/disable
            frmMain.FileSavingDataSet.Tables(0).Rows(262)(3) = Convert.ToUInt16(frmEngine.udChrgAltVoltThresh.Value * Parameter_array_SGC120_R3(262, 5)) 'Charge Alternator voltage threshold
            'Engine speed measurement source selection
            frmMain.FileSavingDataSet.Tables(0).Rows(263)(3) = (frmEngine.cbEngineSpeed.SelectedIndex) ' Engine speed measurement source selection
            frmMain.FileSavingDataSet.Tables(0).Rows(264)(3) = Convert.ToUInt16(frmEngine.udTeeth.Value * Parameter_array_SGC120_R3(264, 5)) ' number of teeth
            frmMain.FileSavingDataSet.Tables(0).Rows(265)(3) = Convert.ToUInt16(frmEngine.udWpointFreq.Value * Parameter_array_SGC120_R3(265, 5)) ' Wpoint frequency

            'Under speed shutdown enable
            frmMain.FileSavingDataSet.Tables(0).Rows(266)(3) = Convert.ToUInt16(frmEngine.chUSShut.CheckState)
            'under speed Threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(267)(3) = Convert.ToUInt16(frmEngine.udUSShutTh.Value * Parameter_array_SGC120_R3(267, 5))
            'under speed delay
            frmMain.FileSavingDataSet.Tables(0).Rows(268)(3) = Convert.ToUInt16(frmEngine.udUSShutDelay.Value * Parameter_array_SGC120_R3(268, 5))
            'shutdown threshold for Overspeed
            frmMain.FileSavingDataSet.Tables(0).Rows(269)(3) = Convert.ToUInt16(frmEngine.udOSShutTh.Value * Parameter_array_SGC120_R3(269, 5))
            'over/underspeed delay
            frmMain.FileSavingDataSet.Tables(0).Rows(270)(3) = Convert.ToUInt16(frmEngine.udOSShutDelay.Value * Parameter_array_SGC120_R3(270, 5))
            'warning threshold for overspeed
            frmMain.FileSavingDataSet.Tables(0).Rows(271)(3) = Convert.ToUInt16(frmEngine.udOvrSpdLmit2.Value * Parameter_array_SGC120_R3(271, 5))

            'battery under voltage
            'battery under voltage Action
            frmMain.FileSavingDataSet.Tables(0).Rows(272)(3) = (frmEngine.cbLowBatAction.SelectedIndex)
            'shutdown threshold for under voltage
            frmMain.FileSavingDataSet.Tables(0).Rows(273)(3) = Convert.ToUInt16(frmEngine.udLowBatTh.Value * Parameter_array_SGC120_R3(273, 5))
            ' under voltage shut delay / batt warning delay
            frmMain.FileSavingDataSet.Tables(0).Rows(274)(3) = Convert.ToUInt16(frmEngine.udLowBatDelay.Value * Parameter_array_SGC120_R3(274, 5))
            'battery overvoltage
            'battery overvoltage Action 
            frmMain.FileSavingDataSet.Tables(0).Rows(275)(3) = (frmEngine.cbHighBatAction.SelectedIndex)
            'shutdown threshold for overvoltage
            frmMain.FileSavingDataSet.Tables(0).Rows(276)(3) = Convert.ToUInt16(frmEngine.udHighBatTh.Value * Parameter_array_SGC120_R3(276, 5))
            ' overvoltage shut delay / batt warning delay
            frmMain.FileSavingDataSet.Tables(0).Rows(277)(3) = Convert.ToUInt16(frmEngine.udHighBatDelay.Value * Parameter_array_SGC120_R3(277, 5))
            'Charge Alternator failure Action 
            frmMain.FileSavingDataSet.Tables(0).Rows(278)(3) = (frmEngine.cbCAAction.SelectedIndex)
            'Charge Alternator fail threshold 
            frmMain.FileSavingDataSet.Tables(0).Rows(279)(3) = Convert.ToUInt16(frmEngine.udCAFailTh.Value * Parameter_array_SGC120_R3(279, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(280)(3) = Convert.ToUInt16(frmEngine.udCADelay.Value * Parameter_array_SGC120_R3(280, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(281)(3) = Convert.ToUInt16(frmEngine.udPHTime.Value * Parameter_array_SGC120_R3(281, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(282)(3) = Convert.ToUInt16(frmEngine.chPHTempEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(283)(3) = Convert.ToUInt16(frmEngine.udPHTemp.Value * Parameter_array_SGC120_R3(283, 5))

            'New ENGINE
            frmMain.FileSavingDataSet.Tables(0).Rows(284)(3) = (frmEngine.cbEngNewEngType.SelectedIndex) 'Engine Interface Type selection
            frmMain.FileSavingDataSet.Tables(0).Rows(285)(3) = Convert.ToUInt16(frmEngine.chEngNewLOP.CheckState) 'collection of oil pressure
            'Collection of Engine coolant temperature
            frmMain.FileSavingDataSet.Tables(0).Rows(286)(3) = Convert.ToUInt16(frmEngine.chEngNewCoolTemp.CheckState)  'Request Engine coolant temp

            frmMain.FileSavingDataSet.Tables(0).Rows(287)(3) = Convert.ToUInt16(frmEngine.chEngNewEngSpeed.CheckState) 'Request Engine speed
            frmMain.FileSavingDataSet.Tables(0).Rows(288)(3) = Convert.ToUInt16(frmEngine.chEngNewRunHrs.CheckState) 'Request Engine Run Hrs
            frmMain.FileSavingDataSet.Tables(0).Rows(289)(3) = Convert.ToUInt16(frmEngine.chEngNewBattVolt.CheckState) 'Request Battery voltage
            'Collection of Engine speed
            frmMain.FileSavingDataSet.Tables(0).Rows(290)(3) = Convert.ToUInt16(frmEngine.chEngNewSpeed.CheckState)  'Request Engine speed check box
            frmMain.FileSavingDataSet.Tables(0).Rows(291)(3) = Convert.ToUInt16(frmEngine.udEngNewEngReqSpeed.Value * Parameter_array_SGC120_R3(291, 5)) ' Engine request speed value

            frmMain.FileSavingDataSet.Tables(0).Rows(292)(3) = Convert.ToUInt16(frmEngine.chEngNewStartStop.CheckState) 'Request Engine Start/Stop

            frmMain.FileSavingDataSet.Tables(0).Rows(293)(3) = Convert.ToUInt16(frmEngine.chEngNewPreheat.CheckState) 'Request Preheat
            'SGC enginge Address
            frmMain.FileSavingDataSet.Tables(0).Rows(294)(3) = Convert.ToUInt16(frmEngine.udEngNewEngSGCAddress.Value * Parameter_array_SGC120_R3(294, 5)) 'SGC Engine Address for CAN only
            'ECU Address
            frmMain.FileSavingDataSet.Tables(0).Rows(295)(3) = Convert.ToUInt16(frmEngine.udEngNewEngECUAddress.Value * Parameter_array_SGC120_R3(295, 5)) ' ECU Address for CAN only

            'Engine Communication Fail action (only for Can Bus)
            'Comm Fail Action
            frmMain.FileSavingDataSet.Tables(0).Rows(296)(3) = (frmEngine.cbEngNewComFailAct.SelectedIndex)
            'Comm Fail Activation type
            frmMain.FileSavingDataSet.Tables(0).Rows(297)(3) = (frmEngine.cbEngNewComFailActiv.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(298)(3) = Convert.ToUInt16(frmEngine.udEngNewComFailActivDelay.Value * Parameter_array_SGC120_R3(298, 5))
            'Indication: Amber Lamp
            'amber lamp action
            frmMain.FileSavingDataSet.Tables(0).Rows(299)(3) = (frmEngine.cbEngNewAmberAct.SelectedIndex)
            'Amber Lamp Activation
            frmMain.FileSavingDataSet.Tables(0).Rows(300)(3) = (frmEngine.cbEngNewAmberActiv.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(301)(3) = Convert.ToUInt16(frmEngine.udEngNewAmberDelay.Value * Parameter_array_SGC120_R3(301, 5))

            'Indication: Red Lamp
            'Red lamp action
            frmMain.FileSavingDataSet.Tables(0).Rows(302)(3) = (frmEngine.cbEngNewRedAct.SelectedIndex)
            'Red Lamp action Activation
            frmMain.FileSavingDataSet.Tables(0).Rows(303)(3) = (frmEngine.cbEngNewRedActiv.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(304)(3) = Convert.ToUInt16(frmEngine.udEngNewRedDelay.Value * Parameter_array_SGC120_R3(304, 5))

            'Protection Indication
            'red/amber lamp Function
            'Protection Indication red/Amber lamp Action
            frmMain.FileSavingDataSet.Tables(0).Rows(305)(3) = (frmEngine.cbEngNewMalfunAct.SelectedIndex)
            'Protection Indication red/Amber lamp  Activation
            frmMain.FileSavingDataSet.Tables(0).Rows(306)(3) = (frmEngine.cbEngNewMalfunActiv.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(307)(3) = Convert.ToUInt16(frmEngine.udEngNewMalfunDelay.Value * Parameter_array_SGC120_R3(307, 5))
            'Protection Indication: Lamp function
            'Protection Indication Lamp action
            frmMain.FileSavingDataSet.Tables(0).Rows(308)(3) = (frmEngine.cbEngNewProtectAct.SelectedIndex)
            'Protection Indication Lamp  Activation
            frmMain.FileSavingDataSet.Tables(0).Rows(309)(3) = (frmEngine.cbEngNewProtectActiv.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(310)(3) = Convert.ToUInt16(frmEngine.udEngNewProtectDelay.Value * Parameter_array_SGC120_R3(310, 5))
            'low fuel level Indication
            'Low fuel shutdown
            frmMain.FileSavingDataSet.Tables(0).Rows(311)(3) = Convert.ToUInt16(frmEngine.chEngLowLvlShut.CheckState) 'Low fuel Level shutdown enable
            frmMain.FileSavingDataSet.Tables(0).Rows(312)(3) = Convert.ToUInt16(frmEngine.udEngLowLvlShutThresh.Value * Parameter_array_SGC120_R3(312, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(313)(3) = Convert.ToUInt16(frmEngine.chEngLowLvlWar.CheckState) 'Low fuel Level warning enable
            frmMain.FileSavingDataSet.Tables(0).Rows(314)(3) = Convert.ToUInt16(frmEngine.udEngLowLvlWarThresh.Value * Parameter_array_SGC120_R3(314, 5))
            'high fuel level Indication
            'High fuel Shutdown
            frmMain.FileSavingDataSet.Tables(0).Rows(315)(3) = Convert.ToUInt16(frmEngine.chEngHighLvlShut.CheckState) 'High fuel level shutdown enable
            frmMain.FileSavingDataSet.Tables(0).Rows(316)(3) = Convert.ToUInt16(frmEngine.udEngHighLvlShutThresh.Value * Parameter_array_SGC120_R3(316, 5))
            'High fuel Level warning
            frmMain.FileSavingDataSet.Tables(0).Rows(317)(3) = Convert.ToUInt16(frmEngine.chEngHighLvlWar.CheckState) 'High fuel level Warning enable
            frmMain.FileSavingDataSet.Tables(0).Rows(318)(3) = Convert.ToUInt16(frmEngine.udEngHighLvlWarThresh.Value * Parameter_array_SGC120_R3(318, 5))

            'Maintenance Page
            ' Maintenance Action
            frmMain.FileSavingDataSet.Tables(0).Rows(319)(3) = (frmMaintenance.cbMnanceAction.SelectedIndex)
            ' Mantainence Hours 
            frmMain.FileSavingDataSet.Tables(0).Rows(320)(3) = Convert.ToUInt16(frmMaintenance.udMnanceHrsValue.Value * Parameter_array_SGC120_R3(320, 5))
            ' Maintenance Date
            frmMain.FileSavingDataSet.Tables(0).Rows(321)(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Day * Parameter_array_SGC120_R3(321, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(322)(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Month * Parameter_array_SGC120_R3(322, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(323)(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Year * Parameter_array_SGC120_R3(323, 5))

            'Governor Page
            '#1 Governor Actuator Application selection
            frmMain.FileSavingDataSet.Tables(0).Rows(324)(3) = (frmGovernor.cbGovActApp.SelectedIndex)
            '#2 Governor max actuator speed selection 
            frmMain.FileSavingDataSet.Tables(0).Rows(325)(3) = Convert.ToUInt16(frmGovernor.udActSpeed1.Value * Parameter_array_SGC120_R3(325, 5))
            '#3 Governor direction selection
            frmMain.FileSavingDataSet.Tables(0).Rows(326)(3) = (frmGovernor.cbActDir1.SelectedIndex)
            '#4 Governor Cranking Boost Selection
            frmMain.FileSavingDataSet.Tables(0).Rows(327)(3) = Convert.ToUInt16(frmGovernor.udCrankBoost1.Value * Parameter_array_SGC120_R3(327, 5))
            '#5 Governor: initial low speed Delay selection 
            frmMain.FileSavingDataSet.Tables(0).Rows(328)(3) = Convert.ToUInt16(frmGovernor.udInitLowSpdDelay.Value * Parameter_array_SGC120_R3(328, 5))
            '#6 Governor: initial low speed Selection
            frmMain.FileSavingDataSet.Tables(0).Rows(329)(3) = Convert.ToUInt16(frmGovernor.udInitLowSpd.Value * Parameter_array_SGC120_R3(329, 5))
            '#7 Governor PID trigger speed selection
            frmMain.FileSavingDataSet.Tables(0).Rows(330)(3) = Convert.ToUInt16(frmGovernor.udPidTrigSpd.Value * Parameter_array_SGC120_R3(330, 5))
            '#8 Governor Actuator Rampup time selection
            frmMain.FileSavingDataSet.Tables(0).Rows(331)(3) = Convert.ToUInt16(frmGovernor.udRampUpTime.Value * Parameter_array_SGC120_R3(331, 5))
            '#9 Governor PID ON selection
            frmMain.FileSavingDataSet.Tables(0).Rows(332)(3) = Convert.ToUInt16(frmGovernor.udPIDOnTime.Value * Parameter_array_SGC120_R3(332, 5))
            '#10 Governor set speed selection
            frmMain.FileSavingDataSet.Tables(0).Rows(333)(3) = (frmGovernor.cbSetSpeedSel1.SelectedIndex)
            '#11 Governor droop selection
            frmMain.FileSavingDataSet.Tables(0).Rows(334)(3) = Convert.ToUInt16(frmGovernor.udDroop1.Value * Parameter_array_SGC120_R3(334, 5))
            '#12 Governor generator Set Speed selection
            frmMain.FileSavingDataSet.Tables(0).Rows(335)(3) = Convert.ToUInt16(frmGovernor.udGenSetSpeed.Value * Parameter_array_SGC120_R3(335, 5))
            '#13 Governor Kp selection
            frmMain.FileSavingDataSet.Tables(0).Rows(336)(3) = Convert.ToUInt16(frmGovernor.udGenPIDKp.Value * Parameter_array_SGC120_R3(336, 5))
            '#14 Governor Ki selection
            frmMain.FileSavingDataSet.Tables(0).Rows(337)(3) = Convert.ToUInt16(frmGovernor.udGenPIDKi.Value * Parameter_array_SGC120_R3(337, 5))
            '#15 Governor Kd selection
            frmMain.FileSavingDataSet.Tables(0).Rows(338)(3) = Convert.ToUInt16(frmGovernor.udGenPIDKd.Value * Parameter_array_SGC120_R3(338, 5))
            '#16 Governor Dither Selection
            frmMain.FileSavingDataSet.Tables(0).Rows(339)(3) = Convert.ToUInt16(frmGovernor.udGenDither.Value * Parameter_array_SGC120_R3(339, 5))
            '#17 Governor backlash selection
            frmMain.FileSavingDataSet.Tables(0).Rows(340)(3) = Convert.ToUInt16(frmGovernor.udGenGSTrigger.Value * Parameter_array_SGC120_R3(340, 5))
            '#18 Governor GS/Droop load factor selection
            frmMain.FileSavingDataSet.Tables(0).Rows(341)(3) = Convert.ToUInt16(frmGovernor.udGenLoadFact.Value * Parameter_array_SGC120_R3(341, 5))
            '#19 Governor: Actuator under droop Load factor selection

            frmMain.FileSavingDataSet.Tables(0).Rows(342)(3) = Convert.ToUInt16(frmGovernor.udGenUnloadFact.Value * Parameter_array_SGC120_R3(342, 5))
            ' Actuator speed selection
            frmMain.FileSavingDataSet.Tables(0).Rows(343)(3) = Convert.ToUInt16(frmGovernor.udRunSteps.Value * Parameter_array_SGC120_R3(343, 5))

            'Modification in Storing fuctionality(USER Defined Variables)

            For i = 0 To 9 Step 1
                'Intialization of the strings with 32 spaces(This kind of intialization is done to avoid corruption while xml file creation)
                Aux_Inputs_Strings32(i) = "                                "
            Next i

            'Saving digital Input a name(SGC120_R3)
            m = (Aux_Inputs_Strings32(0).ToString.Length) / 2
            ' Every string was just reset to 32 spaces, so the line above gives 16 and this line
            ' gives 0. The name therefore always starts at the first character and is padded on
            ' the right. Changing the reset length changes this offset.
            m = (16 - m)
            ' Remove deletes as many padding spaces as the name has characters, and Insert puts
            ' the name in their place, so the stored string stays exactly 32 characters. A
            ' 10-character name gives the name plus 22 trailing spaces, and an empty name leaves
            ' 32 spaces. A name longer than 32 characters makes Remove throw, and the whole
            ' function returns False.
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Remove((m), (DigitalInputs.tbDIAName.Text.Length))
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Insert((m), DigitalInputs.tbDIAName.Text)

            'Saving digital Input B name(SGC120_R3)
            m = (Aux_Inputs_Strings32(1).ToString.Length) / 2
            m = (16 - m)
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Remove((m), (DigitalInputs.tbDIBName.Text.Length))
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Insert((m), DigitalInputs.tbDIBName.Text)

            'Saving digital Input C name(SGC120_R3)
            m = (Aux_Inputs_Strings32(2).ToString.Length) / 2
            m = (16 - m)
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Remove((m), (DigitalInputs.tbDICName.Text.Length))
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Insert((m), DigitalInputs.tbDICName.Text)

            'Saving digital Input D name(SGC120_R3)
            m = (Aux_Inputs_Strings32(3).ToString.Length) / 2
            m = (16 - m)
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Remove((m), (DigitalInputs.tbDIDName.Text.Length))
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Insert((m), DigitalInputs.tbDIDName.Text)

            'Saving digital Input E name(SGC120_R3)
            m = (Aux_Inputs_Strings32(4).ToString.Length) / 2
            m = (16 - m)
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Remove((m), (DigitalInputs.tbDIEName.Text.Length))
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Insert((m), DigitalInputs.tbDIEName.Text)


            'Saving digital Input F name(SGC120_R3)
            m = (Aux_Inputs_Strings32(5).ToString.Length) / 2
            m = (16 - m)
            ' Same padding as above, but this name comes from the sensor calibration page rather
            ' than the digital input page.
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Remove((m), (InputSensorCalib.tbDIFName.Text.Length))
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Insert((m), InputSensorCalib.tbDIFName.Text)


            'Saving digital Input Engine temperature name(SGC120_R3)
            m = (Aux_Inputs_Strings32(6).ToString.Length) / 2
            m = (16 - m)
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Remove((m), (InputSensorCalib.tbEngTempDIName.Text.Length))
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Insert((m), InputSensorCalib.tbEngTempDIName.Text)

            'Saving digital Input H name(SGC120_R3)
            m = (Aux_Inputs_Strings32(7).ToString.Length) / 2
            m = (16 - m)
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Remove((m), (InputSensorCalib.tbDIHName.Text.Length))
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Insert((m), InputSensorCalib.tbDIHName.Text)

            'Saving Digital Input Name for S4 sensor
            m = (Aux_Inputs_Strings32(8).ToString.Length) / 2
            m = (16 - m)
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Remove((m), (InputSensorCalib.tbS4DigitalInputName.Text.Length))
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Insert((m), InputSensorCalib.tbS4DigitalInputName.Text)

            'Profile ID
            m = (Aux_Inputs_Strings32(9).ToString.Length) / 2
            m = (16 - m)
            ' The profile ID goes through the same padding as the input names, so it is also
            ' limited to 32 characters.
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Remove((m), (frmModule.tbProfileId.Text.Length))
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Insert((m), frmModule.tbProfileId.Text)

            ' Rows 345 to 354 hold strings while all rows before them hold numbers. Each one is
            ' the 32-character padded text built above.
            frmMain.FileSavingDataSet.Tables(0).Rows(345)(3) = Aux_Inputs_Strings32(0) 'AUX_INPUT1_NAME
            frmMain.FileSavingDataSet.Tables(0).Rows(346)(3) = Aux_Inputs_Strings32(1) 'AUX_INPUT2_NAME
            frmMain.FileSavingDataSet.Tables(0).Rows(347)(3) = Aux_Inputs_Strings32(2) 'AUX_INPUT3_NAME
            frmMain.FileSavingDataSet.Tables(0).Rows(348)(3) = Aux_Inputs_Strings32(3) 'AUX_INPUT4_NAME
            frmMain.FileSavingDataSet.Tables(0).Rows(349)(3) = Aux_Inputs_Strings32(4) 'AUX_INPUT5_NAME
            frmMain.FileSavingDataSet.Tables(0).Rows(350)(3) = Aux_Inputs_Strings32(5) 'AUX_INPUT6_NAME
            frmMain.FileSavingDataSet.Tables(0).Rows(351)(3) = Aux_Inputs_Strings32(6) 'AUX_INPUT7_NAME
            frmMain.FileSavingDataSet.Tables(0).Rows(352)(3) = Aux_Inputs_Strings32(7) 'AUX_INPUT8_NAME
            frmMain.FileSavingDataSet.Tables(0).Rows(353)(3) = Aux_Inputs_Strings32(8) 'AUX_INPUT9_NAME
            frmMain.FileSavingDataSet.Tables(0).Rows(354)(3) = Aux_Inputs_Strings32(9) 'AUX_INPUT10_NAME

        Catch ex As Exception
            ' Any failure lands here and the caller only sees False. Causes include a combo box
            ' with no selection, calibration text that does not parse, a name longer than 32
            ' characters, or a scaled value outside the target integer range.
            Return False
        End Try

        ' Reached only when every row above was written without an exception.
        Return True
    End Function

End Module
