Partial Module M_GC1211_R5_1212_R3vb

    ''' <summary>Event id texts of set 113 (GC1211 R5.0/GC1212 R3.0): the codes of Event_descrition_1_1.</summary>
    Friend EventArray_GC1121_R5_GC1212_R3() As String = {"No Alarm", "Low Oil Pressure", "Fuel level",
        "High Water Temp", "Radiator Water Level", "Over Speed", "Under Speed", "Over Volt", "Under Volt",
        "Over Frequency", "Under Frequency", "Emergency Stop", "Charge Fail", "Battery Over Volt",
        "Battery Under Volt", "Over Current", "Air Filt Maintainance", "Oil Filt Maintainance",
        "Diesel Filt Maintainance", "Over Load", "Auxilary Input A", "Auxilary Input B", "Auxilary Input C",
        "Auxilary Input D", "Auxilary Input E", "Auxilary Input F", "Auxilary Input G", "Fail To Stop", "Fuel Theft",
        "Phase Rotation", "MPU Loss", "Fail To Start", "Oil Pressure Ckt Open", "Engine Temp Ckt Open",
        "Unbalanced Load", "Engine Start", "Engine Stop", "Auxilary Input H", "Auxilary Analog Input",
        "Mains Under Volt", "Mains Over Volt", "Mains Under Frequency", "Mains Over Frequency",
        "Mains Phase Rotation", "DG Phase Rotation"}

    ''' <summary>
    ''' Parameter table of GC1211 (R5.0)/GC1212 (R3.0) (set 113): one row per ID_CALIB_DATA_GC1212_GC1211 member, columns as in
    ''' ID_CALIB_COLUMNS (value, display value, min, max, increment, scale, unit, levels 0-2, password
    ''' level). Value rows hold the defaults of the set's default table, raw (times the scale).
    ''' </summary>
    Public ParameterArray_GC1211_R5_GC1212_R3(ID_CALIB_DATA_GC1212_GC1211.ID_CALIB_PARAM_LAST - 1, myDefinitions.ID_CALIB_COLUMNS.ID_CALIB_COL_LAST - 1) As Integer
End Module
