Partial Module M_SGC421__R2

    ''' <summary>
    ''' Numbers of the option lists (MyFunctions.GetStringFromInteger / GetIntegerFromString tables) that
    ''' this model's functions name; each is the number the model's other functions, or its sibling
    ''' revisions, use with the same control.
    ''' </summary>
    Friend Const Profile10_args_Sensor As Integer = 65
    Friend Const Profile11_args_Sensor As Integer = 67
    Friend Const Profile13_args_Sensor As Integer = 68
    Friend Const Profile14_args_Sensor As Integer = 76
    Friend Const ProfileCBaudrate As Integer = 184
    Friend Const ProfileChoice As Integer = 178
    Friend Const ProfileCtLocation As Integer = 169
    Friend Const ProfileCummType As Integer = 182
    Friend Const ProfileFanCurrentAnalogInput As Integer = 205
    Friend Const ProfileFuelLvlSens As Integer = 204
    Friend Const ProfileGCPanelLanguage As Integer = 149
    Friend Const ProfileGCPanelNumeral_R2 As Integer = 47
    Friend Const ProfileMainsFitsStrings As Integer = 156
    Friend Const ProfileOutputFunctions As Integer = 144
    Friend Const ProfilePMG_control_Eco_Control As Integer = 187
    Friend Const ProfilePMG_control_Elect_governor As Integer = 202
    Friend Const ProfileStringOutputPolarity As Integer = 167
    Friend Const ProfileStringPowerFactor As Integer = 172
    Friend Const ProfileSystemSetup_enumeration As Integer = 194
    Friend Const Profile_Configurable_Control_Functions As Integer = 155
    Friend Const Profile_Inputs_Actions As Integer = 157
    Friend Const Profile_Inputs_active As Integer = 55
    Friend Const Profile_J1939_ControllerStrings As Integer = 211
    Friend Const Profile_Polarity As Integer = 166
    Friend Const Profile_SP_Enumeration As Integer = 198
    Friend Const SDOS_Sensor_enumeration As Integer = 73
    Friend Const SHSA_Shutdown_w_alarm_enumeration As Integer = 203
    Friend Const SpeedBias_4adaptations As Integer = 74
    Friend Const shared_CommonSensor As Integer = 63

End Module
