Imports System.Globalization
Imports SmartConfig.frmMain

Partial Module M_GC2111_R99999
    ''' <summary>
    ''' Copies one saved configuration onto the setup screens. Numeric values come from
    ''' Parameter_array_2_299999: column 0 holds the stored value and column 5 the divisor that
    ''' scales it for display. Names come from DataSet_string table 0, column 3, and are then
    ''' replaced from Aux_Inputs_Strings. Returns True only if every assignment completes.
    ''' </summary>
    Public Function InitialiseControlsFromFile_2_299999() As Boolean
        Try

            ' Row 1 of the string table holds the profile ID. Aux_Inputs_Strings(17) replaces it
            ' near the end if the load gets that far.
            frmModule.tbProfileId.Text = DataSet_string.Tables(0).Rows(1).Item(3)
            ' The second argument to GetStringFromInteger picks the list the stored integer is
            ' looked up in. Each kind of field reuses the same list throughout this method.
            frmModule.cbPowerOnMode.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(1, 0), 193) ' Power On Mode
            ' The stored integer becomes the CheckState value: 0 unchecked, 1 checked, 2
            ' indeterminate. Any other value throws, and the load returns False.
            frmModule.chPowerOnLampTest.CheckState = Parameter_array_2_299999(2, 0) ' PowerOn lamp test
            ' This value is shown exactly as stored, with no column 5 scaling. A value outside the
            ' control's Minimum..Maximum throws, and the load returns False.
            frmModule.udContrast.Value = Parameter_array_2_299999(3, 0) ' Contrast
            frmModule.chPowerSaveMode.CheckState = Parameter_array_2_299999(4, 0) ' Power save


            frmModule.cbCommMode.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(5, 0), 182) ' Comms mode
            frmModule.udMBSlave.Text = Parameter_array_2_299999(6, 0).ToString
            frmModule.cbMBBaudrate.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(7, 0), 184) ' Modbus baudrate 
            frmModule.cbParityBit.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(8, 0), 198) ' Parity bit


            frmModule.chBtsEn.CheckState = Parameter_array_2_299999(9, 0) ' BTS enable
            ' A scaled value is the stored integer divided by its column 5 divisor: 2305 with a
            ' divisor of 10 shows as 230.5. A zero divisor cannot give a finite value, so it
            ' throws and the load returns False.
            frmModule.udBtsTh.Value = Parameter_array_2_299999(10, 0) / Parameter_array_2_299999(10, 5) ' BTS Threshold
            frmModule.udBtsDelay.Value = Parameter_array_2_299999(11, 0) ' BTS delay
            frmModule.udBtsDGDuratn.Value = Parameter_array_2_299999(12, 0) ' BTS DG Duration
            frmModule.cbCyclicDGMode.CheckState = Parameter_array_2_299999(13, 0) ' Cyclic DG Mode
            frmModule.udCyclicDGModeOff.Value = Parameter_array_2_299999(14, 0) ' Cyclic DG Mode off
            frmModule.udCyclicDGModeOn.Value = Parameter_array_2_299999(15, 0) ' Cyclic DG Mode on

            ' Each digital input takes five consecutive indexes: source, polarity, action,
            ' activation, delay. DIA uses 16-20, DIB 21-25, and so on up to DI2I at 56-60. Every
            ' input looks up the same lists (52, 166, 159, 55), so changing one list changes what
            ' all of them show.
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(16, 0), 52) ' DIA Source
            ' Aux_Inputs_Strings(0) overwrites this name at the end. This value stays only if the
            ' load fails in between.
            DigitalInputs.tbDIAName.Text = DataSet_string.Tables(0).Rows(18).Item(3) ' DIA Name
            DigitalInputs.cbDIAPolarity.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(17, 0), 166) ' DIA Polarity
            DigitalInputs.cbDIAAction.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(18, 0), 159) ' DIA Action
            DigitalInputs.cbDIAActiv.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(19, 0), 55) ' DIA Activation
            ' Delays are shown as stored, without the column 5 divisor.
            DigitalInputs.udDIADelay.Value = Parameter_array_2_299999(20, 0) ' DIA Delay

            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(21, 0), 52) ' DIB Source
            DigitalInputs.tbDIBName.Text = DataSet_string.Tables(0).Rows(24).Item(3) ' DIB Name
            DigitalInputs.cbDIBPolarity.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(22, 0), 166) ' DIB Polarity
            DigitalInputs.cbDIBAction.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(23, 0), 159) ' DIB Action
            DigitalInputs.cbDIBActiv.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(24, 0), 55) ' DIB Activation
            DigitalInputs.udDIBDelay.Value = Parameter_array_2_299999(25, 0) ' DIB Delay

            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(26, 0), 52) ' DIC Source
            DigitalInputs.tbDICName.Text = DataSet_string.Tables(0).Rows(30).Item(3) ' DIC Name
            DigitalInputs.cbDICPolarity.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(27, 0), 166) ' DIC Polarity
            DigitalInputs.cbDICAction.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(28, 0), 159) ' DIC Action
            DigitalInputs.cbDICActiv.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(29, 0), 55) ' DIC Activation
            DigitalInputs.udDICDelay.Value = Parameter_array_2_299999(30, 0) ' DIC Delay

            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(31, 0), 52) ' DID Source
            DigitalInputs.tbDIDName.Text = DataSet_string.Tables(0).Rows(36).Item(3) ' DID Name
            DigitalInputs.cbDIDPolarity.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(32, 0), 166) ' DID Polarity
            DigitalInputs.cbDIDAction.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(33, 0), 159) ' DID Action
            DigitalInputs.cbDIDActiv.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(34, 0), 55) ' DID Activation
            DigitalInputs.udDIDDelay.Value = Parameter_array_2_299999(35, 0) ' DID Delay

            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(36, 0), 52) ' DIE Source
            DigitalInputs.tbDIEName.Text = DataSet_string.Tables(0).Rows(42).Item(3) ' DIE Name
            DigitalInputs.cbDIEPolarity.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(37, 0), 166) ' DIE Polarity
            DigitalInputs.cbDIEAction.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(38, 0), 159) ' DIE Action
            DigitalInputs.cbDIEActiv.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(39, 0), 55) ' DIE Activation
            DigitalInputs.udDIEDelay.Value = Parameter_array_2_299999(40, 0) ' DIE Delay

            DigitalInputs.cbDI2FSource.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(41, 0), 52) ' DI2F Source
            DigitalInputs.tbDI2FName.Text = DataSet_string.Tables(0).Rows(48).Item(3) ' DI2F Name
            DigitalInputs.cbDI2FPolarity.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(42, 0), 166) ' DI2F Polarity
            DigitalInputs.cbDI2FAction.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(43, 0), 159) ' DI2F Action
            DigitalInputs.cbDI2FActiv.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(44, 0), 55) ' DI2F Activation
            DigitalInputs.udDI2FDelay.Value = Parameter_array_2_299999(45, 0) ' DI2F Delay

            DigitalInputs.cbDI2GSource.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(46, 0), 52) ' DI2G Source
            DigitalInputs.tbDI2GName.Text = DataSet_string.Tables(0).Rows(54).Item(3) ' DI2G Name
            DigitalInputs.cbDI2GPolarity.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(47, 0), 166) ' DI2G Polarity
            DigitalInputs.cbDI2GAction.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(48, 0), 159) ' DI2G Action
            DigitalInputs.cbDI2GActiv.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(49, 0), 55) ' DI2G Activation
            DigitalInputs.udDI2GDelay.Value = Parameter_array_2_299999(50, 0) ' DI2G Delay

            DigitalInputs.cbDI2HSource.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(51, 0), 52) ' DI2H Source
            DigitalInputs.tbDI2HName.Text = DataSet_string.Tables(0).Rows(60).Item(3) ' DI2H Name
            DigitalInputs.cbDI2HPolarity.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(52, 0), 166) ' DI2H Polarity
            DigitalInputs.cbDI2HAction.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(53, 0), 159) ' DI2H Action
            DigitalInputs.cbDI2HActiv.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(54, 0), 55) ' DI2H Activation
            DigitalInputs.udDI2HDelay.Value = Parameter_array_2_299999(55, 0) ' DI2H Delay

            DigitalInputs.cbDI2ISource.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(56, 0), 52) ' DI2I Source
            DigitalInputs.tbDI2IName.Text = DataSet_string.Tables(0).Rows(66).Item(3) ' DI2I Name
            DigitalInputs.cbDI2IPolarity.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(57, 0), 166) ' DI2I Polarity
            DigitalInputs.cbDI2IAction.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(58, 0), 159) ' DI2I Action
            DigitalInputs.cbDI2IActiv.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(59, 0), 55) ' DI2I Activation
            DigitalInputs.udDI2IDelay.Value = Parameter_array_2_299999(60, 0) ' DI2I Delay

            ' LOP resistive settings use indexes 61-71. The next block starts at 92 because 72-91
            ' hold the LOP chart points, which the loop below reads.
            InputSensorCalib.cbAnalogLOPResSource.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(61, 0), 65) ' LOP Resistive Source
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(62, 0), 52) ' LOP Resistive DI Source
            ' Aux_Inputs_Strings(9) overwrites this name at the end.
            InputSensorCalib.tbDIFName.Text = DataSet_string.Tables(0).Rows(73).Item(3) ' DIF Name
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(63, 0), 166) ' LOP Resistive DI Polarity
            InputSensorCalib.cbLOPResistiveDIAction.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(64, 0), 159) ' LOP Resistive DI Action
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(65, 0), 55) ' LOP Resistive DI Activation
            InputSensorCalib.udLOPResistiveDIDelay.Value = Parameter_array_2_299999(66, 0) ' LOP Resistive DI Delay
            InputSensorCalib.chLOPShutDownEnable.CheckState = Parameter_array_2_299999(67, 0) ' LOP Shut Down Enable
            InputSensorCalib.udLOPShutDownThreshold.Value = Parameter_array_2_299999(68, 0) / Parameter_array_2_299999(68, 5) ' LOP Shut Down Threshold
            InputSensorCalib.chLOPLevelWarningEnable.CheckState = Parameter_array_2_299999(69, 0) ' LOP level Warning Enable
            InputSensorCalib.udLOPWarningThreshold.Value = Parameter_array_2_299999(70, 0) / Parameter_array_2_299999(70, 5) ' LOP Warning Threshold
            InputSensorCalib.chOilAlarm.CheckState = Parameter_array_2_299999(71, 0) ' Oil Alarm

            ' FLS settings run from 92 to 106. Indexes 107-126 are the FLS chart points.
            InputSensorCalib.cbAnalogFLSSource.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(92, 0), 67) ' FLS Resistive Source

            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(93, 0), 52) ' FLS Resistive DI Source
            ' Aux_Inputs_Strings(11) overwrites this name at the end.
            InputSensorCalib.tbDIHName.Text = DataSet_string.Tables(0).Rows(105).Item(3) ' DIH Name
            InputSensorCalib.cbDIHPolarity.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(94, 0), 166) ' FLS Resistive DI Polarity
            InputSensorCalib.cbDIHAction.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(95, 0), 159) ' FLS Resistive DI Action
            InputSensorCalib.cbDIHActiv.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(96, 0), 55) ' FLS Resistive DI Activation
            InputSensorCalib.udDIHDelay.Value = Parameter_array_2_299999(97, 0) ' FLS Resistive DI Delay

            InputSensorCalib.chFlsShutdownEnable.CheckState = Parameter_array_2_299999(98, 0) ' Enable Fuel Shut down
            InputSensorCalib.udFuelShutThresh.Value = Parameter_array_2_299999(99, 0) / Parameter_array_2_299999(99, 5) ' Fuel Shut down threshold
            InputSensorCalib.chFlsWarningEnable.CheckState = Parameter_array_2_299999(100, 0) ' FLS warning enable
            InputSensorCalib.udFuelNotThresh.Value = Parameter_array_2_299999(101, 0) / Parameter_array_2_299999(101, 5) ' Fuel notification shut down
            InputSensorCalib.udFuelCap.Value = Parameter_array_2_299999(102, 0) / Parameter_array_2_299999(102, 5) ' Fuel tank capacity
            InputSensorCalib.chFuelTheftAlarm.CheckState = Parameter_array_2_299999(103, 0) ' Fuel theft alarm
            InputSensorCalib.udFuelTheftTh.Value = Parameter_array_2_299999(104, 0) / Parameter_array_2_299999(104, 5) ' Fuel theft alarm
            InputSensorCalib.udFuelConsumptn.Value = Parameter_array_2_299999(105, 0) / Parameter_array_2_299999(105, 5) ' Fuel consumption
            InputSensorCalib.chDispInLitre.CheckState = Parameter_array_2_299999(106, 0) ' Display in Litre

            ' Engine temperature settings run from 127 to 135. Indexes 136-155 are its chart
            ' points.
            InputSensorCalib.cbAnalogHwtSource.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(127, 0), 68) ' HWT Resistive Source
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(128, 0), 52) ' HWT Resistive DI Source
            ' Aux_Inputs_Strings(10) overwrites this name at the end.
            InputSensorCalib.tbEngTempDIName.Text = DataSet_string.Tables(0).Rows(141).Item(3) ' Engine Temp DI Name
            InputSensorCalib.cbEngineTempDIPolarity.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(129, 0), 166) ' HWT Resistive DI Polarity
            InputSensorCalib.cbEngineTempDIAction.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(130, 0), 159) ' HWT Resistive DI Action
            InputSensorCalib.cbEngineTempDIActivation.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(131, 0), 55) ' HWT Resistive DI Activation
            InputSensorCalib.udEngineTempDIDelay.Value = Parameter_array_2_299999(132, 0) ' HWT Resistive DI Delay
            InputSensorCalib.cbTempAction.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(133, 0), 153) ' HWT Action
            InputSensorCalib.udTempThres.Value = Parameter_array_2_299999(134, 0) / Parameter_array_2_299999(134, 5) ' HWT Threshold
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState = Parameter_array_2_299999(135, 0) ' Enable Temp High Circuit Fail

            ' S1 uses indexes 156-165, followed by its chart at 166-185.
            InputSensorCalib.cbS1SensorSelection.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(156, 0), 62) ' S1 Resistive Source
            InputSensorCalib.cbDIMSource.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(157, 0), 52) ' S1 Resistive DI Source
            ' Aux_Inputs_Strings(12) overwrites this name at the end.
            InputSensorCalib.tbDIMName.Text = DataSet_string.Tables(0).Rows(171).Item(3) ' S1 DI Name
            InputSensorCalib.cbDIMPolarity.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(158, 0), 166) ' S1 Resistive DI Polarity
            InputSensorCalib.cbDIMAction.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(159, 0), 159) ' S1 Resistive DI Action
            InputSensorCalib.cbDIMActiv.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(160, 0), 55) ' S1 Resistive DI Activation
            InputSensorCalib.udDIMDelay.Value = Parameter_array_2_299999(161, 0) ' S1 Resistive DI Delay
            InputSensorCalib.cbS1Action.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(162, 0), 154) ' S1 Resistive Action
            InputSensorCalib.udS1Thresh.Value = Parameter_array_2_299999(163, 0) / Parameter_array_2_299999(163, 5) ' S1 Resistive Threshold
            InputSensorCalib.cbS1ThresholdType.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(164, 0), 203) ' S1 Resistive Threshold Type
            InputSensorCalib.chS1CktAlarm.CheckState = Parameter_array_2_299999(165, 0) ' Enable S1 Ckt Fail alarm

            ' S2 uses indexes 186-195, followed by its chart at 196-215.
            InputSensorCalib.cbS2SensorSelection.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(186, 0), 63) ' S2 Resistive Source
            InputSensorCalib.cbDINSource.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(187, 0), 52) ' S2 Resistive DI Source
            ' Aux_Inputs_Strings(13) overwrites this name at the end.
            InputSensorCalib.tbDINName.Text = DataSet_string.Tables(0).Rows(203).Item(3) ' S2 DI Name
            InputSensorCalib.cbDINPolarity.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(188, 0), 166) ' S2 Resistive DI Polarity
            InputSensorCalib.cbDINAction.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(189, 0), 159) ' S2 Resistive DI Action
            InputSensorCalib.cbDINActiv.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(190, 0), 55) ' S2 Resistive DI Activation
            InputSensorCalib.udDINDelay.Value = Parameter_array_2_299999(191, 0) ' S2 Resistive DI Delay
            InputSensorCalib.cbS2Action.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(192, 0), 154) ' S2 Resistive Action
            InputSensorCalib.udS2Threshold.Value = Parameter_array_2_299999(193, 0) / Parameter_array_2_299999(193, 5) ' S2 Resistive Threshold
            InputSensorCalib.cbS2ThresholdType.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(194, 0), 203) ' S2 Resistive Threshold Type
            InputSensorCalib.chS2CktAlarm.CheckState = Parameter_array_2_299999(195, 0) ' Enable S2 Ckt Fail alarm


            ' The LOP current block is not read in index order. The source is at 216, its DI
            ' settings at 217-221 (further down), the enables and thresholds at 222-226, and the
            ' chart at 227-246.
            InputSensorCalib.cbLOPCurrSelectn.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(216, 0), 64) ' LOP Current Source
            InputSensorCalib.chLOPCurShtEn.CheckState = Parameter_array_2_299999(222, 0) ' LOP Current Sht En
            InputSensorCalib.udLOPCurShtThresh.Value = Parameter_array_2_299999(223, 0) / Parameter_array_2_299999(223, 5) ' LOP Current sht Thresh
            InputSensorCalib.chLOPCurWarnEn.CheckState = Parameter_array_2_299999(224, 0) ' LOP Current warning Enable
            InputSensorCalib.udLOPCurWarnThresh.Value = Parameter_array_2_299999(225, 0) / Parameter_array_2_299999(225, 5) ' LOP Current warning Thresh
            InputSensorCalib.chLOPCurCktAlarm.CheckState = Parameter_array_2_299999(226, 0) ' LOP Current circuit fail warning

            InputSensorCalib.cbDIOSource.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(217, 0), 52) ' DIO Source
            ' Aux_Inputs_Strings(14) overwrites this name at the end.
            InputSensorCalib.tbDIOName.Text = DataSet_string.Tables(0).Rows(235).Item(3) ' DIO Name
            InputSensorCalib.cbDIOPolarity.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(218, 0), 166) ' DIO Polarity
            InputSensorCalib.cbDIOAction.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(219, 0), 159) ' DIO Action
            InputSensorCalib.cbDIOActivation.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(220, 0), 55) ' DIO Activation
            InputSensorCalib.udDIODelay.Value = Parameter_array_2_299999(221, 0) ' DIO Delay

            ' LOP Chart Values x1..x10
            For j As Integer = 0 To 9
                ' Each chart holds ten points stored as x,y pairs. Point j has x at base + 2j and
                ' y at base + 2j + 1, so the LOP chart spans 72-91, with x1 at 72 and y10 at 91. X
                ' values are shown as stored. Y values are divided by their own column 5 divisor,
                ' except engine temperature. Engine temperature y has 273 subtracted and no
                ' divisor applied, so a stored 363 shows as 90. ToString uses the current culture,
                ' so 2.5 may appear as 2,5.
                InputSensorCalib.tbLOPx(j).Text = Parameter_array_2_299999(72 + 2 * j, 0).ToString
                'LOP Chart Values y1..y10
                InputSensorCalib.tbLOPy(j).Text = (Parameter_array_2_299999(73 + (2 * j), 0) / Parameter_array_2_299999(73 + (2 * j), 5)).ToString
                ' ET Chart Values x1..x10
                InputSensorCalib.tbETx(j).Text = Parameter_array_2_299999(136 + (2 * j), 0).ToString
                ' ET Chart Values y1..y10
                InputSensorCalib.tbETy(j).Text = ((Parameter_array_2_299999(137 + (2 * j), 0)) - 273).ToString
                ' FLS Chart Values x1..x10
                InputSensorCalib.tbFLSx(j).Text = Parameter_array_2_299999(107 + (2 * j), 0).ToString
                'FLS Chart Values y1..y10
                InputSensorCalib.tbFLSy(j).Text = (Parameter_array_2_299999(108 + (2 * j), 0) / Parameter_array_2_299999(108 + (2 * j), 5)).ToString
                ' S1 Chart Values x1..x10
                InputSensorCalib.tbS1x(j).Text = Parameter_array_2_299999(166 + (2 * j), 0).ToString
                'S1 Chart Values y1..y10
                InputSensorCalib.tbS1y(j).Text = (Parameter_array_2_299999(167 + (2 * j), 0) / Parameter_array_2_299999(167 + (2 * j), 5)).ToString
                ' S2 Chart Values x1..x10
                InputSensorCalib.tbS2x(j).Text = Parameter_array_2_299999(196 + (2 * j), 0).ToString
                'S2 Chart Values y1..y10
                InputSensorCalib.tbS2y(j).Text = (Parameter_array_2_299999(197 + (2 * j), 0) / Parameter_array_2_299999(197 + (2 * j), 5)).ToString
                ' LOP Current Chart Values x1..x10
                InputSensorCalib.tbLOPCurrx(j).Text = Parameter_array_2_299999(227 + (2 * j), 0).ToString
                'LOP Current Chart Values y1..y10
                InputSensorCalib.tbLOPCurry(j).Text = (Parameter_array_2_299999(228 + (2 * j), 0) / Parameter_array_2_299999(228 + (2 * j), 5)).ToString
            Next

            ' DO Source and Polarity
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(247, 0), 112) ' DOA Source
            ' Each output's source sits at an odd index and its polarity at the next even one: DOA
            ' 247/248, DOB 249/250, through DOPfcB 263/264. Output polarities use list 167, not
            ' the 166 used for inputs.
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(249, 0), 112) ' DOB Source
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(251, 0), 112) ' DOC Source
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(253, 0), 112) ' DOD Source
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(255, 0), 112) ' DOE Source
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(257, 0), 112) ' DOF Source
            frmOutputs.cbDOGSource.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(259, 0), 112) ' DOG Source
            frmOutputs.cbDOPfcASource.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(261, 0), 112) ' DOPfcA Source
            frmOutputs.cbDOPfcBSource.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(263, 0), 112) ' DOPfcB Source
            frmOutputs.cbDOAPol.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(248, 0), 167) ' DOA Polariy
            frmOutputs.cbDOBPol.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(250, 0), 167) ' DOB Polariy
            frmOutputs.cbDOCPol.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(252, 0), 167) ' DOC Polariy
            frmOutputs.cbDODPol.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(254, 0), 167) ' DOD Polariy
            frmOutputs.cbDOEPol.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(256, 0), 167) ' DOE Polariy
            frmOutputs.cbDOFPol.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(258, 0), 167) ' DOF Polariy
            frmOutputs.cbDOGPol.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(260, 0), 167) ' DOG Polariy
            frmOutputs.cbDOPfcAPol.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(262, 0), 167) ' DOPfcA Polariy
            frmOutputs.cbDOPfcBPol.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(264, 0), 167) ' DOPfcB Polariy

            ' Total Crank Duration
            frmTimers.udCrankTime.Value = Parameter_array_2_299999(265, 0) / Parameter_array_2_299999(265, 5)
            'Crank Rest
            frmTimers.udCrankRest.Value = Parameter_array_2_299999(266, 0) / Parameter_array_2_299999(266, 5)
            'Manual start Delay
            frmTimers.udManStartDelay.Value = Parameter_array_2_299999(267, 0) / Parameter_array_2_299999(267, 5)
            'Automatic start Delay
            frmTimers.udAutoStartDelay.Value = Parameter_array_2_299999(268, 0) / Parameter_array_2_299999(268, 5)
            'Engine monitoring on
            frmTimers.udMonOn.Value = Parameter_array_2_299999(269, 0) / Parameter_array_2_299999(269, 5)
            'Main Trans Time
            frmTimers.udMainsTrans.Value = Parameter_array_2_299999(270, 0) / Parameter_array_2_299999(270, 5)
            'Generator Trans Time
            frmTimers.udGenTrans.Value = Parameter_array_2_299999(271, 0) / Parameter_array_2_299999(271, 5)
            'Warm up Delay
            frmTimers.udWarmUpDelay.Value = Parameter_array_2_299999(272, 0) / Parameter_array_2_299999(272, 5)
            'Return Delay
            frmTimers.udReturnDelay.Value = Parameter_array_2_299999(273, 0) / Parameter_array_2_299999(273, 5)
            'Cool Time
            frmTimers.udCoolTime.Value = Parameter_array_2_299999(274, 0) / Parameter_array_2_299999(274, 5)
            'Stop solenoid
            frmTimers.udStopSol.Value = Parameter_array_2_299999(276, 0) / Parameter_array_2_299999(276, 5)
            'Fail to stop Time
            frmTimers.udFailStop.Value = Parameter_array_2_299999(275, 0) / Parameter_array_2_299999(275, 5)
            'Trans Time
            frmTimers.udTransTime.Value = Parameter_array_2_299999(277, 0) / Parameter_array_2_299999(277, 5)
            'Power save
            frmTimers.udPowerSave.Value = Parameter_array_2_299999(278, 0) / Parameter_array_2_299999(278, 5)
            'Page Display
            frmTimers.udPageDisplay.Value = Parameter_array_2_299999(279, 0) / Parameter_array_2_299999(279, 5)
            'Deep Sleep
            frmTimers.udDeepSleep.Value = Parameter_array_2_299999(280, 0) / Parameter_array_2_299999(280, 5)
            'Aud. Alarm
            frmTimers.udAudAlarm.Value = Parameter_array_2_299999(281, 0) / Parameter_array_2_299999(281, 5)
            'Test Mode
            frmTimers.udTestMode.Value = Parameter_array_2_299999(282, 0) / Parameter_array_2_299999(282, 5)

            ' Tune Gen parameters =====================

            frmGenerator.rbAltFitYes.Checked = Convert.ToBoolean(Parameter_array_2_299999(283, 0)) ' Alt Fit
            ' Both radio buttons are set from index 283, so exactly one stays checked.
            ' Convert.ToBoolean treats any nonzero value as Yes.
            frmGenerator.rbAltFitNo.Checked = Not (Convert.ToBoolean(Parameter_array_2_299999(283, 0))) ' Alt Fit
            ' Index 284 stores (poles / 2) - 1 rather than the pole count: 0 shows "2", 1 shows
            ' "4", 2 shows "6".
            frmGenerator.cbPoles.SelectedItem = Convert.ToString((Parameter_array_2_299999(284, 0) + 1) * 2) ' Poles
            frmGenerator.cbACSys.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(285, 0), 194) ' AC System
            frmGenerator.udLoadVolt.Value = Parameter_array_2_299999(286, 0) / Parameter_array_2_299999(286, 5) ' Nominal voltage
            frmGenerator.udLoadFreq.Value = Parameter_array_2_299999(287, 0) / Parameter_array_2_299999(287, 5) ' Nominal frequency
            frmGenerator.chAltPhRevDetection.CheckState = Parameter_array_2_299999(288, 0)  ' Alt phase rev detection
            ' Generator phase rotation action uses list 154. The mains one below uses 156.
            frmGenerator.cbDGPhaseRotAct.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(289, 0), 154) ' Phase Rotation Action
            frmGenerator.cbLMAutoLoadTfr.CheckState = Parameter_array_2_299999(291, 0)   ' Load transfer Guide
            ' Voltage protection is stored as enable/threshold pairs: UV shut 292/293, UV warn
            ' 294/295, OV shut 296/297, OV warn 298/299. Frequency repeats the pattern at 300-307.
            ' These lines are not in index order, so match them by index.
            frmGenerator.chUVShut.CheckState = Parameter_array_2_299999(292, 0)  ' UV shut down
            frmGenerator.udUVShutTh.Value = Parameter_array_2_299999(293, 0) / Parameter_array_2_299999(293, 5)   ' UV shut down Thresh
            frmGenerator.chOVShut.CheckState = Parameter_array_2_299999(296, 0)  ' OV Shut Down
            frmGenerator.udOVShutTh.Value = Parameter_array_2_299999(297, 0) / Parameter_array_2_299999(297, 5)   ' OV Shut Down Thresh
            frmGenerator.chUVWar.CheckState = Parameter_array_2_299999(294, 0)  ' UV Warn
            frmGenerator.udUVWarTh.Value = Parameter_array_2_299999(295, 0) / Parameter_array_2_299999(295, 5)   ' UV Warn Thresh
            frmGenerator.chOVWar.CheckState = Parameter_array_2_299999(298, 0)  ' OV warn
            frmGenerator.udOVWarTh.Value = Parameter_array_2_299999(299, 0) / Parameter_array_2_299999(299, 5)   ' OV warn Thresh
            frmGenerator.chUFShut.CheckState = Parameter_array_2_299999(300, 0)  ' UF shut down
            frmGenerator.udUFShutTh.Value = Parameter_array_2_299999(301, 0) / Parameter_array_2_299999(301, 5)   ' UF shut down Thresh
            frmGenerator.chOFShut.CheckState = Parameter_array_2_299999(304, 0)  ' OF Shut Down
            frmGenerator.udOFShutTh.Value = Parameter_array_2_299999(305, 0) / Parameter_array_2_299999(305, 5)  ' OF Shut Down Thresh
            frmGenerator.chUFWar.CheckState = Parameter_array_2_299999(302, 0) ' UF Warn
            frmGenerator.udUFWarTh.Value = Parameter_array_2_299999(303, 0) / Parameter_array_2_299999(303, 5)   ' UF Warn Thresh
            frmGenerator.chOFWar.CheckState = Parameter_array_2_299999(306, 0) ' OF warn
            frmGenerator.udOFWarTh.Value = Parameter_array_2_299999(307, 0) / Parameter_array_2_299999(307, 5)  ' OF warn Thresh
            ' CT primary and the current, earth and load settings that follow are all scaled by
            ' their column 5 divisors.
            frmGenerator.udCTPri.Value = Parameter_array_2_299999(308, 0) / Parameter_array_2_299999(308, 5)    ' CT pri
            frmGenerator.cbOCAction.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(309, 0), 154)   ' OC Action
            frmGenerator.udOCTh.Value = Parameter_array_2_299999(310, 0) / Parameter_array_2_299999(310, 5)   ' OC Action Thresh
            frmGenerator.udOCDelay.Value = Parameter_array_2_299999(311, 0) / Parameter_array_2_299999(311, 5)   ' OC Delay
            frmGenerator.cbCTLocation.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(312, 0), 169)   ' CT location
            frmGenerator.udEarthRatio.Value = Parameter_array_2_299999(313, 0) / Parameter_array_2_299999(313, 5)   ' Earth ratio
            frmGenerator.cbECMCurrActn.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(314, 0), 153)   ' ECM Cur Action
            frmGenerator.udECMCurrThresh.Value = Parameter_array_2_299999(315, 0) / Parameter_array_2_299999(315, 5)   ' ECM Cur Thresh
            frmGenerator.udECMCurrDelay.Value = Parameter_array_2_299999(316, 0) / Parameter_array_2_299999(316, 5)   ' ECM Cur Delay
            frmGenerator.udGenRate.Value = Parameter_array_2_299999(317, 0) / Parameter_array_2_299999(317, 5)      ' Generator Rate
            frmGenerator.cbOLAction.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(318, 0), 154)


            frmGenerator.udLoadMonTh.Value = Parameter_array_2_299999(319, 0) / Parameter_array_2_299999(319, 5) ' Load Mon Thresh
            frmGenerator.udOLDelay.Value = Parameter_array_2_299999(320, 0) / Parameter_array_2_299999(320, 5) ' OL Delay
            frmGenerator.cbLoadUnbalAction1.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(321, 0), 154)
            frmGenerator.udLoadUnbalTh1.Value = Parameter_array_2_299999(322, 0) / Parameter_array_2_299999(322, 5) ' Load Unbal1 Thresh('%')
            frmGenerator.udLoadUnbalDelay1.Value = Parameter_array_2_299999(323, 0) / Parameter_array_2_299999(323, 5) ' Load Unbal1 Delay('Sec')

            ' End Tune Generator parameters  ==================================================================

            ' Tune Mains parameters  ==========================================================================
            frmMains.chMainsMonEn.CheckState = Parameter_array_2_299999(324, 0) ' Mains Monitoring Enable
            ' Mains settings use indexes 324-339. Each enable is followed by its trip and return
            ' thresholds: UV 328-330, OV 331-333, UF 334-336, OF 337-339.
            frmMains.cbMainsSys11.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(325, 0), 194) ' Mains System
            frmMains.cbMainsPhRevDetection.CheckState = Parameter_array_2_299999(326, 0) ' Mains Phase Rev Detection
            frmMains.cbMainsPhaseRotAct.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(327, 0), 156) ' Phase Rotation Action
            frmMains.chUVEnable.CheckState = Parameter_array_2_299999(328, 0) ' UV Enable
            frmMains.udUVTrip.Value = Parameter_array_2_299999(329, 0) / Parameter_array_2_299999(329, 5) ' UV Trip
            frmMains.udUVReturn.Value = Parameter_array_2_299999(330, 0) / Parameter_array_2_299999(330, 5) ' UV Return
            frmMains.chOVEnable.CheckState = Parameter_array_2_299999(331, 0) ' OV Enable
            frmMains.udOVTrip.Value = Parameter_array_2_299999(332, 0) / Parameter_array_2_299999(332, 5) ' OV Trip
            frmMains.udOVReturn.Value = Parameter_array_2_299999(333, 0) / Parameter_array_2_299999(333, 5) ' OV Return
            frmMains.chUFEnable.CheckState = Parameter_array_2_299999(334, 0) ' UF Enable
            frmMains.udUFTrip.Value = Parameter_array_2_299999(335, 0) / Parameter_array_2_299999(335, 5) ' UF Trip
            frmMains.udUFReturn.Value = Parameter_array_2_299999(336, 0) / Parameter_array_2_299999(336, 5) ' UF Return
            frmMains.chOFEnable.CheckState = Parameter_array_2_299999(337, 0) ' OF Enable
            frmMains.udOFTrip.Value = Parameter_array_2_299999(338, 0) / Parameter_array_2_299999(338, 5) ' OF Trip
            frmMains.udOFReturn.Value = Parameter_array_2_299999(339, 0) / Parameter_array_2_299999(339, 5) ' OF Return

            ' End Tune Mains parameters  ======================================================================

            ' Tune Engine Params ================================================================================
            frmEngine.udStartAttempts.Value = Parameter_array_2_299999(340, 0) / Parameter_array_2_299999(340, 5) ' Start Attempts
            frmEngine.chDisOil.CheckState = Parameter_array_2_299999(341, 0) 'Disable Low Oil Press. In Crank
            frmEngine.udDisOilTh.Value = Parameter_array_2_299999(342, 0) / Parameter_array_2_299999(342, 5) 'Disable Low Oil Press Thresh.
            frmEngine.chPresMonStartSwitch.CheckState = Parameter_array_2_299999(343, 0) ' Pressence Of Monitor Start Switch
            frmEngine.chPresMonStartSensor.CheckState = Parameter_array_2_299999(344, 0) ' Pressence of monitor Start Sensors
            frmEngine.chDisOilSwitch.CheckState = Parameter_array_2_299999(345, 0) 'Disable Low Oil Press. From Switch
            frmEngine.udPresTranTime.Value = Parameter_array_2_299999(346, 0) / Parameter_array_2_299999(346, 5) ' Prestart transmission Time
            frmEngine.udDisFreq.Value = Parameter_array_2_299999(347, 0) / Parameter_array_2_299999(347, 5)  ' Disable freq
            frmEngine.udDisSpeed.Value = Parameter_array_2_299999(348, 0) / Parameter_array_2_299999(348, 5)  ' Disable speed
            frmEngine.cbChrgAltVolten.CheckState = Parameter_array_2_299999(349, 0) ' Charge Altr volt en
            frmEngine.udChrgAltVoltThresh.Value = Parameter_array_2_299999(350, 0) / Parameter_array_2_299999(350, 5) ' Charge Alt volt threh
            frmEngine.cbEngineSpeed.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(351, 0), 175)
            frmEngine.udTeeth.Value = Parameter_array_2_299999(352, 0) / Parameter_array_2_299999(352, 5) ' Teeth
            frmEngine.chUSShut.CheckState = Parameter_array_2_299999(353, 0) ' US shut
            frmEngine.udUSShutTh.Value = Parameter_array_2_299999(354, 0) / Parameter_array_2_299999(354, 5) ' US shut thresh
            frmEngine.udUSShutDelay.Value = Parameter_array_2_299999(355, 0) / Parameter_array_2_299999(355, 5) ' US shut delay
            frmEngine.udOSShutTh.Value = Parameter_array_2_299999(356, 0) / Parameter_array_2_299999(356, 5) ' OS shut thresh
            frmEngine.udOSShutDelay.Value = Parameter_array_2_299999(357, 0) / Parameter_array_2_299999(357, 5) ' OS shut delay
            frmEngine.udOvrSpdLmit2.Value = Parameter_array_2_299999(358, 0) / Parameter_array_2_299999(358, 5) ' Over Speed
            ' Battery and critical alarm actions use list 159, the same list as the digital input
            ' actions.
            frmEngine.cbLowBatAction.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(359, 0), 159) ' Low Bat Action
            frmEngine.udLowBatTh.Value = Parameter_array_2_299999(360, 0) / Parameter_array_2_299999(360, 5) ' Low Bat Thresh
            frmEngine.udLowBatDelay.Value = Parameter_array_2_299999(361, 0) / Parameter_array_2_299999(361, 5) ' Low Bat Delay
            frmEngine.cbHighBatAction.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(362, 0), 159) ' High Bat Action
            frmEngine.udHighBatTh.Value = Parameter_array_2_299999(363, 0) / Parameter_array_2_299999(363, 5) ' High Bat Thresh
            frmEngine.udHighBatDelay.Value = Parameter_array_2_299999(364, 0) / Parameter_array_2_299999(364, 5) ' High Bat Delay
            frmEngine.cbCAAction.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(365, 0), 159) ' Critical Alarm Action
            frmEngine.udCAFailTh.Value = Parameter_array_2_299999(366, 0) / Parameter_array_2_299999(366, 5) ' Critical Alarm Thresh
            frmEngine.udCADelay.Value = Parameter_array_2_299999(367, 0) / Parameter_array_2_299999(367, 5) ' Critical Alarm Delay
            ' PH duration (368) and PH temperature (370) are shown as stored, without the column 5
            ' divisor.
            frmEngine.udPHTime.Value = Parameter_array_2_299999(368, 0) ' PH Back duration 
            frmEngine.chPHTempEn.CheckState = Parameter_array_2_299999(369, 0) ' PH Temp Enable
            frmEngine.udPHTemp.Value = Parameter_array_2_299999(370, 0) ' PH Temp Threshold
            ' End Tune Engine Params ================================================================================

            ' Tune Maintenance Params ================================================================================
            Dim NextMnanceDueDatetext As String
            ' The pattern is day first (dd/MM/yyyy), so the three parts built below must be in
            ' day, month, year order.
            Dim DateTimeUSFormat As DateTimeFormatInfo
            DateTimeUSFormat = New DateTimeFormatInfo
            DateTimeUSFormat.ShortDatePattern = "dd/MM/yyyy"
            DateTimeUSFormat.DateSeparator = "/"

            ' The text is built as index 373 "/" 374 "/" 375, which means day, month and year
            ' respectively.
            NextMnanceDueDatetext = Parameter_array_2_299999(373, 0) & "/" & Parameter_array_2_299999(374, 0) & "/" & Parameter_array_2_299999(375, 0)
            frmMaintenance.cbMnanceAction.SelectedItem = GetStringFromInteger(Parameter_array_2_299999(371, 0), 155) ' Maintenance Action
            frmMaintenance.udMnanceHrsValue.Value = Parameter_array_2_299999(372, 0) / Parameter_array_2_299999(372, 5) ' Maintenance Hrs Value
            ' A day or month of zero, or any impossible date, makes the conversion throw and the
            ' load return False. A date outside the picker's MinDate..MaxDate also throws.
            frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(NextMnanceDueDatetext, DateTimeUSFormat)
            ' End Tune Maintenance Params ================================================================================

            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings(0).ToString.TrimEnd
            ' These Aux_Inputs_Strings assignments, starting with DIA on the line above, replace
            ' every name set earlier from DataSet_string. They must stay after those lines, or the
            ' string-table names would win. TrimEnd strips trailing white space from the stored
            ' names.
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings(1).ToString.TrimEnd
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings(2).ToString.TrimEnd
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings(3).ToString.TrimEnd
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings(4).ToString.TrimEnd
            DigitalInputs.tbDI2FName.Text = Aux_Inputs_Strings(5).ToString.TrimEnd
            DigitalInputs.tbDI2GName.Text = Aux_Inputs_Strings(6).ToString.TrimEnd
            DigitalInputs.tbDI2HName.Text = Aux_Inputs_Strings(7).ToString.TrimEnd
            DigitalInputs.tbDI2IName.Text = Aux_Inputs_Strings(8).ToString.TrimEnd
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings(9).ToString.TrimEnd
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings(10).ToString.TrimEnd
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings(11).ToString.TrimEnd
            InputSensorCalib.tbDIMName.Text = Aux_Inputs_Strings(12).ToString.TrimEnd
            InputSensorCalib.tbDINName.Text = Aux_Inputs_Strings(13).ToString.TrimEnd
            InputSensorCalib.tbDIOName.Text = Aux_Inputs_Strings(14).ToString.TrimEnd
            ' The S1 and S2 auxiliary names are set only here.
            InputSensorCalib.tbS1AuxName.Text = Aux_Inputs_Strings(15).ToString.TrimEnd
            InputSensorCalib.tbS2AuxName.Text = Aux_Inputs_Strings(16).ToString.TrimEnd
            ' This replaces the profile ID read from string-table row 1 at the top.
            frmModule.tbProfileId.Text = Aux_Inputs_Strings(17).ToString.TrimEnd

        Catch
            ' Any exception in the block lands here. Controls set before the failing line keep
            ' their new values, and later ones keep their old values. Nothing is rolled back.
            Return False
        End Try

        ' Reached only when every assignment above has succeeded.
        Return True
    End Function
End Module
