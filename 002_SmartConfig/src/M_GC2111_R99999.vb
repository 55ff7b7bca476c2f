' Collects every setting shown on the configuration forms (frmModule, DigitalInputs,
' InputSensorCalib, frmOutputs, frmTimers, frmGenerator, frmMains, frmEngine and frmMaintenance)
' into the shared two-dimensional Parameter_array_2_299999, and builds the 18 name strings in
' Aux_Inputs_Strings. Each setting goes into column 1 of its own row. Drop-down choices become
' integer codes through MyFunctions.GetIntegerFromString, check boxes become their CheckState
' number, and numeric controls are multiplied by the factor already held in column 5 of a row.
' Only after all rows are written is column 1 copied into column 0 for rows 0 to 375, and then the
' name strings are rebuilt. The array with its column-5 factors and the forms must be filled
' before the call, and any exception stops the work part-way and makes the function return False
' instead of True.
Partial Module M_GC2111_R99999

    ''' <summary>
    ''' Reads the controls in a fixed order and returns True only if every read, conversion and
    ''' string edit below finishes without an exception. The order matters because column 0 is
    ''' overwritten only near the end, so a failure before that point leaves column 0 as it was,
    ''' while column 1 keeps whatever was already written.
    ''' </summary>
    Public Function FinaliseConfiguration_2_299999() As Boolean
        ' Any exception in this block jumps to the Catch. Typical causes are a
        ' NullReferenceException when a combo box has no SelectedItem, a FormatException from
        ' Integer.Parse or Double.Parse on empty or non-numeric text, and an OverflowException
        ' when a scaled value falls outside the UInt16 or Int16 range.
        Try
            ' Row 0 is set to 1 on every call, whatever the forms show.
            Parameter_array_2_299999(0, 1) = 1                       'Altivar Exist
            ' GetIntegerFromString turns the selected item's text into a number, and its second
            ' argument changes with the kind of setting. Settings of the same kind share one
            ' argument: 52 for every digital input source, 166 for every polarity, 159 for every
            ' input action and 55 for every activation. A new entry of an existing kind should
            ' reuse the matching number.
            Parameter_array_2_299999(1, 1) = MyFunctions.GetIntegerFromString(frmModule.cbPowerOnMode.SelectedItem.ToString, 193)    'Power on mode
            ' Converting a CheckState gives 0 for Unchecked, 1 for Checked and 2 for
            ' Indeterminate, so a three-state check box can store 2 here.
            Parameter_array_2_299999(2, 1) = Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)                  'Power Up Lamp Test
            ' Convert.ToInt16 on the control's Decimal value rounds to the nearest whole number,
            ' with halves going to the even neighbour, so 7.5 becomes 8 and 6.5 becomes 6. This
            ' row is not multiplied by a column-5 factor.
            Parameter_array_2_299999(3, 1) = Convert.ToInt16(frmModule.udContrast.Value)                          'HMI Contrast
            Parameter_array_2_299999(4, 1) = Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)                  'Power Save mode
            Parameter_array_2_299999(5, 1) = MyFunctions.GetIntegerFromString(frmModule.cbCommMode.SelectedItem.ToString, 182)    'MSC Serial mode
            ' Val reads the leading numeric part of the text and returns 0 for text that does not
            ' start with a number, so this row cannot raise a FormatException the way the
            ' Integer.Parse calls further down can.
            Parameter_array_2_299999(6, 1) = Val(frmModule.udMBSlave.Text)                             'MSC slave ID
            Parameter_array_2_299999(7, 1) = MyFunctions.GetIntegerFromString(frmModule.cbMBBaudrate.SelectedItem.ToString, 184)   'MSC baudrate
            Parameter_array_2_299999(8, 1) = MyFunctions.GetIntegerFromString(frmModule.cbParityBit.SelectedItem.ToString, 198)    'MODBUS  Parity

            Parameter_array_2_299999(9, 1) = Convert.ToUInt16(frmModule.chBtsEn.CheckState)                     'Deep sleep enable
            ' The control value is multiplied by the column-5 factor of the same row and rounded
            ' to a whole number. For example, a value of 11.5 with a factor of 10 stores 115. A
            ' result below 0 or above 65535 throws an OverflowException, which ends the function
            ' with False.
            Parameter_array_2_299999(10, 1) = Convert.ToUInt16(frmModule.udBtsTh.Value * Parameter_array_2_299999(10, 5))       'DC Low battery threshold
            Parameter_array_2_299999(11, 1) = Convert.ToUInt16(frmModule.udBtsDelay.Value * Parameter_array_2_299999(11, 5))    'Low Batt start Delay
            Parameter_array_2_299999(12, 1) = Convert.ToUInt16(frmModule.udBtsDGDuratn.Value * Parameter_array_2_299999(12, 5))  'DG Strt Dur on Low batt
            Parameter_array_2_299999(13, 1) = Convert.ToUInt16(frmModule.cbCyclicDGMode.CheckState)                     'Cyclic  Dg mode
            ' These two cyclic-mode times use Convert.ToInt16, so their scaled results must lie
            ' between -32768 and 32767, unlike the UInt16 rows around them.
            Parameter_array_2_299999(14, 1) = Convert.ToInt16(frmModule.udCyclicDGModeOff.Value * Parameter_array_2_299999(14, 5))   'Dg Cyclic mode off time
            Parameter_array_2_299999(15, 1) = Convert.ToInt16(frmModule.udCyclicDGModeOn.Value * Parameter_array_2_299999(15, 5))    'Dg Cyclic  mode ontime


            ' Each digital input takes five adjacent rows in the order source, polarity, action,
            ' activation and delay. DIA fills rows 16 to 20, DIB 21 to 25, and so on up to DI2I at
            ' 56 to 60. Only the delay row is scaled, and it uses its own row's column-5 factor.
            Parameter_array_2_299999(16, 1) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 52)             'DIA Source
            Parameter_array_2_299999(17, 1) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDIAPolarity.SelectedItem.ToString, 166)                     'DIA Polarity
            Parameter_array_2_299999(18, 1) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDIAAction.SelectedItem.ToString, 159)                     'DIA Action
            Parameter_array_2_299999(19, 1) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDIAActiv.SelectedItem.ToString, 55)                   'DIA Activation
            Parameter_array_2_299999(20, 1) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * Parameter_array_2_299999(20, 5))                        'DIA Delay

            ' DIB repeats the DIA layout five rows further on, with the same lookup numbers.
            Parameter_array_2_299999(21, 1) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 52)             'DIB source
            Parameter_array_2_299999(22, 1) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDIBPolarity.SelectedItem.ToString, 166)                     'DIB Polarity 
            Parameter_array_2_299999(23, 1) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDIBAction.SelectedItem.ToString, 159)                     'DIB Action
            Parameter_array_2_299999(24, 1) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDIBActiv.SelectedItem.ToString, 55)                  'DIB Activation
            Parameter_array_2_299999(25, 1) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * Parameter_array_2_299999(25, 5))                        'DIB Delay     


            Parameter_array_2_299999(26, 1) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 52)             'DIC source
            Parameter_array_2_299999(27, 1) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDICPolarity.SelectedItem.ToString, 166)                     'DIC Polarity 
            Parameter_array_2_299999(28, 1) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDICAction.SelectedItem.ToString, 159)                     'DIC Action
            Parameter_array_2_299999(29, 1) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDICActiv.SelectedItem.ToString, 55)                  'DIC Activation
            Parameter_array_2_299999(30, 1) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * Parameter_array_2_299999(30, 5))                       'DIC Delay     

            ' DID fills rows 31 to 35, and DIE follows at 36 to 40.
            Parameter_array_2_299999(31, 1) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 52)             'DID source
            Parameter_array_2_299999(32, 1) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDIDPolarity.SelectedItem.ToString, 166)                     'DID Polarity 
            Parameter_array_2_299999(33, 1) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDIDAction.SelectedItem.ToString, 159)                     'DID Action
            Parameter_array_2_299999(34, 1) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDIDActiv.SelectedItem.ToString, 55)                  'DID Activation
            Parameter_array_2_299999(35, 1) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * Parameter_array_2_299999(35, 5))                       'DID Delay     


            Parameter_array_2_299999(36, 1) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 52)             'DIE source
            Parameter_array_2_299999(37, 1) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDIEPolarity.SelectedItem.ToString, 166)                     'DIE Polarity 
            Parameter_array_2_299999(38, 1) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDIEAction.SelectedItem.ToString, 159)                     'DIE Action
            Parameter_array_2_299999(39, 1) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDIEActiv.SelectedItem.ToString, 55)                  'DIE Activation
            Parameter_array_2_299999(40, 1) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * Parameter_array_2_299999(40, 5))                       'DIE Delay     


            ' The DI2F to DI2I groups fill rows 41 to 60 in the same five-row pattern. Row 61 is
            ' skipped here and filled later from the analog LOP source selection.
            Parameter_array_2_299999(41, 1) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDI2FSource.SelectedItem.ToString, 52)             'DI2F source
            Parameter_array_2_299999(42, 1) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDI2FPolarity.SelectedItem.ToString, 166)                     'DI2F Polarity 
            Parameter_array_2_299999(43, 1) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDI2FAction.SelectedItem.ToString, 159)                     'DI2F Action
            Parameter_array_2_299999(44, 1) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDI2FActiv.SelectedItem.ToString, 55)                  'DI2F Activation
            Parameter_array_2_299999(45, 1) = Convert.ToUInt16(DigitalInputs.udDI2FDelay.Value * Parameter_array_2_299999(45, 5))                       'DI2F Delay     


            Parameter_array_2_299999(46, 1) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDI2GSource.SelectedItem.ToString, 52)             'DI2G source
            Parameter_array_2_299999(47, 1) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDI2GPolarity.SelectedItem.ToString, 166)                     'DI2G Polarity 
            Parameter_array_2_299999(48, 1) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDI2GAction.SelectedItem.ToString, 159)                     'DI2G Action
            Parameter_array_2_299999(49, 1) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDI2GActiv.SelectedItem.ToString, 55)                  'DI2G Activation
            Parameter_array_2_299999(50, 1) = Convert.ToUInt16(DigitalInputs.udDI2GDelay.Value * Parameter_array_2_299999(50, 5))                       'DI2G Delay     


            Parameter_array_2_299999(51, 1) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDI2HSource.SelectedItem.ToString, 52)             'DI2H source
            Parameter_array_2_299999(52, 1) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDI2HPolarity.SelectedItem.ToString, 166)                     'DI2H Polarity 
            Parameter_array_2_299999(53, 1) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDI2HAction.SelectedItem.ToString, 159)                     'DI2H Action
            Parameter_array_2_299999(54, 1) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDI2HActiv.SelectedItem.ToString, 55)                  'DI2H Activation
            Parameter_array_2_299999(55, 1) = Convert.ToUInt16(DigitalInputs.udDI2HDelay.Value * Parameter_array_2_299999(55, 5))                       'DI2H Delay     


            Parameter_array_2_299999(56, 1) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDI2ISource.SelectedItem.ToString, 52)             'DI2I source
            Parameter_array_2_299999(57, 1) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDI2IPolarity.SelectedItem.ToString, 166)                     'DI2I Polarity 
            Parameter_array_2_299999(58, 1) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDI2IAction.SelectedItem.ToString, 159)                     'DI2I Action
            Parameter_array_2_299999(59, 1) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDI2IActiv.SelectedItem.ToString, 55)                  'DI2I Activation
            Parameter_array_2_299999(60, 1) = Convert.ToUInt16(DigitalInputs.udDI2IDelay.Value * Parameter_array_2_299999(60, 5))                       'DI2I Delay     

            ' The LOP resistive switch uses the same five-row switch layout at rows 62 to 66, but
            ' reads from InputSensorCalib instead of DigitalInputs.
            Parameter_array_2_299999(62, 1) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 52)            'LOP Resistive Switch source
            Parameter_array_2_299999(63, 1) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbLOPResistiveDIPolarity.SelectedItem.ToString, 166)         'LOP Resistive Switch Polarity 
            Parameter_array_2_299999(64, 1) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbLOPResistiveDIAction.SelectedItem.ToString, 159)          'LOP Resistive Switch Action
            Parameter_array_2_299999(65, 1) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbLOPResistiveDIActivation.SelectedItem.ToString, 55)       'LOP Resistive Switch Activation
            Parameter_array_2_299999(66, 1) = Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_2_299999(66, 5))      'LOP Resistive Switch Delay     


            ' The switch blocks on InputSensorCalib sit directly after a sensor's source row. DIH
            ' at 93 to 97 follows the FLS source row 92, and the engine temperature switch at 128
            ' to 132 follows the HWT source row 127.
            Parameter_array_2_299999(93, 1) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 52)            'DIH source
            Parameter_array_2_299999(94, 1) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbDIHPolarity.SelectedItem.ToString, 166)         'DIH Polarity 
            Parameter_array_2_299999(95, 1) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbDIHAction.SelectedItem.ToString, 159)          'DIH Action
            Parameter_array_2_299999(96, 1) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbDIHActiv.SelectedItem.ToString, 55)       'DIH Activation
            Parameter_array_2_299999(97, 1) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * Parameter_array_2_299999(97, 5))      'DIH Delay 


            Parameter_array_2_299999(128, 1) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 52)            'ENGINE TEMP switch source
            Parameter_array_2_299999(129, 1) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbEngineTempDIPolarity.SelectedItem.ToString, 166)         'ENGINE TEMP switch Polarity 
            Parameter_array_2_299999(130, 1) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbEngineTempDIAction.SelectedItem.ToString, 159)          'ENGINE TEMP switch Action
            Parameter_array_2_299999(131, 1) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbEngineTempDIActivation.SelectedItem.ToString, 55)       'ENGINE TEMP switch Activation
            Parameter_array_2_299999(132, 1) = Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_2_299999(132, 5))      'ENGINE TEMP switch Delay     

            ' In the same way, DIM at 157 to 161 follows the S1 sensor row 156, DIN at 187 to 191
            ' follows the S2 sensor row 186, and DIO at 217 to 221 follows the LOP current
            ' selection row 216.
            Parameter_array_2_299999(157, 1) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbDIMSource.SelectedItem.ToString, 52)            'DIM source
            Parameter_array_2_299999(158, 1) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbDIMPolarity.SelectedItem.ToString, 166)         'DIM Polarity 
            Parameter_array_2_299999(159, 1) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbDIMAction.SelectedItem.ToString, 159)          'DIM Action
            Parameter_array_2_299999(160, 1) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbDIMActiv.SelectedItem.ToString, 55)       'DIM Activation
            Parameter_array_2_299999(161, 1) = Convert.ToUInt16(InputSensorCalib.udDIMDelay.Value * Parameter_array_2_299999(161, 5))      'DIM Delay  


            Parameter_array_2_299999(187, 1) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbDINSource.SelectedItem.ToString, 52)            'DIN source
            Parameter_array_2_299999(188, 1) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbDINPolarity.SelectedItem.ToString, 166)         'DIN Polarity 
            Parameter_array_2_299999(189, 1) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbDINAction.SelectedItem.ToString, 159)          'DIN Action
            Parameter_array_2_299999(190, 1) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbDINActiv.SelectedItem.ToString, 55)       'DIN Activation
            Parameter_array_2_299999(191, 1) = Convert.ToUInt16(InputSensorCalib.udDINDelay.Value * Parameter_array_2_299999(191, 5))      'DIN Delay  

            Parameter_array_2_299999(217, 1) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbDIOSource.SelectedItem.ToString, 52)            'DIO source
            Parameter_array_2_299999(218, 1) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbDIOPolarity.SelectedItem.ToString, 166)         'DIO Polarity 
            Parameter_array_2_299999(219, 1) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbDIOAction.SelectedItem.ToString, 159)          'DIO Action
            Parameter_array_2_299999(220, 1) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbDIOActivation.SelectedItem.ToString, 55)       'DIO Activation
            Parameter_array_2_299999(221, 1) = Convert.ToUInt16(InputSensorCalib.udDIODelay.Value * Parameter_array_2_299999(221, 5))      'DIO Delay  

            ' The analog LOP block uses row 61 for the source and rows 67 to 71 for shutdown
            ' enable, shutdown threshold, warning enable, warning threshold and circuit alarm. Its
            ' calibration curve takes rows 72 to 91 in the loop below.
            Parameter_array_2_299999(61, 1) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbAnalogLOPResSource.SelectedItem.ToString, 65)              'LOP analog source 
            Parameter_array_2_299999(67, 1) = Convert.ToUInt16(InputSensorCalib.chLOPShutDownEnable.CheckState)                                                      'LOP analog shutdown enable
            ' Both LOP thresholds are scaled by their own row factors and must come out between 0
            ' and 65535.
            Parameter_array_2_299999(68, 1) = Convert.ToUInt16(InputSensorCalib.udLOPShutDownThreshold.Value * Parameter_array_2_299999(68, 5))      'LOP analog shutdown th
            Parameter_array_2_299999(69, 1) = Convert.ToUInt16(InputSensorCalib.chLOPLevelWarningEnable.CheckState)                 'LOP analog warning enable
            Parameter_array_2_299999(70, 1) = Convert.ToUInt16(InputSensorCalib.udLOPWarningThreshold.Value * Parameter_array_2_299999(70, 5)) 'LOP analog warning th
            Parameter_array_2_299999(71, 1) = Convert.ToUInt16(InputSensorCalib.chOilAlarm.CheckState)                           'LOP analog circuit alarm


            ' The analog FLS block uses row 92 for the source and rows 98 to 106 for its settings.
            ' Its curve takes rows 107 to 126.
            Parameter_array_2_299999(92, 1) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbAnalogFLSSource.SelectedItem.ToString, 67)             'FLS analog source 

            Parameter_array_2_299999(98, 1) = Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState)                                                      'FLS analog shutdown enable
            Parameter_array_2_299999(99, 1) = Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_2_299999(99, 5))      'FLS analog shutdown th
            Parameter_array_2_299999(100, 1) = Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState)                 'FLS analog notification enable
            Parameter_array_2_299999(101, 1) = Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_2_299999(101, 5)) 'FLS analog notification th
            ' Tank capacity, theft threshold and consumption rate are each multiplied by their own
            ' row's factor, just like the alarm thresholds.
            Parameter_array_2_299999(102, 1) = Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * Parameter_array_2_299999(102, 5)) 'Fuel tank capacity
            Parameter_array_2_299999(103, 1) = Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState)                           'FLS analog theft circuit alarm
            Parameter_array_2_299999(104, 1) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_2_299999(104, 5)) 'FLS analog theft circuit th
            Parameter_array_2_299999(105, 1) = Convert.ToUInt16(InputSensorCalib.udFuelConsumptn.Value * Parameter_array_2_299999(105, 5)) 'Fuel consumption rate
            ' The litre display check box is stored as its CheckState number, 0 or 1 for a
            ' two-state box.
            Parameter_array_2_299999(106, 1) = Convert.ToUInt16(InputSensorCalib.chDispInLitre.CheckState)                 'Fuel Level Unit


            ' The HWT block uses row 127 for the source and rows 133 to 135 for its action,
            ' threshold and circuit alarm. The temperature action uses lookup 153, the same number
            ' as the ECM current action.
            Parameter_array_2_299999(127, 1) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbAnalogHwtSource.SelectedItem.ToString, 68)              'HWT analog source 
            Parameter_array_2_299999(133, 1) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbTempAction.SelectedItem.ToString, 153)           'Temperature Switch action 
            Parameter_array_2_299999(134, 1) = Convert.ToUInt16(InputSensorCalib.udTempThres.Value * Parameter_array_2_299999(134, 5)) 'Temperature Switch action  th
            Parameter_array_2_299999(135, 1) = Convert.ToUInt16(InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState)                           'HWT circuit alarm

            ' The S1 block uses row 156 for the sensor and rows 162 to 165 for its settings. Its
            ' action uses lookup 154, which is shared with S2 and several generator actions, and
            ' its threshold type uses 203, which is shared with S2.
            Parameter_array_2_299999(156, 1) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbS1SensorSelection.SelectedItem.ToString, 62)              'S1 Aux Sensor
            Parameter_array_2_299999(162, 1) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbS1Action.SelectedItem.ToString, 154)           'S1 Action 
            Parameter_array_2_299999(163, 1) = Convert.ToUInt16(InputSensorCalib.udS1Thresh.Value * Parameter_array_2_299999(163, 5)) 'S1 Aux action th
            Parameter_array_2_299999(164, 1) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbS1ThresholdType.SelectedItem.ToString, 203)              'S1 Aux threshtype
            Parameter_array_2_299999(165, 1) = Convert.ToUInt16(InputSensorCalib.chS1CktAlarm.CheckState)                           'S1 circuit alarm

            Parameter_array_2_299999(186, 1) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbS2SensorSelection.SelectedItem.ToString, 63)              'S2 Aux Sensor
            ' S2 mirrors S1 thirty rows further on, at rows 186 and 192 to 195.
            Parameter_array_2_299999(192, 1) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbS2Action.SelectedItem.ToString, 154)           'S2 Aux action 
            Parameter_array_2_299999(193, 1) = Convert.ToUInt16(InputSensorCalib.udS2Threshold.Value * Parameter_array_2_299999(193, 5)) 'S2 Aux action th
            Parameter_array_2_299999(194, 1) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbS2ThresholdType.SelectedItem.ToString, 203)              'S2 Aux threshtype
            Parameter_array_2_299999(195, 1) = Convert.ToUInt16(InputSensorCalib.chS2CktAlarm.CheckState)                           'S2 circuit alarm

            ' The LOP current block uses row 216 for its selection and rows 222 to 226 for its
            ' enables, thresholds and circuit alarm. Its curve follows at 227 to 246.
            Parameter_array_2_299999(216, 1) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbLOPCurrSelectn.SelectedItem.ToString, 64)              'LOP Current Selection
            Parameter_array_2_299999(222, 1) = Convert.ToUInt16(InputSensorCalib.chLOPCurShtEn.CheckState)                           'LOP Current circuit shtdwn enable
            Parameter_array_2_299999(223, 1) = Convert.ToUInt16(InputSensorCalib.udLOPCurShtThresh.Value * Parameter_array_2_299999(223, 5)) 'LOP Current circuit shtdwn th
            Parameter_array_2_299999(224, 1) = Convert.ToUInt16(InputSensorCalib.chLOPCurWarnEn.CheckState)                           'LOP Current circuit warning enable
            Parameter_array_2_299999(225, 1) = Convert.ToUInt16(InputSensorCalib.udLOPCurWarnThresh.Value * Parameter_array_2_299999(225, 5)) 'LOP Current circuit warning th
            Parameter_array_2_299999(226, 1) = Convert.ToUInt16(InputSensorCalib.chLOPCurCktAlarm.CheckState)                           'LOP Current circuit alarm

            ' Each of the six calibration curves has ten points, and point i uses row base+2i for
            ' x and row base+2i+1 for y. With i = 4, the engine temperature point goes to rows 144
            ' and 145. Each curve fills exactly 20 rows and ends just before the next block: LOP
            ' at 72-91, FLS at 107-126, engine temperature at 136-155, S1 at 166-185, S2 at
            ' 196-215 and LOP current at 227-246.
            For i = 0 To 9

                ' The tbETx, tbFLSx and similar members are indexed with 0 to 9, so each must hold
                ' at least ten text boxes. Integer.Parse rejects empty text and text with a
                ' decimal part such as "1.5", and Convert.ToUInt16 rejects negatives. Either case
                ' raises an exception and the function returns False.
                Parameter_array_2_299999(136 + 2 * i, 1) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(i).Text))                    'temp x
                ' A temperature y value is offset by 273 rather than scaled. For example, -20
                ' becomes 253 and 100.4 becomes 373.4, which Convert.ToInt16 rounds to 373.
                ' Double.Parse reads the text using the current culture's decimal separator.
                Parameter_array_2_299999(137 + 2 * i, 1) = Convert.ToInt16((Double.Parse(InputSensorCalib.tbETy(i).Text)) + 273)

                Parameter_array_2_299999(107 + 2 * i, 1) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(i).Text))                      'percent x
                ' All ten FLS y values are multiplied by the column-5 factor of row 108, the first
                ' y row, so point i = 3 is written to row 114 but scaled with row 108's factor.
                Parameter_array_2_299999(108 + 2 * i, 1) = Convert.ToUInt16((Double.Parse(InputSensorCalib.tbFLSy(i).Text) * Parameter_array_2_299999(108, 5)))

                Parameter_array_2_299999(72 + 2 * i, 1) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(i).Text))                      'LOP x
                ' LOP y values use row 73's factor for every point, and are stored as UInt16, so
                ' they must scale into the range 0 to 65535.
                Parameter_array_2_299999(73 + 2 * i, 1) = Convert.ToUInt16((Double.Parse(InputSensorCalib.tbLOPy(i).Text) * Parameter_array_2_299999(73, 5)))

                Parameter_array_2_299999(166 + 2 * i, 1) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbS1x(i).Text))                      'S1 x
                ' S1 y values, and the S2 and LOP current values below, use Convert.ToInt16, which
                ' allows negative calibration values down to -32768 after scaling by row 167's
                ' factor.
                Parameter_array_2_299999(167 + 2 * i, 1) = Convert.ToInt16((Double.Parse(InputSensorCalib.tbS1y(i).Text) * Parameter_array_2_299999(167, 5)))

                Parameter_array_2_299999(196 + 2 * i, 1) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbS2x(i).Text))                      'S2 x
                Parameter_array_2_299999(197 + 2 * i, 1) = Convert.ToInt16((Double.Parse(InputSensorCalib.tbS2y(i).Text) * Parameter_array_2_299999(197, 5)))

                Parameter_array_2_299999(227 + 2 * i, 1) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPCurrx(i).Text))                      'LOP current x
                ' LOP current y values all take row 228's factor.
                Parameter_array_2_299999(228 + 2 * i, 1) = Convert.ToInt16((Double.Parse(InputSensorCalib.tbLOPCurry(i).Text) * Parameter_array_2_299999(228, 5)))

            Next


            ' The digital outputs use rows 247 to 264 as pairs of source and polarity. There are
            ' nine outputs: A to G, then PFC A and PFC B. Every source uses lookup 112 and every
            ' polarity uses 167.
            Parameter_array_2_299999(247, 1) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 112)              'DOA source
            Parameter_array_2_299999(248, 1) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)           'DOA polarity 

            Parameter_array_2_299999(249, 1) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 112)              'DOB source
            Parameter_array_2_299999(250, 1) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)           'DOB polarity 

            Parameter_array_2_299999(251, 1) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 112)              'DOC source
            Parameter_array_2_299999(252, 1) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)           'DOC polarity 

            Parameter_array_2_299999(253, 1) = MyFunctions.GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 112)              'DOD source
            Parameter_array_2_299999(254, 1) = MyFunctions.GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)           'DOD polarity 

            Parameter_array_2_299999(255, 1) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 112)              'DOE source
            Parameter_array_2_299999(256, 1) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)           'DOE polarity 

            Parameter_array_2_299999(257, 1) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 112)              'DOF source
            Parameter_array_2_299999(258, 1) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)           'DOF polarity 

            Parameter_array_2_299999(259, 1) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOGSource.SelectedItem.ToString, 112)              'DOG source
            Parameter_array_2_299999(260, 1) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOGPol.SelectedItem.ToString, 167)           'DOG polarity 

            ' The two PFC outputs continue the same pairing at rows 261 to 264.
            Parameter_array_2_299999(261, 1) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOPfcASource.SelectedItem.ToString, 112)              'DOPFC A source
            Parameter_array_2_299999(262, 1) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOPfcAPol.SelectedItem.ToString, 167)           'DOPFC A polarity 

            Parameter_array_2_299999(263, 1) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOPfcBSource.SelectedItem.ToString, 112)              'DOPFC B source
            Parameter_array_2_299999(264, 1) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOPfcBPol.SelectedItem.ToString, 167)           'DOPFC B polarity 

            ' The timers take rows 265 to 282, one row per control. Each value is multiplied by
            ' its own row's column-5 factor and must land between 0 and 65535.
            Parameter_array_2_299999(265, 1) = Convert.ToUInt16(frmTimers.udCrankTime.Value * Parameter_array_2_299999(265, 5))          'crank time
            Parameter_array_2_299999(266, 1) = Convert.ToUInt16(frmTimers.udCrankRest.Value * Parameter_array_2_299999(266, 5))          'crank rest
            Parameter_array_2_299999(267, 1) = Convert.ToUInt16(frmTimers.udManStartDelay.Value * Parameter_array_2_299999(267, 5))          'Man start delay

            Parameter_array_2_299999(268, 1) = Convert.ToUInt16(frmTimers.udAutoStartDelay.Value * Parameter_array_2_299999(268, 5))          'Auto start delay
            Parameter_array_2_299999(269, 1) = Convert.ToUInt16(frmTimers.udMonOn.Value * Parameter_array_2_299999(269, 5))          'hold mon on
            Parameter_array_2_299999(270, 1) = Convert.ToUInt16(frmTimers.udMainsTrans.Value * Parameter_array_2_299999(270, 5))          'mains transfer
            Parameter_array_2_299999(271, 1) = Convert.ToUInt16(frmTimers.udGenTrans.Value * Parameter_array_2_299999(271, 5))          'gen transfer

            Parameter_array_2_299999(272, 1) = Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * Parameter_array_2_299999(272, 5))          'warm up delay
            Parameter_array_2_299999(273, 1) = Convert.ToUInt16(frmTimers.udReturnDelay.Value * Parameter_array_2_299999(273, 5))          'return delay
            Parameter_array_2_299999(274, 1) = Convert.ToUInt16(frmTimers.udCoolTime.Value * Parameter_array_2_299999(274, 5))          'cool time
            Parameter_array_2_299999(275, 1) = Convert.ToUInt16(frmTimers.udFailStop.Value * Parameter_array_2_299999(275, 5))          'fail to stop

            Parameter_array_2_299999(276, 1) = Convert.ToUInt16(frmTimers.udStopSol.Value * Parameter_array_2_299999(276, 5))          'stop sol
            Parameter_array_2_299999(277, 1) = Convert.ToUInt16(frmTimers.udTransTime.Value * Parameter_array_2_299999(277, 5))          'transition time
            Parameter_array_2_299999(278, 1) = Convert.ToUInt16(frmTimers.udPowerSave.Value * Parameter_array_2_299999(278, 5))          'power save
            Parameter_array_2_299999(279, 1) = Convert.ToUInt16(frmTimers.udPageDisplay.Value * Parameter_array_2_299999(279, 5))          'Page displayed
            ' This timer row is separate from the deep sleep enable stored in row 9.
            Parameter_array_2_299999(280, 1) = Convert.ToUInt16(frmTimers.udDeepSleep.Value * Parameter_array_2_299999(280, 5))          'Deep sleep
            Parameter_array_2_299999(281, 1) = Convert.ToUInt16(frmTimers.udAudAlarm.Value * Parameter_array_2_299999(281, 5))          'Aud alarm
            Parameter_array_2_299999(282, 1) = Convert.ToUInt16(frmTimers.udTestMode.Value * Parameter_array_2_299999(282, 5))          'test mode

            ' Row 283 is written only when exactly one of the two radio buttons is checked. If
            ' both or neither are checked, row 283 keeps the column-1 value it had before the
            ' call, and that old value is still copied into column 0 below.
            If (frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False) Then
                Parameter_array_2_299999(283, 1) = 1
            ElseIf (frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False) Then
                Parameter_array_2_299999(283, 1) = 0
            End If

            ' The pole count text is parsed, halved and reduced by one. For example, "4" gives 4 /
            ' 2 - 1 = 1, and "2" gives 0. CInt rounds halves to even, so an odd count such as 3
            ' gives 0.5, which rounds to 0. Text that is not a whole number throws a
            ' FormatException.
            Parameter_array_2_299999(284, 1) = CInt(Convert.ToUInt16(frmGenerator.cbPoles.SelectedItem.ToString) / 2 - 1)                          'total no of poles
            ' The AC system uses lookup 194, the same number as the mains AC setup in row 325.
            Parameter_array_2_299999(285, 1) = MyFunctions.GetIntegerFromString(frmGenerator.cbACSys.SelectedItem.ToString, 194)              'AC system 
            ' Nominal voltage and frequency are scaled by their own row factors. For example, a
            ' factor of 10 turns 230 into 2300.
            Parameter_array_2_299999(286, 1) = Convert.ToUInt16(frmGenerator.udLoadVolt.Value * Parameter_array_2_299999(286, 5))          'nom load volt

            Parameter_array_2_299999(287, 1) = Convert.ToUInt16(frmGenerator.udLoadFreq.Value * Parameter_array_2_299999(287, 5))          'nom load freq

            ' Generator phase reversal detection goes in row 288, and its action in row 289 uses
            ' the shared action lookup 154.
            Parameter_array_2_299999(288, 1) = Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState)                           'phase rotatn enab
            Parameter_array_2_299999(289, 1) = MyFunctions.GetIntegerFromString(frmGenerator.cbDGPhaseRotAct.SelectedItem.ToString, 154)              'DG phase rotatn action
            Parameter_array_2_299999(290, 1) = Convert.ToUInt16(frmGenerator.chUVShut.CheckState)                           'LOADMGMT autotransfer enab
            Parameter_array_2_299999(291, 1) = Convert.ToUInt16(frmGenerator.cbLMAutoLoadTfr.CheckState)                           'LOADMGMT autoload control

            ' Rows 292 to 307 hold four protections: under voltage, over voltage, under frequency
            ' and over frequency. Each has a shutdown pair and a warning pair, and each pair is an
            ' enable check box followed by its scaled threshold.
            Parameter_array_2_299999(292, 1) = Convert.ToUInt16(frmGenerator.chUVShut.CheckState)                           'UV shutdown enable
            Parameter_array_2_299999(293, 1) = Convert.ToUInt16(frmGenerator.udUVShutTh.Value * Parameter_array_2_299999(293, 5))          'UV shutdown trip

            Parameter_array_2_299999(294, 1) = Convert.ToUInt16(frmGenerator.chUVWar.CheckState)                           'UV warning enab
            Parameter_array_2_299999(295, 1) = Convert.ToUInt16(frmGenerator.udUVWarTh.Value * Parameter_array_2_299999(295, 5))          'UV warning trip

            Parameter_array_2_299999(296, 1) = Convert.ToUInt16(frmGenerator.chOVShut.CheckState)                           'OV shutdown enable
            Parameter_array_2_299999(297, 1) = Convert.ToUInt16(frmGenerator.udOVShutTh.Value * Parameter_array_2_299999(297, 5))          'OV shutdown trip

            Parameter_array_2_299999(298, 1) = Convert.ToUInt16(frmGenerator.chOVWar.CheckState)                           'OV warning enab
            Parameter_array_2_299999(299, 1) = Convert.ToUInt16(frmGenerator.udOVWarTh.Value * Parameter_array_2_299999(299, 5))          'OV warning trip

            Parameter_array_2_299999(300, 1) = Convert.ToUInt16(frmGenerator.chUFShut.CheckState)                           'UF shutdown enable
            Parameter_array_2_299999(301, 1) = Convert.ToUInt16(frmGenerator.udUFShutTh.Value * Parameter_array_2_299999(301, 5))          'UF shutdown trip

            Parameter_array_2_299999(302, 1) = Convert.ToUInt16(frmGenerator.chUFWar.CheckState)                           'UF warning enab
            Parameter_array_2_299999(303, 1) = Convert.ToUInt16(frmGenerator.udUFWarTh.Value * Parameter_array_2_299999(303, 5))          'UF warning trip

            Parameter_array_2_299999(304, 1) = Convert.ToUInt16(frmGenerator.chOFShut.CheckState)                           'OF shutdown enable
            Parameter_array_2_299999(305, 1) = Convert.ToUInt16(frmGenerator.udOFShutTh.Value * Parameter_array_2_299999(305, 5))          'OF shutdown trip

            Parameter_array_2_299999(306, 1) = Convert.ToUInt16(frmGenerator.chOFWar.CheckState)                           'OF warning enab
            Parameter_array_2_299999(307, 1) = Convert.ToUInt16(frmGenerator.udOFWarTh.Value * Parameter_array_2_299999(307, 5))          'OF warning trip

            ' The CT primary is scaled, and the overcurrent action, threshold and delay follow in
            ' rows 309 to 311. The CT location in row 312 uses lookup 169.
            Parameter_array_2_299999(308, 1) = Convert.ToUInt16(frmGenerator.udCTPri.Value * Parameter_array_2_299999(308, 5))          'ct primary
            Parameter_array_2_299999(309, 1) = MyFunctions.GetIntegerFromString(frmGenerator.cbOCAction.SelectedItem.ToString, 154)           'Overcurr action 

            Parameter_array_2_299999(310, 1) = Convert.ToUInt16(frmGenerator.udOCTh.Value * Parameter_array_2_299999(310, 5))          'Overcurr threshold
            Parameter_array_2_299999(311, 1) = Convert.ToUInt16(frmGenerator.udOCDelay.Value * Parameter_array_2_299999(311, 5))          'Overcurr delay
            Parameter_array_2_299999(312, 1) = MyFunctions.GetIntegerFromString(frmGenerator.cbCTLocation.SelectedItem.ToString, 169)           'CT location

            ' The earth ratio and the ECM current action, threshold and delay take rows 313 to
            ' 316. The action uses lookup 153.
            Parameter_array_2_299999(313, 1) = Convert.ToUInt16(frmGenerator.udEarthRatio.Value * Parameter_array_2_299999(313, 5))          'earth ratio
            Parameter_array_2_299999(314, 1) = MyFunctions.GetIntegerFromString(frmGenerator.cbECMCurrActn.SelectedItem.ToString, 153)           'ECM curr action 
            Parameter_array_2_299999(315, 1) = Convert.ToUInt16(frmGenerator.udECMCurrThresh.Value * Parameter_array_2_299999(315, 5))          'ECM curr th

            Parameter_array_2_299999(316, 1) = Convert.ToUInt16(frmGenerator.udECMCurrDelay.Value * Parameter_array_2_299999(316, 5))          'ECM curr delay

            ' The generator rating is scaled by row 317's factor before the overload settings that
            ' follow it.
            Parameter_array_2_299999(317, 1) = Convert.ToUInt16(frmGenerator.udGenRate.Value * Parameter_array_2_299999(317, 5))          'Gen rating

            Parameter_array_2_299999(318, 1) = MyFunctions.GetIntegerFromString(frmGenerator.cbOLAction.SelectedItem.ToString, 154)           'Overload action 
            Parameter_array_2_299999(319, 1) = Convert.ToUInt16(frmGenerator.udLoadMonTh.Value * Parameter_array_2_299999(319, 5))          'Overload th

            Parameter_array_2_299999(320, 1) = Convert.ToUInt16(frmGenerator.udOLDelay.Value * Parameter_array_2_299999(320, 5))          'Overload delay
            ' The load unbalance action, threshold and delay take rows 321 to 323, and the action
            ' uses lookup 154.
            Parameter_array_2_299999(321, 1) = MyFunctions.GetIntegerFromString(frmGenerator.cbLoadUnbalAction1.SelectedItem.ToString, 154)           'load unbal action 
            Parameter_array_2_299999(322, 1) = Convert.ToUInt16(frmGenerator.udLoadUnbalTh1.Value * Parameter_array_2_299999(322, 5))          'Load unbal th

            Parameter_array_2_299999(323, 1) = Convert.ToUInt16(frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_2_299999(323, 5))          'Load unbal delay

            ' The mains settings take rows 324 to 339, starting with the monitoring enable and the
            ' AC setup.
            Parameter_array_2_299999(324, 1) = Convert.ToUInt16(frmMains.chMainsMonEn.CheckState)                           'MAINS MONITORING ENABLE
            Parameter_array_2_299999(325, 1) = MyFunctions.GetIntegerFromString(frmMains.cbMainsSys11.SelectedItem.ToString, 194)              'MAINS MONITORING AC SETUP 

            Parameter_array_2_299999(326, 1) = Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState)                           'phase rotatn enab
            ' Mains phase rotation uses lookup 157, which differs from the 154 used for generator
            ' phase rotation in row 289.
            Parameter_array_2_299999(327, 1) = MyFunctions.GetIntegerFromString(frmMains.cbMainsPhaseRotAct.SelectedItem.ToString, 157)              'phase rotatn action

            ' The mains under voltage, over voltage, under frequency and over frequency settings
            ' each take an enable row followed by a trip row and a return row.
            Parameter_array_2_299999(328, 1) = Convert.ToUInt16(frmMains.chUVEnable.CheckState)                           'UV enab

            Parameter_array_2_299999(329, 1) = Convert.ToUInt16(frmMains.udUVTrip.Value * Parameter_array_2_299999(330, 5))          'UV trip
            Parameter_array_2_299999(330, 1) = Convert.ToUInt16(frmMains.udUVReturn.Value * Parameter_array_2_299999(329, 5))          'UV return
            Parameter_array_2_299999(331, 1) = Convert.ToUInt16(frmMains.chOVEnable.CheckState)                           'OV enab

            Parameter_array_2_299999(332, 1) = Convert.ToUInt16(frmMains.udOVTrip.Value * Parameter_array_2_299999(333, 5))          'OV trip   
            Parameter_array_2_299999(333, 1) = Convert.ToUInt16(frmMains.udOVReturn.Value * Parameter_array_2_299999(332, 5))          'OV return
            Parameter_array_2_299999(334, 1) = Convert.ToUInt16(frmMains.chUFEnable.CheckState)                           'UF enab

            Parameter_array_2_299999(335, 1) = Convert.ToUInt16(frmMains.udUFTrip.Value * Parameter_array_2_299999(336, 5))          'UF trip
            Parameter_array_2_299999(336, 1) = Convert.ToUInt16(frmMains.udUFReturn.Value * Parameter_array_2_299999(335, 5))          'UF return
            Parameter_array_2_299999(337, 1) = Convert.ToUInt16(frmMains.chOFEnable.CheckState)                           'OF enab

            Parameter_array_2_299999(338, 1) = Convert.ToUInt16(frmMains.udOFTrip.Value * Parameter_array_2_299999(339, 5))          'OF trip
            Parameter_array_2_299999(339, 1) = Convert.ToUInt16(frmMains.udOFReturn.Value * Parameter_array_2_299999(338, 5))          'OF return


            ' The engine settings take rows 340 to 370. Even the start attempt count is multiplied
            ' by its row factor.
            Parameter_array_2_299999(340, 1) = Convert.ToUInt16(frmEngine.udStartAttempts.Value * Parameter_array_2_299999(340, 5))          'strt attempts
            Parameter_array_2_299999(341, 1) = Convert.ToUInt16(frmEngine.chDisOil.CheckState)                           'disclutch oil
            Parameter_array_2_299999(342, 1) = Convert.ToUInt16(frmEngine.udDisOilTh.Value * Parameter_array_2_299999(342, 5))          'disclutch oil th
            ' The two oil pressure monitor start options are stored as separate check box states
            ' in rows 343 and 344.
            Parameter_array_2_299999(343, 1) = Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState)                           'Oil Pressure Monitor start switch
            Parameter_array_2_299999(344, 1) = Convert.ToUInt16(frmEngine.chPresMonStartSensor.CheckState)                           'Oil Pressure Monitor start sensor
            Parameter_array_2_299999(345, 1) = Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)                           'disclutch oil switch
            Parameter_array_2_299999(346, 1) = Convert.ToUInt16(frmEngine.udPresTranTime.Value * Parameter_array_2_299999(346, 5))          'Pressure transition time
            Parameter_array_2_299999(347, 1) = Convert.ToUInt16(frmEngine.udDisFreq.Value * Parameter_array_2_299999(347, 5))          'disclutch oil frequency
            Parameter_array_2_299999(348, 1) = Convert.ToUInt16(frmEngine.udDisSpeed.Value * Parameter_array_2_299999(348, 5))          'disclutch oil nom speed


            Parameter_array_2_299999(349, 1) = Convert.ToUInt16(frmEngine.cbChrgAltVolten.CheckState)                           'charging alternator voltage enab

            Parameter_array_2_299999(350, 1) = Convert.ToUInt16(frmEngine.udChrgAltVoltThresh.Value * Parameter_array_2_299999(350, 5))          'charging alternator volt
            ' The engine speed source uses lookup 175, and the tooth count that follows is scaled
            ' like any other numeric row.
            Parameter_array_2_299999(351, 1) = MyFunctions.GetIntegerFromString(frmEngine.cbEngineSpeed.SelectedItem.ToString, 175)           'engine speed source
            Parameter_array_2_299999(352, 1) = Convert.ToUInt16(frmEngine.udTeeth.Value * Parameter_array_2_299999(352, 5))          'teeth
            Parameter_array_2_299999(353, 1) = Convert.ToUInt16(frmEngine.chUSShut.CheckState)                           'overspeed shutdown enb
            Parameter_array_2_299999(354, 1) = Convert.ToUInt16(frmEngine.udUSShutTh.Value * Parameter_array_2_299999(354, 5))          'overspeed shutdown th
            Parameter_array_2_299999(355, 1) = Convert.ToUInt16(frmEngine.udUSShutDelay.Value * Parameter_array_2_299999(355, 5))          'overspeed shutdown del
            Parameter_array_2_299999(356, 1) = Convert.ToUInt16(frmEngine.udOSShutTh.Value * Parameter_array_2_299999(356, 5))          'overspeed warning th
            Parameter_array_2_299999(357, 1) = Convert.ToUInt16(frmEngine.udOSShutDelay.Value * Parameter_array_2_299999(357, 5))          'overspeed warning del
            Parameter_array_2_299999(358, 1) = Convert.ToUInt16(frmEngine.udOvrSpdLmit2.Value * Parameter_array_2_299999(358, 5))          'overspeed limit
            ' The low battery, high battery and charge alternator fail actions use lookup 159, the
            ' same number as the digital input actions. Each is followed by a scaled threshold and
            ' a scaled delay.
            Parameter_array_2_299999(359, 1) = MyFunctions.GetIntegerFromString(frmEngine.cbLowBatAction.SelectedItem.ToString, 159)           'low batt act
            Parameter_array_2_299999(360, 1) = Convert.ToUInt16(frmEngine.udLowBatTh.Value * Parameter_array_2_299999(360, 5))          'low batt th
            Parameter_array_2_299999(361, 1) = Convert.ToUInt16(frmEngine.udLowBatDelay.Value * Parameter_array_2_299999(361, 5))          'low batt del
            Parameter_array_2_299999(362, 1) = MyFunctions.GetIntegerFromString(frmEngine.cbHighBatAction.SelectedItem.ToString, 159)           'high batt act
            Parameter_array_2_299999(363, 1) = Convert.ToUInt16(frmEngine.udHighBatTh.Value * Parameter_array_2_299999(363, 5))          'high batt th
            Parameter_array_2_299999(364, 1) = Convert.ToUInt16(frmEngine.udHighBatDelay.Value * Parameter_array_2_299999(364, 5))          'high batt del
            Parameter_array_2_299999(365, 1) = MyFunctions.GetIntegerFromString(frmEngine.cbCAAction.SelectedItem.ToString, 159)           'ChargeAlternatorFailact
            Parameter_array_2_299999(366, 1) = Convert.ToUInt16(frmEngine.udCAFailTh.Value * Parameter_array_2_299999(366, 5))          'ChargeAlternatorFailth
            Parameter_array_2_299999(367, 1) = Convert.ToUInt16(frmEngine.udCADelay.Value * Parameter_array_2_299999(367, 5))          'ChargeAlternatorFaildel
            ' Preheat takes three rows: the time, the temperature enable and the scaled
            ' temperature.
            Parameter_array_2_299999(368, 1) = Convert.ToUInt16(frmEngine.udPHTime.Value * Parameter_array_2_299999(368, 5))          'preheat time
            Parameter_array_2_299999(369, 1) = Convert.ToUInt16(frmEngine.chPHTempEn.CheckState)                           'preheat temp enable
            Parameter_array_2_299999(370, 1) = Convert.ToUInt16(frmEngine.udPHTemp.Value * Parameter_array_2_299999(370, 5))          'preheat temp 

            ' The maintenance action uses lookup 155, and the hour limit goes in row 372.
            Parameter_array_2_299999(371, 1) = MyFunctions.GetIntegerFromString(frmMaintenance.cbMnanceAction.SelectedItem.ToString, 155)           'MAINTENANCEACT
            Parameter_array_2_299999(372, 1) = Convert.ToUInt16(frmMaintenance.udMnanceHrsValue.Value * Parameter_array_2_299999(372, 5))          'Maintenance hour
            ' The DateTimePicker's day, month and year are stored separately in rows 373 to 375,
            ' each multiplied by its own row factor. The year times its factor must stay at or
            ' below 65535, or the conversion throws and the function returns False.
            Parameter_array_2_299999(373, 1) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Day * Parameter_array_2_299999(373, 5))          'Maintenance due day
            Parameter_array_2_299999(374, 1) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Month * Parameter_array_2_299999(374, 5))          'Maintenance due month
            Parameter_array_2_299999(375, 1) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Year * Parameter_array_2_299999(375, 5))          'Maintenance due year

            ' Column 0 receives column 1 only after every row above has been written. Every row
            ' from 0 to 375 is assigned above except row 283, which may keep its earlier value.
            ' The loop variable is UInt16, so 375 is within its range.
            For idx As UInt16 = 0 To 375
                Parameter_array_2_299999(idx, 0) = Parameter_array_2_299999(idx, 1)
            Next

            ' All 18 entries are first reset to 20 spaces, so no name from an earlier call
            ' survives into this one.
            For idx As UInt16 = 0 To 17
                Aux_Inputs_Strings(idx) = "                    "
            Next

            Dim nspace As Integer
            ' The length is 20, and dividing it with "/" gives 10.0, which is stored in the
            ' Integer as 10. Subtracting that from 10 gives 0, so every name below is placed at
            ' the start of its string.
            nspace = Aux_Inputs_Strings(0).ToString.Length / 2
            nspace = 10 - nspace
            ' Removing as many spaces as the name has characters and then inserting the name keeps
            ' the string at 20 characters. For example, "OIL" becomes "OIL" followed by 17 spaces.
            ' An empty name leaves 20 spaces, and a name longer than 20 characters makes Remove
            ' throw, which ends the function with False after column 0 has already been copied.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(nspace, DigitalInputs.tbDIAName.Text.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(nspace, DigitalInputs.tbDIAName.Text)

            ' Entries 0 to 8 follow the DigitalInputs name boxes in order, from DIA to DI2I.
            nspace = Aux_Inputs_Strings(1).ToString.Length / 2
            nspace = 10 - nspace
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(nspace, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(nspace, DigitalInputs.tbDIBName.Text)

            nspace = Aux_Inputs_Strings(2).ToString.Length / 2
            nspace = 10 - nspace
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(nspace, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(nspace, DigitalInputs.tbDICName.Text)

            nspace = Aux_Inputs_Strings(3).ToString.Length / 2
            nspace = 10 - nspace
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(nspace, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(nspace, DigitalInputs.tbDIDName.Text)

            nspace = Aux_Inputs_Strings(4).ToString.Length / 2
            nspace = 10 - nspace
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(nspace, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(nspace, DigitalInputs.tbDIEName.Text)

            nspace = Aux_Inputs_Strings(5).ToString.Length / 2
            nspace = 10 - nspace
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(nspace, DigitalInputs.tbDI2FName.Text.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(nspace, DigitalInputs.tbDI2FName.Text)

            nspace = Aux_Inputs_Strings(6).ToString.Length / 2
            nspace = 10 - nspace
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(nspace, DigitalInputs.tbDI2GName.Text.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(nspace, DigitalInputs.tbDI2GName.Text)

            nspace = Aux_Inputs_Strings(7).ToString.Length / 2
            nspace = 10 - nspace
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(nspace, DigitalInputs.tbDI2HName.Text.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(nspace, DigitalInputs.tbDI2HName.Text)

            nspace = Aux_Inputs_Strings(8).ToString.Length / 2
            nspace = 10 - nspace
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(nspace, DigitalInputs.tbDI2IName.Text.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(nspace, DigitalInputs.tbDI2IName.Text)

            nspace = Aux_Inputs_Strings(9).ToString.Length / 2
            nspace = 10 - nspace
            ' Entries 9 to 16 come from InputSensorCalib name boxes, including the engine
            ' temperature switch at 10 and the S1 and S2 aux names at 15 and 16.
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(nspace, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(nspace, InputSensorCalib.tbDIFName.Text)

            nspace = Aux_Inputs_Strings(10).ToString.Length / 2
            nspace = 10 - nspace
            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).ToString.Remove(nspace, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).ToString.Insert(nspace, InputSensorCalib.tbEngTempDIName.Text)

            nspace = Aux_Inputs_Strings(11).ToString.Length / 2
            nspace = 10 - nspace
            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).ToString.Remove(nspace, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).ToString.Insert(nspace, InputSensorCalib.tbDIHName.Text)

            nspace = Aux_Inputs_Strings(12).ToString.Length / 2
            nspace = 10 - nspace
            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).ToString.Remove(nspace, InputSensorCalib.tbDIMName.Text.Length)
            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).ToString.Insert(nspace, InputSensorCalib.tbDIMName.Text)

            nspace = Aux_Inputs_Strings(13).ToString.Length / 2
            nspace = 10 - nspace
            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).ToString.Remove(nspace, InputSensorCalib.tbDINName.Text.Length)
            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).ToString.Insert(nspace, InputSensorCalib.tbDINName.Text)

            nspace = Aux_Inputs_Strings(14).ToString.Length / 2
            nspace = 10 - nspace
            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).ToString.Remove(nspace, InputSensorCalib.tbDIOName.Text.Length)
            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).ToString.Insert(nspace, InputSensorCalib.tbDIOName.Text)

            nspace = Aux_Inputs_Strings(15).ToString.Length / 2
            nspace = 10 - nspace
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).ToString.Remove(nspace, InputSensorCalib.tbS1AuxName.Text.Length)
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).ToString.Insert(nspace, InputSensorCalib.tbS1AuxName.Text)

            nspace = Aux_Inputs_Strings(16).ToString.Length / 2
            nspace = 10 - nspace
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).ToString.Remove(nspace, InputSensorCalib.tbS2AuxName.Text.Length)
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).ToString.Insert(nspace, InputSensorCalib.tbS2AuxName.Text)

            nspace = Aux_Inputs_Strings(17).ToString.Length / 2
            nspace = 10 - nspace
            ' Entry 17 holds the profile id from frmModule, and it follows the same 20-character
            ' rule as the input names.
            Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).ToString.Remove(nspace, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).ToString.Insert(nspace, frmModule.tbProfileId.Text)


        Catch ex As Exception
            ' The exception is discarded without a message, so the caller learns only that the
            ' call failed. Column 1, and possibly column 0 and Aux_Inputs_Strings, may already
            ' hold partly updated values.
            Return False
        End Try
        ' This is reached only when every step in the Try block finished.
        Return True
    End Function

End Module
