Partial Module M_GC701__R1

    ''' <summary>
    ''' Numbers of this model's input and output source lists (MyFunctions.GetStringFromInteger tables),
    ''' as the module's other functions use them for the same controls.
    ''' </summary>
    Private Enum Index
        DigiInSources = 34
        DigiOutSources = 114
    End Enum

End Module
