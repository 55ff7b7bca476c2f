''' <summary>
''' A settings screen for maintenance values with four pairs of controls: oil, air, fuel and general
''' maintenance hours. Each pair is a numeric up-down and a trackbar kept equal in both directions.
''' The general item also has an action list that enables or disables its hours pair and due date.
''' Every edit sets frmMain.f_save_changes, but only once f_frmMaintenance_init_complete is True.
''' That flag is set outside this class, so values written during loading are not counted as user
''' changes. Leave handlers refill an emptied up-down text, and one shared KeyPress handler filters
''' typed keys.
''' </summary>
Public Class frmMaintenance

    ''' <summary>
    ''' While this is False, control events still run but leave frmMain.f_save_changes alone.
    ''' </summary>
    Public f_frmMaintenance_init_complete As Boolean = False
    Public ServiceDueud() As System.Windows.Forms.NumericUpDown
    Public ServiceDuetr() As System.Windows.Forms.TrackBar
    Public MnanceDate() As System.Windows.Forms.TextBox
    Public AirDate() As System.Windows.Forms.TextBox
    Public FuelDate() As System.Windows.Forms.TextBox

    ' mono raises Load again each time this screen gets a new handle (every placing in lbMain);
    ' .NET raises it once, so later placings skip it.
    Private f_load_raised As Boolean
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        If f_load_raised Then Exit Sub
        f_load_raised = True
        ' Returning before MyBase.OnLoad also suppresses the Load event. frmMaintenance_Load then
        ' sets its default date only once and cannot overwrite a date loaded later.
        MyBase.OnLoad(e)
    End Sub

    Private Sub frmMaintenance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This raises dpMnanceSerDueDate.ValueChanged, which marks unsaved changes only if the
        ' init flag is already True.
        Me.dpMnanceSerDueDate.Value = Date.Now.AddDays(90)
    End Sub

    Private Sub cbOilAction_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbOilAction.SelectedIndexChanged
        If f_frmMaintenance_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub cbAirAction_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbAirAction.SelectedIndexChanged
        If f_frmMaintenance_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub cbFuelAction_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbFuelAction.SelectedIndexChanged
        If f_frmMaintenance_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udOilFilter_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udOilFilter.ValueChanged
        ' Setting TrackBar.Value in code does not raise Scroll, so this does not bounce back into
        ' trOilHrsValue_Scroll. A value outside the trackbar's Minimum..Maximum throws, so both
        ' controls need matching ranges.
        Me.trOilFilter.Value = Convert.ToInt32(udOilFilter.Value)

        If f_frmMaintenance_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trOilHrsValue_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trOilFilter.Scroll
        ' Setting the up-down Value raises udOilFilter_ValueChanged, which writes the same number
        ' back to the trackbar and sets the save flag again.
        Me.udOilFilter.Value = Me.trOilFilter.Value

        If f_frmMaintenance_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udOilFilter_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles udOilFilter.Leave
        ' Controls(1) is the up-down's inner text box. Clearing it leaves Value unchanged, so it
        ' is refilled from the trackbar, which still holds the last committed number.
        If udOilFilter.Controls(1).Text = "" Then
            udOilFilter.Controls(1).Text = trOilFilter.Value
        End If
    End Sub

    Private Sub udAirFilter_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udAirFilter.ValueChanged
        Me.trAirFilter.Value = Convert.ToInt32(udAirFilter.Value)

        If f_frmMaintenance_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trAirHrsValue_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trAirFilter.Scroll
        Me.udAirFilter.Value = Me.trAirFilter.Value

        If f_frmMaintenance_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udAirFilter_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles udAirFilter.Leave
        If udAirFilter.Controls(1).Text = "" Then
            udAirFilter.Controls(1).Text = trAirFilter.Value
        End If
    End Sub

    Private Sub udFuelFilter_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udFuelFilter.ValueChanged
        Me.trFuelFilter.Value = Convert.ToInt32(udFuelFilter.Value)

        If f_frmMaintenance_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trFuelHrsValue_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trFuelFilter.Scroll
        Me.udFuelFilter.Value = Me.trFuelFilter.Value

        If f_frmMaintenance_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udFuelFilter_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles udFuelFilter.Leave
        If udFuelFilter.Controls(1).Text = "" Then
            udFuelFilter.Controls(1).Text = trFuelFilter.Value
        End If
    End Sub


    Private Sub cbMnanceAction_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbMnanceAction.SelectedIndexChanged
        ' With "None" selected, the hours pair and due date are all disabled. Any other item
        ' enables the hours pair and, with exceptions, the date.
        If (cbMnanceAction.SelectedItem = "None") Then
            udMnanceHrsValue.Enabled = False
            trMnanceHrsValue.Enabled = False
            dpMnanceSerDueDate.Enabled = False
        Else
            udMnanceHrsValue.Enabled = True
            trMnanceHrsValue.Enabled = True
            ' For Parameter_set "88" the due date stays in whatever state it already had rather
            ' than being enabled.
            If (Not (frmMain.Parameter_set = "88")) Then
                dpMnanceSerDueDate.Enabled = True
            End If
            ' DisableMnanceDateForNonRTC runs after the enabling above, so for these listed
            ' parameter sets its settings take precedence.
            If (frmMain.Parameter_set = "GC1X_R1" Or frmMain.Parameter_set = "GC701_R1" Or frmMain.Parameter_set = "GC700_R1" Or frmMain.Parameter_set = "GC500_R2" Or frmMain.Parameter_set = "GC500_R3" Or frmMain.Parameter_set = "GC1100_R6" Or frmMain.Parameter_set = "GC1200_R6" Or frmMain.Parameter_set = "GC600_R1" Or frmMain.Parameter_set = "SGC120_R2" Or frmMain.Parameter_set = "SGC110_R2" Or frmMain.Parameter_set = "SGC110_R3" Or frmMain.Parameter_set = "SGC120_R3") Then
                M_Initilization_Controls.DisableMnanceDateForNonRTC()
            End If
        End If

        If f_frmMaintenance_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udMnanceHrsFilter_ValueChanged(sender As Object, e As EventArgs) Handles udMnanceHrsValue.ValueChanged
        ' Works like udOilFilter_ValueChanged: the trackbar follows the up-down without raising
        ' Scroll.
        Me.trMnanceHrsValue.Value = Convert.ToInt32(udMnanceHrsValue.Value)

        If f_frmMaintenance_init_complete = True Then
            frmMain.f_save_changes = True
        End If

    End Sub

    Private Sub trMnanceHrsValue_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trMnanceHrsValue.Scroll
        Me.udMnanceHrsValue.Value = Me.trMnanceHrsValue.Value

        If f_frmMaintenance_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Marks changes on leaving the picker as well as on ValueChanged, so an edit is flagged either
    ''' way.
    ''' </summary>
    Private Sub dpMnanceSerDueDate_Leave(sender As Object, e As EventArgs) Handles dpMnanceSerDueDate.Leave
        If f_frmMaintenance_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub dpMnanceSerDueDate_ValueChanged(sender As Object, e As EventArgs) Handles dpMnanceSerDueDate.ValueChanged
        If f_frmMaintenance_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udMnanceHrsValue_Leave(sender As Object, e As EventArgs) Handles udMnanceHrsValue.Leave
        ' Same refill as udOilFilter_Leave: an emptied inner text box is restored from the
        ' trackbar value.
        If Me.udMnanceHrsValue.Controls(1).Text = "" Then
            udMnanceHrsValue.Controls(1).Text = trMnanceHrsValue.Value
        End If
    End Sub

    ''' <summary>
    ''' Shared by all four up-downs. For example, Ctrl+V arrives as character 22, which is not in
    ''' the allowed set, so pasting is dropped while Ctrl+C (3) still passes.
    ''' </summary>
    Private Sub udTimer_KeyPress(sender As Object, e As KeyPressEventArgs) Handles udFuelFilter.KeyPress, udOilFilter.KeyPress, udMnanceHrsValue.KeyPress, udAirFilter.KeyPress
        ' Only Enter, Backspace, Ctrl+C and digits get through, so minus signs and decimal separators
        ' cannot be typed. Setting KeyChar to ChrW(0) drops the key.
        If Asc(e.KeyChar) <> 13 AndAlso Not (Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 3) AndAlso (Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57) Then
            e.KeyChar = ChrW(0)
        End If
    End Sub

End Class
