''' <summary>
''' Holds a device's identity, version, checksum and date details as plain settable string
''' properties with no parsing or validation, so each value stays exactly as assigned and is Nothing
''' until set.
''' </summary>
Public Class DeviceInformation
    ''' <summary>
    ''' The product ID is split into two separate strings, and nothing here joins them.
    ''' </summary>
    Public Property ProductIdMSB As String
    Public Property ProductIdLSB As String
    ''' <summary>
    ''' The serial number is stored as four parts; callers must combine them themselves.
    ''' </summary>
    Public Property SerialNumberPartA As String
    Public Property SerialNumberPartB As String
    Public Property SerialNumberPartC As String
    Public Property SerialNumberPartD As String
    Public Property BootloaderPLMId As String
    Public Property BootloaderRevision As String
    Public Property BootloaderVersion As String
    Public Property FirmwarePLMId As String
    Public Property FirmwarePartNumber As String
    Public Property FirmwareRevision As String
    Public Property FirmwareVersion As String
    Public Property FirmwareChecksum As String
    Public Property FirmwareUpdatedDate As String
    Public Property ParameterSet As String
    Public Property ParameterSetRevision As String
    Public Property LanguageWritingStatus As String
    Public Property IconAndStringsWritingStatus As String
    Public Property ProductSeries As String
    Public Property ProductRevision As String
    Public Property ProductVersion As String
    Public Property PcbpId As String
    Public Property PcbpIdRevision As String
    Public Property CfgzChecksum As String
    Public Property CfgzUpdatedDate As String
    Public Property CfgcChecksum As String
    Public Property CfgcUpdatedDate As String
    Public Property DisplayName As String
End Class
