Module M_Common

    ''' <summary>
    ''' Numbers of the option lists (MyFunctions.GetStringFromInteger / GetIntegerFromString tables) that
    ''' this model's functions name; each is the number the model's other functions, or its sibling
    ''' revisions, use with the same control.
    ''' </summary>
    Friend Enum Enuminteger
        _InputSourceOptions = 11
        _InputMODE = 55
        _OutputSources = 100
        _Languages = 149
        _Maintenance = 155
        _PhaseRotationAction = 156
        _InputActions = 157
        _InputPolarities = 166
        _Polarities = 167
        _CTlocation = 169
        _Poles = 172
        _EngineSpeed = 178
        _Port_Formats = 182
        _Baudrates = 184
        _GovApps = 187
        _AutoSBSModes = 193
        _ACsystem = 194
        _ModbuspParity = 198
        _Scheduler_WeekDayString = 199
        _Scheduler_Occurance = 200
        _GenGovAppSpeedSel = 202
    End Enum

End Module
