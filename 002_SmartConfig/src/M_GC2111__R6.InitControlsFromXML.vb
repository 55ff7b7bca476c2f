' Copies a loaded parameter table into this device model's editing forms. Each value comes from
' column 3 of a row in the first table of frmMain.FileSavingDataSet. The same row index is also
' the first index into ParameterArray_GC2111_R6, whose column 5 is the divisor that turns a stored
' raw number into the value the user sees. Choice parameters go through GetStringFromInteger with
' a second numeric argument, and the combo box gets the returned text; flags become CheckState
' values; numbers go into up-down or text controls. The forms are filled in a fixed sequence
' (module, digital inputs, sensor calibration, outputs, timers, generator, mains, engine,
' maintenance), then eighteen padded names from rows 423 to 440. Option Strict Off lets the Object
' cell values be divided, compared and narrowed without explicit casts.
Option Strict Off

Imports System.Data.SqlClient
Imports System.IO.Ports
Imports iTextSharp
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html

Partial Module M_GC2111__R6

    ''' <summary>
    ''' Returns True only when every row has been pushed into its control, and False as soon as any
    ''' step throws. Nothing is rolled back, so controls assigned before the failing step keep their
    ''' new values and a False result can leave the forms partly updated. The highest row index read
    ''' is 440, so FileSavingDataSet must already hold at least 441 rows in its first table. The
    ''' forms and module-level variables used here must exist before the call.
    ''' </summary>
    Function InitControlsFromXML_GC2111_R6() As Boolean

        ' Many kinds of failure end here: a missing row, an Object cell that will not convert, a
        ' UInt16 overflow, a Value the target control rejects, a CheckState number outside its
        ' enum, an unparseable service date, or a name too long for the padding. The Catch at the
        ' end swallows each of these and turns it into a False result instead of letting it reach
        ' the caller.
        Try

            ' Most scaled numeric lines follow one recipe: the raw cell divided by
            ' ParameterArray_GC2111_R6(row, 5), so a stored 125 with divisor 10 shows as 12.5.
            ' Where Convert.ToUInt16 wraps the quotient, the result is rounded to a whole number
            ' with ties to even (2.5 gives 2), and negatives or values above 65535 throw.
            ' CheckState lines expect 0, 1 or 2 for unchecked, checked and indeterminate. Night
            ' Mode Off Duration in row 32 is the exception here: it is taken raw, with no divisor.
            With frmModule
                'Power On Mode
                .cbPowerOnMode.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(1)(3)), 193))
                'Power on LampTest
                .chPowerOnLampTest.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(2)(3))
                'DeepSleepEnable
                .chDeepSleepEn.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(3)(3))
                'Contrast 
                .udContrast.Value = (Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(4)(3)) / ParameterArray_GC2111_R6(4, 5)))
                'Power Save Mode
                .chPowerSaveMode.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(5)(3))
                'Communication Mode
                .cbCommMode.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(6)(3)), 182))
                'Modbus Slave
                .udMBSlave.Text = (Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(7)(3)) / ParameterArray_GC2111_R6(7, 5)))
                'Modbus Baudrate
                .cbMBBaudrate.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(8)(3)), 184))
                'Parity Bit
                .cbParityBit.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(9)(3)), 198))
                'CAN J1939
                .chCANJ1939.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(10)(3))
                'Amber Failure Action
                .cbAmberAction.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(11)(3)), 159))
                'Amber Alarm Activation
                .cbAmberActiv.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(12)(3)), 55))
                'Amber Alarm Delay 
                .udAmberDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(13)(3) / ParameterArray_GC2111_R6(13, 5))
                'Red Failure Action
                .cbRedAction.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(14)(3)), 159))
                'Red Alarm Activation
                .cbRedActiv.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(15)(3)), 55))
                'Red Alarm Delay 
                .udRedDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(16)(3) / ParameterArray_GC2111_R6(16, 5))
                'Malfunction Action
                .cbMalfunAction.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(17)(3)), 159))
                'Malfunction Activation
                .cbMalfunActiv.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings)(3)), 55))
                'Malfunction Delay
                .udMalfunDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(19)(3) / ParameterArray_GC2111_R6(19, 5))
                'Protection Action
                .cbProAction.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(20)(3)), 159))
                'Protection Activation
                .cbProActiv.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(21)(3)), 55))
                'Protection Delay
                .udProDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(22)(3) / ParameterArray_GC2111_R6(22, 5))
                'BTS enable
                .chBtsEn.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(23)(3))
                'BTS threshold
                .udBtsTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(24)(3)) / ParameterArray_GC2111_R6(24, 5)
                'BTS Delay
                .udBtsDelay.Value = (Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(25)(3)) / ParameterArray_GC2111_R6(25, 5)))
                'BTS DG Duration
                .udBtsDGDuratn.Value = (Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(26)(3)) / ParameterArray_GC2111_R6(26, 5)))
                'Cyclic DG Mode
                .cbCyclicDGMode.CheckState = (CInt(frmMain.FileSavingDataSet.Tables(0).Rows(27)(3)))
                'Cyclic DG Mode Off Duration
                .udCyclicDGModeOff.Value = (Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(28)(3)) / ParameterArray_GC2111_R6(28, 5)))
                'Cyclic DG Mode On Duration
                .udCyclicDGModeOn.Value = (Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(29)(3)) / ParameterArray_GC2111_R6(29, 5)))
                'Night Mode Enable
                .chNightModeEnable.CheckState = (CInt(frmMain.FileSavingDataSet.Tables(0).Rows(30)(3)))
                'Night Mode Start Timer
                NightModeStartTime = frmMain.FileSavingDataSet.Tables(0).Rows(31)(3)
                ' The start time is stored as a single HHMM number, so dividing by 100 and
                ' dropping the fraction gives the hour: 2230 gives 22.
                NightModeStartHour = NightModeStartTime \ 100 'int division
                ' The remainder after removing the hundreds is the minute count: 2230 leaves 30.
                NightModeStartMin = NightModeStartTime Mod 100 'modulus devide
                ' Adds those hours and minutes to today's midnight, so 2230 becomes 22:30 today.
                ' Minute values of 60 or more are not rejected; AddMinutes rolls them over, so a
                ' stored 1975 becomes 19 hours plus 75 minutes, which is 20:15.
                .dpNIghtModeStartTime.Value = Today.AddHours(NightModeStartHour).AddMinutes(NightModeStartMin)
                'Night Mode Off Duration
                .udNIghtModeOffDuration.Value = CType((frmMain.FileSavingDataSet.Tables(0).Rows(32)(3)), Decimal)
            End With


            'Digital Inputs
            With DigitalInputs
                'DIA Source
                .cbDIASource.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(33)(3)), 29))
                'DIA Polarity
                .cbDIAPolarity.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(34)(3)), 166))
                'DIA Action
                .cbDIAAction.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(35)(3)), 159))
                'DIA Activation
                .cbDIAActiv.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(36)(3)), 55))
                'DIA Delay
                .udDIADelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(37)(3) / ParameterArray_GC2111_R6(37, 5))
                'DIB Source
                .cbDIBSource.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(38)(3)), 29))
                'DIB Polarity
                .cbDIBPolarity.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(39)(3)), 166))
                'DIB Action
                .cbDIBAction.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(40)(3)), 159))
                'DIB Activation
                .cbDIBActiv.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(41)(3)), 55))
                'DIB Delay
                .udDIBDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(42)(3) / ParameterArray_GC2111_R6(42, 5))
                'DIC Source
                .cbDICSource.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(43)(3)), 29))
                'DIC Polarity
                .cbDICPolarity.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(44)(3)), 166))
                'DIC Action
                .cbDICAction.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(45)(3)), 159))
                'DIC Activation
                .cbDICActiv.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(46)(3)), 55))
                'DIC Delay
                .udDICDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(47)(3) / ParameterArray_GC2111_R6(47, 5))
                'DID Source
                .cbDIDSource.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(48)(3)), 29))
                'DID Polarity
                .cbDIDPolarity.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(49)(3)), 166))
                'DID Action
                .cbDIDAction.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(50)(3)), 159))
                'DID Activation
                .cbDIDActiv.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(51)(3)), 55))
                'DID Delay
                .udDIDDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(52)(3) / ParameterArray_GC2111_R6(52, 5))
                'DIE Source
                .cbDIESource.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(53)(3)), 29))
                'DIE Polarity
                .cbDIEPolarity.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(54)(3)), 166))
                'DIE Action
                .cbDIEAction.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(55)(3)), 159))
                'DIE Activation
                .cbDIEActiv.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(56)(3)), 55))
                'DIE Delay
                .udDIEDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(57)(3) / ParameterArray_GC2111_R6(57, 5))
                'DI2F Source
                .cbDI2FSource.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(58)(3)), 29))
                'DI2F Polarity
                .cbDI2FPolarity.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(59)(3)), 166))
                'DI2F Action
                .cbDI2FAction.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(60)(3)), 159))
                'DI2F Activation
                .cbDI2FActiv.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(61)(3)), 55))
                'DI2F Delay
                .udDI2FDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(62)(3) / ParameterArray_GC2111_R6(62, 5))
                'DI2G Source
                .cbDI2GSource.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(63)(3)), 29))
                'DI2G Polarity
                .cbDI2GPolarity.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(64)(3)), 166))
                'DI2G Action
                .cbDI2GAction.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(65)(3)), 159))
                'DI2G Activation
                .cbDI2GActiv.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(66)(3)), 55))
                'DI2G Delay
                .udDI2GDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(67)(3) / ParameterArray_GC2111_R6(67, 5))
                'DI2H Source
                .cbDI2HSource.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(68)(3)), 29))
                'DI2H Polarity
                .cbDI2HPolarity.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(69)(3)), 166))
                'DI2H Action
                .cbDI2HAction.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(70)(3)), 159))
                'DI2H Activation
                .cbDI2HActiv.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(71)(3)), 55))
                'DI2H Delay
                .udDI2HDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(72)(3) / ParameterArray_GC2111_R6(72, 5))
                'DI2I Source
                .cbDI2ISource.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(73)(3)), 29))
                'DI2I Polarity                
                .cbDI2IPolarity.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(74)(3)), 166))
                'DI2I Action
                .cbDI2IAction.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(75)(3)), 159))
                'DI2I Activation
                .cbDI2IActiv.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(76)(3)), 55))
                'DI2I Delay
                .udDI2IDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(77)(3) / ParameterArray_GC2111_R6(77, 5))
            End With

            'Analog Sensor Calibration
            With InputSensorCalib
                'LOP Resource
                .cbAnalogLOPResSource.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(78)(3)), 66))
                'LOP Resistive DI Source
                .cbLOPResistiveDISource.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(79)(3)), 29))
                'LOP Resistive DI Polarity
                .cbLOPResistiveDIPolarity.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(80)(3)), 166))
                'LOP Resistive DI Action
                .cbLOPResistiveDIAction.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(81)(3)), 159))
                'LOP Resistive DI Activation
                .cbLOPResistiveDIActivation.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(82)(3)), 55))
                'LOP Resistive DI Delay
                .udLOPResistiveDIDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(83)(3) / ParameterArray_GC2111_R6(83, 5))
                'LOP ShutDown Enable
                .chLOPShutDownEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(84)(3))
                'LOP ShutDown Threshold (Pressure)
                .udLOPShutDownThreshold.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(85)(3) / ParameterArray_GC2111_R6(85, 5))
                'LOP Warning Level Enable
                .chLOPLevelWarningEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(86)(3))
                'LOP Warning Threshold (Pressure)
                .udLOPWarningThreshold.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(87)(3) / ParameterArray_GC2111_R6(87, 5))
                'LOP Resistive Circuit Fault Action
                .cbLOPResCircuitFaultAction.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(88)(3)), 153)) '153 :arning alarm-red-no electrical action				
                'FLS Resource
                .cbAnalogFLSSource.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(109)(3)), 67))
                'FLS DIH Source
                .cbDIHSource.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(110)(3)), 29))
                'FLS DIH Polarity
                .cbDIHPolarity.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(111)(3)), 166))
                'FLS DIH Action
                .cbDIHAction.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(112)(3)), 159))
                'FLS DIH Activation
                .cbDIHActiv.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(113)(3)), 55))
                'FLS DIH Delay
                .udDIHDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(114)(3) / ParameterArray_GC2111_R6(114, 5))
                'FLS Shutdown Enable                                                            
                .chFlsShutdownEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(115)(3))
                'Fuel Shutdown Threshold
                .udFuelShutThresh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(116)(3) / ParameterArray_GC2111_R6(116, 5))
                'FLS Warning Enable
                .chFlsWarningEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(117)(3))
                'Fuel Notification Threshold
                .udFuelNotThresh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(118)(3) / ParameterArray_GC2111_R6(118, 5))
                'Fuel Tank Capacity
                .udFuelCap.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(119)(3) / ParameterArray_GC2111_R6(119, 5))
                'Fuel Theft Alarm Enable
                .chFuelTheftAlarm.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(120)(3))
                'Fuel Theft Alarm Threshold
                .udFuelTheftTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(121)(3) / ParameterArray_GC2111_R6(121, 5))
                'Fuel Consumption Alarm Threshold
                .udFuelConsumptn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(122)(3) / ParameterArray_GC2111_R6(122, 5))
                'Engine Temperature Resource
                .cbAnalogHwtSource.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(144)(3)), 69))
                'Engine Temperature DI Source
                .cbEngineTempDISource.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(145)(3)), 29))
                'Engine Temperature DI Polarity
                .cbEngineTempDIPolarity.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(146)(3)), 166))
                'Engine Temperature  DI Action
                .cbEngineTempDIAction.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(147)(3)), 159))
                'Engine Temperature  DI Activation
                .cbEngineTempDIActivation.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(148)(3)), 55))
                'Engine Temperature DI Delay
                .udEngineTempDIDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(149)(3) / ParameterArray_GC2111_R6(149, 5))
                'Temperature  Action
                .cbTempAction.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(150)(3)), 153))
                'Engine Temperature Threshold
                .udTempThres.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(151)(3) / ParameterArray_GC2111_R6(151, 5))
                'Engine Temperature Circuit Fault Warning Alarm
                .chHwtCircuitFaultWarningAlarm.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(152)(3))
                'Auxiliary Sensor 1 Selection
                .cbS1SensorSelection.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(173)(3)), 75))
                'S1 DIM Source
                .cbDIMSource.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(174)(3)), 29))
                'S1 DIM Polarity
                .cbDIMPolarity.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(175)(3)), 166))
                'S1 DIM Action
                .cbDIMAction.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(176)(3)), 159))
                'S1 DIM Activation
                .cbDIMActiv.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(177)(3)), 55))
                'S1 DIM Delay
                .udDIMDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(178)(3) / ParameterArray_GC2111_R6(178, 5))
                'S1 Shelter High Threshold
                .udS1ShelterHighThreshold.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(179)(3) / ParameterArray_GC2111_R6(179, 5))
                'S1 Shelter Low Threshold
                .udS1ShelterLowThreshold.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(180)(3) / ParameterArray_GC2111_R6(180, 5))
                'S1 Shelter Monitoring Delay
                .udS1ShelterMonitoringDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(181)(3) / ParameterArray_GC2111_R6(181, 5))
                'S1 DG Run Duration
                .udS1ShelterDGRunDuration.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(182)(3) / ParameterArray_GC2111_R6(182, 5))
                'S1 Sheleter Notification
                .chS1ShelterNotification.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(183)(3))
                'Auxiliary Sensor 2 Selection
                .cbS2SensorSelection.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(204)(3)), 63))
                'S2 DIN Source
                .cbDINSource.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(205)(3)), 29))
                'S2 DIN Polarity
                .cbDINPolarity.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(206)(3)), 166))
                'S2 DIN Action
                .cbDINAction.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(207)(3)), 159))
                'S2 DIN Activation
                .cbDINActiv.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(208)(3)), 55))
                'S2 DIN  Delay
                .udDINDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(209)(3) / ParameterArray_GC2111_R6(209, 5))
                'S2 Action
                .cbS2Action.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(210)(3)), 154))
                'S2 Threshold
                .udS2Threshold.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(211)(3) / ParameterArray_GC2111_R6(211, 5))
                'S2 Threshold Type
                .cbS2ThresholdType.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(212)(3)), 203))
                'S2 Ckt Alarm To Set
                .chS2CktAlarm.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(213)(3))

                'LOP/Current Selection
                .cbLOPCurrSelectn.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(234)(3)), 83))
                'S3  DIO Source
                .cbDIOSource.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(235)(3)), 29))
                'S3 DIO Polarity
                .cbDIOPolarity.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(236)(3)), 166))
                'S3 DIO Action
                .cbDIOAction.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(237)(3)), 159))
                'S3 DIO Activation
                .cbDIOActivation.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(238)(3)), 55))
                'S3 DIO  Delay
                .udDIODelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(239)(3) / ParameterArray_GC2111_R6(239, 5))
                'LOP Current Sensor ShutDown Enable
                .chLOPCurShtEn.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(240)(3))
                'LOP Current Sensor ShutDown Threshold
                .udLOPCurShtThresh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(241)(3) / ParameterArray_GC2111_R6(241, 5))
                'LOP Current Sensor Warning Level Enable
                .chLOPCurWarnEn.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(242)(3))
                ' LOP Current Sensor Warning Threshold
                .udLOPCurWarnThresh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(243)(3) / ParameterArray_GC2111_R6(243, 5))
                'S3 Circuit Fault Action
                If .cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("LOP 4-20mA Sensor".ToLower) Then
                    ' Row 244 is decoded with a different second argument depending on the sensor
                    ' type chosen from row 234 a few lines earlier, so that assignment must stay
                    ' above this check. Both sides are lowercased, which makes the comparison
                    ' case-insensitive. If the combo box has no selected item at this point,
                    ' ToString on Nothing throws and the whole load ends with False.
                    .cbS3CircuitFaultAction.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(244)(3)), 161)) '161 :alarm
                Else
                    ' Any other sensor selection reads the same raw row 244 with second argument
                    ' 153, the value also used for the resistive LOP circuit fault action above.
                    .cbS3CircuitFaultAction.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(244)(3)), 153)) '153 :arning alarm-red-no electrical action
                End If

                'S4 Sensor Selection
                .cbS4SensorSelection.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(265)(3)), 82))
                'S4 Digital Input Source
                .cbS4DigitalInputSource.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(266)(3)), 29))
                'S4 Digital input polarity
                .cbS4DigitalInputPolarity.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(267)(3)), 166))
                'S4 Digital Input Action
                .cbS4DigitalInputAction.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(268)(3)), 159))
                'S4 Digital Input Activation
                .cbS4DigitalInputActivation.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(269)(3)), 55))
                'S4 Digital Input Delay
                .udS4DigitalInputDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(270)(3) / ParameterArray_GC2111_R6(270, 5))
                'S4 Fuel Volume Shut Enable
                .chS4FuelVoltShut.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(271)(3))
                'S4 Fuel Volume Shutdown Threshold
                .udS4FuelVoltShutThre.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(272)(3) / ParameterArray_GC2111_R6(272, 5))
                'S4 Fuel Level Notification Enable
                .chS4FuelVoltNoti.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(273)(3))
                'S4 Fuel Volume Notification Threshold
                .udS4FuelVoltNotiThre.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(274)(3) / ParameterArray_GC2111_R6(274, 5))
                'S4 Fuel Volume Warning Enable
                .chS4FuelVoltWar.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(275)(3))
                'S4 Fuel Volume Warning Threshold
                .udS4FuelVoltWarThre.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(276)(3) / ParameterArray_GC2111_R6(276, 5))
                'S4 Fuel Volume Consumption Alarm Threshold
                .udS4FuelVoltConsum.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(277)(3) / ParameterArray_GC2111_R6(277, 5))
                'S4_SenLowVolt
                .udS4_SenLowVolt.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(279)(3) / ParameterArray_GC2111_R6(279, 5))
                'S4_SenHighVolt
                .udS4_SenHighVolt.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(280)(3) / ParameterArray_GC2111_R6(280, 5))
                '1 tank 0, 2 tank 1 parameter
                .chS4_TankTyp.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(281)(3))
                ' Tank dimensions in rows 282 to 286 are loaded whatever the tank-type flag from
                ' row 281 holds, so every tank field receives its stored value. Each field is
                ' scaled by the divisor of its own row.
                .udS4_TankWidth.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(282)(3) / ParameterArray_GC2111_R6(282, 5))

                ' Rows 283 and 284 supply the first length and height pair.
                .udS4_TankLen1.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(283)(3) / ParameterArray_GC2111_R6(283, 5))
                .udS4_TankHeight1.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(284)(3) / ParameterArray_GC2111_R6(284, 5))

                ' Rows 285 and 286 supply the second length and height pair, loaded even when the
                ' flag above selects one tank.
                .udS4_TankLen2.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(285)(3) / ParameterArray_GC2111_R6(285, 5))
                .udS4_TankHeight2.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(286)(3) / ParameterArray_GC2111_R6(286, 5))

                ' One counter serves all six calibration tables filled in the loop below.
                Dim iterator As Integer
                ' Each table holds ten points stored as interleaved x,y rows, so point i sits at
                ' base + 2i and base + 2i + 1; for i = 3 the LOP table reads rows 95 and 96. The
                ' bases fill the row gaps between the named parameters: LOP 89 to 108, FLS 124 to
                ' 143, engine temperature 153 to 172, S1 184 to 203, S2 214 to 233 and LOP current
                ' 245 to 264. Every tbXXx and tbXXy array must therefore hold at least ten text
                ' boxes.
                For iterator = 0 To 9
                    ' x values are shown unscaled. Convert.ToUInt16 rounds them to a whole number
                    ' and throws for negatives or values above 65535, and the result becomes text
                    ' implicitly under Option Strict Off.
                    .tbETx(iterator).Text = (Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(153 + (2 * iterator))(3))))
                    ' Engine temperature y values are not divided by a divisor; a fixed 273 is
                    ' subtracted instead, so a stored 358 shows as 85 and a stored 0 as -273.
                    .tbETy(iterator).Text = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(154 + (2 * iterator))(3)) - 273)

                    ' Fuel level x comes from row 124 + 2i and is rounded and unscaled, like the
                    ' other x columns.
                    .tbFLSx(iterator).Text = (Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(124 + (2 * iterator))(3))))
                    ' Fuel level y is divided by the divisor of its own row, 125 + 2i, so each
                    ' point of the table may carry a different scale.
                    .tbFLSy(iterator).Text = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(125 + (2 * iterator))(3)) / ParameterArray_GC2111_R6(125 + 2 * iterator, 5))

                    ' LOP x comes from row 89 + 2i, directly after the resistive circuit fault
                    ' action in row 88.
                    .tbLOPx(iterator).Text = (Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(89 + (2 * iterator))(3))))
                    ' LOP y is scaled by ParameterArray row 90 + 2i; for i = 9 that is row 108,
                    ' the last row before FLS Resource at 109.
                    .tbLOPy(iterator).Text = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(90 + (2 * iterator))(3)) / ParameterArray_GC2111_R6(90 + 2 * iterator, 5))

                    ' S1 x comes from row 184 + 2i, right after the S1 notification flag in row
                    ' 183.
                    .tbS1x(iterator).Text = (Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(184 + (2 * iterator))(3))))
                    ' S1 y uses the same fixed 273 subtraction as the engine temperature table
                    ' instead of a divisor; for i = 0 that is row 185.
                    .tbS1y(iterator).Text = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(185 + (2 * iterator))(3)) - 273) 'TEMPERATURE - Table 2

                    ' S2 x comes from row 214 + 2i, right after the S2 circuit alarm flag in row
                    ' 213.
                    .tbS2x(iterator).Text = (Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(214 + (2 * iterator))(3))))
                    ' S2 y is scaled by its own row's divisor at 215 + 2i, the same way as the
                    ' fuel level and LOP y columns.
                    .tbS2y(iterator).Text = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(215 + (2 * iterator))(3)) / ParameterArray_GC2111_R6(215 + 2 * iterator, 5))

                    'S3 sensor specific calibrations                    
                    .tbLOPCurrx(iterator).Text = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(245 + (2 * iterator))(3)) / ParameterArray_GC2111_R6(245 + 2 * iterator, 5))
                    ' Unlike the other tables, the LOP current x column at 245 + 2i is divided by
                    ' its divisor rather than rounded to a whole number, and the y column at 246 +
                    ' 2i is handled the same way. Both can therefore show fractions; for i = 9 the
                    ' rows are 263 and 264.
                    .tbLOPCurry(iterator).Text = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(246 + (2 * iterator))(3)) / ParameterArray_GC2111_R6(246 + 2 * iterator, 5))

                Next

            End With


            'Outputs
            With frmOutputs
                'DOA Source
                .cbDOASource.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(287)(3)), 125))
                'DOB Source
                .cbDOBSource.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(289)(3)), 125))
                'DOC Source
                .cbDOCSource.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(291)(3)), 125))
                'DOD Source
                .cbDODSource.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(293)(3)), 125))
                'DOE Source
                .cbDOESource.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(295)(3)), 125))
                'DOF Source
                .cbDOFSource.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(297)(3)), 125))
                'DOG Source
                .cbDOGSource.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(299)(3)), 125))
                'DOA Polarity
                .cbDOAPol.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(288)(3)), 167))
                'DOB Polarity
                .cbDOBPol.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(290)(3)), 167))
                'DOC Polarity
                .cbDOCPol.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(292)(3)), 167))
                'DOD Polarity
                .cbDODPol.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(294)(3)), 167))
                'DOE Polarity
                .cbDOEPol.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(296)(3)), 167))
                'DOF Polarity
                .cbDOFPol.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(298)(3)), 167))
                'DOG Polarity
                .cbDOGPol.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(300)(3)), 167))
            End With

            'Timers
            With frmTimers
                'Crank Time
                .udCrankTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(301)(3) / ParameterArray_GC2111_R6(301, 5))
                'Crank Rest
                .udCrankRest.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(302)(3) / ParameterArray_GC2111_R6(302, 5))
                'Manual Start Delay
                .udManStartDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(303)(3) / ParameterArray_GC2111_R6(303, 5))
                'Auto Start Delay
                .udAutoStartDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(304)(3) / ParameterArray_GC2111_R6(304, 5))
                'Mon On
                .udMonOn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(305)(3) / ParameterArray_GC2111_R6(305, 5))
                'Mains Trans
                .udMainsTrans.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(306)(3) / ParameterArray_GC2111_R6(306, 5))
                'Gen Trans
                .udGenTrans.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(307)(3) / ParameterArray_GC2111_R6(307, 5))
                'Warm Up Delay
                .udWarmUpDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(308)(3) / ParameterArray_GC2111_R6(308, 5))
                'Return Delay
                .udReturnDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(309)(3) / ParameterArray_GC2111_R6(309, 5))
                'Cool Time
                .udCoolTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(310)(3) / ParameterArray_GC2111_R6(310, 5))
                'Stop Solenoid
                .udStopSol.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(312)(3) / ParameterArray_GC2111_R6(312, 5))
                'Fail Stop
                .udFailStop.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(311)(3) / ParameterArray_GC2111_R6(311, 5))
                'Trans time
                .udTransTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(313)(3) / ParameterArray_GC2111_R6(313, 5))
                'Power Save
                .udPowerSave.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(314)(3) / ParameterArray_GC2111_R6(314, 5))
                'Page Display
                .udPageDisplay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(315)(3) / ParameterArray_GC2111_R6(315, 5))
                'Deep Sleep
                .udDeepSleep.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(316)(3) / ParameterArray_GC2111_R6(316, 5))
                'Audio Alarm Timer
                .udAudAlarm.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(317)(3) / ParameterArray_GC2111_R6(317, 5))
                'TestMode Timer
                .udTestMode.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(318)(3) / ParameterArray_GC2111_R6(318, 5))
            End With


            'Generator
            With frmGenerator
                'Alternative Fitted
                If frmMain.FileSavingDataSet.Tables(0).Rows(319)(3) = 1 Then
                    ' Only a value of 1 in row 319 selects Yes; 0 or any other value falls through
                    ' to No. Under Option Strict Off the Object cell is compared with 1
                    ' late-bound.
                    .rbAltFitYes.Checked = True
                    ' Both buttons are set explicitly, so the outcome does not depend on what
                    ' either showed before the load.
                    .rbAltFitNo.Checked = False
                Else
                    ' This is the fallback for every value other than 1, with both buttons again
                    ' set explicitly.
                    .rbAltFitYes.Checked = False
                    .rbAltFitNo.Checked = True
                End If
                'Number of Poles
                .cbPoles.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(320)(3))
                'Line System
                .cbACSys.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(321)(3)), 194))
                'Load Voltage
                .udLoadVolt.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(322)(3) / ParameterArray_GC2111_R6(322, 5))
                'Load Frequency
                .udLoadFreq.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(323)(3) / ParameterArray_GC2111_R6(323, 5))
                'Alternative Phase Reversal Detection
                .chAltPhRevDetection.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(324)(3))
                'Alternative Phase Reversal Action
                .cbDGPhaseRotAct.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(325)(3)), 159))
                'Load Measuring Transformer
                .cbLMAutoLoadTfr.CheckState = (CInt(frmMain.FileSavingDataSet.Tables(0).Rows(326)(3)))
                'AC Waveform Detection
                .chAltWaveDetection.CheckState = (CInt(frmMain.FileSavingDataSet.Tables(0).Rows(327)(3)))
                'Under Voltage Shutdown
                .chUVShut.CheckState = (CInt(frmMain.FileSavingDataSet.Tables(0).Rows(328)(3)))
                'Under Voltage Shutdown Threshold
                .udUVShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(329)(3) / ParameterArray_GC2111_R6(329, 5))
                'Under Voltage Warning
                .chUVWar.CheckState = (CInt(frmMain.FileSavingDataSet.Tables(0).Rows(330)(3)))
                'Under Voltage Warning Threshold
                .udUVWarTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(331)(3) / ParameterArray_GC2111_R6(331, 5))
                'Over Voltage Shutdown
                .chOVShut.CheckState = (CInt(frmMain.FileSavingDataSet.Tables(0).Rows(332)(3)))
                'Over Voltage Shutdown Threshold
                .udOVShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(333)(3) / ParameterArray_GC2111_R6(333, 5))
                'Over Voltage Warning
                .chOVWar.CheckState = (CInt(frmMain.FileSavingDataSet.Tables(0).Rows(334)(3)))
                'Over Voltage Warning Threshold
                .udOVWarTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(335)(3) / ParameterArray_GC2111_R6(335, 5))
                'Under Frequency Shutdown
                .chUFShut.CheckState = (CInt(frmMain.FileSavingDataSet.Tables(0).Rows(336)(3)))
                'Under Frequency Shutdown Threshold
                .udUFShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(337)(3) / ParameterArray_GC2111_R6(337, 5))
                'Under Frequency Warning
                .chUFWar.CheckState = (CInt(frmMain.FileSavingDataSet.Tables(0).Rows(338)(3)))
                'Under Frequency Warning Threshold
                .udUFWarTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(339)(3) / ParameterArray_GC2111_R6(339, 5))
                'Over Frequency Shutdown
                .chOFShut.CheckState = (CInt(frmMain.FileSavingDataSet.Tables(0).Rows(340)(3)))
                'Over Frequency Shutdown Threshold
                .udOFShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(341)(3) / ParameterArray_GC2111_R6(341, 5))
                'Over Frequency Warning
                .chOFWar.CheckState = (CInt(frmMain.FileSavingDataSet.Tables(0).Rows(342)(3)))
                'Over Frequency Warning Threshold
                .udOFWarTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(343)(3) / ParameterArray_GC2111_R6(343, 5))
                'Current Transformer Primary 
                .udCTPri.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(344)(3) / ParameterArray_GC2111_R6(344, 5))
                'Overcurrent Action
                .cbOCAction.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(345)(3)), 154))
                'Overcurrent Threshold
                .udOCTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(346)(3) / ParameterArray_GC2111_R6(346, 5))
                'Overcurrent Delay
                .udOCDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(347)(3) / ParameterArray_GC2111_R6(347, 5))
                'Current Transformer Calibration Factor
                .udCTCalibFac.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(348)(3) / ParameterArray_GC2111_R6(348, 5))
                'Current Transformer Location
                .cbCTLocation.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(349)(3)), 169))
                'Fan Current Monitoring Enable
                .chFanCurrMonEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(350)(3))
                ' The fan CT ratio comes from row 351 and is scaled by that row's divisor, like
                ' the fan thresholds that follow.
                .udFanCtRatio.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(351)(3) / ParameterArray_GC2111_R6(351, 5))
                'Fan High Action-1
                .cbFanHighAction.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(353)(3)), 159))
                'Fan Over Current Threshold-1
                .udFanHighThreshold.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(352)(3) / ParameterArray_GC2111_R6(352, 5))
                'Fan Low Action-1
                .cbFanLowAction.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(355)(3)), 159))
                'Fan Under Current Threshold-1
                .udFanLowThreshold.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(354)(3) / ParameterArray_GC2111_R6(354, 5))
                ' The fan current delay comes from row 356. The fan rows above are read out of
                ' order (action 353 before threshold 352, action 355 before threshold 354). This
                ' has no effect because every control names its own row.
                .udFanCurrDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(356)(3) / ParameterArray_GC2111_R6(356, 5))
                'Generator Rated Power
                .udGenRate.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(357)(3) / ParameterArray_GC2111_R6(357, 5))
                'Full Load Rated Current
                .udFullLoadCurr.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(358)(3) / ParameterArray_GC2111_R6(358, 5))
                'Overload Action 1
                .cbOLAction1.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(359)(3)), 154))
                'Overload Action Threshold 1
                .udLoadMonTh1.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(360)(3) / ParameterArray_GC2111_R6(360, 5))
                'Overload Action Delay 1
                .udOLDelay1.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(361)(3) / ParameterArray_GC2111_R6(361, 5))
                'Load Unbalance Action 1
                .cbLoadUnbalAction11.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(362)(3)), 159))
                'Load Unbalance Threshold 1
                .udLoadUnbalTh11.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(363)(3) / ParameterArray_GC2111_R6(363, 5))
                'Load Unbalance Delay 1
                .udLoadUnbalDelay11.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(364)(3) / ParameterArray_GC2111_R6(364, 5))
                'Unbalance Load Activation Threshold 1
                .udUnbalLoadActThresh11.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(365)(3) / ParameterArray_GC2111_R6(365, 5))
            End With

            'Mains
            With frmMains
                ' The mains rows 366 to 382 map in order to: monitoring enable, line system, phase
                ' reversal detection, phase rotation action and partial-healthy detection. After
                ' those come four enable, trip and return triples for under-voltage, over-voltage,
                ' under-frequency and over-frequency.
                .chMainsMonEn.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(366)(3))
                ' The line system is decoded with the same second argument, 194, as cbACSys in the
                ' generator block.
                .cbMainsSys11.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(367)(3)), 194))
                .cbMainsPhRevDetection.CheckState = (CInt(frmMain.FileSavingDataSet.Tables(0).Rows(368)(3)))
                ' The mains phase rotation action uses second argument 156, while the generator's
                ' phase rotation action uses 159.
                .cbMainsPhaseRotAct.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(369)(3)), 156))
                .chMainsPartialHealthyDetect.CheckState = (CInt(frmMain.FileSavingDataSet.Tables(0).Rows(370)(3)))
                ' Under-voltage uses the enable flag in row 371, the trip level in row 372 and the
                ' return level in row 373, each level divided by the divisor of its own row.
                .chUVEnable.CheckState = (CInt(frmMain.FileSavingDataSet.Tables(0).Rows(371)(3)))
                .udUVTrip.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(372)(3) / ParameterArray_GC2111_R6(372, 5))
                .udUVReturn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(373)(3) / ParameterArray_GC2111_R6(373, 5))
                ' Over-voltage uses the enable flag in row 374, the trip level in row 375 and the
                ' return level in row 376.
                .chOVEnable.CheckState = (CInt(frmMain.FileSavingDataSet.Tables(0).Rows(374)(3)))
                .udOVTrip.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(375)(3) / ParameterArray_GC2111_R6(375, 5))
                .udOVReturn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(376)(3) / ParameterArray_GC2111_R6(376, 5))
                ' Under-frequency uses the enable flag in row 377, the trip level in row 378 and
                ' the return level in row 379.
                .chUFEnable.CheckState = (CInt(frmMain.FileSavingDataSet.Tables(0).Rows(377)(3)))
                .udUFTrip.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(378)(3) / ParameterArray_GC2111_R6(378, 5))
                .udUFReturn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(379)(3) / ParameterArray_GC2111_R6(379, 5))
                ' Over-frequency uses the enable flag in row 380, the trip level in row 381 and
                ' the return level in row 382, which is the last mains row.
                .chOFEnable.CheckState = (CInt(frmMain.FileSavingDataSet.Tables(0).Rows(380)(3)))
                .udOFTrip.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(381)(3) / ParameterArray_GC2111_R6(381, 5))
                .udOFReturn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(382)(3) / ParameterArray_GC2111_R6(382, 5))
            End With

            'Engine
            With frmEngine
                'Start Attempts
                .udStartAttempts.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(383)(3))
                'Disable Oil
                .chDisOil.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(384)(3))
                'Disable Oil Threshold
                .udDisOilTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(385)(3) / ParameterArray_GC2111_R6(385, 5))
                ' The pressure-monitor start flags in rows 386 (switch) and 387 (sensor) are plain
                ' CheckState numbers with no scaling.
                .chPresMonStartSwitch.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(386)(3))
                .chPresMonStartSensor.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(387)(3))
                'Disable Oil Switch
                .chDisOilSwitch.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(388)(3))
                'Disable Pressure Transition Time
                .udPresTranTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(389)(3) / ParameterArray_GC2111_R6(389, 5))
                'Disable Frequency Value
                .udDisFreq.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(390)(3) / ParameterArray_GC2111_R6(390, 5))
                'Disable Speed Value
                .udDisSpeed.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(391)(3) / ParameterArray_GC2111_R6(391, 5))
                'Charge Alternator Failure Enable
                .cbChrgAltVolten.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(392)(3))
                'Charge Alternator Failure Threshold
                .udChrgAltVoltThresh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(393)(3) / ParameterArray_GC2111_R6(393, 5))
                'Engine Speed
                .cbEngineSpeed.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(394)(3)), 176))
                'Teeth
                .udTeeth.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(395)(3) / ParameterArray_GC2111_R6(395, 5))
                'Under Speed Shutdown
                .chUSShut.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(396)(3))
                'Under Speed Shutdown Threshold in percentage of Nominal
                .udUSShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(397)(3) / ParameterArray_GC2111_R6(397, 5))
                'Under Speed Shutdown Delay
                .udUSShutDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(398)(3) / ParameterArray_GC2111_R6(398, 5))
                'Over Speed Shutdown Threshold in percentage of Nominal
                .udOSShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(399)(3) / ParameterArray_GC2111_R6(399, 5))
                'Over Speed Shutdown Delay
                .udOSShutDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(400)(3) / ParameterArray_GC2111_R6(400, 5))
                'Over Speed Level 2
                .udOvrSpdLmit2.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(401)(3) / ParameterArray_GC2111_R6(401, 5))
                'Low Battery Action
                .cbLowBatAction.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(402)(3)), 159))
                'Low Battery Voltage Threshold
                .udLowBatTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(403)(3) / ParameterArray_GC2111_R6(403, 5))
                'Low Battery Delay
                .udLowBatDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(404)(3) / ParameterArray_GC2111_R6(404, 5))
                'High Battery Action
                .cbHighBatAction.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(405)(3)), 159))
                'High Battery Voltage Threshold
                .udHighBatTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(406)(3) / ParameterArray_GC2111_R6(406, 5))
                'High Battery Delay
                .udHighBatDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(407)(3) / ParameterArray_GC2111_R6(407, 5))
                'Battery Charging System Supervision Enable
                .cbBattCharg.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(408)(3))
                'Charge Alternator Action
                .cbCAAction.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(409)(3)), 159))
                'Charge Alternator Failure Warning Threshold
                .udCAFailTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(410)(3) / ParameterArray_GC2111_R6(410, 5))
                'Charge Alternator Failure Warning Delay
                .udCADelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(411)(3) / ParameterArray_GC2111_R6(411, 5))
                'Pre-Heat Charge Alternator
                .chChargAlter.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(412)(3))
                'Pre-Heat Time
                .udPHTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(413)(3) / ParameterArray_GC2111_R6(413, 5))
                'Pre-Heat Use Engine Temperature
                .chPHTempEn.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(414)(3))
                'Pre-Heat Temperature
                .udPHTemp.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(415)(3) / ParameterArray_GC2111_R6(415, 5))
                'Ambient Temperature
                .chAmbienttemp.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(416)(3))
            End With

            'Service
            With frmMaintenance
                ' Holds the format settings used to parse the service due date built below. It is
                ' declared inside the With block, so it exists only while this block runs.
                Dim myDateFormatInfo As System.Globalization.DateTimeFormatInfo
                'Service Due Action
                .cbMnanceAction.SelectedItem = (GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(417)(3)), 155))
                'Service Hours Value
                .udMnanceHrsValue.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(418)(3) / ParameterArray_GC2111_R6(418, 5))
                Dim myDayVar As UInt16
                Dim myMonthVar As UInt16
                Dim myYearVar As UInt16
                Dim myMnanceDateStr As String

                myDayVar = Convert.ToUInt16(frmMain.FileSavingDataSet.Tables(0).Rows(419)(3))
                myMonthVar = Convert.ToUInt16(frmMain.FileSavingDataSet.Tables(0).Rows(420)(3))
                myYearVar = Convert.ToUInt16(frmMain.FileSavingDataSet.Tables(0).Rows(421)(3))

                ' Day, month and year come from rows 419, 420 and 421. Each is divided by its
                ' divisor, turned into text and joined with slashes, giving the day/month/year
                ' order that the pattern set below expects.
                myMnanceDateStr = CStr(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(419)(3) / ParameterArray_GC2111_R6(419, 5))) & "/" & CStr(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(420)(3) / ParameterArray_GC2111_R6(420, 5))) & "/" & CStr(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(421)(3) / ParameterArray_GC2111_R6(421, 5)))
                'Service Due Date
                myDateFormatInfo = New System.Globalization.DateTimeFormatInfo
                ' Because the short date pattern is set explicitly, the parse reads the day first
                ' rather than following the machine culture, which could otherwise swap day and
                ' month.
                myDateFormatInfo.ShortDatePattern = "dd/MM/yyyy"
                ' Uses a slash separator to match the text assembled above.
                myDateFormatInfo.DateSeparator = "/"
                ' A day and month that do not form a real date, such as day 31 in month 2, make
                ' this conversion throw, and the outer Catch turns that into False.
                .dpMnanceSerDueDate.Value = (System.Convert.ToDateTime(myMnanceDateStr, myDateFormatInfo))
            End With
            ' Holds the raw text of one name at a time inside the loop below.
            Dim myTempString As String = String.Empty
            ' Holds the column where the current name starts within its 20-character field.
            Dim myTempInteger As Integer
            Dim InputIterator As Integer

            myTempInteger = myTempString.Length / 2
            ' The eighteen names sit in rows 423 to 440 (421 + i + 2): index 0 is the first
            ' digital input name and index 17 is the profile id. Aux_Inputs_Strings must therefore
            ' have at least eighteen slots.
            For InputIterator = 0 To 17
                ' Each slot is reset to 20 spaces first, so nothing from a previous load or
                ' earlier name survives.
                Aux_Inputs_Strings(InputIterator) = "                    "
                ' ToString accepts any cell type. An empty or DBNull cell gives an empty string,
                ' which becomes 20 spaces and then trims to an empty text box.
                myTempString = frmMain.FileSavingDataSet.Tables(0).Rows(421 + (InputIterator + 2))(3).ToString()
                ' Takes half the name length. The / result is a Double rounded to Integer with
                ' ties to even, so lengths 3 and 5 both give 2 and length 7 gives 4.
                myTempInteger = myTempString.Length / 2
                ' This is the start index that roughly centres the name in the 20-column field; a
                ' name of length 4 gives 10 - 2 = 8.
                myTempInteger = 10 - myTempInteger
                ' Removing exactly as many spaces as the name is long keeps the field at 20
                ' characters after the insert. For a name of 21 characters the start is 0 and the
                ' removal runs past the end; for 22 or more the start is negative. In both cases
                ' Remove throws and the load returns False, so 20 characters is the longest name
                ' that fits.
                Aux_Inputs_Strings(InputIterator) = Aux_Inputs_Strings(InputIterator).ToString().Remove(myTempInteger, myTempString.Length)
                ' For example, a 4-character name ends up as 8 spaces, the name and 8 spaces, and
                ' a 5-character name as 8 spaces, the name and 7 spaces.
                Aux_Inputs_Strings(InputIterator) = Aux_Inputs_Strings(InputIterator).ToString().Insert(myTempInteger, myTempString)
            Next InputIterator

            'Write string
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings(0).ToString().TrimEnd()
            ' Only TrimEnd is applied, so each box keeps the leading spaces that centred its name.
            ' Indices 0 to 8 (rows 423 to 431) fill the nine digital input name boxes in the order
            ' listed here.
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings(1).ToString().TrimEnd()
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings(2).ToString().TrimEnd()
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings(3).ToString().TrimEnd()
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings(4).ToString().TrimEnd()
            DigitalInputs.tbDI2FName.Text = Aux_Inputs_Strings(5).ToString().TrimEnd()
            DigitalInputs.tbDI2GName.Text = Aux_Inputs_Strings(6).ToString().TrimEnd()
            DigitalInputs.tbDI2HName.Text = Aux_Inputs_Strings(7).ToString().TrimEnd()
            DigitalInputs.tbDI2IName.Text = Aux_Inputs_Strings(8).ToString().TrimEnd()

            ' Indices 9 to 16 (rows 432 to 439) name the sensor calibration inputs. The index on
            ' each line, not the control name, decides which row a box gets, so the S2 box at
            ' index 16 comes after the S4 box at 15.
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings(9).ToString().TrimEnd()
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings(10).ToString().TrimEnd()
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings(11).ToString().TrimEnd()
            InputSensorCalib.tbDIMName.Text = Aux_Inputs_Strings(12).ToString().TrimEnd()
            InputSensorCalib.tbDINName.Text = Aux_Inputs_Strings(13).ToString().TrimEnd()
            InputSensorCalib.tbDIOName.Text = Aux_Inputs_Strings(14).ToString().TrimEnd()
            InputSensorCalib.tbS4DigitalInputName.Text = Aux_Inputs_Strings(15).ToString().TrimEnd()
            InputSensorCalib.tbS2AuxName.Text = Aux_Inputs_Strings(16).ToString().TrimEnd()

            ' The last slot, row 440, becomes the profile id, with the same leading padding kept.
            frmModule.tbProfileId.Text = Aux_Inputs_Strings(17).ToString().TrimEnd()

            ' This is reached only after every control in every form above has been assigned.
            Return True
        Catch ex As Exception
            ' The exception is dropped here, so the caller sees only False and gets no indication
            ' of which row or control failed.
            Return False
        End Try

    End Function

End Module
