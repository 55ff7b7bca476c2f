Imports System.IO

''' <summary>
''' Start screen. Every path that succeeds sets frmMain.Parameter_set, tsslVersion and cbProdSelect,
''' then closes this form. The Parameter_set values used here are 10, 11, 15, 16, 101, 102 and 112.
''' </summary>
Public Class frmOpening

    Private Sub btExistingConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btExistingConfig.Click
        ' Cancel or close of the dialog falls through with nothing changed.
        If (ofdExisting.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            'Replace the Existing File Path from Default.smc to the selected one.
            frmMain.filename = ofdExisting.FileName

            ' Clear empties the rows of every table but keeps the schema. Without it, rows from
            ' the previously loaded file would be mixed with this file's rows.
            frmMain.DataSet_string.Clear()

            Dim ver_str As String                              'Version String to check Product & Version Info

            Try
                frmMain.DataSet_string.ReadXml(frmMain.filename)           '(5) Read  the Data From the Loaded Setting File 
                ver_str = frmMain.DataSet_string.Tables(0).TableName
                frmStart.lblStart.Focus()
            Catch ex As Exception
                ' By this point frmMain.filename already holds the failed path and the data has
                ' been cleared. The form stays open so the user can choose again.
                MsgBox("Requested file does not exist or error in reading the file.", MsgBoxStyle.Exclamation)
                Exit Sub
            End Try

            ' A file that leaves no table fails in the Try above. The product and version tag is
            ' taken from the first table's name, not from the data.

            ' The order of these tests matters because Contains matches substrings. A name
            ' containing "v1_12" also contains "v1_1", and one containing "v1_02" also contains
            ' "v1_0". If the shorter tag were tested first, a v1_12 file would get Parameter_set
            ' 11 instead of 112.
            If (ver_str.Contains("v1_12") = True) Then
                frmMain.Parameter_set = 112
                frmMain.tsslVersion.Text = "V1.12"                          'Instantiate the frmmain.version for the call during G2Genset reports 
                frmMain.lblProdDisp.Text = "GC 1211(R4.0)/12(R2.0)"
                frmMain.cbProdSelect.SelectedText = "PRIRIDOR"              'Set the Combo BOX to nothing if it is GC1121 123 Version for avoiding Crash
            ElseIf (ver_str.Contains("v1_1") = True) Then
                frmMain.Parameter_set = 11                            'GC1211/12 Version 1.1
                frmMain.tsslVersion.Text = "V1.1"                     'Instantiate the frmmain.version for the call during G2Genset reports 
                frmMain.lblProdDisp.Text = "GC 1211/12"
                frmMain.cbProdSelect.SelectedText = "PRIRIDOR"        'Set the Combo BOX to nothing if it is GC1121 123 Version for avoiding Crash
            ElseIf (ver_str.Contains("v1_5") = True) Then
                frmMain.Parameter_set = 15
                frmMain.tsslVersion.Text = "EG 1299"                   'For  EG 1299 Fixed Settings Sets
                frmMain.lblProdDisp.Text = "EG 1299"
                frmMain.cbProdSelect.SelectedItem = "EG 1299"

            ElseIf (ver_str.Contains("GC 1121") = True) Then
                frmMain.Parameter_set = 16
                frmMain.tsslVersion.Text = "GC 1121"                   'For GC 1121 Special Fixed Settings Sets
                frmMain.cbProdSelect.SelectedItem = "GC 1121"              'Set the Combo BOX to PRIRIDOR or GC 1121 123 Version for avoiding Crash  
                frmMain.lblProdDisp.Text = "GC 1121"

            ElseIf (ver_str.Contains("v1_02") = True) Then
                frmMain.Parameter_set = 102
                frmMain.tsslVersion.Text = "V1.02"                          'Instantiate the frmmain.version for the call during G2Genset reports
                frmMain.lblProdDisp.Text = "GC 1201(R3.0)/02(R7.0)/03(R1.0)"
                frmMain.cbProdSelect.SelectedText = "PRIRIDOR"              'Set the Combo BOX to nothing if it is GC1121 123 Version for avoiding Crash
            ElseIf (ver_str.Contains("v1_0") = True) Then
                frmMain.Parameter_set = 10                            'GC1201/02/03 Version 1.0
                frmMain.tsslVersion.Text = "V1.0"                          'Instantiate the frmmain.version for the call during G2Genset reports
                frmMain.lblProdDisp.Text = "GC 1201/02/03"
                frmMain.cbProdSelect.SelectedText = "PRIRIDOR"              'Set the Combo BOX to nothing if it is GC1121 123 Version for avoiding Crash
            End If

            ' Only the dialog path sets this flag. The MRU handlers close without touching it.
            frmMain.f_OpenScreenCmd = True
            Me.Close()

        End If

    End Sub

    Private Sub frmOpening_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

    Private Sub btMRU1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMRU1.Click
        'Replace the Existing File Path from Default.smc to the selected one.
        frmMain.filename = My.Settings.MRU1.ToString
        ' The MRU handlers set the combo and the status text but never lblProdDisp.
        frmMain.DataSet_string.Clear()

        Dim ver_str As String                              'Version String to check Product & Version Info

        Try
            frmMain.DataSet_string.ReadXml(frmMain.filename)           '(5) Read  the Data From the Loaded Setting File 
            ver_str = frmMain.DataSet_string.Tables(0).TableName

        Catch ex As Exception
            MsgBox("Requested file does not exist or error in reading the file.", MsgBoxStyle.Exclamation)
            Exit Sub
        End Try

        ' This handler tests only three tags. Any other table name, including v1_5 or v1_02,
        ' leaves Parameter_set and tsslVersion unchanged.
        ' As above, "v1_12" has to be tested before "v1_1".
        If (ver_str.Contains("v1_12") = True) Then
            frmMain.Parameter_set = 112                               'GC1211/12 Version 1.12
            frmMain.tsslVersion.Text = "V1.12"                      'Instantiate the frmmain.version for the call during G2Genset reports
            frmMain.cbProdSelect.SelectedText = "PRIRIDOR"
        ElseIf (ver_str.Contains("v1_1") = True) Then
            frmMain.Parameter_set = 11                            'GC1211/12 Version 1.1
            frmMain.tsslVersion.Text = "V1.1"                          'Instantiate the frmmain.version for the call during G2Genset reports
            frmMain.cbProdSelect.SelectedText = "PRIRIDOR"
        ElseIf (ver_str.Contains("GC 1121") = True) Then
            frmMain.Parameter_set = 16
            frmMain.tsslVersion.Text = "GC 1121"

            frmMain.cbProdSelect.SelectedItem = "GC 1121"
        End If

        Me.Close()

    End Sub

    Private Sub btMRU2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMRU2.Click
        'Replace the Existing File Path from Default.smc to the selected one.
        frmMain.filename = My.Settings.MRU2.ToString
        frmMain.DataSet_string.Clear()

        Dim ver_str As String                              'Version String to check Product & Version Info

        Try
            frmMain.DataSet_string.ReadXml(frmMain.filename)           '(5) Read  the Data From the Loaded Setting File 
            ver_str = frmMain.DataSet_string.Tables(0).TableName

        Catch ex As Exception
            MsgBox("Requested file does not exist or error in reading the file.", MsgBoxStyle.Exclamation)
            Exit Sub
        End Try

        ' As above, "v1_12" has to be tested before "v1_1".
        If (ver_str.Contains("v1_12") = True) Then
            frmMain.Parameter_set = 112                               'GC1211/12 Version 1.12
            frmMain.tsslVersion.Text = "V1.12"                      'Instantiate the frmmain.version for the call during G2Genset reports
            frmMain.cbProdSelect.SelectedText = "PRIRIDOR"
        ElseIf (ver_str.Contains("v1_1") = True) Then
            frmMain.Parameter_set = 11                            'GC1211/12 Version 1.1
            frmMain.tsslVersion.Text = "V1.1"                          'Instantiate the frmmain.version for the call during G2Genset reports
            frmMain.cbProdSelect.SelectedText = "PRIRIDOR"
        ElseIf (ver_str.Contains("v1_5") = True) Then
            frmMain.Parameter_set = 15
            frmMain.tsslVersion.Text = "EG 1299"                      'For EG 1299
            frmMain.cbProdSelect.SelectedItem = "EG 1299"
        ElseIf (ver_str.Contains("GC 1121") = True) Then
            frmMain.Parameter_set = 16
            frmMain.tsslVersion.Text = "GC 1121"                  'For GC 1121
            frmMain.cbProdSelect.SelectedItem = "GC 1121"
        ElseIf (ver_str.Contains("v1_02") = True) Then
            frmMain.Parameter_set = 102
            frmMain.tsslVersion.Text = "V1.02"                      'Instantiate the frmmain.version for the call during G2Genset reports
            frmMain.cbProdSelect.SelectedText = "PRIRIDOR"
        Else
            frmMain.Parameter_set = 10                               'GC1201/02/03 Version 1.0
            frmMain.tsslVersion.Text = "V1.0"                     'Instantiate the frmmain.version for the call during G2Genset reports
            frmMain.cbProdSelect.SelectedText = "PRIRIDOR"
        End If

        Me.Close()

    End Sub

    Private Sub btMRU3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMRU3.Click
        'Replace the Existing File Path from Default.smc to the selected one.
        frmMain.filename = My.Settings.MRU3.ToString
        frmMain.DataSet_string.Clear()

        Dim ver_str As String                              'Version String to check Product & Version Info

        Try
            frmMain.DataSet_string.ReadXml(frmMain.filename)           '(5) Read  the Data From the Loaded Setting File 
            ver_str = frmMain.DataSet_string.Tables(0).TableName

        Catch ex As Exception
            MsgBox("Requested file does not exist or error in reading the file.", MsgBoxStyle.Exclamation)
            Exit Sub
        End Try


        ' As above, "v1_12" has to be tested before "v1_1".
        If (ver_str.Contains("v1_12") = True) Then
            frmMain.Parameter_set = 112                               'GC1211/12 Version 1.12
            frmMain.tsslVersion.Text = "V1.12"                      'Instantiate the frmmain.version for the call during G2Genset reports
            frmMain.cbProdSelect.SelectedText = "PRIRIDOR"
        ElseIf (ver_str.Contains("v1_1") = True) Then
            frmMain.Parameter_set = 11                            'GC1211/12 Version 1.1
            frmMain.tsslVersion.Text = "V1.1"                          'Instantiate the frmmain.version for the call during G2Genset reports
            frmMain.cbProdSelect.SelectedText = "PRIRIDOR"
        ElseIf (ver_str.Contains("v1_5") = True) Then
            frmMain.Parameter_set = 15
            frmMain.tsslVersion.Text = "EG 1299"               'For EG1299
            frmMain.cbProdSelect.SelectedItem = "EG 1299"
        ElseIf (ver_str.Contains("GC 1121") = True) Then
            frmMain.Parameter_set = 16
            frmMain.tsslVersion.Text = "GC 1121"               'For GC 1121
            frmMain.cbProdSelect.SelectedItem = "GC 1121"
        ElseIf (ver_str.Contains("v1_02") = True) Then
            frmMain.Parameter_set = 102
            frmMain.tsslVersion.Text = "V1.02"                      'Instantiate the frmmain.version for the call during G2Genset reports
            frmMain.cbProdSelect.SelectedText = "PRIRIDOR"
        Else
            frmMain.Parameter_set = 10                               'GC1201/02/03 Version 1.0
            frmMain.tsslVersion.Text = "V1.0"                     'Instantiate the frmmain.version for the call during G2Genset reports
            frmMain.cbProdSelect.SelectedText = "PRIRIDOR"
        End If

        Me.Close()

    End Sub

    Private Sub btMRU4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMRU4.Click
        'Replace the Existing File Path from Default.smc to the selected one.
        frmMain.filename = My.Settings.MRU4.ToString
        frmMain.DataSet_string.Clear()

        Dim ver_str As String                              'Version String to check Product & Version Info

        Try
            frmMain.DataSet_string.ReadXml(frmMain.filename)           '(5) Read  the Data From the Loaded Setting File 
            ver_str = frmMain.DataSet_string.Tables(0).TableName

        Catch ex As Exception
            MsgBox("Requested file does not exist or error in reading the file.", MsgBoxStyle.Exclamation)
            Exit Sub
        End Try


        ' As above, "v1_12" has to be tested before "v1_1".
        If (ver_str.Contains("v1_12") = True) Then
            frmMain.Parameter_set = 112                               'GC1211/12 Version 1.12
            frmMain.tsslVersion.Text = "V1.12"                      'Instantiate the frmmain.version for the call during G2Genset reports
            frmMain.cbProdSelect.SelectedText = "PRIRIDOR"
        ElseIf (ver_str.Contains("v1_1") = True) Then
            frmMain.Parameter_set = 11                            'GC1211/12 Version 1.1
            frmMain.tsslVersion.Text = "V1.1"                          'Instantiate the frmmain.version for the call during G2Genset reports
            frmMain.cbProdSelect.SelectedText = "PRIRIDOR"
        ElseIf (ver_str.Contains("v1_5") = True) Then
            frmMain.Parameter_set = 15
            frmMain.tsslVersion.Text = "EG 1299"                      'For EG 1299
            frmMain.cbProdSelect.SelectedItem = "EG 1299"
        ElseIf (ver_str.Contains("GC 1121") = True) Then
            frmMain.Parameter_set = 16
            frmMain.tsslVersion.Text = "GC 1121"                      'For GC 1121
            frmMain.cbProdSelect.SelectedItem = "GC 1121"
        ElseIf (ver_str.Contains("v1_02") = True) Then
            frmMain.Parameter_set = 102
            frmMain.tsslVersion.Text = "V1.02"                      'Instantiate the frmmain.version for the call during G2Genset reports
            frmMain.cbProdSelect.SelectedText = "PRIRIDOR"
        Else
            frmMain.Parameter_set = 10                               'GC1201/02/03 Version 1.0
            frmMain.tsslVersion.Text = "V1.0"                      'Instantiate the frmmain.version for the call during G2Genset reports
            frmMain.cbProdSelect.SelectedText = "PRIRIDOR"
        End If

        Me.Close()

    End Sub

    Private Sub lbNewProdSelect_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbNewProdSelect.SelectedIndexChanged
        ' The designer fills the list with only "GC 1211/12" and "GC 1201/02/03". The other cases
        ' match only if those items are added to the list. A cleared selection (SelectedItem
        ' Nothing) matches no case and does nothing.
        Select Case lbNewProdSelect.SelectedItem
            ' Picking an item commits at once and closes the form, so there is no separate confirm
            ' step.
            Case "GC 1211/12"
                frmMain.Parameter_set = 11                            'GC1211/12 Version 1.1
                frmMain.tsslVersion.Text = "V1.1"                         'Instantiate the frmmain.version for the call during G2Genset reports
                frmMain.cbProdSelect.SelectedItem = "GC 1211"          'GC1211/12
                frmMain.lblProdDisp.Text = "GC 1211/12"

                frmStart.lblStart.Focus()
                Me.Close()
            Case "GC 1201/02/03"
                frmMain.Parameter_set = 10                             'GC1201/02/03 Version 1.0
                frmMain.tsslVersion.Text = "V1.0"                       'Instantiate the frmmain.version for the call during G2Genset reports
                frmMain.cbProdSelect.SelectedItem = "GC 1201"           'GC1201/02/03
                frmMain.lblProdDisp.Text = "GC 1201/02/03"

                frmStart.lblStart.Focus()
                Me.Close()

            Case "GC 901"
                frmMain.Parameter_set = 101                             'GC901 Version 1.0
                frmMain.tsslVersion.Text = "GC 901"                       'Instantiate the frmmain.version for the call during G2Genset reports
                frmMain.cbProdSelect.SelectedItem = "GC 901"           'GC901
                frmMain.lblProdDisp.Text = "GC 901"

                frmStart.lblStart.Focus()
                Me.Close()

            Case "GC 1211(R4.0)/12(R2.0)"
                frmMain.Parameter_set = 112                                'GC1211/12 Version 1.12
                ' In this case tsslVersion gets the product name rather than a "V1.12" style
                ' version, unlike the file-open path for the same Parameter_set.
                frmMain.tsslVersion.Text = "GC 1211"                       'Instantiate the frmmain.version for the call during G2Genset reports
                frmMain.cbProdSelect.SelectedItem = "GC 1211"          'GC1211/12
                frmMain.lblProdDisp.Text = "GC 1211(R4.0)/12(R2.0)"
                frmStart.lblStart.Focus()
                Me.Close()

            Case "GC 1201(R3.0)/02(R7.0)/03(R1.0)"
                frmMain.Parameter_set = 102                             'GC1201/02/03 Version 1.02
                frmMain.tsslVersion.Text = "GC 1201"                       'Instantiate the frmmain.version for the call during G2Genset reports
                frmMain.cbProdSelect.SelectedItem = "GC 1201"           'GC1201/02/03
                frmMain.lblProdDisp.Text = "GC 1201(R3.0)/02(R7.0)/03(R1.0)"

                frmStart.lblStart.Focus()
                Me.Close()

        End Select
    End Sub

    '----------------------------------------------------------------
    '----------------------------------------------------------------
    'Feature: Draw Item Events to make Color Selection Invisible in the Item List for Product Select
    'Date  : 20161216
    '----------------------------------------------------------------
    Private Sub lbNewProdSelect_DrawItem(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles lbNewProdSelect.DrawItem
        'Make Selection Invisible
        Dim e_control As ListBox = TryCast(sender, ListBox)
        ' DrawItem passes -1 when there is no item to draw.
        If e.Index < 0 Then Return
        Dim e_itemText As String = TryCast(sender, ListBox).Items(e.Index).ToString()
        Dim e_font As Font = TryCast(sender, ListBox).Font

        ' The whole item is painted with the list's own BackColor first, so the system selection
        ' highlight never shows through.
        Using back As New SolidBrush(e_control.BackColor)
            e.Graphics.FillRectangle(back, e.Bounds)
        End Using
        e.Graphics.DrawString(e_control.Items(e.Index).ToString(), e.Font, Brushes.Black, New Point(e.Bounds.X, e.Bounds.Y))
        ' State is a flags value, for example Selected combined with Focus, so it is masked rather
        ' than compared for equality.
        If (e.State And DrawItemState.Selected) = DrawItemState.Selected Then
            ' The selected item is painted over with Gainsboro and DarkSlateGray text in place of
            ' the default highlight colours.
            e.Graphics.FillRectangle(Brushes.Gainsboro, e.Bounds)
            e.Graphics.DrawString(e_itemText, e_font, Brushes.DarkSlateGray, New Point(e.Bounds.X, e.Bounds.Y))
        End If

    End Sub
End Class
