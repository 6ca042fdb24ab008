<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' One test for each job, through the forms as the program joins them. Needs a DISPLAY.
''' </summary>
Public Class FormTests

    ''' <summary>
    ''' Polls the condition for up to five seconds, then returns one final check, so callers can
    ''' assert on the result.
    ''' </summary>
    Private Shared Function WaitFor(ByVal condition As Func(Of Boolean)) As Boolean
        Dim watch As Stopwatch = Stopwatch.StartNew()
        While Not condition() AndAlso watch.ElapsedMilliseconds < 5000
            ' The tests run on the UI thread, so timers, menus and events only fire while messages
            ' are pumped here.
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        Return condition()
    End Function

    ''' <summary>
    ''' The setting is written before the form is built so that the form reads the chosen position;
    ''' DoEvents lets loading finish.
    ''' </summary>
    Private Shared Function OpenForm1(ByVal startPosition As String) As Form1
        My.Settings.StartPosition = startPosition
        Dim form As New Form1()
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    <Fact>
    Public Sub Start_PlacesForm1AsTheSettingSaysAndIsReady()
        My.Settings.StartPosition = "BottomLeft"
        Dim flags As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        ' Builds the main form the way application startup does, without entering the message
        ' loop, and then reads it back from MainForm.
        GetType(My.MyApplication).GetMethod("OnCreateMainForm", flags).Invoke(My.Application, Nothing)
        Using form As Form1 = CType(GetType(My.MyApplication).GetProperty("MainForm", flags).GetValue(My.Application), Form1)
            form.Show()
            ' Expects the left edge, with the bottom of the form on the bottom of the working
            ' area.
            Assert.Equal(New Point(0, Screen.PrimaryScreen.WorkingArea.Height - form.Height), form.Location)
            Assert.Equal("Ready for action", form.ToolStripStatusLabel1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub TypingHex_FollowsInPreviewAndRgbWithStatus()
        Using form As Form1 = OpenForm1("Top Left")
            ' Setting Text raises TextChanged at once, so the checks can follow directly: 1E, 90
            ' and FF are 30, 144 and 255.
            form.hextxt.Text = "#1E90FF"
            Assert.Equal(Color.FromArgb(30, 144, 255).ToArgb(), form.Panel1.BackColor.ToArgb())
            Assert.Equal({"30", "144", "255"}, {form.redtxt.Text, form.greentxt.Text, form.bluetxt.Text})
            Assert.Equal("Hex color selected", form.ToolStripStatusLabel1.Text)
            ' Four digits fail the length rule and the next value lacks a #; red still reads "30",
            ' so invalid input leaves the last good colour in place.
            form.hextxt.Text = "#1E90"
            Assert.Equal("Hex color not valid", form.ToolStripStatusLabel1.Text)
            form.hextxt.Text = "1E90FF"
            Assert.Equal("Hex color should start with #", form.ToolStripStatusLabel1.Text)
            Assert.Equal("30", form.redtxt.Text)
        End Using
    End Sub

    <Fact>
    Public Sub PickFromScreen_ButtonStartsF6StopsAndCopiesHex()
        Using target As New Form(), form As Form1 = OpenForm1("Top Left")
            target.StartPosition = FormStartPosition.Manual
            ' The cursor at (700, 400) lands in the middle of this window, whose colour 18, 52, 86
            ' is #123456 in hex.
            target.Bounds = New Rectangle(600, 300, 200, 200)
            target.BackColor = Color.FromArgb(18, 52, 86)
            target.Show()
            Cursor.Position = New Point(700, 400)
            ' The clipboard is cleared so that the later check proves the hex is copied when
            ' picking stops.
            Clipboard.Clear()

            form.startpick.PerformClick()
            Assert.Equal("Picker started", form.ToolStripStatusLabel1.Text)
            Assert.True(form.TopMost)
            ' The picker reads the screen on timer ticks, so the result only appears after
            ' messages are pumped.
            Assert.True(WaitFor(Function() form.hextxt.Text = "#123456"))
            Assert.Equal({"18", "52", "86"}, {form.redtxt.Text, form.greentxt.Text, form.bluetxt.Text})

            ' Calls the protected OnKeyDown through reflection, which sends F6 without real
            ' keyboard input.
            GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form, {New KeyEventArgs(Keys.F6)})
            Assert.Equal("Picker stopped", form.ToolStripStatusLabel1.Text)
            Assert.Equal("Pick Color (F6)", form.startpick.Text)
            Assert.False(form.TopMost)
            Assert.Equal("#123456", Clipboard.GetText())

            ' Each tick releases its bitmap and graphics: 3000 ticks held about 5 MB when they did not.
            Dim tick As Reflection.MethodInfo = GetType(Form1).GetMethod("Picker_Tick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            ' Calls Picker_Tick directly 3000 times and allows at most 2,000,000 bytes of
            ' working-set growth.
            Dim own As Process = Process.GetCurrentProcess()
            Dim before As Long = own.WorkingSet64
            For i As Integer = 1 To 3000
                tick.Invoke(form, {Nothing, EventArgs.Empty})
            Next
            ' Process caches WorkingSet64 after the first read, so Refresh is needed to get a new
            ' figure.
            own.Refresh()
            Assert.InRange(own.WorkingSet64 - before, Long.MinValue, 2000000L)
        End Using
    End Sub

    <Fact>
    Public Sub Palette_ChoosingASwatchFillsTheBoxesAndClipboard()
        Using form As Form1 = OpenForm1("Top Left")
            ' PerformClick runs OnClick, which drops the palette down under the button.
            form.MbColorPickerButton1.PerformClick()
            Dim palette As ContextMenuStrip = form.MbColorPickerButton1.ContextMenuStrip
            Assert.True(WaitFor(Function() palette.Visible))
            ' Items are named by Color.Name, so "Orange" is found by its text; it is #FFA500, that
            ' is 255, 165, 0.
            Dim swatch As ToolStripItem = palette.Items.Cast(Of ToolStripItem)().First(Function(item) item.Text = "Orange")
            swatch.PerformClick()
            Assert.Equal("#FFA500", form.hextxt.Text)
            Assert.Equal({"255", "165", "0"}, {form.redtxt.Text, form.greentxt.Text, form.bluetxt.Text})
            Assert.Equal(Color.Orange.ToArgb(), form.Panel1.BackColor.ToArgb())
            Assert.Equal("Color selected", form.ToolStripStatusLabel1.Text)
            Assert.Equal("#FFA500", Clipboard.GetText())
        End Using
    End Sub

    <Fact>
    Public Sub TextOverlay_NoneWhiteBlack()
        Using form As Form1 = OpenForm1("Top Left")
            ' Setting Checked raises CheckedChanged, which sets the overlay text, its colour and
            ' the status line.
            form.RadioWhite.Checked = True
            Assert.Equal({"White", "Text set to White"}, {form.Label7.Text, form.ToolStripStatusLabel1.Text})
            Assert.Equal(Color.White, form.Label7.ForeColor)
            form.RadioBlack.Checked = True
            Assert.Equal({"Black", "Text set to Black"}, {form.Label7.Text, form.ToolStripStatusLabel1.Text})
            Assert.Equal(Color.Black, form.Label7.ForeColor)
            form.RadioNone.Checked = True
            ' None clears the text, and its colour is not checked.
            Assert.Equal({"", "Text set to none"}, {form.Label7.Text, form.ToolStripStatusLabel1.Text})
        End Using
    End Sub

    <Fact>
    Public Sub Settings_SelectsTheSavedPositionAndStoresTheChosenOne()
        ' The dialog selects the item that matches the saved position, and a new selection is
        ' written to the setting at once.
        My.Settings.StartPosition = "Middle Right"
        Using dialog As New Settings()
            dialog.Show()
            Assert.Equal("Middle Right", dialog.settings_startuppos.SelectedItem)
            dialog.settings_startuppos.SelectedItem = "Top Center"
            Assert.Equal("Top Center", My.Settings.StartPosition)
        End Using
        ' The default has no space, matches no item and leaves nothing selected.
        My.Settings.StartPosition = "BottomLeft"
        Using dialog As New Settings()
            dialog.Show()
            ' Nothing is selected, and the unmatched value is left untouched.
            Assert.Equal(-1, dialog.settings_startuppos.SelectedIndex)
            Assert.Equal("BottomLeft", My.Settings.StartPosition)
        End Using
    End Sub

    <Fact>
    Public Sub About_IsFilledFromTheAssembly()
        My.Settings.StartPosition = "Top Right"
        Using box As New About()
            box.Show()
            Assert.Equal(My.Application.Info.ProductName, box.LabelProductName.Text)
            Assert.Equal("Version " & My.Application.Info.Version.ToString(), box.LabelVersion.Text)
            Assert.Equal(My.Application.Info.Description, box.TextBoxDescription.Text)
            Assert.StartsWith("About ", box.Text)
            ' "Top Right" puts the box flush against the right edge at the top of the working
            ' area.
            Assert.Equal(New Point(Screen.PrimaryScreen.WorkingArea.Width - box.Width, 0), box.Location)
        End Using
    End Sub

    <Fact>
    Public Sub MenuAndTrayItems_ReachTheirHandlers()
        Using form As Form1 = OpenForm1("Top Left")
            ' Each dialog is closed as soon as it is up, so ShowDialog returns.
            Dim shown As New List(Of String)
            ' This timer ticks on the UI thread inside the modal loop of ShowDialog, so it can
            ' record and close each dialog.
            Using closer As New Timer() With {.Interval = 50}
                AddHandler closer.Tick, Sub()
                                            For Each dialog As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                                                shown.Add(dialog.Name)
                                                dialog.Close()
                                            Next
                                        End Sub
                closer.Start()
                ' Each dialog can be reached from both the main menu and the tray menu, and the
                ' expected list follows this order of clicks.
                form.SettingsToolStripMenuItem.PerformClick()
                form.SettingsToolStripMenuItem1.PerformClick()
                form.AboutToolStripMenuItem1.PerformClick()
                form.AboutToolStripMenuItem.PerformClick()
            End Using
            Assert.Equal({"Settings", "Settings", "About", "About"}, shown)

            ' The form is minimised and hidden, so Show must both make it visible and restore it
            ' to Normal.
            form.WindowState = FormWindowState.Minimized
            form.Hide()
            form.ShowToolStripMenuItem.PerformClick()
            Assert.True(form.Visible)
            Assert.Equal(FormWindowState.Normal, form.WindowState)
        End Using
        ' Each exit item closes its form, so every item gets a fresh form, and the tray icon must
        ' be hidden afterwards.
        For Each exitItem As Func(Of Form1, ToolStripItem) In {Function(f As Form1) f.ExitToolStripMenuItem, Function(f As Form1) f.ExitToolStripMenuItem1}
            Using form As Form1 = OpenForm1("Top Left")
                exitItem(form).PerformClick()
                Assert.False(form.NotifyIcon1.Visible)
                Assert.True(WaitFor(Function() Not form.Visible))
            End Using
        Next
    End Sub
End Class
