Partial Class InputSensorCalib
    Inherits System.Windows.Forms.Form

    Friend WithEvents cbFuelAction As System.Windows.Forms.ComboBox
    Friend WithEvents lbFuelTheftThUnit As System.Windows.Forms.Label
    Friend WithEvents udFuelTheftTh As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbFuelTheftTh As System.Windows.Forms.Label
    Friend WithEvents tpRadMon As System.Windows.Forms.TabPage
    Friend WithEvents pRadMon As System.Windows.Forms.Panel
    Friend WithEvents cbRadAction As System.Windows.Forms.ComboBox
    Friend WithEvents lbRadAction As System.Windows.Forms.Label
    Friend WithEvents lbRadMon As System.Windows.Forms.Label
    Friend WithEvents gbLop As System.Windows.Forms.GroupBox
    Friend WithEvents btLOPSave As System.Windows.Forms.Button
    Friend WithEvents tlAIA As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tbLOPy10 As System.Windows.Forms.TextBox
    Friend WithEvents tbLOPy9 As System.Windows.Forms.TextBox
    Friend WithEvents tbLOPy8 As System.Windows.Forms.TextBox
    Friend WithEvents tbLOPy7 As System.Windows.Forms.TextBox
    Friend WithEvents tbLOPy6 As System.Windows.Forms.TextBox
    Friend WithEvents tbLOPy5 As System.Windows.Forms.TextBox
    Friend WithEvents tbLOPy4 As System.Windows.Forms.TextBox
    Friend WithEvents tbLOPy3 As System.Windows.Forms.TextBox
    Friend WithEvents tbLOPy2 As System.Windows.Forms.TextBox
    Friend WithEvents tbLOPy1 As System.Windows.Forms.TextBox
    Friend WithEvents tbLOPx10 As System.Windows.Forms.TextBox
    Friend WithEvents tbLOPx9 As System.Windows.Forms.TextBox
    Friend WithEvents tbLOPx8 As System.Windows.Forms.TextBox
    Friend WithEvents tbLOPx7 As System.Windows.Forms.TextBox
    Friend WithEvents tbLOPx6 As System.Windows.Forms.TextBox
    Friend WithEvents tbLOPx5 As System.Windows.Forms.TextBox
    Friend WithEvents tbLOPx4 As System.Windows.Forms.TextBox
    Friend WithEvents tbLOPx3 As System.Windows.Forms.TextBox
    Friend WithEvents tbLOPx2 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
End Class
