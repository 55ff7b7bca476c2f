Partial Module M_EG1299__R2

    ''' <summary>
    ''' Numbers of the option lists (MyFunctions.GetStringFromInteger / GetIntegerFromString tables) that
    ''' this model's functions name; each is the number the model's other functions, or its sibling
    ''' revisions, use with the same control.
    ''' </summary>
    Private Const digitalInSource As Integer = 5
    Private Const digitalOutSource As Integer = 132
    Private Const govMode As Integer = 190
    Private Const outPolarity As Integer = 167
    Private Const setSpeedSel As Integer = 202

End Module
