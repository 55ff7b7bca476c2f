' Copies one stored configuration profile from Parameter_array_2_1, the first table of
' frmMain.DataSet_string and Aux_Inputs_Strings into the controls of the module, digital input,
' sensor calibration, output, timer, generator, mains, engine and maintenance forms. For each
' parameter row, column 0 holds the stored value, and for scaled values column 5 holds the divisor
' that turns it into the displayed number. List choices go through GetStringFromInteger, together
' with a list chosen for each combo box. Name and profile text boxes are written twice: first from
' data set rows, then near the end from Aux_Inputs_Strings, so the second values are the ones left
' showing. The arrays and the table must be filled before the call, and the Boolean result tells
' whether every assignment ran.
Imports System.Globalization

Partial Module M_GC2111_31__R1

    ''' <summary>
    ''' Returns True only after the last assignment succeeds and False as soon as any step throws.
    ''' There is no rollback, so controls set before the failing step keep their new values and the
    ''' later ones keep whatever they showed before. A False result can therefore leave the forms
    ''' partly loaded.
    ''' </summary>
    Public Function InitialiseControlsFromFile_2_1() As Boolean

        Try

        ' Reads column 3 of row 1 in the first table for the profile id. Aux_Inputs_Strings(16)
        ' replaces this text at the end, but this read still runs first and needs the table to
        ' have that row and column. If it doesn't, the Catch returns False before any other
        ' control is touched.
        frmModule.tbProfileId.Text = frmMain.DataSet_string.Tables(0).Rows(1).Item(3)

        'Load parameters from file to corresponding controls in the interface 
        '------------ Input/Output => Module Parameters -----------
        frmModule.cbPowerOnMode.SelectedItem = GetStringFromInteger(Parameter_array_2_1(1, 0), PowerOnMode_data)
        ' The stored number is converted implicitly to the CheckState enumeration: 0 gives
        ' Unchecked, 1 Checked and 2 Indeterminate. The CheckState setter rejects values outside
        ' that range, which sends control to the Catch. The same applies to every CheckState line
        ' below.
        frmModule.chPowerOnLampTest.CheckState = Parameter_array_2_1(2, 0)
        ' Unscaled values are passed to the up-down control as they are stored.
        ' NumericUpDown.Value throws when the number lies outside the control's Minimum and
        ' Maximum, so a file value beyond the designer limits makes the whole load return False.
        frmModule.udContrast.Value = CDec(Parameter_array_2_1(3, 0))
        frmModule.chPowerSaveMode.CheckState = Parameter_array_2_1(4, 0)
        ' GetStringFromInteger receives the stored code and the list that belongs to this combo
        ' box, and its result is assigned as the selected item. A combo box only changes its
        ' selection when the assigned object matches one of its items. Each list passed here must
        ' therefore agree with the items loaded into the matching combo box.
        frmModule.cbCommMode.SelectedItem = GetStringFromInteger(Parameter_array_2_1(5, 0), ComMode_data)
        ' This up-down control is written through Text rather than Value, so this line does not go
        ' through the Minimum/Maximum check that Value performs; the number is shown as its plain
        ' ToString form.
        frmModule.udMBSlave.Text = Parameter_array_2_1(6, 0).ToString
        frmModule.cbMBBaudrate.SelectedItem = GetStringFromInteger(Parameter_array_2_1(7, 0), ComBaudrate_data)
        frmModule.cbParityBit.SelectedItem = GetStringFromInteger(Parameter_array_2_1(8, 0), ParityBit_data)
        '------------ General => Alarms setup -----------
        frmModule.chBtsEn.CheckState = Parameter_array_2_1(9, 0)
        ' The displayed number is column 0 divided by the divisor in column 5 of the same row; for
        ' example, 245 with divisor 10 shows 24.5. A zero divisor cannot produce a Decimal, so
        ' CDec throws and the load returns False. Every scaled line below follows this pattern.
        frmModule.udBtsTh.Value = CDec(Parameter_array_2_1(10, 0) / Parameter_array_2_1(10, 5))
        frmModule.udBtsDelay.Value = CDec(Parameter_array_2_1(11, 0))
        '------------ General => Alternator setup -----------
        frmModule.udBtsDGDuratn.Value = CDec(Parameter_array_2_1(12, 0))
        ' This control is set through CheckState, so it is treated as a check box here, with 0, 1
        ' or 2 allowed.
        frmModule.cbCyclicDGMode.CheckState = Parameter_array_2_1(13, 0)
        frmModule.udCyclicDGModeOff.Value = CDec(Parameter_array_2_1(14, 0))
        frmModule.udCyclicDGModeOn.Value = CDec(Parameter_array_2_1(15, 0))
        '------------ Input/Output => Digital inputs -----------
        'AUX A
        DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(Parameter_array_2_1(16, 0), GuiDIASource) 'DI_Aux_Input_Source*
        ' Each auxiliary input uses five consecutive parameter rows, in the order source,
        ' polarity, action, activation and delay. A starts at 16 and each following input moves on
        ' by 5 (B 21, C 26 … I 56). Its name row in the table starts at 18 and moves on by 6 (24,
        ' 30 … 66). Aux_Inputs_Strings(0) later overwrites this text, but the row still has to
        ' exist.
        DigitalInputs.tbDIAName.Text = frmMain.DataSet_string.Tables(0).Rows(18).Item(3) 'String_Aux_Input_1(TRIM)*+
        DigitalInputs.cbDIAPolarity.SelectedItem = GetStringFromInteger(Parameter_array_2_1(17, 0), GuiDIAPolarity) 'DI_Aux_Input_Pol*
        ' The same four lists, GuiDIASource, GuiDIAPolarity, GuiDIAAction and GuiDIAActiv, serve
        ' all nine auxiliary inputs and the five resistive inputs further down. Changing one list
        ' therefore changes the choices on every one of those combo boxes.
        DigitalInputs.cbDIAAction.SelectedItem = GetStringFromInteger(Parameter_array_2_1(18, 0), GuiDIAAction) 'Protection_Active*
        DigitalInputs.cbDIAActiv.SelectedItem = GetStringFromInteger(Parameter_array_2_1(19, 0), GuiDIAActiv) 'DI_Aux_IN_Activation*
        ' The delay is shown unscaled, with no column 5 divisor, unlike the thresholds.
        DigitalInputs.udDIADelay.Value = CDec(Parameter_array_2_1(20, 0)) 'DO_Aux_IN_Delay*
        'AUX B
        DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(Parameter_array_2_1(21, 0), GuiDIASource) 'DI_Aux_Input_Source*
        ' AUX B name row 24; it is replaced later by Aux_Inputs_Strings(1).
        DigitalInputs.tbDIBName.Text = frmMain.DataSet_string.Tables(0).Rows(24).Item(3) 'String_Aux_Input_1(TRIM)*+
        DigitalInputs.cbDIBPolarity.SelectedItem = GetStringFromInteger(Parameter_array_2_1(22, 0), GuiDIAPolarity) 'DI_Aux_Input_Pol*
        DigitalInputs.cbDIBAction.SelectedItem = GetStringFromInteger(Parameter_array_2_1(23, 0), GuiDIAAction) 'Protection_Active*
        DigitalInputs.cbDIBActiv.SelectedItem = GetStringFromInteger(Parameter_array_2_1(24, 0), GuiDIAActiv) 'DI_Aux_IN_Activation*
        DigitalInputs.udDIBDelay.Value = CDec(Parameter_array_2_1(25, 0)) 'DO_Aux_IN_Delay*
        'AUX C
        DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(Parameter_array_2_1(26, 0), GuiDIASource) 'DI_Aux_Input_Source*
        ' AUX C name row 30; it is replaced later by Aux_Inputs_Strings(2).
        DigitalInputs.tbDICName.Text = frmMain.DataSet_string.Tables(0).Rows(30).Item(3) 'String_Aux_Input_1(TRIM)*+
        DigitalInputs.cbDICPolarity.SelectedItem = GetStringFromInteger(Parameter_array_2_1(27, 0), GuiDIAPolarity) 'DI_Aux_Input_Pol*
        DigitalInputs.cbDICAction.SelectedItem = GetStringFromInteger(Parameter_array_2_1(28, 0), GuiDIAAction) 'Protection_Active*
        DigitalInputs.cbDICActiv.SelectedItem = GetStringFromInteger(Parameter_array_2_1(29, 0), GuiDIAActiv) 'DI_Aux_IN_Activation*
        DigitalInputs.udDICDelay.Value = CDec(Parameter_array_2_1(30, 0)) 'DO_Aux_IN_Delay*
        'AUX D
        DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(Parameter_array_2_1(31, 0), GuiDIASource) 'DI_Aux_Input_Source*
        ' AUX D name row 36; it is replaced later by Aux_Inputs_Strings(3).
        DigitalInputs.tbDIDName.Text = frmMain.DataSet_string.Tables(0).Rows(36).Item(3) 'String_Aux_Input_1(TRIM)*+
        DigitalInputs.cbDIDPolarity.SelectedItem = GetStringFromInteger(Parameter_array_2_1(32, 0), GuiDIAPolarity) 'DI_Aux_Input_Pol*
        DigitalInputs.cbDIDAction.SelectedItem = GetStringFromInteger(Parameter_array_2_1(33, 0), GuiDIAAction) 'Protection_Active*
        DigitalInputs.cbDIDActiv.SelectedItem = GetStringFromInteger(Parameter_array_2_1(34, 0), GuiDIAActiv) 'DI_Aux_IN_Activation*
        DigitalInputs.udDIDDelay.Value = CDec(Parameter_array_2_1(35, 0)) 'DO_Aux_IN_Delay*
        'AUX E
        DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(Parameter_array_2_1(36, 0), GuiDIASource) 'DI_Aux_Input_Source*
        ' AUX E name row 42; it is replaced later by Aux_Inputs_Strings(4).
        DigitalInputs.tbDIEName.Text = frmMain.DataSet_string.Tables(0).Rows(42).Item(3) 'String_Aux_Input_1(TRIM)*+
        DigitalInputs.cbDIEPolarity.SelectedItem = GetStringFromInteger(Parameter_array_2_1(37, 0), GuiDIAPolarity) 'DI_Aux_Input_Pol*
        DigitalInputs.cbDIEAction.SelectedItem = GetStringFromInteger(Parameter_array_2_1(38, 0), GuiDIAAction) 'Protection_Active*
        DigitalInputs.cbDIEActiv.SelectedItem = GetStringFromInteger(Parameter_array_2_1(39, 0), GuiDIAActiv) 'DI_Aux_IN_Activation*
        DigitalInputs.udDIEDelay.Value = CDec(Parameter_array_2_1(40, 0)) 'DO_Aux_IN_Delay*
        'AUX F
        DigitalInputs.cbDI2FSource.SelectedItem = GetStringFromInteger(Parameter_array_2_1(41, 0), GuiDIASource) 'DI_Aux_Input_Source*
        ' AUX F name row 48; it is replaced later by Aux_Inputs_Strings(5).
        DigitalInputs.tbDI2FName.Text = frmMain.DataSet_string.Tables(0).Rows(48).Item(3) 'String_Aux_Input_1(TRIM)*+
        DigitalInputs.cbDI2FPolarity.SelectedItem = GetStringFromInteger(Parameter_array_2_1(42, 0), GuiDIAPolarity) 'DI_Aux_Input_Pol*
        DigitalInputs.cbDI2FAction.SelectedItem = GetStringFromInteger(Parameter_array_2_1(43, 0), GuiDIAAction) 'Protection_Active*
        DigitalInputs.cbDI2FActiv.SelectedItem = GetStringFromInteger(Parameter_array_2_1(44, 0), GuiDIAActiv) 'DI_Aux_IN_Activation*
        DigitalInputs.udDI2FDelay.Value = CDec(Parameter_array_2_1(45, 0)) 'DO_Aux_IN_Delay*
        'AUX G
        DigitalInputs.cbDI2GSource.SelectedItem = GetStringFromInteger(Parameter_array_2_1(46, 0), GuiDIASource) 'DI_Aux_Input_Source*
        ' AUX G name row 54; it is replaced later by Aux_Inputs_Strings(6).
        DigitalInputs.tbDI2GName.Text = frmMain.DataSet_string.Tables(0).Rows(54).Item(3) 'String_Aux_Input_1(TRIM)*+
        DigitalInputs.cbDI2GPolarity.SelectedItem = GetStringFromInteger(Parameter_array_2_1(47, 0), GuiDIAPolarity) 'DI_Aux_Input_Pol*
        DigitalInputs.cbDI2GAction.SelectedItem = GetStringFromInteger(Parameter_array_2_1(48, 0), GuiDIAAction) 'Protection_Active*
        DigitalInputs.cbDI2GActiv.SelectedItem = GetStringFromInteger(Parameter_array_2_1(49, 0), GuiDIAActiv) 'DI_Aux_IN_Activation*
        DigitalInputs.udDI2GDelay.Value = CDec(Parameter_array_2_1(50, 0)) 'DO_Aux_IN_Delay*
        'AUX H
        DigitalInputs.cbDI2HSource.SelectedItem = GetStringFromInteger(Parameter_array_2_1(51, 0), GuiDIASource) 'DI_Aux_Input_Source*
        ' AUX H name row 60; it is replaced later by Aux_Inputs_Strings(7).
        DigitalInputs.tbDI2HName.Text = frmMain.DataSet_string.Tables(0).Rows(60).Item(3) 'String_Aux_Input_1(TRIM)*+
        DigitalInputs.cbDI2HPolarity.SelectedItem = GetStringFromInteger(Parameter_array_2_1(52, 0), GuiDIAPolarity) 'DI_Aux_Input_Pol*
        DigitalInputs.cbDI2HAction.SelectedItem = GetStringFromInteger(Parameter_array_2_1(53, 0), GuiDIAAction) 'Protection_Active*
        DigitalInputs.cbDI2HActiv.SelectedItem = GetStringFromInteger(Parameter_array_2_1(54, 0), GuiDIAActiv) 'DI_Aux_IN_Activation*
        DigitalInputs.udDI2HDelay.Value = CDec(Parameter_array_2_1(55, 0)) 'DO_Aux_IN_Delay*
        'AUX I
        DigitalInputs.cbDI2ISource.SelectedItem = GetStringFromInteger(Parameter_array_2_1(56, 0), GuiDIASource) 'DI_Aux_Input_Source*
        DigitalInputs.tbDI2IName.Text = frmMain.DataSet_string.Tables(0).Rows(66).Item(3) 'String_Aux_Input_1(TRIM)*+
        DigitalInputs.cbDI2IPolarity.SelectedItem = GetStringFromInteger(Parameter_array_2_1(57, 0), GuiDIAPolarity) 'DI_Aux_Input_Pol*
        DigitalInputs.cbDI2IAction.SelectedItem = GetStringFromInteger(Parameter_array_2_1(58, 0), GuiDIAAction) 'Protection_Active*
        DigitalInputs.cbDI2IActiv.SelectedItem = GetStringFromInteger(Parameter_array_2_1(59, 0), GuiDIAActiv) 'DI_Aux_IN_Activation*
        DigitalInputs.udDI2IDelay.Value = CDec(Parameter_array_2_1(60, 0)) 'DO_Aux_IN_Delay*
        '------------ Input/Output => Input sensor calibration: Analog Input B25 = LOP sensor  -----------
        InputSensorCalib.cbAnalogLOPResSource.SelectedItem = GetStringFromInteger(Parameter_array_2_1(61, 0), GuiAnalogLOPResistiveSource) 'Analog_Input_B25_Source*
        '------------ Input/Output => Input sensor calibration: Resistive DI Input for LOP Resistive -----------
        InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(Parameter_array_2_1(62, 0), GuiDIASource) 'DI_LOP_Resistive_Source*
        ' The resistive input on the LOP analog pin reuses the auxiliary input lists and the same
        ' five-row layout, at rows 62 to 66. Its name comes from table row 73 and is replaced
        ' later by Aux_Inputs_Strings(9).
        InputSensorCalib.tbDIFName.Text = frmMain.DataSet_string.Tables(0).Rows(73).Item(3) 'String_DI_LOP_Resistive(TRIM)*+
        InputSensorCalib.cbLOPResistiveDIPolarity.SelectedItem = GetStringFromInteger(Parameter_array_2_1(63, 0), GuiDIAPolarity) 'DI_LOP_Resistive_Pol*
        InputSensorCalib.cbLOPResistiveDIAction.SelectedItem = GetStringFromInteger(Parameter_array_2_1(64, 0), GuiDIAAction) 'Protect_LOP_Resistive*
        InputSensorCalib.cbLOPResistiveDIActivation.SelectedItem = GetStringFromInteger(Parameter_array_2_1(65, 0), GuiDIAActiv) 'DI_LOP_Resistive_Activation*
        InputSensorCalib.udLOPResistiveDIDelay.Value = CDec(Parameter_array_2_1(66, 0)) 'DI_LOP_Resistive_Delay*
        '------------ Input/Output => Input sensor calibration: Low oil pressure -----------
        InputSensorCalib.chLOPShutDownEnable.CheckState = Parameter_array_2_1(67, 0) 'Protect_Active*
        ' Shutdown and warning thresholds are each a check box row followed by a scaled value row
        ' (67/68 and 69/70).
        InputSensorCalib.udLOPShutDownThreshold.Value = CDec(Parameter_array_2_1(68, 0) / Parameter_array_2_1(68, 5)) 'Protect_LOP_High[0]
        InputSensorCalib.chLOPLevelWarningEnable.CheckState = Parameter_array_2_1(69, 0) 'Protect_Active*
        InputSensorCalib.udLOPWarningThreshold.Value = CDec(Parameter_array_2_1(70, 0) / Parameter_array_2_1(70, 5)) 'Protect_LOP_Low[0]
        ' Row 71 ends this block. Rows 72 to 91 hold the ten LOP curve points that the loop below
        ' reads, so the fuel level source continues at row 92.
        InputSensorCalib.chOilAlarm.CheckState = Parameter_array_2_1(71, 0) 'Protect_Active*
        '------------ Input/Output => Input sensor calibration: Analog Input B24 = Fuel Level -----------
        InputSensorCalib.cbAnalogFLSSource.SelectedItem = GetStringFromInteger(Parameter_array_2_1(92, 0), GuiAnalogFuelLevelSource) 'Analog_Input_B24_Source*
        '------------ Input/Output => Input sensor calibration: Resistive DI Input for FLS -----------
        InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(Parameter_array_2_1(93, 0), GuiDIASource) 'DI_FLS_Resistive_Source*
        ' The FLS resistive input reads rows 93 to 97 in the same five-row layout. Its name comes
        ' from table row 105 and is replaced later by Aux_Inputs_Strings(10).
        InputSensorCalib.tbDIHName.Text = frmMain.DataSet_string.Tables(0).Rows(105).Item(3) 'String_DI_FLS_Resistive(TRIM)*+
        InputSensorCalib.cbDIHPolarity.SelectedItem = GetStringFromInteger(Parameter_array_2_1(94, 0), GuiDIAPolarity) 'DI_FLS_Resistive_Pol*
        InputSensorCalib.cbDIHAction.SelectedItem = GetStringFromInteger(Parameter_array_2_1(95, 0), GuiDIAAction) 'Protect_FLS_Resistive*
        InputSensorCalib.cbDIHActiv.SelectedItem = GetStringFromInteger(Parameter_array_2_1(96, 0), GuiDIAActiv) 'DI_FLS_Resistive_Activation*
        InputSensorCalib.udDIHDelay.Value = CDec(Parameter_array_2_1(97, 0)) 'DI_FLS_Resistive_Delay*
        '------------ Input/Output => Input sensor calibration: Fuel flow concentration shutdown/warning + theft -----------
        InputSensorCalib.chFlsShutdownEnable.CheckState = Parameter_array_2_1(98, 0) 'Protect_Active*
        ' The fuel shutdown, warning, capacity and theft values each divide by their own column 5,
        ' so every one of these rows needs a nonzero divisor.
        InputSensorCalib.udFuelShutThresh.Value = CDec(Parameter_array_2_1(99, 0) / Parameter_array_2_1(99, 5)) 'Protect_Flow[0]
        InputSensorCalib.chFlsWarningEnable.CheckState = Parameter_array_2_1(100, 0) 'Protect_Active*
        InputSensorCalib.udFuelNotThresh.Value = CDec((Parameter_array_2_1(101, 0)) / Parameter_array_2_1(101, 5)) 'Protect_Flow[0]
        InputSensorCalib.udFuelCap.Value = CDec((Parameter_array_2_1(102, 0)) / Parameter_array_2_1(102, 5)) 'Protect_Flow[0]
        InputSensorCalib.chFuelTheftAlarm.CheckState = Parameter_array_2_1(103, 0) 'Protect_Active*
        ' After the theft limit, row 105 holds fuel consumption, and rows 107 to 126 hold the FLS
        ' curve read in the loop.
        InputSensorCalib.udFuelTheftTh.Value = CDec((Parameter_array_2_1(104, 0)) / Parameter_array_2_1(104, 5)) 'Fuel_Theft_Limit[0]
        '------------ Input/Output => Input sensor calibration: Hardware verification -----------
        InputSensorCalib.udFuelConsumptn.Value = CDec((Parameter_array_2_1(105, 0)) / Parameter_array_2_1(105, 5)) 'Mass_specific_Fuel_Consum[0]
        '------------ Input/Output => Input sensor calibration: Analog Input B17 = Engine Temperature Sensor -----------
        InputSensorCalib.cbAnalogHwtSource.SelectedItem = GetStringFromInteger(Parameter_array_2_1(127, 0), GuiAnalogHWTSource) 'Analog_Input_B17_Input_Source*
        '------------ Input/Output => Input sensor calibration: Resistive DI Input for HWT -----------
        InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(Parameter_array_2_1(128, 0), GuiDIASource) 'DI_ENG_T+_Resistive_Source*
        ' The engine temperature resistive input reads rows 128 to 132. Its name comes from table
        ' row 141 and is replaced later by Aux_Inputs_Strings(11).
        InputSensorCalib.tbEngTempDIName.Text = frmMain.DataSet_string.Tables(0).Rows(141).Item(3) 'String_DI_ENG_T+_Resistive(TRIM)*
        InputSensorCalib.cbEngineTempDIPolarity.SelectedItem = GetStringFromInteger(Parameter_array_2_1(129, 0), GuiDIAPolarity) 'DI_ENG_T+_Resistive_Pol*
        InputSensorCalib.cbEngineTempDIAction.SelectedItem = GetStringFromInteger(Parameter_array_2_1(130, 0), GuiDIAAction) 'Protect_ENG_T+_Resistive*
        InputSensorCalib.cbEngineTempDIActivation.SelectedItem = GetStringFromInteger(Parameter_array_2_1(131, 0), GuiDIAActiv) 'DI_ENG_T+_Resistive_Activation*
        InputSensorCalib.udEngineTempDIDelay.Value = CDec(Parameter_array_2_1(132, 0)) 'DI_ENG_T+_Resistive_Delay*
        '------------ Input/Output => Input sensor calibration: Thermister temperature sensor Engine temperature -----------
        InputSensorCalib.cbTempAction.SelectedItem = GetStringFromInteger(Parameter_array_2_1(133, 0), GuiTemperatureAction) 'Protect_Active*
        ' The temperature action at row 133 uses GuiTemperatureAction, a different list from the
        ' one behind the auxiliary action boxes. The threshold here is scaled.
        InputSensorCalib.udTempThres.Value = CDec(Parameter_array_2_1(134, 0) / Parameter_array_2_1(134, 5)) 'Protect_HWT_High[0]
        ' Row 135 ends the temperature block. Rows 136 to 155 hold the temperature curve, which
        ' the loop converts with an offset instead of a divisor.
        InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState = Parameter_array_2_1(135, 0) 'Protect_Active*
        '------------ Input/Output => Input sensor calibration: Analog Input B19 = Speed Sensor level -----------
        InputSensorCalib.cbS1SensorSelection.SelectedItem = GetStringFromInteger(Parameter_array_2_1(156, 0), GuiS1SensorSelection) 'Analog_Input_B19_Input_Source*
        '------------ Input/Output => Input sensor calibration: Resistive DI Input for S1 sensor -----------
        InputSensorCalib.cbDIMSource.SelectedItem = GetStringFromInteger(Parameter_array_2_1(157, 0), GuiDIASource) 'DI_Speed1_Resistive_Source*
        ' The speed sensor 1 resistive input reads rows 157 to 161. Its name comes from table row
        ' 171 and is replaced later by Aux_Inputs_Strings(12).
        InputSensorCalib.tbDIMName.Text = frmMain.DataSet_string.Tables(0).Rows(171).Item(3) 'String_DI_Speed1_Resistive(TRIM)*
        InputSensorCalib.cbDIMPolarity.SelectedItem = GetStringFromInteger(Parameter_array_2_1(158, 0), GuiDIAPolarity) 'DI_Speed1_Resistive_Pol*
        InputSensorCalib.cbDIMAction.SelectedItem = GetStringFromInteger(Parameter_array_2_1(159, 0), GuiDIAAction) 'Protect_Speed1_Resistive*
        InputSensorCalib.cbDIMActiv.SelectedItem = GetStringFromInteger(Parameter_array_2_1(160, 0), GuiDIAActiv) 'DI_Speed1_Resistive_Activation*
        InputSensorCalib.udDIMDelay.Value = CDec(Parameter_array_2_1(161, 0)) 'DI_Speed1_Resistive_Delay*
        '------------ Input/Output => Input sensor calibration: Speed sensor 1 -----------
        InputSensorCalib.cbS1Action.SelectedItem = GetStringFromInteger(Parameter_array_2_1(162, 0), ProtectActivM_data) 'Protect_Speed1_High[0]
        ' Row 162 chooses from ProtectActivM_data, row 163 is the scaled threshold, and row 164
        ' chooses from GuiThresholdType.
        InputSensorCalib.udS1Thresh.Value = CDec(Parameter_array_2_1(163, 0) / Parameter_array_2_1(163, 5)) 'Protect_Speed1_High[0]
        InputSensorCalib.cbS1ThresholdType.SelectedItem = GetStringFromInteger(Parameter_array_2_1(164, 0), GuiThresholdType) 'Protect_Speed1_Low[0]
        ' Row 165 ends speed sensor 1. Rows 166 to 185 hold its curve, and the speed sensor 2
        ' block starts at 186.
        InputSensorCalib.chS1CktAlarm.CheckState = Parameter_array_2_1(165, 0) 'Protect_Active*
        '------------ Input/Output => Input sensor calibration: Analog Input B27 -----------
        InputSensorCalib.cbS2SensorSelection.SelectedItem = GetStringFromInteger(Parameter_array_2_1(186, 0), GuiS2SensorSelection) 'Analog_Input_B27_Input_Source*
        '------------ Input/Output => Input sensor calibration: Resistive DI Input for S2 sensor -----------
        InputSensorCalib.cbDINSource.SelectedItem = GetStringFromInteger(Parameter_array_2_1(187, 0), GuiDIASource) 'DI_Speed2_Resistive_Source*
        ' The speed sensor 2 resistive input reads rows 187 to 191. Its name comes from table row
        ' 203 and is replaced later by Aux_Inputs_Strings(13).
        InputSensorCalib.tbDINName.Text = frmMain.DataSet_string.Tables(0).Rows(203).Item(3) 'String_DI_Speed2_Resistive(TRIM)*
        InputSensorCalib.cbDINPolarity.SelectedItem = GetStringFromInteger(Parameter_array_2_1(188, 0), GuiDIAPolarity) 'DI_Speed2_Resistive_Pol*
        InputSensorCalib.cbDINAction.SelectedItem = GetStringFromInteger(Parameter_array_2_1(189, 0), GuiDIAAction) 'Protect_Speed2_Resistive*
        InputSensorCalib.cbDINActiv.SelectedItem = GetStringFromInteger(Parameter_array_2_1(190, 0), GuiDIAActiv) 'DI_Speed2_Resistive_Activation*
        InputSensorCalib.udDINDelay.Value = CDec(Parameter_array_2_1(191, 0)) 'DI_Speed2_Resistive_Delay*
        '------------ Input/Output => Input sensor calibration: Speed sensor 2 -----------
        InputSensorCalib.cbS2Action.SelectedItem = GetStringFromInteger(Parameter_array_2_1(192, 0), ProtectActivM_data) 'Protect_Speed2_High[0]
        ' Speed sensor 2 mirrors sensor 1: an action from ProtectActivM_data, a scaled threshold
        ' and a threshold type from GuiThresholdType, all 30 rows further on.
        InputSensorCalib.udS2Threshold.Value = CDec(Parameter_array_2_1(193, 0) / Parameter_array_2_1(193, 5)) 'Protect_Speed2_High[0]
        InputSensorCalib.cbS2ThresholdType.SelectedItem = GetStringFromInteger(Parameter_array_2_1(194, 0), GuiThresholdType) 'Protect_Speed2_Low[0]
        ' Row 195 ends speed sensor 2. Rows 196 to 215 hold its curve.
        InputSensorCalib.chS2CktAlarm.CheckState = Parameter_array_2_1(195, 0) 'Protect_Active*
        '------------ Input/Output => Input sensor calibration: Analog file parameters -----------
        For i As Integer = 0 To 9
            ' Each of the five curves stores ten points as x,y pairs in adjacent rows, so point i
            ' sits at base + 2*i and base + 2*i + 1. For LOP, for example, i = 3 reads rows 78 and
            ' 79. The x values are shown raw and most y values are divided by their own column 5.
            ' Each text box array needs at least ten elements, or the indexing throws and the load
            ' returns False.
            InputSensorCalib.tbLOPx(i).Text = Parameter_array_2_1(72 + (2 * i), 0).ToString
            ' The ToString of the quotient follows the current culture, so 1234 with divisor 10
            ' shows as 123.4 or 123,4 depending on the machine's decimal separator.
            InputSensorCalib.tbLOPy(i).Text = (Parameter_array_2_1(73 + (2 * i), 0) / Parameter_array_2_1(73 + (2 * i), 5)).ToString
            InputSensorCalib.tbETx(i).Text = Parameter_array_2_1(136 + (2 * i), 0).ToString
            ' Temperature y values are not divided. They are lowered by a fixed 273, so a stored
            ' 353 shows as 80.
            InputSensorCalib.tbETy(i).Text = (Parameter_array_2_1(137 + (2 * i), 0) - 273).ToString
            InputSensorCalib.tbFLSx(i).Text = Parameter_array_2_1(107 + (2 * i), 0).ToString
            InputSensorCalib.tbFLSy(i).Text = (Parameter_array_2_1(108 + (2 * i), 0) / Parameter_array_2_1(108 + (2 * i), 5)).ToString
            InputSensorCalib.tbS1x(i).Text = Parameter_array_2_1(166 + (2 * i), 0).ToString
            InputSensorCalib.tbS1y(i).Text = (Parameter_array_2_1(167 + (2 * i), 0) / Parameter_array_2_1(167 + (2 * i), 5)).ToString
            InputSensorCalib.tbS2x(i).Text = Parameter_array_2_1(196 + (2 * i), 0).ToString
            InputSensorCalib.tbS2y(i).Text = (Parameter_array_2_1(197 + (2 * i), 0) / Parameter_array_2_1(197 + (2 * i), 5)).ToString
        Next
        '------------ Input/Output => Digital outputs-----------
        frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(Parameter_array_2_1(216, 0), GuiDOASource) 'DO_A_Source*
        ' The nine digital outputs each take two adjacent rows, with the source at the even row
        ' and the polarity at the odd row after it, from 216/217 for A to 232/233 for the second
        ' PFC output. Every source uses GuiDOASource and every polarity uses GuiDOAPolarity.
        frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(Parameter_array_2_1(218, 0), GuiDOASource) 'DO_B_Source*
        frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(Parameter_array_2_1(220, 0), GuiDOASource) 'DO_C_Source*
        frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(Parameter_array_2_1(222, 0), GuiDOASource) 'DO_D_Source*
        frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(Parameter_array_2_1(224, 0), GuiDOASource) 'DO_E_Source*
        frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(Parameter_array_2_1(226, 0), GuiDOASource) 'DO_F_Source*
        frmOutputs.cbDOGSource.SelectedItem = GetStringFromInteger(Parameter_array_2_1(228, 0), GuiDOASource) 'DO_G_Source*
        frmOutputs.cbDOPfcASource.SelectedItem = GetStringFromInteger(Parameter_array_2_1(230, 0), GuiDOASource) 'DO_PFC_A_Source*
        frmOutputs.cbDOPfcBSource.SelectedItem = GetStringFromInteger(Parameter_array_2_1(232, 0), GuiDOASource) 'DO_PFC_B_Source*
        ' The polarity lines read the odd rows of the same pairs that the source lines above read.
        frmOutputs.cbDOAPol.SelectedItem = GetStringFromInteger(Parameter_array_2_1(217, 0), GuiDOAPolarity) 'DIG_OUT_A_INVERT*
        frmOutputs.cbDOBPol.SelectedItem = GetStringFromInteger(Parameter_array_2_1(219, 0), GuiDOAPolarity) 'DIG_OUT_A_INVERT*
        frmOutputs.cbDOCPol.SelectedItem = GetStringFromInteger(Parameter_array_2_1(221, 0), GuiDOAPolarity) 'DIG_OUT_A_INVERT*
        frmOutputs.cbDODPol.SelectedItem = GetStringFromInteger(Parameter_array_2_1(223, 0), GuiDOAPolarity) 'DIG_OUT_A_INVERT*
        frmOutputs.cbDOEPol.SelectedItem = GetStringFromInteger(Parameter_array_2_1(225, 0), GuiDOAPolarity) 'DIG_OUT_A_INVERT*
        frmOutputs.cbDOFPol.SelectedItem = GetStringFromInteger(Parameter_array_2_1(227, 0), GuiDOAPolarity) 'DIG_OUT_A_INVERT*
        frmOutputs.cbDOGPol.SelectedItem = GetStringFromInteger(Parameter_array_2_1(229, 0), GuiDOAPolarity) 'DIG_OUT_A_INVERT*
        frmOutputs.cbDOPfcAPol.SelectedItem = GetStringFromInteger(Parameter_array_2_1(231, 0), GuiDOAPolarity) 'DIG_OUT_A_INVERT*
        frmOutputs.cbDOPfcBPol.SelectedItem = GetStringFromInteger(Parameter_array_2_1(233, 0), GuiDOAPolarity) 'DIG_OUT_A_INVERT*
        '------------ Timers -----------
        frmTimers.udCrankTime.Value = CDec(Parameter_array_2_1(234, 0) / Parameter_array_2_1(234, 5)) 'Crank_Disengage*
        ' All timers are scaled by their own column 5 and run in order from row 234 to 251, except
        ' for the two lines noted below.
        frmTimers.udCrankRest.Value = CDec(Parameter_array_2_1(235, 0) / Parameter_array_2_1(235, 5)) 'Crank_Attempls_Pause*
        frmTimers.udManStartDelay.Value = CDec(Parameter_array_2_1(236, 0) / Parameter_array_2_1(236, 5)) 'Start_ALL_Pause*
        frmTimers.udAutoStartDelay.Value = CDec(Parameter_array_2_1(237, 0) / Parameter_array_2_1(237, 5)) 'Stop_Mains_Pause*
        frmTimers.udMonOn.Value = CDec(Parameter_array_2_1(238, 0) / Parameter_array_2_1(238, 5)) 'Mon_ON_Delay*
        frmTimers.udMainsTrans.Value = CDec(Parameter_array_2_1(239, 0) / Parameter_array_2_1(239, 5)) 'Genset_Unload*
        frmTimers.udGenTrans.Value = CDec(Parameter_array_2_1(240, 0) / Parameter_array_2_1(240, 5)) 'Warm_Up_Time*
        frmTimers.udWarmUpDelay.Value = CDec(Parameter_array_2_1(241, 0) / Parameter_array_2_1(241, 5)) 'Mains_Load*
        frmTimers.udReturnDelay.Value = CDec(Parameter_array_2_1(242, 0) / Parameter_array_2_1(242, 5)) 'Genset_Unload*
        frmTimers.udCoolTime.Value = CDec(Parameter_array_2_1(243, 0) / Parameter_array_2_1(243, 5)) 'Cooling_Time*
        ' The stop solenoid time reads row 245 and the fail-to-stop delay on the next line reads
        ' row 244. The line order does not follow row order here, so match by row number when
        ' adding or moving a timer.
        frmTimers.udStopSol.Value = CDec(Parameter_array_2_1(245, 0) / Parameter_array_2_1(245, 5)) 'Stop_Solenoid_Active*
        frmTimers.udFailStop.Value = CDec(Parameter_array_2_1(244, 0) / Parameter_array_2_1(244, 5)) 'Fail_to_Stop_Delay*
        frmTimers.udTransTime.Value = CDec(Parameter_array_2_1(246, 0) / Parameter_array_2_1(246, 5)) 'Transient_Timer*
        frmTimers.udPowerSave.Value = CDec(Parameter_array_2_1(247, 0) / Parameter_array_2_1(247, 5)) 'Time_out_delay*
        frmTimers.udPageDisplay.Value = CDec(Parameter_array_2_1(248, 0) / Parameter_array_2_1(248, 5)) 'Page_Display_Timer*
        frmTimers.udDeepSleep.Value = CDec(Parameter_array_2_1(249, 0) / Parameter_array_2_1(249, 5)) 'Deep_Sleep_Mode*
        frmTimers.udAudAlarm.Value = CDec(Parameter_array_2_1(250, 0) / Parameter_array_2_1(250, 5)) 'Audible_Alarm*
        ' Row 251 is the last timer. The generator section starts at 252.
        frmTimers.udTestMode.Value = CDec(Parameter_array_2_1(251, 0) / Parameter_array_2_1(251, 5)) 'Test_Mode_Current_Limit*
        '------------ Generator -> Generator alternator -----------
        frmGenerator.rbAltFitYes.Checked = Convert.ToBoolean(Parameter_array_2_1(252, 0)) 'Connectors_Available*
        ' Both radio buttons are driven from row 252. Convert.ToBoolean treats any nonzero value
        ' as True, so the stored 1 or 0 checks exactly one of the pair.
        frmGenerator.rbAltFitNo.Checked = Not Convert.ToBoolean(Parameter_array_2_1(252, 0)) 'Connectors_Available*

        ' The stored code is turned into a pole count as (code + 1) * 2, so 0 selects "2", 1
        ' selects "4" and 2 selects "6". The resulting string must match an item in cbPoles for
        ' the selection to change.
        frmGenerator.cbPoles.SelectedItem = Convert.ToString((Parameter_array_2_1(253, 0) + 1) * 2)

        ' GAcSys_data is also used for the mains system selection below, so both combo boxes must
        ' hold the same items.
        frmGenerator.cbACSys.SelectedItem = GetStringFromInteger(Parameter_array_2_1(254, 0), GAcSys_data) 'AC_Configuration*
        frmGenerator.udLoadVolt.Value = CDec(Parameter_array_2_1(255, 0) / Parameter_array_2_1(255, 5)) 'Rated_L1_L2_L3_Voltage*
        frmGenerator.udLoadFreq.Value = CDec(Parameter_array_2_1(256, 0) / Parameter_array_2_1(256, 5)) 'Rated_L1_L2_L3_Frequency*
        frmGenerator.chAltPhRevDetection.CheckState = Parameter_array_2_1(257, 0) 'Gen_Phase_Rotation_Active*
        frmGenerator.cbDGPhaseRotAct.SelectedItem = GetStringFromInteger(Parameter_array_2_1(258, 0), ProtectActivM_data) 'Gen_Action_Phase_Rot*
        ' Row 259 is not read here. The load transfer check box reads row 260.
        frmGenerator.cbLMAutoLoadTfr.CheckState = Parameter_array_2_1(260, 0) 'LM_load_transfer_mode*
        ' The voltage rows are laid out as undervoltage shutdown 261/262, undervoltage warning
        ' 263/264, overvoltage shutdown 265/266 and overvoltage warning 267/268. The lines below
        ' follow a different order, so match by row number.
        frmGenerator.chUVShut.CheckState = Parameter_array_2_1(261, 0) 'Gen_Undervoltage_Shutdown*
        frmGenerator.udUVShutTh.Value = CDec(Parameter_array_2_1(262, 0) / Parameter_array_2_1(262, 5)) 'Gen_Undervoltage_Shutdown_Limit*
        frmGenerator.chOVShut.CheckState = Parameter_array_2_1(265, 0) 'Gen_Overvoltage_Shutdown*
        frmGenerator.udOVShutTh.Value = CDec(Parameter_array_2_1(266, 0) / Parameter_array_2_1(266, 5)) 'Gen_Overvoltage_Shutdown_Limit*
        frmGenerator.chUVWar.CheckState = Parameter_array_2_1(263, 0) 'Gen_Undervoltage_Warning*
        frmGenerator.udUVWarTh.Value = CDec(Parameter_array_2_1(264, 0) / Parameter_array_2_1(264, 5)) 'Gen_Undervoltage_Warning_Limit*
        frmGenerator.chOVWar.CheckState = Parameter_array_2_1(267, 0) 'Gen_Overvoltage_Warning*
        frmGenerator.udOVWarTh.Value = CDec(Parameter_array_2_1(268, 0) / Parameter_array_2_1(268, 5)) 'Gen_Overvoltage_Warning_Limit*
        ' The frequency rows follow the same pattern: underfrequency shutdown 269/270,
        ' underfrequency warning 271/272, overfrequency shutdown 273/274 and overfrequency warning
        ' 275/276.
        frmGenerator.chUFShut.CheckState = Parameter_array_2_1(269, 0) 'Gen_Underfrequency_Shutdown*
        frmGenerator.udUFShutTh.Value = CDec(Parameter_array_2_1(270, 0) / Parameter_array_2_1(270, 5)) 'Gen_Underfrequency_Shutdown_Limit*
        frmGenerator.chOFShut.CheckState = Parameter_array_2_1(273, 0) 'Gen_Overfrequency_Shutdown*
        frmGenerator.udOFShutTh.Value = CDec(Parameter_array_2_1(274, 0) / Parameter_array_2_1(274, 5)) 'Gen_Overfrequency_Shutdown_Limit*
        frmGenerator.chUFWar.CheckState = Parameter_array_2_1(271, 0) 'Gen_Underfrequency_Warning*
        frmGenerator.udUFWarTh.Value = CDec(Parameter_array_2_1(272, 0) / Parameter_array_2_1(272, 5)) 'Gen_Underfrequency_Warning_Limit*
        frmGenerator.chOFWar.CheckState = Parameter_array_2_1(275, 0) 'Gen_Overfrequency_Warning*
        frmGenerator.udOFWarTh.Value = CDec(Parameter_array_2_1(276, 0) / Parameter_array_2_1(276, 5)) 'Gen_Overfrequency_Warning_Limit*
        '------------ Generator -> Current/earth fault, ground fault detection  -----------
        frmGenerator.udCTPri.Value = CDec(Parameter_array_2_1(277, 0) / Parameter_array_2_1(277, 5)) 'CT_Ratio_Phase_Primary*
        ' ProtectActivM_data is shared by the speed sensor actions, phase rotation, overcurrent,
        ' overload and unbalance. Earth current uses GuiTemperatureAction and CT location uses
        ' ProtectLocM_data.
        frmGenerator.cbOCAction.SelectedItem = GetStringFromInteger(Parameter_array_2_1(278, 0), ProtectActivM_data) 'Gen_Overcurrent_Action*
        frmGenerator.udOCTh.Value = CDec(Parameter_array_2_1(279, 0) / Parameter_array_2_1(279, 5)) 'Gen_Overcurrent_Limit*
        frmGenerator.udOCDelay.Value = CDec(Parameter_array_2_1(280, 0) / Parameter_array_2_1(280, 5)) 'Gen_Overcurrent_Delay*
        frmGenerator.cbCTLocation.SelectedItem = GetStringFromInteger(Parameter_array_2_1(281, 0), ProtectLocM_data) 'CT_Location*
        frmGenerator.udEarthRatio.Value = CDec(Parameter_array_2_1(282, 0) / Parameter_array_2_1(282, 5)) 'CT_Ratio_Neutral_Primary*
        frmGenerator.cbECMCurrActn.SelectedItem = GetStringFromInteger(Parameter_array_2_1(283, 0), GuiTemperatureAction) 'Earth_Current_Action*
        frmGenerator.udECMCurrThresh.Value = CDec(Parameter_array_2_1(284, 0) / Parameter_array_2_1(284, 5)) 'Earth_Current_Limit*
        frmGenerator.udECMCurrDelay.Value = CDec(Parameter_array_2_1(285, 0) / Parameter_array_2_1(285, 5)) 'Earth_Current_Delay*
        ' Row 286 is scaled like the CT ratios and limits around it, which means each of these
        ' rows needs a nonzero column 5.
        frmGenerator.udGenRate.Value = CDec(Parameter_array_2_1(286, 0) / Parameter_array_2_1(286, 5)) ' Rated_Active_Power_Setup*
        '------------ Generator -> Overload protection  -----------
        frmGenerator.cbOLAction.SelectedItem = GetStringFromInteger(Parameter_array_2_1(287, 0), ProtectActivM_data) 'Gen_Overload_Action*
        frmGenerator.udLoadMonTh.Value = CDec(Parameter_array_2_1(288, 0) / Parameter_array_2_1(288, 5)) 'Gen_Overload_Limit*
        frmGenerator.udOLDelay.Value = CDec(Parameter_array_2_1(289, 0) / Parameter_array_2_1(289, 5)) 'Gen_Overload_Delay*
        '------------ Generator -> Load unbalance protection  -----------
        frmGenerator.cbLoadUnbalAction1.SelectedItem = GetStringFromInteger(Parameter_array_2_1(290, 0), ProtectActivM_data) 'Gen_Unbalance_Action*
        frmGenerator.udLoadUnbalTh1.Value = CDec(Parameter_array_2_1(291, 0) / Parameter_array_2_1(291, 5)) 'Gen_Unbalance_Limit*
        frmGenerator.udLoadUnbalDelay1.Value = CDec(Parameter_array_2_1(292, 0) / Parameter_array_2_1(292, 5)) 'Gen_Unbalance_Delay*

        '-------------Mains Failure => Supply Failure Detect -------------------------

        frmMains.chMainsMonEn.CheckState = Parameter_array_2_1(293, 0) 'Mains_Sys_Setup_MD1*
        ' The mains block runs in order from 293 to 308. Each of the four voltage and frequency
        ' checks is a check box row followed by a scaled trip row and a scaled return row.
        frmMains.cbMainsSys11.SelectedItem = GetStringFromInteger(Parameter_array_2_1(294, 0), GAcSys_data) 'Mains_Sys_Setup_MD11*
        frmMains.cbMainsPhRevDetection.CheckState = Parameter_array_2_1(295, 0) 'Mains_Phase_Rotation_Active*
        ' The mains phase rotation action uses MainsProtectActiv_data, a separate list from the
        ' ProtectActivM_data behind the generator action boxes.
        frmMains.cbMainsPhaseRotAct.SelectedItem = GetStringFromInteger(Parameter_array_2_1(296, 0), MainsProtectActiv_data) 'Mains_Phase_Rotation_Active*
        frmMains.chUVEnable.CheckState = Parameter_array_2_1(297, 0) 'Mains_Undervoltage_Active*
        ' Trip and return values are loaded independently. This code does not check whether the
        ' return value lies on the correct side of the trip value.
        frmMains.udUVTrip.Value = CDec(Parameter_array_2_1(298, 0) / Parameter_array_2_1(298, 5)) 'Mains_Undervoltage_Limit*
        frmMains.udUVReturn.Value = CDec(Parameter_array_2_1(299, 0) / Parameter_array_2_1(299, 5)) 'Mains_Undervoltage_Retrn_Limit*
        frmMains.chOVEnable.CheckState = Parameter_array_2_1(300, 0) 'Mains_Overvoltage_Active*
        frmMains.udOVTrip.Value = CDec(Parameter_array_2_1(301, 0) / Parameter_array_2_1(301, 5)) 'Mains_Overvoltage_Limit*
        frmMains.udOVReturn.Value = CDec(Parameter_array_2_1(302, 0) / Parameter_array_2_1(302, 5)) 'Mains_Overvoltage_Retrn_Limit*
        frmMains.chUFEnable.CheckState = Parameter_array_2_1(303, 0) 'Mains_Underfrequncy_Active*
        frmMains.udUFTrip.Value = CDec(Parameter_array_2_1(304, 0) / Parameter_array_2_1(304, 5)) 'Mains_Underfrequency_Limit*
        frmMains.udUFReturn.Value = CDec(Parameter_array_2_1(305, 0) / Parameter_array_2_1(305, 5)) 'Mains_Underfrequency_Rtn_Limit*
        frmMains.chOFEnable.CheckState = Parameter_array_2_1(306, 0) 'Mains_Overfrequncy_Active*
        frmMains.udOFTrip.Value = CDec(Parameter_array_2_1(307, 0) / Parameter_array_2_1(307, 5)) 'Mains_Overfrequency_Limit*
        frmMains.udOFReturn.Value = CDec(Parameter_array_2_1(308, 0) / Parameter_array_2_1(308, 5)) 'Mains_Overfrequenny Rtn Limit*

        '------------Engine => Crank and speed setup-------------------------

        frmEngine.udStartAttempts.Value = CDec(Parameter_array_2_1(309, 0) / Parameter_array_2_1(309, 5)) 'Crank_Attempls_Number*
        ' The engine rows run in order from 309 to 339. Even the number of start attempts is
        ' divided by its column 5 divisor.
        frmEngine.chDisOil.CheckState = Parameter_array_2_1(310, 0) 'Crank_Dis_Oil_Pres_Active*
        frmEngine.udDisOilTh.Value = CDec(Parameter_array_2_1(311, 0) / Parameter_array_2_1(311, 5)) 'Crank_Dis_Oil_Pressure*
        frmEngine.chPresMonStartSwitch.CheckState = Parameter_array_2_1(312, 0) 'Pres_Monitor_Start_Switch*
        frmEngine.chPresMonStartSensor.CheckState = Parameter_array_2_1(313, 0) 'Pres_Monitor_Start_Sensor*
        frmEngine.chDisOilSwitch.CheckState = Parameter_array_2_1(314, 0) 'Crank_Dis_Oil_Switch_Active*
        frmEngine.udPresTranTime.Value = CDec(Parameter_array_2_1(315, 0) / Parameter_array_2_1(315, 5)) 'Pres_Monitor_Start_Timer*
        frmEngine.udDisFreq.Value = CDec(Parameter_array_2_1(316, 0) / Parameter_array_2_1(316, 5)) 'Crank_Dis_Under_Frequency*
        frmEngine.udDisSpeed.Value = CDec(Parameter_array_2_1(317, 0) / Parameter_array_2_1(317, 5)) 'Crank_Dis_Speed_Setpoint*
        '------------Engine => Charge alternator-------------------------
        frmEngine.cbChrgAltVolten.CheckState = Parameter_array_2_1(318, 0) 'CG_Alt_Voltage_Enable*
        frmEngine.udChrgAltVoltThresh.Value = CDec(Parameter_array_2_1(319, 0) / Parameter_array_2_1(319, 5)) 'CG_Alt_Voltage_Setp*
        '------------Engine => Engine speed signal-------------------------
        frmEngine.cbEngineSpeed.SelectedItem = GetStringFromInteger(Parameter_array_2_1(320, 0), GuiEngineSpeed) 'Engine_Speed_Derivation*
        ' Row 320 chooses the speed derivation from GuiEngineSpeed, and row 321 holds the scaled
        ' flywheel teeth count.
        frmEngine.udTeeth.Value = CDec(Parameter_array_2_1(321, 0) / Parameter_array_2_1(321, 5)) 'FlyWhel_Teeth_Number*
        '------------Engine => Speed protections-------------------------
        frmEngine.chUSShut.CheckState = Parameter_array_2_1(322, 0) 'Underspeed_Shut_Down_Active*
        frmEngine.udUSShutTh.Value = CDec(Parameter_array_2_1(323, 0) / Parameter_array_2_1(323, 5)) 'Underspeed_Shut_Down_Limit*
        frmEngine.udUSShutDelay.Value = CDec(Parameter_array_2_1(324, 0) / Parameter_array_2_1(324, 5)) 'Underspeed_Shut_Down_Delay*
        frmEngine.udOSShutTh.Value = CDec(Parameter_array_2_1(325, 0) / Parameter_array_2_1(325, 5)) 'Overspeed_Shut_Down_Limit*
        frmEngine.udOSShutDelay.Value = CDec(Parameter_array_2_1(326, 0) / Parameter_array_2_1(326, 5)) 'Overspeed_Shut_Down_Delay*
        ' The three speed limits and two delays at rows 323 to 327 are all scaled. There is no
        ' separate overspeed enable row, so the row after 322 is already a limit.
        frmEngine.udOvrSpdLmit2.Value = CDec(Parameter_array_2_1(327, 0) / Parameter_array_2_1(327, 5)) 'Over_Spd_ElectROverSpd_Limit2*
        '------------ Engine => Battery voltage protections -----------
        frmEngine.cbLowBatAction.SelectedItem = GetStringFromInteger(Parameter_array_2_1(328, 0), GuiDIAAction) 'Low_Batt_Action*
        ' The battery and charge alternator actions at rows 328, 331 and 334 use GuiDIAAction, the
        ' same list as the auxiliary input actions.
        frmEngine.udLowBatTh.Value = CDec(Parameter_array_2_1(329, 0) / Parameter_array_2_1(329, 5)) 'Low_Batt_Voltage*
        frmEngine.udLowBatDelay.Value = CDec(Parameter_array_2_1(330, 0) / Parameter_array_2_1(330, 5)) 'Low_Batt_Voltage_Delay*
        frmEngine.cbHighBatAction.SelectedItem = GetStringFromInteger(Parameter_array_2_1(331, 0), GuiDIAAction) 'High_Batt_Action*
        frmEngine.udHighBatTh.Value = CDec(Parameter_array_2_1(332, 0) / Parameter_array_2_1(332, 5)) 'High_Batt_Voltage*
        frmEngine.udHighBatDelay.Value = CDec(Parameter_array_2_1(333, 0) / Parameter_array_2_1(333, 5)) 'High_Batt_Voltage_Delay*
        '------------ Engine => Charge alternator failure -----------
        frmEngine.cbCAAction.SelectedItem = GetStringFromInteger(Parameter_array_2_1(334, 0), GuiDIAAction) 'Charge_Alt_Fail_Action*
        frmEngine.udCAFailTh.Value = CDec(Parameter_array_2_1(335, 0) / Parameter_array_2_1(335, 5)) 'Charge_Alt_Fail_Voltage*
        frmEngine.udCADelay.Value = CDec(Parameter_array_2_1(336, 0) / Parameter_array_2_1(336, 5)) 'Charge_Alt_Fail_Delay*
        '------------ General => Preheat setup -----------
        frmEngine.udPHTime.Value = CDec(Parameter_array_2_1(337, 0)) 'Pre_Heat_Plate*
        frmEngine.chPHTempEn.CheckState = Parameter_array_2_1(338, 0) 'Pre_Heat_Temp_SW_En*
        ' The preheat time at row 337 and the temperature at row 339 are shown unscaled, and row
        ' 338 between them is a check box.
        frmEngine.udPHTemp.Value = CDec(Parameter_array_2_1(339, 0)) 'Pre_Heat_Temp_SW_Set*
        '------------ General => Maintenance setup -----------
        Dim strDueDate As String
        ' A fresh DateTimeFormatInfo is built here so that parsing follows the pattern set below
        ' and not the culture of the machine.
        Dim dateFormat As DateTimeFormatInfo = New DateTimeFormatInfo

        ' The day-first pattern decides how the numbers in strDueDate are read. With it, parts 5,
        ' 7 and a year are read as day 5 of month 7.
        dateFormat.ShortDatePattern = "dd/MM/yyyy"
        dateFormat.DateSeparator = "/"

        ' The due date is built from three separate rows joined with "/": day from 342, month from
        ' 343 and year from 344, with no zero padding.
        strDueDate = CStr(Parameter_array_2_1(342, 0)) & "/" & CStr(Parameter_array_2_1(343, 0)) & "/" & CStr(Parameter_array_2_1(344, 0))

        ' The maintenance action at row 340 uses GuiMaintActiv, and row 341 holds the scaled hours
        ' threshold.
        frmMaintenance.cbMnanceAction.SelectedItem = GetStringFromInteger(Parameter_array_2_1(340, 0), GuiMaintActiv) 'Maintenance_Alarm_Action*
        frmMaintenance.udMnanceHrsValue.Value = CDec(Parameter_array_2_1(341, 0) / Parameter_array_2_1(341, 5)) 'Maintenance_Alarm_Threshold*
        ' Convert.ToDateTime parses with the format set up above. A day or month of 0, or one
        ' beyond the calendar, throws a FormatException. A date outside the picker's MinDate and
        ' MaxDate also throws. Either case returns False.
        frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(strDueDate, dateFormat) 'Date display*
        '------------ Strings data -----------
        DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings(0).ToString().TrimEnd()
        ' From here on, each name box is overwritten with an entry of Aux_Inputs_Strings, which
        ' replaces the data set text set earlier. TrimEnd removes trailing white space, so "Pump
        ' " shows as "Pump". An element that is Nothing fails at ToString and sends control to the
        ' Catch.
        DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings(1).ToString().TrimEnd()
        DigitalInputs.tbDICName.Text = Aux_Inputs_Strings(2).ToString().TrimEnd()
        DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings(3).ToString().TrimEnd()
        DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings(4).ToString().TrimEnd()
        DigitalInputs.tbDI2FName.Text = Aux_Inputs_Strings(5).ToString().TrimEnd()
        DigitalInputs.tbDI2GName.Text = Aux_Inputs_Strings(6).ToString().TrimEnd()
        DigitalInputs.tbDI2HName.Text = Aux_Inputs_Strings(7).ToString().TrimEnd()
        DigitalInputs.tbDI2IName.Text = Aux_Inputs_Strings(8).ToString().TrimEnd()
        'Form Input Sensor calibration/ Low Oil Pressure 
        InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings(9).ToString().TrimEnd()
        'Form Input Sensor calibration/ Fuel level Sensor 
        InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings(10).ToString().TrimEnd()
        'Form Input Sensor calibration /Temperature input
        InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings(11).ToString().TrimEnd()
        'Form Input Sensor calibration /Speed Sensor 1
        InputSensorCalib.tbDIMName.Text = Aux_Inputs_Strings(12).ToString().TrimEnd()
        'Form Input Sensor calibration/ Speed Sensor 2
        InputSensorCalib.tbDINName.Text = Aux_Inputs_Strings(13).ToString().TrimEnd()
        'Form Input sensor calibration / Analog Input 7 
        InputSensorCalib.tbS1AuxName.Text = Aux_Inputs_Strings(14).ToString().TrimEnd()
        'Form Input sensor calibration / Analog Input 7 
        InputSensorCalib.tbS2AuxName.Text = Aux_Inputs_Strings(15).ToString().TrimEnd()
        ' Entry 16 replaces the profile id read from the table at the start, so Aux_Inputs_Strings
        ' needs at least 17 entries for this line to run.
        frmModule.tbProfileId.Text = Aux_Inputs_Strings(16).ToString().TrimEnd()
        ' Reached only when every assignment above succeeded.
        Return (True)
        Catch ex As Exception
            ' Any exception from the indexing, conversion, range checks or date parsing ends here.
            ' The exception is not rethrown or logged, so the caller only sees False and must not
            ' assume the forms are unchanged.
            Return (False)
        End Try
    End Function
End Module
