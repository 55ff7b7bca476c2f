' Copies a parameter set that is already in memory into the editing controls of several forms:
' module, digital inputs, sensor calibration, outputs, timers, generator, mains, engine,
' maintenance and governor. Numeric settings come from Parameter_array_1_2. Column 0 of each row
' holds the stored integer, and for scaled fields column 5 holds the divisor that turns it into
' the displayed value. List settings go through MyFunctions.GetStringFromInteger to become combo
' box items, and text settings come from table 0 of frmMain.DataSet_string and then from
' Aux_Inputs_Strings. Nothing is written back to the arrays, and any exception stops the copy part
' way and the function reports False.
Imports System.Net.Sockets
Imports System.IO
Imports System.Math
Imports System.Globalization
Imports System.Windows.Forms
Imports System.Drawing.Drawing2D

Partial Module M_GC1200_R1

#Region "Initializations - 1.2"
    ' set all form items according to read DeepSea file - only after a new file has been read using analyseHexfile()
    Public Function InitialiseControlsFromFile_1_2() As Boolean
        ' Every assignment sits inside this Try, so the first one that throws jumps straight to
        ' the Catch. That can be a value outside a NumericUpDown's Minimum to Maximum, an
        ' undefined CheckState, or a missing row, column or index. Controls set before that point
        ' keep their new values and the rest keep whatever they showed before.
        Try

            ' Time_string receives the maintenance due date text built further down; intTime holds
            ' the packed hour-and-minute values of the two schedules.
            Dim Time_string As String
            Dim intTime As Integer

            ' the scheduler and clock settings
            frmModule.tbProfileId.Text = frmMain.DataSet_string.Tables(0).Rows.Item(0).Item(3)           '0,3

            ' List settings pass the stored integer and a list number to
            ' MyFunctions.GetStringFromInteger and select the returned text. The same list number
            ' recurs for controls of the same kind, for example 166 for every input polarity and
            ' 55 for every activation, so a new control of an existing kind should reuse it.
            frmModule.cbPowerOnMode.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(1, 0), 193)

            ' Check boxes take the stored integer as a CheckState through implicit conversion: 0
            ' gives Unchecked, 1 Checked and 2 Indeterminate. Any other number makes the
            ' CheckState setter throw, which ends the whole copy with False.
            frmModule.chPowerOnLampTest.CheckState = Parameter_array_1_2(2, 0)

            frmModule.chDeepSleepEn.CheckState = Parameter_array_1_2(3, 0)            '3,3


            frmModule.chHistogramEn.CheckState = Parameter_array_1_2(4, 0)

            ' Contrast is taken as stored, without the column-5 divisor used by the scaled fields
            ' further down.
            frmModule.udContrast.Value = Parameter_array_1_2(5, 0)                       '5

            frmModule.chPowerSaveMode.CheckState = Parameter_array_1_2(6, 0)               '6,3


            frmModule.cbCommMode.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(7, 0), 182)


            frmModule.udMBSlave.Text = Parameter_array_1_2(8, 0).ToString

            ' Baud rate and parity follow the communication mode and slave address as consecutive
            ' slots 7 to 10, each with its own list number.
            frmModule.cbMBBaudrate.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(9, 0), 184)

            frmModule.cbParityBit.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(10, 0), 198)


            ' support schedule no. 1
            frmModule.cbSchedEnable1.CheckState = Parameter_array_1_2(11, 0) '11

            ' The occurrence combo is filled before the branch below because that branch reads its
            ' selection back.
            frmModule.cbShedOccur1.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(12, 0), 200)    '12

            ' Slot 13 holds either a weekday or a day of the month, depending on the occurrence
            ' just selected. When it reads "Weekly", the value goes through list 199 to the
            ' weekday combo; otherwise it is used as the day-of-month number.
            If frmModule.cbShedOccur1.SelectedItem = "Weekly" Then
                frmModule.cbSchedulerWeekDay1.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(13, 0), 199)  '13
            Else
                frmModule.udSchedulerMonthDay1.Value = Parameter_array_1_2(13, 0)
            End If

            Dim Hr As Integer = 0
            Dim Mn As Integer = 0

            Dim DTFI As New DateTimeFormatInfo
            DTFI.TimeSeparator = ":"

            ' The start time is packed as hours times 100 plus minutes. 1730 gives 1730 \ 100 = 17
            ' hours and 1730 Mod 100 = 30 minutes, shown as 17:30 on today's date, so only the
            ' time part of the picker carries the setting.
            intTime = Parameter_array_1_2(14, 0) ' Modifications in contollerparameter sheet row#7
            Hr = intTime \ 100
            Mn = intTime Mod 100
            frmModule.dtpSchedulerStartTime1.Value = Today.AddHours(Hr).AddMinutes(Mn)


            Hr = 0
            Mn = 0

            ' The duration uses the same packing but is split over two up-down controls, so 230
            ' becomes 2 hours and 30 minutes. A part above its control's Maximum throws.
            intTime = Parameter_array_1_2(15, 0)
            Hr = intTime \ 100
            Mn = intTime Mod 100
            frmModule.udSchedDurationHrs1.Value = Hr
            frmModule.udSchedDurationMins1.Value = Mn

            frmModule.chSchdLoadEn1.CheckState = Parameter_array_1_2(16, 0)


            ' Schedule 2 repeats schedule 1's layout six slots later (17 to 22 against 11 to 16),
            ' with the same weekday or month-day switch on slot 19 and packed times in slots 20
            ' and 21.
            frmModule.cbSchedEnable2.CheckState = Parameter_array_1_2(17, 0) '17

            frmModule.cbShedOccur2.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(18, 0), 200)    '18

            If frmModule.cbShedOccur2.SelectedItem = "Weekly" Then
                frmModule.cbSchedulerWeekDay2.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(19, 0), 199)  '19
            Else
                frmModule.udSchedulerMonthDay2.Value = Parameter_array_1_2(19, 0)
            End If

            Dim Hr1 As Integer = 0
            Dim Mn1 As Integer = 0

            Dim DTFI1 As New DateTimeFormatInfo
            DTFI1.TimeSeparator = ":"

            intTime = Parameter_array_1_2(20, 0) ' Modifications in contollerparameter sheet row#7
            Hr1 = intTime \ 100
            Mn1 = intTime Mod 100
            frmModule.dtpSchedulerStartTime2.Value = Today.AddHours(Hr1).AddMinutes(Mn1)


            Hr1 = 0
            Mn1 = 0

            intTime = Parameter_array_1_2(21, 0)
            Hr1 = intTime \ 100
            Mn1 = intTime Mod 100
            frmModule.udSchedDurationHrs2.Value = Hr1
            frmModule.udSchedDurationMins2.Value = Mn1

            frmModule.chSchdLoadEn2.CheckState = Parameter_array_1_2(22, 0)


            ' phone numbers
            frmModule.mtServerPhInt.Text = frmMain.DataSet_string.Tables(0).Rows.Item(12).Item(3)        'E_COM_PHONE_NUMBER_Server
            ' Phone numbers come from column 3 of consecutive string-table rows 12, 13 and 14, not
            ' from the parameter array.
            frmModule.mtDealerPhInt.Text = frmMain.DataSet_string.Tables(0).Rows.Item(13).Item(3)        'E_COM_PHONE_NUMBER_Dealer
            frmModule.mtOwnerPhInt.Text = frmMain.DataSet_string.Tables(0).Rows.Item(14).Item(3)         'E_COM_PHONE_NUMBER_Owner

            ' Each digital input A to E uses five consecutive parameter slots: source, polarity,
            ' action, activation and delay. A uses 23 to 27 and E uses 43 to 47, while the names
            ' sit in string-table rows 28, 34, 40, 46 and 52, six rows apart.
            DigitalInputs.cbDIASource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(23, 0), 3)
            ' Digital input A - Source  DIN_A_Source

            DigitalInputs.tbDIAName.Text = frmMain.DataSet_string.Tables(0).Rows.Item(28).Item(3)

            DigitalInputs.cbDIAPolarity.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(24, 0), 166)     ' DIN_A_Polarity, Channel 1
            DigitalInputs.cbDIAAction.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(25, 0), 157)    ' DIN_A_Type, Channel 1

            DigitalInputs.cbDIAActiv.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(26, 0), 55)        ' DIN_A_Activ, Channel 1
            ' Input delays are taken as stored, without a divisor.
            DigitalInputs.udDIADelay.Value = Parameter_array_1_2(27, 0)                      ' DIN_A_Delay, Channel 1

            DigitalInputs.cbDIBSource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(28, 0), 3)

            DigitalInputs.tbDIBName.Text = frmMain.DataSet_string.Tables(0).Rows.Item(34).Item(3)

            DigitalInputs.cbDIBPolarity.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(29, 0), 166)  ' DIN_B_Polarity, Channel 1
            DigitalInputs.cbDIBAction.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(30, 0), 157)      ' DIN_B_Type, Channel 1

            ' The activation of every input uses list 55 and every action list 157, so all these
            ' combos must contain the same item sets for the selection to match.
            DigitalInputs.cbDIBActiv.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(31, 0), 55)   ' DIN_B_Activation 
            DigitalInputs.udDIBDelay.Value = Parameter_array_1_2(32, 0)  ' DIN_B_Delay, Channel 1

            DigitalInputs.cbDICSource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(33, 0), 3)
            DigitalInputs.tbDICName.Text = frmMain.DataSet_string.Tables(0).Rows.Item(40).Item(3)

            DigitalInputs.cbDICPolarity.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(34, 0), 166) ' DIN_C_Polarity, Channel 1    
            DigitalInputs.cbDICAction.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(35, 0), 157)   ' DIN_C_Type, Channel 1
            DigitalInputs.cbDICActiv.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(36, 0), 55)      ' DIN_C_Activation
            DigitalInputs.udDICDelay.Value = Parameter_array_1_2(37, 0)          ' DIN_C_Delay, Channel 1

            DigitalInputs.cbDIDSource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(38, 0), 3)
            DigitalInputs.tbDIDName.Text = frmMain.DataSet_string.Tables(0).Rows.Item(46).Item(3)

            DigitalInputs.cbDIDPolarity.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(39, 0), 166)  ' DIN_D_Polarity, Channel 1    
            DigitalInputs.cbDIDAction.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(40, 0), 157)  ' DIN_D_Type, Channel 1
            DigitalInputs.cbDIDActiv.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(41, 0), 55)      ' DIN_D_Activation
            DigitalInputs.udDIDDelay.Value = Parameter_array_1_2(42, 0) ' DIN_D_Delay, Channel 1

            DigitalInputs.cbDIESource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(43, 0), 3)
            DigitalInputs.tbDIEName.Text = frmMain.DataSet_string.Tables(0).Rows.Item(52).Item(3)

            DigitalInputs.cbDIEPolarity.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(44, 0), 166)       ' DIN_E_Polarity, Channel 1
            DigitalInputs.cbDIEAction.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(45, 0), 157)   ' DIN_E_Type, Channel 1
            DigitalInputs.cbDIEActiv.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(46, 0), 55)      ' DIN_E_Activation
            DigitalInputs.udDIEDelay.Value = Parameter_array_1_2(47, 0)          ' DIN_E_Delay, Channel 1

            ' 1. added Analog Global Setting for LOP and Hwt Resistive
            ' 2. Added Digital input selection for ET, HWT and LOP Sensors
            ' 3. Added switches for alarm, shutdown enable and warning enable
            ' 4. Defaulted all unused Fault type to NA
            InputSensorCalib.cbAnalogLOPResSource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(110, 0), 56)

            ' The analog source selections use their own lists 56, 57 and 58, and they are read
            ' from slots 110, 48 and 77, which are not adjacent.
            InputSensorCalib.cbAnalogHwtSource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(48, 0), 57)
            InputSensorCalib.cbAnalogFLSSource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(77, 0), 58)


            ' The engine temperature switch input follows the five-slot input pattern at 49 to 53
            ' with its name in row 59. Input H uses 78 to 82 and row 89, and the LOP resistive
            ' switch uses 111 to 115 and row 123.
            InputSensorCalib.cbEngineTempDISource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(49, 0), 3)
            InputSensorCalib.tbEngTempDIName.Text = frmMain.DataSet_string.Tables(0).Rows.Item(59).Item(3)

            InputSensorCalib.cbEngineTempDIPolarity.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(50, 0), 166)
            InputSensorCalib.cbEngineTempDIAction.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(51, 0), 157)
            InputSensorCalib.cbEngineTempDIActivation.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(52, 0), 55)
            InputSensorCalib.udEngineTempDIDelay.Value = Parameter_array_1_2(53, 0)

            InputSensorCalib.cbDIHSource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(78, 0), 3)
            InputSensorCalib.tbDIHName.Text = frmMain.DataSet_string.Tables(0).Rows.Item(89).Item(3)
            ' Input H reuses lists 3, 166, 157 and 55 exactly as inputs A to E do.
            InputSensorCalib.cbDIHPolarity.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(79, 0), 166)
            InputSensorCalib.cbDIHAction.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(80, 0), 157)
            InputSensorCalib.cbDIHActiv.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(81, 0), 55)
            InputSensorCalib.udDIHDelay.Value = Parameter_array_1_2(82, 0) ' DIN_H_Delay, Channel 1


            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(111, 0), 3)
            InputSensorCalib.tbDIFName.Text = frmMain.DataSet_string.Tables(0).Rows.Item(123).Item(3)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(112, 0), 166)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(113, 0), 157)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(114, 0), 55)
            InputSensorCalib.udLOPResistiveDIDelay.Value = Parameter_array_1_2(115, 0)

            InputSensorCalib.cbTempAction.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(54, 0), 157)
            ' Thresholds are stored as integers scaled by column 5, so a stored 950 with divisor
            ' 10 shows 95.0. The division is done in Double, so a divisor of 0 yields Infinity or
            ' NaN, and converting that to the control's Decimal value throws.
            InputSensorCalib.udTempThres.Value = Parameter_array_1_2(55, 0) / Parameter_array_1_2(55, 5)
            ' The circuit fault flag at 56 closes the temperature block; slots 57 to 76 hold the
            ' engine temperature curve read in the loop below.
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState = Parameter_array_1_2(56, 0)

            ' Fuel level settings at 83 to 89 alternate enable flag and scaled threshold, and the
            ' LOP settings at 116 to 120 follow the same alternation.
            InputSensorCalib.chFlsShutdownEnable.CheckState = Parameter_array_1_2(83, 0)
            InputSensorCalib.udFuelShutThresh.Value = Parameter_array_1_2(84, 0) / Parameter_array_1_2(84, 5)
            InputSensorCalib.chFlsWarningEnable.CheckState = Parameter_array_1_2(85, 0)
            InputSensorCalib.udFuelNotThresh.Value = Parameter_array_1_2(86, 0) / Parameter_array_1_2(86, 5)
            InputSensorCalib.chFuelTheftAlarm.CheckState = Parameter_array_1_2(87, 0)
            InputSensorCalib.udFuelTheftTh.Value = Parameter_array_1_2(88, 0) / Parameter_array_1_2(88, 5)
            InputSensorCalib.chFuelCktOpenAlarm.CheckState = Parameter_array_1_2(89, 0)

            InputSensorCalib.chLOPShutDownEnable.CheckState = Parameter_array_1_2(116, 0)
            InputSensorCalib.udLOPShutDownThreshold.Value = Parameter_array_1_2(117, 0) / Parameter_array_1_2(117, 5)
            InputSensorCalib.chLOPLevelWarningEnable.CheckState = Parameter_array_1_2(118, 0)
            InputSensorCalib.udLOPWarningThreshold.Value = Parameter_array_1_2(119, 0) / Parameter_array_1_2(119, 5)
            InputSensorCalib.chOilAlarm.CheckState = Parameter_array_1_2(120, 0)

            ' Three ten-point calibration curves are stored as interleaved x,y pairs. For point i,
            ' LOP uses 121+2i and 122+2i, engine temperature 57+2i and 58+2i, and fuel level 90+2i
            ' and 91+2i; for i = 9 the LOP pair is 139 and 140, just before the outputs. x is
            ' shown unscaled and y is divided by its own column-5 value, and each of the six
            ' text-box arrays needs at least ten entries.
            For i As Integer = 0 To 9
                InputSensorCalib.tbLOPx(i).Text = Parameter_array_1_2(121 + 2 * i, 0).ToString
                InputSensorCalib.tbLOPy(i).Text = (Parameter_array_1_2(122 + 2 * i, 0) / Parameter_array_1_2(122 + 2 * i, 5)).ToString

                InputSensorCalib.tbETx(i).Text = Parameter_array_1_2(57 + 2 * i, 0).ToString
                InputSensorCalib.tbETy(i).Text = (Parameter_array_1_2(58 + 2 * i, 0) / Parameter_array_1_2(58 + 2 * i, 5)).ToString

                InputSensorCalib.tbFLSx(i).Text = Parameter_array_1_2(90 + 2 * i, 0).ToString
                InputSensorCalib.tbFLSy(i).Text = (Parameter_array_1_2(91 + 2 * i, 0) / Parameter_array_1_2(91 + 2 * i, 5)).ToString
            Next


            ' Outputs A to F store source and polarity as adjacent pairs starting at 141, so A
            ' uses 141 and 142 and F uses 151 and 152. That puts every source on an odd slot and
            ' every polarity on the even slot after it.
            frmOutputs.cbDOASource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(141, 0), 92)
            frmOutputs.cbDOBSource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(143, 0), 92)
            frmOutputs.cbDOCSource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(145, 0), 92)
            frmOutputs.cbDODSource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(147, 0), 92)
            frmOutputs.cbDOESource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(149, 0), 92)
            frmOutputs.cbDOFSource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(151, 0), 92)

            frmOutputs.cbDOAPol.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(142, 0), 167)
            frmOutputs.cbDOBPol.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(144, 0), 167)
            frmOutputs.cbDOCPol.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(146, 0), 167)
            frmOutputs.cbDODPol.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(148, 0), 167)
            frmOutputs.cbDOEPol.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(150, 0), 167)
            frmOutputs.cbDOFPol.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(152, 0), 167)

            ' Timers occupy slots 153 to 168, each divided by its own column-5 scale, so a stored
            ' 50 with divisor 10 shows 5.0.
            frmTimers.udCrankTime.Value = (Parameter_array_1_2(153, 0) / Parameter_array_1_2(153, 5))
            frmTimers.udCrankRest.Value = (Parameter_array_1_2(154, 0) / Parameter_array_1_2(154, 5))
            frmTimers.udStartDelay.Value = (Parameter_array_1_2(155, 0) / Parameter_array_1_2(155, 5))
            frmTimers.udMonOn.Value = (Parameter_array_1_2(156, 0) / Parameter_array_1_2(156, 5))
            frmTimers.udMainsTrans.Value = (Parameter_array_1_2(157, 0) / Parameter_array_1_2(157, 5))
            frmTimers.udGenTrans.Value = (Parameter_array_1_2(158, 0) / Parameter_array_1_2(158, 5))
            frmTimers.udWarmUpDelay.Value = (Parameter_array_1_2(159, 0) / Parameter_array_1_2(159, 5))
            frmTimers.udReturnDelay.Value = (Parameter_array_1_2(160, 0) / Parameter_array_1_2(160, 5))
            frmTimers.udCoolTime.Value = (Parameter_array_1_2(161, 0) / Parameter_array_1_2(161, 5))
            ' Slot 163 feeds udStopSol and slot 162 feeds udFailStop, so here the slot order
            ' differs from the control order; keep this pairing when adding or moving timers.
            frmTimers.udStopSol.Value = (Parameter_array_1_2(163, 0) / Parameter_array_1_2(163, 5))
            frmTimers.udFailStop.Value = (Parameter_array_1_2(162, 0) / Parameter_array_1_2(162, 5))
            frmTimers.udTransTime.Value = (Parameter_array_1_2(164, 0) / Parameter_array_1_2(164, 5))
            ' Start Screen Saver delay and Power saver delay can not be mentioned in FAC. 
            frmTimers.udPowerSave.Value = (Parameter_array_1_2(165, 0) / Parameter_array_1_2(165, 5))
            frmTimers.udPageDisplay.Value = (Parameter_array_1_2(166, 0) / Parameter_array_1_2(166, 5))

            frmTimers.udDeepSleep.Value = (Parameter_array_1_2(167, 0) / Parameter_array_1_2(167, 5))

            frmTimers.udAudAlarm.Value = (Parameter_array_1_2(168, 0) / Parameter_array_1_2(168, 5))


            ' Both radio buttons are set from the same slot, so exactly one ends up checked: any
            ' nonzero value selects Yes and zero selects No.
            frmGenerator.rbAltFitYes.Checked = Convert.ToBoolean(Parameter_array_1_2(169, 0))
            frmGenerator.rbAltFitNo.Checked = Not Convert.ToBoolean(Parameter_array_1_2(169, 0))

            ' update the cbPoles ComboBox. In selected item the number of poles is displayed in the conbobox. 
            ' Whereas internally value is poles/2 - 1.
            frmGenerator.cbPoles.SelectedItem = Convert.ToString(((Parameter_array_1_2(170, 0) + 1) * 2))

            frmGenerator.cbACSys.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(171, 0), 194)

            ' Nominal voltage and frequency are scaled like the thresholds. The generator limits
            ' that follow are enable and threshold pairs in slots 177 to 192, ordered shutdown
            ' then warning for under and then over, so under-voltage shutdown is 177 and 178 and
            ' under-voltage warning is 179 and 180.
            frmGenerator.udLoadVolt.Value = Parameter_array_1_2(172, 0) / Parameter_array_1_2(172, 5)           ' VGAACCFG -  Nominal LL voltage
            frmGenerator.udLoadFreq.Value = Parameter_array_1_2(173, 0) / Parameter_array_1_2(173, 5)           'FGNOMFREQ - Frequency


            frmGenerator.chAltPhRevDetection.CheckState = Parameter_array_1_2(174, 0)
            frmGenerator.cbDGPhaseRotAct.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(175, 0), 157)
            frmGenerator.cbLMAutoLoadTfr.CheckState = Parameter_array_1_2(176, 0)
            frmGenerator.chUVShut.CheckState = Parameter_array_1_2(177, 0) ' Under Voltage Shutdown handling
            frmGenerator.udUVShutTh.Value = Parameter_array_1_2(178, 0) / Parameter_array_1_2(178, 5)

            ' Over-voltage shutdown comes from 181 and 182, after the under-voltage warning pair
            ' in the array, although it is written before that pair here; frequency limits repeat
            ' this ordering at 185 to 192.
            frmGenerator.chOVShut.CheckState = Parameter_array_1_2(181, 0)
            frmGenerator.udOVShutTh.Value = Parameter_array_1_2(182, 0) / Parameter_array_1_2(182, 5)

            frmGenerator.chUVWar.CheckState = Parameter_array_1_2(179, 0)
            frmGenerator.udUVWarTh.Value = Parameter_array_1_2(180, 0) / Parameter_array_1_2(180, 5)

            frmGenerator.chOVWar.CheckState = Parameter_array_1_2(183, 0)
            frmGenerator.udOVWarTh.Value = Parameter_array_1_2(184, 0) / Parameter_array_1_2(184, 5)

            frmGenerator.chUFShut.CheckState = Parameter_array_1_2(185, 0)
            frmGenerator.udUFShutTh.Value = Parameter_array_1_2(186, 0) / Parameter_array_1_2(186, 5)

            frmGenerator.chOFShut.CheckState = Parameter_array_1_2(189, 0)
            frmGenerator.udOFShutTh.Value = Parameter_array_1_2(190, 0) / Parameter_array_1_2(190, 5)

            frmGenerator.chUFWar.CheckState = Parameter_array_1_2(187, 0)
            frmGenerator.udUFWarTh.Value = Parameter_array_1_2(188, 0) / Parameter_array_1_2(188, 5)

            frmGenerator.chOFWar.CheckState = Parameter_array_1_2(191, 0)
            frmGenerator.udOFWarTh.Value = Parameter_array_1_2(192, 0) / Parameter_array_1_2(192, 5)

            ' Current transformer, overcurrent and overload settings take slots 193 to 201. Their
            ' two action combos use list 154, not the 157 used by most other actions.
            frmGenerator.udCTPri.Value = Parameter_array_1_2(193, 0) / Parameter_array_1_2(193, 5)
            frmGenerator.cbOCAction.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(194, 0), 154)

            frmGenerator.udOCTh.Value = Parameter_array_1_2(195, 0) / Parameter_array_1_2(195, 5)
            frmGenerator.udOCDelay.Value = Parameter_array_1_2(196, 0) / Parameter_array_1_2(196, 5)
            frmGenerator.udCTCalibFac.Value = Parameter_array_1_2(197, 0) / Parameter_array_1_2(197, 5)

            frmGenerator.udGenRate.Value = Parameter_array_1_2(198, 0) / Parameter_array_1_2(198, 5)
            frmGenerator.cbOLAction.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(199, 0), 154)
            frmGenerator.udLoadMonTh.Value = Parameter_array_1_2(200, 0) / Parameter_array_1_2(200, 5)
            frmGenerator.udOLDelay.Value = Parameter_array_1_2(201, 0) / Parameter_array_1_2(201, 5)

            'Load Unbalance 
            frmGenerator.cbLoadUnbalAction1.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(202, 0), 157)
            ' Load unbalance uses slots 202 to 204 and the external overload trip uses 205 and
            ' 206, with both values of the unbalance pair scaled.
            frmGenerator.udLoadUnbalTh1.Value = (Parameter_array_1_2(203, 0) / (Parameter_array_1_2(203, 5)))
            frmGenerator.udLoadUnbalDelay1.Value = (Parameter_array_1_2(204, 0) / (Parameter_array_1_2(204, 5)))

            frmGenerator.chExtOLTripEn.CheckState = Parameter_array_1_2(205, 0)
            frmGenerator.udExtOLTripThresh.Value = Parameter_array_1_2(206, 0) / Parameter_array_1_2(206, 5)


            ' Mains monitoring starts at slot 207. Each under or over voltage or frequency check
            ' is a triple of enable flag, trip threshold and return threshold: 211 to 213, 214 to
            ' 216, 217 to 219 and 220 to 222.
            frmMains.chMainsMonEn.CheckState = Parameter_array_1_2(207, 0)
            frmMains.cbMainsSys11.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(208, 0), 194)
            frmMains.cbMainsPhRevDetection.CheckState = Parameter_array_1_2(209, 0)
            frmMains.cbMainsPhaseRotAct.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(210, 0), 156)
            frmMains.chUVEnable.CheckState = Parameter_array_1_2(211, 0)
            frmMains.udUVTrip.Value = Parameter_array_1_2(212, 0) / Parameter_array_1_2(212, 5)
            frmMains.udUVReturn.Value = Parameter_array_1_2(213, 0) / Parameter_array_1_2(213, 5)

            frmMains.chOVEnable.CheckState = Parameter_array_1_2(214, 0)
            frmMains.udOVTrip.Value = Parameter_array_1_2(215, 0) / Parameter_array_1_2(215, 5)
            frmMains.udOVReturn.Value = Parameter_array_1_2(216, 0) / Parameter_array_1_2(216, 5)

            frmMains.chUFEnable.CheckState = Parameter_array_1_2(217, 0)
            frmMains.udUFTrip.Value = Parameter_array_1_2(218, 0) / Parameter_array_1_2(218, 5)
            frmMains.udUFReturn.Value = Parameter_array_1_2(219, 0) / Parameter_array_1_2(219, 5)

            frmMains.chOFEnable.CheckState = Parameter_array_1_2(220, 0)
            frmMains.udOFTrip.Value = Parameter_array_1_2(221, 0) / Parameter_array_1_2(221, 5)
            frmMains.udOFReturn.Value = Parameter_array_1_2(222, 0) / Parameter_array_1_2(222, 5)

            ' Engine settings run from 223 to 253, and unlike the contrast or delay fields even
            ' the start attempt count goes through its column-5 divisor.
            frmEngine.udStartAttempts.Value = (Parameter_array_1_2(223, 0) / (Parameter_array_1_2(223, 5)))
            frmEngine.chDisOil.CheckState = Parameter_array_1_2(224, 0)
            frmEngine.udDisOilTh.Value = Parameter_array_1_2(225, 0) / Parameter_array_1_2(225, 5)
            frmEngine.chPresMonStartSwitch.CheckState = Parameter_array_1_2(226, 0)

            ' pressure sensor changes
            frmEngine.chPresMonStartSensor.CheckState = Parameter_array_1_2(227, 0)

            frmEngine.chDisOilSwitch.CheckState = Parameter_array_1_2(228, 0)
            frmEngine.udPresTranTime.Value = Parameter_array_1_2(229, 0) / Parameter_array_1_2(229, 5)


            frmEngine.udDisFreq.Value = Parameter_array_1_2(230, 0) / Parameter_array_1_2(230, 5)
            frmEngine.udDisSpeed.Value = Parameter_array_1_2(231, 0) / Parameter_array_1_2(231, 5)

            'Charge Alternator Low Volatge Failure 
            frmEngine.cbChrgAltVolten.CheckState = Parameter_array_1_2(232, 0)
            frmEngine.udChrgAltVoltThresh.Value = Parameter_array_1_2(233, 0) / Parameter_array_1_2(233, 5)

            ' The speed source combo uses list 175, and the tooth count read next is scaled like
            ' the other engine values.
            frmEngine.cbEngineSpeed.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(234, 0), 175) ' 0 Magnetic Pick up or 1 Ecu J1939


            frmEngine.udTeeth.Value = Parameter_array_1_2(235, 0) / Parameter_array_1_2(235, 5)

            frmEngine.chUSShut.CheckState = Parameter_array_1_2(236, 0)
            frmEngine.udUSShutTh.Value = Parameter_array_1_2(237, 0) / Parameter_array_1_2(237, 5)
            frmEngine.udUSShutDelay.Value = Parameter_array_1_2(238, 0) / Parameter_array_1_2(238, 5)

            ' Over-speed shutdown has no enable flag here, only threshold and delay at 239 and
            ' 240, followed by the second over-speed limit at 241.
            frmEngine.udOSShutTh.Value = Parameter_array_1_2(239, 0) / Parameter_array_1_2(239, 5)
            frmEngine.udOSShutDelay.Value = Parameter_array_1_2(240, 0) / Parameter_array_1_2(240, 5)

            'OverSpeed 2 
            frmEngine.udOvrSpdLmit2.Value = Parameter_array_1_2(241, 0) / Parameter_array_1_2(241, 5)

            frmEngine.cbLowBatAction.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(242, 0), 157)   ' defaulted to NA for A-15316

            ' Low and high battery each take an action from list 157 plus a scaled threshold and
            ' delay, at 242 to 244 and 245 to 247.
            frmEngine.udLowBatTh.Value = Parameter_array_1_2(243, 0) / Parameter_array_1_2(243, 5)
            frmEngine.udLowBatDelay.Value = Parameter_array_1_2(244, 0) / Parameter_array_1_2(244, 5)

            frmEngine.cbHighBatAction.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(245, 0), 157)   ' defaulted to NA for A-15316

            frmEngine.udHighBatTh.Value = Parameter_array_1_2(246, 0) / Parameter_array_1_2(246, 5)
            frmEngine.udHighBatDelay.Value = Parameter_array_1_2(247, 0) / Parameter_array_1_2(247, 5)

            'Alternator charging fault 
            frmEngine.cbCAAction.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(248, 0), 153)
            frmEngine.udCAFailTh.Value = Parameter_array_1_2(249, 0) / Parameter_array_1_2(249, 5)
            frmEngine.udCADelay.Value = Parameter_array_1_2(250, 0) / Parameter_array_1_2(250, 5)

            ' Preheat time and temperature at 251 and 253 are taken as stored, the only engine
            ' values read without a divisor.
            frmEngine.udPHTime.Value = Parameter_array_1_2(251, 0)
            frmEngine.chPHTempEn.CheckState = Parameter_array_1_2(252, 0)
            frmEngine.udPHTemp.Value = Parameter_array_1_2(253, 0)


            ' DTFI2 fixes the day, month, year order and the slash separator for parsing the due
            ' date, so the parse does not depend on the machine's culture settings.
            Dim DTFI2 As New DateTimeFormatInfo
            DTFI2.ShortDatePattern = "dd/MM/yyyy"
            DTFI2.DateSeparator = "/"

            '    frame 254 - maintenance settings

            Time_string = Parameter_array_1_2(256, 0) & "/" & Parameter_array_1_2(257, 0) & "/" & Parameter_array_1_2(258, 0)
            ' Time_string joins slots 256, 257 and 258 as day/month/year text. An impossible
            ' combination such as month 0 makes Convert.ToDateTime throw, which ends the whole
            ' function with False.
            frmMaintenance.cbMnanceAction.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(254, 0), 155) ' E_MSG_NA_OPSHALT = 155
            frmMaintenance.udMnanceHrsValue.Value = (Parameter_array_1_2(255, 0) / (Parameter_array_1_2(255, 5)))
            frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(Time_string, DTFI2) 'frame:254 row 2 ELEM_SERVICE_DUE_DATE_DD_DD_YYYY


            'Setting Activate Governor 1
            frmGovernor.cbGovActApp.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(259, 0), 201)


            ' Governor slots 260 to 269 are read out of order: the set-speed selector uses 267
            ' before crank boost at 262, and droop at 268 comes after set speed at 269. Crank
            ' boost and droop are taken as stored.
            frmGovernor.udActSpeed1.Value = Parameter_array_1_2(260, 0) / Parameter_array_1_2(260, 5)
            frmGovernor.cbActDir1.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(261, 0), 171)
            frmGovernor.cbSetSpeedSel1.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_1_2(267, 0), 202)
            frmGovernor.udCrankBoost1.Value = Parameter_array_1_2(262, 0)
            frmGovernor.udInitLowSpdDelay.Value = Parameter_array_1_2(263, 0) / Parameter_array_1_2(263, 5)
            frmGovernor.udInitLowSpd.Value = Parameter_array_1_2(264, 0) / Parameter_array_1_2(264, 5)
            frmGovernor.udPidTrigSpd.Value = Parameter_array_1_2(265, 0) / Parameter_array_1_2(265, 5)
            frmGovernor.udRampUpTime.Value = Parameter_array_1_2(266, 0) / Parameter_array_1_2(266, 5)

            frmGovernor.udGenSetSpeed.Value = Parameter_array_1_2(269, 0) / Parameter_array_1_2(269, 5)
            frmGovernor.udDroop1.Value = Parameter_array_1_2(268, 0)

            'Setting the Generator Speed Control
            frmGovernor.udGenPIDKp.Value = Parameter_array_1_2(270, 0) / Parameter_array_1_2(270, 5)
            ' The generator speed loop takes seven consecutive scaled slots, 270 to 276. The
            ' engine loop mirrors it at 277 to 284 with its set speed first, and udRunSteps at 285
            ' is the highest slot read, so the array needs at least 286 rows and six columns.
            frmGovernor.udGenPIDKi.Value = Parameter_array_1_2(271, 0) / Parameter_array_1_2(271, 5)
            frmGovernor.udGenPIDKd.Value = Parameter_array_1_2(272, 0) / Parameter_array_1_2(272, 5)
            frmGovernor.udGenDither.Value = Parameter_array_1_2(273, 0) / Parameter_array_1_2(273, 5)
            frmGovernor.udGenGSTrigger.Value = Parameter_array_1_2(274, 0) / Parameter_array_1_2(274, 5)
            frmGovernor.udGenLoadFact.Value = Parameter_array_1_2(275, 0) / Parameter_array_1_2(275, 5)
            frmGovernor.udGenUnloadFact.Value = Parameter_array_1_2(276, 0) / Parameter_array_1_2(276, 5)

            'Setting the Engine Speed Control
            frmGovernor.udEngSetSpeed.Value = Parameter_array_1_2(277, 0) / Parameter_array_1_2(277, 5)
            frmGovernor.udEngPIDKp.Value = Parameter_array_1_2(278, 0) / Parameter_array_1_2(278, 5)
            frmGovernor.udEngPIDKi.Value = Parameter_array_1_2(279, 0) / Parameter_array_1_2(279, 5)
            frmGovernor.udEngPIDKd.Value = Parameter_array_1_2(280, 0) / Parameter_array_1_2(280, 5)
            frmGovernor.udEngDither.Value = Parameter_array_1_2(281, 0) / Parameter_array_1_2(281, 5)
            frmGovernor.udEngGSTrigger.Value = Parameter_array_1_2(282, 0) / Parameter_array_1_2(282, 5)
            frmGovernor.udEngLoadFact.Value = Parameter_array_1_2(283, 0) / Parameter_array_1_2(283, 5)
            frmGovernor.udEngUnloadFact.Value = Parameter_array_1_2(284, 0) / Parameter_array_1_2(284, 5)

            'Setting the 4 control loop
            frmGovernor.udRunSteps.Value = Parameter_array_1_2(285, 0) / Parameter_array_1_2(285, 5)

            ' The eight input names and the profile id are written again from Aux_Inputs_Strings
            ' with trailing spaces removed, so these values replace the ones taken from the string
            ' table earlier. Index 5 goes to tbDIFName, 6 to the engine temperature name and 7 to
            ' input H.
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings(0).ToString.TrimEnd()
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings(1).ToString.TrimEnd()
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings(2).ToString.TrimEnd()
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings(3).ToString.TrimEnd()
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings(4).ToString.TrimEnd()

            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings(5).ToString.TrimEnd()

            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings(6).ToString.TrimEnd()
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings(7).ToString.TrimEnd()

            ' The profile id from Aux_Inputs_Strings index 8 replaces the one read from
            ' string-table row 0 at the top, so Aux_Inputs_Strings needs at least nine entries.
            frmModule.tbProfileId.Text = Aux_Inputs_Strings(8).ToString.TrimEnd()


        Catch
            ' The failure is reported only as False, with no message or exception detail, so a
            ' caller cannot tell which control stopped the copy.
            Return (False)
        End Try

        ' True is returned only when every assignment above has completed.
        Return (True)
    End Function
#End Region


End Module
