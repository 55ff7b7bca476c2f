Imports SmartConfig.clsPolling
Imports System.ComponentModel
Imports System.Globalization
Imports System.Configuration
Imports System.Drawing.Printing
Imports SmartConfig.clsExcel
Imports System.Threading

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Friend WithEvents tsDigiInput As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsAnaInput As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsOutputs As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsTimers As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsGenerator As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsMains As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsEngine As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsMaintanance As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsGovernor As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tsGetDevInfo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnSupportParams As System.Windows.Forms.Button
    Friend WithEvents lblStart As System.Windows.Forms.Label
    Friend WithEvents ModeSelectionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblProdDisp As System.Windows.Forms.Label
    Friend WithEvents tsUpdateFacProfiles As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel

    ' Original palette color.
    Private normalColor As Color = SystemColors.Control

    ' New color to be applied to the button's background.
    Private highlightColor As Color = Color.FromArgb(91, 153, 153)

    ' backgorund thread for initlialising the panels with proper range values and string values
    Dim thread As Thread
    '========================	INITIALIZATION of variables	=================================================

    ' object dimensions and locations for tracking movement - not yet currently used
    Public panel_location As Point = New Point()
    Public upper_left_point As Point = New Point()
    Public lower_right_point As Point = New Point()
    Public center_point As Point = New Point()
    '

    Public Shared DummyParameter_set As Integer
    Public Shared IsWriteflag As Boolean = False
    ''' <summary>
    ''' With no As clause this field is typed Object and starts as a boxed Integer 0.
    ''' </summary>
    Public Firmware_version = 0
    Public Parameter_set As String = "0"
    Public Device_Parameter_set As String = "14"
    Public Device_Series As Integer = 1000
    ''' <summary>Controller series a model belongs to; the value is stored in Device_Series.</summary>
    Public Enum PRODUCT_SERIES As Integer
        _1000 = 1000
        _2000 = 2000
    End Enum
    'Instance of product properties class to get/set various device properties
    '  like device type, device series etc...
    Public Shared ProductProperties As ProductProperties
    Public CommaConvDot As String
    Public ValueUpToOneDecimal As Double
    ''' <summary>
    ''' de-DE uses a comma as the decimal separator, so 1.5 formats as "1,5" and "1,5" parses back
    ''' to 1.5 with this culture; being Shared, a change here affects every form.
    ''' </summary>
    Public Shared userCulture As CultureInfo = New CultureInfo("de-DE")

    'Variable for "Bootloader Version" of GCM
    Public bootloaderVersion As Integer = 0

    ' indicates if the initialisation process has been complete and the program can proceed with other tasks
    Public f_initialise_complete As Boolean = False
    Public f_ProdAssign_complete As Boolean = False
    Public f_save_changes As Boolean = False
    Public f_new_file As Boolean = True
    Public f_pressed_OK As Boolean = False
    Public f_download_parameters As Boolean = False
    Public f_upload_parameters As Boolean = False
    Public FirstTimeSelected As Boolean = True

    ' datatable used to store contents of label/symbol/value combo strings
    ' made 'shared' so any form can read it without an instance of frmMain object
    Public Shared DataTable_String As DataTable = New DataTable()
    Public Shared DataSet_string As DataSet = New DataSet
    ''for saving persistent setting
    Public Shared FileSavingDataSet As DataSet = New DataSet

    'for LOP \\ET \\FS
    Public Shared dsLOP As New DataSet
    Public Shared dsET As New DataSet
    Public Shared dsShlt As New DataSet
    Public Shared dsFS As New DataSet

    ' for polling
    Public f_gcu_connected As Boolean = False
    Public f_gcu_present As Boolean = False
    Public f_do_polling As Boolean = False
    Public f_detect_device As Boolean = False
    ' flag for re-loading MODBUS screens only when comms is established
    Public f_OpenScreenCmd As Boolean = False
    Public Counter_response As Integer = 0

    ''' <summary>
    ''' Holds IntPtr.Zero until a handle is stored here.
    ''' </summary>
    Dim hNotifyDevNode As IntPtr
    ''' <summary>
    ''' These values mirror the Win32 constants of the same names; checks against window messages
    ''' and notification flags depend on these exact numbers, so keep them unchanged.
    ''' </summary>
    Public Const DEVICE_NOTIFY_WINDOW_HANDLE As Int16 = &H0
    Public Const DEVICE_NOTIFY_ALL_INTERFACE_CLASSES As Int32 = &H4
    Const WM_POWERBROADCAST As Int32 = &H218
    Const PBT_APMSUSPEND As Int32 = &H4
    Const WM_DEVICECHANGE As Integer = &H219
    Const DBT_DEVICEARRIVAL As Integer = &H8000
    Const DBT_DEVICEREMOVECOMPLETE As Integer = &H8004
    Const DBT_DEVNODS_CHANGED As Integer = &H7
    ''' <summary>
    ''' Device-type codes as carried in a device broadcast header; for example, 3 marks a port
    ''' device such as a serial port.
    ''' </summary>
    Const DBT_DEVTYP_VOLUME As Integer = &H2
    Const DBT_DEVTYP_DEVICEINTERFACE As Integer = &H5
    Const DBT_DEVTYP_HANDLE As Integer = &H6
    Const DBT_DEVTYP_OEM As Integer = &H0
    Const DBT_DEVTYP_PORT As Integer = &H3


    ''' <summary>
    ''' Stays Nothing until a port name is assigned, so code reading it must handle Nothing.
    ''' </summary>
    Public GC1200_ComPort As String = Nothing


    Public filename As String = String.Empty
    Public Product_ID As String = Nothing

    ' initialise to 1 as default
    Public active_profile As Integer = 1
    ''' <summary>
    ''' Shared, so every frmMain instance and every caller of frmMain.com1 works on this one
    ''' SerialPort object.
    ''' </summary>
    Friend Shared com1 As New System.IO.Ports.SerialPort
    ''For Printing
    Private Shared StrFormat As StringFormat
    Private Shared StrFormatComboBox As StringFormat
    Private Shared CellButton As Button
    Private Shared CellCheckBox As CheckBox
    Private Shared CellComboBox As ComboBox
    ''' <summary>
    ''' Int16 fields hold at most 32767, which bounds the widths, row positions and page numbers
    ''' stored in them.
    ''' </summary>
    Private Shared TotalWidth As Int16
    Private Shared RowPos As Int16
    Private Shared NewPage As Boolean
    Private Shared PageNo As Int16
    Private Shared ColumnLefts As New ArrayList()
    Private Shared ColumnWidths As New ArrayList()
    Private Shared ColumnTypes As New ArrayList()
    Private Shared CellHeight As Int16
    Private Shared RowsPerPage As Int16
    ''' <summary>
    ''' This is a separate object from the Config_print component, and being Shared, one document
    ''' object serves every instance.
    ''' </summary>
    Private Shared WithEvents PrintDoc As New System.Drawing.Printing.PrintDocument
    Private Shared PrintTitle As String = ""
    Private Shared SelectedColumns As New List(Of String)()
    Private Shared AvailableColumns As New List(Of String)()
    Private Shared PrintAllRows As Boolean = True
    Private Shared FitToPageWidth As Boolean = True
    Private Shared HeaderHeight As Int16 = 0
    Private Shared drawfont As New Font("Arial", 8)
    Private Shared drawfont1 As New Font("Arial", 6, FontStyle.Bold)

    Public Const STARTROW As Integer = 13
    ''' <summary>
    ''' Unlike STARTROW this bound is not Const and can be reassigned at run time; counting both
    ''' ends, the default span is 288 - 13 + 1 = 276 rows.
    ''' </summary>
    Public ENDROW As Integer = 288


    ''' <summary>
    ''' As spreadsheet column letters, E is the fifth column and F the sixth.
    ''' </summary>
    Public Const COLUMNVALUEHEAD As String = "E"
    Public Const COLUMNEDITHEAD As String = "F"

    ' address of ESN for EIP
    Public ESNSTARTROW As Integer = 240
    Public ESNENDROW As Integer = 250

    ' for change password functionality
    Public PWDSTARTROW As Integer = 240
    Public PWDENDROW As Integer = 250

    ''' <summary>
    ''' InitializeComponent creates the designer controls; the WithEvents fields above are Nothing
    ''' until it has run.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base form is disposed even if disposing the component container
        ' throws.
        Try
            ' The container's components are released only on an explicit Dispose, not when
            ' disposing is False.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
