Imports System.IO.File
Imports System.IO.StreamReader
Imports System.Threading
Imports System.Security.Cryptography
Imports ATSTools.CommTools
Imports ATSTools.AppTools

Imports GC1204.GC12xx_MODBUS_Registers.MB_Reg
Imports GC1204.GC12xx_MODBUS_Registers.Setup_Reg_Area

Partial Module M_GC1204__R1

    ''' <summary>
    ''' Copies every setting from the configuration screens into column 3 of the first table of
    ''' FileSavingDataSet, one row per setting. Returns True when every write completes and False on
    ''' the first exception. The row index in the code places each value; the numbers in the labels
    ''' above the writes do not always equal row + 1 (for example '123: DO A-Source' goes to row
    ''' 122, and '170: 1 module timer' to row 149). Each write targets a fixed row, so the order of
    ''' the writes only matters for how far the copy gets before an exception. A scaled value is the
    ''' screen value times column 5 of ParameterArray_GC1204_R1 at the same row index; for example,
    ''' a factor of 10 and a screen value of 12.5 store 125. Convert.ToUInt16 rounds a Decimal to
    ''' the nearest integer and throws OverflowException for results below 0 or above 65535. A
    ''' CheckState stores 0 for Unchecked, 1 for Checked and 2 for Indeterminate. A SelectedIndex
    ''' stores -1 when nothing is selected, with no exception.
    ''' </summary>
    Public Function FinaliseXmlConfig_GC1204_R1() As Boolean

        ' The table name is set to the file name before any row is written, so the rename stays
        ' even if a later step fails. Any exception ends the copy and returns False. Examples are
        ' a blank or non-numeric calibration text box, a combo box whose SelectedItem is Nothing
        ' before ToString, or a scaled value outside the target integer range. Rows written before
        ' that point keep their new values, so a False result can leave the table partly updated.
        Try
            ' Set the table name in the Data Set to the filename of the Config
            frmMain.FileSavingDataSet.Tables(0).TableName = frmMain.ProductProperties.FileName

            'Data1: power on mode
            frmMain.FileSavingDataSet.Tables(0).Rows(0)(3) = frmModule.cbPowerOnMode.SelectedIndex

            'Data2: power on lamp test enable
            frmMain.FileSavingDataSet.Tables(0).Rows(1)(3) = _
                Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)

            'Data4: deep sleep enable
            frmMain.FileSavingDataSet.Tables(0).Rows(3)(3) = Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState)

            'Data5: contrast value
            frmMain.FileSavingDataSet.Tables(0).Rows(4)(3) = Convert.ToInt16(frmModule.udContrast.Value)

            'Data6: power save mode enable
            frmMain.FileSavingDataSet.Tables(0).Rows(5)(3) = _
                Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)

            'Data3: communication mode
            frmMain.FileSavingDataSet.Tables(0).Rows(2)(3) = frmModule.cbCommMode.SelectedIndex
            'Data7: mb slave address
            frmMain.FileSavingDataSet.Tables(0).Rows(6)(3) = Val(frmModule.udMBSlave.Text)
            'Data8: mb baudrate
            frmMain.FileSavingDataSet.Tables(0).Rows(7)(3) = frmModule.cbMBBaudrate.SelectedIndex
            'Data9: mb parity
            frmMain.FileSavingDataSet.Tables(0).Rows(8)(3) = frmModule.cbParityBit.SelectedIndex
            'Data10: oil low action
            frmMain.FileSavingDataSet.Tables(0).Rows(9)(3) = InputSensorCalib.cbLowAction.SelectedIndex
            'Data11: oil low threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings)(3) = _
                Convert.ToUInt16(InputSensorCalib.udLowThres.Value * ParameterArray_GC1204_R1(NumberOfAuxiliaryStings, 5))
            'Data12: oil filter alarm enable
            frmMain.FileSavingDataSet.Tables(0).Rows(11)(3) = Convert.ToUInt16(InputSensorCalib.chOilAlarm.CheckState)
            'Data13: temperature action
            frmMain.FileSavingDataSet.Tables(0).Rows(12)(3) = InputSensorCalib.cbTempAction.SelectedIndex
            'Data14: temperature threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(13)(3) = _
                Convert.ToUInt16(InputSensorCalib.udTempThres.Value * ParameterArray_GC1204_R1(13, 5))
            'Data15: disable hw circuit fault warning alarm
            frmMain.FileSavingDataSet.Tables(0).Rows(14)(3) = _
                Convert.ToUInt16(InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState)
            'Data16: fuel level action
            frmMain.FileSavingDataSet.Tables(0).Rows(15)(3) = InputSensorCalib.cbFuelAction.SelectedIndex
            'Data17: shutdown fuel threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(16)(3) = _
                Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * ParameterArray_GC1204_R1(16, 5))
            'Data18: fuel tank capacity
            frmMain.FileSavingDataSet.Tables(0).Rows(17)(3) = _
                Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * ParameterArray_GC1204_R1(17, 5))
            'Data19: fuel theft alarm enable
            frmMain.FileSavingDataSet.Tables(0).Rows(18)(3) = Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState)

            'Data20: di A source
            frmMain.FileSavingDataSet.Tables(0).Rows(19)(3) = _
                    MyFunctions.GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 37)
            'Data21: di A source polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(20)(3) = DigitalInputs.cbDIAPolarity.SelectedIndex
            'Data22: di A action
            frmMain.FileSavingDataSet.Tables(0).Rows(21)(3) = DigitalInputs.cbDIAAction.SelectedIndex
            'Data23: di A activation
            frmMain.FileSavingDataSet.Tables(0).Rows(22)(3) = DigitalInputs.cbDIAActiv.SelectedIndex
            'Data24: di A delay
            frmMain.FileSavingDataSet.Tables(0).Rows(23)(3) = _
                Convert.ToUInt16(DigitalInputs.udDIADelay.Value * ParameterArray_GC1204_R1(23, 5))
            'Data25: di B source
            frmMain.FileSavingDataSet.Tables(0).Rows(24)(3) = _
                MyFunctions.GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 37)
            'Data26: di B source polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(25)(3) = DigitalInputs.cbDIBPolarity.SelectedIndex
            'Data27: di B action
            frmMain.FileSavingDataSet.Tables(0).Rows(26)(3) = DigitalInputs.cbDIBAction.SelectedIndex
            'Data28: di B activation
            frmMain.FileSavingDataSet.Tables(0).Rows(27)(3) = DigitalInputs.cbDIBActiv.SelectedIndex
            'Data29: di B delay
            frmMain.FileSavingDataSet.Tables(0).Rows(28)(3) = _
                Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * ParameterArray_GC1204_R1(28, 5))
            'Data30: di C source
            frmMain.FileSavingDataSet.Tables(0).Rows(29)(3) = _
                    MyFunctions.GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 37)
            'Data31: di C source polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(30)(3) = DigitalInputs.cbDICPolarity.SelectedIndex
            'Data32: di C action
            frmMain.FileSavingDataSet.Tables(0).Rows(31)(3) = DigitalInputs.cbDICAction.SelectedIndex
            'Data33: di C activation
            frmMain.FileSavingDataSet.Tables(0).Rows(32)(3) = DigitalInputs.cbDICActiv.SelectedIndex
            'Data34: di C delay
            frmMain.FileSavingDataSet.Tables(0).Rows(33)(3) = _
                Convert.ToUInt16(DigitalInputs.udDICDelay.Value * ParameterArray_GC1204_R1(33, 5))
            'Data35: di D source
            frmMain.FileSavingDataSet.Tables(0).Rows(34)(3) = _
                    MyFunctions.GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 37)
            'Data36: di D source polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(35)(3) = DigitalInputs.cbDIDPolarity.SelectedIndex
            'Data37: di D action
            frmMain.FileSavingDataSet.Tables(0).Rows(36)(3) = DigitalInputs.cbDIDAction.SelectedIndex
            'Data38: di D activation
            frmMain.FileSavingDataSet.Tables(0).Rows(37)(3) = DigitalInputs.cbDIDActiv.SelectedIndex
            'Data39: di D delay
            frmMain.FileSavingDataSet.Tables(0).Rows(38)(3) = _
                Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * ParameterArray_GC1204_R1(38, 5))
            'Data40: di E source
            frmMain.FileSavingDataSet.Tables(0).Rows(39)(3) = _
                    MyFunctions.GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 37)
            'Data41: di E source polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(40)(3) = DigitalInputs.cbDIEPolarity.SelectedIndex
            'Data42: di E action
            frmMain.FileSavingDataSet.Tables(0).Rows(41)(3) = DigitalInputs.cbDIEAction.SelectedIndex
            'Data43: di E activation
            frmMain.FileSavingDataSet.Tables(0).Rows(42)(3) = DigitalInputs.cbDIEActiv.SelectedIndex
            'Data44:di E delay
            frmMain.FileSavingDataSet.Tables(0).Rows(43)(3) = _
                Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * ParameterArray_GC1204_R1(43, 5))
            'Data45: analog LOP resistive source
            frmMain.FileSavingDataSet.Tables(0).Rows(44)(3) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex
            'Data46: LOP resistive DI source
            frmMain.FileSavingDataSet.Tables(0).Rows(45)(3) = _
                    MyFunctions.GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 37)
            'Data47: LOP resistive DI polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(46)(3) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
            'Data48: LOP resistive DI action
            frmMain.FileSavingDataSet.Tables(0).Rows(47)(3) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
            'Data49: LOP resistive DI activation
            frmMain.FileSavingDataSet.Tables(0).Rows(48)(3) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
            'Data50: LOP resistive DI delay
            frmMain.FileSavingDataSet.Tables(0).Rows(49)(3) = _
                Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * ParameterArray_GC1204_R1(49, 5))
            'Data51: analog HWT source
            frmMain.FileSavingDataSet.Tables(0).Rows(50)(3) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex
            'Data52: HWT DI source
            frmMain.FileSavingDataSet.Tables(0).Rows(51)(3) = _
                    MyFunctions.GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 37)
            'Data53: HWT DI polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(52)(3) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
            'Data54: HWT DI action
            frmMain.FileSavingDataSet.Tables(0).Rows(53)(3) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex
            'Data55: HWT DI activation
            frmMain.FileSavingDataSet.Tables(0).Rows(54)(3) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
            'Data56: HWT DI delay
            frmMain.FileSavingDataSet.Tables(0).Rows(55)(3) = _
                Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * ParameterArray_GC1204_R1(55, 5))
            'Data57: analog FLS source
            frmMain.FileSavingDataSet.Tables(0).Rows(56)(3) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex
            'Data58: FLS DI source
            frmMain.FileSavingDataSet.Tables(0).Rows(57)(3) = _
                    MyFunctions.GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 37)
            'Data59: FLS DI polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(58)(3) = InputSensorCalib.cbDIHPolarity.SelectedIndex
            'Data60: FLS DI action
            frmMain.FileSavingDataSet.Tables(0).Rows(59)(3) = InputSensorCalib.cbDIHAction.SelectedIndex
            'Data61: FLS DI activation
            frmMain.FileSavingDataSet.Tables(0).Rows(60)(3) = InputSensorCalib.cbDIHActiv.SelectedIndex
            'Data62: FLS DI delay
            frmMain.FileSavingDataSet.Tables(0).Rows(61)(3) = _
                Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * ParameterArray_GC1204_R1(61, 5))
            '63: LOP sensor x calibration
            '64: LOP sensor y calibration
            '83: ET sensor x calibration
            '84: ET sensor y calibration
            '103: FLS sensor x calibration
            '104: FLS sensor y calibration
            'tbox contains strings whereas we need the byte array to be filled with numerical values !
            For ii = 0 To 9
                ' The calibration tables interleave x and y: pair ii goes to rows 62 + 2*ii and 63
                ' + 2*ii. The ten LOP pairs fill rows 62 to 81, ET fills 82 to 101 and FLS fills
                ' 102 to 121, which is why the DO A source starts at row 122. Integer.Parse
                ' accepts whole numbers only, so text such as "1.5" or an empty box throws
                ' FormatException. A negative x parses but then overflows Convert.ToUInt16.
                frmMain.FileSavingDataSet.Tables(0).Rows(62 + 2 * ii)(3) = _
                        Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(ii).Text))
                ' All ten LOP y points use the scale factor of row 63, not the factor of their own
                ' row. Double.Parse reads the decimal separator from the current Windows culture.
                ' Convert.ToUInt16 on a Double rounds halves to even; for example, text "4.25"
                ' with a factor of 10 gives 42.5, which is stored as 42.
                frmMain.FileSavingDataSet.Tables(0).Rows(63 + 2 * ii)(3) = _
                    Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(ii).Text) * ParameterArray_GC1204_R1(63, 5))
                ' ET x points go to the even rows 82 to 100, with the same whole-number and
                ' non-negative rule as the LOP x points.
                frmMain.FileSavingDataSet.Tables(0).Rows(82 + 2 * ii)(3) = _
                        Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(ii).Text))
                ' Only the ET y points use Convert.ToInt16, so after scaling they may be negative,
                ' down to -32768. Any result above 32767 throws OverflowException. All points
                ' share the scale factor of row 83.
                frmMain.FileSavingDataSet.Tables(0).Rows(83 + 2 * ii)(3) = _
                    Convert.ToInt16(Double.Parse(InputSensorCalib.tbETy(ii).Text) * ParameterArray_GC1204_R1(83, 5))
                ' FLS x points go to the even rows 102 to 120, with the same whole-number and
                ' non-negative rule as the other x points.
                frmMain.FileSavingDataSet.Tables(0).Rows(102 + 2 * ii)(3) = _
                        Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(ii).Text))
                ' All ten FLS y points use the scale factor of row 103 and must stay within 0 to
                ' 65535 after scaling.
                frmMain.FileSavingDataSet.Tables(0).Rows(103 + 2 * ii)(3) = _
                    Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(ii).Text) * ParameterArray_GC1204_R1(103, 5))
            Next

            '123: DO A-Source
            frmMain.FileSavingDataSet.Tables(0).Rows(122)(3) = _
                MyFunctions.GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 131)
            '124: DO A polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(123)(3) = _
                MyFunctions.GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)
            '125: DO B-Source
            frmMain.FileSavingDataSet.Tables(0).Rows(124)(3) = _
                MyFunctions.GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 131)
            '126: DO B polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(125)(3) = _
                MyFunctions.GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)
            '127: DO C-Source
            frmMain.FileSavingDataSet.Tables(0).Rows(126)(3) = _
                MyFunctions.GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 131)
            '128: DO C polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(127)(3) = _
                MyFunctions.GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
            '129: DO D-Source
            frmMain.FileSavingDataSet.Tables(0).Rows(128)(3) = _
                MyFunctions.GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 131)
            '130: DO D polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(129)(3) = _
                MyFunctions.GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)
            '131: DO E-Source
            frmMain.FileSavingDataSet.Tables(0).Rows(130)(3) = _
                MyFunctions.GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 131)
            '132: DO E polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(131)(3) = _
                MyFunctions.GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)
            '133: DO F-Source
            frmMain.FileSavingDataSet.Tables(0).Rows(132)(3) = _
                MyFunctions.GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 131)
            '134: DO F polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(133)(3) = _
                MyFunctions.GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)
            '135: Crank time
            frmMain.FileSavingDataSet.Tables(0).Rows(134)(3) = _
                Convert.ToUInt16(frmTimers.udCrankTime.Value * ParameterArray_GC1204_R1(134, 5))
            '136: Crank rest
            frmMain.FileSavingDataSet.Tables(0).Rows(135)(3) = _
                Convert.ToUInt16(frmTimers.udCrankRest.Value * ParameterArray_GC1204_R1(135, 5))
            '137: Monitoring on delay
            frmMain.FileSavingDataSet.Tables(0).Rows(136)(3) = _
                Convert.ToUInt16(frmTimers.udMonOn.Value * ParameterArray_GC1204_R1(136, 5))
            '138: Transfer time
            frmMain.FileSavingDataSet.Tables(0).Rows(137)(3) = _
                Convert.ToUInt16(frmTimers.udMainsTrans.Value * ParameterArray_GC1204_R1(137, 5))
            ' Row 138 holds the generator-side transfer time from udGenTrans, between the mains
            ' transfer time in row 137 and the warm-up time in row 139.
            frmMain.FileSavingDataSet.Tables(0).Rows(138)(3) = _
                Convert.ToUInt16(frmTimers.udGenTrans.Value * ParameterArray_GC1204_R1(138, 5))
            '139: Warm-up time
            frmMain.FileSavingDataSet.Tables(0).Rows(139)(3) = _
                Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * ParameterArray_GC1204_R1(139, 5))
            '140: Audible alarm duration
            frmMain.FileSavingDataSet.Tables(0).Rows(140)(3) = _
                Convert.ToUInt16(frmTimers.udAudAlarm.Value * ParameterArray_GC1204_R1(140, 5))
            '141: Mains return delay
            frmMain.FileSavingDataSet.Tables(0).Rows(141)(3) = _
                Convert.ToUInt16(frmTimers.udReturnDelay.Value * ParameterArray_GC1204_R1(141, 5))
            '142: Cool down time
            frmMain.FileSavingDataSet.Tables(0).Rows(142)(3) = _
                Convert.ToUInt16(frmTimers.udCoolTime.Value * ParameterArray_GC1204_R1(142, 5))
            '143:Fail to stop delay
            frmMain.FileSavingDataSet.Tables(0).Rows(143)(3) = _
                Convert.ToUInt16(frmTimers.udFailStop.Value * ParameterArray_GC1204_R1(143, 5))
            '144: Stop solenoid hold time
            frmMain.FileSavingDataSet.Tables(0).Rows(144)(3) = _
                    Convert.ToUInt16(frmTimers.udStopSol.Value * ParameterArray_GC1204_R1(144, 5))

            ' Row 145 takes udTransTime, scaled by row 145's own factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(145)(3) = _
                Convert.ToUInt16(frmTimers.udTransTime.Value * ParameterArray_GC1204_R1(145, 5))

            ' Row 146 holds the power save timer, and rows 147 and 148 follow with the page
            ' display and deep sleep timers.
            frmMain.FileSavingDataSet.Tables(0).Rows(146)(3) = _
                Convert.ToUInt16(frmTimers.udPowerSave.Value * ParameterArray_GC1204_R1(146, 5))
            ' Row 147 holds the page display timer from udPageDisplay.
            frmMain.FileSavingDataSet.Tables(0).Rows(147)(3) = _
                Convert.ToUInt16(frmTimers.udPageDisplay.Value * ParameterArray_GC1204_R1(147, 5))
            ' Row 148 holds the deep sleep timer from udDeepSleep.
            frmMain.FileSavingDataSet.Tables(0).Rows(148)(3) = _
                Convert.ToUInt16(frmTimers.udDeepSleep.Value * ParameterArray_GC1204_R1(148, 5))
            '170: 1 module timer
            '171: 2 module timer
            '172: 3 module timer
            '173: 4 module timer
            frmMain.FileSavingDataSet.Tables(0).Rows(149)(3) = _
                Convert.ToUInt16(frmTimers.ud1ModuleTimers.Value * ParameterArray_GC1204_R1(149, 5))
            ' The module timers occupy rows 149 to 152 in order, each scaled by its own row's
            ' factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(150)(3) = _
                Convert.ToUInt16(frmTimers.ud2ModuleTimers.Value * ParameterArray_GC1204_R1(150, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(151)(3) = _
                Convert.ToUInt16(frmTimers.ud3ModuleTimers.Value * ParameterArray_GC1204_R1(151, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(152)(3) = _
                Convert.ToUInt16(frmTimers.ud4ModuleTimers.Value * ParameterArray_GC1204_R1(152, 5))
            '174: Alternator fitted flag
            If (frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False) Then
                ' Row 153 is written only when exactly one of the two alternator radio buttons is
                ' checked. If neither is checked, there is no Else branch, so the row keeps
                ' whatever value it already held in the table.
                frmMain.FileSavingDataSet.Tables(0).Rows(153)(3) = 1
            ElseIf (frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False) Then
                ' 0 means the No button is checked and the Yes button is not.
                frmMain.FileSavingDataSet.Tables(0).Rows(153)(3) = 0
            End If
            '175: Number of poles
            frmMain.FileSavingDataSet.Tables(0).Rows(154)(3) = frmGenerator.cbPoles.SelectedIndex
            '176: AC system
            frmMain.FileSavingDataSet.Tables(0).Rows(155)(3) = frmGenerator.cbACSys.SelectedIndex
            '177: Set point load voltage
            frmMain.FileSavingDataSet.Tables(0).Rows(156)(3) = _
                Convert.ToUInt16(frmGenerator.udLoadVolt.Value * ParameterArray_GC1204_R1(156, 5))
            '178: Set point load frequency
            frmMain.FileSavingDataSet.Tables(0).Rows(157)(3) = _
                Convert.ToUInt16(frmGenerator.udLoadFreq.Value * ParameterArray_GC1204_R1(157, 5))
            '179: Under voltage shutdown enable
            frmMain.FileSavingDataSet.Tables(0).Rows(158)(3) = _
                Convert.ToUInt16(frmGenerator.chUVShut.CheckState)
            '180: Under voltage shutdown threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(159)(3) = _
                Convert.ToUInt16(frmGenerator.udUVShutTh.Value * ParameterArray_GC1204_R1(159, 5))
            '181: Under voltage warning alarm enable
            frmMain.FileSavingDataSet.Tables(0).Rows(160)(3) = _
                Convert.ToUInt16(frmGenerator.chUVWar.CheckState)
            '182: Under voltage warning threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(161)(3) = _
                Convert.ToUInt16(frmGenerator.udUVWarTh.Value * ParameterArray_GC1204_R1(161, 5))
            '183: Over voltage shutdown enable
            frmMain.FileSavingDataSet.Tables(0).Rows(162)(3) = _
                Convert.ToUInt16(frmGenerator.chOVShut.CheckState)
            '184: Over voltage shutdown threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(163)(3) = _
                Convert.ToUInt16(frmGenerator.udOVShutTh.Value * ParameterArray_GC1204_R1(163, 5))
            '185: Over voltage warning alarm enable
            frmMain.FileSavingDataSet.Tables(0).Rows(164)(3) = _
                Convert.ToUInt16(frmGenerator.chOVWar.CheckState)
            '186: Over voltage warning threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(165)(3) = _
                Convert.ToUInt16(frmGenerator.udOVWarTh.Value * ParameterArray_GC1204_R1(165, 5))

            '187: Under frequency shutdown enable
            frmMain.FileSavingDataSet.Tables(0).Rows(166)(3) = _
                Convert.ToUInt16(frmGenerator.chUFShut.CheckState)
            '188: Under frequency shutdown threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(167)(3) = _
           Convert.ToUInt16(frmGenerator.udUFShutTh.Value * ParameterArray_GC1204_R1(167, 5))
            '189: Under frequency warning alarm enable
            frmMain.FileSavingDataSet.Tables(0).Rows(168)(3) = _
                Convert.ToUInt16(frmGenerator.chUFWar.CheckState)
            '190: Under frequency warning threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(169)(3) = _
               Convert.ToUInt16(frmGenerator.udUFWarTh.Value * ParameterArray_GC1204_R1(169, 5))
            '191: Over frequency shutdown enable
            frmMain.FileSavingDataSet.Tables(0).Rows(170)(3) = _
                Convert.ToUInt16(frmGenerator.chOFShut.CheckState)
            '192: Over frequency shutdown threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(171)(3) = _
                Convert.ToUInt16(frmGenerator.udOFShutTh.Value * ParameterArray_GC1204_R1(171, 5))
            '193: Over frequency warning alarm enable
            frmMain.FileSavingDataSet.Tables(0).Rows(172)(3) = _
                Convert.ToUInt16(frmGenerator.chOFWar.CheckState)
            '194: Over frequency warning threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(173)(3) = _
                    Convert.ToUInt16(frmGenerator.udOFWarTh.Value * ParameterArray_GC1204_R1(173, 5))
            '195: CT primary
            frmMain.FileSavingDataSet.Tables(0).Rows(174)(3) = _
                Convert.ToUInt16(frmGenerator.udCTPri.Value * ParameterArray_GC1204_R1(174, 5))
            '196: Full load rating
            frmMain.FileSavingDataSet.Tables(0).Rows(175)(3) = _
                Convert.ToUInt16(frmGenerator.udFLRate.Value * ParameterArray_GC1204_R1(175, 5))
            '199: Overcurrent action
            frmMain.FileSavingDataSet.Tables(0).Rows(178)(3) = frmGenerator.cbOCAction.SelectedIndex
            '197: Overcurrent threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(176)(3) = _
                    Convert.ToUInt16(frmGenerator.udOCTh.Value * ParameterArray_GC1204_R1(176, 5))
            '198: Overcurrent delay
            frmMain.FileSavingDataSet.Tables(0).Rows(177)(3) = _
                Convert.ToUInt16(frmGenerator.udOCDelay.Value * ParameterArray_GC1204_R1(177, 5))
            '200: CT location
            frmMain.FileSavingDataSet.Tables(0).Rows(179)(3) = frmGenerator.cbCTLocation.SelectedIndex
            '201: Generator rating
            frmMain.FileSavingDataSet.Tables(0).Rows(180)(3) = _
                Convert.ToUInt16(frmGenerator.udGenRate.Value * ParameterArray_GC1204_R1(180, 5))
            '202: Overload action
            frmMain.FileSavingDataSet.Tables(0).Rows(183)(3) = frmGenerator.cbOLAction.SelectedIndex
            '203: Overload threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(181)(3) = _
                Convert.ToUInt16(frmGenerator.udLoadMonTh.Value * ParameterArray_GC1204_R1(181, 5))
            '204: Overload delay
            frmMain.FileSavingDataSet.Tables(0).Rows(182)(3) = _
                Convert.ToUInt16(frmGenerator.udOLDelay.Value * ParameterArray_GC1204_R1(182, 5))
            '205: Load unbalance action1
            frmMain.FileSavingDataSet.Tables(0).Rows(184)(3) = frmGenerator.cbLoadUnbalAction1.SelectedIndex
            '206: Load unbalance threshold 1
            frmMain.FileSavingDataSet.Tables(0).Rows(185)(3) = _
                Convert.ToUInt16(frmGenerator.udLoadUnbalTh1.Value * ParameterArray_GC1204_R1(185, 5))
            '207: Load unbalance delay 1
            frmMain.FileSavingDataSet.Tables(0).Rows(186)(3) = _
                Convert.ToUInt16(frmGenerator.udLoadUnbalDelay1.Value * ParameterArray_GC1204_R1(186, 5))
            '208: Mains enable
            frmMain.FileSavingDataSet.Tables(0).Rows(187)(3) = _
                Convert.ToUInt16(frmMains.chMainsEnable.CheckState)
            '209: Mains system
            frmMain.FileSavingDataSet.Tables(0).Rows(188)(3) = frmMains.cbMainsSys.SelectedIndex
            '210: "Phase reversal detection" bit - true/false
            frmMain.FileSavingDataSet.Tables(0).Rows(189)(3) = Convert.ToUInt16(frmMains.chbPhaseRevDetect.CheckState)
            '211: Phase reversal action
            frmMain.FileSavingDataSet.Tables(0).Rows(190)(3) = frmMains.cbPhaseRevAction.SelectedIndex
            '212: Mains under voltage threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(191)(3) = _
                Convert.ToUInt16(frmMains.udMainsLow.Value * ParameterArray_GC1204_R1(191, 5))
            '213: Mains over voltage threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(192)(3) = _
                Convert.ToUInt16(frmMains.udMainsHigh.Value * ParameterArray_GC1204_R1(192, 5))
            '214: Start attempts
            frmMain.FileSavingDataSet.Tables(0).Rows(193)(3) = _
                Convert.ToUInt16(frmEngine.udStartAttempts.Value * ParameterArray_GC1204_R1(193, 5))
            '215: Disable oil alarm at start?
            frmMain.FileSavingDataSet.Tables(0).Rows(194)(3) = _
                Convert.ToUInt16(frmEngine.chDisOil.CheckState)
            '216: Disable oil alarm threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(195)(3) = _
                Convert.ToUInt16(frmEngine.udDisOilTh.Value * ParameterArray_GC1204_R1(195, 5))
            '217: Pres mon start senser
            frmMain.FileSavingDataSet.Tables(0).Rows(196)(3) = _
                Convert.ToUInt16(frmEngine.chPresMonStartSensor.CheckState)
            '218: Pres mon start switch
            frmMain.FileSavingDataSet.Tables(0).Rows(197)(3) = _
                Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)
            '219: Pressure transducer learning time
            frmMain.FileSavingDataSet.Tables(0).Rows(198)(3) = _
                Convert.ToUInt16(frmEngine.udPresTranTime.Value * ParameterArray_GC1204_R1(198, 5))
            '220: Disable under speed frequency
            frmMain.FileSavingDataSet.Tables(0).Rows(199)(3) = _
                Convert.ToUInt16(frmEngine.udDisFreq.Value * ParameterArray_GC1204_R1(199, 5))
            '221: Disable under speed threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(200)(3) = _
                Convert.ToUInt16(frmEngine.udDisSpeed.Value * ParameterArray_GC1204_R1(200, 5))
            '222: Speed
            frmMain.FileSavingDataSet.Tables(0).Rows(201)(3) = frmEngine.cbEngineSpeed.SelectedIndex

            '223: Number of gen teeth
            frmMain.FileSavingDataSet.Tables(0).Rows(202)(3) = _
                Convert.ToUInt16(frmEngine.udTeeth.Value * ParameterArray_GC1204_R1(202, 5))
            '224: W point frequency
            frmMain.FileSavingDataSet.Tables(0).Rows(203)(3) = _
                    Convert.ToUInt16(frmEngine.udWpointFreq.Value * ParameterArray_GC1204_R1(203, 5))
            '225: Overspeed shutdown enable
            frmMain.FileSavingDataSet.Tables(0).Rows(204)(3) = _
                Convert.ToUInt16(frmEngine.chUSShut.CheckState)
            '226: Overspeed shutdown threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(205)(3) = _
                Convert.ToUInt16(frmEngine.udUSShutTh.Value * ParameterArray_GC1204_R1(205, 5))
            '227: Overspeed shutdown delay
            frmMain.FileSavingDataSet.Tables(0).Rows(206)(3) = _
                Convert.ToUInt16(frmEngine.udUSShutDelay.Value * ParameterArray_GC1204_R1(206, 5))
            '228: Underspeed shutdown threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(207)(3) = _
                Convert.ToUInt16(frmEngine.udOSShutTh.Value * ParameterArray_GC1204_R1(207, 5))
            '229: Underspeed shutdown delay
            frmMain.FileSavingDataSet.Tables(0).Rows(208)(3) = _
                Convert.ToUInt16(frmEngine.udOSShutDelay.Value * ParameterArray_GC1204_R1(208, 5))
            '230: Healthy speed thresh
            frmMain.FileSavingDataSet.Tables(0).Rows(209)(3) = _
                Convert.ToUInt16(frmEngine.udHealthySpdThresh.Value * ParameterArray_GC1204_R1(209, 5))

            '231: Low battery action
            frmMain.FileSavingDataSet.Tables(0).Rows(210)(3) = frmEngine.cbLowBatAction.SelectedIndex
            '232: Low battery warning threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(211)(3) = _
                Convert.ToUInt16(frmEngine.udLowBatTh.Value * ParameterArray_GC1204_R1(211, 5))
            '233: Low battery warning delay
            frmMain.FileSavingDataSet.Tables(0).Rows(212)(3) = _
                Convert.ToUInt16(frmEngine.udLowBatDelay.Value * ParameterArray_GC1204_R1(212, 5))
            '234: High battery action
            frmMain.FileSavingDataSet.Tables(0).Rows(213)(3) = frmEngine.cbHighBatAction.SelectedIndex
            '235: High battery warning threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(214)(3) = _
                Convert.ToUInt16(frmEngine.udHighBatTh.Value * ParameterArray_GC1204_R1(214, 5))
            '236: High batttery warning delay
            frmMain.FileSavingDataSet.Tables(0).Rows(215)(3) = _
                Convert.ToUInt16(frmEngine.udHighBatDelay.Value * ParameterArray_GC1204_R1(215, 5))
            '237: CANBUS ALARM
            frmMain.FileSavingDataSet.Tables(0).Rows(216)(3) = frmEngine.cbCAAction.SelectedIndex
            '238: CANBUS ALARM FAIL THRESH 
            frmMain.FileSavingDataSet.Tables(0).Rows(217)(3) = _
                    Convert.ToUInt16(frmEngine.udCAFailTh.Value * ParameterArray_GC1204_R1(217, 5))
            '239: CANBUS ALARM DELAY
            frmMain.FileSavingDataSet.Tables(0).Rows(218)(3) = _
                Convert.ToUInt16(frmEngine.udCADelay.Value * ParameterArray_GC1204_R1(218, 5))
            'Prestart time
            frmMain.FileSavingDataSet.Tables(0).Rows(229)(3) = _
                Convert.ToUInt16(frmEngine.udPHTime.Value * ParameterArray_GC1204_R1(229, 5))
            'Prestart temp enable
            frmMain.FileSavingDataSet.Tables(0).Rows(230)(3) = _
                Convert.ToUInt16(frmEngine.chPHTempEn.CheckState)
            '241: engine temperature threshold
            frmMain.FileSavingDataSet.Tables(0).Rows(231)(3) = _
                Convert.ToUInt16(frmEngine.udPHTemp.Value * ParameterArray_GC1204_R1(231, 5))
            '214: "Oil filter service due alarm action"
            frmMain.FileSavingDataSet.Tables(0).Rows(232)(3) = frmMaintenance.cbOilAction.SelectedIndex
            '215: "Oil filter service due alarm timer"
            frmMain.FileSavingDataSet.Tables(0).Rows(233)(3) = _
                Convert.ToUInt16(frmMaintenance.udOilFilter.Value * ParameterArray_GC1204_R1(233, 5))
            '216: "Air filter service due alarm action"
            frmMain.FileSavingDataSet.Tables(0).Rows(234)(3) = frmMaintenance.cbAirAction.SelectedIndex
            '217: "Air filter service due alarm timer"
            frmMain.FileSavingDataSet.Tables(0).Rows(235)(3) = _
                    Convert.ToUInt16(frmMaintenance.udAirFilter.Value * ParameterArray_GC1204_R1(235, 5))
            '218: "Fuel filter service due alarm action"
            frmMain.FileSavingDataSet.Tables(0).Rows(236)(3) = frmMaintenance.cbFuelAction.SelectedIndex
            '219: "Fuel filter service due alarm timer"
            frmMain.FileSavingDataSet.Tables(0).Rows(237)(3) = _
                Convert.ToUInt16(frmMaintenance.udFuelFilter.Value * ParameterArray_GC1204_R1(237, 5))
            '220: Actuator center speed
            frmMain.FileSavingDataSet.Tables(0).Rows(238)(3) = _
                Convert.ToUInt16(frmGovernor.udActSpeed.Value * ParameterArray_GC1204_R1(238, 5))
            '221: Increase speed direction
            frmMain.FileSavingDataSet.Tables(0).Rows(239)(3) = frmGovernor.cbActDir.SelectedIndex
            '222: Governor mode
            frmMain.FileSavingDataSet.Tables(0).Rows(240)(3) = _
                    MyFunctions.GetIntegerFromString(frmGovernor.cbGovMode.SelectedItem.ToString, 185)
            '223: Crank boost percentage
            frmMain.FileSavingDataSet.Tables(0).Rows(241)(3) = _
                Convert.ToUInt16(frmGovernor.udCrankBoost.Value * ParameterArray_GC1204_R1(241, 5))
            '224: AC droop for kw=50%
            frmMain.FileSavingDataSet.Tables(0).Rows(242)(3) = _
                Convert.ToUInt16(frmGovernor.udDroop.Value * ParameterArray_GC1204_R1(242, 5))
            'GENERATOR SET POINT SPEED
            frmMain.FileSavingDataSet.Tables(0).Rows(243)(3) = _
                Convert.ToUInt16(frmGovernor.udGenSetSpeed.Value * ParameterArray_GC1204_R1(243, 5))

            '230: GENERATOR K PROPORTIONAL
            frmMain.FileSavingDataSet.Tables(0).Rows(244)(3) = _
                Convert.ToUInt16(frmGovernor.udGenPIDKp.Value * ParameterArray_GC1204_R1(244, 5))
            '231: GENERATOR K INTEGRAL
            frmMain.FileSavingDataSet.Tables(0).Rows(245)(3) = _
                Convert.ToUInt16(frmGovernor.udGenPIDKi.Value * ParameterArray_GC1204_R1(245, 5))
            '232: GENERATOR K DERIVATIVE
            frmMain.FileSavingDataSet.Tables(0).Rows(246)(3) = _
                Convert.ToUInt16(frmGovernor.udGenPIDKd.Value * ParameterArray_GC1204_R1(246, 5))
            '233: OLD ACTUATOR DITHER
            frmMain.FileSavingDataSet.Tables(0).Rows(247)(3) = _
                    Convert.ToUInt16(frmGovernor.udGenDither.Value * ParameterArray_GC1204_R1(247, 5))
            '234: ENGINE DROOP
            frmMain.FileSavingDataSet.Tables(0).Rows(248)(3) = _
                Convert.ToUInt16(frmGovernor.udGenGSTrigger.Value * ParameterArray_GC1204_R1(248, 5))
            '235: AC droop for kw=0%
            frmMain.FileSavingDataSet.Tables(0).Rows(249)(3) = _
                Convert.ToUInt16(frmGovernor.udGenLoadFact.Value * ParameterArray_GC1204_R1(249, 5))
            '236: Mains AC droop for kw=0%
            frmMain.FileSavingDataSet.Tables(0).Rows(250)(3) = _
                Convert.ToUInt16(frmGovernor.udGenUnloadFact.Value * ParameterArray_GC1204_R1(250, 5))
            '250: ENGINE SET POINT SPEED
            frmMain.FileSavingDataSet.Tables(0).Rows(251)(3) = _
                Convert.ToUInt16(frmGovernor.udEngSetSpeed.Value * ParameterArray_GC1204_R1(251, 5))
            '251: ENGINE K PROPORTIONAL
            frmMain.FileSavingDataSet.Tables(0).Rows(252)(3) = _
                Convert.ToUInt16(frmGovernor.udEngPIDKp.Value * ParameterArray_GC1204_R1(252, 5))
            '252: ENGINE K INTEGRAL
            frmMain.FileSavingDataSet.Tables(0).Rows(253)(3) = _
                Convert.ToUInt16(frmGovernor.udEngPIDKi.Value * ParameterArray_GC1204_R1(253, 5))
            '253: ENGINE K DERIVATIVE
            frmMain.FileSavingDataSet.Tables(0).Rows(254)(3) = _
                Convert.ToUInt16(frmGovernor.udEngPIDKd.Value * ParameterArray_GC1204_R1(254, 5))
            '254: ENGINE OLD ACTUATOR DITHER
            frmMain.FileSavingDataSet.Tables(0).Rows(255)(3) = _
                Convert.ToUInt16(frmGovernor.udEngDither.Value * ParameterArray_GC1204_R1(255, 5))
            '255: ENGINE DROOP PERCENTAGE
            frmMain.FileSavingDataSet.Tables(0).Rows(256)(3) = _
                Convert.ToUInt16(frmGovernor.udEngGSTrigger.Value * ParameterArray_GC1204_R1(256, 5))
            '256: GENERATOR AC DROOP FACTOR
            frmMain.FileSavingDataSet.Tables(0).Rows(257)(3) = _
                Convert.ToUInt16(frmGovernor.udEngLoadFact.Value * ParameterArray_GC1204_R1(257, 5))
            '257: MAINS AC DROOP FACTOR
            frmMain.FileSavingDataSet.Tables(0).Rows(258)(3) = _
                Convert.ToUInt16(frmGovernor.udEngUnloadFact.Value * ParameterArray_GC1204_R1(258, 5))

            'Engine serial number (string: tbEngineSerNum.text)
            'Ensure the serial number is of the right length
            Dim EngSerNumStr As String = MyFunctions.StringPadding(frmModule.tbEngineSerNum.Text, 12)
            ' The serial number is padded to 12, but this loop runs 0 To NumberOfAuxiliaryStings
            ' inclusive, so it reads NumberOfAuxiliaryStings + 1 characters into rows starting at
            ' 259. If the padded string is shorter than that, ElementAt throws
            ' ArgumentOutOfRangeException and the whole copy returns False. The same name also
            ' picks the oil low threshold row (Data11) near the top.
            For iCounter As Integer = 0 To NumberOfAuxiliaryStings
                ' Asc stores the character code as a number, so "A" is stored as 65.
                frmMain.FileSavingDataSet.Tables(0).Rows(259 + iCounter)(3) = _
                    Asc(EngSerNumStr.ElementAt(iCounter))
            Next
            '270 - 279: Service Phone number (string: mtServerPh.text)
            Dim ServPhNumStr As String = MyFunctions.StringPadding(frmModule.mtServerPh.Text, NumberOfAuxiliaryStings)
            ' The service phone string is padded to NumberOfAuxiliaryStings, yet the loop always
            ' reads exactly 10 characters into rows 270 to 279. A padded string shorter than 10
            ' makes ElementAt throw, and the copy returns False.
            For iCounter As Integer = 0 To 9
                ' Each cell gets the Char itself, not its Asc code as the serial-number rows do.
                frmMain.FileSavingDataSet.Tables(0).Rows(270 + iCounter)(3) = _
                    ServPhNumStr.ElementAt(iCounter)
            Next
            '280 - 289: Dealer Phone Number (string: mtDealerPh.text)
            Dim DealerPhNumStr As String = MyFunctions.StringPadding(frmModule.mtDealerPh.Text, NumberOfAuxiliaryStings)
            ' The dealer number takes a fixed 10 characters into rows 280 to 289, read from a
            ' string padded to NumberOfAuxiliaryStings. A shorter string throws here, as with the
            ' service number.
            For iCounter As Integer = 0 To 9
                ' Stores the Char as is, the same as the service phone rows.
                frmMain.FileSavingDataSet.Tables(0).Rows(280 + iCounter)(3) = _
                    DealerPhNumStr.ElementAt(iCounter)
            Next
            '290 - 299: Owner Phone Number (string: mtOwnerPh.text)
            Dim OwnerPhNumStr As String = MyFunctions.StringPadding(frmModule.mtOwnerPh.Text, NumberOfAuxiliaryStings)
            ' The owner number takes a fixed 10 characters into rows 290 to 299, the last rows
            ' this method writes. The padding and length rule is the same as for the other two
            ' phone numbers.
            For iCounter As Integer = 0 To 9
                ' Stores the Char as is, the same as the other phone rows.
                frmMain.FileSavingDataSet.Tables(0).Rows(290 + iCounter)(3) = _
                    OwnerPhNumStr.ElementAt(iCounter)
            Next

        Catch exc As Exception
            ' The exception is discarded, so the caller learns only that the copy stopped, not
            ' which row or control caused it.
            Return False
        End Try

        ' True is reached only after every row write, including the three phone number loops, has
        ' completed.
        Return True

    End Function


End Module
