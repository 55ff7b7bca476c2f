Partial Class frmGovernor1
    Inherits System.Windows.Forms.Form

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
    Friend WithEvents tbRpmLoadx9 As System.Windows.Forms.TextBox
    Friend WithEvents tbRpmLoadx8 As System.Windows.Forms.TextBox
    Friend WithEvents tbRpmLoadx7 As System.Windows.Forms.TextBox
    Friend WithEvents tbRpmLoadx6 As System.Windows.Forms.TextBox
    Friend WithEvents tbRpmLoadx5 As System.Windows.Forms.TextBox
    Friend WithEvents tbRpmLoadx4 As System.Windows.Forms.TextBox
    Friend WithEvents tbRpmLoadx3 As System.Windows.Forms.TextBox
    Friend WithEvents tbRpmLoadx2 As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents tbRpmLoadx1 As System.Windows.Forms.TextBox
    Friend WithEvents chEcoVarSpeed As System.Windows.Forms.CheckBox
    Friend WithEvents lblEcoVarSpeed As System.Windows.Forms.Label
    Friend WithEvents trStepDownRate As System.Windows.Forms.TrackBar
    Friend WithEvents trStepUpRate As System.Windows.Forms.TrackBar
    Friend WithEvents lblStepDownRateUnit As System.Windows.Forms.Label
    Friend WithEvents lblStepUpRateUnit As System.Windows.Forms.Label
    Friend WithEvents udStepDownRate As System.Windows.Forms.NumericUpDown
    Friend WithEvents udStepUpRate As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblStepDownRate As System.Windows.Forms.Label
    Friend WithEvents lblStepUpRate As System.Windows.Forms.Label
    Friend WithEvents lblEcoIdleUnit As System.Windows.Forms.Label
    Friend WithEvents trEcoIdle As System.Windows.Forms.TrackBar
End Class
