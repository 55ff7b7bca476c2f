' Declares the fields of a Windows Forms dialog: designer-created labels, combo boxes, numeric
' up-downs, text boxes, panels, table layouts and picture boxes, plus arrays of text-box
' references and a few shared values. The text-box arrays come in x and y pairs, one pair per
' input named in the comments beside them. All the arrays and the DataTable start as Nothing,
' because nothing here creates or fills them. The controls are declared WithEvents, so methods of
' this class with Handles clauses bind to their events.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class InputSensorCalib
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Reassigning any WithEvents field here moves its Handles-bound handlers to the new control,
    ''' so these fields should only be set by the designer code.
    ''' </summary>
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents tbTPx1 As System.Windows.Forms.TextBox
    Friend WithEvents tbDIPName As System.Windows.Forms.TextBox
    Friend WithEvents lblDIPName As System.Windows.Forms.Label
    Friend WithEvents btTPSave As System.Windows.Forms.Button
    Friend WithEvents cbTPSensors As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Its value is limited by the control's Minimum and Maximum, so a delay read from it stays
    ''' inside whatever range the designer set.
    ''' </summary>
    Friend WithEvents udDIPDelay As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbTurboPresSource As System.Windows.Forms.ComboBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents cbDIPActiv As System.Windows.Forms.ComboBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents lblDIPSource As System.Windows.Forms.Label
    Friend WithEvents cbDIPAction As System.Windows.Forms.ComboBox
    Friend WithEvents lblDIPActiv As System.Windows.Forms.Label
    Friend WithEvents lblDIPDelay As System.Windows.Forms.Label
    Friend WithEvents cbDIPPolarity As System.Windows.Forms.ComboBox
    Friend WithEvents lblDIPAction As System.Windows.Forms.Label
    Friend WithEvents lblDIPPolarity As System.Windows.Forms.Label
    Friend WithEvents cbDIPSource As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Each panel here is paired with its own save button, sensor combo box, source combo box and
    ''' table layout: pAIE with btINLSave, cbINLSensors, cbAIESource and tlAIE.
    ''' </summary>
    Friend WithEvents pAIE As System.Windows.Forms.Panel
    Friend WithEvents btINLSave As System.Windows.Forms.Button
    Friend WithEvents cbINLSensors As System.Windows.Forms.ComboBox
    Friend WithEvents cbAIESource As System.Windows.Forms.ComboBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents tlAIE As System.Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' Ten numbered x boxes and ten numbered y boxes are declared as separate fields, giving ten
    ''' x/y pairs for the inlet input.
    ''' </summary>
    Friend WithEvents tbINLy1 As System.Windows.Forms.TextBox
    Friend WithEvents tbINLx1 As System.Windows.Forms.TextBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents tbINLx2 As System.Windows.Forms.TextBox
    Friend WithEvents tbINLx3 As System.Windows.Forms.TextBox
    Friend WithEvents tbINLx4 As System.Windows.Forms.TextBox
    Friend WithEvents tbINLx5 As System.Windows.Forms.TextBox
    Friend WithEvents tbINLx6 As System.Windows.Forms.TextBox
    Friend WithEvents tbINLx7 As System.Windows.Forms.TextBox
    Friend WithEvents tbINLx8 As System.Windows.Forms.TextBox
    Friend WithEvents tbINLx9 As System.Windows.Forms.TextBox
    Friend WithEvents tbINLx10 As System.Windows.Forms.TextBox
    Friend WithEvents tbINLy2 As System.Windows.Forms.TextBox
    Friend WithEvents tbINLy3 As System.Windows.Forms.TextBox
    Friend WithEvents tbINLy4 As System.Windows.Forms.TextBox
    Friend WithEvents tbINLy5 As System.Windows.Forms.TextBox
    Friend WithEvents tbINLy6 As System.Windows.Forms.TextBox
    Friend WithEvents tbINLy7 As System.Windows.Forms.TextBox
    Friend WithEvents tbINLy8 As System.Windows.Forms.TextBox
    Friend WithEvents tbINLy9 As System.Windows.Forms.TextBox
    Friend WithEvents tbINLy10 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' pAIF follows the same pattern as pAIE, with btEGSave, cbEGSensors, cbAIFSource and tlAIF.
    ''' </summary>
    Friend WithEvents pAIF As System.Windows.Forms.Panel
    Friend WithEvents btEGSave As System.Windows.Forms.Button
    Friend WithEvents cbEGSensors As System.Windows.Forms.ComboBox
    Friend WithEvents cbAIFSource As System.Windows.Forms.ComboBox
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents tlAIF As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' Boolean fields start as False, so this reads False until some code sets it.
    ''' </summary>
    Public f_InputSensorCalib_init_complete As Boolean

    ''' <summary>
    ''' These arrays are declared without a size, so each one is Nothing until an array is assigned.
    ''' Indexing one before that throws a NullReferenceException.
    ''' </summary>
    Friend tbLOPx() As TextBox
    Friend tbLOPy() As TextBox
    'Index for Engine Temperature
    Friend tbETx() As TextBox
    Friend tbETy() As TextBox
    'Index for Shelter Temperature
    Friend tbShltx() As TextBox
    Friend tbShlty() As TextBox
    'Index for Fuel Level 
    Friend tbFLSx() As TextBox
    Friend tbFLSy() As TextBox
    'Index for Turbo Pressure 
    Friend tbTPx() As TextBox
    Friend tbTPy() As TextBox
    'Index for inlet Temperaure 
    Friend tbINLx() As TextBox
    Friend tbINLy() As TextBox
    'Index for Exhaust gas 1 
    Friend tbEGx() As TextBox
    Friend tbEGy() As TextBox
    'Index for analog x axis 
    Friend tbXAnax() As TextBox
    Friend tbXAnay() As TextBox
    'Index for analog y axis
    Friend tbYAnax() As TextBox
    Friend tbYAnay() As TextBox
    'Index for analog z axis
    Friend tbZVoltx() As TextBox
    Friend tbZVolty() As TextBox

    ''' <summary>
    ''' As with the other arrays, these two are Nothing until assigned, and they are Public rather
    ''' than Friend.
    ''' </summary>
    Public DigitalIpDelayud() As NumericUpDown
    Public tbDixName() As TextBox
    ''' <summary>
    ''' This is Nothing until a DataTable is created and assigned to it.
    ''' </summary>
    Public sensor_table_template As DataTable
    ''' <summary>
    ''' A Double field starts at 0.
    ''' </summary>
    Public new_test As Double

    ''' <summary>
    ''' Being Shared, this single value is seen by every instance of the form. Being typed Object,
    ''' reading any member from it needs a cast or late binding at run time.
    ''' </summary>
    Friend Shared cbAnalogHwtSource As Object

End Class
