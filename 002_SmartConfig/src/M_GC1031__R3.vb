' Copies the settings entered across the configuration forms into column 0 of
' Parameter_array_GC1031_R3, one row per Module_params_GC1031_R3 member, and then rebuilds the
' fixed-width name texts in Aux_Inputs_Strings. Numeric fields are multiplied by a factor read
' from column 5 of the row being written, or of a neighbouring row, before conversion. Those
' factors must therefore already be in the array when FinaliseConfiguration_GC1031_R3 runs. Combo
' boxes contribute either their SelectedIndex or a code taken from their item text through
' GetIntegerFromString. The function returns True once every field is stored, and False as soon as
' any control access or conversion throws, leaving the rows written up to that point in place.
Imports SmartConfig.myFunctions

Partial Module M_GC1031__R3
    ''' <summary>
    ''' Product feature flags of ProductProperties: 0 absent, 1 present.
    ''' </summary>
    Friend Class Enums
        ''' <summary>
        ''' The members carry explicit values 0 and 1, so a stored integer flag converts straight to
        ''' NO or YES and back without depending on declaration order.
        ''' </summary>
        Friend Enum T_Value
            NO = 0
            YES = 1
        End Enum
    End Class

    ' Source and event texts of this model: the sources hold none, so each list carries only the
    ' entries the code names (first entry, "User Configured", the 1X entries named by index).
    Friend EventLogArray_1031_R3() As String = {"No Alarm"}

    ''' <summary>
    ''' Stands for a row and parameter index in this model's functions; their neighbouring rows give it.
    ''' </summary>
    Friend Const NumberOfAuxiliaryStings1X As Integer = 10

    ' Finalise Configuration
    '*****************************************************************************************

    Public Function FinaliseConfiguration_GC1031_R3() As Boolean

        ' One Try covers the whole copy, and the first exception ends it. Sections above the
        ' failure are already overwritten while sections below keep their previous contents.
        ' Typical causes are a combo box with nothing selected (SelectedItem is Nothing, so
        ' ToString throws), text that Integer.Parse or Double.Parse rejects, a scaled value
        ' outside the target integer range, or a name longer than its padded slot.
        Try
            ' Holds a time of day packed as hours times 100 plus minutes; it is reused for each of
            ' the three scheduled events and overwritten before every write.
            Dim ui_time_int As Integer
            ' i indexes the ten calibration points and the ten name slots; NumberOfSpaces is the
            ' insertion offset computed for each padded name.
            Dim i As UInt16, NumberOfSpaces As Integer


            ' Module Configuration
            '*****************************************************************************************
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.PowerOnMode, 0) = frmModule.cbPowerOnMode.SelectedIndex()
            ' Convert.ToUInt16 on a CheckState gives the enum's underlying number: 0 for
            ' Unchecked, 1 for Checked and 2 for Indeterminate. A two-state check box therefore
            ' yields a plain 0/1 enable flag.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.PowerOnLampTest, 0) = Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState())
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.DeepSleepEn, 0) = Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState())
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.HistogramEn, 0) = Convert.ToUInt16(frmModule.chHistogramEn.CheckState())
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.Autoclearwarning, 0) = Convert.ToUInt16(frmModule.chAutoClearWarningEnable.CheckState())
            ' Language and the other combo-box rows store the zero-based position of the
            ' selection, not its text. The order of the items in each combo box is therefore the
            ' encoding written here, and reordering the items changes the stored codes.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.LanguageSel, 0) = frmModule.cbLanguage.SelectedIndex()
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.DaylightSavingEn, 0) = Convert.ToUInt16(frmModule.chbDaylight.CheckState())
            ' Contrast is stored signed and without a column 5 factor: the up-down value is
            ' converted to Int16 directly, rounding to the nearest integer with ties going to
            ' even.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.ContrastSetting, 0) = Convert.ToInt16(frmModule.udContrast.Value)
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.PowerSaveMode, 0) = Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState())

            ' Communication Configuration
            '*****************************************************************************************
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.CommMode, 0) = frmModule.cbCommMode.SelectedIndex() 'selected from combo box
            ' Val reads the leading numeric part of the slave address text and never throws: "12"
            ' gives 12, "12a" gives 12, and an empty or non-numeric text gives 0. A bad entry is
            ' thus stored as 0 rather than failing the function.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.MBSlaveAddress, 0) = Val(frmModule.udMBSlave.Text())
            ' Baud rate and parity are stored as list positions, not as the rates or parity
            ' settings shown, so the receiving side depends on the same item order.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.MBRate, 0) = frmModule.cbMBBaudrate.SelectedIndex() 'selected from combo box
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.MBParity, 0) = frmModule.cbParityBit.SelectedIndex() 'selected from combo box

            ' Functions Globals
            '*****************************************************************************************
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.F_W_CloseOn, 0) = frmModule.cbexOption.SelectedIndex() 'selected from combo box
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.F_W_CloseCycleCounter, 0) = frmModule.cbCycl.SelectedIndex() 'selected from combo box
            ' The occurrence code comes from the text of the selected item via
            ' GetIntegerFromString. The branch below instead tests SelectedIndex, so item 0 is
            ' treated as weekly whatever code its text yields.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.F_W_CloseEvenOccur, 0) = GetIntegerFromString(frmModule.cbEvOcc.SelectedItem().ToString(), 200) 'selected from combo box
            ' The meaning of F_W_CloseEveDay depends on the occurrence. For the first item it is
            ' the position in the weekday combo box; otherwise it is the day number typed into
            ' ndEvDay. The same row can therefore hold two different kinds of value.
            If frmModule.cbEvOcc.SelectedIndex() = 0 Then 'For Weekly
                Parameter_array_GC1031_R3(Module_params_GC1031_R3.F_W_CloseEveDay, 0) = frmModule.cbEvDay.SelectedIndex() 'selected from combo box
            Else
                ' Convert.ToUInt16 of the up-down value rounds to the nearest integer, ties to
                ' even, and throws OverflowException below 0 or above 65535.
                Parameter_array_GC1031_R3(Module_params_GC1031_R3.F_W_CloseEveDay, 0) = Convert.ToUInt16(frmModule.ndEvDay.Value) 'For Monthly
            End If

            ' Packs the start time as HHMM in decimal: 14:35 gives 14 * 100 + 35 = 1435, and
            ' midnight gives 0. The largest possible value, 2359, always fits UInt16. Only hour
            ' and minute are read, so seconds and the date part of the picker are ignored.
            ui_time_int = (frmModule.dpStart.Value.Hour * 100) + frmModule.dpStart.Value.Minute
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.F_W_CloseEveStart, 0) = Convert.ToUInt16(ui_time_int) 'selected from Date/Time picker
            ' The eco-exercise flag and its 45-minute option are stored independently; the option
            ' index is written whether or not the check box is ticked.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.F_W_CloseSel45minBOinECO, 0) = Convert.ToUInt16(frmModule.chbECOcise.CheckState()) 'selected from check box
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.F_W_Close45minBOinECO, 0) = frmModule.cb45minBO.SelectedIndex() 'selected from combo box

            ' Event options 2 and 3 repeat the first event's pattern but always take the day from
            ' an up-down control, with no weekly/monthly switch.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.F_W_CloseEve2Occur, 0) = frmModule.cbEvMon1.SelectedIndex() 'selected from combo box
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.F_W_CloseEve2Day, 0) = Convert.ToUInt16(frmModule.ndEvDay1.Value)
            ' The time is repacked from this event's own picker, so a later event never inherits
            ' the previous event's HHMM value.
            ui_time_int = (frmModule.dpEvStart1.Value.Hour * 100) + frmModule.dpEvStart1.Value.Minute
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.F_W_CloseEve2Start, 0) = Convert.ToUInt16(ui_time_int) 'Event Option 2: selected from Date/Time picker

            Parameter_array_GC1031_R3(Module_params_GC1031_R3.F_W_CloseEve3Occur, 0) = frmModule.cbEvMon2.SelectedIndex() 'selected from combo box
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.F_W_CloseEve3Day, 0) = Convert.ToUInt16(frmModule.ndEvDay2.Value()) 'Event Option 3: value from user
            ui_time_int = (frmModule.dpEvStart2.Value.Hour * 100) + frmModule.dpEvStart2.Value.Minute
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.F_W_CloseEve3Start, 0) = Convert.ToUInt16(ui_time_int) 'Event Option 3: selected from Date/Time picker

            ' ************************** Digital Input A ************************************************************
            '
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.DIASource, 0) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem().ToString(), 21)
            ' Polarity, action and activation are positions in their combo boxes, while the
            ' source, set just above, is a code read from the selected item's text.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.DIAPolarity, 0) = DigitalInputs.cbDIAPolarity.SelectedIndex()
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.DIAAction, 0) = DigitalInputs.cbDIAAction.SelectedIndex()
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.DIAActiv, 0) = DigitalInputs.cbDIAActiv.SelectedIndex()
            ' The delay is multiplied by the factor in column 5 of its own row: with a factor of
            ' 10, an entry of 2.5 stores 25. Convert.ToUInt16 rounds the product, and a product
            ' below 0 or above 65535 throws, ending the function with False.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.DIADelay, 0) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.DIADelay, 5))

            ' ************************** Digital Input B ************************************************************
            '
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.DIBSource, 0) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem().ToString(), 21)
            ' Inputs B to E follow exactly the layout of input A, each reading its own set of
            ' DigitalInputs controls.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.DIBPolarity, 0) = DigitalInputs.cbDIBPolarity.SelectedIndex()
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.DIBAction, 0) = DigitalInputs.cbDIBAction.SelectedIndex()
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.DIBActiv, 0) = DigitalInputs.cbDIBActiv.SelectedIndex()
            ' Each input's delay uses its own row's factor, so the five inputs can carry different
            ' delay resolutions.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.DIBDelay, 0) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.DIBDelay, 5))

            ' ************************** Digital Input C ************************************************************
            '
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.DICSource, 0) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem().ToString(), 21)
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.DICPolarity, 0) = DigitalInputs.cbDICPolarity.SelectedIndex()
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.DICAction, 0) = DigitalInputs.cbDICAction.SelectedIndex()
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.DICActiv, 0) = DigitalInputs.cbDICActiv.SelectedIndex()
            ' Same scaling rule as input A's delay: entered value times this row's column 5
            ' factor, rounded to a whole number.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.DICDelay, 0) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.DICDelay, 5))

            ' ************************** Digital Input D ************************************************************
            '
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.DIDSource, 0) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem().ToString(), 21)
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.DIDPolarity, 0) = DigitalInputs.cbDIDPolarity.SelectedIndex()
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.DIDAction, 0) = DigitalInputs.cbDIDAction.SelectedIndex()
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.DIDActiv, 0) = DigitalInputs.cbDIDActiv.SelectedIndex()
            ' A delay whose scaled value does not fit UInt16 aborts the whole function at this
            ' point, leaving later sections unwritten.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.DIDDelay, 0) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.DIDDelay, 5))

            ' ************************** Digital Input E ************************************************************
            '
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.DIESource, 0) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem().ToString(), 21)
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.DIEPolarity, 0) = DigitalInputs.cbDIEPolarity.SelectedIndex()
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.DIEAction, 0) = DigitalInputs.cbDIEAction.SelectedIndex()
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.DIEActiv, 0) = DigitalInputs.cbDIEActiv.SelectedIndex()
            ' Input E is the last of the general digital inputs; the following sensor-related
            ' trips reuse the same five-field pattern with controls on InputSensorCalib.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.DIEDelay, 0) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.DIEDelay, 5))

            ''
            '' Analogue Input Sensors / Alarms
            '' ******************** ENGINE TEMPERATURE ****************************

            Parameter_array_GC1031_R3(Module_params_GC1031_R3.ETDisSource, 0) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem().ToString(), 21)
            ' The engine-temperature digital trip is configured on InputSensorCalib but stored in
            ' the same five-field form as the general digital inputs: a source code from item
            ' text, three combo-box positions and a scaled delay.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.ETDisPolarity, 0) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex()
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.ETDisAction, 0) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex()
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.ETDisActiv, 0) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex()
            ' The delay factor comes from the ETDisDelay row itself.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.ETDisDelay, 0) = Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.ETDisDelay, 5))

            '' ******************** OIL HIGHT TEMPERATURE  *************************************************

            '// temp from mapped digital input
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.DIHSource, 0) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem().ToString(), 21)
            ' The DIH rows, under the oil temperature heading, are filled from the DIH controls of
            ' InputSensorCalib with the same five-field pattern.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.DIHPolarity, 0) = InputSensorCalib.cbDIHPolarity.SelectedIndex()
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.DIHAction, 0) = InputSensorCalib.cbDIHAction.SelectedIndex()
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.DIHActiv, 0) = InputSensorCalib.cbDIHActiv.SelectedIndex()
            ' As with the other digital trips, the delay is scaled by the factor in its own row.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.DIHDelay, 0) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.DIHDelay, 5))

            '' ******************** ENGINE LOP  *************************************************
            '' LOP

            '// temp from mapped digital input
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.LOPDisSource, 0) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem().ToString(), 21)
            ' The LOP digital trip rows are filled from the cbLOPResistiveDI controls in the same
            ' source/polarity/action/activation/delay order.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.LOPDisPolarity, 0) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex()
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.LOPDisAction, 0) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex()
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.LOPDisActiv, 0) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex()
            ' The LOPDisDelay row's own factor scales the delay.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.LOPDisDelay, 0) = Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.LOPDisDelay, 5))
            '

            ' Analogue Input Calibrations and Scales
            '****************************************************************************
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.HeatSensSource, 0) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex()
            ' Each analogue input's source selection is stored as a combo-box position.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.FuelSensSource, 0) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex()
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.LOPAnaSensSource, 0) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex

            '// Engine Temperature
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.ETCktAction, 0) = InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex

            '// Hight Oil Temperature
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.HotEnable, 0) = Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState())
            ' The HotShtDWN and HotWarnThrs rows, under the oil temperature heading, are filled
            ' from the fuel shutdown and fuel notification controls (chFlsShutdownEnable,
            ' udFuelShutThresh and the like). Each threshold is scaled by its own row's factor.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.HotShtDWN, 0) = Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.HotShtDWN, 5))
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.HotWarnEnable, 0) = Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState())
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.HotWarnThrs, 0) = Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.HotWarnThrs, 5))
            ' Fuel capacity and the theft threshold use their own factors; with a factor of 1 the
            ' value is simply rounded to a whole number.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.FuelCapacity, 0) = Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.FuelCapacity, 5))
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.FuelTheftEnable, 0) = Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState())
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.FuelTheftThres, 0) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.FuelTheftThres, 5))
            ' Fuel action and level reference are stored as positions in their combo boxes.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.FuelAction, 0) = InputSensorCalib.cbFuelAction.SelectedIndex
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.FlsReference, 0) = InputSensorCalib.cbFlsReference.SelectedIndex



            ' Engine Resistive LOP
            ' Lop Low Threshold
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.LOPLowEnable, 0) = Convert.ToUInt16(InputSensorCalib.chLOPShutDownEnable.CheckState())
            ' The resistive LOP shutdown and warning thresholds each use their own row's factor;
            ' the S4 thresholds further down reuse these same two factors.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.LOPLowThres, 0) = Convert.ToUInt16(InputSensorCalib.udLOPShutDownThreshold.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.LOPLowThres, 5))
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.LOPLowWarnEnable, 0) = Convert.ToUInt16(InputSensorCalib.chLOPLevelWarningEnable.CheckState())
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.LOPLowWarnThres, 0) = Convert.ToUInt16(InputSensorCalib.udLOPWarningThreshold.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.LOPLowWarnThres, 5))
            ' The circuit-fault action is a combo-box position.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.LOPResAction, 0) = InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex

            ' Writes ten calibration points for three curves in one pass. Point i goes to the
            ' first x row plus 2 * i and the first y row plus 2 * i, so x and y rows each advance
            ' two rows per point. The enumeration has to keep that spacing for the points to land
            ' in the right rows. Any text box that does not parse throws and aborts the function.
            For i = 0 To 9
                ' Resistance (x) values go through Integer.Parse, so a text such as "12.5" or an
                ' empty box throws FormatException; they are stored unscaled.
                Parameter_array_GC1031_R3(Module_params_GC1031_R3.LOPRx1 + (2 * i), 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(i).Text))
                ' Pressure (y) values accept decimals via Double.Parse under the current culture.
                ' Every point is scaled by the factor in the LOPRy1 row, not by a factor in its
                ' own row: with a factor of 10, 3.4 becomes 34.
                Parameter_array_GC1031_R3(Module_params_GC1031_R3.LOPRy1 + (2 * i), 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(i).Text) * Parameter_array_GC1031_R3(Module_params_GC1031_R3.LOPRy1, 5))

                ' Scale Calibration Menu
                Parameter_array_GC1031_R3(Module_params_GC1031_R3.ET_Rx1 + (2 * i), 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(i).Text)) 'Resistance
                ' Temperatures are stored offset by 273 as signed 16-bit values: 90 becomes 363
                ' and -40 becomes 233. Convert.ToInt16 rounds halves to even, so 25.5 gives 298.5,
                ' which is stored as 298.
                Parameter_array_GC1031_R3(Module_params_GC1031_R3.ET_Ry1 + (2 * i), 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbETy(i).Text) + 273) 'Temperature
                Parameter_array_GC1031_R3(Module_params_GC1031_R3.FLSRx1 + (2 * i), 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(i).Text)) 'Resistance
                ' Fuel level points all use the FLSRy1 factor, the same way the pressure curve
                ' uses the LOPRy1 factor for every point.
                Parameter_array_GC1031_R3(Module_params_GC1031_R3.FLSRy1 + (2 * i), 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(i).Text) * Parameter_array_GC1031_R3(Module_params_GC1031_R3.FLSRy1, 5)) 'Level
            Next

            ' The S4 selection, digital trip and thresholds are stored whatever sensor is chosen;
            ' only the calibration table further down depends on the selection.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.S4AnaSensorSelection, 0) = InputSensorCalib.cbS4SensorSelection.SelectedIndex
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.S4DIDisSource, 0) = GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem().ToString(), 21)
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.S4DIDisPolarity, 0) = InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex()
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.S4DIDisAction, 0) = InputSensorCalib.cbS4DigitalInputAction.SelectedIndex()
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.S4DIDisActiv, 0) = InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex
            ' The S4 delay uses the factor in its own row, like the other digital trip delays.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.S4DIDisDelay, 0) = Convert.ToUInt16(InputSensorCalib.udS4DigitalInputDelay.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.S4DIDisDelay, 5))

            Parameter_array_GC1031_R3(Module_params_GC1031_R3.S4ShutEnable, 0) = Convert.ToUInt16(InputSensorCalib.chS4ShutdownEnable.CheckState())
            ' The S4 shutdown threshold is multiplied by the factor held in the LOPLowThres row,
            ' and the S4 warning threshold by the one in the LOPLowWarnThres row. S4 thresholds
            ' thus share the resistive LOP scaling instead of reading the S4 rows' own column 5.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.S4ShutThres, 0) = Convert.ToUInt16(InputSensorCalib.udS4ShutdownThreshold.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.LOPLowThres, 5))
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.S4WarnEnable, 0) = Convert.ToUInt16(InputSensorCalib.chS4WarningEnable.CheckState())
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.S4WarnThres, 0) = Convert.ToUInt16(InputSensorCalib.udS4WarningThreshold.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.LOPLowWarnThres, 5))
            ' The S4 circuit-fault action is a combo-box position.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.S4ResAction, 0) = InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex


            ' The table format is chosen by exact comparison of the selected item with fixed
            ' texts, so renaming an item in cbS4SensorSelection changes which branch runs. For the
            ' 4-20 mA sensor, both x and y are multiplied by the S4Sy1 factor and stored as Int16:
            ' with a factor of 10, 12.5 becomes 125.
            If InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor (4-20 mA LOP)" Then
                For i = 0 To 9
                    Parameter_array_GC1031_R3(Module_params_GC1031_R3.S4Sx1 + (2 * i), 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4x(i).Text) * Parameter_array_GC1031_R3(Module_params_GC1031_R3.S4Sy1, 5))
                    ' Both coordinates of every point share the single S4Sy1 factor in this
                    ' branch.
                    Parameter_array_GC1031_R3(Module_params_GC1031_R3.S4Sy1 + (2 * i), 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4y(i).Text) * Parameter_array_GC1031_R3(Module_params_GC1031_R3.S4Sy1, 5))
                Next
            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "0-5V Sensor" Then
                For i = 0 To 9
                    ' For the 0-5 V sensor, the x value is stored in tenths of a volt: 2.5 V
                    ' becomes 25. Only y uses the S4Sy1 factor.
                    Parameter_array_GC1031_R3(Module_params_GC1031_R3.S4Sx1 + (2 * i), 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbS4x(i).Text) * 10) ' x 10
                    Parameter_array_GC1031_R3(Module_params_GC1031_R3.S4Sy1 + (2 * i), 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4y(i).Text) * Parameter_array_GC1031_R3(Module_params_GC1031_R3.S4Sy1, 5))
                Next
            Else
                ' Any other selection ignores the S4 text boxes and fills all ten points with the
                ' constant pair 40 and 100. The S4 table rows are therefore overwritten on every
                ' call, whichever branch runs.
                For i = 0 To 9
                    Parameter_array_GC1031_R3(Module_params_GC1031_R3.S4Sx1 + (2 * i), 0) = 40
                    Parameter_array_GC1031_R3(Module_params_GC1031_R3.S4Sy1 + (2 * i), 0) = 100
                Next
            End If

            ' Output Definitions
            '****************************************************************************
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.DOASource, 0) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem().ToString(), 105)
            ' Each output stores two codes taken from the selected item's text with
            ' GetIntegerFromString: the source with 105 and the polarity with 167 as the second
            ' argument. A missing selection makes SelectedItem Nothing, and the ToString call
            ' throws.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.DOAPol, 0) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem().ToString(), 167)
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.DOBSource, 0) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem().ToString(), 105)
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.DOBPol, 0) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem().ToString(), 167)
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.DOCSource, 0) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem().ToString(), 105)
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.DOCPol, 0) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem().ToString(), 167)
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.DODSource, 0) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem().ToString(), 105)
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.DODPol, 0) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem().ToString(), 167)
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.DOESource, 0) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem().ToString(), 105)
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.DOEPol, 0) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem().ToString(), 167)
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.DOFSource, 0) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem().ToString(), 105)
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.DOFPol, 0) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem().ToString(), 167)

            ' Timers and Delays
            '****************************************************************************
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.CrankTime, 0) = Convert.ToUInt16(frmTimers.udCrankTime.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.CrankTime, 5))
            ' Each timer row multiplies the entered value by its own column 5 factor. With a
            ' factor of 1, a crank rest of 10 stores 10; with a factor of 10 it stores 100. The
            ' product has to stay within 0 to 65535.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.CrankRestTime, 0) = Convert.ToUInt16(frmTimers.udCrankRest.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.CrankRestTime, 5))
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.ManualStartDelay, 0) = Convert.ToUInt16(frmTimers.udManStartDelay.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.ManualStartDelay, 5))
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.AutoStartDelay, 0) = Convert.ToUInt16(frmTimers.udAutoStartDelay.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.AutoStartDelay, 5))
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.MonitorOnTime, 0) = Convert.ToUInt16(frmTimers.udMonOn.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.MonitorOnTime, 5))
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.MainsTransferTime, 0) = Convert.ToUInt16(frmTimers.udMainsTrans.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.MainsTransferTime, 5))
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.GenTransferTime, 0) = Convert.ToUInt16(frmTimers.udGenTrans.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.GenTransferTime, 5))
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.WarmUpTime, 0) = Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.WarmUpTime, 5))
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.ReturnDelay, 0) = Convert.ToUInt16(frmTimers.udReturnDelay.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.ReturnDelay, 5))
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.CoolingTime, 0) = Convert.ToUInt16(frmTimers.udCoolTime.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.CoolingTime, 5))
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.FailToStopTime, 0) = Convert.ToUInt16(frmTimers.udFailStop.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.FailToStopTime, 5))
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.StopSolTime, 0) = Convert.ToUInt16(frmTimers.udStopSol.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.StopSolTime, 5))
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.TransTime, 0) = Convert.ToUInt16(frmTimers.udTransTime.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.TransTime, 5))
            ' The power-save, page-display and deep-sleep delays scale the same way; their enable
            ' flags were stored earlier from frmModule.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.PowerSaveDly, 0) = Convert.ToUInt16(frmTimers.udPowerSave.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.PowerSaveDly, 5))
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.PageDisTime, 0) = Convert.ToUInt16(frmTimers.udPageDisplay.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.PageDisTime, 5))
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.DeepSleepDly, 0) = Convert.ToUInt16(frmTimers.udDeepSleep.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.DeepSleepDly, 5))
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.AudAlarmTime, 0) = Convert.ToUInt16(frmTimers.udAudAlarm.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.AudAlarmTime, 5))
            ' The test-mode time is the last timer; like the rest, it depends only on its own
            ' row's factor.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.TestModeTime, 0) = Convert.ToUInt16(frmTimers.udTestMode.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.TestModeTime, 5))

            ' Generator Settings
            '****************************************************************************
            If (frmGenerator.rbAltFitYes.Checked) And (frmGenerator.rbAltFitNo.Checked = False) Then
                ' The alternator flag is written only when exactly one of the two radio buttons is
                ' checked. If neither or both are checked, the row keeps whatever value it held
                ' before this call.
                Parameter_array_GC1031_R3(Module_params_GC1031_R3.IsAlternatorFitted, 0) = 1
            ElseIf (frmGenerator.rbAltFitNo.Checked) And (frmGenerator.rbAltFitYes.Checked = False) Then
                Parameter_array_GC1031_R3(Module_params_GC1031_R3.IsAlternatorFitted, 0) = 0
            End If

            ' Pole count and AC system are stored as item positions, not as the displayed pole
            ' numbers or wiring names.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.NumberofPoles, 0) = frmGenerator.cbPoles.SelectedIndex
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.AcSystem, 0) = frmGenerator.cbACSys.SelectedIndex
            ' Load voltage and frequency are scaled by their own rows' factors.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.LoadVoltage, 0) = Convert.ToUInt16(frmGenerator.udLoadVolt.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.LoadVoltage, 5))
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.LoadFreq, 0) = Convert.ToUInt16(frmGenerator.udLoadFreq.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.LoadFreq, 5))

            ' Phase-reversal detection is a 0/1 flag from CheckState, and the action taken on
            ' reversal is a combo-box position.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.AlternatorPhRotDet, 0) = Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState())
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.AlternatorPhRotAct, 0) = frmGenerator.cbDGPhaseRotAct.SelectedIndex()
            ' cbLMAutoLoadTfr is read through CheckState like the other flags, so it stores 0 or
            ' 1.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.LMAutoLoadTransfer, 0) = Convert.ToUInt16(frmGenerator.cbLMAutoLoadTfr.CheckState())

            ' Nominal voltage and frequency each use their own row's factor.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.NominalVoltage, 0) = Convert.ToUInt16(frmGenerator.udNominalVoltage.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.NominalVoltage, 5))
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.NominalFreq, 0) = Convert.ToUInt16(frmGenerator.udNominalFreq.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.NominalFreq, 5))

            Parameter_array_GC1031_R3(Module_params_GC1031_R3.UVShutEnable, 0) = Convert.ToUInt16(frmGenerator.chUVShut.CheckState())
            ' The under-voltage shutdown threshold is scaled by its own row's factor.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.UVShutThres, 0) = Convert.ToUInt16(frmGenerator.udUVShutTh.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.UVShutThres, 5))
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.UVWarnEnable, 0) = Convert.ToUInt16(frmGenerator.chUVWar.CheckState())
            ' The under-voltage warning threshold is multiplied by the factor in the UVShutThres
            ' row, so shutdown and warning share one scale. The over-voltage, under-frequency and
            ' over-frequency warning thresholds below do the same with their shutdown rows.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.UVWarnThres, 0) = Convert.ToUInt16(frmGenerator.udUVWarTh.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.UVShutThres, 5))

            Parameter_array_GC1031_R3(Module_params_GC1031_R3.OVShutEnable, 0) = Convert.ToUInt16(frmGenerator.chOVShut.CheckState())
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.OVShutThres, 0) = Convert.ToUInt16(frmGenerator.udOVShutTh.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.OVShutThres, 5))
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.OVWarnEnable, 0) = Convert.ToUInt16(frmGenerator.chOVWar.CheckState())
            ' The warning threshold reads the OVShutThres factor, matching the pairing used for
            ' under-voltage.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.OVWarnThres, 0) = Convert.ToUInt16(frmGenerator.udOVWarTh.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.OVShutThres, 5))

            Parameter_array_GC1031_R3(Module_params_GC1031_R3.UFShutEnable, 0) = Convert.ToUInt16(frmGenerator.chUFShut.CheckState())
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.UFShutThres, 0) = Convert.ToUInt16(frmGenerator.udUFShutTh.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.UFShutThres, 5))
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.UFWarnEnable, 0) = Convert.ToUInt16(frmGenerator.chUFWar.CheckState())
            ' The warning threshold reads the UFShutThres factor.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.UFWarnThres, 0) = Convert.ToUInt16(frmGenerator.udUFWarTh.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.UFShutThres, 5))

            Parameter_array_GC1031_R3(Module_params_GC1031_R3.OFShutEnable, 0) = Convert.ToUInt16(frmGenerator.chOFShut.CheckState())
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.OFShutThres, 0) = Convert.ToUInt16(frmGenerator.udOFShutTh.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.OFShutThres, 5))
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.OFWarnEnable, 0) = Convert.ToUInt16(frmGenerator.chOFWar.CheckState())
            ' The warning threshold reads the OFShutThres factor.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.OFWarnThres, 0) = Convert.ToUInt16(frmGenerator.udOFWarTh.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.OFShutThres, 5))

            ' CT primary rating is scaled by its own factor. In the over-current rows that follow,
            ' the action is a combo-box position while threshold and delay are scaled.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.CTRating, 0) = Convert.ToUInt16(frmGenerator.udCTPri.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.CTRating, 5))
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.OCWarnShutActio, 0) = frmGenerator.cbOCAction.SelectedIndex()
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.OCWarnShutThres, 0) = Convert.ToUInt16(frmGenerator.udOCTh.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.OCWarnShutThres, 5))
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.OCWarnShutDelay, 0) = Convert.ToUInt16(frmGenerator.udOCDelay.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.OCWarnShutDelay, 5))
            ' CT location is a combo-box position.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.CTLocation, 0) = frmGenerator.cbCTLocation.SelectedIndex()
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.GenPowerRating, 0) = Convert.ToUInt16(frmGenerator.udGenRate.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.GenPowerRating, 5))

            Parameter_array_GC1031_R3(Module_params_GC1031_R3.LoadMonAction, 0) = frmGenerator.cbOLAction.SelectedIndex()
            ' Overload threshold and delay use their own rows' factors; the overload action is a
            ' combo-box position.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.OverLoadWarnThres, 0) = Convert.ToUInt16(frmGenerator.udLoadMonTh.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.OverLoadWarnThres, 5))
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.OverLoadDeltay, 0) = Convert.ToUInt16(frmGenerator.udOLDelay.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.OverLoadDeltay, 5))


            Parameter_array_GC1031_R3(Module_params_GC1031_R3.LoadUnbalancedAction, 0) = frmGenerator.cbLoadUnbalAction1.SelectedIndex()
            ' Load-unbalance threshold and delay follow the same action/threshold/delay pattern.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.LoadUnbalancedThres, 0) = Convert.ToUInt16(frmGenerator.udLoadUnbalTh1.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.LoadUnbalancedThres, 5))
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.LoadUnbalancedDelay, 0) = Convert.ToUInt16(frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.LoadUnbalancedDelay, 5))
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.ExtOverLoadTripEnable, 0) = Convert.ToUInt16(frmGenerator.chExtOLTripEn.CheckState())
            ' The external overload trip stores a 0/1 enable and a threshold scaled by its own
            ' row.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.ExtOverLoadTripThres, 0) = Convert.ToUInt16(frmGenerator.udExtOLTripThresh.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.ExtOverLoadTripThres, 5))

            ' Systems Mains Setup
            '****************************************************************************
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.EnableMainsMon, 0) = Convert.ToUInt16(frmMains.chMainsMonEn.CheckState())
            ' The mains system, like the generator AC system, is the item position of its combo
            ' box.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.MainsSystem, 0) = frmMains.cbMainsSys11.SelectedIndex
            ' Mains phase-reversal detection is read through CheckState and stored as 0/1.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.MainsPhRotDetect, 0) = Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState())
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.MainsPhRotAct, 0) = frmMains.cbMainsPhaseRotAct.SelectedIndex()

            ' Mains Thresholds
            '****************************************************************************
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.UVEnable, 0) = Convert.ToUInt16(frmMains.chUVEnable.CheckState())
            ' Each mains trip value is multiplied by the factor in its return row, and each return
            ' value by the factor in its trip row, so the two rows of a pair swap factors. With
            ' equal factors in both rows, the result is the same as using each row's own factor.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.UVTrip, 0) = Convert.ToUInt16(frmMains.udUVTrip.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.UVReturn, 5))
            ' The trip row is written before the return row, but the order has no effect on either
            ' value: only column 0 changes here, and the factors read are in column 5.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.UVReturn, 0) = Convert.ToUInt16(frmMains.udUVReturn.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.UVTrip, 5))
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.OVEnable, 0) = Convert.ToUInt16(frmMains.chOVEnable.CheckState())
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.OVTrip, 0) = Convert.ToUInt16(frmMains.udOVTrip.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.OVReturn, 5))
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.OVReturn, 0) = Convert.ToUInt16(frmMains.udOVReturn.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.OVTrip, 5))
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.UFEnable, 0) = Convert.ToUInt16(frmMains.chUFEnable.CheckState())
            ' Under-frequency trip and return swap factors the same way as the voltage pairs.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.UFTrip, 0) = Convert.ToUInt16(frmMains.udUFTrip.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.UFReturn, 5))
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.UFReturn, 0) = Convert.ToUInt16(frmMains.udUFReturn.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.UFTrip, 5))
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.OFEnable, 0) = Convert.ToUInt16(frmMains.chOFEnable.CheckState())
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.OFTrip, 0) = Convert.ToUInt16(frmMains.udOFTrip.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.OFReturn, 5))
            ' Over-frequency return uses the OFTrip factor, closing the same swapped pattern.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.OFReturn, 0) = Convert.ToUInt16(frmMains.udOFReturn.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.OFTrip, 5))


            ' Engine GUI
            '****************************************************************************
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.StartAttempts, 0) = Convert.ToUInt16(frmEngine.udStartAttempts.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.StartAttempts, 5))
            ' The oil-pressure and disconnect settings mix 0/1 flags from check boxes with scaled
            ' thresholds; each threshold uses its own row's factor.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.DisOil, 0) = Convert.ToUInt16(frmEngine.chDisOil.CheckState())
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.DisOilTh, 0) = Convert.ToUInt16(frmEngine.udDisOilTh.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.DisOilTh, 5))
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.PresMonStartSwitch, 0) = Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState())
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.PresMonStartSensor, 0) = Convert.ToUInt16(frmEngine.chPresMonStartSensor.CheckState())
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.DisOilSwitch, 0) = Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState())
            ' Pressure transfer time, disconnect frequency and disconnect speed are scaled by
            ' their own rows' factors.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.PresTranTime, 0) = Convert.ToUInt16(frmEngine.udPresTranTime.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.PresTranTime, 5))
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.DisFreq, 0) = Convert.ToUInt16(frmEngine.udDisFreq.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.DisFreq, 5))
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.DisSpeed, 0) = Convert.ToUInt16(frmEngine.udDisSpeed.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.DisSpeed, 5))
            ' Engine speed selection is a combo-box position, while the tooth count is scaled like
            ' a measured value; with a factor of 1 it is stored as entered.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.EngSpeedSel, 0) = frmEngine.cbEngineSpeed.SelectedIndex()
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.Teeth, 0) = Convert.ToUInt16(frmEngine.udTeeth.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.Teeth, 5))

            '// Under speed parameters
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.USWarnEnable, 0) = Convert.ToUInt16(frmEngine.chUSShut.CheckState())
            ' The under-speed warning rows are filled from the chUSShut, udUSShutTh and
            ' udUSShutDelay controls; threshold and delay use their own rows' factors.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.USWarnThres, 0) = Convert.ToUInt16(frmEngine.udUSShutTh.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.USWarnThres, 5))
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.USWarnDelay, 0) = Convert.ToUInt16(frmEngine.udUSShutDelay.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.USWarnDelay, 5))

            '// Over speed parameters
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.OverSpeed, 0) = Convert.ToUInt16(frmEngine.udOSShutTh.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.OverSpeed, 5))
            ' These over-speed rows have no enable flag: the threshold, its delay and the second
            ' limit OvrSpdLmit2 are written with their own factors.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.OverSpeedDelay, 0) = Convert.ToUInt16(frmEngine.udOSShutDelay.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.OverSpeedDelay, 5))
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.OvrSpdLmit2, 0) = Convert.ToUInt16(frmEngine.udOvrSpdLmit2.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.OvrSpdLmit2, 5))

            ' Battery alarms store the action as a combo-box position, followed by a scaled
            ' threshold and delay. With a threshold factor of 10, 10.5 V stores 105.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.LowBattVoltAction, 0) = frmEngine.cbLowBatAction.SelectedIndex
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.LowBattVoltThres, 0) = Convert.ToUInt16(frmEngine.udLowBatTh.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.LowBattVoltThres, 5))
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.LowBattVoltDelay, 0) = Convert.ToUInt16(frmEngine.udLowBatDelay.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.LowBattVoltDelay, 5))

            ' The high-battery rows follow the same action/threshold/delay layout as the
            ' low-battery ones.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.HighBattVoltAction, 0) = frmEngine.cbHighBatAction.SelectedIndex
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.HighBattVoltThres, 0) = Convert.ToUInt16(frmEngine.udHighBatTh.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.HighBattVoltThres, 5))
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.HighBattVoltDelay, 0) = Convert.ToUInt16(frmEngine.udHighBatDelay.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.HighBattVoltDelay, 5))


            ' Engine / Maintenance
            '****************************************************************************
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.MnanceAlarmAction, 0) = frmMaintenance.cbMnanceAction.SelectedIndex()
            ' Maintenance hours are scaled by their own row's factor; the action is a combo-box
            ' position.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.MnanceAlarmHours, 0) = Convert.ToUInt16(frmMaintenance.udMnanceHrsValue.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.MnanceAlarmHours, 5))
            ' The service due date is split into three rows: day (1 to 31), month (1 to 12) and
            ' year, each multiplied by its own factor. The year product has to stay at or below
            ' 65535, so a year factor of 100 or more overflows for any four-digit year and makes
            ' the function return False.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.ServDayDue, 0) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Day * Parameter_array_GC1031_R3(Module_params_GC1031_R3.ServDayDue, 5))
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.ServMonthDue, 0) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Month * Parameter_array_GC1031_R3(Module_params_GC1031_R3.ServMonthDue, 5))
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.ServYearDue, 0) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Year * Parameter_array_GC1031_R3(Module_params_GC1031_R3.ServYearDue, 5))


            ' Governor Settings
            '****************************************************************************
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.GovActApp, 0) = frmGovernor.cbGovActApp.SelectedIndex
            ' In the governor rows, actuator application, direction and set-speed selection are
            ' combo-box positions; every other field is multiplied by its own row's factor.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.GovActSpeed1, 0) = Convert.ToUInt16(frmGovernor.udActSpeed1.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.GovActSpeed1, 5))
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.GovActDir1, 0) = frmGovernor.cbActDir1.SelectedIndex
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.CrankBoost1, 0) = Convert.ToUInt16(frmGovernor.udCrankBoost1.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.CrankBoost1, 5))
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.InitLowSpeedLT, 0) = Convert.ToUInt16(frmGovernor.udInitLowSpdDelay.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.InitLowSpeedLT, 5))
            ' The initial low speed and its delay are separate rows, each with its own factor.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.InitLowSpeed, 0) = Convert.ToUInt16(frmGovernor.udInitLowSpd.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.InitLowSpeed, 5))
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.PIDtrigerSpeed, 0) = Convert.ToUInt16(frmGovernor.udPidTrigSpd.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.PIDtrigerSpeed, 5))
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.RampUPTime, 0) = Convert.ToUInt16(frmGovernor.udRampUpTime.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.RampUPTime, 5))
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.PIDOntime, 0) = Convert.ToUInt16(frmGovernor.udPIDOnTime.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.PIDOntime, 5))
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.SetSpeedSel1, 0) = frmGovernor.cbSetSpeedSel1.SelectedIndex
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.Droop1, 0) = Convert.ToUInt16(frmGovernor.udDroop1.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.Droop1, 5))
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.GenSetSpeed, 0) = Convert.ToUInt16(frmGovernor.udGenSetSpeed.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.GenSetSpeed, 5))
            ' PID gains are stored as unsigned integers after scaling, so a fractional gain
            ' survives only to the resolution its factor allows. With a factor of 100, Kp 0.375
            ' becomes 37.5, which rounds to even as 38.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.GenPIDKP, 0) = Convert.ToUInt16(frmGovernor.udGenPIDKp.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.GenPIDKP, 5))
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.GenPIDKI, 0) = Convert.ToUInt16(frmGovernor.udGenPIDKi.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.GenPIDKI, 5))
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.GenPIDKD, 0) = Convert.ToUInt16(frmGovernor.udGenPIDKd.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.GenPIDKD, 5))
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.GenDither, 0) = Convert.ToUInt16(frmGovernor.udGenDither.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.GenDither, 5))
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.GenGsTrgBand, 0) = Convert.ToUInt16(frmGovernor.udGenGSTrigger.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.GenGsTrgBand, 5))
            ' Load and unload factors scale like the gains; a negative entry would throw on
            ' conversion to UInt16.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.GenLoadFact, 0) = Convert.ToUInt16(frmGovernor.udGenLoadFact.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.GenLoadFact, 5))
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.GenUnloadFact, 0) = Convert.ToUInt16(frmGovernor.udGenUnloadFact.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.GenUnloadFact, 5))
            ' Run steps are the last numeric field copied before the name texts are rebuilt.
            Parameter_array_GC1031_R3(Module_params_GC1031_R3.Runsteps, 0) = Convert.ToUInt16(frmGovernor.udRunSteps.Value * Parameter_array_GC1031_R3(Module_params_GC1031_R3.Runsteps, 5))


            ' filling AUX Inputs Strings array
            '****************************************************************************
            For i = 0 To 9
                ' Resets entries 0 to 9 to twenty spaces each, so every name below starts from a
                ' blank fixed-width field. An entry whose index lies outside 0 to 9 is not reset
                ' here.
                Aux_Inputs_Strings(i) = "                    "
            Next

            ' Mapped Digital Input A Name
            NumberOfSpaces = CInt(Aux_Inputs_Strings(message_params_GC1031_R3.DIA_Name).ToString.Length / 2)
            ' With the twenty-space field, half its length is CInt(20 / 2) = 10. Subtracting that
            ' from NumberOfAuxiliaryStings1X, which is also 10, gives offset 0, so the name is
            ' left-aligned.
            NumberOfSpaces = NumberOfAuxiliaryStings1X - NumberOfSpaces
            ' Remove drops as many spaces as the name has characters, and Insert puts the name in
            ' their place, so the field stays twenty characters long: "PUMP" becomes "PUMP"
            ' followed by 16 spaces. An empty name leaves the twenty spaces untouched. A name
            ' longer than twenty characters makes Remove throw ArgumentOutOfRangeException, and
            ' the function returns False.
            Aux_Inputs_Strings(message_params_GC1031_R3.DIA_Name) = Aux_Inputs_Strings(message_params_GC1031_R3.DIA_Name).ToString.Remove(NumberOfSpaces, DigitalInputs.tbDIAName.Text.Length)
            Aux_Inputs_Strings(message_params_GC1031_R3.DIA_Name) = Aux_Inputs_Strings(message_params_GC1031_R3.DIA_Name).ToString.Insert(NumberOfSpaces, DigitalInputs.tbDIAName.Text)

            '' Mapped Digital Input B Name
            NumberOfSpaces = CInt(Aux_Inputs_Strings(message_params_GC1031_R3.DIB_Name).ToString.Length / 2)
            ' Input B, and every slot after it, repeats the same offset calculation and
            ' remove-and-insert step on its own entry, giving ten padded slots in all.
            NumberOfSpaces = NumberOfAuxiliaryStings1X - NumberOfSpaces
            Aux_Inputs_Strings(message_params_GC1031_R3.DIB_Name) = Aux_Inputs_Strings(message_params_GC1031_R3.DIB_Name).ToString.Remove(NumberOfSpaces, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(message_params_GC1031_R3.DIB_Name) = Aux_Inputs_Strings(message_params_GC1031_R3.DIB_Name).ToString.Insert(NumberOfSpaces, DigitalInputs.tbDIBName.Text)

            '' Mapped Digital Input C Name
            NumberOfSpaces = CInt(Aux_Inputs_Strings(message_params_GC1031_R3.DIC_Name).ToString.Length / 2)
            NumberOfSpaces = NumberOfAuxiliaryStings1X - NumberOfSpaces
            Aux_Inputs_Strings(message_params_GC1031_R3.DIC_Name) = Aux_Inputs_Strings(message_params_GC1031_R3.DIC_Name).ToString.Remove(NumberOfSpaces, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(message_params_GC1031_R3.DIC_Name) = Aux_Inputs_Strings(message_params_GC1031_R3.DIC_Name).ToString.Insert(NumberOfSpaces, DigitalInputs.tbDICName.Text)

            '' Mapped Digital Input D Name
            NumberOfSpaces = CInt(Aux_Inputs_Strings(message_params_GC1031_R3.DID_Name).ToString.Length / 2)
            NumberOfSpaces = NumberOfAuxiliaryStings1X - NumberOfSpaces
            Aux_Inputs_Strings(message_params_GC1031_R3.DID_Name) = Aux_Inputs_Strings(message_params_GC1031_R3.DID_Name).ToString.Remove(NumberOfSpaces, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(message_params_GC1031_R3.DID_Name) = Aux_Inputs_Strings(message_params_GC1031_R3.DID_Name).ToString.Insert(NumberOfSpaces, DigitalInputs.tbDIDName.Text)

            '' Mapped Digital Input E Name
            NumberOfSpaces = CInt(Aux_Inputs_Strings(message_params_GC1031_R3.DIE_Name).ToString.Length / 2)
            NumberOfSpaces = NumberOfAuxiliaryStings1X - NumberOfSpaces
            Aux_Inputs_Strings(message_params_GC1031_R3.DIE_Name) = Aux_Inputs_Strings(message_params_GC1031_R3.DIE_Name).ToString.Remove(NumberOfSpaces, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(message_params_GC1031_R3.DIE_Name) = Aux_Inputs_Strings(message_params_GC1031_R3.DIE_Name).ToString.Insert(NumberOfSpaces, DigitalInputs.tbDIEName.Text)

            ' FLS Name
            NumberOfSpaces = CInt(Aux_Inputs_Strings(message_params_GC1031_R3.FLS_Name).ToString.Length / 2)
            NumberOfSpaces = NumberOfAuxiliaryStings1X - NumberOfSpaces
            ' The FLS_Name slot takes its text from tbDIFName on InputSensorCalib.
            Aux_Inputs_Strings(message_params_GC1031_R3.FLS_Name) = Aux_Inputs_Strings(message_params_GC1031_R3.FLS_Name).ToString.Remove(NumberOfSpaces, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings(message_params_GC1031_R3.FLS_Name) = Aux_Inputs_Strings(message_params_GC1031_R3.FLS_Name).ToString.Insert(NumberOfSpaces, InputSensorCalib.tbDIFName.Text)

            ' Engine Temperature Name
            NumberOfSpaces = CInt(Aux_Inputs_Strings(message_params_GC1031_R3.ET_Name).ToString.Length / 2)
            NumberOfSpaces = NumberOfAuxiliaryStings1X - NumberOfSpaces
            ' The ET_Name slot is filled from the engine-temperature name box.
            Aux_Inputs_Strings(message_params_GC1031_R3.ET_Name) = Aux_Inputs_Strings(message_params_GC1031_R3.ET_Name).ToString.Remove(NumberOfSpaces, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings(message_params_GC1031_R3.ET_Name) = Aux_Inputs_Strings(message_params_GC1031_R3.ET_Name).ToString.Insert(NumberOfSpaces, InputSensorCalib.tbEngTempDIName.Text)

            ' DIH Name
            NumberOfSpaces = CInt(Aux_Inputs_Strings(message_params_GC1031_R3.OHT_Name).ToString.Length / 2)
            NumberOfSpaces = NumberOfAuxiliaryStings1X - NumberOfSpaces
            ' The OHT_Name slot is filled from tbDIHName.
            Aux_Inputs_Strings(message_params_GC1031_R3.OHT_Name) = Aux_Inputs_Strings(message_params_GC1031_R3.OHT_Name).ToString.Remove(NumberOfSpaces, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings(message_params_GC1031_R3.OHT_Name) = Aux_Inputs_Strings(message_params_GC1031_R3.OHT_Name).ToString.Insert(NumberOfSpaces, InputSensorCalib.tbDIHName.Text)

            '' LOP Name
            NumberOfSpaces = CInt(Aux_Inputs_Strings(message_params_GC1031_R3.LOP_Resistive_HWT_Name).ToString.Length / 2)
            NumberOfSpaces = NumberOfAuxiliaryStings1X - NumberOfSpaces
            ' The LOP_Resistive_HWT_Name slot is filled from the S4 digital input name box.
            Aux_Inputs_Strings(message_params_GC1031_R3.LOP_Resistive_HWT_Name) = Aux_Inputs_Strings(message_params_GC1031_R3.LOP_Resistive_HWT_Name).ToString.Remove(NumberOfSpaces, InputSensorCalib.tbS4DigitalInputName.Text.Length)
            Aux_Inputs_Strings(message_params_GC1031_R3.LOP_Resistive_HWT_Name) = Aux_Inputs_Strings(message_params_GC1031_R3.LOP_Resistive_HWT_Name).ToString.Insert(NumberOfSpaces, InputSensorCalib.tbS4DigitalInputName.Text)

            ' Profile Name
            NumberOfSpaces = CInt(Aux_Inputs_Strings(message_params_GC1031_R3.profile_name).ToString.Length / 2)
            NumberOfSpaces = NumberOfAuxiliaryStings1X - NumberOfSpaces
            ' The profile identifier typed on frmModule is padded into its own slot in the same
            ' way, under the same twenty-character limit.
            Aux_Inputs_Strings(message_params_GC1031_R3.profile_name) = Aux_Inputs_Strings(message_params_GC1031_R3.profile_name).ToString.Remove(NumberOfSpaces, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings(message_params_GC1031_R3.profile_name) = Aux_Inputs_Strings(message_params_GC1031_R3.profile_name).ToString.Insert(NumberOfSpaces, frmModule.tbProfileId.Text)


        Catch ex As Exception
            ' Any exception from the steps above lands here. The caller sees only False, with no
            ' indication of which field failed, and the array keeps the partial update.
            Return False
        End Try

        ' True means every section was copied and every name padded without an exception. Values
        ' are not range-checked beyond what the conversions themselves enforce.
        Return True

    End Function


End Module
