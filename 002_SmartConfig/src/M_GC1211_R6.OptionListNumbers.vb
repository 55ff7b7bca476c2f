Partial Module M_GC1211_R6

    ''' <summary>
    ''' Numbers of the option lists (MyFunctions.GetStringFromInteger / GetIntegerFromString tables) that
    ''' this model's functions name; each is the number the model's other functions, or its sibling
    ''' revisions, use with the same control.
    ''' </summary>
    Private Enum GC1211_R6StringArray
        PDINasources = 38
        POUTs = 133
        PolarityStates = 167
        GovernorMode = 185
    End Enum

End Module
