' Defines the governor form's public flags, its constructor and its disposal; the first-entry
' flags start True and the init-complete flag starts False.
Partial Public Class frmGovernor
    Inherits System.Windows.Forms.Form

    'Kræves af Windows Form-designeren

    Public f_frmGovernor1_init_complete As Boolean = False
    '*** "First entry after saving flags"
    Public f_first_entry_ecoud As Boolean = True
    Public f_first_entry_ecotr As Boolean = True
    Public f_first_entry_genud As Boolean = True
    Public f_first_entry_gentr As Boolean = True
    Public f_first_entry_engud As Boolean = True
    Public f_first_entry_engtr As Boolean = True
    Public f_first_entry_govud As Boolean = True
    Public f_first_entry_govtr As Boolean = True
    Public f_first_entry_govMode As Boolean = True
    Public f_e_gov_selected As Boolean = False
    Public f_start_stop_selected As Boolean = True

    ''' <summary>
    ''' Builds the designer controls before anything else can touch them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Formen overskriver Dispose for at rydde efter sig selv i komponentlisten.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are freed only on an explicit Dispose, not during finalization, and only
            ' when the container exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' In Finally, the base form is disposed even if a component's Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
