' Copies parameter values held in memory into the controls of several configuration forms. Most
' controls take column 0 of one row of ParameterArrayGC1213_R1. Where a control shows a scaled
' quantity, column 5 of the same row is the divisor that turns the stored number into the
' displayed one. Enumerated settings go through MyFunctions.GetStringFromInteger so that combos
' select by text. A few text fields come from frmMain.DataSet_string and the input names from
' myDefinitions.Aux_Inputs_Strings, so all three must be filled before the call. One Try covers
' every line, so the first assignment that throws stops the fill and the call returns False.
#Region "Imports"

Imports System
Imports System.Drawing
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html

#End Region

Partial Public Class GC1213R1

    ''' <summary>
    ''' Returns True only when every assignment below completes. Any exception stops the fill at
    ''' that line and returns False: controls assigned before it keep their new values, and the rest
    ''' keep whatever they held before. Setting Value, SelectedIndex, SelectedItem or CheckState
    ''' raises that control's change event when the value differs, so any handler on these forms
    ''' runs mid-fill while later controls still hold their old values.
    ''' </summary>
    Public Function InitialiseControlsFromFile_GC1213R1() As Boolean
        Try
            ' Row 1 is used directly as a list index. 0 selects the first item and -1 clears the
            ' selection, while a value at or past the item count throws and ends the fill.
            frmModule.cbPowerOnMode.SelectedIndex = ParameterArrayGC1213_R1(1, 0)
            ' The stored integer converts to the CheckState enum: 0 is unchecked, 1 is checked and
            ' 2 is indeterminate. Any other value makes the checkbox throw, which is caught and
            ' returns False. Every CheckState line below follows this rule.
            frmModule.chPowerOnLampTest.CheckState = ParameterArrayGC1213_R1(2, 0)
            frmModule.chDeepSleepEn.CheckState = ParameterArrayGC1213_R1(4, 0)
            ' An up-down throws when the value falls outside its Minimum..Maximum, so the designer
            ' limits of this control must cover every value the row can hold. This row is used
            ' unscaled.
            frmModule.udContrast.Value = ParameterArrayGC1213_R1(5, 0)
            frmModule.chPowerSaveMode.CheckState = ParameterArrayGC1213_R1(6, 0)
            ' The mask is set before the text so the engine number is filtered through twelve
            ' alphanumeric positions as it is assigned. '#' then shows in any position the text
            ' leaves empty.
            frmModule.mtEngNo.Mask = "AAAAAAAAAAAA"
            frmModule.mtEngNo.PromptChar = "#"c
            ' The value comes from row 6, column 3 of the first table in frmMain.DataSet_string.
            ' The cell comes back as Object and is converted implicitly, so a DBNull cell throws
            ' and the method returns False.
            frmModule.mtEngNo.Text = frmMain.DataSet_string.Tables(0).Rows(6).Item(3)
            ' The phone numbers come from rows 12, 13 and 14 of the same table and column, and
            ' each box keeps whatever mask it already has.
            frmModule.mtServerPh.Text = frmMain.DataSet_string.Tables(0).Rows(12).Item(3)
            frmModule.mtDealerPh.Text = frmMain.DataSet_string.Tables(0).Rows(13).Item(3)
            frmModule.mtOwnerPh.Text = frmMain.DataSet_string.Tables(0).Rows(14).Item(3)
            ' GetStringFromInteger turns the stored integer into the text used as the combo item.
            ' The combo selects an entry only when that text equals one in its Items, so the
            ' translation and the item list must agree. The second argument is the same for every
            ' control of one kind; for example, all input source combos below pass 35.
            frmModule.cbCommMode.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(7, 0), 182)
            frmModule.udMBSlave.Text = ParameterArrayGC1213_R1(8, 0).ToString
            frmModule.cbMBBaudrate.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(9, 0), 184)

            ' Digital inputs A to E each use five consecutive rows in the order source, polarity,
            ' action, activation, delay. A takes rows 24–28, B takes 29–33, and so on up to E at
            ' 44–48.
            DigitalInputs.cbDIASource.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(24, 0), 35)
            DigitalInputs.cbDIAPolarity.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(25, 0), 166)
            DigitalInputs.cbDIAAction.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(26, 0), 154)
            DigitalInputs.cbDIAActiv.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(27, 0), 55)
            ' Delay rows are written unscaled, unlike the threshold and timer rows that divide by
            ' column 5.
            DigitalInputs.udDIADelay.Value = ParameterArrayGC1213_R1(28, 0)
            DigitalInputs.cbDIBSource.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(29, 0), 35)
            DigitalInputs.cbDIBPolarity.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(30, 0), 166)
            DigitalInputs.cbDIBAction.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(31, 0), 154)
            DigitalInputs.cbDIBActiv.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(32, 0), 55)
            DigitalInputs.udDIBDelay.Value = ParameterArrayGC1213_R1(33, 0)
            DigitalInputs.cbDICSource.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(34, 0), 35)
            DigitalInputs.cbDICPolarity.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(35, 0), 166)
            DigitalInputs.cbDICAction.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(36, 0), 154)
            DigitalInputs.cbDICActiv.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(37, 0), 55)
            DigitalInputs.udDICDelay.Value = ParameterArrayGC1213_R1(38, 0)
            DigitalInputs.cbDIDSource.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(39, 0), 35)
            DigitalInputs.cbDIDPolarity.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(40, 0), 166)
            DigitalInputs.cbDIDAction.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(41, 0), 154)
            DigitalInputs.cbDIDActiv.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(42, 0), 55)
            DigitalInputs.udDIDDelay.Value = ParameterArrayGC1213_R1(43, 0)
            DigitalInputs.cbDIESource.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(44, 0), 35)
            DigitalInputs.cbDIEPolarity.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(45, 0), 166)
            DigitalInputs.cbDIEAction.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(46, 0), 154)
            DigitalInputs.cbDIEActiv.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(47, 0), 55)
            DigitalInputs.udDIEDelay.Value = ParameterArrayGC1213_R1(48, 0)

            ' These three source combos take rows 49, 55 and 61 as indexes. Each row starts a
            ' six-row group whose other five rows are the input settings filled further down: LOP
            ' at 50–54, engine temperature at 56–60 and DIH at 62–66.
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = ParameterArrayGC1213_R1(49, 0)
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = ParameterArrayGC1213_R1(55, 0)
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = ParameterArrayGC1213_R1(61, 0)

            ' Fills three ten-point calibration tables from interleaved rows. For point i, x is
            ' row base+2i and y is row base+1+2i, with bases 67, 87 and 107. For i = 3 the LOP
            ' point reads x from row 73 and y from row 74; the last FLS point (i = 9) reads rows
            ' 125 and 126.
            For i As Integer = 0 To 10 - 1
                ' The x value is shown as stored, without the column 5 divisor.
                InputSensorCalib.tbLOPx(i).Text = ParameterArrayGC1213_R1(67 + (2 * i), 0).ToString
                ' Only the y value is scaled: column 0 is divided by column 5 of the same row,
                ' both as Double, and the result becomes text. A stored 450 with divisor 100
                ' appears as 4.5. A zero divisor does not throw here; the division yields Infinity
                ' or NaN, and that text lands in the box.
                InputSensorCalib.tbLOPy(i).Text = (CType(ParameterArrayGC1213_R1(68 + (2 * i), 0), Double) / CType(ParameterArrayGC1213_R1(68 + (2 * i), 5), Double)).ToString
                InputSensorCalib.tbETx(i).Text = ParameterArrayGC1213_R1(87 + (2 * i), 0).ToString
                InputSensorCalib.tbETy(i).Text = (CType(ParameterArrayGC1213_R1(88 + (2 * i), 0), Double) / CType(ParameterArrayGC1213_R1(88 + (2 * i), 5), Double)).ToString
                InputSensorCalib.tbFLSx(i).Text = ParameterArrayGC1213_R1(107 + (2 * i), 0).ToString
                InputSensorCalib.tbFLSy(i).Text = (CType(ParameterArrayGC1213_R1(108 + (2 * i), 0), Double) / CType(ParameterArrayGC1213_R1(108 + (2 * i), 5), Double)).ToString
            Next

            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(50, 0), 35)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(51, 0), 166)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(52, 0), 154)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(53, 0), 55)
            InputSensorCalib.udLOPResistiveDIDelay.Value = ParameterArrayGC1213_R1(54, 0)
            InputSensorCalib.cbEngineTempDISource.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(56, 0), 35)
            InputSensorCalib.cbEngineTempDIPolarity.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(57, 0), 166)
            InputSensorCalib.cbEngineTempDIAction.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(58, 0), 154)
            InputSensorCalib.cbEngineTempDIActivation.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(59, 0), 55)
            InputSensorCalib.udEngineTempDIDelay.Value = ParameterArrayGC1213_R1(60, 0)
            ' The DIH settings come from rows 62–66, while its name box further down is fed from
            ' Aux_Inputs_Strings(7).
            InputSensorCalib.cbDIHSource.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(62, 0), 35)
            InputSensorCalib.cbDIHPolarity.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(63, 0), 166)
            InputSensorCalib.cbDIHAction.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(64, 0), 154)
            InputSensorCalib.cbDIHActiv.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(65, 0), 55)
            InputSensorCalib.udDIHDelay.Value = ParameterArrayGC1213_R1(66, 0)

            ' The row index is NumberOfAuxiliaryStings rather than a literal, so whatever that
            ' value holds decides which row sets this action. Changing it moves the source row.
            InputSensorCalib.cbLowAction.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(NumberOfAuxiliaryStings, 0), 153)
            ' Scaled thresholds divide column 0 by column 5 as Double, and the result is converted
            ' to Decimal for Value; a raw 35 with divisor 10 gives 3.5. A zero divisor gives
            ' Infinity or NaN, which cannot convert to Decimal and throws, ending the fill with
            ' False. A result outside the control's range throws the same way.
            InputSensorCalib.udLowThres.Value = CType(ParameterArrayGC1213_R1(11, 0), Double) / CType(ParameterArrayGC1213_R1(11, 5), Double)
            InputSensorCalib.chOilAlarm.CheckState = ParameterArrayGC1213_R1(12, 0)
            InputSensorCalib.cbTempAction.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(13, 0), 153)
            InputSensorCalib.udTempThres.Value = CType(ParameterArrayGC1213_R1(14, 0), Double) / CType(ParameterArrayGC1213_R1(14, 5), Double)
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState = ParameterArrayGC1213_R1(15, 0)
            ' The radiator action comes from row 23, after the fuel rows 16–22 that the following
            ' lines read, so the line order does not follow the row order here.
            InputSensorCalib.cbRadAction.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(23, 0), 153)
            ' The fuel level rows mix enables (16, 18, 21) with scaled thresholds and capacity
            ' (17, 19, 20, 22).
            InputSensorCalib.chFlsShutdownEnable.CheckState = ParameterArrayGC1213_R1(16, 0)
            InputSensorCalib.udFuelShutThresh.Value = CType(ParameterArrayGC1213_R1(17, 0), Double) / CType(ParameterArrayGC1213_R1(17, 5), Double)
            InputSensorCalib.chFlsWarningEnable.CheckState = ParameterArrayGC1213_R1(18, 0)
            InputSensorCalib.udFuelNotThresh.Value = CType(ParameterArrayGC1213_R1(19, 0), Double) / CType(ParameterArrayGC1213_R1(19, 5), Double)
            InputSensorCalib.udFuelCap.Value = CType(ParameterArrayGC1213_R1(20, 0), Double) / CType(ParameterArrayGC1213_R1(20, 5), Double)
            InputSensorCalib.chFuelTheftAlarm.CheckState = ParameterArrayGC1213_R1(21, 0)
            InputSensorCalib.udFuelTheftTh.Value = CType(ParameterArrayGC1213_R1(22, 0), Double) / CType(ParameterArrayGC1213_R1(22, 5), Double)

            ' Outputs A to F use paired rows: the source sits in the even row (132, 134 … 142) and
            ' the polarity in the odd row after it (133 … 143). Output C therefore reads rows 136
            ' and 137.
            frmOutputs.cbDOASource.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(132, 0), 129)
            frmOutputs.cbDOBSource.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(134, 0), 129)
            frmOutputs.cbDOCSource.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(136, 0), 129)
            frmOutputs.cbDODSource.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(138, 0), 129)
            frmOutputs.cbDOESource.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(140, 0), 129)
            frmOutputs.cbDOFSource.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(142, 0), 129)

            frmOutputs.cbDOAPol.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(133, 0), 167)
            frmOutputs.cbDOBPol.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(135, 0), 167)
            frmOutputs.cbDOCPol.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(137, 0), 167)
            frmOutputs.cbDODPol.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(139, 0), 167)
            frmOutputs.cbDOEPol.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(141, 0), 167)
            frmOutputs.cbDOFPol.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(143, 0), 167)

            ' The timers occupy rows 144–158 in a single run, each scaled by its own column 5
            ' divisor. Two timers stored with the same raw number can therefore display
            ' differently.
            frmTimers.udCrankTime.Value = CType(ParameterArrayGC1213_R1(144, 0), Double) / CType(ParameterArrayGC1213_R1(144, 5), Double)
            frmTimers.udCrankRest.Value = CType(ParameterArrayGC1213_R1(145, 0), Double) / CType(ParameterArrayGC1213_R1(145, 5), Double)
            frmTimers.udMonOn.Value = CType(ParameterArrayGC1213_R1(146, 0), Double) / CType(ParameterArrayGC1213_R1(146, 5), Double)
            frmTimers.udMainsTrans.Value = CType(ParameterArrayGC1213_R1(147, 0), Double) / CType(ParameterArrayGC1213_R1(147, 5), Double)
            frmTimers.udGenTrans.Value = CType(ParameterArrayGC1213_R1(148, 0), Double) / CType(ParameterArrayGC1213_R1(148, 5), Double)
            frmTimers.udWarmUpDelay.Value = CType(ParameterArrayGC1213_R1(149, 0), Double) / CType(ParameterArrayGC1213_R1(149, 5), Double)
            frmTimers.udStartDelay.Value = CType(ParameterArrayGC1213_R1(150, 0), Double) / CType(ParameterArrayGC1213_R1(150, 5), Double)
            frmTimers.udReturnDelay.Value = CType(ParameterArrayGC1213_R1(151, 0), Double) / CType(ParameterArrayGC1213_R1(151, 5), Double)
            frmTimers.udCoolTime.Value = CType(ParameterArrayGC1213_R1(152, 0), Double) / CType(ParameterArrayGC1213_R1(152, 5), Double)
            frmTimers.udFailStop.Value = CType(ParameterArrayGC1213_R1(153, 0), Double) / CType(ParameterArrayGC1213_R1(153, 5), Double)
            frmTimers.udStopSol.Value = CType(ParameterArrayGC1213_R1(154, 0), Double) / CType(ParameterArrayGC1213_R1(154, 5), Double)
            frmTimers.udTransTime.Value = CType(ParameterArrayGC1213_R1(155, 0), Double) / CType(ParameterArrayGC1213_R1(155, 5), Double)
            frmTimers.udPowerSave.Value = CType(ParameterArrayGC1213_R1(156, 0), Double) / CType(ParameterArrayGC1213_R1(156, 5), Double)
            frmTimers.udPageDisplay.Value = CType(ParameterArrayGC1213_R1(157, 0), Double) / CType(ParameterArrayGC1213_R1(157, 5), Double)
            frmTimers.udDeepSleep.Value = CType(ParameterArrayGC1213_R1(158, 0), Double) / CType(ParameterArrayGC1213_R1(158, 5), Double)

            ' Convert.ToBoolean treats any non-zero value as True. Both buttons are set explicitly
            ' so the pair ends in a consistent state: 0 checks No, and any other value checks Yes.
            frmGenerator.rbAltFitYes.Checked = Convert.ToBoolean(ParameterArrayGC1213_R1(159, 0))
            frmGenerator.rbAltFitNo.Checked = Not Convert.ToBoolean(ParameterArrayGC1213_R1(159, 0))
            ' The row value maps to the item text (raw + 1) * 2, so 0 selects "2", 1 selects "4"
            ' and 3 selects "8". The combo must hold those exact strings.
            frmGenerator.cbPoles.SelectedItem = Convert.ToString((ParameterArrayGC1213_R1(160, 0) + 1) * 2)
            frmGenerator.cbACSys.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(161, 0), 146)
            frmGenerator.udLoadFreq.Value = CType(ParameterArrayGC1213_R1(163, 0), Double) / CType(ParameterArrayGC1213_R1(163, 5), Double)
            frmGenerator.udLoadVolt.Value = CType(ParameterArrayGC1213_R1(162, 0), Double) / CType(ParameterArrayGC1213_R1(162, 5), Double)
            frmGenerator.cbDGPhaseSeq.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(164, 0), 171)
            frmGenerator.cbDGPhaseRotAct.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(165, 0), 153)

            ' Rows 182–193 cover the CT, rating, overcurrent and load settings. They are read here
            ' before the voltage and frequency protection rows 166–181 below, so the code order
            ' does not follow the row order.
            frmGenerator.udCTPri.Value = CType(ParameterArrayGC1213_R1(182, 0), Double) / CType(ParameterArrayGC1213_R1(182, 5), Double)
            frmGenerator.udFLRate.Value = CType(ParameterArrayGC1213_R1(183, 0), Double) / CType(ParameterArrayGC1213_R1(183, 5), Double)

            frmGenerator.udOCTh.Value = CType(ParameterArrayGC1213_R1(184, 0), Double) / CType(ParameterArrayGC1213_R1(184, 5), Double)
            frmGenerator.udOCDelay.Value = CType(ParameterArrayGC1213_R1(185, 0), Double) / CType(ParameterArrayGC1213_R1(185, 5), Double)
            frmGenerator.cbOCAction.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(186, 0), 154)
            frmGenerator.udGenRate.Value = CType(ParameterArrayGC1213_R1(190, 0), Double) / CType(ParameterArrayGC1213_R1(190, 5), Double)
            frmGenerator.udLoadMonTh.Value = CType(ParameterArrayGC1213_R1(191, 0), Double) / CType(ParameterArrayGC1213_R1(191, 5), Double)
            frmGenerator.udOLDelay.Value = CType(ParameterArrayGC1213_R1(192, 0), Double) / CType(ParameterArrayGC1213_R1(192, 5), Double)
            frmGenerator.cbOLAction.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(193, 0), 153)
            ' Protection settings pair an enable row with a threshold row: under-voltage shutdown
            ' 166/167, under-voltage warning 168/169, over-voltage shutdown 170/171 and
            ' over-voltage warning 172/173. Frequency follows the same pattern at 174–181.
            frmGenerator.chUVShut.CheckState = ParameterArrayGC1213_R1(166, 0)
            frmGenerator.udUVShutTh.Value = CType(ParameterArrayGC1213_R1(167, 0), Double) / CType(ParameterArrayGC1213_R1(167, 5), Double)
            frmGenerator.chOVShut.CheckState = ParameterArrayGC1213_R1(170, 0)
            frmGenerator.udOVShutTh.Value = CType(ParameterArrayGC1213_R1(171, 0), Double) / CType(ParameterArrayGC1213_R1(171, 5), Double)
            frmGenerator.chUVWar.CheckState = ParameterArrayGC1213_R1(168, 0)
            frmGenerator.udUVWarTh.Value = CType(ParameterArrayGC1213_R1(169, 0), Double) / CType(ParameterArrayGC1213_R1(169, 5), Double)
            frmGenerator.chOVWar.CheckState = ParameterArrayGC1213_R1(172, 0)
            frmGenerator.udOVWarTh.Value = CType(ParameterArrayGC1213_R1(173, 0), Double) / CType(ParameterArrayGC1213_R1(173, 5), Double)
            frmGenerator.chUFShut.CheckState = ParameterArrayGC1213_R1(174, 0)
            frmGenerator.udUFShutTh.Value = CType(ParameterArrayGC1213_R1(175, 0), Double) / CType(ParameterArrayGC1213_R1(175, 5), Double)
            frmGenerator.chOFShut.CheckState = ParameterArrayGC1213_R1(178, 0)
            frmGenerator.udOFShutTh.Value = CType(ParameterArrayGC1213_R1(179, 0), Double) / CType(ParameterArrayGC1213_R1(179, 5), Double)
            frmGenerator.chUFWar.CheckState = ParameterArrayGC1213_R1(176, 0)
            frmGenerator.udUFWarTh.Value = CType(ParameterArrayGC1213_R1(177, 0), Double) / CType(ParameterArrayGC1213_R1(177, 5), Double)
            frmGenerator.chOFWar.CheckState = ParameterArrayGC1213_R1(180, 0)
            frmGenerator.udOFWarTh.Value = CType(ParameterArrayGC1213_R1(181, 0), Double) / CType(ParameterArrayGC1213_R1(181, 5), Double)
            ' Load unbalance uses rows 187–189, which sit in the row sequence between overcurrent
            ' (184–186) and the generator rating at 190.
            frmGenerator.cbLoadUnbalAction.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(187, 0), 154)
            frmGenerator.udLoadUnbalTh.Value = CType(ParameterArrayGC1213_R1(188, 0), Double) / CType(ParameterArrayGC1213_R1(188, 5), Double)
            frmGenerator.udLoadUnbalDelay.Value = CType(ParameterArrayGC1213_R1(189, 0), Double) / CType(ParameterArrayGC1213_R1(189, 5), Double)

            ' Mains settings run through rows 194–209. Each voltage and frequency check has an
            ' enable row followed by a trip row and a return row, such as under-voltage at 198,
            ' 199 and 200.
            frmMains.cbMainsSys11.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(194, 0), 146)
            frmMains.chMainsMonEn.CheckState = ParameterArrayGC1213_R1(195, 0)
            ' This control is driven through CheckState like the checkboxes, so the 0/1/2 rule
            ' above applies to row 196.
            frmMains.cbMainsPhRevDetection.CheckState = ParameterArrayGC1213_R1(196, 0)
            frmMains.cbMainsPhaseRotAct.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(197, 0), 156)
            frmMains.chUVEnable.CheckState = ParameterArrayGC1213_R1(198, 0)
            frmMains.udUVTrip.Value = CType(ParameterArrayGC1213_R1(199, 0), Double) / CType(ParameterArrayGC1213_R1(199, 5), Double)
            frmMains.udUVReturn.Value = CType(ParameterArrayGC1213_R1(200, 0), Double) / CType(ParameterArrayGC1213_R1(200, 5), Double)
            frmMains.chOVEnable.CheckState = ParameterArrayGC1213_R1(201, 0)
            frmMains.udOVTrip.Value = CType(ParameterArrayGC1213_R1(202, 0), Double) / CType(ParameterArrayGC1213_R1(202, 5), Double)
            frmMains.udOVReturn.Value = CType(ParameterArrayGC1213_R1(203, 0), Double) / CType(ParameterArrayGC1213_R1(203, 5), Double)
            frmMains.chUFEnable.CheckState = ParameterArrayGC1213_R1(204, 0)
            frmMains.udUFTrip.Value = CType(ParameterArrayGC1213_R1(205, 0), Double) / CType(ParameterArrayGC1213_R1(205, 5), Double)
            frmMains.udUFReturn.Value = CType(ParameterArrayGC1213_R1(206, 0), Double) / CType(ParameterArrayGC1213_R1(206, 5), Double)
            frmMains.chOFEnable.CheckState = ParameterArrayGC1213_R1(207, 0)
            frmMains.udOFTrip.Value = CType(ParameterArrayGC1213_R1(208, 0), Double) / CType(ParameterArrayGC1213_R1(208, 5), Double)
            frmMains.udOFReturn.Value = CType(ParameterArrayGC1213_R1(209, 0), Double) / CType(ParameterArrayGC1213_R1(209, 5), Double)

            ' Engine settings use rows 210–237. Most divide by column 5, including the start
            ' attempt count, so that count shows a fraction whenever the stored value is not a
            ' multiple of its divisor.
            frmEngine.udStartAttempts.Value = CType(ParameterArrayGC1213_R1(210, 0), Double) / CType(ParameterArrayGC1213_R1(210, 5), Double)
            frmEngine.chDisOil.CheckState = ParameterArrayGC1213_R1(211, 0)
            frmEngine.udDisOilTh.Value = CType(ParameterArrayGC1213_R1(212, 0), Double) / CType(ParameterArrayGC1213_R1(212, 5), Double)
            frmEngine.chPresMonStartSensor.CheckState = ParameterArrayGC1213_R1(213, 0)
            frmEngine.chDisOilSwitch.CheckState = ParameterArrayGC1213_R1(214, 0)
            frmEngine.udPresTranTime.Value = CType(ParameterArrayGC1213_R1(215, 0), Double) / CType(ParameterArrayGC1213_R1(215, 5), Double)
            frmEngine.udDisFreq.Value = CType(ParameterArrayGC1213_R1(216, 0), Double) / CType(ParameterArrayGC1213_R1(216, 5), Double)
            frmEngine.udDisSpeed.Value = CType(ParameterArrayGC1213_R1(217, 0), Double) / CType(ParameterArrayGC1213_R1(217, 5), Double)
            frmEngine.cbEngineSpeed.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(218, 0), 174)
            frmEngine.udTeeth.Value = CType(ParameterArrayGC1213_R1(219, 0), Double) / CType(ParameterArrayGC1213_R1(219, 5), Double)
            frmEngine.udWpointFreq.Value = CType(ParameterArrayGC1213_R1(220, 0), Double) / CType(ParameterArrayGC1213_R1(220, 5), Double)
            frmEngine.chUSShut.CheckState = ParameterArrayGC1213_R1(221, 0)
            frmEngine.udUSShutTh.Value = CType(ParameterArrayGC1213_R1(222, 0), Double) / CType(ParameterArrayGC1213_R1(222, 5), Double)
            frmEngine.udUSShutDelay.Value = CType(ParameterArrayGC1213_R1(223, 0), Double) / CType(ParameterArrayGC1213_R1(223, 5), Double)
            frmEngine.udOSShutTh.Value = CType(ParameterArrayGC1213_R1(224, 0), Double) / CType(ParameterArrayGC1213_R1(224, 5), Double)
            frmEngine.udOSShutDelay.Value = CType(ParameterArrayGC1213_R1(225, 0), Double) / CType(ParameterArrayGC1213_R1(225, 5), Double)
            frmEngine.cbLowBatAction.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(226, 0), 153)
            frmEngine.udLowBatTh.Value = CType(ParameterArrayGC1213_R1(227, 0), Double) / CType(ParameterArrayGC1213_R1(227, 5), Double)
            frmEngine.udLowBatDelay.Value = CType(ParameterArrayGC1213_R1(228, 0), Double) / CType(ParameterArrayGC1213_R1(228, 5), Double)
            frmEngine.cbHighBatAction.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(229, 0), 153)
            frmEngine.udHighBatTh.Value = CType(ParameterArrayGC1213_R1(230, 0), Double) / CType(ParameterArrayGC1213_R1(230, 5), Double)
            frmEngine.udHighBatDelay.Value = CType(ParameterArrayGC1213_R1(231, 0), Double) / CType(ParameterArrayGC1213_R1(231, 5), Double)
            frmEngine.cbCAAction.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(232, 0), 153)
            frmEngine.udCAFailTh.Value = CType(ParameterArrayGC1213_R1(233, 0), Double) / CType(ParameterArrayGC1213_R1(233, 5), Double)
            frmEngine.udCADelay.Value = CType(ParameterArrayGC1213_R1(234, 0), Double) / CType(ParameterArrayGC1213_R1(234, 5), Double)
            ' The pre-heat time, its enable and its temperature in rows 235–237 are used as
            ' stored, with no column 5 divisor.
            frmEngine.udPHTime.Value = ParameterArrayGC1213_R1(235, 0)
            frmEngine.chPHTempEn.CheckState = ParameterArrayGC1213_R1(236, 0)
            frmEngine.udPHTemp.Value = ParameterArrayGC1213_R1(237, 0)

            ' Each filter interval feeds both a trackbar and an up-down from the same row. The
            ' trackbar needs an integer, so CInt rounds the scaled value half-to-even: raw 2505
            ' over divisor 10 is 250.5, giving 250 on the trackbar and 250.5 in the up-down. Like
            ' the up-down, the trackbar throws if the value is outside its Minimum..Maximum.
            frmMaintenance.trAirFilter.Value = CInt(CType(ParameterArrayGC1213_R1(241, 0), Double) / CType(ParameterArrayGC1213_R1(241, 5), Double))
            frmMaintenance.trFuelFilter.Value = CInt(CType(ParameterArrayGC1213_R1(243, 0), Double) / CType(ParameterArrayGC1213_R1(243, 5), Double))
            frmMaintenance.trOilFilter.Value = CInt(CType(ParameterArrayGC1213_R1(239, 0), Double) / CType(ParameterArrayGC1213_R1(239, 5), Double))
            frmMaintenance.udAirFilter.Value = CType(ParameterArrayGC1213_R1(241, 0), Double) / CType(ParameterArrayGC1213_R1(241, 5), Double)
            frmMaintenance.udFuelFilter.Value = CType(ParameterArrayGC1213_R1(243, 0), Double) / CType(ParameterArrayGC1213_R1(243, 5), Double)
            frmMaintenance.udOilFilter.Value = CType(ParameterArrayGC1213_R1(239, 0), Double) / CType(ParameterArrayGC1213_R1(239, 5), Double)
            ' Action and interval rows alternate per filter: oil at 238/239, air at 240/241 and
            ' fuel at 242/243. The action row always sits just before its interval row.
            frmMaintenance.cbAirAction.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(240, 0), 155)
            frmMaintenance.cbFuelAction.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(242, 0), 155)
            frmMaintenance.cbOilAction.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(238, 0), 155)

            ' Governor settings use rows 244–266, and rows 247–250 are used raw. From 251 on, the
            ' generator group of set speed, PID gains, dither, trigger and load factors (251–258)
            ' is mirrored by the engine group (259–266) eight rows later.
            frmGovernor.udActSpeed.Value = CType(ParameterArrayGC1213_R1(244, 0), Double) / CType(ParameterArrayGC1213_R1(244, 5), Double)
            frmGovernor.cbActDir.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(245, 0), 171)
            frmGovernor.cbGovMode.SelectedItem = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(246, 0), 188)
            frmGovernor.udParaLow.Value = ParameterArrayGC1213_R1(247, 0)
            frmGovernor.udParaHigh.Value = ParameterArrayGC1213_R1(248, 0)
            frmGovernor.udCrankBoost.Value = ParameterArrayGC1213_R1(249, 0)
            frmGovernor.udDroop.Value = ParameterArrayGC1213_R1(250, 0)
            frmGovernor.udGenSetSpeed.Value = CType(ParameterArrayGC1213_R1(251, 0), Double) / CType(ParameterArrayGC1213_R1(251, 5), Double)
            frmGovernor.udGenPIDKp.Value = CType(ParameterArrayGC1213_R1(252, 0), Double) / CType(ParameterArrayGC1213_R1(252, 5), Double)
            frmGovernor.udGenPIDKi.Value = CType(ParameterArrayGC1213_R1(253, 0), Double) / CType(ParameterArrayGC1213_R1(253, 5), Double)
            frmGovernor.udGenPIDKd.Value = CType(ParameterArrayGC1213_R1(254, 0), Double) / CType(ParameterArrayGC1213_R1(254, 5), Double)
            frmGovernor.udGenDither.Value = CType(ParameterArrayGC1213_R1(255, 0), Double) / CType(ParameterArrayGC1213_R1(255, 5), Double)
            frmGovernor.udGenGSTrigger.Value = CType(ParameterArrayGC1213_R1(256, 0), Double) / CType(ParameterArrayGC1213_R1(256, 5), Double)
            frmGovernor.udGenLoadFact.Value = CType(ParameterArrayGC1213_R1(257, 0), Double) / CType(ParameterArrayGC1213_R1(257, 5), Double)
            frmGovernor.udGenUnloadFact.Value = CType(ParameterArrayGC1213_R1(258, 0), Double) / CType(ParameterArrayGC1213_R1(258, 5), Double)
            frmGovernor.udEngSetSpeed.Value = CType(ParameterArrayGC1213_R1(259, 0), Double) / CType(ParameterArrayGC1213_R1(259, 5), Double)
            frmGovernor.udEngPIDKp.Value = CType(ParameterArrayGC1213_R1(260, 0), Double) / CType(ParameterArrayGC1213_R1(260, 5), Double)
            frmGovernor.udEngPIDKi.Value = CType(ParameterArrayGC1213_R1(261, 0), Double) / CType(ParameterArrayGC1213_R1(261, 5), Double)
            frmGovernor.udEngPIDKd.Value = CType(ParameterArrayGC1213_R1(262, 0), Double) / CType(ParameterArrayGC1213_R1(262, 5), Double)
            frmGovernor.udEngDither.Value = CType(ParameterArrayGC1213_R1(263, 0), Double) / CType(ParameterArrayGC1213_R1(263, 5), Double)
            frmGovernor.udEngGSTrigger.Value = CType(ParameterArrayGC1213_R1(264, 0), Double) / CType(ParameterArrayGC1213_R1(264, 5), Double)
            frmGovernor.udEngLoadFact.Value = CType(ParameterArrayGC1213_R1(265, 0), Double) / CType(ParameterArrayGC1213_R1(265, 5), Double)
            frmGovernor.udEngUnloadFact.Value = CType(ParameterArrayGC1213_R1(266, 0), Double) / CType(ParameterArrayGC1213_R1(266, 5), Double)

            ' The names are not in the parameter array; they come by position from
            ' myDefinitions.Aux_Inputs_Strings, with entries 0–4 for inputs A–E. An index beyond
            ' that list's length throws and returns False, even though every numeric setting is
            ' already loaded by then.
            DigitalInputs.tbDIAName.Text = myDefinitions.Aux_Inputs_Strings(0)
            DigitalInputs.tbDIBName.Text = myDefinitions.Aux_Inputs_Strings(1)
            DigitalInputs.tbDICName.Text = myDefinitions.Aux_Inputs_Strings(2)
            DigitalInputs.tbDIDName.Text = myDefinitions.Aux_Inputs_Strings(3)
            DigitalInputs.tbDIEName.Text = myDefinitions.Aux_Inputs_Strings(4)

            InputSensorCalib.tbDIFName.Text = myDefinitions.Aux_Inputs_Strings(5)
            InputSensorCalib.tbEngTempDIName.Text = myDefinitions.Aux_Inputs_Strings(6)
            InputSensorCalib.tbDIHName.Text = myDefinitions.Aux_Inputs_Strings(7)
            ' Entry 8 of the same list fills the profile id on the module form rather than an
            ' input name, so positions in that list carry non-name values too.
            frmModule.tbProfileId.Text = myDefinitions.Aux_Inputs_Strings(8)
            InputSensorCalib.tbAIDName.Text = myDefinitions.Aux_Inputs_Strings(9)

        Catch ex As Exception

            ' The exception is discarded without a message or log. The caller only sees False and
            ' cannot tell which control failed.
            Return False
        End Try

        ' This line is reached only when every assignment in the Try succeeded.
        Return True
    End Function

End Class
