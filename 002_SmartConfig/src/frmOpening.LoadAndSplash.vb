' Prunes the device-series menus down to a configured device list and shows a timed splash before
' the opening form appears. On load, the form labels itself with the product name. Unless the
' device setting is "ALL", it removes menu leaves that are not listed and any menus that end up
' empty, then prefixes the remaining entries' text. When first shown, it hides itself while the
' main form builds its panels. A background thread advances a modal splash and then closes it;
' only after that does the form reappear, enable the existing-config button and show the assembly
' version.
Imports System.Threading
Imports System.Reflection
Partial Public Class frmOpening
    Inherits System.Windows.Forms.Form

    Private Sub frmOpening_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Label1.Text = frmMain.ProductProperties.ApplicationName
        Dim AllowedDevices As String = "ALL"
        AllowedDevices = frmMain.ProductProperties.Devices 'maybe at somepoint these setting will be added via the config.ini
        Dim PrefixDevices As String = frmMain.ProductProperties.DevicesPrefix
        ' "ALL" matches in any case. Any other value is split on commas and compared exactly with
        ' leaf text, so "A1, B2" yields " B2" with a leading space.
        If Not AllowedDevices.ToUpper = "ALL" Then
            Dim AllowedDevicesArr() As String = AllowedDevices.Split(",")
            If AllowedDevicesArr.Count > 0 Then
                ' Each series is passed as its own parent, so an emptied series is not detached
                ' inside RemoveItems; the checks below drop empty series from ms1xSeries instead.
                RemoveItems(ATSeriesToolStripMenuItem, ATSeriesToolStripMenuItem, AllowedDevicesArr)
                RemoveItems(EGSeriesToolStripMenuItem, EGSeriesToolStripMenuItem, AllowedDevicesArr)
                RemoveItems(GCSeriesToolStripMenuItem, GCSeriesToolStripMenuItem, AllowedDevicesArr)
                RemoveItems(GC1XSeriesToolStripMenuItem, GC1XSeriesToolStripMenuItem, AllowedDevicesArr)
                RemoveItems(GC2XSeriesToolStripMenuItem, GC2XSeriesToolStripMenuItem, AllowedDevicesArr)
                RemoveItems(LTSeriesToolStripMenuItem, LTSeriesToolStripMenuItem, AllowedDevicesArr)
                If ATSeriesToolStripMenuItem.DropDownItems Is Nothing Or ATSeriesToolStripMenuItem.DropDownItems.Count = 0 Then
                    ms1xSeries.Items.Remove(ATSeriesToolStripMenuItem)
                End If
                If EGSeriesToolStripMenuItem.DropDownItems Is Nothing Or EGSeriesToolStripMenuItem.DropDownItems.Count = 0 Then
                    ms1xSeries.Items.Remove(EGSeriesToolStripMenuItem)
                End If
                If GCSeriesToolStripMenuItem.DropDownItems Is Nothing Or GCSeriesToolStripMenuItem.DropDownItems.Count = 0 Then
                    ms1xSeries.Items.Remove(GCSeriesToolStripMenuItem)
                End If
                If GC1XSeriesToolStripMenuItem.DropDownItems Is Nothing Or GC1XSeriesToolStripMenuItem.DropDownItems.Count = 0 Then
                    ms1xSeries.Items.Remove(GC1XSeriesToolStripMenuItem)
                End If
                If GC2XSeriesToolStripMenuItem.DropDownItems Is Nothing Or GC2XSeriesToolStripMenuItem.DropDownItems.Count = 0 Then
                    ms1xSeries.Items.Remove(GC2XSeriesToolStripMenuItem)
                End If
                If LTSeriesToolStripMenuItem.DropDownItems Is Nothing Or LTSeriesToolStripMenuItem.DropDownItems.Count = 0 Then
                    ms1xSeries.Items.Remove(LTSeriesToolStripMenuItem)
                End If
                ' Prefixing runs only after pruning, so the device list is matched against
                ' unprefixed text. The DirectCast requires every top-level item to be a
                ' ToolStripMenuItem.
                For i As Integer = ms1xSeries.Items.Count - 1 To 0 Step -1
                    Dim itemSelected As ToolStripMenuItem = DirectCast(ms1xSeries.Items.Item(i), ToolStripMenuItem)
                    AddDevicePrefix(itemSelected, PrefixDevices)
                Next

            End If
        End If
        ' The wait cursor stays until Shown restores it after the splash closes.
        Me.Cursor = Cursors.WaitCursor
    End Sub

    ''' <summary>
    ''' Walks from the last index down so that removals do not shift items not yet visited. Submenus
    ''' are handled first, so a submenu emptied by pruning is removed from its parent. For example,
    ''' with leaves X and Y and the list {"Y"}, X is removed and the submenu stays.
    ''' </summary>
    Private Sub RemoveItems(ByRef menuItem As ToolStripMenuItem, ByRef parentMenuItem As ToolStripMenuItem, ByVal ListIfDevices As String())
        For i As Integer = menuItem.DropDownItems.Count - 1 To 0 Step -1
            Dim _item As ToolStripMenuItem = DirectCast(menuItem.DropDownItems.Item(i), ToolStripMenuItem)
            If _item.HasDropDownItems Then
                RemoveItems(_item, menuItem, ListIfDevices)
            Else
                If Not ListIfDevices.Contains(_item.ToString) Then
                    Try
                        menuItem.DropDownItems.Remove(_item)
                    Catch ex As Exception
                    End Try
                End If
            End If
        Next
        If menuItem.DropDownItems Is Nothing Or menuItem.DropDownItems.Count = 0 Then
            parentMenuItem.DropDownItems.Remove(menuItem)
        End If

    End Sub
    ''' <summary>
    ''' Prefixes every leaf and every menu that has children, including the one passed in. With
    ''' prefix "P-", series "S" holding leaf "D" becomes "P-S" with "P-D".
    ''' </summary>
    Private Sub AddDevicePrefix(ByRef menuItem As ToolStripMenuItem, ByVal prefix As String)
        For i As Integer = menuItem.DropDownItems.Count - 1 To 0 Step -1
            Dim _item As ToolStripMenuItem = DirectCast(menuItem.DropDownItems.Item(i), ToolStripMenuItem)
            If _item.HasDropDownItems Then
                AddDevicePrefix(_item, prefix)
            Else
                _item.Text = prefix & _item.Text
            End If
        Next
        menuItem.Text = prefix & menuItem.Text
    End Sub



    Private Sub frmOpening_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        ' .NET raises Shown once; mono raises it again on the Me.Show() below, which would place
        ' the panels (and raise their Load) a second time.
        Static shownOnce As Boolean
        If shownOnce Then Return
        shownOnce = True

        ' The form stays hidden while the panels are built and the splash runs.
        Me.Hide()
        frmMain.Initialise_Forms_Panels2()

        Dim Splash = New SplashScreen2()
        ' The worker reports progress 0 to 99, one step every 50 ms, taking about five seconds. It
        ' then posts Close to the splash's own thread, which ends ShowDialog.
        Dim splashThread As New Thread(New ThreadStart(Function()
                                                           For i As Integer = 0 To 99
                                                               Thread.Sleep(50)
                                                               Splash.UpdateProgress(i)
                                                           Next
                                                           Splash.BeginInvoke(New Action(Sub() Splash.Close()))
                                                       End Function))
        ' The worker's first BeginInvoke comes 50 ms after it starts; its window must exist by then
        ' (mono may not have made it yet), so the handle is made here.
        Dim splashHandle As IntPtr = Splash.Handle
        splashThread.Start()

        ' This blocks until the worker closes the splash, so the button and the reshow wait for
        ' the progress to finish.
        Splash.ShowDialog()
        btExistingConfig.Enabled = True

        Me.Show()


        lblVersionInfo.Text = "Version:" & Assembly.GetExecutingAssembly().GetName().Version.ToString()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Shows the default splash instance modally, then closes this form once the splash returns.
    ''' Any exception instead ends the calling thread's message loop.
    ''' </summary>
    Private Sub ThreadTask()
        Try
            'Show Splash Screen that stays open until the method frmOpening.CloseForm() is called
            SplashScreen2.ShowDialog()
            ' Close Splash Screen on return from ShowDialog
            CloseForm()
        Catch ex As Exception
            Application.ExitThread()

        End Try
    End Sub

    ''' <summary>
    ''' Invoke runs Close on this form's thread and waits for it to finish before the splash is
    ''' hidden.
    ''' </summary>
    Function CloseForm()
        Me.Invoke(New MethodInvoker(Sub()
                                        Me.Close()
                                    End Sub))
        SplashScreen2.Hide()
        Return 1
    End Function

    ''' <summary>
    ''' Owner-draw handler that paints the background and text, then repaints a selected row in
    ''' Gainsboro with DarkSlateGray text. A negative index, as raised for an empty list, draws
    ''' nothing.
    ''' </summary>
    Private Sub lbNewProdSelect_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs)
        Dim myList As ListBox = TryCast(sender, ListBox)
        If e.Index < 0 Then Return
        Dim item As String = myList.Items(e.Index).ToString()
        Dim font As Font = myList.Font
        Using backBrush As New SolidBrush(myList.BackColor), textBrush As New SolidBrush(Color.Black)
            e.Graphics.FillRectangle(backBrush, e.Bounds)
            e.Graphics.DrawString(myList.Items(e.Index).ToString(), e.Font, textBrush, New Point(e.Bounds.X, e.Bounds.Y))
        End Using
        If (e.State And DrawItemState.Selected) = DrawItemState.Selected Then
            e.Graphics.FillRectangle(Brushes.Gainsboro, e.Bounds)
            e.Graphics.DrawString(item, font, Brushes.DarkSlateGray, New Point(e.Bounds.X, e.Bounds.Y))
        End If
    End Sub
    Private Sub btnCloseApplication_Click(sender As System.Object, e As System.EventArgs) Handles btnCloseApplication.Click
        Try
            ' ExitThread ends the message loop of the thread that calls it, which here is the UI
            ' thread.
            Application.ExitThread()
        Catch ex As Exception
            Application.ExitThread()
        End Try
    End Sub
End Class
