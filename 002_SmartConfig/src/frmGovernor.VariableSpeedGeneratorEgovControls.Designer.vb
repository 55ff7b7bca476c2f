Partial Class frmGovernor
    Inherits System.Windows.Forms.Form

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
    Friend WithEvents lblEcoIdleUnit As System.Windows.Forms.Label
    Friend WithEvents trEcoIdle As System.Windows.Forms.TrackBar
    Friend WithEvents cbEcoIdle As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblEcoIdle As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tbRpmLoadx11 As System.Windows.Forms.TextBox
    Friend WithEvents tbRpmLoady11 As System.Windows.Forms.TextBox
    Friend WithEvents pGenPIDEco As System.Windows.Forms.Panel
    Friend WithEvents trGenUnloadFact As System.Windows.Forms.TrackBar
    Friend WithEvents lbGenPIDKp As System.Windows.Forms.Label
    Friend WithEvents udGenUnloadFact As System.Windows.Forms.NumericUpDown
    Friend WithEvents udGenPIDKp As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbGenUnloadFact As System.Windows.Forms.Label
    Friend WithEvents trGenPIDKp As System.Windows.Forms.TrackBar
    Friend WithEvents trGenLoadFact As System.Windows.Forms.TrackBar
    Friend WithEvents lbGenPIDKd As System.Windows.Forms.Label
    Friend WithEvents udGenLoadFact As System.Windows.Forms.NumericUpDown
    Friend WithEvents udGenPIDKd As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbGenLoadFact As System.Windows.Forms.Label
    Friend WithEvents trGenPIDKd As System.Windows.Forms.TrackBar
    Friend WithEvents trGenGSTrigger As System.Windows.Forms.TrackBar
    Friend WithEvents lbGenPIDKi As System.Windows.Forms.Label
End Class
