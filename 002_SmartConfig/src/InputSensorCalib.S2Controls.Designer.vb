Partial Class InputSensorCalib
    Inherits System.Windows.Forms.Form

    Friend WithEvents cbDIMSource As System.Windows.Forms.ComboBox
    Friend WithEvents lblDIMActiv As System.Windows.Forms.Label
    Friend WithEvents cbDIMPolarity As System.Windows.Forms.ComboBox
    Friend WithEvents cbDIMActiv As System.Windows.Forms.ComboBox
    Friend WithEvents cbDIMAction As System.Windows.Forms.ComboBox
    Friend WithEvents tbDIMName As System.Windows.Forms.TextBox
    Friend WithEvents tpS2Sensor As System.Windows.Forms.TabPage
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents cbS2SensorSelection As System.Windows.Forms.ComboBox
    Friend WithEvents lblS2SensSelectn As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents pS2Ana As System.Windows.Forms.Panel
    Friend WithEvents cbS2Action As System.Windows.Forms.ComboBox
    Friend WithEvents lblS2Action As System.Windows.Forms.Label
    Friend WithEvents lblS2Thresh As System.Windows.Forms.Label
    Friend WithEvents udS2Threshold As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents ComboBox10 As System.Windows.Forms.ComboBox
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tbS2y10 As System.Windows.Forms.TextBox
    Friend WithEvents tbS2y9 As System.Windows.Forms.TextBox
    Friend WithEvents tbS2y8 As System.Windows.Forms.TextBox
    Friend WithEvents tbS2y7 As System.Windows.Forms.TextBox
    Friend WithEvents tbS2y6 As System.Windows.Forms.TextBox
    Friend WithEvents tbS2y5 As System.Windows.Forms.TextBox
    Friend WithEvents tbS2y4 As System.Windows.Forms.TextBox
    Friend WithEvents tbS2y3 As System.Windows.Forms.TextBox
    Friend WithEvents tbS2y2 As System.Windows.Forms.TextBox
    Friend WithEvents tbS2y1 As System.Windows.Forms.TextBox
    Friend WithEvents tbS2x10 As System.Windows.Forms.TextBox
    Friend WithEvents tbS2x9 As System.Windows.Forms.TextBox
    Friend WithEvents tbS2x8 As System.Windows.Forms.TextBox
    Friend WithEvents tbS2x7 As System.Windows.Forms.TextBox
    Friend WithEvents tbS2x6 As System.Windows.Forms.TextBox
    Friend WithEvents tbS2x5 As System.Windows.Forms.TextBox
    Friend WithEvents tbS2x4 As System.Windows.Forms.TextBox
    Friend WithEvents tbS2x3 As System.Windows.Forms.TextBox
End Class
