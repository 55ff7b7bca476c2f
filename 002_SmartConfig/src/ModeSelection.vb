''' <summary>
''' When the form loads, it sets the window icon from a file in the application directory and picks
''' the picture for lblModeSelection from the main form's Parameter_set. The ElseIf chain compares
''' that value by exact string equality, so a set such as "05" or "gc2x_r1" matches no branch. Only
''' the EG12XX branch also checks the product's DeviceName. Because the conditions use Or rather
''' than OrElse, every comparison in a condition is evaluated, which is harmless here since each one
''' only reads a property.
''' </summary>
Public Class ModeSelection

    ''' <summary>
    ''' This runs when the form is first loaded, so Parameter_set must be assigned before then. If
    ''' Parameter_set is Nothing, VB's = compares it as an empty string, so no branch matches.
    ''' </summary>
    Private Sub ModeSelection_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The icon file is read from disk on every load. If the file is missing, the Icon
        ' constructor throws before any picture is chosen, and the handler stops there.
        Me.Icon = New System.Drawing.Icon(System.IO.Path.Combine(myDefinitions.Directory, "AppIcon.ico"))
        ' The first matching branch wins, so a set listed twice gets the earlier picture.
        ' "GC500_R3" therefore shows GC500_ and never the OBROVAN retail picture. An unmatched
        ' set keeps the designer's GC2X_OBROVAN_Mode_Selection2 image.
        If My.Forms.frmMain.Parameter_set = "12" Or My.Forms.frmMain.Parameter_set = "18" Or My.Forms.frmMain.Parameter_set = "122" Or My.Forms.frmMain.Parameter_set = "182" Or My.Forms.frmMain.Parameter_set = "123" Or My.Forms.frmMain.Parameter_set = "183" Or My.Forms.frmMain.Parameter_set = "124" Or My.Forms.frmMain.Parameter_set = "184" Or My.Forms.frmMain.Parameter_set = "19" Or My.Forms.frmMain.Parameter_set = "192" Then
            lblModeSelection.Image = My.Resources.GC1100_1141_1200_
        ElseIf My.Forms.frmMain.Parameter_set = "15" Or My.Forms.frmMain.Parameter_set = "EG1299_R2" Then
            ' This default covers both "15" and "EG1299_R2". The next check may then replace it.
            lblModeSelection.Image = My.Resources.Mode_Selection___EG12XX
            ' This is an exact match on the full device name, including the revision in
            ' parentheses. For example, set "15" with DeviceName "EG1298 (R2.0)" ends with the
            ' EG1298 picture, while any other name keeps EG12XX.
            If frmMain.ProductProperties.DeviceName = "EG1298 (R2.0)" Then
                lblModeSelection.Image = My.Resources.Mode_Selection___EG1298
            End If
        ElseIf My.Forms.frmMain.Parameter_set = "17" Then
            ' Set "17" gets the EG1298 picture unconditionally, without the device-name check used
            ' for "15".
            lblModeSelection.Image = My.Resources.Mode_Selection___EG1298
        ElseIf My.Forms.frmMain.Parameter_set = "21" Or My.Forms.frmMain.Parameter_set = "23" Or My.Forms.frmMain.Parameter_set = "GC2111_R2" Or My.Forms.frmMain.Parameter_set = "GC2111_R3" Or My.Forms.frmMain.Parameter_set = "GC2111_R4" Or My.Forms.frmMain.Parameter_set = "GC2112_R40" Then
            ' Numeric sets "21" and "23" share this picture with GC2111 revisions up to R4.
            ' GC2111_R5 and R6 fall to the next branch and get the newer picture.
            lblModeSelection.Image = My.Resources.GC2111_ModeSelection
        ElseIf My.Forms.frmMain.Parameter_set = "GC2111_R5" Or My.Forms.frmMain.Parameter_set = "GC2113_R1" Or My.Forms.frmMain.Parameter_set = "GC2111_R6" Then
            lblModeSelection.Image = My.Resources.GC2111New_ModeSelection
        ElseIf My.Forms.frmMain.Parameter_set = "20" Then
            lblModeSelection.Image = My.Resources.GC2100
        ElseIf My.Forms.frmMain.Parameter_set = "GC2X_R1" Or My.Forms.frmMain.Parameter_set = "GC2X_R2" Or My.Forms.frmMain.Parameter_set = "GC2X_R3" Then
            lblModeSelection.Image = My.Resources.GC2X_Retail_Mode_Selection
        ElseIf My.Forms.frmMain.Parameter_set = "GC1X_R1" Or My.Forms.frmMain.Parameter_set = "GC700_R1" Or My.Forms.frmMain.Parameter_set = "GC600_R1" Then
            lblModeSelection.Image = My.Resources.GC1X_Retail_Mode_Selection
        ElseIf My.Forms.frmMain.Parameter_set = "5" Or My.Forms.frmMain.Parameter_set = "GC500_R2" Or My.Forms.frmMain.Parameter_set = "GC500_R3" Then
            ' The bare numeric "5" and the named GC500 revisions share one picture.
            lblModeSelection.Image = My.Resources.GC500_
        ElseIf My.Forms.frmMain.Parameter_set = "GC701_R1" Then
            lblModeSelection.Image = My.Resources.GC701_mode_selection
        ElseIf My.Forms.frmMain.Parameter_set = "88" Or My.Forms.frmMain.Parameter_set = "GC711_R2" Then
            lblModeSelection.Image = My.Resources.GC711_mode_selection
        ElseIf My.Forms.frmMain.Parameter_set = "GC611_R2" Then
            lblModeSelection.Image = My.Resources.GC611_mode_selection
        ElseIf My.Forms.frmMain.Parameter_set = "GC1031_R1" Or My.Forms.frmMain.Parameter_set = "GC1031_R2" Or My.Forms.frmMain.Parameter_set = "GC1031_R3" Or My.Forms.frmMain.Parameter_set = "GC1031_R4" Or My.Forms.frmMain.Parameter_set = "GC1031_R5" Or My.Forms.frmMain.Parameter_set = "GC1031_R6" Or My.Forms.frmMain.Parameter_set = "GC1031_R7" Then
            lblModeSelection.Image = My.Resources.GC1031_mode_selection
        ElseIf My.Forms.frmMain.Parameter_set = "GC811_R1" Then
            lblModeSelection.Image = My.Resources.ModeSelectionGC811
        ElseIf My.Forms.frmMain.Parameter_set = "GC1213_R1" Then
            lblModeSelection.Image = My.Resources.GC1213_mode_selection
        ElseIf My.Forms.frmMain.Parameter_set = "GC1203_R3" Or My.Forms.frmMain.Parameter_set = "GC1204_R1" Then
            lblModeSelection.Image = My.Resources.GC1204_mode_selection
        ElseIf My.Forms.frmMain.Parameter_set = "GC1211_R6" Or My.Forms.frmMain.Parameter_set = "GC1111_R1" Or My.Forms.frmMain.Parameter_set = "GC1211_R7" Or My.Forms.frmMain.Parameter_set = "GC1111_R2" Or My.Forms.frmMain.Parameter_set = "GC1211_R8" Then
            lblModeSelection.Image = My.Resources.GC1211_12_13__ModeSelection
        ElseIf My.Forms.frmMain.Parameter_set = "GC500_R3" Or My.Forms.frmMain.Parameter_set = "GC1100_R6" Or My.Forms.frmMain.Parameter_set = "GC1200_R6" Or My.Forms.frmMain.Parameter_set = "SGC120_R2" Or My.Forms.frmMain.Parameter_set = "SGC110_R2" Or My.Forms.frmMain.Parameter_set = "SGC110_R3" Or My.Forms.frmMain.Parameter_set = "SGC120_R3" Then
            lblModeSelection.Image = My.Resources.GC1X_OBROVAN_Retail_Mode_Selection
        ElseIf My.Forms.frmMain.Parameter_set = "GC2X_R4" Or My.Forms.frmMain.Parameter_set = "SGC421_R2" Or My.Forms.frmMain.Parameter_set = "SGC421_R3" Then
            ' GC2X_R4 lands here, not in the GC2X retail branch, because that branch lists only R1
            ' to R3.
            lblModeSelection.Image = My.Resources.GC2X_OBROVAN_Mode_Selection
        End If
    End Sub
End Class
