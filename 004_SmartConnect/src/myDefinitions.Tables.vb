Partial Public Class myDefinitions

#Region "Text tables"
    ' Lists that GetIntegerFromString and GetStringFromInteger reach by table id (ID_TABLES). An entry's
    ' position is the value stored in the parameter tables, so the order is fixed. Where a screen's combo
    ' box lists the same choices, the texts are the same, so that SelectedItem finds them.
    ' Table 2: from the designer lists of InputSensorCalib.cbDIF/G/HSource
    Public Shared Source() As String = {"Not used", "User configured", "Low fuel level switch",
        "Oil pressure switch", "High temp switch", "Water level switch", "Emergency stop", "Remote start",
        "Remote stop", "Simulate Start", "Simulate Stop", "Simulate Auto", "Close generator / open mains",
        "Close mains / open generator", "Simulate Mains"}
    ' Table 3: same choices as Source
    Public Shared Source1_2() As String = {"Not used", "User configured", "Low fuel level switch",
        "Oil pressure switch", "High temp switch", "Water level switch", "Emergency stop", "Remote start",
        "Remote stop", "Simulate Start", "Simulate Stop", "Simulate Auto", "Close generator / open mains",
        "Close mains / open generator", "Simulate Mains"}
    ' Table 4: same choices as Source
    Public Shared Source1_4() As String = {"Not used", "User configured", "Low fuel level switch",
        "Oil pressure switch", "High temp switch", "Water level switch", "Emergency stop", "Remote start",
        "Remote stop", "Simulate Start", "Simulate Stop", "Simulate Auto", "Close generator / open mains",
        "Close mains / open generator", "Simulate Mains"}
    ' Table 5: same choices as Source
    Public Shared Source1_5() As String = {"Not used", "User configured", "Low fuel level switch",
        "Oil pressure switch", "High temp switch", "Water level switch", "Emergency stop", "Remote start",
        "Remote stop", "Simulate Start", "Simulate Stop", "Simulate Auto", "Close generator / open mains",
        "Close mains / open generator", "Simulate Mains"}
    ' Table 6: the items of DigitalInputs.cbDIAActiv
    Public Shared Activation_Choices() As String = {"Never", "From Start", "From Monitoring On", "Always"}
    ' Table 7: the items of InputSensorCalib.cbAnaLOPSource
    Public Shared Sensor_Selection4() As String = {"Not used", "DIG IN F", "ANLG_IN LOP"}
    ' Table 8: the items of InputSensorCalib.cbEngTempSource
    Public Shared Sensor_Selection5() As String = {"Not used", "DIG IN G", "ANLG_IN Eng_Temp"}
    ' Table 9: the items of InputSensorCalib.cbAnaFLSSource
    Public Shared Sensor_Selection6() As String = {"Not used", "DIG IN H", "ANLG_IN Fuel_Level"}
    ' Table 10: the items of InputSensorCalib.cbAIDSource
    Public Shared Sensor_Selection7() As String = {"Paralleling Command", "Custom Alarm"}
    ' Table 11: from the 1_4 fuel level sensor row
    Public Shared Sensor_Selection8() As String = {"Not used", "DIG IN H", "Fuel Level sensor"}
    ' Table 12: from the 1_4 shelter sensor row
    Public Shared Sensor_Selection9() As String = {"Not used", "Shelter temperature Sensor"}
    ' Table 13: the items of InputSensorCalib.cbAIDPolarity
    Public Shared AnInpPolarity() As String = {"Activate Above Threshold", "Activate Below Threshold"}
    ' Table 14: from the output source list of the sibling GC12xx outputs screen
    Public Shared Output_Source() As String = {"Disable", "Audible alarm", "Battery over volts warning",
        "Battery under volts warning", "Charge alt shutdown", "Charge alt warning", "Close genset contactor",
        "Close mains contactor", "Mains failure", "Common alarm", "Common electrical trip", "Common shutdown",
        "Common warning", "Cooling down", "DIG IN A", "DIG IN B", "DIG IN C", "DIG IN D", "DIG IN E",
        "Digital Input F", "Digital Input G", "Digital Input F (Lube Oil Pressure)",
        "Digital Input G (Engine Temperature Sensor)", "Digital Input H (Fuel Level Sensor)", "Emergency stop",
        "Energise to stop", "Fail to start", "Fail to stop", "Fuel relay", "Generator available",
        "Generator over voltage shutdown", "Generator under voltage shutdown", "Generator over current",
        "High coolant temperature", "Low fuel level", "Low oil pressure", "Main high voltage", "Mains low voltage",
        "Oil pressure open circuit", "Open generator contactor", "Open mains contactor", "Over frequency shutdown",
        "Over speed shutdown", "Start relay", "Temperature sensor open circuit", "Under frequency shutdown",
        "Under speed shutdown", "Oil filter maintenance due", "Air filter maintenance due",
        "Fuel filter maintenance due", "Stop mode", "Auto mode", "Manual mode", "GSM reset", "Preheat output"}
    ' Table 15: same choices as Output_Source, with the "Preheat Output" spelling frmOutputs also tests
    Public Shared Output_Source1_1() As String = {"Disable", "Audible alarm", "Battery over volts warning",
        "Battery under volts warning", "Charge alt shutdown", "Charge alt warning", "Close genset contactor",
        "Close mains contactor", "Mains failure", "Common alarm", "Common electrical trip", "Common shutdown",
        "Common warning", "Cooling down", "DIG IN A", "DIG IN B", "DIG IN C", "DIG IN D", "DIG IN E",
        "Digital Input F", "Digital Input G", "Digital Input F (Lube Oil Pressure)",
        "Digital Input G (Engine Temperature Sensor)", "Digital Input H (Fuel Level Sensor)", "Emergency stop",
        "Energise to stop", "Fail to start", "Fail to stop", "Fuel relay", "Generator available",
        "Generator over voltage shutdown", "Generator under voltage shutdown", "Generator over current",
        "High coolant temperature", "Low fuel level", "Low oil pressure", "Main high voltage", "Mains low voltage",
        "Oil pressure open circuit", "Open generator contactor", "Open mains contactor", "Over frequency shutdown",
        "Over speed shutdown", "Start relay", "Temperature sensor open circuit", "Under frequency shutdown",
        "Under speed shutdown", "Oil filter maintenance due", "Air filter maintenance due",
        "Fuel filter maintenance due", "Stop mode", "Auto mode", "Manual mode", "GSM reset", "Preheat Output"}
    ' Table 16: same choices as Output_Source
    Public Shared Output_Source1_2() As String = {"Disable", "Audible alarm", "Battery over volts warning",
        "Battery under volts warning", "Charge alt shutdown", "Charge alt warning", "Close genset contactor",
        "Close mains contactor", "Mains failure", "Common alarm", "Common electrical trip", "Common shutdown",
        "Common warning", "Cooling down", "DIG IN A", "DIG IN B", "DIG IN C", "DIG IN D", "DIG IN E",
        "Digital Input F", "Digital Input G", "Digital Input F (Lube Oil Pressure)",
        "Digital Input G (Engine Temperature Sensor)", "Digital Input H (Fuel Level Sensor)", "Emergency stop",
        "Energise to stop", "Fail to start", "Fail to stop", "Fuel relay", "Generator available",
        "Generator over voltage shutdown", "Generator under voltage shutdown", "Generator over current",
        "High coolant temperature", "Low fuel level", "Low oil pressure", "Main high voltage", "Mains low voltage",
        "Oil pressure open circuit", "Open generator contactor", "Open mains contactor", "Over frequency shutdown",
        "Over speed shutdown", "Start relay", "Temperature sensor open circuit", "Under frequency shutdown",
        "Under speed shutdown", "Oil filter maintenance due", "Air filter maintenance due",
        "Fuel filter maintenance due", "Stop mode", "Auto mode", "Manual mode", "GSM reset", "Preheat output"}
    ' Table 17: same choices as Output_Source
    Public Shared Output_Source1_4() As String = {"Disable", "Audible alarm", "Battery over volts warning",
        "Battery under volts warning", "Charge alt shutdown", "Charge alt warning", "Close genset contactor",
        "Close mains contactor", "Mains failure", "Common alarm", "Common electrical trip", "Common shutdown",
        "Common warning", "Cooling down", "DIG IN A", "DIG IN B", "DIG IN C", "DIG IN D", "DIG IN E",
        "Digital Input F", "Digital Input G", "Digital Input F (Lube Oil Pressure)",
        "Digital Input G (Engine Temperature Sensor)", "Digital Input H (Fuel Level Sensor)", "Emergency stop",
        "Energise to stop", "Fail to start", "Fail to stop", "Fuel relay", "Generator available",
        "Generator over voltage shutdown", "Generator under voltage shutdown", "Generator over current",
        "High coolant temperature", "Low fuel level", "Low oil pressure", "Main high voltage", "Mains low voltage",
        "Oil pressure open circuit", "Open generator contactor", "Open mains contactor", "Over frequency shutdown",
        "Over speed shutdown", "Start relay", "Temperature sensor open circuit", "Under frequency shutdown",
        "Under speed shutdown", "Oil filter maintenance due", "Air filter maintenance due",
        "Fuel filter maintenance due", "Stop mode", "Auto mode", "Manual mode", "GSM reset", "Preheat output"}
    ' Table 18: from the EG1299 output source list
    Public Shared Output_Source1_5() As String = {"Disable", "Digital Input A", "Digital Input B", "Digital Input C",
        "Digital Input D", "Digital Input E", "Emergency Stop", "Over Speed", "Under Speed", "Engine Running",
        "Speed Sensor Loss", "Actuator Failure", "Common Alarm", "Common Warning", "Common Shutdown"}
    ' Table 19: the items of frmGenerator1.cbACSys, frmMains.cbMainsSys
    Public Shared AC_System() As String = {"1 Ph 2 Wire", "3 Ph 4 Wire"}
    ' Table 20: worked out from the table name; no screen lists it
    Public Shared Variable_Speed() As String = {"Disable", "Enable"}
    ' Table 21: worked out from the name and the default row and the languages the sibling program removes
    Public Shared Languages() As String = {"English", "Chinese"}
    ' Table 22: check boxes: 0 unchecked, 1 checked
    Public Shared Enable() As String = {"Disable", "Enable"}
    ' Table 23: the items of InputSensorCalib.cbLowAction
    Public Shared Warning1() As String = {"None", "Warning", "Shutdown"}
    ' Table 24: the items of DigitalInputs.cbDIAAction
    Public Shared Warning2() As String = {"None", "Warning", "Electrical Trip", "Shutdown"}
    ' Table 25: the items of frmMaintenance.cbAirAction
    Public Shared Warning3() As String = {"Notification", "Warning"}
    ' Table 26: the items of frmMains.cbPhaseRotAct
    Public Shared Warning4() As String = {"None", "Notification"}
    ' Table 27: worked out from the table name; no screen lists it
    Public Shared Warning5() As String = {"None", "Warning"}
    ' Table 28: worked out from the table name; no screen lists it
    Public Shared Warning6() As String = {"None", "Shutdown"}
    ' Table 29: the items of DigitalInputs.cbDIAPolarity
    Public Shared Activation_type() As String = {"Close to Activate", "Open to Activate"}
    ' Table 30: the items of frmOutputs.cbDOAPol
    Public Shared Active_state() As String = {"De-energise", "Energise"}
    ' Table 31: check boxes: 0 unchecked, 1 checked
    Public Shared Yes_No() As String = {"No", "Yes"}
    ' Table 32: the items of frmGenerator1.cbCTLoc
    Public Shared CT_Location() As String = {"Generator", "Load"}
    ' Table 33: worked out from the name and the default row "Stop"
    Public Shared Start_Mode() As String = {"Stop", "Manual", "Auto"}
    ' Table 34: the items of frmGenerator1.cbDGPhaseSeq, frmGovernor1.cbActDir
    Public Shared Direction() As String = {"Clockwise", "Anti clockwise"}
    ' Table 36: the items of frmEngine1.cbEGRinitState
    Public Shared Off_On_tabel() As String = {"Off", "On"}
    ' Table 37: the items of frmEngine1.cbEngineSpeed
    Public Shared Engine_Speed_Sense() As String = {"MPU", "Alternator frequency", "W-Point"}
    ' Table 38: the items of frmEngine1.cbEngineSpeed
    Public Shared Engine_Speed_SenseEG() As String = {"MPU", "Alternator frequency", "W-Point"}
    ' Table 39: from the texts Module1 and InitialiseControlsFromFile select and remove
    Public Shared Communication_Mode() As String = {"None", "MODBUS", "GSM"}
    ' Table 40: worked out from the name and the default row "9600"
    Public Shared MB_Baudrate() As String = {"1200", "2400", "4800", "9600", "19200", "38400", "57600", "115200"}
    ' Table 41: worked out from the name and the default row, paralleling enable parameter
    Public Shared Gov_Modes() As String = {"PID isochronous", "PID paralleling"}
    ' Table 42: same choices as Gov_Modes
    Public Shared Gov_Modes_1_2() As String = {"PID isochronous", "PID paralleling"}
    ' Table 43: worked out from the name and the default row "Variable"
    Public Shared EG_Gov_Mode() As String = {"Fixed", "Variable"}
    ' Table 44: same choices as Gov_Modes
    Public Shared Gov_Modes_Universal() As String = {"PID isochronous", "PID paralleling"}
    ' Table 45: the items of frmGovernor1.cbSetSpeedSel
    Public Shared Set_Point_Selection() As String = {"Isochronous", "Paralleling ", "Droop"}
    ' Table 46: same choices as Start_Mode
    Public Shared Power_On_Modes_1_2() As String = {"Stop", "Manual", "Auto"}
    ' Table 47: the items of frmGenerator1.cbACSys
    Public Shared AC_System_1_2() As String = {"1 Ph 2 Wire", "3 Ph 4 Wire"}
    ' Table 48: worked out from the name and the default row "OFF Time First"
    Public Shared StartSeq() As String = {"OFF Time First", "ON Time First"}
    ' Table 49: the items of frmGovernor1.cbSetSpeedSel
    Public Shared Set_Point_SelectionEG() As String = {"Isochronous", "Paralleling ", "Droop"}
    ' Table 50: worked out from the name and the default row "None"
    Public Shared Parity_Bit() As String = {"None", "Odd", "Even"}
    ' Table 51: worked out from the name and the default row "Monday"
    Public Shared Week_Days() As String = {"Sunday", "Monday", "Tuesday", "Wednesday", "Thursday", "Friday",
        "Saturday"}
    ' Table 52: worked out from the name and the default row "Monthly"
    Public Shared Scheduler_Occurance() As String = {"Daily", "Weekly", "Monthly"}

    ''' <summary>
    ''' Ten auxiliary input names of 20 characters each, sent to and read from the device (AUX_STRINGS_PER_PROFILE).
    ''' The reader overwrites them character by character, so each entry starts as 20 blanks.
    ''' </summary>
    Public Shared Aux_Inputs_Strings() As String = {"                    ", "                    ",
        "                    ", "                    ", "                    ", "                    ",
        "                    ", "                    ", "                    ", "                    "}
#End Region

#Region "Event log texts"
    ''' <summary>Event type byte of a log record: the action the controller took (as the Warning2 actions) or a notice.</summary>
    Public Shared Event_Type() As String = {"None", "Warning", "Electrical Trip", "Shutdown", "Notification"}
    ''' <summary>Event id texts of set 10 (GC1201/02/03 V1.0); the same codes as Event_descrition_1_03.</summary>
    Public Shared Event_descrition_1_0() As String = {"No Alarm", "Low Oil Pressure", "Fuel level",
        "High Water Temp", "Radiator Water Level", "Over Speed", "Under Speed", "Over Volt", "Under Volt",
        "Over Frequency", "Under Frequency", "Emergency Stop", "Charge Fail", "Battery Over Volt",
        "Battery Under Volt", "Over Current", "Air Filt Maintainance", "Oil Filt Maintainance",
        "Diesel Filt Maintainance", "Over Load", "Auxilary Input A", "Auxilary Input B", "Auxilary Input C",
        "Auxilary Input D", "Auxilary Input E", "Auxilary Input F", "Auxilary Input G", "Fail To Stop", "Fuel Theft",
        "Phase Rotation", "MPU Loss", "Fail To Start", "Oil Pressure Ckt Open", "Engine Temp Ckt Open",
        "Unbalanced Load", "Engine Start", "Engine Stop"}
    ''' <summary>Event id texts of set 11 (GC1211/12): the codes of set 10, then the inputs and mains checks this set adds.</summary>
    Public Shared Event_descrition_1_1() As String = {"No Alarm", "Low Oil Pressure", "Fuel level",
        "High Water Temp", "Radiator Water Level", "Over Speed", "Under Speed", "Over Volt", "Under Volt",
        "Over Frequency", "Under Frequency", "Emergency Stop", "Charge Fail", "Battery Over Volt",
        "Battery Under Volt", "Over Current", "Air Filt Maintainance", "Oil Filt Maintainance",
        "Diesel Filt Maintainance", "Over Load", "Auxilary Input A", "Auxilary Input B", "Auxilary Input C",
        "Auxilary Input D", "Auxilary Input E", "Auxilary Input F", "Auxilary Input G", "Fail To Stop", "Fuel Theft",
        "Phase Rotation", "MPU Loss", "Fail To Start", "Oil Pressure Ckt Open", "Engine Temp Ckt Open",
        "Unbalanced Load", "Engine Start", "Engine Stop", "Auxilary Input H", "Auxilary Analog Input",
        "Mains Under Volt", "Mains Over Volt", "Mains Under Frequency", "Mains Over Frequency",
        "Mains Phase Rotation", "DG Phase Rotation"}
#End Region

#Region "Parameter tables"
    ''' <summary>
    ''' Parameter table of GC1201/02/03 V1.0 (sets 10 and 102): one row per ID_CALIB_DATA member, columns as in
    ''' ID_CALIB_COLUMNS (value, display value, min, max, increment, scale, unit, levels 0-2, password
    ''' level). Value rows hold the defaults of the set's default table, raw (times the scale).
    ''' </summary>
    Public Shared Parameter_array(ID_CALIB_DATA.ID_CALIB_PARAM_LAST - 1, ID_CALIB_COLUMNS.ID_CALIB_COL_LAST - 1) As Integer

    ''' <summary>
    ''' Parameter table of GC901 (set 101): one row per ID_CALIB_DATA_1_01 member, columns as in
    ''' ID_CALIB_COLUMNS (value, display value, min, max, increment, scale, unit, levels 0-2, password
    ''' level). Value rows hold the defaults of the set's default table, raw (times the scale).
    ''' </summary>
    Public Shared Parameter_array_1_01(ID_CALIB_DATA_1_01.ID_CALIB_PARAM_LAST - 1, ID_CALIB_COLUMNS.ID_CALIB_COL_LAST - 1) As Integer

    ''' <summary>
    ''' Parameter table of GC1211/12 (sets 11 and 112): one row per ID_CALIB_DATA_1_1 member, columns as in
    ''' ID_CALIB_COLUMNS (value, display value, min, max, increment, scale, unit, levels 0-2, password
    ''' level). Value rows hold the defaults of the set's default table, raw (times the scale).
    ''' </summary>
    Public Shared Parameter_array_1_1(ID_CALIB_DATA_1_1.ID_CALIB_PARAM_LAST - 1, ID_CALIB_COLUMNS.ID_CALIB_COL_LAST - 1) As Integer

    ''' <summary>
    ''' Parameter table of GC 1200 (set 12): one row per ID_CALIB_DATA_1_2 member, columns as in
    ''' ID_CALIB_COLUMNS (value, display value, min, max, increment, scale, unit, levels 0-2, password
    ''' level). Value rows hold the defaults of the set's default table, raw (times the scale).
    ''' </summary>
    Public Shared Parameter_array_1_2(ID_CALIB_DATA_1_2.ID_CALIB_PARAM_LAST - 1, ID_CALIB_COLUMNS.ID_CALIB_COL_LAST - 1) As Integer

    ''' <summary>
    ''' Parameter table of layout 1.4: one row per ID_CALIB_DATA_1_4 member, columns as in
    ''' ID_CALIB_COLUMNS (value, display value, min, max, increment, scale, unit, levels 0-2, password
    ''' level). Value rows hold the defaults of the set's default table, raw (times the scale).
    ''' </summary>
    Public Shared Parameter_array_1_4(ID_CALIB_DATA_1_4.ID_CALIB_PARAM_LAST - 1, ID_CALIB_COLUMNS.ID_CALIB_COL_LAST - 1) As Integer

    ''' <summary>
    ''' Parameter table of EG1299 (set 15): one row per ID_CALIB_DATA_1_5 member, columns as in
    ''' ID_CALIB_COLUMNS (value, display value, min, max, increment, scale, unit, levels 0-2, password
    ''' level). Value rows hold the defaults of the set's default table, raw (times the scale).
    ''' </summary>
    Public Shared Parameter_array_1_5(ID_CALIB_DATA_1_5.ID_CALIB_PARAM_LAST - 1, ID_CALIB_COLUMNS.ID_CALIB_COL_LAST - 1) As Integer

    ''' <summary>
    ''' Parameter table of GC1121 (set 16): one row per ID_CALIB_DATA_1_6 member, columns as in
    ''' ID_CALIB_COLUMNS (value, display value, min, max, increment, scale, unit, levels 0-2, password
    ''' level). Value rows hold the defaults of the set's default table, raw (times the scale).
    ''' </summary>
    Public Shared Parameter_array_1_6(ID_CALIB_DATA_1_6.ID_CALIB_PARAM_LAST - 1, ID_CALIB_COLUMNS.ID_CALIB_COL_LAST - 1) As Integer

    ''' <summary>
    ''' Parameter table of layout 2.4: one row per ID_CALIB_DATA_2_4 member, columns as in
    ''' ID_CALIB_COLUMNS (value, display value, min, max, increment, scale, unit, levels 0-2, password
    ''' level). Value rows hold the defaults of the set's default table, raw (times the scale).
    ''' </summary>
    Public Shared Parameter_array_2_4(ID_CALIB_DATA_2_4.ID_CALIB_PARAM_LAST - 1, ID_CALIB_COLUMNS.ID_CALIB_COL_LAST - 1) As Integer

#End Region
End Class
