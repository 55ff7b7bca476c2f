Partial Module M_GC2111_31__R1

    ''' <summary>
    ''' Numbers of the option lists (MyFunctions.GetStringFromInteger / GetIntegerFromString tables) that
    ''' this model's functions name; each is the number the model's other functions, or its sibling
    ''' revisions, use with the same control.
    ''' </summary>
    Friend Const ComBaudrate_data As Integer = 184
    Friend Const ComMode_data As Integer = 182
    Friend Const GAcSys_data As Integer = 194
    Friend Const GuiAnalogFuelLevelSource As Integer = 67
    Friend Const GuiAnalogHWTSource As Integer = 68
    Friend Const GuiAnalogLOPResistiveSource As Integer = 65
    Friend Const GuiDIAAction As Integer = 159
    Friend Const GuiDIAActiv As Integer = 55
    Friend Const GuiDIAPolarity As Integer = 166
    Friend Const GuiDIASource As Integer = 9
    Friend Const GuiDOAPolarity As Integer = 167
    Friend Const GuiDOASource As Integer = 98
    Friend Const GuiEngineSpeed As Integer = 175
    Friend Const GuiMaintActiv As Integer = 155
    Friend Const GuiS1SensorSelection As Integer = 62
    Friend Const GuiS2SensorSelection As Integer = 63
    Friend Const GuiTemperatureAction As Integer = 153
    Friend Const GuiThresholdType As Integer = 203
    Friend Const MainsProtectActiv_data As Integer = 156
    Friend Const ParityBit_data As Integer = 198
    Friend Const PowerOnMode_data As Integer = 193
    Friend Const ProtectActivM_data As Integer = 154
    Friend Const ProtectLocM_data As Integer = 169

End Module
