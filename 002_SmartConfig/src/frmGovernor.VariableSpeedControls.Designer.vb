Partial Class frmGovernor
    Inherits System.Windows.Forms.Form

    Friend WithEvents lbEGRTransientRate As System.Windows.Forms.Label
    Friend WithEvents tpEco As System.Windows.Forms.TabPage
    Friend WithEvents pEconoscope As System.Windows.Forms.Panel
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents trEcoLowSatuVolt As System.Windows.Forms.TrackBar
    Friend WithEvents trEcoRecovTime As System.Windows.Forms.TrackBar
    Friend WithEvents trEcoLowVoltRec As System.Windows.Forms.TrackBar
    Friend WithEvents trEcoLowLoadExit As System.Windows.Forms.TrackBar
    Friend WithEvents trEcoRPMRecovery As System.Windows.Forms.TrackBar
    Friend WithEvents trEcoLowLoadEntry As System.Windows.Forms.TrackBar
    Friend WithEvents udEcoLowSatuVolt As System.Windows.Forms.NumericUpDown
    Friend WithEvents udEcoRecovTime As System.Windows.Forms.NumericUpDown
    Friend WithEvents udEcoLowVoltRec As System.Windows.Forms.NumericUpDown
    Friend WithEvents udEcoLowLoadExit As System.Windows.Forms.NumericUpDown
    Friend WithEvents udEcoRPMRecovery As System.Windows.Forms.NumericUpDown
    Friend WithEvents udEcoLowLoadEntry As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblEcoLowSatuVolt As System.Windows.Forms.Label
    Friend WithEvents lblEcoRecovTime As System.Windows.Forms.Label
    Friend WithEvents lblEcoLowLoadExit As System.Windows.Forms.Label
    Friend WithEvents lblEcoLowVoltRec As System.Windows.Forms.Label
    Friend WithEvents lblEcoLowLoadEntry As System.Windows.Forms.Label
    Friend WithEvents lblEcoRPMRecovery As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents gbRL As System.Windows.Forms.GroupBox
    Friend WithEvents tlRpmLoad As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tbRpmLoady10 As System.Windows.Forms.TextBox
    Friend WithEvents tbRpmLoady9 As System.Windows.Forms.TextBox
    Friend WithEvents tbRpmLoady8 As System.Windows.Forms.TextBox
    Friend WithEvents tbRpmLoady7 As System.Windows.Forms.TextBox
    Friend WithEvents tbRpmLoady6 As System.Windows.Forms.TextBox
    Friend WithEvents tbRpmLoady5 As System.Windows.Forms.TextBox
    Friend WithEvents tbRpmLoady4 As System.Windows.Forms.TextBox
    Friend WithEvents tbRpmLoady3 As System.Windows.Forms.TextBox
    Friend WithEvents tbRpmLoady2 As System.Windows.Forms.TextBox
    Friend WithEvents tbRpmLoady1 As System.Windows.Forms.TextBox
    Friend WithEvents tbRpmLoadx10 As System.Windows.Forms.TextBox
End Class
