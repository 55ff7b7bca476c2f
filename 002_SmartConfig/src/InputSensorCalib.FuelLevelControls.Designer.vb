Partial Class InputSensorCalib
    Inherits System.Windows.Forms.Form


    Friend WithEvents tcInputAna As System.Windows.Forms.TabControl
    Friend WithEvents tpLOPInput As System.Windows.Forms.TabPage
    Friend WithEvents tpEngTempInput As System.Windows.Forms.TabPage
    Friend WithEvents tpFuelLvlInput As System.Windows.Forms.TabPage
    Friend WithEvents pAIC As System.Windows.Forms.Panel
    Friend WithEvents tlAIC As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tbFLSx1 As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents lblFLSTablexUnit As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents tbFLSx2 As System.Windows.Forms.TextBox
    Friend WithEvents tbFLSx3 As System.Windows.Forms.TextBox
    Friend WithEvents tbFLSx4 As System.Windows.Forms.TextBox
    Friend WithEvents tbFLSx5 As System.Windows.Forms.TextBox
    Friend WithEvents tbFLSx6 As System.Windows.Forms.TextBox
    Friend WithEvents tbFLSx7 As System.Windows.Forms.TextBox
    Friend WithEvents tbFLSx8 As System.Windows.Forms.TextBox
    Friend WithEvents tbFLSx9 As System.Windows.Forms.TextBox
    Friend WithEvents tbFLSx10 As System.Windows.Forms.TextBox
    Friend WithEvents tbFLSy1 As System.Windows.Forms.TextBox
    Friend WithEvents tbFLSy2 As System.Windows.Forms.TextBox
    Friend WithEvents tbFLSy3 As System.Windows.Forms.TextBox
    Friend WithEvents tbFLSy4 As System.Windows.Forms.TextBox
    Friend WithEvents tbFLSy5 As System.Windows.Forms.TextBox
    Friend WithEvents tbFLSy6 As System.Windows.Forms.TextBox
    Friend WithEvents tbFLSy7 As System.Windows.Forms.TextBox
    Friend WithEvents tbFLSy8 As System.Windows.Forms.TextBox
    Friend WithEvents tbFLSy9 As System.Windows.Forms.TextBox
    Friend WithEvents tbFLSy10 As System.Windows.Forms.TextBox
    Friend WithEvents lblFLSSensorPanelHeader As System.Windows.Forms.Label
    Friend WithEvents tbDIHName As System.Windows.Forms.TextBox
    Friend WithEvents lbDIHName As System.Windows.Forms.Label
    Friend WithEvents btFSSave As System.Windows.Forms.Button
End Class
