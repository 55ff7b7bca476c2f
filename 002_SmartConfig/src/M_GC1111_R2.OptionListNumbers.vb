Partial Module M_GC1111_R2

    ''' <summary>
    ''' Numbers of the option lists (MyFunctions.GetStringFromInteger / GetIntegerFromString tables) that
    ''' this model's functions name; each is the number the model's other functions, or its sibling
    ''' revisions, use with the same control.
    ''' </summary>
    Private Enum Condition
        frmDIOFSource = 42
        frmDIOIdle = 55
        frmDOSource = 137
        frmACSys = 146
        frmDOAction = 153
        frmGenDOAction = 154
        frmEventAction = 155
        frmMOAction = 156
        frmDIOCE = 157
        frmDIOFPol = 166
        frmDOPol = 167
        frmEngineSpeed = 174
        frmCommMode = 182
        frmMBBaudrate = 184
    End Enum

End Module
