' Reads every setting from the configuration forms (frmModule, DigitalInputs, InputSensorCalib,
' frmOutputs, frmTimers, frmGenerator, frmMains, frmEngine, frmMaintenance, frmGovernor) into
' column 0 of Parameter_array_GC1100_R6, one row per parameter. It then builds ten space-padded
' name strings in Aux_Inputs_Strings32. Numeric controls are multiplied by the scale factor
' already held in column 5 of a row before conversion, so column 5 must be filled before this
' runs. Check boxes store their CheckState and most lists store their SelectedIndex. Any exception
' stops the fill and yields False, leaving rows already written in place; a complete pass yields
' True.
Partial Module M_GC1100_R6

#Region "Initializations"

#Region "Finalise Configuration"

    ''' <summary>
    ''' Returns True once every row and name string is written. Failures come from conversions and
    ''' parsing: CUShort or CShort overflow when a scaled value falls outside the 16-bit range,
    ''' Int32.Parse or Double.Parse on text that is not a number, SelectedItem.ToString on a list
    ''' with nothing selected, or String.Remove when a name is longer than its slot. Callers must
    ''' treat False as a partly updated array, not an unchanged one.
    ''' </summary>
    Public Function FinaliseConfiguration_GC1100_R6() As Boolean
        Try

            ' Counter for the loop that blanks the ten name slots; UInt16 covers 0 to 9.
            Dim n As UInt16

            ' Temp1 and Temp2 hold the packed start time and duration of schedule 1, and Temp3 and
            ' Temp4 hold those of schedule 2. Temp1 is later reused as the insert position for
            ' each name slot.
            Dim Temp1 As Integer = 0
            Dim Temp2 As Integer = 0
            Dim Temp3 As Integer = 0
            Dim Temp4 As Integer = 0

#Region "Module Parameters Section"

            ' Lists stored by SelectedIndex send the item's position, not its text, so reordering
            ' or inserting items changes the code written for every later entry. With nothing
            ' selected, SelectedIndex is -1 and that value goes to the assignment as is.
            Parameter_array_GC1100_R6(0, 0) = frmModule.cbPowerOnMode.SelectedIndex                             '0x000
            ' CheckState converts to 0 for Unchecked, 1 for Checked and 2 for Indeterminate, so a
            ' three-state box can send a value other than 0 or 1.
            Parameter_array_GC1100_R6(1, 0) = CUShort(frmModule.chPowerOnLampTest.CheckState)                  '0x001
            Parameter_array_GC1100_R6(2, 0) = CUShort(frmModule.chDeepSleepEn.CheckState)                          '0x002
            Parameter_array_GC1100_R6(3, 0) = CUShort(frmModule.chHistogramEn.CheckState)                          '0x003
            Parameter_array_GC1100_R6(4, 0) = CUShort(frmModule.chAutoClearWarningEnable.CheckState)                '0x004
            Parameter_array_GC1100_R6(5, 0) = frmModule.cbLanguage.SelectedIndex                                '0x005
            ' CShort is used instead of CUShort, so the contrast row may hold a negative value.
            ' The spin value is first multiplied by the row's column-5 factor, and the product is
            ' rounded to the nearest whole number with ties to even.
            Parameter_array_GC1100_R6(6, 0) = CShort(frmModule.udContrast.Value)                               '0x006
            Parameter_array_GC1100_R6(7, 0) = CUShort(frmModule.chPowerSaveMode.CheckState)                        '0x007
            Parameter_array_GC1100_R6(8, 0) = frmModule.cbCommMode.SelectedIndex                                '0x008
            ' Val reads the leading number from the text, always with a dot as decimal separator,
            ' and gives 0 for text that does not start with a digit. An unreadable slave address
            ' therefore becomes 0 and does not raise an error.
            Parameter_array_GC1100_R6(9, 0) = Val(frmModule.udMBSlave.Text)                                     '0x009
            ' The baud-rate row is taken from the value of NumberOfAuxiliaryStings1X, not from a
            ' literal. The row written follows whatever that constant holds, while the trailing
            ' note gives 0x00A.
            Parameter_array_GC1100_R6(NumberOfAuxiliaryStings1X, 0) = frmModule.cbMBBaudrate.SelectedIndex                      '0x00A
            Parameter_array_GC1100_R6(11, 0) = frmModule.cbParityBit.SelectedIndex                              '0x00B

            Parameter_array_GC1100_R6(12, 0) = CUShort(frmModule.cbSchedEnable1.CheckState)
            ' Row 13 is written before row 14 because the branch below reads it back. Occurrence
            ' index 1 puts a weekday list index in row 14, and any other index puts the
            ' day-of-month spin value there.
            Parameter_array_GC1100_R6(13, 0) = frmModule.cbShedOccur1.SelectedIndex

            If Parameter_array_GC1100_R6(13, 0) = 1 Then
                Parameter_array_GC1100_R6(14, 0) = frmModule.cbSchedulerWeekDay1.SelectedIndex
            Else
                Parameter_array_GC1100_R6(14, 0) = CUShort(frmModule.udSchedulerMonthDay1.Value)
            End If

            ' Start time is packed as hours times 100 plus minutes, so 14:35 is stored as 1435 and
            ' midnight as 0. Only the hour and minute of the picker are used.
            Temp1 = (frmModule.dtpSchedulerStartTime1.Value.Hour * 100) + frmModule.dtpSchedulerStartTime1.Value.Minute
            ' Duration uses the same packing, so 2 hours 30 minutes gives 230. The sum is computed
            ' in Decimal and CInt rounds it. CUShort below throws, and the function returns False,
            ' if the packed value is negative or exceeds 65535.
            Temp2 = CInt(((frmModule.udSchedDurationHrs1.Value) * 100) + (frmModule.udSchedDurationMins1.Value))

            Parameter_array_GC1100_R6(15, 0) = CUShort(Temp1)
            Parameter_array_GC1100_R6(16, 0) = CUShort(Temp2)
            Parameter_array_GC1100_R6(17, 0) = CUShort(frmModule.chSchdLoadEn1.CheckState)
            Parameter_array_GC1100_R6(18, 0) = CUShort(frmModule.cbSchedEnable2.CheckState)
            Parameter_array_GC1100_R6(19, 0) = frmModule.cbShedOccur2.SelectedIndex

            ' Same choice as for schedule 1: occurrence index 1 takes the weekday list, and any
            ' other index takes the month-day spin value.
            If Parameter_array_GC1100_R6(19, 0) = 1 Then
                Parameter_array_GC1100_R6(20, 0) = frmModule.cbSchedulerWeekDay2.SelectedIndex
            Else
                Parameter_array_GC1100_R6(20, 0) = CUShort(frmModule.udSchedulerMonthDay2.Value)
            End If

            ' Schedule 2 packs its start time and duration the same way, into rows 21 and 22;
            ' 06:05 becomes 605.
            Temp3 = ((frmModule.dtpSchedulerStartTime2.Value.Hour * 100) + frmModule.dtpSchedulerStartTime2.Value.Minute)
            Temp4 = CInt(((frmModule.udSchedDurationHrs2.Value) * 100) + (frmModule.udSchedDurationMins2.Value))

            Parameter_array_GC1100_R6(21, 0) = CUShort(Temp3)
            Parameter_array_GC1100_R6(22, 0) = CUShort(Temp4)
            Parameter_array_GC1100_R6(23, 0) = CUShort(frmModule.chSchdLoadEn2.CheckState)
            Parameter_array_GC1100_R6(24, 0) = CUShort(frmModule.cbCyclicDGMode.CheckState)

            ' Cyclic off and on times are each scaled by their own row's column-5 factor and
            ' converted with CShort, so the result must lie within -32768 to 32767. For example,
            ' 12 with a factor of 10 stores 120.
            Parameter_array_GC1100_R6(25, 0) = CShort(frmModule.udCyclicDGModeOff.Value * Parameter_array_GC1100_R6(25, 5))
            Parameter_array_GC1100_R6(26, 0) = CShort(frmModule.udCyclicDGModeOn.Value * Parameter_array_GC1100_R6(26, 5))

#End Region

#Region "Digital Inputs Section"

#Region "Digital Input A"

            ' Source is derived from the selected item's text through GetIntegerFromString with 14
            ' as its second argument. Polarity, action and activation instead store list
            ' positions. With no item selected, SelectedItem is Nothing and ToString throws, which
            ' ends the whole function with False.
            Parameter_array_GC1100_R6(27, 0) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 14)    '0x01B
            Parameter_array_GC1100_R6(28, 0) = DigitalInputs.cbDIAPolarity.SelectedIndex                             '0x01C
            Parameter_array_GC1100_R6(29, 0) = DigitalInputs.cbDIAAction.SelectedIndex                               '0x01D
            Parameter_array_GC1100_R6(30, 0) = DigitalInputs.cbDIAActiv.SelectedIndex                                '0x01E
            ' Delay is the spin value times the factor in column 5 of row 31, rounded to a whole
            ' number; a delay of 2.5 with a factor of 10 is stored as 25. A product above 65535 or
            ' below 0 makes CUShort throw.
            Parameter_array_GC1100_R6(31, 0) = CUShort((DigitalInputs.udDIADelay.Value) * Parameter_array_GC1100_R6(31, 5)) '0x01F

#End Region

#Region "Digital Input B"

            ' Inputs B to E repeat input A's layout in consecutive blocks of five rows: source,
            ' polarity, action, activation and scaled delay.
            Parameter_array_GC1100_R6(32, 0) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 14)    '0x020
            Parameter_array_GC1100_R6(33, 0) = DigitalInputs.cbDIBPolarity.SelectedIndex                             '0x021
            Parameter_array_GC1100_R6(34, 0) = DigitalInputs.cbDIBAction.SelectedIndex                               '0x022
            Parameter_array_GC1100_R6(35, 0) = DigitalInputs.cbDIBActiv.SelectedIndex                                '0x023
            Parameter_array_GC1100_R6(36, 0) = CUShort((DigitalInputs.udDIBDelay.Value) * Parameter_array_GC1100_R6(36, 5)) '0x024

#End Region

#Region "Digital Input C"

            Parameter_array_GC1100_R6(37, 0) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 14)    '0x025
            Parameter_array_GC1100_R6(38, 0) = DigitalInputs.cbDICPolarity.SelectedIndex                                 '0x026
            Parameter_array_GC1100_R6(39, 0) = DigitalInputs.cbDICAction.SelectedIndex                                   '0x027
            Parameter_array_GC1100_R6(40, 0) = DigitalInputs.cbDICActiv.SelectedIndex                                    '0x028
            Parameter_array_GC1100_R6(41, 0) = CUShort((DigitalInputs.udDICDelay.Value) * Parameter_array_GC1100_R6(41, 5))     '0x029

#End Region

#Region "Digital Input D"

            Parameter_array_GC1100_R6(42, 0) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 14)    '0x02A
            Parameter_array_GC1100_R6(43, 0) = DigitalInputs.cbDIDPolarity.SelectedIndex                             '0x02B
            Parameter_array_GC1100_R6(44, 0) = DigitalInputs.cbDIDAction.SelectedIndex                               '0x02C
            Parameter_array_GC1100_R6(45, 0) = DigitalInputs.cbDIDActiv.SelectedIndex                                '0x02D
            Parameter_array_GC1100_R6(46, 0) = CUShort((DigitalInputs.udDIDDelay.Value) * Parameter_array_GC1100_R6(46, 5)) '0x02E

#End Region

#Region "Digital Input E"

            Parameter_array_GC1100_R6(47, 0) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 14)
            Parameter_array_GC1100_R6(48, 0) = DigitalInputs.cbDIEPolarity.SelectedIndex                             '0x030
            Parameter_array_GC1100_R6(49, 0) = DigitalInputs.cbDIEAction.SelectedIndex                               '0x031
            Parameter_array_GC1100_R6(50, 0) = DigitalInputs.cbDIEActiv.SelectedIndex                                '0x032
            Parameter_array_GC1100_R6(51, 0) = CUShort((DigitalInputs.udDIEDelay.Value) * Parameter_array_GC1100_R6(51, 5)) '0x033

#End Region

#End Region

#Region "Input Sensors Calibration Section"

#Region "Digital Input F (Configurable Engine Temperature Digital Input)"

            ' The blocks for inputs F and H and the resistive LOP input do not follow on from A to
            ' E. They sit beside their analogue sensor's rows (53-57, 84-88 and 119-123) and keep
            ' the same five-row layout.
            Parameter_array_GC1100_R6(53, 0) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 14)    '0x035
            Parameter_array_GC1100_R6(54, 0) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex                 '0x036
            Parameter_array_GC1100_R6(55, 0) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex                           '0x037
            Parameter_array_GC1100_R6(56, 0) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex                           '0x038
            Parameter_array_GC1100_R6(57, 0) = CUShort(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_GC1100_R6(57, 5))     '0x039

#End Region

#Region "Digital Input H (Configurable Hi Water Temperature digital Input)"

            ' The input H block, rows 84-88, follows directly after the fuel-level source row 83.
            Parameter_array_GC1100_R6(84, 0) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 14)     '0x054
            Parameter_array_GC1100_R6(85, 0) = InputSensorCalib.cbDIHPolarity.SelectedIndex                          '0x055
            Parameter_array_GC1100_R6(86, 0) = InputSensorCalib.cbDIHAction.SelectedIndex                            '0x056
            Parameter_array_GC1100_R6(87, 0) = InputSensorCalib.cbDIHActiv.SelectedIndex                             '0x057
            Parameter_array_GC1100_R6(88, 0) = CUShort(InputSensorCalib.udDIHDelay.Value * Parameter_array_GC1100_R6(88, 5))      '0x058

#End Region

#Region "Low Oil Pressure Resistive Digital Input B"

            ' The resistive LOP input block, rows 119-123, follows its source row 118 and comes
            ' before the LOP limits starting at row 124.
            Parameter_array_GC1100_R6(119, 0) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 14)     '0x077
            Parameter_array_GC1100_R6(120, 0) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex                          '0x078
            Parameter_array_GC1100_R6(121, 0) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex                            '0x079
            Parameter_array_GC1100_R6(122, 0) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex                             '0x07A
            Parameter_array_GC1100_R6(123, 0) = CUShort(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_GC1100_R6(123, 5))    '0x07B

#End Region

#Region "Analogue Oil Pressure/water temperature Source and Calibration Curve Entry Variables"

            ' Rows 52, 83 and 118 hold each analogue sensor's source as a list position, one row
            ' before that sensor's digital-input block.
            Parameter_array_GC1100_R6(52, 0) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex                             '0x034
            Parameter_array_GC1100_R6(83, 0) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex                             '0x053
            Parameter_array_GC1100_R6(118, 0) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex                             '0x076

            ' Engine-temperature limits occupy rows 58-62, between the input F block and the
            ' temperature curve that starts at row 63.
            Parameter_array_GC1100_R6(58, 0) = CUShort(InputSensorCalib.chEngineTempShutdownEnable.CheckState)                          ' 0x03A
            ' These shutdown and warning thresholds each use their own row's column-5 factor. The
            ' S4 and generator warning thresholds further down borrow another row's factor
            ' instead.
            Parameter_array_GC1100_R6(59, 0) = CUShort(InputSensorCalib.udEngineTempShutdownThreshold.Value * Parameter_array_GC1100_R6(59, 5))      ' 0x03B
            Parameter_array_GC1100_R6(60, 0) = CUShort(InputSensorCalib.chEngineTempWarningEnable.CheckState)                           ' 0x03C
            Parameter_array_GC1100_R6(61, 0) = CUShort(InputSensorCalib.udEngineTempWarningThreshold.Value * Parameter_array_GC1100_R6(61, 5))       ' 0x03D
            Parameter_array_GC1100_R6(62, 0) = InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex                             '0x03E

            Parameter_array_GC1100_R6(89, 0) = CUShort(InputSensorCalib.chFlsShutdownEnable.CheckState)                           ' 0x059
            Parameter_array_GC1100_R6(90, 0) = CUShort(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_GC1100_R6(90, 5))               ' 0x05A
            Parameter_array_GC1100_R6(91, 0) = CUShort(InputSensorCalib.chFlsWarningEnable.CheckState)                           ' 0x05B
            Parameter_array_GC1100_R6(92, 0) = CUShort(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_GC1100_R6(92, 5))               ' 0x05C
            ' Fuel capacity and the theft threshold are scaled by their own factors, while the
            ' theft alarm enable is stored from CheckState like the other enables.
            Parameter_array_GC1100_R6(93, 0) = CUShort(InputSensorCalib.udFuelCap.Value * Parameter_array_GC1100_R6(93, 5))               ' 0x05D
            Parameter_array_GC1100_R6(94, 0) = CUShort(InputSensorCalib.chFuelTheftAlarm.CheckState)                         '  0x05E
            Parameter_array_GC1100_R6(95, 0) = CUShort(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_GC1100_R6(95, 5))               ' 0x05F
            Parameter_array_GC1100_R6(96, 0) = InputSensorCalib.cbFuelAction.SelectedIndex                                  ' 0x060
            Parameter_array_GC1100_R6(97, 0) = InputSensorCalib.cbFlsReference.SelectedIndex ' 0x061 Fuel Level Reference 

            Parameter_array_GC1100_R6(124, 0) = CUShort(InputSensorCalib.chLOPShutDownEnable.CheckState)                           'LOP's Variables' 0x07C
            Parameter_array_GC1100_R6(125, 0) = CUShort(InputSensorCalib.udLOPShutDownThreshold.Value * Parameter_array_GC1100_R6(125, 5))        ' 0x07D
            Parameter_array_GC1100_R6(126, 0) = CUShort(InputSensorCalib.chLOPLevelWarningEnable.CheckState)                           ' 0x07E
            Parameter_array_GC1100_R6(127, 0) = CUShort(InputSensorCalib.udLOPWarningThreshold.Value * Parameter_array_GC1100_R6(127, 5))        ' 0x07F
            Parameter_array_GC1100_R6(128, 0) = InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex                             '0x080

            ' Each of the three calibration curves has ten points stored as interleaved pairs,
            ' with x at the even offset and y right after it. LOP uses rows 129-148, engine
            ' temperature 63-82 and fuel level 98-117. For i = 3, the LOP point lands in rows 135
            ' and 136.
            For i = 0 To 9

                ' x values must be whole numbers in the current culture's format. Int32.Parse
                ' throws on decimals, blanks or other text, and a negative x fails in CUShort.
                Parameter_array_GC1100_R6(129 + (2 * i), 0) = CUShort(Int32.Parse(InputSensorCalib.tbLOPx(i).Text))                                      '  0x081 , 0x083 , ....0x093
                ' Commas are replaced with dots before Double.Parse, which reads the text using
                ' the invariant culture. frmMain.CommaConvDot is overwritten on each use and only
                ' carries the most recent field.
                frmMain.CommaConvDot = InputSensorCalib.tbLOPy(i).Text.Replace(Chr(44), Chr(46))
                ' Every LOP y point is scaled by the factor in column 5 of row 130, the first y
                ' row. All ten points therefore share one factor, whatever column 5 of the later
                ' rows holds.
                Parameter_array_GC1100_R6(130 + (2 * i), 0) = CUShort(Double.Parse(frmMain.CommaConvDot, System.Globalization.CultureInfo.InvariantCulture) * Parameter_array_GC1100_R6(130, 5))                   ' 0x082 , 0x084 , .....0x094
                Parameter_array_GC1100_R6(63 + (2 * i), 0) = CUShort(Int32.Parse(InputSensorCalib.tbETx(i).Text))                                      '0x03F , 0x041 , .....0x051
                ' Engine-temperature y values are parsed with the current culture, without comma
                ' replacement, and converted with CShort, so they may be negative. All of them use
                ' row 64's factor.
                Parameter_array_GC1100_R6(64 + (2 * i), 0) = CShort(Double.Parse(InputSensorCalib.tbETy(i).Text) * Parameter_array_GC1100_R6(64, 5))     ' 0x040 , 0x042 ......0x052
                Parameter_array_GC1100_R6(98 + (2 * i), 0) = CUShort(Int32.Parse(InputSensorCalib.tbFLSx(i).Text))                                      ' 0x062 , 0x064 ......0x074
                ' Fuel-level y values also use the current culture and share row 99's factor. They
                ' go through CUShort, so each must scale into 0-65535.
                Parameter_array_GC1100_R6(99 + (2 * i), 0) = CUShort(Double.Parse(InputSensorCalib.tbFLSy(i).Text) * Parameter_array_GC1100_R6(99, 5))     '0x063 , 0x065, .....0x075

            Next

#End Region

#Region "S4 Digital Input G"

            ' Row 149 holds the S4 sensor type by list position, while the curve branch below
            ' compares the selected item's text instead.
            Parameter_array_GC1100_R6(149, 0) = InputSensorCalib.cbS4SensorSelection.SelectedIndex                                                   '0x95
            Parameter_array_GC1100_R6(150, 0) = GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString, 14)             '0x096
            Parameter_array_GC1100_R6(151, 0) = InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex                            '0x097
            Parameter_array_GC1100_R6(152, 0) = InputSensorCalib.cbS4DigitalInputAction.SelectedIndex                            '0x098
            Parameter_array_GC1100_R6(153, 0) = InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex                            '0x099
            Parameter_array_GC1100_R6(154, 0) = CUShort(InputSensorCalib.udS4DigitalInputDelay.Value * Parameter_array_GC1100_R6(154, 5))        '0x09A

            ' Row 155 is the S4 shutdown enable; the S4 thresholds and circuit-fault action follow
            ' in rows 156-159.
            Parameter_array_GC1100_R6(155, 0) = CUShort(InputSensorCalib.chS4ShutdownEnable.CheckState)                 'S4 LOP 0x09B

            ' The S4 thresholds are scaled with the factors of LOP rows 125 and 127, not those of
            ' rows 156 and 158, so S4 and LOP thresholds share one scaling.
            Parameter_array_GC1100_R6(156, 0) = CUShort(InputSensorCalib.udS4ShutdownThreshold.Value * Parameter_array_GC1100_R6(125, 5))        ' 0x09C
            Parameter_array_GC1100_R6(157, 0) = CUShort(InputSensorCalib.chS4WarningEnable.CheckState)                           ' 0x09D
            Parameter_array_GC1100_R6(158, 0) = CUShort(InputSensorCalib.udS4WarningThreshold.Value * Parameter_array_GC1100_R6(127, 5))        ' 0x09E
            Parameter_array_GC1100_R6(159, 0) = InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex                             ' 0x09F
            ' The branch is chosen by the exact text of the selected item, so renaming either list
            ' entry sends the curve to the fallback branch. The 4-20 mA branch normalises commas
            ' in both x and y, parses with the invariant culture and converts x with CShort.
            If (InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor (4-20 mA LOP)") Then

                For i = 0 To 9
                    frmMain.CommaConvDot = InputSensorCalib.tbS4x(i).Text.Replace(Chr(44), Chr(46))
                    ' All ten S4 points use the factors of rows 160 and 161, the first x and y
                    ' rows. Point i goes to rows 160 + 2i and 161 + 2i, up to rows 178 and 179.
                    Parameter_array_GC1100_R6(160 + (2 * i), 0) = CShort(Double.Parse(frmMain.CommaConvDot, System.Globalization.CultureInfo.InvariantCulture) * Parameter_array_GC1100_R6(160, 5))              '  0x0A0,    0x0A2, ... 0x0B2
                    frmMain.CommaConvDot = InputSensorCalib.tbS4y(i).Text.Replace(Chr(44), Chr(46))
                    Parameter_array_GC1100_R6(161 + (2 * i), 0) = CShort(Double.Parse(frmMain.CommaConvDot, System.Globalization.CultureInfo.InvariantCulture) * Parameter_array_GC1100_R6(161, 5))              '  0x0A1,   0x0A3,  .....0x0B3

                Next

            ElseIf (InputSensorCalib.cbS4SensorSelection.SelectedItem = "LOP (0-5V) Sensor") Then

                For i = 0 To 9
                    ' The 0-5 V branch parses with the current culture and no comma replacement.
                    ' Here x goes through CUShort and must scale to a non-negative value, while y
                    ' goes through CShort.
                    Parameter_array_GC1100_R6(160 + (2 * i), 0) = CUShort(Double.Parse(InputSensorCalib.tbS4x(i).Text) * Parameter_array_GC1100_R6(160, 5))        '  0x0A0,    0x0A2, ... 0x0B2
                    Parameter_array_GC1100_R6(161 + (2 * i), 0) = CShort(Double.Parse(InputSensorCalib.tbS4y(i).Text) * Parameter_array_GC1100_R6(161, 5))        '  0x0A1,   0x0A3,  .....0x0B3

                Next

            Else
                ' For any other sensor type, each of the ten points gets the fixed pair 40 and
                ' 100. These are written unscaled and the text boxes are ignored.
                For i = 0 To 9
                    Parameter_array_GC1100_R6(160 + (2 * i), 0) = 40        '  0x0A0,    0x0A2, ... 0x0B2
                    Parameter_array_GC1100_R6(161 + (2 * i), 0) = 100        '  0x0A1,   0x0A3,  .....0x0B3

                Next
            End If

#End Region

#End Region

#Region "Digital Outputs Section"

            ' Outputs A to F each take two rows, source then polarity, in rows 180 to 191. Sources
            ' are derived from item text with 101 as GetIntegerFromString's second argument, and
            ' polarities with 167.
            Parameter_array_GC1100_R6(180, 0) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 101)                                    ' 0xB4 
            Parameter_array_GC1100_R6(181, 0) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)                                           ' 0xB5 
            Parameter_array_GC1100_R6(182, 0) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 101)                                 ' 0xB6 
            Parameter_array_GC1100_R6(183, 0) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)
            Parameter_array_GC1100_R6(184, 0) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 101)                                  ' 0xB8 
            Parameter_array_GC1100_R6(185, 0) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
            Parameter_array_GC1100_R6(186, 0) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 101)                                      ' 0xBA 
            Parameter_array_GC1100_R6(187, 0) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)
            Parameter_array_GC1100_R6(188, 0) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 101)                                   ' 0xBC 
            Parameter_array_GC1100_R6(189, 0) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)
            Parameter_array_GC1100_R6(190, 0) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 101)                                       ' 0xBE 
            Parameter_array_GC1100_R6(191, 0) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)

            ' Timer rows 192-209 follow the general rule: the spin value times the row's own
            ' column-5 factor, rounded, which must fit 0-65535 or the function returns False.
            Parameter_array_GC1100_R6(192, 0) = CUShort(frmTimers.udCrankTime.Value * Parameter_array_GC1100_R6(192, 5))          '0x0C0
            Parameter_array_GC1100_R6(193, 0) = CUShort(frmTimers.udCrankRest.Value * Parameter_array_GC1100_R6(193, 5))          ' 0x0C1
            Parameter_array_GC1100_R6(194, 0) = CUShort(frmTimers.udManStartDelay.Value * Parameter_array_GC1100_R6(194, 5))      ' 0x0C2
            Parameter_array_GC1100_R6(195, 0) = CUShort(frmTimers.udAutoStartDelay.Value * Parameter_array_GC1100_R6(195, 5))      ' 0x0C3
            Parameter_array_GC1100_R6(196, 0) = CUShort(frmTimers.udMonOn.Value * Parameter_array_GC1100_R6(196, 5))                  ' 0x0C4
            Parameter_array_GC1100_R6(197, 0) = CUShort(frmTimers.udMainsTrans.Value * Parameter_array_GC1100_R6(197, 5))          ' 0x0C5
            Parameter_array_GC1100_R6(198, 0) = CUShort(frmTimers.udGenTrans.Value * Parameter_array_GC1100_R6(198, 5))              '0x0C6
            Parameter_array_GC1100_R6(199, 0) = CUShort(frmTimers.udWarmUpDelay.Value * Parameter_array_GC1100_R6(199, 5))      '#21 critical 0x0C7
            Parameter_array_GC1100_R6(200, 0) = CUShort(frmTimers.udReturnDelay.Value * Parameter_array_GC1100_R6(200, 5))      '0x0C8
            Parameter_array_GC1100_R6(201, 0) = CUShort(frmTimers.udCoolTime.Value * Parameter_array_GC1100_R6(201, 5))              '0x0C9

            Parameter_array_GC1100_R6(202, 0) = CUShort(frmTimers.udFailStop.Value * Parameter_array_GC1100_R6(202, 5))          '0x0CA
            Parameter_array_GC1100_R6(203, 0) = CUShort(frmTimers.udStopSol.Value * Parameter_array_GC1100_R6(203, 5))              '0x0CB
            Parameter_array_GC1100_R6(204, 0) = CUShort(frmTimers.udTransTime.Value * Parameter_array_GC1100_R6(204, 5))          '0x0CC

            Parameter_array_GC1100_R6(205, 0) = CUShort(frmTimers.udPowerSave.Value * Parameter_array_GC1100_R6(205, 5))          '0x0CD
            Parameter_array_GC1100_R6(206, 0) = CUShort(frmTimers.udPageDisplay.Value * Parameter_array_GC1100_R6(206, 5))          '0x0CE
            Parameter_array_GC1100_R6(207, 0) = CUShort(frmTimers.udDeepSleep.Value * Parameter_array_GC1100_R6(207, 5))          '0x0CF

            Parameter_array_GC1100_R6(208, 0) = CUShort(frmTimers.udAudAlarm.Value * Parameter_array_GC1100_R6(208, 5))      '0x0D0
            Parameter_array_GC1100_R6(209, 0) = CUShort(frmTimers.udTestMode.Value * Parameter_array_GC1100_R6(209, 5))          '0x0D1

#End Region

#Region "Generator Section"

            ' The alternator-fitted flag is written only when exactly one of the two radio buttons
            ' is checked. If neither is checked, row 210 column 0 keeps whatever it held before.
            If (frmGenerator.rbAltFitYes.Checked = True) And (frmGenerator.rbAltFitNo.Checked = False) Then      '0xD2
                Parameter_array_GC1100_R6(210, 0) = 1
            ElseIf (frmGenerator.rbAltFitNo.Checked = True) And (frmGenerator.rbAltFitYes.Checked = False) Then
                Parameter_array_GC1100_R6(210, 0) = 0
            End If

            ' Pole count is stored as a list position, so its meaning depends on the order of the
            ' items in cbPoles.
            Parameter_array_GC1100_R6(211, 0) = frmGenerator.cbPoles.SelectedIndex                                              '0xD3

            Parameter_array_GC1100_R6(212, 0) = frmGenerator.cbACSys.SelectedIndex                                              '0xD4
            Parameter_array_GC1100_R6(213, 0) = CUShort(frmGenerator.udLoadVolt.Value * Parameter_array_GC1100_R6(213, 5))             '0xD5
            Parameter_array_GC1100_R6(214, 0) = CUShort(frmGenerator.udLoadFreq.Value * Parameter_array_GC1100_R6(214, 5))             ' 0xD6
            Parameter_array_GC1100_R6(215, 0) = CUShort(frmGenerator.chAltPhRevDetection.CheckState)                                   '0xD7
            Parameter_array_GC1100_R6(216, 0) = frmGenerator.cbDGPhaseRotAct.SelectedIndex                                          '0xD8

            Parameter_array_GC1100_R6(217, 0) = CUShort(frmGenerator.cbLMAutoLoadTfr.CheckState)                                   '0xD9

            Parameter_array_GC1100_R6(218, 0) = CUShort(frmGenerator.chUVShut.CheckState)                                                '0xDA
            Parameter_array_GC1100_R6(219, 0) = CUShort(frmGenerator.udUVShutTh.Value * Parameter_array_GC1100_R6(219, 5))               ' 0xDB
            Parameter_array_GC1100_R6(220, 0) = CUShort(frmGenerator.chUVWar.CheckState)                                                 ' 0xDC
            ' Each generator warning threshold borrows its shutdown row's factor. The UV warning
            ' in row 221 uses row 219's, OV 225 uses 223's, UF 229 uses 227's and OF 233 uses
            ' 231's.
            Parameter_array_GC1100_R6(221, 0) = CUShort(frmGenerator.udUVWarTh.Value * Parameter_array_GC1100_R6(219, 5))               ' 0xDD
            Parameter_array_GC1100_R6(222, 0) = CUShort(frmGenerator.chOVShut.CheckState)                                                 ' 0xDE
            Parameter_array_GC1100_R6(223, 0) = CUShort(frmGenerator.udOVShutTh.Value * Parameter_array_GC1100_R6(223, 5))                ' 0xDF
            Parameter_array_GC1100_R6(224, 0) = CUShort(frmGenerator.chOVWar.CheckState)                                                  ' 0xE0
            Parameter_array_GC1100_R6(225, 0) = CUShort(frmGenerator.udOVWarTh.Value * Parameter_array_GC1100_R6(223, 5))                ' 0xE1
            Parameter_array_GC1100_R6(226, 0) = CUShort(frmGenerator.chUFShut.CheckState)                                                 ' 0xE2
            Parameter_array_GC1100_R6(227, 0) = CUShort(frmGenerator.udUFShutTh.Value * Parameter_array_GC1100_R6(227, 5))                ' 0xE3
            Parameter_array_GC1100_R6(228, 0) = CUShort(frmGenerator.chUFWar.CheckState)                                                  ' 0xE4
            Parameter_array_GC1100_R6(229, 0) = CUShort(frmGenerator.udUFWarTh.Value * Parameter_array_GC1100_R6(227, 5))                ' 0xE5
            Parameter_array_GC1100_R6(230, 0) = CUShort(frmGenerator.chOFShut.CheckState)                                                 ' 0xE6
            Parameter_array_GC1100_R6(231, 0) = CUShort(frmGenerator.udOFShutTh.Value * Parameter_array_GC1100_R6(231, 5))                ' 0xE7
            Parameter_array_GC1100_R6(232, 0) = CUShort(frmGenerator.chOFWar.CheckState)                                                  ' 0xE8
            Parameter_array_GC1100_R6(233, 0) = CUShort(frmGenerator.udOFWarTh.Value * Parameter_array_GC1100_R6(231, 5))                ' 0xE9
            Parameter_array_GC1100_R6(234, 0) = CUShort(frmGenerator.udCTPri.Value * Parameter_array_GC1100_R6(234, 5))                   ' 0xEA
            Parameter_array_GC1100_R6(235, 0) = frmGenerator.cbOCAction.SelectedIndex                                                  ' 0xEB
            Parameter_array_GC1100_R6(236, 0) = CUShort(frmGenerator.udOCTh.Value * Parameter_array_GC1100_R6(236, 5))                   ' 0xEC
            Parameter_array_GC1100_R6(237, 0) = CUShort(frmGenerator.udOCDelay.Value * Parameter_array_GC1100_R6(237, 5))                ' 0xED
            Parameter_array_GC1100_R6(238, 0) = CUShort(frmGenerator.udCTCalibFac.Value * Parameter_array_GC1100_R6(238, 5))              ' 0xEE
            Parameter_array_GC1100_R6(239, 0) = frmGenerator.cbCTLocation.SelectedIndex                                                  ' 0xEF
            Parameter_array_GC1100_R6(240, 0) = CUShort(frmGenerator.udGenRate.Value * Parameter_array_GC1100_R6(240, 5))                ' 0xF0
            Parameter_array_GC1100_R6(241, 0) = frmGenerator.cbOLAction.SelectedIndex                                                  ' 0xF1
            Parameter_array_GC1100_R6(242, 0) = CUShort(frmGenerator.udLoadMonTh.Value * Parameter_array_GC1100_R6(242, 5))               ' 0xF2
            Parameter_array_GC1100_R6(243, 0) = CUShort(frmGenerator.udOLDelay.Value * Parameter_array_GC1100_R6(243, 5))                  ' 0xF3
            Parameter_array_GC1100_R6(244, 0) = frmGenerator.cbLoadUnbalAction1.SelectedIndex                                          ' 0xF4
            Parameter_array_GC1100_R6(245, 0) = CUShort(frmGenerator.udLoadUnbalTh1.Value * Parameter_array_GC1100_R6(245, 5))           ' 0xF5
            Parameter_array_GC1100_R6(246, 0) = CUShort(frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_GC1100_R6(246, 5))         ' 0xF6
            'ID#27
            Parameter_array_GC1100_R6(247, 0) = CUShort(frmGenerator.chExtOLTripEn.CheckState)
            ' The external overload trip enable in row 247 is stored from CheckState, and this
            ' threshold is scaled by row 248's own factor.
            Parameter_array_GC1100_R6(248, 0) = CUShort(frmGenerator.udExtOLTripThresh.Value * Parameter_array_GC1100_R6(248, 5))         ' 0xF8


#End Region

#Region "Mains Section"

            Parameter_array_GC1100_R6(249, 0) = CUShort(frmMains.chMainsMonEn.CheckState)                                                                              ' 0xF9
            Parameter_array_GC1100_R6(250, 0) = frmMains.cbMainsSys11.SelectedIndex                                                                  '  0xFA
            Parameter_array_GC1100_R6(251, 0) = CUShort(frmMains.cbMainsPhRevDetection.CheckState)                                                               '0xFB
            Parameter_array_GC1100_R6(252, 0) = frmMains.cbMainsPhaseRotAct.SelectedIndex                                                                    ' 0xFC
            Parameter_array_GC1100_R6(253, 0) = CUShort(frmMains.chMainsPartialHealthyDetect.CheckState)                                                        ' 0xFD
            Parameter_array_GC1100_R6(254, 0) = CUShort(frmMains.chUVEnable.CheckState)                                                                        ' 0xFE
            ' Each mains trip and return pair is scaled by the other row's column-5 factor: row
            ' 255 by row 256's, row 256 by row 255's, and likewise for 258/259, 261/262 and
            ' 264/265. The result matches own-row scaling only when the two factors in a pair are
            ' equal.
            Parameter_array_GC1100_R6(255, 0) = CUShort(frmMains.udUVTrip.Value * Parameter_array_GC1100_R6(256, 5))                                               ' 0xFF
            Parameter_array_GC1100_R6(256, 0) = CUShort(frmMains.udUVReturn.Value * Parameter_array_GC1100_R6(255, 5))                                             ' 0x100
            Parameter_array_GC1100_R6(257, 0) = CUShort(frmMains.chOVEnable.CheckState)                                                                            ' 0x101
            Parameter_array_GC1100_R6(258, 0) = CUShort(frmMains.udOVTrip.Value * Parameter_array_GC1100_R6(259, 5))                                               ' 0x102
            Parameter_array_GC1100_R6(259, 0) = CUShort(frmMains.udOVReturn.Value * Parameter_array_GC1100_R6(258, 5))                                             ' 0x103
            Parameter_array_GC1100_R6(260, 0) = CUShort(frmMains.chUFEnable.CheckState)                                                                           ' 0x104
            Parameter_array_GC1100_R6(261, 0) = CUShort(frmMains.udUFTrip.Value * Parameter_array_GC1100_R6(262, 5))                                              ' 0x105
            Parameter_array_GC1100_R6(262, 0) = CUShort(frmMains.udUFReturn.Value * Parameter_array_GC1100_R6(261, 5))                                            ' 0x106
            Parameter_array_GC1100_R6(263, 0) = CUShort(frmMains.chOFEnable.CheckState)                                                                           ' 0x107
            Parameter_array_GC1100_R6(264, 0) = CUShort(frmMains.udOFTrip.Value * Parameter_array_GC1100_R6(265, 5))                                              ' 0x108
            Parameter_array_GC1100_R6(265, 0) = CUShort(frmMains.udOFReturn.Value * Parameter_array_GC1100_R6(264, 5))                                            ' 0x109

#End Region

#Region "Engine Section"

            ' Start attempts and the other engine spin values are scaled by their own row's
            ' factor, while the action lists in rows 286, 289 and 292 store list positions.
            Parameter_array_GC1100_R6(266, 0) = CUShort(frmEngine.udStartAttempts.Value * Parameter_array_GC1100_R6(266, 5))          ' 0x10A
            Parameter_array_GC1100_R6(267, 0) = CUShort(frmEngine.chDisOil.CheckState)                                                                                       ' 0x10B
            Parameter_array_GC1100_R6(268, 0) = CUShort(frmEngine.udDisOilTh.Value * Parameter_array_GC1100_R6(268, 5))                   ' 0x10C
            Parameter_array_GC1100_R6(269, 0) = CUShort(frmEngine.chPresMonStartSwitch.CheckState)                                                      ' 0x10D
            Parameter_array_GC1100_R6(270, 0) = CUShort(frmEngine.chPresMonStartSensor.CheckState)                                                       ' 0x10E
            Parameter_array_GC1100_R6(271, 0) = CUShort(frmEngine.chDisOilSwitch.CheckState)                                                                       ' 0x10F
            Parameter_array_GC1100_R6(272, 0) = CUShort(frmEngine.udPresTranTime.Value * Parameter_array_GC1100_R6(272, 5))                ' 0x110
            Parameter_array_GC1100_R6(273, 0) = CUShort(frmEngine.udDisFreq.Value * Parameter_array_GC1100_R6(273, 5))                      ' 0x111
            Parameter_array_GC1100_R6(274, 0) = CUShort(frmEngine.udDisSpeed.Value * Parameter_array_GC1100_R6(274, 5))                     ' 0x112

            Parameter_array_GC1100_R6(275, 0) = CUShort(frmEngine.cbChrgAltVolten.CheckState)                                                 ' 0x113
            Parameter_array_GC1100_R6(276, 0) = CUShort(frmEngine.udChrgAltVoltThresh.Value * Parameter_array_GC1100_R6(276, 5))       ' 0x114

            Parameter_array_GC1100_R6(277, 0) = frmEngine.cbEngineSpeed.SelectedIndex                    ' 0x115
            Parameter_array_GC1100_R6(278, 0) = CUShort(frmEngine.udTeeth.Value * Parameter_array_GC1100_R6(278, 5))                       ' 0x116
            Parameter_array_GC1100_R6(279, 0) = CUShort(frmEngine.udWpointFreq.Value * Parameter_array_GC1100_R6(279, 5))

            ' Speed limits occupy rows 280-285. Only under-speed has an enable row; the over-speed
            ' threshold, delay and second limit are stored without one.
            Parameter_array_GC1100_R6(280, 0) = CUShort(frmEngine.chUSShut.CheckState)                                                                             ' 0x118
            Parameter_array_GC1100_R6(281, 0) = CUShort(frmEngine.udUSShutTh.Value * Parameter_array_GC1100_R6(281, 5))                 ' 0x119
            Parameter_array_GC1100_R6(282, 0) = CUShort(frmEngine.udUSShutDelay.Value * Parameter_array_GC1100_R6(282, 5))                 ' 0x11A
            Parameter_array_GC1100_R6(283, 0) = CUShort(frmEngine.udOSShutTh.Value * Parameter_array_GC1100_R6(283, 5))                     ' 0x11B
            Parameter_array_GC1100_R6(284, 0) = CUShort(frmEngine.udOSShutDelay.Value * Parameter_array_GC1100_R6(284, 5))                ' 0x11C

            Parameter_array_GC1100_R6(285, 0) = CUShort(frmEngine.udOvrSpdLmit2.Value * Parameter_array_GC1100_R6(285, 5))

            Parameter_array_GC1100_R6(286, 0) = frmEngine.cbLowBatAction.SelectedIndex
            Parameter_array_GC1100_R6(287, 0) = CUShort(frmEngine.udLowBatTh.Value * Parameter_array_GC1100_R6(287, 5))                   ' 0x11F
            Parameter_array_GC1100_R6(288, 0) = CUShort(frmEngine.udLowBatDelay.Value * Parameter_array_GC1100_R6(288, 5))                    ' 0x120

            Parameter_array_GC1100_R6(289, 0) = frmEngine.cbHighBatAction.SelectedIndex                                     ' 0x121
            Parameter_array_GC1100_R6(290, 0) = CUShort(frmEngine.udHighBatTh.Value * Parameter_array_GC1100_R6(290, 5))                  ' 0x122
            Parameter_array_GC1100_R6(291, 0) = CUShort(frmEngine.udHighBatDelay.Value * Parameter_array_GC1100_R6(291, 5))                  '  0x123

            Parameter_array_GC1100_R6(292, 0) = frmEngine.cbCAAction.SelectedIndex                                 '  0x124
            Parameter_array_GC1100_R6(293, 0) = CUShort(frmEngine.udCAFailTh.Value * Parameter_array_GC1100_R6(293, 5))                    ' 0x125
            Parameter_array_GC1100_R6(294, 0) = CUShort(frmEngine.udCADelay.Value * Parameter_array_GC1100_R6(294, 5))                     '  0x126

            Parameter_array_GC1100_R6(295, 0) = CUShort(frmEngine.udPHTime.Value * Parameter_array_GC1100_R6(295, 5))                   '0x127
            Parameter_array_GC1100_R6(296, 0) = CUShort(frmEngine.chPHTempEn.CheckState)                                                                 '  0x128
            Parameter_array_GC1100_R6(297, 0) = CUShort(frmEngine.udPHTemp.Value * Parameter_array_GC1100_R6(297, 5))                     ' 0x129

#End Region

#Region "Maintenance Section"

            Parameter_array_GC1100_R6(298, 0) = frmMaintenance.cbMnanceAction.SelectedIndex

            Parameter_array_GC1100_R6(299, 0) = CUShort(frmMaintenance.udMnanceHrsValue.Value * Parameter_array_GC1100_R6(299, 5))
            ' The service due date is split into three rows, day, month and year, each multiplied
            ' by its own column-5 factor. The time of day in the picker is not used.
            Parameter_array_GC1100_R6(300, 0) = CUShort(frmMaintenance.dpMnanceSerDueDate.Value.Day * Parameter_array_GC1100_R6(300, 5))
            Parameter_array_GC1100_R6(301, 0) = CUShort(frmMaintenance.dpMnanceSerDueDate.Value.Month * Parameter_array_GC1100_R6(301, 5))
            Parameter_array_GC1100_R6(302, 0) = CUShort(frmMaintenance.dpMnanceSerDueDate.Value.Year * Parameter_array_GC1100_R6(302, 5))

#End Region

#Region "Governor"

#Region "Shares"

            ' Governor rows 303-330 follow the general rules: list positions for activation,
            ' direction and set-speed selection, and scaled spin values for everything else.
            Parameter_array_GC1100_R6(303, 0) = frmGovernor.cbGovActApp.SelectedIndex                                  'Governor Activation 0x12F
            Parameter_array_GC1100_R6(304, 0) = CUShort(frmGovernor.udActSpeed1.Value * Parameter_array_GC1100_R6(304, 5))
            Parameter_array_GC1100_R6(305, 0) = frmGovernor.cbActDir1.SelectedIndex

            Parameter_array_GC1100_R6(306, 0) = CUShort(frmGovernor.udCrankBoost1.Value * Parameter_array_GC1100_R6(306, 5))               ' 0x132

            Parameter_array_GC1100_R6(307, 0) = CUShort(frmGovernor.udInitLowSpdDelay.Value * Parameter_array_GC1100_R6(307, 5))           ' 0x133

            Parameter_array_GC1100_R6(308, 0) = CUShort(frmGovernor.udInitLowSpd.Value * Parameter_array_GC1100_R6(308, 5))               ' 0x134
            Parameter_array_GC1100_R6(309, 0) = CUShort(frmGovernor.udPidTrigSpd.Value * Parameter_array_GC1100_R6(309, 5))                ' 0x135
            Parameter_array_GC1100_R6(310, 0) = CUShort(frmGovernor.udRampUpTime.Value * Parameter_array_GC1100_R6(310, 5))                 ' 0x136
            Parameter_array_GC1100_R6(311, 0) = CUShort(frmGovernor.udPIDOnTime.Value * Parameter_array_GC1100_R6(311, 5))                  ' 0x137
            Parameter_array_GC1100_R6(312, 0) = frmGovernor.cbSetSpeedSel1.SelectedIndex                                                 ' 0x138
            Parameter_array_GC1100_R6(313, 0) = CUShort(frmGovernor.udDroop1.Value * Parameter_array_GC1100_R6(313, 5))                                          '0x139

            ' The generator set speed closes the shared block at row 314. The generator and engine
            ' PID sets follow in rows 315-321 and 322-330.
            Parameter_array_GC1100_R6(314, 0) = CUShort(frmGovernor.udGenSetSpeed.Value * Parameter_array_GC1100_R6(314, 5))

#End Region

#Region "Generator set"

            ' PID gains, dither and load and unload factors become whole numbers after scaling, so
            ' any precision finer than one step of the row's factor is lost in rounding. A gain of
            ' 0.25 with a factor of 100 becomes 25.
            Parameter_array_GC1100_R6(315, 0) = CUShort(frmGovernor.udGenPIDKp.Value * Parameter_array_GC1100_R6(315, 5))
            Parameter_array_GC1100_R6(316, 0) = CUShort(frmGovernor.udGenPIDKi.Value * Parameter_array_GC1100_R6(316, 5))
            Parameter_array_GC1100_R6(317, 0) = CUShort(frmGovernor.udGenPIDKd.Value * Parameter_array_GC1100_R6(317, 5))
            Parameter_array_GC1100_R6(318, 0) = CUShort(frmGovernor.udGenDither.Value * Parameter_array_GC1100_R6(318, 5))
            Parameter_array_GC1100_R6(319, 0) = CUShort(frmGovernor.udGenGSTrigger.Value * Parameter_array_GC1100_R6(319, 5))                   '0x13f
            Parameter_array_GC1100_R6(320, 0) = CUShort(frmGovernor.udGenLoadFact.Value * Parameter_array_GC1100_R6(320, 5))                 '0x140
            Parameter_array_GC1100_R6(321, 0) = CUShort(frmGovernor.udGenUnloadFact.Value * Parameter_array_GC1100_R6(321, 5))

#End Region

#Region "Engine Set"

            ' The engine set repeats the generator set's parameters in rows 322-329, and row 330
            ' adds the run steps.
            Parameter_array_GC1100_R6(322, 0) = CUShort(frmGovernor.udEngSetSpeed.Value * Parameter_array_GC1100_R6(322, 5))
            Parameter_array_GC1100_R6(323, 0) = CUShort(frmGovernor.udEngPIDKp.Value * Parameter_array_GC1100_R6(323, 5))
            Parameter_array_GC1100_R6(324, 0) = CUShort(frmGovernor.udEngPIDKi.Value * Parameter_array_GC1100_R6(324, 5))
            Parameter_array_GC1100_R6(325, 0) = CUShort(frmGovernor.udEngPIDKd.Value * Parameter_array_GC1100_R6(325, 5))             '0x145

            Parameter_array_GC1100_R6(326, 0) = CUShort(frmGovernor.udEngDither.Value * Parameter_array_GC1100_R6(326, 5))                  '0x146
            Parameter_array_GC1100_R6(327, 0) = CUShort(frmGovernor.udEngGSTrigger.Value * Parameter_array_GC1100_R6(327, 5))                  '0x147
            Parameter_array_GC1100_R6(328, 0) = CUShort(frmGovernor.udEngLoadFact.Value * Parameter_array_GC1100_R6(328, 5))                                    '0x148
            Parameter_array_GC1100_R6(329, 0) = CUShort(frmGovernor.udEngUnloadFact.Value * Parameter_array_GC1100_R6(329, 5))                                  '0x149

            Parameter_array_GC1100_R6(330, 0) = CUShort(frmGovernor.udRunSteps.Value * Parameter_array_GC1100_R6(330, 5))

#End Region


#End Region



            ' All ten name slots are reset to blanks first, so a name from an earlier call cannot
            ' survive into this one.
            For n = 0 To 9
                Aux_Inputs_Strings32(n) = "                                "
            Next

            ' Length / 2 gives a Double that is rounded when stored in the Integer Temp1, and 16
            ' minus it gives the insert position. With a 32-character blank this is 16 - 16 = 0,
            ' so each name is left-aligned.
            Temp1 = Aux_Inputs_Strings32(0).ToString.Length / 2
            Temp1 = 16 - Temp1
            ' Removing as many blanks as the name has characters and then inserting the name keeps
            ' the slot at its original length, padded with trailing spaces. A name longer than the
            ' remaining characters makes Remove throw and the function return False. An empty name
            ' leaves the slot blank.
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Remove(Temp1, DigitalInputs.tbDIAName.Text.Length)
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Insert(Temp1, DigitalInputs.tbDIAName.Text)

            ' Slots 0 to 4 take the names of digital inputs A to E in order.
            Temp1 = Aux_Inputs_Strings32(1).ToString.Length / 2
            Temp1 = 16 - Temp1
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Remove(Temp1, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Insert(Temp1, DigitalInputs.tbDIBName.Text)

            Temp1 = Aux_Inputs_Strings32(2).ToString.Length / 2
            Temp1 = 16 - Temp1
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Remove(Temp1, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Insert(Temp1, DigitalInputs.tbDICName.Text)

            Temp1 = Aux_Inputs_Strings32(3).ToString.Length / 2
            Temp1 = 16 - Temp1
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Remove(Temp1, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Insert(Temp1, DigitalInputs.tbDIDName.Text)

            Temp1 = Aux_Inputs_Strings32(4).ToString.Length / 2
            Temp1 = 16 - Temp1
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Remove(Temp1, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Insert(Temp1, DigitalInputs.tbDIEName.Text)

            'Input sensor Calibaration
            Temp1 = Aux_Inputs_Strings32(5).ToString.Length / 2
            ' Slot 5 takes the DIF name and slot 6 the engine-temperature input name, both from
            ' InputSensorCalib.
            Temp1 = 16 - Temp1
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Remove(Temp1, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Insert(Temp1, InputSensorCalib.tbDIFName.Text)
            Temp1 = Aux_Inputs_Strings32(6).ToString.Length / 2
            Temp1 = 16 - Temp1
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Remove(Temp1, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Insert(Temp1, InputSensorCalib.tbEngTempDIName.Text)

            'DI H
            Temp1 = Aux_Inputs_Strings32(7).ToString.Length / 2
            ' Slot 7 holds the DI H name, and slot 8 below holds the S4 input name.
            Temp1 = 16 - Temp1
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Remove(Temp1, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Insert(Temp1, InputSensorCalib.tbDIHName.Text)
            'DI G
            Temp1 = Aux_Inputs_Strings32(8).ToString.Length / 2
            Temp1 = 16 - Temp1
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Remove(Temp1, InputSensorCalib.tbS4DigitalInputName.Text.Length)
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Insert(Temp1, InputSensorCalib.tbS4DigitalInputName.Text)

            'Profile ID
            Temp1 = Aux_Inputs_Strings32(9).ToString.Length / 2
            ' Slot 9 carries the profile ID from frmModule, padded the same way as the input
            ' names.
            Temp1 = 16 - Temp1
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Remove(Temp1, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Insert(Temp1, frmModule.tbProfileId.Text)

            ' Reached only after every row and all ten slots are written.
            Return True

        Catch ex As Exception

            ' The caught exception is neither logged nor rethrown, and its message is dropped;
            ' False is the only signal the caller gets.
            Return False

        End Try

    End Function

#End Region

#End Region

End Module
