<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.hextxt = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.greentxt = New System.Windows.Forms.TextBox()
        Me.redtxt = New System.Windows.Forms.TextBox()
        Me.bluetxt = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Picker = New System.Windows.Forms.Timer(Me.components)
        Me.startpick = New System.Windows.Forms.Button()
        Me.MbColorPickerButton1 = New MBColorPicker.MBColorPickerButton()
        Me.Generaltimer = New System.Windows.Forms.Timer(Me.components)
        Me.RadioBlack = New System.Windows.Forms.RadioButton()
        Me.RadioWhite = New System.Windows.Forms.RadioButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.RadioNone = New System.Windows.Forms.RadioButton()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.NotifyContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ShowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1.SuspendLayout()
        Me.NotifyContextMenu.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 100)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Preview"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(283, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Hex"
        '
        'hextxt
        '
        Me.hextxt.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.hextxt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.hextxt.Location = New System.Drawing.Point(218, 55)
        Me.hextxt.Name = "hextxt"
        Me.hextxt.Size = New System.Drawing.Size(100, 20)
        Me.hextxt.TabIndex = 3
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Location = New System.Drawing.Point(15, 118)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(100, 100)
        Me.Panel1.TabIndex = 4
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(0, 43)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'greentxt
        '
        Me.greentxt.Location = New System.Drawing.Point(266, 161)
        Me.greentxt.Name = "greentxt"
        Me.greentxt.ReadOnly = True
        Me.greentxt.Size = New System.Drawing.Size(52, 20)
        Me.greentxt.TabIndex = 5
        Me.greentxt.Text = "0"
        Me.greentxt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'redtxt
        '
        Me.redtxt.Location = New System.Drawing.Point(266, 121)
        Me.redtxt.Name = "redtxt"
        Me.redtxt.ReadOnly = True
        Me.redtxt.Size = New System.Drawing.Size(52, 20)
        Me.redtxt.TabIndex = 6
        Me.redtxt.Tag = ""
        Me.redtxt.Text = "0"
        Me.redtxt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'bluetxt
        '
        Me.bluetxt.Location = New System.Drawing.Point(266, 198)
        Me.bluetxt.Name = "bluetxt"
        Me.bluetxt.ReadOnly = True
        Me.bluetxt.Size = New System.Drawing.Size(52, 20)
        Me.bluetxt.TabIndex = 7
        Me.bluetxt.Text = "0"
        Me.bluetxt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(233, 124)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(27, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Red"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(227, 164)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(36, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Green"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(230, 201)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(28, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Blue"
        '
        'Picker
        '
        Me.Picker.Interval = 10
        '
        'startpick
        '
        Me.startpick.Location = New System.Drawing.Point(15, 36)
        Me.startpick.Name = "startpick"
        Me.startpick.Size = New System.Drawing.Size(100, 43)
        Me.startpick.TabIndex = 11
        Me.startpick.Text = "Pick Color (F6)"
        Me.startpick.UseVisualStyleBackColor = True
        '
        'MbColorPickerButton1
        '
        Me.MbColorPickerButton1.Arrow = MBColorPicker.MBColorPickerButton.MB_Arrow.Down_Corner
        Me.MbColorPickerButton1.BackColor = System.Drawing.Color.Transparent
        Me.MbColorPickerButton1.BaseColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.MbColorPickerButton1.BaseStrokeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MbColorPickerButton1.FlatAppearance.BorderSize = 0
        Me.MbColorPickerButton1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.MbColorPickerButton1.GroupPosition = MBColorPicker.MBColorPickerButton.MB_GroupPos.Off
        Me.MbColorPickerButton1.Image = CType(resources.GetObject("MbColorPickerButton1.Image"), System.Drawing.Image)
        Me.MbColorPickerButton1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.MbColorPickerButton1.ImageSize = New System.Drawing.Size(20, 20)
        Me.MbColorPickerButton1.Location = New System.Drawing.Point(125, 36)
        Me.MbColorPickerButton1.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.MbColorPickerButton1.Name = "MbColorPickerButton1"
        Me.MbColorPickerButton1.OnColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(78, Byte), Integer))
        Me.MbColorPickerButton1.OnStrokeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.MbColorPickerButton1.PickedColor = System.Drawing.Color.Black
        Me.MbColorPickerButton1.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MbColorPickerButton1.PressStrokeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MbColorPickerButton1.ShowBase = MBColorPicker.MBColorPickerButton.MB_ShowBase.Auto
        Me.MbColorPickerButton1.Size = New System.Drawing.Size(60, 43)
        Me.MbColorPickerButton1.SplitButton = MBColorPicker.MBColorPickerButton.MB_SplitButton.None
        Me.MbColorPickerButton1.SplitDistance = 16
        Me.MbColorPickerButton1.SplitLocation = MBColorPicker.MBColorPickerButton.MB_SplitLocation.Left
        Me.MbColorPickerButton1.TabIndex = 13
        Me.MbColorPickerButton1.Text = "MbColorPickerButton1"
        Me.MbColorPickerButton1.UseVisualStyleBackColor = False
        '
        'Generaltimer
        '
        Me.Generaltimer.Interval = 500
        '
        'RadioBlack
        '
        Me.RadioBlack.AutoSize = True
        Me.RadioBlack.Location = New System.Drawing.Point(132, 198)
        Me.RadioBlack.Name = "RadioBlack"
        Me.RadioBlack.Size = New System.Drawing.Size(52, 17)
        Me.RadioBlack.TabIndex = 14
        Me.RadioBlack.Text = "Black"
        Me.RadioBlack.UseVisualStyleBackColor = True
        '
        'RadioWhite
        '
        Me.RadioWhite.AutoSize = True
        Me.RadioWhite.Location = New System.Drawing.Point(132, 162)
        Me.RadioWhite.Name = "RadioWhite"
        Me.RadioWhite.Size = New System.Drawing.Size(53, 17)
        Me.RadioWhite.TabIndex = 15
        Me.RadioWhite.Text = "White"
        Me.RadioWhite.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(129, 101)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(38, 16)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "Text"
        '
        'RadioNone
        '
        Me.RadioNone.AutoSize = True
        Me.RadioNone.Checked = True
        Me.RadioNone.Location = New System.Drawing.Point(134, 124)
        Me.RadioNone.Name = "RadioNone"
        Me.RadioNone.Size = New System.Drawing.Size(51, 17)
        Me.RadioNone.TabIndex = 17
        Me.RadioNone.TabStop = True
        Me.RadioNone.Text = "None"
        Me.RadioNone.UseVisualStyleBackColor = True
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.NotifyIcon1.BalloonTipText = "ColorBoy is running"
        Me.NotifyIcon1.BalloonTipTitle = "ColorBoy is running"
        Me.NotifyIcon1.ContextMenuStrip = Me.NotifyContextMenu
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "NotifyIcon1"
        Me.NotifyIcon1.Visible = True
        '
        'NotifyContextMenu
        '
        Me.NotifyContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowToolStripMenuItem, Me.SettingsToolStripMenuItem1, Me.AboutToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.NotifyContextMenu.Name = "NotifyContextMenu"
        Me.NotifyContextMenu.Size = New System.Drawing.Size(117, 92)
        '
        'ShowToolStripMenuItem
        '
        Me.ShowToolStripMenuItem.Name = "ShowToolStripMenuItem"
        Me.ShowToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.ShowToolStripMenuItem.Text = "Show"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 232)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(328, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 20
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(121, 17)
        Me.ToolStripStatusLabel1.Text = "ToolStripStatusLabel1"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(280, 99)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(40, 16)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = "RGB"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SettingsToolStripMenuItem, Me.AboutToolStripMenuItem1, Me.ExitToolStripMenuItem1})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.ShowItemToolTips = True
        Me.MenuStrip1.Size = New System.Drawing.Size(328, 24)
        Me.MenuStrip1.TabIndex = 22
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.SettingsToolStripMenuItem.Text = "Settings"
        '
        'AboutToolStripMenuItem1
        '
        Me.AboutToolStripMenuItem1.Name = "AboutToolStripMenuItem1"
        Me.AboutToolStripMenuItem1.Size = New System.Drawing.Size(52, 20)
        Me.AboutToolStripMenuItem1.Text = "About"
        '
        'ExitToolStripMenuItem1
        '
        Me.ExitToolStripMenuItem1.Name = "ExitToolStripMenuItem1"
        Me.ExitToolStripMenuItem1.Size = New System.Drawing.Size(37, 20)
        Me.ExitToolStripMenuItem1.Text = "Exit"
        '
        'SettingsToolStripMenuItem1
        '
        Me.SettingsToolStripMenuItem1.Name = "SettingsToolStripMenuItem1"
        Me.SettingsToolStripMenuItem1.Size = New System.Drawing.Size(116, 22)
        Me.SettingsToolStripMenuItem1.Text = "Settings"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(328, 254)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.RadioNone)
        Me.Controls.Add(Me.startpick)
        Me.Controls.Add(Me.RadioWhite)
        Me.Controls.Add(Me.RadioBlack)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.bluetxt)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.MbColorPickerButton1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.redtxt)
        Me.Controls.Add(Me.hextxt)
        Me.Controls.Add(Me.greentxt)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "ColorBoy"
        Me.Panel1.ResumeLayout(False)
        Me.NotifyContextMenu.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents hextxt As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents greentxt As System.Windows.Forms.TextBox
    Friend WithEvents redtxt As System.Windows.Forms.TextBox
    Friend WithEvents bluetxt As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Picker As System.Windows.Forms.Timer
    Friend WithEvents startpick As System.Windows.Forms.Button
    Friend WithEvents MbColorPickerButton1 As MBColorPicker.MBColorPickerButton
    Friend WithEvents Generaltimer As System.Windows.Forms.Timer
    Friend WithEvents RadioBlack As System.Windows.Forms.RadioButton
    Friend WithEvents RadioWhite As System.Windows.Forms.RadioButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents RadioNone As System.Windows.Forms.RadioButton
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents NotifyContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents SettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem

End Class
