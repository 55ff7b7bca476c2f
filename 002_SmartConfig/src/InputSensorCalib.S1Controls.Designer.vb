Partial Class InputSensorCalib
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tbS1y10 As System.Windows.Forms.TextBox
    Friend WithEvents tbS1y9 As System.Windows.Forms.TextBox
    Friend WithEvents tbS1y8 As System.Windows.Forms.TextBox
    Friend WithEvents tbS1y7 As System.Windows.Forms.TextBox
    Friend WithEvents tbS1y6 As System.Windows.Forms.TextBox
    Friend WithEvents tbS1y5 As System.Windows.Forms.TextBox
    Friend WithEvents tbS1y4 As System.Windows.Forms.TextBox
    Friend WithEvents tbS1y3 As System.Windows.Forms.TextBox
    Friend WithEvents tbS1y2 As System.Windows.Forms.TextBox
    Friend WithEvents tbS1y1 As System.Windows.Forms.TextBox
    Friend WithEvents tbS1x10 As System.Windows.Forms.TextBox
    Friend WithEvents tbS1x9 As System.Windows.Forms.TextBox
    Friend WithEvents tbS1x8 As System.Windows.Forms.TextBox
    Friend WithEvents tbS1x7 As System.Windows.Forms.TextBox
    Friend WithEvents tbS1x6 As System.Windows.Forms.TextBox
    Friend WithEvents tbS1x5 As System.Windows.Forms.TextBox
    Friend WithEvents tbS1x4 As System.Windows.Forms.TextBox
    Friend WithEvents tbS1x3 As System.Windows.Forms.TextBox
    Friend WithEvents tbS1x2 As System.Windows.Forms.TextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents lbltbS1xUnit As System.Windows.Forms.Label
    Friend WithEvents lbltbS1yUnit As System.Windows.Forms.Label
    Friend WithEvents tbS1x1 As System.Windows.Forms.TextBox
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents pS1DiM As System.Windows.Forms.Panel
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents lblDIMSource As System.Windows.Forms.Label
    Friend WithEvents lblDIMName As System.Windows.Forms.Label
    Friend WithEvents lblDIMPol As System.Windows.Forms.Label
    Friend WithEvents udDIMDelay As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblDIMAction As System.Windows.Forms.Label
    Friend WithEvents lblDIMDelay As System.Windows.Forms.Label
End Class
