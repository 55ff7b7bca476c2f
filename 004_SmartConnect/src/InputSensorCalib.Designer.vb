Partial Class InputSensorCalib
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tcInputAna = New System.Windows.Forms.TabControl()
        Me.tpLOPInput = New System.Windows.Forms.TabPage()
        Me.pAIA = New System.Windows.Forms.Panel()
        Me.pLOPDigInp = New System.Windows.Forms.Panel()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.lbDIFSource = New System.Windows.Forms.Label()
        Me.lbDIFName = New System.Windows.Forms.Label()
        Me.lbDIFPol = New System.Windows.Forms.Label()
        Me.udDIFDelay = New System.Windows.Forms.NumericUpDown()
        Me.lbDIFAction = New System.Windows.Forms.Label()
        Me.lbDIFDelay = New System.Windows.Forms.Label()
        Me.cbDIFSource = New System.Windows.Forms.ComboBox()
        Me.lbDIFActiv = New System.Windows.Forms.Label()
        Me.cbDIFPolarity = New System.Windows.Forms.ComboBox()
        Me.cbDIFActiv = New System.Windows.Forms.ComboBox()
        Me.cbDIFAction = New System.Windows.Forms.ComboBox()
        Me.tbDIFName = New System.Windows.Forms.TextBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.pLOPAna = New System.Windows.Forms.Panel()
        Me.lbOilAlarm = New System.Windows.Forms.Label()
        Me.cbLowAction = New System.Windows.Forms.ComboBox()
        Me.chOilAlarm = New System.Windows.Forms.CheckBox()
        Me.lbLowAction = New System.Windows.Forms.Label()
        Me.lbLowThres = New System.Windows.Forms.Label()
        Me.udLowThres = New System.Windows.Forms.NumericUpDown()
        Me.lblLopThreshUnit = New System.Windows.Forms.Label()
        Me.gbLop = New System.Windows.Forms.GroupBox()
        Me.btLOPSave = New System.Windows.Forms.Button()
        Me.cbLOPSensors = New System.Windows.Forms.ComboBox()
        Me.tlAIA = New System.Windows.Forms.TableLayoutPanel()
        Me.tbLOPy10 = New System.Windows.Forms.TextBox()
        Me.tbLOPy9 = New System.Windows.Forms.TextBox()
        Me.tbLOPy8 = New System.Windows.Forms.TextBox()
        Me.tbLOPy7 = New System.Windows.Forms.TextBox()
        Me.tbLOPy6 = New System.Windows.Forms.TextBox()
        Me.tbLOPy5 = New System.Windows.Forms.TextBox()
        Me.tbLOPy4 = New System.Windows.Forms.TextBox()
        Me.tbLOPy3 = New System.Windows.Forms.TextBox()
        Me.tbLOPy2 = New System.Windows.Forms.TextBox()
        Me.tbLOPy1 = New System.Windows.Forms.TextBox()
        Me.tbLOPx10 = New System.Windows.Forms.TextBox()
        Me.tbLOPx9 = New System.Windows.Forms.TextBox()
        Me.tbLOPx8 = New System.Windows.Forms.TextBox()
        Me.tbLOPx7 = New System.Windows.Forms.TextBox()
        Me.tbLOPx6 = New System.Windows.Forms.TextBox()
        Me.tbLOPx5 = New System.Windows.Forms.TextBox()
        Me.tbLOPx4 = New System.Windows.Forms.TextBox()
        Me.tbLOPx3 = New System.Windows.Forms.TextBox()
        Me.tbLOPx2 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.tbLOPx1 = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.cbAnaLOPSource = New System.Windows.Forms.ComboBox()
        Me.lbAIASource = New System.Windows.Forms.Label()
        Me.lbAIA = New System.Windows.Forms.Label()
        Me.tpEngTempInput = New System.Windows.Forms.TabPage()
        Me.pAIB = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.cbEngTempSource = New System.Windows.Forms.ComboBox()
        Me.lbAIBSource = New System.Windows.Forms.Label()
        Me.lbAIB = New System.Windows.Forms.Label()
        Me.pETDigIn = New System.Windows.Forms.Panel()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.lbDIGSource = New System.Windows.Forms.Label()
        Me.cbDIGSource = New System.Windows.Forms.ComboBox()
        Me.lbDIGName = New System.Windows.Forms.Label()
        Me.cbDIGPolarity = New System.Windows.Forms.ComboBox()
        Me.udDIGDelay = New System.Windows.Forms.NumericUpDown()
        Me.tbDIGName = New System.Windows.Forms.TextBox()
        Me.lbDIGAction = New System.Windows.Forms.Label()
        Me.lbDIGDelay = New System.Windows.Forms.Label()
        Me.cbDIGActiv = New System.Windows.Forms.ComboBox()
        Me.lbDIGActiv = New System.Windows.Forms.Label()
        Me.cbDIGAction = New System.Windows.Forms.ComboBox()
        Me.lbDIGPol = New System.Windows.Forms.Label()
        Me.pETAna = New System.Windows.Forms.Panel()
        Me.lbTempAction = New System.Windows.Forms.Label()
        Me.lbTempThres = New System.Windows.Forms.Label()
        Me.lblETThrUnit = New System.Windows.Forms.Label()
        Me.cbTempAction = New System.Windows.Forms.ComboBox()
        Me.udTempThres = New System.Windows.Forms.NumericUpDown()
        Me.chTempAlarm = New System.Windows.Forms.CheckBox()
        Me.lbTempAlarm = New System.Windows.Forms.Label()
        Me.gbEngTemp = New System.Windows.Forms.GroupBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.tlAIB = New System.Windows.Forms.TableLayoutPanel()
        Me.tbETy1 = New System.Windows.Forms.TextBox()
        Me.tbETx1 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.tbETx2 = New System.Windows.Forms.TextBox()
        Me.tbETx3 = New System.Windows.Forms.TextBox()
        Me.tbETx4 = New System.Windows.Forms.TextBox()
        Me.tbETx5 = New System.Windows.Forms.TextBox()
        Me.tbETx6 = New System.Windows.Forms.TextBox()
        Me.tbETx7 = New System.Windows.Forms.TextBox()
        Me.tbETx8 = New System.Windows.Forms.TextBox()
        Me.tbETx9 = New System.Windows.Forms.TextBox()
        Me.tbETx10 = New System.Windows.Forms.TextBox()
        Me.tbETy2 = New System.Windows.Forms.TextBox()
        Me.tbETy3 = New System.Windows.Forms.TextBox()
        Me.tbETy4 = New System.Windows.Forms.TextBox()
        Me.tbETy5 = New System.Windows.Forms.TextBox()
        Me.tbETy6 = New System.Windows.Forms.TextBox()
        Me.tbETy7 = New System.Windows.Forms.TextBox()
        Me.tbETy8 = New System.Windows.Forms.TextBox()
        Me.tbETy9 = New System.Windows.Forms.TextBox()
        Me.tbETy10 = New System.Windows.Forms.TextBox()
        Me.btETSave = New System.Windows.Forms.Button()
        Me.cbETSensors = New System.Windows.Forms.ComboBox()
        Me.gbSheltTmp = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.tbShlty1 = New System.Windows.Forms.TextBox()
        Me.tbShltx1 = New System.Windows.Forms.TextBox()
        Me.Label165 = New System.Windows.Forms.Label()
        Me.Label166 = New System.Windows.Forms.Label()
        Me.Label167 = New System.Windows.Forms.Label()
        Me.Label172 = New System.Windows.Forms.Label()
        Me.Label173 = New System.Windows.Forms.Label()
        Me.Label179 = New System.Windows.Forms.Label()
        Me.Label180 = New System.Windows.Forms.Label()
        Me.Label181 = New System.Windows.Forms.Label()
        Me.Label182 = New System.Windows.Forms.Label()
        Me.Label183 = New System.Windows.Forms.Label()
        Me.Label184 = New System.Windows.Forms.Label()
        Me.Label185 = New System.Windows.Forms.Label()
        Me.tbShltx2 = New System.Windows.Forms.TextBox()
        Me.tbShltx3 = New System.Windows.Forms.TextBox()
        Me.tbShltx4 = New System.Windows.Forms.TextBox()
        Me.tbShltx5 = New System.Windows.Forms.TextBox()
        Me.tbShltx6 = New System.Windows.Forms.TextBox()
        Me.tbShltx7 = New System.Windows.Forms.TextBox()
        Me.tbShltx8 = New System.Windows.Forms.TextBox()
        Me.tbShltx9 = New System.Windows.Forms.TextBox()
        Me.tbShltx10 = New System.Windows.Forms.TextBox()
        Me.tbShlty2 = New System.Windows.Forms.TextBox()
        Me.tbShlty3 = New System.Windows.Forms.TextBox()
        Me.tbShlty4 = New System.Windows.Forms.TextBox()
        Me.tbShlty5 = New System.Windows.Forms.TextBox()
        Me.tbShlty6 = New System.Windows.Forms.TextBox()
        Me.tbShlty7 = New System.Windows.Forms.TextBox()
        Me.tbShlty8 = New System.Windows.Forms.TextBox()
        Me.tbShlty9 = New System.Windows.Forms.TextBox()
        Me.tbShlty10 = New System.Windows.Forms.TextBox()
        Me.btnShltSave = New System.Windows.Forms.Button()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.cbShltSensors = New System.Windows.Forms.ComboBox()
        Me.tpFuelLvlInput = New System.Windows.Forms.TabPage()
        Me.pAIC = New System.Windows.Forms.Panel()
        Me.pFLS = New System.Windows.Forms.Panel()
        Me.lbFuelShutdown = New System.Windows.Forms.Label()
        Me.lblFuelCktOpenAlarm = New System.Windows.Forms.Label()
        Me.lbFuelThres = New System.Windows.Forms.Label()
        Me.udFuelThresh = New System.Windows.Forms.NumericUpDown()
        Me.lbFuelCapUnit = New System.Windows.Forms.Label()
        Me.lbFuelWarThreshUnit = New System.Windows.Forms.Label()
        Me.lbFuelThreshUnit = New System.Windows.Forms.Label()
        Me.gbFuellvl = New System.Windows.Forms.GroupBox()
        Me.btFSSave = New System.Windows.Forms.Button()
        Me.tlAIC = New System.Windows.Forms.TableLayoutPanel()
        Me.tbFLSx1 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.tbFLSx2 = New System.Windows.Forms.TextBox()
        Me.tbFLSx3 = New System.Windows.Forms.TextBox()
        Me.tbFLSx4 = New System.Windows.Forms.TextBox()
        Me.tbFLSx5 = New System.Windows.Forms.TextBox()
        Me.tbFLSx6 = New System.Windows.Forms.TextBox()
        Me.tbFLSx7 = New System.Windows.Forms.TextBox()
        Me.tbFLSx8 = New System.Windows.Forms.TextBox()
        Me.tbFLSx9 = New System.Windows.Forms.TextBox()
        Me.tbFLSx10 = New System.Windows.Forms.TextBox()
        Me.tbFLSy1 = New System.Windows.Forms.TextBox()
        Me.tbFLSy2 = New System.Windows.Forms.TextBox()
        Me.tbFLSy3 = New System.Windows.Forms.TextBox()
        Me.tbFLSy4 = New System.Windows.Forms.TextBox()
        Me.tbFLSy5 = New System.Windows.Forms.TextBox()
        Me.tbFLSy6 = New System.Windows.Forms.TextBox()
        Me.tbFLSy7 = New System.Windows.Forms.TextBox()
        Me.tbFLSy8 = New System.Windows.Forms.TextBox()
        Me.tbFLSy9 = New System.Windows.Forms.TextBox()
        Me.tbFLSy10 = New System.Windows.Forms.TextBox()
        Me.lbFSSensors = New System.Windows.Forms.Label()
        Me.cbFSSensors = New System.Windows.Forms.ComboBox()
        Me.lbFuelWarThresh = New System.Windows.Forms.Label()
        Me.lbFuelAction = New System.Windows.Forms.Label()
        Me.chFuelShutdown = New System.Windows.Forms.CheckBox()
        Me.chFuelCktOpenAlarm = New System.Windows.Forms.CheckBox()
        Me.lbFuelWarning = New System.Windows.Forms.Label()
        Me.cbFuelAction = New System.Windows.Forms.ComboBox()
        Me.udFuelWarThresh = New System.Windows.Forms.NumericUpDown()
        Me.chFuelWarning = New System.Windows.Forms.CheckBox()
        Me.lbFuelTheftThUnit = New System.Windows.Forms.Label()
        Me.lbFuelTheftTh = New System.Windows.Forms.Label()
        Me.udFuelTheftTh = New System.Windows.Forms.NumericUpDown()
        Me.lbFuelAlarm = New System.Windows.Forms.Label()
        Me.udFuelCap = New System.Windows.Forms.NumericUpDown()
        Me.chFuelAlarm = New System.Windows.Forms.CheckBox()
        Me.lbFuelCap = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.lbAIC = New System.Windows.Forms.Label()
        Me.cbAnaFLSSource = New System.Windows.Forms.ComboBox()
        Me.lbAICSource = New System.Windows.Forms.Label()
        Me.pFLSDigIn = New System.Windows.Forms.Panel()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.udDIHDelay = New System.Windows.Forms.NumericUpDown()
        Me.cbDIHPolarity = New System.Windows.Forms.ComboBox()
        Me.cbDIHAction = New System.Windows.Forms.ComboBox()
        Me.cbDIHActiv = New System.Windows.Forms.ComboBox()
        Me.lbDIHPol = New System.Windows.Forms.Label()
        Me.lbDIHName = New System.Windows.Forms.Label()
        Me.tbDIHName = New System.Windows.Forms.TextBox()
        Me.lbDIHAction = New System.Windows.Forms.Label()
        Me.lbDIHDelay = New System.Windows.Forms.Label()
        Me.lbDIHActiv = New System.Windows.Forms.Label()
        Me.cbDIHSource = New System.Windows.Forms.ComboBox()
        Me.lbDIHSource = New System.Windows.Forms.Label()
        Me.tpBTS = New System.Windows.Forms.TabPage()
        Me.pBTS = New System.Windows.Forms.Panel()
        Me.cbBtsSource = New System.Windows.Forms.ComboBox()
        Me.trUVThres = New System.Windows.Forms.TrackBar()
        Me.udBTSUVThresh = New System.Windows.Forms.NumericUpDown()
        Me.cbBtsAction = New System.Windows.Forms.ComboBox()
        Me.lblBtsAction = New System.Windows.Forms.Label()
        Me.lblBtsSource = New System.Windows.Forms.Label()
        Me.Label178 = New System.Windows.Forms.Label()
        Me.lblBTSUVThresh = New System.Windows.Forms.Label()
        Me.tpTurPres = New System.Windows.Forms.TabPage()
        Me.pTurboPres = New System.Windows.Forms.Panel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.btTPSave = New System.Windows.Forms.Button()
        Me.tlAID = New System.Windows.Forms.TableLayoutPanel()
        Me.tbTPy10 = New System.Windows.Forms.TextBox()
        Me.tbTPy9 = New System.Windows.Forms.TextBox()
        Me.tbTPy8 = New System.Windows.Forms.TextBox()
        Me.tbTPy7 = New System.Windows.Forms.TextBox()
        Me.tbTPy6 = New System.Windows.Forms.TextBox()
        Me.tbTPy5 = New System.Windows.Forms.TextBox()
        Me.tbTPy4 = New System.Windows.Forms.TextBox()
        Me.tbTPy3 = New System.Windows.Forms.TextBox()
        Me.tbTPy2 = New System.Windows.Forms.TextBox()
        Me.tbTPy1 = New System.Windows.Forms.TextBox()
        Me.tbTPx10 = New System.Windows.Forms.TextBox()
        Me.tbTPx9 = New System.Windows.Forms.TextBox()
        Me.tbTPx8 = New System.Windows.Forms.TextBox()
        Me.tbTPx7 = New System.Windows.Forms.TextBox()
        Me.tbTPx6 = New System.Windows.Forms.TextBox()
        Me.tbTPx5 = New System.Windows.Forms.TextBox()
        Me.tbTPx4 = New System.Windows.Forms.TextBox()
        Me.tbTPx3 = New System.Windows.Forms.TextBox()
        Me.tbTPx2 = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.tbTPx1 = New System.Windows.Forms.TextBox()
        Me.cbTurPreCircuit = New System.Windows.Forms.CheckBox()
        Me.lblTurPresCic = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.tbDIPName = New System.Windows.Forms.TextBox()
        Me.lblDIPName = New System.Windows.Forms.Label()
        Me.cbTPSensors = New System.Windows.Forms.ComboBox()
        Me.udDIPDelay = New System.Windows.Forms.NumericUpDown()
        Me.cbTurboPresSource = New System.Windows.Forms.ComboBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.cbDIPActiv = New System.Windows.Forms.ComboBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.lblDIPSource = New System.Windows.Forms.Label()
        Me.cbDIPAction = New System.Windows.Forms.ComboBox()
        Me.lblDIPActiv = New System.Windows.Forms.Label()
        Me.lblDIPDelay = New System.Windows.Forms.Label()
        Me.cbDIPPolarity = New System.Windows.Forms.ComboBox()
        Me.lblDIPAction = New System.Windows.Forms.Label()
        Me.lblDIPPolarity = New System.Windows.Forms.Label()
        Me.cbDIPSource = New System.Windows.Forms.ComboBox()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.udTurPreThreshold = New System.Windows.Forms.NumericUpDown()
        Me.cbTurPreAction = New System.Windows.Forms.ComboBox()
        Me.lblTurPresThresh = New System.Windows.Forms.Label()
        Me.lblTurboAction = New System.Windows.Forms.Label()
        Me.tpInlTemp = New System.Windows.Forms.TabPage()
        Me.pAIE = New System.Windows.Forms.Panel()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.cbInletTempAlarm = New System.Windows.Forms.CheckBox()
        Me.udInletTempTreshold = New System.Windows.Forms.NumericUpDown()
        Me.cbInletTempAction = New System.Windows.Forms.ComboBox()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.tbDIQName = New System.Windows.Forms.TextBox()
        Me.lblDIQName = New System.Windows.Forms.Label()
        Me.udDIQDelay = New System.Windows.Forms.NumericUpDown()
        Me.cbDIQActiv = New System.Windows.Forms.ComboBox()
        Me.lblDIQSource = New System.Windows.Forms.Label()
        Me.cbDIQAction = New System.Windows.Forms.ComboBox()
        Me.lblDIQActiv = New System.Windows.Forms.Label()
        Me.lblDIQDelay = New System.Windows.Forms.Label()
        Me.cbDIQPolarity = New System.Windows.Forms.ComboBox()
        Me.lblDIQAction = New System.Windows.Forms.Label()
        Me.lblDIQPolarity = New System.Windows.Forms.Label()
        Me.cbDIQSource = New System.Windows.Forms.ComboBox()
        Me.btINLSave = New System.Windows.Forms.Button()
        Me.cbINLSensors = New System.Windows.Forms.ComboBox()
        Me.cbAIESource = New System.Windows.Forms.ComboBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.tlAIE = New System.Windows.Forms.TableLayoutPanel()
        Me.tbINLy1 = New System.Windows.Forms.TextBox()
        Me.tbINLx1 = New System.Windows.Forms.TextBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.tbINLx2 = New System.Windows.Forms.TextBox()
        Me.tbINLx3 = New System.Windows.Forms.TextBox()
        Me.tbINLx4 = New System.Windows.Forms.TextBox()
        Me.tbINLx5 = New System.Windows.Forms.TextBox()
        Me.tbINLx6 = New System.Windows.Forms.TextBox()
        Me.tbINLx7 = New System.Windows.Forms.TextBox()
        Me.tbINLx8 = New System.Windows.Forms.TextBox()
        Me.tbINLx9 = New System.Windows.Forms.TextBox()
        Me.tbINLx10 = New System.Windows.Forms.TextBox()
        Me.tbINLy2 = New System.Windows.Forms.TextBox()
        Me.tbINLy3 = New System.Windows.Forms.TextBox()
        Me.tbINLy4 = New System.Windows.Forms.TextBox()
        Me.tbINLy5 = New System.Windows.Forms.TextBox()
        Me.tbINLy6 = New System.Windows.Forms.TextBox()
        Me.tbINLy7 = New System.Windows.Forms.TextBox()
        Me.tbINLy8 = New System.Windows.Forms.TextBox()
        Me.tbINLy9 = New System.Windows.Forms.TextBox()
        Me.tbINLy10 = New System.Windows.Forms.TextBox()
        Me.tpExGas1 = New System.Windows.Forms.TabPage()
        Me.pAIF = New System.Windows.Forms.Panel()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.cbExAlarm = New System.Windows.Forms.CheckBox()
        Me.udExTrehold = New System.Windows.Forms.NumericUpDown()
        Me.cbExAction = New System.Windows.Forms.ComboBox()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.tlAIF = New System.Windows.Forms.TableLayoutPanel()
        Me.tbEGy1 = New System.Windows.Forms.TextBox()
        Me.tbEGx1 = New System.Windows.Forms.TextBox()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.tbEGx2 = New System.Windows.Forms.TextBox()
        Me.tbEGx3 = New System.Windows.Forms.TextBox()
        Me.tbEGx4 = New System.Windows.Forms.TextBox()
        Me.tbEGx5 = New System.Windows.Forms.TextBox()
        Me.tbEGx6 = New System.Windows.Forms.TextBox()
        Me.tbEGx7 = New System.Windows.Forms.TextBox()
        Me.tbEGx8 = New System.Windows.Forms.TextBox()
        Me.tbEGx9 = New System.Windows.Forms.TextBox()
        Me.tbEGx10 = New System.Windows.Forms.TextBox()
        Me.tbEGy2 = New System.Windows.Forms.TextBox()
        Me.tbEGy3 = New System.Windows.Forms.TextBox()
        Me.tbEGy4 = New System.Windows.Forms.TextBox()
        Me.tbEGy5 = New System.Windows.Forms.TextBox()
        Me.tbEGy6 = New System.Windows.Forms.TextBox()
        Me.tbEGy7 = New System.Windows.Forms.TextBox()
        Me.tbEGy8 = New System.Windows.Forms.TextBox()
        Me.tbEGy9 = New System.Windows.Forms.TextBox()
        Me.tbEGy10 = New System.Windows.Forms.TextBox()
        Me.tbDIRName = New System.Windows.Forms.TextBox()
        Me.lblDIRName = New System.Windows.Forms.Label()
        Me.udDIRDelay = New System.Windows.Forms.NumericUpDown()
        Me.cbDIRActiv = New System.Windows.Forms.ComboBox()
        Me.lblDIRSource = New System.Windows.Forms.Label()
        Me.cbDIRAction = New System.Windows.Forms.ComboBox()
        Me.lblDIRActiv = New System.Windows.Forms.Label()
        Me.lblDIRDelay = New System.Windows.Forms.Label()
        Me.cbDIRPolarity = New System.Windows.Forms.ComboBox()
        Me.lblDIRAction = New System.Windows.Forms.Label()
        Me.lblDIRPolarity = New System.Windows.Forms.Label()
        Me.cbDIRSource = New System.Windows.Forms.ComboBox()
        Me.btEGSave = New System.Windows.Forms.Button()
        Me.cbEGSensors = New System.Windows.Forms.ComboBox()
        Me.cbAIFSource = New System.Windows.Forms.ComboBox()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.tpXmAmp = New System.Windows.Forms.TabPage()
        Me.pAIG = New System.Windows.Forms.Panel()
        Me.cbXAlarm = New System.Windows.Forms.CheckBox()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.udXThreshold = New System.Windows.Forms.NumericUpDown()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.cbXAction = New System.Windows.Forms.ComboBox()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.btXAnaSave = New System.Windows.Forms.Button()
        Me.cbXAnaSensors = New System.Windows.Forms.ComboBox()
        Me.cbAIGSource = New System.Windows.Forms.ComboBox()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.tlAIG = New System.Windows.Forms.TableLayoutPanel()
        Me.tbXAnay1 = New System.Windows.Forms.TextBox()
        Me.tbXAnax1 = New System.Windows.Forms.TextBox()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.tbXAnax2 = New System.Windows.Forms.TextBox()
        Me.tbXAnax3 = New System.Windows.Forms.TextBox()
        Me.tbXAnax4 = New System.Windows.Forms.TextBox()
        Me.tbXAnax5 = New System.Windows.Forms.TextBox()
        Me.tbXAnax6 = New System.Windows.Forms.TextBox()
        Me.tbXAnax7 = New System.Windows.Forms.TextBox()
        Me.tbXAnax8 = New System.Windows.Forms.TextBox()
        Me.tbXAnax9 = New System.Windows.Forms.TextBox()
        Me.tbXAnax10 = New System.Windows.Forms.TextBox()
        Me.tbXAnay2 = New System.Windows.Forms.TextBox()
        Me.tbXAnay3 = New System.Windows.Forms.TextBox()
        Me.tbXAnay4 = New System.Windows.Forms.TextBox()
        Me.tbXAnay5 = New System.Windows.Forms.TextBox()
        Me.tbXAnay6 = New System.Windows.Forms.TextBox()
        Me.tbXAnay7 = New System.Windows.Forms.TextBox()
        Me.tbXAnay8 = New System.Windows.Forms.TextBox()
        Me.tbXAnay9 = New System.Windows.Forms.TextBox()
        Me.tbXAnay10 = New System.Windows.Forms.TextBox()
        Me.tpYmAmp = New System.Windows.Forms.TabPage()
        Me.pAIH = New System.Windows.Forms.Panel()
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.cbYAlarm = New System.Windows.Forms.CheckBox()
        Me.udYThreshold = New System.Windows.Forms.NumericUpDown()
        Me.cbYAction = New System.Windows.Forms.ComboBox()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.btYAnaSave = New System.Windows.Forms.Button()
        Me.cbYAnaSensors = New System.Windows.Forms.ComboBox()
        Me.cbAIHSource = New System.Windows.Forms.ComboBox()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.tlAIH = New System.Windows.Forms.TableLayoutPanel()
        Me.tbYAnay1 = New System.Windows.Forms.TextBox()
        Me.tbYAnax1 = New System.Windows.Forms.TextBox()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.tbYAnax2 = New System.Windows.Forms.TextBox()
        Me.tbYAnax3 = New System.Windows.Forms.TextBox()
        Me.tbYAnax4 = New System.Windows.Forms.TextBox()
        Me.tbYAnax5 = New System.Windows.Forms.TextBox()
        Me.tbYAnax6 = New System.Windows.Forms.TextBox()
        Me.tbYAnax7 = New System.Windows.Forms.TextBox()
        Me.tbYAnax8 = New System.Windows.Forms.TextBox()
        Me.tbYAnax9 = New System.Windows.Forms.TextBox()
        Me.tbYAnax10 = New System.Windows.Forms.TextBox()
        Me.tbYAnay2 = New System.Windows.Forms.TextBox()
        Me.tbYAnay3 = New System.Windows.Forms.TextBox()
        Me.tbYAnay4 = New System.Windows.Forms.TextBox()
        Me.tbYAnay5 = New System.Windows.Forms.TextBox()
        Me.tbYAnay6 = New System.Windows.Forms.TextBox()
        Me.tbYAnay7 = New System.Windows.Forms.TextBox()
        Me.tbYAnay8 = New System.Windows.Forms.TextBox()
        Me.tbYAnay9 = New System.Windows.Forms.TextBox()
        Me.tbYAnay10 = New System.Windows.Forms.TextBox()
        Me.tpZVolt = New System.Windows.Forms.TabPage()
        Me.pAII = New System.Windows.Forms.Panel()
        Me.cbZAlarm = New System.Windows.Forms.CheckBox()
        Me.udZThreshold = New System.Windows.Forms.NumericUpDown()
        Me.cbZAction = New System.Windows.Forms.ComboBox()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.Label154 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.btZVoltSave = New System.Windows.Forms.Button()
        Me.cbZVoltSensors = New System.Windows.Forms.ComboBox()
        Me.cbAIISource = New System.Windows.Forms.ComboBox()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.tlAII = New System.Windows.Forms.TableLayoutPanel()
        Me.tbZVolty1 = New System.Windows.Forms.TextBox()
        Me.tbZVoltx1 = New System.Windows.Forms.TextBox()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.Label146 = New System.Windows.Forms.Label()
        Me.Label147 = New System.Windows.Forms.Label()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.Label150 = New System.Windows.Forms.Label()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.Label152 = New System.Windows.Forms.Label()
        Me.Label153 = New System.Windows.Forms.Label()
        Me.tbZVoltx2 = New System.Windows.Forms.TextBox()
        Me.tbZVoltx3 = New System.Windows.Forms.TextBox()
        Me.tbZVoltx4 = New System.Windows.Forms.TextBox()
        Me.tbZVoltx5 = New System.Windows.Forms.TextBox()
        Me.tbZVoltx6 = New System.Windows.Forms.TextBox()
        Me.tbZVoltx7 = New System.Windows.Forms.TextBox()
        Me.tbZVoltx8 = New System.Windows.Forms.TextBox()
        Me.tbZVoltx9 = New System.Windows.Forms.TextBox()
        Me.tbZVoltx10 = New System.Windows.Forms.TextBox()
        Me.tbZVolty2 = New System.Windows.Forms.TextBox()
        Me.tbZVolty3 = New System.Windows.Forms.TextBox()
        Me.tbZVolty4 = New System.Windows.Forms.TextBox()
        Me.tbZVolty5 = New System.Windows.Forms.TextBox()
        Me.tbZVolty6 = New System.Windows.Forms.TextBox()
        Me.tbZVolty7 = New System.Windows.Forms.TextBox()
        Me.tbZVolty8 = New System.Windows.Forms.TextBox()
        Me.tbZVolty9 = New System.Windows.Forms.TextBox()
        Me.tbZVolty10 = New System.Windows.Forms.TextBox()
        Me.tpRadMon = New System.Windows.Forms.TabPage()
        Me.pRadMon = New System.Windows.Forms.Panel()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.cbRadAction = New System.Windows.Forms.ComboBox()
        Me.lbRadAction = New System.Windows.Forms.Label()
        Me.lbRadMon = New System.Windows.Forms.Label()
        Me.pAuxInput = New System.Windows.Forms.Panel()
        Me.tbAIDName = New System.Windows.Forms.TextBox()
        Me.lbAIDName = New System.Windows.Forms.Label()
        Me.trAIDTh = New System.Windows.Forms.TrackBar()
        Me.udAIDTh = New System.Windows.Forms.NumericUpDown()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.udAIDDelay = New System.Windows.Forms.NumericUpDown()
        Me.cbAIDAction = New System.Windows.Forms.ComboBox()
        Me.cbAIDPolarity = New System.Windows.Forms.ComboBox()
        Me.cbAIDSource = New System.Windows.Forms.ComboBox()
        Me.lbAIDDelay = New System.Windows.Forms.Label()
        Me.lbAIDTh = New System.Windows.Forms.Label()
        Me.lbAIDAction = New System.Windows.Forms.Label()
        Me.lbAIDPol = New System.Windows.Forms.Label()
        Me.lbAIDSource = New System.Windows.Forms.Label()
        Me.lbAID = New System.Windows.Forms.Label()
        Me.tcInputAna.SuspendLayout()
        Me.tpLOPInput.SuspendLayout()
        Me.pAIA.SuspendLayout()
        Me.pLOPDigInp.SuspendLayout()
        CType(Me.udDIFDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pLOPAna.SuspendLayout()
        CType(Me.udLowThres, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbLop.SuspendLayout()
        Me.tlAIA.SuspendLayout()
        Me.tpEngTempInput.SuspendLayout()
        Me.pAIB.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pETDigIn.SuspendLayout()
        CType(Me.udDIGDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pETAna.SuspendLayout()
        CType(Me.udTempThres, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbEngTemp.SuspendLayout()
        Me.tlAIB.SuspendLayout()
        Me.gbSheltTmp.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.tpFuelLvlInput.SuspendLayout()
        Me.pAIC.SuspendLayout()
        Me.pFLS.SuspendLayout()
        CType(Me.udFuelThresh, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbFuellvl.SuspendLayout()
        Me.tlAIC.SuspendLayout()
        CType(Me.udFuelWarThresh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udFuelTheftTh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udFuelCap, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pFLSDigIn.SuspendLayout()
        CType(Me.udDIHDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpBTS.SuspendLayout()
        Me.pBTS.SuspendLayout()
        CType(Me.trUVThres, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udBTSUVThresh, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpTurPres.SuspendLayout()
        Me.pTurboPres.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.tlAID.SuspendLayout()
        CType(Me.udDIPDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udTurPreThreshold, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpInlTemp.SuspendLayout()
        Me.pAIE.SuspendLayout()
        CType(Me.udInletTempTreshold, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udDIQDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlAIE.SuspendLayout()
        Me.tpExGas1.SuspendLayout()
        Me.pAIF.SuspendLayout()
        CType(Me.udExTrehold, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlAIF.SuspendLayout()
        CType(Me.udDIRDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpXmAmp.SuspendLayout()
        Me.pAIG.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udXThreshold, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlAIG.SuspendLayout()
        Me.tpYmAmp.SuspendLayout()
        Me.pAIH.SuspendLayout()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udYThreshold, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlAIH.SuspendLayout()
        Me.tpZVolt.SuspendLayout()
        Me.pAII.SuspendLayout()
        CType(Me.udZThreshold, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlAII.SuspendLayout()
        Me.tpRadMon.SuspendLayout()
        Me.pRadMon.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pAuxInput.SuspendLayout()
        CType(Me.trAIDTh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udAIDTh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udAIDDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tcInputAna
        '
        Me.tcInputAna.Controls.Add(Me.tpLOPInput)
        Me.tcInputAna.Controls.Add(Me.tpEngTempInput)
        Me.tcInputAna.Controls.Add(Me.tpFuelLvlInput)
        Me.tcInputAna.Controls.Add(Me.tpBTS)
        Me.tcInputAna.Controls.Add(Me.tpTurPres)
        Me.tcInputAna.Controls.Add(Me.tpInlTemp)
        Me.tcInputAna.Controls.Add(Me.tpExGas1)
        Me.tcInputAna.Controls.Add(Me.tpXmAmp)
        Me.tcInputAna.Controls.Add(Me.tpYmAmp)
        Me.tcInputAna.Controls.Add(Me.tpZVolt)
        Me.tcInputAna.Controls.Add(Me.tpRadMon)
        Me.tcInputAna.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcInputAna.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.tcInputAna.Location = New System.Drawing.Point(0, 0)
        Me.tcInputAna.Name = "tcInputAna"
        Me.tcInputAna.SelectedIndex = 0
        Me.tcInputAna.Size = New System.Drawing.Size(840, 545)
        Me.tcInputAna.TabIndex = 0
        '
        'tpLOPInput
        '
        Me.tpLOPInput.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpLOPInput.Controls.Add(Me.pAIA)
        Me.tpLOPInput.Location = New System.Drawing.Point(4, 31)
        Me.tpLOPInput.Name = "tpLOPInput"
        Me.tpLOPInput.Padding = New System.Windows.Forms.Padding(3)
        Me.tpLOPInput.Size = New System.Drawing.Size(832, 510)
        Me.tpLOPInput.TabIndex = 0
        Me.tpLOPInput.Text = "Lube Oil Pressure"
        Me.tpLOPInput.UseVisualStyleBackColor = True
        '
        'pAIA
        '
        Me.pAIA.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pAIA.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pAIA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pAIA.Controls.Add(Me.pLOPDigInp)
        Me.pAIA.Controls.Add(Me.PictureBox4)
        Me.pAIA.Controls.Add(Me.pLOPAna)
        Me.pAIA.Controls.Add(Me.cbAnaLOPSource)
        Me.pAIA.Controls.Add(Me.lbAIASource)
        Me.pAIA.Controls.Add(Me.lbAIA)
        Me.pAIA.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.pAIA.ForeColor = System.Drawing.Color.Black
        Me.pAIA.Location = New System.Drawing.Point(7, 65)
        Me.pAIA.Name = "pAIA"
        Me.pAIA.Size = New System.Drawing.Size(813, 397)
        Me.pAIA.TabIndex = 2
        '
        'pLOPDigInp
        '
        Me.pLOPDigInp.Controls.Add(Me.Label54)
        Me.pLOPDigInp.Controls.Add(Me.lbDIFSource)
        Me.pLOPDigInp.Controls.Add(Me.lbDIFName)
        Me.pLOPDigInp.Controls.Add(Me.lbDIFPol)
        Me.pLOPDigInp.Controls.Add(Me.udDIFDelay)
        Me.pLOPDigInp.Controls.Add(Me.lbDIFAction)
        Me.pLOPDigInp.Controls.Add(Me.lbDIFDelay)
        Me.pLOPDigInp.Controls.Add(Me.cbDIFSource)
        Me.pLOPDigInp.Controls.Add(Me.lbDIFActiv)
        Me.pLOPDigInp.Controls.Add(Me.cbDIFPolarity)
        Me.pLOPDigInp.Controls.Add(Me.cbDIFActiv)
        Me.pLOPDigInp.Controls.Add(Me.cbDIFAction)
        Me.pLOPDigInp.Controls.Add(Me.tbDIFName)
        Me.pLOPDigInp.Location = New System.Drawing.Point(6, 90)
        Me.pLOPDigInp.Name = "pLOPDigInp"
        Me.pLOPDigInp.Size = New System.Drawing.Size(475, 285)
        Me.pLOPDigInp.TabIndex = 35
        Me.pLOPDigInp.Visible = False
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(243, 227)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(33, 22)
        Me.Label54.TabIndex = 26
        Me.Label54.Text = "sec"
        '
        'lbDIFSource
        '
        Me.lbDIFSource.BackColor = System.Drawing.Color.Transparent
        Me.lbDIFSource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDIFSource.ForeColor = System.Drawing.Color.Black
        Me.lbDIFSource.Location = New System.Drawing.Point(12, 19)
        Me.lbDIFSource.Name = "lbDIFSource"
        Me.lbDIFSource.Size = New System.Drawing.Size(130, 25)
        Me.lbDIFSource.TabIndex = 12
        Me.lbDIFSource.Text = "Source"
        Me.lbDIFSource.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbDIFName
        '
        Me.lbDIFName.BackColor = System.Drawing.Color.Transparent
        Me.lbDIFName.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDIFName.ForeColor = System.Drawing.Color.Black
        Me.lbDIFName.Location = New System.Drawing.Point(12, 60)
        Me.lbDIFName.Name = "lbDIFName"
        Me.lbDIFName.Size = New System.Drawing.Size(130, 25)
        Me.lbDIFName.TabIndex = 25
        Me.lbDIFName.Text = "Name"
        Me.lbDIFName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbDIFPol
        '
        Me.lbDIFPol.BackColor = System.Drawing.Color.Transparent
        Me.lbDIFPol.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDIFPol.ForeColor = System.Drawing.Color.Black
        Me.lbDIFPol.Location = New System.Drawing.Point(12, 101)
        Me.lbDIFPol.Name = "lbDIFPol"
        Me.lbDIFPol.Size = New System.Drawing.Size(130, 25)
        Me.lbDIFPol.TabIndex = 13
        Me.lbDIFPol.Text = "Polarity"
        Me.lbDIFPol.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'udDIFDelay
        '
        Me.udDIFDelay.BackColor = System.Drawing.Color.White
        Me.udDIFDelay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.udDIFDelay.Enabled = False
        Me.udDIFDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udDIFDelay.ForeColor = System.Drawing.Color.Black
        Me.udDIFDelay.Location = New System.Drawing.Point(165, 223)
        Me.udDIFDelay.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.udDIFDelay.Name = "udDIFDelay"
        Me.udDIFDelay.Size = New System.Drawing.Size(60, 26)
        Me.udDIFDelay.TabIndex = 8
        '
        'lbDIFAction
        '
        Me.lbDIFAction.BackColor = System.Drawing.Color.Transparent
        Me.lbDIFAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDIFAction.ForeColor = System.Drawing.Color.Black
        Me.lbDIFAction.Location = New System.Drawing.Point(12, 142)
        Me.lbDIFAction.Name = "lbDIFAction"
        Me.lbDIFAction.Size = New System.Drawing.Size(130, 25)
        Me.lbDIFAction.TabIndex = 14
        Me.lbDIFAction.Text = "Action"
        Me.lbDIFAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbDIFDelay
        '
        Me.lbDIFDelay.BackColor = System.Drawing.Color.Transparent
        Me.lbDIFDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDIFDelay.ForeColor = System.Drawing.Color.Black
        Me.lbDIFDelay.Location = New System.Drawing.Point(12, 224)
        Me.lbDIFDelay.Name = "lbDIFDelay"
        Me.lbDIFDelay.Size = New System.Drawing.Size(130, 25)
        Me.lbDIFDelay.TabIndex = 16
        Me.lbDIFDelay.Text = "Activation Delay"
        Me.lbDIFDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbDIFSource
        '
        Me.cbDIFSource.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDIFSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIFSource.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDIFSource.ForeColor = System.Drawing.Color.Black
        Me.cbDIFSource.FormattingEnabled = True
        Me.cbDIFSource.Items.AddRange(New Object() {"Not used", "User configured", "Low fuel level switch", "Oil pressure switch", "High temp switch", "Water level switch", "Emergency stop", "Remote start", "Remote stop", "Simulate Start", "Simulate Stop", "Simulate Auto", "Close generator / open mains", "Close mains / open generator", "Simulate Mains"})
        Me.cbDIFSource.Location = New System.Drawing.Point(165, 17)
        Me.cbDIFSource.Name = "cbDIFSource"
        Me.cbDIFSource.Size = New System.Drawing.Size(227, 30)
        Me.cbDIFSource.TabIndex = 3
        '
        'lbDIFActiv
        '
        Me.lbDIFActiv.BackColor = System.Drawing.Color.Transparent
        Me.lbDIFActiv.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDIFActiv.ForeColor = System.Drawing.Color.Black
        Me.lbDIFActiv.Location = New System.Drawing.Point(12, 183)
        Me.lbDIFActiv.Name = "lbDIFActiv"
        Me.lbDIFActiv.Size = New System.Drawing.Size(130, 25)
        Me.lbDIFActiv.TabIndex = 15
        Me.lbDIFActiv.Text = "Activation"
        Me.lbDIFActiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbDIFPolarity
        '
        Me.cbDIFPolarity.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDIFPolarity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIFPolarity.Enabled = False
        Me.cbDIFPolarity.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDIFPolarity.ForeColor = System.Drawing.Color.Black
        Me.cbDIFPolarity.FormattingEnabled = True
        Me.cbDIFPolarity.Items.AddRange(New Object() {"Close to Activate", "Open to Activate"})
        Me.cbDIFPolarity.Location = New System.Drawing.Point(165, 100)
        Me.cbDIFPolarity.Name = "cbDIFPolarity"
        Me.cbDIFPolarity.Size = New System.Drawing.Size(175, 30)
        Me.cbDIFPolarity.TabIndex = 5
        '
        'cbDIFActiv
        '
        Me.cbDIFActiv.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDIFActiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIFActiv.Enabled = False
        Me.cbDIFActiv.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDIFActiv.ForeColor = System.Drawing.Color.Black
        Me.cbDIFActiv.FormattingEnabled = True
        Me.cbDIFActiv.Items.AddRange(New Object() {"Never", "From Start", "From Monitoring On", "Always"})
        Me.cbDIFActiv.Location = New System.Drawing.Point(165, 182)
        Me.cbDIFActiv.Name = "cbDIFActiv"
        Me.cbDIFActiv.Size = New System.Drawing.Size(175, 30)
        Me.cbDIFActiv.TabIndex = 7
        '
        'cbDIFAction
        '
        Me.cbDIFAction.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbDIFAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDIFAction.Enabled = False
        Me.cbDIFAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbDIFAction.ForeColor = System.Drawing.Color.Black
        Me.cbDIFAction.FormattingEnabled = True
        Me.cbDIFAction.Items.AddRange(New Object() {"None", "Warning", "Electrical Trip", "Shutdown"})
        Me.cbDIFAction.Location = New System.Drawing.Point(165, 141)
        Me.cbDIFAction.Name = "cbDIFAction"
        Me.cbDIFAction.Size = New System.Drawing.Size(175, 30)
        Me.cbDIFAction.TabIndex = 6
        '
        'tbDIFName
        '
        Me.tbDIFName.BackColor = System.Drawing.Color.White
        Me.tbDIFName.Enabled = False
        Me.tbDIFName.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.tbDIFName.ForeColor = System.Drawing.Color.Black
        Me.tbDIFName.Location = New System.Drawing.Point(165, 63)
        Me.tbDIFName.MaxLength = 20
        Me.tbDIFName.Name = "tbDIFName"
        Me.tbDIFName.Size = New System.Drawing.Size(175, 26)
        Me.tbDIFName.TabIndex = 4
        Me.tbDIFName.Text = "Auxiliary  Input  F"
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = My.Resources.Resources.AnalogInp
        Me.PictureBox4.Location = New System.Drawing.Point(7, 3)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(71, 44)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 37
        Me.PictureBox4.TabStop = False
        '
        'pLOPAna
        '
        Me.pLOPAna.Controls.Add(Me.lbOilAlarm)
        Me.pLOPAna.Controls.Add(Me.cbLowAction)
        Me.pLOPAna.Controls.Add(Me.chOilAlarm)
        Me.pLOPAna.Controls.Add(Me.lbLowAction)
        Me.pLOPAna.Controls.Add(Me.lbLowThres)
        Me.pLOPAna.Controls.Add(Me.udLowThres)
        Me.pLOPAna.Controls.Add(Me.lblLopThreshUnit)
        Me.pLOPAna.Controls.Add(Me.gbLop)
        Me.pLOPAna.Location = New System.Drawing.Point(3, 98)
        Me.pLOPAna.Name = "pLOPAna"
        Me.pLOPAna.Size = New System.Drawing.Size(807, 294)
        Me.pLOPAna.TabIndex = 36
        Me.pLOPAna.Visible = False
        '
        'lbOilAlarm
        '
        Me.lbOilAlarm.BackColor = System.Drawing.Color.Transparent
        Me.lbOilAlarm.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbOilAlarm.ForeColor = System.Drawing.Color.Black
        Me.lbOilAlarm.Location = New System.Drawing.Point(497, 26)
        Me.lbOilAlarm.Name = "lbOilAlarm"
        Me.lbOilAlarm.Size = New System.Drawing.Size(249, 25)
        Me.lbOilAlarm.TabIndex = 29
        Me.lbOilAlarm.Text = "Oil Pressure Circuit Fault Warning"
        Me.lbOilAlarm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbLowAction
        '
        Me.cbLowAction.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbLowAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbLowAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbLowAction.ForeColor = System.Drawing.Color.Black
        Me.cbLowAction.FormattingEnabled = True
        Me.cbLowAction.Items.AddRange(New Object() {"None", "Warning", "Shutdown"})
        Me.cbLowAction.Location = New System.Drawing.Point(246, 21)
        Me.cbLowAction.Name = "cbLowAction"
        Me.cbLowAction.Size = New System.Drawing.Size(120, 30)
        Me.cbLowAction.TabIndex = 9
        '
        'chOilAlarm
        '
        Me.chOilAlarm.AutoSize = True
        Me.chOilAlarm.BackColor = System.Drawing.Color.White
        Me.chOilAlarm.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chOilAlarm.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.chOilAlarm.ForeColor = System.Drawing.Color.Black
        Me.chOilAlarm.Location = New System.Drawing.Point(757, 34)
        Me.chOilAlarm.Margin = New System.Windows.Forms.Padding(0)
        Me.chOilAlarm.Name = "chOilAlarm"
        Me.chOilAlarm.Size = New System.Drawing.Size(15, 14)
        Me.chOilAlarm.TabIndex = 11
        Me.chOilAlarm.UseVisualStyleBackColor = False
        '
        'lbLowAction
        '
        Me.lbLowAction.BackColor = System.Drawing.Color.Transparent
        Me.lbLowAction.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbLowAction.ForeColor = System.Drawing.Color.Black
        Me.lbLowAction.Location = New System.Drawing.Point(17, 26)
        Me.lbLowAction.Name = "lbLowAction"
        Me.lbLowAction.Size = New System.Drawing.Size(206, 25)
        Me.lbLowAction.TabIndex = 27
        Me.lbLowAction.Text = "Low Oil Pressure Action"
        Me.lbLowAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbLowThres
        '
        Me.lbLowThres.BackColor = System.Drawing.Color.Transparent
        Me.lbLowThres.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbLowThres.ForeColor = System.Drawing.Color.Black
        Me.lbLowThres.Location = New System.Drawing.Point(17, 63)
        Me.lbLowThres.Name = "lbLowThres"
        Me.lbLowThres.Size = New System.Drawing.Size(206, 25)
        Me.lbLowThres.TabIndex = 28
        Me.lbLowThres.Text = "Low Oil Pressure Threshold"
        Me.lbLowThres.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'udLowThres
        '
        Me.udLowThres.BackColor = System.Drawing.Color.White
        Me.udLowThres.DecimalPlaces = 1
        Me.udLowThres.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udLowThres.ForeColor = System.Drawing.Color.Black
        Me.udLowThres.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.udLowThres.Location = New System.Drawing.Point(246, 63)
        Me.udLowThres.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.udLowThres.Name = "udLowThres"
        Me.udLowThres.Size = New System.Drawing.Size(51, 26)
        Me.udLowThres.TabIndex = 10
        Me.udLowThres.Value = New Decimal(New Integer() {12, 0, 0, 65536})
        '
        'lblLopThreshUnit
        '
        Me.lblLopThreshUnit.BackColor = System.Drawing.Color.Transparent
        Me.lblLopThreshUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblLopThreshUnit.ForeColor = System.Drawing.Color.Black
        Me.lblLopThreshUnit.Location = New System.Drawing.Point(300, 67)
        Me.lblLopThreshUnit.Name = "lblLopThreshUnit"
        Me.lblLopThreshUnit.Size = New System.Drawing.Size(39, 21)
        Me.lblLopThreshUnit.TabIndex = 33
        Me.lblLopThreshUnit.Text = "Bar"
        '
        'gbLop
        '
        Me.gbLop.Controls.Add(Me.btLOPSave)
        Me.gbLop.Controls.Add(Me.cbLOPSensors)
        Me.gbLop.Controls.Add(Me.tlAIA)
        Me.gbLop.Controls.Add(Me.Label49)
        Me.gbLop.Location = New System.Drawing.Point(0, 101)
        Me.gbLop.Name = "gbLop"
        Me.gbLop.Size = New System.Drawing.Size(807, 186)
        Me.gbLop.TabIndex = 34
        Me.gbLop.TabStop = False
        Me.gbLop.Text = "Calibration Table"
        '
        'btLOPSave
        '
        Me.btLOPSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btLOPSave.Enabled = False
        Me.btLOPSave.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btLOPSave.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btLOPSave.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btLOPSave.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btLOPSave.ForeColor = System.Drawing.Color.Black
        Me.btLOPSave.Location = New System.Drawing.Point(617, 144)
        Me.btLOPSave.Name = "btLOPSave"
        Me.btLOPSave.Size = New System.Drawing.Size(162, 35)
        Me.btLOPSave.TabIndex = 32
        Me.btLOPSave.Text = "Save Config Table"
        Me.btLOPSave.UseVisualStyleBackColor = False
        Me.btLOPSave.Visible = False
        '
        'cbLOPSensors
        '
        Me.cbLOPSensors.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbLOPSensors.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbLOPSensors.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbLOPSensors.ForeColor = System.Drawing.Color.Black
        Me.cbLOPSensors.FormattingEnabled = True
        Me.cbLOPSensors.Location = New System.Drawing.Point(246, 144)
        Me.cbLOPSensors.Name = "cbLOPSensors"
        Me.cbLOPSensors.Size = New System.Drawing.Size(187, 30)
        Me.cbLOPSensors.TabIndex = 33
        Me.cbLOPSensors.Visible = False
        '
        'tlAIA
        '
        Me.tlAIA.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.tlAIA.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Inset
        Me.tlAIA.ColumnCount = 11
        Me.tlAIA.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.0!))
        Me.tlAIA.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.899999!))
        Me.tlAIA.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.899999!))
        Me.tlAIA.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.899999!))
        Me.tlAIA.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.899999!))
        Call InitializeComponentPart2()
        Call InitializeComponentPart3()
        Call InitializeComponentPart4()
        Call InitializeComponentPart5()
        Call InitializeComponentPart6()
        Call InitializeComponentPart7()
        Call InitializeComponentPart8()

    End Sub

End Class
