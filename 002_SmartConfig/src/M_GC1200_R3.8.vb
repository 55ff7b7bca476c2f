Partial Module M_GC1200_R3

    ''' <summary>
    ''' Numbers of the option lists (MyFunctions.GetStringFromInteger / GetIntegerFromString tables) that
    ''' this model's functions name; each is the number the model's other functions, or its sibling
    ''' revisions, use with the same control.
    ''' </summary>
    Friend Const Enum_M_as_B_mode As Integer = 182
    Friend Const Enum_OC_CT_location As Integer = 169
    Friend Const Enum_acsystem_1_phase_3_phase As Integer = 194
    Friend Const Enum_actapp As Integer = 201
    Friend Const Enum_actdir As Integer = 171
    Friend Const Enum_analog_sensor_type As Integer = 70
    Friend Const Enum_analog_sensor_type_analog_only As Integer = 71
    Friend Const Enum_analog_sensor_type_lop As Integer = 72
    Friend Const Enum_baudrate_mode As Integer = 184
    Friend Const Enum_digital_input_source As Integer = 3
    Friend Const Enum_do_values As Integer = 93
    Friend Const Enum_enginespeed As Integer = 175
    Friend Const Enum_fault_action As Integer = 157
    Friend Const Enum_fault_activation As Integer = 55
    Friend Const Enum_level_sensor_type As Integer = 167
    Friend Const Enum_lowspeed As Integer = 202
    Friend Const Enum_mains_fault_action As Integer = 157
    Friend Const Enum_maintenance_action As Integer = 155
    Friend Const Enum_occurence_mode As Integer = 200
    Friend Const Enum_parity_mode As Integer = 198
    Friend Const Enum_power_up_mode As Integer = 193
    Friend Const Enum_sensor_type As Integer = 166
    Friend Const Enum_start_fail_action As Integer = 153
    Friend Const Enum_warning_action As Integer = 154
    Friend Const Enum_weekday As Integer = 199
    Friend Const Enum_yes_no_logic As Integer = 204

End Module
