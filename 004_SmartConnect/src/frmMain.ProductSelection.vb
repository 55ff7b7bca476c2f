' Handles product choice, tool strip painting and exit for the main form. Once
' f_ProdAssign_complete is True, picking a product in cbProdSelect stores a number in
' Parameter_set and shows the product name in tsslVersion. If f_save_changes marks unsaved edits,
' the user is offered a save. Only then does it call CreateNewFile, so the new file is always
' created after Parameter_set already holds the new value. Two renderer classes paint button and
' menu item backgrounds in a light blue-grey, using LightSteelBlue for selected items. The exit
' handler checks the same f_save_changes flag before closing.
Partial Public Class frmMain
    Inherits Form

#Region " Global Variable "

#End Region

#Region "             Product SELECTION               "


    ''' <summary>
    ''' This runs on every index change, including ones made from code, but does nothing until
    ''' f_ProdAssign_complete is True. An item that matches none of the Case strings changes
    ''' nothing.
    ''' </summary>
    Private Sub cbProdSelect_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbProdSelect.SelectedIndexChanged
        If f_ProdAssign_complete Then

        ' SelectedItem is compared as text with each model name, and several names share one set.
        ' GC 1231, GC 1213, GC 1212 and GC 1211 all give 11. GC 1203, GC 1202, GC 1201 and GC 901
        ' all give 101.
        Select Case cbProdSelect.SelectedItem
            Case Is = "GC 1200"
                ' Both values are captured before they change, so the Cancel branch can put them
                ' back.
                Dim previous_set As Integer = Parameter_set
                Dim previous_text As String = tsslVersion.Text


                ' This is set before the prompt, so a SaveFile call below already runs with
                ' Parameter_set at 12. For example, switching from EG 1299 changes it from 15 to
                ' 12 here.
                Parameter_set = 12
                tsslVersion.Text = "GC 1200"

                If f_save_changes Then
                    ' This model is the only one asked with Yes/No/Cancel. Cancel keeps the
                    ' current file and its pending changes.
                    Dim answer As MsgBoxResult = MsgBox("Configuration file has been modified." & ControlChars.NewLine & "Would you like to save it?", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question, "Save File")
                    If answer = MsgBoxResult.Yes Then
                        ' The edits are saved before CreateNewFile runs, and the new file comes
                        ' second.
                        SaveFile()
                        CreateNewFile()

                    ElseIf answer = MsgBoxResult.No Then
                        ' Clearing the flag stops later prompts, such as the one in the exit
                        ' handler, from asking about edits the user chose to drop.
                        f_save_changes = False
                        CreateNewFile()
                    Else
                        ' The current file stays, so its parameter set and status text come back.
                        Parameter_set = previous_set
                        tsslVersion.Text = previous_text
                    End If

                Else
                    ' There are no unsaved changes, so the new file is made at once. Unlike every
                    ' other model here, this one does not move focus to frmStart.lblStart.
                    CreateNewFile()

                End If

            ' From here on, each model uses a Yes/No prompt with no Cancel. CreateNewFile runs
            ' whatever the answer, so the product change cannot be backed out at this point.
            Case Is = "EG 1299"
                Parameter_set = 15
                tsslVersion.Text = "EG 1299"

                If f_save_changes Then
                    If MsgBox("Configuration file has been modified." & ControlChars.NewLine & "Would you like to save it?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Save File") = MsgBoxResult.Yes Then
                        SaveFile()
                    Else
                        ' Answering No discards the pending changes.
                        f_save_changes = False

                    End If
                    CreateNewFile()
                    ' Focus moves to the label on frmStart after the new file exists. This happens
                    ' in both the saved and the unsaved branch.
                    frmStart.lblStart.Focus()
                Else
                    CreateNewFile()
                    frmStart.lblStart.Focus()
                End If

            Case Is = "GC 1231"
                Parameter_set = 11
                tsslVersion.Text = "GC 1231"

                If f_save_changes Then
                    If MsgBox("Configuration file has been modified." & ControlChars.NewLine & "Would you like to save it?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Save File") = MsgBoxResult.Yes Then
                        SaveFile()
                    Else
                        f_save_changes = False
                    End If

                    CreateNewFile()
                    frmStart.lblStart.Focus()
                Else
                    CreateNewFile()
                    frmStart.lblStart.Focus()
                End If

            Case Is = "GC 1121"
                Parameter_set = 16
                tsslVersion.Text = "GC 1121"

                If f_save_changes Then
                    If MsgBox("Configuration file has been modified." & ControlChars.NewLine & "Would you like to save it?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Save File") = MsgBoxResult.Yes Then
                        SaveFile()
                    Else
                        f_save_changes = False
                    End If
                    CreateNewFile()
                    frmStart.lblStart.Focus()
                Else
                    CreateNewFile()
                    frmStart.lblStart.Focus()
                End If


            Case Is = ("GC 1213")
                Parameter_set = 11
                tsslVersion.Text = "GC 1213"

                If f_save_changes Then
                    If MsgBox("Configuration file has been modified." & ControlChars.NewLine & "Would you like to save it?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Save File") = MsgBoxResult.Yes Then
                        SaveFile()
                    Else
                        f_save_changes = False
                    End If
                    CreateNewFile()
                    frmStart.lblStart.Focus()
                Else
                    CreateNewFile()
                    frmStart.lblStart.Focus()
                End If


            Case Is = ("GC 1212")
                Parameter_set = 11
                tsslVersion.Text = "GC 1212"

                If f_save_changes Then
                    If MsgBox("Configuration file has been modified." & ControlChars.NewLine & "Would you like to save it?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Save File") = MsgBoxResult.Yes Then
                        SaveFile()
                    Else
                        f_save_changes = False
                    End If
                    CreateNewFile()
                    frmStart.lblStart.Focus()
                Else
                    CreateNewFile()
                    frmStart.lblStart.Focus()
                End If


            Case Is = ("GC 1211")
                Parameter_set = 11
                tsslVersion.Text = "GC 1211"

                If f_save_changes Then
                    If MsgBox("Configuration file has been modified." & ControlChars.NewLine & "Would you like to save it?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Save File") = MsgBoxResult.Yes Then
                        SaveFile()
                    Else
                        f_save_changes = False
                    End If
                    CreateNewFile()
                    frmStart.lblStart.Focus()
                Else
                    CreateNewFile()
                    frmStart.lblStart.Focus()
                End If

            Case Is = "GC 1203"
                ' GC 1203, GC 1202, GC 1201 and GC 901 take this same set 101, and the code after
                ' it is the same in each case.
                Parameter_set = 101
                tsslVersion.Text = "GC 1203"

                If f_save_changes Then
                    If MsgBox("Configuration file has been modified." & ControlChars.NewLine & "Would you like to save it?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Save File") = MsgBoxResult.Yes Then
                        SaveFile()
                    Else
                        f_save_changes = False
                    End If
                    CreateNewFile()
                    frmStart.lblStart.Focus()

                Else
                    CreateNewFile()
                    frmStart.lblStart.Focus()

                End If


            Case Is = "GC 1202"
                Parameter_set = 101
                tsslVersion.Text = "GC 1202"

                If f_save_changes Then
                    If MsgBox("Configuration file has been modified." & ControlChars.NewLine & "Would you like to save it?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Save File") = MsgBoxResult.Yes Then
                        SaveFile()
                    Else
                        f_save_changes = False
                    End If
                    CreateNewFile()
                    frmStart.lblStart.Focus()
                Else
                    CreateNewFile()
                    frmStart.lblStart.Focus()
                End If

            Case Is = "GC 1201"
                Parameter_set = 101
                tsslVersion.Text = "GC 1201"

                If f_save_changes Then
                    If MsgBox("Configuration file has been modified." & ControlChars.NewLine & "Would you like to save it?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Save File") = MsgBoxResult.Yes Then
                        SaveFile()
                    Else
                        f_save_changes = False
                    End If
                    CreateNewFile()
                    frmStart.lblStart.Focus()
                Else
                    CreateNewFile()
                    frmStart.lblStart.Focus()
                End If

            Case Is = "GC 901"
                Parameter_set = 101
                tsslVersion.Text = "GC 901"

                If f_save_changes Then
                    If MsgBox("Configuration file has been modified." & ControlChars.NewLine & "Would you like to save it?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Save File") = MsgBoxResult.Yes Then
                        SaveFile()
                    Else
                        f_save_changes = False
                    End If
                    CreateNewFile()
                    frmStart.lblStart.Focus()
                Else
                    CreateNewFile()
                    frmStart.lblStart.Focus()
                End If

        End Select

        End If

    End Sub

    ''' <summary>
    ''' This renderer paints tool strip button backgrounds. Each button is filled with
    ''' LightSteelBlue when selected and with the blue-grey 228,232,239 otherwise. A checked toggle
    ''' button is then filled again with LightSteelBlue, and any other button goes on to the base
    ''' professional rendering.
    ''' </summary>
    Private Class MyRenderer
        Inherits ToolStripProfessionalRenderer

        Public Sub New()


        End Sub

        ''' <summary>
        ''' The rectangle starts at Point.Empty because the Graphics passed for an item's background
        ''' is relative to that item. So the fill covers the whole button wherever it sits on the
        ''' strip.
        ''' </summary>
        Protected Overrides Sub OnRenderButtonBackground(ByVal e As System.Windows.Forms.ToolStripItemRenderEventArgs)
            Dim f As Font = e.ToolStrip.Font
            Dim r As New Rectangle(Point.Empty, e.Item.Size)

            ' These assignments change the item's own properties, so the colors stay in effect
            ' after this paint as well.
            e.Item.ForeColor = Color.Black
            e.Item.BackColor = Color.FromArgb(228, 232, 239)
            e.Graphics.DrawString(e.Item.ToString, f, Brushes.Red, New Point(e.Item.Bounds.X, e.Item.Bounds.Y))
            ' IIf returns Object, so the chosen color is cast back to Color. Both colors are
            ' evaluated either way, which costs nothing for these constants.
            Dim bkgcolor As Color = CType(IIf(e.Item.Selected, Color.LightSteelBlue, Color.FromArgb(228, 232, 239)), Color)
            Using br As New SolidBrush(bkgcolor)
                e.Graphics.FillRectangle(br, r)
            End Using

            ' TryCast gives Nothing for items that are not ToolStripButton, such as drop-down
            ' buttons, and those items take the base rendering path.
            Dim item1 As ToolStripButton = TryCast(e.Item, ToolStripButton)
            Dim b2 As New SolidBrush(Color.LightSteelBlue)

            ' A button counts as checked here only if it toggles on click. A button with Checked
            ' True but CheckOnClick False still goes to the base renderer.
            If item1 IsNot Nothing AndAlso item1.CheckOnClick AndAlso item1.Checked Then
                Dim r1 As New Rectangle(Point.Empty, e.Item.Size)
                e.Graphics.FillRectangle(b2, r1)
            Else
                MyBase.OnRenderButtonBackground(e)

            End If
            ' b2 is not in a Using block, so it is released by hand after both branches have run.
            b2.Dispose()
        End Sub
    End Class
    ''' <summary>
    ''' This renderer colors menu items the same way MyRenderer colors buttons: LightSteelBlue when
    ''' selected and 228,232,239 otherwise. It has no checked-state case.
    ''' </summary>
    Public Class MenuStripRenderer
        Inherits ToolStripProfessionalRenderer

        Public Sub New()
            'Default constructor

        End Sub

        ''' <summary>
        ''' The base method is never called, so the flat fill over the item's full size is the only
        ''' background drawn for a menu item.
        ''' </summary>
        Protected Overrides Sub OnRenderMenuItemBackground(ByVal e As System.Windows.Forms.ToolStripItemRenderEventArgs)
            Dim f As Font = e.ToolStrip.Font
            Dim r As New Rectangle(Point.Empty, e.Item.Size)

            e.Item.ForeColor = Color.Black
            e.Item.BackColor = Color.FromArgb(228, 232, 239)
            e.Graphics.DrawString(e.Item.ToString, f, Brushes.LightSteelBlue, New Point(e.Item.Bounds.X, e.Item.Bounds.Y))
            Dim bkgcolor As Color = CType(IIf(e.Item.Selected, Color.LightSteelBlue, Color.FromArgb(228, 232, 239)), Color)
            Using br As New SolidBrush(bkgcolor)
                e.Graphics.FillRectangle(br, r)
            End Using


        End Sub
    End Class

#End Region

#Region "            Main Menu "

    ''' <summary>
    ''' With unsaved changes, the user chooses Yes, No or Cancel. Yes saves and then disposes the
    ''' form, No disposes it without saving, and Cancel leaves everything open. Without unsaved
    ''' changes, ExitThread ends the message loop on this thread instead of disposing the form.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        If f_save_changes Then
            ' The answer goes into Counter_response, which is declared outside this method. So the
            ' last answer still holds after the handler returns.
            Counter_response = MsgBox(" Save Configuration file ", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Exclamation)
            If Counter_response = MsgBoxResult.Yes Then
                SaveFile()
                ' The form is disposed only after SaveFile returns, so the save finishes first.
                MyBase.Dispose()
            ElseIf Counter_response = MsgBoxResult.No Then
                MyBase.Dispose()

            ElseIf Counter_response = MsgBoxResult.Cancel Then


            End If

        Else
            Application.ExitThread()

        End If
    End Sub

#End Region

End Class
