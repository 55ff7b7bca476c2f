Partial Class InputSensorCalib
    Inherits System.Windows.Forms.Form

    Friend WithEvents pS4AuxSensor As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents udS4WarningThreshold As System.Windows.Forms.NumericUpDown
    Friend WithEvents chS4WarningEnable As System.Windows.Forms.CheckBox
    Friend WithEvents lblS4WarningThresholdUnit As System.Windows.Forms.Label
    Friend WithEvents lblS4ShutdownThreshold As System.Windows.Forms.Label
    Friend WithEvents lblS4WarningThreshold As System.Windows.Forms.Label
    Friend WithEvents lblS4ShutdownThresholdUnit As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents udS4ShutdownThreshold As System.Windows.Forms.NumericUpDown
    Friend WithEvents chS4ShutdownEnable As System.Windows.Forms.CheckBox
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents lblS4CircuitFaultAction As System.Windows.Forms.Label
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents ComboBox8 As System.Windows.Forms.ComboBox
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tbS4y10 As System.Windows.Forms.TextBox
    Friend WithEvents tbS4y9 As System.Windows.Forms.TextBox
    Friend WithEvents tbS4y8 As System.Windows.Forms.TextBox
    Friend WithEvents tbS4y7 As System.Windows.Forms.TextBox
    Friend WithEvents tbS4y6 As System.Windows.Forms.TextBox
    Friend WithEvents tbS4y5 As System.Windows.Forms.TextBox
    Friend WithEvents tbS4y4 As System.Windows.Forms.TextBox
    Friend WithEvents tbS4y3 As System.Windows.Forms.TextBox
    Friend WithEvents tbS4y2 As System.Windows.Forms.TextBox
    Friend WithEvents tbS4y1 As System.Windows.Forms.TextBox
    Friend WithEvents tbS4x10 As System.Windows.Forms.TextBox
    Friend WithEvents tbS4x9 As System.Windows.Forms.TextBox
    Friend WithEvents tbS4x8 As System.Windows.Forms.TextBox
    Friend WithEvents tbS4x7 As System.Windows.Forms.TextBox
    Friend WithEvents tbS4x6 As System.Windows.Forms.TextBox
    Friend WithEvents tbS4x5 As System.Windows.Forms.TextBox
    Friend WithEvents tbS4x4 As System.Windows.Forms.TextBox
    Friend WithEvents tbS4x3 As System.Windows.Forms.TextBox
End Class
