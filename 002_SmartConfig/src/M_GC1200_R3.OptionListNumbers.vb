Partial Module M_GC1200_R3

    ''' <summary>
    ''' Numbers of the option lists (MyFunctions.GetStringFromInteger / GetIntegerFromString tables) that
    ''' this model's functions name; each is the number the model's other functions, or its sibling
    ''' revisions, use with the same control.
    ''' </summary>
    Private Const Enum_M_as_B_mode As Integer = 182
    Private Const Enum_OC_CT_location As Integer = 169
    Private Const Enum_acsystem_1_phase_3_phase As Integer = 194
    Private Const Enum_actapp As Integer = 201
    Private Const Enum_actdir As Integer = 171
    Private Const Enum_analog_sensor_type As Integer = 70
    Private Const Enum_analog_sensor_type_analog_only As Integer = 71
    Private Const Enum_analog_sensor_type_lop As Integer = 72
    Private Const Enum_baudrate_mode As Integer = 184
    Private Const Enum_digital_input_source As Integer = 3
    Private Const Enum_do_values As Integer = 93
    Private Const Enum_enginespeed As Integer = 175
    Private Const Enum_fault_action As Integer = 157
    Private Const Enum_fault_activation As Integer = 55
    Private Const Enum_level_sensor_type As Integer = 167
    Private Const Enum_lowspeed As Integer = 202
    Private Const Enum_mains_fault_action As Integer = 157
    Private Const Enum_maintenance_action As Integer = 155
    Private Const Enum_occurence_mode As Integer = 200
    Private Const Enum_parity_mode As Integer = 198
    Private Const Enum_power_up_mode As Integer = 193
    Private Const Enum_sensor_type As Integer = 166
    Private Const Enum_start_fail_action As Integer = 153
    Private Const Enum_warning_action As Integer = 154
    Private Const Enum_weekday As Integer = 199
    Private Const Enum_yes_no_logic As Integer = 204

End Module
