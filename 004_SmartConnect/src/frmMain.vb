' Holds the designer-managed part of the main form: its disposal logic, toolbar and combo box
' controls, and a block of fields. Most fields are Shared, so layout state, fonts, data sets, the
' serial port and the form reference exist once per application rather than per window. The Win32
' constants name the power and device-change message codes.
Imports Microsoft.Win32
Imports Microsoft.Win32.SafeHandles
Imports System.Runtime.ConstrainedExecution
Imports System.Security.Principal
Imports System.Threading
Imports System.Threading.Thread
Imports SmartConnect.AllMessages
Imports SmartConnect.commonClass
Imports SmartConnect.global
Imports System.Drawing.Printing
Imports System.Security.Cryptography
Imports iTextSharp.text.pdf
Imports iTextSharp.text
Imports System.Diagnostics
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmMain

    Inherits System.Windows.Forms.Form
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes MyBase.Dispose run even if disposing the components throws. When
        ' disposing is False, the managed components are left alone.
        Try
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If

            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer


    ''' <summary>
    ''' Each WithEvents field is Nothing until assigned, so a Handles clause on it fires only once
    ''' an instance is set.
    ''' </summary>
    Friend WithEvents cbProdSelect As System.Windows.Forms.ComboBox
    Friend WithEvents tsModuleSelector As System.Windows.Forms.ToolStrip
    Friend WithEvents tsModule As System.Windows.Forms.ToolStripButton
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
    Friend WithEvents cbDummyBox As System.Windows.Forms.ComboBox
    Friend WithEvents lblProdDisp As System.Windows.Forms.Label

    ''' <summary>
    ''' Being Shared, these layout values are common to every frmMain instance. Numeric ones start
    ''' at zero and the ArrayLists start empty.
    ''' </summary>
    Private Shared StrFormat As System.Drawing.StringFormat
    Private Shared StrFormatComboBox As System.Drawing.StringFormat
    Private Shared CellButton As System.Windows.Forms.Button
    Private Shared CellCheckBox As System.Windows.Forms.CheckBox
    Private Shared CellComboBox As System.Windows.Forms.ComboBox
    Private Shared TotalWidth As Short
    Private Shared RowPos As Short
    Private Shared NewPage As Boolean
    Private Shared PageNo As Short
    Private Shared ColumnLefts As New System.Collections.ArrayList()
    Private Shared ColumnWidths As New System.Collections.ArrayList()
    Private Shared ColumnTypes As New System.Collections.ArrayList()
    Private Shared CellHeight As Short
    Private Shared RowsPerPage As Short
    ''' <summary>
    ''' Shared WithEvents lets shared handler methods bind to this PrintDocument's events. It is
    ''' created with the class.
    ''' </summary>
    Private Shared WithEvents PrintDoc As New System.Drawing.Printing.PrintDocument()
    Private Shared PrintTitle As String = ""
    Private Shared SelectedColumns As New System.Collections.Generic.List(Of String)()
    Private Shared AvailableColumns As New System.Collections.Generic.List(Of String)()
    Private Shared PrintAllRows As Boolean = True
    Private Shared FitToPageWidth As Boolean = True
    Private Shared HeaderHeight As Short = 0
    ''' <summary>
    ''' Both fonts are created once. drawfont1 is bold 6 point, smaller than the 8 point drawfont.
    ''' </summary>
    Private Shared drawfont As New System.Drawing.Font("Arial", 8.0F)
    Private Shared drawfont1 As New System.Drawing.Font("Arial", 6.0F, System.Drawing.FontStyle.Bold)
    ''' <summary>
    ''' Other code in the assembly can read and change these values without a form instance. They
    ''' start at 0 and 14.
    ''' </summary>
    Friend Shared Parameter_set As Integer = 0
    Friend Shared Device_Parameter_set As Integer = 14
    Public Const COLUMNVALUEHEAD As String = "E"
    Public Const COLUMNEDITHEAD As String = "F"
    Public Const STARTROW As Integer = 13
    ''' <summary>
    ''' These start empty and are created with the class, not with a form instance.
    ''' </summary>
    Public Shared DataSet_string As New System.Data.DataSet()
    Public Shared DataTable_String As New System.Data.DataTable()
    Public Shared dsLOP As New System.Data.DataSet()
    Public Shared dsET As New System.Data.DataSet()
    Public Shared dsShlt As New System.Data.DataSet()
    Public Shared dsFS As New System.Data.DataSet()
    Public filename As String
    ''' <summary>
    ''' One SerialPort object serves the whole application. GC1200_ComPort stays Nothing until a
    ''' port name is stored.
    ''' </summary>
    Friend Shared com1 As New System.IO.Ports.SerialPort()
    Friend Shared GC1200_ComPort As String = Nothing
    Public Product_ID As String
    ''' <summary>
    ''' These are the Win32 RegisterDeviceNotification flags for a window-handle recipient and for
    ''' all device interface classes.
    ''' </summary>
    Public Const DEVICE_NOTIFY_ALL_INTERFACE_CLASSES As Integer = 4
    Public Const DEVICE_NOTIFY_WINDOW_HANDLE As Short = 0
    ''' <summary>
    ''' 536 and 537 are the Win32 messages 0x218 and 0x219. The PBT and DBT values are event codes
    ''' and device types carried with them.
    ''' </summary>
    Private Const WM_POWERBROADCAST As Integer = 536
    Private Const PBT_APMSUSPEND As Integer = 4
    Private Const WM_DEVICECHANGE As Integer = 537
    Private Const DBT_DEVICEARRIVAL As Integer = 32768
    Private Const DBT_DEVICEREMOVECOMPLETE As Integer = 32772
    Private Const DBT_DEVNODS_CHANGED As Integer = 7
    Private Const DBT_DEVTYP_VOLUME As Integer = 2
    Private Const DBT_DEVTYP_DEVICEINTERFACE As Integer = 5
    Private Const DBT_DEVTYP_HANDLE As Integer = 6
    Private Const DBT_DEVTYP_OEM As Integer = 0
    Private Const DBT_DEVTYP_PORT As Integer = 3
    Private thread As System.Threading.Thread
    ''' <summary>
    ''' Nothing until assigned. It lets other code reach that form without passing it along.
    ''' </summary>
    Friend Shared myObject As frmMain
    Private selectedDevice As String
    Private hNotifyDevNode As IntPtr

End Class
