Partial Public Class MyFunctions

#Region "finalise configuration"
    ''' <summary>
    ''' Fills column 1 of Parameter_array (the values to write) from every setup screen, then copies
    ''' rows 0 to 289 into column 0 as the starting values. Each number row keeps its scale factor
    ''' in column 5. The result is False when an exception was caught.
    ''' </summary>
    Friend Shared Function FinaliseConfiguration_1_0() As Boolean
        Try
            ' Combos of the same kind pass the same second argument throughout. Sources pass 2,
            ' polarities 29, DI actions 24, sensor actions 23, DO sources 14 and DO polarities 30.
            ' A new combo of an existing kind should follow the same pairing.
            Parameter_array(0, 1) = GetIntegerFromString(Module1.cbLanguage.SelectedItem.ToString, 21) 'language,dpd 21
            ' The value comes from list 33, which no other combo here uses.
            Parameter_array(1, 1) = GetIntegerFromString(Module1.cbSMode.SelectedItem.ToString, 33) 'Scramble mode
            ' The CheckState enum is Unchecked = 0, Checked = 1 and Indeterminate = 2. A
            ' three-state box left indeterminate would store 2.
            Parameter_array(2, 1) = Convert.ToUInt16(Module1.chLTest.CheckState) 'Lamp test at start
            ' An exact, case-sensitive match. Any other item text stores 0.
            If Module1.cbCommMode.SelectedItem.ToString.Equals("GSM") Then 'Access GSM
                Parameter_array(3, 1) = 1
            Else
                Parameter_array(3, 1) = 0
            End If
            Parameter_array(4, 1) = Convert.ToUInt16(Module1.chExtEventLog.CheckState) 'External memory available
            Parameter_array(5, 1) = Convert.ToUInt16(Module1.chDeepSleepEn.CheckState) 'Deep sleep enabled
            ' Signed and unscaled, unlike the other number rows. Column 5 of row 6 is not applied.
            Parameter_array(6, 1) = Convert.ToInt16(Module1.udContrast.Value)                                                 'Contrast
            Parameter_array(7, 1) = Convert.ToUInt16(Module1.chPSave.CheckState)                                              'Power save
            'GSM settings
            For i = 0 To 10
                ' Convert.ToInt16 on a Char stores the character code, not the digit. For example,
                ' '5' becomes 53 and 'A' becomes 65. The text must hold at least 11 characters
                ' (rows 249 to 259), or ElementAt throws.
                Parameter_array(249 + i, 1) = Convert.ToInt16(Module1.mtEngNo.Text.ElementAt(i)) 'Master Password
            Next
            For i = 0 To 9
                ' Val on a single character stores the digit value, so '5' becomes 5, while a
                ' space, '+' or any other non-digit becomes 0. The text must hold at least 10
                ' characters. Rows run 260 to 269, 270 to 279 and 280 to 289.
                Parameter_array(260 + i, 1) = Val(Module1.mtServerPh.Text.ElementAt(i)) 'Server number
            Next
            For i = 0 To 9
                Parameter_array(270 + i, 1) = Val(Module1.mtDealerPh.Text.ElementAt(i)) 'dealer number
            Next
            For i = 0 To 9
                Parameter_array(280 + i, 1) = Val(Module1.mtOwnerPh.Text.ElementAt(i)) 'owner number
            Next


            'Input Sensor Calib
            'DIO
            Parameter_array(8, 1) = GetIntegerFromString(InputSensorCalib.cbLowAction.SelectedItem.ToString, 23) 'LOP action
            ' Number rows store the screen value times the row's column 5 factor. Convert.ToUInt16
            ' rounds to the nearest integer, with halves going to the even neighbour. It throws
            ' OverflowException below 0 or above 65535. For example, 2.35 with a factor of 10
            ' gives 23.5, stored as 24.
            Parameter_array(9, 1) = Convert.ToUInt16(InputSensorCalib.udLowThres.Value * Parameter_array(9, 5)) 'LOP threshold
            Parameter_array(10, 1) = Convert.ToUInt16(InputSensorCalib.chOilAlarm.CheckState) 'LOP alarm
            Parameter_array(11, 1) = GetIntegerFromString(InputSensorCalib.cbTempAction.SelectedItem.ToString, 23)  'ET action
            Parameter_array(12, 1) = Convert.ToUInt16(InputSensorCalib.udTempThres.Value * Parameter_array(12, 5)) 'ET threshold
            Parameter_array(13, 1) = Convert.ToUInt16(InputSensorCalib.chTempAlarm.CheckState)                     'ET alarm
            Parameter_array(14, 1) = GetIntegerFromString(InputSensorCalib.cbFuelAction.SelectedItem.ToString, 23)  'FLS action
            Parameter_array(15, 1) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * Parameter_array(15, 5)) 'Fuel theft threshold
            ' Scaled with row 15's factor, not row 16's, so a change to row 15's factor changes
            ' both the theft threshold and the capacity.
            Parameter_array(16, 1) = Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * Parameter_array(15, 5)) 'Fuel capacity
            Parameter_array(17, 1) = Convert.ToUInt16(InputSensorCalib.chFuelAlarm.CheckState)                     'FLS alarm
            Parameter_array(18, 1) = GetIntegerFromString(InputSensorCalib.cbRadAction.SelectedItem.ToString, 23)  'RAD action
            Parameter_array(19, 1) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 2)             'DI A source
            Parameter_array(20, 1) = GetIntegerFromString(DigitalInputs.cbDIAPolarity.SelectedItem.ToString, 29)      'DI A polarity
            Parameter_array(21, 1) = GetIntegerFromString(DigitalInputs.cbDIAAction.SelectedItem.ToString, 24)        'DI A action
            Parameter_array(22, 1) = GetIntegerFromString(DigitalInputs.cbDIAActiv.SelectedItem.ToString, 6)           'DI A Activation mode
            Parameter_array(23, 1) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * Parameter_array(23, 5))        'DI A delay

            Parameter_array(24, 1) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 2)             'DI B source
            Parameter_array(25, 1) = GetIntegerFromString(DigitalInputs.cbDIBPolarity.SelectedItem.ToString, 29)      'DI B polarity
            Parameter_array(26, 1) = GetIntegerFromString(DigitalInputs.cbDIBAction.SelectedItem.ToString, 24)        'DI B action
            Parameter_array(27, 1) = GetIntegerFromString(DigitalInputs.cbDIBActiv.SelectedItem.ToString, 6)           'DI B Activation mode
            Parameter_array(28, 1) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * Parameter_array(23, 5))         'DI B delay

            Parameter_array(29, 1) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 2)             'DI C source
            Parameter_array(30, 1) = GetIntegerFromString(DigitalInputs.cbDICPolarity.SelectedItem.ToString, 29)      'DI C polarity
            Parameter_array(31, 1) = GetIntegerFromString(DigitalInputs.cbDICAction.SelectedItem.ToString, 24)        'DI C action
            Parameter_array(32, 1) = GetIntegerFromString(DigitalInputs.cbDICActiv.SelectedItem.ToString, 6)           'DI C Activation mode
            Parameter_array(33, 1) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * Parameter_array(23, 5))         'DI C delay

            Parameter_array(34, 1) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 2)             'DI D source
            Parameter_array(35, 1) = GetIntegerFromString(DigitalInputs.cbDIDPolarity.SelectedItem.ToString, 29)      'DI D polarity
            Parameter_array(36, 1) = GetIntegerFromString(DigitalInputs.cbDIDAction.SelectedItem.ToString, 24)        'DI D action
            Parameter_array(37, 1) = GetIntegerFromString(DigitalInputs.cbDIDActiv.SelectedItem.ToString, 6)           'DI D Activation mode
            Parameter_array(38, 1) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * Parameter_array(23, 5))         'DI D delay

            Parameter_array(39, 1) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 2)             'DI E source
            Parameter_array(40, 1) = GetIntegerFromString(DigitalInputs.cbDIEPolarity.SelectedItem.ToString, 29)      'DI E polarity
            Parameter_array(41, 1) = GetIntegerFromString(DigitalInputs.cbDIEAction.SelectedItem.ToString, 24)        'DI E action
            Parameter_array(42, 1) = GetIntegerFromString(DigitalInputs.cbDIEActiv.SelectedItem.ToString, 6)           'DI E Activation mode
            Parameter_array(43, 1) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * Parameter_array(23, 5))         'DI E delay

            ' Analog source rows sit just before each DI block they precede: 44 before DI F (45 to
            ' 49), 50 before DI G (51 to 55) and 56 before DI H (57 to 61). Every assignment names
            ' its row, so statement order does not affect the stored layout.
            Parameter_array(44, 1) = GetIntegerFromString(InputSensorCalib.cbAnaLOPSource.SelectedItem.ToString, 7)       'LOP source: AI1-AI2-FVS
            Parameter_array(50, 1) = GetIntegerFromString(InputSensorCalib.cbEngTempSource.SelectedItem.ToString, 8)           'ET source: AI2
            Parameter_array(56, 1) = GetIntegerFromString(InputSensorCalib.cbAnaFLSSource.SelectedItem.ToString, 9)  'FLS source: AI3-AI1

            Parameter_array(45, 1) = GetIntegerFromString(InputSensorCalib.cbDIFSource.SelectedItem.ToString, 2)              'DI F source
            Parameter_array(46, 1) = GetIntegerFromString(InputSensorCalib.cbDIFPolarity.SelectedItem.ToString, 29)       'DI F polarity
            Parameter_array(47, 1) = GetIntegerFromString(InputSensorCalib.cbDIFAction.SelectedItem.ToString, 24)         'DI F action
            Parameter_array(48, 1) = GetIntegerFromString(InputSensorCalib.cbDIFActiv.SelectedItem.ToString, 6)         'DI F Activation mode
            Parameter_array(49, 1) = Convert.ToUInt16(InputSensorCalib.udDIFDelay.Value * Parameter_array(23, 5))      'DI F delay

            Parameter_array(51, 1) = GetIntegerFromString(InputSensorCalib.cbDIGSource.SelectedItem.ToString, 2)               'DI G source
            Parameter_array(52, 1) = GetIntegerFromString(InputSensorCalib.cbDIGPolarity.SelectedItem.ToString, 29)        'DI G polarity
            Parameter_array(53, 1) = GetIntegerFromString(InputSensorCalib.cbDIGAction.SelectedItem.ToString, 24)          'DI G action
            Parameter_array(54, 1) = GetIntegerFromString(InputSensorCalib.cbDIGActiv.SelectedItem.ToString, 6)         'DI G Activation mode
            Parameter_array(55, 1) = Convert.ToUInt16(InputSensorCalib.udDIGDelay.Value * Parameter_array(23, 5))      'DI G delay

            Parameter_array(57, 1) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 2)               'DI H source
            Parameter_array(58, 1) = GetIntegerFromString(InputSensorCalib.cbDIHPolarity.SelectedItem.ToString, 29)        'DI H polarity
            Parameter_array(59, 1) = GetIntegerFromString(InputSensorCalib.cbDIHAction.SelectedItem.ToString, 24)          'DI H action
            Parameter_array(60, 1) = GetIntegerFromString(InputSensorCalib.cbDIHActiv.SelectedItem.ToString, 6)         'DI H Activation mode
            Parameter_array(61, 1) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * Parameter_array(23, 5))      'DI H delay

            'LOP-ET-FLS
            For i = 0 To 9
                ' Point i of each curve sits in two adjacent rows: x at the even row and y at the
                ' odd row. LOP uses 62 and 63 up to 80 and 81, ET uses 82 to 101, and FLS uses 102
                ' to 121. x is stored unscaled. Every y is scaled by its curve's first y row (63,
                ' 83 or 103). Both parses use the current culture and throw on empty text.
                Parameter_array(62 + i * 2, 1) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(i).Text)) 'LOP curve x
                Parameter_array(63 + i * 2, 1) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(i).Text) * Parameter_array(63, 5)) 'LOP curve y
                Parameter_array(82 + i * 2, 1) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(i).Text)) 'ET curve x
                Parameter_array(83 + i * 2, 1) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbETy(i).Text) * Parameter_array(83, 5)) 'ET curve y
                Parameter_array(102 + i * 2, 1) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(i).Text))  'FLS curve x
                Parameter_array(103 + i * 2, 1) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(i).Text) * Parameter_array(103, 5)) 'FLS curve y
            Next

            'Outputs
            Parameter_array(122, 1) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 14) 'DO A source
            Parameter_array(123, 1) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 30)  'DO A polarity
            ' Each output takes a source row and the polarity row right after it, from 122 and 123
            ' for DO A up to 132 and 133 for DO F.
            Parameter_array(124, 1) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 14) 'DO B source
            Parameter_array(125, 1) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 30) 'DO B polarity
            Parameter_array(126, 1) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 14) 'DO C source
            Parameter_array(127, 1) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 30) 'DO C polarity
            Parameter_array(128, 1) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 14) 'DO D source
            Parameter_array(129, 1) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 30) 'DO D polarity
            Parameter_array(130, 1) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 14) 'DO E source
            Parameter_array(131, 1) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 30) 'DO E polarity
            Parameter_array(132, 1) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 14) 'DO F source
            Parameter_array(133, 1) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 30) 'DO F polarity

            'Timers
            Parameter_array(134, 1) = Convert.ToUInt16(frmTimers1.udCrankTime.Value * Parameter_array(134, 5)) 'Crank time
            Parameter_array(135, 1) = Convert.ToUInt16(frmTimers1.udCrankRest.Value * Parameter_array(135, 5)) 'Cranking rest
            Parameter_array(136, 1) = Convert.ToUInt16(frmTimers1.udMonOn.Value * Parameter_array(136, 5)) 'Monitoring on
            Parameter_array(137, 1) = Convert.ToUInt16(frmTimers1.udMainsTrans.Value * Parameter_array(137, 5)) 'Voltage on/off delay
            Parameter_array(138, 1) = Convert.ToUInt16(frmTimers1.udGenTrans.Value * Parameter_array(138, 5)) 'Pressure switch delay
            Parameter_array(139, 1) = Convert.ToUInt16(frmTimers1.udStartDelay.Value * Parameter_array(139, 5)) 'Start delay
            Parameter_array(140, 1) = Convert.ToUInt16(frmTimers1.udReturnDelay.Value * Parameter_array(140, 5)) 'Return delay
            Parameter_array(141, 1) = Convert.ToUInt16(frmTimers1.udCoolTime.Value * Parameter_array(141, 5)) 'Cooling down time
            Parameter_array(142, 1) = Convert.ToUInt16(frmTimers1.udStopSol.Value * Parameter_array(142, 5)) 'Stopping solenoid
            Parameter_array(143, 1) = Convert.ToUInt16(frmTimers1.udFailStop.Value * Parameter_array(143, 5)) 'Fail to stop
            Parameter_array(144, 1) = Convert.ToUInt16(frmTimers1.udTransTime.Value * Parameter_array(144, 5)) 'Load transfer
            Parameter_array(145, 1) = Convert.ToUInt16(frmTimers1.udPowerSave.Value * Parameter_array(145, 5)) 'Power save
            Parameter_array(146, 1) = Convert.ToUInt16(frmTimers1.udPageDisplay.Value * Parameter_array(146, 5)) 'Page display
            Parameter_array(147, 1) = Convert.ToUInt16(frmTimers1.udDeepSleep.Value * Parameter_array(147, 5)) 'Deep sleep timeout

            'Generator
            If frmGenerator1.rbAltFitYes.Checked = True And frmGenerator1.rbAltFitNo.Checked = False Then
                Parameter_array(148, 1) = 1 'Generators fitted
            ElseIf frmGenerator1.rbAltFitNo.Checked = True And frmGenerator1.rbAltFitYes.Checked = False Then
                Parameter_array(148, 1) = 0
            End If
            ' Stores half the pole count minus one, so "2" gives 0, "4" gives 1 and "6" gives 2.
            ' The text must convert to a whole number.
            Parameter_array(149, 1) = Convert.ToUInt16(frmGenerator1.cbPoles.SelectedItem.ToString) / 2 - 1 'Generator Poles
            Parameter_array(150, 1) = GetIntegerFromString(frmGenerator1.cbACSys.SelectedItem.ToString, 19) 'Ac system
            Parameter_array(151, 1) = Convert.ToUInt16(frmGenerator1.udLoadVolt.Value * Parameter_array(151, 5)) 'Nominal load voltage
            Parameter_array(152, 1) = Convert.ToUInt16(frmGenerator1.udLoadFreq.Value * Parameter_array(152, 5)) 'Nominal load frequency
            Parameter_array(153, 1) = GetIntegerFromString(frmGenerator1.cbDGPhaseSeq.SelectedItem.ToString, 34) 'Designated phase sequence
            Parameter_array(154, 1) = Convert.ToUInt16(frmGenerator1.cbAltPhRevDetection.CheckState) 'Alternator reverse phase dtection
            Parameter_array(155, 1) = Convert.ToUInt16(frmGenerator1.chUVShut.CheckState) 'UV shutdown
            Parameter_array(156, 1) = Convert.ToUInt16(frmGenerator1.udUVShutTh.Value * Parameter_array(156, 5)) 'UV shutdown threshold
            Parameter_array(157, 1) = Convert.ToUInt16(frmGenerator1.chUVWar.CheckState) 'UV warning
            Parameter_array(158, 1) = Convert.ToUInt16(frmGenerator1.udUVWarTh.Value * Parameter_array(156, 5)) 'UV warning threshold
            Parameter_array(159, 1) = Convert.ToUInt16(frmGenerator1.chOVShut.CheckState) 'OV shutdown
            Parameter_array(160, 1) = Convert.ToUInt16(frmGenerator1.udOVShutTh.Value * Parameter_array(160, 5)) 'OV shutdown threshold
            Parameter_array(161, 1) = Convert.ToUInt16(frmGenerator1.chOVWar.CheckState) 'OV warning
            Parameter_array(162, 1) = Convert.ToUInt16(frmGenerator1.udOVWarTh.Value * Parameter_array(160, 5)) 'OV warning threshold
            Parameter_array(163, 1) = Convert.ToUInt16(frmGenerator1.chUFShut.CheckState) 'UF shutdown
            Parameter_array(164, 1) = Convert.ToUInt16(frmGenerator1.udUFShutTh.Value * Parameter_array(164, 5)) 'UF shutdown threshold
            Parameter_array(165, 1) = Convert.ToUInt16(frmGenerator1.chUFWar.CheckState) 'UF warning
            Parameter_array(166, 1) = Convert.ToUInt16(frmGenerator1.udUFWarTh.Value * Parameter_array(164, 5)) 'UF warning threshold
            Parameter_array(167, 1) = Convert.ToUInt16(frmGenerator1.chOFShut.CheckState) 'OF shutdown
            Parameter_array(168, 1) = Convert.ToUInt16(frmGenerator1.udOFShutTh.Value * Parameter_array(168, 5)) 'OF shutdown threshold
            Parameter_array(169, 1) = Convert.ToUInt16(frmGenerator1.chOFWar.CheckState) 'OF warning
            Parameter_array(170, 1) = Convert.ToUInt16(frmGenerator1.udOFWarTh.Value * Parameter_array(168, 5)) 'OF warning threshold
            Parameter_array(171, 1) = Convert.ToUInt16(frmGenerator1.udCTPri.Value * Parameter_array(171, 5)) 'CT primary
            Parameter_array(172, 1) = Convert.ToUInt16(frmGenerator1.udFLRate.Value * Parameter_array(172, 5)) 'Full load rating rate
            Parameter_array(173, 1) = Convert.ToUInt16(frmGenerator1.udOCTh.Value * Parameter_array(173, 5)) 'Overcurrent threshold
            Parameter_array(174, 1) = Convert.ToUInt16(frmGenerator1.udOCDelay.Value * Parameter_array(174, 5)) 'Overcurrent delay
            Parameter_array(175, 1) = GetIntegerFromString(frmGenerator1.cbOCAction.SelectedItem.ToString, 24) 'Overcurrent action
            Parameter_array(176, 1) = GetIntegerFromString(frmGenerator1.cbCTLoc.SelectedItem.ToString, 32) 'CT location
            Parameter_array(177, 1) = Convert.ToUInt16(frmGenerator1.udGenRate.Value * Parameter_array(177, 5)) 'Generator rating
            Parameter_array(178, 1) = Convert.ToUInt16(frmGenerator1.udLoadMonTh.Value * Parameter_array(178, 5)) 'Load monitoring threshold
            Parameter_array(179, 1) = Convert.ToUInt16(frmGenerator1.udOLDelay.Value * Parameter_array(179, 5)) 'Overload delay
            Parameter_array(180, 1) = GetIntegerFromString(frmGenerator1.cbOLAction.SelectedItem.ToString, 23) 'Overload action

            'Mains
            Parameter_array(181, 1) = Convert.ToUInt16(frmMains.chMainsEnable.CheckState) 'Mains enabled
            Parameter_array(182, 1) = Convert.ToUInt16(frmMains.udMainsLow.Value * Parameter_array(182, 5)) 'Mains voltage low limit
            ' A count, yet still multiplied by its column 5 factor, like every other number row.
            Parameter_array(183, 1) = Convert.ToUInt16(frmMains.udMainsHigh.Value * Parameter_array(183, 5)) 'Mains voltage high limit
            Parameter_array(184, 1) = GetIntegerFromString(frmMains.cbMainsSys.SelectedItem.ToString, 19) 'Mains AC system

            'Engine
            Parameter_array(185, 1) = Convert.ToUInt16(frmEngine1.udStartAttempts.Value * Parameter_array(185, 5)) 'Start attempts
            Parameter_array(186, 1) = Convert.ToUInt16(frmEngine1.chDisOil.CheckState) 'Discharge oil
            Parameter_array(187, 1) = Convert.ToUInt16(frmEngine1.udDisOilTh.Value * Parameter_array(187, 5)) 'Discharge oil threshold
            Parameter_array(188, 1) = Convert.ToUInt16(frmEngine1.chPresMonStart.CheckState) 'Pressure monitoring at start
            Parameter_array(189, 1) = Convert.ToUInt16(frmEngine1.chDisOilSwitch.CheckState) 'Discharge oil switch
            Parameter_array(190, 1) = Convert.ToUInt16(frmEngine1.udPresTranTime.Value * Parameter_array(190, 5)) 'Oil pressure on/off delay
            Parameter_array(191, 1) = Convert.ToUInt16(frmEngine1.udDisFreq.Value * Parameter_array(191, 5)) 'Discharge pressure on/off frequency
            Parameter_array(192, 1) = Convert.ToUInt16(frmEngine1.udDisSpeed.Value * Parameter_array(192, 5)) 'Discharge pressure on/off speed
            Parameter_array(193, 1) = GetIntegerFromString(frmEngine1.cbEngineSpeed.SelectedItem.ToString, 37) 'Speed sensor
            Parameter_array(194, 1) = Convert.ToUInt16(frmEngine1.udTeeth.Value * Parameter_array(194, 5)) 'Flywheel teeth
            Parameter_array(195, 1) = Convert.ToUInt16(frmEngine1.udWpointFreq.Value * Parameter_array(195, 5)) 'Wpoint frequency
            Parameter_array(196, 1) = Convert.ToUInt16(frmEngine1.chUSShut.CheckState) 'US shutdown
            Parameter_array(197, 1) = Convert.ToUInt16(frmEngine1.udUSShutTh.Value * Parameter_array(197, 5)) 'US shutdown threshold
            Parameter_array(198, 1) = Convert.ToUInt16(frmEngine1.udUSShutDelay.Value * Parameter_array(198, 5)) 'US shutdown delay
            Parameter_array(199, 1) = Convert.ToUInt16(frmEngine1.udOSShutTh.Value * Parameter_array(199, 5)) 'OS shutdown threshold
            Parameter_array(200, 1) = Convert.ToUInt16(frmEngine1.udOSShutDelay.Value * Parameter_array(200, 5)) 'OS shutdown delay
            Parameter_array(201, 1) = GetIntegerFromString(frmEngine1.cbLowBatAction.SelectedItem.ToString, 23) 'Low battery action
            Parameter_array(202, 1) = Convert.ToUInt16(frmEngine1.udLowBatTh.Value * Parameter_array(202, 5)) 'Low battery threshold
            Parameter_array(203, 1) = Convert.ToUInt16(frmEngine1.udLowBatDelay.Value * Parameter_array(203, 5)) 'Low battery delay
            Parameter_array(204, 1) = GetIntegerFromString(frmEngine1.cbHighBatAction.SelectedItem.ToString, 23) 'High battery action
            Parameter_array(205, 1) = Convert.ToUInt16(frmEngine1.udHighBatTh.Value * Parameter_array(205, 5)) 'High battery threshold
            Parameter_array(206, 1) = Convert.ToUInt16(frmEngine1.udHighBatDelay.Value * Parameter_array(206, 5)) 'High battery detay
            Parameter_array(207, 1) = GetIntegerFromString(frmEngine1.cbCAAction.SelectedItem.ToString, 23) 'Charging alternator action
            Parameter_array(208, 1) = Convert.ToUInt16(frmEngine1.udCAFailTh.Value * Parameter_array(208, 5)) 'Charging alternator threshold
            Parameter_array(209, 1) = Convert.ToUInt16(frmEngine1.udCADelay.Value * Parameter_array(209, 5)) 'Charging alternator delay
            ' No label comments exist for rows 220 to 222. Rows 210 to 219 lie between these and
            ' the rows above and are not written in this function.
            Parameter_array(220, 1) = Convert.ToUInt16(frmEngine1.udPHTime.Value * Parameter_array(220, 5))
            Parameter_array(221, 1) = Convert.ToUInt16(frmEngine1.chPHTempEn.CheckState)
            Parameter_array(222, 1) = Convert.ToUInt16(frmEngine1.udPHTemp.Value * Parameter_array(222, 5))

            'Maintenance
            Parameter_array(224, 1) = Convert.ToUInt16(frmMaintenance.udOilFilter.Value * Parameter_array(224, 5)) 'Oil filter maintenance
            Parameter_array(223, 1) = GetIntegerFromString(frmMaintenance.cbOilAction.SelectedItem.ToString, 25) 'Oil filter action
            Parameter_array(226, 1) = Convert.ToUInt16(frmMaintenance.udAirFilter.Value * Parameter_array(226, 5)) 'Air filter maintenance
            Parameter_array(225, 1) = GetIntegerFromString(frmMaintenance.cbAirAction.SelectedItem.ToString, 25) 'Air filter action
            Parameter_array(228, 1) = Convert.ToUInt16(frmMaintenance.udFuelFilter.Value * Parameter_array(228, 5)) 'Fuel filter maintenance
            Parameter_array(227, 1) = GetIntegerFromString(frmMaintenance.cbFuelAction.SelectedItem.ToString, 25) 'Fuel filter action

            'Governor
            Parameter_array(229, 1) = Convert.ToUInt16(frmGovernor1.udActSpeed.Value * Parameter_array(229, 5)) 'Enable speed threshold
            Parameter_array(230, 1) = GetIntegerFromString(frmGovernor1.cbActDir.SelectedItem.ToString, 34) 'Enable direction
            ' Every governor number, including the PID gains and factors, goes through its own
            ' column 5 factor. A fractional gain survives only if that factor scales it to a whole
            ' number. For example, 0.25 with a factor of 100 gives 25.
            Parameter_array(231, 1) = GetIntegerFromString(frmGovernor1.cbGovMode.SelectedItem.ToString, 41)
            Parameter_array(232, 1) = Convert.ToUInt16(frmGovernor1.udCrankBoost.Value * Parameter_array(232, 5))
            Parameter_array(233, 1) = Convert.ToUInt16(frmGovernor1.udGenSetSpeed.Value * Parameter_array(233, 5))
            Parameter_array(234, 1) = Convert.ToUInt16(frmGovernor1.udGenPIDKp.Value * Parameter_array(234, 5))
            Parameter_array(235, 1) = Convert.ToUInt16(frmGovernor1.udGenPIDKi.Value * Parameter_array(235, 5))
            Parameter_array(236, 1) = Convert.ToUInt16(frmGovernor1.udGenPIDKd.Value * Parameter_array(236, 5))
            Parameter_array(237, 1) = Convert.ToUInt16(frmGovernor1.udGenDither.Value * Parameter_array(237, 5))
            Parameter_array(238, 1) = Convert.ToUInt16(frmGovernor1.udGenGSTrigger.Value * Parameter_array(238, 5))
            Parameter_array(239, 1) = Convert.ToUInt16(frmGovernor1.udGenLoadFact.Value * Parameter_array(239, 5))
            Parameter_array(240, 1) = Convert.ToUInt16(frmGovernor1.udGenUnloadFact.Value * Parameter_array(240, 5))
            Parameter_array(241, 1) = Convert.ToUInt16(frmGovernor1.udEngSetSpeed.Value * Parameter_array(241, 5))
            Parameter_array(242, 1) = Convert.ToUInt16(frmGovernor1.udEngPIDKp.Value * Parameter_array(242, 5))
            Parameter_array(243, 1) = Convert.ToUInt16(frmGovernor1.udEngPIDKi.Value * Parameter_array(243, 5))
            Parameter_array(244, 1) = Convert.ToUInt16(frmGovernor1.udEngPIDKd.Value * Parameter_array(244, 5))
            Parameter_array(245, 1) = Convert.ToUInt16(frmGovernor1.udEngDither.Value * Parameter_array(245, 5))
            Parameter_array(246, 1) = Convert.ToUInt16(frmGovernor1.udEngGSTrigger.Value * Parameter_array(246, 5))
            Parameter_array(247, 1) = Convert.ToUInt16(frmGovernor1.udEngLoadFact.Value * Parameter_array(247, 5))
            Parameter_array(248, 1) = Convert.ToUInt16(frmGovernor1.udEngUnloadFact.Value * Parameter_array(248, 5))


            'write initial values
            For i As UInt16 = 0 To 289
                ' Runs only if every step above succeeded, because it sits inside the Try. Row
                ' 289, the last phone digit, is the highest row written here. Any row added past
                ' 289 needs this bound raised. Rows 210 to 219 are not set above, so their
                ' existing column 1 values are copied unchanged.
                Parameter_array(i, 0) = Parameter_array(i, 1)
            Next

        Catch ex As Exception
            ' Every failure above lands here, not only file problems. This includes nothing
            ' selected in a combo (SelectedItem is Nothing), unparsable text, too-short text and a
            ' value out of UInt16 range. Rows assigned before the failure keep their new column 1
            ' values, later rows keep their old ones, and column 0 is not updated.
            MsgBox("Some settings could not be read: " & ex.Message & " Please check every setup screen.", MsgBoxStyle.Exclamation)
            Return False
        End Try
        Return True
    End Function
#End Region

End Class
