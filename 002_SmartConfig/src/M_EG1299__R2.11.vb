Partial Module M_EG1299__R2

    ''' <summary>
    ''' Numbers of the option lists (MyFunctions.GetStringFromInteger / GetIntegerFromString tables) that
    ''' this model's functions name; each is the number the model's other functions, or its sibling
    ''' revisions, use with the same control.
    ''' </summary>
    Friend Const digitalInSource As Integer = 5
    Friend Const digitalOutSource As Integer = 132
    Friend Const govMode As Integer = 190
    Friend Const outPolarity As Integer = 167
    Friend Const setSpeedSel As Integer = 202

End Module
