' Holds one shared drawing point as public, module-level state for the program.
Imports System.Windows.Forms
Imports System.Drawing
Imports System
Imports System.Math
Imports SmartConfig.M_DB_Functions
Imports SmartConfig.M_Localization
Imports System.IO.File

Partial Module M_Initilization_Controls

    ''' <summary>
    ''' Point is a structure, so this starts at (0, 0) until it is assigned.
    ''' </summary>
    Public center_point As System.Drawing.Point

End Module
