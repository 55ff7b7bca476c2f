' Fills the configuration forms from a parameter set that has already been loaded into the shared
' Parameter_array and DataSet_string, using the 1.0 layout of parameter rows. In each
' Parameter_array row, column 0 holds the stored integer, and for scaled numbers column 5 holds a
' divisor, so the shown value is column 0 divided by column 5. List settings are turned into
' display strings by GetStringFromInteger with a list number, and check boxes take column 0
' directly as a CheckState. The child forms and both data holders must be populated before this
' runs. Controls that this layout gives no values to are hidden or disabled at the end.
Imports System.IO
Imports System.Reflection.Assembly
Imports SmartConnect.myDefinitions
Imports System.IO.Ports
Imports System.Deployment
Imports SmartConnect.Modbus
Imports SmartConnect.MySQL
Imports SmartConnect.MyFunctions

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Functions"

    ''' <summary>
    ''' Everything runs inside one Try block, so the first exception ends the load. Controls
    ''' assigned before the failure show the new values, and the later ones keep whatever they held.
    ''' A quotient outside a NumericUpDown's or TrackBar's Minimum..Maximum, or a CheckState outside
    ''' 0..2, lands in the same catch as any other error.
    ''' </summary>
    Public Sub InitialiseControlsFromFile_1_0()
        Try
            ' Scaled read: a stored 1500 with 10 in column 5 shows as 150. The quotient must fall
            ' inside the up-down's range, or the assignment throws and the rest of the load is
            ' skipped.
            frmGovernor1.udActSpeed.Value = (Parameter_array(229, 0) / Parameter_array(229, 5))
            frmGovernor1.cbActDir.SelectedItem = GetStringFromInteger(Parameter_array(230, 0), 34)
            frmGovernor1.cbGovMode.SelectedItem = GetStringFromInteger(Parameter_array(231, 0), 41)
            ' Row 232 is assigned without the column 5 division, so the stored integer is shown
            ' exactly as it is.
            frmGovernor1.udCrankBoost.Value = Parameter_array(232, 0)
            frmGovernor1.udGenSetSpeed.Value = (Parameter_array(233, 0) / Parameter_array(233, 5))
            frmGovernor1.udGenPIDKp.Value = (Parameter_array(234, 0) / Parameter_array(234, 5))
            frmGovernor1.udGenPIDKi.Value = (Parameter_array(235, 0) / Parameter_array(235, 5))
            frmGovernor1.udGenPIDKd.Value = (Parameter_array(236, 0) / Parameter_array(236, 5))
            frmGovernor1.udGenDither.Value = (Parameter_array(237, 0) / Parameter_array(237, 5))
            frmGovernor1.udGenGSTrigger.Value = (Parameter_array(238, 0) / Parameter_array(238, 5))
            frmGovernor1.udGenLoadFact.Value = (Parameter_array(239, 0) / Parameter_array(239, 5))
            frmGovernor1.udGenUnloadFact.Value = (Parameter_array(240, 0) / Parameter_array(240, 5))
            frmGovernor1.udEngSetSpeed.Value = (Parameter_array(241, 0) / Parameter_array(241, 5))
            frmGovernor1.udEngPIDKp.Value = (Parameter_array(242, 0) / Parameter_array(242, 5))
            frmGovernor1.udEngPIDKi.Value = (Parameter_array(243, 0) / Parameter_array(243, 5))
            frmGovernor1.udEngPIDKd.Value = (Parameter_array(244, 0) / Parameter_array(244, 5))
            frmGovernor1.udEngDither.Value = (Parameter_array(245, 0) / Parameter_array(245, 5))
            frmGovernor1.udEngGSTrigger.Value = (Parameter_array(246, 0) / Parameter_array(246, 5))
            frmGovernor1.udEngLoadFact.Value = (Parameter_array(247, 0) / Parameter_array(247, 5))
            frmGovernor1.udEngUnloadFact.Value = (Parameter_array(248, 0) / Parameter_array(248, 5))

            ' Each filter value feeds both a TrackBar and a NumericUpDown from the same row.
            ' TrackBar.Value is an Integer, so a fractional quotient is rounded for the track bar
            ' while the up-down keeps the fraction.
            frmMaintenance.trAirFilter.Value = Parameter_array(226, 0) / Parameter_array(226, 5)
            frmMaintenance.trFuelFilter.Value = Parameter_array(228, 0) / Parameter_array(228, 5)
            frmMaintenance.trOilFilter.Value = Parameter_array(224, 0) / Parameter_array(224, 5)
            frmMaintenance.udAirFilter.Value = Parameter_array(226, 0) / Parameter_array(226, 5)
            frmMaintenance.udFuelFilter.Value = Parameter_array(228, 0) / Parameter_array(228, 5)
            frmMaintenance.udOilFilter.Value = Parameter_array(224, 0) / Parameter_array(224, 5)

            ' Rows 223 to 228 come in action/value pairs: 223/224 for oil, 225/226 for air and
            ' 227/228 for fuel. The action rows go through list 25, and the value rows are scaled.
            frmMaintenance.cbAirAction.SelectedItem = GetStringFromInteger(Parameter_array(225, 0), 25)
            frmMaintenance.cbFuelAction.SelectedItem = GetStringFromInteger(Parameter_array(227, 0), 25)
            frmMaintenance.cbOilAction.SelectedItem = GetStringFromInteger(Parameter_array(223, 0), 25)

            ' Engine settings read rows 185 to 209, mixing scaled up-downs, check boxes and list
            ' selections, each in the same form as the rows above.
            frmEngine1.udStartAttempts.Value = Parameter_array(185, 0) / Parameter_array(185, 5)
            ' The integer converts straight to the CheckState enum: 0 gives Unchecked, 1 gives
            ' Checked and 2 gives Indeterminate.
            frmEngine1.chDisOil.CheckState = Parameter_array(186, 0)
            frmEngine1.udDisOilTh.Value = Parameter_array(187, 0) / Parameter_array(187, 5)
            frmEngine1.chPresMonStart.CheckState = Parameter_array(188, 0)
            frmEngine1.chDisOilSwitch.CheckState = Parameter_array(189, 0)
            frmEngine1.udPresTranTime.Value = Parameter_array(190, 0) / Parameter_array(190, 5)
            frmEngine1.udDisFreq.Value = Parameter_array(191, 0) / Parameter_array(191, 5)
            frmEngine1.udDisSpeed.Value = Parameter_array(192, 0) / Parameter_array(192, 5)
            frmEngine1.cbEngineSpeed.SelectedItem = GetStringFromInteger(Parameter_array(193, 0), 37)
            frmEngine1.udTeeth.Value = Parameter_array(194, 0) / Parameter_array(194, 5)
            frmEngine1.udWpointFreq.Value = Parameter_array(195, 0) / Parameter_array(195, 5)
            frmEngine1.chUSShut.CheckState = Parameter_array(196, 0)
            frmEngine1.udUSShutTh.Value = Parameter_array(197, 0) / Parameter_array(197, 5)
            frmEngine1.udUSShutDelay.Value = Parameter_array(198, 0) / Parameter_array(198, 5)
            frmEngine1.udOSShutTh.Value = Parameter_array(199, 0) / Parameter_array(199, 5)
            frmEngine1.udOSShutDelay.Value = Parameter_array(200, 0) / Parameter_array(200, 5)
            frmEngine1.cbLowBatAction.SelectedItem = GetStringFromInteger(Parameter_array(201, 0), 23)
            frmEngine1.udLowBatTh.Value = Parameter_array(202, 0) / Parameter_array(202, 5)
            frmEngine1.udLowBatDelay.Value = Parameter_array(203, 0) / Parameter_array(203, 5)
            frmEngine1.cbHighBatAction.SelectedItem = GetStringFromInteger(Parameter_array(204, 0), 23)
            frmEngine1.udHighBatTh.Value = Parameter_array(205, 0) / Parameter_array(205, 5)
            frmEngine1.udHighBatDelay.Value = Parameter_array(206, 0) / Parameter_array(206, 5)
            frmEngine1.cbCAAction.SelectedItem = GetStringFromInteger(Parameter_array(207, 0), 23)
            frmEngine1.udCAFailTh.Value = Parameter_array(208, 0) / Parameter_array(208, 5)
            frmEngine1.udCADelay.Value = Parameter_array(209, 0) / Parameter_array(209, 5)
            ' Rows 220 to 222 are assigned unscaled, unlike the engine rows just above them.
            frmEngine1.udPHTime.Value = Parameter_array(220, 0)
            frmEngine1.chPHTempEn.CheckState = Parameter_array(221, 0)
            frmEngine1.udPHTemp.Value = Parameter_array(222, 0)

            ' Rows 181 to 184 are read out of row order. The list row 184 is set first, and the
            ' high threshold (183) comes before the low one (182).
            frmMains.cbMainsSys.SelectedItem = GetStringFromInteger(Parameter_array(184, 0), 19)
            frmMains.chMainsEnable.CheckState = Parameter_array(181, 0)
            frmMains.udMainsHigh.Value = Parameter_array(183, 0) / Parameter_array(183, 5)
            frmMains.udMainsLow.Value = Parameter_array(182, 0) / Parameter_array(182, 5)

            ' Both radio buttons are set from the same row, so exactly one of them ends up
            ' checked. Any nonzero value selects rbAltFitYes.
            frmGenerator1.rbAltFitYes.Checked = Convert.ToBoolean(Parameter_array(148, 0))
            frmGenerator1.rbAltFitNo.Checked = Not Convert.ToBoolean(Parameter_array(148, 0))

            ' The row holds a zero-based code, not the pole count itself. For example, 0 gives
            ' "2", 1 gives "4" and 2 gives "6", and that text must match an item in cbPoles.
            frmGenerator1.cbPoles.SelectedItem = Convert.ToString((Parameter_array(149, 0) + 1) * 2)
            frmGenerator1.cbACSys.SelectedItem = GetStringFromInteger(Parameter_array(150, 0), 19)

            frmGenerator1.udLoadFreq.Value = Parameter_array(152, 0) / Parameter_array(152, 5)
            frmGenerator1.udLoadVolt.Value = Parameter_array(151, 0) / Parameter_array(151, 5)

            ' cbAltPhRevDetection is a check box fed a CheckState, even though its name starts
            ' with cb like the combo boxes.
            frmGenerator1.cbDGPhaseSeq.SelectedItem = GetStringFromInteger(Parameter_array(153, 0), 34)
            frmGenerator1.cbAltPhRevDetection.CheckState = Parameter_array(154, 0)

            ' Rows 171 to 180 mix scaled limits and delays with two action lists (24 and 23) and
            ' one location list (32).
            frmGenerator1.udCTPri.Value = Parameter_array(171, 0) / Parameter_array(171, 5)
            frmGenerator1.udFLRate.Value = Parameter_array(172, 0) / Parameter_array(172, 5)
            frmGenerator1.udOCTh.Value = Parameter_array(173, 0) / Parameter_array(173, 5)
            frmGenerator1.udOCDelay.Value = Parameter_array(174, 0) / Parameter_array(174, 5)
            frmGenerator1.cbOCAction.SelectedItem = GetStringFromInteger(Parameter_array(175, 0), 24)
            frmGenerator1.cbCTLoc.SelectedItem = GetStringFromInteger(Parameter_array(176, 0), 32)
            frmGenerator1.udGenRate.Value = Parameter_array(177, 0) / Parameter_array(177, 5)
            frmGenerator1.udLoadMonTh.Value = Parameter_array(178, 0) / Parameter_array(178, 5)
            frmGenerator1.udOLDelay.Value = Parameter_array(179, 0) / Parameter_array(179, 5)
            frmGenerator1.cbOLAction.SelectedItem = GetStringFromInteger(Parameter_array(180, 0), 23)

            ' Rows 155 to 170 form eight check-box/threshold pairs. Each check box sits on an odd
            ' row and its threshold on the next even row. The assignments here group them by kind,
            ' so 159 is read before 157.
            frmGenerator1.chUVShut.CheckState = Parameter_array(155, 0)
            frmGenerator1.udUVShutTh.Value = Parameter_array(156, 0) / Parameter_array(156, 5)
            frmGenerator1.chOVShut.CheckState = Parameter_array(159, 0)
            frmGenerator1.udOVShutTh.Value = Parameter_array(160, 0) / Parameter_array(160, 5)
            frmGenerator1.chUVWar.CheckState = Parameter_array(157, 0)
            frmGenerator1.udUVWarTh.Value = Parameter_array(158, 0) / Parameter_array(158, 5)
            frmGenerator1.chOVWar.CheckState = Parameter_array(161, 0)
            frmGenerator1.udOVWarTh.Value = Parameter_array(162, 0) / Parameter_array(162, 5)
            frmGenerator1.chUFShut.CheckState = Parameter_array(163, 0)
            frmGenerator1.udUFShutTh.Value = Parameter_array(164, 0) / Parameter_array(164, 5)
            frmGenerator1.chOFShut.CheckState = Parameter_array(167, 0)
            frmGenerator1.udOFShutTh.Value = Parameter_array(168, 0) / Parameter_array(168, 5)
            frmGenerator1.chUFWar.CheckState = Parameter_array(165, 0)
            frmGenerator1.udUFWarTh.Value = Parameter_array(166, 0) / Parameter_array(166, 5)
            frmGenerator1.chOFWar.CheckState = Parameter_array(169, 0)
            frmGenerator1.udOFWarTh.Value = Parameter_array(170, 0) / Parameter_array(170, 5)

            ' Every timer in rows 134 to 147 is scaled by its own column 5. A row whose divisor is
            ' 1 passes its integer through unchanged.
            frmTimers1.udCrankTime.Value = Parameter_array(134, 0) / Parameter_array(134, 5)
            frmTimers1.udCrankRest.Value = Parameter_array(135, 0) / Parameter_array(135, 5)
            frmTimers1.udMonOn.Value = Parameter_array(136, 0) / Parameter_array(136, 5)
            frmTimers1.udMainsTrans.Value = Parameter_array(137, 0) / Parameter_array(137, 5)
            frmTimers1.udGenTrans.Value = Parameter_array(138, 0) / Parameter_array(138, 5)
            frmTimers1.udStartDelay.Value = Parameter_array(139, 0) / Parameter_array(139, 5)
            frmTimers1.udReturnDelay.Value = Parameter_array(140, 0) / Parameter_array(140, 5)
            frmTimers1.udCoolTime.Value = Parameter_array(141, 0) / Parameter_array(141, 5)
            frmTimers1.udStopSol.Value = Parameter_array(142, 0) / Parameter_array(142, 5)
            frmTimers1.udFailStop.Value = Parameter_array(143, 0) / Parameter_array(143, 5)
            frmTimers1.udTransTime.Value = Parameter_array(144, 0) / Parameter_array(144, 5)
            frmTimers1.udPowerSave.Value = Parameter_array(145, 0) / Parameter_array(145, 5)
            frmTimers1.udPageDisplay.Value = Parameter_array(146, 0) / Parameter_array(146, 5)
            frmTimers1.udDeepSleep.Value = Parameter_array(147, 0) / Parameter_array(147, 5)

            ' The six outputs A to F use a source row at 122 + 2k and a polarity row at 123 + 2k.
            ' For example, output D (k = 3) reads rows 128 and 129.
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(Parameter_array(122, 0), 14)
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(Parameter_array(124, 0), 14)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(Parameter_array(126, 0), 14)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(Parameter_array(128, 0), 14)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(Parameter_array(130, 0), 14)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(Parameter_array(132, 0), 14)
            frmOutputs.cbDOAPol.SelectedItem = GetStringFromInteger(Parameter_array(123, 0), 30)
            frmOutputs.cbDOBPol.SelectedItem = GetStringFromInteger(Parameter_array(125, 0), 30)
            frmOutputs.cbDOCPol.SelectedItem = GetStringFromInteger(Parameter_array(127, 0), 30)
            frmOutputs.cbDODPol.SelectedItem = GetStringFromInteger(Parameter_array(129, 0), 30)
            frmOutputs.cbDOEPol.SelectedItem = GetStringFromInteger(Parameter_array(131, 0), 30)
            frmOutputs.cbDOFPol.SelectedItem = GetStringFromInteger(Parameter_array(133, 0), 30)

            ' The three analog source rows sit six apart, at 44, 50 and 56. The five rows after
            ' each one belong to digital inputs F, G and H, which are loaded further down.
            InputSensorCalib.cbAnaLOPSource.SelectedItem = GetStringFromInteger(Parameter_array(44, 0), 7)
            InputSensorCalib.cbEngTempSource.SelectedItem = GetStringFromInteger(Parameter_array(50, 0), 8)
            InputSensorCalib.cbAnaFLSSource.SelectedItem = GetStringFromInteger(Parameter_array(56, 0), 9)

            'Lrarge Analaog Input
            For i = 0 To 9 Step 1
                ' Each curve has ten points, stored as row pairs: x at the even row, unscaled, and
                ' y at the following odd row, divided by that row's own column 5. For i = 3, the
                ' first curve reads rows 68 and 69. The three curves cover rows 62-81, 82-101 and
                ' 102-121 without overlapping. The text uses the current culture's number format.
                InputSensorCalib.tbLOPx(i).Text = Parameter_array(62 + (2 * i), 0).ToString
                InputSensorCalib.tbLOPy(i).Text = (Parameter_array(63 + (2 * i), 0) / Parameter_array(63 + (2 * i), 5)).ToString
                InputSensorCalib.tbETx(i).Text = Parameter_array(82 + (2 * i), 0).ToString
                InputSensorCalib.tbETy(i).Text = (Parameter_array(83 + (2 * i), 0) / Parameter_array(83 + (2 * i), 5)).ToString
                InputSensorCalib.tbFLSx(i).Text = Parameter_array(102 + (2 * i), 0).ToString
                InputSensorCalib.tbFLSy(i).Text = (Parameter_array(103 + (2 * i), 0) / Parameter_array(103 + (2 * i), 5)).ToString
            Next

            ' Input F takes the five rows 45 to 49 that lie between the analog source rows 44 and
            ' 50. Its fields come in the same order as inputs A to E.
            InputSensorCalib.cbDIFSource.SelectedItem = GetStringFromInteger(Parameter_array(45, 0), 2)
            InputSensorCalib.cbDIFPolarity.SelectedItem = GetStringFromInteger(Parameter_array(46, 0), 29)
            InputSensorCalib.cbDIFAction.SelectedItem = GetStringFromInteger(Parameter_array(47, 0), 24)
            InputSensorCalib.cbDIFActiv.SelectedItem = GetStringFromInteger(Parameter_array(48, 0), 6)
            ' Delays for inputs F, G and H are assigned unscaled, with no column 5 division.
            InputSensorCalib.udDIFDelay.Value = Parameter_array(49, 0)

            InputSensorCalib.cbDIGSource.SelectedItem = GetStringFromInteger(Parameter_array(51, 0), 2)
            InputSensorCalib.cbDIGPolarity.SelectedItem = GetStringFromInteger(Parameter_array(52, 0), 29)
            InputSensorCalib.cbDIGAction.SelectedItem = GetStringFromInteger(Parameter_array(53, 0), 24)
            InputSensorCalib.cbDIGActiv.SelectedItem = GetStringFromInteger(Parameter_array(54, 0), 6)
            InputSensorCalib.udDIGDelay.Value = Parameter_array(55, 0)

            ' Input H's rows 57 to 61 complete the interleaved block that ends just before the
            ' first calibration curve at row 62.
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(Parameter_array(57, 0), 2)
            InputSensorCalib.cbDIHPolarity.SelectedItem = GetStringFromInteger(Parameter_array(58, 0), 29)
            InputSensorCalib.cbDIHAction.SelectedItem = GetStringFromInteger(Parameter_array(59, 0), 24)
            InputSensorCalib.cbDIHActiv.SelectedItem = GetStringFromInteger(Parameter_array(60, 0), 6)
            InputSensorCalib.udDIHDelay.Value = Parameter_array(61, 0)

            ' Inputs A to E each take five consecutive rows starting at 19: source, polarity,
            ' action, activation and delay. For example, input C starts at 19 + 2 × 5 = 29.
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(Parameter_array(19, 0), 2)
            DigitalInputs.cbDIAPolarity.SelectedItem = GetStringFromInteger(Parameter_array(20, 0), 29)
            DigitalInputs.cbDIAAction.SelectedItem = GetStringFromInteger(Parameter_array(21, 0), 24)
            DigitalInputs.cbDIAActiv.SelectedItem = GetStringFromInteger(Parameter_array(22, 0), 6)
            ' As with inputs F to H, the delay row is shown without scaling.
            DigitalInputs.udDIADelay.Value = Parameter_array(23, 0)

            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(Parameter_array(24, 0), 2)
            DigitalInputs.cbDIBPolarity.SelectedItem = GetStringFromInteger(Parameter_array(25, 0), 29)
            DigitalInputs.cbDIBAction.SelectedItem = GetStringFromInteger(Parameter_array(26, 0), 24)
            DigitalInputs.cbDIBActiv.SelectedItem = GetStringFromInteger(Parameter_array(27, 0), 6)
            DigitalInputs.udDIBDelay.Value = Parameter_array(28, 0)

            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(Parameter_array(29, 0), 2)
            DigitalInputs.cbDICPolarity.SelectedItem = GetStringFromInteger(Parameter_array(30, 0), 29)
            DigitalInputs.cbDICAction.SelectedItem = GetStringFromInteger(Parameter_array(31, 0), 24)
            DigitalInputs.cbDICActiv.SelectedItem = GetStringFromInteger(Parameter_array(32, 0), 6)
            DigitalInputs.udDICDelay.Value = Parameter_array(33, 0)

            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(Parameter_array(34, 0), 2)
            DigitalInputs.cbDIDPolarity.SelectedItem = GetStringFromInteger(Parameter_array(35, 0), 29)
            DigitalInputs.cbDIDAction.SelectedItem = GetStringFromInteger(Parameter_array(36, 0), 24)
            DigitalInputs.cbDIDActiv.SelectedItem = GetStringFromInteger(Parameter_array(37, 0), 6)
            DigitalInputs.udDIDDelay.Value = Parameter_array(38, 0)

            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(Parameter_array(39, 0), 2)
            DigitalInputs.cbDIEPolarity.SelectedItem = GetStringFromInteger(Parameter_array(40, 0), 29)
            DigitalInputs.cbDIEAction.SelectedItem = GetStringFromInteger(Parameter_array(41, 0), 24)
            DigitalInputs.cbDIEActiv.SelectedItem = GetStringFromInteger(Parameter_array(42, 0), 6)
            DigitalInputs.udDIEDelay.Value = Parameter_array(43, 0)

            ' Rows 8 to 18 hold the sensor alarm settings. Action rows use list 23, thresholds are
            ' scaled, and alarm flags are CheckStates.
            InputSensorCalib.cbLowAction.SelectedItem = GetStringFromInteger(Parameter_array(8, 0), 23)
            InputSensorCalib.udLowThres.Value = Parameter_array(9, 0) / Parameter_array(9, 5)
            InputSensorCalib.chOilAlarm.CheckState = Parameter_array(10, 0)
            InputSensorCalib.cbTempAction.SelectedItem = GetStringFromInteger(Parameter_array(11, 0), 23)
            InputSensorCalib.udTempThres.Value = Parameter_array(12, 0) / Parameter_array(12, 5)
            InputSensorCalib.chTempAlarm.CheckState = Parameter_array(13, 0)
            InputSensorCalib.cbFuelAction.SelectedItem = GetStringFromInteger(Parameter_array(14, 0), 23)
            InputSensorCalib.udFuelTheftTh.Value = Parameter_array(15, 0) / Parameter_array(15, 5)
            ' Rows 15 and 16 are both scaled, each by its own divisor in column 5.
            InputSensorCalib.udFuelCap.Value = Parameter_array(16, 0) / Parameter_array(16, 5)
            InputSensorCalib.chFuelAlarm.CheckState = Parameter_array(17, 0)
            InputSensorCalib.cbRadAction.SelectedItem = GetStringFromInteger(Parameter_array(18, 0), 23)

            ' The phone numbers and the engine number come from column 3 of rows 8 to 11 of the
            ' first DataSet_string table, not from Parameter_array.
            Module1.mtServerPh.Text = DataSet_string.Tables(0).Rows(9)(3)
            Module1.mtDealerPh.Text = DataSet_string.Tables(0).Rows(10)(3)
            Module1.mtOwnerPh.Text = DataSet_string.Tables(0).Rows(11)(3)
            ' Rows 0 to 7 hold the general settings. Rows 3 and 4 are not read directly at this
            ' point; row 3 is read below to choose the communication mode.
            Module1.cbLanguage.SelectedItem = GetStringFromInteger(Parameter_array(0, 0), 21)
            Module1.cbSMode.SelectedItem = GetStringFromInteger(Parameter_array(1, 0), 33)
            Module1.chLTest.CheckState = Parameter_array(2, 0)
            Module1.chDeepSleepEn.CheckState = Parameter_array(5, 0)
            ' Contrast is assigned unscaled.
            Module1.udContrast.Value = Parameter_array(6, 0)
            Module1.chPSave.CheckState = Parameter_array(7, 0)

            ' The list is cleared before being refilled, so repeated loads do not stack duplicate
            ' entries. "MODBUS" is removed only after AddRange has put it in, so this layout
            ' offers no Modbus choice. The slave and baud-rate fields are disabled to match.
            Module1.cbCommMode.Items.Clear()
            Module1.cbCommMode.Items.AddRange(Communication_Mode)
            Module1.cbCommMode.Items.Remove("MODBUS")
            Module1.tbMBSlave.Enabled = False
            Module1.cbMBBaudrate.Enabled = False

            ' Only a stored 1 selects "GSM". Every other value, including 0, 2 or a negative
            ' number, falls back to "None".
            If Parameter_array(3, 0) = 1 Then
                Module1.cbCommMode.SelectedItem = "GSM"
            Else
                Module1.cbCommMode.SelectedItem = "None"
            End If

            ' The mask and prompt character are set before Text, because the MaskedTextBox fits
            ' incoming text to whatever mask is in place at that moment. Here that is 11 positions
            ' that take alphanumeric characters only.
            Module1.mtEngNo.Mask = "AAAAAAAAAAA"
            Module1.mtEngNo.PromptChar = "_"
            Module1.mtEngNo.Text = DataSet_string.Tables(0).Rows(8)(3)

            ' The fuel threshold label is given fixed text, since only the low-level threshold is
            ' loaded in this layout.
            InputSensorCalib.lbFuelThres.Text = "Low Fuel Level Threshold"

            ' The fuel shutdown and warning controls get no value from this layout, so they are
            ' hidden instead of being left showing stale data.
            InputSensorCalib.lbFuelShutdown.Visible = False
            InputSensorCalib.chFuelShutdown.Visible = False
            InputSensorCalib.lbFuelWarning.Visible = False
            InputSensorCalib.chFuelWarning.Visible = False
            InputSensorCalib.lbFuelWarThresh.Visible = False
            InputSensorCalib.udFuelWarThresh.Visible = False

            ' All load-unbalance labels, inputs and the track bar are hidden together, so no part
            ' of that group stays visible.
            frmGenerator1.lbLoadUnbalAction.Visible = False
            frmGenerator1.lbLoadUnbalTh.Visible = False
            frmGenerator1.lbLoadUnbalDelay.Visible = False
            frmGenerator1.lbLoadUnbalThUnit.Visible = False
            frmGenerator1.cbLoadUnbalAction.Visible = False
            frmGenerator1.udLoadUnbalTh.Visible = False
            frmGenerator1.trLoadUnbalTh.Visible = False
            frmGenerator1.udLoadUnbalDelay.Visible = False
            frmGenerator1.lbLoadUnbalDelayUnit.Visible = False

            ' The paralleling-limit up-downs, track bars and their unit labels are hidden as one
            ' group, because none of them is filled here.
            frmGovernor1.lbParallelingLimits.Visible = False
            frmGovernor1.lb0Volt.Visible = False
            frmGovernor1.lb5Volt.Visible = False
            frmGovernor1.udParaLow.Visible = False
            frmGovernor1.udParaHigh.Visible = False
            frmGovernor1.trParaLow.Visible = False
            frmGovernor1.trParaHigh.Visible = False
            frmGovernor1.lbl0VoltUnit.Visible = False
            frmGovernor1.lbl5VoltUnit.Visible = False

        Catch ex As Exception
            ' This one message is shown for every failure, whether the cause is an out-of-range
            ' value, a bad enum or anything else. The form is left partly loaded up to the failing
            ' line.
            MsgBox("The configuration file is corrupted.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
        End Try

    End Sub

#End Region

End Class
