' Copies one stored configuration from table 0 of frmMain.FileSavingDataSet into the controls of
' the module, digital input, sensor calibration, output, timer, generator, mains, engine and
' maintenance forms. Each setting comes from column 3 of the row whose index is the parameter's
' position, and the same index picks a divisor in column 5 of ParameterArray_GC2111_R3 that
' converts raw numbers for display. Enumerated settings pass through
' MyFunctions.GetStringFromInteger to choose a combo box item, and flags become CheckState values.
' Custom input names are padded into myDefinitions.Aux_Inputs_Strings before they reach text
' boxes. The dataset and the parameter array must both be filled before the call.
Partial Module M_GC2111__R3
    ''' <summary>
    ''' Returns True only after every control has been assigned, and returns False as soon as any
    ''' read, conversion or assignment throws. Nothing is checked in advance. Table 0 must have rows
    ''' up to index 409, each with a column 3. The parameter array needs a column 5 for every scaled
    ''' row. Every stored value must already lie inside the range its control accepts. The sections
    ''' run top to bottom with no rollback, so after a False result the forms may show a mix of
    ''' newly loaded and earlier values.
    ''' </summary>
    Public Function InitControlsFromXML_GC2111_R3() As Boolean
        ' One Try covers the whole method, so a single bad cell stops every later section. Typical
        ' causes are a null or non-numeric cell reaching a CType or Convert call, and a negative
        ' or too large quotient passed to Convert.ToUInt16. Others are a NumericUpDown Value
        ' outside its Minimum and Maximum, a CheckState integer other than 0, 1 or 2, and a
        ' SelectedIndex beyond the combo box's item count.
        Try

            ' Four conversion patterns recur on every page. Flags are cast straight to CheckState,
            ' so 0 clears, 1 checks and 2 gives the indeterminate state. Enumerated values go
            ' through MyFunctions.GetStringFromInteger with a list number as second argument, and
            ' the returned text becomes SelectedItem. Scaled numbers are divided by the column 5
            ' divisor of their row. Here most quotients also pass through Convert.ToUInt16, which
            ' rounds half to even, so a stored 45 over a divisor of 10 gives 4.5 and shows 4. The
            ' BTS threshold keeps its fraction, and the night-mode off duration is shown raw with
            ' no divisor.
            With frmModule
                '   FileSavingDataSet.Tables(0).Rows.Item(1)(3)			Power_On_Mode		SE Name
                .cbPowerOnMode.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(1)(3), Integer), 193)

                '   FileSavingDataSet.Tables(0).Rows.Item(2)(3)			Power_On_LampTest	SE Name
                .chPowerOnLampTest.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(2)(3), Integer)
                '   FileSavingDataSet.Tables(0).Rows.Item(3)(3)			Deep_Sleep_En	SE Name
                .chDeepSleepEn.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(3)(3), Integer)

                '   FileSavingDataSet.Tables(0).Rows.Item(4)(3)			Contrast_set 	SE Name
                .udContrast.Value = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(4)(3)) / ParameterArray_GC2111_R3(4, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(5)(3)			Power_Save_Mode		SE Name
                .chPowerSaveMode.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(5)(3), Integer)
                '   FileSavingDataSet.Tables(0).Rows.Item(6)(3)			Comm_Mode			SE Name
                .cbCommMode.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(6)(3), Integer), 182)
                '   FileSavingDataSet.Tables(0).Rows.Item(7)(3)			MB_Slave			SE Name
                .udMBSlave.Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(7)(3)) / ParameterArray_GC2111_R3(7, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(8)(3)			MB_Baudrate			SE Name
                .cbMBBaudrate.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(8)(3), Integer), 184)
                '   FileSavingDataSet.Tables(0).Rows.Item(9)(3)			MB_Parity			SE Name
                .cbParityBit.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(9)(3), Integer), 198)
                '   FileSavingDataSet.Tables(0).Rows.Item(10)(3)		BTS_EN				SE Name
                .chBtsEn.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(10)(3), Integer)
                '   FileSavingDataSet.Tables(0).Rows.Item(11)(3)		BTS_Th				SE Name
                .udBtsTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(11)(3)) / ParameterArray_GC2111_R3(11, 5)
                '   FileSavingDataSet.Tables(0).Rows.Item(12)(3)		BTS_Delay			SE Name
                .udBtsDelay.Value = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(12)(3)) / ParameterArray_GC2111_R3(12, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(13)(3)		BTS_DG_Duratn		SE Name
                .udBtsDGDuratn.Value = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(13)(3)) / ParameterArray_GC2111_R3(13, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(14)(3)		Cyclic_DG_Mode		SE Name
                .cbCyclicDGMode.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(14)(3), Integer)
                '   FileSavingDataSet.Tables(0).Rows.Item(15)(3)		Cyclic_DGModeOff	SE Name
                .udCyclicDGModeOff.Value = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(15)(3)) / ParameterArray_GC2111_R3(15, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(16)(3)		Cyclic_DGModeOn		SE Name
                .udCyclicDGModeOn.Value = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(16)(3)) / ParameterArray_GC2111_R3(16, 5))

                '   FileSavingDataSet.Tables(0).Rows.Item(17)(3)		NightMode_Enable	N/A 
                .chNightModeEnable.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(17)(3), Integer)

                '   NightMode_StartTime	N/A 
                NightModeStartTime = CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(NumberOfAuxiliaryStings)(3), Integer)
                ' The start time row index is NumberOfAuxiliaryStings, not a literal, and the
                ' value packs the time as hours times 100 plus minutes. The \ operator is integer
                ' division, so dropping the last two digits leaves the hour: a stored 2145 gives
                ' 21 and 930 gives 9.
                NightModeStartHour = NightModeStartTime \ 100
                ' Mod 100 keeps the last two digits as minutes, so 2145 gives 45 and 930 gives 30.
                ' Neither part is range-checked here, so a stored 1275 yields 12 hours and 75
                ' minutes.
                NightModeStartMin = NightModeStartTime Mod 100

                ' Today is midnight of the current day, so adding the two parts gives a DateTime
                ' whose time of day is the stored start; the date part is just the day of loading.
                ' AddMinutes carries into the hour, so 12 hours and 75 minutes shows as 13:15, and
                ' 24 or more hours moves onto a later day. A result outside the picker's MinDate
                ' and MaxDate throws and ends the method with False.
                .dpNIghtModeStartTime.Value() = Today.AddHours(NightModeStartHour).AddMinutes(NightModeStartMin)

                '   FileSavingDataSet.Tables(0).Rows.Item(19)(3)		NightMode_OffDuration N/A 
                .udNIghtModeOffDuration.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(19)(3), Decimal)
            End With


            ' #######################################################################################################################################################################
            ' ##############################   Digital Inputs --> PAGE   ###########################################################################################################
            ' #######################################################################################################################################################################
            With DigitalInputs
                'TAB	=	Autoconfig in/out
                '   FileSavingDataSet.Tables(0).Rows.Item(20)(3)		DI_A_Source			SE Name
                .cbDIASource.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(20)(3), Integer), 26)
                '   FileSavingDataSet.Tables(0).Rows.Item(21)(3)		DI_A_Polarity		SE Name
                .cbDIAPolarity.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(21)(3), Integer), 166)
                '   FileSavingDataSet.Tables(0).Rows.Item(22)(3)		DI_A_Action			SE Name
                .cbDIAAction.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(22)(3), Integer), 159)
                '   FileSavingDataSet.Tables(0).Rows.Item(23)(3)		DI_A_Activation		SE Name
                .cbDIAActiv.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(23)(3), Integer), 55)
                '   FileSavingDataSet.Tables(0).Rows.Item(24)(3)		DI_A_Delay			SE Name
                .udDIADelay.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(24)(3) / ParameterArray_GC2111_R3(24, 5))

                '   FileSavingDataSet.Tables(0).Rows.Item(25)(3)		DI_B_Source			SE Name
                .cbDIBSource.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(25)(3), Integer), 26)
                '   FileSavingDataSet.Tables(0).Rows.Item(26)(3)		DI_B_Polarity		SE Name
                .cbDIBPolarity.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(26)(3), Integer), 166)
                '   FileSavingDataSet.Tables(0).Rows.Item(27)(3)		DI_B_Action			SE Name
                .cbDIBAction.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(27)(3), Integer), 159)
                '   FileSavingDataSet.Tables(0).Rows.Item(28)(3)		DI_B_Activation		SE Name
                .cbDIBActiv.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(28)(3), Integer), 55)
                '   FileSavingDataSet.Tables(0).Rows.Item(29)(3)		DI_B_Delay			SE Name
                .udDIBDelay.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(29)(3) / ParameterArray_GC2111_R3(29, 5))

                '   FileSavingDataSet.Tables(0).Rows.Item(30)(3)		DI_C_Source			SE Name
                .cbDICSource.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(30)(3), Integer), 26)
                '   FileSavingDataSet.Tables(0).Rows.Item(31)(3)		DI_C_Polarity		SE Name
                .cbDICPolarity.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(31)(3), Integer), 166)
                '   FileSavingDataSet.Tables(0).Rows.Item(32)(3)		DI_C_Action			SE Name
                .cbDICAction.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(32)(3), Integer), 159)
                '   FileSavingDataSet.Tables(0).Rows.Item(33)(3)		DI_C_Activation		SE Name
                .cbDICActiv.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(33)(3), Integer), 55)
                '   FileSavingDataSet.Tables(0).Rows.Item(34)(3)		DI_C_Delay			SE Name
                .udDICDelay.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(34)(3) / ParameterArray_GC2111_R3(34, 5))

                '   FileSavingDataSet.Tables(0).Rows.Item(35)(3)		DI_D_Source			SE Name
                .cbDIDSource.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(35)(3), Integer), 26)
                '   FileSavingDataSet.Tables(0).Rows.Item(36)(3)		DI_D_Polarity		SE Name
                .cbDIDPolarity.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(36)(3), Integer), 166)
                '   FileSavingDataSet.Tables(0).Rows.Item(37)(3)		DI_D_Action			SE Name
                .cbDIDAction.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(37)(3), Integer), 159)
                '   FileSavingDataSet.Tables(0).Rows.Item(38)(3)		DI_D_Activation		SE Name
                .cbDIDActiv.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(38)(3), Integer), 55)
                '   FileSavingDataSet.Tables(0).Rows.Item(39)(3)		DI_D_Delay			SE Name
                .udDIDDelay.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(39)(3) / ParameterArray_GC2111_R3(39, 5))

                '   FileSavingDataSet.Tables(0).Rows.Item(40)(3)		DI_E_Source			SE Name
                .cbDIESource.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(40)(3), Integer), 26)
                '   FileSavingDataSet.Tables(0).Rows.Item(41)(3)		DI_E_Polarity		SE Name
                .cbDIEPolarity.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(41)(3), Integer), 166)
                '   FileSavingDataSet.Tables(0).Rows.Item(42)(3)		DI_E_Action			SE Name
                .cbDIEAction.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(42)(3), Integer), 159)
                '   FileSavingDataSet.Tables(0).Rows.Item(43)(3)		DI_E_Activation		SE Name
                .cbDIEActiv.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(43)(3), Integer), 55)
                '   FileSavingDataSet.Tables(0).Rows.Item(44)(3)		DI_E_Delay			SE Name
                .udDIEDelay.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(44)(3) / ParameterArray_GC2111_R3(44, 5))

                '   FileSavingDataSet.Tables(0).Rows.Item(45)(3)		DI_2F_Source			SE Name
                .cbDI2FSource.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(45)(3), Integer), 26)
                '   FileSavingDataSet.Tables(0).Rows.Item(46)(3)		DI_2F_Polarity			SE Name
                .cbDI2FPolarity.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(46)(3), Integer), 166)
                '   FileSavingDataSet.Tables(0).Rows.Item(47)(3)		DI_2F_Action			SE Name
                .cbDI2FAction.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(47)(3), Integer), 159)
                '   FileSavingDataSet.Tables(0).Rows.Item(48)(3)		DI_2F_Activation		SE Name
                .cbDI2FActiv.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(48)(3), Integer), 55)
                '   FileSavingDataSet.Tables(0).Rows.Item(49)(3)		DI_2F_Delay				SE Name
                .udDI2FDelay.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(49)(3) / ParameterArray_GC2111_R3(49, 5))

                '   FileSavingDataSet.Tables(0).Rows.Item(50)(3)		DI_2G_Source			SE Name
                .cbDI2GSource.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(50)(3), Integer), 26)
                '   FileSavingDataSet.Tables(0).Rows.Item(51)(3)		DI_2G_Polarity			SE Name
                .cbDI2GPolarity.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(51)(3), Integer), 166)
                '   FileSavingDataSet.Tables(0).Rows.Item(52)(3)		DI_2G_Action			SE Name
                .cbDI2GAction.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(52)(3), Integer), 159)
                '   FileSavingDataSet.Tables(0).Rows.Item(53)(3)		DI_2G_Activation		SE Name
                .cbDI2GActiv.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(53)(3), Integer), 55)
                '   FileSavingDataSet.Tables(0).Rows.Item(54)(3)		DI_2G_Delay				SE Name
                .udDI2GDelay.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(54)(3) / ParameterArray_GC2111_R3(54, 5))

                '   FileSavingDataSet.Tables(0).Rows.Item(55)(3)		DI_2H_Source			SE Name
                .cbDI2HSource.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(55)(3), Integer), 26)
                '   FileSavingDataSet.Tables(0).Rows.Item(56)(3)		DI_2H_Polarity			SE Name
                .cbDI2HPolarity.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(56)(3), Integer), 166)
                '   FileSavingDataSet.Tables(0).Rows.Item(57)(3)		DI_2H_Action			SE Name
                .cbDI2HAction.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(57)(3), Integer), 159)
                '   FileSavingDataSet.Tables(0).Rows.Item(58)(3)		DI_2H_Activation		SE Name
                .cbDI2HActiv.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(58)(3), Integer), 55)
                '   FileSavingDataSet.Tables(0).Rows.Item(59)(3)		DI_2H_Delay				SE Name
                .udDI2HDelay.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(59)(3) / ParameterArray_GC2111_R3(59, 5))

                '   FileSavingDataSet.Tables(0).Rows.Item(60)(3)		DI_2I_Source			SE Name
                .cbDI2ISource.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(60)(3), Integer), 26)
                '   FileSavingDataSet.Tables(0).Rows.Item(61)(3)		DI_2I_Polarity			SE Name
                .cbDI2IPolarity.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(61)(3), Integer), 166)
                '   FileSavingDataSet.Tables(0).Rows.Item(62)(3)		DI_2I_Action			SE Name
                .cbDI2IAction.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(62)(3), Integer), 159)
                '   FileSavingDataSet.Tables(0).Rows.Item(63)(3)		DI_2I_Activation		SE Name
                .cbDI2IActiv.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(63)(3), Integer), 55)
                '   FileSavingDataSet.Tables(0).Rows.Item(64)(3)		DI_2I_Delay				SE Name
                .udDI2IDelay.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(64)(3) / ParameterArray_GC2111_R3(64, 5))


            End With


            ' #######################################################################################################################################################################
            ' ##############################   Input Sensor Calibration --> PAGE   ##################################################################################################
            ' #######################################################################################################################################################################
            With InputSensorCalib

                'TAB	=	LOP 1 Sensor
                '   FileSavingDataSet.Tables(0).Rows.Item(65)(3)		Analog_LOP_Res_Source		SE Name
                .cbAnalogLOPResSource.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(65)(3), Integer), 65)
                '  FileSavingDataSet.Tables(0).Rows.Item(66)(3)			LOP_Resistive_DI_Source		SE Name
                .cbLOPResistiveDISource.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(66)(3), Integer), 26)
                '  FileSavingDataSet.Tables(0).Rows.Item(67)(3)			LOP_Resistive_DI_Polarity	SE Name
                .cbLOPResistiveDIPolarity.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(67)(3), Integer), 166)
                '  FileSavingDataSet.Tables(0).Rows.Item(68)(3)			LOP_Resistive_DI_Action		SE Name
                .cbLOPResistiveDIAction.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(68)(3), Integer), 159)
                '  FileSavingDataSet.Tables(0).Rows.Item(69)(3)			LOP_Resistive_DI_Activation		SE Name
                .cbLOPResistiveDIActivation.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(69)(3), Integer), 55)
                '  FileSavingDataSet.Tables(0).Rows.Item(70)(3)			LOP_Resistive_DI_Delay		SE Name
                .udLOPResistiveDIDelay.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(70)(3) / ParameterArray_GC2111_R3(70, 5))
                '  FileSavingDataSet.Tables(0).Rows.Item(71)(3)			LOP_ShutDown_Enable			SE Name
                .chLOPShutDownEnable.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(71)(3), Integer)
                '  FileSavingDataSet.Tables(0).Rows.Item(72)(3)			LOP_ShutDown_Threshold		SE Name
                .udLOPShutDownThreshold.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(72)(3) / ParameterArray_GC2111_R3(72, 5))
                '  FileSavingDataSet.Tables(0).Rows.Item(73)(3)			LOP_LevelWarning_Enable		SE Name
                .chLOPLevelWarningEnable.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(73)(3), Integer)
                '  FileSavingDataSet.Tables(0).Rows.Item(74)(3)			LOP_Warning_Threshold		SE Name
                .udLOPWarningThreshold.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(74)(3) / ParameterArray_GC2111_R3(74, 5))

                '  FileSavingDataSet.Tables(0).Rows.Item(75)(3)			Oil_alarm					SE Name
                .chOilAlarm.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(75)(3), Integer)

                'TAB	=	Fuel
                '   FileSavingDataSet.Tables(0).Rows.Item(96)(3)		Analog_FLS_Source			SE Name
                .cbAnalogFLSSource.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(96)(3), Integer), 67)
                '   FileSavingDataSet.Tables(0).Rows.Item(97)(3)		DIH_Source					SE Name
                .cbDIHSource.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(97)(3), Integer), 26)
                '   FileSavingDataSet.Tables(0).Rows.Item(98)(3)		DIH_Polarity				SE Name
                .cbDIHPolarity.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(98)(3), Integer), 166)
                '   FileSavingDataSet.Tables(0).Rows.Item(99)(3)		DIH_Action					SE Name
                .cbDIHAction.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(99)(3), Integer), 159)
                '   FileSavingDataSet.Tables(0).Rows.Item(100)(3)		DIH_Activation				SE Name
                .cbDIHActiv.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(100)(3), Integer), 55)
                '   FileSavingDataSet.Tables(0).Rows.Item(101)(3)		DIH_Delay					SE Name
                .udDIHDelay.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(101)(3) / ParameterArray_GC2111_R3(101, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(102)(3)		FLS_Shutdown_Enable			SE Name
                .chFlsShutdownEnable.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(102)(3), Integer)
                '   FileSavingDataSet.Tables(0).Rows.Item(103)(3)		Fuel_Shutdown_Threshold		SE Name
                .udFuelShutThresh.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(103)(3) / ParameterArray_GC2111_R3(103, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(104)(3)		FLS_Warning_Enable			SE Name
                .chFlsWarningEnable.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(104)(3), Integer)
                '   FileSavingDataSet.Tables(0).Rows.Item(105)(3)		Fuel_Not_Threshold			SE Name
                .udFuelNotThresh.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(105)(3) / ParameterArray_GC2111_R3(105, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(106)(3)		Fuel_Cap					SE Name
                .udFuelCap.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(106)(3) / ParameterArray_GC2111_R3(106, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(107)(3)		Fuel_Theft_Alarm			SE Name
                .chFuelTheftAlarm.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(107)(3), Integer)
                '   FileSavingDataSet.Tables(0).Rows.Item(108)(3)		Fuel_Theft_Th		SE Name
                .udFuelTheftTh.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(108)(3) / ParameterArray_GC2111_R3(108, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(109)(3)		Fuel_Consumptn	SE Name
                .udFuelConsumptn.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(109)(3) / ParameterArray_GC2111_R3(109, 5))

                'TAB	=	Eng temp
                '   FileSavingDataSet.Tables(0).Rows.Item(131)(3)		Analog_HWT_Source			SE Name
                .cbAnalogHwtSource.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(131)(3), Integer), 68)
                '   FileSavingDataSet.Tables(0).Rows.Item(132)(3)		HWT_DI_Source				SE Name
                .cbEngineTempDISource.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(132)(3), Integer), 26)
                '   FileSavingDataSet.Tables(0).Rows.Item(133)(3)		HWT_DI_Polarity				SE Name
                .cbEngineTempDIPolarity.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(133)(3), Integer), 166)
                '   FileSavingDataSet.Tables(0).Rows.Item(134)(3)		HWT_DI_Action				SE Name
                .cbEngineTempDIAction.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(134)(3), Integer), 159)
                '   FileSavingDataSet.Tables(0).Rows.Item(135)(3)		HWT_DI_Activation			SE Name
                .cbEngineTempDIActivation.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(135)(3), Integer), 55)
                '   FileSavingDataSet.Tables(0).Rows.Item(136)(3)		HWT_DI_Delay				SE Name
                .udEngineTempDIDelay.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(136)(3) / ParameterArray_GC2111_R3(136, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(137)(3)		TempAction					SE Name
                .cbTempAction.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(137)(3), Integer), 153)
                '   FileSavingDataSet.Tables(0).Rows.Item(138)(3)		TempThres					SE Name
                .udTempThres.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(138)(3) / ParameterArray_GC2111_R3(138, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(139)(3)		Water

                '   CktFaultWarningAlarm		SE Name
                .chHwtCircuitFaultWarningAlarm.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(139)(3), Integer)

                'TAB	=	S1
                '   FileSavingDataSet.Tables(0).Rows.Item(160)(3)		S1_Sensor_Selection			SE Name
                .cbS1SensorSelection.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(160)(3), Integer), 75)
                '   FileSavingDataSet.Tables(0).Rows.Item(161)(3)		DIM_Source					SE Name
                .cbDIMSource.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(161)(3), Integer), 26)
                '   FileSavingDataSet.Tables(0).Rows.Item(162)(3)		DIM_Polarity				SE Name
                .cbDIMPolarity.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(162)(3), Integer), 166)
                '   FileSavingDataSet.Tables(0).Rows.Item(163)(3)		DIM_Action					SE Name
                .cbDIMAction.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(163)(3), Integer), 159)
                '   FileSavingDataSet.Tables(0).Rows.Item(164)(3)		DIM_Activation				SE Name
                .cbDIMActiv.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(164)(3), Integer), 55)
                '   FileSavingDataSet.Tables(0).Rows.Item(165)(3)		DIM_Delay					SE Name
                .udDIMDelay.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(165)(3) / ParameterArray_GC2111_R3(165, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(166)(3)		S1_Shelter_high_threshold	SE Name
                .udS1ShelterHighThreshold.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(166)(3) / ParameterArray_GC2111_R3(166, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(167)(3)		S1_Shelter_low_threshold	SE Name
                .udS1ShelterLowThreshold.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(167)(3) / ParameterArray_GC2111_R3(167, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(168)(3)		S1_Shelter_monitoring_delay	SE Name
                .udS1ShelterMonitoringDelay.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(168)(3) / ParameterArray_GC2111_R3(168, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(169)(3)		S1_Shelter_DG_Run_Duration	SE Name
                .udS1ShelterDGRunDuration.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(169)(3) / ParameterArray_GC2111_R3(169, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(170)(3)		S1_Shelter_Disconnection_Notification	SE Name
                .chS1ShelterNotification.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(170)(3), Integer)

                'TAB	=	S2
                '   FileSavingDataSet.Tables(0).Rows.Item(191)(3)		S2_Sensor_Selection			SE Name
                .cbS2SensorSelection.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(191)(3), Integer), 63)
                '   FileSavingDataSet.Tables(0).Rows.Item(192)(3)		DIN_Source					SE Name
                .cbDINSource.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(192)(3), Integer), 26)
                '   FileSavingDataSet.Tables(0).Rows.Item(193)(3)		DIN_Polarity				SE Name
                .cbDINPolarity.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(193)(3), Integer), 166)
                '   FileSavingDataSet.Tables(0).Rows.Item(194)(3)		DIN_Action					SE Name
                .cbDINAction.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(194)(3), Integer), 159)
                '   FileSavingDataSet.Tables(0).Rows.Item(195)(3)		DIN_Activation				SE Name
                .cbDINActiv.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(195)(3), Integer), 55)
                '   FileSavingDataSet.Tables(0).Rows.Item(196)(3)		DIN_Delay					SE Name
                .udDINDelay.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(196)(3) / ParameterArray_GC2111_R3(196, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(197)(3)		S2_Action					SE Name
                .cbS2Action.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(197)(3), Integer), 154)
                '   FileSavingDataSet.Tables(0).Rows.Item(198)(3)		S2_Threshold				SE Name
                .udS2Threshold.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(198)(3) / ParameterArray_GC2111_R3(198, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(199)(3)		S2_Threshold_Type			SE Name
                .cbS2ThresholdType.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(199)(3), Integer), 203)
                '   FileSavingDataSet.Tables(0).Rows.Item(200)(3)		S2_Ckt_Fault_Alarm			SE Name
                .chS2CktAlarm.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(200)(3), Integer)

                'TAB	=	LOP 2
                '   FileSavingDataSet.Tables(0).Rows.Item(221)(3)		LOP_Curr_Selectn			SE Name
                .cbLOPCurrSelectn.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(221)(3), Integer), 64)
                '   FileSavingDataSet.Tables(0).Rows.Item(222)(3)		DIO_Source					SE Name
                .cbDIOSource.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(222)(3), Integer), 26)
                '   FileSavingDataSet.Tables(0).Rows.Item(223)(3)		DIO_Polarity				SE Name
                .cbDIOPolarity.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(223)(3), Integer), 166)
                '   FileSavingDataSet.Tables(0).Rows.Item(224)(3)		DIO_Action					SE Name
                .cbDIOAction.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(224)(3), Integer), 159)
                '   FileSavingDataSet.Tables(0).Rows.Item(225)(3)		DIO_Activation				SE Name
                .cbDIOActivation.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(225)(3), Integer), 55)
                '   FileSavingDataSet.Tables(0).Rows.Item(226)(3)		DIO_Delay					SE Name
                .udDIODelay.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(226)(3) / ParameterArray_GC2111_R3(226, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(227)(3)		LOP_Cur_ShuEn				SE Name
                .chLOPCurShtEn.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(227)(3), Integer)
                '   FileSavingDataSet.Tables(0).Rows.Item(228)(3)		LOP_Cur_ShuThresh			SE Name
                .udLOPCurShtThresh.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(228)(3) / ParameterArray_GC2111_R3(228, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(229)(3)		LOP_Cur_WarnEn				SE Name
                .chLOPCurWarnEn.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(229)(3), Integer)
                '   FileSavingDataSet.Tables(0).Rows.Item(230)(3)		LOP_Cur_WarnThresh			SE Name
                .udLOPCurWarnThresh.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(230)(3) / ParameterArray_GC2111_R3(230, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(231)(3)		LOP_Cur_Ckt_Alarm			SE Name
                .chLOPCurCktAlarm.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(231)(3), Integer)


                'TAB	=	S4
                '   FileSavingDataSet.Tables(0).Rows.Item(252)(3)		S4_Sensor_Selection			SE Name
                .cbS4SensorSelection.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(252)(3), Integer), 74)
                '   FileSavingDataSet.Tables(0).Rows.Item(253)(3)		S4_Digital_Input_Source		SE Name
                .cbS4DigitalInputSource.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(253)(3), Integer), 26)
                '   FileSavingDataSet.Tables(0).Rows.Item(254)(3)		S4_Digital_Input_Polarity	SE Name
                .cbS4DigitalInputPolarity.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(254)(3), Integer), 166)
                '   FileSavingDataSet.Tables(0).Rows.Item(255)(3)		S4_Digital_Input_Action		SE Name
                .cbS4DigitalInputAction.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(255)(3), Integer), 159)
                '   FileSavingDataSet.Tables(0).Rows.Item(256)(3)		S4_Digital_Input_Activation	SE Name
                .cbS4DigitalInputActivation.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(256)(3), Integer), 55)
                '   FileSavingDataSet.Tables(0).Rows.Item(257)(3)		S4_Digital_Input_Delay		SE Name
                .udS4DigitalInputDelay.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(257)(3) / ParameterArray_GC2111_R3(257, 5))

            End With

            ' Fills six ten-point calibration tables whose x and y values alternate in consecutive
            ' rows. Point ii reads x from base + 2 * ii and y from the row after it, so for ii = 3
            ' the engine temperature pair is rows 146 and 147, and ii = 9 reaches 158 and 159. The
            ' bases are 140, 111, 76, 171, 201 and 232, and each table ends just before the next
            ' single-value row. Every x is rounded to UInt16 without scaling. Engine temperature
            ' and S1 y values have 273 subtracted, so a stored 298 shows 25, and the other y
            ' values use their row's divisor.
            For ii = 0 To 9
                'TAB	=	LOP
                '   FileSavingDataSet.Tables(0).Rows.Item(140) To FileSavingDataSet.Tables(0).Rows.Item(149)(3)		T-Coeff x i
                InputSensorCalib.tbETx(ii).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(140 + 2 * ii)(3)))
                '   FileSavingDataSet.Tables(0).Rows.Item(141) To FileSavingDataSet.Tables(0).Rows.Item(150)(3)		T-Offset x i
                InputSensorCalib.tbETy(ii).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(141 + 2 * ii)(3)) - 273

                '   FileSavingDataSet.Tables(0).Rows.Item(111) To FileSavingDataSet.Tables(0).Rows.Item(120)(3)		Fuel_x i
                InputSensorCalib.tbFLSx(ii).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(111 + 2 * ii)(3)))
                '   FileSavingDataSet.Tables(0).Rows.Item(112) To FileSavingDataSet.Tables(0).Rows.Item(121)(3)		Fuel_y  x i
                InputSensorCalib.tbFLSy(ii).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(112 + 2 * ii)(3)) / ParameterArray_GC2111_R3(112 + 2 * ii, 5)

                '   FileSavingDataSet.Tables(0).Rows.Item(76) To FileSavingDataSet.Tables(0).Rows.Item(85)(3)		Resistance x i
                InputSensorCalib.tbLOPx(ii).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(76 + 2 * ii)(3)))
                '   FileSavingDataSet.Tables(0).Rows.Item(77) To FileSavingDataSet.Tables(0).Rows.Item(86)(3)		Pressure x i
                InputSensorCalib.tbLOPy(ii).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(77 + 2 * ii)(3)) / ParameterArray_GC2111_R3(77 + 2 * ii, 5)

                '   FileSavingDataSet.Tables(0).Rows.Item(171) To FileSavingDataSet.Tables(0).Rows.Item(180)(3)		S1 coeff x i 
                InputSensorCalib.tbS1x(ii).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(171 + 2 * ii)(3)))
                '   FileSavingDataSet.Tables(0).Rows.Item(172) To FileSavingDataSet.Tables(0).Rows.Item(181)(3)		S1 coeff y i
                InputSensorCalib.tbS1y(ii).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(172 + 2 * ii)(3)) - 273

                '   FileSavingDataSet.Tables(0).Rows.Item(201) To FileSavingDataSet.Tables(0).Rows.Item(210)(3)		S2 coeff x i 
                InputSensorCalib.tbS2x(ii).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(201 + 2 * ii)(3)))
                '   FileSavingDataSet.Tables(0).Rows.Item(202) To FileSavingDataSet.Tables(0).Rows.Item(211)(3)		S2 coeff y i
                InputSensorCalib.tbS2y(ii).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(202 + 2 * ii)(3)) / ParameterArray_GC2111_R3(202 + 2 * ii, 5)

                '   FileSavingDataSet.Tables(0).Rows.Item(232) To FileSavingDataSet.Tables(0).Rows.Item(241)(3)		LOP current x i
                InputSensorCalib.tbLOPCurrx(ii).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(232 + 2 * ii)(3)))
                '   FileSavingDataSet.Tables(0).Rows.Item(233) To FileSavingDataSet.Tables(0).Rows.Item(242)(3)		LOP current y i
                InputSensorCalib.tbLOPCurry(ii).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(233 + 2 * ii)(3)) / ParameterArray_GC2111_R3(233 + 2 * ii, 5)

            Next


            ' #######################################################################################################################################################################
            ' ##############################   Outputs --> PAGE   ###################################################################################################################
            ' #######################################################################################################################################################################
            With frmOutputs
                'TAB	=	Relays A~L
                '   FileSavingDataSet.Tables(0).Rows.Item(258)(3)		DO_A_Source				SE Name
                .cbDOASource.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(258)(3), Integer), 122)
                '   FileSavingDataSet.Tables(0).Rows.Item(260)(3)		DO_B_Source				SE Name
                .cbDOBSource.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(260)(3), Integer), 122)
                '   FileSavingDataSet.Tables(0).Rows.Item(262)(3)		DO_C_Source				SE Name
                .cbDOCSource.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(262)(3), Integer), 122)
                '   FileSavingDataSet.Tables(0).Rows.Item(264)(3)		DO_D_Source				SE Name
                .cbDODSource.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(264)(3), Integer), 122)
                '   FileSavingDataSet.Tables(0).Rows.Item(266)(3)		DO_E_Source				SE Name
                .cbDOESource.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(266)(3), Integer), 122)
                '   FileSavingDataSet.Tables(0).Rows.Item(268)(3)		DO_F_Source				SE Name
                .cbDOFSource.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(268)(3), Integer), 122)
                '   FileSavingDataSet.Tables(0).Rows.Item(270)(3)		DO_G_Source				SE Name
                .cbDOGSource.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(270)(3), Integer), 122)
                '   FileSavingDataSet.Tables(0).Rows.Item(272)(3)		DO_PFC_A_Source			SE Name
                .cbDOPfcASource.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(272)(3), Integer), 122)
                '   FileSavingDataSet.Tables(0).Rows.Item(274)(3)		DO_PFC_B_Source			SE Name
                .cbDOPfcBSource.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(274)(3), Integer), 122)

                '   FileSavingDataSet.Tables(0).Rows.Item(259)(3)		DO_A_Polarity				SE Name
                .cbDOAPol.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(259)(3), Integer), 167)
                '   FileSavingDataSet.Tables(0).Rows.Item(261)(3)		DO_B_Polarity				SE Name
                .cbDOBPol.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(261)(3), Integer), 167)
                '   FileSavingDataSet.Tables(0).Rows.Item(263)(3)		DO_C_Polarity				SE Name
                .cbDOCPol.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(263)(3), Integer), 167)
                '   FileSavingDataSet.Tables(0).Rows.Item(265)(3)		DO_D_Polarity				SE Name
                .cbDODPol.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(265)(3), Integer), 167)
                '   FileSavingDataSet.Tables(0).Rows.Item(267)(3)		DO_E_Polarity				SE Name
                .cbDOEPol.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(267)(3), Integer), 167)
                '   FileSavingDataSet.Tables(0).Rows.Item(269)(3)		DO_F_Polarity				SE Name
                .cbDOFPol.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(269)(3), Integer), 167)
                '   FileSavingDataSet.Tables(0).Rows.Item(271)(3)		DO_G_Polarity				SE Name
                .cbDOGPol.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(271)(3), Integer), 167)
                '   FileSavingDataSet.Tables(0).Rows.Item(273)(3)		DO_PFC_A_Polarity			SE Name
                .cbDOPfcAPol.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(273)(3), Integer), 167)
                '   FileSavingDataSet.Tables(0).Rows.Item(275)(3)		DO_PFC_B_Polarity			SE Name
                .cbDOPfcBPol.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(275)(3), Integer), 167)

            End With

            ' #######################################################################################################################################################################
            ' ##############################   Timers --> PAGE   ####################################################################################################################
            ' #######################################################################################################################################################################
            With frmTimers
                'TAB	=	DG Timers
                '   FileSavingDataSet.Tables(0).Rows.Item(276)(3)		Crank_time					SE Name
                .udCrankTime.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(276)(3) / ParameterArray_GC2111_R3(276, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(277)(3)		Crank_Rest					SE Name
                .udCrankRest.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(277)(3) / ParameterArray_GC2111_R3(277, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(278)(3)		Man_Start_Del				SE Name
                .udManStartDelay.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(278)(3) / ParameterArray_GC2111_R3(278, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(279)(3)		AutoStartDelay				SE Name
                .udAutoStartDelay.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(279)(3) / ParameterArray_GC2111_R3(279, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(280)(3)		Mon_On						SE Name
                .udMonOn.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(280)(3) / ParameterArray_GC2111_R3(280, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(281)(3)		Mains_Trans 				SE Name
                .udMainsTrans.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(281)(3) / ParameterArray_GC2111_R3(281, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(282)(3)		Gen Trans					SE Name
                .udGenTrans.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(282)(3) / ParameterArray_GC2111_R3(282, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(283)(3)		WarmUp_Delay 				SE Name
                .udWarmUpDelay.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(283)(3) / ParameterArray_GC2111_R3(283, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(284)(3)		Return_Delay 				SE Name
                .udReturnDelay.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(284)(3) / ParameterArray_GC2111_R3(284, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(285)(3)		Cool_Time					SE Name
                .udCoolTime.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(285)(3) / ParameterArray_GC2111_R3(285, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(287)(3)		StopSol						SE Name
                .udStopSol.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(287)(3) / ParameterArray_GC2111_R3(287, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(286)(3)		FailStop					SE Name
                .udFailStop.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(286)(3) / ParameterArray_GC2111_R3(286, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(288)(3)		TransTime					SE Name
                .udTransTime.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(288)(3) / ParameterArray_GC2111_R3(288, 5))

                'TAB	=	GenSet Timers
                '   FileSavingDataSet.Tables(0).Rows.Item(289)(3)		PowerSave					SE Name
                .udPowerSave.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(289)(3) / ParameterArray_GC2111_R3(289, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(290)(3)		PageDisplay					SE Name
                .udPageDisplay.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(290)(3) / ParameterArray_GC2111_R3(290, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(291)(3)		Deep_Sleep					SE Name
                .udDeepSleep.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(291)(3) / ParameterArray_GC2111_R3(291, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(292)(3)		Aud_Alarm					SE Name
                .udAudAlarm.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(292)(3) / ParameterArray_GC2111_R3(292, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(293)(3)		TestMode					SE Name
                .udTestMode.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(293)(3) / ParameterArray_GC2111_R3(293, 5))

            End With


            ' #######################################################################################################################################################################
            ' ##############################   Generator --> PAGE   #################################################################################################################
            ' #######################################################################################################################################################################
            With frmGenerator

                'TAB	=	Gen set
                '   FileSavingDataSet.Tables(0).Rows.Item(294)(3)		Alt_Freq_Fit				N/A 
                If (frmMain.FileSavingDataSet.Tables(0).Rows.Item(294)(3) = 1) Then
                    ' Only a stored value equal to 1 selects Yes; 0, 2 or any other number falls
                    ' to the Else branch and selects No. Both buttons of the pair are written in
                    ' each branch, so the outcome does not depend on whether the two radio buttons
                    ' share a container that unchecks the partner automatically.
                    .rbAltFitYes.Checked = True
                    ' Clearing No here keeps the pair consistent when a previous load had left No
                    ' checked.
                    .rbAltFitNo.Checked = False
                Else
                    ' Clearing Yes makes sure a Yes from an earlier load does not survive when the
                    ' new value is anything other than 1.
                    .rbAltFitYes.Checked = False
                    ' No becomes the selection for every stored value other than exactly 1, such
                    ' as 0 or 2.
                    .rbAltFitNo.Checked = True
                End If
                '   FileSavingDataSet.Tables(0).Rows.Item(295)(3)		Alt_Excit_Pole				N/A 
                .cbPoles.SelectedIndex = (CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(295)(3), Integer))
                '   FileSavingDataSet.Tables(0).Rows.Item(296)(3)		ACSystem					SE Name
                .cbACSys.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(296)(3), Integer), 194)
                '   FileSavingDataSet.Tables(0).Rows.Item(297)(3)		Load_Volt					SE Name
                .udLoadVolt.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(297)(3) / ParameterArray_GC2111_R3(297, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(298)(3)		Load_Freq					SE Name
                .udLoadFreq.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(298)(3) / ParameterArray_GC2111_R3(298, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(299)(3)		Alt_PhRev_Detection			N/A 
                .chAltPhRevDetection.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(299)(3), Integer)
                '   FileSavingDataSet.Tables(0).Rows.Item(300)(3)		DG_ph_rot_act				SE Name
                .cbDGPhaseRotAct.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(300)(3), Integer), 159)
                '   FileSavingDataSet.Tables(0).Rows.Item(301)(3)		LM_Auto_Load_tfr			SE Name
                .cbLMAutoLoadTfr.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(301)(3), Integer)

                'TAB	=	Wave forms
                '   FileSavingDataSet.Tables(0).Rows.Item(302)(3)		Alt_Wave_Detection			N/A 
                .chAltWaveDetection.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(302)(3), Integer)

                'UV
                '   FileSavingDataSet.Tables(0).Rows.Item(303)(3)		UV_Shut_En					N/A 
                .chUVShut.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(303)(3), Integer)
                '   FileSavingDataSet.Tables(0).Rows.Item(304)(3)		UV_Shut_Th					SE Name
                .udUVShutTh.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(304)(3) / ParameterArray_GC2111_R3(304, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(305)(3)		UV_Warn_En					N/A 
                .chUVWar.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(305)(3), Integer)
                '   FileSavingDataSet.Tables(0).Rows.Item(306)(3)		UV_Warn_Th					SE Name
                .udUVWarTh.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(306)(3) / ParameterArray_GC2111_R3(306, 5))

                'OV
                '   FileSavingDataSet.Tables(0).Rows.Item(307)(3)		OV_Shut_En					N/A 
                .chOVShut.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(307)(3), Integer)
                '   FileSavingDataSet.Tables(0).Rows.Item(308)(3)		OV_Shut_Th					SE Name
                .udOVShutTh.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(308)(3) / ParameterArray_GC2111_R3(308, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(309)(3)		OV_Warn_En					N/A 
                .chOVWar.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(309)(3), Integer)
                '   FileSavingDataSet.Tables(0).Rows.Item(310)(3)		OV_Warn_Th					SE Name
                .udOVWarTh.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(310)(3) / ParameterArray_GC2111_R3(310, 5))

                'UF
                '   FileSavingDataSet.Tables(0).Rows.Item(311)(3)		UF_Shut_En					N/A 
                .chUFShut.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(311)(3), Integer)
                '   FileSavingDataSet.Tables(0).Rows.Item(312)(3)		UF_Shut_Th					SE Name
                .udUFShutTh.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(312)(3) / ParameterArray_GC2111_R3(312, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(313)(3)		UF_Warn_En					N/A 
                .chUFWar.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(313)(3), Integer)
                '   FileSavingDataSet.Tables(0).Rows.Item(314)(3)		UF_Warn_Th					SE Name
                .udUFWarTh.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(314)(3) / ParameterArray_GC2111_R3(314, 5))

                'OF
                '   FileSavingDataSet.Tables(0).Rows.Item(315)(3)		OF_Shut_En					N/A 
                .chOFShut.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(315)(3), Integer)
                '   FileSavingDataSet.Tables(0).Rows.Item(316)(3)		OF_Shut_Th					SE Name
                .udOFShutTh.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(316)(3) / ParameterArray_GC2111_R3(316, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(317)(3)		OF_Warn_En					N/A 
                .chOFWar.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(317)(3), Integer)
                '   FileSavingDataSet.Tables(0).Rows.Item(318)(3)		OF_Warn_Th					SE Name
                .udOFWarTh.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(318)(3) / ParameterArray_GC2111_R3(318, 5))

                'TAB	=	Overcurr
                '   FileSavingDataSet.Tables(0).Rows.Item(319)(3)		CT_Pri						SE Name
                .udCTPri.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(319)(3) / ParameterArray_GC2111_R3(319, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(320)(3)		OC_Action					SE Name
                .cbOCAction.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(320)(3), Integer), 154)
                '   FileSavingDataSet.Tables(0).Rows.Item(321)(3)		OC_Th						SE Name
                .udOCTh.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(321)(3) / ParameterArray_GC2111_R3(321, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(322)(3)		OC_Delay					SE Name
                .udOCDelay.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(322)(3) / ParameterArray_GC2111_R3(322, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(323)(3)		CT_Calib_Fac				SE Name
                .udCTCalibFac.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(323)(3) / ParameterArray_GC2111_R3(323, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(324)(3)		CT_Location					SE Name
                .cbCTLocation.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(324)(3), Integer), 169)

                'TAB	=	Fan curr alarm
                '   FileSavingDataSet.Tables(0).Rows.Item(325)(3)		Fan_Curr_Mon_Enable			N/A 
                .chFanCurrMonEnable.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(325)(3), Integer)
                '   FileSavingDataSet.Tables(0).Rows.Item(326)(3)		Fan_CT_Ratio				SE Name
                .udFanCtRatio.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(326)(3) / ParameterArray_GC2111_R3(326, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(328)(3)		Fan_High_Action				SE Name
                .cbFanHighAction.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(328)(3), Integer), 159)
                '   FileSavingDataSet.Tables(0).Rows.Item(327)(3)		Fan_High_Threshold			SE Name
                .udFanHighThreshold.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(327)(3) / ParameterArray_GC2111_R3(327, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(330)(3)		Fan_Low_Action				SE Name
                .cbFanLowAction.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(330)(3), Integer), 159)
                '   FileSavingDataSet.Tables(0).Rows.Item(329)(3)		Fan_Low_Threshold			SE Name
                .udFanLowThreshold.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(329)(3) / ParameterArray_GC2111_R3(329, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(331)(3)		Fan_Curr_Delay				SE Name
                .udFanCurrDelay.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(331)(3) / ParameterArray_GC2111_R3(331, 5))

                'TAB	=	Load Grad
                '   FileSavingDataSet.Tables(0).Rows.Item(332)(3)		Gen_Rate					SE Name
                .udGenRate.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(332)(3) / ParameterArray_GC2111_R3(332, 5))

                'TAB	=	Overload
                '   FileSavingDataSet.Tables(0).Rows.Item(333)(3)		OL_Action					SE Name
                .cbOLAction.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(333)(3), Integer), 154)
                '   FileSavingDataSet.Tables(0).Rows.Item(334)(3)		Load_Mon_Th					SE Name
                .udLoadMonTh.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(334)(3) / ParameterArray_GC2111_R3(334, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(335)(3)		OL_Delay					SE Name
                .udOLDelay.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(335)(3) / ParameterArray_GC2111_R3(335, 5))

                'TAB	=	Asymmetry
                '   FileSavingDataSet.Tables(0).Rows.Item(336)(3)		Load_Unbal_Action_1			SE Name
                .cbLoadUnbalAction1.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(336)(3), Integer), 159)
                '   FileSavingDataSet.Tables(0).Rows.Item(337)(3)		Load_Unbal_Th_1				SE Name
                .udLoadUnbalTh1.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(337)(3) / ParameterArray_GC2111_R3(337, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(338)(3)		Load_Unbal_Delay_1			SE Name
                .udLoadUnbalDelay1.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(338)(3) / ParameterArray_GC2111_R3(338, 5))

            End With

            'Mains
            With frmMains
                '   FileSavingDataSet.Tables(0).Rows.Item(339)(3)		Mains_Mon_En				N/A 
                .chMainsMonEn.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(339)(3), Integer)
                '   FileSavingDataSet.Tables(0).Rows.Item(340)(3)		Mains_Sys					SE Name
                .cbMainsSys11.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(340)(3), Integer), 194)
                '   FileSavingDataSet.Tables(0).Rows.Item(341)(3)		Mains_PhRev_Detection		N/A
                .cbMainsPhRevDetection.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(341)(3), Integer)
                '   FileSavingDataSet.Tables(0).Rows.Item(342)(3)		Mains_ph_Rot_act			SE Name
                .cbMainsPhaseRotAct.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(342)(3), Integer), 156)
                '   FileSavingDataSet.Tables(0).Rows.Item(343)(3)		UV_En						N/A 
                .chUVEnable.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(343)(3), Integer)
                '   FileSavingDataSet.Tables(0).Rows.Item(344)(3)		UV_Trip						SE Name
                .udUVTrip.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(344)(3) / ParameterArray_GC2111_R3(344, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(345)(3)		UV_Return					SE Name
                .udUVReturn.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(345)(3) / ParameterArray_GC2111_R3(345, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(346)(3)		OV_En						N/A 
                .chOVEnable.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(346)(3), Integer)
                '   FileSavingDataSet.Tables(0).Rows.Item(347)(3)		OV_Trip						SE Name
                .udOVTrip.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(347)(3) / ParameterArray_GC2111_R3(347, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(348)(3)		OV_Return					SE Name
                .udOVReturn.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(348)(3) / ParameterArray_GC2111_R3(348, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(349)(3)		UF_En						N/A 
                .chUFEnable.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(349)(3), Integer)
                '   FileSavingDataSet.Tables(0).Rows.Item(350)(3)		UF_Trip						SE Name
                .udUFTrip.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(350)(3) / ParameterArray_GC2111_R3(350, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(351)(3)		UF_Return					SE Name
                .udUFReturn.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(351)(3) / ParameterArray_GC2111_R3(351, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(352)(3)		OF_En						N/A 
                .chOFEnable.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(352)(3), Integer)
                '   FileSavingDataSet.Tables(0).Rows.Item(353)(3)		OF_Trip						SE Name
                .udOFTrip.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(353)(3) / ParameterArray_GC2111_R3(353, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(354)(3)		OF_Return					SE Name
                .udOFReturn.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(354)(3) / ParameterArray_GC2111_R3(354, 5))

            End With

            ' #######################################################################################################################################################################
            ' ##############################   Engine --> PAGE   ####################################################################################################################
            ' #######################################################################################################################################################################
            With frmEngine

                '   FileSavingDataSet.Tables(0).Rows.Item(355)(3)		Start_Attempts				SE Name
                .udStartAttempts.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(355)(3))

                'TAB	=	Presence Monitoring

                '   FileSavingDataSet.Tables(0).Rows.Item(356)(3)		DisOil_En					N/A 
                .chDisOil.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(356)(3), Integer)
                '   FileSavingDataSet.Tables(0).Rows.Item(357)(3)		DisOil_Th					SE Name
                .udDisOilTh.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(357)(3) / ParameterArray_GC2111_R3(357, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(358)(3)		Pres_Mon_Start_Switch		N/A 
                .chPresMonStartSwitch.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(358)(3), Integer)
                '   FileSavingDataSet.Tables(0).Rows.Item(359)(3)		Pres_Mon_Start_Sensor		N/A 
                .chPresMonStartSensor.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(359)(3), Integer)
                '   FileSavingDataSet.Tables(0).Rows.Item(360)(3)		DisOil_En_Switch			N/A 
                .chDisOilSwitch.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(360)(3), Integer)
                '   FileSavingDataSet.Tables(0).Rows.Item(361)(3)		PresTranTime				SE Name
                .udPresTranTime.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(361)(3) / ParameterArray_GC2111_R3(361, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(362)(3)		Dis_Freq					SE Name
                .udDisFreq.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(362)(3) / ParameterArray_GC2111_R3(362, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(363)(3)		Dis_Speed					SE Name
                .udDisSpeed.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(363)(3) / ParameterArray_GC2111_R3(363, 5))

                'TAB	=	Charge

                '   FileSavingDataSet.Tables(0).Rows.Item(364)(3)		CA_Selection				N/A 
                .cbChrgAltVolten.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(364)(3), Integer)
                '   FileSavingDataSet.Tables(0).Rows.Item(365)(3)		CA_Volt_Th					SE Name
                .udChrgAltVoltThresh.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(365)(3) / ParameterArray_GC2111_R3(365, 5))

                'TAB	=	Overspeed

                '   FileSavingDataSet.Tables(0).Rows.Item(366)(3)		Eng_Speed					SE Name
                .cbEngineSpeed.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(366)(3), Integer), 175)

                '   FileSavingDataSet.Tables(0).Rows.Item(367)(3)		Teeth						SE Name
                .udTeeth.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(367)(3) / ParameterArray_GC2111_R3(367, 5))

                '   FileSavingDataSet.Tables(0).Rows.Item(368)(3)		US_Shut_En					N/A 
                .chUSShut.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(368)(3), Integer)
                '   FileSavingDataSet.Tables(0).Rows.Item(369)(3)		US_Shut_Th					SE Name
                .udUSShutTh.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(369)(3) / ParameterArray_GC2111_R3(369, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(370)(3)		US_Shut_Delay				SE Name
                .udUSShutDelay.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(370)(3) / ParameterArray_GC2111_R3(370, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(371)(3)		OS_Shut_Th					SE Name
                .udOSShutTh.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(371)(3) / ParameterArray_GC2111_R3(371, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(372)(3)		OS_Shut_Delay				SE Name
                .udOSShutDelay.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(372)(3) / ParameterArray_GC2111_R3(372, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(373)(3)		OvrSpdLmit2					SE Name
                .udOvrSpdLmit2.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(373)(3) / ParameterArray_GC2111_R3(373, 5))

                'TAB	=	Low Battery
                '   FileSavingDataSet.Tables(0).Rows.Item(374)(3)		Low_Bat_Action				SE Name
                .cbLowBatAction.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(374)(3), Integer), 159)
                '   FileSavingDataSet.Tables(0).Rows.Item(375)(3)		Low_Bat_Th					SE Name
                .udLowBatTh.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(375)(3) / ParameterArray_GC2111_R3(375, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(376)(3)		Low_Bat_Delay				SE Name
                .udLowBatDelay.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(376)(3) / ParameterArray_GC2111_R3(376, 5))

                'TAB	=	High Battery
                '   FileSavingDataSet.Tables(0).Rows.Item(377)(3)		High_Bat_Action				SE Name
                .cbHighBatAction.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(377)(3), Integer), 159)
                '   FileSavingDataSet.Tables(0).Rows.Item(378)(3)		High_Bat_Th					SE Name
                .udHighBatTh.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(378)(3) / ParameterArray_GC2111_R3(378, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(379)(3)		High_Bat_Delay				SE Name
                .udHighBatDelay.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(379)(3) / ParameterArray_GC2111_R3(379, 5))

                'TAB	=	Crank Alarm
                '   FileSavingDataSet.Tables(0).Rows.Item(380)(3)		CA_Action					SE Name
                .cbCAAction.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(380)(3), Integer), 159)
                '   FileSavingDataSet.Tables(0).Rows.Item(381)(3)		CA_Fail_Th					SE Name
                .udCAFailTh.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(381)(3) / ParameterArray_GC2111_R3(381, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(382)(3)		CA_Delay					SE Name
                .udCADelay.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(382)(3) / ParameterArray_GC2111_R3(382, 5))

                'TAB	=	Preheat
                '   FileSavingDataSet.Tables(0).Rows.Item(383)(3)		PH_Time						SE Name
                .udPHTime.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(383)(3) / ParameterArray_GC2111_R3(383, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(384)(3)		PH_Temp_En					N/A 
                .chPHTempEn.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(384)(3), Integer)
                '   FileSavingDataSet.Tables(0).Rows.Item(385)(3)		PH_Temp						SE Name
                .udPHTemp.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(385)(3) / ParameterArray_GC2111_R3(385, 5))

            End With

            ' #######################################################################################################################################################################
            ' ##############################   Maintenance --> PAGE   ###############################################################################################################
            ' #######################################################################################################################################################################
            With frmMaintenance
                ' A newly created DateTimeFormatInfo starts from culture-independent settings, so
                ' parsing the service date below does not follow the machine's regional date
                ' order.
                Dim dateFormat As New System.Globalization.DateTimeFormatInfo
                ' With a day-first pattern, the first of the three joined numbers is read as the
                ' day and the second as the month, whatever the system culture. Convert.ToDateTime
                ' parses leniently rather than by exact format, so unpadded parts such as 5/3 are
                ' still accepted.
                dateFormat.ShortDatePattern = "dd/MM/yyyy"
                ' The separator has to match the slash used when myDate is assembled below;
                ' otherwise the text would not split into day, month and year.
                dateFormat.DateSeparator = "/"
                ' Holds the day/month/year text built from rows 388 to 390 and passed to
                ' Convert.ToDateTime.
                Dim myDate As String

                'TAB	=	Maintenance
                '   FileSavingDataSet.Tables(0).Rows.Item(386)(3)		Mnance_Action				SE Name
                .cbMnanceAction.SelectedItem = MyFunctions.GetStringFromInteger(CType(frmMain.FileSavingDataSet.Tables(0).Rows.Item(386)(3), Integer), 155)
                '   FileSavingDataSet.Tables(0).Rows.Item(387)(3)		Mnance_Hrs_Value  1			SE Name
                .udMnanceHrsValue.Value() = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(387)(3) / ParameterArray_GC2111_R3(387, 5))
                '   FileSavingDataSet.Tables(0).Rows.Item(388)(3)		ServiceDate_1				SE Name
                '   FileSavingDataSet.Tables(0).Rows.Item(389)(3)		ServiceDate_2				SE Name
                '   FileSavingDataSet.Tables(0).Rows.Item(390)(3)		ServiceDate_3				SE Name
                Dim mnanceDay, mnanceMonth, mnanceYear As UInt16
                ' Convert.ToUInt16 throws OverflowException for a negative or over-large cell, and
                ' a null cell also throws, so any of these ends the method with False before the
                ' date is built.
                mnanceDay = Convert.ToUInt16(frmMain.FileSavingDataSet.Tables(0).Rows.Item(388)(3))
                mnanceMonth = Convert.ToUInt16(frmMain.FileSavingDataSet.Tables(0).Rows.Item(389)(3))
                mnanceYear = Convert.ToUInt16(frmMain.FileSavingDataSet.Tables(0).Rows.Item(390)(3))
                ' Rows 388, 389 and 390 are each divided by their column 5 divisor, and the
                ' quotients are joined with slashes in day, month, year order. Each Double becomes
                ' text through the current culture. A whole quotient turns into plain digits, but
                ' a fractional one such as 2.5 carries a decimal mark, fails to parse and ends the
                ' method with False.
                myDate = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(388)(3) / ParameterArray_GC2111_R3(388, 5)) & "/" & _
                        Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(389)(3) / ParameterArray_GC2111_R3(389, 5)) & "/" & _
                         Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows.Item(390)(3) / ParameterArray_GC2111_R3(390, 5))
                ' Parses with the day-first format built above and loads the maintenance due-date
                ' picker. Several inputs throw: a day of 31 in a 30-day month, a month above 12,
                ' or a year outside the picker's range. The method then returns False, and the
                ' custom input names below are not loaded.
                .dpMnanceSerDueDate.Value() = Convert.ToDateTime(myDate, dateFormat)

                'Custom inputs names
                'All the inputs named by customer

                Dim str As String
                ' ln is an Integer but is later given the result of /, which is floating-point
                ' division. The implicit conversion rounds half to even, so a length of 7 gives
                ' 3.5 and becomes 4, while a length of 5 gives 2.5 and becomes 2.
                Dim ln As Integer
                str = String.Empty
                ' String.Empty has length 0, so ln starts at 0; both str and ln are overwritten
                ' inside the loop before they are used.
                ln = str.Length / 2

                ' Eighteen custom names are read from consecutive rows: 390 + (ii + 2) runs from
                ' row 392 when ii is 0 to row 409 when ii is 17. Each name is centred in a
                ' 20-character field of spaces and kept in myDefinitions.Aux_Inputs_Strings, and
                ' the text boxes after the loop read from there. A name longer than 20 characters
                ' makes Remove fail. The method then returns False before any of those text boxes
                ' is updated.
                For ii = 0 To 17
                    ' Each slot is reset to exactly 20 spaces, so Remove and Insert always work on
                    ' a field of that fixed width, whatever an earlier load left in the slot.
                    myDefinitions.Aux_Inputs_Strings(ii) = "                    " ' 20 spaces
                    ' ToString turns the cell into text; a database null becomes an empty string,
                    ' which leaves the slot as 20 spaces.
                    str = frmMain.FileSavingDataSet.Tables(0).Rows.Item(390 + (ii + 2))(3).ToString

                    ' Half the name length, rounded half to even when stored in the Integer:
                    ' length 4 gives 2, length 5 gives 2, length 7 gives 4, length 20 gives 10.
                    ln = str.Length / 2
                    ' Subtracting from 10, the middle of the 20-character field, gives the start
                    ' column that centres the name: length 4 starts at 8, length 5 at 8, length 7
                    ' at 6, and length 20 at 0.
                    ln = 10 - ln
                    ' Removes as many spaces as the name has characters, starting at the centre
                    ' column, so the slot is back to 20 characters after the insert. For a
                    ' four-letter name this cuts positions 8 to 11 and leaves 16 spaces. At 21
                    ' characters or more, the start drops to zero or below or the count runs past
                    ' the end, and Remove throws ArgumentOutOfRangeException.
                    myDefinitions.Aux_Inputs_Strings(ii) = myDefinitions.Aux_Inputs_Strings(ii).ToString.Remove(ln, str.Length)
                    ' Inserting the name at the same column restores the 20-character width. ABCD
                    ' ends up with 8 spaces before and 8 after, ABCDEFG with 6 before and 7 after,
                    ' and ABCDE with 8 before and 7 after. An empty name leaves all 20 spaces.
                    myDefinitions.Aux_Inputs_Strings(ii) = myDefinitions.Aux_Inputs_Strings(ii).ToString.Insert(ln, str)
                Next

                ' Slots 0 to 8, read from rows 392 to 400, name the nine inputs on the digital
                ' input page. TrimEnd strips only trailing padding, so the leading spaces from
                ' centring stay in the text box: ABCD appears with 8 spaces in front, while a name
                ' of exactly 20 characters appears unchanged.
                DigitalInputs.tbDIAName.Text = myDefinitions.Aux_Inputs_Strings(0).ToString.TrimEnd()
                ' Slot 1 comes from row 393 and keeps the same leading padding as slot 0.
                DigitalInputs.tbDIBName.Text = myDefinitions.Aux_Inputs_Strings(1).ToString.TrimEnd()
                ' Slot 2 comes from row 394.
                DigitalInputs.tbDICName.Text = myDefinitions.Aux_Inputs_Strings(2).ToString.TrimEnd()
                ' Slot 3 comes from row 395.
                DigitalInputs.tbDIDName.Text = myDefinitions.Aux_Inputs_Strings(3).ToString.TrimEnd()
                ' Slot 4 comes from row 396. The pages read slots strictly by index, so the order
                ' of the eighteen name rows must match the order of these assignments.
                DigitalInputs.tbDIEName.Text = myDefinitions.Aux_Inputs_Strings(4).ToString.TrimEnd()
                ' Slot 5 comes from row 397.
                DigitalInputs.tbDI2FName.Text = myDefinitions.Aux_Inputs_Strings(5).ToString.TrimEnd()
                ' Slot 6 comes from row 398.
                DigitalInputs.tbDI2GName.Text = myDefinitions.Aux_Inputs_Strings(6).ToString.TrimEnd()
                ' Slot 7 comes from row 399.
                DigitalInputs.tbDI2HName.Text = myDefinitions.Aux_Inputs_Strings(7).ToString.TrimEnd()
                ' Slot 8, from row 400, is the last name shown on the digital input page; the next
                ' slot is shown on the sensor calibration page.
                DigitalInputs.tbDI2IName.Text = myDefinitions.Aux_Inputs_Strings(8).ToString.TrimEnd()

                ' Slots 9 to 16, read from rows 401 to 408, name digital inputs on the sensor
                ' calibration page, with the same trailing-only trim.
                InputSensorCalib.tbDIFName.Text = myDefinitions.Aux_Inputs_Strings(9).ToString.TrimEnd()
                ' Slot 10 comes from row 402.
                InputSensorCalib.tbDIHName.Text = myDefinitions.Aux_Inputs_Strings(10).ToString.TrimEnd()
                ' Slot 11 comes from row 403.
                InputSensorCalib.tbEngTempDIName.Text = myDefinitions.Aux_Inputs_Strings(11).ToString.TrimEnd()
                ' Slot 12 comes from row 404.
                InputSensorCalib.tbDIMName.Text = myDefinitions.Aux_Inputs_Strings(12).ToString.TrimEnd()
                ' Slot 13 comes from row 405.
                InputSensorCalib.tbDINName.Text = myDefinitions.Aux_Inputs_Strings(13).ToString.TrimEnd()
                ' Slot 14 comes from row 406.
                InputSensorCalib.tbDIOName.Text = myDefinitions.Aux_Inputs_Strings(14).ToString.TrimEnd()
                ' Slot 15 comes from row 407.
                InputSensorCalib.tbS4DigitalInputName.Text = myDefinitions.Aux_Inputs_Strings(15).ToString.TrimEnd()
                ' Slot 16 comes from row 408.
                InputSensorCalib.tbS2AuxName.Text = myDefinitions.Aux_Inputs_Strings(16).ToString.TrimEnd()
                ' The last slot, from row 409, fills the profile identifier on the module page
                ' rather than an input name. It goes through the same 20-character centring, so an
                ' identifier longer than 20 characters fails the load, and leading padding stays
                ' in the box.
                frmModule.tbProfileId.Text = myDefinitions.Aux_Inputs_Strings(17).ToString.TrimEnd()

            End With

            ' Reached only when every section above, including the name loop, finished without an
            ' exception.
            Return True
        Catch ex As Exception
            ' The exception is discarded, so a caller learns only that loading failed, not which
            ' row or control caused it. Controls assigned before the failure keep their new
            ' values, and later ones keep what they showed before.
            ' myDefinitions.Aux_Inputs_Strings may be partly rewritten.
            Return False
        End Try
    End Function
End Module
