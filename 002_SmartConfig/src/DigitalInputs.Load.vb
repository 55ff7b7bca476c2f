' On form load, collects the digital-input controls into arrays so other code can address an input
' by index, including source selectors that live on the InputSensorCalib form. Indexes 0–8 line up
' across the new-source, name and delay arrays. The old-source array shares only indexes 0–4 with
' them, since its InputSensorCalib entries start at index 5.
Partial Public Class DigitalInputs
    Inherits System.Windows.Forms.Form

    Private Sub DigitalInputs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cbDIxSource_new = New ComboBox() {cbDIASource, cbDIBSource, cbDICSource, cbDIDSource, cbDIESource, cbDI2FSource, cbDI2GSource, cbDI2HSource, cbDI2ISource, InputSensorCalib.cbLOPResistiveDISource, InputSensorCalib.cbEngineTempDISource, InputSensorCalib.cbDIHSource, InputSensorCalib.cbDIMSource, InputSensorCalib.cbDINSource, InputSensorCalib.cbDIOSource, InputSensorCalib.cbS4DigitalInputSource}
        cbDIxSource_old = New ComboBox() {cbDIASource, cbDIBSource, cbDICSource, cbDIDSource, cbDIESource, InputSensorCalib.cbLOPResistiveDISource, InputSensorCalib.cbEngineTempDISource, InputSensorCalib.cbDIHSource}
        tbDIxName = New TextBox() {tbDIAName, tbDIBName, tbDICName, tbDIDName, tbDIEName, tbDI2FName, tbDI2GName, tbDI2HName, tbDI2IName}
        udActDelay = New NumericUpDown() {udDIADelay, udDIBDelay, udDICDelay, udDIDDelay, udDIEDelay, udDI2FDelay, udDI2GDelay, udDI2HDelay, udDI2IDelay}
    End Sub

End Class
