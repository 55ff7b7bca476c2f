' Holds public Boolean state flags for this form, builds its controls in the constructor, and
' releases the designer component container when the form is disposed.
Partial Public Class frmGovernor1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Public f_frmGovernor1_init_complete As Boolean = False
    Public f_first_entry_ecoud As Boolean = True
    Public f_first_entry_ecotr As Boolean = True

    Public f_first_entry_genud As Boolean = True
    Public f_first_entry_gentr As Boolean = True
    Public f_first_entry_engud As Boolean = True
    Public f_first_entry_engtr As Boolean = True

    Public f_first_entry_govMode As Boolean = True

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on an explicit Dispose call, not from the finalizer,
            ' and only when a container exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base form is always disposed, even if releasing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
