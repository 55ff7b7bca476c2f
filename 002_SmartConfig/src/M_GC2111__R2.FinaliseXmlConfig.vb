Partial Module M_GC2111__R2

    ''' <summary>
    ''' Copies every screen setting into column 3 of the first table, one fixed row per parameter.
    ''' Numeric fields are multiplied by the factor in column 5 of ParameterArray_GC2111_R2 for that
    ''' row. Returns True only if every assignment succeeds.
    ''' </summary>
    Public Function FinaliseXmlConfig_GC2111_R2() As Boolean

        ' Every write finds its target by position, a row number and then column 3, so Tables(0)
        ' must already exist with rows up to 380 and at least four columns. Otherwise the indexer
        ' throws and the method returns False. Nothing is checked in advance and nothing is rolled
        ' back: the assignments run top to bottom and stop at the first exception. A failure on an
        ' early screen therefore leaves every later row, including the name rows written last,
        ' holding whatever it held before the call.
        Try
            ' When the set is written as XML, this table name becomes the element name of each
            ' row, so changing it changes the saved file's layout.
            frmMain.FileSavingDataSet.Tables(0).TableName = "ParameterSet_GC2111_R2"

            ' Row 0 is always set to 1, whatever the screens hold.
            frmMain.FileSavingDataSet.Tables(0).Rows(0)(3) = 1
            ' Combo boxes are stored by position, so the order of the items is the stored code,
            ' and reordering or inserting items changes what existing files mean. A SelectedIndex
            ' of -1, meaning nothing is selected, makes Convert.ToUInt16 throw, and the save
            ' returns False.
            frmMain.FileSavingDataSet.Tables(0).Rows(1)(3) = Convert.ToUInt16(frmModule.cbPowerOnMode.SelectedIndex)
            ' CheckState converts as Unchecked 0, Checked 1 and Indeterminate 2.
            frmMain.FileSavingDataSet.Tables(0).Rows(2)(3) = Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)
            ' Deep sleep enable uses the same CheckState conversion as the lamp test. No factor is
            ' applied, so the row takes the raw state number and not a scaled value.
            frmMain.FileSavingDataSet.Tables(0).Rows(3)(3) = Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState)
            ' Contrast is stored unscaled as Int16, unlike the neighbouring fields.
            frmMain.FileSavingDataSet.Tables(0).Rows(4)(3) = Convert.ToInt16(frmModule.udContrast.Value)
            ' Power save mode is stored unscaled from the check state. Rows 2, 3, 5 and 10 all
            ' hold check states, so each keeps the 0, 1 or 2 coding.
            frmMain.FileSavingDataSet.Tables(0).Rows(5)(3) = Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)
            ' The communication mode keeps its list position. An empty selection throws here just
            ' as it does for the power-on mode.
            frmMain.FileSavingDataSet.Tables(0).Rows(6)(3) = Convert.ToUInt16(frmModule.cbCommMode.SelectedIndex)
            ' The slave number has no factor, so the control's value goes straight into the row,
            ' rounded to the nearest whole number. A negative value throws in the UInt16
            ' conversion and the method returns False.
            frmMain.FileSavingDataSet.Tables(0).Rows(7)(3) = Convert.ToUInt16(frmModule.udMBSlave.Value)
            ' The baud rate and parity rows hold list positions, not rates or parity names. The
            ' third entry of the list is stored as 2 whatever its text says.
            frmMain.FileSavingDataSet.Tables(0).Rows(8)(3) = Convert.ToUInt16(frmModule.cbMBBaudrate.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(9)(3) = Convert.ToUInt16(frmModule.cbParityBit.SelectedIndex)
            ' Row 10 ends the module-screen settings, and rows 11 to 13 after it all come from the
            ' same screen and are converted to signed Int16.
            frmMain.FileSavingDataSet.Tables(0).Rows(10)(3) = Convert.ToUInt16(frmModule.chBtsEn.CheckState)
            ' The entered value is multiplied by the row's factor and rounded to the nearest
            ' integer, with ties going to even; with a factor of 10, 12.5 is stored as 125. A
            ' result outside -32768 to 32767 throws, and the save returns False.
            frmMain.FileSavingDataSet.Tables(0).Rows(11)(3) = Convert.ToInt16((frmModule.udBtsTh.Value * ParameterArray_GC2111_R2(11, 5)))
            ' Like the threshold above, the delay and duration go through Convert.ToInt16, so a
            ' negative scaled result is accepted here, while the UInt16 rows further down would
            ' throw on the same number.
            frmMain.FileSavingDataSet.Tables(0).Rows(12)(3) = Convert.ToInt16((frmModule.udBtsDelay.Value * ParameterArray_GC2111_R2(12, 5)))
            frmMain.FileSavingDataSet.Tables(0).Rows(13)(3) = Convert.ToInt16((frmModule.udBtsDGDuratn.Value * ParameterArray_GC2111_R2(13, 5)))

            ' This control is read through CheckState and not SelectedIndex, so row 14 holds 0, 1
            ' or 2 like the check boxes around it.
            frmMain.FileSavingDataSet.Tables(0).Rows(14)(3) = Convert.ToUInt16(frmModule.cbCyclicDGMode.CheckState)
            ' The off and on times both pass through Int16. With a factor of 10, an entry of
            ' 3276.8 becomes 32768, which is above 32767, throws, and makes the method return
            ' False.
            frmMain.FileSavingDataSet.Tables(0).Rows(15)(3) = Convert.ToInt16((frmModule.udCyclicDGModeOff.Value * ParameterArray_GC2111_R2(15, 5)))
            frmMain.FileSavingDataSet.Tables(0).Rows(16)(3) = Convert.ToInt16((frmModule.udCyclicDGModeOn.Value * ParameterArray_GC2111_R2(16, 5)))
            ' The source is parsed from the selected item's text rather than its position, so the
            ' item text carries the stored value. With nothing selected, SelectedItem is Nothing
            ' and the save fails.
            frmMain.FileSavingDataSet.Tables(0).Rows(17)(3) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 26)
            ' The row index here is NumberOfAuxiliaryStings rather than a literal, so changing
            ' that value moves where the DIA polarity is stored.
            frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings)(3) = DigitalInputs.cbDIAPolarity.SelectedIndex
            ' The DIA to DIE selections are stored without Convert, so an empty selection writes
            ' -1 into these rows instead of failing the save.
            frmMain.FileSavingDataSet.Tables(0).Rows(19)(3) = DigitalInputs.cbDIAAction.SelectedIndex
            ' The activation index for DIA is also written raw. Rows 18 to 20 can therefore hold
            ' -1 after a successful save.
            frmMain.FileSavingDataSet.Tables(0).Rows(20)(3) = DigitalInputs.cbDIAActiv.SelectedIndex
            ' The scale comes from row 31, not row 21, so changing row 31's factor also rescales
            ' the DIA delay. DIB through DIE below read their factor from the row ten further on
            ' in the same way.
            frmMain.FileSavingDataSet.Tables(0).Rows(21)(3) = Convert.ToUInt16((DigitalInputs.udDIADelay.Value * ParameterArray_GC2111_R2(31, 5)))

            ' From DIB on, each input block uses five consecutive rows in the order source,
            ' polarity, action, activation, delay, so a block's source row plus 4 is its delay
            ' row: 22 to 26 here, up to 57 to 61 for DI2I. The same order holds for the
            ' sensor-screen inputs further down.
            frmMain.FileSavingDataSet.Tables(0).Rows(22)(3) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 26)
            ' The DIB polarity uses the literal row 23, unlike DIA's polarity, whose row comes
            ' from NumberOfAuxiliaryStings.
            frmMain.FileSavingDataSet.Tables(0).Rows(23)(3) = DigitalInputs.cbDIBPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(24)(3) = DigitalInputs.cbDIBAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(25)(3) = DigitalInputs.cbDIBActiv.SelectedIndex
            ' With a factor of 10 in row 36, a delay of 2.5 is stored as 25 in row 26. Whatever
            ' factor row 26 itself holds has no effect on this value.
            frmMain.FileSavingDataSet.Tables(0).Rows(26)(3) = Convert.ToUInt16((DigitalInputs.udDIBDelay.Value * ParameterArray_GC2111_R2(36, 5)))

            ' DIC follows the same five-row layout, from row 27 to row 31.
            frmMain.FileSavingDataSet.Tables(0).Rows(27)(3) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 26)
            frmMain.FileSavingDataSet.Tables(0).Rows(28)(3) = DigitalInputs.cbDICPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(29)(3) = DigitalInputs.cbDICAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(30)(3) = DigitalInputs.cbDICActiv.SelectedIndex
            ' The factor comes from row 41, which is where the DIE delay is written. The DIE delay
            ' itself is scaled by row 51, so row 41's factor affects only this value.
            frmMain.FileSavingDataSet.Tables(0).Rows(31)(3) = Convert.ToUInt16((DigitalInputs.udDICDelay.Value * ParameterArray_GC2111_R2(41, 5)))

            ' DID occupies rows 32 to 36, and its action and activation below still skip Convert,
            ' so -1 passes through.
            frmMain.FileSavingDataSet.Tables(0).Rows(32)(3) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 26)
            frmMain.FileSavingDataSet.Tables(0).Rows(33)(3) = DigitalInputs.cbDIDPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(34)(3) = DigitalInputs.cbDIDAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(35)(3) = DigitalInputs.cbDIDActiv.SelectedIndex
            ' Row 46's factor scales both this delay and the DI2F delay further down. Doubling
            ' that one entry doubles both stored values for the same screen entries.
            frmMain.FileSavingDataSet.Tables(0).Rows(36)(3) = Convert.ToUInt16((DigitalInputs.udDIDDelay.Value * ParameterArray_GC2111_R2(46, 5)))

            ' DIE is the last block stored without Convert on its polarity, action and activation
            ' indexes.
            frmMain.FileSavingDataSet.Tables(0).Rows(37)(3) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 26)
            frmMain.FileSavingDataSet.Tables(0).Rows(38)(3) = DigitalInputs.cbDIEPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(39)(3) = DigitalInputs.cbDIEAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(40)(3) = DigitalInputs.cbDIEActiv.SelectedIndex
            ' Row 51's factor is shared with DI2G. With a factor of 10, an entry of 4.0 on both
            ' screens stores 40 in row 41 and in row 51.
            frmMain.FileSavingDataSet.Tables(0).Rows(41)(3) = Convert.ToUInt16((DigitalInputs.udDIEDelay.Value * ParameterArray_GC2111_R2(51, 5)))

            ' The DI2F source still goes through GetIntegerFromString with 26, like every digital
            ' input source on this and the sensor screen.
            frmMain.FileSavingDataSet.Tables(0).Rows(42)(3) = GetIntegerFromString(DigitalInputs.cbDI2FSource.SelectedItem.ToString, 26)
            ' From DI2F on, the selections pass through Convert.ToUInt16, so an empty selection,
            ' which is index -1, fails the save instead of writing -1.
            frmMain.FileSavingDataSet.Tables(0).Rows(43)(3) = Convert.ToUInt16(DigitalInputs.cbDI2FPolarity.SelectedIndex)
            ' Action and activation for DI2F convert like the polarity, so any empty selection in
            ' rows 43 to 45 stops the method with False.
            frmMain.FileSavingDataSet.Tables(0).Rows(44)(3) = Convert.ToUInt16(DigitalInputs.cbDI2FAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(45)(3) = Convert.ToUInt16(DigitalInputs.cbDI2FActiv.SelectedIndex)
            ' DI2F is scaled by row 46, which is its own row and also the factor used for the DID
            ' delay above. Likewise, DI2G shares row 51 with DIE.
            frmMain.FileSavingDataSet.Tables(0).Rows(46)(3) = Convert.ToUInt16((DigitalInputs.udDI2FDelay.Value * ParameterArray_GC2111_R2(46, 5)))

            ' DI2G uses rows 47 to 51 in the same source, polarity, action, activation, delay
            ' order.
            frmMain.FileSavingDataSet.Tables(0).Rows(47)(3) = GetIntegerFromString(DigitalInputs.cbDI2GSource.SelectedItem.ToString, 26)
            frmMain.FileSavingDataSet.Tables(0).Rows(48)(3) = Convert.ToUInt16(DigitalInputs.cbDI2GPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(49)(3) = Convert.ToUInt16(DigitalInputs.cbDI2GAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(50)(3) = Convert.ToUInt16(DigitalInputs.cbDI2GActiv.SelectedIndex)
            ' The value in row 51 depends on both this screen entry and the factor that also
            ' scales the DIE delay, so editing row 51's factor changes two stored delays at once.
            frmMain.FileSavingDataSet.Tables(0).Rows(51)(3) = Convert.ToUInt16((DigitalInputs.udDI2GDelay.Value * ParameterArray_GC2111_R2(51, 5)))

            ' DI2H takes rows 52 to 56.
            frmMain.FileSavingDataSet.Tables(0).Rows(52)(3) = GetIntegerFromString(DigitalInputs.cbDI2HSource.SelectedItem.ToString, 26)
            frmMain.FileSavingDataSet.Tables(0).Rows(53)(3) = Convert.ToUInt16(DigitalInputs.cbDI2HPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(54)(3) = Convert.ToUInt16(DigitalInputs.cbDI2HAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(55)(3) = Convert.ToUInt16(DigitalInputs.cbDI2HActiv.SelectedIndex)
            ' From DI2H on, each delay is scaled by its own row's factor, such as row 56 here, 61
            ' for DI2I and 67 for the LOP input, except where noted below.
            frmMain.FileSavingDataSet.Tables(0).Rows(56)(3) = Convert.ToUInt16((DigitalInputs.udDI2HDelay.Value * ParameterArray_GC2111_R2(56, 5)))

            ' DI2I, in rows 57 to 61, is the last block read from the DigitalInputs screen.
            frmMain.FileSavingDataSet.Tables(0).Rows(57)(3) = GetIntegerFromString(DigitalInputs.cbDI2ISource.SelectedItem.ToString, 26)
            frmMain.FileSavingDataSet.Tables(0).Rows(58)(3) = Convert.ToUInt16(DigitalInputs.cbDI2IPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(59)(3) = Convert.ToUInt16(DigitalInputs.cbDI2IAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(60)(3) = Convert.ToUInt16(DigitalInputs.cbDI2IActiv.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(61)(3) = Convert.ToUInt16((DigitalInputs.udDI2IDelay.Value * ParameterArray_GC2111_R2(61, 5)))

            ' The LOP analog source is stored by list position, but the digital-input source on
            ' the next row is parsed from item text, so reordering one list and reordering the
            ' other have different effects on saved files.
            frmMain.FileSavingDataSet.Tables(0).Rows(62)(3) = Convert.ToUInt16(InputSensorCalib.cbAnalogLOPResSource.SelectedIndex)
            ' Rows 63 to 67 repeat the five-row digital input layout for the LOP input on the
            ' sensor screen.
            frmMain.FileSavingDataSet.Tables(0).Rows(63)(3) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 26)
            frmMain.FileSavingDataSet.Tables(0).Rows(64)(3) = Convert.ToUInt16(InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(65)(3) = Convert.ToUInt16(InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(66)(3) = Convert.ToUInt16(InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex)
            ' The LOP input delay is scaled by row 67, its own row. For example, a factor of 10
            ' turns 1.5 into 15.
            frmMain.FileSavingDataSet.Tables(0).Rows(67)(3) = Convert.ToUInt16((InputSensorCalib.udLOPResistiveDIDelay.Value * ParameterArray_GC2111_R2(67, 5)))


            ' The shutdown enable flag takes the raw check state, like every other enable row in
            ' this method.
            frmMain.FileSavingDataSet.Tables(0).Rows(68)(3) = Convert.ToUInt16(InputSensorCalib.chLOPShutDownEnable.CheckState)


            ' The shutdown threshold is scaled by row 69's factor and must come out between 0 and
            ' 65535, or the conversion throws.
            frmMain.FileSavingDataSet.Tables(0).Rows(69)(3) = Convert.ToUInt16((InputSensorCalib.udLOPShutDownThreshold.Value * ParameterArray_GC2111_R2(69, 5)))

            ' The warning enable sits directly before its threshold, the same flag-then-threshold
            ' order the shutdown pair uses.
            frmMain.FileSavingDataSet.Tables(0).Rows(70)(3) = Convert.ToUInt16(InputSensorCalib.chLOPLevelWarningEnable.CheckState)

            ' The warning threshold uses row 71's factor. A negative entry makes the conversion
            ' throw even when the factor is small.
            frmMain.FileSavingDataSet.Tables(0).Rows(71)(3) = Convert.ToUInt16((InputSensorCalib.udLOPWarningThreshold.Value * ParameterArray_GC2111_R2(71, 5)))


            ' Row 72 is the last LOP setting before the LOP curve, which the loop writes into rows
            ' 73 to 92.
            frmMain.FileSavingDataSet.Tables(0).Rows(72)(3) = Convert.ToUInt16(InputSensorCalib.chOilAlarm.CheckState)


            ' The rows skipped between blocks are filled by the curve loop further down: 73 to 92,
            ' 108 to 127, 137 to 156, 168 to 187 and 198 to 217.
            frmMain.FileSavingDataSet.Tables(0).Rows(93)(3) = Convert.ToUInt16(InputSensorCalib.cbAnalogFLSSource.SelectedIndex)
            ' The DIH input is read from the sensor screen, but it keeps the same five-row order,
            ' in rows 94 to 98.
            frmMain.FileSavingDataSet.Tables(0).Rows(94)(3) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 26)
            frmMain.FileSavingDataSet.Tables(0).Rows(95)(3) = Convert.ToUInt16(InputSensorCalib.cbDIHPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(96)(3) = Convert.ToUInt16(InputSensorCalib.cbDIHAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(97)(3) = Convert.ToUInt16(InputSensorCalib.cbDIHActiv.SelectedIndex)
            ' The DIH delay is scaled by row 98, its own row.
            frmMain.FileSavingDataSet.Tables(0).Rows(98)(3) = Convert.ToUInt16((InputSensorCalib.udDIHDelay.Value * ParameterArray_GC2111_R2(98, 5)))


            ' The fuel shutdown enable is a raw check state. Rows 99 to 106 alternate flags and
            ' scaled values for the fuel sensor.
            frmMain.FileSavingDataSet.Tables(0).Rows(99)(3) = Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState)


            ' The fuel shutdown threshold is scaled by row 100's factor before conversion.
            frmMain.FileSavingDataSet.Tables(0).Rows(100)(3) = Convert.ToUInt16((InputSensorCalib.udFuelShutThresh.Value * ParameterArray_GC2111_R2(100, 5)))

            frmMain.FileSavingDataSet.Tables(0).Rows(101)(3) = Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState)

            ' The warning threshold uses row 102's factor, so the shutdown and warning thresholds
            ' can be stored with different scales.
            frmMain.FileSavingDataSet.Tables(0).Rows(102)(3) = Convert.ToUInt16((InputSensorCalib.udFuelNotThresh.Value * ParameterArray_GC2111_R2(102, 5)))


            ' Fuel capacity is scaled by row 103. A capacity whose scaled value exceeds 65535
            ' throws and makes the method return False.
            frmMain.FileSavingDataSet.Tables(0).Rows(103)(3) = Convert.ToUInt16((InputSensorCalib.udFuelCap.Value * ParameterArray_GC2111_R2(103, 5)))


            ' Fuel theft alarm enable, stored as a check state.
            frmMain.FileSavingDataSet.Tables(0).Rows(104)(3) = Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState)

            ' The theft threshold is multiplied by row 105's factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(105)(3) = Convert.ToUInt16((InputSensorCalib.udFuelTheftTh.Value * ParameterArray_GC2111_R2(105, 5)))

            ' Fuel consumption is scaled by row 106's factor. After it, row 107 is set to the
            ' constant 1 and rows 108 to 127 are left for the fuel curve.
            frmMain.FileSavingDataSet.Tables(0).Rows(106)(3) = Convert.ToUInt16((InputSensorCalib.udFuelConsumptn.Value * ParameterArray_GC2111_R2(106, 5)))

            ' Low Fuel Level Switch
            frmMain.FileSavingDataSet.Tables(0).Rows(107)(3) = 1



            ' The temperature block starts at row 128, directly after the fuel curve ends at row
            ' 127.
            frmMain.FileSavingDataSet.Tables(0).Rows(128)(3) = Convert.ToUInt16(InputSensorCalib.cbAnalogHwtSource.SelectedIndex)
            ' Rows 129 to 133 hold the engine temperature digital input in the usual five-row
            ' order.
            frmMain.FileSavingDataSet.Tables(0).Rows(129)(3) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 26)
            frmMain.FileSavingDataSet.Tables(0).Rows(130)(3) = Convert.ToUInt16(InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(131)(3) = Convert.ToUInt16(InputSensorCalib.cbEngineTempDIAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(132)(3) = Convert.ToUInt16(InputSensorCalib.cbEngineTempDIActivation.SelectedIndex)
            ' The engine temperature input delay uses row 133's factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(133)(3) = Convert.ToUInt16((InputSensorCalib.udEngineTempDIDelay.Value * ParameterArray_GC2111_R2(133, 5)))


            ' The temperature action is stored as a list position, so the order of that list's
            ' items is the stored code.
            frmMain.FileSavingDataSet.Tables(0).Rows(134)(3) = Convert.ToUInt16(InputSensorCalib.cbTempAction.SelectedIndex)


            ' The temperature threshold is scaled by row 135. Unlike the curve y values, it gets
            ' no 273 offset.
            frmMain.FileSavingDataSet.Tables(0).Rows(135)(3) = Convert.ToUInt16((InputSensorCalib.udTempThres.Value * ParameterArray_GC2111_R2(135, 5)))


            ' Row 136 ends the temperature settings, and the engine temperature curve follows in
            ' rows 137 to 156.
            frmMain.FileSavingDataSet.Tables(0).Rows(136)(3) = Convert.ToUInt16(InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState)

            ' The S1 block starts at row 157 with the sensor selection, stored by list position.
            frmMain.FileSavingDataSet.Tables(0).Rows(157)(3) = Convert.ToUInt16(InputSensorCalib.cbS1SensorSelection.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(158)(3) = GetIntegerFromString(InputSensorCalib.cbDIMSource.SelectedItem.ToString, 26)
            frmMain.FileSavingDataSet.Tables(0).Rows(159)(3) = Convert.ToUInt16(InputSensorCalib.cbDIMPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(160)(3) = Convert.ToUInt16(InputSensorCalib.cbDIMAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(161)(3) = Convert.ToUInt16(InputSensorCalib.cbDIMActiv.SelectedIndex)
            ' The DIM delay uses row 162, its own factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(162)(3) = Convert.ToUInt16((InputSensorCalib.udDIMDelay.Value * ParameterArray_GC2111_R2(162, 5)))

            ' The high and low shelter thresholds, the monitoring delay and the run duration are
            ' each scaled by their own row, 163 to 166.
            frmMain.FileSavingDataSet.Tables(0).Rows(163)(3) = Convert.ToUInt16((InputSensorCalib.udS1ShelterHighThreshold.Value * ParameterArray_GC2111_R2(163, 5)))
            frmMain.FileSavingDataSet.Tables(0).Rows(164)(3) = Convert.ToUInt16((InputSensorCalib.udS1ShelterLowThreshold.Value * ParameterArray_GC2111_R2(164, 5)))
            frmMain.FileSavingDataSet.Tables(0).Rows(165)(3) = Convert.ToUInt16((InputSensorCalib.udS1ShelterMonitoringDelay.Value * ParameterArray_GC2111_R2(165, 5)))
            frmMain.FileSavingDataSet.Tables(0).Rows(166)(3) = Convert.ToUInt16((InputSensorCalib.udS1ShelterDGRunDuration.Value * ParameterArray_GC2111_R2(166, 5)))
            ' The extra parentheses do not change anything: row 167 gets the raw check state. The
            ' S1 curve then fills rows 168 to 187.
            frmMain.FileSavingDataSet.Tables(0).Rows(167)(3) = Convert.ToUInt16((InputSensorCalib.chS1ShelterNotification.CheckState))

            ' S2 starts at row 188, right after the S1 curve.
            frmMain.FileSavingDataSet.Tables(0).Rows(188)(3) = Convert.ToUInt16(InputSensorCalib.cbS2SensorSelection.SelectedIndex)
            ' The DIN input fills rows 189 to 193.
            frmMain.FileSavingDataSet.Tables(0).Rows(189)(3) = GetIntegerFromString(InputSensorCalib.cbDINSource.SelectedItem.ToString, 26)
            frmMain.FileSavingDataSet.Tables(0).Rows(190)(3) = Convert.ToUInt16(InputSensorCalib.cbDINPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(191)(3) = Convert.ToUInt16(InputSensorCalib.cbDINAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(192)(3) = Convert.ToUInt16(InputSensorCalib.cbDINActiv.SelectedIndex)
            ' The factor is read from row 223, the DIO delay row, so this delay and the DIO delay
            ' are scaled by the same entry.
            frmMain.FileSavingDataSet.Tables(0).Rows(193)(3) = Convert.ToUInt16((InputSensorCalib.udDINDelay.Value * ParameterArray_GC2111_R2(223, 5)))

            ' The S2 action keeps its list position.
            frmMain.FileSavingDataSet.Tables(0).Rows(194)(3) = Convert.ToUInt16(InputSensorCalib.cbS2Action.SelectedIndex)


            ' The S2 threshold is scaled by row 195's own factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(195)(3) = Convert.ToUInt16((InputSensorCalib.udS2Threshold.Value * ParameterArray_GC2111_R2(195, 5)))


            ' The threshold type is stored as a list position in row 196.
            frmMain.FileSavingDataSet.Tables(0).Rows(196)(3) = Convert.ToUInt16(InputSensorCalib.cbS2ThresholdType.SelectedIndex)


            ' Row 197 ends the S2 settings before the S2 curve in rows 198 to 217.
            frmMain.FileSavingDataSet.Tables(0).Rows(197)(3) = Convert.ToUInt16(InputSensorCalib.chS2CktAlarm.CheckState)

            ' Row 218 follows the last curve row. From here on the rows run without gaps up to
            ' 229.
            frmMain.FileSavingDataSet.Tables(0).Rows(218)(3) = Convert.ToUInt16(InputSensorCalib.cbLOPCurrSelectn.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(219)(3) = GetIntegerFromString(InputSensorCalib.cbDIOSource.SelectedItem.ToString, 26)
            frmMain.FileSavingDataSet.Tables(0).Rows(220)(3) = Convert.ToUInt16(InputSensorCalib.cbDIOPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(221)(3) = Convert.ToUInt16(InputSensorCalib.cbDIOAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(222)(3) = Convert.ToUInt16(InputSensorCalib.cbDIOActivation.SelectedIndex)
            ' Row 223's factor scales this delay and the DIN delay above, so both rows change
            ' together when that factor changes.
            frmMain.FileSavingDataSet.Tables(0).Rows(223)(3) = Convert.ToUInt16((InputSensorCalib.udDIODelay.Value * ParameterArray_GC2111_R2(223, 5)))


            ' S4 uses rows 224 to 229: the sensor selection first, then the five-row digital input
            ' layout.
            frmMain.FileSavingDataSet.Tables(0).Rows(224)(3) = Convert.ToUInt16(InputSensorCalib.cbS4SensorSelection.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(225)(3) = GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString, 26)
            frmMain.FileSavingDataSet.Tables(0).Rows(226)(3) = Convert.ToUInt16(InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(227)(3) = Convert.ToUInt16(InputSensorCalib.cbS4DigitalInputAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(228)(3) = Convert.ToUInt16(InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex)
            ' The S4 input delay is scaled by row 229, its own row, and is the last row before the
            ' curve loop.
            frmMain.FileSavingDataSet.Tables(0).Rows(229)(3) = Convert.ToUInt16((InputSensorCalib.udS4DigitalInputDelay.Value * ParameterArray_GC2111_R2(229, 5)))

            ' Customized curve
            For index As Integer = 0 To 9
                ' Each curve holds ten points stored as x,y pairs in consecutive rows; for LOP,
                ' point 0 uses rows 73 and 74 and point 9 uses rows 91 and 92. The text must parse
                ' as a number under the current culture, and empty or non-numeric text throws, so
                ' the save returns False.
                frmMain.FileSavingDataSet.Tables(0).Rows(137 + (2 * index))(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(index).Text))
                ' The y value is shifted by 273 before storage, so -40 is stored as 233. The
                ' result must stay within the Int16 range.
                frmMain.FileSavingDataSet.Tables(0).Rows(138 + (2 * index))(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbETy(index).Text) + 273)
                ' The six curves are written interleaved in each pass, with the engine temperature
                ' curve first. If the x text at index 3 fails to parse, points 0 to 2 of every
                ' curve are already rewritten and points 3 to 9 of every curve keep their old
                ' values. Integer.Parse accepts only whole numbers, so text such as 12.5 throws,
                ' and the parsed value must lie between 0 and 65535.
                frmMain.FileSavingDataSet.Tables(0).Rows(108 + (2 * index))(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(index).Text))
                ' All ten y points are scaled by the factor of the first y row, 109, not by each
                ' point's own row. The LOP and S2 curves below do the same with rows 74 and 199.
                frmMain.FileSavingDataSet.Tables(0).Rows(109 + (2 * index))(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(index).Text) * ParameterArray_GC2111_R2(109, 5))
                ' LOP x values go into the odd rows 73 to 91, with no factor applied.
                frmMain.FileSavingDataSet.Tables(0).Rows(73 + (2 * index))(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(index).Text))
                ' Double.Parse allows fractions here: with a factor of 10 in row 74, 4.5 becomes
                ' 45. A negative value throws because the target is UInt16.
                frmMain.FileSavingDataSet.Tables(0).Rows(74 + (2 * index))(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(index).Text) * ParameterArray_GC2111_R2(74, 5))
                ' S1 x values fill the even rows 168 to 186.
                frmMain.FileSavingDataSet.Tables(0).Rows(168 + (2 * index))(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbS1x(index).Text))
                ' S1 y values get the same 273 offset as the engine temperature curve, so 25 is
                ' stored as 298, and they are converted to signed Int16.
                frmMain.FileSavingDataSet.Tables(0).Rows(169 + (2 * index))(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS1y(index).Text) + 273)
                ' S2 x values go into rows 198 to 216.
                frmMain.FileSavingDataSet.Tables(0).Rows(198 + (2 * index))(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbS2x(index).Text))
                ' Every S2 y point is scaled by row 199's factor and must end up between 0 and
                ' 65535.
                frmMain.FileSavingDataSet.Tables(0).Rows(199 + (2 * index))(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbS2y(index).Text) * ParameterArray_GC2111_R2(199, 5))

            Next


            'frmOutputs
            frmMain.FileSavingDataSet.Tables(0).Rows(230)(3) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString(), 122)
            ' Polarities are also parsed from the item text, but with a different second argument
            ' from the source lists.
            frmMain.FileSavingDataSet.Tables(0).Rows(231)(3) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString(), 167)
            ' The output rows alternate source and polarity, one pair per output. Sources use the
            ' even rows 230 to 246 and polarities the odd rows 231 to 247.
            frmMain.FileSavingDataSet.Tables(0).Rows(232)(3) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString(), 122)
            frmMain.FileSavingDataSet.Tables(0).Rows(233)(3) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString(), 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(234)(3) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString(), 122)
            frmMain.FileSavingDataSet.Tables(0).Rows(235)(3) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString(), 167)
            ' Output D's pair is rows 236 and 237, following the same even-source, odd-polarity
            ' pattern.
            frmMain.FileSavingDataSet.Tables(0).Rows(236)(3) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString(), 122)
            frmMain.FileSavingDataSet.Tables(0).Rows(237)(3) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString(), 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(238)(3) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString(), 122)
            frmMain.FileSavingDataSet.Tables(0).Rows(239)(3) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString(), 167)
            ' Output F's pair is rows 240 and 241.
            frmMain.FileSavingDataSet.Tables(0).Rows(240)(3) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString(), 122)
            frmMain.FileSavingDataSet.Tables(0).Rows(241)(3) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString(), 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(242)(3) = GetIntegerFromString(frmOutputs.cbDOGSource.SelectedItem.ToString(), 122)
            frmMain.FileSavingDataSet.Tables(0).Rows(243)(3) = GetIntegerFromString(frmOutputs.cbDOGPol.SelectedItem.ToString(), 167)
            ' The two Pfc outputs continue the pattern in rows 244 to 247. An empty selection in
            ' any of these lists makes SelectedItem Nothing and stops the method with False.
            frmMain.FileSavingDataSet.Tables(0).Rows(244)(3) = GetIntegerFromString(frmOutputs.cbDOPfcASource.SelectedItem.ToString(), 122)
            frmMain.FileSavingDataSet.Tables(0).Rows(245)(3) = GetIntegerFromString(frmOutputs.cbDOPfcAPol.SelectedItem.ToString(), 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(246)(3) = GetIntegerFromString(frmOutputs.cbDOPfcBSource.SelectedItem.ToString(), 122)
            frmMain.FileSavingDataSet.Tables(0).Rows(247)(3) = GetIntegerFromString(frmOutputs.cbDOPfcBPol.SelectedItem.ToString(), 167)


            'frmTimers

            frmMain.FileSavingDataSet.Tables(0).Rows(248)(3) = Convert.ToUInt16((frmTimers.udCrankTime.Value * ParameterArray_GC2111_R2(248, 5)))
            ' After scaling, each timer must fall between 0 and 65535; a negative or larger result
            ' throws and fails the save.
            frmMain.FileSavingDataSet.Tables(0).Rows(249)(3) = Convert.ToUInt16((frmTimers.udCrankRest.Value * ParameterArray_GC2111_R2(249, 5)))
            ' From row 248 to row 265, each timer is scaled by its own row's factor. With a factor
            ' of 10, an entry of 6553.6 becomes 65536 and throws.
            frmMain.FileSavingDataSet.Tables(0).Rows(250)(3) = Convert.ToUInt16((frmTimers.udManStartDelay.Value * ParameterArray_GC2111_R2(250, 5)))
            frmMain.FileSavingDataSet.Tables(0).Rows(251)(3) = Convert.ToUInt16((frmTimers.udAutoStartDelay.Value * ParameterArray_GC2111_R2(251, 5)))
            frmMain.FileSavingDataSet.Tables(0).Rows(252)(3) = Convert.ToUInt16((frmTimers.udMonOn.Value * ParameterArray_GC2111_R2(252, 5)))
            frmMain.FileSavingDataSet.Tables(0).Rows(253)(3) = Convert.ToUInt16((frmTimers.udMainsTrans.Value * ParameterArray_GC2111_R2(253, 5)))
            ' The generator transfer time is scaled by row 254's factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(254)(3) = Convert.ToUInt16((frmTimers.udGenTrans.Value * ParameterArray_GC2111_R2(254, 5)))
            frmMain.FileSavingDataSet.Tables(0).Rows(255)(3) = Convert.ToUInt16((frmTimers.udWarmUpDelay.Value * ParameterArray_GC2111_R2(255, 5)))
            frmMain.FileSavingDataSet.Tables(0).Rows(256)(3) = Convert.ToUInt16((frmTimers.udReturnDelay.Value * ParameterArray_GC2111_R2(256, 5)))
            frmMain.FileSavingDataSet.Tables(0).Rows(257)(3) = Convert.ToUInt16((frmTimers.udCoolTime.Value * ParameterArray_GC2111_R2(257, 5)))
            ' The fail-to-stop time is multiplied by row 258's factor before the range check.
            frmMain.FileSavingDataSet.Tables(0).Rows(258)(3) = Convert.ToUInt16((frmTimers.udFailStop.Value * ParameterArray_GC2111_R2(258, 5)))
            frmMain.FileSavingDataSet.Tables(0).Rows(259)(3) = Convert.ToUInt16((frmTimers.udStopSol.Value * ParameterArray_GC2111_R2(259, 5)))
            frmMain.FileSavingDataSet.Tables(0).Rows(260)(3) = Convert.ToUInt16((frmTimers.udTransTime.Value * ParameterArray_GC2111_R2(260, 5)))
            frmMain.FileSavingDataSet.Tables(0).Rows(261)(3) = Convert.ToUInt16((frmTimers.udPowerSave.Value * ParameterArray_GC2111_R2(261, 5)))
            ' The page display time uses row 262's factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(262)(3) = Convert.ToUInt16((frmTimers.udPageDisplay.Value * ParameterArray_GC2111_R2(262, 5)))
            frmMain.FileSavingDataSet.Tables(0).Rows(263)(3) = Convert.ToUInt16((frmTimers.udDeepSleep.Value * ParameterArray_GC2111_R2(263, 5)))
            frmMain.FileSavingDataSet.Tables(0).Rows(264)(3) = Convert.ToUInt16((frmTimers.udAudAlarm.Value * ParameterArray_GC2111_R2(264, 5)))
            ' The test mode time, in row 265, is the last timer row.
            frmMain.FileSavingDataSet.Tables(0).Rows(265)(3) = Convert.ToUInt16((frmTimers.udTestMode.Value * ParameterArray_GC2111_R2(265, 5)))

            'frmGenerator
            If frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False Then
                ' Row 266 is written only when exactly one of the two buttons is checked. If both
                ' or neither are checked, it keeps the value it already had.
                frmMain.FileSavingDataSet.Tables(0).Rows(266)(3) = 1
            ElseIf frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False Then
                ' This branch stores 0 only when the No button alone is checked.
                frmMain.FileSavingDataSet.Tables(0).Rows(266)(3) = 0
            End If
            ' The number of poles is stored by list position and not as a pole count.
            frmMain.FileSavingDataSet.Tables(0).Rows(267)(3) = Convert.ToUInt16(frmGenerator.cbPoles.SelectedIndex)
            ' The AC system selection is stored by list position.
            frmMain.FileSavingDataSet.Tables(0).Rows(268)(3) = Convert.ToUInt16(frmGenerator.cbACSys.SelectedIndex)
            ' The load voltage is scaled by row 269. With a factor of 1, an entry of 230 is stored
            ' as 230.
            frmMain.FileSavingDataSet.Tables(0).Rows(269)(3) = Convert.ToUInt16((frmGenerator.udLoadVolt.Value * ParameterArray_GC2111_R2(269, 5)))
            ' The load frequency uses row 270's factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(270)(3) = Convert.ToUInt16((frmGenerator.udLoadFreq.Value * ParameterArray_GC2111_R2(270, 5)))
            ' Phase reversal detection is stored as a check state.
            frmMain.FileSavingDataSet.Tables(0).Rows(271)(3) = Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(272)(3) = Convert.ToUInt16(frmGenerator.cbDGPhaseRotAct.SelectedIndex)
            ' This control is read through CheckState, so row 273 holds a check-state number.
            frmMain.FileSavingDataSet.Tables(0).Rows(273)(3) = Convert.ToUInt16(frmGenerator.cbLMAutoLoadTfr.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(274)(3) = Convert.ToUInt16(frmGenerator.chAltWaveDetection.CheckState)


            ' Rows 275 to 290 alternate an enable flag and its scaled threshold for UV, OV, UF and
            ' OF, shutdown first and then warning.
            frmMain.FileSavingDataSet.Tables(0).Rows(275)(3) = Convert.ToUInt16(frmGenerator.chUVShut.CheckState)


            ' The UV shutdown threshold uses row 276, its own factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(276)(3) = Convert.ToUInt16((frmGenerator.udUVShutTh.Value * ParameterArray_GC2111_R2(276, 5)))


            frmMain.FileSavingDataSet.Tables(0).Rows(277)(3) = Convert.ToUInt16(frmGenerator.chUVWar.CheckState)


            frmMain.FileSavingDataSet.Tables(0).Rows(278)(3) = Convert.ToUInt16((frmGenerator.udUVWarTh.Value * ParameterArray_GC2111_R2(278, 5)))


            frmMain.FileSavingDataSet.Tables(0).Rows(279)(3) = Convert.ToUInt16(frmGenerator.chOVShut.CheckState)


            ' The OV shutdown threshold is scaled by row 280.
            frmMain.FileSavingDataSet.Tables(0).Rows(280)(3) = Convert.ToUInt16((frmGenerator.udOVShutTh.Value * ParameterArray_GC2111_R2(280, 5)))

            frmMain.FileSavingDataSet.Tables(0).Rows(281)(3) = Convert.ToUInt16(frmGenerator.chOVWar.CheckState)


            frmMain.FileSavingDataSet.Tables(0).Rows(282)(3) = Convert.ToUInt16((frmGenerator.udOVWarTh.Value * ParameterArray_GC2111_R2(282, 5)))


            frmMain.FileSavingDataSet.Tables(0).Rows(283)(3) = Convert.ToUInt16(frmGenerator.chUFShut.CheckState)


            ' The UF shutdown threshold uses row 284's factor. Fractional entries are rounded to
            ' the nearest whole number after scaling, with ties going to even.
            frmMain.FileSavingDataSet.Tables(0).Rows(284)(3) = Convert.ToUInt16((frmGenerator.udUFShutTh.Value * ParameterArray_GC2111_R2(284, 5)))

            frmMain.FileSavingDataSet.Tables(0).Rows(285)(3) = Convert.ToUInt16(frmGenerator.chUFWar.CheckState)


            frmMain.FileSavingDataSet.Tables(0).Rows(286)(3) = Convert.ToUInt16((frmGenerator.udUFWarTh.Value * ParameterArray_GC2111_R2(286, 5)))

            frmMain.FileSavingDataSet.Tables(0).Rows(287)(3) = Convert.ToUInt16(frmGenerator.chOFShut.CheckState)


            ' The OF shutdown threshold is scaled by row 288.
            frmMain.FileSavingDataSet.Tables(0).Rows(288)(3) = Convert.ToUInt16((frmGenerator.udOFShutTh.Value * ParameterArray_GC2111_R2(288, 5)))

            frmMain.FileSavingDataSet.Tables(0).Rows(289)(3) = Convert.ToUInt16(frmGenerator.chOFWar.CheckState)


            frmMain.FileSavingDataSet.Tables(0).Rows(290)(3) = Convert.ToUInt16((frmGenerator.udOFWarTh.Value * ParameterArray_GC2111_R2(290, 5)))


            ' The CT primary is scaled by row 291. With a factor of 1, an entry of 600 is stored
            ' as 600.
            frmMain.FileSavingDataSet.Tables(0).Rows(291)(3) = Convert.ToUInt16((frmGenerator.udCTPri.Value * ParameterArray_GC2111_R2(291, 5)))

            ' The over-current action is stored by list position in row 292.
            frmMain.FileSavingDataSet.Tables(0).Rows(292)(3) = Convert.ToUInt16(frmGenerator.cbOCAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(293)(3) = Convert.ToUInt16((frmGenerator.udOCTh.Value * ParameterArray_GC2111_R2(293, 5)))


            ' The over-current delay uses row 294's factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(294)(3) = Convert.ToUInt16((frmGenerator.udOCDelay.Value * ParameterArray_GC2111_R2(294, 5)))

            frmMain.FileSavingDataSet.Tables(0).Rows(295)(3) = Convert.ToUInt16(frmGenerator.cbCTLocation.SelectedIndex)

            ' The fan current monitoring enable is a check state in row 296.
            frmMain.FileSavingDataSet.Tables(0).Rows(296)(3) = Convert.ToUInt16(frmGenerator.chFanCurrMonEnable.CheckState)


            ' The fan CT ratio is scaled by row 297.
            frmMain.FileSavingDataSet.Tables(0).Rows(297)(3) = Convert.ToUInt16((frmGenerator.udFanCtRatio.Value * ParameterArray_GC2111_R2(297, 5)))


            ' The fan high action goes to row 299 and its threshold to row 298, the reverse of the
            ' order written here. The row number alone decides placement.
            frmMain.FileSavingDataSet.Tables(0).Rows(299)(3) = Convert.ToUInt16(frmGenerator.cbFanHighAction.SelectedIndex)


            ' Writing row 299 before row 298 makes no difference to the result, because this
            ' method never reads a row back from the table.
            frmMain.FileSavingDataSet.Tables(0).Rows(298)(3) = Convert.ToUInt16((frmGenerator.udFanHighThreshold.Value * ParameterArray_GC2111_R2(298, 5)))


            ' The low pair is also swapped: the action goes to row 301 and the threshold to row
            ' 300.
            frmMain.FileSavingDataSet.Tables(0).Rows(301)(3) = Convert.ToUInt16(frmGenerator.cbFanLowAction.SelectedIndex)


            frmMain.FileSavingDataSet.Tables(0).Rows(300)(3) = Convert.ToUInt16((frmGenerator.udFanLowThreshold.Value * ParameterArray_GC2111_R2(300, 5)))


            ' The fan current delay uses row 302's factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(302)(3) = Convert.ToUInt16((frmGenerator.udFanCurrDelay.Value * ParameterArray_GC2111_R2(302, 5)))

            ' The generator rating is scaled by row 303. Large ratings can exceed 65535 after
            ' scaling and throw.
            frmMain.FileSavingDataSet.Tables(0).Rows(303)(3) = Convert.ToUInt16((frmGenerator.udGenRate.Value * ParameterArray_GC2111_R2(303, 5)))

            ' The overload action, threshold and delay fill rows 304 to 306: one list position,
            ' then two scaled values.
            frmMain.FileSavingDataSet.Tables(0).Rows(304)(3) = Convert.ToUInt16(frmGenerator.cbOLAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(305)(3) = Convert.ToUInt16((frmGenerator.udLoadMonTh.Value * ParameterArray_GC2111_R2(305, 5)))
            frmMain.FileSavingDataSet.Tables(0).Rows(306)(3) = Convert.ToUInt16((frmGenerator.udOLDelay.Value * ParameterArray_GC2111_R2(306, 5)))


            ' The load unbalance action keeps its list position in row 307.
            frmMain.FileSavingDataSet.Tables(0).Rows(307)(3) = Convert.ToUInt16(frmGenerator.cbLoadUnbalAction1.SelectedIndex)




            ' The load unbalance threshold uses row 308's factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(308)(3) = Convert.ToUInt16((frmGenerator.udLoadUnbalTh1.Value * ParameterArray_GC2111_R2(308, 5)))


            ' The load unbalance delay is the last generator row, 309.
            frmMain.FileSavingDataSet.Tables(0).Rows(309)(3) = Convert.ToUInt16((frmGenerator.udLoadUnbalDelay1.Value * ParameterArray_GC2111_R2(309, 5)))

            'frmMains
            frmMain.FileSavingDataSet.Tables(0).Rows(310)(3) = Convert.ToUInt16(frmMains.chMainsMonEn.CheckState)
            ' The mains system selection is stored by list position.
            frmMain.FileSavingDataSet.Tables(0).Rows(311)(3) = Convert.ToUInt16(frmMains.cbMainsSys11.SelectedIndex)
            ' This control is read through CheckState, so row 312 holds a check-state number.
            frmMain.FileSavingDataSet.Tables(0).Rows(312)(3) = Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState)
            ' The mains phase rotation action is stored by list position in row 313.
            frmMain.FileSavingDataSet.Tables(0).Rows(313)(3) = Convert.ToUInt16(frmMains.cbMainsPhaseRotAct.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(314)(3) = Convert.ToUInt16(frmMains.chUVEnable.CheckState)


            ' Trip and return factors are crossed here: the UV trip at row 315 is scaled by row
            ' 316's factor, and the return at row 316 by row 315's. OV, UF and OF below follow the
            ' same pattern, so changing one factor rescales its partner.
            frmMain.FileSavingDataSet.Tables(0).Rows(315)(3) = Convert.ToUInt16((frmMains.udUVTrip.Value * ParameterArray_GC2111_R2(316, 5)))


            frmMain.FileSavingDataSet.Tables(0).Rows(316)(3) = Convert.ToUInt16((frmMains.udUVReturn.Value * ParameterArray_GC2111_R2(315, 5)))


            frmMain.FileSavingDataSet.Tables(0).Rows(317)(3) = Convert.ToUInt16(frmMains.chOVEnable.CheckState)


            ' The OV trip is scaled by row 319's factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(318)(3) = Convert.ToUInt16((frmMains.udOVTrip.Value * ParameterArray_GC2111_R2(319, 5)))


            ' The OV return is scaled by row 318's factor. With a factor of 10 there, an entry of
            ' 245 is stored as 2450.
            frmMain.FileSavingDataSet.Tables(0).Rows(319)(3) = Convert.ToUInt16((frmMains.udOVReturn.Value * ParameterArray_GC2111_R2(318, 5)))

            frmMain.FileSavingDataSet.Tables(0).Rows(320)(3) = Convert.ToUInt16(frmMains.chUFEnable.CheckState)


            ' The UF trip is scaled by row 322's factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(321)(3) = Convert.ToUInt16((frmMains.udUFTrip.Value * ParameterArray_GC2111_R2(322, 5)))


            ' The UF return uses row 321's factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(322)(3) = Convert.ToUInt16((frmMains.udUFReturn.Value * ParameterArray_GC2111_R2(321, 5)))


            frmMain.FileSavingDataSet.Tables(0).Rows(323)(3) = Convert.ToUInt16(frmMains.chOFEnable.CheckState)


            ' The OF trip uses row 325's factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(324)(3) = Convert.ToUInt16((frmMains.udOFTrip.Value * ParameterArray_GC2111_R2(325, 5)))


            ' The OF return uses row 324's factor, which ends the mains rows at 325.
            frmMain.FileSavingDataSet.Tables(0).Rows(325)(3) = Convert.ToUInt16((frmMains.udOFReturn.Value * ParameterArray_GC2111_R2(324, 5)))


            'frmEngine

            frmMain.FileSavingDataSet.Tables(0).Rows(326)(3) = Convert.ToUInt16((frmEngine.udStartAttempts.Value * ParameterArray_GC2111_R2(326, 5)))

            ' The disconnect-on-oil enable is a check state. Its threshold follows in row 328,
            ' scaled by that row's factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(327)(3) = Convert.ToUInt16(frmEngine.chDisOil.CheckState)


            frmMain.FileSavingDataSet.Tables(0).Rows(328)(3) = Convert.ToUInt16((frmEngine.udDisOilTh.Value * ParameterArray_GC2111_R2(328, 5)))


            ' Rows 329 to 331 are three separate check-state flags stored without scaling.
            frmMain.FileSavingDataSet.Tables(0).Rows(329)(3) = Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState)

            frmMain.FileSavingDataSet.Tables(0).Rows(330)(3) = Convert.ToUInt16(frmEngine.chPresMonStartSensor.CheckState)

            frmMain.FileSavingDataSet.Tables(0).Rows(331)(3) = Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)


            ' The pressure transition time is scaled by row 332.
            frmMain.FileSavingDataSet.Tables(0).Rows(332)(3) = Convert.ToUInt16((frmEngine.udPresTranTime.Value * ParameterArray_GC2111_R2(332, 5)))


            ' The disconnect frequency and speed in rows 333 and 334 each use their own row's
            ' factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(333)(3) = Convert.ToUInt16((frmEngine.udDisFreq.Value * ParameterArray_GC2111_R2(333, 5)))


            frmMain.FileSavingDataSet.Tables(0).Rows(334)(3) = Convert.ToUInt16((frmEngine.udDisSpeed.Value * ParameterArray_GC2111_R2(334, 5)))


            ' This control is read through CheckState, so row 335 holds 0, 1 or 2.
            frmMain.FileSavingDataSet.Tables(0).Rows(335)(3) = Convert.ToUInt16(frmEngine.cbChrgAltVolten.CheckState)

            frmMain.FileSavingDataSet.Tables(0).Rows(336)(3) = Convert.ToUInt16((frmEngine.udChrgAltVoltThresh.Value * ParameterArray_GC2111_R2(336, 5)))

            ' The engine speed selection is stored by list position.
            frmMain.FileSavingDataSet.Tables(0).Rows(337)(3) = Convert.ToUInt16(frmEngine.cbEngineSpeed.SelectedIndex)


            ' The teeth count is multiplied by row 338's factor. With a factor of 1 it is stored
            ' as entered.
            frmMain.FileSavingDataSet.Tables(0).Rows(338)(3) = Convert.ToUInt16((frmEngine.udTeeth.Value * ParameterArray_GC2111_R2(338, 5)))


            frmMain.FileSavingDataSet.Tables(0).Rows(339)(3) = Convert.ToUInt16(frmEngine.chUSShut.CheckState)


            ' The under-speed threshold and delay use rows 340 and 341, each with its own factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(340)(3) = Convert.ToUInt16((frmEngine.udUSShutTh.Value * ParameterArray_GC2111_R2(340, 5)))


            frmMain.FileSavingDataSet.Tables(0).Rows(341)(3) = Convert.ToUInt16((frmEngine.udUSShutDelay.Value * ParameterArray_GC2111_R2(341, 5)))

            ' The over-speed threshold and delay use rows 342 and 343.
            frmMain.FileSavingDataSet.Tables(0).Rows(342)(3) = Convert.ToUInt16((frmEngine.udOSShutTh.Value * ParameterArray_GC2111_R2(342, 5)))


            frmMain.FileSavingDataSet.Tables(0).Rows(343)(3) = Convert.ToUInt16((frmEngine.udOSShutDelay.Value * ParameterArray_GC2111_R2(343, 5)))

            ' The second over-speed limit is scaled by row 344.
            frmMain.FileSavingDataSet.Tables(0).Rows(344)(3) = Convert.ToUInt16((frmEngine.udOvrSpdLmit2.Value * ParameterArray_GC2111_R2(344, 5)))


            ' The low battery action is stored by list position, followed by its scaled threshold
            ' and delay.
            frmMain.FileSavingDataSet.Tables(0).Rows(345)(3) = Convert.ToUInt16(frmEngine.cbLowBatAction.SelectedIndex)


            frmMain.FileSavingDataSet.Tables(0).Rows(346)(3) = Convert.ToUInt16((frmEngine.udLowBatTh.Value * ParameterArray_GC2111_R2(346, 5)))

            frmMain.FileSavingDataSet.Tables(0).Rows(347)(3) = Convert.ToUInt16((frmEngine.udLowBatDelay.Value * ParameterArray_GC2111_R2(347, 5)))


            ' The high battery action, threshold and delay repeat the low battery pattern in rows
            ' 348 to 350.
            frmMain.FileSavingDataSet.Tables(0).Rows(348)(3) = Convert.ToUInt16(frmEngine.cbHighBatAction.SelectedIndex)


            frmMain.FileSavingDataSet.Tables(0).Rows(349)(3) = Convert.ToUInt16((frmEngine.udHighBatTh.Value * ParameterArray_GC2111_R2(349, 5)))


            frmMain.FileSavingDataSet.Tables(0).Rows(350)(3) = Convert.ToUInt16((frmEngine.udHighBatDelay.Value * ParameterArray_GC2111_R2(350, 5)))

            ' The charge alternator action, threshold and delay fill rows 351 to 353.
            frmMain.FileSavingDataSet.Tables(0).Rows(351)(3) = Convert.ToUInt16(frmEngine.cbCAAction.SelectedIndex)

            frmMain.FileSavingDataSet.Tables(0).Rows(352)(3) = Convert.ToUInt16((frmEngine.udCAFailTh.Value * ParameterArray_GC2111_R2(352, 5)))


            frmMain.FileSavingDataSet.Tables(0).Rows(353)(3) = Convert.ToUInt16((frmEngine.udCADelay.Value * ParameterArray_GC2111_R2(353, 5)))


            ' The preheat time is scaled by row 354. The enable and temperature follow in rows 355
            ' and 356.
            frmMain.FileSavingDataSet.Tables(0).Rows(354)(3) = Convert.ToUInt16((frmEngine.udPHTime.Value * ParameterArray_GC2111_R2(354, 5)))


            frmMain.FileSavingDataSet.Tables(0).Rows(355)(3) = Convert.ToUInt16(frmEngine.chPHTempEn.CheckState)


            frmMain.FileSavingDataSet.Tables(0).Rows(356)(3) = Convert.ToUInt16((frmEngine.udPHTemp.Value * ParameterArray_GC2111_R2(356, 5)))

            'frmMaintenance

            frmMain.FileSavingDataSet.Tables(0).Rows(357)(3) = Convert.ToUInt16(frmMaintenance.cbMnanceAction.SelectedIndex)
            ' Maintenance hours are scaled by row 358 and must fit 0 to 65535.
            frmMain.FileSavingDataSet.Tables(0).Rows(358)(3) = Convert.ToUInt16((frmMaintenance.udMnanceHrsValue.Value * ParameterArray_GC2111_R2(358, 5)))
            ' Day, month and year are stored in separate rows, each multiplied by its own factor.
            ' The year times its factor must stay at or below 65535.
            frmMain.FileSavingDataSet.Tables(0).Rows(359)(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Day * ParameterArray_GC2111_R2(359, 5))     'Day part of the due date
            ' The month runs from 1 to 12 before scaling, so with a factor of 1 the row holds 1 to
            ' 12.
            frmMain.FileSavingDataSet.Tables(0).Rows(360)(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Month * ParameterArray_GC2111_R2(360, 5))   'Month part of the due date
            ' With a factor of 66 or more, any year of 1000 or later exceeds 65535, because 1000 ×
            ' 66 = 66000, and the save stops here.
            frmMain.FileSavingDataSet.Tables(0).Rows(361)(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Year * ParameterArray_GC2111_R2(361, 5))    'Year part of the due date

            ' All 18 label slots are reset to 20 spaces first, so no text from an earlier save
            ' remains.
            For index As UInt16 = 0 To 17
                ' Aux_Inputs_Strings is not declared in this method, so it keeps these values
                ' after the method returns. If a name fails part way through, the slots before it
                ' hold padded names and the rest stay blank.
                Aux_Inputs_Strings(index) = "                    "
            Next
            ' Length / 2 produces a Double, which is converted to this Int32 on assignment. 20 / 2
            ' gives 10.0, which converts to exactly 10.
            Dim TempIndex As Int32

            ' With the 20-space template, Length / 2 is 10, so TempIndex always comes out 0 and
            ' the name is laid in from the first character. For example, "PUMP" becomes "PUMP"
            ' followed by 16 spaces, and an empty name leaves 20 spaces.
            TempIndex = Aux_Inputs_Strings(0).ToString.Length / 2
            ' 10 − 10 = 0, so every name is placed from the first character of its slot.
            TempIndex = 10 - TempIndex
            ' Remove takes out exactly as many spaces as the name is long, so after Insert the
            ' string stays 20 characters. A name longer than 20 characters makes Remove throw, and
            ' the whole method returns False.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(TempIndex, DigitalInputs.tbDIAName.Text.Length)
            ' Inserting at 0 after the removal makes the slot the name followed by spaces. A
            ' 20-character name fills the slot with no spaces left.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(TempIndex, DigitalInputs.tbDIAName.Text)

            TempIndex = Aux_Inputs_Strings(1).ToString.Length / 2
            TempIndex = 10 - TempIndex
            ' Slots 1 to 8 repeat the same remove-then-insert steps with the DIB to DI2I names, in
            ' block order.
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(TempIndex, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(TempIndex, DigitalInputs.tbDIBName.Text)

            TempIndex = Aux_Inputs_Strings(2).ToString.Length / 2
            TempIndex = 10 - TempIndex
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(TempIndex, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(TempIndex, DigitalInputs.tbDICName.Text)

            TempIndex = Aux_Inputs_Strings(3).ToString.Length / 2
            TempIndex = 10 - TempIndex
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(TempIndex, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(TempIndex, DigitalInputs.tbDIDName.Text)

            TempIndex = Aux_Inputs_Strings(4).ToString.Length / 2
            TempIndex = 10 - TempIndex
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(TempIndex, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(TempIndex, DigitalInputs.tbDIEName.Text)

            TempIndex = Aux_Inputs_Strings(5).ToString.Length / 2
            TempIndex = 10 - TempIndex
            ' Slot 5 takes the DI2F name from the DigitalInputs screen.
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(TempIndex, DigitalInputs.tbDI2FName.Text.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(TempIndex, DigitalInputs.tbDI2FName.Text)

            TempIndex = Aux_Inputs_Strings(6).ToString.Length / 2
            TempIndex = 10 - TempIndex
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(TempIndex, DigitalInputs.tbDI2GName.Text.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(TempIndex, DigitalInputs.tbDI2GName.Text)

            TempIndex = Aux_Inputs_Strings(7).ToString.Length / 2
            TempIndex = 10 - TempIndex
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(TempIndex, DigitalInputs.tbDI2HName.Text.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(TempIndex, DigitalInputs.tbDI2HName.Text)

            TempIndex = Aux_Inputs_Strings(8).ToString.Length / 2
            TempIndex = 10 - TempIndex
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(TempIndex, DigitalInputs.tbDI2IName.Text.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(TempIndex, DigitalInputs.tbDI2IName.Text)

            TempIndex = Aux_Inputs_Strings(9).ToString.Length / 2
            TempIndex = 10 - TempIndex
            ' Slots 9 to 16 take their names from the sensor screen and slot 17 from the profile
            ' id, not from DigitalInputs.
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(TempIndex, InputSensorCalib.tbDIFName.Text.Length)
            ' Slot 9 reads tbDIFName from the sensor screen.
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(TempIndex, InputSensorCalib.tbDIFName.Text)

            TempIndex = Aux_Inputs_Strings(10).ToString.Length / 2
            TempIndex = 10 - TempIndex
            ' Slot 10 takes the DIH name.
            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).ToString.Remove(TempIndex, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).ToString.Insert(TempIndex, InputSensorCalib.tbDIHName.Text)

            TempIndex = Aux_Inputs_Strings(11).ToString.Length / 2
            TempIndex = 10 - TempIndex
            ' Slot 11 takes the engine temperature input name.
            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).ToString.Remove(TempIndex, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).ToString.Insert(TempIndex, InputSensorCalib.tbEngTempDIName.Text)

            TempIndex = Aux_Inputs_Strings(12).ToString.Length / 2
            TempIndex = 10 - TempIndex
            ' Slot 12 takes the DIM name, and slot 13 below takes the DIN name.
            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).ToString.Remove(TempIndex, InputSensorCalib.tbDIMName.Text.Length)
            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).ToString.Insert(TempIndex, InputSensorCalib.tbDIMName.Text)

            TempIndex = Aux_Inputs_Strings(13).ToString.Length / 2
            TempIndex = 10 - TempIndex
            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).ToString.Remove(TempIndex, InputSensorCalib.tbDINName.Text.Length)
            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).ToString.Insert(TempIndex, InputSensorCalib.tbDINName.Text)

            TempIndex = Aux_Inputs_Strings(14).ToString.Length / 2
            TempIndex = 10 - TempIndex
            ' Slot 14 takes the DIO name.
            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).ToString.Remove(TempIndex, InputSensorCalib.tbDIOName.Text.Length)
            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).ToString.Insert(TempIndex, InputSensorCalib.tbDIOName.Text)

            TempIndex = Aux_Inputs_Strings(15).ToString.Length / 2
            TempIndex = 10 - TempIndex
            ' Slot 15 takes the S4 digital input name.
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).ToString.Remove(TempIndex, InputSensorCalib.tbS4DigitalInputName.Text.Length)
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).ToString.Insert(TempIndex, InputSensorCalib.tbS4DigitalInputName.Text)

            TempIndex = Aux_Inputs_Strings(16).ToString.Length / 2
            TempIndex = 10 - TempIndex
            ' Slot 16 takes the S2 auxiliary name.
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).ToString.Remove(TempIndex, InputSensorCalib.tbS2AuxName.Text.Length)
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).ToString.Insert(TempIndex, InputSensorCalib.tbS2AuxName.Text)

            TempIndex = Aux_Inputs_Strings(17).ToString.Length / 2
            TempIndex = 10 - TempIndex
            ' The profile id gets the same 20-character padding, and an id longer than 20
            ' characters fails the save.
            Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).ToString.Remove(TempIndex, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).ToString.Insert(TempIndex, frmModule.tbProfileId.Text)


            ' This loop runs only after all 18 slots have been built, so a name that is too long
            ' in any slot stops the method before any of rows 363 to 380 is written.
            For index As UInt16 = 0 To 17
                ' Index 0 lands in row 363 and index 17, the profile id, lands in row 380. Row 362
                ' is not written by this method.
                frmMain.FileSavingDataSet.Tables(0).Rows(361 + (index + 2))(3) = Aux_Inputs_Strings(index)
            Next


        Catch expt As Exception
            ' Every exception ends here and is discarded. Rows assigned before the failing line
            ' keep their new values, so a False result can leave the table partly updated.
            Return False
        End Try

        ' Reached only when no assignment threw.
        Return True

    End Function

End Module
