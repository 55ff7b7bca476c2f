Partial Module M_GC711_R1

    ''' <summary>
    ''' Numbers of the option lists (MyFunctions.GetStringFromInteger / GetIntegerFromString tables) that
    ''' this model's functions name; each is the number the model's other functions, or its sibling
    ''' revisions, use with the same control.
    ''' </summary>
    Private Const Digital_Input_1_2 As Integer = 53
    Private Const Output_1_4_And_ECU As Integer = 115
    Private Const Output_Polarity As Integer = 167

End Module
