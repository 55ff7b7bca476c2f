Partial Public Class myDefinitions

    Public Shared Parameter_array(ID_CALIB_DATA.ID_CALIB_PARAM_LAST - 1, ID_CALIB_COLUMNS.ID_CALIB_COL_LAST - 1) As Integer
    Public Shared Parameter_array_1_01(ID_CALIB_DATA_1_01.ID_CALIB_PARAM_LAST - 1, ID_CALIB_COLUMNS.ID_CALIB_COL_LAST - 1) As Integer
    Public Shared Parameter_array_1_1(ID_CALIB_DATA_1_1.ID_CALIB_PARAM_LAST - 1, ID_CALIB_COLUMNS.ID_CALIB_COL_LAST - 1) As Integer
    Public Shared Parameter_array_1_2(ID_CALIB_DATA_1_2.ID_CALIB_PARAM_LAST - 1, ID_CALIB_COLUMNS.ID_CALIB_COL_LAST - 1) As Integer
    Public Shared Parameter_array_1_4(ID_CALIB_DATA_1_4.ID_CALIB_PARAM_LAST - 1, ID_CALIB_COLUMNS.ID_CALIB_COL_LAST - 1) As Integer
    Public Shared Parameter_array_1_5(ID_CALIB_DATA_1_5.ID_CALIB_PARAM_LAST - 1, ID_CALIB_COLUMNS.ID_CALIB_COL_LAST - 1) As Integer
    Public Shared Parameter_array_1_6(ID_CALIB_DATA_1_6.ID_CALIB_PARAM_LAST - 1, ID_CALIB_COLUMNS.ID_CALIB_COL_LAST - 1) As Integer
    Public Shared Parameter_array_2_4(ID_CALIB_DATA_2_4.ID_CALIB_PARAM_LAST - 1, ID_CALIB_COLUMNS.ID_CALIB_COL_LAST - 1) As Integer

    Public Shared Source() As String = {""}
    Public Shared Source1_2() As String = {""}
    Public Shared Source1_4() As String = {""}
    Public Shared Source1_5() As String = {""}
    Public Shared Activation_Choices() As String = {""}
    Public Shared Sensor_Selection4() As String = {""}
    Public Shared Sensor_Selection5() As String = {""}
    Public Shared Sensor_Selection6() As String = {""}
    Public Shared Sensor_Selection7() As String = {""}
    Public Shared Sensor_Selection8() As String = {""}
    Public Shared Sensor_Selection9() As String = {""}
    Public Shared AnInpPolarity() As String = {""}
    Public Shared Output_Source() As String = {""}
    Public Shared Output_Source1_1() As String = {""}
    Public Shared Output_Source1_2() As String = {""}
    Public Shared Output_Source1_4() As String = {""}
    Public Shared Output_Source1_5() As String = {""}
    Public Shared AC_System() As String = {""}
    Public Shared Variable_Speed() As String = {""}
    Public Shared Languages() As String = {""}
    Public Shared Enable() As String = {""}
    Public Shared Warning1() As String = {""}
    Public Shared Warning2() As String = {""}
    Public Shared Warning3() As String = {""}
    Public Shared Warning4() As String = {""}
    Public Shared Warning5() As String = {""}
    Public Shared Warning6() As String = {""}
    Public Shared Activation_type() As String = {""}
    Public Shared Active_state() As String = {""}
    Public Shared Yes_No() As String = {""}
    Public Shared CT_Location() As String = {""}
    Public Shared Start_Mode() As String = {""}
    Public Shared Direction() As String = {""}
    Public Shared Off_On_tabel() As String = {""}
    Public Shared Engine_Speed_Sense() As String = {""}
    Public Shared Engine_Speed_SenseEG() As String = {""}
    Public Shared Communication_Mode() As String = {""}
    Public Shared MB_Baudrate() As String = {""}
    Public Shared Gov_Modes() As String = {""}
    Public Shared Gov_Modes_1_2() As String = {""}
    Public Shared EG_Gov_Mode() As String = {""}
    Public Shared Gov_Modes_Universal() As String = {""}
    Public Shared Set_Point_Selection() As String = {""}
    Public Shared Power_On_Modes_1_2() As String = {""}
    Public Shared AC_System_1_2() As String = {""}
    Public Shared StartSeq() As String = {""}
    Public Shared Set_Point_SelectionEG() As String = {""}
    Public Shared Parity_Bit() As String = {""}
    Public Shared Week_Days() As String = {""}
    Public Shared Scheduler_Occurance() As String = {""}

    Public Shared Aux_Inputs_Strings() As String = {"                    ", "                    ", "                    ", "                    ", "                    ", "                    ", "                    ", "                    ", "                    ", "                    "}
    Public Shared Event_Type() As String = {""}
    Public Shared Event_descrition_1_0() As String = {""}
    Public Shared Event_descrition_1_1() As String = {""}
End Class
