' Turns a click on any model-and-revision menu item of the opening form into settings on frmMain,
' or hands control to a separate tool. The handler first resets frmMain.Parameter_set to "0",
' copies the clicked item's text into frmMain's labels and sets its title and icon, so these
' visible changes come before the text is matched. A Select Case on that text then does one of
' three things. Most entries set Parameter_set and Device_Series (1000 or 2000) and close this
' form; some do so only after a correct password on frmPassword. The rest stop frmMain's polling
' timer, open an ATS form or a SmartConnect call, close this form and hide frmMain.
Imports System.IO

Partial Public Class frmOpening
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One handler serves every listed menu item, so the model is told apart only by the clicked
    ''' item's text, never by which control raised the event. Adding a menu entry needs both a
    ''' Handles clause entry and a matching Case string. A missing Handles entry means nothing
    ''' happens on click. A missing Case leaves this form open.
    ''' </summary>
    Private Sub AllxSeries_ClickIndexChanged( _
    ByVal sender As Object, ByVal e As EventArgs) Handles _
    GC1100R10ToolStripMenuItem1.Click, _
    GC1100R10ToolStripMenuItem2.Click, _
    GC1100R10ToolStripMenuItem3.Click, _
    GC1200R10ToolStripMenuItem.Click, _
    GC1200R20ToolStripMenuItem.Click, _
    GC1200R30ToolStripMenuItem.Click, _
    GC2111R10ToolStripMenuItem.Click, _
    GC1100R40ToolStripMenuItem.Click, _
    GC1200R40ToolStripMenuItem.Click, _
    GC2112R10ToolStripMenuItem.Click, _
    GC2100R10ToolStripMenuItem.Click, _
    GC500R10ToolStripMenuItem1.Click, _
    GC500R20ToolStripMenuItem.Click, _
    LT500ToolStripMenuItem.Click, _
    GC2599R10ToolStripMenuItem.Click, _
    GC711ToolStripMenuItem.Click, _
    EG1299R10ToolStripMenuItem1.Click, _
    EG1299R20ToolStripMenuItem.Click, _
    AT1000ToolStripMenuItem.Click, _
    GC500R10ToolStripMenuItem2.Click,
    GC500R20ToolStripMenuItem1.Click,
    GC711R10ToolStripMenuItem1.Click,
    GC1100R10ToolStripMenuItem4.Click, _
    GC1100R20ToolStripMenuItem.Click, _
    GC1100R30ToolStripMenuItem.Click, _
    GC1100R40ToolStripMenuItem1.Click, _
    GC1200R10ToolStripMenuItem1.Click, _
    GC1200R10ToolStripMenuItem2.Click, _
    GC1200R10ToolStripMenuItem3.Click, _
    GC1200R40ToolStripMenuItem1.Click, _
    GC2111R10ToolStripMenuItem1.Click, _
    GC2100R10ToolStripMenuItem1.Click, _
    GC2100R20ToolStripMenuItem.Click, _
    GC2112R10ToolStripMenuItem1.Click, _
    GC2200R10ToolStripMenuItem.Click, _
    GC2300R10ToolStripMenuItem.Click, _
    GC2400R10ToolStripMenuItem.Click, _
    GC2500R10ToolStripMenuItem.Click, _
    GC2599R10ToolStripMenuItem1.Click, _
    GC2600R10ToolStripMenuItem.Click, _
    GC2699R10ToolStripMenuItem.Click, _
    AT1000R10ToolStripMenuItem.Click, _
    GC2111ToolStripMenuItem2.Click, _
    GC2111R20ToolStripMenuItem.Click, _
    GC2111R20ToolStripMenuItem1.Click, _
    GC500R10ToolStripMenuItem4.Click, _
    GC500R20ToolStripMenuItem3.Click, _
    GC600R10ToolStripMenuItem.Click, _
    GC700R10ToolStripMenuItem.Click, _
    GC711R10ToolStripMenuItem2.Click, _
    GC711R20ToolStripMenuItem.Click, _
    GC800R10ToolStripMenuItem.Click, _
    GC811R10ToolStripMenuItem.Click, _
    GC900R10ToolStripMenuItem.Click, _
    GC901R10ToolStripMenuItem.Click, _
    GC1100R10ToolStripMenuItem6.Click, _
    GC1100R20ToolStripMenuItem2.Click, _
    GC1100R30ToolStripMenuItem2.Click, _
    GC1100R40ToolStripMenuItem3.Click, _
    GC1100R50ToolStripMenuItem.Click, _
    GC1200R10ToolStripMenuItem5.Click, _
    GC1200R20ToolStripMenuItem6.Click, _
    GC1200R30ToolStripMenuItem7.Click, _
    GC1200R40ToolStripMenuItem8.Click, _
    GC1200R50ToolStripMenuItem9.Click, _
    GC1202R1R7ToolStripMenuItem.Click, _
    GC1202R20ToolStripMenuItem1.Click, _
    GC1202R80ToolStripMenuItem1.Click, _
    GC1203R10ToolStripMenuItem1.Click, _
    GC1203R20ToolStripMenuItem1.Click, _
    GC1211R1R4ToolStripMenuItem.Click, _
    GC1211R40ToolStripMenuItem1.Click, _
    GC1211R50ToolStripMenuItem1.Click, _
    GC1212R1R2ToolStripMenuItem.Click, _
    GC1212R20ToolStripMenuItem1.Click, _
    GC2111R10ToolStripMenuItem4.Click, _
    GC2111R20ToolStripMenuItem2.Click, _
    GC2111R30ToolStripMenuItem1.Click, _
    GC2112R10ToolStripMenuItem4.Click, _
    GC2112R30ToolStripMenuItem.Click, _
    GC2100R10ToolStripMenuItem3.Click, _
    GC2100R20ToolStripMenuItem2.Click, _
    GC2100R30ToolStripMenuItem1.Click, _
    GC2200R10ToolStripMenuItem2.Click, _
    GC2200R20ToolStripMenuItem1.Click, _
    GC2300R10ToolStripMenuItem5.Click, _
    GC2300R20ToolStripMenuItem.Click, _
    GC2399R10ToolStripMenuItem.Click, _
    GC2400R10ToolStripMenuItem2.Click, _
    GC2400R20ToolStripMenuItem1.Click, _
    GC2500R10ToolStripMenuItem2.Click, _
    GC2500R20ToolStripMenuItem1.Click, _
    GC2599R10ToolStripMenuItem3.Click, _
    GC2599R20ToolStripMenuItem1.Click, _
    GC2600R10ToolStripMenuItem2.Click, _
    GC2600R20ToolStripMenuItem1.Click, _
    GC2699R10ToolStripMenuItem2.Click, _
    GC2699R20ToolStripMenuItem.Click, _
    GC701R10ToolStripMenuItem.Click,
    EG1298R10ToolStripMenuItem.Click, GC1212R1ToolStripMenuItem.Click, EG1291R10ToolStripMenuItem.Click, EG1298R20ToolStripMenuItem.Click, GC1213R20ToolStripMenuItem.Click, GC1211R60ToolStripMenuItem.Click, GC2111R40ToolStripMenuItem.Click, GC2112R40ToolStripMenuItem.Click, GC1212R30ToolStripMenuItem.Click, GC1212R40ToolStripMenuItem.Click, GC1203R30ToolStripMenuItem.Click, GC1204R10ToolStripMenuItem.Click, GC611R20ToolStripMenuItem.Click, GC1111R10ToolStripMenuItem.Click, GC2599R30ToolStripMenuItem.Click, GC1031R60ToolStripMenuItem.Click, GC1112R10ToolStripMenuItem.Click, GC2111R50ToolStripMenuItem.Click, GC2112R50ToolStripMenuItem.Click, GC1211R70ToolStripMenuItem.Click, GC1212R50ToolStripMenuItem.Click, GC1213R30ToolStripMenuItem.Click, GC1111R20ToolStripMenuItem.Click, GC1200R60ToolStripMenuItem.Click, GC500R30ToolStripMenuItem.Click, GC1100R60ToolStripMenuItem.Click, GC120R10ToolStripMenuItem.Click, GC2100R40ToolStripMenuItem.Click, GC2100R50ToolStripMenuItem.Click, GC2200R30ToolStripMenuItem.Click, GC2200R40ToolStripMenuItem.Click, GC1211R80ToolStripMenuItem.Click, GC2113R10ToolStripMenuItem.Click, GC2112R400ToolStripMenuItem.Click, GC421R10ToolStripMenuItem.Click, GC421R20ToolStripMenuItem.Click, GC420R10ToolStripMenuItem.Click, GC420R20ToolStripMenuItem.Click, GC410R10ToolStripMenuItem.Click, GC120R20ToolStripMenuItem.Click, GC2111R400ToolStripMenuItem.Click, GC110R10ToolStripMenuItem.Click, GC110R20ToolStripMenuItem.Click, GC121R10ToolStripMenuItem.Click, GC121R20ToolStripMenuItem.Click, GC1031R70ToolStripMenuItem.Click, GC110R30ToolStripMenuItem.Click, GC120R30ToolStripMenuItem.Click, GC121R30ToolStripMenuItem.Click, GC410R20ToolStripMenuItem.Click, GC420R30ToolStripMenuItem.Click, GC421R30ToolStripMenuItem.Click, GC410R30ToolStripMenuItem.Click, GC2111R60ToolStripMenuItem.Click, GC2112R60ToolStripMenuItem.Click

        ' Reset before matching, so a choice with no Case, or a password entry that fails, leaves
        ' Parameter_set at "0" rather than at a value from an earlier click.
        frmMain.Parameter_set = "0"

        ' ToString of a ToolStripMenuItem returns its Text, so value holds the label as shown in
        ' the menu, e.g. "GC2112 (R3.0)". Every Case below compares against that exact text,
        ' including spaces and brackets.
        value = sender.ToString

        ' The labels, title and icon are updated for every click, before the Select Case. Even a
        ' password entry that is later refused, or text with no matching Case, has already changed
        ' what frmMain shows.
        With frmMain
            .tsslVersion.Text = value
            .lblProdDisp.Text = value
            .Text = My.Application.Info.Title
            ' The icon is loaded from "AppIcon.ico" under myDefinitions.Directory on each click.
            ' If that file cannot be loaded, the Drawing.Icon constructor throws, and the Select
            ' Case below is never reached.
            .Icon = New Drawing.Icon(Path.Combine(myDefinitions.Directory, "AppIcon.ico"))
        End With

        ' Cleared for any click, whether or not the text later matches a Case.
        f_first_open = False

        ' Plain string matching with no Case Else. Unmatched text changes nothing further, and
        ' this form stays open so another item can be picked.
        Select Case value
            ' Parameter_set is a String throughout. Older releases get numeric strings such as
            ' "17" or "15", newer ones named strings such as "EG1299_R2". Device_Series is 1000
            ' for every EG, GC500–GC1213 and SGC110/120/121 entry below.
            Case "EG1298 (R1.0)"
                frmMain.Parameter_set = "17"
                frmMain.Device_Series = 1000
                Me.Close()

            Case "EG1299 (R1.0)"
                frmMain.Parameter_set = "15"
                frmMain.Device_Series = 1000
                Me.Close()

            Case "EG1299 (R2.0)"
                frmMain.Parameter_set = "EG1299_R2"
                frmMain.Device_Series = 1000
                Me.Close()

            ' EG1291 (R1.0) and EG1298 (R2.0) reuse the EG1299 (R2.0) set rather than a set of
            ' their own, so any change to "EG1299_R2" handling affects all three models.
            Case "EG1291 (R1.0)"
                frmMain.Parameter_set = "EG1299_R2"
                frmMain.Device_Series = 1000
                Me.Close()

            Case "EG1298 (R2.0)"
                frmMain.Parameter_set = "EG1299_R2"
                frmMain.Device_Series = 1000
                Me.Close()

            ' GC500 revisions each map to their own set. "GC500_R3" is also reused further down
            ' for SGC110 (R1.0).
            Case "GC500 (R1.0)"
                frmMain.Parameter_set = "5"
                frmMain.Device_Series = 1000
                Me.Close()

            Case "GC500 (R2.0)"
                frmMain.Parameter_set = "GC500_R2"
                frmMain.Device_Series = 1000
                Me.Close()

            Case "GC500 (R3.0)"
                frmMain.Parameter_set = "GC500_R3"
                frmMain.Device_Series = 1000
                Me.Close()

            Case "GC611 (R2.0)"
                frmMain.Parameter_set = "GC611_R2"
                frmMain.Device_Series = 1000
                Me.Close()

            Case "GC700 (R1.0)"
                frmMain.Parameter_set = "GC700_R1"
                frmMain.Device_Series = 1000
                Me.Close()

            Case "GC701 (R1.0)"
                frmMain.Parameter_set = "GC701_R1"
                frmMain.Device_Series = 1000
                Me.Close()

            ' GC711 (R1.0) uses the numeric string "88". GC711 (R2.0) uses the named form.
            Case "GC711 (R1.0)"
                frmMain.Parameter_set = "88"
                frmMain.Device_Series = 1000
                Me.Close()

            Case "GC711 (R2.0)"
                frmMain.Parameter_set = "GC711_R2"
                frmMain.Device_Series = 1000
                Me.Close()

            Case "GC811 (R1.0)"
                frmMain.Parameter_set = "GC811_R1"
                frmMain.Device_Series = 1000
                Me.Close()

            ' GC1100 R1.0–R4.0 use "18", "182", "183", "184". GC1200 R1.0–R4.0 below follow the
            ' same shape with "12", "122", "123", "124". The strings are stored as written, not
            ' computed from the revision.
            Case "GC1100 (R1.0)"
                frmMain.Parameter_set = "18"
                frmMain.Device_Series = 1000
                Me.Close()

            Case "GC1100 (R2.0)"
                frmMain.Parameter_set = "182"
                frmMain.Device_Series = 1000
                Me.Close()


            Case "GC1100 (R3.0)"
                frmMain.Parameter_set = "183"
                frmMain.Device_Series = 1000
                Me.Close()

            Case "GC1100 (R4.0)"
                frmMain.Parameter_set = "184"
                frmMain.Device_Series = 1000
                Me.Close()

            Case "GC1200 (R1.0)"
                frmMain.Parameter_set = "12"
                frmMain.Device_Series = 1000
                Me.Close()

            Case "GC1200 (R2.0)"
                frmMain.Parameter_set = "122"
                frmMain.Device_Series = 1000
                Me.Close()

            Case "GC1200 (R3.0)"
                frmMain.Parameter_set = "123"
                frmMain.Device_Series = 1000
                Me.Close()

            Case "GC1200 (R4.0)"
                frmMain.Parameter_set = "124"
                frmMain.Device_Series = 1000
                Me.Close()

            ' Four models share one set. For example, choosing "GC900 (R1.0)" or "GC1200 (R5.0)"
            ' both give Parameter_set "GC1X_R1" and Device_Series 1000.
            Case "GC800 (R1.0)", _
            "GC900 (R1.0)", _
            "GC1100 (R5.0)", _
            "GC1200 (R5.0)"

                frmMain.Parameter_set = "GC1X_R1"
                frmMain.Device_Series = 1000
                Me.Close()

            Case "GC600 (R1.0)"
                frmMain.Parameter_set = "GC600_R1"
                frmMain.Device_Series = 1000
                Me.Close()

            ' "GC1200_R6" and "GC1100_R6" are each reused further down, by SGC121 (R1.0) and
            ' SGC120 (R1.0) respectively.
            Case "GC1200 (R6.0)"

                frmMain.Parameter_set = "GC1200_R6"
                frmMain.Device_Series = 1000
                Me.Close()

            Case "GC1100 (R6.0)"

                frmMain.Parameter_set = "GC1100_R6"
                frmMain.Device_Series = 1000
                Me.Close()

            Case "GC1031 (R6.0)"

                frmMain.Parameter_set = "GC1031_R6"
                frmMain.Device_Series = 1000
                Me.Close()

            Case "GC1031 (R7.0)"

                frmMain.Parameter_set = "GC1031_R7"
                frmMain.Device_Series = 1000
                Me.Close()

            Case "GC1213 (R1.0)"

                frmMain.Parameter_set = "GC1213_R1"
                frmMain.Device_Series = 1000
                Me.Close()

            Case "GC1203 (R3.0)"

                frmMain.Parameter_set = "GC1203_R3"
                frmMain.Device_Series = 1000
                Me.Close()

            Case "GC1204 (R1.0)"

                frmMain.Parameter_set = "GC1204_R1"
                frmMain.Device_Series = 1000
                Me.Close()

            ' The same revision set covers three models. "GC1212 (R4.0)" ends up as "GC1211_R6",
            ' so the revision in the set name does not always match the revision in the menu text.
            Case "GC1211 (R6.0)", _
            "GC1212 (R4.0)", _
            "GC1213 (R2.0)"

                frmMain.Parameter_set = "GC1211_R6"
                frmMain.Device_Series = 1000
                Me.Close()

            Case "GC1111 (R1.0)"

                frmMain.Parameter_set = "GC1111_R1"
                frmMain.Device_Series = 1000
                Me.Close()

            ' GC1112 (R1.0) is matched with GC1111 (R2.0) and gets "GC1111_R2".
            Case "GC1111 (R2.0)", _
            "GC1112 (R1.0)"

                frmMain.Parameter_set = "GC1111_R2"
                frmMain.Device_Series = 1000
                Me.Close()

            ' Three models again share one set. "GC1213 (R3.0)" gives "GC1211_R7".
            Case "GC1211 (R7.0)", _
            "GC1212 (R5.0)", _
            "GC1213 (R3.0)"

                frmMain.Parameter_set = "GC1211_R7"
                frmMain.Device_Series = 1000
                Me.Close()

            Case "GC1211 (R8.0)"

                frmMain.Parameter_set = "GC1211_R8"
                frmMain.Device_Series = 1000
                Me.Close()


            ' SGC110 (R1.0) reuses "GC500_R3", while SGC110 R2.0 and R3.0 have sets of their own.
            Case "SGC110 (R1.0)"

                frmMain.Parameter_set = "GC500_R3"
                frmMain.Device_Series = 1000
                Me.Close()


            Case "SGC110 (R2.0)"

                frmMain.Parameter_set = "SGC110_R2"
                frmMain.Device_Series = 1000
                Me.Close()

            Case "SGC110 (R3.0)"

                frmMain.Parameter_set = "SGC110_R3"
                frmMain.Device_Series = 1000
                Me.Close()


            ' SGC120 (R1.0) reuses "GC1100_R6". SGC121 below reuses "GC1200_R6" for R1.0 and the
            ' SGC120 sets for R2.0 and R3.0. For example, "SGC121 (R3.0)" gives "SGC120_R3".
            Case "SGC120 (R1.0)"

                frmMain.Parameter_set = "GC1100_R6"
                frmMain.Device_Series = 1000
                Me.Close()


            Case "SGC120 (R2.0)"

                frmMain.Parameter_set = "SGC120_R2"
                frmMain.Device_Series = 1000
                Me.Close()


            Case "SGC120 (R3.0)"

                frmMain.Parameter_set = "SGC120_R3"
                frmMain.Device_Series = 1000
                Me.Close()


            Case "SGC121 (R1.0)"

                frmMain.Parameter_set = "GC1200_R6"
                frmMain.Device_Series = 1000
                Me.Close()


            Case "SGC121 (R2.0)"

                frmMain.Parameter_set = "SGC120_R2"
                frmMain.Device_Series = 1000
                Me.Close()


            Case "SGC121 (R3.0)"

                frmMain.Parameter_set = "SGC120_R3"
                frmMain.Device_Series = 1000
                Me.Close()


            ' From here on, every direct mapping sets Device_Series to 2000. The SGC410/420/421
            ' family shares the "SGC421_R2" and "SGC421_R3" sets. "SGC410 (R2.0)" and "SGC410
            ' (R3.0)" both give "SGC421_R3".
            Case "SGC410 (R1.0)"

                frmMain.Parameter_set = "SGC421_R2"
                frmMain.Device_Series = 2000
                Me.Close()


            Case "SGC410 (R2.0)"

                frmMain.Parameter_set = "SGC421_R3"
                frmMain.Device_Series = 2000
                Me.Close()


            Case "SGC410 (R3.0)"

                frmMain.Parameter_set = "SGC421_R3"
                frmMain.Device_Series = 2000
                Me.Close()


            ' R1.0 of SGC420 and SGC421 reuses the GC2 family set "GC2X_R4", which GC2100 (R5.0)
            ' and GC2200 (R4.0) also use.
            Case "SGC420 (R1.0)"

                frmMain.Parameter_set = "GC2X_R4"
                frmMain.Device_Series = 2000
                Me.Close()


            Case "SGC420 (R2.0)"

                frmMain.Parameter_set = "SGC421_R2"
                frmMain.Device_Series = 2000
                Me.Close()


            Case "SGC420 (R3.0)"

                frmMain.Parameter_set = "SGC421_R3"
                frmMain.Device_Series = 2000
                Me.Close()


            Case "SGC421 (R1.0)"

                frmMain.Parameter_set = "GC2X_R4"
                frmMain.Device_Series = 2000
                Me.Close()


            Case "SGC421 (R2.0)"

                frmMain.Parameter_set = "SGC421_R2"
                frmMain.Device_Series = 2000
                Me.Close()


            Case "SGC421 (R3.0)"

                frmMain.Parameter_set = "SGC421_R3"
                frmMain.Device_Series = 2000
                Me.Close()

            ' Early GC2100/GC2111/GC2112 releases keep numeric strings ("20", "21", "23"). Later
            ' ones use named sets shared between GC2111 and GC2112.
            Case "GC2100 (R1.0)"

                frmMain.Parameter_set = "20"
                frmMain.Device_Series = 2000
                Me.Close()

            Case "GC2111 (R1.0)"

                frmMain.Parameter_set = "21"
                frmMain.Device_Series = 2000
                Me.Close()

            Case "GC2111 (R2.0)"

                frmMain.Parameter_set = "GC2111_R2"
                frmMain.Device_Series = 2000
                Me.Close()

            ' GC2111 and GC2112 share a set per revision. For example, "GC2112 (R3.0)" gives
            ' "GC2111_R3" with Device_Series 2000.
            Case "GC2111 (R3.0)", _
            "GC2112 (R3.0)"

                frmMain.Parameter_set = "GC2111_R3"
                frmMain.Device_Series = 2000
                Me.Close()

            Case "GC2111 (R4.0)", _
            "GC2112 (R4.0)"

                frmMain.Parameter_set = "GC2111_R4"
                frmMain.Device_Series = 2000
                Me.Close()

            Case "GC2111 (R5.0)", _
            "GC2112 (R5.0)"

                ' ShowDialog blocks until frmPassword closes. The text box is cleared whatever the
                ' outcome, so the next time the dialog opens it starts empty. Nothing is set
                ' unless PasswordRight is True.
                frmPassword.ShowDialog()
                frmPassword.txPassword.Clear()
                ' On a wrong or cancelled password, Parameter_set stays "0", Device_Series keeps
                ' its earlier value, and this form stays open for another choice.
                If frmPassword.PasswordRight Then
                    frmMain.Parameter_set = "GC2111_R5"
                    frmMain.Device_Series = 2000
                    Me.Close()
                End If
            ' Same password gate as R5.0, mapping both GC2111 and GC2112 R6.0 to "GC2111_R6".
            Case "GC2111 (R6.0)", _
            "GC2112 (R6.0)"

                frmPassword.ShowDialog()
                frmPassword.txPassword.Clear()
                If frmPassword.PasswordRight Then
                    frmMain.Parameter_set = "GC2111_R6"
                    frmMain.Device_Series = 2000
                    Me.Close()
                End If

            ' GC2113 (R1.0) is gated the same way, and only a correct password leads to
            ' "GC2113_R1".
            Case "GC2113 (R1.0)"
                frmPassword.ShowDialog()
                frmPassword.txPassword.Clear()
                If frmPassword.PasswordRight Then
                    frmMain.Parameter_set = "GC2113_R1"
                    frmMain.Device_Series = 2000
                    Me.Close()
                End If
            ' Both R40.0 texts map to "GC2112_R40", also behind the password dialog.
            Case "GC2112 (R40.0)", "GC2111 (R40.0)"
                frmPassword.ShowDialog()
                frmPassword.txPassword.Clear()
                If frmPassword.PasswordRight Then
                    frmMain.Parameter_set = "GC2112_R40"
                    frmMain.Device_Series = 2000
                    Me.Close()
                End If

            Case "GC2112 (R1.0)"

                frmMain.Parameter_set = "23"
                frmMain.Device_Series = 2000
                Me.Close()


            ' Eight GC2 family models at their first shared revision get "GC2X_R1". GC2100 enters
            ' this group at R2.0 because its R1.0 has its own numeric set.
            Case "GC2100 (R2.0)", _
            "GC2200 (R1.0)", _
            "GC2300 (R1.0)", _
            "GC2400 (R1.0)", _
            "GC2500 (R1.0)", _
            "GC2599 (R1.0)", _
            "GC2600 (R1.0)", _
            "GC2699 (R1.0)"
                frmMain.Parameter_set = "GC2X_R1"
                frmMain.Device_Series = 2000
                f_first_open = False
                Me.Close()

            ' Second shared GC2 revision. GC2399 (R1.0) joins at this level, and GC2100 is one
            ' step ahead again (R3.0 here).
            Case "GC2399 (R1.0)", _
            "GC2100 (R3.0)", _
            "GC2200 (R2.0)", _
            "GC2300 (R2.0)", _
            "GC2400 (R2.0)", _
            "GC2500 (R2.0)", _
            "GC2599 (R2.0)", _
            "GC2600 (R2.0)", _
            "GC2699 (R2.0)"

                frmMain.Parameter_set = "GC2X_R2"
                frmMain.Device_Series = 2000
                Me.Close()

            ' Third shared GC2 revision, with GC2100 at R4.0. GC2399 has no entry at this level.
            Case "GC2100 (R4.0)", _
            "GC2200 (R3.0)", _
            "GC2300 (R3.0)", _
            "GC2400 (R3.0)", _
            "GC2500 (R3.0)", _
            "GC2599 (R3.0)", _
            "GC2600 (R3.0)", _
            "GC2699 (R3.0)"

                frmMain.Parameter_set = "GC2X_R3"
                frmMain.Device_Series = 2000
                Me.Close()

            ' GC2100 (R5.0) and GC2200 (R4.0) are listed as separate Cases but get the same
            ' "GC2X_R4" set.
            Case "GC2100 (R5.0)"


                frmMain.Parameter_set = "GC2X_R4"
                frmMain.Device_Series = 2000
                Me.Close()


            Case "GC2200 (R4.0)"

                frmMain.Parameter_set = "GC2X_R4"
                frmMain.Device_Series = 2000
                Me.Close()


            ' AT1000 does not set Device_Series. Control passes to a separate ATS form instead of
            ' continuing in frmMain.
            Case "AT1000 (R1.0)"

                ' Sets the status text again to the same literal, which is what the ATS form
                ' receives as its constructor argument.
                frmMain.tsslVersion.Text = "AT1000 (R1.0)"
                frmMain.Parameter_set = "AT1000_R1"
                ' The polling timer is stopped before frmMain is hidden, so it does not keep
                ' running while another window is in use.
                frmMain.PollingTimer.Stop()
                Dim frm As New ATS.UI.MainForm(frmMain.tsslVersion.Text)
                frm.Show()
                Me.Close()
                ' frmMain is hidden, not closed, after this form closes, so it stays alive while
                ' the ATS form is shown.
                frmMain.Hide()

            ' GC901 and the GC12xx entries below all follow one pattern: stop polling, pass a text
            ' key to SmartConnect.CallingClass.CallingFunction, close this form, hide frmMain.
            ' None of them sets Parameter_set, so it stays "0".
            Case "GC901 (R1.0)"
                frmMain.PollingTimer.Stop()
                ' A new CallingClass is created on each click. The first argument is a plain
                ' string naming the model group, and the second is passed as Nothing.
                Dim CallingRequest As New SmartConnect.CallingClass
                CallingRequest.CallingFunction("GC901", Nothing)
                Me.Close()
                frmMain.Hide()

            ' Three menu texts share one call key "GC1201/02/03". The key string differs from the
            ' menu text, so editing one side does not update the other.
            Case "GC1201 (R1 - R3)", "GC1202 (R1 - R7)", "GC1203 (R1.0)"

                frmMain.PollingTimer.Stop()
                Dim CallingRequest As New SmartConnect.CallingClass
                CallingRequest.CallingFunction("GC1201/02/03", Nothing)
                Me.Close()
                frmMain.Hide()

            ' The later GC1201/02/03 revisions pass a longer key that spells out each model and
            ' revision.
            Case "GC1201 (R4.0)", "GC1202 (R8.0)", "GC1203 (R2.0)"

                frmMain.PollingTimer.Stop()
                Dim CallingRequest As New SmartConnect.CallingClass
                CallingRequest.CallingFunction("GC1201 (R4.0)/GC1202 (R8.0)/GC1203 (R2.0)", Nothing)
                Me.Close()
                frmMain.Hide()

            ' GC1211 R1–R4 and GC1212 R1–R2 share the key "GC1211/12".
            Case "GC1211 (R1 - R4)", "GC1212 (R1 - R2)"

                frmMain.PollingTimer.Stop()
                Dim CallingRequest As New SmartConnect.CallingClass
                CallingRequest.CallingFunction("GC1211/12", Nothing)
                Me.Close()
                frmMain.Hide()

            ' Here the key is the menu text itself, "GC1211 (R5.0)".
            Case "GC1211 (R5.0)"

                frmMain.PollingTimer.Stop()
                Dim CallingRequest As New SmartConnect.CallingClass
                CallingRequest.CallingFunction("GC1211 (R5.0)", Nothing)
                Me.Close()
                frmMain.Hide()

            ' Same hand-off pattern as above, with the key equal to the menu text "GC1212 (R3.0)".
            Case "GC1212 (R3.0)"

                frmMain.PollingTimer.Stop()
                Dim CallingRequest As New SmartConnect.CallingClass
                CallingRequest.CallingFunction("GC1212 (R3.0)", Nothing)

                Me.Close()
                frmMain.Hide()


        End Select
    End Sub

End Class
