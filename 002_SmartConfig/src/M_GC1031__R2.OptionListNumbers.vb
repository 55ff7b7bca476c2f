Partial Module M_GC1031__R2

    ''' <summary>
    ''' Numbers of the option lists (MyFunctions.GetStringFromInteger tables) that PrepareDatatable_GC1031_R2
    ''' names: the numbers M_GC1031__R3 uses on the same rows; its own revision's input and output source
    ''' lists (20, 104) where R3 names its own (21, 105); PowerCT as R4 and R5.
    ''' </summary>
    Private Enum CommissioningScreens
        VF = 20
        ProtToUse = 55
        VCS_VS = 56
        VF_TripDelay = 57
        UV = 58
        UV_NOMINAL = 78
        LegacyAddress = 104
        OpenAlarm = 150
        MIRNet_DualMaster = 151
        Switch = 151
        TieLineFlowMax = 151
        GCB_DELAY = 156
        MIRNET_COMMS = 157
        OnOff = 157
        Trip_Mode = 166
        PLCRegisterMapScreens = 167
        MIRNET = 168
        ENUM_Binary_State = 169
        MIRNET_Function = 172
        MIRNET_Location2 = 177
        NumberOfUnits = 182
        PeakShavingSetpointMode = 184
        CurrentTransformerRatio = 193
        MIRNET_Regulation = 195
        MeasurementUnit = 198
        PeakShavingHourCounterModeHow_Day = 199
        PeakShavingHourCounterMode = 200
        PowerCT = 201
        OnOffNone = 204
        PeakShavingLoadCutoffMode = 207
        LoadSharingParameterGroup = 208
        RampRateScreens = 209
        LoadSharingProfileGroupCopyScreens = 210
    End Enum

End Module
