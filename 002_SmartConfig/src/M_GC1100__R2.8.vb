Partial Module M_GC1100__R2

    ''' <summary>
    ''' Numbers of the option lists (MyFunctions.GetStringFromInteger / GetIntegerFromString tables) that
    ''' this model's functions name; each is the number the model's other functions, or its sibling
    ''' revisions, use with the same control.
    ''' </summary>
    Friend Const strACSystem As Integer = 194
    Friend Const strAction As Integer = 154
    Friend Const strActivation As Integer = 55
    Friend Const strActuatorApplication As Integer = 201
    Friend Const strActuatorDirection As Integer = 171
    Friend Const strActuatorTargetSetSpeedSel As Integer = 202
    Friend Const strAlarm_action As Integer = 157
    Friend Const strCommMode As Integer = 182
    Friend Const strCtLocation As Integer = 169
    Friend Const strDigycomSource As Integer = 7
    Friend Const strMBBaudrate As Integer = 184
    Friend Const strMnanceAlarmType As Integer = 155
    Friend Const strNewVirtOutputSources As Integer = 93
    Friend Const strParityBit As Integer = 198
    Friend Const strPolarity As Integer = 166
    Friend Const strPolarity2 As Integer = 167
    Friend Const strPowerOnMode As Integer = 193
    Friend Const strScheduleOccur As Integer = 200
    Friend Const strTachoRatedRpm As Integer = 175
    Friend Const strWarning_action As Integer = 153
    Friend Const strWeekDay As Integer = 199

End Module
