' Copies the configuration shown on the module, input, output, timer, generator, mains, engine,
' maintenance and governor forms into the first table of frmMain.FileSavingDataSet, ready to be
' written out as an XML configuration file. Each parameter has its own row, and its value goes in
' column 3. FinaliseXmlConfig_SGC421_R2 first renames the table after the selected device, then
' fills the rows in blocks, one form after another: check boxes become their CheckState number,
' combo boxes become list positions or GetIntegerFromString results, spin boxes are scaled by
' column 5 of Parameter_array_SGC421_R2 and rounded, clock times are packed as hours × 100 +
' minutes, and calibration curves are stored as alternating x and y rows. Last, it pads 21 name
' strings and stores them in rows 530 to 550. The function reads live controls and indexes rows up
' to 550, so the forms must hold their current values and the table must have at least 551 rows
' before the call; any exception ends it with False.
Option Explicit On
Imports System
Imports System.Management
Imports System.IO.Ports
Imports System.Convert
Imports SmartConfig.HexParse
Imports System.Runtime.InteropServices
Imports System.IO
Imports System.Drawing.Printing
Imports System.Text
Imports System.Text.RegularExpressions
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.Font

Partial Module M_SGC421__R2
#Region "File loading to XML file - converting to Dataset format"

 ''' <summary>
 ''' Returns True when every assignment in the Try block completes. Returns False as soon as any
 ''' conversion, parse, row index or null access throws. Nothing is undone on failure, so after
 ''' False the table holds new values for the rows written before the failure and earlier values for
 ''' the rest. A caller that saves the table without checking the result would store that mix.
 ''' </summary>
 Public Function FinaliseXmlConfig_SGC421_R2() As Boolean
                    Try
            ' kk only drives the final loop that copies the padded name strings into the table.
            ' Because the literal 2 is an Integer, the expression 528 + (kk + 2) is evaluated as
            ' an Integer row index even though kk is UShort.
            Dim kk As UShort

            ' hour, min, Duration and packedTime are shared by both schedules and night mode. Each use
            ' sets them again before reading them.
            Dim hour As Integer = 0
            Dim min As Integer = 0
            Dim Duration As Integer = 0
            Dim packedTime As Integer = 0

            'to read xml file using this application we must 
            'change the dataset table with the correct xml file that will be loaded to the module 
            'the same will be saved by rename in the saving

            If frmMain.ProductProperties.DeviceName = "SGC421 (R2.0)" Then
                ' When the DataSet is serialised to XML, the table name becomes the element name,
                ' so each of the three devices gets its own element name. For any other DeviceName
                ' the table keeps whatever name it had from its previous use. The rows below are
                ' filled in the same way for every device.
                frmMain.FileSavingDataSet.Tables(0).TableName = 
                "ParameterSet_SGC421_R2"
            ElseIf frmMain.ProductProperties.DeviceName = "SGC420 (R2.0)" Then
                frmMain.FileSavingDataSet.Tables(0).TableName = 
                 "ParameterSet_SGC420_R2"
            ElseIf frmMain.ProductProperties.DeviceName = "SGC410 (R1.0)" Then
                frmMain.FileSavingDataSet.Tables(0).TableName = 
                    "ParameterSet_SGC410_R1"
            End If
            '(0,3) 1 value general _ power on mode
            '(1,3)..(4,3) 4 digital value general
            'write the Data of DB tab in defined 4 
            frmMain.FileSavingDataSet.Tables(0).Rows(0).Item(3) = 
                frmModule.cbPowerOnMode.SelectedIndex
            ' Row 0 above stores the raw SelectedIndex, which is -1 when no item is chosen. The
            ' check-box rows convert CheckState through its enum value: Unchecked gives 0, Checked
            ' gives 1 and Indeterminate gives 2. A tri-state box can therefore store a value other
            ' than 0 or 1.
            frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3) = 
                ToUInt16(frmModule.chPowerOnLampTest.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3) = 
               ToUInt16(frmModule.chDeepSleepEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(3).Item(3) = 
                ToUInt16(frmModule.chHistogramEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3) = 
                ToUInt16(frmModule.chAutoClearWarningEnable.CheckState)

            'general
            'GUI (5,3).....(7,3) 3 value _ Languages
            'write the Data of GUI tab
            frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3) = 
                frmModule.cbLanguage.SelectedIndex
            ' Contrast uses ToInt16, so it is stored signed. The Decimal spin value is rounded to
            ' the nearest whole number, with halves going to the even neighbour. A value outside
            ' -32768 to 32767 throws OverflowException, and the function then returns False.
            frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3) = 
                ToInt16(frmModule.udContrast.Value)
            frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3) = 
                ToUInt16(frmModule.chPowerSaveMode.CheckState)

            'Comm (8,3)..(11,3) 4 value _ commmunication
            'write the comm tab
            frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3) = 
                frmModule.cbCommMode.SelectedIndex
            ' Val reads the slave address from the control's text rather than its Value, taking
            ' only the leading numeric part. "17" gives 17 and "17x" also gives 17. An empty or
            ' non-numeric text gives 0 without raising an error. The stored result is a Double.
            frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3) = 
                Val(frmModule.udMBSlave.Text)
            frmMain.FileSavingDataSet.Tables(0).Rows(10).Item(3) = 
                frmModule.cbMBBaudrate.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3) = 
                frmModule.cbParityBit.SelectedIndex

            'genset functions (12,3)...(24,3) _ generator
            frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3) = 
                ToUInt16(frmModule.chBtsEn.CheckState)
            ' Scaled rows multiply the shown value by the factor held in column 5 of
            ' Parameter_array_SGC421_R2 for that row, then convert the product to an unsigned
            ' 16-bit integer, rounding halves to even. For example, with a factor of 10 a shown
            ' 12.5 is stored as 125. A product below 0 or above 65535 throws OverflowException,
            ' which the Catch turns into False.
            frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3) = 
                ToUInt16(frmModule.udBtsTh.Value *
                    Parameter_array_SGC421_R2(13, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3) = 
                ToUInt16(frmModule.udBtsDelay.Value *
                    Parameter_array_SGC421_R2(14, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3) = 
                ToUInt16(frmModule.udBtsDGDuratn.Value *
                    Parameter_array_SGC421_R2(15, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3) = 
                ToUInt16(frmModule.cbCyclicDGMode.CheckState)
            ' The cyclic on and off times use ToInt16 instead of ToUInt16, so the scaled product
            ' must fit -32768 to 32767. A product of 40000 would throw here, while an unsigned row
            ' would accept it.
            frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3) = 
                ToInt16(frmModule.udCyclicDGModeOff.Value *
                    Parameter_array_SGC421_R2(17, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3) = 
                ToInt16(frmModule.udCyclicDGModeOn.Value *
                    Parameter_array_SGC421_R2(18, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3) = 
                ToUInt16(frmModule.cbSchedEnable1.CheckState)
            ' The raw SelectedIndex of the occurrence combo is stored first. The If below then
            ' reads it back from the row itself, so that row alone decides what the day row will
            ' hold.
            frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3) = 
                frmModule.cbShedOccur1.SelectedIndex

            ' Three cases decide the day row. Index 0 stores 0. Index 1 stores the chosen
            ' weekday's list position. Any other index, including -1 when nothing is selected,
            ' stores the month day from the spin box.
            If CType(frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3),
                Integer) =
            0 Then

                ' For schedule 1, the day value goes to the row numbered by
                ' NumberOfAuxiliaryStings rather than to a literal row number. All three branches
                ' target that same row, so exactly one value lands there.
                frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3) = 
                    0
            ElseIf CType(frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3),
                    Integer) =
            1 Then

                ' This stores the weekday combo's position in its list, so reordering that list
                ' changes what a saved number means.
                frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3) = 
                     frmModule.cbSchedulerWeekDay1.SelectedIndex
            Else

                ' The month day is rounded to a whole number and stored unsigned.
                frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3) = 
                     ToUInt16(frmModule.udSchedulerMonthDay1.Value)
            End If

            ' The start time is packed as hours × 100 + minutes, so 14:35 becomes 1435. The
            ' largest possible value, 23:59, packs to 2359 and fits the 16-bit row. packedTime receives
            ' it.
            hour = frmModule.dtpSchedulerStartTime1.Value.Hour * 100
            min = frmModule.dtpSchedulerStartTime1.Value.Minute
            packedTime = hour + min

            ' Duration is packed the same way as the start time, hours × 100 + minutes, so 2 hours
            ' 30 minutes gives 230. ToInt32 rounds the Decimal sum to the nearest integer.
            Duration =
                ToInt32(frmModule.udSchedDurationHrs1.Value * 100 + frmModule.udSchedDurationMins1.Value)
            ' For a real clock time the packed value cannot overflow ToUInt16. The outer CType
            ' only restates the UInt16 type.
            frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3) = 
                CType(System.Convert.ToUInt16(packedTime), UInt16)
            ' Unlike a clock time, the duration has no built-in limit, so a long duration can
            ' overflow the 16-bit row. A duration of 655 hours gives 65500 and fits. A duration of
            ' 656 hours gives 65600, which throws OverflowException and makes the function return
            ' False.
            frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3) = 
                CType(System.Convert.ToUInt16(Duration), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3) = 
                ToUInt16(frmModule.chSchdLoadEn1.CheckState)
            '(25,3)...(30,3) 6 value
            frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3) = 
                ToUInt16(frmModule.cbSchedEnable2.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3) = 
                frmModule.cbShedOccur2.SelectedIndex

            ' Schedule 2 repeats the schedule 1 layout six rows further on, in rows 25 to 30, with
            ' the same three-way choice for the day value. Here the day value goes to the fixed
            ' row 27.
            If CType(frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3),
                Integer) =
            0 Then

                frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3) = 
                    0
            ElseIf CType(frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3),
                    Integer) =
            1 Then

                frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3) = 
                    frmModule.cbSchedulerWeekDay2.SelectedIndex
            Else

                frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3) = 
                    ToUInt16(frmModule.udSchedulerMonthDay2.Value)
            End If

            ' hour, min and packedTime are reused from schedule 1, so the schedule 1 values are
            ' overwritten here. They were already stored in rows 22 and 23.
            hour = frmModule.dtpSchedulerStartTime2.Value.Hour * 100
            min = frmModule.dtpSchedulerStartTime2.Value.Minute
            packedTime = hour + min

            ' Packed in the same way as schedule 1's duration. 1 hour 5 minutes gives 105, not 65,
            ' so the stored number reads as hours and minutes rather than total minutes.
            Duration =
                    ToInt32(frmModule.udSchedDurationHrs2.Value * 100 +
                    frmModule.udSchedDurationMins2.Value)
            ' The schedule 2 start and duration go to rows 28 and 29, matching rows 22 and 23 for
            ' schedule 1.
            frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3) = 
                CType(System.Convert.ToUInt16(packedTime), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3) = 
                CType(System.Convert.ToUInt16(Duration), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3) = 
                ToUInt16(frmModule.chSchdLoadEn2.CheckState)
            '(31,3) 1 value

            frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3) = 
        ToUInt16(frmModule.chNightModeEnable.CheckState)
            ' Night mode reuses hour and min a third time. For a start of 22:15, hour becomes 2200
            ' and min becomes 15.
            hour = frmModule.dpNIghtModeStartTime.Value.Hour * 100
            min = frmModule.dpNIghtModeStartTime.Value.Minute
            ' NightModeStartTime is not declared in this function, so the packed value (2215 in
            ' that example) stays available outside it after the call, as well as being stored in
            ' row 32.
            NightModeStartTime = hour + min
            frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3) = 
                CType(System.Convert.ToUInt16(NightModeStartTime), UInt16)
            ' The off-duration is scaled by its own row's factor and stored signed, so it must fit
            ' -32768 to 32767 after rounding.
            frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3) = 
                ToInt16(frmModule.udNIghtModeOffDuration.Value *
                    Parameter_array_SGC421_R2(33, 5))

            'digital inputs (definitions) DB tab
            'Aux _ Inputs _ Digital Input - Group A(34,3)...(38,3) _ 5 value digital input A
            frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3) = 
                GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 
                    47)
            ' The source row above stores the result of GetIntegerFromString on the selected
            ' item's text, not the item's list position. SelectedItem.ToString throws
            ' NullReferenceException when nothing is selected, which ends the function with False.
            ' Polarity, action and activation store list positions directly, so -1 is saved when a
            ' list has no selection. Groups B to E repeat this five-row pattern: source, polarity,
            ' action, activation, delay.
            frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3) = 
                DigitalInputs.cbDIAPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3) = 
                DigitalInputs.cbDIAAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3) = 
                DigitalInputs.cbDIAActiv.SelectedIndex
            ' The delay is multiplied by a factor from column 5 of the parameter array, rounded
            ' and stored unsigned, so the product must stay within 0 to 65535.
            frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3) = 
                ToUInt16(DigitalInputs.udDIADelay.Value *
                    Parameter_array_SGC421_R2(31, 5))
            'Aux _ Inputs _ Digital Input - Group B (39,3)...(43,3) _ 5 value digital input B
            frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3) = 
                GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 
                    47)
            frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3) = 
                DigitalInputs.cbDIBPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3) = 
                DigitalInputs.cbDIBAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(42).Item(3) = 
                DigitalInputs.cbDIBActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(43).Item(3) = 
                ToUInt16(DigitalInputs.udDIBDelay.Value *
                    Parameter_array_SGC421_R2(36, 5))

            'Aux _ Inputs _ Digital Input - Group C (44,3)...(48,3) _ 5 value digital input C
            frmMain.FileSavingDataSet.Tables(0).Rows(44).Item(3) = 
                GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 
                    47)
            frmMain.FileSavingDataSet.Tables(0).Rows(45).Item(3) = 
                DigitalInputs.cbDICPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(46).Item(3) = 
                DigitalInputs.cbDICAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(47).Item(3) = 
                DigitalInputs.cbDICActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(48).Item(3) = 
                ToUInt16(DigitalInputs.udDICDelay.Value *
                    Parameter_array_SGC421_R2(41, 5))

            'Aux _ Inputs _ Digital Input - Group D (49,3)...(53,3) _ 5 value digital input D
            frmMain.FileSavingDataSet.Tables(0).Rows(49).Item(3) = 
                GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 
                    47)
            frmMain.FileSavingDataSet.Tables(0).Rows(50).Item(3) = 
                DigitalInputs.cbDIDPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(51).Item(3) = 
                DigitalInputs.cbDIDAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(52).Item(3) = 
                DigitalInputs.cbDIDActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(53).Item(3) = 
                ToUInt16(DigitalInputs.udDIDDelay.Value *
                    Parameter_array_SGC421_R2(46, 5))

            'Aux _ Inputs _ Digital Input - Group E (54,3)...(58,3) _ 5 value digital input E
            frmMain.FileSavingDataSet.Tables(0).Rows(54).Item(3) = 
                GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 
                    47)
            frmMain.FileSavingDataSet.Tables(0).Rows(55).Item(3) = 
                DigitalInputs.cbDIEPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(56).Item(3) = 
                DigitalInputs.cbDIEAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(57).Item(3) = 
                DigitalInputs.cbDIEActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(58).Item(3) = 
                ToUInt16(DigitalInputs.udDIEDelay.Value *
                    Parameter_array_SGC421_R2(51, 5))

            'Aux _ Inputs _ 2Function Input (59,3)...(63,3) _ 5 value 2Function Input
            frmMain.FileSavingDataSet.Tables(0).Rows(59).Item(3) = 
                GetIntegerFromString(DigitalInputs.cbDI2FSource.SelectedItem.ToString, 
                     47)
            ' Unlike groups A to E, the 2Function inputs wrap SelectedIndex in ToUInt16. An empty
            ' selection (-1) therefore throws OverflowException here instead of being stored as
            ' -1.
            frmMain.FileSavingDataSet.Tables(0).Rows(60).Item(3) = 
                ToUInt16(DigitalInputs.cbDI2FPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(61).Item(3) = 
                ToUInt16(DigitalInputs.cbDI2FAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(62).Item(3) = 
                ToUInt16(DigitalInputs.cbDI2FActiv.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(63).Item(3) = 
                ToUInt16(DigitalInputs.udDI2FDelay.Value *
                    Parameter_array_SGC421_R2(63, 5))
            'Aux _ Inputs _ 2Function Input (64,3)...(68,3) _ 5 value 2Function Input
            frmMain.FileSavingDataSet.Tables(0).Rows(64).Item(3) = 
                GetIntegerFromString(DigitalInputs.cbDI2GSource.SelectedItem.ToString, 
                    47)
            frmMain.FileSavingDataSet.Tables(0).Rows(65).Item(3) = 
                ToUInt16(DigitalInputs.cbDI2GPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(66).Item(3) = 
                ToUInt16(DigitalInputs.cbDI2GAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(67).Item(3) = 
                ToUInt16(DigitalInputs.cbDI2GActiv.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(68).Item(3) = 
                ToUInt16(DigitalInputs.udDI2GDelay.Value *
                    Parameter_array_SGC421_R2(68, 5))

            'Aux _ Inputs _ 2Function Input (69,3)...(73,3) _ 5 value 2Function Input
            frmMain.FileSavingDataSet.Tables(0).Rows(69).Item(3) = 
                GetIntegerFromString(DigitalInputs.cbDI2HSource.SelectedItem.ToString, 
                    47)
            frmMain.FileSavingDataSet.Tables(0).Rows(70).Item(3) = 
                ToUInt16(DigitalInputs.cbDI2HPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(71).Item(3) = 
                ToUInt16(DigitalInputs.cbDI2HAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(72).Item(3) = 
                ToUInt16(DigitalInputs.cbDI2HActiv.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(73).Item(3) = 
                ToUInt16(DigitalInputs.udDI2HDelay.Value *
                    Parameter_array_SGC421_R2(73, 5))

            'Aux _ Inputs _ 2Function Input (74,3)...(78,3) _ 5 value 2Function Input
            frmMain.FileSavingDataSet.Tables(0).Rows(74).Item(3) = 
                GetIntegerFromString(DigitalInputs.cbDI2ISource.SelectedItem.ToString, 
                    47)
            frmMain.FileSavingDataSet.Tables(0).Rows(75).Item(3) = 
                ToUInt16(DigitalInputs.cbDI2IPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(76).Item(3) = 
                ToUInt16(DigitalInputs.cbDI2IAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(77).Item(3) = 
                ToUInt16(DigitalInputs.cbDI2IActiv.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(78).Item(3) = 
                ToUInt16(DigitalInputs.udDI2IDelay.Value *
                    Parameter_array_SGC421_R2(78, 5))
            'Aux _ Inputs_LOP (Lube Oil Pressure Sendor) Digital Input (79,3)...(85,3) 
            frmMain.FileSavingDataSet.Tables(0).Rows(79).Item(3) = 
                InputSensorCalib.cbAnalogLOPResSource.SelectedIndex
            ' Row 79 above holds the analog source choice for the LOP input. Rows 80 to 84 repeat
            ' the five-row digital-input pattern using the LOP resistive controls, and row 85
            ' holds the circuit-fault action.
            frmMain.FileSavingDataSet.Tables(0).Rows(80).Item(3) = 
                GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 
                    47)
            frmMain.FileSavingDataSet.Tables(0).Rows(81).Item(3) = 
                InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(82).Item(3) = 
                InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(83).Item(3) = 
                InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(84).Item(3) = 
                ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value *
                    Parameter_array_SGC421_R2(84, 5))
            ' Rows 86 to 105, the LOP calibration curve, are not written here. The shared loop
            ' after the S4 block fills them.
            frmMain.FileSavingDataSet.Tables(0).Rows(85).Item(3) = 
                InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex

            
            'Aux _ Inputs_FLS (Fuel Level Sendor) Digital Input (106,3)...(120,3) 
            frmMain.FileSavingDataSet.Tables(0).Rows(106).Item(3) = 
                InputSensorCalib.cbAnalogFLSSource.SelectedIndex
            ' The FLS block follows the same source-to-delay pattern in rows 107 to 111, using the
            ' DIH controls on InputSensorCalib. Its selection is in row 106.
            frmMain.FileSavingDataSet.Tables(0).Rows(107).Item(3) = 
                GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 
                    47)
            frmMain.FileSavingDataSet.Tables(0).Rows(108).Item(3) = 
                InputSensorCalib.cbDIHPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(109).Item(3) = 
                InputSensorCalib.cbDIHAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(110).Item(3) = 
                InputSensorCalib.cbDIHActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(111).Item(3) = 
                ToUInt16(InputSensorCalib.udDIHDelay.Value *
                    Parameter_array_SGC421_R2(111, 5))
            ' Rows 112 to 118 pair each enable flag with its scaled threshold. The flag and the
            ' threshold are stored independently, so a threshold is saved even when its check box
            ' is clear.
            frmMain.FileSavingDataSet.Tables(0).Rows(112).Item(3) = 
                ToUInt16(InputSensorCalib.chLOPShutDownEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(113).Item(3) = 
                ToUInt16(InputSensorCalib.udFuelShutThresh.Value *
                    Parameter_array_SGC421_R2(113, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(114).Item(3) = 
                ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(115).Item(3) = 
                ToUInt16(InputSensorCalib.udFuelNotThresh.Value *
                    Parameter_array_SGC421_R2(115, 5))
            ' Fuel capacity is scaled and stored unsigned like the thresholds. A product above
            ' 65535 therefore fails the whole call, not just this row.
            frmMain.FileSavingDataSet.Tables(0).Rows(116).Item(3) = 
                ToUInt16(InputSensorCalib.udFuelCap.Value *
                    Parameter_array_SGC421_R2(116, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(117).Item(3) = 
                ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(118).Item(3) = 
                ToUInt16(InputSensorCalib.udFuelTheftTh.Value *
                    Parameter_array_SGC421_R2(118, 5))
            ' Fuel action and reference store list positions, so either can be -1 when nothing is
            ' selected.
            frmMain.FileSavingDataSet.Tables(0).Rows(119).Item(3) = 
                InputSensorCalib.cbFuelAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(120).Item(3) = 
                InputSensorCalib.cbFlsReference.SelectedIndex

            
            'Aux _ Inputs_ HWT (High Water Temperature) Digital Input (141,3)...(147,3)
            frmMain.FileSavingDataSet.Tables(0).Rows(141).Item(3) = 
                InputSensorCalib.cbAnalogHwtSource.SelectedIndex
            ' The HWT digital input uses rows 142 to 146, again in the five-row pattern, with its
            ' selection in row 141 and its circuit-fault action in row 147. Its curve rows, 148 to
            ' 167, are filled in the shared loop further down.
            frmMain.FileSavingDataSet.Tables(0).Rows(142).Item(3) = 
                GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 
                    47)
            frmMain.FileSavingDataSet.Tables(0).Rows(143).Item(3) = 
                InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(144).Item(3) = 
                InputSensorCalib.cbEngineTempDIAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(145).Item(3) = 
                InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(146).Item(3) = 
                ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value *
                    Parameter_array_SGC421_R2(146, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(147).Item(3) = 
                InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex


            'Aux _ Inputs_ S1 Sensor Input (Configurable analog input as resistive, temperature, voltage, mA, or digital input) 
            '(168,3)...(183,3)        (184,3)...(203,3)
            'Sensor Selection
            frmMain.FileSavingDataSet.Tables(0).Rows(168).Item(3) = 
                InputSensorCalib.cbS1SensorSelection.SelectedIndex
            'S1 Sensor - Aux _ Inputs_ S1 Sensor(169,3)...(183,3), (184,3)...(203,3)
            'Shelter Temperature Sensor - Aux _ Inputs_ S1 Sensor(169,3)...(183,3), (184,3)...(203,3)
            frmMain.FileSavingDataSet.Tables(0).Rows(169).Item(3) = 
                GetIntegerFromString(InputSensorCalib.cbDIMSource.SelectedItem.ToString, 
                    47)
            ' The S1 digital-input settings go to rows 169 to 173. They are written whatever
            ' sensor type row 168 records.
            frmMain.FileSavingDataSet.Tables(0).Rows(170).Item(3) = 
                InputSensorCalib.cbDIMPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(171).Item(3) = 
                InputSensorCalib.cbDIMAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(172).Item(3) = 
                InputSensorCalib.cbDIMActiv.SelectedIndex
            ' The S1 digital delay is scaled by row 173's factor and must fit 0 to 65535 after
            ' rounding.
            frmMain.FileSavingDataSet.Tables(0).Rows(173).Item(3) = 
                ToUInt16(InputSensorCalib.udDIMDelay.Value *
                    Parameter_array_SGC421_R2(173, 5))
            'S1 Sensor - Aux _ Inputs_ S1 Sensor(174,3)...(183,3), (184,3)...(203,3)
            frmMain.FileSavingDataSet.Tables(0).Rows(174).Item(3) = 
                InputSensorCalib.cbS1AuxThresholdType.SelectedIndex
            ' Rows 174 to 178 hold the auxiliary threshold settings and rows 180 to 183 hold the
            ' shelter settings. Both sets are written on every call; only row 179 and the curve
            ' depend on the chosen sensor type.
            frmMain.FileSavingDataSet.Tables(0).Rows(175).Item(3) = 
                ToUInt16(InputSensorCalib.chS1AuxShutdownEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(176).Item(3) = 
                ToUInt16(InputSensorCalib.udS1AuxShutdownThreshold.Value *
                    Parameter_array_SGC421_R2(176, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(177).Item(3) = 
                ToUInt16(InputSensorCalib.chS1AuxWarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(178).Item(3) = 
                ToUInt16(InputSensorCalib.udS1AuxWarningThreshold.Value *
                    Parameter_array_SGC421_R2(178, 5))

            'S1 Sensor - Aux _ Inputs_ S1 Sensor(169,3)...(173,3),(179,3)...(183,3), (184,3)...(203,3)
            'Shelter Temperature Sensor - Aux _ Inputs_ S1 Sensor(169,3)...(173,3),(179,3)...(183,3), (184,3)...(203,3)
            frmMain.FileSavingDataSet.Tables(0).Rows(180).Item(3) = 
                ToUInt16(InputSensorCalib.udS1ShelterHighThreshold.Value *
                    Parameter_array_SGC421_R2(180, 5))
            ' The shelter high and low thresholds, monitoring delay and run duration each use
            ' their own row's factor and are stored unsigned.
            frmMain.FileSavingDataSet.Tables(0).Rows(181).Item(3) = 
                ToUInt16(InputSensorCalib.udS1ShelterLowThreshold.Value *
                    Parameter_array_SGC421_R2(181, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(182).Item(3) = 
                ToUInt16(InputSensorCalib.udS1ShelterMonitoringDelay.Value *
                    Parameter_array_SGC421_R2(182, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(183).Item(3) = 
                ToUInt16(InputSensorCalib.udS1ShelterDGRunDuration.Value *
                    Parameter_array_SGC421_R2(183, 5))
            'S1 Sensor - Aux _ Inputs_ S1 Sensor(179,3) & (184,3)...(203,3)
            If InputSensorCalib.cbS1SensorSelection.SelectedItem = "S1 Sensor" Then

                ' The branch is chosen by comparing the selected item with fixed display texts.
                ' Each type takes row 179's fault action from a different control. The curve rows
                ' 184 to 203 are written only for the two named types.
                frmMain.FileSavingDataSet.Tables(0).Rows(179).Item(3) = 
                    InputSensorCalib.cbS1AuxCircuitFaultAction.SelectedIndex

                ' Ten curve points fill twenty rows as x,y pairs. Point i uses row 184 + 2i for x
                ' and row 185 + 2i for y, so point 0 goes to rows 184 and 185 and point 9 to rows
                ' 202 and 203.
                For i As Integer = 0 To 9

                    ' x is parsed as a whole number using the current culture. Text such as
                    ' "12.5", or an empty box, throws FormatException and the function returns
                    ' False.
                    frmMain.FileSavingDataSet.Tables(0).Rows(184 + 2 * i).
                    Item(3) =
                        ToUInt16(Int32.Parse(InputSensorCalib.tbS1x(i).Text))
                    ' Swapping commas for dots lets either decimal separator work with the
                    ' invariant-culture parse below. frmMain.CommaConvDot is only a scratch holder
                    ' and is overwritten at each use.
                    frmMain.CommaConvDot = InputSensorCalib.tbS1y(i).Text.Replace(",", ".")
                    ' y is stored in tenths: "23,4" becomes "23.4" and then 234. The product is
                    ' rounded with halves to even and must fit a signed 16-bit value, so y can
                    ' range roughly from -3276.8 to 3276.7.
                    frmMain.FileSavingDataSet.Tables(0).Rows(185 + 2 * i).
                    Item(3) =
                        ToInt16(Double.Parse(frmMain.CommaConvDot, System.Globalization.CultureInfo.InvariantCulture) * 10)
                Next
            ElseIf InputSensorCalib.cbS1SensorSelection.SelectedItem = "Shelter Temperature Sensor" Then

                ' The shelter sensor takes its fault action from pS1ShelterCktFaultAction instead
                ' of the auxiliary combo.
                frmMain.FileSavingDataSet.Tables(0).Rows(179).Item(3) = 
                    InputSensorCalib.pS1ShelterCktFaultAction.SelectedIndex

                For i As Integer = 0 To 9

                    frmMain.FileSavingDataSet.Tables(0).Rows(184 + 2 * i).
                    Item(3) =
                        ToUInt16(Int32.Parse(InputSensorCalib.tbS1x(i).Text))
                    ' Shelter y values are stored with 273 added rather than scaled, so an entry
                    ' of 25 becomes 298 and -10 becomes 263. This parse uses the current culture
                    ' with no comma swap, so the decimal separator it accepts depends on the
                    ' machine's settings.
                    frmMain.FileSavingDataSet.Tables(0).Rows(185 + 2 * i).
                    Item(3) =
                        ToInt16(Double.Parse(InputSensorCalib.tbS1y(i).Text) + 273)
                Next
            Else
                ' For any other sensor type, only row 179 is written. Rows 184 to 203 keep
                ' whatever they held before.
                frmMain.FileSavingDataSet.Tables(0).Rows(179).Item(3) = 
                    InputSensorCalib.cbS1AuxCircuitFaultAction.SelectedIndex
            End If
            'Aux _ Inputs_ S2 Sensor(204,3)...(215,3)
            frmMain.FileSavingDataSet.Tables(0).Rows(204).Item(3) = 
                InputSensorCalib.cbS2SensorSelection.SelectedIndex
            '(205,3)...(209,3)
            frmMain.FileSavingDataSet.Tables(0).Rows(205).Item(3) = 
                GetIntegerFromString(InputSensorCalib.cbDINSource.SelectedItem.ToString, 
                     47)
            ' With the source in row 205, S2 follows the usual five-row digital pattern in rows
            ' 205 to 209, followed by its threshold settings in rows 210 to 215.
            frmMain.FileSavingDataSet.Tables(0).Rows(206).Item(3) = 
                InputSensorCalib.cbDINPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(207).Item(3) = 
                InputSensorCalib.cbDINAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(208).Item(3) = 
                InputSensorCalib.cbDINActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(209).Item(3) = 
                ToUInt16(InputSensorCalib.udDINDelay.Value *
                    Parameter_array_SGC421_R2(209, 5))
            '(210,3)...(215,3)
            frmMain.FileSavingDataSet.Tables(0).Rows(210).Item(3) = 
                InputSensorCalib.cbS2ThresholdType.SelectedIndex
            ' Like S1, S2 stores each enable flag and its scaled threshold in separate rows, so
            ' each is saved regardless of the other.
            frmMain.FileSavingDataSet.Tables(0).Rows(211).Item(3) = 
                ToUInt16(InputSensorCalib.chS2ShutdownEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(212).Item(3) = 
                ToUInt16(InputSensorCalib.udS2ShutdownThreshold.Value *
                    Parameter_array_SGC421_R2(212, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(213).Item(3) = 
                ToUInt16(InputSensorCalib.chS2WarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(214).Item(3) = 
                ToUInt16(InputSensorCalib.udS2WarningThreshold.Value *
                    Parameter_array_SGC421_R2(214, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(215).Item(3) = 
                InputSensorCalib.cbS2CircuitFaultAction.SelectedIndex

            
            'Aux _ Inputs_ LOP(Lube Oil Pressure ) (Current Input) (236,3)...(267,3)

            'Aux _ Inputs_ S3 Sensor(236,3)...(247,3),(248,3)...(267,3)
            'LOP Parameters
            frmMain.FileSavingDataSet.Tables(0).Rows(236).Item(3) = 
                InputSensorCalib.cbLOPCurrSelectn.SelectedIndex
            'Dig Input
            frmMain.FileSavingDataSet.Tables(0).Rows(237).Item(3) = 
                GetIntegerFromString(InputSensorCalib.cbDIOSource.SelectedItem.ToString, 
                     47)
            ' The S3 current-input block stores its selection in row 236 and its digital-input
            ' settings in rows 237 to 241.
            frmMain.FileSavingDataSet.Tables(0).Rows(238).Item(3) = 
                InputSensorCalib.cbDIOPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(239).Item(3) = 
                InputSensorCalib.cbDIOAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(240).Item(3) = 
                InputSensorCalib.cbDIOActivation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(241).Item(3) = 
                ToUInt16(InputSensorCalib.udDIODelay.Value *
                    Parameter_array_SGC421_R2(241, 5))
            '(242,3)...(247,3),(248,3)...(267,3)
            frmMain.FileSavingDataSet.Tables(0).Rows(242).Item(3) = 
                InputSensorCalib.cbS3ThresholdType.SelectedIndex
            ' Rows 242 to 247 hold the threshold type, the shutdown and warning pairs, and the
            ' circuit-fault action. They are written for every selection.
            frmMain.FileSavingDataSet.Tables(0).Rows(243).Item(3) = 
                ToUInt16(InputSensorCalib.chLOPCurShtEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(244).Item(3) = 
                ToUInt16(InputSensorCalib.udLOPCurShtThresh.Value *
                    Parameter_array_SGC421_R2(244, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(245).Item(3) = 
                ToUInt16(InputSensorCalib.chLOPCurWarnEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(246).Item(3) = 
                ToUInt16(InputSensorCalib.udLOPCurWarnThresh.Value *
                    Parameter_array_SGC421_R2(246, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(247).Item(3) = 
                InputSensorCalib.cbS3CircuitFaultAction.SelectedIndex
            'Aux _ Inputs_ S3 Sensor(248,3)...(267,3)
            If (InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "S3 Sensor" Or _
                     InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "4-20mA Sensor" Or _
                     InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "Lube Oil Pressure") Then
                ' For the three listed selections, x is a whole number. y is scaled by the factor
                ' in column 5 of row 249 for every point, so with a factor of 10, "3,5" becomes
                ' 35. Point i uses rows 248 + 2i and 249 + 2i.
                For i As Integer = 0 To 9

                    frmMain.FileSavingDataSet.Tables(0).Rows(248 + 2 * i).
                    Item(3) =
                        ToUInt16(Int32.Parse(InputSensorCalib.tbLOPCurrx(i).Text))
                    frmMain.CommaConvDot = InputSensorCalib.tbLOPCurry(i).Text.Replace(",", ".")
                    frmMain.FileSavingDataSet.Tables(0).Rows(249 + 2 * i).
                    Item(3) =
                        ToInt16(Double.Parse(frmMain.CommaConvDot, System.Globalization.CultureInfo.InvariantCulture) * Parameter_array_SGC421_R2(249, 5))
                Next
            ElseIf InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "0-5V Sensor" Then

                ' For "0-5V Sensor", x may also have decimals. It goes through the comma swap and
                ' is stored in tenths, so "2,5" becomes 25. y is handled as in the branch above.
                ' Any other selection leaves rows 248 to 267 unchanged.
                For i As Integer = 0 To 9
                    frmMain.CommaConvDot = InputSensorCalib.tbLOPCurrx(i).Text.Replace(",", ".")
                    frmMain.FileSavingDataSet.Tables(0).Rows(248 + 2 * i).
                    Item(3) =
                        ToUInt16(Double.Parse(frmMain.CommaConvDot, System.Globalization.CultureInfo.InvariantCulture) * 10)
                    frmMain.CommaConvDot = InputSensorCalib.tbLOPCurry(i).Text.Replace(",", ".")
                    frmMain.FileSavingDataSet.Tables(0).Rows(249 + 2 * i).
                    Item(3) =
                        ToInt16(Double.Parse(frmMain.CommaConvDot, System.Globalization.CultureInfo.InvariantCulture) * Parameter_array_SGC421_R2(249, 5))
                Next
            End If
            'Aux _ Inputs_ S4 Sensor(268,3)...(279,3),(280,3)...(299,3)
            frmMain.FileSavingDataSet.Tables(0).Rows(268).Item(3) = 
                InputSensorCalib.cbS4SensorSelection.SelectedIndex

            ' S4 mirrors the S3 layout: selection in row 268, digital settings in rows 269 to 273,
            ' threshold settings in rows 274 to 279 and the curve in rows 280 to 299.
            frmMain.FileSavingDataSet.Tables(0).Rows(269).Item(3) = 
                GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString, 
                     47)
            ' As in the S1, S2 and S3 blocks, the S4 polarity, action and activation rows store
            ' list positions and accept -1.
            frmMain.FileSavingDataSet.Tables(0).Rows(270).Item(3) = 
                InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(271).Item(3) = 
                InputSensorCalib.cbS4DigitalInputAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(272).Item(3) = 
                InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(273).Item(3) = 
                ToUInt16(InputSensorCalib.udS4DigitalInputDelay.Value *
                    Parameter_array_SGC421_R2(241, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(274).Item(3) = 
                InputSensorCalib.cbS4ThresholdType.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(275).Item(3) = 
                ToUInt16(InputSensorCalib.chS4ShutdownEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(276).Item(3) = 
                ToUInt16(InputSensorCalib.udS4ShutdownThreshold.Value *
                    Parameter_array_SGC421_R2(276, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(277).Item(3) = 
                ToUInt16(InputSensorCalib.chS4WarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(278).Item(3) = 
                ToUInt16(InputSensorCalib.udS4WarningThreshold.Value *
                    Parameter_array_SGC421_R2(278, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(279).Item(3) = 
                InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex
            ' "S4 Sensor" and "4-20mA Sensor" take the whole-number x branch. "0-5V Sensor" takes
            ' the tenths branch. Any other selection leaves the curve rows untouched. In both
            ' branches y uses the factor from row 281.
            If (InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor" Or _
                 InputSensorCalib.cbS4SensorSelection.SelectedItem = "4-20mA Sensor") Then

                For i As Integer = 0 To 9

                    ' x is parsed as a whole number in the current culture. Point i writes rows
                    ' 280 + 2i and 281 + 2i, ending at rows 298 and 299.
                    frmMain.FileSavingDataSet.Tables(0).Rows(280 + 2 * i).
                    Item(3) =
                        ToUInt16(Int32.Parse(InputSensorCalib.tbS4x(i).Text))
                    frmMain.CommaConvDot = InputSensorCalib.tbS4y(i).Text.Replace(",", ".")
                    frmMain.FileSavingDataSet.Tables(0).Rows(281 + 2 * i).
                    Item(3) = ToInt16(Double.Parse(frmMain.CommaConvDot, System.Globalization.CultureInfo.InvariantCulture) * Parameter_array_SGC421_R2(281, 5))
                Next
            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "0-5V Sensor" Then

                ' In the tenths branch, x "1,2" becomes "1.2" and then 12. y is scaled by row
                ' 281's factor and must fit a signed 16-bit value.
                For i As Integer = 0 To 9
                    frmMain.CommaConvDot = InputSensorCalib.tbS4x(i).Text.Replace(",", ".")
                    frmMain.FileSavingDataSet.Tables(0).Rows(280 + 2 * i).
                    Item(3) =
                        ToUInt16(Double.Parse(frmMain.CommaConvDot, System.Globalization.CultureInfo.InvariantCulture) * 10)
                    frmMain.CommaConvDot = InputSensorCalib.tbS4y(i).Text.Replace(",", ".")
                    frmMain.FileSavingDataSet.Tables(0).Rows(281 + 2 * i).
                    Item(3) =
                        ToInt16(Double.Parse(frmMain.CommaConvDot, System.Globalization.CultureInfo.InvariantCulture) * Parameter_array_SGC421_R2(281, 5))
                Next
            End If

            'Aux _ Inputs_ ET (Engine Temperature) (148,3)...(167,3)
            For i As Integer = 0 To 9
                ' One loop fills four ten-point curves at once, each as x,y row pairs: ET in rows
                ' 148 to 167, FLS in 121 to 140, LOP in 86 to 105 and S2 in 216 to 235. With i =
                ' 9, ET x goes to row 166 and y to row 167. A parse failure in any of the four
                ' curves stops the loop part-way, leaving the rows written so far in place.
                frmMain.FileSavingDataSet.Tables(0).Rows(148 + 2 * i).
                Item(3) =
                    ToUInt16(Int32.Parse(InputSensorCalib.tbETx(i).Text))

                ' ET y values get 273 added, as in the shelter curve, so 90 is stored as 363. They
                ' are parsed in the current culture without the comma swap.
                frmMain.FileSavingDataSet.Tables(0).Rows(149 + 2 * i).
                Item(3) =
                    ToInt16(Double.Parse(InputSensorCalib.tbETy(i).Text) + 273)

                ' FLS x is a whole number. FLS y is scaled by row 122's factor and stored
                ' unsigned, so a negative y throws and the call returns False.
                frmMain.FileSavingDataSet.Tables(0).Rows(121 + 2 * i).
                Item(3) =
                    ToUInt16(Int32.Parse(InputSensorCalib.tbFLSx(i).Text))
                frmMain.FileSavingDataSet.Tables(0).Rows(122 + 2 * i).
                Item(3) =
                    ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(i).Text) * Parameter_array_SGC421_R2(122, 5))
                'LOP (86,3)...(105,3)
   
                frmMain.FileSavingDataSet.Tables(0).Rows(86 + 2 * i).
                Item(3) =
                    ToUInt16(Int32.Parse(InputSensorCalib.tbLOPx(i).Text))
                ' LOP y goes through the comma swap and invariant parse, then is scaled by row
                ' 87's factor. The result is stored unsigned, so it must be 0 to 65535 after
                ' rounding.
                frmMain.CommaConvDot = InputSensorCalib.tbLOPy(i).Text.Replace(",", ".")
                frmMain.FileSavingDataSet.Tables(0).Rows(87 + 2 * i).
                 Item(3) =
                     ToUInt16(Double.Parse(frmMain.CommaConvDot, System.Globalization.CultureInfo.InvariantCulture) * Parameter_array_SGC421_R2(87, 5))

                'Aux _ Inputs_ S2 Sensor(216,3)...(235,3)


                frmMain.FileSavingDataSet.Tables(0).Rows(216 + 2 * i).
                Item(3) =
                    ToUInt16(Int32.Parse(InputSensorCalib.tbS2x(i).Text))
                ' S2 y uses the same swap and invariant parse with row 217's factor, but it is
                ' stored signed, so negative calibration values are kept.
                frmMain.CommaConvDot = InputSensorCalib.tbS2y(i).Text.Replace(",", ".")
                frmMain.FileSavingDataSet.Tables(0).Rows(217 + 2 * i).
                  Item(3) =
                      ToInt16(Double.Parse(frmMain.CommaConvDot, System.Globalization.CultureInfo.InvariantCulture) * Parameter_array_SGC421_R2(217, 5))

            Next
            'digital outputs (definitions) DB tab
            'Aux _ Outputs _ Digital Output - Group A (300,3)...(301,3) _ 2 value digital output - A
            frmMain.FileSavingDataSet.Tables(0).Rows(300).Item(3) = 
                 GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem, 
                     144)

            ' Output rows come in source/polarity pairs from 300 to 317. Both pass the selected
            ' item's text to GetIntegerFromString, with 144 as the second argument for sources and
            ' 167 for polarities. Row 300 above passes SelectedItem itself rather than its
            ' ToString text.
            frmMain.FileSavingDataSet.Tables(0).Rows(301).Item(3) = 
                GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 
                     167)
            'Aux _ Outputs _ Digital Output - Group B (302,3)...(303,3) _ 2 value digital output - B
            frmMain.FileSavingDataSet.Tables(0).Rows(302).Item(3) = 
                GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 
                    144)
            frmMain.FileSavingDataSet.Tables(0).Rows(303).Item(3) = 
                GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 
                    167)
            'Aux _ Outputs _ Digital Output - Group C (304,3)...(305,3) _ 2 value digital output - C
            frmMain.FileSavingDataSet.Tables(0).Rows(304).Item(3) = 
                 GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 
                    144)
            frmMain.FileSavingDataSet.Tables(0).Rows(305).Item(3) = 
                 GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 
                    167)
            'Aux _ Outputs _ Digital Output - Group D (306,3)...(307,3) _ 2 value digital output - D
            frmMain.FileSavingDataSet.Tables(0).Rows(306).Item(3) = 
                GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 
                    144)
            frmMain.FileSavingDataSet.Tables(0).Rows(307).Item(3) = 
                GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 
                    167)
            'Aux _ Outputs _ Digital Output - Group E (308,3)...(309,3) _ 2 value digital output - E
            frmMain.FileSavingDataSet.Tables(0).Rows(308).Item(3) = 
                GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 
                    144)
            frmMain.FileSavingDataSet.Tables(0).Rows(309).Item(3) = 
                GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 
                    167)
            'Aux _ Outputs _ Digital Output - Group F (310,3)...(311,3) _ 2 value digital output - F
            frmMain.FileSavingDataSet.Tables(0).Rows(310).Item(3) = 
                GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 
                    144)
            frmMain.FileSavingDataSet.Tables(0).Rows(311).Item(3) = 
                GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 
                    167)
            'Aux _ Outputs _ Digital Output - Group G (312,3)...(313,3) _ 2 value digital output - G
            frmMain.FileSavingDataSet.Tables(0).Rows(312).Item(3) = 
                GetIntegerFromString(frmOutputs.cbDOGSource.SelectedItem.ToString, 
                    144)
            frmMain.FileSavingDataSet.Tables(0).Rows(313).Item(3) = 
                GetIntegerFromString(frmOutputs.cbDOGPol.SelectedItem.ToString, 
                    167)
            'Aux _ Outputs _ Digital Output - Group PFC A (314,3)...(315,3) _ 2 value digital output - PFC A
            frmMain.FileSavingDataSet.Tables(0).Rows(314).Item(3) = 
                GetIntegerFromString(frmOutputs.cbDOPfcASource.SelectedItem.ToString, 
                    144)
            ' The PFC A and PFC B outputs follow the same source/polarity pairing as groups A to
            ' G, ending at row 317.
            frmMain.FileSavingDataSet.Tables(0).Rows(315).Item(3) = 
                GetIntegerFromString(frmOutputs.cbDOPfcAPol.SelectedItem.ToString, 
                    167)
            'Aux _ Outputs _ Digital Output - Group PFC B (316,3)...(317,3) _ 2 value digital output - PFC B
            frmMain.FileSavingDataSet.Tables(0).Rows(316).Item(3) = 
                GetIntegerFromString(frmOutputs.cbDOPfcBSource.SelectedItem.ToString, 
                    144)
            frmMain.FileSavingDataSet.Tables(0).Rows(317).Item(3) = 
                GetIntegerFromString(frmOutputs.cbDOPfcBPol.SelectedItem.ToString, 
                    167)

            '(318,3)...(336,3) 19 value Timers Tab
            frmMain.FileSavingDataSet.Tables(0).Rows(318).Item(3) = 
                ToUInt16(frmTimers.udCrankTime.Value * Parameter_array_SGC421_R2(318, 5))
            ' Timer rows 318 to 336 each multiply the spin value by their own row's factor,
            ' including row 318 above. Any scaled timer above 65535 throws, and the save fails.
            frmMain.FileSavingDataSet.Tables(0).Rows(319).Item(3) = 
                ToUInt16(frmTimers.udCrankRest.Value * Parameter_array_SGC421_R2(319, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(320).Item(3) = 
                ToUInt16(frmTimers.udManStartDelay.Value * Parameter_array_SGC421_R2(320, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(321).Item(3) = 
                ToUInt16(frmTimers.udAutoStartDelay.Value * Parameter_array_SGC421_R2(321, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(322).Item(3) = 
                ToUInt16(frmTimers.udMonOn.Value * Parameter_array_SGC421_R2(322, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(323).Item(3) = 
                ToUInt16(frmTimers.udMainsTrans.Value * Parameter_array_SGC421_R2(323, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(324).Item(3) = 
                ToUInt16(frmTimers.udGenTrans.Value * Parameter_array_SGC421_R2(324, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(325).Item(3) = 
                ToUInt16(frmTimers.udWarmUpDelay.Value * Parameter_array_SGC421_R2(325, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(326).Item(3) = 
                ToUInt16(frmTimers.udReturnDelay.Value * Parameter_array_SGC421_R2(326, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(327).Item(3) = 
                ToUInt16(frmTimers.udCoolTime.Value * Parameter_array_SGC421_R2(327, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(328).Item(3) = 
                ToUInt16(frmTimers.udFailStop.Value * Parameter_array_SGC421_R2(328, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(329).Item(3) = 
                ToUInt16(frmTimers.udStopSol.Value * Parameter_array_SGC421_R2(329, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(330).Item(3) = 
                ToUInt16(frmTimers.udTransTime.Value * Parameter_array_SGC421_R2(330, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(331).Item(3) = 
            ToUInt16(frmTimers.ud1ModuleTimers.Value * Parameter_array_SGC421_R2(331, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(332).Item(3) = 
                ToUInt16(frmTimers.ud2ModuleTimers.Value * Parameter_array_SGC421_R2(332, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(333).Item(3) = 
                ToUInt16(frmTimers.ud3ModuleTimers.Value * Parameter_array_SGC421_R2(333, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(334).Item(3) = 
                ToUInt16(frmTimers.ud4ModuleTimers.Value * Parameter_array_SGC421_R2(334, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(335).Item(3) = 
                ToUInt16(frmTimers.ud5ModuleTimers.Value * Parameter_array_SGC421_R2(335, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(336).Item(3) = 
                ToUInt16(frmTimers.ud6ModuleTimers.Value * Parameter_array_SGC421_R2(336, 5))

            'Genset _ Generator _ Configuration (337,3)...(382,3)
            If (frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False) Then
                ' Row 337 is set only when exactly one of the two radio buttons is checked: Yes
                ' gives 1 and No gives 0. If neither or both are checked, the row keeps its
                ' previous value.
                frmMain.FileSavingDataSet.Tables(0).Rows(337).Item(3) = 
                    1
            ElseIf (frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False) Then
                frmMain.FileSavingDataSet.Tables(0).Rows(337).Item(3) = 
                    0
            End If
            ' Poles and AC system wrap SelectedIndex in ToUInt16, so an empty selection throws
            ' here. By contrast, rows such as 343 store -1.
            frmMain.FileSavingDataSet.Tables(0).Rows(338).Item(3) = 
                ToUInt16(frmGenerator.cbPoles.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(339).Item(3) = 
                ToUInt16(frmGenerator.cbACSys.SelectedIndex)
            ' Load voltage and frequency are scaled by their own rows' factors before the unsigned
            ' conversion.
            frmMain.FileSavingDataSet.Tables(0).Rows(340).Item(3) = 
                ToUInt16(frmGenerator.udLoadVolt.Value * Parameter_array_SGC421_R2(340, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(341).Item(3) = 
                ToUInt16(frmGenerator.udLoadFreq.Value * Parameter_array_SGC421_R2(341, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(342).Item(3) = 
                ToUInt16(frmGenerator.chAltPhRevDetection.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(343).Item(3) = 
                frmGenerator.cbDGPhaseRotAct.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(344).Item(3) = 
                ToUInt16(frmGenerator.cbLMAutoLoadTfr.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(345).Item(3) = 
                ToUInt16(frmGenerator.chAltWaveDetection.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(346).Item(3) = 
                ToUInt16(frmGenerator.chUVShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(347).Item(3) = 
                ToUInt16(frmGenerator.udUVShutTh.Value * Parameter_array_SGC421_R2(347, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(348).Item(3) = 
                ToUInt16(frmGenerator.chUVWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(349).Item(3) = 
                ToUInt16(frmGenerator.udUVWarTh.Value * Parameter_array_SGC421_R2(349, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(350).Item(3) = 
                ToUInt16(frmGenerator.chOVShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(351).Item(3) = 
                ToUInt16(frmGenerator.udOVShutTh.Value * Parameter_array_SGC421_R2(351, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(352).Item(3) = 
                ToUInt16(frmGenerator.chOVWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(353).Item(3) = 
                ToUInt16(frmGenerator.udOVWarTh.Value * Parameter_array_SGC421_R2(353, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(354).Item(3) = 
                ToUInt16(frmGenerator.chUFShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(355).Item(3) = 
                ToUInt16(frmGenerator.udUFShutTh.Value * Parameter_array_SGC421_R2(355, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(356).Item(3) = 
                ToUInt16(frmGenerator.chUFWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(357).Item(3) = 
                ToUInt16(frmGenerator.udUFWarTh.Value * Parameter_array_SGC421_R2(357, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(358).Item(3) = 
                ToUInt16(frmGenerator.chOFShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(359).Item(3) = 
                ToUInt16(frmGenerator.udOFShutTh.Value * Parameter_array_SGC421_R2(359, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(360).Item(3) = 
                ToUInt16(frmGenerator.chOFWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(361).Item(3) = 
                ToUInt16(frmGenerator.udOFWarTh.Value * Parameter_array_SGC421_R2(361, 5))
            ' The CT primary is scaled like the thresholds. The action combos on either side of it
            ' store list positions.
            frmMain.FileSavingDataSet.Tables(0).Rows(362).Item(3) = 
                ToUInt16(frmGenerator.udCTPri.Value * Parameter_array_SGC421_R2(362, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(363).Item(3) = 
                frmGenerator.cbOCAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(364).Item(3) = 
                ToUInt16(frmGenerator.udOCTh.Value * Parameter_array_SGC421_R2(364, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(365).Item(3) = 
                ToUInt16(frmGenerator.udOCDelay.Value * Parameter_array_SGC421_R2(365, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(366).Item(3) = 
                frmGenerator.cbCTLocation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(367).Item(3) = 
                ToUInt16(frmGenerator.cbFanEarthCurrentMonitoring.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(368).Item(3) = 
                ToUInt16(frmGenerator.udFanCtRatio.Value * Parameter_array_SGC421_R2(368, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(369).Item(3) = 
                ToUInt16(frmGenerator.cbFanHighAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(370).Item(3) = 
                ToUInt16(frmGenerator.udFanHighThreshold.Value * Parameter_array_SGC421_R2(370, 5))
            ' The fan rows are written in the order 370, 372, 373, then 371. Each assignment
            ' targets its own row, so the order does not affect the result.
            frmMain.FileSavingDataSet.Tables(0).Rows(372).Item(3) = 
                ToUInt16(frmGenerator.cbFanLowAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(373).Item(3) = 
                ToUInt16(frmGenerator.udFanLowThreshold.Value * Parameter_array_SGC421_R2(373, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(371).Item(3) = 
                ToUInt16(frmGenerator.udFanCurrDelay.Value * Parameter_array_SGC421_R2(371, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(374).Item(3) = 
                ToUInt16(frmGenerator.udGenRate.Value * Parameter_array_SGC421_R2(374, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(375).Item(3) = 
                frmGenerator.cbOLAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(376).Item(3) = 
                ToUInt16(frmGenerator.udLoadMonTh.Value * Parameter_array_SGC421_R2(376, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(377).Item(3) = 
                ToUInt16(frmGenerator.udOLDelay.Value * Parameter_array_SGC421_R2(377, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(378).Item(3) = 
                frmGenerator.cbLoadUnbalAction1.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(379).Item(3) = 
                ToUInt16(frmGenerator.udLoadUnbalTh1.Value * Parameter_array_SGC421_R2(379, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(380).Item(3) = 
                ToUInt16(frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_SGC421_R2(380, 5))
            ' The external trip enable and its scaled threshold close the generator block at row
            ' 382.
            frmMain.FileSavingDataSet.Tables(0).Rows(381).Item(3) = 
                ToUInt16(frmGenerator.chExtOLTripEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(382).Item(3) = 
                ToUInt16(frmGenerator.udExtOLTripThresh.Value * Parameter_array_SGC421_R2(382, 5))
            '(383,3)...(399,3) 17 value genset main

            frmMain.FileSavingDataSet.Tables(0).Rows(383).Item(3) = 
                ToUInt16(frmMains.chMainsMonEn.CheckState)
            ' The mains block covers rows 383 to 399. Monitoring flags and phase settings come
            ' first, followed by four enable, trip and return groups for the UV, OV, UF and OF
            ' controls.
            frmMain.FileSavingDataSet.Tables(0).Rows(384).Item(3) = 
                frmMains.cbMainsSys11.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(385).Item(3) = 
                 ToUInt16(frmMains.cbMainsPhRevDetection.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(386).Item(3) = 
                frmMains.cbMainsPhaseRotAct.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(387).Item(3) = 
                ToUInt16(frmMains.chMainsPartialHealthyDetect.CheckState)

            ' Each of the four groups takes three consecutive rows: the enable flag, then the
            ' scaled trip value, then the scaled return value. The first group is rows 388 to 390
            ' and the last is rows 397 to 399.
            frmMain.FileSavingDataSet.Tables(0).Rows(388).Item(3) = 
                ToUInt16(frmMains.chUVEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(389).Item(3) = 
                ToUInt16(frmMains.udUVTrip.Value * Parameter_array_SGC421_R2(390, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(390).Item(3) = 
                ToUInt16(frmMains.udUVReturn.Value * Parameter_array_SGC421_R2(389, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(391).Item(3) = 
                ToUInt16(frmMains.chOVEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(392).Item(3) = 
                ToUInt16(frmMains.udOVTrip.Value * Parameter_array_SGC421_R2(393, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(393).Item(3) = 
                ToUInt16(frmMains.udOVReturn.Value * Parameter_array_SGC421_R2(392, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(394).Item(3) = 
                ToUInt16(frmMains.chUFEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(395).Item(3) = 
                ToUInt16(frmMains.udUFTrip.Value * Parameter_array_SGC421_R2(396, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(396).Item(3) = 
                ToUInt16(frmMains.udUFReturn.Value * Parameter_array_SGC421_R2(395, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(397).Item(3) = 
                ToUInt16(frmMains.chOFEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(398).Item(3) = 
                ToUInt16(frmMains.udOFTrip.Value * Parameter_array_SGC421_R2(399, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(399).Item(3) = 
                ToUInt16(frmMains.udOFReturn.Value * Parameter_array_SGC421_R2(398, 5))
            '(400,3)...(464,3) engine
            frmMain.FileSavingDataSet.Tables(0).Rows(400).Item(3) = 
                ToUInt16(frmEngine.udStartAttempts.Value * Parameter_array_SGC421_R2(400, 5))
            ' The engine block starts at row 400. Start attempts are scaled like the other spin
            ' values, and check boxes such as chDisOil store their CheckState number.
            frmMain.FileSavingDataSet.Tables(0).Rows(401).Item(3) = 
                ToUInt16(frmEngine.chDisOil.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(402).Item(3) = 
                ToUInt16(frmEngine.udDisOilTh.Value * Parameter_array_SGC421_R2(402, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(403).Item(3) = 
                ToUInt16(frmEngine.chPresMonStartSwitch.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(404).Item(3) = 
                ToUInt16(frmEngine.chPresMonStartSensor.CheckState)

            frmMain.FileSavingDataSet.Tables(0).Rows(405).Item(3) = 
                ToUInt16(frmEngine.chDisOilSwitch.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(406).Item(3) = 
                ToUInt16(frmEngine.udPresTranTime.Value * Parameter_array_SGC421_R2(406, 5))


            frmMain.FileSavingDataSet.Tables(0).Rows(407).Item(3) = 
                ToUInt16(frmEngine.udDisFreq.Value * Parameter_array_SGC421_R2(407, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(408).Item(3) = 
                ToUInt16(frmEngine.udDisSpeed.Value * Parameter_array_SGC421_R2(408, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(409).Item(3) = 
                ToUInt16(frmEngine.cbChrgAltVolten.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(410).Item(3) = 
                ToUInt16(frmEngine.udChrgAltVoltThresh.Value * Parameter_array_SGC421_R2(410, 5))
            ' Engine speed stores the list position directly, which is -1 when nothing is
            ' selected.
            frmMain.FileSavingDataSet.Tables(0).Rows(411).Item(3) = 
                frmEngine.cbEngineSpeed.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(412).Item(3) = 
                ToUInt16(frmEngine.udTeeth.Value * Parameter_array_SGC421_R2(412, 5))


            frmMain.FileSavingDataSet.Tables(0).Rows(413).Item(3) = 
                ToUInt16(frmEngine.chUSShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(414).Item(3) = 
                ToUInt16(frmEngine.udUSShutTh.Value * Parameter_array_SGC421_R2(414, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(415).Item(3) = 
                ToUInt16(frmEngine.udUSShutDelay.Value * Parameter_array_SGC421_R2(415, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(416).Item(3) = 
                ToUInt16(frmEngine.udOSShutTh.Value * Parameter_array_SGC421_R2(416, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(417).Item(3) = 
                ToUInt16(frmEngine.udOSShutDelay.Value * Parameter_array_SGC421_R2(417, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(418).Item(3) = 
                ToUInt16(frmEngine.udOvrSpdLmit2.Value * Parameter_array_SGC421_R2(418, 5))


            frmMain.FileSavingDataSet.Tables(0).Rows(419).Item(3) = 
                frmEngine.cbLowBatAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(420).Item(3) = 
                ToUInt16(frmEngine.udLowBatTh.Value * Parameter_array_SGC421_R2(420, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(421).Item(3) = 
                ToUInt16(frmEngine.udLowBatDelay.Value * Parameter_array_SGC421_R2(421, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(422).Item(3) = 
                frmEngine.cbHighBatAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(423).Item(3) = 
                ToUInt16(frmEngine.udHighBatTh.Value * Parameter_array_SGC421_R2(423, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(424).Item(3) = 
                ToUInt16(frmEngine.udHighBatDelay.Value * Parameter_array_SGC421_R2(424, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(425).Item(3) = 
                frmEngine.cbCAAction.SelectedIndex

            frmMain.FileSavingDataSet.Tables(0).Rows(426).Item(3) = 
                ToUInt16(frmEngine.udCAFailTh.Value * Parameter_array_SGC421_R2(426, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(427).Item(3) = 
                ToUInt16(frmEngine.udCADelay.Value * Parameter_array_SGC421_R2(427, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(428).Item(3) = 
                ToUInt16(frmEngine.udPHTime.Value * Parameter_array_SGC421_R2(428, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(429).Item(3) = 
                ToUInt16(frmEngine.chPHTempEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(430).Item(3) = 
                ToUInt16(frmEngine.udPHTemp.Value * Parameter_array_SGC421_R2(430, 5))

            '(431,3)...(433,3) 3 value Engine Type 
            frmMain.FileSavingDataSet.Tables(0).Rows(431).Item(3) = 
                frmEngine.cbEngType.SelectedIndex
            ' The stored source address is the spin value multiplied by row 432's factor and
            ' rounded, in the same way as the thresholds.
            frmMain.FileSavingDataSet.Tables(0).Rows(432).Item(3) = 
                ToUInt16(frmEngine.udEngSourceAddress.Value * Parameter_array_SGC421_R2(432, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(433).Item(3) = 
                ToUInt16(frmEngine.udEngTargetSpeed.Value * Parameter_array_SGC421_R2(433, 5))

            '(434,3)...(444,3) 11 value Engine J1939_Commands
            frmMain.FileSavingDataSet.Tables(0).Rows(434).Item(3) = 
                ToUInt16(frmEngine.chEngOilPressFrmECU.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(435).Item(3) = 
                ToUInt16(frmEngine.chEngCoolTempFrmECU.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(436).Item(3) = 
                ToUInt16(frmEngine.chEngSpeedFrmECU.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(437).Item(3) = 
                ToUInt16(frmEngine.chEngRunHrsFrmECU.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(438).Item(3) = 
                ToUInt16(frmEngine.chEngBatVoltFrmECU.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(439).Item(3) = 
                ToUInt16(frmEngine.chEngPreheatCmdToECU.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(440).Item(3) = 
                ToUInt16(frmEngine.chEngStrtCmdToECU.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(441).Item(3) = 
                ToUInt16(frmEngine.chEngStopCmdToECU.CheckState)

            ' Rows 442 to 456 come in action, activation and delay triples. Action and activation
            ' are stored as list positions and the delay as a scaled unsigned value.
            frmMain.FileSavingDataSet.Tables(0).Rows(442).Item(3) = 
                frmEngine.cbEngCommAct.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(443).Item(3) = 
                frmEngine.cbEngCommActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(444).Item(3) = 
                ToUInt16(frmEngine.udEngCommActivDelay.Value * Parameter_array_SGC421_R2(444, 5))

            '(445,3)...(453,3) 9 value Engine J1939_1
            frmMain.FileSavingDataSet.Tables(0).Rows(445).Item(3) = 
                frmEngine.cbEngAmberAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(446).Item(3) = 
                frmEngine.cbEngAmberActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(447).Item(3) = 
                ToUInt16(frmEngine.udEngAmberActivDelay.Value * Parameter_array_SGC421_R2(447, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(448).Item(3) = 
                frmEngine.cbEngRedAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(449).Item(3) = 
                frmEngine.cbEngRedActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(450).Item(3) = 
                ToUInt16(frmEngine.udEngRedActivDelay.Value * Parameter_array_SGC421_R2(450, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(451).Item(3) = 
                frmEngine.cbEngMalfunAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(452).Item(3) = 
                frmEngine.cbEngMalfunActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(453).Item(3) = 
                ToUInt16(frmEngine.udEngMalfunActivDelay.Value * Parameter_array_SGC421_R2(453, 5))

            '(454,3)...(464,3) 11 value Engine J1939_2
            frmMain.FileSavingDataSet.Tables(0).Rows(454).Item(3) = 
                frmEngine.cbEngProAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(455).Item(3) = 
                frmEngine.cbEngProActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(456).Item(3) = 
                ToUInt16(frmEngine.udEngProActivDelay.Value * Parameter_array_SGC421_R2(456, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(457).Item(3) = 
                ToUInt16(frmEngine.chEngLowLvlShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(458).Item(3) = 
                ToUInt16(frmEngine.udEngLowLvlShutThresh.Value * Parameter_array_SGC421_R2(458, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(459).Item(3) = 
                ToUInt16(frmEngine.chEngLowLvlWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(460).Item(3) = 
                ToUInt16(frmEngine.udEngLowLvlWarThresh.Value * Parameter_array_SGC421_R2(460, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(461).Item(3) = 
                ToUInt16(frmEngine.chEngHighLvlShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(462).Item(3) = 
                ToUInt16(frmEngine.udEngHighLvlShutThresh.Value * Parameter_array_SGC421_R2(462, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(463).Item(3) = 
                ToUInt16(frmEngine.chEngHighLvlWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(464).Item(3) = 
                ToUInt16(frmEngine.udEngHighLvlWarThresh.Value * Parameter_array_SGC421_R2(464, 5))


            ' The maintenance rows are 465 to 469: the action as a list position, the hours value
            ' scaled, then the due date split into separate day, month and year rows.
            frmMain.FileSavingDataSet.Tables(0).Rows(465).Item(3) = 
                frmMaintenance.cbMnanceAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(466).Item(3) = 
                ToUInt16(frmMaintenance.udMnanceHrsValue.Value * Parameter_array_SGC421_R2(466, 5))
            ' Each date component is multiplied by its own row's factor before it is stored. Day
            ' and month are small, but the year times its factor must still stay within 65535 or
            ' the call fails.
            frmMain.FileSavingDataSet.Tables(0).Rows(467).Item(3) = 
                ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Day * Parameter_array_SGC421_R2(467, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(468).Item(3) = 
                ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Month * Parameter_array_SGC421_R2(468, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(469).Item(3) = 
                ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Year * Parameter_array_SGC421_R2(469, 5))


            '(470,3)...(528,3) governor
            frmMain.FileSavingDataSet.Tables(0).Rows(470).Item(3) = 
                frmGovernor.cbGovActApp.SelectedIndex
            ' The governor block covers rows 470 to 528. Most rows are spin values scaled by their
            ' own row's factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(471).Item(3) = 
                ToUInt16(frmGovernor.udActSpeed1.Value * Parameter_array_SGC421_R2(471, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(472).Item(3) = 
                frmGovernor.cbActDir1.SelectedIndex
            ' The governing mode stores the result of GetIntegerFromString on the item's text,
            ' with 187 as the second argument. Row 504 below does the same with 202.
            frmMain.FileSavingDataSet.Tables(0).Rows(473).Item(3) = 
                GetIntegerFromString(frmGovernor.cbGoverningModepGen1.SelectedItem.ToString, 
                    187)
            frmMain.FileSavingDataSet.Tables(0).Rows(474).Item(3) = 
                ToUInt16(frmGovernor.udEcoRPMRecovery.Value * Parameter_array_SGC421_R2(474, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(475).Item(3) = 
                ToUInt16(frmGovernor.udEcoLowVoltRec.Value * Parameter_array_SGC421_R2(475, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(476).Item(3) = 
                ToUInt16(frmGovernor.udEcoLowLoadEntry.Value * Parameter_array_SGC421_R2(476, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(477).Item(3) = 
                ToUInt16(frmGovernor.udEcoLowLoadExit.Value * Parameter_array_SGC421_R2(477, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(478).Item(3) = 
                ToUInt16(frmGovernor.udEcoRecovTime.Value * Parameter_array_SGC421_R2(478, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(479).Item(3) = 
                ToUInt16(frmGovernor.udEcoLowSatuVolt.Value * Parameter_array_SGC421_R2(479, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(480).Item(3) = 
                ToUInt16(frmGovernor.udEcoStepUpRate.Value * Parameter_array_SGC421_R2(480, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(481).Item(3) = 
                ToUInt16(frmGovernor.udEcoStepDownRate.Value * Parameter_array_SGC421_R2(481, 5))


            ' Eleven points, indexes 0 to 10, fill rows 482 to 503 as x,y pairs, so index 10
            ' writes rows 502 and 503. Every x uses row 482's factor and every y uses row 483's.
            For index As Integer = 0 To 10
                ' Both values are parsed with the current culture and no comma swap, then scaled,
                ' rounded and stored unsigned.
                frmMain.FileSavingDataSet.Tables(0).Rows(482 + 2 * index).
            Item(3) =
                    ToUInt16(Double.Parse(frmGovernor.tbRpmLoadx(index).
                    Text) * Parameter_array_SGC421_R2(482, 5))
                frmMain.FileSavingDataSet.Tables(0).Rows(483 + 2 * index).
            Item(3) =
                    ToUInt16(Double.Parse(frmGovernor.tbRpmLoady(index).
                    Text) * Parameter_array_SGC421_R2(483, 5))
            Next
            frmMain.FileSavingDataSet.Tables(0).Rows(504).Item(3) = 
                GetIntegerFromString(frmGovernor.cbSetSpeedSel1.SelectedItem.ToString, 
                    202)
            ' The droop, set speeds, PID gains, dither, trigger and load factors for the generator
            ' (505 to 513) and the engine (514 to 521) each use their own row's factor. A
            ' fractional gain keeps its decimals only through that factor, because the product is
            ' rounded to a whole number: 0.25 with a factor of 100 is stored as 25, but with a
            ' factor of 1 it is stored as 0.
            frmMain.FileSavingDataSet.Tables(0).Rows(505).Item(3) = 
                ToUInt16(frmGovernor.udDroop1.Value * Parameter_array_SGC421_R2(505, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(506).Item(3) = 
             ToUInt16(frmGovernor.udGenSetSpeed.Value * Parameter_array_SGC421_R2(506, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(507).Item(3) = 
                ToUInt16(frmGovernor.udGenPIDKp.Value * Parameter_array_SGC421_R2(507, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(508).Item(3) = 
                ToUInt16(frmGovernor.udGenPIDKi.Value * Parameter_array_SGC421_R2(508, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(509).Item(3) = 
                ToUInt16(frmGovernor.udGenPIDKd.Value * Parameter_array_SGC421_R2(509, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(510).Item(3) = 
                ToUInt16(frmGovernor.udGenDither.Value * Parameter_array_SGC421_R2(510, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(511).Item(3) = 
                ToUInt16(frmGovernor.udGenGSTrigger.Value * Parameter_array_SGC421_R2(511, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(512).Item(3) = 
                ToUInt16(frmGovernor.udGenLoadFact.Value * Parameter_array_SGC421_R2(512, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(513).Item(3) = 
                ToUInt16(frmGovernor.udGenUnloadFact.Value * Parameter_array_SGC421_R2(513, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(514).Item(3) = 
                ToUInt16(frmGovernor.udEngSetSpeed.Value * Parameter_array_SGC421_R2(514, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(515).Item(3) = 
                ToUInt16(frmGovernor.udEngPIDKp.Value * Parameter_array_SGC421_R2(515, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(516).Item(3) = 
                ToUInt16(frmGovernor.udEngPIDKi.Value * Parameter_array_SGC421_R2(516, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(517).Item(3) = 
                ToUInt16(frmGovernor.udEngPIDKd.Value * Parameter_array_SGC421_R2(517, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(518).Item(3) = 
                ToUInt16(frmGovernor.udEngDither.Value * Parameter_array_SGC421_R2(518, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(519).Item(3) = 
                ToUInt16(frmGovernor.udEngGSTrigger.Value * Parameter_array_SGC421_R2(519, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(520).Item(3) = 
                ToUInt16(frmGovernor.udEngLoadFact.Value * Parameter_array_SGC421_R2(520, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(521).Item(3) = 
                ToUInt16(frmGovernor.udEngUnloadFact.Value * Parameter_array_SGC421_R2(521, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(522).Item(3) = 
                ToUInt16(frmGovernor.udCrankBoost1.Value * Parameter_array_SGC421_R2(522, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(523).Item(3) = 
                ToUInt16(frmGovernor.udInitLowSpdDelay.Value * Parameter_array_SGC421_R2(523, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(524).Item(3) = 
                ToUInt16(frmGovernor.udInitLowSpd.Value * Parameter_array_SGC421_R2(524, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(525).Item(3) = 
                ToUInt16(frmGovernor.udPidTrigSpd.Value * Parameter_array_SGC421_R2(525, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(526).Item(3) = 
                ToUInt16(frmGovernor.udRampUpTime.Value * Parameter_array_SGC421_R2(526, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(527).Item(3) = 
                ToUInt16(frmGovernor.udPIDOnTime.Value * Parameter_array_SGC421_R2(527, 5))
            ' Row 528 closes the governor block. The name strings written below start at row 530.
            frmMain.FileSavingDataSet.Tables(0).Rows(528).Item(3) = 
                ToUInt16(frmGovernor.udRunSteps.Value * Parameter_array_SGC421_R2(528, 5))
            ' The name strings are rebuilt on every call. The array is resized to 22 slots,
            ' indexes 0 to 21, and without Preserve its old contents are discarded. Slots 0 to 20
            ' are then reset to the blank pad, so no name from an earlier call can remain. Slot 21
            ' stays Nothing and is never stored.
            ReDim myDefinitions.Aux_Inputs_Strings32(0 To 21)
            For i As Integer = 0 To 20
                myDefinitions.Aux_Inputs_Strings32(i) = "                                "
            Next
            Dim tempL As Integer
            ' tempL is the column where the name starts. The "/" division yields a Double, which
            ' is converted back to an Integer on assignment. With a 32-space pad, tempL is 32 / 2
            ' = 16, and the next line makes it 16 - 16 = 0, so the name starts at the first
            ' character.
            tempL = myDefinitions.Aux_Inputs_Strings32(0).ToString.Length / 2
            tempL = 16 - tempL
            ' Removing as many pad characters as the name has, then inserting the name at the same
            ' place, keeps the string length unchanged. In the 32-space example, "Fuel" replaces
            ' the first four spaces and is followed by the remaining 28. An empty name leaves the
            ' pad as it is. A name longer than the pad from tempL onward makes Remove throw
            ' ArgumentOutOfRangeException, and the function returns False.
            myDefinitions.Aux_Inputs_Strings32(0) = 
                CType(myDefinitions.Aux_Inputs_Strings32(0).ToString.Remove(tempL, 
                    DigitalInputs.tbDIAName.Text.Length), String)
            myDefinitions.Aux_Inputs_Strings32(0) = 
                CType(myDefinitions.Aux_Inputs_Strings32(0).ToString.Insert(tempL, 
                    DigitalInputs.tbDIAName.Text), String)


            ' Each later slot repeats the same pad-and-insert steps. The slot order fixes which
            ' row each name lands in: slots 0 to 8 take DigitalInputs names, slots 9 to 19 take
            ' InputSensorCalib names and slot 20 takes the profile id.
            tempL = myDefinitions.Aux_Inputs_Strings32(1).ToString.Length / 2
            tempL = 16 - tempL
            myDefinitions.Aux_Inputs_Strings32(1) = 
                CType(myDefinitions.Aux_Inputs_Strings32(1).ToString.Remove(tempL, 
                    DigitalInputs.tbDIBName.Text.Length), String)
            myDefinitions.Aux_Inputs_Strings32(1) = 
               CType(myDefinitions.Aux_Inputs_Strings32(1).ToString.Insert(tempL, 
                    DigitalInputs.tbDIBName.Text), String)


            tempL = myDefinitions.Aux_Inputs_Strings32(2).ToString.Length / 2
            tempL = 16 - tempL
            myDefinitions.Aux_Inputs_Strings32(2) = 
               CType(myDefinitions.Aux_Inputs_Strings32(2).ToString.Remove(tempL, 
                    DigitalInputs.tbDICName.Text.Length), String)
            myDefinitions.Aux_Inputs_Strings32(2) = 
               CType(myDefinitions.Aux_Inputs_Strings32(2).ToString.Insert(tempL, 
                    DigitalInputs.tbDICName.Text), String)


            tempL = myDefinitions.Aux_Inputs_Strings32(3).ToString.Length / 2
            tempL = 16 - tempL
            myDefinitions.Aux_Inputs_Strings32(3) = 
               CType(myDefinitions.Aux_Inputs_Strings32(3).ToString.Remove(tempL, 
                    DigitalInputs.tbDIDName.Text.Length), String)
            myDefinitions.Aux_Inputs_Strings32(3) = 
               CType(myDefinitions.Aux_Inputs_Strings32(3).ToString.Insert(tempL, 
                    DigitalInputs.tbDIDName.Text), String)


            tempL = myDefinitions.Aux_Inputs_Strings32(4).ToString.Length / 2
            tempL = 16 - tempL
            myDefinitions.Aux_Inputs_Strings32(4) = 
               CType(myDefinitions.Aux_Inputs_Strings32(4).ToString.Remove(tempL, 
                    DigitalInputs.tbDIEName.Text.Length), String)
            myDefinitions.Aux_Inputs_Strings32(4) = 
               CType(myDefinitions.Aux_Inputs_Strings32(4).ToString.Insert(tempL, 
                    DigitalInputs.tbDIEName.Text), String)


            tempL = myDefinitions.Aux_Inputs_Strings32(5).ToString.Length / 2
            tempL = 16 - tempL
            myDefinitions.Aux_Inputs_Strings32(5) = 
                CType(myDefinitions.Aux_Inputs_Strings32(5).ToString.Remove(tempL, 
                    DigitalInputs.tbDI2FName.Text.Length), String)
            myDefinitions.Aux_Inputs_Strings32(5) = 
                CType(myDefinitions.Aux_Inputs_Strings32(5).ToString.Insert(tempL, 
                    DigitalInputs.tbDI2FName.Text), String)


            tempL = myDefinitions.Aux_Inputs_Strings32(6).ToString.Length / 2
            tempL = 16 - tempL
            myDefinitions.Aux_Inputs_Strings32(6) = 
                CType(myDefinitions.Aux_Inputs_Strings32(6).ToString.Remove(tempL, 
                    DigitalInputs.tbDI2GName.Text.Length), String)
            myDefinitions.Aux_Inputs_Strings32(6) = 
                CType(myDefinitions.Aux_Inputs_Strings32(6).ToString.Insert(tempL, 
                    DigitalInputs.tbDI2GName.Text), String)


            tempL = myDefinitions.Aux_Inputs_Strings32(7).ToString.Length / 2
            tempL = 16 - tempL
            myDefinitions.Aux_Inputs_Strings32(7) = 
                CType(myDefinitions.Aux_Inputs_Strings32(7).ToString.Remove(tempL, 
                    DigitalInputs.tbDI2HName.Text.Length), String)
            myDefinitions.Aux_Inputs_Strings32(7) = 
                CType(myDefinitions.Aux_Inputs_Strings32(7).ToString.Insert(tempL, 
                    DigitalInputs.tbDI2HName.Text), String)


            tempL = myDefinitions.Aux_Inputs_Strings32(8).ToString.Length / 2
            tempL = 16 - tempL
            myDefinitions.Aux_Inputs_Strings32(8) = 
                CType(myDefinitions.Aux_Inputs_Strings32(8).ToString.Remove(tempL, 
                    DigitalInputs.tbDI2IName.Text.Length), String)
            myDefinitions.Aux_Inputs_Strings32(8) = 
                CType(myDefinitions.Aux_Inputs_Strings32(8).ToString.Insert(tempL, 
                    DigitalInputs.tbDI2IName.Text), String)


            tempL = myDefinitions.Aux_Inputs_Strings32(9).ToString.Length / 2
            tempL = 16 - tempL
            ' Slot 9 is the first name taken from InputSensorCalib rather than DigitalInputs.
            myDefinitions.Aux_Inputs_Strings32(9) = 
                CType(myDefinitions.Aux_Inputs_Strings32(9).ToString.Remove(tempL, 
                    InputSensorCalib.tbDIFName.Text.Length), String)
            myDefinitions.Aux_Inputs_Strings32(9) = 
                CType(myDefinitions.Aux_Inputs_Strings32(9).ToString.Insert(tempL, 
                    InputSensorCalib.tbDIFName.Text), String)


            tempL = myDefinitions.Aux_Inputs_Strings32(10).ToString.Length / 2
            tempL = 16 - tempL
            myDefinitions.Aux_Inputs_Strings32(10) = 
                CType(myDefinitions.Aux_Inputs_Strings32(10).ToString.Remove(tempL, 
                    InputSensorCalib.tbDIHName.Text.Length), String)
            myDefinitions.Aux_Inputs_Strings32(10) = 
                CType(myDefinitions.Aux_Inputs_Strings32(10).ToString.Insert(tempL, 
                    InputSensorCalib.tbDIHName.Text), String)


            tempL = myDefinitions.Aux_Inputs_Strings32(11).ToString.Length / 2
            tempL = 16 - tempL
            myDefinitions.Aux_Inputs_Strings32(11) = 
               CType(myDefinitions.Aux_Inputs_Strings32(11).ToString.Remove(tempL, 
                    InputSensorCalib.tbEngTempDIName.Text.Length), String)
            myDefinitions.Aux_Inputs_Strings32(11) = 
                CType(myDefinitions.Aux_Inputs_Strings32(11).ToString.Insert(tempL, 
                    InputSensorCalib.tbEngTempDIName.Text), String)


            tempL = myDefinitions.Aux_Inputs_Strings32(12).ToString.Length / 2
            tempL = 16 - tempL
            myDefinitions.Aux_Inputs_Strings32(12) = 
                CType(myDefinitions.Aux_Inputs_Strings32(12).ToString.Remove(tempL, 
                    InputSensorCalib.tbDIMName.Text.Length), String)
            myDefinitions.Aux_Inputs_Strings32(12) = 
               CType(myDefinitions.Aux_Inputs_Strings32(12).ToString.Insert(tempL, 
                    InputSensorCalib.tbDIMName.Text), String)


            tempL = myDefinitions.Aux_Inputs_Strings32(13).ToString.Length / 2
            tempL = 16 - tempL
            myDefinitions.Aux_Inputs_Strings32(13) = 
                CType(myDefinitions.Aux_Inputs_Strings32(13).ToString.Remove(tempL, 
                    InputSensorCalib.tbDINName.Text.Length), String)
            myDefinitions.Aux_Inputs_Strings32(13) = 
                CType(myDefinitions.Aux_Inputs_Strings32(13).ToString.Insert(tempL, 
                    InputSensorCalib.tbDINName.Text), String)


            tempL = myDefinitions.Aux_Inputs_Strings32(14).ToString.Length / 2
            tempL = 16 - tempL
            myDefinitions.Aux_Inputs_Strings32(14) = 
                CType(myDefinitions.Aux_Inputs_Strings32(14).ToString.Remove(tempL, 
                    InputSensorCalib.tbDIOName.Text.Length), String)
            myDefinitions.Aux_Inputs_Strings32(14) = 
                CType(myDefinitions.Aux_Inputs_Strings32(14).ToString.Insert(tempL, 
                    InputSensorCalib.tbDIOName.Text), String)


            tempL = myDefinitions.Aux_Inputs_Strings32(15).ToString.Length / 2
            tempL = 16 - tempL
            myDefinitions.Aux_Inputs_Strings32(15) = 
                CType(myDefinitions.Aux_Inputs_Strings32(15).ToString.Remove(tempL, 
                    InputSensorCalib.tbS4DigitalInputName.Text.Length), String)
            myDefinitions.Aux_Inputs_Strings32(15) = 
                CType(myDefinitions.Aux_Inputs_Strings32(15).ToString.Insert(tempL, 
                    InputSensorCalib.tbS4DigitalInputName.Text), String)


            tempL = myDefinitions.Aux_Inputs_Strings32(16).ToString.Length / 2
            tempL = 16 - tempL
            myDefinitions.Aux_Inputs_Strings32(16) = 
               CType(myDefinitions.Aux_Inputs_Strings32(16).ToString.Remove(tempL, 
                    InputSensorCalib.tbS1AuxiliaryName.Text.Length), String)
            myDefinitions.Aux_Inputs_Strings32(16) = 
                CType(myDefinitions.Aux_Inputs_Strings32(16).ToString.Insert(tempL, 
                    InputSensorCalib.tbS1AuxiliaryName.Text), String)


            tempL = myDefinitions.Aux_Inputs_Strings32(17).ToString.Length / 2
            tempL = 16 - tempL
            myDefinitions.Aux_Inputs_Strings32(17) = 
               CType(myDefinitions.Aux_Inputs_Strings32(17).ToString.Remove(tempL, 
                    InputSensorCalib.tbS2AuxName.Text.Length), String)
            myDefinitions.Aux_Inputs_Strings32(17) = 
               CType(myDefinitions.Aux_Inputs_Strings32(17).ToString.Insert(tempL, 
                    InputSensorCalib.tbS2AuxName.Text), String)


            tempL = myDefinitions.Aux_Inputs_Strings32(18).ToString.Length / 2
            tempL = 16 - tempL
            myDefinitions.Aux_Inputs_Strings32(18) = 
                  CType(myDefinitions.Aux_Inputs_Strings32(18).ToString.Remove(tempL, 
                    InputSensorCalib.tbS3AuxSensorAlarmName.Text.Length), String)
            myDefinitions.Aux_Inputs_Strings32(18) = 
                CType(myDefinitions.Aux_Inputs_Strings32(18).ToString.Insert(tempL, 
                    InputSensorCalib.tbS3AuxSensorAlarmName.Text), String)


            tempL = myDefinitions.Aux_Inputs_Strings32(19).ToString.Length / 2
            tempL = 16 - tempL
            myDefinitions.Aux_Inputs_Strings32(19) = 
                CType(myDefinitions.Aux_Inputs_Strings32(19).ToString.Remove(tempL, 
                    InputSensorCalib.tbS4AuxSensorAlarmName.Text.Length), String)
            myDefinitions.Aux_Inputs_Strings32(19) = 
               CType(myDefinitions.Aux_Inputs_Strings32(19).ToString.Insert(tempL, 
                    InputSensorCalib.tbS4AuxSensorAlarmName.Text), String)

            ' The profile id is padded in the same way, so it is limited to the same length as the
            ' input names.
            tempL = myDefinitions.Aux_Inputs_Strings32(20).ToString.Length / 2
            tempL = 16 - tempL
            myDefinitions.Aux_Inputs_Strings32(20) =
                CType(myDefinitions.Aux_Inputs_Strings32(20).ToString.Remove(tempL,
                    frmModule.tbProfileId.Text.Length), String)
            myDefinitions.Aux_Inputs_Strings32(20) =
                CType(myDefinitions.Aux_Inputs_Strings32(20).ToString.Insert(tempL,
                    frmModule.tbProfileId.Text), String)

            ' All 21 strings are built before any of them is stored. A name that is too long
            ' therefore throws before this loop runs, and none of rows 530 to 550 is updated.
            For kk = 0 To 20
                ' Slot kk goes to row 528 + kk + 2, so slot 0 goes to row 530 and slot 20 to row
                ' 550. Row 529 is not written here.
                frmMain.FileSavingDataSet.Tables(0).Rows(528 + (kk + 2)).
                Item(3) =
                    myDefinitions.Aux_Inputs_Strings32(kk)
            Next

        Catch ex As Exception
                ' Every exception raised in the Try block ends up here. The exception itself is
                ' discarded, so the caller sees only False and cannot tell which row failed.
                FinaliseXmlConfig_SGC421_R2 = False
                Exit Function
            End Try
            ' Reached only when the Try block finishes without an exception.
            FinaliseXmlConfig_SGC421_R2 = True

        End Function
    
#End Region

End Module
