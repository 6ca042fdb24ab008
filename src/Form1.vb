''' <summary>
''' A screen color picker window that shows one color at a time in a swatch panel, a hex box and
''' three RGB boxes. The Picker timer samples the pixel under the mouse on each tick.
''' StartStopPicker starts and stops that timer, toggled by the start button or F6, and the
''' pickermode flag tracks which state it is in. Writing hextxt raises hextxt_TextChanged, which
''' parses the hex again. As a result, the tick, the color button and typed input all end up
''' updating the same controls and status label. Tray and menu items restore the window, open the
''' About and Settings dialogs, or exit.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' True while the Picker timer runs; only StartStopPicker changes it, keeping timer, button
    ''' caption and TopMost in step.
    ''' </summary>
    Dim pickermode As Boolean = False

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ToolStripStatusLabel1.Text = "Ready for action"
        setup_look_n_feel(Me)
        MbColorPickerButton1.Arrow = 1
    End Sub

    Private Sub Form1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        'Add KeyPreview = True to form properties if no text changed
        GetKeyShortcuts(e)
    End Sub

    Private Sub MbColorPickerButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MbColorPickerButton1.Click
        MbColorPickerButton1.PickedColor = Color.White
    End Sub

    Public Sub MbColorPickerButton1_PickedColorChange(ByVal Color As System.Drawing.Color) Handles MbColorPickerButton1.PickedColorChange
        Panel1.BackColor = MbColorPickerButton1.PickedColor

        ' Setting hextxt raises TextChanged, which recomputes the RGB boxes and status from the
        ' hex, so the status is set again at the end of this handler to win.
        hextxt.Text = CBClass.RGB2HTMLColor(MbColorPickerButton1.PickedColor.R, MbColorPickerButton1.PickedColor.G, MbColorPickerButton1.PickedColor.B)
        Set_Text_To_ClipBoard(hextxt.Text)
        redtxt.Text = MbColorPickerButton1.PickedColor.R.ToString
        greentxt.Text = MbColorPickerButton1.PickedColor.G.ToString
        bluetxt.Text = MbColorPickerButton1.PickedColor.B.ToString
        ToolStripStatusLabel1.Text = "Color selected"
    End Sub

    Sub GetKeyShortcuts(ByVal e As KeyEventArgs)
        ' Only F6 is handled; every other key passes through untouched.
        If e.KeyCode = Keys.F6 Then
            StartStopPicker()
        End If
    End Sub

    Private Sub hextxt_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles hextxt.KeyUp
    End Sub


    Private Sub hextxt_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hextxt.TextChanged
        ' TextChanged fires on each keystroke, so partial input such as "#12" fails vldRegex and
        ' only reports invalid; FromHtml is reached only for text that passes.
        If vldRegex(hextxt.Text) Then
            Panel1.BackColor = ColorTranslator.FromHtml(hextxt.Text)

            redtxt.Text = Panel1.BackColor.R.ToString
            greentxt.Text = Panel1.BackColor.G.ToString
            bluetxt.Text = Panel1.BackColor.B.ToString
            ToolStripStatusLabel1.Text = "Hex color selected"
        Else
            ToolStripStatusLabel1.Text = "Hex color not valid"
        End If
        ' This check runs last, so a missing "#" message replaces whichever status the validation
        ' branch just wrote.
        If hextxt.Text.StartsWith("#") Then
        Else
            ToolStripStatusLabel1.Text = "Hex color should start with #"
        End If
    End Sub
    Public Sub startpick_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles startpick.Click
        StartStopPicker()

    End Sub

    Public Sub StartStopPicker()
        If pickermode = False Then
            Picker.Start()
            startpick.Text = "Stop Pick (F6)"
            pickermode = True
            ' Keeps the window above others while the mouse roams elsewhere to sample.
            Me.TopMost = True
            ToolStripStatusLabel1.Text = "Picker started"
        Else
            Picker.Stop()
            startpick.Text = "Pick Color (F6)"
            ' On stop, the last sampled hex is copied only if it still validates, so text edited
            ' into something invalid is not copied.
            If vldRegex(hextxt.Text) Then
                Set_Text_To_ClipBoard(hextxt.Text)
            End If

            pickermode = False
            Me.TopMost = False
            ToolStripStatusLabel1.Text = "Picker stopped"
        End If
    End Sub

    Private Sub Picker_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Picker.Tick

        ' A 1x1 bitmap receives a one-pixel CopyFromScreen at the cursor's screen position, so
        ' pixel (0,0) is the color under the mouse.
        Dim mybmp As Bitmap
        mybmp = New Bitmap(1, 1)

        Dim myGraph As Graphics
        myGraph = Graphics.FromImage(mybmp)
        myGraph.CopyFromScreen(MousePosition, New Point(0, 0), mybmp.Size)

        Dim mycolor As Color = mybmp.GetPixel(0, 0)
        ' Both GDI objects are disposed each tick because the timer allocates them repeatedly
        ' while picking.
        myGraph.Dispose()
        mybmp.Dispose()
        Panel1.BackColor = mycolor
        redtxt.Text = mycolor.R.ToString
        greentxt.Text = mycolor.G.ToString
        bluetxt.Text = mycolor.B.ToString
        ' This assignment re-enters hextxt_TextChanged, which reparses the hex and shows "Hex
        ' color selected" on every tick.
        hextxt.Text = RGB2HTMLColor(mycolor.R, mycolor.G, mycolor.B)

    End Sub

    Private Sub Generaltimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Generaltimer.Tick

    End Sub

    Private Sub RadioNone_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioNone.CheckedChanged
        ' CheckedChanged fires for the button being unchecked as well, so each handler acts only
        ' when its own button becomes checked; choosing none clears the text but keeps the last
        ' ForeColor.
        If RadioNone.Checked = True Then
            Label7.Text = ""
            ToolStripStatusLabel1.Text = "Text set to none"
        End If
    End Sub

    Private Sub RadioWhite_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioWhite.CheckedChanged
        If RadioWhite.Checked = True Then
            Label7.ForeColor = Color.White
            Label7.Text = "White"
            ToolStripStatusLabel1.Text = "Text set to White"
        End If
    End Sub

    Private Sub RadioBlack_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioBlack.CheckedChanged
        If RadioBlack.Checked = True Then
            Label7.ForeColor = Color.Black
            Label7.Text = "Black"
            ToolStripStatusLabel1.Text = "Text set to Black"
        End If
    End Sub


    'Notification menu start
    Private Sub ShowToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShowToolStripMenuItem.Click
        ' Show alone does not undo a minimize, so the state is reset to Normal as well.
        Me.Show()
        Me.WindowState = FormWindowState.Normal
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        About.ShowDialog()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        ' Hiding and disposing the tray icon before exiting removes it at once instead of leaving
        ' a stale icon in the notification area.
        NotifyIcon1.Visible = False
        NotifyIcon1.Dispose()
        Application.Exit()

    End Sub

    Private Sub NotifyIcon1_DoubleClick(sender As Object, e As EventArgs) Handles NotifyIcon1.DoubleClick
        Me.Show()
        Me.WindowState = FormWindowState.Normal
    End Sub

    Private Sub SettingsToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles SettingsToolStripMenuItem1.Click
        Settings.ShowDialog()
    End Sub

    Private Sub ExitToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem1.Click
        ' Mirrors the other exit handler for the second menu; both must stay in sync.
        NotifyIcon1.Visible = False
        NotifyIcon1.Dispose()
        Application.Exit()
    End Sub

    Private Sub AboutToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem1.Click
        About.ShowDialog()
    End Sub

    Private Sub SettingsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SettingsToolStripMenuItem.Click
        Settings.ShowDialog()
    End Sub
End Class
