Imports SmartConnect.MODBUS_Function_codes
Imports SmartConnect.NLC_MODBUS_Map
Imports SmartConnect.RS232
Imports System.Windows.Forms.DataGridView


Partial Public Class myDefinitions
    ''' <summary>
    ''' Each member's value is that setting's fixed position in the settings file for one firmware
    ''' generation. The value, not the member name, locates the data. Inserting, removing or
    ''' reordering a member shifts every later position, so files written with the old numbering
    ''' would be read into the wrong settings. Appending above the highest value leaves existing
    ''' positions unchanged.
    ''' </summary>
    Public Enum ID_CONFIG_FILE_DATA_1_4
        ID_PROFILE_NAME = 0                 '  String(50)
        ID_POWER_ON_MODE = 1                '  Byte 1
        ID_POWER_ON_LAMP_TEST = 2           '  Byte 1
        ID_EXT_EVENT_LOG = 3                '  Byte: 1
        ID_FUEL_SAVER_MODE = 4              '  Byte: 1

        ID_CYCLIC_DG_MODE = 5               '  UInt16: 2
        ID_CYCLIC_START_WITH = 6            '  Byte: 1 
        ''' <summary>
        ''' Positions count settings, not bytes. These two UInt64 times take 7 and 8 even though
        ''' each is 8 bytes wide, so the size notes on the right never change the numbering.
        ''' </summary>
        ID_CYCLIC_DG_ON_TIME = 7            '  UInt64: 8
        ID_CYCLIC_DG_OFF_TIME = 8           '  UInt64: 8

        ID_CONTRAST = 9                     '  Byte: 1
        ID_POWER_SAVE_MODE = 10              '  Byte 1
        ID_COMM_MODE = 11                   '  Byte 1
        ID_MODBUS_SLAVE_ID = 12              '  Byte 1
        ID_MODBUS_BAUDRATE = 13             ' Byte 1

        ID_SERVER_PHONE = 14                '  String(23) + 7  
        ID_DEALER_PHONE = 15                '  String(23) + 7
        ID_OWNER_PHONE = 16                 '  String(23) + 7

        ID_PH_1_CH0 = 17                    '  String(32) + 7  
        ID_PH_1_CH1 = 18                    '  String(11) + 7  
        ID_PH_1_CH2 = 19                    '  String(14) + 7  
        ID_PH_1_CH3 = 20                    '  String(20) + 7  
        ID_PH_1_CH4 = 21                    '  String(24) + 7  
        ID_PH_1_CH5 = 22                    '  String(13) + 7  
        ID_PH_1_CH6 = 23                    '  String(19) + 7  
        ID_PH_1_CH7 = 24                    '  String(19) + 7  
        ID_PH_1_CH8 = 25                    '  String(19) + 7  
        ID_PH_1_CH9 = 26                    '  String(17) + 7  

        ID_PH_2_CH0 = 27                    '  String(32) + 7  
        ID_PH_2_CH1 = 28                    '  String(11) + 7  
        ID_PH_2_CH2 = 29                    '  String(14) + 7  
        ID_PH_2_CH3 = 30                    '  String(20) + 7  
        ID_PH_2_CH4 = 31                    '  String(24) + 7  
        ID_PH_2_CH5 = 32                    '  String(13) + 7  
        ID_PH_2_CH6 = 33                    '  String(19) + 7  
        ID_PH_2_CH7 = 34                    '  String(19) + 7  
        ID_PH_2_CH8 = 35                    '  String(19) + 7  
        ID_PH_2_CH9 = 36                    '  String(17) + 7

        ID_PH_3_CH0 = 37                    '  String(32) + 7  
        ID_PH_3_CH1 = 38                    '  String(11) + 7  
        ID_PH_3_CH2 = 39                    '  String(14) + 7  
        ID_PH_3_CH3 = 40                    '  String(20) + 7  
        ID_PH_3_CH4 = 41                    '  String(24) + 7  
        ID_PH_3_CH5 = 42                    '  String(13) + 7  
        ID_PH_3_CH6 = 43                    '  String(19) + 7  
        ID_PH_3_CH7 = 44                    '  String(19) + 7  
        ID_PH_3_CH8 = 45                    '  String(19) + 7  
        ID_PH_3_CH9 = 46                    '  String(17) + 7

        ID_DIG_IN_A_SOURCE = 47             ' Byte: 1 
        ID_DIG_IN_A_NAME = 48               ' String(17) + 7 
        ID_DIG_IN_A_POLARITY = 49           ' Byte: 1
        ID_DIG_IN_A_ACTION = 50             ' Byte: 1
        ID_DIG_IN_A_ACTIVATION = 51         ' Byte: 1 
        ID_DIG_IN_A_DELAY = 52              ' UInt16: 2

        ID_DIG_IN_B_SOURCE = 53             ' Byte: 1 
        ID_DIG_IN_B_NAME = 54               ' String(17) + 7 
        ID_DIG_IN_B_POLARITY = 55           ' Byte: 1
        ID_DIG_IN_B_ACTION = 56             ' Byte: 1
        ID_DIG_IN_B_ACTIVATION = 57         ' Byte: 1
        ID_DIG_IN_B_DELAY = 58              ' UInt16: 2

        ID_DIG_IN_C_SOURCE = 59             ' Byte: 1 
        ID_DIG_IN_C_NAME = 60               ' String(17) + 7 
        ID_DIG_IN_C_POLARITY = 61           ' Byte: 1
        ID_DIG_IN_C_ACTION = 62             ' Byte: 1
        ID_DIG_IN_C_ACTIVATION = 63         ' Byte: 1
        ID_DIG_IN_C_DELAY = 64              ' UInt16: 2
        ID_DIG_IN_D_SOURCE = 65             ' Byte: 1 
        ID_DIG_IN_D_NAME = 66               ' String(17) + 7 
        ID_DIG_IN_D_POLARITY = 67           ' Byte: 1
        ID_DIG_IN_D_ACTION = 68             ' Byte: 1
        ID_DIG_IN_D_ACTIVATION = 69         ' Byte: 1
        ID_DIG_IN_D_DELAY = 70              ' UInt16: 2

        ID_DIG_IN_E_SOURCE = 71             ' Byte: 1 
        ID_DIG_IN_E_NAME = 72               ' String(17) + 7 
        ID_DIG_IN_E_POLARITY = 73           ' Byte: 1
        ID_DIG_IN_E_ACTION = 74             ' Byte: 1
        ID_DIG_IN_E_ACTIVATION = 75         ' Byte: 1
        ID_DIG_IN_E_DELAY = 76              ' UInt16: 2


        ''' <summary>
        ''' Analog sensor selectors are interleaved with the digital input and protection blocks
        ''' rather than grouped, and the file keeps this order. For example, input F starts at 78,
        ''' one after ID_AN_IN_A_SENSOR.
        ''' </summary>
        ID_AN_IN_A_SENSOR = 77             ' Byte 1


        ID_DIG_IN_F_SOURCE = 78             ' Byte: 1 
        ID_DIG_IN_F_NAME = 79               ' String(17) + 7 
        ID_DIG_IN_F_POLARITY = 80           ' Byte: 1
        ID_DIG_IN_F_ACTION = 81             ' Byte: 1
        ID_DIG_IN_F_ACTIVATION = 82         ' Byte: 1
        ID_DIG_IN_F_DELAY = 83              ' UInt16: 2

        ID_LOP_ACTION = 84                  ' Byte 1
        ID_LOP_THRESHOLD = 85               ' UInt16: 2
        ID_LOP_OC_EN = 86                   ' Byte 1
        ' Oil sensor 1
        ID_CUST_SENS_1_R1 = 87              ' UInt16: 2
        ''' <summary>
        ''' Custom sensor 1 is ten R/V pairs starting at ID_CUST_SENS_1_R1 = 87, with R before V. So
        ''' Rn = 87 + 2 × (n - 1) and Vn = Rn + 1, for example R5 = 95 and V10 = 106, twenty
        ''' positions in all.
        ''' </summary>
        ID_CUST_SENS_1_V1 = 88              ' UInt16: 2
        ID_CUST_SENS_1_R2 = 89              ' UInt16: 2
        ID_CUST_SENS_1_V2 = 90              ' UInt16: 2
        ID_CUST_SENS_1_R3 = 91              ' UInt16: 2
        ID_CUST_SENS_1_V3 = 92              ' UInt16: 2
        ID_CUST_SENS_1_R4 = 93              ' UInt16: 2
        ID_CUST_SENS_1_V4 = 94              ' UInt16: 2
        ID_CUST_SENS_1_R5 = 95              ' UInt16: 2
        ID_CUST_SENS_1_V5 = 96              ' UInt16: 2
        ID_CUST_SENS_1_R6 = 97              ' UInt16: 2
        ID_CUST_SENS_1_V6 = 98              ' UInt16: 2
        ID_CUST_SENS_1_R7 = 99              ' UInt16: 2
        ID_CUST_SENS_1_V7 = 100             ' UInt16: 2
        ID_CUST_SENS_1_R8 = 101             ' UInt16: 2
        ID_CUST_SENS_1_V8 = 102             ' UInt16: 2
        ID_CUST_SENS_1_R9 = 103             ' UInt16: 2
        ID_CUST_SENS_1_V9 = 104             ' UInt16: 2
        ID_CUST_SENS_1_R10 = 105            ' UInt16: 2
        ID_CUST_SENS_1_V10 = 106            ' UInt16: 2


        ''' <summary>
        ''' The next analog selector follows directly on the last pair of sensor 1 (106 + 1 = 107).
        ''' </summary>
        ID_AN_IN_B_SENSOR = 107              ' Byte 1
        
        ID_DIG_IN_G_SOURCE = 108             ' Byte: 1 
        ID_DIG_IN_G_NAME = 109               ' String(17) + 7 
        ID_DIG_IN_G_POLARITY = 110           ' Byte: 1
        ID_DIG_IN_G_ACTION = 111             ' Byte: 1
        ID_DIG_IN_G_ACTIVATION = 112         ' Byte: 1
        ID_DIG_IN_G_DELAY = 113              ' UInt16: 2

        ID_ST_ACTION = 114                  ' Byte 1
        ID_ST_THRESHOLD = 115               ' UInt16: 2
        ID_ST_OC_EN = 116                   ' Byte 1
        ' Temp      sensor 2
        ID_CUST_SENS_2_R1 = 117             ' UInt16: 2
        ''' <summary>
        ''' Same R/V pattern from ID_CUST_SENS_2_R1 = 117, for example R3 = 117 + 4 = 121 and V10 =
        ''' 136.
        ''' </summary>
        ID_CUST_SENS_2_V1 = 118             ' UInt16: 2
        ID_CUST_SENS_2_R2 = 119             ' UInt16: 2
        ID_CUST_SENS_2_V2 = 120             ' UInt16: 2
        ID_CUST_SENS_2_R3 = 121             ' UInt16: 2
        ID_CUST_SENS_2_V3 = 122             ' UInt16: 2
        ID_CUST_SENS_2_R4 = 123             ' UInt16: 2
        ID_CUST_SENS_2_V4 = 124             ' UInt16: 2
        ID_CUST_SENS_2_R5 = 125             ' UInt16: 2
        ID_CUST_SENS_2_V5 = 126             ' UInt16: 2
        ID_CUST_SENS_2_R6 = 127             ' UInt16: 2
        ID_CUST_SENS_2_V6 = 128             ' UInt16: 2
        ID_CUST_SENS_2_R7 = 129             ' UInt16: 2
        ID_CUST_SENS_2_V7 = 130             ' UInt16: 2
        ID_CUST_SENS_2_R8 = 131             ' UInt16: 2
        ID_CUST_SENS_2_V8 = 132             ' UInt16: 2
        ID_CUST_SENS_2_R9 = 133             ' UInt16: 2
        ID_CUST_SENS_2_V9 = 134             ' UInt16: 2
        ID_CUST_SENS_2_R10 = 135            ' UInt16: 2
        ID_CUST_SENS_2_V10 = 136            ' UInt16: 2


        ID_AN_IN_C_SENSOR = 137              ' Byte 1

        ID_DIG_IN_H_SOURCE = 138             ' Byte: 1 
        ID_DIG_IN_H_NAME = 139               ' String(17) + 7 
        ID_DIG_IN_H_POLARITY = 140           ' Byte: 1
        ID_DIG_IN_H_ACTION = 141             ' Byte: 1
        ID_DIG_IN_H_ACTIVATION = 142         ' Byte: 1
        ID_DIG_IN_H_DELAY = 143              ' UInt16: 2

        ID_LFL_SHUTDOWN_EN = 144            ' Byte 1
        ID_LFL_SHUTDOWN_THRESHOLD = 145     ' UInt16: 2
        ID_LFL_WARNING_EN = 146             ' Byte 1
        ID_LFL_WARNING_THRESHOLD = 147      ' UInt16: 2
        ID_GEN_TANK_SIZE = 148              ' UInt16: 2
        ID_FUEL_THEFT_ALARM_EN = 149        ' Byte 1
        ID_FUEL_THEFT_THRESHOLD = 150       ' Byte: 1

        'sensor 3    Fuel level
        ID_CUST_SENS_3_R1 = 151     ' UInt16: 2
        ''' <summary>
        ''' Same R/V pattern from ID_CUST_SENS_3_R1 = 151, for example R10 = 151 + 18 = 169 and V10
        ''' = 170. ID_AN_IN_D_SENSOR follows at 171.
        ''' </summary>
        ID_CUST_SENS_3_V1 = 152     ' UInt16: 2
        ID_CUST_SENS_3_R2 = 153     ' UInt16: 2
        ID_CUST_SENS_3_V2 = 154     ' UInt16: 2
        ID_CUST_SENS_3_R3 = 155     ' UInt16: 2
        ID_CUST_SENS_3_V3 = 156     ' UInt16: 2
        ID_CUST_SENS_3_R4 = 157     ' UInt16: 2
        ID_CUST_SENS_3_V4 = 158     ' UInt16: 2
        ID_CUST_SENS_3_R5 = 159     ' UInt16: 2
        ID_CUST_SENS_3_V5 = 160     ' UInt16: 2
        ID_CUST_SENS_3_R6 = 161     ' UInt16: 2
        ID_CUST_SENS_3_V6 = 162     ' UInt16: 2
        ID_CUST_SENS_3_R7 = 163     ' UInt16: 2
        ID_CUST_SENS_3_V7 = 164     ' UInt16: 2
        ID_CUST_SENS_3_R8 = 165     ' UInt16: 2
        ID_CUST_SENS_3_V8 = 166     ' UInt16: 2
        ID_CUST_SENS_3_R9 = 167     ' UInt16: 2
        ID_CUST_SENS_3_V9 = 168     ' UInt16: 2
        ID_CUST_SENS_3_R10 = 169    ' UInt16: 2
        ID_CUST_SENS_3_V10 = 170    ' UInt16: 2

        ID_AN_IN_D_SENSOR = 171     ' Byte 1
        ID_BTS_ACTION = 172         ' Byte 1
        ID_BTS_UV_THRESHOLD = 173   ' UInt16: 2


        'Digital Out
        ID_DIG_OUT_A_SOURCE = 174   ' Byte: 1
        ID_DIG_OUT_A_POLARITY = 175 ' Byte: 1
        ID_DIG_OUT_B_SOURCE = 176   ' Byte: 1
        ID_DIG_OUT_B_POLARITY = 177 ' Byte: 1
        ID_DIG_OUT_C_SOURCE = 178   ' Byte: 1
        ID_DIG_OUT_C_POLARITY = 179 ' Byte: 1
        ID_DIG_OUT_D_SOURCE = 180   ' Byte: 1
        ID_DIG_OUT_D_POLARITY = 181 ' Byte: 1
        ID_DIG_OUT_E_SOURCE = 182   ' Byte: 1
        ID_DIG_OUT_E_POLARITY = 183 ' Byte: 1
        ID_DIG_OUT_F_SOURCE = 184   ' Byte: 1
        ID_DIG_OUT_F_POLARITY = 185 ' Byte: 1
        ID_DIG_OUT_G_SOURCE = 186   ' Byte: 1
        ID_DIG_OUT_G_POLARITY = 187 ' Byte: 1
        ' Timers
        ID_TMR_OF_CRANKING = 188   ' UInt16: 2
        ID_TMR_OF_CRANK_REST = 189   ' UInt16: 2
        ID_TMR_OF_MON_ON = 190 ' UInt16: 2

        ID_MON_COUNT_MAINS = 191   ' Byte: 1
        ID_MON_COUNT_DG = 192   ' Byte: 1

        ID_TMR_OF_START = 193   ' UInt16: 2
        ID_TMR_OF_RETURN = 194   ' UInt16: 2
        ID_TMR_OF_COOLING = 195   ' UInt16: 2
        ID_TMR_OF_STOP_HOLD = 196   ' UInt16: 2
        ID_TMR_OF_FAIL_TO_STOP = 197   ' UInt16: 2
        ID_TMR_OF_TRANSFER = 198   ' UInt16: 2
        ID_TMR_OF_POWER_SAVE = 199 ' UInt16: 2
        ID_TMR_OF_PAGE = 200       ' UInt16: 2
        ID_AVIATION_LAMP_START_TIME = 201   ' UInt16: 2
        ID_AVIATION_LAMP_STOP_TIME = 202   ' UInt16: 2
        ID_TMR_DG_START_BTS_LOW = 203   ' UInt16: 2
        ID_TMR_DG_START_HIGH_ST = 204   ' UInt16: 2
        ' Alternator setup
        ID_ALT_TYPE = 205   ' Byte: 1
        ID_ALT_POLES = 206   ' Byte: 1
        ID_ALT_SYS = 207   ' Byte: 1
        ID_ALT_LOADING_VOLT = 208   ' UInt16: 2
        ID_ALT_LOADING_FREQ = 209   ' UInt16: 2

        ' DG OUTPUT VOLTAGE PROTECTIONS L-L
        ID_UV_SHUT_EN = 210   ' Byte: 1
        ID_UV_SHUT_THRESHOLD = 211   ' UInt16: 2
        ID_UV_WARN_EN = 212   ' Byte: 1
        ID_UV_WARN_THRESHOLD = 213   ' UInt16: 2
        ID_OV_SHUT_EN = 214   ' Byte: 1
        ID_OV_SHUT_THRESHOLD = 215   ' UInt16: 2
        ID_OV_WARN_EN = 216   ' Byte: 1
        ID_OV_WARN_THRESHOLD = 217   ' UInt16: 2
        ' DG OUTPUT FREQUENCY PROTECTIONS
        ID_UF_SHUT_EN = 218   ' Byte 1
        ID_UF_SHUT_THRESHOLD = 219   ' UInt16: 2
        ID_UF_WARN_EN = 220   ' Byte: 1
        ID_UF_WARN_THRESHOLD = 221   ' UInt16: 2
        ID_OF_SHUT_EN = 222   ' Byte: 1
        ID_OF_SHUT_THRESHOLD = 223   ' UInt16: 2
        ID_OF_WARN_EN = 224   ' Byte: 1
        ID_OF_WARN_THRESHOLD = 225   ' UInt16: 2
        'Current metering
        ID_CM_CR_PRIM = 226   ' UInt16: 2
        'Current protection
        ID_CM_OC_RATING = 227   ' UInt16: 2
        ID_CM_OC_THRESHOLD = 228   ' UInt16: 2
        ID_CM_OC_DELAY = 229   ' UINT16
        ID_CM_OC_ACTION = 230   ' Byte: 1
        ' Loading Metering
        ID_LM_RATING = 231   ' UInt16: 2
        ID_LM_THRESHOLD = 232   ' UInt16: 2
        ID_LM_DELAY = 233   ' UInt16: 2
        ID_LM_ACTION = 234   ' Byte: 1

        ' MAINS OUTPUT VOLTAGE PROTECTIONS L-L
        ID_MAINS_MON_ON = 235   ' Byte: 1
        ID_MAINS_SYSTEM = 236   ' Byte: 1
        ID_MAINS_UV_EN = 237   ' Byte: 1

        ID_MAINS_UV_TRIP_THRESH = 238 ' INT16
        'reset threshold
        ID_MAINS_UV_RETURN_THRESH = 239 ' INT16
        ID_MAINS_OV_EN = 240 ' Byte
        ID_MAINS_OV_TRIP_THRESH = 241 ' INT16
        ID_MAINS_OV_RETURN_THRESH = 242 ' INT16
        ' MAINS OUTPUT FREQUENCY PROTECTIONS
        ID_MAINS_UF_EN = 243 ' Byte
        ID_MAINS_UF_TRIP_THRESH = 244 ' INT16
        ID_MAINS_UF_RETURN_THRESH = 245 ' INT16
        ID_MAINS_OF_EN = 246 ' Byte
        ID_MAINS_OF_TRIP_THRESH = 247 ' INT16
        ID_MAINS_OF_RETURN_THRESH = 248 ' INT16

        ' START SPEED SETTINGS
        ID_START_ATTEMPTS = 249 ' Byte
        ID_START_USE_LOP = 250 ' Byte
        ID_START_LOP_THRESHOLD = 251 ' INT16
        ID_START_LOP_AT_CRANK = 252 ' Byte
        ID_START_USE_LLOP = 253 ' UInt16: 2
        ID_START_LLOP_DELAY = 254 ' INT16
        ''' <summary>
        ''' With the 0.1 Hz unit, a stored value of 500 means 50.0 Hz.
        ''' </summary>
        ID_START_DISCONN_FREQ = 255 ' INT16 (in 0.1Hz)
        ID_START_DISCONN_RPM = 256  ' INT16

        ID_US_ACTION = 257 ' Byte
        ID_US_THRESHOLD = 258 ' INT16
        ID_US_DELAY = 259 ' INT16
        ID_OS_ACTION = 260 ' Byte
        ID_OS_THRESHOLD = 261 ' INT16
        ID_OS_DELAY = 262 ' INT16

        ID_LOW_VBAT_ACTION = 263 ' Byte
        ''' <summary>
        ''' With the 0.01 V unit, a 10.5 V threshold is stored as 1050.
        ''' </summary>
        ID_LOW_VBAT_THRESHOLD = 264 ' INT16 (in 0.01V)
        ID_LOW_VBAT_DELAY = 265  ' INT16
        ID_HIGH_VBAT_ACTION = 266 ' Byte
        ID_HIGH_VBAT_THRESHOLD = 267  'INT16 (in 0.01V))
        ID_HIGH_VBAT_DELAY = 268  ' INT16
        ''' <summary>
        ''' This is the highest value in this layout, so it holds 270 settings, 0 through 269. A
        ''' member appended here would take 270.
        ''' </summary>
        ID_ACTIVE_PROFILE = 269  ' Byte
    End Enum


    ''' <summary>
    ''' Layout for the other firmware generation. Many member names from ID_CONFIG_FILE_DATA_1_4
    ''' reappear here at different values, for example ID_CONTRAST is 3 here and 9 there. A value
    ''' from one enum therefore does not locate the same setting in the other.
    ''' </summary>
    Public Enum ID_CONFIG_FILE_DATA_1_5
        ''' <summary>
        ''' The profile name sits at position 0 in both layouts, but is noted as 36 characters here
        ''' against 50 in the older one.
        ''' </summary>
        ID_PROFILE_NAME = 0   ' String(36)
        ID_POWER_ON_LAMP_TEST = 1   ' Byte: 1
        ID_DEEP_SLEEP_ENABLE = 2     ' uint8
        ID_CONTRAST = 3   ' Byte: 1
        ID_POWER_SAVE_MODE = 4   ' Byte: 1
        ID_MODBUS_SLAVE_ID = 5   ' Byte: 1
        ID_MODBUS_BAUDRATE = 6   ' Byte: 1
        ID_MODBUS_PARITYBIT = 7     ' Byte 1
        ID_ENGINE_ID = 8

        ID_DIG_IN_A_SOURCE = 9       ' Byte: 1
        ''' <summary>
        ''' Input names are noted as String(11) here, unlike the older layout, while each name still
        ''' takes a single position.
        ''' </summary>
        ID_DIG_IN_A_NAME = 10       ' String(11)
        ID_DIG_IN_A_POLARITY = 11    ' Byte: 1
        ID_DIG_IN_A_ACTION = 12      ' Byte: 1
        ID_DIG_IN_A_ACTIVATION = 13  ' Byte: 1
        ID_DIG_IN_A_DELAY = 14       ' UInt16: 2

        ID_DIG_IN_B_SOURCE = 15      ' Byte: 1
        ID_DIG_IN_B_NAME = 16        ' String(11)
        ID_DIG_IN_B_POLARITY = 17    ' Byte: 1
        ID_DIG_IN_B_ACTION = 18      ' Byte: 1
        ID_DIG_IN_B_ACTIVATION = 19 ' Byte: 1
        ID_DIG_IN_B_DELAY = 20       ' UInt16: 2

        ID_DIG_IN_C_SOURCE = 21       ' Byte: 1
        ID_DIG_IN_C_NAME = 22        ' String(11)
        ID_DIG_IN_C_POLARITY = 23    ' Byte: 1
        ID_DIG_IN_C_ACTION = 24      ' Byte: 1
        ID_DIG_IN_C_ACTIVATION = 25 ' Byte: 1
        ID_DIG_IN_C_DELAY = 26       ' UInt16: 2
        ID_DIG_IN_D_SOURCE = 27      ' Byte: 1
        ID_DIG_IN_D_NAME = 28        ' String(11)
        ID_DIG_IN_D_POLARITY = 29   ' Byte: 1
        ID_DIG_IN_D_ACTION = 30      ' Byte: 1
        ID_DIG_IN_D_ACTIVATION = 31  ' Byte: 1
        ID_DIG_IN_D_DELAY = 32       ' UInt16: 2

        ID_DIG_IN_E_SOURCE = 33       ' Byte: 1
        ID_DIG_IN_E_NAME = 34        ' String(11))
        ID_DIG_IN_E_POLARITY = 35   ' Byte: 1
        ID_DIG_IN_E_ACTION = 36      ' Byte: 1
        ID_DIG_IN_E_ACTIVATION = 37  ' Byte: 1
        ID_DIG_IN_E_DELAY = 38       ' UInt16: 2

        ID_DIG_OUT_A_SOURCE = 39     ' Byte: 1
        ID_DIG_OUT_A_POLARITY = 40   ' Byte: 1
        ID_DIG_OUT_B_SOURCE = 41     ' Byte: 1
        ID_DIG_OUT_B_POLARITY = 42   ' Byte: 1
        ID_DIG_OUT_C_SOURCE = 43     ' Byte: 1
        ID_DIG_OUT_C_POLARITY = 44   ' Byte: 1
        ID_DIG_OUT_D_SOURCE = 45     ' Byte: 1
        ID_DIG_OUT_D_POLARITY = 46   ' Byte: 1
        ID_DIG_OUT_E_SOURCE = 47     ' Byte: 1
        ID_DIG_OUT_E_POLARITY = 48   ' Byte: 1
        ID_DIG_OUT_F_SOURCE = 49     ' Byte: 1
        ID_DIG_OUT_F_POLARITY = 50   ' Byte: 1

        ID_TMR_OF_MON_ON = 51        ' uint16
        ID_TMR_OF_STOP_HOLD = 52     ' UInt16: 2
        ID_TMR_OF_FAIL_TO_STOP = 53  ' UInt16: 2
        ID_TMR_OF_POWER_SAVE = 54    ' UInt16: 2
        ID_TMR_OF_PAGE = 55          ' UInt16: 2
        ID_TMR_OF_DEEP_SLEEP = 56    ' UInt16: 2

        ID_ALT_POLES = 57            ' Byte: 1
        ID_ALT_SYS = 58              ' Byte: 1

        ID_CM_CR_PRIM = 59           ' UInt16: 2
        ID_CM_OC_RATING = 60         ' UInt16: 2
        ID_LM_RATING = 61            ' UInt16: 2
        ID_USE_MPU = 62              ' UInt16: 2
        ID_MPU_TEETH = 63
        ' Underspeed
        ID_UNDERSPEED_ACTION = 64   ' Byte 1
        ID_US_THRESHOLD = 65         ' UInt16: 2
        ID_US_DELAY = 66             ' UInt16: 2

        ID_OVERSPEED_ACTION = 67     ' Byte 1

        ID_OS_L1_THRESHOLD = 68      ' UInt16: 2
        ID_OS_L1_DELAY = 69          ' UInt16: 2

        ID_EGOV_ACT_SPEED = 70        ' Byte 1
        ID_EGOV_DIR = 71              ' Byte 1
        ID_EGOV_GOV_MODE = 72        ' Byte 1
        ID_EGOV_SET_POINT_SELECTION = 73        ' Byte 1
        ID_EGOV_CRANK_BOOST = 74     ' Byte 1
        ''' <summary>
        ''' Despite the uint32 note, this setting still takes one position, like every byte or
        ''' UInt16 around it.
        ''' </summary>
        ID_EGOV_PERCENT_DROOP = 75     ' uint32
        ID_FIXED_SPEED_ENABLE = 76
        ID_EGOV_RPM_LIMIT_UP = 77
        ID_EGOV_RPM_LIMIT_DOWN = 78    'uint32
        ID_EGOV_SET_SPEED = 79   ' UInt16: 2
        ID_EGOV_RPM_RECOVERY = 80   ' UInt16: 2
        ID_EGOV_VLT_LOW_RECOVERY = 81   ' UInt16: 2
        ID_EGOV_LOW_LOAD_LIMIT_ENTRY = 82   ' UInt16: 2
        ID_EGOV_LOW_LOAD_LIMIT_EXIT = 83   ' UInt16: 2
        ID_EGOV_INIT_HIGH_IDLE_TIME = 84   ' UInt16: 2
        ID_EGOV_RECOVERY_TIME = 85   ' UInt16: 2
        ID_EGOV_VLT_LOW_SATURATION = 86   ' UInt16: 2
        ''' <summary>
        ''' The RPM and load points alternate from ID_EGOV_RPM_R1 = 87, so pair n sits at 87 + 2 ×
        ''' (n - 1) and 88 + 2 × (n - 1). For example R2 = 89 and L11 = 108.
        ''' </summary>
        ID_EGOV_RPM_R1 = 87    'INT16
        ID_EGOV_LOAD_L1 = 88   ' INT16
        ID_EGOV_RPM_R2 = 89  'INt16
        ID_EGOV_LOAD_L2 = 90  'INt16
        ''' <summary>
        ''' Pairs 3 to 11 still hold positions 91 to 108. Dropping them would move the gain settings
        ''' down from 109 and misplace every value after them.
        ''' </summary>
        ID_EGOV_RPM_R3 = 91   ' UInt16: 2    unused kept for expansion
        ID_EGOV_LOAD_L3 = 92   ' UInt16: 2   unused kept for expansion
        ID_EGOV_RPM_R4 = 93  ' UInt16: 2    unused kept for expansion
        ID_EGOV_LOAD_L4 = 94  ' UInt16: 2   unused kept for expansion
        ID_EGOV_RPM_R5 = 95    ' UInt16: 2  unused kept for expansion
        ID_EGOV_LOAD_L5 = 96   ' UInt16: 2  unused kept for expansion
        ID_EGOV_RPM_R6 = 97   ' UInt16: 2   unused kept for expansion
        ID_EGOV_LOAD_L6 = 98   ' UInt16: 2   unused kept for expansion
        ID_EGOV_RPM_R7 = 99    ' UInt16: 2   unused kept for expansion
        ID_EGOV_LOAD_L7 = 100   ' UInt16: 2   unused kept for expansion
        ID_EGOV_RPM_R8 = 101    ' UInt16: 2   unused kept for expansion
        ID_EGOV_LOAD_L8 = 102   ' UInt16: 2   unused kept for expansion
        ID_EGOV_RPM_R9 = 103    ' UInt16: 2   unused kept for expansion
        ID_EGOV_LOAD_L9 = 104   ' UInt16: 2   unused kept for expansion
        ID_EGOV_RPM_R10 = 105  ' UInt16: 2   unused kept for expansion
        ID_EGOV_LOAD_L10 = 106  ' UInt16: 2   unused kept for expansion
        ID_EGOV_RPM_R11 = 107  ' UInt16: 2   unused kept for expansion
        ID_EGOV_LOAD_L11 = 108  ' UInt16: 2   unused kept for expansion

        ''' <summary>
        ''' The gain block starts right after the last load point (108 + 1) and runs to 115.
        ''' </summary>
        ID_EGOV_GEN_KP = 109   ' UInt16: 2
        ID_EGOV_GEN_KI = 110   ' UInt16: 2
        ID_EGOV_GEN_KD = 111   ' UInt16: 2
        ID_EGOV_GEN_DITHER = 112   ' UInt16: 2
        ID_EGOV_GEN_GAIN_SCHEDULE = 113   ' UInt16: 2
        ID_EGOV_GEN_LOADING_FAC = 114   ' UInt16: 2
        ID_EGOV_GEN_UNLOADING_FAC = 115   ' UInt16: 2

        ''' <summary>
        ''' Not a setting. With no explicit value it takes one more than 115, that is 116, which
        ''' equals the number of positions 0 to 115. It grows by one for each member inserted before
        ''' it, and a member placed after it would not be counted.
        ''' </summary>
        ID_CALIB_PARAM_LAST
    End Enum

End Class
