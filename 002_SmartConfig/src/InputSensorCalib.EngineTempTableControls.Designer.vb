Partial Class InputSensorCalib
    Inherits System.Windows.Forms.Form

    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents lbTempAlarm As System.Windows.Forms.Label
    Friend WithEvents chHwtCircuitFaultWarningAlarm As System.Windows.Forms.CheckBox
    Friend WithEvents cbEngineTempCktFaultAction As System.Windows.Forms.ComboBox
    Friend WithEvents gbEngTemp As System.Windows.Forms.GroupBox
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents tlAIB As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tbETy1 As System.Windows.Forms.TextBox
    Friend WithEvents tbETx1 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents tbETx2 As System.Windows.Forms.TextBox
    Friend WithEvents tbETx3 As System.Windows.Forms.TextBox
    Friend WithEvents tbETx4 As System.Windows.Forms.TextBox
    Friend WithEvents tbETx5 As System.Windows.Forms.TextBox
    Friend WithEvents tbETx6 As System.Windows.Forms.TextBox
    Friend WithEvents tbETx7 As System.Windows.Forms.TextBox
    Friend WithEvents tbETx8 As System.Windows.Forms.TextBox
    Friend WithEvents tbETx9 As System.Windows.Forms.TextBox
    Friend WithEvents tbETx10 As System.Windows.Forms.TextBox
    Friend WithEvents tbETy2 As System.Windows.Forms.TextBox
    Friend WithEvents tbETy3 As System.Windows.Forms.TextBox
    Friend WithEvents tbETy4 As System.Windows.Forms.TextBox
    Friend WithEvents tbETy5 As System.Windows.Forms.TextBox
    Friend WithEvents tbETy6 As System.Windows.Forms.TextBox
    Friend WithEvents tbETy7 As System.Windows.Forms.TextBox
    Friend WithEvents tbETy8 As System.Windows.Forms.TextBox
    Friend WithEvents tbETy9 As System.Windows.Forms.TextBox
    Friend WithEvents tbETy10 As System.Windows.Forms.TextBox
    Friend WithEvents btETSave As System.Windows.Forms.Button
    Friend WithEvents cbETSensors As System.Windows.Forms.ComboBox
    Friend WithEvents lbTempAction As System.Windows.Forms.Label
    Friend WithEvents lbTempThres As System.Windows.Forms.Label
    Friend WithEvents lblETThrUnit As System.Windows.Forms.Label
End Class
