' Event handlers for the ECU settings on the engine configuration form, keeping this form,
' InputSensorCalib and frmOutputs consistent with each other. Most handlers do nothing until
' f_frmEngine1_init_complete is True, so filling controls during load neither changes other forms
' nor marks the configuration dirty; after that, each user edit sets frmMain.f_save_changes. The
' lube oil pressure and coolant temperature checkboxes move a quantity between an analog sensor
' input and the ECU: they reset the matching sensor combo in InputSensorCalib to "Not used", take
' that choice out of its list except for GC1211_R8, and add a tab page to tcEngine, and unchecking
' reverses this. Preheat controls are enabled from the preheat checkbox or any frmOutputs digital
' output whose source names "Preheat", and the preheat temperature option also needs a coolant
' temperature source. Leave handlers refill blank numeric boxes with their Minimum, and action
' combos gate their activation and delay controls.
Imports System
Imports System.Math

Partial Public Class frmEngine
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Has two separate paths chosen by frmMain.Parameter_set. For GC1211_R8 the checkbox alone
    ''' drives the tab, and the analog LOP choices stay in their lists. For every other parameter
    ''' set the choices are also removed from, or put back into, the InputSensorCalib combo lists.
    ''' </summary>
    Private Sub chEngNewLOP_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chEngNewLOP.CheckedChanged
        If (f_frmEngine1_init_complete = True) Then
            'Add Lube Oil Pressure tab in Engine Config if LOP is enabled
            If frmMain.Parameter_set = "GC1211_R8" Then
                ' For GC1211_R8 at most one analog LOP source is reset: the resistive source is
                ' checked first, and the current/voltage selection is cleared only when the
                ' resistive source was not set to LOP.
                If chEngNewLOP.Checked = True Then
                    If InputSensorCalib.cbAnalogLOPResSource.SelectedItem = "Lube Oil Pressure" Then
                        InputSensorCalib.cbAnalogLOPResSource.SelectedItem = "Not used"
                    ElseIf InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "LOP 4-20mA Sensor" Or InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "LOP 0-5V Sensor" Then
                        InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "Not used"
                    End If
                    ' In this path the tab is added or removed with no change to cbEngOPFaultAct,
                    ' unlike the other parameter sets below.
                    tcEngine.TabPages.Add(tpEngOilPressure)
                Else
                    tcEngine.TabPages.Remove(tpEngOilPressure)
                End If
            Else
                ' This branch runs when the box is checked, and also while the resistive source
                ' still reads "Lube Oil Pressure", even if the box is unchecked. The comparison
                ' ignores case. Calling ToString on SelectedItem expects an item to be selected in
                ' cbAnalogLOPResSource.
                If chEngNewLOP.Checked = True Or InputSensorCalib.cbAnalogLOPResSource.SelectedItem.ToString.ToLower.Equals("Lube Oil Pressure".ToLower) = True Then
                    ' Removing the page first and adding it again at the end of this branch shows
                    ' the page once, whichever state the tab control was in.
                    tcEngine.TabPages.Remove(tpEngOilPressure)
                    ' The ElseIf chain resets one source: the resistive source first, then the S4
                    ' sensor for SGC120_R3 or the current selection for SGC421_R2/R3. Example: on
                    ' SGC120_R3 with the resistive source "Lube Oil Pressure" and S4 set to LOP,
                    ' only the resistive source becomes "Not used".
                    If InputSensorCalib.cbAnalogLOPResSource.SelectedItem.ToString.ToLower.Equals("Lube Oil Pressure".ToLower) = True Then
                        InputSensorCalib.cbAnalogLOPResSource.SelectedItem = "Not used"
                    ElseIf frmMain.Parameter_set = "SGC120_R3" Then
                        If InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor (4-20 mA LOP)" Then
                            InputSensorCalib.cbS4SensorSelection.SelectedItem = "Not used"
                        End If
                    ElseIf frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC421_R3" Then
                        If InputSensorCalib.cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("Lube Oil Pressure".ToLower) = True Then
                            InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "Not used"
                        End If
                    End If
                    ' The LOP entries are then removed from every applicable list, whatever was
                    ' reset above, so LOP cannot be chosen again as an analog input while the ECU
                    ' option is on. Each selection was moved off the entry first, so no combo is
                    ' left pointing at a removed item.
                    InputSensorCalib.cbAnalogLOPResSource.Items.Remove("Lube Oil Pressure")
                    If frmMain.Parameter_set = "SGC120_R3" Then
                        InputSensorCalib.cbS4SensorSelection.Items.Remove("S4 Sensor (4-20 mA LOP)")
                    ElseIf frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC421_R3" Then
                        InputSensorCalib.cbLOPCurrSelectn.Items.Remove("Lube Oil Pressure")
                    End If
                    tcEngine.TabPages.Add(tpEngOilPressure)
                    ' The LOP fault action is fixed at "None" and locked for as long as this
                    ' option stays on.
                    cbEngOPFaultAct.SelectedItem = "None"
                    cbEngOPFaultAct.Enabled = False
                Else
                    'Restore the LOP input option in the input sensor calibration
                    InputSensorCalib.cbAnalogLOPResSource.Items.Remove("Lube Oil Pressure")
                    ' Items in a ComboBox list may repeat, so removing before adding keeps exactly
                    ' one "Lube Oil Pressure" entry, now at the end of the list, however often the
                    ' box is toggled.
                    InputSensorCalib.cbAnalogLOPResSource.Items.Add("Lube Oil Pressure")
                    ' The same single-entry restore is done for the sensor list of the current
                    ' parameter set: S4 for SGC120_R3, the current selection for SGC421_R2/R3.
                    If frmMain.Parameter_set = "SGC120_R3" Then
                        InputSensorCalib.cbS4SensorSelection.Items.Remove("S4 Sensor (4-20 mA LOP)")
                        InputSensorCalib.cbS4SensorSelection.Items.Add("S4 Sensor (4-20 mA LOP)")
                    ElseIf frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC421_R3" Then
                        InputSensorCalib.cbLOPCurrSelectn.Items.Remove("Lube Oil Pressure")
                        InputSensorCalib.cbLOPCurrSelectn.Items.Add("Lube Oil Pressure")
                    End If
                    tcEngine.TabPages.Remove(tpEngOilPressure)
                    ' The fault action is unlocked but keeps the "None" set while the option was
                    ' on; the user has to choose an action again.
                    cbEngOPFaultAct.Enabled = True
                End If
            End If
            ' Reached for either parameter-set path, so any toggle after load marks the
            ' configuration as changed.
            frmMain.f_save_changes = True
        End If

    End Sub

    ''' <summary>
    ''' Follows the same pattern as the LOP handler. The GC1211_R8 path tests for "Engine
    ''' Temperature Sensor", while the other path tests, removes and restores "Engine Coolant
    ''' Temperature Sensor". Only cbAnalogHwtSource is involved here.
    ''' </summary>
    Private Sub chEngNewCoolTemp_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chEngNewCoolTemp.CheckedChanged
        If (f_frmEngine1_init_complete = True) Then
            'Add Engine Coolant Temperature tab in Engine Config if Cool temperature is enabled
            If frmMain.Parameter_set = "GC1211_R8" Then
                If chEngNewCoolTemp.Checked = True Then
                    ' ToString on SelectedItem expects cbAnalogHwtSource to have a selection; the
                    ' comparison ignores case.
                    If InputSensorCalib.cbAnalogHwtSource.SelectedItem.ToString.ToLower.Equals("Engine Temperature Sensor".ToLower) = True Then
                        InputSensorCalib.cbAnalogHwtSource.SelectedItem = "Not used"
                    End If
                    tcEngine.TabPages.Add(tpEngCoolTemp)
                Else
                    tcEngine.TabPages.Remove(tpEngCoolTemp)
                End If
            Else
                ' As with LOP, the branch also runs while the analog source still reads the
                ' coolant sensor, even if the box is unchecked, so that selection is cleared
                ' before its entry is removed.
                If chEngNewCoolTemp.Checked = True Or InputSensorCalib.cbAnalogHwtSource.SelectedItem.ToString.ToLower.Equals("Engine Coolant Temperature Sensor".ToLower) = True Then
                    tcEngine.TabPages.Remove(tpEngCoolTemp)
                    If InputSensorCalib.cbAnalogHwtSource.SelectedItem.ToString.ToLower.Equals("Engine Coolant Temperature Sensor".ToLower) = True Then
                        InputSensorCalib.cbAnalogHwtSource.SelectedItem = "Not used"
                    End If
                    InputSensorCalib.cbAnalogHwtSource.Items.Remove("Engine Coolant Temperature Sensor")
                    tcEngine.TabPages.Add(tpEngCoolTemp)
                    ' The coolant circuit fault action is fixed at "None" and locked while coolant
                    ' temperature comes from the ECU.
                    cbEngCTempCktFltAct.SelectedItem = "None"
                    cbEngCTempCktFltAct.Enabled = False
                    'Enable G1 preheat and temperature enable only if preheat is enabled
                    If frmOutputs.cbDOASource.SelectedItem.ToString.Contains("Preheat") Or frmOutputs.cbDOBSource.SelectedItem.ToString.Contains("Preheat") Or _
                        frmOutputs.cbDOCSource.SelectedItem.ToString.Contains("Preheat") Or frmOutputs.cbDODSource.SelectedItem.ToString.Contains("Preheat") Or frmOutputs.cbDOESource.SelectedItem.ToString.Contains("Preheat") Or _
                        frmOutputs.cbDOFSource.SelectedItem.ToString.Contains("Preheat") Or frmOutputs.cbDOGSource.SelectedItem.ToString.Contains("Preheat") Or frmOutputs.cbDOPfcASource.SelectedItem.ToString.Contains("Preheat") Or _
                        frmOutputs.cbDOPfcBSource.SelectedItem.ToString.Contains("Preheat") Or chEngNewPreheat.Checked Then
                        ' Coolant temperature is now available, so the preheat time and the
                        ' temperature option follow the preheat state alone. That state is on when
                        ' chEngNewPreheat is checked or any of the nine digital output sources (A
                        ' to G and the two Pfc outputs) contains "Preheat". Each of those combos
                        ' needs a selected item for ToString.
                        udPHTime.Enabled = True
                        trPHTime.Enabled = True
                        chPHTempEn.Enabled = True
                    Else
                        udPHTime.Enabled = False
                        trPHTime.Enabled = False
                        chPHTempEn.Enabled = False
                    End If

                Else
                    'Restore the Coolant Temperature sensor option in the input sensor calibration
                    InputSensorCalib.cbAnalogHwtSource.Items.Remove("Engine Coolant Temperature Sensor")
                    ' Remove then Add leaves a single coolant sensor entry at the end of the list.
                    InputSensorCalib.cbAnalogHwtSource.Items.Add("Engine Coolant Temperature Sensor")
                    tcEngine.TabPages.Remove(tpEngCoolTemp)
                    ' The circuit fault action is unlocked but stays at "None".
                    cbEngCTempCktFltAct.Enabled = True
                    'Disable It on user unselecting the Cool temperature(Otherwise try will happen when AI -GC122 preheat is on)
                    chPHTempEn.Checked = False
                    ' The preheat time controls are left as they are; only the temperature option
                    ' is cleared and locked, because no coolant source remains from this checkbox.
                    chPHTempEn.Enabled = False
                End If
            End If
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Checking this forces "Alternator frequency" and locks the speed source together with the
    ''' teeth count controls.
    ''' </summary>
    Private Sub chEngNewEngSpeed_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chEngNewEngSpeed.CheckedChanged
        If (f_frmEngine1_init_complete = True) Then
            'Disable the EngineSpeed settings if Engine Speed is enabled
            If chEngNewEngSpeed.Checked = True Then
                cbEngineSpeed.SelectedItem = "Alternator frequency"
                cbEngineSpeed.Enabled = False
                udTeeth.Enabled = False
                trTeeth.Enabled = False
            Else
                ' Unchecking unlocks only the speed source combo. udTeeth and trTeeth stay
                ' disabled, and the selection stays "Alternator frequency", until changed
                ' elsewhere.
                cbEngineSpeed.Enabled = True
            End If
            frmMain.f_save_changes = True
        End If

    End Sub

    ''' <summary>
    ''' Run hours and battery voltage have no dependent controls here, so their handlers only mark
    ''' unsaved changes after load.
    ''' </summary>
    Private Sub chEngNewRunHrs_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chEngNewRunHrs.CheckedChanged
        If (f_frmEngine1_init_complete = True) Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub chEngNewBattVolt_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chEngNewBattVolt.CheckedChanged
        If (f_frmEngine1_init_complete = True) Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' The requested speed value can be edited only while this option is checked; its value is kept
    ''' when the option is disabled.
    ''' </summary>
    Private Sub chEngNewSpeed_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chEngNewSpeed.CheckedChanged
        'Enable/disbale the speed setpoint numric up down
        If (f_frmEngine1_init_complete = True) Then
            If chEngNewSpeed.Checked = True Then
                udEngNewEngReqSpeed.Enabled = True
            Else
                udEngNewEngReqSpeed.Enabled = False
            End If
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udEngNewEngReqSpeed_ValueChanged(sender As System.Object, e As System.EventArgs) Handles udEngNewEngReqSpeed.ValueChanged
        If (f_frmEngine1_init_complete = True) Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Controls.Item(1) is the text box inside the NumericUpDown. If the user blanks it and leaves,
    ''' Minimum is written back into it (converted from Decimal to text), so with a Minimum of 0 the
    ''' box shows 0 and not an empty field. This handler has no init guard and does not mark changes
    ''' itself.
    ''' </summary>
    Private Sub udEngNewEngReqSpeed_Leave(sender As System.Object, e As System.EventArgs) Handles udEngNewEngReqSpeed.Leave
        'Set speed to minimum if text box is empty
        If udEngNewEngReqSpeed.Controls.Item(1).Text = String.Empty Then
            udEngNewEngReqSpeed.Controls.Item(1).Text = udEngNewEngReqSpeed.Minimum
        End If
    End Sub

    Private Sub chEngNewStartStop_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chEngNewStartStop.CheckedChanged
        If (f_frmEngine1_init_complete = True) Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' The preheat state is the same test used by the coolant temperature handler: the checkbox or
    ''' any of the nine digital output sources containing "Preheat". Each of those combos needs a
    ''' selected item for ToString.
    ''' </summary>
    Private Sub chEngNewPreheat_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chEngNewPreheat.CheckedChanged
        If (f_frmEngine1_init_complete = True) Then
            'Enable/disbale the preheat time for pre active groupfirst preheat time. And also enable temp enable control
            'for GC122 if preheat is active and Coolant temperature sensor is configured.
            If chEngNewPreheat.Checked = True Or frmOutputs.cbDOASource.SelectedItem.ToString.Contains("Preheat") Or frmOutputs.cbDOBSource.SelectedItem.ToString.Contains("Preheat") Or _
                frmOutputs.cbDOCSource.SelectedItem.ToString.Contains("Preheat") Or frmOutputs.cbDODSource.SelectedItem.ToString.Contains("Preheat") Or frmOutputs.cbDOESource.SelectedItem.ToString.Contains("Preheat") Or _
                frmOutputs.cbDOFSource.SelectedItem.ToString.Contains("Preheat") Or frmOutputs.cbDOGSource.SelectedItem.ToString.Contains("Preheat") Or frmOutputs.cbDOPfcASource.SelectedItem.ToString.Contains("Preheat") Or _
                frmOutputs.cbDOPfcBSource.SelectedItem.ToString.Contains("Preheat") Then
                ' With preheat active, the temperature option is allowed only when a coolant
                ' source exists: the analog source set to the coolant sensor, or the ECU coolant
                ' temperature box checked. Without one, the option is cleared before it is
                ' disabled so no stale check remains.
                If InputSensorCalib.cbAnalogHwtSource.SelectedItem = "Engine Coolant Temperature Sensor" Or chEngNewCoolTemp.Checked Then
                    'Enable the Preheat time if preheat is active
                    udPHTime.Enabled = True
                    trPHTime.Enabled = True
                    chPHTempEn.Enabled = True
                Else
                    udPHTime.Enabled = True
                    trPHTime.Enabled = True
                    'Disable It on user unselecting the Cool temperature(Otherwise try will happen when AI -GC122 preheat is on)
                    chPHTempEn.Checked = False
                    chPHTempEn.Enabled = False
                End If
            Else
                'Disbale the preheat settings if preheat is disabled
                udPHTime.Enabled = False
                trPHTime.Enabled = False
                ' With preheat off, all preheat controls are locked and the temperature option is
                ' cleared, so it has to be chosen again when preheat returns.
                chPHTempEn.Checked = False
                chPHTempEn.Enabled = False
            End If
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' The SGC and ECU address boxes only mark changes after load; their Leave handlers refill
    ''' blank text with the Minimum.
    ''' </summary>
    Private Sub udEngNewEngSGCAddress_ValueChanged(sender As System.Object, e As System.EventArgs) Handles udEngNewEngSGCAddress.ValueChanged
        If (f_frmEngine1_init_complete = True) Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udEngNewEngSGCAddress_Leave(sender As System.Object, e As System.EventArgs) Handles udEngNewEngSGCAddress.Leave
        'Set SGC address to minimum if text box is empty
        If udEngNewEngSGCAddress.Controls.Item(1).Text = String.Empty Then
            udEngNewEngSGCAddress.Controls.Item(1).Text = udEngNewEngSGCAddress.Minimum
        End If
    End Sub

    Private Sub udEngNewEngECUAddress_ValueChanged(sender As System.Object, e As System.EventArgs) Handles udEngNewEngECUAddress.ValueChanged
        If (f_frmEngine1_init_complete = True) Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udEngNewEngECUAddress_Leave(sender As System.Object, e As System.EventArgs) Handles udEngNewEngECUAddress.Leave
        'Set ECU address to minimum if text box is empty
        If udEngNewEngECUAddress.Controls.Item(1).Text = String.Empty Then
            udEngNewEngECUAddress.Controls.Item(1).Text = udEngNewEngECUAddress.Minimum
        End If
    End Sub

    ''' <summary>
    ''' Selecting "None" for communication failure disables its activation combo and delay; any
    ''' other action enables both. The comparison is on the item text, so an empty selection also
    ''' counts as not "None".
    ''' </summary>
    Private Sub cbEngNewComFailAct_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbEngNewComFailAct.SelectedIndexChanged
        'Enable/disbale the delay time for 'COMMUNICATION FAIL'
        If (f_frmEngine1_init_complete = True) Then
            If cbEngNewComFailAct.SelectedItem = "None" Then
                cbEngNewComFailActiv.Enabled = False
                udEngNewComFailActivDelay.Enabled = False
            Else
                cbEngNewComFailActiv.Enabled = True
                udEngNewComFailActivDelay.Enabled = True
            End If
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' The activation choice and delay for communication failure have no dependents; they only flag
    ''' unsaved changes after load.
    ''' </summary>
    Private Sub cbEngNewComFailActiv_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbEngNewComFailActiv.SelectedIndexChanged
        If (f_frmEngine1_init_complete = True) Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udEngNewComFailActivDelay_ValueChanged(sender As System.Object, e As System.EventArgs) Handles udEngNewComFailActivDelay.ValueChanged
        If (f_frmEngine1_init_complete = True) Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' A blank delay is refilled with the box's Minimum when focus leaves it.
    ''' </summary>
    Private Sub udEngNewComFailActivDelay_Leave(sender As System.Object, e As System.EventArgs) Handles udEngNewComFailActivDelay.Leave
        'Set Com Fail delay to minimum if text box is empty
        If udEngNewComFailActivDelay.Controls.Item(1).Text = String.Empty Then
            udEngNewComFailActivDelay.Controls.Item(1).Text = udEngNewComFailActivDelay.Minimum
        End If
    End Sub

    ''' <summary>
    ''' Amber fault uses the same "None" rule to gate its activation combo and delay box.
    ''' </summary>
    Private Sub cbEngNewAmberAct_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbEngNewAmberAct.SelectedIndexChanged
        'Enable/disbale the delay time for 'AMBER FAULT'
        If (f_frmEngine1_init_complete = True) Then
            If cbEngNewAmberAct.SelectedItem = "None" Then
                cbEngNewAmberActiv.Enabled = False
                udEngNewAmberDelay.Enabled = False
            Else
                cbEngNewAmberActiv.Enabled = True
                udEngNewAmberDelay.Enabled = True
            End If
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub cbEngNewAmberActiv_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbEngNewAmberActiv.SelectedIndexChanged
        If (f_frmEngine1_init_complete = True) Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Only marks changes after load; a blank entry is handled by the Leave handler below.
    ''' </summary>
    Private Sub udEngNewAmberDelay_ValueChanged(sender As System.Object, e As System.EventArgs) Handles udEngNewAmberDelay.ValueChanged
        If (f_frmEngine1_init_complete = True) Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udEngNewAmberDelay_Leave(sender As System.Object, e As System.EventArgs) Handles udEngNewAmberDelay.Leave
        'Set Amber fault delay to minimum if text box is empty
        If udEngNewAmberDelay.Controls.Item(1).Text = String.Empty Then
            udEngNewAmberDelay.Controls.Item(1).Text = udEngNewAmberDelay.Minimum
        End If
    End Sub

    ''' <summary>
    ''' Red fault gating follows the same "None" rule as amber and communication failure.
    ''' </summary>
    Private Sub cbEngNewRedAct_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbEngNewRedAct.SelectedIndexChanged
        'Enable/disbale the delay time for 'RED FAULT'
        If (f_frmEngine1_init_complete = True) Then
            If cbEngNewRedAct.SelectedItem = "None" Then
                cbEngNewRedActiv.Enabled = False
                udEngNewRedDelay.Enabled = False
            Else
                cbEngNewRedActiv.Enabled = True
                udEngNewRedDelay.Enabled = True
            End If
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub cbEngNewRedActiv_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbEngNewRedActiv.SelectedIndexChanged
        If (f_frmEngine1_init_complete = True) Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udEngNewRedDelay_ValueChanged(sender As System.Object, e As System.EventArgs) Handles udEngNewRedDelay.ValueChanged
        If (f_frmEngine1_init_complete = True) Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udEngNewRedDelay_Leave(sender As System.Object, e As System.EventArgs) Handles udEngNewRedDelay.Leave
        'Set Red fault delay to minimum if text box is empty
        If udEngNewRedDelay.Controls.Item(1).Text = String.Empty Then
            udEngNewRedDelay.Controls.Item(1).Text = udEngNewRedDelay.Minimum
        End If
    End Sub

    ''' <summary>
    ''' Malfunction activation and delay are enabled only when the action is something other than
    ''' "None".
    ''' </summary>
    Private Sub cbEngNewMalfunAct_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbEngNewMalfunAct.SelectedIndexChanged
        'Enable/disbale the delay time for 'MALFUNCTION'
        If (f_frmEngine1_init_complete = True) Then
            If cbEngNewMalfunAct.SelectedItem = "None" Then
                cbEngNewMalfunActiv.Enabled = False
                udEngNewMalfunDelay.Enabled = False
            Else
                cbEngNewMalfunActiv.Enabled = True
                udEngNewMalfunDelay.Enabled = True
            End If
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub cbEngNewMalfunActiv_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbEngNewMalfunActiv.SelectedIndexChanged
        If (f_frmEngine1_init_complete = True) Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udEngNewMalfunDelay_ValueChanged(sender As System.Object, e As System.EventArgs) Handles udEngNewMalfunDelay.ValueChanged
        If (f_frmEngine1_init_complete = True) Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udEngNewMalfunDelay_Leave(sender As System.Object, e As System.EventArgs) Handles udEngNewMalfunDelay.Leave
        'Set Malfunction delay to minimum if text box is empty
        If udEngNewMalfunDelay.Controls.Item(1).Text = String.Empty Then
            udEngNewMalfunDelay.Controls.Item(1).Text = udEngNewMalfunDelay.Minimum
        End If
    End Sub

    ''' <summary>
    ''' Protection activation and delay are enabled only when the action is something other than
    ''' "None".
    ''' </summary>
    Private Sub cbEngNewProtectAct_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbEngNewProtectAct.SelectedIndexChanged
        'Enable/disbale the delay time for 'PROTECTION'
        If (f_frmEngine1_init_complete = True) Then
            If cbEngNewProtectAct.SelectedItem = "None" Then
                cbEngNewProtectActiv.Enabled = False
                udEngNewProtectDelay.Enabled = False
            Else
                cbEngNewProtectActiv.Enabled = True
                udEngNewProtectDelay.Enabled = True
            End If
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub cbEngNewProtectActiv_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbEngNewProtectActiv.SelectedIndexChanged
        If (f_frmEngine1_init_complete = True) Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udEngNewProtectDelay_ValueChanged(sender As System.Object, e As System.EventArgs) Handles udEngNewProtectDelay.ValueChanged
        If (f_frmEngine1_init_complete = True) Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udEngNewProtectDelay_Leave(sender As System.Object, e As System.EventArgs) Handles udEngNewProtectDelay.Leave
        'Set Protect delay to minimum if text box is empty
        If udEngNewProtectDelay.Controls.Item(1).Text = String.Empty Then
            udEngNewProtectDelay.Controls.Item(1).Text = udEngNewProtectDelay.Minimum
        End If
    End Sub

    ''' <summary>
    ''' The first entry of the LOP action list disables the low level threshold; any other index
    ''' enables it. There is no init guard and no change flag here, so this also runs when the index
    ''' is set during loading, and it keeps the threshold state matched to the loaded action.
    ''' </summary>
    Private Sub cbLOPAction_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbLOPAction.SelectedIndexChanged
        If cbLOPAction.SelectedIndex = 0 Then
            udEngLowLvlShutThresh.Enabled = False
        Else
            udEngLowLvlShutThresh.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same rule for the coolant temperature action: index 0 disables the high level threshold and
    ''' any other index enables it, with no init guard or change flag.
    ''' </summary>
    Private Sub cbCoolTempAction_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbCoolTempAction.SelectedIndexChanged
        If cbCoolTempAction.SelectedIndex = 0 Then
            udEngHighLvlShutThresh.Enabled = False
        Else
            udEngHighLvlShutThresh.Enabled = True
        End If
    End Sub

End Class
