' Fills the configuration forms from a saved parameter table. Each setting sits in a fixed row of
' frmMain.FileSavingDataSet.Tables(0), with its value in column 3, and is pushed into one control
' on frmModule, InputSensorCalib, DigitalInputs, frmOutputs, frmTimers, frmGenerator, frmMains,
' frmEngine, frmMaintenance or frmGovernor. Scaled values are divided by column 5 of
' ParameterArrayGC1213_R1 at the same row index, so the table and that array must share one row
' numbering. The serial number, phone numbers and input names are assembled into module-level
' strings by overwriting characters in place, and only then shown. Option Strict Off is what lets
' the code divide Object cells, assign Double results to Decimal properties and insert Integers
' into strings without explicit conversions.
Option Strict Off
Option Explicit On
Imports ATS.My.Resources
Imports FTD2XX_NET
Imports System.IO.Ports
Imports System.Text

Partial Module M_GC1213_R1

    ''' <summary>
    ''' Returns True only when every row was read and applied. The first exception of any kind ends
    ''' the run with False, and controls assigned before that point keep their new values. Causes
    ''' include a missing row, a cell that will not convert, an index past a combo's items, a value
    ''' outside a NumericUpDown's Minimum to Maximum range, or a string too short to overwrite.
    ''' Selections are made by index or by matching item, so the combo boxes must already hold their
    ''' items when this runs.
    ''' </summary>
    Function InitControlsFromXML_GC1231_R1() As Boolean
        Try

            ' CInt converts whatever the cell holds to Integer, and the result is used directly as
            ' a list position. The saved number must lie between -1 and the combo's item count
            ' minus one, or SelectedIndex throws.
            frmModule.cbPowerOnMode.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3)) 'power on mode

            ' Check boxes take the stored integer as a CheckState: 0 is Unchecked, 1 is Checked
            ' and 2 is Indeterminate. Any other number makes the setter throw, and the function
            ' then returns False.
            frmModule.chPowerOnLampTest.CheckState = CType(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3)), System.Windows.Forms.CheckState) 'Power on Lamp test
            frmModule.chDeepSleepEn.CheckState = CType(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3)), System.Windows.Forms.CheckState) 'Deep Sleep Enable

            ' The raw value is divided by this row's scale factor, and Convert.ToUInt16 rounds the
            ' result to the nearest whole number, with halves going to the even neighbour. For
            ' instance, a stored 75 with a factor of 10 gives 7.5, which becomes 8. A negative
            ' quotient throws OverflowException.
            frmModule.udContrast.Value = System.Convert.ToUInt16(System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3)) / ParameterArrayGC1213_R1(5, 5)) 'contrast

            frmModule.chPowerSaveMode.CheckState = CType(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3)), System.Windows.Forms.CheckState)  'Power save mode comm. port
            frmModule.cbCommMode.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3))               'comm mode
            ' The slave address goes into Text rather than Value. The scaled and rounded UInt16 is
            ' turned into a string implicitly and assigned as text.
            frmModule.udMBSlave.Text = System.Convert.ToUInt16(System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3)) / ParameterArrayGC1213_R1(8, 5)) 'RS232/485 slave add
            frmModule.cbMBBaudrate.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3))   'baudrate RS232/RS485 (index)

            ' Input Sensor Calib
            InputSensorCalib.cbLowAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3))       'low action
            ' The Object cell is divided by the Double factor through late binding, and the Double
            ' quotient is narrowed to Decimal for Value with no rounding step. If the factor were
            ' zero, the infinite or NaN quotient cannot become a Decimal and the load ends with
            ' False. The low-action row just above is addressed through NumberOfAuxiliaryStings
            ' instead of a literal, so that variable also decides which row feeds cbLowAction.
            InputSensorCalib.udLowThres.Value = frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3) / ParameterArrayGC1213_R1(11, 5)           'low thr

            ' Rows 12 to 23 hold the oil, temperature, fuel and radiator settings. Each alarm flag
            ' is stored as a CheckState number, and each threshold is scaled by the factor of its
            ' own row.
            InputSensorCalib.chOilAlarm.CheckState = CType(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3)), System.Windows.Forms.CheckState)    'oil alarm
            InputSensorCalib.cbTempAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3))     'temp alarm action
            InputSensorCalib.udTempThres.Value = frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3) / ParameterArrayGC1213_R1(14, 5)       'temp alarm thr

            InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState = CType(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3)), System.Windows.Forms.CheckState)  'HWT circuit control fault alarm 
            InputSensorCalib.chFlsShutdownEnable.CheckState = CType(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3)), System.Windows.Forms.CheckState)          'fuel lev shutdown enable
            InputSensorCalib.udFuelShutThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3) / ParameterArrayGC1213_R1(17, 5)      'Fuel lev shutdown thr
            InputSensorCalib.chFlsWarningEnable.CheckState = CType(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3)), System.Windows.Forms.CheckState)        'fuel lev warning enable
            InputSensorCalib.udFuelNotThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3) / ParameterArrayGC1213_R1(19, 5)     'fuel lev warning thr
            ' CDec only makes explicit the Double-to-Decimal narrowing that the neighbouring lines
            ' get implicitly, so the result is the same.
            InputSensorCalib.udFuelCap.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3) / ParameterArrayGC1213_R1(20, 5))    'fuel tank capacity


            ' This check box has no trailing remark; it is paired with the fuel theft threshold
            ' read from row 22 below.
            InputSensorCalib.chFuelTheftAlarm.CheckState = CType(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(21).Item(3)), System.Windows.Forms.CheckState)
            InputSensorCalib.udFuelTheftTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3) / ParameterArrayGC1213_R1(22, 5)           'fuel theft th

            InputSensorCalib.cbRadAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3))    'radiator lev action

            'Digital Inputs
            DigitalInputs.cbDIASource.SelectedItem = MyFunctions.GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3)), enmComponent.PLC_NAME_DI) 'DIA source
            ' Each of the digital inputs A to E uses five consecutive rows, in the order source,
            ' polarity, action, activation, delay. A starts at row 24, B at 29, C at 34 and so on,
            ' so input E's delay lands at row 48. Only the source is chosen by item; the other
            ' four are list positions or scaled values.
            DigitalInputs.cbDIAPolarity.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3))          'DIA polarity
            DigitalInputs.cbDIAAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3))         'DIA action
            DigitalInputs.cbDIAActiv.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3))          'DIA activation
            DigitalInputs.udDIADelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3) / ParameterArrayGC1213_R1(28, 5)            'DIA delay

            ' The source is selected by matching the object that MyFunctions.GetStringFromInteger
            ' returns for the stored integer against the combo's items. The result therefore
            ' depends on the item values, not on their order in the list.
            DigitalInputs.cbDIBSource.SelectedItem = MyFunctions.GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3)), enmComponent.PLC_NAME_DI) 'DIB source
            DigitalInputs.cbDIBPolarity.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3))          'DIB polarity
            DigitalInputs.cbDIBAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3))     'DIB action
            DigitalInputs.cbDIBActiv.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3))          'DIB activation
            DigitalInputs.udDIBDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3) / ParameterArrayGC1213_R1(33, 5)            'DIB delay

            DigitalInputs.cbDICSource.SelectedItem = MyFunctions.GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3)), enmComponent.PLC_NAME_DI) 'DIC source
            DigitalInputs.cbDICPolarity.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3))          'DIC polarity
            DigitalInputs.cbDICAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3))      'DIC action
            DigitalInputs.cbDICActiv.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3))        'DIC activation
            DigitalInputs.udDICDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3) / ParameterArrayGC1213_R1(38, 5)      'DIC delay

            DigitalInputs.cbDIDSource.SelectedItem = MyFunctions.GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3)), enmComponent.PLC_NAME_DI) 'DID source
            DigitalInputs.cbDIDPolarity.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3))        'DID polarity
            DigitalInputs.cbDIDAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3))         'DID action
            DigitalInputs.cbDIDActiv.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(42).Item(3))       'DID activation
            DigitalInputs.udDIDDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(43).Item(3) / ParameterArrayGC1213_R1(43, 5)        'DID delay

            DigitalInputs.cbDIESource.SelectedItem = MyFunctions.GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(44).Item(3)), enmComponent.PLC_NAME_DI) 'DIE source
            DigitalInputs.cbDIEPolarity.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(45).Item(3))        'DIE polarity
            DigitalInputs.cbDIEAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(46).Item(3))        'DIE action
            DigitalInputs.cbDIEActiv.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(47).Item(3))          'DIE activation
            DigitalInputs.udDIEDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(48).Item(3) / ParameterArrayGC1213_R1(48, 5)      'DIE delay

            ' The three sensor blocks repeat the digital-input pattern, with an analog-source
            ' index in front, so each takes six rows. The LOP block uses rows 49 to 54, the engine
            ' temperature block rows 55 to 60, and the fuel level block with DIH rows 61 to 66.
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(49).Item(3))           'analog lev oil res source
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = MyFunctions.GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(50).Item(3)), enmComponent.PLC_NAME_DI) 'res dilev oil source
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(51).Item(3))      'res dilev oil polarity
            InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(52).Item(3))          'res dilev oil action
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(53).Item(3))           'res dilev oil activation
            InputSensorCalib.udLOPResistiveDIDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(54).Item(3) / ParameterArrayGC1213_R1(54, 5)           'res dilev oil delay

            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(55).Item(3))           'analog hetemper source
            InputSensorCalib.cbEngineTempDISource.SelectedItem = MyFunctions.GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(56).Item(3)), enmComponent.PLC_NAME_DI) 'dig eng temp source
            InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(57).Item(3))      'dig eng tem polarity
            InputSensorCalib.cbEngineTempDIAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(58).Item(3))          'dig eng temp action
            InputSensorCalib.cbEngineTempDIActivation.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(59).Item(3)) 'dig eng temp activation
            InputSensorCalib.udEngineTempDIDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(60).Item(3) / ParameterArrayGC1213_R1(60, 5)         'dig eng tem delay

            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(61).Item(3))           'analog fuel level source
            InputSensorCalib.cbDIHSource.SelectedItem = MyFunctions.GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(62).Item(3)), enmComponent.PLC_NAME_DI) 'DIH source
            InputSensorCalib.cbDIHPolarity.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(63).Item(3))          'DIH polarity
            InputSensorCalib.cbDIHAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(64).Item(3))        'DIH action
            InputSensorCalib.cbDIHActiv.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(65).Item(3))          'DIH activation
            InputSensorCalib.udDIHDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(66).Item(3) / ParameterArrayGC1213_R1(66, 5)            'DIH delay

            ' Three ten-point calibration curves are read as interleaved x/y pairs. LOP uses rows
            ' 67 to 86, ET rows 87 to 106 and FLS rows 107 to 126, with x at base + 2y and its
            ' partner right after it. For point y = 3, for example, LOP reads rows 73 and 74, ET
            ' rows 93 and 94, and FLS rows 113 and 114.
            For y = 0 To 9
                ' x values are taken unscaled and rounded to whole numbers by Convert.ToUInt16,
                ' with halves going to the even neighbour, so a stored 12.5 shows as 12. The
                ' number is then written to Text through an implicit string conversion.
                InputSensorCalib.tbLOPx(y).Text = System.Convert.ToUInt16(System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(67 + (2 * y)).Item(3)))     'LOP resistance
                ' y values keep their fraction. The Double quotient by the row's factor is written
                ' as text in the current culture's format, so a stored 35 with a factor of 10
                ' shows as 3.5.
                InputSensorCalib.tbLOPy(y).Text = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(68 + (2 * y)).Item(3)) / ParameterArrayGC1213_R1(68 + (2 * y), 5)      'LOP pressure

                InputSensorCalib.tbETx(y).Text = System.Convert.ToUInt16(System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(87 + (2 * y)).Item(3)))       'ET resistance
                InputSensorCalib.tbETy(y).Text = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(88 + (2 * y)).Item(3)) / ParameterArrayGC1213_R1(88 + (2 * y), 5)        'ET temperature

                InputSensorCalib.tbFLSx(y).Text = System.Convert.ToUInt16(System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(107 + (2 * y)).Item(3))) 'FLS resistance
                InputSensorCalib.tbFLSy(y).Text = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(108 + (2 * y)).Item(3)) / ParameterArrayGC1213_R1(108 + (2 * y), 5) 'FLS level
            Next


            'Digital Outputs
            frmOutputs.cbDOASource.SelectedItem = MyFunctions.GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(132).Item(3)), enmComponent.PLC_NAME_DO) 'DOA source
            ' Outputs A to F take two rows each, starting at 132: the source on the even row and
            ' the polarity on the odd row after it. Output C, for example, uses rows 136 and 137.
            frmOutputs.cbDOBSource.SelectedItem = MyFunctions.GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(134).Item(3)), enmComponent.PLC_NAME_DO) 'DOB source
            frmOutputs.cbDOCSource.SelectedItem = MyFunctions.GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(136).Item(3)), enmComponent.PLC_NAME_DO) 'DOC source
            frmOutputs.cbDODSource.SelectedItem = MyFunctions.GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(138).Item(3)), enmComponent.PLC_NAME_DO) 'DOD source
            frmOutputs.cbDOESource.SelectedItem = MyFunctions.GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(140).Item(3)), enmComponent.PLC_NAME_DO) 'DOE source
            frmOutputs.cbDOFSource.SelectedItem = MyFunctions.GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(142).Item(3)), enmComponent.PLC_NAME_DO) 'DOF source

            ' Polarities are plain list positions read from the odd rows 133 to 143.
            frmOutputs.cbDOAPol.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(133).Item(3))          'DOA polarity
            frmOutputs.cbDOBPol.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(135).Item(3))          'DOB polarity
            frmOutputs.cbDOCPol.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(137).Item(3))          'DOC polarity
            frmOutputs.cbDODPol.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(139).Item(3))            'DOD polarity
            frmOutputs.cbDOEPol.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(141).Item(3))         'DOE polarity
            frmOutputs.cbDOFPol.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(143).Item(3))          'DOF polarity

            'Digital Timers
            frmTimers.udCrankTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(144).Item(3) / ParameterArrayGC1213_R1(144, 5)    'Crank Time 
            ' Timer rows 144 to 158 are each divided by their own row's factor. The last three
            ' (power save, page display and deep sleep) wrap the quotient in CDec, a conversion
            ' the others get implicitly.
            frmTimers.udCrankRest.Value = frmMain.FileSavingDataSet.Tables(0).Rows(145).Item(3) / ParameterArrayGC1213_R1(145, 5)    'Crank Rest 
            frmTimers.udMonOn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(146).Item(3) / ParameterArrayGC1213_R1(146, 5)    'MON ON 
            frmTimers.udMainsTrans.Value = frmMain.FileSavingDataSet.Tables(0).Rows(147).Item(3) / ParameterArrayGC1213_R1(147, 5)   'Mains trans time
            frmTimers.udGenTrans.Value = frmMain.FileSavingDataSet.Tables(0).Rows(148).Item(3) / ParameterArrayGC1213_R1(148, 5)    'Gen trans time
            frmTimers.udWarmUpDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(149).Item(3) / ParameterArrayGC1213_R1(149, 5)   'Warm up 
            frmTimers.udStartDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(150).Item(3) / ParameterArrayGC1213_R1(150, 5)    'Start Delay
            frmTimers.udReturnDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(151).Item(3) / ParameterArrayGC1213_R1(151, 5)   'Return delay
            frmTimers.udCoolTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(152).Item(3) / ParameterArrayGC1213_R1(152, 5)     'Cool time
            frmTimers.udFailStop.Value = frmMain.FileSavingDataSet.Tables(0).Rows(153).Item(3) / ParameterArrayGC1213_R1(153, 5)      'Fail to stop
            frmTimers.udStopSol.Value = frmMain.FileSavingDataSet.Tables(0).Rows(154).Item(3) / ParameterArrayGC1213_R1(154, 5)         'stop sol
            frmTimers.udTransTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(155).Item(3) / ParameterArrayGC1213_R1(155, 5)     'trans to  emer
            frmTimers.udPowerSave.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(156).Item(3) / ParameterArrayGC1213_R1(156, 5))      'power save mode
            frmTimers.udPageDisplay.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(157).Item(3) / ParameterArrayGC1213_R1(157, 5))    'page disp
            frmTimers.udDeepSleep.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(158).Item(3) / ParameterArrayGC1213_R1(158, 5))     'deep sleep
            'General Setup
            If (frmMain.FileSavingDataSet.Tables(0).Rows(159).Item(3) = 1) Then
                ' Only a stored value equal to 1 selects Yes; 0 and every other number select No.
                ' Both radio buttons are set explicitly, so the pair does not keep any part of its
                ' previous state.
                frmGenerator.rbAltFitYes.Checked = True
                frmGenerator.rbAltFitNo.Checked = False
            Else
                frmGenerator.rbAltFitYes.Checked = False
                frmGenerator.rbAltFitNo.Checked = True
            End If

            ' Rows 160 to 165 hold the pole count, AC system, load voltage, rated frequency, phase
            ' reversal flag and rotation action. Only the voltage and the frequency pass through a
            ' scale factor.
            frmGenerator.cbPoles.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(160).Item(3))          'nr of poles
            frmGenerator.cbACSys.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(161).Item(3))        'AC system
            frmGenerator.udLoadVolt.Value = frmMain.FileSavingDataSet.Tables(0).Rows(162).Item(3) / ParameterArrayGC1213_R1(162, 5)        'Load voltage
            frmGenerator.udLoadFreq.Value = frmMain.FileSavingDataSet.Tables(0).Rows(163).Item(3) / ParameterArrayGC1213_R1(163, 5)              'rated frequency
            frmGenerator.chAltPhRevDetection.CheckState = CType(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(164).Item(3)), System.Windows.Forms.CheckState)              'Al.ph rev detection checked 
            frmGenerator.cbDGPhaseRotAct.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(165).Item(3))    'alt.ph.rot act 

            'ALARMS
            frmGenerator.chUVShut.CheckState = CType(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(166).Item(3)), System.Windows.Forms.CheckState)           'UV int shut alarm
            ' The generator voltage and frequency limits run from row 166 to 181 as flag/threshold
            ' pairs. They cover under-voltage, over-voltage, under-frequency and over-frequency,
            ' each with a shutdown pair followed by a warning pair.
            frmGenerator.udUVShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(167).Item(3) / ParameterArrayGC1213_R1(167, 5)    'UV int shut th 
            frmGenerator.chUVWar.CheckState = CType(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(168).Item(3)), System.Windows.Forms.CheckState)          'UV int War alarm
            frmGenerator.udUVWarTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(169).Item(3) / ParameterArrayGC1213_R1(169, 5)      'UV int Warning th
            frmGenerator.chOVShut.CheckState = CType(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(170).Item(3)), System.Windows.Forms.CheckState)         'OV int shut alarm
            frmGenerator.udOVShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(171).Item(3) / ParameterArrayGC1213_R1(171, 5)       'OV int shut th
            frmGenerator.chOVWar.CheckState = CType(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(172).Item(3)), System.Windows.Forms.CheckState)         'OV int War alarm
            frmGenerator.udOVWarTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(173).Item(3) / ParameterArrayGC1213_R1(173, 5)      'OV int Warning th
            frmGenerator.chUFShut.CheckState = CType(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(174).Item(3)), System.Windows.Forms.CheckState)          'UF int shut alarm
            frmGenerator.udUFShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(175).Item(3) / ParameterArrayGC1213_R1(175, 5)    'UF int shut th 
            frmGenerator.chUFWar.CheckState = CType(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(176).Item(3)), System.Windows.Forms.CheckState)         'UF int War alarm
            frmGenerator.udUFWarTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(177).Item(3) / ParameterArrayGC1213_R1(177, 5)      'UF int Warning th
            frmGenerator.chOFShut.CheckState = CType(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(178).Item(3)), System.Windows.Forms.CheckState)        'OF int shut alarm
            frmGenerator.udOFShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(179).Item(3) / ParameterArrayGC1213_R1(179, 5)    'OF int shut th 
            frmGenerator.chOFWar.CheckState = CType(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(180).Item(3)), System.Windows.Forms.CheckState)        'OF int War alarm
            frmGenerator.udOFWarTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(181).Item(3) / ParameterArrayGC1213_R1(181, 5)    'OF int Warning th

            ' The CT primary value comes from row 182, and the overcurrent group that follows
            ' starts at row 184.
            frmGenerator.udCTPri.Value = frmMain.FileSavingDataSet.Tables(0).Rows(182).Item(3) / ParameterArrayGC1213_R1(182, 5)          'Current Transf pri

            ' Here the action row comes after its threshold and delay: overcurrent uses 184 for
            ' the threshold, 185 for the delay and 186 for the action. Load unbalance then
            ' continues in a different order, with the action at 187, the threshold at 188 and the
            ' delay at 189.
            frmGenerator.cbOCAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(186).Item(3))           'Overcurrent   Action
            frmGenerator.udOCTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(184).Item(3) / ParameterArrayGC1213_R1(184, 5)                    'Overcurrent   Th
            frmGenerator.udOCDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(185).Item(3) / ParameterArrayGC1213_R1(185, 5)                  'Overcurrent   del
            frmGenerator.cbLoadUnbalAction1.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3))             'load unbal action
            frmGenerator.udLoadUnbalTh1.Value = frmMain.FileSavingDataSet.Tables(0).Rows(188).Item(3) / ParameterArrayGC1213_R1(188, 5)              'load unbal Th
            frmGenerator.udLoadUnbalDelay1.Value = frmMain.FileSavingDataSet.Tables(0).Rows(189).Item(3) / ParameterArrayGC1213_R1(189, 5)           'load unbal del
            frmGenerator.udGenRate.Value = frmMain.FileSavingDataSet.Tables(0).Rows(190).Item(3) / ParameterArrayGC1213_R1(190, 5)             'nominal ROCOF

            ' Overload follows the overcurrent layout, with the threshold at 191, the delay at 192
            ' and the action at 193.
            frmGenerator.cbOLAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(193).Item(3))           'overload action 
            frmGenerator.udLoadMonTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(191).Item(3) / ParameterArrayGC1213_R1(191, 5)         'Overload mon th
            frmGenerator.udOLDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(192).Item(3) / ParameterArrayGC1213_R1(192, 5)
            'Mains Settings
            frmMains.chMainsMonEn.CheckState = CType(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(195).Item(3)), System.Windows.Forms.CheckState)       'Mains mon enable
            ' The mains system is row 194 and the monitoring enable is row 195, the reverse of the
            ' order these two lines are written in. Only the row numbers decide which value lands
            ' in which control.
            frmMains.cbMainsSys11.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(194).Item(3))        'Mains sys
            frmMains.cbMainsPhRevDetection.CheckState = CType(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(196).Item(3)), System.Windows.Forms.CheckState)  'mains ph rev detect checked 
            frmMains.cbMainsPhaseRotAct.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(197).Item(3))

            'Alarms
            frmMains.chUVEnable.CheckState = CType(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(198).Item(3)), System.Windows.Forms.CheckState)              '198UV int enable
            ' Each mains limit takes three rows: an enable flag, then a trip value, then a return
            ' value. The four limits cover rows 198 to 209.
            frmMains.udUVTrip.Value = frmMain.FileSavingDataSet.Tables(0).Rows(199).Item(3) / ParameterArrayGC1213_R1(199, 5)       '199UV int trip
            frmMains.udUVReturn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(200).Item(3) / ParameterArrayGC1213_R1(200, 5)      '200UV int return    

            frmMains.chOVEnable.CheckState = CType(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(201).Item(3)), System.Windows.Forms.CheckState)      '201 OV int enable
            frmMains.udOVTrip.Value = frmMain.FileSavingDataSet.Tables(0).Rows(202).Item(3) / ParameterArrayGC1213_R1(202, 5) '202OV int trip
            frmMains.udOVReturn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(203).Item(3) / ParameterArrayGC1213_R1(203, 5) '203OV int return 

            frmMains.chUFEnable.CheckState = CType(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(204).Item(3)), System.Windows.Forms.CheckState)    '204UF int enable
            frmMains.udUFTrip.Value = frmMain.FileSavingDataSet.Tables(0).Rows(205).Item(3) / ParameterArrayGC1213_R1(205, 5)  '205UF int trip
            frmMains.udUFReturn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(206).Item(3) / ParameterArrayGC1213_R1(206, 5) '206UF int return 

            frmMains.chOFEnable.CheckState = CType(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(207).Item(3)), System.Windows.Forms.CheckState)    '207OF int enable
            frmMains.udOFTrip.Value = frmMain.FileSavingDataSet.Tables(0).Rows(208).Item(3) / ParameterArrayGC1213_R1(208, 5)   '208OF int trip
            frmMains.udOFReturn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(209).Item(3) / ParameterArrayGC1213_R1(209, 5)  '209 OF int return

            'Engine settings
            frmEngine.udStartAttempts.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(210).Item(3))           'start attempts
            ' Start attempts in row 210 above is assigned unscaled. From here, engine rows 211 to
            ' 237 are flags, list positions or values divided by their row's factor.
            frmEngine.chDisOil.CheckState = CType(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(211).Item(3)), System.Windows.Forms.CheckState)      'disable oil
            frmEngine.udDisOilTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(212).Item(3) / ParameterArrayGC1213_R1(212, 5)    '212disable oil th
            frmEngine.chPresMonStartSwitch.CheckState = CType(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(213).Item(3)), System.Windows.Forms.CheckState) '213 pres mon start switch
            frmEngine.chDisOilSwitch.CheckState = CType(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(214).Item(3)), System.Windows.Forms.CheckState)   '214 disable oil switch
            frmEngine.udPresTranTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(215).Item(3) / ParameterArrayGC1213_R1(215, 5)   '215press trans time 
            frmEngine.udDisFreq.Value = frmMain.FileSavingDataSet.Tables(0).Rows(216).Item(3) / ParameterArrayGC1213_R1(216, 5) '216dis freq 
            frmEngine.udDisSpeed.Value = frmMain.FileSavingDataSet.Tables(0).Rows(217).Item(3) / ParameterArrayGC1213_R1(217, 5)    '217dis RPM 
            ' Speed detection is a list position, while the teeth count and W point frequency
            ' below are scaled like the other values.
            frmEngine.cbEngineSpeed.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(218).Item(3))             '218 eng spd det 
            frmEngine.udTeeth.Value = frmMain.FileSavingDataSet.Tables(0).Rows(219).Item(3) / ParameterArrayGC1213_R1(219, 5)                        '219# of teeth
            frmEngine.udWpointFreq.Value = frmMain.FileSavingDataSet.Tables(0).Rows(220).Item(3) / ParameterArrayGC1213_R1(220, 5)     '220W point freq

            ' Under-speed has a flag at 221, with its threshold and delay at 222 and 223.
            ' Over-speed has only a threshold and a delay, at 224 and 225.
            frmEngine.chUSShut.CheckState = CType(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(221).Item(3)), System.Windows.Forms.CheckState)       '221under speed shut alarm
            frmEngine.udUSShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(222).Item(3) / ParameterArrayGC1213_R1(222, 5) '222 th
            frmEngine.udUSShutDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(223).Item(3) / ParameterArrayGC1213_R1(223, 5)        '223 del
            frmEngine.udOSShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(224).Item(3) / ParameterArrayGC1213_R1(224, 5)      '224 th
            frmEngine.udOSShutDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(225).Item(3) / ParameterArrayGC1213_R1(225, 5)         '225del

            ' Low battery, high battery and the CA group each use three rows in the order action,
            ' threshold, delay, covering rows 226 to 234.
            frmEngine.cbLowBatAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(226).Item(3))           '226 action
            frmEngine.udLowBatTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(227).Item(3) / ParameterArrayGC1213_R1(227, 5)                     '227 th
            frmEngine.udLowBatDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(228).Item(3) / ParameterArrayGC1213_R1(228, 5)  '228 del

            frmEngine.cbHighBatAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(229).Item(3))         '229 action
            frmEngine.udHighBatTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(230).Item(3) / ParameterArrayGC1213_R1(230, 5)    '230 th
            frmEngine.udHighBatDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(231).Item(3) / ParameterArrayGC1213_R1(231, 5)                '231 del

            frmEngine.cbCAAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(232).Item(3))      '232 action
            frmEngine.udCAFailTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(233).Item(3) / ParameterArrayGC1213_R1(233, 5)                       '233 th
            frmEngine.udCADelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(234).Item(3) / ParameterArrayGC1213_R1(234, 5) '234 time
            ' The preheat time in row 235 is converted with CDec, and the preheat temperature flag
            ' and value follow at 236 and 237.
            frmEngine.udPHTime.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(235).Item(3) / ParameterArrayGC1213_R1(235, 5))   '235 time

            frmEngine.chPHTempEn.CheckState = CType(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(236).Item(3)), System.Windows.Forms.CheckState)          '236pre heating temper enable
            frmEngine.udPHTemp.Value = frmMain.FileSavingDataSet.Tables(0).Rows(237).Item(3) / ParameterArrayGC1213_R1(237, 5)     '237 Temp 

            'Maintenance

            frmMaintenance.cbOilAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(238).Item(3))          '238 oil filter action
            ' The maintenance filters use row pairs from 238 onward: the action on the even row
            ' and the threshold on the odd row after it.
            frmMaintenance.udOilFilter.Value = frmMain.FileSavingDataSet.Tables(0).Rows(239).Item(3) / ParameterArrayGC1213_R1(239, 5)     '239 oil filter thr
            frmMaintenance.cbAirAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(240).Item(3))          '240 air filter action 
            frmMaintenance.udAirFilter.Value = frmMain.FileSavingDataSet.Tables(0).Rows(241).Item(3) / ParameterArrayGC1213_R1(241, 5)     '241 air filter thr 
            frmMaintenance.cbFuelAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(242).Item(3))         '242 Fuel filter action
            frmMaintenance.udFuelFilter.Value = frmMain.FileSavingDataSet.Tables(0).Rows(243).Item(3) / ParameterArrayGC1213_R1(243, 5)    '243 Fuel filter thr

            'Governor
            frmGovernor.udActSpeed.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(244).Item(3))       '244 speed
            ' Governor rows 244 to 250 are used as stored, with no scale factor: actuator speed,
            ' direction, mode, parameter limits, crank boost and droop. Every row from 251 to 266
            ' is scaled.
            frmGovernor.cbActDir.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(245).Item(3))         '245 direction speed
            frmGovernor.cbGovMode.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(246).Item(3))          '246 governor mode

            frmGovernor.udParaLow.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(247).Item(3))       '247 para low
            frmGovernor.udParaHigh.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(248).Item(3))       '248 para high
            frmGovernor.udCrankBoost.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(249).Item(3))       '249 Cr Boost 
            frmGovernor.udDroop.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(250).Item(3)) '250 droop

            ' Two parallel blocks of eight rows follow: the generator block at 251 to 258 and the
            ' engine block at 259 to 266. Each runs in the order set speed, Kp, Ki, Kd, dither, GS
            ' trigger, load factor, unload factor.
            frmGovernor.udGenSetSpeed.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(251).Item(3) / ParameterArrayGC1213_R1(251, 5)) '251 gen set speed 
            frmGovernor.udGenPIDKp.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(252).Item(3) / ParameterArrayGC1213_R1(252, 5)) '252 kp
            frmGovernor.udGenPIDKi.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(253).Item(3) / ParameterArrayGC1213_R1(253, 5)) '253 ki  
            frmGovernor.udGenPIDKd.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(254).Item(3) / ParameterArrayGC1213_R1(254, 5)) '254  kd
            frmGovernor.udGenDither.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(255).Item(3) / ParameterArrayGC1213_R1(255, 5)) '255 dither
            frmGovernor.udGenGSTrigger.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(256).Item(3) / ParameterArrayGC1213_R1(256, 5)) '256 gs trigger
            frmGovernor.udGenLoadFact.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(257).Item(3) / ParameterArrayGC1213_R1(257, 5)) '257 gen lf
            frmGovernor.udGenUnloadFact.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(258).Item(3) / ParameterArrayGC1213_R1(258, 5)) '258 gen ulf

            frmGovernor.udEngSetSpeed.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(259).Item(3) / ParameterArrayGC1213_R1(259, 5)) '259 eng set speed
            frmGovernor.udEngPIDKp.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(260).Item(3) / ParameterArrayGC1213_R1(260, 5)) '260 e Kp
            frmGovernor.udEngPIDKi.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(261).Item(3) / ParameterArrayGC1213_R1(261, 5)) '261 e ki  
            frmGovernor.udEngPIDKd.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(262).Item(3) / ParameterArrayGC1213_R1(262, 5)) '262  e kd
            frmGovernor.udEngDither.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(263).Item(3) / ParameterArrayGC1213_R1(263, 5)) '263 e dither
            frmGovernor.udEngGSTrigger.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(264).Item(3) / ParameterArrayGC1213_R1(264, 5)) '264 e gs trigger
            frmGovernor.udEngLoadFact.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(265).Item(3) / ParameterArrayGC1213_R1(265, 5)) '265 egen lf
            frmGovernor.udEngUnloadFact.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(266).Item(3) / ParameterArrayGC1213_R1(266, 5)) '266 egen ulf

            'engine serial number
            Dim temp As Char
            temp = ""

            ' The engine serial number is twelve character codes in rows 273 to 284. Each code
            ' goes through Chr and is written over position i of tempEngineString by removing one
            ' character and inserting one, so the string keeps its length. tempEngineString must
            ' already hold at least twelve characters, or Remove throws and the load returns
            ' False. A stored 65, for example, puts 'A' at that position.
            For i = 0 To 11
                temp = (Chr(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(273 + i).Item(3))))
                tempEngineString = (tempEngineString.Remove(i, 1))
                tempEngineString = (tempEngineString.Insert(i, temp))

            Next

            ' Every '#' becomes a space, and trailing spaces are then trimmed. So 'AB12########'
            ' is shown as 'AB12', while a '#' between other characters stays as a space.
            If tempEngineString.Contains("#") Then
                frmModule.tbEngineSerNum.Text = (tempEngineString.Replace("#", " ")).ToString.TrimEnd()
            Else
                ' When there is no '#', only trailing spaces are trimmed; leading and inner spaces
                ' remain.
                frmModule.tbEngineSerNum.Text = (tempEngineString.ToString.TrimEnd())

            End If

            Dim tmp As Integer
            tmp = 0
            ' Three ten-digit phone numbers come from rows 285 to 294, 295 to 304 and 305 to 314.
            ' Position i of each module-level string is overwritten with the number stored in the
            ' matching row. Insert receives the Integer converted to text implicitly, so a stored
            ' 7 writes '7', but a stored value of 10 or more inserts two or more characters and
            ' pushes later ones right. Each string must start with at least ten characters.
            For i = 0 To 9
                tmp = (CInt(frmMain.FileSavingDataSet.Tables(0).Rows(285 + i).Item(3)))
                tempPhone1String = (tempPhone1String.Remove(i, 1))
                tempPhone1String = (tempPhone1String.Insert(i, tmp))

                tmp = (CInt(frmMain.FileSavingDataSet.Tables(0).Rows(295 + i).Item(3)))
                tempPhone2String = (tempPhone2String.Remove(i, 1))
                tempPhone2String = (tempPhone2String.Insert(i, tmp))

                tmp = (CInt(frmMain.FileSavingDataSet.Tables(0).Rows(305 + i).Item(3)))
                tempPhone3String = (tempPhone3String.Remove(i, 1))
                tempPhone3String = (tempPhone3String.Insert(i, tmp))
            Next

            ' The rebuilt strings are shown whole, so any characters past position 9 that they
            ' held before this load are kept.
            frmModule.mtServerPh.Text = (tempPhone1String.ToString)
            frmModule.mtDealerPh.Text = (tempPhone2String.ToString)
            frmModule.mtOwnerPh.Text = (tempPhone3String.ToString)


            ' Every auxiliary slot is reset to the same run of spaces before a name is placed in
            ' it. This stops names from an earlier load leaving characters behind and gives the
            ' Remove below a fixed width to work in.
            For y = 0 To 9
                Aux_Inputs_Strings(y) = "                    "
            Next
            Dim AuxiliaryStrings As String
            AuxiliaryStrings = ""
            Dim tempi As Integer
            tempi = 0
            For p = 0 To 9

                ' The ten names are read as the cell text of rows 316 to 325, since 314 + p + +2
                ' uses a unary plus and equals 316 + p.
                AuxiliaryStrings = (frmMain.FileSavingDataSet.Tables(0).Rows(314 + p + +2).Item(3)).ToString
                ' Half the name length is rounded with Math.Round, which sends halves to the even
                ' number. A 5-character name gives 2.5, rounded to 2, while a 7-character name
                ' gives 3.5, rounded to 4.
                tempi = System.Math.Round(AuxiliaryStrings.Length / 2)
                ' Subtracting half the length from NumberOfAuxiliaryStings gives the start index
                ' that centres the name on that position; a 6-character name starts at
                ' NumberOfAuxiliaryStings - 3. If this start is negative, or the name would run
                ' past the end of the blank string, Remove throws and the load returns False.
                tempi = NumberOfAuxiliaryStings - tempi
                ' Removing exactly as many spaces as the name has characters, then inserting the
                ' name at the same index, keeps each slot at its original width.
                Aux_Inputs_Strings(p) = Aux_Inputs_Strings(p).ToString.Remove(tempi, AuxiliaryStrings.Length)
                Aux_Inputs_Strings(p) = Aux_Inputs_Strings(p).ToString.Insert(tempi, AuxiliaryStrings)

            Next

            ' TrimEnd drops only the trailing padding, so the leading spaces from the centring
            ' step remain in the text boxes. Slots 0 to 4 feed the names of digital inputs A to E.
            DigitalInputs.tbDIAName.Text = (Aux_Inputs_Strings(0).ToString.TrimEnd)
            DigitalInputs.tbDIBName.Text = (Aux_Inputs_Strings(1).ToString.TrimEnd)
            DigitalInputs.tbDICName.Text = (Aux_Inputs_Strings(2).ToString.TrimEnd)
            DigitalInputs.tbDIDName.Text = (Aux_Inputs_Strings(3).ToString.TrimEnd)
            DigitalInputs.tbDIEName.Text = (Aux_Inputs_Strings(4).ToString.TrimEnd)
            ' Slots 5 to 7 go to the sensor form's DI name boxes, and slot 8 becomes the profile
            ' id on frmModule.
            InputSensorCalib.tbDIFName.Text = (Aux_Inputs_Strings(5).ToString.TrimEnd)

            InputSensorCalib.tbEngTempDIName.Text = (Aux_Inputs_Strings(6).ToString.TrimEnd)
            InputSensorCalib.tbDIHName.Text = (Aux_Inputs_Strings(7).ToString.TrimEnd)

            frmModule.tbProfileId.Text = (Aux_Inputs_Strings(8).ToString.TrimEnd)

            ' This is reached only after every row above has been applied without an exception.
            Return True
        Catch ex As Exception
            ' The exception is discarded with no message, so callers learn only that loading
            ' failed, not which row or control caused it.
            Return False
        End Try

    End Function


End Module
