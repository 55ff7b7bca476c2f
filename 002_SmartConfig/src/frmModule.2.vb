Partial Public Class frmModule
    Inherits System.Windows.Forms.Form

End Class
