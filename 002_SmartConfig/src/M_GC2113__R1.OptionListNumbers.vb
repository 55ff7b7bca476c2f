Partial Module M_GC2113__R1

    ''' <summary>
    ''' Numbers of the option lists (MyFunctions.GetStringFromInteger / GetIntegerFromString tables) that
    ''' this model's functions name; each is the number the model's other functions, or its sibling
    ''' revisions, use with the same control.
    ''' </summary>
    Private Enum COMBO_BOXES_GC2113_R1
        INPUT_OUTPUT_MAPPING = 30
        ACTIVATION_CONFIG = 55
        S2_CODE = 63
        LOP_CURRENT_SELECT = 66
        SENSOR_CONN = 67
        ENGINE_TEMP_PRESSURE_SOURCE = 69
        S1_SENSOR_SELECTION = 75
        S4_SENSOR_SELECTION = 82
        S3_SENSOR_SELECTION = 83
        DIGITAL_OUTPUTS = 126
        DIGITAL_INPUTS_ACTION_WITHOUT_NO_ACTION = 153
        DIGITAL_INPUTS_ACTION_WITHOUT_NO_ACTION_AND_WARNING = 154
        ACTION_STATUS = 155
        WARNING_AND_SHUTDOWN = 156
        DIGITAL_INPUTS_ACTION = 159
        DIGITAL_INPUTS_ACTION_WITHOUT_NO_ACTION_AND_NOTIFICATION = 161
        OLPROT = 162
        GMSATB1_CONFIG = 164
        POLARITY = 166
        DIGITAL_OUTPUT_PATTERN = 167
        CT_LOCATION = 169
        ENGINE_SPEED_TYPE = 176
        COMMUNICATION_MODE = 182
        COMMONLY_USED_BAUDRATES_3_VALUES = 184
        POWER_ON_MODE = 193
        POLES_CONFIG = 194
        PARITY_CONFIG = 198
        AUX_2_THRESHOLD_TYPE = 203
    End Enum

End Module
