' Copies the settings entered on the module, digital input, sensor calibration, output, timer,
' generator, engine and maintenance forms into column 0 of Parameter_array_GC611_R2, then rebuilds
' the ten entries of Aux_Inputs_Strings from the input names and the profile identifier. Numeric
' entries are multiplied by the factor in column 5 of their row, or of a named neighbouring row.
' Check boxes become their CheckState number, and list boxes become either their selected index or
' a number derived from the selected text. Calibration curves are stored as ten interleaved x/y
' pairs, and the engine serial number is stored as twelve character codes. Column 5 must hold the
' factors and the forms must hold the user's values before the call; any exception stops the copy
' with False and keeps whatever rows were already written.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports Microsoft.Win32
Imports System.IO.Ports
Imports System.Drawing.Drawing2D
Imports iTextSharp.text.pdf
Imports iTextSharp.text
Imports System.Data.SqlClient
Imports System.Windows

Partial Module M_GC611_R2
    ' Characters of the engine serial number are written into this text one by one.
    Dim temp_string_engine As String = "ABCDEFGHIJ12"
    ' Source and event texts of this model: the sources hold none, so each list carries only the
    ' entries the code names (first entry, "User Configured", the 1X entries named by index).
    Friend Event_descrition_GC611_R2() As String = {"No Alarm"}

    ''' <summary>
    ''' Stands for a row and parameter index in this model's functions; their neighbouring rows give it.
    ''' </summary>
    Friend Const NumberOfAuxiliaryStings As Integer = 10

    ''' <summary>
    ''' Takes no arguments and reads the form controls directly, so it must run only after those
    ''' controls hold the user's entries. It returns True when the whole sequence completes and
    ''' False on any exception raised inside the Try. There is no rollback, so a False result can
    ''' leave column 0 partly updated: for example, the module and digital input rows may be new
    ''' while the later rows keep their previous values.
    ''' </summary>
    Function FinaliseConfiguration_GC611_R2() As Boolean
        ' One Try covers every page. The first conversion or parse that fails skips all the later
        ' rows and the auxiliary texts.
        Try

            'following added for GC611_R2

            ''' ''''  MODULE PAGE

            Parameter_array_GC611_R2(0, 0) = frmModule.cbPowerOnMode.SelectedIndex
            ' Convert.ToUInt16 on a CheckState gives the enum's number: 0 when unchecked, 1 when
            ' checked and 2 when indeterminate. The same conversion is used for each check box
            ' below.
            Parameter_array_GC611_R2(1, 0) = Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)
            Parameter_array_GC611_R2(2, 0) = Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState)
            Parameter_array_GC611_R2(3, 0) = Convert.ToUInt16(frmModule.chAutoClearWarningEnable.CheckState)
            ' Contrast is stored as the raw control value, with no column 5 factor. CShort turns
            ' the Decimal from the up-down control into a signed 16-bit value, rounding halves to
            ' even.
            Parameter_array_GC611_R2(4, 0) = CShort(frmModule.udContrast.Value)
            Parameter_array_GC611_R2(5, 0) = Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)

            Dim TempEngineSerialNumber As String
            ' Counter is shared by the serial number loop and the calibration table loops below.
            Dim Counter As Integer

            ' The padded text must be at least twelve characters long, because the loop reads
            ' positions 0 to 11. A shorter result makes ElementAt throw, and the function returns
            ' False.
            TempEngineSerialNumber = MyFunctions.StringPadding(frmModule.tbEngineSerNum.Text, 12)
            For Counter = 0 To 11
                ' Each character is stored as its UTF-16 code, one per row, in rows 247 to 258:
                ' Counter 0 writes the first character to row 247 and Counter 11 writes the last
                ' to row 258. Convert.ToInt16 throws OverflowException for a code above 32767.
                Parameter_array_GC611_R2(247 + Counter, 0) = Convert.ToInt16(TempEngineSerialNumber.ElementAt(Counter))
            Next

            ''' ''''  DIGITAL INPUTS PAGE
            Parameter_array_GC611_R2(6, 0) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 54)
            ' Each digital input takes five consecutive rows: source, polarity, action, activation
            ' and delay. Input A uses rows 6 to 10, B 11 to 15, C 16 to 20, D 21 to 25 and E 26 to
            ' 30. The source row depends only on the selected item's text and the argument 54
            ' passed to GetIntegerFromString, while the next three rows store list indexes.
            Parameter_array_GC611_R2(7, 0) = DigitalInputs.cbDIAPolarity.SelectedIndex
            Parameter_array_GC611_R2(8, 0) = DigitalInputs.cbDIAAction.SelectedIndex
            Parameter_array_GC611_R2(9, 0) = DigitalInputs.cbDIAActiv.SelectedIndex
            ' The delay is multiplied by the column 5 factor of the same row, and CUShort rounds
            ' the result to an unsigned 16-bit value. For example, a delay of 2.5 with a factor of
            ' 10 stores 25. A negative product or one above 65535 throws OverflowException, which
            ' ends the copy with False.
            Parameter_array_GC611_R2(NumberOfAuxiliaryStings, 0) = CUShort(DigitalInputs.udDIADelay.Value * Parameter_array_GC611_R2(NumberOfAuxiliaryStings, 5))

            ' Input B repeats the layout of input A, starting five rows further on. Inputs C, D
            ' and E continue in steps of five.
            Parameter_array_GC611_R2(11, 0) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 54)
            Parameter_array_GC611_R2(12, 0) = DigitalInputs.cbDIBPolarity.SelectedIndex
            Parameter_array_GC611_R2(13, 0) = DigitalInputs.cbDIBAction.SelectedIndex
            Parameter_array_GC611_R2(14, 0) = DigitalInputs.cbDIBActiv.SelectedIndex
            Parameter_array_GC611_R2(15, 0) = CUShort(DigitalInputs.udDIBDelay.Value * Parameter_array_GC611_R2(15, 5))

            Parameter_array_GC611_R2(16, 0) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 54)
            Parameter_array_GC611_R2(17, 0) = DigitalInputs.cbDICPolarity.SelectedIndex
            Parameter_array_GC611_R2(18, 0) = DigitalInputs.cbDICAction.SelectedIndex
            Parameter_array_GC611_R2(19, 0) = DigitalInputs.cbDICActiv.SelectedIndex
            Parameter_array_GC611_R2(20, 0) = CUShort(DigitalInputs.udDICDelay.Value * Parameter_array_GC611_R2(20, 5))

            Parameter_array_GC611_R2(21, 0) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 54)
            Parameter_array_GC611_R2(22, 0) = DigitalInputs.cbDIDPolarity.SelectedIndex
            Parameter_array_GC611_R2(23, 0) = DigitalInputs.cbDIDAction.SelectedIndex
            Parameter_array_GC611_R2(24, 0) = DigitalInputs.cbDIDActiv.SelectedIndex
            Parameter_array_GC611_R2(25, 0) = CUShort(DigitalInputs.udDIDDelay.Value * Parameter_array_GC611_R2(25, 5))

            Parameter_array_GC611_R2(26, 0) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 54)
            Parameter_array_GC611_R2(27, 0) = DigitalInputs.cbDIEPolarity.SelectedIndex
            Parameter_array_GC611_R2(28, 0) = DigitalInputs.cbDIEAction.SelectedIndex
            Parameter_array_GC611_R2(29, 0) = DigitalInputs.cbDIEActiv.SelectedIndex
            Parameter_array_GC611_R2(30, 0) = CUShort(DigitalInputs.udDIEDelay.Value * Parameter_array_GC611_R2(30, 5))

            ''' ''''  SENSOR CALIBRARION PAGE

            Parameter_array_GC611_R2(31, 0) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex
            ' The engine temperature block covers rows 31 to 41, ahead of its calibration table in
            ' rows 42 to 61. It holds the analog source index, a digital source laid out like
            ' those above, shutdown and warning enables with thresholds, and the circuit fault
            ' action.
            Parameter_array_GC611_R2(32, 0) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 54)
            Parameter_array_GC611_R2(33, 0) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
            Parameter_array_GC611_R2(34, 0) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex
            Parameter_array_GC611_R2(35, 0) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
            Parameter_array_GC611_R2(36, 0) = CUShort(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_GC611_R2(36, 5))
            Parameter_array_GC611_R2(37, 0) = Convert.ToUInt16(InputSensorCalib.chEngineTempShutdownEnable.CheckState)
            ' Shutdown and warning thresholds each use their own row's factor, so the two values
            ' can be stored at different resolutions.
            Parameter_array_GC611_R2(38, 0) = CUShort(InputSensorCalib.udEngineTempShutdownThreshold.Value * Parameter_array_GC611_R2(38, 5))
            Parameter_array_GC611_R2(39, 0) = Convert.ToUInt16(InputSensorCalib.chEngineTempWarningEnable.CheckState)
            Parameter_array_GC611_R2(40, 0) = CUShort(InputSensorCalib.udEngineTempWarningThreshold.Value * Parameter_array_GC611_R2(40, 5))
            Parameter_array_GC611_R2(41, 0) = InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex

            ' The fuel level block covers rows 62 to 76, leaving rows 77 to 96 for its calibration
            ' table. Capacity and theft threshold are scaled by their own row factors, just like
            ' the shutdown and warning thresholds.
            Parameter_array_GC611_R2(62, 0) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex
            Parameter_array_GC611_R2(63, 0) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 54)
            Parameter_array_GC611_R2(64, 0) = InputSensorCalib.cbDIHPolarity.SelectedIndex
            Parameter_array_GC611_R2(65, 0) = InputSensorCalib.cbDIHAction.SelectedIndex
            Parameter_array_GC611_R2(66, 0) = InputSensorCalib.cbDIHActiv.SelectedIndex
            Parameter_array_GC611_R2(67, 0) = CUShort(InputSensorCalib.udDIHDelay.Value * Parameter_array_GC611_R2(67, 5))
            Parameter_array_GC611_R2(68, 0) = Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState)
            Parameter_array_GC611_R2(69, 0) = CUShort(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_GC611_R2(69, 5))
            Parameter_array_GC611_R2(70, 0) = Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState)
            Parameter_array_GC611_R2(71, 0) = CUShort(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_GC611_R2(71, 5))
            Parameter_array_GC611_R2(72, 0) = CUShort(InputSensorCalib.udFuelCap.Value * Parameter_array_GC611_R2(72, 5))
            Parameter_array_GC611_R2(73, 0) = Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState)
            Parameter_array_GC611_R2(74, 0) = CUShort(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_GC611_R2(74, 5))
            Parameter_array_GC611_R2(75, 0) = InputSensorCalib.cbFuelAction.SelectedIndex
            Parameter_array_GC611_R2(76, 0) = InputSensorCalib.cbFlsReference.SelectedIndex

            ' The resistive lube oil pressure block covers rows 97 to 107 and is followed by its
            ' calibration table in rows 108 to 127.
            Parameter_array_GC611_R2(97, 0) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex
            Parameter_array_GC611_R2(98, 0) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 54)
            Parameter_array_GC611_R2(99, 0) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
            Parameter_array_GC611_R2(100, 0) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
            Parameter_array_GC611_R2(101, 0) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
            Parameter_array_GC611_R2(102, 0) = CUShort(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_GC611_R2(102, 5))
            Parameter_array_GC611_R2(103, 0) = Convert.ToUInt16(InputSensorCalib.chLOPShutDownEnable.CheckState)
            Parameter_array_GC611_R2(104, 0) = CUShort(InputSensorCalib.udLOPShutDownThreshold.Value * Parameter_array_GC611_R2(104, 5))
            Parameter_array_GC611_R2(105, 0) = Convert.ToUInt16(InputSensorCalib.chLOPLevelWarningEnable.CheckState)
            Parameter_array_GC611_R2(106, 0) = CUShort(InputSensorCalib.udLOPWarningThreshold.Value * Parameter_array_GC611_R2(106, 5))
            Parameter_array_GC611_R2(107, 0) = InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex

            ' Row 128 stores only the index of this selection. The branch further down tests the
            ' selected text instead, to decide how rows 139 to 158 are filled.
            Parameter_array_GC611_R2(128, 0) = InputSensorCalib.cbLOPCurrSelectn.SelectedIndex
            ' The digital source of the current input uses the same GetIntegerFromString call,
            ' with argument 54, as the other digital sources.
            Parameter_array_GC611_R2(129, 0) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbDIOSource.SelectedItem.ToString, 54)
            Parameter_array_GC611_R2(130, 0) = InputSensorCalib.cbDIOPolarity.SelectedIndex
            Parameter_array_GC611_R2(131, 0) = InputSensorCalib.cbDIOAction.SelectedIndex
            Parameter_array_GC611_R2(132, 0) = InputSensorCalib.cbDIOActivation.SelectedIndex
            Parameter_array_GC611_R2(133, 0) = CUShort(InputSensorCalib.udDIODelay.Value * Parameter_array_GC611_R2(133, 5))
            Parameter_array_GC611_R2(134, 0) = Convert.ToUInt16(InputSensorCalib.chLOPCurShtEn.CheckState)
            Parameter_array_GC611_R2(135, 0) = CUShort(InputSensorCalib.udLOPCurShtThresh.Value * Parameter_array_GC611_R2(135, 5))
            Parameter_array_GC611_R2(136, 0) = Convert.ToUInt16(InputSensorCalib.chLOPCurWarnEn.CheckState)
            Parameter_array_GC611_R2(137, 0) = CUShort(InputSensorCalib.udLOPCurWarnThresh.Value * Parameter_array_GC611_R2(137, 5))
            Parameter_array_GC611_R2(138, 0) = InputSensorCalib.cbS3CircuitFaultAction.SelectedIndex



            ' Each of the three tables filled here has ten points stored as pairs: x in one row
            ' and y in the next. For Counter 3, the pressure table writes rows 114 and 115, the
            ' temperature table rows 48 and 49, and the fuel table rows 83 and 84. The tables
            ' therefore end at rows 127, 61 and 96.
            For Counter = 0 To 9
                ' X values go through Integer.Parse, so blank text or text with a decimal part
                ' throws FormatException, and a negative number fails in Convert.ToUInt16. Either
                ' case makes the function return False.
                Parameter_array_GC611_R2(108 + (Counter * 2), 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(Counter).Text))
                ' Every y value in a table is scaled by the column 5 factor of that table's first
                ' y row (row 109 here), not its own row. Convert.ToUInt16 rounds the Double
                ' product to the nearest integer with halves to even, so 1.25 with a factor of 10
                ' gives 12.5 and stores 12.
                Parameter_array_GC611_R2(109 + (Counter * 2), 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(Counter).Text) * Parameter_array_GC611_R2(109, 5))

                Parameter_array_GC611_R2(42 + (Counter * 2), 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(Counter).Text))
                ' Temperature y values use the signed Convert.ToInt16, so negative readings are
                ' kept, down to -32768 after scaling. The pressure and fuel y values above use the
                ' unsigned conversion and throw on negatives.
                Parameter_array_GC611_R2(43 + (Counter * 2), 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbETy(Counter).Text) * Parameter_array_GC611_R2(43, 5))

                Parameter_array_GC611_R2(77 + (Counter * 2), 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(Counter).Text))
                Parameter_array_GC611_R2(78 + (Counter * 2), 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(Counter).Text) * Parameter_array_GC611_R2(78, 5))

            Next

            ' The ten current-input points are read from the forms only when the selected entry's
            ' text is Lube Oil Pressure. Any other selection overwrites all twenty table rows with
            ' fixed values instead.
            If (InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "Lube Oil Pressure") Then
                For Counter = 0 To 9
                    ' Current x values are multiplied by a fixed 10 rather than a column 5 factor,
                    ' so 4.5 stores 45. The y values all use row 140's factor.
                    Parameter_array_GC611_R2(139 + (Counter * 2), 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPCurrx(Counter).Text) * 10)
                    Parameter_array_GC611_R2(140 + (Counter * 2), 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbLOPCurry(Counter).Text) * Parameter_array_GC611_R2(140, 5))
                Next
            Else
                For Counter = 0 To 9
                    ' In this branch rows 139, 141 and so on up to 157 get 4, and rows 140, 142
                    ' and so on up to 158 get 40, whatever the text boxes hold.
                    Parameter_array_GC611_R2(139 + (Counter * 2), 0) = 4 'default value once engine pressure selected
                    Parameter_array_GC611_R2(140 + (Counter * 2), 0) = 40 'default value once engine pressure selected
                Next
            End If

            ' RelayOutputs Page
            Parameter_array_GC611_R2(159, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 117)
            ' Each relay output takes two rows, source then polarity, running from rows 159 and
            ' 160 for the first output to rows 169 and 170 for the sixth. Both rows come from the
            ' selected text through GetIntegerFromString, with 117 passed for sources and 167 for
            ' polarities.
            Parameter_array_GC611_R2(160, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)
            Parameter_array_GC611_R2(161, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 117)
            Parameter_array_GC611_R2(162, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)
            Parameter_array_GC611_R2(163, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 117)
            Parameter_array_GC611_R2(164, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
            Parameter_array_GC611_R2(165, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 117)
            Parameter_array_GC611_R2(166, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)
            Parameter_array_GC611_R2(167, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 117)
            Parameter_array_GC611_R2(168, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)
            Parameter_array_GC611_R2(169, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 117)
            Parameter_array_GC611_R2(170, 0) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)


            '' ' TIMERS PAGE
            Parameter_array_GC611_R2(171, 0) = CUShort(frmTimers.udCrankTime.Value * Parameter_array_GC611_R2(171, 5))
            ' Timer rows 171 to 186 each multiply the control value by their own row's column 5
            ' factor. They follow the order of the statements here, not the order of the controls
            ' on any form.
            Parameter_array_GC611_R2(172, 0) = CUShort(frmTimers.udCrankRest.Value * Parameter_array_GC611_R2(172, 5))
            Parameter_array_GC611_R2(173, 0) = CUShort(frmTimers.udManStartDelay.Value * Parameter_array_GC611_R2(173, 5))
            Parameter_array_GC611_R2(174, 0) = CUShort(frmTimers.udAutoStartDelay.Value * Parameter_array_GC611_R2(174, 5))
            Parameter_array_GC611_R2(175, 0) = CUShort(frmTimers.udMonOn.Value * Parameter_array_GC611_R2(175, 5))
            Parameter_array_GC611_R2(176, 0) = CUShort(frmTimers.udGenTrans.Value * Parameter_array_GC611_R2(176, 5))
            Parameter_array_GC611_R2(177, 0) = CUShort(frmTimers.udWarmUpDelay.Value * Parameter_array_GC611_R2(177, 5))
            Parameter_array_GC611_R2(178, 0) = CUShort(frmTimers.udCoolTime.Value * Parameter_array_GC611_R2(178, 5))
            Parameter_array_GC611_R2(179, 0) = CUShort(frmTimers.udFailStop.Value * Parameter_array_GC611_R2(179, 5))
            Parameter_array_GC611_R2(180, 0) = CUShort(frmTimers.udStopSol.Value * Parameter_array_GC611_R2(180, 5))
            Parameter_array_GC611_R2(181, 0) = CUShort(frmTimers.udTransTime.Value * Parameter_array_GC611_R2(181, 5))
            Parameter_array_GC611_R2(182, 0) = CUShort(frmTimers.udPowerSave.Value * Parameter_array_GC611_R2(182, 5))
            Parameter_array_GC611_R2(183, 0) = CUShort(frmTimers.udPageDisplay.Value * Parameter_array_GC611_R2(183, 5))
            Parameter_array_GC611_R2(184, 0) = CUShort(frmTimers.udDeepSleep.Value * Parameter_array_GC611_R2(184, 5))
            Parameter_array_GC611_R2(185, 0) = CUShort(frmTimers.udAudAlarm.Value * Parameter_array_GC611_R2(185, 5))
            Parameter_array_GC611_R2(186, 0) = CUShort(frmTimers.udTestMode.Value * Parameter_array_GC611_R2(186, 5))

            ''' GENERATOR PAGE
            ' AltFitted                    16384/188
            If frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False Then
                ' Row 187 is written only when exactly one of the two radio buttons is checked. If
                ' both or neither are checked, the row keeps its previous value.
                Parameter_array_GC611_R2(187, 0) = 1
            ElseIf frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False Then
                Parameter_array_GC611_R2(187, 0) = 0
            End If

            'Poles                        16321/189
            Parameter_array_GC611_R2(188, 0) = frmGenerator.cbPoles.SelectedIndex

            'AcSystem                     16320/190
            Parameter_array_GC611_R2(189, 0) = frmGenerator.cbACSys.SelectedIndex

            'Nominal Volts                32834/191
            Parameter_array_GC611_R2(190, 0) = CUShort(frmGenerator.udLoadVolt.Value * Parameter_array_GC611_R2(190, 5))

            'Nominal Frequency            32835/192
            Parameter_array_GC611_R2(191, 0) = CUShort(frmGenerator.udLoadFreq.Value * Parameter_array_GC611_R2(191, 5))

            'Protections
            'UV Shutdown                  16385/193
            Parameter_array_GC611_R2(192, 0) = Convert.ToUInt16(frmGenerator.chUVShut.CheckState)
            'Unit is Volts, Initial Resolution is 1 Volt

            'UV Shutdown Threshold        16386/194
            Parameter_array_GC611_R2(193, 0) = CUShort(frmGenerator.udUVShutTh.Value * Parameter_array_GC611_R2(193, 5))

            'UV Warning                   16387/195
            Parameter_array_GC611_R2(194, 0) = Convert.ToUInt16(frmGenerator.chUVWar.CheckState)
            'Unit is Volts, Initial Resolution is 1 Volt

            'UV Warning Threshold         16388/196
            Parameter_array_GC611_R2(195, 0) = CUShort(frmGenerator.udUVWarTh.Value * Parameter_array_GC611_R2(193, 5))

            'OV Shutdown                  16389/197
            Parameter_array_GC611_R2(196, 0) = Convert.ToUInt16(frmGenerator.chOVShut.CheckState)
            'Unit is Volts, Initial Resolution is 1 Volt

            'OV Shutdown Threshold        16390/198
            Parameter_array_GC611_R2(197, 0) = CUShort(frmGenerator.udOVShutTh.Value * Parameter_array_GC611_R2(197, 5))

            'OV Warning                   16391/199
            Parameter_array_GC611_R2(198, 0) = Convert.ToUInt16(frmGenerator.chOVWar.CheckState)
            'Unit is Volts, Initial Resolution is 1 Volt

            'OV Warning Threshold         16392/200
            Parameter_array_GC611_R2(199, 0) = CUShort(frmGenerator.udOVWarTh.Value * Parameter_array_GC611_R2(197, 5))

            'UF Shutdown                  16393/201
            Parameter_array_GC611_R2(200, 0) = Convert.ToUInt16(frmGenerator.chUFShut.CheckState)

            'UF Shutdown Threshold        16394/202
            Parameter_array_GC611_R2(201, 0) = CUShort(frmGenerator.udUFShutTh.Value * Parameter_array_GC611_R2(201, 5))

            'UF Warning                   16395/203
            Parameter_array_GC611_R2(202, 0) = Convert.ToUInt16(frmGenerator.chUFWar.CheckState)

            'UF Warning Threshold         16396/204
            Parameter_array_GC611_R2(203, 0) = CUShort(frmGenerator.udUFWarTh.Value * Parameter_array_GC611_R2(201, 5))

            'OF Shutdown                  16397/205
            Parameter_array_GC611_R2(204, 0) = Convert.ToUInt16(frmGenerator.chOFShut.CheckState)

            'OF Shutdown Threshold        16398/206
            Parameter_array_GC611_R2(205, 0) = CUShort(frmGenerator.udOFShutTh.Value * Parameter_array_GC611_R2(205, 5))

            'OF Warning                   16399/207
            Parameter_array_GC611_R2(206, 0) = Convert.ToUInt16(frmGenerator.chOFWar.CheckState)

            'OF Warning Threshold         16400/208
            Parameter_array_GC611_R2(207, 0) = CUShort(frmGenerator.udOFWarTh.Value * Parameter_array_GC611_R2(205, 5))

            'OC Type                      16401/209
            Parameter_array_GC611_R2(208, 0) = CUShort(frmGenerator.udCTPri.Value * Parameter_array_GC611_R2(208, 5))

            'OC Slope                     16402/210
            Parameter_array_GC611_R2(209, 0) = CUShort(frmGenerator.udFLRate.Value * Parameter_array_GC611_R2(209, 5))

            'OC Threshold                 32852/211
            Parameter_array_GC611_R2(210, 0) = CUShort(frmGenerator.udOCTh.Value * Parameter_array_GC611_R2(210, 5))

            'OC Delay                     32853/212
            Parameter_array_GC611_R2(211, 0) = CUShort(frmGenerator.udOCDelay.Value * Parameter_array_GC611_R2(211, 5))

            'OC Action                    16403/213
            Parameter_array_GC611_R2(212, 0) = MyFunctions.GetIntegerFromString(frmGenerator.cbOCAction.SelectedItem.ToString, 157)

            'OC Recover Level             32848/214
            Parameter_array_GC611_R2(213, 0) = CUShort(frmGenerator.udGenRate.Value * Parameter_array_GC611_R2(213, 5))

            'OL Threshold                 32849/215
            Parameter_array_GC611_R2(214, 0) = CUShort(frmGenerator.udLoadMonTh.Value * Parameter_array_GC611_R2(214, 5))

            'OL Delay                     32850/216
            Parameter_array_GC611_R2(215, 0) = CUShort(frmGenerator.udOLDelay.Value * Parameter_array_GC611_R2(215, 5))

            'OL Action                    16404/217
            Parameter_array_GC611_R2(216, 0) = MyFunctions.GetIntegerFromString(frmGenerator.cbOLAction.SelectedItem.ToString, 157)

            'ENGINE PAGE
            ' Start Attempts               32849/218
            Parameter_array_GC611_R2(217, 0) = CUShort(frmEngine.udStartAttempts.Value * Parameter_array_GC611_R2(217, 5))

            'Disable pres/oil sensor      16405/219
            Parameter_array_GC611_R2(218, 0) = Convert.ToUInt16(frmEngine.chDisOil.CheckState)
            '  Unit is bar, Initial Resolution is 0.5bar

            'Disable pres/oil threshold   32851/220
            Parameter_array_GC611_R2(219, 0) = CUShort(frmEngine.udDisOilTh.Value * Parameter_array_GC611_R2(219, 5))

            'Presence of monitor start switch on oil pressure sensor + Presence of monitor start on fuel pressure sensor 16406/221
            Parameter_array_GC611_R2(220, 0) = Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState)

            'Presence of monitor start on oil pressure sensor 16407/222
            Parameter_array_GC611_R2(221, 0) = Convert.ToUInt16(frmEngine.chPresMonStartSensor.CheckState)

            'Disable pres/oil switch      16408/223
            Parameter_array_GC611_R2(222, 0) = Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)

            'Disable sensor pressure transient/turbo precharge time  32854/224
            Parameter_array_GC611_R2(223, 0) = CUShort(frmEngine.udPresTranTime.Value * Parameter_array_GC611_R2(223, 5))

            'Disable sensor pressure transient frequency  32855/225
            Parameter_array_GC611_R2(224, 0) = CUShort(frmEngine.udDisFreq.Value * Parameter_array_GC611_R2(224, 5))

            'Disable sensor pressure transient speed  32856/226
            Parameter_array_GC611_R2(225, 0) = CUShort(frmEngine.udDisSpeed.Value * Parameter_array_GC611_R2(225, 5))

            'Engine speed signal from 32857/227
            Parameter_array_GC611_R2(226, 0) = frmEngine.cbEngineSpeed.SelectedIndex

            ' Underspeed Shutdown        16681/61
            Parameter_array_GC611_R2(227, 0) = Convert.ToUInt16(frmEngine.chUSShut.CheckState)

            ' Underspeed Threshold       32937/62
            Parameter_array_GC611_R2(228, 0) = CUShort(frmEngine.udUSShutTh.Value * Parameter_array_GC611_R2(228, 5))

            ' Underspeed Delay           32938/63
            Parameter_array_GC611_R2(229, 0) = CUShort(frmEngine.udUSShutDelay.Value * Parameter_array_GC611_R2(229, 5))

            ' Overspeed Threshold        32939/64
            Parameter_array_GC611_R2(230, 0) = CUShort(frmEngine.udOSShutTh.Value * Parameter_array_GC611_R2(230, 5))

            ' Overspeed Delay            32940/65
            Parameter_array_GC611_R2(231, 0) = CUShort(frmEngine.udOSShutDelay.Value * Parameter_array_GC611_R2(231, 5))

            'Low Battery Action         16704/MOD.ItemNumber
            Parameter_array_GC611_R2(232, 0) = frmEngine.cbLowBatAction.SelectedIndex

            'Low Battery Threshold      32960/MOD.ItemNumber
            Parameter_array_GC611_R2(233, 0) = CUShort(frmEngine.udLowBatTh.Value * Parameter_array_GC611_R2(233, 5))

            'Low Battery Delay          32961/MOD.ItemNumber
            Parameter_array_GC611_R2(234, 0) = CUShort(frmEngine.udLowBatDelay.Value * Parameter_array_GC611_R2(234, 5))

            'High Battery Action        16705/MOD.ItemNumber
            Parameter_array_GC611_R2(235, 0) = frmEngine.cbHighBatAction.SelectedIndex

            'High Battery Threshold     32962/MOD.ItemNumber
            Parameter_array_GC611_R2(236, 0) = CUShort(frmEngine.udHighBatTh.Value * Parameter_array_GC611_R2(236, 5))

            'High Battery Delay         32963/MOD.ItemNumber
            Parameter_array_GC611_R2(237, 0) = CUShort(frmEngine.udHighBatDelay.Value * Parameter_array_GC611_R2(237, 5))

            'Preheat time               32969/MOD.ItemNumber
            Parameter_array_GC611_R2(238, 0) = CUShort(frmEngine.udPHTime.Value * Parameter_array_GC611_R2(238, 5))

            'Engine Temperature Preheat Cancellation enabled 16718/MOD.ItemNumber
            Parameter_array_GC611_R2(239, 0) = Convert.ToUInt16(frmEngine.chPHTempEn.CheckState)

            'Preheat M.E.T. Cancellation    32970/MOD.ItemNumber
            Parameter_array_GC611_R2(240, 0) = CUShort(frmEngine.udPHTemp.Value * Parameter_array_GC611_R2(240, 5))

            ' Oil Filter Action   16385/MOD.ItemNumber
            Parameter_array_GC611_R2(241, 0) = frmMaintenance.cbOilAction.SelectedIndex

            ' Oil Filter Threshold           32834/MOD.ItemNumber
            Parameter_array_GC611_R2(242, 0) = CUShort(frmMaintenance.udOilFilter.Value * Parameter_array_GC611_R2(242, 5))

            ' Air Filter Action   16387/MOD.ItemNumber
            Parameter_array_GC611_R2(243, 0) = frmMaintenance.cbAirAction.SelectedIndex

            ' Air Filter Threshold           32836/MOD.ItemNumber
            Parameter_array_GC611_R2(244, 0) = CUShort(frmMaintenance.udAirFilter.Value * Parameter_array_GC611_R2(244, 5))

            ' Fuel Filter Action   16389/MOD.ItemNumber
            Parameter_array_GC611_R2(245, 0) = frmMaintenance.cbFuelAction.SelectedIndex

            ' Fuel Filter Threshold           32838/MOD.ItemNumber
            Parameter_array_GC611_R2(246, 0) = CUShort(frmMaintenance.udFuelFilter.Value * Parameter_array_GC611_R2(246, 5))


            ' Each auxiliary text is rebuilt from scratch: the first ten entries of
            ' Aux_Inputs_Strings are reset to twenty spaces, fixing every entry's length at twenty
            ' before a name goes in. The array must hold at least ten entries, or the loop throws.
            Dim j As UInt16
            For j = 0 To 9
                Aux_Inputs_Strings(j) = "                    "
            Next

            ' The position works out to 0 for every entry: the length of 20 divided by 2 gives 10,
            ' and NumberOfAuxiliaryStings (10) minus 10 gives 0. Each name is therefore written
            ' from the start of its entry.
            Dim StringCentrePosition As Integer

            'AuxIn 1 text
            StringCentrePosition = Aux_Inputs_Strings(0).ToString.Length / 2
            StringCentrePosition = NumberOfAuxiliaryStings - StringCentrePosition
            ' Remove deletes as many spaces as the name has characters, and Insert puts the name
            ' in their place, so the entry stays twenty characters long. A 6-character name leaves
            ' 14 trailing spaces. A name longer than 20 characters makes Remove throw
            ' ArgumentOutOfRangeException, and the function returns False.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(StringCentrePosition, DigitalInputs.tbDIAName.Text.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(StringCentrePosition, DigitalInputs.tbDIAName.Text)

            'AuxIn 2 text
            StringCentrePosition = Aux_Inputs_Strings(1).ToString.Length / 2
            StringCentrePosition = NumberOfAuxiliaryStings - StringCentrePosition
            ' Entries 2 to 5 take the names of digital inputs B to E, in the same order as those
            ' inputs' rows above.
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(StringCentrePosition, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(StringCentrePosition, DigitalInputs.tbDIBName.Text)

            'AuxIn 3 text
            StringCentrePosition = Aux_Inputs_Strings(2).ToString.Length / 2
            StringCentrePosition = NumberOfAuxiliaryStings - StringCentrePosition
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(StringCentrePosition, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(StringCentrePosition, DigitalInputs.tbDICName.Text)

            'AuxIn 4 text
            StringCentrePosition = Aux_Inputs_Strings(3).ToString.Length / 2
            StringCentrePosition = NumberOfAuxiliaryStings - StringCentrePosition
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(StringCentrePosition, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(StringCentrePosition, DigitalInputs.tbDIDName.Text)

            'AuxIn 5 text
            StringCentrePosition = Aux_Inputs_Strings(4).ToString.Length / 2
            StringCentrePosition = NumberOfAuxiliaryStings - StringCentrePosition
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(StringCentrePosition, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(StringCentrePosition, DigitalInputs.tbDIEName.Text)

            'AuxIn 6 text
            StringCentrePosition = Aux_Inputs_Strings(5).ToString.Length / 2
            StringCentrePosition = NumberOfAuxiliaryStings - StringCentrePosition
            ' Entries 6 to 9 take their names from the sensor calibration page, mixing the
            ' separate digital inputs with the sensors' digital input names.
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(StringCentrePosition, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(StringCentrePosition, InputSensorCalib.tbDIFName.Text)

            'AuxIn 7 text
            StringCentrePosition = Aux_Inputs_Strings(6).ToString.Length / 2
            StringCentrePosition = NumberOfAuxiliaryStings - StringCentrePosition
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(StringCentrePosition, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(StringCentrePosition, InputSensorCalib.tbEngTempDIName.Text)

            'AuxIn 8 text
            StringCentrePosition = Aux_Inputs_Strings(7).ToString.Length / 2
            StringCentrePosition = NumberOfAuxiliaryStings - StringCentrePosition
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(StringCentrePosition, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(StringCentrePosition, InputSensorCalib.tbDIHName.Text)

            'AuxIn 9 text
            StringCentrePosition = Aux_Inputs_Strings(8).ToString.Length / 2
            StringCentrePosition = NumberOfAuxiliaryStings - StringCentrePosition
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(StringCentrePosition, InputSensorCalib.tbDIOName.Text.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(StringCentrePosition, InputSensorCalib.tbDIOName.Text)

            'AuxIn 10 text
            StringCentrePosition = Aux_Inputs_Strings(9).ToString.Length / 2
            StringCentrePosition = NumberOfAuxiliaryStings - StringCentrePosition
            ' The tenth entry holds the profile identifier from the module page rather than an
            ' input name. It follows the same twenty-character rule, so a longer identifier also
            ' fails the whole call.
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(StringCentrePosition, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(StringCentrePosition, frmModule.tbProfileId.Text)


        Catch ex As Exception
            ' Any exception from a parse, a numeric conversion, a missing selected item or the
            ' text steps ends up here. The exception itself is discarded, so the caller learns
            ' only that the copy failed, not where.
            Return False
        End Try
        ' Reached only when every statement in the Try completed, including all ten auxiliary
        ' texts.
        Return True
    End Function

End Module
