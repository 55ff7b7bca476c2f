Partial Module M_GC1213_R1

    ''' <summary>
    ''' Numbers of the option lists (MyFunctions.GetStringFromInteger / GetIntegerFromString tables) that
    ''' this model's functions name; each is the number the model's other functions, or its sibling
    ''' revisions, use with the same control.
    ''' </summary>
    Private Enum enmComponent
        PLC_NAME_DI = 35
        PLC_NAME_DO = 129
    End Enum

End Module
