Partial Module M_GC600__R1

    ''' <summary>
    ''' Numbers of the option lists (MyFunctions.GetStringFromInteger / GetIntegerFromString tables) that
    ''' this model's functions name; each is the number the model's other functions, or its sibling
    ''' revisions, use with the same control.
    ''' </summary>
    Private Enum defines_enum_list
        DigitalInput_b = 17
        DigitalOutput_b = 120
    End Enum

End Module
