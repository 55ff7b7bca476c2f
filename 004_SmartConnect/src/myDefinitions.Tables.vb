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
    Public Shared Parameter_array(,) As Integer = {{0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0},                 ' 0 ID_DISPLAY_0
        {0, 0, 0, 2, 1, 1, 0, 0, 0, 1, 0},                 ' 1 ID_DISPLAY_1
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 2, 0},                 ' 2 ID_DISPLAY_2
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 3, 0},                 ' 3 ID_GSM_EN
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 4, 0},                 ' 4 ID_EXT_EVENT_LOG
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 5, 0},                 ' 5 ID_DEEP_SLEEP_ENABLE
        {50, 50, 0, 100, 1, 1, 1, 0, 1, 0, 0},             ' 6 ID_DISPLAY_4
        {1, 1, 0, 1, 1, 1, 0, 0, 1, 1, 0},                 ' 7 ID_DISPLAY_5
        {2, 2, 0, 2, 1, 1, 0, 1, 0, 0, 0},                 ' 8 ID_LOP_ACTION
        {20, 20, 0, 50, 1, 10, 4, 1, 0, 1, 0},             ' 9 ID_LOP_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 1, 0, 2, 0},                 ' 10 ID_LOP_OC_EN
        {2, 2, 0, 2, 1, 1, 0, 1, 1, 0, 0},                 ' 11 ID_HWT_ACTION
        {110, 110, 25, 250, 1, 1, 5, 1, 1, 1, 0},          ' 12 ID_HWT_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 1, 1, 2, 0},                 ' 13 ID_HWT_OC_EN
        {2, 2, 0, 2, 1, 1, 0, 1, 2, 0, 0},                 ' 14 ID_LFL_ACTION
        {10, 10, 0, 80, 1, 1, 1, 1, 2, 1, 0},              ' 15 ID_LFL_THRESHOLD
        {100, 100, 0, 500, 10, 1, 10, 1, 2, 2, 0},         ' 16 ID_GEN_TANK_SIZE
        {1, 1, 0, 1, 1, 1, 0, 1, 2, 3, 0},                 ' 17 ID_FUEL_THEFT_ALARM_EN
        {2, 2, 0, 2, 1, 1, 0, 1, 3, 0, 0},                 ' 18 ID_LWL_ACTION
        {0, 0, 0, 14, 1, 1, 0, 1, 4, 0, 0},                ' 19 ID_DIG_IN_A_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 1, 4, 1, 0},                 ' 20 ID_DIG_IN_A_POLARITY
        {3, 3, 0, 3, 1, 1, 0, 1, 4, 2, 0},                 ' 21 ID_DIG_IN_A_ACTION
        {2, 2, 0, 3, 1, 1, 0, 1, 4, 3, 0},                 ' 22 ID_DIG_IN_A_ACTIVATION
        {1, 1, 0, 60, 1, 1, 6, 1, 4, 4, 0},                ' 23 ID_DIG_IN_A_DELAY
        {0, 0, 0, 14, 1, 1, 0, 1, 5, 0, 0},                ' 24 ID_DIG_IN_B_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 1, 5, 1, 0},                 ' 25 ID_DIG_IN_B_POLARITY
        {3, 3, 0, 3, 1, 1, 0, 1, 5, 2, 0},                 ' 26 ID_DIG_IN_B_ACTION
        {2, 2, 0, 3, 1, 1, 0, 1, 5, 3, 0},                 ' 27 ID_DIG_IN_B_ACTIVATION
        {1, 1, 0, 60, 1, 1, 6, 1, 5, 4, 0},                ' 28 ID_DIG_IN_B_DELAY
        {0, 0, 0, 14, 1, 1, 0, 1, 6, 0, 0},                ' 29 ID_DIG_IN_C_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 1, 6, 1, 0},                 ' 30 ID_DIG_IN_C_POLARITY
        {3, 3, 0, 3, 1, 1, 0, 1, 6, 2, 0},                 ' 31 ID_DIG_IN_C_ACTION
        {2, 2, 0, 3, 1, 1, 0, 1, 6, 3, 0},                 ' 32 ID_DIG_IN_C_ACTIVATION
        {1, 1, 0, 60, 1, 1, 6, 1, 6, 4, 0},                ' 33 ID_DIG_IN_C_DELAY
        {0, 0, 0, 14, 1, 1, 0, 1, 7, 0, 0},                ' 34 ID_DIG_IN_D_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 1, 7, 1, 0},                 ' 35 ID_DIG_IN_D_POLARITY
        {3, 3, 0, 3, 1, 1, 0, 1, 7, 2, 0},                 ' 36 ID_DIG_IN_D_ACTION
        {2, 2, 0, 3, 1, 1, 0, 1, 7, 3, 0},                 ' 37 ID_DIG_IN_D_ACTIVATION
        {1, 1, 0, 60, 1, 1, 6, 1, 7, 4, 0},                ' 38 ID_DIG_IN_D_DELAY
        {0, 0, 0, 14, 1, 1, 0, 1, 8, 0, 0},                ' 39 ID_DIG_IN_E_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 1, 8, 1, 0},                 ' 40 ID_DIG_IN_E_POLARITY
        {3, 3, 0, 3, 1, 1, 0, 1, 8, 2, 0},                 ' 41 ID_DIG_IN_E_ACTION
        {2, 2, 0, 3, 1, 1, 0, 1, 8, 3, 0},                 ' 42 ID_DIG_IN_E_ACTIVATION
        {1, 1, 0, 60, 1, 1, 6, 1, 8, 4, 0},                ' 43 ID_DIG_IN_E_DELAY
        {2, 2, 0, 2, 1, 1, 0, 1, 9, 0, 0},                 ' 44 ID_AN_IN_A_SENSOR
        {0, 0, 0, 14, 1, 1, 0, 1, 10, 0, 0},               ' 45 ID_DIG_IN_F_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 1, 10, 1, 0},                ' 46 ID_DIG_IN_F_POLARITY
        {3, 3, 0, 3, 1, 1, 0, 1, 10, 2, 0},                ' 47 ID_DIG_IN_F_ACTION
        {2, 2, 0, 3, 1, 1, 0, 1, 10, 3, 0},                ' 48 ID_DIG_IN_F_ACTIVATION
        {1, 1, 0, 60, 1, 1, 6, 1, 10, 4, 0},               ' 49 ID_DIG_IN_F_DELAY
        {2, 2, 0, 2, 1, 1, 0, 1, 11, 0, 0},                ' 50 ID_AN_IN_B_SENSOR
        {0, 0, 0, 14, 1, 1, 0, 1, 12, 0, 0},               ' 51 ID_DIG_IN_G_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 1, 12, 1, 0},                ' 52 ID_DIG_IN_G_POLARITY
        {3, 3, 0, 3, 1, 1, 0, 1, 12, 2, 0},                ' 53 ID_DIG_IN_G_ACTION
        {2, 2, 0, 3, 1, 1, 0, 1, 12, 3, 0},                ' 54 ID_DIG_IN_G_ACTIVATION
        {1, 1, 0, 60, 1, 1, 6, 1, 12, 4, 0},               ' 55 ID_DIG_IN_G_DELAY
        {2, 2, 0, 2, 1, 1, 0, 1, 13, 0, 0},                ' 56 ID_AN_IN_C_SENSOR
        {0, 0, 0, 14, 1, 1, 0, 1, 14, 0, 0},               ' 57 ID_DIG_IN_H_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 1, 14, 1, 0},                ' 58 ID_DIG_IN_H_POLARITY
        {3, 3, 0, 3, 1, 1, 0, 1, 14, 2, 0},                ' 59 ID_DIG_IN_H_ACTION
        {2, 2, 0, 3, 1, 1, 0, 1, 14, 3, 0},                ' 60 ID_DIG_IN_H_ACTIVATION
        {1, 1, 0, 60, 1, 1, 6, 1, 14, 4, 0},               ' 61 ID_DIG_IN_H_DELAY
        {10, 10, 0, 1000, 1, 1, 7, 1, 15, 0, 0},           ' 62 ID_CUST_SENS_1_R1
        {0, 0, 0, 100, 1, 10, 4, 1, 15, 1, 0},             ' 63 ID_CUST_SENS_1_V1
        {30, 30, 0, 1000, 1, 1, 7, 1, 15, 2, 0},           ' 64 ID_CUST_SENS_1_R2
        {10, 10, 0, 100, 1, 10, 4, 1, 15, 3, 0},           ' 65 ID_CUST_SENS_1_V2
        {48, 48, 0, 1000, 1, 1, 7, 1, 15, 4, 0},           ' 66 ID_CUST_SENS_1_R3
        {20, 20, 0, 100, 1, 10, 4, 1, 15, 5, 0},           ' 67 ID_CUST_SENS_1_V3
        {64, 64, 0, 1000, 1, 1, 7, 1, 15, 6, 0},           ' 68 ID_CUST_SENS_1_R4
        {30, 30, 0, 100, 1, 10, 4, 1, 15, 7, 0},           ' 69 ID_CUST_SENS_1_V4
        {80, 80, 0, 1000, 1, 1, 7, 1, 15, 8, 0},           ' 70 ID_CUST_SENS_1_R5
        {40, 40, 0, 100, 1, 10, 4, 1, 15, 9, 0},           ' 71 ID_CUST_SENS_1_V5
        {96, 96, 0, 1000, 1, 1, 7, 1, 15, 10, 0},          ' 72 ID_CUST_SENS_1_R6
        {50, 50, 0, 100, 1, 10, 4, 1, 15, 11, 0},          ' 73 ID_CUST_SENS_1_V6
        {96, 96, 0, 1000, 1, 1, 7, 1, 15, 12, 0},          ' 74 ID_CUST_SENS_1_R7
        {50, 50, 0, 100, 1, 10, 4, 1, 15, 13, 0},          ' 75 ID_CUST_SENS_1_V7
        {96, 96, 0, 1000, 1, 1, 7, 1, 15, 14, 0},          ' 76 ID_CUST_SENS_1_R8
        {50, 50, 0, 100, 1, 10, 4, 1, 15, 15, 0},          ' 77 ID_CUST_SENS_1_V8
        {96, 96, 0, 1000, 1, 1, 7, 1, 15, 16, 0},          ' 78 ID_CUST_SENS_1_R9
        {50, 50, 0, 100, 1, 10, 4, 1, 15, 17, 0},          ' 79 ID_CUST_SENS_1_V9
        {96, 96, 0, 1000, 1, 1, 7, 1, 15, 18, 0},          ' 80 ID_CUST_SENS_1_R10
        {50, 50, 0, 100, 1, 10, 4, 1, 15, 19, 0},          ' 81 ID_CUST_SENS_1_V10
        {35, 35, 0, 1000, 1, 1, 7, 1, 16, 0, 0},           ' 82 ID_CUST_SENS_2_R1
        {125, 125, 25, 150, 1, 1, 5, 1, 16, 1, 0},         ' 83 ID_CUST_SENS_2_V1
        {50, 50, 0, 1000, 1, 1, 7, 1, 16, 2, 0},           ' 84 ID_CUST_SENS_2_R2
        {110, 110, 25, 150, 1, 1, 5, 1, 16, 3, 0},         ' 85 ID_CUST_SENS_2_V2
        {70, 70, 0, 1000, 1, 1, 7, 1, 16, 4, 0},           ' 86 ID_CUST_SENS_2_R3
        {100, 100, 25, 150, 1, 1, 5, 1, 16, 5, 0},         ' 87 ID_CUST_SENS_2_V3
        {93, 93, 0, 1000, 1, 1, 7, 1, 16, 6, 0},           ' 88 ID_CUST_SENS_2_R4
        {90, 90, 25, 150, 1, 1, 5, 1, 16, 7, 0},           ' 89 ID_CUST_SENS_2_V4
        {120, 120, 0, 1000, 1, 1, 7, 1, 16, 8, 0},         ' 90 ID_CUST_SENS_2_R5
        {85, 85, 25, 150, 1, 1, 5, 1, 16, 9, 0},           ' 91 ID_CUST_SENS_2_V5
        {220, 220, 0, 1000, 1, 1, 7, 1, 16, 10, 0},        ' 92 ID_CUST_SENS_2_R6
        {65, 65, 25, 150, 1, 1, 5, 1, 16, 11, 0},          ' 93 ID_CUST_SENS_2_V6
        {458, 458, 0, 1000, 1, 1, 7, 1, 16, 12, 0},        ' 94 ID_CUST_SENS_2_R7
        {45, 45, 25, 150, 1, 1, 5, 1, 16, 13, 0},          ' 95 ID_CUST_SENS_2_V7
        {700, 700, 0, 1000, 1, 1, 7, 1, 16, 14, 0},        ' 96 ID_CUST_SENS_2_R8
        {35, 35, 25, 150, 1, 1, 5, 1, 16, 15, 0},          ' 97 ID_CUST_SENS_2_V8
        {850, 850, 0, 1000, 1, 1, 7, 1, 16, 16, 0},        ' 98 ID_CUST_SENS_2_R9
        {30, 30, 25, 150, 1, 1, 5, 1, 16, 17, 0},          ' 99 ID_CUST_SENS_2_V9
        {1000, 1000, 0, 1000, 1, 1, 7, 1, 16, 18, 0},      ' 100 ID_CUST_SENS_2_R10
        {25, 25, 25, 150, 1, 1, 5, 1, 16, 19, 0},          ' 101 ID_CUST_SENS_2_V10
        {14, 14, 0, 1000, 1, 1, 7, 1, 17, 0, 0},           ' 102 ID_CUST_SENS_3_R1
        {0, 0, 0, 100, 1, 1, 1, 1, 17, 1, 0},              ' 103 ID_CUST_SENS_3_V1
        {22, 22, 0, 1000, 1, 1, 7, 1, 17, 2, 0},           ' 104 ID_CUST_SENS_3_R2
        {10, 10, 0, 100, 1, 1, 1, 1, 17, 3, 0},            ' 105 ID_CUST_SENS_3_V2
        {37, 37, 0, 1000, 1, 1, 7, 1, 17, 4, 0},           ' 106 ID_CUST_SENS_3_R3
        {20, 20, 0, 100, 1, 1, 1, 1, 17, 5, 0},            ' 107 ID_CUST_SENS_3_V3
        {74, 74, 0, 1000, 1, 1, 7, 1, 17, 6, 0},           ' 108 ID_CUST_SENS_3_R4
        {30, 30, 0, 100, 1, 1, 1, 1, 17, 7, 0},            ' 109 ID_CUST_SENS_3_V4
        {110, 110, 0, 1000, 1, 1, 7, 1, 17, 8, 0},         ' 110 ID_CUST_SENS_3_R5
        {40, 40, 0, 100, 1, 1, 1, 1, 17, 9, 0},            ' 111 ID_CUST_SENS_3_V5
        {139, 139, 0, 1000, 1, 1, 7, 1, 17, 10, 0},        ' 112 ID_CUST_SENS_3_R6
        {50, 50, 0, 100, 1, 1, 1, 1, 17, 11, 0},           ' 113 ID_CUST_SENS_3_V6
        {159, 159, 0, 1000, 1, 1, 7, 1, 17, 12, 0},        ' 114 ID_CUST_SENS_3_R7
        {60, 60, 0, 100, 1, 1, 1, 1, 17, 13, 0},           ' 115 ID_CUST_SENS_3_V7
        {171, 171, 0, 1000, 1, 1, 7, 1, 17, 14, 0},        ' 116 ID_CUST_SENS_3_R8
        {70, 70, 0, 100, 1, 1, 1, 1, 17, 15, 0},           ' 117 ID_CUST_SENS_3_V8
        {174, 174, 0, 1000, 1, 1, 7, 1, 17, 16, 0},        ' 118 ID_CUST_SENS_3_R9
        {80, 80, 0, 100, 1, 1, 1, 1, 17, 17, 0},           ' 119 ID_CUST_SENS_3_V9
        {184, 184, 0, 1000, 1, 1, 7, 1, 17, 18, 0},        ' 120 ID_CUST_SENS_3_R10
        {100, 100, 0, 100, 1, 1, 1, 1, 17, 19, 0},         ' 121 ID_CUST_SENS_3_V10
        {0, 0, 0, 54, 1, 1, 0, 2, 0, 0, 0},                ' 122 ID_OUT_A_SOURCE
        {1, 1, 0, 1, 1, 1, 0, 2, 0, 1, 0},                 ' 123 ID_OUT_A_POLARITY
        {0, 0, 0, 54, 1, 1, 0, 2, 1, 0, 0},                ' 124 ID_OUT_B_SOURCE
        {1, 1, 0, 1, 1, 1, 0, 2, 1, 1, 0},                 ' 125 ID_OUT_B_POLARITY
        {0, 0, 0, 54, 1, 1, 0, 2, 2, 0, 0},                ' 126 ID_OUT_C_SOURCE
        {1, 1, 0, 1, 1, 1, 0, 2, 2, 1, 0},                 ' 127 ID_OUT_C_POLARITY
        {0, 0, 0, 54, 1, 1, 0, 2, 3, 0, 0},                ' 128 ID_OUT_D_SOURCE
        {1, 1, 0, 1, 1, 1, 0, 2, 3, 1, 0},                 ' 129 ID_OUT_D_POLARITY
        {0, 0, 0, 54, 1, 1, 0, 2, 4, 0, 0},                ' 130 ID_OUT_E_SOURCE
        {1, 1, 0, 1, 1, 1, 0, 2, 4, 1, 0},                 ' 131 ID_OUT_E_POLARITY
        {0, 0, 0, 54, 1, 1, 0, 2, 5, 0, 0},                ' 132 ID_OUT_F_SOURCE
        {1, 1, 0, 1, 1, 1, 0, 2, 5, 1, 0},                 ' 133 ID_OUT_F_POLARITY
        {5, 5, 0, 15, 1, 1, 6, 3, 0, 0, 0},                ' 134 ID_TMR_OF_CRANKING
        {5, 5, 0, 60, 1, 1, 6, 3, 0, 1, 0},                ' 135 ID_TMR_OF_CRANK_REST
        {10, 10, 0, 60, 1, 1, 6, 3, 1, 0, 0},              ' 136 ID_TMR_OF_MON_ON
        {2, 2, 0, 30, 1, 1, 6, 3, 1, 1, 0},                ' 137 ID_MON_COUNT_MAINS
        {3, 3, 0, 30, 1, 1, 6, 3, 1, 2, 0},                ' 138 ID_MON_COUNT_DG
        {5, 5, 0, 30, 1, 1, 6, 3, 2, 0, 0},                ' 139 ID_TMR_OF_START
        {5, 5, 0, 600, 1, 1, 6, 3, 2, 1, 0},               ' 140 ID_TMR_OF_RETURN
        {5, 5, 0, 300, 1, 1, 6, 3, 2, 2, 0},               ' 141 ID_TMR_OF_COOLING
        {5, 5, 0, 120, 1, 1, 6, 3, 2, 3, 0},               ' 142 ID_TMR_OF_STOP_HOLD
        {5, 5, 0, 120, 1, 1, 6, 3, 2, 4, 0},               ' 143 ID_TMR_OF_FAIL_TO_STOP
        {5, 5, 0, 60, 1, 1, 6, 3, 2, 5, 0},                ' 144 ID_TMR_OF_TRANSFER
        {30, 30, 0, 1800, 1, 1, 6, 3, 3, 0, 0},            ' 145 ID_TMR_OF_POWER_SAVE
        {5, 5, 0, 1800, 1, 1, 6, 3, 3, 1, 0},              ' 146 ID_TMR_OF_PAGE
        {60, 60, 5, 1800, 1, 1, 6, 3, 3, 2, 0},            ' 147 ID_TMR_OF_DEEP_SLEEP
        {1, 1, 0, 1, 1, 1, 0, 4, 0, 0, 0},                 ' 148 ID_ALT_TYPE
        {1, 1, 0, 3, 1, 1, 0, 4, 0, 1, 0},                 ' 149 ID_ALT_POLES
        {0, 0, 0, 1, 1, 1, 0, 4, 0, 2, 0},                 ' 150 ID_ALT_SYSTEM
        {200, 200, 90, 250, 1, 1, 2, 4, 0, 3, 0},          ' 151 ID_ALT_LOADING_VOLT
        {50, 50, 40, 65, 1, 1, 8, 4, 0, 4, 0},             ' 152 ID_ALT_LOADING_FREQ
        {0, 0, 0, 1, 1, 1, 0, 4, 0, 5, 0},                 ' 153 ID_ALT_PHASE_DIR
        {0, 0, 0, 1, 1, 1, 0, 4, 0, 6, 0},                 ' 154 ID_PH_ROT_ALARM_EN
        {1, 1, 0, 1, 1, 1, 0, 4, 1, 0, 0},                 ' 155 ID_UV_SHUT_EN
        {180, 180, 0, 400, 1, 1, 2, 4, 1, 1, 0},           ' 156 ID_UV_SHUT_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 4, 1, 2, 0},                 ' 157 ID_UV_WARN_EN
        {180, 180, 0, 400, 1, 1, 2, 4, 1, 3, 0},           ' 158 ID_UV_WARN_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 4, 1, 4, 0},                 ' 159 ID_OV_SHUT_EN
        {260, 260, 0, 800, 1, 1, 2, 4, 1, 5, 0},           ' 160 ID_OV_SHUT_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 4, 1, 6, 0},                 ' 161 ID_OV_WARN_EN
        {260, 260, 0, 800, 1, 1, 2, 4, 1, 7, 0},           ' 162 ID_OV_WARN_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 4, 2, 0, 0},                 ' 163 ID_UF_SHUT_EN
        {45, 45, 0, 60, 1, 1, 8, 4, 2, 1, 0},              ' 164 ID_UF_SHUT_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 4, 2, 2, 0},                 ' 165 ID_UF_WARN_EN
        {45, 45, 0, 60, 1, 1, 8, 4, 2, 3, 0},              ' 166 ID_UF_WARN_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 4, 2, 4, 0},                 ' 167 ID_OF_SHUT_EN
        {55, 55, 25, 70, 1, 1, 8, 4, 2, 5, 0},             ' 168 ID_OF_SHUT_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 4, 2, 6, 0},                 ' 169 ID_OF_WARN_EN
        {55, 55, 25, 70, 1, 1, 8, 4, 2, 7, 0},             ' 170 ID_OF_WARN_THRESHOLD
        {200, 200, 0, 8000, 1, 1, 0, 4, 3, 0, 0},          ' 171 ID_CM_CR_PRIM
        {66, 66, 0, 8000, 1, 1, 3, 4, 3, 1, 0},            ' 172 ID_CM_OC_RATING
        {120, 120, 50, 130, 1, 1, 1, 4, 3, 2, 0},          ' 173 ID_CM_OC_THRESHOLD
        {10, 10, 0, 600, 1, 1, 6, 4, 3, 3, 0},             ' 174 ID_CM_OC_DELAY
        {3, 3, 0, 3, 1, 1, 0, 4, 3, 4, 0},                 ' 175 ID_CM_OC_ACTION
        {0, 0, 0, 1, 1, 1, 0, 4, 3, 5, 0},                 ' 176 ID_CM_CT_LOC
        {40, 40, 0, 800, 1, 1, 11, 4, 4, 0, 0},            ' 177 ID_LM_RATING
        {110, 110, 50, 130, 1, 1, 1, 4, 4, 1, 0},          ' 178 ID_LM_THRESHOLD
        {30, 30, 0, 600, 1, 1, 6, 4, 4, 2, 0},             ' 179 ID_LM_DELAY
        {2, 2, 0, 2, 1, 1, 0, 4, 4, 3, 0},                 ' 180 ID_LM_ACTION
        {1, 1, 0, 1, 1, 1, 0, 5, 0, 0, 0},                 ' 181 ID_MAIN_EN
        {200, 200, 0, 250, 1, 1, 2, 5, 0, 1, 0},           ' 182 ID_MAINS_UV_THRESHOLD
        {260, 260, 120, 400, 1, 1, 2, 5, 0, 2, 0},         ' 183 ID_MAINS_OV_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 5, 0, 3, 0},                 ' 184 ID_MAINS_SYSTEM
        {3, 3, 1, 9, 1, 1, 0, 6, 0, 0, 0},                 ' 185 ID_START_ATTEMPTS
        {1, 1, 0, 1, 1, 1, 0, 6, 0, 1, 0},                 ' 186 ID_START_USE_LOP
        {40, 40, 5, 50, 1, 10, 4, 6, 0, 2, 0},             ' 187 ID_START_LOP_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 6, 0, 3, 0},                 ' 188 ID_START_LOP_AT_CRANK
        {1, 1, 0, 1, 1, 1, 0, 6, 0, 4, 0},                 ' 189 ID_START_USE_LLOP
        {30, 30, 0, 30, 1, 10, 6, 6, 0, 5, 0},             ' 190 ID_START_LLOP_DELAY
        {20, 20, 0, 30, 1, 1, 8, 6, 0, 6, 0},              ' 191 ID_START_DISCONN_FREQ
        {600, 600, 0, 1300, 1, 1, 9, 6, 0, 7, 0},          ' 192 ID_START_DISCONN_RPM
        {1, 1, 0, 2, 1, 1, 0, 6, 1, 0, 0},                 ' 193 ID_USE_MPU
        {110, 110, 0, 300, 1, 1, 0, 6, 1, 1, 0},           ' 194 ID_MPU_TEETH
        {0, 0, 0, 500, 1, 1, 8, 6, 1, 2, 0},               ' 195 ID_WPOINT_FACTOR
        {1, 1, 0, 1, 1, 1, 0, 6, 1, 3, 0},                 ' 196 ID_US_EN
        {700, 700, 0, 3600, 1, 1, 9, 6, 1, 4, 0},          ' 197 ID_US_THRESHOLD
        {3, 3, 0, 60, 1, 1, 6, 6, 1, 5, 0},                ' 198 ID_US_DELAY
        {1600, 1600, 1000, 4000, 1, 1, 9, 6, 1, 6, 0},     ' 199 ID_OS_THRESHOLD
        {3, 3, 0, 20, 1, 1, 6, 6, 1, 7, 0},                ' 200 ID_OS_DELAY
        {1, 1, 0, 2, 1, 1, 0, 6, 2, 0, 0},                 ' 201 ID_LOW_VBAT_ACTION
        {90, 90, 0, 320, 1, 10, 2, 6, 2, 1, 0},            ' 202 ID_LOW_VBAT_THRESHOLD
        {30, 30, 0, 1800, 1, 1, 6, 6, 2, 2, 0},            ' 203 ID_LOW_VBAT_DELAY
        {1, 1, 0, 2, 1, 1, 0, 6, 2, 3, 0},                 ' 204 ID_HIGH_VBAT_ACTION
        {180, 180, 80, 400, 1, 10, 2, 6, 2, 4, 0},         ' 205 ID_HIGH_VBAT_THRESHOLD
        {30, 30, 0, 1800, 1, 1, 6, 6, 2, 5, 0},            ' 206 ID_HIGH_VBAT_DELAY
        {2, 2, 0, 2, 1, 1, 0, 6, 3, 0, 0},                 ' 207 ID_CA_ACTION
        {100, 100, 0, 120, 1, 10, 2, 6, 3, 1, 0},          ' 208 ID_CA_THRESHOLD
        {30, 30, 0, 60, 1, 1, 6, 6, 3, 2, 0},              ' 209 ID_CA_DELAY
        {10, 10, 0, 300, 1, 1, 6, 6, 4, 0, 0},             ' 210 ID_EGR_INIT_TIME
        {0, 0, 0, 1, 1, 1, 0, 6, 4, 1, 0},                 ' 211 ID_EGR_INIT_STATE
        {0, 0, 0, 4000, 1, 1, 0, 6, 4, 2, 0},              ' 212 ID_EGR_RPM_LOW
        {0, 0, 0, 4000, 1, 1, 0, 6, 4, 3, 0},              ' 213 ID_EGR_RPM_HIGH
        {0, 0, 0, 1, 1, 1, 0, 6, 4, 4, 0},                 ' 214 ID_EGR_RPM_STATE
        {0, 0, 0, 4000, 1, 1, 0, 6, 4, 5, 0},              ' 215 ID_EGR_TR_LOW_RPM
        {0, 0, 0, 4000, 1, 1, 0, 6, 4, 6, 0},              ' 216 ID_EGR_TR_HIGH_RPM
        {0, 0, 0, 60, 1, 1, 6, 6, 4, 7, 0},                ' 217 ID_EGR_TR_TIME
        {0, 0, 0, 1, 1, 1, 0, 6, 4, 8, 0},                 ' 218 ID_EGR_TR_STATE
        {0, 0, 0, 1, 1, 1, 0, 6, 4, 9, 0},                 ' 219 ID_EGR_TEMP_EN
        {2, 2, 2, 900, 1, 1, 6, 6, 5, 0, 0},               ' 220 ID_PH_TIMER
        {0, 0, 0, 1, 1, 1, 0, 6, 5, 1, 0},                 ' 221 ID_PH_TEMP_EN
        {60, 60, 20, 60, 1, 1, 5, 6, 5, 2, 0},             ' 222 ID_PH_TEMP_VALUE
        {0, 0, 0, 1, 1, 1, 0, 7, 0, 0, 0},                 ' 223 ID_MAINT_OIL_ACTION
        {100, 100, 100, 65000, 10, 1, 0, 7, 0, 1, 0},      ' 224 ID_MAINT_OIL_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 7, 1, 0, 0},                 ' 225 ID_MAINT_AIR_ACTION
        {100, 100, 100, 65000, 10, 1, 0, 7, 1, 1, 0},      ' 226 ID_MAINT_AIR_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 7, 2, 0, 0},                 ' 227 ID_MAINT_FUEL_ACTION
        {100, 100, 100, 65000, 10, 1, 0, 7, 2, 1, 0},      ' 228 ID_MAINT_FUEL_THRESHOLD
        {4, 4, 1, 10, 1, 1, 0, 8, 0, 0, 0},                ' 229 ID_EGOV_ACT_SPEED
        {0, 0, 0, 1, 1, 1, 0, 8, 0, 1, 0},                 ' 230 ID_EGOV_DIR
        {0, 0, 0, 1, 1, 1, 0, 8, 0, 2, 0},                 ' 231 ID_EGOV_GOV_MODE
        {50, 50, 50, 5000, 1, 1, 0, 8, 0, 3, 0},           ' 232 ID_EGOV_CRANK_BOOST
        {1500, 1500, 500, 4000, 10, 1, 0, 8, 1, 0, 0},     ' 233 ID_EGOV_GEN_SET_SPEED
        {25, 25, 0, 1000, 1, 1, 0, 8, 1, 1, 0},            ' 234 ID_EGOV_GEN_KP
        {100, 100, 0, 2000, 1, 1, 0, 8, 1, 2, 0},          ' 235 ID_EGOV_GEN_KI
        {50, 50, 0, 1000, 1, 1, 0, 8, 1, 3, 0},            ' 236 ID_EGOV_GEN_KD
        {100, 100, 0, 1000, 1, 1, 0, 8, 1, 4, 0},          ' 237 ID_EGOV_GEN_DITHER
        {100, 100, 0, 1000, 1, 100, 1, 8, 1, 5, 0},        ' 238 ID_EGOV_GEN_GAIN_SCHEDULE
        {100, 100, 0, 1000, 1, 1, 0, 8, 1, 6, 0},          ' 239 ID_EGOV_GEN_LOADING_FAC
        {100, 100, 0, 1000, 1, 1, 0, 8, 1, 7, 0},          ' 240 ID_EGOV_GEN_UNLOADING_FAC
        {1500, 1500, 500, 4000, 10, 1, 0, 8, 2, 0, 0},     ' 241 ID_EGOV_ENG_SET_SPEED
        {25, 25, 0, 1000, 1, 1, 0, 8, 2, 1, 0},            ' 242 ID_EGOV_ENG_KP
        {100, 100, 0, 2000, 1, 1, 0, 8, 2, 2, 0},          ' 243 ID_EGOV_ENG_KI
        {50, 50, 0, 1000, 1, 1, 0, 8, 2, 3, 0},            ' 244 ID_EGOV_ENG_KD
        {100, 100, 0, 1000, 1, 1, 0, 8, 2, 4, 0},          ' 245 ID_EGOV_ENG_DITHER
        {100, 100, 0, 1000, 1, 100, 1, 8, 2, 5, 0},        ' 246 ID_EGOV_ENG_GAIN_SCHEDULE
        {100, 100, 0, 1000, 1, 1, 0, 8, 2, 6, 0},          ' 247 ID_EGOV_ENG_LOADING_FAC
        {100, 100, 0, 1000, 1, 1, 0, 8, 2, 7, 0},          ' 248 ID_EGOV_ENG_UNLOADING_FAC
        {65, 65, 0, 255, 1, 1, 0, 0, 2, 0, 0},             ' 249 ID_ENG_CH0
        {66, 66, 0, 255, 1, 1, 0, 0, 2, 0, 0},             ' 250 ID_ENG_CH1
        {88, 88, 0, 255, 1, 1, 0, 0, 2, 0, 0},             ' 251 ID_ENG_CH2
        {80, 80, 0, 255, 1, 1, 0, 0, 2, 0, 0},             ' 252 ID_ENG_CH3
        {87, 87, 0, 255, 1, 1, 0, 0, 2, 0, 0},             ' 253 ID_ENG_CH4
        {51, 51, 0, 255, 1, 1, 0, 0, 2, 0, 0},             ' 254 ID_ENG_CH5
        {53, 53, 0, 255, 1, 1, 0, 0, 2, 0, 0},             ' 255 ID_ENG_CH6
        {48, 48, 0, 255, 1, 1, 0, 0, 2, 0, 0},             ' 256 ID_ENG_CH7
        {53, 53, 0, 255, 1, 1, 0, 0, 2, 0, 0},             ' 257 ID_ENG_CH8
        {67, 67, 0, 255, 1, 1, 0, 0, 2, 0, 0},             ' 258 ID_ENG_CH9
        {68, 68, 0, 255, 1, 1, 0, 0, 2, 0, 0},             ' 259 ID_ENG_CH10
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 0, 0},                 ' 260 ID_PH_1_CH0
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 0, 0},                 ' 261 ID_PH_1_CH1
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 0, 0},                 ' 262 ID_PH_1_CH2
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 0, 0},                 ' 263 ID_PH_1_CH3
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 0, 0},                 ' 264 ID_PH_1_CH4
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 0, 0},                 ' 265 ID_PH_1_CH5
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 0, 0},                 ' 266 ID_PH_1_CH6
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 0, 0},                 ' 267 ID_PH_1_CH7
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 0, 0},                 ' 268 ID_PH_1_CH8
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 0, 0},                 ' 269 ID_PH_1_CH9
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 1, 0},                 ' 270 ID_PH_2_CH0
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 1, 0},                 ' 271 ID_PH_2_CH1
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 1, 0},                 ' 272 ID_PH_2_CH2
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 1, 0},                 ' 273 ID_PH_2_CH3
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 1, 0},                 ' 274 ID_PH_2_CH4
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 1, 0},                 ' 275 ID_PH_2_CH5
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 1, 0},                 ' 276 ID_PH_2_CH6
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 1, 0},                 ' 277 ID_PH_2_CH7
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 1, 0},                 ' 278 ID_PH_2_CH8
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 1, 0},                 ' 279 ID_PH_2_CH9
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 2, 0},                 ' 280 ID_PH_3_CH0
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 2, 0},                 ' 281 ID_PH_3_CH1
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 2, 0},                 ' 282 ID_PH_3_CH2
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 2, 0},                 ' 283 ID_PH_3_CH3
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 2, 0},                 ' 284 ID_PH_3_CH4
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 2, 0},                 ' 285 ID_PH_3_CH5
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 2, 0},                 ' 286 ID_PH_3_CH6
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 2, 0},                 ' 287 ID_PH_3_CH7
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 2, 0},                 ' 288 ID_PH_3_CH8
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 2, 0}}                 ' 289 ID_PH_3_CH9

    ''' <summary>
    ''' Parameter table of GC901 (set 101): one row per ID_CALIB_DATA_1_01 member, columns as in
    ''' ID_CALIB_COLUMNS (value, display value, min, max, increment, scale, unit, levels 0-2, password
    ''' level). Value rows hold the defaults of the set's default table, raw (times the scale).
    ''' </summary>
    Public Shared Parameter_array_1_01(,) As Integer = {{0, 0, 0, 1, 1, 1, 0, 0, 0, 1, 0},                 ' 0 ID_DISPLAY_0
        {0, 0, 0, 2, 1, 1, 0, 0, 0, 2, 0},                 ' 1 ID_DISPLAY_1
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 3, 0},                 ' 2 ID_DISPLAY_2
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 4, 0},                 ' 3 ID_EXT_EVENT_LOG
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 5, 0},                 ' 4 ID_DEEP_SLEEP_ENABLE
        {50, 50, 0, 100, 1, 1, 1, 0, 1, 0, 0},             ' 5 ID_DISPLAY_4
        {1, 1, 0, 1, 1, 1, 0, 0, 1, 1, 0},                 ' 6 ID_DISPLAY_5
        {0, 0, 0, 2, 1, 1, 0, 0, 2, 0, 0},                 ' 7 ID_COMM_MODE
        {2, 2, 0, 0, 0, 1, 0, 0, 2, 1, 0},                 ' 8 ID_MODBUS_SLAVE_ID
        {3, 3, 0, 7, 1, 1, 0, 0, 2, 2, 0},                 ' 9 ID_MODBUS_BAUDRATE
        {2, 2, 0, 2, 1, 1, 0, 1, 0, 0, 0},                 ' 10 ID_LOP_ACTION
        {20, 20, 0, 50, 1, 10, 4, 1, 0, 1, 0},             ' 11 ID_LOP_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 1, 0, 2, 0},                 ' 12 ID_LOP_OC_EN
        {2, 2, 0, 2, 1, 1, 0, 1, 1, 0, 0},                 ' 13 ID_HWT_ACTION
        {110, 110, 25, 250, 1, 1, 5, 1, 1, 1, 0},          ' 14 ID_HWT_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 1, 1, 2, 0},                 ' 15 ID_HWT_OC_EN
        {2, 2, 0, 2, 1, 1, 0, 1, 2, 0, 0},                 ' 16 ID_LFL_ACTION
        {10, 10, 0, 80, 1, 1, 1, 1, 2, 1, 0},              ' 17 ID_LFL_THRESHOLD
        {100, 100, 0, 500, 10, 1, 10, 1, 2, 2, 0},         ' 18 ID_GEN_TANK_SIZE
        {1, 1, 0, 1, 1, 1, 0, 1, 2, 3, 0},                 ' 19 ID_FUEL_THEFT_ALARM_EN
        {2, 2, 0, 2, 1, 1, 0, 1, 3, 0, 0},                 ' 20 ID_LWL_ACTION
        {0, 0, 0, 14, 1, 1, 0, 1, 4, 0, 0},                ' 21 ID_DIG_IN_A_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 1, 4, 1, 0},                 ' 22 ID_DIG_IN_A_POLARITY
        {3, 3, 0, 3, 1, 1, 0, 1, 4, 2, 0},                 ' 23 ID_DIG_IN_A_ACTION
        {2, 2, 0, 3, 1, 1, 0, 1, 4, 3, 0},                 ' 24 ID_DIG_IN_A_ACTIVATION
        {1, 1, 0, 60, 1, 1, 6, 1, 4, 4, 0},                ' 25 ID_DIG_IN_A_DELAY
        {0, 0, 0, 14, 1, 1, 0, 1, 5, 0, 0},                ' 26 ID_DIG_IN_B_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 1, 5, 1, 0},                 ' 27 ID_DIG_IN_B_POLARITY
        {3, 3, 0, 3, 1, 1, 0, 1, 5, 2, 0},                 ' 28 ID_DIG_IN_B_ACTION
        {2, 2, 0, 3, 1, 1, 0, 1, 5, 3, 0},                 ' 29 ID_DIG_IN_B_ACTIVATION
        {1, 1, 0, 60, 1, 1, 6, 1, 5, 4, 0},                ' 30 ID_DIG_IN_B_DELAY
        {0, 0, 0, 14, 1, 1, 0, 1, 6, 0, 0},                ' 31 ID_DIG_IN_C_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 1, 6, 1, 0},                 ' 32 ID_DIG_IN_C_POLARITY
        {3, 3, 0, 3, 1, 1, 0, 1, 6, 2, 0},                 ' 33 ID_DIG_IN_C_ACTION
        {2, 2, 0, 3, 1, 1, 0, 1, 6, 3, 0},                 ' 34 ID_DIG_IN_C_ACTIVATION
        {1, 1, 0, 60, 1, 1, 6, 1, 6, 4, 0},                ' 35 ID_DIG_IN_C_DELAY
        {0, 0, 0, 14, 1, 1, 0, 1, 7, 0, 0},                ' 36 ID_DIG_IN_D_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 1, 7, 1, 0},                 ' 37 ID_DIG_IN_D_POLARITY
        {3, 3, 0, 3, 1, 1, 0, 1, 7, 2, 0},                 ' 38 ID_DIG_IN_D_ACTION
        {2, 2, 0, 3, 1, 1, 0, 1, 7, 3, 0},                 ' 39 ID_DIG_IN_D_ACTIVATION
        {1, 1, 0, 60, 1, 1, 6, 1, 7, 4, 0},                ' 40 ID_DIG_IN_D_DELAY
        {0, 0, 0, 14, 1, 1, 0, 1, 8, 0, 0},                ' 41 ID_DIG_IN_E_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 1, 8, 1, 0},                 ' 42 ID_DIG_IN_E_POLARITY
        {3, 3, 0, 3, 1, 1, 0, 1, 8, 2, 0},                 ' 43 ID_DIG_IN_E_ACTION
        {2, 2, 0, 3, 1, 1, 0, 1, 8, 3, 0},                 ' 44 ID_DIG_IN_E_ACTIVATION
        {1, 1, 0, 60, 1, 1, 6, 1, 8, 4, 0},                ' 45 ID_DIG_IN_E_DELAY
        {2, 2, 0, 2, 1, 1, 0, 1, 9, 0, 0},                 ' 46 ID_AN_IN_A_SENSOR
        {0, 0, 0, 14, 1, 1, 0, 1, 10, 0, 0},               ' 47 ID_DIG_IN_F_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 1, 10, 1, 0},                ' 48 ID_DIG_IN_F_POLARITY
        {3, 3, 0, 3, 1, 1, 0, 1, 10, 2, 0},                ' 49 ID_DIG_IN_F_ACTION
        {2, 2, 0, 3, 1, 1, 0, 1, 10, 3, 0},                ' 50 ID_DIG_IN_F_ACTIVATION
        {1, 1, 0, 60, 1, 1, 6, 1, 10, 4, 0},               ' 51 ID_DIG_IN_F_DELAY
        {2, 2, 0, 2, 1, 1, 0, 1, 11, 0, 0},                ' 52 ID_AN_IN_B_SENSOR
        {0, 0, 0, 14, 1, 1, 0, 1, 12, 0, 0},               ' 53 ID_DIG_IN_G_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 1, 12, 1, 0},                ' 54 ID_DIG_IN_G_POLARITY
        {3, 3, 0, 3, 1, 1, 0, 1, 12, 2, 0},                ' 55 ID_DIG_IN_G_ACTION
        {2, 2, 0, 3, 1, 1, 0, 1, 12, 3, 0},                ' 56 ID_DIG_IN_G_ACTIVATION
        {1, 1, 0, 60, 1, 1, 6, 1, 12, 4, 0},               ' 57 ID_DIG_IN_G_DELAY
        {2, 2, 0, 2, 1, 1, 0, 1, 13, 0, 0},                ' 58 ID_AN_IN_C_SENSOR
        {0, 0, 0, 14, 1, 1, 0, 1, 14, 0, 0},               ' 59 ID_DIG_IN_H_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 1, 14, 1, 0},                ' 60 ID_DIG_IN_H_POLARITY
        {3, 3, 0, 3, 1, 1, 0, 1, 14, 2, 0},                ' 61 ID_DIG_IN_H_ACTION
        {2, 2, 0, 3, 1, 1, 0, 1, 14, 3, 0},                ' 62 ID_DIG_IN_H_ACTIVATION
        {1, 1, 0, 60, 1, 1, 6, 1, 14, 4, 0},               ' 63 ID_DIG_IN_H_DELAY
        {10, 10, 0, 1000, 1, 1, 7, 1, 15, 0, 0},           ' 64 ID_CUST_SENS_1_R1
        {0, 0, 0, 100, 1, 10, 4, 1, 15, 1, 0},             ' 65 ID_CUST_SENS_1_V1
        {30, 30, 0, 1000, 1, 1, 7, 1, 15, 2, 0},           ' 66 ID_CUST_SENS_1_R2
        {10, 10, 0, 100, 1, 10, 4, 1, 15, 3, 0},           ' 67 ID_CUST_SENS_1_V2
        {48, 48, 0, 1000, 1, 1, 7, 1, 15, 4, 0},           ' 68 ID_CUST_SENS_1_R3
        {20, 20, 0, 100, 1, 10, 4, 1, 15, 5, 0},           ' 69 ID_CUST_SENS_1_V3
        {64, 64, 0, 1000, 1, 1, 7, 1, 15, 6, 0},           ' 70 ID_CUST_SENS_1_R4
        {30, 30, 0, 100, 1, 10, 4, 1, 15, 7, 0},           ' 71 ID_CUST_SENS_1_V4
        {80, 80, 0, 1000, 1, 1, 7, 1, 15, 8, 0},           ' 72 ID_CUST_SENS_1_R5
        {40, 40, 0, 100, 1, 10, 4, 1, 15, 9, 0},           ' 73 ID_CUST_SENS_1_V5
        {96, 96, 0, 1000, 1, 1, 7, 1, 15, 10, 0},          ' 74 ID_CUST_SENS_1_R6
        {50, 50, 0, 100, 1, 10, 4, 1, 15, 11, 0},          ' 75 ID_CUST_SENS_1_V6
        {96, 96, 0, 1000, 1, 1, 7, 1, 15, 12, 0},          ' 76 ID_CUST_SENS_1_R7
        {50, 50, 0, 100, 1, 10, 4, 1, 15, 13, 0},          ' 77 ID_CUST_SENS_1_V7
        {96, 96, 0, 1000, 1, 1, 7, 1, 15, 14, 0},          ' 78 ID_CUST_SENS_1_R8
        {50, 50, 0, 100, 1, 10, 4, 1, 15, 15, 0},          ' 79 ID_CUST_SENS_1_V8
        {96, 96, 0, 1000, 1, 1, 7, 1, 15, 16, 0},          ' 80 ID_CUST_SENS_1_R9
        {50, 50, 0, 100, 1, 10, 4, 1, 15, 17, 0},          ' 81 ID_CUST_SENS_1_V9
        {96, 96, 0, 1000, 1, 1, 7, 1, 15, 18, 0},          ' 82 ID_CUST_SENS_1_R10
        {50, 50, 0, 100, 1, 10, 4, 1, 15, 19, 0},          ' 83 ID_CUST_SENS_1_V10
        {35, 35, 0, 1000, 1, 1, 7, 1, 16, 0, 0},           ' 84 ID_CUST_SENS_2_R1
        {125, 125, 25, 150, 1, 1, 5, 1, 16, 1, 0},         ' 85 ID_CUST_SENS_2_V1
        {50, 50, 0, 1000, 1, 1, 7, 1, 16, 2, 0},           ' 86 ID_CUST_SENS_2_R2
        {110, 110, 25, 150, 1, 1, 5, 1, 16, 3, 0},         ' 87 ID_CUST_SENS_2_V2
        {70, 70, 0, 1000, 1, 1, 7, 1, 16, 4, 0},           ' 88 ID_CUST_SENS_2_R3
        {100, 100, 25, 150, 1, 1, 5, 1, 16, 5, 0},         ' 89 ID_CUST_SENS_2_V3
        {93, 93, 0, 1000, 1, 1, 7, 1, 16, 6, 0},           ' 90 ID_CUST_SENS_2_R4
        {90, 90, 25, 150, 1, 1, 5, 1, 16, 7, 0},           ' 91 ID_CUST_SENS_2_V4
        {120, 120, 0, 1000, 1, 1, 7, 1, 16, 8, 0},         ' 92 ID_CUST_SENS_2_R5
        {85, 85, 25, 150, 1, 1, 5, 1, 16, 9, 0},           ' 93 ID_CUST_SENS_2_V5
        {220, 220, 0, 1000, 1, 1, 7, 1, 16, 10, 0},        ' 94 ID_CUST_SENS_2_R6
        {65, 65, 25, 150, 1, 1, 5, 1, 16, 11, 0},          ' 95 ID_CUST_SENS_2_V6
        {458, 458, 0, 1000, 1, 1, 7, 1, 16, 12, 0},        ' 96 ID_CUST_SENS_2_R7
        {45, 45, 25, 150, 1, 1, 5, 1, 16, 13, 0},          ' 97 ID_CUST_SENS_2_V7
        {700, 700, 0, 1000, 1, 1, 7, 1, 16, 14, 0},        ' 98 ID_CUST_SENS_2_R8
        {35, 35, 25, 150, 1, 1, 5, 1, 16, 15, 0},          ' 99 ID_CUST_SENS_2_V8
        {850, 850, 0, 1000, 1, 1, 7, 1, 16, 16, 0},        ' 100 ID_CUST_SENS_2_R9
        {30, 30, 25, 150, 1, 1, 5, 1, 16, 17, 0},          ' 101 ID_CUST_SENS_2_V9
        {1000, 1000, 0, 1000, 1, 1, 7, 1, 16, 18, 0},      ' 102 ID_CUST_SENS_2_R10
        {25, 25, 25, 150, 1, 1, 5, 1, 16, 19, 0},          ' 103 ID_CUST_SENS_2_V10
        {14, 14, 0, 1000, 1, 1, 7, 1, 17, 0, 0},           ' 104 ID_CUST_SENS_3_R1
        {0, 0, 0, 100, 1, 1, 1, 1, 17, 1, 0},              ' 105 ID_CUST_SENS_3_V1
        {22, 22, 0, 1000, 1, 1, 7, 1, 17, 2, 0},           ' 106 ID_CUST_SENS_3_R2
        {10, 10, 0, 100, 1, 1, 1, 1, 17, 3, 0},            ' 107 ID_CUST_SENS_3_V2
        {37, 37, 0, 1000, 1, 1, 7, 1, 17, 4, 0},           ' 108 ID_CUST_SENS_3_R3
        {20, 20, 0, 100, 1, 1, 1, 1, 17, 5, 0},            ' 109 ID_CUST_SENS_3_V3
        {74, 74, 0, 1000, 1, 1, 7, 1, 17, 6, 0},           ' 110 ID_CUST_SENS_3_R4
        {30, 30, 0, 100, 1, 1, 1, 1, 17, 7, 0},            ' 111 ID_CUST_SENS_3_V4
        {110, 110, 0, 1000, 1, 1, 7, 1, 17, 8, 0},         ' 112 ID_CUST_SENS_3_R5
        {40, 40, 0, 100, 1, 1, 1, 1, 17, 9, 0},            ' 113 ID_CUST_SENS_3_V5
        {139, 139, 0, 1000, 1, 1, 7, 1, 17, 10, 0},        ' 114 ID_CUST_SENS_3_R6
        {50, 50, 0, 100, 1, 1, 1, 1, 17, 11, 0},           ' 115 ID_CUST_SENS_3_V6
        {159, 159, 0, 1000, 1, 1, 7, 1, 17, 12, 0},        ' 116 ID_CUST_SENS_3_R7
        {60, 60, 0, 100, 1, 1, 1, 1, 17, 13, 0},           ' 117 ID_CUST_SENS_3_V7
        {171, 171, 0, 1000, 1, 1, 7, 1, 17, 14, 0},        ' 118 ID_CUST_SENS_3_R8
        {70, 70, 0, 100, 1, 1, 1, 1, 17, 15, 0},           ' 119 ID_CUST_SENS_3_V8
        {174, 174, 0, 1000, 1, 1, 7, 1, 17, 16, 0},        ' 120 ID_CUST_SENS_3_R9
        {80, 80, 0, 100, 1, 1, 1, 1, 17, 17, 0},           ' 121 ID_CUST_SENS_3_V9
        {184, 184, 0, 1000, 1, 1, 7, 1, 17, 18, 0},        ' 122 ID_CUST_SENS_3_R10
        {100, 100, 0, 100, 1, 1, 1, 1, 17, 19, 0},         ' 123 ID_CUST_SENS_3_V10
        {0, 0, 0, 54, 1, 1, 0, 2, 0, 0, 0},                ' 124 ID_DIG_OUT_A_SOURCE
        {1, 1, 0, 1, 1, 1, 0, 2, 0, 1, 0},                 ' 125 ID_DIG_OUT_A_POLARITY
        {0, 0, 0, 54, 1, 1, 0, 2, 1, 0, 0},                ' 126 ID_DIG_OUT_B_SOURCE
        {1, 1, 0, 1, 1, 1, 0, 2, 1, 1, 0},                 ' 127 ID_DIG_OUT_B_POLARITY
        {0, 0, 0, 54, 1, 1, 0, 2, 2, 0, 0},                ' 128 ID_DIG_OUT_C_SOURCE
        {1, 1, 0, 1, 1, 1, 0, 2, 2, 1, 0},                 ' 129 ID_DIG_OUT_C_POLARITY
        {0, 0, 0, 54, 1, 1, 0, 2, 3, 0, 0},                ' 130 ID_DIG_OUT_D_SOURCE
        {1, 1, 0, 1, 1, 1, 0, 2, 3, 1, 0},                 ' 131 ID_DIG_OUT_D_POLARITY
        {0, 0, 0, 54, 1, 1, 0, 2, 4, 0, 0},                ' 132 ID_DIG_OUT_E_SOURCE
        {1, 1, 0, 1, 1, 1, 0, 2, 4, 1, 0},                 ' 133 ID_DIG_OUT_E_POLARITY
        {0, 0, 0, 54, 1, 1, 0, 2, 5, 0, 0},                ' 134 ID_DIG_OUT_F_SOURCE
        {1, 1, 0, 1, 1, 1, 0, 2, 5, 1, 0},                 ' 135 ID_DIG_OUT_F_POLARITY
        {5, 5, 0, 15, 1, 1, 6, 3, 0, 0, 0},                ' 136 ID_TMR_OF_CRANKING
        {5, 5, 0, 60, 1, 1, 6, 3, 0, 1, 0},                ' 137 ID_TMR_OF_CRANK_REST
        {10, 10, 0, 60, 1, 1, 6, 3, 1, 0, 0},              ' 138 ID_TMR_OF_MON_ON
        {2, 2, 0, 30, 1, 1, 6, 3, 1, 1, 0},                ' 139 ID_MON_COUNT_MAINS
        {3, 3, 0, 30, 1, 1, 6, 3, 1, 2, 0},                ' 140 ID_MON_COUNT_DG
        {5, 5, 0, 30, 1, 1, 6, 3, 2, 0, 0},                ' 141 ID_TMR_OF_START
        {5, 5, 0, 600, 1, 1, 6, 3, 2, 1, 0},               ' 142 ID_TMR_OF_RETURN
        {5, 5, 0, 300, 1, 1, 6, 3, 2, 2, 0},               ' 143 ID_TMR_OF_COOLING
        {5, 5, 0, 120, 1, 1, 6, 3, 2, 3, 0},               ' 144 ID_TMR_OF_STOP_HOLD
        {5, 5, 0, 120, 1, 1, 6, 3, 2, 4, 0},               ' 145 ID_TMR_OF_FAIL_TO_STOP
        {5, 5, 0, 60, 1, 1, 6, 3, 2, 5, 0},                ' 146 ID_TMR_OF_TRANSFER
        {30, 30, 0, 1800, 1, 1, 6, 3, 2, 6, 0},            ' 147 ID_TMR_OF_POWER_SAVE
        {5, 5, 0, 1800, 1, 1, 6, 3, 2, 7, 0},              ' 148 ID_TMR_OF_PAGE
        {60, 60, 5, 1800, 1, 1, 6, 3, 2, 8, 0},            ' 149 ID_TMR_OF_DEEP_SLEEP
        {1, 1, 0, 1, 1, 1, 0, 4, 0, 0, 0},                 ' 150 ID_ALT_TYPE
        {1, 1, 0, 3, 1, 1, 0, 4, 0, 1, 0},                 ' 151 ID_ALT_POLES
        {0, 0, 0, 1, 1, 1, 0, 4, 0, 2, 0},                 ' 152 ID_ALT_SYSTEM
        {200, 200, 90, 250, 1, 1, 2, 4, 0, 3, 0},          ' 153 ID_ALT_LOADING_VOLT
        {50, 50, 40, 65, 1, 1, 8, 4, 0, 4, 0},             ' 154 ID_ALT_LOADING_FREQ
        {0, 0, 0, 1, 1, 1, 0, 4, 0, 5, 0},                 ' 155 ID_ALT_PHASE_DIR
        {0, 0, 0, 1, 1, 1, 0, 4, 0, 6, 0},                 ' 156 ID_PH_ROT_ALARM_EN
        {1, 1, 0, 1, 1, 1, 0, 4, 1, 0, 0},                 ' 157 ID_UV_SHUT_EN
        {180, 180, 0, 400, 1, 1, 2, 4, 1, 1, 0},           ' 158 ID_UV_SHUT_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 4, 1, 2, 0},                 ' 159 ID_UV_WARN_EN
        {180, 180, 0, 400, 1, 1, 2, 4, 1, 3, 0},           ' 160 ID_UV_WARN_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 4, 1, 4, 0},                 ' 161 ID_OV_SHUT_EN
        {260, 260, 0, 800, 1, 1, 2, 4, 1, 5, 0},           ' 162 ID_OV_SHUT_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 4, 1, 6, 0},                 ' 163 ID_OV_WARN_EN
        {260, 260, 0, 800, 1, 1, 2, 4, 1, 7, 0},           ' 164 ID_OV_WARN_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 4, 2, 0, 0},                 ' 165 ID_UF_SHUT_EN
        {45, 45, 0, 60, 1, 1, 8, 4, 2, 1, 0},              ' 166 ID_UF_SHUT_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 4, 2, 2, 0},                 ' 167 ID_UF_WARN_EN
        {45, 45, 0, 60, 1, 1, 8, 4, 2, 3, 0},              ' 168 ID_UF_WARN_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 4, 2, 4, 0},                 ' 169 ID_OF_SHUT_EN
        {55, 55, 25, 70, 1, 1, 8, 4, 2, 5, 0},             ' 170 ID_OF_SHUT_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 4, 2, 6, 0},                 ' 171 ID_OF_WARN_EN
        {55, 55, 25, 70, 1, 1, 8, 4, 2, 7, 0},             ' 172 ID_OF_WARN_THRESHOLD
        {200, 200, 0, 8000, 1, 1, 0, 4, 3, 0, 0},          ' 173 ID_CM_CR_PRIM
        {66, 66, 0, 8000, 1, 1, 3, 4, 3, 1, 0},            ' 174 ID_CM_OC_RATING
        {120, 120, 50, 130, 1, 1, 1, 4, 3, 2, 0},          ' 175 ID_CM_OC_THRESHOLD
        {10, 10, 0, 600, 1, 1, 6, 4, 3, 3, 0},             ' 176 ID_CM_OC_DELAY
        {3, 3, 0, 3, 1, 1, 0, 4, 3, 4, 0},                 ' 177 ID_CM_OC_ACTION
        {0, 0, 0, 1, 1, 1, 0, 4, 3, 5, 0},                 ' 178 ID_CM_CT_LOC
        {3, 3, 0, 3, 1, 1, 0, 4, 3, 6, 0},                 ' 179 ID_CM_UNBALANCE_ACTION
        {10, 10, 0, 0, 0, 1, 1, 4, 3, 7, 0},               ' 180 ID_CM_UNBALANCE_TH
        {10, 10, 0, 600, 1, 1, 6, 4, 3, 8, 0},             ' 181 ID_CM_UNBALANCE_DELAY
        {40, 40, 0, 800, 1, 1, 11, 4, 4, 0, 0},            ' 182 ID_LM_RATING
        {110, 110, 50, 130, 1, 1, 1, 4, 4, 1, 0},          ' 183 ID_LM_THRESHOLD
        {30, 30, 0, 600, 1, 1, 6, 4, 4, 2, 0},             ' 184 ID_LM_DELAY
        {2, 2, 0, 2, 1, 1, 0, 4, 4, 3, 0},                 ' 185 ID_LM_ACTION
        {1, 1, 0, 1, 1, 1, 0, 5, 0, 0, 0},                 ' 186 ID_MAIN_EN
        {200, 200, 0, 250, 1, 1, 2, 5, 0, 1, 0},           ' 187 ID_MAINS_UV_THRESHOLD
        {260, 260, 120, 400, 1, 1, 2, 5, 0, 2, 0},         ' 188 ID_MAINS_OV_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 5, 0, 3, 0},                 ' 189 ID_MAINS_SYSTEM
        {3, 3, 1, 9, 1, 1, 0, 6, 0, 0, 0},                 ' 190 ID_START_ATTEMPTS
        {1, 1, 0, 1, 1, 1, 0, 6, 0, 1, 0},                 ' 191 ID_START_USE_LOP
        {40, 40, 5, 50, 1, 10, 4, 6, 0, 2, 0},             ' 192 ID_START_LOP_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 6, 0, 3, 0},                 ' 193 ID_START_LOP_AT_CRANK
        {1, 1, 0, 1, 1, 1, 0, 6, 0, 4, 0},                 ' 194 ID_START_USE_LLOP
        {30, 30, 0, 30, 1, 10, 6, 6, 0, 5, 0},             ' 195 ID_START_LLOP_DELAY
        {20, 20, 0, 30, 1, 1, 8, 6, 0, 6, 0},              ' 196 ID_START_DISCONN_FREQ
        {600, 600, 0, 1300, 1, 1, 9, 6, 0, 7, 0},          ' 197 ID_START_DISCONN_RPM
        {1, 1, 0, 2, 1, 1, 0, 6, 1, 0, 0},                 ' 198 ID_USE_MPU
        {110, 110, 0, 300, 1, 1, 0, 6, 1, 1, 0},           ' 199 ID_MPU_TEETH
        {0, 0, 0, 500, 1, 1, 8, 6, 1, 2, 0},               ' 200 ID_WPOINT_FACTOR
        {1, 1, 0, 1, 1, 1, 0, 6, 1, 3, 0},                 ' 201 ID_US_EN
        {700, 700, 0, 3600, 1, 1, 9, 6, 1, 4, 0},          ' 202 ID_US_THRESHOLD
        {3, 3, 0, 60, 1, 1, 6, 6, 1, 5, 0},                ' 203 ID_US_DELAY
        {1600, 1600, 1000, 4000, 1, 1, 9, 6, 1, 6, 0},     ' 204 ID_OS_THRESHOLD
        {3, 3, 0, 20, 1, 1, 6, 6, 1, 7, 0},                ' 205 ID_OS_DELAY
        {1, 1, 0, 2, 1, 1, 0, 6, 2, 0, 0},                 ' 206 ID_LOW_VBAT_ACTION
        {90, 90, 0, 320, 1, 10, 2, 6, 2, 1, 0},            ' 207 ID_LOW_VBAT_THRESHOLD
        {30, 30, 0, 1800, 1, 1, 6, 6, 2, 2, 0},            ' 208 ID_LOW_VBAT_DELAY
        {1, 1, 0, 2, 1, 1, 0, 6, 2, 3, 0},                 ' 209 ID_HIGH_VBAT_ACTION
        {180, 180, 80, 400, 1, 10, 2, 6, 2, 4, 0},         ' 210 ID_HIGH_VBAT_THRESHOLD
        {30, 30, 0, 1800, 1, 1, 6, 6, 2, 5, 0},            ' 211 ID_HIGH_VBAT_DELAY
        {2, 2, 0, 2, 1, 1, 0, 6, 3, 0, 0},                 ' 212 ID_CA_ACTION
        {100, 100, 0, 120, 1, 10, 2, 6, 3, 1, 0},          ' 213 ID_CA_THRESHOLD
        {30, 30, 0, 60, 1, 1, 6, 6, 3, 2, 0},              ' 214 ID_CA_DELAY
        {10, 10, 0, 300, 1, 1, 6, 6, 4, 0, 0},             ' 215 ID_EGR_INIT_TIME
        {0, 0, 0, 1, 1, 1, 0, 6, 4, 1, 0},                 ' 216 ID_EGR_INIT_STATE
        {0, 0, 0, 4000, 1, 1, 0, 6, 4, 2, 0},              ' 217 ID_EGR_RPM_LOW
        {0, 0, 0, 4000, 1, 1, 0, 6, 4, 3, 0},              ' 218 ID_EGR_RPM_HIGH
        {0, 0, 0, 1, 1, 1, 0, 6, 4, 4, 0},                 ' 219 ID_EGR_RPM_STATE
        {0, 0, 0, 4000, 1, 1, 0, 6, 4, 5, 0},              ' 220 ID_EGR_TR_LOW_RPM
        {0, 0, 0, 4000, 1, 1, 0, 6, 4, 6, 0},              ' 221 ID_EGR_TR_HIGH_RPM
        {0, 0, 0, 60, 1, 1, 6, 6, 4, 7, 0},                ' 222 ID_EGR_TR_TIME
        {0, 0, 0, 1, 1, 1, 0, 6, 4, 8, 0},                 ' 223 ID_EGR_TR_STATE
        {0, 0, 0, 1, 1, 1, 0, 6, 4, 9, 0},                 ' 224 ID_EGR_TEMP_EN
        {2, 2, 2, 900, 1, 1, 6, 6, 5, 0, 0},               ' 225 ID_PH_TIMER
        {0, 0, 0, 1, 1, 1, 0, 6, 5, 1, 0},                 ' 226 ID_PH_TEMP_EN
        {60, 60, 20, 60, 1, 1, 5, 6, 5, 2, 0},             ' 227 ID_PH_TEMP_VALUE
        {0, 0, 0, 1, 1, 1, 0, 7, 0, 0, 0},                 ' 228 ID_MAINT_OIL_ACTION
        {100, 100, 100, 65000, 10, 1, 0, 7, 0, 1, 0},      ' 229 ID_MAINT_OIL_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 7, 1, 0, 0},                 ' 230 ID_MAINT_AIR_ACTION
        {100, 100, 100, 65000, 10, 1, 0, 7, 1, 1, 0},      ' 231 ID_MAINT_AIR_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 7, 2, 0, 0},                 ' 232 ID_MAINT_FUEL_ACTION
        {100, 100, 100, 65000, 10, 1, 0, 7, 2, 1, 0},      ' 233 ID_MAINT_FUEL_THRESHOLD
        {4, 4, 1, 10, 1, 1, 0, 8, 0, 0, 0},                ' 234 ID_EGOV_ACT_SPEED
        {0, 0, 0, 1, 1, 1, 0, 8, 0, 1, 0},                 ' 235 ID_EGOV_DIR
        {0, 0, 0, 1, 1, 1, 0, 8, 0, 2, 0},                 ' 236 ID_EGOV_GOV_MODE
        {50, 50, 50, 5000, 1, 1, 0, 8, 0, 3, 0},           ' 237 ID_EGOV_CRANK_BOOST
        {1500, 1500, 500, 4000, 10, 1, 0, 8, 1, 0, 0},     ' 238 ID_EGOV_GEN_SET_SPEED
        {25, 25, 0, 1000, 1, 1, 0, 8, 1, 1, 0},            ' 239 ID_EGOV_GEN_KP
        {100, 100, 0, 2000, 1, 1, 0, 8, 1, 2, 0},          ' 240 ID_EGOV_GEN_KI
        {50, 50, 0, 1000, 1, 1, 0, 8, 1, 3, 0},            ' 241 ID_EGOV_GEN_KD
        {100, 100, 0, 1000, 1, 1, 0, 8, 1, 4, 0},          ' 242 ID_EGOV_GEN_DITHER
        {100, 100, 0, 1000, 1, 100, 1, 8, 1, 5, 0},        ' 243 ID_EGOV_GEN_GAIN_SCHEDULE
        {100, 100, 0, 1000, 1, 1, 0, 8, 1, 6, 0},          ' 244 ID_EGOV_GEN_LOADING_FAC
        {100, 100, 0, 1000, 1, 1, 0, 8, 1, 7, 0},          ' 245 ID_EGOV_GEN_UNLOADING_FAC
        {1500, 1500, 500, 4000, 10, 1, 0, 8, 2, 0, 0},     ' 246 ID_EGOV_ENG_SET_SPEED
        {25, 25, 0, 1000, 1, 1, 0, 8, 2, 1, 0},            ' 247 ID_EGOV_ENG_KP
        {100, 100, 0, 2000, 1, 1, 0, 8, 2, 2, 0},          ' 248 ID_EGOV_ENG_KI
        {50, 50, 0, 1000, 1, 1, 0, 8, 2, 3, 0},            ' 249 ID_EGOV_ENG_KD
        {100, 100, 0, 1000, 1, 1, 0, 8, 2, 4, 0},          ' 250 ID_EGOV_ENG_DITHER
        {100, 100, 0, 1000, 1, 100, 1, 8, 2, 5, 0},        ' 251 ID_EGOV_ENG_GAIN_SCHEDULE
        {100, 100, 0, 1000, 1, 1, 0, 8, 2, 6, 0},          ' 252 ID_EGOV_ENG_LOADING_FAC
        {100, 100, 0, 1000, 1, 1, 0, 8, 2, 7, 0},          ' 253 ID_EGOV_ENG_UNLOADING_FAC
        {65, 65, 0, 255, 1, 1, 0, 0, 0, 0, 0},             ' 254 ID_ENG_CH0
        {66, 66, 0, 255, 1, 1, 0, 0, 0, 0, 0},             ' 255 ID_ENG_CH1
        {88, 88, 0, 255, 1, 1, 0, 0, 0, 0, 0},             ' 256 ID_ENG_CH2
        {80, 80, 0, 255, 1, 1, 0, 0, 0, 0, 0},             ' 257 ID_ENG_CH3
        {87, 87, 0, 255, 1, 1, 0, 0, 0, 0, 0},             ' 258 ID_ENG_CH4
        {51, 51, 0, 255, 1, 1, 0, 0, 0, 0, 0},             ' 259 ID_ENG_CH5
        {53, 53, 0, 255, 1, 1, 0, 0, 0, 0, 0},             ' 260 ID_ENG_CH6
        {48, 48, 0, 255, 1, 1, 0, 0, 0, 0, 0},             ' 261 ID_ENG_CH7
        {53, 53, 0, 255, 1, 1, 0, 0, 0, 0, 0},             ' 262 ID_ENG_CH8
        {67, 67, 0, 255, 1, 1, 0, 0, 0, 0, 0},             ' 263 ID_ENG_CH9
        {68, 68, 0, 255, 1, 1, 0, 0, 0, 0, 0},             ' 264 ID_ENG_CH10
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 0, 0},                 ' 265 ID_PH_1_CH0
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 0, 0},                 ' 266 ID_PH_1_CH1
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 0, 0},                 ' 267 ID_PH_1_CH2
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 0, 0},                 ' 268 ID_PH_1_CH3
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 0, 0},                 ' 269 ID_PH_1_CH4
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 0, 0},                 ' 270 ID_PH_1_CH5
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 0, 0},                 ' 271 ID_PH_1_CH6
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 0, 0},                 ' 272 ID_PH_1_CH7
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 0, 0},                 ' 273 ID_PH_1_CH8
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 0, 0},                 ' 274 ID_PH_1_CH9
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 1, 0},                 ' 275 ID_PH_2_CH0
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 1, 0},                 ' 276 ID_PH_2_CH1
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 1, 0},                 ' 277 ID_PH_2_CH2
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 1, 0},                 ' 278 ID_PH_2_CH3
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 1, 0},                 ' 279 ID_PH_2_CH4
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 1, 0},                 ' 280 ID_PH_2_CH5
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 1, 0},                 ' 281 ID_PH_2_CH6
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 1, 0},                 ' 282 ID_PH_2_CH7
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 1, 0},                 ' 283 ID_PH_2_CH8
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 1, 0},                 ' 284 ID_PH_2_CH9
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 2, 0},                 ' 285 ID_PH_3_CH0
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 2, 0},                 ' 286 ID_PH_3_CH1
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 2, 0},                 ' 287 ID_PH_3_CH2
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 2, 0},                 ' 288 ID_PH_3_CH3
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 2, 0},                 ' 289 ID_PH_3_CH4
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 2, 0},                 ' 290 ID_PH_3_CH5
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 2, 0},                 ' 291 ID_PH_3_CH6
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 2, 0},                 ' 292 ID_PH_3_CH7
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 2, 0},                 ' 293 ID_PH_3_CH8
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 2, 0}}                 ' 294 ID_PH_3_CH9

    ''' <summary>
    ''' Parameter table of GC1211/12 (sets 11 and 112): one row per ID_CALIB_DATA_1_1 member, columns as in
    ''' ID_CALIB_COLUMNS (value, display value, min, max, increment, scale, unit, levels 0-2, password
    ''' level). Value rows hold the defaults of the set's default table, raw (times the scale).
    ''' </summary>
    Public Shared Parameter_array_1_1(,) As Integer = {{0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0},                 ' 0 ID_DISPLAY_0
        {0, 0, 0, 2, 1, 1, 0, 0, 0, 1, 0},                 ' 1 ID_DISPLAY_1
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 2, 0},                 ' 2 ID_DISPLAY_2
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 3, 0},                 ' 3 ID_EXT_EVENT_LOG
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 4, 0},                 ' 4 ID_DEEP_SLEEP_ENABLE
        {50, 50, 0, 100, 1, 1, 1, 0, 1, 0, 0},             ' 5 ID_DISPLAY_4
        {1, 1, 0, 1, 1, 1, 0, 0, 1, 1, 0},                 ' 6 ID_DISPLAY_5
        {0, 0, 0, 2, 1, 1, 0, 0, 0, 0, 0},                 ' 7 ID_COMM_MODE
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 8 ID_MODBUS_SLAVE_ID
        {3, 3, 0, 7, 1, 1, 0, 0, 4, 2, 0},                 ' 9 ID_MODBUS_BAUDRATE
        {2, 2, 0, 2, 1, 1, 0, 1, 0, 0, 0},                 ' 10 ID_LOP_ACTION
        {20, 20, 0, 50, 1, 10, 4, 1, 0, 1, 0},             ' 11 ID_LOP_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 1, 0, 2, 0},                 ' 12 ID_LOP_OC_EN
        {2, 2, 0, 2, 1, 1, 0, 1, 1, 0, 0},                 ' 13 ID_HWT_ACTION
        {110, 110, 25, 250, 1, 1, 5, 1, 1, 1, 0},          ' 14 ID_HWT_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 1, 1, 2, 0},                 ' 15 ID_HWT_OC_EN
        {1, 1, 0, 1, 1, 1, 0, 1, 2, 0, 0},                 ' 16 ID_LFL_SHUTDOWN_EN
        {10, 10, 0, 80, 1, 1, 1, 1, 2, 1, 0},              ' 17 ID_LFL_SHUTDOWN_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 1, 2, 2, 0},                 ' 18 ID_LFL_WARNING_EN
        {15, 15, 0, 80, 1, 1, 1, 1, 2, 3, 0},              ' 19 ID_LFL_WARNING_THRESHOLD
        {100, 100, 0, 500, 10, 1, 10, 1, 2, 4, 0},         ' 20 ID_GEN_TANK_SIZE
        {1, 1, 0, 1, 1, 1, 0, 1, 2, 5, 0},                 ' 21 ID_FUEL_THEFT_ALARM_EN
        {50, 50, 0, 0, 0, 1, 1, 1, 2, 6, 0},               ' 22 ID_FUEL_THEFT_THRESHOLD
        {2, 2, 0, 2, 1, 1, 0, 1, 3, 0, 0},                 ' 23 ID_LWL_ACTION
        {0, 0, 0, 14, 1, 1, 0, 1, 4, 0, 0},                ' 24 ID_DIG_IN_A_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 1, 4, 2, 0},                 ' 25 ID_DIG_IN_A_POLARITY
        {3, 3, 0, 3, 1, 1, 0, 1, 4, 3, 0},                 ' 26 ID_DIG_IN_A_ACTION
        {2, 2, 0, 3, 1, 1, 0, 1, 4, 4, 0},                 ' 27 ID_DIG_IN_A_ACTIVATION
        {1, 1, 0, 60, 1, 1, 6, 1, 4, 5, 0},                ' 28 ID_DIG_IN_A_DELAY
        {0, 0, 0, 14, 1, 1, 0, 1, 5, 0, 0},                ' 29 ID_DIG_IN_B_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 1, 5, 2, 0},                 ' 30 ID_DIG_IN_B_POLARITY
        {3, 3, 0, 3, 1, 1, 0, 1, 5, 3, 0},                 ' 31 ID_DIG_IN_B_ACTION
        {2, 2, 0, 3, 1, 1, 0, 1, 5, 4, 0},                 ' 32 ID_DIG_IN_B_ACTIVATION
        {1, 1, 0, 60, 1, 1, 6, 1, 5, 5, 0},                ' 33 ID_DIG_IN_B_DELAY
        {0, 0, 0, 14, 1, 1, 0, 1, 6, 0, 0},                ' 34 ID_DIG_IN_C_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 1, 6, 2, 0},                 ' 35 ID_DIG_IN_C_POLARITY
        {3, 3, 0, 3, 1, 1, 0, 1, 6, 3, 0},                 ' 36 ID_DIG_IN_C_ACTION
        {2, 2, 0, 3, 1, 1, 0, 1, 6, 4, 0},                 ' 37 ID_DIG_IN_C_ACTIVATION
        {1, 1, 0, 60, 1, 1, 6, 1, 6, 5, 0},                ' 38 ID_DIG_IN_C_DELAY
        {0, 0, 0, 14, 1, 1, 0, 1, 7, 0, 0},                ' 39 ID_DIG_IN_D_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 1, 7, 2, 0},                 ' 40 ID_DIG_IN_D_POLARITY
        {3, 3, 0, 3, 1, 1, 0, 1, 7, 3, 0},                 ' 41 ID_DIG_IN_D_ACTION
        {2, 2, 0, 3, 1, 1, 0, 1, 7, 4, 0},                 ' 42 ID_DIG_IN_D_ACTIVATION
        {1, 1, 0, 60, 1, 1, 6, 1, 7, 5, 0},                ' 43 ID_DIG_IN_D_DELAY
        {0, 0, 0, 14, 1, 1, 0, 1, 8, 0, 0},                ' 44 ID_DIG_IN_E_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 1, 8, 2, 0},                 ' 45 ID_DIG_IN_E_POLARITY
        {3, 3, 0, 3, 1, 1, 0, 1, 8, 3, 0},                 ' 46 ID_DIG_IN_E_ACTION
        {2, 2, 0, 3, 1, 1, 0, 1, 8, 4, 0},                 ' 47 ID_DIG_IN_E_ACTIVATION
        {1, 1, 0, 60, 1, 1, 6, 1, 8, 5, 0},                ' 48 ID_DIG_IN_E_DELAY
        {2, 2, 0, 2, 1, 1, 0, 1, 9, 0, 0},                 ' 49 ID_AN_IN_A_SENSOR
        {0, 0, 0, 14, 1, 1, 0, 1, 10, 0, 0},               ' 50 ID_DIG_IN_F_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 1, 10, 2, 0},                ' 51 ID_DIG_IN_F_POLARITY
        {3, 3, 0, 3, 1, 1, 0, 1, 10, 3, 0},                ' 52 ID_DIG_IN_F_ACTION
        {2, 2, 0, 3, 1, 1, 0, 1, 10, 4, 0},                ' 53 ID_DIG_IN_F_ACTIVATION
        {1, 1, 0, 60, 1, 1, 6, 1, 10, 5, 0},               ' 54 ID_DIG_IN_F_DELAY
        {2, 2, 0, 2, 1, 1, 0, 1, 11, 0, 0},                ' 55 ID_AN_IN_B_SENSOR
        {0, 0, 0, 14, 1, 1, 0, 1, 12, 0, 0},               ' 56 ID_DIG_IN_G_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 1, 12, 2, 0},                ' 57 ID_DIG_IN_G_POLARITY
        {3, 3, 0, 3, 1, 1, 0, 1, 12, 3, 0},                ' 58 ID_DIG_IN_G_ACTION
        {2, 2, 0, 3, 1, 1, 0, 1, 12, 4, 0},                ' 59 ID_DIG_IN_G_ACTIVATION
        {1, 1, 0, 60, 1, 1, 6, 1, 12, 5, 0},               ' 60 ID_DIG_IN_G_DELAY
        {2, 2, 0, 2, 1, 1, 0, 1, 13, 0, 0},                ' 61 ID_AN_IN_C_SENSOR
        {0, 0, 0, 14, 1, 1, 0, 1, 14, 0, 0},               ' 62 ID_DIG_IN_H_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 1, 14, 2, 0},                ' 63 ID_DIG_IN_H_POLARITY
        {3, 3, 0, 3, 1, 1, 0, 1, 14, 3, 0},                ' 64 ID_DIG_IN_H_ACTION
        {2, 2, 0, 3, 1, 1, 0, 1, 14, 4, 0},                ' 65 ID_DIG_IN_H_ACTIVATION
        {1, 1, 0, 60, 1, 1, 6, 1, 14, 5, 0},               ' 66 ID_DIG_IN_H_DELAY
        {10, 10, 0, 1000, 1, 1, 7, 1, 15, 0, 0},           ' 67 ID_CUST_SENS_1_R1
        {0, 0, 0, 100, 1, 10, 4, 1, 15, 1, 0},             ' 68 ID_CUST_SENS_1_V1
        {30, 30, 0, 1000, 1, 1, 7, 1, 15, 2, 0},           ' 69 ID_CUST_SENS_1_R2
        {10, 10, 0, 100, 1, 10, 4, 1, 15, 3, 0},           ' 70 ID_CUST_SENS_1_V2
        {48, 48, 0, 1000, 1, 1, 7, 1, 15, 4, 0},           ' 71 ID_CUST_SENS_1_R3
        {20, 20, 0, 100, 1, 10, 4, 1, 15, 5, 0},           ' 72 ID_CUST_SENS_1_V3
        {64, 64, 0, 1000, 1, 1, 7, 1, 15, 6, 0},           ' 73 ID_CUST_SENS_1_R4
        {30, 30, 0, 100, 1, 10, 4, 1, 15, 7, 0},           ' 74 ID_CUST_SENS_1_V4
        {80, 80, 0, 1000, 1, 1, 7, 1, 15, 8, 0},           ' 75 ID_CUST_SENS_1_R5
        {40, 40, 0, 100, 1, 10, 4, 1, 15, 9, 0},           ' 76 ID_CUST_SENS_1_V5
        {96, 96, 0, 1000, 1, 1, 7, 1, 15, 10, 0},          ' 77 ID_CUST_SENS_1_R6
        {50, 50, 0, 100, 1, 10, 4, 1, 15, 11, 0},          ' 78 ID_CUST_SENS_1_V6
        {96, 96, 0, 1000, 1, 1, 7, 1, 15, 12, 0},          ' 79 ID_CUST_SENS_1_R7
        {50, 50, 0, 100, 1, 10, 4, 1, 15, 13, 0},          ' 80 ID_CUST_SENS_1_V7
        {96, 96, 0, 1000, 1, 1, 7, 1, 15, 14, 0},          ' 81 ID_CUST_SENS_1_R8
        {50, 50, 0, 100, 1, 10, 4, 1, 15, 15, 0},          ' 82 ID_CUST_SENS_1_V8
        {96, 96, 0, 1000, 1, 1, 7, 1, 15, 16, 0},          ' 83 ID_CUST_SENS_1_R9
        {50, 50, 0, 100, 1, 10, 4, 1, 15, 17, 0},          ' 84 ID_CUST_SENS_1_V9
        {96, 96, 0, 1000, 1, 1, 7, 1, 15, 18, 0},          ' 85 ID_CUST_SENS_1_R10
        {50, 50, 0, 100, 1, 10, 4, 1, 15, 19, 0},          ' 86 ID_CUST_SENS_1_V10
        {35, 35, 0, 1000, 1, 1, 7, 1, 16, 0, 0},           ' 87 ID_CUST_SENS_2_R1
        {125, 125, 25, 150, 1, 1, 5, 1, 16, 1, 0},         ' 88 ID_CUST_SENS_2_V1
        {50, 50, 0, 1000, 1, 1, 7, 1, 16, 2, 0},           ' 89 ID_CUST_SENS_2_R2
        {110, 110, 25, 150, 1, 1, 5, 1, 16, 3, 0},         ' 90 ID_CUST_SENS_2_V2
        {70, 70, 0, 1000, 1, 1, 7, 1, 16, 4, 0},           ' 91 ID_CUST_SENS_2_R3
        {100, 100, 25, 150, 1, 1, 5, 1, 16, 5, 0},         ' 92 ID_CUST_SENS_2_V3
        {93, 93, 0, 1000, 1, 1, 7, 1, 16, 6, 0},           ' 93 ID_CUST_SENS_2_R4
        {90, 90, 25, 150, 1, 1, 5, 1, 16, 7, 0},           ' 94 ID_CUST_SENS_2_V4
        {120, 120, 0, 1000, 1, 1, 7, 1, 16, 8, 0},         ' 95 ID_CUST_SENS_2_R5
        {85, 85, 25, 150, 1, 1, 5, 1, 16, 9, 0},           ' 96 ID_CUST_SENS_2_V5
        {220, 220, 0, 1000, 1, 1, 7, 1, 16, 10, 0},        ' 97 ID_CUST_SENS_2_R6
        {65, 65, 25, 150, 1, 1, 5, 1, 16, 11, 0},          ' 98 ID_CUST_SENS_2_V6
        {458, 458, 0, 1000, 1, 1, 7, 1, 16, 12, 0},        ' 99 ID_CUST_SENS_2_R7
        {45, 45, 25, 150, 1, 1, 5, 1, 16, 13, 0},          ' 100 ID_CUST_SENS_2_V7
        {700, 700, 0, 1000, 1, 1, 7, 1, 16, 14, 0},        ' 101 ID_CUST_SENS_2_R8
        {35, 35, 25, 150, 1, 1, 5, 1, 16, 15, 0},          ' 102 ID_CUST_SENS_2_V8
        {850, 850, 0, 1000, 1, 1, 7, 1, 16, 16, 0},        ' 103 ID_CUST_SENS_2_R9
        {30, 30, 25, 150, 1, 1, 5, 1, 16, 17, 0},          ' 104 ID_CUST_SENS_2_V9
        {1000, 1000, 0, 1000, 1, 1, 7, 1, 16, 18, 0},      ' 105 ID_CUST_SENS_2_R10
        {25, 25, 25, 150, 1, 1, 5, 1, 16, 19, 0},          ' 106 ID_CUST_SENS_2_V10
        {14, 14, 0, 1000, 1, 1, 7, 1, 17, 0, 0},           ' 107 ID_CUST_SENS_3_R1
        {0, 0, 0, 100, 1, 1, 1, 1, 17, 1, 0},              ' 108 ID_CUST_SENS_3_V1
        {22, 22, 0, 1000, 1, 1, 7, 1, 17, 2, 0},           ' 109 ID_CUST_SENS_3_R2
        {10, 10, 0, 100, 1, 1, 1, 1, 17, 3, 0},            ' 110 ID_CUST_SENS_3_V2
        {37, 37, 0, 1000, 1, 1, 7, 1, 17, 4, 0},           ' 111 ID_CUST_SENS_3_R3
        {20, 20, 0, 100, 1, 1, 1, 1, 17, 5, 0},            ' 112 ID_CUST_SENS_3_V3
        {74, 74, 0, 1000, 1, 1, 7, 1, 17, 6, 0},           ' 113 ID_CUST_SENS_3_R4
        {30, 30, 0, 100, 1, 1, 1, 1, 17, 7, 0},            ' 114 ID_CUST_SENS_3_V4
        {110, 110, 0, 1000, 1, 1, 7, 1, 17, 8, 0},         ' 115 ID_CUST_SENS_3_R5
        {40, 40, 0, 100, 1, 1, 1, 1, 17, 9, 0},            ' 116 ID_CUST_SENS_3_V5
        {139, 139, 0, 1000, 1, 1, 7, 1, 17, 10, 0},        ' 117 ID_CUST_SENS_3_R6
        {50, 50, 0, 100, 1, 1, 1, 1, 17, 11, 0},           ' 118 ID_CUST_SENS_3_V6
        {159, 159, 0, 1000, 1, 1, 7, 1, 17, 12, 0},        ' 119 ID_CUST_SENS_3_R7
        {60, 60, 0, 100, 1, 1, 1, 1, 17, 13, 0},           ' 120 ID_CUST_SENS_3_V7
        {171, 171, 0, 1000, 1, 1, 7, 1, 17, 14, 0},        ' 121 ID_CUST_SENS_3_R8
        {70, 70, 0, 100, 1, 1, 1, 1, 17, 15, 0},           ' 122 ID_CUST_SENS_3_V8
        {174, 174, 0, 1000, 1, 1, 7, 1, 17, 16, 0},        ' 123 ID_CUST_SENS_3_R9
        {80, 80, 0, 100, 1, 1, 1, 1, 17, 17, 0},           ' 124 ID_CUST_SENS_3_V9
        {184, 184, 0, 1000, 1, 1, 7, 1, 17, 18, 0},        ' 125 ID_CUST_SENS_3_R10
        {100, 100, 0, 100, 1, 1, 1, 1, 17, 19, 0},         ' 126 ID_CUST_SENS_3_V10
        {1, 1, 0, 1, 1, 1, 0, 1, 18, 0, 0},                ' 127 ID_AUX_AN_INP_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 1, 18, 1, 0},                ' 128 ID_AUX_AN_INP_POLARITY
        {0, 0, 0, 3, 1, 1, 0, 1, 18, 2, 0},                ' 129 ID_AUX_AN_INP_ACTION
        {10, 10, 0, 0, 0, 1, 0, 1, 18, 3, 0},              ' 130 ID_AUX_AN_INP_DELAY
        {20, 20, 0, 0, 0, 1, 0, 1, 18, 4, 0},              ' 131 ID_AUX_AN_INP_THRESHOLD
        {0, 0, 0, 54, 1, 1, 0, 2, 0, 0, 0},                ' 132 ID_OUT_A_SOURCE
        {1, 1, 0, 1, 1, 1, 0, 2, 0, 1, 0},                 ' 133 ID_OUT_A_POLARITY
        {0, 0, 0, 54, 1, 1, 0, 2, 1, 0, 0},                ' 134 ID_OUT_B_SOURCE
        {1, 1, 0, 1, 1, 1, 0, 2, 1, 1, 0},                 ' 135 ID_OUT_B_POLARITY
        {0, 0, 0, 54, 1, 1, 0, 2, 2, 0, 0},                ' 136 ID_OUT_C_SOURCE
        {1, 1, 0, 1, 1, 1, 0, 2, 2, 1, 0},                 ' 137 ID_OUT_C_POLARITY
        {0, 0, 0, 54, 1, 1, 0, 2, 3, 0, 0},                ' 138 ID_OUT_D_SOURCE
        {1, 1, 0, 1, 1, 1, 0, 2, 3, 1, 0},                 ' 139 ID_OUT_D_POLARITY
        {0, 0, 0, 54, 1, 1, 0, 2, 4, 0, 0},                ' 140 ID_OUT_E_SOURCE
        {1, 1, 0, 1, 1, 1, 0, 2, 4, 1, 0},                 ' 141 ID_OUT_E_POLARITY
        {0, 0, 0, 54, 1, 1, 0, 2, 5, 0, 0},                ' 142 ID_OUT_F_SOURCE
        {1, 1, 0, 1, 1, 1, 0, 2, 5, 1, 0},                 ' 143 ID_OUT_F_POLARITY
        {5, 5, 0, 15, 1, 1, 6, 3, 0, 0, 0},                ' 144 ID_TMR_OF_CRANKING
        {5, 5, 0, 60, 1, 1, 6, 3, 0, 1, 0},                ' 145 ID_TMR_OF_CRANK_REST
        {10, 10, 0, 60, 1, 1, 6, 3, 1, 0, 0},              ' 146 ID_TMR_OF_MON_ON
        {2, 2, 0, 30, 1, 1, 6, 3, 1, 1, 0},                ' 147 ID_MON_COUNT_MAINS
        {3, 3, 0, 30, 1, 1, 6, 3, 1, 2, 0},                ' 148 ID_MON_COUNT_DG
        {5, 5, 0, 30, 1, 1, 6, 3, 1, 3, 0},                ' 149 ID_TMR_OF_START
        {5, 5, 0, 600, 1, 1, 6, 3, 1, 4, 0},               ' 150 ID_TMR_OF_RETURN
        {5, 5, 0, 300, 1, 1, 6, 3, 1, 5, 0},               ' 151 ID_TMR_OF_COOLING
        {5, 5, 0, 120, 1, 1, 6, 3, 1, 6, 0},               ' 152 ID_TMR_OF_STOP_HOLD
        {5, 5, 0, 120, 1, 1, 6, 3, 1, 7, 0},               ' 153 ID_TMR_OF_FAIL_TO_STOP
        {5, 5, 0, 60, 1, 1, 6, 3, 1, 8, 0},                ' 154 ID_TMR_OF_TRANSFER
        {30, 30, 0, 1800, 1, 1, 6, 3, 1, 9, 0},            ' 155 ID_TMR_OF_POWER_SAVE
        {5, 5, 0, 1800, 1, 1, 6, 3, 1, 10, 0},             ' 156 ID_TMR_OF_PAGE
        {60, 60, 5, 1800, 1, 1, 6, 3, 1, 11, 0},           ' 157 ID_TMR_OF_DEEP_SLEEP
        {1, 1, 0, 1, 1, 1, 0, 4, 0, 0, 0},                 ' 158 ID_ALT_TYPE
        {1, 1, 0, 3, 1, 1, 0, 4, 0, 1, 0},                 ' 159 ID_ALT_POLES
        {0, 0, 0, 1, 1, 1, 0, 4, 0, 2, 0},                 ' 160 ID_ALT_SYSTEM
        {200, 200, 90, 250, 1, 1, 2, 4, 0, 3, 0},          ' 161 ID_ALT_LOADING_VOLT
        {50, 50, 40, 65, 1, 1, 8, 4, 0, 4, 0},             ' 162 ID_ALT_LOADING_FREQ
        {0, 0, 0, 1, 1, 1, 0, 4, 0, 5, 0},                 ' 163 ID_DG_PHASE_SEQUENCE
        {0, 0, 0, 2, 1, 1, 0, 4, 0, 6, 0},                 ' 164 ID_DG_PHASE_ROT_ACTION
        {1, 1, 0, 1, 1, 1, 0, 4, 1, 0, 0},                 ' 165 ID_UV_SHUT_EN
        {180, 180, 0, 400, 1, 1, 2, 4, 1, 1, 0},           ' 166 ID_UV_SHUT_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 4, 1, 2, 0},                 ' 167 ID_UV_WARN_EN
        {180, 180, 0, 400, 1, 1, 2, 4, 1, 3, 0},           ' 168 ID_UV_WARN_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 4, 1, 4, 0},                 ' 169 ID_OV_SHUT_EN
        {260, 260, 0, 800, 1, 1, 2, 4, 1, 5, 0},           ' 170 ID_OV_SHUT_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 4, 1, 6, 0},                 ' 171 ID_OV_WARN_EN
        {260, 260, 0, 800, 1, 1, 2, 4, 1, 7, 0},           ' 172 ID_OV_WARN_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 4, 2, 0, 0},                 ' 173 ID_UF_SHUT_EN
        {45, 45, 0, 60, 1, 1, 8, 4, 2, 1, 0},              ' 174 ID_UF_SHUT_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 4, 2, 2, 0},                 ' 175 ID_UF_WARN_EN
        {45, 45, 0, 60, 1, 1, 8, 4, 2, 3, 0},              ' 176 ID_UF_WARN_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 4, 2, 4, 0},                 ' 177 ID_OF_SHUT_EN
        {55, 55, 25, 70, 1, 1, 8, 4, 2, 5, 0},             ' 178 ID_OF_SHUT_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 4, 2, 6, 0},                 ' 179 ID_OF_WARN_EN
        {55, 55, 25, 70, 1, 1, 8, 4, 2, 7, 0},             ' 180 ID_OF_WARN_THRESHOLD
        {66, 66, 0, 8000, 1, 1, 3, 4, 3, 1, 0},            ' 181 ID_CM_OC_RATING
        {120, 120, 50, 130, 1, 1, 1, 4, 3, 2, 0},          ' 182 ID_CM_OC_THRESHOLD
        {10, 10, 0, 600, 1, 1, 6, 4, 3, 3, 0},             ' 183 ID_CM_OC_DELAY
        {3, 3, 0, 3, 1, 1, 0, 4, 3, 4, 0},                 ' 184 ID_CM_OC_ACTION
        {3, 3, 0, 3, 1, 1, 0, 4, 3, 5, 0},                 ' 185 ID_CM_UNBALANCE_ACTION
        {10, 10, 0, 0, 0, 1, 1, 4, 3, 6, 0},               ' 186 ID_CM_UNBALANCE_TH
        {10, 10, 0, 600, 1, 1, 6, 4, 3, 7, 0},             ' 187 ID_CM_UNBALANCE_DELAY
        {40, 40, 0, 800, 1, 1, 11, 4, 4, 0, 0},            ' 188 ID_LM_RATING
        {110, 110, 50, 130, 1, 1, 1, 4, 4, 1, 0},          ' 189 ID_LM_THRESHOLD
        {30, 30, 0, 600, 1, 1, 6, 4, 4, 2, 0},             ' 190 ID_LM_DELAY
        {2, 2, 0, 2, 1, 1, 0, 4, 4, 3, 0},                 ' 191 ID_LM_ACTION
        {1, 1, 0, 1, 1, 1, 0, 5, 0, 0, 0},                 ' 192 ID_MAINS_UV_EN
        {150, 150, 0, 398, 1, 1, 2, 5, 0, 1, 0},           ' 193 ID_MAINS_UV_TRIP_THRESH
        {180, 180, 2, 400, 1, 1, 2, 5, 0, 2, 0},           ' 194 ID_MAINS_UV_RETURN_THRESH
        {1, 1, 0, 1, 1, 1, 0, 5, 1, 0, 0},                 ' 195 ID_MAINS_OV_EN
        {250, 250, 102, 800, 1, 1, 2, 5, 1, 1, 0},         ' 196 ID_MAINS_OV_TRIP_THRESH
        {280, 280, 100, 798, 1, 1, 2, 5, 1, 2, 0},         ' 197 ID_MAINS_OV_RETURN_THRESH
        {1, 1, 0, 1, 1, 1, 0, 5, 2, 0, 0},                 ' 198 ID_MAINS_UF_EN
        {20, 20, 0, 67, 1, 1, 8, 5, 2, 1, 0},              ' 199 ID_MAINS_UF_TRIP_THRESH
        {30, 30, 1, 68, 1, 1, 8, 5, 2, 2, 0},              ' 200 ID_MAINS_UF_RETURN_THRESH
        {1, 1, 0, 1, 1, 1, 0, 5, 3, 0, 0},                 ' 201 ID_MAINS_OF_EN
        {60, 60, 3, 70, 1, 1, 8, 5, 3, 1, 0},              ' 202 ID_MAINS_OF_TRIP_THRESH
        {65, 65, 2, 69, 1, 1, 8, 5, 3, 2, 0},              ' 203 ID_MAINS_OF_RETURN_THRESH
        {1, 1, 0, 1, 1, 1, 0, 5, 3, 3, 0},                 ' 204 ID_MAINS_SYSTEM
        {0, 0, 0, 1, 1, 1, 0, 5, 3, 4, 0},                 ' 205 ID_MAINS_PHASE_SEQUENCE
        {0, 0, 0, 2, 1, 1, 0, 5, 3, 5, 0},                 ' 206 ID_MAINS_PHASE_ROT_ACTION
        {3, 3, 1, 9, 1, 1, 0, 6, 0, 0, 0},                 ' 207 ID_START_ATTEMPTS
        {1, 1, 0, 1, 1, 1, 0, 6, 0, 1, 0},                 ' 208 ID_START_USE_LOP
        {40, 40, 5, 50, 1, 10, 4, 6, 0, 2, 0},             ' 209 ID_START_LOP_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 6, 0, 3, 0},                 ' 210 ID_START_LOP_AT_CRANK
        {1, 1, 0, 1, 1, 1, 0, 6, 0, 4, 0},                 ' 211 ID_START_USE_LLOP
        {30, 30, 0, 30, 1, 10, 6, 6, 0, 5, 0},             ' 212 ID_START_LLOP_DELAY
        {20, 20, 0, 30, 1, 1, 8, 6, 0, 6, 0},              ' 213 ID_START_DISCONN_FREQ
        {600, 600, 0, 1300, 1, 1, 9, 6, 0, 7, 0},          ' 214 ID_START_DISCONN_RPM
        {1, 1, 0, 2, 1, 1, 0, 6, 1, 0, 0},                 ' 215 ID_USE_MPU
        {110, 110, 0, 300, 1, 1, 0, 6, 1, 1, 0},           ' 216 ID_MPU_TEETH
        {0, 0, 0, 500, 1, 1, 8, 6, 1, 2, 0},               ' 217 ID_WPOINT_FACTOR
        {1, 1, 0, 1, 1, 1, 0, 6, 1, 3, 0},                 ' 218 ID_US_EN
        {700, 700, 0, 3600, 1, 1, 9, 6, 1, 4, 0},          ' 219 ID_US_THRESHOLD
        {3, 3, 0, 60, 1, 1, 6, 6, 1, 5, 0},                ' 220 ID_US_DELAY
        {1600, 1600, 1000, 4000, 1, 1, 9, 6, 1, 6, 0},     ' 221 ID_OS_THRESHOLD
        {3, 3, 0, 20, 1, 1, 6, 6, 1, 7, 0},                ' 222 ID_OS_DELAY
        {1, 1, 0, 2, 1, 1, 0, 6, 2, 0, 0},                 ' 223 ID_LOW_VBAT_ACTION
        {90, 90, 0, 320, 1, 10, 2, 6, 2, 1, 0},            ' 224 ID_LOW_VBAT_THRESHOLD
        {30, 30, 0, 1800, 1, 1, 6, 6, 2, 2, 0},            ' 225 ID_LOW_VBAT_DELAY
        {1, 1, 0, 2, 1, 1, 0, 6, 2, 3, 0},                 ' 226 ID_HIGH_VBAT_ACTION
        {180, 180, 80, 400, 1, 10, 2, 6, 2, 4, 0},         ' 227 ID_HIGH_VBAT_THRESHOLD
        {30, 30, 0, 1800, 1, 1, 6, 6, 2, 5, 0},            ' 228 ID_HIGH_VBAT_DELAY
        {2, 2, 0, 2, 1, 1, 0, 6, 3, 0, 0},                 ' 229 ID_CA_ACTION
        {100, 100, 0, 120, 1, 10, 2, 6, 3, 1, 0},          ' 230 ID_CA_THRESHOLD
        {30, 30, 0, 60, 1, 1, 6, 6, 3, 2, 0},              ' 231 ID_CA_DELAY
        {2, 2, 2, 900, 1, 1, 6, 6, 4, 0, 0},               ' 232 ID_PH_TIMER
        {0, 0, 0, 1, 1, 1, 0, 6, 4, 1, 0},                 ' 233 ID_PH_TEMP_EN
        {60, 60, 20, 60, 1, 1, 5, 6, 4, 2, 0},             ' 234 ID_PH_TEMP_VALUE
        {0, 0, 0, 1, 1, 1, 0, 7, 0, 0, 0},                 ' 235 ID_MAINT_OIL_ACTION
        {100, 100, 100, 65000, 10, 1, 0, 7, 0, 1, 0},      ' 236 ID_MAINT_OIL_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 7, 1, 0, 0},                 ' 237 ID_MAINT_AIR_ACTION
        {100, 100, 100, 65000, 10, 1, 0, 7, 1, 1, 0},      ' 238 ID_MAINT_AIR_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 7, 2, 0, 0},                 ' 239 ID_MAINT_FUEL_ACTION
        {100, 100, 100, 65000, 10, 1, 0, 7, 2, 1, 0},      ' 240 ID_MAINT_FUEL_THRESHOLD
        {4, 4, 1, 10, 1, 1, 0, 8, 0, 0, 0},                ' 241 ID_EGOV_ACT_SPEED
        {0, 0, 0, 1, 1, 1, 0, 8, 0, 1, 0},                 ' 242 ID_EGOV_DIR
        {0, 0, 0, 1, 1, 1, 0, 8, 0, 2, 0},                 ' 243 ID_EGOV_GOV_MODE
        {1400, 1400, 500, 3000, 10, 1, 0, 8, 0, 3, 0},     ' 244 ID_EGOV_GOV_LIMIT_LOW
        {1600, 1600, 500, 4000, 10, 1, 0, 8, 0, 4, 0},     ' 245 ID_EGOV_GOV_LIMIT_HIGH
        {50, 50, 50, 5000, 1, 1, 0, 8, 0, 5, 0},           ' 246 ID_EGOV_CRANK_BOOST
        {0, 0, 0, 4, 1, 1, 0, 8, 0, 6, 0},                 ' 247 ID_EGOV_PERCENT_DROOP
        {1500, 1500, 500, 4000, 10, 1, 0, 8, 1, 0, 0},     ' 248 ID_EGOV_GEN_SET_SPEED
        {25, 25, 0, 1000, 1, 1, 0, 8, 1, 1, 0},            ' 249 ID_EGOV_GEN_KP
        {100, 100, 0, 2000, 1, 1, 0, 8, 1, 2, 0},          ' 250 ID_EGOV_GEN_KI
        {50, 50, 0, 1000, 1, 1, 0, 8, 1, 3, 0},            ' 251 ID_EGOV_GEN_KD
        {100, 100, 0, 1000, 1, 1, 0, 8, 1, 4, 0},          ' 252 ID_EGOV_GEN_DITHER
        {100, 100, 0, 1000, 1, 100, 0, 8, 1, 5, 0},        ' 253 ID_EGOV_GEN_GAIN_SCHEDULE
        {100, 100, 0, 1000, 1, 1, 0, 8, 1, 6, 0},          ' 254 ID_EGOV_GEN_LOADING_FAC
        {100, 100, 0, 1000, 1, 1, 0, 8, 1, 7, 0},          ' 255 ID_EGOV_GEN_UNLOADING_FAC
        {1500, 1500, 500, 4000, 10, 1, 0, 8, 2, 0, 0},     ' 256 ID_EGOV_ENG_SET_SPEED
        {25, 25, 0, 1000, 1, 1, 0, 8, 2, 1, 0},            ' 257 ID_EGOV_ENG_KP
        {100, 100, 0, 2000, 1, 1, 0, 8, 2, 2, 0},          ' 258 ID_EGOV_ENG_KI
        {50, 50, 0, 1000, 1, 1, 0, 8, 2, 3, 0},            ' 259 ID_EGOV_ENG_KD
        {100, 100, 0, 1000, 1, 1, 0, 8, 2, 4, 0},          ' 260 ID_EGOV_ENG_DITHER
        {100, 100, 0, 1000, 1, 100, 0, 8, 2, 5, 0},        ' 261 ID_EGOV_ENG_GAIN_SCHEDULE
        {100, 100, 0, 1000, 1, 1, 0, 8, 2, 6, 0},          ' 262 ID_EGOV_ENG_LOADING_FAC
        {100, 100, 0, 1000, 1, 1, 0, 8, 2, 7, 0},          ' 263 ID_EGOV_ENG_UNLOADING_FAC
        {180, 180, 0, 0, 0, 1, 0, 8, 3, 0, 0},             ' 264 ID_EGR_INIT_OFF_TIME
        {50, 50, 0, 0, 0, 1, 0, 8, 3, 1, 0},               ' 265 ID_EGR_TRANSIENT_RATE
        {5, 5, 0, 0, 0, 1, 0, 8, 3, 2, 0},                 ' 266 ID_EGR_TRANSIENT_OFF_TIME
        {10, 10, 0, 0, 0, 1, 0, 8, 3, 3, 0},               ' 267 ID_EGR_LOAD_CUTOFF_LOW
        {90, 90, 0, 0, 0, 1, 0, 8, 3, 4, 0},               ' 268 ID_EGR_LOAD_CUTOFF_HIGH
        {100, 100, 0, 0, 0, 1, 0, 8, 3, 5, 0},             ' 269 ID_EGR_TEMP_CUTOFF
        {65, 65, 0, 255, 1, 1, 0, 0, 2, 1, 0},             ' 270 ID_ENG_CH0
        {66, 66, 0, 255, 1, 1, 0, 0, 2, 1, 0},             ' 271 ID_ENG_CH1
        {88, 88, 0, 255, 1, 1, 0, 0, 2, 1, 0},             ' 272 ID_ENG_CH2
        {80, 80, 0, 255, 1, 1, 0, 0, 2, 1, 0},             ' 273 ID_ENG_CH3
        {87, 87, 0, 255, 1, 1, 0, 0, 2, 1, 0},             ' 274 ID_ENG_CH4
        {51, 51, 0, 255, 1, 1, 0, 0, 2, 1, 0},             ' 275 ID_ENG_CH5
        {53, 53, 0, 255, 1, 1, 0, 0, 2, 1, 0},             ' 276 ID_ENG_CH6
        {48, 48, 0, 255, 1, 1, 0, 0, 2, 1, 0},             ' 277 ID_ENG_CH7
        {53, 53, 0, 255, 1, 1, 0, 0, 2, 1, 0},             ' 278 ID_ENG_CH8
        {67, 67, 0, 255, 1, 1, 0, 0, 2, 1, 0},             ' 279 ID_ENG_CH9
        {68, 68, 0, 255, 1, 1, 0, 0, 2, 1, 0},             ' 280 ID_ENG_CH10
        {0, 0, 0, 255, 1, 1, 0, 0, 0, 0, 0},               ' 281 ID_ENG_CH11
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 0, 0},                 ' 282 ID_PH_1_CH0
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 0, 0},                 ' 283 ID_PH_1_CH1
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 0, 0},                 ' 284 ID_PH_1_CH2
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 0, 0},                 ' 285 ID_PH_1_CH3
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 0, 0},                 ' 286 ID_PH_1_CH4
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 0, 0},                 ' 287 ID_PH_1_CH5
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 0, 0},                 ' 288 ID_PH_1_CH6
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 0, 0},                 ' 289 ID_PH_1_CH7
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 0, 0},                 ' 290 ID_PH_1_CH8
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 0, 0},                 ' 291 ID_PH_1_CH9
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 1, 0},                 ' 292 ID_PH_2_CH0
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 1, 0},                 ' 293 ID_PH_2_CH1
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 1, 0},                 ' 294 ID_PH_2_CH2
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 1, 0},                 ' 295 ID_PH_2_CH3
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 1, 0},                 ' 296 ID_PH_2_CH4
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 1, 0},                 ' 297 ID_PH_2_CH5
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 1, 0},                 ' 298 ID_PH_2_CH6
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 1, 0},                 ' 299 ID_PH_2_CH7
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 1, 0},                 ' 300 ID_PH_2_CH8
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 1, 0},                 ' 301 ID_PH_2_CH9
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 2, 0},                 ' 302 ID_PH_3_CH0
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 2, 0},                 ' 303 ID_PH_3_CH1
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 2, 0},                 ' 304 ID_PH_3_CH2
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 2, 0},                 ' 305 ID_PH_3_CH3
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 2, 0},                 ' 306 ID_PH_3_CH4
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 2, 0},                 ' 307 ID_PH_3_CH5
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 2, 0},                 ' 308 ID_PH_3_CH6
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 2, 0},                 ' 309 ID_PH_3_CH7
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 2, 0},                 ' 310 ID_PH_3_CH8
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 2, 0},                 ' 311 ID_PH_3_CH9
        {200, 200, 0, 8000, 1, 1, 0, 4, 3, 0, 0}}          ' 312 ID_CM_CR_PRIM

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
    Public Shared Parameter_array_1_4(,) As Integer = {{0, 0, 0, 2, 1, 1, 0, 1, 0, 0, 0},                 ' 0 ID_POWER_ON_MODE
        {1, 1, 0, 1, 1, 1, 0, 1, 0, 1, 0},                 ' 1 ID_POWER_ON_LAMP_TEST
        {0, 0, 0, 1, 1, 1, 0, 1, 0, 2, 0},                 ' 2 ID_EXT_EVENT_LOG
        {1, 1, 0, 1, 1, 1, 0, 1, 0, 3, 0},                 ' 3 ID_FUEL_SAVER_MODE
        {1, 1, 0, 1, 1, 1, 0, 1, 0, 0, 0},                 ' 4 ID_CYCLIC_DG_MODE
        {0, 0, 0, 1, 1, 1, 0, 1, 0, 1, 0},                 ' 5 ID_CYCLIC_START_WITH
        {1, 1, 0, 0, 0, 1, 0, 1, 0, 2, 0},                 ' 6 ID_CYCLIC_DG_ON_TIME
        {1, 1, 0, 0, 0, 1, 0, 1, 0, 3, 0},                 ' 7 ID_CYCLIC_DG_OFF_TIME
        {50, 50, 0, 0, 0, 1, 1, 1, 1, 0, 0},               ' 8 ID_CONTRAST
        {1, 1, 0, 1, 1, 1, 0, 1, 1, 1, 0},                 ' 9 ID_POWER_SAVE_MODE
        {0, 0, 0, 2, 1, 1, 0, 1, 2, 0, 0},                 ' 10 ID_COMM_MODE
        {2, 2, 0, 0, 0, 1, 0, 1, 2, 1, 0},                 ' 11 ID_MODBUS_SLAVE_ID
        {3, 3, 0, 7, 1, 1, 0, 1, 2, 2, 0},                 ' 12 ID_MODBUS_BAUDRATE
        {0, 0, 0, 9, 1, 1, 0, 0, 0, 0, 0},                 ' 13 ID_PH_1_CH0
        {0, 0, 0, 9, 1, 1, 0, 0, 0, 0, 0},                 ' 14 ID_PH_1_CH1
        {0, 0, 0, 9, 1, 1, 0, 0, 0, 0, 0},                 ' 15 ID_PH_1_CH2
        {0, 0, 0, 9, 1, 1, 0, 0, 0, 0, 0},                 ' 16 ID_PH_1_CH3
        {0, 0, 0, 9, 1, 1, 0, 0, 0, 0, 0},                 ' 17 ID_PH_1_CH4
        {0, 0, 0, 9, 1, 1, 0, 0, 0, 0, 0},                 ' 18 ID_PH_1_CH5
        {0, 0, 0, 9, 1, 1, 0, 0, 0, 0, 0},                 ' 19 ID_PH_1_CH6
        {0, 0, 0, 9, 1, 1, 0, 0, 0, 0, 0},                 ' 20 ID_PH_1_CH7
        {0, 0, 0, 9, 1, 1, 0, 0, 0, 0, 0},                 ' 21 ID_PH_1_CH8
        {0, 0, 0, 9, 1, 1, 0, 0, 0, 0, 0},                 ' 22 ID_PH_1_CH9
        {0, 0, 0, 9, 1, 1, 0, 0, 0, 0, 0},                 ' 23 ID_PH_2_CH0
        {0, 0, 0, 9, 1, 1, 0, 0, 0, 0, 0},                 ' 24 ID_PH_2_CH1
        {0, 0, 0, 9, 1, 1, 0, 0, 0, 0, 0},                 ' 25 ID_PH_2_CH2
        {0, 0, 0, 9, 1, 1, 0, 0, 0, 0, 0},                 ' 26 ID_PH_2_CH3
        {0, 0, 0, 9, 1, 1, 0, 0, 0, 0, 0},                 ' 27 ID_PH_2_CH4
        {0, 0, 0, 9, 1, 1, 0, 0, 0, 0, 0},                 ' 28 ID_PH_2_CH5
        {0, 0, 0, 9, 1, 1, 0, 0, 0, 0, 0},                 ' 29 ID_PH_2_CH6
        {0, 0, 0, 9, 1, 1, 0, 0, 0, 0, 0},                 ' 30 ID_PH_2_CH7
        {0, 0, 0, 9, 1, 1, 0, 0, 0, 0, 0},                 ' 31 ID_PH_2_CH8
        {0, 0, 0, 9, 1, 1, 0, 0, 0, 0, 0},                 ' 32 ID_PH_2_CH9
        {0, 0, 0, 9, 1, 1, 0, 0, 0, 0, 0},                 ' 33 ID_PH_3_CH0
        {0, 0, 0, 9, 1, 1, 0, 0, 0, 0, 0},                 ' 34 ID_PH_3_CH1
        {0, 0, 0, 9, 1, 1, 0, 0, 0, 0, 0},                 ' 35 ID_PH_3_CH2
        {0, 0, 0, 9, 1, 1, 0, 0, 0, 0, 0},                 ' 36 ID_PH_3_CH3
        {0, 0, 0, 9, 1, 1, 0, 0, 0, 0, 0},                 ' 37 ID_PH_3_CH4
        {0, 0, 0, 9, 1, 1, 0, 0, 0, 0, 0},                 ' 38 ID_PH_3_CH5
        {0, 0, 0, 9, 1, 1, 0, 0, 0, 0, 0},                 ' 39 ID_PH_3_CH6
        {0, 0, 0, 9, 1, 1, 0, 0, 0, 0, 0},                 ' 40 ID_PH_3_CH7
        {0, 0, 0, 9, 1, 1, 0, 0, 0, 0, 0},                 ' 41 ID_PH_3_CH8
        {0, 0, 0, 9, 1, 1, 0, 0, 0, 0, 0},                 ' 42 ID_PH_3_CH9
        {4, 4, 0, 14, 1, 1, 0, 3, 0, 0, 0},                ' 43 ID_DIG_IN_A_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 3, 0, 2, 0},                 ' 44 ID_DIG_IN_A_POLARITY
        {0, 0, 0, 3, 1, 1, 0, 3, 0, 3, 0},                 ' 45 ID_DIG_IN_A_ACTION
        {0, 0, 0, 3, 1, 1, 0, 3, 0, 4, 0},                 ' 46 ID_DIG_IN_A_ACTIVATION
        {1, 1, 0, 60, 1, 1, 0, 3, 0, 5, 0},                ' 47 ID_DIG_IN_A_DELAY
        {3, 3, 0, 14, 1, 1, 6, 3, 0, 6, 0},                ' 48 ID_DIG_IN_B_SOURCE
        {0, 0, 0, 1, 1, 10, 4, 3, 1, 1, 0},                ' 49 ID_DIG_IN_B_POLARITY
        {0, 0, 0, 3, 1, 1, 0, 3, 1, 2, 0},                 ' 50 ID_DIG_IN_B_ACTION
        {0, 0, 0, 3, 1, 1, 7, 3, 1, 3, 0},                 ' 51 ID_DIG_IN_B_ACTIVATION
        {0, 0, 0, 60, 1, 1, 4, 3, 1, 4, 0},                ' 52 ID_DIG_IN_B_DELAY
        {0, 0, 0, 14, 1, 1, 7, 3, 1, 5, 0},                ' 53 ID_DIG_IN_C_SOURCE
        {0, 0, 0, 1, 1, 1, 7, 3, 1, 7, 0},                 ' 54 ID_DIG_IN_C_POLARITY
        {0, 0, 0, 3, 1, 1, 4, 3, 1, 8, 0},                 ' 55 ID_DIG_IN_C_ACTION
        {0, 0, 0, 3, 1, 1, 7, 3, 1, 9, 0},                 ' 56 ID_DIG_IN_C_ACTIVATION
        {3, 3, 0, 60, 1, 1, 4, 3, 1, 10, 0},               ' 57 ID_DIG_IN_C_DELAY
        {1, 1, 0, 14, 1, 1, 7, 3, 1, 11, 0},               ' 58 ID_DIG_IN_D_SOURCE
        {0, 0, 0, 1, 1, 1, 7, 3, 1, 13, 0},                ' 59 ID_DIG_IN_D_POLARITY
        {2, 2, 0, 3, 1, 1, 4, 3, 1, 14, 0},                ' 60 ID_DIG_IN_D_ACTION
        {2, 2, 0, 3, 1, 1, 7, 3, 1, 15, 0},                ' 61 ID_DIG_IN_D_ACTIVATION
        {5, 5, 0, 60, 1, 1, 4, 3, 1, 16, 0},               ' 62 ID_DIG_IN_D_DELAY
        {7, 7, 0, 14, 1, 1, 7, 3, 1, 17, 0},               ' 63 ID_DIG_IN_E_SOURCE
        {0, 0, 0, 1, 1, 1, 7, 3, 1, 19, 0},                ' 64 ID_DIG_IN_E_POLARITY
        {0, 0, 0, 3, 1, 1, 4, 3, 1, 20, 0},                ' 65 ID_DIG_IN_E_ACTION
        {0, 0, 0, 3, 1, 1, 7, 3, 1, 21, 0},                ' 66 ID_DIG_IN_E_ACTIVATION
        {5, 5, 0, 60, 1, 1, 4, 3, 1, 22, 0},               ' 67 ID_DIG_IN_E_DELAY
        {2, 2, 0, 2, 1, 1, 0, 3, 2, 0, 0},                 ' 68 ID_AN_IN_A_SENSOR
        {0, 0, 0, 14, 1, 1, 0, 3, 2, 1, 0},                ' 69 ID_DIG_IN_F_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 3, 2, 3, 0},                 ' 70 ID_DIG_IN_F_POLARITY
        {3, 3, 0, 3, 1, 1, 0, 3, 2, 4, 0},                 ' 71 ID_DIG_IN_F_ACTION
        {2, 2, 0, 3, 1, 1, 0, 3, 2, 5, 0},                 ' 72 ID_DIG_IN_F_ACTIVATION
        {1, 1, 0, 60, 1, 1, 6, 3, 2, 6, 0},                ' 73 ID_DIG_IN_F_DELAY
        {0, 0, 0, 2, 1, 1, 0, 3, 3, 0, 0},                 ' 74 ID_LOP_ACTION
        {50, 50, 0, 50, 1, 10, 5, 3, 3, 1, 0},             ' 75 ID_LOP_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 3, 3, 2, 0},                 ' 76 ID_LOP_OC_EN
        {35, 35, 0, 1000, 1, 1, 7, 3, 3, 3, 0},            ' 77 ID_CUST_SENS_1_R1
        {100, 100, 0, 100, 1, 10, 5, 3, 3, 4, 0},          ' 78 ID_CUST_SENS_1_V1
        {50, 50, 0, 1000, 1, 1, 7, 3, 3, 5, 0},            ' 79 ID_CUST_SENS_1_R2
        {100, 100, 0, 100, 1, 10, 5, 3, 3, 6, 0},          ' 80 ID_CUST_SENS_1_V2
        {70, 70, 0, 1000, 1, 1, 7, 3, 3, 7, 0},            ' 81 ID_CUST_SENS_1_R3
        {100, 100, 0, 100, 1, 10, 5, 3, 3, 8, 0},          ' 82 ID_CUST_SENS_1_V3
        {93, 93, 0, 1000, 1, 1, 7, 3, 3, 9, 0},            ' 83 ID_CUST_SENS_1_R4
        {100, 100, 0, 100, 1, 10, 5, 3, 3, 10, 0},         ' 84 ID_CUST_SENS_1_V4
        {120, 120, 0, 1000, 1, 1, 7, 3, 3, 11, 0},         ' 85 ID_CUST_SENS_1_R5
        {100, 100, 0, 100, 1, 10, 5, 3, 3, 12, 0},         ' 86 ID_CUST_SENS_1_V5
        {220, 220, 0, 1000, 1, 1, 7, 3, 3, 13, 0},         ' 87 ID_CUST_SENS_1_R6
        {100, 100, 0, 100, 1, 10, 5, 3, 3, 14, 0},         ' 88 ID_CUST_SENS_1_V6
        {458, 458, 0, 1000, 1, 1, 7, 3, 3, 15, 0},         ' 89 ID_CUST_SENS_1_R7
        {100, 100, 0, 100, 1, 10, 5, 3, 3, 16, 0},         ' 90 ID_CUST_SENS_1_V7
        {700, 700, 0, 1000, 1, 1, 7, 3, 3, 17, 0},         ' 91 ID_CUST_SENS_1_R8
        {100, 100, 0, 100, 1, 10, 5, 3, 3, 18, 0},         ' 92 ID_CUST_SENS_1_V8
        {850, 850, 0, 1000, 1, 1, 7, 3, 3, 19, 0},         ' 93 ID_CUST_SENS_1_R9
        {100, 100, 0, 100, 1, 10, 5, 3, 3, 20, 0},         ' 94 ID_CUST_SENS_1_V9
        {1000, 1000, 0, 1000, 1, 1, 7, 3, 3, 21, 0},       ' 95 ID_CUST_SENS_1_R10
        {100, 100, 0, 100, 1, 10, 5, 3, 3, 22, 0},         ' 96 ID_CUST_SENS_1_V10
        {2, 2, 0, 2, 1, 1, 0, 3, 4, 0, 0},                 ' 97 ID_AN_IN_B_SENSOR
        {0, 0, 0, 14, 1, 1, 0, 3, 4, 1, 0},                ' 98 ID_DIG_IN_G_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 3, 4, 3, 0},                 ' 99 ID_DIG_IN_G_POLARITY
        {3, 3, 0, 3, 1, 1, 0, 3, 4, 4, 0},                 ' 100 ID_DIG_IN_G_ACTION
        {2, 2, 0, 3, 1, 1, 0, 3, 4, 5, 0},                 ' 101 ID_DIG_IN_G_ACTIVATION
        {1, 1, 0, 60, 1, 1, 6, 3, 4, 6, 0},                ' 102 ID_DIG_IN_G_DELAY
        {0, 0, 0, 1, 1, 1, 0, 3, 5, 0, 0},                 ' 103 ID_ST_ACTION
        {10, 10, 0, 0, 0, 1, 1, 3, 5, 1, 0},               ' 104 ID_ST_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 3, 5, 2, 0},                 ' 105 ID_ST_OC_EN
        {15, 15, 0, 1000, 1, 1, 1, 3, 5, 3, 0},            ' 106 ID_CUST_SENS_2_R1
        {100, 100, 25, 150, 1, 1, 10, 3, 5, 4, 0},         ' 107 ID_CUST_SENS_2_V1
        {50, 50, 0, 1000, 1, 1, 0, 3, 5, 5, 0},            ' 108 ID_CUST_SENS_2_R2
        {50, 50, 25, 150, 1, 1, 1, 3, 5, 6, 0},            ' 109 ID_CUST_SENS_2_V2
        {14, 14, 0, 1000, 1, 1, 7, 3, 5, 7, 0},            ' 110 ID_CUST_SENS_2_R3
        {25, 25, 25, 150, 1, 1, 1, 3, 5, 8, 0},            ' 111 ID_CUST_SENS_2_V3
        {22, 22, 0, 1000, 1, 1, 7, 3, 5, 9, 0},            ' 112 ID_CUST_SENS_2_R4
        {25, 25, 25, 150, 1, 1, 1, 3, 5, 10, 0},           ' 113 ID_CUST_SENS_2_V4
        {37, 37, 0, 1000, 1, 1, 7, 3, 5, 11, 0},           ' 114 ID_CUST_SENS_2_R5
        {25, 25, 25, 150, 1, 1, 1, 3, 5, 12, 0},           ' 115 ID_CUST_SENS_2_V5
        {74, 74, 0, 1000, 1, 1, 7, 3, 5, 13, 0},           ' 116 ID_CUST_SENS_2_R6
        {30, 30, 25, 150, 1, 1, 1, 3, 5, 14, 0},           ' 117 ID_CUST_SENS_2_V6
        {110, 110, 0, 1000, 1, 1, 7, 3, 5, 15, 0},         ' 118 ID_CUST_SENS_2_R7
        {40, 40, 25, 150, 1, 1, 1, 3, 5, 16, 0},           ' 119 ID_CUST_SENS_2_V7
        {139, 139, 0, 1000, 1, 1, 7, 3, 5, 17, 0},         ' 120 ID_CUST_SENS_2_R8
        {50, 50, 25, 150, 1, 1, 1, 3, 5, 18, 0},           ' 121 ID_CUST_SENS_2_V8
        {159, 159, 0, 1000, 1, 1, 7, 3, 5, 19, 0},         ' 122 ID_CUST_SENS_2_R9
        {60, 60, 25, 150, 1, 1, 1, 3, 5, 20, 0},           ' 123 ID_CUST_SENS_2_V9
        {171, 171, 0, 1000, 1, 1, 7, 3, 5, 21, 0},         ' 124 ID_CUST_SENS_2_R10
        {70, 70, 25, 150, 1, 1, 1, 3, 5, 22, 0},           ' 125 ID_CUST_SENS_2_V10
        {2, 2, 0, 2, 1, 1, 7, 3, 5, 23, 0},                ' 126 ID_AN_IN_C_SENSOR
        {0, 0, 0, 14, 1, 1, 1, 3, 5, 24, 0},               ' 127 ID_DIG_IN_H_SOURCE
        {0, 0, 0, 1, 1, 1, 1, 3, 5, 26, 0},                ' 128 ID_DIG_IN_H_POLARITY
        {0, 0, 0, 3, 1, 1, 0, 3, 6, 0, 0},                 ' 129 ID_DIG_IN_H_ACTION
        {0, 0, 0, 3, 1, 1, 0, 3, 6, 1, 0},                 ' 130 ID_DIG_IN_H_ACTIVATION
        {20, 20, 0, 60, 1, 10, 0, 3, 6, 2, 0},             ' 131 ID_DIG_IN_H_DELAY
        {0, 0, 0, 1, 1, 1, 0, 3, 6, 3, 0},                 ' 132 ID_LFL_SHUTDOWN_EN
        {0, 0, 0, 0, 0, 1, 0, 4, 0, 0, 0},                 ' 133 ID_LFL_SHUTDOWN_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 4, 0, 1, 0},                 ' 134 ID_LFL_WARNING_EN
        {0, 0, 0, 0, 0, 1, 0, 4, 1, 0, 0},                 ' 135 ID_LFL_WARNING_THRESHOLD
        {100, 100, 0, 500, 1, 1, 0, 4, 1, 1, 0},           ' 136 ID_GEN_TANK_SIZE
        {0, 0, 0, 1, 1, 1, 0, 4, 2, 0, 0},                 ' 137 ID_FUEL_THEFT_ALARM_EN
        {0, 0, 0, 0, 0, 1, 0, 4, 2, 1, 0},                 ' 138 ID_FUEL_THEFT_THRESHOLD
        {14, 14, 0, 1000, 1, 1, 0, 4, 3, 0, 0},            ' 139 ID_CUST_SENS_3_R1
        {0, 0, 0, 100, 1, 1, 0, 4, 3, 1, 0},               ' 140 ID_CUST_SENS_3_V1
        {22, 22, 0, 1000, 1, 1, 0, 4, 4, 0, 0},            ' 141 ID_CUST_SENS_3_R2
        {10, 10, 0, 100, 1, 1, 0, 4, 4, 1, 0},             ' 142 ID_CUST_SENS_3_V2
        {37, 37, 0, 1000, 1, 1, 0, 4, 5, 0, 0},            ' 143 ID_CUST_SENS_3_R3
        {20, 20, 0, 100, 1, 1, 0, 4, 5, 1, 0},             ' 144 ID_CUST_SENS_3_V3
        {5, 5, 0, 1000, 1, 1, 6, 5, 0, 0, 0},              ' 145 ID_CUST_SENS_3_R4
        {5, 5, 0, 100, 1, 1, 6, 5, 0, 1, 0},               ' 146 ID_CUST_SENS_3_V4
        {10, 10, 0, 1000, 1, 1, 6, 5, 1, 0, 0},            ' 147 ID_CUST_SENS_3_R5
        {2, 2, 0, 100, 1, 1, 6, 5, 1, 1, 0},               ' 148 ID_CUST_SENS_3_V5
        {3, 3, 0, 1000, 1, 1, 6, 5, 1, 2, 0},              ' 149 ID_CUST_SENS_3_R6
        {5, 5, 0, 100, 1, 1, 6, 5, 1, 3, 0},               ' 150 ID_CUST_SENS_3_V6
        {5, 5, 0, 1000, 1, 1, 6, 5, 1, 4, 0},              ' 151 ID_CUST_SENS_3_R7
        {5, 5, 0, 100, 1, 1, 6, 5, 1, 5, 0},               ' 152 ID_CUST_SENS_3_V7
        {5, 5, 0, 1000, 1, 1, 6, 5, 1, 6, 0},              ' 153 ID_CUST_SENS_3_R8
        {5, 5, 0, 100, 1, 1, 6, 5, 1, 7, 0},               ' 154 ID_CUST_SENS_3_V8
        {5, 5, 0, 1000, 1, 1, 6, 5, 1, 8, 0},              ' 155 ID_CUST_SENS_3_R9
        {30, 30, 0, 100, 1, 1, 6, 5, 1, 9, 0},             ' 156 ID_CUST_SENS_3_V9
        {5, 5, 0, 1000, 1, 1, 6, 5, 1, 10, 0},             ' 157 ID_CUST_SENS_3_R10
        {18, 18, 0, 100, 1, 1, 12, 5, 2, 0, 0},            ' 158 ID_CUST_SENS_3_V10
        {0, 0, 0, 1, 1, 1, 12, 5, 2, 1, 0},                ' 159 ID_AN_IN_D_SENSOR
        {0, 0, 0, 1, 1, 1, 12, 5, 2, 2, 0},                ' 160 ID_BTS_ACTION
        {1, 1, 0, 0, 0, 1, 12, 5, 2, 3, 0},                ' 161 ID_BTS_UV_THRESHOLD
        {0, 0, 0, 54, 1, 1, 0, 6, 0, 0, 0},                ' 162 ID_DIG_OUT_A_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 6, 0, 1, 0},                 ' 163 ID_DIG_OUT_A_POLARITY
        {0, 0, 0, 54, 1, 1, 0, 6, 0, 2, 0},                ' 164 ID_DIG_OUT_B_SOURCE
        {0, 0, 0, 1, 1, 1, 2, 6, 0, 3, 0},                 ' 165 ID_DIG_OUT_B_POLARITY
        {0, 0, 0, 54, 1, 1, 8, 6, 0, 4, 0},                ' 166 ID_DIG_OUT_C_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 6, 1, 0, 0},                 ' 167 ID_DIG_OUT_C_POLARITY
        {0, 0, 0, 54, 1, 1, 2, 6, 1, 1, 0},                ' 168 ID_DIG_OUT_D_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 6, 1, 2, 0},                 ' 169 ID_DIG_OUT_D_POLARITY
        {0, 0, 0, 54, 1, 1, 2, 6, 1, 3, 0},                ' 170 ID_DIG_OUT_E_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 6, 1, 4, 0},                 ' 171 ID_DIG_OUT_E_POLARITY
        {0, 0, 0, 54, 1, 1, 2, 6, 1, 5, 0},                ' 172 ID_DIG_OUT_F_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 6, 1, 6, 0},                 ' 173 ID_DIG_OUT_F_POLARITY
        {260, 260, 0, 0, 0, 1, 2, 6, 1, 7, 0},             ' 174 ID_DIG_OUT_G_SOURCE
        {0, 0, 0, 0, 0, 1, 0, 6, 2, 0, 0},                 ' 175 ID_DIG_OUT_G_POLARITY
        {15, 15, 0, 15, 1, 1, 8, 6, 2, 1, 0},              ' 176 ID_TMR_OF_CRANKING
        {5, 5, 0, 60, 1, 1, 0, 6, 2, 2, 0},                ' 177 ID_TMR_OF_CRANK_REST
        {45, 45, 0, 60, 1, 1, 8, 6, 2, 3, 0},              ' 178 ID_TMR_OF_MON_ON
        {2, 2, 0, 30, 1, 1, 0, 6, 2, 4, 0},                ' 179 ID_MON_COUNT_MAINS
        {30, 30, 0, 30, 1, 1, 8, 6, 2, 5, 0},              ' 180 ID_MON_COUNT_DG
        {3, 3, 0, 30, 1, 1, 0, 6, 2, 6, 0},                ' 181 ID_TMR_OF_START
        {55, 55, 0, 600, 1, 1, 8, 6, 2, 7, 0},             ' 182 ID_TMR_OF_RETURN
        {200, 200, 0, 300, 1, 1, 0, 6, 3, 0, 0},           ' 183 ID_TMR_OF_COOLING
        {66, 66, 0, 120, 1, 1, 3, 6, 3, 1, 0},             ' 184 ID_TMR_OF_STOP_HOLD
        {120, 120, 0, 120, 1, 1, 1, 6, 3, 2, 0},           ' 185 ID_TMR_OF_FAIL_TO_STOP
        {10, 10, 0, 60, 1, 1, 6, 6, 3, 3, 0},              ' 186 ID_TMR_OF_TRANSFER
        {30, 30, 0, 1800, 1, 1, 0, 6, 3, 4, 0},            ' 187 ID_TMR_OF_POWER_SAVE
        {40, 40, 0, 1800, 1, 1, 11, 6, 4, 0, 0},           ' 188 ID_TMR_OF_PAGE
        {110, 110, 0, 0, 0, 1, 1, 6, 4, 1, 0},             ' 189 ID_AVIATION_LAMP_START_TIME
        {30, 30, 0, 0, 0, 1, 6, 6, 4, 2, 0},               ' 190 ID_AVIATION_LAMP_STOP_TIME
        {0, 0, 0, 0, 0, 1, 0, 6, 4, 3, 0},                 ' 191 ID_TMR_DG_START_BTS_LOW
        {0, 0, 0, 0, 0, 1, 0, 7, 0, 0, 0},                 ' 192 ID_TMR_DG_START_HIGH_ST
        {1, 1, 0, 1, 1, 1, 0, 7, 0, 1, 0},                 ' 193 ID_ALT_TYPE
        {1, 1, 0, 3, 1, 1, 0, 7, 1, 0, 0},                 ' 194 ID_ALT_POLES
        {0, 0, 0, 1, 1, 1, 2, 7, 1, 1, 0},                 ' 195 ID_ALT_SYS
        {180, 180, 90, 250, 1, 1, 2, 7, 1, 2, 0},          ' 196 ID_ALT_LOADING_VOLT
        {45, 45, 40, 65, 1, 1, 0, 7, 2, 0, 0},             ' 197 ID_ALT_LOADING_FREQ
        {1, 1, 0, 1, 1, 1, 2, 7, 2, 1, 0},                 ' 198 ID_UV_SHUT_EN
        {250, 250, 0, 250, 1, 1, 2, 7, 2, 2, 0},           ' 199 ID_UV_SHUT_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 7, 3, 0, 0},                 ' 200 ID_UV_WARN_EN
        {20, 20, 0, 250, 1, 1, 8, 7, 3, 1, 0},             ' 201 ID_UV_WARN_THRESHOLD
        {1, 1, 0, 1, 1, 1, 8, 7, 3, 2, 0},                 ' 202 ID_OV_SHUT_EN
        {260, 260, 120, 400, 1, 1, 0, 7, 4, 0, 0},         ' 203 ID_OV_SHUT_THRESHOLD
        {0, 0, 0, 1, 1, 1, 8, 7, 4, 1, 0},                 ' 204 ID_OV_WARN_EN
        {120, 120, 120, 400, 1, 1, 8, 7, 4, 2, 0},         ' 205 ID_OV_WARN_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 8, 0, 0, 0},                 ' 206 ID_UF_SHUT_EN
        {40, 40, 0, 60, 1, 1, 0, 8, 0, 1, 0},              ' 207 ID_UF_SHUT_THRESHOLD
        {0, 0, 0, 1, 1, 1, 4, 8, 0, 2, 0},                 ' 208 ID_UF_WARN_EN
        {45, 45, 0, 60, 1, 1, 0, 8, 0, 3, 0},              ' 209 ID_UF_WARN_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 8, 0, 4, 0},                 ' 210 ID_OF_SHUT_EN
        {25, 25, 25, 70, 1, 1, 6, 8, 0, 5, 0},             ' 211 ID_OF_SHUT_THRESHOLD
        {0, 0, 0, 1, 1, 1, 8, 8, 0, 6, 0},                 ' 212 ID_OF_WARN_EN
        {70, 70, 25, 70, 1, 1, 9, 8, 0, 7, 0},             ' 213 ID_OF_WARN_THRESHOLD
        {200, 200, 0, 8000, 1, 1, 0, 8, 1, 0, 0},          ' 214 ID_CM_CR_PRIM
        {700, 700, 0, 8000, 1, 1, 9, 8, 1, 1, 0},          ' 215 ID_CM_OC_RATING
        {50, 50, 50, 130, 1, 1, 6, 8, 1, 2, 0},            ' 216 ID_CM_OC_THRESHOLD
        {5, 5, 0, 600, 1, 1, 0, 8, 1, 3, 0},               ' 217 ID_CM_OC_DELAY
        {2, 2, 0, 3, 1, 1, 9, 8, 1, 4, 0},                 ' 218 ID_CM_OC_ACTION
        {3, 3, 0, 800, 1, 1, 6, 8, 1, 5, 0},               ' 219 ID_LM_RATING
        {110, 110, 50, 130, 1, 1, 0, 8, 2, 0, 0},          ' 220 ID_LM_THRESHOLD
        {9, 9, 0, 600, 1, 1, 2, 8, 2, 1, 0},               ' 221 ID_LM_DELAY
        {2, 2, 0, 2, 1, 1, 6, 8, 2, 2, 0},                 ' 222 ID_LM_ACTION
        {0, 0, 0, 1, 1, 1, 0, 8, 2, 3, 0},                 ' 223 ID_MAINS_MON_ON
        {0, 0, 0, 1, 1, 1, 2, 8, 2, 4, 0},                 ' 224 ID_MAINS_SYSTEM
        {0, 0, 0, 1, 1, 1, 6, 8, 2, 5, 0},                 ' 225 ID_MAINS_UV_EN
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 226 ID_MAINS_UV_TRIP_THRESH
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 227 ID_MAINS_UV_RETURN_THRESH
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0},                 ' 228 ID_MAINS_OV_EN
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 229 ID_MAINS_OV_TRIP_THRESH
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 230 ID_MAINS_OV_RETURN_THRESH
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0},                 ' 231 ID_MAINS_UF_EN
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 232 ID_MAINS_UF_TRIP_THRESH
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 233 ID_MAINS_UF_RETURN_THRESH
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0},                 ' 234 ID_MAINS_OF_EN
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 235 ID_MAINS_OF_TRIP_THRESH
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 236 ID_MAINS_OF_RETURN_THRESH
        {3, 3, 1, 9, 1, 1, 0, 0, 0, 0, 0},                 ' 237 ID_START_ATTEMPTS
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0},                 ' 238 ID_START_USE_LOP
        {40, 40, 5, 50, 1, 10, 0, 0, 0, 0, 0},             ' 239 ID_START_LOP_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0},                 ' 240 ID_START_LOP_AT_CRANK
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0},                 ' 241 ID_START_USE_LLOP
        {15, 15, 0, 30, 1, 10, 0, 0, 0, 0, 0},             ' 242 ID_START_LLOP_DELAY
        {20, 20, 0, 30, 1, 1, 0, 0, 0, 0, 0},              ' 243 ID_START_DISCONN_FREQ
        {600, 600, 0, 900, 1, 1, 0, 0, 0, 0, 0},           ' 244 ID_START_DISCONN_RPM
        {0, 0, 0, 2, 1, 1, 0, 0, 0, 0, 0},                 ' 245 ID_US_ACTION
        {1400, 1400, 0, 3600, 1, 1, 0, 0, 0, 0, 0},        ' 246 ID_US_THRESHOLD
        {3, 3, 0, 60, 1, 1, 0, 0, 0, 0, 0},                ' 247 ID_US_DELAY
        {0, 0, 0, 2, 1, 1, 0, 0, 0, 0, 0},                 ' 248 ID_OS_ACTION
        {1600, 1600, 1000, 4000, 1, 1, 0, 0, 0, 0, 0},     ' 249 ID_OS_THRESHOLD
        {3, 3, 0, 20, 1, 1, 0, 0, 0, 0, 0},                ' 250 ID_OS_DELAY
        {1, 1, 0, 2, 1, 1, 0, 0, 0, 0, 0},                 ' 251 ID_LOW_VBAT_ACTION
        {90, 90, 0, 200, 1, 10, 0, 0, 0, 0, 0},            ' 252 ID_LOW_VBAT_THRESHOLD
        {30, 30, 0, 1800, 1, 1, 0, 0, 0, 0, 0},            ' 253 ID_LOW_VBAT_DELAY
        {1, 1, 0, 2, 1, 1, 0, 0, 0, 0, 0},                 ' 254 ID_HIGH_VBAT_ACTION
        {180, 180, 120, 400, 1, 10, 0, 0, 0, 0, 0},        ' 255 ID_HIGH_VBAT_THRESHOLD
        {10, 10, 0, 1800, 1, 1, 0, 0, 0, 0, 0},            ' 256 ID_HIGH_VBAT_DELAY
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 257 ID_PIN_1_CH0
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 258 ID_PIN_1_CH1
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 259 ID_PIN_1_CH2
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 260 ID_PIN_1_CH3
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 261 ID_PIN_2_CH0
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 262 ID_PIN_2_CH1
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 263 ID_PIN_2_CH2
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 264 ID_PIN_2_CH3
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 265 ID_PIN_3_CH0
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 266 ID_PIN_3_CH1
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 267 ID_PIN_3_CH2
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 268 ID_PIN_3_CH3
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0}}                 ' 269 ID_ACTIVE_PROFILE

    ''' <summary>
    ''' Parameter table of EG1299 (set 15): one row per ID_CALIB_DATA_1_5 member, columns as in
    ''' ID_CALIB_COLUMNS (value, display value, min, max, increment, scale, unit, levels 0-2, password
    ''' level). Value rows hold the defaults of the set's default table, raw (times the scale).
    ''' </summary>
    Public Shared Parameter_array_1_5(,) As Integer = {{1, 1, 0, 1, 1, 1, 0, 0, 1, 0, 0},                 ' 0 ID_POWER_ON_LAMP_TEST
        {0, 0, 0, 1, 1, 1, 0, 0, 1, 1, 0},                 ' 1 ID_DEEP_SLEEP_ENABLE
        {50, 50, 0, 0, 0, 1, 1, 0, 2, 0, 0},               ' 2 ID_CONTRAST
        {1, 1, 0, 1, 1, 1, 0, 0, 2, 1, 0},                 ' 3 ID_POWER_SAVE_MODE
        {2, 2, 0, 0, 0, 1, 0, 0, 3, 0, 0},                 ' 4 ID_MODBUS_SLAVE_ID
        {3, 3, 0, 7, 1, 1, 0, 0, 3, 1, 0},                 ' 5 ID_MODBUS_BAUDRATE
        {0, 0, 0, 2, 1, 1, 0, 0, 3, 2, 0},                 ' 6 ID_MODBUS_PARITYBIT
        {0, 0, 0, 14, 1, 1, 0, 0, 5, 0, 0},                ' 7 ID_DIG_IN_A_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 5, 2, 0},                 ' 8 ID_DIG_IN_A_POLARITY
        {2, 2, 0, 2, 1, 1, 0, 0, 5, 3, 0},                 ' 9 ID_DIG_IN_A_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 5, 4, 0},                 ' 10 ID_DIG_IN_A_ACTIVATION
        {1, 1, 0, 60, 1, 1, 6, 0, 5, 5, 0},                ' 11 ID_DIG_IN_A_DELAY
        {0, 0, 0, 14, 1, 1, 0, 0, 6, 0, 0},                ' 12 ID_DIG_IN_B_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 6, 2, 0},                 ' 13 ID_DIG_IN_B_POLARITY
        {2, 2, 0, 2, 1, 1, 0, 0, 6, 3, 0},                 ' 14 ID_DIG_IN_B_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 6, 4, 0},                 ' 15 ID_DIG_IN_B_ACTIVATION
        {1, 1, 0, 60, 1, 1, 6, 0, 6, 5, 0},                ' 16 ID_DIG_IN_B_DELAY
        {0, 0, 0, 14, 1, 1, 0, 0, 7, 0, 0},                ' 17 ID_DIG_IN_C_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 7, 2, 0},                 ' 18 ID_DIG_IN_C_POLARITY
        {2, 2, 0, 2, 1, 1, 0, 0, 7, 3, 0},                 ' 19 ID_DIG_IN_C_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 7, 4, 0},                 ' 20 ID_DIG_IN_C_ACTIVATION
        {1, 1, 0, 60, 1, 1, 6, 0, 7, 5, 0},                ' 21 ID_DIG_IN_C_DELAY
        {0, 0, 0, 14, 1, 1, 0, 0, 8, 0, 0},                ' 22 ID_DIG_IN_D_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 8, 2, 0},                 ' 23 ID_DIG_IN_D_POLARITY
        {2, 2, 0, 2, 1, 1, 0, 0, 8, 3, 0},                 ' 24 ID_DIG_IN_D_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 8, 4, 0},                 ' 25 ID_DIG_IN_D_ACTIVATION
        {1, 1, 0, 60, 1, 1, 6, 0, 8, 5, 0},                ' 26 ID_DIG_IN_D_DELAY
        {0, 0, 0, 14, 1, 1, 0, 0, 9, 0, 0},                ' 27 ID_DIG_IN_E_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 9, 2, 0},                 ' 28 ID_DIG_IN_E_POLARITY
        {2, 2, 0, 2, 1, 1, 0, 0, 9, 3, 0},                 ' 29 ID_DIG_IN_E_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 9, 4, 0},                 ' 30 ID_DIG_IN_E_ACTIVATION
        {1, 1, 0, 60, 1, 1, 6, 0, 9, 5, 0},                ' 31 ID_DIG_IN_E_DELAY
        {0, 0, 0, 14, 1, 1, 0, 1, 0, 0, 0},                ' 32 ID_DIG_OUT_A_SOURCE
        {1, 1, 0, 1, 1, 1, 0, 1, 0, 1, 0},                 ' 33 ID_DIG_OUT_A_POLARITY
        {0, 0, 0, 14, 1, 1, 0, 1, 1, 0, 0},                ' 34 ID_DIG_OUT_B_SOURCE
        {1, 1, 0, 1, 1, 1, 0, 1, 1, 1, 0},                 ' 35 ID_DIG_OUT_B_POLARITY
        {0, 0, 0, 14, 1, 1, 0, 1, 2, 0, 0},                ' 36 ID_DIG_OUT_C_SOURCE
        {1, 1, 0, 1, 1, 1, 0, 1, 2, 1, 0},                 ' 37 ID_DIG_OUT_C_POLARITY
        {0, 0, 0, 14, 1, 1, 0, 1, 3, 0, 0},                ' 38 ID_DIG_OUT_D_SOURCE
        {1, 1, 0, 1, 1, 1, 0, 1, 3, 1, 0},                 ' 39 ID_DIG_OUT_D_POLARITY
        {0, 0, 0, 14, 1, 1, 0, 1, 4, 0, 0},                ' 40 ID_DIG_OUT_E_SOURCE
        {1, 1, 0, 1, 1, 1, 0, 1, 4, 1, 0},                 ' 41 ID_DIG_OUT_E_POLARITY
        {0, 0, 0, 14, 1, 1, 0, 1, 5, 0, 0},                ' 42 ID_DIG_OUT_F_SOURCE
        {1, 1, 0, 1, 1, 1, 0, 1, 5, 1, 0},                 ' 43 ID_DIG_OUT_F_POLARITY
        {10, 10, 10, 60, 1, 1, 6, 2, 0, 0, 0},             ' 44 ID_TMR_OF_MON_ON
        {5, 5, 0, 120, 1, 1, 6, 2, 0, 1, 0},               ' 45 ID_TMR_OF_STOP_HOLD
        {10, 10, 10, 120, 1, 1, 6, 2, 0, 2, 0},            ' 46 ID_TMR_OF_FAIL_TO_STOP
        {30, 30, 5, 1800, 1, 1, 6, 2, 0, 3, 0},            ' 47 ID_TMR_OF_POWER_SAVE
        {5, 5, 0, 3000, 1, 1, 6, 2, 0, 4, 0},              ' 48 ID_TMR_OF_PAGE
        {60, 60, 5, 1800, 1, 1, 6, 2, 0, 5, 0},            ' 49 ID_TMR_OF_DEEP_SLEEP
        {1, 1, 0, 3, 1, 1, 0, 3, 0, 0, 0},                 ' 50 ID_ALT_POLES
        {0, 0, 0, 1, 1, 1, 0, 3, 0, 1, 0},                 ' 51 ID_ALT_SYS
        {200, 200, 0, 8000, 1, 1, 0, 3, 1, 0, 0},          ' 52 ID_CM_CR_PRIM
        {66, 66, 0, 8000, 1, 1, 3, 3, 1, 1, 0},            ' 53 ID_CM_OC_RATING
        {400, 400, 0, 80000, 5, 10, 0, 3, 2, 0, 0},        ' 54 ID_LM_RATING
        {1, 1, 0, 2, 1, 1, 0, 4, 0, 0, 0},                 ' 55 ID_USE_MPU
        {110, 110, 0, 300, 1, 1, 0, 4, 0, 1, 0},           ' 56 ID_MPU_TEETH
        {0, 0, 0, 2, 1, 1, 0, 4, 0, 2, 0},                 ' 57 ID_UNDERSPEED_ACTION
        {700, 700, 0, 3600, 1, 1, 9, 4, 0, 3, 0},          ' 58 ID_US_THRESHOLD
        {3, 3, 0, 60, 1, 1, 6, 4, 0, 4, 0},                ' 59 ID_US_DELAY
        {0, 0, 0, 2, 1, 1, 0, 4, 0, 5, 0},                 ' 60 ID_OVERSPEED_ACTION
        {1600, 1600, 1000, 4000, 1, 1, 9, 4, 0, 6, 0},     ' 61 ID_OS_L1_THRESHOLD
        {3, 3, 0, 20, 1, 1, 6, 4, 0, 7, 0},                ' 62 ID_OS_L1_DELAY
        {4, 4, 1, 10, 1, 1, 0, 5, 0, 0, 0},                ' 63 ID_EGOV_ACT_SPEED
        {0, 0, 0, 1, 1, 1, 0, 5, 0, 1, 0},                 ' 64 ID_EGOV_DIR
        {1, 1, 0, 1, 1, 1, 0, 5, 0, 2, 0},                 ' 65 ID_EGOV_GOV_MODE
        {0, 0, 0, 2, 1, 1, 0, 5, 0, 3, 0},                 ' 66 ID_EGOV_SET_POINT_SELECTION
        {50, 50, 50, 5000, 1, 1, 0, 5, 0, 4, 0},           ' 67 ID_EGOV_CRANK_BOOST
        {0, 0, 0, 4, 1, 1, 0, 5, 0, 5, 0},                 ' 68 ID_EGOV_PERCENT_DROOP
        {1, 1, 0, 1, 1, 1, 0, 5, 0, 6, 0},                 ' 69 ID_FIXED_SPEED_ENABLE
        {10, 10, 1, 50, 1, 1, 0, 5, 0, 7, 0},              ' 70 ID_EGOV_RPM_LIMIT_UP
        {10, 10, 1, 50, 1, 1, 0, 5, 0, 8, 0},              ' 71 ID_EGOV_RPM_LIMIT_DOWN
        {1500, 1500, 500, 4000, 10, 1, 0, 5, 0, 9, 0},     ' 72 ID_EGOV_SET_SPEED
        {1500, 1500, 600, 3000, 10, 1, 0, 5, 1, 0, 0},     ' 73 ID_EGOV_RPM_RECOVERY
        {300, 300, 0, 300, 1, 1, 0, 5, 1, 1, 0},           ' 74 ID_EGOV_VLT_LOW_RECOVERY
        {100, 100, 0, 0, 0, 1, 0, 5, 1, 2, 0},             ' 75 ID_EGOV_LOW_LOAD_LIMIT_ENTRY
        {100, 100, 0, 0, 0, 1, 0, 5, 1, 3, 0},             ' 76 ID_EGOV_LOW_LOAD_LIMIT_EXIT
        {100, 100, 10, 300, 10, 1, 0, 5, 1, 4, 0},         ' 77 ID_EGOV_INIT_HIGH_IDLE_TIME
        {10, 10, 10, 300, 15, 1, 0, 5, 1, 5, 0},           ' 78 ID_EGOV_RECOVERY_TIME
        {300, 300, 0, 300, 1, 1, 0, 5, 1, 6, 0},           ' 79 ID_EGOV_VLT_LOW_SATURATION
        {1500, 1500, 0, 0, 0, 1, 0, 5, 2, 0, 0},           ' 80 ID_EGOV_RPM_R1
        {10, 10, 0, 0, 0, 1, 0, 5, 2, 1, 0},               ' 81 ID_EGOV_LOAD_L1
        {1500, 1500, 0, 0, 0, 1, 0, 5, 2, 2, 0},           ' 82 ID_EGOV_RPM_R2
        {10, 10, 0, 0, 0, 1, 0, 5, 2, 3, 0},               ' 83 ID_EGOV_LOAD_L2
        {1500, 1500, 0, 0, 0, 1, 0, 5, 2, 4, 0},           ' 84 ID_EGOV_RPM_R3
        {10, 10, 0, 0, 0, 1, 0, 5, 2, 5, 0},               ' 85 ID_EGOV_LOAD_L3
        {1500, 1500, 0, 0, 0, 1, 0, 5, 2, 6, 0},           ' 86 ID_EGOV_RPM_R4
        {10, 10, 0, 0, 0, 1, 0, 5, 2, 7, 0},               ' 87 ID_EGOV_LOAD_L4
        {1500, 1500, 0, 0, 0, 1, 0, 5, 2, 8, 0},           ' 88 ID_EGOV_RPM_R5
        {10, 10, 0, 0, 0, 1, 0, 5, 2, 9, 0},               ' 89 ID_EGOV_LOAD_L5
        {1500, 1500, 0, 0, 0, 1, 0, 5, 2, 10, 0},          ' 90 ID_EGOV_RPM_R6
        {10, 10, 0, 0, 0, 1, 0, 5, 2, 11, 0},              ' 91 ID_EGOV_LOAD_L6
        {1500, 1500, 0, 0, 0, 1, 0, 5, 2, 12, 0},          ' 92 ID_EGOV_RPM_R7
        {10, 10, 0, 0, 0, 1, 0, 5, 2, 13, 0},              ' 93 ID_EGOV_LOAD_L7
        {1500, 1500, 0, 0, 0, 1, 0, 5, 2, 14, 0},          ' 94 ID_EGOV_RPM_R8
        {10, 10, 0, 0, 0, 1, 0, 5, 2, 15, 0},              ' 95 ID_EGOV_LOAD_L8
        {1500, 1500, 0, 0, 0, 1, 0, 5, 2, 16, 0},          ' 96 ID_EGOV_RPM_R9
        {10, 10, 0, 0, 0, 1, 0, 5, 2, 17, 0},              ' 97 ID_EGOV_LOAD_L9
        {1450, 1450, 0, 0, 0, 1, 0, 5, 2, 18, 0},          ' 98 ID_EGOV_RPM_R10
        {95, 95, 0, 0, 0, 1, 0, 5, 2, 19, 0},              ' 99 ID_EGOV_LOAD_L10
        {1500, 1500, 0, 0, 0, 1, 0, 5, 2, 20, 0},          ' 100 ID_EGOV_RPM_R11
        {100, 100, 0, 0, 0, 1, 0, 5, 2, 21, 0},            ' 101 ID_EGOV_LOAD_L11
        {25, 25, 0, 1000, 1, 1, 0, 5, 3, 0, 0},            ' 102 ID_EGOV_GEN_KP
        {100, 100, 0, 2000, 1, 1, 0, 5, 3, 1, 0},          ' 103 ID_EGOV_GEN_KI
        {50, 50, 0, 1000, 1, 1, 0, 5, 3, 2, 0},            ' 104 ID_EGOV_GEN_KD
        {100, 100, 0, 1000, 1, 1, 0, 5, 3, 3, 0},          ' 105 ID_EGOV_GEN_DITHER
        {100, 100, 0, 1000, 1, 100, 1, 5, 3, 4, 0},        ' 106 ID_EGOV_GEN_GAIN_SCHEDULE
        {100, 100, 0, 1000, 1, 1, 0, 5, 3, 5, 0},          ' 107 ID_EGOV_GEN_LOADING_FAC
        {100, 100, 0, 1000, 1, 1, 0, 5, 3, 6, 0},          ' 108 ID_EGOV_GEN_UNLOADING_FAC
        {49, 49, 0, 255, 1, 1, 0, 0, 4, 0, 0},             ' 109 ID_ENG_CH0
        {50, 50, 0, 255, 1, 1, 0, 0, 4, 0, 0},             ' 110 ID_ENG_CH1
        {51, 51, 0, 255, 1, 1, 0, 0, 4, 0, 0},             ' 111 ID_ENG_CH2
        {52, 52, 0, 255, 1, 1, 0, 0, 4, 0, 0},             ' 112 ID_ENG_CH3
        {53, 53, 0, 255, 1, 1, 0, 0, 4, 0, 0},             ' 113 ID_ENG_CH4
        {54, 54, 0, 255, 1, 1, 0, 0, 4, 0, 0},             ' 114 ID_ENG_CH5
        {55, 55, 0, 255, 1, 1, 0, 0, 4, 0, 0},             ' 115 ID_ENG_CH6
        {56, 56, 0, 255, 1, 1, 0, 0, 4, 0, 0},             ' 116 ID_ENG_CH7
        {57, 57, 0, 255, 1, 1, 0, 0, 4, 0, 0},             ' 117 ID_ENG_CH8
        {49, 49, 0, 255, 1, 1, 0, 0, 4, 0, 0},             ' 118 ID_ENG_CH9
        {50, 50, 0, 255, 1, 1, 0, 0, 4, 0, 0},             ' 119 ID_ENG_CH10
        {51, 51, 0, 255, 1, 1, 0, 0, 4, 0, 0}}             ' 120 ID_ENG_CH11

    ''' <summary>
    ''' Parameter table of GC1121 (set 16): one row per ID_CALIB_DATA_1_6 member, columns as in
    ''' ID_CALIB_COLUMNS (value, display value, min, max, increment, scale, unit, levels 0-2, password
    ''' level). Value rows hold the defaults of the set's default table, raw (times the scale).
    ''' </summary>
    Public Shared Parameter_array_1_6(,) As Integer = {{0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0},                 ' 0 ID_DISPLAY_0
        {0, 0, 0, 2, 1, 1, 0, 0, 0, 1, 0},                 ' 1 ID_DISPLAY_1
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 2, 0},                 ' 2 ID_DISPLAY_2
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 3, 0},                 ' 3 ID_EXT_EVENT_LOG
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 4, 0},                 ' 4 ID_DEEP_SLEEP_ENABLE
        {50, 50, 0, 100, 1, 1, 1, 0, 1, 0, 0},             ' 5 ID_DISPLAY_4
        {1, 1, 0, 1, 1, 1, 0, 0, 1, 1, 0},                 ' 6 ID_DISPLAY_5
        {0, 0, 0, 2, 1, 1, 0, 0, 4, 0, 0},                 ' 7 ID_COMM_MODE
        {2, 2, 0, 0, 0, 1, 0, 0, 4, 1, 0},                 ' 8 ID_MODBUS_SLAVE_ID
        {3, 3, 0, 7, 1, 1, 0, 0, 4, 2, 0},                 ' 9 ID_MODBUS_BAUDRATE
        {2, 2, 0, 2, 1, 1, 0, 1, 0, 0, 0},                 ' 10 ID_LOP_ACTION
        {20, 20, 0, 50, 1, 10, 4, 1, 0, 1, 0},             ' 11 ID_LOP_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 1, 0, 2, 0},                 ' 12 ID_LOP_OC_EN
        {2, 2, 0, 2, 1, 1, 0, 1, 1, 0, 0},                 ' 13 ID_HWT_ACTION
        {110, 110, 25, 250, 1, 1, 5, 1, 1, 1, 0},          ' 14 ID_HWT_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 1, 1, 2, 0},                 ' 15 ID_HWT_OC_EN
        {1, 1, 0, 1, 1, 1, 0, 1, 2, 0, 0},                 ' 16 ID_LFL_SHUTDOWN_EN
        {10, 10, 0, 80, 1, 1, 1, 1, 2, 1, 0},              ' 17 ID_LFL_SHUTDOWN_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 1, 2, 2, 0},                 ' 18 ID_LFL_WARNING_EN
        {15, 15, 0, 80, 1, 1, 1, 1, 2, 3, 0},              ' 19 ID_LFL_WARNING_THRESHOLD
        {100, 100, 0, 500, 10, 1, 10, 1, 2, 4, 0},         ' 20 ID_GEN_TANK_SIZE
        {1, 1, 0, 1, 1, 1, 0, 1, 2, 5, 0},                 ' 21 ID_FUEL_THEFT_ALARM_EN
        {50, 50, 0, 0, 0, 1, 1, 1, 2, 6, 0},               ' 22 ID_FUEL_THEFT_THRESHOLD
        {2, 2, 0, 2, 1, 1, 0, 1, 3, 0, 0},                 ' 23 ID_LWL_ACTION
        {0, 0, 0, 14, 1, 1, 0, 1, 4, 0, 0},                ' 24 ID_DIG_IN_A_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 1, 4, 2, 0},                 ' 25 ID_DIG_IN_A_POLARITY
        {3, 3, 0, 3, 1, 1, 0, 1, 4, 3, 0},                 ' 26 ID_DIG_IN_A_ACTION
        {2, 2, 0, 3, 1, 1, 0, 1, 4, 4, 0},                 ' 27 ID_DIG_IN_A_ACTIVATION
        {1, 1, 0, 60, 1, 1, 6, 1, 4, 5, 0},                ' 28 ID_DIG_IN_A_DELAY
        {0, 0, 0, 14, 1, 1, 0, 1, 5, 0, 0},                ' 29 ID_DIG_IN_B_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 1, 5, 2, 0},                 ' 30 ID_DIG_IN_B_POLARITY
        {3, 3, 0, 3, 1, 1, 0, 1, 5, 3, 0},                 ' 31 ID_DIG_IN_B_ACTION
        {2, 2, 0, 3, 1, 1, 0, 1, 5, 4, 0},                 ' 32 ID_DIG_IN_B_ACTIVATION
        {1, 1, 0, 60, 1, 1, 6, 1, 5, 5, 0},                ' 33 ID_DIG_IN_B_DELAY
        {0, 0, 0, 14, 1, 1, 0, 1, 6, 0, 0},                ' 34 ID_DIG_IN_C_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 1, 6, 2, 0},                 ' 35 ID_DIG_IN_C_POLARITY
        {3, 3, 0, 3, 1, 1, 0, 1, 6, 3, 0},                 ' 36 ID_DIG_IN_C_ACTION
        {2, 2, 0, 3, 1, 1, 0, 1, 6, 4, 0},                 ' 37 ID_DIG_IN_C_ACTIVATION
        {1, 1, 0, 60, 1, 1, 6, 1, 6, 5, 0},                ' 38 ID_DIG_IN_C_DELAY
        {0, 0, 0, 14, 1, 1, 0, 1, 7, 0, 0},                ' 39 ID_DIG_IN_D_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 1, 7, 2, 0},                 ' 40 ID_DIG_IN_D_POLARITY
        {3, 3, 0, 3, 1, 1, 0, 1, 7, 3, 0},                 ' 41 ID_DIG_IN_D_ACTION
        {2, 2, 0, 3, 1, 1, 0, 1, 7, 4, 0},                 ' 42 ID_DIG_IN_D_ACTIVATION
        {1, 1, 0, 60, 1, 1, 6, 1, 7, 5, 0},                ' 43 ID_DIG_IN_D_DELAY
        {0, 0, 0, 14, 1, 1, 0, 1, 8, 0, 0},                ' 44 ID_DIG_IN_E_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 1, 8, 2, 0},                 ' 45 ID_DIG_IN_E_POLARITY
        {3, 3, 0, 3, 1, 1, 0, 1, 8, 3, 0},                 ' 46 ID_DIG_IN_E_ACTION
        {2, 2, 0, 3, 1, 1, 0, 1, 8, 4, 0},                 ' 47 ID_DIG_IN_E_ACTIVATION
        {1, 1, 0, 60, 1, 1, 6, 1, 8, 5, 0},                ' 48 ID_DIG_IN_E_DELAY
        {2, 2, 0, 2, 1, 1, 0, 1, 9, 0, 0},                 ' 49 ID_AN_IN_A_SENSOR
        {0, 0, 0, 14, 1, 1, 0, 1, 10, 0, 0},               ' 50 ID_DIG_IN_F_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 1, 10, 2, 0},                ' 51 ID_DIG_IN_F_POLARITY
        {3, 3, 0, 3, 1, 1, 0, 1, 10, 3, 0},                ' 52 ID_DIG_IN_F_ACTION
        {2, 2, 0, 3, 1, 1, 0, 1, 10, 4, 0},                ' 53 ID_DIG_IN_F_ACTIVATION
        {1, 1, 0, 60, 1, 1, 6, 1, 10, 5, 0},               ' 54 ID_DIG_IN_F_DELAY
        {2, 2, 0, 2, 1, 1, 0, 1, 11, 0, 0},                ' 55 ID_AN_IN_B_SENSOR
        {0, 0, 0, 14, 1, 1, 0, 1, 12, 0, 0},               ' 56 ID_DIG_IN_G_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 1, 12, 2, 0},                ' 57 ID_DIG_IN_G_POLARITY
        {3, 3, 0, 3, 1, 1, 0, 1, 12, 3, 0},                ' 58 ID_DIG_IN_G_ACTION
        {2, 2, 0, 3, 1, 1, 0, 1, 12, 4, 0},                ' 59 ID_DIG_IN_G_ACTIVATION
        {1, 1, 0, 60, 1, 1, 6, 1, 12, 5, 0},               ' 60 ID_DIG_IN_G_DELAY
        {2, 2, 0, 2, 1, 1, 0, 1, 13, 0, 0},                ' 61 ID_AN_IN_C_SENSOR
        {0, 0, 0, 14, 1, 1, 0, 1, 14, 0, 0},               ' 62 ID_DIG_IN_H_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 1, 14, 2, 0},                ' 63 ID_DIG_IN_H_POLARITY
        {3, 3, 0, 3, 1, 1, 0, 1, 14, 3, 0},                ' 64 ID_DIG_IN_H_ACTION
        {2, 2, 0, 3, 1, 1, 0, 1, 14, 4, 0},                ' 65 ID_DIG_IN_H_ACTIVATION
        {1, 1, 0, 60, 1, 1, 6, 1, 14, 5, 0},               ' 66 ID_DIG_IN_H_DELAY
        {10, 10, 0, 1000, 1, 1, 7, 1, 15, 0, 0},           ' 67 ID_CUST_SENS_1_R1
        {0, 0, 0, 100, 1, 10, 4, 1, 15, 1, 0},             ' 68 ID_CUST_SENS_1_V1
        {30, 30, 0, 1000, 1, 1, 7, 1, 15, 2, 0},           ' 69 ID_CUST_SENS_1_R2
        {10, 10, 0, 100, 1, 10, 4, 1, 15, 3, 0},           ' 70 ID_CUST_SENS_1_V2
        {48, 48, 0, 1000, 1, 1, 7, 1, 15, 4, 0},           ' 71 ID_CUST_SENS_1_R3
        {20, 20, 0, 100, 1, 10, 4, 1, 15, 5, 0},           ' 72 ID_CUST_SENS_1_V3
        {64, 64, 0, 1000, 1, 1, 7, 1, 15, 6, 0},           ' 73 ID_CUST_SENS_1_R4
        {30, 30, 0, 100, 1, 10, 4, 1, 15, 7, 0},           ' 74 ID_CUST_SENS_1_V4
        {80, 80, 0, 1000, 1, 1, 7, 1, 15, 8, 0},           ' 75 ID_CUST_SENS_1_R5
        {40, 40, 0, 100, 1, 10, 4, 1, 15, 9, 0},           ' 76 ID_CUST_SENS_1_V5
        {96, 96, 0, 1000, 1, 1, 7, 1, 15, 10, 0},          ' 77 ID_CUST_SENS_1_R6
        {50, 50, 0, 100, 1, 10, 4, 1, 15, 11, 0},          ' 78 ID_CUST_SENS_1_V6
        {96, 96, 0, 1000, 1, 1, 7, 1, 15, 12, 0},          ' 79 ID_CUST_SENS_1_R7
        {50, 50, 0, 100, 1, 10, 4, 1, 15, 13, 0},          ' 80 ID_CUST_SENS_1_V7
        {96, 96, 0, 1000, 1, 1, 7, 1, 15, 14, 0},          ' 81 ID_CUST_SENS_1_R8
        {50, 50, 0, 100, 1, 10, 4, 1, 15, 15, 0},          ' 82 ID_CUST_SENS_1_V8
        {96, 96, 0, 1000, 1, 1, 7, 1, 15, 16, 0},          ' 83 ID_CUST_SENS_1_R9
        {50, 50, 0, 100, 1, 10, 4, 1, 15, 17, 0},          ' 84 ID_CUST_SENS_1_V9
        {96, 96, 0, 1000, 1, 1, 7, 1, 15, 18, 0},          ' 85 ID_CUST_SENS_1_R10
        {50, 50, 0, 100, 1, 10, 4, 1, 15, 19, 0},          ' 86 ID_CUST_SENS_1_V10
        {35, 35, 0, 1000, 1, 1, 7, 1, 16, 0, 0},           ' 87 ID_CUST_SENS_2_R1
        {125, 125, 25, 150, 1, 1, 5, 1, 16, 1, 0},         ' 88 ID_CUST_SENS_2_V1
        {50, 50, 0, 1000, 1, 1, 7, 1, 16, 2, 0},           ' 89 ID_CUST_SENS_2_R2
        {110, 110, 25, 150, 1, 1, 5, 1, 16, 3, 0},         ' 90 ID_CUST_SENS_2_V2
        {70, 70, 0, 1000, 1, 1, 7, 1, 16, 4, 0},           ' 91 ID_CUST_SENS_2_R3
        {100, 100, 25, 150, 1, 1, 5, 1, 16, 5, 0},         ' 92 ID_CUST_SENS_2_V3
        {93, 93, 0, 1000, 1, 1, 7, 1, 16, 6, 0},           ' 93 ID_CUST_SENS_2_R4
        {90, 90, 25, 150, 1, 1, 5, 1, 16, 7, 0},           ' 94 ID_CUST_SENS_2_V4
        {120, 120, 0, 1000, 1, 1, 7, 1, 16, 8, 0},         ' 95 ID_CUST_SENS_2_R5
        {85, 85, 25, 150, 1, 1, 5, 1, 16, 9, 0},           ' 96 ID_CUST_SENS_2_V5
        {220, 220, 0, 1000, 1, 1, 7, 1, 16, 10, 0},        ' 97 ID_CUST_SENS_2_R6
        {65, 65, 25, 150, 1, 1, 5, 1, 16, 11, 0},          ' 98 ID_CUST_SENS_2_V6
        {458, 458, 0, 1000, 1, 1, 7, 1, 16, 12, 0},        ' 99 ID_CUST_SENS_2_R7
        {45, 45, 25, 150, 1, 1, 5, 1, 16, 13, 0},          ' 100 ID_CUST_SENS_2_V7
        {700, 700, 0, 1000, 1, 1, 7, 1, 16, 14, 0},        ' 101 ID_CUST_SENS_2_R8
        {35, 35, 25, 150, 1, 1, 5, 1, 16, 15, 0},          ' 102 ID_CUST_SENS_2_V8
        {850, 850, 0, 1000, 1, 1, 7, 1, 16, 16, 0},        ' 103 ID_CUST_SENS_2_R9
        {30, 30, 25, 150, 1, 1, 5, 1, 16, 17, 0},          ' 104 ID_CUST_SENS_2_V9
        {1000, 1000, 0, 1000, 1, 1, 7, 1, 16, 18, 0},      ' 105 ID_CUST_SENS_2_R10
        {25, 25, 25, 150, 1, 1, 5, 1, 16, 19, 0},          ' 106 ID_CUST_SENS_2_V10
        {14, 14, 0, 1000, 1, 1, 7, 1, 17, 0, 0},           ' 107 ID_CUST_SENS_3_R1
        {0, 0, 0, 100, 1, 1, 1, 1, 17, 1, 0},              ' 108 ID_CUST_SENS_3_V1
        {22, 22, 0, 1000, 1, 1, 7, 1, 17, 2, 0},           ' 109 ID_CUST_SENS_3_R2
        {10, 10, 0, 100, 1, 1, 1, 1, 17, 3, 0},            ' 110 ID_CUST_SENS_3_V2
        {37, 37, 0, 1000, 1, 1, 7, 1, 17, 4, 0},           ' 111 ID_CUST_SENS_3_R3
        {20, 20, 0, 100, 1, 1, 1, 1, 17, 5, 0},            ' 112 ID_CUST_SENS_3_V3
        {74, 74, 0, 1000, 1, 1, 7, 1, 17, 6, 0},           ' 113 ID_CUST_SENS_3_R4
        {30, 30, 0, 100, 1, 1, 1, 1, 17, 7, 0},            ' 114 ID_CUST_SENS_3_V4
        {110, 110, 0, 1000, 1, 1, 7, 1, 17, 8, 0},         ' 115 ID_CUST_SENS_3_R5
        {40, 40, 0, 100, 1, 1, 1, 1, 17, 9, 0},            ' 116 ID_CUST_SENS_3_V5
        {139, 139, 0, 1000, 1, 1, 7, 1, 17, 10, 0},        ' 117 ID_CUST_SENS_3_R6
        {50, 50, 0, 100, 1, 1, 1, 1, 17, 11, 0},           ' 118 ID_CUST_SENS_3_V6
        {159, 159, 0, 1000, 1, 1, 7, 1, 17, 12, 0},        ' 119 ID_CUST_SENS_3_R7
        {60, 60, 0, 100, 1, 1, 1, 1, 17, 13, 0},           ' 120 ID_CUST_SENS_3_V7
        {171, 171, 0, 1000, 1, 1, 7, 1, 17, 14, 0},        ' 121 ID_CUST_SENS_3_R8
        {70, 70, 0, 100, 1, 1, 1, 1, 17, 15, 0},           ' 122 ID_CUST_SENS_3_V8
        {174, 174, 0, 1000, 1, 1, 7, 1, 17, 16, 0},        ' 123 ID_CUST_SENS_3_R9
        {80, 80, 0, 100, 1, 1, 1, 1, 17, 17, 0},           ' 124 ID_CUST_SENS_3_V9
        {184, 184, 0, 1000, 1, 1, 7, 1, 17, 18, 0},        ' 125 ID_CUST_SENS_3_R10
        {100, 100, 0, 100, 1, 1, 1, 1, 17, 19, 0},         ' 126 ID_CUST_SENS_3_V10
        {1, 1, 0, 1, 1, 1, 0, 1, 18, 0, 0},                ' 127 ID_AUX_AN_INP_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 1, 18, 1, 0},                ' 128 ID_AUX_AN_INP_POLARITY
        {0, 0, 0, 3, 1, 1, 0, 1, 18, 2, 0},                ' 129 ID_AUX_AN_INP_ACTION
        {10, 10, 0, 0, 0, 1, 0, 1, 18, 3, 0},              ' 130 ID_AUX_AN_INP_DELAY
        {20, 20, 0, 0, 0, 1, 0, 1, 18, 4, 0},              ' 131 ID_AUX_AN_INP_THRESHOLD
        {0, 0, 0, 54, 1, 1, 0, 2, 0, 0, 0},                ' 132 ID_DIG_OUT_A_SOURCE
        {1, 1, 0, 1, 1, 1, 0, 2, 0, 1, 0},                 ' 133 ID_DIG_OUT_A_POLARITY
        {0, 0, 0, 54, 1, 1, 0, 2, 1, 0, 0},                ' 134 ID_DIG_OUT_B_SOURCE
        {1, 1, 0, 1, 1, 1, 0, 2, 1, 1, 0},                 ' 135 ID_DIG_OUT_B_POLARITY
        {0, 0, 0, 54, 1, 1, 0, 2, 2, 0, 0},                ' 136 ID_DIG_OUT_C_SOURCE
        {1, 1, 0, 1, 1, 1, 0, 2, 2, 1, 0},                 ' 137 ID_DIG_OUT_C_POLARITY
        {0, 0, 0, 54, 1, 1, 0, 2, 3, 0, 0},                ' 138 ID_DIG_OUT_D_SOURCE
        {1, 1, 0, 1, 1, 1, 0, 2, 3, 1, 0},                 ' 139 ID_DIG_OUT_D_POLARITY
        {0, 0, 0, 54, 1, 1, 0, 2, 4, 0, 0},                ' 140 ID_DIG_OUT_E_SOURCE
        {1, 1, 0, 1, 1, 1, 0, 2, 4, 1, 0},                 ' 141 ID_DIG_OUT_E_POLARITY
        {0, 0, 0, 54, 1, 1, 0, 2, 5, 0, 0},                ' 142 ID_DIG_OUT_F_SOURCE
        {1, 1, 0, 1, 1, 1, 0, 2, 5, 1, 0},                 ' 143 ID_DIG_OUT_F_POLARITY
        {5, 5, 0, 15, 1, 1, 6, 3, 0, 0, 0},                ' 144 ID_TMR_OF_CRANKING
        {5, 5, 0, 60, 1, 1, 6, 3, 0, 1, 0},                ' 145 ID_TMR_OF_CRANK_REST
        {10, 10, 0, 60, 1, 1, 6, 3, 1, 0, 0},              ' 146 ID_TMR_OF_MON_ON
        {2, 2, 0, 30, 1, 1, 6, 3, 1, 1, 0},                ' 147 ID_MON_COUNT_MAINS
        {3, 3, 0, 30, 1, 1, 6, 3, 1, 2, 0},                ' 148 ID_MON_COUNT_DG
        {5, 5, 0, 30, 1, 1, 6, 3, 1, 3, 0},                ' 149 ID_TMR_OF_START
        {5, 5, 0, 600, 1, 1, 6, 3, 1, 4, 0},               ' 150 ID_TMR_OF_RETURN
        {5, 5, 0, 300, 1, 1, 6, 3, 1, 5, 0},               ' 151 ID_TMR_OF_COOLING
        {5, 5, 0, 120, 1, 1, 6, 3, 1, 6, 0},               ' 152 ID_TMR_OF_STOP_HOLD
        {5, 5, 0, 120, 1, 1, 6, 3, 1, 7, 0},               ' 153 ID_TMR_OF_FAIL_TO_STOP
        {5, 5, 0, 60, 1, 1, 6, 3, 1, 8, 0},                ' 154 ID_TMR_OF_TRANSFER
        {30, 30, 0, 1800, 1, 1, 6, 3, 1, 9, 0},            ' 155 ID_TMR_OF_POWER_SAVE
        {5, 5, 0, 1800, 1, 1, 6, 3, 1, 10, 0},             ' 156 ID_TMR_OF_PAGE
        {60, 60, 5, 1800, 1, 1, 6, 3, 1, 11, 0},           ' 157 ID_TMR_OF_DEEP_SLEEP
        {1, 1, 0, 1, 1, 1, 0, 4, 0, 0, 0},                 ' 158 ID_ALT_TYPE
        {1, 1, 0, 3, 1, 1, 0, 4, 0, 1, 0},                 ' 159 ID_ALT_POLES
        {0, 0, 0, 1, 1, 1, 0, 4, 0, 2, 0},                 ' 160 ID_ALT_SYSTEM
        {200, 200, 90, 250, 1, 1, 2, 4, 0, 3, 0},          ' 161 ID_ALT_LOADING_VOLT
        {50, 50, 40, 65, 1, 1, 8, 4, 0, 4, 0},             ' 162 ID_ALT_LOADING_FREQ
        {0, 0, 0, 1, 1, 1, 0, 4, 0, 5, 0},                 ' 163 ID_DG_PHASE_SEQUENCE
        {0, 0, 0, 2, 1, 1, 0, 4, 0, 6, 0},                 ' 164 ID_DG_PHASE_ROT_ACTION
        {1, 1, 0, 1, 1, 1, 0, 4, 1, 0, 0},                 ' 165 ID_UV_SHUT_EN
        {180, 180, 0, 400, 1, 1, 2, 4, 1, 1, 0},           ' 166 ID_UV_SHUT_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 4, 1, 2, 0},                 ' 167 ID_UV_WARN_EN
        {180, 180, 0, 400, 1, 1, 2, 4, 1, 3, 0},           ' 168 ID_UV_WARN_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 4, 1, 4, 0},                 ' 169 ID_OV_SHUT_EN
        {260, 260, 0, 800, 1, 1, 2, 4, 1, 5, 0},           ' 170 ID_OV_SHUT_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 4, 1, 6, 0},                 ' 171 ID_OV_WARN_EN
        {260, 260, 0, 800, 1, 1, 2, 4, 1, 7, 0},           ' 172 ID_OV_WARN_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 4, 2, 0, 0},                 ' 173 ID_UF_SHUT_EN
        {45, 45, 0, 60, 1, 1, 8, 4, 2, 1, 0},              ' 174 ID_UF_SHUT_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 4, 2, 2, 0},                 ' 175 ID_UF_WARN_EN
        {45, 45, 0, 60, 1, 1, 8, 4, 2, 3, 0},              ' 176 ID_UF_WARN_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 4, 2, 4, 0},                 ' 177 ID_OF_SHUT_EN
        {55, 55, 25, 70, 1, 1, 8, 4, 2, 5, 0},             ' 178 ID_OF_SHUT_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 4, 2, 6, 0},                 ' 179 ID_OF_WARN_EN
        {55, 55, 25, 70, 1, 1, 8, 4, 2, 7, 0},             ' 180 ID_OF_WARN_THRESHOLD
        {66, 66, 0, 8000, 1, 1, 3, 4, 3, 1, 0},            ' 181 ID_CM_OC_RATING
        {120, 120, 50, 130, 1, 1, 1, 4, 3, 2, 0},          ' 182 ID_CM_OC_THRESHOLD
        {10, 10, 0, 600, 1, 1, 6, 4, 3, 3, 0},             ' 183 ID_CM_OC_DELAY
        {3, 3, 0, 3, 1, 1, 0, 4, 3, 4, 0},                 ' 184 ID_CM_OC_ACTION
        {3, 3, 0, 3, 1, 1, 0, 4, 3, 5, 0},                 ' 185 ID_CM_UNBALANCE_ACTION
        {10, 10, 0, 0, 0, 1, 1, 4, 3, 6, 0},               ' 186 ID_CM_UNBALANCE_TH
        {10, 10, 0, 600, 1, 1, 6, 4, 3, 7, 0},             ' 187 ID_CM_UNBALANCE_DELAY
        {40, 40, 0, 800, 1, 1, 11, 4, 4, 0, 0},            ' 188 ID_LM_RATING
        {110, 110, 50, 130, 1, 1, 1, 4, 4, 1, 0},          ' 189 ID_LM_THRESHOLD
        {30, 30, 0, 600, 1, 1, 6, 4, 4, 2, 0},             ' 190 ID_LM_DELAY
        {2, 2, 0, 2, 1, 1, 0, 4, 4, 3, 0},                 ' 191 ID_LM_ACTION
        {1, 1, 0, 1, 1, 1, 0, 5, 0, 0, 0},                 ' 192 ID_MAINS_UV_EN
        {150, 150, 0, 398, 1, 1, 2, 5, 0, 1, 0},           ' 193 ID_MAINS_UV_TRIP_THRESH
        {180, 180, 2, 400, 1, 1, 2, 5, 0, 2, 0},           ' 194 ID_MAINS_UV_RETURN_THRESH
        {1, 1, 0, 1, 1, 1, 0, 5, 1, 0, 0},                 ' 195 ID_MAINS_OV_EN
        {250, 250, 102, 800, 1, 1, 2, 5, 1, 1, 0},         ' 196 ID_MAINS_OV_TRIP_THRESH
        {280, 280, 100, 798, 1, 1, 2, 5, 1, 2, 0},         ' 197 ID_MAINS_OV_RETURN_THRESH
        {1, 1, 0, 1, 1, 1, 0, 5, 2, 0, 0},                 ' 198 ID_MAINS_UF_EN
        {20, 20, 0, 67, 1, 1, 8, 5, 2, 1, 0},              ' 199 ID_MAINS_UF_TRIP_THRESH
        {30, 30, 1, 68, 1, 1, 8, 5, 2, 2, 0},              ' 200 ID_MAINS_UF_RETURN_THRESH
        {1, 1, 0, 1, 1, 1, 0, 5, 3, 0, 0},                 ' 201 ID_MAINS_OF_EN
        {60, 60, 3, 70, 1, 1, 8, 5, 3, 1, 0},              ' 202 ID_MAINS_OF_TRIP_THRESH
        {65, 65, 2, 69, 1, 1, 8, 5, 3, 2, 0},              ' 203 ID_MAINS_OF_RETURN_THRESH
        {1, 1, 0, 1, 1, 1, 0, 5, 3, 3, 0},                 ' 204 ID_MAINS_SYSTEM
        {0, 0, 0, 1, 1, 1, 0, 5, 3, 4, 0},                 ' 205 ID_MAINS_PHASE_SEQUENCE
        {0, 0, 0, 2, 1, 1, 0, 5, 3, 5, 0},                 ' 206 ID_MAINS_PHASE_ROT_ACTION
        {3, 3, 1, 9, 1, 1, 0, 6, 0, 0, 0},                 ' 207 ID_START_ATTEMPTS
        {1, 1, 0, 1, 1, 1, 0, 6, 0, 1, 0},                 ' 208 ID_START_USE_LOP
        {40, 40, 5, 50, 1, 10, 4, 6, 0, 2, 0},             ' 209 ID_START_LOP_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 6, 0, 3, 0},                 ' 210 ID_START_LOP_AT_CRANK
        {1, 1, 0, 1, 1, 1, 0, 6, 0, 4, 0},                 ' 211 ID_START_USE_LLOP
        {30, 30, 0, 30, 1, 10, 6, 6, 0, 5, 0},             ' 212 ID_START_LLOP_DELAY
        {20, 20, 0, 30, 1, 1, 8, 6, 0, 6, 0},              ' 213 ID_START_DISCONN_FREQ
        {600, 600, 0, 1300, 1, 1, 9, 6, 0, 7, 0},          ' 214 ID_START_DISCONN_RPM
        {1, 1, 0, 2, 1, 1, 0, 6, 1, 0, 0},                 ' 215 ID_USE_MPU
        {110, 110, 0, 300, 1, 1, 0, 6, 1, 1, 0},           ' 216 ID_MPU_TEETH
        {0, 0, 0, 500, 1, 1, 8, 6, 1, 2, 0},               ' 217 ID_WPOINT_FACTOR
        {1, 1, 0, 1, 1, 1, 0, 6, 1, 3, 0},                 ' 218 ID_US_EN
        {700, 700, 0, 3600, 1, 1, 9, 6, 1, 4, 0},          ' 219 ID_US_THRESHOLD
        {3, 3, 0, 60, 1, 1, 6, 6, 1, 5, 0},                ' 220 ID_US_DELAY
        {1600, 1600, 1000, 4000, 1, 1, 9, 6, 1, 6, 0},     ' 221 ID_OS_THRESHOLD
        {3, 3, 0, 20, 1, 1, 6, 6, 1, 7, 0},                ' 222 ID_OS_DELAY
        {1, 1, 0, 2, 1, 1, 0, 6, 2, 0, 0},                 ' 223 ID_LOW_VBAT_ACTION
        {90, 90, 0, 320, 1, 10, 2, 6, 2, 1, 0},            ' 224 ID_LOW_VBAT_THRESHOLD
        {30, 30, 0, 1800, 1, 1, 6, 6, 2, 2, 0},            ' 225 ID_LOW_VBAT_DELAY
        {1, 1, 0, 2, 1, 1, 0, 6, 2, 3, 0},                 ' 226 ID_HIGH_VBAT_ACTION
        {180, 180, 80, 400, 1, 10, 2, 6, 2, 4, 0},         ' 227 ID_HIGH_VBAT_THRESHOLD
        {30, 30, 0, 1800, 1, 1, 6, 6, 2, 5, 0},            ' 228 ID_HIGH_VBAT_DELAY
        {2, 2, 0, 2, 1, 1, 0, 6, 3, 0, 0},                 ' 229 ID_CA_ACTION
        {100, 100, 0, 120, 1, 10, 2, 6, 3, 1, 0},          ' 230 ID_CA_THRESHOLD
        {30, 30, 0, 60, 1, 1, 6, 6, 3, 2, 0},              ' 231 ID_CA_DELAY
        {2, 2, 2, 900, 1, 1, 6, 6, 4, 0, 0},               ' 232 ID_PH_TIMER
        {0, 0, 0, 1, 1, 1, 0, 6, 4, 1, 0},                 ' 233 ID_PH_TEMP_EN
        {60, 60, 20, 60, 1, 1, 5, 6, 4, 2, 0},             ' 234 ID_PH_TEMP_VALUE
        {0, 0, 0, 1, 1, 1, 0, 7, 0, 0, 0},                 ' 235 ID_MAINT_OIL_ACTION
        {100, 100, 100, 65000, 10, 1, 0, 7, 0, 1, 0},      ' 236 ID_MAINT_OIL_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 7, 1, 0, 0},                 ' 237 ID_MAINT_AIR_ACTION
        {100, 100, 100, 65000, 10, 1, 0, 7, 1, 1, 0},      ' 238 ID_MAINT_AIR_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 7, 2, 0, 0},                 ' 239 ID_MAINT_FUEL_ACTION
        {100, 100, 100, 65000, 10, 1, 0, 7, 2, 1, 0},      ' 240 ID_MAINT_FUEL_THRESHOLD
        {4, 4, 1, 10, 1, 1, 0, 8, 0, 0, 0},                ' 241 ID_EGOV_ACT_SPEED
        {0, 0, 0, 1, 1, 1, 0, 8, 0, 1, 0},                 ' 242 ID_EGOV_DIR
        {0, 0, 0, 1, 1, 1, 0, 8, 0, 2, 0},                 ' 243 ID_EGOV_GOV_MODE
        {1400, 1400, 500, 3000, 10, 1, 0, 8, 0, 3, 0},     ' 244 ID_EGOV_GOV_LIMIT_LOW
        {1600, 1600, 500, 4000, 10, 1, 0, 8, 0, 4, 0},     ' 245 ID_EGOV_GOV_LIMIT_HIGH
        {50, 50, 50, 5000, 1, 1, 0, 8, 0, 5, 0},           ' 246 ID_EGOV_CRANK_BOOST
        {0, 0, 0, 4, 1, 1, 0, 8, 0, 6, 0},                 ' 247 ID_EGOV_PERCENT_DROOP
        {1500, 1500, 500, 4000, 10, 1, 0, 8, 1, 0, 0},     ' 248 ID_EGOV_GEN_SET_SPEED
        {25, 25, 0, 1000, 1, 1, 0, 8, 1, 1, 0},            ' 249 ID_EGOV_GEN_KP
        {100, 100, 0, 2000, 1, 1, 0, 8, 1, 2, 0},          ' 250 ID_EGOV_GEN_KI
        {50, 50, 0, 1000, 1, 1, 0, 8, 1, 3, 0},            ' 251 ID_EGOV_GEN_KD
        {100, 100, 0, 1000, 1, 1, 0, 8, 1, 4, 0},          ' 252 ID_EGOV_GEN_DITHER
        {100, 100, 0, 1000, 1, 100, 0, 8, 1, 5, 0},        ' 253 ID_EGOV_GEN_GAIN_SCHEDULE
        {100, 100, 0, 1000, 1, 1, 0, 8, 1, 6, 0},          ' 254 ID_EGOV_GEN_LOADING_FAC
        {100, 100, 0, 1000, 1, 1, 0, 8, 1, 7, 0},          ' 255 ID_EGOV_GEN_UNLOADING_FAC
        {1500, 1500, 500, 4000, 10, 1, 0, 8, 2, 0, 0},     ' 256 ID_EGOV_ENG_SET_SPEED
        {25, 25, 0, 1000, 1, 1, 0, 8, 2, 1, 0},            ' 257 ID_EGOV_ENG_KP
        {100, 100, 0, 2000, 1, 1, 0, 8, 2, 2, 0},          ' 258 ID_EGOV_ENG_KI
        {50, 50, 0, 1000, 1, 1, 0, 8, 2, 3, 0},            ' 259 ID_EGOV_ENG_KD
        {100, 100, 0, 1000, 1, 1, 0, 8, 2, 4, 0},          ' 260 ID_EGOV_ENG_DITHER
        {100, 100, 0, 1000, 1, 100, 0, 8, 2, 5, 0},        ' 261 ID_EGOV_ENG_GAIN_SCHEDULE
        {100, 100, 0, 1000, 1, 1, 0, 8, 2, 6, 0},          ' 262 ID_EGOV_ENG_LOADING_FAC
        {100, 100, 0, 1000, 1, 1, 0, 8, 2, 7, 0},          ' 263 ID_EGOV_ENG_UNLOADING_FAC
        {180, 180, 0, 0, 0, 1, 0, 8, 3, 0, 0},             ' 264 ID_EGR_INIT_OFF_TIME
        {50, 50, 0, 0, 0, 1, 0, 8, 3, 1, 0},               ' 265 ID_EGR_TRANSIENT_RATE
        {5, 5, 0, 0, 0, 1, 0, 8, 3, 2, 0},                 ' 266 ID_EGR_TRANSIENT_OFF_TIME
        {10, 10, 0, 0, 0, 1, 0, 8, 3, 3, 0},               ' 267 ID_EGR_LOAD_CUTOFF_LOW
        {90, 90, 0, 0, 0, 1, 0, 8, 3, 4, 0},               ' 268 ID_EGR_LOAD_CUTOFF_HIGH
        {100, 100, 0, 0, 0, 1, 0, 8, 3, 5, 0},             ' 269 ID_EGR_TEMP_CUTOFF
        {65, 65, 0, 255, 1, 1, 0, 0, 2, 1, 0},             ' 270 ID_ENG_CH0
        {66, 66, 0, 255, 1, 1, 0, 0, 2, 1, 0},             ' 271 ID_ENG_CH1
        {88, 88, 0, 255, 1, 1, 0, 0, 2, 1, 0},             ' 272 ID_ENG_CH2
        {80, 80, 0, 255, 1, 1, 0, 0, 2, 1, 0},             ' 273 ID_ENG_CH3
        {87, 87, 0, 255, 1, 1, 0, 0, 2, 1, 0},             ' 274 ID_ENG_CH4
        {51, 51, 0, 255, 1, 1, 0, 0, 2, 1, 0},             ' 275 ID_ENG_CH5
        {53, 53, 0, 255, 1, 1, 0, 0, 2, 1, 0},             ' 276 ID_ENG_CH6
        {48, 48, 0, 255, 1, 1, 0, 0, 2, 1, 0},             ' 277 ID_ENG_CH7
        {53, 53, 0, 255, 1, 1, 0, 0, 2, 1, 0},             ' 278 ID_ENG_CH8
        {67, 67, 0, 255, 1, 1, 0, 0, 2, 1, 0},             ' 279 ID_ENG_CH9
        {68, 68, 0, 255, 1, 1, 0, 0, 2, 1, 0},             ' 280 ID_ENG_CH10
        {0, 0, 0, 255, 1, 1, 0, 0, 0, 0, 0},               ' 281 ID_ENG_CH11
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 0, 0},                 ' 282 ID_PH_1_CH0
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 0, 0},                 ' 283 ID_PH_1_CH1
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 0, 0},                 ' 284 ID_PH_1_CH2
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 0, 0},                 ' 285 ID_PH_1_CH3
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 0, 0},                 ' 286 ID_PH_1_CH4
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 0, 0},                 ' 287 ID_PH_1_CH5
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 0, 0},                 ' 288 ID_PH_1_CH6
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 0, 0},                 ' 289 ID_PH_1_CH7
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 0, 0},                 ' 290 ID_PH_1_CH8
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 0, 0},                 ' 291 ID_PH_1_CH9
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 1, 0},                 ' 292 ID_PH_2_CH0
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 1, 0},                 ' 293 ID_PH_2_CH1
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 1, 0},                 ' 294 ID_PH_2_CH2
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 1, 0},                 ' 295 ID_PH_2_CH3
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 1, 0},                 ' 296 ID_PH_2_CH4
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 1, 0},                 ' 297 ID_PH_2_CH5
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 1, 0},                 ' 298 ID_PH_2_CH6
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 1, 0},                 ' 299 ID_PH_2_CH7
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 1, 0},                 ' 300 ID_PH_2_CH8
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 1, 0},                 ' 301 ID_PH_2_CH9
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 2, 0},                 ' 302 ID_PH_3_CH0
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 2, 0},                 ' 303 ID_PH_3_CH1
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 2, 0},                 ' 304 ID_PH_3_CH2
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 2, 0},                 ' 305 ID_PH_3_CH3
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 2, 0},                 ' 306 ID_PH_3_CH4
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 2, 0},                 ' 307 ID_PH_3_CH5
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 2, 0},                 ' 308 ID_PH_3_CH6
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 2, 0},                 ' 309 ID_PH_3_CH7
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 2, 0},                 ' 310 ID_PH_3_CH8
        {0, 0, 0, 9, 1, 1, 0, 0, 3, 2, 0},                 ' 311 ID_PH_3_CH9
        {200, 200, 0, 8000, 1, 1, 0, 4, 3, 0, 0}}          ' 312 ID_CM_CR_PRIM

    ''' <summary>
    ''' Parameter table of layout 2.4: one row per ID_CALIB_DATA_2_4 member, columns as in
    ''' ID_CALIB_COLUMNS (value, display value, min, max, increment, scale, unit, levels 0-2, password
    ''' level). Value rows hold the defaults of the set's default table, raw (times the scale).
    ''' </summary>
    Public Shared Parameter_array_2_4(,) As Integer = {{0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0},                 ' 0 ID_LANGUAGE
        {0, 0, 0, 2, 1, 1, 0, 0, 0, 0, 0},                 ' 1 ID_POWER_ON_MODE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0},                 ' 2 ID_POWER_ON_LAMP_TEST
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0},                 ' 3 ID_EXT_EVENT_LOG
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0},                 ' 4 ID_DEEP_SLEEP_ENABLE
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 5 ID_CONTRAST
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0},                 ' 6 ID_POWER_SAVE_MODE
        {0, 0, 0, 2, 1, 1, 0, 0, 0, 0, 0},                 ' 7 ID_COMM_MODE
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 8 ID_MODBUS_SLAVE_ID
        {0, 0, 0, 7, 1, 1, 0, 0, 0, 0, 0},                 ' 9 ID_MODBUS_BAUDRATE
        {0, 0, 0, 9, 1, 1, 0, 0, 0, 0, 0},                 ' 10 ID_PH_1_CH0
        {0, 0, 0, 9, 1, 1, 0, 0, 0, 0, 0},                 ' 11 ID_PH_1_CH1
        {0, 0, 0, 9, 1, 1, 0, 0, 0, 0, 0},                 ' 12 ID_PH_1_CH2
        {0, 0, 0, 9, 1, 1, 0, 0, 0, 0, 0},                 ' 13 ID_PH_1_CH3
        {0, 0, 0, 9, 1, 1, 0, 0, 0, 0, 0},                 ' 14 ID_PH_1_CH4
        {0, 0, 0, 9, 1, 1, 0, 0, 0, 0, 0},                 ' 15 ID_PH_1_CH5
        {0, 0, 0, 9, 1, 1, 0, 0, 0, 0, 0},                 ' 16 ID_PH_1_CH6
        {0, 0, 0, 9, 1, 1, 0, 0, 0, 0, 0},                 ' 17 ID_PH_1_CH7
        {0, 0, 0, 9, 1, 1, 0, 0, 0, 0, 0},                 ' 18 ID_PH_1_CH8
        {0, 0, 0, 9, 1, 1, 0, 0, 0, 0, 0},                 ' 19 ID_PH_1_CH9
        {0, 0, 0, 9, 1, 1, 0, 0, 0, 0, 0},                 ' 20 ID_PH_2_CH0
        {0, 0, 0, 9, 1, 1, 0, 0, 0, 0, 0},                 ' 21 ID_PH_2_CH1
        {0, 0, 0, 9, 1, 1, 0, 0, 0, 0, 0},                 ' 22 ID_PH_2_CH2
        {0, 0, 0, 9, 1, 1, 0, 0, 0, 0, 0},                 ' 23 ID_PH_2_CH3
        {0, 0, 0, 9, 1, 1, 0, 0, 0, 0, 0},                 ' 24 ID_PH_2_CH4
        {0, 0, 0, 9, 1, 1, 0, 0, 0, 0, 0},                 ' 25 ID_PH_2_CH5
        {0, 0, 0, 9, 1, 1, 0, 0, 0, 0, 0},                 ' 26 ID_PH_2_CH6
        {0, 0, 0, 9, 1, 1, 0, 0, 0, 0, 0},                 ' 27 ID_PH_2_CH7
        {0, 0, 0, 9, 1, 1, 0, 0, 0, 0, 0},                 ' 28 ID_PH_2_CH8
        {0, 0, 0, 9, 1, 1, 0, 0, 0, 0, 0},                 ' 29 ID_PH_2_CH9
        {0, 0, 0, 9, 1, 1, 0, 0, 0, 0, 0},                 ' 30 ID_PH_3_CH0
        {0, 0, 0, 9, 1, 1, 0, 0, 0, 0, 0},                 ' 31 ID_PH_3_CH1
        {0, 0, 0, 9, 1, 1, 0, 0, 0, 0, 0},                 ' 32 ID_PH_3_CH2
        {0, 0, 0, 9, 1, 1, 0, 0, 0, 0, 0},                 ' 33 ID_PH_3_CH3
        {0, 0, 0, 9, 1, 1, 0, 0, 0, 0, 0},                 ' 34 ID_PH_3_CH4
        {0, 0, 0, 9, 1, 1, 0, 0, 0, 0, 0},                 ' 35 ID_PH_3_CH5
        {0, 0, 0, 9, 1, 1, 0, 0, 0, 0, 0},                 ' 36 ID_PH_3_CH6
        {0, 0, 0, 9, 1, 1, 0, 0, 0, 0, 0},                 ' 37 ID_PH_3_CH7
        {0, 0, 0, 9, 1, 1, 0, 0, 0, 0, 0},                 ' 38 ID_PH_3_CH8
        {0, 0, 0, 9, 1, 1, 0, 0, 0, 0, 0},                 ' 39 ID_PH_3_CH9
        {4, 4, 0, 14, 1, 1, 0, 0, 0, 0, 0},                ' 40 ID_DIG_IN_A_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0},                 ' 41 ID_DIG_IN_A_POLARITY
        {0, 0, 0, 3, 1, 1, 0, 0, 0, 0, 0},                 ' 42 ID_DIG_IN_A_ACTION
        {0, 0, 0, 3, 1, 1, 0, 0, 0, 0, 0},                 ' 43 ID_DIG_IN_A_ACTIVATION
        {1, 1, 0, 60, 1, 1, 0, 0, 0, 0, 0},                ' 44 ID_DIG_IN_A_DELAY
        {3, 3, 0, 14, 1, 1, 0, 0, 0, 0, 0},                ' 45 ID_DIG_IN_B_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0},                 ' 46 ID_DIG_IN_B_POLARITY
        {0, 0, 0, 3, 1, 1, 0, 0, 0, 0, 0},                 ' 47 ID_DIG_IN_B_ACTION
        {0, 0, 0, 3, 1, 1, 0, 0, 0, 0, 0},                 ' 48 ID_DIG_IN_B_ACTIVATION
        {1, 1, 0, 60, 1, 1, 0, 0, 0, 0, 0},                ' 49 ID_DIG_IN_B_DELAY
        {0, 0, 0, 14, 1, 1, 0, 0, 0, 0, 0},                ' 50 ID_DIG_IN_C_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0},                 ' 51 ID_DIG_IN_C_POLARITY
        {0, 0, 0, 3, 1, 1, 0, 0, 0, 0, 0},                 ' 52 ID_DIG_IN_C_ACTION
        {0, 0, 0, 3, 1, 1, 0, 0, 0, 0, 0},                 ' 53 ID_DIG_IN_C_ACTIVATION
        {0, 0, 0, 60, 1, 1, 0, 0, 0, 0, 0},                ' 54 ID_DIG_IN_C_DELAY
        {1, 1, 0, 14, 1, 1, 0, 0, 0, 0, 0},                ' 55 ID_DIG_IN_D_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0},                 ' 56 ID_DIG_IN_D_POLARITY
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0},                 ' 57 ID_DIG_IN_D_ACTION
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0},                 ' 58 ID_DIG_IN_D_ACTIVATION
        {2, 2, 0, 60, 1, 1, 0, 0, 0, 0, 0},                ' 59 ID_DIG_IN_D_DELAY
        {7, 7, 0, 14, 1, 1, 0, 0, 0, 0, 0},                ' 60 ID_DIG_IN_E_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0},                 ' 61 ID_DIG_IN_E_POLARITY
        {0, 0, 0, 3, 1, 1, 0, 0, 0, 0, 0},                 ' 62 ID_DIG_IN_E_ACTION
        {0, 0, 0, 3, 1, 1, 0, 0, 0, 0, 0},                 ' 63 ID_DIG_IN_E_ACTIVATION
        {0, 0, 0, 60, 1, 1, 0, 0, 0, 0, 0},                ' 64 ID_DIG_IN_E_DELAY
        {0, 0, 0, 14, 1, 1, 0, 0, 0, 0, 0},                ' 65 ID_DIG_IN_F_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0},                 ' 66 ID_DIG_IN_F_POLARITY
        {0, 0, 0, 3, 1, 1, 0, 0, 0, 0, 0},                 ' 67 ID_DIG_IN_F_ACTION
        {0, 0, 0, 3, 1, 1, 0, 0, 0, 0, 0},                 ' 68 ID_DIG_IN_F_ACTIVATION
        {0, 0, 0, 60, 1, 1, 0, 0, 0, 0, 0},                ' 69 ID_DIG_IN_F_DELAY
        {0, 0, 0, 14, 1, 1, 0, 0, 0, 0, 0},                ' 70 ID_DIG_IN_G_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0},                 ' 71 ID_DIG_IN_G_POLARITY
        {0, 0, 0, 3, 1, 1, 0, 0, 0, 0, 0},                 ' 72 ID_DIG_IN_G_ACTION
        {0, 0, 0, 3, 1, 1, 0, 0, 0, 0, 0},                 ' 73 ID_DIG_IN_G_ACTIVATION
        {0, 0, 0, 60, 1, 1, 0, 0, 0, 0, 0},                ' 74 ID_DIG_IN_G_DELAY
        {0, 0, 0, 14, 1, 1, 0, 0, 0, 0, 0},                ' 75 ID_DIG_IN_H_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0},                 ' 76 ID_DIG_IN_H_POLARITY
        {0, 0, 0, 3, 1, 1, 0, 0, 0, 0, 0},                 ' 77 ID_DIG_IN_H_ACTION
        {0, 0, 0, 3, 1, 1, 0, 0, 0, 0, 0},                 ' 78 ID_DIG_IN_H_ACTIVATION
        {0, 0, 0, 60, 1, 1, 0, 0, 0, 0, 0},                ' 79 ID_DIG_IN_H_DELAY
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 80 ID_DIG_IN_I_SOURCE
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 81 ID_DIG_IN_I_POLARITY
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 82 ID_DIG_IN_I_ACTION
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 83 ID_DIG_IN_I_ACTIVATION
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 84 ID_DIG_IN_I_DELAY
        {2, 2, 0, 2, 1, 1, 0, 0, 0, 0, 0},                 ' 85 ID_AN_IN_A_SENSOR
        {0, 0, 0, 14, 1, 1, 0, 0, 0, 0, 0},                ' 86 ID_DIG_IN_M_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0},                 ' 87 ID_DIG_IN_M_POLARITY
        {0, 0, 0, 3, 1, 1, 0, 0, 0, 0, 0},                 ' 88 ID_DIG_IN_M_ACTION
        {0, 0, 0, 3, 1, 1, 0, 0, 0, 0, 0},                 ' 89 ID_DIG_IN_M_ACTIVATION
        {0, 0, 0, 60, 1, 1, 0, 0, 0, 0, 0},                ' 90 ID_DIG_IN_M_DELAY
        {2, 2, 0, 2, 1, 1, 0, 0, 0, 0, 0},                 ' 91 ID_LOP_ACTION
        {12, 12, 0, 50, 1, 10, 0, 0, 0, 0, 0},             ' 92 ID_LOP_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0},                 ' 93 ID_LOP_OC_EN
        {10, 10, 0, 1000, 1, 1, 0, 0, 0, 0, 0},            ' 94 ID_CUST_SENS_1_R1
        {0, 0, 0, 100, 1, 10, 0, 0, 0, 0, 0},              ' 95 ID_CUST_SENS_1_V1
        {30, 30, 0, 1000, 1, 1, 0, 0, 0, 0, 0},            ' 96 ID_CUST_SENS_1_R2
        {10, 10, 0, 100, 1, 10, 0, 0, 0, 0, 0},            ' 97 ID_CUST_SENS_1_V2
        {48, 48, 0, 1000, 1, 1, 0, 0, 0, 0, 0},            ' 98 ID_CUST_SENS_1_R3
        {20, 20, 0, 100, 1, 10, 0, 0, 0, 0, 0},            ' 99 ID_CUST_SENS_1_V3
        {64, 64, 0, 1000, 1, 1, 0, 0, 0, 0, 0},            ' 100 ID_CUST_SENS_1_R4
        {30, 30, 0, 100, 1, 10, 0, 0, 0, 0, 0},            ' 101 ID_CUST_SENS_1_V4
        {80, 80, 0, 1000, 1, 1, 0, 0, 0, 0, 0},            ' 102 ID_CUST_SENS_1_R5
        {40, 40, 0, 100, 1, 10, 0, 0, 0, 0, 0},            ' 103 ID_CUST_SENS_1_V5
        {96, 96, 0, 1000, 1, 1, 0, 0, 0, 0, 0},            ' 104 ID_CUST_SENS_1_R6
        {50, 50, 0, 100, 1, 10, 0, 0, 0, 0, 0},            ' 105 ID_CUST_SENS_1_V6
        {96, 96, 0, 1000, 1, 1, 0, 0, 0, 0, 0},            ' 106 ID_CUST_SENS_1_R7
        {50, 50, 0, 100, 1, 10, 0, 0, 0, 0, 0},            ' 107 ID_CUST_SENS_1_V7
        {96, 96, 0, 1000, 1, 1, 0, 0, 0, 0, 0},            ' 108 ID_CUST_SENS_1_R8
        {50, 50, 0, 100, 1, 10, 0, 0, 0, 0, 0},            ' 109 ID_CUST_SENS_1_V8
        {96, 96, 0, 1000, 1, 1, 0, 0, 0, 0, 0},            ' 110 ID_CUST_SENS_1_R9
        {50, 50, 0, 100, 1, 10, 0, 0, 0, 0, 0},            ' 111 ID_CUST_SENS_1_V9
        {96, 96, 0, 1000, 1, 1, 0, 0, 0, 0, 0},            ' 112 ID_CUST_SENS_1_R10
        {50, 50, 0, 100, 1, 10, 0, 0, 0, 0, 0},            ' 113 ID_CUST_SENS_1_V10
        {2, 2, 0, 2, 1, 1, 0, 0, 0, 0, 0},                 ' 114 ID_AN_IN_B_SENSOR
        {0, 0, 0, 14, 1, 1, 0, 0, 0, 0, 0},                ' 115 ID_DIG_IN_N_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0},                 ' 116 ID_DIG_IN_N_POLARITY
        {0, 0, 0, 3, 1, 1, 0, 0, 0, 0, 0},                 ' 117 ID_DIG_IN_N_ACTION
        {0, 0, 0, 3, 1, 1, 0, 0, 0, 0, 0},                 ' 118 ID_DIG_IN_N_ACTIVATION
        {0, 0, 0, 60, 1, 1, 0, 0, 0, 0, 0},                ' 119 ID_DIG_IN_N_DELAY
        {2, 2, 0, 2, 1, 1, 0, 0, 0, 0, 0},                 ' 120 ID_HWT_ACTION
        {110, 110, 25, 250, 1, 1, 0, 0, 0, 0, 0},          ' 121 ID_HWT_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0},                 ' 122 ID_HWT_OC_EN
        {35, 35, 0, 1000, 1, 1, 0, 0, 0, 0, 0},            ' 123 ID_CUST_SENS_2_R1
        {125, 125, 25, 150, 1, 1, 0, 0, 0, 0, 0},          ' 124 ID_CUST_SENS_2_V1
        {50, 50, 0, 1000, 1, 1, 0, 0, 0, 0, 0},            ' 125 ID_CUST_SENS_2_R2
        {110, 110, 25, 150, 1, 1, 0, 0, 0, 0, 0},          ' 126 ID_CUST_SENS_2_V2
        {70, 70, 0, 1000, 1, 1, 0, 0, 0, 0, 0},            ' 127 ID_CUST_SENS_2_R3
        {100, 100, 25, 150, 1, 1, 0, 0, 0, 0, 0},          ' 128 ID_CUST_SENS_2_V3
        {93, 93, 0, 1000, 1, 1, 0, 0, 0, 0, 0},            ' 129 ID_CUST_SENS_2_R4
        {90, 90, 25, 150, 1, 1, 0, 0, 0, 0, 0},            ' 130 ID_CUST_SENS_2_V4
        {120, 120, 0, 1000, 1, 1, 0, 0, 0, 0, 0},          ' 131 ID_CUST_SENS_2_R5
        {85, 85, 25, 150, 1, 1, 0, 0, 0, 0, 0},            ' 132 ID_CUST_SENS_2_V5
        {220, 220, 0, 1000, 1, 1, 0, 0, 0, 0, 0},          ' 133 ID_CUST_SENS_2_R6
        {65, 65, 25, 150, 1, 1, 0, 0, 0, 0, 0},            ' 134 ID_CUST_SENS_2_V6
        {458, 458, 0, 1000, 1, 1, 0, 0, 0, 0, 0},          ' 135 ID_CUST_SENS_2_R7
        {45, 45, 25, 150, 1, 1, 0, 0, 0, 0, 0},            ' 136 ID_CUST_SENS_2_V7
        {700, 700, 0, 1000, 1, 1, 0, 0, 0, 0, 0},          ' 137 ID_CUST_SENS_2_R8
        {35, 35, 25, 150, 1, 1, 0, 0, 0, 0, 0},            ' 138 ID_CUST_SENS_2_V8
        {850, 850, 0, 1000, 1, 1, 0, 0, 0, 0, 0},          ' 139 ID_CUST_SENS_2_R9
        {30, 30, 25, 150, 1, 1, 0, 0, 0, 0, 0},            ' 140 ID_CUST_SENS_2_V9
        {1000, 1000, 0, 1000, 1, 1, 0, 0, 0, 0, 0},        ' 141 ID_CUST_SENS_2_R10
        {25, 25, 25, 150, 1, 1, 0, 0, 0, 0, 0},            ' 142 ID_CUST_SENS_2_V10
        {2, 2, 0, 2, 1, 1, 0, 0, 0, 0, 0},                 ' 143 ID_AN_IN_C_SENSOR
        {0, 0, 0, 14, 1, 1, 0, 0, 0, 0, 0},                ' 144 ID_DIG_IN_O_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0},                 ' 145 ID_DIG_IN_O_POLARITY
        {0, 0, 0, 3, 1, 1, 0, 0, 0, 0, 0},                 ' 146 ID_DIG_IN_O_ACTION
        {0, 0, 0, 3, 1, 1, 0, 0, 0, 0, 0},                 ' 147 ID_DIG_IN_O_ACTIVATION
        {0, 0, 0, 60, 1, 1, 0, 0, 0, 0, 0},                ' 148 ID_DIG_IN_O_DELAY
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0},                 ' 149 ID_LFL_SHUTDOWN_EN
        {0, 0, 0, 80, 1, 1, 0, 0, 0, 0, 0},                ' 150 ID_LFL_SHUTDOWN_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0},                 ' 151 ID_LFL_WARNING_EN
        {0, 0, 0, 80, 1, 1, 0, 0, 0, 0, 0},                ' 152 ID_LFL_WARNING_THRESHOLD
        {100, 100, 0, 500, 10, 1, 0, 0, 0, 0, 0},          ' 153 ID_GEN_TANK_SIZE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0},                 ' 154 ID_FUEL_THEFT_ALARM_EN
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 155 ID_FUEL_THEFT_THRESHOLD
        {14, 14, 0, 1000, 1, 1, 0, 0, 0, 0, 0},            ' 156 ID_CUST_SENS_3_R1
        {0, 0, 0, 100, 1, 1, 0, 0, 0, 0, 0},               ' 157 ID_CUST_SENS_3_V1
        {22, 22, 0, 1000, 1, 1, 0, 0, 0, 0, 0},            ' 158 ID_CUST_SENS_3_R2
        {10, 10, 0, 100, 1, 1, 0, 0, 0, 0, 0},             ' 159 ID_CUST_SENS_3_V2
        {37, 37, 0, 1000, 1, 1, 0, 0, 0, 0, 0},            ' 160 ID_CUST_SENS_3_R3
        {20, 20, 0, 100, 1, 1, 0, 0, 0, 0, 0},             ' 161 ID_CUST_SENS_3_V3
        {74, 74, 0, 1000, 1, 1, 0, 0, 0, 0, 0},            ' 162 ID_CUST_SENS_3_R4
        {30, 30, 0, 100, 1, 1, 0, 0, 0, 0, 0},             ' 163 ID_CUST_SENS_3_V4
        {110, 110, 0, 1000, 1, 1, 0, 0, 0, 0, 0},          ' 164 ID_CUST_SENS_3_R5
        {40, 40, 0, 100, 1, 1, 0, 0, 0, 0, 0},             ' 165 ID_CUST_SENS_3_V5
        {139, 139, 0, 1000, 1, 1, 0, 0, 0, 0, 0},          ' 166 ID_CUST_SENS_3_R6
        {50, 50, 0, 100, 1, 1, 0, 0, 0, 0, 0},             ' 167 ID_CUST_SENS_3_V6
        {159, 159, 0, 1000, 1, 1, 0, 0, 0, 0, 0},          ' 168 ID_CUST_SENS_3_R7
        {60, 60, 0, 100, 1, 1, 0, 0, 0, 0, 0},             ' 169 ID_CUST_SENS_3_V7
        {171, 171, 0, 1000, 1, 1, 0, 0, 0, 0, 0},          ' 170 ID_CUST_SENS_3_R8
        {70, 70, 0, 100, 1, 1, 0, 0, 0, 0, 0},             ' 171 ID_CUST_SENS_3_V8
        {174, 174, 0, 1000, 1, 1, 0, 0, 0, 0, 0},          ' 172 ID_CUST_SENS_3_R9
        {80, 80, 0, 100, 1, 1, 0, 0, 0, 0, 0},             ' 173 ID_CUST_SENS_3_V9
        {184, 184, 0, 1000, 1, 1, 0, 0, 0, 0, 0},          ' 174 ID_CUST_SENS_3_R10
        {100, 100, 0, 100, 1, 1, 0, 0, 0, 0, 0},           ' 175 ID_CUST_SENS_3_V10
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 176 ID_AN_IN_D_SENSOR
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 177 ID_DIG_IN_P_SOURCE
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 178 ID_DIG_IN_P_POLARITY
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 179 ID_DIG_IN_P_ACTION
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 180 ID_DIG_IN_P_ACTIVATION
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 181 ID_DIG_IN_P_DELAY
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 182 ID_TP_ACTION
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 183 ID_TP_THRESHOLD
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 184 ID_TP_OC_EN
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 185 ID_CUST_SENS_4_R1
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 186 ID_CUST_SENS_4_V1
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 187 ID_CUST_SENS_4_R2
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 188 ID_CUST_SENS_4_V2
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 189 ID_CUST_SENS_4_R3
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 190 ID_CUST_SENS_4_V3
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 191 ID_CUST_SENS_4_R4
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 192 ID_CUST_SENS_4_V4
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 193 ID_CUST_SENS_4_R5
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 194 ID_CUST_SENS_4_V5
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 195 ID_CUST_SENS_4_R6
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 196 ID_CUST_SENS_4_V6
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 197 ID_CUST_SENS_4_R7
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 198 ID_CUST_SENS_4_V7
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 199 ID_CUST_SENS_4_R8
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 200 ID_CUST_SENS_4_V8
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 201 ID_CUST_SENS_4_R9
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 202 ID_CUST_SENS_4_V9
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 203 ID_CUST_SENS_4_R10
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 204 ID_CUST_SENS_4_V10
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 205 ID_AN_IN_E_SENSOR
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 206 ID_DIG_IN_Q_SOURCE
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 207 ID_DIG_IN_Q_POLARITY
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 208 ID_DIG_IN_Q_ACTION
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 209 ID_DIG_IN_Q_ACTIVATION
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 210 ID_DIG_IN_Q_DELAY
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 211 ID_INT_ACTION
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 212 ID_INT_THRESHOLD
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 213 ID_INT_OC_EN
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 214 ID_CUST_SENS_5_R1
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 215 ID_CUST_SENS_5_V1
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 216 ID_CUST_SENS_5_R2
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 217 ID_CUST_SENS_5_V2
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 218 ID_CUST_SENS_5_R3
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 219 ID_CUST_SENS_5_V3
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 220 ID_CUST_SENS_5_R4
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 221 ID_CUST_SENS_5_V4
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 222 ID_CUST_SENS_5_R5
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 223 ID_CUST_SENS_5_V5
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 224 ID_CUST_SENS_5_R6
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 225 ID_CUST_SENS_5_V6
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 226 ID_CUST_SENS_5_R7
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 227 ID_CUST_SENS_5_V7
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 228 ID_CUST_SENS_5_R8
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 229 ID_CUST_SENS_5_V8
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 230 ID_CUST_SENS_5_R9
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 231 ID_CUST_SENS_5_V9
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 232 ID_CUST_SENS_5_R10
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 233 ID_CUST_SENS_5_V10
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 234 ID_AN_IN_F_SENSOR
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 235 ID_DIG_IN_R_SOURCE
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 236 ID_DIG_IN_R_POLARITY
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 237 ID_DIG_IN_R_ACTION
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 238 ID_DIG_IN_R_ACTIVATION
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 239 ID_DIG_IN_R_DELAY
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 240 ID_EGT_ACTION
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 241 ID_EGT_THRESHOLD
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 242 ID_EGT_OC_EN
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 243 ID_CUST_SENS_6_R1
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 244 ID_CUST_SENS_6_V1
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 245 ID_CUST_SENS_6_R2
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 246 ID_CUST_SENS_6_V2
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 247 ID_CUST_SENS_6_R3
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 248 ID_CUST_SENS_6_V3
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 249 ID_CUST_SENS_6_R4
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 250 ID_CUST_SENS_6_V4
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 251 ID_CUST_SENS_6_R5
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 252 ID_CUST_SENS_6_V5
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 253 ID_CUST_SENS_6_R6
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 254 ID_CUST_SENS_6_V6
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 255 ID_CUST_SENS_6_R7
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 256 ID_CUST_SENS_6_V7
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 257 ID_CUST_SENS_6_R8
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 258 ID_CUST_SENS_6_V8
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 259 ID_CUST_SENS_6_R9
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 260 ID_CUST_SENS_6_V9
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 261 ID_CUST_SENS_6_R10
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 262 ID_CUST_SENS_6_V10
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 263 ID_AN_IN_G_SENSOR
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 264 ID_ANX_ACTION
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 265 ID_ANX_THRESHOLD
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 266 ID_ANX_OC_EN
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 267 ID_CUST_SENS_7_R1
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 268 ID_CUST_SENS_7_V1
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 269 ID_CUST_SENS_7_R2
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 270 ID_CUST_SENS_7_V2
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 271 ID_CUST_SENS_7_R3
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 272 ID_CUST_SENS_7_V3
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 273 ID_CUST_SENS_7_R4
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 274 ID_CUST_SENS_7_V4
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 275 ID_CUST_SENS_7_R5
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 276 ID_CUST_SENS_7_V5
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 277 ID_CUST_SENS_7_R6
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 278 ID_CUST_SENS_7_V6
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 279 ID_CUST_SENS_7_R7
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 280 ID_CUST_SENS_7_V7
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 281 ID_CUST_SENS_7_R8
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 282 ID_CUST_SENS_7_V8
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 283 ID_CUST_SENS_7_R9
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 284 ID_CUST_SENS_7_V9
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 285 ID_CUST_SENS_7_R10
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 286 ID_CUST_SENS_7_V10
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 287 ID_AN_IN_H_SENSOR
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 288 ID_ANY_ACTION
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 289 ID_ANY_THRESHOLD
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 290 ID_ANY_OC_EN
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 291 ID_CUST_SENS_8_R1
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 292 ID_CUST_SENS_8_V1
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 293 ID_CUST_SENS_8_R2
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 294 ID_CUST_SENS_8_V2
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 295 ID_CUST_SENS_8_R3
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 296 ID_CUST_SENS_8_V3
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 297 ID_CUST_SENS_8_R4
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 298 ID_CUST_SENS_8_V4
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 299 ID_CUST_SENS_8_R5
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 300 ID_CUST_SENS_8_V5
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 301 ID_CUST_SENS_8_R6
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 302 ID_CUST_SENS_8_V6
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 303 ID_CUST_SENS_8_R7
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 304 ID_CUST_SENS_8_V7
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 305 ID_CUST_SENS_8_R8
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 306 ID_CUST_SENS_8_V8
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 307 ID_CUST_SENS_8_R9
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 308 ID_CUST_SENS_8_V9
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 309 ID_CUST_SENS_8_R10
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 310 ID_CUST_SENS_8_V10
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 311 ID_AN_IN_I_SENSOR
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 312 ID_ANZ_ACTION
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 313 ID_ANZ_THRESHOLD
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 314 ID_ANZ_OC_EN
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 315 ID_CUST_SENS_9_R1
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 316 ID_CUST_SENS_9_V1
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 317 ID_CUST_SENS_9_R2
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 318 ID_CUST_SENS_9_V2
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 319 ID_CUST_SENS_9_R3
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 320 ID_CUST_SENS_9_V3
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 321 ID_CUST_SENS_9_R4
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 322 ID_CUST_SENS_9_V4
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 323 ID_CUST_SENS_9_R5
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 324 ID_CUST_SENS_9_V5
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 325 ID_CUST_SENS_9_R6
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 326 ID_CUST_SENS_9_V6
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 327 ID_CUST_SENS_9_R7
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 328 ID_CUST_SENS_9_V7
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 329 ID_CUST_SENS_9_R8
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 330 ID_CUST_SENS_9_V8
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 331 ID_CUST_SENS_9_R9
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 332 ID_CUST_SENS_9_V9
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 333 ID_CUST_SENS_9_R10
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 334 ID_CUST_SENS_9_V10
        {0, 0, 0, 54, 1, 1, 0, 0, 0, 0, 0},                ' 335 ID_DIG_OUT_A_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0},                 ' 336 ID_DIG_OUT_A_POLARITY
        {0, 0, 0, 54, 1, 1, 0, 0, 0, 0, 0},                ' 337 ID_DIG_OUT_B_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0},                 ' 338 ID_DIG_OUT_B_POLARITY
        {0, 0, 0, 54, 1, 1, 0, 0, 0, 0, 0},                ' 339 ID_DIG_OUT_C_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0},                 ' 340 ID_DIG_OUT_C_POLARITY
        {0, 0, 0, 54, 1, 1, 0, 0, 0, 0, 0},                ' 341 ID_DIG_OUT_D_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0},                 ' 342 ID_DIG_OUT_D_POLARITY
        {0, 0, 0, 54, 1, 1, 0, 0, 0, 0, 0},                ' 343 ID_DIG_OUT_E_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0},                 ' 344 ID_DIG_OUT_E_POLARITY
        {0, 0, 0, 54, 1, 1, 0, 0, 0, 0, 0},                ' 345 ID_DIG_OUT_F_SOURCE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0},                 ' 346 ID_DIG_OUT_F_POLARITY
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 347 ID_DIG_OUT_G_SOURCE
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 348 ID_DIG_OUT_G_POLARITY
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 349 ID_DIG_OUT_H_SOURCE
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 350 ID_DIG_OUT_H_POLARITY
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 351 ID_DIG_OUT_I_SOURCE
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 352 ID_DIG_OUT_I_POLARITY
        {5, 5, 0, 15, 1, 1, 0, 0, 0, 0, 0},                ' 353 ID_TMR_OF_CRANKING
        {5, 5, 0, 60, 1, 1, 0, 0, 0, 0, 0},                ' 354 ID_TMR_OF_CRANK_REST
        {10, 10, 0, 60, 1, 1, 0, 0, 0, 0, 0},              ' 355 ID_TMR_OF_MON_ON
        {2, 2, 0, 30, 1, 1, 0, 0, 0, 0, 0},                ' 356 ID_MON_COUNT_MAINS
        {3, 3, 0, 30, 1, 1, 0, 0, 0, 0, 0},                ' 357 ID_MON_COUNT_DG
        {3, 3, 0, 30, 1, 1, 0, 0, 0, 0, 0},                ' 358 ID_TMR_OF_START
        {5, 5, 0, 600, 1, 1, 0, 0, 0, 0, 0},               ' 359 ID_TMR_OF_RETURN
        {5, 5, 0, 300, 1, 1, 0, 0, 0, 0, 0},               ' 360 ID_TMR_OF_COOLING
        {1, 1, 0, 120, 1, 1, 0, 0, 0, 0, 0},               ' 361 ID_TMR_OF_STOP_HOLD
        {30, 30, 0, 120, 1, 1, 0, 0, 0, 0, 0},             ' 362 ID_TMR_OF_FAIL_TO_STOP
        {1, 1, 0, 60, 1, 1, 0, 0, 0, 0, 0},                ' 363 ID_TMR_OF_TRANSFER
        {30, 30, 0, 1800, 1, 1, 0, 0, 0, 0, 0},            ' 364 ID_TMR_OF_POWER_SAVE
        {3, 3, 0, 1800, 1, 1, 0, 0, 0, 0, 0},              ' 365 ID_TMR_OF_PAGE
        {60, 60, 5, 1800, 1, 1, 0, 0, 0, 0, 0},            ' 366 ID_TMR_OF_DEEP_SLEEP
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0},                 ' 367 ID_ALT_TYPE
        {1, 1, 0, 3, 1, 1, 0, 0, 0, 0, 0},                 ' 368 ID_ALT_POLES
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0},                 ' 369 ID_ALT_SYS
        {200, 200, 90, 250, 1, 1, 0, 0, 0, 0, 0},          ' 370 ID_ALT_LOADING_VOLT
        {45, 45, 40, 65, 1, 1, 0, 0, 0, 0, 0},             ' 371 ID_ALT_LOADING_FREQ
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0},                 ' 372 ID_DG_PHASE_SEQUENCE
        {0, 0, 0, 2, 1, 1, 0, 0, 0, 0, 0},                 ' 373 ID_DG_PHASE_ROT_ACTION
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0},                 ' 374 ID_UV_SHUT_EN
        {150, 150, 0, 400, 1, 1, 0, 0, 0, 0, 0},           ' 375 ID_UV_SHUT_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0},                 ' 376 ID_UV_WARN_EN
        {180, 180, 0, 400, 1, 1, 0, 0, 0, 0, 0},           ' 377 ID_UV_WARN_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0},                 ' 378 ID_OV_SHUT_EN
        {260, 260, 0, 800, 1, 1, 0, 0, 0, 0, 0},           ' 379 ID_OV_SHUT_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0},                 ' 380 ID_OV_WARN_EN
        {250, 250, 0, 800, 1, 1, 0, 0, 0, 0, 0},           ' 381 ID_OV_WARN_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0},                 ' 382 ID_UF_SHUT_EN
        {40, 40, 0, 60, 1, 1, 0, 0, 0, 0, 0},              ' 383 ID_UF_SHUT_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0},                 ' 384 ID_UF_WARN_EN
        {45, 45, 0, 60, 1, 1, 0, 0, 0, 0, 0},              ' 385 ID_UF_WARN_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0},                 ' 386 ID_OF_SHUT_EN
        {60, 60, 25, 70, 1, 1, 0, 0, 0, 0, 0},             ' 387 ID_OF_SHUT_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0},                 ' 388 ID_OF_WARN_EN
        {55, 55, 25, 70, 1, 1, 0, 0, 0, 0, 0},             ' 389 ID_OF_WARN_THRESHOLD
        {200, 200, 0, 8000, 1, 1, 0, 0, 0, 0, 0},          ' 390 ID_CM_CR_PRIM
        {66, 66, 0, 8000, 1, 1, 0, 0, 0, 0, 0},            ' 391 ID_CM_OC_RATING
        {120, 120, 50, 130, 1, 1, 0, 0, 0, 0, 0},          ' 392 ID_CM_OC_THRESHOLD
        {5, 5, 0, 600, 1, 1, 0, 0, 0, 0, 0},               ' 393 ID_CM_OC_DELAY
        {2, 2, 0, 3, 1, 1, 0, 0, 0, 0, 0},                 ' 394 ID_CM_OC_ACTION
        {0, 0, 0, 3, 1, 1, 0, 0, 0, 0, 0},                 ' 395 ID_CM_UNBALANCE_ACTION
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 396 ID_CM_UNBALANCE_TH
        {0, 0, 0, 600, 1, 1, 0, 0, 0, 0, 0},               ' 397 ID_CM_UNBALANCE_DELAY
        {12, 12, 0, 800, 1, 1, 0, 0, 0, 0, 0},             ' 398 ID_LM_RATING
        {110, 110, 50, 130, 1, 1, 0, 0, 0, 0, 0},          ' 399 ID_LM_THRESHOLD
        {30, 30, 0, 600, 1, 1, 0, 0, 0, 0, 0},             ' 400 ID_LM_DELAY
        {2, 2, 0, 2, 1, 1, 0, 0, 0, 0, 0},                 ' 401 ID_LM_ACTION
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 402 ID_LOAD_SHARING
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 403 ID_LOAD_FAIL_TO_SYNC
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 404 ID_LOAD_SHARING_ACTION
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0},                 ' 405 ID_MAINS_MON_ON
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0},                 ' 406 ID_MAINS_SYSTEM
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0},                 ' 407 ID_MAINS_PHASE_SEQUENCE
        {0, 0, 0, 2, 1, 1, 0, 0, 0, 0, 0},                 ' 408 ID_MAINS_PHASE_ROT_ACTION
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0},                 ' 409 ID_MAINS_UV_EN
        {0, 0, 0, 398, 1, 1, 0, 0, 0, 0, 0},               ' 410 ID_MAINS_UV_TRIP_THRESH
        {2, 2, 2, 400, 1, 1, 0, 0, 0, 0, 0},               ' 411 ID_MAINS_UV_RETURN_THRESH
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0},                 ' 412 ID_MAINS_OV_EN
        {102, 102, 102, 800, 1, 1, 0, 0, 0, 0, 0},         ' 413 ID_MAINS_OV_TRIP_THRESH
        {100, 100, 100, 798, 1, 1, 0, 0, 0, 0, 0},         ' 414 ID_MAINS_OV_RETURN_THRESH
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0},                 ' 415 ID_MAINS_UF_EN
        {0, 0, 0, 67, 1, 1, 0, 0, 0, 0, 0},                ' 416 ID_MAINS_UF_TRIP_THRESH
        {1, 1, 1, 68, 1, 1, 0, 0, 0, 0, 0},                ' 417 ID_MAINS_UF_RETURN_THRESH
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0},                 ' 418 ID_MAINS_OF_EN
        {3, 3, 3, 70, 1, 1, 0, 0, 0, 0, 0},                ' 419 ID_MAINS_OF_TRIP_THRESH
        {2, 2, 2, 69, 1, 1, 0, 0, 0, 0, 0},                ' 420 ID_MAINS_OF_RETURN_THRESH
        {3, 3, 1, 9, 1, 1, 0, 0, 0, 0, 0},                 ' 421 ID_START_ATTEMPTS
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0},                 ' 422 ID_START_USE_LOP
        {40, 40, 5, 50, 1, 10, 0, 0, 0, 0, 0},             ' 423 ID_START_LOP_THRESHOLD
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0},                 ' 424 ID_START_LOP_AT_CRANK
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0},                 ' 425 ID_START_USE_LLOP
        {15, 15, 0, 30, 1, 10, 0, 0, 0, 0, 0},             ' 426 ID_START_LLOP_DELAY
        {20, 20, 0, 30, 1, 1, 0, 0, 0, 0, 0},              ' 427 ID_START_DISCONN_FREQ
        {600, 600, 0, 1300, 1, 1, 0, 0, 0, 0, 0},          ' 428 ID_START_DISCONN_RPM
        {1, 1, 0, 2, 1, 1, 0, 0, 0, 0, 0},                 ' 429 ID_USE_MPU
        {110, 110, 0, 300, 1, 1, 0, 0, 0, 0, 0},           ' 430 ID_MPU_TEETH
        {110, 110, 0, 500, 1, 1, 0, 0, 0, 0, 0},           ' 431 ID_WPOINT_FACTOR
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0},                 ' 432 ID_US_EN
        {1400, 1400, 0, 3600, 1, 1, 0, 0, 0, 0, 0},        ' 433 ID_US_THRESHOLD
        {3, 3, 0, 60, 1, 1, 0, 0, 0, 0, 0},                ' 434 ID_US_DELAY
        {1600, 1600, 1000, 4000, 1, 1, 0, 0, 0, 0, 0},     ' 435 ID_OS_THRESHOLD
        {3, 3, 0, 20, 1, 1, 0, 0, 0, 0, 0},                ' 436 ID_OS_DELAY
        {1, 1, 0, 2, 1, 1, 0, 0, 0, 0, 0},                 ' 437 ID_LOW_VBAT_ACTION
        {90, 90, 0, 320, 1, 10, 0, 0, 0, 0, 0},            ' 438 ID_LOW_VBAT_THRESHOLD
        {30, 30, 0, 1800, 1, 1, 0, 0, 0, 0, 0},            ' 439 ID_LOW_VBAT_DELAY
        {1, 1, 0, 2, 1, 1, 0, 0, 0, 0, 0},                 ' 440 ID_HIGH_VBAT_ACTION
        {180, 180, 80, 400, 1, 10, 0, 0, 0, 0, 0},         ' 441 ID_HIGH_VBAT_THRESHOLD
        {10, 10, 0, 1800, 1, 1, 0, 0, 0, 0, 0},            ' 442 ID_HIGH_VBAT_DELAY
        {0, 0, 0, 2, 1, 1, 0, 0, 0, 0, 0},                 ' 443 ID_CA_ACTION
        {100, 100, 0, 120, 1, 10, 0, 0, 0, 0, 0},          ' 444 ID_CA_THRESHOLD
        {20, 20, 0, 60, 1, 1, 0, 0, 0, 0, 0},              ' 445 ID_CA_DELAY
        {10, 10, 2, 900, 1, 1, 0, 0, 0, 0, 0},             ' 446 ID_PH_TIMER
        {1, 1, 0, 1, 1, 1, 0, 0, 0, 0, 0},                 ' 447 ID_PH_TEMP_EN
        {50, 50, 20, 60, 1, 1, 0, 0, 0, 0, 0},             ' 448 ID_PH_TEMP_VALUE
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0},                 ' 449 ID_MAINT_OIL_ACTION
        {100, 100, 100, 65000, 10, 1, 0, 0, 0, 0, 0},      ' 450 ID_MAINT_OIL_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0},                 ' 451 ID_MAINT_AIR_ACTION
        {100, 100, 100, 65000, 10, 1, 0, 0, 0, 0, 0},      ' 452 ID_MAINT_AIR_THRESHOLD
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0},                 ' 453 ID_MAINT_FUEL_ACTION
        {100, 100, 100, 65000, 10, 1, 0, 0, 0, 0, 0},      ' 454 ID_MAINT_FUEL_THRESHOLD
        {4, 4, 1, 10, 1, 1, 0, 0, 0, 0, 0},                ' 455 ID_EGOV_ACT_SPEED
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0},                 ' 456 ID_EGOV_DIR
        {0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0},                 ' 457 ID_EGOV_GOV_MODE
        {0, 0, 0, 2, 1, 1, 0, 0, 0, 0, 0},                 ' 458 ID_EGOV_SET_POINT_SELECTION
        {500, 500, 500, 3000, 10, 1, 0, 0, 0, 0, 0},       ' 459 ID_EGOV_GOV_LIMIT_LOW
        {500, 500, 500, 4000, 10, 1, 0, 0, 0, 0, 0},       ' 460 ID_EGOV_GOV_LIMIT_HIGH
        {50, 50, 50, 5000, 1, 1, 0, 0, 0, 0, 0},           ' 461 ID_EGOV_CRANK_BOOST
        {0, 0, 0, 4, 1, 1, 0, 0, 0, 0, 0},                 ' 462 ID_EGOV_PERCENT_DROOP
        {1500, 1500, 500, 4000, 10, 1, 0, 0, 0, 0, 0},     ' 463 ID_EGOV_GEN_SET_SPEED
        {25, 25, 0, 1000, 1, 1, 0, 0, 0, 0, 0},            ' 464 ID_EGOV_GEN_KP
        {100, 100, 0, 2000, 1, 1, 0, 0, 0, 0, 0},          ' 465 ID_EGOV_GEN_KI
        {0, 0, 0, 1000, 1, 1, 0, 0, 0, 0, 0},              ' 466 ID_EGOV_GEN_KD
        {30, 30, 0, 1000, 1, 1, 0, 0, 0, 0, 0},            ' 467 ID_EGOV_GEN_DITHER
        {0, 0, 0, 1000, 1, 100, 0, 0, 0, 0, 0},            ' 468 ID_EGOV_GEN_GAIN_SCHEDULE
        {0, 0, 0, 1000, 1, 1, 0, 0, 0, 0, 0},              ' 469 ID_EGOV_GEN_LOADING_FAC
        {0, 0, 0, 1000, 1, 1, 0, 0, 0, 0, 0},              ' 470 ID_EGOV_GEN_UNLOADING_FAC
        {1500, 1500, 500, 4000, 10, 1, 0, 0, 0, 0, 0},     ' 471 ID_EGOV_ENG_SET_SPEED
        {25, 25, 0, 1000, 1, 1, 0, 0, 0, 0, 0},            ' 472 ID_EGOV_ENG_KP
        {100, 100, 0, 2000, 1, 1, 0, 0, 0, 0, 0},          ' 473 ID_EGOV_ENG_KI
        {0, 0, 0, 1000, 1, 1, 0, 0, 0, 0, 0},              ' 474 ID_EGOV_ENG_KD
        {30, 30, 0, 1000, 1, 1, 0, 0, 0, 0, 0},            ' 475 ID_EGOV_ENG_DITHER
        {0, 0, 0, 1000, 1, 100, 0, 0, 0, 0, 0},            ' 476 ID_EGOV_ENG_GAIN_SCHEDULE
        {0, 0, 0, 1000, 1, 1, 0, 0, 0, 0, 0},              ' 477 ID_EGOV_ENG_LOADING_FAC
        {0, 0, 0, 1000, 1, 1, 0, 0, 0, 0, 0},              ' 478 ID_EGOV_ENG_UNLOADING_FAC
        {0, 0, 0, 1800, 1, 1, 0, 0, 0, 0, 0},              ' 479 ID_EGR_INIT_OFF_TIME
        {1, 1, 1, 500, 10, 1, 0, 0, 0, 0, 0},              ' 480 ID_EGR_TRANSIENT_RATE
        {0, 0, 0, 1800, 1, 1, 0, 0, 0, 0, 0},              ' 481 ID_EGR_TRANSIENT_OFF_TIME
        {0, 0, 0, 400, 1, 1, 0, 0, 0, 0, 0},               ' 482 ID_EGR_LOAD_CUTOFF_LOW
        {0, 0, 0, 400, 1, 1, 0, 0, 0, 0, 0},               ' 483 ID_EGR_LOAD_CUTOFF_HIGH
        {0, 0, 0, 400, 1, 1, 0, 0, 0, 0, 0},               ' 484 ID_EGR_TEMP_CUTOFF
        {86, 86, 0, 255, 1, 1, 0, 0, 0, 0, 0},             ' 485 ID_ENG_CH0
        {51, 51, 0, 255, 1, 1, 0, 0, 0, 0, 0},             ' 486 ID_ENG_CH1
        {80, 80, 0, 255, 1, 1, 0, 0, 0, 0, 0},             ' 487 ID_ENG_CH2
        {49, 49, 0, 255, 1, 1, 0, 0, 0, 0, 0},             ' 488 ID_ENG_CH3
        {49, 49, 0, 255, 1, 1, 0, 0, 0, 0, 0},             ' 489 ID_ENG_CH4
        {65, 65, 0, 255, 1, 1, 0, 0, 0, 0, 0},             ' 490 ID_ENG_CH5
        {67, 67, 0, 255, 1, 1, 0, 0, 0, 0, 0},             ' 491 ID_ENG_CH6
        {57, 57, 0, 255, 1, 1, 0, 0, 0, 0, 0},             ' 492 ID_ENG_CH7
        {52, 52, 0, 255, 1, 1, 0, 0, 0, 0, 0},             ' 493 ID_ENG_CH8
        {49, 49, 0, 255, 1, 1, 0, 0, 0, 0, 0},             ' 494 ID_ENG_CH9
        {54, 54, 0, 255, 1, 1, 0, 0, 0, 0, 0},             ' 495 ID_ENG_CH10
        {0, 0, 0, 255, 1, 1, 0, 0, 0, 0, 0},               ' 496 ID_ENG_CH11
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 497 ID_PIN_1_CH0
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 498 ID_PIN_1_CH1
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 499 ID_PIN_1_CH2
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 500 ID_PIN_1_CH3
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 501 ID_PIN_2_CH0
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 502 ID_PIN_2_CH1
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 503 ID_PIN_2_CH2
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 504 ID_PIN_2_CH3
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 505 ID_PIN_3_CH0
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 506 ID_PIN_3_CH1
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 507 ID_PIN_3_CH2
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0},                 ' 508 ID_PIN_3_CH3
        {0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0}}                 ' 509 ID_ACTIVE_PROFILE

#End Region
End Class
