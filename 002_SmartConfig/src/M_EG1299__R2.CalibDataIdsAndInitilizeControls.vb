' Defines the calibration-data identifiers for this product and a routine that reshapes the shared
' configuration forms to fit it. The enum numbers every setting in one gap-free run, 0 to 135,
' grouped by screen. InitilizeControls_EG1299_R2 works through the forms in turn: main, module,
' digital inputs and outputs, timers, generator, engine, governor. On each it removes tab pages
' that do not apply, re-adds the ones it keeps, fills drop-down sources and sets ranges, layout
' and defaults. A device named "EG1298 (R2.0)" takes the same path with two extra edits. Any
' exception stops the routine and makes it return False, leaving the forms partly configured.
Partial Module M_EG1299__R2

    ''' <summary>
    ''' Members get consecutive values, so inserting or removing one changes the number of every
    ''' member after it.
    ''' </summary>
    Enum ID_CALIB_DATA_EG1299_R2
        ID_POWER_ON_LAMP_TEST = 0
        ID_DEEP_SLEEP_ENABLE = 1
        ID_ENERGY_METERING_SCREEN_ENABLE = 2
        ID_CONTRAST = 3
        ID_POWER_SAVE_MODE = 4

        'General Communication.
        ID_COMM_MODE = 5
        ID_MODBUS_SLAVE_ID = 6
        ID_MODBUS_BAUDRATE = 7
        ID_MODBUS_PARITYBIT = 8

        'Digital Inputs.
        ID_DIG_IN_A_SOURCE = 9
        ID_DIG_IN_A_POLARITY = 10
        ID_DIG_IN_A_ACTION = 11
        ID_DIG_IN_A_ACTIVATION = 12
        ID_DIG_IN_A_DELAY = 13

        ''' <summary>
        ''' Each digital input takes five consecutive IDs in the order source, polarity, action,
        ''' activation, delay. Input n, counting A as 0, starts at 9 + 5n: D gives 9 + 5*3 = 24.
        ''' </summary>
        ID_DIG_IN_B_SOURCE = 14
        ID_DIG_IN_B_POLARITY = 15
        ID_DIG_IN_B_ACTION = 16
        ID_DIG_IN_B_ACTIVATION = 17
        ID_DIG_IN_B_DELAY = 18

        ID_DIG_IN_C_SOURCE = 19
        ID_DIG_IN_C_POLARITY = 20
        ID_DIG_IN_C_ACTION = 21
        ID_DIG_IN_C_ACTIVATION = 22
        ID_DIG_IN_C_DELAY = 23

        ID_DIG_IN_D_SOURCE = 24
        ID_DIG_IN_D_POLARITY = 25
        ID_DIG_IN_D_ACTION = 26
        ID_DIG_IN_D_ACTIVATION = 27
        ID_DIG_IN_D_DELAY = 28

        ID_DIG_IN_E_SOURCE = 29
        ID_DIG_IN_E_POLARITY = 30
        ID_DIG_IN_E_ACTION = 31
        ID_DIG_IN_E_ACTIVATION = 32
        ID_DIG_IN_E_DELAY = 33

        'Digital Outputs.
        ID_DIG_OUT_A_SOURCE = 34
        ID_DIG_OUT_A_POLARITY = 35

        ID_DIG_OUT_B_SOURCE = 36
        ID_DIG_OUT_B_POLARITY = 37

        ID_DIG_OUT_C_SOURCE = 38
        ID_DIG_OUT_C_POLARITY = 39

        ID_DIG_OUT_D_SOURCE = 40
        ID_DIG_OUT_D_POLARITY = 41

        ID_DIG_OUT_E_SOURCE = 42
        ID_DIG_OUT_E_POLARITY = 43

        ID_DIG_OUT_F_SOURCE = 44
        ID_DIG_OUT_F_POLARITY = 45

        'Timers.
        ID_TMR_OF_MON_ON = 46
        ID_TMR_OF_STOP_HOLD = 47
        ID_TMR_OF_FAIL_TO_STOP = 48
        ID_TMR_OF_POWER_SAVE = 49
        ID_TMR_OF_PAGE = 50
        ID_TMR_OF_DEEP_SLEEP = 51
        ID_TMR_OF_AUTO_EXIT = 52

        'Generator
        ID_ALT_POLES = 53
        ID_ALT_SYS = 54
        ID_CM_CR_PRIM = 55

        'Protections.
        ID_LM_RATING = 56
        ID_LM_ACTION = 57
        ID_LM_THRESHOLD = 58
        ID_LM_DELAY = 59

        ID_LM_UNBALANCE_ACTION = 60
        ID_LM_UNBALANCE_TH = 61
        ID_LM_UNBALANCE_DELAY = 62

        ID_USE_MPU = 63
        ID_MPU_TEETH = 64
        ID_WPOINT_FACTOR = 65
        ID_UNDERSPEED_ACTION = 66
        ID_US_THRESHOLD = 67
        ID_US_DELAY = 68
        ID_OVERSPEED_ACTION = 69
        ID_OS_L1_THRESHOLD = 70
        ID_OS_L1_DELAY = 71

        'Governor.
        ID_EGOV_ACT_SPEED = 72
        ID_EGOV_DIR = 73

        ID_EGOV_GOV_MODE = 74
        ID_EGOV_SET_POINT_SELECTION = 75

        ID_EGOV_CRANK_BOOST = 76
        ID_EGOV_PERCENT_DROOP = 77
        ID_FIXED_SPEED_ENABLE = 78

        ID_EGOV_RPM_LIMIT_UP = 79
        ID_EGOV_RPM_LIMIT_DOWN = 80

        ID_EGOV_SET_SPEED = 81
        ID_EGOV_RPM_RECOVERY = 82
        ID_EGOV_VLT_LOW_RECOVERY = 83

        ID_EGOV_LOW_LOAD_LIMIT_ENTRY = 84
        ID_EGOV_LOW_LOAD_LIMIT_EXIT = 85

        ID_EGOV_INIT_HIGH_IDLE_TIME = 86
        ID_EGOV_RECOVERY_TIME = 87

        ID_EGOV_VLT_LOW_SATURATION = 88

        ID_EGOV_LOW_LOAD_MIN_RUN_TIME = 89


        ''' <summary>
        ''' The eleven RPM/load breakpoint pairs interleave: R_n is 88 + 2n and L_n is 89 + 2n, so
        ''' R11 = 110 and L11 = 111.
        ''' </summary>
        ID_EGOV_RPM_R1 = 90
        ID_EGOV_LOAD_L1 = 91

        ID_EGOV_RPM_R2 = 92
        ID_EGOV_LOAD_L2 = 93

        ID_EGOV_RPM_R3 = 94
        ID_EGOV_LOAD_L3 = 95

        ID_EGOV_RPM_R4 = 96
        ID_EGOV_LOAD_L4 = 97

        ID_EGOV_RPM_R5 = 98
        ID_EGOV_LOAD_L5 = 99

        ID_EGOV_RPM_R6 = 100
        ID_EGOV_LOAD_L6 = 101

        ID_EGOV_RPM_R7 = 102
        ID_EGOV_LOAD_L7 = 103

        ID_EGOV_RPM_R8 = 104
        ID_EGOV_LOAD_L8 = 105

        ID_EGOV_RPM_R9 = 106
        ID_EGOV_LOAD_L9 = 107

        ID_EGOV_RPM_R10 = 108
        ID_EGOV_LOAD_L10 = 109

        ID_EGOV_RPM_R11 = 110
        ID_EGOV_LOAD_L11 = 111

        ID_EGOV_GEN_KP = 112
        ID_EGOV_GEN_KI = 113
        ID_EGOV_GEN_KD = 114
        ID_EGOV_GEN_DITHER = 115

        ID_EGOV_GEN_GAIN_SCHEDULE = 116

        ID_EGOV_GEN_LOADING_FAC = 117
        ID_EGOV_GEN_UNLOADING_FAC = 118

        ' NEW_PARAMETERS
        ID_EGOV_INIT_LOW_SPEED_DELAY = 119
        ID_EGOV_INIT_LOW_SPEED = 120
        ID_EGOV_RPM_PID_ON = 121
        ID_EGOV_RAMP_UP_TIME = 122
        ID_EGOV_PID_ON_TIME = 123

        ' ENGINE CURVES
        ID_ENG_CH0 = 124
        ID_ENG_CH1 = 125
        ID_ENG_CH2 = 126
        ID_ENG_CH3 = 127
        ID_ENG_CH4 = 128
        ID_ENG_CH5 = 129
        ID_ENG_CH6 = 130
        ID_ENG_CH7 = 131
        ID_ENG_CH8 = 132
        ID_ENG_CH9 = 133
        ID_ENG_CH10 = 134
        ID_ENG_CH11 = 135

    End Enum


#Region " METHODS "

    ''' <summary>
    ''' Returns True once every form has been set up for this product and False if any step throws.
    ''' Steps run in sequence on shared forms, so a failure part way leaves earlier changes in
    ''' place.
    ''' </summary>
    Function InitilizeControls_EG1299_R2() As Boolean

        Try

            ' Product general.
            SetProductFunctionNames()

            ' Clear the tab and add all tabs that needs to be hidden.
            frmMain.lbMain.Controls.Clear()

            ' Show the Main Panel.
            frmMain.lblStart.Show()

            NewTabPagesToBeHidden()

            frmMain.tsAnaInput.Visible = False

            frmMain.tsMains.Visible = False

            frmMain.tsMaintanance.Visible = False

            frmModule.tcMod.TabPages.Remove(frmModule.tpSchedulerMode)
            frmModule.tcMod.TabPages.Remove(frmModule.tpCyclicMode)
            frmModule.tcMod.TabPages.Remove(frmModule.tpBTS)
            frmModule.tcMod.TabPages.Remove(frmModule.AutoExercise1031_R2)

            frmModule.mtEngNo.Enabled = True
            ' 'A' in a MaskedTextBox mask is a required alphanumeric position, so twelve
            ' alphanumeric characters are needed, and unfilled positions show as '#'.
            frmModule.mtEngNo.Text = "#ABC123DE456"
            frmModule.mtEngNo.Mask = "AAAAAAAAAAAA"
            frmModule.mtEngNo.PromptChar = "#"c

            frmModule.lblHistogramEn.Text = "View Energy Meter Screens"

            frmModule.ttModule.SetToolTip(frmModule.lblHistogramEn, "Enable to display energy metering screens on the controller.")

            frmModule.pModGen.Location = New Point(0, 113)
            frmModule.pModGenlampnDeep.Location = New Point(0, 2)
            frmModule.pGeneral.Height = 210

            SetModuleGeneral(Power_On_Modes_1_2)

            SetModuleDisp()

            SetModuleComm(Communication_Mode)

            frmModule.lblPowerOnMode.Visible = False
            frmModule.cbPowerOnMode.Visible = False

            ' For the EG1298 variant, entry index 5 (the sixth) of the shared Source1_5 array
            ' becomes "Reserved". The array is rebuilt through a list and assigned back, so the
            ' calls on 258 and 259 and any later reader see the changed entry. If the array has
            ' fewer than six entries, the index throws and the method returns False.
            If (frmMain.ProductProperties.DeviceName = "EG1298 (R2.0)") Then
                Dim StrTemp As List(Of String) = Source1_5.ToList()
                StrTemp(5) = "Reserved"
                Source1_5 = StrTemp.ToArray()
            End If

            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigF)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigG)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigH)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigI)

            SetDigitalInputSources(Source1_5)
            SetAnalogAsDigitalInputSources(Source1_5)

            SetDigitalInputPolarities()
            SetDigitalInputAction(Warning1)
            SetDigitalInputActivation()

            ' Input names to be hardcoded. UI should not be opportuned to edit.
            DigitalInputs.tbDIAName.Text = "Auxiliary Input A"
            DigitalInputs.tbDIBName.Text = "Auxiliary Input B"
            DigitalInputs.tbDICName.Text = "Auxiliary Input C"
            DigitalInputs.tbDIDName.Text = "Auxiliary Input D"
            DigitalInputs.tbDIEName.Text = "Auxiliary Input E"

            SetOutputs(DigitalOutputSources_EG1299_R2)

            ' Only the general EG timers remain, and SetTimerEGGeneral fills them before the panel
            ' height is set.
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpTimerCrank)
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpTimerGen)
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpPIUTimers)

            SetTimerEGGeneral()
            frmTimers.pEcoGenTimers.Height = 305

            ' Every generator page is removed, then load monitoring alone is added back, so it is
            ' the only generator tab shown.
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenAltConfig)
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenVoltMon)
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenFreqMon)
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenCurrMon)
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpEarthCurrMon)
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenLoadMon)

            frmGenerator.tcGenrator.TabPages.Add(frmGenerator.tpGenLoadMon)

            frmGenerator.pEGGenConfig.Height = 170

            frmGenerator.cbEcoPoles.SelectedItem = "4"
            frmGenerator.cbEcoAcSys.SelectedIndex = 0
            frmGenerator.udEcoCTPrim.Value = 200

            ' Minimum is assigned after SetMinMaxValues, so 1 is the lower bound that stands. With
            ' one decimal place and a 0.5 step, the rating moves through 1.0, 1.5, 2.0 and so on.
            SetMinMaxValues(frmGenerator.udGenRate, 0, 600)
            frmGenerator.udGenRate.DecimalPlaces = 1
            frmGenerator.udGenRate.Minimum = 1
            frmGenerator.udGenRate.Increment = 0.5D

            frmGenerator.trGenRate.Visible = False

            ' The eco rating control gets the same upper limit of 600 as udGenRate.
            frmGenerator.udEcoGenRating.Maximum = 600

            SetDropDownProperties(frmGenerator.cbEcoAcSys, AC_System_1_2)

            SetGeneratorLoadMon(Warning1, Warning1)
            frmGenerator.pLoadMon.Height = 307

            frmGenerator.Label12.Text = "kVA"

            frmEngine.tcEngine.TabPages.Remove(frmEngine.tpEngCrankDis)
            frmEngine.tcEngine.TabPages.Remove(frmEngine.tpEngBatMon)
            frmEngine.tcEngine.TabPages.Remove(frmEngine.tpEngChAltMon)
            frmEngine.tcEngine.TabPages.Remove(frmEngine.tpEngPreheat)

            frmEngine.cbEngineSpeed.Enabled = True
            frmEngine.udTeeth.Enabled = True
            frmEngine.udWpointFreq.Enabled = True
            ' These two panels are repositioned to fit the speed-monitoring layout after four
            ' engine tabs were removed.
            frmEngine.pEgOvrSpeed.Location = New Point(3, 105)
            frmEngine.pUnderOverSpeed.Location = New Point(3, 148)

            SetMinMaxValues(frmEngine.udWpointFreq, 0, 500)
            SetMinMaxValues(frmEngine.trWpointFreq, 0, 500)

            frmEngine.pSpeedMon.Height = 362

            ' This position replaces the one given to pEgOvrSpeed earlier in the method.
            frmEngine.pEgOvrSpeed.Location = New Point(0, 141)
            frmEngine.lbUSShut.Visible = False
            frmEngine.chUSShut.Visible = False
            frmEngine.lblUnderSpdAction.Visible = True
            frmEngine.cbUnderSpdAction.Visible = True
            ' The over-speed action is fixed to "Shutdown" with its drop-down disabled, so the
            ' user cannot choose another action.
            frmEngine.cbOverSpdAction.Enabled = False

            frmEngine.cbUnderSpdAction.SelectedItem = "None"
            frmEngine.cbOverSpdAction.SelectedItem = "Shutdown"

            ' The up-down and the track bar get the same minimum of 1000 so the paired controls
            ' accept the same range.
            frmEngine.udOSShutTh.Minimum = 1000
            frmEngine.trOSShutTh.Minimum = 1000

            SetEngSpeedMon(Engine_Speed_Sense)

            ' All five governor pages are removed first, so the three Add calls decide which pages
            ' show and in what order: Eco, generator PID, then engine start strategy.
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpGovEngPID)
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpGovGenPID)
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpEco)
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpGovStartStop)
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpEngStartStrategy)

            frmGovernor.tcGovernor.TabPages.Add(frmGovernor.tpEco)
            frmGovernor.tcGovernor.TabPages.Add(frmGovernor.tpGovGenPID)
            frmGovernor.tcGovernor.TabPages.Add(frmGovernor.tpEngStartStrategy)

            frmGovernor.tpGovGenPID.Location = New Point()
            ' The page is centred on center_point by subtracting half its size. With
            ' center_point.X = 400 and a width of 300, X = 400 - 150 = 250, and CInt rounds any
            ' half-pixel result.
            frmGovernor.tpGovGenPID.Location = New Point(CInt(center_point.X - frmGovernor.tpGovGenPID.Width / 2), CInt(center_point.Y - frmGovernor.tpGovGenPID.Height / 2))
            frmGovernor.pGovEngStrtStrtgy.Location = New Point(0, 54)
            frmGovernor.pEngStrtStrtgy.Height = 220

            frmGovernor.pGenEgovEcono.Location = New Point(0, 52)
            frmGovernor.pGenPIDEco.Location = New Point(0, 1)
            frmGovernor.pGenGains.Height = 280

            frmGovernor.pGeneral.Visible = True
            frmGovernor.pGen1.Visible = False

            frmGovernor.lbSetSpeedSel.Visible = True
            frmGovernor.cbSetSpeedSel.Visible = True

            frmGovernor.lblEcoSetSpeed.Text = "Target Recovery Speed"
            frmGovernor.lblEcoSetSpeed.Visible = True
            frmGovernor.udEcoSetSpeed.Visible = True
            frmGovernor.lblEcoSetSpeedUnit.Visible = True
            frmGovernor.trEcoSetSpeed.Visible = True

            frmGovernor.lblStepUpRate.Visible = True
            frmGovernor.udStepUpRate.Visible = True
            frmGovernor.lblStepUpRateUnit.Visible = True
            frmGovernor.trStepUpRate.Visible = True

            frmGovernor.udStepDownRate.Visible = True
            frmGovernor.lblStepDownRate.Visible = True
            frmGovernor.lblStepDownRateUnit.Visible = True
            frmGovernor.trStepDownRate.Visible = True

            frmGovernor.lblEcoVarSpeed.Visible = True
            frmGovernor.chEcoVarSpeed.Visible = True
            frmGovernor.udDroop.Enabled = False

            SetGovernorGeneralTwo(Direction, PIDGoverningModes, Set_Point_Selection12)

            SetGovernorVariable()
            SetGovernorEngStartStrategyNStartStop()

            ' Index 0 is selected after SetGovernorGeneralTwo receives PIDGoverningModes.
            ' cbGovMode must already hold at least one item, or this assignment throws and the
            ' method returns False.
            frmGovernor.cbGovMode.SelectedIndex = 0

            frmGovernor.flpVariableSpeed.Height = 275
            frmGovernor.flpVariableSpeed.Location = New Point(139, 55)

            ' The step-up-rate controls are reused to show "Low Load Min Run Time" in seconds,
            ' limited to 10 to 300. Chr(13) + Chr(10) puts a line break in the tooltip.
            frmGovernor.lblEcoStepUpRate.Text = "Low Load Min Run Time"
            frmGovernor.lblEcoStepUpRateUnit.Text = "sec"
            frmGovernor.ttGov.SetToolTip(frmGovernor.lblEcoStepUpRate, "Time duration for which the engine run's at Target Recovery Speed" + Chr(13) + Chr(10) + "if the load falls below the Low Load Entry Limit.")
            SetMinMaxValues(frmGovernor.udEcoStepUpRate, 10, 300)
            SetMinMaxValues(frmGovernor.trEcoStepUpRate, 10, 300)

            ' Whole-number steps for the eco speed, recovery, time and load-limit controls.
            frmGovernor.udEcoSetSpeed.Increment = 1
            frmGovernor.udEcoRPMRecovery.Increment = 1
            frmGovernor.udEcoRecovTime.Increment = 1
            frmGovernor.udEcoLowLoadEntry.Increment = 1
            frmGovernor.udEcoLowLoadExit.Increment = 1
            frmGovernor.cbEcoIdle.Increment = 1

            frmGovernor.tpGovGenPID.Text = "Engine EGov Config"
            frmGovernor.lbGenGains.Text = "Engine EGov Configuration"

            ' The EG1298 variant takes back the Eco page added earlier and locks the governor mode
            ' at index 0. It also disables the variable-speed option, so none of these can be
            ' edited.
            If frmMain.ProductProperties.DeviceName = "EG1298 (R2.0)" Then
                frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpEco)
                frmGovernor.cbGovMode.SelectedIndex = 0
                frmGovernor.cbGovMode.Enabled = False
                frmGovernor.lblEcoVarSpeed.Enabled = False
                frmGovernor.chEcoVarSpeed.Enabled = False
            End If

            Return True

        Catch ex As Exception

            ' The exception is discarded, so callers learn only that setup did not finish, not
            ' which step failed.
            Return False

        End Try

    End Function

#End Region

End Module
