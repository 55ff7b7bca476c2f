' Handles the events of the sensor calibration form's controls: S4, S3 and S2 alarm settings,
' fuel-voltage thresholds, pump start/stop thresholds and tank dimensions. There are three kinds
' of handler: some forward every change to InputSensorCalibSaveChanges, some set
' frmMain.f_save_changes directly, and some only enable or disable dependent controls. Paired
' threshold handlers keep one value above the other by writing to the partner control, which
' re-raises that control's ValueChanged handler. Most handlers that record or rearrange values do
' nothing until f_InputSensorCalib_init_complete is set, so values loaded into the controls are
' not treated as user edits.
Partial Public Class InputSensorCalib
    Inherits System.Windows.Forms.Form

    '' Declaration


#Region "S4 Digital input calibration"


    ''' <summary>
    ''' Keeps the S4 warning threshold strictly above the shutdown threshold, except for the
    ''' parameter-set and sensor combinations excluded below.
    ''' </summary>
    Private Sub udS4ShutdownThreshold_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udS4ShutdownThreshold.ValueChanged
        If f_InputSensorCalib_init_complete Then
            ' And binds tighter than Or, so this skips the handler when the parameter set is
            ' GC2X_R2 or GC2X_R3 and "S4 Sensor" is selected (compared case-insensitively), or
            ' when it is GC2X_R4, SGC421_R2 or SGC421_R3 and "4-20mA Sensor" or "0-5V Sensor" is
            ' selected. In those cases the change is neither reordered nor saved.
            If Not ((frmMain.Parameter_set = "GC2X_R2" And cbS4SensorSelection.SelectedItem.ToString.ToLower.Equals("S4 Sensor".ToLower)) Or (frmMain.Parameter_set = "GC2X_R3" And cbS4SensorSelection.SelectedItem.ToString.ToLower.Equals("S4 Sensor".ToLower)) Or _
                (frmMain.Parameter_set = "GC2X_R4" Or frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC421_R3") And _
                (cbS4SensorSelection.SelectedItem = "4-20mA Sensor" Or cbS4SensorSelection.SelectedItem = "0-5V Sensor")) Then
                ' Example: shutdown raised to 3.0 while warning is 2.5 gives warning 3.2. Equal
                ' values also trigger the push, so the two can never stay equal.
                If udS4ShutdownThreshold.Value >= udS4WarningThreshold.Value Then
                    ' This assignment raises udS4WarningThreshold_ValueChanged. There, warning is
                    ' now above shutdown, so it only saves again. NumericUpDown throws
                    ' ArgumentOutOfRangeException for a Value outside Minimum..Maximum, so the
                    ' warning control's Maximum must allow shutdown + 0.2.
                    udS4WarningThreshold.Value = udS4ShutdownThreshold.Value + 0.2
                End If
                InputSensorCalibSaveChanges()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the shutdown handler: when warning is lowered to or below shutdown, shutdown is
    ''' pushed 0.2 below it, under the same parameter-set and sensor exclusions.
    ''' </summary>
    Private Sub udS4WarningThreshold_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udS4WarningThreshold.ValueChanged
        If f_InputSensorCalib_init_complete Then
            If Not ((frmMain.Parameter_set = "GC2X_R2" And cbS4SensorSelection.SelectedItem.ToString.ToLower.Equals("S4 Sensor".ToLower)) Or (frmMain.Parameter_set = "GC2X_R3" And cbS4SensorSelection.SelectedItem.ToString.ToLower.Equals("S4 Sensor".ToLower)) Or _
                (frmMain.Parameter_set = "GC2X_R4" Or frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC421_R3") And _
                (cbS4SensorSelection.SelectedItem = "4-20mA Sensor" Or cbS4SensorSelection.SelectedItem = "0-5V Sensor")) Then
                If udS4WarningThreshold.Value <= udS4ShutdownThreshold.Value Then
                    ' Example: warning lowered to 1.0 while shutdown is 1.5 gives shutdown 0.8.
                    ' The shutdown handler then sees 0.8 < 1.0 and only saves. The result must not
                    ' fall below the shutdown control's Minimum.
                    udS4ShutdownThreshold.Value = udS4WarningThreshold.Value - 0.2
                End If
                InputSensorCalibSaveChanges()
            End If
        End If
    End Sub

    ''' <summary>
    ''' This handler and the plain ones after it call InputSensorCalibSaveChanges without checking
    ''' f_InputSensorCalib_init_complete. They also run when these values are set programmatically.
    ''' </summary>
    Private Sub udS1ShelterMonitoringDelay_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udS1ShelterMonitoringDelay.ValueChanged
        InputSensorCalibSaveChanges()
    End Sub

    Private Sub udS1ShelterDGRunDuration_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udS1ShelterDGRunDuration.ValueChanged
        InputSensorCalibSaveChanges()
    End Sub

    Private Sub pS1ShelterCktFaultAction_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pS1ShelterCktFaultAction.SelectedIndexChanged
        InputSensorCalibSaveChanges()
    End Sub

    Private Sub chS1ShelterNotification_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chS1ShelterNotification.CheckedChanged
        InputSensorCalibSaveChanges()
    End Sub

    Private Sub cbS4ThresholdType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbS4ThresholdType.SelectedIndexChanged
        InputSensorCalibSaveChanges()
    End Sub

    Private Sub cbS4CircuitFaultAction_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbS4CircuitFaultAction.SelectedIndexChanged
        InputSensorCalibSaveChanges()
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        InputSensorCalibSaveChanges()
    End Sub

    Private Sub tbS4AuxSensorAlarmName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbS4AuxSensorAlarmName.TextChanged
        InputSensorCalibSaveChanges()
    End Sub

#End Region

#Region "Digital input S3 calibration"
    Private Sub cbS3ThresholdType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbS3ThresholdType.SelectedIndexChanged
        InputSensorCalibSaveChanges()
    End Sub
    Private Sub tbS3AuxSensorAlarmName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbS3AuxSensorAlarmName.TextChanged
        InputSensorCalibSaveChanges()
    End Sub

#End Region

#Region "Digital input S2 calibration"
    Private Sub cbS2ThresholdType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbS2ThresholdType.SelectedIndexChanged
        InputSensorCalibSaveChanges()
    End Sub

    Private Sub tbS2AuxName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbS2AuxName.TextChanged
        InputSensorCalibSaveChanges()
    End Sub

    ''' <summary>
    ''' Although it sits in the S2 region, this handles the fuel capacity control and forwards its
    ''' changes in the same way.
    ''' </summary>
    Private Sub udFuelCap_ValueChanged_2(sender As Object, e As EventArgs) Handles udFuelCap.ValueChanged
        InputSensorCalibSaveChanges()
    End Sub
#End Region

    Private Sub cbS2CircuitFaultAction_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbS2CircuitFaultAction.SelectedIndexChanged
        InputSensorCalibSaveChanges()
    End Sub

    ''' <summary>
    ''' Index 0 of the action list disables the threshold field; any other index enables it. The
    ''' enable state changes only after initialisation, so during loading it keeps whatever state
    ''' was set elsewhere.
    ''' </summary>
    Private Sub cbS3LOPAction_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbS3LOPAction.SelectedIndexChanged
        If f_InputSensorCalib_init_complete Then
            If cbS3LOPAction.SelectedIndex = 0 Then
                udS3LOPThreshold.Enabled = False
            Else
                udS3LOPThreshold.Enabled = True
            End If
            InputSensorCalibSaveChanges()
        End If
    End Sub

    ''' <summary>
    ''' Unlike the threshold handlers, the enable state of the shutdown threshold follows the
    ''' checkbox even during initialisation. Only the dirty flag on frmMain waits for it.
    ''' </summary>
    Private Sub chS4FuelVoltShut_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chS4FuelVoltShut.CheckedChanged
        If chS4FuelVoltShut.Checked = True Then
            udS4FuelVoltShutThre.Enabled = True
        Else
            udS4FuelVoltShutThre.Enabled = False
        End If
        If f_InputSensorCalib_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub


    ''' <summary>
    ''' Keeps the notification threshold at least 2 above the shutdown threshold. Example: shutdown
    ''' set to 10 while notification is 9 gives notification 12. That change re-enters
    ''' udS4FuelVoltNotiThre_ValueChanged, which finds 12 &gt; 10 and only sets the flag.
    ''' </summary>
    Private Sub udS4FuelVoltShutThre_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udS4FuelVoltShutThre.ValueChanged
        If f_InputSensorCalib_init_complete Then
            If udS4FuelVoltShutThre.Value >= udS4FuelVoltNotiThre.Value Then
                udS4FuelVoltNotiThre.Value = udS4FuelVoltShutThre.Value + 2
            End If
            frmMain.f_save_changes = True
        End If
    End Sub


    Private Sub chS4FuelVoltNoti_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chS4FuelVoltNoti.CheckedChanged
        If chS4FuelVoltNoti.Checked = True Then
            udS4FuelVoltNotiThre.Enabled = True
        Else
            udS4FuelVoltNotiThre.Enabled = False
        End If
        If f_InputSensorCalib_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Mirror rule: a notification value at or below shutdown pulls shutdown down to notification -
    ''' 2. Example: notification 5 with shutdown 6 gives shutdown 3.
    ''' </summary>
    Private Sub udS4FuelVoltNotiThre_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udS4FuelVoltNotiThre.ValueChanged
        If f_InputSensorCalib_init_complete Then
            If udS4FuelVoltNotiThre.Value <= udS4FuelVoltShutThre.Value Then
                udS4FuelVoltShutThre.Value = udS4FuelVoltNotiThre.Value - 2
            End If
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udS4FuelVoltCap_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udS4FuelVoltCap.ValueChanged
        InputSensorCalibSaveChanges()
    End Sub

    Private Sub chS4FuelVoltWar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chS4FuelVoltWar.CheckedChanged
        If chS4FuelVoltWar.Checked = True Then
            udS4FuelVoltWarThre.Enabled = True
        Else
            udS4FuelVoltWarThre.Enabled = False
        End If
        If f_InputSensorCalib_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' The warning threshold is not checked against the shutdown or notification thresholds; only
    ''' the dirty flag is set.
    ''' </summary>
    Private Sub udS4FuelVoltWarThre_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udS4FuelVoltWarThre.ValueChanged
        If f_InputSensorCalib_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Only toggles the threshold field. Checking or unchecking this box does not mark the settings
    ''' as changed.
    ''' </summary>
    Private Sub chLFLAn3ShDn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chLFLAn3ShDn.CheckedChanged
        If chLFLAn3ShDn.Checked = True Then
            udLFLAn3ShThresh.Enabled = True
        Else
            udLFLAn3ShThresh.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Controls(1) of a NumericUpDown is its editable text box. If the user leaves it blank, it is
    ''' refilled with Minimum + 2 so the control has a number to parse back into Value. Example:
    ''' Minimum 0 gives "2". The Decimal sum is converted to text implicitly.
    ''' </summary>
    Private Sub udLFLAn3ShThresh_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udLFLAn3ShThresh.Leave
        If udLFLAn3ShThresh.Controls(1).Text = String.Empty Then
            udLFLAn3ShThresh.Controls(1).Text = udLFLAn3ShThresh.Minimum + 2
        End If
    End Sub


    Private Sub ChAn3LoFlLvlNotEn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChAn3LoFlLvlNotEn.CheckedChanged
        If ChAn3LoFlLvlNotEn.Checked = True Then
            UdAn3NotiThresh.Enabled = True
        Else
            UdAn3NotiThresh.Enabled = False
        End If
    End Sub

    Private Sub UdAn3NotiThresh_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UdAn3NotiThresh.Leave
        If UdAn3NotiThresh.Controls(1).Text = String.Empty Then
            UdAn3NotiThresh.Controls(1).Text = UdAn3NotiThresh.Minimum + 2
        End If
    End Sub

    Private Sub ChAn3FlTheftWarnEn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChAn3FlTheftWarnEn.CheckedChanged
        If ChAn3FlTheftWarnEn.Checked = True Then
            UdAn3FlThrftThresh.Enabled = True
        Else
            UdAn3FlThrftThresh.Enabled = False
        End If
    End Sub

    Private Sub UdAn3FlThrftThresh_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UdAn3FlThrftThresh.Leave
        If UdAn3FlThrftThresh.Controls(1).Text = String.Empty Then
            UdAn3FlThrftThresh.Controls(1).Text = UdAn3FlThrftThresh.Minimum + 2
        End If
    End Sub

    ''' <summary>
    ''' Same blank-text refill for the tank capacity field, again Minimum + 2.
    ''' </summary>
    Private Sub UdAn3FlTankCap_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UdAn3FlTankCap.Leave
        If UdAn3FlTankCap.Controls(1).Text = String.Empty Then
            UdAn3FlTankCap.Controls(1).Text = UdAn3FlTankCap.Minimum + 2
        End If
    End Sub

    ''' <summary>
    ''' The sensor voltage range controls only set the dirty flag. Nothing here keeps the low value
    ''' below the high value.
    ''' </summary>
    Private Sub udSenLowVolt_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udSenLowVolt.ValueChanged
        If f_InputSensorCalib_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udSenHighVolt_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udSenHighVolt.ValueChanged
        If f_InputSensorCalib_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' The second length and height fields are editable only while the checkbox is ticked. The
    ''' first set of tank dimensions is always editable.
    ''' </summary>
    Private Sub chTankTyp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chTankTyp.CheckedChanged
        If chTankTyp.Checked = True Then
            udTankLen2.Enabled = True
            udTankHeight2.Enabled = True
        Else
            udTankLen2.Enabled = False
            udTankHeight2.Enabled = False
        End If
    End Sub


    Private Sub udTankWidth_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udTankWidth.ValueChanged
        If f_InputSensorCalib_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udTankLen1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udTankLen1.ValueChanged
        If f_InputSensorCalib_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udTankHeight1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udTankHeight1.ValueChanged
        If f_InputSensorCalib_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udTankLen2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udTankLen2.ValueChanged
        If f_InputSensorCalib_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udTankHeight2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udTankHeight2.ValueChanged
        If f_InputSensorCalib_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' A blank low-voltage field is refilled just above its range (Minimum + 0.01). The
    ''' high-voltage field below uses Maximum - 0.01, so each refill lands near its own end of the
    ''' range.
    ''' </summary>
    Private Sub udSenLowVolt_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udSenLowVolt.Leave
        If udSenLowVolt.Controls(1).Text = String.Empty Then
            udSenLowVolt.Controls(1).Text = udSenLowVolt.Minimum + 0.01
        End If
    End Sub

    Private Sub udSenHighVolt_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udSenHighVolt.Leave
        If udSenHighVolt.Controls(1).Text = String.Empty Then
            udSenHighVolt.Controls(1).Text = udSenHighVolt.Maximum - 0.01
        End If
    End Sub

    ''' <summary>
    ''' The tank dimension refills use fixed offsets from each control's Minimum: width and second
    ''' length +600, first length +1000, first height +200, second height +150. Example: Minimum 0
    ''' on width gives "600".
    ''' </summary>
    Private Sub udTankWidth_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udTankWidth.Leave
        If udTankWidth.Controls(1).Text = String.Empty Then
            udTankWidth.Controls(1).Text = udTankWidth.Minimum + 600
        End If
    End Sub

    Private Sub udTankLen1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udTankLen1.Leave
        If udTankLen1.Controls(1).Text = String.Empty Then
            udTankLen1.Controls(1).Text = udTankLen1.Minimum + 1000
        End If
    End Sub

    Private Sub udTankHeight1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udTankHeight1.Leave
        If udTankHeight1.Controls(1).Text = String.Empty Then
            udTankHeight1.Controls(1).Text = udTankHeight1.Minimum + 200
        End If
    End Sub

    Private Sub udTankLen2_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udTankLen2.Leave
        If udTankLen2.Controls(1).Text = String.Empty Then
            udTankLen2.Controls(1).Text = udTankLen2.Minimum + 600
        End If
    End Sub


    Private Sub udTankHeight2_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udTankHeight2.Leave
        If udTankHeight2.Controls(1).Text = String.Empty Then
            udTankHeight2.Controls(1).Text = udTankHeight2.Minimum + 150
        End If
    End Sub

    ''' <summary>
    ''' Each click creates a new frmTankinfo and shows it without blocking. fTankinfo keeps only the
    ''' latest instance, while windows opened earlier stay open.
    ''' </summary>
    Private Sub Label138_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label138.Click

        fTankinfo = New frmTankinfo
        fTankinfo.Show()

    End Sub

    Private Sub Label160_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label160.Click
        fTankinfo = New frmTankinfo
        fTankinfo.Show()
    End Sub


    ''' <summary>
    ''' Enables or disables the second S4 tank length and height fields together with their
    ''' captions, so the labels look the same as the fields they describe.
    ''' </summary>
    Private Sub chS4_TankTyp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chS4_TankTyp.CheckedChanged
        If chS4_TankTyp.Checked = True Then
            lblS4_TankLen2.Enabled = True
            udS4_TankLen2.Enabled = True
            Label163.Enabled = True
            lblS4_TankHeight2.Enabled = True
            udS4_TankHeight2.Enabled = True
            Label162.Enabled = True
        Else
            lblS4_TankLen2.Enabled = False
            udS4_TankLen2.Enabled = False
            Label163.Enabled = False
            lblS4_TankHeight2.Enabled = False
            udS4_TankHeight2.Enabled = False
            Label162.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Keeps the pump stop threshold at least 1 above the start threshold. Example: start raised to
    ''' 20 while stop is 18 gives stop 21. The stop handler then sees 21 &gt; 20 and only sets the
    ''' dirty flag.
    ''' </summary>
    Private Sub udPumpStrThresh_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udPumpStrThresh.ValueChanged
        If f_InputSensorCalib_init_complete Then
            If udPumpStrThresh.Value >= udPumpStopThresh.Value Then
                udPumpStopThresh.Value = udPumpStrThresh.Value + 1
            End If
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udPumpStrThresh_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udPumpStrThresh.Leave
        If udPumpStrThresh.Controls(1).Text = String.Empty Then
            udPumpStrThresh.Controls(1).Text = udPumpStrThresh.Minimum + 2
        End If
    End Sub

    ''' <summary>
    ''' Mirror rule: lowering stop to or below start pulls start to stop - 1. Example: stop 15 with
    ''' start 15 gives start 14. The result must stay within the start control's Minimum.
    ''' </summary>
    Private Sub udPumpStopThresh_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udPumpStopThresh.ValueChanged
        If f_InputSensorCalib_init_complete Then
            If udPumpStopThresh.Value <= udPumpStrThresh.Value Then
                udPumpStrThresh.Value = udPumpStopThresh.Value - 1
            End If
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udPumpStopThresh_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udPumpStopThresh.Leave
        If udPumpStopThresh.Controls(1).Text = String.Empty Then
            udPumpStopThresh.Controls(1).Text = udPumpStopThresh.Minimum + 2
        End If
    End Sub

    ''' <summary>
    ''' Same start/stop ordering with a gap of 1, applied to the second pair of pump thresholds.
    ''' Each side's push re-enters the other side's handler once.
    ''' </summary>
    Private Sub udLOPFUELpumpstr_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udLOPFUELpumpstr.ValueChanged
        If f_InputSensorCalib_init_complete Then
            If udLOPFUELpumpstr.Value >= udLOPFUELpumpstop.Value Then
                udLOPFUELpumpstop.Value = udLOPFUELpumpstr.Value + 1
            End If
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udLOPFUELpumpstr_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udLOPFUELpumpstr.Leave
        If udLOPFUELpumpstr.Controls(1).Text = String.Empty Then
            udLOPFUELpumpstr.Controls(1).Text = udLOPFUELpumpstr.Minimum + 2
        End If
    End Sub

    Private Sub udLOPFUELpumpstop_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udLOPFUELpumpstop.ValueChanged
        If f_InputSensorCalib_init_complete Then
            If udLOPFUELpumpstop.Value <= udLOPFUELpumpstr.Value Then
                udLOPFUELpumpstr.Value = udLOPFUELpumpstop.Value - 1
            End If
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udLOPFUELpumpstop_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udLOPFUELpumpstop.Leave
        If udLOPFUELpumpstop.Controls(1).Text = String.Empty Then
            udLOPFUELpumpstop.Controls(1).Text = udLOPFUELpumpstop.Minimum + 2
        End If
    End Sub

    ''' <summary>
    ''' Only marks the settings as changed, and only after initialisation.
    ''' </summary>
    Private Sub cbLOPResCircuitFaultAction_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbLOPResCircuitFaultAction.SelectedIndexChanged

        If f_InputSensorCalib_init_complete Then
            frmMain.f_save_changes = True
        End If

    End Sub
End Class
