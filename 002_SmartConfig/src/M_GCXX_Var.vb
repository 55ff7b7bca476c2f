Option Strict Off
Option Explicit On

''' <summary>
''' Values shared by the GC model modules.
''' </summary>
Public Module M_GCXX_Var

    ''' <summary>
    ''' Kind of external EEPROM a device map names (ProductProperties.EEPROM): the kilobit part keeps
    ''' the 10-byte event-log records.
    ''' </summary>
    Public Enum EEPROM_type As Integer
        EEPROM_kb = 1
    End Enum

End Module
