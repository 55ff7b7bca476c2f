' Lets the user choose a saved XML configuration, loads it into the main form's shared DataSet and
' sets up the main form from the name of the first table read. That table name is compared
' case-sensitively against a fixed list of product and revision names. A match sets frmMain's
' Parameter_set, Device_Series and two version labels, then closes this form. A read error only
' shows a message and leaves the form open. A name not in the list shows a message, empties the
' shared DataSet and clears f_open_file and frmMain.f_OpenScreenCmd.
Partial Public Class frmOpening
    Inherits System.Windows.Forms.Form

    Private Sub btExistingConfig_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btExistingConfig.Click

        ' Tables from any earlier load are dropped before the dialog is shown, so they are gone
        ' even if the user cancels.
        frmMain.DataSet_string.Tables.Clear()

        If ofdExisting.ShowDialog = Windows.Forms.DialogResult.OK Then

            ' The chosen path is stored on frmMain and f_open_file is set before the file is read,
            ' so both are already set when the read fails and the handler exits early.
            frmMain.filename = ofdExisting.FileName
            f_open_file = True

            ' Clear empties rows only; tables were already removed above, so ReadXml builds its
            ' tables from the file's own content.
            frmMain.DataSet_string.Clear()
            Try

                ' Any exception from the read, such as a missing file or malformed XML, goes to
                ' the Catch below, which shows a message and returns with this form still open.
                frmMain.DataSet_string.ReadXml(frmMain.filename)
                Dim lblProdDisp As String = frmMain.filename

                frmStart.lblStart.Focus()

            Catch ex As Exception
                MsgBox("Requested file does not exist or error in reading the file.", MsgBoxStyle.Exclamation)
                Exit Sub
            End Try

            ' Only the first table's name identifies the file. For example, a file whose first
            ' table is "ParameterSet_SGC410_R1" takes the branch that sets Parameter_set to
            ' "SGC421_R2", both labels to "SGC410 (R1.0)" and Device_Series to _2000.
            Dim dataname As String = frmMain.DataSet_string.Tables(0).TableName
            ' Each branch sets the same four frmMain values and then closes this form. The
            ' Parameter_set value is not always built from the table name; for instance, the
            ' SGC121 R2 and R3 branches reuse the SGC120 values.
            If dataname.Equals("ParameterSet_SGC110_R1") Then
                frmMain.Parameter_set = "GC500_R3"
                frmMain.lblProdDisp.Text = "SGC110 (R1.0)"
                frmMain.tsslVersion.Text = "SGC110 (R1.0)"
                ' All SGC110, SGC120 and SGC121 branches use series _1000.
                frmMain.Device_Series = frmMain.PRODUCT_SERIES._1000
                Me.Close()
            ElseIf dataname.Equals("ParameterSet_SGC110_R2") Then
                frmMain.Parameter_set = "SGC110_R2"
                frmMain.lblProdDisp.Text = "SGC110 (R2.0)"
                frmMain.tsslVersion.Text = "SGC110 (R2.0)"
                frmMain.Device_Series = frmMain.PRODUCT_SERIES._1000
                Me.Close()
            ElseIf dataname.Equals("ParameterSet_SGC110_R3") Then
                frmMain.Parameter_set = "SGC110_R3"
                frmMain.lblProdDisp.Text = "SGC110 (R3.0)"
                frmMain.tsslVersion.Text = "SGC110 (R3.0)"
                frmMain.Device_Series = frmMain.PRODUCT_SERIES._1000
                Me.Close()
            ElseIf dataname.Equals("ParameterSet_SGC120_R1") Then
                frmMain.Parameter_set = "GC1100_R6"
                frmMain.lblProdDisp.Text = "SGC120 (R1.0)"
                frmMain.tsslVersion.Text = "SGC120 (R1.0)"
                frmMain.Device_Series = frmMain.PRODUCT_SERIES._1000
                Me.Close()
            ElseIf dataname.Equals("ParameterSet_SGC120_R2") Then
                frmMain.Parameter_set = "SGC120_R2"
                frmMain.lblProdDisp.Text = "SGC120 (R2.0)"
                frmMain.tsslVersion.Text = "SGC120 (R2.0)"
                frmMain.Device_Series = frmMain.PRODUCT_SERIES._1000
                Me.Close()
            ElseIf dataname.Equals("ParameterSet_SGC120_R3") Then
                frmMain.Parameter_set = "SGC120_R3"
                frmMain.lblProdDisp.Text = "SGC120 (R3.0)"
                frmMain.tsslVersion.Text = "SGC120 (R3.0)"
                frmMain.Device_Series = frmMain.PRODUCT_SERIES._1000
                Me.Close()
            ElseIf dataname.Equals("ParameterSet_SGC121_R1") Then
                frmMain.Parameter_set = "GC1200_R6"
                frmMain.lblProdDisp.Text = "SGC121 (R1.0)"
                frmMain.tsslVersion.Text = "SGC121 (R1.0)"
                frmMain.Device_Series = frmMain.PRODUCT_SERIES._1000
                Me.Close()
            ElseIf dataname.Equals("ParameterSet_SGC121_R2") Then
                frmMain.Parameter_set = "SGC120_R2"
                frmMain.lblProdDisp.Text = "SGC121 (R2.0)"
                frmMain.tsslVersion.Text = "SGC121 (R2.0)"
                frmMain.Device_Series = frmMain.PRODUCT_SERIES._1000
                Me.Close()
            ElseIf dataname.Equals("ParameterSet_SGC121_R3") Then
                frmMain.Parameter_set = "SGC120_R3"
                frmMain.lblProdDisp.Text = "SGC121 (R3.0)"
                frmMain.tsslVersion.Text = "SGC121 (R3.0)"
                frmMain.Device_Series = frmMain.PRODUCT_SERIES._1000
                Me.Close()
            ElseIf dataname.Equals("ParameterSet_SGC410_R1") Then
                ' All SGC410, SGC420 and SGC421 branches use series _2000, and several of them
                ' share "SGC421_R2" or "SGC421_R3" as the parameter set.
                frmMain.Parameter_set = "SGC421_R2"
                frmMain.lblProdDisp.Text = "SGC410 (R1.0)"
                frmMain.tsslVersion.Text = "SGC410 (R1.0)"
                frmMain.Device_Series = frmMain.PRODUCT_SERIES._2000
                Me.Close()
            ElseIf dataname.Equals("ParameterSet_SGC410_R2") Then
                frmMain.Parameter_set = "SGC421_R3"
                frmMain.lblProdDisp.Text = "SGC410 (R2.0)"
                frmMain.tsslVersion.Text = "SGC410 (R2.0)"
                frmMain.Device_Series = frmMain.PRODUCT_SERIES._2000
                Me.Close()
            ElseIf dataname.Equals("ParameterSet_SGC410_R3") Then
                frmMain.Parameter_set = "SGC421_R3"
                frmMain.lblProdDisp.Text = "SGC410 (R3.0)"
                frmMain.tsslVersion.Text = "SGC410 (R3.0)"
                frmMain.Device_Series = frmMain.PRODUCT_SERIES._2000
                Me.Close()
            ElseIf dataname.Equals("ParameterSet_SGC420_R1") Then
                frmMain.Parameter_set = "GC2X_R4"
                frmMain.lblProdDisp.Text = "SGC420 (R1.0)"
                frmMain.tsslVersion.Text = "SGC420 (R1.0)"
                frmMain.Device_Series = frmMain.PRODUCT_SERIES._2000
                Me.Close()
            ElseIf dataname.Equals("ParameterSet_SGC420_R2") Then
                frmMain.Parameter_set = "SGC421_R2"
                frmMain.lblProdDisp.Text = "SGC420 (R2.0)"
                frmMain.tsslVersion.Text = "SGC420 (R2.0)"
                frmMain.Device_Series = frmMain.PRODUCT_SERIES._2000
                Me.Close()
            ElseIf dataname.Equals("ParameterSet_SGC420_R3") Then
                frmMain.Parameter_set = "SGC421_R3"
                frmMain.lblProdDisp.Text = "SGC420 (R3.0)"
                frmMain.tsslVersion.Text = "SGC420 (R3.0)"
                frmMain.Device_Series = frmMain.PRODUCT_SERIES._2000
                Me.Close()
            ElseIf dataname.Equals("ParameterSet_SGC421_R1") Then
                frmMain.Parameter_set = "GC2X_R4"
                frmMain.lblProdDisp.Text = "SGC421 (R1.0)"
                frmMain.tsslVersion.Text = "SGC421 (R1.0)"
                frmMain.Device_Series = frmMain.PRODUCT_SERIES._2000
                Me.Close()
            ElseIf dataname.Equals("ParameterSet_SGC421_R2") Then
                frmMain.Parameter_set = "SGC421_R2"
                frmMain.lblProdDisp.Text = "SGC421 (R2.0)"
                frmMain.tsslVersion.Text = "SGC421 (R2.0)"
                frmMain.Device_Series = frmMain.PRODUCT_SERIES._2000
                Me.Close()
            ElseIf dataname.Equals("ParameterSet_SGC421_R3") Then
                frmMain.Parameter_set = "SGC421_R3"
                frmMain.lblProdDisp.Text = "SGC421 (R3.0)"
                frmMain.tsslVersion.Text = "SGC421 (R3.0)"
                frmMain.Device_Series = frmMain.PRODUCT_SERIES._2000
                Me.Close()
            Else
                ' For an unrecognised table name, the dialog's file name, the loaded tables, their
                ' rows and the open flag are all reset, so no partial data from this file remains.
                ofdExisting.FileName = ""
                frmMain.DataSet_string.Tables.Clear()
                dataname = ""
                frmMain.DataSet_string.Clear()
                f_open_file = False
                MsgBox("Requested file cannot be opened.", MsgBoxStyle.Exclamation)

                ' The form is not closed here, so the user can pick another file after the
                ' message.
                frmMain.f_OpenScreenCmd = False
            End If
        Else
            ' When the dialog is cancelled, it is disposed and nothing else changes apart from the
            ' tables already cleared at the start.
            ofdExisting.Dispose()
            Exit Sub
        End If

    End Sub

End Class
