Partial Module M_GC500__R2
    ''' <summary>
    ''' Copies every screen setting into column 0 of the parameter table and returns True. Any
    ''' exception returns False, but rows written before the failure keep their new values, so the
    ''' table can be left half updated. Numeric settings are multiplied by the factor stored in
    ''' column 5 of their own row before conversion.
    ''' </summary>
    Public Function FinaliseConfiguration_GC500_R2() As Boolean
        ' Every statement sits inside this Try, and the screens are read in a fixed order:
        ' frmModule, DigitalInputs, InputSensorCalib, frmOutputs, frmTimers, frmGenerator,
        ' frmMains, frmEngine, frmMaintenance, frmGovernor. A throw on one screen therefore leaves
        ' the rows of every later screen, and all Aux_Inputs_Strings fields, with their previous
        ' values.
        Try
            ' UInt16 counter used only by the Aux_Inputs_Strings loop. The curve loops declare
            ' their own Integer k.
            Dim i As UInt16
            ' The four schedule locals start at 0 and are recomputed from the pickers on every
            ' call, so nothing carries over from one call to the next.
            Dim SchedDuration1 As Integer = 0
            Dim SchedStartTime1 As Integer = 0
            Dim SchedDuration2 As Integer = 0
            Dim SchedStartTime2 As Integer = 0
            ' Declared Integer, so the Double produced by Length / 2 is rounded when stored. With
            ' the fixed 20-character field the quotient is exactly 10.
            Dim str_position As Integer

            ' Reading SelectedIndex never throws. With nothing selected it yields -1, and that -1
            ' is what this assignment receives. Every SelectedIndex row depends on the order of
            ' the list items, so reordering a list changes the stored codes.
            Parameter_array_GC500_R2(0, 0) = frmModule.cbPowerOnMode.SelectedIndex

            ' CheckState converts to 0 for unchecked, 1 for checked and 2 for indeterminate.
            ' Three-state checkboxes can therefore store 2.
            Parameter_array_GC500_R2(1, 0) = Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)
            ' Rows 1 to 4 and row 7 follow the CheckState rule above, so a plain checked box
            ' stores 1 and an unchecked one stores 0.
            Parameter_array_GC500_R2(2, 0) = Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState)
            Parameter_array_GC500_R2(3, 0) = Convert.ToUInt16(frmModule.chHistogramEn.CheckState)
            Parameter_array_GC500_R2(4, 0) = Convert.ToUInt16(frmModule.chAutoClearWarningEnable.CheckState)
            ' The language is stored as the position of the selection in the list. For example,
            ' the third item gives 2.
            Parameter_array_GC500_R2(5, 0) = frmModule.cbLanguage.SelectedIndex
            ' The up-down Value is a Decimal. ToInt16 rounds it half to even and throws outside
            ' -32768 to 32767, which ends the method with False.
            Parameter_array_GC500_R2(6, 0) = Convert.ToInt16(frmModule.udContrast.Value)
            Parameter_array_GC500_R2(7, 0) = Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)
            ' Stored as a list position. Rows 9 to 11 are written right after it from udMBSlave,
            ' cbMBBaudrate and cbParityBit.
            Parameter_array_GC500_R2(8, 0) = frmModule.cbCommMode.SelectedIndex
            ' Val reads the leading number from the text and returns 0 for text that has none, so
            ' this line does not throw on bad input. CInt then rounds to the nearest integer.
            Parameter_array_GC500_R2(9, 0) = CInt(Val(frmModule.udMBSlave.Text))
            ' The baud rate is stored as a list position and not as a rate, so index 0 means
            ' whatever the first list item is.
            Parameter_array_GC500_R2(10, 0) = frmModule.cbMBBaudrate.SelectedIndex
            Parameter_array_GC500_R2(11, 0) = frmModule.cbParityBit.SelectedIndex
            ' Rows 12 to 17 hold schedule 1. Rows 18 to 23 repeat the same layout for schedule 2,
            ' six rows later.
            Parameter_array_GC500_R2(12, 0) = Convert.ToUInt16(frmModule.cbSchedEnable1.CheckState)

            ' Must be written before the If that follows, because that test reads the value
            ' already stored in row 13, not the combo box.
            Parameter_array_GC500_R2(13, 0) = frmModule.cbShedOccur1.SelectedIndex
            ' When the occurrence selection is 1, row 14 holds the weekday list index. Otherwise
            ' it holds the month-day number from the up-down control, so row 14 means different
            ' things depending on row 13.
            If Parameter_array_GC500_R2(13, 0) = 1 Then
                ' Weekday list position. For example, the first item gives 0.
                Parameter_array_GC500_R2(14, 0) = frmModule.cbSchedulerWeekDay1.SelectedIndex
            Else
                ' The month-day Decimal is converted with half-to-even rounding. A negative value
                ' or one above 65535 throws.
                Parameter_array_GC500_R2(14, 0) = Convert.ToUInt16(frmModule.udSchedulerMonthDay1.Value)
            End If

            ' Start time is packed as hours * 100 + minutes, so 14:35 becomes 1435. The largest
            ' value, 2359, fits in UInt16.
            SchedStartTime1 = (frmModule.dtpSchedulerStartTime1.Value.Hour * 100) + frmModule.dtpSchedulerStartTime1.Value.Minute
            ' Duration uses the same packing, so 2 h 30 min becomes 230. If the result is negative
            ' or above 65535, Convert.ToUInt16 throws and the method returns False.
            SchedDuration1 = Convert.ToInt32((frmModule.udSchedDurationHrs1.Value * 100) + frmModule.udSchedDurationMins1.Value)
            ' The packed start time ranges from 0 (00:00) to 2359 (23:59), because Hour is 0 to 23
            ' and Minute is 0 to 59, so this conversion cannot overflow.
            Parameter_array_GC500_R2(15, 0) = Convert.ToUInt16(SchedStartTime1)
            ' Example: 25 h 0 min gives 2500, and 655 h 35 min gives 65535, the largest duration
            ' that converts.
            Parameter_array_GC500_R2(16, 0) = Convert.ToUInt16(SchedDuration1)
            ' Load enable for schedule 1, the last of its six rows.
            Parameter_array_GC500_R2(17, 0) = Convert.ToUInt16(frmModule.chSchdLoadEn1.CheckState)

            ' Schedule 2 starts here. Rows 18 to 23 mirror rows 12 to 17 field for field.
            Parameter_array_GC500_R2(18, 0) = Convert.ToUInt16(frmModule.cbSchedEnable2.CheckState)
            ' As with row 13, this value is stored before the If below reads it back from the
            ' table.
            Parameter_array_GC500_R2(19, 0) = frmModule.cbShedOccur2.SelectedIndex

            ' Same rule as schedule 1: row 20 is read as a weekday index only when row 19 is 1.
            If Parameter_array_GC500_R2(19, 0) = 1 Then
                Parameter_array_GC500_R2(20, 0) = frmModule.cbSchedulerWeekDay2.SelectedIndex
            Else
                ' The month-day path is taken for every occurrence index other than 1, including
                ' -1 when nothing is selected.
                Parameter_array_GC500_R2(20, 0) = Convert.ToUInt16(frmModule.udSchedulerMonthDay2.Value)
            End If
            ' Same hours * 100 + minutes packing as schedule 1, so 07:05 becomes 705.
            SchedStartTime2 = (frmModule.dtpSchedulerStartTime2.Value.Hour * 100) + frmModule.dtpSchedulerStartTime2.Value.Minute
            ' Convert.ToInt32 rounds the Decimal sum half to even before the UInt16 conversion
            ' below checks its range.
            SchedDuration2 = Convert.ToInt32((frmModule.udSchedDurationHrs2.Value * 100) + frmModule.udSchedDurationMins2.Value)
            Parameter_array_GC500_R2(21, 0) = Convert.ToUInt16(SchedStartTime2)
            Parameter_array_GC500_R2(22, 0) = Convert.ToUInt16(SchedDuration2)
            Parameter_array_GC500_R2(23, 0) = Convert.ToUInt16(frmModule.chSchdLoadEn2.CheckState)
            Parameter_array_GC500_R2(24, 0) = Convert.ToUInt16(frmModule.cbCyclicDGMode.CheckState)
            ' These two use ToInt16, so scaled values from -32768 to 32767 are accepted. The
            ' ToUInt16 conversions elsewhere throw below 0 or above 65535.
            Parameter_array_GC500_R2(25, 0) = Convert.ToInt16(frmModule.udCyclicDGModeOff.Value * Parameter_array_GC500_R2(25, 5))
            ' Example: 30 with a factor of 10 gives 300. -5 with the same factor gives -50, which
            ' ToInt16 accepts but ToUInt16 would reject.
            Parameter_array_GC500_R2(26, 0) = Convert.ToInt16(frmModule.udCyclicDGModeOn.Value * Parameter_array_GC500_R2(26, 5))

            ' If nothing is selected in this combo box, SelectedItem is Nothing, ToString throws,
            ' and the method returns False. The same applies to every SelectedItem.ToString call
            ' below.
            Parameter_array_GC500_R2(27, 0) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString(), 15)
            ' In each digital input block, GetIntegerFromString decodes the source row from the
            ' item's text. Polarity, action and activation are stored as plain list positions.
            Parameter_array_GC500_R2(28, 0) = DigitalInputs.cbDIAPolarity.SelectedIndex
            Parameter_array_GC500_R2(29, 0) = DigitalInputs.cbDIAAction.SelectedIndex
            Parameter_array_GC500_R2(30, 0) = DigitalInputs.cbDIAActiv.SelectedIndex
            ' The delay is multiplied by the block's own factor. For example, 1.5 with factor 10
            ' gives 15, and a negative product throws.
            Parameter_array_GC500_R2(31, 0) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * Parameter_array_GC500_R2(31, 5))

            ' Input B fills rows 32 to 36, five rows after input A. The order is the same: source,
            ' polarity, action, activation, delay.
            Parameter_array_GC500_R2(32, 0) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString(), 15)
            Parameter_array_GC500_R2(33, 0) = DigitalInputs.cbDIBPolarity.SelectedIndex
            Parameter_array_GC500_R2(34, 0) = DigitalInputs.cbDIBAction.SelectedIndex
            Parameter_array_GC500_R2(35, 0) = DigitalInputs.cbDIBActiv.SelectedIndex
            Parameter_array_GC500_R2(36, 0) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * Parameter_array_GC500_R2(36, 5))

            ' Input C block, rows 37 to 41.
            Parameter_array_GC500_R2(37, 0) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString(), 15)
            Parameter_array_GC500_R2(38, 0) = DigitalInputs.cbDICPolarity.SelectedIndex
            Parameter_array_GC500_R2(39, 0) = DigitalInputs.cbDICAction.SelectedIndex
            Parameter_array_GC500_R2(40, 0) = DigitalInputs.cbDICActiv.SelectedIndex
            Parameter_array_GC500_R2(41, 0) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * Parameter_array_GC500_R2(41, 5))

            ' Input D block, rows 42 to 46.
            Parameter_array_GC500_R2(42, 0) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString(), 15)
            Parameter_array_GC500_R2(43, 0) = DigitalInputs.cbDIDPolarity.SelectedIndex
            Parameter_array_GC500_R2(44, 0) = DigitalInputs.cbDIDAction.SelectedIndex
            Parameter_array_GC500_R2(45, 0) = DigitalInputs.cbDIDActiv.SelectedIndex
            Parameter_array_GC500_R2(46, 0) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * Parameter_array_GC500_R2(46, 5))

            ' Input E block, rows 47 to 51, the last of the five blocks read from the
            ' DigitalInputs screen.
            Parameter_array_GC500_R2(47, 0) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString(), 15)
            Parameter_array_GC500_R2(48, 0) = DigitalInputs.cbDIEPolarity.SelectedIndex
            Parameter_array_GC500_R2(49, 0) = DigitalInputs.cbDIEAction.SelectedIndex
            Parameter_array_GC500_R2(50, 0) = DigitalInputs.cbDIEActiv.SelectedIndex
            Parameter_array_GC500_R2(51, 0) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * Parameter_array_GC500_R2(51, 5))

            ' Rows 53–57 are written here, but row 52 is written further down together with the
            ' other analog source selections. Each row is written independently, so this order
            ' does not affect the result.
            Parameter_array_GC500_R2(53, 0) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString(), 15)
            ' The EngineTemp input block uses the same five-row order as inputs A to E, at rows 53
            ' to 57.
            Parameter_array_GC500_R2(54, 0) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
            Parameter_array_GC500_R2(55, 0) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex
            Parameter_array_GC500_R2(56, 0) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
            Parameter_array_GC500_R2(57, 0) = Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_GC500_R2(57, 5))

            ' DIH input block at rows 84 to 88, right after the FLS source row 83.
            Parameter_array_GC500_R2(84, 0) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString(), 15)
            Parameter_array_GC500_R2(85, 0) = InputSensorCalib.cbDIHPolarity.SelectedIndex
            Parameter_array_GC500_R2(86, 0) = InputSensorCalib.cbDIHAction.SelectedIndex
            Parameter_array_GC500_R2(87, 0) = InputSensorCalib.cbDIHActiv.SelectedIndex
            Parameter_array_GC500_R2(88, 0) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * Parameter_array_GC500_R2(88, 5))

            ' LOPResistive input block at rows 119 to 123, right after its source row 118.
            Parameter_array_GC500_R2(119, 0) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString(), 15)
            Parameter_array_GC500_R2(120, 0) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
            Parameter_array_GC500_R2(121, 0) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
            Parameter_array_GC500_R2(122, 0) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
            Parameter_array_GC500_R2(123, 0) = Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_GC500_R2(123, 5))

            ' Rows 52, 83 and 118 each sit just before the block of rows for the same sensor, so
            ' the source selection stays next to its thresholds and curve in the table.
            Parameter_array_GC500_R2(52, 0) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex
            ' These analog source selections are list positions, unlike the digital source rows,
            ' which are decoded from text.
            Parameter_array_GC500_R2(83, 0) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex
            Parameter_array_GC500_R2(118, 0) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex

            ' EngineTemp protection is stored in this order: shutdown enable and threshold,
            ' warning enable and threshold, then the fault action in row 62, just before the curve
            ' starts at row 63.
            Parameter_array_GC500_R2(58, 0) = Convert.ToUInt16(InputSensorCalib.chEngineTempShutdownEnable.CheckState)
            ' The threshold is multiplied by its own row's factor. For example, 95 with factor 1
            ' stays 95, and a negative threshold throws.
            Parameter_array_GC500_R2(59, 0) = Convert.ToUInt16(InputSensorCalib.udEngineTempShutdownThreshold.Value * Parameter_array_GC500_R2(59, 5))
            Parameter_array_GC500_R2(60, 0) = Convert.ToUInt16(InputSensorCalib.chEngineTempWarningEnable.CheckState)
            Parameter_array_GC500_R2(61, 0) = Convert.ToUInt16(InputSensorCalib.udEngineTempWarningThreshold.Value * Parameter_array_GC500_R2(61, 5))
            Parameter_array_GC500_R2(62, 0) = InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex

            ' Fuel settings fill rows 89 to 97, ending just before the fuel curve starts at row
            ' 98.
            Parameter_array_GC500_R2(89, 0) = Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState)
            Parameter_array_GC500_R2(90, 0) = Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_GC500_R2(90, 5))
            Parameter_array_GC500_R2(91, 0) = Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState)
            Parameter_array_GC500_R2(92, 0) = Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_GC500_R2(92, 5))
            ' udFuelCap is multiplied by row 93's own factor. A large capacity with a large factor
            ' can pass 65535 and throw.
            Parameter_array_GC500_R2(93, 0) = Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * Parameter_array_GC500_R2(93, 5))
            Parameter_array_GC500_R2(94, 0) = Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState)
            Parameter_array_GC500_R2(95, 0) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_GC500_R2(95, 5))
            ' Fuel action and reference are stored as list positions, not decoded from text.
            Parameter_array_GC500_R2(96, 0) = InputSensorCalib.cbFuelAction.SelectedIndex
            Parameter_array_GC500_R2(97, 0) = InputSensorCalib.cbFlsReference.SelectedIndex

            ' LOP rows 124 to 128 follow the same shutdown, warning and fault-action pattern as
            ' EngineTemp, ending just before the LOP curve at row 129.
            Parameter_array_GC500_R2(124, 0) = Convert.ToUInt16(InputSensorCalib.chLOPShutDownEnable.CheckState)
            Parameter_array_GC500_R2(125, 0) = Convert.ToUInt16(InputSensorCalib.udLOPShutDownThreshold.Value * Parameter_array_GC500_R2(125, 5))
            Parameter_array_GC500_R2(126, 0) = Convert.ToUInt16(InputSensorCalib.chLOPLevelWarningEnable.CheckState)
            Parameter_array_GC500_R2(127, 0) = Convert.ToUInt16(InputSensorCalib.udLOPWarningThreshold.Value * Parameter_array_GC500_R2(127, 5))
            Parameter_array_GC500_R2(128, 0) = InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex

            ' Each curve stores ten points as interleaved x,y rows. Point k goes to rows base + 2k
            ' and base + 1 + 2k, so the LOP curve fills 129–148, engine temperature fills 63–82
            ' and fuel level fills 98–117. Those ranges end just before rows 149, 83 and 118,
            ' which are used for other settings.
            For k As Integer = 0 To 9

                ' Integer.Parse accepts only whole numbers, so text such as 1.5 throws. A negative
                ' number parses but then fails ToUInt16. Either way the method returns False, and
                ' points already written in this loop keep their new values.
                Parameter_array_GC500_R2((129 + 2 * k), 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(k).Text))
                ' Every y point on a curve is scaled by the factor stored against the first y row
                ' (130, 64 or 99), not by its own row. Parse uses the current culture's number
                ' format, and empty or non-numeric text throws, which returns False.
                Parameter_array_GC500_R2((130 + 2 * k), 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(k).Text) * Parameter_array_GC500_R2(130, 5))
                ' EngineTemp x value for point k, stored without scaling like the other x values.
                Parameter_array_GC500_R2((63 + 2 * k), 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(k).Text))
                ' Engine temperature y values go through ToInt16, so negative values are accepted.
                ' The other curves use ToUInt16, which throws on negatives.
                Parameter_array_GC500_R2((64 + 2 * k), 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbETy(k).Text) * Parameter_array_GC500_R2(64, 5))

                ' Fuel x points are parsed and range-checked the same way as LOP x points.
                Parameter_array_GC500_R2((98 + 2 * k), 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(k).Text))
                ' Example: y text 12.5 with a row 99 factor of 10 gives 125, and that one factor
                ' applies to every point k.
                Parameter_array_GC500_R2((99 + 2 * k), 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(k).Text) * Parameter_array_GC500_R2(99, 5))

            Next
            ' Row 149 holds the S4 sensor type as a list index. The text of the same selection
            ' decides below how rows 160–179 are filled.
            Parameter_array_GC500_R2(149, 0) = InputSensorCalib.cbS4SensorSelection.SelectedIndex
            ' The S4 source is decoded from the item's text, as for the other digital inputs. Rows
            ' 150 to 154 repeat the five-row input layout.
            Parameter_array_GC500_R2(150, 0) = GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString(), 15)
            Parameter_array_GC500_R2(151, 0) = InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex
            Parameter_array_GC500_R2(152, 0) = InputSensorCalib.cbS4DigitalInputAction.SelectedIndex
            Parameter_array_GC500_R2(153, 0) = InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex
            ' The S4 delay uses row 154's own factor.
            Parameter_array_GC500_R2(154, 0) = Convert.ToUInt16(InputSensorCalib.udS4DigitalInputDelay.Value * Parameter_array_GC500_R2(154, 5))
            Parameter_array_GC500_R2(155, 0) = Convert.ToUInt16(InputSensorCalib.chS4ShutdownEnable.CheckState)
            ' The S4 shutdown threshold is multiplied by the factor held in row 125, the same
            ' factor used for the LOP shutdown threshold.
            Parameter_array_GC500_R2(156, 0) = Convert.ToUInt16(InputSensorCalib.udS4ShutdownThreshold.Value * Parameter_array_GC500_R2(125, 5))
            Parameter_array_GC500_R2(157, 0) = Convert.ToUInt16(InputSensorCalib.chS4WarningEnable.CheckState)
            ' Likewise, this threshold is scaled by row 127's factor, the one also applied to the
            ' LOP warning threshold.
            Parameter_array_GC500_R2(158, 0) = Convert.ToUInt16(InputSensorCalib.udS4WarningThreshold.Value * Parameter_array_GC500_R2(127, 5))
            ' Stored as a list position. The S4 curve rows start right after, at 160.
            Parameter_array_GC500_R2(159, 0) = InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex
            ' SelectedItem is compared against the exact list text. If an item is renamed, the
            ' selection falls through to the Else branch and its constant points are stored.
            If InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor (4-20 mA LOP)" Then
                ' For the 4-20 mA selection, x values are scaled by row 160's factor and y values
                ' by row 161's, for all ten points. Both go through ToInt16, so negative values
                ' are accepted.
                For k As Integer = 0 To 9
                    Parameter_array_GC500_R2((160 + 2 * k), 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4x(k).Text) * Parameter_array_GC500_R2(160, 5))
                    Parameter_array_GC500_R2((161 + 2 * k), 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4y(k).Text) * Parameter_array_GC500_R2(161, 5))
                Next
            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "LOP (0-5V) Sensor" Then
                ' For the 0-5V selection, x values go through ToUInt16, so a negative x throws
                ' here, while y still accepts negatives.
                For k As Integer = 0 To 9
                    Parameter_array_GC500_R2((160 + 2 * k), 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbS4x(k).Text) * Parameter_array_GC500_R2(160, 5))
                    Parameter_array_GC500_R2((161 + 2 * k), 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4y(k).Text) * Parameter_array_GC500_R2(161, 5))
                Next

            Else
                ' When neither listed sensor type is selected, all ten S4 points get the fixed
                ' pair 40 and 100 instead of the textbox values. The S4 curve occupies rows
                ' 160–179, ending before output row 180.
                For k As Integer = 0 To 9
                    ' Constant x point. The S4 textboxes are not read at all on this path, so
                    ' their contents cannot make this branch fail.
                    Parameter_array_GC500_R2((160 + 2 * k), 0) = 40
                    Parameter_array_GC500_R2((161 + 2 * k), 0) = 100
                Next

            End If

            ' Each output stores a source row and a polarity row in consecutive pairs, 180 to 191,
            ' for outputs A to F.
            Parameter_array_GC500_R2(180, 0) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString(), 101)
            ' Output polarity is decoded from the item's text with GetIntegerFromString, unlike
            ' input polarity, which is stored as a list position.
            Parameter_array_GC500_R2(181, 0) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString(), 167)

            ' Output B uses rows 182 and 183. Each later output moves two rows on.
            Parameter_array_GC500_R2(182, 0) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString(), 101)
            Parameter_array_GC500_R2(183, 0) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString(), 167)

            Parameter_array_GC500_R2(184, 0) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString(), 101)
            Parameter_array_GC500_R2(185, 0) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString(), 167)

            Parameter_array_GC500_R2(186, 0) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString(), 101)
            Parameter_array_GC500_R2(187, 0) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString(), 167)

            Parameter_array_GC500_R2(188, 0) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString(), 101)
            Parameter_array_GC500_R2(189, 0) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString(), 167)

            Parameter_array_GC500_R2(190, 0) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString(), 101)
            ' Output F closes the output block at row 191. The timers start at row 192.
            Parameter_array_GC500_R2(191, 0) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString(), 167)

            ' Timer values are multiplied by their row's factor and rounded to the nearest
            ' integer, with ties going to the even number. For example, 2.5 s with factor 10
            ' becomes 25, and 2.25 with factor 10 gives 22.5, which becomes 22.
            Parameter_array_GC500_R2(192, 0) = Convert.ToUInt16(frmTimers.udCrankTime.Value * Parameter_array_GC500_R2(192, 5))
            ' Each timer is multiplied by the factor stored in its own row, here row 193.
            Parameter_array_GC500_R2(193, 0) = Convert.ToUInt16(frmTimers.udCrankRest.Value * Parameter_array_GC500_R2(193, 5))
            Parameter_array_GC500_R2(194, 0) = Convert.ToUInt16(frmTimers.udManStartDelay.Value * Parameter_array_GC500_R2(194, 5))
            Parameter_array_GC500_R2(195, 0) = Convert.ToUInt16(frmTimers.udAutoStartDelay.Value * Parameter_array_GC500_R2(195, 5))
            Parameter_array_GC500_R2(196, 0) = Convert.ToUInt16(frmTimers.udMonOn.Value * Parameter_array_GC500_R2(196, 5))
            Parameter_array_GC500_R2(197, 0) = Convert.ToUInt16(frmTimers.udMainsTrans.Value * Parameter_array_GC500_R2(197, 5))
            Parameter_array_GC500_R2(198, 0) = Convert.ToUInt16(frmTimers.udGenTrans.Value * Parameter_array_GC500_R2(198, 5))
            Parameter_array_GC500_R2(199, 0) = Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * Parameter_array_GC500_R2(199, 5))
            Parameter_array_GC500_R2(200, 0) = Convert.ToUInt16(frmTimers.udReturnDelay.Value * Parameter_array_GC500_R2(200, 5))
            Parameter_array_GC500_R2(201, 0) = Convert.ToUInt16(frmTimers.udCoolTime.Value * Parameter_array_GC500_R2(201, 5))
            Parameter_array_GC500_R2(202, 0) = Convert.ToUInt16(frmTimers.udFailStop.Value * Parameter_array_GC500_R2(202, 5))
            Parameter_array_GC500_R2(203, 0) = Convert.ToUInt16(frmTimers.udStopSol.Value * Parameter_array_GC500_R2(203, 5))
            Parameter_array_GC500_R2(204, 0) = Convert.ToUInt16(frmTimers.udTransTime.Value * Parameter_array_GC500_R2(204, 5))
            Parameter_array_GC500_R2(205, 0) = Convert.ToUInt16(frmTimers.udPowerSave.Value * Parameter_array_GC500_R2(205, 5))
            Parameter_array_GC500_R2(206, 0) = Convert.ToUInt16(frmTimers.udPageDisplay.Value * Parameter_array_GC500_R2(206, 5))
            Parameter_array_GC500_R2(207, 0) = Convert.ToUInt16(frmTimers.udDeepSleep.Value * Parameter_array_GC500_R2(207, 5))
            Parameter_array_GC500_R2(208, 0) = Convert.ToUInt16(frmTimers.udAudAlarm.Value * Parameter_array_GC500_R2(208, 5))
            ' Last timer row, 209. The frmGenerator settings start at row 210.
            Parameter_array_GC500_R2(209, 0) = Convert.ToUInt16(frmTimers.udTestMode.Value * Parameter_array_GC500_R2(209, 5))

            ' Row 210 is written only when exactly one of the two radio buttons is checked. If
            ' neither or both are checked, it keeps whatever value it already had.
            If frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False Then
                ' The Yes-only state stores 1.
                Parameter_array_GC500_R2(210, 0) = 1
            ElseIf frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False Then
                ' The No-only state stores 0.
                Parameter_array_GC500_R2(210, 0) = 0
            End If
            ' cbPoles is stored as a list position, not as a count.
            Parameter_array_GC500_R2(211, 0) = frmGenerator.cbPoles.SelectedIndex
            Parameter_array_GC500_R2(212, 0) = frmGenerator.cbACSys.SelectedIndex
            ' Example: 230 with factor 10 gives 2300. The product must stay within 0 to 65535.
            Parameter_array_GC500_R2(213, 0) = Convert.ToUInt16(frmGenerator.udLoadVolt.Value * Parameter_array_GC500_R2(213, 5))
            Parameter_array_GC500_R2(214, 0) = Convert.ToUInt16(frmGenerator.udLoadFreq.Value * Parameter_array_GC500_R2(214, 5))
            Parameter_array_GC500_R2(215, 0) = Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState)
            Parameter_array_GC500_R2(216, 0) = frmGenerator.cbDGPhaseRotAct.SelectedIndex
            Parameter_array_GC500_R2(217, 0) = Convert.ToUInt16(frmGenerator.cbLMAutoLoadTfr.CheckState)
            Parameter_array_GC500_R2(218, 0) = Convert.ToUInt16(frmGenerator.chUVShut.CheckState)
            ' The UV shutdown threshold is scaled by row 219's own factor.
            Parameter_array_GC500_R2(219, 0) = Convert.ToUInt16(frmGenerator.udUVShutTh.Value * Parameter_array_GC500_R2(219, 5))
            Parameter_array_GC500_R2(220, 0) = Convert.ToUInt16(frmGenerator.chUVWar.CheckState)
            ' The warning threshold reuses row 219's factor, so the shutdown and warning values
            ' share one scale. The OV, UF and OF pairs below do the same with rows 223, 227 and
            ' 231.
            Parameter_array_GC500_R2(221, 0) = Convert.ToUInt16(frmGenerator.udUVWarTh.Value * Parameter_array_GC500_R2(219, 5))

            Parameter_array_GC500_R2(222, 0) = Convert.ToUInt16(frmGenerator.chOVShut.CheckState)
            Parameter_array_GC500_R2(223, 0) = Convert.ToUInt16(frmGenerator.udOVShutTh.Value * Parameter_array_GC500_R2(223, 5))
            Parameter_array_GC500_R2(224, 0) = Convert.ToUInt16(frmGenerator.chOVWar.CheckState)
            Parameter_array_GC500_R2(225, 0) = Convert.ToUInt16(frmGenerator.udOVWarTh.Value * Parameter_array_GC500_R2(223, 5))

            Parameter_array_GC500_R2(226, 0) = Convert.ToUInt16(frmGenerator.chUFShut.CheckState)
            Parameter_array_GC500_R2(227, 0) = Convert.ToUInt16(frmGenerator.udUFShutTh.Value * Parameter_array_GC500_R2(227, 5))
            Parameter_array_GC500_R2(228, 0) = Convert.ToUInt16(frmGenerator.chUFWar.CheckState)
            Parameter_array_GC500_R2(229, 0) = Convert.ToUInt16(frmGenerator.udUFWarTh.Value * Parameter_array_GC500_R2(227, 5))

            Parameter_array_GC500_R2(230, 0) = Convert.ToUInt16(frmGenerator.chOFShut.CheckState)
            Parameter_array_GC500_R2(231, 0) = Convert.ToUInt16(frmGenerator.udOFShutTh.Value * Parameter_array_GC500_R2(231, 5))
            Parameter_array_GC500_R2(232, 0) = Convert.ToUInt16(frmGenerator.chOFWar.CheckState)
            Parameter_array_GC500_R2(233, 0) = Convert.ToUInt16(frmGenerator.udOFWarTh.Value * Parameter_array_GC500_R2(231, 5))

            ' udCTPri is multiplied by row 234's factor. A large value with a large factor can
            ' pass 65535 and throw.
            Parameter_array_GC500_R2(234, 0) = Convert.ToUInt16(frmGenerator.udCTPri.Value * Parameter_array_GC500_R2(234, 5))
            ' Overcurrent action index. The threshold and delay rows 236 and 237 follow, each with
            ' its own factor.
            Parameter_array_GC500_R2(235, 0) = frmGenerator.cbOCAction.SelectedIndex
            Parameter_array_GC500_R2(236, 0) = Convert.ToUInt16(frmGenerator.udOCTh.Value * Parameter_array_GC500_R2(236, 5))
            Parameter_array_GC500_R2(237, 0) = Convert.ToUInt16(frmGenerator.udOCDelay.Value * Parameter_array_GC500_R2(237, 5))
            ' A fractional calibration value is rounded half to even after scaling. For example,
            ' 1.05 with factor 100 gives 105.
            Parameter_array_GC500_R2(238, 0) = Convert.ToUInt16(frmGenerator.udCTCalibFac.Value * Parameter_array_GC500_R2(238, 5))
            Parameter_array_GC500_R2(239, 0) = frmGenerator.cbCTLocation.SelectedIndex
            ' udGenRate is followed by the OL action, threshold and delay in rows 241 to 243.
            Parameter_array_GC500_R2(240, 0) = Convert.ToUInt16(frmGenerator.udGenRate.Value * Parameter_array_GC500_R2(240, 5))
            Parameter_array_GC500_R2(241, 0) = frmGenerator.cbOLAction.SelectedIndex
            Parameter_array_GC500_R2(242, 0) = Convert.ToUInt16(frmGenerator.udLoadMonTh.Value * Parameter_array_GC500_R2(242, 5))
            Parameter_array_GC500_R2(243, 0) = Convert.ToUInt16(frmGenerator.udOLDelay.Value * Parameter_array_GC500_R2(243, 5))
            ' Load unbalance action, threshold and delay occupy rows 244 to 246.
            Parameter_array_GC500_R2(244, 0) = frmGenerator.cbLoadUnbalAction1.SelectedIndex
            Parameter_array_GC500_R2(245, 0) = Convert.ToUInt16(frmGenerator.udLoadUnbalTh1.Value * Parameter_array_GC500_R2(245, 5))
            Parameter_array_GC500_R2(246, 0) = Convert.ToUInt16(frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_GC500_R2(246, 5))
            ' chExtOLTripEn and its threshold are the last frmGenerator rows, 247 and 248.
            Parameter_array_GC500_R2(247, 0) = Convert.ToUInt16(frmGenerator.chExtOLTripEn.CheckState)
            Parameter_array_GC500_R2(248, 0) = Convert.ToUInt16(frmGenerator.udExtOLTripThresh.Value * Parameter_array_GC500_R2(248, 5))

            ' Mains monitoring enable. The frmMains rows run from 249 to 265.
            Parameter_array_GC500_R2(249, 0) = Convert.ToUInt16(frmMains.chMainsMonEn.CheckState)
            ' cbMainsSys11 is stored as a list position.
            Parameter_array_GC500_R2(250, 0) = frmMains.cbMainsSys11.SelectedIndex
            Parameter_array_GC500_R2(251, 0) = Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState)
            Parameter_array_GC500_R2(252, 0) = frmMains.cbMainsPhaseRotAct.SelectedIndex
            Parameter_array_GC500_R2(253, 0) = Convert.ToUInt16(frmMains.chMainsPartialHealthyDetect.CheckState)
            ' UV enable. Its trip and return values follow in rows 255 and 256, and the same
            ' three-row group repeats for OV, UF and OF.
            Parameter_array_GC500_R2(254, 0) = Convert.ToUInt16(frmMains.chUVEnable.CheckState)
            Parameter_array_GC500_R2(255, 0) = Convert.ToUInt16(frmMains.udUVTrip.Value * Parameter_array_GC500_R2(256, 5))
            Parameter_array_GC500_R2(256, 0) = Convert.ToUInt16(frmMains.udUVReturn.Value * Parameter_array_GC500_R2(255, 5))

            Parameter_array_GC500_R2(257, 0) = Convert.ToUInt16(frmMains.chOVEnable.CheckState)
            Parameter_array_GC500_R2(258, 0) = Convert.ToUInt16(frmMains.udOVTrip.Value * Parameter_array_GC500_R2(259, 5))
            Parameter_array_GC500_R2(259, 0) = Convert.ToUInt16(frmMains.udOVReturn.Value * Parameter_array_GC500_R2(258, 5))

            Parameter_array_GC500_R2(260, 0) = Convert.ToUInt16(frmMains.chUFEnable.CheckState)
            Parameter_array_GC500_R2(261, 0) = Convert.ToUInt16(frmMains.udUFTrip.Value * Parameter_array_GC500_R2(262, 5))
            Parameter_array_GC500_R2(262, 0) = Convert.ToUInt16(frmMains.udUFReturn.Value * Parameter_array_GC500_R2(261, 5))

            Parameter_array_GC500_R2(263, 0) = Convert.ToUInt16(frmMains.chOFEnable.CheckState)
            Parameter_array_GC500_R2(264, 0) = Convert.ToUInt16(frmMains.udOFTrip.Value * Parameter_array_GC500_R2(265, 5))
            Parameter_array_GC500_R2(265, 0) = Convert.ToUInt16(frmMains.udOFReturn.Value * Parameter_array_GC500_R2(264, 5))

            ' udStartAttempts still goes through row 266's factor, like the other numeric
            ' settings.
            Parameter_array_GC500_R2(266, 0) = Convert.ToUInt16(frmEngine.udStartAttempts.Value * Parameter_array_GC500_R2(266, 5))

            ' Rows 267 to 273 come from frmEngine checkboxes and values. Checkboxes are stored as
            ' CheckState, and values are multiplied by their own row's factor.
            Parameter_array_GC500_R2(267, 0) = Convert.ToUInt16(frmEngine.chDisOil.CheckState)
            Parameter_array_GC500_R2(268, 0) = Convert.ToUInt16(frmEngine.udDisOilTh.Value * Parameter_array_GC500_R2(268, 5))

            Parameter_array_GC500_R2(269, 0) = Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState)
            Parameter_array_GC500_R2(270, 0) = Convert.ToUInt16(frmEngine.chPresMonStartSensor.CheckState)
            Parameter_array_GC500_R2(271, 0) = Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)
            Parameter_array_GC500_R2(272, 0) = Convert.ToUInt16(frmEngine.udPresTranTime.Value * Parameter_array_GC500_R2(272, 5))
            Parameter_array_GC500_R2(273, 0) = Convert.ToUInt16(frmEngine.udDisFreq.Value * Parameter_array_GC500_R2(273, 5))

            Parameter_array_GC500_R2(274, 0) = Convert.ToUInt16(frmEngine.udDisSpeed.Value * Parameter_array_GC500_R2(274, 5))
            Parameter_array_GC500_R2(275, 0) = Convert.ToUInt16(frmEngine.cbChrgAltVolten.CheckState)
            Parameter_array_GC500_R2(276, 0) = Convert.ToUInt16(frmEngine.udChrgAltVoltThresh.Value * Parameter_array_GC500_R2(276, 5))
            ' cbEngineSpeed is stored as a list position. udTeeth and udWpointFreq follow, each
            ' with its own factor.
            Parameter_array_GC500_R2(277, 0) = frmEngine.cbEngineSpeed.SelectedIndex
            Parameter_array_GC500_R2(278, 0) = Convert.ToUInt16(frmEngine.udTeeth.Value * Parameter_array_GC500_R2(278, 5))
            Parameter_array_GC500_R2(279, 0) = Convert.ToUInt16(frmEngine.udWpointFreq.Value * Parameter_array_GC500_R2(279, 5))

            ' US enable, threshold and delay are in rows 280 to 282. The OS rows 283 to 285 have
            ' no enable checkbox read here.
            Parameter_array_GC500_R2(280, 0) = Convert.ToUInt16(frmEngine.chUSShut.CheckState)
            Parameter_array_GC500_R2(281, 0) = Convert.ToUInt16(frmEngine.udUSShutTh.Value * Parameter_array_GC500_R2(281, 5))
            Parameter_array_GC500_R2(282, 0) = Convert.ToUInt16(frmEngine.udUSShutDelay.Value * Parameter_array_GC500_R2(282, 5))

            Parameter_array_GC500_R2(283, 0) = Convert.ToUInt16(frmEngine.udOSShutTh.Value * Parameter_array_GC500_R2(283, 5))
            Parameter_array_GC500_R2(284, 0) = Convert.ToUInt16(frmEngine.udOSShutDelay.Value * Parameter_array_GC500_R2(284, 5))
            Parameter_array_GC500_R2(285, 0) = Convert.ToUInt16(frmEngine.udOvrSpdLmit2.Value * Parameter_array_GC500_R2(285, 5))

            ' Each of these blocks stores an action index, a threshold and a delay: low battery in
            ' rows 286 to 288, high battery in 289 to 291, and the cbCAAction block in 292 to 294.
            Parameter_array_GC500_R2(286, 0) = frmEngine.cbLowBatAction.SelectedIndex
            Parameter_array_GC500_R2(287, 0) = Convert.ToUInt16(frmEngine.udLowBatTh.Value * Parameter_array_GC500_R2(287, 5))
            Parameter_array_GC500_R2(288, 0) = Convert.ToUInt16(frmEngine.udLowBatDelay.Value * Parameter_array_GC500_R2(288, 5))
            Parameter_array_GC500_R2(289, 0) = frmEngine.cbHighBatAction.SelectedIndex
            Parameter_array_GC500_R2(290, 0) = Convert.ToUInt16(frmEngine.udHighBatTh.Value * Parameter_array_GC500_R2(290, 5))
            Parameter_array_GC500_R2(291, 0) = Convert.ToUInt16(frmEngine.udHighBatDelay.Value * Parameter_array_GC500_R2(291, 5))
            Parameter_array_GC500_R2(292, 0) = frmEngine.cbCAAction.SelectedIndex
            Parameter_array_GC500_R2(293, 0) = Convert.ToUInt16(frmEngine.udCAFailTh.Value * Parameter_array_GC500_R2(293, 5))
            Parameter_array_GC500_R2(294, 0) = Convert.ToUInt16(frmEngine.udCADelay.Value * Parameter_array_GC500_R2(294, 5))
            ' udPHTime, chPHTempEn and udPHTemp close the frmEngine rows at 297.
            Parameter_array_GC500_R2(295, 0) = Convert.ToUInt16(frmEngine.udPHTime.Value * Parameter_array_GC500_R2(295, 5))
            Parameter_array_GC500_R2(296, 0) = Convert.ToUInt16(frmEngine.chPHTempEn.CheckState)
            Parameter_array_GC500_R2(297, 0) = Convert.ToUInt16(frmEngine.udPHTemp.Value * Parameter_array_GC500_R2(297, 5))

            ' The service due date is split into separate day, month and year rows, each
            ' multiplied by its own factor. The year times its factor must stay within 65535, or
            ' the conversion throws.
            Parameter_array_GC500_R2(298, 0) = frmMaintenance.cbMnanceAction.SelectedIndex
            ' udMnanceHrsValue is multiplied by row 299's factor.
            Parameter_array_GC500_R2(299, 0) = Convert.ToUInt16(frmMaintenance.udMnanceHrsValue.Value * Parameter_array_GC500_R2(299, 5))
            ' Day and month come from the date picker's Value, so they are always a valid calendar
            ' date.
            Parameter_array_GC500_R2(300, 0) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Day * Parameter_array_GC500_R2(300, 5))
            ' The month, 1 to 12, is multiplied by row 301's factor.
            Parameter_array_GC500_R2(301, 0) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Month * Parameter_array_GC500_R2(301, 5))
            ' Example: year 2030 with factor 1 gives 2030. A factor of 32 gives 64960, which fits,
            ' and a factor of 33 gives 66990, which throws.
            Parameter_array_GC500_R2(302, 0) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Year * Parameter_array_GC500_R2(302, 5))

            ' Governor rows 303 to 330 mix list positions, such as cbGovActApp and cbActDir1, with
            ' scaled values.
            Parameter_array_GC500_R2(303, 0) = frmGovernor.cbGovActApp.SelectedIndex
            Parameter_array_GC500_R2(304, 0) = Convert.ToUInt16(frmGovernor.udActSpeed1.Value * Parameter_array_GC500_R2(304, 5))
            Parameter_array_GC500_R2(305, 0) = frmGovernor.cbActDir1.SelectedIndex
            Parameter_array_GC500_R2(306, 0) = Convert.ToUInt16(frmGovernor.udCrankBoost1.Value * Parameter_array_GC500_R2(306, 5))
            Parameter_array_GC500_R2(307, 0) = Convert.ToUInt16(frmGovernor.udInitLowSpdDelay.Value * Parameter_array_GC500_R2(307, 5))
            Parameter_array_GC500_R2(308, 0) = Convert.ToUInt16(frmGovernor.udInitLowSpd.Value * Parameter_array_GC500_R2(308, 5))
            Parameter_array_GC500_R2(309, 0) = Convert.ToUInt16(frmGovernor.udPidTrigSpd.Value * Parameter_array_GC500_R2(309, 5))
            Parameter_array_GC500_R2(310, 0) = Convert.ToUInt16(frmGovernor.udRampUpTime.Value * Parameter_array_GC500_R2(310, 5))
            Parameter_array_GC500_R2(311, 0) = Convert.ToUInt16(frmGovernor.udPIDOnTime.Value * Parameter_array_GC500_R2(311, 5))
            ' cbSetSpeedSel1 is stored as a list position. udDroop1 follows, scaled by row 313's
            ' factor.
            Parameter_array_GC500_R2(312, 0) = frmGovernor.cbSetSpeedSel1.SelectedIndex
            Parameter_array_GC500_R2(313, 0) = Convert.ToUInt16(frmGovernor.udDroop1.Value * Parameter_array_GC500_R2(313, 5))

            ' The Gen group (rows 314 to 321) and the Eng group (rows 322 to 329) store the same
            ' eight fields in the same order, eight rows apart.
            Parameter_array_GC500_R2(314, 0) = Convert.ToUInt16(frmGovernor.udGenSetSpeed.Value * Parameter_array_GC500_R2(314, 5))
            ' Gains are multiplied by their factor before rounding, so fractions survive only as
            ' far as the factor allows. For example, 0.25 with factor 100 gives 25, but with
            ' factor 10 it gives 2.5, which rounds to 2.
            Parameter_array_GC500_R2(315, 0) = Convert.ToUInt16(frmGovernor.udGenPIDKp.Value * Parameter_array_GC500_R2(315, 5))
            Parameter_array_GC500_R2(316, 0) = Convert.ToUInt16(frmGovernor.udGenPIDKi.Value * Parameter_array_GC500_R2(316, 5))
            Parameter_array_GC500_R2(317, 0) = Convert.ToUInt16(frmGovernor.udGenPIDKd.Value * Parameter_array_GC500_R2(317, 5))
            Parameter_array_GC500_R2(318, 0) = Convert.ToUInt16(frmGovernor.udGenDither.Value * Parameter_array_GC500_R2(318, 5))
            Parameter_array_GC500_R2(319, 0) = Convert.ToUInt16(frmGovernor.udGenGSTrigger.Value * Parameter_array_GC500_R2(319, 5))
            Parameter_array_GC500_R2(320, 0) = Convert.ToUInt16(frmGovernor.udGenLoadFact.Value * Parameter_array_GC500_R2(320, 5))
            Parameter_array_GC500_R2(321, 0) = Convert.ToUInt16(frmGovernor.udGenUnloadFact.Value * Parameter_array_GC500_R2(321, 5))

            ' The Eng group has the same layout as the Gen group above.
            Parameter_array_GC500_R2(322, 0) = Convert.ToUInt16(frmGovernor.udEngSetSpeed.Value * Parameter_array_GC500_R2(322, 5))
            Parameter_array_GC500_R2(323, 0) = Convert.ToUInt16(frmGovernor.udEngPIDKp.Value * Parameter_array_GC500_R2(323, 5))
            Parameter_array_GC500_R2(324, 0) = Convert.ToUInt16(frmGovernor.udEngPIDKi.Value * Parameter_array_GC500_R2(324, 5))
            Parameter_array_GC500_R2(325, 0) = Convert.ToUInt16(frmGovernor.udEngPIDKd.Value * Parameter_array_GC500_R2(325, 5))
            Parameter_array_GC500_R2(326, 0) = Convert.ToUInt16(frmGovernor.udEngDither.Value * Parameter_array_GC500_R2(326, 5))
            Parameter_array_GC500_R2(327, 0) = Convert.ToUInt16(frmGovernor.udEngGSTrigger.Value * Parameter_array_GC500_R2(327, 5))
            Parameter_array_GC500_R2(328, 0) = Convert.ToUInt16(frmGovernor.udEngLoadFact.Value * Parameter_array_GC500_R2(328, 5))
            Parameter_array_GC500_R2(329, 0) = Convert.ToUInt16(frmGovernor.udEngUnloadFact.Value * Parameter_array_GC500_R2(329, 5))

            ' Row 330 is the last table row written. The auxiliary-name strings below are a
            ' separate array.
            Parameter_array_GC500_R2(330, 0) = Convert.ToUInt16(frmGovernor.udRunSteps.Value * Parameter_array_GC500_R2(330, 5))

            ' Each field starts as exactly 20 spaces, and the Remove/Insert steps below depend on
            ' that fixed width.
            For i = 0 To 9
                ' Ten fields, 0 to 9, are cleared here, one more than ReadFromFile_0_5 fills.
                Aux_Inputs_Strings(i) = "                    "
            Next i

            ' With the 20-space field, 20 / 2 = 10 and 10 - 10 = 0, so the name is written from
            ' the first character and the remaining positions stay spaces.
            str_position = Aux_Inputs_Strings(0).ToString.Length / 2
            ' Always 0 with the 20-character field, so names are left-aligned here.
            ' ReadFromFile_0_5 instead centres each label by its length.
            str_position = 10 - str_position
            ' Remove deletes as many spaces as the name is long, and Insert puts the name back in
            ' their place, so the field stays 20 characters. A name longer than 20 characters
            ' makes Remove throw, and the method returns False.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(str_position, DigitalInputs.tbDIAName.Text.Length)
            ' Insert restores the length removed above. An empty name removes and inserts nothing,
            ' which leaves 20 spaces.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(str_position, DigitalInputs.tbDIAName.Text)

            str_position = Aux_Inputs_Strings(1).ToString.Length / 2
            str_position = 10 - str_position
            ' Fields 1 to 4 repeat field 0's steps for tbDIBName through tbDIEName.
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(str_position, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(str_position, DigitalInputs.tbDIBName.Text)

            str_position = Aux_Inputs_Strings(2).ToString.Length / 2
            str_position = 10 - str_position
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(str_position, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(str_position, DigitalInputs.tbDICName.Text)

            str_position = Aux_Inputs_Strings(3).ToString.Length / 2
            str_position = 10 - str_position
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(str_position, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(str_position, DigitalInputs.tbDIDName.Text)

            str_position = Aux_Inputs_Strings(4).ToString.Length / 2
            str_position = 10 - str_position
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(str_position, DigitalInputs.tbDIEName.Text.Length)
            ' Fields 0 to 4 take the names from the digital inputs screen. Fields 5 to 8 take them
            ' from the sensor calibration screen.
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(str_position, DigitalInputs.tbDIEName.Text)

            ' digital IN F - fuel level
            str_position = Aux_Inputs_Strings(5).ToString.Length / 2
            ' Field 5 takes tbDIFName, and its start position is again 0.
            str_position = 10 - str_position
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(str_position, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(str_position, InputSensorCalib.tbDIFName.Text)

            ' digital IN G - Engine temperature
            str_position = Aux_Inputs_Strings(6).ToString.Length / 2
            str_position = 10 - str_position
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(str_position, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(str_position, InputSensorCalib.tbEngTempDIName.Text)

            str_position = Aux_Inputs_Strings(7).ToString.Length / 2
            str_position = 10 - str_position
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(str_position, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(str_position, InputSensorCalib.tbDIHName.Text)

            str_position = Aux_Inputs_Strings(8).ToString.Length / 2
            str_position = 10 - str_position
            ' Field 8 takes tbS4DigitalInputName and is handled in the same way.
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(str_position, InputSensorCalib.tbS4DigitalInputName.Text.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(str_position, InputSensorCalib.tbS4DigitalInputName.Text)

            str_position = Aux_Inputs_Strings(9).ToString.Length / 2
            str_position = 10 - str_position
            ' Field 9 holds the profile id from the module screen, handled with the same
            ' Remove/Insert steps as the input names.
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(str_position, frmModule.tbProfileId.Text.Length)
            ' A profile id longer than 20 characters throws in the Remove above, and the method
            ' returns False even though every table row was already written.
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(str_position, frmModule.tbProfileId.Text)

            ' Reached only if every step above succeeded. Only column 0 of the table is written,
            ' so column 1 keeps whatever it held before.
            Return (True)
        Catch ex As Exception
            ' The exception is dropped without a message, unlike ReadFromFile_0_5. The caller sees
            ' only False and cannot tell which control failed.
            Return (False)
        End Try
    End Function
End Module
