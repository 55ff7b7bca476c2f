' Copies a device parameter table into the controls of about a dozen configuration forms, then
' hides controls that these forms leave unused. Each setting is a row of Parameter_array_103:
' column 0 holds the stored integer and column 5 a divisor, so most numeric controls show column 0
' divided by column 5. Coded settings go through GetStringFromInteger with a per-kind list number,
' and the result is set as the combo box's SelectedItem. Text fields come from row 8 to 11, column
' 3, of the first table in frmMain.DataSet_string. The table and that data set must already be
' filled before the function is called, because it only reads them.
Option Explicit On
Imports System
Imports Microsoft.VisualBasic
Imports System.IO
Imports System.Management
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Partial Module M_GC1201_R4_1202_R8_1203_R2
#Region "Initialise Controls From File"
    ' Initialise controls after reading the parameters from GenComm
    Public Function InitialiseControlsFromFile_103() As Object
        ' Loop index for the three ten-point sensor curves filled in the InputSensorCalib block.
        Dim i As Integer
        ' Any exception from any assignment ends the whole load and returns False, so controls set
        ' before the failing line keep their new values and later ones keep their old values.
        Try
            ' InitialiseControlsFromFile part6
            With frmGovernor1
                ' The value shown is the raw value divided by its scale, for example 15000 in
                ' column 0 and 10 in column 5 gives 1500; VB's / operator always yields a Double
                ' here, even for two integers.
                .udActSpeed.Value = Parameter_array_103(232, 0) / Parameter_array_103(232, 5)
                ' The second argument changes with the kind of setting (34 here, 41 for the
                ' governor mode), and the string returned is used as the item to select.
                .cbActDir.SelectedItem = GetStringFromInteger(Parameter_array_103(233, 0), 34)
                .cbGovMode.SelectedItem = GetStringFromInteger(Parameter_array_103(234, 0), 41)
                ' Crank boost is shown unscaled, so column 5 of row 235 is ignored and the control
                ' gets the stored integer as is.
                .udCrankBoost.Value = Parameter_array_103(235, 0)
                .udGenSetSpeed.Value = Parameter_array_103(236, 0) / Parameter_array_103(236, 5)
                .udGenPIDKp.Value = Parameter_array_103(237, 0) / Parameter_array_103(237, 5)
                .udGenPIDKi.Value = Parameter_array_103(238, 0) / Parameter_array_103(238, 5)
                .udGenPIDKd.Value = Parameter_array_103(239, 0) / Parameter_array_103(239, 5)
                .udGenDither.Value = Parameter_array_103(240, 0) / Parameter_array_103(240, 5)
                .udGenGSTrigger.Value = Parameter_array_103(241, 0) / Parameter_array_103(241, 5)
                .udGenLoadFact.Value = Parameter_array_103(242, 0) / Parameter_array_103(242, 5)
                .udGenUnloadFact.Value = Parameter_array_103(243, 0) / Parameter_array_103(243, 5)
                .udEngSetSpeed.Value = Parameter_array_103(244, 0) / Parameter_array_103(244, 5)
                .udEngPIDKp.Value = Parameter_array_103(245, 0) / Parameter_array_103(245, 5)
                .udEngPIDKi.Value = Parameter_array_103(246, 0) / Parameter_array_103(246, 5)
                .udEngPIDKd.Value = Parameter_array_103(247, 0) / Parameter_array_103(247, 5)
                .udEngDither.Value = Parameter_array_103(248, 0) / Parameter_array_103(248, 5)
                .udEngGSTrigger.Value = Parameter_array_103(249, 0) / Parameter_array_103(249, 5)
                .udEngLoadFact.Value = Parameter_array_103(250, 0) / Parameter_array_103(250, 5)
                .udEngUnloadFact.Value = Parameter_array_103(251, 0) / Parameter_array_103(251, 5)
            End With
            ' Maintenance rows come in action/value pairs: oil 226/227, air 228/229 and fuel
            ' 230/231. Each interval is written to both a track bar and an up-down so the two show
            ' the same number.
            With frmMaintenance
                .trAirFilter.Value = Parameter_array_103(229, 0) / Parameter_array_103(229, 5)
                .trFuelFilter.Value = Parameter_array_103(231, 0) / Parameter_array_103(231, 5)
                .trOilFilter.Value = Parameter_array_103(227, 0) / Parameter_array_103(227, 5)
                .udAirFilter.Value = Parameter_array_103(229, 0) / Parameter_array_103(229, 5)
                .udFuelFilter.Value = Parameter_array_103(231, 0) / Parameter_array_103(231, 5)
                .udOilFilter.Value = Parameter_array_103(227, 0) / Parameter_array_103(227, 5)
                ' All three filter actions use list 25.
                .cbAirAction.SelectedItem = GetStringFromInteger(Parameter_array_103(228, 0), 25)
                .cbFuelAction.SelectedItem = GetStringFromInteger(Parameter_array_103(230, 0), 25)
                .cbOilAction.SelectedItem = GetStringFromInteger(Parameter_array_103(226, 0), 25)

            End With

            ' Engine settings occupy rows 188 to 225, but they are not read in strict row order.
            With frmEngine1
                .udStartAttempts.Value = Parameter_array_103(188, 0) / Parameter_array_103(188, 5)
                ' CheckState takes the stored integer directly through implicit conversion, so 0
                ' gives Unchecked, 1 Checked and 2 Indeterminate.
                .chDisOil.CheckState = Parameter_array_103(189, 0)
                .udDisOilTh.Value = Parameter_array_103(190, 0) / Parameter_array_103(190, 5)
                .chPresMonStart.CheckState = Parameter_array_103(191, 0)
                .chDisOilSwitch.CheckState = Parameter_array_103(192, 0)
                .udPresTranTime.Value = Parameter_array_103(193, 0) / Parameter_array_103(193, 5)
                .udDisFreq.Value = Parameter_array_103(194, 0) / Parameter_array_103(194, 5)
                .udDisSpeed.Value = Parameter_array_103(195, 0) / Parameter_array_103(195, 5)
                .cbEngineSpeed.SelectedItem = GetStringFromInteger(Parameter_array_103(196, 0), 37)
                .udTeeth.Value = Parameter_array_103(197, 0) / Parameter_array_103(197, 5)
                .udWpointFreq.Value = Parameter_array_103(198, 0) / Parameter_array_103(198, 5)
                .chUSShut.CheckState = Parameter_array_103(199, 0)
                .udUSShutTh.Value = Parameter_array_103(200, 0) / Parameter_array_103(200, 5)
                .udUSShutDelay.Value = Parameter_array_103(201, 0) / Parameter_array_103(201, 5)
                .udOSShutTh.Value = Parameter_array_103(202, 0) / Parameter_array_103(202, 5)
                .udOSShutDelay.Value = Parameter_array_103(203, 0) / Parameter_array_103(203, 5)
                ' The low battery, high battery and charge alternator actions (204, 207, 210) all
                ' share action list 23, the same list used by the alarm actions further down.
                .cbLowBatAction.SelectedItem = GetStringFromInteger(Parameter_array_103(204, 0), 23) 'enumerated value
                .udLowBatTh.Value = Parameter_array_103(205, 0) / Parameter_array_103(205, 5)
                .udLowBatDelay.Value = Parameter_array_103(206, 0) / Parameter_array_103(206, 5)
                .cbHighBatAction.SelectedItem = GetStringFromInteger(Parameter_array_103(207, 0), 23) ' enumerated value
                .udHighBatTh.Value = Parameter_array_103(208, 0) / Parameter_array_103(208, 5)
                .udHighBatDelay.Value = Parameter_array_103(209, 0) / Parameter_array_103(209, 5)
                .cbCAAction.SelectedItem = GetStringFromInteger(Parameter_array_103(210, 0), 23) ' enumerated value
                .udCAFailTh.Value = Parameter_array_103(211, 0) / Parameter_array_103(211, 5)
                .udCADelay.Value = Parameter_array_103(212, 0) / Parameter_array_103(212, 5)
                ' The EGR initial state is at row 214 and its time at row 213, the reverse of the
                ' order in which the two controls are set.
                .cbEGRinitState.SelectedItem = GetStringFromInteger(Parameter_array_103(214, 0), 36) ' enumerated value
                .udEGRinitTime.Value = Parameter_array_103(213, 0) / Parameter_array_103(213, 5)
                .udEGRRPMLow.Value = Parameter_array_103(215, 0) / Parameter_array_103(215, 5)
                .udEGRRPMHigh.Value = Parameter_array_103(216, 0) / Parameter_array_103(216, 5)
                .cbEGRRPMstate.SelectedItem = GetStringFromInteger(Parameter_array_103(217, 0), 36) ' enumerated value
                .udEGRTrLow.Value = Parameter_array_103(218, 0) / Parameter_array_103(218, 5)
                .udEGRTrHigh.Value = Parameter_array_103(219, 0) / Parameter_array_103(219, 5)
                .udEGRTrTime.Value = Parameter_array_103(220, 0) / Parameter_array_103(220, 5)
                .cbEGRTrState.SelectedItem = GetStringFromInteger(Parameter_array_103(221, 0), 36) ' enumerated value
                .chEGRTempEn.CheckState = Parameter_array_103(222, 0)
                ' Preheat time and temperature (223, 225) are shown unscaled, like crank boost.
                .udPHTime.Value = Parameter_array_103(223, 0)
                .chPHTempEn.CheckState = Parameter_array_103(224, 0)
                .udPHTemp.Value = Parameter_array_103(225, 0)
            End With

            ' Mains settings sit at rows 182 to 187. Both the mains system and the generator AC
            ' system (row 151) use list 19.
            With frmMains
                .chMainsEnable.CheckState = Parameter_array_103(182, 0)
                .cbMainsSys.SelectedItem = GetStringFromInteger(Parameter_array_103(183, 0), 19) 'enumerated value
                ' Despite its cb prefix, this control is driven through CheckState and takes the
                ' stored integer as 0, 1 or 2.
                .cbPhaseRevDetect.CheckState = Parameter_array_103(184, 0)
                .cbPhaseRotAct.SelectedItem = GetStringFromInteger(Parameter_array_103(185, 0), 26) 'enumerated value
                .udMainsLow.Value = Parameter_array_103(186, 0) / Parameter_array_103(186, 5)
                .udMainsHigh.Value = Parameter_array_103(187, 0) / Parameter_array_103(187, 5)
            End With

            ' Generator settings cover rows 149 to 181. The current and load group (172 to 181) is
            ' set before the voltage and frequency alarm group (156 to 171).
            With frmGenerator1
                ' Both radio buttons are set from the same row so exactly one ends up checked: any
                ' nonzero value checks Yes, and 0 checks No.
                .rbAltFitYes.Checked = Convert.ToBoolean(Parameter_array_103(149, 0))
                .rbAltFitNo.Checked = Not Convert.ToBoolean(Parameter_array_103(149, 0))
                ' The stored pole code is converted to a pole count as (code + 1) * 2, so 0
                ' selects "2", 1 selects "4" and 2 selects "6". The combo box must contain these
                ' numbers as strings.
                .cbPoles.SelectedItem = Convert.ToString((Parameter_array_103(150, 0) + 1) * 2)
                .cbACSys.SelectedItem = GetStringFromInteger(Parameter_array_103(151, 0), 19) 'enumerated value
                ' Frequency comes from row 153 and voltage from row 152, so the two are not in row
                ' order.
                .udLoadFreq.Value = Parameter_array_103(153, 0) / Parameter_array_103(153, 5)
                .udLoadVolt.Value = Parameter_array_103(152, 0) / Parameter_array_103(152, 5)
                .cbDGPhaseSeq.SelectedItem = GetStringFromInteger(Parameter_array_103(154, 0), 34) 'enumerated value
                .cbAltPhRevDetection.CheckState = Parameter_array_103(155, 0)
                .udCTPri.Value = Parameter_array_103(172, 0) / Parameter_array_103(172, 5)
                .udFLRate.Value = Parameter_array_103(173, 0) / Parameter_array_103(173, 5)
                .udOCTh.Value = Parameter_array_103(174, 0) / Parameter_array_103(174, 5)
                .udOCDelay.Value = Parameter_array_103(175, 0) / Parameter_array_103(175, 5)
                .cbOCAction.SelectedItem = GetStringFromInteger(Parameter_array_103(176, 0), 24) ' enumerated value
                .cbCTLoc.SelectedItem = GetStringFromInteger(Parameter_array_103(177, 0), 32)
                .udGenRate.Value = Parameter_array_103(178, 0) / Parameter_array_103(178, 5)
                .udLoadMonTh.Value = Parameter_array_103(179, 0) / Parameter_array_103(179, 5)
                .udOLDelay.Value = Parameter_array_103(180, 0) / Parameter_array_103(180, 5)
                .cbOLAction.SelectedItem = GetStringFromInteger(Parameter_array_103(181, 0), 23) ' enumerated value
                ' Each voltage and frequency alarm is an enable flag followed by its scaled
                ' threshold. Under-voltage shutdown uses 156/157, under-voltage warning 158/159,
                ' over-voltage shutdown 160/161 and over-voltage warning 162/163. Frequency
                ' repeats the same layout from 164 to 171.
                .chUVShut.CheckState = Parameter_array_103(156, 0)
                .udUVShutTh.Value = Parameter_array_103(157, 0) / Parameter_array_103(157, 5)
                .chOVShut.CheckState = Parameter_array_103(160, 0)
                .udOVShutTh.Value = Parameter_array_103(161, 0) / Parameter_array_103(161, 5)
                .chUVWar.CheckState = Parameter_array_103(158, 0)
                .udUVWarTh.Value = Parameter_array_103(159, 0) / Parameter_array_103(159, 5)
                .chOVWar.CheckState = Parameter_array_103(162, 0)
                .udOVWarTh.Value = Parameter_array_103(163, 0) / Parameter_array_103(163, 5)
                .chUFShut.CheckState = Parameter_array_103(164, 0)
                .udUFShutTh.Value = Parameter_array_103(165, 0) / Parameter_array_103(165, 5)
                .chOFShut.CheckState = Parameter_array_103(168, 0)
                .udOFShutTh.Value = Parameter_array_103(169, 0) / Parameter_array_103(169, 5)
                .chUFWar.CheckState = Parameter_array_103(166, 0)
                .udUFWarTh.Value = Parameter_array_103(167, 0) / Parameter_array_103(167, 5)
                .chOFWar.CheckState = Parameter_array_103(170, 0)
                .udOFWarTh.Value = Parameter_array_103(171, 0) / Parameter_array_103(171, 5)
            End With

            ' The timers are rows 134 to 148, one per control in row order, all scaled by column
            ' 5.
            With frmTimers1
                .udCrankTime.Value = Parameter_array_103(134, 0) / Parameter_array_103(134, 5)
                .udCrankRest.Value = Parameter_array_103(135, 0) / Parameter_array_103(135, 5)
                .udMonOn.Value = Parameter_array_103(136, 0) / Parameter_array_103(136, 5)
                .udMainsTrans.Value = Parameter_array_103(137, 0) / Parameter_array_103(137, 5)
                .udGenTrans.Value = Parameter_array_103(138, 0) / Parameter_array_103(138, 5)
                .udWarmupDelay.Value = Parameter_array_103(139, 0) / Parameter_array_103(139, 5)
                .udStartDelay.Value = Parameter_array_103(140, 0) / Parameter_array_103(140, 5)
                .udReturnDelay.Value = Parameter_array_103(141, 0) / Parameter_array_103(141, 5)
                .udCoolTime.Value = Parameter_array_103(142, 0) / Parameter_array_103(142, 5)
                .udStopSol.Value = Parameter_array_103(143, 0) / Parameter_array_103(143, 5)
                .udFailStop.Value = Parameter_array_103(144, 0) / Parameter_array_103(144, 5)
                .udTransTime.Value = Parameter_array_103(145, 0) / Parameter_array_103(145, 5)
                .udPowerSave.Value = Parameter_array_103(146, 0) / Parameter_array_103(146, 5)
                .udPageDisplay.Value = Parameter_array_103(147, 0) / Parameter_array_103(147, 5)
                .udDeepSleep.Value = Parameter_array_103(148, 0) / Parameter_array_103(148, 5)
            End With

            ' Each of the six digital outputs A to F owns two adjacent rows: its source at 122 +
            ' 2k and its polarity at 123 + 2k. For example, output C (k = 2) uses 126 and 127.
            ' Sources use list 14 and polarities list 30.
            With frmOutputs
                .cbDOASource.SelectedItem = GetStringFromInteger(Parameter_array_103(122, 0), 14) ' enumerated value
                .cbDOBSource.SelectedItem = GetStringFromInteger(Parameter_array_103(124, 0), 14) ' enumerated value
                .cbDOCSource.SelectedItem = GetStringFromInteger(Parameter_array_103(126, 0), 14) ' enumerated value
                .cbDODSource.SelectedItem = GetStringFromInteger(Parameter_array_103(128, 0), 14) ' enumerated value
                .cbDOESource.SelectedItem = GetStringFromInteger(Parameter_array_103(130, 0), 14) ' enumerated value
                .cbDOFSource.SelectedItem = GetStringFromInteger(Parameter_array_103(132, 0), 14) ' enumerated value
                .cbDOAPol.SelectedItem = GetStringFromInteger(Parameter_array_103(123, 0), 30) ' enumerated value
                .cbDOBPol.SelectedItem = GetStringFromInteger(Parameter_array_103(125, 0), 30) ' enumerated value
                .cbDOCPol.SelectedItem = GetStringFromInteger(Parameter_array_103(127, 0), 30) ' enumerated value
                .cbDODPol.SelectedItem = GetStringFromInteger(Parameter_array_103(129, 0), 30) ' enumerated value
                .cbDOEPol.SelectedItem = GetStringFromInteger(Parameter_array_103(131, 0), 30) ' enumerated value
                .cbDOFPol.SelectedItem = GetStringFromInteger(Parameter_array_103(133, 0), 30) ' enumerated value
            End With

            ' The three analogue sensor source rows 44, 50 and 56 are six apart. Each sits just
            ' before the five rows of digital input F, G or H that are read below.
            With InputSensorCalib
                ' Loop through system to define which Sensor table is to be used
                .cbAnaLOPSource.SelectedItem = GetStringFromInteger(Parameter_array_103(44, 0), 7) ' enumerated value
                .cbEngTempSource.SelectedItem = GetStringFromInteger(Parameter_array_103(50, 0), 8) ' enumerated value
                .cbAnaFLSSource.SelectedItem = GetStringFromInteger(Parameter_array_103(56, 0), 9) ' enumerated value
                ' Each curve is ten x/y pairs in 20 consecutive rows: oil pressure 62 to 81,
                ' engine temperature 82 to 101 and fuel level 102 to 121. For example, i = 3 reads
                ' oil pressure x at row 68 and y at row 69. The tbLOPx, tbLOPy and other text box
                ' arrays must have at least ten entries.
                For i = 0 To 9
                    ' x values are shown as the raw integer. y values are divided by their scale,
                    ' and Double.ToString uses the current culture, so 2.5 may appear as "2,5".
                    .tbLOPx(i).Text = Parameter_array_103((62 + 2 * i), 0).ToString
                    .tbLOPy(i).Text = (Parameter_array_103((63 + 2 * i), 0) / Parameter_array_103((63 + 2 * i), 5)).ToString
                    .tbETx(i).Text = Parameter_array_103((82 + 2 * i), 0).ToString
                    .tbETy(i).Text = (Parameter_array_103((83 + 2 * i), 0) / Parameter_array_103((83 + 2 * i), 5)).ToString
                    .tbFLSx(i).Text = Parameter_array_103((102 + 2 * i), 0).ToString
                    .tbFLSy(i).Text = (Parameter_array_103((103 + 2 * i), 0) / Parameter_array_103((103 + 2 * i), 5)).ToString
                Next
                ' Digital inputs F, G and H each take five rows (source, polarity, action,
                ' activation, delay) at 45 to 49, 51 to 55 and 57 to 61. They use lists 2, 29, 24
                ' and 6, and the delay is shown unscaled.
                .cbDIFSource.SelectedItem = GetStringFromInteger(Parameter_array_103(45, 0), 2) ' enumerated value
                .cbDIFPolarity.SelectedItem = GetStringFromInteger(Parameter_array_103(46, 0), 29) ' enumerated value
                .cbDIFAction.SelectedItem = GetStringFromInteger(Parameter_array_103(47, 0), 24) ' enumerated value
                .cbDIFActiv.SelectedItem = GetStringFromInteger(Parameter_array_103(48, 0), 6) ' enumerated value
                .udDIFDelay.Value = Parameter_array_103(49, 0)
                .cbDIGSource.SelectedItem = GetStringFromInteger(Parameter_array_103(51, 0), 2) ' enumerated value
                .cbDIGPolarity.SelectedItem = GetStringFromInteger(Parameter_array_103(52, 0), 29) ' enumerated value
                .cbDIGAction.SelectedItem = GetStringFromInteger(Parameter_array_103(53, 0), 24) ' enumerated value
                .cbDIGActiv.SelectedItem = GetStringFromInteger(Parameter_array_103(54, 0), 6) ' enumerated value
                .udDIGDelay.Value = Parameter_array_103(55, 0)
                .cbDIHSource.SelectedItem = GetStringFromInteger(Parameter_array_103(57, 0), 2) ' enumerated value
                .cbDIHPolarity.SelectedItem = GetStringFromInteger(Parameter_array_103(58, 0), 29) ' enumerated value
                .cbDIHAction.SelectedItem = GetStringFromInteger(Parameter_array_103(59, 0), 24) ' enumerated value
                .cbDIHActiv.SelectedItem = GetStringFromInteger(Parameter_array_103(60, 0), 6) ' enumerated value
                .udDIHDelay.Value = Parameter_array_103(61, 0)
            End With

            ' Inputs A to E follow the same five-row layout starting at 19 + 5k, so input D (k =
            ' 3) reads rows 34 to 38.
            With DigitalInputs
                .cbDIASource.SelectedItem = GetStringFromInteger(Parameter_array_103(19, 0), 2) 'enumerated value
                .cbDIAPolarity.SelectedItem = GetStringFromInteger(Parameter_array_103(20, 0), 29) ' enumerated value
                .cbDIAAction.SelectedItem = GetStringFromInteger(Parameter_array_103(21, 0), 24) ' enumerated value
                .cbDIAActiv.SelectedItem = GetStringFromInteger(Parameter_array_103(22, 0), 6) '  enumerated value
                ' As for inputs F to H, the delay is the raw stored value, with no division by
                ' column 5.
                .udDIADelay.Value = Parameter_array_103(23, 0)
                .cbDIBSource.SelectedItem = GetStringFromInteger(Parameter_array_103(24, 0), 2) ' enumerated value
                .cbDIBPolarity.SelectedItem = GetStringFromInteger(Parameter_array_103(25, 0), 29) ' enumerated value
                .cbDIBAction.SelectedItem = GetStringFromInteger(Parameter_array_103(26, 0), 24) ' enumerated value
                .cbDIBActiv.SelectedItem = GetStringFromInteger(Parameter_array_103(27, 0), 6) ' enumerated value
                .udDIBDelay.Value = Parameter_array_103(28, 0)

                .cbDICSource.SelectedItem = GetStringFromInteger(Parameter_array_103(29, 0), 2) ' enumerated value
                .cbDICPolarity.SelectedItem = GetStringFromInteger(Parameter_array_103(30, 0), 29) ' enumerated value
                .cbDICAction.SelectedItem = GetStringFromInteger(Parameter_array_103(31, 0), 24) ' enumerated value
                .cbDICActiv.SelectedItem = GetStringFromInteger(Parameter_array_103(32, 0), 6) ' enumerated value
                .udDICDelay.Value = Parameter_array_103(33, 0)

                .cbDIDSource.SelectedItem = GetStringFromInteger(Parameter_array_103(34, 0), 2) ' enumerated value
                .cbDIDPolarity.SelectedItem = GetStringFromInteger(Parameter_array_103(35, 0), 29) ' enumerated value
                .cbDIDAction.SelectedItem = GetStringFromInteger(Parameter_array_103(36, 0), 24) ' enumerated value
                .cbDIDActiv.SelectedItem = GetStringFromInteger(Parameter_array_103(37, 0), 6) ' enumerated value
                .udDIDDelay.Value = Parameter_array_103(38, 0)

                .cbDIESource.SelectedItem = GetStringFromInteger(Parameter_array_103(39, 0), 2) ' enumerated value
                .cbDIEPolarity.SelectedItem = GetStringFromInteger(Parameter_array_103(40, 0), 29) ' enumerated value
                .cbDIEAction.SelectedItem = GetStringFromInteger(Parameter_array_103(41, 0), 24) ' enumerated value
                .cbDIEActiv.SelectedItem = GetStringFromInteger(Parameter_array_103(42, 0), 6) ' enumerated value
                .udDIEDelay.Value = Parameter_array_103(43, 0)
            End With

            ' Rows 8 to 18 hold the alarm settings for oil pressure, temperature and fuel. Each
            ' has an action from list 23, a scaled threshold and an alarm flag, and the fuel group
            ' adds a tank capacity.
            With InputSensorCalib
                .cbLowAction.SelectedItem = GetStringFromInteger(Parameter_array_103(8, 0), 23) ' enumerated value
                .udLowThres.Value = (Parameter_array_103(9, 0) / Parameter_array_103(9, 5))
                .chOilAlarm.CheckState = Parameter_array_103(10, 0)
                .cbTempAction.SelectedItem = GetStringFromInteger(Parameter_array_103(11, 0), 23) ' enumerated value
                .udTempThres.Value = (Parameter_array_103(12, 0) / Parameter_array_103(12, 5))
                .chTempAlarm.CheckState = Parameter_array_103(13, 0)

                .cbFuelAction.SelectedItem = GetStringFromInteger(Parameter_array_103(14, 0), 23) ' enumerated value
                .udFuelTheftTh.Value = Parameter_array_103(15, 0) / Parameter_array_103(15, 5)
                .udFuelCap.Value = Parameter_array_103(16, 0) / Parameter_array_103(16, 5)
                .chFuelAlarm.CheckState = Parameter_array_103(17, 0)
                ' Row 18 sets only an action; no threshold or flag is read for it.
                .cbRadAction.SelectedItem = GetStringFromInteger(Parameter_array_103(18, 0), 23) ' enumerated value
            End With
            With Module1
                ' The phone numbers come from the string data set, rows 9 to 11, column 3. A
                ' missing row or table throws and ends the load with False.
                .mtServerPh.Text = frmMain.DataSet_string.Tables(0).Rows(9)(3)
                .mtDealerPh.Text = frmMain.DataSet_string.Tables(0).Rows(10)(3)
                .mtOwnerPh.Text = frmMain.DataSet_string.Tables(0).Rows(11)(3)
                ' Index 0 holds the language, 1 the mode and 3 the communication setting. Index 4 is not
                ' read here.
                .cbLanguage.SelectedItem = GetStringFromInteger(Parameter_array_103(0, 0), 21)
                ' Rows 2, 5, 6 and 7 follow; contrast at row 6 is used without scaling.
                .cbSMode.SelectedItem = GetStringFromInteger(Parameter_array_103(1, 0), 33) ' enumerated value
                .chLTest.CheckState = Parameter_array_103(2, 0)
                .chDeepSleepEn.CheckState = Parameter_array_103(5, 0)
                .udContrast.Value = Parameter_array_103(6, 0)
                .chPSave.CheckState = Parameter_array_103(7, 0)
                ' The list is cleared and refilled from Communication_Mode on every call, so
                ' repeated loads do not add duplicates. "MODBUS" is then taken out and the Modbus
                ' slave and baud rate controls are disabled, so that mode cannot be configured
                ' from this form.
                .cbCommMode.Items.Clear()
                .cbCommMode.Items.AddRange(Communication_Mode)
                .cbCommMode.Items.Remove("MODBUS")
                .tbMBSlave.Enabled = False
                .cbMBBaudrate.Enabled = False
                ' Only a stored 1 selects "GSM". Every other value, including codes above 1, shows
                ' "None". This runs after the list is rebuilt, so both strings must be in
                ' Communication_Mode.
                If Parameter_array_103(3, 0) = 1 Then
                    .cbCommMode.SelectedItem = "GSM"
                Else
                    .cbCommMode.SelectedItem = "None"
                End If
                ' The eleven-character alphanumeric mask is set before Text, so the engine number
                ' from row 8 is applied through this mask.
                .mtEngNo.Mask = "AAAAAAAAAAA"
                .mtEngNo.Text = frmMain.DataSet_string.Tables(0).Rows(8)(3)
            End With

            ' After the values are loaded, the fuel threshold label is renamed and the fuel
            ' shutdown and warning controls are hidden on every call, whatever the parameters
            ' hold.
            With InputSensorCalib
                .lbFuelThres.Text = "Low Fuel Level Threshold"
                .lbFuelShutdown.Visible = False
                .chFuelShutdown.Visible = False
                .lbFuelWarning.Visible = False
                .chFuelWarning.Visible = False
                .lbFuelWarThresh.Visible = False
                .udFuelWarThresh.Visible = False
            End With

            With frmGenerator1
                ' The load unbalance controls get no values from the table and are only hidden
                ' here.
                .lbLoadUnbalAction.Visible = False
                .lbLoadUnbalTh.Visible = False
                .lbLoadUnbalDelay.Visible = False
                .lbLoadUnbalThUnit.Visible = False
                .cbLoadUnbalAction.Visible = False
                .udLoadUnbalTh.Visible = False
                .trLoadUnbalTh.Visible = False
                .udLoadUnbalDelay.Visible = False
                .lbLoadUnbalDelayUnit.Visible = False
            End With
            ' governor

            With frmGovernor1
                ' The paralleling limit controls on the governor form are hidden in the same way,
                ' with no parameter values assigned.
                .lbParallelingLimits.Visible = False
                .lb0Volt.Visible = False
                .lb5Volt.Visible = False
                .udParaLow.Visible = False
                .udParaHigh.Visible = False
                .trParaLow.Visible = False
                .trParaHigh.Visible = False
                .lbl0VoltUnit.Visible = False
                .lbl5VoltUnit.Visible = False
            End With
            ' The Boolean result comes back boxed in an Object, so callers must convert it before
            ' testing it.
            Return True
        Catch myException As Exception
            ' The exception is discarded without any message, so a False result gives no
            ' indication of which row or control failed.
            Return False
        End Try
    End Function
#End Region

End Module
