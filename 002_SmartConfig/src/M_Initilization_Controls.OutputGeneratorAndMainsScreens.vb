' Loads default settings into the timer, output, generator and mains screens by writing directly
' to controls on the named forms. Most settings are a numeric up-down and a trackbar that are
' given the same value. Combo boxes are cleared, refilled from an array the caller passes in, and
' given a default selection. Only SetOutputPFCApplicationSettings catches exceptions and can
' return False; every other function returns True or throws. Control ranges persist between calls,
' so the GC2111R5 variants, which narrow Minimum and Maximum, change what later plain-variant
' calls compute from Minimum.
Partial Module M_Initilization_Controls

    ''' <summary>
    ''' Gives six timer up-down and trackbar pairs fixed values. Each fixed number must lie within
    ''' the range already set on its controls, or the Value setter throws
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Public Function SetTimerEGGeneral1() As Boolean
        frmTimers.ud1ModuleTimers.Value = 30
        frmTimers.tr1ModuleTimers.Value = 30

        frmTimers.ud2ModuleTimers.Value = 3
        frmTimers.tr2ModuleTimers.Value = 3

        frmTimers.ud3ModuleTimers.Value = 10
        frmTimers.tr3ModuleTimers.Value = 10

        frmTimers.ud4ModuleTimers.Value = 5
        frmTimers.tr4ModuleTimers.Value = 5

        frmTimers.ud5ModuleTimers.Value = 3
        frmTimers.tr5ModuleTimers.Value = 3

        frmTimers.ud6ModuleTimers.Value = 10
        frmTimers.tr6ModuleTimers.Value = 10
        Return True
    End Function


#Region "Outputs"

    Public Function SetOutputs(ByVal SourceReference1 As Object) As Boolean
        ' Each source combo box is cleared before AddRange so repeated calls do not append
        ' duplicate entries. Index 0 is then selected, which needs SourceReference1 to be an array
        ' with at least one element.
        frmOutputs.cbDOASource.Items.Clear()
        frmOutputs.cbDOASource.Items.AddRange(SourceReference1)
        frmOutputs.cbDOASource.SelectedIndex = 0

        frmOutputs.cbDOBSource.Items.Clear()
        frmOutputs.cbDOBSource.Items.AddRange(SourceReference1)
        frmOutputs.cbDOBSource.SelectedIndex = 0

        frmOutputs.cbDOCSource.Items.Clear()
        frmOutputs.cbDOCSource.Items.AddRange(SourceReference1)
        frmOutputs.cbDOCSource.SelectedIndex = 0

        frmOutputs.cbDODSource.Items.Clear()
        frmOutputs.cbDODSource.Items.AddRange(SourceReference1)
        frmOutputs.cbDODSource.SelectedIndex = 0

        frmOutputs.cbDOESource.Items.Clear()
        frmOutputs.cbDOESource.Items.AddRange(SourceReference1)
        frmOutputs.cbDOESource.SelectedIndex = 0

        frmOutputs.cbDOFSource.Items.Clear()
        frmOutputs.cbDOFSource.Items.AddRange(SourceReference1)
        frmOutputs.cbDOFSource.SelectedIndex = 0

        frmOutputs.cbDOGSource.Items.Clear()
        frmOutputs.cbDOGSource.Items.AddRange(SourceReference1)
        frmOutputs.cbDOGSource.SelectedIndex = 0

        ' The two PFC output source lists get the same items as the seven lettered outputs, so all
        ' nine source combos offer identical choices.
        frmOutputs.cbDOPfcASource.Items.Clear()
        frmOutputs.cbDOPfcASource.Items.AddRange(SourceReference1)
        frmOutputs.cbDOPfcASource.SelectedIndex = 0

        frmOutputs.cbDOPfcBSource.Items.Clear()
        frmOutputs.cbDOPfcBSource.Items.AddRange(SourceReference1)
        frmOutputs.cbDOPfcBSource.SelectedIndex = 0

        ' The polarity combos are not refilled here, so they depend on items loaded elsewhere. If
        ' "De-energise" is not among them, setting SelectedItem leaves the current selection
        ' unchanged instead of failing.
        frmOutputs.cbDOAPol.SelectedItem = "De-energise"
        frmOutputs.cbDOBPol.SelectedItem = "De-energise"
        frmOutputs.cbDOCPol.SelectedItem = "De-energise"
        frmOutputs.cbDODPol.SelectedItem = "De-energise"
        frmOutputs.cbDOEPol.SelectedItem = "De-energise"
        frmOutputs.cbDOFPol.SelectedItem = "De-energise"
        frmOutputs.cbDOGPol.SelectedItem = "De-energise"
        frmOutputs.cbDOPfcAPol.SelectedItem = "De-energise"
        frmOutputs.cbDOPfcBPol.SelectedItem = "De-energise"

        Return True
    End Function


    Public Function SetOutputPFCApplicationSettings() As Boolean
        ' Any exception, including one from a missing frmMain.ProductProperties, is caught and
        ' reported as False rather than thrown to the caller.
        Try
            ' Only a PFCRelays value of exactly 1 gives the taller panel (438). Any other value,
            ' including 0 or 2, gives 362.
            If frmMain.ProductProperties.PFCRelays = 1 Then
                frmOutputs.pOutputs.Height = 438
            Else
                frmOutputs.pOutputs.Height = 362
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

#End Region

#Region "Generator"

    Public Function SetGeneratorAlternatorConfig(ByVal SourceReference1 As Object, ByVal SourceReference2 As Object, ByVal SourceReference3 As Object) As Boolean
        ' Both radio buttons are set explicitly so the alternator-fitted choice is Yes whatever
        ' state the form was in before.
        frmGenerator.rbAltFitYes.Checked = True
        frmGenerator.rbAltFitNo.Checked = False
        frmGenerator.cbPoles.Items.Clear()
        frmGenerator.cbPoles.Items.AddRange(SourceReference1)
        ' Index 1 selects the second entry, so both SourceReference1 here and SourceReference2 for
        ' the AC system list need at least two items. The phase-rotation action list below uses
        ' index 0 and needs only one.
        frmGenerator.cbPoles.SelectedIndex = 1

        frmGenerator.cbACSys.Items.Clear()
        frmGenerator.cbACSys.Items.AddRange(SourceReference2)
        frmGenerator.cbACSys.SelectedIndex = 1

        ' The default is offset from whatever Minimum the controls currently have. For example, a
        ' Minimum of 100 puts both controls at 105. The offset must not push past Maximum.
        frmGenerator.udLoadVolt.Value = frmGenerator.udLoadVolt.Minimum + 5
        frmGenerator.trLoadVolt.Value = frmGenerator.trLoadVolt.Minimum + 5

        frmGenerator.udLoadFreq.Value = frmGenerator.udLoadFreq.Minimum + 5
        frmGenerator.trLoadFreq.Value = frmGenerator.trLoadFreq.Minimum + 5

        frmGenerator.chAltPhRevDetection.Checked = False

        frmGenerator.cbDGPhaseRotAct.Items.Clear()
        frmGenerator.cbDGPhaseRotAct.Items.AddRange(SourceReference3)
        frmGenerator.cbDGPhaseRotAct.SelectedIndex = 0

        frmGenerator.cbLMAutoLoadTfr.Checked = False

        Return True
    End Function

    ''' <summary>
    ''' The under-voltage values are relative to the current Minimum, but the over-voltage values
    ''' are fixed at 280 and 270. Those fixed values must fit the ranges in force, which after
    ''' SetGeneratorVoltageMonitoringGC2111R5 top out at 270 and 265.
    ''' </summary>
    Public Function SetGeneratorVoltageMonitoring() As Boolean
        frmGenerator.chUVShut.Checked = True
        frmGenerator.udUVShutTh.Value = frmGenerator.udUVShutTh.Minimum + 5
        frmGenerator.trUVShutTh.Value = frmGenerator.trUVShutTh.Minimum + 5

        frmGenerator.chUVWar.Checked = True
        frmGenerator.udUVWarTh.Value = frmGenerator.udUVWarTh.Minimum + 5
        frmGenerator.trUVWarTh.Value = frmGenerator.trUVWarTh.Minimum + 5

        frmGenerator.chOVShut.Checked = True
        frmGenerator.udOVShutTh.Value = 280
        frmGenerator.trOVShutTh.Value = 280

        frmGenerator.chOVWar.Checked = True
        frmGenerator.udOVWarTh.Value = 270
        frmGenerator.trOVWarTh.Value = 270

        Return True
    End Function

    Public Function SetGeneratorVoltageMonitoringGC2111R5() As Boolean
        frmGenerator.chUVShut.Checked = True
        ' Minimum and Maximum are set on both controls before Value, so the chosen value lands
        ' inside the new range rather than being checked against the old one.
        frmGenerator.udUVShutTh.Minimum = 180
        frmGenerator.udUVShutTh.Maximum = 225
        frmGenerator.trUVShutTh.Minimum = 180
        frmGenerator.trUVShutTh.Maximum = 225
        ' The warning and shutdown thresholds are spaced apart. The under-voltage warning (189)
        ' sits 5 above its shutdown (184), and the over-voltage warning (260) sits 4 below its
        ' shutdown (264).
        frmGenerator.udUVShutTh.Value = 184
        frmGenerator.trUVShutTh.Value = 184

        frmGenerator.chUVWar.Checked = True
        frmGenerator.udUVWarTh.Minimum = 185
        frmGenerator.udUVWarTh.Maximum = 230
        frmGenerator.trUVWarTh.Minimum = 185
        frmGenerator.trUVWarTh.Maximum = 230
        frmGenerator.udUVWarTh.Value = 189
        frmGenerator.trUVWarTh.Value = 189

        frmGenerator.chOVShut.Checked = True
        frmGenerator.udOVShutTh.Minimum = 235
        frmGenerator.udOVShutTh.Maximum = 270
        frmGenerator.trOVShutTh.Minimum = 235
        frmGenerator.trOVShutTh.Maximum = 270
        frmGenerator.udOVShutTh.Value = 264
        frmGenerator.trOVShutTh.Value = 264

        frmGenerator.chOVWar.Checked = True
        frmGenerator.udOVWarTh.Minimum = 230
        frmGenerator.udOVWarTh.Maximum = 265
        frmGenerator.trOVWarTh.Minimum = 230
        frmGenerator.trOVWarTh.Maximum = 265
        frmGenerator.udOVWarTh.Value = 260
        frmGenerator.trOVWarTh.Value = 260
        Return True
    End Function

    Public Function SetGeneratorFrequencyMonitoring() As Boolean
        frmGenerator.chUFShut.Checked = True
        ' All four frequency thresholds are taken from each control's current Minimum, so the
        ' result depends on ranges set by the designer or by an earlier GC2111R5 call.
        frmGenerator.udUFShutTh.Value = frmGenerator.udUFShutTh.Minimum
        frmGenerator.trUFShutTh.Value = frmGenerator.trUFShutTh.Minimum

        frmGenerator.chUFWar.Checked = True
        frmGenerator.udUFWarTh.Value = frmGenerator.udUFWarTh.Minimum
        frmGenerator.trUFWarTh.Value = frmGenerator.trUFWarTh.Minimum

        frmGenerator.chOFShut.Checked = True
        frmGenerator.udOFShutTh.Value = frmGenerator.udOFShutTh.Minimum
        frmGenerator.trOFShutTh.Value = frmGenerator.trOFShutTh.Minimum

        frmGenerator.chOFWar.Checked = True
        frmGenerator.udOFWarTh.Value = frmGenerator.udOFWarTh.Minimum
        frmGenerator.trOFWarTh.Value = frmGenerator.trOFWarTh.Minimum
        Return True
    End Function

    Public Function SetGeneratorFrequencyMonitoringGC2111R5() As Boolean
        frmGenerator.chUFShut.Checked = True
        ' The trackbars here use ten times the up-down scale. The range 44 to 48 on the up-down
        ' matches 440 to 480 on the trackbar, and a value of 47 matches 470. Keep this factor when
        ' changing any limit.
        frmGenerator.udUFShutTh.Minimum = 44
        frmGenerator.udUFShutTh.Maximum = 48
        frmGenerator.trUFShutTh.Minimum = 440
        frmGenerator.trUFShutTh.Maximum = 480
        ' Under-frequency shutdown (47) is below its warning (48), and over-frequency warning (52)
        ' is below its shutdown (53), so each warning sits between the shutdown level and normal
        ' frequency.
        frmGenerator.udUFShutTh.Value = 47
        frmGenerator.trUFShutTh.Value = 470

        frmGenerator.chUFWar.Checked = True
        frmGenerator.udUFWarTh.Minimum = 45
        frmGenerator.udUFWarTh.Maximum = 49
        frmGenerator.trUFWarTh.Minimum = 450
        frmGenerator.trUFWarTh.Maximum = 490
        frmGenerator.udUFWarTh.Value = 48
        frmGenerator.trUFWarTh.Value = 480

        frmGenerator.chOFShut.Checked = True
        frmGenerator.udOFShutTh.Minimum = 52
        frmGenerator.udOFShutTh.Maximum = 56
        frmGenerator.trOFShutTh.Minimum = 520
        frmGenerator.trOFShutTh.Maximum = 560
        frmGenerator.udOFShutTh.Value = 53
        frmGenerator.trOFShutTh.Value = 530

        frmGenerator.chOFWar.Checked = True
        frmGenerator.udOFWarTh.Minimum = 51
        frmGenerator.udOFWarTh.Maximum = 55
        frmGenerator.trOFWarTh.Minimum = 510
        frmGenerator.trOFWarTh.Maximum = 550
        frmGenerator.udOFWarTh.Value = 52
        frmGenerator.trOFWarTh.Value = 520
        Return True
    End Function

    Public Function SetGeneratorCurrentMon(ByVal SourceReference1 As Object, ByVal SourceReference2 As Object) As Boolean
        frmGenerator.udCTPri.Value = 150
        frmGenerator.trCTPri.Value = 150

        frmGenerator.cbOCAction.Items.Clear()
        frmGenerator.cbOCAction.Items.AddRange(SourceReference1)
        frmGenerator.cbOCAction.SelectedIndex = 0

        frmGenerator.udOCTh.Value = frmGenerator.udOCTh.Minimum
        frmGenerator.trOCTh.Value = frmGenerator.trOCTh.Minimum

        frmGenerator.udOCDelay.Value = frmGenerator.udOCDelay.Minimum
        frmGenerator.trOCDelay.Value = frmGenerator.trOCDelay.Minimum

        ' The up-down and trackbar use different scales here: an up-down value of 1 matches a
        ' trackbar value of 1000, a factor of 1000.
        frmGenerator.udCTCalibFac.Value = 1
        frmGenerator.trCTCalibFac.Value = 1000

        frmGenerator.cbCTLocation.Items.Clear()
        frmGenerator.cbCTLocation.Items.AddRange(SourceReference2)
        frmGenerator.cbCTLocation.SelectedIndex = 0

        ' These four up-downs are reset without their trackbars. udGenRate is also set to 15 by
        ' SetGeneratorLoadMon, so whichever of the two functions runs last decides its value.
        frmGenerator.udFLRate.Value = frmGenerator.udFLRate.Minimum
        frmGenerator.udGenRate.Value = frmGenerator.udGenRate.Minimum
        frmGenerator.udLoadMonTh.Value = frmGenerator.udLoadMonTh.Minimum
        frmGenerator.udOLDelay.Value = frmGenerator.udOLDelay.Minimum
        Return True
    End Function

    Public Function SetGeneratorLoadMon(ByVal SourceReference1 As Object, ByVal SourceReference2 As Object) As Boolean
        ' The generator rating of 15 overrides the Minimum written by SetGeneratorCurrentMon if
        ' this function is called after it.
        frmGenerator.udGenRate.Value = 15
        frmGenerator.trGenRate.Value = 15

        frmGenerator.cbOLAction.Items.Clear()
        frmGenerator.cbOLAction.Items.AddRange(SourceReference1)
        frmGenerator.cbOLAction.SelectedIndex = 0

        frmGenerator.udLoadMonTh.Value = frmGenerator.udLoadMonTh.Minimum
        frmGenerator.trLoadMonTh.Value = frmGenerator.trLoadMonTh.Minimum

        frmGenerator.udOLDelay.Value = frmGenerator.udOLDelay.Minimum
        frmGenerator.trOLDelay.Value = frmGenerator.trOLDelay.Minimum

        ' Load unbalance gets its own action list from SourceReference2, separate from the
        ' overload action list filled from SourceReference1.
        frmGenerator.cbLoadUnbalAction1.Items.Clear()
        frmGenerator.cbLoadUnbalAction1.Items.AddRange(SourceReference2)
        frmGenerator.cbLoadUnbalAction1.SelectedIndex = 0

        frmGenerator.udLoadUnbalTh1.Value = frmGenerator.udLoadUnbalTh1.Minimum
        frmGenerator.trLoadUnbalTh1.Value = frmGenerator.trLoadUnbalTh1.Minimum

        frmGenerator.udLoadUnbalDelay1.Value = frmGenerator.udLoadUnbalDelay1.Minimum
        frmGenerator.trLoadUnbalDelay1.Value = frmGenerator.trLoadUnbalDelay1.Minimum

        ' External overload tripping is disabled, but its threshold is still reset to Minimum so
        ' the value is defined if the box is checked later.
        frmGenerator.chExtOLTripEn.Checked = False
        frmGenerator.udExtOLTripThresh.Value = frmGenerator.udExtOLTripThresh.Minimum
        frmGenerator.trExtOLTripThresh.Value = frmGenerator.trExtOLTripThresh.Minimum
        Return True
    End Function

    ''' <summary>
    ''' Both economy lists select index 0, and the generator rating is reset on the up-down only.
    ''' </summary>
    Public Function SetGeneratorEconoConfig(ByVal SourceReference1 As Object, ByVal SourceReference2 As Object) As Boolean
        frmGenerator.cbEcoPoles.Items.Clear()
        frmGenerator.cbEcoPoles.Items.AddRange(SourceReference1)
        frmGenerator.cbEcoPoles.SelectedIndex = 0

        frmGenerator.cbEcoAcSys.Items.Clear()
        frmGenerator.cbEcoAcSys.Items.AddRange(SourceReference2)
        frmGenerator.cbEcoAcSys.SelectedIndex = 0

        frmGenerator.udEcoCTPrim.Value = frmGenerator.udEcoCTPrim.Minimum
        frmGenerator.trEcoCTPrim.Value = frmGenerator.trEcoCTPrim.Minimum

        frmGenerator.udEcoGenRating.Value = frmGenerator.udEcoGenRating.Minimum
        Return True
    End Function

    ''' <summary>
    ''' Resets earth current monitoring: the ratio, threshold and delay go to each control's
    ''' Minimum, and the action list is refilled from the single argument.
    ''' </summary>
    Public Function SetGenrEarthCurrMon(ByVal SourceReference As Object) As Boolean
        frmGenerator.udEarthRatio.Value = frmGenerator.udEarthRatio.Minimum
        frmGenerator.trEarthRatio.Value = frmGenerator.trEarthRatio.Minimum

        frmGenerator.cbECMCurrActn.Items.Clear()
        frmGenerator.cbECMCurrActn.Items.AddRange(SourceReference)
        frmGenerator.cbECMCurrActn.SelectedIndex = 0

        frmGenerator.udECMCurrThresh.Value = frmGenerator.udECMCurrThresh.Minimum
        frmGenerator.trECMCurrThresh.Value = frmGenerator.trECMCurrThresh.Minimum

        frmGenerator.udECMCurrDelay.Value = frmGenerator.udECMCurrDelay.Minimum
        frmGenerator.trECMCurrDelay.Value = frmGenerator.trECMCurrDelay.Minimum
        Return True
    End Function

    ''' <summary>
    ''' The high-current and low-current fan actions take separate lists, so each argument must hold
    ''' at least one item for SelectedIndex 0.
    ''' </summary>
    Public Function SetGenrFanCurrMon(ByVal SourceReference1 As Object, ByVal SourceReference2 As Object) As Boolean
        frmGenerator.udFanCtRatio.Value = frmGenerator.udFanCtRatio.Minimum
        frmGenerator.trFanCtRatio.Value = frmGenerator.trFanCtRatio.Minimum

        frmGenerator.cbFanHighAction.Items.Clear()
        frmGenerator.cbFanHighAction.Items.AddRange(SourceReference1)
        frmGenerator.cbFanHighAction.SelectedIndex = 0

        frmGenerator.udFanHighThreshold.Value = frmGenerator.udFanHighThreshold.Minimum
        frmGenerator.trFanHighThreshold.Value = frmGenerator.trFanHighThreshold.Minimum

        frmGenerator.cbFanLowAction.Items.Clear()
        frmGenerator.cbFanLowAction.Items.AddRange(SourceReference2)
        frmGenerator.cbFanLowAction.SelectedIndex = 0

        frmGenerator.udFanLowThreshold.Value = frmGenerator.udFanLowThreshold.Minimum
        frmGenerator.trFanLowThreshold.Value = frmGenerator.trFanLowThreshold.Minimum

        frmGenerator.udFanCurrDelay.Value = frmGenerator.udFanCurrDelay.Minimum
        frmGenerator.trFanCurrDelay.Value = frmGenerator.trFanCurrDelay.Minimum
        Return True
    End Function

#End Region


#Region "MAINS"
    ''' <summary>
    ''' Mains monitoring is enabled and the system list selects index 1, which needs at least two
    ''' entries in SourceReference1. Phase-reversal detection is off, yet its action list is still
    ''' filled so it has a selection.
    ''' </summary>
    Public Function SetMainsConfig11Config(ByVal SourceReference1 As Object, ByVal SourceReference2 As Object) As Boolean
        frmMains.chMainsMonEn.Checked = True
        frmMains.cbMainsSys11.Items.Clear()
        frmMains.cbMainsSys11.Items.AddRange(SourceReference1)
        frmMains.cbMainsSys11.SelectedIndex = 1

        frmMains.cbMainsPhRevDetection.Checked = False

        frmMains.cbMainsPhaseRotAct.Items.Clear()
        frmMains.cbMainsPhaseRotAct.Items.AddRange(SourceReference2)
        frmMains.cbMainsPhaseRotAct.SelectedIndex = 0

        Return True
    End Function

    Public Function SetMainsVoltageMonitoring() As Boolean
        frmMains.chUVEnable.Checked = True
        ' The under-voltage trip and return values are both offset by 5 from their own control's
        ' Minimum. They come out different only if the two ranges start at different values.
        frmMains.udUVTrip.Value = frmMains.udUVTrip.Minimum + 5
        frmMains.trUVTrip.Value = frmMains.trUVTrip.Minimum + 5

        frmMains.udUVReturn.Value = frmMains.udUVReturn.Minimum + 5
        frmMains.trUVReturn.Value = frmMains.trUVReturn.Minimum + 5

        frmMains.chOVEnable.Checked = True
        ' The return value (270) is set 10 below the trip value (280), so over-voltage recovery
        ' happens below the trip point. Both must fit the controls' current ranges.
        frmMains.udOVReturn.Value = 270
        frmMains.trOVReturn.Value = 270
        frmMains.udOVTrip.Value = 280
        frmMains.trOVTrip.Value = 280
        Return True
    End Function

#End Region

End Module
