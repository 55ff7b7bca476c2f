Option Strict Off
Option Explicit On

Imports System.Runtime.InteropServices

''' <summary>
''' These declarations are used to register a window for device-interface arrival and removal
''' notices.
''' </summary>
Public Class myDeviceDetection

    ''' <summary>
    ''' Device type and flag values used with RegisterDeviceNotification and DEV_BROADCAST_HDR.
    ''' </summary>
    Public Enum DEVICE_NOTIFY As Integer
        DEVICE_NOTIFY_ALL_INTERFACE_CLASSES = 4
        DBT_DEVTYP_DEVICEINTERFACE = 5
    End Enum

    ''' <summary>
    ''' This is a Class rather than a Structure, so it is a reference type. To pass it through the
    ''' IntPtr parameters below, it must be copied into unmanaged memory, for example with
    ''' Marshal.StructureToPtr. The three Integer fields take 12 bytes.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential)> Public Class DEV_BROADCAST_HDR
        Public dbch_size As Integer  ' Length of struct in bytes.
        Public dbch_devicetype As Integer '  One of the values in Remarks.
        Public dbch_reserved As Integer
    End Class   'DEV_BROADCAST_HDR

    ''' <summary>
    ''' dbcc_size must hold the marshalled size of this layout. Four Integer-sized fields plus a
    ''' 16-byte Guid and a 2-byte Short give 30 bytes, padded to 32.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential)> Public Class DEV_BROADCAST_DEVICEINTERFACE
        Public dbcc_size As Integer  ' Length of struct in bytes.
        Public dbcc_devicetype As Integer '  One of the values in Remarks.
        Public dbcc_reserved As Integer
        Public dbcc_classguid As Guid
        ''' <summary>
        ''' This member holds only the first UTF-16 character of the variable-length device name.
        ''' That is enough for a registration filter, but too short for reading the name out of a
        ''' notification.
        ''' </summary>
        Public dbcc_name As Short
    End Class   'DEV_BROADCAST_DEVICEINTERFACE

    ''' <summary>
    ''' CharSet.Unicode makes each Char marshal as 2 bytes, which matches the UTF-16 name Windows
    ''' supplies.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Unicode)> Public Class DEV_BROADCAST_DEVICEINTERFACE_1
        Public dbcc_size As Integer  ' Length of struct in bytes.
        Public dbcc_devicetype As Integer '  One of the values in Remarks.
        Public dbcc_reserved As Integer
        Public dbcc_classguid As Guid
        ''' <summary>
        ''' The name is a fixed 255-character array, so it takes 510 bytes. Longer names are cut
        ''' off, and characters after the terminating null are not part of the name, so trim at the
        ''' first null before using it as a String.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=255)> _
      Public dbcc_name() As Char '  truncated at 255 chars
    End Class   'DEV_BROADCAST_DEVICEINTERFACE_1

    ''' <summary>
    ''' The first parameter is the handle of the recipient window. NotificationFilter points to a
    ''' filled-in broadcast structure in unmanaged memory. A zero return means failure, and
    ''' SetLastError lets Marshal.GetLastWin32Error give the reason.
    ''' </summary>
    <DllImport("user32.dll", SetLastError:=True)> Public Shared _
        Function RegisterDeviceNotification(ByVal IntPtr As IntPtr, ByVal NotificationFilter As IntPtr, ByVal Flags As Integer) As IntPtr
    End Function    'RegisterDeviceNotification

    ''' <summary>
    ''' Takes the handle returned by RegisterDeviceNotification. The result is a Win32 BOOL, so
    ''' nonzero means success.
    ''' </summary>
    <DllImport("user32.dll", CharSet:=CharSet.Auto)> Public Shared _
    Function UnregisterDeviceNotification(ByVal hHandle As IntPtr) As UInt32
    End Function    'UnregisterDeviceNotification

End Class

''' <summary>
''' Device types of a device broadcast header (dbch_devicetype / dbcc_devicetype).
''' </summary>
Public Enum DBT_DEVTYP As Integer
    DBT_DEVTYP_OEM = &H0
    DBT_DEVTYP_VOLUME = &H2
    DBT_DEVTYP_PORT = &H3
    DBT_DEVTYP_DEVICEINTERFACE = &H5
    DBT_DEVTYP_HANDLE = &H6
End Enum
