Partial Module M_GC1100__R2

    ''' <summary>
    ''' Numbers of the option lists (MyFunctions.GetStringFromInteger / GetIntegerFromString tables) that
    ''' this model's functions name; each is the number the model's other functions, or its sibling
    ''' revisions, use with the same control.
    ''' </summary>
    Private Const strACSystem As Integer = 194
    Private Const strAction As Integer = 154
    Private Const strActivation As Integer = 55
    Private Const strActuatorApplication As Integer = 201
    Private Const strActuatorDirection As Integer = 171
    Private Const strActuatorTargetSetSpeedSel As Integer = 202
    Private Const strAlarm_action As Integer = 157
    Private Const strCommMode As Integer = 182
    Private Const strCtLocation As Integer = 169
    Private Const strDigycomSource As Integer = 7
    Private Const strMBBaudrate As Integer = 184
    Private Const strMnanceAlarmType As Integer = 155
    Private Const strNewVirtOutputSources As Integer = 93
    Private Const strParityBit As Integer = 198
    Private Const strPolarity As Integer = 166
    Private Const strPolarity2 As Integer = 167
    Private Const strPowerOnMode As Integer = 193
    Private Const strScheduleOccur As Integer = 200
    Private Const strTachoRatedRpm As Integer = 175
    Private Const strWarning_action As Integer = 153
    Private Const strWeekDay As Integer = 199

End Module
