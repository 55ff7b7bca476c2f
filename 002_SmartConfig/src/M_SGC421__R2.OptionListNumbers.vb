Partial Module M_SGC421__R2

    ''' <summary>
    ''' Numbers of the option lists (MyFunctions.GetStringFromInteger / GetIntegerFromString tables) that
    ''' this model's functions name; each is the number the model's other functions, or its sibling
    ''' revisions, use with the same control.
    ''' </summary>
    Private Const Profile10_args_Sensor As Integer = 65
    ''' <summary>
    ''' PrepareDatatable_SGC421_R2 passes the literal 67, not this name, when it decodes index 106,
    ''' so changing the value here does not change that lookup.
    ''' </summary>
    Private Const Profile11_args_Sensor As Integer = 67
    Private Const Profile13_args_Sensor As Integer = 68
    ''' <summary>
    ''' The same number, written there as the literal 76, decodes index 168 into row 181, and that
    ''' row's text then picks how rows 199 to 218 are scaled.
    ''' </summary>
    Private Const Profile14_args_Sensor As Integer = 76
    ''' <summary>
    ''' List 184 decodes index 10 into row 11.
    ''' </summary>
    Private Const ProfileCBaudrate As Integer = 184
    Private Const ProfileChoice As Integer = 178
    Private Const ProfileCtLocation As Integer = 169
    Private Const ProfileCummType As Integer = 182
    Private Const ProfileFanCurrentAnalogInput As Integer = 205
    Private Const ProfileFuelLvlSens As Integer = 204
    Private Const ProfileGCPanelLanguage As Integer = 149
    ''' <summary>
    ''' Every "Dropdownlist" row in PrepareDatatable_SGC421_R2 is decoded with list 47.
    ''' </summary>
    Private Const ProfileGCPanelNumeral_R2 As Integer = 47
    Private Const ProfileMainsFitsStrings As Integer = 156
    Private Const ProfileOutputFunctions As Integer = 144
    Private Const ProfilePMG_control_Eco_Control As Integer = 187
    Private Const ProfilePMG_control_Elect_governor As Integer = 202
    Private Const ProfileStringOutputPolarity As Integer = 167
    Private Const ProfileStringPowerFactor As Integer = 172
    Private Const ProfileSystemSetup_enumeration As Integer = 194
    Private Const Profile_Configurable_Control_Functions As Integer = 155
    Private Const Profile_Inputs_Actions As Integer = 157
    Private Const Profile_Inputs_active As Integer = 55
    ''' <summary>
    ''' List 211 decodes index 431 into row 452.
    ''' </summary>
    Private Const Profile_J1939_ControllerStrings As Integer = 211
    Private Const Profile_Polarity As Integer = 166
    Private Const Profile_SP_Enumeration As Integer = 198
    Private Const SDOS_Sensor_enumeration As Integer = 73
    ''' <summary>
    ''' PrepareDatatable_SGC421_R2 uses 203 for each "Enable High shutdown delay" row.
    ''' </summary>
    Private Const SHSA_Shutdown_w_alarm_enumeration As Integer = 203
    Private Const SpeedBias_4adaptations As Integer = 74
    ''' <summary>
    ''' List 63 decodes index 204, which goes to row 219.
    ''' </summary>
    Private Const shared_CommonSensor As Integer = 63

End Module
