''' <summary>
''' Holds the maintenance settings for the oil, air and fuel filters and for general service. Each
''' setting pairs a spin box with a track bar that mirror each other, plus an action combo box, and
''' general service also has a due-date picker. Every change handler sets frmMain.f_save_changes,
''' but only once f_frmMaintenance_init_complete is True. So code that fills the controls while the
''' flag is still False does not count as a user edit.
''' </summary>
Public Class frmMaintenance

    ''' <summary>
    ''' Nothing in this class sets this to True, so until other code does, no handler here marks
    ''' unsaved changes.
    ''' </summary>
    Public f_frmMaintenance_init_complete As Boolean = False

    Public ServiceDueud() As NumericUpDown
    Public ServiceDuetr() As TrackBar
    Public MnanceDate() As TextBox
    Public AirDate() As TextBox
    Public FuelDate() As TextBox

    Private Sub frmMaintenance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This assignment can raise ValueChanged, which marks a save only if the init flag is
        ' already True.
        dpMnanceSerDueDate.Value = Date.Now
    End Sub

    Private Sub cbOilAction_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbOilAction.SelectedIndexChanged
        ' The three filter combo boxes and the maintenance combo box only mark changes and do not
        ' touch any other control.
        If f_frmMaintenance_init_complete Then frmMain.f_save_changes = True
    End Sub

    Private Sub cbAirAction_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbAirAction.SelectedIndexChanged
        If f_frmMaintenance_init_complete Then frmMain.f_save_changes = True
    End Sub

    Private Sub cbFuelAction_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbFuelAction.SelectedIndexChanged
        If f_frmMaintenance_init_complete Then frmMain.f_save_changes = True
    End Sub

    Private Sub udOilFilter_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles udOilFilter.ValueChanged
        ' The spin box and track bar share the range 100..65000, so this assignment cannot go out
        ' of range. Setting the track bar in code raises no Scroll, so the two controls do not
        ' loop.
        ' Mono raises ValueChanged inside InitializeComponent (.NET defers it), before the track bar has its range.
        If udOilFilter.Value >= trOilFilter.Minimum And udOilFilter.Value <= trOilFilter.Maximum Then trOilFilter.Value = udOilFilter.Value
        If f_frmMaintenance_init_complete Then frmMain.f_save_changes = True
    End Sub

    Private Sub trOilHrsValue_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles trOilFilter.Scroll
        ' Assigning the spin box raises its ValueChanged. That handler writes the same value back
        ' to the track bar without another Scroll and sets the save flag a second time, which does
        ' no harm.
        udOilFilter.Value = trOilFilter.Value
        If f_frmMaintenance_init_complete Then frmMain.f_save_changes = True
    End Sub

    Private Sub udOilFilter_Leave(sender As Object, e As EventArgs) Handles udOilFilter.Leave
        ' Controls(1) is the spin box's edit child. If the user clears the text and leaves, Value
        ' itself is unchanged, so the track bar's copy is shown again. For example, a value of 500
        ' that was erased reappears as "500".
        If udOilFilter.Controls(1).Text = "" Then
            udOilFilter.Controls(1).Text = trOilFilter.Value
        End If
    End Sub

    Private Sub udAirFilter_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles udAirFilter.ValueChanged
        ' Mono raises ValueChanged inside InitializeComponent (.NET defers it), before the track bar has its range.
        If udAirFilter.Value >= trAirFilter.Minimum And udAirFilter.Value <= trAirFilter.Maximum Then trAirFilter.Value = udAirFilter.Value
        If f_frmMaintenance_init_complete Then frmMain.f_save_changes = True
    End Sub

    Private Sub trAirHrsValue_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles trAirFilter.Scroll
        ' Same mirroring as the oil pair: this Scroll feeds the spin box, whose ValueChanged feeds
        ' the track bar back.
        udAirFilter.Value = trAirFilter.Value
        If f_frmMaintenance_init_complete Then frmMain.f_save_changes = True
    End Sub

    Private Sub udAirFilter_Leave(sender As Object, e As EventArgs) Handles udAirFilter.Leave
        ' Restores the blanked text of the air filter spin box from its track bar, as the oil pair
        ' does.
        If udAirFilter.Controls(1).Text = "" Then
            udAirFilter.Controls(1).Text = trAirFilter.Value
        End If
    End Sub

    Private Sub udFuelFilter_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles udFuelFilter.ValueChanged
        ' Mono raises ValueChanged inside InitializeComponent (.NET defers it), before the track bar has its range.
        If udFuelFilter.Value >= trFuelFilter.Minimum And udFuelFilter.Value <= trFuelFilter.Maximum Then trFuelFilter.Value = udFuelFilter.Value
        If f_frmMaintenance_init_complete Then frmMain.f_save_changes = True
    End Sub

    Private Sub trFuelHrsValue_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles trFuelFilter.Scroll
        ' Same mirroring as the oil pair, for the fuel filter.
        udFuelFilter.Value = trFuelFilter.Value
        If f_frmMaintenance_init_complete Then frmMain.f_save_changes = True
    End Sub

    Private Sub udFuelFilter_Leave(sender As Object, e As EventArgs) Handles udFuelFilter.Leave
        If udFuelFilter.Controls(1).Text = "" Then
            udFuelFilter.Controls(1).Text = trFuelFilter.Value
        End If
    End Sub

    Private Sub cbMnanceAction_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbMnanceAction.SelectedIndexChanged
        If f_frmMaintenance_init_complete Then frmMain.f_save_changes = True
    End Sub

    Private Sub udMnanceHrsFilter_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles udMnanceHrsValue.ValueChanged
        ' Mono raises ValueChanged inside InitializeComponent (.NET defers it), before the track bar has its range.
        If udMnanceHrsValue.Value >= trMnanceHrsValue.Minimum And udMnanceHrsValue.Value <= trMnanceHrsValue.Maximum Then trMnanceHrsValue.Value = udMnanceHrsValue.Value
        If f_frmMaintenance_init_complete Then frmMain.f_save_changes = True
    End Sub

    Private Sub trMnanceHrsValue_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles trMnanceHrsValue.Scroll
        ' The general service hours use the same spin box and track bar mirroring as the three
        ' filters.
        udMnanceHrsValue.Value = trMnanceHrsValue.Value
        If f_frmMaintenance_init_complete Then frmMain.f_save_changes = True
    End Sub

    Private Sub dpMnanceSerDueDate_Leave(sender As Object, e As EventArgs) Handles dpMnanceSerDueDate.Leave
        ' Leaving the picker sets the save flag even when the date was not edited, so a save is
        ' requested after the user merely passes through it.
        If f_frmMaintenance_init_complete Then frmMain.f_save_changes = True
    End Sub

    Private Sub dpMnanceSerDueDate_ValueChanged(sender As Object, e As EventArgs) Handles dpMnanceSerDueDate.ValueChanged
        If f_frmMaintenance_init_complete Then frmMain.f_save_changes = True
    End Sub

End Class
