' Holds the form's public state (an init-complete flag, a template DataTable, and paired
' Used/Removed flags per sensor option, all starting False), plus construction and disposal of the
' designer controls.
Partial Public Class InputSensorCalib
    Inherits System.Windows.Forms.Form

    Public f_InputSensorCalib_init_complete As Boolean = False

    Public sensor_table_template As New DataTable
    Public flagLopAsResistiveUsed As Boolean = False
    Public flagLopAsCurrentRemoved As Boolean = False
    Public flagLopAsCurrentUsed As Boolean = False
    Public flagLopAsvoltRemoved As Boolean = False
    Public flagLopAsvoltUsed As Boolean = False
    Public flagLopAsResistiveRemoved As Boolean = False
    Public flagS1SheltUsed As Boolean = False
    Public flagS1SheltRemoved As Boolean = False
    Public flagFuelAsResistiveUsed As Boolean = False
    Public flagFuelAsResistiveRemoved As Boolean = False
    Public flagFuelAsVoltageUsed As Boolean = False
    Public flagFuelAsVoltageRemoved As Boolean = False
    Public flagFuelAnalog1Used As Boolean = False
    Public flagFuelAnalog1Removed As Boolean = False
    Public flagFuelAnalog3Used As Boolean = False
    Public flagFuelAnalog3Removed As Boolean = False

    ''' <summary>
    ''' Field initializers have already run when InitializeComponent builds the designer controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components is released only on an explicit dispose, and only when it exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base Form is disposed even if releasing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
