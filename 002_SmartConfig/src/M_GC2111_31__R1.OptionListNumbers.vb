Partial Module M_GC2111_31__R1

    ''' <summary>
    ''' Numbers of the option lists (MyFunctions.GetStringFromInteger / GetIntegerFromString tables) that
    ''' this model's functions name; each is the number the model's other functions, or its sibling
    ''' revisions, use with the same control.
    ''' </summary>
    Private Const ComBaudrate_data As Integer = 184
    Private Const ComMode_data As Integer = 182
    Private Const GAcSys_data As Integer = 194
    Private Const GuiAnalogFuelLevelSource As Integer = 67
    Private Const GuiAnalogHWTSource As Integer = 68
    Private Const GuiAnalogLOPResistiveSource As Integer = 65
    Private Const GuiDIAAction As Integer = 159
    Private Const GuiDIAActiv As Integer = 55
    Private Const GuiDIAPolarity As Integer = 166
    Private Const GuiDIASource As Integer = 9
    Private Const GuiDOAPolarity As Integer = 167
    Private Const GuiDOASource As Integer = 98
    Private Const GuiEngineSpeed As Integer = 175
    Private Const GuiMaintActiv As Integer = 155
    Private Const GuiS1SensorSelection As Integer = 62
    Private Const GuiS2SensorSelection As Integer = 63
    Private Const GuiTemperatureAction As Integer = 153
    Private Const GuiThresholdType As Integer = 203
    Private Const MainsProtectActiv_data As Integer = 156
    Private Const ParityBit_data As Integer = 198
    Private Const PowerOnMode_data As Integer = 193
    Private Const ProtectActivM_data As Integer = 154
    Private Const ProtectLocM_data As Integer = 169

End Module
