' Copies the settings currently shown on the configuration forms into the first table of
' FileSavingDataSet, one parameter per row, always writing the value into column 3. The row a
' control feeds is fixed by its hard-coded index. Numeric entries are multiplied by a per-row
' factor read from column 5 of ParameterArrayGC811_R1 before they are narrowed to 16-bit integers.
' Check boxes store their CheckState code, combo boxes their SelectedIndex. Name text is packed
' into the shared Aux_Inputs_Strings array before it is stored. The table must already hold every
' row addressed, and the forms must be filled in, before this runs.
Imports SmartConfig.frmMain

Partial Module M_GC811__R1


    ''' <summary>
    ''' Returns True only when every assignment below has completed. On any exception it returns
    ''' False, but values written before the failing line stay in the table. The dataset can then
    ''' hold a mix of new values and whatever the rows held before.
    ''' </summary>
    Public Function FinaliseXmlConfig_GC811_R1() As Boolean


        ' The whole write sequence sits in one Try block. A single bad entry, such as an empty
        ' combo box, unparsable text or an out-of-range number, therefore aborts everything after
        ' it.
        Try

            ' The table is renamed before any value is written, so the new name stays even when a
            ' later line fails and the function returns False.
            FileSavingDataSet.Tables.Item(0).TableName = "ParameterSet_GC811_R1"

            'module parameters:
            FileSavingDataSet.Tables.Item(0).Rows.Item(0).Item(3) = frmModule.cbPowerOnMode.SelectedIndex
            ' Convert.ToUInt16 on a CheckState yields the enum's underlying value: 0 for
            ' Unchecked, 1 for Checked and 2 for Indeterminate. Every check-box row in this
            ' function uses the same conversion.
            FileSavingDataSet.Tables.Item(0).Rows.Item(1).Item(3) = Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)
            FileSavingDataSet.Tables.Item(0).Rows.Item(2).Item(3) = Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState)
            FileSavingDataSet.Tables.Item(0).Rows.Item(3).Item(3) = Convert.ToUInt16(frmModule.chAutoClearWarningEnable.CheckState)
            ' Contrast is the only module parameter narrowed to a signed Int16, so a negative
            ' spinner value is kept rather than raising an overflow. Convert.ToInt16 on a Decimal
            ' rounds to the nearest whole number, with halves going to the even neighbour.
            FileSavingDataSet.Tables.Item(0).Rows.Item(4).Item(3) = Convert.ToInt16(frmModule.udContrast.Value)
            FileSavingDataSet.Tables.Item(0).Rows.Item(5).Item(3) = Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)
            FileSavingDataSet.Tables.Item(0).Rows.Item(6).Item(3) = frmModule.cbCommMode.SelectedIndex
            ' Val reads the leading numeric part of the spinner text and returns a Double, so text
            ' such as "12abc" gives 12 and text with no leading digits gives 0, with no exception
            ' in either case.
            FileSavingDataSet.Tables.Item(0).Rows.Item(7).Item(3) = Val(frmModule.udMBSlave.Text)
            ' SelectedIndex is -1 when nothing is selected, and that -1 is written into the row
            ' unchanged. Only the SelectedItem.ToString lines fail on an empty selection.
            FileSavingDataSet.Tables.Item(0).Rows.Item(8).Item(3) = frmModule.cbMBBaudrate.SelectedIndex
            FileSavingDataSet.Tables.Item(0).Rows.Item(9).Item(3) = frmModule.cbParityBit.SelectedIndex
            'input auxillary:
            'Digital Input Auxiliary DIA:
            FileSavingDataSet.Tables.Item(0).Rows.Item(10).Item(3) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 32)
            FileSavingDataSet.Tables.Item(0).Rows.Item(11).Item(3) = DigitalInputs.cbDIAPolarity.SelectedIndex()
            FileSavingDataSet.Tables.Item(0).Rows.Item(12).Item(3) = DigitalInputs.cbDIAAction.SelectedIndex()
            FileSavingDataSet.Tables.Item(0).Rows.Item(13).Item(3) = DigitalInputs.cbDIAActiv.SelectedIndex()
            ' Pattern for every scaled entry: spinner value times the row's factor, then
            ' Convert.ToUInt16. For example, a delay of 2.5 with a factor of 10 stores 25. Since
            ' 2.45 × 10 = 24.5 rounds to the even 24, halves are not always rounded up. A negative
            ' product or one above 65535 throws OverflowException, which ends the save with False.
            FileSavingDataSet.Tables.Item(0).Rows.Item(14).Item(3) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * CDec(ParameterArrayGC811_R1(14, 5)))

            'Digital Input Auxiliary DIB:
            FileSavingDataSet.Tables.Item(0).Rows.Item(15).Item(3) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 32)
            ' Auxiliary inputs A to E each take five consecutive rows: DIA uses 10–14, DIB 15–19,
            ' DIC 20–24, DID 25–29 and DIE 30–34. The rows hold source, polarity, action,
            ' activation and scaled delay, in that order.
            FileSavingDataSet.Tables.Item(0).Rows.Item(16).Item(3) = DigitalInputs.cbDIBPolarity.SelectedIndex()
            FileSavingDataSet.Tables.Item(0).Rows.Item(17).Item(3) = DigitalInputs.cbDIBAction.SelectedIndex()
            FileSavingDataSet.Tables.Item(0).Rows.Item(18).Item(3) = DigitalInputs.cbDIBActiv.SelectedIndex()
            FileSavingDataSet.Tables.Item(0).Rows.Item(19).Item(3) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * CDec(ParameterArrayGC811_R1(19, 5)))

            'Digital Input Auxiliary DIC:
            FileSavingDataSet.Tables.Item(0).Rows.Item(20).Item(3) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 32)
            FileSavingDataSet.Tables.Item(0).Rows.Item(21).Item(3) = DigitalInputs.cbDICPolarity.SelectedIndex()
            FileSavingDataSet.Tables.Item(0).Rows.Item(22).Item(3) = DigitalInputs.cbDICAction.SelectedIndex()
            FileSavingDataSet.Tables.Item(0).Rows.Item(23).Item(3) = DigitalInputs.cbDICActiv.SelectedIndex()
            FileSavingDataSet.Tables.Item(0).Rows.Item(24).Item(3) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * CDec(ParameterArrayGC811_R1(24, 5)))

            'Digital Input Auxiliary DID:
            FileSavingDataSet.Tables.Item(0).Rows.Item(25).Item(3) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 32)
            FileSavingDataSet.Tables.Item(0).Rows.Item(26).Item(3) = DigitalInputs.cbDIDPolarity.SelectedIndex()
            FileSavingDataSet.Tables.Item(0).Rows.Item(27).Item(3) = DigitalInputs.cbDIDAction.SelectedIndex()
            FileSavingDataSet.Tables.Item(0).Rows.Item(28).Item(3) = DigitalInputs.cbDIDActiv.SelectedIndex()
            FileSavingDataSet.Tables.Item(0).Rows.Item(29).Item(3) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * CDec(ParameterArrayGC811_R1(29, 5)))

            'Digital Input Auxiliary DIE:
            FileSavingDataSet.Tables.Item(0).Rows.Item(30).Item(3) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 32)
            FileSavingDataSet.Tables.Item(0).Rows.Item(31).Item(3) = DigitalInputs.cbDIEPolarity.SelectedIndex()
            FileSavingDataSet.Tables.Item(0).Rows.Item(32).Item(3) = DigitalInputs.cbDIEAction.SelectedIndex()
            FileSavingDataSet.Tables.Item(0).Rows.Item(33).Item(3) = DigitalInputs.cbDIEActiv.SelectedIndex()
            FileSavingDataSet.Tables.Item(0).Rows.Item(34).Item(3) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * CDec(ParameterArrayGC811_R1(34, 5)))

            'Sensor settings:

            ' resistive LOP sensor parameters:
            FileSavingDataSet.Tables.Item(0).Rows.Item(35).Item(3) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex()
            ' Rows 41–45 hold the shutdown and warning settings for the LOP sensor, and row 35
            ' holds its source index. They are written before rows 36–40. The order of these
            ' statements has no effect, because each one targets its own fixed row.
            FileSavingDataSet.Tables.Item(0).Rows.Item(41).Item(3) = Convert.ToUInt16(InputSensorCalib.chLOPShutDownEnable.CheckState)
            FileSavingDataSet.Tables.Item(0).Rows.Item(42).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPShutDownThreshold.Value * CDec(ParameterArrayGC811_R1(42, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(43).Item(3) = Convert.ToUInt16(InputSensorCalib.chLOPLevelWarningEnable.CheckState)
            FileSavingDataSet.Tables.Item(0).Rows.Item(44).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPWarningThreshold.Value * CDec(ParameterArrayGC811_R1(44, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(45).Item(3) = InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex()

            ' Rows 36–40 hold the digital-input settings of the LOP channel, in the same five-row
            ' layout as DIA to DIE. If no source item is selected, SelectedItem is Nothing and
            ' ToString throws. All input-source lookups pass 32 as the second argument of
            ' GetIntegerFromString.
            FileSavingDataSet.Tables.Item(0).Rows.Item(36).Item(3) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 32)
            FileSavingDataSet.Tables.Item(0).Rows.Item(37).Item(3) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex()
            FileSavingDataSet.Tables.Item(0).Rows.Item(38).Item(3) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex()
            FileSavingDataSet.Tables.Item(0).Rows.Item(39).Item(3) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex()
            FileSavingDataSet.Tables.Item(0).Rows.Item(40).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * CDec(ParameterArrayGC811_R1(40, 5)))

            'hwt
            FileSavingDataSet.Tables.Item(0).Rows.Item(66).Item(3) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex()
            ' The engine-temperature block spans rows 66–96: source in 66, digital-input settings
            ' in 67–71, shutdown and warning in 72–76, and the curve in 77–96, filled by the loop
            ' further down.
            FileSavingDataSet.Tables.Item(0).Rows.Item(72).Item(3) = Convert.ToUInt16(InputSensorCalib.chEngineTempShutdownEnable.CheckState)
            FileSavingDataSet.Tables.Item(0).Rows.Item(73).Item(3) = Convert.ToUInt16(InputSensorCalib.udEngineTempShutdownThreshold.Value * CDec(ParameterArrayGC811_R1(73, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(74).Item(3) = Convert.ToUInt16(InputSensorCalib.chEngineTempWarningEnable.CheckState)
            FileSavingDataSet.Tables.Item(0).Rows.Item(75).Item(3) = Convert.ToUInt16(InputSensorCalib.udEngineTempWarningThreshold.Value * CDec(ParameterArrayGC811_R1(75, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(76).Item(3) = InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex()

            ' Digital-input part of the engine-temperature channel: a source looked up from the
            ' selected text, then polarity, action and activation indexes, and a scaled delay in
            ' row 71.
            FileSavingDataSet.Tables.Item(0).Rows.Item(67).Item(3) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 32)
            FileSavingDataSet.Tables.Item(0).Rows.Item(68).Item(3) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex()
            FileSavingDataSet.Tables.Item(0).Rows.Item(69).Item(3) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex()
            FileSavingDataSet.Tables.Item(0).Rows.Item(70).Item(3) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex()
            FileSavingDataSet.Tables.Item(0).Rows.Item(71).Item(3) = Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * CDec(ParameterArrayGC811_R1(71, 5)))

            'FLS
            FileSavingDataSet.Tables.Item(0).Rows.Item(97).Item(3) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex()
            ' The fuel-level block spans rows 97–131: source in 97, digital-input settings in
            ' 98–102, alarms, capacity, theft settings, action and reference in 103–111, and the
            ' curve in 112–131.
            FileSavingDataSet.Tables.Item(0).Rows.Item(103).Item(3) = Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState)
            FileSavingDataSet.Tables.Item(0).Rows.Item(104).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * CDec(ParameterArrayGC811_R1(104, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(105).Item(3) = Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState)
            FileSavingDataSet.Tables.Item(0).Rows.Item(106).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * CDec(ParameterArrayGC811_R1(106, 5)))
            ' Fuel capacity uses the same multiply-and-narrow rule as the thresholds. A capacity
            ' whose product with the row 107 factor exceeds 65535 makes the whole save fail.
            FileSavingDataSet.Tables.Item(0).Rows.Item(107).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * CDec(ParameterArrayGC811_R1(107, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(108).Item(3) = Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState)
            FileSavingDataSet.Tables.Item(0).Rows.Item(109).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * CDec(ParameterArrayGC811_R1(109, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(110).Item(3) = InputSensorCalib.cbFuelAction.SelectedIndex()
            ' Both the fuel action and the reference are stored as raw SelectedIndex values, so
            ' they depend on the item order of the two combo boxes staying fixed.
            FileSavingDataSet.Tables.Item(0).Rows.Item(111).Item(3) = InputSensorCalib.cbFlsReference.SelectedIndex()

            ' Rows 98–102 are the digital-input settings written from the DIH controls on the
            ' sensor form. Their name text goes into entry 7 of Aux_Inputs_Strings further down.
            FileSavingDataSet.Tables.Item(0).Rows.Item(98).Item(3) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 32)
            FileSavingDataSet.Tables.Item(0).Rows.Item(99).Item(3) = InputSensorCalib.cbDIHPolarity.SelectedIndex()
            FileSavingDataSet.Tables.Item(0).Rows.Item(100).Item(3) = InputSensorCalib.cbDIHAction.SelectedIndex()
            FileSavingDataSet.Tables.Item(0).Rows.Item(101).Item(3) = InputSensorCalib.cbDIHActiv.SelectedIndex()
            FileSavingDataSet.Tables.Item(0).Rows.Item(102).Item(3) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * CDec(ParameterArrayGC811_R1(102, 5)))

            'S4
            FileSavingDataSet.Tables.Item(0).Rows.Item(132).Item(3) = InputSensorCalib.cbS4SensorSelection.SelectedIndex()
            ' The S4 block spans rows 132–162. Row 132 holds the sensor selection, 133–137 the
            ' digital-input settings, 138–142 shutdown, warning and fault action, and 143–162 the
            ' curve written by the loop.
            FileSavingDataSet.Tables.Item(0).Rows.Item(133).Item(3) = GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString, 32)
            FileSavingDataSet.Tables.Item(0).Rows.Item(134).Item(3) = InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex()
            FileSavingDataSet.Tables.Item(0).Rows.Item(135).Item(3) = InputSensorCalib.cbS4DigitalInputAction.SelectedIndex()
            FileSavingDataSet.Tables.Item(0).Rows.Item(136).Item(3) = InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex()
            FileSavingDataSet.Tables.Item(0).Rows.Item(137).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4DigitalInputDelay.Value * CDec(ParameterArrayGC811_R1(137, 5)))
            ' Each S4 alarm takes a pair of rows: the enable flag, then its scaled threshold.
            ' Shutdown uses rows 138–139 and warning uses rows 140–141.
            FileSavingDataSet.Tables.Item(0).Rows.Item(138).Item(3) = Convert.ToUInt16(InputSensorCalib.chS4ShutdownEnable.CheckState)
            FileSavingDataSet.Tables.Item(0).Rows.Item(139).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4ShutdownThreshold.Value * CDec(ParameterArrayGC811_R1(42, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(140).Item(3) = Convert.ToUInt16(InputSensorCalib.chS4WarningEnable.CheckState)
            FileSavingDataSet.Tables.Item(0).Rows.Item(141).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4WarningThreshold.Value * CDec(ParameterArrayGC811_R1(44, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(142).Item(3) = InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex()

            ' Each sensor curve has ten points stored as interleaved x/y rows. For LOP, point i
            ' puts x in row 46+2i and y in row 47+2i, so i = 0 gives rows 46/47 and i = 9 gives
            ' rows 64/65. The other curves follow the same pattern from their own base rows.
            For i = 0 To 9
                'LOP x/y
                FileSavingDataSet.Tables.Item(0).Rows.Item(46 + 2 * i).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(i).Text))
                ' The x text must be a plain integer, because Integer.Parse throws on blanks or
                ' decimals, and it is stored unscaled. The y text goes through Double.Parse under
                ' the current culture and is multiplied by the row 47 factor. For example, 1.5
                ' with a factor of 10 stores 15. Every y point uses that one factor.
                FileSavingDataSet.Tables.Item(0).Rows.Item(47 + 2 * i).Item(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(i).Text) * ParameterArrayGC811_R1(47, 5))

                'ET x/y
                FileSavingDataSet.Tables.Item(0).Rows.Item(77 + 2 * i).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(i).Text))
                ' Engine-temperature y values are narrowed to Int16 rather than UInt16, so
                ' negative values are kept. Each product must stay within −32768 to 32767.
                FileSavingDataSet.Tables.Item(0).Rows.Item(78 + 2 * i).Item(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbETy(i).Text) * ParameterArrayGC811_R1(78, 5))

                'FLS x/y
                FileSavingDataSet.Tables.Item(0).Rows.Item(112 + 2 * i).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(i).Text))
                ' Fuel-level y values use the factor from row 113 for all ten points and must land
                ' within 0–65535.
                FileSavingDataSet.Tables.Item(0).Rows.Item(113 + 2 * i).Item(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(i).Text) * ParameterArrayGC811_R1(113, 5))

                'S4 x/y
                FileSavingDataSet.Tables.Item(0).Rows.Item(143 + 2 * i).Item(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4x(i).Text) * ParameterArrayGC811_R1(143, 5))
                ' For S4, both axes are parsed as Double and stored as Int16. x is multiplied by
                ' the row 143 factor. y gets 273 added instead of a factor: an entry of 25 stores
                ' 298, and −40 stores 233.
                FileSavingDataSet.Tables.Item(0).Rows.Item(144 + 2 * i).Item(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4y(i).Text) + 273)
            Next i

            'digital outputs:
            FileSavingDataSet.Tables.Item(0).Rows.Item(163).Item(3) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 128)
            ' Outputs A to F each take a pair of rows from 163 to 174: source first, polarity
            ' second, so output A uses 163/164 and output F uses 173/174. Source lookups pass 128
            ' to GetIntegerFromString and polarity lookups pass 167. An empty selection on any of
            ' the twelve combo boxes throws.
            FileSavingDataSet.Tables.Item(0).Rows.Item(164).Item(3) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)
            FileSavingDataSet.Tables.Item(0).Rows.Item(165).Item(3) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 128)
            FileSavingDataSet.Tables.Item(0).Rows.Item(166).Item(3) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)
            FileSavingDataSet.Tables.Item(0).Rows.Item(167).Item(3) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 128)
            FileSavingDataSet.Tables.Item(0).Rows.Item(168).Item(3) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
            FileSavingDataSet.Tables.Item(0).Rows.Item(169).Item(3) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 128)
            FileSavingDataSet.Tables.Item(0).Rows.Item(170).Item(3) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)
            FileSavingDataSet.Tables.Item(0).Rows.Item(171).Item(3) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 128)
            FileSavingDataSet.Tables.Item(0).Rows.Item(172).Item(3) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)
            FileSavingDataSet.Tables.Item(0).Rows.Item(173).Item(3) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 128)
            FileSavingDataSet.Tables.Item(0).Rows.Item(174).Item(3) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)

            'event element timers from frmTimers:
            FileSavingDataSet.Tables.Item(0).Rows.Item(175).Item(3) = Convert.ToUInt16(frmTimers.udCrankTime.Value * CDec(ParameterArrayGC811_R1(175, 5)))
            ' Timer rows 175–193 each scale their spinner by the factor stored for that same row,
            ' so changing a timer's unit only needs a change to column 5 of that row.
            FileSavingDataSet.Tables.Item(0).Rows.Item(176).Item(3) = Convert.ToUInt16(frmTimers.udCrankRest.Value * CDec(ParameterArrayGC811_R1(176, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(177).Item(3) = Convert.ToUInt16(frmTimers.udManStartDelay.Value * CDec(ParameterArrayGC811_R1(177, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(178).Item(3) = Convert.ToUInt16(frmTimers.udAutoStartDelay.Value * CDec(ParameterArrayGC811_R1(178, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(179).Item(3) = Convert.ToUInt16(frmTimers.udMonOn.Value * CDec(ParameterArrayGC811_R1(179, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(180).Item(3) = Convert.ToUInt16(frmTimers.udMainsTrans.Value * CDec(ParameterArrayGC811_R1(180, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(181).Item(3) = Convert.ToUInt16(frmTimers.udGenTrans.Value * CDec(ParameterArrayGC811_R1(181, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(182).Item(3) = Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * CDec(ParameterArrayGC811_R1(182, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(183).Item(3) = Convert.ToUInt16(frmTimers.udReturnDelay.Value * CDec(ParameterArrayGC811_R1(183, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(184).Item(3) = Convert.ToUInt16(frmTimers.udCoolTime.Value * CDec(ParameterArrayGC811_R1(184, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(185).Item(3) = Convert.ToUInt16(frmTimers.udFailStop.Value * CDec(ParameterArrayGC811_R1(185, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(186).Item(3) = Convert.ToUInt16(frmTimers.udStopSol.Value * CDec(ParameterArrayGC811_R1(186, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(187).Item(3) = Convert.ToUInt16(frmTimers.udTransTime.Value * CDec(ParameterArrayGC811_R1(187, 5)))
            ' Rows 188–193 take the six module timer spinners, numbered 1 to 6, in order.
            FileSavingDataSet.Tables.Item(0).Rows.Item(188).Item(3) = Convert.ToUInt16(frmTimers.ud1ModuleTimers.Value * CDec(ParameterArrayGC811_R1(188, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(189).Item(3) = Convert.ToUInt16(frmTimers.ud2ModuleTimers.Value * CDec(ParameterArrayGC811_R1(189, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(190).Item(3) = Convert.ToUInt16(frmTimers.ud3ModuleTimers.Value * CDec(ParameterArrayGC811_R1(190, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(191).Item(3) = Convert.ToUInt16(frmTimers.ud4ModuleTimers.Value * CDec(ParameterArrayGC811_R1(191, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(192).Item(3) = Convert.ToUInt16(frmTimers.ud5ModuleTimers.Value * CDec(ParameterArrayGC811_R1(192, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(193).Item(3) = Convert.ToUInt16(frmTimers.ud6ModuleTimers.Value * CDec(ParameterArrayGC811_R1(193, 5)))

            'parameters from frmGenerator:
            'AlternatorPhaseRotation:
            If frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False Then
                ' Row 194 is written only when exactly one of the two radio buttons is checked. If
                ' both or neither are checked, no branch runs and the row keeps whatever value it
                ' already held.
                FileSavingDataSet.Tables.Item(0).Rows.Item(194).Item(3) = 1  '0 = rotation not fitted, 1 = rotation fitted
            ElseIf frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False Then
                FileSavingDataSet.Tables.Item(0).Rows.Item(194).Item(3) = 0  '0 = rotation not fitted, 1 = rotation fitted
            End If

            ' Pole count and AC system are stored as list positions, not as the numbers shown in
            ' the lists.
            FileSavingDataSet.Tables.Item(0).Rows.Item(195).Item(3) = frmGenerator.cbPoles.SelectedIndex
            FileSavingDataSet.Tables.Item(0).Rows.Item(196).Item(3) = frmGenerator.cbACSys.SelectedIndex
            ' Rated load voltage in row 197 and frequency in row 198 are scaled by their own rows'
            ' factors.
            FileSavingDataSet.Tables.Item(0).Rows.Item(197).Item(3) = Convert.ToUInt16(frmGenerator.udLoadVolt.Value * CDec(ParameterArrayGC811_R1(197, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(198).Item(3) = Convert.ToUInt16(frmGenerator.udLoadFreq.Value * CDec(ParameterArrayGC811_R1(198, 5)))

            'generator protections
            FileSavingDataSet.Tables.Item(0).Rows.Item(199).Item(3) = Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState)
            FileSavingDataSet.Tables.Item(0).Rows.Item(200).Item(3) = frmGenerator.cbDGPhaseRotAct.SelectedIndex
            ' Row 201 comes from a check box and uses the same 0/1/2 CheckState encoding as the
            ' other enable flags.
            FileSavingDataSet.Tables.Item(0).Rows.Item(201).Item(3) = Convert.ToUInt16(frmGenerator.cbLMAutoLoadTfr.CheckState)
            FileSavingDataSet.Tables.Item(0).Rows.Item(202).Item(3) = Convert.ToUInt16(frmGenerator.chUVShut.CheckState)
            ' Rows 202–217 hold four protections: under-voltage, over-voltage, under-frequency and
            ' over-frequency. Each has a shutdown pair followed by a warning pair, and each pair
            ' is an enable flag followed by its scaled threshold.
            FileSavingDataSet.Tables.Item(0).Rows.Item(203).Item(3) = Convert.ToUInt16(frmGenerator.udUVShutTh.Value * CDec(ParameterArrayGC811_R1(203, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(204).Item(3) = Convert.ToUInt16(frmGenerator.chUVWar.CheckState)
            FileSavingDataSet.Tables.Item(0).Rows.Item(205).Item(3) = Convert.ToUInt16(frmGenerator.udUVWarTh.Value * CDec(ParameterArrayGC811_R1(205, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(206).Item(3) = Convert.ToUInt16(frmGenerator.chOVShut.CheckState)
            FileSavingDataSet.Tables.Item(0).Rows.Item(207).Item(3) = Convert.ToUInt16(frmGenerator.udOVShutTh.Value * CDec(ParameterArrayGC811_R1(207, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(208).Item(3) = Convert.ToUInt16(frmGenerator.chOVWar.CheckState)
            FileSavingDataSet.Tables.Item(0).Rows.Item(209).Item(3) = Convert.ToUInt16(frmGenerator.udOVWarTh.Value * CDec(ParameterArrayGC811_R1(209, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(210).Item(3) = Convert.ToUInt16(frmGenerator.chUFShut.CheckState)
            FileSavingDataSet.Tables.Item(0).Rows.Item(211).Item(3) = Convert.ToUInt16(frmGenerator.udUFShutTh.Value * CDec(ParameterArrayGC811_R1(211, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(212).Item(3) = Convert.ToUInt16(frmGenerator.chUFWar.CheckState)
            FileSavingDataSet.Tables.Item(0).Rows.Item(213).Item(3) = Convert.ToUInt16(frmGenerator.udUFWarTh.Value * CDec(ParameterArrayGC811_R1(213, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(214).Item(3) = Convert.ToUInt16(frmGenerator.chOFShut.CheckState)
            FileSavingDataSet.Tables.Item(0).Rows.Item(215).Item(3) = Convert.ToUInt16(frmGenerator.udOFShutTh.Value * CDec(ParameterArrayGC811_R1(215, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(216).Item(3) = Convert.ToUInt16(frmGenerator.chOFWar.CheckState)
            FileSavingDataSet.Tables.Item(0).Rows.Item(217).Item(3) = Convert.ToUInt16(frmGenerator.udOFWarTh.Value * CDec(ParameterArrayGC811_R1(217, 5)))

            'overcurrent stuff:
            FileSavingDataSet.Tables.Item(0).Rows.Item(218).Item(3) = Convert.ToUInt16(frmGenerator.udCTPri.Value * CDec(ParameterArrayGC811_R1(218, 5)))
            ' The overcurrent group spans rows 218–222: scaled CT primary, action index, scaled
            ' threshold, scaled delay and CT location index.
            FileSavingDataSet.Tables.Item(0).Rows.Item(219).Item(3) = frmGenerator.cbOCAction.SelectedIndex
            FileSavingDataSet.Tables.Item(0).Rows.Item(220).Item(3) = Convert.ToUInt16(frmGenerator.udOCTh.Value * CDec(ParameterArrayGC811_R1(220, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(221).Item(3) = Convert.ToUInt16(frmGenerator.udOCDelay.Value * CDec(ParameterArrayGC811_R1(221, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(222).Item(3) = frmGenerator.cbCTLocation.SelectedIndex

            'rocof stuff
            FileSavingDataSet.Tables.Item(0).Rows.Item(223).Item(3) = Convert.ToUInt16(frmGenerator.udGenRate.Value * CDec(ParameterArrayGC811_R1(223, 5)))
            ' Row 223 holds the scaled rate value and row 224 the action index chosen in
            ' cbOLAction.
            FileSavingDataSet.Tables.Item(0).Rows.Item(224).Item(3) = frmGenerator.cbOLAction.SelectedIndex

            'overload stuff
            FileSavingDataSet.Tables.Item(0).Rows.Item(225).Item(3) = Convert.ToUInt16(frmGenerator.udLoadMonTh.Value * CDec(ParameterArrayGC811_R1(225, 5)))
            ' Row 225 holds the load monitoring threshold and row 226 its delay, each multiplied
            ' by its own row factor.
            FileSavingDataSet.Tables.Item(0).Rows.Item(226).Item(3) = Convert.ToUInt16(frmGenerator.udOLDelay.Value * CDec(ParameterArrayGC811_R1(226, 5)))

            'load unbalance stuff
            FileSavingDataSet.Tables.Item(0).Rows.Item(227).Item(3) = frmGenerator.cbLoadUnbalAction1.SelectedIndex
            ' Load unbalance spans rows 227–229: action index, then scaled threshold, then scaled
            ' delay.
            FileSavingDataSet.Tables.Item(0).Rows.Item(228).Item(3) = Convert.ToUInt16(frmGenerator.udLoadUnbalTh1.Value * CDec(ParameterArrayGC811_R1(228, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(229).Item(3) = Convert.ToUInt16(frmGenerator.udLoadUnbalDelay1.Value * CDec(ParameterArrayGC811_R1(229, 5)))

            'External OverLoad Trip Parameters from form Generator
            FileSavingDataSet.Tables.Item(0).Rows.Item(230).Item(3) = Convert.ToUInt16(frmGenerator.chExtOLTripEn.CheckState)
            ' Row 230 is the external overload trip enable, and row 231 its threshold scaled by
            ' the row 231 factor.
            FileSavingDataSet.Tables.Item(0).Rows.Item(231).Item(3) = Convert.ToUInt16(frmGenerator.udExtOLTripThresh.Value * CDec(ParameterArrayGC811_R1(231, 5)))

            'parameters from frmMains:
            'mains protection:
            FileSavingDataSet.Tables.Item(0).Rows.Item(232).Item(3) = Convert.ToUInt16(frmMains.chMainsMonEn.CheckState)
            ' Mains monitoring spans rows 232–247. It opens with the enable flag, system index,
            ' phase-reversal flag and its action. Then come four groups of three rows each:
            ' enable, trip and return, for under-voltage, over-voltage, under-frequency and
            ' over-frequency.
            FileSavingDataSet.Tables.Item(0).Rows.Item(233).Item(3) = frmMains.cbMainsSys11.SelectedIndex
            FileSavingDataSet.Tables.Item(0).Rows.Item(234).Item(3) = Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState)
            FileSavingDataSet.Tables.Item(0).Rows.Item(235).Item(3) = frmMains.cbMainsPhaseRotAct.SelectedIndex
            FileSavingDataSet.Tables.Item(0).Rows.Item(236).Item(3) = Convert.ToUInt16(frmMains.chUVEnable.CheckState)
            FileSavingDataSet.Tables.Item(0).Rows.Item(237).Item(3) = Convert.ToUInt16(frmMains.udUVTrip.Value * CDec(ParameterArrayGC811_R1(238, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(238).Item(3) = Convert.ToUInt16(frmMains.udUVReturn.Value * CDec(ParameterArrayGC811_R1(237, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(239).Item(3) = Convert.ToUInt16(frmMains.chOVEnable.CheckState)
            FileSavingDataSet.Tables.Item(0).Rows.Item(240).Item(3) = Convert.ToUInt16(frmMains.udOVTrip.Value * CDec(ParameterArrayGC811_R1(241, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(241).Item(3) = Convert.ToUInt16(frmMains.udOVReturn.Value * CDec(ParameterArrayGC811_R1(240, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(242).Item(3) = Convert.ToUInt16(frmMains.chUFEnable.CheckState)
            FileSavingDataSet.Tables.Item(0).Rows.Item(243).Item(3) = Convert.ToUInt16(frmMains.udUFTrip.Value * CDec(ParameterArrayGC811_R1(244, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(244).Item(3) = Convert.ToUInt16(frmMains.udUFReturn.Value * CDec(ParameterArrayGC811_R1(243, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(245).Item(3) = Convert.ToUInt16(frmMains.chOFEnable.CheckState)
            FileSavingDataSet.Tables.Item(0).Rows.Item(246).Item(3) = Convert.ToUInt16(frmMains.udOFTrip.Value * CDec(ParameterArrayGC811_R1(247, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(247).Item(3) = Convert.ToUInt16(frmMains.udOFReturn.Value * CDec(ParameterArrayGC811_R1(246, 5)))

            'parameters from frmEngine:
            FileSavingDataSet.Tables.Item(0).Rows.Item(248).Item(3) = Convert.ToUInt16(frmEngine.udStartAttempts.Value * CDec(ParameterArrayGC811_R1(248, 5)))
            ' The engine group spans rows 248–261. Row 248 scales the start-attempt count like any
            ' other spinner, so its factor must keep the product whole and within 0–65535.
            FileSavingDataSet.Tables.Item(0).Rows.Item(249).Item(3) = Convert.ToUInt16(frmEngine.chDisOil.CheckState)
            FileSavingDataSet.Tables.Item(0).Rows.Item(250).Item(3) = Convert.ToUInt16(frmEngine.udDisOilTh.Value * CDec(ParameterArrayGC811_R1(250, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(251).Item(3) = Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState)
            FileSavingDataSet.Tables.Item(0).Rows.Item(252).Item(3) = Convert.ToUInt16(frmEngine.chPresMonStartSensor.CheckState)
            FileSavingDataSet.Tables.Item(0).Rows.Item(253).Item(3) = Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)
            ' The spinners in rows 254–256 all use the same multiply-and-narrow rule as the
            ' timers.
            FileSavingDataSet.Tables.Item(0).Rows.Item(254).Item(3) = Convert.ToUInt16(frmEngine.udPresTranTime.Value * CDec(ParameterArrayGC811_R1(254, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(255).Item(3) = Convert.ToUInt16(frmEngine.udDisFreq.Value * CDec(ParameterArrayGC811_R1(255, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(256).Item(3) = Convert.ToUInt16(frmEngine.udDisSpeed.Value * CDec(ParameterArrayGC811_R1(256, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(257).Item(3) = Convert.ToUInt16(frmEngine.cbChrgAltVolten.CheckState)
            FileSavingDataSet.Tables.Item(0).Rows.Item(258).Item(3) = Convert.ToUInt16(frmEngine.udChrgAltVoltThresh.Value * CDec(ParameterArrayGC811_R1(258, 5)))
            ' Engine speed selection is stored as a list position. The teeth count in row 260 and
            ' the frequency in row 261 are scaled spinner values.
            FileSavingDataSet.Tables.Item(0).Rows.Item(259).Item(3) = frmEngine.cbEngineSpeed.SelectedIndex
            FileSavingDataSet.Tables.Item(0).Rows.Item(260).Item(3) = Convert.ToUInt16(frmEngine.udTeeth.Value * CDec(ParameterArrayGC811_R1(260, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(261).Item(3) = Convert.ToUInt16(frmEngine.udWpointFreq.Value * CDec(ParameterArrayGC811_R1(261, 5)))

            'overspeed frmengine
            FileSavingDataSet.Tables.Item(0).Rows.Item(262).Item(3) = Convert.ToUInt16(frmEngine.chUSShut.CheckState)
            ' Rows 262–267 hold the speed limits: the under-speed enable flag, its threshold and
            ' delay, the over-speed threshold and delay, and a second over-speed limit.
            FileSavingDataSet.Tables.Item(0).Rows.Item(263).Item(3) = Convert.ToUInt16(frmEngine.udUSShutTh.Value * CDec(ParameterArrayGC811_R1(263, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(264).Item(3) = Convert.ToUInt16(frmEngine.udUSShutDelay.Value * CDec(ParameterArrayGC811_R1(264, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(265).Item(3) = Convert.ToUInt16(frmEngine.udOSShutTh.Value * CDec(ParameterArrayGC811_R1(265, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(266).Item(3) = Convert.ToUInt16(frmEngine.udOSShutDelay.Value * CDec(ParameterArrayGC811_R1(266, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(267).Item(3) = Convert.ToUInt16(frmEngine.udOvrSpdLmit2.Value * CDec(ParameterArrayGC811_R1(267, 5)))

            'battery
            FileSavingDataSet.Tables.Item(0).Rows.Item(268).Item(3) = frmEngine.cbLowBatAction.SelectedIndex
            ' Battery monitoring spans rows 268–273. Low battery takes action, threshold and delay
            ' in 268–270, and high battery takes the same three in 271–273.
            FileSavingDataSet.Tables.Item(0).Rows.Item(269).Item(3) = Convert.ToUInt16(frmEngine.udLowBatTh.Value * CDec(ParameterArrayGC811_R1(269, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(270).Item(3) = Convert.ToUInt16(frmEngine.udLowBatDelay.Value * CDec(ParameterArrayGC811_R1(270, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(271).Item(3) = frmEngine.cbHighBatAction.SelectedIndex
            FileSavingDataSet.Tables.Item(0).Rows.Item(272).Item(3) = Convert.ToUInt16(frmEngine.udHighBatTh.Value * CDec(ParameterArrayGC811_R1(272, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(273).Item(3) = Convert.ToUInt16(frmEngine.udHighBatDelay.Value * CDec(ParameterArrayGC811_R1(273, 5)))
            'charge alternator:
            FileSavingDataSet.Tables.Item(0).Rows.Item(274).Item(3) = frmEngine.cbCAAction.SelectedIndex
            ' Charge alternator failure uses rows 274–276 in the same action, threshold and delay
            ' layout as the battery rows.
            FileSavingDataSet.Tables.Item(0).Rows.Item(275).Item(3) = Convert.ToUInt16(frmEngine.udCAFailTh.Value * CDec(ParameterArrayGC811_R1(275, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(276).Item(3) = Convert.ToUInt16(frmEngine.udCADelay.Value * CDec(ParameterArrayGC811_R1(276, 5)))

            ' Row 277 is the scaled time spinner udPHTime. Rows 278–279 then hold the matching
            ' temperature enable flag and scaled temperature.
            FileSavingDataSet.Tables.Item(0).Rows.Item(277).Item(3) = Convert.ToUInt16(frmEngine.udPHTime.Value * CDec(ParameterArrayGC811_R1(277, 5)))
            'post heating temperature
            FileSavingDataSet.Tables.Item(0).Rows.Item(278).Item(3) = Convert.ToUInt16(frmEngine.chPHTempEn.CheckState)
            FileSavingDataSet.Tables.Item(0).Rows.Item(279).Item(3) = Convert.ToUInt16(frmEngine.udPHTemp.Value * CDec(ParameterArrayGC811_R1(279, 5)))

            'maintenance/service
            FileSavingDataSet.Tables.Item(0).Rows.Item(280).Item(3) = frmMaintenance.cbOilAction.SelectedIndex
            ' Maintenance spans rows 280–285 as three pairs, each an action index followed by a
            ' scaled interval: oil filter first, then air filter, then fuel filter.
            FileSavingDataSet.Tables.Item(0).Rows.Item(281).Item(3) = Convert.ToUInt16(frmMaintenance.udOilFilter.Value * CDec(ParameterArrayGC811_R1(281, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(282).Item(3) = frmMaintenance.cbAirAction.SelectedIndex
            FileSavingDataSet.Tables.Item(0).Rows.Item(283).Item(3) = Convert.ToUInt16(frmMaintenance.udAirFilter.Value * CDec(ParameterArrayGC811_R1(283, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(284).Item(3) = frmMaintenance.cbFuelAction.SelectedIndex
            FileSavingDataSet.Tables.Item(0).Rows.Item(285).Item(3) = Convert.ToUInt16(frmMaintenance.udFuelFilter.Value * CDec(ParameterArrayGC811_R1(285, 5)))

            'parameters from frmGovernor:
            FileSavingDataSet.Tables.Item(0).Rows.Item(286).Item(3) = frmGovernor.cbGovActApp.SelectedIndex

            'actc120
            FileSavingDataSet.Tables.Item(0).Rows.Item(287).Item(3) = Convert.ToUInt16(frmGovernor.udActSpeed1.Value * CDec(ParameterArrayGC811_R1(287, 5)))
            ' Row 286 holds the governor application index. Rows 287–289 hold the first actuator
            ' speed, its direction index and its crank boost.
            FileSavingDataSet.Tables.Item(0).Rows.Item(288).Item(3) = frmGovernor.cbActDir1.SelectedIndex
            FileSavingDataSet.Tables.Item(0).Rows.Item(289).Item(3) = Convert.ToUInt16(frmGovernor.udCrankBoost1.Value * CDec(ParameterArrayGC811_R1(289, 5)))

            'low speed
            FileSavingDataSet.Tables.Item(0).Rows.Item(290).Item(3) = Convert.ToUInt16(frmGovernor.udInitLowSpdDelay.Value * CDec(ParameterArrayGC811_R1(290, 5)))
            ' Low-speed start settings fill rows 290–292: initial delay, initial speed and the
            ' speed that triggers the PID. Each is scaled by its own row factor.
            FileSavingDataSet.Tables.Item(0).Rows.Item(291).Item(3) = Convert.ToUInt16(frmGovernor.udInitLowSpd.Value * CDec(ParameterArrayGC811_R1(291, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(292).Item(3) = Convert.ToUInt16(frmGovernor.udPidTrigSpd.Value * CDec(ParameterArrayGC811_R1(292, 5)))

            'pid on
            FileSavingDataSet.Tables.Item(0).Rows.Item(293).Item(3) = Convert.ToUInt16(frmGovernor.udRampUpTime.Value * CDec(ParameterArrayGC811_R1(293, 5)))
            ' Rows 293–294 hold the ramp-up time and the PID-on time.
            FileSavingDataSet.Tables.Item(0).Rows.Item(294).Item(3) = Convert.ToUInt16(frmGovernor.udPIDOnTime.Value * CDec(ParameterArrayGC811_R1(294, 5)))

            'generator speed pid
            FileSavingDataSet.Tables.Item(0).Rows.Item(295).Item(3) = frmGovernor.cbSetSpeedSel1.SelectedIndex
            ' Generator-speed PID settings occupy rows 295–304: setpoint source index, droop, set
            ' speed, Kp, Ki, Kd, dither, trigger, load factor and unload factor. Fractional gains
            ' only survive if the row factor makes the product whole, because the result is
            ' rounded to an integer.
            FileSavingDataSet.Tables.Item(0).Rows.Item(296).Item(3) = Convert.ToUInt16(frmGovernor.udDroop1.Value * CDec(ParameterArrayGC811_R1(296, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(297).Item(3) = Convert.ToUInt16(frmGovernor.udGenSetSpeed.Value * CDec(ParameterArrayGC811_R1(297, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(298).Item(3) = Convert.ToUInt16(frmGovernor.udGenPIDKp.Value * CDec(ParameterArrayGC811_R1(298, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(299).Item(3) = Convert.ToUInt16(frmGovernor.udGenPIDKi.Value * CDec(ParameterArrayGC811_R1(299, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(300).Item(3) = Convert.ToUInt16(frmGovernor.udGenPIDKd.Value * CDec(ParameterArrayGC811_R1(300, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(301).Item(3) = Convert.ToUInt16(frmGovernor.udGenDither.Value * CDec(ParameterArrayGC811_R1(301, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(302).Item(3) = Convert.ToUInt16(frmGovernor.udGenGSTrigger.Value * CDec(ParameterArrayGC811_R1(302, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(303).Item(3) = Convert.ToUInt16(frmGovernor.udGenLoadFact.Value * CDec(ParameterArrayGC811_R1(303, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(304).Item(3) = Convert.ToUInt16(frmGovernor.udGenUnloadFact.Value * CDec(ParameterArrayGC811_R1(304, 5)))

            'engine speed pid
            FileSavingDataSet.Tables.Item(0).Rows.Item(305).Item(3) = Convert.ToUInt16(frmGovernor.udEngSetSpeed.Value * CDec(ParameterArrayGC811_R1(305, 5)))
            ' Engine-speed PID settings occupy rows 305–312 in the same order as the generator
            ' set, starting from set speed. Row 313 holds the run steps.
            FileSavingDataSet.Tables.Item(0).Rows.Item(306).Item(3) = Convert.ToUInt16(frmGovernor.udEngPIDKp.Value * CDec(ParameterArrayGC811_R1(306, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(307).Item(3) = Convert.ToUInt16(frmGovernor.udEngPIDKi.Value * CDec(ParameterArrayGC811_R1(307, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(308).Item(3) = Convert.ToUInt16(frmGovernor.udEngPIDKd.Value * CDec(ParameterArrayGC811_R1(308, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(309).Item(3) = Convert.ToUInt16(frmGovernor.udEngDither.Value * CDec(ParameterArrayGC811_R1(309, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(310).Item(3) = Convert.ToUInt16(frmGovernor.udEngGSTrigger.Value * CDec(ParameterArrayGC811_R1(310, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(311).Item(3) = Convert.ToUInt16(frmGovernor.udEngLoadFact.Value * CDec(ParameterArrayGC811_R1(311, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(312).Item(3) = Convert.ToUInt16(frmGovernor.udEngUnloadFact.Value * CDec(ParameterArrayGC811_R1(312, 5)))
            FileSavingDataSet.Tables.Item(0).Rows.Item(313).Item(3) = Convert.ToUInt16(frmGovernor.udRunSteps.Value * CDec(ParameterArrayGC811_R1(313, 5)))


            'Engine serial number start in order:
            Dim tmpstr As String = MyFunctions.StringPadding(frmModule.tbEngineSerNum.Text, 12)
            ' The padded serial text is stored one character per row, as character codes from Asc,
            ' in rows 314–325. ElementAt throws if the text returned by StringPadding has fewer
            ' than 12 characters, and that also ends the save with False.
            For i = 0 To 11 'from 0 to 11 = element 314...325
                FileSavingDataSet.Tables.Item(0).Rows.Item(314 + i).Item(3) = Asc(tmpstr.ElementAt(i))
            Next

            'input names auxiliary:

            For i = 0 To 9
                ' The shared array is refilled with blanks on every call, so a name saved
                ' previously cannot leak into this save when the new name is shorter.
                Aux_Inputs_Strings(i) = "                    " 'main array is filled in case of existing line
            Next

            'frmdigitalinputs labels:
            Dim index As Integer
            ' "/" in VB is floating-point division. Half the blank's length is computed as a
            ' Double and rounded into the Integer, so an odd length rounds to the even neighbour.
            index = (Aux_Inputs_Strings(0).ToString.Length / 2)
            ' The start column is NumberOfAuxiliaryStings minus half the blank's length. It must
            ' be zero or more, or Remove throws.
            index = NumberOfAuxiliaryStings - index
            ' Removing as many characters as the name is long and then inserting the name
            ' overwrites in place, so the entry keeps its length. With a start of 5, the name
            ' "PUMP" replaces characters 5 to 8. If the start plus the name's length runs past the
            ' end, Remove throws and the save fails.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(index, DigitalInputs.tbDIAName.Text.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(index, DigitalInputs.tbDIAName.Text)

            index = (Aux_Inputs_Strings(1).ToString.Length / 2)
            index = NumberOfAuxiliaryStings - index
            ' Entries 1 to 4 repeat the same overwrite pattern for DIB to DIE. Every entry was
            ' reset to the same blank, so each computes the same start column.
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(index, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(index, DigitalInputs.tbDIBName.Text)

            index = (Aux_Inputs_Strings(2).ToString.Length / 2)
            index = NumberOfAuxiliaryStings - index
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(index, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(index, DigitalInputs.tbDICName.Text)

            index = (Aux_Inputs_Strings(3).ToString.Length / 2)
            index = NumberOfAuxiliaryStings - index
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(index, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(index, DigitalInputs.tbDIDName.Text)

            index = (Aux_Inputs_Strings(4).ToString.Length / 2)
            index = NumberOfAuxiliaryStings - index
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(index, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(index, DigitalInputs.tbDIEName.Text)

            index = (Aux_Inputs_Strings(5).ToString.Length / 2)
            index = NumberOfAuxiliaryStings - index
            ' Entries 5 to 7 take their names from the sensor form rather than the digital-input
            ' form: the DIF name, the engine-temperature input name and the DIH name.
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(index, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(index, InputSensorCalib.tbDIFName.Text)

            index = (Aux_Inputs_Strings(6).ToString.Length / 2)
            index = NumberOfAuxiliaryStings - index
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(index, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(index, InputSensorCalib.tbEngTempDIName.Text)

            index = (Aux_Inputs_Strings(7).ToString.Length / 2)
            index = NumberOfAuxiliaryStings - index
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(index, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(index, InputSensorCalib.tbDIHName.Text)

            'S4:
            index = (Aux_Inputs_Strings(8).ToString.Length / 2)
            ' Entry 8 holds the S4 digital-input name and is padded the same way as the others.
            index = NumberOfAuxiliaryStings - index
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(index, InputSensorCalib.tbS4DigitalInputName.Text.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(index, InputSensorCalib.tbS4DigitalInputName.Text)

            ' Profile ID string
            index = (Aux_Inputs_Strings(9).ToString.Length / 2)
            ' Entry 9 holds the profile identifier text instead of an input name, but goes through
            ' the same overwrite, so it too must fit inside the blank.
            index = NumberOfAuxiliaryStings - index
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(index, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(index, frmModule.tbProfileId.Text)


            For i = 0 To 9
                ' Entry i goes to row 325 + (i + 2): i = 0 lands in row 327 and i = 9 in row 336.
                ' Row 326 is not written anywhere in this function.
                FileSavingDataSet.Tables.Item(0).Rows.Item(325 + (i + 2)).Item(3) = Aux_Inputs_Strings(i) ' will contain the input names e. g: "AIN1Name", "AIN2Name" etc..
            Next

            ' Reached only after the last assignment, so True means every row listed above now
            ' holds a value taken from the forms.
            Return True
        Catch
            ' The bare Catch discards the exception itself, so callers learn only that the save
            ' failed. They cannot tell which control or row caused it.
            Return False
        End Try

    End Function

End Module
