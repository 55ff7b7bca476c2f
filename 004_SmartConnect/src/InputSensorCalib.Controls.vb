Partial Public Class InputSensorCalib
    Inherits System.Windows.Forms.Form

#Region "Controls"



#End Region

End Class
