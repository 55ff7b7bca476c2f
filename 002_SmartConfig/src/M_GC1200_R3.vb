' Gathers the settings entered on the configuration forms into the shared table
' Parameter_array_1_23 and lays out the input name texts in Aux_Inputs_Strings.
' FinaliseConfiguration_1_23 reads the controls in a fixed order, turns each into a number, scales
' numeric fields by the factor held in column 5 of a row, and writes the result to column 1. Only
' after all of column 1 is written are rows 0 to 294 copied into column 0. Nine name slots are
' then rebuilt as 20-character fields. Any exception stops the run and is reported only as a False
' result.
Partial Module M_GC1200_R3

    ''' <summary>
    ''' Most controls follow one of three rules. A check box stores its CheckState as a number:
    ''' Unchecked 0, Checked 1, Indeterminate 2. A combo box passes its selected text and a fixed
    ''' second number to GetIntegerFromString. A numeric up-down is multiplied by a column 5 factor
    ''' and rounded by Convert.ToUInt16 to the nearest integer, with halves going to even, so 12.25
    ''' with a factor of 10 gives 122.5 and is stored as 122. The pole count is stored as poles / 2
    ''' - 1, so 4 poles give 1 and 6 poles give 2.
    ''' </summary>
    Function FinaliseConfiguration_1_23() As Boolean
        ' Every read and conversion sits inside this Try. A combo box with no selection makes
        ' SelectedItem.ToString throw. Convert.ToUInt16 throws OverflowException for a negative
        ' result or one above 65535; Convert.ToInt16, used for contrast and the cyclic DG times,
        ' accepts -32768 to 32767. Integer.Parse and Double.Parse throw on blank or non-numeric
        ' calibration text, and Double.Parse follows the current culture's decimal separator. Val
        ' on the slave address text returns 0 instead of throwing when the text has no leading
        ' digits. Rows written before a failing line keep their new column 1 values.
        Try
            ' Shared counter for the two loops near the end: copying rows 0 to 294 into column 0
            ' and clearing name slots 0 to 8. Both ranges fit UInt16. The calibration loop
            ' declares its own Integer counter j instead.
            Dim i As UInt16
            ' Duration of scheduler 1, packed as hours times 100 plus minutes, so 2 h 30 min
            ' becomes 230 rather than 150 minutes. The up-down values are Decimal and become
            ' Integer on assignment. Scheduler 1 fills rows 12 to 17. Row 14 holds a weekday when
            ' row 13 equals 1 and a month day otherwise. Only the control matching that choice is
            ' read, so the other one may be left without a selection without causing an exception.
            Dim SchedulerDuration1 As Integer = 0
            ' Start time of scheduler 1, packed in decimal HHMM form. The hour comes from a
            ' DateTime (0 to 23) and the minute is 0 to 59, so the value runs from 0 at midnight
            ' to 2359. That range always fits the UInt16 conversion into row 15.
            Dim StartTimeSchdlr1 As Integer = 0
            ' Duration of scheduler 2 for row 22, packed like scheduler 1. Because hours are
            ' multiplied by 100, the packed total fits UInt16 only up to 655 h 35 min, which gives
            ' 65535. Totals of 655 h 36 min or more, or any negative total, throw
            ' OverflowException and make the function return False.
            Dim SchedulerDuration2 As Integer = 0
            ' Start time of scheduler 2 for row 21, in HHMM form. Like the other three scheduler
            ' values, it starts at 0 and is overwritten before it is used.
            Dim StartTimeSchdlr2 As Integer = 0
            'Module Software Version------------------------------------------------
            Parameter_array_1_23(0, 1) = 1
            'Power On Mode--------------------------------------------------------
            Parameter_array_1_23(1, 1) = GetIntegerFromString(frmModule.cbPowerOnMode.SelectedItem.ToString, 193)
            'Power On Lamp Test---------------------------------------------------
            Parameter_array_1_23(2, 1) = System.Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)
            'Deep Sleep Enable----------------------------------------------------
            Parameter_array_1_23(3, 1) = System.Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState)
            'Histogram Enable-----------------------------------------------------
            Parameter_array_1_23(4, 1) = System.Convert.ToUInt16(frmModule.chHistogramEn.CheckState)
            'Auto Clear Warning Enable--------------------------------------------
            Parameter_array_1_23(5, 1) = System.Convert.ToUInt16(frmModule.chAutoClearWarningEnable.CheckState)
            'Display Contrast-----------------------------------------------------
            Parameter_array_1_23(6, 1) = System.Convert.ToInt16(frmModule.udContrast.Value)
            'Power Saving Mode----------------------------------------------------
            Parameter_array_1_23(7, 1) = System.Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)
            'Communication Mode-----------------------------------------------------
            Parameter_array_1_23(8, 1) = GetIntegerFromString(frmModule.cbCommMode.SelectedItem.ToString, 182)
            'MODBUS Slave Address-----------------------------------------------------
            Parameter_array_1_23(9, 1) = Val(frmModule.udMBSlave.Text)
            'MODBUS Baud Rate-----------------------------------------------------
            Parameter_array_1_23(10, 1) = GetIntegerFromString(frmModule.cbMBBaudrate.SelectedItem.ToString, 184)
            'MODBUS Parity Bit----------------------------------------------------
            Parameter_array_1_23(11, 1) = GetIntegerFromString(frmModule.cbParityBit.SelectedItem.ToString, 198)
            'Scheduler Enable 1--------------------------------------------------
            Parameter_array_1_23(12, 1) = System.Convert.ToUInt16(frmModule.cbSchedEnable1.CheckState)
            'Occurence------------------------------------------------------------
            Parameter_array_1_23(13, 1) = GetIntegerFromString(frmModule.cbShedOccur1.SelectedItem.ToString, 200)
            '   Weekday or Monthday according to Occurence value
            If Parameter_array_1_23(13, 1) = 1 Then
                'Weekday-----------------------------------------------------------
                Parameter_array_1_23(14, 1) = GetIntegerFromString(frmModule.cbSchedulerWeekDay1.SelectedItem.ToString, 199)
            Else
                'Monthday----------------------------------------------------------
                Parameter_array_1_23(14, 1) = System.Convert.ToUInt16(frmModule.udSchedulerMonthDay1.Value)
            End If
            'Start Time 1---------------------------------------------------------
            Dim t1 As Integer
            ' t1 and t2 are the two halves of the packed start time: the hour scaled by 100 and
            ' the raw minute. Keeping the hour in the hundreds leaves the last two decimal digits
            ' for the minute, which never exceeds 59, so the two halves cannot overlap.
            Dim t2 As Integer
            ' Only the time of day is taken from the picker; its date part plays no role here. For
            ' a picker showing 14:35 this gives 14 * 100 = 1400.
            t1 = (frmModule.dtpSchedulerStartTime1.Value.Hour) * 100
            ' Minute of the same picker value, 35 in the 14:35 example. Seconds are dropped, so
            ' 14:35:50 packs the same as 14:35:00.
            t2 = frmModule.dtpSchedulerStartTime1.Value.Minute
            ' 1400 + 35 = 1435. The result is a decimal HHMM number, not minutes since midnight,
            ' which for 14:35 would be 875. Dividing by 100 and taking the remainder gives back 14
            ' and 35.
            StartTimeSchdlr1 = t1 + t2
            'Duration1--------------------------------------------------
            SchedulerDuration1 = frmModule.udSchedDurationHrs1.Value * 100 + frmModule.udSchedDurationMins1.Value
            ' The start time goes into row 15 unscaled. Unlike the up-down rows further on, no
            ' column 5 factor is applied to either scheduler time or duration.
            Parameter_array_1_23(15, 1) = System.Convert.ToUInt16(StartTimeSchdlr1)
            ' Row 16 gets the packed duration, so 1 h 5 min is stored as 105. The packing is not
            ' normalised: 1 h 30 min gives 130, while 0 h 90 min, if the minutes control allows
            ' it, gives 90.
            Parameter_array_1_23(16, 1) = System.Convert.ToUInt16(SchedulerDuration1)
            'Scheduler Load Enable 1-----------------------------------------------------
            Parameter_array_1_23(17, 1) = System.Convert.ToUInt16(frmModule.chSchdLoadEn1.CheckState)
            'Scheduler Enable 2--------------------------------------------------
            Parameter_array_1_23(18, 1) = System.Convert.ToUInt16(frmModule.cbSchedEnable2.CheckState)
            'Occurence------------------------------------------------------------
            Parameter_array_1_23(19, 1) = GetIntegerFromString(frmModule.cbShedOccur2.SelectedItem.ToString, 200)
            '   Weekday or Monthday according to Occurence value
            If Parameter_array_1_23(19, 1) = 1 Then
                'Weekday-----------------------------------------------------------
                Parameter_array_1_23(20, 1) = GetIntegerFromString(frmModule.cbSchedulerWeekDay2.SelectedItem.ToString, 199)
            Else
                'Monthday----------------------------------------------------------
                Parameter_array_1_23(20, 1) = System.Convert.ToUInt16(frmModule.udSchedulerMonthDay2.Value)
            End If
            'Start Time 2---------------------------------------------------------
            Dim t3 As Integer
            ' Same HHMM packing as scheduler 1, read from the second start-time picker; t3 and t4
            ' play the roles of t1 and t2.
            Dim t4 As Integer
            ' Hour scaled by 100: 06:07 gives 600, and any time before 01:00 gives 0, leaving only
            ' the minutes.
            t3 = frmModule.dtpSchedulerStartTime2.Value.Hour * 100
            ' Minute of the second picker, 7 in the 06:07 example; seconds are ignored as for
            ' scheduler 1.
            t4 = frmModule.dtpSchedulerStartTime2.Value.Minute
            ' 600 + 7 = 607, while 00:45 packs to just 45. The range is again 0 to 2359, so the
            ' UInt16 conversion into row 21 cannot overflow.
            StartTimeSchdlr2 = t3 + t4
            'Duration2--------------------------------------------------
            SchedulerDuration2 = frmModule.udSchedDurationHrs2.Value * 100 + frmModule.udSchedDurationMins2.Value
            ' Row 21 receives scheduler 2's start time unscaled, mirroring row 15 for scheduler 1.
            Parameter_array_1_23(21, 1) = System.Convert.ToUInt16(StartTimeSchdlr2)
            ' Row 22 receives scheduler 2's packed duration, so 0 h 45 min is stored as 45 and 12
            ' h 0 min as 1200. Rows 18 to 23 follow the layout of rows 12 to 17, with row 20
            ' chosen by row 19 the way row 14 is chosen by row 13.
            Parameter_array_1_23(22, 1) = System.Convert.ToUInt16(SchedulerDuration2)
            'Scheduler Load Enable 2-----------------------------------------------------
            Parameter_array_1_23(23, 1) = System.Convert.ToUInt16(frmModule.chSchdLoadEn2.CheckState)
            'Cyclic DG Mode Enable -------------------------------------------------------------------------------
            Parameter_array_1_23(24, 1) = System.Convert.ToUInt16(frmModule.cbCyclicDGMode.CheckState)
            'Cyclic DG Mode Off-------------------------------------------------------
            Parameter_array_1_23(25, 1) = System.Convert.ToInt16(frmModule.udCyclicDGModeOff.Value * Parameter_array_1_23(25, 5))
            'Cyclic DG Mode On-------------------------------------------------------
            Parameter_array_1_23(26, 1) = System.Convert.ToInt16(frmModule.udCyclicDGModeOn.Value * Parameter_array_1_23(26, 5))


            'Digital Inputs Module-------------------------------------------------

            'Digital Input A Source-----------------------------------------------
            Parameter_array_1_23(27, 1) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 3) 'index is the number of the parameter struct: 3 is source
            'Digital Input A Polarity---------------------------------------------
            Parameter_array_1_23(28, 1) = GetIntegerFromString(DigitalInputs.cbDIAPolarity.SelectedItem.ToString, 166)
            'Digital Input A Action-----------------------------------------------
            Parameter_array_1_23(29, 1) = GetIntegerFromString(DigitalInputs.cbDIAAction.SelectedItem.ToString, 157)
            'Digital Input A Activation-------------------------------------------
            Parameter_array_1_23(30, 1) = GetIntegerFromString(DigitalInputs.cbDIAActiv.SelectedItem.ToString, 55)
            'Digital Input A Delay ------------------------------------------------
            Parameter_array_1_23(31, 1) = System.Convert.ToUInt16(DigitalInputs.udDIADelay.Value * Parameter_array_1_23(31, 5))

            'Digital Input B Source-----------------------------------------------
            Parameter_array_1_23(32, 1) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 3) 'index is the number of the parameter struct: 3 is source
            'Digital Input B Polarity---------------------------------------------
            Parameter_array_1_23(33, 1) = GetIntegerFromString(DigitalInputs.cbDIBPolarity.SelectedItem.ToString, 166)
            'Digital Input B Action-----------------------------------------------
            Parameter_array_1_23(34, 1) = GetIntegerFromString(DigitalInputs.cbDIBAction.SelectedItem.ToString, 157)
            'Digital Input B Activation-------------------------------------------
            Parameter_array_1_23(35, 1) = GetIntegerFromString(DigitalInputs.cbDIBActiv.SelectedItem.ToString, 55)
            'Digital Input B Delay ------------------------------------------------
            Parameter_array_1_23(36, 1) = System.Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * Parameter_array_1_23(36, 5))

            'Digital Input C Source-----------------------------------------------
            Parameter_array_1_23(37, 1) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 3) 'index is the number of the parameter struct: 3 is source
            'Digital Input C Polarity---------------------------------------------
            Parameter_array_1_23(38, 1) = GetIntegerFromString(DigitalInputs.cbDICPolarity.SelectedItem.ToString, 166)
            'Digital Input C Action-----------------------------------------------
            Parameter_array_1_23(39, 1) = GetIntegerFromString(DigitalInputs.cbDICAction.SelectedItem.ToString, 157)
            'Digital Input C Activation-------------------------------------------
            Parameter_array_1_23(40, 1) = GetIntegerFromString(DigitalInputs.cbDICActiv.SelectedItem.ToString, 55)
            'Digital Input C Delay ------------------------------------------------
            Parameter_array_1_23(41, 1) = System.Convert.ToUInt16(DigitalInputs.udDICDelay.Value * Parameter_array_1_23(41, 5))

            'Digital Input D Source-----------------------------------------------
            Parameter_array_1_23(42, 1) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 3) 'index is the number of the parameter struct: 3 is source
            'Digital Input D Polarity---------------------------------------------
            Parameter_array_1_23(43, 1) = GetIntegerFromString(DigitalInputs.cbDIDPolarity.SelectedItem.ToString, 166)
            'Digital Input D Action-----------------------------------------------
            Parameter_array_1_23(44, 1) = GetIntegerFromString(DigitalInputs.cbDIDAction.SelectedItem.ToString, 157)
            'Digital Input D Activation-------------------------------------------
            Parameter_array_1_23(45, 1) = GetIntegerFromString(DigitalInputs.cbDIDActiv.SelectedItem.ToString, 55)
            'Digital Input D Delay ------------------------------------------------
            Parameter_array_1_23(46, 1) = System.Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * Parameter_array_1_23(46, 5))

            'Digital Input E Source-----------------------------------------------
            Parameter_array_1_23(47, 1) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 3) 'index is the number of the parameter struct: 3 is source
            'Digital Input E Polarity---------------------------------------------
            Parameter_array_1_23(48, 1) = GetIntegerFromString(DigitalInputs.cbDIEPolarity.SelectedItem.ToString, 166)
            'Digital Input E Action-----------------------------------------------
            Parameter_array_1_23(49, 1) = GetIntegerFromString(DigitalInputs.cbDIEAction.SelectedItem.ToString, 157)
            'Digital Input E Activation-------------------------------------------
            Parameter_array_1_23(50, 1) = GetIntegerFromString(DigitalInputs.cbDIEActiv.SelectedItem.ToString, 55)
            'Digital Input E Delay ------------------------------------------------
            Parameter_array_1_23(51, 1) = System.Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * Parameter_array_1_23(51, 5))


            ' Input Sensor Calibration Module-----------------------------------------------------

            'Analog Input G Source (Engine Temperature)---------------------------------------
            Parameter_array_1_23(52, 1) = GetIntegerFromString(InputSensorCalib.cbAnalogHwtSource.SelectedItem.ToString, 70) 'index is the number of the parameter struct: 70 is engine temp setpoint
            'Analog Input H Source (Fuel Level)------------------------------------------------
            Parameter_array_1_23(83, 1) = GetIntegerFromString(InputSensorCalib.cbAnalogFLSSource.SelectedItem.ToString, 71) 'index is the number of the parameter struct: 71 is fuel level setpoint
            'Analog Input J Source (Lube Oil Pressure)------------------------------------------------
            Parameter_array_1_23(117, 1) = GetIntegerFromString(InputSensorCalib.cbAnalogLOPResSource.SelectedItem.ToString, 72) 'index is the number of the parameter struct

            'Engine Temperature Switch Source-------------------------------------------
            Parameter_array_1_23(53, 1) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 3) 'index is the number of the parameter struct: 3 is source
            'Engine Temperature Switch Polarity---------------------------------------------
            Parameter_array_1_23(54, 1) = GetIntegerFromString(InputSensorCalib.cbEngineTempDIPolarity.SelectedItem.ToString, 166)
            'Engine Temperature Switch Action-----------------------------------------------
            Parameter_array_1_23(55, 1) = GetIntegerFromString(InputSensorCalib.cbEngineTempDIAction.SelectedItem.ToString, 157)
            'Engine Temperature Switch Activation-------------------------------------------
            Parameter_array_1_23(56, 1) = GetIntegerFromString(InputSensorCalib.cbEngineTempDIActivation.SelectedItem.ToString, 55)
            'Engine Temperature Switch Delay ------------------------------------------------
            Parameter_array_1_23(57, 1) = System.Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_1_23(57, 5))

            'Resistive Temperature Switch H (Fuel Level Switch) Source-------------------------------------------
            Parameter_array_1_23(84, 1) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 3) 'index is the number of the parameter struct: 3 is source
            'Resistive Temperature Switch H (Fuel Level Switch) Polarity---------------------------------------------
            Parameter_array_1_23(85, 1) = GetIntegerFromString(InputSensorCalib.cbDIHPolarity.SelectedItem.ToString, 166)
            'Resistive Temperature Switch H (Fuel Level Switch) Action-----------------------------------------------
            Parameter_array_1_23(86, 1) = GetIntegerFromString(InputSensorCalib.cbDIHAction.SelectedItem.ToString, 157)
            'Resistive Temperature Switch H (Fuel Level Switch) Activation-------------------------------------------
            Parameter_array_1_23(87, 1) = GetIntegerFromString(InputSensorCalib.cbDIHActiv.SelectedItem.ToString, 55)
            'Resistive Temperature Switch H (Fuel Level Switch) Delay ------------------------------------------------
            Parameter_array_1_23(88, 1) = System.Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * Parameter_array_1_23(88, 5))

            'Resistive Temperature Switch J (Lube Oil Pressure Switch) Source-------------------------------------------
            Parameter_array_1_23(118, 1) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 3) 'index is the number of the parameter struct: 3 is source
            'Resistive Temperature Switch J (Lube Oil Pressure Switch) Polarity---------------------------------------------
            Parameter_array_1_23(119, 1) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDIPolarity.SelectedItem.ToString, 166)
            'Resistive Temperature Switch J (Lube Oil Pressure Switch) Action-----------------------------------------------
            Parameter_array_1_23(120, 1) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDIAction.SelectedItem.ToString, 157)
            'Resistive Temperature Switch J (Lube Oil Pressure Switch) Activation-------------------------------------------
            Parameter_array_1_23(121, 1) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDIActivation.SelectedItem.ToString, 55)
            'Resistive Temperature Switch J (Lube Oil Pressure Switch) Delay ------------------------------------------------
            Parameter_array_1_23(122, 1) = System.Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_1_23(122, 5))

            'Engine Temperature Shutdown Enable-------------------------------------------------------------------------------
            Parameter_array_1_23(58, 1) = System.Convert.ToUInt16(InputSensorCalib.chEngineTempShutdownEnable.CheckState)
            'Engine Temperature Shutdown Threshold-------------------------------------------------------------------------------
            Parameter_array_1_23(59, 1) = System.Convert.ToUInt16(InputSensorCalib.udEngineTempShutdownThreshold.Value * Parameter_array_1_23(59, 5))

            ''Engine Temperature Warning Enable-------------------------------------------------------------------------------
            Parameter_array_1_23(60, 1) = System.Convert.ToUInt16(InputSensorCalib.chEngineTempWarningEnable.CheckState)
            'Engine Temperature Warning Threshold-------------------------------------------------------------------------------
            Parameter_array_1_23(61, 1) = System.Convert.ToUInt16(InputSensorCalib.udEngineTempWarningThreshold.Value * Parameter_array_1_23(61, 5))

            'HWT Circuit Fault Warning or Alarm-----------------------------------------------  
            Parameter_array_1_23(62, 1) = System.Convert.ToUInt16(InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState)

            'Fuel Shutdown Enable-------------------------------------------------------------------------------
            Parameter_array_1_23(89, 1) = System.Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState)
            'Fuel Shutdown Threshold-------------------------------------------------------------------------------
            Parameter_array_1_23(90, 1) = System.Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_1_23(90, 5))

            'Fuel Warning Enable-------------------------------------------------------------------------------
            Parameter_array_1_23(91, 1) = System.Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState)
            'Fuel Not Threshold-------------------------------------------------------------------------------
            Parameter_array_1_23(92, 1) = System.Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_1_23(92, 5))

            'Fuel Theft Enable-------------------------------------------------------------------------------
            Parameter_array_1_23(93, 1) = System.Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState)
            'Fuel Theft Threshold-------------------------------------------------------------------------------
            Parameter_array_1_23(94, 1) = System.Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_1_23(94, 5))

            'Fuel level circuit open shutdown-----------------------------------------------
            Parameter_array_1_23(95, 1) = System.Convert.ToUInt16(InputSensorCalib.chFuelCktOpenAlarm.CheckState)

            'FLS Reference----------------------------------------------------------------
            Parameter_array_1_23(96, 1) = GetIntegerFromString(InputSensorCalib.cbFlsReference.SelectedItem.ToString, 204)

            'Lube Oil Pressure Shutdown Enable-------------------------------------------------------------------------------
            Parameter_array_1_23(123, 1) = System.Convert.ToUInt16(InputSensorCalib.chLOPShutDownEnable.CheckState)
            'Lube Oil Pressure Shutdown Threshold-------------------------------------------------------------------------------
            Parameter_array_1_23(124, 1) = System.Convert.ToUInt16(InputSensorCalib.udLOPShutDownThreshold.Value * Parameter_array_1_23(124, 5))

            'Lube Oil Pressure Warning Enable-------------------------------------------------------------------------------
            Parameter_array_1_23(125, 1) = System.Convert.ToUInt16(InputSensorCalib.chLOPLevelWarningEnable.CheckState)
            'Lube Oil Pressure Warning Threshold-------------------------------------------------------------------------------
            Parameter_array_1_23(126, 1) = System.Convert.ToUInt16(InputSensorCalib.udLOPWarningThreshold.Value * Parameter_array_1_23(126, 5))

            'LOP Curve Warning Action
            Parameter_array_1_23(127, 1) = System.Convert.ToUInt16(InputSensorCalib.chOilAlarm.CheckState)

            'Engine Temperature Setpoints-------------------------------------------------------------------------------
            For j As Integer = 0 To 9
                'LOP Temperature Values
                Parameter_array_1_23(128 + (2 * j), 1) = System.Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(j).Text))
                'LOP Resistance Values
                Parameter_array_1_23(129 + (2 * j), 1) = System.Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(j).Text) * Parameter_array_1_23(129, 5))
                'Engine Temperature Values
                Parameter_array_1_23(63 + (2 * j), 1) = System.Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(j).Text))
                'Engine Resistance Values
                Parameter_array_1_23(64 + (2 * j), 1) = System.Convert.ToUInt16(Double.Parse(InputSensorCalib.tbETy(j).Text) * Parameter_array_1_23(64, 5))
                'Fuel Level Values
                Parameter_array_1_23(97 + (2 * j), 1) = System.Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(j).Text))
                'Fuel Resistance Values
                Parameter_array_1_23(98 + (2 * j), 1) = System.Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(j).Text) * Parameter_array_1_23(98, 5))
            Next

            'Digital Outputs Module-------------------------------------------------

            ' Digital Output A Source-------------------------------------------------
            Parameter_array_1_23(148, 1) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 93) 'index is the number of the parameter struct: 93 is DOA Source
            ' Digital Output A Polarity-------------------------------------------------
            Parameter_array_1_23(149, 1) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)
            ' Digital Output B Source-------------------------------------------------
            Parameter_array_1_23(150, 1) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 93) 'index is the number of the parameter struct: 93 is DOB Source
            ' Digital Output B Polarity-------------------------------------------------
            Parameter_array_1_23(151, 1) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)
            ' Digital Output C Source-------------------------------------------------
            Parameter_array_1_23(152, 1) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 93) 'index is the number of the parameter struct: 93 is DOC Source
            ' Digital Output C Polarity-------------------------------------------------
            Parameter_array_1_23(153, 1) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
            ' Digital Output D Source-------------------------------------------------
            Parameter_array_1_23(154, 1) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 93) 'index is the number of the parameter struct: 93 is DOD Source
            ' Digital Output D Polarity-------------------------------------------------
            Parameter_array_1_23(155, 1) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)
            ' Digital Output E Source-------------------------------------------------
            Parameter_array_1_23(156, 1) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 93) 'index is the number of the parameter struct: 93 is DOE Source
            ' Digital Output E Polarity-------------------------------------------------
            Parameter_array_1_23(157, 1) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)
            ' Digital Output F Source-------------------------------------------------
            Parameter_array_1_23(158, 1) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 93) 'index is the number of the parameter struct: 93 is DOF Source
            ' Digital Output F Polarity-------------------------------------------------
            Parameter_array_1_23(159, 1) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)

            ' Timers Module _------------------------------------------------------------------------
            ' ------------------------------------------------------------------------

            'Engine Crank Time -----------------------------------------------------
            Parameter_array_1_23(160, 1) = System.Convert.ToUInt16(frmTimers.udCrankTime.Value * Parameter_array_1_23(160, 5))
            'Engine Crank Rest Time -----------------------------------------------------
            Parameter_array_1_23(161, 1) = System.Convert.ToUInt16(frmTimers.udCrankRest.Value * Parameter_array_1_23(161, 5))
            'Manual Start Delay -----------------------------------------------------
            Parameter_array_1_23(162, 1) = System.Convert.ToUInt16(frmTimers.udManStartDelay.Value * Parameter_array_1_23(162, 5))
            'Automatic/ RAM Start Delay -----------------------------------------------------
            Parameter_array_1_23(163, 1) = System.Convert.ToUInt16(frmTimers.udAutoStartDelay.Value * Parameter_array_1_23(163, 5))
            'Monitor On Delay -----------------------------------------------------
            Parameter_array_1_23(164, 1) = System.Convert.ToUInt16(frmTimers.udMonOn.Value * Parameter_array_1_23(164, 5))
            'Mains Transient Delay -----------------------------------------------------
            Parameter_array_1_23(165, 1) = System.Convert.ToUInt16(frmTimers.udMainsTrans.Value * Parameter_array_1_23(165, 5))
            'Generator Transient Delay -----------------------------------------------------
            Parameter_array_1_23(166, 1) = System.Convert.ToUInt16(frmTimers.udGenTrans.Value * Parameter_array_1_23(166, 5))
            'Warm Up Delay -----------------------------------------------------
            Parameter_array_1_23(167, 1) = System.Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * Parameter_array_1_23(167, 5))
            'Return Delay -----------------------------------------------------
            Parameter_array_1_23(168, 1) = System.Convert.ToUInt16(frmTimers.udReturnDelay.Value * Parameter_array_1_23(168, 5))
            'Cooling Time -----------------------------------------------------
            Parameter_array_1_23(169, 1) = System.Convert.ToUInt16(frmTimers.udCoolTime.Value * Parameter_array_1_23(169, 5))
            'Type Failed Stop -----------------------------------------------------
            Parameter_array_1_23(170, 1) = System.Convert.ToUInt16(frmTimers.udFailStop.Value * Parameter_array_1_23(170, 5))
            'Stop Solenoid Timer -----------------------------------------------------
            Parameter_array_1_23(171, 1) = System.Convert.ToUInt16(frmTimers.udStopSol.Value * Parameter_array_1_23(171, 5))
            'Transition Timer-----------------------------------------------------
            Parameter_array_1_23(172, 1) = System.Convert.ToUInt16(frmTimers.udTransTime.Value * Parameter_array_1_23(172, 5))
            'Power-Down for Power Save -----------------------------------------------------
            Parameter_array_1_23(173, 1) = System.Convert.ToUInt16(frmTimers.udPowerSave.Value * Parameter_array_1_23(173, 5))
            'Page Display Return -----------------------------------------------------
            Parameter_array_1_23(174, 1) = System.Convert.ToUInt16(frmTimers.udPageDisplay.Value * Parameter_array_1_23(174, 5))
            'Deep Sleep Timer -----------------------------------------------------
            Parameter_array_1_23(175, 1) = System.Convert.ToUInt16(frmTimers.udDeepSleep.Value * Parameter_array_1_23(175, 5))
            'Audible Alarm Timer -----------------------------------------------------
            Parameter_array_1_23(176, 1) = System.Convert.ToUInt16(frmTimers.udAudAlarm.Value * Parameter_array_1_23(176, 5))

            '----------------------------------------------------------------------------------------------------
            '----------------------------------------------------------------------------------------------------
            '----------------------------------------------------------------------------------------------------
            ' Generator Module ------------------------------------------------------------------------
            '----------------------------------------------------------------------------------------------------
            '----------------------------------------------------------------------------------------------------
            '----------------------------------------------------------------------------------------------------

            'Generator Voltage System--------------------------------------------------------------------------
            If frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False Then
                ' Row 177 becomes 1 only when Yes is checked and No is not. Both conditions are
                ' tested with And, which always evaluates both sides.
                Parameter_array_1_23(177, 1) = 1
            ElseIf frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False Then
                ' Row 177 becomes 0 only when No alone is checked. If both or neither radio button
                ' is checked, no branch runs and row 177 keeps whatever column 1 held before this
                ' call. The copy loop then passes that older value on to column 0.
                Parameter_array_1_23(177, 1) = 0
            End If

            'Number of Poles -----------------------------------------------------------------------------
            Parameter_array_1_23(178, 1) = System.Convert.ToUInt16(frmGenerator.cbPoles.SelectedItem.ToString) / 2 - 1

            'Generator Voltage System--------------------------------------------------------------------
            Parameter_array_1_23(179, 1) = GetIntegerFromString(frmGenerator.cbACSys.SelectedItem.ToString, 194)

            'Generator Rated Voltage (LL/LN) --------------------------------------------------------------------------
            Parameter_array_1_23(180, 1) = System.Convert.ToUInt16(frmGenerator.udLoadVolt.Value * Parameter_array_1_23(180, 5))
            'Generator Rated Frequency--------------------------------------------------------------------------
            Parameter_array_1_23(181, 1) = System.Convert.ToUInt16(frmGenerator.udLoadFreq.Value * Parameter_array_1_23(181, 5))
            'Genset Phase Rotation Detection----------------------------------------------------
            Parameter_array_1_23(182, 1) = System.Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState)
            'Genset Phase Rotation Action------------------------------------------------------
            Parameter_array_1_23(183, 1) = GetIntegerFromString(frmGenerator.cbDGPhaseRotAct.SelectedItem.ToString, 157)
            'Generator Auto Load Transfer------------------------------------------------------
            Parameter_array_1_23(184, 1) = System.Convert.ToUInt16(frmGenerator.cbLMAutoLoadTfr.CheckState)
            'Under Voltage Shut Enable-------------------------------------------------------------------------------
            Parameter_array_1_23(185, 1) = System.Convert.ToUInt16(frmGenerator.chUVShut.CheckState)
            'Under Voltage Shut Threshold-------------------------------------------------------------------------------
            Parameter_array_1_23(186, 1) = System.Convert.ToUInt16(frmGenerator.udUVShutTh.Value * Parameter_array_1_23(186, 5))

            'Under Voltage Warning Enable-------------------------------------------------------------------------------
            Parameter_array_1_23(187, 1) = System.Convert.ToUInt16(frmGenerator.chUVWar.CheckState)
            'Under Voltage Warning Threshold-------------------------------------------------------------------------------
            Parameter_array_1_23(188, 1) = System.Convert.ToUInt16(frmGenerator.udUVWarTh.Value * Parameter_array_1_23(186, 5))

            'Over Voltage Shut Enable-------------------------------------------------------------------------------
            Parameter_array_1_23(189, 1) = System.Convert.ToUInt16(frmGenerator.chOVShut.CheckState)
            'Over Voltage Shut Threshold-------------------------------------------------------------------------------
            Parameter_array_1_23(190, 1) = System.Convert.ToUInt16(frmGenerator.udOVShutTh.Value * Parameter_array_1_23(190, 5))

            'Over Voltage Warning Enable-------------------------------------------------------------------------------
            Parameter_array_1_23(191, 1) = System.Convert.ToUInt16(frmGenerator.chOVWar.CheckState)
            'Over Voltage Warning Threshold-------------------------------------------------------------------------------
            Parameter_array_1_23(192, 1) = System.Convert.ToUInt16(frmGenerator.udOVWarTh.Value * Parameter_array_1_23(190, 5))

            'Underfrequency Shut Enable-------------------------------------------------------------------------------
            Parameter_array_1_23(193, 1) = System.Convert.ToUInt16(frmGenerator.chUFShut.CheckState)
            'Underfrequency Shut Threshold-------------------------------------------------------------------------------
            Parameter_array_1_23(194, 1) = System.Convert.ToUInt16(frmGenerator.udUFShutTh.Value * Parameter_array_1_23(194, 5))

            'Underfrequency Warning Enable-------------------------------------------------------------------------------
            Parameter_array_1_23(195, 1) = System.Convert.ToUInt16(frmGenerator.chUFWar.CheckState)
            'Underfrequency Warning Threshold-------------------------------------------------------------------------------
            Parameter_array_1_23(196, 1) = System.Convert.ToUInt16(frmGenerator.udUFWarTh.Value * Parameter_array_1_23(194, 5))

            'Overfrequency Shut Enable-------------------------------------------------------------------------------
            Parameter_array_1_23(197, 1) = System.Convert.ToUInt16(frmGenerator.chOFShut.CheckState)
            'Overfrequency Shut Threshold-------------------------------------------------------------------------------
            Parameter_array_1_23(198, 1) = System.Convert.ToUInt16(frmGenerator.udOFShutTh.Value * Parameter_array_1_23(198, 5))

            'Overfrequency Warning Enable-------------------------------------------------------------------------------
            Parameter_array_1_23(199, 1) = System.Convert.ToUInt16(frmGenerator.chOFWar.CheckState)
            'Overfrequency Warning Threshold-------------------------------------------------------------------------------
            Parameter_array_1_23(200, 1) = System.Convert.ToUInt16(frmGenerator.udOFWarTh.Value * Parameter_array_1_23(198, 5))

            'Overcurrent Trip Time-----------------------------------------------------------------------
            Parameter_array_1_23(201, 1) = System.Convert.ToUInt16(frmGenerator.udCTPri.Value * Parameter_array_1_23(201, 5))

            'Overcurrent Action----------------------------------------------------------------------
            Parameter_array_1_23(202, 1) = GetIntegerFromString(frmGenerator.cbOCAction.SelectedItem.ToString, 154)
            'Overcurrent Threshold------------------------------------------------------------------------------
            Parameter_array_1_23(203, 1) = System.Convert.ToUInt16(frmGenerator.udOCTh.Value * Parameter_array_1_23(203, 5))
            'Overcurrent Delay------------------------------------------------------------------------------
            Parameter_array_1_23(204, 1) = System.Convert.ToUInt16(frmGenerator.udOCDelay.Value * Parameter_array_1_23(204, 5))
            'Current Transformer Calibration Factor------------------------------------------------------------------------------
            Parameter_array_1_23(205, 1) = System.Convert.ToUInt16(frmGenerator.udCTCalibFac.Value * Parameter_array_1_23(205, 5))
            'Current Transformer Location------------------------------------------------------------------------------
            Parameter_array_1_23(206, 1) = GetIntegerFromString(frmGenerator.cbCTLocation.SelectedItem.ToString, 169)



            '----------------------------------------------------------------------------------------------------
            '----------------------------------------------------------------------------------------------------
            '----------------------------------------------------------------------------------------------------
            ' Engine Module ------------------------------------------------------------------------
            '----------------------------------------------------------------------------------------------------
            '----------------------------------------------------------------------------------------------------
            '----------------------------------------------------------------------------------------------------

            'Generator Rated Power------------------------------------------------------------------------------
            Parameter_array_1_23(207, 1) = System.Convert.ToUInt16(frmGenerator.udGenRate.Value * Parameter_array_1_23(207, 5))

            'Overload Action------------------------------------------------------------------------------
            Parameter_array_1_23(208, 1) = GetIntegerFromString(frmGenerator.cbOLAction.SelectedItem.ToString, 154)
            'Overload Threshold------------------------------------------------------------------------------
            Parameter_array_1_23(209, 1) = System.Convert.ToUInt16(frmGenerator.udLoadMonTh.Value * Parameter_array_1_23(209, 5))
            'Overload Delay------------------------------------------------------------------------------
            Parameter_array_1_23(210, 1) = System.Convert.ToUInt16(frmGenerator.udOLDelay.Value * Parameter_array_1_23(210, 5))
            'Load Unbalance Action 1----------------------------------------------------------------------
            Parameter_array_1_23(211, 1) = GetIntegerFromString(frmGenerator.cbLoadUnbalAction1.SelectedItem.ToString, 157)
            'Load Unbalance Threshold 1-------------------------------------------------------------------
            Parameter_array_1_23(212, 1) = System.Convert.ToUInt16(frmGenerator.udLoadUnbalTh1.Value * Parameter_array_1_23(212, 5))
            'Load Unbalance Delay 1-----------------------------------------------------------------------
            Parameter_array_1_23(213, 1) = System.Convert.ToUInt16(frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_1_23(213, 5))
            'External Overload Trip Enable-----------------------------------------------------------------------
            Parameter_array_1_23(214, 1) = System.Convert.ToUInt16(frmGenerator.chExtOLTripEn.CheckState)
            'External Overload Trip Threshold--------------------------------------------------------------
            Parameter_array_1_23(215, 1) = System.Convert.ToUInt16(frmGenerator.udExtOLTripThresh.Value * Parameter_array_1_23(215, 5))

            '----------------------------------------------------------------------------------------------------
            '----------------------------------------------------------------------------------------------------
            '----------------------------------------------------------------------------------------------------
            ' Mains Module ------------------------------------------------------------------------
            '----------------------------------------------------------------------------------------------------
            '----------------------------------------------------------------------------------------------------
            '----------------------------------------------------------------------------------------------------

            'Mains Monitoring Enable---------------------------------------------------------------------
            Parameter_array_1_23(216, 1) = System.Convert.ToUInt16(frmMains.chMainsMonEn.CheckState)
            'Mains Voltage System---------------------------------------------------------------
            Parameter_array_1_23(217, 1) = GetIntegerFromString(frmMains.cbMainsSys11.SelectedItem.ToString, 194)
            'Mains Phase Rotation Detection ----------------------------------------------------
            Parameter_array_1_23(218, 1) = System.Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState)
            'Mains Phase Rotation Action------------------------------------------------------
            Parameter_array_1_23(219, 1) = GetIntegerFromString(frmMains.cbMainsPhaseRotAct.SelectedItem.ToString, 157)

            'Under Voltage Trip Enable-------------------------------------------------------------------------------
            Parameter_array_1_23(220, 1) = System.Convert.ToUInt16(frmMains.chUVEnable.CheckState)
            'Under Voltage Trip Threshold-------------------------------------------------------------------------------
            Parameter_array_1_23(221, 1) = System.Convert.ToUInt16(frmMains.udUVTrip.Value * Parameter_array_1_23(222, 5))
            'Under Voltage Return Threshold-------------------------------------------------------------------------------
            Parameter_array_1_23(222, 1) = System.Convert.ToUInt16(frmMains.udUVReturn.Value * Parameter_array_1_23(221, 5))

            'Over Voltage Trip Enable-------------------------------------------------------------------------------
            Parameter_array_1_23(223, 1) = System.Convert.ToUInt16(frmMains.chOVEnable.CheckState)
            'Over Voltage Trip Threshold-------------------------------------------------------------------------------
            Parameter_array_1_23(224, 1) = System.Convert.ToUInt16(frmMains.udOVTrip.Value * Parameter_array_1_23(225, 5))
            'Over Voltage Return Threshold-------------------------------------------------------------------------------
            Parameter_array_1_23(225, 1) = System.Convert.ToUInt16(frmMains.udOVReturn.Value * Parameter_array_1_23(224, 5))

            'Underfrequency Trip Enable-------------------------------------------------------------------------------
            Parameter_array_1_23(226, 1) = System.Convert.ToUInt16(frmMains.chUFEnable.CheckState)
            'Underfrequency Trip Threshold-------------------------------------------------------------------------------
            Parameter_array_1_23(227, 1) = System.Convert.ToUInt16(frmMains.udUFTrip.Value * Parameter_array_1_23(228, 5))
            'Underfrequency Return Threshold-------------------------------------------------------------------------------
            Parameter_array_1_23(228, 1) = System.Convert.ToUInt16(frmMains.udUFReturn.Value * Parameter_array_1_23(227, 5))

            'Overfrequency Trip Enable-------------------------------------------------------------------------------
            Parameter_array_1_23(229, 1) = System.Convert.ToUInt16(frmMains.chOFEnable.CheckState)
            'Overfrequency Trip Threshold-------------------------------------------------------------------------------
            Parameter_array_1_23(230, 1) = System.Convert.ToUInt16(frmMains.udOFTrip.Value * Parameter_array_1_23(231, 5))
            'Overfrequency Return Threshold-------------------------------------------------------------------------------
            Parameter_array_1_23(231, 1) = System.Convert.ToUInt16(frmMains.udOFReturn.Value * Parameter_array_1_23(230, 5))

            '----------------------------------------------------------------------------------------------------
            '----------------------------------------------------------------------------------------------------
            '----------------------------------------------------------------------------------------------------
            ' Start and Pressure Monitoring ------------------------------------------------------------------------
            '----------------------------------------------------------------------------------------------------
            '----------------------------------------------------------------------------------------------------
            '----------------------------------------------------------------------------------------------------
            'Number of Start Attempts-------------------------------------------------------------------------------
            Parameter_array_1_23(232, 1) = System.Convert.ToUInt16(frmEngine.udStartAttempts.Value * Parameter_array_1_23(232, 5))

            '----------------------------------------------------------------------------------------------------
            'Disable Oil Pressure Monitoring (DOPM) Enable-------------------------------------------------------------------------------
            Parameter_array_1_23(233, 1) = System.Convert.ToUInt16(frmEngine.chDisOil.CheckState)
            'Monitoring Threshold-------------------------------------------------------------------------------
            Parameter_array_1_23(234, 1) = System.Convert.ToUInt16(frmEngine.udDisOilTh.Value * Parameter_array_1_23(234, 5))
            'Pressure Monitoring Starting Source Switch-------------------------------------------------------------------------------
            Parameter_array_1_23(235, 1) = System.Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState)
            'Pressure Monitoring Starting Source Sensor-------------------------------------------------------------------------------
            Parameter_array_1_23(236, 1) = System.Convert.ToUInt16(frmEngine.chPresMonStartSensor.CheckState)
            'Disable Oil Pressure Monitoring (DOPM) Ending Source (If Yes or Both)-------------------------------------------------------------------------------
            Parameter_array_1_23(237, 1) = System.Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)
            'Disable Oil Pressure Monitoring Transient Timer-------------------------------------------------------------
            Parameter_array_1_23(238, 1) = System.Convert.ToUInt16(frmEngine.udPresTranTime.Value * Parameter_array_1_23(238, 5))
            'Disable Oil Pressure Monitoring Frequency Thresholds-------------------------------------------------------------------------------
            Parameter_array_1_23(239, 1) = System.Convert.ToUInt16(frmEngine.udDisFreq.Value * Parameter_array_1_23(239, 5))
            'Disable Oil Pressure Monitoring RPM Threshold-------------------------------------------------------------------------------
            Parameter_array_1_23(240, 1) = System.Convert.ToUInt16(frmEngine.udDisSpeed.Value * Parameter_array_1_23(240, 5))
            'Charge Alternator Voltage Enable-------------------------------------------------------------------------------
            Parameter_array_1_23(241, 1) = System.Convert.ToUInt16(frmEngine.cbChrgAltVolten.CheckState)
            'Charge Alternator Voltage Low Voltage Threshold------------------------------------------------------------------------------
            Parameter_array_1_23(242, 1) = System.Convert.ToUInt16(frmEngine.udChrgAltVoltThresh.Value * Parameter_array_1_23(242, 5))
            'Engine Speed Sensor ------------------------------------------------------
            Parameter_array_1_23(243, 1) = GetIntegerFromString(frmEngine.cbEngineSpeed.SelectedItem.ToString, 175)
            'No of Teeth---------------------------------------------------------------------
            Parameter_array_1_23(244, 1) = System.Convert.ToUInt16(frmEngine.udTeeth.Value * Parameter_array_1_23(244, 5))
            'Under Speed Shut Enable------------------------------------------------------
            Parameter_array_1_23(245, 1) = System.Convert.ToUInt16(frmEngine.chUSShut.CheckState)
            'Under Speed Shut Threshold-------------------------------------------------------------------------------
            Parameter_array_1_23(246, 1) = System.Convert.ToUInt16(frmEngine.udUSShutTh.Value * Parameter_array_1_23(246, 5))
            'Under Speed Shut Delay-------------------------------------------------------------------------------
            Parameter_array_1_23(247, 1) = System.Convert.ToUInt16(frmEngine.udUSShutDelay.Value * Parameter_array_1_23(247, 5))
            'Over Speed Shut Threshold--------------------------------------------------------------------------
            Parameter_array_1_23(248, 1) = System.Convert.ToUInt16(frmEngine.udOSShutTh.Value * Parameter_array_1_23(248, 5))
            'Over Speed Shut Delay--------------------------------------------------------------------------
            Parameter_array_1_23(249, 1) = System.Convert.ToUInt16(frmEngine.udOSShutDelay.Value * Parameter_array_1_23(249, 5))
            'Over Speed Limit 2------------------------------------------------------------------------------
            Parameter_array_1_23(250, 1) = System.Convert.ToUInt16(frmEngine.udOvrSpdLmit2.Value * Parameter_array_1_23(250, 5))
            'Low Battery Voltage Action Enable------------------------------------------------------------------------------
            Parameter_array_1_23(251, 1) = GetIntegerFromString(frmEngine.cbLowBatAction.SelectedItem.ToString, 157)
            'Low Battery Voltage Threshold------------------------------------------------------------------------------
            Parameter_array_1_23(252, 1) = System.Convert.ToUInt16(frmEngine.udLowBatTh.Value * Parameter_array_1_23(252, 5))
            'Low Battery Voltage Delay------------------------------------------------------------------------------
            Parameter_array_1_23(253, 1) = System.Convert.ToUInt16(frmEngine.udLowBatDelay.Value * Parameter_array_1_23(253, 5))
            'High Battery Voltage Action Enable------------------------------------------------------------------------------
            Parameter_array_1_23(254, 1) = GetIntegerFromString(frmEngine.cbHighBatAction.SelectedItem.ToString, 157)
            'High Battery Voltage Threshold------------------------------------------------------------------------------
            Parameter_array_1_23(255, 1) = System.Convert.ToUInt16(frmEngine.udHighBatTh.Value * Parameter_array_1_23(255, 5))
            'High Battery Voltage Delay------------------------------------------------------------------------------
            Parameter_array_1_23(256, 1) = System.Convert.ToUInt16(frmEngine.udHighBatDelay.Value * Parameter_array_1_23(256, 5))
            'Charge Alternator Failure Action Enable-------------------------------------------------------------
            Parameter_array_1_23(257, 1) = GetIntegerFromString(frmEngine.cbCAAction.SelectedItem.ToString, 153)
            'Charge Alternator Failure Threshold------------------------------------------------------------------------------
            Parameter_array_1_23(258, 1) = System.Convert.ToUInt16(frmEngine.udCAFailTh.Value * Parameter_array_1_23(258, 5))
            'Charge Alternator Failure Delay-----------------------------------------------------------------
            Parameter_array_1_23(259, 1) = System.Convert.ToUInt16(frmEngine.udCADelay.Value * Parameter_array_1_23(259, 5))
            'Preheat Time-----------------------------------------------------------------
            Parameter_array_1_23(260, 1) = System.Convert.ToUInt16(frmEngine.udPHTime.Value * Parameter_array_1_23(260, 5))
            'Preheat Temperature Enable-------------------------------------------------------------------------------
            Parameter_array_1_23(261, 1) = System.Convert.ToUInt16(frmEngine.chPHTempEn.CheckState)
            'Preheat Temperature Threshold------------------------------------------------------------------------------
            Parameter_array_1_23(262, 1) = System.Convert.ToUInt16(frmEngine.udPHTemp.Value * Parameter_array_1_23(262, 5))

            '----------------------------------------------------------------------------------------------------
            '----------------------------------------------------------------------------------------------------
            '----------------------------------------------------------------------------------------------------
            ' Maintenance Module ------------------------------------------------------------------------
            '----------------------------------------------------------------------------------------------------
            '----------------------------------------------------------------------------------------------------
            '----------------------------------------------------------------------------------------------------
            'Maintenance Action-------------------------------------------------------------------------------
            Parameter_array_1_23(263, 1) = GetIntegerFromString(frmMaintenance.cbMnanceAction.SelectedItem.ToString, 155)
            '------------------------------------------------------------------------------------------------
            '--Maintenance Hours Value-------------------------------------------------------------------------------
            Parameter_array_1_23(264, 1) = System.Convert.ToUInt16(frmMaintenance.udMnanceHrsValue.Value * Parameter_array_1_23(264, 5))
            '--Maintenance Service Due Date Day-------------------------------------------------------------------------------
            Parameter_array_1_23(265, 1) = System.Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Day * Parameter_array_1_23(265, 5))
            '--Maintenance Service Due Date Month-------------------------------------------------------------------------------
            Parameter_array_1_23(266, 1) = System.Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Month * Parameter_array_1_23(266, 5))
            '--Maintenance Service Due Date Year-------------------------------------------------------------------------------
            Parameter_array_1_23(267, 1) = System.Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Year * Parameter_array_1_23(267, 5))

            '----------------------------------------------------------------------------------------------------
            '----------------------------------------------------------------------------------------------------
            '----------------------------------------------------------------------------------------------------
            ' Governor Settings ------------------------------------------------------------------------
            '----------------------------------------------------------------------------------------------------
            '----------------------------------------------------------------------------------------------------
            '----------------------------------------------------------------------------------------------------
            'Governor Type-------------------------------------------------------------------------------
            Parameter_array_1_23(268, 1) = GetIntegerFromString(frmGovernor.cbGovActApp.SelectedItem.ToString, 201)

            '----------------------------------------------------------------------------------------------------
            ' Engine Governor Type 1 ------------------------------------------------------------------------
            '----------------------------------------------------------------------------------------------------
            'Governor Actuator Max Speed--------------------------------------------------------------
            Parameter_array_1_23(269, 1) = System.Convert.ToUInt16(frmGovernor.udActSpeed1.Value * Parameter_array_1_23(269, 5))
            'Governor Actuator Direction--------------------------------------------------------------
            Parameter_array_1_23(270, 1) = GetIntegerFromString(frmGovernor.cbActDir1.SelectedItem.ToString, 171)
            'Governor Crank Boost---------------------------------------------------------------------
            Parameter_array_1_23(271, 1) = System.Convert.ToUInt16(frmGovernor.udCrankBoost1.Value * Parameter_array_1_23(271, 5))
            'Governor Initial Low Speed Delay------------------------------------------------------------------
            Parameter_array_1_23(272, 1) = System.Convert.ToUInt16(frmGovernor.udInitLowSpdDelay.Value * Parameter_array_1_23(272, 5))
            'Governor Initial Low Speed--------------------------------------------------------------------
            Parameter_array_1_23(273, 1) = System.Convert.ToUInt16(frmGovernor.udInitLowSpd.Value * Parameter_array_1_23(273, 5))
            'Governor PID Trigger Speed---------------------------------------------------------------------
            Parameter_array_1_23(274, 1) = System.Convert.ToUInt16(frmGovernor.udPidTrigSpd.Value * Parameter_array_1_23(274, 5))
            'Governor Ramp Up Time--------------------------------------------------------------------
            Parameter_array_1_23(275, 1) = System.Convert.ToUInt16(frmGovernor.udRampUpTime.Value * Parameter_array_1_23(275, 5))
            'Governor Set Speed Selector-------------------------------------------------------------------
            Parameter_array_1_23(276, 1) = GetIntegerFromString(frmGovernor.cbSetSpeedSel1.SelectedItem.ToString, 202)
            'Governor Droop Percentag------------------------------------------------------------------------
            Parameter_array_1_23(277, 1) = System.Convert.ToUInt16(frmGovernor.udDroop1.Value * Parameter_array_1_23(277, 5))
            'Governor Generator Nominal Speed------------------------------------------------------------------------------
            Parameter_array_1_23(278, 1) = System.Convert.ToUInt16(frmGovernor.udGenSetSpeed.Value * Parameter_array_1_23(278, 5))
            'Governor Generator Proportional Gain (KP)------------------------------------------------------------------------------
            Parameter_array_1_23(279, 1) = System.Convert.ToUInt16(frmGovernor.udGenPIDKp.Value * Parameter_array_1_23(279, 5))
            'Governor Generator Integral Gain (KI)------------------------------------------------------------------------------
            Parameter_array_1_23(280, 1) = System.Convert.ToUInt16(frmGovernor.udGenPIDKi.Value * Parameter_array_1_23(280, 5))
            'Governor Generator Derivative Gain (KD)------------------------------------------------------------------------------
            Parameter_array_1_23(281, 1) = System.Convert.ToUInt16(frmGovernor.udGenPIDKd.Value * Parameter_array_1_23(281, 5))
            'Governor Generator Dither---------------------------------------------------------------------------
            Parameter_array_1_23(282, 1) = System.Convert.ToUInt16(frmGovernor.udGenDither.Value * Parameter_array_1_23(282, 5))
            'Governor Generator Gain Scheduling Trigger Threshold-------------------------------------------------------------------
            Parameter_array_1_23(283, 1) = System.Convert.ToUInt16(frmGovernor.udGenGSTrigger.Value * Parameter_array_1_23(283, 5))
            'Governor Generator Gain Scheduling Loading Gain Factor-------------------------------------------------------------------------------
            Parameter_array_1_23(284, 1) = System.Convert.ToUInt16(frmGovernor.udGenLoadFact.Value * Parameter_array_1_23(284, 5))
            'Governor Generator Gain Scheduling Unloading Gain Factor-------------------------------------------------------------------------------
            Parameter_array_1_23(285, 1) = System.Convert.ToUInt16(frmGovernor.udGenUnloadFact.Value * Parameter_array_1_23(285, 5))

            '----------------------------------------------------------------------------------------------------
            ' Engine Governor Type 2 ------------------------------------------------------------------------
            '----------------------------------------------------------------------------------------------------
            'Governor Speed Setpoint--------------------------------------------------------------
            Parameter_array_1_23(286, 1) = System.Convert.ToUInt16(frmGovernor.udEngSetSpeed.Value * Parameter_array_1_23(286, 5))
            'Governor PID Proportional Gain (KP)------------------------------------------------------------------
            Parameter_array_1_23(287, 1) = System.Convert.ToUInt16(frmGovernor.udEngPIDKp.Value * Parameter_array_1_23(287, 5))
            'Governor PID Integral Gain (KI)-----------------------------------------------------------------------------------
            Parameter_array_1_23(288, 1) = System.Convert.ToUInt16(frmGovernor.udEngPIDKi.Value * Parameter_array_1_23(288, 5))
            'Governor PID Derivative Gain (KD)--------------------------------------------------------
            Parameter_array_1_23(289, 1) = System.Convert.ToUInt16(frmGovernor.udEngPIDKd.Value * Parameter_array_1_23(289, 5))
            'Governor Dither for Electronic Governor--------------------------------------------------------
            Parameter_array_1_23(290, 1) = System.Convert.ToUInt16(frmGovernor.udEngDither.Value * Parameter_array_1_23(290, 5))
            'Governor Gain Scheduling Trigger Threshold-------------------------------------------------------------------
            Parameter_array_1_23(291, 1) = System.Convert.ToUInt16(frmGovernor.udEngGSTrigger.Value * Parameter_array_1_23(291, 5))
            'Governor Gain Scheduling Loading Gain Factor-------------------------------------------------------------------------------
            Parameter_array_1_23(292, 1) = System.Convert.ToUInt16(frmGovernor.udEngLoadFact.Value * Parameter_array_1_23(292, 5))
            'Governor Gain Scheduling Unloading Gain Factor-------------------------------------------------------------------------------
            Parameter_array_1_23(293, 1) = System.Convert.ToUInt16(frmGovernor.udEngUnloadFact.Value * Parameter_array_1_23(293, 5))

            '----------------------------------------------------------------------------------------------------
            ' Additional Governor Settings ------------------------------------------------------------------------
            '----------------------------------------------------------------------------------------------------

            'Running Speed, Run Steps--------------------------------------------------------------
            Parameter_array_1_23(294, 1) = System.Convert.ToUInt16(frmGovernor.udRunSteps.Value * Parameter_array_1_23(294, 5))

            ' Runs only after every column 1 write has succeeded, so column 0 is refreshed as one
            ' full set of 295 rows (0 to 294) or not at all. An exception earlier leaves column 0
            ' untouched by this call, while column 1 is already partly updated.
            For i = 0 To 294
                ' Column 0 receives a copy of the value just built; column 5, which holds the
                ' scaling factors, and any other column are left as they are. Every row from 0 to
                ' 294 is assigned in this function, row 177 only when exactly one of its two radio
                ' buttons is checked.
                Parameter_array_1_23(i, 0) = Parameter_array_1_23(i, 1)
            Next 'i

            ' Resets all nine name slots before rebuilding them. A short name therefore cannot
            ' leave characters of a longer name from an earlier call behind, and each Remove
            ' starts from a known 20-character blank.
            For i = 0 To 8
                ' The blank is 20 spaces. Removing as many characters as are then inserted keeps
                ' that width, so every slot is exactly 20 characters long whenever the function
                ' returns True.
                Aux_Inputs_Strings(i) = "                    "
            Next 'i
            ' Character offset at which each name is written, recomputed for every slot from that
            ' slot's blank.
            Dim StartPosition As Integer

            ' Half of the blank's length: 20 / 2 is the Double 10, which becomes the Integer 10 on
            ' assignment. ToString on a String returns the same text, so the length measured is
            ' that of the 20-space blank.
            StartPosition = (Aux_Inputs_Strings(0).ToString.Length) / 2
            ' 10 - 10 = 0, so the name is written from the first character and the unused width is
            ' filled with trailing spaces. The name ends up left-aligned in its field.
            StartPosition = 10 - StartPosition
            ' Removes as many spaces as the input A name has characters, so the Insert that
            ' follows restores the 20-character width; a 4-character name leaves 16 spaces. A name
            ' longer than 20 characters makes Remove throw ArgumentOutOfRangeException. The Catch
            ' turns that into False, after column 0 has already been copied.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(StartPosition, DigitalInputs.tbDIAName.Text.Length) 'Input names initial at a LCD .length
            ' Writes the input A name at offset 0, so a 4-character name is followed by 16 spaces.
            ' An empty name removes and inserts nothing, leaving 20 spaces. Input A's source,
            ' polarity, action, activation and delay are stored in rows 27 to 31.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(StartPosition, DigitalInputs.tbDIAName.Text)
            ' Slot 1 is measured on its own freshly cleared blank, so the offset does not depend
            ' on what slot 0 now holds.
            StartPosition = (Aux_Inputs_Strings(1).ToString.Length) / 2
            ' Offset 0 again; all nine slots use the same left-aligned placement.
            StartPosition = 10 - StartPosition
            ' Frees room for the input B name. A name of exactly 20 characters removes every
            ' space, and the slot becomes the name itself with no padding.
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(StartPosition, DigitalInputs.tbDIBName.Text.Length)
            ' Slot 1 now holds the input B name padded to 20, for example a 7-character name
            ' followed by 13 spaces. Input B's settings are stored in rows 32 to 36.
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(StartPosition, DigitalInputs.tbDIBName.Text)
            ' Slot 2, for input C, is measured on the same 20-space blank.
            StartPosition = (Aux_Inputs_Strings(2).ToString.Length) / 2
            ' Gives offset 0, as for slots 0 and 1.
            StartPosition = 10 - StartPosition
            ' The Remove count follows the input C name length: a 12-character name takes out 12
            ' of the 20 spaces, leaving 8.
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(StartPosition, DigitalInputs.tbDICName.Text.Length)
            ' Slot 2 becomes the 12 characters of the name followed by those 8 spaces. Input C's
            ' settings are stored in rows 37 to 41.
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(StartPosition, DigitalInputs.tbDICName.Text)
            ' Slot 3, for input D, is measured on its untouched blank.
            StartPosition = (Aux_Inputs_Strings(3).ToString.Length) / 2
            ' Offset 0, so the input D name begins at the slot's first character.
            StartPosition = 10 - StartPosition
            ' Removes one space per character of the input D name. A name over 20 characters here
            ' throws, and slots 4 to 8 are left as the blanks set by the clearing loop.
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(StartPosition, DigitalInputs.tbDIDName.Text.Length)
            ' Slot 3 now carries the input D name. Input D's settings are stored in rows 42 to 46.
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(StartPosition, DigitalInputs.tbDIDName.Text)
            ' Slot 4 takes the last of the five names read from DigitalInputs, for input E.
            StartPosition = (Aux_Inputs_Strings(4).ToString.Length) / 2
            ' Offset 0 once more, from the 20-space blank.
            StartPosition = 10 - StartPosition
            ' Makes room for the input E name, one space removed per character.
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(StartPosition, DigitalInputs.tbDIEName.Text.Length)
            ' Slot 4 holds the input E name, left-aligned in 20 characters. Input E's settings are
            ' stored in rows 47 to 51.
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(StartPosition, DigitalInputs.tbDIEName.Text)
            ' Slot 5 takes its text from InputSensorCalib rather than DigitalInputs; the layout
            ' rule is unchanged.
            StartPosition = (Aux_Inputs_Strings(5).ToString.Length) / 2
            ' Offset 0 for the tbDIFName text.
            StartPosition = 10 - StartPosition
            ' Frees one space per character of tbDIFName; over 20 characters throws as for the
            ' other slots.
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(StartPosition, InputSensorCalib.tbDIFName.Text.Length)
            ' Slot 5 now holds the tbDIFName text padded to 20 characters.
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(StartPosition, InputSensorCalib.tbDIFName.Text)
            ' Slot 6 holds the engine temperature switch name from InputSensorCalib. The
            ' cbEngineTempDI controls on that form fill rows 53 to 57.
            StartPosition = (Aux_Inputs_Strings(6).ToString.Length) / 2
            ' Offset 0, as computed for every slot.
            StartPosition = 10 - StartPosition
            ' The Remove count is sized to tbEngTempDIName, so the 20-character width is
            ' preserved.
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(StartPosition, InputSensorCalib.tbEngTempDIName.Text.Length)
            ' Slot 6 ends as the engine temperature switch name followed by trailing spaces.
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(StartPosition, InputSensorCalib.tbEngTempDIName.Text)
            ' Slot 7 holds the tbDIHName text. The cbDIH controls that fill rows 84 to 88 sit on
            ' the same InputSensorCalib form.
            StartPosition = (Aux_Inputs_Strings(7).ToString.Length) / 2
            ' Offset 0 again.
            StartPosition = 10 - StartPosition
            ' Frees one space per character of tbDIHName.
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(StartPosition, InputSensorCalib.tbDIHName.Text.Length)
            ' Slot 7 now holds that name, left-aligned in 20 characters.
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(StartPosition, InputSensorCalib.tbDIHName.Text)
            ' Slot 8 is filled from frmModule.tbProfileId, not from an input name box, yet gets
            ' the same 20-character layout.
            StartPosition = (Aux_Inputs_Strings(8).ToString.Length) / 2
            ' Offset 0, so the profile id text starts at the first character.
            StartPosition = 10 - StartPosition
            ' Frees one space per character of the profile id text. Being the last Remove, it is
            ' also the last step that can throw before the function returns.
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(StartPosition, frmModule.tbProfileId.Text.Length)
            ' Slot 8 holds the profile id text padded to 20. All nine slots are now filled.
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(StartPosition, frmModule.tbProfileId.Text)

            ' Reached only when every row and all nine strings were built. At this point column 0
            ' matches column 1 for rows 0 to 294.
            Return True
        Catch ex As Exception
            ' The exception is discarded, so the caller gets only False and cannot tell which
            ' control failed. Rows written before the failure keep their new column 1 values. If
            ' the failure came from a name string, column 0 has already been replaced and the
            ' later slots stay blank.
            Return False
        End Try
    End Function


End Module
