' Gathers settings from the program's forms (Module1, InputSensorCalib, DigitalInputs, frmOutputs,
' frmTimers1, frmGenerator1, frmMains, frmEngine1, frmMaintenance, frmGovernor1) into the shared
' myDefinitions.Parameter_array_2_4 table, one row per parameter. Values go into column 1: list
' choices pass through GetIntegerFromString, check boxes become their CheckState number, and
' numeric entries are multiplied by the factor already held in column 5 of a row. After all rows
' are filled, column 1 is copied to column 0 for rows 0 to 509. Then the input names are laid into
' the twenty-character slots of myDefinitions.Aux_Inputs_Strings. Column 5 must be set up before
' the call.
Partial Public Class MyFunctions
    ''' <summary>
    ''' The only return is True at the end. There is no Try block, so a missing selection, text that
    ''' cannot be parsed or a value out of range raises an exception to the caller instead of a
    ''' False result. By then the rows written before the failing line have already changed. Rows
    ''' this function does not write keep whatever column 1 already held.
    ''' </summary>
    Friend Shared Function FinaliseConfiguration_2_4() As Boolean
        ' X is the counter for both the row copy (0 to 509) and the name-slot reset (0 to 9). i
        ' holds the insert offset for each name.
        Dim X As UInt16
        Dim i As Integer
        ' Combo boxes are read through SelectedItem.ToString, so each one must have an item
        ' selected. With no selection SelectedItem is Nothing and the call throws a
        ' NullReferenceException. The second argument to GetIntegerFromString depends on the kind
        ' of list and repeats for lists of the same kind, for example 2 for every input source, 29
        ' for every polarity and 6 for every activation list.
        myDefinitions.Parameter_array_2_4(0, 1) = GetIntegerFromString(Module1.cbLanguage.SelectedItem.ToString, 21)
        myDefinitions.Parameter_array_2_4(1, 1) = GetIntegerFromString(Module1.cbSMode.SelectedItem.ToString, 46)
        ' Converting a CheckState gives 0 for Unchecked, 1 for Checked and 2 for Indeterminate, so
        ' a three-state box would store 2 here.
        myDefinitions.Parameter_array_2_4(2, 1) = Convert.ToUInt16(Module1.chLTest.CheckState)
        myDefinitions.Parameter_array_2_4(3, 1) = Convert.ToUInt16(Module1.chExtEventLog.CheckState)
        myDefinitions.Parameter_array_2_4(4, 1) = Convert.ToUInt16(Module1.chDeepSleepEn.CheckState)
        ' Contrast is stored as the control value converted to Int16 with no column 5 factor.
        ' Convert.ToInt16 rounds a fractional Decimal to the nearest whole number, with ties going
        ' to the even one.
        myDefinitions.Parameter_array_2_4(5, 1) = Convert.ToInt16(Module1.udContrast.Value)
        myDefinitions.Parameter_array_2_4(6, 1) = Convert.ToUInt16(Module1.chPSave.CheckState)
        ' Rows 485 to 496 take the first twelve characters of mtEngNo, one per row. Text(iIndex)
        ' is a Char, and Convert.ToInt16 on a Char gives its character code, so '7' is stored as
        ' 55, not 7. The text must have at least twelve characters or the indexer throws
        ' IndexOutOfRangeException.
        For iIndex As Integer = 0 To 11
            myDefinitions.Parameter_array_2_4(485 + iIndex, 1) = Convert.ToInt16(Module1.mtEngNo.Text(iIndex))
        Next
        ' The three phone numbers fill rows 10 to 19, 20 to 29 and 30 to 39, one character per
        ' row. Val on a single character gives its digit value, so '7' is stored as 7, while a
        ' space or another non-digit gives 0. This differs from the engine number rows above,
        ' which store character codes. Each text must hold at least ten characters.
        For iIndex As Integer = 0 To 9
            myDefinitions.Parameter_array_2_4(10 + iIndex, 1) = Val(Module1.mtServerPh.Text(iIndex))
        Next
        For iIndex As Integer = 0 To 9
            myDefinitions.Parameter_array_2_4(20 + iIndex, 1) = Val(Module1.mtDealerPh.Text(iIndex))
        Next
        For iIndex As Integer = 0 To 9
            myDefinitions.Parameter_array_2_4(30 + iIndex, 1) = Val(Module1.mtOwnerPh.Text(iIndex))
        Next
        myDefinitions.Parameter_array_2_4(7, 1) = GetIntegerFromString(Module1.cbCommMode.SelectedItem.ToString, 39)
        ' Val reads the leading number in the text and ignores the rest, so "12ab" gives 12 and an
        ' empty box gives 0. CInt then rounds any fraction.
        myDefinitions.Parameter_array_2_4(8, 1) = CInt(Val(Module1.tbMBSlave.Text))
        ' The baud rate list uses its own selector, 40, distinct from the communication mode
        ' list's 39 on the line before.
        myDefinitions.Parameter_array_2_4(9, 1) = GetIntegerFromString(Module1.cbMBBaudrate.SelectedItem.ToString, 40)

        ' The low-pressure action uses list 23, the same selector as the temperature action, the
        ' phase rotation actions, the overload action and the battery and charge-alternator
        ' actions further down.
        myDefinitions.Parameter_array_2_4(91, 1) = GetIntegerFromString(InputSensorCalib.cbLowAction.SelectedItem.ToString, 23)
        ' Numeric entries are scaled by the factor in column 5 and must fall within 0 to 65535
        ' after scaling. Convert.ToUInt16 rounds to the nearest integer (ties to even) and throws
        ' OverflowException outside that range. For example, an entry of 1.5 with a factor of 10
        ' is stored as 15.
        myDefinitions.Parameter_array_2_4(92, 1) = Convert.ToUInt16(InputSensorCalib.udLowThres.Value * myDefinitions.Parameter_array_2_4(92, 5))
        myDefinitions.Parameter_array_2_4(93, 1) = Convert.ToUInt16(InputSensorCalib.chOilAlarm.CheckState)
        myDefinitions.Parameter_array_2_4(120, 1) = GetIntegerFromString(InputSensorCalib.cbTempAction.SelectedItem.ToString, 23)
        myDefinitions.Parameter_array_2_4(121, 1) = Convert.ToUInt16(InputSensorCalib.udTempThres.Value * myDefinitions.Parameter_array_2_4(121, 5))
        myDefinitions.Parameter_array_2_4(122, 1) = Convert.ToUInt16(InputSensorCalib.chTempAlarm.CheckState)
        ' The fuel sensor has seven alarm rows (149 to 155), against three for oil pressure (91 to
        ' 93) and three for temperature (120 to 122).
        myDefinitions.Parameter_array_2_4(149, 1) = Convert.ToUInt16(InputSensorCalib.chFuelShutdown.CheckState)
        myDefinitions.Parameter_array_2_4(150, 1) = Convert.ToUInt16(InputSensorCalib.udFuelThresh.Value * myDefinitions.Parameter_array_2_4(150, 5))
        myDefinitions.Parameter_array_2_4(151, 1) = Convert.ToUInt16(InputSensorCalib.chFuelWarning.CheckState)
        myDefinitions.Parameter_array_2_4(152, 1) = Convert.ToUInt16(InputSensorCalib.udFuelWarThresh.Value * myDefinitions.Parameter_array_2_4(150, 5))
        myDefinitions.Parameter_array_2_4(153, 1) = Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * myDefinitions.Parameter_array_2_4(153, 5))
        myDefinitions.Parameter_array_2_4(154, 1) = Convert.ToUInt16(InputSensorCalib.chFuelAlarm.CheckState)
        myDefinitions.Parameter_array_2_4(155, 1) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * myDefinitions.Parameter_array_2_4(155, 5))

        'Digital Inputs A-E
        myDefinitions.Parameter_array_2_4(40, 1) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 2)
        ' Each digital input A to E takes five consecutive rows starting at 40: source, polarity,
        ' action, activation and delay. Input B therefore starts at 45, C at 50, D at 55 and E at
        ' 60 to 64.
        myDefinitions.Parameter_array_2_4(41, 1) = GetIntegerFromString(DigitalInputs.cbDIAPolarity.SelectedItem.ToString, 29)
        myDefinitions.Parameter_array_2_4(42, 1) = GetIntegerFromString(DigitalInputs.cbDIAAction.SelectedItem.ToString, 24)
        myDefinitions.Parameter_array_2_4(43, 1) = GetIntegerFromString(DigitalInputs.cbDIAActiv.SelectedItem.ToString, 6)
        ' Input A's delay factor in row 44 is also used for the delays of inputs B to H (rows 49,
        ' 54, 59, 64, 90, 119 and 148), so changing that one factor rescales all eight delays.
        myDefinitions.Parameter_array_2_4(44, 1) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * myDefinitions.Parameter_array_2_4(44, 5))

        myDefinitions.Parameter_array_2_4(45, 1) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 2)
        myDefinitions.Parameter_array_2_4(46, 1) = GetIntegerFromString(DigitalInputs.cbDIBPolarity.SelectedItem.ToString, 29)
        myDefinitions.Parameter_array_2_4(47, 1) = GetIntegerFromString(DigitalInputs.cbDIBAction.SelectedItem.ToString, 24)
        myDefinitions.Parameter_array_2_4(48, 1) = GetIntegerFromString(DigitalInputs.cbDIBActiv.SelectedItem.ToString, 6)
        myDefinitions.Parameter_array_2_4(49, 1) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * myDefinitions.Parameter_array_2_4(44, 5))

        myDefinitions.Parameter_array_2_4(50, 1) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 2)
        myDefinitions.Parameter_array_2_4(51, 1) = GetIntegerFromString(DigitalInputs.cbDICPolarity.SelectedItem.ToString, 29)
        myDefinitions.Parameter_array_2_4(52, 1) = GetIntegerFromString(DigitalInputs.cbDICAction.SelectedItem.ToString, 24)
        myDefinitions.Parameter_array_2_4(53, 1) = GetIntegerFromString(DigitalInputs.cbDICActiv.SelectedItem.ToString, 6)
        myDefinitions.Parameter_array_2_4(54, 1) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * myDefinitions.Parameter_array_2_4(44, 5))

        myDefinitions.Parameter_array_2_4(55, 1) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 2)
        myDefinitions.Parameter_array_2_4(56, 1) = GetIntegerFromString(DigitalInputs.cbDIDPolarity.SelectedItem.ToString, 29)
        myDefinitions.Parameter_array_2_4(57, 1) = GetIntegerFromString(DigitalInputs.cbDIDAction.SelectedItem.ToString, 24)
        myDefinitions.Parameter_array_2_4(58, 1) = GetIntegerFromString(DigitalInputs.cbDIDActiv.SelectedItem.ToString, 6)
        myDefinitions.Parameter_array_2_4(59, 1) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * myDefinitions.Parameter_array_2_4(44, 5))

        myDefinitions.Parameter_array_2_4(60, 1) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 2)
        myDefinitions.Parameter_array_2_4(61, 1) = GetIntegerFromString(DigitalInputs.cbDIEPolarity.SelectedItem.ToString, 29)
        myDefinitions.Parameter_array_2_4(62, 1) = GetIntegerFromString(DigitalInputs.cbDIEAction.SelectedItem.ToString, 24)
        myDefinitions.Parameter_array_2_4(63, 1) = GetIntegerFromString(DigitalInputs.cbDIEActiv.SelectedItem.ToString, 6)
        myDefinitions.Parameter_array_2_4(64, 1) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * myDefinitions.Parameter_array_2_4(44, 5))

        ' Each analog sensor group starts with its source row, followed by a five-row digital
        ' input block, its alarm rows and a twenty-row curve. Oil pressure covers rows 85 to 113,
        ' with input F at 86 to 90. Temperature covers 114 to 142, with input G at 115 to 119.
        ' Fuel covers 143 to 175, with input H at 144 to 148.
        myDefinitions.Parameter_array_2_4(85, 1) = GetIntegerFromString(InputSensorCalib.cbAnaLOPSource.SelectedItem.ToString, 7)
        myDefinitions.Parameter_array_2_4(114, 1) = GetIntegerFromString(InputSensorCalib.cbEngTempSource.SelectedItem.ToString, 8)
        myDefinitions.Parameter_array_2_4(143, 1) = GetIntegerFromString(InputSensorCalib.cbAnaFLSSource.SelectedItem.ToString, 9)
        myDefinitions.Parameter_array_2_4(86, 1) = GetIntegerFromString(InputSensorCalib.cbDIFSource.SelectedItem.ToString, 2)
        myDefinitions.Parameter_array_2_4(87, 1) = GetIntegerFromString(InputSensorCalib.cbDIFPolarity.SelectedItem.ToString, 29)
        myDefinitions.Parameter_array_2_4(88, 1) = GetIntegerFromString(InputSensorCalib.cbDIFAction.SelectedItem.ToString, 24)
        myDefinitions.Parameter_array_2_4(89, 1) = GetIntegerFromString(InputSensorCalib.cbDIFActiv.SelectedItem.ToString, 6)
        myDefinitions.Parameter_array_2_4(90, 1) = Convert.ToUInt16(InputSensorCalib.udDIFDelay.Value * myDefinitions.Parameter_array_2_4(44, 5))

        myDefinitions.Parameter_array_2_4(115, 1) = GetIntegerFromString(InputSensorCalib.cbDIGSource.SelectedItem.ToString, 2)
        myDefinitions.Parameter_array_2_4(116, 1) = GetIntegerFromString(InputSensorCalib.cbDIGPolarity.SelectedItem.ToString, 29)
        myDefinitions.Parameter_array_2_4(117, 1) = GetIntegerFromString(InputSensorCalib.cbDIGAction.SelectedItem.ToString, 24)
        myDefinitions.Parameter_array_2_4(118, 1) = GetIntegerFromString(InputSensorCalib.cbDIGActiv.SelectedItem.ToString, 6)
        myDefinitions.Parameter_array_2_4(119, 1) = Convert.ToUInt16(InputSensorCalib.udDIGDelay.Value * myDefinitions.Parameter_array_2_4(44, 5))

        myDefinitions.Parameter_array_2_4(144, 1) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 2)
        myDefinitions.Parameter_array_2_4(145, 1) = GetIntegerFromString(InputSensorCalib.cbDIHPolarity.SelectedItem.ToString, 29)
        myDefinitions.Parameter_array_2_4(146, 1) = GetIntegerFromString(InputSensorCalib.cbDIHAction.SelectedItem.ToString, 24)
        myDefinitions.Parameter_array_2_4(147, 1) = GetIntegerFromString(InputSensorCalib.cbDIHActiv.SelectedItem.ToString, 6)
        myDefinitions.Parameter_array_2_4(148, 1) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * myDefinitions.Parameter_array_2_4(44, 5))

        ' Each calibration curve stores ten interleaved (x, y) points: t = 0 writes rows 94 and
        ' 95, and t = 9 writes rows 112 and 113. The same pattern holds from 123 and from 156. x
        ' is parsed as an integer and stored unscaled. Every y is scaled by the factor of the
        ' group's first y row (95, 124 or 157), not by its own row's factor.
        For t As Integer = 0 To 9
            ' Int32.Parse throws FormatException on empty text or on a decimal such as "1.5". A
            ' negative x passes parsing but then makes Convert.ToUInt16 throw OverflowException.
            myDefinitions.Parameter_array_2_4(94 + (t * 2), 1) = Convert.ToUInt16(Int32.Parse(InputSensorCalib.tbLOPx(t).Text))
            ' Double.Parse follows the current culture's decimal separator, so "2,5" and "2.5" are
            ' read differently depending on system settings. The scaled product is rounded to the
            ' nearest integer before storage.
            myDefinitions.Parameter_array_2_4(95 + (t * 2), 1) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(t).Text) * myDefinitions.Parameter_array_2_4(95, 5))
            myDefinitions.Parameter_array_2_4(123 + (t * 2), 1) = Convert.ToUInt16(Int32.Parse(InputSensorCalib.tbETx(t).Text))
            myDefinitions.Parameter_array_2_4(124 + (t * 2), 1) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbETy(t).Text) * myDefinitions.Parameter_array_2_4(124, 5))
            myDefinitions.Parameter_array_2_4(156 + (t * 2), 1) = Convert.ToUInt16(Int32.Parse(InputSensorCalib.tbFLSx(t).Text))
            myDefinitions.Parameter_array_2_4(157 + (t * 2), 1) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(t).Text) * myDefinitions.Parameter_array_2_4(157, 5))
        Next
        'Digital Outputs
        myDefinitions.Parameter_array_2_4(335, 1) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 14)
        ' Outputs A to F are stored as source and polarity pairs in rows 335 to 346, output A at
        ' 335 and 336 and output F at 345 and 346. All sources use list 14 and all polarities use
        ' list 30.
        myDefinitions.Parameter_array_2_4(336, 1) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 30)
        myDefinitions.Parameter_array_2_4(337, 1) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 14)
        myDefinitions.Parameter_array_2_4(338, 1) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 30)
        myDefinitions.Parameter_array_2_4(339, 1) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 14)
        myDefinitions.Parameter_array_2_4(340, 1) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 30)
        myDefinitions.Parameter_array_2_4(341, 1) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 14)
        myDefinitions.Parameter_array_2_4(342, 1) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 30)
        myDefinitions.Parameter_array_2_4(343, 1) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 14)
        myDefinitions.Parameter_array_2_4(344, 1) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 30)
        myDefinitions.Parameter_array_2_4(345, 1) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 14)
        myDefinitions.Parameter_array_2_4(346, 1) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 30)
        'Timers
        myDefinitions.Parameter_array_2_4(353, 1) = Convert.ToUInt16(frmTimers1.udCrankTime.Value * myDefinitions.Parameter_array_2_4(353, 5))
        ' Timer rows 353 to 366 each use the factor in their own row's column 5, so each timer can
        ' have its own unit.
        myDefinitions.Parameter_array_2_4(354, 1) = Convert.ToUInt16(frmTimers1.udCrankRest.Value * myDefinitions.Parameter_array_2_4(354, 5))
        myDefinitions.Parameter_array_2_4(355, 1) = Convert.ToUInt16(frmTimers1.udMonOn.Value * myDefinitions.Parameter_array_2_4(355, 5))
        myDefinitions.Parameter_array_2_4(356, 1) = Convert.ToUInt16(frmTimers1.udMainsTrans.Value * myDefinitions.Parameter_array_2_4(356, 5))
        myDefinitions.Parameter_array_2_4(357, 1) = Convert.ToUInt16(frmTimers1.udGenTrans.Value * myDefinitions.Parameter_array_2_4(357, 5))
        myDefinitions.Parameter_array_2_4(358, 1) = Convert.ToUInt16(frmTimers1.udStartDelay.Value * myDefinitions.Parameter_array_2_4(358, 5))
        myDefinitions.Parameter_array_2_4(359, 1) = Convert.ToUInt16(frmTimers1.udReturnDelay.Value * myDefinitions.Parameter_array_2_4(359, 5))
        myDefinitions.Parameter_array_2_4(360, 1) = Convert.ToUInt16(frmTimers1.udCoolTime.Value * myDefinitions.Parameter_array_2_4(360, 5))
        myDefinitions.Parameter_array_2_4(361, 1) = Convert.ToUInt16(frmTimers1.udStopSol.Value * myDefinitions.Parameter_array_2_4(361, 5))
        myDefinitions.Parameter_array_2_4(362, 1) = Convert.ToUInt16(frmTimers1.udFailStop.Value * myDefinitions.Parameter_array_2_4(362, 5))
        myDefinitions.Parameter_array_2_4(363, 1) = Convert.ToUInt16(frmTimers1.udTransTime.Value * myDefinitions.Parameter_array_2_4(363, 5))
        myDefinitions.Parameter_array_2_4(364, 1) = Convert.ToUInt16(frmTimers1.udPowerSave.Value * myDefinitions.Parameter_array_2_4(364, 5))
        myDefinitions.Parameter_array_2_4(365, 1) = Convert.ToUInt16(frmTimers1.udPageDisplay.Value * myDefinitions.Parameter_array_2_4(365, 5))
        myDefinitions.Parameter_array_2_4(366, 1) = Convert.ToUInt16(frmTimers1.udDeepSleep.Value * myDefinitions.Parameter_array_2_4(366, 5))
        'Generator

        If (frmGenerator1.rbAltFitYes.Checked And (Not frmGenerator1.rbAltFitNo.Checked)) Then
            ' This branch and the next need exactly one of the two radio buttons to be checked. If
            ' both or neither are checked, row 367 keeps whatever value it held before the call.
            myDefinitions.Parameter_array_2_4(367, 1) = 1
        ElseIf (frmGenerator1.rbAltFitNo.Checked And (Not frmGenerator1.rbAltFitYes.Checked)) Then
            myDefinitions.Parameter_array_2_4(367, 1) = 0
        End If

        ' The pole count is parsed as an unsigned number, halved to pole pairs and reduced by one,
        ' so 2 poles give 0, 4 give 1 and 6 give 2. The division yields a Double, and CInt rounds
        ' ties to even, so an odd count such as 3 gives CInt(0.5) = 0. Text that is not a number
        ' throws FormatException.
        myDefinitions.Parameter_array_2_4(368, 1) = CInt((Convert.ToUInt16(frmGenerator1.cbPoles.SelectedItem.ToString) / 2) - 1)

        ' The AC system, phase sequence and rotation action lists use selectors 47, 34 and 23. The
        ' mains section reuses the same three selectors for its matching lists.
        myDefinitions.Parameter_array_2_4(369, 1) = GetIntegerFromString(frmGenerator1.cbACSys.SelectedItem.ToString, 47)
        myDefinitions.Parameter_array_2_4(370, 1) = Convert.ToUInt16(frmGenerator1.udLoadVolt.Value * myDefinitions.Parameter_array_2_4(370, 5))
        myDefinitions.Parameter_array_2_4(371, 1) = Convert.ToUInt16(frmGenerator1.udLoadFreq.Value * myDefinitions.Parameter_array_2_4(371, 5))
        myDefinitions.Parameter_array_2_4(372, 1) = GetIntegerFromString(frmGenerator1.cbDGPhaseSeq.SelectedItem.ToString, 34)
        myDefinitions.Parameter_array_2_4(373, 1) = GetIntegerFromString(frmGenerator1.cbDGPhaseRotAct.SelectedItem.ToString, 23)
        myDefinitions.Parameter_array_2_4(374, 1) = Convert.ToUInt16(frmGenerator1.chUVShut.CheckState)
        myDefinitions.Parameter_array_2_4(375, 1) = Convert.ToUInt16(frmGenerator1.udUVShutTh.Value * myDefinitions.Parameter_array_2_4(375, 5))
        myDefinitions.Parameter_array_2_4(376, 1) = Convert.ToUInt16(frmGenerator1.chUVWar.CheckState)
        ' Each warning threshold (377, 381, 385, 389) uses the factor of its paired shutdown
        ' threshold row (375, 379, 383, 387), so the pair is always scaled alike.
        myDefinitions.Parameter_array_2_4(377, 1) = Convert.ToUInt16(frmGenerator1.udUVWarTh.Value * myDefinitions.Parameter_array_2_4(375, 5))
        myDefinitions.Parameter_array_2_4(378, 1) = Convert.ToUInt16(frmGenerator1.chOVShut.CheckState)
        myDefinitions.Parameter_array_2_4(379, 1) = Convert.ToUInt16(frmGenerator1.udOVShutTh.Value * myDefinitions.Parameter_array_2_4(379, 5))
        myDefinitions.Parameter_array_2_4(380, 1) = Convert.ToUInt16(frmGenerator1.chOVWar.CheckState)
        myDefinitions.Parameter_array_2_4(381, 1) = Convert.ToUInt16(frmGenerator1.udOVWarTh.Value * myDefinitions.Parameter_array_2_4(379, 5))
        myDefinitions.Parameter_array_2_4(382, 1) = Convert.ToUInt16(frmGenerator1.chUFShut.CheckState)
        myDefinitions.Parameter_array_2_4(383, 1) = Convert.ToUInt16(frmGenerator1.udUFShutTh.Value * myDefinitions.Parameter_array_2_4(383, 5))
        myDefinitions.Parameter_array_2_4(384, 1) = Convert.ToUInt16(frmGenerator1.chUFWar.CheckState)
        myDefinitions.Parameter_array_2_4(385, 1) = Convert.ToUInt16(frmGenerator1.udUFWarTh.Value * myDefinitions.Parameter_array_2_4(383, 5))
        myDefinitions.Parameter_array_2_4(386, 1) = Convert.ToUInt16(frmGenerator1.chOFShut.CheckState)
        myDefinitions.Parameter_array_2_4(387, 1) = Convert.ToUInt16(frmGenerator1.udOFShutTh.Value * myDefinitions.Parameter_array_2_4(387, 5))
        myDefinitions.Parameter_array_2_4(388, 1) = Convert.ToUInt16(frmGenerator1.chOFWar.CheckState)
        myDefinitions.Parameter_array_2_4(389, 1) = Convert.ToUInt16(frmGenerator1.udOFWarTh.Value * myDefinitions.Parameter_array_2_4(387, 5))
        myDefinitions.Parameter_array_2_4(390, 1) = Convert.ToUInt16(frmGenerator1.udCTPri.Value * myDefinitions.Parameter_array_2_4(390, 5))
        myDefinitions.Parameter_array_2_4(391, 1) = Convert.ToUInt16(frmGenerator1.udFLRate.Value * myDefinitions.Parameter_array_2_4(391, 5))
        myDefinitions.Parameter_array_2_4(392, 1) = Convert.ToUInt16(frmGenerator1.udOCTh.Value * myDefinitions.Parameter_array_2_4(392, 5))
        myDefinitions.Parameter_array_2_4(393, 1) = Convert.ToUInt16(frmGenerator1.udOCDelay.Value * myDefinitions.Parameter_array_2_4(393, 5))
        ' Overcurrent and load unbalance actions use list 24, the same as the digital input
        ' actions, while the overload action at row 401 uses list 23.
        myDefinitions.Parameter_array_2_4(394, 1) = GetIntegerFromString(frmGenerator1.cbOCAction.SelectedItem.ToString, 24)
        myDefinitions.Parameter_array_2_4(395, 1) = GetIntegerFromString(frmGenerator1.cbLoadUnbalAction.SelectedItem.ToString, 24)
        myDefinitions.Parameter_array_2_4(396, 1) = Convert.ToUInt16(frmGenerator1.udLoadUnbalTh.Value * myDefinitions.Parameter_array_2_4(396, 5))
        myDefinitions.Parameter_array_2_4(397, 1) = Convert.ToUInt16(frmGenerator1.udLoadUnbalDelay.Value * myDefinitions.Parameter_array_2_4(397, 5))
        myDefinitions.Parameter_array_2_4(398, 1) = Convert.ToUInt16(frmGenerator1.udGenRate.Value * myDefinitions.Parameter_array_2_4(398, 5))
        myDefinitions.Parameter_array_2_4(399, 1) = Convert.ToUInt16(frmGenerator1.udLoadMonTh.Value * myDefinitions.Parameter_array_2_4(399, 5))
        myDefinitions.Parameter_array_2_4(400, 1) = Convert.ToUInt16(frmGenerator1.udOLDelay.Value * myDefinitions.Parameter_array_2_4(400, 5))
        myDefinitions.Parameter_array_2_4(401, 1) = GetIntegerFromString(frmGenerator1.cbOLAction.SelectedItem.ToString, 23)
        'Mains
        myDefinitions.Parameter_array_2_4(405, 1) = Convert.ToUInt16(frmMains.chMainsMonEn.CheckState)
        ' The mains enable flags sit at 405, 409, 412, 415 and 418, with each trip and return
        ' value just after its flag. Rows 406 to 408 are filled after them; each row is written
        ' once, so this order has no effect.
        myDefinitions.Parameter_array_2_4(409, 1) = Convert.ToUInt16(frmMains.chUVEnable.CheckState)
        myDefinitions.Parameter_array_2_4(410, 1) = Convert.ToUInt16(frmMains.udUVTrip.Value * myDefinitions.Parameter_array_2_4(411, 5))
        myDefinitions.Parameter_array_2_4(411, 1) = Convert.ToUInt16(frmMains.udUVReturn.Value * myDefinitions.Parameter_array_2_4(410, 5))
        myDefinitions.Parameter_array_2_4(412, 1) = Convert.ToUInt16(frmMains.chOVEnable.CheckState)
        myDefinitions.Parameter_array_2_4(413, 1) = Convert.ToUInt16(frmMains.udOVTrip.Value * myDefinitions.Parameter_array_2_4(414, 5))
        myDefinitions.Parameter_array_2_4(414, 1) = Convert.ToUInt16(frmMains.udOVReturn.Value * myDefinitions.Parameter_array_2_4(413, 5))
        myDefinitions.Parameter_array_2_4(415, 1) = Convert.ToUInt16(frmMains.chUFEnable.CheckState)
        myDefinitions.Parameter_array_2_4(416, 1) = Convert.ToUInt16(frmMains.udUFTrip.Value * myDefinitions.Parameter_array_2_4(417, 5))
        myDefinitions.Parameter_array_2_4(417, 1) = Convert.ToUInt16(frmMains.udUFReturn.Value * myDefinitions.Parameter_array_2_4(416, 5))
        myDefinitions.Parameter_array_2_4(418, 1) = Convert.ToUInt16(frmMains.chOFEnable.CheckState)
        myDefinitions.Parameter_array_2_4(419, 1) = Convert.ToUInt16(frmMains.udOFTrip.Value * myDefinitions.Parameter_array_2_4(420, 5))
        myDefinitions.Parameter_array_2_4(420, 1) = Convert.ToUInt16(frmMains.udOFReturn.Value * myDefinitions.Parameter_array_2_4(419, 5))
        ' These three mains lists use the same selectors (47, 34, 23) as the generator's system,
        ' phase sequence and rotation action lists at rows 369, 372 and 373.
        myDefinitions.Parameter_array_2_4(406, 1) = GetIntegerFromString(frmMains.cbMainsSys11.SelectedItem.ToString, 47)
        myDefinitions.Parameter_array_2_4(407, 1) = GetIntegerFromString(frmMains.cbMainsPhaseSeq.SelectedItem.ToString, 34)
        myDefinitions.Parameter_array_2_4(408, 1) = GetIntegerFromString(frmMains.cbMainsPhaseRotAct.SelectedItem.ToString, 23)
        'Engine
        myDefinitions.Parameter_array_2_4(421, 1) = Convert.ToUInt16(frmEngine1.udStartAttempts.Value * myDefinitions.Parameter_array_2_4(421, 5))
        myDefinitions.Parameter_array_2_4(422, 1) = Convert.ToUInt16(frmEngine1.chDisOil.CheckState)
        myDefinitions.Parameter_array_2_4(423, 1) = Convert.ToUInt16(frmEngine1.udDisOilTh.Value * myDefinitions.Parameter_array_2_4(423, 5))
        myDefinitions.Parameter_array_2_4(424, 1) = Convert.ToUInt16(frmEngine1.chPresMonStart.CheckState)
        myDefinitions.Parameter_array_2_4(425, 1) = Convert.ToUInt16(frmEngine1.chDisOilSwitch.CheckState)
        myDefinitions.Parameter_array_2_4(426, 1) = Convert.ToUInt16(frmEngine1.udPresTranTime.Value * myDefinitions.Parameter_array_2_4(426, 5))
        myDefinitions.Parameter_array_2_4(427, 1) = Convert.ToUInt16(frmEngine1.udDisFreq.Value * myDefinitions.Parameter_array_2_4(427, 5))
        myDefinitions.Parameter_array_2_4(428, 1) = Convert.ToUInt16(frmEngine1.udDisSpeed.Value * myDefinitions.Parameter_array_2_4(428, 5))
        ' Engine speed is the only engine setting chosen from a list other than the action lists,
        ' using selector 37.
        myDefinitions.Parameter_array_2_4(429, 1) = GetIntegerFromString(frmEngine1.cbEngineSpeed.SelectedItem.ToString, 37)
        ' The tooth count and the other engine numbers pass through the same scale-and-round step,
        ' and each must stay within 0 to 65535 after scaling.
        myDefinitions.Parameter_array_2_4(430, 1) = Convert.ToUInt16(frmEngine1.udTeeth.Value * myDefinitions.Parameter_array_2_4(430, 5))
        myDefinitions.Parameter_array_2_4(431, 1) = Convert.ToUInt16(frmEngine1.udWpointFreq.Value * myDefinitions.Parameter_array_2_4(431, 5))
        myDefinitions.Parameter_array_2_4(432, 1) = Convert.ToUInt16(frmEngine1.chUSShut.CheckState)
        myDefinitions.Parameter_array_2_4(433, 1) = Convert.ToUInt16(frmEngine1.udUSShutTh.Value * myDefinitions.Parameter_array_2_4(433, 5))
        myDefinitions.Parameter_array_2_4(434, 1) = Convert.ToUInt16(frmEngine1.udUSShutDelay.Value * myDefinitions.Parameter_array_2_4(434, 5))
        myDefinitions.Parameter_array_2_4(435, 1) = Convert.ToUInt16(frmEngine1.udOSShutTh.Value * myDefinitions.Parameter_array_2_4(435, 5))
        myDefinitions.Parameter_array_2_4(436, 1) = Convert.ToUInt16(frmEngine1.udOSShutDelay.Value * myDefinitions.Parameter_array_2_4(436, 5))
        ' The low battery, high battery and charge-alternator actions each come from list 23 and
        ' sit just before their threshold and delay rows (437 to 445).
        myDefinitions.Parameter_array_2_4(437, 1) = GetIntegerFromString(frmEngine1.cbLowBatAction.SelectedItem.ToString, 23)
        myDefinitions.Parameter_array_2_4(438, 1) = Convert.ToUInt16(frmEngine1.udLowBatTh.Value * myDefinitions.Parameter_array_2_4(438, 5))
        myDefinitions.Parameter_array_2_4(439, 1) = Convert.ToUInt16(frmEngine1.udLowBatDelay.Value * myDefinitions.Parameter_array_2_4(439, 5))
        myDefinitions.Parameter_array_2_4(440, 1) = GetIntegerFromString(frmEngine1.cbHighBatAction.SelectedItem.ToString, 23)
        myDefinitions.Parameter_array_2_4(441, 1) = Convert.ToUInt16(frmEngine1.udHighBatTh.Value * myDefinitions.Parameter_array_2_4(441, 5))
        myDefinitions.Parameter_array_2_4(442, 1) = Convert.ToUInt16(frmEngine1.udHighBatDelay.Value * myDefinitions.Parameter_array_2_4(442, 5))
        myDefinitions.Parameter_array_2_4(443, 1) = GetIntegerFromString(frmEngine1.cbCAAction.SelectedItem.ToString, 23)
        myDefinitions.Parameter_array_2_4(444, 1) = Convert.ToUInt16(frmEngine1.udCAFailTh.Value * myDefinitions.Parameter_array_2_4(444, 5))
        myDefinitions.Parameter_array_2_4(445, 1) = Convert.ToUInt16(frmEngine1.udCADelay.Value * myDefinitions.Parameter_array_2_4(445, 5))
        myDefinitions.Parameter_array_2_4(446, 1) = Convert.ToUInt16(frmEngine1.udPHTime.Value * myDefinitions.Parameter_array_2_4(446, 5))
        myDefinitions.Parameter_array_2_4(447, 1) = Convert.ToUInt16(frmEngine1.chPHTempEn.CheckState)
        myDefinitions.Parameter_array_2_4(448, 1) = Convert.ToUInt16(frmEngine1.udPHTemp.Value * myDefinitions.Parameter_array_2_4(448, 5))
        'Maintenance
        myDefinitions.Parameter_array_2_4(450, 1) = Convert.ToUInt16(frmMaintenance.udOilFilter.Value * myDefinitions.Parameter_array_2_4(450, 5))
        ' Each maintenance action row sits one below its interval row (449 and 450, 451 and 452,
        ' 453 and 454). The interval is written first, which has no effect because the rows are
        ' separate.
        myDefinitions.Parameter_array_2_4(449, 1) = GetIntegerFromString(frmMaintenance.cbOilAction.SelectedItem.ToString, 25)
        myDefinitions.Parameter_array_2_4(452, 1) = Convert.ToUInt16(frmMaintenance.udAirFilter.Value * myDefinitions.Parameter_array_2_4(452, 5))
        myDefinitions.Parameter_array_2_4(451, 1) = GetIntegerFromString(frmMaintenance.cbAirAction.SelectedItem.ToString, 25)
        myDefinitions.Parameter_array_2_4(454, 1) = Convert.ToUInt16(frmMaintenance.udFuelFilter.Value * myDefinitions.Parameter_array_2_4(454, 5))
        myDefinitions.Parameter_array_2_4(453, 1) = GetIntegerFromString(frmMaintenance.cbFuelAction.SelectedItem.ToString, 25)
        '2.4 VERSION ONLY
        myDefinitions.Parameter_array_2_4(455, 1) = Convert.ToUInt16(frmGovernor1.udActSpeed.Value * myDefinitions.Parameter_array_2_4(455, 5))
        ' The actuator direction list shares selector 34 with the phase sequence lists. Governor
        ' mode and set speed selection use 42 and 45.
        myDefinitions.Parameter_array_2_4(456, 1) = GetIntegerFromString(frmGovernor1.cbActDir.SelectedItem.ToString, 34)
        myDefinitions.Parameter_array_2_4(457, 1) = GetIntegerFromString(frmGovernor1.cbGovMode.SelectedItem.ToString, 42)
        myDefinitions.Parameter_array_2_4(458, 1) = GetIntegerFromString(frmGovernor1.cbSetSpeedSel.SelectedItem.ToString, 45)
        myDefinitions.Parameter_array_2_4(460, 1) = Convert.ToUInt16(frmGovernor1.udParaHigh.Value * myDefinitions.Parameter_array_2_4(460, 5))
        ' Row 460 is written before row 459. Each row is independent, so swapping the two lines
        ' changes nothing.
        myDefinitions.Parameter_array_2_4(459, 1) = Convert.ToUInt16(frmGovernor1.udParaLow.Value * myDefinitions.Parameter_array_2_4(459, 5))
        myDefinitions.Parameter_array_2_4(461, 1) = Convert.ToUInt16(frmGovernor1.udCrankBoost.Value * myDefinitions.Parameter_array_2_4(461, 5))
        myDefinitions.Parameter_array_2_4(462, 1) = Convert.ToUInt16(frmGovernor1.udDroop.Value * myDefinitions.Parameter_array_2_4(462, 5))
        myDefinitions.Parameter_array_2_4(463, 1) = Convert.ToUInt16(frmGovernor1.udGenSetSpeed.Value * myDefinitions.Parameter_array_2_4(463, 5))
        ' The PID gains are stored as unsigned integers after scaling, so a gain entered with more
        ' decimal places than its row's factor allows is rounded. A gain of 0.05 with a factor of
        ' 10 gives 0.5, which rounds to 0.
        myDefinitions.Parameter_array_2_4(464, 1) = Convert.ToUInt16(frmGovernor1.udGenPIDKp.Value * myDefinitions.Parameter_array_2_4(464, 5))
        myDefinitions.Parameter_array_2_4(465, 1) = Convert.ToUInt16(frmGovernor1.udGenPIDKi.Value * myDefinitions.Parameter_array_2_4(465, 5))
        myDefinitions.Parameter_array_2_4(466, 1) = Convert.ToUInt16(frmGovernor1.udGenPIDKd.Value * myDefinitions.Parameter_array_2_4(466, 5))
        myDefinitions.Parameter_array_2_4(467, 1) = Convert.ToUInt16(frmGovernor1.udGenDither.Value * myDefinitions.Parameter_array_2_4(467, 5))
        myDefinitions.Parameter_array_2_4(468, 1) = Convert.ToUInt16(frmGovernor1.udGenGSTrigger.Value * myDefinitions.Parameter_array_2_4(468, 5))
        myDefinitions.Parameter_array_2_4(469, 1) = Convert.ToUInt16(frmGovernor1.udGenLoadFact.Value * myDefinitions.Parameter_array_2_4(469, 5))
        myDefinitions.Parameter_array_2_4(470, 1) = Convert.ToUInt16(frmGovernor1.udGenUnloadFact.Value * myDefinitions.Parameter_array_2_4(470, 5))
        myDefinitions.Parameter_array_2_4(471, 1) = Convert.ToUInt16(frmGovernor1.udEngSetSpeed.Value * myDefinitions.Parameter_array_2_4(471, 5))
        myDefinitions.Parameter_array_2_4(472, 1) = Convert.ToUInt16(frmGovernor1.udEngPIDKp.Value * myDefinitions.Parameter_array_2_4(472, 5))
        myDefinitions.Parameter_array_2_4(473, 1) = Convert.ToUInt16(frmGovernor1.udEngPIDKi.Value * myDefinitions.Parameter_array_2_4(473, 5))
        myDefinitions.Parameter_array_2_4(474, 1) = Convert.ToUInt16(frmGovernor1.udEngPIDKd.Value * myDefinitions.Parameter_array_2_4(474, 5))
        myDefinitions.Parameter_array_2_4(475, 1) = Convert.ToUInt16(frmGovernor1.udEngDither.Value * myDefinitions.Parameter_array_2_4(475, 5))
        myDefinitions.Parameter_array_2_4(476, 1) = Convert.ToUInt16(frmGovernor1.udEngGSTrigger.Value * myDefinitions.Parameter_array_2_4(476, 5))
        myDefinitions.Parameter_array_2_4(477, 1) = Convert.ToUInt16(frmGovernor1.udEngLoadFact.Value * myDefinitions.Parameter_array_2_4(477, 5))
        myDefinitions.Parameter_array_2_4(478, 1) = Convert.ToUInt16(frmGovernor1.udEngUnloadFact.Value * myDefinitions.Parameter_array_2_4(478, 5))
        myDefinitions.Parameter_array_2_4(479, 1) = Convert.ToUInt16(frmGovernor1.udEGRInitialOffTime.Value * myDefinitions.Parameter_array_2_4(479, 5))
        myDefinitions.Parameter_array_2_4(480, 1) = Convert.ToUInt16(frmGovernor1.udEGRTransientRate.Value * myDefinitions.Parameter_array_2_4(480, 5))
        myDefinitions.Parameter_array_2_4(481, 1) = Convert.ToUInt16(frmGovernor1.udEGRTrasnientOffTime.Value * myDefinitions.Parameter_array_2_4(481, 5))
        myDefinitions.Parameter_array_2_4(482, 1) = Convert.ToUInt16(frmGovernor1.udEGRLoadCutOffLow.Value * myDefinitions.Parameter_array_2_4(482, 5))
        myDefinitions.Parameter_array_2_4(483, 1) = Convert.ToUInt16(frmGovernor1.udEGRLoadCutOffHigh.Value * myDefinitions.Parameter_array_2_4(483, 5))
        myDefinitions.Parameter_array_2_4(484, 1) = Convert.ToUInt16(frmGovernor1.udEGRTempCutOff.Value * myDefinitions.Parameter_array_2_4(484, 5))
        ' Column 0 is overwritten from column 1 only after every write above, so it reflects this
        ' run's values. Rows this function never sets (176 to 334, 347 to 352, 402 to 404 and 497
        ' to 509) are copied with whatever column 1 already held.
        For X = 0 To 509
            myDefinitions.Parameter_array_2_4(X, 0) = myDefinitions.Parameter_array_2_4(X, 1)
        Next
        'Initialization of aux inputs names
        For X = 0 To 9
            ' Each of the ten name slots is reset to twenty spaces, so every name starts from the
            ' same fixed-width blank. Slot 9 is never filled afterward and stays blank.
            myDefinitions.Aux_Inputs_Strings(X) = "                    "
        Next

        ' Since the slot has just been set to twenty spaces, Length / 2 is 10 and i becomes 10 -
        ' 10 = 0, so each name is placed at the start of its slot. VB's / operator yields a
        ' Double, which is converted back to Integer on assignment.
        i = (myDefinitions.Aux_Inputs_Strings(0).ToString.Length / 2)
        i = 10 - i
        ' Removing as many spaces as the name has characters and then inserting the name keeps the
        ' slot at twenty characters. "Fuel" removes four spaces and gives "Fuel" followed by
        ' sixteen spaces. A name longer than twenty characters makes Remove throw
        ' ArgumentOutOfRangeException. An empty name leaves the slot as twenty spaces.
        myDefinitions.Aux_Inputs_Strings(0) = myDefinitions.Aux_Inputs_Strings(0).ToString.Remove(i, DigitalInputs.tbDIAName.Text.Length)
        myDefinitions.Aux_Inputs_Strings(0) = myDefinitions.Aux_Inputs_Strings(0).ToString.Insert(i, DigitalInputs.tbDIAName.Text)

        i = (myDefinitions.Aux_Inputs_Strings(1).ToString.Length / 2)
        i = 10 - i
        myDefinitions.Aux_Inputs_Strings(1) = myDefinitions.Aux_Inputs_Strings(1).ToString.Remove(i, DigitalInputs.tbDIBName.Text.Length)
        myDefinitions.Aux_Inputs_Strings(1) = myDefinitions.Aux_Inputs_Strings(1).ToString.Insert(i, DigitalInputs.tbDIBName.Text)

        i = (myDefinitions.Aux_Inputs_Strings(2).ToString.Length / 2)
        i = 10 - i
        myDefinitions.Aux_Inputs_Strings(2) = myDefinitions.Aux_Inputs_Strings(2).ToString.Remove(i, DigitalInputs.tbDICName.Text.Length)
        myDefinitions.Aux_Inputs_Strings(2) = myDefinitions.Aux_Inputs_Strings(2).ToString.Insert(i, DigitalInputs.tbDICName.Text)

        i = (myDefinitions.Aux_Inputs_Strings(3).ToString.Length / 2)
        i = 10 - i
        myDefinitions.Aux_Inputs_Strings(3) = myDefinitions.Aux_Inputs_Strings(3).ToString.Remove(i, DigitalInputs.tbDIDName.Text.Length)
        myDefinitions.Aux_Inputs_Strings(3) = myDefinitions.Aux_Inputs_Strings(3).ToString.Insert(i, DigitalInputs.tbDIDName.Text)

        i = (myDefinitions.Aux_Inputs_Strings(4).ToString.Length / 2)
        i = 10 - i
        myDefinitions.Aux_Inputs_Strings(4) = myDefinitions.Aux_Inputs_Strings(4).ToString.Remove(i, DigitalInputs.tbDIEName.Text.Length)
        myDefinitions.Aux_Inputs_Strings(4) = myDefinitions.Aux_Inputs_Strings(4).ToString.Insert(i, DigitalInputs.tbDIEName.Text)

        i = (myDefinitions.Aux_Inputs_Strings(5).ToString.Length / 2)
        i = 10 - i
        ' The names for inputs F to H are read from InputSensorCalib, not DigitalInputs, the same
        ' form their settings were read from above.
        myDefinitions.Aux_Inputs_Strings(5) = myDefinitions.Aux_Inputs_Strings(5).ToString.Remove(i, InputSensorCalib.tbDIFName.Text.Length)
        myDefinitions.Aux_Inputs_Strings(5) = myDefinitions.Aux_Inputs_Strings(5).ToString.Insert(i, InputSensorCalib.tbDIFName.Text)

        i = (myDefinitions.Aux_Inputs_Strings(6).ToString.Length / 2)
        i = 10 - i
        myDefinitions.Aux_Inputs_Strings(6) = myDefinitions.Aux_Inputs_Strings(6).ToString.Remove(i, InputSensorCalib.tbDIGName.Text.Length)
        myDefinitions.Aux_Inputs_Strings(6) = myDefinitions.Aux_Inputs_Strings(6).ToString.Insert(i, InputSensorCalib.tbDIGName.Text)

        i = (myDefinitions.Aux_Inputs_Strings(7).ToString.Length / 2)
        i = 10 - i
        myDefinitions.Aux_Inputs_Strings(7) = myDefinitions.Aux_Inputs_Strings(7).ToString.Remove(i, InputSensorCalib.tbDIHName.Text.Length)
        myDefinitions.Aux_Inputs_Strings(7) = myDefinitions.Aux_Inputs_Strings(7).ToString.Insert(i, InputSensorCalib.tbDIHName.Text)

        i = (myDefinitions.Aux_Inputs_Strings(8).ToString.Length / 2)
        i = 10 - i
        ' Slot 8 holds the profile identifier from Module1 rather than an input name, laid out in
        ' the same twenty-character way and subject to the same twenty-character limit.
        myDefinitions.Aux_Inputs_Strings(8) = myDefinitions.Aux_Inputs_Strings(8).ToString.Remove(i, Module1.tbProfileId.Text.Length)
        myDefinitions.Aux_Inputs_Strings(8) = myDefinitions.Aux_Inputs_Strings(8).ToString.Insert(i, Module1.tbProfileId.Text)

        Return True
    End Function
End Class
